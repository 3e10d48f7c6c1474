Imports VistaDB.Provider

Namespace BusinessObjects
    ''' <summary>
    ''' One game (a Games row). Home is True when the team is the home side. HomeScore and
    ''' VisitorScore take the inning 1 to 9, or ExtraInning (10) for the extra-innings box X; each line
    ''' score is stored as its ten numbers separated by commas (ga_home_score, ga_visitor_score).
    ''' </summary>
    Public Class Game
        Inherits AppObject
        ''' <summary>
        ''' Inning number of the extra-innings box; it also sizes the score arrays, innings 1 to 9
        ''' plus this one.
        ''' </summary>
        Public Const ExtraInning As Integer = 10
        ''' <summary>
        ''' The LEFT JOINs keep a game whose opponent or field row is missing; op_name and fi_name
        ''' then come back NULL for it.
        ''' </summary>
        Friend Const SelectSql As String = "SELECT Games.*, op_name, fi_name FROM Games LEFT JOIN Opponents ON ga_opponent_id = op_id LEFT JOIN Fields ON ga_field_id = fi_id"
        Private mConnection As VistaDBConnection
        ''' <summary>
        ''' 0 means the game has no row yet: Update inserts and Delete returns without deleting.
        ''' </summary>
        Private mID As Integer
        ''' <summary>
        ''' Names as read by the joined query; setting OpponentID or FieldID does not change them
        ''' until the game is loaded again.
        ''' </summary>
        Private mOpponentName As String = ""
        Private mLocation As String = ""
        ''' <summary>
        ''' Upper bound ExtraInning - 1 gives ten slots, indexes 0 to 9; inning n is kept at index n
        ''' - 1.
        ''' </summary>
        Private mHomeScore(ExtraInning - 1) As Integer
        Private mVisitorScore(ExtraInning - 1) As Integer

        Public Sub New()
        End Sub

        ''' <summary>A new game, saved into conn by Update.</summary>
        Public Sub New(ByVal conn As VistaDBConnection)
            mConnection = conn
        End Sub

        ''' <summary>Loads the game; an id that is not found leaves a new game.</summary>
        Public Sub New(ByVal id As Integer, ByVal conn As VistaDBConnection)
            mConnection = conn
            ' If no row matches, Load never runs and the game keeps id 0 with its defaults:
            ' today's date, home, all scores 0.
            DbUtil.Read(SelectSql & " WHERE ga_id = @id", conn, AddressOf Load, "@id", id)
        End Sub

        ''' <summary>
        ''' Lets Games.GetObjects turn each row of its one query into a game without reading it
        ''' again by id.
        ''' </summary>
        Friend Shared Function FromReader(ByVal r As VistaDBDataReader, ByVal conn As VistaDBConnection) As Game
            Dim g As New Game(conn)
            g.Load(r)
            Return g
        End Function

        Private Sub Load(ByVal r As VistaDBDataReader)
            mID = CheckDBNullInt(r("ga_id"))
            ' DbUtil.ToDate gives Date.MinValue for NULL or unparsable text, so such a game does
            ' not keep the Date.Today default.
            [Date] = DbUtil.ToDate(r("ga_date"))
            Season = CheckDBNullInt(r("ga_season"))
            OpponentID = CheckDBNullInt(r("ga_opponent_id"))
            FieldID = CheckDBNullInt(r("ga_field_id"))
            ' NULL reads as away; any nonzero number as home. AndAlso keeps CInt from running on
            ' DBNull.
            Home = Not IsDBNull(r("ga_home")) AndAlso CInt(r("ga_home")) <> 0
            ' The setters split the stored text into the ten-slot arrays through ParseScores.
            HomeScoreString = CheckDBNullString(r("ga_home_score"))
            VisitorScoreString = CheckDBNullString(r("ga_visitor_score"))
            mOpponentName = CheckDBNullString(r("op_name"))
            mLocation = CheckDBNullString(r("fi_name"))
        End Sub

        Public Overrides ReadOnly Property ID() As Integer
            Get
                Return mID
            End Get
        End Property

        <Exportable("Date", "d", "Date")> Public Property [Date] As Date = Date.Today
        <Exportable("Season", "", "Season")> Public Property Season As Integer
        Public Property OpponentID As Integer
        Public Property FieldID As Integer
        <Exportable("Home", "", "Home")> Public Property Home As Boolean = True

        ''' <summary>The opponent's name as loaded (empty when none).</summary>
        <Exportable("Opponent", "", "OpponentName")> Public ReadOnly Property OpponentName() As String
            Get
                Return mOpponentName
            End Get
        End Property

        ''' <summary>The field's name as loaded (empty when none).</summary>
        <Exportable("Location", "", "Location")> Public ReadOnly Property Location() As String
            Get
                Return mLocation
            End Get
        End Property

        ''' <summary>
        ''' inning is 1-based: 1 to 10 are valid, and any other value throws from the array index.
        ''' </summary>
        Public Property HomeScore(ByVal inning As Integer) As Integer
            Get
                Return mHomeScore(inning - 1)
            End Get
            Set(ByVal value As Integer)
                mHomeScore(inning - 1) = value
            End Set
        End Property

        Public Property VisitorScore(ByVal inning As Integer) As Integer
            Get
                Return mVisitorScore(inning - 1)
            End Get
            Set(ByVal value As Integer)
                mVisitorScore(inning - 1) = value
            End Set
        End Property

        ''' <summary>
        ''' The getter joins all ten slots, e.g. runs of 1 and 2 in innings 1 and 3 give
        ''' "1,0,2,0,0,0,0,0,0,0"; Update stores this text.
        ''' </summary>
        <Exportable("Home Line Score", "", "HomeScoreString")> Public Property HomeScoreString() As String
            Get
                Return String.Join(",", mHomeScore)
            End Get
            Set(ByVal value As String)
                ParseScores(value, mHomeScore)
            End Set
        End Property

        <Exportable("Visitor Line Score", "", "VisitorScoreString")> Public Property VisitorScoreString() As String
            Get
                Return String.Join(",", mVisitorScore)
            End Get
            Set(ByVal value As String)
                ParseScores(value, mVisitorScore)
            End Set
        End Property

        ''' <summary>
        ''' Sums all ten slots, so extra-innings runs count toward the total.
        ''' </summary>
        <Exportable("Home Runs", "", "HomeTotal")> Public ReadOnly Property HomeTotal() As Integer
            Get
                Return mHomeScore.Sum()
            End Get
        End Property

        <Exportable("Visitor Runs", "", "VisitorTotal")> Public ReadOnly Property VisitorTotal() As Integer
            Get
                Return mVisitorScore.Sum()
            End Get
        End Property

        ''' <summary>"date vs Opponent", the game's text in lists.</summary>
        Public ReadOnly Property DisplayText() As String
            Get
                ' With no opponent name only the date is shown, so the text never ends in " vs ".
                If mOpponentName = "" Then Return [Date].ToShortDateString()
                Return [Date].ToShortDateString() & " vs " & mOpponentName
            End Get
        End Property

        Public Overrides Function ToString() As String
            Return DisplayText
        End Function

        ''' <summary>Missing or non-numeric innings read as 0.</summary>
        Private Shared Sub ParseScores(ByVal text As String, ByVal scores() As Integer)
            ' Nothing is treated as empty text. Example: "3, x,2" sets innings 1 to 3 to 3, 0 and
            ' 2, and innings 4 to 10 to 0; parts beyond the tenth are ignored.
            Dim parts() As String = If(text, "").Split(","c)
            For i As Integer = 0 To scores.Length - 1
                ' Clearing first matters for innings past the last part, which TryParse never
                ' touches and would otherwise keep old runs.
                scores(i) = 0
                If i < parts.Length Then Integer.TryParse(parts(i).Trim(), scores(i))
            Next
        End Sub

        Public Overrides Sub Update()
            ' Home goes in as 1 or 0, the form Load reads back; the scores go in as their joined
            ' text.
            Dim values As New List(Of Object)(New Object() {"@date", [Date], "@season", Season, "@opponent", OpponentID, "@field", FieldID,
                "@home", If(Home, 1, 0), "@homescore", HomeScoreString, "@visitorscore", VisitorScoreString})
            If mID = 0 Then
                ' The id from DbUtil.Insert makes a second Update rewrite this row instead of
                ' adding another.
                mID = DbUtil.Insert("INSERT INTO Games (ga_date, ga_season, ga_opponent_id, ga_field_id, ga_home, ga_home_score, ga_visitor_score) " &
                                    "VALUES (@date, @season, @opponent, @field, @home, @homescore, @visitorscore)", mConnection, values.ToArray())
            Else
                ' @id is needed only by the UPDATE text.
                values.AddRange(New Object() {"@id", mID})
                DbUtil.Execute("UPDATE Games SET ga_date = @date, ga_season = @season, ga_opponent_id = @opponent, ga_field_id = @field, ga_home = @home, " &
                               "ga_home_score = @homescore, ga_visitor_score = @visitorscore WHERE ga_id = @id", mConnection, values.ToArray())
            End If
            RaiseDBUpdatedEvent()
        End Sub

        ''' <summary>Deletes the game with its stats, hit placements and lineups.</summary>
        Public Overrides Sub Delete()
            If mID = 0 Then Exit Sub
            ' Rows in Stats, HitPlacement and GameLineup for this game go before the Games row.
            ' Each statement is its own command, so a failure stops the loop with the earlier
            ' deletes already done.
            For Each sql As String In {"DELETE FROM Stats WHERE st_game_id = @id", "DELETE FROM HitPlacement WHERE hp_game_id = @id",
                                       "DELETE FROM GameLineup WHERE gl_game_id = @id", "DELETE FROM Games WHERE ga_id = @id"}
                DbUtil.Execute(sql, mConnection, "@id", mID)
            Next
            ' With id 0 again, Update after Delete inserts a new game.
            mID = 0
            RaiseDBUpdatedEvent()
        End Sub
    End Class

    Public Class Games
        Inherits AppObjectList

        Public Sub New(ByVal conn As VistaDBConnection)
            MyBase.New(conn)
        End Sub

        ''' <summary>Reads all games, by date, into a new Items list.</summary>
        Public Overrides Sub GetObjects()
            Dim list As New ArrayList
            ' ga_id orders games on the same date.
            DbUtil.Read(Game.SelectSql & " ORDER BY ga_date, ga_id", mConnection, Sub(r) list.Add(Game.FromReader(r, mConnection)))
            ' Items changes only after the whole read succeeds.
            mItems = list
        End Sub

        Protected Overrides Function Load(ByVal id As Integer) As AppObject
            ' Used by AppObjectList.DeleteObject to load the game whose Delete also clears its
            ' stats and lineups.
            Return New Game(id, mConnection)
        End Function
    End Class
End Namespace
