''' <summary>
''' Numbers eight data views from 1, so zero names none.
''' </summary>
Public Enum DataViews

    CoachDataView = 1
    FieldDataView = 2
    GameDataView = 3
    GameTypeDataView = 4
    OpponentDataView = 5
    PlayerDataView = 6
    PracticeDataView = 7
    DrillDataView = 8
End Enum
