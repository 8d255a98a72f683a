' Runs request/response exchanges with a controller over USB HID, a serial port, a TCP client or a
' cloud relay, and turns the replies into shared arrays and display strings. ReadWriteData is the
' core path: it builds a Modbus-style frame with a CRC (Calc_CRC accumulating into the shared
' CRCH/CRCL), splits long reads into chunks, tries each chunk up to three times and stores
' big-endian words in InData. ReadWritePic and ReadWriteZiKu push hex-string payloads over USB in
' fixed-size chunks. Every wait arms the shared Tmr_Rxd timer and polls with DoEvents until a
' reply arrives or the Elapsed handler sets Tmr_Rxd_Flag. The event-log readers call ReadWriteData
' and then decode InData, so no other request may run between those two steps.
Imports System.Timers
Imports System.IO
Imports NorleNix
Imports NorleNix.Common

Module Common_7200N
    ''' <summary>
    ''' Counts chunks sent by ReadWriteData, one per pass of its outer loop; retries of the same
    ''' chunk do not add to it.
    ''' </summary>
    Public SumCount As Integer
    ''' <summary>
    ''' Raised from the Finally block of ReadEventlog, so listeners hear it after success, failure,
    ''' an exception or an empty log alike.
    ''' </summary>
    Public Event ReadOverEvent()
    Public Event Clear_Event()
    Public Event ReadMoreOverEvent_Big()
    Public Event Clear_MoreEvent()

    ''' <summary>
    ''' Timeout source shared by every wait in this module; each wait clears Tmr_Rxd_Flag, sets
    ''' Interval, stamps Tmr_Rxd_Armed and only then enables it, so only one exchange can be waiting
    ''' at a time.
    ''' </summary>
    Public WithEvents Tmr_Rxd As New System.Timers.Timer
    ''' <summary>
    ''' Moment the current wait was armed; Tmr_Rxd_Tick compares each signal against it so that an
    ''' Elapsed queued by an earlier wait cannot end the new one early.
    ''' </summary>
    Private Tmr_Rxd_Armed As Date

    ''' <summary>
    ''' None of these three flags is assigned anywhere in this module, so with these initial values
    ''' debugPrint never writes to the log.
    ''' </summary>
    Private debugFlag As Boolean = False
    Private debugLogFile As Boolean = False  '记录日志文件调试信息
    Private debugException As Boolean = False  '记录Excetion
    ''' <summary>
    ''' Sends one request and collects the reply; DataLeng is a register count for reads, and for
    ''' functions 5 and 6 it is the value written. ByteNum is the expected reply length, where 0
    ''' means derive it from the function code. BarValue other than -1 moves the progress bar 5 per
    ''' chunk while it is below 95. Returns True only if every chunk passed; InData then holds all
    ''' words read.
    ''' </summary>
    Public Function ReadWriteData(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInt16, ByVal DataLeng As UInt16, Optional ByVal ByteNum As UInt16 = 0, Optional ByVal BarValue As Integer = -1) As Boolean
        Dim REGBuf(7) As Byte
        Dim ReadByteNum As UInt16
        Dim YiOffSet As UInt16 = 0
        Dim ByteOffSet As UInt16
        Dim i, FunRegNum, Num, MaxNum As UInt16
        Dim Succeed_Flag As Boolean
        Dim SendAgain As Short = 3
        Dim ReadMod As Byte = 3 '排除功能码、地址码
        ' Held True for the whole exchange and cleared at the end and on the early returns for an
        ' empty YunMaoID and for a cloud cancel.
        Com_Hold = True

        Do
            If USB_Com Then
                ' On USB the address byte is replaced by a rolling code 1..255, so the Addr
                ' argument is ignored; after 255 the code goes to 0 and is then incremented to 1.
                MaxNum = 93
                If YzCode = 255 Then YzCode = 0
                YzCode = YzCode + 1 : Addr = YzCode
            ElseIf ComStyle = ComType.RT_CloudServer Then '新增cloud通讯
                ' A cloud link without a device ID fails at once, without touching ComData_Err.
                If YunMaoID = "" Then Com_Hold = False : Return False
                ' The cloud check code cycles 1..250 and is handed to Request_CloudData with the
                ' frame.
                If TCPYzCode = 250 Then TCPYzCode = 0
                TCPYzCode = TCPYzCode + 1 '校验码循环1～250
                MaxNum = 93
            Else
                MaxNum = 100
            End If
            ' Only function 3 is capped per chunk; every other function sends DataLeng unchanged.
            ' Example on serial: 250 registers go out as 100, 100 and 50, with YiOffSet 0, 100 and
            ' 200.
            If DataLeng > MaxNum And FunNum = 3 Then FunRegNum = MaxNum Else FunRegNum = DataLeng
            If BarValue <> -1 And ProgressBar.Value < 95 Then ProgressBar.Value = ProgressBar.Value + 5 '加进度条
            SumCount = SumCount + 1
            ' Three attempts per chunk; the counter is reset for every chunk.
            SendAgain = 3
            Do
                Succeed_Flag = False
                ' A serial fault or a dropped TCP client leaves Succeed_Flag False, so the whole
                ' call fails.
                If Com_Err Then Exit Do '串口有问题
                If ComStyle = ComType.RT_Ethnernet AndAlso TCPClient IsNot Nothing AndAlso TCPClient.Connected = False Then Exit Do
                If ByteNum = 0 Then
                    If FunNum = 1 Then
                        ' Coil replies are address, function and byte count, then ceil(n/8) data
                        ' bytes, then 2 CRC bytes. Example: 20 coils give 20\8 = 2, plus 1 for the
                        ' remainder 4, plus 5, which is 8 bytes, with ReadByteNum 3.
                        If FunRegNum <= 8 Then ByteNum = 6
                        If FunRegNum > 8 And FunRegNum <= 16 Then ByteNum = 7
                        If FunRegNum > 16 Then ByteNum = (FunRegNum \ 8) + IIf(FunRegNum Mod 8 <> 0, 1, 0) + 5  '数据的字节数+5
                        ReadByteNum = ByteNum - 5 : ReadMod = 3 '位
                    ElseIf FunNum = 3 Or FunNum = 4 Then
                        ' Register replies carry 2 bytes per register after a 3-byte header.
                        ' Example: 10 registers give 25 bytes, of which 20 are data.
                        ByteNum = FunRegNum * 2 + 5
                        ReadByteNum = ByteNum - 5 : ReadMod = 3  '字
                    ElseIf FunNum = 5 Then
                        ' Single writes are answered with an 8-byte echo; ReadMod 4 makes the 2
                        ' echoed value bytes (indexes 4 and 5) land in InData(0).
                        ByteNum = 8
                        ReadByteNum = ByteNum - 6 : ReadMod = 4
                    ElseIf FunNum = 6 Then
                        ByteNum = 8
                        ReadByteNum = ByteNum - 6 : ReadMod = 4
                    End If
                Else
                    ' With a caller-given length, function 12 replies have a 2-byte header and all
                    ' other functions a 3-byte header.
                    If FunNum = 12 Then ReadByteNum = ByteNum - 4 : ReadMod = 2 Else ReadByteNum = ByteNum - 5 : ReadMod = 3
                End If
                ' The Ethernet client builds its own request from address, count and function, so
                ' no frame is assembled for it; the cloud path still needs this frame.
                If ComStyle <> ComType.RT_Ethnernet Then
                    '组包
                    ReDim REGBuf(7)
                    REGBuf(0) = Addr
                    REGBuf(1) = FunNum
                    ' Address and count go big-endian, and the address is offset by the chunk.
                    ' Example: &H2710 + 100 = &H2774 gives &H27 then &H74.
                    REGBuf(2) = (StartAddr + YiOffSet) >> 8
                    REGBuf(3) = (StartAddr + YiOffSet) And &HFF
                    REGBuf(4) = FunRegNum >> 8
                    REGBuf(5) = FunRegNum And &HFF
                    ' The CRC accumulators are globals; they must be reset to FFFF before each
                    ' frame, and the low byte goes on the wire first.
                    CRCH = 255 : CRCL = 255
                    Calc_CRC(REGBuf(0))
                    Calc_CRC(REGBuf(1))
                    Calc_CRC(REGBuf(2))
                    Calc_CRC(REGBuf(3))
                    Calc_CRC(REGBuf(4))
                    Calc_CRC(REGBuf(5))
                    REGBuf(6) = CRCL
                    REGBuf(7) = CRCH
                End If

                Select Case ComStyle
                    Case ComType.RT_USB_Hid          'USB
                        ' A failed USB write is tried once more after 5 ms; a second failure ends
                        ' this chunk's attempts at once instead of using the remaining retries.
                        If USB_HID_7200N.WriteReport(REGBuf) = 0 Then
                            Threading.Thread.Sleep(5)
                            If USB_HID_7200N.WriteReport(REGBuf) = 0 Then Exit Do
                        End If
                    Case ComType.RT_Com              'Com
                        COM.WriteTimeout = 1000
                        COM.ReadTimeout = 2000
                        ' Emptying both buffers first means the exact byte count checked below can
                        ' only come from this reply.
                        COM.DiscardOutBuffer()
                        COM.DiscardInBuffer()
                        COM.Write(REGBuf, 0, 8)
                End Select
                '收到数据
                If ByteNum = 0 Then Return Succeed_Flag
                Dim Send_Buf() As Byte
                Dim ReadBuf(7) As Byte
                ' The request is kept for the cloud send because REGBuf is now reused as the reply
                ' buffer.
                Send_Buf = REGBuf
                ReDim REGBuf(ByteNum - 1)

                ' Flag, interval and arm stamp must all be set before Enabled, or a stale Elapsed
                ' could end this wait.
                Tmr_Rxd_Flag = False

                If ComStyle = ComType.RT_CloudServer Then
                    Tmr_Rxd.Interval = CloudRequstTimeOut
                Else
                    ' USB and serial wait 2 s; the Ethernet branch raises this to 5 s after the
                    ' timer is already running, and setting Interval on an enabled
                    ' System.Timers.Timer restarts its count.
                    Tmr_Rxd.Interval = 2000
                End If

                Tmr_Rxd_Armed = Date.Now
                Tmr_Rxd.Enabled = True
                Select Case ComStyle
                    Case ComType.RT_USB_Hid          'USB
                        Do While Tmr_Rxd_Flag = False
                            If USB_HID_7200N.ReadReport(REGBuf) Then
                                Exit Do
                            Else
                                ' DoEvents keeps the UI responsive while polling, so other
                                ' handlers can run in the middle of an exchange.
                                System.Windows.Forms.Application.DoEvents()
                            End If
                        Loop
                        Tmr_Rxd.Enabled = False
                    Case ComType.RT_Com              'Com
                        Do While Tmr_Rxd_Flag = False
                            ' The loop ends only on exactly ByteNum waiting bytes; a longer reply
                            ' is left to time out. If the count never matches, REGBuf stays the
                            ' zero-filled buffer from the ReDim and the CRC comparison below
                            ' decides the attempt.
                            If COM.BytesToRead = ByteNum Then Exit Do Else System.Windows.Forms.Application.DoEvents()
                        Loop
                        Tmr_Rxd.Enabled = False
                        If COM.BytesToRead = ByteNum Then
                            COM.Read(REGBuf, 0, ByteNum)
                        End If

                        COM.DiscardInBuffer()
                    Case ComType.RT_Ethnernet            'ethnernet TCP客户端
                        ' Inside this Select, Exit Do leaves the retry loop, so a missing client
                        ' fails the chunk.
                        If TCPClient Is Nothing Then Exit Do

                        System.Threading.Thread.Sleep(100)

                        Dim _ReadSuccessFlag As Boolean
                        Dim _ReadData() As Byte

                        ' The client is given the offset address, the chunk count and the
                        ' function; it sends nothing from REGBuf.
                        TCPClient.WriteAsyncData(StartAddr + YiOffSet, FunRegNum, FunNum, Nothing)

                        Tmr_Rxd.Interval = 5000 '设置5s读取超时

                        Do While Tmr_Rxd_Flag = False

                            If TCPClient IsNot Nothing Then
                                If TCPClient.ReadSuccess Then
                                    ' ReadData holds data words from index 0, which is why the
                                    ' Ethernet decoding further down reads from index 0 and skips
                                    ' the CRC check.
                                    REGBuf = TCPClient.ReadData  '尾部多出2个校验字节
                                    Exit Do
                                End If
                            End If
                            System.Windows.Forms.Application.DoEvents()
                        Loop
                        ' A TCP timeout sends the request again until the chunk's retry budget runs
                        ' out.
                        If Tmr_Rxd_Flag Then
                            SendAgain = SendAgain - 1
                            If SendAgain <= 0 Then
                                Exit Do
                            Else
                                Continue Do
                            End If
                        Else
                            Tmr_Rxd.Enabled = False
                        End If

                    Case ComType.RT_CloudServer  'cloud tcp服务器
                        ' The request goes out before both reply flags are cleared; the loop below
                        ' then waits for Retrun_SuccessFlag.
                        Request_CloudData(Send_Buf, TCPYzCode)
                        Cloud_RetrunData.ReadData_SuccessFlag = False
                        Cloud_RetrunData.Retrun_SuccessFlag = False
                        Do While Tmr_Rxd_Flag = False

                            ' A cancel returns False at once, without filling InData or updating
                            ' ComData_Err.
                            If CancelFlag Then Tmr_Rxd.Enabled = False : Com_Hold = False : Return False
                            If Cloud_RetrunData.Retrun_SuccessFlag Then

                                ' A reply flagged as failed leaves REGBuf as the zero-filled
                                ' buffer, and the CRC comparison below decides the attempt.
                                If Cloud_RetrunData.ReadData_SuccessFlag = False Then
                                    Exit Do
                                Else
                                    REGBuf = Cloud_RetrunData.ReadDataBuf
                                    ' A short cloud reply is padded with zeros so that the CRC and
                                    ' data indexes up to ByteNum-1 exist.
                                    If REGBuf.Length < ByteNum Then ReDim Preserve REGBuf(0 To ByteNum - 1)
                                    Exit Do
                                End If
                            Else
                                System.Windows.Forms.Application.DoEvents()
                            End If
                        Loop
                        Tmr_Rxd.Enabled = False

                End Select

                If ComStyle <> ComType.RT_Ethnernet Then

                    '校验
                    CRCH = 255 : CRCL = 255
                    ' The CRC covers every byte except the last two. Example: for a 25-byte reply,
                    ' bytes 0..22.
                    For i = 0 To ByteNum - 3
                        Calc_CRC(REGBuf(i))
                        System.Windows.Forms.Application.DoEvents()
                    Next
                End If

                '赋值InData()
                ReDim Preserve InData(CInt(ReadByteNum / 2 - 1 + YiOffSet))
                If ComStyle <> ComType.RT_Ethnernet Then
                    ' The received CRC is low byte then high byte, the same order used when
                    ' sending.
                    If REGBuf(ByteNum - 2) = CRCL And REGBuf(ByteNum - 1) = CRCH Then
                        ' Coil data is copied as raw bytes into RealTimeByteData; InData is only
                        ' resized for function 1.
                        If FunNum = 1 Then
                            For i = 0 To ReadByteNum - 1
                                RealTimeByteData(i) = REGBuf(i + ReadMod)
                            Next
                        Else
                            For i = 0 To ReadByteNum - 1 Step 2
                                ' Words are assembled high byte first. Example: &H01, &H2C gives
                                ' 300. i is always even here, so i / 2 is exact.
                                InData(i / 2 + YiOffSet) = REGBuf(i + ReadMod)
                                InData(i / 2 + YiOffSet) = (InData(i / 2 + YiOffSet) << 8) + REGBuf(i + ReadMod + 1)
                            Next
                        End If
                        Succeed_Flag = True
                    End If
                Else
                    ' On Ethernet, reaching this point means ReadSuccess was seen, so the chunk
                    ' counts as good without a CRC check.
                    For i = 0 To ReadByteNum - 1 Step 2
                        InData(i \ 2 + YiOffSet) = REGBuf(i)
                        InData(i \ 2 + YiOffSet) = (InData(i \ 2 + YiOffSet) << 8) + REGBuf(i + 1)
                    Next
                    Succeed_Flag = True
                End If

                If Succeed_Flag Then Exit Do
                SendAgain = SendAgain - 1
                If SendAgain <= 0 Then Exit Do
            Loop
            ' One failed chunk ends the whole call; later chunks are not requested.
            If Succeed_Flag = False Then Exit Do
            'USB
            If DataLeng > MaxNum And Not (FunNum = 1 Or FunNum = 5 Or FunNum = 6) Then
                YiOffSet = YiOffSet + MaxNum
                DataLeng = DataLeng - MaxNum
                ByteNum = 0
            Else
                Exit Do
            End If
        Loop
        ' ComData_Err is 1 for failure and 0 for success of the call that just finished.
        If Succeed_Flag = False Then
            ComData_Err = 1
        Else
            ComData_Err = 0
        End If
        Com_Hold = False
        Return Succeed_Flag
    End Function
    ''' <summary>
    ''' USB-only transfer of function 9 (4-byte address, 2-byte length) and function 10 (4-byte
    ''' address, 1-byte length, payload) in chunks of 52 bytes. For function 10, ByteNum is the
    ''' payload as a hex string, two characters per byte. Any runtime error jumps to L1, which
    ''' reports the current Succeed_Flag.
    ''' </summary>
    Public Function ReadWritePic(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInt64, ByVal DataLeng As Integer, Optional ByVal ByteNum As String = "0", Optional ByVal startProgressBar As Integer = -1, Optional ByVal endProgressBar As Integer = -1) As Boolean
        Dim REGBuf(0) As Byte
        Dim ByteOffSet As UInt16
        Dim REG_Num, Num, Byte_num As UInt16
        Dim YiOffSet As UInt16 = 0
        Dim Tmp_StartAddr As UInt16 = 0
        Dim Succeed_Flag As Boolean
        Dim SendAgain As Byte = 3
        Dim ReadMod As Byte = 3 '排除功能码、地址码
        Dim Tmp_DataLeng As Integer = DataLeng
        Dim barCount As Short   '传输总次数

        On Error GoTo L1
        Com_Hold = True
        REG_Num = 52

        '计算barCount
        If startProgressBar <> -1 Then barCount = IIf(DataLeng <= REG_Num, 1, Math.Ceiling(DataLeng / REG_Num))

        Do
            If YzCode = 255 Then YzCode = 0
            YzCode = YzCode + 1 : Addr = YzCode
            If DataLeng > REG_Num Then Byte_num = REG_Num Else Byte_num = CUShort(DataLeng)
            Do
                Succeed_Flag = False
                If Com_Err Then Exit Do '串口有问题
                '组包
                If FunNum = 9 Then
                    ReDim REGBuf(9)
                    REGBuf(0) = Addr
                    REGBuf(1) = FunNum
                    ' Tmp_StartAddr is the byte offset of the chunk, added to the 32-bit address,
                    ' which is sent high byte first.
                    REGBuf(2) = (StartAddr + Tmp_StartAddr) >> 24
                    REGBuf(3) = ((StartAddr + Tmp_StartAddr) >> 16) And &HFF
                    REGBuf(4) = ((StartAddr + Tmp_StartAddr) >> 8) And &HFF
                    REGBuf(5) = ((StartAddr + Tmp_StartAddr)) And &HFF
                    REGBuf(6) = Byte_num >> 8
                    REGBuf(7) = Byte_num And &HFF

                    CRCH = 255 : CRCL = 255
                    For Num = 0 To 7
                        Calc_CRC(REGBuf(Num))
                    Next
                    REGBuf(8) = CRCL
                    REGBuf(9) = CRCH
                ElseIf FunNum = 10 Then
                    ' 7 header bytes, Byte_num data bytes and 2 CRC bytes, indexes 0..8+Byte_num.
                    ReDim REGBuf(7 + Byte_num + 1)
                    REGBuf(0) = Addr
                    REGBuf(1) = FunNum
                    REGBuf(2) = (StartAddr + Tmp_StartAddr) >> 24
                    REGBuf(3) = ((StartAddr + Tmp_StartAddr) >> 16) And &HFF
                    REGBuf(4) = ((StartAddr + Tmp_StartAddr) >> 8) And &HFF
                    REGBuf(5) = ((StartAddr + Tmp_StartAddr)) And &HFF
                    ' A single length byte is enough because a chunk never exceeds 52.
                    REGBuf(6) = Byte_num

                    If Byte_num = 0 Then
                        REGBuf(7) = ("&h" & ByteNum.Substring(2 * Tmp_StartAddr, 2))
                    ElseIf Byte_num >= 1 Then
                        For Num = 0 To Byte_num - 1
                            ' Each byte comes from two hex characters, and the implicit conversion
                            ' of the "&h"-prefixed text yields its value. Example: in the second
                            ' chunk (offset 52), Num 0 reads characters 104 and 105.
                            REGBuf(7 + Num) = "&h" & ByteNum.Substring(2 * Num + Tmp_StartAddr * 2, 2)
                        Next
                    End If

                    CRCH = 255 : CRCL = 255
                    ' The CRC runs over bytes 0..6+Byte_num, every byte except the two CRC slots
                    ' filled next.
                    For Num = 0 To 8 + Byte_num - 2
                        Calc_CRC(REGBuf(Num))
                    Next
                    REGBuf(7 + Byte_num) = CRCL
                    REGBuf(8 + Byte_num) = CRCH
                End If

                '发送

                If USB_Com Then If USB_HID_7200N.WriteReport(REGBuf) = 0 Then Exit Do

                ' The reply is read into a fresh buffer of the request's size, and the CRC check
                ' below uses that whole length.
                If FunNum = 9 Then
                    ReDim REGBuf(9)
                ElseIf FunNum = 10 Then
                    ReDim REGBuf(7 + Byte_num + 1)
                End If
                '收到数据
                Tmr_Rxd_Flag = False
                ' USB picture replies get 1 s.
                Tmr_Rxd.Interval = 1000
                Tmr_Rxd_Armed = Date.Now
                Tmr_Rxd.Enabled = True
                Do While Tmr_Rxd_Flag = False
                    If USB_HID_7200N.ReadReport(REGBuf) Then
                        Exit Do
                    ElseIf Tmr_Rxd_Flag Then
                        Exit Do
                    Else
                        System.Windows.Forms.Application.DoEvents()
                    End If
                Loop
                Tmr_Rxd.Enabled = False

                '校验
                CRCH = 255 : CRCL = 255
                For Num = 0 To REGBuf.Length - 3
                    Calc_CRC(REGBuf(Num))
                    System.Windows.Forms.Application.DoEvents()
                Next
                If REGBuf(REGBuf.Length - 2) = CRCL And REGBuf(REGBuf.Length - 1) = CRCH Then Succeed_Flag = True
                If Succeed_Flag Then Exit Do
                SendAgain = SendAgain - 1
                If SendAgain <= 0 Then Exit Do
            Loop
            If Succeed_Flag = False Then Exit Do
            If startProgressBar <> -1 Then
                ' Tmp_StartAddr\52 + 1 is the number of chunks done. Example: range 90..100, 4
                ' chunks, after the second chunk 90 + Floor(2*10/4) = 95.
                ProgressBar.Value = startProgressBar + Math.Floor((((Tmp_StartAddr \ REG_Num + 1) * (endProgressBar - startProgressBar)) / barCount))
            End If
            'USB
            If DataLeng > REG_Num Then
                Tmp_StartAddr = Tmp_StartAddr + REG_Num
                DataLeng = DataLeng - REG_Num
            Else
                Exit Do
            End If
        Loop
' Reached by normal flow and by any runtime error; both paths release Com_Hold and set
' ComData_Err.
L1:
        If Succeed_Flag = False Then
            ComData_Err = 1
        Else
            ComData_Err = 0
        End If
        Com_Hold = False

        Return Succeed_Flag
    End Function
    ''' <summary>
    ''' Elapsed runs on a thread-pool thread; it only raises the flag the loops poll, skipping a
    ''' signal from before the current wait was armed, and disabling the timer makes each wait
    ''' one-shot.
    ''' </summary>
    Public Sub Tmr_Rxd_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tmr_Rxd.Elapsed
        If TypeOf e Is ElapsedEventArgs AndAlso DirectCast(e, ElapsedEventArgs).SignalTime <= Tmr_Rxd_Armed Then Exit Sub
        Tmr_Rxd_Flag = True : Tmr_Rxd.Enabled = 0
    End Sub

    Public Function Info(ByVal inftxt As ParaSet_7200N.info_Text) As String
        ' Language picks the table; anything other than the two Chinese settings gets the English
        ' one.
        If Language = _Language.Chinese_S Then
            Return ParaSet_7200N.info_Text_C(inftxt)
        ElseIf Language = _Language.Chinese_F Then
            Return ParaSet_7200N.info_Text_TW(inftxt)
        Else
            Return ParaSet_7200N.info_Text_E(inftxt)
        End If
    End Function

    ''' <summary>
    ''' Replaces all items with the language's list, then lets SetCombobox_DroplistWidth size the
    ''' drop-down for the new texts.
    ''' </summary>
    Public Sub AddComboItem(ByRef Combo As ComboBox, ByVal Str_C() As String, ByVal Str_TW() As String, ByVal Str_E() As String)
        Combo.Items.Clear()
        If Language = _Language.Chinese_S Then
            Combo.Items.AddRange(Str_C)
        ElseIf Language = _Language.Chinese_F Then
            Combo.Items.AddRange(Str_TW)
        Else
            Combo.Items.AddRange(Str_E)
        End If
        SetCombobox_DroplistWidth(Combo)
    End Sub

    ''' <summary>
    ''' Formats Sec*multiple with the largest units that apply; whole units are truncated, and any
    ''' fraction stays in the seconds part. Examples: 45 gives "45s", 125 gives "2min 5s", 3600
    ''' gives "1h ", 3605 gives "1h 5s", 3725 gives "1h 2min 5s", and multiple 0.5 with 3 gives
    ''' "1.5s".
    ''' </summary>
    Public Function DisTime(ByVal Sec As UInt32, Optional ByVal multiple As Decimal = 1D) As String
        Dim Sec_Dec As Decimal

        Sec_Dec = multiple * Sec

        If Sec_Dec < 60 Then
            Return Sec_Dec & "s"
        ElseIf Sec_Dec < 3600 Then
            If (Sec_Dec Mod 60) = 0 Then
                Return (CLng(Int(Sec_Dec)) \ 60) & "min "
            Else
                Return (CLng(Int(Sec_Dec)) \ 60) & "min " & (Sec_Dec Mod 60) & "s"
            End If
        ElseIf Sec_Dec < 86400 Then
            If (CLng(Int(Sec_Dec Mod 3600)) \ 60) = 0 Then
                If ((Sec_Dec Mod 3600) Mod 60) = 0 Then
                    Return (CLng(Int(Sec_Dec)) \ 3600) & "h "
                Else
                    Return (CLng(Int(Sec_Dec)) \ 3600) & "h " & ((Sec_Dec Mod 3600) Mod 60) & "s"
                End If
            Else
                If ((Sec_Dec Mod 3600) Mod 60) = 0 Then
                    Return (CLng(Int(Sec_Dec)) \ 3600) & "h " & (CLng(Int(Sec_Dec Mod 3600)) \ 60) & "min "
                Else
                    Return (CLng(Int(Sec_Dec)) \ 3600) & "h " & (CLng(Int(Sec_Dec Mod 3600)) \ 60) & "min " & ((Sec_Dec Mod 3600) Mod 60) & "s"
                End If
            End If
        Else
            ' The day form always shows all four units, zeros included. Examples: 90061 gives "1d
            ' 1h 1min 1s" and 86400 gives "1d 0h 0min 0s".
            Return (CLng(Int(Sec_Dec)) \ 86400) & "d " & (CLng(Int(Sec_Dec Mod 86400)) \ 3600) & "h " & (CLng(Int(Sec_Dec Mod 86400 Mod 3600)) \ 60) & "min " & ((Sec_Dec Mod 86400 Mod 3600) Mod 60) & "s"
        End If
    End Function

    ''' <summary>
    ''' No return type is declared, so the result is an Object. Selected maps 0 to 2, 3 to 5 and 6
    ''' to 4; unselected maps 1 and 2 to 0, 4 to 6 and 5 to 3; other values pass through. Each
    ''' selected mapping is undone by the unselected one (0, 2, 0).
    ''' </summary>
    Public Function SetStartValue(num As UInt16, selected As Boolean)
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
        Else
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
        End If
    End Function
    Public Function ReadEventlog() As Boolean

        Try
            ProgressBar.Value = 40
            ' Registers 10000 and 10001 hold the event count and the position used for the
            ' reordering at the end.
            If ReadWriteData(ModAddr, &H3, &H2710, 2, 0) = False Then Return False
            ProgressBar.Value = 60

            Dim EventAddr As Short
            Dim EventCount As Short
            Dim TmpEventCnt As Short

            EventCount = InData(0)
            EventAddr = InData(1)

            ' An empty log gives a zero-length EventRecord and still raises ReadOverEvent through
            ' the Finally block.
            If EventCount = 0 Then
                ReDim EventRecord(-1)
                Return True
            End If

            ReDim EventRecord(EventCount - 1)

            '共10000 10001 10002 10003….
            If ReadWriteData(ModAddr, 3, 10002, 4 * EventCount, 0) = False Then Return False
            ProgressBar.Value = 85

            Dim TmpByte As Byte
            Dim ItemInfo As String
            TmpEventCnt = 0
            For i As Short = 0 To (EventCount * 4) - 1 Step 4
                ' Per event: the high byte of word 0 is the type and the low byte the item index;
                ' the next three words hold year, month, day, hour, minute and second as byte
                ' pairs.
                TmpByte = InData(i) >> 8
                Select Case TmpByte
                    Case 0
                        EventRecord(TmpEventCnt).EventType = Info(ParaSet_7200N.info_Text.开停机事件)
                        ItemInfo = GetLanString(InData(i) Mod 256, ParaSet_7200N.StartEvent_C, ParaSet_7200N.StartEvent_TW, ParaSet_7200N.StartEvent_E)
                    Case 1
                        EventRecord(TmpEventCnt).EventType = Info(ParaSet_7200N.info_Text.停机报警事件)
                        ItemInfo = GetLanString(InData(i) Mod 256, ParaSet_7200N.EventShutDown_C, ParaSet_7200N.EventShutDown_TW, ParaSet_7200N.EventShutDown_E)
                    Case 2
                        EventRecord(TmpEventCnt).EventType = Info(ParaSet_7200N.info_Text.跳闸停机报警)
                        ItemInfo = GetLanString(InData(i) Mod 256, ParaSet_7200N.EventTripandShutDown_C, ParaSet_7200N.EventTripandShutDown_TW, ParaSet_7200N.EventTripandShutDown_E)
                    Case Else
                        EventRecord(TmpEventCnt).EventType = " "
                        ItemInfo = " "
                End Select

                ' An empty item text stops decoding; the remaining records keep their default
                ' values.
                If Len(ItemInfo) = 0 Then Exit For

                EventRecord(TmpEventCnt).EventItem = ItemInfo
                EventRecord(TmpEventCnt).EventDate = "20" & Right(Format(InData(i + 1) >> 8, "00"), 2) & "-" & Right(Format(InData(i + 1) Mod 256, "00"), 2) & "-" & Right(Format(InData(i + 2) >> 8, "00"), 2)
                ' Example: low byte 9 of word 2 and word 3 = &H0A05 give "09:10:05".
                EventRecord(TmpEventCnt).EventTime = Format(InData(i + 2) Mod 256, "00") & ":" & Format(InData(i + 3) >> 8, "00") & ":" & Format(InData(i + 3) Mod 256, "00")

                TmpEventCnt = TmpEventCnt + 1
            Next

            ProgressBar.Value = 95
            ' Below 99 events, or at position 0, the whole array is reversed. Otherwise the two
            ' runs [0, EventAddr) and [EventAddr, EventCount) are reversed separately. Example: 99
            ' events at position 30 give records 29..0 followed by 98..30.
            If EventCount < 99 Then
                Array.Reverse(EventRecord)
            ElseIf EventAddr = 0 Then
                Array.Reverse(EventRecord)
            Else
                Array.Reverse(EventRecord, 0, EventAddr)
                Array.Reverse(EventRecord, EventAddr, EventCount - EventAddr)
            End If

            Return True
        Catch ex As Exception
            Return False
        Finally
            RaiseEvent ReadOverEvent()
        End Try
    End Function

    Public Function ClearEvent() As Boolean
        ' Writes 0 into the count and position registers that ReadEventlog reads; Clear_Event is
        ' raised only after both writes succeed.
        If ReadWriteData(0, 6, 10000, 0, 0) = False Then Return False
        If ReadWriteData(0, 6, 10001, 0, 0) = False Then Return False

        RaiseEvent Clear_Event()

        Return True
    End Function

    ''' <summary>
    ''' ReadModulePassword returns 通讯失败 when the register read fails, 密码正确 on a match or an OK from
    ''' the dialog, and 密码错误 for any other dialog result.
    ''' </summary>
    Public Enum ReadPWResult
        通讯失败 = 0
        密码正确 = 1
        密码错误 = 2
    End Enum

    Public Function ReadModulePassword() As ReadPWResult
        ' Reads one register at offset 3 of the 1600 configuration block; the value is kept in
        ' ModPassword for other code.
        If ReadWriteData(ModAddr, &H3, Mod_Enum_7200N.Addr_Config_1600 + 3, 1, 0) = False Then Return ReadPWResult.通讯失败
        ModPassword = InData(0)

        If ModPassword <> ContrPassword Then
            ' The dialog is modal and disposed by Using once its result is taken.
            Using FrmInPW As New InPW
                If FrmInPW.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Return ReadPWResult.密码正确
                Else
                    Return ReadPWResult.密码错误
                End If
            End Using
        Else
            Return ReadPWResult.密码正确
        End If
    End Function

    Public Function WritePicture() As Boolean
        ' These calls run in order: function 9 with lengths 0 and 1 at the picture address, the
        ' payload through function 10, then function 9 with length 2 at address 0. Any failure
        ' stops the sequence.
        If ReadWritePic(0, 9, Define_7200N.StartPic_Addr, 0) = False Then Return False
        If ReadWritePic(0, 9, Define_7200N.StartPic_Addr, 1) = False Then Return False

        Dim Row, Col As Integer
        Dim PicStr As String = ""
        For Row = 0 To PicData.GetLength(0) - 1
            For Col = 0 To PicData.GetLength(1) - 1
                ' PicData is read row by row, two hex digits per element. Example: 10 gives "0A".
                PicStr &= Right("0" & Hex(PicData(Row, Col)), 2)
            Next
        Next

        ' Len(PicStr)/2 is the number of payload bytes; progress runs from 90 to 100 over the
        ' chunks.
        If ReadWritePic(0, 10, Define_7200N.StartPic_Addr, Len(PicStr) / 2, PicStr, 90, 100) = False Then Return False
        If ReadWritePic(0, 9, 0, 2) = False Then Return False
        ProgressBar.Value = 100
        Return True
    End Function

    ''' <summary>
    ''' sender is late-bound, so any control with Text and SelectionStart works. The text is cut to
    ''' the longest prefix whose byte count is MaxByte or less, scanning prefix lengths from
    ''' MaxByte/2 (10 to 20 for the default). The caret is moved to the end.
    ''' </summary>
    Public Sub ChkTxtMaxByte(ByVal sender As Object, Optional ByVal MaxByte As Integer = 20)
        '检查TextBox内容是否超过指定大小,调用时把Text_KeyPress中的判断去掉
        If GetStrByteNums(sender.Text) > MaxByte Then
            For i As Integer = Int(MaxByte / 2) To MaxByte
                Dim CheckStrLen As Integer = GetStrByteNums(Left(sender.Text, i))
                If CheckStrLen = MaxByte Then
                    sender.Text = Left(sender.Text, i)
                    sender.SelectionStart = sender.Text.Length
                    Exit For
                ElseIf CheckStrLen > MaxByte Then
                    sender.Text = Left(sender.Text, i - 1)
                    sender.SelectionStart = sender.Text.Length
                    Exit For
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' USB-only counterpart of ReadWritePic in which DataLeng, the chunk size 104 and Tmp_StartAddr
    ''' count hex characters, so each chunk is 52 payload bytes. Without USB it returns False at
    ''' once and leaves Com_Hold, ComData_Err and NowWriteZK untouched.
    ''' </summary>
    Public Function ReadWriteZiKu(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInt64, ByVal DataLeng As Integer, Optional ByVal ByteNum As String = "0", Optional ByVal startProgressBar As Integer = -1, Optional ByVal endProgressBar As Integer = -1) As Boolean
        Dim REGBuf(0) As Byte
        Dim ByteOffSet As UInt16
        Dim REG_Num, Num, Byte_num As UInt16
        Dim YiOffSet As UInt16 = 0
        Dim Tmp_StartAddr As UInt16 = 0
        Dim Succeed_Flag As Boolean
        Dim SendAgain As Byte = 3
        Dim ReadMod As Byte = 3 '排除功能码、地址码
        Dim Tmp_DataLeng As Integer = DataLeng
        Dim barCount As Short   '传输总次数

        If USB_Com = False Then Exit Function
        On Error GoTo L1
        Com_Hold = True
        REG_Num = 104

        '计算barCount
        If startProgressBar <> -1 Then barCount = IIf(DataLeng <= REG_Num, 1, Math.Ceiling(DataLeng / REG_Num))

        Do
            If YzCode = 255 Then YzCode = 0
            YzCode = YzCode + 1 : Addr = YzCode
            If DataLeng > REG_Num Then Byte_num = REG_Num Else Byte_num = CUShort(DataLeng)
            Succeed_Flag = False
            If Com_Err Then Exit Do '串口有问题
            '组包
            If FunNum = 9 Then
                ReDim REGBuf(9)
                REGBuf(0) = Addr
                REGBuf(1) = FunNum
                ' Function 9 here always uses StartAddr itself, with no chunk offset.
                REGBuf(2) = (StartAddr) >> 24
                REGBuf(3) = ((StartAddr) >> 16) And &HFF
                REGBuf(4) = ((StartAddr) >> 8) And &HFF
                REGBuf(5) = ((StartAddr)) And &HFF
                REGBuf(6) = Byte_num >> 8
                REGBuf(7) = Byte_num And &HFF

                CRCH = 255 : CRCL = 255
                For Num = 0 To 7
                    Calc_CRC(REGBuf(Num))
                Next
                REGBuf(8) = CRCL
                REGBuf(9) = CRCH
            ElseIf FunNum = 10 Then
                ReDim REGBuf(7 + (Byte_num / 2) + 1)
                REGBuf(0) = Addr
                REGBuf(1) = FunNum
                ' The byte address is StartAddr + Tmp_StartAddr/2. Example: the second chunk (104
                ' characters in) goes to StartAddr + 52 and reads its data from character 104.
                REGBuf(2) = (StartAddr + (Tmp_StartAddr / 2)) >> 24
                REGBuf(3) = ((StartAddr + (Tmp_StartAddr / 2)) >> 16) And &HFF
                REGBuf(4) = ((StartAddr + (Tmp_StartAddr / 2)) >> 8) And &HFF
                REGBuf(5) = ((StartAddr + (Tmp_StartAddr / 2))) And &HFF
                REGBuf(6) = Byte_num / 2

                If Byte_num = 0 Then
                    REGBuf(7) = ("&h" & ByteNum.Substring(2 * Tmp_StartAddr, 2))
                ElseIf (Byte_num / 2) >= 1 Then
                    For Num = 0 To (Byte_num / 2) - 1
                        REGBuf(7 + Num) = "&h" & ByteNum.Substring(2 * Num + Tmp_StartAddr, 2)
                    Next
                End If
                CRCH = 255 : CRCL = 255
                ' The CRC covers bytes 0..6+Byte_num/2, every byte except the two CRC slots.
                For Num = 0 To 6 + (Byte_num / 2)
                    Calc_CRC(REGBuf(Num))
                Next
                REGBuf(7 + (Byte_num / 2)) = CRCL
                REGBuf(8 + (Byte_num / 2)) = CRCH
            End If
            '发送
            If USB_Com Then If USB_HID_7200N.WriteReport(REGBuf) = 0 Then Exit Do
            ' The reply buffer is 10 bytes for function 9 and Byte_num + 8 bytes for function 10.
            ReDim REGBuf(9)
            If FunNum = 10 Then
                ReDim REGBuf(6 + Byte_num + 1 + 1)
            End If
            '收到数据
            Tmr_Rxd_Flag = False
            Tmr_Rxd.Interval = 300
            Tmr_Rxd_Armed = Date.Now
            Tmr_Rxd.Enabled = True
            ' The reply is not checked: a chunk counts as done once this 300 ms wait ends, whether
            ' a report arrived or not, and there is no retry.
            Do While Tmr_Rxd_Flag = False
                If USB_HID_7200N.ReadReport(REGBuf) Then
                    Exit Do
                ElseIf Tmr_Rxd_Flag Then
                    Exit Do
                Else
                    System.Windows.Forms.Application.DoEvents()
                End If
            Loop
            Tmr_Rxd.Enabled = False

            If startProgressBar <> -1 Then
                ProgressBar.Value = startProgressBar + Math.Floor((((Tmp_StartAddr \ REG_Num + 1) * (endProgressBar - startProgressBar)) / barCount))
            End If
            'USB
            If DataLeng > REG_Num Then
                Tmp_StartAddr = Tmp_StartAddr + REG_Num
                DataLeng = DataLeng - REG_Num
            Else
                ' Success is set only when the last chunk has been sent.
                Succeed_Flag = True
                Exit Do
            End If
        Loop
L1:
        If Succeed_Flag = False Then
            ComData_Err = 1
        Else
            ComData_Err = 0
        End If
        Com_Hold = False
        ' Cleared after every transfer that gets past the USB check, including one that ends
        ' through an error.
        NowWriteZK = False '这是写完手机型号最后一包数据，通知刷新手机界面
        Return Succeed_Flag
    End Function

    Public Function ClearMoreEvent() As Boolean
        ' Writes 0 into registers 30000 and 30001, the count and position read by
        ' ReadMoreEventlog_Big.
        If ReadWriteData(0, 6, &H7530, 0, 0) = False Then Return False
        If ReadWriteData(0, 6, &H7531, 0, 0) = False Then Return False

        RaiseEvent Clear_MoreEvent()

        Return True
    End Function

    ''' <summary>
    ''' Stored in each ListViewItem's Tag; ListviewItem_ID is a Byte, so positions must stay below
    ''' 256.
    ''' </summary>
    Public Structure Item_Info
        Dim ListviewItem_ID As Byte
        Dim ArrItem_Index As UInt16
        Dim Series_ID As SByte
    End Structure

    Public Sub Add_Item(ByVal Lvw As ListView)
        '将控件属性添加到listview中，并记录item的index信息
        Lvw.Items.Clear()

        Dim ITEM_Array() As String

        If Language = _Language.Chinese_S Then
            ITEM_Array = ParaSet_7200N.Display_Item_C
        ElseIf Language = _Language.Chinese_F Then
            ITEM_Array = ParaSet_7200N.Display_Item_TW
        Else
            ITEM_Array = ParaSet_7200N.Display_Item_E
        End If

        Dim Index As Integer = 0
        For Each str As String In ITEM_Array
            Dim item As New ListViewItem(str) '数组元素
            Dim tag As Item_Info    '结构
            ' Both indexes are the item's position in the language list, and Series_ID -1 marks no
            ' series.
            tag.ListviewItem_ID = Index
            tag.ArrItem_Index = Index
            tag.Series_ID = -1
            item.Tag = tag
            Lvw.Items.Add(item)
            Index += 1
        Next
    End Sub

    Public Function ReadMoreEventlog_Big() As Boolean  '大地址读取更多事件特有的，在OnEventLogRead结尾调用
        Dim Eventall_AddrOffset As Integer = 1506
        Dim EventAddr As Short
        Dim EventCount As Short
        Dim ItemInfo As String


        Try
            ProgressBar.Value = 20  '注意，为了使大地址和小地址的IO操作进度条能够均匀，条长度大概与小地址读取操作的进度条进度相同（小地址85约为8次IO），即IO总次数 * （进度条步进）= 80 000
            'EventCount
            If ReadWriteData(ModAddr, &H3, &H7530, 2, 0) = False Then Return False '读取总事件数
            ProgressBar.Value = 40

            ' Register 30000 holds the event count and 30001 the position used for the reordering
            ' at the end.
            EventCount = InData(0)
            EventAddr = InData(1)

            If EventCount = 0 Then
                ReDim EventRecord(-1)
                Return True
            Else
                ReDim EventRecord(EventCount - 1)
            End If

            For i As Short = 0 To EventCount - 1 '大地址循环
                '循环读取，每次一个大地址共6个寄存器 30002开始每个大地址之间相差1506个寄存器
                If ReadWriteData(ModAddr, 3, 30002 + Eventall_AddrOffset * i, 6, 0) = False Then Return False
                ' Each event adds 10 to the bar, capped at the bar's Maximum.
                ProgressBar.Value = Math.Min(40 + (10 * (i + 1)), ProgressBar.Maximum)
                Dim EventIndex As Integer = InData(2) Mod 256
                Dim TmpByte As Byte
                ' Words 2..5 of the six use the same layout as ReadEventlog's four-word records;
                ' words 0 and 1 are not decoded here.
                TmpByte = InData(2) >> 8
                Select Case TmpByte
                    Case 0
                        EventRecord(i).EventType = Info(ParaSet_7200N.info_Text.开停机事件)
                        ItemInfo = GetLanString(InData(2) Mod 256, ParaSet_7200N.StartEvent_C, ParaSet_7200N.StartEvent_TW, ParaSet_7200N.StartEvent_E)
                    Case 1
                        EventRecord(i).EventType = Info(ParaSet_7200N.info_Text.停机报警事件)
                        ItemInfo = GetLanString(InData(2) Mod 256, ParaSet_7200N.EventShutDown_C, ParaSet_7200N.EventShutDown_TW, ParaSet_7200N.EventShutDown_E)
                    Case 2
                        EventRecord(i).EventType = Info(ParaSet_7200N.info_Text.跳闸停机报警)
                        ItemInfo = GetLanString(InData(2) Mod 256, ParaSet_7200N.EventTripandShutDown_C, ParaSet_7200N.EventTripandShutDown_TW, ParaSet_7200N.EventTripandShutDown_E)
                    Case Else
                        EventRecord(i).EventType = " "
                        ItemInfo = " "
                End Select

                EventRecord(i).EventItem = ItemInfo

                EventRecord(i).EventDate = "20" & Right(Format(InData(3) >> 8, "00"), 2) & "-" & Right(Format(InData(3) Mod 256, "00"), 2) & "-" & Right(Format(InData(4) >> 8, "00"), 2)
                EventRecord(i).EventTime = Format(InData(4) Mod 256, "00") & ":" & Format(InData(5) >> 8, "00") & ":" & Format(InData(5) Mod 256, "00")
                ' The block address is kept with the record so ReadMoreEventlog_Small can be
                ' called with it.
                EventRecord(i).MoreEvent_SmallAddr = 30002 + Eventall_AddrOffset * i
            Next

            ProgressBar.Value = 95
            ' Same reordering as ReadEventlog, but the whole array is reversed below 5 events.
            If EventCount < 5 Then
                Array.Reverse(EventRecord)
            ElseIf EventAddr = 0 Then
                Array.Reverse(EventRecord)
            Else
                Array.Reverse(EventRecord, 0, EventAddr)
                Array.Reverse(EventRecord, EventAddr, CShort(EventCount - EventAddr))
            End If

            Return True
        Catch ex As Exception
            Return False
        Finally
            RaiseEvent ReadMoreOverEvent_Big()
        End Try

    End Function
    ''' <summary>
    ''' Reads the detail records of one event block: 2 registers at startAddr give count and
    ''' position, then 25 registers per record from startAddr + 6, with the progress bar stepped per
    ''' chunk. No completion event is raised.
    ''' </summary>
    Public Function ReadMoreEventlog_Small(ByVal startAddr As UInt32) As Boolean  '通过指定起始地址读取一条完整小地址事件
        Dim EventAddr As Short
        Dim EventCount As Short
        Dim TmpEventCnt As Short
        Dim New_Eventall_AddrOffset As Integer = 25
        Dim Index As Integer

        Try
            ProgressBar.Value = 15
            If ReadWriteData(ModAddr, &H3, startAddr, 2, 0) = False Then Return False '首个事件地址
            EventCount = InData(0)   '首个事件地址
            EventAddr = InData(1)    '剩余事件数量（但这没啥用，仍是首地址的）

            If EventCount = 0 Then
                ReDim MoreEventRecord(-1)
                Return True
            End If

            ProgressBar.Value = 30
            If ReadWriteData(ModAddr, 3, startAddr + 6, New_Eventall_AddrOffset * EventCount, 0, 30) = False Then Return False
            ' InData now holds exactly the registers read, so dividing by 25 recounts the records.
            ' Example: 3 records are 75 registers, and 75 \ 25 = 3. At most 60 are kept.
            EventCount = InData.Length \ New_Eventall_AddrOffset    '修正事件数量  用实际长度/单个长度
            If EventCount > 60 Then EventCount = 60

            ReDim MoreEventRecord(EventCount - 1)

            TmpEventCnt = 0

            For i As Short = 0 To EventCount - 1
                ' Each record uses offsets 0..22 of its 25 registers; tenths are shown with one
                ' decimal. Example: 503 gives "50.3".
                Index = i * New_Eventall_AddrOffset
                MoreEventRecord(i).市电UA = InData(Index + 0)
                MoreEventRecord(i).市电UB = InData(Index + 1)
                MoreEventRecord(i).市电UC = InData(Index + 2)
                MoreEventRecord(i).市电UAB = InData(Index + 3)
                MoreEventRecord(i).市电UBC = InData(Index + 4)
                MoreEventRecord(i).市电UCA = InData(Index + 5)
                MoreEventRecord(i).市电频率 = Format(InData(Index + 6) / 10, "0.0")
                MoreEventRecord(i).发电UA = InData(Index + 7)
                MoreEventRecord(i).发电UB = InData(Index + 8)
                MoreEventRecord(i).发电UC = InData(Index + 9)
                MoreEventRecord(i).发电UAB = InData(Index + 10)
                MoreEventRecord(i).发电UBC = InData(Index + 11)
                MoreEventRecord(i).发电UCA = InData(Index + 12)
                MoreEventRecord(i).发电频率 = Format(InData(Index + 13) / 10, "0.0")
                MoreEventRecord(i).A相电流 = Format(InData(Index + 14) / 10, "0.0")
                MoreEventRecord(i).B相电流 = Format(InData(Index + 15) / 10, "0.0")
                MoreEventRecord(i).C相电流 = Format(InData(Index + 16) / 10, "0.0")
                MoreEventRecord(i).水温温度值 = GetMonitorValue(InData(Index + 17), -1, False)
                MoreEventRecord(i).油压值 = GetMonitorValue(InData(Index + 18), -1, False)
                MoreEventRecord(i).液位值 = GetMonitorValue(InData(Index + 19), -1, False)
                MoreEventRecord(i).转速 = GetMonitorValue(InData(Index + 20), -1, False)
                MoreEventRecord(i).电池电压 = Format(InData(Index + 21) / 10, "0.0")
                MoreEventRecord(i).有功功率 = Format(InData(Index + 22) / 10, "0.0")
            Next


            ProgressBar.Value = 100

            ' Same reordering rule as the event logs, with 60 as the full-buffer threshold.
            If EventCount < 60 Then
                Array.Reverse(MoreEventRecord)
            ElseIf EventAddr = 0 Then
                Array.Reverse(MoreEventRecord)
            Else
                Array.Reverse(MoreEventRecord, 0, EventAddr)
                Array.Reverse(MoreEventRecord, EventAddr, CShort(EventCount - EventAddr))
            End If

            Return True
        Catch ex As Exception
            Return False
        Finally
        End Try

    End Function

    Public Sub debugPrint(ByVal msg As String, Optional ByVal exceptionFlag As Boolean = False)
        ' Exception messages need only debugException; other messages need both debugFlag and
        ' debugLogFile. Text is appended only when ./Log.txt already exists, relative to the
        ' working directory, and file errors are ignored.
        If exceptionFlag And debugException Then
            Try
                If File.Exists("./Log.txt") Then File.AppendAllText("./Log.txt", msg + vbCrLf)
            Catch ex As Exception
            End Try
            Exit Sub
        End If
        If Not debugFlag Then Exit Sub
        If Not debugLogFile Then Exit Sub


        Try
            If File.Exists("./Log.txt") Then File.AppendAllText("./Log.txt", msg + vbCrLf)
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' On failure it resets WorkNum, clears ComCmd.RConfig, hides the bar and shows the
    ''' read-failure message before returning False.
    ''' </summary>
    Public Function ReadConfig(ByRef _BigConfig As BigConfig, ByVal _barValue As Integer) As Boolean
        ProgressBar.Value = _barValue

        If Not _BigConfig.ReadConfig Then
            WorkNum = 0
            ComCmd.RConfig = False
            ProgressBar.Visible = False
            MsgBox(Info(ParaSet_7200N.info_Text.读取数据失败), MsgBoxStyle.Information, Info(ParaSet_7200N.info_Text.提示))
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Failure handling matches WriteConfig (WConfig cleared, 写入数据失败 text), not ReadConfig.
    ''' </summary>
    Public Function ReadModConfig(ByRef _BigConfig As BigConfig, ByVal _barValue As Integer) As Boolean
        ProgressBar.Value = _barValue
        If Not _BigConfig.ReadModValue Then
            WorkNum = 0
            ComCmd.WConfig = False
            ProgressBar.Visible = False
            MsgBox(Info(ParaSet_7200N.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_7200N.info_Text.提示))
            Return False
        End If
        Return True
    End Function

    Public Function WriteConfig(ByRef _BigConfig As BigConfig, ByVal _CurrBarValue As Integer, ByVal _barValue As Integer) As Boolean
        '注意,dll写入后没有刷新进度条
        If Not _BigConfig.WriteConfig(_CurrBarValue, _barValue) Then
            WorkNum = 0
            ComCmd.WConfig = False
            ProgressBar.Visible = False
            MsgBox(Info(ParaSet_7200N.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_7200N.info_Text.提示))
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' One character per entry, taken from IndataValue, then trimmed. Example: 72, 105 gives "Hi".
    ''' </summary>
    Public Function UnicodeToChar(ByVal ConfigList As List(Of Config), ByVal Count As Integer, ByVal StartIndex As Integer) As String
        ' Unicode转Char：RealPara_7200N.手机型号
        Dim Str As String = ""
        For j As Integer = 0 To Count - 1
            Str = Str + ChrW(ConfigList(StartIndex + j).IndataValue)
        Next
        Return Trim(Str)
    End Function
    ''' <summary>
    ''' Count is in characters: Count/2 entries are read, each giving its low byte then its high
    ''' byte; bytes 0 and 127 or above are skipped. Example: &amp;H4241 gives "AB".
    ''' </summary>
    Public Function AsciiToChar(ByVal ConfigList As List(Of Config), ByVal Count As Integer, ByVal StartIndex As Integer) As String
        ' AsciiToChar：RealPara_7200N.采集器序列号
        Dim Highbyte As Byte, Lowbyte As Byte
        Dim Str As String = ""
        For j As Integer = 0 To (Count / 2 - 1)
            Lowbyte = ConfigList(StartIndex + j).IndataValue And &HFF
            Highbyte = ConfigList(StartIndex + j).IndataValue >> 8
            '需要过滤无效字符串
            If Lowbyte > 0 And Lowbyte < 127 Then
                Str = Str & Chr(Lowbyte)
            End If
            If Highbyte > 0 And Highbyte < 127 Then
                Str = Str & Chr(Highbyte)
            End If
        Next
        Return Trim(Str)
    End Function


    ''' <summary>
    ''' Inverse of UnicodeToChar: the trimmed text is cut to Count characters, one code per entry,
    ''' and the remaining entries are zeroed. Example: "Hi" with Count 4 gives 72, 105, 0, 0.
    ''' </summary>
    Public Sub CharToUnicode(ByVal ConfigList As List(Of Config), ByVal Count As Integer, ByVal StartIndex As Integer, ByVal Str As String)
        ' Char转Unicode：RealPara_7200N.手机型号
        Dim [Char] As Char
        Str = Trim(Str)
        If Str.Length > Count Then Str = Left(Str, Count)
        For j As Integer = 0 To Str.Length - 1
            [Char] = Mid(Str, j + 1, 1)
            ConfigList(StartIndex + j).IndataValue = AscW([Char])
        Next
        If Str.Length < Count Then
            For j As Integer = Str.Length To Count - 1
                ConfigList(StartIndex + j).IndataValue = 0
            Next
        End If
    End Sub
    ''' <summary>
    ''' Inverse of AsciiToChar: characters outside 0..127 become spaces, unused bytes get InitValue
    ''' (which must fit in a byte), and each pair is packed with the first byte low. Example: "AB",
    ''' Count 4, InitValue 0 gives &amp;H4241 and &amp;H0000.
    ''' </summary>
    Public Sub CharToAscii(ByVal ConfigList As List(Of Config), ByVal Count As Integer, ByVal StartIndex As Integer, ByVal Str As String, Optional ByVal InitValue As UInt16 = 0)
        ' CharToAscii：RealPara_7200N.采集器序列号
        Dim [Char] As Char
        Dim ByteBuf(Count - 1) As Byte '数值型 右对齐
        Str = Trim(Str)
        If Str.Length > Count Then Str = Left(Str, Count)
        For j As Integer = 0 To Str.Length - 1
            [Char] = Mid(Str, j + 1, 1)
            '过滤无效字符
            If Asc([Char]) < 0 Or Asc([Char]) > 127 Then [Char] = " "
            ByteBuf(j) = Asc([Char])
        Next
        If Str.Length < Count Then
            For j As Integer = Str.Length To Count - 1
                ByteBuf(j) = InitValue
            Next
        End If
        For j As Integer = 0 To (Count / 2 - 1)
            ConfigList(StartIndex + j).IndataValue = ((CUShort(ByteBuf(j * 2 + 1)) << 8) + ByteBuf(j * 2))
        Next
    End Sub


End Module
