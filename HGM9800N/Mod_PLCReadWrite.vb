' Moves a PLC logic program between this application and a controller, and turns stored condition
' rows back into node labels. WritePLCData() sends the node count, the timer, counter and
' auxiliary-function blocks and the logic rows to fixed 32-bit addresses. It uses a private framed
' writer that cuts each payload into frames of at most 52 bytes. ReadPLCData() fetches the same
' layout back with register reads into the shared tempPLCData buffer and slices it into the module
' arrays. Both paths share state held elsewhere: the rolling YzCode frame number, the CRCH/CRCL
' accumulator fed by Calc_CRC, the Tmr_Rxd timeout flag, Com_Hold, ComData_Err and ProgressBar, so
' one exchange has to finish before the next starts.
Option Strict Off
Option Explicit On
Imports NorleNix.Common

Module Mod_PLCReadWrite
    ''' <summary>
    ''' One 16-byte row per logic node, 800 rows in all. Only the first PLC_Count rows are sent or
    ''' filled.
    ''' </summary>
    Public PLC_Logic_Data(799, 15) As Byte
    Public PLC_Timer_Data(39) As Byte '定时器10ms  每一个定时器占用2个字节 后面1个字节表示定时器的使用情况 5:用 0 ：没有使用
    Public PLC_Counter_Data(39) As Byte '计数器  每一个定时器占用2个字节 后面1个字节表示计数器的使用情况 5:用 0 ：没有使用
    ''' <summary>
    ''' Auxiliary-function block of 600 bytes. It follows the 40 timer bytes and the 40 counter
    ''' bytes in both the write addresses and the read buffer.
    ''' </summary>
    Public PLC_Function_Data(599) As Byte

    Public PLC_Debug_Use_Flag(39) As Boolean
    Public PLC_Debug_Use_Counter(19) As Boolean
    Public PLC_Debug_Use_Timer(19) As Boolean
    Public PLC_Debug_Use_Variable(39) As Boolean

    ''' <summary>
    ''' Number of valid rows in PLC_Logic_Data. It is sent as two little-endian bytes and read back
    ''' from the first register. The reader rejects values above 800, which is the row capacity.
    ''' </summary>
    Public PLC_Count As Integer


    ''' <summary>
    ''' Device byte addresses are laid out back to back: the count takes 2 bytes, then timers at +2,
    ''' counters 40 bytes later (&amp;H2A-&amp;H02), functions 40 later (&amp;H52-&amp;H2A), and
    ''' logic 600 later (&amp;H2AA-&amp;H52 = &amp;H258).
    ''' </summary>
    Public Const PLC_Addr_PLCCount As UInteger = &H8018000
    Public Const PLC_Addr_Timer As UInteger = &H8018002 '内部定时器 启动条件
    Public Const PLC_Addr_Counter As UInteger = &H801802A  '内部计数器
    Public Const PLC_Addr_Function As UInteger = &H8018052 ' 辅助功能
    Public Const PLC_Addr_Logic As UInteger = &H80182AA
    ''' <summary>
    ''' Same value as the literal register number that ReadPLCData() uses for the node count. The
    ''' data block is read from the next register.
    ''' </summary>
    Public Const PLC_Addr_ReadData As UShort = 40000


    Public Const PLC_Addr_DebugData As UShort = 50000
    Public PLC_Debug_Data(202) As UShort
    ''' <summary>
    ''' Receive buffer. The private reader resizes it to the requested byte count and fills it chunk
    ''' by chunk, and the public ReadPLCData() then copies it out.
    ''' </summary>
    Private tempPLCData() As Byte


    ''' <summary>
    ''' Runs a fixed sequence and stops at the first failed frame, with WorkNum reset to 0. The
    ''' sequence is two function-9 frames carrying the values 0 and 1, then the count, timer,
    ''' counter, function and logic blocks as function-10 writes, then a closing function-9 frame
    ''' carrying 2. Each step is followed by a pause. The result is True only after the closing
    ''' frame succeeds, and an exception leaves it False.
    ''' </summary>
    Public Function WritePLCData() As Boolean '需要保存的数据有 PLC个数  定时器启动条件   计数器启动条件  辅助功能设置  PLC条件数据
        Dim tempData() As Byte
        Dim tempPLCBuff() As Byte

        Try
            ProgressBar.Value = 0
            ' With function 9 the DataLeng argument is not a payload length. It goes into bytes
            ' 6-7 of the 10-byte frame, so these calls send the bare values 0, 1 and later 2.
            If Not WritePLCData(0, 9, PLC_Addr_PLCCount, 0) Then
                WorkNum = 0
                Exit Function
            End If
            DelayTime(200)

            If Not WritePLCData(0, 9, PLC_Addr_PLCCount, 1) Then
                WorkNum = 0
                Exit Function
            End If
            DelayTime(200)

            ' Little-endian count, for example 300 nodes gives &H2C then &H01.
            ReDim tempData(1)
            tempData(0) = CByte(PLC_Count And &HFF)
            tempData(1) = CByte(PLC_Count >> 8)
            If Not WritePLCData(0, 10, PLC_Addr_PLCCount, 2, tempData) Then
                WorkNum = 0
                Exit Function
            End If
            DelayTime(200)

            ' 40 bytes fit in one frame. The 600-byte function block below goes out as 11 frames
            ' of 52 bytes plus one of 28.
            If Not WritePLCData(0, 10, PLC_Addr_Timer, PLC_Timer_Data.Length, PLC_Timer_Data) Then
                WorkNum = 0
                Exit Function
            End If
            DelayTime(300)

            If Not WritePLCData(0, 10, PLC_Addr_Counter, PLC_Counter_Data.Length, PLC_Counter_Data) Then
                WorkNum = 0
                Exit Function
            End If
            DelayTime(300)

            If Not WritePLCData(0, 10, PLC_Addr_Function, PLC_Function_Data.Length, PLC_Function_Data) Then
                WorkNum = 0
                Exit Function
            End If
            DelayTime(300)

            ' With no nodes the logic write is skipped, because flattening zero rows would give an
            ' empty buffer.
            If PLC_Count > 0 Then
                ' Only the first PLC_Count rows are flattened, so 10 nodes send 160 bytes as
                ' frames of 52, 52, 52 and 4.
                tempPLCBuff = TwoToOneArray(PLC_Logic_Data, CShort(PLC_Count))
                If Not WritePLCData(0, 10, PLC_Addr_Logic, tempPLCBuff.Length, tempPLCBuff) Then
                    WorkNum = 0
                    Exit Function
                End If
                DelayTime(300)
            End If


            If Not WritePLCData(0, 9, PLC_Addr_PLCCount, 2) Then
                WorkNum = 0
                Exit Function
            End If


            WritePLCData = True
            ProgressBar.Value = 100
        Catch ex As Exception
            Debug.Print(ex.ToString)
        End Try
    End Function


    ''' <summary>
    ''' Reads the node count first, then one block of PLC_Count*16+680 bytes, and distributes it.
    ''' Bytes 0-39 go to timers, 40-79 to counters, 80-679 to functions and the rest to logic rows.
    ''' The result is False on a failed read or on a count above 800.
    ''' </summary>
    Public Function ReadPLCData() As Boolean
        Dim i As Integer


        ProgressBar.Value = 0
        Frm_PLC.ListBox2.Items.Clear()

        ' Two bytes are one register, so this reads only register 40000.
        If Not ReadPLCData(ModAddr, 3, 40000, 2) Then
            WorkNum = 0
            Exit Function
        End If

        ' Little-endian: bytes 12 and 1 give 12 + 256 = 268 nodes.
        PLC_Count = tempPLCData(0) + tempPLCData(1) * 256 ' 读有多少个PLC节点
        If PLC_Count > 800 Then
            Exit Function
        End If

        ProgressBar.Value = 5

        ' This is a byte count, which the reader halves into registers. For example 10 nodes gives
        ' 840 bytes, that is 420 registers, starting right after the count register.
        If Not ReadPLCData(ModAddr, 3, 40001, (PLC_Count * 16 + 40 + 40 + 600)) Then
            WorkNum = 0
            Exit Function
        End If
        Frm_PLC.ListBox2.Items.Add("读取字节的总个数=" & (PLC_Count * 16 + 40 + 40 + 600))
        Frm_PLC.ListBox2.Items.Add("读取数据成功")

        For i = 0 To 39
            PLC_Timer_Data(i) = tempPLCData(i)
        Next
        For i = 40 To 79
            PLC_Counter_Data(i - 40) = tempPLCData(i)
        Next
        For i = 80 To 679
            PLC_Function_Data(i - 80) = tempPLCData(i)
        Next

        ' The counter and function blocks are already filled, so a program with no nodes still
        ' counts as a successful read.
        If PLC_Count = 0 Then
            Return True
        End If

        Dim j As UShort
        For i = 0 To PLC_Count - 1
            For j = 0 To 15
                ' Logic rows start at byte 680, so node 2, byte 5 comes from index 680 + 32 + 5 =
                ' 717.
                PLC_Logic_Data(i, j) = tempPLCData(680 + i * 16 + j)
            Next
        Next


        ReadPLCData = True
    End Function

    ''' <summary>
    ''' Rebuilds a leaf node from row i of a 16-byte row table. Byte 4 selects the condition type
    ''' and decides how bytes 5-15 are decoded into node fields and the top and bottom label texts.
    ''' Multi-byte values are little-endian.
    ''' </summary>
    Private Sub RestoreNode(ByRef tempNode As PLC_Condition_Node, ByVal i As Integer, ByVal tempPLCData(,) As Byte)
        tempNode.NodeType = Enum_NodeType.Leaf
        tempNode.NodeConditionType = tempPLCData(i, 4)
        Dim tempUnitStr As String
        Select Case tempPLCData(i, 4)
            Case Enum_NodeConditionType.Input '开入
                ' Input number is 16-bit, with byte 5 low and byte 6 high.
                tempNode.Source = tempPLCData(i, 6) * 256 + tempPLCData(i, 5)
                If Language = _Language.L_SChinese Then
                    tempNode.LblTop.Text = Output_20_C(tempNode.Source)
                ElseIf Language = _Language.L_TChinese Then
                    tempNode.LblTop.Text = Output_20_TW(tempNode.Source)
                Else
                    tempNode.LblTop.Text = Output_20_E(tempNode.Source)
                End If
            Case Enum_NodeConditionType.Counter '计数器
                tempNode.Counter = tempPLCData(i, 5)
                ' Counter and timer labels are shown 1-based, so stored index 0 displays as number
                ' 1.
                tempNode.LblTop.Text = GetLanStr("计数器 ", "Counter# ", "計數器 ") & (tempNode.Counter + 1)
            Case Enum_NodeConditionType.Timer '定时器
                tempNode.Timer = tempPLCData(i, 5)
                tempNode.LblTop.Text = GetLanStr("定时器 ", "Timer# ", "定時器 ") & (tempNode.Timer + 1)
            Case Enum_NodeConditionType.Instrument 'instrument
                tempNode.Instrument = tempPLCData(i, 5)
                tempNode.InstrumentOperator_ID = tempPLCData(i, 7)
                ' Bytes 8-11 are assembled into an unsigned 32-bit value, low byte first, before
                ' Cint32 converts it.
                tempNode.Operator_Value1 = Cint32(CUInt(tempPLCData(i, 11) * 2 ^ 24 + tempPLCData(i, 10) * 2 ^ 16 + tempPLCData(i, 9) * 2 ^ 8 + tempPLCData(i, 8)))
                tempNode.Operator_Value2 = Cint32(CUInt(tempPLCData(i, 15) * 2 ^ 24 + tempPLCData(i, 14) * 2 ^ 16 + tempPLCData(i, 13) * 2 ^ 8 + tempPLCData(i, 12)))
                If Language = _Language.L_SChinese Then
                    tempNode.LblTop.Text = Str_InstrumentBus_C(tempNode.Instrument)
                ElseIf Language = _Language.L_TChinese Then
                    tempNode.LblTop.Text = Str_InstrumentBus_TW(tempNode.Instrument)
                Else
                    tempNode.LblTop.Text = Str_InstrumentBus_E(tempNode.Instrument)
                End If

                tempUnitStr = GetUnit(tempNode.Instrument)
                ' Operator 5 shows two values as "value1 op value2". Every other operator shows
                ' "op value1".
                If tempNode.InstrumentOperator_ID = 5 Then
                    ' Scale is chosen by Instrument-6. For example instrument 6 gives case 0, and
                    ' a stored 2305 shows as 230.5 with the unit from GetUnit(6). Cases 24-27
                    ' divide by 100 and show two decimals.
                    Select Case tempNode.Instrument - 6
                        Case 0, 7, 29, 40
                            tempNode.LblBottom.Text = Format(tempNode.Operator_Value1 / 10, "0.0") & tempUnitStr & Str_Operator_C(tempNode.InstrumentOperator_ID) & Format(tempNode.Operator_Value2 / 10, "0.0") & tempUnitStr
                        Case 24, 25, 26, 27
                            tempNode.LblBottom.Text = Format(tempNode.Operator_Value1 / 100, "0.00") & tempUnitStr & Str_Operator_C(tempNode.InstrumentOperator_ID) & Format(tempNode.Operator_Value2 / 100, "0.00") & tempUnitStr
                        Case 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23 '电流系数
                            tempNode.LblBottom.Text = Format(tempNode.Operator_Value1 / 10, "0.0") & tempUnitStr & Str_Operator_C(tempNode.InstrumentOperator_ID) & Format(tempNode.Operator_Value2 / 10, "0.0") & tempUnitStr
                        Case Else
                            tempNode.LblBottom.Text = tempNode.Operator_Value1 & tempUnitStr & Str_Operator_C(tempNode.InstrumentOperator_ID) & tempNode.Operator_Value2 & tempUnitStr
                    End Select
                Else
                    Select Case tempNode.Instrument - 6
                        Case 0, 7, 29, 40
                            tempNode.LblBottom.Text = Str_Operator_C(tempNode.InstrumentOperator_ID) & Format(tempNode.Operator_Value1 / 10, "0.0") & tempUnitStr
                        Case 24, 25, 26, 27
                            tempNode.LblBottom.Text = Str_Operator_C(tempNode.InstrumentOperator_ID) & Format(tempNode.Operator_Value1 / 100, "0.00") & tempUnitStr
                        Case 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23 '电流系数
                            tempNode.LblBottom.Text = Str_Operator_C(tempNode.InstrumentOperator_ID) & Format(tempNode.Operator_Value1 / 10, "0.0") & tempUnitStr
                        Case Else
                            tempNode.LblBottom.Text = Str_Operator_C(tempNode.InstrumentOperator_ID) & (tempNode.Operator_Value1) & tempUnitStr
                    End Select
                End If
            Case Enum_NodeConditionType.variable 'variable
                tempNode.VariableNum = tempPLCData(i, 5)
                tempNode.VariableOperator_ID = tempPLCData(i, 7)
                ' Same little-endian 32-bit assembly as the instrument values. Variables are shown
                ' unscaled and 1-based, as X1, X2 and so on.
                tempNode.VariableValue1 = Cint32(CUInt(tempPLCData(i, 11) * 2 ^ 24 + tempPLCData(i, 10) * 2 ^ 16 + tempPLCData(i, 9) * 2 ^ 8 + tempPLCData(i, 8)))
                tempNode.VariableValue2 = Cint32(CUInt(tempPLCData(i, 15) * 2 ^ 24 + tempPLCData(i, 14) * 2 ^ 16 + tempPLCData(i, 13) * 2 ^ 8 + tempPLCData(i, 12)))
                tempNode.LblTop.Text = ("X" & tempNode.VariableNum + 1)
                If tempNode.VariableOperator_ID = 5 Then
                    tempNode.LblBottom.Text = tempNode.VariableValue1 & Str_Operator_C(tempNode.VariableOperator_ID) & tempNode.VariableValue2
                Else
                    tempNode.LblBottom.Text = Str_Operator_C(tempNode.VariableOperator_ID) & tempNode.VariableValue1
                End If

            Case Enum_NodeConditionType.time
                ' Each time word packs two display fields: bytes 8=30 and 9=7 give 7*256+30=1822,
                ' shown as "07:30" from >>8 and And &HFF.
                tempNode.StartTime = tempPLCData(i, 9) * 256 + tempPLCData(i, 8)
                tempNode.EndTime = tempPLCData(i, 11) * 256 + tempPLCData(i, 10)
                tempNode.LblTop.Text = Format(tempNode.StartTime >> 8, "00") & ":" & Format(tempNode.StartTime And &HFF, "00") & _
                                        "->" & Format(tempNode.EndTime >> 8, "00") & ":" & Format(tempNode.EndTime And &HFF, "00")
            Case Enum_NodeConditionType.weekdayofyear
                ' Day of week, day of month, week of month, month and buttons are bit masks that
                ' GetDisplayStr decodes. Day of month uses all 32 bits, and month and buttons use
                ' 16.
                tempNode.DayOfWeek = tempPLCData(i, 8)
                tempNode.LblTop.Text = GetDisplayStr(tempNode.DayOfWeek, Str_Week_C, Str_Week_E, Str_Week_TW)
            Case Enum_NodeConditionType.dayofmonth
                tempNode.DayOfMonth = tempPLCData(i, 11) * 2 ^ 24 + tempPLCData(i, 10) * 2 ^ 16 + tempPLCData(i, 9) * 2 ^ 8 + tempPLCData(i, 8)
                tempNode.LblTop.Text = GetDisplayStr(tempNode.DayOfMonth, Str_Day_C, Str_Day_E, Str_Day_TW)
            Case Enum_NodeConditionType.weekofmonth
                tempNode.WeekInMonth = tempPLCData(i, 8)
                tempNode.LblTop.Text = GetDisplayStr(tempNode.WeekInMonth, Str_WeekInMonth_C, Str_WeekInMonth_E, Str_WeekInMonth_TW)
            Case Enum_NodeConditionType.month
                tempNode.Month = tempPLCData(i, 9) * 256 + tempPLCData(i, 8)
                tempNode.LblTop.Text = GetDisplayStr(tempNode.Month, Str_Month_C, Str_Month_E, Str_Month_TW)
            Case Enum_NodeConditionType.Year
                tempNode.Year = tempPLCData(i, 8)
                ' The stored byte is appended after "20", so 25 shows as "2025".
                tempNode.LblTop.Text = "20" & (tempNode.Year)
            Case Enum_NodeConditionType.buttons
                tempNode.Buttons = tempPLCData(i, 9) * 256 + tempPLCData(i, 8)
                tempNode.LblTop.Text = GetDisplayStr(tempNode.Buttons, Str_Button_20_C, Str_Button_20_E, Str_Button_20_TW)
        End Select

    End Sub

    ''' <summary>
    ''' Sends one write as a series of framed packets and waits after each one for a reply or the
    ''' 300 ms timer. The result is False when the link is down, the send fails or Com_Err is set.
    ''' ComData_Err is set to the opposite of the result, and Com_Hold is cleared at the end.
    ''' </summary>
    Private Function WritePLCData(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As ULong, ByVal DataLeng As UShort, Optional ByVal ByteDatas() As Byte = Nothing) As Boolean '一次发送的字节长度不能大于52字节
        Dim ReadData() As Byte
        Dim ByteNum As UShort = 0
        Dim StartIndex, FirstReadNum, i, ByteSum As UShort
        Dim MaxSendLen As UShort '  发送数据寄存器的个数
        Dim ModSN As Byte = 3
        Dim Tmp_ModSN As Byte = 3
        Dim Tmp_Leng As UShort

        ' Payload is dumped in hex to the debug output only.
        If ByteDatas IsNot Nothing Then
            Debug.Print(NorleNix.SharedFun.ByteArray2HexString(ByteDatas))
        End If

        ReDim ReadData(0)

        StartIndex = 0
        ByteSum = 0

        Tmp_Leng = DataLeng

        If Not USB_Com Then Exit Function
        On Error GoTo Err1
        Com_Hold = True
        While True
            ' Frame number rolls through 1 to 255 and replaces the Addr argument in every frame,
            ' so Addr is never sent as passed.
            If YzCode = 255 Then YzCode = 0
            YzCode += 1
            Addr = YzCode

            ' DataLeng and ByteNum track the bytes left and the offset sent, so each pass takes up
            ' to 52 bytes.
            MaxSendLen = 52
            If DataLeng > MaxSendLen Then
                FirstReadNum = MaxSendLen
            Else
                FirstReadNum = DataLeng
            End If
            If ProgressBar.Value < 97 Then ProgressBar.Value = ProgressBar.Value + 1
            WritePLCData = False


            If Com_Err Then GoTo Err1

            ' Function 9 frame: number, function, 4-byte big-endian address, 2-byte value, then
            ' CRC with the low byte first. The CRC covers bytes 0-7.
            If FunNum = 9 Then
                ReDim ReadData(9)
                ReadData(0) = Addr ' 模块号
                ReadData(1) = FunNum '功能号
                ReadData(2) = CByte(StartAddr >> 24)
                ReadData(3) = CByte((StartAddr >> 16) And &HFF)
                ReadData(4) = CByte((StartAddr >> 8) And &HFF)
                ReadData(5) = CByte(StartAddr And &HFF)

                ReadData(6) = CByte(FirstReadNum >> 8)
                ReadData(7) = CByte(FirstReadNum And &HFF)

                CRCH = &HFF
                CRCL = &HFF
                For i = 0 To 7
                    Calc_CRC(ReadData(i))
                Next
                ReadData(8) = CRCL
                ReadData(9) = CRCH
            ElseIf FunNum = 10 Then
                ' 一共发送多少个数据
                If FirstReadNum = 0 Then Return True

                ' Function 10 frame: number, function, 4-byte address advanced by ByteNum, a
                ' 1-byte length, the payload and 2 CRC bytes. A 52-byte chunk gives 61 bytes.
                ReDim ReadData(7 + FirstReadNum + 1)
                ReadData(0) = Addr ' 模块号
                ReadData(1) = FunNum '功能号
                ReadData(2) = CByte((StartAddr + ByteNum) >> 24)
                ReadData(3) = CByte(((StartAddr + ByteNum) >> 16) And &HFF)
                ReadData(4) = CByte(((StartAddr + ByteNum) >> 8) And &HFF)
                ReadData(5) = CByte((StartAddr + ByteNum) And &HFF)

                ' A single length byte is enough because a chunk never exceeds 52.
                ReadData(6) = CByte(FirstReadNum)

                For i = 0 To FirstReadNum - 1
                    ReadData(7 + i) = ByteDatas(i + ByteNum)
                Next

                CRCH = &HFF
                CRCL = &HFF
                ' CRC covers the header and payload, that is bytes 0 to 6+FirstReadNum, and is
                ' stored right after them.
                For i = 0 To 6 + FirstReadNum
                    Calc_CRC(ReadData(i))
                Next
                ReadData(7 + FirstReadNum) = CRCL
                ReadData(8 + FirstReadNum) = CRCH
            End If

            If USB_Com Then
                If WriteReport(ReadData) = 0 Then GoTo Err1
            End If

            ' Reply buffer is sized per function. Its content is not inspected, because receiving
            ' a report or the timer expiring ends the wait.
            ReDim ReadData(9)

            If FunNum = 10 Then ReDim ReadData(6 + FirstReadNum + 2)

            ' Tmr_Rxd sets Tmr_Rxd_Flag when it expires. The arm time is stored atomically so the
            ' tick can be checked against this wait.
            Tmr_Rxd_Flag = False
            System.Threading.Interlocked.Exchange(Tmr_Rxd_ArmTicks, DateTime.UtcNow.Ticks)
            Tmr_Rxd.Interval = 300
            Tmr_Rxd.Enabled = True

            ' DoEvents keeps the UI and the timer tick running during the busy wait.
            While Not Tmr_Rxd_Flag
                If ReadReport(ReadData) Then Exit While
                If Tmr_Rxd_Flag Then Exit While
                Application.DoEvents()
            End While
            Tmr_Rxd.Enabled = False
            ' The last chunk ends the loop. Otherwise the offset moves forward by 52 for the next
            ' frame.
            If DataLeng <= MaxSendLen Then Exit While
            ByteNum += MaxSendLen  '下次发送
            DataLeng -= MaxSendLen
        End While
        WritePLCData = True
' Reached both by normal completion and by every error jump, so the status flags and Com_Hold are
' always settled here.
Err1:
        If Not WritePLCData Then
            ComData_Err = True
            ComData_Err = True
        Else
            ComData_Err = False
            ComData_Err = False
        End If
        Com_Hold = False
    End Function

    '读PLC的数据
    Private Function ReadPLCData(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UShort, ByVal ByteSum As UShort) As Boolean
        ' Reads ByteSum bytes from register StartAddr into tempPLCData, splitting function-3 reads
        ' into chunks of at most 93 registers over USB or 120 otherwise. ComStyle 1 is the serial
        ' port, 2 is report-based and 3 is TCP. Each chunk is tried up to 3 times, and non-TCP
        ' replies must pass a CRC check before they are copied.
        Dim ReadData(7) As Byte
        Dim StartIndex, FirstReadNum, i, ByteSum_Temp, RegSum As UShort
        Dim ReadBytes, MaxSendLen As UShort '  发送数据寄存器的个数
        Dim Tmp_ModSN As Byte = 3
        Dim ModSN As Byte = 3
        ReadPLCData = False
        ReadBytes = 0
        StartIndex = 0
        ByteSum_Temp = 0

        ' Byte count is halved into registers, so 840 bytes means 420 registers.
        RegSum = CUShort(ByteSum / 2)
        ReDim tempPLCData(ByteSum - 1)

        On Error GoTo Err1
        Com_Hold = True
        While True
            ' Only the report-based link uses the rolling frame number as the address. Serial and
            ' TCP keep the Addr argument.
            If ComStyle = 2 Then
                MaxSendLen = 93
                If YzCode = 255 Then YzCode = 0
                YzCode += 1
                Addr = YzCode
            Else
                MaxSendLen = 120
            End If


            ' Only function 3 is chunked. For example 420 registers over USB are read as 93, 93,
            ' 93, 93 and 48.
            If RegSum > MaxSendLen And FunNum = 3 Then
                FirstReadNum = MaxSendLen
            Else
                FirstReadNum = RegSum
            End If

            Tmp_ModSN = 3
            While True
                ReadPLCData = False
                If ProgressBar.Value < 95 Then ProgressBar.Value = ProgressBar.Value + 1
                If Com_Err Then GoTo Err1
                If ComStyle = 3 Then
                    If TCPClient IsNot Nothing Then
                        If Not TCPClient.Connected Then GoTo Err1
                    End If
                End If
                '计算发送的校验字节个数
                If FunNum = 3 Then
                    ' Function 3 reply: address, function and length bytes, the data, then 2 CRC
                    ' bytes. Data starts at offset 3, so ByteSum_Temp is the data bytes only.
                    ReadBytes = FirstReadNum * 2 + 5                'CRC 包含的地址码 +功能码 + 长度
                    ByteSum_Temp = ReadBytes - 5
                    ModSN = 3
                ElseIf FunNum = 5 Then
                    ' Functions 5 and 6 reply with 8 bytes, of which 2 bytes are copied, from
                    ' offset 4 or 3.
                    ReadBytes = 8
                    ByteSum_Temp = ReadBytes - 6
                    ModSN = 4
                ElseIf FunNum = 6 Then
                    ReadBytes = 8
                    ByteSum_Temp = ReadBytes - 6
                    ModSN = 3
                End If


                ' Request: address, function, 2-byte register, 2-byte count and CRC. TCP builds
                ' its own request in WriteAsyncData.
                If ComStyle <> 3 Then
                    ReDim ReadData(7)
                    ReadData(0) = Addr ' 模块号
                    ReadData(1) = FunNum '功能号
                    ReadData(2) = CByte((StartAddr + StartIndex) >> 8)
                    ReadData(3) = CByte((StartAddr + StartIndex) And &HFF)
                    ReadData(4) = CByte(FirstReadNum >> 8)
                    ReadData(5) = CByte(FirstReadNum And &HFF)
                    '计算CRC校验
                    CRCH = &HFF
                    CRCL = &HFF
                    Calc_CRC(ReadData(0))
                    Calc_CRC(ReadData(1))
                    Calc_CRC(ReadData(2))
                    Calc_CRC(ReadData(3))
                    Calc_CRC(ReadData(4))
                    Calc_CRC(ReadData(5))
                    ReadData(6) = CRCL
                    ReadData(7) = CRCH
                End If

                Select Case ComStyle
                    Case 2
                        If WriteReport(ReadData) = 0 Then GoTo Err1
                    Case 1
                        With COM
                            .WriteTimeout = 1000
                            .ReadTimeout = 1000
                            .DiscardOutBuffer()
                            .DiscardInBuffer()
                            .Write(ReadData, 0, 8)
                        End With
                End Select

                ' Function codes other than 3, 5 and 6 leave ReadBytes at 0 and return before any
                ' reply is awaited.
                If ReadBytes = 0 Then Exit Function
                ReDim ReadData(ReadBytes - 1)

                Tmr_Rxd_Flag = False
                System.Threading.Interlocked.Exchange(Tmr_Rxd_ArmTicks, DateTime.UtcNow.Ticks)
                Tmr_Rxd.Interval = 1000
                Tmr_Rxd.Enabled = True
                Select Case ComStyle
                    Case 2
                        While Not Tmr_Rxd_Flag
                            If ReadReport(ReadData) Then Exit While
                            Application.DoEvents()
                        End While
                        Tmr_Rxd.Enabled = False
                    Case 3
                        If Not TCPClient Is Nothing Then
                            Tmr_Rxd.Interval = 5000
                            ' TCP gets a 5 s window. On timeout one attempt is used up and
                            ' Continue While retries the same chunk.
                            TCPClient.WriteAsyncData(StartAddr + StartIndex, FirstReadNum, FunNum, Nothing)
                            While Not Tmr_Rxd_Flag
                                If Not TCPClient Is Nothing Then
                                    If TCPClient.ReadSuccess Then
                                        ' TCP data arrives without header or CRC, so it is copied
                                        ' from offset 0 further down.
                                        ReadData = TCPClient.ReadData
                                        Exit While
                                    End If
                                End If
                                Application.DoEvents()
                            End While
                            If Tmr_Rxd_Flag Then
                                Tmp_ModSN -= 1
                                If Tmp_ModSN > 0 Then Continue While
                                GoTo Err1
                            End If
                        Else
                            GoTo Err1
                        End If

                        Tmr_Rxd.Enabled = False

                    Case 1
                        ' Waits until exactly the expected byte count has arrived or 1 s passes.
                        ' After that, any pending bytes are read and the input buffer is cleared.
                        While Not Tmr_Rxd_Flag
                            If COM.BytesToRead = ReadBytes Then
                                Exit While
                            End If
                            Application.DoEvents()
                        End While
                        Tmr_Rxd.Enabled = False

                        If COM.BytesToRead Then
                            COM.Read(ReadData, 0, ReadBytes)
                        End If
                        COM.DiscardInBuffer()
                End Select

                If ComStyle <> 3 Then
                    CRCH = &HFF
                    CRCL = &HFF
                    ' CRC runs over everything except the last two bytes, which must equal CRCL
                    ' then CRCH.
                    For i = 0 To ReadBytes - 3
                        Calc_CRC(ReadData(i))
                        Application.DoEvents()
                    Next
                End If

                If ComStyle = 3 Then
                    For i = 0 To ByteSum_Temp - 1
                        ' Each register is 2 bytes, so chunk data lands at byte StartIndex*2, for
                        ' example the second 93-register chunk starts at byte 186.
                        tempPLCData(i + (StartIndex * 2)) = ReadData(i)
                    Next
                    ReadPLCData = True
                Else
                    If ReadData(ReadBytes - 2) = CRCL And ReadData(ReadBytes - 1) = CRCH Then
                        For i = 0 To ByteSum_Temp - 1
                            tempPLCData(i + (StartIndex * 2)) = ReadData(i + ModSN)
                        Next
                        ReadPLCData = True
                    End If
                End If
                ' Tmp_ModSN counts attempts. It starts at 3 for each chunk.
                If Not ReadPLCData Then
                    Tmp_ModSN -= 1
                    If Tmp_ModSN > 0 Then
                        Continue While
                    End If
                    ' Third failed attempt on a chunk aborts the whole read.
                    GoTo Err1
                End If
                Exit While
            End While
            ' Further chunks only for function 3. The register offset moves forward and the
            ' remaining count shrinks until it fits in one chunk.
            If RegSum > MaxSendLen And Not FunNum = 1 And Not FunNum = 5 And Not FunNum = 6 Then
                StartIndex += MaxSendLen
                RegSum -= MaxSendLen
                ReadBytes = 0
            Else
                Exit While
            End If
        End While
' Shared exit for success and errors: ComData_Err mirrors the result and Com_Hold is released.
Err1:
        If Not ReadPLCData Then
            ComData_Err = True
            ComData_Err = True
        Else
            ComData_Err = False
            ComData_Err = False
        End If
        Com_Hold = False
    End Function
    '将字节数组@Nums行@Source.GetLength(1)列的矩阵转换为一维数组
    Public Function TwoToOneArray(ByVal Source(,) As Byte, Optional ByVal Nums As Short = -1) As Byte()
        ' Flattens row by row: element (i, j) goes to i*columns+j, so with 16 columns element (2,
        ' 5) lands at 37. With Nums=-1 every row is flattened, otherwise only the first Nums rows.
        Dim i, j As Integer
        Dim temp() As Byte
        If Nums = -1 Then
            ReDim temp(Source.Length - 1)
            For i = 0 To Source.GetLength(0) - 1
                For j = 0 To Source.GetLength(1) - 1
                    temp(i * Source.GetLength(1) + j) = Source(i, j)
                Next
            Next
            Return temp
        Else
            ' Nums rows of 16 columns give Nums*16 bytes. Nums 0 gives an empty array.
            ReDim temp((Nums * Source.GetLength(1)) - 1)
            For i = 0 To Nums - 1
                For j = 0 To Source.GetLength(1) - 1
                    temp(i * Source.GetLength(1) + j) = Source(i, j)
                Next
            Next
            Return temp
        End If
    End Function
    ' 返回单位
    Public Function GetUnit(ByVal InstrumentValue As Byte) As String
        ' Maps an instrument code to the unit text shown after node values. Codes without a unit,
        ' and any code not listed, return an empty string.
        Select Case InstrumentValue
            Case 0, 1, 2, 3, 4, 5, 7, 8, 9, 10, 11, 12
                Return "V"
            Case 6, 13
                Return "Hz"
            Case 14, 15, 16, 17
                Return "A"
            Case 18, 19, 20, 21
                Return "kW"
            Case 22, 23, 24, 25
                Return "kvar"
            Case 26, 27, 28, 29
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
            Case 39, 40
                Return String.Empty
            Case 41
                Return "kWh"
            Case 42
                Return "kvarh"
            Case 43
                Return "kVAh"
            Case 44, 45
                Return "kWh"
            Case 47, 49, 51
                Return "h"
            Case 48, 50, 52
                Return String.Empty
            Case Else
                Return String.Empty
        End Select
    End Function
    ''' <summary>
    ''' Turns a bit mask into a comma-separated list of names in the current language, where bit i
    ''' picks entry i. For example 5 has bits 0 and 2 set, giving "name0,name2". Bits beyond the
    ''' array length are ignored, and 0 returns the language's "not used" text.
    ''' </summary>
    Private Function GetDisplayStr(ByVal value As UInt32, ByVal Str_C() As String, ByVal Str_E() As String, ByVal Str_TW() As String) As String
        Dim tempString As String
        Dim tempPart() As String
        Dim i As Integer
        If Language = _Language.L_SChinese Then
            If value = 0 Then
                Return "未使用"
            End If
            tempPart = Str_C
        ElseIf Language = _Language.L_TChinese Then
            If value = 0 Then
                Return "未使用"
            End If
            tempPart = Str_TW
        Else
            If value = 0 Then
                Return "No Used"
            End If
            tempPart = Str_E
        End If

        tempString = ""
        For i = 0 To tempPart.Length - 1
            If (value >> i And &H1UI) = 1UI Then
                tempString = IIf(tempString = "", "", tempString & ",") & tempPart(i)
            End If
        Next
        Return tempString
    End Function
    ''' <summary>
    ''' Picks the text for the current language, with English as the fallback for any other setting.
    ''' </summary>
    Private Function GetLanStr(ByVal Str_C As String, ByVal Str_E As String, ByVal Str_TW As String) As String
        If Language = _Language.L_SChinese Then
            Return Str_C
        ElseIf Language = _Language.L_TChinese Then
            Return Str_TW
        End If
        Return Str_E
    End Function
End Module
