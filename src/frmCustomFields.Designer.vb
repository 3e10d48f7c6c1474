<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCustomFields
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCustomFields))
        Me.KryptonCheckSet1 = New ComponentFactory.Krypton.Toolkit.KryptonCheckSet(Me.components)
        Me.KryptonPanel3 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.KryptonLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonPanel2 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.pnlTopPanel = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.btnBatting = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnPitching = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnFielding = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.KryptonGroupBox1 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.pnlBatting = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.KryptonLabel2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel3 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel4 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel5 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel6 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.pnlFielding = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.KryptonLabel16 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel15 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel14 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel13 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel12 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.pnlPitching = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.KryptonLabel11 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel10 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel9 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel8 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel7 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonWrapLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonWrapLabel()
        Me.KryptonPanel1 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.txtBatting1 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.txtBatting2 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.txtBatting3 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.txtBatting4 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.txtBatting5 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.txtFielding1 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.txtFielding2 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.txtFielding3 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.txtFielding4 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.txtFielding5 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.txtPitching1 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.txtPitching2 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.txtPitching3 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.txtPitching4 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.txtPitching5 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonButton1 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnSave = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        CType(Me.KryptonCheckSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonPanel3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel3.SuspendLayout()
        CType(Me.KryptonPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel2.SuspendLayout()
        CType(Me.pnlTopPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTopPanel.SuspendLayout()
        CType(Me.KryptonGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox1.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox1.Panel.SuspendLayout()
        Me.KryptonGroupBox1.SuspendLayout()
        CType(Me.pnlBatting, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBatting.SuspendLayout()
        CType(Me.pnlFielding, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlFielding.SuspendLayout()
        CType(Me.pnlPitching, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPitching.SuspendLayout()
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'KryptonCheckSet1
        '
        Me.KryptonCheckSet1.CheckButtons.Add(Me.btnBatting)
        Me.KryptonCheckSet1.CheckButtons.Add(Me.btnPitching)
        Me.KryptonCheckSet1.CheckButtons.Add(Me.btnFielding)
        Me.KryptonCheckSet1.CheckedButton = Me.btnBatting
        '
        'KryptonPanel3
        '
        Me.KryptonPanel3.Controls.Add(Me.btnSave)
        Me.KryptonPanel3.Controls.Add(Me.KryptonButton1)
        Me.KryptonPanel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.KryptonPanel3.Location = New System.Drawing.Point(0, 325)
        Me.KryptonPanel3.Name = "KryptonPanel3"
        Me.KryptonPanel3.Size = New System.Drawing.Size(387, 44)
        Me.KryptonPanel3.TabIndex = 1
        '
        'KryptonLabel1
        '
        Me.KryptonLabel1.Location = New System.Drawing.Point(3, 12)
        Me.KryptonLabel1.Name = "KryptonLabel1"
        Me.KryptonLabel1.Size = New System.Drawing.Size(6, 2)
        Me.KryptonLabel1.TabIndex = 0
        Me.KryptonLabel1.Values.Text = ""
        '
        'KryptonPanel2
        '
        Me.KryptonPanel2.Controls.Add(Me.KryptonGroupBox1)
        Me.KryptonPanel2.Controls.Add(Me.pnlTopPanel)
        Me.KryptonPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanel2.Location = New System.Drawing.Point(0, 63)
        Me.KryptonPanel2.Name = "KryptonPanel2"
        Me.KryptonPanel2.Padding = New System.Windows.Forms.Padding(0, 0, 0, 10)
        Me.KryptonPanel2.Size = New System.Drawing.Size(387, 306)
        Me.KryptonPanel2.TabIndex = 6
        '
        'pnlTopPanel
        '
        Me.pnlTopPanel.Controls.Add(Me.btnFielding)
        Me.pnlTopPanel.Controls.Add(Me.btnPitching)
        Me.pnlTopPanel.Controls.Add(Me.btnBatting)
        Me.pnlTopPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTopPanel.Location = New System.Drawing.Point(0, 0)
        Me.pnlTopPanel.Name = "pnlTopPanel"
        Me.pnlTopPanel.Padding = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.pnlTopPanel.Size = New System.Drawing.Size(387, 26)
        Me.pnlTopPanel.TabIndex = 5
        '
        'btnBatting
        '
        Me.btnBatting.Checked = True
        Me.btnBatting.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnBatting.Location = New System.Drawing.Point(1, 0)
        Me.btnBatting.Name = "btnBatting"
        Me.btnBatting.Size = New System.Drawing.Size(86, 26)
        Me.btnBatting.StateCommon.Border.DrawBorders = CType(((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.btnBatting.StateCommon.Border.Rounding = 5
        Me.btnBatting.TabIndex = 0
        Me.btnBatting.Values.Text = "Batting"
        '
        'btnPitching
        '
        Me.btnPitching.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnPitching.Location = New System.Drawing.Point(87, 0)
        Me.btnPitching.Name = "btnPitching"
        Me.btnPitching.Size = New System.Drawing.Size(87, 26)
        Me.btnPitching.StateCommon.Border.DrawBorders = CType(((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.btnPitching.StateCommon.Border.Rounding = 5
        Me.btnPitching.TabIndex = 1
        Me.btnPitching.Values.Text = "Pitching"
        '
        'btnFielding
        '
        Me.btnFielding.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnFielding.Location = New System.Drawing.Point(174, 0)
        Me.btnFielding.Name = "btnFielding"
        Me.btnFielding.Size = New System.Drawing.Size(87, 26)
        Me.btnFielding.StateCommon.Border.DrawBorders = CType(((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.btnFielding.StateCommon.Border.Rounding = 5
        Me.btnFielding.TabIndex = 2
        Me.btnFielding.Values.Text = "Fielding"
        '
        'KryptonGroupBox1
        '
        Me.KryptonGroupBox1.Location = New System.Drawing.Point(0, 26)
        Me.KryptonGroupBox1.Margin = New System.Windows.Forms.Padding(10)
        Me.KryptonGroupBox1.Name = "KryptonGroupBox1"
        '
        'KryptonGroupBox1.Panel
        '
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.pnlPitching)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.pnlBatting)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.pnlFielding)
        Me.KryptonGroupBox1.Panel.Margin = New System.Windows.Forms.Padding(5)
        Me.KryptonGroupBox1.Size = New System.Drawing.Size(387, 230)
        Me.KryptonGroupBox1.TabIndex = 9
        Me.KryptonGroupBox1.Values.Heading = ""
        '
        'pnlBatting
        '
        Me.pnlBatting.Controls.Add(Me.KryptonLabel6)
        Me.pnlBatting.Controls.Add(Me.txtBatting5)
        Me.pnlBatting.Controls.Add(Me.KryptonLabel5)
        Me.pnlBatting.Controls.Add(Me.txtBatting4)
        Me.pnlBatting.Controls.Add(Me.KryptonLabel4)
        Me.pnlBatting.Controls.Add(Me.txtBatting3)
        Me.pnlBatting.Controls.Add(Me.KryptonLabel3)
        Me.pnlBatting.Controls.Add(Me.txtBatting2)
        Me.pnlBatting.Controls.Add(Me.KryptonLabel2)
        Me.pnlBatting.Controls.Add(Me.txtBatting1)
        Me.pnlBatting.Location = New System.Drawing.Point(292, 78)
        Me.pnlBatting.Name = "pnlBatting"
        Me.pnlBatting.Size = New System.Drawing.Size(111, 67)
        Me.pnlBatting.TabIndex = 6
        '
        'KryptonLabel2
        '
        Me.KryptonLabel2.Location = New System.Drawing.Point(3, 12)
        Me.KryptonLabel2.Name = "KryptonLabel2"
        Me.KryptonLabel2.Size = New System.Drawing.Size(88, 17)
        Me.KryptonLabel2.TabIndex = 11
        Me.KryptonLabel2.Values.Text = "Custom Field 1:"
        '
        'KryptonLabel3
        '
        Me.KryptonLabel3.Location = New System.Drawing.Point(3, 35)
        Me.KryptonLabel3.Name = "KryptonLabel3"
        Me.KryptonLabel3.Size = New System.Drawing.Size(88, 17)
        Me.KryptonLabel3.TabIndex = 13
        Me.KryptonLabel3.Values.Text = "Custom Field 2:"
        '
        'KryptonLabel4
        '
        Me.KryptonLabel4.Location = New System.Drawing.Point(3, 61)
        Me.KryptonLabel4.Name = "KryptonLabel4"
        Me.KryptonLabel4.Size = New System.Drawing.Size(88, 17)
        Me.KryptonLabel4.TabIndex = 15
        Me.KryptonLabel4.Values.Text = "Custom Field 3:"
        '
        'KryptonLabel5
        '
        Me.KryptonLabel5.Location = New System.Drawing.Point(3, 87)
        Me.KryptonLabel5.Name = "KryptonLabel5"
        Me.KryptonLabel5.Size = New System.Drawing.Size(88, 17)
        Me.KryptonLabel5.TabIndex = 17
        Me.KryptonLabel5.Values.Text = "Custom Field 4:"
        '
        'KryptonLabel6
        '
        Me.KryptonLabel6.Location = New System.Drawing.Point(3, 113)
        Me.KryptonLabel6.Name = "KryptonLabel6"
        Me.KryptonLabel6.Size = New System.Drawing.Size(88, 17)
        Me.KryptonLabel6.TabIndex = 19
        Me.KryptonLabel6.Values.Text = "Custom Field 5:"
        '
        'pnlFielding
        '
        Me.pnlFielding.Controls.Add(Me.KryptonLabel12)
        Me.pnlFielding.Controls.Add(Me.txtFielding5)
        Me.pnlFielding.Controls.Add(Me.KryptonLabel13)
        Me.pnlFielding.Controls.Add(Me.txtFielding4)
        Me.pnlFielding.Controls.Add(Me.KryptonLabel14)
        Me.pnlFielding.Controls.Add(Me.txtFielding3)
        Me.pnlFielding.Controls.Add(Me.KryptonLabel15)
        Me.pnlFielding.Controls.Add(Me.txtFielding2)
        Me.pnlFielding.Controls.Add(Me.KryptonLabel16)
        Me.pnlFielding.Controls.Add(Me.txtFielding1)
        Me.pnlFielding.Location = New System.Drawing.Point(10, 13)
        Me.pnlFielding.Name = "pnlFielding"
        Me.pnlFielding.Size = New System.Drawing.Size(267, 169)
        Me.pnlFielding.TabIndex = 8
        '
        'KryptonLabel16
        '
        Me.KryptonLabel16.Location = New System.Drawing.Point(3, 12)
        Me.KryptonLabel16.Name = "KryptonLabel16"
        Me.KryptonLabel16.Size = New System.Drawing.Size(88, 17)
        Me.KryptonLabel16.TabIndex = 11
        Me.KryptonLabel16.Values.Text = "Custom Field 1:"
        '
        'KryptonLabel15
        '
        Me.KryptonLabel15.Location = New System.Drawing.Point(3, 35)
        Me.KryptonLabel15.Name = "KryptonLabel15"
        Me.KryptonLabel15.Size = New System.Drawing.Size(88, 17)
        Me.KryptonLabel15.TabIndex = 13
        Me.KryptonLabel15.Values.Text = "Custom Field 2:"
        '
        'KryptonLabel14
        '
        Me.KryptonLabel14.Location = New System.Drawing.Point(3, 61)
        Me.KryptonLabel14.Name = "KryptonLabel14"
        Me.KryptonLabel14.Size = New System.Drawing.Size(88, 17)
        Me.KryptonLabel14.TabIndex = 15
        Me.KryptonLabel14.Values.Text = "Custom Field 3:"
        '
        'KryptonLabel13
        '
        Me.KryptonLabel13.Location = New System.Drawing.Point(3, 87)
        Me.KryptonLabel13.Name = "KryptonLabel13"
        Me.KryptonLabel13.Size = New System.Drawing.Size(88, 17)
        Me.KryptonLabel13.TabIndex = 17
        Me.KryptonLabel13.Values.Text = "Custom Field 4:"
        '
        'KryptonLabel12
        '
        Me.KryptonLabel12.Location = New System.Drawing.Point(3, 113)
        Me.KryptonLabel12.Name = "KryptonLabel12"
        Me.KryptonLabel12.Size = New System.Drawing.Size(88, 17)
        Me.KryptonLabel12.TabIndex = 19
        Me.KryptonLabel12.Values.Text = "Custom Field 5:"
        '
        'pnlPitching
        '
        Me.pnlPitching.Controls.Add(Me.KryptonLabel7)
        Me.pnlPitching.Controls.Add(Me.txtPitching5)
        Me.pnlPitching.Controls.Add(Me.KryptonLabel8)
        Me.pnlPitching.Controls.Add(Me.txtPitching4)
        Me.pnlPitching.Controls.Add(Me.KryptonLabel9)
        Me.pnlPitching.Controls.Add(Me.txtPitching3)
        Me.pnlPitching.Controls.Add(Me.KryptonLabel10)
        Me.pnlPitching.Controls.Add(Me.txtPitching2)
        Me.pnlPitching.Controls.Add(Me.KryptonLabel11)
        Me.pnlPitching.Controls.Add(Me.txtPitching1)
        Me.pnlPitching.Location = New System.Drawing.Point(312, 4)
        Me.pnlPitching.Name = "pnlPitching"
        Me.pnlPitching.Size = New System.Drawing.Size(61, 39)
        Me.pnlPitching.TabIndex = 7
        '
        'KryptonLabel11
        '
        Me.KryptonLabel11.Location = New System.Drawing.Point(3, 12)
        Me.KryptonLabel11.Name = "KryptonLabel11"
        Me.KryptonLabel11.Size = New System.Drawing.Size(88, 17)
        Me.KryptonLabel11.TabIndex = 11
        Me.KryptonLabel11.Values.Text = "Custom Field 1:"
        '
        'KryptonLabel10
        '
        Me.KryptonLabel10.Location = New System.Drawing.Point(3, 35)
        Me.KryptonLabel10.Name = "KryptonLabel10"
        Me.KryptonLabel10.Size = New System.Drawing.Size(88, 17)
        Me.KryptonLabel10.TabIndex = 13
        Me.KryptonLabel10.Values.Text = "Custom Field 2:"
        '
        'KryptonLabel9
        '
        Me.KryptonLabel9.Location = New System.Drawing.Point(3, 61)
        Me.KryptonLabel9.Name = "KryptonLabel9"
        Me.KryptonLabel9.Size = New System.Drawing.Size(88, 17)
        Me.KryptonLabel9.TabIndex = 15
        Me.KryptonLabel9.Values.Text = "Custom Field 3:"
        '
        'KryptonLabel8
        '
        Me.KryptonLabel8.Location = New System.Drawing.Point(3, 87)
        Me.KryptonLabel8.Name = "KryptonLabel8"
        Me.KryptonLabel8.Size = New System.Drawing.Size(88, 17)
        Me.KryptonLabel8.TabIndex = 17
        Me.KryptonLabel8.Values.Text = "Custom Field 4:"
        '
        'KryptonLabel7
        '
        Me.KryptonLabel7.Location = New System.Drawing.Point(3, 113)
        Me.KryptonLabel7.Name = "KryptonLabel7"
        Me.KryptonLabel7.Size = New System.Drawing.Size(88, 17)
        Me.KryptonLabel7.TabIndex = 19
        Me.KryptonLabel7.Values.Text = "Custom Field 5:"
        '
        'KryptonWrapLabel1
        '
        Me.KryptonWrapLabel1.AutoSize = False
        Me.KryptonWrapLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.KryptonWrapLabel1.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.KryptonWrapLabel1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(56, Byte), Integer), CType(CType(63, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.KryptonWrapLabel1.Location = New System.Drawing.Point(0, 0)
        Me.KryptonWrapLabel1.Name = "KryptonWrapLabel1"
        Me.KryptonWrapLabel1.Size = New System.Drawing.Size(387, 63)
        Me.KryptonWrapLabel1.Text = resources.GetString("KryptonWrapLabel1.Text")
        '
        'KryptonPanel1
        '
        Me.KryptonPanel1.Controls.Add(Me.KryptonPanel2)
        Me.KryptonPanel1.Controls.Add(Me.KryptonLabel1)
        Me.KryptonPanel1.Controls.Add(Me.KryptonWrapLabel1)
        Me.KryptonPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanel1.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanel1.Name = "KryptonPanel1"
        Me.KryptonPanel1.Size = New System.Drawing.Size(387, 369)
        Me.KryptonPanel1.TabIndex = 0
        '
        'txtBatting1
        '
        Me.txtBatting1.Location = New System.Drawing.Point(97, 9)
        Me.txtBatting1.MaxLength = 20
        Me.txtBatting1.Name = "txtBatting1"
        Me.txtBatting1.Size = New System.Drawing.Size(144, 20)
        Me.txtBatting1.TabIndex = 10
        '
        'txtBatting2
        '
        Me.txtBatting2.Location = New System.Drawing.Point(97, 35)
        Me.txtBatting2.MaxLength = 20
        Me.txtBatting2.Name = "txtBatting2"
        Me.txtBatting2.Size = New System.Drawing.Size(144, 20)
        Me.txtBatting2.TabIndex = 12
        '
        'txtBatting3
        '
        Me.txtBatting3.Location = New System.Drawing.Point(97, 61)
        Me.txtBatting3.MaxLength = 20
        Me.txtBatting3.Name = "txtBatting3"
        Me.txtBatting3.Size = New System.Drawing.Size(144, 20)
        Me.txtBatting3.TabIndex = 14
        '
        'txtBatting4
        '
        Me.txtBatting4.Location = New System.Drawing.Point(97, 87)
        Me.txtBatting4.MaxLength = 20
        Me.txtBatting4.Name = "txtBatting4"
        Me.txtBatting4.Size = New System.Drawing.Size(144, 20)
        Me.txtBatting4.TabIndex = 16
        '
        'txtBatting5
        '
        Me.txtBatting5.Location = New System.Drawing.Point(97, 113)
        Me.txtBatting5.MaxLength = 20
        Me.txtBatting5.Name = "txtBatting5"
        Me.txtBatting5.Size = New System.Drawing.Size(144, 20)
        Me.txtBatting5.TabIndex = 18
        '
        'txtFielding1
        '
        Me.txtFielding1.Location = New System.Drawing.Point(97, 9)
        Me.txtFielding1.MaxLength = 20
        Me.txtFielding1.Name = "txtFielding1"
        Me.txtFielding1.Size = New System.Drawing.Size(144, 20)
        Me.txtFielding1.TabIndex = 10
        '
        'txtFielding2
        '
        Me.txtFielding2.Location = New System.Drawing.Point(97, 35)
        Me.txtFielding2.MaxLength = 20
        Me.txtFielding2.Name = "txtFielding2"
        Me.txtFielding2.Size = New System.Drawing.Size(144, 20)
        Me.txtFielding2.TabIndex = 12
        '
        'txtFielding3
        '
        Me.txtFielding3.Location = New System.Drawing.Point(97, 61)
        Me.txtFielding3.MaxLength = 20
        Me.txtFielding3.Name = "txtFielding3"
        Me.txtFielding3.Size = New System.Drawing.Size(144, 20)
        Me.txtFielding3.TabIndex = 14
        '
        'txtFielding4
        '
        Me.txtFielding4.Location = New System.Drawing.Point(97, 87)
        Me.txtFielding4.MaxLength = 20
        Me.txtFielding4.Name = "txtFielding4"
        Me.txtFielding4.Size = New System.Drawing.Size(144, 20)
        Me.txtFielding4.TabIndex = 16
        '
        'txtFielding5
        '
        Me.txtFielding5.Location = New System.Drawing.Point(97, 113)
        Me.txtFielding5.MaxLength = 20
        Me.txtFielding5.Name = "txtFielding5"
        Me.txtFielding5.Size = New System.Drawing.Size(144, 20)
        Me.txtFielding5.TabIndex = 18
        '
        'txtPitching1
        '
        Me.txtPitching1.Location = New System.Drawing.Point(97, 9)
        Me.txtPitching1.MaxLength = 20
        Me.txtPitching1.Name = "txtPitching1"
        Me.txtPitching1.Size = New System.Drawing.Size(144, 20)
        Me.txtPitching1.TabIndex = 10
        '
        'txtPitching2
        '
        Me.txtPitching2.Location = New System.Drawing.Point(97, 35)
        Me.txtPitching2.MaxLength = 20
        Me.txtPitching2.Name = "txtPitching2"
        Me.txtPitching2.Size = New System.Drawing.Size(144, 20)
        Me.txtPitching2.TabIndex = 12
        '
        'txtPitching3
        '
        Me.txtPitching3.Location = New System.Drawing.Point(97, 61)
        Me.txtPitching3.MaxLength = 20
        Me.txtPitching3.Name = "txtPitching3"
        Me.txtPitching3.Size = New System.Drawing.Size(144, 20)
        Me.txtPitching3.TabIndex = 14
        '
        'txtPitching4
        '
        Me.txtPitching4.Location = New System.Drawing.Point(97, 87)
        Me.txtPitching4.MaxLength = 20
        Me.txtPitching4.Name = "txtPitching4"
        Me.txtPitching4.Size = New System.Drawing.Size(144, 20)
        Me.txtPitching4.TabIndex = 16
        '
        'txtPitching5
        '
        Me.txtPitching5.Location = New System.Drawing.Point(97, 113)
        Me.txtPitching5.MaxLength = 20
        Me.txtPitching5.Name = "txtPitching5"
        Me.txtPitching5.Size = New System.Drawing.Size(144, 20)
        Me.txtPitching5.TabIndex = 18
        '
        'KryptonButton1
        '
        Me.KryptonButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonButton1.Location = New System.Drawing.Point(285, 7)
        Me.KryptonButton1.Name = "KryptonButton1"
        Me.KryptonButton1.Size = New System.Drawing.Size(90, 25)
        Me.KryptonButton1.TabIndex = 0
        Me.KryptonButton1.Values.Text = "Cancel"
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Location = New System.Drawing.Point(189, 7)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(90, 25)
        Me.btnSave.TabIndex = 1
        Me.btnSave.Values.Text = "Save"
        '
        'frmCustomFields
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(387, 369)
        Me.Controls.Add(Me.KryptonPanel3)
        Me.Controls.Add(Me.KryptonPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmCustomFields"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Custom Fields"
        CType(Me.KryptonCheckSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonPanel3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel3.ResumeLayout(False)
        CType(Me.KryptonPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel2.ResumeLayout(False)
        CType(Me.pnlTopPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTopPanel.ResumeLayout(False)
        CType(Me.KryptonGroupBox1.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox1.Panel.ResumeLayout(False)
        CType(Me.KryptonGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox1.ResumeLayout(False)
        CType(Me.pnlBatting, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBatting.ResumeLayout(False)
        Me.pnlBatting.PerformLayout()
        CType(Me.pnlFielding, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlFielding.ResumeLayout(False)
        Me.pnlFielding.PerformLayout()
        CType(Me.pnlPitching, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPitching.ResumeLayout(False)
        Me.pnlPitching.PerformLayout()
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel1.ResumeLayout(False)
        Me.KryptonPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents KryptonCheckSet1 As ComponentFactory.Krypton.Toolkit.KryptonCheckSet
    Friend WithEvents KryptonPanel3 As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents KryptonLabel1 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonPanel2 As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents KryptonGroupBox1 As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents pnlPitching As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents KryptonLabel7 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtPitching5 As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents KryptonLabel8 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtPitching4 As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents KryptonLabel9 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtPitching3 As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents KryptonLabel10 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtPitching2 As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents KryptonLabel11 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtPitching1 As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents pnlFielding As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents KryptonLabel12 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtFielding5 As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents KryptonLabel13 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtFielding4 As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents KryptonLabel14 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtFielding3 As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents KryptonLabel15 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtFielding2 As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents KryptonLabel16 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtFielding1 As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents pnlBatting As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents KryptonLabel6 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtBatting5 As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents KryptonLabel5 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtBatting4 As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents KryptonLabel4 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtBatting3 As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents KryptonLabel3 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtBatting2 As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents KryptonLabel2 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtBatting1 As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents pnlTopPanel As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents btnFielding As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents btnPitching As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents btnBatting As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents KryptonWrapLabel1 As ComponentFactory.Krypton.Toolkit.KryptonWrapLabel
    Friend WithEvents KryptonPanel1 As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents btnSave As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonButton1 As ComponentFactory.Krypton.Toolkit.KryptonButton
End Class
