''' <summary>
''' The main window: an MDI parent whose menu opens each screen through the ChildFormManager. The
''' file chooser opens with it.
''' </summary>
Public Class frmMain

    ''' <summary>
    ''' The manager is built with this form as its owner and tracks the screens it opens, so CloseDB
    ''' can close them all at once.
    ''' </summary>
    Private mChildFormManager As New ChildFormManager(Me)

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Me.Icon = ICON_ICON
        ' The controller is created only when none exists yet, so an existing one is kept rather
        ' than replaced.
        If mStatMgrOnlineController Is Nothing Then
            mStatMgrOnlineController = New StatManager.StatManagerOnline.StatMgrOnlineController()
        End If
        ' Runs before any file is chosen, so the file-dependent menus start in whichever state
        ' DBConnection gives.
        EnableControls()
    End Sub

    Private Sub frmMain_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        ' Run on Shown rather than Load so the modal chooser opens with the main window already
        ' displayed as its owner.
        ShowChooseFile()
    End Sub

    Private Sub frmMain_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        If mStatMgrOnlineController IsNot Nothing Then mStatMgrOnlineController.Dispose()
    End Sub

    Public Sub ShowChooseFile()
        ' The dialog is disposed when it closes and its result is not read here.
        Using frm As New frmChooseFile2()
            frm.ShowDialog(Me)
        End Using
    End Sub

    ''' <summary>
    ''' Enables the screens that work on a team file once one is open.
    ''' </summary>
    Public Sub EnableControls()
        ' A non-Nothing DBConnection is the only test for an open file; CloseDB sets it back to
        ' Nothing.
        Dim fileOpen As Boolean = DBConnection IsNot Nothing
        mnuClose.Enabled = fileOpen
        mnuStats.Enabled = fileOpen
        mnuScorebook.Enabled = fileOpen
        If fileOpen Then
            Me.Text = APP_NAME & " - " & CStr(TeamVariables("TeamName"))
        Else
            Me.Text = APP_NAME
        End If
    End Sub

    Public Sub CloseDB()
        ' Child screens are closed first, while the connection they may use is still open.
        mChildFormManager.CloseAll()
        If DBConnection IsNot Nothing Then
            DBConnection.Close()
            ' Clearing the reference makes EnableControls disable the file menus and drop the team
            ' name from the title.
            DBConnection = Nothing
        End If
        EnableControls()
    End Sub

    Public Sub ShowSMOForm()
        mChildFormManager.AddChildForm(New frmStatManagerOnline())
    End Sub

    Public Sub ShowCreateNewFileWizard()
        Using frm As New frmNewFileWizard()
            frm.ShowDialog(Me)
        End Using
    End Sub

    Private Sub mnuOpen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuOpen.Click
        ' The current file and its screens are closed before the chooser opens, so no screen is
        ' left on the old file.
        CloseDB()
        ShowChooseFile()
    End Sub

    Private Sub mnuClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuClose.Click
        CloseDB()
    End Sub

    Private Sub mnuExit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuExit.Click
        Me.Close()
    End Sub

    Private Sub mnuGameStats_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuGameStats.Click
        ' Each click passes a fresh form instance to the manager, which adds it as a child screen.
        mChildFormManager.AddChildForm(New frmGameStats())
    End Sub

    Private Sub mnuCustomFields_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCustomFields.Click
        mChildFormManager.AddChildForm(New frmCustomFields())
    End Sub

    Private Sub mnuQuickStats_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuQuickStats.Click
        mChildFormManager.AddChildForm(New frmQuickStats())
    End Sub

    Private Sub mnuTeamStats_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTeamStats.Click
        mChildFormManager.AddChildForm(New frmTeamStats())
    End Sub

    Private Sub mnuExport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuExport.Click
        mChildFormManager.AddChildForm(New frmExport())
    End Sub

    Private Sub mnuLiveScorebook_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuLiveScorebook.Click
        mChildFormManager.AddChildForm(New frmScorebookImport())
    End Sub

    Private Sub mnuStatManagerOnline_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuStatManagerOnline.Click
        ShowSMOForm()
    End Sub

    Private Sub mnuCheckUpdate_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCheckUpdate.Click
        ' Shown modeless: the install offer ends the program with Application.Exit, which under
        ' Mono ends only the innermost message loop.
        Dim frm As New frmCheckUpdate()
        frm.Show(Me)
    End Sub
End Class
