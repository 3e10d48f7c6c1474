Imports VistaDB.Provider

Namespace BusinessObjects
    ''' <summary>
    ''' One field, the location of games and practices (a Fields row). Deleting it leaves those, which then show no location.
    ''' </summary>
    Public Class Field
        Inherits AppObject
        ''' <summary>
        ''' Query shared by the id constructor and Fields.GetObjects, each appending its own WHERE
        ''' or ORDER BY clause.
        ''' </summary>
        Friend Const SelectSql As String = "SELECT * FROM Fields"
        Private mConnection As VistaDBConnection
        ''' <summary>
        ''' 0 means the field has no row yet; Update then inserts and Delete returns at once.
        ''' </summary>
        Private mID As Integer

        Public Sub New()
        End Sub

        ''' <summary>A new field, saved into conn by Update.</summary>
        Public Sub New(ByVal conn As VistaDBConnection)
            mConnection = conn
        End Sub

        ''' <summary>Loads the field; an id that is not found leaves a new field.</summary>
        Public Sub New(ByVal id As Integer, ByVal conn As VistaDBConnection)
            mConnection = conn
            ' Load runs once per row found; with an unknown id it never runs, so the field keeps
            ' id 0 and empty Name and Address, and Update would insert it as new.
            DbUtil.Read(SelectSql & " WHERE fi_id = @id", conn, AddressOf Load, "@id", id)
        End Sub

        ''' <summary>
        ''' Builds a field from a row already read by Fields.GetObjects, sharing that list's
        ''' connection.
        ''' </summary>
        Friend Shared Function FromReader(ByVal r As VistaDBDataReader, ByVal conn As VistaDBConnection) As Field
            Dim o As New Field(conn)
            o.Load(r)
            Return o
        End Function

        ''' <summary>
        ''' Reads the reader's current row; advancing the reader is left to DbUtil.Read.
        ''' </summary>
        Private Sub Load(ByVal r As VistaDBDataReader)
            mID = CheckDBNullInt(r("fi_id"))
            Name = CheckDBNullString(r("fi_name"))
            Address = CheckDBNullString(r("fi_address"))
        End Sub

        Public Overrides ReadOnly Property ID() As Integer
            Get
                Return mID
            End Get
        End Property

        <Exportable("Name", "", "Name")> Public Property Name As String = ""
        <Exportable("Address", "", "Address")> Public Property Address As String = ""

        ''' <summary>
        ''' Lists show a field by its Name alone.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return Name
        End Function

        Public Overrides Sub Update()
            ' Pairs of parameter name and value; Nothing values reach the database as NULL through
            ' DbUtil.
            Dim values As New List(Of Object)(New Object() {"@name", Name, "@address", Address})
            If mID = 0 Then
                ' The inserted row's id is kept, so the next Update runs the UPDATE branch for the
                ' same row.
                mID = DbUtil.Insert("INSERT INTO Fields (fi_name, fi_address) VALUES (@name, @address)", mConnection, values.ToArray())
            Else
                ' Only the UPDATE statement uses @id, so it is appended on this branch alone.
                values.AddRange(New Object() {"@id", mID})
                DbUtil.Execute("UPDATE Fields SET fi_name = @name, fi_address = @address WHERE fi_id = @id", mConnection, values.ToArray())
            End If
            RaiseDBUpdatedEvent()
        End Sub

        Public Overrides Sub Delete()
            If mID = 0 Then Exit Sub
            DbUtil.Execute("DELETE FROM Fields WHERE fi_id = @id", mConnection, "@id", mID)
            ' Resetting to 0 makes the object unsaved again; Update after Delete inserts a new
            ' row.
            mID = 0
            RaiseDBUpdatedEvent()
        End Sub
    End Class

    Public Class Fields
        Inherits AppObjectList

        Public Sub New(ByVal conn As VistaDBConnection)
            MyBase.New(conn)
        End Sub

        ''' <summary>Reads all fields, by name, into a new Items list.</summary>
        Public Overrides Sub GetObjects()
            Dim list As New ArrayList
            ' fi_id after fi_name keeps fields with equal names in a fixed order.
            DbUtil.Read(Field.SelectSql & " ORDER BY fi_name, fi_id", mConnection, Sub(r) list.Add(Field.FromReader(r, mConnection)))
            ' Items is replaced only once every row has been read.
            mItems = list
        End Sub

        Protected Overrides Function Load(ByVal id As Integer) As AppObject
            ' Called by AppObjectList.DeleteObject, which deletes the loaded field and removes
            ' every item with that id from Items.
            Return New Field(id, mConnection)
        End Function
    End Class
End Namespace
