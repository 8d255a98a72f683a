''' <summary>
''' Five output groups stored as Bytes 0 to 4; an unset value reads as Flag.
''' </summary>
Public Enum Enum_OutBigType As Byte
    Flag = 0
    Counter = 1
    Timer = 2
    Functions = 3
    ResetAlarm = 4
End Enum
