Imports System.Drawing

Public Class GameStatsTests

    Private Shared Function OpenForm() As frmGameStats
        Dim f As New frmGameStats()
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    Private Shared Sub Choose(ByVal cmb As ComboBox, ByVal id As Integer)
        cmb.SelectedValue = id
        Application.DoEvents()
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
        f.txtPIP.Text = "4"
        f.cmbPIP.Text = "2"
        f.cmbPDecision.Text = "S"
        f.txtFInn.Text = "abc"
        f.btnHitPlacement.PerformClick()
        f.btnAddHitPlacementItem.PerformClick()
        Assert.Equal("Cancel", f.btnAddHitPlacementItem.Text)
        f.HitPlacementControl1.AddItemAt(155, 62)
        Assert.Equal("Add Hit", f.btnAddHitPlacementItem.Text)
        Choose(f.cmbPlayer, 3)
        Assert.Equal("0", f.txtHR.Text)

        Dim saved As New Stat(2, 10, DBConnection)
        Assert.Equal(New Integer() {2, 3, 14, 1, 0}, {saved.HR, saved.Batting1, saved.PInningsPitched.TotalOuts, saved.PSaves, saved.FInningsPlayed.TotalOuts})
        Dim sz As Size = f.HitPlacementControl1.Size
        Assert.Equal(CInt(Math.Round(155 * 1000 / sz.Width)) & "," & CInt(Math.Round(62 * 1000 / sz.Height)) & ",1", saved.HitPlacementString)

        Choose(f.cmbPlayer, 10)
        Assert.Equal({"2", "3", "4", "2", "S"}, {f.txtHR.Text, f.txtBatting1.Text, f.txtPIP.Text, f.cmbPIP.Text, f.cmbPDecision.Text})
        f.txtRBI.Text = "5"
        f.Close()

        f = OpenForm()
        Choose(f.cmbGame, 2)
        Choose(f.cmbPlayer, 10)
        Assert.Equal({"2", "5"}, {f.txtHR.Text, f.txtRBI.Text})
        Dim hit As HitPlacementItem = f.HitPlacementControl1.HitPlacementItems.m.Single()
        Assert.Equal({155, 62}, {hit.X, hit.Y})
        f.Close()
    End Sub

    <Fact>
    Public Sub InningBoxesTotalIntoTheScoreAndAreSavedWithTheGame()
        OpenSample()
        Dim f As frmGameStats = OpenForm()
        Assert.Equal({"1", "2", "4", "3"}, {f.txtHome1.Text, f.txtHome3.Text, f.lblHomeScore.Text, f.lblVisitorScore.Text})
        f.Activate()
        f.txtHome2.Focus()
        f.txtHome2.Text = "5"
        f.txtVisitorX.Focus()
        f.txtVisitorX.Text = ""
        f.txtVisitor1.Focus()
        Application.DoEvents()
        Assert.Equal({"9", "3", "0"}, {f.lblHomeScore.Text, f.lblVisitorScore.Text, f.txtVisitorX.Text})
        f.Close()
        Dim g As New Game(1, DBConnection)
        Assert.Equal("1,5,2,0,0,1,0,0,0,0", g.HomeScoreString)
    End Sub
End Class
