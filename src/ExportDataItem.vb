''' <summary>
''' A value type: changing a copy leaves the stored item unchanged.
''' </summary>
Public Structure ExportDataItem
    Public DisplayName As String
    Public Format As String
    Public PropertyName As String
    Public Export As Boolean
End Structure
