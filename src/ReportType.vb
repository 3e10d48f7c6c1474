''' <summary>
''' Two report outputs: Report has value 0 and Excel has value 1.
''' </summary>
Public Enum ReportType
    Report
    Excel
End Enum
