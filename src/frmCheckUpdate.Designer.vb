<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCheckUpdate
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
		Me.components = New System.ComponentModel.Container
		Me.KryptonPanel1 = New ComponentFactory.Krypton.Toolkit.KryptonPanel
		Me.lblCurrent = New ComponentFactory.Krypton.Toolkit.KryptonLabel
		Me.pnlProgress = New ComponentFactory.Krypton.Toolkit.KryptonPanel
		Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
		Me.btnDownload = New ComponentFactory.Krypton.Toolkit.KryptonButton
		Me.lblAvailableVersion = New ComponentFactory.Krypton.Toolkit.KryptonLabel
		Me.KryptonLabel3 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
		Me.lblCurrentVersion = New ComponentFactory.Krypton.Toolkit.KryptonLabel
		Me.KryptonLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
		Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
		CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.KryptonPanel1.SuspendLayout()
		CType(Me.pnlProgress, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.pnlProgress.SuspendLayout()
		Me.SuspendLayout()
		'
		'KryptonPanel1
		'
		Me.KryptonPanel1.Controls.Add(Me.lblCurrent)
		Me.KryptonPanel1.Controls.Add(Me.pnlProgress)
		Me.KryptonPanel1.Controls.Add(Me.btnDownload)
		Me.KryptonPanel1.Controls.Add(Me.lblAvailableVersion)
		Me.KryptonPanel1.Controls.Add(Me.KryptonLabel3)
		Me.KryptonPanel1.Controls.Add(Me.lblCurrentVersion)
		Me.KryptonPanel1.Controls.Add(Me.KryptonLabel1)
		Me.KryptonPanel1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.KryptonPanel1.Location = New System.Drawing.Point(0, 0)
		Me.KryptonPanel1.Name = "KryptonPanel1"
		Me.KryptonPanel1.Size = New System.Drawing.Size(330, 145)
		Me.KryptonPanel1.TabIndex = 0
		'
		'lblCurrent
		'
		Me.lblCurrent.AutoSize = False
		Me.lblCurrent.Location = New System.Drawing.Point(0, 58)
		Me.lblCurrent.Name = "lblCurrent"
		Me.lblCurrent.Size = New System.Drawing.Size(330, 49)
		Me.lblCurrent.StateCommon.LongText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
		Me.lblCurrent.StateCommon.LongText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
		Me.lblCurrent.TabIndex = 6
		Me.lblCurrent.Values.Text = "You are currently using the latest version of Stat Manager.  "
		Me.lblCurrent.Visible = False
		'
		'pnlProgress
		'
		Me.pnlProgress.Controls.Add(Me.ProgressBar1)
		Me.pnlProgress.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.pnlProgress.Location = New System.Drawing.Point(0, 101)
		Me.pnlProgress.Name = "pnlProgress"
		Me.pnlProgress.Size = New System.Drawing.Size(330, 44)
		Me.pnlProgress.TabIndex = 5
		Me.pnlProgress.Visible = False
		'
		'ProgressBar1
		'
		Me.ProgressBar1.Location = New System.Drawing.Point(35, 3)
		Me.ProgressBar1.Name = "ProgressBar1"
		Me.ProgressBar1.Size = New System.Drawing.Size(260, 23)
		Me.ProgressBar1.TabIndex = 0
		'
		'btnDownload
		'
		Me.btnDownload.Location = New System.Drawing.Point(92, 60)
		Me.btnDownload.Name = "btnDownload"
		Me.btnDownload.Size = New System.Drawing.Size(146, 35)
		Me.btnDownload.TabIndex = 4
		Me.btnDownload.Values.Text = "Download Update"
		Me.btnDownload.Visible = False
		'
		'lblAvailableVersion
		'
		Me.lblAvailableVersion.AutoSize = False
		Me.lblAvailableVersion.Location = New System.Drawing.Point(131, 35)
		Me.lblAvailableVersion.Name = "lblAvailableVersion"
		Me.lblAvailableVersion.Size = New System.Drawing.Size(90, 17)
		Me.lblAvailableVersion.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
		Me.lblAvailableVersion.TabIndex = 3
		Me.lblAvailableVersion.Values.Text = ""
		'
		'KryptonLabel3
		'
		Me.KryptonLabel3.Location = New System.Drawing.Point(12, 35)
		Me.KryptonLabel3.Name = "KryptonLabel3"
		Me.KryptonLabel3.Size = New System.Drawing.Size(99, 17)
		Me.KryptonLabel3.TabIndex = 2
		Me.KryptonLabel3.Values.Text = "Available Version:"
		'
		'lblCurrentVersion
		'
		Me.lblCurrentVersion.AutoSize = False
		Me.lblCurrentVersion.Location = New System.Drawing.Point(131, 12)
		Me.lblCurrentVersion.Name = "lblCurrentVersion"
		Me.lblCurrentVersion.Size = New System.Drawing.Size(90, 17)
		Me.lblCurrentVersion.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
		Me.lblCurrentVersion.TabIndex = 1
		Me.lblCurrentVersion.Values.Text = ""
		'
		'KryptonLabel1
		'
		Me.KryptonLabel1.Location = New System.Drawing.Point(12, 12)
		Me.KryptonLabel1.Name = "KryptonLabel1"
		Me.KryptonLabel1.Size = New System.Drawing.Size(92, 17)
		Me.KryptonLabel1.TabIndex = 0
		Me.KryptonLabel1.Values.Text = "Current Version:"
		'
		'Timer1
		'
		'
		'frmCheckUpdate
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(330, 145)
		Me.Controls.Add(Me.KryptonPanel1)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmCheckUpdate"
		Me.ShowIcon = False
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Check for Updates"
		CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.KryptonPanel1.ResumeLayout(False)
		Me.KryptonPanel1.PerformLayout()
		CType(Me.pnlProgress, System.ComponentModel.ISupportInitialize).EndInit()
		Me.pnlProgress.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
    Friend WithEvents KryptonPanel1 As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents lblCurrentVersion As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel1 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents pnlProgress As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
	Friend WithEvents btnDownload As ComponentFactory.Krypton.Toolkit.KryptonButton
	Friend WithEvents lblAvailableVersion As ComponentFactory.Krypton.Toolkit.KryptonLabel
	Friend WithEvents KryptonLabel3 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblCurrent As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
