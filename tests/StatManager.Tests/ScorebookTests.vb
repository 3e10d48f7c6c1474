Imports System.Reflection
Imports StatManager.Scorebook.StatManagerScorebook

Public Class ScorebookTests
    Implements IDisposable

    ''' <summary>Leaves no team file open for the tests after these.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        If DBConnection IsNot Nothing Then DBConnection.Close()
        DBConnection = Nothing
    End Sub

    ''' <summary>
    ''' Clicks start, which waits on its prompts, and gives one answer per timer tick once the last
    ''' one is taken. Should a prompt be left waiting, the prompts are released after a while so the
    ''' test fails instead of hanging.
    ''' </summary>
    Private Shared Sub Play(ByVal f As frmScorebookImport, ByVal start As Button, ByVal ParamArray steps As Action())
        Dim q As New Queue(Of Action)(steps)
        Dim flags = {"mHitPlacementDone", "mHitResultDone", "mBaseActionDone", "mFieldingRecorderDone", "mOnBaseDone"}.Select(Function(n) GetType(frmScorebookImport).GetField(n, BindingFlags.NonPublic Or BindingFlags.Instance)).ToArray()
        Dim idle As Integer = 0
        Using t As New Timer() With {.Interval = 30}
            AddHandler t.Tick, Sub()
                                   If q.Count = 0 Then idle += 1
                                   If idle > 60 Then
                                       For Each x In flags : x.SetValue(f, True) : Next
                                   ElseIf q.Count > 0 AndAlso Not flags.Any(Function(x) CBool(x.GetValue(f))) Then
                                       q.Dequeue()()
                                   End If
                               End Sub
            t.Start()
            start.PerformClick()
        End Using
        Assert.True(idle <= 60, "a prompt was left waiting")
    End Sub

    Private Shared Function StartedScreen() As frmScorebookImport
        OpenSample()
        Dim f As New frmScorebookImport()
        f.Show()
        f.cmbGames.SelectedIndex = 0
        f.KryptonButton1.PerformClick()
        Return f
    End Function

    Private Shared Function LineupItem(ByVal f As frmScorebookImport, ByVal name As String) As LineupDataItem
        Return f.GameLineupData1.Controls.OfType(Of LineupDataItem)().First(Function(i) i.lblPlayerName.Text = name)
    End Function

    Private Shared Sub Choose(ByVal item As LineupDataItem)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(item.lblPlayerName, {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub GameFromTheTeamFileIsStartedAndScoredPitchByPitch()
        Dim f As frmScorebookImport = StartedScreen()
        ' Game 1 is a home game against Eastside Eagles: the visitors bat first against our pitcher.
        Assert.StartsWith("1 - Jake Miller" & vbCrLf & "2 - Sam Ortiz", f.lblHomeRoster.Text)
        Assert.StartsWith("1 - Eastside Eagles 1" & vbCrLf, f.lblVisitorRoster.Text)
        Assert.Equal({"Eastside Eagles 1", "Jake Miller", "0", "0", "0"}, {f.lblBatter.Text, f.lblPitcher.Text, f.lblBalls.Text, f.lblStrikes.Text, f.lblOuts.Text})

        f.KryptonButton2.PerformClick()
        f.KryptonButton3.PerformClick()
        f.KryptonButton4.PerformClick()
        f.KryptonButton4.PerformClick()
        Assert.Equal({"1", "2", "4"}, {f.lblBalls.Text, f.lblStrikes.Text, f.lblPitchCount.Text})

        ' A single: location, result, then the batter safe at first.
        Play(f, f.KryptonButton8, Sub() f.HitPlacementControl1.AddItemAt(40, 40), Sub() f.btn1B.PerformClick(), Sub() f.BaseActionTracker1.btnFirstSafe.PerformClick())
        Assert.Equal({"Eastside Eagles 1", "Eastside Eagles 2"}, {f.lblOnFirst.Text, f.lblBatter.Text})
        ' The next batter starts with a new count.
        Assert.Equal({"0", "0"}, {f.lblBalls.Text, f.lblStrikes.Text})
        Assert.Equal({"Inn1T", "2 BSFFA 1B ->S1 ", "3   "}, f.lstActions.Items.Cast(Of String)().ToArray())

        ' Hit by pitch: the runner on first is forced to second.
        Play(f, f.btnNonHit, Sub() f.btnHBP.PerformClick())
        Assert.Equal({"Eastside Eagles 2", "Eastside Eagles 1", "Eastside Eagles 3"}, {f.lblOnFirst.Text, f.lblOnSecond.Text, f.lblBatter.Text})

        ' A 6-4-3 ground out: location, fielders, then the runner from second to third and the one from first out at second.
        Dim fielding As String = Nothing, prompt As String = Nothing
        Play(f, f.KryptonButton7, Sub() f.HitPlacementControl1.AddItemAt(30, 30), Sub() f.FieldingRecorder1.btn6.PerformClick(),
             Sub() f.FieldingRecorder1.btn4.PerformClick(), Sub() f.FieldingRecorder1.btn3.PerformClick(),
             Sub()
                 fielding = f.FieldingRecorder1.lblFieldValues.Text
                 f.FieldingRecorder1.btnOK.PerformClick()
             End Sub,
             Sub() f.BaseActionTracker1.btnThirdSafe.PerformClick(),
             Sub()
                 prompt = f.KryptonLabel20.Text
                 f.BaseActionTracker1.btnSecondOut.PerformClick()
             End Sub)
        Assert.Equal({"6-4-3", "What happened to player Eastside Eagles 2?"}, {fielding, prompt})
        Assert.Equal({"2", "Eastside Eagles 1", "", "", "Eastside Eagles 4"}, {f.lblOuts.Text, f.lblOnThird.Text, f.lblOnSecond.Text, f.lblOnFirst.Text, f.lblBatter.Text})

        ' Hit by pitch twice: the unforced runner on third holds, then the bases are loaded and no run scores.
        Play(f, f.btnNonHit, Sub() f.btnHBP.PerformClick())
        Play(f, f.btnNonHit, Sub() f.btnHBP.PerformClick())
        Assert.Equal({"Eastside Eagles 5", "Eastside Eagles 4", "Eastside Eagles 1"}, {f.lblOnFirst.Text, f.lblOnSecond.Text, f.lblOnThird.Text})

        ' A strikeout ends the top of the 1st. The log shows the HBP, the fielding and the runners from where they stood.
        For i As Integer = 1 To 3 : f.KryptonButton3.PerformClick() : Next
        Assert.Equal({"3 A HBP S1->S2 ->S1 ", "4 A 6-4-3 S2->S3 S1->O2 ", "5 A HBP S3->S3 ->S1 ", "6 A HBP S3->S3 S1->S2 ->S1 ", "7 SSS K ", "Inn1B", "8   "}, f.lstActions.Items.Cast(Of String)().Skip(2).ToArray())
        Assert.Equal("1", f.lblInning.Text)

        ' A dropped third strike is logged as a strikeout, not a single.
        Play(f, f.btnNonHit, Sub() f.btnDropped3Strike.PerformClick())
        Assert.Equal({"8 A K ->S1 ", "9   "}, f.lstActions.Items.Cast(Of String)().Skip(8).ToArray())
        f.Close()
    End Sub

    <Fact>
    Public Sub LineupScreenShowsTheLineupsAndSubstitutesAndMovesAPlayer()
        Dim f As frmScorebookImport = StartedScreen()
        f.btnSubstitute.PerformClick()
        Assert.Equal(9, f.GameLineupData1.Controls.Count)
        f.btnVisitorLineup.PerformClick()
        Assert.Equal("#9     RF", LineupItem(f, "Eastside Eagles 9").lblLine2.Text)
        f.btnHomeTeamLineup.PerformClick()

        ' Substitute: the menu lists the other home players, the bench too, before any pitch is thrown.
        Choose(LineupItem(f, "Luis Garcia"))
        Assert.True(f.pnlLineupPlayer.Visible)
        Assert.Equal("#7     1B", f.lblPosition.Text)
        Dim subs = CType(f.cmSubstituteList.Items(0), ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems).Items.Cast(Of ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem)()
        Assert.Equal(9, subs.Count())
        subs.First(Function(i) i.Text.StartsWith("Max Foster")).PerformClick()
        Assert.Equal("3", LineupItem(f, "Max Foster").lblOrder.Text)
        Assert.DoesNotContain(f.GameLineupData1.Controls.OfType(Of LineupDataItem)(), Function(i) i.lblPlayerName.Text = "Luis Garcia")

        ' Change position: Owen Price to center field; Ryan Hayes is left without one.
        Choose(LineupItem(f, "Owen Price"))
        f.cmiPositions_CF.PerformClick()
        Assert.Equal("#17     CF", f.lblPosition.Text)
        Assert.Equal("#21     ", LineupItem(f, "Ryan Hayes").lblLine2.Text)

        ' Starting a game brings the at-bat panel, with the batter, to the front.
        f.KryptonButton1.PerformClick()
        Assert.Equal(0, f.KryptonPanel3.Controls.GetChildIndex(f.pnlAtBat))
        f.Close()
    End Sub

    <Fact>
    Public Sub LiveScorebookMenuOpensTheScreenWhileATeamFileIsOpen()
        OpenSample()
        Dim frm As New frmMain()
        frm.EnableControls()
        Assert.True(frm.mnuScorebook.Enabled)
        frm.mnuLiveScorebook.PerformClick()
        Assert.IsType(Of frmScorebookImport)(frm.MdiChildren.Single())
        frm.CloseDB()
        Assert.False(frm.mnuScorebook.Enabled)
        Assert.Empty(frm.MdiChildren)
        frm.Dispose()
    End Sub

    ''' <summary>Clicks Open 6-4-3 File and presses the open dialog's button kept in the named field.</summary>
    Private Shared Sub OpenFileAndPress(ByVal f As frmScorebookImport, ByVal buttonField As String)
        Using t As New Timer() With {.Interval = 200}
            AddHandler t.Tick, Sub()
                                   t.Stop()
                                   CType(GetType(FileDialog).GetField(buttonField, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f.OpenFileDialog1), Button).PerformClick()
                               End Sub
            t.Start()
            f.btnOpenFile.PerformClick()
        End Using
    End Sub

    Private Shared Function TeamXml(ByVal name As String) As String
        Dim slots As String = String.Concat(Enumerable.Range(1, 10).Select(Function(i) $"<lineupslot><slot>{If(i = 10, 1, i)}</slot><player><id>{i}</id><uuid>{Guid.NewGuid()}</uuid><number>{i}</number><playername>{If(i = 10, "Pinch Runner", name & " " & i)}</playername><positions><positionplayed><position>{i Mod 10}</position></positionplayed></positions></player></lineupslot>"))
        Return $"<team><team_id>1</team_id><name>{name}</name><lineup>{slots}</lineup></team>"
    End Function

    <Fact>
    Public Sub SixFourThreeFileIsOpenedStartedAndScored()
        OpenSample()
        Dim fileName As String = Path.Combine(COMMON_APP_PATH, "game.xml")
        File.WriteAllText(fileName, $"<game><game_id>7</game_id><dayOfGame>20260501</dayOfGame><location>Park</location><teams>{TeamXml("Visitors")}{TeamXml("Hosts")}</teams></game>")
        Dim f As New frmScorebookImport()
        f.Show()
        Dim open = Sub(name As String)
                       f.OpenFileDialog1.FileName = name
                       OpenFileAndPress(f, "openSaveButton")
                   End Sub
        ' A file that is not a whole game is refused with a message.
        Dim badName As String = Path.Combine(COMMON_APP_PATH, "bad.xml")
        File.WriteAllText(badName, "<game><game_id>7</game_id>")
        Assert.Equal({"Error!  File cannot be opened.  It is not a valid 6-4-3 file."}, Messages(Sub() open(badName)))
        open(fileName)
        ' The first team bats first; the player listed later in slot 1 starts on the bench.
        Assert.StartsWith("1 - Visitors 1" & vbCrLf & "2 - Visitors 2", f.lblVisitorRoster.Text)
        Assert.StartsWith("1 - Hosts 1" & vbCrLf, f.lblHomeRoster.Text)
        Assert.Equal({"Visitors 1", "Hosts 1"}, {f.lblBatter.Text, f.lblPitcher.Text})
        f.KryptonButton2.PerformClick()
        Assert.Equal("1", f.lblBalls.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub CancellingTheOpenFileDialogOpensNothing()
        OpenSample()
        Dim f As New frmScorebookImport()
        f.Show()
        Dim batter As String = f.lblBatter.Text
        OpenFileAndPress(f, "cancelButton")
        Assert.Equal(batter, f.lblBatter.Text)
        ' With no game the at-bat and Substitute buttons do nothing.
        f.KryptonButton2.PerformClick()
        f.btnSubstitute.PerformClick()
        Assert.Equal({"0", 0}, {f.lblBalls.Text, f.KryptonPanel3.Controls.GetChildIndex(f.pnlAtBat)})
        f.Close()
    End Sub

    ''' <summary>Both teams bat 1 to 9 at positions 1 to 9, with one player on the bench.</summary>
    Private Shared Function NewDriver() As Driver
        Dim d As New Driver
        d.Game = New Game
        d.Game.HomeTeam = New Team
        d.Game.VisitingTeam = New Team
        For Each t In {New With {.Team = d.Game.HomeTeam, .Name = "H"}, New With {.Team = d.Game.VisitingTeam, .Name = "V"}}
            For i As Integer = 1 To 10
                t.Team.Roster.Add(New Player With {.PlayerGUID = Guid.NewGuid(), .PlayerName = t.Name & i, .Number = CStr(i), .StartingBattingOrder = i Mod 10, .StartingPosition = i Mod 10})
            Next
        Next
        d.StartGame()
        Return d
    End Function

    <Fact>
    Public Sub WalksMoveOnlyForcedRunnersAndALoadedWalkScores()
        Dim d As Driver = NewDriver()
        Dim v = d.Game.VisitingTeam.Roster
        d.CurrentOnFirst = v(5)
        d.CurrentOnThird = v(6)
        For i As Integer = 1 To 4 : d.Ball() : Next
        Assert.Equal({v(0), v(5), v(6)}, {d.CurrentOnFirst, d.CurrentOnSecond, d.CurrentOnThird})
        Assert.Equal({0, 0, 0}, {d.CountBalls, d.CountStrikes, v(6).GameStats.H_R})
        Assert.Same(v(1), d.CurrentBatter)

        For i As Integer = 1 To 4 : d.Ball() : Next
        Assert.Equal({v(1), v(0), v(5)}, {d.CurrentOnFirst, d.CurrentOnSecond, d.CurrentOnThird})
        Assert.Equal({1, 1, 1, 2, 8, 1, 1}, {v(6).GameStats.H_R, v(1).GameStats.H_RBI, v(1).GameStats.H_BB, d.CurrentPitcher.GameStats.P_BB, d.CurrentPitcher.GameStats.P_Balls, d.CurrentPitcher.GameStats.P_R, d.CurrentPitcher.GameStats.P_ER})
        Assert.Equal("BBBB BB ", d.Game.GameInnings(0).InningDetails(1).ToActionString().Substring(2))
    End Sub

    <Fact>
    Public Sub StrikeoutsCountAndTheThirdOutChangesTheHalfInning()
        Dim d As Driver = NewDriver()
        Dim h = d.Game.HomeTeam.Roster, v = d.Game.VisitingTeam.Roster
        For i As Integer = 1 To 3 : d.Foul() : Next
        Assert.Equal({2, 0}, {d.CountStrikes, d.Outs})
        d.Strike()
        Assert.Equal({0, 1, 1, 1}, {d.CountStrikes, d.Outs, v(0).GameStats.H_K, h(0).GameStats.P_K})
        Assert.Same(v(1), d.CurrentBatter)

        For i As Integer = 1 To 6 : d.Strike() : Next
        Assert.Equal({2, 0, 2}, {d.CurrentInning, d.Outs, d.Game.GameInnings.Count})
        Assert.Equal({1, 0}, {d.Game.GameInnings(1).Inning, d.Game.GameInnings(1).Top})
        Assert.Same(h(0), d.CurrentBatter)
        Assert.Same(v(0), d.CurrentPitcher)
        Assert.Equal(3, h(0).GameStats.P_IP)

        ' The visitors come back with the batter after the last one out.
        For i As Integer = 1 To 9 : d.Strike() : Next
        Assert.Equal({3, 2, -1}, {d.CurrentInning, d.Game.GameInnings(2).Inning, d.Game.GameInnings(2).Top})
        Assert.Same(v(3), d.CurrentBatter)
        Assert.Same(h(0), d.CurrentPitcher)
    End Sub

    <Fact>
    Public Sub RunnerActionsMoveScoreAndPutOutRunners()
        Dim d As Driver = NewDriver()
        Dim v = d.Game.VisitingTeam.Roster
        Dim pitcher As Player = d.CurrentPitcher
        d.CurrentOnFirst = v(5)
        d.CurrentOnSecond = v(6)
        d.RunnerAction(Driver.RunnerActionType.AdvancedToSecond, Driver.RunnerActionType.AdvancedHome, Driver.RunnerActionType.NoAction)
        Assert.Equal({Nothing, v(5), Nothing}, {d.CurrentOnFirst, d.CurrentOnSecond, d.CurrentOnThird})
        Assert.Equal({1, 1, 1, 1}, {pitcher.GameStats.P_R, pitcher.GameStats.P_ER, v(0).GameStats.H_RBI, v(6).GameStats.H_R})

        ' Caught stealing is an out; a runner given no action leaves the bases.
        d.CurrentOnFirst = v(7)
        d.RunnerAction(Driver.RunnerActionType.NoAction, Driver.RunnerActionType.CS, Driver.RunnerActionType.NoAction)
        Assert.Equal({1, 1}, {d.Outs, v(5).GameStats.H_CS})
        Assert.Equal({Nothing, Nothing}, {d.CurrentOnFirst, d.CurrentOnSecond})
        ' A stolen base takes the runner one base on.
        d.CurrentOnFirst = v(8)
        d.RunnerAction(Driver.RunnerActionType.SB, Driver.RunnerActionType.NoAction, Driver.RunnerActionType.NoAction)
        Assert.Equal({Nothing, v(8)}, {d.CurrentOnFirst, d.CurrentOnSecond})
        Assert.Equal(1, v(8).GameStats.H_SB)

        ' A hit: the batter and runner go where they are sent, the hit is credited.
        d.CurrentOnFirst = v(7)
        d.BatterAction("2B", 10, 20, Driver.BatterActionType.Double2B, Driver.RunnerActionType.AdvancedToSecond, Driver.RunnerActionType.AdvancedToThird, Driver.RunnerActionType.NoAction, Driver.RunnerActionType.NoAction)
        Assert.Equal({Nothing, v(0), v(7)}, {d.CurrentOnFirst, d.CurrentOnSecond, d.CurrentOnThird})
        Assert.Equal({1, 1, 1}, {v(0).GameStats.H_2B, v(0).GameStats.H_PA, pitcher.GameStats.P_2B})
        Assert.Same(v(1), d.CurrentBatter)
        ' Each runner's move is logged from the base he stood on; the batter's from nowhere.
        Assert.Equal("2 A 2B S2->SH S1->S2 S2->O3 S1->S2 S1->S3 ->S2 ", d.Game.GameInnings(0).InningDetails(0).ToActionString())

        ' A ground out, then the batter's out is the third: the runners' actions are skipped and the half-inning ends.
        d.BatterAction("6-3", 0, 0, Driver.BatterActionType.GroundOut, Driver.RunnerActionType.NoAction, Driver.RunnerActionType.NoAction, Driver.RunnerActionType.NoAction, Driver.RunnerActionType.AdvancedToThird)
        d.Outs = 2
        d.BatterAction("8F", 0, 0, Driver.BatterActionType.FlyOut, Driver.RunnerActionType.NoAction, Driver.RunnerActionType.NoAction, Driver.RunnerActionType.NoAction, Driver.RunnerActionType.AdvancedHome)
        Assert.Equal({2, 0, 1}, {d.CurrentInning, d.Outs, pitcher.GameStats.P_R})
        Assert.Equal({1, 1}, {pitcher.GameStats.P_GB, pitcher.GameStats.P_FB})
        Assert.Null(d.CurrentOnThird)
    End Sub

    <Fact>
    Public Sub ADoublePlayPutsOutTheBatterAndADroppedThirdStrikeDoesNot()
        Dim d As Driver = NewDriver()
        Dim v = d.Game.VisitingTeam.Roster
        d.CurrentOnFirst = v(5)
        d.CurrentOnSecond = v(6)
        d.CurrentOnThird = v(7)
        d.BatterAction("6-4-3 DP", 0, 0, Driver.BatterActionType.DoublePlay, Driver.RunnerActionType.NoAction, Driver.RunnerActionType.OutAtSecond, Driver.RunnerActionType.AdvancedToThird, Driver.RunnerActionType.AdvancedHome)
        Assert.Equal({Nothing, Nothing, v(6)}, {d.CurrentOnFirst, d.CurrentOnSecond, d.CurrentOnThird})
        Assert.Equal(2, d.Outs)

        ' The batter reaches first on a dropped third strike: a strikeout, but no out.
        d.BatterAction("K", 0, 0, Driver.BatterActionType.Dropped3rdStrike, Driver.RunnerActionType.AdvancedToFirst, Driver.RunnerActionType.NoAction, Driver.RunnerActionType.NoAction, Driver.RunnerActionType.NoAction)
        Assert.Equal({2, 1, 1}, {d.Outs, v(1).GameStats.H_K, d.CurrentPitcher.GameStats.P_K})
        Assert.Same(v(1), d.CurrentOnFirst)
    End Sub

    <Fact>
    Public Sub SubstitutionTakesTheSpotAndTheRoleAndAPositionChangeMovesThePlayer()
        Dim d As Driver = NewDriver()
        Dim h = d.Game.HomeTeam.Roster, v = d.Game.VisitingTeam.Roster
        ' A pinch hitter before any pitch, then a new pitcher after one.
        d.SubPlayer(v(9), v(0))
        Assert.Same(v(9), d.CurrentBatter)
        Assert.Same(v(9), d.CurrentVisitorBattingOrder(1))
        Assert.Same(v(9), d.CurrentVisitorPosition(1))
        d.Ball()
        d.SubPlayer(h(9), h(0))
        Assert.Same(h(9), d.CurrentPitcher)
        Assert.Same(h(9), d.CurrentHomePosition(1))
        Dim details = d.Game.GameInnings(0).InningDetails
        ' Each open at-bat is replaced by the one after the substitution, which takes its pitches.
        Assert.Equal({"3 substitution", "5 substitution", "6 B  "}, details.Select(Function(x) x.ToActionString()).ToArray())
        Assert.Equal(h(9).PlayerGUID, CType(details(1), GameInningSubstitution).InID)

        d.ChangePosition(h(1), 3)
        Assert.Same(h(1), d.CurrentHomePosition(3))
        Assert.Null(d.CurrentHomePosition(2))
        Assert.Equal({3, 0}, {h(1).CurrentPosition, h(2).CurrentPosition})
        ' The first player on the roster can be moved too.
        d.ChangePosition(h(0), 2)
        Assert.Same(h(0), d.CurrentHomePosition(2))
    End Sub

    <Fact>
    Public Sub LineupComparerPutsTheHighestBattingOrderFirst()
        Dim lineup As List(Of LineupPlayer) = {1, 3, 2}.Select(Function(o) New LineupPlayer With {.Order = o}).ToList()
        lineup.Sort(New LineupPlayerComparerByBattingOrder)
        Assert.Equal({3, 2, 1}, lineup.Select(Function(p) p.Order))
    End Sub

    <Fact>
    Public Sub AnAwayGameFromTheTeamFileGivesBothLineupsAndTheBench()
        OpenSample()
        Dim d As New Driver
        d.ImportFromDB(New BusinessObjects.Game(2, DBConnection))
        d.StartGame()
        Dim data As LineupData = d.GetLineupData()
        ' Game 2 is away: the team visits, with its inning-1 lineup; the opponent is home.
        Assert.Equal({"Jake Miller", "Sam Ortiz", "Luis Garcia", "Ben Carter", "Noah Reed", "Evan Brooks", "Owen Price", "Ryan Hayes", "Cole Turner"},
                     data.VisitorStartingLineup.OrderBy(Function(p) p.Order).Select(Function(p) p.PlayerName).ToArray())
        Assert.Equal({"P", "C", "1B", "2B", "3B", "SS", "LF", "CF", "RF"}, data.VisitorStartingLineup.OrderBy(Function(p) p.Order).Select(Function(p) p.Position).ToArray())
        Assert.Equal({"Max Foster"}, data.VisitorBench.Select(Function(p) p.PlayerName).ToArray())
        Assert.Equal(Enumerable.Range(1, 9).Select(Function(i) "Northgate Bears " & i).ToArray(), data.HomeStartingLineup.OrderBy(Function(p) p.Order).Select(Function(p) p.PlayerName).ToArray())
        Assert.Equal({"P", "C", "1B", "2B", "3B", "SS", "LF", "CF", "RF"}, data.HomeStartingLineup.OrderBy(Function(p) p.Order).Select(Function(p) p.Position).ToArray())
        Assert.Empty(data.HomeBench)
        Assert.Equal({"Jake Miller", "Northgate Bears 1"}, {d.CurrentBatter.PlayerName, d.CurrentPitcher.PlayerName})
    End Sub
End Class
