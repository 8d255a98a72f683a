' Runs the request and reply exchange with the controller and turns the replies into the program's
' shared data. ReadWriteData, ReadWritePic and the two ReadWriteZiKu functions build a frame for
' the function codes they handle: address, function code, register or memory address, length or
' data, and a CRC built through Calc_CRC in the shared CRCH/CRCL. They send it over USB HID, the
' serial port or the TCP client, then poll for the reply until it arrives or Tmr_Rxd sets
' Tmr_Rxd_Flag. Com_Hold is True while a transfer runs; at the PErr exit ComData_Err records the
' outcome and Com_Hold is released. The event-log readers, password check, picture download and
' clear commands call these transfers and decode the words left in InData into EventRecord and
' MoreEventRecord, some raising an event when done. The remaining members are language-dependent
' UI helpers, time formatting, and conversion of text to and from packed configuration words or
' bytes.
Imports System
Imports System.Threading
Imports System.Timers.Timer
Imports NorleNix.Common
Imports NorleNix.SharedFun
Module Common_9700
    ''' <summary>
    ''' 读写数据， FunNum：03表示遥测，01遥信，06遥控,04中断指令
    ''' </summary>
    Public Function ReadWriteData(ByVal Addr As Byte, _
                              ByVal FunNum As Byte, _
                              ByVal StartAddr As System.UInt64, _
                              ByVal DataLeng As UInt16, _
                              Optional ByVal ByteDatas() As Byte = Nothing, _
                              Optional ByVal startProgressBar As Integer = -1, _
                              Optional ByVal endProgressBar As Integer = -1) As Boolean
        ' 读写数据， FunNum：03表示遥测，01遥信，06遥控,04中断指令
        Dim ReceBuf_Count As UInt16
        ' Number of chunks the whole transfer is split into; used only to scale the progress bar.
        Dim RXDataLeng As Short
        Dim SendBuf() As Byte
        ' StartPos is the count of payload bytes in a reply, start is the largest chunk allowed,
        ' and ByteLeng is the size of the chunk being sent.
        Dim i, ByteLeng, StartPos, start As UInt16
        ' Offset, in words, of the current chunk from StartAddr; the same value indexes ByteDatas
        ' for writes and InData for reads, so the address, the source data and the destination
        ' move together.
        Dim RXByteNum As UInt16 = 0
        Dim ReadSuccess As Boolean
        ' Index of the first payload byte in a reply frame: 3 after the address, function code and
        ' byte count, or 4 for the echo of functions 5 and 6.
        Dim ByteNum As Byte = 3
        StartPos = 0
        ' Attempts allowed per chunk; reset at LOOP1 so each chunk gets its own three tries.
        Dim LoopNumber As Short = 3

' Any runtime error, such as a port exception or an index out of range, jumps to PErr, and the
' result is whatever ReadSuccess holds at that moment; Com_Hold stays True until that exit or the
' zero-length write return.
On Error GoTo PErr
        Com_Hold = True
        ' On USB (ComStyle 2) chunks are 54 words for function 10 and 93 otherwise, and the
        ' caller's Addr is replaced by the rolling YzCode, which counts 1 to 255 and then wraps
        ' (255 becomes 0, then 1). Serial and TCP use 120-word chunks and keep Addr.
        If ComStyle = 2 Then
            If FunNum = 10 Then
                start = 54
            Else
                start = 93
            End If
            If YzCode = 255 Then YzCode = 0
            YzCode = YzCode + 1
            Addr = YzCode
        Else
            start = 120
        End If
        If startProgressBar <> -1 Then
            ' Example: DataLeng 250 with start 120 gives Ceiling(2.08) = 3 chunks; 120 or fewer
            ' gives 1.
            RXDataLeng = IIf(DataLeng <= start, 1, Math.Ceiling(DataLeng / start))
        End If

' Entry for each new chunk; retries of the same chunk go to LOOP2 instead.
LOOP1:
        LoopNumber = 3
        '功能码3、4、10：根据服务器要求，读写总字数120个，遥信总数240个，遥控1个
        If DataLeng <= start Then
            ByteLeng = DataLeng
        Else
            If ((FunNum = 3) Or (FunNum = 10)) Then
                ByteLeng = start
            Else
                ByteLeng = DataLeng
            End If
        End If
' Retry entry: the frame is rebuilt from the current RXByteNum and ByteLeng and sent again.
LOOP2:
        ReadSuccess = False
        ' A set Com_Err, or a TCP client that is no longer connected, ends the call as a failure
        ' before anything is sent.
        If Com_Err = True Then GoTo PErr
        If ComStyle = 3 Then
            If TCPClient IsNot Nothing AndAlso TCPClient.Connected = False Then GoTo PErr
        End If
        '有两个控制字节，计算出共有多少位
        If FunNum = 1 Then
            If ByteLeng <= 8 Then
                ReceBuf_Count = 6
            Else
                ReceBuf_Count = ByteLeng \ 8 + IIf(ByteLeng Mod 8 <> 0, 1, 0) + 5
            End If
            StartPos = ReceBuf_Count - 5
            ByteNum = 3

        ElseIf (FunNum = 3) Or (FunNum = 4) Then
            ' Two bytes per word: 10 words give a 25-byte reply with 20 payload bytes.
            ReceBuf_Count = ByteLeng * 2 + 5
            StartPos = ReceBuf_Count - 5
            ByteNum = 3
        ElseIf (FunNum = 5) Or (FunNum = 6) Then
            ' Functions 5 and 6 expect an 8-byte echo whose two value bytes start at index 4.
            ReceBuf_Count = 8
            StartPos = ReceBuf_Count - 6
            ByteNum = 4
        ElseIf (FunNum = 9) Then
            ' Function 9 expects 10 bytes; function 10 expects 8 plus two per unit of ByteLeng.
            ReceBuf_Count = 10
        ElseIf (FunNum = 10) Then
            ReceBuf_Count = 8 + ByteLeng * 2
        End If


        ' Function 9 frame: 4-byte big-endian address, 2-byte length, then the CRC low byte and
        ' high byte. No RXByteNum is added because function 9 is never chunked.
        If FunNum = 9 Then
            ReDim SendBuf(9)
            SendBuf(0) = Addr
            SendBuf(1) = FunNum
            SendBuf(2) = CByte(StartAddr >> 24)
            SendBuf(3) = CByte((StartAddr >> 16) And &HFF)
            SendBuf(4) = CByte((StartAddr >> 8) And &HFF)
            SendBuf(5) = CByte((StartAddr) And &HFF)
            SendBuf(6) = CByte(ByteLeng >> 8)
            SendBuf(7) = CByte(ByteLeng And &HFF)
            ' Calc_CRC accumulates into the shared CRCH/CRCL, so both must be reset to FF before
            ' each frame, and no other CRC work may run in between or the result changes.
            CRCH = &HFF           '计算CRC
            CRCL = &HFF

            For i = 0 To 7
                Calc_CRC(SendBuf(i))
            Next

            SendBuf(8) = CRCL
            SendBuf(9) = CRCH

        ElseIf FunNum = 10 Then   '写多字
            ' A zero-length write returns True before anything is sent. It releases Com_Hold and
            ' does not touch ComData_Err.
            If ByteLeng = 0 Then Com_Hold = False : Return True
            ' Frame is 7 header bytes, ByteLeng data bytes from ByteDatas and 2 CRC bytes, indices
            ' 0 to ByteLeng + 8.
            ReDim SendBuf(6 + ByteLeng + 1 + 1)
            SendBuf(0) = Addr
            SendBuf(1) = FunNum
            ' The target address advances with RXByteNum, so with 120-word chunks the second chunk
            ' of a write to StartAddr goes to StartAddr + 120. The count at index 6 is a single
            ' byte, which holds because a chunk never exceeds start.
            SendBuf(2) = CByte((StartAddr + RXByteNum) >> 24)
            SendBuf(3) = CByte(((StartAddr + RXByteNum) >> 16) And &HFF)
            SendBuf(4) = CByte(((StartAddr + RXByteNum) >> 8) And &HFF)
            SendBuf(5) = CByte(((StartAddr + RXByteNum)) And &HFF)
            SendBuf(6) = CByte(ByteLeng)

            For i = 0 To ByteLeng - 1
                ' ByteDatas must hold at least RXByteNum + ByteLeng elements for every chunk; it
                ' is only read here.
                SendBuf(7 + i) = ByteDatas(i + RXByteNum)
            Next

            CRCH = &HFF           '计算CRC
            CRCL = &HFF

            For i = 0 To 6 + ByteLeng
                Calc_CRC(SendBuf(i))
            Next

            SendBuf(7 + ByteLeng) = CRCL
            SendBuf(8 + ByteLeng) = CRCH
        Else
            ' Default frame for functions 1, 3, 4, 5 and 6: 2-byte address and 2-byte count. For
            ' functions 5 and 6 ByteLeng equals DataLeng, so the count field carries the value
            ' written; ClearEvent passes 0.
            ReDim SendBuf(7)
            SendBuf(0) = Addr
            SendBuf(1) = FunNum
            SendBuf(2) = CByte((StartAddr + RXByteNum) >> 8)
            SendBuf(3) = CByte((StartAddr + RXByteNum) And &HFF)
            SendBuf(4) = CByte(ByteLeng >> 8)
            SendBuf(5) = CByte(ByteLeng And &HFF)

            CRCH = &HFF           '计算CRC
            CRCL = &HFF

            Calc_CRC(SendBuf(0))
            Calc_CRC(SendBuf(1))
            Calc_CRC(SendBuf(2))
            Calc_CRC(SendBuf(3))
            Calc_CRC(SendBuf(4))
            Calc_CRC(SendBuf(5))

            SendBuf(6) = CRCL
            SendBuf(7) = CRCH
        End If


        ' TCP (ComStyle 3) sends nothing here; its frame is handed to TCPClient in the receive
        ' step.
        Select Case ComStyle
            Case 2
                ' A USB send gets three attempts, 5 ms and then 10 ms apart, before the call
                ' fails.
                If USB_HID_9700.WriteReport(SendBuf) = 0 Then
                    Thread.Sleep(5)
                    If USB_HID_9700.WriteReport(SendBuf) = 0 Then
                        Thread.Sleep(10)
                        If USB_HID_9700.WriteReport(SendBuf) = 0 Then
                            GoTo PErr
                        End If
                    End If
                End If
            Case 1
                ' Both buffers are emptied before sending, so the byte count awaited below only
                ' covers this reply.
                COM.WriteTimeout = 1000
                COM.ReadTimeout = 2000
                COM.DiscardOutBuffer() '丢弃串口中的数据
                COM.DiscardInBuffer() '丢弃串口中的数据
                COM.Write(SendBuf, 0, SendBuf.Length)

        End Select

        ' The sent frame is kept for TCP, and SendBuf is then reused as a zero-filled receive
        ' buffer sized to the expected reply.
        Dim SendBuf_TcpMod() As Byte
        SendBuf_TcpMod = SendBuf
        ReDim SendBuf(ReceBuf_Count - 1)
        ' Order matters: the flag is cleared and the arm time stored before the timer starts, so
        ' Tmr_Rxd_Tick ignores an Elapsed event signalled before this arming and only this wait's
        ' timeout can set the flag.
        Tmr_Rxd_Flag = False
        System.Threading.Interlocked.Exchange(Tmr_Rxd_ArmTicks, DateTime.UtcNow.Ticks)
        Tmr_Rxd.Interval = 2000
        Tmr_Rxd.Enabled = True
        Select Case ComStyle
            Case 2
                ' Each pass makes up to three ReadReport polls with 20 ms and 30 ms pauses, then
                ' DoEvents keeps the UI responsive; the loop ends on a report or at the 2 s
                ' timeout.
                Do Until Tmr_Rxd_Flag = True
                    If USB_HID_9700.ReadReport(SendBuf) Then Exit Do
                    Thread.Sleep(20)  '经过测试，超时时间（tmr_rxd.interval）要比这里多3倍以上，才能容错，提高可靠性
                    If USB_HID_9700.ReadReport(SendBuf) Then Exit Do
                    Thread.Sleep(30)
                    If USB_HID_9700.ReadReport(SendBuf) Then Exit Do
                    Application.DoEvents()
                Loop
                Tmr_Rxd.Enabled = False
            Case 1
                Do Until Tmr_Rxd_Flag = True
                    ' Waits until exactly ReceBuf_Count bytes are buffered. Bytes are read only
                    ' when the count matches; otherwise the zero-filled buffer goes to the CRC
                    ' check below.
                    If COM.BytesToRead = ReceBuf_Count Then Exit Do
                    Application.DoEvents()
                Loop
                Tmr_Rxd.Enabled = False
                If COM.BytesToRead = ReceBuf_Count Then COM.Read(SendBuf, 0, ReceBuf_Count)
                COM.DiscardInBuffer()  '读完后丢弃串口中的数据
            Case 3
                If TCPClient IsNot Nothing Then
                    Thread.Sleep(20)
                    ' TCPClient gets the register address, count, function code and raw frame and
                    ' performs the exchange itself; the wait is then stretched to 5 s.
                    TCPClient.WriteAsyncData(StartAddr + RXByteNum, ByteLeng, FunNum, SendBuf_TcpMod)
                    Tmr_Rxd.Interval = 5000  '内部发了两次消息，
                    Do Until Tmr_Rxd_Flag = True
                        If TCPClient IsNot Nothing AndAlso TCPClient.ReadSuccess = True Then
                            ' ReadData holds the payload only: it is indexed from 0 below, with no
                            ' header offset and no CRC check.
                            SendBuf = TCPClient.ReadData
                            Exit Do
                        End If
                        Application.DoEvents()
                    Loop

                    ' A TCP timeout also uses the chunk's LoopNumber and resends from LOOP2. A CRC
                    ' failure cannot happen on TCP because the CRC check is skipped for ComStyle
                    ' 3.
                    If Tmr_Rxd_Flag = True Then  '如果是由超时跳出循环，再执行读命令
                        LoopNumber -= 1
                        If LoopNumber > 0 Then GoTo LOOP2
                        GoTo PErr
                    End If
                Else
                    GoTo PErr
                End If

                Tmr_Rxd.Enabled = False
        End Select

        ' Replies to functions 9 and 10 are neither parsed nor CRC-checked; such a call succeeds
        ' once every chunk has been sent and its wait has ended.
        If FunNum = 9 Or FunNum = 10 Then
        Else
            ' InData grows to the last word of this chunk while Preserve keeps earlier chunks.
            ' Example: the second 120-word chunk has StartPos 240 and RXByteNum 120, so the upper
            ' bound becomes 239.
            ReDim Preserve InData(StartPos / 2 - 1 + RXByteNum)
            If ComStyle <> 3 Then  '用TCP模式传输数据已将状态字校验了
                CRCH = &HFF : CRCL = &HFF
                ' The CRC runs over every byte except the last two, which must match CRCL and then
                ' CRCH.
                For i = 0 To ReceBuf_Count - 3
                    Calc_CRC(SendBuf(i))
                    Application.DoEvents()
                Next
                If SendBuf(ReceBuf_Count - 2) = CRCL And SendBuf(ReceBuf_Count - 1) = CRCH Then

                    'CRC检验正确，拆分接收到的命令
                    '功能码:01 返回：ID+功能码+返回数据字节数+N个返回数据+CRC校验
                    If FunNum = 1 Then
                        '如果是读遥信
                        For i = 0 To StartPos - 1
                            ' Function 1 bytes go to RealTimeByteData from index 0; this path is
                            ' never chunked, so no offset is added.
                            RealTimeByteData(i) = SendBuf(i + ByteNum)
                        Next
                    Else  'FunNum = 3 OR FunNum = 4
                        ' Words are big-endian: bytes 12h and 34h become 1234h at InData(i / 2 +
                        ' RXByteNum).
                        For i = 0 To StartPos - 1 Step 2
                            ' 先高后低
                            InData(i / 2 + RXByteNum) = SendBuf(i + ByteNum)
                            InData(i / 2 + RXByteNum) = (InData(i / 2 + RXByteNum) << 8) + SendBuf(i + ByteNum + 1)
                        Next
                    End If
                    ReadSuccess = True
                End If
            Else
                ' The TCP payload has no CRC to check here, and its bytes start at index 0.
                If FunNum = 1 Then
                    For i = 0 To StartPos - 1
                        RealTimeByteData(i) = SendBuf(i)
                    Next
                Else
                    For i = 0 To StartPos - 1 Step 2
                        InData(i \ 2 + RXByteNum) = SendBuf(i)
                        InData((i \ 2 + RXByteNum)) = (InData(i \ 2 + RXByteNum) << 8) + SendBuf(i + 1)
                    Next
                End If
                ReadSuccess = True
            End If
            ' Three failed attempts at one chunk end the call. A retry goes back to LOOP2 and
            ' rebuilds and resends the same chunk.
            If ReadSuccess = False Then
                LoopNumber -= 1
                If LoopNumber > 0 Then GoTo LOOP2
                GoTo PErr
            End If

        End If
        If startProgressBar <> -1 Then
            ' Progress after chunk k is startProgressBar + Floor((k + 1) * span / chunks).
            ' Example: from 30 to 100 over 3 chunks the bar shows 53, 76, then 100.
            ProgressBar.Value = startProgressBar + Math.Floor(((RXByteNum \ start) + 1) * (endProgressBar - startProgressBar) / RXDataLeng)
        End If
        ' If data is left, the offset advances and the remaining count shrinks by one chunk, and
        ' the call restarts at LOOP1 with fresh retries.
        If DataLeng > start And (FunNum = 3 Or FunNum = 10) Then
            RXByteNum += start
            DataLeng -= start
            ReceBuf_Count = 0
            GoTo LOOP1
        End If
        If FunNum = 9 Or FunNum = 10 Then ReadSuccess = True

' Every exit, success or failure, passes here: ComData_Err mirrors the outcome and Com_Hold is
' released.
PErr:
        If ReadSuccess = False Then ComData_Err = True Else ComData_Err = False
        Com_Hold = False
        Return ReadSuccess
    End Function

    ''' <summary>
    ''' 读写图片， FunNum：03表示遥测，01遥信，06遥控,04中断指令
    ''' </summary>
    ''' <param name="ByteNum">图片数据的16进制字符串，每个字节占2个字符，如：0AFF</param>
    Public Function ReadWritePic(ByVal Addr As Byte, _
                             ByVal FunNum As Byte, _
                             ByVal StartAddr As System.UInt64, _
                             ByVal DataLeng As Integer, _
                             Optional ByVal ByteNum As String = "0", _
                             Optional ByVal startProgressBar As Integer = -1, _
                             Optional ByVal endProgressBar As Integer = -1) As Boolean

        Dim RXByteNum As UInt16 = 0
        Dim RXDataLeng As Short
        Dim SendBytes(0) As Byte
        Dim i, ByteLeng, Leng, start As UInt16
        Dim ReadSuccess As Boolean
        Dim StartPos As Byte = 3
        Dim ByteNumStr As Byte = 3
        Dim RXDataNum As UInt16 = 0
        Dim RXByteNumTmp As UInt16 = 0

        Dim LoopNumber As Integer = DataLeng

On Error GoTo PErr
        Com_Hold = True
        ' Chunks are 52 bytes, each byte taken as two hex characters from ByteNum.
        start = 52

        If startProgressBar <> -1 Then
            ' Chunk count for the progress bar, e.g. 3840 bytes give Ceiling(73.8) = 74.
            RXDataLeng = IIf(DataLeng <= start, 1, Math.Ceiling(DataLeng / start))
        End If

LOOP1:
        '功能码3、4、10：根据服务器要求，最大读写120个字，遥信最大240个，遥控1个
        If YzCode = 255 Then YzCode = 0
        ' Each chunk gets a new YzCode as its address, whatever the caller passed in Addr.
        YzCode = YzCode + 1
        Addr = YzCode


        ' The last chunk carries the remainder: 3840 bytes give 73 chunks of 52 and one of 44.
        If DataLeng > start Then
            ByteLeng = start
        Else
            ByteLeng = DataLeng
        End If

        ReadSuccess = False
        ' A set Com_Err fails the call before sending.
        If Com_Err = True Then GoTo PErr

        ' Function 9 sends a command: an address plus a 2-byte value taken from DataLeng.
        ' WritePicture uses it with the values 0, 1 and 2.
        If FunNum = 9 Then
            ReDim SendBytes(9)
            SendBytes(0) = Addr
            SendBytes(1) = FunNum
            SendBytes(2) = CByte((StartAddr + RXByteNumTmp) >> 24)
            SendBytes(3) = CByte(((StartAddr + RXByteNumTmp) >> 16) And &HFF)
            SendBytes(4) = CByte(((StartAddr + RXByteNumTmp) >> 8) And &HFF)
            SendBytes(5) = CByte(((StartAddr + RXByteNumTmp)) And &HFF)
            SendBytes(6) = CByte(ByteLeng >> 8)
            SendBytes(7) = CByte(ByteLeng And &HFF)
            CRCH = &HFF           '计算CRC
            CRCL = &HFF

            For i = 0 To 7
                Calc_CRC(SendBytes(i))
            Next

            SendBytes(8) = CRCL
            SendBytes(9) = CRCH

        ElseIf FunNum = 10 Then   '写多字
            ' Function 10 frame: 7 header bytes, ByteLeng data bytes and 2 CRC bytes; the address
            ' advances by the bytes already sent, RXByteNumTmp.
            ReDim SendBytes(8 + ByteLeng)
            SendBytes(0) = Addr
            SendBytes(1) = FunNum
            SendBytes(2) = CByte((StartAddr + RXByteNumTmp) >> 24)
            SendBytes(3) = CByte(((StartAddr + RXByteNumTmp) >> 16) And &HFF)
            SendBytes(4) = CByte(((StartAddr + RXByteNumTmp) >> 8) And &HFF)
            SendBytes(5) = CByte(((StartAddr + RXByteNumTmp)) And &HFF)
            SendBytes(6) = CByte(ByteLeng)

            If ByteLeng = 0 Then
                SendBytes(7) = "&h" & ByteNum.Substring(RXByteNumTmp * 2, 2)
            ElseIf ByteLeng >= 1 Then
                For i = 0 To ByteLeng - 1
                    ' Each byte comes from two hex characters at offset (RXByteNumTmp + i) * 2; a
                    ' string such as "&h0A" converts to the byte 10 on assignment. ByteNum must
                    ' hold at least 2 * DataLeng characters.
                    SendBytes(7 + i) = "&h" & ByteNum.Substring(i * 2 + RXByteNumTmp * 2, 2)
                Next
            End If
            CRCH = &HFF           '计算CRC
            CRCL = &HFF

            ' The CRC covers indices 0 to 6 + ByteLeng, everything before the two CRC bytes.
            For i = 0 To 8 + ByteLeng - 2
                Calc_CRC(SendBytes(i))
            Next

            SendBytes(7 + ByteLeng) = CRCL
            SendBytes(8 + ByteLeng) = CRCH
        End If

        ' Only the USB link is used; without it the call fails without sending.
        If USB_Com Then
            If USB_HID_9700.WriteReport(SendBytes) = 0 Then GoTo PErr
        Else
            GoTo PErr

        End If

        '发送完毕准备读取返回数据
        If FunNum = 9 Then
            ' The reply is expected to be as long as the request, so the receive buffer is sized
            ' like the sent frame.
            ReDim SendBytes(9)
        ElseIf FunNum = 10 Then
            ReDim SendBytes(8 + ByteLeng)
        End If

        ' 1 s timeout. Unlike ReadWriteData there is no retry, and a timeout fails the whole call.
        Tmr_Rxd_Flag = False
        System.Threading.Interlocked.Exchange(Tmr_Rxd_ArmTicks, DateTime.UtcNow.Ticks)
        Tmr_Rxd.Interval = 1000
        Tmr_Rxd.Enabled = True
        Do
            If USB_HID_9700.ReadReport(SendBytes) Then Exit Do
            If Tmr_Rxd_Flag = True Then GoTo PErr
            Application.DoEvents()
        Loop
        Tmr_Rxd.Enabled = False

        ' A reply whose last two bytes don't match the CRC of the rest fails the call.
        CRCH = &HFF           '校验
        CRCL = &HFF
        For i = 0 To SendBytes.Length - 3
            Calc_CRC(SendBytes(i))
            Application.DoEvents()
        Next
        If SendBytes(SendBytes.Length - 2) <> CRCL Or SendBytes(SendBytes.Length - 1) <> CRCH Then GoTo PErr
        ReadSuccess = True
        If startProgressBar <> -1 Then
            ' Same progress formula as ReadWriteData, with RXByteNumTmp \ 52 as the chunk index.
            ProgressBar.Value = startProgressBar + Math.Floor(((RXByteNumTmp \ start) + 1) * (endProgressBar - startProgressBar) / RXDataLeng)
        End If
        ' If bytes remain, the offset advances by one chunk and LOOP1 builds the next frame.
        If DataLeng > start Then
            RXByteNumTmp += start
            DataLeng = DataLeng - start
            GoTo LOOP1
        End If
' Common exit: ComData_Err mirrors the outcome and Com_Hold is released.
PErr:
        If ReadSuccess = False Then ComData_Err = True Else ComData_Err = False
        Com_Hold = False
        Return ReadSuccess
    End Function
    ''' <summary>
    ''' Shared timeout timer for all transfers; its Elapsed handler only sets Tmr_Rxd_Flag, which
    ''' the wait loops poll.
    ''' </summary>
    Public WithEvents Tmr_Rxd As New System.Timers.Timer   '接收返回数据，超时计时器
    ' UTC time, in ticks, at which a wait last armed Tmr_Rxd.
    Private Tmr_Rxd_ArmTicks As Long
    ''' <summary>
    ''' System.Timers.Timer raises Elapsed on a pool thread, so an event from an earlier arming can
    ''' arrive after a new wait has begun. Its SignalTime, converted to UTC ticks, is compared with
    ''' the last arm time, and the event is ignored when it is not later, so a stale event cannot
    ''' end a newer wait. The timer is then stopped so the flag is set once per arming.
    ''' </summary>
    Public Sub Tmr_Rxd_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tmr_Rxd.Elapsed
        If CType(e, System.Timers.ElapsedEventArgs).SignalTime.ToUniversalTime.Ticks <= System.Threading.Interlocked.Read(Tmr_Rxd_ArmTicks) Then Return
        Tmr_Rxd_Flag = True
        Tmr_Rxd.Enabled = False
    End Sub

    '得到提示信息
    Public Function Info(ByVal inftxt As ParaSet_9700.info_Text) As String
        ' Any language other than simplified or traditional Chinese uses the English table.
        If Language = _Language._中文简体 Then
            Return ParaSet_9700.info_Text_C(inftxt)
        ElseIf Language = _Language._繁體中文 Then
            Return ParaSet_9700.info_Text_TW(inftxt)
        Else
            Return ParaSet_9700.info_Text_E(inftxt)
        End If
    End Function

    '填充下拉框
    Public Sub AddComboItem(ByRef Combo As System.Windows.Forms.ComboBox, ByVal Str_C() As String, ByVal Str_TW() As String, ByVal Str_E() As String)
        ' Cleared first so a repeated call replaces the items instead of appending to them.
        Combo.Items.Clear()
        If Language = _Language._中文简体 Then
            Combo.Items.AddRange(Str_C)
        ElseIf Language = _Language._繁體中文 Then
            Combo.Items.AddRange(Str_TW)
        Else
            Combo.Items.AddRange(Str_E)
        End If
    End Sub

    ''' <summary>
    ''' Formats Sec * multiple as text, dropping zero parts below one day: 45 gives "45s", 125 gives
    ''' "2min 5s", 3605 gives "1h 5s", 3660 gives "1h 1min ". From one day up all four parts are
    ''' shown: 90061 gives "1d 1h 1min 1s" and 86400 gives "1d 0h 0min 0s". A fractional product
    ''' keeps its fraction in the seconds, e.g. 12.5 gives "12.5s".
    ''' </summary>
    Public Function DisTime(ByVal Sec As UInt32, Optional ByVal multiple As Decimal = 1) As String
        Dim TotalSec As Decimal = multiple * Sec
        If TotalSec < 60 Then
            Return CStr(TotalSec) & "s"
        ElseIf TotalSec < 3600 Then
            If (TotalSec Mod 60) = 0 Then
                Return CStr(Int(TotalSec) \ 60) & "min "
            Else
                Return CStr(Int(TotalSec) \ 60) & "min " & CStr(TotalSec Mod 60) & "s"
            End If
        ElseIf TotalSec < 86400 Then
            If (Int(TotalSec Mod 3600) \ 60) = 0 Then
                If (TotalSec Mod 3600) Mod 60 = 0 Then
                    Return CStr(Int(TotalSec) \ 3600) & "h "
                Else
                    Return CStr(Int(TotalSec) \ 3600) & "h " & CStr((TotalSec Mod 3600) Mod 60) & "s"
                End If
            Else
                If (TotalSec Mod 3600) Mod 60 = 0 Then
                    Return CStr(Int(TotalSec) \ 3600) & "h " & CStr(Int(TotalSec Mod 3600) \ 60) & "min "
                Else
                    Return CStr(Int(TotalSec) \ 3600) & "h " & CStr(Int(TotalSec Mod 3600) \ 60) & "min " & CStr((TotalSec Mod 3600) Mod 60) & "s"
                End If
            End If
        Else
            Return CStr(Int(TotalSec) \ 86400) & "d " & CStr(Int(TotalSec Mod 86400) \ 3600) & "h " & CStr(Int((TotalSec Mod 86400) Mod 3600) \ 60) & "min " & CStr(TotalSec Mod 86400 Mod 3600 Mod 60) & "s"
        End If
    End Function
    ''' <summary>
    ''' Maps num between two sets of values and returns it as Object. When selected, 0→2, 3→5 and
    ''' 6→4; when not, 2→0, 5→3, 4→6, and also 1→0. Any other value passes through unchanged.
    ''' </summary>
    Public Function SetStartValue(ByVal num As UInt16, ByVal selected As Boolean)
        If selected = True Then
            Select Case num
                Case 0 : Return 2
                Case 3 : Return 5
                Case 6 : Return 4
                Case Else : Return num
            End Select
        Else
            Select Case num
                Case 1 : Return 0
                Case 2 : Return 0
                Case 4 : Return 6
                Case 5 : Return 3
                Case Else : Return num
            End Select
        End If
    End Function
    Public Function ReadEventlog() As Boolean
        Try
            ' The bar moves through 40, 60, 85 and 95 as the read proceeds.
            ProgressBar.Value = 40
            ' Two header words at 10000: InData(0) is the record count and InData(1) the split
            ' point used when reversing at the end.
            If ReadWriteData(ModAddr, 3, 10000, 2) = False Then Return False
            ProgressBar.Value = 60
            Dim End_Number As Short = InData(0)
            Dim Lat_Ten As Short = InData(1)
            Dim ShortAddr As Short
            Dim j As Short
            Dim EventKind As Byte
            ' No records gives an empty EventRecord and success; the Finally block still raises
            ' ReadOverEvent.
            If End_Number = 0 Then ReDim EventRecord(-1) : Return True
            ReDim EventRecord(End_Number - 1)
            ' Each record is 6 words from 10002; ReadWriteData splits the read into chunks, and
            ' InData ends up holding all End_Number * 6 words in order.
            If ReadWriteData(ModAddr, 3, 10002, End_Number * 6) = False Then Return False

            ProgressBar.Value = 85

            Dim StrInData As String
            j = 0
            For ShortAddr = 0 To End_Number * 6 - 1 Step 6
                ' Word 0 of a record holds the event kind in its high byte and the item code in
                ' its low byte.
                EventKind = InData(ShortAddr) >> 8
                Select Case EventKind
                    Case 0
                        EventRecord(j).EventType = Info(ParaSet_9700.info_Text.开停机事件)
                        StrInData = GetLanString(InData(ShortAddr) Mod 256, ParaSet_9700.StartEvent_C, ParaSet_9700.StartEvent_TW, ParaSet_9700.StartEvent_E)
                    Case 1
                        EventRecord(j).EventType = " "
                        StrInData = " "
                    Case 2, 3, 4, 5, 6, 7
                        EventRecord(j).EventType = GetLanString(EventKind, ParaSet_9700.ActionStr_C, ParaSet_9700.ActionStr_TW, ParaSet_9700.ActionStr_E)
                        StrInData = GetLanString(InData(ShortAddr) Mod 256, ParaSet_9700.AlarmStr_C, ParaSet_9700.AlarmStr_TW, ParaSet_9700.AlarmStr_E)
                        ' Item code 16 carries a J1939 fault in words 4 and 5.
                        If (InData(ShortAddr) Mod 256) = 16 Then
                            Dim J1939code As UInt32 = CU16toUInt32(InData(ShortAddr + 4), InData(ShortAddr + 5))
                            Dim FMI As Integer = InData(ShortAddr + 5) And &HFF
                            ' SPN takes bits 16-23 from the high byte of word 5, bits 8-15 from
                            ' the low byte of word 4 and bits 0-7 from the high byte of word 4;
                            ' FMI is the low byte of word 5. Example: word 4 = 3412h and word 5 =
                            ' 0305h give SPN 31234h = 201268 and FMI 5.
                            Dim SPN As UInt32 = (CUInt(InData(ShortAddr + 5) >> 8) << 16) + ((InData(ShortAddr + 4) And &HFFS) << 8) + (InData(ShortAddr + 4) >> 8)
                            EventRecord(j).Remark = "SPN:" & CStr(SPN And &HFFFFFF) & ",FMI:" & CStr(FMI)
                        Else : EventRecord(j).Remark = ""
                        End If
                    Case Else
                        EventRecord(j).EventType = " "
                        StrInData = " "
                End Select
                ' An empty description stops decoding, and later entries keep their default
                ' values.
                If Len(StrInData) = 0 Then Exit For
                EventRecord(j).EventItem = StrInData
                '告警记录的时间
                EventRecord(j).EventDate = "20" & Right(Format(InData(ShortAddr + 1) >> 8, "00"), 2) & "-" & _
                Right(Format(InData(ShortAddr + 1) Mod 256, "00"), 2) & "-" & _
                Right(Format(InData(ShortAddr + 2) >> 8, "00"), 2)
                ' Words 1 to 3 hold year and month, day and hour, minute and second, one per byte
                ' with the high byte first; the date above is "20" plus the two-digit year, and
                ' the time reads hh:mm:ss.
                EventRecord(j).EventTime = Format(InData(ShortAddr + 2) Mod 256, "00") & ":" & _
                Format(InData(ShortAddr + 3) >> 8, "00") & ":" & _
                Format(InData(ShortAddr + 3) Mod 256, "00")
                j = j + 1
            Next

            ProgressBar.Value = 95
            ' Below 999 records, or when Lat_Ten is 0, the whole array is reversed. Otherwise the
            ' entries before Lat_Ten and those from Lat_Ten on are each reversed in place: with
            ' 999 records and Lat_Ten 300, entries 0-299 and 300-998 are reversed separately.
            If End_Number < 999 Then
                Array.Reverse(EventRecord)
            ElseIf Lat_Ten = 0 Then
                Array.Reverse(EventRecord)
            Else
                Array.Reverse(EventRecord, 0, Lat_Ten)
                Array.Reverse(EventRecord, Lat_Ten, End_Number - Lat_Ten)
            End If
            Return True
        Catch ex As Exception
            Return False
        Finally
            RaiseEvent ReadOverEvent()
        End Try
    End Function

    Public Event ReadOverEvent()
    Public Event Clear_Event()
    Public Event ReadMoreOverEvent_Big()
    Public Event Clear_MoreEvent()

    ''' <summary>
    ''' Sends two function-6 writes of value 0, to 10000 and then 10001; Clear_Event is raised only
    ''' when both succeed. On USB the Addr of 0 is replaced by YzCode.
    ''' </summary>
    Public Function ClearEvent() As Boolean

        If ReadWriteData(0, 6, 10000, 0) = False Then Return False
        If ReadWriteData(0, 6, 10001, 0) = False Then Return False
        RaiseEvent Clear_Event()
        Return True
    End Function

    Public Enum ReadPWResult
        通讯失败
        密码正确
        密码错误
        ' WorkMain_9700's names: a failed read gets a message, a cancelled dialog ends silently.
        WrongPassword = 通讯失败
        ''' <summary>
        ''' Numerically 通讯失败 is 0, 密码正确 is 1 and 密码错误 is 2, so each alias compares equal to the
        ''' Chinese member it names.
        ''' </summary>
        CancelPassword = 密码错误
    End Enum

    ''' <summary>
    ''' Reads one word at Addr_Config_Module + 3 as the module password. If it differs from
    ''' InputPassword the InPW dialog is shown; on OK the module value is copied into InputPassword,
    ''' so later calls pass without a dialog. Cancelling returns 密码错误 and a failed read returns
    ''' 通讯失败.
    ''' </summary>
    Public Function ReadModulePassword() As ReadPWResult
        If ReadWriteData(ModAddr, 3, Mod_Enum_9700.Addr_Config_Module + 3, 1) = False Then
            Return ReadPWResult.通讯失败
        End If
        ModPassword = InData(0)
        If ModPassword <> InputPassword Then
            Using rPw As New InPW
                If rPw.ShowDialog() = DialogResult.OK Then
                    InputPassword = ModPassword
                    Return ReadPWResult.密码正确
                Else
                    Return ReadPWResult.密码错误
                End If
            End Using
        End If
        Return ReadPWResult.密码正确
    End Function


    ''' <summary>
    ''' Steps run in order: command 0, then command 1 at 8008000h, then the picture bytes written
    ''' there with function 10, and finally command 2 at address 0. Any failed step stops the
    ''' sequence and returns False.
    ''' </summary>
    Public Function WritePicture() As Boolean
        Dim i, j As Integer
        If ReadWritePic(0, 9, &H8008000, 0) = False Then Return False '写第一个数据
        If ReadWritePic(0, 9, &H8008000, 1) = False Then Return False '引导程序升级命令，写第2个数据为1
        Dim ByteNum As String = ""
        ' PicData95 is read as 16 rows of 240 bytes, each turned into two hex digits (10 becomes
        ' "0A"), giving 3840 bytes as 7680 characters; the download moves the bar from 90 to 100.
        For i = 0 To 15
            For j = 0 To 239
                ByteNum = ByteNum + Right("0" & Hex(PicData95(i, j)), 2)
            Next
        Next
        If ReadWritePic(0, 10, &H8008000, Len(ByteNum) / 2, ByteNum, 90, 100) = False Then Return False '下载图片文件

        If ReadWritePic(0, 9, 0, 2) = False Then Return False '引导程序升级，写数据
        ProgressBar.Value = 100

        Return True
    End Function
    ''' <summary>
    ''' Stored in each ListView item's Tag by Add_Item: the item's position, its array index and a
    ''' Series_ID of -1.
    ''' </summary>
    Public Structure Item_Info
        Public ListviewItem_ID As Byte
        Public ArrItem_Index As UInt16
        Public Series_ID As SByte
    End Structure

    ''' <summary>
    ''' Writes a hex string in frames of up to 104 characters, i.e. 52 bytes. Here DataLeng counts
    ''' hex characters, so RXByteNumTmp / 2 is the byte offset added to StartAddr.
    ''' </summary>
    Public Function ReadWriteZiKu(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As System.UInt64, ByVal DataLeng As UInt64, Optional ByVal ByteNum As String = "0") As Boolean
        Dim RXByteNum As UInt16 = 0
        Dim SendBytes(0) As Byte
        Dim i, ByteLeng, Leng, start As UInt16
        Dim ReadSuccess As Boolean
        Dim StartPos As Byte = 3
        Dim ByteNumStr As Byte = 3
        Dim RXDataNum As UInt16 = 0
        Dim RXByteNumTmp As UInt16 = 0

        Dim LoopNumber As UInt64 = DataLeng
        '字库数据还要等待写入FLASH的时间较长   
        If USB_Com = False Then Exit Function

