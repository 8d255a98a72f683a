' FPC1000M_D's own routines of Common_FPC2000M_D (010's Common_FPC2000M_D.vb, built here too; this part's files
' name it Common_FPC1000M_D): the link accepts an FPC1000M or FPC1000T main module, the event records hold the
' line voltages and phase currents, and the font list is FPC1000D's.
Imports System.Threading
Imports System.Text

Partial Module Common_FPC2000M_D

    ''' <summary>
    ''' Sends register requests of function FunNum and waits for each reply, splitting long function
    ''' 3 and 10 transfers into frames. Read registers go to InData and function 1 bytes to
    ''' RealTimeByteData. Returns True only when every frame got an accepted reply.
    ''' </summary>
    Public Function ReadWriteData(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As ULong, ByVal DataLeng As UShort, Optional ByVal ByteDatas() As Byte = Nothing, _
                Optional ByVal startProgressBar As Integer = -1, Optional ByVal endProgressBar As Integer = -1) As Boolean


        Dim SendData() As Byte                     '要发送的数据
        Dim RData As Boolean                     '返回值
        Dim SendLength, InStart, SendDataLeng, ErrNum As UShort
        Dim ErrNum1 As Byte
        Dim NowAddr, FrameLeng As UShort
        Dim Tmr_OutTimes, ProgressSize As Short
        Dim TCPSendData As Byte()
        ' For any other controller type the call returns False at once, without touching Com_Hold
        ' or ComData_Err.
        If NorleNix.Common.MainConnContrType <> "FPC1000M" And NorleNix.Common.MainConnContrType <> "FPC1000T" Then Exit Function

        Debug.Print("START -------------" + _
                        Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString + _
                        " ReadWriteData功能码" & FunNum & _
                        "起始地址" & vbTab & StartAddr & "长度" & DataLeng)

        InStart = 0
        ErrNum = 0
        ErrNum1 = 3
        ' Tmr_OutTimes is set once per call and is not reset per frame. All frames of one transfer
        ' share three attempts, and the third bad reply or timeout ends the call with failure.
        Tmr_OutTimes = 3

        ' Any run-time error jumps to L1, which reports failure unless RData was already True at
        ' that moment. This includes a byte conversion that overflows or a port exception.
        On Error GoTo L1
        NorleNix.Common.Com_Hold = True
        If NorleNix.Common.ComStyle = NorleNix.Common._ComStyle.Usb Then
            ' Functions 3 and 10 are split into frames of FrameLeng, counted in registers for
            ' function 3 and in bytes for function 10. USB uses 93-register read frames against
            ' 120 on serial and TCP.
            If FunNum = 10 Then
                FrameLeng = 96
            Else
                FrameLeng = 93
            End If

            ' On USB the first frame byte is a rolling value taken from YzCode. It runs 1 to 255,
            ' then wraps to 1 and is never 0. It advances once per call, so every frame of a split
            ' transfer carries the same value, and function 9 and 10 replies are checked against
            ' it.
            If NorleNix.Common.YzCode = &HFF Then NorleNix.Common.YzCode = 0
            NorleNix.Common.YzCode += 1
            Addr = NorleNix.Common.YzCode
        Else
            If FunNum = 10 Then
                FrameLeng = 96
            Else
                FrameLeng = 120
            End If
        End If

        If startProgressBar <> -1 Then
            ' ProgressSize is the frame count; for example, 250 registers in 120-register frames
            ' give Ceiling(2.08) = 3.
            ProgressSize = IIf(DataLeng <= FrameLeng, 1, Math.Ceiling(DataLeng / (FrameLeng)))
        End If

        Do
            ' Only functions 3 and 10 are split; any other function sends DataLeng in one frame
            ' whatever its size.
            If DataLeng > FrameLeng Then
                If FunNum = &H3 Or FunNum = &HA Then
                    SendLength = FrameLeng
                Else
                    SendLength = DataLeng
                End If
            Else
                SendLength = DataLeng
            End If

            Do
                RData = False
                If NorleNix.Common.Com_Err Then GoTo L1
                If NorleNix.Common.ComStyle = NorleNix.Common._ComStyle.TcpClient Then
                    If NorleNix.Common.TCPClient IsNot Nothing AndAlso Not NorleNix.Common.TCPClient.Connected Then
                        GoTo L1
                    End If
                End If

                ' 组成发送数据
                If FunNum = &H1 Then
                    If SendLength <= 8 Then
                        SendDataLeng = 6     '数据帧长度
                    Else
                        ' Bits pack eight per byte, rounded up, plus three header bytes and two
                        ' CRC bytes. For example, 20 bits give 3 data bytes and an 8-byte reply.
                        SendDataLeng = SendLength \ 8 + IIf(SendLength Mod 8 <> 0, 1, 0) + 5   '数据帧长度
                    End If
                    ErrNum = SendDataLeng - 5 '接收到的数据长度应该为 = 发送的字节数-5
                    ErrNum1 = 3
                ElseIf FunNum = &H3 Or FunNum = &H4 Then
                    SendDataLeng = SendLength * 2 + 5   '数据帧长度
                    ErrNum = SendDataLeng - 5 '接收到的数据长度应该为 = 发送的字节数-5
                    ErrNum1 = 3
                ElseIf FunNum = &H5 Or FunNum = &H6 Then
                    ' Functions 5 and 6 get a fixed 8-byte reply. Its two value bytes sit at
                    ' offset 4 and end up in InData(0).
                    SendDataLeng = 8
                    ErrNum = SendDataLeng - 6 '接收到的数据长度应该为 = 发送的字节数-6
                    ErrNum1 = 4
                ElseIf FunNum = &H9 Then
                    ' Function 9 and 10 replies are only checked on header bytes, so ErrNum is not
                    ' needed for them.
                    SendDataLeng = 10
                ElseIf FunNum = 10 Then
                    SendDataLeng = 8
                End If

                If FunNum = &H9 Then
                    ReDim SendData(9)
                    SendData(0) = Addr
                    SendData(1) = FunNum
                    ' Function 9 and 10 frames carry a 32-bit start address, high byte first. The
                    ' CRC goes out low byte first in the last two bytes. Function 9 ignores
                    ' InStart and is never split.
                    SendData(2) = StartAddr >> 24
                    SendData(3) = (StartAddr >> 16) And &HFF
                    SendData(4) = (StartAddr >> 8) And &HFF
                    SendData(5) = StartAddr And &HFF
                    SendData(6) = SendLength >> 8
                    SendData(7) = SendLength And &HFF
                    NorleNix.Common.CRCH = &HFF : NorleNix.Common.CRCL = &HFF
                    For NowAddr = 0 To 7
                        NorleNix.Common.Calc_CRC(SendData(NowAddr))
                    Next
                    SendData(8) = NorleNix.Common.CRCL
                    SendData(9) = NorleNix.Common.CRCH
                ElseIf FunNum = &HA Then
                    ' An empty write sends nothing and returns True straight away.
                    If SendLength = 0 Then Return True
                    ' A frame is 7 header bytes, SendLength data bytes and 2 CRC bytes, so a full
                    ' 96-byte frame is 105 bytes. Byte 6 holds the count in one byte, which
                    ' FrameLeng 96 keeps in range.
                    ReDim SendData(7 + SendLength + 1)
                    SendData(0) = Addr
                    SendData(1) = FunNum
                    SendData(2) = (StartAddr + InStart) >> 24
                    SendData(3) = ((StartAddr + InStart) >> 16) And &HFF
                    SendData(4) = ((StartAddr + InStart) >> 8) And &HFF
                    SendData(5) = (StartAddr + InStart) And &HFF
                    SendData(6) = SendLength
                    For NowAddr = 0 To SendLength - 1
                        ' ByteDatas must hold at least the original DataLeng bytes, since each
                        ' frame sends the slice starting at InStart.
                        SendData(7 + NowAddr) = ByteDatas(NowAddr + InStart)
                    Next
                    NorleNix.Common.CRCH = &HFF : NorleNix.Common.CRCL = &HFF
                    For NowAddr = 0 To 6 + SendLength
                        NorleNix.Common.Calc_CRC(SendData(NowAddr))
                    Next
                    SendData(7 + SendLength) = NorleNix.Common.CRCL
                    SendData(8 + SendLength) = NorleNix.Common.CRCH
                Else
                    ReDim SendData(7)
                    SendData(0) = Addr
                    SendData(1) = FunNum
                    ' These functions carry only a 16-bit start address, so StartAddr + InStart
                    ' must stay below 65536. A larger value overflows the byte conversion and the
                    ' error handler reports failure.
                    SendData(2) = (StartAddr + InStart) >> 8
                    SendData(3) = (StartAddr + InStart) And &HFF
                    SendData(4) = SendLength >> 8
                    SendData(5) = SendLength And &HFF
                    NorleNix.Common.CRCH = &HFF : NorleNix.Common.CRCL = &HFF
                    NorleNix.Common.Calc_CRC(SendData(0))
                    NorleNix.Common.Calc_CRC(SendData(1))
                    NorleNix.Common.Calc_CRC(SendData(2))
                    NorleNix.Common.Calc_CRC(SendData(3))
                    NorleNix.Common.Calc_CRC(SendData(4))
                    NorleNix.Common.Calc_CRC(SendData(5))
                    SendData(6) = NorleNix.Common.CRCL
                    SendData(7) = NorleNix.Common.CRCH
                End If

                Debug.Print(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString + "ReadWriteDataCOM发送数据" & vbTab & ByteArray2HexString(SendData))

                '发送数据
                Select Case NorleNix.Common.ComStyle
                    Case NorleNix.Common._ComStyle.Usb
                        ' A zero from WriteReport counts as a failed write. It is tried three
                        ' times, with pauses of 5 ms and then 10 ms, before the call gives up.
                        If USB_HID_HPM6.WriteReport(SendData) = 0 Then
                            System.Threading.Thread.Sleep(5)
                            If USB_HID_HPM6.WriteReport(SendData) = 0 Then
                                Thread.Sleep(10)
                                If USB_HID_HPM6.WriteReport(SendData) = 0 Then
                                    GoTo L1
                                End If
                            End If
                        End If
                    Case NorleNix.Common._ComStyle.Com '（串口）
                        NorleNix.Common.COM.WriteTimeout = 1000
                        NorleNix.Common.COM.ReadTimeout = 2000
                        ' Both buffers are emptied before sending because the receive test
                        ' compares the byte count with the exact reply length. Leftover bytes from
                        ' an earlier exchange would spoil that count.
                        NorleNix.Common.COM.DiscardOutBuffer()
                        NorleNix.Common.COM.DiscardInBuffer()
                        NorleNix.Common.COM.Write(SendData, 0, SendData.Length)
                End Select
                ' The request frame is kept here because SendData is about to become the receive
                ' buffer. On TCP the frame is only sent from inside the receive stage.
                TCPSendData = SendData
                ' From here SendData is the reply buffer, sized to the expected reply length. For
                ' example, a function 3 read of 120 registers expects 2*120+5 = 245 bytes.
                ReDim SendData(SendDataLeng - 1)


                '接收返回数据
                Tmr_Rxd_Flag = False
                ' Tmr_Rxd is a System.Timers.Timer, so its Elapsed handler runs on a pool thread
                ' and only sets Tmr_Rxd_Flag. The loops below poll that flag on the calling thread
                ' and call DoEvents, which also lets other UI events run in the middle of an
                ' exchange.
                Tmr_Rxd.Interval = 2000
                Tmr_Rxd.Enabled = True

                Select Case NorleNix.Common.ComStyle
                    Case NorleNix.Common._ComStyle.Usb
                        While Not Tmr_Rxd_Flag
                            If USB_HID_HPM6.ReadReport(SendData) = True Then Exit While
                            Thread.Sleep(20)
                            If USB_HID_HPM6.ReadReport(SendData) = True Then Exit While
                            Thread.Sleep(30)
                            If USB_HID_HPM6.ReadReport(SendData) = True Then Exit While
                            System.Windows.Forms.Application.DoEvents()
                        End While
                        Tmr_Rxd.Enabled = False
                    Case NorleNix.Common._ComStyle.Com '（串口）

                        While Not Tmr_Rxd_Flag
                            ' The serial wait ends only when exactly SendDataLeng bytes are
                            ' buffered. A shorter or longer reply never matches, so the wait runs
                            ' to the timeout. SendData then stays all zero and the CRC check
                            ' decides on a retry.
                            If NorleNix.Common.COM.BytesToRead = SendDataLeng Then Exit While
                            System.Windows.Forms.Application.DoEvents()
                        End While
                        Tmr_Rxd.Enabled = False
                        If NorleNix.Common.COM.BytesToRead = SendDataLeng Then
                            NorleNix.Common.COM.Read(SendData, 0, SendDataLeng)
                        End If
                        NorleNix.Common.COM.DiscardInBuffer()
                    Case NorleNix.Common._ComStyle.TcpClient
                        If NorleNix.Common.TCPClient IsNot Nothing Then
                            System.Threading.Thread.Sleep(20)
                            NorleNix.Common.TCPClient.WriteAsyncData(StartAddr + InStart, SendLength, FunNum, TCPSendData)
                            ' Setting Interval on a running System.Timers.Timer restarts its
                            ' count. TCP therefore gets a full 5000 ms from here rather than 2000
                            ' ms from the start of the wait.
                            Tmr_Rxd.Interval = 5000
                        Else
                            GoTo L1
                        End If
                        While Not Tmr_Rxd_Flag
                            If NorleNix.Common.TCPClient IsNot Nothing Then
                                If NorleNix.Common.TCPClient.ReadSuccess Then
                                    SendData = NorleNix.Common.TCPClient.ReadData
                                    Exit While
                                End If
                            End If
                            System.Windows.Forms.Application.DoEvents()
                        End While
                        ' A TCP timeout uses one of the shared attempts and resends the same
                        ' frame. Continue Do restarts the inner loop, not the frame loop.
                        If Tmr_Rxd_Flag Then
                            Tmr_OutTimes -= 1
                            If Tmr_OutTimes > 0 Then
                                Continue Do
                            Else
                                GoTo L1
                            End If
                        End If
                        Tmr_Rxd.Enabled = False
                End Select
                Debug.Print(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString + "ReadWriteData收到数据" & vbTab & ByteArray2HexString(SendData))

                ' A function 9 or 10 reply is accepted when three things match. The first byte and
                ' function code must match, and bytes 4-5 must match the low 16 bits of the
                ' frame's start address. These replies get no CRC check.
                If FunNum = &H9 Or FunNum = &HA Then
                    If SendData(0) = Addr And SendData(1) = FunNum And SendData(4) = (((StartAddr + InStart) >> 8) And &HFF) And _
                        SendData(5) = ((StartAddr + InStart) And &HFF) Then
                        RData = True
                    Else
                        RData = False
                    End If
                Else
                    '将数据转化成字节
                    ReDim Preserve InData(ErrNum / 2 - 1 + InStart)
                    ' TCP replies are taken as bare register data from offset 0, with no header
                    ' and no CRC. Only USB and serial replies pass the CRC test.
                    If NorleNix.Common.ComStyle <> NorleNix.Common._ComStyle.TcpClient Then
                        NorleNix.Common.CRCH = &HFF : NorleNix.Common.CRCL = &HFF
                        For NowAddr = 0 To SendDataLeng - 3
                            NorleNix.Common.Calc_CRC(SendData(NowAddr))
                            System.Windows.Forms.Application.DoEvents()
                        Next
                        If SendData(SendDataLeng - 2) = NorleNix.Common.CRCL And SendData(SendDataLeng - 1) = NorleNix.Common.CRCH Then
                            If FunNum = &H1 Then
                                ' Function 1 data always lands from RealTimeByteData(0) on, not at
                                ' InStart. This holds because function 1 is never split into
                                ' frames.
                                For NowAddr = 0 To ErrNum - 1
                                    RealTimeByteData(NowAddr) = SendData(NowAddr + ErrNum1)
                                Next
                            Else
                                For NowAddr = 0 To ErrNum - 1 Step 2
                                    ' Each register arrives high byte first; for example, bytes
                                    ' &H01 &H2C become 300.
                                    InData(NowAddr / 2 + InStart) = SendData(NowAddr + ErrNum1)
                                    InData(NowAddr / 2 + InStart) = (InData(NowAddr / 2 + InStart) << 8) + SendData(NowAddr + ErrNum1 + 1)
                                Next
                            End If
                            RData = True
                        End If
                    Else
                        For NowAddr = 0 To ErrNum - 1 Step 2
                            InData(NowAddr \ 2 + InStart) = SendData(NowAddr)
                            InData(NowAddr \ 2 + InStart) = (InData(NowAddr \ 2 + InStart) << 8) + SendData(NowAddr + 1)
                        Next
                        RData = True
                    End If

                    ' A reply that fails the CRC test resends the same frame from the same shared
                    ' budget.
                    If Not RData Then
                        Tmr_OutTimes -= 1
                        If Tmr_OutTimes > 0 Then
                            Continue Do
                        Else
                            GoTo L1
                        End If
                    End If
                End If
                Exit Do
            Loop
            If startProgressBar <> -1 Then
                ' Progress steps once per finished frame. With start 0, end 80 and three frames,
                ' the bar shows 26, 53 and 80.
                NorleNix.Common.ProgressBar.Value = startProgressBar + Math.Floor(((InStart \ FrameLeng) + 1) * (endProgressBar - startProgressBar) / ProgressSize)
            End If

            '读写的长度超出每帧最大值,则以每帧的最大值再次读取
            If DataLeng > FrameLeng And (FunNum = &H3 Or FunNum = &HA) Then
                InStart += FrameLeng
                DataLeng -= FrameLeng
                SendDataLeng = 0
            Else
                Exit Do
            End If
        Loop

L1:
        ' L1 is also reached after normal completion. On every path that reaches it, ComData_Err
        ' mirrors the result and Com_Hold is released.
        If Not RData Then
            NorleNix.Common.ComData_Err = True
        Else
            NorleNix.Common.ComData_Err = False
        End If
        NorleNix.Common.Com_Hold = False

        Debug.Print("END -------------" + _
                        Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString + _
                        " ReadWriteData功能码" & FunNum & _
                        "起始地址" & vbTab & StartAddr & "长度" & DataLeng)
        Return RData
    End Function

    ''' <summary>
    ''' Reads two header registers at EventAddr, holding the record count and a split point. It then
    ''' reads 16 registers per record into EventRecord. EventAddr stays set for ClearEvent.
    ''' Exceptions return False, and the ComCmd read flags are cleared on every exit.
    ''' </summary>
    Public Function ReadEventlog() As Boolean
        Dim EventDate As String = ""
        Dim EventNum As Byte
        Dim Eventi, Eventj As Short
        Dim clearnum, mode As Short

        Try
            NorleNix.Common.ProgressBar.Value = 40
            If NorleNix.Common.ComCmd.ReadEventLogRecord Then
                EventAddr = 30000
            Else
                EventAddr = 10000
            End If
            If Not NorleNix.Mod_ReadWriteData.ReadWriteDataShow(NorleNix.Common.ModAddrShow, &H3, EventAddr, 2, Nothing, -1, -1) Then Return False
            NorleNix.Common.ProgressBar.Value = 60

            clearnum = NorleNix.Common.InDataShow(0)
            mode = NorleNix.Common.InDataShow(1)
            If clearnum = 0 Then
                ' With no records the array is left empty and the call returns True without
                ' raising ReadOverEvent.
                ReDim EventRecord(-1)
                Return True
            Else
                ReDim EventRecord(clearnum - 1)
            End If
            If Not NorleNix.Mod_ReadWriteData.ReadWriteDataShow(NorleNix.Common.ModAddrShow, &H3, EventAddr + 2, 16 * clearnum, Nothing, -1, -1) Then Return False
            NorleNix.Common.ProgressBar.Value = 85
            Eventj = 0
            ' Register 15 of each 16-register record is not read.
            For Eventi = 0 To clearnum * 16 - 1 Step 16
                ' The high byte of a record's first register is the event kind. For kinds 3 and 2,
                ' the low byte picks the warning or error text; for other kinds, the kind text is
                ' repeated.
                EventNum = NorleNix.Common.InDataShow(Eventi) >> 8
                EventRecord(Eventj).EventType = NorleNix.SharedFun.GetLanString(EventNum, StartEvent_C, StartEvent_TW, StartEvent_E)
                Select Case EventNum
                    Case 3
                        EventDate = NorleNix.SharedFun.GetLanString(NorleNix.Common.InDataShow(Eventi) Mod 256, EventWarn_C, EventWarn_TW, EventWarn_E)
                    Case 2
                        EventDate = NorleNix.SharedFun.GetLanString(NorleNix.Common.InDataShow(Eventi) Mod 256, EventErr_C, EventErr_TW, EventErr_E)
                    Case Else
                        EventDate = EventRecord(Eventj).EventType
                End Select
                EventRecord(Eventj).EventItem = EventDate
                ' The year is the low byte of register 1 with "20" in front, the month its high
                ' byte, and the day the low byte of register 2. The hour is the high byte of
                ' register 2, and the minute and second are the low and high bytes of register 3.
                EventRecord(Eventj).EventDate = "20" & Right(Format(NorleNix.Common.InDataShow(Eventi + 1) Mod 256, "00"), 2) & "-" & Right(Format(NorleNix.Common.InDataShow(Eventi + 1) >> 8, "00"), 2) & "-" & Right(Format(NorleNix.Common.InDataShow(Eventi + 2) Mod 256, "00"), 2)
                EventRecord(Eventj).EventTime = Format(NorleNix.Common.InDataShow(Eventi + 2) >> 8, "00") & ":" & Format(NorleNix.Common.InDataShow(Eventi + 3) Mod 256, "00") & ":" & Format(NorleNix.Common.InDataShow(Eventi + 3) >> 8, "00")
                EventRecord(Eventj).EventStartPress = getValue(NorleNix.Common.InDataShow(Eventi + 4))
                EventRecord(Eventj).EventStopPress = getValue(NorleNix.Common.InDataShow(Eventi + 5))
                EventRecord(Eventj).EventCurrentPress = getValue(NorleNix.Common.InDataShow(Eventi + 6))
                ' FPC1000 (electric pump) records hold the line voltages and phase currents here.
                EventRecord(Eventj).EventVAB = NorleNix.Common.InDataShow(Eventi + 7)
                EventRecord(Eventj).EventVBC = NorleNix.Common.InDataShow(Eventi + 8)
                EventRecord(Eventj).EventVCA = NorleNix.Common.InDataShow(Eventi + 9)
                EventRecord(Eventj).EventIA = Format(NorleNix.Common.InDataShow(Eventi + 10) / 10, "0.0")
                EventRecord(Eventj).EventIB = Format(NorleNix.Common.InDataShow(Eventi + 11) / 10, "0.0")
                EventRecord(Eventj).EventIC = Format(NorleNix.Common.InDataShow(Eventi + 12) / 10, "0.0")
                EventRecord(Eventj).EventMotoStart = IIf(NorleNix.Common.InDataShow(Eventi + 14) = 0, "STANDBY", "RUN")
                Eventj += 1
            Next
            NorleNix.Common.ProgressBar.Value = 95
            ' Below 500 records the whole list is reversed. From 500 up with a nonzero split
            ' point, the parts before and after mode are reversed separately. For example, 500
            ' records with mode 3 reverse records 0-2 and 3-499 on their own.
            If clearnum < 500 Then
                Array.Reverse(EventRecord)
            Else
                If mode = 0 Then
                    Array.Reverse(EventRecord)
                Else
                    Array.Reverse(EventRecord, 0, mode)
                    Array.Reverse(EventRecord, mode, clearnum - mode)
                End If
            End If
            RaiseEvent ReadOverEvent()
            Return True
        Catch ex As Exception
            Return False
        Finally
            NorleNix.Common.ComCmd.ReadEventLog = False
            NorleNix.Common.ComCmd.ReadEventLogRecord = False
        End Try
    End Function

    ''' <summary>
    ''' If loading fails, StrWord stays "" and a message is shown. Str_sd then treats every
    ''' non-ASCII character as missing.
    ''' </summary>
    Public Sub ReadWords()
        StrWord = ""
        Try
            Dim reader As String = System.IO.File.ReadAllText(Application.StartupPath + "\FPC1000DFont.txt")
            StrWord = reader
        Catch ex As Exception
            MsgBox(Info(info_Text.字库不正确_请与厂家联系), MsgBoxStyle.Critical, Info(info_Text.提示))
        End Try
    End Sub

End Module
