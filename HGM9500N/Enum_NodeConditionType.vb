''' <summary>
''' Only Flag is numbered; the rest count up, so ButtonPress is 11. CycleTimer, Parameter and
''' CommRT (12-14) are the conditions only HGM9400N has. The callers name some members in other
''' ways; each other spelling is an alias of the same value.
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
    CycleTimer
    Parameter
    CommRT
    Input = Flag : Bit = Flag
    weekdayofyear = DayOfWeek
    weekofmonth = WeekInMonth
    Button = ButtonPress : buttons = ButtonPress
End Enum
