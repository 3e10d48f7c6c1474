' Shows one lineup entry as a clickable row: SetData stores the player and fills three labels, and
' clicking the row or any label raises LineupDataItemChosen with that player.
Imports ComponentFactory.Krypton.Toolkit
Imports StatManager.Scorebook.StatManagerScorebook

Public Class LineupDataItem


    Public Event LineupDataItemChosen(p As Player)

    Private mPlayer As Player


    ''' <summary>
    ''' Before SetData runs, the event carries Nothing.
    ''' </summary>
    Private Sub LineupDataItem_Click(sender As System.Object, e As System.EventArgs) Handles Me.Click, lblOrder.Click, lblPlayerName.Click, lblLine2.Click
        RaiseEvent LineupDataItemChosen(mPlayer)
    End Sub

    Private Sub LineupDataItem_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

    End Sub

    Public Sub SetData(p As LineupPlayer)
        mPlayer = p.Player
        lblOrder.Text = p.Order
        lblPlayerName.Text = mPlayer.PlayerName
        ' Number 7 gives "#7     " plus the position text; an empty number gives the position text
        ' alone.
        lblLine2.Text = IIf(String.IsNullOrEmpty(mPlayer.Number), "", "#" & mPlayer.Number & "     ") & Driver.HelperPositionNumberToString(mPlayer.CurrentPosition)
    End Sub

    Private Sub LineupDataItem_Resize(sender As System.Object, e As System.EventArgs) Handles Me.Resize

    End Sub

    Private Sub lblPlayerName_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles lblPlayerName.Paint

    End Sub
End Class
