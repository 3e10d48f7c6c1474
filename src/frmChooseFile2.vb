' A start-up chooser form for opening a team database: the most recent file, one from a
' recent-file list, one picked with a browse dialog, a newly created one, or a team file linked to
' Stat Manager Online. Load builds the recent list from six settings slots and subscribes to the
' online controller's login-status event. That event fills the online team combo through a setter
' that is marshalled to the UI thread. Every open button ends in OpenFile, which works out a path,
' sets the controller's CurrentFile and CurrentTeamName for online entries, tries OpenTeamFile,
' and closes the form on success.
Imports ComponentFactory.Krypton.Toolkit
Imports System.Data.OleDb
Imports VistaDB
Imports VistaDB.DDA
Public Class frmChooseFile2

    ''' <summary>
    ''' OpenFile uses this to pick its source only when its fileName argument is blank.
    ''' </summary>
    Private Enum OpenTypes
        ExistingFile = 1
        StatMgrOnline = 2
        LastUsedFile = 3
        NewFile = 4

    End Enum
    Public Delegate Sub SetComboCallback(ByVal [value] As String, ByVal [display] As String, ByVal [data] As Object)
    ''' <summary>
    ''' DataSource is cleared first so the new ValueMember and DisplayMember are not checked against
    ''' the old list's items. It is assigned last so binding uses the new members. The combo is
    ''' enabled only here, once data arrives.
    ''' </summary>
    Private Sub SetSMOComboBoxData(ByVal [value] As String, ByVal [display] As String, ByVal [data] As Object)
        cmbStatManagerOnlineFiles.DataSource = Nothing
        cmbStatManagerOnlineFiles.ValueMember = [value]
        cmbStatManagerOnlineFiles.DisplayMember = [display]
        cmbStatManagerOnlineFiles.DataSource = [data]
        cmbStatManagerOnlineFiles.Enabled = True

    End Sub
    Private Sub InvokeSetSMOComboBoxData(ByVal [value] As String, ByVal [display] As String, ByVal [data] As Object)
        ' Any exception from Invoke is discarded, so a failed marshal leaves the combo as it was.
        If cmbStatManagerOnlineFiles.InvokeRequired AndAlso Not Me.Disposing AndAlso Not Me.IsDisposed Then
            Dim d As New SetComboCallback(AddressOf SetSMOComboBoxData)
            Try
                Me.Invoke(d, New Object() {[value], [display], [data]})
            Catch

            End Try

        Else
            SetSMOComboBoxData([value], [display], [data])

        End If
    End Sub

    ''' <summary>
    ''' Three cases: Connecting shows placeholder text, and LoggedIn binds the live team list keyed
    ''' by TeamGUID. Any other status binds the saved list from app settings keyed by GUID.
    ''' </summary>
    Private Sub LoginStatusChanged(ByVal smoc As StatManager.StatManagerOnline.StatMgrOnlineController)
        ' Raised off the UI thread, the change is handled on it. A form that is closing is not
        ' invoked on.
        If cmbStatManagerOnlineFiles.InvokeRequired AndAlso Not Me.Disposing AndAlso Not Me.IsDisposed Then
            Try
                Me.Invoke(New Action(Of StatManager.StatManagerOnline.StatMgrOnlineController)(AddressOf LoginStatusChanged), smoc)
            Catch

            End Try
            ' Invoke has already run this method on the UI thread, so the raising thread must not
            ' run the body again.
            Exit Sub

        End If
        If smoc.LoginStatus = StatManager.StatManagerOnline.StatMgrOnlineController.StatMgrLoginStatus.Connecting Then
            cmbStatManagerOnlineFiles.Text = "Loading..."

        ElseIf smoc.LoginStatus = StatManager.StatManagerOnline.StatMgrOnlineController.StatMgrLoginStatus.LoggedIn Then
            InvokeSetSMOComboBoxData("TeamGUID", "TeamName", smoc.TeamList.Teams)
        Else
            InvokeSetSMOComboBoxData("GUID", "TeamName", mAppSettings.StatMgrOnlineFileList)

        End If
    End Sub

    Private Sub frmChooseFile2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' With NotSetUp the event is never subscribed, so the online combo is never filled.
        If mStatMgrOnlineController.LoginStatus = StatManager.StatManagerOnline.StatMgrOnlineController.StatMgrLoginStatus.NotSetUp Then
            pnlStatManagerOnlineNag.Visible = True
            btnStatMgrOnline.Visible = False

        Else
            pnlStatManagerOnlineNag.Visible = False
            btnStatMgrOnline.Visible = True

            ' Once the login has ended, the status-changed event will not fire again, so the combo is
            ' filled directly before subscribing.
            If mStatMgrOnlineController.LoginStatus <> StatManager.StatManagerOnline.StatMgrOnlineController.StatMgrLoginStatus.Connecting Then
                LoginStatusChanged(mStatMgrOnlineController)

            End If

            ' Subscribing after the direct fill lets a status change that ends a Connecting login
            ' reach the combo later.
            AddHandler mStatMgrOnlineController.LoginStatusChanged, AddressOf LoginStatusChanged

        End If


        ' Bound 5 gives indices 0 to 5, one per LastFile setting.
        Dim arr(5) As String
        arr(0) = My.Settings.LastFile1
        arr(1) = My.Settings.LastFile2
        arr(2) = My.Settings.LastFile3
        arr(3) = My.Settings.LastFile4
        arr(4) = My.Settings.LastFile5
        arr(5) = My.Settings.LastFile6

        ' On first run LastFile1 is set to the sample database in Documents, copied from
        ' COMMON_APP_PATH if absent. arr(0) stays empty, so this load lists nothing for it and the
        ' button label falls back to SAMPLE_DB_FILE.
        If arr(0) = "" Then
            Dim s As String = System.Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\" & SAMPLE_DB_FILE
            If Not System.IO.File.Exists(s) Then
                If System.IO.File.Exists(COMMON_APP_PATH & "\" & SAMPLE_DB_FILE) Then
                    System.IO.File.Copy(COMMON_APP_PATH & "\" & SAMPLE_DB_FILE, s)

                End If

            End If
            My.Settings.LastFile1 = s

        End If

        lstExisting.Items.Clear()

        Dim list As List(Of ListItem) = New List(Of ListItem)
        For i As Int32 = 0 To 5
            If arr(i) <> "" Then
                ' Online entries are stored as "identifier*team name". The list shows the team
                ' name plus " - Stat Manager Online" and keeps the whole string as the value,
                ' which OpenFile splits again.
                If Not String.IsNullOrEmpty(arr(i)) AndAlso arr(i).Contains("*") Then
                    Dim fileArr() As String = arr(i).Split(New Char() {"*"c})
                    list.Add(New ListItem(arr(i), fileArr(1) & " - Stat Manager Online"))
                Else
                    list.Add(New ListItem(arr(i), arr(i)))

                End If
            End If

        Next

        ' For the button label, an online entry gives its team name. Otherwise the text after the
        ' last backslash is used: "C:\Stats\Team.vdb3" gives "Team.vdb3". An empty arr(0) splits
        ' to one empty piece, so c stays "".
        Dim c As String = ""
        If arr(0) <> "" AndAlso Not String.IsNullOrEmpty(arr(0)) AndAlso arr(0).Contains("*") Then
            Dim fileArr() As String = arr(0).Split(New Char() {"*"c})
            c = fileArr(1) & " - Stat Manager Online"
        End If

        If c.Contains(" - Stat Manager Online") Then

        Else
            Dim filename() As String = arr(0).Split(New Char() {"\"c})
            c = filename(filename.Length - 1)

        End If

        If c = "" Then c = SAMPLE_DB_FILE


        btnOpenLastUsed.Text = "Last Used File (" & c & ")"

        lstExisting.ValueMember = "Value"
        lstExisting.DisplayMember = "Display"

        ' DataSource is set after the member names so binding picks up "Value" and "Display".
        lstExisting.DataSource = list

    End Sub

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.InitialDirectory = System.Environment.GetFolderPath(Environment.SpecialFolder.Personal)

        OpenFileDialog1.ShowDialog()
        If OpenFileDialog1.FileName.Trim() <> "" Then
            ' The chosen path is added to the bound list but opened directly by path, not through
            ' the list selection.
            DirectCast(lstExisting.DataSource, List(Of ListItem)).Add(New ListItem(OpenFileDialog1.FileName.Trim(), OpenFileDialog1.FileName.Trim()))

            OpenFile(OpenTypes.ExistingFile, OpenFileDialog1.FileName.Trim())

        End If

        ' The selection returns to the first entry only when the list has more than one item.
        If Not lstExisting.Items Is Nothing AndAlso lstExisting.Items.Count > 1 Then
            lstExisting.SelectedIndex = 0

        End If

    End Sub

    ''' <summary>
    ''' Returns 0 when the team file opened and the form closed, and -1 on any failure or exception.
    ''' A non-blank fileName is opened as given; a blank one is resolved by openType.
    ''' </summary>
    Private Function OpenFile(ByVal openType As OpenTypes, ByVal fileName As String) As Integer
        Dim retVal As Integer = 0

        Dim FileToOpen As String
        FileToOpen = fileName
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Cleared first so a plain file never keeps an online identifier from an earlier
            ' attempt.
            mStatMgrOnlineController.CurrentFile = ""
            If FileToOpen.Trim = "" Then
                If openType = OpenTypes.LastUsedFile Then
                    FileToOpen = My.Settings.LastFile1
                    If FileToOpen.Contains("*") Then
                        Dim arr() As String = FileToOpen.Split(New Char() {"*"c})
                        mStatMgrOnlineController.CurrentFile = arr(0)
                        mStatMgrOnlineController.CurrentTeamName = arr(1)
                        ' An online entry maps to COMMON_APP_PATH\<identifier>.vdb3 and sets the
                        ' controller's current file and team.
                        FileToOpen = COMMON_APP_PATH & "\" & mStatMgrOnlineController.CurrentFile & ".vdb3"

                    End If

                ElseIf openType = OpenTypes.ExistingFile Then
                    FileToOpen = lstExisting.SelectedValue
                    If FileToOpen.Contains("*") Then
                        Dim arr() As String = FileToOpen.Split(New Char() {"*"c})
                        mStatMgrOnlineController.CurrentFile = arr(0)
                        mStatMgrOnlineController.CurrentTeamName = arr(1)
                        FileToOpen = COMMON_APP_PATH & "\" & mStatMgrOnlineController.CurrentFile & ".vdb3"

                    End If

                ElseIf openType = OpenTypes.StatMgrOnline Then
                    ' SelectedValue is TeamGUID or GUID, whichever list LoginStatusChanged bound
                    ' last.
                    FileToOpen = COMMON_APP_PATH &
                        "\" + cmbStatManagerOnlineFiles.SelectedValue &
                        ".vdb3"

                    mStatMgrOnlineController.CurrentFile = cmbStatManagerOnlineFiles.SelectedValue
                    mStatMgrOnlineController.CurrentTeamName = cmbStatManagerOnlineFiles.SelectedItem.TeamName

                ElseIf openType = OpenTypes.NewFile Then
                    SaveFileDialog1.FileName = ""

                    SaveFileDialog1.ShowDialog()
                    ' A cancelled dialog leaves FileToOpen blank. The existence check then fails,
                    ' shows "File does not exist" and returns -1.
                    If SaveFileDialog1.FileName.Trim() <> "" Then
                        Try
                            NewDB(SaveFileDialog1.FileName)
                        Catch ex As Exception
                            MsgBox("Error! Could not create database file at " & SaveFileDialog1.FileName & ".  Please try to again.")
                            Return -1

                        End Try

                        FileToOpen = SaveFileDialog1.FileName

                    End If

                End If

            End If

            ' A file that fails to open, or throws, returns -1 and leaves the form open so the
            ' user can choose again.
            If My.Computer.FileSystem.FileExists(FileToOpen) Then
                Try
                    'We want to see if the team file opens.
                    If OpenTeamFile(FileToOpen) = False Then Return -1

                Catch ex As Exception
                    LogException(ex, "Exception in OpenTeamFile")
                    Return -1

                End Try

                ' The form closes only after OpenTeamFile returns True.
                Me.Close()
            Else
                MsgBox("Error!  File does not exist.", MsgBoxStyle.Critical)
                Return -1

            End If

        Catch ex As Exception
            LogException(ex, "Exception in OpenFile")
            Return -1

        Finally
            Me.Cursor = Cursors.Default

        End Try

        Return retVal

    End Function

    Private Sub btnOpenLastUsed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenLastUsed.Click
        OpenFile(OpenTypes.LastUsedFile, "")
    End Sub

    Private Sub btnOpenExisting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenExisting.Click
        ' The panel is docked to fill the form, covering the main buttons until KryptonButton5
        ' hides it.
        pnlOpenFile.Visible = True
        pnlOpenFile.Dock = DockStyle.Fill
    End Sub
    Private Sub btnCreateNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCreateNew.Click
        ' The wizard runs only when the new database was created and opened, which is a return of
        ' 0.
        If OpenFile(OpenTypes.NewFile, "") = 0 Then
            frmMain.ShowCreateNewFileWizard()

        End If

    End Sub
    Private Sub btnStatMgrOnline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStatMgrOnline.Click
        ' The panel covers the form until KryptonButton1 hides it.
        pnlStatManagerOnline.Visible = True
        pnlStatManagerOnline.Dock = DockStyle.Fill
    End Sub

    Private Sub lstExisting_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstExisting.DoubleClick
        OpenFile(OpenTypes.ExistingFile, "")
    End Sub

    Private Sub lstExisting_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstExisting.SelectedIndexChanged
    End Sub

    Private Sub KryptonButton2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles KryptonButton2.Click
        ' Opens the team selected in the online combo.
        OpenFile(OpenTypes.StatMgrOnline, "")
    End Sub

    Private Sub KryptonButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton5.Click
        pnlOpenFile.Visible = False
    End Sub

    Private Sub KryptonButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton1.Click
        pnlStatManagerOnline.Visible = False
    End Sub

    Private Sub KryptonLinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonLinkLabel1.LinkClicked
        frmMain.ShowSMOForm()
    End Sub
End Class