' Without a USB link the function has already returned False above, before Com_Hold or ComData_Err
' are touched; from here any runtime error jumps to PErr.
On Error GoTo PErr
        Com_Hold = True

LOOP1:

        '功能码3、4、10：根据服务器要求，最大读写120个字，遥信最大240*8个bit，遥控1个
        If YzCode = 255 Then YzCode = 0
        YzCode = YzCode + 1

        Addr = YzCode

        ' 104 hex characters make 52 data bytes per frame.
        start = 104


        If DataLeng > start Then
            ByteLeng = start
        Else
            ByteLeng = DataLeng
        End If
LOOP2:
        ReadSuccess = False
        If Com_Err = True Then GoTo PErr

        If FunNum = 9 Then
            ReDim SendBytes(9)
            SendBytes(0) = Addr
            SendBytes(1) = FunNum
            ' Function 9 uses StartAddr as given, without the chunk offset.
            SendBytes(2) = CByte((StartAddr) >> 24)
            SendBytes(3) = CByte(((StartAddr) >> 16) And &HFF)
            SendBytes(4) = CByte(((StartAddr) >> 8) And &HFF)
            SendBytes(5) = CByte(((StartAddr)) And &HFF)
            SendBytes(6) = CByte(ByteLeng >> 8)
            SendBytes(7) = CByte(ByteLeng And &HFF)
            CRCH = &HFF           '计算CRC
            CRCL = &HFF

            For i = 0 To 7
                Calc_CRC(SendBytes(i))
            Next

            SendBytes(8) = CRCL
            SendBytes(9) = CRCH

        ElseIf FunNum = 10 Then   '写多字
            '需要发送的数据长度=7(包头)+ByteLeng/2(每个字节用两个16进制字符表示)+1(校验码1字节)+1(校验码1字节)
            ReDim SendBytes(7 + ByteLeng / 2 + 1)
            SendBytes(0) = Addr
            SendBytes(1) = FunNum
            ' The address advances by bytes sent: after the first chunk RXByteNumTmp is 104, so
            ' the next frame targets StartAddr + 52.
            SendBytes(2) = CByte(((StartAddr) + RXByteNumTmp / 2) >> 24)
            SendBytes(3) = CByte((((StartAddr) + RXByteNumTmp / 2) >> 16) And &HFF)
            SendBytes(4) = CByte((((StartAddr) + RXByteNumTmp / 2) >> 8) And &HFF)
            SendBytes(5) = CByte((((StartAddr) + RXByteNumTmp / 2)) And &HFF)
            SendBytes(6) = CByte(ByteLeng / 2)

            If ByteLeng = 0 Then
                SendBytes(7) = "&h" & ByteNum.Substring(RXByteNumTmp * 2, 2)
            ElseIf ByteLeng / 2 >= 1 Then
                For i = 0 To ByteLeng / 2 - 1
                    ' Characters are taken from offset RXByteNumTmp + i * 2, both counted in
                    ' characters.
                    SendBytes(7 + i) = "&h" & ByteNum.Substring(i * 2 + RXByteNumTmp, 2)
                Next
            End If

            CRCH = &HFF           '计算CRC
            CRCL = &HFF

            For i = 0 To 6 + ByteLeng / 2
                Calc_CRC(SendBytes(i))
            Next

            SendBytes(7 + ByteLeng / 2) = CRCL
            SendBytes(8 + ByteLeng / 2) = CRCH
        End If


        If USB_Com Then
            If USB_HID_9700.WriteReport(SendBytes) = 0 Then GoTo PErr
        Else

        End If

        '发送完毕准备读取返回数据
        ReDim SendBytes(9)
        ' The reply buffer is 10 bytes, or 9 + ByteLeng for function 10.
        If FunNum = 10 Then
            ReDim SendBytes(7 + ByteLeng + 1)
        End If

        ' 500 ms wait. The reply is not checked and a timeout does not fail the call; only a
        ' failed WriteReport, Com_Err or a runtime error returns False.
        Tmr_Rxd_Flag = False
        System.Threading.Interlocked.Exchange(Tmr_Rxd_ArmTicks, DateTime.UtcNow.Ticks)
        Tmr_Rxd.Interval = 500 '有些机型时间测得太短，读数据会失败
        Tmr_Rxd.Enabled = True
        Do Until Tmr_Rxd_Flag = True
            If USB_HID_9700.ReadReport(SendBytes) Then Exit Do

            If Tmr_Rxd_Flag = True Then Exit Do
            Application.DoEvents()
        Loop
        Tmr_Rxd.Enabled = False

        '如果是下载字库
        If NowWriteZK = True Then
            ' Progress runs from 30 to 100 by chunks done, measured before DataLeng is reduced.
            ' Example: LoopNumber 1040 gives 10 chunks; the first frame leaves the bar at 30, the
            ' second at 37.
            ProgressBar.Value = 30 + (LoopNumber \ start - DataLeng \ start) * 70 / IIf(LoopNumber \ start = 0, 1, LoopNumber \ start)
        End If

        If DataLeng > start Then
            RXByteNumTmp += start
            DataLeng = DataLeng - start
            GoTo LOOP1
        End If

        ReadSuccess = True
