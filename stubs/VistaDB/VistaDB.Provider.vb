' A small stand-in for the VistaDB embedded database, over SQLite through Mono.Data.Sqlite.
' It has only the members this program uses. A database is a plain SQLite file: the password /
' encryption phrase is accepted and not applied. This file holds namespace VistaDB.Provider
' (connection, command, parameters, data reader) and the helpers shared with VistaDB.DDA.
'
' Differences from SQLite that the program's SQL needs are bridged here:
' - "DELETE <table> WHERE ..." (no FROM) is rewritten to "DELETE FROM <table> WHERE ...".
' - 64-bit integers that fit come back as Integer (Int32), as the real engine gives for int columns.
' - NULL comes back as DBNull.Value.

Namespace VistaDB

    ''' <summary>Opens SQLite files for the provider and for DDA.</summary>
    Friend NotInheritable Class SqliteFile
        Private Sub New()
        End Sub

        ''' <summary>Paths written with backslashes (as the program builds them) become native paths.</summary>
        Friend Shared Function FixPath(path As String) As String
            If path Is Nothing Then Return ""
            If System.IO.Path.DirectorySeparatorChar = "/"c Then Return path.Replace("\"c, "/"c)
            Return path
        End Function

        ''' <summary>Opens an existing SQLite file (or creates it when mustExist is False).</summary>
        Friend Shared Function Open(path As String, isReadOnly As Boolean, mustExist As Boolean) As SqliteConnection
            Dim nativePath = FixPath(path)
            If nativePath = "" Then Throw New ArgumentException("No database file was given.")
            If mustExist AndAlso Not File.Exists(nativePath) Then
                Throw New FileNotFoundException("Database file not found: " & path, path)
            End If
            Dim b As New DbConnectionStringBuilder()
            b("Data Source") = nativePath
            b("Version") = "3"
            If isReadOnly Then b("Read Only") = "True"
            Dim conn As New SqliteConnection(b.ConnectionString)
            conn.Open()
            Try
                ' SQLite opens any file lazily; this makes a file that is no database fail here.
                Using check As New SqliteCommand("SELECT count(*) FROM sqlite_master", conn)
                    check.ExecuteScalar()
                End Using
            Catch
                conn.Dispose()
                Throw
            End Try
            Return conn
        End Function

        Friend Shared Function Quote(identifier As String) As String
            Return """" & identifier.Replace("""", """""") & """"
        End Function

        ''' <summary>Values as the program expects them: DBNull for NULL, Int32 for integers that fit.</summary>
        Friend Shared Function Normalize(value As Object) As Object
            If value Is Nothing Then Return DBNull.Value
            If TypeOf value Is Long Then
                Dim l = DirectCast(value, Long)
                If l >= Integer.MinValue AndAlso l <= Integer.MaxValue Then Return CInt(l)
            End If
            Return value
        End Function
    End Class

End Namespace

Namespace VistaDB.Provider

    ''' <summary>
    ''' A connection to one database file. Accepts "Data Source=&lt;path&gt;" (other keys such as
    ''' Password are ignored; an "Open Mode" holding ReadOnly opens read-only) or a bare path.
    ''' </summary>
    Public NotInheritable Class VistaDBConnection
        Implements IDisposable

        Private mConnectionString As String = ""
        Private mDataSource As String = ""
        Private mReadOnly As Boolean
        Private mInner As SqliteConnection
        Private ReadOnly mReaders As New List(Of VistaDBDataReader)

        Public Sub New()
        End Sub

        Public Sub New(connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public Property ConnectionString As String
            Get
                Return mConnectionString
            End Get
            Set(value As String)
                If mInner IsNot Nothing Then Throw New InvalidOperationException("The connection is open.")
                mConnectionString = If(value, "")
                ParseConnectionString(mConnectionString)
            End Set
        End Property

        ''' <summary>The database file's path, as given in the connection string.</summary>
        Public ReadOnly Property DataSource As String
            Get
                Return mDataSource
            End Get
        End Property

        Public ReadOnly Property State As ConnectionState
            Get
                If mInner Is Nothing Then Return ConnectionState.Closed
                Return mInner.State
            End Get
        End Property

        Public Sub Open()
            If mInner IsNot Nothing Then Throw New InvalidOperationException("The connection is already open.")
            mInner = SqliteFile.Open(mDataSource, mReadOnly, True)
        End Sub

        ''' <summary>Closes the readers still open on this connection, then the file. Safe to call twice.</summary>
        Public Sub Close()
            For Each r In mReaders.ToArray()
                r.Close()
            Next
            mReaders.Clear()
            If mInner IsNot Nothing Then
                mInner.Dispose()
                mInner = Nothing
            End If
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub

        Friend ReadOnly Property Inner As SqliteConnection
            Get
                If mInner Is Nothing Then Throw New InvalidOperationException("The connection is not open.")
                Return mInner
            End Get
        End Property

        Friend Sub Track(reader As VistaDBDataReader)
            mReaders.RemoveAll(Function(r) r.IsClosed)
            mReaders.Add(reader)
        End Sub

        Private Sub ParseConnectionString(text As String)
            mDataSource = ""
            mReadOnly = False
            Dim s = text.Trim()
            If s = "" Then Return
            If s.IndexOf("="c) < 0 OrElse File.Exists(SqliteFile.FixPath(s)) Then
                mDataSource = s
                Return
            End If
            Dim b As New DbConnectionStringBuilder()
            b.ConnectionString = s
            For Each key In {"Data Source", "DataSource", "Database", "Filename"}
                If b.ContainsKey(key) Then
                    mDataSource = Convert.ToString(b(key), CultureInfo.InvariantCulture)
                    Exit For
                End If
            Next
            Dim mode As Object = Nothing
            If b.TryGetValue("Open Mode", mode) OrElse b.TryGetValue("OpenMode", mode) Then
                mReadOnly = Convert.ToString(mode, CultureInfo.InvariantCulture).IndexOf("ReadOnly", StringComparison.OrdinalIgnoreCase) >= 0
            End If
        End Sub
    End Class

    Public NotInheritable Class VistaDBParameter
        Public Property ParameterName As String
        Public Property Value As Object

        Public Sub New(name As String, value As Object)
            ParameterName = name
            Me.Value = value
        End Sub
    End Class

    Public NotInheritable Class VistaDBParameterCollection
        Private ReadOnly mItems As New List(Of VistaDBParameter)

        Public Function AddWithValue(parameterName As String, value As Object) As VistaDBParameter
            Dim p As New VistaDBParameter(parameterName, value)
            mItems.Add(p)
            Return p
        End Function

        Public Sub Clear()
            mItems.Clear()
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return mItems.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As VistaDBParameter
            Get
                Return mItems(index)
            End Get
        End Property

        Friend ReadOnly Property Items As List(Of VistaDBParameter)
            Get
                Return mItems
            End Get
        End Property
    End Class

    ''' <summary>
    ''' A SQL command. The text may hold several statements; each Execute runs them all.
    ''' </summary>
    Public NotInheritable Class VistaDBCommand
        Implements IDisposable

        Private Shared ReadOnly DeleteWithoutFrom As New Regex(
            "\bDELETE(\s+)(?!FROM\b)([\w""\[\]\.]+)(?=\s+WHERE\b)",
            RegexOptions.IgnoreCase Or RegexOptions.CultureInvariant)

        Private ReadOnly mParameters As New VistaDBParameterCollection()

        Public Property CommandText As String = ""
        Public Property Connection As VistaDBConnection

        Public Sub New()
        End Sub

        Public Sub New(commandText As String)
            Me.CommandText = commandText
        End Sub

        Public Sub New(commandText As String, connection As VistaDBConnection)
            Me.CommandText = commandText
            Me.Connection = connection
        End Sub

        Public ReadOnly Property Parameters As VistaDBParameterCollection
            Get
                Return mParameters
            End Get
        End Property

        Public Function ExecuteReader() As VistaDBDataReader
            Dim cmd = MakeCommand()
            Try
                Dim reader As New VistaDBDataReader(cmd, cmd.ExecuteReader())
                Connection.Track(reader)
                Return reader
            Catch
                cmd.Dispose()
                Throw
            End Try
        End Function

        Public Function ExecuteNonQuery() As Integer
            Using cmd = MakeCommand()
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        ''' <summary>Runs the whole text; returns the first column of the first row (Nothing when no row).</summary>
        Public Function ExecuteScalar() As Object
            Using cmd = MakeCommand()
                Dim result = cmd.ExecuteScalar()
                If result Is Nothing Then Return Nothing
                Return SqliteFile.Normalize(result)
            End Using
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

        ''' <summary>"DELETE tbl WHERE" becomes "DELETE FROM tbl WHERE"; nothing else is changed.</summary>
        Friend Shared Function RewriteSql(sql As String) As String
            If String.IsNullOrEmpty(sql) Then Return ""
            Return DeleteWithoutFrom.Replace(sql, "DELETE FROM$1$2")
        End Function

        Private Function MakeCommand() As SqliteCommand
            If Connection Is Nothing Then Throw New InvalidOperationException("The command has no connection.")
            Dim cmd As New SqliteCommand(RewriteSql(CommandText), Connection.Inner)
            For Each p In mParameters.Items
                cmd.Parameters.AddWithValue(p.ParameterName, If(p.Value, DBNull.Value))
            Next
            Return cmd
        End Function
    End Class

    ''' <summary>
    ''' Forward-only rows. NULL is DBNull.Value; integers that fit are Int32. Once Read returns
    ''' False the statement is released (FieldCount and GetName still answer).
    ''' </summary>
    Public NotInheritable Class VistaDBDataReader
        Implements IDisposable

        Private mCommand As SqliteCommand
        Private mInner As SqliteDataReader
        Private ReadOnly mNames As String()

        Friend Sub New(command As SqliteCommand, inner As SqliteDataReader)
            mCommand = command
            mInner = inner
            ReDim mNames(inner.FieldCount - 1)
            For i = 0 To mNames.Length - 1
                mNames(i) = inner.GetName(i)
            Next
        End Sub

        Public Function Read() As Boolean
            If mInner Is Nothing Then Return False
            If mInner.Read() Then Return True
            Close()
            Return False
        End Function

        Default Public ReadOnly Property Item(name As String) As Object
            Get
                Return GetValue(GetOrdinal(name))
            End Get
        End Property

        Default Public ReadOnly Property Item(ordinal As Integer) As Object
            Get
                Return GetValue(ordinal)
            End Get
        End Property

        Public Function GetValue(ordinal As Integer) As Object
            If mInner Is Nothing Then Throw New InvalidOperationException("The reader is closed.")
            Return SqliteFile.Normalize(mInner.GetValue(ordinal))
        End Function

        Public Function IsDBNull(ordinal As Integer) As Boolean
            Return TypeOf GetValue(ordinal) Is DBNull
        End Function

        Public Function GetOrdinal(name As String) As Integer
            Dim i = Array.IndexOf(mNames, name)
            If i < 0 Then i = Array.FindIndex(mNames, Function(n) String.Equals(n, name, StringComparison.OrdinalIgnoreCase))
            If i < 0 Then Throw New IndexOutOfRangeException("No column named " & name & ".")
            Return i
        End Function

        Public ReadOnly Property FieldCount As Integer
            Get
                Return mNames.Length
            End Get
        End Property

        Public Function GetName(ordinal As Integer) As String
            Return mNames(ordinal)
        End Function

        Public ReadOnly Property IsClosed As Boolean
            Get
                Return mInner Is Nothing
            End Get
        End Property

        Public Sub Close()
            If mInner IsNot Nothing Then
                mInner.Dispose()
                mInner = Nothing
            End If
            If mCommand IsNot Nothing Then
                mCommand.Dispose()
                mCommand = Nothing
            End If
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub
    End Class

End Namespace
