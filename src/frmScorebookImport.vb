' Lets a user score a game pitch by pitch after loading it from a 6-4-3 file or from a game stored
' in the database. Both paths build a Driver that holds all game state, then refresh the roster,
' count and log labels from it. Ball, strike and foul buttons call the Driver directly. Hits, outs
' and on-base plays are step-by-step wizards: each step shows a panel, and WaitForBool pumps
' window messages until a control's event handler sets that step's done flag and leaves its answer
' in a shared field. When every step has answered, the collected values go to Driver.BatterAction
' in one call and UpdateVals redraws the form.
Imports StatManager.Scorebook.StatManagerScorebook
Imports StatManager.ScorebookImport.SixFourThree
Imports StatManager.ScorebookImport
Imports Player = StatManager.Scorebook.StatManagerScorebook.Player

''' <summary>
''' Most handlers read mDriver, which stays Nothing until one of the two import handlers has run.
''' </summary>
Public Class frmScorebookImport
    Implements IChildForm

    Private Sub btnOpenFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenFile.Click
        ' Cancelling the dialog leaves the current game and Driver untouched.
        If Me.OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub

        Dim serializer As SixFourThreeSerializer = New SixFourThreeSerializer

        If Not String.IsNullOrEmpty(OpenFileDialog1.FileName) Then
            Dim g As ScorebookImport.SixFourThree.Game
            ' Any exception while parsing is reported as an invalid file, and the method returns
            ' before mDriver is replaced, so a game already open stays loaded.
            Try
                g = serializer.Deserialize(OpenFileDialog1.FileName)
            Catch ex As Exception
                MsgBox("Error!  File cannot be opened.  It is not a valid 6-4-3 file.", MsgBoxStyle.Critical)
                Exit Sub
            End Try
            ' Transformation.Team.ToScorebookGame converts the parsed 6-4-3 game into the
            ' scorebook model the Driver works on, and StartGame runs before the labels are
            ' refreshed, in the same order as the database import.
            mDriver = New Driver
            mDriver.Game = Transformation.Team.ToScorebookGame(g)
            mDriver.StartGame()

            UpdateRoster()
            UpdateVals()
            ShowPanel(pnlAtBat)
            ' The controls disabled in Load are enabled only once a game exists.
            pnlAtBat.Enabled = True
            btnSubstitute.Enabled = True
        End If
    End Sub


#Region "IChildForm"

    Public ReadOnly Property AllowMultiple As Boolean Implements IChildForm.AllowMultiple
        Get
            ' Only one instance of this form is allowed.
            Return False
        End Get
    End Property

    Private mChildFormManager As ChildFormManager

    Public Property ChildFormManager As ChildFormManager Implements IChildForm.ChildFormManager
        Get
            Return mChildFormManager
        End Get
        Set(ByVal value As ChildFormManager)
            mChildFormManager = value
        End Set
    End Property

    Public ReadOnly Property DisplayName As String Implements IChildForm.DisplayName
        Get
            Return Me.Text
        End Get
    End Property

    Public ReadOnly Property MultipleFormName As String Implements IChildForm.MultipleFormName
        Get
            ' Returns Nothing; with AllowMultiple False no per-instance name is supplied.
            Return Nothing
        End Get
    End Property

    Public ReadOnly Property MutipleFormNameExists(ByVal formName As String) As Boolean
        ' plan to allow only one instance of all forms for now
        Get
            Return False
        End Get
    End Property


    Public ReadOnly Property ToolStrip As System.Windows.Forms.ToolStrip Implements IChildForm.ToolStrip
        Get
            ' No tool strip is contributed to the host.
            Return Nothing
        End Get
    End Property

#End Region

    Private mDriver As Driver
    ''' <summary>
    ''' Builds the game from the ID chosen in cmbGames and follows the same start and refresh steps
    ''' as the file import, replacing any game already open.
    ''' </summary>
    Private Sub KryptonButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton1.Click
        mDriver = New Driver

        ' SelectedValue is the game ID because Load sets ValueMember to ID.
        Dim g As BusinessObjects.Game = New BusinessObjects.Game(Me.cmbGames.SelectedValue, DBConnection)
        mDriver.ImportFromDB(g)
        mDriver.StartGame()

        UpdateRoster()
        UpdateVals()
        ShowPanel(pnlAtBat)
        pnlAtBat.Enabled = True
        btnSubstitute.Enabled = True

    End Sub

    Private Sub frmScorebookImport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim gs As Games = New Games(DBConnection)

        ' Fills gs.Items, which becomes the combo's data source below.
        gs.GetObjects()

        ' ID is both the stored value and the shown text, so the list shows bare game IDs; the
        ' members are set before DataSource so binding uses ID from the start.
        Me.cmbGames.ValueMember = "ID"
        Me.cmbGames.DisplayMember = "ID"

        Me.cmbGames.DataSource = gs.Items


        ShowPanel(pnlAtBat)
        ' The at-bat buttons and Substitute act on a game, so they wait for one to be opened.
        pnlAtBat.Enabled = False
        btnSubstitute.Enabled = False

    End Sub

    ''' <summary>
    ''' Lists each team's current batting order as numbered lines, home and visitor in separate
    ''' labels.
    ''' </summary>
    Private Sub UpdateRoster()

        Me.lblHomeRoster.Text = ""

        ' x counts only filled slots, so empty entries leave no gap: Values of [A, Nothing, B]
        ' give "1 - A" and "2 - B".
        Dim x As Integer = 1
        For Each p As Player In mDriver.CurrentHomeBattingOrder.Values
            If Not p Is Nothing Then
                Me.lblHomeRoster.Text &= CStr(x) & " - " & p.PlayerName & vbCrLf
                x += 1
            End If
        Next

        Me.lblVisitorRoster.Text = ""

        x = 1
        For Each p As Player In mDriver.CurrentVisitorBattingOrder.Values
            If Not p Is Nothing Then
                Me.lblVisitorRoster.Text &= CStr(x) & " - " & p.PlayerName & vbCrLf
                x += 1
            End If
        Next


    End Sub

    ''' <summary>
    ''' Refreshes the count, the bases and the action log from the driver. mDriver must already be set by
    ''' an import, and CurrentBatter must not be Nothing.
    ''' </summary>
    Private Sub UpdateVals()


        Me.lblOuts.Text = mDriver.Outs
        Me.lblStrikes.Text = mDriver.CountStrikes

        Me.lblBalls.Text = mDriver.CountBalls
        ' Integer division folds two consecutive CurrentInning values into one shown inning: 1 and
        ' 2 show 1, and 3 and 4 show 2.
        Me.lblInning.Text = (mDriver.CurrentInning + 1) \ 2

        Me.lblBatter.Text = mDriver.CurrentBatter.PlayerName
        If mDriver.CurrentPitcher Is Nothing Then
            Me.lblPitcher.Text = ""
        Else
            Me.lblPitcher.Text = mDriver.CurrentPitcher.PlayerName

        End If

        ' Reset first so a game with no current pitcher does not keep the previous pitcher's
        ' count; the block at the end overwrites it when a pitcher exists.
        Me.lblPitchCount.Text = "0"

        If Not mDriver.CurrentOnFirst Is Nothing Then
            Me.lblOnFirst.Text = mDriver.CurrentOnFirst.PlayerName
        Else
            Me.lblOnFirst.Text = ""
        End If


        If Not mDriver.CurrentOnSecond Is Nothing Then
            Me.lblOnSecond.Text = mDriver.CurrentOnSecond.PlayerName
        Else
            Me.lblOnSecond.Text = ""
        End If

        If Not mDriver.CurrentOnThird Is Nothing Then
            Me.lblOnThird.Text = mDriver.CurrentOnThird.PlayerName
        Else
            Me.lblOnThird.Text = ""
        End If

        ' The log is rebuilt from scratch on every refresh, so it always matches mDriver.Game.
        Me.lstActions.Items.Clear()

        For Each inning As GameInning In mDriver.Game.GameInnings
            ' Each inning gets a header such as Inn3T for the top or Inn3B for the bottom,
            ' followed by its details in stored order.
            Me.lstActions.Items.Add("Inn" & CStr(inning.Inning) & IIf(inning.Top, "T", "B"))
            ' An inning whose InningDetails is Nothing is shown as a header only.
            If Not inning.InningDetails Is Nothing Then
                For Each detail As GameInningDetail In inning.InningDetails
                    Me.lstActions.Items.Add(detail.ToActionString)
                Next

            End If
        Next

        If Not mDriver.CurrentPitcher Is Nothing Then
            Me.lblBallsThrown.Text = mDriver.CurrentPitcher.GameStats.P_Balls
            Me.lblStrikesThrown.Text = mDriver.CurrentPitcher.GameStats.P_Strikes
            ' The pitch count is the sum of the pitcher's recorded balls and strikes; for example,
            ' 12 balls and 20 strikes show 32.
            Me.lblPitchCount.Text = CStr(mDriver.CurrentPitcher.GameStats.P_Strikes + mDriver.CurrentPitcher.GameStats.P_Balls)
        End If

    End Sub

    ''' <summary>
    ''' The ball, strike and foul buttons each change the count in the driver, then refresh every
    ''' label from it.
    ''' </summary>
    Private Sub KryptonButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton2.Click
        mDriver.Ball()
        UpdateVals()
    End Sub

    Private Sub KryptonButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton3.Click
        mDriver.Strike()
        UpdateVals()
    End Sub

    Private Sub KryptonButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton4.Click
        mDriver.Foul()
        UpdateVals()
    End Sub

    Private Sub cmbFirstAction_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    Private Sub KryptonButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton8.Click
        Hit()
    End Sub


    Private Sub Out()
    End Sub
    ''' <summary>
    ''' Records an out in order: hit placement, the fielding sequence, the result for each occupied
    ''' base, and finally one BatterAction call.
    ''' </summary>
    Private Sub RecordOut()
        ' Clearing first makes Items(0) the location placed during this play, which BatterAction
        ' reads at the end.
        Me.HitPlacementControl1.ClearItems()
        ShowPanel(pnlHitLocation)
        ' Ground ball is the default type; the placement-type buttons cancel and restart the item
        ' with another type without ending the wait.
        Me.HitPlacementControl1.AddItemStart(HitPlacementItem.HitPlacementType.GroundBall)

        WaitForBool(mHitPlacementDone)

        ShowPanel(pnlFieldingRecorder)
        Me.FieldingRecorder1.StartRecording()

        ' FieldRecorderComplete fills mHitResult with the fielding string and mBatterActionType
        ' with the action before ending this wait.
        WaitForBool(mFieldingRecorderDone)

        Dim thirdRunner, secondRunner, firstRunner, batter As Driver.RunnerActionType
        thirdRunner = Driver.RunnerActionType.NoAction
        secondRunner = Driver.RunnerActionType.NoAction
        firstRunner = Driver.RunnerActionType.NoAction
        ' Empty bases keep NoAction, and in this path the batter always does too; his outcome
        ' travels in mBatterActionType.
        batter = Driver.RunnerActionType.NoAction

        ' Runners are asked about from third back to first. Each prompt reuses pnlRunnerAction and
        ' waits for BaseActionComplete, which leaves its answer in mBaseAction.
        If Not mDriver.CurrentOnThird Is Nothing Then
            ShowPanel(pnlRunnerAction)
            Me.KryptonLabel20.Text = "What happened to player " & mDriver.CurrentOnThird.PlayerName & "?"
            Me.BaseActionTracker1.StartAction(BaseActionTracker.ActionLocation.Action_Third, mDriver.CurrentOnThird.PlayerName)
            WaitForBool(mBaseActionDone)
            thirdRunner = mBaseAction
        End If

        If Not mDriver.CurrentOnSecond Is Nothing Then
            ShowPanel(pnlRunnerAction)
            Me.KryptonLabel20.Text = "What happened to player " & mDriver.CurrentOnSecond.PlayerName & "?"
            Me.BaseActionTracker1.StartAction(BaseActionTracker.ActionLocation.Action_Second, mDriver.CurrentOnSecond.PlayerName)
            WaitForBool(mBaseActionDone)
            secondRunner = mBaseAction
        End If

        If Not mDriver.CurrentOnFirst Is Nothing Then
            ShowPanel(pnlRunnerAction)
            Me.KryptonLabel20.Text = "What happened to player " & mDriver.CurrentOnFirst.PlayerName & "?"
            Me.BaseActionTracker1.StartAction(BaseActionTracker.ActionLocation.Action_First, mDriver.CurrentOnFirst.PlayerName)
            WaitForBool(mBaseActionDone)
            firstRunner = mBaseAction
        End If

        ' mHitResult and mBatterActionType come from the fielding recorder.
        mDriver.BatterAction(mHitResult, Me.HitPlacementControl1.HitPlacementItems.Items(0).X, Me.HitPlacementControl1.HitPlacementItems.Items(0).Y, mBatterActionType, batter, firstRunner, secondRunner, thirdRunner)
        UpdateVals()


        ShowPanel(pnlAtBat)

    End Sub
    ''' <summary>
    ''' Waits for btnHBP or btnDropped3Strike to set mOnBaseDone, then derives all runner moves
    ''' itself, with no per-runner prompts.
    ''' </summary>
    Private Sub OnBase()
        ShowPanel(pnlOnBase)
        WaitForBool(mOnBaseDone)

        Dim firstRunner As Driver.RunnerActionType = Driver.RunnerActionType.NoAction
        ' For runners who are not forced, these defaults keep them on their base: AdvancedToSecond
        ' for the runner on second and AdvancedToThird for the runner on third.
        Dim secondRunner As Driver.RunnerActionType = Driver.RunnerActionType.AdvancedToSecond
        Dim thirdRunner As Driver.RunnerActionType = Driver.RunnerActionType.AdvancedToThird
        Dim batter As Driver.RunnerActionType = Driver.RunnerActionType.NoAction

        ' As on a walk, a runner moves only when forced; every other runner keeps his base.
        If Not mDriver.CurrentOnFirst Is Nothing Then
            firstRunner = Driver.RunnerActionType.AdvancedToSecond

            ' Example: runners on first and third only. First moves to second, second has no
            ' runner, and third keeps AdvancedToThird, because the next condition also needs
            ' second occupied.
            If Not mDriver.CurrentOnSecond Is Nothing Then
                secondRunner = Driver.RunnerActionType.AdvancedToThird
            End If


            ' Third is forced home only with the bases loaded.
            If Not mDriver.CurrentOnSecond Is Nothing AndAlso Not mDriver.CurrentOnThird Is Nothing Then
                thirdRunner = Driver.RunnerActionType.AdvancedHome
            End If
        End If


        ' In this path the batter always ends on first.
        batter = Driver.RunnerActionType.AdvancedToFirst

        ' No placement step runs here, so the coordinates passed are 0, 0.
        mDriver.BatterAction(mHitResult, 0, 0, mBatterActionType, batter, firstRunner, secondRunner, thirdRunner)
        UpdateVals()


        ShowPanel(pnlAtBat)


    End Sub

    ''' <summary>
    ''' Records a ball in play: placement, then hit type from pnlHitResult, then each occupied base
    ''' from third back to first, then the batter, and one BatterAction carrying all the answers.
    ''' </summary>
    Private Sub Hit()
        Me.HitPlacementControl1.ClearItems()
        ShowPanel(pnlHitLocation)
        Me.HitPlacementControl1.AddItemStart(HitPlacementItem.HitPlacementType.GroundBall)

        WaitForBool(mHitPlacementDone)

        ShowPanel(pnlHitResult)
        ' One of the result buttons (1B, 2B, 3B, HR, ROE or FC) sets mHitResult and
        ' mBatterActionType before raising mHitResultDone.
        WaitForBool(mHitResultDone)

        Dim thirdRunner, secondRunner, firstRunner, batter As Driver.RunnerActionType
        thirdRunner = Driver.RunnerActionType.NoAction
        secondRunner = Driver.RunnerActionType.NoAction
        firstRunner = Driver.RunnerActionType.NoAction
        batter = Driver.RunnerActionType.NoAction

        If Not mDriver.CurrentOnThird Is Nothing Then
            ShowPanel(pnlRunnerAction)
            Me.KryptonLabel20.Text = "What happened to player " & mDriver.CurrentOnThird.PlayerName & "?"
            Me.BaseActionTracker1.StartAction(BaseActionTracker.ActionLocation.Action_Third, mDriver.CurrentOnThird.PlayerName)
            WaitForBool(mBaseActionDone)
            thirdRunner = mBaseAction
        End If

        If Not mDriver.CurrentOnSecond Is Nothing Then
            ShowPanel(pnlRunnerAction)
            Me.KryptonLabel20.Text = "What happened to player " & mDriver.CurrentOnSecond.PlayerName & "?"
            Me.BaseActionTracker1.StartAction(BaseActionTracker.ActionLocation.Action_Second, mDriver.CurrentOnSecond.PlayerName)
            WaitForBool(mBaseActionDone)
            secondRunner = mBaseAction
        End If

        If Not mDriver.CurrentOnFirst Is Nothing Then
            ShowPanel(pnlRunnerAction)
            Me.KryptonLabel20.Text = "What happened to player " & mDriver.CurrentOnFirst.PlayerName & "?"
            Me.BaseActionTracker1.StartAction(BaseActionTracker.ActionLocation.Action_First, mDriver.CurrentOnFirst.PlayerName)
            WaitForBool(mBaseActionDone)
            firstRunner = mBaseAction
        End If

        ' Unlike RecordOut, the batter is always asked where he ended up, starting from home.
        ShowPanel(pnlRunnerAction)
        Me.KryptonLabel20.Text = "What happened to player " & mDriver.CurrentBatter.PlayerName & "?"
        Me.BaseActionTracker1.StartAction(BaseActionTracker.ActionLocation.Action_Home, mDriver.CurrentBatter.PlayerName)
        WaitForBool(mBaseActionDone)
        batter = mBaseAction

        mDriver.BatterAction(mHitResult, Me.HitPlacementControl1.HitPlacementItems.Items(0).X, Me.HitPlacementControl1.HitPlacementItems.Items(0).Y, mBatterActionType, batter, firstRunner, secondRunner, thirdRunner)
        UpdateVals()


        ShowPanel(pnlAtBat)


    End Sub


    ''' <summary>
    ''' Blocks the caller while Application.DoEvents keeps the form responsive, so button and
    ''' control events can run and set the flag. The flags are fields passed ByRef, so b is the
    ''' field itself, and a handler's assignment ends the loop. The flag is cleared before waiting,
    ''' so a True left over from an earlier event does not skip the step, and cleared again
    ''' afterwards so the next wait starts from False.
    ''' </summary>
    Private Sub WaitForBool(ByRef b As Boolean)
        b = False
        Do While b = False
            Application.DoEvents()
        Loop

        b = False
    End Sub

    ''' <summary>
    ''' Panels are docked to fill the same area, so the one brought to the front hides the rest.
    ''' </summary>
    Private Sub ShowPanel(ByVal pnl As ComponentFactory.Krypton.Toolkit.KryptonPanel)
        pnl.Dock = DockStyle.Fill
        pnl.BringToFront()

    End Sub

    ''' <summary>
    ''' Done flags, one per wizard step; each is set True by its event handler and consumed by
    ''' WaitForBool.
    ''' </summary>
    Private mHitPlacementDone As Boolean
    Private mHitResultDone As Boolean
    Private mBaseActionDone As Boolean
    Private mFieldingRecorderDone As Boolean
    Private mOnBaseDone As Boolean

    ''' <summary>
    ''' Answers left by the handlers for the waiting wizard; they are read right after the matching
    ''' WaitForBool returns and keep their values between plays.
    ''' </summary>
    Private mBaseAction As Driver.RunnerActionType
    Private mBatterActionType As Driver.BatterActionType
    Private mHitResult As String

    Private Sub pnlHitLocation_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub

    ''' <summary>
    ''' Any placed item ends the placement wait, whatever its type.
    ''' </summary>
    Private Sub HitPlacementControl1_ItemAdded() Handles HitPlacementControl1.ItemAdded
        mHitPlacementDone = True
    End Sub

    Private Sub HitPlacementControl1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Cancelling first discards the pending item, so only one placement is in progress when the
    ''' type changes.
    ''' </summary>
    Private Sub btnHitPlacementGrounder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHitPlacementGrounder.Click
        Me.HitPlacementControl1.AddItemCancel()
        Me.HitPlacementControl1.AddItemStart(HitPlacementItem.HitPlacementType.GroundBall)
    End Sub

    Private Sub btnHitPlacementFly_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHitPlacementFly.Click
        Me.HitPlacementControl1.AddItemCancel()
        Me.HitPlacementControl1.AddItemStart(HitPlacementItem.HitPlacementType.FlyBall)
    End Sub

    Private Sub btnHitPlacementLineDrive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHitPlacementLineDrive.Click
        Me.HitPlacementControl1.AddItemCancel()
        Me.HitPlacementControl1.AddItemStart(HitPlacementItem.HitPlacementType.LineDrive)
    End Sub

    ''' <summary>
    ''' The result text is the short code recorded for the play, paired with the matching
    ''' BatterActionType.
    ''' </summary>
    Private Sub btn1B_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn1B.Click
        mHitResult = "1B"
        mBatterActionType = Driver.BatterActionType.Single1B
        mHitResultDone = True
    End Sub

    Private Sub btn2B_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn2B.Click
        mHitResult = "2B"
        mBatterActionType = Driver.BatterActionType.Double2B
        mHitResultDone = True
    End Sub

    Private Sub btn3B_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn3B.Click
        mHitResult = "3B"
        mBatterActionType = Driver.BatterActionType.Triple3B
        mHitResultDone = True
    End Sub

    Private Sub btnHR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHR.Click
        mBatterActionType = Driver.BatterActionType.HomeRun
        mHitResult = "HR"
        mHitResultDone = True
    End Sub

    Private Sub btnROE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnROE.Click
        mHitResult = "ROE"
        mBatterActionType = Driver.BatterActionType.ROE
        mHitResultDone = True
    End Sub

    Private Sub btnFC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFC.Click
        mHitResult = "FC"
        mBatterActionType = Driver.BatterActionType.FC
        mHitResultDone = True
    End Sub

    ''' <summary>
    ''' Both writes finish before the waiting loop regains control after DoEvents, so the answer is
    ''' always in mBaseAction when the wait ends.
    ''' </summary>
    Private Sub BaseActionTracker1_BaseActionComplete(ByVal ba As StatManager.Scorebook.StatManagerScorebook.Driver.RunnerActionType) Handles BaseActionTracker1.BaseActionComplete
        mBaseActionDone = True
        mBaseAction = ba
    End Sub

    Private Sub BaseActionTracker1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BaseActionTracker1.Load

    End Sub

    Private Sub HitPlacementControl1_Load_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HitPlacementControl1.Load

    End Sub

    ''' <summary>
    ''' The Out button starts the RecordOut wizard.
    ''' </summary>
    Private Sub KryptonButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton7.Click
        RecordOut()
    End Sub

    ''' <summary>
    ''' Supplies the out's scoring text as mHitResult and its action as mBatterActionType, then ends
    ''' the fielding wait.
    ''' </summary>
    Private Sub FieldingRecorder1_FieldRecorderComplete(ByVal fieldingString As String, ByVal fielderList As System.Collections.Generic.Queue(Of Integer), ByVal action As StatManager.Scorebook.StatManagerScorebook.Driver.BatterActionType) Handles FieldingRecorder1.FieldRecorderComplete
        mFieldingRecorderDone = True
        mHitResult = fieldingString
        mBatterActionType = action
    End Sub

    Private Sub FieldingRecorder1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FieldingRecorder1.Load

    End Sub

    ''' <summary>
    ''' Opens the non-hit on-base wizard; the HBP and dropped-third-strike buttons end its wait.
    ''' </summary>
    Private Sub btnNonHit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNonHit.Click
        OnBase()
    End Sub

    Private Sub btnHBP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHBP.Click
        mHitResult = "HBP"
        mBatterActionType = Driver.BatterActionType.HBP
        mOnBaseDone = True
    End Sub

    ''' <summary>
    ''' A dropped third strike is scored as K, yet OnBase still puts the batter on first.
    ''' </summary>
    Private Sub btnDropped3Strike_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDropped3Strike.Click
        mHitResult = "K"
        mBatterActionType = Driver.BatterActionType.Dropped3rdStrike
        mOnBaseDone = True
    End Sub

    Private Sub lblBatter_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles lblBatter.Paint

    End Sub

    ''' <summary>
    ''' Shows the home starting lineup in the lineup grid and also keeps the lineup data in
    ''' mLineupData.
    ''' </summary>
    Private Sub btnHomeTeamLineup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHomeTeamLineup.Click
        Dim lineup As LineupData = mDriver.GetLineupData
        mLineupData = lineup

        Me.GameLineupData1.SetData(lineup.HomeStartingLineup)
    End Sub

    Private Sub btnSubstitute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubstitute.Click
        Me.ShowLineupScreen()

    End Sub

    Private Sub KryptonPanel3_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles KryptonPanel3.Paint

    End Sub

    ''' <summary>
    ''' Same as the home button, but shows the visitor starting lineup.
    ''' </summary>
    Private Sub btnVisitorLineup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVisitorLineup.Click
        Dim lineup As LineupData = mDriver.GetLineupData
        mLineupData = lineup

        Me.GameLineupData1.SetData(lineup.VisitorStartingLineup)
    End Sub


    ''' <summary>
    ''' Always opens on the home starting lineup, including when called again after a substitution
    ''' or position change to redraw.
    ''' </summary>
    Private Sub ShowLineupScreen()
        Me.pnlLineup.Dock = DockStyle.Fill
        ShowPanel(pnlLineup)

        Me.GameLineupData1.SetData(mDriver.GetLineupData().HomeStartingLineup)
    End Sub

    Private Sub GameLineupData1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GameLineupData1.Load

    End Sub

    Private Sub GameLineupData1_PlayerChosen(ByVal p As StatManager.Scorebook.StatManagerScorebook.Player) Handles GameLineupData1.PlayerChosen
        ChoosePlayer(p)
    End Sub

    ''' <summary>
    ''' Fills the player detail panel, rebuilds the substitute menu for the chosen player, and keeps
    ''' him in mCurrentLineupPlayer for the menu handlers.
    ''' </summary>
    Private Sub ChoosePlayer(ByVal p As StatManager.Scorebook.StatManagerScorebook.Player)
        Me.lblPlayerName.Text = p.PlayerName
        ' Example: number 12 gives "#12" followed by five spaces and the position text; an empty
        ' number gives only the position.
        Me.lblPosition.Text = IIf(String.IsNullOrEmpty(p.Number), "", "#" & p.Number & "     ") & Driver.HelperPositionNumberToString(p.CurrentPosition)

        mCurrentLineupPlayer = p

        Me.pnlLineupPlayer.Visible = True

        Me.cmSubstituteList.Items.Clear()

        ' All substitute entries go under one nested items group, which stays empty for a player
        ' not on the home roster.
        Dim ni As New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems
        Me.cmSubstituteList.Items.Add(ni)

        Dim bOurPlayer As Boolean = False

        ' Membership is tested by reference with Is, so p must be the same Player object held in
        ' the home roster.
        For Each hp As Player In mDriver.Game.HomeTeam.Roster
            If hp Is p Then bOurPlayer = True
        Next

        If bOurPlayer Then
            For Each hp As Player In mDriver.Game.HomeTeam.Roster
                ' Every other home roster player is offered as a substitute, with the Player kept
                ' in Tag for cmiSubPlayer_Click.
                If Not hp Is p Then

                    Dim x As New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
                    x.Tag = hp
                    x.Text = hp.PlayerName & " " & IIf(hp.CurrentPosition = Nothing, " ", "  " & Driver.HelperPositionNumberToString(CStr(hp.CurrentPosition) & " "))

                    AddHandler x.Click, AddressOf cmiSubPlayer_Click
                    ni.Items.Add(x)
                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' Passes the Player from the clicked item's Tag and mCurrentLineupPlayer to SubPlayer, then
    ''' redraws the lineup and reselects the same player so the menu matches the new lineup.
    ''' </summary>
    Private Sub cmiSubPlayer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim cmi As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem

        cmi = CType(sender, ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem)

        mDriver.SubPlayer(CType(cmi.Tag, Player), mCurrentLineupPlayer)

        ShowLineupScreen()
        ChoosePlayer(mCurrentLineupPlayer)


    End Sub

    Private mLineupData As LineupData
    Private mCurrentLineupPlayer As Player
    Private Sub cmiPosition_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmiPositions_1B.Click, cmiPositions_2B.Click, cmiPositions_3B.Click, cmiPositions_C.Click, cmiPositions_CF.Click, cmiPositions_DH.Click, cmiPositions_LF.Click, cmiPositions_P.Click, cmiPositions_RF.Click, cmiPositions_SS.Click
        ' The clicked item's caption is converted to a position number, so these captions must be
        ' strings HelperPositionStringToNumber accepts; the lineup and player panel are then
        ' redrawn.
        mDriver.ChangePosition(mCurrentLineupPlayer, Driver.HelperPositionStringToNumber(CType(sender, ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem).Text))

        ShowLineupScreen()
        ChoosePlayer(mCurrentLineupPlayer)
    End Sub

    Private Sub cmSubstituteList_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmSubstituteList.Opening

    End Sub
End Class