PErr:
        If ReadSuccess = False Then ComData_Err = True Else ComData_Err = False
        Com_Hold = False
        ' NowWriteZK is cleared on every exit through PErr, so the progress display covers only
        ' one call after it is set.
        NowWriteZK = False
        Return ReadSuccess
    End Function

    ''' <summary>
    ''' 读写字库， FunNum：09表示命令，10表示写多字
    ''' </summary>
    ''' <param name="ByteNum">初值为0，字库数据的16进制字符串，每个字节占2个字符</param>
    Public Function ReadWriteZiKu(ByVal Addr As Byte, _
                               ByVal FunNum As Byte, _
                               ByVal StartAddr As System.UInt64, _
                               ByVal DataLeng As Integer, _
                               Optional ByVal ByteNum As String = "0", _
                               Optional ByVal writeFont As Boolean = False, _
                               Optional ByVal startProgressBar As Integer = 0, _
                               Optional ByVal endProgressBar As Integer = 0) As Boolean
        Dim RXByteNum As UInt16 = 0
        Dim SendBytes(0) As Byte
        Dim i, ByteLeng, Leng, start As UInt16
        Dim ReadSuccess As Boolean
        Dim StartPos As Byte = 3
        Dim ByteNumStr As Byte = 3
        Dim RXDataNum As UInt16 = 0
        Dim RXByteNumTmp As UInt16 = 0


        Dim LoopNumber As Integer = DataLeng

        ' ComStyle 4 returns False at once, before any shared state is touched.
        If ComStyle = 4 Then Exit Function

