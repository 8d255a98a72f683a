' Holds a controller logic program and its related tables in shared byte arrays, and moves them
' between this tool and the device through ReadWriteData. WritePLCData sends the sections one by
' one: a function-9 request with arguments 0 and 1, then function-10 writes of the count and each
' table, then a closing function-9 request with argument 2. ReadPLCData reads the count register
' and then one block, and splits it back into the same arrays. The layout depends on
' RealTimeData(169): below 12 has no custom display section and logic starts at offset 1200, while
' 12 and up adds 1680 display bytes and logic starts at 2880. RestoreNode decodes one 16-byte
' logic row into label text, helped by the unit, bitmask and language helpers.
Imports NorleNix.Common
Imports NorleNix.SharedFun
Imports NorleNix.ModbusCommClass

Module Mod_PLCReadWrite

    ''' <summary>
    ''' The write addresses are contiguous and follow the byte sizes in the comments. For example,
    ''' 0x8018002 + 40 = 0x801802A, and 0x80182FA + 440 = 0x80184B2. CustomDis and LogicV11 share
    ''' 0x80184B2, so older logic overlays the display area, and LogicV12 = 0x80184B2 + 1680 =
    ''' 0x8018B42 comes right after it.
    ''' </summary>
    Public Const PLC_Addr_PLCCount As UInt32 = &H8018000UI ' 2字节
    Public Const PLC_Addr_Timer As UInt32 = &H8018002UI    ' 40字节
    Public Const PLC_Addr_Counter As UInt32 = &H801802AUI  ' 40字节
    Public Const PLC_Addr_Function As UInt32 = &H8018052UI  ' 600字节
    Public Const PLC_Addr_CycleTimer As UInt32 = &H80182AAUI  '80字节
    Public Const PLC_Addr_CommRT As UInt32 = &H80182FAUI  '440字节
    Public Const PLC_Addr_CustomDis As UInt32 = &H80184B2UI  '1680字节
    Public Const PLC_Addr_LogicV11 As UInt32 = &H80184B2UI  '690条逻辑,每条16字节
    Public Const PLC_Addr_LogicV12 As UInt32 = &H8018B42UI  '690条逻辑,每条16字节

    ''' <summary>
    ''' ReadPLCData reads the logic count at this address and the data block from the next address
    ''' on.
    ''' </summary>
    Public Const PLC_Addr_ReadDataV11 As UInt16 = 40000US
    Public Const PLC_Addr_ReadDataV12 As UInt16 = 43000US

    Public PLC_Count As Integer

    Public Const PLC_Addr_DebugData As UInt16 = &HC350US
    ''' <summary>
    ''' The table has 690 rows of 16 bytes. RestoreNode reads byte 4 as the condition type, bytes
    ''' 5-6 as a little-endian source or index, byte 7 as the operator id, bytes 8-11 as value 1 and
    ''' bytes 12-15 as value 2.
    ''' </summary>
    Public PLC_Logic_Data(689, 15) As Byte
    ''' <summary>
    ''' Each array size matches the byte count of its write address constant and its slice in
    ''' ReadPLCData.
    ''' </summary>
    Public PLC_Timer_Data(39) As Byte
    Public PLC_Counter_Data(39) As Byte
    Public PLC_Function_Data(599) As Byte
    Public PLC_CycleTimer_Data(79) As Byte
    Public PLC_CommRT_Data(439) As Byte
    Public PLC_CustomDis_Data(1679) As Byte
    Public PLC_Debug_Data(322) As UInt16

    Public PLC_Debug_Use_Flag(39) As Boolean
    Public PLC_Debug_Use_Counter(19) As Boolean
    Public PLC_Debug_Use_Timer(19) As Boolean
    Public PLC_Debug_Use_Variable(39) As Boolean
    Public PLC_Debug_Use_CycleTimer(19) As Boolean
    Public PLC_Debug_Use_CommRT(79) As Boolean
    ''' <summary>
    ''' Byte image of the last block read, two bytes per register with the low byte first.
    ''' </summary>
    Private tempPLCData() As Byte

    ''' <summary>
    ''' ReDim without Preserve gives fresh zero-filled tables. PLC_Logic_Data is not reallocated,
    ''' but with PLC_Count at 0 none of its rows are written.
    ''' </summary>
    Public Sub InitPLC()

        PLC_Count = 0
        ReDim PLC_Timer_Data(39)
        ReDim PLC_Counter_Data(39)
        ReDim PLC_Function_Data(599)
        ReDim PLC_CycleTimer_Data(79)
        ReDim PLC_CommRT_Data(439)
        ReDim PLC_CustomDis_Data(1679)

    End Sub

    ''' <summary>
    ''' Returns True only when every request in the sequence succeeds. The last two arguments of
    ''' each call rise from 10,15 to 70,95, between the ProgressBar values of 10 here and 100 at the
    ''' end.
    ''' </summary>
    Function WritePLCData() As Boolean

        Dim t As Byte()
        WritePLCData = False

        Try
            ProgressBar.Value = 10
            ' Opening function-9 request with argument 0 and no data, followed 10 ms later by
            ' argument 1 and a 250 ms pause before any data is sent.
            If ReadWriteData(0, 9, PLC_Addr_PLCCount, 0, Nothing, 10, 15) = False Then
                ' Each failure clears WorkNum and stops the sequence, so later sections are not
                ' sent.
                WorkNum = 0
                Return (False)
            End If
            CommonFun.DelayTime(10)

            If ReadWriteData(0, 9, PLC_Addr_PLCCount, 1, Nothing, 15, 20) = False Then
                WorkNum = 0
                Return (False)
            End If
            CommonFun.DelayTime(250)

            Dim PLCNums(1) As Byte
            ' Count is sent low byte first, for example 300 becomes 0x2C, 0x01.
            PLCNums(0) = CByte(PLC_Count And 255)
            PLCNums(1) = CByte(PLC_Count >> 8)
            If ReadWriteData(0, 10, PLC_Addr_PLCCount, 2, PLCNums, _
                   20, 25) = False Then
                WorkNum = 0
                Return (False)
            End If

            CommonFun.DelayTime(100)
            If ReadWriteData(0, 10, PLC_Addr_Timer, CUShort(PLC_Timer_Data.Length), PLC_Timer_Data, _
                   25, 28) = False Then
                WorkNum = 0
                Return (False)
            End If

            CommonFun.DelayTime(100)
            If ReadWriteData(0, 10, PLC_Addr_Counter, CUShort(PLC_Counter_Data.Length), PLC_Counter_Data, _
                   28, 30) = False Then
                WorkNum = 0
                Return (False)
            End If

            CommonFun.DelayTime(100)
            If ReadWriteData(0, 10, PLC_Addr_Function, CUShort(PLC_Function_Data.Length), PLC_Function_Data, _
                   35, 40) = False Then
                WorkNum = 0
                Return (False)
            End If

            CommonFun.DelayTime(100)
            If ReadWriteData(0, 10, PLC_Addr_CycleTimer, CUShort(PLC_CycleTimer_Data.Length), PLC_CycleTimer_Data, _
                   45, 50) = False Then
                WorkNum = 0
                Return (False)
            End If

            CommonFun.DelayTime(100)
            If ReadWriteData(0, 10, PLC_Addr_CommRT, CUShort(PLC_CommRT_Data.Length), PLC_CommRT_Data, _
                  50, 55) = False Then
                WorkNum = 0
                Return (False)
            End If

            CommonFun.DelayTime(100)
            ' Only devices at level 12 and up get the custom display section, which matches the
            ' longer read layout in ReadPLCData.
            If RealTimeData(169) >= 12 Then
                If ReadWriteData(0, 10, PLC_Addr_CustomDis, CUShort(PLC_CustomDis_Data.Length), PLC_CustomDis_Data, _
                   55, 70) = False Then
                    WorkNum = 0
                    Return (False)
                End If

                CommonFun.DelayTime(100)
            End If

            ' Only the first PLC_Count rows are flattened, so 5 rows send 80 bytes. With no rows
            ' the logic write is skipped entirely.
            If PLC_Count > 0 Then
                t = TwoToOneArray(PLC_Logic_Data, CShort(PLC_Count))
                ' Level below 12 writes logic over the custom display address; 12 and up writes it
                ' after that section.
                If RealTimeData(169) < 12 Then
                    If ReadWriteData(0, 10, PLC_Addr_LogicV11, CUShort(t.Length), t, 70, 95) = False Then
                        WorkNum = 0
                        Return (False)
                    End If

                Else
                    If ReadWriteData(0, 10, PLC_Addr_LogicV12, CUShort(t.Length), t, 70, 95) = False Then
                        WorkNum = 0
                        Return (False)
                    End If
                End If
                CommonFun.DelayTime(100)
            End If

            ' Closing function-9 request with argument 2, sent only after all sections were
            ' written.
            If ReadWriteData(0, 9, PLC_Addr_PLCCount, 2, Nothing, _
                  -1, -1) = False Then
                WorkNum = 0
                Return (False)
            End If
            ' An exception thrown before this line goes to the empty Catch, and the function
            ' returns the False set at the start.
            WritePLCData = True
            ProgressBar.Value = 100

        Catch ex As Exception

        End Try
        Return (WritePLCData)

    End Function

    '读取PLC数据
    Function ReadPLCData() As Boolean

        ' Reads the whole program back and fills the shared arrays and PLC_Count. It returns False
        ' on a failed read or on a count above 690.
        Dim i As Integer
        Dim j As UInt16
        Dim NodeIndex As Short, ItemCount As Short
        Dim Len As UInt16
        Dim ReadAddr As UInt16

        ' ListBox2 on Frm_PLC is cleared even if the read then fails.
        Frm_PLC.ListBox2.Items.Clear()

        If RealTimeData(169) < 12 Then
            ReadAddr = Mod_PLCReadWrite.PLC_Addr_ReadDataV11
        Else
            ReadAddr = Mod_PLCReadWrite.PLC_Addr_ReadDataV12
        End If


        ' A single register at ReadAddr is read, and InData(0) becomes the number of logic rows.
        If ReadWriteData(NorleNix.Common.ModAddr, 3, ReadAddr, 1, Nothing, _
              -1, -1) = False Then
            WorkNum = 0
            Return (False)
        End If
        PLC_Count = CInt(InData(0))

        ' More than 690 rows would not fit PLC_Logic_Data, so the read stops here without touching
        ' the arrays or WorkNum.
        If PLC_Count > 690 Then
            Return (False)
        End If

        NodeIndex = -1
        ItemCount = -1
        ' The two arguments stay -1 unless the count exceeds 10, in which case 40 and 100 are
        ' passed with the block read.
        If PLC_Count > 10 Then
            NodeIndex = 40
            ItemCount = 100
        End If

        If RealTimeData(169) < 12 Then
            ' Fixed sections total 1200. For example, 10 logic rows give a length of 1360.
            Len = CUShort(PLC_Count * 16 + _
                          40 + 40 + 600 + 80 + 440)

            If ReadWriteData(NorleNix.Common.ModAddr, 3, ReadAddr + 1US, Len, _
                Nothing, NodeIndex, ItemCount) = False Then
                WorkNum = 0
                Return (False)
            End If
        Else
            ' Adds the 1680-byte custom display section, so 10 rows give 2880 + 160 = 3040.
            Len = CUShort(PLC_Count * 16 + _
                          40 + 40 + 600 + 80 + 440 + 1680)

            If ReadWriteData(NorleNix.Common.ModAddr, 3, ReadAddr + 1US, Len, _
                Nothing, NodeIndex, ItemCount) = False Then
                WorkNum = 0
                Return (False)
            End If
        End If

        ' Each 16-bit register becomes two bytes, low byte first, so 0x1234 gives 0x34, 0x12.
        ReDim tempPLCData(InData.Length * 2 - 1)
        For i = 0 To InData.Length - 1
            tempPLCData(i * 2) = CByte(InData(i) And 255)
            tempPLCData(i * 2 + 1) = CByte(InData(i) >> 8)
        Next

        ' Slice offsets match the write addresses minus PLC_Addr_Timer: counter at 40 (0x28),
        ' function at 80, cycle timer at 680, comm status at 760 and custom display at 1200
        ' (0x4B0).
        For i = 0 To 39
            PLC_Timer_Data(i) = tempPLCData(i)
        Next

        For i = 40 To 79
            PLC_Counter_Data(i - 40) = tempPLCData(i)
        Next

        For i = 80 To 679
            PLC_Function_Data(i - 80) = tempPLCData(i)
        Next

        '周期定时器
        For i = 680 To 759
            PLC_CycleTimer_Data(i - 680) = tempPLCData(i)
        Next

        '通讯实时状态
        For i = 760 To 1199
            PLC_CommRT_Data(i - 760) = tempPLCData(i)
        Next

        ' Custom display bytes exist in the image only at level 12 and up.
        If RealTimeData(169) >= 12 Then
            For i = 1200 To 2879
                PLC_CustomDis_Data(i - 1200) = tempPLCData(i)
            Next
        End If

        ' With no logic rows, PLC_Logic_Data keeps whatever it held before.
        If PLC_Count = 0 Then
            Return (True)
        End If

        ' Row i starts at 1200 + 16i below level 12 and at 2880 + 16i otherwise, so row 2 at level
        ' 12 starts at 2912.
        For i = 0 To PLC_Count - 1
            If RealTimeData(169) < 12 Then
                For j = 0 To 15US
                    PLC_Logic_Data(i, j) = tempPLCData(1200 + i * 16 + j)
                Next
            Else
                For j = 0 To 15US
                    PLC_Logic_Data(i, j) = tempPLCData(2880 + i * 16 + j)
                Next
            End If
        Next

        Return (True)

    End Function

    ''' <summary>
    ''' Fills a leaf node from logic row i: byte 4 picks the condition type, and the remaining bytes
    ''' set the node fields and the LblTop/LblBottom text. Types not listed here only get NodeType
    ''' and NodeConditionType.
    ''' </summary>
    Private Sub RestoreNode(ByRef tempNode As PLC_Condition_Node, ByVal i As Integer, ByVal tempPLCData(,) As Byte)

        tempNode.NodeType = Enum_NodeType.Leaf
        tempNode.NodeConditionType = tempPLCData(i, 4)

        Dim Unit As String

        Select Case tempPLCData(i, 4)

            Case 0 '输出
                ' Source is little-endian in bytes 5 (low) and 6 (high), so 0x02, 0x01 gives 258.
                tempNode.Source = CUShort(tempPLCData(i, 6) * 256 + tempPLCData(i, 5))
                If Language = _Language.Str_Language_C Then
                    tempNode.LblTop.Text = Output_C(tempNode.Source)
                ElseIf Language = _Language.Str_Language_TW Then
                    tempNode.LblTop.Text = Output_TW(tempNode.Source)
                Else
                    tempNode.LblTop.Text = Output_E(tempNode.Source)
                End If

            Case 1 '计数器
                tempNode.Counter = tempPLCData(i, 5)
                ' Shown 1-based, so a stored 0 displays as counter 1.
                tempNode.LblTop.Text = GetLanStr("计数器 ", "Counter# ", "計數器 ") & CInt(tempNode.Counter + 1)

            Case 2 '定时器
                tempNode.Timer = tempPLCData(i, 5)
                tempNode.LblTop.Text = GetLanStr("定时器 ", "Timer# ", "定時器 ") & CInt(tempNode.Timer + 1)

            Case 3 '仪表数据
                tempNode.Instrument = tempPLCData(i, 5)
                tempNode.InstrumentOperator_ID = tempPLCData(i, 7)
                ' Bytes 8-11 form a little-endian 32-bit value, for example 0xE8, 0x03, 0, 0 gives
                ' 1000. The 256.0 factor makes the sum a Double, because Integer arithmetic would
                ' overflow once the top byte exceeds 127.
                tempNode.Operator_Value1 = Cint32(CUInt(tempPLCData(i, 11) * 256.0 * 256 * 256 + _
                                                                        tempPLCData(i, 10) * 256.0 * 256 + _
                                                                        tempPLCData(i, 9) * 256.0 + tempPLCData(i, 8)))
                tempNode.Operator_Value2 = Cint32(CUInt(tempPLCData(i, 15) * 256.0 * 256 * 256 + _
                                                                        tempPLCData(i, 14) * 256.0 * 256 + _
                                                                        tempPLCData(i, 13) * 256.0 + tempPLCData(i, 12)))

                tempNode.LblTop.Text = Common_9400N.GetLanString(tempNode.Instrument, _
                    Str_Instrument_HGM9410N_C, Str_Instrument_HGM9410N_TW, Str_Instrument_HGM9410N_E, _
                    Str_Instrument_HGM9420N_C, Str_Instrument_HGM9420N_TW, Str_Instrument_HGM9420N_E)
                Unit = GetUnit(tempNode.Instrument)


                ' Operator id 5 shows both values around the operator; every other id shows the
                ' operator followed by value 1 only.
                If tempNode.InstrumentOperator_ID = 5 Then
                    ' Stored integers are scaled per instrument: 35 and 46 by 10, 6 and 13 by 100,
                    ' 30-33 by 1000, other codes from 0 to 29 by 10, and the rest are left raw.
                    ' For example, 950 at instrument 30 shows as 0.950.
                    Select Case tempNode.Instrument
                        Case 35, 46
                            tempNode.LblBottom.Text = Format(tempNode.Operator_Value1 / 10.0, "0.0") & Unit & _
                               Str_Operator_C(tempNode.InstrumentOperator_ID) & Format(tempNode.Operator_Value2 / 10.0, "0.0") & Unit

                        Case 6, 13
                            tempNode.LblBottom.Text = Format(tempNode.Operator_Value1 / 100.0, "0.00") & Unit & _
                               Str_Operator_C(tempNode.InstrumentOperator_ID) & Format(tempNode.Operator_Value2 / 100.0, "0.00") & Unit

                        Case 30, 31, 32, 33 '功率因数
                            tempNode.LblBottom.Text = Format(tempNode.Operator_Value1 / 1000.0, "0.000") & Unit & _
                               Str_Operator_C(tempNode.InstrumentOperator_ID) & Format(tempNode.Operator_Value2 / 1000.0, "0.000") & Unit

                        Case 0 To 5, 7 To 12, 14 To 29
                            tempNode.LblBottom.Text = Format(tempNode.Operator_Value1 / 10.0, "0.0") & Unit & _
                               Str_Operator_C(tempNode.InstrumentOperator_ID) & Format(tempNode.Operator_Value2 / 10.0, "0.0") & Unit

                        Case Else
                            tempNode.LblBottom.Text = CStr(tempNode.Operator_Value1) & Unit & _
                               Str_Operator_C(tempNode.InstrumentOperator_ID) & CStr(tempNode.Operator_Value2) & Unit

                    End Select
                Else

                    Select Case tempNode.Instrument
                        Case 35, 46
                            tempNode.LblBottom.Text = Str_Operator_C(tempNode.InstrumentOperator_ID) & _
                                                        Format(tempNode.Operator_Value1 / 10.0, "0.0") & Unit

                        Case 6, 13
                            tempNode.LblBottom.Text = Str_Operator_C(tempNode.InstrumentOperator_ID) & _
                                                        Format(tempNode.Operator_Value1 / 100.0, "0.00") & Unit

                        Case 30, 31, 32, 33 '功率因数
                            tempNode.LblBottom.Text = Str_Operator_C(tempNode.InstrumentOperator_ID) & _
                                                        Format(tempNode.Operator_Value1 / 1000.0, "0.000") & Unit

                        Case 0 To 5, 7 To 12, 14 To 29
                            tempNode.LblBottom.Text = Str_Operator_C(tempNode.InstrumentOperator_ID) & _
                                                        Format(tempNode.Operator_Value1 / 10.0, "0.0") & Unit

                        Case Else
                            tempNode.LblBottom.Text = Str_Operator_C(tempNode.InstrumentOperator_ID) & _
                                CStr(tempNode.Operator_Value1) & Unit
                    End Select
                End If


            Case 4 '变量
                tempNode.VariableNum = tempPLCData(i, 5)
                tempNode.VariableOperator_ID = tempPLCData(i, 7)

                tempNode.VariableValue1 = Cint32(CUInt(tempPLCData(i, 11) * 256.0 * 256 * 256 + _
                                                                        tempPLCData(i, 10) * 256.0 * 256 + _
                                                                        tempPLCData(i, 9) * 256.0 + tempPLCData(i, 8)))
                tempNode.VariableValue2 = Cint32(CUInt(tempPLCData(i, 15) * 256.0 * 256 * 256 + _
                                                                        tempPLCData(i, 14) * 256.0 * 256 + _
                                                                        tempPLCData(i, 13) * 256.0 + tempPLCData(i, 12)))

                ' Variables are labelled X with a 1-based number, so index 0 shows X1.
                tempNode.LblTop.Text = "X" & CInt(tempNode.VariableNum + 1)

                If tempNode.VariableOperator_ID = 5 Then
                    tempNode.LblBottom.Text = CStr(tempNode.VariableValue1) & Str_Operator_C(tempNode.VariableOperator_ID) & _
                                            CStr(tempNode.VariableValue2)
                Else
                    tempNode.LblBottom.Text = Str_Operator_C(tempNode.VariableOperator_ID) & _
                                            CStr(tempNode.VariableValue1)
                End If

            Case 5 '时间
                ' Each time packs two bytes, shown as high:low. For example, byte 9 = 8 and byte 8
                ' = 30 gives 08:30.
                tempNode.StartTime = CUShort(tempPLCData(i, 9) * 256 + tempPLCData(i, 8))
                tempNode.EndTime = CUShort(tempPLCData(i, 11) * 256 + tempPLCData(i, 10))
                tempNode.LblTop.Text = Format(tempNode.StartTime >> 8, "00") & ":" & Format(tempNode.StartTime And &HFF, "00") & _
                        "->" & Format(tempNode.EndTime >> 8, "00") & ":" & Format(tempNode.EndTime And &HFF, "00")


            Case 6 '星期
                ' Week, month, week-in-month and button values are bitmasks that GetDisplayStr
                ' turns into comma-joined names.
                tempNode.DayOfWeek = tempPLCData(i, 8)
                tempNode.LblTop.Text = GetDisplayStr(tempNode.DayOfWeek, Str_Week_C, Str_Week_E, Str_Week_TW)

            Case 7 '日期
                ' Day of month needs a full 32-bit mask, assembled like the operator values.
                tempNode.DayOfMonth = CUInt(tempPLCData(i, 11) * 256.0 * 256 * 256 + _
                                                                        tempPLCData(i, 10) * 256.0 * 256 + _
                                                                        tempPLCData(i, 9) * 256.0 + tempPLCData(i, 8))
                tempNode.LblTop.Text = GetDisplayStr(tempNode.DayOfMonth, Str_Day_C, Str_Day_E, Str_Day_TW)

            Case 8 '每月第几周
                tempNode.WeekInMonth = tempPLCData(i, 8)
                tempNode.LblTop.Text = GetDisplayStr(tempNode.WeekInMonth, Str_WeekInMonth_C, Str_WeekInMonth_E, Str_WeekInMonth_TW)

            Case 9 '月份
                tempNode.Month = CUShort(tempPLCData(i, 9) * 256 + tempPLCData(i, 8))
                tempNode.LblTop.Text = GetDisplayStr(tempNode.Month, Str_Month_C, Str_Month_E, Str_Month_TW)

            Case 10 '年
                ' A single byte is shown with "20" placed before its decimal value.
                tempNode.Year = tempPLCData(i, 8)
                tempNode.LblTop.Text = "20" & CStr(CUInt(tempNode.Year))

            Case 11 '按键
                tempNode.Buttons = CUShort(tempPLCData(i, 9) * 256 + tempPLCData(i, 8))
                tempNode.LblTop.Text = GetDisplayStr(tempNode.Buttons, Str_Button_20_C, Str_Button_20_E, Str_Button_20_TW)

            Case 13 '参数
                ' Unlike the other index types, the parameter address is shown as stored, not plus
                ' one.
                tempNode.Parameter_Address = tempPLCData(i, 6) * 256 + tempPLCData(i, 5)

                tempNode.VariableOperator_ID = tempPLCData(i, 7)
                tempNode.VariableValue1 = Cint32(CUInt(tempPLCData(i, 11) * 256.0 * 256 * 256 + _
                                                                        tempPLCData(i, 10) * 256.0 * 256 + _
                                                                        tempPLCData(i, 9) * 256.0 + tempPLCData(i, 8)))
                tempNode.VariableValue2 = Cint32(CUInt(tempPLCData(i, 15) * 256.0 * 256 * 256 + _
                                                                        tempPLCData(i, 14) * 256.0 * 256 + _
                                                                        tempPLCData(i, 13) * 256.0 + tempPLCData(i, 12)))

                tempNode.LblTop.Text = "P" & CInt(tempNode.Parameter_Address)

                If tempNode.VariableOperator_ID = 5 Then
                    tempNode.LblBottom.Text = CStr(tempNode.VariableValue1) & Str_Operator_C(tempNode.VariableOperator_ID) & _
                                            CStr(tempNode.VariableValue2)
                Else
                    tempNode.LblBottom.Text = Str_Operator_C(tempNode.VariableOperator_ID) & _
                                            CStr(tempNode.VariableValue1)
                End If

            ' Cycle timers reuse the Timer field; the node type is what tells them apart from case
            ' 2.
            Case 12 '周期定时器
                tempNode.Timer = tempPLCData(i, 5)
                tempNode.LblTop.Text = GetLanStr("周期定时器 ", "Timer# ", "周期定時器 ") & CInt(tempNode.Timer + 1)

            Case 14 '通讯实时状态
                tempNode.VariableNum = tempPLCData(i, 5)
                tempNode.VariableOperator_ID = tempPLCData(i, 7)
                tempNode.VariableValue1 = Cint32(CUInt(tempPLCData(i, 11) * 256.0 * 256 * 256 + _
                                                                        tempPLCData(i, 10) * 256.0 * 256 + _
                                                                        tempPLCData(i, 9) * 256.0 + tempPLCData(i, 8)))
                tempNode.VariableValue2 = Cint32(CUInt(tempPLCData(i, 15) * 256.0 * 256 * 256 + _
                                                                        tempPLCData(i, 14) * 256.0 * 256 + _
                                                                        tempPLCData(i, 13) * 256.0 + tempPLCData(i, 12)))

                ' Str_CommRT is indexed directly by the stored status number.
                tempNode.LblTop.Text = Str_CommRT(tempNode.VariableNum)
                If tempNode.VariableOperator_ID = 5 Then
                    tempNode.LblBottom.Text = CStr(tempNode.VariableValue1) & Str_Operator_C(tempNode.VariableOperator_ID) & _
                                            CStr(tempNode.VariableValue2)
                Else
                    tempNode.LblBottom.Text = Str_Operator_C(tempNode.VariableOperator_ID) & _
                                            CStr(tempNode.VariableValue1)
                End If

        End Select


    End Sub

    ''' <summary>
    ''' Flattens row by row into a 1-D array, so element (r, c) lands at r × columns + c. The
    ''' default -1 copies every row, for example 690 × 16 gives 11040 bytes. Otherwise only the
    ''' first Nums rows are copied, so 3 rows give 48 bytes and 0 gives an empty array.
    ''' </summary>
    Public Function TwoToOneArray(ByVal Source(,) As Byte, Optional ByVal Nums As Short = -1) As Byte()

        Dim row As Integer, col As Integer


        If Nums = -1 Then
            Dim tempByte(Source.Length - 1) As Byte

            For row = 0 To Source.GetLength(0) - 1
                For col = 0 To Source.GetLength(1) - 1
                    tempByte(row * Source.GetLength(1) + col) = Source(row, col)
                Next
            Next

            Return tempByte
        Else
            Dim tempByte(Nums * Source.GetLength(1) - 1) As Byte

            For row = 0 To Nums - 1
                For col = 0 To Source.GetLength(1) - 1
                    tempByte(row * Source.GetLength(1) + col) = Source(row, col)
                Next
            Next

            Return tempByte
        End If

    End Function

    '获取仪表数据单位
    Public Function GetUnit(ByVal InstrumentValue As Byte) As String

        ' Codes 30-33, which RestoreNode scales by 1000, fall to Case Else and get no unit, as
        ' does any unlisted code.
        Select Case InstrumentValue

            Case 0, 1, 2, 3, 4, 5, 7, 8, 9, 10, 11, 12
                Return ("V")

            Case 6, 13 '三相频率
                Return ("Hz")

            Case 14, 15, 16, 17
                Return ("A")

            Case 18, 19, 20, 21
                Return ("kW")

            Case 22, 23, 24, 25
                Return ("kvar")

            Case 26, 27, 28, 29
                Return ("kVA")

            Case 34
                Return ("r/min")

            Case 35, 46
                Return ("V")

            Case 36
                Return ("°C")

            Case 37
                Return ("kPa")

            Case 38
                Return ("%")

            Case 39, 40, 73
                Return ("")

            Case 41, 44, 45
                Return ("kWh")

            Case 42
                Return ("kvarh")

            Case 43
                Return ("kVAh")

            Case 47, 49, 51
                Return ("h")

            Case 48, 50, 52
                Return ("")

            Case Else

                Return ""
        End Select

    End Function

    ''' <summary>
    ''' Bit i of value picks entry i of the table for the current language, and the picked names are
    ''' joined with commas. For example, value 5 yields entries 0 and 2. Zero returns the not-used
    ''' text, and bits beyond the table length are ignored.
    ''' </summary>
    Private Function GetDisplayStr(ByVal value As UInt32, ByVal Str_C() As String, _
                                        ByVal Str_E() As String, ByVal Str_TW() As String) As String

        Dim Temp As String
        Dim i As Integer
        Dim tempStr() As String


        If Language = _Language.Str_Language_C Then

            If value = 0 Then
                Return ("未使用")
            End If
            tempStr = Str_C
        ElseIf Language = _Language.Str_Language_TW Then
            If value = 0 Then
                Return ("未使用")
            End If
            tempStr = Str_TW
        Else
            If value = 0 Then
                Return ("No Used")
            End If
            tempStr = Str_E
        End If

        Temp = ""
        For i = 0 To tempStr.Length - 1

            If ((value >> i) And CUInt(&H1)) = CUInt(&H1) Then
                ' The first match is added without a leading comma; each later match is added
                ' after one.
                Temp = IIf(Temp = "", "", Temp & ",") & tempStr(i)
            End If
        Next

        Return (Temp)

    End Function

    ''' <summary>
    ''' Any language other than the C and TW settings falls back to the English text.
    ''' </summary>
    Private Function GetLanStr(ByVal Str_C As String, ByVal Str_E As String, ByVal Str_TW As String) As String
        If Language = _Language.Str_Language_C Then
            Return Str_C
        ElseIf Language = _Language.Str_Language_TW Then
            Return Str_TW
        Else
            Return Str_E
        End If
    End Function


End Module
