<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExport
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmExport))
        Me.KryptonPanel1 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.btnSave = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonPanel2 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.pnlFields = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.pnlExportFields = New System.Windows.Forms.FlowLayoutPanel()
        Me.KryptonPanel3 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.cmbData = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.KryptonLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel1.SuspendLayout()
        CType(Me.KryptonPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel2.SuspendLayout()
        CType(Me.pnlFields, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlFields.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlFields.Panel.SuspendLayout()
        Me.pnlFields.SuspendLayout()
        CType(Me.KryptonPanel3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel3.SuspendLayout()
        CType(Me.cmbData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'KryptonPanel1
        '
        Me.KryptonPanel1.Controls.Add(Me.btnSave)
        Me.KryptonPanel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.KryptonPanel1.Location = New System.Drawing.Point(0, 319)
        Me.KryptonPanel1.Name = "KryptonPanel1"
        Me.KryptonPanel1.Size = New System.Drawing.Size(519, 42)
        Me.KryptonPanel1.TabIndex = 0
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Location = New System.Drawing.Point(417, 6)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(90, 24)
        Me.btnSave.TabIndex = 1
        Me.btnSave.Values.Text = "Save"
        '
        'KryptonPanel2
        '
        Me.KryptonPanel2.Controls.Add(Me.pnlFields)
        Me.KryptonPanel2.Controls.Add(Me.KryptonPanel3)
        Me.KryptonPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanel2.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanel2.Name = "KryptonPanel2"
        Me.KryptonPanel2.Size = New System.Drawing.Size(519, 319)
        Me.KryptonPanel2.TabIndex = 1
        '
        'pnlFields
        '
        Me.pnlFields.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlFields.Location = New System.Drawing.Point(0, 38)
        Me.pnlFields.Name = "pnlFields"
        '
        'pnlFields.Panel
        '
        Me.pnlFields.Panel.Controls.Add(Me.pnlExportFields)
        Me.pnlFields.Size = New System.Drawing.Size(519, 281)
        Me.pnlFields.TabIndex = 0
        Me.pnlFields.Values.Heading = "Fields to Export"
        '
        'pnlExportFields
        '
        Me.pnlExportFields.BackColor = System.Drawing.Color.Transparent
        Me.pnlExportFields.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlExportFields.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.pnlExportFields.Location = New System.Drawing.Point(0, 0)
        Me.pnlExportFields.Name = "pnlExportFields"
        Me.pnlExportFields.Size = New System.Drawing.Size(515, 260)
        Me.pnlExportFields.TabIndex = 1
        '
        'KryptonPanel3
        '
        Me.KryptonPanel3.Controls.Add(Me.cmbData)
        Me.KryptonPanel3.Controls.Add(Me.KryptonLabel1)
        Me.KryptonPanel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.KryptonPanel3.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanel3.Name = "KryptonPanel3"
        Me.KryptonPanel3.Size = New System.Drawing.Size(519, 38)
        Me.KryptonPanel3.TabIndex = 2
        '
        'cmbData
        '
        Me.cmbData.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbData.DropDownWidth = 173
        Me.cmbData.Items.AddRange(New Object() {"Players", "Coaches", "Opponents", "Fields", "Games", "Practices", "Stats"})
        Me.cmbData.Location = New System.Drawing.Point(105, 8)
        Me.cmbData.Name = "cmbData"
        Me.cmbData.Size = New System.Drawing.Size(173, 21)
        Me.cmbData.TabIndex = 1
        '
        'KryptonLabel1
        '
        Me.KryptonLabel1.Location = New System.Drawing.Point(12, 12)
        Me.KryptonLabel1.Name = "KryptonLabel1"
        Me.KryptonLabel1.Size = New System.Drawing.Size(87, 17)
        Me.KryptonLabel1.TabIndex = 0
        Me.KryptonLabel1.Values.Text = "Data to Export:"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.Filter = "CSV File (*.csv)|*.csv"
        '
        'frmExport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(519, 361)
        Me.Controls.Add(Me.KryptonPanel2)
        Me.Controls.Add(Me.KryptonPanel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmExport"
        Me.ShowInTaskbar = False
        Me.Text = "Export Data"
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel1.ResumeLayout(False)
        CType(Me.KryptonPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel2.ResumeLayout(False)
        CType(Me.pnlFields.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlFields.Panel.ResumeLayout(False)
        CType(Me.pnlFields, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlFields.ResumeLayout(False)
        CType(Me.KryptonPanel3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel3.ResumeLayout(False)
        Me.KryptonPanel3.PerformLayout()
        CType(Me.cmbData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents KryptonPanel1 As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents KryptonPanel2 As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents pnlFields As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents btnSave As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents pnlExportFields As FlowLayoutPanel
    Friend WithEvents KryptonPanel3 As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents cmbData As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents KryptonLabel1 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents SaveFileDialog1 As SaveFileDialog
End Class
