<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStatManagerOnline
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStatManagerOnline))
        Me.pnlNotSignedUp = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.grpTeams = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.KryptonWrapLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonWrapLabel()
        Me.lblManager = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblLastUpdate = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel4 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel3 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lstTeams = New ComponentFactory.Krypton.Toolkit.KryptonListBox()
        Me.KryptonButton2 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonGroupBox1 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.lblLogin = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtPassword = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.btnLogin = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.txtUserName = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonLabel2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonPanel1 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.lblLink = New ComponentFactory.Krypton.Toolkit.KryptonLinkLabel()
        Me.lblSignup = New ComponentFactory.Krypton.Toolkit.KryptonWrapLabel()
        Me.KryptonPanel2 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.KryptonPanel3 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.KryptonButton1 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        CType(Me.pnlNotSignedUp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlNotSignedUp.SuspendLayout()
        CType(Me.grpTeams, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpTeams.Panel.SuspendLayout()
        Me.grpTeams.SuspendLayout()
        CType(Me.KryptonGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox1.Panel.SuspendLayout()
        Me.KryptonGroupBox1.SuspendLayout()
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel1.SuspendLayout()
        CType(Me.KryptonPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel2.SuspendLayout()
        CType(Me.KryptonPanel3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlNotSignedUp
        '
        Me.pnlNotSignedUp.Controls.Add(Me.grpTeams)
        Me.pnlNotSignedUp.Controls.Add(Me.KryptonGroupBox1)
        Me.pnlNotSignedUp.Controls.Add(Me.KryptonPanel1)
        Me.pnlNotSignedUp.Controls.Add(Me.lblSignup)
        Me.pnlNotSignedUp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlNotSignedUp.Location = New System.Drawing.Point(0, 0)
        Me.pnlNotSignedUp.Name = "pnlNotSignedUp"
        Me.pnlNotSignedUp.Size = New System.Drawing.Size(366, 390)
        Me.pnlNotSignedUp.TabIndex = 1
        '
        'grpTeams
        '
        Me.grpTeams.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpTeams.Location = New System.Drawing.Point(0, 228)
        Me.grpTeams.Margin = New System.Windows.Forms.Padding(5)
        Me.grpTeams.Name = "grpTeams"
        '
        'grpTeams.Panel
        '
        Me.grpTeams.Panel.Controls.Add(Me.KryptonWrapLabel1)
        Me.grpTeams.Panel.Controls.Add(Me.lblManager)
        Me.grpTeams.Panel.Controls.Add(Me.lblLastUpdate)
        Me.grpTeams.Panel.Controls.Add(Me.KryptonLabel4)
        Me.grpTeams.Panel.Controls.Add(Me.KryptonLabel3)
        Me.grpTeams.Panel.Controls.Add(Me.lstTeams)
        Me.grpTeams.Panel.Controls.Add(Me.KryptonButton2)
        Me.grpTeams.Size = New System.Drawing.Size(366, 204)
        Me.grpTeams.TabIndex = 11
        Me.grpTeams.Text = "Stat Manager Online Teams"
        Me.grpTeams.Values.Heading = "Stat Manager Online Teams"
        Me.grpTeams.Visible = False
        '
        'KryptonWrapLabel1
        '
        Me.KryptonWrapLabel1.AutoSize = False
        Me.KryptonWrapLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.KryptonWrapLabel1.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.KryptonWrapLabel1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(56, Byte), Integer), CType(CType(63, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.KryptonWrapLabel1.Location = New System.Drawing.Point(0, 0)
        Me.KryptonWrapLabel1.Name = "KryptonWrapLabel1"
        Me.KryptonWrapLabel1.Size = New System.Drawing.Size(362, 48)
        Me.KryptonWrapLabel1.Text = "Below is the list of team files to manage using Stat Manager Online.  Each of the" & _
            "se files will be stored on Stat Manager Online servers and synched between your " & _
            "systems."
        '
        'lblManager
        '
        Me.lblManager.AutoSize = False
        Me.lblManager.Location = New System.Drawing.Point(204, 74)
        Me.lblManager.Name = "lblManager"
        Me.lblManager.Size = New System.Drawing.Size(155, 17)
        Me.lblManager.TabIndex = 2
        Me.lblManager.Values.Text = ""
        '
        'lblLastUpdate
        '
        Me.lblLastUpdate.AutoSize = False
        Me.lblLastUpdate.Location = New System.Drawing.Point(204, 120)
        Me.lblLastUpdate.Name = "lblLastUpdate"
        Me.lblLastUpdate.Size = New System.Drawing.Size(155, 17)
        Me.lblLastUpdate.TabIndex = 12
        Me.lblLastUpdate.Values.Text = ""
        '
        'KryptonLabel4
        '
        Me.KryptonLabel4.Location = New System.Drawing.Point(204, 97)
        Me.KryptonLabel4.Name = "KryptonLabel4"
        Me.KryptonLabel4.Size = New System.Drawing.Size(74, 17)
        Me.KryptonLabel4.TabIndex = 11
        Me.KryptonLabel4.Values.Text = "Last Update:"
        '
        'KryptonLabel3
        '
        Me.KryptonLabel3.Location = New System.Drawing.Point(204, 51)
        Me.KryptonLabel3.Name = "KryptonLabel3"
        Me.KryptonLabel3.Size = New System.Drawing.Size(57, 17)
        Me.KryptonLabel3.TabIndex = 1
        Me.KryptonLabel3.Values.Text = "Manager:"
        '
        'lstTeams
        '
        Me.lstTeams.Location = New System.Drawing.Point(10, 51)
        Me.lstTeams.Name = "lstTeams"
        Me.lstTeams.Size = New System.Drawing.Size(188, 86)
        Me.lstTeams.TabIndex = 0
        '
        'KryptonButton2
        '
        Me.KryptonButton2.Location = New System.Drawing.Point(10, 143)
        Me.KryptonButton2.Name = "KryptonButton2"
        Me.KryptonButton2.Size = New System.Drawing.Size(133, 25)
        Me.KryptonButton2.TabIndex = 1
        Me.KryptonButton2.Values.Text = "Add Current File"
        '
        'KryptonGroupBox1
        '
        Me.KryptonGroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.KryptonGroupBox1.Location = New System.Drawing.Point(0, 119)
        Me.KryptonGroupBox1.Margin = New System.Windows.Forms.Padding(5)
        Me.KryptonGroupBox1.Name = "KryptonGroupBox1"
        '
        'KryptonGroupBox1.Panel
        '
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.lblLogin)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.KryptonLabel1)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.txtPassword)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.btnLogin)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.txtUserName)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.KryptonLabel2)
        Me.KryptonGroupBox1.Size = New System.Drawing.Size(366, 109)
        Me.KryptonGroupBox1.TabIndex = 12
        Me.KryptonGroupBox1.Text = "Login Information"
        Me.KryptonGroupBox1.Values.Heading = "Login Information"
        '
        'lblLogin
        '
        Me.lblLogin.Location = New System.Drawing.Point(10, 61)
        Me.lblLogin.Name = "lblLogin"
        Me.lblLogin.Size = New System.Drawing.Size(108, 18)
        Me.lblLogin.StateNormal.ShortText.Color1 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblLogin.StateNormal.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLogin.TabIndex = 7
        Me.lblLogin.Values.Text = "Login Successful"
        Me.lblLogin.Visible = False
        '
        'KryptonLabel1
        '
        Me.KryptonLabel1.Location = New System.Drawing.Point(3, 12)
        Me.KryptonLabel1.Name = "KryptonLabel1"
        Me.KryptonLabel1.Size = New System.Drawing.Size(69, 17)
        Me.KryptonLabel1.TabIndex = 2
        Me.KryptonLabel1.Values.Text = "User Name:"
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(74, 38)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Size = New System.Drawing.Size(187, 20)
        Me.txtPassword.TabIndex = 1
        '
        'btnLogin
        '
        Me.btnLogin.Location = New System.Drawing.Point(266, 12)
        Me.btnLogin.Name = "btnLogin"
        Me.btnLogin.Size = New System.Drawing.Size(90, 25)
        Me.btnLogin.TabIndex = 2
        Me.btnLogin.Values.Text = "Login"
        '
        'txtUserName
        '
        Me.txtUserName.Location = New System.Drawing.Point(74, 12)
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.Size = New System.Drawing.Size(187, 20)
        Me.txtUserName.TabIndex = 0
        '
        'KryptonLabel2
        '
        Me.KryptonLabel2.Location = New System.Drawing.Point(3, 38)
        Me.KryptonLabel2.Name = "KryptonLabel2"
        Me.KryptonLabel2.Size = New System.Drawing.Size(61, 17)
        Me.KryptonLabel2.TabIndex = 3
        Me.KryptonLabel2.Values.Text = "Password:"
        '
        'KryptonPanel1
        '
        Me.KryptonPanel1.Controls.Add(Me.lblLink)
        Me.KryptonPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.KryptonPanel1.Location = New System.Drawing.Point(0, 88)
        Me.KryptonPanel1.Name = "KryptonPanel1"
        Me.KryptonPanel1.Size = New System.Drawing.Size(366, 31)
        Me.KryptonPanel1.TabIndex = 9
        '
        'lblLink
        '
        Me.lblLink.Location = New System.Drawing.Point(0, 3)
        Me.lblLink.Name = "lblLink"
        Me.lblLink.Size = New System.Drawing.Size(190, 20)
        Me.lblLink.TabIndex = 0
        Me.lblLink.Values.Text = "Sign Up For Stat Manager Online"
        '
        'lblSignup
        '
        Me.lblSignup.AutoSize = False
        Me.lblSignup.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblSignup.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblSignup.ForeColor = System.Drawing.Color.FromArgb(CType(CType(56, Byte), Integer), CType(CType(63, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.lblSignup.Location = New System.Drawing.Point(0, 0)
        Me.lblSignup.Name = "lblSignup"
        Me.lblSignup.Size = New System.Drawing.Size(366, 88)
        Me.lblSignup.Text = resources.GetString("lblSignup.Text")
        '
        'KryptonPanel2
        '
        Me.KryptonPanel2.Controls.Add(Me.pnlNotSignedUp)
        Me.KryptonPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanel2.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanel2.Margin = New System.Windows.Forms.Padding(5)
        Me.KryptonPanel2.Name = "KryptonPanel2"
        Me.KryptonPanel2.Size = New System.Drawing.Size(366, 390)
        Me.KryptonPanel2.TabIndex = 2
        '
        'KryptonPanel3
        '
        Me.KryptonPanel3.Controls.Add(Me.KryptonButton1)
        Me.KryptonPanel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.KryptonPanel3.Location = New System.Drawing.Point(0, 346)
        Me.KryptonPanel3.Name = "KryptonPanel3"
        Me.KryptonPanel3.Size = New System.Drawing.Size(366, 44)
        Me.KryptonPanel3.TabIndex = 3
        '
        'KryptonButton1
        '
        Me.KryptonButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonButton1.Location = New System.Drawing.Point(264, 7)
        Me.KryptonButton1.Name = "KryptonButton1"
        Me.KryptonButton1.Size = New System.Drawing.Size(90, 25)
        Me.KryptonButton1.TabIndex = 0
        Me.KryptonButton1.Values.Text = "OK"
        '
        'frmStatManagerOnline
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(366, 390)
        Me.Controls.Add(Me.KryptonPanel3)
        Me.Controls.Add(Me.KryptonPanel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmStatManagerOnline"
        Me.ShowInTaskbar = False
        Me.Text = "Stat Manager Online Setup"
        CType(Me.pnlNotSignedUp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlNotSignedUp.ResumeLayout(False)
        Me.grpTeams.Panel.ResumeLayout(False)
        Me.grpTeams.Panel.PerformLayout()
        CType(Me.grpTeams, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpTeams.ResumeLayout(False)
        Me.KryptonGroupBox1.Panel.ResumeLayout(False)
        Me.KryptonGroupBox1.Panel.PerformLayout()
        CType(Me.KryptonGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox1.ResumeLayout(False)
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel1.ResumeLayout(False)
        Me.KryptonPanel1.PerformLayout()
        CType(Me.KryptonPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel2.ResumeLayout(False)
        CType(Me.KryptonPanel3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlNotSignedUp As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents lblLink As ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
    Friend WithEvents lblSignup As ComponentFactory.Krypton.Toolkit.KryptonWrapLabel
    Friend WithEvents KryptonPanel2 As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents KryptonPanel3 As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents KryptonButton1 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnLogin As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents txtUserName As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents txtPassword As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents KryptonLabel2 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel1 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonPanel1 As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents lblLogin As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents grpTeams As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents lstTeams As ComponentFactory.Krypton.Toolkit.KryptonListBox
    Friend WithEvents KryptonWrapLabel1 As ComponentFactory.Krypton.Toolkit.KryptonWrapLabel
    Friend WithEvents KryptonButton2 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonGroupBox1 As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents lblManager As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblLastUpdate As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel4 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel3 As ComponentFactory.Krypton.Toolkit.KryptonLabel
End Class
