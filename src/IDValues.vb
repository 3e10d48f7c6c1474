''' <summary>
''' Holds a list of ID-value pairs, which starts empty, plus an AllValues flag.
''' </summary>
Public Class IDValues

    Public AllValues As Boolean
    Public IDList As New List(Of IDValue)

End Class
