Namespace Scorebook.StatManagerScorebook
''' <summary>
''' Sorts lineup entries by each entry's batting Order value, highest first. GameLineupData stacks
''' each item it adds above the earlier ones, so the lineup shows 1 at the top.
''' </summary>
Public Class LineupPlayerComparerByBattingOrder
    Implements IComparer(Of LineupPlayer)
    Public Function Compare(x As LineupPlayer, y As LineupPlayer) As Integer Implements IComparer(Of LineupPlayer).Compare
        'reverse comparison
        Return y.Order.CompareTo(x.Order)
    End Function
End Class
End Namespace
