' Exchanges Modbus RTU-style frames with the HES7120-PV controller and turns the replies into
' event logs, configuration strings and indicator images. ReadWriteData is the core: it splits a
' request into chunks, sends each over serial, USB-HID or TCP, waits on Tmr_Rxd, checks the CRC
' and packs the registers into the shared InData. The event-log readers call it for a header and
' then for the records, fill EventRecord or MoreEventRecord, and raise events that the log pages
' handle. Com_Hold is raised for the length of each exchange, and ComData_Err reports the last
' outcome. The Info and AddComboItem helpers choose simplified Chinese, traditional Chinese or
' English text from the ParaSet tables.
Imports NorleNix
Imports NorleNix.Common

''' <summary>
''' Shared helpers of the HES7120-PV pages (messages and combo-box texts in the chosen language),
''' as the sibling models' Common_X modules hold them.
''' </summary>
Module Common_HES7120_PV

    ' The communication half below follows the sibling model modules (HGM9530N's Common_9530N): one
    ' exchange at a time over serial, USB-HID or Modbus TCP, sharing InData, CRCH/CRCL and YzCode.
    Public Event ReadOverEvent()
    ''' <summary>
    ''' Raised by ClearEvent after both header registers have been zeroed.
    ''' </summary>
    Public Event Clear_Event()
    ''' <summary>
    ''' Raised by ReadMoreEventlog_Big from its Finally block, so handlers run after a failed read
    ''' as well as a successful one.
    ''' </summary>
    Public Event ReadMoreOverEvent_Big()
    ''' <summary>
    ''' Raised by ClearMoreEvent after registers 30000 and 30001 have been zeroed.
    ''' </summary>
    Public Event Clear_MoreEvent()

    ''' <summary>
    ''' Receive timeout. Elapsed sets Tmr_Rxd_Flag, and the receive loops poll that flag.
    ''' </summary>
    Public WithEvents Tmr_Rxd As New System.Timers.Timer()

    ' UTC time, in ticks, at which ReadWriteData last armed Tmr_Rxd.
    Private Tmr_Rxd_ArmTicks As Long

    ''' <summary>
    ''' The result of ReadModulePassword: a failed read, a password that matched or was accepted in
    ''' the dialog, or a dialog that was cancelled.
    ''' </summary>
    Public Enum ReadPWResult As Integer
        通讯失败 = 0
        密码正确 = 1
        密码错误 = 2
    End Enum

    ''' <summary>
    ''' Looks up the enum value in the table for the current language. Any language other than the
    ''' two Chinese variants falls back to the English table.
    ''' </summary>
    Public Function Info(ByVal inftxt As ParaSet_HES7120_PV.info_Text) As String
        If Language = _Language.Chinese_S Then
            Return ParaSet_HES7120_PV.info_Text_C(inftxt)
        ElseIf Language = _Language.Chinese_F Then
            Return ParaSet_HES7120_PV.info_Text_TW(inftxt)
        Else
            Return ParaSet_HES7120_PV.info_Text_E(inftxt)
        End If
    End Function

    ''' <summary>
    ''' Replaces every item in the combo box with one of the three arrays, using the same language
    ''' fallback as Info.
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
    End Sub

    ''' <summary>
    ''' Returns True when every chunk has been exchanged. Reads with function 3 and writes with
    ''' function 10 longer than Sendlen are sent in pieces; the registers of each piece land in
    ''' InData after those of earlier pieces, at offset W_Addr. Each piece gets three attempts. The
    ''' optional bar bounds move ProgressBar in proportion to the pieces done.
    ''' </summary>
    Public Function ReadWriteData(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInt64, ByVal DataLeng As UShort, Optional ByVal ByteDatas() As Byte = Nothing, Optional ByVal startProgressBar As Integer = -1, Optional ByVal endProgressBar As Integer = -1) As Boolean
        Dim RevLen As UShort
        Dim PackCount As Short
        Dim bTmp() As Byte
        Dim SendBuf() As Byte
        Dim DataLen As UShort = 0
        Dim ValidData As UShort
        Dim Ir As UShort
        Dim Sendlen As UShort
        Dim W_Addr As UShort = 0
        Dim DataStart As Byte = 3
        Dim RetryNum As Short = 3

        ' Any runtime error jumps to err1 with the result still False, so ComData_Err is set and
        ' Com_Hold is released.
        On Error GoTo err1
        Com_Hold = True

        ' Over USB the address byte is replaced by a rolling counter, YzCode, that runs 1 to 255;
        ' the value 255 wraps back to 1, and the Addr argument is ignored. Function 10 uses
        ' smaller pieces than the other functions on this link.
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
        ' PackCount is the number of pieces, used only for progress. For example, 200 registers
        ' with Sendlen 93 give Ceiling(2.15) = 3.
        If startProgressBar <> -1 Then
            PackCount = IIf(DataLeng <= Sendlen, 1, Math.Ceiling(DataLeng / Sendlen))
        End If

        Do
            ' Only functions 3 and 10 are split. Any other function sends the whole DataLeng in
            ' one frame, whatever its size.
            If DataLeng > Sendlen Then
                If FunNum = 3 Or FunNum = 10 Then
                    ValidData = Sendlen
                Else
                    ValidData = DataLeng
                End If
            Else
                ValidData = DataLeng
            End If

            ' The attempt counter restarts for each piece, so three failures of one piece end the
            ' whole transfer even after earlier pieces succeeded.
            RetryNum = 3
            Do
                ReadWriteData = False
                ' A port error, or a TCP client that is present but disconnected, fails the call
                ' at once with no retry.
                If Com_Err Then GoTo err1
                If ComStyle = 3 AndAlso TCPClient IsNot Nothing AndAlso Not TCPClient.Connected Then GoTo err1

                '计算返回长度
                If FunNum = 1 Then
                    If ValidData <= 8 Then
                        RevLen = 6
                    Else
                        RevLen = ValidData \ 8 + IIf(ValidData Mod 8 <> 0, 1, 0) + 5
                    End If
                    DataLen = RevLen - 5
                    DataStart = 3
                ElseIf FunNum = 3 Or FunNum = 4 Then
                    RevLen = ValidData * 2 + 5
                    DataLen = RevLen - 5
                    DataStart = 3
                ElseIf FunNum = 5 Or FunNum = 6 Then
                    RevLen = 8
                    DataLen = RevLen - 6
                    DataStart = 4
                ElseIf FunNum = 9 Then
                    RevLen = 10
                ElseIf FunNum = 10 Then
                    RevLen = 8 + ValidData * 2
                End If

                '组桢
                If FunNum = 9 Then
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
                    ' A zero-length write returns True at once and sends nothing.
                    If ValidData = 0 Then Return True
                    ' Function 10 frame: a 32-bit address (start plus this piece's offset), a
                    ' one-byte count, then ValidData bytes taken from ByteDatas at the same
                    ' offset, then the CRC. The total length is 9 + ValidData bytes.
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
                    ' Any other function uses the standard 8-byte request, which holds only the
                    ' low 16 bits of the address. For functions 5 and 6 the count field carries
                    ' the value written. ClearEvent's call, for example, sends 0 to register 10000
                    ' (0x2710) as 0, 6, 0x27, 0x10, 0, 0, followed by the CRC.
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
                    ' A WriteReport result of 0 counts as a failed send. The report is retried
                    ' twice, after 5 ms and then 10 ms, before the call is abandoned.
                    Case 2
                        If USB_HID_HES7120_PV.WriteReport(bTmp) = 0 Then
                            System.Threading.Thread.Sleep(5)
                            If USB_HID_HES7120_PV.WriteReport(bTmp) = 0 Then
                                System.Threading.Thread.Sleep(10)
                                If USB_HID_HES7120_PV.WriteReport(bTmp) = 0 Then
                                    GoTo err1
                                End If
                            End If
                        End If
                    ' Both buffers are cleared first, so that leftover bytes from an earlier
                    ' exchange cannot fill up the count this exchange waits for.
                    Case 1
                        COM.WriteTimeout = 1000
                        COM.ReadTimeout = 2000
                        COM.DiscardOutBuffer()
                        COM.DiscardInBuffer()
                        COM.Write(bTmp, 0, bTmp.Length)
                End Select

                ' The request is kept because the TCP branch below hands the whole frame to
                ' TCPClient; bTmp is then reused as the receive buffer of RevLen bytes.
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
                        ' Each pass tries ReadReport up to three times, with 20 ms and 30 ms
                        ' pauses between tries. DoEvents keeps the UI alive until a report arrives
                        ' or the timeout flag is set.
                        Do Until Tmr_Rxd_Flag
                            If USB_HID_HES7120_PV.ReadReport(bTmp) Then
                                Exit Do
                            End If
                            System.Threading.Thread.Sleep(20)
                            If USB_HID_HES7120_PV.ReadReport(bTmp) Then
                                Exit Do
                            End If
                            System.Threading.Thread.Sleep(30)
                            If USB_HID_HES7120_PV.ReadReport(bTmp) Then
                                Exit Do
                            End If
                            Windows.Forms.Application.DoEvents()
                        Loop
                        Tmr_Rxd.Enabled = False
                    Case 1
                        Do Until Tmr_Rxd_Flag
                            ' The wait ends only when exactly RevLen bytes are buffered. Any other
                            ' count lasts until the timeout, and those bytes are then discarded
                            ' unread.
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
                    ' For TCP the request is sent here rather than above, through TCPClient with
                    ' the address, count and function, and the wait is 5 s. A timeout uses one
                    ' attempt and restarts the piece. ReadData holds only the data bytes, so the
                    ' unpacking below starts at index 0 and does no CRC check.
                    Case 3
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

                ' Functions 9 and 10 leave the attempt loop after sending and waiting, without
                ' checking the reply's contents.
                If FunNum = 9 Or FunNum = 10 Then Exit Do

                ' InData grows to hold this piece's registers after those already read, and
                ' Preserve keeps the earlier ones. For example, a second piece of 93 registers
                ' (W_Addr 93, DataLen 186) sets the upper bound to 185.
                ReDim Preserve InData(DataLen / 2 - 1 + W_Addr)
                If ComStyle <> 3 Then
                    '校验
                    CRCH = &HFF
                    CRCL = &HFF
                    ' The CRC runs over every byte except the last two. The reply stores it low
                    ' byte first, matching the order of CRCL and CRCH.
                    For Ir = 0 To RevLen - 3
                        Calc_CRC(bTmp(Ir))
                        Windows.Forms.Application.DoEvents()
                    Next
                    If bTmp(RevLen - 2) = CRCL And bTmp(RevLen - 1) = CRCH Then
                        ' Coil data from function 1 is copied as raw bytes into RealTimeByteData.
                        ' Register data is combined high byte first, so bytes 0x12 then 0x34 give
                        ' 0x1234.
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

            ' For example, with the bounds 30 and 100 and 3 pieces, the bar shows about 53 after
            ' the first piece, 77 after the second and 100 after the third.
            If startProgressBar <> -1 Then
                ProgressBar.Value = startProgressBar + Math.Floor(CDbl(((W_Addr \ Sendlen) + 1) * (endProgressBar - startProgressBar))) / PackCount
            End If
            ' The outer loop goes on only while the remaining length exceeds Sendlen for function
            ' 3 or 10. For example, 200 registers at Sendlen 93 go as 93, 93 and 14 at offsets 0,
            ' 93 and 186.
            If Not (DataLeng > Sendlen And (FunNum = 3 Or FunNum = 10)) Then Exit Do
            W_Addr += Sendlen
            DataLeng -= Sendlen
            RevLen = 0
        Loop

        ' Writes report success once every piece has been sent.
        If FunNum = 9 Or FunNum = 10 Then
            ReadWriteData = True
        End If
