' Provides a child window for entering one player's stats for one game, and the game's line score
' by inning. Loading fills the game and player lists. Binding or changing either selection first
' saves the stat on screen through UpdateStat and then loads the pair's stat through ShowStat, so
' mCurrentStat always points at the record the boxes were filled from. Inning boxes save the game
' on Leave, while the stat is saved on every selection change and when the form closes. Buttons
' switch between batting, pitching, fielding and hit placement panels.
Imports VistaDB
Imports VistaDB.Provider
Imports System.ComponentModel
Imports Microsoft.Reporting.WinForms

Partial Public Class frmGameStats
    Inherits System.Windows.Forms.Form
    Implements IChildForm

    ''' <summary>
    ''' The stat shown in the boxes. It stays Nothing until both lists have a selection, and
    ''' UpdateStat writes the boxes back into it.
    ''' </summary>
    Private mCurrentStat As Stat
    ''' <summary>
    ''' The game whose line score fills the inning boxes. The inning Leave handlers save only while
    ''' it is set.
    ''' </summary>
    Private mCurrentGame As Game
    ''' <summary>
    ''' Backs the ChildFormManager property; nothing else in the form reads it.
    ''' </summary>
    Private mChildFormManager As ChildFormManager

#Region " Form "

    ''' <summary>
    ''' Names the custom stat boxes (a box shows only when its custom field has a name) and fills
    ''' the game and player lists; binding them chooses the first of each, which shows its stats.
    ''' </summary>
    Private Sub frmGameStats_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ShowDataGridPanel(btnBatting)
        For Each grp As String In New String() {"Batting", "Pitching", "Fielding"}
            For i As Integer = 1 To 5
                ' The keys run "Batting1" to "Fielding5". For example, the value for "Pitching3"
                ' becomes the text of lblPitching3 and decides whether txtPitching3 shows. A
                ' control with each built name must exist, because index (0) of an empty Find
                ' result throws.
                Dim name As String = CStr(TeamVariables(grp & i))
                ' searchAllChildren is True because the boxes sit inside the panels, not directly
                ' on the form.
                Controls.Find("lbl" & grp & i, True)(0).Text = name
                Controls.Find("txt" & grp & i, True)(0).Visible = name <> ""
            Next
        Next
        Dim lGames As New Games(DBConnection)
        lGames.GetObjects()
        cmbGame.DisplayMember = "DisplayText"
        cmbGame.ValueMember = "ID"
        ' DataSource is set after DisplayMember and ValueMember, so when binding selects the first
        ' game, SelectedValue is already the ID. At that point cmbPlayer is still unbound, so
        ' ShowStat does nothing until the player list binds.
        cmbGame.DataSource = lGames.Items
        Dim lPlayers As New Players(DBConnection)
        lPlayers.GetObjects()
        cmbPlayer.DisplayMember = "DisplayText"
        cmbPlayer.ValueMember = "ID"
        cmbPlayer.DataSource = lPlayers.Items
    End Sub

    Private Sub frmGameStats_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ' Only the stat is saved here. Line scores are saved as each inning box is left.
        UpdateStat()
    End Sub

    ''' <summary>
    ''' Saves the shown stat, loads the chosen game's line score into the inning boxes and shows
    ''' the player's stat for that game.
    ''' </summary>
    Private Sub cmbGame_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbGame.SelectedIndexChanged
        ' This runs before mCurrentGame and mCurrentStat are replaced, so the edits are saved to
        ' the previously selected game and player.
        UpdateStat()
        If cmbGame.SelectedIndex = -1 Then Exit Sub
        mCurrentGame = New Game(CInt(cmbGame.SelectedValue), DBConnection)
        ' Box index is inning minus one, so inning 1 goes to box 0. The boxes hold ten entries, so
        ' Game.ExtraInning must not exceed ten.
        For i As Integer = 1 To Game.ExtraInning
            HomeBoxes(i - 1).Text = CStr(mCurrentGame.HomeScore(i))
            VisitorBoxes(i - 1).Text = CStr(mCurrentGame.VisitorScore(i))
        Next
        lblHomeScore.Text = CStr(mCurrentGame.HomeTotal)
        lblVisitorScore.Text = CStr(mCurrentGame.VisitorTotal)
        ShowStat()
    End Sub

    Private Sub cmbPlayer_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbPlayer.SelectedIndexChanged
        ' Saves to the old pair before ShowStat loads the newly selected player.
        UpdateStat()
        ShowStat()
    End Sub

    ''' <summary>
    ''' A new array is built on each call. Its order fixes the inning mapping: nine innings, then
    ''' the extra-inning box last.
    ''' </summary>
    Private Function HomeBoxes() As TextBox()
        Return New TextBox() {txtHome1, txtHome2, txtHome3, txtHome4, txtHome5, txtHome6, txtHome7, txtHome8, txtHome9, txtHomeX}
    End Function

    Private Function VisitorBoxes() As TextBox()
        Return New TextBox() {txtVisitor1, txtVisitor2, txtVisitor3, txtVisitor4, txtVisitor5, txtVisitor6, txtVisitor7, txtVisitor8, txtVisitor9, txtVisitorX}
    End Function

    ''' <summary>Totals the home inning boxes into lblHomeScore and saves the line score with the game.</summary>
    Private Sub UpdateHomeScore()
        For i As Integer = 1 To Game.ExtraInning
            ' A property passed ByRef is copied back through its setter after the call, so the
            ' parsed value lands in the game's inning score.
            SetValue(mCurrentGame.HomeScore(i), HomeBoxes(i - 1).Text)
        Next
        lblHomeScore.Text = CStr(mCurrentGame.HomeTotal)
        mCurrentGame.Update()
    End Sub

    ''' <summary>Totals the visitor inning boxes into lblVisitorScore and saves the line score with the game.</summary>
    Private Sub UpdateVisitorScore()
        For i As Integer = 1 To Game.ExtraInning
            SetValue(mCurrentGame.VisitorScore(i), VisitorBoxes(i - 1).Text)
        Next
        lblVisitorScore.Text = CStr(mCurrentGame.VisitorTotal)
        mCurrentGame.Update()
    End Sub

    ''' <summary>A box's text as a whole number; text that is not one gives 0.</summary>
    Friend Shared Sub SetValue(ByRef target As Integer, ByVal text As String)
        ' The return value is ignored, and TryParse sets the target to 0 on failure. So "abc", an
        ' empty box or an overflowing "9999999999" all overwrite the old value with 0.
        Integer.TryParse(text, target)
    End Sub

