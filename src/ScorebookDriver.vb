' Declares an empty public class; its only other setup is importing Microsoft.VisualBasic under
' the alias VB, plus System.Math and FileIO.
Imports VB = Microsoft.VisualBasic
Imports System.Math
Imports Microsoft.VisualBasic.FileIO
Public Class ScorebookDriver
End Class
