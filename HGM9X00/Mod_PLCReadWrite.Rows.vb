''' <summary>
''' The built-in models' program rows (Frm_PLC.WriteValue here, and the controller's program that
''' ReadPLCData reads) mark their kind in byte 2 as 0 a label, 1 a logic row (byte 3 the LogicType: OUT
''' an output, END_ the end of a rung), 2 a variable and 3 the end of the program. DrawLadder (linked
''' from HGM9800N) reads the kinds of Enum_LineID: it draws from a copy in those.
''' </summary>
Partial Module Mod_PLCReadWrite
    Private Sub ToLineKinds(ByRef Data(,) As Byte)
        Data = CType(Data.Clone(), Byte(,))
        For i As Integer = 0 To Data.GetLength(0) - 1
            Select Case Data(i, 2)
                Case 0
                    Data(i, 2) = Enum_LineID.Label_Definition
                Case 1
                    If Data(i, 3) >= LogicType.OUT Then Data(i, 2) = Enum_LineID.OUT_Definition
                Case 2
                    Data(i, 2) = Enum_LineID.Variable_Definition
                Case 3
                    Data(i, 2) = Enum_LineID.FILLER_Definition
            End Select
        Next
    End Sub

    ''' <summary>A measured quantity as HGM9X00's Frm_Variable lists it: the bus list for HGM9510-9540, in the language InitValue(1) picks.</summary>
    Private Sub GetMeasureName(ByVal Index As Integer, ByRef Name As String)
        Dim Bus As Boolean = {"HGM9510", "HGM9520", "HGM9530", "HGM9540"}.Contains(InitValue(0))
        If InitValue(1) = 0 Then
            Name = If(Bus, PLC_Define.Str_InstrumentBus_C, PLC_Define.Str_Instrument_C)(Index)
        ElseIf InitValue(1) = 2 Then
            Name = If(Bus, PLC_Define.Str_InstrumentBus_TW, PLC_Define.Str_Instrument_TW)(Index)
        Else
            Name = If(Bus, PLC_Define.Str_InstrumentBus_E, PLC_Define.Str_Instrument_E)(Index)
        End If
    End Sub
End Module
