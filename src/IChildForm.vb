' Contract a child form fulfils: display name, tool strip, manager link and settings for opening
' multiple instances.
Imports System.Windows.Forms

Public Interface IChildForm

    ReadOnly Property DisplayName() As String
    ReadOnly Property AllowMultiple() As Boolean
    Property ChildFormManager() As ChildFormManager
    ReadOnly Property ToolStrip() As ToolStrip
    ReadOnly Property MultipleFormName() As String
End Interface
