''' <summary>
''' The hit placement chart. It draws its items over its BackgroundImage (a filled circle for a
''' ground ball, a ring for a fly ball, a cross for a line drive). After AddItemStart the next left
''' click places one item of that type at the click point (ViewandAddOneOnly first removes the
''' others) and raises ItemAdded; a right click removes the item under it. ViewOnly never adds or
''' removes. Items are held in the control's pixels and move with it when it is resized.
''' </summary>
Public Class HitPlacementControl
    Inherits UserControl

    Public Event ItemAdded()

    Public Enum HitPlacementDisplayType
        ViewOnly
        ViewandAdd
        ViewandAddOneOnly
    End Enum

    Private mItems As New Global.StatManager.HitPlacementItems
    Private mItemsSize As Size
    Private mAdding As Boolean
    Private mAddType As HitPlacementItem.HitPlacementType

    Public Sub New()
        SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or
                 ControlStyles.UserPaint Or ControlStyles.ResizeRedraw, True)
        mItemsSize = Size
    End Sub

    Public Property DisplayType As HitPlacementDisplayType = HitPlacementDisplayType.ViewandAdd

    ''' <summary>Never Nothing: setting Nothing empties the chart. Absolute items are shown scaled to the chart.</summary>
    <System.ComponentModel.Browsable(False), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>
    Public Property HitPlacementItems() As Global.StatManager.HitPlacementItems
        Get
            Return mItems
        End Get
        Set(ByVal value As Global.StatManager.HitPlacementItems)
            mItems = If(value, New Global.StatManager.HitPlacementItems)
            mItemsSize = Size
            Invalidate()
        End Set
    End Property

    ''' <summary>True between AddItemStart and the click that places the item (or AddItemCancel).</summary>
    Public ReadOnly Property IsAdding() As Boolean
        Get
            Return mAdding
        End Get
    End Property

    Public Sub ClearItems()
        HitPlacementItems = Nothing
    End Sub

    Public Sub AddItemStart(ByVal type As HitPlacementItem.HitPlacementType)
        If DisplayType = HitPlacementDisplayType.ViewOnly Then Exit Sub
        mAddType = type
        mAdding = True
        Cursor = Cursors.Cross
    End Sub

    Public Sub AddItemCancel()
        mAdding = False
        Cursor = Cursors.Default
    End Sub

    ''' <summary>What a left click at (x, y) does: places the pending item, if any, and raises ItemAdded.</summary>
    Public Sub AddItemAt(ByVal x As Integer, ByVal y As Integer)
        If Not mAdding Then Exit Sub
        If mItems.IsAbsolute Then
            mItems.SetValuesAbsoluteToActual(Size)
            mItemsSize = Size
        End If
        If DisplayType = HitPlacementDisplayType.ViewandAddOneOnly Then mItems.Items.Clear()
        Dim item As New HitPlacementItem
        item.X = x
        item.Y = y
        item.Type = mAddType
        mItems.Items.Add(item)
        AddItemCancel()
        Invalidate()
        RaiseEvent ItemAdded()
    End Sub

    Protected Overrides Sub OnMouseClick(ByVal e As MouseEventArgs)
        MyBase.OnMouseClick(e)
        If e.Button = MouseButtons.Left Then AddItemAt(e.X, e.Y)
        If e.Button = MouseButtons.Right Then RemoveItemAt(e.X, e.Y)
    End Sub

    ''' <summary>What a right click at (x, y) does: removes the item drawn there, if any (not in ViewOnly).</summary>
    Public Sub RemoveItemAt(ByVal x As Integer, ByVal y As Integer)
        If DisplayType = HitPlacementDisplayType.ViewOnly Then Exit Sub
        If mItems.IsAbsolute Then
            mItems.SetValuesAbsoluteToActual(Size)
            mItemsSize = Size
        End If
        mItems.Items.Remove(mItems.Items.FirstOrDefault(Function(i) Math.Abs(i.X - x) <= 5 AndAlso Math.Abs(i.Y - y) <= 5))
        Invalidate()
    End Sub

    Protected Overrides Sub OnResize(ByVal e As EventArgs)
        MyBase.OnResize(e)
        If Not mItems.IsAbsolute AndAlso mItems.Items.Count > 0 AndAlso mItemsSize.Width > 0 AndAlso mItemsSize.Height > 0 AndAlso mItemsSize <> Size Then
            mItems.SetValuesActualToAbsolute(mItemsSize)
            mItems.SetValuesAbsoluteToActual(Size)
        End If
        If Not mItems.IsAbsolute Then mItemsSize = Size
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        Dim g As Graphics = e.Graphics
        g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        If BackgroundImage Is Nothing Then DrawField(g)
        Dim fx As Double = 1, fy As Double = 1
        If mItems.IsAbsolute Then
            fx = Width / Global.StatManager.HitPlacementItems.AbsoluteSize.Width
            fy = Height / Global.StatManager.HitPlacementItems.AbsoluteSize.Height
        End If
        For Each item As HitPlacementItem In mItems.Items
            Dim x As Integer = CInt(item.X * fx), y As Integer = CInt(item.Y * fy)
            Dim r As New Rectangle(x - 4, y - 4, 9, 9)
            Select Case item.Type
                Case HitPlacementItem.HitPlacementType.FlyBall
                    Using p As New Pen(Color.Red, 2)
                        g.DrawEllipse(p, r)
                    End Using
                Case HitPlacementItem.HitPlacementType.LineDrive
                    Using p As New Pen(Color.DarkOrange, 2)
                        g.DrawLine(p, r.Left, r.Top, r.Right, r.Bottom)
                        g.DrawLine(p, r.Left, r.Bottom, r.Right, r.Top)
                    End Using
                Case Else
                    g.FillEllipse(Brushes.Blue, r)
                    g.DrawEllipse(Pens.White, r)
            End Select
        Next
    End Sub

    ''' <summary>A plain diamond and foul lines, when no background image is set.</summary>
    Private Sub DrawField(ByVal g As Graphics)
        Dim w As Single = Width, h As Single = Height
        Dim home As New PointF(w / 2, h * 0.9F)
        g.DrawLine(Pens.Gray, home, New PointF(w * 0.05F, h * 0.45F))
        g.DrawLine(Pens.Gray, home, New PointF(w * 0.95F, h * 0.45F))
        g.DrawPolygon(Pens.Gray, {home, New PointF(w * 0.68F, h * 0.72F), New PointF(w / 2, h * 0.54F), New PointF(w * 0.32F, h * 0.72F)})
    End Sub
End Class
