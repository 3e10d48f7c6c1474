''' <summary>
''' The hit placements of one chart. HitPlacementDataString holds "X,Y,Type" per item, the items
''' joined by ";". The coordinates are either actual (pixels of the chart at its size) or absolute
''' (scaled to AbsoluteSize, as they are stored): New() starts actual and New(data) absolute, and
''' each SetValues call converts only from the other state, so calling it twice changes nothing.
''' </summary>
Public Class HitPlacementItems
    Public Shared ReadOnly AbsoluteSize As New Size(1000, 1000)
    Public Items As New List(Of HitPlacementItem)
    Private mIsAbsolute As Boolean

    Public Sub New()
    End Sub

    ''' <summary>Reads a HitPlacementDataString; parts that are not three numbers are skipped.</summary>
    Public Sub New(ByVal data As String)
        mIsAbsolute = True
        For Each part As String In If(data, "").Split(";"c)
            Dim f() As String = part.Split(","c)
            Dim x, y, t As Integer
            If f.Length = 3 AndAlso Integer.TryParse(f(0), x) AndAlso Integer.TryParse(f(1), y) AndAlso Integer.TryParse(f(2), t) Then
                Dim item As New HitPlacementItem
                item.X = x
                item.Y = y
                item.Type = CType(t, HitPlacementItem.HitPlacementType)
                Items.Add(item)
            End If
        Next
    End Sub

    Public ReadOnly Property IsAbsolute() As Boolean
        Get
            Return mIsAbsolute
        End Get
    End Property

    Public ReadOnly Property HitPlacementDataString() As String
        Get
            Return String.Join(";", Items.Select(Function(i) i.X & "," & i.Y & "," & CInt(i.Type)))
        End Get
    End Property

    ''' <summary>From the chart's size sz to AbsoluteSize; nothing when already absolute or sz is empty.</summary>
    Public Sub SetValuesActualToAbsolute(ByVal sz As Size)
        If mIsAbsolute OrElse sz.Width <= 0 OrElse sz.Height <= 0 Then Exit Sub
        Scale(AbsoluteSize.Width / sz.Width, AbsoluteSize.Height / sz.Height)
        mIsAbsolute = True
    End Sub

    ''' <summary>From AbsoluteSize to the chart's size sz; nothing when already actual or sz is empty.</summary>
    Public Sub SetValuesAbsoluteToActual(ByVal sz As Size)
        If Not mIsAbsolute OrElse sz.Width <= 0 OrElse sz.Height <= 0 Then Exit Sub
        Scale(sz.Width / AbsoluteSize.Width, sz.Height / AbsoluteSize.Height)
        mIsAbsolute = False
    End Sub

    Private Sub Scale(ByVal fx As Double, ByVal fy As Double)
        For Each item As HitPlacementItem In Items
            item.X = CInt(Math.Round(item.X * fx))
            item.Y = CInt(Math.Round(item.Y * fy))
        Next
    End Sub
End Class
