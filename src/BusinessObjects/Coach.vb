Imports VistaDB.Provider

Namespace BusinessObjects
    ''' <summary>
    ''' One coach (a Coaches row).
    ''' </summary>
    Public Class Coach
        Inherits AppObject
        ''' <summary>
        ''' Base query shared by the id constructor and Coaches.GetObjects, which append their own
        ''' WHERE or ORDER BY; with SELECT * the columns are read by name in Load, so a renamed
        ''' column must change there too.
        ''' </summary>
        Friend Const SelectSql As String = "SELECT * FROM Coaches"
        Private mConnection As VistaDBConnection
        ''' <summary>
        ''' 0 marks a coach with no row yet: Update inserts instead of updating, and Delete does
        ''' nothing.
        ''' </summary>
        Private mID As Integer

        Public Sub New()
        End Sub

        ''' <summary>A new coach, saved into conn by Update.</summary>
        Public Sub New(ByVal conn As VistaDBConnection)
            ' A coach made with the parameterless constructor has no connection, so only this and
            ' the id constructor give Update and Delete one to use.
            mConnection = conn
        End Sub

        ''' <summary>Loads the coach; an id that is not found leaves a new coach.</summary>
        Public Sub New(ByVal id As Integer, ByVal conn As VistaDBConnection)
            mConnection = conn
            ' DbUtil.Read calls Load once per matching row; with no row Load never runs, so mID
            ' stays 0, the names keep their empty defaults, and a later Update inserts a fresh
            ' row.
            DbUtil.Read(SelectSql & " WHERE co_id = @id", conn, AddressOf Load, "@id", id)
        End Sub

        ''' <summary>
        ''' Lets Coaches.GetObjects build one coach per row of its own query instead of reading each
        ''' coach again by id.
        ''' </summary>
        Friend Shared Function FromReader(ByVal r As VistaDBDataReader, ByVal conn As VistaDBConnection) As Coach
            Dim o As New Coach(conn)
            o.Load(r)
            Return o
        End Function

        Private Sub Load(ByVal r As VistaDBDataReader)
            ' Reads only the reader's current row; DbUtil.Read owns the reader and advances it.
            mID = CheckDBNullInt(r("co_id"))
            FirstName = CheckDBNullString(r("co_firstname"))
            LastName = CheckDBNullString(r("co_lastname"))
            Phone = CheckDBNullString(r("co_phone"))
        End Sub

        Public Overrides ReadOnly Property ID() As Integer
            Get
                Return mID
            End Get
        End Property

        <Exportable("First Name", "", "FirstName")> Public Property FirstName As String = ""
        <Exportable("Last Name", "", "LastName")> Public Property LastName As String = ""
        <Exportable("Phone", "", "Phone")> Public Property Phone As String = ""

        Public Overrides Sub Update()
            ' Name/value pairs as DbUtil expects them: each even index is a parameter name and the
            ' next item its value.
            Dim values As New List(Of Object)(New Object() {"@firstname", FirstName, "@lastname", LastName, "@phone", Phone})
            If mID = 0 Then
                ' The id DbUtil.Insert returns through last_insert_rowid becomes this coach's id,
                ' so a second Update rewrites the same row instead of inserting another.
                mID = DbUtil.Insert("INSERT INTO Coaches (co_firstname, co_lastname, co_phone) VALUES (@firstname, @lastname, @phone)", mConnection, values.ToArray())
            Else
                ' @id is added only here, because the INSERT text has no @id parameter.
                values.AddRange(New Object() {"@id", mID})
                DbUtil.Execute("UPDATE Coaches SET co_firstname = @firstname, co_lastname = @lastname, co_phone = @phone WHERE co_id = @id", mConnection, values.ToArray())
            End If
            RaiseDBUpdatedEvent()
        End Sub

        Public Overrides Sub Delete()
            If mID = 0 Then Exit Sub
            DbUtil.Execute("DELETE FROM Coaches WHERE co_id = @id", mConnection, "@id", mID)
            ' Back to 0 the object counts as unsaved again; a following Update would insert a new
            ' row.
            mID = 0
            RaiseDBUpdatedEvent()
        End Sub
    End Class

    Public Class Coaches
        Inherits AppObjectList

        Public Sub New(ByVal conn As VistaDBConnection)
            MyBase.New(conn)
        End Sub

        ''' <summary>Reads all coaches, by last and first name, into a new Items list.</summary>
        Public Overrides Sub GetObjects()
            Dim list As New ArrayList
            ' co_id as the last sort key fixes the order of coaches with the same names.
            DbUtil.Read(Coach.SelectSql & " ORDER BY co_lastname, co_firstname, co_id", mConnection, Sub(r) list.Add(Coach.FromReader(r, mConnection)))
            ' The new list replaces Items only after the read finishes, so an exception during the
            ' read leaves the previous list in place.
            mItems = list
        End Sub

        Protected Overrides Function Load(ByVal id As Integer) As AppObject
            ' AppObjectList.DeleteObject uses this to load the coach, delete its row and then drop
            ' it from Items.
            Return New Coach(id, mConnection)
        End Function
    End Class
End Namespace
