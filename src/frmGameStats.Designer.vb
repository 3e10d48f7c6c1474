Imports ComponentFactory.Krypton.Toolkit
Partial Public Class frmGameStats
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGameStats))
        Me.txtSB = New System.Windows.Forms.TextBox()
        Me.txtCS = New System.Windows.Forms.TextBox()
        Me.txtBB = New System.Windows.Forms.TextBox()
        Me.txtK = New System.Windows.Forms.TextBox()
        Me.txt1B = New System.Windows.Forms.TextBox()
        Me.txt2B = New System.Windows.Forms.TextBox()
        Me.txt3B = New System.Windows.Forms.TextBox()
        Me.txtHR = New System.Windows.Forms.TextBox()
        Me.txtR = New System.Windows.Forms.TextBox()
        Me.txtRBI = New System.Windows.Forms.TextBox()
        Me.txtHBP = New System.Windows.Forms.TextBox()
        Me.txtROE = New System.Windows.Forms.TextBox()
        Me.txtFC = New System.Windows.Forms.TextBox()
        Me.txtSAC = New System.Windows.Forms.TextBox()
        Me.txtPA = New System.Windows.Forms.TextBox()
        Me.cmbPIP = New System.Windows.Forms.ComboBox()
        Me.chkPCG = New System.Windows.Forms.CheckBox()
        Me.cmbPDecision = New System.Windows.Forms.ComboBox()
        Me.txtPIP = New System.Windows.Forms.TextBox()
        Me.txtPBF = New System.Windows.Forms.TextBox()
        Me.txtPR = New System.Windows.Forms.TextBox()
        Me.txtPER = New System.Windows.Forms.TextBox()
        Me.txtPK = New System.Windows.Forms.TextBox()
        Me.txtPBB = New System.Windows.Forms.TextBox()
        Me.txtP1B = New System.Windows.Forms.TextBox()
        Me.txtPStrikes = New System.Windows.Forms.TextBox()
        Me.txtPBalls = New System.Windows.Forms.TextBox()
        Me.txtP2B = New System.Windows.Forms.TextBox()
        Me.txtPWP = New System.Windows.Forms.TextBox()
        Me.txtPHBP = New System.Windows.Forms.TextBox()
        Me.txtPFB = New System.Windows.Forms.TextBox()
        Me.txtPGB = New System.Windows.Forms.TextBox()
        Me.txtPHR = New System.Windows.Forms.TextBox()
        Me.txtP3B = New System.Windows.Forms.TextBox()
        Me.txtFPB = New System.Windows.Forms.TextBox()
        Me.txtFSB = New System.Windows.Forms.TextBox()
        Me.txtFCS = New System.Windows.Forms.TextBox()
        Me.cmbFInn = New System.Windows.Forms.ComboBox()
        Me.txtFInn = New System.Windows.Forms.TextBox()
        Me.txtFPO = New System.Windows.Forms.TextBox()
        Me.txtFA = New System.Windows.Forms.TextBox()
        Me.txtFDP = New System.Windows.Forms.TextBox()
        Me.txtFE = New System.Windows.Forms.TextBox()
        Me.cmbGame = New System.Windows.Forms.ComboBox()
        Me.cmbPlayer = New System.Windows.Forms.ComboBox()
        Me.txtHomeX = New System.Windows.Forms.TextBox()
        Me.txtVisitorX = New System.Windows.Forms.TextBox()
        Me.txtHome9 = New System.Windows.Forms.TextBox()
        Me.txtHome8 = New System.Windows.Forms.TextBox()
        Me.txtHome2 = New System.Windows.Forms.TextBox()
        Me.txtHome3 = New System.Windows.Forms.TextBox()
        Me.txtHome4 = New System.Windows.Forms.TextBox()
        Me.txtHome7 = New System.Windows.Forms.TextBox()
        Me.txtHome6 = New System.Windows.Forms.TextBox()
        Me.txtHome5 = New System.Windows.Forms.TextBox()
        Me.txtHome1 = New System.Windows.Forms.TextBox()
        Me.txtVisitor9 = New System.Windows.Forms.TextBox()
        Me.txtVisitor8 = New System.Windows.Forms.TextBox()
        Me.txtVisitor2 = New System.Windows.Forms.TextBox()
        Me.txtVisitor3 = New System.Windows.Forms.TextBox()
        Me.txtVisitor4 = New System.Windows.Forms.TextBox()
        Me.txtVisitor7 = New System.Windows.Forms.TextBox()
        Me.txtVisitor6 = New System.Windows.Forms.TextBox()
        Me.txtVisitor5 = New System.Windows.Forms.TextBox()
        Me.txtVisitor1 = New System.Windows.Forms.TextBox()
        Me.KryptonPanel2 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.KryptonGroup2 = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.pnlHitPlacement = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.btnAddHitPlacementItem = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.lblInstructions = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.rdFlyBall = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.rdGroundBall = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.lblHitType = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.HitPlacementControl1 = New StatManager.HitPlacementControl()
        Me.pnlBatting = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.txtSF = New System.Windows.Forms.TextBox()
        Me.KryptonLabel62 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtBatting5 = New System.Windows.Forms.TextBox()
        Me.lblBatting5 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtBatting4 = New System.Windows.Forms.TextBox()
        Me.lblBatting4 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtBatting3 = New System.Windows.Forms.TextBox()
        Me.lblBatting3 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtBatting2 = New System.Windows.Forms.TextBox()
        Me.lblBatting2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtBatting1 = New System.Windows.Forms.TextBox()
        Me.lblBatting1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtGIDP = New System.Windows.Forms.TextBox()
        Me.KryptonLabel59 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtLOB = New System.Windows.Forms.TextBox()
        Me.KryptonLabel57 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel28 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel27 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel26 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel25 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel24 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel23 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel22 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel21 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel20 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel19 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel18 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel17 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel16 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel15 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel14 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.pnlPitching = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.txtPitching5 = New System.Windows.Forms.TextBox()
        Me.lblPitching5 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtPitching4 = New System.Windows.Forms.TextBox()
        Me.lblPitching4 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtPitching3 = New System.Windows.Forms.TextBox()
        Me.lblPitching3 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtPitching2 = New System.Windows.Forms.TextBox()
        Me.lblPitching2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtPitching1 = New System.Windows.Forms.TextBox()
        Me.lblPitching1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.chkBS = New System.Windows.Forms.CheckBox()
        Me.KryptonLabel61 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtPBK = New System.Windows.Forms.TextBox()
        Me.KryptonLabel60 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.chkPApp = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.KryptonLabel47 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel46 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel45 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel44 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel43 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel42 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel41 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel40 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel39 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel38 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel37 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel36 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel35 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel34 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel33 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel32 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel31 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel30 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel29 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel48 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.pnlFielding = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.txtFielding5 = New System.Windows.Forms.TextBox()
        Me.lblFielding5 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtFielding4 = New System.Windows.Forms.TextBox()
        Me.lblFielding4 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtFielding3 = New System.Windows.Forms.TextBox()
        Me.lblFielding3 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtFielding2 = New System.Windows.Forms.TextBox()
        Me.lblFielding2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtFielding1 = New System.Windows.Forms.TextBox()
        Me.lblFielding1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel56 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel55 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel54 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel53 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel52 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel51 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel50 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel49 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel58 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.pnlCheckBoxPanel = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.btnHitPlacement = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnFielding = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnPitching = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnBatting = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.KryptonLabel3 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonGroup1 = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.lblHomeScore = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblVisitorScore = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblHome = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblVisitor = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel13 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel12 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel11 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel10 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel9 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel8 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel7 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel6 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel5 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel4 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonCheckSet1 = New ComponentFactory.Krypton.Toolkit.KryptonCheckSet(Me.components)
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.KryptonPanel1 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        CType(Me.KryptonPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel2.SuspendLayout()
        CType(Me.KryptonGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroup2.Panel.SuspendLayout()
        Me.KryptonGroup2.SuspendLayout()
        CType(Me.pnlHitPlacement, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlHitPlacement.SuspendLayout()
        CType(Me.pnlBatting, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBatting.SuspendLayout()
        CType(Me.pnlPitching, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPitching.SuspendLayout()
        CType(Me.pnlFielding, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlFielding.SuspendLayout()
        CType(Me.pnlCheckBoxPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCheckBoxPanel.SuspendLayout()
        CType(Me.KryptonGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroup1.Panel.SuspendLayout()
        Me.KryptonGroup1.SuspendLayout()
        CType(Me.KryptonCheckSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtSB
        '
        Me.txtSB.Location = New System.Drawing.Point(148, 177)
        Me.txtSB.Name = "txtSB"
        Me.txtSB.Size = New System.Drawing.Size(49, 20)
        Me.txtSB.TabIndex = 15
        '
        'txtCS
        '
        Me.txtCS.Location = New System.Drawing.Point(271, 5)
        Me.txtCS.Name = "txtCS"
        Me.txtCS.Size = New System.Drawing.Size(49, 20)
        Me.txtCS.TabIndex = 16
        '
        'txtBB
        '
        Me.txtBB.Location = New System.Drawing.Point(35, 29)
        Me.txtBB.Name = "txtBB"
        Me.txtBB.Size = New System.Drawing.Size(49, 20)
        Me.txtBB.TabIndex = 1
        '
        'txtK
        '
        Me.txtK.Location = New System.Drawing.Point(35, 53)
        Me.txtK.Name = "txtK"
        Me.txtK.Size = New System.Drawing.Size(49, 20)
        Me.txtK.TabIndex = 2
        '
        'txt1B
        '
        Me.txt1B.Location = New System.Drawing.Point(35, 78)
        Me.txt1B.Name = "txt1B"
        Me.txt1B.Size = New System.Drawing.Size(49, 20)
        Me.txt1B.TabIndex = 3
        '
        'txt2B
        '
        Me.txt2B.Location = New System.Drawing.Point(35, 103)
        Me.txt2B.Name = "txt2B"
        Me.txt2B.Size = New System.Drawing.Size(49, 20)
        Me.txt2B.TabIndex = 4
        '
        'txt3B
        '
        Me.txt3B.Location = New System.Drawing.Point(35, 128)
        Me.txt3B.Name = "txt3B"
        Me.txt3B.Size = New System.Drawing.Size(49, 20)
        Me.txt3B.TabIndex = 5
        '
        'txtHR
        '
        Me.txtHR.Location = New System.Drawing.Point(35, 153)
        Me.txtHR.Name = "txtHR"
        Me.txtHR.Size = New System.Drawing.Size(49, 20)
        Me.txtHR.TabIndex = 6
        '
        'txtR
        '
        Me.txtR.Location = New System.Drawing.Point(35, 179)
        Me.txtR.Name = "txtR"
        Me.txtR.Size = New System.Drawing.Size(49, 20)
        Me.txtR.TabIndex = 7
        '
        'txtRBI
        '
        Me.txtRBI.Location = New System.Drawing.Point(148, 4)
        Me.txtRBI.Name = "txtRBI"
        Me.txtRBI.Size = New System.Drawing.Size(49, 20)
        Me.txtRBI.TabIndex = 8
        '
        'txtHBP
        '
        Me.txtHBP.Location = New System.Drawing.Point(148, 29)
        Me.txtHBP.Name = "txtHBP"
        Me.txtHBP.Size = New System.Drawing.Size(49, 20)
        Me.txtHBP.TabIndex = 9
        '
        'txtROE
        '
        Me.txtROE.Location = New System.Drawing.Point(148, 54)
        Me.txtROE.Name = "txtROE"
        Me.txtROE.Size = New System.Drawing.Size(49, 20)
        Me.txtROE.TabIndex = 10
        '
        'txtFC
        '
        Me.txtFC.Location = New System.Drawing.Point(148, 78)
        Me.txtFC.Name = "txtFC"
        Me.txtFC.Size = New System.Drawing.Size(49, 20)
        Me.txtFC.TabIndex = 11
        '
        'txtSAC
        '
        Me.txtSAC.Location = New System.Drawing.Point(148, 103)
        Me.txtSAC.Name = "txtSAC"
        Me.txtSAC.Size = New System.Drawing.Size(49, 20)
        Me.txtSAC.TabIndex = 12
        '
        'txtPA
        '
        Me.txtPA.Location = New System.Drawing.Point(35, 3)
        Me.txtPA.Name = "txtPA"
        Me.txtPA.Size = New System.Drawing.Size(49, 20)
        Me.txtPA.TabIndex = 0
        '
        'cmbPIP
        '
        Me.cmbPIP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPIP.FormattingEnabled = True
        Me.cmbPIP.Items.AddRange(New Object() {"0", "1", "2"})
        Me.cmbPIP.Location = New System.Drawing.Point(97, 27)
        Me.cmbPIP.Name = "cmbPIP"
        Me.cmbPIP.Size = New System.Drawing.Size(37, 21)
        Me.cmbPIP.TabIndex = 2
        '
        'chkPCG
        '
        Me.chkPCG.AutoSize = True
        Me.chkPCG.Location = New System.Drawing.Point(337, 33)
        Me.chkPCG.Name = "chkPCG"
        Me.chkPCG.Size = New System.Drawing.Size(15, 14)
        Me.chkPCG.TabIndex = 20
        Me.chkPCG.UseVisualStyleBackColor = True
        '
        'cmbPDecision
        '
        Me.cmbPDecision.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPDecision.FormattingEnabled = True
        Me.cmbPDecision.Items.AddRange(New Object() {" ", "W", "L", "S", "HLD"})
        Me.cmbPDecision.Location = New System.Drawing.Point(337, 5)
        Me.cmbPDecision.Name = "cmbPDecision"
        Me.cmbPDecision.Size = New System.Drawing.Size(49, 21)
        Me.cmbPDecision.TabIndex = 19
        '
        'txtPIP
        '
        Me.txtPIP.Location = New System.Drawing.Point(42, 28)
        Me.txtPIP.Name = "txtPIP"
        Me.txtPIP.Size = New System.Drawing.Size(49, 20)
        Me.txtPIP.TabIndex = 1
        '
        'txtPBF
        '
        Me.txtPBF.Location = New System.Drawing.Point(42, 53)
        Me.txtPBF.Name = "txtPBF"
        Me.txtPBF.Size = New System.Drawing.Size(49, 20)
        Me.txtPBF.TabIndex = 3
        '
        'txtPR
        '
        Me.txtPR.Location = New System.Drawing.Point(42, 78)
        Me.txtPR.Name = "txtPR"
        Me.txtPR.Size = New System.Drawing.Size(49, 20)
        Me.txtPR.TabIndex = 4
        '
        'txtPER
        '
        Me.txtPER.Location = New System.Drawing.Point(42, 103)
        Me.txtPER.Name = "txtPER"
        Me.txtPER.Size = New System.Drawing.Size(49, 20)
        Me.txtPER.TabIndex = 5
        '
        'txtPK
        '
        Me.txtPK.Location = New System.Drawing.Point(42, 129)
        Me.txtPK.Name = "txtPK"
        Me.txtPK.Size = New System.Drawing.Size(49, 20)
        Me.txtPK.TabIndex = 6
        '
        'txtPBB
        '
        Me.txtPBB.Location = New System.Drawing.Point(42, 153)
        Me.txtPBB.Name = "txtPBB"
        Me.txtPBB.Size = New System.Drawing.Size(49, 20)
        Me.txtPBB.TabIndex = 7
        '
        'txtP1B
        '
        Me.txtP1B.Location = New System.Drawing.Point(42, 178)
        Me.txtP1B.Name = "txtP1B"
        Me.txtP1B.Size = New System.Drawing.Size(49, 20)
        Me.txtP1B.TabIndex = 8
        '
        'txtPStrikes
        '
        Me.txtPStrikes.Location = New System.Drawing.Point(202, 153)
        Me.txtPStrikes.Name = "txtPStrikes"
        Me.txtPStrikes.Size = New System.Drawing.Size(49, 20)
        Me.txtPStrikes.TabIndex = 16
        '
        'txtPBalls
        '
        Me.txtPBalls.Location = New System.Drawing.Point(202, 129)
        Me.txtPBalls.Name = "txtPBalls"
        Me.txtPBalls.Size = New System.Drawing.Size(49, 20)
        Me.txtPBalls.TabIndex = 15
        '
        'txtP2B
        '
        Me.txtP2B.Location = New System.Drawing.Point(42, 204)
        Me.txtP2B.Name = "txtP2B"
        Me.txtP2B.Size = New System.Drawing.Size(49, 20)
        Me.txtP2B.TabIndex = 9
        '
        'txtPWP
        '
        Me.txtPWP.Location = New System.Drawing.Point(202, 179)
        Me.txtPWP.Name = "txtPWP"
        Me.txtPWP.Size = New System.Drawing.Size(49, 20)
        Me.txtPWP.TabIndex = 17
        '
        'txtPHBP
        '
        Me.txtPHBP.Location = New System.Drawing.Point(202, 104)
        Me.txtPHBP.Name = "txtPHBP"
        Me.txtPHBP.Size = New System.Drawing.Size(49, 20)
        Me.txtPHBP.TabIndex = 14
        '
        'txtPFB
        '
        Me.txtPFB.Location = New System.Drawing.Point(202, 54)
        Me.txtPFB.Name = "txtPFB"
        Me.txtPFB.Size = New System.Drawing.Size(49, 20)
        Me.txtPFB.TabIndex = 12
        '
        'txtPGB
        '
        Me.txtPGB.Location = New System.Drawing.Point(202, 79)
        Me.txtPGB.Name = "txtPGB"
        Me.txtPGB.Size = New System.Drawing.Size(49, 20)
        Me.txtPGB.TabIndex = 13
        '
        'txtPHR
        '
        Me.txtPHR.Location = New System.Drawing.Point(202, 29)
        Me.txtPHR.Name = "txtPHR"
        Me.txtPHR.Size = New System.Drawing.Size(49, 20)
        Me.txtPHR.TabIndex = 11
        '
        'txtP3B
        '
        Me.txtP3B.Location = New System.Drawing.Point(202, 4)
        Me.txtP3B.Name = "txtP3B"
        Me.txtP3B.Size = New System.Drawing.Size(49, 20)
        Me.txtP3B.TabIndex = 10
        '
        'txtFPB
        '
        Me.txtFPB.Location = New System.Drawing.Point(35, 128)
        Me.txtFPB.Name = "txtFPB"
        Me.txtFPB.Size = New System.Drawing.Size(49, 20)
        Me.txtFPB.TabIndex = 7
        '
        'txtFSB
        '
        Me.txtFSB.Location = New System.Drawing.Point(35, 154)
        Me.txtFSB.Name = "txtFSB"
        Me.txtFSB.Size = New System.Drawing.Size(49, 20)
        Me.txtFSB.TabIndex = 8
        '
        'txtFCS
        '
        Me.txtFCS.Location = New System.Drawing.Point(35, 179)
        Me.txtFCS.Name = "txtFCS"
        Me.txtFCS.Size = New System.Drawing.Size(49, 20)
        Me.txtFCS.TabIndex = 9
        '
        'cmbFInn
        '
        Me.cmbFInn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFInn.FormattingEnabled = True
        Me.cmbFInn.Items.AddRange(New Object() {"0", "1", "2"})
        Me.cmbFInn.Location = New System.Drawing.Point(90, 3)
        Me.cmbFInn.Name = "cmbFInn"
        Me.cmbFInn.Size = New System.Drawing.Size(37, 21)
        Me.cmbFInn.TabIndex = 1
        '
        'txtFInn
        '
        Me.txtFInn.Location = New System.Drawing.Point(35, 3)
        Me.txtFInn.Name = "txtFInn"
        Me.txtFInn.Size = New System.Drawing.Size(49, 20)
        Me.txtFInn.TabIndex = 0
        '
        'txtFPO
        '
        Me.txtFPO.Location = New System.Drawing.Point(35, 29)
        Me.txtFPO.Name = "txtFPO"
        Me.txtFPO.Size = New System.Drawing.Size(49, 20)
        Me.txtFPO.TabIndex = 3
        '
        'txtFA
        '
        Me.txtFA.Location = New System.Drawing.Point(35, 54)
        Me.txtFA.Name = "txtFA"
        Me.txtFA.Size = New System.Drawing.Size(49, 20)
        Me.txtFA.TabIndex = 4
        '
        'txtFDP
        '
        Me.txtFDP.Location = New System.Drawing.Point(35, 79)
        Me.txtFDP.Name = "txtFDP"
        Me.txtFDP.Size = New System.Drawing.Size(49, 20)
        Me.txtFDP.TabIndex = 5
        '
        'txtFE
        '
        Me.txtFE.Location = New System.Drawing.Point(35, 104)
        Me.txtFE.Name = "txtFE"
        Me.txtFE.Size = New System.Drawing.Size(49, 20)
        Me.txtFE.TabIndex = 6
        '
        'cmbGame
        '
        Me.cmbGame.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGame.FormattingEnabled = True
        Me.cmbGame.Location = New System.Drawing.Point(51, 3)
        Me.cmbGame.Name = "cmbGame"
        Me.cmbGame.Size = New System.Drawing.Size(215, 21)
        Me.cmbGame.TabIndex = 1
        '
        'cmbPlayer
        '
        Me.cmbPlayer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPlayer.FormattingEnabled = True
        Me.cmbPlayer.Location = New System.Drawing.Point(52, 30)
        Me.cmbPlayer.Name = "cmbPlayer"
        Me.cmbPlayer.Size = New System.Drawing.Size(215, 21)
        Me.cmbPlayer.TabIndex = 2
        '
        'txtHomeX
        '
        Me.txtHomeX.Location = New System.Drawing.Point(412, 58)
        Me.txtHomeX.MaxLength = 3
        Me.txtHomeX.Name = "txtHomeX"
        Me.txtHomeX.Size = New System.Drawing.Size(28, 20)
        Me.txtHomeX.TabIndex = 19
        '
        'txtVisitorX
        '
        Me.txtVisitorX.Location = New System.Drawing.Point(412, 32)
        Me.txtVisitorX.MaxLength = 3
        Me.txtVisitorX.Name = "txtVisitorX"
        Me.txtVisitorX.Size = New System.Drawing.Size(28, 20)
        Me.txtVisitorX.TabIndex = 9
        '
        'txtHome9
        '
        Me.txtHome9.Location = New System.Drawing.Point(378, 58)
        Me.txtHome9.MaxLength = 3
        Me.txtHome9.Name = "txtHome9"
        Me.txtHome9.Size = New System.Drawing.Size(28, 20)
        Me.txtHome9.TabIndex = 18
        '
        'txtHome8
        '
        Me.txtHome8.Location = New System.Drawing.Point(344, 58)
        Me.txtHome8.MaxLength = 3
        Me.txtHome8.Name = "txtHome8"
        Me.txtHome8.Size = New System.Drawing.Size(28, 20)
        Me.txtHome8.TabIndex = 17
        '
        'txtHome2
        '
        Me.txtHome2.Location = New System.Drawing.Point(140, 58)
        Me.txtHome2.MaxLength = 3
        Me.txtHome2.Name = "txtHome2"
        Me.txtHome2.Size = New System.Drawing.Size(28, 20)
        Me.txtHome2.TabIndex = 11
        '
        'txtHome3
        '
        Me.txtHome3.Location = New System.Drawing.Point(174, 58)
        Me.txtHome3.MaxLength = 3
        Me.txtHome3.Name = "txtHome3"
        Me.txtHome3.Size = New System.Drawing.Size(28, 20)
        Me.txtHome3.TabIndex = 12
        '
        'txtHome4
        '
        Me.txtHome4.Location = New System.Drawing.Point(208, 58)
        Me.txtHome4.MaxLength = 3
        Me.txtHome4.Name = "txtHome4"
        Me.txtHome4.Size = New System.Drawing.Size(28, 20)
        Me.txtHome4.TabIndex = 13
        '
        'txtHome7
        '
        Me.txtHome7.Location = New System.Drawing.Point(310, 58)
        Me.txtHome7.MaxLength = 3
        Me.txtHome7.Name = "txtHome7"
        Me.txtHome7.Size = New System.Drawing.Size(28, 20)
        Me.txtHome7.TabIndex = 16
        '
        'txtHome6
        '
        Me.txtHome6.Location = New System.Drawing.Point(276, 58)
        Me.txtHome6.MaxLength = 3
        Me.txtHome6.Name = "txtHome6"
        Me.txtHome6.Size = New System.Drawing.Size(28, 20)
        Me.txtHome6.TabIndex = 15
        '
        'txtHome5
        '
        Me.txtHome5.Location = New System.Drawing.Point(242, 58)
        Me.txtHome5.MaxLength = 3
        Me.txtHome5.Name = "txtHome5"
        Me.txtHome5.Size = New System.Drawing.Size(28, 20)
        Me.txtHome5.TabIndex = 14
        '
        'txtHome1
        '
        Me.txtHome1.Location = New System.Drawing.Point(106, 58)
        Me.txtHome1.MaxLength = 3
        Me.txtHome1.Name = "txtHome1"
        Me.txtHome1.Size = New System.Drawing.Size(28, 20)
        Me.txtHome1.TabIndex = 10
        '
        'txtVisitor9
        '
        Me.txtVisitor9.Location = New System.Drawing.Point(378, 32)
        Me.txtVisitor9.MaxLength = 3
        Me.txtVisitor9.Name = "txtVisitor9"
        Me.txtVisitor9.Size = New System.Drawing.Size(28, 20)
        Me.txtVisitor9.TabIndex = 8
        '
        'txtVisitor8
        '
        Me.txtVisitor8.Location = New System.Drawing.Point(344, 32)
        Me.txtVisitor8.MaxLength = 3
        Me.txtVisitor8.Name = "txtVisitor8"
        Me.txtVisitor8.Size = New System.Drawing.Size(28, 20)
        Me.txtVisitor8.TabIndex = 7
        '
        'txtVisitor2
        '
        Me.txtVisitor2.Location = New System.Drawing.Point(140, 32)
        Me.txtVisitor2.MaxLength = 3
        Me.txtVisitor2.Name = "txtVisitor2"
        Me.txtVisitor2.Size = New System.Drawing.Size(28, 20)
        Me.txtVisitor2.TabIndex = 1
        '
        'txtVisitor3
        '
        Me.txtVisitor3.Location = New System.Drawing.Point(174, 32)
        Me.txtVisitor3.MaxLength = 3
        Me.txtVisitor3.Name = "txtVisitor3"
        Me.txtVisitor3.Size = New System.Drawing.Size(28, 20)
        Me.txtVisitor3.TabIndex = 2
        '
        'txtVisitor4
        '
        Me.txtVisitor4.Location = New System.Drawing.Point(208, 32)
        Me.txtVisitor4.MaxLength = 3
        Me.txtVisitor4.Name = "txtVisitor4"
        Me.txtVisitor4.Size = New System.Drawing.Size(28, 20)
        Me.txtVisitor4.TabIndex = 3
        '
        'txtVisitor7
        '
        Me.txtVisitor7.Location = New System.Drawing.Point(310, 32)
        Me.txtVisitor7.MaxLength = 3
        Me.txtVisitor7.Name = "txtVisitor7"
        Me.txtVisitor7.Size = New System.Drawing.Size(28, 20)
        Me.txtVisitor7.TabIndex = 6
        '
        'txtVisitor6
        '
        Me.txtVisitor6.Location = New System.Drawing.Point(276, 32)
        Me.txtVisitor6.MaxLength = 3
        Me.txtVisitor6.Name = "txtVisitor6"
        Me.txtVisitor6.Size = New System.Drawing.Size(28, 20)
        Me.txtVisitor6.TabIndex = 5
        '
        'txtVisitor5
        '
        Me.txtVisitor5.Location = New System.Drawing.Point(242, 32)
        Me.txtVisitor5.MaxLength = 3
        Me.txtVisitor5.Name = "txtVisitor5"
        Me.txtVisitor5.Size = New System.Drawing.Size(28, 20)
        Me.txtVisitor5.TabIndex = 4
        '
        'txtVisitor1
        '
        Me.txtVisitor1.Location = New System.Drawing.Point(106, 32)
        Me.txtVisitor1.MaxLength = 3
        Me.txtVisitor1.Name = "txtVisitor1"
        Me.txtVisitor1.Size = New System.Drawing.Size(28, 20)
        Me.txtVisitor1.TabIndex = 0
        '
        'KryptonPanel2
        '
        Me.KryptonPanel2.Controls.Add(Me.KryptonGroup2)
        Me.KryptonPanel2.Controls.Add(Me.pnlCheckBoxPanel)
        Me.KryptonPanel2.Location = New System.Drawing.Point(9, 169)
        Me.KryptonPanel2.Name = "KryptonPanel2"
        Me.KryptonPanel2.Size = New System.Drawing.Size(478, 326)
        Me.KryptonPanel2.TabIndex = 2
        '
        'KryptonGroup2
        '
        Me.KryptonGroup2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonGroup2.Location = New System.Drawing.Point(0, 29)
        Me.KryptonGroup2.Name = "KryptonGroup2"
        '
        'KryptonGroup2.Panel
        '
        Me.KryptonGroup2.Panel.Controls.Add(Me.pnlHitPlacement)
        Me.KryptonGroup2.Panel.Controls.Add(Me.pnlBatting)
        Me.KryptonGroup2.Panel.Controls.Add(Me.pnlPitching)
        Me.KryptonGroup2.Panel.Controls.Add(Me.pnlFielding)
        Me.KryptonGroup2.Size = New System.Drawing.Size(478, 297)
        Me.KryptonGroup2.TabIndex = 9
        '
        'pnlHitPlacement
        '
        Me.pnlHitPlacement.Controls.Add(Me.btnAddHitPlacementItem)
        Me.pnlHitPlacement.Controls.Add(Me.lblInstructions)
        Me.pnlHitPlacement.Controls.Add(Me.rdFlyBall)
        Me.pnlHitPlacement.Controls.Add(Me.rdGroundBall)
        Me.pnlHitPlacement.Controls.Add(Me.lblHitType)
        Me.pnlHitPlacement.Controls.Add(Me.HitPlacementControl1)
        Me.pnlHitPlacement.Location = New System.Drawing.Point(72, 156)
        Me.pnlHitPlacement.Name = "pnlHitPlacement"
        Me.pnlHitPlacement.Size = New System.Drawing.Size(400, 120)
        Me.pnlHitPlacement.TabIndex = 9
        '
        'btnAddHitPlacementItem
        '
        Me.btnAddHitPlacementItem.Enabled = False
        Me.btnAddHitPlacementItem.Location = New System.Drawing.Point(339, 97)
        Me.btnAddHitPlacementItem.Name = "btnAddHitPlacementItem"
        Me.btnAddHitPlacementItem.Size = New System.Drawing.Size(90, 25)
        Me.btnAddHitPlacementItem.TabIndex = 5
        Me.btnAddHitPlacementItem.Values.Text = "Add Hit"
        '
        'lblInstructions
        '
        Me.lblInstructions.Enabled = False
        Me.lblInstructions.Location = New System.Drawing.Point(330, 154)
        Me.lblInstructions.Name = "lblInstructions"
        Me.lblInstructions.Size = New System.Drawing.Size(128, 66)
        Me.lblInstructions.StateNormal.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInstructions.StateNormal.ShortText.MultiLine = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.lblInstructions.TabIndex = 4
        Me.lblInstructions.Values.Text = "Click the Add Hit button" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to add a new hit." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Right cl" & _
            "ick to remove" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "a hit." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'rdFlyBall
        '
        Me.rdFlyBall.Enabled = False
        Me.rdFlyBall.Location = New System.Drawing.Point(339, 61)
        Me.rdFlyBall.Name = "rdFlyBall"
        Me.rdFlyBall.Size = New System.Drawing.Size(58, 17)
        Me.rdFlyBall.TabIndex = 3
        Me.rdFlyBall.Values.Text = "Fly Ball"
        '
        'rdGroundBall
        '
        Me.rdGroundBall.Checked = True
        Me.rdGroundBall.Enabled = False
        Me.rdGroundBall.Location = New System.Drawing.Point(339, 30)
        Me.rdGroundBall.Name = "rdGroundBall"
        Me.rdGroundBall.Size = New System.Drawing.Size(80, 17)
        Me.rdGroundBall.TabIndex = 2
        Me.rdGroundBall.Values.Text = "Ground Ball"
        '
        'lblHitType
        '
        Me.lblHitType.Enabled = False
        Me.lblHitType.Location = New System.Drawing.Point(330, 8)
        Me.lblHitType.Name = "lblHitType"
        Me.lblHitType.Size = New System.Drawing.Size(57, 16)
        Me.lblHitType.StateNormal.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHitType.TabIndex = 1
        Me.lblHitType.Values.Text = "Hit Type:"
        '
        'HitPlacementControl1
        '
        Me.HitPlacementControl1.BackColor = System.Drawing.Color.Transparent
        Me.HitPlacementControl1.BackgroundImage = CType(resources.GetObject("HitPlacementControl1.BackgroundImage"), System.Drawing.Image)
        Me.HitPlacementControl1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.HitPlacementControl1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HitPlacementControl1.DisplayType = StatManager.HitPlacementControl.HitPlacementDisplayType.ViewandAdd
        Me.HitPlacementControl1.Location = New System.Drawing.Point(6, 5)
        Me.HitPlacementControl1.Name = "HitPlacementControl1"
        Me.HitPlacementControl1.Size = New System.Drawing.Size(310, 310)
        Me.HitPlacementControl1.TabIndex = 0
        '
        'pnlBatting
        '
        Me.pnlBatting.Controls.Add(Me.txtSF)
        Me.pnlBatting.Controls.Add(Me.KryptonLabel62)
        Me.pnlBatting.Controls.Add(Me.txtBatting5)
        Me.pnlBatting.Controls.Add(Me.lblBatting5)
        Me.pnlBatting.Controls.Add(Me.txtBatting4)
        Me.pnlBatting.Controls.Add(Me.lblBatting4)
        Me.pnlBatting.Controls.Add(Me.txtBatting3)
        Me.pnlBatting.Controls.Add(Me.lblBatting3)
        Me.pnlBatting.Controls.Add(Me.txtBatting2)
        Me.pnlBatting.Controls.Add(Me.lblBatting2)
        Me.pnlBatting.Controls.Add(Me.txtBatting1)
        Me.pnlBatting.Controls.Add(Me.lblBatting1)
        Me.pnlBatting.Controls.Add(Me.txtGIDP)
        Me.pnlBatting.Controls.Add(Me.KryptonLabel59)
        Me.pnlBatting.Controls.Add(Me.txtLOB)
        Me.pnlBatting.Controls.Add(Me.KryptonLabel57)
        Me.pnlBatting.Controls.Add(Me.txtSB)
        Me.pnlBatting.Controls.Add(Me.KryptonLabel28)
        Me.pnlBatting.Controls.Add(Me.txtCS)
        Me.pnlBatting.Controls.Add(Me.KryptonLabel27)
        Me.pnlBatting.Controls.Add(Me.txtRBI)
        Me.pnlBatting.Controls.Add(Me.txtHBP)
        Me.pnlBatting.Controls.Add(Me.txtR)
        Me.pnlBatting.Controls.Add(Me.txtROE)
        Me.pnlBatting.Controls.Add(Me.txtHR)
        Me.pnlBatting.Controls.Add(Me.txtFC)
        Me.pnlBatting.Controls.Add(Me.txt3B)
        Me.pnlBatting.Controls.Add(Me.txtSAC)
        Me.pnlBatting.Controls.Add(Me.txt2B)
        Me.pnlBatting.Controls.Add(Me.txt1B)
        Me.pnlBatting.Controls.Add(Me.txtK)
        Me.pnlBatting.Controls.Add(Me.txtBB)
        Me.pnlBatting.Controls.Add(Me.KryptonLabel26)
        Me.pnlBatting.Controls.Add(Me.KryptonLabel25)
        Me.pnlBatting.Controls.Add(Me.KryptonLabel24)
        Me.pnlBatting.Controls.Add(Me.KryptonLabel23)
        Me.pnlBatting.Controls.Add(Me.KryptonLabel22)
        Me.pnlBatting.Controls.Add(Me.KryptonLabel21)
        Me.pnlBatting.Controls.Add(Me.KryptonLabel20)
        Me.pnlBatting.Controls.Add(Me.KryptonLabel19)
        Me.pnlBatting.Controls.Add(Me.KryptonLabel18)
        Me.pnlBatting.Controls.Add(Me.KryptonLabel17)
        Me.pnlBatting.Controls.Add(Me.KryptonLabel16)
        Me.pnlBatting.Controls.Add(Me.KryptonLabel15)
        Me.pnlBatting.Controls.Add(Me.txtPA)
        Me.pnlBatting.Controls.Add(Me.KryptonLabel14)
        Me.pnlBatting.Location = New System.Drawing.Point(0, 0)
        Me.pnlBatting.Name = "pnlBatting"
        Me.pnlBatting.PanelBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.PanelAlternate
        Me.pnlBatting.Size = New System.Drawing.Size(388, 253)
        Me.pnlBatting.TabIndex = 0
        '
        'txtSF
        '
        Me.txtSF.Location = New System.Drawing.Point(148, 127)
        Me.txtSF.Name = "txtSF"
        Me.txtSF.Size = New System.Drawing.Size(49, 20)
        Me.txtSF.TabIndex = 13
        '
        'KryptonLabel62
        '
        Me.KryptonLabel62.Location = New System.Drawing.Point(106, 127)
        Me.KryptonLabel62.Name = "KryptonLabel62"
        Me.KryptonLabel62.Size = New System.Drawing.Size(26, 17)
        Me.KryptonLabel62.TabIndex = 28
        Me.KryptonLabel62.Values.Text = "SF:"
        '
        'txtBatting5
        '
        Me.txtBatting5.Location = New System.Drawing.Point(271, 152)
        Me.txtBatting5.Name = "txtBatting5"
        Me.txtBatting5.Size = New System.Drawing.Size(49, 20)
        Me.txtBatting5.TabIndex = 22
        Me.txtBatting5.Visible = False
        '
        'lblBatting5
        '
        Me.lblBatting5.Location = New System.Drawing.Point(217, 152)
        Me.lblBatting5.Name = "lblBatting5"
        Me.lblBatting5.Size = New System.Drawing.Size(10, 17)
        Me.lblBatting5.TabIndex = 26
        Me.lblBatting5.Values.Text = " "
        '
        'txtBatting4
        '
        Me.txtBatting4.Location = New System.Drawing.Point(271, 127)
        Me.txtBatting4.Name = "txtBatting4"
        Me.txtBatting4.Size = New System.Drawing.Size(49, 20)
        Me.txtBatting4.TabIndex = 21
        Me.txtBatting4.Visible = False
        '
        'lblBatting4
        '
        Me.lblBatting4.Location = New System.Drawing.Point(217, 127)
        Me.lblBatting4.Name = "lblBatting4"
        Me.lblBatting4.Size = New System.Drawing.Size(10, 17)
        Me.lblBatting4.TabIndex = 24
        Me.lblBatting4.Values.Text = " "
        '
        'txtBatting3
        '
        Me.txtBatting3.Location = New System.Drawing.Point(271, 102)
        Me.txtBatting3.Name = "txtBatting3"
        Me.txtBatting3.Size = New System.Drawing.Size(49, 20)
        Me.txtBatting3.TabIndex = 20
        Me.txtBatting3.Visible = False
        '
        'lblBatting3
        '
        Me.lblBatting3.Location = New System.Drawing.Point(217, 102)
        Me.lblBatting3.Name = "lblBatting3"
        Me.lblBatting3.Size = New System.Drawing.Size(10, 17)
        Me.lblBatting3.TabIndex = 22
        Me.lblBatting3.Values.Text = " "
        '
        'txtBatting2
        '
        Me.txtBatting2.Location = New System.Drawing.Point(271, 77)
        Me.txtBatting2.Name = "txtBatting2"
        Me.txtBatting2.Size = New System.Drawing.Size(49, 20)
        Me.txtBatting2.TabIndex = 19
        Me.txtBatting2.Visible = False
        '
        'lblBatting2
        '
        Me.lblBatting2.Location = New System.Drawing.Point(217, 77)
        Me.lblBatting2.Name = "lblBatting2"
        Me.lblBatting2.Size = New System.Drawing.Size(10, 17)
        Me.lblBatting2.TabIndex = 20
        Me.lblBatting2.Values.Text = " "
        '
        'txtBatting1
        '
        Me.txtBatting1.Location = New System.Drawing.Point(271, 53)
        Me.txtBatting1.Name = "txtBatting1"
        Me.txtBatting1.Size = New System.Drawing.Size(49, 20)
        Me.txtBatting1.TabIndex = 18
        Me.txtBatting1.Visible = False
        '
        'lblBatting1
        '
        Me.lblBatting1.Location = New System.Drawing.Point(217, 53)
        Me.lblBatting1.Name = "lblBatting1"
        Me.lblBatting1.Size = New System.Drawing.Size(10, 17)
        Me.lblBatting1.TabIndex = 18
        Me.lblBatting1.Values.Text = " "
        '
        'txtGIDP
        '
        Me.txtGIDP.Location = New System.Drawing.Point(148, 152)
        Me.txtGIDP.Name = "txtGIDP"
        Me.txtGIDP.Size = New System.Drawing.Size(49, 20)
        Me.txtGIDP.TabIndex = 14
        '
        'KryptonLabel59
        '
        Me.KryptonLabel59.Location = New System.Drawing.Point(106, 153)
        Me.KryptonLabel59.Name = "KryptonLabel59"
        Me.KryptonLabel59.Size = New System.Drawing.Size(40, 17)
        Me.KryptonLabel59.TabIndex = 17
        Me.KryptonLabel59.Values.Text = "GIDP:"
        '
        'txtLOB
        '
        Me.txtLOB.Location = New System.Drawing.Point(271, 28)
        Me.txtLOB.Name = "txtLOB"
        Me.txtLOB.Size = New System.Drawing.Size(49, 20)
        Me.txtLOB.TabIndex = 17
        '
        'KryptonLabel57
        '
        Me.KryptonLabel57.Location = New System.Drawing.Point(217, 30)
        Me.KryptonLabel57.Name = "KryptonLabel57"
        Me.KryptonLabel57.Size = New System.Drawing.Size(35, 17)
        Me.KryptonLabel57.TabIndex = 15
        Me.KryptonLabel57.Values.Text = "LOB:"
        '
        'KryptonLabel28
        '
        Me.KryptonLabel28.Location = New System.Drawing.Point(3, 3)
        Me.KryptonLabel28.Name = "KryptonLabel28"
        Me.KryptonLabel28.Size = New System.Drawing.Size(27, 17)
        Me.KryptonLabel28.TabIndex = 14
        Me.KryptonLabel28.Values.Text = "PA:"
        '
        'KryptonLabel27
        '
        Me.KryptonLabel27.Location = New System.Drawing.Point(3, 28)
        Me.KryptonLabel27.Name = "KryptonLabel27"
        Me.KryptonLabel27.Size = New System.Drawing.Size(28, 17)
        Me.KryptonLabel27.TabIndex = 13
        Me.KryptonLabel27.Values.Text = "BB:"
        '
        'KryptonLabel26
        '
        Me.KryptonLabel26.Location = New System.Drawing.Point(3, 53)
        Me.KryptonLabel26.Name = "KryptonLabel26"
        Me.KryptonLabel26.Size = New System.Drawing.Size(21, 17)
        Me.KryptonLabel26.TabIndex = 12
        Me.KryptonLabel26.Values.Text = "K:"
        '
        'KryptonLabel25
        '
        Me.KryptonLabel25.Location = New System.Drawing.Point(3, 78)
        Me.KryptonLabel25.Name = "KryptonLabel25"
        Me.KryptonLabel25.Size = New System.Drawing.Size(27, 17)
        Me.KryptonLabel25.TabIndex = 11
        Me.KryptonLabel25.Values.Text = "1B:"
        '
        'KryptonLabel24
        '
        Me.KryptonLabel24.Location = New System.Drawing.Point(3, 103)
        Me.KryptonLabel24.Name = "KryptonLabel24"
        Me.KryptonLabel24.Size = New System.Drawing.Size(27, 17)
        Me.KryptonLabel24.TabIndex = 10
        Me.KryptonLabel24.Values.Text = "2B:"
        '
        'KryptonLabel23
        '
        Me.KryptonLabel23.Location = New System.Drawing.Point(3, 128)
        Me.KryptonLabel23.Name = "KryptonLabel23"
        Me.KryptonLabel23.Size = New System.Drawing.Size(27, 17)
        Me.KryptonLabel23.TabIndex = 9
        Me.KryptonLabel23.Values.Text = "3B:"
        '
        'KryptonLabel22
        '
        Me.KryptonLabel22.Location = New System.Drawing.Point(5, 180)
        Me.KryptonLabel22.Name = "KryptonLabel22"
        Me.KryptonLabel22.Size = New System.Drawing.Size(21, 17)
        Me.KryptonLabel22.TabIndex = 8
        Me.KryptonLabel22.Values.Text = "R:"
        '
        'KryptonLabel21
        '
        Me.KryptonLabel21.Location = New System.Drawing.Point(106, 3)
        Me.KryptonLabel21.Name = "KryptonLabel21"
        Me.KryptonLabel21.Size = New System.Drawing.Size(32, 17)
        Me.KryptonLabel21.TabIndex = 7
        Me.KryptonLabel21.Values.Text = "RBI:"
        '
        'KryptonLabel20
        '
        Me.KryptonLabel20.Location = New System.Drawing.Point(106, 28)
        Me.KryptonLabel20.Name = "KryptonLabel20"
        Me.KryptonLabel20.Size = New System.Drawing.Size(35, 17)
        Me.KryptonLabel20.TabIndex = 6
        Me.KryptonLabel20.Values.Text = "HBP:"
        '
        'KryptonLabel19
        '
        Me.KryptonLabel19.Location = New System.Drawing.Point(106, 53)
        Me.KryptonLabel19.Name = "KryptonLabel19"
        Me.KryptonLabel19.Size = New System.Drawing.Size(36, 17)
        Me.KryptonLabel19.TabIndex = 5
        Me.KryptonLabel19.Values.Text = "ROE:"
        '
        'KryptonLabel18
        '
        Me.KryptonLabel18.Location = New System.Drawing.Point(106, 78)
        Me.KryptonLabel18.Name = "KryptonLabel18"
        Me.KryptonLabel18.Size = New System.Drawing.Size(27, 17)
        Me.KryptonLabel18.TabIndex = 4
        Me.KryptonLabel18.Values.Text = "FC:"
        '
        'KryptonLabel17
        '
        Me.KryptonLabel17.Location = New System.Drawing.Point(106, 103)
        Me.KryptonLabel17.Name = "KryptonLabel17"
        Me.KryptonLabel17.Size = New System.Drawing.Size(34, 17)
        Me.KryptonLabel17.TabIndex = 3
        Me.KryptonLabel17.Values.Text = "SAC:"
        '
        'KryptonLabel16
        '
        Me.KryptonLabel16.Location = New System.Drawing.Point(106, 178)
        Me.KryptonLabel16.Name = "KryptonLabel16"
        Me.KryptonLabel16.Size = New System.Drawing.Size(27, 17)
        Me.KryptonLabel16.TabIndex = 2
        Me.KryptonLabel16.Values.Text = "SB:"
        '
        'KryptonLabel15
        '
        Me.KryptonLabel15.Location = New System.Drawing.Point(229, 4)
        Me.KryptonLabel15.Name = "KryptonLabel15"
        Me.KryptonLabel15.Size = New System.Drawing.Size(27, 17)
        Me.KryptonLabel15.TabIndex = 1
        Me.KryptonLabel15.Values.Text = "CS:"
        '
        'KryptonLabel14
        '
        Me.KryptonLabel14.Location = New System.Drawing.Point(3, 153)
        Me.KryptonLabel14.Name = "KryptonLabel14"
        Me.KryptonLabel14.Size = New System.Drawing.Size(29, 17)
        Me.KryptonLabel14.TabIndex = 0
        Me.KryptonLabel14.Values.Text = "HR:"
        '
        'pnlPitching
        '
        Me.pnlPitching.Controls.Add(Me.txtPitching5)
        Me.pnlPitching.Controls.Add(Me.lblPitching5)
        Me.pnlPitching.Controls.Add(Me.txtPitching4)
        Me.pnlPitching.Controls.Add(Me.lblPitching4)
        Me.pnlPitching.Controls.Add(Me.txtPitching3)
        Me.pnlPitching.Controls.Add(Me.lblPitching3)
        Me.pnlPitching.Controls.Add(Me.txtPitching2)
        Me.pnlPitching.Controls.Add(Me.lblPitching2)
        Me.pnlPitching.Controls.Add(Me.txtPitching1)
        Me.pnlPitching.Controls.Add(Me.lblPitching1)
        Me.pnlPitching.Controls.Add(Me.chkBS)
        Me.pnlPitching.Controls.Add(Me.KryptonLabel61)
        Me.pnlPitching.Controls.Add(Me.txtPBK)
        Me.pnlPitching.Controls.Add(Me.KryptonLabel60)
        Me.pnlPitching.Controls.Add(Me.chkPApp)
        Me.pnlPitching.Controls.Add(Me.cmbPIP)
        Me.pnlPitching.Controls.Add(Me.chkPCG)
        Me.pnlPitching.Controls.Add(Me.KryptonLabel47)
        Me.pnlPitching.Controls.Add(Me.KryptonLabel46)
        Me.pnlPitching.Controls.Add(Me.cmbPDecision)
        Me.pnlPitching.Controls.Add(Me.KryptonLabel45)
        Me.pnlPitching.Controls.Add(Me.txtPStrikes)
        Me.pnlPitching.Controls.Add(Me.txtPWP)
        Me.pnlPitching.Controls.Add(Me.txtP1B)
        Me.pnlPitching.Controls.Add(Me.txtPBalls)
        Me.pnlPitching.Controls.Add(Me.txtPBB)
        Me.pnlPitching.Controls.Add(Me.txtP2B)
        Me.pnlPitching.Controls.Add(Me.txtPHBP)
        Me.pnlPitching.Controls.Add(Me.txtPK)
        Me.pnlPitching.Controls.Add(Me.txtPGB)
        Me.pnlPitching.Controls.Add(Me.txtPFB)
        Me.pnlPitching.Controls.Add(Me.txtPER)
        Me.pnlPitching.Controls.Add(Me.txtPR)
        Me.pnlPitching.Controls.Add(Me.txtPHR)
        Me.pnlPitching.Controls.Add(Me.txtPBF)
        Me.pnlPitching.Controls.Add(Me.txtP3B)
        Me.pnlPitching.Controls.Add(Me.KryptonLabel44)
        Me.pnlPitching.Controls.Add(Me.KryptonLabel43)
        Me.pnlPitching.Controls.Add(Me.txtPIP)
        Me.pnlPitching.Controls.Add(Me.KryptonLabel42)
        Me.pnlPitching.Controls.Add(Me.KryptonLabel41)
        Me.pnlPitching.Controls.Add(Me.KryptonLabel40)
        Me.pnlPitching.Controls.Add(Me.KryptonLabel39)
        Me.pnlPitching.Controls.Add(Me.KryptonLabel38)
        Me.pnlPitching.Controls.Add(Me.KryptonLabel37)
        Me.pnlPitching.Controls.Add(Me.KryptonLabel36)
        Me.pnlPitching.Controls.Add(Me.KryptonLabel35)
        Me.pnlPitching.Controls.Add(Me.KryptonLabel34)
        Me.pnlPitching.Controls.Add(Me.KryptonLabel33)
        Me.pnlPitching.Controls.Add(Me.KryptonLabel32)
        Me.pnlPitching.Controls.Add(Me.KryptonLabel31)
        Me.pnlPitching.Controls.Add(Me.KryptonLabel30)
        Me.pnlPitching.Controls.Add(Me.KryptonLabel29)
        Me.pnlPitching.Controls.Add(Me.KryptonLabel48)
        Me.pnlPitching.Location = New System.Drawing.Point(29, 6)
        Me.pnlPitching.Name = "pnlPitching"
        Me.pnlPitching.PanelBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.PanelAlternate
        Me.pnlPitching.Size = New System.Drawing.Size(406, 286)
        Me.pnlPitching.TabIndex = 8
        '
        'txtPitching5
        '
        Me.txtPitching5.Location = New System.Drawing.Point(337, 177)
        Me.txtPitching5.Name = "txtPitching5"
        Me.txtPitching5.Size = New System.Drawing.Size(49, 20)
        Me.txtPitching5.TabIndex = 37
        Me.txtPitching5.Visible = False
        '
        'lblPitching5
        '
        Me.lblPitching5.Location = New System.Drawing.Point(277, 176)
        Me.lblPitching5.Name = "lblPitching5"
        Me.lblPitching5.Size = New System.Drawing.Size(10, 17)
        Me.lblPitching5.TabIndex = 36
        Me.lblPitching5.Values.Text = " "
        '
        'txtPitching4
        '
        Me.txtPitching4.Location = New System.Drawing.Point(337, 152)
        Me.txtPitching4.Name = "txtPitching4"
        Me.txtPitching4.Size = New System.Drawing.Size(49, 20)
        Me.txtPitching4.TabIndex = 35
        Me.txtPitching4.Visible = False
        '
        'lblPitching4
        '
        Me.lblPitching4.Location = New System.Drawing.Point(277, 152)
        Me.lblPitching4.Name = "lblPitching4"
        Me.lblPitching4.Size = New System.Drawing.Size(10, 17)
        Me.lblPitching4.TabIndex = 34
        Me.lblPitching4.Values.Text = " "
        '
        'txtPitching3
        '
        Me.txtPitching3.Location = New System.Drawing.Point(337, 127)
        Me.txtPitching3.Name = "txtPitching3"
        Me.txtPitching3.Size = New System.Drawing.Size(49, 20)
        Me.txtPitching3.TabIndex = 33
        Me.txtPitching3.Visible = False
        '
        'lblPitching3
        '
        Me.lblPitching3.Location = New System.Drawing.Point(277, 127)
        Me.lblPitching3.Name = "lblPitching3"
        Me.lblPitching3.Size = New System.Drawing.Size(10, 17)
        Me.lblPitching3.TabIndex = 32
        Me.lblPitching3.Values.Text = " "
        '
        'txtPitching2
        '
        Me.txtPitching2.Location = New System.Drawing.Point(337, 102)
        Me.txtPitching2.Name = "txtPitching2"
        Me.txtPitching2.Size = New System.Drawing.Size(49, 20)
        Me.txtPitching2.TabIndex = 31
        Me.txtPitching2.Visible = False
        '
        'lblPitching2
        '
        Me.lblPitching2.Location = New System.Drawing.Point(277, 101)
        Me.lblPitching2.Name = "lblPitching2"
        Me.lblPitching2.Size = New System.Drawing.Size(10, 17)
        Me.lblPitching2.TabIndex = 30
        Me.lblPitching2.Values.Text = " "
        '
        'txtPitching1
        '
        Me.txtPitching1.Location = New System.Drawing.Point(337, 78)
        Me.txtPitching1.Name = "txtPitching1"
        Me.txtPitching1.Size = New System.Drawing.Size(49, 20)
        Me.txtPitching1.TabIndex = 29
        Me.txtPitching1.Visible = False
        '
        'lblPitching1
        '
        Me.lblPitching1.Location = New System.Drawing.Point(277, 78)
        Me.lblPitching1.Name = "lblPitching1"
        Me.lblPitching1.Size = New System.Drawing.Size(10, 17)
        Me.lblPitching1.TabIndex = 28
        Me.lblPitching1.Values.Text = " "
        '
        'chkBS
        '
        Me.chkBS.AutoSize = True
        Me.chkBS.Location = New System.Drawing.Point(337, 60)
        Me.chkBS.Name = "chkBS"
        Me.chkBS.Size = New System.Drawing.Size(15, 14)
        Me.chkBS.TabIndex = 24
        Me.chkBS.UseVisualStyleBackColor = True
        '
        'KryptonLabel61
        '
        Me.KryptonLabel61.Location = New System.Drawing.Point(277, 56)
        Me.KryptonLabel61.Name = "KryptonLabel61"
        Me.KryptonLabel61.Size = New System.Drawing.Size(27, 17)
        Me.KryptonLabel61.TabIndex = 23
        Me.KryptonLabel61.Values.Text = "BS:"
        '
        'txtPBK
        '
        Me.txtPBK.Location = New System.Drawing.Point(202, 203)
        Me.txtPBK.Name = "txtPBK"
        Me.txtPBK.Size = New System.Drawing.Size(49, 20)
        Me.txtPBK.TabIndex = 18
        '
        'KryptonLabel60
        '
        Me.KryptonLabel60.Location = New System.Drawing.Point(155, 204)
        Me.KryptonLabel60.Name = "KryptonLabel60"
        Me.KryptonLabel60.Size = New System.Drawing.Size(28, 17)
        Me.KryptonLabel60.TabIndex = 22
        Me.KryptonLabel60.Values.Text = "BK:"
        '
        'chkPApp
        '
        Me.chkPApp.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.chkPApp.Location = New System.Drawing.Point(52, 6)
        Me.chkPApp.Name = "chkPApp"
        Me.chkPApp.Size = New System.Drawing.Size(19, 13)
        Me.chkPApp.TabIndex = 0
        Me.chkPApp.Values.Text = ""
        '
        'KryptonLabel47
        '
        Me.KryptonLabel47.Location = New System.Drawing.Point(3, 28)
        Me.KryptonLabel47.Name = "KryptonLabel47"
        Me.KryptonLabel47.Size = New System.Drawing.Size(25, 17)
        Me.KryptonLabel47.TabIndex = 1
        Me.KryptonLabel47.Values.Text = "IP:"
        '
        'KryptonLabel46
        '
        Me.KryptonLabel46.Location = New System.Drawing.Point(3, 53)
        Me.KryptonLabel46.Name = "KryptonLabel46"
        Me.KryptonLabel46.Size = New System.Drawing.Size(27, 17)
        Me.KryptonLabel46.TabIndex = 2
        Me.KryptonLabel46.Values.Text = "BF:"
        '
        'KryptonLabel45
        '
        Me.KryptonLabel45.Location = New System.Drawing.Point(155, 3)
        Me.KryptonLabel45.Name = "KryptonLabel45"
        Me.KryptonLabel45.Size = New System.Drawing.Size(27, 17)
        Me.KryptonLabel45.TabIndex = 16
        Me.KryptonLabel45.Values.Text = "3B:"
        '
        'KryptonLabel44
        '
        Me.KryptonLabel44.Location = New System.Drawing.Point(155, 29)
        Me.KryptonLabel44.Name = "KryptonLabel44"
        Me.KryptonLabel44.Size = New System.Drawing.Size(29, 17)
        Me.KryptonLabel44.TabIndex = 15
        Me.KryptonLabel44.Values.Text = "HR:"
        '
        'KryptonLabel43
        '
        Me.KryptonLabel43.Location = New System.Drawing.Point(155, 54)
        Me.KryptonLabel43.Name = "KryptonLabel43"
        Me.KryptonLabel43.Size = New System.Drawing.Size(27, 17)
        Me.KryptonLabel43.TabIndex = 14
        Me.KryptonLabel43.Values.Text = "FB:"
        '
        'KryptonLabel42
        '
        Me.KryptonLabel42.Location = New System.Drawing.Point(155, 79)
        Me.KryptonLabel42.Name = "KryptonLabel42"
        Me.KryptonLabel42.Size = New System.Drawing.Size(28, 17)
        Me.KryptonLabel42.TabIndex = 13
        Me.KryptonLabel42.Values.Text = "GB:"
        '
        'KryptonLabel41
        '
        Me.KryptonLabel41.Location = New System.Drawing.Point(155, 129)
        Me.KryptonLabel41.Name = "KryptonLabel41"
        Me.KryptonLabel41.Size = New System.Drawing.Size(37, 17)
        Me.KryptonLabel41.TabIndex = 12
        Me.KryptonLabel41.Values.Text = "Balls:"
        '
        'KryptonLabel40
        '
        Me.KryptonLabel40.Location = New System.Drawing.Point(155, 154)
        Me.KryptonLabel40.Name = "KryptonLabel40"
        Me.KryptonLabel40.Size = New System.Drawing.Size(48, 17)
        Me.KryptonLabel40.TabIndex = 11
        Me.KryptonLabel40.Values.Text = "Strikes:"
        '
        'KryptonLabel39
        '
        Me.KryptonLabel39.Location = New System.Drawing.Point(155, 178)
        Me.KryptonLabel39.Name = "KryptonLabel39"
        Me.KryptonLabel39.Size = New System.Drawing.Size(31, 17)
        Me.KryptonLabel39.TabIndex = 10
        Me.KryptonLabel39.Values.Text = "WP:"
        '
        'KryptonLabel38
        '
        Me.KryptonLabel38.Location = New System.Drawing.Point(276, 6)
        Me.KryptonLabel38.Name = "KryptonLabel38"
        Me.KryptonLabel38.Size = New System.Drawing.Size(56, 17)
        Me.KryptonLabel38.TabIndex = 9
        Me.KryptonLabel38.Values.Text = "Decision:"
        '
        'KryptonLabel37
        '
        Me.KryptonLabel37.Location = New System.Drawing.Point(276, 31)
        Me.KryptonLabel37.Name = "KryptonLabel37"
        Me.KryptonLabel37.Size = New System.Drawing.Size(29, 17)
        Me.KryptonLabel37.TabIndex = 8
        Me.KryptonLabel37.Values.Text = "CG:"
        '
        'KryptonLabel36
        '
        Me.KryptonLabel36.Location = New System.Drawing.Point(155, 104)
        Me.KryptonLabel36.Name = "KryptonLabel36"
        Me.KryptonLabel36.Size = New System.Drawing.Size(35, 17)
        Me.KryptonLabel36.TabIndex = 7
        Me.KryptonLabel36.Values.Text = "HBP:"
        '
        'KryptonLabel35
        '
        Me.KryptonLabel35.Location = New System.Drawing.Point(3, 204)
        Me.KryptonLabel35.Name = "KryptonLabel35"
        Me.KryptonLabel35.Size = New System.Drawing.Size(27, 17)
        Me.KryptonLabel35.TabIndex = 6
        Me.KryptonLabel35.Values.Text = "2B:"
        '
        'KryptonLabel34
        '
        Me.KryptonLabel34.Location = New System.Drawing.Point(3, 128)
        Me.KryptonLabel34.Name = "KryptonLabel34"
        Me.KryptonLabel34.Size = New System.Drawing.Size(21, 17)
        Me.KryptonLabel34.TabIndex = 5
        Me.KryptonLabel34.Values.Text = "K:"
        '
        'KryptonLabel33
        '
        Me.KryptonLabel33.Location = New System.Drawing.Point(3, 153)
        Me.KryptonLabel33.Name = "KryptonLabel33"
        Me.KryptonLabel33.Size = New System.Drawing.Size(28, 17)
        Me.KryptonLabel33.TabIndex = 4
        Me.KryptonLabel33.Values.Text = "BB:"
        '
        'KryptonLabel32
        '
        Me.KryptonLabel32.Location = New System.Drawing.Point(3, 178)
        Me.KryptonLabel32.Name = "KryptonLabel32"
        Me.KryptonLabel32.Size = New System.Drawing.Size(27, 17)
        Me.KryptonLabel32.TabIndex = 3
        Me.KryptonLabel32.Values.Text = "1B:"
        '
        'KryptonLabel31
        '
        Me.KryptonLabel31.Location = New System.Drawing.Point(3, 3)
        Me.KryptonLabel31.Name = "KryptonLabel31"
        Me.KryptonLabel31.Size = New System.Drawing.Size(33, 17)
        Me.KryptonLabel31.TabIndex = 0
        Me.KryptonLabel31.Values.Text = "App:"
        '
        'KryptonLabel30
        '
        Me.KryptonLabel30.Location = New System.Drawing.Point(3, 103)
        Me.KryptonLabel30.Name = "KryptonLabel30"
        Me.KryptonLabel30.Size = New System.Drawing.Size(28, 17)
        Me.KryptonLabel30.TabIndex = 1
        Me.KryptonLabel30.Values.Text = "ER:"
        '
        'KryptonLabel29
        '
        Me.KryptonLabel29.Location = New System.Drawing.Point(3, 78)
        Me.KryptonLabel29.Name = "KryptonLabel29"
        Me.KryptonLabel29.Size = New System.Drawing.Size(21, 17)
        Me.KryptonLabel29.TabIndex = 3
        Me.KryptonLabel29.Values.Text = "R:"
        '
        'KryptonLabel48
        '
        Me.KryptonLabel48.Location = New System.Drawing.Point(88, 30)
        Me.KryptonLabel48.Name = "KryptonLabel48"
        Me.KryptonLabel48.Size = New System.Drawing.Size(14, 17)
        Me.KryptonLabel48.TabIndex = 2
        Me.KryptonLabel48.Values.Text = "."
        '
        'pnlFielding
        '
        Me.pnlFielding.Controls.Add(Me.txtFielding5)
        Me.pnlFielding.Controls.Add(Me.lblFielding5)
        Me.pnlFielding.Controls.Add(Me.txtFielding4)
        Me.pnlFielding.Controls.Add(Me.lblFielding4)
        Me.pnlFielding.Controls.Add(Me.txtFielding3)
        Me.pnlFielding.Controls.Add(Me.lblFielding3)
        Me.pnlFielding.Controls.Add(Me.txtFielding2)
        Me.pnlFielding.Controls.Add(Me.lblFielding2)
        Me.pnlFielding.Controls.Add(Me.txtFielding1)
        Me.pnlFielding.Controls.Add(Me.lblFielding1)
        Me.pnlFielding.Controls.Add(Me.txtFCS)
        Me.pnlFielding.Controls.Add(Me.txtFSB)
        Me.pnlFielding.Controls.Add(Me.txtFPB)
        Me.pnlFielding.Controls.Add(Me.cmbFInn)
        Me.pnlFielding.Controls.Add(Me.KryptonLabel56)
        Me.pnlFielding.Controls.Add(Me.KryptonLabel55)
        Me.pnlFielding.Controls.Add(Me.KryptonLabel54)
        Me.pnlFielding.Controls.Add(Me.KryptonLabel53)
        Me.pnlFielding.Controls.Add(Me.KryptonLabel52)
        Me.pnlFielding.Controls.Add(Me.KryptonLabel51)
        Me.pnlFielding.Controls.Add(Me.KryptonLabel50)
        Me.pnlFielding.Controls.Add(Me.txtFE)
        Me.pnlFielding.Controls.Add(Me.txtFDP)
        Me.pnlFielding.Controls.Add(Me.txtFA)
        Me.pnlFielding.Controls.Add(Me.txtFPO)
        Me.pnlFielding.Controls.Add(Me.txtFInn)
        Me.pnlFielding.Controls.Add(Me.KryptonLabel49)
        Me.pnlFielding.Controls.Add(Me.KryptonLabel58)
        Me.pnlFielding.Location = New System.Drawing.Point(117, 12)
        Me.pnlFielding.Name = "pnlFielding"
        Me.pnlFielding.PanelBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.PanelAlternate
        Me.pnlFielding.Size = New System.Drawing.Size(343, 213)
        Me.pnlFielding.TabIndex = 1
        '
        'txtFielding5
        '
        Me.txtFielding5.Location = New System.Drawing.Point(201, 102)
        Me.txtFielding5.Name = "txtFielding5"
        Me.txtFielding5.Size = New System.Drawing.Size(49, 20)
        Me.txtFielding5.TabIndex = 87
        Me.txtFielding5.Visible = False
        '
        'lblFielding5
        '
        Me.lblFielding5.Location = New System.Drawing.Point(147, 101)
        Me.lblFielding5.Name = "lblFielding5"
        Me.lblFielding5.Size = New System.Drawing.Size(10, 17)
        Me.lblFielding5.TabIndex = 86
        Me.lblFielding5.Values.Text = " "
        '
        'txtFielding4
        '
        Me.txtFielding4.Location = New System.Drawing.Point(201, 77)
        Me.txtFielding4.Name = "txtFielding4"
        Me.txtFielding4.Size = New System.Drawing.Size(49, 20)
        Me.txtFielding4.TabIndex = 85
        Me.txtFielding4.Visible = False
        '
        'lblFielding4
        '
        Me.lblFielding4.Location = New System.Drawing.Point(147, 77)
        Me.lblFielding4.Name = "lblFielding4"
        Me.lblFielding4.Size = New System.Drawing.Size(10, 17)
        Me.lblFielding4.TabIndex = 84
        Me.lblFielding4.Values.Text = " "
        '
        'txtFielding3
        '
        Me.txtFielding3.Location = New System.Drawing.Point(201, 52)
        Me.txtFielding3.Name = "txtFielding3"
        Me.txtFielding3.Size = New System.Drawing.Size(49, 20)
        Me.txtFielding3.TabIndex = 83
        Me.txtFielding3.Visible = False
        '
        'lblFielding3
        '
        Me.lblFielding3.Location = New System.Drawing.Point(147, 52)
        Me.lblFielding3.Name = "lblFielding3"
        Me.lblFielding3.Size = New System.Drawing.Size(10, 17)
        Me.lblFielding3.TabIndex = 82
        Me.lblFielding3.Values.Text = " "
        '
        'txtFielding2
        '
        Me.txtFielding2.Location = New System.Drawing.Point(201, 27)
        Me.txtFielding2.Name = "txtFielding2"
        Me.txtFielding2.Size = New System.Drawing.Size(49, 20)
        Me.txtFielding2.TabIndex = 81
        Me.txtFielding2.Visible = False
        '
        'lblFielding2
        '
        Me.lblFielding2.Location = New System.Drawing.Point(147, 26)
        Me.lblFielding2.Name = "lblFielding2"
        Me.lblFielding2.Size = New System.Drawing.Size(10, 17)
        Me.lblFielding2.TabIndex = 80
        Me.lblFielding2.Values.Text = " "
        '
        'txtFielding1
        '
        Me.txtFielding1.Location = New System.Drawing.Point(201, 3)
        Me.txtFielding1.Name = "txtFielding1"
        Me.txtFielding1.Size = New System.Drawing.Size(49, 20)
        Me.txtFielding1.TabIndex = 79
        Me.txtFielding1.Visible = False
        '
        'lblFielding1
        '
        Me.lblFielding1.Location = New System.Drawing.Point(147, 3)
        Me.lblFielding1.Name = "lblFielding1"
        Me.lblFielding1.Size = New System.Drawing.Size(10, 17)
        Me.lblFielding1.TabIndex = 78
        Me.lblFielding1.Values.Text = " "
        '
        'KryptonLabel56
        '
        Me.KryptonLabel56.Location = New System.Drawing.Point(3, 179)
        Me.KryptonLabel56.Name = "KryptonLabel56"
        Me.KryptonLabel56.Size = New System.Drawing.Size(27, 17)
        Me.KryptonLabel56.TabIndex = 7
        Me.KryptonLabel56.Values.Text = "CS:"
        '
        'KryptonLabel55
        '
        Me.KryptonLabel55.Location = New System.Drawing.Point(3, 29)
        Me.KryptonLabel55.Name = "KryptonLabel55"
        Me.KryptonLabel55.Size = New System.Drawing.Size(28, 17)
        Me.KryptonLabel55.TabIndex = 6
        Me.KryptonLabel55.Values.Text = "PO:"
        '
        'KryptonLabel54
        '
        Me.KryptonLabel54.Location = New System.Drawing.Point(3, 54)
        Me.KryptonLabel54.Name = "KryptonLabel54"
        Me.KryptonLabel54.Size = New System.Drawing.Size(21, 17)
        Me.KryptonLabel54.TabIndex = 5
        Me.KryptonLabel54.Values.Text = "A:"
        '
        'KryptonLabel53
        '
        Me.KryptonLabel53.Location = New System.Drawing.Point(3, 79)
        Me.KryptonLabel53.Name = "KryptonLabel53"
        Me.KryptonLabel53.Size = New System.Drawing.Size(28, 17)
        Me.KryptonLabel53.TabIndex = 4
        Me.KryptonLabel53.Values.Text = "DP:"
        '
        'KryptonLabel52
        '
        Me.KryptonLabel52.Location = New System.Drawing.Point(3, 104)
        Me.KryptonLabel52.Name = "KryptonLabel52"
        Me.KryptonLabel52.Size = New System.Drawing.Size(21, 17)
        Me.KryptonLabel52.TabIndex = 3
        Me.KryptonLabel52.Values.Text = "E:"
        '
        'KryptonLabel51
        '
        Me.KryptonLabel51.Location = New System.Drawing.Point(3, 129)
        Me.KryptonLabel51.Name = "KryptonLabel51"
        Me.KryptonLabel51.Size = New System.Drawing.Size(27, 17)
        Me.KryptonLabel51.TabIndex = 2
        Me.KryptonLabel51.Values.Text = "PB:"
        '
        'KryptonLabel50
        '
        Me.KryptonLabel50.Location = New System.Drawing.Point(3, 154)
        Me.KryptonLabel50.Name = "KryptonLabel50"
        Me.KryptonLabel50.Size = New System.Drawing.Size(27, 17)
        Me.KryptonLabel50.TabIndex = 1
        Me.KryptonLabel50.Values.Text = "SB:"
        '
        'KryptonLabel49
        '
        Me.KryptonLabel49.Location = New System.Drawing.Point(3, 3)
        Me.KryptonLabel49.Name = "KryptonLabel49"
        Me.KryptonLabel49.Size = New System.Drawing.Size(31, 17)
        Me.KryptonLabel49.TabIndex = 0
        Me.KryptonLabel49.Values.Text = "Inn:"
        '
        'KryptonLabel58
        '
        Me.KryptonLabel58.Location = New System.Drawing.Point(81, 5)
        Me.KryptonLabel58.Name = "KryptonLabel58"
        Me.KryptonLabel58.Size = New System.Drawing.Size(14, 17)
        Me.KryptonLabel58.TabIndex = 77
        Me.KryptonLabel58.Values.Text = "."
        '
        'pnlCheckBoxPanel
        '
        Me.pnlCheckBoxPanel.Controls.Add(Me.btnHitPlacement)
        Me.pnlCheckBoxPanel.Controls.Add(Me.btnFielding)
        Me.pnlCheckBoxPanel.Controls.Add(Me.btnPitching)
        Me.pnlCheckBoxPanel.Controls.Add(Me.btnBatting)
        Me.pnlCheckBoxPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlCheckBoxPanel.Location = New System.Drawing.Point(0, 0)
        Me.pnlCheckBoxPanel.Name = "pnlCheckBoxPanel"
        Me.pnlCheckBoxPanel.Size = New System.Drawing.Size(478, 29)
        Me.pnlCheckBoxPanel.TabIndex = 6
        '
        'btnHitPlacement
        '
        Me.btnHitPlacement.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnHitPlacement.Location = New System.Drawing.Point(70, 4)
        Me.btnHitPlacement.Name = "btnHitPlacement"
        Me.btnHitPlacement.Size = New System.Drawing.Size(91, 25)
        Me.btnHitPlacement.StateCommon.Border.DrawBorders = CType(((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.btnHitPlacement.StateCommon.Border.GraphicsHint = ComponentFactory.Krypton.Toolkit.PaletteGraphicsHint.AntiAlias
        Me.btnHitPlacement.StateCommon.Border.Rounding = 5
        Me.btnHitPlacement.TabIndex = 3
        Me.btnHitPlacement.Values.Text = "Hit Placement"
        '
        'btnFielding
        '
        Me.btnFielding.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnFielding.Location = New System.Drawing.Point(232, 4)
        Me.btnFielding.Name = "btnFielding"
        Me.btnFielding.Size = New System.Drawing.Size(71, 25)
        Me.btnFielding.StateCommon.Border.DrawBorders = CType(((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.btnFielding.StateCommon.Border.GraphicsHint = ComponentFactory.Krypton.Toolkit.PaletteGraphicsHint.AntiAlias
        Me.btnFielding.StateCommon.Border.Rounding = 5
        Me.btnFielding.TabIndex = 2
        Me.btnFielding.Values.Text = "Fielding"
        '
        'btnPitching
        '
        Me.btnPitching.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnPitching.Location = New System.Drawing.Point(161, 4)
        Me.btnPitching.Name = "btnPitching"
        Me.btnPitching.Size = New System.Drawing.Size(71, 25)
        Me.btnPitching.StateCommon.Border.DrawBorders = CType(((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.btnPitching.StateCommon.Border.GraphicsHint = ComponentFactory.Krypton.Toolkit.PaletteGraphicsHint.AntiAlias
        Me.btnPitching.StateCommon.Border.Rounding = 5
        Me.btnPitching.TabIndex = 1
        Me.btnPitching.Values.Text = "Pitching"
        '
        'btnBatting
        '
        Me.btnBatting.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnBatting.Checked = True
        Me.btnBatting.Location = New System.Drawing.Point(-1, 4)
        Me.btnBatting.Name = "btnBatting"
        Me.btnBatting.Size = New System.Drawing.Size(71, 25)
        Me.btnBatting.StateCommon.Border.DrawBorders = CType(((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.btnBatting.StateCommon.Border.GraphicsHint = ComponentFactory.Krypton.Toolkit.PaletteGraphicsHint.AntiAlias
        Me.btnBatting.StateCommon.Border.Rounding = 5
        Me.btnBatting.TabIndex = 0
        Me.btnBatting.Values.Text = "Batting"
        '
        'KryptonLabel3
        '
        Me.KryptonLabel3.Location = New System.Drawing.Point(8, 60)
        Me.KryptonLabel3.Name = "KryptonLabel3"
        Me.KryptonLabel3.Size = New System.Drawing.Size(47, 17)
        Me.KryptonLabel3.TabIndex = 0
        Me.KryptonLabel3.Values.Text = "Scoring"
        '
        'KryptonGroup1
        '
        Me.KryptonGroup1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonGroup1.GroupBackStyle = CType(57, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.KryptonGroup1.GroupBorderStyle = CType(1, ComponentFactory.Krypton.Toolkit.PaletteBorderStyle)
        Me.KryptonGroup1.Location = New System.Drawing.Point(3, 70)
        Me.KryptonGroup1.Name = "KryptonGroup1"
        '
        'KryptonGroup1.Panel
        '
        Me.KryptonGroup1.Panel.Controls.Add(Me.lblHomeScore)
        Me.KryptonGroup1.Panel.Controls.Add(Me.lblVisitorScore)
        Me.KryptonGroup1.Panel.Controls.Add(Me.lblHome)
        Me.KryptonGroup1.Panel.Controls.Add(Me.lblVisitor)
        Me.KryptonGroup1.Panel.Controls.Add(Me.KryptonLabel13)
        Me.KryptonGroup1.Panel.Controls.Add(Me.KryptonLabel12)
        Me.KryptonGroup1.Panel.Controls.Add(Me.KryptonLabel11)
        Me.KryptonGroup1.Panel.Controls.Add(Me.KryptonLabel10)
        Me.KryptonGroup1.Panel.Controls.Add(Me.KryptonLabel9)
        Me.KryptonGroup1.Panel.Controls.Add(Me.KryptonLabel8)
        Me.KryptonGroup1.Panel.Controls.Add(Me.KryptonLabel7)
        Me.KryptonGroup1.Panel.Controls.Add(Me.KryptonLabel6)
        Me.KryptonGroup1.Panel.Controls.Add(Me.KryptonLabel5)
        Me.KryptonGroup1.Panel.Controls.Add(Me.KryptonLabel4)
        Me.KryptonGroup1.Panel.Controls.Add(Me.txtVisitor1)
        Me.KryptonGroup1.Panel.Controls.Add(Me.txtVisitor5)
        Me.KryptonGroup1.Panel.Controls.Add(Me.txtVisitor6)
        Me.KryptonGroup1.Panel.Controls.Add(Me.txtHomeX)
        Me.KryptonGroup1.Panel.Controls.Add(Me.txtVisitor7)
        Me.KryptonGroup1.Panel.Controls.Add(Me.txtVisitorX)
        Me.KryptonGroup1.Panel.Controls.Add(Me.txtVisitor4)
        Me.KryptonGroup1.Panel.Controls.Add(Me.txtVisitor3)
        Me.KryptonGroup1.Panel.Controls.Add(Me.txtVisitor2)
        Me.KryptonGroup1.Panel.Controls.Add(Me.txtVisitor8)
        Me.KryptonGroup1.Panel.Controls.Add(Me.txtVisitor9)
        Me.KryptonGroup1.Panel.Controls.Add(Me.txtHome1)
        Me.KryptonGroup1.Panel.Controls.Add(Me.txtHome5)
        Me.KryptonGroup1.Panel.Controls.Add(Me.txtHome6)
        Me.KryptonGroup1.Panel.Controls.Add(Me.txtHome7)
        Me.KryptonGroup1.Panel.Controls.Add(Me.txtHome4)
        Me.KryptonGroup1.Panel.Controls.Add(Me.txtHome3)
        Me.KryptonGroup1.Panel.Controls.Add(Me.txtHome9)
        Me.KryptonGroup1.Panel.Controls.Add(Me.txtHome2)
        Me.KryptonGroup1.Panel.Controls.Add(Me.txtHome8)
        Me.KryptonGroup1.Size = New System.Drawing.Size(484, 93)
        Me.KryptonGroup1.StateNormal.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.KryptonGroup1.StateNormal.Border.GraphicsHint = ComponentFactory.Krypton.Toolkit.PaletteGraphicsHint.AntiAlias
        Me.KryptonGroup1.StateNormal.Border.Rounding = 3
        Me.KryptonGroup1.TabIndex = 0
        '
        'lblHomeScore
        '
        Me.lblHomeScore.AutoSize = False
        Me.lblHomeScore.Location = New System.Drawing.Point(446, 58)
        Me.lblHomeScore.Name = "lblHomeScore"
        Me.lblHomeScore.Size = New System.Drawing.Size(31, 19)
        Me.lblHomeScore.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.lblHomeScore.TabIndex = 48
        Me.lblHomeScore.Values.Text = ""
        '
        'lblVisitorScore
        '
        Me.lblVisitorScore.AutoSize = False
        Me.lblVisitorScore.Location = New System.Drawing.Point(446, 32)
        Me.lblVisitorScore.Name = "lblVisitorScore"
        Me.lblVisitorScore.Size = New System.Drawing.Size(31, 19)
        Me.lblVisitorScore.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.lblVisitorScore.TabIndex = 47
        Me.lblVisitorScore.Values.Text = ""
        '
        'lblHome
        '
        Me.lblHome.Location = New System.Drawing.Point(4, 54)
        Me.lblHome.Name = "lblHome"
        Me.lblHome.Size = New System.Drawing.Size(39, 17)
        Me.lblHome.TabIndex = 46
        Me.lblHome.Values.Text = "Home"
        '
        'lblVisitor
        '
        Me.lblVisitor.Location = New System.Drawing.Point(3, 29)
        Me.lblVisitor.Name = "lblVisitor"
        Me.lblVisitor.Size = New System.Drawing.Size(41, 17)
        Me.lblVisitor.TabIndex = 45
        Me.lblVisitor.Values.Text = "Visitor"
        '
        'KryptonLabel13
        '
        Me.KryptonLabel13.AutoSize = False
        Me.KryptonLabel13.Location = New System.Drawing.Point(412, 6)
        Me.KryptonLabel13.Name = "KryptonLabel13"
        Me.KryptonLabel13.Size = New System.Drawing.Size(28, 25)
        Me.KryptonLabel13.TabIndex = 44
        Me.KryptonLabel13.Values.Text = "X"
        '
        'KryptonLabel12
        '
        Me.KryptonLabel12.AutoSize = False
        Me.KryptonLabel12.Location = New System.Drawing.Point(378, 6)
        Me.KryptonLabel12.Name = "KryptonLabel12"
        Me.KryptonLabel12.Size = New System.Drawing.Size(28, 25)
        Me.KryptonLabel12.TabIndex = 43
        Me.KryptonLabel12.Values.Text = "9"
        '
        'KryptonLabel11
        '
        Me.KryptonLabel11.AutoSize = False
        Me.KryptonLabel11.Location = New System.Drawing.Point(344, 6)
        Me.KryptonLabel11.Name = "KryptonLabel11"
        Me.KryptonLabel11.Size = New System.Drawing.Size(28, 25)
        Me.KryptonLabel11.TabIndex = 42
        Me.KryptonLabel11.Values.Text = "8"
        '
        'KryptonLabel10
        '
        Me.KryptonLabel10.AutoSize = False
        Me.KryptonLabel10.Location = New System.Drawing.Point(310, 6)
        Me.KryptonLabel10.Name = "KryptonLabel10"
        Me.KryptonLabel10.Size = New System.Drawing.Size(28, 25)
        Me.KryptonLabel10.TabIndex = 41
        Me.KryptonLabel10.Values.Text = "7"
        '
        'KryptonLabel9
        '
        Me.KryptonLabel9.AutoSize = False
        Me.KryptonLabel9.Location = New System.Drawing.Point(276, 6)
        Me.KryptonLabel9.Name = "KryptonLabel9"
        Me.KryptonLabel9.Size = New System.Drawing.Size(28, 25)
        Me.KryptonLabel9.TabIndex = 40
        Me.KryptonLabel9.Values.Text = "6"
        '
        'KryptonLabel8
        '
        Me.KryptonLabel8.AutoSize = False
        Me.KryptonLabel8.Location = New System.Drawing.Point(242, 6)
        Me.KryptonLabel8.Name = "KryptonLabel8"
        Me.KryptonLabel8.Size = New System.Drawing.Size(28, 25)
        Me.KryptonLabel8.TabIndex = 39
        Me.KryptonLabel8.Values.Text = "5"
        '
        'KryptonLabel7
        '
        Me.KryptonLabel7.AutoSize = False
        Me.KryptonLabel7.Location = New System.Drawing.Point(208, 6)
        Me.KryptonLabel7.Name = "KryptonLabel7"
        Me.KryptonLabel7.Size = New System.Drawing.Size(28, 25)
        Me.KryptonLabel7.TabIndex = 38
        Me.KryptonLabel7.Values.Text = "4"
        '
        'KryptonLabel6
        '
        Me.KryptonLabel6.AutoSize = False
        Me.KryptonLabel6.Location = New System.Drawing.Point(174, 6)
        Me.KryptonLabel6.Name = "KryptonLabel6"
        Me.KryptonLabel6.Size = New System.Drawing.Size(28, 25)
        Me.KryptonLabel6.TabIndex = 37
        Me.KryptonLabel6.Values.Text = "3"
        '
        'KryptonLabel5
        '
        Me.KryptonLabel5.AutoSize = False
        Me.KryptonLabel5.Location = New System.Drawing.Point(140, 6)
        Me.KryptonLabel5.Name = "KryptonLabel5"
        Me.KryptonLabel5.Size = New System.Drawing.Size(28, 25)
        Me.KryptonLabel5.TabIndex = 36
        Me.KryptonLabel5.Values.Text = "2"
        '
        'KryptonLabel4
        '
        Me.KryptonLabel4.AutoSize = False
        Me.KryptonLabel4.Location = New System.Drawing.Point(106, 6)
        Me.KryptonLabel4.Name = "KryptonLabel4"
        Me.KryptonLabel4.Size = New System.Drawing.Size(28, 25)
        Me.KryptonLabel4.TabIndex = 35
        Me.KryptonLabel4.Values.Text = "1"
        '
        'KryptonLabel2
        '
        Me.KryptonLabel2.Location = New System.Drawing.Point(3, 28)
        Me.KryptonLabel2.Name = "KryptonLabel2"
        Me.KryptonLabel2.Size = New System.Drawing.Size(45, 17)
        Me.KryptonLabel2.TabIndex = 1
        Me.KryptonLabel2.Values.Text = "Player:"
        '
        'KryptonLabel1
        '
        Me.KryptonLabel1.Location = New System.Drawing.Point(3, 3)
        Me.KryptonLabel1.Name = "KryptonLabel1"
        Me.KryptonLabel1.Size = New System.Drawing.Size(43, 17)
        Me.KryptonLabel1.TabIndex = 0
        Me.KryptonLabel1.Values.Text = "Game:"
        '
        'KryptonCheckSet1
        '
        Me.KryptonCheckSet1.CheckButtons.Add(Me.btnFielding)
        Me.KryptonCheckSet1.CheckButtons.Add(Me.btnPitching)
        Me.KryptonCheckSet1.CheckButtons.Add(Me.btnBatting)
        Me.KryptonCheckSet1.CheckButtons.Add(Me.btnHitPlacement)
        Me.KryptonCheckSet1.CheckedButton = Me.btnBatting
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'KryptonPanel1
        '
        Me.KryptonPanel1.Controls.Add(Me.KryptonPanel2)
        Me.KryptonPanel1.Controls.Add(Me.KryptonLabel3)
        Me.KryptonPanel1.Controls.Add(Me.KryptonGroup1)
        Me.KryptonPanel1.Controls.Add(Me.KryptonLabel2)
        Me.KryptonPanel1.Controls.Add(Me.KryptonLabel1)
        Me.KryptonPanel1.Controls.Add(Me.cmbGame)
        Me.KryptonPanel1.Controls.Add(Me.cmbPlayer)
        Me.KryptonPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanel1.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanel1.Name = "KryptonPanel1"
        Me.KryptonPanel1.Size = New System.Drawing.Size(494, 507)
        Me.KryptonPanel1.TabIndex = 0
        '
        'frmGameStats
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(494, 507)
        Me.Controls.Add(Me.KryptonPanel1)
        Me.Icon = Global.StatManager.My.Resources.Resources.field
        Me.Name = "frmGameStats"
        Me.Text = "Game Stats"
        CType(Me.KryptonPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel2.ResumeLayout(False)
        Me.KryptonGroup2.Panel.ResumeLayout(False)
        CType(Me.KryptonGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroup2.ResumeLayout(False)
        CType(Me.pnlHitPlacement, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlHitPlacement.ResumeLayout(False)
        Me.pnlHitPlacement.PerformLayout()
        CType(Me.pnlBatting, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBatting.ResumeLayout(False)
        Me.pnlBatting.PerformLayout()
        CType(Me.pnlPitching, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPitching.ResumeLayout(False)
        Me.pnlPitching.PerformLayout()
        CType(Me.pnlFielding, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlFielding.ResumeLayout(False)
        Me.pnlFielding.PerformLayout()
        CType(Me.pnlCheckBoxPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCheckBoxPanel.ResumeLayout(False)
        Me.KryptonGroup1.Panel.ResumeLayout(False)
        Me.KryptonGroup1.Panel.PerformLayout()
        CType(Me.KryptonGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroup1.ResumeLayout(False)
        CType(Me.KryptonCheckSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel1.ResumeLayout(False)
        Me.KryptonPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

#Region "Form Layout Controls"
    ''' <summary>
    ''' Friend WithEvents lets any Handles clause in this partial class bind to these controls, and
    ''' assigning a new control to a field moves those handlers onto it. Friend also exposes each
    ''' field to the whole assembly, so renaming one can break code outside this form.
    ''' </summary>
    Friend WithEvents cmbGame As ComboBox
    Friend WithEvents cmbPlayer As ComboBox
    Friend WithEvents txtPA As TextBox
    Friend WithEvents txtSB As TextBox
    Friend WithEvents txtCS As TextBox
    Friend WithEvents txtBB As TextBox
    Friend WithEvents txtK As TextBox
    Friend WithEvents txt1B As TextBox
    Friend WithEvents txt2B As TextBox
    Friend WithEvents txt3B As TextBox
    Friend WithEvents txtHR As TextBox
    Friend WithEvents txtR As TextBox
    Friend WithEvents txtRBI As TextBox
    Friend WithEvents txtHBP As TextBox
    Friend WithEvents txtROE As TextBox
    Friend WithEvents txtFC As TextBox
    Friend WithEvents txtSAC As TextBox
    Friend WithEvents txtPIP As TextBox
    Friend WithEvents txtPBF As TextBox
    Friend WithEvents txtPR As TextBox
    Friend WithEvents txtPER As TextBox
    Friend WithEvents txtPK As TextBox
    Friend WithEvents txtPBB As TextBox
    Friend WithEvents txtP1B As TextBox
    Friend WithEvents txtPStrikes As TextBox
    Friend WithEvents txtPBalls As TextBox
    Friend WithEvents txtP2B As TextBox
    Friend WithEvents txtPWP As TextBox
    Friend WithEvents txtPHBP As TextBox
    Friend WithEvents txtPFB As TextBox
    Friend WithEvents txtPGB As TextBox
    Friend WithEvents txtPHR As TextBox
    Friend WithEvents txtP3B As TextBox
    Friend WithEvents txtFPO As TextBox
    Friend WithEvents txtFA As TextBox
    Friend WithEvents txtFDP As TextBox
    Friend WithEvents txtFE As TextBox
    Friend WithEvents chkPCG As CheckBox
    Friend WithEvents cmbPDecision As ComboBox
    ''' <summary>
    ''' The home and visitor run boxes are declared out of numeric order. Declaration order has no
    ''' effect on tab order or layout, which come from TabIndex and the order in which controls are
    ''' added.
    ''' </summary>
    Friend WithEvents txtHome1 As TextBox
    Friend WithEvents txtVisitor9 As TextBox
    Friend WithEvents txtVisitor8 As TextBox
    Friend WithEvents txtVisitor2 As TextBox
    Friend WithEvents txtVisitor3 As TextBox
    Friend WithEvents txtVisitor4 As TextBox
    Friend WithEvents txtVisitor7 As TextBox
    Friend WithEvents txtVisitor6 As TextBox
    Friend WithEvents txtVisitor5 As TextBox
    Friend WithEvents txtVisitor1 As TextBox
    Friend WithEvents txtHome9 As TextBox
    Friend WithEvents txtHome8 As TextBox
    Friend WithEvents txtHome2 As TextBox
    Friend WithEvents txtHome3 As TextBox
    Friend WithEvents txtHome4 As TextBox
    Friend WithEvents txtHome7 As TextBox
    Friend WithEvents txtHome6 As TextBox
    Friend WithEvents txtHome5 As TextBox
    Friend WithEvents txtHomeX As TextBox
    Friend WithEvents txtVisitorX As TextBox
    Friend WithEvents cmbPIP As ComboBox
    Friend WithEvents cmbFInn As ComboBox
    Friend WithEvents txtFInn As TextBox
    Friend WithEvents txtFPB As TextBox
    Friend WithEvents txtFSB As TextBox
    Friend WithEvents txtFCS As TextBox
    ''' <summary>
    ''' Only these label, group and panel fields use Krypton types, which are resolved through the
    ''' ComponentFactory.Krypton.Toolkit import above.
    ''' </summary>
    Friend WithEvents KryptonLabel2 As KryptonLabel
    Friend WithEvents KryptonLabel1 As KryptonLabel
    Friend WithEvents KryptonGroup1 As KryptonGroup
    Friend WithEvents KryptonLabel3 As KryptonLabel
    Friend WithEvents KryptonLabel13 As KryptonLabel
    Friend WithEvents KryptonLabel12 As KryptonLabel
    Friend WithEvents KryptonLabel11 As KryptonLabel
    Friend WithEvents KryptonLabel10 As KryptonLabel
    Friend WithEvents KryptonLabel9 As KryptonLabel
    Friend WithEvents KryptonLabel8 As KryptonLabel
    Friend WithEvents KryptonLabel7 As KryptonLabel
    Friend WithEvents KryptonLabel6 As KryptonLabel
    Friend WithEvents KryptonLabel5 As KryptonLabel
    Friend WithEvents KryptonLabel4 As KryptonLabel
    Friend WithEvents lblHome As KryptonLabel
    Friend WithEvents lblVisitor As KryptonLabel
    Friend WithEvents KryptonPanel2 As KryptonPanel
#End Region

    Friend WithEvents pnlCheckBoxPanel As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents btnFielding As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents btnPitching As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents btnBatting As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents KryptonCheckSet1 As ComponentFactory.Krypton.Toolkit.KryptonCheckSet
    Friend WithEvents pnlBatting As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents KryptonLabel28 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel27 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel26 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel25 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel24 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel23 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel22 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel21 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel20 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel19 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel18 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel17 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel16 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel15 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel14 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents pnlPitching As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents KryptonLabel47 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel46 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel45 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel44 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel43 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel42 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel41 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel40 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel39 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel38 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel37 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel36 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel35 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel34 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel33 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel32 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel30 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel29 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel31 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel48 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents pnlFielding As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents KryptonLabel56 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel55 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel54 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel53 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel52 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel51 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel50 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel49 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel58 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonGroup2 As ComponentFactory.Krypton.Toolkit.KryptonGroup
    Friend WithEvents chkPApp As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents lblHomeScore As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblVisitorScore As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtLOB As System.Windows.Forms.TextBox
    Friend WithEvents KryptonLabel57 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents btnHitPlacement As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents pnlHitPlacement As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents HitPlacementControl1 As StatManager.HitPlacementControl
    Friend WithEvents lblInstructions As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents rdFlyBall As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents rdGroundBall As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents lblHitType As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents btnAddHitPlacementItem As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents txtGIDP As System.Windows.Forms.TextBox
    Friend WithEvents KryptonLabel59 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtPBK As System.Windows.Forms.TextBox
    Friend WithEvents KryptonLabel60 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents chkBS As System.Windows.Forms.CheckBox
    Friend WithEvents KryptonLabel61 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtBatting5 As System.Windows.Forms.TextBox
    Friend WithEvents lblBatting5 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtBatting4 As System.Windows.Forms.TextBox
    Friend WithEvents lblBatting4 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtBatting3 As System.Windows.Forms.TextBox
    Friend WithEvents lblBatting3 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtBatting2 As System.Windows.Forms.TextBox
    Friend WithEvents lblBatting2 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtBatting1 As System.Windows.Forms.TextBox
    Friend WithEvents lblBatting1 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtPitching5 As System.Windows.Forms.TextBox
    Friend WithEvents lblPitching5 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtPitching4 As System.Windows.Forms.TextBox
    Friend WithEvents lblPitching4 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtPitching3 As System.Windows.Forms.TextBox
    Friend WithEvents txtSF As System.Windows.Forms.TextBox
    Friend WithEvents KryptonLabel62 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtPitching2 As System.Windows.Forms.TextBox
    Friend WithEvents lblPitching3 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtPitching1 As System.Windows.Forms.TextBox
    Friend WithEvents lblPitching2 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblPitching1 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtFielding5 As System.Windows.Forms.TextBox
    Friend WithEvents lblFielding5 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtFielding4 As System.Windows.Forms.TextBox
    Friend WithEvents lblFielding4 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtFielding3 As System.Windows.Forms.TextBox
    Friend WithEvents lblFielding3 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtFielding2 As System.Windows.Forms.TextBox
    Friend WithEvents lblFielding2 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtFielding1 As System.Windows.Forms.TextBox
    Friend WithEvents lblFielding1 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonPanel1 As ComponentFactory.Krypton.Toolkit.KryptonPanel

End Class
