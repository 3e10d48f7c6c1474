<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNewFileWizard
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.KryptonPanel1 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.lblTeamName = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtTeamName = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.lblManagerName = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtManagerName = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.lblInnings = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.numInnings = New System.Windows.Forms.NumericUpDown()
        Me.lblERAInnings = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.numERAInnings = New System.Windows.Forms.NumericUpDown()
        Me.lblBatOptions = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.cmbBatOptions = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.lblFieldOptions = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.cmbFieldOptions = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.btnFinish = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnCancel = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel1.SuspendLayout()
        CType(Me.numInnings, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numERAInnings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'KryptonPanel1
        '
        Me.KryptonPanel1.Controls.Add(Me.lblTeamName)
        Me.KryptonPanel1.Controls.Add(Me.txtTeamName)
        Me.KryptonPanel1.Controls.Add(Me.lblManagerName)
        Me.KryptonPanel1.Controls.Add(Me.txtManagerName)
        Me.KryptonPanel1.Controls.Add(Me.lblInnings)
        Me.KryptonPanel1.Controls.Add(Me.numInnings)
        Me.KryptonPanel1.Controls.Add(Me.lblERAInnings)
        Me.KryptonPanel1.Controls.Add(Me.numERAInnings)
        Me.KryptonPanel1.Controls.Add(Me.lblBatOptions)
        Me.KryptonPanel1.Controls.Add(Me.cmbBatOptions)
        Me.KryptonPanel1.Controls.Add(Me.lblFieldOptions)
        Me.KryptonPanel1.Controls.Add(Me.cmbFieldOptions)
        Me.KryptonPanel1.Controls.Add(Me.btnFinish)
        Me.KryptonPanel1.Controls.Add(Me.btnCancel)
        Me.KryptonPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanel1.Name = "KryptonPanel1"
        '
        'lblTeamName
        '
        Me.lblTeamName.Location = New System.Drawing.Point(12, 15)
        Me.lblTeamName.Size = New System.Drawing.Size(130, 20)
        Me.lblTeamName.Values.Text = "Team Name"
        '
        'txtTeamName
        '
        Me.txtTeamName.Location = New System.Drawing.Point(150, 12)
        Me.txtTeamName.MaxLength = 50
        Me.txtTeamName.Name = "txtTeamName"
        Me.txtTeamName.Size = New System.Drawing.Size(200, 22)
        Me.txtTeamName.TabIndex = 0
        '
        'lblManagerName
        '
        Me.lblManagerName.Location = New System.Drawing.Point(12, 45)
        Me.lblManagerName.Size = New System.Drawing.Size(130, 20)
        Me.lblManagerName.Values.Text = "Manager"
        '
        'txtManagerName
        '
        Me.txtManagerName.Location = New System.Drawing.Point(150, 42)
        Me.txtManagerName.MaxLength = 50
        Me.txtManagerName.Name = "txtManagerName"
        Me.txtManagerName.Size = New System.Drawing.Size(200, 22)
        Me.txtManagerName.TabIndex = 1
        '
        'lblInnings
        '
        Me.lblInnings.Location = New System.Drawing.Point(12, 75)
        Me.lblInnings.Size = New System.Drawing.Size(130, 20)
        Me.lblInnings.Values.Text = "Innings per Game"
        '
        'numInnings
        '
        Me.numInnings.Location = New System.Drawing.Point(150, 72)
        Me.numInnings.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numInnings.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.numInnings.Name = "numInnings"
        Me.numInnings.Size = New System.Drawing.Size(60, 22)
        Me.numInnings.TabIndex = 2
        Me.numInnings.Value = New Decimal(New Integer() {9, 0, 0, 0})
        '
        'lblERAInnings
        '
        Me.lblERAInnings.Location = New System.Drawing.Point(12, 105)
        Me.lblERAInnings.Size = New System.Drawing.Size(130, 20)
        Me.lblERAInnings.Values.Text = "ERA Innings"
        '
        'numERAInnings
        '
        Me.numERAInnings.Location = New System.Drawing.Point(150, 102)
        Me.numERAInnings.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numERAInnings.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.numERAInnings.Name = "numERAInnings"
        Me.numERAInnings.Size = New System.Drawing.Size(60, 22)
        Me.numERAInnings.TabIndex = 3
        Me.numERAInnings.Value = New Decimal(New Integer() {9, 0, 0, 0})
        '
        'lblBatOptions
        '
        Me.lblBatOptions.Location = New System.Drawing.Point(12, 135)
        Me.lblBatOptions.Size = New System.Drawing.Size(130, 20)
        Me.lblBatOptions.Values.Text = "Batting"
        '
        'cmbBatOptions
        '
        Me.cmbBatOptions.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBatOptions.Location = New System.Drawing.Point(150, 132)
        Me.cmbBatOptions.Name = "cmbBatOptions"
        Me.cmbBatOptions.Size = New System.Drawing.Size(200, 22)
        Me.cmbBatOptions.TabIndex = 4
        '
        'lblFieldOptions
        '
        Me.lblFieldOptions.Location = New System.Drawing.Point(12, 165)
        Me.lblFieldOptions.Size = New System.Drawing.Size(130, 20)
        Me.lblFieldOptions.Values.Text = "Fielding"
        '
        'cmbFieldOptions
        '
        Me.cmbFieldOptions.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFieldOptions.Location = New System.Drawing.Point(150, 162)
        Me.cmbFieldOptions.Name = "cmbFieldOptions"
        Me.cmbFieldOptions.Size = New System.Drawing.Size(200, 22)
        Me.cmbFieldOptions.TabIndex = 5
        '
        'btnFinish
        '
        Me.btnFinish.Location = New System.Drawing.Point(170, 205)
        Me.btnFinish.Name = "btnFinish"
        Me.btnFinish.Size = New System.Drawing.Size(85, 28)
        Me.btnFinish.TabIndex = 6
        Me.btnFinish.Values.Text = "Finish"
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(265, 205)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(85, 28)
        Me.btnCancel.TabIndex = 7
        Me.btnCancel.Values.Text = "Cancel"
        '
        'frmNewFileWizard
        '
        Me.AcceptButton = Me.btnFinish
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(370, 250)
        Me.Controls.Add(Me.KryptonPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmNewFileWizard"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "New Team File - Team Settings"
        CType(Me.numInnings, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numERAInnings, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel1.ResumeLayout(False)
        Me.KryptonPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents KryptonPanel1 As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents lblTeamName As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtTeamName As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents lblManagerName As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtManagerName As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents lblInnings As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents numInnings As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblERAInnings As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents numERAInnings As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblBatOptions As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents cmbBatOptions As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents lblFieldOptions As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents cmbFieldOptions As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents btnFinish As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnCancel As ComponentFactory.Krypton.Toolkit.KryptonButton
End Class
