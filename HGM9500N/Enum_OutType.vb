''' <summary>
''' No explicit values: SetFlag is 0, ResetAlarm is 9; insertions shift later members.
''' The callers name the members in several ways; each other spelling is an alias of the same value
''' (with the group/subtype each stands for in the saved program). CommRT, CycleTimer and
''' Parameter are the three outputs only HGM9400N has.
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
    CommRT
    CycleTimer
    Parameter
    SetFlag_T = SetFlag : FLASET1OUT = SetFlag
    ResetFlag_R = ResetFlag : FLASET2OUT = ResetFlag
    ToggleFlag_Q = ToggleFlag : FLASET3OUT = ToggleFlag
    DriveFlag_Z = DriveFlag : FLARESETOUT = DriveFlag
    IncrementCounter_U = IncrementCounter : COUNTERSETOUT = IncrementCounter
    DecrementCounter_D = DecrementCounter : COUNTERADDOUT = DecrementCounter
    ResetCounter_A = ResetCounter : COUNTERRESETOUT = ResetCounter
    Delay_S = TimerDelay : TIMERSETOUT = TimerDelay
    TriggerFunction_F = TriggerFunction : FUNOUT = TriggerFunction
    ACTIONOUT = ResetAlarm
End Enum
