Imports Microsoft.Reporting.WinForms
Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Drawing2D
Partial Public Class frmQuickStats
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' FormClosed is raised only after a close can no longer be cancelled, so the form is taken off
    ''' the list only when it is really going away. The signature matches FormClosedEventHandler,
    ''' and there is no Handles clause, so this runs only when it is attached with AddHandler.
    ''' </summary>
    Private Sub frmQuickStats_FormClosed(sender As Object, e As FormClosedEventArgs)
        ' Passing Me lets the manager find this exact instance. The list is meant to hold only
        ' windows that are still open, so this call is what takes a closed quick statistics screen
        ' off it.
        mChildFormManager.RemoveFormFromList(Me)
    End Sub

End Class
