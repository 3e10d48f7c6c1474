Imports VistaDB.Provider

Namespace BusinessObjects
    ''' <summary>
    ''' One practice (a Practices row); Location is the name of its field as loaded.
    ''' </summary>
    Public Class Practice
        Inherits AppObject
        ''' <summary>
        ''' The LEFT JOIN keeps practices whose field row is missing; fi_name then comes back NULL.
        ''' </summary>
        Friend Const SelectSql As String = "SELECT Practices.*, fi_name FROM Practices LEFT JOIN Fields ON pr_field_id = fi_id"
        Private mConnection As VistaDBConnection
        ''' <summary>
        ''' 0 means no row yet: Update inserts and Delete returns without deleting.
        ''' </summary>
        Private mID As Integer
        ''' <summary>
        ''' Field name as read by the joined query; changing FieldID does not update it until the
        ''' practice is loaded again.
        ''' </summary>
        Private mLocation As String = ""

        Public Sub New()
        End Sub

        ''' <summary>A new practice, saved into conn by Update.</summary>
        Public Sub New(ByVal conn As VistaDBConnection)
            mConnection = conn
        End Sub

        ''' <summary>Loads the practice; an id that is not found leaves a new practice.</summary>
        Public Sub New(ByVal id As Integer, ByVal conn As VistaDBConnection)
            mConnection = conn
            ' With no matching row Load never runs, leaving id 0, today's date and empty notes, so
            ' Update would insert a new practice.
            DbUtil.Read(SelectSql & " WHERE pr_id = @id", conn, AddressOf Load, "@id", id)
        End Sub

        ''' <summary>
        ''' Builds a practice from a row of the list query, sharing its connection.
        ''' </summary>
        Friend Shared Function FromReader(ByVal r As VistaDBDataReader, ByVal conn As VistaDBConnection) As Practice
            Dim o As New Practice(conn)
            o.Load(r)
            Return o
        End Function

        Private Sub Load(ByVal r As VistaDBDataReader)
            mID = CheckDBNullInt(r("pr_id"))
            ' DbUtil.ToDate yields Date.MinValue for NULL or unparsable text, replacing the
            ' Date.Today default.
            [Date] = DbUtil.ToDate(r("pr_date"))
            FieldID = CheckDBNullInt(r("pr_field_id"))
            Notes = CheckDBNullString(r("pr_notes"))
            ' Read from the joined fi_name column, not the Practices table.
            mLocation = CheckDBNullString(r("fi_name"))
        End Sub

        Public Overrides ReadOnly Property ID() As Integer
            Get
                Return mID
            End Get
        End Property

        <Exportable("Date", "d", "Date")> Public Property [Date] As Date = Date.Today
        Public Property FieldID As Integer
        <Exportable("Notes", "", "Notes")> Public Property Notes As String = ""

        <Exportable("Location", "", "Location")> Public ReadOnly Property Location() As String
            Get
                Return mLocation
            End Get
        End Property

        Public Overrides Sub Update()
            ' Name/value pairs that DbUtil turns into @ parameters.
            Dim values As New List(Of Object)(New Object() {"@date", [Date], "@field", FieldID, "@notes", Notes})
            If mID = 0 Then
                ' Keeping the returned id makes a second Update rewrite this row.
                mID = DbUtil.Insert("INSERT INTO Practices (pr_date, pr_field_id, pr_notes) VALUES (@date, @field, @notes)", mConnection, values.ToArray())
            Else
                ' Only the UPDATE statement has @id, so it is appended here alone.
                values.AddRange(New Object() {"@id", mID})
                DbUtil.Execute("UPDATE Practices SET pr_date = @date, pr_field_id = @field, pr_notes = @notes WHERE pr_id = @id", mConnection, values.ToArray())
            End If
            RaiseDBUpdatedEvent()
        End Sub

        ''' <summary>Deletes the practice with its practice plans.</summary>
        Public Overrides Sub Delete()
            If mID = 0 Then Exit Sub
            ' Order matters: the first statement finds the plan items through PracticePlanner
            ' rows, which the second statement deletes, so reversing them would leave the items
            ' behind. The Practices row goes last.
            For Each sql As String In {"DELETE FROM PracticePlannerItems WHERE ppi_planner_id IN (SELECT pp_id FROM PracticePlanner WHERE pp_practice_id = @id)",
                                       "DELETE FROM PracticePlanner WHERE pp_practice_id = @id",
                                       "DELETE FROM Practices WHERE pr_id = @id"}
                DbUtil.Execute(sql, mConnection, "@id", mID)
            Next
            ' Back to 0, the object counts as unsaved; Update after Delete inserts a new practice.
            mID = 0
            RaiseDBUpdatedEvent()
        End Sub
    End Class

    Public Class Practices
        Inherits AppObjectList

        Public Sub New(ByVal conn As VistaDBConnection)
            MyBase.New(conn)
        End Sub

        ''' <summary>Reads all practices, by date, into a new Items list.</summary>
        Public Overrides Sub GetObjects()
            Dim list As New ArrayList
            ' pr_id orders practices that share a date.
            DbUtil.Read(Practice.SelectSql & " ORDER BY pr_date, pr_id", mConnection, Sub(r) list.Add(Practice.FromReader(r, mConnection)))
            ' Items is replaced only after every row is read.
            mItems = list
        End Sub

        Protected Overrides Function Load(ByVal id As Integer) As AppObject
            ' AppObjectList.DeleteObject loads the practice here, so its Delete also removes the
            ' practice plans.
            Return New Practice(id, mConnection)
        End Function
    End Class
End Namespace
