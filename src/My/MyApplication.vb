Namespace My

    Partial Friend Class MyApplication

        ''' <summary>
        ''' Opens the display before the single-instance start; under Mono a start without it
        ''' can fail with "Could not open display".
        ''' </summary>
        Shared Sub New()
            Dim underlined As Boolean = System.Windows.Forms.SystemInformation.MenuAccessKeysUnderlined
        End Sub
    End Class

End Namespace
