' Lets a scorer record which fielders handled a batted ball by clicking numbered position buttons.
' Each click appends that position to a queue, shown as a hyphen-joined label such as "6-4-3".
' Play-type check buttons add a suffix to the label and, when OK is clicked, choose the action
' type, defaulting to a ground out. The label text, the queue and the type are then raised
' together in FieldRecorderComplete. StartRecording and Clear uncheck every button in the check
' set and empty the queue.
Imports StatManager.Scorebook

Public Class FieldingRecorder

    Public Event FieldRecorderComplete(ByVal fieldingString As String, ByVal fielderList As Queue(Of Integer), ByVal actionType As StatManagerScorebook.Driver.BatterActionType)

    ''' <summary>
    ''' Keeps click order and allows duplicates. The event hands out this same instance, so a later
    ''' clear also empties what a handler received.
    ''' </summary>
    Dim m_FielderList As Queue(Of Integer) = New Queue(Of Integer)


    Private Sub FieldingRecorder_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub FieldingRecorder_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Keeps the field panel square, sized to the height left above the label.
        pnlfield.Height = Me.Height - lblFieldValues.Height
        pnlfield.Width = pnlfield.Height
        Dim fieldWidth As Integer = pnlfield.Width()
        Dim fieldHeight As Integer = pnlfield.Height()

        ' Positions are fractions of the panel size, so the layout scales with it; a 400-pixel
        ' panel puts btn1 at (184, 248).
        btn1.Location = New Point(fieldWidth * 0.46, fieldHeight * 0.62)
        btn2.Location = New Point(fieldWidth * 0.46, fieldHeight * 0.815)
        btn3.Location = New Point(fieldWidth * 0.67, fieldHeight * 0.535)
        btn4.Location = New Point(fieldWidth * 0.5575, fieldHeight * 0.42)
        btn5.Location = New Point(fieldWidth * 0.2575, fieldHeight * 0.535)
        btn6.Location = New Point(fieldWidth * 0.345, fieldHeight * 0.42)
        btn7.Location = New Point(fieldWidth * 0.14, fieldHeight * 0.32)
        btn8.Location = New Point(fieldWidth * 0.46, fieldHeight * 0.165)
        btn9.Location = New Point(fieldWidth * 0.7425, fieldHeight * 0.32)
    End Sub

    Private Sub fielder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn9.Click, btn8.Click, btn7.Click, btn6.Click, btn5.Click, btn4.Click, btn3.Click, btn2.Click, btn1.Click
        ' The position number comes from the button caption, so a caption that is not an integer
        ' makes CInt throw.
        Dim fielderPos As Integer = CInt(CType(sender, ComponentFactory.Krypton.Toolkit.KryptonCheckButton).Text())

        m_FielderList.Enqueue(fielderPos)

        UpdateFielderText()
    End Sub

    Private Sub UpdateFielderText()
        Dim fieldingComponent As String = ""
        ' Only the first checked type in this order is shown. Fly out gets "F" with no space, so
        ' queue 8 shows "8F", while queue 6, 4, 3 with double play shows "6-4-3 DP".
        If btnFlyOut.Checked Then
            fieldingComponent = "F"
        ElseIf btnDoublePlay.Checked Then
            fieldingComponent = " DP"
        ElseIf btnTriplePlay.Checked Then
            fieldingComponent = " TP"
        ElseIf btnSAC.Checked Then
            fieldingComponent = " SAC"
        ElseIf btnSacFly.Checked Then
            fieldingComponent = " SF"
        End If

        Dim strDisplayFieled As String = ""

        ' ToArray lists entries in dequeue order without removing them.
        For Each num As Integer In m_FielderList.ToArray
            If strDisplayFieled = "" Then
                strDisplayFieled = num
            Else
                strDisplayFieled &= "-" & num
            End If
        Next
        lblFieldValues.Text = strDisplayFieled & fieldingComponent

   
    End Sub

    Private Sub btnFlyOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFlyOut.Click, btnSAC.Click, btnTriplePlay.Click, btnDoublePlay.Click, btnSacFly.Click

        UpdateFielderText()

    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click

        For Each btn As ComponentFactory.Krypton.Toolkit.KryptonCheckButton In KryptonCheckSet1.CheckButtons

            btn.Checked = False

        Next
        m_FielderList.Clear()

        UpdateFielderText()

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim atype As StatManagerScorebook.Driver.BatterActionType

        ' Uses the same precedence as UpdateFielderText, so the type agrees with the label suffix.
        If btnFlyOut.Checked Then
            atype = StatManagerScorebook.Driver.BatterActionType.FlyOut
        ElseIf btnDoublePlay.Checked Then
            atype = StatManagerScorebook.Driver.BatterActionType.DoublePlay
        ElseIf btnTriplePlay.Checked Then
            atype = StatManagerScorebook.Driver.BatterActionType.TriplePlay
        ElseIf btnSAC.Checked Then
            atype = StatManagerScorebook.Driver.BatterActionType.SacBunt
        ElseIf btnSacFly.Checked Then
            atype = StatManagerScorebook.Driver.BatterActionType.SacFly
        Else
            atype = StatManagerScorebook.Driver.BatterActionType.GroundOut
        End If

        RaiseEvent FieldRecorderComplete(lblFieldValues.Text, m_FielderList, atype)

    End Sub

    ''' <summary>
    ''' Call before each play; it does the same reset as the Clear button.
    ''' </summary>
    Public Sub StartRecording()

        For Each btn As ComponentFactory.Krypton.Toolkit.KryptonCheckButton In KryptonCheckSet1.CheckButtons

            btn.Checked = False

        Next
        m_FielderList.Clear()

        UpdateFielderText()

    End Sub
End Class
