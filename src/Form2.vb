''' <summary>
''' Class that subscribes to KryptonContextMenu1's Opening event through a Handles clause.
''' </summary>
Public Class Form2

    Private Sub KryptonContextMenu1_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles KryptonContextMenu1.Opening

    End Sub
End Class
