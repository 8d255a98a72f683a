' Holds the shared buffers, flags and record types for the controller, and wraps its serial or USB
' HID link in request and reply routines. ReadWriteData builds an eight-byte addressed request
' with a CRC and waits on Tmr_Rxd for a reply of computed length. It checks the reply CRC, retries
' up to three times, and unpacks words into InData or bytes into RealTimeByteData. ReadWritePic
' does the same for picture frames over USB. Both set Com_Hold while busy and set ComData_Err from
' the outcome, and the higher routines chain these calls and read the results from InData.
Imports NorleNix
Imports NorleNix.Common
Imports NorleNix.SharedFun

Module Define_400N

    Public Const EventAddr As UInt32 = 10000
    Public Const EventCount As UInt16 = 398

    ''' <summary>
    ''' Resized by ReadWriteData with ReDim Preserve to hold every register of a request; index 0 is
    ''' the register at StartAddr and each entry is built high byte first.
    ''' </summary>
    Public InData() As UInt16  '从addr起始的数据

    Public WorkNum As Byte = 1

    ''' <summary>
    ''' Only replies to function 1 land here, one raw byte per element starting at index 0.
    ''' </summary>
    Public RealTimeByteData(9) As Byte '用于作实时值处理的读出数据
    Public RealTimeData(84) As UInt16 '实时数据
    Public JZSJData(16) As UInt16 '实时数据

    Public ReadValueFlag As Boolean = False '读取实时参数状态标志
    ''' <summary>
    ''' Cleared before each reply wait and set by Tmr_Rxd_Tick when the timeout elapses; the wait
    ''' loops poll it.
    ''' </summary>
    Public Tmr_Rxd_Flag As Boolean

    Public ReadModdataCount As Integer

    ''' <summary>
    ''' Compared with the value ReadModulePassword reads from the device; a mismatch brings up the
    ''' password dialog.
    ''' </summary>
    Public ContrPassword As UInt16 = 318 '控制器密码 0-65535

    Public JZDataBuf() As Long

    Public isLoadPicture As Boolean

    Public BigConfig_1000 As BigConfig
    Public BigConfig_1101 As BigConfig
    Public BigConfig_2000 As BigConfig

    Public Structure Curve
        Public Points() As Point
    End Structure

    Public Enum _Sensor_Type
        温度 = 0
        油压 = 1
        液位 = 2
        可编程 = 3
    End Enum

    Public Enum _Curve_DefineName
        自定义电阻曲线 = 0
        自定义4_20mA = 1
        自定义0_5V = 2
    End Enum

    Public Structure _CurveDefine '传感器曲线结构
        Public Sensor_Type As _Sensor_Type
        Public Sensor_Type_Specific As _Sensor_Type
        Public Curve_User As Boolean
        Public Curve_DefineName As _Curve_DefineName
        Public Curve_Index As Byte
        Public Curve_Name As String
        Public Curve_Caption As String
    End Structure


    Public DisCurve As Curve

    Public CurveDefine As _CurveDefine


    Structure _EventRecord
        Public EventType As String
        Public EventItem As String
        Public EventDate As String
        Public EventTime As String
    End Structure
    ''' <summary>
    ''' Filled by ReadEventlog, one entry per four-register record, then reordered so the newest
    ''' event comes first.
    ''' </summary>
    Public EventRecord() As _EventRecord

    Public IFWriteContrPassword As Boolean
    ''' <summary>
    ''' Holds the password register value from the last ReadModulePassword call.
    ''' </summary>
    Public ModPassword As UInt16
End Module

