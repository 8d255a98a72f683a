' Builds request frames laid out like Modbus RTU, sends them over USB HID, the serial port or the
' TCP client, and checks each reply before storing its data in InData or RealTimeByteData.
' ReadWriteData splits long register reads and block writes into chunks, retries failed chunks and
' updates the shared progress bar and ComData_Err. ReadModulePassword, ReadConfig, ReadModConfig
' and WriteConfig build on it for the polling loop; the config wrappers reset WorkNum and the
' ComCmd flags when a block fails. Info, AddComboItem and GetLanString pick text by the current
' Language. The GSM module packs a UTF-8 description into 20 registers of the SGE02-4G block.
Imports NorleNix.SharedFun
Imports System.Threading.Thread
Imports System.Math

''' <summary>
''' Communication and page helpers of HGM9400N: ReadWriteData is the
''' request routine of the monitor channel (NorleNix Mod_ReadWriteData) on the configuration
''' channel (COM, TCPClient, ModAddr, InData); the block read/write steps of the polling loop;
''' the password check; the string lists.
''' </summary>
Module Common_9400N
    ''' <summary>
    ''' These events can only be raised inside this module, so other code fires them through
    ''' RaiseReadOver, RaiseClearEvent and RaiseReadHardwareFault.
    ''' </summary>
    Public Event ReadOverEvent()
    Public Event Clear_Event()
    Public Event ReadHardwareFaultEvent()

    ''' <summary>
    ''' Result of ReadModulePassword: 0 when the read fails, 1 when the password matches or the InPW
    ''' dialog returns OK, and 2 when the dialog is closed any other way.
    ''' </summary>
    Public Enum ReadPWResult
        通讯失败 = 0
        密码正确 = 1
        密码错误 = 2
    End Enum

    ''' <summary>The PLC instrument names of HGM9410N (no mains) and HGM9420N, filled by InitStr_C_TW_E.</summary>
    Public Str_Instrument_HGM9410N_C(), Str_Instrument_HGM9410N_TW(), Str_Instrument_HGM9410N_E() As String
    Public Str_Instrument_HGM9420N_C(), Str_Instrument_HGM9420N_TW(), Str_Instrument_HGM9420N_E() As String

    ''' <summary>
    ''' Sends one request per chunk, waits for the reply, checks it and stores the payload in
    ''' InData (registers) or RealTimeByteData (function 1). Only functions 3 and &amp;HA are
    ''' split into MaxLeng chunks, and each chunk gets six attempts. Returns True on success and
    ''' mirrors the result in ComData_Err.
    ''' </summary>
    Public Function ReadWriteData(ByVal Addr As Byte, _
                                   ByVal FunNum As Byte, _
                                     ByVal StartAddr As UInt64, _
                                   ByVal DataLeng As UInt32, _
                                   Optional ByVal ByteDatas() As Byte = Nothing, Optional ByVal startProgressBar As Integer = -1, Optional ByVal endProgressBar As Integer = -1) As Boolean
        Dim i As UInt16, m As Short
        Dim ByteCountTemp As UInt16, NowLeng As Integer, MaxLeng As UInt16
        Dim h As Integer = 0
        Dim InDataLeng As UInt16 = 0
        Dim Result As Boolean
        Dim ReadCount As Short
        ' ByteOffset is where the payload starts in a reply: 3 after address, function and byte
        ' count for reads, and 4 for the echo replies of functions 5 and 6. ReadCount gives each
        ' chunk six attempts.
        Dim ByteOffset As Byte = 3
        ReadCount = 6
        Dim WriteByteData() As Byte, ReadByteData() As Byte, tempreadbytedata() As Byte
        Debug.Print("START -------------" & Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & " ReadWriteData功能码" & FunNum & "起始地址" & vbTab & StartAddr & "长度" & DataLeng)
        ' Any runtime error, such as a closed port or a reply too short to index, jumps to L2 and
        ' returns Result as it stands.
        On Error GoTo L2
        ' Every call begins with an 80 ms pause, so back-to-back requests are spaced at least that
        ' far apart.
        Sleep(80)
        ' The Addr argument is ignored. Over USB the address byte becomes YzCode, a counter that
        ' runs 1 to 255 and wraps (255 becomes 0, then 1). The address check on function 9 and &HA
        ' replies compares against this value.
        Addr = ModAddr
        ' MaxLeng is the chunk size. Function &HA counts data bytes and uses 96 on every channel.
        ' Other functions count registers: 93 over USB and 120 otherwise, which gives a 245-byte
        ' reply (120*2+5).
        If ComStyle = _ComType.USB Then
            If FunNum = &HA Then
                MaxLeng = 96
            Else
                MaxLeng = 93
            End If
            If YzCode = 255 Then
                YzCode = 0
            End If
            YzCode = YzCode + 1
            Addr = YzCode
        Else
            If FunNum = &HA Then
                MaxLeng = 96
            Else : MaxLeng = 120
            End If
        End If
        ' m is the number of chunks used for progress. For example, DataLeng 250 with MaxLeng 120
        ' gives Ceiling(2.08) = 3.
        If startProgressBar <> -1 Then
            m = IIf(DataLeng <= MaxLeng, 1, Ceiling(DataLeng / MaxLeng))
        End If

L1:
        ' Only functions 3 and &HA are split. Any other function with DataLeng above MaxLeng goes
        ' out as one request, for example a function 4 read of 200 registers.
        If (DataLeng > MaxLeng) Then
            If FunNum = &H3 Or FunNum = &HA Then
                NowLeng = MaxLeng
            Else
                NowLeng = DataLeng
            End If
        Else
            NowLeng = DataLeng
        End If
' L3 is the retry point. It rebuilds and resends the same chunk, because h is unchanged.
L3:
        ' A TCP client that has lost its connection fails at once, without retries.
        Result = False : If ComStyle = _ComType.TCP_IP Then
            If TCPClient IsNot Nothing Then
                If Not TCPClient.Connected Then GoTo L2
            End If
        End If
        ' ByteCountTemp is the expected reply length. For function 1, coils are packed eight per
        ' byte: 20 coils give 5+2+1 = 8 bytes with InDataLeng 3.
        If FunNum = &H1 Then
            If NowLeng <= 8 Then
                ByteCountTemp = 6
            Else
                ByteCountTemp = 5 + (NowLeng \ 8) + IIf(NowLeng Mod 8 <> 0, 1, 0)
            End If
            InDataLeng = ByteCountTemp - 5
            ByteOffset = 3
        ElseIf FunNum = &H3 Or FunNum = &H4 Then
            ' Each register takes 2 bytes, plus address, function, count and two CRC bytes, so 10
            ' registers expect 25 bytes with InDataLeng 20.
            ByteCountTemp = NowLeng * 2 + 5  '长度
            InDataLeng = ByteCountTemp - 5
            ByteOffset = 3
        ElseIf FunNum = &H5 Or FunNum = &H6 Then
            ByteCountTemp = 8 '长度
            InDataLeng = ByteCountTemp - 6
            ByteOffset = 4
        ElseIf FunNum = &H9 Then
            ByteCountTemp = 10
        ElseIf FunNum = &HA Then
            ByteCountTemp = 9
        End If
        ' The function 9 frame carries a 32-bit start address high byte first, a 16-bit length,
        ' and the CRC low byte first. Function 9 is never chunked, so h plays no part.
        If FunNum = &H9 Then
            ReDim WriteByteData(0 To 9)
            WriteByteData(0) = Addr
            WriteByteData(1) = FunNum
            WriteByteData(2) = CInt(StartAddr >> 24) '0 是低位 1是高位
            WriteByteData(3) = CInt((StartAddr >> 16) And &HFF)
            WriteByteData(4) = CInt((StartAddr >> 8) And &HFF)
            WriteByteData(5) = CInt((StartAddr) And &HFF)
            WriteByteData(6) = CInt(NowLeng >> 8) '0 是低位 1是高位
            WriteByteData(7) = CInt(NowLeng And &HFF)
            CRCH = &HFF : CRCL = &HFF
            Dim h1 As UInt16 = 0
            For h1 = 0 To 7 '因为不包括校验码，所以先算CRC ,part1 是写入的数据byte,part2 是CRC的byte
                Calc_CRC(WriteByteData(h1))
            Next
            WriteByteData(8) = CRCL
            WriteByteData(9) = CRCH
        ElseIf FunNum = &HA Then
            ' Returns before anything is sent, leaving ComData_Err unchanged.
            If NowLeng = 0 Then
                Return True '总共写入的长度为0
            End If
            ' The &HA frame is 7 header bytes, NowLeng data bytes taken from ByteDatas at offset
            ' h, and 2 CRC bytes, so NowLeng 96 gives 105 bytes. NowLeng never exceeds 96 for &HA,
            ' so the single count byte at index 6 always fits.
            ReDim WriteByteData(0 To 7 + NowLeng + 1)
            WriteByteData(0) = Addr
            WriteByteData(1) = FunNum
            WriteByteData(2) = CInt(Convert.ToInt64(StartAddr + h) >> 24) '
            WriteByteData(3) = CInt(Convert.ToInt64(StartAddr + h) >> 16 And &HFF)
            WriteByteData(4) = CInt(Convert.ToInt64(StartAddr + h) >> 8 And &HFF)
            WriteByteData(5) = CInt(Convert.ToInt64(StartAddr + h) And &HFF)
            WriteByteData(6) = CInt(NowLeng) '0 是低位 1是高位
            For i = 0 To NowLeng - 1
                WriteByteData(7 + i) = ByteDatas(i + h)
            Next
            CRCH = &HFF : CRCL = &HFF
            For i = 0 To 6 + NowLeng '因为不包括校验码，所以先算CRC ,part1 是写入的数据byte,part2 是CRC的byte
                Calc_CRC(WriteByteData(i))
            Next
            WriteByteData(7 + NowLeng) = CRCL
            WriteByteData(8 + NowLeng) = CRCH
        Else
            ' For functions 5 and 6 the length field carries the value to write. For example,
            ' WriteFont passes each character code as DataLeng, and it goes out unchunked whatever
            ' its size.
            ReDim WriteByteData(0 To 7)
            WriteByteData(0) = Addr
            WriteByteData(1) = FunNum
            WriteByteData(2) = CInt(Convert.ToInt64(StartAddr + h) >> 8) '0 是低位 1是高位
            WriteByteData(3) = CInt(Convert.ToInt64(StartAddr + h) And &HFF)
            WriteByteData(4) = CInt(NowLeng >> 8) '0 是低位 1是高位
            WriteByteData(5) = CInt(NowLeng And &HFF)
            CRCH = &HFF : CRCL = &HFF
            Calc_CRC(WriteByteData(0))
            Calc_CRC(WriteByteData(1))
            Calc_CRC(WriteByteData(2))
            Calc_CRC(WriteByteData(3))
            Calc_CRC(WriteByteData(4))
            Calc_CRC(WriteByteData(5))
            WriteByteData(6) = CRCL
            WriteByteData(7) = CRCH
        End If
        Debug.Print(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWriteDataCOM发送数据" & vbTab & ByteArray2HexString(WriteByteData))
        ' USB writes get three attempts, with 5 and 10 ms gaps. A third zero return fails the
        ' call.
        If (ComStyle = _ComType.USB) Then  ' HID 模式下
            If USB_HID_HPM6.WriteReport(WriteByteData) = 0 Then
                Sleep(5)
                If USB_HID_HPM6.WriteReport(WriteByteData) = 0 Then
                    Sleep(10)
                    If USB_HID_HPM6.WriteReport(WriteByteData) = 0 Then GoTo L2
                End If
            End If
        ElseIf (ComStyle = _ComType.COM) Then
            ' Both buffers are emptied before sending, so stale bytes cannot count toward the
            ' BytesToRead match below.
            COM.WriteTimeout = 2000
            COM.ReadTimeout = 2000
            COM.DiscardOutBuffer()
            COM.DiscardInBuffer()
            COM.Write(WriteByteData, 0, WriteByteData.Length)
        End If
        tempreadbytedata = WriteByteData
        ' The receive buffer is sized to the expected reply, except for functions 9 and &HA, whose
        ' replies are fixed at 10 and 9 bytes.
        ReDim ReadByteData(0 To ByteCountTemp - 1)
        ReDim tempreadbytedata(0 To ByteCountTemp - 1)
        If FunNum = &H9 Then
            ReDim tempreadbytedata(0 To 9)
        ElseIf FunNum = &HA Then
            ReDim tempreadbytedata(0 To 8)
        End If
        ' The flag is cleared and the timer armed with 3000 ms. The wait loops below end when a
        ' reply arrives or the flag turns True.
        Mod_ReadWriteData.Tmr_Rxd_Flag = False
        System.Threading.Interlocked.Exchange(Mod_ReadWriteData.Tmr_Rxd_ArmTicks, DateTime.UtcNow.Ticks)
        Mod_ReadWriteData.Tmr_Rxd.Interval = 3000
        Mod_ReadWriteData.Tmr_Rxd.Enabled = True
        Sleep(100)

        ' Each pass tries ReadReport three times, 20 ms apart. DoEvents keeps the window
        ' responsive during the wait.
        If ComStyle = _ComType.USB Then
            While Mod_ReadWriteData.Tmr_Rxd_Flag = False
                If (USB_HID_HPM6.ReadReport(tempreadbytedata)) Then Exit While
                Sleep(20) : If USB_HID_HPM6.ReadReport(tempreadbytedata) Then Exit While
                Sleep(20) : If USB_HID_HPM6.ReadReport(tempreadbytedata) Then Exit While
                System.Windows.Forms.Application.DoEvents()
            End While
            Mod_ReadWriteData.Tmr_Rxd.Enabled = False
        ElseIf (ComStyle = _ComType.COM) Then
            ' The COM wait ends only when exactly ByteCountTemp bytes are buffered. Otherwise the
            ' zero-filled buffer is checked, fails, and the chunk is retried.
            While Mod_ReadWriteData.Tmr_Rxd_Flag = False
                If COM.BytesToRead = ByteCountTemp Then
                    Exit While
                End If
                System.Windows.Forms.Application.DoEvents()
            End While
            Tmr_Rxd.Enabled = False
            If COM.BytesToRead = ByteCountTemp Then
                COM.Read(tempreadbytedata, 0, ByteCountTemp)
            End If
            COM.DiscardInBuffer()
        ElseIf ComStyle = _ComType.TCP_IP Then
            ' Over TCP the frame is sent only here, through WriteAsyncData, and the timeout is
            ' raised to 5000 ms. A timeout retries from L3 until six attempts are used up.
            If TCPClient IsNot Nothing Then
                Sleep(40)
                TCPClient.WriteAsyncData(StartAddr + h, NowLeng, FunNum, WriteByteData)
                Mod_ReadWriteData.Tmr_Rxd.Interval = 5000
                While Mod_ReadWriteData.Tmr_Rxd_Flag = False
                    If TCPClient IsNot Nothing Then
                        If TCPClient.ReadSuccess Then
                            tempreadbytedata = TCPClient.ReadData
                            Exit While
                        End If
                    End If
                    System.Windows.Forms.Application.DoEvents()
                End While
                If Mod_ReadWriteData.Tmr_Rxd_Flag = True Then
                    ReadCount = ReadCount - 1
                    If ReadCount > 0 Then GoTo L3
                    GoTo L2
                End If
            Else
                GoTo L2
            End If
            Mod_ReadWriteData.Tmr_Rxd.Enabled = False
        End If
        Debug.Print(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWriteData收到数据" & vbTab & ByteArray2HexString(tempreadbytedata))
        ' Replies to 9 and &HA are accepted on address, function and the low 16 bits of the start
        ' address in bytes 4 and 5, with no CRC check.
        If FunNum = &H9 Or FunNum = &HA Then
            If tempreadbytedata(0) = Addr And tempreadbytedata(1) = FunNum _
               And tempreadbytedata(4) = CInt((Convert.ToInt64(StartAddr + h) >> 8) And &HFF) _
               And tempreadbytedata(5) = CInt((Convert.ToInt64(StartAddr + h)) And &HFF) Then
                Result = True : Application.DoEvents()
            Else
                Result = False
            End If
        Else
            ' Grows InData to hold earlier chunks plus this one, keeping the values already
            ' stored.
            ReDim Preserve InData(0 To (InDataLeng / 2 - 1 + h))  '按照最大可能的数据的长度来定义保存数据的长度
            '11 03 04 00 09 00 00 AC 1A  装置ID 03 读取保持寄存器 2个字节长度 00 09 第一个数据, 00 00 第二个数据  AC1A 是校验码

            If ComStyle <> _ComType.TCP_IP Then

                ' The CRC covers every byte except the last two, and the reply stores it low byte
                ' first, matching the order used when sending.
                CRCH = &HFF : CRCL = &HFF
                For i = 0 To ByteCountTemp - 3 '计算CRC校验码，除去校验码，都算
                    Calc_CRC(tempreadbytedata(i))
                    Application.DoEvents()
                Next
                If tempreadbytedata(ByteCountTemp - 2) = CRCL And tempreadbytedata(ByteCountTemp - 1) = CRCH Then '表示读取到的数据校验正确
                    ' Coil bytes are copied as they are into RealTimeByteData, which is not
                    ' resized here, so it must already hold at least InDataLeng bytes.
                    If FunNum = &H1 Then
                        For i = 0 To InDataLeng - 1
                            RealTimeByteData(i) = tempreadbytedata(i + ByteOffset)
                        Next
                    Else
                        ' Registers arrive high byte first, so bytes 00 09 become 9. The value
                        ' lands at index i/2+h, so the second chunk starts at InData(120) on COM.
                        For i = 0 To InDataLeng - 1 Step 2 '一个数据2个byte,所以一次加2
                            InData(i / 2 + h) = tempreadbytedata(i + ByteOffset)
                            InData(i / 2 + h) = (InData(i / 2 + h) << 8) + tempreadbytedata(i + ByteOffset + 1)
                        Next
                    End If
                    Result = True
                End If
            Else
                ' The TCP path reads the payload from offset 0 and does no CRC check; the reply is
                ' accepted as it comes.
                For i = 0 To InDataLeng - 1 Step 2 '一个数据2个byte,所以一次加2
                    InData(i / 2 + h) = tempreadbytedata(i)
                    InData(i / 2 + h) = (InData(i / 2 + h) << 8) + tempreadbytedata(i + 1)
                Next
                Result = True

            End If

            ' A bad register reply retries the same chunk. After six failures it leaves through L2
            ' with Result False.
            If (Result = False) Then
                ReadCount = ReadCount - 1
                If ReadCount > 0 Then
                    GoTo L3
                Else
                    GoTo L2
                End If
            End If

        End If

        If (startProgressBar <> -1) Then
            ' Progress advances by completed chunks. With start 10, end 40 and m = 3, the second
            ' chunk (h = 120) sets 10 + Floor(2*30/3) = 30.
            NorleNix.Common.ProgressBar.Value = startProgressBar + Floor(((h \ MaxLeng + 1) * (endProgressBar - startProgressBar)) / m)

        End If
        ' Only &HA can reach here with Result False, because register-read failures were already
        ' handled above. Each further chunk moves h and shrinks DataLeng, so 250 registers go as
        ' 120, 120 and 10. ReadCount is restored to 6 for every chunk.
        If (DataLeng > MaxLeng And (FunNum = &H3 Or FunNum = &HA)) Then
            If Result = False Then
                ReadCount = ReadCount - 1 : If ReadCount > 0 Then
                    GoTo L3
                Else
                    GoTo L2
                End If
            End If
            h = h + MaxLeng
            DataLeng = DataLeng - MaxLeng
            InDataLeng = InDataLeng + NowLeng
            ByteCountTemp = 0
            ReadCount = 6 '每次读取都包括这个，所以情况值以便后面累加
            Sleep(100)
            GoTo L1
        End If

L0:
        If FunNum = &H9 Or FunNum = &HA Then

        End If

' ComData_Err mirrors Result on every exit except the early return for an empty &HA write.
L2:
        If Result = False Then
            ComData_Err = True
        Else
            ComData_Err = False
        End If
        Debug.Print("END -------------" & Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & " ReadWriteData功能码" & FunNum & "起始地址" & vbTab & StartAddr & "长度" & DataLeng)
        Return Result
    End Function

    ''' <summary>Builds the per-model string lists: HGM9410N has no mains, so its mains entries are reserved.</summary>
    Public Sub InitStr_C_TW_E()
        Str_Instrument_HGM9420N_C = PLC_Define.Str_InstrumentBus_20_C
        Str_Instrument_HGM9420N_TW = PLC_Define.Str_InstrumentBus_20_TW
        Str_Instrument_HGM9420N_E = PLC_Define.Str_InstrumentBus_20_E
        Str_Instrument_HGM9410N_C = PLC_Define.Str_InstrumentBus_10_C
        Str_Instrument_HGM9410N_TW = PLC_Define.Str_InstrumentBus_10_TW
        Str_Instrument_HGM9410N_E = PLC_Define.Str_InstrumentBus_10_E
    End Sub

    Public Function Info(ByVal inftxt As ParaSet_9400N.info_Text) As String
        ' Any language other than the two Chinese ones falls back to the English text.
        If Language = _Language.简体中文 Then
            Return info_Text_C(inftxt)
        ElseIf Language = _Language.繁体中文 Then
            Return info_Text_TW(inftxt)
        Else
            Return info_Text_E(inftxt)
        End If
    End Function

    Public Sub AddComboItem(ByRef Combo As ComboBox, ByVal Str_C() As String, ByVal Str_TW() As String, ByVal Str_E() As String)
        ' The list is cleared first, so repeated calls replace the items rather than add to them.
        Combo.Items.Clear()
        If Language = _Language.简体中文 Then
            Combo.Items.AddRange(CType(Str_C, Object()))
        ElseIf Language = _Language.繁体中文 Then
            Combo.Items.AddRange(CType(Str_TW, Object()))
        Else
            Combo.Items.AddRange(CType(Str_E, Object()))
        End If
    End Sub

    ''' <summary>Entry Index of the list of the current language, from the HGM9410N lists or the HGM9420N ones.</summary>
    Public Function GetLanString(ByVal Index As Integer, ByVal Str10_C() As String, ByVal Str10_TW() As String, ByVal Str10_E() As String, _
                                 Optional ByVal Str20_C() As String = Nothing, Optional ByVal Str20_TW() As String = Nothing, Optional ByVal Str20_E() As String = Nothing) As String
        Dim L() As String
        ' The HGM9420N lists are used only when they are passed and ContrConfigName is exactly
        ' "HGM9420N/LT". A missing list or an index out of range, such as 5 on a 3-entry list,
        ' gives "".
        If Str20_C IsNot Nothing AndAlso ContrConfigName = "HGM9420N/LT" Then
            L = If(Language = _Language.简体中文, Str20_C, If(Language = _Language.繁体中文, Str20_TW, Str20_E))
        Else
            L = If(Language = _Language.简体中文, Str10_C, If(Language = _Language.繁体中文, Str10_TW, Str10_E))
        End If
        If L Is Nothing OrElse Index < 0 OrElse Index >= L.Length Then Return ""
        Return L(Index)
    End Function

    ''' <summary>
    ''' One register (the password at module entry 3) is compared with ContrPassword; on a mismatch
    ''' the InPW dialog decides.
    ''' </summary>
    Public Function ReadModulePassword() As ReadPWResult
        ' A matching password skips the dialog. A mismatch is accepted only if InPW returns OK.
        If ReadWriteData(ModAddr, 3, Addr_Config_Module + 3, 1, Nothing, -1, -1) = False Then Return ReadPWResult.通讯失败
        ModPassword = InData(0)
        If ModPassword <> ContrPassword Then
            Using dlg As New InPW
                If dlg.ShowDialog() = DialogResult.OK Then
                    Return ReadPWResult.密码正确
                Else
                    Return ReadPWResult.密码错误
                End If
            End Using
        End If
        Return ReadPWResult.密码正确
    End Function

    ''' <summary>One block of the configuration read (RConfig); a failure ends the read with a message.</summary>
    Public Function ReadConfig(ByVal BigC As BigConfig, ByVal Progress As Integer) As Boolean
        ' Progress is capped at 100. On failure WorkNum goes to 0, ComCmd.RConfig is cleared and
        ' the bar is hidden, which stops the rest of the read.
        NorleNix.Common.ProgressBar.Value = Min(Progress, 100)
        If BigC.ReadConfig() Then Return True
        WorkNum = 0
        ComCmd.RConfig = False
        NorleNix.Common.ProgressBar.Visible = False
        MsgBox(Info(ParaSet_9400N.info_Text.读取数据失败), MsgBoxStyle.Information, Info(ParaSet_9400N.info_Text.提示))
        Return False
    End Function

    ''' <summary>One block read back before a write (WConfig), so only changed values are written.</summary>
    Public Function ReadModConfig(ByVal BigC As BigConfig, ByVal Progress As Integer) As Boolean
        ' A failure here clears ComCmd.WConfig, so the write stops before any block is written
        ' from this read-back.
        NorleNix.Common.ProgressBar.Value = Min(Progress, 100)
        If BigC.ReadModValue() Then Return True
        WorkNum = 0
        ComCmd.WConfig = False
        NorleNix.Common.ProgressBar.Visible = False
        MsgBox(Info(ParaSet_9400N.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_9400N.info_Text.提示))
        Return False
    End Function

    ''' <summary>One block of the configuration write; a failure ends the write with a message.</summary>
    Public Function WriteConfig(ByVal BigC As BigConfig, ByVal BarValue As Integer, ByVal AvgBar As Integer) As Boolean
        ' BarValue is capped at 100 before conversion. CByte still throws OverflowException for
        ' negative values or an AvgBar above 255.
        If BigC.WriteConfig(CByte(Min(BarValue, 100)), CByte(AvgBar)) Then Return True
        WorkNum = 0
        ComCmd.WConfig = False
        NorleNix.Common.ProgressBar.Visible = False
        MsgBox(Info(ParaSet_9400N.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_9400N.info_Text.提示))
        Return False
    End Function

    Public Sub RaiseReadOver()
        RaiseEvent ReadOverEvent()
    End Sub

    Public Sub RaiseClearEvent()
        RaiseEvent Clear_Event()
    End Sub

    Public Sub RaiseReadHardwareFault()
        RaiseEvent ReadHardwareFaultEvent()
    End Sub
