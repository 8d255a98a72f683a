' Talks to a device over a serial port, USB HID reports or a TCP client, chosen by ComStyle and
' USB_Com. On top of that link it builds event lists, localized text and font data. ReadWriteData
' sends 8-byte register frames closed by a CRC from Calc_CRC, splits long reads into chunks and
' tries each chunk up to five times, then unpacks replies into InData or RealTimeByteData for the
' event-log readers to decode. ReadWritePic and ReadWriteZiKu push byte blocks, given as hex text,
' over USB HID. Every exchange waits on the shared Tmr_Rxd, whose handler sets Tmr_Rxd_Flag, and
' pumps Application.DoEvents while waiting; Com_Hold is set True while an exchange runs and
' ComData_Err records its outcome.
Imports System.IO.Ports
Imports System.Text
Imports NorleNix
Imports NorleNix.Common
Module Common_7100N
    ''' <summary>
    ''' Raised from the Finally block of ReadEventlog, so listeners hear of success, failure and
    ''' exceptions alike.
    ''' </summary>
    Public Event ReadOverEvent()
    ''' <summary>
    ''' Raised by ClearEvent only after both of its writes succeed.
    ''' </summary>
    Public Event Clear_Event()
    ''' <summary>
    ''' Raised from the Finally block of ReadMoreEventlog_Big, whatever the outcome.
    ''' </summary>
    Public Event ReadMoreOverEvent_Big()
    Public Event Clear_MoreEvent()

    ''' <summary>
    ''' Returns True only when the last chunk's reply arrived and was accepted. For function 3 reads
    ''' longer than maxleng registers, each pass requests at most maxleng registers at
    ''' StartAddr+AddrStep, and the reply lands at InData(AddrStep) onward. A 250-register serial
    ''' read therefore goes out as 100 at +0, 100 at +100 and 50 at +200, filling InData(0..249).
    ''' ByteNum lets the caller fix the reply length; it is reset to 0 after each chunk so the next
    ''' length is recomputed.
    ''' </summary>
    Public Function ReadWriteData(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInt16, ByVal DataLeng As UInt16, Optional ByVal ByteNum As UInt16 = 0, Optional ByVal BarValue As Integer = -1) As Boolean
        ' addr--  yz ID
        ' FunNum  命令
        ' StartAddr  地址 PLC/参数起始寄存器地址
        ' DataLeng  数据个数 PLC/参数
        ' ByteNum  发送数据帧需要接收数据个数-赋值等同于DataLeng  0 错误
        ' BarValue---进度条值

        Dim SendData(7) As Byte
        Dim TxdVal, J As UInt16, Bytei As UInt16
        Dim reData As Boolean
        Dim DataStep As Byte
        Dim AddrStep As UInt16
        AddrStep = 0
        TxdVal = 0
        Dim maxleng As UInt16
        Com_Hold = True
        reData = False
        ' Attempts left for the current chunk; it is reset to 5 at the start of each chunk.
        Dim j0 As Short = 5

        DataStep = 3

        Do
            ' In USB mode the address byte carries YzCode, a counter stepping 1..255 per request
            ' (255 wraps to 1), in place of the Addr argument. The chunk size is 93 registers over
            ' USB and 100 otherwise.
            If USB_Com Then
                maxleng = 93

                If YzCode = 255 Then YzCode = 0
                YzCode += 1
                Addr = YzCode
            Else
                maxleng = 100
            End If
            ' Only function 3 is capped per chunk; every other function sends DataLeng as given.
            If DataLeng > maxleng And FunNum = 3 Then
                TxdVal = maxleng
            Else
                TxdVal = DataLeng
            End If
            ' The bar moves only when a BarValue is passed: it gains 5 per chunk while below 95,
            ' so it stops at 99 at most.
            If Not BarValue = -1 And ProgressBar.Value < 95 Then
                ProgressBar.Value += 5
            End If

            j0 = 5
            Do
                reData = False
                ' Com_Err or a dropped TCP connection ends the attempts with reData False.
                If Com_Err Then
                    Exit Do
                End If
                If ComStyle = 3 Then
                    If TCPClient IsNot Nothing Then
                        If Not TCPClient.Connected Then
                            Exit Do
                        End If
                    End If
                End If
                ' Expected reply length: address, function and byte count, then the data, then two
                ' CRC bytes. With 8 coils or fewer that gives 1 data byte and 6 in total; 20 coils
                ' need 3 data bytes, giving 8.
                If ByteNum = 0 Then '0--根据命令计算要读取的字节数
                    If FunNum = 1 Then
                        '上位机读  线圈状态寄存器-返回读取的数据:Data前的字节数
                        If TxdVal <= 8 Then
                            ByteNum = 6
                        Else
                            If TxdVal > 8 And TxdVal <= 16 Then
                                ByteNum = 7
                            Else
                                ByteNum = ((TxdVal \ 8) + IIf(TxdVal Mod 8 <> 0, 1, 0)) + 5
                            End If
                        End If
                        ' bytei is the number of data bytes and DataStep is the offset of the
                        ' first one in the reply.
                        bytei = ByteNum - 5
                        DataStep = 3
                    ElseIf FunNum = 3 Or FunNum = 4 Then

                        ''上位机对保持寄存器 ---返回读取的数据:Data前的字节数
                        ByteNum = TxdVal * 2 + 5
                        bytei = ByteNum - 5
                        DataStep = 3
                    ElseIf FunNum = 5 Then
                        ' The reply echoes the 8-byte request; the value sits at offsets 4 and 5,
                        ' so bytei is 2 and one register is stored.
                        ByteNum = 8
                        bytei = ByteNum - 6
                        DataStep = 4
                    ElseIf FunNum = 6 Then
                        ByteNum = 8
                        bytei = ByteNum - 6
                        DataStep = 4
                    End If
                Else  '写
                    ' With a caller-given length, function 12 data starts after two header bytes
                    ' (no byte count); other functions start after three.
                    If FunNum = 12 Then
                        bytei = ByteNum - 4
                        DataStep = 2
                    Else
                        bytei = ByteNum - 5
                        DataStep = 3
                    End If
                End If

                ' Frame: address, function, start register high then low, count high then low, CRC
                ' low then high.
                If ComStyle <> 3 Then
                    ReDim SendData(7)
                    SendData(0) = Addr
                    SendData(1) = FunNum
                    SendData(2) = ((StartAddr + AddrStep) >> 8) '虽然01010命令只寻址自己的
                    SendData(3) = ((StartAddr + AddrStep) And &HFF) '
                    SendData(4) = TxdVal >> 8 '低地址先上传
                    SendData(5) = (TxdVal And &HFF)
                    ' The CRC registers are seeded with FF before each frame, because Calc_CRC
                    ' accumulates into CRCH and CRCL.
                    CRCH = &HFF
                    CRCL = &HFF
                    Calc_CRC(SendData(0))
                    Calc_CRC(SendData(1))
                    Calc_CRC(SendData(2))
                    Calc_CRC(SendData(3))
                    Calc_CRC(SendData(4))
                    Calc_CRC(SendData(5))
                    SendData(6) = CByte(CRCL)
                    SendData(7) = CByte(CRCH)
                End If

                Select Case ComStyle
                    Case 2

                        ' A failed HID write is retried once after 5 ms; a second failure leaves
                        ' the attempt loop with reData False.
                        If (USB_HID_7100N.WriteReport(SendData) = 0) Then
                            System.Threading.Thread.Sleep(5)
                            If USB_HID_7100N.WriteReport(SendData) = 0 Then
                                Exit Do
                            End If
                        End If
                    Case 1
                        ' Both buffers are emptied before writing, so BytesToRead below counts
                        ' only this reply.
                        COM.WriteTimeout = 1000
                        COM.ReadTimeout = 2000
                        COM.DiscardOutBuffer()
                        COM.DiscardInBuffer()
                        COM.Write(SendData, 0, 8)

                End Select
                ' If the function code gave no reply length, the call returns reData (still False)
                ' here without waiting for a reply.
                If ByteNum = 0 Then Return reData '写命令
                ' The reply buffer is sized to exactly the expected length.
                ReDim SendData(ByteNum - 1)

                ' Arms the wait. The UTC stamp lets Tmr_Rxd_Tick drop Elapsed signals left over
                ' from an earlier wait.
                Tmr_Rxd_Flag = False
                System.Threading.Interlocked.Exchange(Tmr_Rxd_ArmTicks, DateTime.UtcNow.Ticks)
                Tmr_Rxd.Interval = 2000
                Tmr_Rxd.Enabled = True
                Select Case ComStyle
                    Case 2
                        ' The wait ends on the first HID report read or when the timer fires;
                        ' DoEvents keeps the UI responsive meanwhile.
                        Do While Not Tmr_Rxd_Flag
                            If USB_HID_7100N.ReadReport(SendData) = True Then Exit Do
                            System.Windows.Forms.Application.DoEvents()
                        Loop
                        Tmr_Rxd.Enabled = False

                    Case 1
                        Do While Not Tmr_Rxd_Flag
                            ' A serial reply is accepted only when the pending byte count equals
                            ' ByteNum exactly. Otherwise nothing is read, the input is discarded,
                            ' and the CRC test below runs on the zeroed buffer.
                            If COM.BytesToRead = ByteNum Then Exit Do
                            System.Windows.Forms.Application.DoEvents()
                        Loop
                        Tmr_Rxd.Enabled = False
                        If COM.BytesToRead = ByteNum Then
                            COM.Read(SendData, 0, ByteNum)

                        End If
                        COM.DiscardInBuffer()

                    Case 3
                        ' Over TCP the request goes through TCPClient.WriteAsyncData rather than
                        ' the SendData frame, with a 5000 ms window. A reply that fails
                        ' DataSuccess is treated like a timeout.
                        If TCPClient Is Nothing Then Exit Do
                        Threading.Thread.Sleep(100)
                        TCPClient.WriteAsyncData(StartAddr + AddrStep, TxdVal, FunNum)
                        Tmr_Rxd.Interval = 5000      '上位机发送命令5000ms没有反应，就认为超时
                        Do While Not Tmr_Rxd_Flag
                            If Not TCPClient Is Nothing Then
                                If TCPClient.ReadSuccess Then
                                    If TCPClient.DataSuccess = True Then
                                        SendData = TCPClient.ReadData
                                        Exit Do
                                    Else
                                        Tmr_Rxd_Flag = True    '校验错误
                                        Exit Do
                                    End If
                                End If
                            End If
                            System.Windows.Forms.Application.DoEvents()
                        Loop
                        ' A timeout or failed check uses up one attempt and restarts at the top of
                        ' the attempt loop, skipping the parsing below.
                        If Tmr_Rxd_Flag Then
                            j0 -= 1
                            If j0 <= 0 Then Exit Do
                            Continue Do
                        Else
                            Tmr_Rxd.Enabled = False
                        End If

                End Select

                ' The CRC is recomputed over all reply bytes except the last two and compared with
                ' them, low byte first.
                If ComStyle <> 3 Then
                    CRCH = &HFF
                    CRCL = &HFF
                    For j = 0 To ByteNum - 3
                        Calc_CRC(SendData(j))
                        System.Windows.Forms.Application.DoEvents()
                    Next
                End If

                ' Grows InData while keeping earlier chunks. For a register read bytei is
                ' 2*TxdVal, so the new size is TxdVal+AddrStep elements.
                ReDim Preserve InData(bytei / 2 - 1 + AddrStep)
                If ComStyle <> 3 Then
                    If (SendData(ByteNum - 2) = CRCL) And (SendData(ByteNum - 1) = CRCH) Then
                        ' Function 1 keeps the raw coil bytes in RealTimeByteData instead of
                        ' InData.
                        If FunNum = 1 Then
                            For J = 0 To bytei - 1
                                RealTimeByteData(J) = SendData(J + DataStep)
                            Next
                        Else
                            ' Registers arrive high byte first: the bytes 12h and 34h become
                            ' 1234h.
                            For J = 0 To bytei - 1 Step 2
                                InData(J / 2 + AddrStep) = SendData(J + DataStep)
                                InData(J / 2 + AddrStep) = (CUShort(InData(J / 2 + AddrStep)) << 8) + SendData(J + DataStep + 1)
                            Next
                        End If
                        reData = True
                    End If
                Else
                    ' A TCP payload is taken as register pairs from its first byte, with no CRC
                    ' test here.
                    For J = 0 To bytei - 1 Step 2
                        InData(J \ 2 + AddrStep) = SendData(J)
                        InData(J \ 2 + AddrStep) = (CUShort(InData(J \ 2 + AddrStep)) << 8) + SendData(J + 1)
                    Next
                    reData = True
                End If
                If reData Then Exit Do
                j0 -= 1
                If j0 <= 0 Then Exit Do
            Loop
            ' Any failed chunk ends the whole call.
            If Not reData Then Exit Do

            ' Only reads still longer than one chunk go round again, and never for functions 1, 5
            ' or 6.
            If Not (DataLeng > maxleng And FunNum <> 1 And FunNum <> 5 And FunNum <> 6) Then Exit Do
            AddrStep += maxleng
            DataLeng -= maxleng
            ByteNum = 0
        Loop
        If Not reData Then
            ComData_Err = True
        Else
            ComData_Err = False
        End If
        Com_Hold = False
        Return reData
    End Function
    '*****************************
    Public Function ReadWritePic(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As ULong, ByVal DataLeng As Integer, Optional ByVal ByteNum As String = "0") As Boolean
        ' addr--  yz ID
        ' FunNum  命令
        ' StartAddr  地址 PLC/参数起始寄存器地址
        ' DataLeng  数据个数 PLC/参数
        ' ByteNum  发送数据帧需要接收数据个数-赋值等同于DataLeng  0 错误


        Dim SendData(0) As Byte
        Dim TxdVal, J As UInt16, Bytei As UInt16
        Dim reData As Boolean
        Dim DataStep As Byte = 3
        Dim AddrStep As UInt16 = 0
        Dim Dataleng_Temp As Integer = DataLeng
        ' A runtime error, a failed HID write, Com_Err or running out of attempts all jump to l1,
        ' which reports from reData.
        On Error GoTo l1
        Com_Hold = True
        reData = False

        AddrStep = 0
        TxdVal = 0
        ReadWritePic = False

        Do
            ' During a picture write the bar gains 4 per chunk and wraps back to 2 once it reaches
            ' 97.
            If ComCmd.WritePicture Then
                If ProgressBar.Value < 97 Then
                    ProgressBar.Value += 4
                Else
                    ProgressBar.Value = 2
                End If

            End If
            If YzCode = 255 Then YzCode = 0
            YzCode += 1
            Addr = YzCode

            If DataLeng > &H34 Then
                TxdVal = &H34
            Else
                TxdVal = DataLeng
            End If

            Do
                reData = False

                If Com_Err Then
                    GoTo l1
                End If
                If FunNum = 9 Then  ' 写

                    ReDim SendData(9)
                    SendData(0) = Addr
                    SendData(1) = FunNum
                    ' The 32-bit address is sent most significant byte first.
                    SendData(2) = (StartAddr + AddrStep) >> 24
                    SendData(3) = ((StartAddr + AddrStep) >> 16) And &HFF
                    SendData(4) = ((StartAddr + AddrStep) >> 8) And &HFF
                    SendData(5) = (StartAddr + AddrStep) And &HFF
                    SendData(6) = TxdVal >> 8 '低地址先上传
                    SendData(7) = (TxdVal And &HFF)
                    CRCH = &HFF
                    CRCL = &HFF
                    For J = 0 To 7
                        Calc_CRC(SendData(J))
                    Next
                    SendData(8) = CRCL
                    SendData(9) = CRCH

                ElseIf FunNum = 10 Then  '10&HA写
                    ReDim SendData(8 + TxdVal)
                    SendData(0) = Addr
                    SendData(1) = FunNum
                    SendData(2) = (StartAddr + AddrStep) >> 24
                    SendData(3) = ((StartAddr + AddrStep) >> 16) And &HFF
                    SendData(4) = ((StartAddr + AddrStep) >> 8) And &HFF
                    SendData(5) = (StartAddr + AddrStep) And &HFF
                    SendData(6) = TxdVal
                    If TxdVal = 0 Then
                        SendData(7) = CByte("&h" & ByteNum.Substring(2 * AddrStep, 2))
                    ElseIf TxdVal >= 1 Then
                        ' Byte J of this chunk comes from hex characters 2*(J+AddrStep) and the
                        ' next one, so the chunk at AddrStep 52 starts at character 104.
                        For J = 0 To TxdVal - 1
                            SendData(7 + J) = CByte("&h" & ByteNum.Substring(2 * J + AddrStep * 2, 2))
                        Next
                    End If
                    CRCH = &HFF
                    CRCL = &HFF

                    ' The CRC covers every byte before the two CRC slots, that is indices 0 to
                    ' 6+TxdVal.
                    For J = 0 To 8 + TxdVal - 2
                        Calc_CRC(SendData(J))
                    Next
                    SendData(7 + TxdVal) = CRCL
                    SendData(8 + TxdVal) = CRCH
                End If
                If USB_Com Then
                    If (USB_HID_7100N.WriteReport(SendData) = 0) Then GoTo l1
                End If
                ' The reply is read into a buffer the same size as the request.
                If FunNum = 9 Then   ' 写
                    ReDim SendData(9)
                ElseIf FunNum = 10 Then
                    ReDim SendData(8 + TxdVal)
                End If
                Tmr_Rxd_Flag = False
                System.Threading.Interlocked.Exchange(Tmr_Rxd_ArmTicks, DateTime.UtcNow.Ticks)
                Tmr_Rxd.Interval = 1000
                Tmr_Rxd.Enabled = True

                Do While Not Tmr_Rxd_Flag
                    If (USB_HID_7100N.ReadReport(SendData)) = True Then Exit Do
                    If Tmr_Rxd_Flag Then Exit Do
                    System.Windows.Forms.Application.DoEvents()
                Loop
                Tmr_Rxd.Enabled = False
                CRCH = &HFF
                CRCL = &HFF
                ' The reply is accepted only when its last two bytes match the CRC of the rest.
                For J = 0 To SendData.Length - 3
                    Calc_CRC(SendData(J))
                    System.Windows.Forms.Application.DoEvents()
                Next
                If (SendData(SendData.Length - 2) = CRCL) And (SendData(SendData.Length - 1) = CRCH) Then
                    reData = True
                End If

                If reData Then Exit Do
                ' DataStep serves here as the attempt counter: three tries, then give up.
                DataStep -= 1
                If DataStep <= 0 Then GoTo l1
            Loop

            If DataLeng <= &H34 Then Exit Do
            AddrStep += &H34
            DataLeng = DataLeng - &H34
        Loop


