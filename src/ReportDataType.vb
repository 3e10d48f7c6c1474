''' <summary>
''' Report data kinds; the ten members take implicit values 0 to 9.
''' </summary>
Public Enum ReportDataType
    DBQuery
    AllStat
    BattingStat
    PitchingStat
    FieldingStat
    ScatterChart
    GameLineup
    OffensiveStat
    DefensiveStat
    SpecialTeamStat
End Enum
