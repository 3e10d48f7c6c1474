''' <summary>
''' A value type: changing a copy leaves the stored item unchanged, so a changed copy must be
''' stored back in its list.
''' </summary>
Public Structure ExportDataItem
    Public DisplayName As String
    Public Format As String
    Public PropertyName As String
    Public Export As Boolean
End Structure
