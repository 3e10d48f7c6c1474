Imports StatManager.Scorebook.StatManagerScorebook

''' <summary>
''' Panel of paired safe/out buttons for each base: StartAction picks which pairs to show and draws
''' the runner's path, and a click reports the chosen outcome through BaseActionComplete.
''' </summary>
Public Class BaseActionTracker

    Public Enum ActionLocation
        Action_First
        Action_Second
        Action_Third
        Action_Home
    End Enum

    Public Enum ActionResult
        ActionResult_Out
        ActionResult_Safe
    End Enum

    ''' <summary>
    ''' Set from the arguments of the latest StartAction call.
    ''' </summary>
    Dim originalAction As ActionLocation
    Dim originalPlayerName As String


    ''' <summary>
    ''' Raised once per button click, carrying the RunnerActionType that the clicked button stands
    ''' for.
    ''' </summary>
    Public Event BaseActionComplete(ByVal ba As Driver.RunnerActionType)

    Private Sub BaseActionTracker_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Lays the pairs out as a diamond: first on the right edge, second near the top, third on the
    ''' left edge at first's height, home below second. Each Out button sits directly right of its
    ''' Safe button, so with Width 400 and 50-wide buttons, btnFirstSafe.Left is 300 and btnFirstOut
    ''' ends at 400.
    ''' </summary>
    Private Sub BaseActionTracker_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Two button widths in from the right edge leaves room for both first-base buttons.
        btnFirstSafe.Left = Me.Width - btnFirstSafe.Width * 2
        btnFirstSafe.Top = Me.Height / 2 - btnFirstSafe.Height / 2
        btnFirstOut.Left = btnFirstSafe.Left + btnFirstSafe.Width
        btnFirstOut.Top = btnFirstSafe.Top

        ' Subtracting one width centres the pair on the midline, since Out follows Safe.
        btnSecondSafe.Left = Me.Width / 2 - btnSecondSafe.Width
        btnSecondSafe.Top = Me.Height * 0.11
        btnSecondOut.Left = btnSecondSafe.Left + btnSecondSafe.Width
        btnSecondOut.Top = btnSecondSafe.Top

        btnThirdSafe.Left = 0
        btnThirdSafe.Top = btnFirstSafe.Top

        btnThirdOut.Left = btnThirdSafe.Left + btnThirdSafe.Width
        btnThirdOut.Top = btnThirdSafe.Top

        btnHomeSafe.Left = btnSecondSafe.Left
        btnHomeSafe.Top = Me.Height * 0.75

        btnHomeOut.Left = btnHomeSafe.Left + btnHomeSafe.Width
        btnHomeOut.Top = btnHomeSafe.Top
    End Sub

    ''' <summary>
    ''' Must be called before the user picks an outcome, because every button starts hidden here and
    ''' only the bases the runner can still reach are shown again.
    ''' </summary>
    Public Sub StartAction(ByVal playerLocation As ActionLocation, ByVal playerName As String)
        originalAction = playerLocation
        originalPlayerName = playerName
        btnFirstSafe.Visible = False
        btnFirstOut.Visible = False
        btnSecondSafe.Visible = False
        btnSecondOut.Visible = False
        btnThirdSafe.Visible = False
        btnThirdOut.Visible = False
        btnHomeOut.Visible = False
        btnHomeSafe.Visible = False
        ' Positions scale with the current size; at 400x300 these give home (335,155), second
        ' (200,56), third (62,155) and begin (200,176).
        Dim homePoint As New Point(Width * 0.8377, Height * 0.51639)
        Dim secondPoint As New Point(Width / 2, Height * 0.186885)
        Dim thirdPoint As New Point(Width * 0.154, Height * 0.51639)
        Dim beginPoint As New Point(Width / 2, Height * 0.587377)
        Dim actionPen As New Pen(Color.Red, 5)
        ' Draws straight onto the control's surface, so the path is not part of the control's own
        ' painting and can be lost when it repaints.
        Dim g As Graphics = CreateGraphics()
        Select Case playerLocation
            ' From first, all four pairs are offered, and one segment is drawn from beginPoint to
            ' homePoint.
            Case ActionLocation.Action_First
                btnFirstSafe.Visible = True
                btnFirstOut.Visible = True
                btnSecondSafe.Visible = True
                btnSecondOut.Visible = True
                btnThirdSafe.Visible = True
                btnThirdOut.Visible = True
                btnHomeOut.Visible = True
                btnHomeSafe.Visible = True
                g.DrawLine(actionPen, beginPoint, homePoint)
            ' Home offers every pair like first, but draws no path.
            Case ActionLocation.Action_Home
                btnFirstSafe.Visible = True
                btnFirstOut.Visible = True
                btnSecondSafe.Visible = True
                btnSecondOut.Visible = True
                btnThirdSafe.Visible = True
                btnThirdOut.Visible = True
                btnHomeOut.Visible = True
                btnHomeSafe.Visible = True
            ' From second, first-base buttons stay hidden and the path adds a segment up to
            ' secondPoint.
            Case ActionLocation.Action_Second
                btnSecondSafe.Visible = True
                btnSecondOut.Visible = True
                btnThirdSafe.Visible = True
                btnThirdOut.Visible = True
                btnHomeOut.Visible = True
                btnHomeSafe.Visible = True
                g.DrawLine(actionPen, beginPoint, homePoint)
                g.DrawLine(actionPen, homePoint, secondPoint)
            ' From third, only third and home remain, and the path runs through all three segments
            ' to thirdPoint.
            Case ActionLocation.Action_Third
                btnThirdSafe.Visible = True
                btnThirdOut.Visible = True
                btnHomeOut.Visible = True
                btnHomeSafe.Visible = True
                g.DrawLine(actionPen, beginPoint, homePoint)
                g.DrawLine(actionPen, homePoint, secondPoint)
                g.DrawLine(actionPen, secondPoint, thirdPoint)
        End Select
        ' The Graphics and Pen are created on each call, so both are released here.
        g.Dispose()
        actionPen.Dispose()
    End Sub

    Private Sub btnFirstOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFirstOut.Click
        RaiseCompleteEvent(Driver.RunnerActionType.OutAtFirst)
    End Sub

    ''' <summary>
    ''' Every button handler goes through this method, so the event is raised from one place.
    ''' </summary>
    Private Sub RaiseCompleteEvent(ByVal ba As Driver.RunnerActionType)
        RaiseEvent BaseActionComplete(ba)
    End Sub

    Private Sub btnFirstSafe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFirstSafe.Click
        RaiseCompleteEvent(Driver.RunnerActionType.AdvancedToFirst)
    End Sub

    Private Sub btnSecondOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSecondOut.Click
        RaiseCompleteEvent(Driver.RunnerActionType.OutAtSecond)
    End Sub

    Private Sub btnSecondSafe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSecondSafe.Click
        RaiseCompleteEvent(Driver.RunnerActionType.AdvancedToSecond)
    End Sub

    Private Sub btnThirdOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnThirdOut.Click
        RaiseCompleteEvent(Driver.RunnerActionType.OutAtThird)
    End Sub

    Private Sub btnThirdSafe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnThirdSafe.Click
        RaiseCompleteEvent(Driver.RunnerActionType.AdvancedToThird)
    End Sub

    Private Sub btnHomeOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHomeOut.Click
        RaiseCompleteEvent(Driver.RunnerActionType.OutAtHome)
    End Sub

    ''' <summary>
    ''' Home safe reports AdvancedHome rather than an AdvancedTo value, matching the other handlers'
    ''' one-to-one mapping.
    ''' </summary>
    Private Sub btnHomeSafe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHomeSafe.Click
        RaiseCompleteEvent(Driver.RunnerActionType.AdvancedHome)
    End Sub


End Class
