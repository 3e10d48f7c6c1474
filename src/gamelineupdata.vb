' Rebuilds a stack of LineupDataItem rows from a lineup list and re-raises any row's choice as
' PlayerChosen; rows keep the list's order.
Imports StatManager.Scorebook.StatManagerScorebook

Public Class GameLineupData

    Public Event PlayerChosen(p As Player)

    Private Sub GameLineupData_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub HandleLineupDataItemChosen(p As Player)
        RaiseEvent PlayerChosen(p)
    End Sub

    Public Sub SetData(lineup As List(Of LineupPlayer))
        ' Layout is suspended so the rows are arranged once, at ResumeLayout.
        Me.SuspendLayout()
        ' Iterates a snapshot because disposing a child removes it from Controls while looping.
        For Each c As Control In Me.Controls.OfType(Of Control)().ToArray()
            c.Dispose()
        Next
        Me.Controls.Clear()
        Dim di As LineupDataItem
        For Each lp As LineupPlayer In lineup
            di = New LineupDataItem
            di.SetData(lp)
            Me.Controls.Add(di)
            AddHandler di.LineupDataItemChosen, AddressOf HandleLineupDataItemChosen
            di.Dock = DockStyle.Top
        Next

        Me.ResumeLayout()

    End Sub

End Class
