' Shows the Stat Manager Online login state, lets the user submit credentials, lists the online
' teams and uploads the current team database, all through the shared mStatMgrOnlineController.
' Load subscribes to the controller's LoginStatusChanged event and closing unsubscribes. The
' controller may raise that event off the UI thread, so LoginStatusChanged and SetLoginLabel
' marshal onto the form's thread with Invoke before touching controls. Login, team selection and
' upload are button and list handlers that act on the controller directly.
Imports ComponentFactory.Krypton.Toolkit
Public Class frmStatManagerOnline
    Implements IChildForm

    Private mChildFormManage As ChildFormManager

    Private Sub frmStatManagerOnline_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Pairs with the AddHandler in Load so the controller keeps no reference to this form and
        ' stops calling it once the form has closed.
        RemoveHandler mStatMgrOnlineController.LoginStatusChanged, AddressOf LoginStatusChangedHandler
    End Sub

    Private Sub frmStatManagerOnline_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AddHandler mStatMgrOnlineController.LoginStatusChanged, AddressOf LoginStatusChangedHandler
        ' Paints the current status and user immediately instead of waiting for the next event.
        LoginStatusChanged(mStatMgrOnlineController)
        ' Retries for every status except LoggedIn and BadLoginOrPassword, so CantConnect,
        ' Connecting, NotSetUp and OtherError all trigger a retry, while rejected credentials wait
        ' for the user to submit new ones with btnLogin.
        If mStatMgrOnlineController.LoginStatus <> StatManagerOnline.StatMgrOnlineController.StatMgrLoginStatus.LoggedIn AndAlso mStatMgrOnlineController.LoginStatus <> StatManagerOnline.StatMgrOnlineController.StatMgrLoginStatus.BadLoginOrPassword Then
            mStatMgrOnlineController.RetryLogin()
        End If
        ' KryptonButton2_Click uploads DBConnection.DataSource, so the button is disabled when
        ' there is no connection or no data source.
        If DBConnection Is Nothing OrElse String.IsNullOrEmpty(DBConnection.DataSource) Then
            KryptonButton2.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Adapts the event's one-argument signature, leaving Invoked at its default of False.
    ''' </summary>
    Private Sub LoginStatusChangedHandler(ByVal smoc As StatManagerOnline.StatMgrOnlineController)
        LoginStatusChanged(smoc)
    End Sub

    Public Delegate Sub LoginStatusChangedCallback(ByVal smoc As StatManagerOnline.StatMgrOnlineController, ByVal Invoked As Boolean)
    ''' <summary>
    ''' Invoked marks a call that has already been marshaled onto the UI thread, so the re-entrant
    ''' call made through Invoke takes the Else branch instead of invoking again.
    ''' </summary>
    Private Sub LoginStatusChanged(ByVal smoc As StatManagerOnline.StatMgrOnlineController, Optional ByVal Invoked As Boolean = False)
        SetLoginLabel()
        If (txtUserName.InvokeRequired OrElse txtPassword.InvokeRequired OrElse lblSignup.InvokeRequired OrElse lblLink.InvokeRequired OrElse grpTeams.InvokeRequired OrElse lstTeams.InvokeRequired) AndAlso Not Invoked Then
            Dim d As New LoginStatusChangedCallback(AddressOf LoginStatusChanged)
            Dim args As Object() = {smoc, True}
            ' Invoke blocks this thread until the UI thread has run the re-entrant call.
            Invoke(d, args)
        Else
            ' The layout depends on whether a user name is stored, not on LoginStatus, so a stored
            ' user whose login failed still sees the team group.
            If Not String.IsNullOrEmpty(mStatMgrOnlineController.userName) Then
                txtUserName.Text = mStatMgrOnlineController.userName
                ' The real password is never shown. btnLogin_Click compares against this exact
                ' text to tell an untouched field from a newly typed password.
                txtPassword.Text = "DfltStr"
                lblSignup.Visible = False
                lblLink.Visible = False
                grpTeams.Visible = True
                ' When TeamList is Nothing, the list keeps whatever data source it had before.
                If mStatMgrOnlineController IsNot Nothing AndAlso mStatMgrOnlineController.TeamList IsNot Nothing Then
                    lstTeams.DataSource = mStatMgrOnlineController.TeamList.Teams
                    lstTeams.DisplayMember = "TeamName"
                    lstTeams.ValueMember = "TeamID"
                End If
            Else
                txtUserName.Text = ""
                txtPassword.Text = ""
                lblSignup.Visible = True
                lblLink.Visible = True
                grpTeams.Visible = False
            End If
        End If
    End Sub

    Public Delegate Sub SetLoginLabelCallback()
    ''' <summary>
    ''' Must run on the UI thread. A status not covered by a Case leaves the previous text and
    ''' colour, but the label is still made visible and repainted at once.
    ''' </summary>
    Private Sub SetLoginLabelInvoke()

        Select Case mStatMgrOnlineController.LoginStatus
            Case StatManagerOnline.StatMgrOnlineController.StatMgrLoginStatus.BadLoginOrPassword
                lblLogin.Text = "Login Failed.  Please update your username and/or password"
                lblLogin.StateNormal.ShortText.Color1 = Color.Red
            Case StatManagerOnline.StatMgrOnlineController.StatMgrLoginStatus.CantConnect
                lblLogin.Text = "Cannot Connect to Stat Manager Online"
                lblLogin.StateNormal.ShortText.Color1 = Color.Red
            Case StatManagerOnline.StatMgrOnlineController.StatMgrLoginStatus.Connecting
                lblLogin.Text = "Connecting..."
                lblLogin.StateNormal.ShortText.Color1 = Color.Yellow
            Case StatManagerOnline.StatMgrOnlineController.StatMgrLoginStatus.LoggedIn
                lblLogin.Text = "Logged In"
                lblLogin.StateNormal.ShortText.Color1 = Color.Green
            Case StatManagerOnline.StatMgrOnlineController.StatMgrLoginStatus.NotSetUp
                lblLogin.Text = ""
                lblLogin.StateNormal.ShortText.Color1 = Color.Yellow
            Case StatManagerOnline.StatMgrOnlineController.StatMgrLoginStatus.OtherError
                lblLogin.Text = "Error Logging In"
                lblLogin.StateNormal.ShortText.Color1 = Color.Red
        End Select
        lblLogin.Visible = True
        lblLogin.Update()
    End Sub

    Private Sub SetLoginLabel()
        If lblLogin.InvokeRequired Then
            Dim d As New SetLoginLabelCallback(AddressOf SetLoginLabelInvoke)
            ' Runs SetLoginLabelInvoke synchronously on the UI thread.
            Invoke(d)
        Else
            SetLoginLabelInvoke()
        End If
    End Sub

    Private Sub lblLink_LinkClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblLink.LinkClicked
        System.Diagnostics.Process.Start("http://www.teamscoresync.example")
    End Sub

    Private Sub btnLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLogin.Click
        ' Only a password that differs from the placeholder is submitted. Clicking with the field
        ' unchanged does nothing, even if the user name was edited.
        If Not String.Equals(txtPassword.Text, "DfltStr") Then
            Dim securePassword As New System.Security.SecureString
            ' Copies the text one character at a time into the SecureString. An empty password
            ' yields an empty SecureString that is still submitted.
            For i As Integer = 0 To txtPassword.Text.Length - 1
                securePassword.AppendChar(txtPassword.Text.Chars(i))
            Next
            ' Resets the box to the placeholder before handing the credentials to the controller,
            ' so the typed text no longer sits in the field.
            txtPassword.Text = "DfltStr"
            mStatMgrOnlineController.UpdateUserPwd(txtUserName.Text, securePassword)
            mStatMgrOnlineController.RetryLogin()
            ' This text remains until the next LoginStatusChanged call rewrites the label through
            ' SetLoginLabel.
            lblLogin.Text = "Attempting Login..."
            lblLogin.StateNormal.ShortText.Color1 = Color.Green
        End If
    End Sub

    ''' <summary>
    ''' False limits the form to a single open instance.
    ''' </summary>
    Public ReadOnly Property AllowMultiple() As Boolean Implements IChildForm.AllowMultiple
        Get
            Return False
        End Get
    End Property

    Public Property ChildFormManager() As ChildFormManager Implements IChildForm.ChildFormManager
        Get
            Return mChildFormManage
        End Get
        Set(ByVal Value As ChildFormManager)
            mChildFormManage = Value
        End Set
    End Property

    Public ReadOnly Property DisplayName() As String Implements IChildForm.DisplayName
        Get
            Return "Stat Manager Online"
        End Get
    End Property

    Public ReadOnly Property MultipleFormName() As String Implements IChildForm.MultipleFormName
        Get
            Return "Stat Manager Online"
        End Get
    End Property

    ''' <summary>
    ''' Not part of the IChildForm mapping. It returns False for any name.
    ''' </summary>
    Public ReadOnly Property MutipleFormNameExists(ByVal formName As String) As Boolean
        Get
            Return False
        End Get
    End Property

    Public ReadOnly Property ToolStrip() As System.Windows.Forms.ToolStrip Implements IChildForm.ToolStrip
        Get
            Return Nothing
        End Get
    End Property

    Private Sub lstTeams_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstTeams.SelectedIndexChanged

    End Sub

    Private Sub lstTeams_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstTeams.SelectedValueChanged
        Dim tj As StatManagerOnline.TeamJSON
        Dim tz As TimeZone

        ' The selected item is assigned to a TeamJSON variable. When nothing is selected it is
        ' Nothing and the labels keep their old text.
        tj = lstTeams.SelectedItem
        If tj IsNot Nothing Then
            tz = TimeZone.CurrentTimeZone
            lblManager.Text = tj.ManagerName
            ' ToLocalTime treats a value whose Kind is not Local as UTC. For example, 14:00 UTC
            ' shows as 09:00 in a zone five hours behind UTC.
            Dim convLastUpDate As Date = tz.ToLocalTime(tj.LastUpdated)
            lblLastUpdate.Text = convLastUpDate.Date.ToShortDateString() + " " & convLastUpDate.ToShortTimeString()
        End If
    End Sub

    Private Sub grpTeams_Panel_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grpTeams.Panel.Paint

    End Sub

    Private Sub KryptonWrapLabel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonWrapLabel1.Click

    End Sub

    Private Sub KryptonButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton2.Click
        Dim bAddNewTeamFile As Boolean
        Dim tiCurrentTeam As TeamInfo
        Dim tjTeamCheck As StatManagerOnline.TeamJSON
        Dim gId As Guid

        ' A fresh GUID is needed when the team file has none, or when its GUID already appears in
        ' the online list. For example, a file with GUID "abc" that matches a listed team gets a
        ' new GUID, so the upload does not reuse the existing entry.
        bAddNewTeamFile = False
        tiCurrentTeam = New TeamInfo(DBConnection)
        If String.IsNullOrEmpty(tiCurrentTeam.TeamGUID) Then
            bAddNewTeamFile = True
        ElseIf mStatMgrOnlineController.TeamList IsNot Nothing Then
            For Each tjTeamCheck In mStatMgrOnlineController.TeamList.Teams
                If tjTeamCheck.TeamGUID = tiCurrentTeam.TeamGUID Then
                    bAddNewTeamFile = True
                    Exit For
                End If
            Next
        End If

        If bAddNewTeamFile Then
            gId = Guid.NewGuid()
            tiCurrentTeam.TeamGUID = gId.ToString()
            ' Saves the new GUID into the database before the upload, so the uploaded file and the
            ' GUID sent alongside it agree.
            tiCurrentTeam.Update()
        End If

        ' On success the list is rebound to the controller's TeamList.Teams so it reflects the
        ' upload. On failure the list is left unchanged.
        If mStatMgrOnlineController.AddNewTeamFile(DBConnection.DataSource, tiCurrentTeam.TeamGUID) Then
            lstTeams.DataSource = mStatMgrOnlineController.TeamList.Teams
            lstTeams.Update()
            MsgBox("Your file has been successfully uploaded to Stat Manager Online!")
        Else
            MsgBox("There was an error while uploading your file to Stat Manager Online.  Please try again later.")
        End If
    End Sub

    Private Sub KryptonButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton1.Click
        ' Closing raises FormClosing, which unsubscribes from the controller.
        Me.Close()
    End Sub
End Class
