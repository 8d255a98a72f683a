''' <summary>
''' 页面类型
''' </summary>
Public Enum Enum_PageType As Byte
    ''' <summary>
    ''' Each member has an explicit Byte value, so the stored byte stays fixed even if members are
    ''' reordered; NewPage is 0 and so is the default for an unset field.
    ''' </summary>
    NewPage = 0
    NormalPage = 1
    FullPage_Alarm = 2
    FullPage_UserPage = 3
End Enum


''' <summary>
''' 条件节点极性
''' </summary>
Public Enum Enum_NodePolarity As Byte
    ''' <summary>
    ''' NormallyOpen is 0, so a new node of this type defaults to normally open.
    ''' </summary>
    NormallyOpen = 0
    NormallyClosed = 1
End Enum
''' <summary>
''' 条件节点类型
''' </summary>
Public Enum Enum_NodeType As Byte
    Leaf = 0
    AND_S = 1
    OR_P = 2
End Enum
''' <summary>
''' 条件节点类型
''' </summary>
Public Enum Enum_NodeConditionType As Byte
    ''' <summary>
    ''' Values run 0 to 11 without gaps; a cast from any larger byte gives an unnamed value.
    ''' </summary>
    Flag = 0
    Counter = 1
    Timer = 2
    Instrument = 3
    Variable = 4
    Time = 5
    DayOfWeek = 6
    DayOfMonth = 7
    WeekInMonth = 8
    Month = 9
    Year = 10
    ButtonPress = 11
End Enum


''' <summary>
''' 输出大类型
''' </summary>
Public Enum Enum_OutBigType As Byte
    Flag = 0
    Counter = 1
    Timer = 2
    Functions = 3
    ResetAlarm = 4
End Enum

''' <summary>
''' 输出具体类型
''' </summary>
Public Enum Enum_OutType As Byte
    ''' <summary>
    ''' Numbering continues across groups instead of restarting, so every value here is distinct.
    ''' </summary>
    SetFlag = 0
    ResetFlag = 1
    ToggleFlag = 2
    DriveFlag = 3
    IncrementCounter = 4
    DecrementCounter = 5
    ResetCounter = 6
    TimerDelay = 7
    TriggerFunction = 8
    ResetAlarm = 9
End Enum


''' <summary>
''' 节点当前状态
''' </summary>
Public Enum Enum_NodeColor As Byte
    ''' <summary>
    ''' Blank is 0, so an unassigned color reads as Blank.
    ''' </summary>
    Blank = 0
    Red = 1
    Blue = 2
End Enum

''' <summary>
''' 节点显示类型
''' </summary>
Public Enum Enum_NodeDisplayType As Byte
    Display_Normal = 0
    Display_Last = 1
    Display_Line = 2
    Display_LineLast = 3
End Enum


''' <summary>
''' 比较操作符
''' </summary>
Public Enum Comparison_Operator As Byte
    小于 = 0
    小于等于 = 1
    等于 = 2
    大于 = 3
    大于等于 = 4
    大于小于 = 5
End Enum
