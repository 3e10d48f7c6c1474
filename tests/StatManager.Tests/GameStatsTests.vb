Imports System.Drawing

''' <summary>Closes the team file a test opened, so later tests find none open.</summary>
Public MustInherit Class ClosesTeamFile
    Implements IDisposable

    ''' <summary>
    ''' Close is guarded because tests that never open a file leave DBConnection as Nothing; the
    ''' reference is cleared either way.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        If DBConnection IsNot Nothing Then DBConnection.Close()
        DBConnection = Nothing
    End Sub
End Class

Public Class GameStatsTests
    Inherits ClosesTeamFile

    ''' <summary>
    ''' DoEvents after Show processes the messages queued while the form loads, so its controls hold
    ''' their data before the test reads them.
    ''' </summary>
    Private Shared Function OpenForm() As frmGameStats
        Dim f As New frmGameStats()
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>
    ''' Setting SelectedValue raises the combo's selection events; DoEvents then runs any work they
    ''' queued, so the chosen game or player is shown before the test goes on.
    ''' </summary>
    Private Shared Sub Choose(ByVal cmb As ComboBox, ByVal id As Integer)
        cmb.SelectedValue = id
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub GameStatsOpensFromTheStatsMenu()
        OpenSample()
        ' Showing frmMain opens frmChooseFile2. The timer closes it so the test can reach the
        ' menu.
        Using closer As New Timer() With {.Interval = 200}
            AddHandler closer.Tick, Sub()
                                        For Each c As Form In Application.OpenForms.OfType(Of frmChooseFile2)().ToArray()
                                            c.Close()
                                        Next
                                    End Sub
            closer.Start()
            Dim frm As New frmMain()
            frm.Show()
            Application.DoEvents()
            frm.mnuGameStats.PerformClick()
            ' The form opens on game 1 and its first player, whose sample row has PA 4 (see
            ' StatReadsStartsAndSavesItsRow).
            Assert.Equal("4", frm.MdiChildren.OfType(Of frmGameStats)().Single().txtPA.Text)
            frm.Close()
        End Using
    End Sub

    <Fact>
    Public Sub StatsTypedForAPlayerAreSavedAndShownAgain()
        OpenSample()
        Dim f As frmGameStats = OpenForm()
        Assert.Equal(1, CInt(f.cmbGame.SelectedValue))
        Assert.Equal("4", f.txtPA.Text)
        Choose(f.cmbGame, 2)
        Choose(f.cmbPlayer, 10)
        Assert.Equal("1", f.txtBB.Text)
        f.txtHR.Text = "2"
        f.txtBatting1.Text = "3"
        f.chkPApp.Checked = True
        ' Four innings plus 2 outs is stored as 4 × 3 + 2 = 14 outs, which the check below reads
        ' back.
        f.txtPIP.Text = "4"
        f.cmbPIP.Text = "2"
        f.cmbPDecision.Text = "S"
        ' Text that is not a whole number is saved as 0 fielding outs, as SetValue does for such
        ' input.
        f.txtFInn.Text = "abc"
        f.btnHitPlacement.PerformClick()
        ' Add Hit toggles into a waiting state labelled Cancel; placing one item at a point turns
        ' it back to Add Hit.
        f.btnAddHitPlacementItem.PerformClick()
        Assert.Equal("Cancel", f.btnAddHitPlacementItem.Text)
        f.HitPlacementControl1.AddItemAt(155, 62)
        Assert.Equal("Add Hit", f.btnAddHitPlacementItem.Text)
        ' Moving to another player saves the one being left: the row read below already holds the
        ' entries, while player 3 shows HR 0.
        Choose(f.cmbPlayer, 3)
        Assert.Equal("0", f.txtHR.Text)

        Dim saved As New Stat(2, 10, DBConnection)
        Assert.Equal(New Integer() {2, 3, 14, 1, 0}, {saved.HR, saved.Batting1, saved.PInningsPitched.TotalOuts, saved.PSaves, saved.FInningsPlayed.TotalOuts})
        Dim sz As Size = f.HitPlacementControl1.Size
        ' The hit is stored as X,Y scaled to 0..1000 of the control's size and rounded, then its
        ' type. For example, on a 310-pixel-wide control, X 155 becomes 500.
        Assert.Equal(CInt(Math.Round(155 * 1000 / sz.Width)) & "," & CInt(Math.Round(62 * 1000 / sz.Height)) & ",1", saved.HitPlacementString)

        Choose(f.cmbPlayer, 10)
        Assert.Equal({"2", "3", "4", "2", "S"}, {f.txtHR.Text, f.txtBatting1.Text, f.txtPIP.Text, f.cmbPIP.Text, f.cmbPDecision.Text})
        ' RBI is typed and the form is closed without a player change, yet it reads back as 5, so
        ' closing saves the current player too.
        f.txtRBI.Text = "5"
        f.Close()

        f = OpenForm()
        Choose(f.cmbGame, 2)
        Choose(f.cmbPlayer, 10)
        Assert.Equal({"2", "5"}, {f.txtHR.Text, f.txtRBI.Text})
        Dim hit As HitPlacementItem = f.HitPlacementControl1.HitPlacementItems.Items.Single()
        ' After reopening, the stored 0..1000 values are scaled back to the same pixel point that
        ' was clicked.
        Assert.Equal({155, 62}, {hit.X, hit.Y})
        ' The point is three pixels right of and two above the hit, yet the hit is removed. Saving
        ' on close then stores an empty string.
        f.HitPlacementControl1.RemoveItemAt(158, 60)
        f.Close()
        Assert.Equal("", New Stat(2, 10, DBConnection).HitPlacementString)
    End Sub

    <Fact>
    Public Sub InningBoxesTotalIntoTheScoreAndAreSavedWithTheGame()
        OpenSample()
        Dim f As frmGameStats = OpenForm()
        ' The sample's home innings are 1, 0, 2, 0, 0, 1, which total 4.
        Assert.Equal({"1", "2", "4", "3"}, {f.txtHome1.Text, f.txtHome3.Text, f.lblHomeScore.Text, f.lblVisitorScore.Text})
        f.Activate()
        ' Each box gets focus before its text is set and loses it afterwards, and DoEvents lets
        ' the focus events run before the totals are checked.
        f.txtHome2.Focus()
        f.txtHome2.Text = "5"
        f.txtVisitorX.Focus()
        f.txtVisitorX.Text = ""
        f.txtVisitor1.Focus()
        Application.DoEvents()
        ' With inning 2 set to 5, the home total is 1 + 5 + 2 + 1 = 9. The cleared visitor box
        ' reads back as 0, and the visitor total stays 3.
        Assert.Equal({"9", "3", "0"}, {f.lblHomeScore.Text, f.lblVisitorScore.Text, f.txtVisitorX.Text})
        f.Close()
        Dim g As New Game(1, DBConnection)
        ' The home innings are saved as a comma list of ten values, one per box.
        Assert.Equal("1,5,2,0,0,1,0,0,0,0", g.HomeScoreString)
    End Sub
End Class

Public Class GameStatsRulesTests
    Inherits ClosesTeamFile

    <Fact>
    Public Sub StatReadsStartsAndSavesItsRow()
        OpenSample()
        DBConnection.Open()
        Dim count As Func(Of Integer) = Function() CInt(New VistaDB.Provider.VistaDBCommand("SELECT COUNT(*) FROM Stats", DBConnection).ExecuteScalar())
        Dim before As Integer = count()
        Dim existing As New Stat(1, 1, DBConnection)
        Assert.Equal({4, 1, 21, 1}, {existing.PA, existing.PWins, existing.PInningsPitched.TotalOuts, existing.FInningsPlayed.Innings \ 9})

        Dim fresh As New Stat(1, 10, DBConnection)
        ' Player 10 has no row in game 1, so the Stat starts with ID 0, and an Update with nothing
        ' entered adds no row.
        Assert.Equal(0, fresh.ID)
        fresh.Update()
        Assert.Equal(before, count())
        fresh.FInningsPlayed = New Inning(3, 0)
        fresh.Fielding5 = 2
        fresh.HitPlacementString = "1,2,3"
        ' The first Update with values inserts a row; the second updates that same row, so the
        ' table grows by exactly one.
        fresh.Update()
        fresh.FE = 1
        fresh.Update()
        Assert.Equal(before + 1, count())
        Dim reread As New Stat(1, 10, DBConnection)
        Assert.Equal({9, 2, 1}, {reread.FInningsPlayed.TotalOuts, reread.Fielding5, reread.FE})
        Assert.Equal("1,2,3", reread.HitPlacementString)
    End Sub

    <Fact>
    Public Sub InningRollsOutsIntoInningsAndNeverGoesNegative()
        Dim i As New Inning(2, 4)
        ' Inning(2, 4) holds 2 × 3 + 4 = 10 outs, shown as 3 innings and 1 out. A single argument
        ' is a count of outs: 8 gives 2 and 2. Negative outs are held at 0.
        Assert.Equal({"3", "1", "3.1"}, {i.DisplayInning, i.DisplayOuts, i.ToString()})
        Assert.Equal({"2", "2"}, {New Inning(8).DisplayInning, New Inning(8).DisplayOuts})
        Assert.Equal(0, New Inning(0, -2).TotalOuts)
    End Sub

    <Fact>
    Public Sub HitPlacementStringAndScaling()
        ' Entries are X,Y,type separated by ";". "bad", the two-value "1,2" and the non-numeric
        ' "300,x,1" are dropped.
        Dim items As New HitPlacementItems("100,200,2;bad;1,2;300,x,1;500,500,1")
        Assert.Equal("100,200,2;500,500,1", items.HitPlacementDataString)
        Assert.Equal(HitPlacementItem.HitPlacementType.FlyBall, items.Items(0).Type)
        items.SetValuesAbsoluteToActual(New Size(310, 250))
        ' Calling it twice with the same size gives the same values as once: 100 × 310 / 1000 =
        ' 31, 200 × 250 / 1000 = 50, and 500 gives 155 and 125.
        items.SetValuesAbsoluteToActual(New Size(310, 250))
        Assert.Equal({31, 50, 155, 125}, {items.Items(0).X, items.Items(0).Y, items.Items(1).X, items.Items(1).Y})
        ' Scaling back gives 31 × 1000 / 310 = 100 and so on, returning the original string.
        items.SetValuesActualToAbsolute(New Size(310, 250))
        Assert.Equal("100,200,2;500,500,1", items.HitPlacementDataString)
        Assert.Empty(New HitPlacementItems("").Items)
    End Sub

    <Fact>
    Public Sub SetValueGivesZeroForTextThatIsNotAWholeNumber()
        Dim v As Integer = 9
        ' Letters, empty text, a decimal, Nothing and a number past Integer's range all give 0,
        ' whatever v held before.
        For Each text As String In {"abc", "", "2.6", Nothing, "99999999999"}
            v = 9
            frmGameStats.SetValue(v, text)
            Assert.Equal(0, v)
        Next
        ' Surrounding spaces are accepted around a whole number.
        frmGameStats.SetValue(v, " 7 ")
        Assert.Equal(7, v)
    End Sub
End Class
