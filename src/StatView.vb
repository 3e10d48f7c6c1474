Imports System.Reflection

''' <summary>
''' One row of totals: one player, game, opponent, location or season as the filter groups them,
''' one Stats row (ShowAll), or the total row. Each writable Integer property is a counter read
''' from the column "st_" + its name in lower case (the innings as outs: st_pip_outs, st_finn_outs)
''' and summed into the group; the other figures are derived as PlayerStat derives them. Public
''' properties carry only Exportable attributes.
''' </summary>
Public Class StatView
    ''' <summary>
    ''' Counters are found by reflection: every public writable Integer property, which covers the
    ''' batting, pitching and fielding counters plus PIPOuts and FInnOuts. FromReader reads and Add
    ''' sums through this one list, so a new writable Integer property becomes a counter that needs
    ''' a matching column, and a derived figure must stay ReadOnly to keep out of it.
    ''' </summary>
    Private Shared ReadOnly Counters() As PropertyInfo = GetType(StatView).GetProperties().Where(Function(p) p.CanWrite AndAlso p.PropertyType Is GetType(Integer)).ToArray()
    ''' <summary>
    ''' GroupKey, SortKey and DisplayString index arrays by this value, so they need Player, Game,
    ''' Opponent, Location, Season and ShowAll to be the values 0 to 5 in that order.
    ''' </summary>
    Friend mGroupBy As StatViewFilter.StatViewFilterGroupBy = StatViewFilter.StatViewFilterGroupBy.ShowAll
    ''' <summary>
    ''' Only DisplayString reads it; it names the row Total whatever mGroupBy is.
    ''' </summary>
    Friend mTotal As Boolean
    Friend mStatID, mPlayerID, mGameID, mOpponentID, mLocationID, mSeason As Integer
    Friend mFirstName, mLastName, mNumber, mOpponent, mLocation As String
    ''' <summary>
    ''' Date.MinValue means no date, and Game then returns an empty string.
    ''' </summary>
    Friend mDate As Date = Date.MinValue
    ''' <summary>
    ''' Distinct game ids, so G counts games and not rows: two Stats rows of game 7 merged give G =
    ''' 1, rows of games 7 and 9 give 2.
    ''' </summary>
    Private mGames As New HashSet(Of Integer)

    Friend Shared Function FromReader(ByVal r As VistaDB.Provider.VistaDBDataReader) As StatView
        ' The reader must carry the Stats columns joined with the game (ga_), player (pl_),
        ' opponent (op_) and field (fi_) columns named here.
        Dim s As New StatView With {.mStatID = CheckDBNullInt(r("st_id")), .mPlayerID = CheckDBNullInt(r("st_player_id")), .mGameID = CheckDBNullInt(r("st_game_id")),
            .mOpponentID = CheckDBNullInt(r("ga_opponent_id")), .mLocationID = CheckDBNullInt(r("ga_field_id")), .mSeason = CheckDBNullInt(r("ga_season")),
            .mFirstName = CheckDBNullString(r("pl_firstname")), .mLastName = CheckDBNullString(r("pl_lastname")), .mNumber = CheckDBNullString(r("pl_number")),
            .mOpponent = CheckDBNullString(r("op_name")), .mLocation = CheckDBNullString(r("fi_name")), .mDate = BusinessObjects.DbUtil.ToDate(r("ga_date"))}
        For Each p As PropertyInfo In Counters
            ' Column names come from the property name in lower case with outs turned into _outs:
            ' PA reads st_pa, PIPOuts reads st_pip_outs and FInnOuts st_finn_outs. Any other
            ' counter whose name contains outs would get the same rewrite.
            p.SetValue(s, CheckDBNullInt(r("st_" & p.Name.ToLowerInvariant().Replace("outs", "_outs"))), Nothing)
        Next
        ' A single row counts its own game, so G is 1 here and grows as Add unions groups.
        s.mGames.Add(s.mGameID)
        Return s
    End Function

    ''' <summary>The key of the group this row falls in.</summary>
    Friend Function GroupKey(ByVal groupBy As StatViewFilter.StatViewFilterGroupBy) As String
        ' The array is indexed by groupBy, picking the id that defines the group; ShowAll takes
        ' mStatID, so every Stats row is a group of its own. E.g. by Player, a row of player 12
        ' has the key 12.
        Return CStr(New Integer() {mPlayerID, mGameID, mOpponentID, mLocationID, mSeason, mStatID}(groupBy))
    End Function

    ''' <summary>An empty group row that names what this row has in common with its group.</summary>
    Friend Function NewGroup(ByVal groupBy As StatViewFilter.StatViewFilterGroupBy) As StatView
        ' The new group starts with zero counters and no games, ready for Add; only fields every
        ' member of the group shares are copied, so a group by Opponent leaves the player name and
        ' date empty.
        Dim g As New StatView With {.mGroupBy = groupBy}
        Dim all As Boolean = groupBy = StatViewFilter.StatViewFilterGroupBy.ShowAll
        If all OrElse groupBy = StatViewFilter.StatViewFilterGroupBy.Player Then g.mFirstName = mFirstName : g.mLastName = mLastName : g.mNumber = mNumber
        ' All rows of one game share its date, opponent, location and season, so a Game group
        ' keeps them all.
        If all OrElse groupBy = StatViewFilter.StatViewFilterGroupBy.Game Then g.mDate = mDate : g.mOpponent = mOpponent : g.mLocation = mLocation : g.mSeason = mSeason
        If groupBy = StatViewFilter.StatViewFilterGroupBy.Opponent Then g.mOpponent = mOpponent
        If groupBy = StatViewFilter.StatViewFilterGroupBy.Location Then g.mLocation = mLocation
        If groupBy = StatViewFilter.StatViewFilterGroupBy.Season Then g.mSeason = mSeason
        Return g
    End Function

    ''' <summary>Adds another row's counters and games to this one.</summary>
    Friend Sub Add(ByVal other As StatView)
        ' Sums each counter in place through reflection; the non-counter fields of this row stay
        ' as NewGroup set them.
        For Each p As PropertyInfo In Counters
            p.SetValue(Me, CInt(p.GetValue(Me, Nothing)) + CInt(p.GetValue(other, Nothing)), Nothing)
        Next
        ' UnionWith keeps a game that appears in both rows counted once in G.
        mGames.UnionWith(other.mGames)
    End Sub

    Friend Function SortKey() As String
        ' The s date format sorts as text in date order, and ShowAll joins date and player into
        ' one string so rows sort by date, then player.
        Return New String() {SortablePlayerName, mDate.ToString("s"), Opponent, Location, Season, mDate.ToString("s") & SortablePlayerName}(mGroupBy)
    End Function

    ''' <summary>The group's name in the grids' name column; "Total" on the total row.</summary>
    Public ReadOnly Property DisplayString() As String
        Get
            If mTotal Then Return "Total"
            ' Indexed like SortKey; ShowAll joins player and game, e.g. the player name, a dash,
            ' then the date vs the opponent.
            Return New String() {PlayerName, Game, Opponent, Location, Season, PlayerName & " - " & Game}(mGroupBy)
        End Get
    End Property
    Public ReadOnly Property FirstName() As String
        Get
            Return If(mFirstName, "")
        End Get
    End Property
    Public ReadOnly Property LastName() As String
        Get
            Return If(mLastName, "")
        End Get
    End Property
    <Exportable("PlayerName", "", "PlayerName")> Public ReadOnly Property PlayerName() As String
        Get
            ' Trim drops the space when either name is empty.
            Return Trim(FirstName & " " & LastName)
        End Get
    End Property
    Public ReadOnly Property SortablePlayerName() As String
        Get
            ' Last, First for sorting, or only the first name when there is no last name.
            Return If(LastName = "", FirstName, LastName & ", " & FirstName)
        End Get
    End Property
    Public ReadOnly Property Player() As String
        Get
            ' Prefixes the number when there is one, e.g. #7 followed by PlayerName.
            Return If(String.IsNullOrEmpty(mNumber), PlayerName, "#" & mNumber & " " & PlayerName)
        End Get
    End Property
    <Exportable("Game", "", "Game")> Public ReadOnly Property Game() As String
        Get
            ' The short date plus vs and the opponent when one is known; empty for groups without
            ' a date, such as by Player or Season.
            Return If(mDate = Date.MinValue, "", mDate.ToShortDateString() & If(String.IsNullOrEmpty(mOpponent), "", " vs " & mOpponent))
        End Get
    End Property
    <Exportable("Opponent", "", "Opponent")> Public ReadOnly Property Opponent() As String
        Get
            Return If(mOpponent, "")
        End Get
    End Property
    <Exportable("Location", "", "Location")> Public ReadOnly Property Location() As String
        Get
            Return If(mLocation, "")
        End Get
    End Property
    <Exportable("Season", "", "Season")> Public ReadOnly Property Season() As String
        Get
            ' Season 0 means none and shows as an empty string.
            Return If(mSeason = 0, "", CStr(mSeason))
        End Get
    End Property
    <Exportable("G", "", "G")> Public ReadOnly Property G() As Integer
        Get
            Return mGames.Count
        End Get
    End Property

#Region "Batting"
    <Exportable("PA", "", "PA")> Public Property PA As Integer
    <Exportable("BB", "", "BB")> Public Property BB As Integer
    <Exportable("K", "", "K")> Public Property K As Integer
    <Exportable("Singles", "", "Singles")> Public Property Singles As Integer
    <Exportable("Doubles", "", "Doubles")> Public Property Doubles As Integer
    <Exportable("Triples", "", "Triples")> Public Property Triples As Integer
    <Exportable("HR", "", "HR")> Public Property HR As Integer
    <Exportable("R", "", "R")> Public Property R As Integer
    <Exportable("RBI", "", "RBI")> Public Property RBI As Integer
    <Exportable("HBP", "", "HBP")> Public Property HBP As Integer
    <Exportable("ROE", "", "ROE")> Public Property ROE As Integer
    <Exportable("FC", "", "FC")> Public Property FC As Integer
    <Exportable("SAC", "", "SAC")> Public Property SAC As Integer
    <Exportable("SF", "", "SF")> Public Property SF As Integer
    <Exportable("SB", "", "SB")> Public Property SB As Integer
    <Exportable("CS", "", "CS")> Public Property CS As Integer
    <Exportable("LOB", "", "LOB")> Public Property LOB As Integer
    <Exportable("GIDP", "", "GIDP")> Public Property GIDP As Integer
    <Exportable("Batting1", "", "Batting1")> Public Property Batting1 As Integer
    <Exportable("Batting2", "", "Batting2")> Public Property Batting2 As Integer
    <Exportable("Batting3", "", "Batting3")> Public Property Batting3 As Integer
    <Exportable("Batting4", "", "Batting4")> Public Property Batting4 As Integer
    <Exportable("Batting5", "", "Batting5")> Public Property Batting5 As Integer

    <Exportable("AB", "", "AB")> Public ReadOnly Property AB() As Integer
        Get
            ' E.g. PA 10 with BB 2, HBP 1, SAC 1 and SF 0 gives 6 at bats; the difference goes
            ' through CheckNegativeValue before it is returned.
            Return CheckNegativeValue(PA - SAC - BB - HBP - SF)
        End Get
    End Property
    <Exportable("H", "", "H")> Public ReadOnly Property H() As Integer
        Get
            Return Singles + Doubles + Triples + HR
        End Get
    End Property
    <Exportable("OB", "", "OB")> Public ReadOnly Property OB() As Integer
        Get
            Return H + BB + HBP
        End Get
    End Property
    <Exportable("TB", "", "TB")> Public ReadOnly Property TB() As Integer
        Get
            ' Each hit counts its bases, e.g. 2 singles, 1 double and 1 HR give 2 + 2 + 4 = 8.
            Return (HR * 4) + (Triples * 3) + (Doubles * 2) + Singles
        End Get
    End Property
    <Exportable("XB", "", "XB")> Public ReadOnly Property XB() As Integer
        Get
            Return Doubles + Triples + HR
        End Get
    End Property
    <Exportable("AVG", "", "AVG")> Public ReadOnly Property AVG() As Single
        Get
            Return BatAVG(AB, H)
        End Get
    End Property
    <Exportable("OBP", "", "OBP")> Public ReadOnly Property OBP() As Single
        Get
            ' The first count adds BB, HBP and SF to AB while the second adds only BB and HBP,
            ' e.g. 6 AB, 2 H, 2 BB, 1 HBP and 1 SF give 5 against 10.
            Return BatAVG(AB + BB + HBP + SF, H + BB + HBP)
        End Get
    End Property
    <Exportable("SLG", "", "SLG")> Public ReadOnly Property SLG() As Single
        Get
            Return BatAVG(AB, TB)
        End Get
    End Property
    <Exportable("SBP", "", "SBP")> Public ReadOnly Property SBP() As Single
        Get
            ' Steals are taken over attempts, SB plus CS.
            Return BatAVG(CS + SB, SB)
        End Get
    End Property
    <Exportable("OPS", "", "OPS")> Public ReadOnly Property OPS() As Single
        Get
            ' The sum of the two Single rates, not a rate worked out on its own.
            Return SLG + OBP
        End Get
    End Property
#End Region

#Region "Pitching"
    <Exportable("PApp", "", "PApp")> Public Property PApp As Integer
    ''' <summary>
    ''' Innings pitched are summed as outs so that thirds add exactly: 5.2 and 3.2 innings are 17 +
    ''' 11 = 28 outs, shown as 9.1.
    ''' </summary>
    <Exportable("PIPOuts", "", "PIPOuts")> Public Property PIPOuts As Integer
    <Exportable("PBF", "", "PBF")> Public Property PBF As Integer
    <Exportable("PR", "", "PR")> Public Property PR As Integer
    <Exportable("PER", "", "PER")> Public Property PER As Integer
    <Exportable("PK", "", "PK")> Public Property PK As Integer
    <Exportable("PBB", "", "PBB")> Public Property PBB As Integer
    <Exportable("P1B", "", "P1B")> Public Property P1B As Integer
    <Exportable("P2B", "", "P2B")> Public Property P2B As Integer
    <Exportable("P3B", "", "P3B")> Public Property P3B As Integer
    <Exportable("PHR", "", "PHR")> Public Property PHR As Integer
    <Exportable("PFB", "", "PFB")> Public Property PFB As Integer
    <Exportable("PGB", "", "PGB")> Public Property PGB As Integer
    <Exportable("PHBP", "", "PHBP")> Public Property PHBP As Integer
    <Exportable("PBalls", "", "PBalls")> Public Property PBalls As Integer
    <Exportable("PStrikes", "", "PStrikes")> Public Property PStrikes As Integer
    <Exportable("PWP", "", "PWP")> Public Property PWP As Integer
    <Exportable("PBK", "", "PBK")> Public Property PBK As Integer
    <Exportable("Pitching1", "", "Pitching1")> Public Property Pitching1 As Integer
    <Exportable("Pitching2", "", "Pitching2")> Public Property Pitching2 As Integer
    <Exportable("Pitching3", "", "Pitching3")> Public Property Pitching3 As Integer
    <Exportable("Pitching4", "", "Pitching4")> Public Property Pitching4 As Integer
    <Exportable("Pitching5", "", "Pitching5")> Public Property Pitching5 As Integer
    <Exportable("PCG", "", "PCG")> Public Property PCG As Integer
    <Exportable("PBlownSaves", "", "PBlownSaves")> Public Property PBlownSaves As Integer
    <Exportable("PWins", "", "PWins")> Public Property PWins As Integer
    <Exportable("PLosses", "", "PLosses")> Public Property PLosses As Integer
    <Exportable("PSaves", "", "PSaves")> Public Property PSaves As Integer
    <Exportable("PHolds", "", "PHolds")> Public Property PHolds As Integer

    Public ReadOnly Property PIP() As Inning
        Get
            ' A new Inning is built from the summed outs on every read.
            Return New Inning(PIPOuts)
        End Get
    End Property
    <Exportable("PIPString", "", "PIPString")> Public ReadOnly Property PIPString() As String
        Get
            Return PIP.ToString()
        End Get
    End Property
    Public ReadOnly Property PIPInnings() As Integer
        Get
            Return PIP.Innings
        End Get
    End Property
    <Exportable("PERA", "", "PERA")> Public ReadOnly Property PERA() As Single
        Get
            Return PitchERA(PER, PIPOuts)
        End Get
    End Property
    <Exportable("PGFRatio", "", "PGFRatio")> Public ReadOnly Property PGFRatio() As Single
        Get
            Return BatAVG(PFB, PGB)
        End Get
    End Property
    <Exportable("PWHIP", "", "PWHIP")> Public ReadOnly Property PWHIP() As Single
        Get
            ' Hits and walks are multiplied by 3 to match outs, since outs divided by 3 are
            ' innings: 6 hits and walks over 18 outs give 18 against 18, the same ratio as 6 over
            ' 6 innings.
            Return BatAVG(PIPOuts, 3 * (P1B + P2B + P3B + PHR + PBB))
        End Get
    End Property
    ''' <summary>
    ''' These aliases read existing counters under other names; being ReadOnly they are not
    ''' counters, so they are neither read from a column nor summed twice.
    ''' </summary>
    Public ReadOnly Property PSingles() As Integer
        Get
            Return P1B
        End Get
    End Property
    Public ReadOnly Property PTriples() As Integer
        Get
            Return P3B
        End Get
    End Property
    Public ReadOnly Property PBalk() As Integer
        Get
            Return PBK
        End Get
    End Property
    Public ReadOnly Property PBS() As Integer
        Get
            Return PBlownSaves
        End Get
    End Property
    Public ReadOnly Property HLD() As Integer
        Get
            Return PHolds
        End Get
    End Property
    Public ReadOnly Property PHold() As Integer
        Get
            Return PHolds
        End Get
    End Property
#End Region

#Region "Fielding"
    ''' <summary>
    ''' Innings played, held as outs, summed like PIPOuts and turned into innings by FInn.
    ''' </summary>
    <Exportable("FInnOuts", "", "FInnOuts")> Public Property FInnOuts As Integer
    <Exportable("FPO", "", "FPO")> Public Property FPO As Integer
    <Exportable("FA", "", "FA")> Public Property FA As Integer
    <Exportable("FDP", "", "FDP")> Public Property FDP As Integer
    <Exportable("FE", "", "FE")> Public Property FE As Integer
    <Exportable("FPB", "", "FPB")> Public Property FPB As Integer
    <Exportable("FSB", "", "FSB")> Public Property FSB As Integer
    <Exportable("FCS", "", "FCS")> Public Property FCS As Integer
    <Exportable("Fielding1", "", "Fielding1")> Public Property Fielding1 As Integer
    <Exportable("Fielding2", "", "Fielding2")> Public Property Fielding2 As Integer
    <Exportable("Fielding3", "", "Fielding3")> Public Property Fielding3 As Integer
    <Exportable("Fielding4", "", "Fielding4")> Public Property Fielding4 As Integer
    <Exportable("Fielding5", "", "Fielding5")> Public Property Fielding5 As Integer

    Public ReadOnly Property FInn() As Inning
        Get
            Return New Inning(FInnOuts)
        End Get
    End Property
    <Exportable("FInnString", "", "FInnString")> Public ReadOnly Property FInnString() As String
        Get
            Return FInn.ToString()
        End Get
    End Property
    <Exportable("FTC", "", "FTC")> Public ReadOnly Property FTC() As Integer
        Get
            ' Total chances: put outs, assists and errors.
            Return FPO + FA + FE
        End Get
    End Property
    <Exportable("FLDP", "", "FLDP")> Public ReadOnly Property FLDP() As Single
        Get
            ' Chances are passed first, as AVG passes at bats: e.g. 8 PO, 3 A and 1 E are 11 of 12
            ' chances.
            Return BatAVG(FTC, FPO + FA)
        End Get
    End Property
    ''' <summary>Range factor: put outs and assists per game's innings (TeamVariables "Innings").</summary>
    <Exportable("FRange", "", "FRange")> Public ReadOnly Property FRange() As Single
        Get
            ' FInnOuts / 3 gives the innings played as a Double, and the zero check avoids
            ' dividing by zero. E.g. 6 PO and 3 A over 42 outs (14 innings) with 7 innings per
            ' game give 9 × 7 / 14 = 4.5.
            Return If(FInnOuts = 0, 0.0!, CSng((FPO + FA) * InningsPerGame() / (FInnOuts / 3)))
        End Get
    End Property
#End Region
End Class
