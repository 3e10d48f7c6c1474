''' <summary>
''' Plain data holder with four public Integer fields and no methods; each field is zero until a
''' caller assigns it.
''' </summary>
Public Class ScorebookGameInning
    Public ID As Integer
    Public GameID As Integer
    Public Inning As Integer
    Public Top As Integer
End Class
