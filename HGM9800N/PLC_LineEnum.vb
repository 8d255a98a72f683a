''' <summary>
''' Row kinds and output codes of the PLC program rows (PLC_Logic_Data, 16 bytes a row): byte 2
''' is the row kind (1 is the logic row LaddertoI writes), byte 3 its size or opcode (8 an output,
''' 9 the end of a rung, as LogicType's OUT and END_), byte 4 of an output row the output group and
''' byte 7 the action within the group. Written from Frm_PLC.WriteValue and DrawLadder.
''' </summary>
Public Enum Enum_LineID As Byte
    FILLER_Definition = 0
    Logic_Definition = 1
    OUT_Definition = 2
    Label_Definition = 3
    Variable_Definition = 4
End Enum

Public Enum Enum_LineSize As Byte
    LineSize8 = 8
    LineSize9 = 9
End Enum

''' <summary>Side of a control the insert marker goes to (SetPicLineLocation: 0 before, 1 after).</summary>
Public Enum Enum_Dirct As Byte
    left = 0
    right = 1
End Enum

Public Enum OutID As Byte
    OUT_OUT_Flag = 0
    OUT_OUT_Counter = 1
    OUT_OUT_Timer = 2
    OUT_OUT_FUN = 3
    OUT_OUT_ResetAlarm = 4
End Enum

Public Enum OutFlagActionType As Byte
    SetFlag = 0
    ResetFlag = 1
    ToggleFlag = 2
    DriveFlag = 3
End Enum

Public Enum OutICounterActionType As Byte
    Increment = 0
    Decrement = 1
    Reset = 2
End Enum
