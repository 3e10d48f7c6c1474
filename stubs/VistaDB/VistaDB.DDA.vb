' A small stand-in for the VistaDB embedded database, over SQLite through Mono.Data.Sqlite.
' It has only the members this program uses; the encryption phrase is accepted and not applied.
' This file holds the enums (namespace VistaDB) and the direct data access part (namespace
' VistaDB.DDA): create or open a database file, and copy listed tables to and from one XML file.
'
' XML layout written by ExportXml and read by ImportXml:
'   <VistaDBData Version="1">
'     <Table Name="Players">
'       <Column Name="pl_id" Type="INTEGER" DataType="System.Int64" PrimaryKey="1" NotNull="true" />
'       <Column Name="pl_lastname" Type="nvarchar(50)" DataType="System.String" Default="''" />
'       <Row>
'         <Field Name="pl_id">1</Field>
'         <Field Name="pl_lastname" Null="true" />
'       </Row>
'     </Table>
'   </VistaDBData>
' Type is the declared SQL type; DataType is the .NET type the column's values are read as.
' A Field whose value has another type carries its own Type attribute. Values are written
' invariantly (XmlConvert for numbers, booleans and dates; base64 for byte arrays).

Namespace VistaDB

    Public Enum VistaDBDatabaseOpenMode
        ExclusiveReadWrite = 0
        ExclusiveReadOnly = 1
        NonexclusiveReadWrite = 2
        NonexclusiveReadOnly = 3
    End Enum

    ''' <summary>DataOnly: rows go into the tables (a missing table is created from the XML).
    ''' All: a listed table that exists is dropped and made anew from the XML first.</summary>
    Public Enum VistaDBXmlReadMode
        DataOnly = 0
        All = 1
    End Enum

    ''' <summary>All: column definitions and rows. DataOnly: rows only.</summary>
    Public Enum VistaDBXmlWriteMode
        All = 0
        DataOnly = 1
    End Enum

End Namespace

Namespace VistaDB.DDA

    Public NotInheritable Class VistaDBEngine
        Private Shared ReadOnly sConnections As New VistaDBEngine()

        Private Sub New()
        End Sub

        Public Shared ReadOnly Property Connections As VistaDBEngine
            Get
                Return sConnections
            End Get
        End Property

        Public Function OpenDDA() As IVistaDBDDA
            Return New DDAConnection()
        End Function
    End Class

    Public Interface IVistaDBDDA
        Inherits IDisposable
        Function CreateDatabase(fileName As String, stayExclusive As Boolean, encryptionPhrase As String,
                                pageSize As Integer, lcid As Integer, caseSensitive As Boolean) As IVistaDBDatabase
        Function OpenDatabase(fileName As String, mode As VistaDBDatabaseOpenMode, encryptionPhrase As String) As IVistaDBDatabase
    End Interface

    Public Interface IVistaDBDatabase
        Inherits IDisposable
        Sub AddToXmlTransferList(tableName As String)
        Sub ExportXml(fileName As String, mode As VistaDBXmlWriteMode)
        Sub ImportXml(fileName As String, mode As VistaDBXmlReadMode, reserved As Boolean)
        Sub Close()
    End Interface

    ''' <summary>Closes, when disposed, every database it opened that is still open.</summary>
    Friend NotInheritable Class DDAConnection
        Implements IVistaDBDDA

        Private ReadOnly mOpened As New List(Of DDADatabase)

        ''' <summary>Makes a new empty database file; fails if the file exists. Only the file name is used.</summary>
        Public Function CreateDatabase(fileName As String, stayExclusive As Boolean, encryptionPhrase As String,
                                       pageSize As Integer, lcid As Integer, caseSensitive As Boolean) As IVistaDBDatabase _
                                       Implements IVistaDBDDA.CreateDatabase
            If File.Exists(SqliteFile.FixPath(fileName)) Then
                Throw New IOException("The database file already exists: " & fileName)
            End If
            Return Track(New DDADatabase(SqliteFile.Open(fileName, False, False), False))
        End Function

        Public Function OpenDatabase(fileName As String, mode As VistaDBDatabaseOpenMode, encryptionPhrase As String) As IVistaDBDatabase _
                                     Implements IVistaDBDDA.OpenDatabase
            ' Only whether the mode is read-only is used here; the exclusive and nonexclusive
            ' modes are not told apart, whereas the exclusive modes of VistaDB keep other
            ' connections from opening the file.
            Dim ro = (mode = VistaDBDatabaseOpenMode.NonexclusiveReadOnly OrElse mode = VistaDBDatabaseOpenMode.ExclusiveReadOnly)
            Return Track(New DDADatabase(SqliteFile.Open(fileName, ro, True), ro))
        End Function

        Private Function Track(db As DDADatabase) As DDADatabase
            mOpened.Add(db)
            Return db
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            For Each db In mOpened
                db.Close()
            Next
            mOpened.Clear()
        End Sub
    End Class

    Friend NotInheritable Class DDADatabase
        Implements IVistaDBDatabase

        Private ReadOnly mReadOnly As Boolean
        Private mConn As SqliteConnection
        Private ReadOnly mTables As New List(Of String)

        Friend Sub New(conn As SqliteConnection, isReadOnly As Boolean)
            mConn = conn
            mReadOnly = isReadOnly
        End Sub

        Public Sub AddToXmlTransferList(tableName As String) Implements IVistaDBDatabase.AddToXmlTransferList
            If Not mTables.Exists(Function(t) String.Equals(t, tableName, StringComparison.OrdinalIgnoreCase)) Then
                mTables.Add(tableName)
            End If
        End Sub

        Public Sub Close() Implements IVistaDBDatabase.Close
            If mConn IsNot Nothing Then
                mConn.Dispose()
                mConn = Nothing
            End If
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub

        Private ReadOnly Property Conn As SqliteConnection
            Get
                If mConn Is Nothing Then Throw New InvalidOperationException("The database is closed.")
                Return mConn
            End Get
        End Property

        ''' <summary>Writes the listed tables, in list order, to one XML file. A listed table that
        ''' the database lacks is skipped.</summary>
        Public Sub ExportXml(fileName As String, mode As VistaDBXmlWriteMode) Implements IVistaDBDatabase.ExportXml
            Dim settings As New XmlWriterSettings With {
                .Indent = True, .Encoding = New UTF8Encoding(False),
                .NewLineHandling = NewLineHandling.Entitize, .CheckCharacters = False}
            Using w = XmlWriter.Create(SqliteFile.FixPath(fileName), settings)
                w.WriteStartElement("VistaDBData")
                w.WriteAttributeString("Version", "1")
                For Each listed In mTables
                    Dim table = FindTable(listed)
                    If table IsNot Nothing Then WriteTable(w, table, mode)
                Next
                w.WriteEndElement()
            End Using
        End Sub

        Private Sub WriteTable(w As XmlWriter, table As String, mode As VistaDBXmlWriteMode)
            w.WriteStartElement("Table")
            w.WriteAttributeString("Name", table)
            Dim autoIncrement = Convert.ToString(Scalar("SELECT sql FROM sqlite_master WHERE type='table' AND name=@n", table),
                                                 CultureInfo.InvariantCulture).IndexOf("AUTOINCREMENT", StringComparison.OrdinalIgnoreCase) >= 0
            Dim columns As New List(Of String())  ' name, type, notnull, default, pk
            Using cmd As New SqliteCommand("PRAGMA table_info(" & SqliteFile.Quote(table) & ")", Conn), r = cmd.ExecuteReader()
                While r.Read()
                    columns.Add({CStr(r("name")), Convert.ToString(r("type"), CultureInfo.InvariantCulture),
                                 Convert.ToString(r("notnull"), CultureInfo.InvariantCulture),
                                 If(TypeOf r("dflt_value") Is DBNull, Nothing, Convert.ToString(r("dflt_value"), CultureInfo.InvariantCulture)),
                                 Convert.ToString(r("pk"), CultureInfo.InvariantCulture)})
                End While
            End Using
            Dim pkCount = columns.FindAll(Function(c) c(4) <> "0").Count
            Using cmd As New SqliteCommand("SELECT * FROM " & SqliteFile.Quote(table), Conn), r = cmd.ExecuteReader()
                Dim types(r.FieldCount - 1) As Type
                For i = 0 To r.FieldCount - 1
                    types(i) = If(mode = VistaDBXmlWriteMode.All, r.GetFieldType(i), GetType(String))
                    If mode <> VistaDBXmlWriteMode.All OrElse i >= columns.Count Then Continue For
                    Dim c = columns(i)
                    w.WriteStartElement("Column")
                    w.WriteAttributeString("Name", c(0))
                    w.WriteAttributeString("Type", c(1))
                    w.WriteAttributeString("DataType", types(i).FullName)
                    If c(4) <> "0" Then w.WriteAttributeString("PrimaryKey", c(4))
                    If c(4) <> "0" AndAlso pkCount = 1 AndAlso autoIncrement Then w.WriteAttributeString("AutoIncrement", "true")
                    If c(2) <> "0" Then w.WriteAttributeString("NotNull", "true")
                    If c(3) IsNot Nothing Then w.WriteAttributeString("Default", c(3))
                    w.WriteEndElement()
                Next
                While r.Read()
                    w.WriteStartElement("Row")
                    For i = 0 To r.FieldCount - 1
                        w.WriteStartElement("Field")
                        w.WriteAttributeString("Name", r.GetName(i))
                        Dim v = r.GetValue(i)
                        If v Is Nothing OrElse TypeOf v Is DBNull Then
                            w.WriteAttributeString("Null", "true")
                        Else
                            If v.GetType() IsNot types(i) Then w.WriteAttributeString("Type", v.GetType().FullName)
                            w.WriteString(Encode(v))
                        End If
                        w.WriteEndElement()
                    Next
                    w.WriteEndElement()
                End While
            End Using
            w.WriteEndElement()
        End Sub

        ''' <summary>Reads the listed tables from an XML file written by ExportXml into this database,
        ''' in one transaction. A listed table the database lacks is created from the XML's column
        ''' definitions; rows are inserted with parameters. Tables not listed are ignored.</summary>
        Public Sub ImportXml(fileName As String, mode As VistaDBXmlReadMode, reserved As Boolean) Implements IVistaDBDatabase.ImportXml
            If mReadOnly Then Throw New InvalidOperationException("The database is open read-only.")
            Dim doc As New XmlDocument With {.PreserveWhitespace = True}
            Using rd = XmlReader.Create(SqliteFile.FixPath(fileName), New XmlReaderSettings With {.CheckCharacters = False})
                doc.Load(rd)
            End Using
            Using tx = Conn.BeginTransaction()
                For Each t As XmlElement In doc.DocumentElement.SelectNodes("Table")
                    Dim name = t.GetAttribute("Name")
                    If Not mTables.Exists(Function(x) String.Equals(x, name, StringComparison.OrdinalIgnoreCase)) Then Continue For
                    Dim columns = t.SelectNodes("Column")
                    Dim table = FindTable(name)
                    If table IsNot Nothing AndAlso mode = VistaDBXmlReadMode.All AndAlso columns.Count > 0 Then
                        Execute(tx, "DROP TABLE " & SqliteFile.Quote(table))
                        table = Nothing
                    End If
                    If table Is Nothing Then
                        If columns.Count = 0 Then Throw New InvalidDataException("The XML has no column definitions for table " & name & ".")
                        Execute(tx, CreateTableSql(name, columns))
                        table = name
                    End If
                    Dim types As New Dictionary(Of String, Type)(StringComparer.OrdinalIgnoreCase)
                    For Each c As XmlElement In columns
                        types(c.GetAttribute("Name")) = TypeFromName(c.GetAttribute("DataType"))
                    Next
                    For Each row As XmlElement In t.SelectNodes("Row")
                        InsertRow(tx, table, row, types)
                    Next
                Next
                tx.Commit()
            End Using
        End Sub

        Private Sub InsertRow(tx As SqliteTransaction, table As String, row As XmlElement, types As Dictionary(Of String, Type))
            Dim names As New List(Of String)
            Dim values As New List(Of Object)
            For Each f As XmlElement In row.SelectNodes("Field")
                Dim name = f.GetAttribute("Name")
                names.Add(SqliteFile.Quote(name))
                If f.GetAttribute("Null") = "true" Then
                    values.Add(DBNull.Value)
                Else
                    Dim t As Type = Nothing
                    If f.HasAttribute("Type") Then
                        t = TypeFromName(f.GetAttribute("Type"))
                    ElseIf Not types.TryGetValue(name, t) Then
                        t = GetType(String)
                    End If
                    values.Add(Decode(f.InnerText, t))
                End If
            Next
            If names.Count = 0 Then Return
            Dim marks As New List(Of String)
            For i = 0 To names.Count - 1
                marks.Add("@p" & i.ToString(CultureInfo.InvariantCulture))
            Next
            Using cmd As New SqliteCommand("INSERT INTO " & SqliteFile.Quote(table) & " (" & String.Join(", ", names) &
                                           ") VALUES (" & String.Join(", ", marks) & ")", Conn, tx)
                For i = 0 To values.Count - 1
                    cmd.Parameters.AddWithValue(marks(i), values(i))
                Next
                cmd.ExecuteNonQuery()
            End Using
        End Sub

        Private Shared Function CreateTableSql(table As String, columns As XmlNodeList) As String
            Dim pks As New SortedList(Of Integer, String)
            For Each c As XmlElement In columns
                If c.HasAttribute("PrimaryKey") Then pks.Add(Integer.Parse(c.GetAttribute("PrimaryKey"), CultureInfo.InvariantCulture), SqliteFile.Quote(c.GetAttribute("Name")))
            Next
            Dim defs As New List(Of String)
            For Each c As XmlElement In columns
                Dim d = SqliteFile.Quote(c.GetAttribute("Name"))
                If c.GetAttribute("Type") <> "" Then d &= " " & c.GetAttribute("Type")
                If pks.Count = 1 AndAlso c.HasAttribute("PrimaryKey") Then
                    d &= " PRIMARY KEY"
                    If c.GetAttribute("AutoIncrement") = "true" Then d &= " AUTOINCREMENT"
                End If
                If c.GetAttribute("NotNull") = "true" Then d &= " NOT NULL"
                If c.HasAttribute("Default") Then d &= " DEFAULT (" & c.GetAttribute("Default") & ")"
                defs.Add(d)
            Next
            If pks.Count > 1 Then defs.Add("PRIMARY KEY (" & String.Join(", ", pks.Values) & ")")
            Return "CREATE TABLE " & SqliteFile.Quote(table) & " (" & String.Join(", ", defs) & ")"
        End Function

        ''' <summary>The table's stored name, matched without regard to case; Nothing if missing.</summary>
        Private Function FindTable(name As String) As String
            Dim found = Scalar("SELECT name FROM sqlite_master WHERE type='table' AND name=@n COLLATE NOCASE", name)
            Return If(found Is Nothing OrElse TypeOf found Is DBNull, Nothing, CStr(found))
        End Function

        Private Function Scalar(sql As String, name As String) As Object
            Using cmd As New SqliteCommand(sql, Conn)
                cmd.Parameters.AddWithValue("@n", name)
                Return cmd.ExecuteScalar()
            End Using
        End Function

        Private Sub Execute(tx As SqliteTransaction, sql As String)
            Using cmd As New SqliteCommand(sql, Conn, tx)
                cmd.ExecuteNonQuery()
            End Using
        End Sub

        Private Shared Function TypeFromName(name As String) As Type
            If String.IsNullOrEmpty(name) Then Return GetType(String)
            Return If(Type.GetType(name, False), GetType(String))
        End Function

        Private Shared Function Encode(v As Object) As String
            If TypeOf v Is String Then Return DirectCast(v, String)
            If TypeOf v Is Byte() Then Return Convert.ToBase64String(DirectCast(v, Byte()))
            If TypeOf v Is DateTime Then Return XmlConvert.ToString(DirectCast(v, DateTime), XmlDateTimeSerializationMode.RoundtripKind)
            If TypeOf v Is Boolean Then Return XmlConvert.ToString(DirectCast(v, Boolean))
            If TypeOf v Is Double Then Return XmlConvert.ToString(DirectCast(v, Double))
            If TypeOf v Is Single Then Return XmlConvert.ToString(DirectCast(v, Single))
            If TypeOf v Is IFormattable Then Return DirectCast(v, IFormattable).ToString(Nothing, CultureInfo.InvariantCulture)
            Return v.ToString()
        End Function

        Private Shared Function Decode(text As String, t As Type) As Object
            If t Is GetType(String) Then Return text
            If t Is GetType(Byte()) Then Return Convert.FromBase64String(text)
            If t Is GetType(DateTime) Then Return XmlConvert.ToDateTime(text, XmlDateTimeSerializationMode.RoundtripKind)
            If t Is GetType(Boolean) Then Return XmlConvert.ToBoolean(text)
            If t Is GetType(Double) Then Return XmlConvert.ToDouble(text)
            If t Is GetType(Single) Then Return XmlConvert.ToSingle(text)
            If t Is GetType(Guid) Then Return New Guid(text)
            Return Convert.ChangeType(text, t, CultureInfo.InvariantCulture)
        End Function
    End Class

End Namespace
