<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LineupDataItem
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.lblOrder = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblPlayerName = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblLine2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.SuspendLayout()
        '
        'lblOrder
        '
        Me.lblOrder.AutoSize = False
        Me.lblOrder.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblOrder.Location = New System.Drawing.Point(0, 0)
        Me.lblOrder.Name = "lblOrder"
        Me.lblOrder.Size = New System.Drawing.Size(31, 44)
        Me.lblOrder.StateCommon.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOrder.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblOrder.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblOrder.TabIndex = 0
        Me.lblOrder.Values.Text = "1"
        '
        'lblPlayerName
        '
        Me.lblPlayerName.AutoSize = False
        Me.lblPlayerName.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblPlayerName.Location = New System.Drawing.Point(31, 0)
        Me.lblPlayerName.Name = "lblPlayerName"
        Me.lblPlayerName.Size = New System.Drawing.Size(256, 22)
        Me.lblPlayerName.StateNormal.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlayerName.TabIndex = 1
        Me.lblPlayerName.Values.Text = "Joe Player"
        '
        'lblLine2
        '
        Me.lblLine2.AutoSize = False
        Me.lblLine2.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblLine2.Location = New System.Drawing.Point(31, 22)
        Me.lblLine2.Name = "lblLine2"
        Me.lblLine2.Size = New System.Drawing.Size(256, 22)
        Me.lblLine2.StateNormal.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLine2.TabIndex = 2
        Me.lblLine2.Values.Text = "Joe Player"
        '
        'LineupDataItem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.lblLine2)
        Me.Controls.Add(Me.lblPlayerName)
        Me.Controls.Add(Me.lblOrder)
        Me.Name = "LineupDataItem"
        Me.Size = New System.Drawing.Size(287, 44)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblOrder As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblPlayerName As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblLine2 As ComponentFactory.Krypton.Toolkit.KryptonLabel

End Class
