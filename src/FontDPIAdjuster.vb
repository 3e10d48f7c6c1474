''' <summary>
''' Keeps an enabled flag, True by default, that Enable and the Enabled property both write to;
''' AdjustFont goes into its branch only when that flag and a private needs-adjustment flag are both
''' True.
''' </summary>
Public Class FontDPIAdjuster
    Private mFontNeedsAdjusted As Boolean
    Private mEnabled As Boolean = True
    Public Sub Enable(ByVal enabled As Boolean)
        mEnabled = enabled
    End Sub

    Public Sub Disable()
    End Sub

    Public Property Enabled() As Boolean
        Get
            Return mEnabled
        End Get
        Set(ByVal value As Boolean)
            mEnabled = value
        End Set
    End Property
    Private mAdjustmentValue As Single = 1.0F

    Sub AdjustFont(ByVal c As Control.ControlCollection)
        If mFontNeedsAdjusted AndAlso mEnabled Then
        End If
    End Sub
End Class
