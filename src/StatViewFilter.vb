''' <summary>
''' Which stats StatViewCollection.GetStats reads and how it groups them. A new filter leaves no
''' stat out: every IDValues has AllValues set and the dates run from Date.MinValue to Date.MaxValue.
''' An IDValues with AllValues False keeps only the IDs in its IDList. ShowNulls adds a zero row for
''' each player, game, opponent, location or season of the grouping that has no stats.
''' </summary>
Public Class StatViewFilter

    ''' <summary>ShowAll gives one row per Stats row (one player in one game).</summary>
    Public Enum StatViewFilterGroupBy
        Player
        Game
        Opponent
        Location
        Season
        ShowAll
    End Enum

    Public BeginDate As Date = Date.MinValue
    Public EndDate As Date = Date.MaxValue
    Public GameID As New IDValues With {.AllValues = True}
    Public LocationID As New IDValues With {.AllValues = True}
    Public OpponentID As New IDValues With {.AllValues = True}
    Public PlayerID As New IDValues With {.AllValues = True}
    Public SeasonID As New IDValues With {.AllValues = True}
    Public GroupBy As StatViewFilterGroupBy = StatViewFilterGroupBy.Player
    Public ShowNulls As Boolean

    ''' <summary>The heading of the grouping, as the name column and the filter's list show it.</summary>
    Public Shared Function GroupByString(ByVal groupBy As StatViewFilterGroupBy) As String
        Return New String() {"Player", "Game", "Opponent", "Location", "Season", "Player / Game"}(groupBy)
    End Function

    Public Function GetStatViewFilterGroupByString() As String
        Return GroupByString(GroupBy)
    End Function

    ''' <summary>True when the id passes ids: all values, or one of its IDList.</summary>
    Friend Shared Function Passes(ByVal ids As IDValues, ByVal id As Integer) As Boolean
        Return ids.AllValues OrElse ids.IDList.Exists(Function(v) v.ID = id)
    End Function
End Class
