Imports ComponentFactory.Krypton.Toolkit
Imports GroupBy = StatManager.StatViewFilter.StatViewFilterGroupBy

''' <summary>
''' Team Stats, Quick Stats and the reports on the sample team (players 1-9 play both games, player
''' 10 only game 2), and the grouping, filter and derived-figure rules under them.
''' </summary>
Public Class StatsTests
    Implements IDisposable

    ''' <summary>Leaves no team file open for the tests that follow.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' xUnit makes a new instance for each test and disposes it afterwards, so each test starts
        ' without an open team file.
        DBConnection = Nothing
    End Sub

    ''' <summary>
    ''' Hosts the form on a visible MDI parent, and DoEvents lets queued window messages run before
    ''' the caller reads the form's controls.
    ''' </summary>
    Private Shared Function ShowChild(ByVal frm As IChildForm) As ChildFormManager
        Dim main As New Form With {.IsMdiContainer = True}
        main.Show()
        Dim cfm As New ChildFormManager(main)
        cfm.AddChildForm(frm)
        Application.DoEvents()
        Return cfm
    End Function

    ''' <summary>
    ''' With totalRow left True the last element is the "Total" row, so callers that count only data
    ''' rows pass False.
    ''' </summary>
    Private Shared Function Read(ByVal filter As StatViewFilter, Optional ByVal totalRow As Boolean = True) As StatViewCollection
        Dim s As New StatViewCollection(DBConnection) With {.ShowTotalRow = totalRow}
        s.GetStats(filter)
        Return s
    End Function

    Private Shared Function Only(ByVal id As Integer) As IDValues
        Dim ids As New IDValues()
        ids.IDList.Add(New IDValue(id, ""))
        Return ids
    End Function

    ''' <summary>
    ''' Joins the labels' texts with single spaces so that one comparison checks several labels in
    ''' the order given.
    ''' </summary>
    Private Shared Function Shown(ByVal ParamArray labels() As Control) As String
        Return String.Join(" ", labels.Select(Function(l) l.Text))
    End Function

    <Fact>
    Public Sub TeamStatsShowsARowPerPlayerAndATotalRowAndFollowsTheFilter()
        OpenSample()
        Dim f As New frmTeamStats()
        Dim cfm As ChildFormManager = ShowChild(f)
        ' Ten player rows come first, then the total at index 10 with the team's 76 plate
        ' appearances.
        Assert.Equal(11, f.BattingGridView.Rows.Count)
        Assert.Equal("Total", f.BattingGridView.Rows(10).Cells(0).Value)
        Assert.Equal(76, CInt(f.BattingGridView.Rows(10).Cells(f.PADataGridViewTextBoxColumn.Index).Value))
        Assert.Equal("Evan Brooks", f.PitchingGridView.Rows(0).Cells(0).Value)
        Assert.Equal("Bunts", f.Batting1DataGridViewTextBoxColumn.HeaderText)
        Assert.True(f.Batting1DataGridViewTextBoxColumn.Visible)
        Assert.False(f.Batting2DataGridViewTextBoxColumn.Visible)

        f.btnPitching.PerformClick()
        Assert.True(f.pnlPitchingGridPanel.Visible)
        Assert.False(f.pnlBattingGridPanel.Visible)

        ' Setting the index to the enum value assumes the combo lists the groupings in enum order;
        ' grouped by game, the grid holds the two games plus the total.
        f.Filter1.cmbGroupBy.SelectedIndex = GroupBy.Game
        Assert.Equal(3, f.FieldingGridView.Rows.Count)
        Assert.Equal("Game", f.FieldingNameCol.HeaderText)
        f.Filter1.cmbPlayer.SelectedIndex = f.Filter1.cmbPlayer.FindStringExact("Max Foster (#27)")
        ' For this player G reads 0, 1 and 1, so a game row stays in the grid with 0 and the total
        ' counts only the game played.
        Assert.Equal(New Object() {CObj(0), 1, 1}, f.BattingGridView.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(f.GDataGridViewTextBoxColumn.Index).Value).ToArray())
        f.Close()
        Assert.Empty(cfm.Forms)
    End Sub

    <Fact>
    Public Sub QuickStatsShowsTheChosenPlayersFigures()
        OpenSample()
        Dim f As New frmQuickStats()
        ShowChild(f)
        Assert.Equal("76", f.PA.Text)
        Assert.Equal("Bunts:", f.lblBatting1.Text)
        Assert.True(f.lblBatting1Val.Visible)
        Assert.False(f.lblBatting2.Visible)
        Assert.False(f.lblFielding1Val.Visible)

        f.Filter1.cmbPlayer.SelectedIndex = f.Filter1.cmbPlayer.FindStringExact("Jake Miller (#1)")
        ' 3 hits in 7 at-bats give .429, the double makes 4 total bases so 4/7 = .571, and .500 +
        ' .571 gives the 1.071 OPS.
        Assert.Equal("2 8 7 3 1 1 0.429 0.500 0.571 1.071 1", Shown(f.G, f.PA, f.AB, f.H, f.Doubles, f.SB, f.AVG, f.OBP, f.SLG, f.OPS, f.lblBatting1Val))
        ' ERA 1.29 fits 2 earned runs × 9 / 14 innings, so the sample team uses 9 ERA innings.
        Assert.Equal("14.0 2 1.29 1.00 1.40 1 1 24", Shown(f.PIP, f.PER, f.PERA, f.PWHIP, f.PGFRatio, f.PWins, f.PLosses, f.lblPitching1Val))
        ' 10 chances with no errors give 1.000, and range is (putouts + assists) × 9 / 18 innings
        ' = 5.00.
        Assert.Equal("18.0 10 1.000 5.00", Shown(f.FInn, f.FTC, f.FLDP, f.FRange))
        f.Close()
    End Sub

    <Fact>
    Public Sub EachReportsMenuItemOpensAViewerWithItsDataAndFilter()
        OpenSample()
        Dim team As New frmTeamStats()
        Dim cfm As ChildFormManager = ShowChild(team)
        Dim quick As New frmQuickStats()
        cfm.AddChildForm(quick)
        For Each item As KryptonContextMenuItem In team.cmiTeamStats.Items.Cast(Of KryptonContextMenuItem).Concat(quick.cmiQuickStats.Items.Cast(Of KryptonContextMenuItem))
            item.PerformClick()
            ' The newest viewer is the manager's last form, and it takes the item's text as its
            ' caption.
            Dim viewer As frmReportViewer = CType(cfm.Forms.Last(), frmReportViewer)
            Application.DoEvents()
            Assert.Equal(item.Text, viewer.Text)
            Dim grid As DataGridView = viewer.ReportViewer1.Controls.OfType(Of DataGridView)().Single()
            ' The StatSheet.rdlc item lists each stat row, 9 from game 1 plus 10 from game 2,
            ' while every other report shows ten players and a total.
            Assert.Equal(If(CStr(item.Tag) = "StatSheet.rdlc", 19, 11), grid.Rows.Count)
            ' The viewer's own filter offers the report's choices; game 1 keeps its grouping and total row.
            Assert.True(viewer.Filter1.cmbSeason.Parent.Visible)
            Assert.False(viewer.Filter1.cmbGroupBy.Parent.Visible)
            ' After game 1 is picked, StatSheet keeps its 9 rows and the other reports show 9
            ' players plus the total.
            viewer.Filter1.cmbGame.SelectedIndex = 1
            Assert.Equal(If(CStr(item.Tag) = "StatSheet.rdlc", 9, 10), grid.Rows.Count)
        Next
        ' The two stats forms plus one new viewer per click make twelve, so the two menus hold ten
        ' items between them and no viewer is reused.
        Assert.Equal(12, cfm.Forms.Count)
    End Sub

    <Fact>
    Public Sub GroupingsAndTotals()
        OpenSample()
        Dim filter As New StatViewFilter()
        ' The counts are indexed by enum value, so the enum's values are assumed to be 0 to 5; 11
        ' is ten players plus the total, and 20 is the 19 stat rows plus the total.
        Dim counts() As Integer = {11, 3, 3, 3, 2, 20}
        For Each g As GroupBy In [Enum].GetValues(GetType(GroupBy))
            filter.GroupBy = g
            Dim stats As StatViewCollection = Read(filter)
            Assert.Equal(counts(g), stats.Count)
            Assert.Equal("Total", stats.Last().DisplayString)
            Assert.Equal(76, stats.Last().PA)
            ' Under every grouping the total's FPO is the sum of the rows above it, but its G is
            ' 2, the number of games, not a sum over the rows.
            Assert.Equal(stats.Take(stats.Count - 1).Sum(Function(s) s.FPO), stats.Last().FPO)
            Assert.Equal(2, stats.Last().G)
        Next
        filter.GroupBy = GroupBy.Game
        ' Each game row reads as the short date, " vs " and the opponent, so the expected strings
        ' follow the current culture's date format.
        Assert.Equal(New String() {#4/11/2026#.ToShortDateString() & " vs Eastside Eagles", #4/18/2026#.ToShortDateString() & " vs Northgate Bears"}, Read(filter, False).Select(Function(s) s.DisplayString).ToArray())

        ' ShowNulls adds a player who has no stats, as a row of zeros, only when grouped by player.
        Dim p As New Player(DBConnection) With {.FirstName = "Zed", .LastName = "Adams"}
        p.Update()
        filter.GroupBy = GroupBy.Player
        ' Without ShowNulls the new player, who has no stats, is left out.
        Assert.Equal(10, Read(filter, False).Count)
        filter.ShowNulls = True
        Dim withNulls As StatViewCollection = Read(filter, False)
        Assert.Equal(11, withNulls.Count)
        Assert.Equal("Adams, Zed", withNulls(0).SortablePlayerName)
        Assert.Equal(0, withNulls(0).G)
    End Sub

    <Fact>
    Public Sub FiltersKeepOnlyTheChosenStats()
        OpenSample()
        Dim filter As New StatViewFilter With {.GroupBy = GroupBy.ShowAll}
        ' Player 10 played only game 2, so under ShowAll one row remains.
        filter.PlayerID = Only(10)
        Assert.Equal(1, Read(filter, False).Count)
        filter.PlayerID.IDList.Clear()
        Assert.Empty(Read(filter, False))
        filter.PlayerID.AllValues = True
        ' An end date between the two games keeps game 1's nine rows; Date.MaxValue and
        ' Date.MinValue later lift each bound again.
        filter.EndDate = #4/15/2026#
        Assert.Equal(9, Read(filter, False).Count)
        filter.EndDate = Date.MaxValue
        filter.BeginDate = #4/19/2026#
        Assert.Empty(Read(filter, False))
        filter.BeginDate = Date.MinValue
        ' Game, opponent and location are each limited to ID 2 alone, and each yields game 2's ten
        ' rows before being reset.
        For Each ids As IDValues In {filter.GameID, filter.OpponentID, filter.LocationID}
            ids.AllValues = False
            ids.IDList.Add(New IDValue(2, ""))
            Assert.Equal(10, Read(filter, False).Count)
            ids.AllValues = True
        Next
        ' Season IDs are years, and 2026 holds all 19 rows.
        filter.SeasonID = Only(2025)
        Assert.Empty(Read(filter, False))
        filter.SeasonID = Only(2026)
        Assert.Equal(19, Read(filter, False).Count)
    End Sub

    <Fact>
    Public Sub FilterBuildsTheStatViewFilterFromItsChoices()
        OpenSample()
        Dim f As New Filter With {.DBConn = DBConnection, .ShowSeason = False}
        Dim changes As Integer = 0
        AddHandler f.FilterChanged, Sub() changes += 1
        ' Loading the choices raises no FilterChanged, and the player list holds one entry more
        ' than the ten players.
        f.ShowFilter()
        Assert.Equal(0, changes)
        Assert.Equal(11, f.cmbPlayer.Items.Count)
        Assert.Equal(New Object() {"All Seasons", 2026}, f.cmbSeason.Items.Cast(Of Object).ToArray())
        Assert.False(f.cmbSeason.Parent.Visible)
        Assert.True(f.StatViewFilter.PlayerID.AllValues)
        ' Picking an opponent raises one FilterChanged and narrows OpponentID to that opponent's
        ' ID, here 2.
        f.cmbOpponent.SelectedIndex = 2
        Assert.Equal(1, changes)
        Assert.False(f.StatViewFilter.OpponentID.AllValues)
        Assert.Equal(2, f.StatViewFilter.OpponentID.IDList.Single().ID)
        ' The begin date applies only while chkBegin is checked; until then BeginDate stays
        ' Date.MinValue.
        f.dtpBegin.Value = #4/12/2026#
        Assert.Equal(Date.MinValue, f.StatViewFilter.BeginDate)
        f.chkBegin.Checked = True
        Assert.Equal(#4/12/2026#, f.StatViewFilter.BeginDate)
        f.cmbOpponent.SelectedIndex = 0
        Assert.True(f.StatViewFilter.OpponentID.AllValues)
        Assert.Empty(f.StatViewFilter.OpponentID.IDList)
    End Sub

    <Fact>
    Public Sub DerivedFiguresFollowThePlayerStatRules()
        ' PERA and FRange read these team variables, so the expected values below use 7.
        TeamVariables("ERAInnings") = 7
        TeamVariables("Innings") = 7
        Dim s As New StatView With {.PA = 10, .SAC = 1, .BB = 2, .HBP = 1, .SF = 1, .Singles = 1, .Doubles = 1, .HR = 1, .SB = 3, .CS = 1,
                                    .PIPOuts = 20, .PER = 4, .P1B = 3, .PBB = 4, .PFB = 4, .PGB = 6, .FInnOuts = 21, .FPO = 5, .FA = 2, .FE = 1}
        ' AB = PA − BB − HBP − SAC − SF = 10 − 2 − 1 − 1 − 1 = 5; H = 1 + 1 + 1 = 3, and TB = 1 +
        ' 2 + 4 = 7.
        Assert.Equal(5, s.AB)
        Assert.Equal(3, s.H)
        Assert.Equal(7, s.TB)
        Assert.Equal(2, s.XB)
        ' OB = H + BB + HBP = 6, and over AB + BB + HBP + SF = 9 it gives OBP; SLG is 7/5 = 1.4.
        Assert.Equal(6, s.OB)
        Assert.Equal(0.6!, s.AVG)
        Assert.Equal(6 / 9, s.OBP, 5)
        Assert.Equal(1.4!, s.SLG)
        Assert.Equal(1.4 + 6 / 9, s.OPS, 5)
        ' SBP is 3 steals in 4 attempts; 20 outs are 6 innings and 2 outs, hence "6.2".
        Assert.Equal(0.75!, s.SBP)
        Assert.Equal("6.2", s.PIPString)
        ' ERA is 4 × 7 over 20/3 innings, WHIP counts 3 hits plus 4 walks, and GB/FB is 6/4 = 1.5.
        Assert.Equal(4 * 7 / (20 / 3), s.PERA, 4)
        Assert.Equal(7 / (20 / 3), s.PWHIP, 4)
        Assert.Equal(1.5!, s.PGFRatio)
        ' Chances are 5 + 2 + 1 = 8, fielding is 7/8, and range is 7 × 7 / 7, from 21 outs being 7
        ' innings.
        Assert.Equal(8, s.FTC)
        Assert.Equal(0.875!, s.FLDP)
        Assert.Equal(7.0!, s.FRange)
        ' Walks above PA still give an AB of 0, and each ratio with a zero denominator returns 0.
        Dim none As New StatView With {.PA = 1, .BB = 2}
        Assert.Equal(0, none.AB)
        Assert.Equal(New Single() {0, 0, 0, 0, 0}, New Single() {none.AVG, none.SLG, none.PERA, none.FLDP, none.FRange})
    End Sub
End Class
