' Declares empty Team and Player classes with no members.
Namespace ScorebookImport.Import
    Public Class Team

    End Class

    Public Class Player

    End Class
End Namespace
