' Talks to a controller over USB HID, serial port, TCP client or a cloud relay, and builds
' higher-level tasks on top of that link. ReadWriteData splits a register read into chunks, builds
' Modbus RTU-style requests with a CRC, and waits for each reply by polling Tmr_Rxd_Flag while
' pumping UI messages. It then copies the reply words into InData, or for function 1 the raw bytes
' into RealTimeByteData. ReadWritePic does the same over USB for picture transfer, using functions
' 9 and 10 with 32-bit addresses and a hex-string payload. The event log, password, picture and
' config routines each call these and then read InData, so they rely on one transfer finishing
' before the next begins, and both transfers set Com_Hold while running. Info and AddComboItem
' pick Chinese, Traditional Chinese or English text from parallel tables.
Imports System.Timers
Imports NorleNix
Imports NorleNix.Common
Imports NorleNix.PicDefine
Imports NorleNix.SharedFun

''' <summary>
''' Link and helper routines of the HGM6100N family (HGM6100LT and HGM1790N
''' HGM1790N build this file too, against their own Define; the extended event log read is in
''' Common_6100N.Eventlog.vb, the 1790N's sensor formatting in HGM1790N Common_1790N.vb). ReadWriteData and ReadWritePic
''' are those of the family's cloud-capable sibling (HGM7200N Common_7200N: USB, serial, Ethernet, cloud);
''' password, picture, event log and configuration helpers follow HGM400N Common_400N and HGM7200N.
''' </summary>
Module Common_6100N
    ''' <summary>
    ''' Raised from ReadEventlog's Finally block, so listeners hear it after a successful read, a
    ''' failed read and an exception alike.
    ''' </summary>
    Public Event ReadOverEvent()
    ''' <summary>
    ''' Raised only after both clearing writes in ClearEvent have succeeded.
    ''' </summary>
    Public Event Clear_Event()
    ''' <summary>
    ''' Counts chunks: it is incremented once per chunk in ReadWriteData and is never reset in this
    ''' module.
    ''' </summary>
    Public SumCount As Integer
    ''' <summary>
    ''' Shared by both transfer functions; each wait arms it, and its Elapsed handler only sets
    ''' Tmr_Rxd_Flag, which the receive loops poll.
    ''' </summary>
    Public WithEvents Tmr_Rxd As New System.Timers.Timer
    ''' <summary>
    ''' Time the current wait was armed; Tmr_Rxd_Tick ignores any Elapsed signal stamped at or
    ''' before it, so a late tick left over from the previous wait cannot end a new wait early.
    ''' </summary>
    Private Tmr_Rxd_Armed As Date

    ''' <summary>
    ''' Returns True only if every chunk gets a valid reply, and sets ComData_Err to 0 or 1 to
    ''' match. A nonzero ByteNum supplies the expected reply length for the first chunk only, since
    ''' it is reset to 0 before later chunks. When BarValue is not -1, each chunk moves the progress
    ''' bar up by 5 while it is below 95.
    ''' </summary>
    Public Function ReadWriteData(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInt16, ByVal DataLeng As UInt16, Optional ByVal ByteNum As UInt16 = 0, Optional ByVal BarValue As Integer = -1) As Boolean
        Dim REGBuf(7) As Byte
        Dim ReadByteNum As UInt16
        Dim YiOffSet As UInt16 = 0
        Dim ByteOffSet As UInt16
        Dim i, FunRegNum, Num, MaxNum As UInt16
        Dim Succeed_Flag As Boolean
        ' Each chunk gets three attempts; the counter is restored at the start of every chunk.
        Dim SendAgain As Short = 3
        Dim ReadMod As Byte = 3 '排除功能码、地址码
        Com_Hold = True

        Do
            If USB_Com Then
                MaxNum = 93
                ' Over USB the address byte carries a rolling sequence value cycling 1 to 255
                ' rather than the caller's Addr.
                If YzCode = 255 Then YzCode = 0
                YzCode = YzCode + 1 : Addr = YzCode
            ElseIf ComStyle = ComType.RT_CloudServer Then '新增cloud通讯
                ' A cloud link with no YunMaoID fails immediately, without changing ComData_Err.
                If YunMaoID = "" Then Com_Hold = False : Return False
                If TCPYzCode = 250 Then TCPYzCode = 0
                TCPYzCode = TCPYzCode + 1 '校验码循环1～250
                MaxNum = 93
            Else
                MaxNum = 100
            End If
            ' Only function 3 is capped per request. Example over serial, DataLeng 250: the
            ' requests ask for 100, 100 and then 50 registers, at offsets 0, 100 and 200.
            If DataLeng > MaxNum And FunNum = 3 Then FunRegNum = MaxNum Else FunRegNum = DataLeng
            If BarValue <> -1 And ProgressBar.Value < 95 Then ProgressBar.Value = ProgressBar.Value + 5 '加进度条
            SumCount = SumCount + 1
            SendAgain = 3
            Do
                Succeed_Flag = False
                If Com_Err Then Exit Do '串口有问题
                If ComStyle = ComType.RT_Ethnernet AndAlso TCPClient IsNot Nothing AndAlso TCPClient.Connected = False Then Exit Do
                ' Derives the full reply length. Function 1 packs bits into bytes: up to 8 gives 6
                ' bytes, 9 to 16 gives 7, and 20 gives 20\8 + 1 + 5 = 8 with 3 data bytes.
                ' Functions 3 and 4 use two bytes per register plus 5, so 100 registers gives 205
                ' bytes with 200 data bytes. Functions 5 and 6 get an 8-byte echo whose data
                ' starts at offset 4.
                If ByteNum = 0 Then
                    If FunNum = 1 Then
                        If FunRegNum <= 8 Then ByteNum = 6
                        If FunRegNum > 8 And FunRegNum <= 16 Then ByteNum = 7
                        If FunRegNum > 16 Then ByteNum = (FunRegNum \ 8) + IIf(FunRegNum Mod 8 <> 0, 1, 0) + 5  '数据的字节数+5
                        ReadByteNum = ByteNum - 5 : ReadMod = 3 '位
                    ElseIf FunNum = 3 Or FunNum = 4 Then
                        ByteNum = FunRegNum * 2 + 5
                        ReadByteNum = ByteNum - 5 : ReadMod = 3  '字
                    ElseIf FunNum = 5 Then
                        ByteNum = 8
                        ReadByteNum = ByteNum - 6 : ReadMod = 4
                    ElseIf FunNum = 6 Then
                        ByteNum = 8
                        ReadByteNum = ByteNum - 6 : ReadMod = 4
                    End If
                Else
                    ' With a caller-given length, function 12 assumes 4 framing bytes with data
                    ' from offset 2; every other function assumes 5 bytes with data from offset 3.
                    If FunNum = 12 Then ReadByteNum = ByteNum - 4 : ReadMod = 2 Else ReadByteNum = ByteNum - 5 : ReadMod = 3
                End If
                ' The Ethernet path builds no frame, because WriteAsyncData takes the address,
                ' count and function directly.
                If ComStyle <> ComType.RT_Ethnernet Then
                    '组包
                    ReDim REGBuf(7)
                    REGBuf(0) = Addr
                    REGBuf(1) = FunNum
                    ' Start address, shifted by the chunk offset, and the count are packed high
                    ' byte first; for functions 5 and 6 the count field carries DataLeng as the
                    ' value to write.
                    REGBuf(2) = (StartAddr + YiOffSet) >> 8
                    REGBuf(3) = (StartAddr + YiOffSet) And &HFF
                    REGBuf(4) = FunRegNum >> 8
                    REGBuf(5) = FunRegNum And &HFF
                    ' Calc_CRC accumulates into CRCH and CRCL, starting from 255 and 255; the
                    ' result is appended low byte first, in Modbus RTU order.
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
                        ' A rejected USB write is retried once after 5 ms; a second rejection
                        ' leaves the attempt loop at once, ending the whole transfer without using
                        ' the remaining attempts.
                        If USB_HID_HPM6.WriteReport(REGBuf) = 0 Then
                            Threading.Thread.Sleep(5)
                            If USB_HID_HPM6.WriteReport(REGBuf) = 0 Then Exit Do
                        End If
                    Case ComType.RT_Com              'Com
                        ' Both buffers are discarded before the write, so bytes left from an
                        ' earlier exchange cannot count toward the expected reply length.
                        COM.WriteTimeout = 1000
                        COM.ReadTimeout = 2000
                        COM.DiscardOutBuffer()
                        COM.DiscardInBuffer()
                        COM.Write(REGBuf, 0, 8)
                End Select
                '收到数据
                If ByteNum = 0 Then Return Succeed_Flag
                Dim Send_Buf() As Byte
                Dim ReadBuf(7) As Byte
                ' The request is kept for the cloud relay, and REGBuf becomes a zeroed buffer of
                ' the expected reply length.
                Send_Buf = REGBuf
                ReDim REGBuf(ByteNum - 1)

                ' The flag is cleared and the arm time stamped before the timer is enabled, so
                ' only an Elapsed belonging to this wait can end it.
                Tmr_Rxd_Flag = False

                If ComStyle = ComType.RT_CloudServer Then
                    Tmr_Rxd.Interval = CloudRequstTimeOut
                Else
                    Tmr_Rxd.Interval = 2000
                End If

                Tmr_Rxd_Armed = Date.Now
                Tmr_Rxd.Enabled = True
                Select Case ComStyle
                    Case ComType.RT_USB_Hid          'USB
                        Do While Tmr_Rxd_Flag = False
                            If USB_HID_HPM6.ReadReport(REGBuf) Then
                                Exit Do
                            Else
                                System.Windows.Forms.Application.DoEvents()
                            End If
                        Loop
                        Tmr_Rxd.Enabled = False
                    Case ComType.RT_Com              'Com
                        Do While Tmr_Rxd_Flag = False
                            ' Serial waits for exactly ByteNum bytes. If a different count is
                            ' waiting at timeout, nothing is read, REGBuf keeps its zeroed
                            ' contents and the input is discarded.
                            If COM.BytesToRead = ByteNum Then Exit Do Else System.Windows.Forms.Application.DoEvents()
                        Loop
                        Tmr_Rxd.Enabled = False
                        If COM.BytesToRead = ByteNum Then
                            COM.Read(REGBuf, 0, ByteNum)
                        End If

                        COM.DiscardInBuffer()
                    Case ComType.RT_Ethnernet            'ethnernet TCP客户端
                        If TCPClient Is Nothing Then Exit Do

                        System.Threading.Thread.Sleep(100)

                        Dim _ReadSuccessFlag As Boolean
                        Dim _ReadData() As Byte

                        ' The TCP request uses the chunk's absolute address; the reply is picked
                        ' up by polling ReadSuccess.
                        TCPClient.WriteAsyncData(StartAddr + YiOffSet, FunRegNum, FunNum, Nothing)

                        ' Setting Interval on an already enabled System.Timers.Timer restarts its
                        ' count, so this wait runs 5 s from here.
                        Tmr_Rxd.Interval = 5000 '设置5s读取超时

                        Do While Tmr_Rxd_Flag = False

                            If TCPClient IsNot Nothing Then
                                If TCPClient.ReadSuccess Then
                                    ' Ethernet replies hold data from index 0, with no address,
                                    ' function or count header, which is why the copy below uses
                                    ' offset 0.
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
                        ' Flags are cleared after the frame and TCPYzCode go to Request_CloudData;
                        ' the loop then waits for Retrun_SuccessFlag.
                        Request_CloudData(Send_Buf, TCPYzCode)
                        Cloud_RetrunData.ReadData_SuccessFlag = False
                        Cloud_RetrunData.Retrun_SuccessFlag = False
                        Do While Tmr_Rxd_Flag = False

                            ' A cancel returns False at once, without filling InData or updating
                            ' ComData_Err.
                            If CancelFlag Then Tmr_Rxd.Enabled = False : Com_Hold = False : Return False
                            ' A reply flagged without data leaves REGBuf zeroed. A short data
                            ' reply is padded with zeros up to ByteNum, so the CRC and copy
                            ' indexes below stay in range.
                            If Cloud_RetrunData.Retrun_SuccessFlag Then

                                If Cloud_RetrunData.ReadData_SuccessFlag = False Then
                                    Exit Do
                                Else
                                    REGBuf = Cloud_RetrunData.ReadDataBuf
                                    If REGBuf.Length < ByteNum Then ReDim Preserve REGBuf(0 To ByteNum - 1)
                                    Exit Do
                                End If
                            Else
                                System.Windows.Forms.Application.DoEvents()
                            End If
                        Loop
                        Tmr_Rxd.Enabled = False

                End Select

                ' The CRC runs over all but the last two bytes. Ethernet replies get no CRC check
                ' here.
                If ComStyle <> ComType.RT_Ethnernet Then

                    '校验
                    CRCH = 255 : CRCL = 255
                    For i = 0 To ByteNum - 3
                        Calc_CRC(REGBuf(i))
                        System.Windows.Forms.Application.DoEvents()
                    Next
                End If

                '赋值InData()
                ReDim Preserve InData(CInt(ReadByteNum / 2 - 1 + YiOffSet))
                If ComStyle <> ComType.RT_Ethnernet Then
                    ' Function 1 copies raw bytes into RealTimeByteData; other functions join byte
                    ' pairs high byte first, so 0x01 then 0x2C gives 300.
                    If REGBuf(ByteNum - 2) = CRCL And REGBuf(ByteNum - 1) = CRCH Then
                        If FunNum = 1 Then
                            For i = 0 To ReadByteNum - 1
                                RealTimeByteData(i) = REGBuf(i + ReadMod)
                            Next
                        Else
                            For i = 0 To ReadByteNum - 1 Step 2
                                InData(i / 2 + YiOffSet) = REGBuf(i + ReadMod)
                                InData(i / 2 + YiOffSet) = (InData(i / 2 + YiOffSet) << 8) + REGBuf(i + ReadMod + 1)
                            Next
                        End If
                        Succeed_Flag = True
                    End If
                Else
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
        ' ComData_Err reflects the whole call: any chunk that ran out of attempts leaves it at 1.
        If Succeed_Flag = False Then
            ComData_Err = 1
        Else
            ComData_Err = 0
        End If
        Com_Hold = False
        Return Succeed_Flag
    End Function
    ''' <summary>
    ''' Picture transfer in chunks of 52 bytes. Function 9 sends a command with a 32-bit address and
    ''' 16-bit count; function 10 sends data taken as hex pairs from the ByteNum string. Replies are
    ''' always read through USB_HID_HPM6, and a runtime error jumps to L1.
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
            ' Byte_num is this chunk's size: 52, or whatever remains.
            If DataLeng > REG_Num Then Byte_num = REG_Num Else Byte_num = CUShort(DataLeng)
            Do
                Succeed_Flag = False
                If Com_Err Then Exit Do '串口有问题
                '组包
                If FunNum = 9 Then
                    ReDim REGBuf(9)
                    REGBuf(0) = Addr
                    REGBuf(1) = FunNum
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
                    ' Function 10 frame: seven header bytes with a one-byte count, Byte_num data
                    ' bytes, then the CRC. Each data byte is read from the string at character 2 *
                    ' (Tmp_StartAddr + Num), so the second chunk starts at character 104.
                    ReDim REGBuf(7 + Byte_num + 1)
                    REGBuf(0) = Addr
                    REGBuf(1) = FunNum
                    REGBuf(2) = (StartAddr + Tmp_StartAddr) >> 24
                    REGBuf(3) = ((StartAddr + Tmp_StartAddr) >> 16) And &HFF
                    REGBuf(4) = ((StartAddr + Tmp_StartAddr) >> 8) And &HFF
                    REGBuf(5) = ((StartAddr + Tmp_StartAddr)) And &HFF
                    REGBuf(6) = Byte_num

                    If Byte_num = 0 Then
                        REGBuf(7) = ("&h" & ByteNum.Substring(2 * Tmp_StartAddr, 2))
                    ElseIf Byte_num >= 1 Then
                        For Num = 0 To Byte_num - 1
                            REGBuf(7 + Num) = "&h" & ByteNum.Substring(2 * Num + Tmp_StartAddr * 2, 2)
                        Next
                    End If

                    CRCH = 255 : CRCL = 255
                    ' The CRC covers indexes 0 through 6 + Byte_num, everything before the two CRC
                    ' bytes.
                    For Num = 0 To 8 + Byte_num - 2
                        Calc_CRC(REGBuf(Num))
                    Next
                    REGBuf(7 + Byte_num) = CRCL
                    REGBuf(8 + Byte_num) = CRCH
                End If

                '发送

                If USB_Com Then If USB_HID_HPM6.WriteReport(REGBuf) = 0 Then Exit Do

                ' The receive buffer is sized like the request, so the reply is expected to have
                ' the same length; it is validated only by its trailing CRC.
                If FunNum = 9 Then
                    ReDim REGBuf(9)
                ElseIf FunNum = 10 Then
                    ReDim REGBuf(7 + Byte_num + 1)
                End If
                '收到数据
                Tmr_Rxd_Flag = False
                Tmr_Rxd.Interval = 1000
                Tmr_Rxd_Armed = Date.Now
                Tmr_Rxd.Enabled = True
                Do While Tmr_Rxd_Flag = False
                    If USB_HID_HPM6.ReadReport(REGBuf) Then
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
                ' Progress is interpolated by chunk number. Example: start 10, end 90, 3 chunks;
                ' after the first chunk the value is 10 + Floor(80 / 3) = 36.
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
' Both normal completion and On Error land here; after an error Succeed_Flag keeps whatever value
' it held at that moment.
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

    ''' <summary>
    ''' Any language other than the two Chinese settings falls back to the English table.
    ''' </summary>
    Public Function Info(ByVal inftxt As ParaSet_6100N.info_Text) As String
        If Language = _Language.Chinese Then
            Return ParaSet_6100N.info_Text_C(inftxt)
        ElseIf Language = _Language.Chinese_Fantizi Then
            Return ParaSet_6100N.info_Text_TW(inftxt)
        Else
            Return ParaSet_6100N.info_Text_E(inftxt)
        End If
    End Function

    ''' <summary>
    ''' Items are replaced rather than appended, and the dropdown width is adjusted after the new
    ''' items are in.
    ''' </summary>
    Public Sub AddComboItem(ByRef Combo As ComboBox, ByVal Str_C() As String, ByVal Str_TW() As String, ByVal Str_E() As String)
        Combo.Items.Clear()
        If Language = _Language.Chinese Then
            Combo.Items.AddRange(Str_C)
        ElseIf Language = _Language.Chinese_Fantizi Then
            Combo.Items.AddRange(Str_TW)
        Else
            Combo.Items.AddRange(Str_E)
        End If
        SetCombobox_DroplistWidth(Combo)
    End Sub

    ''' <summary>
    ''' Reads the count and a position word from registers 10000 and 10001, then four registers per
    ''' event from 10002, which ReadWriteData chunks as needed. In each record's first word, the
    ''' high byte selects the event type and the low byte indexes that type's text table; the other
    ''' three words pack six date and time bytes.
    ''' </summary>
    Public Function ReadEventlog() As Boolean

        Try
            ProgressBar.Value = 40
            If ReadWriteData(ModAddr, &H3, &H2710, 2, 0) = False Then Return False
            ProgressBar.Value = 60

            Dim EventAddr As Short
            Dim EventCount As Short
            Dim TmpEventCnt As Short

            EventCount = InData(0)
            EventAddr = InData(1)

            ' With no events the array is emptied and True is returned; ReadOverEvent still fires
            ' from Finally.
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
                TmpByte = InData(i) >> 8
                Select Case TmpByte
                    Case 0
                        EventRecord(TmpEventCnt).EventType = Info(ParaSet_6100N.info_Text.开停机事件)
                        ItemInfo = GetLanString(InData(i) Mod 256, ParaSet_6100N.StartEvent_C, ParaSet_6100N.StartEvent_TW, ParaSet_6100N.StartEvent_E)
                    Case 1
                        EventRecord(TmpEventCnt).EventType = Info(ParaSet_6100N.info_Text.停机报警事件)
                        ItemInfo = GetLanString(InData(i) Mod 256, ParaSet_6100N.EventShutDown_C, ParaSet_6100N.EventShutDown_TW, ParaSet_6100N.EventShutDown_E)
                    Case Else
                        EventRecord(TmpEventCnt).EventType = " "
                        ItemInfo = " "
                End Select

                ' An empty looked-up text stops filling, leaving the remaining records at their
                ' defaults.
                If Len(ItemInfo) = 0 Then Exit For

                EventRecord(TmpEventCnt).EventItem = ItemInfo
                ' Each byte is padded to two digits and Right keeps the last two, so the year
                ' always prints as "20" plus two digits.
                EventRecord(TmpEventCnt).EventDate = "20" & Right(Format(InData(i + 1) >> 8, "00"), 2) & "-" & Right(Format(InData(i + 1) Mod 256, "00"), 2) & "-" & Right(Format(InData(i + 2) >> 8, "00"), 2)
                EventRecord(TmpEventCnt).EventTime = Format(InData(i + 2) Mod 256, "00") & ":" & Format(InData(i + 3) >> 8, "00") & ":" & Format(InData(i + 3) Mod 256, "00")

                TmpEventCnt = TmpEventCnt + 1
            Next

            ProgressBar.Value = 95
            ' Fewer than 99 events, or a position of 0, reverses the whole array. Otherwise the
            ' two parts split at EventAddr are reversed separately: with 99 events and EventAddr
            ' 30, entries 0 to 29 and entries 30 to 98 are each reversed in place.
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

    ''' <summary>
    ''' Function 6 writes the value 0, carried in the count field, to the two words that
    ''' ReadEventlog reads as count and position.
    ''' </summary>
    Public Function ClearEvent() As Boolean
        If ReadWriteData(0, 6, 10000, 0, 0) = False Then Return False
        If ReadWriteData(0, 6, 10001, 0, 0) = False Then Return False

        RaiseEvent Clear_Event()

        Return True
    End Function

    Public Enum ReadPWResult
        通讯失败 = 0
        密码正确 = 1
        密码错误 = 2
    End Enum

    ''' <summary>
    ''' Reads one register; ModPassword is updated as a side effect. On a mismatch with
    ''' ContrPassword the InPW dialog decides, and only OK counts as correct.
    ''' </summary>
    Public Function ReadModulePassword() As ReadPWResult
        If ReadWriteData(ModAddr, &H3, Mod_Enum_6100N.Addr_Config_1000 + 73, 1, 0) = False Then Return ReadPWResult.通讯失败
        ModPassword = InData(0)

        If ModPassword <> ContrPassword Then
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

    ''' <summary>
    ''' Sends function 9 with counts 0 and then 1, streams PicData as function 10 data, and finishes
    ''' with function 9 count 2; any failing step stops the sequence.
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
                ' Right of "0" plus Hex always gives two hex digits per byte (0x0A gives "0A"), so
                ' half the string length is the byte count passed below.
                sendstring = sendstring & Right(("0" + Hex(PicData(i, j))), 2)
            Next
        Next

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
    ''' <summary>
    ''' On failure it resets WorkNum, clears the read command flag, hides the progress bar and shows
    ''' the read-failure message.
    ''' </summary>
    Public Function ReadConfig(ByRef _BigConfig As BigConfig, ByVal _barValue As Integer) As Boolean
        ProgressBar.Value = _barValue

        If Not _BigConfig.ReadConfig Then
            WorkNum = 0
            ComCmd.RConfig = False
            ProgressBar.Visible = False
            MsgBox(Info(ParaSet_6100N.info_Text.读取数据失败), MsgBoxStyle.Information, Info(ParaSet_6100N.info_Text.提示))
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Same failure handling as ReadConfig, but it clears the write flag and shows the
    ''' write-failure message, since it is used on the write path.
    ''' </summary>
    Public Function ReadModConfig(ByRef _BigConfig As BigConfig, ByVal _barValue As Integer) As Boolean
        ProgressBar.Value = _barValue
        If Not _BigConfig.ReadModValue Then
            WorkNum = 0
            ComCmd.WConfig = False
            ProgressBar.Visible = False
            MsgBox(Info(ParaSet_6100N.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_6100N.info_Text.提示))
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Passes the current and target bar values through to BigConfig.WriteConfig; the failure
    ''' handling matches ReadModConfig.
    ''' </summary>
    Public Function WriteConfig(ByRef _BigConfig As BigConfig, ByVal _CurrBarValue As Integer, ByVal _barValue As Integer) As Boolean
        '注意,dll写入后没有刷新进度条
        If Not _BigConfig.WriteConfig(_CurrBarValue, _barValue) Then
            WorkNum = 0
            ComCmd.WConfig = False
            ProgressBar.Visible = False
            MsgBox(Info(ParaSet_6100N.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_6100N.info_Text.提示))
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' One character per register; Trim removes only spaces, so registers holding 0 stay in the
End Module
