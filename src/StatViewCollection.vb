Imports VistaDB.Provider

''' <summary>
''' The rows of totals a StatViewFilter asks for, bindable as a grid's DataSource. GetStats reads
''' the Stats rows with their player, game, opponent and field, keeps those the filter passes and
''' sums them into one row per group, sorted by name (games by date); ShowTotalRow adds a last row
''' summing them all.
''' </summary>
Public Class StatViewCollection
    Inherits ComponentModel.BindingList(Of StatView)

    Private Const SelectSql As String = "SELECT Stats.*, pl_firstname, pl_lastname, pl_number, ga_date, ga_season, ga_opponent_id, ga_field_id, op_name, fi_name " &
        "FROM Stats JOIN Players ON st_player_id = pl_id JOIN Games ON st_game_id = ga_id LEFT JOIN Opponents ON ga_opponent_id = op_id LEFT JOIN Fields ON ga_field_id = fi_id"
    Private mConnection As VistaDBConnection

    Public Property ShowTotalRow As Boolean

    Public Sub New(ByVal conn As VistaDBConnection)
        mConnection = conn
    End Sub

    Public ReadOnly Property StatItems() As IEnumerable(Of StatView)
        Get
            Return Me
        End Get
    End Property

    Public Sub GetStats(ByVal filter As StatViewFilter)
        Clear()
        Dim groups As New Dictionary(Of String, StatView)
        Dim total As New StatView With {.mTotal = True}
        If filter.ShowNulls AndAlso filter.GroupBy = StatViewFilter.StatViewFilterGroupBy.Player Then
            Dim lPlayers As New Players(mConnection)
            lPlayers.GetObjects()
            For Each p As Player In lPlayers.Items
                If StatViewFilter.Passes(filter.PlayerID, p.ID) Then AddToGroup(groups, filter.GroupBy, New StatView With {.mPlayerID = p.ID, .mFirstName = p.FirstName, .mLastName = p.LastName, .mNumber = p.Number})
            Next
        ElseIf filter.ShowNulls AndAlso filter.GroupBy <> StatViewFilter.StatViewFilterGroupBy.ShowAll Then
            Dim lGames As New Games(mConnection)
            lGames.GetObjects()
            For Each g As Game In lGames.Items
                Dim s As New StatView With {.mGameID = g.ID, .mDate = g.Date, .mOpponentID = g.OpponentID, .mOpponent = g.OpponentName, .mLocationID = g.FieldID, .mLocation = g.Location, .mSeason = g.Season}
                If GamePasses(filter, s) Then AddToGroup(groups, filter.GroupBy, s)
            Next
        End If

        BusinessObjects.DbUtil.Read(SelectSql, mConnection,
            Sub(r)
                Dim s As StatView = StatView.FromReader(r)
                If Not (StatViewFilter.Passes(filter.PlayerID, s.mPlayerID) AndAlso GamePasses(filter, s)) Then Exit Sub
                AddToGroup(groups, filter.GroupBy, s).Add(s)
                total.Add(s)
            End Sub)

        For Each s As StatView In groups.Values.OrderBy(Function(v) v.SortKey())
            Add(s)
        Next
        If ShowTotalRow Then Add(total)
    End Sub

    ''' <summary>The group row for s, made when s is the first of its group.</summary>
    Private Shared Function AddToGroup(ByVal groups As Dictionary(Of String, StatView), ByVal lGroupBy As StatViewFilter.StatViewFilterGroupBy, ByVal s As StatView) As StatView
        Dim key As String = s.GroupKey(lGroupBy)
        If Not groups.ContainsKey(key) Then groups(key) = s.NewGroup(lGroupBy)
        Return groups(key)
    End Function

    Private Shared Function GamePasses(ByVal f As StatViewFilter, ByVal s As StatView) As Boolean
        Return s.mDate >= f.BeginDate AndAlso s.mDate <= f.EndDate AndAlso StatViewFilter.Passes(f.GameID, s.mGameID) AndAlso StatViewFilter.Passes(f.OpponentID, s.mOpponentID) _
            AndAlso StatViewFilter.Passes(f.LocationID, s.mLocationID) AndAlso StatViewFilter.Passes(f.SeasonID, s.mSeason)
    End Function
End Class
