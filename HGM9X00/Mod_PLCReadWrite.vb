' Moves a PLC program between the controller and the module-level arrays below, and turns stored
' condition rows back into labelled nodes for display. WritePLCData sends a fixed sequence over
' USB HID. It opens with function-9 command frames carrying 0 and 1, then sends the two-byte rule
' count, timers, counters, function data and the used logic rows with function 10 in chunks of at
' most 52 bytes, and ends with a function-9 frame carrying 2. ReadPLCData first reads one register
' for the count, then reads the whole block from the next address into the shared tempPLCData
' buffer and copies it out by fixed offsets. Both private transfer functions set Com_Hold while
' they run, append a CRC built through Calc_CRC from CRCH and CRCL preset to FF, and record the
' outcome in ComData_Err.
Option Explicit On
Module Mod_PLCReadWrite
    ''' <summary>
    ''' Write addresses follow one packed layout: 2 count bytes, 40 timer bytes at +2, 40 counter
    ''' bytes at +42, 600 function bytes at +82, and 16-byte logic rows from +682. Each constant is
    ''' the previous one plus the size of the block before it.
    ''' </summary>
    Public Const PLC_Addr_PLCCount As UInteger = 134250496
    Public Const PLC_Addr_Timer As UInteger = 134250498
    Public Const PLC_Addr_Counter As UInteger = 134250538
    Public Const PLC_Addr_Function As UInteger = 134250578
    Public Const PLC_Addr_Logic As UInteger = 134251178
    ''' <summary>
    ''' Read side uses register addresses: one register here for the count, then, from the next
    ''' register, bytes 0..39 as timers, 40..79 as counters, 80..679 as function data and logic rows
    ''' from byte 680.
    ''' </summary>
    Public Const PLC_Addr_ReadData As UShort = 40000
    ''' <summary>
    ''' Number of logic rows in use; it sizes both the block read and the logic write.
    ''' </summary>
    Public PLC_Count As Integer
    ''' <summary>
    ''' Up to 800 logic rows of 16 bytes, of which only the first PLC_Count are sent or filled; in a
    ''' row, byte 4 selects the condition type and bytes 5 to 15 hold its fields as RestoreNode
    ''' decodes them.
    ''' </summary>
    Public PLC_Logic_Data(799, 15) As Byte
    Public PLC_Timer_Data(39) As Byte
    Public PLC_Counter_Data(39) As Byte
    Public PLC_Function_Data(599) As Byte
    Public Const PLC_Addr_DebugData As UShort = 50000
    Public PLC_Debug_Data(202) As UShort
    Public PLC_Debug_Use_Flag(39) As Boolean
    Public PLC_Debug_Use_Counter(19) As Boolean
    Public PLC_Debug_Use_Timer(19) As Boolean
    Public PLC_Debug_Use_Variable(39) As Boolean
    ''' <summary>
    ''' Receive buffer of the private ReadPLCData, reallocated to the requested byte count on every
    ''' call, so earlier contents are lost and callers must copy out what they need before the next
    ''' read.
    ''' </summary>
    Private tempPLCData As Byte()

    ''' <summary>
    ''' Any failed step sets WorkNum to 0 and stops at once, leaving later blocks unsent; the
    ''' progress bar reaches 100 only after the closing command frame.
    ''' </summary>
    Public Sub WritePLCData()
        FrmMain.ToolStripProgressBar1.Value = 0

        If Not WritePLCData(0, &H9, PLC_Addr_PLCCount, 0) Then
            WorkNum = 0
            Return
        End If

        If Not WritePLCData(0, &H9, PLC_Addr_PLCCount, 1) Then
            WorkNum = 0
            Return
        End If

        DelayTime(100)

        Dim tempByte(1) As Byte
        ' Count goes low byte first: 300 is sent as 2C then 01.
        tempByte(0) = CByte(PLC_Count And &HFF)
        tempByte(1) = CByte(PLC_Count >> 8)
        If Not WritePLCData(0, &HA, PLC_Addr_PLCCount, 2, tempByte) Then
            WorkNum = 0
            Return
        End If

        ' Each block is passed with its full array length and the private writer splits it into
        ' 52-byte frames, so the 600 function bytes go out as eleven 52-byte frames and one of 28.
        If Not WritePLCData(0, &HA, PLC_Addr_Timer, CUShort(PLC_Timer_Data.Length), PLC_Timer_Data) Then
            WorkNum = 0
            Return
        End If

        If Not WritePLCData(0, &HA, PLC_Addr_Counter, CUShort(PLC_Counter_Data.Length), PLC_Counter_Data) Then
            WorkNum = 0
            Return
        End If

        If Not WritePLCData(0, &HA, PLC_Addr_Function, CUShort(PLC_Function_Data.Length), PLC_Function_Data) Then
            WorkNum = 0
            Return
        End If

        ' With no rules the logic write is skipped; with 3 rules TwoToOneArray yields 48 bytes for
        ' PLC_Addr_Logic.
        If PLC_Count > 0 Then
            Dim tempLogicData() As Byte = TwoToOneArray(PLC_Logic_Data, CShort(PLC_Count))
            If Not WritePLCData(0, &HA, PLC_Addr_Logic, CUShort(tempLogicData.Length), tempLogicData) Then
                WorkNum = 0
                Return
            End If

        End If

        ' Closing command frame; the value 2 travels in the length field of the function-9 frame.
        If Not WritePLCData(0, &H9, PLC_Addr_PLCCount, 2) Then
            WorkNum = 0
            Return
        End If

        FrmMain.ToolStripProgressBar1.Value = 100

    End Sub
    ''' <summary>
    ''' Returns False with WorkNum reset when a transfer fails, and False without touching WorkNum
    ''' when the count exceeds 800 rows. The second read replaces tempPLCData, so the count is
    ''' decoded before that call.
    ''' </summary>
    Public Function ReadPLCData() As Boolean
        FrmMain.ToolStripProgressBar1.Value = 0
        Frm_PLC.ListBox2.Items.Clear()

        If Not ReadPLCData(ModAddr, 3, PLC_Addr_ReadData, 2) Then
            WorkNum = 0
            Return False
        End If
        ' Byte 0 is taken as the low byte: bytes 2C and 01 give 300.
        PLC_Count = tempPLCData(0) + tempPLCData(1) * 256
        ' More than 800 rows would not fit PLC_Logic_Data, so the read stops before asking for
        ' them.
        If PLC_Count > 800 Then
            Return False
        End If

        FrmMain.ToolStripProgressBar1.Value = 5
        ' Byte count is 680 fixed bytes plus 16 per row. With 3 rows that is 728 bytes, i.e. 364
        ' registers, fetched in frames of 93, 93, 93 and 85 on USB HID or 120, 120, 120 and 4
        ' otherwise.
        If Not ReadPLCData(ModAddr, 3, PLC_Addr_ReadData + 1, CUShort(PLC_Count * 16 + 40 + 40 + 600)) Then
            WorkNum = 0
            Return False
        End If

        For i As Integer = 0 To 39
            PLC_Timer_Data(i) = tempPLCData(i)
        Next

        For i As Integer = 40 To 79
            PLC_Counter_Data(i - 40) = tempPLCData(i)
        Next

        For i As Integer = 80 To 679
            PLC_Function_Data(i - 80) = tempPLCData(i)
        Next

        ' With no rules the logic rows keep whatever they held before.
        If PLC_Count = 0 Then Return True

        For i As Integer = 0 To PLC_Count - 1
            For j As UShort = 0 To 15US
                ' Row i starts at 680 + 16 * i, so byte 0 of row 2 comes from index 712.
                PLC_Logic_Data(i, j) = tempPLCData(680 + i * 16 + j)
            Next
        Next
        Return True

    End Function
    ''' <summary>
    ''' Turns row i of a 16-byte-per-row table into a leaf node, reading the remaining bytes
    ''' according to the type in byte 4 and showing them in LblTop and, for compared values,
    ''' LblBottom. Label text follows Define.InitValue(1): 0 picks the _C tables, 2 the _TW tables,
    ''' any other value the _E tables.
    ''' </summary>
    Private Sub RestoreNode(ByRef tempNode As PLC_Condition_Node, ByVal i As Integer, ByVal tempPLCData As Byte(,))
        tempNode.NodeType = Enum_NodeType.Leaf
        tempNode.NodeConditionType = CType(tempPLCData(i, 4), Enum_NodeConditionType)
        Select Case tempPLCData(i, 4)
            Case CByte(Enum_NodeConditionType.Input)
                ' Source is little-endian across bytes 5 and 6: 03, 01 gives 259, used as the
                ' index into the Output_ text table of the chosen language.
                tempNode.Source = CUShort(tempPLCData(i, 6) * 256 + tempPLCData(i, 5))
                If Define.InitValue(1) = 0 Then
                    tempNode.LblTop.Text = ConfigControl.Output_C(tempNode.Source)
                ElseIf Define.InitValue(1) = 2 Then
                    tempNode.LblTop.Text = ConfigControl.Output_TW(tempNode.Source)
                Else
                    tempNode.LblTop.Text = ConfigControl.Output_E(tempNode.Source)
                End If
            Case CByte(Enum_NodeConditionType.Counter)
                tempNode.Counter = tempPLCData(i, 5)
                ' Counter and timer numbers are stored from 0 and shown from 1, so byte 0 reads as
                ' number 1.
                tempNode.LblTop.Text = GetLanStr("计数器 ", "Counter# ", "計數器 ") & (tempNode.Counter + 1).ToString
            Case CByte(Enum_NodeConditionType.Timer)
                tempNode.Timer = tempPLCData(i, 5)
                tempNode.LblTop.Text = GetLanStr("定时器 ", "Timer# ", "定時器 ") & (tempNode.Timer + 1).ToString
            Case CByte(Enum_NodeConditionType.Time)
                ' Byte 5 holds the instrument index that drives the name, unit and scaling below,
                ' and byte 7 the operator id.
                tempNode.Instrument = tempPLCData(i, 5)
                tempNode.InstrumentOperator_ID = tempPLCData(i, 7)
                ' Bytes 8..11 are a little-endian 32-bit value; 0x10,0x27,0,0 gives 10000 and a top
                ' byte of 128 or more gives a negative value.
                tempNode.Operator_Value1 = Cint32(CUInt(CDbl(CUInt(tempPLCData(i, 11))) * CDbl((&H1000000)) + CDbl(CUInt(tempPLCData(i, 10))) * CDbl(&H10000) + CDbl(CUInt(tempPLCData(i, 9))) * CDbl(&H100) + CUInt(tempPLCData(i, 8))))
                tempNode.Operator_Value2 = Cint32(CUInt(CDbl(CUInt(tempPLCData(i, 15))) * CDbl((&H1000000)) + CDbl(CUInt(tempPLCData(i, 14))) * CDbl(&H10000) + CDbl(CUInt(tempPLCData(i, 13))) * CDbl(&H100) + CUInt(tempPLCData(i, 12))))

                If Define.InitValue(1) = 0 Then
                    Select Case Define.InitValue(0)
                        ' The HGM9510, 9520, 9530 and 9540 model names use the bus instrument
                        ' tables; every other model uses the plain tables.
                        Case "HGM9510", "HGM9520", "HGM9530", "HGM9540"
                            tempNode.LblTop.Text = PLC_Define.Str_InstrumentBus_C(tempNode.Instrument)
                        Case Else
                            tempNode.LblTop.Text = PLC_Define.Str_Instrument_C(tempNode.Instrument)
                    End Select
                ElseIf Define.InitValue(1) = 2 Then
                    Select Case Define.InitValue(0)
                        Case "HGM9510", "HGM9520", "HGM9530", "HGM9540"
                            tempNode.LblTop.Text = PLC_Define.Str_InstrumentBus_TW(tempNode.Instrument)
                        Case Else
                            tempNode.LblTop.Text = PLC_Define.Str_Instrument_TW(tempNode.Instrument)
                    End Select
                Else
                    Select Case Define.InitValue(0)
                        Case "HGM9510", "HGM9520", "HGM9530", "HGM9540"
                            tempNode.LblTop.Text = PLC_Define.Str_InstrumentBus_E(tempNode.Instrument)
                        Case Else
                            tempNode.LblTop.Text = PLC_Define.Str_Instrument_E(tempNode.Instrument)
                    End Select
                End If

                ' Unit comes from GetUnit, so indices it does not list get an empty suffix.
                Dim UnitString As String = GetUnit(tempNode.Instrument)
                ' Operator id 5 shows a range as value1, operator, value2, while every other id
                ' shows operator and value1 only. Scaling depends on the instrument: instrument 14
                ' with 1234 shows 123.4A, and instruments 30 to 33 with 1234 show 12.34 with no
                ' unit.
                If tempNode.InstrumentOperator_ID = 5 Then
                    Select Case tempNode.Instrument
                        Case 35, 46
                            tempNode.LblBottom.Text = Format(tempNode.Operator_Value1 / 10, "0.0") & UnitString & PLC_Define.Str_Operator_C(tempNode.InstrumentOperator_ID) & Format(tempNode.Operator_Value2 / 10, "0.0") & UnitString
                        Case 6, 13
                            Select Case Define.InitValue(0)
                                Case "HGM9510", "HGM9520", "HGM9530", "HGM9540"
                                    tempNode.LblBottom.Text = Format(tempNode.Operator_Value1 / 100, "0.00") & UnitString & PLC_Define.Str_Operator_C(tempNode.InstrumentOperator_ID) & Format(tempNode.Operator_Value2 / 100, "0.00") & UnitString
                                Case Else
                                    tempNode.LblBottom.Text = Format(tempNode.Operator_Value1 / 10, "0.0") & UnitString & PLC_Define.Str_Operator_C(tempNode.InstrumentOperator_ID) & Format(tempNode.Operator_Value2 / 10, "0.0") & UnitString
                            End Select
                        Case 30 To 33
                            tempNode.LblBottom.Text = Format(tempNode.Operator_Value1 / 100, "0.00") & UnitString & PLC_Define.Str_Operator_C(tempNode.InstrumentOperator_ID) & Format(tempNode.Operator_Value2 / 100, "0.00") & UnitString
                        Case 14 To 29
                            tempNode.LblBottom.Text = Format(tempNode.Operator_Value1 / 10, "0.0") & UnitString & PLC_Define.Str_Operator_C(tempNode.InstrumentOperator_ID) & Format(tempNode.Operator_Value2 / 10, "0.0") & UnitString
                        Case 53, 54
                            Select Case Define.InitValue(0)
                                Case "HGM9510", "HGM9520", "HGM9530", "HGM9540"
                                    tempNode.LblBottom.Text = Format(tempNode.Operator_Value1 / 10, "0.0") & UnitString & PLC_Define.Str_Operator_C(tempNode.InstrumentOperator_ID) & Format(tempNode.Operator_Value2 / 10, "0.0") & UnitString
                                Case Else
                                    tempNode.LblBottom.Text = tempNode.Operator_Value1 & UnitString & PLC_Define.Str_Operator_C(tempNode.InstrumentOperator_ID) & tempNode.Operator_Value2 & UnitString
                            End Select
                        Case Else
                            tempNode.LblBottom.Text = tempNode.Operator_Value1 & UnitString & PLC_Define.Str_Operator_C(tempNode.InstrumentOperator_ID) & tempNode.Operator_Value2 & UnitString
                    End Select
                Else
                    ' Same scaling table as the range form above, applied to value 1 alone.
                    Select Case tempNode.Instrument
                        Case 35, 46
                            tempNode.LblBottom.Text = PLC_Define.Str_Operator_C(tempNode.InstrumentOperator_ID) & Format(tempNode.Operator_Value1 / 10, "0.0") & UnitString
                        Case 6, 13
                            Select Case Define.InitValue(0)
                                Case "HGM9510", "HGM9520", "HGM9530", "HGM9540"
                                    tempNode.LblBottom.Text = PLC_Define.Str_Operator_C(tempNode.InstrumentOperator_ID) & Format(tempNode.Operator_Value1 / 100, "0.00") & UnitString
                                Case Else
                                    tempNode.LblBottom.Text = PLC_Define.Str_Operator_C(tempNode.InstrumentOperator_ID) & Format(tempNode.Operator_Value1 / 10, "0.0") & UnitString
                            End Select
                        Case 30 To 33
                            tempNode.LblBottom.Text = PLC_Define.Str_Operator_C(tempNode.InstrumentOperator_ID) & Format(tempNode.Operator_Value1 / 100, "0.00") & UnitString
                        Case 14 To 29
                            tempNode.LblBottom.Text = PLC_Define.Str_Operator_C(tempNode.InstrumentOperator_ID) & Format(tempNode.Operator_Value1 / 10, "0.0") & UnitString
                        Case 53, 54
                            Select Case Define.InitValue(0)
                                Case "HGM9510", "HGM9520", "HGM9530", "HGM9540"
                                    tempNode.LblBottom.Text = PLC_Define.Str_Operator_C(tempNode.InstrumentOperator_ID) & Format(tempNode.Operator_Value1 / 10, "0.0") & UnitString
                                Case Else
                                    tempNode.LblBottom.Text = PLC_Define.Str_Operator_C(tempNode.InstrumentOperator_ID) & tempNode.Operator_Value1 & UnitString
                            End Select
                        Case Else
                            tempNode.LblBottom.Text = PLC_Define.Str_Operator_C(tempNode.InstrumentOperator_ID) & tempNode.Operator_Value1 & UnitString
                    End Select
                End If
            Case CByte(Enum_NodeConditionType.Variable)
                ' Variables are stored from 0 and shown as X1, X2 and so on; their values use the
                ' same four-byte layout as the instrument case.
                tempNode.VariableNum = tempPLCData(i, 5)
                tempNode.VariableOperator_ID = tempPLCData(i, 7)
                tempNode.VariableValue1 = Cint32(CUInt(CDbl(CUInt(tempPLCData(i, 11))) * CDbl((&H1000000)) + CDbl(CUInt(tempPLCData(i, 10))) * CDbl(&H10000) + CDbl(CUInt(tempPLCData(i, 9))) * CDbl(&H100) + CUInt(tempPLCData(i, 8))))
                tempNode.VariableValue2 = Cint32(CUInt(CDbl(CUInt(tempPLCData(i, 15))) * CDbl((&H1000000)) + CDbl(CUInt(tempPLCData(i, 14))) * CDbl(&H10000) + CDbl(CUInt(tempPLCData(i, 13))) * CDbl(&H100) + CUInt(tempPLCData(i, 12))))
                tempNode.LblTop.Text = "X" & CStr(tempNode.VariableNum + 1)
                ' Operator id 5 again means a range with both values shown.
                If tempNode.VariableOperator_ID = 5 Then
                    tempNode.LblBottom.Text = CStr(tempNode.VariableValue1) & PLC_Define.Str_Operator_C(tempNode.VariableOperator_ID) & CStr(tempNode.VariableValue2)
                Else
                    tempNode.LblBottom.Text = PLC_Define.Str_Operator_C(tempNode.VariableOperator_ID) & CStr(tempNode.VariableValue1)
                End If

            Case CByte(Enum_NodeConditionType.Time)
                tempNode.StartTime = CUShort(tempPLCData(i, 9) * 256 + tempPLCData(i, 8))
                tempNode.EndTime = CUShort(tempPLCData(i, 11) * 256 + tempPLCData(i, 10))
                tempNode.LblTop.Text = Format(tempNode.StartTime >> 8, "00") & ":" & Format(tempNode.StartTime And &HFF, "00") & "->" & Format(tempNode.EndTime >> 8, "00") & ":" & Format(tempNode.EndTime And &HFF, "00")
            Case CByte(Enum_NodeConditionType.DayOfWeek)
                ' Day, week-in-month, month and button conditions are bit masks that GetDisplayStr
                ' expands into a comma list of the names whose bits are set.
                tempNode.DayOfWeek = tempPLCData(i, 8)
                tempNode.LblTop.Text = GetDisplayStr(tempNode.DayOfWeek, PLC_Define.Str_Week_C, PLC_Define.Str_Week_E, PLC_Define.Str_Week_TW)
            Case CByte(Enum_NodeConditionType.DayOfMonth)
                ' Day of month is an unsigned 32-bit mask from bytes 8..11, without the signed
                ' conversion used for compared values.
                tempNode.DayOfMonth = CUInt(CDbl(CUInt(tempPLCData(i, 11))) * CDbl((&H1000000)) + CDbl(CUInt(tempPLCData(i, 10))) * CDbl(&H10000) + CDbl(CUInt(tempPLCData(i, 9))) * CDbl(&H100) + CUInt(tempPLCData(i, 8)))
                tempNode.LblTop.Text = GetDisplayStr(tempNode.DayOfMonth, PLC_Define.Str_Day_C, PLC_Define.Str_Day_E, PLC_Define.Str_Day_TW)
            Case CByte(Enum_NodeConditionType.WeekInMonth)
                tempNode.WeekInMonth = tempPLCData(i, 8)
                tempNode.LblTop.Text = GetDisplayStr(tempNode.WeekInMonth, PLC_Define.Str_WeekInMonth_C, PLC_Define.Str_WeekInMonth_E, PLC_Define.Str_WeekInMonth_TW)
            Case CByte(Enum_NodeConditionType.Month)
                ' Month mask spans two bytes, 8 low and 9 high.
                tempNode.Month = CUShort(tempPLCData(i, 9) * 256 + tempPLCData(i, 8))
                tempNode.LblTop.Text = GetDisplayStr(tempNode.Month, PLC_Define.Str_Month_C, PLC_Define.Str_Month_E, PLC_Define.Str_Month_TW)
            Case CByte(Enum_NodeConditionType.Year)
                ' Year byte is appended to "20" as plain decimal text, with no zero padding.
                tempNode.Year = tempPLCData(i, 8)
                tempNode.LblTop.Text = "20" & CStr(tempNode.Year)
            Case CByte(Enum_NodeConditionType.Button)
                tempNode.Buttons = CUShort(tempPLCData(i, 9) * 256 + tempPLCData(i, 8))
                ' The HGM9310MPU(CAN) model uses the _10 button name tables, all others the _20
                ' tables.
                If Define.InitValue(0) = "HGM9310MPU(CAN)" Then
                    tempNode.LblTop.Text = GetDisplayStr(tempNode.Buttons, PLC_Define.Str_Button_10_C, PLC_Define.Str_Button_10_E, PLC_Define.Str_Button_10_TW)
                Else
                    tempNode.LblTop.Text = GetDisplayStr(tempNode.Buttons, PLC_Define.Str_Button_20_C, PLC_Define.Str_Button_20_E, PLC_Define.Str_Button_20_TW)
                End If

        End Select
    End Sub