#End Region

#Region " Methods "

    ''' <summary>
    ''' Copies every stat box into mCurrentStat and saves it with one Update. It does nothing before
    ''' the first stat is shown.
    ''' </summary>
    Private Sub UpdateStat()
        ' Scratch value for whole innings, reused for pitching and then fielding.
        Dim iVal As Integer
        If mCurrentStat Is Nothing Then Exit Sub

        With mCurrentStat
            'Batting
            SetValue(.PA, txtPA.Text)
            SetValue(.PA, txtPA.Text)
            SetValue(.BB, txtBB.Text)
            SetValue(.K, txtK.Text)
            SetValue(.Singles, txt1B.Text)
            SetValue(.Doubles, txt2B.Text)
            SetValue(.Triples, txt3B.Text)
            SetValue(.HR, txtHR.Text)
            SetValue(.R, txtR.Text)
            SetValue(.RBI, txtRBI.Text)
            SetValue(.HBP, txtHBP.Text)
            SetValue(.ROE, txtROE.Text)
            SetValue(.FC, txtFC.Text)
            SetValue(.SAC, txtSAC.Text)
            SetValue(.SF, txtSF.Text)
            SetValue(.SB, txtSB.Text)
            SetValue(.CS, txtCS.Text)
            SetValue(.LOB, txtLOB.Text)
            SetValue(.GIDP, txtGIDP.Text)
            SetValue(.Batting1, txtBatting1.Text)
            SetValue(.Batting2, txtBatting2.Text)
            SetValue(.Batting3, txtBatting3.Text)
            SetValue(.Batting4, txtBatting4.Text)
            SetValue(.Batting5, txtBatting5.Text)
            'Pitching
            If chkPApp.Checked Then .PApp = 1 Else .PApp = 0
            SetValue(iVal, txtPIP.Text)
            ' Whole innings come from the text box and outs from the combo. CInt requires the
            ' combo text to be a number and throws otherwise.
            .PInningsPitched = New Inning(iVal, CInt(cmbPIP.Text))
            SetValue(.PBF, txtPBF.Text)
            SetValue(.PR, txtPR.Text)
            SetValue(.PER, txtPER.Text)
            SetValue(.PK, txtPK.Text)
            SetValue(.PBB, txtPBB.Text)
            SetValue(.P1B, txtP1B.Text)
            SetValue(.P2B, txtP2B.Text)
            SetValue(.P3B, txtP3B.Text)
            SetValue(.PHR, txtPHR.Text)
            SetValue(.PFB, txtPFB.Text)
            SetValue(.PGB, txtPGB.Text)
            SetValue(.PHBP, txtPHBP.Text)
            SetValue(.PBalls, txtPBalls.Text)
            SetValue(.PStrikes, txtPStrikes.Text)
            SetValue(.PWP, txtPWP.Text)
            SetValue(.PBK, txtPBK.Text)
            SetValue(.Pitching1, txtPitching1.Text)
            SetValue(.Pitching2, txtPitching2.Text)
            SetValue(.Pitching3, txtPitching3.Text)
            SetValue(.Pitching4, txtPitching4.Text)
            SetValue(.Pitching5, txtPitching5.Text)
            ' Checkboxes are stored as 1 or 0, and ShowStat treats only exactly 1 as checked.
            .PCG = IIf(chkPCG.Checked, 1, 0)
            .PBlownSaves = IIf(chkBS.Checked, 1, 0)
            'Wins, Holds, Saves & Losses
            If cmbPDecision.Text = "W" Then
                .PWins = 1
                .PLosses = 0
                .PSaves = 0
                .PHolds = 0
            ElseIf cmbPDecision.Text = "L" Then
                .PWins = 0
                .PLosses = 1
                .PSaves = 0
                .PHolds = 0
            ElseIf cmbPDecision.Text = "S" Then
                .PWins = 0
                .PLosses = 0
                .PSaves = 1
                .PHolds = 0
            ElseIf cmbPDecision.Text = "HLD" Then
                .PWins = 0
                .PLosses = 0
                .PSaves = 0
                .PHolds = 1
            Else
                .PWins = 0
                .PLosses = 0
                .PSaves = 0
                .PHolds = 0
            End If
            'Fielding
            SetValue(iVal, txtFInn.Text)
            .FInningsPlayed = New Inning(iVal, CInt(cmbFInn.Text))
            SetValue(.FPO, txtFPO.Text)
            SetValue(.FA, txtFA.Text)
            SetValue(.FDP, txtFDP.Text)
            SetValue(.FE, txtFE.Text)
            SetValue(.FPB, txtFPB.Text)
            SetValue(.FSB, txtFSB.Text)
            SetValue(.FCS, txtFCS.Text)
            SetValue(.Fielding1, txtFielding1.Text)
            SetValue(.Fielding2, txtFielding2.Text)
            SetValue(.Fielding3, txtFielding3.Text)
            SetValue(.Fielding4, txtFielding4.Text)
            SetValue(.Fielding5, txtFielding5.Text)

            ' The items are converted using the control's current Size before the data string is
            ' taken. ShowStat applies the reverse conversion with the same Size.
            HitPlacementControl1.HitPlacementItems.SetValuesActualToAbsolute(HitPlacementControl1.Size)
            .HitPlacementString = HitPlacementControl1.HitPlacementItems.HitPlacementDataString

            .Update()
        End With
    End Sub

    ''' <summary>
    ''' Loads the stat for the selected game and player from the database into every box. It runs
    ''' only when both lists have a selection.
    ''' </summary>
    Private Sub ShowStat()
        If Not cmbPlayer.SelectedIndex = -1 And Not cmbGame.SelectedIndex = -1 Then
            ' A new Stat replaces the old one without saving it, so callers must run UpdateStat
            ' first.
            mCurrentStat = New Stat(CInt(cmbGame.SelectedValue), _
                          CInt(cmbPlayer.SelectedValue), _
                          DBConnection)
            With mCurrentStat
                ' Integer values are converted implicitly to box text.
                txtPA.Text = .PA
                txtBB.Text = .BB
                txtK.Text = .K
                txt1B.Text = .Singles
                txt2B.Text = .Doubles
                txt3B.Text = .Triples
                txtHR.Text = .HR
                txtR.Text = .R
                txtRBI.Text = .RBI
                txtHBP.Text = .HBP
                txtROE.Text = .ROE
                txtFC.Text = .FC
                txtSAC.Text = .SAC
                txtSF.Text = .SF
                txtSB.Text = .SB
                txtCS.Text = .CS
                txtLOB.Text = .LOB
                txtGIDP.Text = .GIDP
                txtBatting1.Text = .Batting1
                txtBatting2.Text = .Batting2
                txtBatting3.Text = .Batting3
                txtBatting4.Text = .Batting4
                txtBatting5.Text = .Batting5
                ' Any positive count checks the box. A change of Checked raises
                ' chkPApp_CheckedChanged, which enables or disables the pitching inputs to match.
                If .PApp > 0 Then
                    chkPApp.Checked = True
                Else
                    chkPApp.Checked = False
                End If
                ' Whole innings and outs are shown apart, and UpdateStat rebuilds the Inning from
                ' the same two boxes.
                txtPIP.Text = .PInningsPitched.DisplayInning
                cmbPIP.Text = .PInningsPitched.DisplayOuts
                txtPBF.Text = .PBF
                txtPR.Text = .PR
                txtPER.Text = .PER
                txtPK.Text = .PK
                txtPBB.Text = .PBB
                txtP1B.Text = .P1B
                txtP2B.Text = .P2B
                txtP3B.Text = .P3B
                txtPHR.Text = .PHR
                txtPFB.Text = .PFB
                txtPGB.Text = .PGB
                txtPHBP.Text = .PHBP
                txtPBalls.Text = .PBalls
                txtPStrikes.Text = .PStrikes
                txtPWP.Text = .PWP
                txtPBK.Text = .PBK
                txtPitching1.Text = .Pitching1
                txtPitching2.Text = .Pitching2
                txtPitching3.Text = .Pitching3
                txtPitching4.Text = .Pitching4
                txtPitching5.Text = .Pitching5
                chkPCG.Checked = IIf(.PCG = 1, True, False)
                chkBS.Checked = IIf(.PBlownSaves = 1, True, False)
                ' The first match wins, in the order W, L, S, HLD. If both PWins and PSaves were
                ' 1, "W" shows, and the next UpdateStat saves PSaves as 0.
                If .PWins = 1 Then
                    cmbPDecision.Text = "W"
                ElseIf .PLosses = 1 Then
                    cmbPDecision.Text = "L"
                ElseIf .PSaves = 1 Then
                    cmbPDecision.Text = "S"
                ElseIf .PHolds = 1 Then
                    cmbPDecision.Text = "HLD"
                Else
                    cmbPDecision.Text = " "
                End If
                txtFInn.Text = .FInningsPlayed.DisplayInning
                cmbFInn.Text = .FInningsPlayed.DisplayOuts
                txtFPO.Text = .FPO
                txtFA.Text = .FA
                txtFDP.Text = .FDP
                txtFE.Text = .FE
                txtFPB.Text = .FPB
                txtFSB.Text = .FSB
                txtFCS.Text = .FCS
                txtFielding1.Text = .Fielding1
                txtFielding2.Text = .Fielding2
                txtFielding3.Text = .Fielding3
                txtFielding4.Text = .Fielding4
                txtFielding5.Text = .Fielding5
                ' Gives the stat the same game and player keys as the selections it was loaded
                ' for.
                .PlayerID = CInt(cmbPlayer.SelectedValue)
                .GameID = CInt(cmbGame.SelectedValue)

                ' Removes the previous stat's placements before the new ones are drawn.
                HitPlacementControl1.ClearItems()

                ' Parsed from the stored string, then scaled to the control's current Size, the
                ' reverse of the conversion in UpdateStat.
                Dim placementItems As HitPlacementItems = New HitPlacementItems(.HitPlacementString)
                placementItems.SetValuesAbsoluteToActual(HitPlacementControl1.Size)
                HitPlacementControl1.HitPlacementItems = placementItems
                HitPlacementControl1.Refresh()

                ' The hit placement inputs are enabled once a stat is shown; nothing in the form
                ' disables them again.
                EnableHitPlacement()

            End With
        End If
    End Sub