End Module

''' <summary>
''' The GSM site description kept in the SGE02-4G block (20 registers from entry 20, UTF-8, low byte
''' first): ReadValueDes reads it from the block, WriteValueDes writes it into the block.
''' </summary>
Module GSM
    ''' <summary>
    ''' The description occupies registers 20 to 39 of ConfigList, two bytes each, for 40 bytes in
    ''' all.
    ''' </summary>
    Private Const First As Integer = 20
    Private Const Length As Integer = 20

    ''' <summary>
    ''' Each register gives its low byte, then its high byte, and reading stops at the first zero
    ''' byte. &amp;H4241 then 0 reads as "AB". Surrounding spaces are trimmed.
    ''' </summary>
    Public Function ReadValueDes() As String
        Dim Bytes As New List(Of Byte)
        For i As Integer = First To First + Length - 1
            Dim v As UInt16 = BigConfig_SGE02_4G_1700.ConfigList(i).IndataValue
            If (v And &HFF) = 0 Then Exit For
            Bytes.Add(CByte(v And &HFF))
            If (v >> 8) = 0 Then Exit For
            Bytes.Add(CByte(v >> 8))
        Next
        Return System.Text.Encoding.UTF8.GetString(Bytes.ToArray).Trim
    End Function

    Public Sub WriteValueDes(ByVal Value As String)
        ' The text is cut to 39 bytes, so at least one zero byte always ends it, then padded with
        ' zeros to 40. "AB" is stored as &H41 + &H42*256 = &H4241 in register 20, and the
        ' registers after it are set to 0.
        Dim Bytes As New List(Of Byte)(System.Text.Encoding.UTF8.GetBytes(If(Value, "")))
        If Bytes.Count > Length * 2 - 1 Then Bytes.RemoveRange(Length * 2 - 1, Bytes.Count - (Length * 2 - 1))
        While Bytes.Count < Length * 2
            Bytes.Add(0)
        End While
        For i As Integer = 0 To Length - 1
            BigConfig_SGE02_4G_1700.ConfigList(First + i).IndataValue = CUShort(Bytes(i * 2) + Bytes(i * 2 + 1) * 256)
        Next
    End Sub
End Module