#Region "串口通讯"
    ''' <summary>
    ''' Sends a single command, or DataLeng bytes from ByteDatas, as USB HID frames and waits up to
    ''' 300 ms after each one. Function 9 sends a 10-byte frame whose length field carries DataLeng
    ''' capped at 52. Function 10 sends the data in chunks of at most 52 bytes, moving the target
    ''' address on by each chunk. Addr is replaced by the next frame number, and without USB the
    ''' call returns False at once.
    ''' </summary>
    Private Function WritePLCData(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As ULong, ByVal DataLeng As UShort, Optional ByVal ByteDatas() As Byte = Nothing) As Boolean
        Dim Data_Send(0) As Byte
        Dim Data_Sum As UShort = 0
        Dim Data_Sum1, i, ByteSum, ByteStartAddr As UShort
        Dim Data_Addr As Byte = 3, PacketNum_Add As Byte = 3
        ByteStartAddr = 0
        Dim WriteLength As UShort = DataLeng
        ByteSum = 0

        If USB_Com = False Then
            Return False
        End If
        On Error GoTo ReadError
        NorleNix.Common.Com_Hold = True

        Do


            ' Frame number cycles 1..255 and skips 0: after 255 it is reset and incremented to 1.
            If NorleNix.Common.YzCode = 255 Then
                NorleNix.Common.YzCode = 0
            End If
            NorleNix.Common.YzCode += 1
            Addr = NorleNix.Common.YzCode
            ' 52 is the most data bytes one frame carries; Data_Sum is this frame's share of what
            ' is left.
            ByteSum = 52
            If DataLeng > ByteSum Then
                Data_Sum = ByteSum
            Else
                Data_Sum = DataLeng
            End If

            ' Progress rises by one per frame but stops at 97, leaving the last steps to the
            ' caller.
            If FrmMain.ToolStripProgressBar1.Value < 97 Then
                FrmMain.ToolStripProgressBar1.Value = FrmMain.ToolStripProgressBar1.Value + 1
            End If

            ' Cleared before each frame so that an error jump reaches ReadError with a failure
            ' result.
            WritePLCData = False
            If NorleNix.Common.Com_Err Then GoTo ReadError
            If FunNum = 9 Then
                ' Command frame: number, function, 32-bit address high byte first, 16-bit length
                ' high byte first, then CRC low and high over the first eight bytes.
                ReDim Data_Send(9)
                Data_Send(0) = Addr
                Data_Send(1) = FunNum
                Data_Send(2) = CByte(StartAddr >> 24)
                Data_Send(3) = CByte(StartAddr >> 16 And &HFF)
                Data_Send(4) = CByte(StartAddr >> 8 And &HFF)
                Data_Send(5) = CByte(StartAddr And &HFF)
                Data_Send(6) = CByte(Data_Sum >> 8)
                Data_Send(7) = CByte(Data_Sum And &HFFUS)
                CRCH = &HFF
                CRCL = &HFF
                For Data_Sum1 = 0 To 7
                    Calc_CRC(Data_Send(Data_Sum1))
                Next
                Data_Send(8) = CRCL
                Data_Send(9) = CRCH
            ElseIf FunNum = 10 Then           '写入多个寄存器
                ' A zero-length data write returns True without sending anything.
                If Data_Sum = 0 Then Return True
                ' Frame holds 7 header bytes, the data and 2 CRC bytes; the count byte is at most
                ' 52, so it fits in one byte.
                ReDim Data_Send(7 + Data_Sum + 1)

                Data_Send(0) = Addr
                Data_Send(1) = FunNum
                ' Address is the block start plus the bytes already sent, high byte first; from
                ' PLC_Addr_Function the second chunk targets 134250630.
                Data_Send(2) = CByte(StartAddr + ByteStartAddr >> 24)
                Data_Send(3) = CByte(StartAddr + ByteStartAddr >> 16 And &HFF)
                Data_Send(4) = CByte(StartAddr + ByteStartAddr >> 8 And &HFF)
                Data_Send(5) = CByte(StartAddr + ByteStartAddr And &HFF)
                Data_Send(6) = CByte(Data_Sum)
                For Data_Sum1 = 0 To Data_Sum - 1        '写入数据
                    Data_Send(7 + Data_Sum1) = ByteDatas(CUShort(Data_Sum1 + ByteStartAddr))
                Next
                CRCH = &HFF
                CRCL = &HFF
                For Data_Sum1 = 0 To 6 + Data_Sum
                    Calc_CRC(Data_Send(Data_Sum1))
                Next
                Data_Send(7 + Data_Sum) = CRCL
                Data_Send(8 + Data_Sum) = CRCH
            End If


            If USB_Com Then
                ' WriteReport returning 0 counts as a failed send.
                If USB_HID.WriteReport(Data_Send) = 0 Then GoTo ReadError
            End If


            ' Reply buffer is sized like the request of the same function.
            ReDim Data_Send(9)
            If FunNum = 10 Then ReDim Data_Send(7 + Data_Sum + 1)
            NorleNix.Common.Tmr_Rxd_Flag = False
            Tmr_Rxd.Interval = 300
            Tmr_Rxd.Enabled = True

            ' Waits, pumping the message loop, until a report is read or Tmr_Rxd_Flag is set;
            ' either way the code goes on, and the reply bytes are not inspected.
            Do Until NorleNix.Common.Tmr_Rxd_Flag
                If USB_HID.ReadReport(Data_Send) Then Exit Do
                If NorleNix.Common.Tmr_Rxd_Flag Then Exit Do
                Application.DoEvents()
            Loop
            Tmr_Rxd.Enabled = False

            If DataLeng > ByteSum Then   '发送总数超过一次最大帧数，则分次发送
                ByteStartAddr = ByteStartAddr + ByteSum      '每发送一次，则地址增加一帧的字节数
                DataLeng = DataLeng - ByteSum
            Else
                Exit Do
            End If
        Loop

        ' Reached only after the last chunk, then falls into ReadError like the error path.
        WritePLCData = True
ReadError:
        If WritePLCData = False Then
            NorleNix.Common.ComData_Err = True
            NorleNix.Common.ComData_Err = True
        Else
            NorleNix.Common.ComData_Err = False
            NorleNix.Common.ComData_Err = False
        End If
        NorleNix.Common.Com_Hold = False
    End Function


    ''' <summary>
    ''' Reads ByteSum bytes, i.e. ByteSum / 2 registers from StartAddr, into tempPLCData. Function 3
    ''' reads are split into frames of at most 93 registers on USB HID or 120 otherwise. Each frame
    ''' gets up to three attempts, and its bytes land at twice its register offset. On USB HID, Addr
    ''' is replaced by the next frame number, as in the writer.
    ''' </summary>
    Private Function ReadPLCData(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UShort, ByVal ByteSum As UShort) As Boolean

        Dim Data_Send(7) As Byte
        Dim ReceiveNum As UShort
        Dim Data_Sum1, i, Data_Sum, ByteSum1, MaxRegNum, ByteStartAddr As UShort
        Dim RetryNum As Byte = 3, PacketNum_Add As Byte = 3
        ByteStartAddr = 0
        Data_Sum = CUShort(ByteSum / 2)        '一次要读多少个寄存器
        ReDim tempPLCData(ByteSum - 1)
        On Error GoTo ReadError
        NorleNix.Common.Com_Hold = True

        Do
            '计算一个帧能采集多少个寄存器
            If NorleNix.Common.ComStyle = Enum_ComStyle.USB_HID Then
                MaxRegNum = 93
                If NorleNix.Common.YzCode = 255 Then NorleNix.Common.YzCode = 0
                NorleNix.Common.YzCode += 1S
                Addr = NorleNix.Common.YzCode
            Else
                MaxRegNum = 120
            End If

            ' Only function 3 is split; other functions request Data_Sum in one frame.
            If (Data_Sum > MaxRegNum) And (FunNum = 3) Then
                ReceiveNum = MaxRegNum
            Else
                ReceiveNum = Data_Sum
            End If

            RetryNum = 3
            Do

                ReadPLCData = False

                ' Progress rises by one per attempt, capped at 95.
                If FrmMain.ToolStripProgressBar1.Value < 95 Then
                    FrmMain.ToolStripProgressBar1.Value = FrmMain.ToolStripProgressBar1.Value + 1
                End If

                If NorleNix.Common.Com_Err Then GoTo ReadError

                ' A dropped network connection ends the read as a failure before anything is sent.
                If (NorleNix.Common.ComStyle = Enum_ComStyle.Net_GPRS) And (NorleNix.Common.TCPClient IsNot Nothing) Then
                    If Not NorleNix.Common.TCPClient.Connected Then GoTo ReadError
                End If

                ' Function 3 replies with 5 bytes plus 2 per register, data from offset 3, so 93
                ' registers give 191 bytes. Functions 5 and 6 reply with 8 bytes holding 2 data
                ' bytes, taken from offset 4 and 3.
                If FunNum = 3 Then
                    ByteSum1 = 5 + ReceiveNum * 2
                    Data_Sum1 = ByteSum1 - 5
                    PacketNum_Add = 3
                ElseIf FunNum = 5 Then
                    ByteSum1 = 8
                    Data_Sum1 = ByteSum1 - 6
                    PacketNum_Add = 4
                ElseIf FunNum = 6 Then
                    ByteSum1 = 8
                    Data_Sum1 = ByteSum1 - 6
                    PacketNum_Add = 3
                End If

                If NorleNix.Common.ComStyle <> Enum_ComStyle.Net_GPRS Then
                    ' Request frame: address, function, 16-bit start register and 16-bit register
                    ' count high byte first, then CRC low and high; the network path sends through
                    ' TCPClient instead.
                    ReDim Data_Send(7)
                    Data_Send(0) = Addr
                    Data_Send(1) = FunNum
                    Data_Send(2) = CByte(StartAddr + ByteStartAddr >> 8 And &HFFUS)
                    Data_Send(3) = CByte(StartAddr + ByteStartAddr And &HFFUS)
                    Data_Send(4) = CByte(ReceiveNum >> 8)
                    Data_Send(5) = CByte(ReceiveNum And &HFFUS)
                    CRCH = &HFF
                    CRCL = &HFF
                    Calc_CRC(Data_Send(0))
                    Calc_CRC(Data_Send(1))
                    Calc_CRC(Data_Send(2))
                    Calc_CRC(Data_Send(3))
                    Calc_CRC(Data_Send(4))
                    Calc_CRC(Data_Send(5))
                    Data_Send(6) = CRCL
                    Data_Send(7) = CRCH
                End If

                Select Case NorleNix.Common.ComStyle
                    Case Enum_ComStyle.USB_HID
                        If USB_HID.WriteReport(Data_Send) = 0 Then GoTo ReadError
                    Case Enum_ComStyle.COM
                        COM.WriteTimeout = 1000
                        COM.ReadTimeout = 1000
                        ' Both buffers are emptied so stale bytes are not taken for this frame's
                        ' reply.
                        COM.DiscardOutBuffer()
                        COM.DiscardInBuffer()
                        COM.Write(Data_Send, 0, 8)
                End Select

                ' ByteSum1 stays 0 for a function other than 3, 5 or 6, so the call returns False
                ' right after sending.
                If ByteSum1 = 0 Then Exit Function
                ReDim Data_Send(ByteSum1 - 1)

                NorleNix.Common.Tmr_Rxd_Flag = False
                Tmr_Rxd.Interval = 1000
                Tmr_Rxd.Enabled = True
                '串口发送数据处理(读)
                Select Case NorleNix.Common.ComStyle
                    Case Enum_ComStyle.USB_HID
                        Do Until NorleNix.Common.Tmr_Rxd_Flag
                            If USB_HID.ReadReport(Data_Send) Then Exit Do
                            Application.DoEvents()
                        Loop
                        Tmr_Rxd.Enabled = False

                    Case Enum_ComStyle.Net_GPRS
                        If NorleNix.Common.TCPClient Is Nothing Then GoTo ReadError
                        ' Network reads wait up to 5 s; a timeout retries the frame, and the third
                        ' timeout ends the read as a failure.
                        Tmr_Rxd.Interval = 5000
                        NorleNix.Common.TCPClient.WriteAsyncData(CUInt(StartAddr + ByteStartAddr), ReceiveNum, FunNum, Nothing)
                        Do Until NorleNix.Common.Tmr_Rxd_Flag
                            If NorleNix.Common.TCPClient IsNot Nothing Then
                                If NorleNix.Common.TCPClient.ReadSuccess Then
                                    Data_Send = NorleNix.Common.TCPClient.ReadData
                                    Exit Do
                                End If
                            End If
                            Application.DoEvents()
                        Loop

                        If NorleNix.Common.Tmr_Rxd_Flag Then
                            RetryNum -= 1
                            If RetryNum <= 0 Then GoTo ReadError
                            Continue Do
                        Else
                            Tmr_Rxd.Enabled = False
                        End If

                    Case Enum_ComStyle.COM
                        Do Until NorleNix.Common.Tmr_Rxd_Flag
                            ' Waits for exactly the expected byte count or the timeout; a shorter
                            ' reply is still read and left to the CRC check below.
                            If COM.BytesToRead = ByteSum1 Then Exit Do
                            Application.DoEvents()
                        Loop
                        Tmr_Rxd.Enabled = False

                        If COM.BytesToRead <> 0 Then
                            COM.Read(Data_Send, 0, ByteSum1)
                        End If

                        COM.DiscardInBuffer()
                End Select

                If NorleNix.Common.ComStyle <> Enum_ComStyle.Net_GPRS Then
                    '校验验数值
                    CRCH = &HFF
                    CRCL = &HFF
                    For i = 0 To ByteSum1 - 3        '16位CRC码从高字节加起
                        Calc_CRC(Data_Send(i))
                        Application.DoEvents()
                    Next
                End If

                ' Network data arrive without header or CRC and are copied as they are; serial and
                ' USB data are copied from after the header only when the CRC matches.
                If NorleNix.Common.ComStyle = Enum_ComStyle.Net_GPRS Then
                    For i = 0 To Data_Sum1 - 1        '将接收的数据存放到tempPLCData()，如果一次不能接收完，分批分次存放
                        ' ByteStartAddr counts registers, so the byte offset is doubled: the
                        ' second 120-register frame fills from byte 240.
                        tempPLCData(i + ByteStartAddr * 2) = Data_Send(i)
                    Next
                    ReadPLCData = True
                ElseIf Data_Send(ByteSum1 - 2) = CRCL And Data_Send(ByteSum1 - 1) = CRCH Then
                    For i = 0 To Data_Sum1 - 1        '将接收的数据存放到tempPLCData()，如果一次不能接收完，分批分次存放
                        tempPLCData(i + ByteStartAddr * 2) = Data_Send(i + PacketNum_Add)
                    Next
                    ReadPLCData = True
                End If
                If ReadPLCData Then Exit Do
                ' A failed frame gets three attempts in all before the read gives up.
                RetryNum = RetryNum - 1
                If RetryNum <= 0 Then Exit Do
            Loop
            If Not ReadPLCData Then Exit Do
            ' Moves to the next frame while more registers remain than one frame holds; 364
            ' registers over COM start frames at 0, 120, 240 and 360.
            If (Data_Sum > MaxRegNum) And (FunNum <> 1) And (FunNum <> 5) And (FunNum <> 6) Then   '读取总数超过一次最大帧数，则分次读取
                ByteStartAddr = ByteStartAddr + MaxRegNum      '每读取一次，则地址增加一帧的寄存器数
                Data_Sum = Data_Sum - MaxRegNum
                ByteSum1 = 0
            Else
                Exit Do
            End If
        Loop


ReadError:

        ' Error jumps and normal completion both end here; ComData_Err mirrors the result and
        ' Com_Hold is released.
        If ReadPLCData = False Then
            NorleNix.Common.ComData_Err = True
            NorleNix.Common.ComData_Err = True
        Else
            NorleNix.Common.ComData_Err = False
            NorleNix.Common.ComData_Err = False
        End If
        NorleNix.Common.Com_Hold = False
    End Function
#End Region
    ''' <summary>
    ''' Flattens a two-dimensional array row by row; Nums = -1 takes every row, any other value only
    ''' the first Nums rows. For a 16-column source and Nums = 3 the result has 48 bytes, and
    ''' element (1, 0) lands at index 16.
    ''' </summary>
    Public Function TwoToOneArray(ByVal Source As Byte(,), Optional ByVal Nums As Short = -1) As Byte()
        If Nums = -1 Then
            Dim TargetArray(Source.Length - 1) As Byte
            For i As Integer = 0 To Source.GetLength(0) - 1
                For j As Integer = 0 To Source.GetLength(1) - 1
                    TargetArray((i * Source.GetLength(1)) + j) = Source(i, j)
                Next j
            Next i
            Return TargetArray
        Else
            Dim TargetArray(Nums * Source.GetLength(1) - 1) As Byte
            For i As Integer = 0 To Nums - 1
                For j As Integer = 0 To Source.GetLength(1) - 1
                    TargetArray(i * Source.GetLength(1) + j) = Source(i, j)
                Next j
            Next i
            Return TargetArray
        End If
    End Function
    ''' <summary>
    ''' Maps an instrument index to the unit appended after its value; 53 and 54 get kW and kvar
    ''' only on HGM9510 to HGM9540, and unlisted indices get an empty string.
    ''' </summary>
    Public Function GetUnit(ByVal InstrumentValue As Byte) As String
        Select Case InstrumentValue
            Case 0 To 5, 7 To 12
                Return "V"
            Case 6, 13
                Return "Hz"
            Case 14 To 17
                Return "A"
            Case 18 To 21
                Return "kW"
            Case 53
                Select Case Define.InitValue(0)
                    Case "HGM9510", "HGM9520", "HGM9530", "HGM9540"
                        Return "kW"
                    Case Else
                        Return ""
                End Select
            Case 54
                Select Case Define.InitValue(0)
                    Case "HGM9510", "HGM9520", "HGM9530", "HGM9540"
                        Return "kvar"
                    Case Else
                        Return ""
                End Select
            Case 22 To 25
                Return "kvar"
            Case 26 To 29
                Return "kVA"
            Case 34
                Return "r/min"
            Case 35, 46
                Return "V"
            Case 36
                Return "°C"
            Case 37
                Return "kPa"
            Case 38
                Return "%"
            Case 39 To 40
                Return ""
            Case 41, 44, 45
                Return "kWh"
            Case 42
                Return "kvarh"
            Case 43
                Return "kVAh"
            Case 47, 49, 51
                Return "h"
            Case 48, 50, 52
                Return ""
            Case Else
                Return ""
        End Select
    End Function
    ''' <summary>
    ''' Expands a bit mask into a comma list where bit i selects Str(i), so 5 (bits 0 and 2) gives
    ''' Str(0), a comma and Str(2). Bits past the table length are ignored. A mask of 0 returns a
    ''' fixed not-used text: the Chinese literal for settings 0 and 2, "No Used" otherwise.
    ''' </summary>
    Private Function GetDisplayStr(ByVal value As UInteger, ByVal Str_C() As String, ByVal Str_E() As String, ByVal Str_TW() As String) As String
        Dim returnStr As String = ""
        Dim Str As String()

        If Define.InitValue(1) = 0 Then
            If value = 0 Then Return "未使用"
            Str = Str_C
        ElseIf Define.InitValue(1) = 2 Then
            If value = 0 Then Return "未使用"
            Str = Str_TW
        Else
            If value = 0 Then Return "No Used"
            Str = Str_E
        End If

        For i As Integer = 0 To Str.Length - 1
            If (value >> i) And &H1 Then
                returnStr = CStr(IIf(returnStr = "", "", returnStr & ",") & Str(i))
            End If
        Next

        Return returnStr
    End Function
    ''' <summary>
    ''' Uses the same language rule as GetDisplayStr: 0 returns Str_C, 2 returns Str_TW, any other
    ''' value Str_E.
    ''' </summary>
    Private Function GetLanStr(ByVal Str_C As String, ByVal Str_E As String, ByVal Str_TW As String) As String
        If Define.InitValue(1) = 0 Then
            Return Str_C
        ElseIf Define.InitValue(1) = 2 Then
            Return Str_TW
        Else
            Return Str_E
        End If
    End Function

End Module