On Error GoTo PErr
        Com_Hold = True

        ' Same 104-character frames as the other overload.
        start = 104

LOOP1:
        '功能码3、4、10：根据服务器要求，最大读写120个字，遥信最大240*8个bit，遥控1个
        If YzCode = 255 Then YzCode = 0
        YzCode = YzCode + 1


        Addr = YzCode

        If DataLeng > start Then
            ByteLeng = start
        Else
            ByteLeng = DataLeng
        End If
LOOP2:
        ReadSuccess = False
        If Com_Err = True Then GoTo PErr

        If FunNum = 9 Then
            ReDim SendBytes(9)
            SendBytes(0) = Addr
            SendBytes(1) = FunNum
            SendBytes(2) = CByte(StartAddr >> 24)
            SendBytes(3) = CByte((StartAddr >> 16) And &HFF)
            SendBytes(4) = CByte((StartAddr >> 8) And &HFF)
            SendBytes(5) = CByte((StartAddr) And &HFF)
            SendBytes(6) = CByte(ByteLeng >> 8)
            SendBytes(7) = CByte(ByteLeng And &HFF)
            CRCH = &HFF           '计算CRC
            CRCL = &HFF

            For i = 0 To 7
                Calc_CRC(SendBytes(i))
            Next

            SendBytes(8) = CRCL
            SendBytes(9) = CRCH

        ElseIf FunNum = 10 Then   '写多字
            '需要发送的数据长度=7(包头)+ByteLeng/2(每个字节用两个16进制字符表示)+1(校验码1字节)+1(校验码1字节)
            ReDim SendBytes(7 + ByteLeng / 2 + 1)
            SendBytes(0) = Addr
            SendBytes(1) = FunNum
            ' Same addressing as the other overload: the byte offset RXByteNumTmp / 2 is added to
            ' StartAddr.
            SendBytes(2) = CByte(((StartAddr) + RXByteNumTmp / 2) >> 24)
            SendBytes(3) = CByte((((StartAddr) + RXByteNumTmp / 2) >> 16) And &HFF)
            SendBytes(4) = CByte((((StartAddr) + RXByteNumTmp / 2) >> 8) And &HFF)
            SendBytes(5) = CByte((((StartAddr) + RXByteNumTmp / 2)) And &HFF)
            SendBytes(6) = CByte(ByteLeng / 2)

            If ByteLeng = 0 Then
                SendBytes(7) = "&h" & ByteNum.Substring(RXByteNumTmp * 2, 2)
            ElseIf (ByteLeng / 2) >= 1 Then
                For i = 0 To ByteLeng / 2 - 1
                    SendBytes(7 + i) = "&h" & ByteNum.Substring(i * 2 + RXByteNumTmp, 2)
                Next
            End If

            CRCH = &HFF           '计算CRC
            CRCL = &HFF

            For i = 0 To 6 + ByteLeng / 2
                Calc_CRC(SendBytes(i))
            Next

            SendBytes(7 + ByteLeng / 2) = CRCL
            SendBytes(8 + ByteLeng / 2) = CRCH
        End If


        If USB_Com Then
            If USB_HID_9700.WriteReport(SendBytes) = 0 Then GoTo PErr
        Else
            ' Without the USB link the call fails without sending.
            GoTo PErr
        End If

        '发送完毕准备读取返回数据
        ReDim SendBytes(9)
        If FunNum = 10 Then
            ReDim SendBytes(7 + ByteLeng + 1)
        End If

        Tmr_Rxd_Flag = False
        System.Threading.Interlocked.Exchange(Tmr_Rxd_ArmTicks, DateTime.UtcNow.Ticks)
        ' 300 ms wait; as in the other overload, the reply is not checked and a timeout does not
        ' fail the call.
        Tmr_Rxd.Interval = 300 '设置字体测试时间最小
        Tmr_Rxd.Enabled = True
        Do Until Tmr_Rxd_Flag = True
            If USB_HID_9700.ReadReport(SendBytes) Then Exit Do

            If Tmr_Rxd_Flag = True Then Exit Do
            Application.DoEvents()
        Loop
        Tmr_Rxd.Enabled = False

        '如果是写字体则把进度显示
        If writeFont = True Then
            ' Progress is startProgressBar + chunksDone * span / totalChunks, with a divisor of at
            ' least 1. Example: 520 characters make 5 chunks; over 0-100 the bar reads 0, 20, 40,
            ' 60 and 80 as the frames are sent.
            ProgressBar.Value = startProgressBar _
                + (RXByteNumTmp \ start) _
                * (endProgressBar - startProgressBar) / IIf(LoopNumber \ start = 0, 1, LoopNumber \ start)
        End If

        If DataLeng > start Then
            RXByteNumTmp += start
            DataLeng = DataLeng - start
            GoTo LOOP1
        End If
        ReadSuccess = True
