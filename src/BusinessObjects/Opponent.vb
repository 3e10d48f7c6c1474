Imports VistaDB.Provider

Namespace BusinessObjects
    ''' <summary>
    ''' One opponent team (an Opponents row). Deleting it leaves its games, which then show no opponent.
    ''' </summary>
    Public Class Opponent
        Inherits AppObject
        ''' <summary>
        ''' Query shared by the id constructor and Opponents.GetObjects, which add their own WHERE
        ''' or ORDER BY.
        ''' </summary>
        Friend Const SelectSql As String = "SELECT * FROM Opponents"
        Private mConnection As VistaDBConnection
        ''' <summary>
        ''' 0 means no row yet, so Update inserts and Delete does nothing.
        ''' </summary>
        Private mID As Integer

        Public Sub New()
        End Sub

        ''' <summary>A new opponent, saved into conn by Update.</summary>
        Public Sub New(ByVal conn As VistaDBConnection)
            mConnection = conn
        End Sub

        ''' <summary>Loads the opponent; an id that is not found leaves a new opponent.</summary>
        Public Sub New(ByVal id As Integer, ByVal conn As VistaDBConnection)
            mConnection = conn
            ' Load runs only when a row matches; an unknown id leaves id 0 and an empty Name, and
            ' Update would then insert a new opponent.
            DbUtil.Read(SelectSql & " WHERE op_id = @id", conn, AddressOf Load, "@id", id)
        End Sub

        ''' <summary>
        ''' Makes an opponent from a row of the list query, sharing its connection.
        ''' </summary>
        Friend Shared Function FromReader(ByVal r As VistaDBDataReader, ByVal conn As VistaDBConnection) As Opponent
            Dim o As New Opponent(conn)
            o.Load(r)
            Return o
        End Function

        ''' <summary>
        ''' Reads the current row only; DbUtil.Read moves the reader.
        ''' </summary>
        Private Sub Load(ByVal r As VistaDBDataReader)
            mID = CheckDBNullInt(r("op_id"))
            Name = CheckDBNullString(r("op_name"))
        End Sub

        Public Overrides ReadOnly Property ID() As Integer
            Get
                Return mID
            End Get
        End Property

        <Exportable("Name", "", "Name")> Public Property Name As String = ""

        ''' <summary>
        ''' Lists show an opponent by its name.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return Name
        End Function

        Public Overrides Sub Update()
            ' Name/value pairs read two at a time by DbUtil.
            Dim values As New List(Of Object)(New Object() {"@name", Name})
            If mID = 0 Then
                ' Keeping the returned id makes the next Update rewrite this row.
                mID = DbUtil.Insert("INSERT INTO Opponents (op_name) VALUES (@name)", mConnection, values.ToArray())
            Else
                ' @id is appended only for the UPDATE, whose WHERE needs it.
                values.AddRange(New Object() {"@id", mID})
                DbUtil.Execute("UPDATE Opponents SET op_name = @name WHERE op_id = @id", mConnection, values.ToArray())
            End If
            RaiseDBUpdatedEvent()
        End Sub

        Public Overrides Sub Delete()
            If mID = 0 Then Exit Sub
            ' Games keep their ga_opponent_id; the LEFT JOIN in Game.SelectSql then finds no name
            ' for them.
            DbUtil.Execute("DELETE FROM Opponents WHERE op_id = @id", mConnection, "@id", mID)
            ' With id 0 again, a later Update inserts a new row.
            mID = 0
            RaiseDBUpdatedEvent()
        End Sub
    End Class

    Public Class Opponents
        Inherits AppObjectList

        Public Sub New(ByVal conn As VistaDBConnection)
            MyBase.New(conn)
        End Sub

        ''' <summary>Reads all opponents, by name, into a new Items list.</summary>
        Public Overrides Sub GetObjects()
            Dim list As New ArrayList
            ' op_id breaks ties between equal names so the order stays the same.
            DbUtil.Read(Opponent.SelectSql & " ORDER BY op_name, op_id", mConnection, Sub(r) list.Add(Opponent.FromReader(r, mConnection)))
            ' Items is swapped only after all rows are read.
            mItems = list
        End Sub

        Protected Overrides Function Load(ByVal id As Integer) As AppObject
            ' AppObjectList.DeleteObject loads the opponent here, deletes it and removes it from
            ' Items.
            Return New Opponent(id, mConnection)
        End Function
    End Class
End Namespace
