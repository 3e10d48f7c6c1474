Namespace ScorebookImport.Transformation


End Namespace
