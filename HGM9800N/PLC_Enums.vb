''' <summary>
''' Backed by Byte with no explicit values, so each member is numbered from 0 in declared order;
''' inserting or reordering members shifts every later value.
''' </summary>
Public Enum Enum_PageType As Byte
    NewPage
    NormalPage
    FullPage_Alarm
    FullPage_UserPage
End Enum

Public Enum Enum_OutBigType As Byte
    Flag
    Counter
    Timer
    Functions
    ResetAlarm
End Enum

''' <summary>
''' ResetAlarm here has value 9, while Enum_OutBigType.ResetAlarm is 4, so the same-named members
''' cannot be converted between the enums by value.
''' </summary>
Public Enum Enum_OutType As Byte
    SetFlag
    ResetFlag
    ToggleFlag
    DriveFlag
    IncrementCounter
    DecrementCounter
    ResetCounter
    TimerDelay
    TriggerFunction
    ResetAlarm
End Enum

Public Enum Enum_NodeType As Byte
    Leaf
    AND_S
    OR_P
End Enum

Public Enum Enum_NodeConditionType As Byte
    Flag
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

Public Enum Enum_NodePolarity As Byte
    NormallyOpen
    NormallyClosed
End Enum

Public Enum Enum_NodeDisplayType As Byte
    Display_Normal
    Display_Last
    Display_Line
    Display_LineLast
End Enum

Public Enum Enum_NodeColor As Byte
    Blank
    Red
    Blue
End Enum

''' <summary>
''' Members take values 0 through 5 in declared order.
''' </summary>
Public Enum Comparison_Operator As Byte
    小于
    小于等于
    等于
    大于
    大于等于
    大于小于
End Enum