' Reached either after the last chunk or by a jump; ChineseLangComErr follows ComData_Err.
l1:
        If Not reData Then
            ComData_Err = True
            ChineseLangComErr = True
        Else
            ComData_Err = False
            ChineseLangComErr = False
        End If
        Com_Hold = False
        Return reData
    End Function
    ''' <summary>
    ''' Shared by every wait in this module; each wait sets its own interval (2000, 5000, 1000 or
    ''' 300 ms) before enabling it.
    ''' </summary>
    Public WithEvents Tmr_Rxd As New Timers.Timer        '通讯超时
    ' UTC time, in ticks, at which a wait last armed Tmr_Rxd.
    Private Tmr_Rxd_ArmTicks As Long
    ''' <summary>
    ''' Ends the current wait by setting Tmr_Rxd_Flag and stopping the timer. An Elapsed signal
    ''' timed at or before the latest arm stamp belongs to an earlier wait and is dropped, so it
    ''' cannot cut a fresh wait short. Interlocked.Read pairs with the Interlocked.Exchange done
    ''' when arming, since this handler can run on another thread than the waits.
    ''' </summary>
    Public Sub Tmr_Rxd_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tmr_Rxd.Elapsed
        If CType(e, System.Timers.ElapsedEventArgs).SignalTime.ToUniversalTime.Ticks <= System.Threading.Interlocked.Read(Tmr_Rxd_ArmTicks) Then Return
        Tmr_Rxd_Flag = True
        Tmr_Rxd.Enabled = False
    End Sub


    ''' <summary>
    ''' Simplified and traditional Chinese get their own tables; every other Language value gets the
    ''' English text.
    ''' </summary>
    Public Function Info(ByVal inftxt As info_Text) As String
        If Language = _Language.Chinese Then
            Return info_Text_C(inftxt)
        ElseIf Language = _Language.T_Chinese Then
            Return info_Text_TW(inftxt)
        Else
            Return info_Text_E(inftxt)
        End If
    End Function
    ''' <summary>
    ''' Replaces the combo's items with whichever of the three arrays matches Language.
    ''' </summary>
    Public Sub AddComboItem(ByRef Combo As ComboBox, Str_C() As String, Str_TW() As String, Str_E() As String)
        Combo.Items.Clear()
        If Language = _Language.Chinese Then
            Combo.Items.AddRange(Str_C)
        ElseIf Language = _Language.T_Chinese Then
            Combo.Items.AddRange(Str_TW)
        Else
            Combo.Items.AddRange(Str_E)
        End If
    End Sub
    '秒转化成时间
    Public Function DisTime(ByVal Sec As UInt32, Optional ByVal multiple As Decimal = 1) As String

        ' sX is the scaled duration; for example Sec 3 with multiple 0.5 gives "1.5s", since only
        ' the larger units are truncated with Int.
        Dim sX As Decimal = multiple * Sec
        If sX < 60 Then
            Return sX & "s"
        End If
        ' 150 gives "2min 30s" and 120 gives "2min ".
        If sX < 3600 Then
            If (sX Mod 60) = 0 Then
                Return Int(sX) \ 60 & "min "
            Else
                Return Int(sX) \ 60 & "min " & (sX Mod 60) & "s"
            End If
        End If
        ' Zero parts are skipped within a day: 3605 gives "1h 5s" and 7260 gives "2h 1min ".
        If sX < 3600 * 24 Then
            If (Int(sX Mod 3600)) \ 60 = 0 Then
                If ((sX Mod 3600) Mod 60) = 0 Then
                    Return Int(sX) \ (3600) & "h "
                Else
                    Return (Int(sX) \ (3600)) & "h " & ((sX Mod 3600) Mod 60) & "s"
                End If
            Else
                If ((sX Mod 3600) Mod 60) = 0 Then
                    Return (Int(sX) \ (3600)) & "h " & (Int(sX Mod 3600)) \ 60 & "min "
                Else
                    Return (Int(sX) \ 3600) & "h " & (Int(sX Mod 3600)) \ 60 & "min " & ((sX Mod 3600) Mod 60) & "s"
                End If
            End If
        End If
        ' From one day up all four parts are printed: 90061 gives "1d 1h 1min 1s" and 86400 gives
        ' "1d 0h 0min 0s".
        Return (Int(sX) \ 86400) & "d " & (Int(sX Mod 86400)) \ 3600 & "h " & (Int(sX Mod 86400 Mod 3600)) \ 60 & "min " & (sX Mod 86400 Mod 3600 Mod 60) & "s"

    End Function

    ''' <summary>
    ''' Maps a value one way when selected and back when not: selected turns 0 into 2, 3 into 5 and
    ''' 6 into 4; unselected turns 1 or 2 into 0, 4 into 6 and 5 into 3. Every other value passes
    ''' through unchanged.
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
            Dim EventType As Byte
            Dim StrEventType As String

            Dim i As Short, j As Short
            ProgressBar.Value = 40
            ' Register 10000 holds the record count and 10001 the position used below to order the
            ' records.
            If Not ReadWriteData(ModAddr, &H3, 10000, 2) Then Return False
            ProgressBar.Value = 60
            Dim TotalNum As Short = InData(0)
            Dim Pos As Short = InData(1)
            If TotalNum = 0 Then
                ReDim EventRecord(-1)

                Return True
            End If
            ReDim EventRecord(TotalNum - 1)

            ' Each record takes four registers from 10002 on; ReadWriteData splits this into
            ' chunks on its own.
            If Not ReadWriteData(ModAddr, 3, 10002, (4 * TotalNum)) Then Return False
            ProgressBar.Value = 85
            j = 0

            ' Within a record, register 0's high byte picks the event class and its low byte
            ' indexes that class's text tables. Registers 1 to 3 hold six bytes for year, month,
            ' day, hour, minute and second, two per register, high byte first.
            For i = 0 To TotalNum * 4 - 1 Step 4
                EventType = InData(i) >> 8
                Select Case EventType
                    Case 0
                        EventRecord(j).EventType = Info(info_Text.开停机事件)
                        StrEventType = GetLanString(InData(i) Mod 256, StartEvent_C, StartEvent_TW, StartEvent_E)

                    Case 1
                        EventRecord(j).EventType = Info(info_Text.停机报警事件)
                        StrEventType = GetLanString(InData(i) Mod 256, EventShutDown_C, EventShutDown_TW, EventShutDown_E)

                    Case 2
                        EventRecord(j).EventType = Info(info_Text.跳闸停机报警)
                        StrEventType = GetLanString(InData(i) Mod 256, EventTripandShutDown_C, EventTripandShutDown_TW, EventTripandShutDown_E)

                    Case Else
                        EventRecord(j).EventType = " "
                        StrEventType = " "
                End Select
                ' An empty text from GetLanString stops decoding, leaving the remaining entries at
                ' their defaults.
                If Len(StrEventType) = 0 Then Exit For
                EventRecord(j).EventItem = StrEventType
                EventRecord(j).EventDate = "20" & Right(Format(InData(i + 1) >> 8, "00"), 2) & "-" & Right(Format(InData(i + 1) Mod 256, "00"), 2) & "-" & Right(Format(InData(i + 2) >> 8, "00"), 2)
                EventRecord(j).EventTime = Format(InData(i + 2) Mod 256, "00") & ":" & Format(InData(i + 3) >> 8, "00") & ":" & Format(InData(i + 3) Mod 256, "00")
                j += 1
            Next
            ProgressBar.Value = 95

            ' Under 99 records the whole list is reversed. Otherwise the two parts split at Pos
            ' are reversed separately: with 100 records and Pos 30, entries 0-29 and 30-99 are
            ' each reversed in place.
            If TotalNum < 99 Then
                Array.Reverse(EventRecord)
            Else
                If Pos = 0 Then
                    Array.Reverse(EventRecord)
                Else
                    Array.Reverse(EventRecord, 0, Pos)
                    Array.Reverse(EventRecord, Pos, TotalNum - Pos)
                End If
            End If
            Return True

        Catch ex As Exception
            Return False
        Finally
            RaiseEvent ReadOverEvent()
        End Try
    End Function

    '清除报警记录
    Public Function ClearEvent() As Boolean
        ' Two single-register writes of value 0 to 10000 and then 10001; the second is skipped if
        ' the first fails.
        If Not ReadWriteData(0, 6, 10000, 0) Then Return False    '允许删除
        If Not ReadWriteData(0, 6, 10001, 0) Then Return False    '删除
        RaiseEvent Clear_Event()
        Return True
    End Function
    ''' <summary>
    ''' Result of ReadModulePassword: link failure, accepted, or refused.
    ''' </summary>
    Public Enum ReadPWResult
        通讯失败 = 0
        密码正确 = 1
        密码错误 = 2
    End Enum
    '-----拷屏----------------------------------------
    Public Function ReadModulePassword() As ReadPWResult

        ' On a failed read the result is 通讯失败 and nothing else changes.
        If Not ReadWriteData(ModAddr, &H3, Addr_Config_1600 + 3, 1) Then ReadModulePassword = ReadPWResult.通讯失败 : Exit Function
        ModPassword = InData(0)   '读取模块密码

        ' If the stored password differs, the InPW dialog decides: OK means accepted, anything
        ' else means refused.
        If ModPassword <> ContrPassword Then
            Using PwForm As New InPW
                If PwForm.ShowDialog = DialogResult.OK Then Return ReadPWResult.密码正确
                Return ReadPWResult.密码错误
            End Using
        End If
        Return ReadPWResult.密码正确

    End Function

    ''' <summary>
    ''' Sends two function 9 commands (count 0, then 1) to the same address, then the picture as one
    ''' function 10 block, then a function 9 command to address 0 with count 2. Any failed step
    ''' stops the sequence and returns False.
    ''' </summary>
    Public Function WritePicture() As Boolean


        ProgressBar.Value = 0
        If Not ReadWritePic(0, 9, &H8057800, 0, "0") Then Return False   '开始擦除FLASH
        If Not ReadWritePic(0, 9, &H8057800, 1, "0") Then Return False
        Dim i, j As Integer
        Dim ByteNum As String = ""
        ' Flattens PicData row by row into hex text, two characters per byte: 5 becomes "05" and
        ' 171 becomes "AB".
        For i = 0 To PicData.GetLength(0) - 1
            For j = 0 To PicData.GetLength(1) - 1
                ByteNum &= Microsoft.VisualBasic.Right("0" + Hex(PicData(i, j)), 2)
            Next
        Next
        If Not ReadWritePic(0, 10, &H8057800, Len(ByteNum) / 2, ByteNum) Then Return False   'FLASH
        ProgressBar.Value = 90

        If Not ReadWritePic(0, 9, 0, 2, "0") Then Return False  '停止拷屏写
        ProgressBar.Value = 100
        Return True
    End Function

    ''' <summary>
    ''' Like ReadWritePic, but DataLeng counts hex characters: each frame carries up to 104
    ''' characters, that is 52 bytes, and the address advances by half the characters already sent.
    ''' 260 characters go out as 52, 52 and 26 bytes at +0, +52 and +104. Replies are only waited
    ''' for, not checked, and there is one attempt per chunk.
    ''' </summary>
    Public Function ReadWriteZiKu(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As ULong, ByVal DataLeng As Integer, Optional ByVal ByteNum As String = "0") As Boolean
        ' addr--  yz ID
        ' FunNum  命令
        ' StartAddr  地址 PLC/参数起始寄存器地址
        ' DataLeng  数据个数 PLC/参数
        ' ByteNum  发送数据帧需要接收数据个数-赋值等同于DataLeng  0 错误
        Dim SendData(0) As Byte
        Dim TxdVal, J As UInt16, Bytei As UInt16
        Dim reData As Boolean
        Dim DataStep As Byte = 3
        Dim AddrStep As UInt16 = 0
        Dim Dataleng_Temp As Integer = DataLeng
        ReadWriteZiKu = False
        ' Works only over USB; otherwise it returns False without touching the link.
        If Not USB_Com Then Exit Function

        On Error GoTo l1

        Com_Hold = True
        Do
            If ComCmd.WritePicture Then
                If ProgressBar.Value <= 97 Then
                    ProgressBar.Value += 1
                Else
                    ProgressBar.Value = 2
                End If
            End If
            If YzCode = 255 Then YzCode = 0
            YzCode += 1
            Addr = YzCode

            If DataLeng > 104 Then
                TxdVal = 104
            Else
                TxdVal = DataLeng
            End If

            reData = False

            If Com_Err Then
                GoTo l1
            End If

            If FunNum = 9 Then  ' 写

                ReDim SendData(9)
                SendData(0) = Addr
                SendData(1) = FunNum
                SendData(2) = (StartAddr) >> 24
                SendData(3) = ((StartAddr) >> 16) And &HFF
                SendData(4) = ((StartAddr) >> 8) And &HFF
                SendData(5) = ((StartAddr)) And &HFF
                SendData(6) = TxdVal >> 8 '低地址先上传
                SendData(7) = (TxdVal And &HFF)
                CRCH = &HFF
                CRCL = &HFF
                For J = 0 To 7
                    Calc_CRC(SendData(J))
                Next
                SendData(8) = CRCL
                SendData(9) = CRCH

            ElseIf FunNum = 10 Then  '10&HA写
                ' The frame is 9+TxdVal/2 bytes long: a 7-byte header, the data bytes and the CRC.
                ReDim SendData(7 + TxdVal / 2 + 1)
                SendData(0) = Addr
                SendData(1) = FunNum
                SendData(2) = (StartAddr + AddrStep / 2) >> 24
                SendData(3) = ((StartAddr + AddrStep / 2) >> 16) And &HFF
                SendData(4) = ((StartAddr + AddrStep / 2) >> 8) And &HFF
                SendData(5) = (StartAddr + AddrStep / 2) And &HFF
                SendData(6) = TxdVal / 2
                If TxdVal = 0 Then
                    SendData(7) = CByte("&h" & ByteNum.Substring(2 * AddrStep, 2))
                ElseIf TxdVal / 2 >= 1 Then
                    For J = 0 To TxdVal / 2 - 1
                        ' Byte J comes from hex characters 2*J+AddrStep onward, since AddrStep
                        ' already counts characters here.
                        SendData(7 + J) = CByte("&h" & ByteNum.Substring(2 * J + AddrStep, 2))
                    Next
                End If
                CRCH = &HFF
                CRCL = &HFF

                For J = 0 To 6 + TxdVal / 2
                    Calc_CRC(SendData(J))
                Next
                SendData(7 + TxdVal / 2) = CRCL
                SendData(8 + TxdVal / 2) = CRCH
            End If
            If USB_Com Then
                If (USB_HID_7100N.WriteReport(SendData) = 0) Then GoTo l1 'bool,发送失败
            End If

            ' The reply buffer is 10 bytes for function 9 and 9+TxdVal for function 10.
            ReDim SendData(9)
            If FunNum = 10 Then  ' 写
                ReDim SendData(7 + TxdVal + 1)
            End If
            Tmr_Rxd_Flag = False
            System.Threading.Interlocked.Exchange(Tmr_Rxd_ArmTicks, DateTime.UtcNow.Ticks)
            Tmr_Rxd.Interval = 300
            Tmr_Rxd.Enabled = True

            Do While Not Tmr_Rxd_Flag
                If (USB_HID_7100N.ReadReport(SendData)) = True Then Exit Do
                If Tmr_Rxd_Flag Then Exit Do
                System.Windows.Forms.Application.DoEvents()
            Loop
            Tmr_Rxd.Enabled = False
            ' When NowWriteZK is set, the bar goes from 30 toward 100 by finished chunks. With
            ' 1040 characters (10 chunks) it reads 30 after the first chunk and 37 after the
            ' second; Math.Max avoids dividing by zero below 104 characters.
            If NowWriteZK Then ProgressBar.Value = 30 + (Dataleng_Temp \ 104 - DataLeng \ 104) * 70 / Math.Max(1, Dataleng_Temp \ 104)
            If DataLeng <= 104 Then Exit Do
            AddrStep += 104
            DataLeng = DataLeng - 104

        Loop
        ' Reached only after every chunk was sent; the failure paths jump past this line to l1.
        reData = True

l1:
        If Not reData Then
            ComData_Err = True
            ChineseLangComErr = True
        Else
            ComData_Err = False
            ChineseLangComErr = False
        End If
        Com_Hold = False
        ' NowWriteZK is cleared on every exit through l1, so each font write must set it again.
        NowWriteZK = False
        Return reData
    End Function
    ''' <summary>
    ''' Walks length display positions, padding past the end of DataGridstr with spaces. New wide
    ''' characters are collected into OtherStrWord (or LabelStrWord when LabelStr is set) together
    ''' with their four-digit Unicode hex codes. For menu text it also appends one hex code per
    ''' position to MenuString.
    ''' </summary>
    Public Sub WriteZiKu(ByVal DataGridstr As String, Optional ByVal LabelStr As Boolean = False, Optional ByVal length As Integer = 22)
        Dim strtemp As String
        Dim i As Integer, j As Integer = 1
        For i = 1 To length
            ' 生成自定义字库


            If Len(DataGridstr) < j Then
                strtemp = " "

            Else
                strtemp = Mid(DataGridstr, j, 1)
                j += 1
            End If

            ' Only characters with a negative Asc value or an AscW code of 128 and up enter the
            ' wide-character branch.
            If Asc(strtemp) < 0 Or AscW(strtemp) >= 128 Then  ' 拆字

                ' Characters whose Asc is 128 or whose AscW is below 247 go straight to the
                ' menu-string step and join no table.
                If Asc(strtemp) = 128 Or AscW(strtemp) < 247 Then
                    GoTo 100
                End If
                ' A wide character on the last position is replaced by a space, as it would need
                ' one position more.
                If i = length Then
                    strtemp = " "
                    GoTo 100
                End If
                ' i advances once more, so each wide character uses two positions: with length 22,
                ' eleven wide characters fill the field.
                i += 1
                ' Lookups use CompareMethod.Text, so a character already in either table is not
                ' added again.
                If InStr(StrWord, strtemp, CompareMethod.Text) = 0 And InStr(OtherStrWord, strtemp, CompareMethod.Text) = 0 Then   ' 增加汉字
                    If LabelStr = False Then
                        OtherStrWord &= strtemp
                        ' Adding 65536 forces a five-digit hex result, so Mid keeps four digits
                        ' with leading zeros: code 248 gives "100F8" and then "00F8".
                        OtherStrWordUcode &= Mid(Hex(AscW(strtemp) + 65536), 2, 4)
                        ByteNum &= strtemp
                        ZK_Num_OHZ += 1

                        Wi += 1
                    Else
                        If InStr(LabelStrWord, strtemp, CompareMethod.Text) = 0 Then
                            LabelStrWord &= strtemp
                            LabelStrWordUcode &= Mid(Hex(AscW(strtemp) + 65536), 2, 4)
                            ByteNum &= strtemp
                            ZK_Num_Label += 1

                            Wi += 1
                        End If
                    End If
                End If
                WriteChinese = True ' 要写汉子
            End If
100:
            '-----------------------------------------------------------------------------------------
            ' 生成对应的菜单字符串
            If LabelStr = False Then
                ' A character in StrWord is coded from 64000 by its 1-based position: position 1
                ' gives "FA00".
                If InStr(StrWord, strtemp, CompareMethod.Text) > 0 Then
                    MenuString &= Hex(InStr(StrWord, strtemp, CompareMethod.Text) + 64000 - 1)
                Else
                    If InStr(OtherStrWord, strtemp, CompareMethod.Text) > 0 Then
                        ' OtherStrWord codes continue after StrWord's: with a 10-character
                        ' StrWord, its first character gives 64010, "FA0A".
                        MenuString &= Hex(InStr(OtherStrWord, strtemp, CompareMethod.Text) + 64000 + Len(StrWord) - 1)
                    Else
                        ' Any other character is coded by its Asc value, so "A" gives "41" and a
                        ' space "20".
                        MenuString &= Hex(Asc(strtemp))
                    End If
                End If
            End If
        Next i


    End Sub
    ' The language pack's characters (Frm_Translate): each one above 255 in neither table joins
    ' NewHZ_Str for WriteFont (as the HES7120-PV's Mod_RWZiku.WriteZiKu).
    Public Sub WriteZiKu(ByVal NewStr As String)
        ' Each character of the trimmed text whose code is above 255 and that is in neither
        ' ConstHZ_Str nor NewHZ_Str is added once to NewHZ_Str, and Flag_WriteNewWord is set.
        For Each CurChar As String In Trim(NewStr)
            If AscW(CurChar) > 255 And (InStr(ConstHZ_Str, CurChar) = 0) And (InStr(NewHZ_Str, CurChar) = 0) Then
                Flag_WriteNewWord = True
                NewHZ_Str = NewHZ_Str + CurChar
            End If
        Next
    End Sub
    ''' <summary>
    ''' Trims sender.Text so its length in Encoding.Default bytes stays within MaxByte without
    ''' splitting a multibyte character. Prefixes from MaxByte/2 characters upward are measured. The
    ''' first prefix that hits MaxByte exactly is kept; the first that overshoots is cut back by one
    ''' character. With MaxByte 20 and a one-byte character followed by two-byte ones, 10 characters
    ''' give 19 bytes and 11 give 21, so 10 are kept.
    ''' </summary>
    Public Sub ChkTxtMaxByte(ByVal sender As Object, Optional ByVal MaxByte As Integer = 20)
        Dim I, intLen As Integer
        Dim TextStr = Encoding.Default.GetBytes(sender.Text)

        If TextStr.Length > MaxByte Then
            For I = Int(MaxByte / 2) To MaxByte
                intLen = Encoding.Default.GetBytes(Left(sender.Text, I)).Length
                If intLen = MaxByte Then
                    sender.Text = Left(sender.Text, I)
                    Exit Sub
                ElseIf intLen > MaxByte Then
                    sender.Text = Left(sender.Text, I - 1)
                    Exit Sub
                End If
            Next
        End If

    End Sub

    '清除记录----------------------------------------
    Public Function ClearMoreEvent() As Boolean
        ' Same two-step clear as ClearEvent, on registers 30000 and 30001, raising Clear_MoreEvent
        ' on success.
        If Not ReadWriteData(0, 6, 30000, 0) Then Return False    '允许删除
        If Not ReadWriteData(0, 6, 30001, 0) Then Return False    '删除
        RaiseEvent Clear_MoreEvent()
        Return True
    End Function
    ''' <summary>
    ''' Stored in each ListView item's Tag by Add_Item.
    ''' </summary>
    Public Structure Item_Info
        Dim ListviewItem_ID As Byte   ' Listview Item ID -0~   -因每次点击实时记录会出现新的记录所以这个ID只用于显示
        Dim ArrItem_Index As UInt16    ' 图ItemSeries 的值
        Dim Series_ID As SByte   ' multiple 坐标   '-1 未使用此数组
    End Structure
    ''' <summary>
    ''' Rebuilds the list from the display names for the current Language; each item's ID and index
    ''' equal its position and Series_ID starts at -1.
    ''' </summary>
    Public Sub Add_Item(ByVal Lvw As System.Windows.Forms.ListView)
        Lvw.Items.Clear()
        Dim Item_Text() As String
        If Language = _Language.Chinese Then
            Item_Text = Display_Item_C
        ElseIf Language = _Language.T_Chinese Then
            Item_Text = Display_Item_TW
        Else
            Item_Text = Display_Item_E
        End If


        Dim ind As Integer = 0

        Dim lvi As System.Windows.Forms.ListViewItem
        Dim Item As Item_Info


        For Each IName As String In Item_Text

            lvi = New System.Windows.Forms.ListViewItem(IName)
            Item.ListviewItem_ID = ind
            Item.ArrItem_Index = ind
            Item.Series_ID = -1
            ' Item_Info is a structure, so each Tag receives its own boxed copy and reusing Item
            ' in the loop is harmless.
            lvi.Tag = Item

            Lvw.Items.Add(lvi)
            ind += 1
        Next


    End Sub


    Public Function ReadMoreEventlog_Big() As Boolean
        Dim EventType As Byte
        Dim StrEventType As String

        Dim ValueEvent As Integer
        Dim i As Short
        ' Records are 1506 registers apart, starting at 30002: record 2 begins at 30002+3012 =
        ' 33014.
        Dim y As Integer = 1506
        Try
            ProgressBar.Value = 20

            If Not ReadWriteData(ModAddr, 3, 30000, 2) Then Return False
            ProgressBar.Value = 40
            Dim TotalNum As Short = InData(0)
            Dim Pos As Short = InData(1) '记录位置
            If TotalNum = 0 Then
                ReDim EventRecord(-1)
                Return True
            End If
            ReDim EventRecord(TotalNum - 1)
            For i = 0 To TotalNum - 1
                ' Reads six registers per record; InData(2) holds the class and text index, and
                ' InData(3) to InData(5) the date and time bytes, laid out as in ReadEventlog.
                If Not ReadWriteData(ModAddr, 3, 30000 + 2 + y * i, 6) Then Return False
                ' The bar gains 10 per record, capped at the bar's Maximum.
                ProgressBar.Value = Math.Min(40 + 10 * (i + 1), ProgressBar.Maximum)
                ValueEvent = InData(2) Mod 256
                EventType = InData(2) >> 8
                Select Case EventType
                    Case 0
                        EventRecord(i).EventType = Info(info_Text.开停机事件)
                        StrEventType = GetLanString(InData(2) Mod 256, StartEvent_C, StartEvent_TW, StartEvent_E)

                    Case 1
                        EventRecord(i).EventType = Info(info_Text.停机报警事件)
                        StrEventType = GetLanString(InData(2) Mod 256, EventShutDown_C, EventShutDown_TW, EventShutDown_E)

                    Case 2
                        EventRecord(i).EventType = Info(info_Text.跳闸停机报警)
                        StrEventType = GetLanString(InData(2) Mod 256, EventTripandShutDown_C, EventTripandShutDown_TW, EventTripandShutDown_E)

                    Case Else
                        EventRecord(i).EventType = " "
                        StrEventType = " "
                End Select

                EventRecord(i).EventItem = StrEventType
                EventRecord(i).EventDate = "20" & Right(Format(InData(3) >> 8, "00"), 2) & "-" & Right(Format(InData(3) Mod 256, "00"), 2) & "-" & Right(Format(InData(4) >> 8, "00"), 2)
                EventRecord(i).EventTime = Format(InData(4) Mod 256, "00") & ":" & Format(InData(5) >> 8, "00") & ":" & Format(InData(5) Mod 256, "00")
                ' Keeps the record's start address with the entry.
                EventRecord(i).MoreEvent_SmallAddr = 30000 + 2 + y * i '记下地址 以便删除用
            Next
            ProgressBar.Value = 95

            ' Same Pos-based ordering as ReadEventlog, with a threshold of 5 records.
            If TotalNum < 5 Then
                Array.Reverse(EventRecord)
            Else
                If Pos = 0 Then
                    Array.Reverse(EventRecord)
                Else
                    Array.Reverse(EventRecord, 0, Pos)
                    Array.Reverse(EventRecord, Pos, TotalNum - Pos)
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
    ''' Reads the count and position at startAddr, then 25 registers per record from startAddr+6. It
    ''' keeps at most 60 records and orders them as ReadEventlog does, with a threshold of 60.
    ''' </summary>
    Public Function ReadMoreEventlog_Small(ByVal startAddr As UInt32) As Boolean
        Dim i As Short '记录个数
        Dim j As Integer ' 每条记录中的 第几个数据
        Dim y As Integer = 25
        Try

            ProgressBar.Value = 15
            If Not ReadWriteData(ModAddr, 3, startAddr, 2) Then Return False
            Dim TotalNum As Short = InData(0) ' 总记录数 0~599
            Dim Pos As Short = InData(1)  '记录位置
            If TotalNum = 0 Then
                ReDim MoreEventRecord(-1)
                Return True
            End If

            ProgressBar.Value = 30
            ' Passing BarValue 30 makes ReadWriteData move the bar by 5 per chunk.
            If Not ReadWriteData(ModAddr, 3, CUShort(startAddr + 6), y * TotalNum, 0, 30) Then Return False    ' 读取记录索引Index
            ' The count is taken from what InData now holds, 25 registers per record, and capped
            ' at 60.
            TotalNum = InData.Length \ y
            If TotalNum > 60 Then TotalNum = 60

            ReDim MoreEventRecord(TotalNum - 1)

            For i = 0 To TotalNum - 1
                ' Registers 0-6 of a record fill the 市电 fields and 7-13 the 发电 fields; 14-16 are
                ' the three currents, 17-20 go through GetMonitorValue, and 21-22 are the battery
                ' voltage and 有功功率.
                j = i * 25 '  遍历所有索引寻找事件索引
                MoreEventRecord(i).市电UA = InData(j + 0)
                MoreEventRecord(i).市电UB = InData(j + 1)
                MoreEventRecord(i).市电UC = InData(j + 2)
                MoreEventRecord(i).市电UAB = InData(j + 3)
                MoreEventRecord(i).市电UBC = InData(j + 4)
                MoreEventRecord(i).市电UCA = InData(j + 5)
                ' Values scaled by 10 are shown with one decimal: a register holding 500 becomes
                ' "50.0".
                MoreEventRecord(i).市电频率 = Format(InData(j + 6) / 10, "0.0")

                MoreEventRecord(i).发电UA = InData(j + 7)
                MoreEventRecord(i).发电UB = InData(j + 8)
                MoreEventRecord(i).发电UC = InData(j + 9)
                MoreEventRecord(i).发电UAB = InData(j + 10)
                MoreEventRecord(i).发电UBC = InData(j + 11)
                MoreEventRecord(i).发电UCA = InData(j + 12)
                MoreEventRecord(i).发电频率 = Format(InData(j + 13) / 10, "0.0")
                MoreEventRecord(i).A相电流 = Format(InData(j + 14) / 10, "0.0")
                MoreEventRecord(i).B相电流 = Format(InData(j + 15) / 10, "0.0")
                MoreEventRecord(i).C相电流 = Format(InData(j + 16) / 10, "0.0")
                MoreEventRecord(i).水温温度值 = GetMonitorValue(InData(j + 17), -1)
                MoreEventRecord(i).油压值 = GetMonitorValue(InData(j + 18), -1)
                MoreEventRecord(i).液位值 = GetMonitorValue(InData(j + 19), -1)
                MoreEventRecord(i).转速 = GetMonitorValue(InData(j + 20), -1)
                MoreEventRecord(i).电池电压 = Format(InData(j + 21) / 10, "0.0")
                MoreEventRecord(i).有功功率 = Format(InData(j + 22) / 10, "0.0")
            Next
            ProgressBar.Value = 100

            If TotalNum < 60 Then
                Array.Reverse(MoreEventRecord)
            Else
                If Pos = 0 Then
                    Array.Reverse(MoreEventRecord)
                Else
                    Array.Reverse(MoreEventRecord, 0, Pos)
                    Array.Reverse(MoreEventRecord, Pos, TotalNum - Pos)
                End If
            End If
            Return True

        Catch ex As Exception
            Return False

        Finally

        End Try
    End Function
End Module