#End Region

    Private Sub txt3B_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt3B.TextChanged

    End Sub

    Private Sub Label42_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub txtVisitor1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtVisitor1.Leave

    End Sub

    Private Sub txtVisitor1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtVisitor1.TextChanged

    End Sub

    Private Sub txtVisitor1_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtVisitor1.Validated

    End Sub

    ''' <summary>
    ''' Handles all ten visitor boxes. A blank box becomes "0". Text that CInt cannot convert shows
    ''' a message, refocuses the box and returns without saving. Otherwise every visitor box is
    ''' reparsed and the game is saved.
    ''' </summary>
    Private Sub VisitorInningLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtVisitorX.Leave, txtVisitor9.Leave, txtVisitor8.Leave, txtVisitor7.Leave, txtVisitor6.Leave, txtVisitor5.Leave, txtVisitor4.Leave, txtVisitor3.Leave, txtVisitor2.Leave, txtVisitor1.Leave
        If Not mCurrentGame Is Nothing Then
            Dim tb As TextBox = CType(sender, TextBox)
            Dim i As Integer
            Try
                If tb.Text.Trim = "" Then
                    i = 0
                    tb.Text = CStr(i)
                Else
                    i = CInt(tb.Text)
                End If
            Catch ex As Exception
                MsgBox("Error! Inning values must be a number.", MsgBoxStyle.Critical)
                tb.SelectAll()
                ' Focus goes back to the bad box, so the user corrects it before moving on.
                tb.Focus()
                Exit Sub
            End Try
            UpdateVisitorScore()
        End If
    End Sub

    ''' <summary>
    ''' Same as VisitorInningLeave, but for the home boxes, the home total and UpdateHomeScore.
    ''' </summary>
    Private Sub HomeInningLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHome2.Leave, txtHome3.Leave, txtHome4.Leave, txtHome5.Leave, txtHome6.Leave, txtHome7.Leave, txtHome8.Leave, txtHome9.Leave, txtHome1.Leave, txtHomeX.Leave
        If Not mCurrentGame Is Nothing Then
            Dim tb As TextBox = CType(sender, TextBox)
            Dim i As Integer
            Try
                If tb.Text.Trim = "" Then
                    i = 0
                    tb.Text = CStr(i)
                Else
                    i = CInt(tb.Text)
                End If
            Catch ex As Exception
                MsgBox("Error! Inning values must be a number.", MsgBoxStyle.Critical)
                tb.SelectAll()
                tb.Focus()
                Exit Sub
            End Try
            UpdateHomeScore()
        End If
    End Sub

    Private Sub HitPlacementControl1_ItemAdded()

    End Sub

