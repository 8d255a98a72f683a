' Moves a PLC program between the module's Public byte buffers and a device through ReadWriteData,
' and turns stored 16-byte logic rows back into node label text. WritePLCData sends a count word,
' then the timer, counter, function, cycle-timer, communication and custom-display blocks, then
' the first PLC_Count logic rows, each to its own address. ReadPLCData fetches the count, then all
' blocks in one run, and slices that run by byte offset into the same arrays in the same order.
' Both paths share PLC_Count and the buffers, so a block size must change in the declarations,
' InitPLC, the write addresses and the read offsets together. RestoreNode, GetUnit, GetDisplayStr
' and GetLanStr build the label text for one logic row in the current language.
Option Strict Off
Option Explicit On

Imports System
Imports NorleNix
Imports System.Windows.Forms

''' <summary>
''' Option Strict Off lets this module assign Integer results to Byte and Short slots implicitly, as
''' in send(0), tempPLCData(i * 2) and the PLC_Count argument to TwoToOneArray.
''' </summary>
Module Mod_PLCReadWrite
    ''' <summary>
    ''' Timer starts two bytes after this address, so the count word fills the first two bytes of
    ''' the block area.
    ''' </summary>
    Public Const PLC_Addr_PLCCount As UInteger = &H8018000&
    ''' <summary>
    ''' Each following address is the previous one plus that block's byte length: +40 gives
    ''' &amp;H801802A, +40 gives &amp;H8018052, +600 gives &amp;H80182AA, +80 gives &amp;H80182FA,
    ''' +440 gives &amp;H80184B2, and +1680 gives &amp;H8018B42, which is PLC_Addr_LogicV18.
    ''' </summary>
    Public Const PLC_Addr_Timer As UInteger = &H8018002&
    Public Const PLC_Addr_Counter As UInteger = &H801802A&
    Public Const PLC_Addr_Function As UInteger = &H8018052&
    Public Const PLC_Addr_CycleTimer As UInteger = &H80182AA&
    Public Const PLC_Addr_CommRT As UInteger = &H80182FA&
    Public Const PLC_Addr_CustomDis As UInteger = &H80184B2&

    ''' <summary>
    ''' Holds the same value as PLC_Addr_CycleTimer.
    ''' </summary>
    Public Const PLC_Addr_LogicV17 As UInteger = &H80182AA&
    Public Const PLC_Addr_LogicV18 As UInteger = &H8018B42&
    Public Const PLC_Addr_ReadDataV17 As UShort = &H9C40
    ''' <summary>
    ''' ReadPLCData reads the row count at this address and the whole block run starting one address
    ''' later.
    ''' </summary>
    Public Const PLC_Addr_ReadDataV18 As UShort = &HA7F8

    ''' <summary>
    ''' Number of 16-byte logic rows in PLC_Logic_Data that are in use; ReadPLCData rejects any
    ''' value above 690.
    ''' </summary>
    Public PLC_Count As Integer
    Public Const PLC_Addr_DebugData As UShort = 50000
    ''' <summary>
    ''' Scratch buffer that ReadPLCData fills with two bytes per word read, low byte first.
    ''' </summary>
    Dim tempPLCData() As Byte

    ''' <summary>
    ''' 690 rows of 16 bytes, which matches both the 690 limit in ReadPLCData and the 16-byte row
    ''' stride used when reading and flattening.
    ''' </summary>
    Public PLC_Logic_Data(689, 15) As Byte
    ''' <summary>
    ''' Block sizes here (40, 40, 600, 80, 440, 1680 bytes) must match the read offsets in
    ''' ReadPLCData, whose blocks end at byte 2879.
    ''' </summary>
    Public PLC_Timer_Data(39) As Byte
    Public PLC_Counter_Data(39) As Byte
    Public PLC_Function_Data(599) As Byte
    Public PLC_CycleTimer_Data(79) As Byte
    Public PLC_CommRT_Data(439) As Byte
    Public PLC_CustomDis_Data(1679) As Byte
    Public PLC_Debug_Data(322) As UShort
    Public PLC_Debug_Use_Flag(39) As Boolean
    Public PLC_Debug_Use_Counter(19) As Boolean
    Public PLC_Debug_Use_Timer(19) As Boolean
    Public PLC_Debug_Use_Variable(39) As Boolean
    Public PLC_Debug_Use_CycleTimer(19) As Boolean
    Public PLC_Debug_Use_CommRT(79) As Boolean

    ''' <summary>
    ''' Sets the count to zero and replaces the six block arrays with new zero-filled arrays of
    ''' their declared sizes; PLC_Logic_Data and the debug arrays keep their contents.
    ''' </summary>
    Public Sub InitPLC()
        PLC_Count = 0
        PLC_Timer_Data = New Byte(40 - 1) {}
        PLC_Counter_Data = New Byte(40 - 1) {}
        PLC_Function_Data = New Byte(600 - 1) {}
        PLC_CycleTimer_Data = New Byte(80 - 1) {}
        PLC_CommRT_Data = New Byte(440 - 1) {}
        PLC_CustomDis_Data = New Byte(1680 - 1) {}
    End Sub
    ''' <summary>
    ''' Sends the whole program in a fixed order and returns True only if every call succeeds. Any
    ''' failed call sets WorkNum to 0 and returns False at once, so later blocks are not sent. The
    ''' trailing pairs passed to ReadWriteData rise from 10 to 95 across the calls, and the final
    ''' call passes -1, -1.
    ''' </summary>
    Public Function WritePLCData() As Boolean
        Try
            Common.ProgressBar.Value = 10
            ' The function-9 calls use lengths 0 and 1 before the block writes and length 2 after
            ' the last one; keep this order and the delays between calls when adding a block.
            If ReadWriteData(0, 9, PLC_Addr_PLCCount, 0, Nothing, 10, 15) = False Then
                ' Every failure path clears WorkNum before returning False.
                WorkNum = 0
                Return False
            End If


            DelayTime(10)

            If ReadWriteData(0, 9, PLC_Addr_PLCCount, 1, Nothing, 15, 20) = False Then
                WorkNum = 0
                Return False
            End If
            DelayTime(250)

            ' Count is sent little-endian: PLC_Count = 300 (&H12C) gives send = {&H2C, &H01}.
            Dim send(1) As Byte
            send(0) = PLC_Count And &HFF
            send(1) = PLC_Count >> 8

            If ReadWriteData(0, 10, PLC_Addr_PLCCount, 2, send, 20, 25) = False Then


                WorkNum = 0
                Return False
            End If
            DelayTime(100)

            ' Blocks are written in ascending address order, and each length comes from the array
            ' itself, so resizing an array changes how many bytes are sent.
            If ReadWriteData(0, 10, PLC_Addr_Timer, PLC_Timer_Data.Length, PLC_Timer_Data, 25, 28) = False Then

                WorkNum = 0
                Return False
            End If
            DelayTime(100)

            If ReadWriteData(0, 10, PLC_Addr_Counter, PLC_Counter_Data.Length, PLC_Counter_Data, 28, 30) = False Then

                WorkNum = 0
                Return False
            End If
            DelayTime(100)
            If ReadWriteData(0, 10, PLC_Addr_Function, PLC_Function_Data.Length, PLC_Function_Data, 35, 40) = False Then

                WorkNum = 0
                Return False
            End If
            DelayTime(100)
            If ReadWriteData(0, 10, PLC_Addr_CycleTimer, PLC_CycleTimer_Data.Length, PLC_CycleTimer_Data, 45, 50) = False Then

                WorkNum = 0
                Return False
            End If
            DelayTime(100)
            If ReadWriteData(0, 10, PLC_Addr_CommRT, PLC_CommRT_Data.Length, PLC_CommRT_Data, 50, 55) = False Then

                WorkNum = 0
                Return False
            End If
            DelayTime(100)
            If ReadWriteData(0, 10, PLC_Addr_CustomDis, PLC_CustomDis_Data.Length, PLC_CustomDis_Data, 55, 70) = False Then

                WorkNum = 0
                Return False
            End If
            DelayTime(100)

            ' With no rows the logic write is skipped; otherwise TwoToOneArray keeps only the
            ' first PLC_Count rows, so 3 rows send 48 bytes.
            If PLC_Count > 0 Then
                Dim writeData() As Byte = TwoToOneArray(PLC_Logic_Data, PLC_Count)
                If ReadWriteData(0, 10, PLC_Addr_LogicV18, writeData.Length, writeData, 70, 95) = False Then

                    WorkNum = 0
                    Return False
                End If
                DelayTime(100)
            End If
            If ReadWriteData(0, 9, PLC_Addr_PLCCount, 2, Nothing, -1, -1) = False Then
                WorkNum = 0
                Return False
            End If
            ' The result is set before the progress bar reaches 100. If anything throws, the Catch
            ' only prints, and the function returns its default of False.
            WritePLCData = True

            Common.ProgressBar.Value = 100
        Catch Exception As Exception
            Debug.Print(Exception.ToString())
        End Try
    End Function
    ''' <summary>
    ''' Loads the program from the device at Common.ModAddr into the module buffers. The count word
    ''' comes first, because the second read's length depends on it; a failed read clears WorkNum
    ''' and returns False, while a count above 690 returns False with the buffers untouched.
    ''' </summary>
    Public Function ReadPLCData() As Boolean
        Frm_PLC.ListBox2.Items.Clear()

        Dim StartProgress As Short
        Dim ProgressScale As Short
        Dim StartAddr As UShort = PLC_Addr_ReadDataV18
        If ReadWriteData(Common.ModAddr, 3, StartAddr, 1, Nothing, -1, -1) = False Then

            WorkNum = 0
            Return False
        End If

        ' InData holds the words from the last ReadWriteData call; its first word is the number of
        ' logic rows.
        PLC_Count = InData(0)
        ' More than 690 rows would overrun the first dimension of PLC_Logic_Data, so the read
        ' stops here.
        If PLC_Count > 690 Then
            Return False
        End If
        StartProgress = -1
        ProgressScale = -1
        ' The trailing pair 40, 100 is passed only when there are more than 10 rows; smaller reads
        ' pass -1, -1.
        If PLC_Count > 10 Then
            StartProgress = 40
            ProgressScale = 100
        End If
        ' 40 + 40 + 600 + 80 + 440 + 1680 = 2880 bytes of fixed blocks plus 16 per row, so
        ' PLC_Count = 3 asks for 2928.
        If ReadWriteData(Common.ModAddr, 3, StartAddr + 1, PLC_Count * 16 + 40 + 40 + 600 + 80 + 440 + 1680, Nothing, StartProgress, ProgressScale) = False Then
            WorkNum = 0
            Return False
        End If

        ' Each word splits into two bytes, low first: InData(0) = &H1234 gives tempPLCData(0) =
        ' &H34 and tempPLCData(1) = &H12.
        ReDim tempPLCData(InData.Length * 2 - 1)
        For i As Integer = 0 To InData.Length - 1
            tempPLCData(i * 2) = InData(i) And &HFF
            tempPLCData(i * 2 + 1) = InData(i) >> 8
        Next

        ' Byte offsets follow the write order: timer 0–39, counter 40–79, function 80–679, cycle
        ' timer 680–759, communication 760–1199, custom display 1200–2879.
        For i As Integer = 0 To 39
            PLC_Timer_Data(i) = tempPLCData(i)
        Next

        For i As Integer = 40 To 79
            PLC_Counter_Data(i - 40) = tempPLCData(i)
        Next

        For i As Integer = 80 To 679
            PLC_Function_Data(i - 80) = tempPLCData(i)
        Next

        For i As Integer = 680 To 759
            PLC_CycleTimer_Data(i - 680) = tempPLCData(i)
        Next

        For i As Integer = 760 To 1199
            PLC_CommRT_Data(i - 760) = tempPLCData(i)
        Next

        For i As Integer = 1200 To 2879


            PLC_CustomDis_Data(i - 1200) = tempPLCData(i)
        Next
        Dim k As UShort
        ' With no rows, the blocks are loaded but PLC_Logic_Data keeps whatever rows it already
        ' held.
        If PLC_Count = 0 Then
            Return True
        End If

        ' Row i starts at byte 2880 + i * 16, so row 2 fills from bytes 2912 to 2927.
        For i As Integer = 0 To PLC_Count - 1
            For k = 0 To 15
                PLC_Logic_Data(i, k) = tempPLCData(2880 + i * 16 + k)
            Next
        Next

        Return True
    End Function
    ''' <summary>
    ''' Fills one leaf node from row i of a 16-byte-per-row table. Byte 4 selects the condition
    ''' type, and the case then reads its own bytes and sets LblTop and, for comparisons, LblBottom.
    ''' Comparison rows keep the operator ID in byte 7 and two signed 32-bit values in bytes 8–11
    ''' and 12–15. Operator ID 5 shows both values around the operator text; any other ID shows the
    ''' operator followed by the first value.
    ''' </summary>
    Private Sub RestoreNode(ByRef tempNode As PLC_Condition_Node, ByVal i As Integer, ByVal tempPLCData(,) As Byte)
        tempNode.NodeType = Enum_NodeType.Leaf
        ' A type byte that matches no case leaves the node typed but with no labels set.
        tempNode.NodeConditionType = tempPLCData(i, 4)
        Dim Unit As String
        With tempNode
            Select Case tempPLCData(i, 4)
                Case Enum_NodeConditionType.Enum_FristCondition
                    ' 16-bit index with byte 6 high and byte 5 low; the label text is looked up in
                    ' the current language's table.
                    tempNode.Source = tempPLCData(i, 6) * &H100 + tempPLCData(i, 5)
                    If Common.Language = Common._Language.Language_Chinese Then
                        tempNode.LblTop.Text = Output_10_C(tempNode.Source)
                    ElseIf Common.Language = Common._Language.Language_Taiwan Then
                        tempNode.LblTop.Text = Output_10_TW(tempNode.Source)
                    Else
                        tempNode.LblTop.Text = Output_10_E(tempNode.Source)
                    End If
                Case Enum_NodeConditionType.Enum_CounterCondition
                    tempNode.Counter = tempPLCData(i, 5)
                    ' Stored indexes are zero-based and shown one-based: Counter = 0 displays
                    ' "Counter# 1".
                    tempNode.LblTop.Text = GetLanStr("计数器 ", "Counter# ", "計數器 ") & (tempNode.Counter + 1).ToString()
                Case Enum_NodeConditionType.Enum_TimerCondition
                    tempNode.Timer = tempPLCData(i, 5)
                    tempNode.LblTop.Text = GetLanStr("定时器 ", "Timer# ", "定時器 ") & (tempNode.Timer + 1).ToString()

                Case Enum_NodeConditionType.Enum_InstrumentCondition
                    tempNode.Instrument = tempPLCData(i, 5)
                    tempNode.InstrumentOperator_ID = tempPLCData(i, 7)
                    ' Little-endian 32-bit value from bytes 8–11; bytes &H10, &H27, 0, 0 give
                    ' 10000. CInt(byte 11) << 24 goes negative when byte 11 is &H80 or above, so
                    ' the top bit acts as a sign.
                    tempNode.Operator_Value1 = (CInt(tempPLCData(i, 11)) << 24) + CInt(tempPLCData(i, 10)) * &H10000 + CInt(tempPLCData(i, 9)) * &H100 + tempPLCData(i, 8)
                    tempNode.Operator_Value2 = (CInt(tempPLCData(i, 15)) << 24) + CInt(tempPLCData(i, 14)) * &H10000 + CInt(tempPLCData(i, 13)) * &H100 + tempPLCData(i, 12)

                    If Common.Language = Common._Language.Language_Chinese Then
                        tempNode.LblTop.Text = Str_InstrumentBus_C(tempNode.Instrument)
                    ElseIf Common.Language = Common._Language.Language_Taiwan Then
                        tempNode.LblTop.Text = Str_InstrumentBus_TW(tempNode.Instrument)

                    Else
                        tempNode.LblTop.Text = Str_InstrumentBus_E(tempNode.Instrument)

                    End If

                    Unit = GetUnit(tempNode.Instrument)
                    ' ID 5 displays both values, each with its unit.
                    If tempNode.InstrumentOperator_ID = 5 Then
                        Select Case tempNode.Instrument


                            Case Enum_Variable.V35_GeneratorVoltageA, Enum_Variable.V46_MainsVoltageA
                                ' These readings are stored in tenths: 2305 displays as "230.5V"
                                ' when GetUnit returns "V".
                                tempNode.LblBottom.Text = Format(tempNode.Operator_Value1 / 10, "0.0") & Unit &
                                    Str_Operator_C(tempNode.InstrumentOperator_ID) & Format(tempNode.Operator_Value2 / 10, "0.0") & Unit

                            Case Enum_Variable.V6_GeneratorFrequency, Enum_Variable.V13_MainsFrequency,
                                 Enum_Variable.V30_GeneratorCosΦA, Enum_Variable.V31_GeneratorCosΦB,
                                 Enum_Variable.V32_GeneratorCosΦC, Enum_Variable.V33_GeneratorCosΦSum


                                ' Frequency and cos readings are stored in hundredths: 5000
                                ' displays as "50.00".
                                tempNode.LblBottom.Text = Format(tempNode.Operator_Value1 / 100, "0.00") & Unit &
                                     Str_Operator_C(tempNode.InstrumentOperator_ID) & Format(tempNode.Operator_Value2 / 100, "0.00") & Unit
                            Case Enum_Variable.V0_Status, Enum_Variable.V1_Switchs, Enum_Variable.V2_Warning, Enum_Variable.V3_Shutdown,
                                 Enum_Variable.V4_TripStop, Enum_Variable.V5_TripStopAlarm, Enum_Variable.V7_MainsVoltageAB,
                                 Enum_Variable.V8_MainsVoltageBC, Enum_Variable.V9_MainsVoltageCA, Enum_Variable.V10_GeneratorVoltageAB,
                                 Enum_Variable.V11_GeneratorVoltageBC, Enum_Variable.V12_GeneratorVoltageCA, Enum_Variable.V14_GeneratorCurrentA,
                                 Enum_Variable.V15_GeneratorCurrentB, Enum_Variable.V16_GeneratorCurrentC, Enum_Variable.V17_GeneratorCurrentAvg,
                                 Enum_Variable.V18_GeneratorPowerA, Enum_Variable.V19_GeneratorPowerB, Enum_Variable.V20_GeneratorPowerC,
                                 Enum_Variable.V21_GeneratorPowerSum, Enum_Variable.V22_GeneratorReactivePowerA, Enum_Variable.V23_GeneratorReactivePowerB,
                                 Enum_Variable.V24_GeneratorReactivePowerC, Enum_Variable.V25_GeneratorReactivePowerSum, Enum_Variable.V26_GeneratorApparentPowerA,
                                 Enum_Variable.V27_GeneratorApparentPowerB, Enum_Variable.V28_GeneratorApparentPowerC, Enum_Variable.V29_GeneratorApparentPowerSum,
                                 Enum_Variable.V53_Bus_P, Enum_Variable.V54_Bus_Q
                                ' This group also uses tenths.
                                tempNode.LblBottom.Text = Format(tempNode.Operator_Value1 / 10, "0.0") & Unit &
                                     Str_Operator_C(tempNode.InstrumentOperator_ID) & Format(tempNode.Operator_Value2 / 10, "0.0") & Unit

                            Case Else
                                ' Any other reading is shown as the raw integer with its unit.
                                tempNode.LblBottom.Text = tempNode.Operator_Value1 & Unit &
                                    Str_Operator_C(tempNode.InstrumentOperator_ID) & tempNode.Operator_Value2 & Unit
                        End Select
                    Else
                        Select Case tempNode.Instrument


                            Case Enum_Variable.V35_GeneratorVoltageA, Enum_Variable.V46_MainsVoltageA
                                ' Single-value form with the same scaling as above: operator text,
                                ' then the scaled first value and unit.
                                tempNode.LblBottom.Text = Str_Operator_C(tempNode.InstrumentOperator_ID) & Format(tempNode.Operator_Value1 / 10, "0.0") & Unit

                            Case Enum_Variable.V6_GeneratorFrequency, Enum_Variable.V13_MainsFrequency,
                                 Enum_Variable.V30_GeneratorCosΦA, Enum_Variable.V31_GeneratorCosΦB,
                                 Enum_Variable.V32_GeneratorCosΦC, Enum_Variable.V33_GeneratorCosΦSum


                                tempNode.LblBottom.Text = Str_Operator_C(tempNode.InstrumentOperator_ID) & Format(tempNode.Operator_Value1 / 100, "0.00") & Unit
                            Case Enum_Variable.V0_Status, Enum_Variable.V1_Switchs, Enum_Variable.V2_Warning, Enum_Variable.V3_Shutdown,
                                 Enum_Variable.V4_TripStop, Enum_Variable.V5_TripStopAlarm, Enum_Variable.V7_MainsVoltageAB,
                                 Enum_Variable.V8_MainsVoltageBC, Enum_Variable.V9_MainsVoltageCA, Enum_Variable.V10_GeneratorVoltageAB,
                                 Enum_Variable.V11_GeneratorVoltageBC, Enum_Variable.V12_GeneratorVoltageCA, Enum_Variable.V14_GeneratorCurrentA,
                                 Enum_Variable.V15_GeneratorCurrentB, Enum_Variable.V16_GeneratorCurrentC, Enum_Variable.V17_GeneratorCurrentAvg,
                                 Enum_Variable.V18_GeneratorPowerA, Enum_Variable.V19_GeneratorPowerB, Enum_Variable.V20_GeneratorPowerC,
                                 Enum_Variable.V21_GeneratorPowerSum, Enum_Variable.V22_GeneratorReactivePowerA, Enum_Variable.V23_GeneratorReactivePowerB,
                                 Enum_Variable.V24_GeneratorReactivePowerC, Enum_Variable.V25_GeneratorReactivePowerSum, Enum_Variable.V26_GeneratorApparentPowerA,
                                 Enum_Variable.V27_GeneratorApparentPowerB, Enum_Variable.V28_GeneratorApparentPowerC, Enum_Variable.V29_GeneratorApparentPowerSum,
                                 Enum_Variable.V53_Bus_P, Enum_Variable.V54_Bus_Q

                                ' Tenths scaling, as in the two-value branch.
                                tempNode.LblBottom.Text = Str_Operator_C(tempNode.InstrumentOperator_ID) & Format(tempNode.Operator_Value1 / 10, "0.0") & Unit

                            Case Else
                                tempNode.LblBottom.Text = Str_Operator_C(tempNode.InstrumentOperator_ID) & tempNode.Operator_Value1 & Unit
                        End Select

                    End If

                Case Enum_NodeConditionType.Enum_VariableCondition
                    tempNode.VariableNum = tempPLCData(i, 5)
                    tempNode.VariableOperator_ID = tempPLCData(i, 7)
                    tempNode.VariableValue1 = (CInt(tempPLCData(i, 11)) << 24) + CInt(tempPLCData(i, 10)) * &H10000 + CInt(tempPLCData(i, 9)) * &H100 + tempPLCData(i, 8)
                    tempNode.VariableValue2 = (CInt(tempPLCData(i, 15)) << 24) + CInt(tempPLCData(i, 14)) * &H10000 + CInt(tempPLCData(i, 13)) * &H100 + tempPLCData(i, 12)
                    ' Variables are shown one-based: VariableNum = 0 displays "X1".
                    tempNode.LblTop.Text = "X" & (tempNode.VariableNum + 1).ToString()
                    If tempNode.VariableOperator_ID = 5 Then
                        tempNode.LblBottom.Text = tempNode.VariableValue1 & Str_Operator_C(tempNode.VariableOperator_ID) & tempNode.VariableValue2
                    Else
                        tempNode.LblBottom.Text = Str_Operator_C(tempNode.VariableOperator_ID) & tempNode.VariableValue1
                    End If

                Case Enum_NodeConditionType.Enum_DateCondition_1
                    ' Each time is 16 bits, with the hour in the high byte and the minute in the
                    ' low byte.
                    tempNode.StartTime = tempPLCData(i, 9) * &H100 + tempPLCData(i, 8)
                    tempNode.EndTime = tempPLCData(i, 11) * &H100 + tempPLCData(i, 10)
                    ' StartTime = &H081E displays as "08:30", since &H081E \ 256 = 8 and &H081E
                    ' And &HFF = 30.
                    tempNode.LblTop.Text = Format(tempNode.StartTime \ 256, "00") & ":" & Format(tempNode.StartTime And &HFF, "00") & "->" &
                        Format(tempNode.EndTime \ 256, "00") & ":" & Format(tempNode.EndTime And &HFF, "00")

                Case Enum_NodeConditionType.Enum_DateCondition_2
                    tempNode.DayOfWeek = tempPLCData(i, 8)
                    ' DayOfWeek is a bit mask; GetDisplayStr lists one name per set bit.
                    tempNode.LblTop.Text = GetDisplayStr(tempNode.DayOfWeek, Str_Week_C, Str_Week_E, Str_Week_TW)

                Case Enum_NodeConditionType.Enum_DateCondition_3
                    ' Built with Double arithmetic from bytes 8–11, so all 32 day bits are kept
                    ' before conversion.
                    tempNode.DayOfMonth = tempPLCData(i, 11) * 16777216.0 + tempPLCData(i, 10) * 65536.0 + tempPLCData(i, 9) * 256.0 + tempPLCData(i, 8)
                    tempNode.LblTop.Text = GetDisplayStr(tempNode.DayOfMonth, Str_Day_C, Str_Day_E, Str_Day_TW)
                Case Enum_NodeConditionType.Enum_DateCondition_4
                    tempNode.WeekInMonth = tempPLCData(i, 8)
                    tempNode.LblTop.Text = GetDisplayStr(tempNode.WeekInMonth, Str_WeekInMonth_C, Str_WeekInMonth_E, Str_WeekInMonth_TW)

                Case Enum_NodeConditionType.Enum_DateCondition_5
                    tempNode.Month = tempPLCData(i, 9) * &H100 + tempPLCData(i, 8)
                    tempNode.LblTop.Text = GetDisplayStr(tempNode.Month, Str_Month_C, Str_Month_E, Str_Month_TW)

                Case Enum_NodeConditionType.Enum_DateCondition_6
                    tempNode.Year = tempPLCData(i, 8)
                    ' Text "20" is placed before the decimal byte value.
                    tempNode.LblTop.Text = "20" & tempNode.Year

                Case Enum_NodeConditionType.Enum_ButtonCondition

                    ' 16-bit button mask, byte 9 high and byte 8 low, expanded by GetDisplayStr.
                    tempNode.Buttons = tempPLCData(i, 9) * &H100 + tempPLCData(i, 8)
                    tempNode.LblTop.Text = GetDisplayStr(tempNode.Buttons, Str_Button_20_C, Str_Button_20_E, Str_Button_20_TW)

                Case Enum_NodeConditionType.Enum_ParameterCondition
                    tempNode.Parameter_Address = tempPLCData(i, 6) * &H100 + tempPLCData(i, 5)
                    tempNode.VariableOperator_ID = tempPLCData(i, 7)
                    tempNode.VariableValue1 = (CInt(tempPLCData(i, 11)) << 24) + CInt(tempPLCData(i, 10)) * &H10000 + CInt(tempPLCData(i, 9)) * &H100 + tempPLCData(i, 8)
                    tempNode.VariableValue2 = (CInt(tempPLCData(i, 15)) << 24) + CInt(tempPLCData(i, 14)) * &H10000 + CInt(tempPLCData(i, 13)) * &H100 + tempPLCData(i, 12)
                    ' The parameter address is shown as stored, not one-based.
                    tempNode.LblTop.Text = "P" & tempNode.Parameter_Address
                    If tempNode.VariableOperator_ID = 5 Then
                        tempNode.LblBottom.Text = tempNode.VariableValue1 & Str_Operator_C(tempNode.VariableOperator_ID) & tempNode.VariableValue2
                    Else
                        tempNode.LblBottom.Text = Str_Operator_C(tempNode.VariableOperator_ID) & tempNode.VariableValue1
                    End If

                Case Enum_NodeConditionType.Enum_CycleTimerCondition
                    tempNode.Timer = tempPLCData(i, 5)
                    ' English text matches the ordinary timer label; only the Chinese texts
                    ' differ.
                    tempNode.LblTop.Text = GetLanStr("周期定时器 ", "Timer# ", "周期定時器 ") & (tempNode.Timer + 1).ToString()

                Case Enum_NodeConditionType.Enum_CommRTCondition
                    tempNode.VariableNum = tempPLCData(i, 5)
                    tempNode.VariableOperator_ID = tempPLCData(i, 7)
                    tempNode.VariableValue1 = (CInt(tempPLCData(i, 11)) << 24) + CInt(tempPLCData(i, 10)) * &H10000 + CInt(tempPLCData(i, 9)) * &H100 + tempPLCData(i, 8)
                    tempNode.VariableValue2 = (CInt(tempPLCData(i, 15)) << 24) + CInt(tempPLCData(i, 14)) * &H10000 + CInt(tempPLCData(i, 13)) * &H100 + tempPLCData(i, 12)

                    ' The communication label comes from a single table whatever the language.
                    tempNode.LblTop.Text = Str_CommRT(tempNode.VariableNum)

                    If tempNode.VariableOperator_ID = 5 Then
                        tempNode.LblBottom.Text = tempNode.VariableValue1 & Str_Operator_C(tempNode.VariableOperator_ID) & tempNode.VariableValue2
                    Else
                        tempNode.LblBottom.Text = Str_Operator_C(tempNode.VariableOperator_ID) & tempNode.VariableValue1
                    End If

            End Select

        End With
    End Sub

    ''' <summary>
    ''' Flattens a 2-D byte table row by row into Dest(i * columns + j). Nums = -1 copies every row;
    ''' any other value copies only the first Nums rows, which must not exceed the row count.
    ''' </summary>
    Public Function TwoToOneArray(ByVal Source(,) As Byte, Optional ByVal Nums As Short = -1) As Byte()
        Dim i, j As Integer
        If Nums = -1 Then

            Dim Dest(Source.Length - 1) As Byte
            For i = 0 To Source.GetLength(0) - 1
                For j = 0 To Source.GetLength(1) - 1
                    Dest(i * Source.GetLength(1) + j) = Source(i, j)
                Next
            Next
            Return Dest

        Else
            ' Nums = 3 on a 16-column table gives 48 bytes. Nums = 0 declares Dest(-1), which is
            ' an empty array.
            Dim Dest(Nums * Source.GetLength(1) - 1) As Byte
            For i = 0 To Nums - 1
                For j = 0 To Source.GetLength(1) - 1
                    Dest(i * Source.GetLength(1) + j) = Source(i, j)
                Next
            Next
            Return Dest

        End If

    End Function
    ' 功能:  返回Instrument物理量的单位
    Public Function GetUnit(ByVal InstrumentValue As Byte) As String
        ' V35 and V46 return "V" like the line-voltage group. V39, V40, V48, V50, V52 and any
        ' unlisted value return an empty string.
        Select Case InstrumentValue
            Case Enum_Variable.V0_Status, Enum_Variable.V1_Switchs, Enum_Variable.V2_Warning, Enum_Variable.V3_Shutdown,
                 Enum_Variable.V4_TripStop, Enum_Variable.V5_TripStopAlarm, Enum_Variable.V7_MainsVoltageAB,
                 Enum_Variable.V8_MainsVoltageBC, Enum_Variable.V9_MainsVoltageCA, Enum_Variable.V10_GeneratorVoltageAB,
                 Enum_Variable.V11_GeneratorVoltageBC, Enum_Variable.V12_GeneratorVoltageCA


                Return "V"

            Case Enum_Variable.V6_GeneratorFrequency, Enum_Variable.V13_MainsFrequency


                Return "Hz"

            Case Enum_Variable.V14_GeneratorCurrentA, Enum_Variable.V15_GeneratorCurrentB, Enum_Variable.V16_GeneratorCurrentC,
                Enum_Variable.V17_GeneratorCurrentAvg


                Return "A"

            Case Enum_Variable.V18_GeneratorPowerA, Enum_Variable.V19_GeneratorPowerB, Enum_Variable.V20_GeneratorPowerC,
                 Enum_Variable.V21_GeneratorPowerSum, Enum_Variable.V53_Bus_P


                Return "kW"

            Case Enum_Variable.V22_GeneratorReactivePowerA, Enum_Variable.V23_GeneratorReactivePowerB, Enum_Variable.V24_GeneratorReactivePowerC,
                Enum_Variable.V25_GeneratorReactivePowerSum, Enum_Variable.V54_Bus_Q

                Return "kvar"
            Case Enum_Variable.V26_GeneratorApparentPowerA, Enum_Variable.V27_GeneratorApparentPowerB, Enum_Variable.V28_GeneratorApparentPowerC,
                Enum_Variable.V29_GeneratorApparentPowerSum


                Return "kVA"

            Case Enum_Variable.V34_GeneratorRotorSpeed


                Return "r/min"

            Case Enum_Variable.V35_GeneratorVoltageA, Enum_Variable.V46_MainsVoltageA


                Return "V"

            Case Enum_Variable.V36_WaterTemp


                Return "°C"

            Case Enum_Variable.V37_OilPressure


                Return "kPa"
            Case Enum_Variable.V38_Load


                Return "%"
            Case Enum_Variable.V39_Load_A, Enum_Variable.V40_Load_B


                Return ""

            Case Enum_Variable.V41_Load_C, Enum_Variable.V44_GensExportkWh, Enum_Variable.V45_GensTotalkWh


                Return "kWh"

            Case Enum_Variable.V42_MainsExportkWh


                Return "kWh"

            Case Enum_Variable.V43_MainsExportkVARh


                Return "kvarh"
            Case Enum_Variable.V47_GensWorkTotalTime, Enum_Variable.V49_MainsWorkTime, Enum_Variable.V51_AuxWorkTime


                Return "h"
            Case Enum_Variable.V48_Cranks, Enum_Variable.V50_MainsCubes, Enum_Variable.V52_AuxCubes


                Return ""
            Case Else

                Return ""
        End Select
    End Function
    '获取周、月、年等显示字符串函数
    Private Function GetDisplayStr(ByVal value As UInteger, ByVal Str_C() As String,
                                   ByVal Str_E As String(), ByVal Str_TW() As String) As String
        Dim Str As String = ""
        Dim i As Integer
        Dim strtemp() As String
        If Common.Language = Common._Language.Language_Chinese Then
            ' Zero has no bits set, so the "unused" text is returned in place of an empty list.
            If value = 0 Then
                Return "未使用"
            End If
            strtemp = Str_C

        ElseIf Common.Language = Common._Language.Language_Taiwan Then
            If value = 0 Then
                Return "未使用"
            End If
            strtemp = Str_TW


        Else
            If value = 0 Then
                Return "No Used"
            End If
            strtemp = Str_E

        End If
        Str = ""
        ' Bit i selects strtemp(i), and names are joined with commas: value = 5 (bits 0 and 2)
        ' gives strtemp(0) & "," & strtemp(2). Bits at or above the array length are ignored.
        For i = 0 To strtemp.Length - 1
            If ((value >> i) And 1UI) = 1 Then
                Str = IIf(Str = "", "", Str & ",") & strtemp(i)
            End If
        Next
        Return Str

    End Function

    ''' <summary>
    ''' Any language other than Chinese or Taiwan gets the English string.
    ''' </summary>
    Private Function GetLanStr(ByVal Str_C As String, ByVal Str_E As String, ByVal Str_TW As String) As String
        If Common.Language = Common._Language.Language_Chinese Then
            Return Str_C
        ElseIf Common.Language = Common._Language.Language_Taiwan Then
            Return Str_TW
        Else
            Return Str_E
        End If
    End Function
End Module
