Imports ComponentFactory.Krypton.Toolkit

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmQuickStats
    Inherits System.Windows.Forms.Form
    Implements IChildForm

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

    ''' <summary>
    ''' These three fields start as Nothing and stay Nothing until code assigns them. Any member
    ''' that runs before they are set, such as an event raised while the form is still being built,
    ''' must handle Nothing.
    ''' </summary>
    Private mStats As StatViewCollection
    ''' <summary>
    ''' mCurrentStat is a separate reference from mStats. Replacing or clearing mStats does not by
    ''' itself update or clear mCurrentStat, so the two can fall out of step unless both are set
    ''' together.
    ''' </summary>
    Private mCurrentStat As StatView
    ''' <summary>
    ''' Like the two fields above, mChildFormManager is Nothing until assigned. Code that calls
    ''' through it must not run before then.
    ''' </summary>
    Private mChildFormManager As ChildFormManager

End Class
