<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmChooseFile2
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
        Me.btnOpenLastUsed = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnOpenExisting = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnCreateNew = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonPanel1 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.pnlStatManagerOnlineNag = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.KryptonLinkLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonLinkLabel()
        Me.KryptonLabel3 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.btnStatMgrOnline = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.pnlOpenFile = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.KryptonButton5 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.lstExisting = New System.Windows.Forms.ListBox()
        Me.btnBrowse = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.cmbStatManagerOnlineFiles = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.KryptonLabel2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonButton1 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonButton2 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.pnlStatManagerOnline = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel1.SuspendLayout()
        CType(Me.pnlStatManagerOnlineNag, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlStatManagerOnlineNag.SuspendLayout()
        CType(Me.pnlOpenFile, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlOpenFile.SuspendLayout()
        CType(Me.cmbStatManagerOnlineFiles, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlStatManagerOnline, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlStatManagerOnline.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnOpenLastUsed
        '
        Me.btnOpenLastUsed.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.btnOpenLastUsed.Location = New System.Drawing.Point(-1, 0)
        Me.btnOpenLastUsed.Margin = New System.Windows.Forms.Padding(10)
        Me.btnOpenLastUsed.Name = "btnOpenLastUsed"
        Me.btnOpenLastUsed.Size = New System.Drawing.Size(364, 76)
        Me.btnOpenLastUsed.StateCommon.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnOpenLastUsed.StateCommon.Content.LongText.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpenLastUsed.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpenLastUsed.TabIndex = 0
        Me.btnOpenLastUsed.Values.Image = My.Resources.Resources.star_48
        Me.btnOpenLastUsed.Values.Text = "Open Last Used File ()"
        '
        'btnOpenExisting
        '
        Me.btnOpenExisting.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.btnOpenExisting.Location = New System.Drawing.Point(-1, 86)
        Me.btnOpenExisting.Margin = New System.Windows.Forms.Padding(10)
        Me.btnOpenExisting.Name = "btnOpenExisting"
        Me.btnOpenExisting.Size = New System.Drawing.Size(364, 76)
        Me.btnOpenExisting.StateCommon.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnOpenExisting.StateCommon.Content.LongText.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpenExisting.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpenExisting.TabIndex = 1
        Me.btnOpenExisting.Values.Image = My.Resources.Resources.folder_48
        Me.btnOpenExisting.Values.Text = "Open Existing File"
        '
        'btnCreateNew
        '
        Me.btnCreateNew.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.btnCreateNew.Location = New System.Drawing.Point(0, 172)
        Me.btnCreateNew.Name = "btnCreateNew"
        Me.btnCreateNew.Size = New System.Drawing.Size(364, 76)
        Me.btnCreateNew.StateCommon.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnCreateNew.StateCommon.Content.LongText.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCreateNew.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCreateNew.TabIndex = 2
        Me.btnCreateNew.Values.Image = My.Resources.Resources.add_48
        Me.btnCreateNew.Values.Text = "Create A New File"
        '
        'KryptonPanel1
        '
        Me.KryptonPanel1.Controls.Add(Me.pnlStatManagerOnlineNag)
        Me.KryptonPanel1.Controls.Add(Me.btnStatMgrOnline)
        Me.KryptonPanel1.Controls.Add(Me.btnOpenExisting)
        Me.KryptonPanel1.Controls.Add(Me.btnOpenLastUsed)
        Me.KryptonPanel1.Controls.Add(Me.btnCreateNew)
        Me.KryptonPanel1.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanel1.Name = "KryptonPanel1"
        Me.KryptonPanel1.Size = New System.Drawing.Size(367, 335)
        Me.KryptonPanel1.TabIndex = 3
        '
        'pnlStatManagerOnlineNag
        '
        Me.pnlStatManagerOnlineNag.Controls.Add(Me.KryptonLinkLabel1)
        Me.pnlStatManagerOnlineNag.Controls.Add(Me.KryptonLabel3)
        Me.pnlStatManagerOnlineNag.Location = New System.Drawing.Point(1, 286)
        Me.pnlStatManagerOnlineNag.Name = "pnlStatManagerOnlineNag"
        Me.pnlStatManagerOnlineNag.Size = New System.Drawing.Size(360, 49)
        Me.pnlStatManagerOnlineNag.TabIndex = 8
        Me.pnlStatManagerOnlineNag.Visible = False
        '
        'KryptonLinkLabel1
        '
        Me.KryptonLinkLabel1.Location = New System.Drawing.Point(11, 26)
        Me.KryptonLinkLabel1.Name = "KryptonLinkLabel1"
        Me.KryptonLinkLabel1.Size = New System.Drawing.Size(170, 17)
        Me.KryptonLinkLabel1.TabIndex = 1
        Me.KryptonLinkLabel1.Values.Text = "Try Stat Manager Online Today!"
        '
        'KryptonLabel3
        '
        Me.KryptonLabel3.Location = New System.Drawing.Point(11, 3)
        Me.KryptonLabel3.Name = "KryptonLabel3"
        Me.KryptonLabel3.Size = New System.Drawing.Size(231, 17)
        Me.KryptonLabel3.TabIndex = 0
        Me.KryptonLabel3.Values.Text = "Need to access your team's stats on the go?"
        '
        'btnStatMgrOnline
        '
        Me.btnStatMgrOnline.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.btnStatMgrOnline.Location = New System.Drawing.Point(-5, 258)
        Me.btnStatMgrOnline.Name = "btnStatMgrOnline"
        Me.btnStatMgrOnline.Size = New System.Drawing.Size(366, 76)
        Me.btnStatMgrOnline.StateCommon.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnStatMgrOnline.StateCommon.Content.LongText.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStatMgrOnline.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStatMgrOnline.TabIndex = 3
        Me.btnStatMgrOnline.Values.Image = My.Resources.Resources.globe_48
        Me.btnStatMgrOnline.Values.Text = "Open Stat Manager Online File"
        Me.btnStatMgrOnline.Visible = False
        '
        'pnlOpenFile
        '
        Me.pnlOpenFile.Controls.Add(Me.KryptonButton5)
        Me.pnlOpenFile.Controls.Add(Me.lstExisting)
        Me.pnlOpenFile.Controls.Add(Me.btnBrowse)
        Me.pnlOpenFile.Controls.Add(Me.KryptonLabel1)
        Me.pnlOpenFile.Location = New System.Drawing.Point(364, 0)
        Me.pnlOpenFile.Name = "pnlOpenFile"
        Me.pnlOpenFile.Size = New System.Drawing.Size(367, 335)
        Me.pnlOpenFile.TabIndex = 4
        '
        'KryptonButton5
        '
        Me.KryptonButton5.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.KryptonButton5.Location = New System.Drawing.Point(3, 250)
        Me.KryptonButton5.Name = "KryptonButton5"
        Me.KryptonButton5.Size = New System.Drawing.Size(364, 71)
        Me.KryptonButton5.StateCommon.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.KryptonButton5.StateCommon.Content.LongText.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonButton5.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonButton5.TabIndex = 9
        Me.KryptonButton5.Values.Image = My.Resources.Resources.arrow_left_48
        Me.KryptonButton5.Values.Text = "Go Back"
        '
        'lstExisting
        '
        Me.lstExisting.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstExisting.FormattingEnabled = True
        Me.lstExisting.HorizontalScrollbar = True
        Me.lstExisting.ItemHeight = 20
        Me.lstExisting.Location = New System.Drawing.Point(15, 41)
        Me.lstExisting.Name = "lstExisting"
        Me.lstExisting.Size = New System.Drawing.Size(343, 104)
        Me.lstExisting.TabIndex = 8
        '
        'btnBrowse
        '
        Me.btnBrowse.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.btnBrowse.Location = New System.Drawing.Point(0, 151)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(367, 71)
        Me.btnBrowse.StateCommon.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnBrowse.StateCommon.Content.LongText.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBrowse.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBrowse.TabIndex = 2
        Me.btnBrowse.Values.Image = My.Resources.Resources.folder_48
        Me.btnBrowse.Values.Text = "Browse for File"
        '
        'KryptonLabel1
        '
        Me.KryptonLabel1.Location = New System.Drawing.Point(3, 12)
        Me.KryptonLabel1.Name = "KryptonLabel1"
        Me.KryptonLabel1.Size = New System.Drawing.Size(163, 23)
        Me.KryptonLabel1.StateCommon.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.KryptonLabel1.TabIndex = 0
        Me.KryptonLabel1.Values.Text = "Recently Used Files:"
        '
        'cmbStatManagerOnlineFiles
        '
        Me.cmbStatManagerOnlineFiles.DropDownWidth = 239
        Me.cmbStatManagerOnlineFiles.Enabled = False
        Me.cmbStatManagerOnlineFiles.Location = New System.Drawing.Point(26, 41)
        Me.cmbStatManagerOnlineFiles.Margin = New System.Windows.Forms.Padding(10)
        Me.cmbStatManagerOnlineFiles.Name = "cmbStatManagerOnlineFiles"
        Me.cmbStatManagerOnlineFiles.Size = New System.Drawing.Size(239, 21)
        Me.cmbStatManagerOnlineFiles.TabIndex = 11
        Me.cmbStatManagerOnlineFiles.Text = "Loading..."
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "Team Database Files (*.vdb3, *.vdb4)|*.vdb3;*.vdb4|All files (*.*)|*.*"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.Filter = "Team Database Files (*.vdb3, .vdb4)|*.vdb3"
        '
        'KryptonLabel2
        '
        Me.KryptonLabel2.Location = New System.Drawing.Point(3, 12)
        Me.KryptonLabel2.Name = "KryptonLabel2"
        Me.KryptonLabel2.Size = New System.Drawing.Size(104, 23)
        Me.KryptonLabel2.StateCommon.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.KryptonLabel2.TabIndex = 0
        Me.KryptonLabel2.Values.Text = "Choose File:"
        '
        'KryptonButton1
        '
        Me.KryptonButton1.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.KryptonButton1.Location = New System.Drawing.Point(3, 250)
        Me.KryptonButton1.Name = "KryptonButton1"
        Me.KryptonButton1.Size = New System.Drawing.Size(364, 71)
        Me.KryptonButton1.StateCommon.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.KryptonButton1.StateCommon.Content.LongText.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonButton1.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonButton1.TabIndex = 9
        Me.KryptonButton1.Values.Image = My.Resources.Resources.arrow_left_48
        Me.KryptonButton1.Values.Text = "Go Back"
        '
        'KryptonButton2
        '
        Me.KryptonButton2.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.KryptonButton2.Location = New System.Drawing.Point(3, 107)
        Me.KryptonButton2.Name = "KryptonButton2"
        Me.KryptonButton2.Size = New System.Drawing.Size(364, 71)
        Me.KryptonButton2.StateCommon.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.KryptonButton2.StateCommon.Content.LongText.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonButton2.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonButton2.TabIndex = 10
        Me.KryptonButton2.Values.Image = My.Resources.Resources.folder_48
        Me.KryptonButton2.Values.Text = "Open File"
        '
        'pnlStatManagerOnline
        '
        Me.pnlStatManagerOnline.Controls.Add(Me.cmbStatManagerOnlineFiles)
        Me.pnlStatManagerOnline.Controls.Add(Me.KryptonButton2)
        Me.pnlStatManagerOnline.Controls.Add(Me.KryptonButton1)
        Me.pnlStatManagerOnline.Controls.Add(Me.KryptonLabel2)
        Me.pnlStatManagerOnline.Location = New System.Drawing.Point(728, 0)
        Me.pnlStatManagerOnline.Name = "pnlStatManagerOnline"
        Me.pnlStatManagerOnline.Size = New System.Drawing.Size(367, 335)
        Me.pnlStatManagerOnline.TabIndex = 5
        '
        'frmChooseFile2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(364, 334)
        Me.Controls.Add(Me.pnlStatManagerOnline)
        Me.Controls.Add(Me.pnlOpenFile)
        Me.Controls.Add(Me.KryptonPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmChooseFile2"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Choose File To Open"
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel1.ResumeLayout(False)
        CType(Me.pnlStatManagerOnlineNag, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlStatManagerOnlineNag.ResumeLayout(False)
        Me.pnlStatManagerOnlineNag.PerformLayout()
        CType(Me.pnlOpenFile, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlOpenFile.ResumeLayout(False)
        Me.pnlOpenFile.PerformLayout()
        CType(Me.cmbStatManagerOnlineFiles, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlStatManagerOnline, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlStatManagerOnline.ResumeLayout(False)
        Me.pnlStatManagerOnline.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnOpenLastUsed As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnOpenExisting As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnCreateNew As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonPanel1 As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents pnlOpenFile As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents btnBrowse As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonLabel1 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonButton5 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents lstExisting As System.Windows.Forms.ListBox
    Friend WithEvents btnStatMgrOnline As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents cmbStatManagerOnlineFiles As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents pnlStatManagerOnlineNag As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents KryptonLinkLabel1 As ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
    Friend WithEvents KryptonLabel3 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel2 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonButton1 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonButton2 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents pnlStatManagerOnline As ComponentFactory.Krypton.Toolkit.KryptonPanel
End Class
