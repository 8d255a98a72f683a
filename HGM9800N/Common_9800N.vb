' Shared routines that talk to the device over a serial port, USB HID or TCP, plus language
' helpers for the screens. ReadWriteData is the core exchange: it splits register reads into
' chunks, builds each request frame with its CRC, waits on Tmr_Rxd for the reply, checks it, and
' leaves the words in InData. The event-log readers build on ReadWriteData: each reads a two-word
' header (count, start index) before it reads the records. ReadWritePic, ReadWriteZiKu and
' ReadWriteZiKu9800 push picture or font data out over USB in fixed-size chunks. Every exchange
' sets Com_Hold for its duration and sets ComData_Err to the opposite of its result; the CRCH/CRCL
' accumulators and the input buffers are shared, so exchanges must not overlap.
Imports NorleNix.SharedFun
Imports NorleNix.Common
Imports Microsoft.VisualBasic.ControlChars
Imports System.Timers
Imports System.Threading

Module Common_9800N

#Region "通用动作和属性"
    ''' <summary>
    ''' Raised from the Finally block of ReadEventlog, so listeners hear it after a successful read,
    ''' a failed read and an empty log alike.
    ''' </summary>
    Public Event ReadOverEvent() '读取设定参数完毕事件
    ''' <summary>
    ''' Raised by ClearEvent only after both of its clearing writes succeed.
    ''' </summary>
    Public Event Clear_Event() '清空当前事件
    ''' <summary>
    ''' Raised from the Finally block of ReadMoreEventlog_Big, whatever the outcome of the read.
    ''' </summary>
    Public Event ReadMoreOverEvent_Big() '读取多历史记录动作完毕事件
    ''' <summary>
    ''' Raised by ClearMoreEvent only after both of its clearing writes succeed.
    ''' </summary>
    Public Event Clear_MoreEvent() '清空多历史记录事件
    ''' <summary>
    ''' Add_Item stores one of these in each ListViewItem.Tag. Because this is a structure, each Tag
    ''' holds its own boxed copy, so the single local variable can be reused for every item.
    ''' </summary>
    Public Structure Item_Info
        Dim ListviewItem_ID As Byte '控件中显示的ID
        Dim ArrItem_Index As UInt16 'Para_9800N数组中的序号index
        Dim Series_ID As SByte 'pagetype=0默认为-1，pagetype=1为相应的曲线ID
    End Structure
#End Region

    ''' <summary>
    ''' For each chunk it sends one request and, for reads, waits for the reply, checks its CRC and
    ''' unpacks the big-endian words into InData at the chunk's offset. Function 1 instead copies
    ''' raw bytes into RealTimeByteData. Each chunk gets up to 5 attempts. The result is True only
    ''' if the last attempted chunk passed, and ComData_Err is set to its opposite. A nonzero
    ''' ByteNum is used as the full reply length instead of the size table below. A BarValue other
    ''' than -1 turns on progress steps.
    ''' </summary>
    Public Function ReadWriteData(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInt16, ByVal DataLeng As UInt16, _
                                  Optional ByVal ByteNum As UInt16 = 0, Optional ByVal BarValue As Integer = -1) As Boolean
        Debug.Print("#############")
        Debug.Print(Microsoft.VisualBasic.Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString() & "ReadWriteData功能码" & FunNum & "起始地址" & vbTab & StartAddr & "长度" & DataLeng)
        Dim _Indata_Temp() As Byte  '读取时通讯缓存
        Dim ByteNumRX As UInt16
        Dim QdStartAddr, WriteLength, ii As UInt16
        Dim DataNumMax As UInt16   '一个功能号的一条指令中数量（字Word）最大值(PC=100,USB=93)
        Dim ComOverRead As Boolean
        ' These attempts cover each chunk. Serial and USB CRC failures and network timeouts all
        ' count against them.
        Dim TimeOutMax As Int16 = 5
        ' Offset in the reply frame of the first data byte. It is 3 after the address, function
        ' code and byte count; 4 for the echoed single writes; 2 for function 12.
        Dim Wi As Byte = 3
        ReDim _Indata_Temp(7)
        QdStartAddr = 0
        ByteNumRX = 0
        ' Any runtime error here, such as a serial write timeout or an index past a short reply,
        ' jumps to L1. The function then returns whatever ComOverRead holds at that moment.
        On Error GoTo L1
        ' Com_Hold stays True from here until L1, for the whole exchange with every chunk and
        ' retry.
        Com_Hold = True
#Region "读写量计算"
        '到变量最大个数（2字节）
        'DataLeng        ------------------'总字数（2 Byte）
        'DataLengC       -----------'指令非起始函数字节数
        'ByteNum         |--------|-----------'指令除起始地址外有效帧数

        '发送帧数由用户输入 ---帧数- ByteNum 
        '接收帧数           StartAddr
        '提取有用数据------起始地址------DataLeng------
        '有用数据数量   - DataLeng
        '无用数据数量   - ByteNum 

        '需要发送的位数
        '用户不输入
        '调试等功能需要发送数据长度   - DataLeng
        '接收数据长度     - ByteNumRX  
        '调试等功能需要发送数据长度   - ByteNumRX  
#End Region
        ' One pass of this outer loop handles one chunk. QdStartAddr is the word offset of the
        ' current chunk from StartAddr, and DataLeng is the number of words still to read.
        Do
            If USB_Com Then
                DataNumMax = 93
                ' Over USB, a rolling value replaces Addr in every request. It counts 1 through
                ' 255 and then wraps back to 1, never 0.
                If YzCode = 255 Then YzCode = 0
                YzCode = YzCode + 1
                Addr = YzCode
            Else
                DataNumMax = 100 '写数据个数小于一条指令最大值
            End If
            ' Only function 3 is capped per chunk. For example, over serial a read of 250 words
            ' goes out as counts 100, 100 and 50 at offsets 0, 100 and 200. Other functions send
            ' the full DataLeng as the count.
            If DataLeng > DataNumMax And FunNum = 3 Then
                WriteLength = DataNumMax
            Else
                WriteLength = DataLeng
            End If
            ' Adds 5 to the shared progress bar per chunk while it is below 95. A read split into
            ' many chunks therefore stops rising at 95 or just above.
            If BarValue <> -1 And ProgressBar.Value < 95 Then
                ProgressBar.Value = ProgressBar.Value + 5
            End If
            ' The attempt budget is per chunk, so a failure in one chunk does not use up the
            ' attempts of the next.
            TimeOutMax = 5
            Do
                ComOverRead = False
                ' A communication error flagged elsewhere, or a dropped TCP connection, abandons
                ' the exchange at once and returns False.
                If Com_Err Then GoTo L1
                If ComStyle = 3 AndAlso Not TCPClient Is Nothing AndAlso TCPClient.Connected = False Then GoTo L1 '检测TCP连接状态
#Region "计算发生的帧记非起始功能号发生的字节数"
                If ByteNum = 0 Then
                    '写起始地址
                    If FunNum = &H1 Then
                        ' For function 1 the reply carries one bit per item, packed eight to a
                        ' byte. Up to 8 items give ByteNum 6 (one data byte). 9 to 16 items give
                        ' 7. 20 items give 20\8 + 1 + 5 = 8, so ByteNumRX is 3 data bytes.
                        If WriteLength <= &H8 Then
                            ByteNum = 6
                        Else
                            If WriteLength > &H8 And WriteLength <= &H10 Then
                                ByteNum = 7
                            Else
                                ByteNum = WriteLength \ &H8 + IIf(WriteLength Mod 8 <> 0, 1, 0) + 5
                            End If
                        End If
                        ByteNumRX = ByteNum - 5
                        Wi = 3
                    ElseIf FunNum = &H3 Or FunNum = &H4 Then
                        ' For example, 10 words give a 25-byte reply: address, function code, byte
                        ' count, 20 data bytes and 2 CRC bytes. ByteNumRX is 20.
                        ByteNum = WriteLength * 2 + 5      '06 + WriteLength + 1
                        ByteNumRX = ByteNum - 5
                        Wi = 3
                    ElseIf FunNum = 5 Then
                        ' A single write is answered by an 8-byte echo. Wi = 4 skips the address,
                        ' the function code and the two register-address bytes, so the echoed
                        ' value becomes one word in InData.
                        ByteNum = 8
                        ByteNumRX = ByteNum - 6
                        Wi = 4
                    ElseIf FunNum = 6 Then
                        ByteNum = 8
                        ByteNumRX = ByteNum - 6
                        Wi = 4
                    End If
                Else
                    '写数据
                    If FunNum = 12 Then
                        ' With a caller-supplied ByteNum, only the number of header bytes ahead of
                        ' the data is decided here. It is 2 for function 12 and 3 otherwise.
                        ByteNumRX = ByteNum - 4
                        Wi = 2
                    Else
                        ByteNumRX = ByteNum - 5
                        Wi = 3
                    End If
                End If
#End Region
                ' Serial and USB requests are 8 bytes: address, function code, big-endian start
                ' register, big-endian count, then the CRC low byte before the high byte. TCP
                ' builds its own request in WriteAsyncData.
                If ComStyle <> 3 Then
                    ReDim _Indata_Temp(7)
                    _Indata_Temp(0) = Addr        'Addr
                    _Indata_Temp(1) = FunNum
                    _Indata_Temp(2) = (StartAddr + QdStartAddr) >> 8
                    _Indata_Temp(3) = (StartAddr + QdStartAddr) And &HFF
                    _Indata_Temp(4) = WriteLength >> 8
                    _Indata_Temp(5) = WriteLength And &HFF
                    ' Calc_CRC folds one byte into CRCH/CRCL, so both must be seeded with &HFF
                    ' before the first byte of each frame.
                    CRCH = &HFF
                    CRCL = &HFF
                    Calc_CRC(_Indata_Temp(0))
                    Calc_CRC(_Indata_Temp(1))
                    Calc_CRC(_Indata_Temp(2))
                    Calc_CRC(_Indata_Temp(3))
                    Calc_CRC(_Indata_Temp(4))
                    Calc_CRC(_Indata_Temp(5))
                    _Indata_Temp(6) = CRCL
                    _Indata_Temp(7) = CRCH
                End If

                Select Case ComStyle
                    Case 2 'usb
                        ' A failed USB write is tried once more after 5 ms. A second failure ends
                        ' the exchange with False.
                        If USB_HID_9800N.WriteReport(_Indata_Temp) = 0 Then
                            Thread.Sleep(5)
                            If USB_HID_9800N.WriteReport(_Indata_Temp) = 0 Then GoTo L1
                        End If
                    Case 1 '串口
                        ' Discarding both buffers before writing keeps bytes left over from an
                        ' earlier exchange out of this reply.
                        COM.WriteTimeout = 1000
                        COM.ReadTimeout = 2000
                        COM.DiscardOutBuffer()
                        COM.DiscardInBuffer()
                        COM.Write(_Indata_Temp, 0, 8)
                End Select

                '读信息位等于0
                If ByteNum = 0 Then Exit Function
                '接收数据
                ReDim _Indata_Temp(ByteNum - 1)
                ' Arming order matters: clear the flag, stamp the arm time, then enable. Done the
                ' other way, a late tick from the previous wait could end this wait early.
                Tmr_Rxd_Flag = False
                System.Threading.Interlocked.Exchange(Tmr_Rxd_ArmTicks, DateTime.UtcNow.Ticks)
                Tmr_Rxd.Interval = 2000
                Tmr_Rxd.Enabled = True
                Select Case ComStyle
                    Case 2 'usb
                        While Tmr_Rxd_Flag = False
                            If USB_HID_9800N.ReadReport(_Indata_Temp) Then Exit While
                            Application.DoEvents()
                        End While
                        Tmr_Rxd.Enabled = False
                    Case 1  'com
                        While Tmr_Rxd_Flag = False
                            ' The loop waits for exactly ByteNum bytes. If the timer fires first,
                            ' nothing is read and the buffer stays all zeros, so the CRC check
                            ' below fails and the attempt is retried.
                            If COM.BytesToRead = ByteNum Then Exit While
                            Application.DoEvents()
                        End While
                        Tmr_Rxd.Enabled = False
                        If COM.BytesToRead = ByteNum Then
                            COM.Read(_Indata_Temp, 0, ByteNum)
                        End If
                        COM.DiscardInBuffer()
                    Case 3 '网口
                        If Not TCPClient Is Nothing Then
                            Thread.Sleep(100)
                            ' Over TCP the client sends the request itself and reports completion
                            ' through ReadSuccess. The 100 ms pause comes before every TCP
                            ' request.
                            TCPClient.WriteAsyncData(StartAddr + QdStartAddr, WriteLength, FunNum, Nothing)
                            ' Changing Interval on an enabled Timers.Timer restarts its count, so
                            ' the TCP wait gets a full 5 seconds from here.
                            Tmr_Rxd.Interval = 5000
                            Do While Tmr_Rxd_Flag = False
                                If TCPClient Is Nothing = False Then
                                    If TCPClient.ReadSuccess = True Then
                                        _Indata_Temp = TCPClient.ReadData
                                        Exit Do
                                    End If
                                End If
                                Application.DoEvents()
                            Loop
                            ' A TCP timeout costs one attempt and resends this chunk, going back
                            ' to the top of the inner loop.
                            If Tmr_Rxd_Flag = True Then
                                TimeOutMax -= 1
                                If TimeOutMax > 0 Then Continue Do
                                GoTo L1
                            End If

                        Else
                            GoTo L1
                        End If
                        Tmr_Rxd.Enabled = False
                End Select

                If ComStyle <> 3 Then
                    CRCH = &HFF : CRCL = &HFF
                    ' The CRC covers every byte except the last two, which carry the expected CRC
                    ' with the low byte first.
                    For ii = 0 To ByteNum - 3
                        Calc_CRC(_Indata_Temp(ii))
                        Application.DoEvents()
                    Next
                End If
                ' InData is resized to end at this chunk's last word, and Preserve keeps earlier
                ' chunks. In the 250-word example, the third chunk's 100 bytes give an upper bound
                ' of 50 - 1 + 200 = 249, which is 250 words. On the first chunk this also cuts off
                ' anything left from a previous call.
                ReDim Preserve InData(ByteNumRX / 2 - 1 + QdStartAddr)

                '通讯校验
                If ComStyle <> 3 Then
                    If _Indata_Temp(ByteNum - 2) = CRCL And _Indata_Temp(ByteNum - 1) = CRCH Then
                        If FunNum = &H1 Then
                            For ii = 0 To ByteNumRX - 1
                                ' For function 1 the bytes go to RealTimeByteData starting at
                                ' index 0. The chunk offset is not applied here because function 1
                                ' is never chunked.
                                RealTimeByteData(ii) = _Indata_Temp(ii + Wi)
                            Next
                        Else
                            For ii = 0 To ByteNumRX - 1 Step 2
                                ' Each pair of bytes is joined high byte first. For example, &H01
                                ' then &H2C gives 300.
                                InData(ii / 2 + QdStartAddr) = _Indata_Temp(ii + Wi)
                                InData(ii / 2 + QdStartAddr) = (InData(ii / 2 + QdStartAddr) << 8) + _Indata_Temp(ii + Wi + 1)
                            Next
                        End If
                        ComOverRead = True
                    End If
                Else

                    ' The TCP reply buffer from ReadData holds only the data bytes, starting at
                    ' index 0, and is not CRC-checked here.
                    For ii = 0 To ByteNumRX - 1 Step 2
                        InData(ii \ 2 + QdStartAddr) = _Indata_Temp(ii)
                        InData(ii \ 2 + QdStartAddr) = (InData(ii \ 2 + QdStartAddr) << 8) + _Indata_Temp(ii + 1)
                    Next
                    ComOverRead = True
                End If

                Debug.Print(Microsoft.VisualBasic.Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString() + "ReadWriteData收到数据" + vbTab + ByteArray2HexString(_Indata_Temp))

                ' A failed CRC costs one attempt. Once all 5 are used, the exchange ends with
                ' False.
                If ComOverRead = False Then
                    TimeOutMax -= 1
                    If TimeOutMax > 0 Then Continue Do
                    GoTo L1
                End If
                Exit Do
            Loop
            ' Only functions other than 1, 5 and 6 continue to another chunk while words remain.
            ' Function 3 is the only one whose count is capped per chunk.
            If DataLeng > DataNumMax And FunNum <> &H1 And FunNum <> &H5 And FunNum <> &H6 Then

                QdStartAddr += DataNumMax
                DataLeng -= DataNumMax
                ' Resetting ByteNum makes the next chunk size its reply from the table again, even
                ' when the caller passed a ByteNum.
                ByteNum = 0
            Else
                Exit Do
            End If
        Loop
L1:
        ' ComData_Err always ends up as the opposite of the returned result.
        If ComOverRead = False Then
            ComData_Err = True
        Else
            ComData_Err = False
        End If
        Com_Hold = False
        Return ComOverRead
    End Function


    ''' <summary>
    ''' Sends picture data over USB in 52-byte chunks with function 10, or an 8-byte function 9
    ''' request, and retries each chunk up to 3 times until the reply's CRC matches. ByteNum is read
    ''' as a hex string with two characters per data byte. Over any other link nothing is sent, and
    ''' the wait below still runs.
    ''' </summary>
    Public Function ReadWritePic(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInt64, ByVal DataLeng As Int32, _
                                 Optional ByVal ByteNum As String = "0") As Boolean
        Dim _Indata_Temp(0) As Byte  '读取时通讯缓存
        Dim ByteNumRX As UInt16 = 0
        Dim ii, QdStartAddr, iTemp, SendFlag, MaxNumTemp As UInt16
        Dim ComOverRead As Boolean
        Dim TimeOutMax As Byte = 3
        Dim ReadErr As Byte = 3
        QdStartAddr = 0
        iTemp = 0
        Dim DataLengTemp As Integer = DataLeng

        On Error GoTo L1
        Com_Hold = True
        Do

            '进度条
            If ComCmd.WritePicture Then
                ' While ComCmd.WritePicture is set, the bar climbs 4 per chunk and restarts at 2
                ' after passing 97. It shows activity, not the fraction done.
                If (ProgressBar.Value < 97) Then
                    ProgressBar.Value += 4
                Else
                    ProgressBar.Value = 2
                End If
            End If

            ' The rolling value replaces Addr in every request, as in ReadWriteData.
            If YzCode = 255 Then YzCode = 0
            YzCode += 1
            Addr = YzCode

            ' SendFlag is the number of data bytes in this chunk, at most 52.
            MaxNumTemp = 52
            If DataLeng > MaxNumTemp Then
                SendFlag = MaxNumTemp
            Else
                SendFlag = DataLeng
            End If

            TimeOutMax = 3
            Do
                ComOverRead = False
                If Com_Err Then GoTo L1

                If FunNum = &H9 Then
                    ReDim _Indata_Temp(7)
                    _Indata_Temp(0) = Addr
                    _Indata_Temp(1) = FunNum
                    ' The function 9 frame carries the 16-bit address StartAddr + iTemp and
                    ' SendFlag as the count.
                    _Indata_Temp(2) = ((StartAddr + iTemp) >> 8)
                    _Indata_Temp(3) = ((StartAddr + iTemp) And &HFF)
                    _Indata_Temp(4) = SendFlag >> 8
                    _Indata_Temp(5) = SendFlag And &HFF
                    CRCH = &HFF
                    CRCL = &HFF
                    For ii = 0 To 5
                        Calc_CRC(_Indata_Temp(ii))
                    Next
                    _Indata_Temp(6) = CRCL
                    _Indata_Temp(7) = CRCH
                ElseIf FunNum = 10 Then
                    ' Function 10 frame: address, function code, big-endian offset iTemp, one
                    ' count byte, SendFlag data bytes, then the CRC. With 52 data bytes, indexes 0
                    ' to 58 hold 59 bytes, the CRC covers 0 to 56, and the CRC bytes sit at 57 and
                    ' 58.
                    ReDim _Indata_Temp(6 + SendFlag)
                    _Indata_Temp(0) = Addr
                    _Indata_Temp(1) = FunNum
                    _Indata_Temp(2) = iTemp >> 8
                    _Indata_Temp(3) = iTemp And &HFF
                    _Indata_Temp(4) = SendFlag
                    '写数据
                    If SendFlag = 0 Then
                        _Indata_Temp(5) = CByte("&h" + ByteNum.Substring(2 * iTemp, 2))
                    ElseIf SendFlag >= 1 Then
                        For ii = 0 To SendFlag - 1
                            ' Byte ii of this chunk comes from hex characters 2*(iTemp + ii) and
                            ' the one after. For example, the second chunk, with iTemp 52, starts
                            ' at character 104.
                            _Indata_Temp(5 + ii) = CByte("&h" + ByteNum.Substring(2 * ii + iTemp * 2, 2))
                        Next
                    End If
                    CRCH = &HFF
                    CRCL = &HFF
                    For ii = 0 To 6 + SendFlag - 2
                        Calc_CRC(_Indata_Temp(ii))
                    Next
                    _Indata_Temp(5 + SendFlag) = CRCL
                    _Indata_Temp(6 + SendFlag) = CRCH
                End If


                ' Only USB sends a request, and a failed USB write ends the exchange with False at
                ' once.
                If USB_Com Then
                    'USB 
                    If USB_HID_9800N.WriteReport(_Indata_Temp) = 0 Then
                        GoTo L1
                    End If
                Else
                    '网口
                End If
                ' The reply is expected to be the same size as the request, and its last two bytes
                ' are checked as the CRC below.
                If FunNum = 9 Then
                    ReDim _Indata_Temp(7)
                ElseIf FunNum = 10 Then
                    ReDim _Indata_Temp(6 + SendFlag)
                End If
                Tmr_Rxd_Flag = False
                System.Threading.Interlocked.Exchange(Tmr_Rxd_ArmTicks, DateTime.UtcNow.Ticks)
                Tmr_Rxd.Interval = 1000
                Tmr_Rxd.Enabled = True
                While Tmr_Rxd_Flag = False
                    If USB_HID_9800N.ReadReport(_Indata_Temp) Then Exit While
                    If Tmr_Rxd_Flag = True Then Exit While
                    Application.DoEvents()
                End While
                Tmr_Rxd.Enabled = False


                CRCH = &HFF : CRCL = &HFF
                ' A timed-out read leaves the buffer all zeros, which fails this check, so the
                ' chunk is retried, up to 3 attempts in all.
                For ii = 0 To _Indata_Temp.Length - 3
                    Calc_CRC(_Indata_Temp(ii))
                    Application.DoEvents()
                Next

                If _Indata_Temp(_Indata_Temp.Length - 2) = CRCL And _Indata_Temp(_Indata_Temp.Length - 1) = CRCH Then
                    ComOverRead = True
                End If
                If ComOverRead = False Then
                    TimeOutMax -= 1
                    If TimeOutMax > 0 Then Continue Do
                    GoTo L1
                Else
                    Exit Do
                End If
            Loop
            ' iTemp moves by 52 data bytes per chunk. It serves both as the device offset and as
            ' the position in the hex string.
            If DataLeng > MaxNumTemp Then
                iTemp += MaxNumTemp
                DataLeng = DataLeng - MaxNumTemp
            Else
                Exit Do
            End If
        Loop
L1:
        If ComOverRead = False Then
            ComData_Err = True
            ComData_Err = True
        Else
            ComData_Err = False
            ComData_Err = False
        End If
        Com_Hold = False
        Return ComOverRead
    End Function

    ''' <summary>
    ''' System.Timers.Timer raises Elapsed on a thread-pool thread. The wait loops therefore watch
    ''' Tmr_Rxd_Flag while Application.DoEvents keeps the UI thread responsive.
    ''' </summary>
    Public WithEvents Tmr_Rxd As New Timers.Timer()
    ' UTC time, in ticks, at which a wait last armed Tmr_Rxd.
    Public Tmr_Rxd_ArmTicks As Long
    ''' <summary>
    ''' One-shot: the handler disables the timer, so each wait must set the flag to False, stamp
    ''' Tmr_Rxd_ArmTicks and enable the timer again. A signal from before that stamp is ignored.
    ''' </summary>
    Public Sub Tmr_Rxd_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Tmr_Rxd.Elapsed
        ' SignalTime is local time, so it is converted to UTC ticks before it is compared with the
        ' stamp. A tick dated at or before the most recent arming belongs to an earlier wait and
        ' is dropped.
        If CType(e, System.Timers.ElapsedEventArgs).SignalTime.ToUniversalTime.Ticks <= System.Threading.Interlocked.Read(Tmr_Rxd_ArmTicks) Then Return
        Tmr_Rxd_Flag = True
        Tmr_Rxd.Enabled = False
    End Sub

    '信息里的英文翻译
    Public Function Info(ByVal inftxt As info_Text) As String
        ' Any language other than the two Chinese settings falls back to the English table.
        If Language = _Language.简体中文 Then
            Return info_Text_C(inftxt)
        ElseIf Language = _Language.繁体中文 Then
            Return info_Text_TW(inftxt)
        Else
            Return info_Text_E(inftxt)
        End If
    End Function


    ''' <summary>
    ''' The list is cleared first, so calling this again after a language change replaces the items
    ''' instead of appending.
    ''' </summary>
    Public Sub AddComboItem(ByRef Combo As ComboBox, ByVal Str_C() As String, ByVal Str_TW() As String, ByVal Str_E() As String)
        Combo.Items.Clear()
        If Language = _Language.简体中文 Then
            Combo.Items.AddRange(CType(Str_C, Object()))
        ElseIf Language = _Language.繁体中文 Then
            Combo.Items.AddRange(CType(Str_TW, Object()))
        Else
            Combo.Items.AddRange(CType(Str_E, Object()))
        End If
    End Sub

    ''' <summary>
    ''' Multiplies Sec by multiple and writes the result in the largest units that fit. Zero parts
    ''' are dropped below a day but kept from a day up. For example, 45 gives "45s", 125 gives "2min
    ''' 5s", 3600 gives "1h ", 3725 gives "1h 2min 5s" and 90061 gives "1d 1h 1min 1s". With
    ''' multiple 0.5 and Sec 125, the result is "1min 2.5s", because only the seconds part keeps the
    ''' fraction.
    ''' </summary>
    Public Function DisTime(ByVal Sec As UInt32, Optional ByVal multiple As Decimal = 1) As String
        Dim TempSecond As Decimal = multiple * Sec
        If TempSecond < 60 Then
            Return CStr(TempSecond) + "s"
        ElseIf TempSecond < 3600 Then
            If TempSecond Mod 60 = 0 Then
                Return CStr(Int(TempSecond) \ 60) + "min "
            Else
                Return CStr(Int(TempSecond) \ 60) + "min " + CStr(TempSecond Mod 60) + "s"
            End If
        ElseIf TempSecond < 86400 Then
            If Int(TempSecond Mod 3600) \ 60 = 0 Then
                If TempSecond Mod 3600 Mod 60 = 0 Then
                    Return CStr(Int(TempSecond) \ 3600) + "h "
                Else
                    Return CStr(Int(TempSecond) \ 3600) + "h " + CStr(TempSecond Mod 3600 Mod 60) + "s"
                End If
            Else
                If TempSecond Mod 3600 Mod 60 = 0 Then
                    Return CStr(Int(TempSecond) \ 3600) + "h " + CStr(Int(TempSecond Mod 3600) \ 60) + "min "
                Else
                    Return CStr(Int(TempSecond) \ 3600) + "h " + CStr(Int(TempSecond Mod 3600) \ 60) + "min " + CStr(TempSecond Mod 3600 Mod 60) + "s"
                End If
            End If
        Else
            Return CStr(Int(TempSecond) \ 86400) + "d " + CStr(Int(TempSecond Mod 86400) \ 3600) + "h " + CStr(Int(TempSecond Mod 86400 Mod 3600) \ 60) + "min " + CStr(TempSecond Mod 86400 Mod 3600 Mod 60) + "s"
        End If
    End Function

    '高低位置反
    Public Function SetStartValue(ByVal num As UInt16, ByVal selected As Boolean)
        ' When selected, 0, 3 and 6 map to 2, 5 and 4. When not selected, 1 and 2 map to 0, 4 to 6
        ' and 5 to 3. Any other value passes through, so 0→2→0, 3→5→3 and 6→4→6 round-trip. With
        ' no declared return type, the function returns Object.
        If selected Then
            Select Case num
                Case 0
                    Return 2
                Case 3
                    Return 5
                Case 6
                    Return 4
                Case 1, 2, 4, 5
                    Return num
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

