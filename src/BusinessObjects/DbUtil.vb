Imports VistaDB.Provider

Namespace BusinessObjects
    ''' <summary>
    ''' Data access shared by the business objects and Stat. Values go in as @name parameters, given
    ''' as name/value pairs. A connection found closed is opened for the call and closed again.
    ''' </summary>
    Friend NotInheritable Class DbUtil
        Private Sub New()
        End Sub

        Private Shared Function MakeCommand(ByVal sql As String, ByVal conn As VistaDBConnection, ByVal nameValues() As Object) As VistaDBCommand
            Dim cmd As New VistaDBCommand(sql, conn)
            For i As Integer = 0 To nameValues.Length - 2 Step 2
                cmd.Parameters.AddWithValue(CStr(nameValues(i)), If(nameValues(i + 1), DBNull.Value))
            Next
            Return cmd
        End Function

        Private Shared Function OpenIfClosed(ByVal conn As VistaDBConnection) As Boolean
            If conn.State = ConnectionState.Open Then Return False
            conn.Open()
            Return True
        End Function

        ''' <summary>Calls readRow for each row the query returns.</summary>
        Public Shared Sub Read(ByVal sql As String, ByVal conn As VistaDBConnection, ByVal readRow As Action(Of VistaDBDataReader), ByVal ParamArray nameValues() As Object)
            Dim wasClosed As Boolean = OpenIfClosed(conn)
            Dim r As VistaDBDataReader = MakeCommand(sql, conn, nameValues).ExecuteReader()
            Try
                While r.Read()
                    readRow(r)
                End While
            Finally
                r.Close()
                If wasClosed Then conn.Close()
            End Try
        End Sub

        Public Shared Sub Execute(ByVal sql As String, ByVal conn As VistaDBConnection, ByVal ParamArray nameValues() As Object)
            Dim wasClosed As Boolean = OpenIfClosed(conn)
            Try
                MakeCommand(sql, conn, nameValues).ExecuteNonQuery()
            Finally
                If wasClosed Then conn.Close()
            End Try
        End Sub

        ''' <summary>Runs an INSERT and returns the new row's id.</summary>
        Public Shared Function Insert(ByVal sql As String, ByVal conn As VistaDBConnection, ByVal ParamArray nameValues() As Object) As Integer
            Dim wasClosed As Boolean = OpenIfClosed(conn)
            Try
                MakeCommand(sql, conn, nameValues).ExecuteNonQuery()
                Return CInt(New VistaDBCommand("SELECT last_insert_rowid()", conn).ExecuteScalar())
            Finally
                If wasClosed Then conn.Close()
            End Try
        End Function

        ''' <summary>A stored date, or Date.MinValue for NULL or text that is no date.</summary>
        Public Shared Function ToDate(ByVal v As Object) As Date
            If v Is Nothing OrElse IsDBNull(v) Then Return Date.MinValue
            If TypeOf v Is Date Then Return CDate(v)
            Dim d As Date
            If Date.TryParse(CStr(v), Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, d) Then Return d
            Return Date.MinValue
        End Function
    End Class

    ''' <summary>
    ''' What every collection of business objects shares: the items GetObjects read, and deleting
    ''' one by id from the team file and from the items.
    ''' </summary>
    Public MustInherit Class AppObjectList
        Inherits AppObjects
        Protected mConnection As VistaDBConnection
        Protected mItems As New ArrayList

        Protected Sub New(ByVal conn As VistaDBConnection)
            mConnection = conn
        End Sub

        ''' <summary>The object with this id, read from the team file.</summary>
        Protected MustOverride Function Load(ByVal id As Integer) As AppObject

        Public Overrides Sub DeleteObject(ByVal id As Integer)
            Load(id).Delete()
            For i As Integer = mItems.Count - 1 To 0 Step -1
                If CType(mItems(i), AppObject).ID = id Then mItems.RemoveAt(i)
            Next
        End Sub

        Default Public Overrides ReadOnly Property Item(ByVal i As Integer) As AppObject
            Get
                Return CType(mItems(i), AppObject)
            End Get
        End Property

        Public Overrides ReadOnly Property Items() As ArrayList
            Get
                Return mItems
            End Get
        End Property

        Public Overrides ReadOnly Property Count() As Integer
            Get
                Return mItems.Count
            End Get
        End Property
    End Class
End Namespace
