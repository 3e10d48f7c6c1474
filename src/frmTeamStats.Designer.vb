Partial Class frmTeamStats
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

    Public Sub New()
        InitializeComponent()
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Builds the filter, the Batting / Pitching / Fielding buttons with the Reports menu, and the
    ''' three grids whose columns bind by DataPropertyName to StatView. The custom columns start
    ''' hidden until LoadCustomStats names them.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Filter1 = New StatManager.Filter()
        Me.pnlCheckBoxPanel = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.btnBatting = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnPitching = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnFielding = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.KryptonCheckSet1 = New ComponentFactory.Krypton.Toolkit.KryptonCheckSet(Me.components)
        Me.btnReports = New ComponentFactory.Krypton.Toolkit.KryptonDropButton()
        Me.cmTeamStats = New ComponentFactory.Krypton.Toolkit.KryptonContextMenu()
        Me.cmiTeamStats = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems()
        Me.KryptonContextMenuItem2 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.KryptonContextMenuItem3 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.KryptonContextMenuItem4 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.KryptonContextMenuItem5 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.KryptonContextMenuItem6 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.pnlGridHolderPanel = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.pnlBattingGridPanel = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.pnlPitchingGridPanel = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.pnlFieldingGridPanel = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.BattingGridView = New ComponentFactory.Krypton.Toolkit.KryptonDataGridView()
        Me.PitchingGridView = New ComponentFactory.Krypton.Toolkit.KryptonDataGridView()
        Me.FieldingGridView = New ComponentFactory.Krypton.Toolkit.KryptonDataGridView()
        Me.BattingNameCol = NewColumn("DisplayString", "Player", Nothing, 150)
        Me.GDataGridViewTextBoxColumn = NewColumn("G")
        Me.PADataGridViewTextBoxColumn = NewColumn("PA")
        Me.ABDataGridViewTextBoxColumn = NewColumn("AB")
        Me.BBDataGridViewTextBoxColumn = NewColumn("BB")
        Me.KDataGridViewTextBoxColumn = NewColumn("K")
        Me.HDataGridViewTextBoxColumn = NewColumn("H")
        Me.SinglesDataGridViewTextBoxColumn = NewColumn("Singles", "1B")
        Me.DoublesDataGridViewTextBoxColumn = NewColumn("Doubles", "2B")
        Me.TriplesDataGridViewTextBoxColumn = NewColumn("Triples", "3B")
        Me.HRDataGridViewTextBoxColumn = NewColumn("HR")
        Me.RDataGridViewTextBoxColumn = NewColumn("R")
        Me.RBIDataGridViewTextBoxColumn = NewColumn("RBI")
        Me.FCDataGridViewTextBoxColumn = NewColumn("FC")
        Me.ROEDataGridViewTextBoxColumn = NewColumn("ROE")
        Me.HBPDataGridViewTextBoxColumn = NewColumn("HBP")
        Me.SACDataGridViewTextBoxColumn = NewColumn("SAC")
        Me.SFDataGridViewTextBoxColumn = NewColumn("SF")
        Me.GIDP = NewColumn("GIDP")
        Me.OBDataGridViewTextBoxColumn = NewColumn("OB")
        Me.TBDataGridViewTextBoxColumn = NewColumn("TB")
        Me.XBDataGridViewTextBoxColumn = NewColumn("XB")
        Me.SBDataGridViewTextBoxColumn = NewColumn("SB")
        Me.CSDataGridViewTextBoxColumn = NewColumn("CS")
        Me.LOBDataGridViewTextBoxColumn = NewColumn("LOB")
        Me.AVGDataGridViewTextBoxColumn = NewColumn("AVG", Nothing, "0.000")
        Me.SLGDataGridViewTextBoxColumn = NewColumn("SLG", Nothing, "0.000")
        Me.OBPDataGridViewTextBoxColumn = NewColumn("OBP", Nothing, "0.000")
        Me.SBPDataGridViewTextBoxColumn = NewColumn("SBP", Nothing, "0.000")
        Me.OPSDataGridViewTextBoxColumn = NewColumn("OPS", Nothing, "0.000")
        Me.Batting1DataGridViewTextBoxColumn = NewColumn("Batting1")
        Me.Batting2DataGridViewTextBoxColumn = NewColumn("Batting2")
        Me.Batting3DataGridViewTextBoxColumn = NewColumn("Batting3")
        Me.Batting4DataGridViewTextBoxColumn = NewColumn("Batting4")
        Me.Batting5DataGridViewTextBoxColumn = NewColumn("Batting5")
        Me.PitchingNameCol = NewColumn("DisplayString", "Player", Nothing, 150)
        Me.DataGridViewTextBoxColumn8 = NewColumn("G")
        Me.PAppDataGridViewTextBoxColumn = NewColumn("PApp", "App")
        Me.PIPStringDataGridViewTextBoxColumn = NewColumn("PIPString", "IP")
        Me.PBFDataGridViewTextBoxColumn = NewColumn("PBF", "BF")
        Me.PRDataGridViewTextBoxColumn = NewColumn("PR", "R")
        Me.PERDataGridViewTextBoxColumn = NewColumn("PER", "ER")
        Me.DataGridViewTextBoxColumn9 = NewColumn("PERA", "ERA", "0.00")
        Me.PKDataGridViewTextBoxColumn = NewColumn("PK", "K")
        Me.PBBDataGridViewTextBoxColumn = NewColumn("PBB", "BB")
        Me.PSinglesDataGridViewTextBoxColumn = NewColumn("PSingles", "1B")
        Me.DataGridViewTextBoxColumn10 = NewColumn("P2B", "2B")
        Me.PTriplesDataGridViewTextBoxColumn = NewColumn("PTriples", "3B")
        Me.PHRDataGridViewTextBoxColumn = NewColumn("PHR", "HR")
        Me.PHBPDataGridViewTextBoxColumn = NewColumn("PHBP", "HBP")
        Me.DataGridViewTextBoxColumn11 = NewColumn("PFB", "FB")
        Me.PGBDataGridViewTextBoxColumn = NewColumn("PGB", "GB")
        Me.DataGridViewTextBoxColumn12 = NewColumn("PBalls", "Balls")
        Me.PStrikesDataGridViewTextBoxColumn = NewColumn("PStrikes", "Strikes")
        Me.PWPDataGridViewTextBoxColumn = NewColumn("PWP", "WP")
        Me.PBalkDataGridViewTextBoxColumn = NewColumn("PBalk", "BK")
        Me.DataGridViewTextBoxColumn13 = NewColumn("PWins", "W")
        Me.PLossesDataGridViewTextBoxColumn = NewColumn("PLosses", "L")
        Me.PSavesDataGridViewTextBoxColumn = NewColumn("PSaves", "S")
        Me.PBSDataGridViewTextBoxColumn = NewColumn("PBS", "BS")
        Me.HLDDataGridViewTextBoxColumn = NewColumn("HLD")
        Me.PCGDataGridViewTextBoxColumn = NewColumn("PCG", "CG")
        Me.PGFRatioDataGridViewTextBoxColumn = NewColumn("PGFRatio", "G/F", "0.00")
        Me.PWHIPDataGridViewTextBoxColumn = NewColumn("PWHIP", "WHIP", "0.00")
        Me.Pitching1DataGridViewTextBoxColumn = NewColumn("Pitching1")
        Me.Pitching2DataGridViewTextBoxColumn = NewColumn("Pitching2")
        Me.Pitching3DataGridViewTextBoxColumn = NewColumn("Pitching3")
        Me.Pitching4DataGridViewTextBoxColumn = NewColumn("Pitching4")
        Me.Pitching5DataGridViewTextBoxColumn = NewColumn("Pitching5")
        Me.FieldingNameCol = NewColumn("DisplayString", "Player", Nothing, 150)
        Me.G = NewColumn("G")
        Me.FInnStringDataGridViewTextBoxColumn = NewColumn("FInnString", "Inn")
        Me.FTCDataGridViewTextBoxColumn = NewColumn("FTC", "TC")
        Me.FPODataGridViewTextBoxColumn = NewColumn("FPO", "PO")
        Me.FADataGridViewTextBoxColumn = NewColumn("FA", "A")
        Me.FEDataGridViewTextBoxColumn = NewColumn("FE", "E")
        Me.FDPDataGridViewTextBoxColumn = NewColumn("FDP", "DP")
        Me.FLDPDataGridViewTextBoxColumn = NewColumn("FLDP", "FLDP", "0.000")
        Me.FRangeDataGridViewTextBoxColumn = NewColumn("FRange", "Range", "0.00")
        Me.FPB = NewColumn("FPB", "PB")
        Me.FSB = NewColumn("FSB", "SB")
        Me.FCS = NewColumn("FCS", "CS")
        Me.Fielding1DataGridViewTextBoxColumn = NewColumn("Fielding1")
        Me.Fielding2DataGridViewTextBoxColumn = NewColumn("Fielding2")
        Me.Fielding3DataGridViewTextBoxColumn = NewColumn("Fielding3")
        Me.Fielding4DataGridViewTextBoxColumn = NewColumn("Fielding4")
        Me.Fielding5DataGridViewTextBoxColumn = NewColumn("Fielding5")
        CType(Me.pnlCheckBoxPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCheckBoxPanel.SuspendLayout()
        CType(Me.KryptonCheckSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlGridHolderPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlGridHolderPanel.SuspendLayout()
        CType(Me.BattingGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PitchingGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FieldingGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Filter1
        '
        Me.Filter1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Filter1.Name = "Filter1"
        Me.Filter1.Size = New System.Drawing.Size(900, 100)
        Me.Filter1.TabIndex = 0
        '
        'pnlCheckBoxPanel
        '
        Me.pnlCheckBoxPanel.Controls.Add(Me.btnReports)
        Me.pnlCheckBoxPanel.Controls.Add(Me.btnFielding)
        Me.pnlCheckBoxPanel.Controls.Add(Me.btnPitching)
        Me.pnlCheckBoxPanel.Controls.Add(Me.btnBatting)
        Me.pnlCheckBoxPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlCheckBoxPanel.Name = "pnlCheckBoxPanel"
        Me.pnlCheckBoxPanel.Size = New System.Drawing.Size(900, 36)
        Me.pnlCheckBoxPanel.TabIndex = 1
        '
        'btnBatting, btnPitching, btnFielding
        '
        Me.btnBatting.Location = New System.Drawing.Point(6, 4)
        Me.btnBatting.Name = "btnBatting"
        Me.btnBatting.Size = New System.Drawing.Size(90, 28)
        Me.btnBatting.Values.Text = "Batting"
        Me.btnPitching.Location = New System.Drawing.Point(100, 4)
        Me.btnPitching.Name = "btnPitching"
        Me.btnPitching.Size = New System.Drawing.Size(90, 28)
        Me.btnPitching.Values.Text = "Pitching"
        Me.btnFielding.Location = New System.Drawing.Point(194, 4)
        Me.btnFielding.Name = "btnFielding"
        Me.btnFielding.Size = New System.Drawing.Size(90, 28)
        Me.btnFielding.Values.Text = "Fielding"
        '
        'KryptonCheckSet1
        '
        Me.KryptonCheckSet1.CheckButtons.Add(Me.btnBatting)
        Me.KryptonCheckSet1.CheckButtons.Add(Me.btnPitching)
        Me.KryptonCheckSet1.CheckButtons.Add(Me.btnFielding)
        Me.KryptonCheckSet1.CheckedButton = Me.btnBatting
        '
        'btnReports
        '
        Me.btnReports.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.btnReports.KryptonContextMenu = Me.cmTeamStats
        Me.btnReports.Location = New System.Drawing.Point(784, 4)
        Me.btnReports.Name = "btnReports"
        Me.btnReports.Size = New System.Drawing.Size(110, 28)
        Me.btnReports.Splitter = False
        Me.btnReports.Values.Image = My.Resources.Resources.report
        Me.btnReports.Values.Text = "Reports"
        '
        'cmTeamStats
        '
        Me.cmTeamStats.Items.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItemBase() {Me.cmiTeamStats})
        Me.cmiTeamStats.Items.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItemBase() {Me.KryptonContextMenuItem2, Me.KryptonContextMenuItem3, Me.KryptonContextMenuItem4, Me.KryptonContextMenuItem5, Me.KryptonContextMenuItem6})
        Me.KryptonContextMenuItem2.Tag = "QuickStats.rdlc"
        Me.KryptonContextMenuItem2.Text = "Quick Stats"
        Me.KryptonContextMenuItem3.Tag = "BattingStats.rdlc"
        Me.KryptonContextMenuItem3.Text = "Batting Stats"
        Me.KryptonContextMenuItem4.Tag = "PitchingStats.rdlc"
        Me.KryptonContextMenuItem4.Text = "Pitching Stats"
        Me.KryptonContextMenuItem5.Tag = "FieldingStats.rdlc"
        Me.KryptonContextMenuItem5.Text = "Fielding Stats"
        Me.KryptonContextMenuItem6.Tag = "StatSheet.rdlc"
        Me.KryptonContextMenuItem6.Text = "Player Stats Sheet"
        '
        'pnlGridHolderPanel and the three grid panels
        '
        Me.pnlGridHolderPanel.Controls.Add(Me.pnlBattingGridPanel)
        Me.pnlGridHolderPanel.Controls.Add(Me.pnlPitchingGridPanel)
        Me.pnlGridHolderPanel.Controls.Add(Me.pnlFieldingGridPanel)
        Me.pnlGridHolderPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlGridHolderPanel.Name = "pnlGridHolderPanel"
        Me.pnlGridHolderPanel.TabIndex = 2
        SetUpGrid(Me.BattingGridView, Me.pnlBattingGridPanel, Me.BattingNameCol, Me.GDataGridViewTextBoxColumn, Me.PADataGridViewTextBoxColumn, Me.ABDataGridViewTextBoxColumn,
            Me.BBDataGridViewTextBoxColumn, Me.KDataGridViewTextBoxColumn, Me.HDataGridViewTextBoxColumn, Me.SinglesDataGridViewTextBoxColumn, Me.DoublesDataGridViewTextBoxColumn,
            Me.TriplesDataGridViewTextBoxColumn, Me.HRDataGridViewTextBoxColumn, Me.RDataGridViewTextBoxColumn, Me.RBIDataGridViewTextBoxColumn, Me.FCDataGridViewTextBoxColumn,
            Me.ROEDataGridViewTextBoxColumn, Me.HBPDataGridViewTextBoxColumn, Me.SACDataGridViewTextBoxColumn, Me.SFDataGridViewTextBoxColumn, Me.GIDP, Me.OBDataGridViewTextBoxColumn,
            Me.TBDataGridViewTextBoxColumn, Me.XBDataGridViewTextBoxColumn, Me.SBDataGridViewTextBoxColumn, Me.CSDataGridViewTextBoxColumn, Me.LOBDataGridViewTextBoxColumn,
            Me.AVGDataGridViewTextBoxColumn, Me.SLGDataGridViewTextBoxColumn, Me.OBPDataGridViewTextBoxColumn, Me.SBPDataGridViewTextBoxColumn, Me.OPSDataGridViewTextBoxColumn,
            Me.Batting1DataGridViewTextBoxColumn, Me.Batting2DataGridViewTextBoxColumn, Me.Batting3DataGridViewTextBoxColumn, Me.Batting4DataGridViewTextBoxColumn, Me.Batting5DataGridViewTextBoxColumn)
        SetUpGrid(Me.PitchingGridView, Me.pnlPitchingGridPanel, Me.PitchingNameCol, Me.DataGridViewTextBoxColumn8, Me.PAppDataGridViewTextBoxColumn, Me.PIPStringDataGridViewTextBoxColumn,
            Me.PBFDataGridViewTextBoxColumn, Me.PRDataGridViewTextBoxColumn, Me.PERDataGridViewTextBoxColumn, Me.DataGridViewTextBoxColumn9, Me.PKDataGridViewTextBoxColumn, Me.PBBDataGridViewTextBoxColumn,
            Me.PSinglesDataGridViewTextBoxColumn, Me.DataGridViewTextBoxColumn10, Me.PTriplesDataGridViewTextBoxColumn, Me.PHRDataGridViewTextBoxColumn, Me.PHBPDataGridViewTextBoxColumn,
            Me.DataGridViewTextBoxColumn11, Me.PGBDataGridViewTextBoxColumn, Me.DataGridViewTextBoxColumn12, Me.PStrikesDataGridViewTextBoxColumn, Me.PWPDataGridViewTextBoxColumn,
            Me.PBalkDataGridViewTextBoxColumn, Me.DataGridViewTextBoxColumn13, Me.PLossesDataGridViewTextBoxColumn, Me.PSavesDataGridViewTextBoxColumn, Me.PBSDataGridViewTextBoxColumn,
            Me.HLDDataGridViewTextBoxColumn, Me.PCGDataGridViewTextBoxColumn, Me.PGFRatioDataGridViewTextBoxColumn, Me.PWHIPDataGridViewTextBoxColumn, Me.Pitching1DataGridViewTextBoxColumn,
            Me.Pitching2DataGridViewTextBoxColumn, Me.Pitching3DataGridViewTextBoxColumn, Me.Pitching4DataGridViewTextBoxColumn, Me.Pitching5DataGridViewTextBoxColumn)
        SetUpGrid(Me.FieldingGridView, Me.pnlFieldingGridPanel, Me.FieldingNameCol, Me.G, Me.FInnStringDataGridViewTextBoxColumn, Me.FTCDataGridViewTextBoxColumn, Me.FPODataGridViewTextBoxColumn,
            Me.FADataGridViewTextBoxColumn, Me.FEDataGridViewTextBoxColumn, Me.FDPDataGridViewTextBoxColumn, Me.FLDPDataGridViewTextBoxColumn, Me.FRangeDataGridViewTextBoxColumn, Me.FPB, Me.FSB, Me.FCS,
            Me.Fielding1DataGridViewTextBoxColumn, Me.Fielding2DataGridViewTextBoxColumn, Me.Fielding3DataGridViewTextBoxColumn, Me.Fielding4DataGridViewTextBoxColumn, Me.Fielding5DataGridViewTextBoxColumn)
        For Each lCustom As System.Windows.Forms.DataGridViewColumn In New System.Windows.Forms.DataGridViewColumn() {Me.Batting1DataGridViewTextBoxColumn, Me.Batting2DataGridViewTextBoxColumn,
                Me.Batting3DataGridViewTextBoxColumn, Me.Batting4DataGridViewTextBoxColumn, Me.Batting5DataGridViewTextBoxColumn, Me.Pitching1DataGridViewTextBoxColumn, Me.Pitching2DataGridViewTextBoxColumn,
                Me.Pitching3DataGridViewTextBoxColumn, Me.Pitching4DataGridViewTextBoxColumn, Me.Pitching5DataGridViewTextBoxColumn, Me.Fielding1DataGridViewTextBoxColumn, Me.Fielding2DataGridViewTextBoxColumn,
                Me.Fielding3DataGridViewTextBoxColumn, Me.Fielding4DataGridViewTextBoxColumn, Me.Fielding5DataGridViewTextBoxColumn}
            lCustom.Visible = False
        Next
        '
        'frmTeamStats
        '
        Me.ClientSize = New System.Drawing.Size(900, 560)
        Me.Controls.Add(Me.pnlGridHolderPanel)
        Me.Controls.Add(Me.pnlCheckBoxPanel)
        Me.Controls.Add(Me.Filter1)
        Me.Icon = My.Resources.Resources.field
        Me.Name = "frmTeamStats"
        Me.Text = "Team Stats"
        CType(Me.pnlCheckBoxPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCheckBoxPanel.ResumeLayout(False)
        CType(Me.KryptonCheckSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlGridHolderPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlGridHolderPanel.ResumeLayout(False)
        CType(Me.BattingGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PitchingGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FieldingGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub

    Private Shared Function NewColumn(ByVal propertyName As String, Optional ByVal header As String = Nothing, Optional ByVal format As String = Nothing, Optional ByVal width As Integer = 45) As System.Windows.Forms.DataGridViewTextBoxColumn
        Dim lColumn As New System.Windows.Forms.DataGridViewTextBoxColumn()
        lColumn.DataPropertyName = propertyName
        lColumn.HeaderText = If(header, propertyName)
        lColumn.Width = width
        If format IsNot Nothing Then lColumn.DefaultCellStyle.Format = format
        Return lColumn
    End Function

    ''' <summary>A read-only grid of the given columns, filling its panel.</summary>
    Private Shared Sub SetUpGrid(ByVal grid As System.Windows.Forms.DataGridView, ByVal panel As System.Windows.Forms.Panel, ByVal ParamArray columns() As System.Windows.Forms.DataGridViewColumn)
        grid.AutoGenerateColumns = False
        grid.AllowUserToAddRows = False
        grid.ReadOnly = True
        grid.RowHeadersVisible = False
        grid.Dock = System.Windows.Forms.DockStyle.Fill
        grid.Columns.AddRange(columns)
        panel.Controls.Add(grid)
        panel.Dock = System.Windows.Forms.DockStyle.Fill
    End Sub


    Friend WithEvents Filter1 As Filter
    Friend WithEvents FCSDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FPBDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FSBDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StatViewBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents KryptonCheckSet1 As ComponentFactory.Krypton.Toolkit.KryptonCheckSet
    Friend WithEvents pnlCheckBoxPanel As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents btnBatting As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents btnFielding As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents btnPitching As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents pnlPitchingGridPanel As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents pnlFieldingGridPanel As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents pnlGridHolderPanel As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents pnlBattingGridPanel As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents BattingGridView As ComponentFactory.Krypton.Toolkit.KryptonDataGridView
    Friend WithEvents ABDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SortablePlayerNameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FInnStringDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PStrikesDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FInnOutsDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HRDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PGBDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FirstNameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PlayerDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TriplesDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PIPDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PERDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents XBDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TBDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FADataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FCDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents KDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PAppDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PBBDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RBIDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PBFDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AVGDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OBPDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DoublesDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LastNameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SACDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SLGDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OBDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HBPDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FDPDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PCGDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PIPOutsDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FPODataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SinglesDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PSinglesDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PKDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn31 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PADataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FInnDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FEDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PRDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PlayerNameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SBDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LocationDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OpponentDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PWPDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SeasonDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PSavesDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FLDPDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PIPInningsDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ROEDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PTriplesDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PHBPDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FTCDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PIPStringDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PHRDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PLossesDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn

    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PBSDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PBalkDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HLDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PGFRatioDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PWHIPDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Pitching1DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Pitching2DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Pitching3DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Pitching4DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Pitching5DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FieldingNameCol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents G As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn28 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn29 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn30 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FPB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FSB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FCS As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn34 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FRangeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Fielding1DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Fielding2DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Fielding3DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Fielding4DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Fielding5DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BattingNameCol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PADataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ABDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BBDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents KDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SinglesDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DoublesDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TriplesDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HRDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RBIDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FCDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ROEDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HBPDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SACDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SFDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GIDP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OBDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TBDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents XBDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SBDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CSDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LOBDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AVGDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SLGDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OBPDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SBPDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OPSDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Batting1DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Batting2DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Batting3DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Batting4DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Batting5DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents KryptonPanel1 As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents KryptonPanel2 As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents KryptonPanel3 As ComponentFactory.Krypton.Toolkit.KryptonPanel
End Class
