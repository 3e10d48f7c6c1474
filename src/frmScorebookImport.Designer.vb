<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmScorebookImport
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmScorebookImport))
        Me.btnOpenFile = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.KryptonButton1 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.cmbGames = New System.Windows.Forms.ComboBox()
        Me.KryptonGroupBox1 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.btnSubstitute = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonPanel1 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.KryptonGroupBox2 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.lblVisitorRoster = New ComponentFactory.Krypton.Toolkit.KryptonWrapLabel()
        Me.KryptonGroupBox3 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.lblHomeRoster = New ComponentFactory.Krypton.Toolkit.KryptonWrapLabel()
        Me.KryptonLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblBalls = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel3 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblStrikes = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblOuts = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel4 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblInning = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel5 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblPitcher = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblBatter = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblOnFirst = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblOnSecond = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblOnThird = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonButton2 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonButton3 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonButton4 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonLabel10 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblPitchCount = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lstActions = New System.Windows.Forms.ListBox()
        Me.KryptonLabel17 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel18 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblBallsThrown = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblStrikesThrown = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonButton7 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonButton8 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.pnlAtBat = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.btnNonHit = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.KryptonPanel2 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.KryptonPanel3 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.pnlLineup = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.KryptonPanel7 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.pnlLineupPlayer = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.btnSubstitutePlayer = New ComponentFactory.Krypton.Toolkit.KryptonDropButton()
        Me.cmSubstituteList = New ComponentFactory.Krypton.Toolkit.KryptonContextMenu()
        Me.KryptonContextMenuItems5 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems()
        Me.lblPosition = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.btnChangePosition = New ComponentFactory.Krypton.Toolkit.KryptonDropButton()
        Me.cmChangePosition = New ComponentFactory.Krypton.Toolkit.KryptonContextMenu()
        Me.KryptonContextMenuItems2 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems()
        Me.cmiPositions_P = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.cmiPositions_C = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.cmiPositions_1B = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.cmiPositions_2B = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.cmiPositions_3B = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.cmiPositions_SS = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.cmiPositions_LF = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.cmiPositions_CF = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.cmiPositions_RF = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.cmiPositions_DH = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.lblPlayerName = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.GameLineupData1 = New StatManager.GameLineupData()
        Me.KryptonPanel6 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.btnHomeTeamLineup = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnVisitorLineup = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.pnlOnBase = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.btnDropped3Strike = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnHBP = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.pnlFieldingRecorder = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.FieldingRecorder1 = New StatManager.FieldingRecorder()
        Me.pnlRunnerAction = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.KryptonLabel20 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.BaseActionTracker1 = New StatManager.BaseActionTracker()
        Me.pnlHitResult = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.btnFC = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnROE = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnHR = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btn3B = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btn2B = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btn1B = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.pnlHitLocation = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.HitPlacementControl1 = New StatManager.HitPlacementControl()
        Me.KryptonPanel5 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.btnHitPlacementGrounder = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.KryptonLabel19 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.btnHitPlacementFly = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnHitPlacementLineDrive = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.KryptonPanel4 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.HitPlacementType = New ComponentFactory.Krypton.Toolkit.KryptonCheckSet(Me.components)
        Me.csHitType = New ComponentFactory.Krypton.Toolkit.KryptonCheckSet(Me.components)
        Me.csOnBase = New ComponentFactory.Krypton.Toolkit.KryptonCheckSet(Me.components)
        Me.csLineup = New ComponentFactory.Krypton.Toolkit.KryptonCheckSet(Me.components)
        Me.KryptonContextMenuItems1 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems()
        Me.KryptonContextMenuItem1 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.KryptonContextMenuItem12 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.KryptonContextMenuItem13 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.PlayerBindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.PlayerBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.LineupPlayerBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.KryptonContextMenuItem2 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.KryptonContextMenuItems4 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems()
        CType(Me.KryptonGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox1.Panel.SuspendLayout()
        Me.KryptonGroupBox1.SuspendLayout()
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel1.SuspendLayout()
        CType(Me.KryptonGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox2.Panel.SuspendLayout()
        Me.KryptonGroupBox2.SuspendLayout()
        CType(Me.KryptonGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox3.Panel.SuspendLayout()
        Me.KryptonGroupBox3.SuspendLayout()
        CType(Me.pnlAtBat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlAtBat.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.KryptonPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel2.SuspendLayout()
        CType(Me.KryptonPanel3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel3.SuspendLayout()
        CType(Me.pnlLineup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlLineup.SuspendLayout()
        CType(Me.KryptonPanel7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel7.SuspendLayout()
        CType(Me.pnlLineupPlayer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlLineupPlayer.SuspendLayout()
        CType(Me.KryptonPanel6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel6.SuspendLayout()
        CType(Me.pnlOnBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlOnBase.SuspendLayout()
        CType(Me.pnlFieldingRecorder, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlFieldingRecorder.SuspendLayout()
        CType(Me.pnlRunnerAction, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlRunnerAction.SuspendLayout()
        CType(Me.pnlHitResult, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlHitResult.SuspendLayout()
        CType(Me.pnlHitLocation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlHitLocation.SuspendLayout()
        CType(Me.KryptonPanel5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel5.SuspendLayout()
        CType(Me.KryptonPanel4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel4.SuspendLayout()
        CType(Me.HitPlacementType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.csHitType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.csOnBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.csLineup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PlayerBindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PlayerBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LineupPlayerBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnOpenFile
        '
        Me.btnOpenFile.Location = New System.Drawing.Point(12, 3)
        Me.btnOpenFile.Name = "btnOpenFile"
        Me.btnOpenFile.Size = New System.Drawing.Size(158, 26)
        Me.btnOpenFile.TabIndex = 0
        Me.btnOpenFile.Values.Text = "Open 6-4-3 File"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'KryptonButton1
        '
        Me.KryptonButton1.Location = New System.Drawing.Point(303, 3)
        Me.KryptonButton1.Name = "KryptonButton1"
        Me.KryptonButton1.Size = New System.Drawing.Size(105, 26)
        Me.KryptonButton1.TabIndex = 1
        Me.KryptonButton1.Values.Text = "Import from DB"
        '
        'cmbGames
        '
        Me.cmbGames.FormattingEnabled = True
        Me.cmbGames.Location = New System.Drawing.Point(207, 8)
        Me.cmbGames.Name = "cmbGames"
        Me.cmbGames.Size = New System.Drawing.Size(90, 21)
        Me.cmbGames.TabIndex = 2
        '
        'KryptonGroupBox1
        '
        Me.KryptonGroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.KryptonGroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.KryptonGroupBox1.Name = "KryptonGroupBox1"
        '
        'KryptonGroupBox1.Panel
        '
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.btnSubstitute)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.btnOpenFile)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.KryptonButton1)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.cmbGames)
        Me.KryptonGroupBox1.Size = New System.Drawing.Size(998, 63)
        Me.KryptonGroupBox1.TabIndex = 3
        Me.KryptonGroupBox1.Text = "Open"
        Me.KryptonGroupBox1.Values.Heading = "Open"
        '
        'btnSubstitute
        '
        Me.btnSubstitute.Location = New System.Drawing.Point(453, 3)
        Me.btnSubstitute.Name = "btnSubstitute"
        Me.btnSubstitute.Size = New System.Drawing.Size(105, 26)
        Me.btnSubstitute.TabIndex = 3
        Me.btnSubstitute.Values.Text = "Substitute"
        '
        'KryptonPanel1
        '
        Me.KryptonPanel1.Controls.Add(Me.KryptonGroupBox2)
        Me.KryptonPanel1.Controls.Add(Me.KryptonGroupBox3)
        Me.KryptonPanel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.KryptonPanel1.Location = New System.Drawing.Point(0, 63)
        Me.KryptonPanel1.Name = "KryptonPanel1"
        Me.KryptonPanel1.Size = New System.Drawing.Size(192, 448)
        Me.KryptonPanel1.TabIndex = 4
        '
        'KryptonGroupBox2
        '
        Me.KryptonGroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonGroupBox2.Location = New System.Drawing.Point(0, 158)
        Me.KryptonGroupBox2.Name = "KryptonGroupBox2"
        '
        'KryptonGroupBox2.Panel
        '
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.lblVisitorRoster)
        Me.KryptonGroupBox2.Size = New System.Drawing.Size(192, 290)
        Me.KryptonGroupBox2.TabIndex = 5
        Me.KryptonGroupBox2.Text = "Visitor Team"
        Me.KryptonGroupBox2.Values.Heading = "Visitor Team"
        '
        'lblVisitorRoster
        '
        Me.lblVisitorRoster.AutoSize = False
        Me.lblVisitorRoster.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblVisitorRoster.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblVisitorRoster.ForeColor = System.Drawing.Color.FromArgb(CType(CType(56, Byte), Integer), CType(CType(63, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.lblVisitorRoster.Location = New System.Drawing.Point(0, 0)
        Me.lblVisitorRoster.Name = "lblVisitorRoster"
        Me.lblVisitorRoster.Size = New System.Drawing.Size(188, 269)
        Me.lblVisitorRoster.Text = "KryptonWrapLabel2"
        '
        'KryptonGroupBox3
        '
        Me.KryptonGroupBox3.Dock = System.Windows.Forms.DockStyle.Top
        Me.KryptonGroupBox3.Location = New System.Drawing.Point(0, 0)
        Me.KryptonGroupBox3.Name = "KryptonGroupBox3"
        '
        'KryptonGroupBox3.Panel
        '
        Me.KryptonGroupBox3.Panel.Controls.Add(Me.lblHomeRoster)
        Me.KryptonGroupBox3.Size = New System.Drawing.Size(192, 158)
        Me.KryptonGroupBox3.TabIndex = 6
        Me.KryptonGroupBox3.Text = "Home Team"
        Me.KryptonGroupBox3.Values.Heading = "Home Team"
        '
        'lblHomeRoster
        '
        Me.lblHomeRoster.AutoSize = False
        Me.lblHomeRoster.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblHomeRoster.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblHomeRoster.ForeColor = System.Drawing.Color.FromArgb(CType(CType(56, Byte), Integer), CType(CType(63, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.lblHomeRoster.Location = New System.Drawing.Point(0, 0)
        Me.lblHomeRoster.Name = "lblHomeRoster"
        Me.lblHomeRoster.Size = New System.Drawing.Size(188, 137)
        Me.lblHomeRoster.Text = "KryptonWrapLabel1"
        '
        'KryptonLabel1
        '
        Me.KryptonLabel1.Location = New System.Drawing.Point(3, 3)
        Me.KryptonLabel1.Name = "KryptonLabel1"
        Me.KryptonLabel1.Size = New System.Drawing.Size(38, 20)
        Me.KryptonLabel1.TabIndex = 5
        Me.KryptonLabel1.Values.Text = "Balls:"
        '
        'lblBalls
        '
        Me.lblBalls.Location = New System.Drawing.Point(47, 3)
        Me.lblBalls.Name = "lblBalls"
        Me.lblBalls.Size = New System.Drawing.Size(17, 20)
        Me.lblBalls.TabIndex = 6
        Me.lblBalls.Values.Text = "0"
        '
        'KryptonLabel2
        '
        Me.KryptonLabel2.Location = New System.Drawing.Point(84, 3)
        Me.KryptonLabel2.Name = "KryptonLabel2"
        Me.KryptonLabel2.Size = New System.Drawing.Size(49, 20)
        Me.KryptonLabel2.TabIndex = 7
        Me.KryptonLabel2.Values.Text = "Strikes:"
        '
        'KryptonLabel3
        '
        Me.KryptonLabel3.Location = New System.Drawing.Point(177, 3)
        Me.KryptonLabel3.Name = "KryptonLabel3"
        Me.KryptonLabel3.Size = New System.Drawing.Size(39, 20)
        Me.KryptonLabel3.TabIndex = 8
        Me.KryptonLabel3.Values.Text = "Outs:"
        '
        'lblStrikes
        '
        Me.lblStrikes.Location = New System.Drawing.Point(139, 3)
        Me.lblStrikes.Name = "lblStrikes"
        Me.lblStrikes.Size = New System.Drawing.Size(17, 20)
        Me.lblStrikes.TabIndex = 9
        Me.lblStrikes.Values.Text = "0"
        '
        'lblOuts
        '
        Me.lblOuts.Location = New System.Drawing.Point(222, 3)
        Me.lblOuts.Name = "lblOuts"
        Me.lblOuts.Size = New System.Drawing.Size(17, 20)
        Me.lblOuts.TabIndex = 10
        Me.lblOuts.Values.Text = "0"
        '
        'KryptonLabel4
        '
        Me.KryptonLabel4.Location = New System.Drawing.Point(259, 3)
        Me.KryptonLabel4.Name = "KryptonLabel4"
        Me.KryptonLabel4.Size = New System.Drawing.Size(48, 20)
        Me.KryptonLabel4.TabIndex = 11
        Me.KryptonLabel4.Values.Text = "Inning:"
        '
        'lblInning
        '
        Me.lblInning.Location = New System.Drawing.Point(313, 3)
        Me.lblInning.Name = "lblInning"
        Me.lblInning.Size = New System.Drawing.Size(42, 20)
        Me.lblInning.TabIndex = 12
        Me.lblInning.Values.Text = "Top 1"
        '
        'KryptonLabel5
        '
        Me.KryptonLabel5.Location = New System.Drawing.Point(3, 3)
        Me.KryptonLabel5.Name = "KryptonLabel5"
        Me.KryptonLabel5.Size = New System.Drawing.Size(51, 20)
        Me.KryptonLabel5.TabIndex = 13
        Me.KryptonLabel5.Values.Text = "Pitcher:"
        '
        'lblPitcher
        '
        Me.lblPitcher.Location = New System.Drawing.Point(52, 3)
        Me.lblPitcher.Name = "lblPitcher"
        Me.lblPitcher.Size = New System.Drawing.Size(78, 20)
        Me.lblPitcher.TabIndex = 18
        Me.lblPitcher.Values.Text = "<               >"
        '
        'lblBatter
        '
        Me.lblBatter.AutoSize = False
        Me.lblBatter.Location = New System.Drawing.Point(93, 225)
        Me.lblBatter.Name = "lblBatter"
        Me.lblBatter.Size = New System.Drawing.Size(126, 35)
        Me.lblBatter.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblBatter.TabIndex = 19
        Me.lblBatter.Values.Text = ""
        '
        'lblOnFirst
        '
        Me.lblOnFirst.AutoSize = False
        Me.lblOnFirst.Location = New System.Drawing.Point(178, 121)
        Me.lblOnFirst.Name = "lblOnFirst"
        Me.lblOnFirst.Size = New System.Drawing.Size(126, 35)
        Me.lblOnFirst.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.lblOnFirst.TabIndex = 20
        Me.lblOnFirst.Values.Text = ""
        '
        'lblOnSecond
        '
        Me.lblOnSecond.AutoSize = False
        Me.lblOnSecond.Location = New System.Drawing.Point(93, 36)
        Me.lblOnSecond.Name = "lblOnSecond"
        Me.lblOnSecond.Size = New System.Drawing.Size(126, 35)
        Me.lblOnSecond.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblOnSecond.TabIndex = 21
        Me.lblOnSecond.Values.Text = ""
        '
        'lblOnThird
        '
        Me.lblOnThird.AutoSize = False
        Me.lblOnThird.Location = New System.Drawing.Point(7, 131)
        Me.lblOnThird.Name = "lblOnThird"
        Me.lblOnThird.Size = New System.Drawing.Size(126, 35)
        Me.lblOnThird.TabIndex = 22
        Me.lblOnThird.Values.Text = ""
        '
        'KryptonButton2
        '
        Me.KryptonButton2.Location = New System.Drawing.Point(317, -1)
        Me.KryptonButton2.Name = "KryptonButton2"
        Me.KryptonButton2.Size = New System.Drawing.Size(110, 27)
        Me.KryptonButton2.TabIndex = 23
        Me.KryptonButton2.Values.Text = "Ball"
        '
        'KryptonButton3
        '
        Me.KryptonButton3.Location = New System.Drawing.Point(316, 32)
        Me.KryptonButton3.Name = "KryptonButton3"
        Me.KryptonButton3.Size = New System.Drawing.Size(110, 27)
        Me.KryptonButton3.TabIndex = 24
        Me.KryptonButton3.Values.Text = "Strike"
        '
        'KryptonButton4
        '
        Me.KryptonButton4.Location = New System.Drawing.Point(317, 65)
        Me.KryptonButton4.Name = "KryptonButton4"
        Me.KryptonButton4.Size = New System.Drawing.Size(110, 27)
        Me.KryptonButton4.TabIndex = 25
        Me.KryptonButton4.Values.Text = "Foul"
        '
        'KryptonLabel10
        '
        Me.KryptonLabel10.Location = New System.Drawing.Point(126, 3)
        Me.KryptonLabel10.Name = "KryptonLabel10"
        Me.KryptonLabel10.Size = New System.Drawing.Size(76, 20)
        Me.KryptonLabel10.TabIndex = 26
        Me.KryptonLabel10.Values.Text = "Pitch Count:"
        '
        'lblPitchCount
        '
        Me.lblPitchCount.AutoSize = False
        Me.lblPitchCount.Location = New System.Drawing.Point(196, 3)
        Me.lblPitchCount.Name = "lblPitchCount"
        Me.lblPitchCount.Size = New System.Drawing.Size(47, 20)
        Me.lblPitchCount.TabIndex = 27
        Me.lblPitchCount.Values.Text = "0"
        '
        'lstActions
        '
        Me.lstActions.FormattingEnabled = True
        Me.lstActions.Location = New System.Drawing.Point(837, 66)
        Me.lstActions.Name = "lstActions"
        Me.lstActions.Size = New System.Drawing.Size(161, 407)
        Me.lstActions.TabIndex = 29
        '
        'KryptonLabel17
        '
        Me.KryptonLabel17.Location = New System.Drawing.Point(222, 3)
        Me.KryptonLabel17.Name = "KryptonLabel17"
        Me.KryptonLabel17.Size = New System.Drawing.Size(38, 20)
        Me.KryptonLabel17.TabIndex = 31
        Me.KryptonLabel17.Values.Text = "Balls:"
        '
        'KryptonLabel18
        '
        Me.KryptonLabel18.Location = New System.Drawing.Point(275, 3)
        Me.KryptonLabel18.Name = "KryptonLabel18"
        Me.KryptonLabel18.Size = New System.Drawing.Size(49, 20)
        Me.KryptonLabel18.TabIndex = 32
        Me.KryptonLabel18.Values.Text = "Strikes:"
        '
        'lblBallsThrown
        '
        Me.lblBallsThrown.AutoSize = False
        Me.lblBallsThrown.Location = New System.Drawing.Point(259, 3)
        Me.lblBallsThrown.Name = "lblBallsThrown"
        Me.lblBallsThrown.Size = New System.Drawing.Size(48, 17)
        Me.lblBallsThrown.TabIndex = 33
        Me.lblBallsThrown.Values.Text = "0"
        '
        'lblStrikesThrown
        '
        Me.lblStrikesThrown.AutoSize = False
        Me.lblStrikesThrown.Location = New System.Drawing.Point(324, 3)
        Me.lblStrikesThrown.Name = "lblStrikesThrown"
        Me.lblStrikesThrown.Size = New System.Drawing.Size(48, 17)
        Me.lblStrikesThrown.TabIndex = 34
        Me.lblStrikesThrown.Values.Text = "0"
        '
        'KryptonButton7
        '
        Me.KryptonButton7.Location = New System.Drawing.Point(317, 139)
        Me.KryptonButton7.Name = "KryptonButton7"
        Me.KryptonButton7.Size = New System.Drawing.Size(110, 27)
        Me.KryptonButton7.TabIndex = 35
        Me.KryptonButton7.Values.Text = "Out"
        '
        'KryptonButton8
        '
        Me.KryptonButton8.Location = New System.Drawing.Point(317, 106)
        Me.KryptonButton8.Name = "KryptonButton8"
        Me.KryptonButton8.Size = New System.Drawing.Size(110, 27)
        Me.KryptonButton8.TabIndex = 36
        Me.KryptonButton8.Values.Text = "Hit"
        '
        'pnlAtBat
        '
        Me.pnlAtBat.Controls.Add(Me.btnNonHit)
        Me.pnlAtBat.Controls.Add(Me.KryptonButton2)
        Me.pnlAtBat.Controls.Add(Me.KryptonButton8)
        Me.pnlAtBat.Controls.Add(Me.KryptonButton3)
        Me.pnlAtBat.Controls.Add(Me.KryptonButton7)
        Me.pnlAtBat.Controls.Add(Me.KryptonButton4)
        Me.pnlAtBat.Controls.Add(Me.Panel1)
        Me.pnlAtBat.Location = New System.Drawing.Point(13, 64)
        Me.pnlAtBat.Name = "pnlAtBat"
        Me.pnlAtBat.Size = New System.Drawing.Size(50, 49)
        Me.pnlAtBat.TabIndex = 37
        '
        'btnNonHit
        '
        Me.btnNonHit.Location = New System.Drawing.Point(317, 172)
        Me.btnNonHit.Name = "btnNonHit"
        Me.btnNonHit.Size = New System.Drawing.Size(110, 27)
        Me.btnNonHit.TabIndex = 37
        Me.btnNonHit.Values.Text = "On Base"
        '
        'Panel1
        '
        Me.Panel1.BackgroundImage = My.Resources.Resources.infield_only
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.Controls.Add(Me.lblOnSecond)
        Me.Panel1.Controls.Add(Me.lblOnFirst)
        Me.Panel1.Controls.Add(Me.lblOnThird)
        Me.Panel1.Controls.Add(Me.lblBatter)
        Me.Panel1.Location = New System.Drawing.Point(3, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(307, 282)
        Me.Panel1.TabIndex = 38
        '
        'KryptonPanel2
        '
        Me.KryptonPanel2.Controls.Add(Me.KryptonLabel1)
        Me.KryptonPanel2.Controls.Add(Me.lblBalls)
        Me.KryptonPanel2.Controls.Add(Me.KryptonLabel2)
        Me.KryptonPanel2.Controls.Add(Me.KryptonLabel3)
        Me.KryptonPanel2.Controls.Add(Me.lblStrikes)
        Me.KryptonPanel2.Controls.Add(Me.lblOuts)
        Me.KryptonPanel2.Controls.Add(Me.KryptonLabel4)
        Me.KryptonPanel2.Controls.Add(Me.lblInning)
        Me.KryptonPanel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.KryptonPanel2.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanel2.Name = "KryptonPanel2"
        Me.KryptonPanel2.Size = New System.Drawing.Size(635, 29)
        Me.KryptonPanel2.TabIndex = 38
        '
        'KryptonPanel3
        '
        Me.KryptonPanel3.Controls.Add(Me.pnlLineup)
        Me.KryptonPanel3.Controls.Add(Me.pnlOnBase)
        Me.KryptonPanel3.Controls.Add(Me.pnlAtBat)
        Me.KryptonPanel3.Controls.Add(Me.pnlFieldingRecorder)
        Me.KryptonPanel3.Controls.Add(Me.pnlRunnerAction)
        Me.KryptonPanel3.Controls.Add(Me.pnlHitResult)
        Me.KryptonPanel3.Controls.Add(Me.pnlHitLocation)
        Me.KryptonPanel3.Controls.Add(Me.KryptonPanel4)
        Me.KryptonPanel3.Controls.Add(Me.KryptonPanel2)
        Me.KryptonPanel3.Location = New System.Drawing.Point(196, 63)
        Me.KryptonPanel3.Name = "KryptonPanel3"
        Me.KryptonPanel3.Size = New System.Drawing.Size(635, 439)
        Me.KryptonPanel3.TabIndex = 39
        '
        'pnlLineup
        '
        Me.pnlLineup.Controls.Add(Me.KryptonPanel7)
        Me.pnlLineup.Controls.Add(Me.KryptonPanel6)
        Me.pnlLineup.Location = New System.Drawing.Point(16, 67)
        Me.pnlLineup.Name = "pnlLineup"
        Me.pnlLineup.Size = New System.Drawing.Size(595, 355)
        Me.pnlLineup.TabIndex = 47
        '
        'KryptonPanel7
        '
        Me.KryptonPanel7.Controls.Add(Me.pnlLineupPlayer)
        Me.KryptonPanel7.Controls.Add(Me.GameLineupData1)
        Me.KryptonPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanel7.Location = New System.Drawing.Point(0, 37)
        Me.KryptonPanel7.Name = "KryptonPanel7"
        Me.KryptonPanel7.Size = New System.Drawing.Size(595, 318)
        Me.KryptonPanel7.TabIndex = 5
        '
        'pnlLineupPlayer
        '
        Me.pnlLineupPlayer.Controls.Add(Me.btnSubstitutePlayer)
        Me.pnlLineupPlayer.Controls.Add(Me.lblPosition)
        Me.pnlLineupPlayer.Controls.Add(Me.btnChangePosition)
        Me.pnlLineupPlayer.Controls.Add(Me.lblPlayerName)
        Me.pnlLineupPlayer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlLineupPlayer.Location = New System.Drawing.Point(227, 0)
        Me.pnlLineupPlayer.Name = "pnlLineupPlayer"
        Me.pnlLineupPlayer.Size = New System.Drawing.Size(368, 318)
        Me.pnlLineupPlayer.TabIndex = 1
        Me.pnlLineupPlayer.Visible = False
        '
        'btnSubstitutePlayer
        '
        Me.btnSubstitutePlayer.KryptonContextMenu = Me.cmSubstituteList
        Me.btnSubstitutePlayer.Location = New System.Drawing.Point(237, 51)
        Me.btnSubstitutePlayer.Name = "btnSubstitutePlayer"
        Me.btnSubstitutePlayer.Size = New System.Drawing.Size(119, 42)
        Me.btnSubstitutePlayer.Splitter = False
        Me.btnSubstitutePlayer.TabIndex = 4
        Me.btnSubstitutePlayer.Values.Text = "Substitute"
        '
        'cmSubstituteList
        '
        Me.cmSubstituteList.Items.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItemBase() {Me.KryptonContextMenuItems5})
        '
        'lblPosition
        '
        Me.lblPosition.AutoSize = False
        Me.lblPosition.Location = New System.Drawing.Point(6, 54)
        Me.lblPosition.Name = "lblPosition"
        Me.lblPosition.Size = New System.Drawing.Size(226, 32)
        Me.lblPosition.StateCommon.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPosition.TabIndex = 3
        Me.lblPosition.Values.Text = "Position"
        '
        'btnChangePosition
        '
        Me.btnChangePosition.KryptonContextMenu = Me.cmChangePosition
        Me.btnChangePosition.Location = New System.Drawing.Point(237, 102)
        Me.btnChangePosition.Name = "btnChangePosition"
        Me.btnChangePosition.Size = New System.Drawing.Size(119, 42)
        Me.btnChangePosition.Splitter = False
        Me.btnChangePosition.TabIndex = 1
        Me.btnChangePosition.Values.Text = "Change Position"
        '
        'cmChangePosition
        '
        Me.cmChangePosition.Items.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItemBase() {Me.KryptonContextMenuItems2})
        '
        'KryptonContextMenuItems2
        '
        Me.KryptonContextMenuItems2.Items.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItemBase() {Me.cmiPositions_P, Me.cmiPositions_C, Me.cmiPositions_1B, Me.cmiPositions_2B, Me.cmiPositions_3B, Me.cmiPositions_SS, Me.cmiPositions_LF, Me.cmiPositions_CF, Me.cmiPositions_RF, Me.cmiPositions_DH})
        '
        'cmiPositions_P
        '
        Me.cmiPositions_P.Text = "P"
        '
        'cmiPositions_C
        '
        Me.cmiPositions_C.Text = "C"
        '
        'cmiPositions_1B
        '
        Me.cmiPositions_1B.Text = "1B"
        '
        'cmiPositions_2B
        '
        Me.cmiPositions_2B.Text = "2B"
        '
        'cmiPositions_3B
        '
        Me.cmiPositions_3B.Text = "3B"
        '
        'cmiPositions_SS
        '
        Me.cmiPositions_SS.Text = "SS"
        '
        'cmiPositions_LF
        '
        Me.cmiPositions_LF.Text = "LF"
        '
        'cmiPositions_CF
        '
        Me.cmiPositions_CF.Text = "CF"
        '
        'cmiPositions_RF
        '
        Me.cmiPositions_RF.Text = "RF"
        '
        'cmiPositions_DH
        '
        Me.cmiPositions_DH.Text = "DH"
        '
        'lblPlayerName
        '
        Me.lblPlayerName.AutoSize = False
        Me.lblPlayerName.Location = New System.Drawing.Point(3, 6)
        Me.lblPlayerName.Name = "lblPlayerName"
        Me.lblPlayerName.Size = New System.Drawing.Size(362, 46)
        Me.lblPlayerName.StateCommon.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlayerName.TabIndex = 0
        Me.lblPlayerName.Values.Text = "Player Name"
        '
        'GameLineupData1
        '
        Me.GameLineupData1.AutoScroll = True
        Me.GameLineupData1.Dock = System.Windows.Forms.DockStyle.Left
        Me.GameLineupData1.Location = New System.Drawing.Point(0, 0)
        Me.GameLineupData1.Name = "GameLineupData1"
        Me.GameLineupData1.Size = New System.Drawing.Size(227, 318)
        Me.GameLineupData1.TabIndex = 0
        '
        'KryptonPanel6
        '
        Me.KryptonPanel6.Controls.Add(Me.btnHomeTeamLineup)
        Me.KryptonPanel6.Controls.Add(Me.btnVisitorLineup)
        Me.KryptonPanel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.KryptonPanel6.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanel6.Name = "KryptonPanel6"
        Me.KryptonPanel6.Size = New System.Drawing.Size(595, 37)
        Me.KryptonPanel6.TabIndex = 4
        '
        'btnHomeTeamLineup
        '
        Me.btnHomeTeamLineup.Checked = True
        Me.btnHomeTeamLineup.Location = New System.Drawing.Point(0, 0)
        Me.btnHomeTeamLineup.Name = "btnHomeTeamLineup"
        Me.btnHomeTeamLineup.Size = New System.Drawing.Size(148, 32)
        Me.btnHomeTeamLineup.TabIndex = 0
        Me.btnHomeTeamLineup.Values.Text = "Home"
        '
        'btnVisitorLineup
        '
        Me.btnVisitorLineup.Location = New System.Drawing.Point(148, 0)
        Me.btnVisitorLineup.Name = "btnVisitorLineup"
        Me.btnVisitorLineup.Size = New System.Drawing.Size(148, 32)
        Me.btnVisitorLineup.TabIndex = 1
        Me.btnVisitorLineup.Values.Text = "Visitor"
        '
        'pnlOnBase
        '
        Me.pnlOnBase.Controls.Add(Me.btnDropped3Strike)
        Me.pnlOnBase.Controls.Add(Me.btnHBP)
        Me.pnlOnBase.Location = New System.Drawing.Point(441, 267)
        Me.pnlOnBase.Name = "pnlOnBase"
        Me.pnlOnBase.Size = New System.Drawing.Size(71, 102)
        Me.pnlOnBase.TabIndex = 46
        '
        'btnDropped3Strike
        '
        Me.btnDropped3Strike.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDropped3Strike.Location = New System.Drawing.Point(10, 64)
        Me.btnDropped3Strike.Name = "btnDropped3Strike"
        Me.btnDropped3Strike.Size = New System.Drawing.Size(50, 35)
        Me.btnDropped3Strike.TabIndex = 1
        Me.btnDropped3Strike.Values.Text = "Dropped Third Strike"
        '
        'btnHBP
        '
        Me.btnHBP.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnHBP.Location = New System.Drawing.Point(10, 22)
        Me.btnHBP.Name = "btnHBP"
        Me.btnHBP.Size = New System.Drawing.Size(50, 35)
        Me.btnHBP.TabIndex = 0
        Me.btnHBP.Values.Text = "Hit By Pitch"
        '
        'pnlFieldingRecorder
        '
        Me.pnlFieldingRecorder.Controls.Add(Me.FieldingRecorder1)
        Me.pnlFieldingRecorder.Location = New System.Drawing.Point(437, 346)
        Me.pnlFieldingRecorder.Name = "pnlFieldingRecorder"
        Me.pnlFieldingRecorder.Size = New System.Drawing.Size(38, 43)
        Me.pnlFieldingRecorder.TabIndex = 45
        '
        'FieldingRecorder1
        '
        Me.FieldingRecorder1.BackColor = System.Drawing.SystemColors.Control
        Me.FieldingRecorder1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FieldingRecorder1.Location = New System.Drawing.Point(0, 0)
        Me.FieldingRecorder1.Name = "FieldingRecorder1"
        Me.FieldingRecorder1.Size = New System.Drawing.Size(38, 43)
        Me.FieldingRecorder1.TabIndex = 44
        '
        'pnlRunnerAction
        '
        Me.pnlRunnerAction.Controls.Add(Me.KryptonLabel20)
        Me.pnlRunnerAction.Controls.Add(Me.BaseActionTracker1)
        Me.pnlRunnerAction.Location = New System.Drawing.Point(394, 78)
        Me.pnlRunnerAction.Name = "pnlRunnerAction"
        Me.pnlRunnerAction.Size = New System.Drawing.Size(98, 161)
        Me.pnlRunnerAction.TabIndex = 43
        '
        'KryptonLabel20
        '
        Me.KryptonLabel20.Location = New System.Drawing.Point(3, 18)
        Me.KryptonLabel20.Name = "KryptonLabel20"
        Me.KryptonLabel20.Size = New System.Drawing.Size(194, 20)
        Me.KryptonLabel20.TabIndex = 1
        Me.KryptonLabel20.Values.Text = "What happened to player _______?"
        '
        'BaseActionTracker1
        '
        Me.BaseActionTracker1.BackgroundImage = CType(resources.GetObject("BaseActionTracker1.BackgroundImage"), System.Drawing.Image)
        Me.BaseActionTracker1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BaseActionTracker1.Location = New System.Drawing.Point(3, 43)
        Me.BaseActionTracker1.Name = "BaseActionTracker1"
        Me.BaseActionTracker1.Size = New System.Drawing.Size(340, 340)
        Me.BaseActionTracker1.TabIndex = 0
        '
        'pnlHitResult
        '
        Me.pnlHitResult.Controls.Add(Me.btnFC)
        Me.pnlHitResult.Controls.Add(Me.btnROE)
        Me.pnlHitResult.Controls.Add(Me.btnHR)
        Me.pnlHitResult.Controls.Add(Me.btn3B)
        Me.pnlHitResult.Controls.Add(Me.btn2B)
        Me.pnlHitResult.Controls.Add(Me.btn1B)
        Me.pnlHitResult.Location = New System.Drawing.Point(275, 312)
        Me.pnlHitResult.Name = "pnlHitResult"
        Me.pnlHitResult.Size = New System.Drawing.Size(77, 91)
        Me.pnlHitResult.TabIndex = 42
        '
        'btnFC
        '
        Me.btnFC.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFC.Location = New System.Drawing.Point(10, 228)
        Me.btnFC.Name = "btnFC"
        Me.btnFC.Size = New System.Drawing.Size(56, 35)
        Me.btnFC.TabIndex = 5
        Me.btnFC.Values.Text = "FC"
        '
        'btnROE
        '
        Me.btnROE.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnROE.Location = New System.Drawing.Point(10, 187)
        Me.btnROE.Name = "btnROE"
        Me.btnROE.Size = New System.Drawing.Size(56, 35)
        Me.btnROE.TabIndex = 4
        Me.btnROE.Values.Text = "ROE"
        '
        'btnHR
        '
        Me.btnHR.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnHR.Location = New System.Drawing.Point(10, 146)
        Me.btnHR.Name = "btnHR"
        Me.btnHR.Size = New System.Drawing.Size(56, 35)
        Me.btnHR.TabIndex = 3
        Me.btnHR.Values.Text = "HR"
        '
        'btn3B
        '
        Me.btn3B.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn3B.Location = New System.Drawing.Point(10, 105)
        Me.btn3B.Name = "btn3B"
        Me.btn3B.Size = New System.Drawing.Size(56, 35)
        Me.btn3B.TabIndex = 2
        Me.btn3B.Values.Text = "3B"
        '
        'btn2B
        '
        Me.btn2B.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn2B.Location = New System.Drawing.Point(10, 64)
        Me.btn2B.Name = "btn2B"
        Me.btn2B.Size = New System.Drawing.Size(56, 35)
        Me.btn2B.TabIndex = 1
        Me.btn2B.Values.Text = "2B"
        '
        'btn1B
        '
        Me.btn1B.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn1B.Location = New System.Drawing.Point(10, 22)
        Me.btn1B.Name = "btn1B"
        Me.btn1B.Size = New System.Drawing.Size(56, 35)
        Me.btn1B.TabIndex = 0
        Me.btn1B.Values.Text = "1B"
        '
        'pnlHitLocation
        '
        Me.pnlHitLocation.Controls.Add(Me.HitPlacementControl1)
        Me.pnlHitLocation.Controls.Add(Me.KryptonPanel5)
        Me.pnlHitLocation.Location = New System.Drawing.Point(139, 300)
        Me.pnlHitLocation.Name = "pnlHitLocation"
        Me.pnlHitLocation.Size = New System.Drawing.Size(75, 125)
        Me.pnlHitLocation.TabIndex = 41
        '
        'HitPlacementControl1
        '
        Me.HitPlacementControl1.BackColor = System.Drawing.Color.Transparent
        Me.HitPlacementControl1.BackgroundImage = CType(resources.GetObject("HitPlacementControl1.BackgroundImage"), System.Drawing.Image)
        Me.HitPlacementControl1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.HitPlacementControl1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HitPlacementControl1.DisplayType = StatManager.HitPlacementControl.HitPlacementDisplayType.ViewandAddOneOnly
        Me.HitPlacementControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HitPlacementControl1.Location = New System.Drawing.Point(0, 62)
        Me.HitPlacementControl1.Name = "HitPlacementControl1"
        Me.HitPlacementControl1.Size = New System.Drawing.Size(75, 63)
        Me.HitPlacementControl1.TabIndex = 47
        '
        'KryptonPanel5
        '
        Me.KryptonPanel5.Controls.Add(Me.btnHitPlacementGrounder)
        Me.KryptonPanel5.Controls.Add(Me.KryptonLabel19)
        Me.KryptonPanel5.Controls.Add(Me.btnHitPlacementFly)
        Me.KryptonPanel5.Controls.Add(Me.btnHitPlacementLineDrive)
        Me.KryptonPanel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.KryptonPanel5.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanel5.Name = "KryptonPanel5"
        Me.KryptonPanel5.Size = New System.Drawing.Size(75, 62)
        Me.KryptonPanel5.TabIndex = 48
        '
        'btnHitPlacementGrounder
        '
        Me.btnHitPlacementGrounder.Checked = True
        Me.btnHitPlacementGrounder.Location = New System.Drawing.Point(7, 25)
        Me.btnHitPlacementGrounder.Name = "btnHitPlacementGrounder"
        Me.btnHitPlacementGrounder.Size = New System.Drawing.Size(84, 34)
        Me.btnHitPlacementGrounder.TabIndex = 44
        Me.btnHitPlacementGrounder.Values.Text = "Grounder"
        '
        'KryptonLabel19
        '
        Me.KryptonLabel19.AutoSize = False
        Me.KryptonLabel19.Location = New System.Drawing.Point(3, 1)
        Me.KryptonLabel19.Name = "KryptonLabel19"
        Me.KryptonLabel19.Size = New System.Drawing.Size(370, 22)
        Me.KryptonLabel19.TabIndex = 0
        Me.KryptonLabel19.Values.Text = "HitLocation"
        '
        'btnHitPlacementFly
        '
        Me.btnHitPlacementFly.Location = New System.Drawing.Point(100, 25)
        Me.btnHitPlacementFly.Name = "btnHitPlacementFly"
        Me.btnHitPlacementFly.Size = New System.Drawing.Size(84, 34)
        Me.btnHitPlacementFly.TabIndex = 45
        Me.btnHitPlacementFly.Values.Text = "Fly"
        '
        'btnHitPlacementLineDrive
        '
        Me.btnHitPlacementLineDrive.Location = New System.Drawing.Point(190, 25)
        Me.btnHitPlacementLineDrive.Name = "btnHitPlacementLineDrive"
        Me.btnHitPlacementLineDrive.Size = New System.Drawing.Size(84, 34)
        Me.btnHitPlacementLineDrive.TabIndex = 46
        Me.btnHitPlacementLineDrive.Values.Text = "Line Drive"
        '
        'KryptonPanel4
        '
        Me.KryptonPanel4.Controls.Add(Me.KryptonLabel17)
        Me.KryptonPanel4.Controls.Add(Me.KryptonLabel5)
        Me.KryptonPanel4.Controls.Add(Me.lblStrikesThrown)
        Me.KryptonPanel4.Controls.Add(Me.lblPitcher)
        Me.KryptonPanel4.Controls.Add(Me.KryptonLabel18)
        Me.KryptonPanel4.Controls.Add(Me.KryptonLabel10)
        Me.KryptonPanel4.Controls.Add(Me.lblBallsThrown)
        Me.KryptonPanel4.Controls.Add(Me.lblPitchCount)
        Me.KryptonPanel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.KryptonPanel4.Location = New System.Drawing.Point(0, 29)
        Me.KryptonPanel4.Name = "KryptonPanel4"
        Me.KryptonPanel4.Size = New System.Drawing.Size(635, 29)
        Me.KryptonPanel4.TabIndex = 39
        '
        'HitPlacementType
        '
        Me.HitPlacementType.CheckButtons.Add(Me.btnHitPlacementGrounder)
        Me.HitPlacementType.CheckButtons.Add(Me.btnHitPlacementFly)
        Me.HitPlacementType.CheckButtons.Add(Me.btnHitPlacementLineDrive)
        Me.HitPlacementType.CheckedButton = Me.btnHitPlacementGrounder
        '
        'csHitType
        '
        Me.csHitType.CheckButtons.Add(Me.btn1B)
        Me.csHitType.CheckButtons.Add(Me.btn2B)
        Me.csHitType.CheckButtons.Add(Me.btn3B)
        Me.csHitType.CheckButtons.Add(Me.btnHR)
        Me.csHitType.CheckButtons.Add(Me.btnROE)
        Me.csHitType.CheckButtons.Add(Me.btnFC)
        '
        'csOnBase
        '
        Me.csOnBase.CheckButtons.Add(Me.btnDropped3Strike)
        Me.csOnBase.CheckButtons.Add(Me.btnHBP)
        '
        'csLineup
        '
        Me.csLineup.CheckButtons.Add(Me.btnHomeTeamLineup)
        Me.csLineup.CheckButtons.Add(Me.btnVisitorLineup)
        Me.csLineup.CheckedButton = Me.btnHomeTeamLineup
        '
        'KryptonContextMenuItems1
        '
        Me.KryptonContextMenuItems1.Items.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItemBase() {Me.KryptonContextMenuItem1})
        '
        'KryptonContextMenuItem1
        '
        Me.KryptonContextMenuItem1.Text = "Menu Item"
        '
        'KryptonContextMenuItem12
        '
        Me.KryptonContextMenuItem12.Text = "Menu Item"
        '
        'KryptonContextMenuItem13
        '
        Me.KryptonContextMenuItem13.Text = "Menu Item"
        '
        'PlayerBindingSource1
        '
        Me.PlayerBindingSource1.DataSource = GetType(StatManager.Scorebook.StatManagerScorebook.Player)
        '
        'PlayerBindingSource
        '
        Me.PlayerBindingSource.DataSource = GetType(StatManager.Scorebook.StatManagerScorebook.Player)
        '
        'LineupPlayerBindingSource
        '
        Me.LineupPlayerBindingSource.DataSource = GetType(StatManager.Scorebook.StatManagerScorebook.LineupPlayer)
        '
        'KryptonContextMenuItem2
        '
        Me.KryptonContextMenuItem2.Text = "Menu Item"
        '
        'frmScorebookImport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(998, 511)
        Me.Controls.Add(Me.KryptonPanel3)
        Me.Controls.Add(Me.lstActions)
        Me.Controls.Add(Me.KryptonPanel1)
        Me.Controls.Add(Me.KryptonGroupBox1)
        Me.Name = "frmScorebookImport"
        Me.Text = "Scorebook Import"
        Me.KryptonGroupBox1.Panel.ResumeLayout(False)
        CType(Me.KryptonGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox1.ResumeLayout(False)
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel1.ResumeLayout(False)
        Me.KryptonGroupBox2.Panel.ResumeLayout(False)
        CType(Me.KryptonGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox2.ResumeLayout(False)
        Me.KryptonGroupBox3.Panel.ResumeLayout(False)
        CType(Me.KryptonGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox3.ResumeLayout(False)
        CType(Me.pnlAtBat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlAtBat.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.KryptonPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel2.ResumeLayout(False)
        Me.KryptonPanel2.PerformLayout()
        CType(Me.KryptonPanel3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel3.ResumeLayout(False)
        CType(Me.pnlLineup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlLineup.ResumeLayout(False)
        CType(Me.KryptonPanel7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel7.ResumeLayout(False)
        CType(Me.pnlLineupPlayer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlLineupPlayer.ResumeLayout(False)
        CType(Me.KryptonPanel6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel6.ResumeLayout(False)
        CType(Me.pnlOnBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlOnBase.ResumeLayout(False)
        CType(Me.pnlFieldingRecorder, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlFieldingRecorder.ResumeLayout(False)
        CType(Me.pnlRunnerAction, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlRunnerAction.ResumeLayout(False)
        Me.pnlRunnerAction.PerformLayout()
        CType(Me.pnlHitResult, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlHitResult.ResumeLayout(False)
        CType(Me.pnlHitLocation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlHitLocation.ResumeLayout(False)
        CType(Me.KryptonPanel5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel5.ResumeLayout(False)
        CType(Me.KryptonPanel4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel4.ResumeLayout(False)
        Me.KryptonPanel4.PerformLayout()
        CType(Me.HitPlacementType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.csHitType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.csOnBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.csLineup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PlayerBindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PlayerBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LineupPlayerBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnOpenFile As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents KryptonButton1 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents cmbGames As System.Windows.Forms.ComboBox
    Friend WithEvents KryptonGroupBox1 As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents KryptonPanel1 As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents KryptonGroupBox2 As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents lblVisitorRoster As ComponentFactory.Krypton.Toolkit.KryptonWrapLabel
    Friend WithEvents KryptonGroupBox3 As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents lblHomeRoster As ComponentFactory.Krypton.Toolkit.KryptonWrapLabel
    Friend WithEvents KryptonLabel1 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblBalls As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel2 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel3 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblStrikes As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblOuts As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel4 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblInning As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel5 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblPitcher As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblBatter As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblOnFirst As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblOnSecond As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblOnThird As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonButton2 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonButton3 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonButton4 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonLabel10 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblPitchCount As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lstActions As System.Windows.Forms.ListBox
    Friend WithEvents KryptonLabel17 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel18 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblBallsThrown As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblStrikesThrown As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonButton7 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonButton8 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents pnlAtBat As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents KryptonPanel2 As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents KryptonPanel3 As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents KryptonLabel19 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonPanel4 As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents pnlHitLocation As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents btnHitPlacementLineDrive As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents btnHitPlacementFly As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents btnHitPlacementGrounder As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents csHitPlacementType As ComponentFactory.Krypton.Toolkit.KryptonCheckSet
    Friend WithEvents HitPlacementControl1 As StatManager.HitPlacementControl
    Friend WithEvents KryptonPanel5 As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents HitPlacementType As ComponentFactory.Krypton.Toolkit.KryptonCheckSet
    Friend WithEvents pnlHitResult As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents btn1B As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents btnFC As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents btnROE As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents btnHR As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents btn3B As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents btn2B As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents csHitType As ComponentFactory.Krypton.Toolkit.KryptonCheckSet
    Friend WithEvents pnlRunnerAction As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents BaseActionTracker1 As StatManager.BaseActionTracker
    Friend WithEvents KryptonLabel20 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents FieldingRecorder1 As StatManager.FieldingRecorder
    Friend WithEvents pnlFieldingRecorder As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents btnNonHit As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents pnlOnBase As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents btnDropped3Strike As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents btnHBP As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents csOnBase As ComponentFactory.Krypton.Toolkit.KryptonCheckSet
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnSubstitute As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents pnlLineup As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents btnHomeTeamLineup As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents btnVisitorLineup As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents csLineup As ComponentFactory.Krypton.Toolkit.KryptonCheckSet
    Friend WithEvents KryptonPanel7 As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents KryptonPanel6 As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents PlayerBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents PlayerBindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents LineupPlayerBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents GameLineupData1 As StatManager.GameLineupData
    Friend WithEvents pnlLineupPlayer As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents lblPosition As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents btnChangePosition As ComponentFactory.Krypton.Toolkit.KryptonDropButton
    Friend WithEvents lblPlayerName As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents cmChangePosition As ComponentFactory.Krypton.Toolkit.KryptonContextMenu
    Friend WithEvents KryptonContextMenuItems2 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems
    Friend WithEvents cmiPositions_P As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents cmiPositions_C As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents cmiPositions_1B As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents cmiPositions_2B As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents cmiPositions_3B As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents cmiPositions_SS As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents cmiPositions_LF As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents cmiPositions_CF As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents cmiPositions_RF As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents cmiPositions_DH As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents KryptonContextMenuItems1 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems
    Friend WithEvents KryptonContextMenuItem1 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents KryptonContextMenuItem12 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents KryptonContextMenuItem13 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents btnSubstitutePlayer As ComponentFactory.Krypton.Toolkit.KryptonDropButton
    Friend WithEvents cmSubstituteList As ComponentFactory.Krypton.Toolkit.KryptonContextMenu
    Friend WithEvents KryptonContextMenuItems5 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems
    Friend WithEvents KryptonContextMenuItem2 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents KryptonContextMenuItems4 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems


End Class