#Region "事件记录相关"

    ''' <summary>
    ''' Reads the header at register 10000, then all records in one ReadWriteData call. Each record
    ''' becomes an EventRecord entry, and the entries are put into display order. It returns False
    ''' on any communication failure or exception and True otherwise, including for an empty log.
    ''' </summary>
    Public Function ReadEventlog() As Boolean
        Dim TempStr As String
        Dim i, ii As Int16
        Dim LogStartIndex As Int16  '起始记录序号
        Dim LogTotal As Int16
        Try
            ProgressBar.Value = 40
            ' The two header words are the record count, then the index at which the records
            ' start.
            If ReadWriteData(ModAddr, &H3, 10000, &H2) = False Then Return False
            ProgressBar.Value = 60
            LogTotal = InData(0)
            LogStartIndex = InData(1)
            If LogTotal = 0 Then
                ReDim EventRecord(-1)
                Return True
            End If
            '开始编号
            ReDim EventRecord(LogTotal - 1)
            ' &H2712 is 10002, just past the header. Each record is 4 words, so 10 records read 40
            ' words, which ReadWriteData splits into chunks as needed.
            If ReadWriteData(ModAddr, &H3, &H2712, LogTotal * 4) = False Then Return False
            ProgressBar.Value = 85
            ii = 0
            For i = 0 To LogTotal * 4 - 1 Step 4
                ' In the first word of a record, the high byte picks the category and the low byte
                ' indexes that category's text table in the current language.
                Select Case InData(i + 0) >> 8
                    Case &H0
                        EventRecord(ii).EventType = Info(info_Text.开停机事件)
                        TempStr = GetLanString(InData(i + 0) And &HFF, StartEvent_C, StartEvent_TW, StartEvent_E)
                    Case &H1
                        EventRecord(ii).EventType = Info(info_Text.停机报警事件)
                        TempStr = GetLanString(InData(i + 0) And &HFF, ShutDown_C, ShutDown_TW, ShutDown_E)
                    Case &H2
                        EventRecord(ii).EventType = Info(info_Text.跳闸停机报警)
                        TempStr = GetLanString(InData(i + 0) And &HFF, Trip_C, Trip_TW, Trip_E)
                    Case Else
                        EventRecord(ii).EventType = " "
                        TempStr = " "
                End Select
                ' An empty text ends the scan. Later entries keep their default values, and the
                ' reversal below still runs over the whole array.
                If Len(TempStr) = 0 Then Exit For
                EventRecord(ii).EventItem = TempStr
                ' Words 1 to 3 hold six bytes, each formatted as two decimal digits: year within
                ' the century, month, day, hour, minute and second.
                EventRecord(ii).EventDate = "20" + Right(Format(InData(i + 1 + 0) >> 8, "00"), 2) + "-" + Right(Format(InData(i + 1 + 0) And &HFF, "00"), 2) + "-" + Right(Format(InData(i + 1 + 1) >> 8, "00"), 2)
                EventRecord(ii).EventTime = Format(InData(i + 1 + 1) And &HFF, "00") + ":" + Format(InData(i + 1 + 2) >> 8, "00") + ":" + Format(InData(i + 1 + 2) And &HFF, "00")
                ii += 1
            Next
            ProgressBar.Value = 95
            '序号反置
            If LogTotal < 99 Then
                Array.Reverse(EventRecord)
            Else
                If LogStartIndex = 0 Then
                    Array.Reverse(EventRecord)
                Else
                    Array.Reverse(EventRecord, 0, LogStartIndex)
                    Array.Reverse(EventRecord, LogStartIndex, LogTotal - LogStartIndex)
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
    ''' Writes 0 to registers 10000 and 10001, in that order, with single-register writes. The event
    ''' is raised and True returned only if both writes succeed.
    ''' </summary>
    Public Function ClearEvent() As Boolean
        If ReadWriteData(0, 6, 10000, 0) = False Then Return False
        If ReadWriteData(0, 6, 10001, 0) = False Then Return False
        RaiseEvent Clear_Event()
        Return True
    End Function

    Public Enum ReadPWResult
        通讯失败 = 0
        密码正确 = 1
        密码错误 = 2
    End Enum

    Public Function ReadModulePassword() As ReadPWResult
        ' One word is read from the configuration block. If it differs from ContrPassword, the
        ' user must confirm through the InPW dialog, and only OK counts as a correct password.
        If ReadWriteData(ModAddr, &H3, Mod_Enum_9800N.Addr_Config_1600 + 3, 1) = False Then Return ReadPWResult.通讯失败
        ModPassword = InData(0)
        If ModPassword <> ContrPassword Then
            Using dlg As New InPW
                If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Return ReadPWResult.密码正确
                Else
                    Return ReadPWResult.密码错误
                End If
            End Using
        Else
            Return ReadPWResult.密码正确
        End If
    End Function
