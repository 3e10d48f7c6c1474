''' <summary>
''' Attribute for classes and structures that stores a display name and a class name, both set by
''' its constructor.
''' </summary>
<AttributeUsage(AttributeTargets.Class Or AttributeTargets.Struct)> Public Class ExportClass
    Inherits Attribute
    Public DisplayName As String = ""
    Public PropertyName As String = ""
    Public Sub New(ByVal classDisplayName As String, ByVal classClassName As String)
        DisplayName = classDisplayName
        PropertyName = classClassName
    End Sub
End Class