#Region " Navigation Panel "

    ''' <summary>
    ''' Docks the chosen panel to fill the area, brings it to the front and hides the other three. A
    ''' button that matches no branch changes nothing.
    ''' </summary>
    Private Sub ShowDataGridPanel(ByVal btn As ComponentFactory.Krypton.Toolkit.KryptonCheckButton)

        If btn Is btnBatting Then
            pnlBatting.Dock = DockStyle.Fill
            pnlBatting.Visible = True
            pnlBatting.BringToFront()
            pnlPitching.Visible = False
            pnlFielding.Visible = False
            pnlHitPlacement.Visible = False

        ElseIf btn Is btnFielding Then
            pnlFielding.Dock = DockStyle.Fill
            pnlFielding.Visible = True
            pnlFielding.BringToFront()
            pnlPitching.Visible = False
            pnlBatting.Visible = False
            pnlHitPlacement.Visible = False

        ElseIf btn Is btnPitching Then
            pnlPitching.Dock = DockStyle.Fill
            pnlPitching.Visible = True
            pnlPitching.BringToFront()
            pnlBatting.Visible = False
            pnlFielding.Visible = False
            pnlHitPlacement.Visible = False

        ElseIf btn Is btnHitPlacement Then
            pnlHitPlacement.Dock = DockStyle.Fill
            pnlHitPlacement.Visible = True
            pnlHitPlacement.BringToFront()
            pnlBatting.Visible = False
            pnlPitching.Visible = False
            pnlFielding.Visible = False


        End If
    End Sub

    Private Sub btnBatting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBatting.Click
        ShowDataGridPanel(btnBatting)
    End Sub

    Private Sub btnFielding_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFielding.Click
        ShowDataGridPanel(btnFielding)
    End Sub

    Private Sub btnPitching_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPitching.Click
        ShowDataGridPanel(btnPitching)
    End Sub