Module Common_400N

    ''' <summary>
    ''' Returns True only when every chunk got a reply whose CRC matches, and stores the inverse in
    ''' ComData_Err. Function 3 reads of more than 93 registers are split: 200 registers go as 93,
    ''' 93 and 14, with Redlen moving the start address and the InData offset by 93 each time. With
    ''' ByteNum 0 the expected reply length is derived from the function code; a caller-given
    ''' ByteNum overrides it.
    ''' </summary>
    Public Function ReadWriteData(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInt16, ByVal DataLeng As UInt16, _
                                  Optional ByVal ByteNum As UInt16 = 0) As Boolean
        '输入参数（设备地址，功能码，起始地址，数据长度，字节长度）
        Dim writebuf() As Byte
        Dim Redlen As UInt16 = 0 '长度控制
        Dim k As UInt16 = 0
        Dim RightFlag As Boolean
        Dim RightCount As Int16 = 3
        Dim j As UInt16 '帧内取有效数据循环控制
        Dim comMaxLen As UInt16 '串口每次发送的最大字节数
        Dim readBytelength As UInt16
        Dim MovePosition As Byte = 3
        Dim datalen As UInt16
        ' Any runtime error jumps to Err, where ComData_Err and Com_Hold are updated from the
        ' current RightFlag.
        On Error GoTo Err
        Common.Com_Hold = True

        ' While (3) converts to True, so only Exit While, a return or a jump to Err ends the chunk
        ' loop.
        While (3)

            If USB_Com = True Then
                comMaxLen = 93 '1度数据+1个CRC + 2个校验码
                ' On USB the address byte becomes a rolling counter from 1 to 255: after 255 it
                ' resets to 0 and the increment gives 1, so the Addr argument is not sent there.
                If YzCode = 255 Then
                    YzCode = 0
                End If
                YzCode += 1
                Addr = YzCode
            Else
                comMaxLen = 93
            End If
            ' Only function 3 is chunked; other codes send DataLeng as given.
            If DataLeng > comMaxLen And FunNum = 3 Then
                datalen = comMaxLen ' 每次串口发送的最大字节
            Else
                datalen = DataLeng
            End If

            ' Each chunk gets three attempts, since the counter is reset per chunk rather than
            ' once per call.
            RightCount = 3
            Do
                RightFlag = False
                If Common.Com_Err Then GoTo Err
                If ByteNum = 0 Then '根据一些功能码计算出返回数据的字节长度
                    If FunNum = 1 Then

                        If datalen <= 8 Then
                            ByteNum = 6 '排除CRC 码 = 地址 + 功能码 + 1
                        ElseIf datalen > 8 And datalen <= 16 Then
                            ByteNum = 7 '排除CRC 码
                        Else
                            ' ByteNum is the whole reply length including the two CRC bytes, and
                            ' readBytelength the data bytes after the three-byte header; for 20
                            ' items, 20 \ 8 = 2, plus 1 for the remainder, plus 5 gives 8 bytes,
                            ' of which 3 are data.
                            ByteNum = datalen \ 8 + IIf(datalen Mod 8 <> 0, 1, 0) + 5
                        End If
                        readBytelength = ByteNum - 5 '数据帧的实际长度个数为byte
                        MovePosition = 3
                    ElseIf FunNum = 3 Or FunNum = 4 Then
                        '==========当后面表示的ByteNum =0时候 读取数据的长度字节已经包含了2个校验码 
                        ByteNum = datalen * 2 + 5 '排除CRC 码 = 地址 + 功能码 + datalen + 长度为1
                        ' Each register is two bytes, so reading 2 registers expects 9 bytes with
                        ' 4 data bytes starting at offset 3.
                        readBytelength = ByteNum - 5 '数据帧的实际长度个数为byte
                        MovePosition = 3
                    ElseIf FunNum = 5 Then
                        ' Functions 5 and 6 expect an eight-byte reply, and the two bytes at
                        ' offsets 4 and 5 are taken as one word.
                        ByteNum = 8
                        readBytelength = ByteNum - 6 '数据帧的实际长度个数为byte
                        MovePosition = 4
                    ElseIf FunNum = 6 Then
                        ByteNum = 8
                        readBytelength = ByteNum - 6 '数据帧的实际长度个数为byte
                        MovePosition = 4
                    End If

                Else
                    ' With a caller-given ByteNum, function 12 assumes a two-byte header and one
                    ' fewer overhead byte; any other code assumes the three-byte header.
                    If FunNum = 12 Then
                        readBytelength = ByteNum - 4
                        MovePosition = 2
                    Else
                        readBytelength = ByteNum - 5 '数据帧的实际长度个数为byte
                        MovePosition = 3
                    End If

                End If

                ReDim writebuf(7)
                writebuf(0) = Addr
                writebuf(1) = FunNum
                ' Bytes 2 to 5 hold the chunk start address and the count, high byte first;
                ' ClearEvent passes DataLeng 0 with function 6, so both count bytes are zero.
                writebuf(2) = (StartAddr + Redlen) >> 8
                writebuf(3) = (StartAddr + Redlen) And &HFF
                writebuf(4) = datalen >> 8
                writebuf(5) = datalen And &HFF

                ' Both CRC bytes are seeded with &HFF before the six header bytes are fed through
                ' Calc_CRC; the low byte goes into the frame first.
                CRCH = &HFF
                CRCL = &HFF
                'Send CRC 
                Calc_CRC(writebuf(0))
                Calc_CRC(writebuf(1))
                Calc_CRC(writebuf(2))
                Calc_CRC(writebuf(3))
                Calc_CRC(writebuf(4))
                Calc_CRC(writebuf(5))
                writebuf(6) = CRCL
                writebuf(7) = CRCH


                If USB_Com = True Then
                    ' A failed USB write is retried once after 5 ms before the whole call gives
                    ' up.
                    If USB_HID_400N.WriteReport(writebuf) = 0 Then
                        System.Threading.Thread.Sleep(5)
                        If USB_HID_400N.WriteReport(writebuf) = 0 Then
                            GoTo Err
                        End If

                    End If
                Else
                    COM.WriteTimeout = 1000
                    COM.ReadTimeout = 2000
                    ' Stale bytes in either direction are dropped so the reply count below belongs
                    ' only to this request.
                    COM.DiscardOutBuffer()
                    COM.DiscardInBuffer()
                    COM.Write(writebuf, 0, 8)
                End If

                ' Reached only for an unlisted function code with no ByteNum given: the request is
                ' sent and False is returned without waiting for a reply.
                If ByteNum = 0 Then
                    Return RightFlag
                End If

                ' The send buffer is reused as the receive buffer, freshly zeroed at the expected
                ' reply length.
                ReDim writebuf(0 To ByteNum - 1)
                '=============================2014-10-24
                Tmr_Rxd_Flag = False
                ' The arm time lets Tmr_Rxd_Tick ignore Elapsed events signalled before this
                ' arming, which would otherwise end the new wait early.
                System.Threading.Interlocked.Exchange(Tmr_Rxd_ArmTicks, DateTime.UtcNow.Ticks)
                Tmr_Rxd.Interval = 2000
                Tmr_Rxd.Enabled = True
                If USB_Com = True Then

                    ' DoEvents keeps the UI responsive while polling; the loop ends on a complete
                    ' USB report or on the two-second timeout.
                    While Tmr_Rxd_Flag = False
                        If USB_HID_400N.ReadReport(writebuf) = True Then Exit While
                        Application.DoEvents()
                    End While
                    Tmr_Rxd.Enabled = False
                Else

                    While Tmr_Rxd_Flag = False
                        ' The serial wait ends only when exactly ByteNum bytes are buffered; a
                        ' longer reply keeps waiting until the timeout and is then not read.
                        If COM.BytesToRead = ByteNum Then Exit While
                        Application.DoEvents()
                    End While
                    Tmr_Rxd.Enabled = False
                    If COM.BytesToRead = ByteNum Then
                        COM.Read(writebuf, 0, ByteNum)
                    End If
                End If

                CRCH = &HFF '计算CRC校验
                CRCL = &HFF
                ' The CRC is recomputed over every reply byte except the last two and compared
                ' with them; a mismatch leads to a retry.
                For k = 0 To ByteNum - 3
                    Calc_CRC(writebuf(k))
                    Application.DoEvents()
                Next

                ' InData grows to cover this chunk at offset Redlen while keeping earlier chunks:
                ' for the second 93-register chunk the upper bound is 186 / 2 - 1 + 93 = 185.
                ReDim Preserve InData(0 To readBytelength / 2 - 1 + Redlen) ' 缓冲大小保存

                If writebuf(ByteNum - 2) = CRCL And writebuf(ByteNum - 1) = CRCH Then
                    If FunNum = 1 Then
                        For j = 0 To readBytelength - 1
                            RealTimeByteData(j) = writebuf(j + MovePosition)
                        Next
                    Else
                        ' Register words are assembled high byte first, so bytes &H01 and &H2C at
                        ' the data offset give 300.
                        For j = 0 To readBytelength - 1 Step 2
                            InData(j / 2 + Redlen) = writebuf(j + MovePosition)
                            InData(j / 2 + Redlen) = (InData(j / 2 + Redlen) << 8) + writebuf(j + MovePosition + 1)
                        Next
                    End If

                    RightFlag = True

                End If
                If RightFlag Then Exit Do
                ' After the third failed attempt at any chunk the whole call fails.
                RightCount -= 1
                If RightCount <= 0 Then
                    GoTo Err
                End If
            Loop
            '=====================================================

            If DataLeng <= comMaxLen Or FunNum = 1 Or FunNum = 5 Or FunNum = 6 Then  '大于 comMaxLen 返回结果就是多段帧
                Exit While
            End If
            Redlen += comMaxLen
            DataLeng -= comMaxLen
            ByteNum = 0 '大于comMaxLen

        End While
' Common exit point: ComData_Err mirrors failure and Com_Hold is released.
Err:
        If RightFlag = False Then
            ComData_Err = True
        Else
            ComData_Err = False
        End If
        Common.Com_Hold = False
        Return RightFlag

    End Function
    '写图片指令  起始地址要从32位起算地址  0400 0000
    Public Function ReadWritePic(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInt64, ByVal DataLeng As Integer, _
                                    Optional ByVal ByteNum As String = "0") As Boolean

        ' Sends picture commands (function 9) or picture data (function 10) over USB HID in chunks
        ' of up to 52 bytes, expecting each reply to be as long as its request and retrying each
        ' chunk three times. For function 10, ByteNum carries the payload as a hex string, two
        ' characters per byte.
        Dim writebuf(0) As Byte
        Dim Redlen As UInt16 = 0
        Dim writelen As UInt16
        Dim k As UInt16
        Dim j As UInt16
        Dim RightFlag As Boolean
        Dim RightCount As Byte = 3
        Dim comMaxLen As UInt16 '串口每次发送的最大字节数
        Dim sendAddr As UInt16
        Dim datalen As Integer

        sendAddr = 0
        RightCount = 3
        Redlen = 0
        datalen = DataLeng
        On Error GoTo Err
        Common.Com_Hold = True

        While True

            ' During a picture write each chunk bumps the progress bar by 4 and wraps it back to 2
            ' once it reaches 97, so it keeps moving whatever the total size.
            If ComCmd.WritePicture = True Then

                If ProgressBar.Value < 97 Then
                    ProgressBar.Value = ProgressBar.Value + 4
                Else
                    ProgressBar.Value = 2
                End If

            End If
            ' The Addr argument is always replaced by the rolling counter, as on the USB path of
            ' ReadWriteData.
            If YzCode = 255 Then
                YzCode = 0
            End If
            YzCode += 1
            Addr = YzCode
            comMaxLen = 52
            If DataLeng > comMaxLen Then
                writelen = comMaxLen
            Else
                writelen = DataLeng
            End If
            Do

                RightFlag = False
                If Common.Com_Err Then GoTo Err
                ' A function 9 frame carries StartAddr plus the chunk offset and the chunk length;
                ' WritePicture passes StartAddr 0, so only the length field varies.
                If FunNum = 9 Then
                    ReDim writebuf(7)
                    writebuf(0) = Addr
                    writebuf(1) = FunNum

                    writebuf(2) = (StartAddr + Redlen) >> 8
                    writebuf(3) = (StartAddr + Redlen) And &HFF

                    writebuf(4) = writelen >> 8
                    writebuf(5) = writelen And &HFF

                    CRCH = &HFF
                    CRCL = &HFF
                    'Send CRC 
                    For j = 0 To &H5
                        Calc_CRC(writebuf(j))
                    Next
                    writebuf(6) = CRCL
                    writebuf(7) = CRCH

                ElseIf FunNum = 10 Then
                    ' A function 10 frame is address, code, a two-byte chunk offset without
                    ' StartAddr, one count byte, the data and two CRC bytes: a full 52-byte chunk
                    ' makes 59 bytes with the CRC taken over bytes 0 to 56.
                    ReDim writebuf(5 + writelen + 1)
                    writebuf(0) = Addr
                    writebuf(1) = FunNum
                    writebuf(2) = Redlen >> 8
                    writebuf(3) = Redlen And &HFF
                    writebuf(4) = writelen
                    If writelen = 0 Then
                        writebuf(5) = "&h" & ByteNum.Substring(2 * Redlen, 2)
                    ElseIf writelen >= 1 Then
                        For k = 0 To writelen - 1
                            ' Each data byte is parsed from two hex characters at 2 * (Redlen +
                            ' k), so the second chunk starts at character 104.
                            writebuf(5 + k) = "&h" & ByteNum.Substring(2 * k + Redlen * 2, 2)
                        Next
                    End If
                    CRCH = &HFF
                    CRCL = &HFF
                    For j = 0 To 6 + writelen - 2 '排除CRC码
                        Calc_CRC(writebuf(j))
                    Next
                    writebuf(5 + writelen) = CRCL
                    writebuf(6 + writelen) = CRCH
                End If

                ' Only the USB link is written here, and the reply wait below also reads only from
                ' USB.
                If USB_Com = True Then
                    '一开始就发这些命令
                    If USB_HID_400N.WriteReport(writebuf) = 0 Then
                        GoTo Err
                    End If
                End If
                ' The reply buffer is zeroed at the request length, so a reply of the same size is
                ' expected.
                If FunNum = 9 Then
                    ReDim writebuf(0 To 7)
                ElseIf FunNum = 10 Then
                    ReDim writebuf(0 To 5 + writelen + 1)
                End If
                ' One-second reply timeout for each attempt.
                Tmr_Rxd_Flag = False
                Tmr_Rxd.Interval = 1000
                Tmr_Rxd.Enabled = True

                While Tmr_Rxd_Flag = False
                    If USB_HID_400N.ReadReport(writebuf) = True Then Exit While
                    If Tmr_Rxd_Flag = True Then Exit While
                    Application.DoEvents()
                End While
                Tmr_Rxd.Enabled = False

                CRCH = &HFF '计算CRC校验
                CRCL = &HFF
                ' The reply CRC is checked as in ReadWriteData, over every byte but the last two.
                For j = 0 To writebuf.Length - 3
                    Calc_CRC(writebuf(j))
                    Application.DoEvents()
                Next

                If writebuf(writebuf.Length - 2) = CRCL And writebuf(writebuf.Length - 1) = CRCH Then
                    RightFlag = True
                End If
                If RightFlag = True Then Exit Do

                RightCount -= 1
                If RightCount <= 0 Then
                    GoTo Err
                End If

            Loop

            ' Payloads over 52 bytes advance the offset, so 120 bytes go as 52, 52 and 16.
            If DataLeng <= comMaxLen Then '大于 comMaxLen 返回结果就是多段帧
                Exit While
            End If
            Redlen += comMaxLen
            DataLeng -= comMaxLen
        End While
Err:
        If RightFlag = False Then
            ComData_Err = True
            ComData_Err = True
        Else
            ComData_Err = False
            ComData_Err = False
        End If
        Common.Com_Hold = False

        Return RightFlag

    End Function

    ''' <summary>
    ''' System.Timers.Timer raises Elapsed on a pool thread; the handler only sets the flag that the
    ''' polling loops read.
    ''' </summary>
    Public WithEvents Tmr_Rxd As New System.Timers.Timer '定时处理
    ' UTC time, in ticks, at which ReadWriteData last armed Tmr_Rxd.
    Private Tmr_Rxd_ArmTicks As Long
    ''' <summary>
    ''' Ignores Elapsed events signalled at or before the last arming time, then sets the timeout
    ''' flag and stops the timer so it fires once per wait.
    ''' </summary>
    Public Sub Tmr_Rxd_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tmr_Rxd.Elapsed
        If CType(e, System.Timers.ElapsedEventArgs).SignalTime.ToUniversalTime.Ticks <= System.Threading.Interlocked.Read(Tmr_Rxd_ArmTicks) Then Return
        Tmr_Rxd_Flag = True
        Tmr_Rxd.Enabled = False
    End Sub


    ''' <summary>
    ''' Picks the text for the enum value from the Chinese, Traditional Chinese or English table by
    ''' Language, with English for any other value.
    ''' </summary>
    Public Function Info(ByVal inftxt As ParaSet_400N.info_Text) As String
        If Language = _Language.中文 Then
            Info = ParaSet_400N.info_Text_C(inftxt)
        ElseIf Language = _Language.繁體中文 Then
            Info = ParaSet_400N.info_Text_TW(inftxt)
        Else
            Info = ParaSet_400N.info_Text_E(inftxt)
        End If
    End Function

    ''' <summary>
    ''' Replaces all items with the array for the current Language, with English for any other
    ''' value.
    ''' </summary>
    Public Sub AddComboItem(ByRef Combo As ComboBox, ByVal Str_C() As String, ByVal Str_TW() As String, ByVal Str_E() As String)
        Combo.Items.Clear()
        If Language = _Language.中文 Then
            Combo.Items.AddRange(Str_C)
        ElseIf Language = _Language.繁體中文 Then
            Combo.Items.AddRange(Str_TW)
        Else
            Combo.Items.AddRange(Str_E)
        End If
    End Sub

    ''' <summary>
    ''' Formats Sec times multiple as a duration, dropping zero minute or second parts below one
    ''' day: 90 gives "1min 30s", 3605 gives "1h 5s" and 3725 gives "1h 2min 5s". Fractions survive
    ''' in the seconds part, so Sec 181 with multiple 0.5 gives "1min 30.5s". From one day up all
    ''' four parts are shown, so 86400 gives "1d 0h 0min 0s".
    ''' </summary>
    Public Function DisTime(ByVal Sec As UInt32, Optional ByVal multiple As Decimal = 1) As String
        Dim intg As Decimal
        intg = multiple * Sec
        If intg < 60 Then
            Return intg & "s"
        ElseIf intg < 60 * 60 Then
            If (intg Mod 60) = 0 Then '整数
                Return Int(intg) \ 60 & "min "
            Else '有小数
                Return Int(intg) \ 60 & "min " & (intg Mod 60) & "s"
            End If

        ElseIf intg < 24 * 60 * 60 Then
            If Int(intg Mod 3600) \ 60 = 0 Then
                If ((intg Mod 3600) Mod 60) = 0 Then '整数
                    Return Int(intg) \ 3600 & "h "
                Else '有小数
                    Return Int(intg) \ 3600 & "h " & ((intg Mod 3600) Mod 60) & "s"
                End If

            Else
                If ((intg Mod 3600) Mod 60) = 0 Then
                    Return Int(intg) \ 3600 & "h " & Int(intg Mod 3600) \ 60 & "min "
                Else
                    Return Int(intg) \ 3600 & "h " & Int(intg Mod 3600) \ 60 & "min " & ((intg Mod 3600) Mod 60) & "s"
                End If

            End If
        Else
            Return Int(intg) \ (24 * 3600) & "d " & Int(intg Mod (24 * 3600)) \ 3600 & "h " & Int((intg Mod (24 * 3600)) Mod 3600) \ 60 & "min " & (((intg Mod (24 * 3600)) Mod 3600) Mod 60) & "s"

        End If
    End Function


    ''' <summary>
    ''' Maps a code to its paired value: with selected True, 0, 3 and 6 become 2, 5 and 4; with
    ''' selected False, 1 and 2 become 0, 4 becomes 6 and 5 becomes 3. Any other code is returned
    ''' unchanged, so SetStartValue(3, True) is 5 and SetStartValue(5, False) is 3 again; the result
    ''' is returned as Object.
    ''' </summary>
    Public Function SetStartValue(ByVal num As UInt16, ByVal selected As Boolean)

        If selected Then
            Select Case num
                Case 0
                    Return 2
                Case 3
                    Return 5
                Case 6
                    Return 4
                Case Else
                    Return num
            End Select
        End If
        Select Case num
            Case 1
                Return 0
            Case 2
                Return 0
            Case 4
                Return 6
            Case 5
                Return 3
            Case Else
                Return num
        End Select

    End Function


    '' ''读取事件记录
    Public Event ReadOverEvent() '定义引发数据上传完成事件

    ''' <summary>
    ''' 读取事件记录信息
    ''' </summary>
    ''' <returns> 0:代表通信失败；1：代表成功 </returns>
    ''' <remarks></remarks>
    Public Function ReadEventlog() As Boolean
        Dim EventType As Byte '事件类型
        Dim EventValue As String
        Try
            ''首先读事件数量和事件当前指针位置， 如有有事件“当前指针位置”则会在“事件数量”前面     
            ProgressBar.Value = 40
            ' The first two registers at EventAddr are the event count and the current pointer.
            If ReadWriteData(ModAddr, 3, HGM400N.EventAddr, 2, 0) = False Then Return False

            ProgressBar.Value = 60
            ' Converting to Short throws for register values above 32767, and the Catch turns that
            ' into False.
            Dim numValue As Short = InData(0)  '事件数量
            Dim posValue As Short = InData(1)  '事件当前指针
            If numValue = 0 Then
                ReDim EventRecord(-1)
                Return True
            End If
            ' Records are four registers each, read after the two header registers; 99 records
            ' need 396 registers, which ReadWriteData sends as four 93-register chunks and one of
            ' 24.
            ReDim EventRecord(numValue - 1)
            If ReadWriteData(ModAddr, 3, HGM400N.EventAddr + 2, CType(4 * numValue, UShort), 0) = False Then
                Return False
            End If
            ProgressBar.Value = 85
            Dim k As Int16 = 0
            For i As Int16 = 0 To numValue * 4 - 1 Step 4 '从最新时间向时间方向存储

                ' Word 0 holds the type in its high byte and the item code in its low byte; words
                ' 1 to 3 hold year and month, day and hour, minute and second, one per byte. Type
                ' 1 codes are shifted down by one before the lookup.
                EventType = InData(i) >> 8
                Select Case EventType
                    Case 0
                        EventRecord(k).EventType = Info(ParaSet_400N.info_Text.开停机事件)
                        EventValue = GetLanString(InData(i) Mod 256, ParaSet_400N.StartEvent_C, ParaSet_400N.StartEvent_TW, ParaSet_400N.StartEvent_E)
                    Case 1
                        EventRecord(k).EventType = Info(ParaSet_400N.info_Text.停机报警事件)
                        EventValue = GetLanString(InData(i) Mod 256 - 1, ParaSet_400N.EventShutDown_C, ParaSet_400N.EventShutDown_TW, ParaSet_400N.EventShutDown_E)
                    Case Else
                        EventRecord(k).EventType = " "
                        EventValue = " "
                End Select
                ' An empty text stops decoding, and later entries keep their default values.
                If Len(EventValue) = 0 Then Exit For
                EventRecord(k).EventItem = EventValue
                ' The year is built as "20" plus the last two digits of the high byte.
                EventRecord(k).EventDate = "20" & Right(Format(((InData(i + 1) >> 8)), "00"), 2) & "-" & Right(Format(((InData(i + 1)) Mod 256), "00"), 2) & "-" & Right(Format(((InData(i + 2) >> 8)), "00"), 2)
                EventRecord(k).EventTime = Format(((InData(i + 2)) Mod 256), "00") & ":" & Format(((InData(i + 3) >> 8)), "00") & ":" & Format(((InData(i + 3)) Mod 256), "00")
                k += 1 'K表示正确的事件记录条数
            Next
            ProgressBar.Value = 95
            '数据缓冲顺序对应  最近的事件在最后，反序          
            If numValue < 99 Then '事件不满时
                ' Reversing the whole array puts the newest event first.
                Array.Reverse(EventRecord)
            Else '满时
                ' A full buffer is split at posValue: with 99 events and posValue 30, entries 0-29
                ' and 30-98 are reversed separately, while posValue 0 needs one plain reversal.
                If posValue = 0 Then
                    Array.Reverse(EventRecord)
                Else
                    Array.Reverse(EventRecord, 0, posValue)
                    Array.Reverse(EventRecord, posValue, numValue - posValue)
                End If
            End If
            Return True
        Catch ex As Exception
            Return False
        Finally
            ' Raised on every exit, including failed reads and the empty-log return.
            RaiseEvent ReadOverEvent()
        End Try
    End Function

    '清除事件记录指令
    Public Event Clear_Event()

    '清除事件记录
    Public Function ClearEvent() As Boolean

        ' Sends function 6 with DataLeng 0 to the count and pointer registers that ReadEventlog
        ' reads first; Clear_Event is raised only when both succeed. On serial the request goes to
        ' address 0, while on USB the address is replaced by the rolling counter.
        If ReadWriteData(0, 6, EventAddr, 0, 0) = False Then Return False
        If ReadWriteData(0, 6, EventAddr + 1, 0, 0) = False Then Return False
        RaiseEvent Clear_Event()
        Return True

    End Function

    Enum ReadPWResult
        通讯失败 = 0
        密码正确 = 1
        密码错误 = 2
    End Enum

    ''' <summary>
    ''' Reads one register at offset 73 of the config block and compares it with ContrPassword; on a
    ''' mismatch the InPW dialog decides, with OK counted as correct, and Using disposes the dialog
    ''' on either answer.
    ''' </summary>
    Function ReadModulePassword() As ReadPWResult

        '读取密码
        If ReadWriteData(ModAddr, 3, Mod_Enum_400N.Addr_Config_1000 + 73, 1, 0) = False Then Return ReadPWResult.通讯失败
        '数据对比 错误让输入密码

        ModPassword = InData(0)
        If ModPassword <> ContrPassword Then
            Using pwForm As New InPW
                If pwForm.ShowDialog() = DialogResult.OK Then
                    Return ReadPWResult.密码正确
                Else
                    Return ReadPWResult.密码错误
                End If
            End Using
        Else '密码正确
            Return ReadPWResult.密码正确
        End If

    End Function

    ''' <summary>
    ''' Sends function 9 frames with lengths 0 and 1, then the whole picture as function 10 data,
    ''' then a function 9 frame with length 2; any failure stops the sequence and returns False.
    ''' </summary>
    Function WritePicture() As Boolean
        '清除数据再执行写入
        ProgressBar.Value = 0
        If ReadWritePic(0, 9, 0, 0, "0") = False Then
            Return False
        End If
        If ReadWritePic(0, 9, 0, 1, "0") = False Then
            Return False
        End If
        Dim sendstring As String = ""
        For i As Integer = 0 To PicData.GetLength(0) - 1
            For j As Integer = 0 To PicData.GetLength(1) - 1
                ' Each PicData element becomes two hex digits, row by row, so 10 becomes "0A" and
                ' values above 255 keep only their last two digits.
                sendstring = sendstring & Right(("0" + Hex(PicData(i, j))), 2)
            Next
        Next

        ' The byte count is half the string length, and ReadWritePic splits it into 52-byte
        ' frames.
        If ReadWritePic(0, 10, 0, Len(sendstring) / 2, sendstring) = False Then
            Return False
        End If

        ProgressBar.Value = 90

        If ReadWritePic(0, 9, 0, 2, "0") = False Then
            Return False
        End If
        ProgressBar.Value = 100
        Return True
    End Function

End Module