' Reached on success as well as on error, so ComData_Err always reflects this call's result and
' Com_Hold is cleared.
err1:
        If Not ReadWriteData Then
            ComData_Err = True
        Else
            ComData_Err = False
        End If
        Com_Hold = False

    End Function

    ''' <summary>
    ''' Sends picture data over USB only, in 52-byte pieces, each with a new YzCode. Function 9
    ''' frames carry DataLeng as a control value in the count field; function 10 frames carry bytes
    ''' parsed from the hex string ByteNum, two characters per byte. The reply must be as long as
    ''' the request and pass the CRC check, or the piece is retried, up to three attempts.
    ''' </summary>
    Public Function ReadWritePic(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInt64, ByVal DataLeng As Integer, Optional ByVal ByteNum As String = "0") As Boolean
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
            ' While a picture is being written, the bar only shows activity: it climbs by 4 and
            ' drops back to 2 once it would pass 97.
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
                    ' The control frame holds a 16-bit address and the count field, which
                    ' WritePicture sets to 0, 1 or 2.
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
                    ' The data frame holds the piece's offset W_Addr (StartAddr is not used here),
                    ' a one-byte count and the data bytes. Each byte is read from two hex
                    ' characters at twice its offset; "&h" joined to the pair is converted to a
                    ' Byte by VB's string conversion, so "1B" gives 27.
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
                    ' The CRC covers bytes 0 to 4 + ValidData, everything before the two CRC
                    ' bytes.
                    For Ir = 0 To 6 + ValidData - 2
                        Calc_CRC(bTmp(Ir))
                    Next
                    bTmp(5 + ValidData) = CRCL
                    bTmp(6 + ValidData) = CRCH
                End If

                '发送
                If USB_Com Then
                    If USB_HID_HES7120_PV.WriteReport(bTmp) = 0 Then
                        GoTo err1
                    End If
                End If

                '重新分配内存空间
                If FunNum = 9 Then
                    ReDim bTmp(7)
                ElseIf FunNum = 10 Then
                    ReDim bTmp(6 + ValidData)
                End If

                Tmr_Rxd_Flag = False
                Tmr_Rxd.Interval = 1000
                Tmr_Rxd.Enabled = True
                ' Polls once per pass with a 1 s timeout. Unlike ReadWriteData, the arming time is
                ' not recorded here.
                Do Until Tmr_Rxd_Flag
                    If USB_HID_HES7120_PV.ReadReport(bTmp) Then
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

            ' Stops once the remaining length fits in one piece; otherwise the offset moves on by
            ' 52.
            If DataLeng <= Sendlen Then Exit Do
            W_Addr += Sendlen
            DataLeng -= Sendlen
        Loop

