''' <summary>
''' Pairs an integer ID with a string value, both filled by the constructor.
''' </summary>
Public Class IDValue

    Public ID As Integer
    Public Value As String

    Public Sub New(ByVal mID As Integer, ByVal mVal As String)
        ID = mID
        Value = mVal
    End Sub

End Class
