''' <summary>
''' The reports the Reports menus offer, found by the .rdlc file name each menu item carries in its
''' Tag. Each names the StatViewFilter grouping its data is read with, and offers the player, game,
''' opponent, season, location and date filter choices but not the grouping or sort.
''' </summary>
Public Class Reports
    Inherits List(Of Report)

    Public Sub New()
        AddReport("Quick Stats", "QuickStats.rdlc", ReportDataType.AllStat, StatViewFilter.StatViewFilterGroupBy.Player, True)
        AddReport("Batting Stats", "BattingStats.rdlc", ReportDataType.BattingStat, StatViewFilter.StatViewFilterGroupBy.Player, True)
        AddReport("Pitching Stats", "PitchingStats.rdlc", ReportDataType.PitchingStat, StatViewFilter.StatViewFilterGroupBy.Player, True)
        AddReport("Fielding Stats", "FieldingStats.rdlc", ReportDataType.FieldingStat, StatViewFilter.StatViewFilterGroupBy.Player, True)
        AddReport("Player Stats Sheet", "StatSheet.rdlc", ReportDataType.AllStat, StatViewFilter.StatViewFilterGroupBy.ShowAll, False)
    End Sub

    Private Sub AddReport(ByVal name As String, ByVal fileName As String, ByVal dataType As ReportDataType, ByVal groupBy As StatViewFilter.StatViewFilterGroupBy, ByVal totalRow As Boolean)
        Add(New Report With {.ReportName = name, .ShortName = name, .ReportFileName = fileName, .DataType = dataType, .GroupBy = groupBy, .ShowTotalRow = totalRow,
            .FilterOptionsToShow = Report.FILTER_OPTIONS_PLAYER Or Report.FILTER_OPTIONS_GAME Or Report.FILTER_OPTIONS_OPPONENT Or Report.FILTER_OPTIONS_SEASON Or Report.FILTER_OPTIONS_LOCATION Or Report.FILTER_OPTIONS_DATE})
    End Sub

    ''' <summary>The report of that file name, or Nothing.</summary>
    Public Function GetReportByFileName(ByVal fileName As String) As Report
        Return Find(Function(r) String.Equals(r.ReportFileName, fileName, StringComparison.OrdinalIgnoreCase))
    End Function
End Class