' Sets ComData_Err from the result and releases Com_Hold on both the success and error paths.
err1:
        If Not ReadWritePic Then
            ComData_Err = True
        Else
            ComData_Err = False
        End If
        Com_Hold = False

    End Function

    ''' <summary>
    ''' The Elapsed event of a System.Timers.Timer runs on a thread-pool thread, hence the
    ''' Interlocked read. A signal time at or before the last arming is treated as left over from an
    ''' earlier wait and ignored. Otherwise the flag is set and the timer stopped.
    ''' </summary>
    Public Sub Tmr_Rxd_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tmr_Rxd.Elapsed
        If CType(e, System.Timers.ElapsedEventArgs).SignalTime.ToUniversalTime.Ticks <= System.Threading.Interlocked.Read(Tmr_Rxd_ArmTicks) Then Return
        Tmr_Rxd_Flag = True
        Tmr_Rxd.Enabled = False
    End Sub

    ''' <summary>
    ''' Reads the count and the oldest-record index from registers 10000 and 10001, then all records
    ''' from 10002 in one chunked read of 6 registers each. It decodes them into EventRecord,
    ''' reorders them newest first, and returns False on any failure. ReadOverEvent is raised in
    ''' every case, including early returns.
    ''' </summary>
    Public Function ReadEventlog() As Boolean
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

            ' With no records the array is emptied and True is returned; Finally still raises
            ' ReadOverEvent.
            If TotalNum = 0 Then
                ReDim EventRecord(-1)
                Return True
            Else
                ReDim EventRecord(TotalNum - 1)
            End If

            ' For example, 100 records need 600 registers, which the serial link's 120-register
            ' pieces split into 5 exchanges.
            If Not ReadWriteData(ModAddr, 3, 10002, 6 * TotalNum) Then Return False
            '读取所有记录
            ProgressBar.Value = 85
            ArrPoint = 0
            For EventPoint = 0 To TotalNum * 6 - 1 Step 6
                ' The first register of a record holds an action in its high byte and a code in
                ' its low byte. Action 0 uses the start/stop texts, 2 to 7 the action name with
                ' the alarm texts, and anything else shows a blank entry.
                Action = InData(EventPoint) >> 8
                Select Case Action
                    Case 0
                        EventRecord(ArrPoint).EventType = Info(ParaSet_HES7120_PV.info_Text.开停机事件)
                        EventItem = SharedFun.GetLanString(InData(EventPoint) Mod &H100, ParaSet_HES7120_PV.StartEvent_C, ParaSet_HES7120_PV.StartEvent_TW, ParaSet_HES7120_PV.StartEvent_E)
                    Case 1
                        EventRecord(ArrPoint).EventType = " "
                        EventItem = " "
                    Case 2 To 7
                        EventRecord(ArrPoint).EventType = SharedFun.GetLanString(Action, ParaSet_HES7120_PV.ActionStr_C, ParaSet_HES7120_PV.ActionStr_TW, ParaSet_HES7120_PV.ActionStr_E)
                        EventItem = SharedFun.GetLanString(InData(EventPoint) Mod &H100, ParaSet_HES7120_PV.AlarmStr_C, ParaSet_HES7120_PV.AlarmStr_TW, ParaSet_HES7120_PV.AlarmStr_E)
                        ' Alarm code 0x10 also carries SPN and FMI. FMI is the low byte of the
                        ' sixth register. SPN is built from the high byte of the sixth register
                        ' (bits 16-23), the low byte of the fifth (bits 8-15) and the high byte of
                        ' the fifth (bits 0-7). For example, 0x3412 and 0x0105 give FMI 5 and SPN
                        ' 0x011234 = 70196.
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
                ' An empty item text ends decoding, and any later slots keep their defaults. A
                ' blank " " has length 1, so it does not stop the loop.
                If Len(EventItem) = 0 Then  '判断记录是否为空
                    Exit For
                End If
                EventRecord(ArrPoint).EventItem = EventItem
                EventRecord(ArrPoint).EventDate = "20" + Right(Format(InData(EventPoint + 1) >> 8, "00"), 2) + "-" + Right(Format(InData(EventPoint + 1) Mod &H100, "00"), 2) + "-" + Right(Format(InData(EventPoint + 2) >> 8, "00"), 2)
                ' Hour comes from the low byte of the third register, minute and second from the
                ' fourth. For example, 0x09 and 0x1E05 give "09:30:05".
                EventRecord(ArrPoint).EventTime = Format(InData(EventPoint + 2) Mod &H100, "00") + ":" + Format(InData(EventPoint + 3) >> 8, "00") + ":" + Format(InData(EventPoint + 3) Mod &H100, "00")
                ArrPoint += 1
            Next
            '根据有无溢出，改变记录的存储方式
            ProgressBar.Value = 95
            ' Without a wrap the records are stored oldest first, so one reverse puts the newest
            ' first. After a wrap the two segments are reversed separately; with OldEvent 3 and
            ' 999 records the result runs 2, 1, 0, 998 … 3.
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
    ''' Zeroes the record count and the oldest-record index (registers 10000 and 10001) with
    ''' function 6, then tells the log pages to clear. The first failure returns False and raises
    ''' nothing.
    ''' </summary>
    Public Function ClearEvent() As Boolean
        '清除事件记录

        If Not ReadWriteData(0, 6, 10000, 0) Then Return False
        If Not ReadWriteData(0, 6, 10001, 0) Then Return False
        RaiseEvent Clear_Event()
        Return True

    End Function

    ''' <summary>
    ''' Reads the module's password register. If it equals the cached InputPassword, no prompt is
    ''' shown. Otherwise the InPW dialog decides; an OK result caches the module's value, so later
    ''' calls in the session skip the prompt.
    ''' </summary>
    Public Function ReadModulePassword() As ReadPWResult
        If Not ReadWriteData(ModAddr, 3, Mod_Enum_HES7120_PV.Addr_Config_Module + 3, 1) Then Return ReadPWResult.通讯失败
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

    ''' <summary>
    ''' Sends control values 0 and 1, then the picture, then control value 2, stopping at the first
    ''' failure. PicData is flattened row by row into two hex digits per byte, so 5 becomes "05",
    ''' and the byte count passed is half the string length.
    ''' </summary>
    Public Function WritePicture() As Boolean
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

    ''' <summary>
    ''' The same as ClearEvent for the second log's header registers, 30000 and 30001, raising
    ''' Clear_MoreEvent.
    ''' </summary>
    Public Function ClearMoreEvent() As Boolean

        If Not ReadWriteData(0, 6, 30000, 0) Then Return False
        If Not ReadWriteData(0, 6, 30001, 0) Then Return False
        RaiseEvent Clear_MoreEvent()
        Return True

    End Function

    ''' <summary>
    ''' Each record of this log is a block of 1806 registers starting at 30002. Only the first 6
    ''' registers of each block are read, with the event code in the third and the date and time in
    ''' the next three. Each block's start address is kept in MoreEventRecord_SmallAddr for
    ''' ReadMoreEventlog_Small. For example, record 2 starts at 30002 + 3612 = 33614.
    ''' </summary>
    Public Function ReadMoreEventlog_Big() As Boolean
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
                If Not ReadWriteData(ModAddr, 3, 30002 + CodeSize * EventPoint, 6) Then Return False
                ' One read per record, with the bar cycling through 74, 78, 82, 86, 70 and on as
                ' an activity indicator.
                ProgressBar.Value = 70 + (4 * (EventPoint + 1)) Mod 20
                Action = InData(2) >> 8
                Select Case Action
                    Case 0
                        EventRecord(EventPoint).EventType = Info(ParaSet_HES7120_PV.info_Text.开停机事件)
                        EventItem = SharedFun.GetLanString(InData(2) Mod &H100, ParaSet_HES7120_PV.StartEvent_C, ParaSet_HES7120_PV.StartEvent_TW, ParaSet_HES7120_PV.StartEvent_E)
                    Case 1
                        EventRecord(EventPoint).EventType = " "
                        EventItem = " "
                    Case 2 To 7
                        EventRecord(EventPoint).EventType = SharedFun.GetLanString(Action, ParaSet_HES7120_PV.ActionStr_C, ParaSet_HES7120_PV.ActionStr_TW, ParaSet_HES7120_PV.ActionStr_E)
                        EventItem = SharedFun.GetLanString(InData(2) Mod &H100, ParaSet_HES7120_PV.AlarmStr_C, ParaSet_HES7120_PV.AlarmStr_TW, ParaSet_HES7120_PV.AlarmStr_E)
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
            ' Fewer than 5 records means the store has not wrapped, so one reverse puts the newest
            ' first; otherwise ReadNum splits the two segments as in ReadEventlog.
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

    ''' <summary>
    ''' Reads the detail block at startAddr: a count and an index, then 60 records of 30 registers
    ''' (1800 registers) from startAddr + 6, with the bar moving from 30 to 100. MoreEventRecord
    ''' always gets 60 slots, and the count is capped at 60. Unlike the other readers, it raises no
    ''' event.
    ''' </summary>
    Public Function ReadMoreEventlog_Small(ByVal startAddr As UInteger) As Boolean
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

            If Not ReadWriteData(ModAddr, 3, startAddr + 6, RecordLen * 60, , 30, 100) Then Return False
            If TotalNum > 60 Then TotalNum = 60
            ReDim MoreEventRecord(59)

            For EventPoint = 0 To 59
                ' Slots without a record show "-", as in the sibling models' event logs. Each record
                ' has 30 registers in the order of enum_MoreEventRecord_Small.
                Dim V(29) As String
                ' For example, 10 records with ReadNum 0 fill slots 40 to 49, and every other slot
                ' shows "-". With a count of 60 and a nonzero ReadNum, 50 - 60 is negative, so
                ' every slot is filled.
                If EventPoint < 50 - TotalNum Or (EventPoint >= 50 And ReadNum = 0) Then
                    For k As Integer = 0 To 29
                        V(k) = "-"
                    Next
                Else
                    Dim startIndex As Integer = EventPoint * 30
                    For k As Integer = 0 To 29
                        Select Case k
                            ' Frequencies are divided by 100 (5000 gives "50.00"). Currents and
                            ' the supply voltage are divided by 10, sensors go through
                            ' GetMonitorValue, and powers are read as signed 16-bit values through
                            ' Cint16 and divided by 10. The range cases depend on the enum's
                            ' member order.
                            Case enum_MoreEventRecord_Small.母排频率, enum_MoreEventRecord_Small.PV_频率
                                V(k) = Format(InData(startIndex + k) / 100, "0.00")
                            Case enum_MoreEventRecord_Small.PV_A相电流 To enum_MoreEventRecord_Small.PV_C相电流, enum_MoreEventRecord_Small.电源电压, enum_MoreEventRecord_Small.母排A相电流 To enum_MoreEventRecord_Small.母排C相电流
                                V(k) = Format(InData(startIndex + k) / 10, "0.0")
                            Case enum_MoreEventRecord_Small.传感器1 To enum_MoreEventRecord_Small.传感器5
                                V(k) = SharedFun.GetMonitorValue(InData(startIndex + k))
                            Case enum_MoreEventRecord_Small.PV_有功功率 To enum_MoreEventRecord_Small.母排无功功率
                                V(k) = Format(SharedFun.Cint16(InData(startIndex + k)) / 10, "0.0")
                            Case Else
                                V(k) = InData(startIndex + k)
                        End Select
                    Next
                End If
                ' V is indexed in enum order, so each index here must match
                ' enum_MoreEventRecord_Small.
                With MoreEventRecord(EventPoint)
                    .母排UA = V(0) : .母排UB = V(1) : .母排UC = V(2) : .母排UAB = V(3) : .母排UBC = V(4) : .母排UCA = V(5) : .母排频率 = V(6)
                    .PV_UA = V(7) : .PV_UB = V(8) : .PV_UC = V(9) : .PV_UAB = V(10) : .PV_UBC = V(11) : .PV_UCA = V(12) : .PV_频率 = V(13)
                    .PV_A相电流 = V(14) : .PV_B相电流 = V(15) : .PV_C相电流 = V(16)
                    .传感器1 = V(17) : .传感器2 = V(18) : .传感器3 = V(19) : .传感器4 = V(20) : .传感器5 = V(21) : .电源电压 = V(22)
                    .PV_有功功率 = V(23) : .PV_无功功率 = V(24) : .母排有功功率 = V(25) : .母排无功功率 = V(26)
                    .母排A相电流 = V(27) : .母排B相电流 = V(28) : .母排C相电流 = V(29)
                End With
            Next


            ProgressBar.Value = 100
            Return True
        Catch ex As Exception
            Return False
        Finally

        End Try

    End Function

    ''' <summary>
    ''' On failure it resets WorkNum, clears the read command, hides the bar and shows the
    ''' read-failed message. The caller only needs to stop on False.
    ''' </summary>
    Public Function ReadConfig(ByRef _BigConfig As BigConfig, ByVal _barValue As Integer) As Boolean
        ProgressBar.Value = _barValue
        If Not _BigConfig.ReadConfig Then
            WorkNum = 0
            ComCmd.RConfig = False
            ProgressBar.Visible = False
            MsgBox(Info(ParaSet_HES7120_PV.info_Text.读取数据失败), MsgBoxStyle.Information + MsgBoxStyle.OkOnly, Info(ParaSet_HES7120_PV.info_Text.提示))
            Return False
        Else
            Return True
        End If

    End Function

    ''' <summary>
    ''' Fails in the same way as ReadConfig, but clears the write command and shows the write-failed
    ''' message.
    ''' </summary>
    Public Function ReadModConfig(ByRef _BigConfig As BigConfig, ByVal _barValue As Integer) As Boolean
        ProgressBar.Value = _barValue
        If Not _BigConfig.ReadModValue Then
            WorkNum = 0
            ComCmd.WConfig = False
            ProgressBar.Visible = False
            MsgBox(Info(ParaSet_HES7120_PV.info_Text.写入数据失败), MsgBoxStyle.Information + MsgBoxStyle.OkOnly, Info(ParaSet_HES7120_PV.info_Text.提示))
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Hands the bar's current and target values to BigConfig.WriteConfig; on failure it cleans up
    ''' as ReadModConfig does.
    ''' </summary>
    Public Function WriteConfig(ByRef _BigConfig As BigConfig, ByVal _CurrBarValue As Integer, ByVal _barValue As Integer) As Boolean
        If Not _BigConfig.WriteConfig(_CurrBarValue, _barValue) Then
            WorkNum = 0
            ComCmd.WConfig = False
            ProgressBar.Visible = False
            MsgBox(Info(ParaSet_HES7120_PV.info_Text.写入数据失败), MsgBoxStyle.Information + MsgBoxStyle.OkOnly, Info(ParaSet_HES7120_PV.info_Text.提示))
            Return False
        Else
            Return True
        End If

    End Function

    ''' <summary>
    ''' Bit N of VShort chooses the closed-switch or open-switch image.
    ''' </summary>
    Public Sub SetInputPic(ByVal VShort As UShort, ByVal N As Byte, ByVal Pbox As PictureBox)
        If SharedFun.BitUshortN(VShort, N) Then
            Pbox.Image = My.Resources.开关_合
        Else
            Pbox.Image = My.Resources.开关_断
        End If
    End Sub

    ''' <summary>
    ''' Bit N of VShort chooses the lit LED image; otherwise Green_Ulight is shown.
    ''' </summary>
    Public Sub SetOutputPic(ByVal VShort As UShort, ByVal N As Byte, ByVal Pbox As PictureBox)
        If SharedFun.BitUshortN(VShort, N) Then
            Pbox.Image = My.Resources.LED亮
        Else
            Pbox.Image = My.Resources.Green_Ulight
        End If
    End Sub

    ''' <summary>
    ''' 32-bit signed to unsigned, the inverse of SharedFun.Cint32: -1 gives 4294967295.
    ''' </summary>
    Public Function CUint32(ByVal Data As Int32) As UInt32
        If Data < 0 Then
            Return 4294967296 + Data
        Else
            Return Data
        End If
    End Function

    ''' <summary>
    ''' Reads one character per register as a UTF-16 code, Count registers from StartIndex, then
    ''' trims the surrounding spaces.
    ''' </summary>
    Public Function UnicodeToChar(ByVal ConfigList As List(Of Config), ByVal Count As Integer, ByVal StartIndex As Integer) As String
        Dim Str As String = ""
        For j As Integer = 0 To Count - 1
            Str = Str + ChrW(ConfigList(StartIndex + j).IndataValue)
        Next
        Return Trim(Str)
    End Function
    ''' <summary>
    ''' Count is in bytes, two per register, low byte first: 0x4241 gives "AB". Bytes of 0 or of 127
    ''' and above are dropped, so padding vanishes.
    ''' </summary>
    Public Function AsciiToChar(ByVal ConfigList As List(Of Config), ByVal Count As Integer, ByVal StartIndex As Integer) As String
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
    ''' Trims the text and cuts it to Count characters, writing one code per register. The unused
    ''' registers become 0: "AB" with Count 4 writes 0x41, 0x42, 0, 0.
    ''' </summary>
    Public Sub CharToUnicode(ByVal ConfigList As List(Of Config), ByVal Count As Integer, ByVal StartIndex As Integer, ByVal Str As String)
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
    ''' Packs the text two bytes per register, low byte first. Characters outside 0 to 127 become
    ''' spaces, and the unused bytes take InitValue. For example, "ABC" with Count 4 and InitValue
    ''' 0x20 gives 0x4241 and 0x2043.
    ''' </summary>
    Public Sub CharToAscii(ByVal ConfigList As List(Of Config), ByVal Count As Integer, ByVal StartIndex As Integer, ByVal Str As String, Optional ByVal InitValue As UInt16 = 0)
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
