' Exchanges framed, CRC-checked requests with a controller over USB HID, a serial port or a TCP
' client, and also provides display helpers for language-dependent text, combo boxes, indicator
' pictures, durations and text packed into config words. Each transfer routine sets Com_Hold and
' splits its data into frames. It builds each frame with the shared Calc_CRC accumulator in
' CRCL/CRCH, sends it, then polls for a reply until the Tmr_Rxd timer raises Tmr_Rxd_Flag, and
' copies the outcome into ComData_Err when it clears Com_Hold. Over USB, and in the picture and
' font transfers, the address byte is replaced by YzCode, a counter cycling through 1 to 255. Read
' replies land in InData as 16-bit words or in RealTimeByteData as raw bytes, which the LED
' helpers read bit by bit. Every wait must clear the flag and store its arm time before enabling
' the timer, because the timer handler ignores ticks not later than that time.
Imports System.Threading
Imports System.Text

Partial Module Common_FPC2000M_D

    Public Event ReadOverEvent() '读事件完成

    ''' <summary>
    ''' Raised by ClearEvent once both of its clearing writes have succeeded.
    ''' </summary>
    Public Event Clear_Event() '清除事件完成

    Public Event ReadMoreOverEvent_Big() '读更多事件完成

    ''' <summary>
    ''' Raised by ClearMoreEvent once both of its writes have succeeded.
    ''' </summary>
    Public Event Clear_MoreEvent() '清除更多事件完成

    ''' <summary>
    ''' Returned by ReadModulePassword, which always answers 密码正确 without any exchange with the
    ''' device.
    ''' </summary>
    Public Enum ReadPWResult
        通讯失败 = 0
        密码正确 = 1
        密码错误 = 2
    End Enum

    ''' <summary>
    ''' Sends one request, or a run of frames, and checks each reply. It returns True only when
    ''' every frame was accepted, and it leaves the same outcome in ComData_Err. Functions 3 and 10
    ''' are split into frames of FrameLeng units: words for 3 and bytes for 10. Every other function
    ''' is sent as a single frame whatever DataLeng is. Read replies are stored into InData or
    ''' RealTimeByteData at the frame's offset. Com_Hold stays True from the start of the exchange
    ''' until the shared exit at L1.
    ''' </summary>
    Public Function ReadWriteData(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As ULong, ByVal DataLeng As UShort, Optional ByVal ByteDatas() As Byte = Nothing, _
                Optional ByVal startProgressBar As Integer = -1, Optional ByVal endProgressBar As Integer = -1) As Boolean


        Dim SendData() As Byte                     '要发送的数据
        Dim RData As Boolean                     '返回值
        ' SendDataLeng is the full reply length expected, ErrNum the number of data bytes in that
        ' reply and ErrNum1 the offset of the first of them.
        Dim SendLength, InStart, SendDataLeng, ErrNum As UShort
        Dim ErrNum1 As Byte
        Dim NowAddr, FrameLeng As UShort
        ' Tmr_OutTimes counts the attempts left for the current frame; ProgressSize is the number
        ' of frames used to scale the progress bar.
        Dim Tmr_OutTimes, ProgressSize As Short
        Dim TCPSendData As Byte()
        ' When MainContrTypeFits rejects the controller, the call returns False at once, before
        ' Com_Hold or ComData_Err is touched.
        If Not MainContrTypeFits() Then Exit Function

        Debug.Print("START -------------" + _
                        Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString + _
                        " ReadWriteData功能码" & FunNum & _
                        "起始地址" & vbTab & StartAddr & "长度" & DataLeng)

        InStart = 0
        ErrNum = 0
        ErrNum1 = 3

        ' From here any runtime error, such as an index past the end of a short reply, jumps to
        ' L1, where the current RData value becomes the result.
        On Error GoTo L1
        NorleNix.Common.Com_Hold = True
        ' Frame size in request units: writes with function 10 carry at most 96 bytes on any link,
        ' and other functions carry 93 units over USB and 120 on other links.
        If NorleNix.Common.ComStyle = NorleNix.Common._ComStyle.Usb Then
            If FunNum = 10 Then
                FrameLeng = 96
            Else
                FrameLeng = 93
            End If

            ' YzCode runs from 1 to 255 and wraps from 255 back to 1, never reaching 0. Over USB
            ' it replaces the caller's Addr once per call, so every frame and retry of this call
            ' carries the same value, which the function 9 and 10 reply checks compare against.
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
            ' Number of frames, used to scale the progress bar: for example, DataLeng 250 with
            ' FrameLeng 120 gives Ceiling(2.08) = 3 frames.
            ProgressSize = IIf(DataLeng <= FrameLeng, 1, Math.Ceiling(DataLeng / (FrameLeng)))
        End If

        Do
            ' Only functions 3 and 10 are cut to FrameLeng; any other function above FrameLeng
            ' still goes out as one request carrying the full DataLeng.
            If DataLeng > FrameLeng Then
                If FunNum = &H3 Or FunNum = &HA Then
                    SendLength = FrameLeng
                Else
                    SendLength = DataLeng
                End If
            Else
                SendLength = DataLeng
            End If

            ' Each frame gets three attempts; its third bad reply or timeout ends the call with
            ' failure.
            Tmr_OutTimes = 3
            Do
                RData = False
                ' A raised Com_Err ends the call as a failure before this attempt sends anything,
                ' since RData was just cleared.
                If NorleNix.Common.Com_Err Then GoTo L1
                If NorleNix.Common.ComStyle = NorleNix.Common._ComStyle.TcpClient Then
                    ' A TCP client that exists but is disconnected also ends the call as a
                    ' failure.
                    If NorleNix.Common.TCPClient IsNot Nothing AndAlso Not NorleNix.Common.TCPClient.Connected Then
                        GoTo L1
                    End If
                End If

                ' 组成发送数据
                If FunNum = &H1 Then
                    ' Function 1 counts bits: the reply holds one byte per 8 bits, rounded up,
                    ' plus 5 bytes of header and CRC. So 20 bits gives 3 + 5 = 8 bytes, of which
                    ' ErrNum = 3 data bytes start at offset ErrNum1 = 3.
                    If SendLength <= 8 Then
                        SendDataLeng = 6     '数据帧长度
                    Else
                        SendDataLeng = SendLength \ 8 + IIf(SendLength Mod 8 <> 0, 1, 0) + 5   '数据帧长度
                    End If
                    ErrNum = SendDataLeng - 5 '接收到的数据长度应该为 = 发送的字节数-5
                    ErrNum1 = 3
                ElseIf FunNum = &H3 Or FunNum = &H4 Then
                    ' Functions 3 and 4 count 16-bit words: a 10-word read expects a 25-byte reply
                    ' with ErrNum = 20 data bytes from offset 3.
                    SendDataLeng = SendLength * 2 + 5   '数据帧长度
                    ErrNum = SendDataLeng - 5 '接收到的数据长度应该为 = 发送的字节数-5
                    ErrNum1 = 3
                ElseIf FunNum = &H5 Or FunNum = &H6 Then
                    ' Functions 5 and 6 expect an 8-byte reply whose two data bytes, at offsets 4
                    ' and 5, are read back as one word.
                    SendDataLeng = 8
                    ErrNum = SendDataLeng - 6 '接收到的数据长度应该为 = 发送的字节数-6
                    ErrNum1 = 4
                ElseIf FunNum = &H9 Then
                    ' Functions 9 and 10 expect fixed 10- and 8-byte replies that are checked
                    ' against the request header rather than parsed, so ErrNum is not set for
                    ' them.
                    SendDataLeng = 10
                ElseIf FunNum = 10 Then
                    SendDataLeng = 8
                End If

                If FunNum = &H9 Then
                    ' The function 9 frame is 10 bytes: address, function, 32-bit start address
                    ' high byte first, 16-bit length high byte first, then CRC low and high bytes.
                    ' The address leaves out InStart because function 9 is never split here.
                    ReDim SendData(9)
                    SendData(0) = Addr
                    SendData(1) = FunNum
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
                    ' A zero-length write succeeds without sending anything.
                    If SendLength = 0 Then RData = True : GoTo L1
                    ' The function 10 frame is 7 header bytes, SendLength payload bytes and 2 CRC
                    ' bytes, so a full 96-byte frame needs an array of 105. The length fits in the
                    ' single byte at index 6 because FrameLeng for this function is 96.
                    ReDim SendData(7 + SendLength + 1)
                    SendData(0) = Addr
                    SendData(1) = FunNum
                    SendData(2) = (StartAddr + InStart) >> 24
                    SendData(3) = ((StartAddr + InStart) >> 16) And &HFF
                    SendData(4) = ((StartAddr + InStart) >> 8) And &HFF
                    SendData(5) = (StartAddr + InStart) And &HFF
                    SendData(6) = SendLength
                    ' The payload is taken from ByteDatas at the running byte offset InStart, so
                    ' ByteDatas must hold at least the original DataLeng bytes.
                    For NowAddr = 0 To SendLength - 1
                        SendData(7 + NowAddr) = ByteDatas(NowAddr + InStart)
                    Next
                    NorleNix.Common.CRCH = &HFF : NorleNix.Common.CRCL = &HFF
                    For NowAddr = 0 To 6 + SendLength
                        NorleNix.Common.Calc_CRC(SendData(NowAddr))
                    Next
                    SendData(7 + SendLength) = NorleNix.Common.CRCL
                    SendData(8 + SendLength) = NorleNix.Common.CRCH
                Else
                    ' This frame serves every other function, such as 1, 3, 4, 5 and 6: address,
                    ' function, 16-bit start address plus offset, 16-bit count, then CRC low and
                    ' high. For functions 5 and 6 the count field carries DataLeng itself, which
                    ' is how ClearMoreEvent writes 0.
                    ReDim SendData(7)
                    SendData(0) = Addr
                    SendData(1) = FunNum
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
                        ' A WriteReport result of 0 is retried twice, after 5 ms and then 10 ms; a
                        ' third 0 ends the call as a failure.
                        If USB_HID_FPC2000M_D.WriteReport(SendData) = 0 Then
                            System.Threading.Thread.Sleep(5)
                            If USB_HID_FPC2000M_D.WriteReport(SendData) = 0 Then
                                Thread.Sleep(10)
                                If USB_HID_FPC2000M_D.WriteReport(SendData) = 0 Then
                                    GoTo L1
                                End If
                            End If
                        End If
                    Case NorleNix.Common._ComStyle.Com '（串口）
                        ' Both buffers are emptied before writing, so bytes left from an earlier
                        ' exchange cannot be counted as this reply.
                        NorleNix.Common.COM.WriteTimeout = 1000
                        NorleNix.Common.COM.ReadTimeout = 2000
                        NorleNix.Common.COM.DiscardOutBuffer()
                        NorleNix.Common.COM.DiscardInBuffer()
                        NorleNix.Common.COM.Write(SendData, 0, SendData.Length)
                End Select
                ' The request is kept in TCPSendData because SendData is reused next as the reply
                ' buffer; the TCP link sends that copy only when its wait below starts.
                TCPSendData = SendData
                ' The reply buffer is sized to the expected reply length worked out above, for
                ' example 25 bytes for a 10-word read.
                ReDim SendData(SendDataLeng - 1)


                '接收返回数据
                Tmr_Rxd_Flag = False
                ' Arming order matters: clear the flag and record the arm time before enabling.
                ' Tmr_Rxd_Tick then drops any Elapsed signalled no later than this moment, so only
                ' a fresh 2 s timeout can end the wait.
                System.Threading.Interlocked.Exchange(Tmr_Rxd_ArmTicks, DateTime.UtcNow.Ticks)
                Tmr_Rxd.Interval = 2000
                Tmr_Rxd.Enabled = True

                Select Case NorleNix.Common.ComStyle
                    Case NorleNix.Common._ComStyle.Usb
                        ' USB polling tries ReadReport up to three times per pass, sleeping 20 ms
                        ' and then 30 ms between tries, and pumps UI messages until a report
                        ' arrives or the timeout flag is set. After a timeout the buffer is
                        ' checked as it stands.
                        While Not Tmr_Rxd_Flag
                            If USB_HID_FPC2000M_D.ReadReport(SendData) = True Then Exit While
                            Thread.Sleep(20)
                            If USB_HID_FPC2000M_D.ReadReport(SendData) = True Then Exit While
                            Thread.Sleep(30)
                            If USB_HID_FPC2000M_D.ReadReport(SendData) = True Then Exit While
                            System.Windows.Forms.Application.DoEvents()
                        End While
                        Tmr_Rxd.Enabled = False
                    Case NorleNix.Common._ComStyle.Com '（串口）

                        While Not Tmr_Rxd_Flag
                            ' The serial wait ends only when exactly the expected number of bytes
                            ' is queued. Any other count, larger or smaller, runs to the timeout
                            ' and leaves the zeroed buffer unread.
                            If NorleNix.Common.COM.BytesToRead = SendDataLeng Then Exit While
                            System.Windows.Forms.Application.DoEvents()
                        End While
                        Tmr_Rxd.Enabled = False
                        If NorleNix.Common.COM.BytesToRead = SendDataLeng Then
                            NorleNix.Common.COM.Read(SendData, 0, SendDataLeng)
                        End If
                        ' Whatever is still queued is thrown away so it cannot mix with the next
                        ' exchange.
                        NorleNix.Common.COM.DiscardInBuffer()
                    Case NorleNix.Common._ComStyle.TcpClient
                        If NorleNix.Common.TCPClient IsNot Nothing Then
                            System.Threading.Thread.Sleep(20)
                            ' After a 20 ms pause, the saved frame goes to the TCP client with its
                            ' start address, count and function. Setting Interval to 5000 while
                            ' the timer runs restarts its count, so TCP replies get 5 s.
                            NorleNix.Common.TCPClient.WriteAsyncData(StartAddr + InStart, SendLength, FunNum, TCPSendData)
                            Tmr_Rxd.Interval = 5000
                        Else
                            GoTo L1
                        End If
                        While Not Tmr_Rxd_Flag
                            If NorleNix.Common.TCPClient IsNot Nothing Then
                                If NorleNix.Common.TCPClient.ReadSuccess Then
                                    ' ReadData replaces the buffer outright, so its length can
                                    ' differ from SendDataLeng; the TCP parse below reads only
                                    ' data bytes, starting at index 0.
                                    SendData = NorleNix.Common.TCPClient.ReadData
                                    Exit While
                                End If
                            End If
                            System.Windows.Forms.Application.DoEvents()
                        End While
                        ' A TCP timeout uses one of the frame's attempts and resends the same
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

                If FunNum = &H9 Or FunNum = &HA Then
                    ' Replies to functions 9 and 10 are accepted when bytes 0 and 1 echo the
                    ' address and function, and bytes 4 and 5 match the low 16 bits of this
                    ' frame's start address; no CRC is checked. A mismatch uses one of the frame's
                    ' attempts and resends.
                    If SendData(0) = Addr And SendData(1) = FunNum And SendData(4) = (((StartAddr + InStart) >> 8) And &HFF) And _
                        SendData(5) = ((StartAddr + InStart) And &HFF) Then
                        RData = True
                    Else
                        RData = False
                        Tmr_OutTimes -= 1
                        If Tmr_OutTimes > 0 Then
                            Continue Do
                        Else
                            GoTo L1
                        End If
                    End If
                Else
                    '将数据转化成字节
                    ReDim Preserve InData(ErrNum / 2 - 1 + InStart)
                    ' InData has just been resized to end at this frame's last word, keeping
                    ' earlier frames: with 250 words in 120-word frames its upper bound goes 119,
                    ' 239, then 249. A function 5 or 6 call leaves it one element long. Links
                    ' other than TCP verify the CRC over all bytes but the last two, low byte
                    ' first.
                    If NorleNix.Common.ComStyle <> NorleNix.Common._ComStyle.TcpClient Then
                        NorleNix.Common.CRCH = &HFF : NorleNix.Common.CRCL = &HFF
                        For NowAddr = 0 To SendDataLeng - 3
                            NorleNix.Common.Calc_CRC(SendData(NowAddr))
                            System.Windows.Forms.Application.DoEvents()
                        Next
                        If SendData(SendDataLeng - 2) = NorleNix.Common.CRCL And SendData(SendDataLeng - 1) = NorleNix.Common.CRCH Then
                            ' Function 1 copies ErrNum raw bytes from offset 3 into
                            ' RealTimeByteData, which SetLed, SetInput and SetLedOutPut read bit
                            ' by bit.
                            If FunNum = &H1 Then
                                For NowAddr = 0 To ErrNum - 1
                                    RealTimeByteData(NowAddr) = SendData(NowAddr + ErrNum1)
                                Next
                            Else
                                ' Other functions pack byte pairs, high byte first, into InData at
                                ' word offset InStart; for example, bytes 01 2C become 300.
                                ' Functions 5 and 6 start at offset 4 and so read back the echoed
                                ' value.
                                For NowAddr = 0 To ErrNum - 1 Step 2
                                    InData(NowAddr / 2 + InStart) = SendData(NowAddr + ErrNum1)
                                    InData(NowAddr / 2 + InStart) = (InData(NowAddr / 2 + InStart) << 8) + SendData(NowAddr + ErrNum1 + 1)
                                Next
                            End If
                            RData = True
                        End If
                    Else
                        ' Over TCP every function, function 1 included, is decoded here into
                        ' InData from index 0, with no CRC check, and is accepted as soon as the
                        ' client reports a read.
                        For NowAddr = 0 To ErrNum - 1 Step 2
                            InData(NowAddr \ 2 + InStart) = SendData(NowAddr)
                            InData(NowAddr \ 2 + InStart) = (InData(NowAddr \ 2 + InStart) << 8) + SendData(NowAddr + 1)
                        Next
                        RData = True
                    End If

                    ' A reply that fails the CRC test resends the same frame from the frame's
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
                ' Reached only after an accepted reply; leaves the retry loop for this frame.
                Exit Do
            Loop
            If startProgressBar <> -1 Then
                ' Frames done is InStart \ FrameLeng + 1 for both words and bytes, since InStart
                ' grows by FrameLeng per frame. With 3 frames and a 0 to 80 range, the bar reads
                ' 26, 53, then 80.
                NorleNix.Common.ProgressBar.Value = startProgressBar + Math.Floor(((InStart \ FrameLeng) + 1) * (endProgressBar - startProgressBar) / ProgressSize)
            End If

            '读写的长度超出每帧最大值,则以每帧的最大值再次读取
            If DataLeng > FrameLeng And (FunNum = &H3 Or FunNum = &HA) Then
                ' Advances to the next frame; the last frame carries whatever remains of DataLeng,
                ' at most FrameLeng.
                InStart += FrameLeng
                DataLeng -= FrameLeng
                SendDataLeng = 0
            Else
                ' Any function other than 3 and 10, or the last frame of a split transfer, ends
                ' the outer loop here.
                Exit Do
            End If
        Loop

