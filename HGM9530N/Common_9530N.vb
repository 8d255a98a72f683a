' Drives request and reply exchanges with a device over USB HID reports (ComStyle 2), a serial
' port (ComStyle 1) or a TCP client (ComStyle 3), and builds the program's event logs, snapshot
' tables, picture and font downloads, password check and configuration steps on top of them.
' ReadWriteData, ReadWritePic and the two ReadWriteZiKu overloads each frame a request with a CRC
' from Calc_CRC, send it in chunks, then poll for the reply until it arrives or Tmr_Rxd raises
' Tmr_Rxd_Flag. They hold Com_Hold True for the length of a transfer and leave the outcome in
' ComData_Err. Decoded registers land in the shared InData array, so callers read it right after a
' successful call and before the next transfer overwrites it. The remaining routines pick strings
' by Language, format durations, trim text to a byte budget and set status images.
Imports NorleNix
Imports NorleNix.Common

Module Common_9530N

    ''' <summary>
    ''' Each event is raised by one routine below: ReadOverEvent from ReadEventlog's Finally block,
    ''' so also after a failure; Clear_Event and Clear_MoreEvent only after both clearing writes
    ''' succeed; ReadMoreOverEvent_Big from ReadMoreEventlog_Big's Finally block.
    ''' </summary>
    Public Event ReadOverEvent()
    Public Event Clear_Event()
    Public Event ReadMoreOverEvent_Big()
    Public Event Clear_MoreEvent()

    ''' <summary>
    ''' Single reply timer shared by all transfer routines: each wait clears Tmr_Rxd_Flag, sets
    ''' Interval, enables the timer and loops until a reply arrives or Tmr_Rxd_Tick raises the flag
    ''' and disables the timer.
    ''' </summary>
    Public WithEvents Tmr_Rxd As New System.Timers.Timer()

    ' UTC time, in ticks, at which ReadWriteData last armed Tmr_Rxd.
    Private Tmr_Rxd_ArmTicks As Long

    ''' <summary>
    ''' Result of ReadModulePassword: 通讯失败 when the password register cannot be read, 密码正确 when it
    ''' matches InputPassword or the password dialog returns OK, 密码错误 when the dialog closes any
    ''' other way.
    ''' </summary>
    Public Enum ReadPWResult As Integer
        通讯失败 = 0
        密码正确 = 1
        密码错误 = 2
    End Enum

    '通讯读写数据
    Public Function ReadWriteData(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInt64, ByVal DataLeng As UShort, Optional ByVal ByteDatas() As Byte = Nothing, Optional ByVal startProgressBar As Integer = -1, Optional ByVal endProgressBar As Integer = -1) As Boolean
        ' Sends one request, or for function codes 3 and 10 a series of chunked requests, and
        ' waits for each reply. W_Addr is the offset of the current chunk from StartAddr, and
        ' DataLeng shrinks as chunks finish. Each chunk gets three attempts, and the third failure
        ' ends the whole call with False. Register reads are stored in InData from W_Addr onward,
        ' function 1 reads in RealTimeByteData. When startProgressBar is given, ProgressBar moves
        ' from startProgressBar toward endProgressBar as chunks finish.
        Dim RevLen As UShort
        Dim PackCount As Short
        Dim bTmp() As Byte
        Dim SendBuf() As Byte
        Dim DataLen As UShort = 0
        Dim ValidData As UShort
        Dim Ir As UShort
        Dim Sendlen As UShort
        Dim W_Addr As UShort = 0
        ' Reply byte where copying starts: 3 for functions 1, 3 and 4, and 4 for functions 5 and
        ' 6.
        Dim DataStart As Byte = 3
        Dim RetryNum As Short = 3

        On Error GoTo err1
        ' Com_Hold stays True until the err1 block, which every exit passes through, including the
        ' early success for an empty function-10 write and runtime errors trapped by On Error.
        Com_Hold = True

        ' Chunk size per transport: over HID 54 units for function 10 and 93 otherwise, over any
        ' other transport 120. Over HID the address byte is replaced by YzCode, which counts 1 to
        ' 255 and wraps from 255 back to 1, so consecutive frames carry different values.
        If ComStyle = 2 Then
            If FunNum = 10 Then
                Sendlen = 54
            Else
                Sendlen = 93
            End If
            If YzCode = 255 Then
                YzCode = 0
            End If
            YzCode += 1
            Addr = YzCode
        Else
            Sendlen = 120
        End If
        If startProgressBar <> -1 Then
            ' PackCount is computed only when a progress range is given. Example: DataLeng 250
            ' with Sendlen 120 gives Math.Ceiling(2.08) = 3 packets.
            PackCount = IIf(DataLeng <= Sendlen, 1, Math.Ceiling(DataLeng / Sendlen))
        End If

        Do
            ' Only functions 3 and 10 are chunked; any other function sends DataLeng whole in a
            ' single frame even when it exceeds Sendlen. Example: DataLeng 250 with Sendlen 120
            ' gives chunks of 120, 120 and 10.
            If DataLeng > Sendlen Then
                If FunNum = 3 Or FunNum = 10 Then
                    ValidData = Sendlen
                Else
                    ValidData = DataLeng
                End If
            Else
                ValidData = DataLeng
            End If

            ' The attempt counter is reset for every chunk, so the three attempts apply per chunk
            ' and not per call.
            RetryNum = 3
            Do
                ReadWriteData = False
                ' Com_Err or a dropped TCP connection aborts at once with False, without using the
                ' remaining attempts.
                If Com_Err Then GoTo err1
                If ComStyle = 3 AndAlso TCPClient IsNot Nothing AndAlso Not TCPClient.Connected Then GoTo err1

                '计算返回长度
                If FunNum = 1 Then
                    ' RevLen is the expected reply size in bytes. Function 1 packs eight values
                    ' per byte plus 5 framing bytes: 8 values or fewer give 6 bytes, and 20 values
                    ' give 20 \ 8 + 1 + 5 = 8 bytes with DataLen 3.
                    If ValidData <= 8 Then
                        RevLen = 6
                    Else
                        RevLen = ValidData \ 8 + IIf(ValidData Mod 8 <> 0, 1, 0) + 5
                    End If
                    DataLen = RevLen - 5
                    DataStart = 3
                ElseIf FunNum = 3 Or FunNum = 4 Then
                    ' Functions 3 and 4 return two bytes per register plus 5 framing bytes, so 10
                    ' registers give RevLen 25 and DataLen 20.
                    RevLen = ValidData * 2 + 5
                    DataLen = RevLen - 5
                    DataStart = 3
                ElseIf FunNum = 5 Or FunNum = 6 Then
                    ' Functions 5 and 6 expect a fixed 8-byte reply, of which the two bytes from
                    ' index 4 are copied as one value.
                    RevLen = 8
                    DataLen = RevLen - 6
                    DataStart = 4
                ElseIf FunNum = 9 Then
                    RevLen = 10
                ElseIf FunNum = 10 Then
                    ' Function 10 expects 8 + 2 × ValidData bytes; DataLen is not set here because
                    ' functions 9 and 10 leave the loop before decoding.
                    RevLen = 8 + ValidData * 2
                End If

                '组桢
                If FunNum = 9 Then
                    ' Function 9 frame: address, function, 32-bit StartAddr high byte first,
                    ' 16-bit ValidData, then the CRC over those 8 bytes with the low CRC byte
                    ' first. W_Addr is not added because function 9 is never chunked.
                    ReDim bTmp(9)
                    bTmp(0) = Addr
                    bTmp(1) = FunNum
                    bTmp(2) = StartAddr >> 24
                    bTmp(3) = (StartAddr >> 16) And &HFF&
                    bTmp(4) = (StartAddr >> 8) And &HFF&
                    bTmp(5) = StartAddr And &HFF&
                    bTmp(6) = ValidData >> 8
                    bTmp(7) = ValidData And &HFF
                    CRCH = &HFF
                    CRCL = &HFF
                    For Ir = 0 To 7
                        Calc_CRC(bTmp(Ir))
                    Next
                    bTmp(8) = CRCL
                    bTmp(9) = CRCH
                ElseIf FunNum = 10 Then
                    ' An empty function-10 write sends nothing and reports success; the jump to
                    ' err1 still clears ComData_Err and Com_Hold.
                    If ValidData = 0 Then
                        ReadWriteData = True
                        GoTo err1
                    End If
                    ' Function 10 frame: address, function, 32-bit address of the current chunk,
                    ' one count byte, ValidData data bytes from ByteDatas at W_Addr, then two CRC
                    ' bytes, 9 + ValidData bytes in all. W_Addr serves both as the byte index into
                    ' ByteDatas and as the address offset. The count must fit one byte, which the
                    ' chunk sizes 54 and 120 do.
                    ReDim bTmp(7 + ValidData + 1)
                    bTmp(0) = Addr
                    bTmp(1) = FunNum
                    bTmp(2) = (StartAddr + W_Addr) >> 24
                    bTmp(3) = ((StartAddr + W_Addr) >> 16) And &HFF&
                    bTmp(4) = ((StartAddr + W_Addr) >> 8) And &HFF&
                    bTmp(5) = (StartAddr + W_Addr) And &HFF&
                    bTmp(6) = ValidData
                    For Ir = 0 To ValidData - 1
                        bTmp(7 + Ir) = ByteDatas(Ir + W_Addr)
                    Next
                    CRCH = &HFF
                    CRCL = &HFF
                    For Ir = 0 To 6 + ValidData
                        Calc_CRC(bTmp(Ir))
                    Next
                    bTmp(7 + ValidData) = CRCL
                    bTmp(8 + ValidData) = CRCH
                Else
                    ' Every other function uses the short frame: 16-bit address of the current
                    ' chunk, 16-bit ValidData and the CRC. For functions 5 and 6 the ValidData
                    ' field carries DataLeng as passed in, so ClearEvent's DataLeng 0 puts zeros
                    ' there.
                    ReDim bTmp(7)
                    bTmp(0) = Addr
                    bTmp(1) = FunNum
                    bTmp(2) = (StartAddr + W_Addr) >> 8
                    bTmp(3) = (StartAddr + W_Addr) And &HFF&
                    bTmp(4) = ValidData >> 8
                    bTmp(5) = ValidData And &HFF
                    CRCH = &HFF
                    CRCL = &HFF
                    Calc_CRC(bTmp(0))
                    Calc_CRC(bTmp(1))
                    Calc_CRC(bTmp(2))
                    Calc_CRC(bTmp(3))
                    Calc_CRC(bTmp(4))
                    Calc_CRC(bTmp(5))
                    bTmp(6) = CRCL
                    bTmp(7) = CRCH
                End If

                '发送
                Select Case ComStyle
                    Case 2
                        ' A HID write returning 0 counts as failure; it is tried three times, with
                        ' 5 ms and then 10 ms pauses, before the call fails.
                        If USB_HID_9530N.WriteReport(bTmp) = 0 Then
                            System.Threading.Thread.Sleep(5)
                            If USB_HID_9530N.WriteReport(bTmp) = 0 Then
                                System.Threading.Thread.Sleep(10)
                                If USB_HID_9530N.WriteReport(bTmp) = 0 Then
                                    GoTo err1
                                End If
                            End If
                        End If
                    Case 1
                        ' Both serial buffers are emptied before writing, so leftover bytes from
                        ' an earlier exchange cannot count toward RevLen in the wait below.
                        COM.WriteTimeout = 1000
                        COM.ReadTimeout = 2000
                        COM.DiscardOutBuffer()
                        COM.DiscardInBuffer()
                        COM.Write(bTmp, 0, bTmp.Length)
                End Select

                ' SendBuf keeps the request because bTmp is reallocated next as a zero-filled
                ' reply buffer of RevLen bytes. The TCP branch sends from inside the receive step
                ' and needs the frame there.
                SendBuf = bTmp
                '重新分配内存空间
                ReDim bTmp(RevLen - 1)

                ' The flag is cleared and the arming time recorded before the timer starts. Elapsed
                ' ignores signals raised before that time, so an old timeout cannot end this wait.
                Tmr_Rxd_Flag = False
                System.Threading.Interlocked.Exchange(Tmr_Rxd_ArmTicks, DateTime.UtcNow.Ticks)
                Tmr_Rxd.Interval = 2000
                Tmr_Rxd.Enabled = True
                Select Case ComStyle
                    Case 2
                        ' HID wait: each pass makes up to three ReadReport polls 20 ms and 30 ms
                        ' apart, then calls DoEvents so the UI keeps processing messages. It ends
                        ' when a report arrives or the 2-second timeout sets Tmr_Rxd_Flag. After a
                        ' timeout bTmp still holds the zeros from the ReDim, and the CRC check
                        ' below decides the attempt.
                        Do Until Tmr_Rxd_Flag
                            If USB_HID_9530N.ReadReport(bTmp) Then
                                Exit Do
                            End If
                            System.Threading.Thread.Sleep(20)
                            If USB_HID_9530N.ReadReport(bTmp) Then
                                Exit Do
                            End If
                            System.Threading.Thread.Sleep(30)
                            If USB_HID_9530N.ReadReport(bTmp) Then
                                Exit Do
                            End If
                            Windows.Forms.Application.DoEvents()
                        Loop
                        Tmr_Rxd.Enabled = False
                    Case 1
                        ' The serial wait succeeds only when BytesToRead equals RevLen exactly,
                        ' and the bytes are read only in that case; otherwise bTmp stays
                        ' zero-filled. Discarding the input afterwards drops any surplus before
                        ' the next attempt.
                        Do Until Tmr_Rxd_Flag
                            If COM.BytesToRead = RevLen Then
                                Exit Do
                            End If
                            Windows.Forms.Application.DoEvents()
                        Loop
                        Tmr_Rxd.Enabled = False
                        If COM.BytesToRead = RevLen Then
                            COM.Read(bTmp, 0, RevLen)
                        End If
                        COM.DiscardInBuffer()
                    Case 3
                        ' TCP sends here, after the timer is armed: WriteAsyncData gets the chunk
                        ' address, ValidData, the function code and the raw frame, and the loop
                        ' polls ReadSuccess and takes ReadData. Setting Interval to 5000 on the
                        ' running timer restarts its count, giving TCP a 5-second timeout. A
                        ' timeout spends one attempt, and Continue Do rebuilds and resends the
                        ' frame.
                        If TCPClient Is Nothing Then GoTo err1
                        System.Threading.Thread.Sleep(20)
                        TCPClient.WriteAsyncData(StartAddr + W_Addr, ValidData, FunNum, SendBuf)
                        Tmr_Rxd.Interval = 5000
                        Do Until Tmr_Rxd_Flag
                            If TCPClient IsNot Nothing AndAlso TCPClient.ReadSuccess Then
                                bTmp = TCPClient.ReadData
                                Exit Do
                            End If
                            Windows.Forms.Application.DoEvents()
                        Loop
                        If Tmr_Rxd_Flag Then
                            RetryNum -= 1
                            If RetryNum <= 0 Then GoTo err1
                            Continue Do
                        End If
                        Tmr_Rxd.Enabled = False
                End Select

                ' For functions 9 and 10 the attempt ends as soon as the wait ends, by reply or by
                ' timeout, and the reply bytes are not examined.
                If FunNum = 9 Or FunNum = 10 Then Exit Do

                ' InData grows to hold this chunk's values from W_Addr onward while earlier chunks
                ' are preserved; on the first chunk W_Addr is 0, so the array is resized to
                ' DataLen / 2 elements.
                ReDim Preserve InData(DataLen / 2 - 1 + W_Addr)
                If ComStyle <> 3 Then
                    '校验
                    CRCH = &HFF
                    CRCL = &HFF
                    ' The CRC is recomputed over all reply bytes except the last two and must
                    ' match them, low byte then high, before any data is copied. DoEvents inside
                    ' the loop keeps the UI running during the check.
                    For Ir = 0 To RevLen - 3
                        Calc_CRC(bTmp(Ir))
                        Windows.Forms.Application.DoEvents()
                    Next
                    If bTmp(RevLen - 2) = CRCL And bTmp(RevLen - 1) = CRCH Then
                        ' Function 1 bytes go unchanged to RealTimeByteData from index 0. Other
                        ' functions combine each byte pair big-endian into one InData element,
                        ' e.g. bytes 01h and 2Ch give 012Ch = 300.
                        If FunNum = 1 Then
                            For Ir = 0 To DataLen - 1
                                RealTimeByteData(Ir) = bTmp(Ir + DataStart)
                            Next
                        Else
                            For Ir = 0 To DataLen - 1 Step 2
                                InData(Ir / 2 + W_Addr) = bTmp(Ir + DataStart)
                                InData(Ir / 2 + W_Addr) = (InData(Ir / 2 + W_Addr) << 8) + bTmp(Ir + DataStart + 1)
                            Next
                        End If
                        ReadWriteData = True
                    End If
                Else
                    ' TCP replies skip the CRC check. ReadData is decoded from index 0, so it
                    ' holds data bytes only, paired big-endian the same way.
                    For Ir = 0 To DataLen - 1 Step 2
                        InData(Ir \ 2 + W_Addr) = bTmp(Ir)
                        InData(Ir \ 2 + W_Addr) = (InData(Ir \ 2 + W_Addr) << 8) + bTmp(Ir + 1)
                    Next
                    ReadWriteData = True
                End If

                If ReadWriteData Then Exit Do
                ' Three failed attempts at one chunk end the whole transfer.
                RetryNum -= 1
                If RetryNum <= 0 Then GoTo err1
            Loop

            If startProgressBar <> -1 Then
                ' Progress counts the chunks done. With range 30 to 100 and PackCount 3, the first
                ' chunk sets 30 + 70 / 3 ≈ 53, and the third (W_Addr 240, Sendlen 120) sets 30 +
                ' 210 / 3 = 100.
                ProgressBar.Value = startProgressBar + Math.Floor(CDbl(((W_Addr \ Sendlen) + 1) * (endProgressBar - startProgressBar))) / PackCount
            End If
            ' Another chunk follows only while more than Sendlen units remain and the function is
            ' 3 or 10; the address offset then advances by Sendlen and DataLeng drops by the same
            ' amount.
            If Not (DataLeng > Sendlen And (FunNum = 3 Or FunNum = 10)) Then Exit Do
            W_Addr += Sendlen
            DataLeng -= Sendlen
            RevLen = 0
        Loop

        ' Functions 9 and 10 report success once every chunk has been sent and waited on.
        If FunNum = 9 Or FunNum = 10 Then
            ReadWriteData = True
        End If
err1:
        ' Every exit, including runtime errors trapped by On Error, publishes the result in
        ' ComData_Err and releases Com_Hold.
        If Not ReadWriteData Then
            ComData_Err = True
        Else
            ComData_Err = False
        End If
        Com_Hold = False

    End Function

    '下载图片
    Public Function ReadWritePic(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInt64, ByVal DataLeng As Integer, Optional ByVal ByteNum As String = "0") As Boolean
        ' Sends picture frames over HID in chunks of 52 bytes and waits up to one second for each
        ' reply, retrying a chunk up to three times when its reply fails the CRC check. Function 9
        ' sends a short control frame whose length field is DataLeng. Function 10 sends bytes
        ' parsed from the hex string ByteNum, two characters per byte. Every frame gets a fresh
        ' YzCode in place of Addr.
        Dim bTmp() As Byte = {0}
        Dim StartAdd As UShort = 0
        Dim ValidData As UShort
        Dim Ir As UShort
        Dim Sendlen As UShort
        Dim RetryNum As Byte = 3
        Dim F5_10V As Byte = 3
        Dim ReadNum As UShort = 0
        Dim W_Addr As UShort = 0
        Dim DataLeng1 As Integer = DataLeng

        On Error GoTo err1
        Com_Hold = True

        Do
            ' While a picture write runs, the bar steps by 4 and drops back to 2 at 97 or above,
            ' so it cycles and does not show a percentage.
            If ComCmd.WritePicture Then
                If ProgressBar.Value < 97 Then
                    ProgressBar.Value += 4
                Else
                    ProgressBar.Value = 2
                End If
            End If
            If YzCode = 255 Then
                YzCode = 0
            End If
            YzCode += 1
            Addr = YzCode
            Sendlen = 52

            If DataLeng > Sendlen Then
                ValidData = Sendlen
            Else
                ValidData = DataLeng
            End If

            Do
                ReadWritePic = False
                If Com_Err Then GoTo err1

                '组桢
                If FunNum = 9 Then
                    ReDim bTmp(7)
                    bTmp(0) = Addr
                    bTmp(1) = FunNum
                    bTmp(2) = (StartAddr + W_Addr) >> 8
                    bTmp(3) = (StartAddr + W_Addr) And &HFF&
                    bTmp(4) = ValidData >> 8
                    bTmp(5) = ValidData And &HFF
                    CRCH = &HFF
                    CRCL = &HFF
                    For Ir = 0 To 5
                        Calc_CRC(bTmp(Ir))
                    Next
                    bTmp(6) = CRCL
                    bTmp(7) = CRCH
                ElseIf FunNum = 10 Then
                    ' Function 10 frame: address, function, 16-bit chunk offset W_Addr (StartAddr
                    ' is not used), one count byte, the data bytes, then the CRC over the first 5
                    ' + ValidData bytes. A string such as "&h" & "3A" converts implicitly to the
                    ' byte 58. The substring starts at W_Addr * 2 because each byte takes two
                    ' characters.
                    ReDim bTmp(6 + ValidData)
                    bTmp(0) = Addr
                    bTmp(1) = FunNum
                    bTmp(2) = W_Addr >> 8
                    bTmp(3) = W_Addr And &HFF
                    bTmp(4) = ValidData

                    If ValidData = 0 Then
                        bTmp(5) = "&h" & ByteNum.Substring(W_Addr * 2, 2)
                    ElseIf ValidData >= 1 Then
                        For Ir = 0 To ValidData - 1
                            bTmp(5 + Ir) = "&h" & ByteNum.Substring(Ir * 2 + W_Addr * 2, 2)
                        Next
                    End If
                    CRCH = &HFF
                    CRCL = &HFF
                    For Ir = 0 To 6 + ValidData - 2
                        Calc_CRC(bTmp(Ir))
                    Next
                    bTmp(5 + ValidData) = CRCL
                    bTmp(6 + ValidData) = CRCH
                End If

                '发送
                If USB_Com Then
                    ' The frame is written only when USB_Com is set, while the reply wait below
                    ' always polls HID.
                    If USB_HID_9530N.WriteReport(bTmp) = 0 Then
                        GoTo err1
                    End If
                End If

                '重新分配内存空间
                If FunNum = 9 Then
                    ' The reply buffer is zero-filled and sized like the request frame, and the
                    ' CRC check reads its last two bytes.
                    ReDim bTmp(7)
                ElseIf FunNum = 10 Then
                    ReDim bTmp(6 + ValidData)
                End If

                ' This wait does not refresh Tmr_Rxd_ArmTicks, so Tmr_Rxd_Tick only filters
                ' signals older than the last ReadWriteData wait.
                Tmr_Rxd_Flag = False
                Tmr_Rxd.Interval = 1000
                Tmr_Rxd.Enabled = True
                Do Until Tmr_Rxd_Flag
                    If USB_HID_9530N.ReadReport(bTmp) Then
                        Exit Do
                    End If
                    If Tmr_Rxd_Flag Then
                        Exit Do
                    End If
                    Windows.Forms.Application.DoEvents()
                Loop
                Tmr_Rxd.Enabled = False

                '校验
                CRCH = &HFF
                ' After a timed-out wait the buffer keeps whatever it holds, and the CRC check
                ' alone decides whether the attempt counts.
                CRCL = &HFF
                For Ir = 0 To bTmp.Length - 3
                    Calc_CRC(bTmp(Ir))
                    Windows.Forms.Application.DoEvents()
                Next
                If bTmp(bTmp.Length - 2) = CRCL And bTmp(bTmp.Length - 1) = CRCH Then
                    ReadWritePic = True
                End If

                If ReadWritePic Then Exit Do
                RetryNum -= 1
                If RetryNum <= 0 Then GoTo err1
            Loop

            ' Chunking stops once the remaining DataLeng fits in one frame; e.g. 130 bytes go out
            ' as 52, 52 and 26.
            If DataLeng <= Sendlen Then Exit Do
            W_Addr += Sendlen
            DataLeng -= Sendlen
        Loop

err1:
        If Not ReadWritePic Then
            ComData_Err = True
        Else
            ComData_Err = False
        End If
        Com_Hold = False

    End Function

    ''' <summary>
    ''' Elapsed handler for every reply wait. A signal whose time, converted to UTC, is not later
    ''' than the last arming recorded by ReadWriteData is ignored. Otherwise it raises Tmr_Rxd_Flag
    ''' and stops the timer. Elapsed can arrive on a thread-pool thread, which is why the arming
    ''' time is read through Interlocked.
    ''' </summary>
    Public Sub Tmr_Rxd_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tmr_Rxd.Elapsed
        If CType(e, System.Timers.ElapsedEventArgs).SignalTime.ToUniversalTime.Ticks <= System.Threading.Interlocked.Read(Tmr_Rxd_ArmTicks) Then Return
        Tmr_Rxd_Flag = True
        Tmr_Rxd.Enabled = False
    End Sub

    ''' <summary>
    ''' Returns the text for inftxt from the Chinese, TW or E table; any Language value other than
    ''' Chinese and TW uses the E table.
    ''' </summary>
    Function Info(ByVal inftxt As ParaSet_9530N.info_Text) As String
        If Language = _Language.Chinese Then Return ParaSet_9530N.info_Text_C(inftxt)
        If Language = _Language.TW Then Return ParaSet_9530N.info_Text_TW(inftxt)
        Return ParaSet_9530N.info_Text_E(inftxt)

    End Function

    '添加下拉选择项目
    Sub AddComboItem(ByRef Combo As ComboBox, ByVal Str_C() As String, ByVal Str_TW() As String, ByVal Str_E() As String)
        ' Replaces all items with the array for the current language; languages other than Chinese
        ' and TW get Str_E.
        Combo.Items.Clear()
        If Language = _Language.Chinese Then
            Combo.Items.AddRange(Str_C)
        ElseIf Language = _Language.TW Then
            Combo.Items.AddRange(Str_TW)
        Else
            Combo.Items.AddRange(Str_E)
        End If

    End Sub

    '将写入的秒时间转换为分钟秒时间显示
    Public Function DisTime(ByVal Sec As UInteger, Optional ByVal multiple As Decimal = 1) As String
        ' Sec is scaled by multiple, then split into the largest units. Examples: 45 gives "45s",
        ' 125 gives "2min 5s", 3605 gives "1h 5s" with the zero minutes left out, 3725 gives "1h
        ' 2min 5s", and 90061 gives "1d 1h 1min 1s". Whole units come from Int of the total, while
        ' any fraction from multiple stays in the seconds, e.g. Sec 3 with multiple 0.5 gives
        ' "1.5s".
        Dim TotalTime As Decimal = Sec * multiple
        If TotalTime < 60 Then
            Return CStr(TotalTime) + "s"
        ElseIf TotalTime < 3600 Then
            ' Results that end in whole minutes or hours keep a trailing space, e.g. 120 gives
            ' "2min ".
            If TotalTime Mod 60 = 0 Then
                Return CStr(CLng(CLng(Int(TotalTime)) \ 60)) + "min "
            Else
                Return CStr(CLng(CLng(Int(TotalTime)) \ 60)) + "min " + CStr(TotalTime Mod 60) + "s"
            End If
        ElseIf TotalTime < 86400 Then
            If CLng(Int(TotalTime Mod 3600)) \ 60 = 0 Then
                If TotalTime Mod 3600 Mod 60 = 0 Then
                    Return CStr(CLng(CLng(Int(TotalTime)) \ 3600)) + "h "
                Else
                    Return CStr(CLng(CLng(Int(TotalTime)) \ 3600)) + "h " + CStr(TotalTime Mod 3600 Mod 60) + "s"
                End If
            Else
                If TotalTime Mod 3600 Mod 60 = 0 Then
                    Return CStr(CLng(CLng(Int(TotalTime)) \ 3600)) + "h " + CStr(CLng(Int(TotalTime Mod 3600)) \ 60) + "min "
                Else
                    Return CStr(CLng(CLng(Int(TotalTime)) \ 3600)) + "h " + CStr(CLng(Int(TotalTime Mod 3600)) \ 60) + "min " + CStr(TotalTime Mod 3600 Mod 60) + "s"
                End If
            End If
        Else
            ' From one day upward every unit is printed even when it is zero, so 86400 gives "1d
            ' 0h 0min 0s".
            Return CStr(CLng(CLng(Int(TotalTime)) \ 86400)) + "d " + CStr(CLng(Int(TotalTime Mod 86400)) \ 3600) + "h " + CStr(CLng(Int(TotalTime Mod 86400 Mod 3600)) \ 60) + "min " + CStr(TotalTime Mod 86400 Mod 3600 Mod 60) + "s"
        End If
    End Function


    '根据所选择的设置，对寄存器赋值
    Function SetStartValue(ByVal num As UShort, ByVal selected As Boolean)
        ' Maps a stored value to its selected or unselected counterpart. Selecting turns 0 into 2,
        ' 3 into 5 and 6 into 4; deselecting turns 1 or 2 into 0, 4 into 6 and 5 into 3; every
        ' other value passes through. There is no declared return type, so the result comes back
        ' as Object.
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
                Case 1, 2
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

    '读取事件记录

    Public Function ReadEventlog() As Boolean
        ' Reads the event log. It first reads two registers at 10000 (the record count and the
        ' position of the oldest record), then six registers per record from 10002, which
        ' ReadWriteData splits into chunks. Each record is decoded into EventRecord, and the array
        ' is then reordered by the rules below. ReadOverEvent fires from Finally on every exit,
        ' including the early Return paths.
        Dim EventItem As String
        Dim Action As Byte
        Dim EventPoint As Short
        Dim ArrPoint As Short
        Dim OldEvent As Short
        Dim TotalNum As Short
        Dim Fmi As Integer
        Dim SPN As UInteger

        Try
            ProgressBar.Value = 40
            If Not ReadWriteData(ModAddr, 3, 10000, 2) Then Return False
            ProgressBar.Value = 60
            TotalNum = InData(0)
            '记录非环形缓存区的开始，即最早的记录
            OldEvent = InData(1)

            ' A count of 0 leaves EventRecord as an empty array and succeeds without a second
            ' read.
            If TotalNum = 0 Then
                ReDim EventRecord(-1)
                Return True
            Else
                ReDim EventRecord(TotalNum - 1)
            End If

            If Not ReadWriteData(ModAddr, 3, 10002, 6 * TotalNum) Then Return False
            '读取所有记录
            ProgressBar.Value = 85
            ArrPoint = 0
            ' Each record is six registers. Register 0 holds the action in the high byte and the
            ' item code in the low byte. Registers 1 to 3 hold date and time, one field per byte.
            ' Registers 4 and 5 are used only for item code 10h.
            For EventPoint = 0 To TotalNum * 6 - 1 Step 6
                Action = InData(EventPoint) >> 8
                Select Case Action
                    Case 0
                        EventRecord(ArrPoint).EventType = Info(ParaSet_9530N.info_Text.开停机事件)
                        EventItem = SharedFun.GetLanString(InData(EventPoint) Mod &H100, ParaSet_9530N.StartEvent_C, ParaSet_9530N.StartEvent_TW, ParaSet_9530N.StartEvent_E)
                    Case 1
                        EventRecord(ArrPoint).EventType = " "
                        EventItem = " "
                    Case 2 To 7
                        EventRecord(ArrPoint).EventType = SharedFun.GetLanString(Action, ParaSet_9530N.ActionStr_C, ParaSet_9530N.ActionStr_TW, ParaSet_9530N.ActionStr_E)
                        EventItem = SharedFun.GetLanString(InData(EventPoint) Mod &H100, ParaSet_9530N.AlarmStr_C, ParaSet_9530N.AlarmStr_TW, ParaSet_9530N.AlarmStr_E)
                        ' For item code 10h the remark is built from bytes of registers 4 and 5:
                        ' SPN = (reg5 high << 16) + (reg4 low << 8) + reg4 high, and FMI is reg5
                        ' low. Example: reg4 = 3412h and reg5 = 0705h give SPN 071234h = 463412
                        ' and FMI 5, shown as "SPN:463412,FMI:5".
                        If InData(EventPoint) Mod &H100 = &H10 Then
                            SPN = SharedFun.CU16toUInt32(InData(EventPoint + 4), InData(EventPoint + 5))
                            Fmi = (InData(EventPoint + 5) And &HFF)
                            SPN = (CUInt(InData(EventPoint + 5) >> 8) << 16) + ((InData(EventPoint + 4) And &HFFUL) << 8) + (InData(EventPoint + 4) >> 8)
                            EventRecord(ArrPoint).Remark = "SPN:" & (SPN And &HFFFFFF) & ",FMI:" & Fmi
                        Else
                            EventRecord(ArrPoint).Remark = ""
                        End If
                    Case Else
                        EventRecord(ArrPoint).EventType = " "
                        EventItem = " "
                End Select
                ' Case 1 and unknown actions use a single space, so only an empty string from a
                ' GetLanString lookup stops decoding; the entries after that keep their default
                ' values.
                If Len(EventItem) = 0 Then  '判断记录是否为空
                    Exit For
                End If
                EventRecord(ArrPoint).EventItem = EventItem
                ' Date text is "20" followed by the two-digit high and low bytes of register 1 and
                ' the high byte of register 2, joined with hyphens. Time is the low byte of
                ' register 2, then both bytes of register 3, each padded to two digits; e.g.
                ' register 3 = 051Eh gives "05" then "30".
                EventRecord(ArrPoint).EventDate = "20" + Right(Format(InData(EventPoint + 1) >> 8, "00"), 2) + "-" + Right(Format(InData(EventPoint + 1) Mod &H100, "00"), 2) + "-" + Right(Format(InData(EventPoint + 2) >> 8, "00"), 2)
                EventRecord(ArrPoint).EventTime = Format(InData(EventPoint + 2) Mod &H100, "00") + ":" + Format(InData(EventPoint + 3) >> 8, "00") + ":" + Format(InData(EventPoint + 3) Mod &H100, "00")
                ArrPoint += 1
            Next
            '根据有无溢出，改变记录的存储方式
            ProgressBar.Value = 95
            ' Below 999 records the whole array is reversed. At 999 or more with OldEvent 10,
            ' indices 0 to 9 and indices 10 to the end are reversed separately, giving index 9
            ' down to 0, then the last index down to 10.
            If TotalNum < 999 Then  '小于999记录不产生循环
                Array.Reverse(EventRecord)
            Else  '大于999条记录，将覆盖之前 的记录，存储方式为先后
                If OldEvent = 0 Then
                    Array.Reverse(EventRecord)
                Else '例：若最新旧记录开始于位置3，则先将0到2的数据反转，再将3到最后的数据反转
                    Array.Reverse(EventRecord, 0, OldEvent)
                    Array.Reverse(EventRecord, OldEvent, TotalNum - OldEvent)
                End If
            End If
            Return True
        Catch ex As Exception
            Return False
        Finally
            RaiseEvent ReadOverEvent()
        End Try

    End Function
    ''' <summary>
    ''' Writes 0 with function 6 to registers 10000 and 10001, and raises Clear_Event only when both
    ''' writes succeed. Address 0 is passed; over HID, ReadWriteData replaces it with YzCode.
    ''' </summary>
    Public Function ClearEvent() As Boolean
        '清除事件记录

        If Not ReadWriteData(0, 6, 10000, 0) Then Return False
        If Not ReadWriteData(0, 6, 10001, 0) Then Return False
        RaiseEvent Clear_Event()
        Return True

    End Function

    '读控制器密码
    Public Function ReadModulePassword() As ReadPWResult
        ' Reads one register at Addr_Config_Module + 3 into ModPassword. A match with
        ' InputPassword returns 密码正确 with no prompt. Otherwise the InPW dialog is shown, and an OK
        ' result copies ModPassword into InputPassword, so later calls pass without asking again.
        If Not ReadWriteData(ModAddr, 3, Mod_Enum_9530N.Addr_Config_Module + 3, 1) Then Return ReadPWResult.通讯失败
        ModPassword = InData(0)
        If ModPassword <> InputPassword Then
            Using frminpw As New InPW
                If frminpw.ShowDialog = Windows.Forms.DialogResult.OK Then
                    InputPassword = ModPassword
                    Return ReadPWResult.密码正确
                Else
                    Return ReadPWResult.密码错误
                End If
            End Using

        Else
            Return ReadPWResult.密码正确
        End If

    End Function

    '下载图形量程
    Public Function WritePicture() As Boolean
        ' Picture download sequence: two function-9 control frames with length fields 0 and 1, the
        ' picture bytes as function-10 chunks, then a function-9 frame with length field 2. Any
        ' failed step stops the sequence with False, and the later steps are not sent.
        Dim i, j As Integer
        Dim picStr As String = ""
        ProgressBar.Value = 0
        If Not ReadWritePic(0, 9, 0, 0) Then Return False
        If Not ReadWritePic(0, 9, 0, 1) Then Return False
        '将picdata数组的数据生成字符串
        For i = 0 To PicData.GetLength(0) - 1
            For j = 0 To PicData.GetLength(1) - 1
                picStr = picStr + Right("0" & Hex(PicData(i, j)), 2)
            Next
        Next
        '写图片数据
        If Not ReadWritePic(0, 10, 0, Len(picStr) / 2, picStr) Then Return False
        ProgressBar.Value = 90
        '写图片数据完成信号
        If Not ReadWritePic(0, 9, 0, 2) Then Return False
        ProgressBar.Value = 100
        Return True
    End Function

    '下载字库
    Public Function ReadWriteZiKu(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInt64, ByVal DataLeng As UInt64, Optional ByVal ByteNum As String = "0") As Boolean
        ' Font download over HID in chunks of 104 hex characters, i.e. 52 bytes per frame. Without
        ' USB_Com it returns False at once, before Com_Hold is set. Replies are awaited for up to
        ' 500 ms but their contents are not checked, so the result is False only on a send
        ' failure, Com_Err or a runtime error. NowWriteZK is cleared on every exit that gets past
        ' that first check.
        Dim bTmp() As Byte = {0}
        Dim StartAdd As UShort = 0
        Dim Sendlen As UShort
        Dim ValidData As UShort
        Dim Ir As UShort
        Dim F5_10W As Byte = 3
        Dim F5_10V As Byte = 3
        Dim ReadNum As UShort = 0
        Dim W_Addr As UShort = 0
        Dim DataLeng1 As UInt64 = DataLeng

        If Not USB_Com Then Exit Function

        On Error GoTo err1:
        Com_Hold = True

        Do
            If YzCode = 255 Then
                YzCode = 0
            End If
            YzCode += 1
            Addr = YzCode
            Sendlen = 52 * 2

            If DataLeng > Sendlen Then
                ValidData = Sendlen
            Else
                ValidData = DataLeng
            End If
            ReadWriteZiKu = False
            If Com_Err Then GoTo err1

            '组桢
            If FunNum = &H9 Then
                ReDim bTmp(9)
                bTmp(0) = Addr
                bTmp(1) = FunNum
                bTmp(2) = StartAddr >> 24
                bTmp(3) = (StartAddr >> 16) And &HFF&
                bTmp(4) = (StartAddr >> 8) And &HFF&
                bTmp(5) = StartAddr And &HFF&
                bTmp(6) = ValidData >> 8
                bTmp(7) = ValidData And &HFF
                CRCH = &HFF
                CRCL = &HFF
                For Ir = 0 To 7
                    Calc_CRC(bTmp(Ir))
                Next
                bTmp(8) = CRCL
                bTmp(9) = CRCH

            ElseIf FunNum = &HA Then
                ' For function 10, DataLeng and W_Addr count hex characters. The count byte is
                ' ValidData / 2, the address advances by W_Addr / 2, and characters are read from
                ' W_Addr onward. Example: the third chunk has W_Addr 208, so its address is
                ' StartAddr + 104 and it reads from character 208.
                ReDim bTmp(7 + ValidData / 2 + 1)
                bTmp(0) = Addr
                bTmp(1) = FunNum
                bTmp(2) = (StartAddr + W_Addr / 2) >> 24
                bTmp(3) = ((StartAddr + W_Addr / 2) >> 16) And &HFF
                bTmp(4) = ((StartAddr + W_Addr / 2) >> 8) And &HFF
                bTmp(5) = (StartAddr + W_Addr / 2) And &HFF
                bTmp(6) = ValidData / 2

                If ValidData = 0 Then
                    bTmp(7) = "&h" & ByteNum.Substring(W_Addr * 2, 2)

                ElseIf ValidData / 2 >= 1 Then
                    For Ir = 0 To ValidData / 2 - 1
                        bTmp(7 + Ir) = "&h" & ByteNum.Substring(Ir * 2 + W_Addr, 2)
                    Next
                End If
                CRCH = &HFF
                CRCL = &HFF
                For Ir = 0 To 6 + ValidData / 2
                    Calc_CRC(bTmp(Ir))
                Next

                bTmp(7 + ValidData / 2) = CRCL
                bTmp(8 + ValidData / 2) = CRCH
            End If

            '发送
            If USB_Com Then
                If USB_HID_9530N.WriteReport(bTmp) = 0 Then
                    GoTo err1:
                End If
            End If

            '重新分配内存空间
            ReDim bTmp(9)
            ' The reply buffer is zero-filled, 10 bytes long, or 9 + ValidData bytes for function
            ' 10.
            If FunNum = 10 Then
                ReDim bTmp(7 + ValidData + 1)
            End If

            Tmr_Rxd_Flag = False
            Tmr_Rxd.Interval = 500
            Tmr_Rxd.Enabled = True
            Do Until Tmr_Rxd_Flag
                If USB_HID_9530N.ReadReport(bTmp) Then
                    Exit Do
                End If
                If Tmr_Rxd_Flag Then
                    Exit Do
                End If
                Windows.Forms.Application.DoEvents()
            Loop
            Tmr_Rxd.Enabled = False
            If NowWriteZK Then
                ' Progress counts whole chunks sent out of DataLeng1 \ Sendlen, at least 1. With
                ' 1040 characters there are 10 chunks, so the first shows 30 and the last
                ' (DataLeng 104) shows 30 + 9 × 70 / 10 = 93.
                ProgressBar.Value = 30 + (DataLeng1 \ Sendlen - DataLeng \ Sendlen) * 70 / IIf(DataLeng1 \ Sendlen = 0, 1, (DataLeng1 \ Sendlen))

            End If
            If DataLeng <= Sendlen Then Exit Do
            W_Addr += Sendlen
            DataLeng -= Sendlen
        Loop

        ReadWriteZiKu = True
err1:
        If ReadWriteZiKu = False Then
            ComData_Err = True
        Else
            ComData_Err = False
        End If
        Com_Hold = False
        NowWriteZK = False

    End Function
    '下载字库
    Public Function ReadWriteZiKu(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInt64, ByVal DataLeng As Integer, Optional ByVal ByteNum As String = "0", Optional ByVal writeFont As Boolean = False, Optional ByVal startProgressBar As Int32 = 0, Optional ByVal endProgressBar As Int32 = 0) As Boolean
        ' Same chunked font download as the other overload, with an Integer length, a 300 ms reply
        ' wait and a progress range chosen by the caller. It returns False at once when ComStyle
        ' is 4, before Com_Hold is set.
        Dim bTmp() As Byte = {0}
        Dim StartAdd As UShort = 0
        Dim Sendlen As UShort
        Dim ValidData As UShort
        Dim Ir As UShort
        Dim F5_10W As Byte = 3
        Dim F5_10V As Byte = 3
        Dim ReadNum As UShort = 0
        Dim W_Addr As UShort = 0
        Dim leng1 As Integer = DataLeng

        If ComStyle = 4 Then Exit Function
        On Error GoTo err1:
        Com_Hold = True

        Do
            If YzCode = 255 Then
                YzCode = 0
            End If
            YzCode += 1
            Addr = YzCode
            Sendlen = 52 * 2

            If DataLeng > Sendlen Then
                ValidData = Sendlen
            Else
                ValidData = DataLeng
            End If
            ReadWriteZiKu = False
            If Com_Err Then GoTo err1

            '组桢
            If FunNum = &H9 Then
                ReDim bTmp(9)
                bTmp(0) = Addr
                bTmp(1) = FunNum
                bTmp(2) = StartAddr >> 24
                bTmp(3) = (StartAddr >> 16) And &HFF&
                bTmp(4) = (StartAddr >> 8) And &HFF&
                bTmp(5) = StartAddr And &HFF&
                bTmp(6) = ValidData >> 8
                bTmp(7) = ValidData And &HFF
                CRCH = &HFF
                CRCL = &HFF
                For Ir = 0 To 7
                    Calc_CRC(bTmp(Ir))
                Next
                bTmp(8) = CRCL
                bTmp(9) = CRCH

            ElseIf FunNum = &HA Then
                ReDim bTmp(7 + ValidData / 2 + 1)
                bTmp(0) = Addr
                bTmp(1) = FunNum
                bTmp(2) = (StartAddr + W_Addr / 2) >> 24
                bTmp(3) = ((StartAddr + W_Addr / 2) >> 16) And &HFF
                bTmp(4) = ((StartAddr + W_Addr / 2) >> 8) And &HFF
                bTmp(5) = (StartAddr + W_Addr / 2) And &HFF
                bTmp(6) = ValidData / 2

                If ValidData = 0 Then
                    bTmp(7) = "&h" & ByteNum.Substring(W_Addr * 2, 2)

                ElseIf ValidData / 2 >= 1 Then
                    For Ir = 0 To ValidData / 2 - 1
                        bTmp(7 + Ir) = "&h" & ByteNum.Substring(Ir * 2 + W_Addr, 2)
                    Next
                End If
                CRCH = &HFF
                CRCL = &HFF
                For Ir = 0 To 6 + ValidData / 2
                    Calc_CRC(bTmp(Ir))
                Next

                bTmp(7 + ValidData / 2) = CRCL
                bTmp(8 + ValidData / 2) = CRCH
            End If

            '发送
            If USB_Com Then
                If USB_HID_9530N.WriteReport(bTmp) = 0 Then
                    GoTo err1:
                End If
            End If

            '重新分配内存空间
            ReDim bTmp(9)
            If FunNum = 10 Then
                ReDim bTmp(7 + ValidData + 1)
            End If

            Tmr_Rxd_Flag = False
            Tmr_Rxd.Interval = 300
            Tmr_Rxd.Enabled = True
            Do Until Tmr_Rxd_Flag
                If USB_HID_9530N.ReadReport(bTmp) Then
                    Exit Do
                End If
                If Tmr_Rxd_Flag Then
                    Exit Do
                End If
                Windows.Forms.Application.DoEvents()
            Loop
            Tmr_Rxd.Enabled = False
            If writeFont Then
                ' Progress uses the chunks already passed: with leng1 1040, a range of 20 to 80
                ' and W_Addr 520, it shows 20 + 5 × 60 / 10 = 50.
                ProgressBar.Value = startProgressBar + (W_Addr \ Sendlen) * (endProgressBar - startProgressBar) / IIf(leng1 \ Sendlen = 0, 1, (leng1 \ Sendlen))
            End If
            If DataLeng <= Sendlen Then Exit Do
            W_Addr += Sendlen
            DataLeng -= Sendlen
        Loop

        ReadWriteZiKu = True
err1:
        If ReadWriteZiKu = False Then
            ComData_Err = True
        Else
            ComData_Err = False
        End If
        Com_Hold = False
        NowWriteZK = False

    End Function

    ''' <summary>
    ''' Trims a control's Text to at most MaxByte bytes in Encoding.Default; sender is late bound,
    ''' so it must expose Text and SelectionStart. Prefixes are tried from half of MaxByte
    ''' characters upward, and the first one that reaches MaxByte bytes is kept, or one character
    ''' less if it passes MaxByte. Example: if every character takes 2 bytes, 12 characters are 24
    ''' bytes, and the 10-character prefix gives exactly 20, so 10 are kept. The trimming paths exit
    ''' before the caret is moved to the end.
    ''' </summary>
    Public Sub ChkTxtMaxByte(ByVal sender As Object, Optional ByVal MaxByte As Integer = 20)
        Dim i, j As Integer
        If System.Text.Encoding.Default.GetBytes(sender.Text).Length > MaxByte Then
            For i = Int(MaxByte / 2) To MaxByte
                j = System.Text.Encoding.Default.GetBytes(Left(sender.Text, i)).Length
                If j = MaxByte Then
                    sender.Text = Left(sender.Text, i)
                    Exit Sub
                ElseIf j > MaxByte Then
                    sender.Text = Left(sender.Text, i - 1)

                    Exit Sub
                End If
            Next
        End If
        sender.SelectionStart = sender.Text.Length
    End Sub
    ''' <summary>
    ''' UTF-8 variant with a limit of MaxByte - 1 bytes, checked once the text reaches that size.
    ''' Prefixes are tried from MaxByte \ 3 characters. Example with MaxByte 20: eight 3-byte
    ''' characters are 24 bytes; 6 characters give 18 and 7 give 21, which is at least 20, so 6 are
    ''' kept. The caret moves to the end only when the text is trimmed or kept at exactly MaxByte -
    ''' 1 bytes.
    ''' </summary>
    Public Sub ChkTxtMaxByte_UTF8(ByVal sender As Object, Optional ByVal MaxByte As Integer = 20)
        Dim i, j As Integer
        If System.Text.Encoding.UTF8.GetBytes(sender.Text).Length >= MaxByte - 1 Then
            For i = MaxByte \ 3 To MaxByte - 1
                j = System.Text.Encoding.UTF8.GetBytes(Left(sender.Text, i)).Length
                If j = MaxByte - 1 Then
                    sender.Text = Left(sender.Text, i)
                    sender.SelectionStart = sender.Text.Length
                    Exit Sub
                ElseIf j >= MaxByte Then
                    sender.Text = Left(sender.Text, i - 1)
                    sender.SelectionStart = sender.Text.Length
                    Exit Sub
                End If
            Next
        End If

    End Sub

    '清除事件记录

    Public Function ClearMoreEvent() As Boolean

        ' Same two zero writes as ClearEvent but to registers 30000 and 30001, followed by
        ' Clear_MoreEvent.
        If Not ReadWriteData(0, 6, 30000, 0) Then Return False
        If Not ReadWriteData(0, 6, 30001, 0) Then Return False
        RaiseEvent Clear_MoreEvent()
        Return True

    End Function

    ''' <summary>
    ''' Tag that Add_Item stores on each ListView item. As a structure it is boxed as a copy when
    ''' assigned to Tag, so changing it later means assigning Tag again.
    ''' </summary>
    Structure Item_Info
        Dim ListviewItem_ID As Byte
        Dim ArrItem_Index As UInt16
        Dim Series_ID As SByte
    End Structure

    '初始化，将传入的listview控件添加显示内容
    Public Sub Add_Item(ByVal Lvw As ListView)

        ' Fills Lvw with one item per display string of the current language. ListviewItem_ID and
        ' ArrItem_Index both get the item's position, and Series_ID starts at -1.
        Dim Item() As String
        Dim ItemCount As Integer
        Lvw.Items.Clear()
        If Language = _Language.Chinese Then
            Item = ParaSet_9530N.Display_Item_C
        ElseIf Language = _Language.TW Then
            Item = ParaSet_9530N.Display_Item_TW
        Else
            Item = ParaSet_9530N.Display_Item_E
        End If

        ItemCount = 0
        For Each V In Item
            Dim lvi As New System.Windows.Forms.ListViewItem(V)
            Dim tag As Item_Info
            tag.ListviewItem_ID = ItemCount
            tag.ArrItem_Index = ItemCount
            tag.Series_ID = -1
            lvi.Tag = tag
            Lvw.Items.Add(lvi)
            ItemCount += 1
        Next

    End Sub

    '读取新的事件记录
    Public Function ReadMoreEventlog_Big() As Boolean
        ' Reads the larger event records: the count and ReadNum from 30000, then the first six
        ' registers of each record, with records CodeSize = 1806 registers apart starting at
        ' 30002. Each record's base address is kept in MoreEvent_SmallAddr. ReadMoreOverEvent_Big
        ' fires from Finally on every exit.
        Dim EventItem As String
        Dim Action As Byte
        Dim EventPoint As Short
        Dim TotalNum As Short
        Dim ReadNum As Short
        Dim CodeSize As Integer = 1806
        Try
            ProgressBar.Value = 20
            If Not ReadWriteData(ModAddr, 3, 30000, 2) Then Return False
            ProgressBar.Value = 70
            TotalNum = InData(0)
            '记录非环形缓存区的开始，即最早的记录
            ReadNum = InData(1)

            If TotalNum = 0 Then
                ReDim EventRecord(-1)
                Return True
            Else
                ReDim EventRecord(TotalNum - 1)
            End If

            '读取所有记录
            For EventPoint = 0 To TotalNum - 1
                ' InData(0) and InData(1) of each record are not used here. Register 2 holds
                ' action and item code as in ReadEventlog, and registers 3 to 5 hold the date and
                ' time, decoded the same way. Unlike ReadEventlog, an empty item does not stop the
                ' loop and no SPN remark is built.
                If Not ReadWriteData(ModAddr, 3, 30002 + CodeSize * EventPoint, 6) Then Return False
                ' Because (4 × (EventPoint + 1)) Mod 20 wraps, the bar cycles through 74, 78, 82,
                ' 86, 70 and then repeats.
                ProgressBar.Value = 70 + (4 * (EventPoint + 1)) Mod 20
                Action = InData(2) >> 8
                Select Case Action
                    Case 0
                        EventRecord(EventPoint).EventType = Info(ParaSet_9530N.info_Text.开停机事件)
                        EventItem = SharedFun.GetLanString(InData(2) Mod &H100, ParaSet_9530N.StartEvent_C, ParaSet_9530N.StartEvent_TW, ParaSet_9530N.StartEvent_E)
                    Case 1
                        EventRecord(EventPoint).EventType = " "
                        EventItem = " "
                    Case 2 To 7
                        EventRecord(EventPoint).EventType = SharedFun.GetLanString(Action, ParaSet_9530N.ActionStr_C, ParaSet_9530N.ActionStr_TW, ParaSet_9530N.ActionStr_E)
                        EventItem = SharedFun.GetLanString(InData(2) Mod &H100, ParaSet_9530N.AlarmStr_C, ParaSet_9530N.AlarmStr_TW, ParaSet_9530N.AlarmStr_E)
                    Case Else
                        EventRecord(EventPoint).EventType = " "
                        EventItem = " "
                End Select
                EventRecord(EventPoint).EventItem = EventItem
                EventRecord(EventPoint).EventDate = "20" + Right(Format(InData(3) >> 8, "00"), 2) + "-" + Right(Format(InData(3) Mod &H100, "00"), 2) + "-" + Right(Format(InData(4) >> 8, "00"), 2)
                EventRecord(EventPoint).EventTime = Format(InData(4) Mod &H100, "00") + ":" + Format(InData(5) >> 8, "00") + ":" + Format(InData(5) Mod &H100, "00")

                EventRecord(EventPoint).MoreEvent_SmallAddr = 30002 + CodeSize * EventPoint
            Next
            '根据有无溢出，改变记录的存储方式
            ProgressBar.Value = 95
            ' Same reordering as ReadEventlog, except the whole array is reversed below 5 records
            ' or when ReadNum is 0; otherwise the two ranges split at ReadNum are reversed
            ' separately.
            If TotalNum < 5 Then  '小于5条记录不产生循环
                Array.Reverse(EventRecord)
            Else
                If ReadNum = 0 Then
                    Array.Reverse(EventRecord)
                Else '例：若最新旧记录开始于位置3，则先将0到2的数据反转，再将3到最后的数据反转
                    Array.Reverse(EventRecord, 0, ReadNum)
                    Array.Reverse(EventRecord, ReadNum, TotalNum - ReadNum)
                End If
            End If
            Return True
        Catch ex As Exception
            Return False
        Finally
            RaiseEvent ReadMoreOverEvent_Big()
        End Try

    End Function
    '读取新的事件记录
    Public Function ReadMoreEventlog_Small(ByVal startAddr As UInteger) As Boolean
        ' Reads the 60 snapshots that follow the six header registers at startAddr, 30 registers
        ' each, into MoreEventRecord. The header gives the count and ReadNum, and 6 + 60 × 30 =
        ' 1806 registers, the same stride ReadMoreEventlog_Big uses. No event is raised, and any
        ' failure returns False.
        Dim EventPoint As Short
        Dim TotalNum As Short
        Dim ReadNum As Short
        Dim RecordLen As Integer = 30
        Try
            ProgressBar.Value = 15
            If Not ReadWriteData(ModAddr, 3, startAddr, 2) Then Return False

            TotalNum = InData(0)
            '记录非环形缓存区的开始，即最早的记录
            ReadNum = InData(1)

            If TotalNum = 0 Then
                ReDim MoreEventRecord(-1)
                Return True
            End If
            ProgressBar.Value = 30

            ' All 1800 registers are requested in one call. ReadWriteData splits them into 15
            ' chunks of 120 over serial or 20 chunks of 93 over HID, and moves the bar from 30 to
            ' 100.
            If Not ReadWriteData(ModAddr, 3, startAddr + 6, RecordLen * 60, , 30, 100) Then Return False
            If TotalNum > 60 Then TotalNum = 60
            ReDim MoreEventRecord(59)

            For EventPoint = 0 To 59
                ' A slot is blanked with "-" when it lies before 50 - TotalNum, or at 50 or above
                ' while ReadNum is 0. Example: TotalNum 20 with ReadNum 0 blanks slots 0 to 29 and
                ' 50 to 59 and fills 30 to 49. A count above 60 is first capped to 60.
                If EventPoint < 50 - TotalNum Or (EventPoint >= 50 And ReadNum = 0) Then
                    MoreEventRecord(EventPoint).市电UA = "-"
                    MoreEventRecord(EventPoint).市电UB = "-"
                    MoreEventRecord(EventPoint).市电UC = "-"
                    MoreEventRecord(EventPoint).市电UAB = "-"
                    MoreEventRecord(EventPoint).市电UBC = "-"
                    MoreEventRecord(EventPoint).市电UCA = "-"
                    MoreEventRecord(EventPoint).市电频率 = "-"
                    MoreEventRecord(EventPoint).发电UA = "-"
                    MoreEventRecord(EventPoint).发电UB = "-"
                    MoreEventRecord(EventPoint).发电UC = "-"
                    MoreEventRecord(EventPoint).发电UAB = "-"
                    MoreEventRecord(EventPoint).发电UBC = "-"
                    MoreEventRecord(EventPoint).发电UCA = "-"
                    MoreEventRecord(EventPoint).发电频率 = "-"
                    MoreEventRecord(EventPoint).A相电流 = "-"
                    MoreEventRecord(EventPoint).B相电流 = "-"
                    MoreEventRecord(EventPoint).C相电流 = "-"
                    MoreEventRecord(EventPoint).水温温度值 = "-"
                    MoreEventRecord(EventPoint).油压值 = "-"
                    MoreEventRecord(EventPoint).液位值 = "-"
                    MoreEventRecord(EventPoint).转速 = "-"
                    MoreEventRecord(EventPoint).电池电压 = "-"
                    MoreEventRecord(EventPoint).有功功率 = "-"
                    MoreEventRecord(EventPoint).无功功率 = "-"

                Else
                    ' Each snapshot occupies 30 registers. Registers 0–5 and 7–12 are shown
                    ' unscaled. Registers 6 and 13 are divided by 100, so 5000 becomes "50.00",
                    ' while 14–16 and 21 are divided by 10. Registers 17–20 go through
                    ' GetMonitorValue. Registers 22–23 and 24–25 are joined into 32-bit values by
                    ' CU16toInt32 and divided by 10, and registers 26–29 are not used.
                    Dim startIndex As Integer = EventPoint * 30
                    MoreEventRecord(EventPoint).市电UA = (InData(startIndex + 0))
                    MoreEventRecord(EventPoint).市电UB = (InData(startIndex + 1))
                    MoreEventRecord(EventPoint).市电UC = (InData(startIndex + 2))
                    MoreEventRecord(EventPoint).市电UAB = (InData(startIndex + 3))
                    MoreEventRecord(EventPoint).市电UBC = (InData(startIndex + 4))
                    MoreEventRecord(EventPoint).市电UCA = (InData(startIndex + 5))
                    MoreEventRecord(EventPoint).市电频率 = Format(InData(startIndex + 6) / 100, "0.00")
                    MoreEventRecord(EventPoint).发电UA = (InData(startIndex + 7))
                    MoreEventRecord(EventPoint).发电UB = (InData(startIndex + 8))
                    MoreEventRecord(EventPoint).发电UC = (InData(startIndex + 9))
                    MoreEventRecord(EventPoint).发电UAB = (InData(startIndex + 10))
                    MoreEventRecord(EventPoint).发电UBC = (InData(startIndex + 11))
                    MoreEventRecord(EventPoint).发电UCA = (InData(startIndex + 12))
                    MoreEventRecord(EventPoint).发电频率 = Format(InData(startIndex + 13) / 100, "0.00")
                    MoreEventRecord(EventPoint).A相电流 = Format(InData(startIndex + 14) / 10, "0.0")
                    MoreEventRecord(EventPoint).B相电流 = Format(InData(startIndex + 15) / 10, "0.0")
                    MoreEventRecord(EventPoint).C相电流 = Format(InData(startIndex + 16) / 10, "0.0")
                    MoreEventRecord(EventPoint).水温温度值 = SharedFun.GetMonitorValue(InData(startIndex + 17))
                    MoreEventRecord(EventPoint).油压值 = SharedFun.GetMonitorValue(InData(startIndex + 18))
                    MoreEventRecord(EventPoint).液位值 = SharedFun.GetMonitorValue(InData(startIndex + 19))
                    MoreEventRecord(EventPoint).转速 = SharedFun.GetMonitorValue(InData(startIndex + 20))
                    MoreEventRecord(EventPoint).电池电压 = Format(InData(startIndex + 21) / 10, "0.0")
                    MoreEventRecord(EventPoint).有功功率 = Format(Val(SharedFun.CU16toInt32(InData(startIndex + 23), InData(startIndex + 22))) / 10, "0.0")
                    MoreEventRecord(EventPoint).无功功率 = Format(Val(SharedFun.CU16toInt32(InData(startIndex + 25), InData(startIndex + 24))) / 10, "0.0")
                End If

            Next


            ProgressBar.Value = 100
            Return True
        Catch ex As Exception
            Return False
        Finally

        End Try

    End Function

    '配置字读和写
    Public Function ReadConfig(ByRef _BigConfig As BigConfig, ByVal _barValue As Integer) As Boolean
        ' Sets the bar and runs BigConfig.ReadConfig. On failure it resets WorkNum to 0, clears
        ' ComCmd.RConfig, hides the bar and shows the read-failure message before returning False.
        ProgressBar.Value = _barValue
        If Not _BigConfig.ReadConfig Then
            WorkNum = 0
            ComCmd.RConfig = False
            ProgressBar.Visible = False
            MsgBox(Info(ParaSet_9530N.info_Text.读取数据失败), MsgBoxStyle.Information + MsgBoxStyle.OkOnly, Info(ParaSet_9530N.info_Text.提示))
            Return False
        Else
            Return True
        End If

    End Function

    ''' <summary>
    ''' Same pattern around BigConfig.ReadModValue, but a failure clears ComCmd.WConfig and shows
    ''' the write-failure message.
    ''' </summary>
    Public Function ReadModConfig(ByRef _BigConfig As BigConfig, ByVal _barValue As Integer) As Boolean
        ProgressBar.Value = _barValue
        If Not _BigConfig.ReadModValue Then
            WorkNum = 0
            ComCmd.WConfig = False
            ProgressBar.Visible = False
            MsgBox(Info(ParaSet_9530N.info_Text.写入数据失败), MsgBoxStyle.Information + MsgBoxStyle.OkOnly, Info(ParaSet_9530N.info_Text.提示))
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Passes both bar values to BigConfig.WriteConfig. A failure resets WorkNum, clears
    ''' ComCmd.WConfig, hides the bar and shows the write-failure message.
    ''' </summary>
    Public Function WriteConfig(ByRef _BigConfig As BigConfig, ByVal _CurrBarValue As Integer, ByVal _barValue As Integer) As Boolean
        If Not _BigConfig.WriteConfig(_CurrBarValue, _barValue) Then
            WorkNum = 0
            ComCmd.WConfig = False
            ProgressBar.Visible = False
            MsgBox(Info(ParaSet_9530N.info_Text.写入数据失败), MsgBoxStyle.Information + MsgBoxStyle.OkOnly, Info(ParaSet_9530N.info_Text.提示))
            Return False
        Else
            Return True
        End If

    End Function


    ''' <summary>
    ''' Shows the 开关_合 image when SharedFun.BitUshortN reports bit N of VShort as set, and 开关_断
    ''' otherwise.
    ''' </summary>
    Public Sub SetInputPic(ByVal VShort As UShort, ByVal N As Byte, ByVal Pbox As PictureBox)
        If SharedFun.BitUshortN(VShort, N) Then
            Pbox.Image = My.Resources.开关_合
        Else
            Pbox.Image = My.Resources.开关_断
        End If
    End Sub

    ''' <summary>
    ''' Same bit test as SetInputPic, choosing LED亮 when the bit is set and Green_Ulight when it is
    ''' clear.
    ''' </summary>
    Public Sub SetOutputPic(ByVal VShort As UShort, ByVal N As Byte, ByVal Pbox As PictureBox)
        If SharedFun.BitUshortN(VShort, N) Then
            Pbox.Image = My.Resources.LED亮
        Else
            Pbox.Image = My.Resources.Green_Ulight
        End If
    End Sub

End Module