#End Region

    ''' <summary>
    ''' Runs the picture upload in order. It sends a function 9 request with count 0 and then 1, all
    ''' of PicData as function 10 data, and finally function 9 with count 2. It stops with False at
    ''' the first failed step.
    ''' </summary>
    Public Function WritePicture() As Boolean
        Dim i, j As Integer
        Dim StrPicWrite As String
        ProgressBar.Value = 0
        If ReadWritePic(0, &H9, 0UL, 0, "0") = False Then Return False
        If ReadWritePic(0, &H9, 0UL, 1, "0") = False Then Return False
        StrPicWrite = ""
        For i = 0 To PicData.GetLength(0) - 1
            For j = 0 To PicData.GetLength(1) - 1
                ' Each element of PicData becomes exactly two hex digits, zero-padded, in row
                ' order. A 2 by 3 array gives 12 characters, which is 6 bytes in one chunk.
                StrPicWrite &= Right(("0" + Hex(PicData(i, j))), 2)
            Next
        Next
        ' Len / 2 turns the character count into a byte count, which is how ReadWritePic measures
        ' DataLeng for function 10.
        If ReadWritePic(0, 10, 0, Len(StrPicWrite) / 2, StrPicWrite) = False Then Return False
        ProgressBar.Value = 90
        If ReadWritePic(0, 9, 0, 2, "0") = False Then Return False
        ProgressBar.Value = 100
        Return True
    End Function

    '写汉字
    Public Function ReadWriteZiKu(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInt64, ByVal DataLeng As Int32, _
                                  Optional ByVal ByteNum As String = "0", Optional ByVal writeFont As Boolean = False, Optional ByVal startProgressBar As Integer = 0, Optional ByVal endProgressBar As Integer = 0) As Boolean
        ' Sends font data over USB only, with no retry. DataLeng and the hex string ByteNum are
        ' measured in hex characters, 104 per chunk, which is 52 bytes. The device address is
        ' StartAddr plus the byte offset. The result is True once the last chunk has been sent.
        Dim ComOverRead As Boolean
        Dim _Indata_Temp(0) As Byte  '读取时通讯缓存
        Dim ByteNumRX As UInt16 = 0
        Dim ii, QdStartAddr, iTemp, SendFlag, MaxNumTemp As UInt16
        Dim TimeOutMax As Byte = 3
        Dim ReadErr As Byte = 3
        QdStartAddr = 0
        iTemp = 0
        Dim DataLengTemp As Integer = DataLeng
        ' Without USB the function returns False at once, and neither Com_Hold nor ComData_Err is
        ' touched.
        If USB_Com = False Then Exit Function
        On Error GoTo L1
        Com_Hold = True
        ' ComOverRead becomes True only when the last chunk has been sent, and that ends this
        ' loop.
        Do While Not ComOverRead

            '进度条
            If ComCmd.WritePicture Then
                If (ProgressBar.Value <= 97) Then
                    ProgressBar.Value += 1
                Else
                    ProgressBar.Value = 2
                End If
            End If

            If YzCode = 255 Then YzCode = 0
            YzCode += 1
            Addr = YzCode

            ' The limit counts hex characters here, so each chunk carries at most 52 data bytes.
            MaxNumTemp = 104
            If DataLeng > MaxNumTemp Then
                SendFlag = MaxNumTemp
            Else
                SendFlag = DataLeng
            End If

            ComOverRead = False
            If Com_Err Then GoTo L1

            If FunNum = &H9 Then
                ReDim _Indata_Temp(9)
                _Indata_Temp(0) = Addr
                _Indata_Temp(1) = FunNum
                ' The function 9 frame carries a 32-bit start address, high byte first, followed
                ' by a 16-bit count.
                _Indata_Temp(2) = (StartAddr >> 24)
                _Indata_Temp(3) = ((StartAddr >> 16) And &HFF)
                _Indata_Temp(4) = ((StartAddr >> 8) And &HFF)
                _Indata_Temp(5) = (StartAddr And &HFF)
                _Indata_Temp(6) = SendFlag >> 8
                _Indata_Temp(7) = SendFlag And &HFF
                CRCH = &HFF
                CRCL = &HFF
                For ii = 0 To 7
                    Calc_CRC(_Indata_Temp(ii))
                Next
                _Indata_Temp(8) = CRCL
                _Indata_Temp(9) = CRCH
            ElseIf FunNum = 10 Then
                ' With 104 characters, the frame holds 52 data bytes at indexes 7 to 58, and the
                ' CRC over 0 to 58 goes to 59 and 60. The address is StartAddr + iTemp / 2 because
                ' iTemp counts characters.
                ReDim _Indata_Temp(7 + SendFlag / 2 + 1)
                _Indata_Temp(0) = Addr
                _Indata_Temp(1) = FunNum
                _Indata_Temp(2) = (StartAddr + iTemp / 2) >> 24
                _Indata_Temp(3) = ((StartAddr + iTemp / 2) >> 16) And &HFF
                _Indata_Temp(4) = ((StartAddr + iTemp / 2) >> 8) And &HFF
                _Indata_Temp(5) = (StartAddr + iTemp / 2) And &HFF
                _Indata_Temp(6) = SendFlag / 2
                '写数据
                If SendFlag = 0 Then
                    _Indata_Temp(7) = CByte("&h" + ByteNum.Substring(2 * iTemp, 2))
                ElseIf SendFlag / 2 >= 1 Then
                    For ii = 0 To SendFlag / 2 - 1
                        ' Byte ii of the chunk is read from characters iTemp + 2*ii and the one
                        ' after. For example, 300 characters go out as 52, 52 and 46 bytes at byte
                        ' offsets 0, 52 and 104.
                        _Indata_Temp(7 + ii) = CByte("&h" + ByteNum.Substring(2 * ii + iTemp, 2))
                    Next
                End If
                CRCH = &HFF
                CRCL = &HFF
                For ii = 0 To 6 + SendFlag / 2
                    Calc_CRC(_Indata_Temp(ii))
                Next
                _Indata_Temp(7 + SendFlag / 2) = CRCL
                _Indata_Temp(8 + SendFlag / 2) = CRCH
            End If

            If USB_Com Then
                'USB 
                If USB_HID_9800N.WriteReport(_Indata_Temp) = 0 Then
                    GoTo L1
                End If
            Else
                '网口
            End If

            ReDim _Indata_Temp(9)
            If FunNum = 10 Then
                ReDim _Indata_Temp(7 + SendFlag + 1)
            End If

            ' The next chunk goes out as soon as a report arrives or 300 ms pass. The reply
            ' contents are not examined.
            Tmr_Rxd_Flag = False
            System.Threading.Interlocked.Exchange(Tmr_Rxd_ArmTicks, DateTime.UtcNow.Ticks)
            Tmr_Rxd.Interval = 300
            Tmr_Rxd.Enabled = True
            While Tmr_Rxd_Flag = False
                If USB_HID_9800N.ReadReport(_Indata_Temp) Then Exit While
                If Tmr_Rxd_Flag = True Then Exit While
                Application.DoEvents()
            End While
            Tmr_Rxd.Enabled = False

            If NowWriteZK Then
                ' The bar is computed from the chunks finished before this one is counted. For 300
                ' characters there are 300\104 = 2 whole chunks, so the bar reads 30, 65 and 100.
                ' Math.Max keeps the divisor at least 1 when the data is under one chunk.
                ' ProgressBarFont maps the same fraction onto startProgressBar to endProgressBar.
                ProgressBar.Value = 30 + (DataLengTemp \ MaxNumTemp - DataLeng \ MaxNumTemp) * 70 / Math.Max(1, DataLengTemp \ MaxNumTemp)
            End If
            If writeFont Then
                ProgressBarFont.Value = startProgressBar + (DataLengTemp \ MaxNumTemp - DataLeng \ MaxNumTemp) * (endProgressBar - startProgressBar) / Math.Max(1, DataLengTemp \ MaxNumTemp)
            End If

            If DataLeng > MaxNumTemp Then
                iTemp += MaxNumTemp
                DataLeng = DataLeng - MaxNumTemp
            Else
                ComOverRead = True
                Exit Do
            End If
        Loop
L1:
        If ComOverRead = False Then
            ComData_Err = True
            ComData_Err = True
        Else
            ComData_Err = False
            ComData_Err = False
        End If
        Com_Hold = False
        ' NowWriteZK is cleared however the transfer ends, so the caller must set it again before
        ' each font write.
        NowWriteZK = False
        Return ComOverRead
    End Function

    ''' <summary>
    ''' Walks the first `length` characters of DataGridstr, padding with spaces. Wide characters not
    ''' yet in StrWord or OtherStrWord are registered in OtherStrWord, or in LabelStrWord when
    ''' LabelStr is set, each with its 4-digit hex code. For non-label text, the display code of
    ''' each character is appended to MenuString.
    ''' </summary>
    Public Sub WriteZiKu(ByVal DataGridstr As String, Optional ByVal LabelStr As Boolean = False, Optional ByVal length As Integer = 22)
        Dim StrChinese As String  '单个汉字Mid(StrChinese, l, 1)
        Dim l, WICount As Integer
        l = 1
        WICount = 1
        ' WICount is also incremented inside the loop, which changes the For counter. A character
        ' handled by the wide-character branch therefore uses two of the `length` positions.
        For WICount = 1 To length
            If Len(DataGridstr) < l Then
                StrChinese = " "
            Else
                StrChinese = Mid(DataGridstr, l, 1)
                l = l + 1
            End If

            ' Only characters outside single-byte ASCII, with AscW of 247 or more and Asc other
            ' than 128, take the wide branch. All other characters fall through to the plain code
            ' in MenuString.
            If Asc(StrChinese) < 0 Or AscW(StrChinese) >= 128 Then
                '不是汉字的剔除掉
                If Asc(StrChinese) = 128 Or AscW(StrChinese) < 247 Then
                Else
                    '第22个输入不是汉字的以空格补充
                    If WICount = 22 Then StrChinese = " "
                    ' When a wide character falls in position 22, a space replaces it in the lines
                    ' above.
                    WICount += 1
                    '存在校验，检测该汉字之前是否已在标签中存在
                    If InStr(StrWord, StrChinese, CompareMethod.Text) = 0 And InStr(OtherStrWord, StrChinese, CompareMethod.Text) = 0 Then
                        '添加8000个汉字库以外的汉字            
                        If LabelStr = False Then
                            OtherStrWord += StrChinese
                            ' Adding &H10000 before Hex and dropping the first digit gives exactly
                            ' four zero-padded hex digits. For example, &H4E00 becomes "14E00" and
                            ' then "4E00".
                            OtherStrWordUcode += Mid(Hex(AscW(StrChinese) + &H10000), 2, 4)
                            ByteNum &= StrChinese
                            ZK_Num_OHZ += 1
                            Wi += 1
                        Else
                            ' Label text has its own list and counter, with a further check so
                            ' that a character is added to LabelStrWord only once.
                            If InStr(LabelStrWord, StrChinese, CompareMethod.Text) = 0 Then
                                LabelStrWord &= StrChinese
                                LabelStrWordUcode &= Mid(Hex(AscW(StrChinese) + &H10000), 2, 4)
                                ByteNum &= StrChinese
                                ZK_Num_Label += 1
                                Wi += 1
                            End If
                        End If
                    End If
                    WriteChinese = True
                End If
            End If
            If LabelStr = False Then
                ' A character at 1-based position p in StrWord is written as Hex(63999 + p), so
                ' the first one gives "FA00". Characters in OtherStrWord continue the numbering
                ' after the end of StrWord.
                If InStr(StrWord, StrChinese, CompareMethod.Text) > 0 Then
                    '添加8000的汉字，转换成实际写入屏幕控制的16进制码
                    MenuString &= Hex(InStr(StrWord, StrChinese, CompareMethod.Text) + 64000 - 1)
                ElseIf InStr(OtherStrWord, StrChinese, CompareMethod.Text) > 0 Then
                    '添加8000的汉字，转换成实际写入屏幕控制的16进制码,在8000汉字库中的偏移量
                    MenuString &= Hex(InStr(OtherStrWord, StrChinese, CompareMethod.Text) + 64000 + Len(StrWord) - 1)
                Else
                    ' A plain character is written as its character code in hex, with no padding.
                    ' A space gives "20".
                    MenuString &= Hex((Asc(StrChinese)))
                End If
            End If
        Next
    End Sub

    '检查文本最大字节数
    Public Sub ChkTxtMaxByte(ByVal sender As Object, Optional ByVal MaxByte As Integer = 20)
        ' Trims sender.Text so that its Encoding.Default byte count is at most MaxByte without
        ' splitting a multibyte character. The caret is then moved to the end. sender is
        ' late-bound and must have Text and SelectionStart.
        Dim TxtBt As Integer
        Dim starts As Integer
        If System.Text.Encoding.Default.GetBytes(sender.Text).Length > MaxByte Then
            ' Prefix lengths are tried from MaxByte / 2 upward. The first prefix that reaches
            ' exactly MaxByte bytes is kept; if a prefix goes over, the one before it is kept. For
            ' example, with MaxByte 20, ten 2-byte characters make 20 bytes and are kept.
            For starts = Int(MaxByte / 2) To MaxByte
                TxtBt = System.Text.Encoding.Default.GetBytes(Left(sender.Text, starts)).Length
                If TxtBt = MaxByte Then
                    sender.Text = Left(sender.Text, starts)
                    Exit Sub
                ElseIf TxtBt > MaxByte Then
                    sender.Text = Left(sender.Text, starts - 1)
                    Exit Sub
                End If
            Next
        End If
        ' This also runs when no trim was needed, which places the caret after the last character.
        sender.SelectionStart = sender.Text.Length
    End Sub

#Region "多历史记录"
    ''' <summary>
    ''' Writes 0 to registers 30000 and 30001, as ClearEvent does for the other log, and raises the
    ''' event only after both writes succeed.
    ''' </summary>
    Public Function ClearMoreEvent() As Boolean
        If ReadWriteData(0, 6, 30000, 0) = False Then Return False
        If ReadWriteData(0, 6, 30001, 0) = False Then Return False
        RaiseEvent Clear_MoreEvent()
        Return True
    End Function

    ''' <summary>
    ''' Clears the ListView and adds one item per name in the current language's list.
    ''' ListviewItem_ID and ArrItem_Index both hold the item's position, and Series_ID holds -1.
    ''' </summary>
    Public Sub Add_Item(ByVal Lvw As ListView)
        Dim Item_Name() As String
        Dim LVW_Item As ListViewItem
        Dim Listview_Item_struct As Item_Info
        Dim Para_index As Integer
        Lvw.Items.Clear()
        If Language = _Language.简体中文 Then
            Item_Name = Display_Item_C
        ElseIf Language = _Language.繁体中文 Then
            Item_Name = Display_Item_TW
        Else
            Item_Name = Display_Item_E
        End If
        Para_index = 0
        For Each Item_String As String In Item_Name
            LVW_Item = New ListViewItem(Item_String)
            Listview_Item_struct.ListviewItem_ID = Para_index
            Listview_Item_struct.ArrItem_Index = Para_index
            Listview_Item_struct.Series_ID = -1
            ' Assigning the structure to Tag stores a copy, so changing the local on the next pass
            ' leaves earlier items untouched.
            LVW_Item.Tag = Listview_Item_struct
            Lvw.Items.Add(LVW_Item)
            Para_index += 1
        Next
    End Sub

    ''' <summary>
    ''' Reads the header at 30000, then 6 words from each record. Records are 1506 words apart
    ''' starting at 30002. It fills EventRecord, saves each record's base address in
    ''' MoreEvent_SmallAddr for ReadMoreEventlog_Small, and reorders the list as ReadEventlog does
    ''' but with a threshold of 5.
    ''' </summary>
    Public Function ReadMoreEventlog_Big() As Boolean
        Dim TempStr As String
        Dim i As Int16
        Dim LogstartIndex As Int16 '记录序号
        Dim LogstartAddr As UInt32 = 1506
        Dim TempInt As Integer
        Dim LogTotal As Int16
        Try
            ProgressBar.Value = 20
            If ReadWriteData(ModAddr, &H3, 30000, &H2) = False Then Return False
            ProgressBar.Value = 40
            LogTotal = InData(0)
            LogstartIndex = InData(1)
            If LogTotal = 0 Then
                ReDim EventRecord(-1)
                Return True
            End If
            ReDim EventRecord(LogTotal - 1)
            For i = 0 To LogTotal - 1
                ' Record i starts at 30002 + 1506 * i. For example, record 2 starts at 33014, and
                ' its words 2 to 5 are used below.
                If ReadWriteData(ModAddr, &H3, 30002 + LogstartAddr * i, &H6) = False Then Return False
                ' The bar rises 10 per record and is clamped at the bar's Maximum, so it cannot
                ' throw however many records there are.
                ProgressBar.Value = Math.Min(40 + 10 * (i + 1), ProgressBar.Maximum)
                TempInt = InData(0 + 2) Mod 256
                '多历史记录 日期 时间都起始地址 30002   
                'InData(0) 总数，
                'InData(1) 起始记录号，
                '类型：EventType：开停机需要查表ID=240-247，跳闸、停机、未到率需要查表ID=0-95，
                '    限制需要并序显示
                Select Case InData(0 + 2) >> 8
                    ' Word 2 of a record has the category in its high byte and the text index in
                    ' its low byte, as in ReadEventlog.
                    Case &H0 '开停机记录
                        EventRecord(i).EventType = Info(info_Text.开停机事件)
                        TempStr = GetLanString(InData(0 + 2) And &HFF, StartEvent_C, StartEvent_TW, StartEvent_E)
                    Case &H1 '停机报警记录
                        EventRecord(i).EventType = Info(info_Text.停机报警事件)
                        TempStr = GetLanString(InData(0 + 2) And &HFF, ShutDown_C, ShutDown_TW, ShutDown_E)
                    Case &H2 '跳闸记录 
                        EventRecord(i).EventType = Info(info_Text.跳闸停机报警)
                        TempStr = GetLanString(InData(0 + 2) And &HFF, Trip_C, Trip_TW, Trip_E)
                    Case Else
                        EventRecord(i).EventType = " "
                        TempStr = " "
                End Select
                EventRecord(i).EventItem = TempStr
                ' Words 3 to 5 hold the six date and time bytes in the same order as in
                ' ReadEventlog.
                EventRecord(i).EventDate = "20" + Right(Format(InData(0 + 3) >> 8, "00"), 2) + "-" + Right(Format(InData(0 + 3) And &HFF, "00"), 2) + "-" + Right(Format(InData(0 + 4) >> 8, "00"), 2)
                EventRecord(i).EventTime = Format(InData(0 + 4) And &HFF, "00") + ":" + Format(InData(0 + 5) >> 8, "00") + ":" + Format(InData(0 + 5) And &HFF, "00")
                '修改记录：30002 + LogstartAddr * 记录号
                EventRecord(i).MoreEvent_SmallAddr = 30002 + LogstartAddr * i
            Next
            ProgressBar.Value = 95
            '序号反置
            If LogTotal < 5 Then
                Array.Reverse(EventRecord)
            Else
                If LogstartIndex = 0 Then
                    Array.Reverse(EventRecord)
                Else
                    Array.Reverse(EventRecord, 0, LogstartIndex)
                    Array.Reverse(EventRecord, LogstartIndex, LogTotal - LogstartIndex)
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
    ''' Reads the header at startAddr, then 25 words per record starting at startAddr + 6. Each
    ''' record is unpacked into MoreEventRecord, with at most 60 records kept, and the list is
    ''' reordered around the start index.
    ''' </summary>
    Public Function ReadMoreEventlog_Small(ByVal startAddr As UInt32) As Boolean
        Dim i As Int16
        Dim LogstartIndex As Int16 '记录序号
        Dim LogTotal As Int16
        Dim length As Integer = 25  '一个记录的长度
        Try
            ProgressBar.Value = 15
            If ReadWriteData(ModAddr, &H3, startAddr, &H2) = False Then Return False
            LogTotal = InData(0)
            LogstartIndex = InData(1)
            If LogTotal = 0 Then
                ReDim MoreEventRecord(-1)
                Return True
            End If
            ProgressBar.Value = 30
            ' The progress argument makes each chunk step the bar. For example, 60 records are
            ' 1500 words, which ReadWriteData reads as 17 chunks over USB or 15 over serial.
            If Not ReadWriteData(ModAddr, &H3, startAddr + 6, length * LogTotal, 0, 30) Then
                Return False
            End If
            ' The record count is taken from the words actually placed in InData, not from the
            ' header.
            LogTotal = InData.Length \ length
            ' Records beyond 60 are dropped, which keeps the reversal range below inside the
            ' array.
            If LogTotal > 60 Then LogTotal = 60
            ReDim MoreEventRecord(LogTotal - 1)
            Dim startCount As Integer
            For i = 0 To LogTotal - 1
                startCount = i * 25
                MoreEventRecord(i).市电UA = InData(startCount + 0)
                MoreEventRecord(i).市电UB = InData(startCount + 1)
                MoreEventRecord(i).市电UC = InData(startCount + 2)
                MoreEventRecord(i).市电UAB = InData(startCount + 3)
                MoreEventRecord(i).市电UBC = InData(startCount + 4)
                MoreEventRecord(i).市电UCA = InData(startCount + 5)
                ' Frequency, current and battery voltage words are tenths. A raw value of 500 is
                ' shown as "50.0".
                MoreEventRecord(i).市电频率 = Format(InData(startCount + 6) / 10, "0.0")
                MoreEventRecord(i).发电UA = InData(startCount + 7)
                MoreEventRecord(i).发电UB = InData(startCount + 8)
                MoreEventRecord(i).发电UC = InData(startCount + 9)
                MoreEventRecord(i).发电UAB = InData(startCount + 10)
                MoreEventRecord(i).发电UBC = InData(startCount + 11)
                MoreEventRecord(i).发电UCA = InData(startCount + 12)
                MoreEventRecord(i).发电频率 = Format(InData(startCount + 13) / 10, "0.0")
                MoreEventRecord(i).A相电流 = Format(InData(startCount + 14) / 10, "0.0")
                MoreEventRecord(i).B相电流 = Format(InData(startCount + 15) / 10, "0.0")
                MoreEventRecord(i).C相电流 = Format(InData(startCount + 16) / 10, "0.0")
                ' Words 17 to 20 are converted by GetMonitorValue. Word 22 is stored as it is, and
                ' words 23 and 24 are read but not used.
                MoreEventRecord(i).水温温度值 = GetMonitorValue(InData(startCount + 17), -1, False)
                MoreEventRecord(i).油压值 = GetMonitorValue(InData(startCount + 18), -1, False)
                MoreEventRecord(i).液位值 = GetMonitorValue(InData(startCount + 19), -1, False)
                MoreEventRecord(i).转速 = GetMonitorValue(InData(startCount + 20), -1, False)
                MoreEventRecord(i).电池电压 = Format(InData(startCount + 21) / 10, "0.0")
                MoreEventRecord(i).有功功率 = InData(startCount + 22)
            Next
            ProgressBar.Value = 100
            '序号反置
            If LogTotal < 60 Then
                Array.Reverse(MoreEventRecord)
            Else
                If LogstartIndex = 0 Then
                    Array.Reverse(MoreEventRecord)
                Else
                    Array.Reverse(MoreEventRecord, 0, LogstartIndex)
                    Array.Reverse(MoreEventRecord, LogstartIndex, LogTotal - LogstartIndex)
                End If
            End If
            Return True
        Catch ex As Exception
            Return False
        Finally
        End Try
    End Function

#End Region

    ''' <summary>
    ''' Works like ReadWriteZiKu, but takes the data as a byte array. DataLeng counts bytes, 52 per
    ''' chunk, and the device address advances by the byte offset iTemp.
    ''' </summary>
    Public Function ReadWriteZiKu9800(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInt64, ByVal DataLeng As Int32, ByVal Bytes As Byte()) As Boolean
        Dim ComOverRead As Boolean
        Dim _Indata_Temp(0) As Byte  '读取时通讯缓存
        Dim ByteNumRX As UInt16 = 0
        Dim ii, QdStartAddr, iTemp, SendFlag, MaxNumTemp As UInt16
        Dim TimeOutMax As Byte = 3
        Dim ReadErr As Byte = 3
        QdStartAddr = 0
        iTemp = 0
        Dim DataLengTemp As Integer = DataLeng
        If USB_Com = False Then Exit Function
        On Error GoTo L1
        Com_Hold = True
        Do While Not ComOverRead

            '进度条
            If ComCmd.WritePicture Then
                If (ProgressBar.Value <= 97) Then
                    ProgressBar.Value += 1
                Else
                    ProgressBar.Value = 2
                End If
            End If

            If YzCode = 255 Then YzCode = 0
            YzCode += 1
            Addr = YzCode

            ' Here the limit is in bytes, so each function 10 frame carries at most 52 data bytes.
            MaxNumTemp = 52
            If DataLeng > MaxNumTemp Then
                SendFlag = MaxNumTemp
            Else
                SendFlag = DataLeng
            End If

            ComOverRead = False
            If Com_Err Then GoTo L1

            If FunNum = &H9 Then
                ReDim _Indata_Temp(9)
                _Indata_Temp(0) = Addr
                _Indata_Temp(1) = FunNum
                _Indata_Temp(2) = (StartAddr >> 24)
                _Indata_Temp(3) = ((StartAddr >> 16) And &HFF)
                _Indata_Temp(4) = ((StartAddr >> 8) And &HFF)
                _Indata_Temp(5) = (StartAddr And &HFF)
                _Indata_Temp(6) = SendFlag >> 8
                _Indata_Temp(7) = SendFlag And &HFF
                CRCH = &HFF
                CRCL = &HFF
                For ii = 0 To 7
                    Calc_CRC(_Indata_Temp(ii))
                Next
                _Indata_Temp(8) = CRCL
                _Indata_Temp(9) = CRCH
            ElseIf FunNum = 10 Then
                ' With 52 bytes, the data sits at indexes 7 to 58, and the CRC computed over 0 to
                ' 58 goes to 59 and 60.
                ReDim _Indata_Temp(7 + SendFlag + 1)
                _Indata_Temp(0) = Addr
                _Indata_Temp(1) = FunNum
                _Indata_Temp(2) = (StartAddr + iTemp) >> 24
                _Indata_Temp(3) = ((StartAddr + iTemp) >> 16) And &HFF
                _Indata_Temp(4) = ((StartAddr + iTemp) >> 8) And &HFF
                _Indata_Temp(5) = (StartAddr + iTemp) And &HFF
                _Indata_Temp(6) = SendFlag
                '写数据
                If SendFlag = 0 Then
                    _Indata_Temp(7) = Bytes(iTemp)
                ElseIf SendFlag >= 1 Then
                    For ii = 0 To SendFlag - 1
                        ' Byte ii of the chunk comes from Bytes(iTemp + ii). For example, 120
                        ' bytes go out as 52, 52 and 16 at offsets 0, 52 and 104.
                        _Indata_Temp(7 + ii) = Bytes(ii + iTemp)
                    Next
                End If
                CRCH = &HFF
                CRCL = &HFF
                For ii = 0 To 6 + SendFlag
                    Calc_CRC(_Indata_Temp(ii))
                Next
                _Indata_Temp(7 + SendFlag) = CRCL
                _Indata_Temp(8 + SendFlag) = CRCH
            End If

            If USB_Com Then
                'USB 
                If USB_HID_9800N.WriteReport(_Indata_Temp) = 0 Then
                    GoTo L1
                End If
            Else
                '网口
            End If

            ReDim _Indata_Temp(9)
            If FunNum = 10 Then
                ReDim _Indata_Temp(7 + SendFlag + 1)
            End If

            Tmr_Rxd_Flag = False
            System.Threading.Interlocked.Exchange(Tmr_Rxd_ArmTicks, DateTime.UtcNow.Ticks)
            Tmr_Rxd.Interval = 300
            Tmr_Rxd.Enabled = True
            While Tmr_Rxd_Flag = False
                If USB_HID_9800N.ReadReport(_Indata_Temp) Then Exit While
                If Tmr_Rxd_Flag = True Then Exit While
                Application.DoEvents()
            End While
            Tmr_Rxd.Enabled = False

            ' The same chunk-based progress as ReadWriteZiKu, counting 52-byte chunks. There is no
            ' separate font bar here.
            If NowWriteZK Then
                ProgressBar.Value = 30 + (DataLengTemp \ MaxNumTemp - DataLeng \ MaxNumTemp) * 70 / Math.Max(1, DataLengTemp \ MaxNumTemp)
            End If


            If DataLeng > MaxNumTemp Then
                iTemp += MaxNumTemp
                DataLeng = DataLeng - MaxNumTemp
            Else
                ComOverRead = True
                Exit Do
            End If
        Loop
L1:
        If ComOverRead = False Then
            ComData_Err = True
            ComData_Err = True
        Else
            ComData_Err = False
            ComData_Err = False
        End If
        Com_Hold = False
        NowWriteZK = False
        Return ComOverRead
    End Function
End Module
