''' <summary>
''' Lists PLC debug items in a fixed order: flag groups 1–16, 17–32 and 33–40, Counter1–20,
''' Timer1–20, then Var1L and Var1H, numbered 0 to 44 by position, so inserting a member renumbers
''' every later one.
''' </summary>
Public Enum PLC_DebugData
    Flag1_16
    Flag17_32
    Flag33_40
    Counter1
    Counter2
    Counter3
    Counter4
    Counter5
    Counter6
    Counter7
    Counter8
    Counter9
    Counter10
    Counter11
    Counter12
    Counter13
    Counter14
    Counter15
    Counter16
    Counter17
    Counter18
    Counter19
    Counter20
    Timer1
    Timer2
    Timer3
    Timer4
    Timer5
    Timer6
    Timer7
    Timer8
    Timer9
    Timer10
    Timer11
    Timer12
    Timer13
    Timer14
    Timer15
    Timer16
    Timer17
    Timer18
    Timer19
    Timer20
    Var1L
    Var1H
End Enum
