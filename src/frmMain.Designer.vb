<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOpen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuClose = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuStats = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuGameStats = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCustomFields = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuQuickStats = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTeamStats = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExport = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOnline = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuStatManagerOnline = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCheckUpdate = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuScorebook = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLiveScorebook = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuStats, Me.mnuOnline, Me.mnuScorebook})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1000, 24)
        Me.MenuStrip1.TabIndex = 0
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuOpen, Me.mnuClose, Me.mnuExit})
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Text = "&File"
        '
        'mnuOpen
        '
        Me.mnuOpen.Name = "mnuOpen"
        Me.mnuOpen.Text = "&Open Team File..."
        '
        'mnuClose
        '
        Me.mnuClose.Name = "mnuClose"
        Me.mnuClose.Text = "&Close Team File"
        '
        'mnuExit
        '
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.Text = "E&xit"
        '
        'mnuStats
        '
        Me.mnuStats.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuGameStats, Me.mnuQuickStats, Me.mnuTeamStats, Me.mnuCustomFields, Me.mnuExport})
        Me.mnuStats.Name = "mnuStats"
        Me.mnuStats.Text = "&Stats"
        '
        'mnuGameStats
        '
        Me.mnuGameStats.Name = "mnuGameStats"
        Me.mnuGameStats.Text = "&Game Stats"
        '
        'mnuCustomFields
        '
        Me.mnuCustomFields.Name = "mnuCustomFields"
        Me.mnuCustomFields.Text = "&Custom Fields"
        Me.mnuQuickStats.Name = "mnuQuickStats"
        Me.mnuQuickStats.Text = "&Quick Stats"
        Me.mnuTeamStats.Name = "mnuTeamStats"
        Me.mnuTeamStats.Text = "&Team Stats"
        Me.mnuExport.Name = "mnuExport"
        Me.mnuExport.Text = "&Export..."
        '
        'mnuOnline
        '
        Me.mnuOnline.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuStatManagerOnline, Me.mnuCheckUpdate})
        Me.mnuOnline.Name = "mnuOnline"
        Me.mnuOnline.Text = "&Online"
        '
        'mnuStatManagerOnline
        '
        Me.mnuStatManagerOnline.Name = "mnuStatManagerOnline"
        Me.mnuStatManagerOnline.Text = "Stat Manager &Online"
        '
        'mnuCheckUpdate
        '
        Me.mnuCheckUpdate.Name = "mnuCheckUpdate"
        Me.mnuCheckUpdate.Text = "Check for &Updates"
        '
        'mnuScorebook
        '
        Me.mnuScorebook.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuLiveScorebook})
        Me.mnuScorebook.Name = "mnuScorebook"
        Me.mnuScorebook.Text = "S&corebook"
        '
        'mnuLiveScorebook
        '
        Me.mnuLiveScorebook.Name = "mnuLiveScorebook"
        Me.mnuLiveScorebook.Text = "&Live Scorebook"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 700)
        Me.Controls.Add(Me.MenuStrip1)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmMain"
        Me.Text = "Baseball Stat Manager"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOpen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuClose As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuStats As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGameStats As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCustomFields As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuQuickStats As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTeamStats As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuExport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOnline As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuStatManagerOnline As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCheckUpdate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuScorebook As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLiveScorebook As System.Windows.Forms.ToolStripMenuItem
End Class
