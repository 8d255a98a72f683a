''' <summary>
''' Only Flag is numbered; the rest count up, so ButtonPress is 11.
''' </summary>
Public Enum Enum_NodeConditionType As Byte
    Flag = 0
    Counter
    Timer
    Instrument
    Variable
    Time
    DayOfWeek
    DayOfMonth
    WeekInMonth
    Month
    Year
    ButtonPress
End Enum