#End Region

    ''' <summary>
    ''' Reports to IChildForm that this form does not allow more than one instance.
    ''' </summary>
    ReadOnly Property AllowMultiple() As Boolean Implements IChildForm.AllowMultiple
        Get
            Return False
        End Get
    End Property

    Property ChildFormManager() As ChildFormManager Implements IChildForm.ChildFormManager
        Get
            Return mChildFormManager
        End Get
        Set(ByVal value As ChildFormManager)
            mChildFormManager = value
        End Set
    End Property

    ''' <summary>
    ''' The name reported to IChildForm is the form's caption.
    ''' </summary>
    ReadOnly Property DisplayName() As String Implements IChildForm.DisplayName
        Get
            Return MyBase.Text
        End Get
    End Property

    ReadOnly Property MultipleFormName() As String Implements IChildForm.MultipleFormName
        Get
            Return Nothing
        End Get
    End Property

    ReadOnly Property MutipleFormNameExists(ByVal formName As String) As Boolean
        Get
            Return False
        End Get
    End Property

    ReadOnly Property ToolStrip() As System.Windows.Forms.ToolStrip Implements IChildForm.ToolStrip
        Get
            Return Nothing
        End Get
    End Property


#Region " Pitchers Tab Page "

    ''' <summary>
    ''' Pitching inputs are usable only while the appearance box is checked. Disabling them does not
    ''' clear their text, and UpdateStat still saves whatever they hold.
    ''' </summary>
    Private Sub chkPApp_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPApp.CheckedChanged
        If chkPApp.Checked Then
            txtPIP.Enabled = True
            cmbPIP.Enabled = True
            txtPBF.Enabled = True
            txtPR.Enabled = True
            txtPER.Enabled = True
            txtPK.Enabled = True
            txtPBB.Enabled = True
            txtP1B.Enabled = True
            txtP2B.Enabled = True
            txtP3B.Enabled = True
            txtPHR.Enabled = True
            txtPFB.Enabled = True
            txtPGB.Enabled = True
            txtPHBP.Enabled = True
            txtPBalls.Enabled = True
            txtPStrikes.Enabled = True
            txtPWP.Enabled = True
            cmbPDecision.Enabled = True
            chkPCG.Enabled = True
            txtPBK.Enabled = True
            chkBS.Enabled = True
            txtPitching1.Enabled = True
            txtPitching2.Enabled = True
            txtPitching3.Enabled = True
            txtPitching4.Enabled = True
            txtPitching5.Enabled = True
        Else
            txtPIP.Enabled = False
            cmbPIP.Enabled = False
            txtPBF.Enabled = False
            txtPR.Enabled = False
            txtPER.Enabled = False
            txtPK.Enabled = False
            txtPBB.Enabled = False
            txtP1B.Enabled = False
            txtP2B.Enabled = False
            txtP3B.Enabled = False
            txtPHR.Enabled = False
            txtPFB.Enabled = False
            txtPGB.Enabled = False
            txtPHBP.Enabled = False
            txtPBalls.Enabled = False
            txtPStrikes.Enabled = False
            txtPWP.Enabled = False
            cmbPDecision.Enabled = False
            chkPCG.Enabled = False
            txtPBK.Enabled = False
            chkBS.Enabled = False
            txtPitching1.Enabled = False
            txtPitching2.Enabled = False
            txtPitching3.Enabled = False
            txtPitching4.Enabled = False
            txtPitching5.Enabled = False
        End If
    End Sub

