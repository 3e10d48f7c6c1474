' Declares an empty public class, importing Microsoft.VisualBasic under the alias VB along with
' System.Math and FileIO.
Imports VB = Microsoft.VisualBasic
Imports System.Math
Imports Microsoft.VisualBasic.FileIO
Public Class ScorebookGameInningDetail

End Class