' Shared exit for success, failure and runtime errors: the result goes into ComData_Err and
' Com_Hold is cleared.
L1:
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
    ''' Formats each byte as two uppercase hex digits preceded by a space, so {1, 171} gives " 01
    ''' AB"; Nothing or an empty array yields a string with no characters.
    ''' </summary>
    Public Function ByteArray2HexString(ByVal data() As Byte) As String
        Dim strBuff As String = ""
        Dim strB As String = ""
        If (data IsNot Nothing) AndAlso (data.Length > 0) Then
            For Each b As Byte In data
                strB = Hex(b)
                If strB.Length = 1 Then strB = "0" & strB
                strBuff &= " " & strB
            Next
        End If
        Return strBuff
    End Function

    '获得显示文本，根据不同语言返回
    Public Function GetDisplayStr(ByVal Str_C() As String, ByVal Str_TW() As String, ByVal Str_E() As String, ByVal Index As Integer)
        ' Bounds are checked against Str_C alone, so the other two arrays must be at least as
        ' long. An Index past its end returns "******" in any language. Chinese selects Str_C,
        ' Chinese_Tr selects Str_TW, and any other language selects Str_E.
        If Index > Str_C.Length - 1 Then
            Return "******"
        Else
            If NorleNix.Common.Language = NorleNix.Common._Language.Chinese Then
                Return Str_C(Index)
            ElseIf NorleNix.Common.Language = NorleNix.Common._Language.Chinese_Tr Then
                Return Str_TW(Index)
            Else
                Return Str_E(Index)
            End If
        End If
    End Function

    '读写图片
    Public Function ReadWritePic(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As ULong, ByVal DataLeng As Integer, Optional ByVal ByteNum As String = "0", _
               Optional ByVal startProgressBar As Integer = -1, Optional ByVal endProgressBar As Integer = -1) As Boolean
        ' Sends picture data with function 9 or 10 over USB in frames of up to 64 units, taking
        ' each payload byte from two hex characters of ByteNum. A reply is accepted when its bytes
        ' 0, 1, 4 and 5 echo the address, the function and the low 16 bits of the frame's start
        ' address. A fresh YzCode is drawn for every frame. It returns True only if every frame
        ' was accepted, and the outcome is also left in ComData_Err.
        Dim SendData As Byte() = New Byte(0) {}                     '要发送的数据
        Dim RData As Boolean                     '返回值
        Dim SendLength, Sendaddr, InStart, SendDataLeng, ErrNum As UShort
        Dim ErrNum1 As Byte
        Dim NowAddr As UShort
        Dim Tmr_OutTimes As Byte
        Dim ProgressSize As Short
        Sendaddr = 0 : InStart = 0
        Dim DataLengCopy As Integer = DataLeng
        ErrNum1 = 3 : Tmr_OutTimes = 3
        On Error GoTo L1
        NorleNix.Common.Com_Hold = True

        ' ErrNum is the frame size here: 150 bytes go out as 64, 64 and 22, and ProgressSize is 3.
        ErrNum = 64
        If startProgressBar <> -1 Then
            ProgressSize = IIf(DataLeng <= ErrNum, 1, Math.Ceiling(DataLeng / (ErrNum)))
        End If

        Do
            ' Unlike ReadWriteData, a new YzCode is drawn per frame; retries of the same frame
            ' reuse it.
            If NorleNix.Common.YzCode = &HFF Then NorleNix.Common.YzCode = 0
            NorleNix.Common.YzCode += 1
            Addr = NorleNix.Common.YzCode

            If DataLeng > ErrNum Then
                SendLength = ErrNum
            Else
                SendLength = DataLeng
            End If

            Do
                RData = False
                If NorleNix.Common.Com_Err Then GoTo L1
                ' 组成发送数据
                If FunNum = &H9 Then
                    ReDim SendData(9)
                    SendData(0) = Addr
                    SendData(1) = FunNum
                    ' Here function 9 includes the running offset InStart, since this routine
                    ' splits both functions.
                    SendData(2) = (StartAddr + InStart) >> 24
                    SendData(3) = ((StartAddr + InStart) >> 16) And &HFF
                    SendData(4) = ((StartAddr + InStart) >> 8) And &HFF
                    SendData(5) = (StartAddr + InStart) And &HFF
                    SendData(6) = SendLength >> 8
                    SendData(7) = SendLength And &HFF
                    NorleNix.Common.CRCH = &HFF : NorleNix.Common.CRCL = &HFF
                    For NowAddr = 0 To 7
                        NorleNix.Common.Calc_CRC(SendData(NowAddr))
                    Next
                    SendData(8) = NorleNix.Common.CRCL
                    SendData(9) = NorleNix.Common.CRCH
                ElseIf FunNum = &HA Then
                    ' The write frame is 7 header bytes, SendLength payload bytes and 2 CRC bytes.
                    ReDim SendData(8 + SendLength)
                    SendData(0) = Addr
                    SendData(1) = FunNum
                    SendData(2) = (StartAddr + InStart) >> 24
                    SendData(3) = ((StartAddr + InStart) >> 16) And &HFF
                    SendData(4) = ((StartAddr + InStart) >> 8) And &HFF
                    SendData(5) = (StartAddr + InStart) And &HFF
                    SendData(6) = SendLength

                    If SendLength = 0 Then
                        SendData(7) = "&h" & ByteNum.Substring(2 * InStart, 2)
                    ElseIf SendLength >= 1 Then
                        For NowAddr = 0 To SendLength - 1
                            ' Byte NowAddr of this frame comes from characters 2 * (InStart +
                            ' NowAddr) of ByteNum, converted through the "&h" prefix: with "0A1B"
                            ' the first two bytes are 10 and 27. ByteNum must therefore hold two
                            ' hex digits for every byte of DataLeng.
                            SendData(7 + NowAddr) = "&h" & (ByteNum.Substring(2 * NowAddr + InStart * 2, 2))
                        Next
                    End If

                    NorleNix.Common.CRCH = &HFF : NorleNix.Common.CRCL = &HFF

                    ' The CRC runs over every byte before the two CRC slots, indices 0 to 6 +
                    ' SendLength.
                    For NowAddr = 0 To 8 + SendLength - 2
                        NorleNix.Common.Calc_CRC(SendData(NowAddr))
                    Next
                    SendData(7 + SendLength) = NorleNix.Common.CRCL
                    SendData(8 + SendLength) = NorleNix.Common.CRCH
                End If
                '发送数据
                If NorleNix.Common.USB_Com Then
                    ' A zero WriteReport result ends the call as a failure at once, without the
                    ' resends ReadWriteData makes.
                    If USB_HID_FPC2000M_D.WriteReport(SendData) = 0 Then
                        GoTo L1
                    End If
                Else '（串口）
                End If
                '接收返回数据
                If FunNum = &H9 Then
                    ' The reply buffer is the same size as the request frame.
                    ReDim SendData(9)
                ElseIf FunNum = &HA Then
                    ReDim SendData(8 + SendLength)
                End If
                Tmr_Rxd_Flag = False
                System.Threading.Interlocked.Exchange(Tmr_Rxd_ArmTicks, DateTime.UtcNow.Ticks)
                ' 1 s timeout, armed in the same order as in ReadWriteData.
                Tmr_Rxd.Interval = 1000
                Tmr_Rxd.Enabled = True

                ' One ReadReport per pass; the second flag check catches a timeout that fired
                ' during that read.
                While Not Tmr_Rxd_Flag
                    If USB_HID_FPC2000M_D.ReadReport(SendData) = True Then Exit While
                    If Tmr_Rxd_Flag Then Exit While
                    System.Windows.Forms.Application.DoEvents()
                End While
                Tmr_Rxd.Enabled = False

                '将数据转化成字节
                NorleNix.Common.CRCH = &HFF : NorleNix.Common.CRCL = &HFF
                For NowAddr = 0 To SendData.Length - 3
                    NorleNix.Common.Calc_CRC(SendData(NowAddr))
                    System.Windows.Forms.Application.DoEvents()
                Next
                ' The reply is accepted on the echoed address, the function and the low 16 bits of
                ' the frame's start address in bytes 4 and 5.
                RData = (SendData(0) = Addr And SendData(1) = FunNum And SendData(4) = (((StartAddr + InStart) >> 8) And &HFF) And _
                    SendData(5) = ((StartAddr + InStart) And &HFF))

                ' The three attempts set at the start are never refilled, so they cover the whole
                ' transfer rather than each frame: three rejected replies across all frames end
                ' the call.
                If Not RData Then
                    Tmr_OutTimes -= 1
                    If Tmr_OutTimes > 0 Then
                        Continue Do
                    Else
                        GoTo L1
                    End If
                End If
                Exit Do
            Loop
            If startProgressBar <> -1 Then
                ' Progress counts frames done as InStart \ 64 + 1 out of ProgressSize, scaled into
                ' the caller's range.
                NorleNix.Common.ProgressBar.Value = startProgressBar + Math.Floor(((InStart \ ErrNum) + 1) * (endProgressBar - startProgressBar) / ProgressSize)
            End If

            '读写的长度超出每帧最大值,则以每帧的最大值再次读取
            If DataLeng > ErrNum Then
                InStart += ErrNum
                DataLeng -= ErrNum
            Else
                Exit Do
            End If
        Loop

L1:
        If Not RData Then
            NorleNix.Common.ComData_Err = True
        Else
            NorleNix.Common.ComData_Err = False
        End If
        NorleNix.Common.Com_Hold = False

        Return RData
    End Function

    ''' <summary>
    ''' Receive timeout shared by every wait in this module. Each wait clears Tmr_Rxd_Flag, stores
    ''' its arm time, sets Interval and enables the timer, then polls until a reply arrives or the
    ''' flag is set. The handler disables the timer after the first tick it accepts.
    ''' </summary>
    Public WithEvents Tmr_Rxd As New System.Timers.Timer
    ' UTC time, in ticks, at which a wait last armed Tmr_Rxd.
    Private Tmr_Rxd_ArmTicks As Long
    ''' <summary>
    ''' Ignores an Elapsed whose signal time, in UTC ticks, is not later than the last arm time, so
    ''' a tick signalled before a wait was re-armed cannot cut the new wait short. Otherwise it sets
    ''' the flag the wait loops watch and stops the timer.
    ''' </summary>
    Public Sub Tmr_Rxd_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tmr_Rxd.Elapsed    '接收超时
        If CType(e, System.Timers.ElapsedEventArgs).SignalTime.ToUniversalTime.Ticks <= System.Threading.Interlocked.Read(Tmr_Rxd_ArmTicks) Then Return
        Tmr_Rxd_Flag = True
        Tmr_Rxd.Enabled = False
    End Sub

    ''' <summary>
    ''' Looks the message up by its info_Text value in the table for the current language:
    ''' info_Text_C for Chinese, info_Text_TW for Chinese_Tr, and info_Text_E for any other
    ''' language.
    ''' </summary>
    Public Function Info(ByVal inftxt As info_Text) As String
        If NorleNix.Common.Language = NorleNix.Common._Language.Chinese Then
            Return info_Text_C(inftxt)
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.Chinese_Tr Then
            Return info_Text_TW(inftxt)
        Else
            Return info_Text_E(inftxt)
        End If
    End Function

    ''' <summary>
    ''' Clears the list first, so calling it again after a language change replaces the items rather
    ''' than appending to them.
    ''' </summary>
    Public Sub AddComboItem(ByRef Combo As System.Windows.Forms.ComboBox, ByVal Str_C() As String, ByVal Str_TW() As String, ByVal Str_E() As String)
        Combo.Items.Clear()
        If NorleNix.Common.Language = NorleNix.Common._Language.Chinese Then
            Combo.Items.AddRange(Str_C)
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.Chinese_Tr Then
            Combo.Items.AddRange(Str_TW)
        Else
            Combo.Items.AddRange(Str_E)
        End If
    End Sub

    ''' <summary>
    ''' Selects item value; a stored code past the item list leaves the combo as it is.
    ''' </summary>
    Public Sub SetComboIndex(ByVal box As System.Windows.Forms.ComboBox, ByVal value As Integer)
        ' A value of -1 clears the selection; anything below -1 makes SelectedIndex throw.
        If value < box.Items.Count Then box.SelectedIndex = value
    End Sub

    ''' <summary>
    ''' Scales Sec by multiple and formats it with the largest units needed: 45 gives "45s", 125
    ''' gives "2min 5s", 120 gives "2min ", 3605 gives "1h 5s" and 3660 gives "1h 1min ". From one
    ''' day up all four parts are printed, zeros included, so 86400 gives "1d 0h 0min 0s". A
    ''' fractional product keeps its fraction in the seconds: 125 with multiple 0.5 gives "1min
    ''' 2.5s".
    ''' </summary>
    Public Function DisTime(ByVal Sec As UInteger, Optional ByVal multiple As Decimal = 1) As String
        Dim NewSec = multiple * Sec
        If NewSec < 60 Then
            Return NewSec & "s"
        ElseIf NewSec < 3600 Then
            If NewSec Mod 60 = 0 Then
                Return Int(NewSec) \ 60 & "min "
            Else
                Return Int(NewSec) \ 60 & "min " & NewSec Mod 60 & "s"
            End If
        ElseIf NewSec < 86400 Then
            If Int(NewSec Mod 3600) \ 60 = 0 Then
                If NewSec Mod 3600 Mod 60 = 0 Then
                    Return Int(NewSec) \ 3600 & "h "
                Else
                    Return Int(NewSec) \ 3600 & "h " & NewSec Mod 3600 Mod 60 & "s"
                End If
            Else
                If NewSec Mod 3600 Mod 60 = 0 Then
                    Return Int(NewSec) \ 3600 & "h " & Int(NewSec Mod 3600) \ 60 & "min "
                Else
                    Return Int(NewSec) \ 3600 & "h " & Int(NewSec Mod 3600) \ 60 & "min " & NewSec Mod 3600 Mod 60 & "s"
                End If
            End If
        Else
            Return Int(NewSec) \ 86400 & "d " & Int(NewSec Mod 86400) \ 3600 & "h " & Int(NewSec Mod 86400 Mod 3600) \ 60 & "min " & NewSec Mod 86400 Mod 3600 Mod 60 & "s"
        End If
    End Function

    ''' <summary>
    ''' Returns the code to store when an option is toggled. On select, 0, 3 and 6 become 2, 5 and
    ''' 4. On deselect, 1 and 2 become 0, 4 becomes 6 and 5 becomes 3. Other codes pass through, and
    ''' select followed by deselect returns 0, 3 or 6 to itself.
    ''' </summary>
    Public Function SetStartValue(ByVal num As UShort, ByVal selected As Boolean)
        If selected Then
            ' UnSelected to Selected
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
            'Selected to UnSelected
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

    Public Function getValue(ByVal val As Integer) As String       'val 32766  32767  
        If val = 32767 Then  '32767传感器连接故障
            Return "++++"
        ElseIf val = 32766 Then '32766传感器断路故障
            Return "####"
        Else
            ' Any other reading is returned as its decimal text.
            Return val
        End If
    End Function

    Public Function ClearEvent() As Boolean
        ' Writes 0 with function 6 to EventAddr and then EventAddr + 1 through ReadWriteDataShow;
        ' the first failure returns False before the event is raised.
        If Not NorleNix.Mod_ReadWriteData.ReadWriteDataShow(0, &H6, EventAddr, 0, Nothing, -1, -1) Then Return False
        If Not NorleNix.Mod_ReadWriteData.ReadWriteDataShow(0, &H6, EventAddr + &H1, 0, Nothing, -1, -1) Then Return False
        RaiseEvent Clear_Event()
        Return True
    End Function

    '读取密码
    Public Function ReadModulePassword() As ReadPWResult
        Return ReadPWResult.密码正确
    End Function

    ''' <summary>
    ''' Uploads PicDataFPC1000D in four steps at one fixed device address: function 9 with count 0,
    ''' function 9 with count 1, a function 10 write of the wrapped image, and function 9 with count
    ''' 2. Any step returning False ends with False. The bar is set to 0, 90 and 100 directly, and
    ''' the steps pass the ranges 0 to 10, 10 to 30 and 0 to 80.
    ''' </summary>
    Public Function WritePicture() As Boolean
        Dim NewArray1, NewArray2, NewArray3 As Byte()
        Dim i As Integer

        NorleNix.Common.ProgressBar.Value = 0
        If Not NorleNix.Mod_ReadWriteData.ReadWriteDataShow(0, &H9, 7340032, 0, Nothing, 0, 10) Then Return False
        If Not NorleNix.Mod_ReadWriteData.ReadWriteDataShow(0, &H9, 7340032, 1, Nothing, 10, 30) Then Return False

        System.Threading.Thread.Sleep(50)
        ReDim NewArray1(43)
        ' The 44-byte header holds four fixed bytes, the picture length as a 32-bit little-endian
        ' value in bytes 4 to 7, four zero bytes, four more fixed bytes at 12 to 15, and zeros up
        ' to 43. A 1000-byte picture gives E8 03 00 00 for the length.
        NewArray1(0) = &H2 : NewArray1(1) = &H0 : NewArray1(2) = &H3 : NewArray1(3) = &H1 : NewArray1(4) = NorleNix.Common.PicDataFPC1000D.Length And &HFF : NewArray1(5) = NorleNix.Common.PicDataFPC1000D.Length >> 8 And &HFF
        NewArray1(6) = NorleNix.Common.PicDataFPC1000D.Length >> 16 And &HFF : NewArray1(7) = NorleNix.Common.PicDataFPC1000D.Length >> 24 And &HFF
        NewArray1(8) = &H0 : NewArray1(9) = &H0 : NewArray1(10) = &H0 : NewArray1(11) = &H0
        NewArray1(12) = &H6C : NewArray1(13) = &H6F : NewArray1(14) = &H67 : NewArray1(15) = &H6F
        For i = 16 To 43
            NewArray1(i) = &H0
        Next
        ' Four zero bytes trail the picture, so the blob is the picture length + 48 bytes long.
        ReDim NewArray2(3)
        NewArray2(0) = &H0 : NewArray2(1) = &H0 : NewArray2(2) = &H0 : NewArray2(3) = &H0
        ReDim NewArray3(NorleNix.Common.PicDataFPC1000D.Length + NewArray1.Length + NewArray2.Length - 1)
        ' Copies the header, picture and trailer back to back into NewArray3.
        For i = 0 To NorleNix.Common.PicDataFPC1000D.Length + NewArray1.Length + NewArray2.Length - 1
            If i < NewArray1.Length Then
                NewArray3(i) = NewArray1(i)
            ElseIf i < NewArray1.Length + NorleNix.Common.PicDataFPC1000D.Length Then
                NewArray3(i) = NorleNix.Common.PicDataFPC1000D(i - NewArray1.Length)
            Else
                NewArray3(i) = NewArray2(i - NewArray1.Length - NorleNix.Common.PicDataFPC1000D.Length)
            End If
        Next
        ' An exception from the write is swallowed and the routine carries on to the final step;
        ' only a False return stops it here.
        Try
            If Not NorleNix.Mod_ReadWriteData.ReadWriteDataShow(0, &HA, 7340032, NewArray3.Length, NewArray3, 0, 80) Then Return False
        Catch ex As Exception
        End Try

        NorleNix.Common.ProgressBar.Value = 90
        If Not NorleNix.Mod_ReadWriteData.ReadWriteDataShow(0, &H9, 7340032, 2, Nothing, -1, -1) Then Return False

        NorleNix.Common.ProgressBar.Value = 100

        Return True
    End Function

    '写入字库
    Public Function ReadWriteZiKu(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As ULong, ByVal DataLeng As ULong, Optional ByVal ByteNum As String = "0") As Boolean
        ' Writes font data held in ByteNum as hex text over USB only, returning False at once on
        ' any other link. DataLeng counts hex characters, so each frame takes up to 104
        ' characters, which is 52 bytes, and the device address advances by InStart / 2 bytes. A
        ' reply that fails the echo check, or an exception, ends the call with failure and no
        ' retry. NowWriteZK is cleared at every exit through L1.
        Dim SendData As Byte() = New Byte(0) {}                     '要发送的数据
        Dim RData As Boolean                     '返回值
        Dim SendLength, Sendaddr, InStart, SendDataLeng, ErrNum As UShort
        Dim ErrNum1 As Byte
        Dim NowAddr As UShort
        Dim Tmr_OutTimes As Byte
        Sendaddr = 0 : InStart = 0
        Dim DataLengCopy As ULong = DataLeng
        ErrNum1 = 3 : Tmr_OutTimes = 3
        If NorleNix.Common.USB_Com = False Then Return RData
        On Error GoTo L1
        NorleNix.Common.Com_Hold = True

        Do
            If NorleNix.Common.YzCode = &HFF Then NorleNix.Common.YzCode = 0
            NorleNix.Common.YzCode += 1
            Addr = NorleNix.Common.YzCode

            ErrNum = 104
            If DataLeng > ErrNum Then
                SendLength = ErrNum
            Else
                SendLength = DataLeng
            End If

            RData = False
            If NorleNix.Common.Com_Err Then GoTo L1
            ' 组成发送数据
            If FunNum = &H9 Then
                ReDim SendData(9)
                SendData(0) = Addr
                SendData(1) = FunNum
                SendData(2) = (StartAddr) >> 24
                SendData(3) = ((StartAddr) >> 16) And &HFF
                SendData(4) = ((StartAddr) >> 8) And &HFF
                SendData(5) = (StartAddr) And &HFF
                SendData(6) = SendLength >> 8
                SendData(7) = SendLength And &HFF
                NorleNix.Common.CRCH = &HFF : NorleNix.Common.CRCL = &HFF
                For NowAddr = 0 To 7
                    NorleNix.Common.Calc_CRC(SendData(NowAddr))
                Next
                SendData(8) = NorleNix.Common.CRCL
                SendData(9) = NorleNix.Common.CRCH

            ElseIf FunNum = &HA Then
                ' The frame holds SendLength / 2 payload bytes plus 9 bytes of header and CRC: 104
                ' characters give 52 bytes and an array of 61.
                ReDim SendData(7 + (SendLength / 2) + 1)
                SendData(0) = Addr
                SendData(1) = FunNum
                SendData(2) = (StartAddr + InStart / 2) >> 24
                SendData(3) = ((StartAddr + InStart / 2) >> 16) And &HFF
                SendData(4) = ((StartAddr + InStart / 2) >> 8) And &HFF
                SendData(5) = (StartAddr + InStart / 2) And &HFF
                SendData(6) = SendLength / 2

                If SendLength = 0 Then
                    SendData(7) = "&h" & ByteNum.Substring(2 * InStart, 2)
                ElseIf SendLength / 2 >= 1 Then
                    For NowAddr = 0 To (SendLength / 2) - 1
                        ' Byte NowAddr comes from characters InStart + 2 * NowAddr, because
                        ' InStart counts characters here, unlike ReadWritePic where it counts
                        ' bytes.
                        SendData(7 + NowAddr) = "&h" & (ByteNum.Substring(2 * NowAddr + InStart, 2))
                    Next
                End If

                NorleNix.Common.CRCH = &HFF : NorleNix.Common.CRCL = &HFF

                For NowAddr = 0 To 6 + (SendLength / 2)
                    NorleNix.Common.Calc_CRC(SendData(NowAddr))
                Next
                SendData(7 + (SendLength / 2)) = NorleNix.Common.CRCL
                SendData(8 + (SendLength / 2)) = NorleNix.Common.CRCH
            End If

            '发送数据
            If NorleNix.Common.USB_Com Then
                If USB_HID_FPC2000M_D.WriteReport(SendData) = 0 Then
                    GoTo L1
                End If
            Else '（串口）
            End If
            '接收返回数据
            ReDim SendData(9)
            If FunNum = &HA Then
                ' The reply buffer is 10 bytes for function 9 and SendLength + 9 bytes for
                ' function 10.
                ReDim SendData(7 + SendLength + 1)
            End If
            Tmr_Rxd_Flag = False
            System.Threading.Interlocked.Exchange(Tmr_Rxd_ArmTicks, DateTime.UtcNow.Ticks)
            ' 500 ms timeout, armed in the same order as the other waits.
            Tmr_Rxd.Interval = 500
            Tmr_Rxd.Enabled = True

            While Not Tmr_Rxd_Flag
                If USB_HID_FPC2000M_D.ReadReport(SendData) = True Then Exit While
                If Tmr_Rxd_Flag Then Exit While
                System.Windows.Forms.Application.DoEvents()
            End While
            Tmr_Rxd.Enabled = False
            ' Only bytes 0 and 1 are checked. A timeout leaves them 0, which never equals a YzCode
            ' address, so a timeout also fails here.
            If Not (SendData(0) = Addr And SendData(1) = FunNum) Then GoTo L1

            If NowWriteZK = True Then
                ' While NowWriteZK is set, the bar runs from 30 to 100 by frames finished before
                ' this one. With 520 characters, which is 5 frames, the second frame shows 30 + (5
                ' - 4) * 70 / 5 = 44.
                NorleNix.Common.ProgressBar.Value = 30 + (DataLengCopy \ ErrNum - DataLeng \ ErrNum) * 70 / IIf(DataLengCopy \ ErrNum = 0, 1, DataLengCopy \ ErrNum)
            End If


            '读写的长度超出每帧最大值,则以每帧的最大值再次读取
            If DataLeng > ErrNum Then
                InStart += ErrNum
                DataLeng -= ErrNum
            Else
                Exit Do
            End If
        Loop

        ' Reached only when the loop finishes every frame; each failure jumps past it with RData
        ' still False.
        RData = True
L1:
        If Not RData Then
            NorleNix.Common.ComData_Err = True
        Else
            NorleNix.Common.ComData_Err = False
        End If
        NorleNix.Common.Com_Hold = False
        NowWriteZK = False
        Return RData
    End Function

    '读取厂家字库
    Public Function ReadWriteZiKu(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As ULong, ByVal DataLeng As Integer, Optional ByVal ByteNum As String = "0", Optional ByVal writeFont As Boolean = False, Optional ByVal startProgressBar As Integer = 0, Optional ByVal endProgressBar As Integer = 0) As Boolean
        ' Overload with an Integer length and an optional progress range. It refuses only the
        ' Ethernet link, waits 300 ms per reply and does not examine the reply, so a frame that
        ' times out is followed by the next one. Framing, hex parsing and YzCode handling match
        ' the ULong overload. RData turns True once every frame has gone out without an exception
        ' or a zero WriteReport result.
        Dim SendData As Byte() = New Byte(0) {}                     '要发送的数据
        Dim RData As Boolean                     '返回值
        Dim SendLength, Sendaddr, InStart, SendDataLeng, ErrNum As UShort
        Dim ErrNum1 As Byte
        Dim NowAddr As UShort
        Dim Tmr_OutTimes As Byte
        Sendaddr = 0 : InStart = 0
        Dim DataLengCopy As Integer = DataLeng
        ErrNum1 = 3 : Tmr_OutTimes = 3
        If NorleNix.Common.ComStyle = NorleNix.Common._ComStyle.Ethernet Then Return RData
        On Error GoTo L1
        NorleNix.Common.Com_Hold = True

        Do
            If NorleNix.Common.YzCode = &HFF Then NorleNix.Common.YzCode = 0
            NorleNix.Common.YzCode += 1
            Addr = NorleNix.Common.YzCode

            ErrNum = 104
            If DataLeng > ErrNum Then
                SendLength = ErrNum
            Else
                SendLength = DataLeng
            End If

            RData = False
            If NorleNix.Common.Com_Err Then GoTo L1
            ' 组成发送数据
            If FunNum = &H9 Then
                ReDim SendData(9)
                SendData(0) = Addr
                SendData(1) = FunNum
                SendData(2) = (StartAddr) >> 24
                SendData(3) = ((StartAddr) >> 16) And &HFF
                SendData(4) = ((StartAddr) >> 8) And &HFF
                SendData(5) = (StartAddr) And &HFF
                SendData(6) = SendLength >> 8
                SendData(7) = SendLength And &HFF
                NorleNix.Common.CRCH = &HFF : NorleNix.Common.CRCL = &HFF
                For NowAddr = 0 To 7
                    NorleNix.Common.Calc_CRC(SendData(NowAddr))
                Next
                SendData(8) = NorleNix.Common.CRCL
                SendData(9) = NorleNix.Common.CRCH

            ElseIf FunNum = &HA Then
                ReDim SendData(7 + (SendLength / 2) + 1)
                SendData(0) = Addr
                SendData(1) = FunNum
                SendData(2) = (StartAddr + InStart / 2) >> 24
                SendData(3) = ((StartAddr + InStart / 2) >> 16) And &HFF
                SendData(4) = ((StartAddr + InStart / 2) >> 8) And &HFF
                SendData(5) = (StartAddr + InStart / 2) And &HFF
                SendData(6) = SendLength / 2

                If SendLength = 0 Then
                    SendData(7) = "&h" & ByteNum.Substring(2 * InStart, 2)
                ElseIf SendLength / 2 >= 1 Then
                    For NowAddr = 0 To (SendLength / 2) - 1
                        SendData(7 + NowAddr) = "&h" & (ByteNum.Substring(2 * NowAddr + InStart, 2))
                    Next
                End If

                NorleNix.Common.CRCH = &HFF : NorleNix.Common.CRCL = &HFF

                For NowAddr = 0 To 6 + (SendLength / 2)
                    NorleNix.Common.Calc_CRC(SendData(NowAddr))
                Next
                SendData(7 + (SendLength / 2)) = NorleNix.Common.CRCL
                SendData(8 + (SendLength / 2)) = NorleNix.Common.CRCH
            End If

            '发送数据
            If NorleNix.Common.USB_Com Then
                If USB_HID_FPC2000M_D.WriteReport(SendData) = 0 Then
                    GoTo L1
                End If
            Else '（串口）
            End If
            '接收返回数据
            ReDim SendData(9)
            If FunNum = &HA Then
                ReDim SendData(7 + SendLength + 1)
            End If
            Tmr_Rxd_Flag = False
            System.Threading.Interlocked.Exchange(Tmr_Rxd_ArmTicks, DateTime.UtcNow.Ticks)
            Tmr_Rxd.Interval = 300
            Tmr_Rxd.Enabled = True

            While Not Tmr_Rxd_Flag
                If USB_HID_FPC2000M_D.ReadReport(SendData) = True Then Exit While
                If Tmr_Rxd_Flag Then Exit While
                System.Windows.Forms.Application.DoEvents()
            End While
            Tmr_Rxd.Enabled = False

            If writeFont Then
                ' With writeFont set, progress is the frames done before this one, InStart \ 104,
                ' over DataLengCopy \ 104, scaled into the given range. A length under 104 divides
                ' by 1.
                NorleNix.Common.ProgressBar.Value = startProgressBar + ((InStart \ ErrNum) * (endProgressBar - startProgressBar) / IIf(DataLengCopy \ ErrNum = 0, 1, DataLengCopy \ ErrNum))
            End If


            '读写的长度超出每帧最大值,则以每帧的最大值再次读取
            If DataLeng > ErrNum Then
                InStart += ErrNum
                DataLeng -= ErrNum
            Else
                Exit Do
            End If
        Loop

        RData = True
L1:
        If Not RData Then
            NorleNix.Common.ComData_Err = True
        Else
            NorleNix.Common.ComData_Err = False
        End If
        NorleNix.Common.Com_Hold = False
        NowWriteZK = False
        Return RData
    End Function

    '仅在文本框输入时候检测实际字符数,此函数针对UTF-8编码,如改成其他编码,此处请注意
    Public Sub ChkTxtMaxByte_UTF8(ByVal sender As Object, Optional ByVal MaxByte As Integer = 20)
        ' sender is late bound and must expose Text and SelectionStart. Once the UTF-8 size
        ' reaches MaxByte - 1, prefixes from MaxByte \ 3 characters upward are measured. The first
        ' prefix exactly MaxByte - 1 bytes long is kept; otherwise, at the first prefix reaching
        ' MaxByte, one character fewer is kept. With MaxByte 20 and seven 3-byte characters, six
        ' characters give 18 bytes and seven give 21, so six are kept.
        If System.Text.Encoding.UTF8.GetBytes(sender.Text).Length >= MaxByte - 1 Then
            Dim i As Integer = MaxByte \ 3
            Dim TmpByteLen As Integer
            For i = i To MaxByte - 1
                TmpByteLen = System.Text.Encoding.UTF8.GetBytes(Left(sender.Text, i)).Length
                If TmpByteLen = MaxByte - 1 Then
                    sender.Text = Left(sender.Text, i)
                    sender.SelectionStart = sender.Text.Length
                    Exit For
                ElseIf TmpByteLen >= MaxByte Then
                    sender.Text = Left(sender.Text, i - 1)
                    sender.SelectionStart = sender.Text.Length
                    Exit For
                End If
            Next
        End If
    End Sub

    Public Function ClearMoreEvent() As Boolean
        ' Writes 0 with function 6 directly through ReadWriteData to two fixed consecutive
        ' registers; the first failure returns False before the second write and before the event.
        If Not ReadWriteData(0, &H6, &H7530, 0) Then Return False
        If Not ReadWriteData(0, &H6, &H7531, 0) Then Return False
        RaiseEvent Clear_MoreEvent()
        Return True
    End Function

    '*****************************************************************************************************************
    Public Structure Item_Info          '阵列项目结构  '用来保存界面内右键信息
        Public ListviewItem_ID As Byte  '曲线标号
        Public ArrItem_Index As UShort   '数组下标
        Public Series_ID As SByte       '曲线编号
    End Structure                       '
    ''' <summary>
    ''' Sets the bar, then asks _BigConfig to read. On failure it resets WorkNum, clears the RConfig
    ''' command flag, hides the bar and shows the read-failure message before returning False.
    ''' </summary>
    Public Function ReadConfig(ByRef _BigConfig As BigConfig, ByVal _barValue As Integer) As Boolean
        NorleNix.Common.ProgressBar.Value = _barValue
        If Not _BigConfig.ReadConfig() Then
            WorkNum = 0
            NorleNix.Common.ComCmd.RConfig = False
            NorleNix.Common.ProgressBar.Visible = False
            MsgBox(Info(info_Text.读取数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Same as ReadConfig, but through ReadConfigShow.
    ''' </summary>
    Public Function ReadConfigShow(ByRef _BigConfig As BigConfig, ByVal _barValue As Integer) As Boolean
        NorleNix.Common.ProgressBar.Value = _barValue
        If Not _BigConfig.ReadConfigShow Then
            WorkNum = 0
            NorleNix.Common.ComCmd.RConfig = False
            NorleNix.Common.ProgressBar.Visible = False
            MsgBox(Info(info_Text.读取数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Same failure handling as ReadConfig, except it clears WConfig and shows the write-failure
    ''' message.
    ''' </summary>
    Public Function ReadModConfig(ByRef _BigConfig As BigConfig, ByVal _barValue As Integer) As Boolean
        NorleNix.Common.ProgressBar.Value = _barValue
        If Not _BigConfig.ReadModValue() Then
            WorkNum = 0
            NorleNix.Common.ComCmd.WConfig = False
            NorleNix.Common.ProgressBar.Visible = False
            MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Same as ReadModConfig, but through ReadModValueShow.
    ''' </summary>
    Public Function ReadModConfigShow(ByRef _BigConfig As BigConfig, ByVal _barValue As Integer) As Boolean
        NorleNix.Common.ProgressBar.Value = _barValue
        If Not _BigConfig.ReadModValueShow() Then
            WorkNum = 0
            NorleNix.Common.ComCmd.WConfig = False
            NorleNix.Common.ProgressBar.Visible = False
            MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Leaves the bar to BigConfig.WriteConfig, passing it both values; a failure clears WConfig
    ''' and shows the write-failure message.
    ''' </summary>
    Public Function WriteConfig(ByRef _BigConfig As BigConfig, ByVal _CurrBarValue As Integer, ByVal _barValue As Integer) As Boolean
        If Not _BigConfig.WriteConfig(_CurrBarValue, _barValue) Then
            WorkNum = 0
            NorleNix.Common.ComCmd.WConfig = False
            NorleNix.Common.ProgressBar.Visible = False
            MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Same as WriteConfig, but through WriteConfigShow.
    ''' </summary>
    Public Function WriteConfigShow(ByRef _BigConfig As BigConfig, ByVal _CurrBarValue As Integer, ByVal _barValue As Integer) As Boolean
        If Not _BigConfig.WriteConfigShow(_CurrBarValue, _barValue) Then
            WorkNum = 0
            NorleNix.Common.ComCmd.WConfig = False
            NorleNix.Common.ProgressBar.Visible = False
            MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
            Return False
        End If
        Return True
    End Function
    '*****************************************************************************************************************

    ''赋值输入灯光(IO)
    Public Sub SetInputPic(ByVal VShort As UInt16, ByVal N As Byte, ByVal Pbox As PictureBox)
        ' Shows 开关_合 when SharedFun.BitUshortN is true for VShort and N, otherwise 开关_断.
        If NorleNix.SharedFun.BitUshortN(VShort, N) Then
            Pbox.Image = My.Resources.开关_合
        Else
            Pbox.Image = My.Resources.开关_断
        End If
    End Sub

    Public Function BitState(ByVal Data As UInt16, ByVal D As UInt16) As Boolean
        ' Tests bit D Mod 16 of Data, so D = 18 tests the same bit as D = 2; Data 5 gives True for
        ' both.
        Return IIf((((Data >> (D Mod 16)) And 1) = 1), True, False)
    End Function

    ''赋值输出灯光()
    Public Sub SetOutputPic(ByVal VShort As UInt16, ByVal N As Byte, ByVal Pbox As PictureBox)
        ' Same test as SetInputPic, shown with the LED亮 and Green_Ulight images.
        If NorleNix.SharedFun.BitUshortN(VShort, N) Then
            Pbox.Image = My.Resources.LED亮
        Else
            Pbox.Image = My.Resources.Green_Ulight
        End If
    End Sub

    Public Sub SetLed(ByVal N As UInt16, ByVal N1 As UInt16, ByRef Pic As PictureBox, Optional ByVal IsShow As Boolean = False)
        ' Tests bit N1 of entry N in RealTimeByteData, which function 1 reads fill byte by byte.
        ' When the bit is off, IsShow keeps the picture visible with Green_Ulight instead of
        ' hiding it.
        If BitState(RealTimeByteData(N), N1) Then
            Pic.Visible = True
            Pic.Image = My.Resources.LED亮
        Else
            If IsShow Then
                Pic.Image = My.Resources.Green_Ulight
            Else
                Pic.Visible = False
            End If
        End If
    End Sub

    '赋值输入灯光(IO)
    Public Sub SetInput(ByVal N As UInt16, ByVal N1 As UInt16, ByRef Pic As PictureBox)
        ' Same bit test as SetLed, shown as 开关_合 or 开关_断.
        If BitState(RealTimeByteData(N), N1) Then
            Pic.Image = My.Resources.开关_合
        Else
            Pic.Image = My.Resources.开关_断
        End If
    End Sub

    Public Sub SetLedOutPut(ByVal OptionValue As UInt16, ByVal OutPutType As UInt16, ByVal N As UInt16, ByVal N1 As UInt16, ByRef Pic As PictureBox, Optional ByVal IsShow As Boolean = False)
        If BitState(RealTimeByteData(N), N1) Then
            ' Pic.Tag caches whether the lit image is showing, so Visible and Image are set only
            ' when the bit changes; hiding the picture resets the cache.
            If Pic.Tag = False Then
                Pic.Visible = True
                Pic.Image = My.Resources.LED亮
                Pic.Tag = True
            End If
        Else
            If IsShow Then
                If Pic.Tag = True Then
                    Pic.Image = My.Resources.Green_Ulight
                    Pic.Tag = False
                End If
            Else
                Pic.Visible = False
                Pic.Tag = False
            End If
        End If
    End Sub

    '从大配置的字符Bit流中转成String
    Public Function stringFromConfig(ByRef Config As BigConfig, ByVal Start As Short, Optional ByVal Length As Short = 10, Optional ByVal fromModValue As Boolean = False) As String
        ' Each word of ConfigList from Start, taken from IndataValue or ModValue, is split low
        ' byte first. A word whose low byte is 0 ends the text, and a word whose high byte is 0
        ' adds only its low byte and ends it. Words &H4241 and &H0043 give bytes 41 42 43, which
        ' decode as "ABC". At most Length words are read, and the UTF-8 result is trimmed.
        Dim str As String = ""
        Dim btl As List(Of Byte) = New List(Of Byte)

        Dim i As Integer

        Dim tmp As UInt16

        For i = 0 To Length - 1

            If fromModValue Then
                tmp = Config.ConfigList(Start + i).ModValue
            Else
                tmp = Config.ConfigList(Start + i).IndataValue
            End If

            Dim btm As Byte() = BitConverter.GetBytes(tmp)

            If btm(0) = 0 Then
                Exit For
            End If

            If btm(1) = 0 Then
                btl.Add(btm(0))
                Exit For
            End If

            btl.AddRange(btm)

        Next

        Dim en As System.Text.UTF8Encoding = New System.Text.UTF8Encoding()
        str = en.GetString(btl.ToArray)
        str = str.Trim

        Return str
    End Function

    '把一个字符串转为Bit流到大配置
    Public Sub string2Config(ByVal str As String, ByRef Config As BigConfig, ByVal Start As Short, Optional ByVal Length As Short = 10)
        ' Encodes the trimmed text one character at a time and stops before any character that
        ' would bring the bytes to Length * 2 or more, so at least one zero byte always follows
        ' the text. The rest is padded with zeros and stored low byte first as Length words of
        ' IndataValue. With Length 10 at most 19 bytes are kept, and "ABC" becomes &H4241, &H0043
        ' and eight zero words, which stringFromConfig reads back.
        If str Is Nothing Then Exit Sub
        str = str.Trim

        Dim btl As List(Of Byte) = New List(Of Byte)

        Dim en As System.Text.UTF8Encoding = New System.Text.UTF8Encoding()
        Dim tmp As Integer = 0
        Dim i As UInt16, j As Integer
        Dim tmpBt As Byte()
        For i = 1 To str.Length
            Dim s As String = Mid(str, i, 1)
            tmpBt = en.GetBytes(s)
            If tmpBt.Length + btl.Count >= Length * 2 Then
                Exit For
            End If
            btl.AddRange(tmpBt)
        Next

        For i = btl.Count + 1 To Length * 2
            btl.Add(0)
        Next

        For j = 0 To Length - 1
            tmp = BitConverter.ToUInt16(btl.ToArray, j * 2)
            Config.ConfigList(Start + j).IndataValue = tmp
        Next

    End Sub

    ''根据指定参数显示：要显示的内容 显示方式(0 仅显示文字  1文字加颜色显示 )
    Public Function Str_sd(ByVal Name_Costom As String, Optional ByVal Display_Bool As Boolean = True) As String
        ' Splits the text by Asc code. Characters with a code below 0 or above 128 that are not
        ' found in StrWord are removed and collected, and everything else is kept in order. If any
        ' were removed and Display_Bool is True, one message lists them between angle brackets.
        ' For A, then a character missing from StrWord, then B, the result is "AB".
        Dim i As Integer
        Dim EQ As String = ""
        Dim Tmp As String = ""
        Dim Tmp1 As String = ""
        For i = 1 To Len(Name_Costom)
            EQ = Mid(Name_Costom, i, 1)
            If EQ = "" Then
            Else
                If (Asc(EQ) < 0 Or Asc(EQ) > 128) Then
                    ' The StrWord lookup uses text comparison, so it ignores case.
                    If InStr(StrWord, EQ, CompareMethod.Text) = 0 Then
                        Tmp = Tmp + EQ
                    Else
                        Tmp1 = Tmp1 + EQ
                    End If
                Else
                    Tmp1 = Tmp1 + EQ
                End If
            End If
        Next i
        If (Len(Tmp) > 0 And Display_Bool) Then
            MsgBox(" <" + Tmp + ">" + Info(info_Text.字符不存在_请选用其它字符), MsgBoxStyle.Information, Info(info_Text.提示))
        End If
        Return Tmp1
    End Function

End Module
