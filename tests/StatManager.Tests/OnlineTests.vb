Imports System.Net
Imports StatManager.StatManagerOnline

''' <summary>
''' The stand-in web server (stubs/WebServer) on a free port with its own data folder, reached
''' through the default proxy as the program reaches it through http_proxy.
''' </summary>
Public Class OnlineServer
    Implements IDisposable
    Public Const USER_NAME As String = "coach"
    ''' <summary>
    ''' The password contains "/" so SavedLoginComesBackWholeThroughTheSettingsFile can check that
    ''' it survives the settings file.
    ''' </summary>
    Public Const PASSWORD As String = "pa/ss"
    ''' <summary>
    ''' Each instance gets a new temp folder, so every server starts with no teams or files from
    ''' earlier tests.
    ''' </summary>
    Public ReadOnly DataFolder As String = Path.Combine(Path.GetTempPath(), "smweb-" & Guid.NewGuid().ToString("N"))
    Private mServer As New Diagnostics.Process()
    ''' <summary>
    ''' The proxy in force before the server starts; Dispose puts it back.
    ''' </summary>
    Private mOldProxy As IWebProxy = WebRequest.DefaultWebProxy

    ''' <summary>
    ''' The version is the one the server offers as an update. CheckForUpdates passes the program's
    ''' own version to reach the up-to-date case.
    ''' </summary>
    Public Sub New(Optional ByVal version As String = "9.9.9.9")
        ' Binding to port 0 lets the system pick a free port, which is read and released for the
        ' server to take.
        Dim l As New Sockets.TcpListener(IPAddress.Loopback, 0)
        l.Start()
        Dim port As Integer = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
        Dim ready As New Threading.ManualResetEvent(False)
        ' The arguments are the server executable, port, data folder, user name, password and
        ' offered version, with the paths quoted.
        Dim args As String = String.Format("""{0}"" {1} ""{2}"" {3} {4} {5}", RepoPath("stubs/WebServer/bin/Debug/net48/WebServer.exe"), port, DataFolder, USER_NAME, PASSWORD, version)
        mServer.StartInfo = New Diagnostics.ProcessStartInfo("mono", args) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        ' The server prints a line containing "listening" once it accepts connections. The event
        ' lets the constructor wait for it, up to 20 seconds.
        AddHandler mServer.OutputDataReceived, Sub(s, e) If e.Data IsNot Nothing AndAlso e.Data.Contains("listening") Then ready.Set()
        mServer.Start()
        mServer.BeginOutputReadLine()
        Assert.True(ready.WaitOne(20000), "the stand-in server did not start")
        ' Setting the default proxy sends every WebRequest-based call in this process to the
        ' server, whatever host its URL names.
        WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:" & port)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The old proxy is restored before the server is killed, and WaitForExit holds until the
        ' process is gone, so the next test starts clean.
        WebRequest.DefaultWebProxy = mOldProxy
        mServer.Kill()
        mServer.WaitForExit()
    End Sub
End Class

''' <summary>
''' Stat Manager Online and Check for Updates through the program's own classes
''' against the stand-in server.
''' </summary>
Public Class OnlineTests
    Implements IDisposable

    ''' <summary>
    ''' The text of each message box, in the order shown. The tests assert on its contents and
    ''' count.
    ''' </summary>
    Private mMessages As New List(Of String)
    ''' <summary>
    ''' A Windows Forms timer ticks on the UI thread, including while a modal message box runs its
    ''' own loop.
    ''' </summary>
    Private mCloser As New Timer() With {.Interval = 100}

    Public Sub New()
        ' Message boxes are modal: they are read and closed (answering neither Yes nor OK).
        AddHandler mCloser.Tick, Sub()
                                     For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                                         If f.GetType().Name = "MessageBoxForm" Then
                                             ' The runtime's message box form is found by its type
                                             ' name, and its text is read from a private field.
                                             mMessages.Add(CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
                                             f.Close()
                                         End If
                                     Next
                                 End Sub
        mCloser.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        mCloser.Dispose()
        ' The shared controller is disposed and cleared, so the next test builds its own and
        ' DBConnection starts unset.
        If mStatMgrOnlineController IsNot Nothing Then mStatMgrOnlineController.Dispose()
        mStatMgrOnlineController = Nothing
        DBConnection = Nothing
    End Sub

    ''' <summary>
    ''' Builds the SecureString that the controller and web client take as a password.
    ''' </summary>
    Private Shared Function Secure(ByVal text As String) As System.Security.SecureString
        Dim s As New System.Security.SecureString()
        For Each c As Char In text
            s.AppendChar(c)
        Next
        Return s
    End Function

    ''' <summary>
    ''' Polls for up to 20 seconds, pumping messages so UI-thread callbacks can run. The final
    ''' assert fails the test if the condition never held.
    ''' </summary>
    Private Shared Sub WaitFor(ByVal condition As Func(Of Boolean))
        Dim until As Date = Now.AddSeconds(20)
        While Not condition() AndAlso Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Assert.True(condition())
    End Sub

    ''' <summary>A new controller with the settings of the current folder and no saved login.</summary>
    Private Shared Function NewController() As StatMgrOnlineController
        ' Settings are read from the file in COMMON_APP_PATH each time, so a new controller sees
        ' what an earlier one saved there.
        mAppSettings = AppSettings.Load(COMMON_APP_PATH & "\AppSettings.xml")
        mStatMgrOnlineController = New StatMgrOnlineController()
        ' The status is waited on rather than read at once; the controller is used only after it
        ' reports NotSetUp.
        WaitFor(Function() mStatMgrOnlineController.LoginStatus = StatMgrOnlineController.StatMgrLoginStatus.NotSetUp)
        Return mStatMgrOnlineController
    End Function

    Private Shared Function LoggedIn() As StatMgrOnlineController
        Dim smo As StatMgrOnlineController = NewController()
        smo.UpdateUserPwd(OnlineServer.USER_NAME, Secure(OnlineServer.PASSWORD))
        ' The status is checked right after this call returns, so login and the team update finish
        ' within it.
        smo.LoginAndUpdateTeams()
        Assert.Equal(StatMgrOnlineController.StatMgrLoginStatus.LoggedIn, smo.LoginStatus)
        Return smo
    End Function

    ''' <summary>Puts the sample team on the account, as another computer would; returns its GUID.</summary>
    Private Shared Function UploadSample() As String
        Dim tl As New TeamListJSON()
        ' AddNewTeam returns 0 on success (999 when it cannot connect, see below) and fills tl
        ' with the account's teams; the sample is the only one.
        Assert.Equal(0, New StatMgrOnlineWebClient(OnlineServer.USER_NAME, Secure(OnlineServer.PASSWORD)).AddNewTeam(NewSampleFile(), tl))
        Return tl.Teams.Single().TeamGUID
    End Function

    <Fact>
    Public Sub LoginRefusesAWrongPasswordThenListsTheAccountsTeams()
        Using srv As New OnlineServer()
            ' The team is uploaded before the controller is built, so the account already has one
            ' team to list after login.
            UploadSample()
            NewController()
            Dim f As New frmStatManagerOnline()
            f.Show()
            f.txtUserName.Text = OnlineServer.USER_NAME
            ' An empty password is as wrong as any other.
            f.txtPassword.Text = ""
            f.btnLogin.PerformClick()
            WaitFor(Function() f.lblLogin.Text = "Login Failed.  Please update your username and/or password")
            ' A failed login leaves the controller with no team list.
            Assert.Null(mStatMgrOnlineController.TeamList)
            f.txtPassword.Text = OnlineServer.PASSWORD
            f.btnLogin.PerformClick()
            WaitFor(Function() f.lblLogin.Text = "Logged In" AndAlso f.lstTeams.Items.Count = 1)
            Assert.Equal("Riverside Hawks", f.lstTeams.GetItemText(f.lstTeams.Items(0)))
            ' Moving from -1 to 0 raises a selection change even if item 0 was already selected,
            ' which fills the team's details.
            f.lstTeams.SelectedIndex = -1
            f.lstTeams.SelectedIndex = 0
            Assert.Equal("Pat Morgan", f.lblManager.Text)
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub UploadsTheOpenFileAsOneNamedEntryThenTheChooserListsAndOpensIt()
        Using srv As New OnlineServer()
            Dim localFile As String = OpenSample()
            LoggedIn()
            Dim f As New frmStatManagerOnline()
            f.Show()
            ' This click uploads the open file. The success message is the only one shown.
            f.KryptonButton2.PerformClick()
            Assert.Equal("Your file has been successfully uploaded to Stat Manager Online!", mMessages.Single())
            Assert.Equal("Riverside Hawks", f.lstTeams.GetItemText(f.lstTeams.Items(0)))
            ' The open file is now the copy fetched back from the service; the local one is kept as .backup.
            Dim guid As String = mStatMgrOnlineController.CurrentFile
            ' Online copies are kept in COMMON_APP_PATH as the team's GUID plus .vdb3.
            Dim online As String = COMMON_APP_PATH & "\" & guid & ".vdb3"
            Assert.Equal(online, DBConnection.DataSource)
            ' The server keeps the account's first team as team-1.vdb3, and the local copy matches
            ' it byte for byte.
            Assert.Equal(File.ReadAllBytes(Path.Combine(srv.DataFolder, "team-1.vdb3")), File.ReadAllBytes(online))
            Assert.True(File.Exists(localFile & ".backup") AndAlso Not File.Exists(localFile))
            ' The settings file records the upload once, under the team's name.
            Assert.Equal("Riverside Hawks", AppSettings.Load(COMMON_APP_PATH & "\AppSettings.xml").StatMgrOnlineFileList.Single().TeamName)
            f.Close()

            ' Clearing the connection lets each chooser below open the online file itself.
            DBConnection = Nothing
            Dim c As New frmChooseFile2()
            c.Show()
            ' The online button fills the combo with the account's teams; the next button opens
            ' the chosen one and closes the chooser.
            c.btnStatMgrOnline.PerformClick()
            Assert.Equal("Riverside Hawks", c.cmbStatManagerOnlineFiles.Text)
            c.KryptonButton2.PerformClick()
            Assert.True(c.IsDisposed)
            Assert.Equal(online, DBConnection.DataSource)
            Assert.Equal("Riverside Hawks", TeamVariables("TeamName"))

            ' The recent list's online entry opens on a double-click.
            DBConnection = Nothing
            c = New frmChooseFile2()
            c.Show()
            c.lstExisting.SelectedIndex = 0
            ' OnDoubleClick is protected, so it is invoked by reflection to raise DoubleClick as a
            ' real double-click would.
            GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c.lstExisting, {EventArgs.Empty})
            Assert.True(c.IsDisposed)
            Assert.Equal(online, DBConnection.DataSource)
        End Using
    End Sub

    <Fact>
    Public Sub BackgroundWorkFetchesTheAccountsTeamAndSendsTheChangedFile()
        Using srv As New OnlineServer()
            Dim guid As String = UploadSample()
            Dim smo As StatMgrOnlineController = LoggedIn()
            Dim online As String = COMMON_APP_PATH & "\" & guid & ".vdb3"
            ' Login alone fetched the account's team into GUID.vdb3 and recorded its GUID in the
            ' settings.
            Assert.True(File.Exists(online))
            Assert.Equal(guid, mAppSettings.StatMgrOnlineFileList.Single().GUID)

            ' The upload thread's check sends nothing until the open online file changes.
            smo.CurrentFile = guid
            DBConnection = OpenDB(online)
            Dim before As Byte() = File.ReadAllBytes(Path.Combine(srv.DataFolder, "team-1.vdb3"))
            smo.CheckForChangesAndUploadTeamFile()
            Assert.Equal(before, File.ReadAllBytes(Path.Combine(srv.DataFolder, "team-1.vdb3")))
            ' The change is made over a second after the last sync, so it cannot fall in the same
            ' second.
            Threading.Thread.Sleep(1100)
            Dim p As New Player(DBConnection) With {.Number = "99", .FirstName = "New", .LastName = "Player"}
            p.Update()
            smo.CheckForChangesAndUploadTeamFile()
            ' After a player is added, the check sends the changed file, and the server's copy
            ' matches it.
            Assert.Equal(File.ReadAllBytes(online), File.ReadAllBytes(Path.Combine(srv.DataFolder, "team-1.vdb3")))
            ' The saved file list takes the time of the new upload.
            Dim tl As New TeamListJSON()
            Call New StatMgrOnlineWebClient(OnlineServer.USER_NAME, Secure(OnlineServer.PASSWORD)).GetTeams(tl)
            ' The settings store the time in local time, so it is converted to UTC before
            ' comparing with the server's LastUpdated.
            Assert.Equal(tl.Teams.Single().LastUpdated, AppSettings.Load(COMMON_APP_PATH & "\AppSettings.xml").StatMgrOnlineFileList.Single().LastUpdate.ToUniversalTime())
        End Using
    End Sub

    <Fact>
    Public Sub TeamFileListKeepsItsEntryAndFetchesAMissingOrNewerCopy()
        Using srv As New OnlineServer()
            Dim guid As String = UploadSample()
            Dim smo As StatMgrOnlineController = LoggedIn()
            Dim online As String = COMMON_APP_PATH & "\" & guid & ".vdb3"
            File.WriteAllText(online, "local")
            smo.LoginAndUpdateTeams()
            ' A local copy that exists is kept, even with different contents, and the file list
            ' still holds one entry.
            Assert.Equal("local", File.ReadAllText(online))
            Assert.Equal(1, mAppSettings.StatMgrOnlineFileList.Count)
            File.Delete(online)
            smo.LoginAndUpdateTeams()
            ' A missing copy is fetched again from the server.
            Assert.Equal(File.ReadAllBytes(Path.Combine(srv.DataFolder, "team-1.vdb3")), File.ReadAllBytes(online))

            ' Another computer sends a newer copy. The open file is kept when the user does not say Yes.
            Threading.Thread.Sleep(1100)
            ' Sending the file again after the pause makes the server's copy newer than the one
            ' recorded here.
            Assert.Equal(0, New StatMgrOnlineWebClient(OnlineServer.USER_NAME, Secure(OnlineServer.PASSWORD)).AddNewTeam(online, New TeamListJSON()))
            File.WriteAllText(online, "local")
            smo.CurrentFile = guid
            smo.LoginAndUpdateTeams()
            ' With this file open, login shows a message about a later update. Because the box is
            ' closed without Yes, the local file stays.
            Assert.Contains("later update available", mMessages.Single())
            Assert.Equal("local", File.ReadAllText(online))
            smo.CurrentFile = ""
            ' With no file open, the newer copy replaces the local one without a prompt.
            smo.LoginAndUpdateTeams()
            Assert.Equal(File.ReadAllBytes(Path.Combine(srv.DataFolder, "team-1.vdb3")), File.ReadAllBytes(online))
        End Using
    End Sub

    <Fact>
    Public Sub SavedLoginComesBackWholeThroughTheSettingsFile()
        Using srv As New OnlineServer()
            ' A fresh folder, so no settings from earlier tests are read.
            NewFolder()
            NewController().UpdateUserPwd(OnlineServer.USER_NAME, Secure(OnlineServer.PASSWORD))
            Dim saved As String = File.ReadAllText(COMMON_APP_PATH & "\AppSettings.xml")
            ' Neither the user name nor the password appears as plain text in the saved settings.
            Assert.DoesNotContain(OnlineServer.USER_NAME, saved)
            Assert.DoesNotContain(OnlineServer.PASSWORD, saved)
            ' The old controller is disposed before the settings are reloaded, so only one runs at
            ' a time.
            mStatMgrOnlineController.Dispose()
            mAppSettings = AppSettings.Load(COMMON_APP_PATH & "\AppSettings.xml")
            mStatMgrOnlineController = New StatMgrOnlineController()
            Assert.Equal(OnlineServer.USER_NAME, mStatMgrOnlineController.userName)
            ' The password's "/" comes back whole, so the saved login works.
            WaitFor(Function() mStatMgrOnlineController.LoginStatus = StatMgrOnlineController.StatMgrLoginStatus.LoggedIn)
            ' An empty password is saved too, and comes back as no password.
            mStatMgrOnlineController.UpdateUserPwd(OnlineServer.USER_NAME, Secure(""))
            mStatMgrOnlineController.Dispose()
            mAppSettings = AppSettings.Load(COMMON_APP_PATH & "\AppSettings.xml")
            mStatMgrOnlineController = New StatMgrOnlineController()
            ' A saved empty password leaves the controller NotSetUp rather than logging in.
            WaitFor(Function() mStatMgrOnlineController.LoginStatus = StatMgrOnlineController.StatMgrLoginStatus.NotSetUp)
        End Using
    End Sub

    <Fact>
    Public Sub UploadWithNoTeamListReturnsFalse()
        NewFolder()
        ' UploadTeamFile is private and is reached by reflection. A new controller in a fresh
        ' folder has no team list, and the call gives False.
        Assert.False(GetType(StatMgrOnlineController).GetMethod("UploadTeamFile", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(NewController(), Nothing))
    End Sub

    ''' <summary>
    ''' Points the program at a local server that answers each request with the given text and
    ''' then ends its side of the connection.
    ''' </summary>
    Private Shared Sub AnswerWith(ByVal answer As String)
        ' Port 0 gives a free port; the proxy below is pointed at whichever one was assigned.
        Dim l As New Sockets.TcpListener(IPAddress.Loopback, 0)
        l.Start()
        ' A background thread accepts connections in an endless loop; IsBackground keeps it from
        ' holding the process open.
        Dim t As New Threading.Thread(Sub()
                                          Do
                                              Dim c As Sockets.Socket = l.AcceptSocket()
                                              ' After a half-second pause, it reads up to 1 MiB of
                                              ' the request once, then sends the same answer
                                              ' whatever was asked.
                                              Threading.Thread.Sleep(500)
                                              c.Receive(New Byte(1048575) {})
                                              c.Send(Text.Encoding.ASCII.GetBytes(answer))
                                              ' Shutting down the send side gives the client end
                                              ' of stream. For the short answer, this comes before
                                              ' the promised length is reached.
                                              c.Shutdown(Sockets.SocketShutdown.Send)
                                          Loop
                                      End Sub) With {.IsBackground = True}
        t.Start()
        WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:" & CType(l.LocalEndpoint, IPEndPoint).Port)
    End Sub

    <Fact>
    Public Sub NoServerAChunkedAnswerOrOneCutShortEndTheRequest()
        ' AnswerWith replaces the default proxy, so the old one is kept and restored in Finally.
        Dim oldProxy As IWebProxy = WebRequest.DefaultWebProxy
        Dim web As New StatMgrOnlineWebClient(OnlineServer.USER_NAME, Secure(OnlineServer.PASSWORD))
        Dim teamFile As String = NewSampleFile()
        ' Shared start of each answer: a 200 status line and a Date header in RFC 1123 form ("r").
        Dim head As String = "HTTP/1.1 200 OK" & vbCrLf & "Date: " & Date.UtcNow.ToString("r") & vbCrLf
        Try
            ' Nothing answers on port 1: the upload ends with 999 (cannot connect).
            WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:1")
            Assert.Equal(999, web.AddNewTeam(teamFile, New TeamListJSON()))
            ' A chunked answer has no length (-1) and is read whole.
            Dim tl As New TeamListJSON()
            ' Chunk size "C" is hex 12, the length of {"Teams":[]}, and the zero-size chunk ends
            ' the body.
            AnswerWith(head & "Transfer-Encoding: chunked" & vbCrLf & vbCrLf & "C" & vbCrLf & "{""Teams"":[]}" & vbCrLf & "0" & vbCrLf & vbCrLf)
            Assert.Equal(0, web.AddNewTeam(teamFile, tl))
            Assert.Empty(tl.Teams)
            ' An answer that ends before its length ends the request with 999 and writes no file.
            AnswerWith(head & "Content-Length: 100" & vbCrLf & vbCrLf & "{")
            Dim code As Integer = -1
            ' The calls run on a thread joined for 20 seconds, so a request that hangs fails the
            ' test instead of blocking it.
            Dim t As New Threading.Thread(Sub()
                                              code = web.GetTeams(tl)
                                              web.DownloadFile(1, teamFile & ".online")
                                          End Sub) With {.IsBackground = True}
            t.Start()
            Assert.True(t.Join(20000))
            Assert.Equal(999, code)
            Assert.False(File.Exists(teamFile & ".online"))
        Finally
            WebRequest.DefaultWebProxy = oldProxy
        End Try
    End Sub

    <Fact>
    Public Sub CheckForUpdatesDownloadsTheOfferedVersionEachTimeOrSaysItIsCurrent()
        Dim current As String
        Using srv As New OnlineServer("9.9.9.9")
            ' A new UpdateChecker goes into the shared field the form reads, so nothing carries
            ' over from an earlier check.
            mUpdateChecker = New UpdateChecker()
            Dim progress As New List(Of Integer)
            Dim complete As Boolean = False
            AddHandler mUpdateChecker.DownloadProgress, Sub(pct) progress.Add(pct)
            AddHandler mUpdateChecker.DownloadComplete, Sub() complete = True
            Dim f As New frmCheckUpdate()
            f.Show()
            current = f.lblCurrentVersion.Text
            Assert.Equal("9.9.9.9", f.lblAvailableVersion.Text)
            Assert.False(f.lblCurrent.Visible)
            f.btnDownload.PerformClick()
            Assert.True(f.pnlProgress.Visible)
            ' The test waits for both the install prompt and DownloadComplete, then allows 200 ms
            ' for the progress bar to catch up.
            WaitFor(Function() mMessages.Count > 0 AndAlso complete)
            Threading.Thread.Sleep(200)
            Assert.Equal("Would you like to close Stat Manager and install the update?", mMessages.Single())
            Assert.Equal(100, f.ProgressBar1.Value)
            ' At least one progress report falls strictly between 0 and 100, so progress arrives
            ' while the download is under way.
            Assert.Contains(progress, Function(pct) pct > 0 AndAlso pct < 100)
            ' The setup file is saved in the temp folder under the same name the server uses.
            Assert.Equal(File.ReadAllBytes(Path.Combine(srv.DataFolder, "StatManager-Setup.exe")), File.ReadAllBytes(Path.GetTempPath() & "StatManager-Setup.exe"))
            f.Close()
            ' A second check in the same run starts its download from 0.
            f = New frmCheckUpdate()
            f.Show()
            f.btnDownload.PerformClick()
            ' Straight after the click, PctDone is below 100, so this download does not start from
            ' the earlier one's finished state.
            Assert.InRange(mUpdateChecker.PctDone, 0, 99)
            WaitFor(Function() mMessages.Count = 2)
            f.Close()
            ' GetUpdate gives True while the server still offers the setup file, and False once it
            ' is deleted (see below).
            Assert.True(mUpdateChecker.GetUpdate())
            ' A download cut short writes no file and says so; one that fails ends with no exception.
            complete = False
            File.WriteAllText(Path.Combine(srv.DataFolder, "StatManager-Setup.exe"), "short")
            f = New frmCheckUpdate()
            f.Show()
            f.btnDownload.PerformClick()
            WaitFor(Function() mMessages.Count = 3)
            Assert.StartsWith("An error occured", mMessages(2))
            Assert.False(complete)
            ' The earlier runs wrote this file, yet none is left after the failed download.
            Assert.False(File.Exists(Path.GetTempPath() & "StatManager-Setup.exe"))
            f.Close()
            File.Delete(Path.Combine(srv.DataFolder, "StatManager-Setup.exe"))
            Assert.False(mUpdateChecker.GetUpdate())
        End Using
        ' This server offers the program's own version, read from the label above, so the form
        ' shows "current" and hides Download.
        Using srv As New OnlineServer(current)
            mUpdateChecker = New UpdateChecker()
            Dim f As New frmCheckUpdate()
            f.Show()
            Assert.True(f.lblCurrent.Visible)
            Assert.False(f.btnDownload.Visible)
            f.Close()
        End Using
        ' Only the three messages asserted above were shown during the whole test.
        Assert.Empty(mMessages.Skip(3))
    End Sub
End Class
