''' <summary>
''' No explicit values: SetFlag is 0, ResetAlarm is 9; insertions shift later members.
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