PErr:
        If ReadSuccess = False Then ComData_Err = True Else ComData_Err = False
        Com_Hold = False
        NowWriteZK = False
        Return ReadSuccess
    End Function


    ''' <summary>
    ''' Truncates the sender's Text so its byte length in the system default code page stays within
    ''' MaxByte - 2, keeping whole characters. sender is late-bound and needs Text and
    ''' SelectionStart. Example: MaxByte 20 with 21 ASCII characters keeps 18.
    ''' </summary>
    Public Sub ChkTxtMaxByte(ByVal sender As Object, Optional ByVal MaxByte As Integer = 20)
        MaxByte -= 2

        Dim i, j As Integer
        If System.Text.Encoding.Default.GetBytes(sender.Text).Length > MaxByte Then
            ' Prefixes are measured from half the limit upward; the first that reaches the limit
            ' exactly is kept, and one that overshoots, such as a two-byte character straddling
            ' the limit, is cut one character shorter.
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
        ' Reached only when no cut was made; the caret moves to the end.
        sender.SelectionStart = sender.Text.Length
    End Sub

    '事件记录清零
    Public Function ClearMoreEvent() As Boolean

        ' Same as ClearEvent but for 30000 and 30001, raising Clear_MoreEvent.
        If ReadWriteData(0, 6, 30000, 0) = False Then Return False
        If ReadWriteData(0, 6, 30001, 0) = False Then Return False
        RaiseEvent Clear_MoreEvent()
        Return True
    End Function

    ''' <summary>
    ''' Refills the ListView from the display item names for the current language. Each Tag gets a
    ''' boxed copy of Item, so reusing one structure in the loop does not change earlier items. More
    ''' than 256 names would overflow CByte.
    ''' </summary>
    Public Sub Add_Item(ByVal Lvw As ListView)
        Lvw.Items.Clear()
        Dim ItemStr() As String
        Dim Item As Item_Info
        Dim ListviewItem As ListViewItem
        Dim Item_Str As String
        If Language = _Language._中文简体 Then
            ItemStr = ParaSet_9700.Display_Item_C
        ElseIf Language = _Language._繁體中文 Then
            ItemStr = ParaSet_9700.Display_Item_TW
        Else
            ItemStr = ParaSet_9700.Display_Item_E
        End If
        Dim Item_ID As Integer = 0
        For Each Item_Str In ItemStr
            ListviewItem = New ListViewItem(Item_Str)
            Item.ListviewItem_ID = CByte(Item_ID)
            Item.ArrItem_Index = Item_ID
            Item.Series_ID = -1
            ListviewItem.Tag = Item
            Lvw.Items.Add(ListviewItem)
            Item_ID = Item_ID + 1
        Next
    End Sub

    '读事件记录
    Public Function ReadMoreEventlog_Big() As Boolean '读大容量事件记录
        ' Address stride between records: a 6-word header plus 60 groups of 30 words, 1806 words
        ' in all. Record j starts at 30002 + 1806 * j.
        Dim StartAddr As Integer = 6 + 30 * 60 '每条记录的地址间隔：6个数据的头加60组每组30个数据
        Try
            '首先发送起始和结束事件记录命令
            ProgressBar.Value = 20
            ' Two header words at 30000: the record count and the split point, as in ReadEventlog.
            If ReadWriteData(ModAddr, 3, 30000, 2) = False Then Return False
            ProgressBar.Value = 70
            Dim End_Number As Short = InData(0) '总的记录数
            Dim Lat_Ten As Short = InData(1)
            Dim j As Short

            If End_Number = 0 Then ReDim EventRecord(-1) : Return True
            ReDim EventRecord(End_Number - 1)
            For j = 0 To End_Number - 1 '逐条读取6个数据，得到事件记录
                ' Only the first 6 words of each record are read; InData(2) holds the kind and
                ' item code, and InData(3) to InData(5) the date and time, packed as in
                ' ReadEventlog.
                If ReadWriteData(ModAddr, 3, 30002 + StartAddr * j, 6) = False Then Return False
                ' Mod binds tighter than +, so the bar cycles through 74, 78, 82, 86 and 70 rather
                ' than climbing.
                ProgressBar.Value = 70 + (j + 1) * 4 Mod 20
                Dim Kind As Integer = InData(2) Mod 256    '记录类型

                Select Case InData(2) >> 8
                    Case 0
                        EventRecord(j).EventType = Info(ParaSet_9700.info_Text.开停机事件)
                        EventRecord(j).EventItem = GetLanString(InData(2) Mod 256, ParaSet_9700.StartEvent_C, ParaSet_9700.StartEvent_TW, ParaSet_9700.StartEvent_E)
                    Case 1
                        EventRecord(j).EventType = " "
                        EventRecord(j).EventItem = " "
                    Case 2, 3, 4, 5, 6, 7
                        EventRecord(j).EventType = GetLanString(InData(2) >> 8, ParaSet_9700.ActionStr_C, ParaSet_9700.ActionStr_TW, ParaSet_9700.ActionStr_E)
                        EventRecord(j).EventItem = GetLanString(InData(2) Mod 256, ParaSet_9700.AlarmStr_C, ParaSet_9700.AlarmStr_TW, ParaSet_9700.AlarmStr_E)
                    Case Else
                        EventRecord(j).EventType = " "
                        EventRecord(j).EventItem = " "
                End Select
                '告警记录的时间
                EventRecord(j).EventDate = "20" & Right(Format(InData(3) >> 8, "00"), 2) & "-" & _
                    Right(Format(InData(3) Mod 256, "00"), 2) & "-" & _
                    Right(Format(InData(4) >> 8, "00"), 2)

                EventRecord(j).EventTime = Format(InData(4) Mod 256, "00") & ":" & _
                Format(InData(5) >> 8, "00") & ":" & _
                Format(InData(5) Mod 256, "00")

                ' Kept so the record's detail can be read later with ReadMoreEventlog_Small, whose
                ' layout (header at the address, 60 groups of 30 words from address + 6) matches
                ' the stride above.
                EventRecord(j).MoreEvent_SmallAddr = 30002 + StartAddr * j

            Next

            ProgressBar.Value = 95

            ' The threshold is 5 here, against 999 in ReadEventlog; the split-reverse logic is
            ' otherwise the same.
            If End_Number < 5 Then
                Array.Reverse(EventRecord)
            ElseIf Lat_Ten = 0 Then
                Array.Reverse(EventRecord)
            Else
                Array.Reverse(EventRecord, 0, Lat_Ten)
                Array.Reverse(EventRecord, Lat_Ten, End_Number - Lat_Ten)
            End If

            Return True
        Catch ex As Exception
            ' Exceptions return False; ReadMoreOverEvent_Big is raised on every exit.
            Return False
        Finally
            RaiseEvent ReadMoreOverEvent_Big()
        End Try
    End Function

    ''' <summary>
    ''' Reads the snapshot groups of one large event record at startAddr into MoreEventRecord,
    ''' filling 60 rows when the header count is nonzero and returning an empty array when it is 0.
    ''' </summary>
    Public Function ReadMoreEventlog_Small(ByVal startAddr As UInt32) As Boolean
        Dim j As Short
        Dim ItemNumber As Integer = 30   '每组30个数据

        Try
            ProgressBar.Value = 15
            '首先发送起始和结束事件记录命令
            If ReadWriteData(ModAddr, 3, startAddr, 2) = False Then Return False
            Dim End_Number As Short = InData(0) '总的记录数
            Dim Lat_Ten As Short = InData(1)
            If End_Number = 0 Then ReDim MoreEventRecord(-1) : Return True
            ProgressBar.Value = 30


            ' 1800 words, split by ReadWriteData into 120-word chunks (93 on USB), with the bar
            ' moving from 30 to 100 during the read.
            If ReadWriteData(ModAddr, 3, startAddr + 6, ItemNumber * 60, Nothing, 30, 100) = False Then Return False '读取60组，每组30个数据
            ' Counts above 60 are treated as 60, the number of rows available.
            If End_Number > 60 Then End_Number = 60   '多于60，只取60
            ReDim MoreEventRecord(59)
            For j = 0 To 59
                ' Rows shown as "-" are those below 50 - End_Number, plus rows 50-59 when Lat_Ten
                ' is 0. Example: 10 records with Lat_Ten 0 fill only rows 40-49; with 60 records,
                ' rows 0-49 are all filled.
                If (j < 50 - End_Number) Or (j >= 50 And Lat_Ten = 0) Then
                    MoreEventRecord(j).市电UA = "-"
                    MoreEventRecord(j).市电UB = "-"
                    MoreEventRecord(j).市电UC = "-"
                    MoreEventRecord(j).市电UAB = "-"
                    MoreEventRecord(j).市电UBC = "-"
                    MoreEventRecord(j).市电UCA = "-"
                    MoreEventRecord(j).市电频率 = "-"

                    MoreEventRecord(j).发电UA = "-"
                    MoreEventRecord(j).发电UB = "-"
                    MoreEventRecord(j).发电UC = "-"
                    MoreEventRecord(j).发电UAB = "-"
                    MoreEventRecord(j).发电UBC = "-"
                    MoreEventRecord(j).发电UCA = "-"
                    MoreEventRecord(j).发电频率 = "-"

                    MoreEventRecord(j).A相电流 = "-"
                    MoreEventRecord(j).B相电流 = "-"
                    MoreEventRecord(j).C相电流 = "-"
                    MoreEventRecord(j).水温温度值 = "-"
                    MoreEventRecord(j).油压值 = "-"
                    MoreEventRecord(j).液位值 = "-"
                    MoreEventRecord(j).转速 = "-"
                    MoreEventRecord(j).电池电压 = "-"
                    MoreEventRecord(j).有功功率 = "-"
                    MoreEventRecord(j).无功功率 = "-"

                Else
                    ' Group j starts at word j * 30: words 0-5 are mains voltages, 6 the mains
                    ' frequency in hundredths (5000 shows "50.00"), 7-12 generator voltages, 13
                    ' its frequency, 14-16 phase currents in tenths, 17-20 go through
                    ' GetMonitorValue, 21 is the battery in tenths, and 22-25 are two 32-bit
                    ' powers in tenths.
                    Dim readArrayStart As Integer = j * 30
                    MoreEventRecord(j).市电UA = InData(readArrayStart + 0)
                    MoreEventRecord(j).市电UB = InData(readArrayStart + 1)
                    MoreEventRecord(j).市电UC = InData(readArrayStart + 2)
                    MoreEventRecord(j).市电UAB = InData(readArrayStart + 3)
                    MoreEventRecord(j).市电UBC = InData(readArrayStart + 4)
                    MoreEventRecord(j).市电UCA = InData(readArrayStart + 5)
                    MoreEventRecord(j).市电频率 = Format(InData(readArrayStart + 6) / 100, "0.00")

                    MoreEventRecord(j).发电UA = InData(readArrayStart + 7)
                    MoreEventRecord(j).发电UB = InData(readArrayStart + 8)
                    MoreEventRecord(j).发电UC = InData(readArrayStart + 9)
                    MoreEventRecord(j).发电UAB = InData(readArrayStart + 10)
                    MoreEventRecord(j).发电UBC = InData(readArrayStart + 11)
                    MoreEventRecord(j).发电UCA = InData(readArrayStart + 12)
                    MoreEventRecord(j).发电频率 = Format(InData(readArrayStart + 13) / 100, "0.00")

                    MoreEventRecord(j).A相电流 = Format(InData(readArrayStart + 14) / 10, "0.0")
                    MoreEventRecord(j).B相电流 = Format(InData(readArrayStart + 15) / 10, "0.0")
                    MoreEventRecord(j).C相电流 = Format(InData(readArrayStart + 16) / 10, "0.0")


                    MoreEventRecord(j).水温温度值 = GetMonitorValue(InData(readArrayStart + 17), -1, False)
                    MoreEventRecord(j).油压值 = GetMonitorValue(InData(readArrayStart + 18), -1, False)
                    MoreEventRecord(j).液位值 = GetMonitorValue(InData(readArrayStart + 19), -1, False)
                    MoreEventRecord(j).转速 = GetMonitorValue(InData(readArrayStart + 20), -1, False)
                    MoreEventRecord(j).电池电压 = Format(InData(readArrayStart + 21) / 10, "0.0")
                    ' Each power joins two words through CU16toInt32, with the higher-indexed word
                    ' passed first.
                    MoreEventRecord(j).有功功率 = Format(Val(CU16toInt32(InData(readArrayStart + 23), InData(readArrayStart + 22), False)) / 10, "0.0")
                    MoreEventRecord(j).无功功率 = Format(Val(CU16toInt32(InData(readArrayStart + 25), InData(readArrayStart + 24), False)) / 10, "0.0")


                End If

            Next

            ProgressBar.Value = 100

            Return True
        Catch ex As Exception
            ' Failure returns False; unlike the other readers, no event is raised.
            Return False
        Finally

        End Try
    End Function

    ''' <summary>
    ''' 读组态，没有读完返回false
    ''' </summary>
    ''' <param name="_BigConfig">配置数据对象</param>
    ''' <param name="_barValue">ProgressBar的值</param>
    Function ReadConfig(ByRef _BigConfig As BigConfig, ByVal _barValue As Integer) As Boolean
        ' The bar is set before the read starts. On failure the running work ends: WorkNum is
        ' reset, ComCmd.RConfig cleared, the bar hidden and a localized read-failure message
        ' shown.
        ProgressBar.Value = _barValue
        If _BigConfig.ReadConfig() = False Then
            WorkNum = 0
            ComCmd.RConfig = False
            ProgressBar.Visible = False
            MsgBox(Info(ParaSet_9700.info_Text.读取数据失败), MsgBoxStyle.Information, Info(ParaSet_9700.info_Text.提示))
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' 读组态，没有读完返回false
    ''' </summary>
    ''' <param name="_BigConfig">配置数据对象</param>
    ''' <param name="_barValue">ProgressBar的值</param>
    Function ReadModConfig(ByRef _BigConfig As BigConfig, ByVal _barValue As Integer) As Boolean
        ProgressBar.Value = _barValue
        ' Failure here clears ComCmd.WConfig rather than RConfig and shows the write-failure
        ' message.
        If _BigConfig.ReadModValue() = False Then
            WorkNum = 0
            ComCmd.WConfig = False
            ProgressBar.Visible = False
            MsgBox(Info(ParaSet_9700.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_9700.info_Text.提示))
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' 写组态，没有写完返回false
    ''' </summary>
    ''' <param name="_BigConfig">配置数据对象</param>
    ''' <param name="_CurrBarValue">起始值barValue之前的值</param>
    ''' <param name="_barValue">结束值</param>
    Function WriteConfig(ByRef _BigConfig As BigConfig, ByVal _CurrBarValue As Integer, ByVal _barValue As Integer) As Boolean
        ' On failure the same cleanup as the read helpers runs, with ComCmd.WConfig cleared and
        ' the write-failure message shown.
        If _BigConfig.WriteConfig(_CurrBarValue, _barValue) = False Then
            WorkNum = 0
            ComCmd.WConfig = False
            ProgressBar.Visible = False
            MsgBox(Info(ParaSet_9700.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_9700.info_Text.提示))
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' 9700用作数字量输入的开关
    ''' </summary>
    Public Sub SetInputPic(ByVal VShort As UInt16, ByVal N As Byte, ByVal Pbox As PictureBox)
        ' A set bit N shows the closed switch image; a clear bit shows the open one.
        If BitUshortN(VShort, N) Then
            Pbox.Image = My.Resources.开关_合
        Else
            Pbox.Image = My.Resources.开关_断
        End If
    End Sub

    Public Sub SetOutputPic(ByVal VShort As UInt16, ByVal N As Byte, ByVal Pbox As PictureBox)
        ' A set bit N shows the lit LED image; a clear bit shows the other image.
        If BitUshortN(VShort, N) Then
            Pbox.Image = My.Resources.LED亮
        Else
            Pbox.Image = My.Resources.Green_Ulight
        End If
    End Sub

    ''' <summary>
    ''' 把一段配置数据转化为字符串+00+00+00+00...形式，如果以00结尾，则把00都删除
    ''' </summary>
    ''' <param name="Config">配置</param>
    ''' <param name="Start">开始位置</param>
    ''' <param name="Length">总长度</param>
    ''' <param name="fromModValue">是否是从内存中提取，否则从Indata中提取</param>
    ''' <returns>字符串</returns>
    Public Function stringFromConfig(ByRef Config As BigConfig, ByVal Start As Short, Optional ByVal Length As Short = 10, Optional ByVal fromModValue As Boolean = False) As String
        Dim 二进制 As UInt16
        Dim A() As Byte
        Dim result As String = ""
        Dim bList As New List(Of Byte)

        ' Each word becomes two bytes through BitConverter.GetBytes, low byte first on
        ' little-endian machines, so word 4241h yields 'A' then 'B'. The source is ModValue or
        ' IndataValue, as fromModValue selects.
        For j = 0 To Length - 1
            If fromModValue Then
                二进制 = Config.ConfigList(Start + j).ModValue
            Else
                二进制 = Config.ConfigList(Start + j).IndataValue
            End If

            A = BitConverter.GetBytes(二进制)
            bList.AddRange(A)
        Next

        For k = 0 To bList.Count - 1
            ' A zero byte ends the text when it is the last byte or is followed by another zero; a
            ' lone zero followed by a non-zero byte is kept as Chr(0).
            If bList(k) = 0 Then
                '第二个是字符串结尾符
                If k = bList.Count - 1 Then Exit For
                If bList(k + 1) = 0 Then Exit For
            End If
            If bList(k) < 128 Then
                result = result & Chr(bList(k))
            Else
                If k = bList.Count - 1 Then Exit For
                ' A byte of 128 or more starts a two-byte character: it is combined with the next
                ' byte as high * 256 + low, and k skips that second byte. A lead byte in the final
                ' position is dropped.
                result = result & Chr(bList(k) * 256 + bList(k + 1))

                k += 1
            End If
        Next

        result = result.Trim

        Return result
    End Function
    ''' <summary>
    ''' 把字符串转换成一段数值，字符串长度不足时以00补齐,若超出总长度就截断，小于字符的128直接+整数，否则全部加00
    ''' </summary>
    ''' <param name="str">传入的字符串</param>
    ''' <param name="Config">转换多少内存</param>
    ''' <param name="Start">从第几个地址开始</param>
    ''' <param name="Length">总长度，单位uint16</param>
    Public Sub string2Config(ByVal str As String, ByRef Config As BigConfig, ByVal Start As Short, Optional ByVal Length As Short = 10)
        ' Nothing leaves Config unchanged.
        If str Is Nothing Then Exit Sub
        str = str.Trim
        Dim istr As New List(Of Byte)
        For i As UInt16 = 1 To str.Length
            Dim strtmp As String = Mid(str, i, 1)
            ' Asc gives the code in the system ANSI code page; values outside 0-127 (negative for
            ' some double-byte characters) are stored as two bytes, high first, the order
            ' stringFromConfig reads back.
            Dim Astr As Integer = Asc(strtmp)
            If Astr < 0 Or Astr >= 128 Then
                ' Text is capped at Length * 2 - 2 bytes, so at least the last word stays 0 as the
                ' terminator. Example: Length 10 gives 20 bytes, at most 18 of them text.
                If istr.Count >= Length * 2 - 3 Then Exit For
                '第一个是高8位
                istr.Add((Astr >> 8) And &HFF)
                '第二个是低8位
                istr.Add(Astr And &HFF)
            Else
                If istr.Count >= Length * 2 - 2 Then Exit For
                istr.Add(Astr)
            End If
        Next
        ' The rest of the Length * 2 bytes is filled with zeros.
        For i As UInt16 = istr.Count + 1 To Length * 2
            istr.Add(0)
        Next
        For i As Integer = 0 To Length - 1
            ' ToUInt16 pairs the bytes low-first, the mirror of GetBytes in stringFromConfig, so
            ' "AB" is stored as 4241h and reads back as "AB". Only IndataValue is written.
            Config.ConfigList(Start + i).IndataValue = BitConverter.ToUInt16(istr.ToArray, i * 2)
        Next
    End Sub
    ''' <summary>
    ''' 把Pdata某位置开始的Length个字节转换为字符串。去除最后的00
    ''' </summary>
    ''' <param name="Start">获取起始位置</param>
    ''' <param name="Pdata">把这个变量转为字符串Byte类型</param>
    ''' <param name="Length">转换的字节数</param>
    Public Function stringFromConfig_PLC(ByVal Start As Short, ByVal Pdata() As Byte, Optional ByVal Length As Short = 20) As String
        ' Same decoding as stringFromConfig, applied directly to Length bytes of Pdata from Start;
        ' Pdata needs at least Start + Length elements.
        Dim result As String = ""
        For k = 0 To Length - 1
            If Pdata(Start + k) = 0 Then
                '第二个是字符串结尾符
                If k = Length - 1 Then Exit For
                If Pdata(Start + k + 1) = 0 Then Exit For
            End If
            If Pdata(Start + k) < 128 Then
                result = result & Chr(Pdata(Start + k))
            Else
                If k = Length - 1 Then Exit For
                result = result & Chr(Pdata(Start + k) * 256 + Pdata(Start + k + 1))
                k += 1
            End If
        Next
        result = result.Trim
        Return result
    End Function

    ''' <summary>
    ''' 把字符串赋值到Pdata某位置开始的Length个字节。
    ''' </summary>
    ''' <param name="str">传入的字符串</param>
    ''' <param name="Start">起始位置</param>
    ''' <param name="Pdata">目标字节数组</param>
    ''' <param name="Length">写入的字节数</param>
    Public Sub string2Config_PLC(ByVal str As String, ByVal Start As Short, ByVal Pdata() As Byte, Optional ByVal Length As Short = 20)
        ' Nothing leaves Pdata unchanged.
        If str Is Nothing Then Exit Sub
        str = str.Trim
        Dim istr As New List(Of Byte)
        For i As UInt16 = 1 To str.Length
            Dim strtmp As String = Mid(str, i, 1)
            Dim Astr As Integer = Asc(strtmp)
            If Astr < 0 Or Astr >= 128 Then
                ' Text is capped at Length - 1 bytes, so the last byte stays 0. Example: Length 20
                ' allows 19 bytes of text.
                If istr.Count >= Length - 2 Then Exit For
                '第一个是高8位
                istr.Add((Astr >> 8) And &HFF)
                '第二个是低8位
                istr.Add((Astr And &HFF))
            Else
                If istr.Count >= Length - 1 Then Exit For
                istr.Add(Astr)
            End If
        Next
        ' Padding runs to Length * 2, but only the first Length bytes are copied.
        For i As UInt16 = istr.Count + 1 To Length * 2
            istr.Add(0)
        Next
        For i As Integer = 0 To Length - 1
            ' Pdata is passed ByVal, but an array is a reference type, so these writes change the
            ' caller's array.
            Pdata(Start + i) = istr(i)
        Next
    End Sub

End Module
