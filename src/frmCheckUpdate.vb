Imports System.Threading

Public Class frmCheckUpdate
    ''' <summary>
    ''' Filled by the load handler with the result of the update check; its Version string is shown
    ''' and compared with the running version.
    ''' </summary>
    Dim updateInfo As UpdateChecker.UpdateInformation
    Private WithEvents myUpdateChecker As UpdateChecker
    ''' <summary>
    ''' Runs the download in the background; the closing handler and the timer both inspect it.
    ''' </summary>
    Private t As System.Threading.Thread
    Private Sub lblCurrentVersion_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles lblCurrentVersion.Paint

    End Sub

    Private Sub KryptonPanel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles KryptonPanel1.Paint

    End Sub

    ''' <summary>
    ''' Aborts a download still running when the form closes, so it does not carry on after the form
    ''' is gone.
    ''' </summary>
    Private Sub frmCheckUpdate_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If t IsNot Nothing Then
            If t.IsAlive() Then
                t.Abort()
            End If
        End If
    End Sub

    Private Sub frmCheckUpdate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Keeps the shared checker so the download and the progress polling use the same object.
        myUpdateChecker = mUpdateChecker
        Try
            updateInfo = myUpdateChecker.CheckForUpdate("http://www.scorebook.example/updates/update.xml")
            lblCurrentVersion.Text = String.Format("{0}", My.Application.Info.Version.ToString)
            lblAvailableVersion.Text = updateInfo.Version
            If updateInfo.Version.Trim <> My.Application.Info.Version.ToString.Trim Then
                btnDownload.Visible = True
            Else
                lblCurrent.Visible = True
            End If

        Catch ex As Exception
            MsgBox("An error occured while attempting to check for updates.  Please visit http://www.scorebook.example to get the latest version", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub btnDownload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDownload.Click
        pnlProgress.Visible = True
        btnDownload.Visible = False
        ' Resets progress first so the timer cannot see a 100 left from an earlier download and
        ' prompt at once.
        myUpdateChecker.PctDone = 0
        t = New Thread(AddressOf myUpdateChecker.GetUpdate)
        ' The timer starts before the thread, so polling is running from the start of the
        ' download.
        Timer1.Start()
        t.Start()

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Progress is read from the checker on the UI thread, so the download thread never touches
        ' the bar.
        ProgressBar1.Value = myUpdateChecker.PctDone
        ' Polling stops before the prompt so the question is asked only once.
        If myUpdateChecker.PctDone >= 100 Then
            Timer1.Stop()
            Dim response As MsgBoxResult = MsgBox("Would you like to close Stat Manager and install the update?", MsgBoxStyle.YesNo)
            If response = MsgBoxResult.Yes Then
                myUpdateChecker.StartInstall()
                Try
                    Application.Exit()
                Catch ex As Exception

                End Try


            End If

        ElseIf Not t.IsAlive AndAlso myUpdateChecker.PctDone < 100 Then
            ' The download failed or ended early.
            Timer1.Stop()
            MsgBox("An error occured while attempting to check for updates.  Please visit http://www.scorebook.example to get the latest version", MsgBoxStyle.Critical)
        End If
    End Sub
End Class
