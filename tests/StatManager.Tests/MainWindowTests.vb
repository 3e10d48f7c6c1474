''' <summary>
''' Checks the main program's windows with no team file open. The main window is tested as an MDI
''' container that shows the file chooser while it opens (a timer closes it), lists File, Stats and
''' Online first, and keeps Stats disabled. frmWaiting is tested as running the work it is given
''' while its progress bar moves, then disposing itself.
''' </summary>
Public Class MainWindowTests

    <Fact>
    Public Sub MainWindowOpensWithItsMenuAndTheFileChooser()
        Dim chooserSeen As Boolean = False
        DBConnection = Nothing
        Using closer As New Timer() With {.Interval = 200}
            AddHandler closer.Tick, Sub()
                                        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                                            If TypeOf f Is frmChooseFile2 Then
                                                chooserSeen = True
                                                f.Close()
                                            End If
                                        Next
                                    End Sub
            closer.Start()
            Dim frm As New frmMain()
            frm.Show()
            Application.DoEvents()
            Assert.True(chooserSeen)
            Assert.True(frm.IsMdiContainer)
            Assert.Equal(New String() {"&File", "&Stats", "&Online"}, frm.MainMenuStrip.Items.Cast(Of ToolStripItem)().Take(3).Select(Function(i) i.Text).ToArray())
            Assert.False(frm.mnuStats.Enabled)
            frm.Close()
        End Using
    End Sub

    <Fact>
    Public Sub WaitingFormShowsProgressWhileTheWorkRunsAndClosesAfterIt()
        Dim seen As Integer = -1
        ' The check of seen follows the constructor directly, so the work has run by the time it
        ' returns. After one second of work, the bar reads between 40 and 100.
        Dim f As New frmWaiting(Sub()
                                    Threading.Thread.Sleep(1000)
                                    seen = Application.OpenForms.OfType(Of frmWaiting)().Single().pbProgressBar.Value
                                End Sub, "Waiting", "Working")
        Assert.InRange(seen, 40, 100)
        Dim until As Date = Now.AddSeconds(10)
        ' Messages are pumped for up to ten seconds so the form can close and dispose itself after
        ' the work ends.
        While Not f.IsDisposed AndAlso Now < until
            Application.DoEvents()
        End While
        Assert.True(f.IsDisposed)
    End Sub
End Class
