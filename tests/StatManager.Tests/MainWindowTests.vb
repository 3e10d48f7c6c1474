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
End Class
