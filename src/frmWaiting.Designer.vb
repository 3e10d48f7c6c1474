<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWaiting
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pbProgressBar = New System.Windows.Forms.ProgressBar
        Me.KryptonPanel1 = New ComponentFactory.Krypton.Toolkit.KryptonPanel
        Me.lblWaitText = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'pbProgressBar
        '
        Me.pbProgressBar.Location = New System.Drawing.Point(77, 59)
        Me.pbProgressBar.Name = "pbProgressBar"
        Me.pbProgressBar.Size = New System.Drawing.Size(159, 23)
        Me.pbProgressBar.TabIndex = 0
        '
        'KryptonPanel1
        '
        Me.KryptonPanel1.Controls.Add(Me.lblWaitText)
        Me.KryptonPanel1.Controls.Add(Me.pbProgressBar)
        Me.KryptonPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanel1.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanel1.Name = "KryptonPanel1"
        Me.KryptonPanel1.Size = New System.Drawing.Size(312, 95)
        Me.KryptonPanel1.TabIndex = 1
        '
        'lblWaitText
        '
        Me.lblWaitText.AutoSize = False
        Me.lblWaitText.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblWaitText.Location = New System.Drawing.Point(0, 0)
        Me.lblWaitText.Name = "lblWaitText"
        Me.lblWaitText.Size = New System.Drawing.Size(312, 53)
        Me.lblWaitText.TabIndex = 1
        Me.lblWaitText.Text = "KryptonLabel1"
        Me.lblWaitText.Values.ExtraText = ""
        Me.lblWaitText.Values.Image = Nothing
        Me.lblWaitText.Values.Text = "KryptonLabel1"
        '
        'frmWaiting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(312, 95)
        Me.Controls.Add(Me.KryptonPanel1)
        Me.Name = "frmWaiting"
        Me.ShowInTaskbar = False
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pbProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents KryptonPanel1 As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents lblWaitText As ComponentFactory.Krypton.Toolkit.KryptonLabel
End Class
