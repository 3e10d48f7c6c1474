''' <summary>
''' Attribute for structures and properties that carries a display name, a format string and a
''' property name; building it through the constructor always sets Export to True, though the field
''' itself defaults to False.
''' </summary>
<AttributeUsage(AttributeTargets.Struct Or AttributeTargets.Property)> Public Class Exportable
    Inherits Attribute
    Public Export As Boolean = False
    Public DisplayName As String = ""
    Public Format As String = ""
    Public PropertyName As String = ""
    Public Sub New(ByVal propertyDisplayName As String, ByVal propertyFormat As String, ByVal propertyPropertyName As String)
        Export = True
        DisplayName = propertyDisplayName
        Format = propertyFormat
        PropertyName = propertyPropertyName
    End Sub
End Class
