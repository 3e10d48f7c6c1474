Imports VistaDB.Provider

Namespace BusinessObjects
    ''' <summary>
    ''' One player (a Players row). Number is text, so "00" keeps its zeros.
    ''' </summary>
    Public Class Player
        Inherits AppObject
        ''' <summary>
        ''' Query shared by the id constructor and Players.GetObjects, each adding its own clause.
        ''' </summary>
        Friend Const SelectSql As String = "SELECT * FROM Players"
        Private mConnection As VistaDBConnection
        ''' <summary>
        ''' 0 means the player has no row: Update inserts and Delete returns at once.
        ''' </summary>
        Private mID As Integer

        Public Sub New()
        End Sub

        ''' <summary>A new player, saved into conn by Update.</summary>
        Public Sub New(ByVal conn As VistaDBConnection)
            mConnection = conn
        End Sub

        ''' <summary>Loads the player; an id that is not found leaves a new player.</summary>
        Public Sub New(ByVal id As Integer, ByVal conn As VistaDBConnection)
            mConnection = conn
            ' Load runs once per matching row; with none the player keeps id 0 and empty text, so
            ' Update would insert it as new.
            DbUtil.Read(SelectSql & " WHERE pl_id = @id", conn, AddressOf Load, "@id", id)
        End Sub

        ''' <summary>
        ''' Builds a player from a row of the list query without a second read.
        ''' </summary>
        Friend Shared Function FromReader(ByVal r As VistaDBDataReader, ByVal conn As VistaDBConnection) As Player
            Dim p As New Player(conn)
            p.Load(r)
            Return p
        End Function

        ''' <summary>
        ''' Reads only the current row; DbUtil.Read advances the reader.
        ''' </summary>
        Private Sub Load(ByVal r As VistaDBDataReader)
            mID = CheckDBNullInt(r("pl_id"))
            Number = CheckDBNullString(r("pl_number"))
            FirstName = CheckDBNullString(r("pl_firstname"))
            LastName = CheckDBNullString(r("pl_lastname"))
        End Sub

        Public Overrides ReadOnly Property ID() As Integer
            Get
                Return mID
            End Get
        End Property

        ''' <summary>
        ''' Kept as text end to end; Update writes the string and Load reads it back unchanged.
        ''' </summary>
        <Exportable("Number", "", "Number")> Public Property Number As String = ""
        <Exportable("First Name", "", "FirstName")> Public Property FirstName As String = ""
        <Exportable("Last Name", "", "LastName")> Public Property LastName As String = ""

        ''' <summary>"First Last (#Number)", the player's text in lists.</summary>
        Public ReadOnly Property DisplayText() As String
            Get
                ' Trim drops the joining space when a name is missing, so an empty first name
                ' gives just the last name.
                Dim name As String = (FirstName & " " & LastName).Trim()
                ' With no number only the name is shown; otherwise a number "7" gives "First Last
                ' (#7)".
                If Number = "" Then Return name
                Return name & " (#" & Number & ")"
            End Get
        End Property

        ''' <summary>
        ''' Lists show a player by DisplayText.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return DisplayText
        End Function

        Public Overrides Sub Update()
            ' Parameter name/value pairs in the order DbUtil reads them.
            Dim values As New List(Of Object)(New Object() {"@number", Number, "@firstname", FirstName, "@lastname", LastName})
            If mID = 0 Then
                ' The id from DbUtil.Insert lets the next Update rewrite this row instead of
                ' inserting a duplicate.
                mID = DbUtil.Insert("INSERT INTO Players (pl_number, pl_firstname, pl_lastname) VALUES (@number, @firstname, @lastname)", mConnection, values.ToArray())
            Else
                ' Only the UPDATE statement has an @id parameter.
                values.AddRange(New Object() {"@id", mID})
                DbUtil.Execute("UPDATE Players SET pl_number = @number, pl_firstname = @firstname, pl_lastname = @lastname WHERE pl_id = @id", mConnection, values.ToArray())
            End If
            RaiseDBUpdatedEvent()
        End Sub

        ''' <summary>Deletes the player with the player's stats, hit placements and lineup rows.</summary>
        Public Overrides Sub Delete()
            If mID = 0 Then Exit Sub
            ' Stats, HitPlacement and GameLineup rows for this player are deleted before the
            ' Players row. Each runs as its own command, so if one fails the loop stops with the
            ' earlier deletes already done.
            For Each sql As String In {"DELETE FROM Stats WHERE st_player_id = @id", "DELETE FROM HitPlacement WHERE hp_player_id = @id",
                                       "DELETE FROM GameLineup WHERE gl_player_id = @id", "DELETE FROM Players WHERE pl_id = @id"}
                DbUtil.Execute(sql, mConnection, "@id", mID)
            Next
            ' Back to 0, the object is unsaved; Update would insert a new player.
            mID = 0
            RaiseDBUpdatedEvent()
        End Sub
    End Class

    Public Class Players
        Inherits AppObjectList

        Public Sub New(ByVal conn As VistaDBConnection)
            MyBase.New(conn)
        End Sub

        ''' <summary>Reads all players, by last and first name, into a new Items list.</summary>
        Public Overrides Sub GetObjects()
            Dim list As New ArrayList
            ' pl_id ends the sort so players with the same names keep a fixed order.
            DbUtil.Read(Player.SelectSql & " ORDER BY pl_lastname, pl_firstname, pl_id", mConnection, Sub(r) list.Add(Player.FromReader(r, mConnection)))
            ' Items is replaced only after the read completes.
            mItems = list
        End Sub

        Protected Overrides Function Load(ByVal id As Integer) As AppObject
            ' AppObjectList.DeleteObject loads the player here, so its Delete clears the player's
            ' stats and lineup rows too.
            Return New Player(id, mConnection)
        End Function
    End Class
End Namespace
