' Runs the Modbus-style exchange between the HGM9500N pages and the controller, and holds the page
' helpers around it. ReadWriteData builds a frame, sends it over serial, USB HID or TCP (ComStyle
' 1, 2, 3) and waits for the reply until Tmr_Rxd sets Tmr_Rxd_Flag. It checks the CRC and unpacks
' the data into InData, or into RealTimeByteData for function 1. Com_Hold is held True for the
' whole exchange, and ComData_Err reports whether the last call ended with a good reply. The other
' members pick language lists, format durations, and pack configuration text into words and back.
Imports NorleNix.SharedFun
Imports NorleNix.Common
Imports Microsoft.VisualBasic.ControlChars
Imports System.Timers
Imports System.Threading

''' <summary>
''' Communication and page helpers of HGM9500N, as on the sibling HGM9800N (Common_9800N).
''' </summary>
Friend Module Common_9500N
    ''' <summary>
    ''' The reply timeout: ReadWriteData arms it for each wait, and Tmr_Rxd_Tick raises Tmr_Rxd_Flag
    ''' when it runs out.
    ''' </summary>
    Public WithEvents Tmr_Rxd As New System.Timers.Timer
    Public Tmr_Rxd_Flag As Boolean
    ' UTC time, in ticks, at which ReadWriteData last armed Tmr_Rxd.
    Private Tmr_Rxd_ArmTicks As Long

    ''' <summary>
    ''' Returns True only when the last attempt of the last chunk got a reply that passed its CRC
    ''' (or any TCP reply). ByteNum 0 lets the function size the reply itself. A non-zero ByteNum is
    ''' the reply length in bytes for functions that are not sized here.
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
        ' Attempts left for the whole call. Retries after a bad CRC or a TCP timeout draw on this
        ' one count across every chunk, so a call makes at most 5 failed tries in total.
        Dim TimeOutMax As Int16 = 5
        Dim Wi As Byte = 3
        ReDim _Indata_Temp(7)
        QdStartAddr = 0
        ByteNumRX = 0
        ' Any run-time error, such as a port or index error, jumps to L1, which sets ComData_Err
        ' and releases Com_Hold.
        On Error GoTo L1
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
        ' One pass per chunk. After each good chunk the start offset QdStartAddr moves on by
        ' DataNumMax words until DataLeng fits in one request.
        Do
            If USB_Com Then
                DataNumMax = 93
                ' Over USB the address byte carries a running code from 1 to 255 instead of Addr;
                ' after 255 it wraps back to 1.
                If YzCode = 255 Then YzCode = 0
                YzCode = YzCode + 1
                Addr = YzCode
            Else
                DataNumMax = 100 '写数据个数小于一条指令最大值
            End If
            ' Only function 3 reads are split. For example, a read of 250 words over serial goes
            ' as 100, 100, then 50.
            If DataLeng > DataNumMax And FunNum = 3 Then
                WriteLength = DataNumMax
            Else
                WriteLength = DataLeng
            End If
            If BarValue <> -1 And ProgressBar.Value < 95 Then
                ProgressBar.Value = ProgressBar.Value + 5
            End If
            Do
                ComOverRead = False
                If Com_Err Then GoTo L1
                ' A dropped TCP connection ends the call as a failure rather than waiting for the
                ' timeout.
                If ComStyle = 3 AndAlso Not TCPClient Is Nothing AndAlso TCPClient.Connected = False Then GoTo L1 '检测TCP连接状态
#Region "计算发生的帧记非起始功能号发生的字节数"
                ' Reply length in bytes: address, function, byte count and the 2 CRC bytes are 5
                ' bytes around the data. Wi is where the data starts in the reply.
                If ByteNum = 0 Then
                    '写起始地址
                    If FunNum = &H1 Then
                        ' Coil reads pack 8 bits per byte. For example, 20 bits give 20 \ 8 + 1 +
                        ' 5 = 8 bytes, of which 3 are data.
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
                        ' For example, 100 words give 205 bytes, 200 of them data.
                        ByteNum = WriteLength * 2 + 5      '06 + WriteLength + 1
                        ByteNumRX = ByteNum - 5
                        Wi = 3
                    ElseIf FunNum = 5 Then
                        ' A single write is echoed as 8 bytes; Wi 4 points at its 2 value bytes,
                        ' which land in InData as one word.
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
                        ' Function 12 replies have only 4 bytes around the data, with the data
                        ' starting at byte 2.
                        ByteNumRX = ByteNum - 4
                        Wi = 2
                    Else
                        ByteNumRX = ByteNum - 5
                        Wi = 3
                    End If
                End If
#End Region
                ' Over TCP no frame is built here; TCPClient.WriteAsyncData gets the address,
                ' length and function instead.
                If ComStyle <> 3 Then
                    ReDim _Indata_Temp(7)
                    _Indata_Temp(0) = Addr        'Addr
                    _Indata_Temp(1) = FunNum
                    ' The request is address, function, start address high/low, count high/low,
                    ' then the CRC low byte before the high one.
                    _Indata_Temp(2) = (StartAddr + QdStartAddr) >> 8
                    _Indata_Temp(3) = (StartAddr + QdStartAddr) And &HFF
                    _Indata_Temp(4) = WriteLength >> 8
                    _Indata_Temp(5) = WriteLength And &HFF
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
                        ' A USB write that reports 0 is tried once more after 5 ms before the call
                        ' fails.
                        If USB_HID_HPM6.WriteReport(_Indata_Temp) = 0 Then
                            Thread.Sleep(5)
                            If USB_HID_HPM6.WriteReport(_Indata_Temp) = 0 Then GoTo L1
                        End If
                    Case 1 '串口
                        COM.WriteTimeout = 1000
                        COM.ReadTimeout = 2000
                        ' Stale bytes are dropped, so the byte count awaited below belongs to this
                        ' request only.
                        COM.DiscardOutBuffer()
                        COM.DiscardInBuffer()
                        COM.Write(_Indata_Temp, 0, 8)
                End Select

                '读信息位等于0
                If ByteNum = 0 Then Exit Function
                '接收数据
                ReDim _Indata_Temp(ByteNum - 1)
                ' Recording the arm time lets Tmr_Rxd_Tick ignore an Elapsed event from an earlier
                ' wait that arrives late.
                Tmr_Rxd_Flag = False
                System.Threading.Interlocked.Exchange(Tmr_Rxd_ArmTicks, DateTime.UtcNow.Ticks)
                Tmr_Rxd.Interval = 2000
                Tmr_Rxd.Enabled = True
                Select Case ComStyle
                    Case 2 'usb
                        While Tmr_Rxd_Flag = False
                            If USB_HID_HPM6.ReadReport(_Indata_Temp) Then Exit While
                            Application.DoEvents()
                        End While
                        Tmr_Rxd.Enabled = False
                    Case 1  'com
                        While Tmr_Rxd_Flag = False
                            ' Waits for exactly ByteNum bytes. A longer or shorter reply is not
                            ' read, so the CRC check fails and a retry follows.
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
                            ' The TCP reply is awaited up to 5 seconds. Its ReadData holds the
                            ' data bytes only, so it gets no CRC check and is unpacked from index
                            ' 0.
                            TCPClient.WriteAsyncData(StartAddr + QdStartAddr, WriteLength, FunNum, Nothing)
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
                            ' A TCP timeout uses one attempt and sends the request again.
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
                    ' The CRC runs over every byte but the last two, which must equal CRCL then
                    ' CRCH.
                    For ii = 0 To ByteNum - 3
                        Calc_CRC(_Indata_Temp(ii))
                        Application.DoEvents()
                    Next
                End If
                ' Grows InData to hold this chunk after the earlier ones; Preserve keeps the
                ' chunks already read.
                ReDim Preserve InData(ByteNumRX / 2 - 1 + QdStartAddr)

                '通讯校验
                If ComStyle <> 3 Then
                    If _Indata_Temp(ByteNum - 2) = CRCL And _Indata_Temp(ByteNum - 1) = CRCH Then
                        If FunNum = &H1 Then
                            ' Coil data goes byte for byte into RealTimeByteData, not InData.
                            For ii = 0 To ByteNumRX - 1
                                RealTimeByteData(ii) = _Indata_Temp(ii + Wi)
                            Next
                        Else
                            ' Registers arrive high byte first. Each byte pair becomes one word at
                            ' the chunk's offset in InData.
                            For ii = 0 To ByteNumRX - 1 Step 2
                                InData(ii / 2 + QdStartAddr) = _Indata_Temp(ii + Wi)
                                InData(ii / 2 + QdStartAddr) = (InData(ii / 2 + QdStartAddr) << 8) + _Indata_Temp(ii + Wi + 1)
                            Next
                        End If
                        ComOverRead = True
                    End If
                Else

                    For ii = 0 To ByteNumRX - 1 Step 2
                        InData(ii \ 2 + QdStartAddr) = _Indata_Temp(ii)
                        InData(ii \ 2 + QdStartAddr) = (InData(ii \ 2 + QdStartAddr) << 8) + _Indata_Temp(ii + 1)
                    Next
                    ComOverRead = True
                End If

                Debug.Print(Microsoft.VisualBasic.Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString() + "ReadWriteData收到数据" + vbTab + ByteArray2HexString(_Indata_Temp))

                ' A bad CRC, or a reply that never came, uses one attempt and repeats the same
                ' chunk.
                If ComOverRead = False Then
                    TimeOutMax -= 1
                    If TimeOutMax > 0 Then Continue Do
                    GoTo L1
                End If
                Exit Do
            Loop
            ' Writes (5, 6) and coil reads (1) are never split. ByteNum is reset so the next
            ' chunk's reply length is worked out anew.
            If DataLeng > DataNumMax And FunNum <> &H1 And FunNum <> &H5 And FunNum <> &H6 Then

                QdStartAddr += DataNumMax
                DataLeng -= DataNumMax
                ByteNum = 0
            Else
                Exit Do
            End If
        Loop
' Every exit except the early return for unsized functions comes here, so Com_Hold is cleared and
' ComData_Err matches the result.
L1:
        If ComOverRead = False Then
            ComData_Err = True
        Else
            ComData_Err = False
        End If
        Com_Hold = False
        Return ComOverRead
    End Function


    Public Sub Tmr_Rxd_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Tmr_Rxd.Elapsed
        ' Elapsed runs on a pool thread, and a tick signalled before the latest arm belongs to an
        ' earlier wait. The 64-bit arm time is read through Interlocked so it is never seen
        ' half-written.
        If CType(e, System.Timers.ElapsedEventArgs).SignalTime.ToUniversalTime.Ticks <= System.Threading.Interlocked.Read(Tmr_Rxd_ArmTicks) Then Return
        Tmr_Rxd_Flag = True
        Tmr_Rxd.Enabled = False
    End Sub

    ''' <summary>
    ''' Replaces the items with the list for the current language; any language other than the two
    ''' Chinese ones gets the English list.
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
    ''' Fills Combo from the 10 lists for HGM9510N and from the 20 lists for the other models.
    ''' </summary>
    Public Sub AddComboItem1(ByRef Combo As ComboBox, ByVal Str10_C() As String, ByVal Str10_TW() As String, ByVal Str10_E() As String, _
                             ByVal Str20_C() As String, ByVal Str20_TW() As String, ByVal Str20_E() As String)
        ' Only the exact configuration name HGM9510N gets the 10-item lists.
        If ContrConfigName = "HGM9510N" Then
            AddComboItem(Combo, Str10_C, Str10_TW, Str10_E)
        Else
            AddComboItem(Combo, Str20_C, Str20_TW, Str20_E)
        End If
    End Sub

    ''' <summary>
    ''' Formats Sec × multiple seconds, omitting zero minutes or seconds below a day. For example,
    ''' 45 gives "45s", 90 gives "1min 30s", 3605 gives "1h 5s", and 90061 gives "1d 1h 1min 1s". A
    ''' fraction stays in the seconds, so 125 × 0.1 gives "12.5s".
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
            ' From one day up all four parts are shown, even when zero.
            Return CStr(Int(TempSecond) \ 86400) + "d " + CStr(Int(TempSecond Mod 86400) \ 3600) + "h " + CStr(Int(TempSecond Mod 86400 Mod 3600) \ 60) + "min " + CStr(TempSecond Mod 86400 Mod 3600 Mod 60) + "s"
        End If
    End Function
    ''' <summary>
    ''' Reads text stored as consecutive entries from Start, two UTF-8 bytes per word, low byte
    ''' first (BitConverter's order on little-endian machines). Reading stops at the first zero byte
    ''' or after Length words, and the result is trimmed.
    ''' </summary>
    Public Function stringFromConfig(ByRef Config As BigConfig, Start As Short, Optional Length As Short = 10, Optional fromModValue As Boolean = False) As String

        Dim value As String = ""
        Dim buffer As New List(Of Byte)

        Dim currValue As UInt16
        Dim buff() As Byte

        For i As Integer = 0 To Length - 1
            If fromModValue Then
                currValue = Config.ConfigList(Start + i).ModValue
            Else
                currValue = Config.ConfigList(Start + i).IndataValue
            End If
            buff = BitConverter.GetBytes(currValue)

            ' A zero low byte ends the text before this word; a zero high byte ends it after the
            ' low byte.
            If buff(0) = 0 Then
                Exit For
            ElseIf buff(1) = 0 Then
                buffer.Add(buff(0))
                Exit For
            Else
                buffer.AddRange(buff)
            End If
        Next

        Dim parser As New Text.UTF8Encoding
        value = parser.GetString(buffer.ToArray)
        value = value.Trim
        Return value
    End Function

    ''' <summary>
    ''' The reverse of stringFromConfig: writes str into Length entries from Start as
    ''' zero-terminated UTF-8, low byte first. Null leaves the entries untouched.
    ''' </summary>
    Public Sub string2Config(str As String, ByRef Config As BigConfig, Start As Short, Optional Length As Short = 10)

        If str Is Nothing Then
            Exit Sub
        End If

        str = str.Trim

        Dim buffer As New List(Of Byte)
        Dim utfparser As New Text.UTF8Encoding

        Dim strItem As String
        Dim dataitem() As Byte
        For Index As UShort = 1 To str.Length
            strItem = Mid(str, Index, 1)
            dataitem = utfparser.GetBytes(strItem)
            ' A character is added only whole, and only while the text stays below Length × 2
            ' bytes. For Length 10 at most 19 bytes are kept, leaving room for the terminator.
            If dataitem.Length + buffer.Count >= Length * 2 Then
                Exit For
            Else
                buffer.AddRange(dataitem)
            End If
        Next

        ' The terminator is always added, then one more zero if needed so the bytes split evenly
        ' into words.
        buffer.Add(0)
        If Not buffer.Count Mod 2 = 0 Then
            buffer.Add(0)
        End If

        dataitem = buffer.ToArray

        Dim dataitemcount As Integer = Math.Ceiling(dataitem.Length / 2)

        Dim i As Integer = 0
        Try

            ' Entries past the text are zeroed. If Start + Length runs past the list, the
            ' exception is swallowed and the entries already written stay.
            For i = 0 To Length - 1
                If i < dataitemcount Then
                    Config.ConfigList(Start + i).IndataValue = BitConverter.ToUInt16(dataitem, i * 2)
                Else
                    Config.ConfigList(Start + i).IndataValue = 0
                End If
            Next
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Trims the text of a late-bound text box (Text, SelectionStart) so its UTF-8 form stays below
    ''' MaxByte bytes, cutting only at whole characters and moving the caret to the end.
    ''' </summary>
    Public Sub ChkTxtMaxByte_UTF8(ByVal sender As Object, Optional ByVal MaxByte As Integer = 20)
        If System.Text.Encoding.UTF8.GetBytes(sender.Text).Length >= MaxByte - 1 Then
            ' The search starts at MaxByte \ 3 characters. For example, with MaxByte 20 and seven
            ' 3-byte characters (21 bytes), 6 characters give 18 bytes and 7 give 21, so the text
            ' is cut to 6 characters.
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

    ''' <summary>The message of inftxt in the current language (English for any other).</summary>
    Public Function Info(ByVal inftxt As info_Text) As String
        If Language = _Language.简体中文 Then
            Return info_Text_C(inftxt)
        ElseIf Language = _Language.繁体中文 Then
            Return info_Text_TW(inftxt)
        Else
            Return info_Text_E(inftxt)
        End If
    End Function
End Module
