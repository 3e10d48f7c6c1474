Namespace My

    Partial Friend Class MyApplication

        ''' <summary>
        ''' Opens the display before the single-instance start; under Mono a start without it
        ''' can fail with "Could not open display".
        ''' </summary>
        Shared Sub New()
            Dim underlined As Boolean = System.Windows.Forms.SystemInformation.MenuAccessKeysUnderlined
        End Sub

        ''' <summary>
        ''' Ends the online controller's upload thread, also when the program is ended by
        ''' Application.Exit rather than by closing the main window.
        ''' </summary>
        Private Sub MyApplication_Shutdown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shutdown
            If mStatMgrOnlineController IsNot Nothing Then mStatMgrOnlineController.Dispose()
        End Sub
    End Class

End Namespace
