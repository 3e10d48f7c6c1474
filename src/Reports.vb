''' <summary>
''' The reports the Reports menus offer, found by the .rdlc file name each menu item carries in its
''' Tag. Each names the StatViewFilter grouping its data is read with.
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
        Add(New Report With {.ReportName = name, .ShortName = name, .ReportFileName = fileName, .DataType = dataType, .GroupBy = groupBy, .ShowTotalRow = totalRow})
    End Sub

    ''' <summary>The report of that file name, or Nothing.</summary>
    Public Function GetReportByFileName(ByVal fileName As String) As Report
        Return Find(Function(r) String.Equals(r.ReportFileName, fileName, StringComparison.OrdinalIgnoreCase))
    End Function
End Class
