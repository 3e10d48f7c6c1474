Partial Class frmQuickStats
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents KryptonLabel69 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel70 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel71 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel72 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel73 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel74 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel26 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    ''' <summary>
    ''' This third group also holds its labels on its inner Panel, like the other two groups.
    ''' </summary>
    Friend WithEvents KryptonGroup1 As ComponentFactory.Krypton.Toolkit.KryptonGroup
    Friend WithEvents FCS As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents FLDP As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents FSB As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents FPB As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents FE As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents FDP As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents FA As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents FPO As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents FTC As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents FInn As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel75 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel83 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel84 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel85 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel86 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel87 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel88 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel89 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel90 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel91 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents LOB As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel28 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel29 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents OPS As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents PGFRatio As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel31 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents PBS As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel30 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents PBK As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel36 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel34 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents PHold As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel32 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents PWHIP As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents FRange As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel33 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents GIDP As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel35 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents G As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel27 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    ''' <summary>
    ''' The numbered labels come in pairs, such as lblBatting5 with lblBatting5Val. Nothing in the
    ''' types ties a label to its Val partner, so keep the number suffixes in step when adding,
    ''' removing or renumbering a pair.
    ''' </summary>
    Friend WithEvents lblBatting5Val As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblBatting5 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblBatting4Val As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblBatting4 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblBatting3Val As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblBatting3 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblBatting2Val As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblBatting2 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblBatting1Val As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblBatting1 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    ''' <summary>
    ''' The fielding pairs follow the same suffix scheme as the batting pairs: each numbered label
    ''' has a matching Val label.
    ''' </summary>
    Friend WithEvents lblFielding5Val As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblFielding5 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblFielding4Val As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblFielding4 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblFielding3Val As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblFielding3 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblFielding2Val As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblFielding2 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblFielding1Val As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblFielding1 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    ''' <summary>
    ''' The pitching pairs use the same numbered scheme, so the same care with suffixes applies
    ''' here.
    ''' </summary>
    Friend WithEvents lblPitching5Val As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblPitching5 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblPitching4Val As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblPitching4 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblPitching3Val As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblPitching3 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblPitching2Val As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblPitching2 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblPitching1Val As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblPitching1 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents SF As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel38 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonPanel2 As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents KryptonPanel3 As ComponentFactory.Krypton.Toolkit.KryptonPanel
    ''' <summary>
    ''' A KryptonDropButton opens the KryptonContextMenu set on it when its drop-down part is
    ''' pressed. If no menu is set, pressing it shows nothing.
    ''' </summary>
    Friend WithEvents btnReports As ComponentFactory.Krypton.Toolkit.KryptonDropButton
    ''' <summary>
    ''' A KryptonContextMenu shows entries only through item groups such as KryptonContextMenuItems.
    ''' A KryptonContextMenuItem added straight to the menu, outside a group, is laid out
    ''' differently from the items in cmiQuickStats.
    ''' </summary>
    Friend WithEvents cmQuickStats As ComponentFactory.Krypton.Toolkit.KryptonContextMenu
    Friend WithEvents cmiQuickStats As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems
    ''' <summary>
    ''' Each item is WithEvents, so a menu choice reaches this form only through a Handles clause or
    ''' AddHandler on that item's events.
    ''' </summary>
    Friend WithEvents KryptonContextMenuItem2 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents KryptonContextMenuItem3 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents KryptonContextMenuItem4 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents KryptonContextMenuItem5 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents KryptonContextMenuItem6 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem


    Friend WithEvents Filter1 As StatManager.Filter
    Friend WithEvents pnlgrpBatting As ComponentFactory.Krypton.Toolkit.KryptonGroup
    Friend WithEvents KryptonLabel21 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel20 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel19 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel18 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel17 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel16 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel15 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel14 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel13 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel12 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel11 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel10 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel9 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel8 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel7 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel6 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel5 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel4 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel3 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel2 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel1 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel23 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel22 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents SBP As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents OBP As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents SLG As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents AVG As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents XB As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents TB As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents OB As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents SAC As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents CS As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents SB As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents FC As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents ROE As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents HR As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents R As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents RBI As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents HBP As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents Triples As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents Doubles As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents Singles As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents H As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents K As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents BB As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents AB As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents PA As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel24 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel49 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonPanel1 As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents KryptonLabel25 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents pnlgrpPitching As ComponentFactory.Krypton.Toolkit.KryptonGroup
    Friend WithEvents PERA As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents PCG As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents PSaves As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents PLosses As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents PWins As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents PWP As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents PStrikes As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents PBalls As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents PHBP As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents PGB As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents P2B As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents P3B As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents PHR As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents PFB As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents P1B As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents PBB As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents PK As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents PER As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents PR As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents PBF As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents PIP As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents PApp As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel53 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel54 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel55 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel56 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel57 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel58 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel59 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel60 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel61 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel62 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel63 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel64 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel65 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel66 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel67 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel68 As ComponentFactory.Krypton.Toolkit.KryptonLabel

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnlgrpBatting = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.SF = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel38 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblBatting5Val = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblBatting5 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblBatting4Val = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblBatting4 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblBatting3Val = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblBatting3 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblBatting2Val = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblBatting2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblBatting1Val = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblBatting1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.GIDP = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel35 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.G = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel27 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.OPS = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel29 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.LOB = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel28 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel16 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.BB = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.AB = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.PA = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.SBP = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.OBP = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.SLG = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.AVG = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.XB = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.TB = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.OB = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.SAC = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.CS = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.SB = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.FC = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.ROE = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.HR = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.R = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.RBI = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.HBP = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.Triples = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.Doubles = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.Singles = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.H = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.K = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel24 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel23 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel22 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel21 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel20 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel18 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel7 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel5 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel4 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel6 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel17 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel15 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel19 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel13 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel3 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel12 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel11 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel10 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel14 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel9 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel8 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel49 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonPanel1 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.KryptonPanel2 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.KryptonPanel3 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.btnReports = New ComponentFactory.Krypton.Toolkit.KryptonDropButton()
        Me.cmQuickStats = New ComponentFactory.Krypton.Toolkit.KryptonContextMenu()
        Me.cmiQuickStats = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems()
        Me.KryptonContextMenuItem2 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.KryptonContextMenuItem3 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.KryptonContextMenuItem4 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.KryptonContextMenuItem5 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.KryptonContextMenuItem6 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.KryptonLabel26 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonGroup1 = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.KryptonLabel33 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblFielding1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel84 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblFielding5Val = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblFielding5 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblFielding4Val = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblFielding4 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblFielding3Val = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblFielding3 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblFielding2Val = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblFielding2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblFielding1Val = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.FRange = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.FCS = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.FLDP = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.FSB = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.FPB = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.FE = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.FDP = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.FA = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.FPO = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.FTC = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.FInn = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel75 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel83 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel85 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel86 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel87 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel88 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel89 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel90 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel91 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel25 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.pnlgrpPitching = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.lblPitching5Val = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblPitching5 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblPitching4Val = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblPitching4 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblPitching3Val = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblPitching3 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblPitching2Val = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblPitching2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblPitching1Val = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblPitching1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.PWHIP = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.PBK = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel36 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel34 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.PHold = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel32 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.PGFRatio = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel31 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.PBS = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel30 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.PApp = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.PIP = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.PERA = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.PCG = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.PSaves = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.PLosses = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.PWins = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.PWP = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.PStrikes = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.PBalls = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.PHBP = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.PGB = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.P2B = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.P3B = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.PHR = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.PFB = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.P1B = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.PBB = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.PK = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.PER = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.PR = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.PBF = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel53 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel54 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel55 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel56 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel57 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel58 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel59 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel60 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel61 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel62 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel63 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel64 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel65 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel66 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel67 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel68 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel69 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel70 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel71 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel72 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel73 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel74 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.Filter1 = New StatManager.Filter()
        CType(Me.pnlgrpBatting, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlgrpBatting.Panel.SuspendLayout()
        Me.pnlgrpBatting.SuspendLayout()
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel1.SuspendLayout()
        CType(Me.KryptonPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel2.SuspendLayout()
        CType(Me.KryptonPanel3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel3.SuspendLayout()
        CType(Me.KryptonGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroup1.Panel.SuspendLayout()
        Me.KryptonGroup1.SuspendLayout()
        CType(Me.pnlgrpPitching, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlgrpPitching.Panel.SuspendLayout()
        Me.pnlgrpPitching.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlgrpBatting
        '
        Me.pnlgrpBatting.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlgrpBatting.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GridBackgroundSheet
        Me.pnlgrpBatting.GroupBorderStyle = ComponentFactory.Krypton.Toolkit.PaletteBorderStyle.HeaderSecondary
        Me.pnlgrpBatting.Location = New System.Drawing.Point(3, 168)
        Me.pnlgrpBatting.Name = "pnlgrpBatting"
        '
        'pnlgrpBatting.Panel
        '
        Me.pnlgrpBatting.Panel.Controls.Add(Me.SF)
        Me.pnlgrpBatting.Panel.Controls.Add(Me.KryptonLabel38)
        Me.pnlgrpBatting.Panel.Controls.Add(Me.lblBatting5Val)
        Me.pnlgrpBatting.Panel.Controls.Add(Me.lblBatting5)
        Me.pnlgrpBatting.Panel.Controls.Add(Me.lblBatting4Val)
        Me.pnlgrpBatting.Panel.Controls.Add(Me.lblBatting4)
        Me.pnlgrpBatting.Panel.Controls.Add(Me.lblBatting3Val)
        Me.pnlgrpBatting.Panel.Controls.Add(Me.lblBatting3)
        Me.pnlgrpBatting.Panel.Controls.Add(Me.lblBatting2Val)
        Me.pnlgrpBatting.Panel.Controls.Add(Me.lblBatting2)
        Me.pnlgrpBatting.Panel.Controls.Add(Me.lblBatting1Val)
        Me.pnlgrpBatting.Panel.Controls.Add(Me.lblBatting1)
        Me.pnlgrpBatting.Panel.Controls.Add(Me.GIDP)
        Me.pnlgrpBatting.Panel.Controls.Add(Me.KryptonLabel35)
        Me.pnlgrpBatting.Panel.Controls.Add(Me.G)
        Me.pnlgrpBatting.Panel.Controls.Add(Me.KryptonLabel27)
        Me.pnlgrpBatting.Panel.Controls.Add(Me.OPS)
        Me.pnlgrpBatting.Panel.Controls.Add(Me.KryptonLabel29)
        Me.pnlgrpBatting.Panel.Controls.Add(Me.LOB)
        Me.pnlgrpBatting.Panel.Controls.Add(Me.KryptonLabel28)
        Me.pnlgrpBatting.Panel.Controls.Add(Me.KryptonLabel16)
        Me.pnlgrpBatting.Panel.Controls.Add(Me.BB)
        Me.pnlgrpBatting.Panel.Controls.Add(Me.AB)
        Me.pnlgrpBatting.Panel.Controls.Add(Me.PA)
        Me.pnlgrpBatting.Panel.Controls.Add(Me.SBP)
        Me.pnlgrpBatting.Panel.Controls.Add(Me.OBP)
        Me.pnlgrpBatting.Panel.Controls.Add(Me.SLG)
        Me.pnlgrpBatting.Panel.Controls.Add(Me.AVG)
        Me.pnlgrpBatting.Panel.Controls.Add(Me.XB)
        Me.pnlgrpBatting.Panel.Controls.Add(Me.TB)
        Me.pnlgrpBatting.Panel.Controls.Add(Me.OB)
        Me.pnlgrpBatting.Panel.Controls.Add(Me.SAC)
        Me.pnlgrpBatting.Panel.Controls.Add(Me.CS)
        Me.pnlgrpBatting.Panel.Controls.Add(Me.SB)
        Me.pnlgrpBatting.Panel.Controls.Add(Me.FC)
        Me.pnlgrpBatting.Panel.Controls.Add(Me.ROE)
        Me.pnlgrpBatting.Panel.Controls.Add(Me.HR)
        Me.pnlgrpBatting.Panel.Controls.Add(Me.R)
        Me.pnlgrpBatting.Panel.Controls.Add(Me.RBI)
        Me.pnlgrpBatting.Panel.Controls.Add(Me.HBP)
        Me.pnlgrpBatting.Panel.Controls.Add(Me.Triples)
        Me.pnlgrpBatting.Panel.Controls.Add(Me.Doubles)
        Me.pnlgrpBatting.Panel.Controls.Add(Me.Singles)
        Me.pnlgrpBatting.Panel.Controls.Add(Me.H)
        Me.pnlgrpBatting.Panel.Controls.Add(Me.K)
        Me.pnlgrpBatting.Panel.Controls.Add(Me.KryptonLabel24)
        Me.pnlgrpBatting.Panel.Controls.Add(Me.KryptonLabel23)
        Me.pnlgrpBatting.Panel.Controls.Add(Me.KryptonLabel22)
        Me.pnlgrpBatting.Panel.Controls.Add(Me.KryptonLabel21)
        Me.pnlgrpBatting.Panel.Controls.Add(Me.KryptonLabel20)
        Me.pnlgrpBatting.Panel.Controls.Add(Me.KryptonLabel18)
        Me.pnlgrpBatting.Panel.Controls.Add(Me.KryptonLabel7)
        Me.pnlgrpBatting.Panel.Controls.Add(Me.KryptonLabel5)
        Me.pnlgrpBatting.Panel.Controls.Add(Me.KryptonLabel4)
        Me.pnlgrpBatting.Panel.Controls.Add(Me.KryptonLabel6)
        Me.pnlgrpBatting.Panel.Controls.Add(Me.KryptonLabel2)
        Me.pnlgrpBatting.Panel.Controls.Add(Me.KryptonLabel17)
        Me.pnlgrpBatting.Panel.Controls.Add(Me.KryptonLabel15)
        Me.pnlgrpBatting.Panel.Controls.Add(Me.KryptonLabel19)
        Me.pnlgrpBatting.Panel.Controls.Add(Me.KryptonLabel13)
        Me.pnlgrpBatting.Panel.Controls.Add(Me.KryptonLabel1)
        Me.pnlgrpBatting.Panel.Controls.Add(Me.KryptonLabel3)
        Me.pnlgrpBatting.Panel.Controls.Add(Me.KryptonLabel12)
        Me.pnlgrpBatting.Panel.Controls.Add(Me.KryptonLabel11)
        Me.pnlgrpBatting.Panel.Controls.Add(Me.KryptonLabel10)
        Me.pnlgrpBatting.Panel.Controls.Add(Me.KryptonLabel14)
        Me.pnlgrpBatting.Panel.Controls.Add(Me.KryptonLabel9)
        Me.pnlgrpBatting.Panel.Controls.Add(Me.KryptonLabel8)
        Me.pnlgrpBatting.Size = New System.Drawing.Size(664, 135)
        Me.pnlgrpBatting.StateNormal.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.pnlgrpBatting.StateNormal.Border.GraphicsHint = ComponentFactory.Krypton.Toolkit.PaletteGraphicsHint.AntiAlias
        Me.pnlgrpBatting.StateNormal.Border.Rounding = 4
        Me.pnlgrpBatting.TabIndex = 3
        '
        'SF
        '
        Me.SF.AutoSize = False
        Me.SF.Location = New System.Drawing.Point(306, 103)
        Me.SF.Name = "SF"
        Me.SF.Size = New System.Drawing.Size(45, 20)
        Me.SF.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.SF.TabIndex = 66
        Me.SF.Values.Text = "0"
        '
        'KryptonLabel38
        '
        Me.KryptonLabel38.Location = New System.Drawing.Point(273, 103)
        Me.KryptonLabel38.Name = "KryptonLabel38"
        Me.KryptonLabel38.Size = New System.Drawing.Size(26, 17)
        Me.KryptonLabel38.TabIndex = 65
        Me.KryptonLabel38.Values.Text = "SF:"
        '
        'lblBatting5Val
        '
        Me.lblBatting5Val.AutoSize = False
        Me.lblBatting5Val.Location = New System.Drawing.Point(598, 75)
        Me.lblBatting5Val.Name = "lblBatting5Val"
        Me.lblBatting5Val.Size = New System.Drawing.Size(45, 20)
        Me.lblBatting5Val.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.lblBatting5Val.TabIndex = 64
        Me.lblBatting5Val.Values.Text = "0"
        Me.lblBatting5Val.Visible = False
        '
        'lblBatting5
        '
        Me.lblBatting5.Location = New System.Drawing.Point(560, 75)
        Me.lblBatting5.Name = "lblBatting5"
        Me.lblBatting5.Size = New System.Drawing.Size(10, 17)
        Me.lblBatting5.TabIndex = 63
        Me.lblBatting5.Values.Text = " "
        Me.lblBatting5.Visible = False
        '
        'lblBatting4Val
        '
        Me.lblBatting4Val.AutoSize = False
        Me.lblBatting4Val.Location = New System.Drawing.Point(598, 51)
        Me.lblBatting4Val.Name = "lblBatting4Val"
        Me.lblBatting4Val.Size = New System.Drawing.Size(45, 20)
        Me.lblBatting4Val.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.lblBatting4Val.TabIndex = 62
        Me.lblBatting4Val.Values.Text = "0"
        Me.lblBatting4Val.Visible = False
        '
        'lblBatting4
        '
        Me.lblBatting4.Location = New System.Drawing.Point(560, 51)
        Me.lblBatting4.Name = "lblBatting4"
        Me.lblBatting4.Size = New System.Drawing.Size(10, 17)
        Me.lblBatting4.TabIndex = 61
        Me.lblBatting4.Values.Text = " "
        Me.lblBatting4.Visible = False
        '
        'lblBatting3Val
        '
        Me.lblBatting3Val.AutoSize = False
        Me.lblBatting3Val.Location = New System.Drawing.Point(598, 25)
        Me.lblBatting3Val.Name = "lblBatting3Val"
        Me.lblBatting3Val.Size = New System.Drawing.Size(45, 20)
        Me.lblBatting3Val.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.lblBatting3Val.TabIndex = 60
        Me.lblBatting3Val.Values.Text = "0"
        Me.lblBatting3Val.Visible = False
        '
        'lblBatting3
        '
        Me.lblBatting3.Location = New System.Drawing.Point(560, 25)
        Me.lblBatting3.Name = "lblBatting3"
        Me.lblBatting3.Size = New System.Drawing.Size(10, 17)
        Me.lblBatting3.TabIndex = 59
        Me.lblBatting3.Values.Text = " "
        Me.lblBatting3.Visible = False
        '
        'lblBatting2Val
        '
        Me.lblBatting2Val.AutoSize = False
        Me.lblBatting2Val.Location = New System.Drawing.Point(598, 3)
        Me.lblBatting2Val.Name = "lblBatting2Val"
        Me.lblBatting2Val.Size = New System.Drawing.Size(45, 20)
        Me.lblBatting2Val.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.lblBatting2Val.TabIndex = 58
        Me.lblBatting2Val.Values.Text = "0"
        Me.lblBatting2Val.Visible = False
        '
        'lblBatting2
        '
        Me.lblBatting2.Location = New System.Drawing.Point(560, 3)
        Me.lblBatting2.Name = "lblBatting2"
        Me.lblBatting2.Size = New System.Drawing.Size(10, 17)
        Me.lblBatting2.TabIndex = 57
        Me.lblBatting2.Values.Text = " "
        Me.lblBatting2.Visible = False
        '
        'lblBatting1Val
        '
        Me.lblBatting1Val.AutoSize = False
        Me.lblBatting1Val.Location = New System.Drawing.Point(491, 100)
        Me.lblBatting1Val.Name = "lblBatting1Val"
        Me.lblBatting1Val.Size = New System.Drawing.Size(45, 20)
        Me.lblBatting1Val.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.lblBatting1Val.TabIndex = 56
        Me.lblBatting1Val.Values.Text = "0"
        Me.lblBatting1Val.Visible = False
        '
        'lblBatting1
        '
        Me.lblBatting1.Location = New System.Drawing.Point(453, 100)
        Me.lblBatting1.Name = "lblBatting1"
        Me.lblBatting1.Size = New System.Drawing.Size(10, 17)
        Me.lblBatting1.TabIndex = 55
        Me.lblBatting1.Values.Text = " "
        Me.lblBatting1.Visible = False
        '
        'GIDP
        '
        Me.GIDP.AutoSize = False
        Me.GIDP.Location = New System.Drawing.Point(401, 3)
        Me.GIDP.Name = "GIDP"
        Me.GIDP.Size = New System.Drawing.Size(45, 20)
        Me.GIDP.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.GIDP.TabIndex = 54
        Me.GIDP.Values.Text = "0"
        '
        'KryptonLabel35
        '
        Me.KryptonLabel35.Location = New System.Drawing.Point(363, 3)
        Me.KryptonLabel35.Name = "KryptonLabel35"
        Me.KryptonLabel35.Size = New System.Drawing.Size(40, 17)
        Me.KryptonLabel35.TabIndex = 53
        Me.KryptonLabel35.Values.Text = "GIDP:"
        '
        'G
        '
        Me.G.AutoSize = False
        Me.G.Location = New System.Drawing.Point(35, 3)
        Me.G.Name = "G"
        Me.G.Size = New System.Drawing.Size(45, 20)
        Me.G.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.G.TabIndex = 52
        Me.G.Values.Text = "0"
        '
        'KryptonLabel27
        '
        Me.KryptonLabel27.Location = New System.Drawing.Point(3, 3)
        Me.KryptonLabel27.Name = "KryptonLabel27"
        Me.KryptonLabel27.Size = New System.Drawing.Size(22, 17)
        Me.KryptonLabel27.TabIndex = 51
        Me.KryptonLabel27.Values.Text = "G:"
        '
        'OPS
        '
        Me.OPS.AutoSize = False
        Me.OPS.Location = New System.Drawing.Point(491, 75)
        Me.OPS.Name = "OPS"
        Me.OPS.Size = New System.Drawing.Size(45, 20)
        Me.OPS.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.OPS.TabIndex = 50
        Me.OPS.Values.Text = "0"
        '
        'KryptonLabel29
        '
        Me.KryptonLabel29.Location = New System.Drawing.Point(453, 75)
        Me.KryptonLabel29.Name = "KryptonLabel29"
        Me.KryptonLabel29.Size = New System.Drawing.Size(35, 17)
        Me.KryptonLabel29.TabIndex = 49
        Me.KryptonLabel29.Values.Text = "OPS:"
        '
        'LOB
        '
        Me.LOB.AutoSize = False
        Me.LOB.Location = New System.Drawing.Point(306, 53)
        Me.LOB.Name = "LOB"
        Me.LOB.Size = New System.Drawing.Size(45, 21)
        Me.LOB.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.LOB.TabIndex = 48
        Me.LOB.Values.Text = "0"
        '
        'KryptonLabel28
        '
        Me.KryptonLabel28.Location = New System.Drawing.Point(273, 53)
        Me.KryptonLabel28.Name = "KryptonLabel28"
        Me.KryptonLabel28.Size = New System.Drawing.Size(35, 17)
        Me.KryptonLabel28.TabIndex = 47
        Me.KryptonLabel28.Values.Text = "LOB:"
        '
        'KryptonLabel16
        '
        Me.KryptonLabel16.Location = New System.Drawing.Point(3, 28)
        Me.KryptonLabel16.Name = "KryptonLabel16"
        Me.KryptonLabel16.Size = New System.Drawing.Size(27, 17)
        Me.KryptonLabel16.TabIndex = 15
        Me.KryptonLabel16.Values.Text = "PA:"
        '
        'BB
        '
        Me.BB.AutoSize = False
        Me.BB.Location = New System.Drawing.Point(35, 78)
        Me.BB.Name = "BB"
        Me.BB.Size = New System.Drawing.Size(45, 20)
        Me.BB.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.BB.TabIndex = 25
        Me.BB.Values.Text = "0"
        '
        'AB
        '
        Me.AB.AutoSize = False
        Me.AB.Location = New System.Drawing.Point(35, 53)
        Me.AB.Name = "AB"
        Me.AB.Size = New System.Drawing.Size(45, 20)
        Me.AB.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.AB.TabIndex = 24
        Me.AB.Values.Text = "0"
        '
        'PA
        '
        Me.PA.AutoSize = False
        Me.PA.Location = New System.Drawing.Point(35, 28)
        Me.PA.Name = "PA"
        Me.PA.Size = New System.Drawing.Size(45, 20)
        Me.PA.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.PA.TabIndex = 4
        Me.PA.Values.Text = "0"
        '
        'SBP
        '
        Me.SBP.AutoSize = False
        Me.SBP.Location = New System.Drawing.Point(491, 50)
        Me.SBP.Name = "SBP"
        Me.SBP.Size = New System.Drawing.Size(45, 20)
        Me.SBP.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.SBP.TabIndex = 46
        Me.SBP.Values.Text = "0"
        '
        'OBP
        '
        Me.OBP.AutoSize = False
        Me.OBP.Location = New System.Drawing.Point(491, 25)
        Me.OBP.Name = "OBP"
        Me.OBP.Size = New System.Drawing.Size(45, 20)
        Me.OBP.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.OBP.TabIndex = 45
        Me.OBP.Values.Text = "0"
        '
        'SLG
        '
        Me.SLG.AutoSize = False
        Me.SLG.Location = New System.Drawing.Point(491, 3)
        Me.SLG.Name = "SLG"
        Me.SLG.Size = New System.Drawing.Size(45, 20)
        Me.SLG.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.SLG.TabIndex = 44
        Me.SLG.Values.Text = "0"
        '
        'AVG
        '
        Me.AVG.AutoSize = False
        Me.AVG.Location = New System.Drawing.Point(401, 100)
        Me.AVG.Name = "AVG"
        Me.AVG.Size = New System.Drawing.Size(45, 20)
        Me.AVG.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.AVG.TabIndex = 43
        Me.AVG.Values.Text = "0"
        '
        'XB
        '
        Me.XB.AutoSize = False
        Me.XB.Location = New System.Drawing.Point(401, 75)
        Me.XB.Name = "XB"
        Me.XB.Size = New System.Drawing.Size(45, 20)
        Me.XB.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.XB.TabIndex = 42
        Me.XB.Values.Text = "0"
        '
        'TB
        '
        Me.TB.AutoSize = False
        Me.TB.Location = New System.Drawing.Point(401, 50)
        Me.TB.Name = "TB"
        Me.TB.Size = New System.Drawing.Size(45, 20)
        Me.TB.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.TB.TabIndex = 41
        Me.TB.Values.Text = "0"
        '
        'OB
        '
        Me.OB.AutoSize = False
        Me.OB.Location = New System.Drawing.Point(401, 25)
        Me.OB.Name = "OB"
        Me.OB.Size = New System.Drawing.Size(45, 20)
        Me.OB.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.OB.TabIndex = 40
        Me.OB.Values.Text = "0"
        '
        'SAC
        '
        Me.SAC.AutoSize = False
        Me.SAC.Location = New System.Drawing.Point(306, 78)
        Me.SAC.Name = "SAC"
        Me.SAC.Size = New System.Drawing.Size(45, 20)
        Me.SAC.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.SAC.TabIndex = 39
        Me.SAC.Values.Text = "0"
        '
        'CS
        '
        Me.CS.AutoSize = False
        Me.CS.Location = New System.Drawing.Point(306, 28)
        Me.CS.Name = "CS"
        Me.CS.Size = New System.Drawing.Size(45, 21)
        Me.CS.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.CS.TabIndex = 38
        Me.CS.Values.Text = "0"
        '
        'SB
        '
        Me.SB.AutoSize = False
        Me.SB.Location = New System.Drawing.Point(306, 3)
        Me.SB.Name = "SB"
        Me.SB.Size = New System.Drawing.Size(45, 20)
        Me.SB.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.SB.TabIndex = 37
        Me.SB.Values.Text = "0"
        '
        'FC
        '
        Me.FC.AutoSize = False
        Me.FC.Location = New System.Drawing.Point(222, 103)
        Me.FC.Name = "FC"
        Me.FC.Size = New System.Drawing.Size(45, 20)
        Me.FC.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.FC.TabIndex = 36
        Me.FC.Values.Text = "0"
        '
        'ROE
        '
        Me.ROE.AutoSize = False
        Me.ROE.Location = New System.Drawing.Point(222, 78)
        Me.ROE.Name = "ROE"
        Me.ROE.Size = New System.Drawing.Size(45, 20)
        Me.ROE.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.ROE.TabIndex = 35
        Me.ROE.Values.Text = "0"
        '
        'HR
        '
        Me.HR.AutoSize = False
        Me.HR.Location = New System.Drawing.Point(120, 103)
        Me.HR.Name = "HR"
        Me.HR.Size = New System.Drawing.Size(45, 20)
        Me.HR.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.HR.TabIndex = 34
        Me.HR.Values.Text = "0"
        '
        'R
        '
        Me.R.AutoSize = False
        Me.R.Location = New System.Drawing.Point(222, 3)
        Me.R.Name = "R"
        Me.R.Size = New System.Drawing.Size(45, 20)
        Me.R.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.R.TabIndex = 33
        Me.R.Values.Text = "0"
        '
        'RBI
        '
        Me.RBI.AutoSize = False
        Me.RBI.Location = New System.Drawing.Point(222, 28)
        Me.RBI.Name = "RBI"
        Me.RBI.Size = New System.Drawing.Size(45, 20)
        Me.RBI.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.RBI.TabIndex = 32
        Me.RBI.Values.Text = "0"
        '
        'HBP
        '
        Me.HBP.AutoSize = False
        Me.HBP.Location = New System.Drawing.Point(222, 53)
        Me.HBP.Name = "HBP"
        Me.HBP.Size = New System.Drawing.Size(45, 21)
        Me.HBP.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.HBP.TabIndex = 31
        Me.HBP.Values.Text = "0"
        '
        'Triples
        '
        Me.Triples.AutoSize = False
        Me.Triples.Location = New System.Drawing.Point(120, 78)
        Me.Triples.Name = "Triples"
        Me.Triples.Size = New System.Drawing.Size(45, 21)
        Me.Triples.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.Triples.TabIndex = 30
        Me.Triples.Values.Text = "0"
        '
        'Doubles
        '
        Me.Doubles.AutoSize = False
        Me.Doubles.Location = New System.Drawing.Point(120, 53)
        Me.Doubles.Name = "Doubles"
        Me.Doubles.Size = New System.Drawing.Size(45, 20)
        Me.Doubles.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.Doubles.TabIndex = 29
        Me.Doubles.Values.Text = "0"
        '
        'Singles
        '
        Me.Singles.AutoSize = False
        Me.Singles.Location = New System.Drawing.Point(120, 28)
        Me.Singles.Name = "Singles"
        Me.Singles.Size = New System.Drawing.Size(45, 20)
        Me.Singles.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.Singles.TabIndex = 28
        Me.Singles.Values.Text = "0"
        '
        'H
        '
        Me.H.AutoSize = False
        Me.H.Location = New System.Drawing.Point(120, 3)
        Me.H.Name = "H"
        Me.H.Size = New System.Drawing.Size(45, 20)
        Me.H.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.H.TabIndex = 27
        Me.H.Values.Text = "0"
        '
        'K
        '
        Me.K.AutoSize = False
        Me.K.Location = New System.Drawing.Point(35, 103)
        Me.K.Name = "K"
        Me.K.Size = New System.Drawing.Size(45, 20)
        Me.K.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.K.TabIndex = 26
        Me.K.Values.Text = "0"
        '
        'KryptonLabel24
        '
        Me.KryptonLabel24.Location = New System.Drawing.Point(453, 50)
        Me.KryptonLabel24.Name = "KryptonLabel24"
        Me.KryptonLabel24.Size = New System.Drawing.Size(33, 17)
        Me.KryptonLabel24.TabIndex = 23
        Me.KryptonLabel24.Values.Text = "SBP:"
        '
        'KryptonLabel23
        '
        Me.KryptonLabel23.Location = New System.Drawing.Point(453, 25)
        Me.KryptonLabel23.Name = "KryptonLabel23"
        Me.KryptonLabel23.Size = New System.Drawing.Size(35, 17)
        Me.KryptonLabel23.TabIndex = 22
        Me.KryptonLabel23.Values.Text = "OBP:"
        '
        'KryptonLabel22
        '
        Me.KryptonLabel22.Location = New System.Drawing.Point(453, 3)
        Me.KryptonLabel22.Name = "KryptonLabel22"
        Me.KryptonLabel22.Size = New System.Drawing.Size(34, 17)
        Me.KryptonLabel22.TabIndex = 21
        Me.KryptonLabel22.Values.Text = "SLG:"
        '
        'KryptonLabel21
        '
        Me.KryptonLabel21.Location = New System.Drawing.Point(273, 78)
        Me.KryptonLabel21.Name = "KryptonLabel21"
        Me.KryptonLabel21.Size = New System.Drawing.Size(34, 17)
        Me.KryptonLabel21.TabIndex = 20
        Me.KryptonLabel21.Values.Text = "SAC:"
        '
        'KryptonLabel20
        '
        Me.KryptonLabel20.Location = New System.Drawing.Point(182, 28)
        Me.KryptonLabel20.Name = "KryptonLabel20"
        Me.KryptonLabel20.Size = New System.Drawing.Size(32, 17)
        Me.KryptonLabel20.TabIndex = 19
        Me.KryptonLabel20.Values.Text = "RBI:"
        '
        'KryptonLabel18
        '
        Me.KryptonLabel18.Location = New System.Drawing.Point(182, 53)
        Me.KryptonLabel18.Name = "KryptonLabel18"
        Me.KryptonLabel18.Size = New System.Drawing.Size(35, 17)
        Me.KryptonLabel18.TabIndex = 17
        Me.KryptonLabel18.Values.Text = "HBP:"
        '
        'KryptonLabel7
        '
        Me.KryptonLabel7.Location = New System.Drawing.Point(363, 75)
        Me.KryptonLabel7.Name = "KryptonLabel7"
        Me.KryptonLabel7.Size = New System.Drawing.Size(27, 17)
        Me.KryptonLabel7.TabIndex = 6
        Me.KryptonLabel7.Values.Text = "XB:"
        '
        'KryptonLabel5
        '
        Me.KryptonLabel5.Location = New System.Drawing.Point(363, 50)
        Me.KryptonLabel5.Name = "KryptonLabel5"
        Me.KryptonLabel5.Size = New System.Drawing.Size(27, 17)
        Me.KryptonLabel5.TabIndex = 4
        Me.KryptonLabel5.Values.Text = "TB:"
        '
        'KryptonLabel4
        '
        Me.KryptonLabel4.Location = New System.Drawing.Point(273, 28)
        Me.KryptonLabel4.Name = "KryptonLabel4"
        Me.KryptonLabel4.Size = New System.Drawing.Size(27, 17)
        Me.KryptonLabel4.TabIndex = 3
        Me.KryptonLabel4.Values.Text = "CS:"
        '
        'KryptonLabel6
        '
        Me.KryptonLabel6.Location = New System.Drawing.Point(363, 25)
        Me.KryptonLabel6.Name = "KryptonLabel6"
        Me.KryptonLabel6.Size = New System.Drawing.Size(29, 17)
        Me.KryptonLabel6.TabIndex = 5
        Me.KryptonLabel6.Values.Text = "OB:"
        '
        'KryptonLabel2
        '
        Me.KryptonLabel2.Location = New System.Drawing.Point(273, 3)
        Me.KryptonLabel2.Name = "KryptonLabel2"
        Me.KryptonLabel2.Size = New System.Drawing.Size(27, 17)
        Me.KryptonLabel2.TabIndex = 1
        Me.KryptonLabel2.Values.Text = "SB:"
        '
        'KryptonLabel17
        '
        Me.KryptonLabel17.Location = New System.Drawing.Point(183, 103)
        Me.KryptonLabel17.Name = "KryptonLabel17"
        Me.KryptonLabel17.Size = New System.Drawing.Size(27, 17)
        Me.KryptonLabel17.TabIndex = 16
        Me.KryptonLabel17.Values.Text = "FC:"
        '
        'KryptonLabel15
        '
        Me.KryptonLabel15.Location = New System.Drawing.Point(3, 53)
        Me.KryptonLabel15.Name = "KryptonLabel15"
        Me.KryptonLabel15.Size = New System.Drawing.Size(28, 17)
        Me.KryptonLabel15.TabIndex = 14
        Me.KryptonLabel15.Values.Text = "AB:"
        '
        'KryptonLabel19
        '
        Me.KryptonLabel19.Location = New System.Drawing.Point(183, 3)
        Me.KryptonLabel19.Name = "KryptonLabel19"
        Me.KryptonLabel19.Size = New System.Drawing.Size(21, 17)
        Me.KryptonLabel19.TabIndex = 18
        Me.KryptonLabel19.Values.Text = "R:"
        '
        'KryptonLabel13
        '
        Me.KryptonLabel13.Location = New System.Drawing.Point(3, 78)
        Me.KryptonLabel13.Name = "KryptonLabel13"
        Me.KryptonLabel13.Size = New System.Drawing.Size(28, 17)
        Me.KryptonLabel13.TabIndex = 12
        Me.KryptonLabel13.Values.Text = "BB:"
        '
        'KryptonLabel1
        '
        Me.KryptonLabel1.Location = New System.Drawing.Point(3, 103)
        Me.KryptonLabel1.Name = "KryptonLabel1"
        Me.KryptonLabel1.Size = New System.Drawing.Size(21, 17)
        Me.KryptonLabel1.TabIndex = 0
        Me.KryptonLabel1.Values.Text = "K:"
        '
        'KryptonLabel3
        '
        Me.KryptonLabel3.Location = New System.Drawing.Point(94, 3)
        Me.KryptonLabel3.Name = "KryptonLabel3"
        Me.KryptonLabel3.Size = New System.Drawing.Size(22, 17)
        Me.KryptonLabel3.TabIndex = 2
        Me.KryptonLabel3.Values.Text = "H:"
        '
        'KryptonLabel12
        '
        Me.KryptonLabel12.Location = New System.Drawing.Point(93, 28)
        Me.KryptonLabel12.Name = "KryptonLabel12"
        Me.KryptonLabel12.Size = New System.Drawing.Size(27, 17)
        Me.KryptonLabel12.TabIndex = 11
        Me.KryptonLabel12.Values.Text = "1B:"
        '
        'KryptonLabel11
        '
        Me.KryptonLabel11.Location = New System.Drawing.Point(93, 53)
        Me.KryptonLabel11.Name = "KryptonLabel11"
        Me.KryptonLabel11.Size = New System.Drawing.Size(27, 17)
        Me.KryptonLabel11.TabIndex = 10
        Me.KryptonLabel11.Values.Text = "2B:"
        '
        'KryptonLabel10
        '
        Me.KryptonLabel10.Location = New System.Drawing.Point(93, 78)
        Me.KryptonLabel10.Name = "KryptonLabel10"
        Me.KryptonLabel10.Size = New System.Drawing.Size(27, 17)
        Me.KryptonLabel10.TabIndex = 9
        Me.KryptonLabel10.Values.Text = "3B:"
        '
        'KryptonLabel14
        '
        Me.KryptonLabel14.Location = New System.Drawing.Point(93, 103)
        Me.KryptonLabel14.Name = "KryptonLabel14"
        Me.KryptonLabel14.Size = New System.Drawing.Size(29, 17)
        Me.KryptonLabel14.TabIndex = 13
        Me.KryptonLabel14.Values.Text = "HR:"
        '
        'KryptonLabel9
        '
        Me.KryptonLabel9.Location = New System.Drawing.Point(183, 78)
        Me.KryptonLabel9.Name = "KryptonLabel9"
        Me.KryptonLabel9.Size = New System.Drawing.Size(36, 17)
        Me.KryptonLabel9.TabIndex = 8
        Me.KryptonLabel9.Values.Text = "ROE:"
        '
        'KryptonLabel8
        '
        Me.KryptonLabel8.Location = New System.Drawing.Point(363, 100)
        Me.KryptonLabel8.Name = "KryptonLabel8"
        Me.KryptonLabel8.Size = New System.Drawing.Size(35, 17)
        Me.KryptonLabel8.TabIndex = 7
        Me.KryptonLabel8.Values.Text = "AVG:"
        '
        'KryptonLabel49
        '
        Me.KryptonLabel49.Location = New System.Drawing.Point(8, 160)
        Me.KryptonLabel49.Name = "KryptonLabel49"
        Me.KryptonLabel49.Size = New System.Drawing.Size(46, 17)
        Me.KryptonLabel49.TabIndex = 47
        Me.KryptonLabel49.Values.Text = "Batting"
        '
        'KryptonPanel1
        '
        Me.KryptonPanel1.Controls.Add(Me.KryptonPanel2)
        Me.KryptonPanel1.Controls.Add(Me.KryptonLabel26)
        Me.KryptonPanel1.Controls.Add(Me.KryptonLabel49)
        Me.KryptonPanel1.Controls.Add(Me.KryptonGroup1)
        Me.KryptonPanel1.Controls.Add(Me.KryptonLabel25)
        Me.KryptonPanel1.Controls.Add(Me.pnlgrpPitching)
        Me.KryptonPanel1.Controls.Add(Me.pnlgrpBatting)
        Me.KryptonPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanel1.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanel1.Name = "KryptonPanel1"
        Me.KryptonPanel1.Size = New System.Drawing.Size(671, 533)
        Me.KryptonPanel1.TabIndex = 48
        '
        'KryptonPanel2
        '
        Me.KryptonPanel2.Controls.Add(Me.Filter1)
        Me.KryptonPanel2.Controls.Add(Me.KryptonPanel3)
        Me.KryptonPanel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.KryptonPanel2.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanel2.Name = "KryptonPanel2"
        Me.KryptonPanel2.Size = New System.Drawing.Size(671, 162)
        Me.KryptonPanel2.TabIndex = 53
        '
        'KryptonPanel3
        '
        Me.KryptonPanel3.Controls.Add(Me.btnReports)
        Me.KryptonPanel3.Dock = System.Windows.Forms.DockStyle.Right
        Me.KryptonPanel3.Location = New System.Drawing.Point(560, 0)
        Me.KryptonPanel3.Name = "KryptonPanel3"
        Me.KryptonPanel3.Size = New System.Drawing.Size(111, 162)
        Me.KryptonPanel3.TabIndex = 52
        '
        'btnReports
        '
        Me.btnReports.KryptonContextMenu = Me.cmQuickStats
        Me.btnReports.Location = New System.Drawing.Point(9, 12)
        Me.btnReports.Name = "btnReports"
        Me.btnReports.Size = New System.Drawing.Size(90, 30)
        Me.btnReports.Splitter = False
        Me.btnReports.StateCommon.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnReports.TabIndex = 27
        Me.btnReports.Values.Image = My.Resources.Resources.report
        Me.btnReports.Values.Text = "Reports"
        '
        'cmQuickStats
        '
        Me.cmQuickStats.Items.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItemBase() {Me.cmiQuickStats})
        '
        'cmiQuickStats
        '
        Me.cmiQuickStats.Items.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItemBase() {Me.KryptonContextMenuItem2, Me.KryptonContextMenuItem3, Me.KryptonContextMenuItem4, Me.KryptonContextMenuItem5, Me.KryptonContextMenuItem6})
        '
        'KryptonContextMenuItem2
        '
        Me.KryptonContextMenuItem2.Tag = "QuickStats.rdlc"
        Me.KryptonContextMenuItem2.Text = "Quick Stats"
        '
        'KryptonContextMenuItem3
        '
        Me.KryptonContextMenuItem3.Tag = "BattingStats.rdlc"
        Me.KryptonContextMenuItem3.Text = "Batting Stats"
        '
        'KryptonContextMenuItem4
        '
        Me.KryptonContextMenuItem4.Tag = "PitchingStats.rdlc"
        Me.KryptonContextMenuItem4.Text = "Pitching Stats"
        '
        'KryptonContextMenuItem5
        '
        Me.KryptonContextMenuItem5.Tag = "FieldingStats.rdlc"
        Me.KryptonContextMenuItem5.Text = "Fielding Stats"
        '
        'KryptonContextMenuItem6
        '
        Me.KryptonContextMenuItem6.Tag = "StatSheet.rdlc"
        Me.KryptonContextMenuItem6.Text = "Player Stats Sheet"
        '
        'KryptonLabel26
        '
        Me.KryptonLabel26.Location = New System.Drawing.Point(5, 436)
        Me.KryptonLabel26.Name = "KryptonLabel26"
        Me.KryptonLabel26.Size = New System.Drawing.Size(49, 17)
        Me.KryptonLabel26.TabIndex = 51
        Me.KryptonLabel26.Values.Text = "Fielding"
        '
        'KryptonGroup1
        '
        Me.KryptonGroup1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonGroup1.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GridBackgroundSheet
        Me.KryptonGroup1.GroupBorderStyle = ComponentFactory.Krypton.Toolkit.PaletteBorderStyle.HeaderSecondary
        Me.KryptonGroup1.Location = New System.Drawing.Point(0, 445)
        Me.KryptonGroup1.Name = "KryptonGroup1"
        '
        'KryptonGroup1.Panel
        '
        Me.KryptonGroup1.Panel.Controls.Add(Me.KryptonLabel33)
        Me.KryptonGroup1.Panel.Controls.Add(Me.lblFielding1)
        Me.KryptonGroup1.Panel.Controls.Add(Me.KryptonLabel84)
        Me.KryptonGroup1.Panel.Controls.Add(Me.lblFielding5Val)
        Me.KryptonGroup1.Panel.Controls.Add(Me.lblFielding5)
        Me.KryptonGroup1.Panel.Controls.Add(Me.lblFielding4Val)
        Me.KryptonGroup1.Panel.Controls.Add(Me.lblFielding4)
        Me.KryptonGroup1.Panel.Controls.Add(Me.lblFielding3Val)
        Me.KryptonGroup1.Panel.Controls.Add(Me.lblFielding3)
        Me.KryptonGroup1.Panel.Controls.Add(Me.lblFielding2Val)
        Me.KryptonGroup1.Panel.Controls.Add(Me.lblFielding2)
        Me.KryptonGroup1.Panel.Controls.Add(Me.lblFielding1Val)
        Me.KryptonGroup1.Panel.Controls.Add(Me.FRange)
        Me.KryptonGroup1.Panel.Controls.Add(Me.FCS)
        Me.KryptonGroup1.Panel.Controls.Add(Me.FLDP)
        Me.KryptonGroup1.Panel.Controls.Add(Me.FSB)
        Me.KryptonGroup1.Panel.Controls.Add(Me.FPB)
        Me.KryptonGroup1.Panel.Controls.Add(Me.FE)
        Me.KryptonGroup1.Panel.Controls.Add(Me.FDP)
        Me.KryptonGroup1.Panel.Controls.Add(Me.FA)
        Me.KryptonGroup1.Panel.Controls.Add(Me.FPO)
        Me.KryptonGroup1.Panel.Controls.Add(Me.FTC)
        Me.KryptonGroup1.Panel.Controls.Add(Me.FInn)
        Me.KryptonGroup1.Panel.Controls.Add(Me.KryptonLabel75)
        Me.KryptonGroup1.Panel.Controls.Add(Me.KryptonLabel83)
        Me.KryptonGroup1.Panel.Controls.Add(Me.KryptonLabel85)
        Me.KryptonGroup1.Panel.Controls.Add(Me.KryptonLabel86)
        Me.KryptonGroup1.Panel.Controls.Add(Me.KryptonLabel87)
        Me.KryptonGroup1.Panel.Controls.Add(Me.KryptonLabel88)
        Me.KryptonGroup1.Panel.Controls.Add(Me.KryptonLabel89)
        Me.KryptonGroup1.Panel.Controls.Add(Me.KryptonLabel90)
        Me.KryptonGroup1.Panel.Controls.Add(Me.KryptonLabel91)
        Me.KryptonGroup1.Size = New System.Drawing.Size(667, 85)
        Me.KryptonGroup1.StateNormal.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.KryptonGroup1.StateNormal.Border.GraphicsHint = ComponentFactory.Krypton.Toolkit.PaletteGraphicsHint.AntiAlias
        Me.KryptonGroup1.StateNormal.Border.Rounding = 4
        Me.KryptonGroup1.TabIndex = 50
        '
        'KryptonLabel33
        '
        Me.KryptonLabel33.Location = New System.Drawing.Point(276, 28)
        Me.KryptonLabel33.Name = "KryptonLabel33"
        Me.KryptonLabel33.Size = New System.Drawing.Size(46, 17)
        Me.KryptonLabel33.TabIndex = 52
        Me.KryptonLabel33.Values.Text = "Range:"
        '
        'lblFielding1
        '
        Me.lblFielding1.Location = New System.Drawing.Point(276, 53)
        Me.lblFielding1.Name = "lblFielding1"
        Me.lblFielding1.Size = New System.Drawing.Size(10, 17)
        Me.lblFielding1.TabIndex = 54
        Me.lblFielding1.Values.Text = " "
        Me.lblFielding1.Visible = False
        '
        'KryptonLabel84
        '
        Me.KryptonLabel84.Location = New System.Drawing.Point(276, 3)
        Me.KryptonLabel84.Name = "KryptonLabel84"
        Me.KryptonLabel84.Size = New System.Drawing.Size(40, 17)
        Me.KryptonLabel84.TabIndex = 18
        Me.KryptonLabel84.Values.Text = "FLDP:"
        '
        'lblFielding5Val
        '
        Me.lblFielding5Val.AutoSize = False
        Me.lblFielding5Val.Location = New System.Drawing.Point(494, 3)
        Me.lblFielding5Val.Name = "lblFielding5Val"
        Me.lblFielding5Val.Size = New System.Drawing.Size(45, 20)
        Me.lblFielding5Val.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.lblFielding5Val.TabIndex = 63
        Me.lblFielding5Val.Values.Text = "0"
        Me.lblFielding5Val.Visible = False
        '
        'lblFielding5
        '
        Me.lblFielding5.Location = New System.Drawing.Point(461, 3)
        Me.lblFielding5.Name = "lblFielding5"
        Me.lblFielding5.Size = New System.Drawing.Size(10, 17)
        Me.lblFielding5.TabIndex = 62
        Me.lblFielding5.Values.Text = " "
        Me.lblFielding5.Visible = False
        '
        'lblFielding4Val
        '
        Me.lblFielding4Val.AutoSize = False
        Me.lblFielding4Val.Location = New System.Drawing.Point(401, 53)
        Me.lblFielding4Val.Name = "lblFielding4Val"
        Me.lblFielding4Val.Size = New System.Drawing.Size(45, 20)
        Me.lblFielding4Val.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.lblFielding4Val.TabIndex = 61
        Me.lblFielding4Val.Values.Text = "0"
        Me.lblFielding4Val.Visible = False
        '
        'lblFielding4
        '
        Me.lblFielding4.Location = New System.Drawing.Point(368, 53)
        Me.lblFielding4.Name = "lblFielding4"
        Me.lblFielding4.Size = New System.Drawing.Size(10, 17)
        Me.lblFielding4.TabIndex = 60
        Me.lblFielding4.Values.Text = " "
        Me.lblFielding4.Visible = False
        '
        'lblFielding3Val
        '
        Me.lblFielding3Val.AutoSize = False
        Me.lblFielding3Val.Location = New System.Drawing.Point(401, 28)
        Me.lblFielding3Val.Name = "lblFielding3Val"
        Me.lblFielding3Val.Size = New System.Drawing.Size(45, 20)
        Me.lblFielding3Val.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.lblFielding3Val.TabIndex = 59
        Me.lblFielding3Val.Values.Text = "0"
        Me.lblFielding3Val.Visible = False
        '
        'lblFielding3
        '
        Me.lblFielding3.Location = New System.Drawing.Point(368, 28)
        Me.lblFielding3.Name = "lblFielding3"
        Me.lblFielding3.Size = New System.Drawing.Size(10, 17)
        Me.lblFielding3.TabIndex = 58
        Me.lblFielding3.Values.Text = " "
        Me.lblFielding3.Visible = False
        '
        'lblFielding2Val
        '
        Me.lblFielding2Val.AutoSize = False
        Me.lblFielding2Val.Location = New System.Drawing.Point(401, 3)
        Me.lblFielding2Val.Name = "lblFielding2Val"
        Me.lblFielding2Val.Size = New System.Drawing.Size(45, 20)
        Me.lblFielding2Val.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.lblFielding2Val.TabIndex = 57
        Me.lblFielding2Val.Values.Text = "0"
        Me.lblFielding2Val.Visible = False
        '
        'lblFielding2
        '
        Me.lblFielding2.Location = New System.Drawing.Point(368, 3)
        Me.lblFielding2.Name = "lblFielding2"
        Me.lblFielding2.Size = New System.Drawing.Size(10, 17)
        Me.lblFielding2.TabIndex = 56
        Me.lblFielding2.Values.Text = " "
        Me.lblFielding2.Visible = False
        '
        'lblFielding1Val
        '
        Me.lblFielding1Val.AutoSize = False
        Me.lblFielding1Val.Location = New System.Drawing.Point(309, 53)
        Me.lblFielding1Val.Name = "lblFielding1Val"
        Me.lblFielding1Val.Size = New System.Drawing.Size(45, 20)
        Me.lblFielding1Val.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.lblFielding1Val.TabIndex = 55
        Me.lblFielding1Val.Values.Text = "0"
        Me.lblFielding1Val.Visible = False
        '
        'FRange
        '
        Me.FRange.AutoSize = False
        Me.FRange.Location = New System.Drawing.Point(309, 28)
        Me.FRange.Name = "FRange"
        Me.FRange.Size = New System.Drawing.Size(45, 20)
        Me.FRange.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.FRange.TabIndex = 53
        Me.FRange.Values.Text = "0"
        '
        'FCS
        '
        Me.FCS.AutoSize = False
        Me.FCS.Location = New System.Drawing.Point(222, 53)
        Me.FCS.Name = "FCS"
        Me.FCS.Size = New System.Drawing.Size(45, 20)
        Me.FCS.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.FCS.TabIndex = 34
        Me.FCS.Values.Text = "0"
        '
        'FLDP
        '
        Me.FLDP.AutoSize = False
        Me.FLDP.Location = New System.Drawing.Point(309, 3)
        Me.FLDP.Name = "FLDP"
        Me.FLDP.Size = New System.Drawing.Size(45, 20)
        Me.FLDP.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.FLDP.TabIndex = 33
        Me.FLDP.Values.Text = "0"
        '
        'FSB
        '
        Me.FSB.AutoSize = False
        Me.FSB.Location = New System.Drawing.Point(222, 28)
        Me.FSB.Name = "FSB"
        Me.FSB.Size = New System.Drawing.Size(45, 20)
        Me.FSB.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.FSB.TabIndex = 30
        Me.FSB.Values.Text = "0"
        '
        'FPB
        '
        Me.FPB.AutoSize = False
        Me.FPB.Location = New System.Drawing.Point(222, 3)
        Me.FPB.Name = "FPB"
        Me.FPB.Size = New System.Drawing.Size(45, 20)
        Me.FPB.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.FPB.TabIndex = 29
        Me.FPB.Values.Text = "0"
        '
        'FE
        '
        Me.FE.AutoSize = False
        Me.FE.Location = New System.Drawing.Point(132, 53)
        Me.FE.Name = "FE"
        Me.FE.Size = New System.Drawing.Size(45, 20)
        Me.FE.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.FE.TabIndex = 28
        Me.FE.Values.Text = "0"
        '
        'FDP
        '
        Me.FDP.AutoSize = False
        Me.FDP.Location = New System.Drawing.Point(132, 28)
        Me.FDP.Name = "FDP"
        Me.FDP.Size = New System.Drawing.Size(45, 20)
        Me.FDP.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.FDP.TabIndex = 27
        Me.FDP.Values.Text = "0"
        '
        'FA
        '
        Me.FA.AutoSize = False
        Me.FA.Location = New System.Drawing.Point(132, 3)
        Me.FA.Name = "FA"
        Me.FA.Size = New System.Drawing.Size(45, 17)
        Me.FA.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.FA.TabIndex = 26
        Me.FA.Values.Text = "0"
        '
        'FPO
        '
        Me.FPO.AutoSize = False
        Me.FPO.Location = New System.Drawing.Point(35, 53)
        Me.FPO.Name = "FPO"
        Me.FPO.Size = New System.Drawing.Size(45, 20)
        Me.FPO.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.FPO.TabIndex = 25
        Me.FPO.Values.Text = "0"
        '
        'FTC
        '
        Me.FTC.AutoSize = False
        Me.FTC.Location = New System.Drawing.Point(35, 28)
        Me.FTC.Name = "FTC"
        Me.FTC.Size = New System.Drawing.Size(45, 20)
        Me.FTC.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.FTC.TabIndex = 24
        Me.FTC.Values.Text = "0"
        '
        'FInn
        '
        Me.FInn.AutoSize = False
        Me.FInn.Location = New System.Drawing.Point(35, 3)
        Me.FInn.Name = "FInn"
        Me.FInn.Size = New System.Drawing.Size(45, 20)
        Me.FInn.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.FInn.TabIndex = 4
        Me.FInn.Values.Text = "0"
        '
        'KryptonLabel75
        '
        Me.KryptonLabel75.Location = New System.Drawing.Point(3, 3)
        Me.KryptonLabel75.Name = "KryptonLabel75"
        Me.KryptonLabel75.Size = New System.Drawing.Size(31, 17)
        Me.KryptonLabel75.TabIndex = 15
        Me.KryptonLabel75.Values.Text = "Inn:"
        '
        'KryptonLabel83
        '
        Me.KryptonLabel83.Location = New System.Drawing.Point(3, 28)
        Me.KryptonLabel83.Name = "KryptonLabel83"
        Me.KryptonLabel83.Size = New System.Drawing.Size(28, 17)
        Me.KryptonLabel83.TabIndex = 14
        Me.KryptonLabel83.Values.Text = "TC:"
        '
        'KryptonLabel85
        '
        Me.KryptonLabel85.Location = New System.Drawing.Point(3, 53)
        Me.KryptonLabel85.Name = "KryptonLabel85"
        Me.KryptonLabel85.Size = New System.Drawing.Size(28, 17)
        Me.KryptonLabel85.TabIndex = 12
        Me.KryptonLabel85.Values.Text = "PO:"
        '
        'KryptonLabel86
        '
        Me.KryptonLabel86.Location = New System.Drawing.Point(97, 3)
        Me.KryptonLabel86.Name = "KryptonLabel86"
        Me.KryptonLabel86.Size = New System.Drawing.Size(21, 17)
        Me.KryptonLabel86.TabIndex = 0
        Me.KryptonLabel86.Values.Text = "A:"
        '
        'KryptonLabel87
        '
        Me.KryptonLabel87.Location = New System.Drawing.Point(97, 28)
        Me.KryptonLabel87.Name = "KryptonLabel87"
        Me.KryptonLabel87.Size = New System.Drawing.Size(28, 17)
        Me.KryptonLabel87.TabIndex = 2
        Me.KryptonLabel87.Values.Text = "DP:"
        '
        'KryptonLabel88
        '
        Me.KryptonLabel88.Location = New System.Drawing.Point(97, 53)
        Me.KryptonLabel88.Name = "KryptonLabel88"
        Me.KryptonLabel88.Size = New System.Drawing.Size(21, 17)
        Me.KryptonLabel88.TabIndex = 11
        Me.KryptonLabel88.Values.Text = "E:"
        '
        'KryptonLabel89
        '
        Me.KryptonLabel89.Location = New System.Drawing.Point(186, 3)
        Me.KryptonLabel89.Name = "KryptonLabel89"
        Me.KryptonLabel89.Size = New System.Drawing.Size(27, 17)
        Me.KryptonLabel89.TabIndex = 10
        Me.KryptonLabel89.Values.Text = "PB:"
        '
        'KryptonLabel90
        '
        Me.KryptonLabel90.Location = New System.Drawing.Point(186, 28)
        Me.KryptonLabel90.Name = "KryptonLabel90"
        Me.KryptonLabel90.Size = New System.Drawing.Size(27, 17)
        Me.KryptonLabel90.TabIndex = 9
        Me.KryptonLabel90.Values.Text = "SB:"
        '
        'KryptonLabel91
        '
        Me.KryptonLabel91.Location = New System.Drawing.Point(186, 53)
        Me.KryptonLabel91.Name = "KryptonLabel91"
        Me.KryptonLabel91.Size = New System.Drawing.Size(27, 17)
        Me.KryptonLabel91.TabIndex = 13
        Me.KryptonLabel91.Values.Text = "CS:"
        '
        'KryptonLabel25
        '
        Me.KryptonLabel25.Location = New System.Drawing.Point(5, 304)
        Me.KryptonLabel25.Name = "KryptonLabel25"
        Me.KryptonLabel25.Size = New System.Drawing.Size(50, 17)
        Me.KryptonLabel25.TabIndex = 49
        Me.KryptonLabel25.Values.Text = "Pitching"
        '
        'pnlgrpPitching
        '
        Me.pnlgrpPitching.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlgrpPitching.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GridBackgroundSheet
        Me.pnlgrpPitching.GroupBorderStyle = ComponentFactory.Krypton.Toolkit.PaletteBorderStyle.HeaderSecondary
        Me.pnlgrpPitching.Location = New System.Drawing.Point(0, 314)
        Me.pnlgrpPitching.Name = "pnlgrpPitching"
        '
        'pnlgrpPitching.Panel
        '
        Me.pnlgrpPitching.Panel.Controls.Add(Me.lblPitching5Val)
        Me.pnlgrpPitching.Panel.Controls.Add(Me.lblPitching5)
        Me.pnlgrpPitching.Panel.Controls.Add(Me.lblPitching4Val)
        Me.pnlgrpPitching.Panel.Controls.Add(Me.lblPitching4)
        Me.pnlgrpPitching.Panel.Controls.Add(Me.lblPitching3Val)
        Me.pnlgrpPitching.Panel.Controls.Add(Me.lblPitching3)
        Me.pnlgrpPitching.Panel.Controls.Add(Me.lblPitching2Val)
        Me.pnlgrpPitching.Panel.Controls.Add(Me.lblPitching2)
        Me.pnlgrpPitching.Panel.Controls.Add(Me.lblPitching1Val)
        Me.pnlgrpPitching.Panel.Controls.Add(Me.lblPitching1)
        Me.pnlgrpPitching.Panel.Controls.Add(Me.PWHIP)
        Me.pnlgrpPitching.Panel.Controls.Add(Me.PBK)
        Me.pnlgrpPitching.Panel.Controls.Add(Me.KryptonLabel36)
        Me.pnlgrpPitching.Panel.Controls.Add(Me.KryptonLabel34)
        Me.pnlgrpPitching.Panel.Controls.Add(Me.PHold)
        Me.pnlgrpPitching.Panel.Controls.Add(Me.KryptonLabel32)
        Me.pnlgrpPitching.Panel.Controls.Add(Me.PGFRatio)
        Me.pnlgrpPitching.Panel.Controls.Add(Me.KryptonLabel31)
        Me.pnlgrpPitching.Panel.Controls.Add(Me.PBS)
        Me.pnlgrpPitching.Panel.Controls.Add(Me.KryptonLabel30)
        Me.pnlgrpPitching.Panel.Controls.Add(Me.PApp)
        Me.pnlgrpPitching.Panel.Controls.Add(Me.PIP)
        Me.pnlgrpPitching.Panel.Controls.Add(Me.PERA)
        Me.pnlgrpPitching.Panel.Controls.Add(Me.PCG)
        Me.pnlgrpPitching.Panel.Controls.Add(Me.PSaves)
        Me.pnlgrpPitching.Panel.Controls.Add(Me.PLosses)
        Me.pnlgrpPitching.Panel.Controls.Add(Me.PWins)
        Me.pnlgrpPitching.Panel.Controls.Add(Me.PWP)
        Me.pnlgrpPitching.Panel.Controls.Add(Me.PStrikes)
        Me.pnlgrpPitching.Panel.Controls.Add(Me.PBalls)
        Me.pnlgrpPitching.Panel.Controls.Add(Me.PHBP)
        Me.pnlgrpPitching.Panel.Controls.Add(Me.PGB)
        Me.pnlgrpPitching.Panel.Controls.Add(Me.P2B)
        Me.pnlgrpPitching.Panel.Controls.Add(Me.P3B)
        Me.pnlgrpPitching.Panel.Controls.Add(Me.PHR)
        Me.pnlgrpPitching.Panel.Controls.Add(Me.PFB)
        Me.pnlgrpPitching.Panel.Controls.Add(Me.P1B)
        Me.pnlgrpPitching.Panel.Controls.Add(Me.PBB)
        Me.pnlgrpPitching.Panel.Controls.Add(Me.PK)
        Me.pnlgrpPitching.Panel.Controls.Add(Me.PER)
        Me.pnlgrpPitching.Panel.Controls.Add(Me.PR)
        Me.pnlgrpPitching.Panel.Controls.Add(Me.PBF)
        Me.pnlgrpPitching.Panel.Controls.Add(Me.KryptonLabel53)
        Me.pnlgrpPitching.Panel.Controls.Add(Me.KryptonLabel54)
        Me.pnlgrpPitching.Panel.Controls.Add(Me.KryptonLabel55)
        Me.pnlgrpPitching.Panel.Controls.Add(Me.KryptonLabel56)
        Me.pnlgrpPitching.Panel.Controls.Add(Me.KryptonLabel57)
        Me.pnlgrpPitching.Panel.Controls.Add(Me.KryptonLabel58)
        Me.pnlgrpPitching.Panel.Controls.Add(Me.KryptonLabel59)
        Me.pnlgrpPitching.Panel.Controls.Add(Me.KryptonLabel60)
        Me.pnlgrpPitching.Panel.Controls.Add(Me.KryptonLabel61)
        Me.pnlgrpPitching.Panel.Controls.Add(Me.KryptonLabel62)
        Me.pnlgrpPitching.Panel.Controls.Add(Me.KryptonLabel63)
        Me.pnlgrpPitching.Panel.Controls.Add(Me.KryptonLabel64)
        Me.pnlgrpPitching.Panel.Controls.Add(Me.KryptonLabel65)
        Me.pnlgrpPitching.Panel.Controls.Add(Me.KryptonLabel66)
        Me.pnlgrpPitching.Panel.Controls.Add(Me.KryptonLabel67)
        Me.pnlgrpPitching.Panel.Controls.Add(Me.KryptonLabel68)
        Me.pnlgrpPitching.Panel.Controls.Add(Me.KryptonLabel69)
        Me.pnlgrpPitching.Panel.Controls.Add(Me.KryptonLabel70)
        Me.pnlgrpPitching.Panel.Controls.Add(Me.KryptonLabel71)
        Me.pnlgrpPitching.Panel.Controls.Add(Me.KryptonLabel72)
        Me.pnlgrpPitching.Panel.Controls.Add(Me.KryptonLabel73)
        Me.pnlgrpPitching.Panel.Controls.Add(Me.KryptonLabel74)
        Me.pnlgrpPitching.Size = New System.Drawing.Size(667, 120)
        Me.pnlgrpPitching.StateNormal.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.pnlgrpPitching.StateNormal.Border.GraphicsHint = ComponentFactory.Krypton.Toolkit.PaletteGraphicsHint.AntiAlias
        Me.pnlgrpPitching.StateNormal.Border.Rounding = 4
        Me.pnlgrpPitching.TabIndex = 48
        '
        'lblPitching5Val
        '
        Me.lblPitching5Val.AutoSize = False
        Me.lblPitching5Val.Location = New System.Drawing.Point(598, 25)
        Me.lblPitching5Val.Name = "lblPitching5Val"
        Me.lblPitching5Val.Size = New System.Drawing.Size(45, 20)
        Me.lblPitching5Val.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.lblPitching5Val.TabIndex = 65
        Me.lblPitching5Val.Values.Text = "0"
        Me.lblPitching5Val.Visible = False
        '
        'lblPitching5
        '
        Me.lblPitching5.Location = New System.Drawing.Point(560, 25)
        Me.lblPitching5.Name = "lblPitching5"
        Me.lblPitching5.Size = New System.Drawing.Size(10, 17)
        Me.lblPitching5.TabIndex = 64
        Me.lblPitching5.Values.Text = " "
        Me.lblPitching5.Visible = False
        '
        'lblPitching4Val
        '
        Me.lblPitching4Val.AutoSize = False
        Me.lblPitching4Val.Location = New System.Drawing.Point(598, 3)
        Me.lblPitching4Val.Name = "lblPitching4Val"
        Me.lblPitching4Val.Size = New System.Drawing.Size(45, 20)
        Me.lblPitching4Val.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.lblPitching4Val.TabIndex = 63
        Me.lblPitching4Val.Values.Text = "0"
        Me.lblPitching4Val.Visible = False
        '
        'lblPitching4
        '
        Me.lblPitching4.Location = New System.Drawing.Point(560, 3)
        Me.lblPitching4.Name = "lblPitching4"
        Me.lblPitching4.Size = New System.Drawing.Size(10, 17)
        Me.lblPitching4.TabIndex = 62
        Me.lblPitching4.Values.Text = " "
        Me.lblPitching4.Visible = False
        '
        'lblPitching3Val
        '
        Me.lblPitching3Val.AutoSize = False
        Me.lblPitching3Val.Location = New System.Drawing.Point(491, 91)
        Me.lblPitching3Val.Name = "lblPitching3Val"
        Me.lblPitching3Val.Size = New System.Drawing.Size(45, 20)
        Me.lblPitching3Val.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.lblPitching3Val.TabIndex = 61
        Me.lblPitching3Val.Values.Text = "0"
        Me.lblPitching3Val.Visible = False
        '
        'lblPitching3
        '
        Me.lblPitching3.Location = New System.Drawing.Point(453, 91)
        Me.lblPitching3.Name = "lblPitching3"
        Me.lblPitching3.Size = New System.Drawing.Size(10, 17)
        Me.lblPitching3.TabIndex = 60
        Me.lblPitching3.Values.Text = " "
        Me.lblPitching3.Visible = False
        '
        'lblPitching2Val
        '
        Me.lblPitching2Val.AutoSize = False
        Me.lblPitching2Val.Location = New System.Drawing.Point(491, 69)
        Me.lblPitching2Val.Name = "lblPitching2Val"
        Me.lblPitching2Val.Size = New System.Drawing.Size(45, 20)
        Me.lblPitching2Val.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.lblPitching2Val.TabIndex = 59
        Me.lblPitching2Val.Values.Text = "0"
        Me.lblPitching2Val.Visible = False
        '
        'lblPitching2
        '
        Me.lblPitching2.Location = New System.Drawing.Point(453, 69)
        Me.lblPitching2.Name = "lblPitching2"
        Me.lblPitching2.Size = New System.Drawing.Size(10, 17)
        Me.lblPitching2.TabIndex = 58
        Me.lblPitching2.Values.Text = " "
        Me.lblPitching2.Visible = False
        '
        'lblPitching1Val
        '
        Me.lblPitching1Val.AutoSize = False
        Me.lblPitching1Val.Location = New System.Drawing.Point(491, 47)
        Me.lblPitching1Val.Name = "lblPitching1Val"
        Me.lblPitching1Val.Size = New System.Drawing.Size(45, 20)
        Me.lblPitching1Val.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.lblPitching1Val.TabIndex = 57
        Me.lblPitching1Val.Values.Text = "0"
        Me.lblPitching1Val.Visible = False
        '
        'lblPitching1
        '
        Me.lblPitching1.Location = New System.Drawing.Point(453, 47)
        Me.lblPitching1.Name = "lblPitching1"
        Me.lblPitching1.Size = New System.Drawing.Size(10, 17)
        Me.lblPitching1.TabIndex = 56
        Me.lblPitching1.Values.Text = " "
        Me.lblPitching1.Visible = False
        '
        'PWHIP
        '
        Me.PWHIP.AutoSize = False
        Me.PWHIP.Location = New System.Drawing.Point(491, 3)
        Me.PWHIP.Name = "PWHIP"
        Me.PWHIP.Size = New System.Drawing.Size(45, 20)
        Me.PWHIP.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.PWHIP.TabIndex = 55
        Me.PWHIP.Values.Text = "0"
        '
        'PBK
        '
        Me.PBK.AutoSize = False
        Me.PBK.Location = New System.Drawing.Point(491, 25)
        Me.PBK.Name = "PBK"
        Me.PBK.Size = New System.Drawing.Size(45, 20)
        Me.PBK.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.PBK.TabIndex = 54
        Me.PBK.Values.Text = "0"
        '
        'KryptonLabel36
        '
        Me.KryptonLabel36.Location = New System.Drawing.Point(453, 25)
        Me.KryptonLabel36.Name = "KryptonLabel36"
        Me.KryptonLabel36.Size = New System.Drawing.Size(28, 17)
        Me.KryptonLabel36.TabIndex = 53
        Me.KryptonLabel36.Values.Text = "BK:"
        '
        'KryptonLabel34
        '
        Me.KryptonLabel34.Location = New System.Drawing.Point(453, 3)
        Me.KryptonLabel34.Name = "KryptonLabel34"
        Me.KryptonLabel34.Size = New System.Drawing.Size(43, 17)
        Me.KryptonLabel34.TabIndex = 51
        Me.KryptonLabel34.Values.Text = "WHIP:"
        '
        'PHold
        '
        Me.PHold.AutoSize = False
        Me.PHold.Location = New System.Drawing.Point(401, 91)
        Me.PHold.Name = "PHold"
        Me.PHold.Size = New System.Drawing.Size(45, 20)
        Me.PHold.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.PHold.TabIndex = 50
        Me.PHold.Values.Text = "0"
        '
        'KryptonLabel32
        '
        Me.KryptonLabel32.Location = New System.Drawing.Point(363, 91)
        Me.KryptonLabel32.Name = "KryptonLabel32"
        Me.KryptonLabel32.Size = New System.Drawing.Size(35, 17)
        Me.KryptonLabel32.TabIndex = 49
        Me.KryptonLabel32.Values.Text = "HLD:"
        '
        'PGFRatio
        '
        Me.PGFRatio.AutoSize = False
        Me.PGFRatio.Location = New System.Drawing.Point(401, 69)
        Me.PGFRatio.Name = "PGFRatio"
        Me.PGFRatio.Size = New System.Drawing.Size(45, 20)
        Me.PGFRatio.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.PGFRatio.TabIndex = 48
        Me.PGFRatio.Values.Text = "0"
        '
        'KryptonLabel31
        '
        Me.KryptonLabel31.Location = New System.Drawing.Point(363, 69)
        Me.KryptonLabel31.Name = "KryptonLabel31"
        Me.KryptonLabel31.Size = New System.Drawing.Size(32, 17)
        Me.KryptonLabel31.TabIndex = 47
        Me.KryptonLabel31.Values.Text = "G/F:"
        '
        'PBS
        '
        Me.PBS.AutoSize = False
        Me.PBS.Location = New System.Drawing.Point(401, 3)
        Me.PBS.Name = "PBS"
        Me.PBS.Size = New System.Drawing.Size(45, 20)
        Me.PBS.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.PBS.TabIndex = 46
        Me.PBS.Values.Text = "0"
        '
        'KryptonLabel30
        '
        Me.KryptonLabel30.Location = New System.Drawing.Point(363, 3)
        Me.KryptonLabel30.Name = "KryptonLabel30"
        Me.KryptonLabel30.Size = New System.Drawing.Size(27, 17)
        Me.KryptonLabel30.TabIndex = 45
        Me.KryptonLabel30.Values.Text = "BS:"
        '
        'PApp
        '
        Me.PApp.AutoSize = False
        Me.PApp.Location = New System.Drawing.Point(35, 3)
        Me.PApp.Name = "PApp"
        Me.PApp.Size = New System.Drawing.Size(45, 20)
        Me.PApp.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.PApp.TabIndex = 4
        Me.PApp.Values.Text = "0"
        '
        'PIP
        '
        Me.PIP.AutoSize = False
        Me.PIP.Location = New System.Drawing.Point(35, 25)
        Me.PIP.Name = "PIP"
        Me.PIP.Size = New System.Drawing.Size(45, 20)
        Me.PIP.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.PIP.TabIndex = 24
        Me.PIP.Values.Text = "0"
        '
        'PERA
        '
        Me.PERA.AutoSize = False
        Me.PERA.Location = New System.Drawing.Point(401, 47)
        Me.PERA.Name = "PERA"
        Me.PERA.Size = New System.Drawing.Size(45, 20)
        Me.PERA.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.PERA.TabIndex = 44
        Me.PERA.Values.Text = "0"
        '
        'PCG
        '
        Me.PCG.AutoSize = False
        Me.PCG.Location = New System.Drawing.Point(401, 25)
        Me.PCG.Name = "PCG"
        Me.PCG.Size = New System.Drawing.Size(45, 20)
        Me.PCG.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.PCG.TabIndex = 43
        Me.PCG.Values.Text = "0"
        '
        'PSaves
        '
        Me.PSaves.AutoSize = False
        Me.PSaves.Location = New System.Drawing.Point(306, 91)
        Me.PSaves.Name = "PSaves"
        Me.PSaves.Size = New System.Drawing.Size(45, 20)
        Me.PSaves.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.PSaves.TabIndex = 42
        Me.PSaves.Values.Text = "0"
        '
        'PLosses
        '
        Me.PLosses.AutoSize = False
        Me.PLosses.Location = New System.Drawing.Point(306, 69)
        Me.PLosses.Name = "PLosses"
        Me.PLosses.Size = New System.Drawing.Size(45, 20)
        Me.PLosses.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.PLosses.TabIndex = 41
        Me.PLosses.Values.Text = "0"
        '
        'PWins
        '
        Me.PWins.AutoSize = False
        Me.PWins.Location = New System.Drawing.Point(306, 47)
        Me.PWins.Name = "PWins"
        Me.PWins.Size = New System.Drawing.Size(45, 20)
        Me.PWins.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.PWins.TabIndex = 40
        Me.PWins.Values.Text = "0"
        '
        'PWP
        '
        Me.PWP.AutoSize = False
        Me.PWP.Location = New System.Drawing.Point(222, 91)
        Me.PWP.Name = "PWP"
        Me.PWP.Size = New System.Drawing.Size(45, 20)
        Me.PWP.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.PWP.TabIndex = 39
        Me.PWP.Values.Text = "0"
        '
        'PStrikes
        '
        Me.PStrikes.AutoSize = False
        Me.PStrikes.Location = New System.Drawing.Point(313, 25)
        Me.PStrikes.Name = "PStrikes"
        Me.PStrikes.Size = New System.Drawing.Size(38, 20)
        Me.PStrikes.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.PStrikes.TabIndex = 38
        Me.PStrikes.Values.Text = "0"
        '
        'PBalls
        '
        Me.PBalls.AutoSize = False
        Me.PBalls.Location = New System.Drawing.Point(306, 3)
        Me.PBalls.Name = "PBalls"
        Me.PBalls.Size = New System.Drawing.Size(45, 20)
        Me.PBalls.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.PBalls.TabIndex = 37
        Me.PBalls.Values.Text = "0"
        '
        'PHBP
        '
        Me.PHBP.AutoSize = False
        Me.PHBP.Location = New System.Drawing.Point(222, 69)
        Me.PHBP.Name = "PHBP"
        Me.PHBP.Size = New System.Drawing.Size(45, 20)
        Me.PHBP.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.PHBP.TabIndex = 36
        Me.PHBP.Values.Text = "0"
        '
        'PGB
        '
        Me.PGB.AutoSize = False
        Me.PGB.Location = New System.Drawing.Point(222, 47)
        Me.PGB.Name = "PGB"
        Me.PGB.Size = New System.Drawing.Size(45, 20)
        Me.PGB.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.PGB.TabIndex = 35
        Me.PGB.Values.Text = "0"
        '
        'P2B
        '
        Me.P2B.AutoSize = False
        Me.P2B.Location = New System.Drawing.Point(132, 69)
        Me.P2B.Name = "P2B"
        Me.P2B.Size = New System.Drawing.Size(45, 20)
        Me.P2B.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.P2B.TabIndex = 34
        Me.P2B.Values.Text = "0"
        '
        'P3B
        '
        Me.P3B.AutoSize = False
        Me.P3B.Location = New System.Drawing.Point(132, 91)
        Me.P3B.Name = "P3B"
        Me.P3B.Size = New System.Drawing.Size(45, 20)
        Me.P3B.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.P3B.TabIndex = 33
        Me.P3B.Values.Text = "0"
        '
        'PHR
        '
        Me.PHR.AutoSize = False
        Me.PHR.Location = New System.Drawing.Point(222, 3)
        Me.PHR.Name = "PHR"
        Me.PHR.Size = New System.Drawing.Size(45, 20)
        Me.PHR.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.PHR.TabIndex = 32
        Me.PHR.Values.Text = "0"
        '
        'PFB
        '
        Me.PFB.AutoSize = False
        Me.PFB.Location = New System.Drawing.Point(222, 25)
        Me.PFB.Name = "PFB"
        Me.PFB.Size = New System.Drawing.Size(45, 20)
        Me.PFB.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.PFB.TabIndex = 31
        Me.PFB.Values.Text = "0"
        '
        'P1B
        '
        Me.P1B.AutoSize = False
        Me.P1B.Location = New System.Drawing.Point(132, 47)
        Me.P1B.Name = "P1B"
        Me.P1B.Size = New System.Drawing.Size(45, 20)
        Me.P1B.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.P1B.TabIndex = 30
        Me.P1B.Values.Text = "0"
        '
        'PBB
        '
        Me.PBB.AutoSize = False
        Me.PBB.Location = New System.Drawing.Point(132, 25)
        Me.PBB.Name = "PBB"
        Me.PBB.Size = New System.Drawing.Size(45, 20)
        Me.PBB.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.PBB.TabIndex = 29
        Me.PBB.Values.Text = "0"
        '
        'PK
        '
        Me.PK.AutoSize = False
        Me.PK.Location = New System.Drawing.Point(132, 3)
        Me.PK.Name = "PK"
        Me.PK.Size = New System.Drawing.Size(45, 20)
        Me.PK.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.PK.TabIndex = 28
        Me.PK.Values.Text = "0"
        '
        'PER
        '
        Me.PER.AutoSize = False
        Me.PER.Location = New System.Drawing.Point(35, 91)
        Me.PER.Name = "PER"
        Me.PER.Size = New System.Drawing.Size(45, 20)
        Me.PER.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.PER.TabIndex = 27
        Me.PER.Values.Text = "0"
        '
        'PR
        '
        Me.PR.AutoSize = False
        Me.PR.Location = New System.Drawing.Point(35, 69)
        Me.PR.Name = "PR"
        Me.PR.Size = New System.Drawing.Size(45, 20)
        Me.PR.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.PR.TabIndex = 26
        Me.PR.Values.Text = "0"
        '
        'PBF
        '
        Me.PBF.AutoSize = False
        Me.PBF.Location = New System.Drawing.Point(35, 47)
        Me.PBF.Name = "PBF"
        Me.PBF.Size = New System.Drawing.Size(45, 20)
        Me.PBF.StateNormal.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.PBF.TabIndex = 25
        Me.PBF.Values.Text = "0"
        '
        'KryptonLabel53
        '
        Me.KryptonLabel53.Location = New System.Drawing.Point(363, 47)
        Me.KryptonLabel53.Name = "KryptonLabel53"
        Me.KryptonLabel53.Size = New System.Drawing.Size(34, 17)
        Me.KryptonLabel53.TabIndex = 21
        Me.KryptonLabel53.Values.Text = "ERA:"
        '
        'KryptonLabel54
        '
        Me.KryptonLabel54.Location = New System.Drawing.Point(183, 91)
        Me.KryptonLabel54.Name = "KryptonLabel54"
        Me.KryptonLabel54.Size = New System.Drawing.Size(31, 17)
        Me.KryptonLabel54.TabIndex = 20
        Me.KryptonLabel54.Values.Text = "WP:"
        '
        'KryptonLabel55
        '
        Me.KryptonLabel55.Location = New System.Drawing.Point(182, 3)
        Me.KryptonLabel55.Name = "KryptonLabel55"
        Me.KryptonLabel55.Size = New System.Drawing.Size(29, 17)
        Me.KryptonLabel55.TabIndex = 19
        Me.KryptonLabel55.Values.Text = "HR:"
        '
        'KryptonLabel56
        '
        Me.KryptonLabel56.Location = New System.Drawing.Point(3, 3)
        Me.KryptonLabel56.Name = "KryptonLabel56"
        Me.KryptonLabel56.Size = New System.Drawing.Size(33, 17)
        Me.KryptonLabel56.TabIndex = 15
        Me.KryptonLabel56.Values.Text = "App:"
        '
        'KryptonLabel57
        '
        Me.KryptonLabel57.Location = New System.Drawing.Point(182, 25)
        Me.KryptonLabel57.Name = "KryptonLabel57"
        Me.KryptonLabel57.Size = New System.Drawing.Size(27, 17)
        Me.KryptonLabel57.TabIndex = 17
        Me.KryptonLabel57.Values.Text = "FB:"
        '
        'KryptonLabel58
        '
        Me.KryptonLabel58.Location = New System.Drawing.Point(272, 91)
        Me.KryptonLabel58.Name = "KryptonLabel58"
        Me.KryptonLabel58.Size = New System.Drawing.Size(20, 17)
        Me.KryptonLabel58.TabIndex = 6
        Me.KryptonLabel58.Values.Text = "S:"
        '
        'KryptonLabel59
        '
        Me.KryptonLabel59.Location = New System.Drawing.Point(273, 69)
        Me.KryptonLabel59.Name = "KryptonLabel59"
        Me.KryptonLabel59.Size = New System.Drawing.Size(20, 17)
        Me.KryptonLabel59.TabIndex = 4
        Me.KryptonLabel59.Values.Text = "L:"
        '
        'KryptonLabel60
        '
        Me.KryptonLabel60.Location = New System.Drawing.Point(273, 25)
        Me.KryptonLabel60.Name = "KryptonLabel60"
        Me.KryptonLabel60.Size = New System.Drawing.Size(48, 17)
        Me.KryptonLabel60.TabIndex = 3
        Me.KryptonLabel60.Values.Text = "Strikes:"
        '
        'KryptonLabel61
        '
        Me.KryptonLabel61.Location = New System.Drawing.Point(273, 47)
        Me.KryptonLabel61.Name = "KryptonLabel61"
        Me.KryptonLabel61.Size = New System.Drawing.Size(24, 17)
        Me.KryptonLabel61.TabIndex = 5
        Me.KryptonLabel61.Values.Text = "W:"
        '
        'KryptonLabel62
        '
        Me.KryptonLabel62.Location = New System.Drawing.Point(273, 3)
        Me.KryptonLabel62.Name = "KryptonLabel62"
        Me.KryptonLabel62.Size = New System.Drawing.Size(37, 17)
        Me.KryptonLabel62.TabIndex = 1
        Me.KryptonLabel62.Values.Text = "Balls:"
        '
        'KryptonLabel63
        '
        Me.KryptonLabel63.Location = New System.Drawing.Point(182, 69)
        Me.KryptonLabel63.Name = "KryptonLabel63"
        Me.KryptonLabel63.Size = New System.Drawing.Size(35, 17)
        Me.KryptonLabel63.TabIndex = 16
        Me.KryptonLabel63.Values.Text = "HBP:"
        '
        'KryptonLabel64
        '
        Me.KryptonLabel64.Location = New System.Drawing.Point(3, 25)
        Me.KryptonLabel64.Name = "KryptonLabel64"
        Me.KryptonLabel64.Size = New System.Drawing.Size(25, 17)
        Me.KryptonLabel64.TabIndex = 14
        Me.KryptonLabel64.Values.Text = "IP:"
        '
        'KryptonLabel65
        '
        Me.KryptonLabel65.Location = New System.Drawing.Point(93, 91)
        Me.KryptonLabel65.Name = "KryptonLabel65"
        Me.KryptonLabel65.Size = New System.Drawing.Size(27, 17)
        Me.KryptonLabel65.TabIndex = 18
        Me.KryptonLabel65.Values.Text = "3B:"
        '
        'KryptonLabel66
        '
        Me.KryptonLabel66.Location = New System.Drawing.Point(3, 47)
        Me.KryptonLabel66.Name = "KryptonLabel66"
        Me.KryptonLabel66.Size = New System.Drawing.Size(27, 17)
        Me.KryptonLabel66.TabIndex = 12
        Me.KryptonLabel66.Values.Text = "BF:"
        '
        'KryptonLabel67
        '
        Me.KryptonLabel67.Location = New System.Drawing.Point(3, 69)
        Me.KryptonLabel67.Name = "KryptonLabel67"
        Me.KryptonLabel67.Size = New System.Drawing.Size(21, 17)
        Me.KryptonLabel67.TabIndex = 0
        Me.KryptonLabel67.Values.Text = "R:"
        '
        'KryptonLabel68
        '
        Me.KryptonLabel68.Location = New System.Drawing.Point(3, 91)
        Me.KryptonLabel68.Name = "KryptonLabel68"
        Me.KryptonLabel68.Size = New System.Drawing.Size(28, 17)
        Me.KryptonLabel68.TabIndex = 2
        Me.KryptonLabel68.Values.Text = "ER:"
        '
        'KryptonLabel69
        '
        Me.KryptonLabel69.Location = New System.Drawing.Point(94, 3)
        Me.KryptonLabel69.Name = "KryptonLabel69"
        Me.KryptonLabel69.Size = New System.Drawing.Size(21, 17)
        Me.KryptonLabel69.TabIndex = 11
        Me.KryptonLabel69.Values.Text = "K:"
        '
        'KryptonLabel70
        '
        Me.KryptonLabel70.Location = New System.Drawing.Point(93, 25)
        Me.KryptonLabel70.Name = "KryptonLabel70"
        Me.KryptonLabel70.Size = New System.Drawing.Size(28, 17)
        Me.KryptonLabel70.TabIndex = 10
        Me.KryptonLabel70.Values.Text = "BB:"
        '
        'KryptonLabel71
        '
        Me.KryptonLabel71.Location = New System.Drawing.Point(93, 47)
        Me.KryptonLabel71.Name = "KryptonLabel71"
        Me.KryptonLabel71.Size = New System.Drawing.Size(27, 17)
        Me.KryptonLabel71.TabIndex = 9
        Me.KryptonLabel71.Values.Text = "1B:"
        '
        'KryptonLabel72
        '
        Me.KryptonLabel72.Location = New System.Drawing.Point(93, 69)
        Me.KryptonLabel72.Name = "KryptonLabel72"
        Me.KryptonLabel72.Size = New System.Drawing.Size(27, 17)
        Me.KryptonLabel72.TabIndex = 13
        Me.KryptonLabel72.Values.Text = "2B:"
        '
        'KryptonLabel73
        '
        Me.KryptonLabel73.Location = New System.Drawing.Point(182, 47)
        Me.KryptonLabel73.Name = "KryptonLabel73"
        Me.KryptonLabel73.Size = New System.Drawing.Size(28, 17)
        Me.KryptonLabel73.TabIndex = 8
        Me.KryptonLabel73.Values.Text = "GB:"
        '
        'KryptonLabel74
        '
        Me.KryptonLabel74.Location = New System.Drawing.Point(363, 25)
        Me.KryptonLabel74.Name = "KryptonLabel74"
        Me.KryptonLabel74.Size = New System.Drawing.Size(29, 17)
        Me.KryptonLabel74.TabIndex = 7
        Me.KryptonLabel74.Values.Text = "CG:"
        '
        'Filter1
        '
        Me.Filter1.DBConn = Nothing
        Me.Filter1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Filter1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Filter1.Location = New System.Drawing.Point(0, 0)
        Me.Filter1.Margin = New System.Windows.Forms.Padding(2)
        Me.Filter1.Name = "Filter1"
        Me.Filter1.ShowDate = True
        Me.Filter1.ShowGame = True
        Me.Filter1.ShowGroupBy = False
        Me.Filter1.ShowLocation = True
        Me.Filter1.ShowOpponent = True
        Me.Filter1.ShowPlayer = True
        Me.Filter1.ShowRefreshButton = True
        Me.Filter1.ShowSeason = True
        Me.Filter1.ShowSortBy = False
        Me.Filter1.Size = New System.Drawing.Size(560, 162)
        Me.Filter1.SortyByType = Filter.SortType.SortByHitting
        Me.Filter1.StatViewFilter = Nothing
        Me.Filter1.TabIndex = 0
        '
        'frmQuickStats
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(671, 533)
        Me.Controls.Add(Me.KryptonPanel1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Icon = My.Resources.Resources.field
        Me.Name = "frmQuickStats"
        Me.Text = "Quick Stats"
        Me.pnlgrpBatting.Panel.ResumeLayout(False)
        Me.pnlgrpBatting.Panel.PerformLayout()
        CType(Me.pnlgrpBatting, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlgrpBatting.ResumeLayout(False)
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel1.ResumeLayout(False)
        Me.KryptonPanel1.PerformLayout()
        CType(Me.KryptonPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel2.ResumeLayout(False)
        CType(Me.KryptonPanel3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel3.ResumeLayout(False)
        Me.KryptonGroup1.Panel.ResumeLayout(False)
        Me.KryptonGroup1.Panel.PerformLayout()
        CType(Me.KryptonGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroup1.ResumeLayout(False)
        Me.pnlgrpPitching.Panel.ResumeLayout(False)
        Me.pnlgrpPitching.Panel.PerformLayout()
        CType(Me.pnlgrpPitching, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlgrpPitching.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
