' Declares an empty Game class in the import namespace, separate from the scorebook model.
Namespace ScorebookImport.Import
Public Class Game
End Class
End Namespace