#End Region

    Private Sub txtFInn_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFInn.TextChanged

    End Sub

    Private Sub txtPIP_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPIP.TextChanged

    End Sub


#Region " Hit Placement Tab "

    Private Sub btnHitPlacement_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHitPlacement.Click
        ShowDataGridPanel(btnHitPlacement)
    End Sub

    Private Sub btnAddHitPlacementItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddHitPlacementItem.Click
        ' The button text doubles as the state. "Add Hit" starts placing an item of the type
        ' chosen by the radio buttons and switches the text to "Cancel". "Cancel" stops the
        ' placement and restores the text.
        If btnAddHitPlacementItem.Text = "Add Hit" Then
            HitPlacementControl1.AddItemStart(CInt(IIf(rdFlyBall.Checked, HitPlacementItem.HitPlacementType.FlyBall, HitPlacementItem.HitPlacementType.GroundBall)))
            btnAddHitPlacementItem.Text = "Cancel"
        ElseIf btnAddHitPlacementItem.Text = "Cancel" Then
            HitPlacementControl1.AddItemCancel()
            btnAddHitPlacementItem.Text = "Add Hit"
        Else
            MsgBox("Incorrect hit placement action!")
        End If
    End Sub

    ''' <summary>
    ''' When the control reports an added item, the text returns to "Add Hit" so the next click
    ''' starts a new placement.
    ''' </summary>
    Private Sub HitPlacementControl1_ItemAdded1() Handles HitPlacementControl1.ItemAdded
        btnAddHitPlacementItem.Text = "Add Hit"
    End Sub

    Private Sub HitPlacementControl1_Load_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles HitPlacementControl1.Load

    End Sub

#End Region

    ''' <summary>
    ''' Called from ShowStat, so the hit placement inputs become usable only after a stat is loaded.
    ''' </summary>
    Private Sub EnableHitPlacement()
        lblInstructions.Enabled = True
        lblHitType.Enabled = True
        btnAddHitPlacementItem.Enabled = True
        rdGroundBall.Enabled = True
        rdFlyBall.Enabled = True
    End Sub
End Class
