Namespace Scorebook.StatManagerScorebook
''' <summary>
''' Sorts lineup entries by each entry's batting Order value.
''' </summary>
Public Class LineupPlayerComparerByBattingOrder
    Implements IComparer(Of LineupPlayer)
    Public Function Compare(x As LineupPlayer, y As LineupPlayer) As Integer Implements IComparer(Of LineupPlayer).Compare
        'reverse comparison
        Return x.Order > y.Order
    End Function
End Class
End Namespace
