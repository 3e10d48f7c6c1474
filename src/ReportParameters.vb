''' <summary>
''' Wraps a list of report parameters that starts empty, and the setter can replace the whole list.
''' </summary>
Public Class ReportParameters
    Private mItems As New List(Of ReportParameter)

    Public Property Items() As List(Of ReportParameter)
        Get
            Return mItems
        End Get
        Set(ByVal value As List(Of ReportParameter))
            mItems = value
        End Set
    End Property

End Class
