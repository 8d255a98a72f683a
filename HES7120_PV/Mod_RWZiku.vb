' Moves character data between the PC and a module over USB HID. ReadWriteZiKu builds and sends
' raw function 9 and 10 frames in packages of at most 104 units; the other routines go through
' ReadWriteData. ReadAllUnicode loads the module's character list into ConstHZ_Str and NewHZ_Str.
' WriteZiKu, String_Conversion_Config and Config_Conversion_String use that combined list to
' encode display strings as 16-bit config words and to decode them back. WriteFont builds 24-byte
' glyphs from hzk12f.dat with GetZiku and writes them and the new-character list to the module;
' WriteFlashString writes MenuString the same way. RestoreCharDB and RestoreStandardCharDB check
' the password, read the list, call WriteFont and read the list again, so the list is loaded
' before any glyphs are generated.
Option Explicit On
Imports System
Imports System.IO
Imports System.Text
Imports System.Threading
Imports NorleNix.Common

Module Mod_RWZiku
    ''' <summary>
    ''' Flash base for the MenuString data that WriteFlashString writes in 2048-byte blocks.
    ''' </summary>
    Public mainotherString_Addr As ULong = &H8038000
    ''' <summary>
    ''' Base of the glyph region; WriteFont works from Chinese_Addr + &amp;H1800 onward, in five
    ''' &amp;H800 blocks.
    ''' </summary>
    Public Chinese_Addr As ULong = &H803C800
    Public Other_Addr As ULong = &H803E800


    Public ZK_Num_HZ As Integer
    Public ZK_Num_OHZ As Integer
    Public ZK_Num_OASC As Integer
    Public ZK_Num_Label As Integer

    Private ZiKuStr As String

    Public Wi As Short = 0 '用于生成字库的参数
    Public Si As Short = 0
    Public Oi As Short = 0
    Public Qi As Short = 0

    ''' <summary>
    ''' Base of the character list: ReadAllUnicode reads the two counts here and the codes from
    ''' offset 4, and WriteFont writes the new count at offset 1 and the new codes after the
    ''' constant ones.
    ''' </summary>
    Public ChineseUcode_Addr As ULong = &H4E20&

    '-------------------------------------------------------------------------------------------
    '函数名。ReadWriteZiku
    '功能。读写字库
    '描述。读写字库
    '返回值。True正常，False出错
    Public Function ReadWriteZiKu(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As ULong, ByVal DataLeng As Integer, Optional ByVal ByteNum As String = "0", Optional startProgressBar As Integer = -1, Optional endProgressBar As Integer = -1) As Boolean
        ' Sends DataLeng units in frames of at most 104 and waits for a reply to each before
        ' sending the next; returns True only if every frame got a reply and Com_Err stayed clear.
        ' Without an open USB link it returns False at once and leaves Com_Hold and ComData_Err
        ' untouched.
        If USB_Com = False Then Exit Function
        ' Com_Hold stays set until the handler at Err_Handle, which every later path reaches,
        ' including runtime errors.
        Com_Hold = True
        Dim i, j, m As Short
        Dim jj As Short

        Dim LenIn, LenInH, LenInL As Byte
        Dim tmp As String

        Dim DataIndex, FrameSize As UShort

        Dim SendBuf(0) As Byte
        Dim Response As Byte

        Dim SendCount, TempCount As UShort
        Dim StartNum As UShort

        Dim Datalen As Integer

        Dim DataAddr As UInt32

        Dim Flag_End As Boolean
        Const PackageSize As UShort = 104

        Dim progressNum As Short
        Dim WriteNum As UShort

        Dim Flag_End_InVal As Boolean
        Dim RxdOk As Boolean

        Flag_End_InVal = True
        SendCount = 0
        StartNum = 0
        Datalen = DataLeng

        On Error GoTo Err_Handle

        If (startProgressBar <> -1) Then
            ' Number of frames for the progress bar: DataLeng 300 gives Ceiling(300/104) = 3, and
            ' 104 or less gives 1.
            progressNum = CShort(IIf(DataLeng <= PackageSize, 1, Math.Ceiling(DataLeng / PackageSize)))
        End If

        Do
            ' Each frame takes a fresh sequence value in 1..255 (255 wraps to 1), and that value
            ' replaces the Addr argument as the first byte.
            If YzCode = 255 Then
                YzCode = 0
            End If
            YzCode = YzCode + 1
            Addr = YzCode

            ' Every frame is 104 except the last, which carries the remainder: 300 gives 104, 104,
            ' then 92.
            If DataLeng > PackageSize Then
                FrameSize = PackageSize
            Else
                FrameSize = CUShort(DataLeng)
            End If

            ReadWriteZiKu = False
            If ([Com_Err]) Then
                GoTo Err_Handle
            End If
            If (FunNum = &H9) Then
                ReDim SendBuf(9)
                SendBuf(0) = Addr
                SendBuf(1) = FunNum

                ' Function 9 frame layout: sequence, function code, start address big-endian,
                ' frame size big-endian, then the CRC.
                SendBuf(2) = CByte(StartAddr >> 24 And &HFF&)
                SendBuf(3) = CByte(StartAddr >> 16 And &HFF&)
                SendBuf(4) = CByte(StartAddr >> 8 And &HFF&)
                SendBuf(5) = CByte(StartAddr And &HFF&)

                SendBuf(6) = CByte(FrameSize >> 8)
                SendBuf(7) = CByte(FrameSize And &HFF)

                ' The CRC state is seeded to FF FF and Calc_CRC is fed each header byte; the low
                ' byte is sent first.
                CRCH = &HFF
                CRCL = &HFF
                For j = 0 To 7
                    Calc_CRC(SendBuf(j))
                Next
                SendBuf(8) = CRCL
                SendBuf(9) = CRCH

            ElseIf (FunNum = 10) Then
                ' The length is 7 header bytes, FrameSize/2 data bytes and 2 CRC bytes, because
                ' each data byte is parsed from two hex characters of ByteNum.
                ReDim SendBuf(7 + (FrameSize / 2) + 1)  '首个字节为报告ID 进行填充

                SendBuf(0) = Addr
                SendBuf(1) = FunNum

                ' The target address moves by half of StartNum, so it advances 52 per full frame,
                ' matching the 52 bytes each full frame carries.
                DataAddr = StartAddr + (StartNum / 2)
                SendBuf(2) = CByte(DataAddr >> 24)
                SendBuf(3) = CByte(DataAddr << 8 >> 24)
                SendBuf(4) = CByte(DataAddr << 16 >> 24)
                SendBuf(5) = CByte(DataAddr << 24 >> 24)

                ' The count byte is in bytes, not hex characters, so a full frame sends 52.
                SendBuf(6) = CByte(FrameSize / 2)
                If FrameSize = 0 Then
                    SendBuf(7) = CByte("&h" + ByteNum.Substring(2 * StartNum, 2))
                ElseIf FrameSize / 2 >= 1 Then
                    For jj = 0 To FrameSize / 2 - 1
                        SendBuf(7 + jj) = CByte("&h" + ByteNum.Substring(2 * jj + StartNum, 2))
                    Next
                End If
                CRCH = &HFF
                CRCL = &HFF
                ' The CRC covers the header and all data bytes and is appended right after the
                ' data.
                For j = 0 To 6 + (FrameSize / 2)
                    Calc_CRC(SendBuf(j))
                Next
                SendBuf(7 + (FrameSize / 2)) = CRCL
                SendBuf(8 + (FrameSize / 2)) = CRCH
            End If

            If USB_Com = True Then
                ' A WriteReport result of 0 counts as a failed send and goes to the handler.
                If USB_HID_HES7120_PV.WriteReport(SendBuf) = 0 Then GoTo Err_Handle
            End If

            ' The send buffer is reused as the reply buffer: 10 bytes for function 9, FrameSize +
            ' 8 for function 10.
            ReDim SendBuf(9)
            If FunNum = 10 Then
                ReDim SendBuf(6 + FrameSize + 1 + 1)
            End If

            Tmr_Rxd_Flag = False
            RxdOk = False
            Tmr_Rxd.Interval = 300
            Tmr_Rxd.Enabled = True

            ' Waits up to 300 ms. DoEvents keeps the form responsive and lets the timer set
            ' Tmr_Rxd_Flag. The reply's contents do not change the result; a timeout, Com_Err,
            ' a failed WriteReport or a runtime error makes the call return False.
            Do While Not Tmr_Rxd_Flag
                If USB_HID_HES7120_PV.ReadReport(SendBuf) = True Then
                    RxdOk = True
                    Exit Do
                ElseIf Tmr_Rxd_Flag = True Then
                    Exit Do
                End If
                Application.DoEvents()
            Loop
            Tmr_Rxd.Enabled = False
            If Not RxdOk Then GoTo Err_Handle


            If (startProgressBar <> -1) Then
                ' Progress moves in equal steps per frame: with bounds 10 and 85 and 3 frames, the
                ' bar reads 35, 60 and 85.
                ProgressBar.Value = startProgressBar + Math.Floor(CShort(StartNum / PackageSize + 1) * (endProgressBar - startProgressBar) / progressNum)
            End If

            ' The last frame ends the loop; otherwise the offset and the remaining length both
            ' advance by one package.
            If (DataLeng <= PackageSize) Then
                Exit Do
            End If
            StartNum = StartNum + CUShort(PackageSize)
            DataLeng = DataLeng - PackageSize
        Loop

        ' Reached only when every frame was answered; the handler below reads the return value to
        ' set ComData_Err.
        ReadWriteZiKu = True

Err_Handle:
        If ReadWriteZiKu = False Then
            ComData_Err = True
        Else
            ComData_Err = False
        End If

        Com_Hold = False
        ' NowWriteZK is cleared on every exit from here, whether the call succeeded or not.
        NowWriteZK = False
        Exit Function
    End Function

    '-------------------------------------------------------------------------------------------
    '函数名。GetZiku
    '功能。读取文字字模
    '描述。从字库文件读取文字字模
    '返回值。字模数据
    Public Function GetZiku(ByVal StrUcode As UShort) As Byte()
        ' Returns 24 bytes for one 12x12 character. Codes below &H3000, a missing file (after a
        ' message box) or an offset past the end of the file all give 24 zero bytes.
        Dim CurByte(23) As Byte
        Dim FileName As String

        Dim ReadBytes As Byte()
        Dim OneZi(47) As String
        Dim Zi(47) As String
        Dim SrcByte(23) As Byte

        Dim Zlen As Integer
        Dim ZAddr As UInt32
        Dim i As Byte
        Dim D As String
        Dim lenth As Long

        Dim sb As New StringBuilder()

        Zlen = 0
        Dim StrUcode_H As Byte = CByte((((StrUcode And &HFF00&) / 256) And &HFF&))
        Dim StrUcode_L As Byte = CByte((StrUcode And &HFF))

        ' hzk12f.dat starts at code &H3000 with 24 bytes per code, so &H4E00 sits at (&H4E00 -
        ' &H3000) * 24 = 184320.
        If StrUcode < &H3000 Then
            Return CurByte
        End If
        ZAddr = CUInt(((CInt(StrUcode) - &H3000) * 24))

        FileName = Application.StartupPath + "\hzk12f.dat"

        If (File.Exists(FileName)) Then
            ' The whole file is read on every call, so each glyph WriteFont builds costs one full
            ' file read.
            Dim stream As New FileStream(FileName, FileMode.Open, FileAccess.Read)
            lenth = stream.Length
            ReDim ReadBytes(lenth - 1)
            stream.Read(ReadBytes, 0, ReadBytes.Length)
            stream.Close()
            If ZAddr >= ReadBytes.Length Then Return CurByte
        Else
            MsgBox(Info(ParaSet_HES7120_PV.info_Text.缺少字库文件_请与厂家联系))
            Return CurByte
        End If

        ' The 24 source bytes are taken as 12 rows of two bytes each: the first byte holds columns
        ' 0 to 7, and the high nibble of the second byte holds columns 8 to 11.
        For Zlen = 0 To 23
            SrcByte(Zlen) = ReadBytes(ZAddr + Zlen)
        Next

        ' Output is column-wise. Bytes 0 to 11 give one byte per column for rows 0 to 5; after the
        ' multiply by 4, row 5 is in bit 7, row 0 is in bit 2, and bits 1 and 0 are clear.
        For i = 0 To 7
            CurByte(i) = 0
            For j = 0 To 5
                CurByte(i) = CurByte(i) * 2 + (SrcByte((5 - j) * 2) And (2 ^ (7 - i))) / (2 ^ (7 - i))
            Next
            CurByte(i) = CurByte(i) * 4
        Next

        ' Columns 8 to 11 come from bits 7 to 4 of the second byte of each row.
        For i = 8 To 11
            CurByte(i) = 0
            For j = 0 To 5
                CurByte(i) = CurByte(i) * 2 + (SrcByte((5 - j) * 2 + 1) And (2 ^ (15 - i))) / (2 ^ (15 - i))
            Next
            CurByte(i) = CurByte(i) * 4
        Next

        ' Bytes 12 to 23 do the same for rows 6 to 11 without the shift, so row 11 lands in bit 5
        ' and row 6 in bit 0.
        For i = 12 To 19
            CurByte(i) = 0
            For j = 0 To 5
                CurByte(i) = CurByte(i) * 2 + (SrcByte((3 - j) * 2 + 16) And (2 ^ (19 - i))) / (2 ^ (19 - i))
            Next
        Next

        For i = 20 To 23
            CurByte(i) = 0
            For j = 0 To 5
                CurByte(i) = CurByte(i) * 2 + (SrcByte((3 - j) * 2 + 17) And (2 ^ (27 - i))) / (2 ^ (27 - i))
            Next
        Next


        For i = 0 To 23
            If Len(Hex(CurByte(i))) = 1 Then
                sb.Append("0" + Hex(CurByte(i)))
            ElseIf Len(Hex(CurByte(i))) = 2 Then
                sb.Append(Hex(CurByte(i)))
            End If
        Next

        Return CurByte

    End Function

    '-------------------------------------------------------------------------------------------
    '函数名。Get_IndataValue_Strings
    '功能。读取字符串
    '描述。从配置读取字符串
    '返回值。
    Public Sub Get_IndataValue_Strings()
        ' Twelve strings are read, each from 10 config words (20 bytes) at offsets 0, 10, up to
        ' 110. Passing False makes Config_Conversion_String read the ModValue words.
        IndataValue_Strings.传感器1字符串 = Trim(Config_Conversion_String(BigConfig_Strings, 0, 10, False))
        IndataValue_Strings.传感器2字符串 = Trim(Config_Conversion_String(BigConfig_Strings, 10, 10, False))
        IndataValue_Strings.传感器3字符串 = Trim(Config_Conversion_String(BigConfig_Strings, 20, 10, False))
        IndataValue_Strings.传感器4字符串 = Trim(Config_Conversion_String(BigConfig_Strings, 30, 10, False))
        IndataValue_Strings.传感器5字符串 = Trim(Config_Conversion_String(BigConfig_Strings, 40, 10, False))

        IndataValue_Strings.输入口1显示字符串 = Trim(Config_Conversion_String(BigConfig_Strings, 50, 10, False))
        IndataValue_Strings.输入口2显示字符串 = Trim(Config_Conversion_String(BigConfig_Strings, 60, 10, False))
        IndataValue_Strings.输入口3显示字符串 = Trim(Config_Conversion_String(BigConfig_Strings, 70, 10, False))
        IndataValue_Strings.输入口4显示字符串 = Trim(Config_Conversion_String(BigConfig_Strings, 80, 10, False))
        IndataValue_Strings.输入口5显示字符串 = Trim(Config_Conversion_String(BigConfig_Strings, 90, 10, False))
        IndataValue_Strings.输入口6显示字符串 = Trim(Config_Conversion_String(BigConfig_Strings, 100, 10, False))
        IndataValue_Strings.输入口7显示字符串 = Trim(Config_Conversion_String(BigConfig_Strings, 110, 10, False))
    End Sub

    Public Sub Get_ModValue_Strings()
        ' Same layout, but passing True makes Config_Conversion_String read the IndataValue words.
        ModValue_Strings.传感器1字符串 = Trim(Config_Conversion_String(BigConfig_Strings, 0, 10, True))
        ModValue_Strings.传感器2字符串 = Trim(Config_Conversion_String(BigConfig_Strings, 10, 10, True))
        ModValue_Strings.传感器3字符串 = Trim(Config_Conversion_String(BigConfig_Strings, 20, 10, True))
        ModValue_Strings.传感器4字符串 = Trim(Config_Conversion_String(BigConfig_Strings, 30, 10, True))
        ModValue_Strings.传感器5字符串 = Trim(Config_Conversion_String(BigConfig_Strings, 40, 10, True))

        ModValue_Strings.输入口1显示字符串 = Trim(Config_Conversion_String(BigConfig_Strings, 50, 10, True))
        ModValue_Strings.输入口2显示字符串 = Trim(Config_Conversion_String(BigConfig_Strings, 60, 10, True))
        ModValue_Strings.输入口3显示字符串 = Trim(Config_Conversion_String(BigConfig_Strings, 70, 10, True))
        ModValue_Strings.输入口4显示字符串 = Trim(Config_Conversion_String(BigConfig_Strings, 80, 10, True))
        ModValue_Strings.输入口5显示字符串 = Trim(Config_Conversion_String(BigConfig_Strings, 90, 10, True))
        ModValue_Strings.输入口6显示字符串 = Trim(Config_Conversion_String(BigConfig_Strings, 100, 10, True))
        ModValue_Strings.输入口7显示字符串 = Trim(Config_Conversion_String(BigConfig_Strings, 110, 10, True))
    End Sub


    Public Function Config_Conversion_String(ByRef Config As BigConfig, ByVal Start As Short, ByVal Length As Short, Optional ByVal fromMod As Boolean = False) As String
        Dim i, j As Integer
        Dim ByteValue As List(Of Byte) = New List(Of Byte)
        Dim TempString As String = ""
        Dim StrIndex As UInt16
        Dim HZString As String

        ' The decode table is the constant characters followed by the new ones, the same order
        ' String_Conversion_Config uses to encode.
        HZString = ConstHZ_Str + NewHZ_Str

        ' fromMod False takes ModValue and True takes IndataValue; each word is split low byte
        ' first.
        If fromMod = False Then
            For i = 0 To Length - 1
                ByteValue.Add(CByte(Config.ConfigList(Start + i).ModValue And &HFF))
                ByteValue.Add(CByte(Config.ConfigList(Start + i).ModValue >> 8))
            Next
        Else
            For i = 0 To Length - 1
                ByteValue.Add(CByte(Config.ConfigList(Start + i).IndataValue And &HFF))
                ByteValue.Add(CByte(Config.ConfigList(Start + i).IndataValue >> 8))
            Next
        End If

        For i = 0 To ByteValue.Count - 1
            If ByteValue(i) >= 250 Then '为汉字及扩展字符

                ' A marker byte with no byte after it ends decoding.
                If i + 1 >= ByteValue.Count Then Exit For
                ' The index is 0-based: bytes 251 and 43 give (251 - 250) * 256 + 43 = 299, the
                ' 300th character of HZString.
                StrIndex = (ByteValue(i) - 250) * 256 + ByteValue(i + 1)

                ' An index past the end of the table decodes as a space, for example a new
                ' character after NewHZ_Str has been emptied.
                If StrIndex >= Len(HZString) Then
                    TempString = TempString + " " '空格
                Else
                    TempString = TempString + HZString(StrIndex)
                End If
                ' Skips the second byte of the pair.
                i = i + 1
            Else
                ' Other bytes map through Chr, so the padding spaces (32) are removed by the final
                ' Trim.
                TempString = TempString + Chr(ByteValue(i))
            End If
        Next
        Return Trim(TempString)
    End Function

    Public Function ReadAllUnicode() As Boolean
        Dim ZiNum As UInt16, i As Integer, NewZiNum As UInt16

        ReadAllUnicode = False
        ' The first read leaves two words in InData: the count of constant characters, then the
        ' count of new ones.
        If Not ReadWriteData(ModAddr, 3, ChineseUcode_Addr, 2, Nothing, -1, -1) Then GoTo Err
        ZiNum = InData(0)
        NewZiNum = InData(1)

        ' The second read fetches one word per character from offset 4. Both strings are cleared
        ' only after both reads succeed, so a failure leaves the previous lists in place.
        If Not ReadWriteData(ModAddr, 3, ChineseUcode_Addr + 4, CUShort(ZiNum + NewZiNum), Nothing, -1, -1) Then GoTo Err

        ConstHZ_Str = ""
        NewHZ_Str = ""


        ' The first ZiNum codes form ConstHZ_Str and the rest form NewHZ_Str, each word taken as a
        ' UTF-16 code through ChrW.
        For i = 0 To ZiNum + NewZiNum - 1
            If i < ZiNum Then
                ConstHZ_Str = ConstHZ_Str + ChrW(InData(i))
            Else
                NewHZ_Str = NewHZ_Str + ChrW(InData(i))
            End If
        Next
        ReadAllUnicode = True

Err:

    End Function

    Public Function WriteFont(ByVal startBarValue As Integer, ByVal endBarValue As Integer) As Boolean
        Try


            ' The bar starts at startBarValue; the glyph data then moves it to endBarValue - 5,
            ' and the new-character list moves it to endBarValue.
            ProgressBar.Value = startBarValue
            ' Function 9 is sent twice, with lengths 0 and 1, for each of five &H800 blocks from
            ' Chinese_Addr + &H1800; any failure clears WorkNum and returns False.
            For i = 0 To 4
                If ReadWriteData(0, 9, Chinese_Addr + &H1800 + (&H800 * i), 0, Nothing, -1, -1) = False Then
                    WorkNum = 0
                    Exit Function

                End If

                If ReadWriteData(0, 9, Chinese_Addr + &H1800 + (&H800 * i), 1, Nothing, -1, -1) = False Then
                    WorkNum = 0
                    Exit Function
                End If

            Next

            ' A 200 ms pause separates the function 9 requests from the data write.
            Thread.Sleep(200)

            Dim bytes As New List(Of Byte)

            ' Glyphs start at the 257th character (&H101, since Mid is 1-based) at 24 bytes each,
            ' so a 300-character list gives 44 glyphs, or 1056 bytes.
            For i = &H101 To Len(ConstHZ_Str + NewHZ_Str)
                bytes.AddRange(GetZiku(CUShort(AscW(Mid(ConstHZ_Str + NewHZ_Str, i, 1)))))
            Next

            If ReadWriteData(0, 10, Chinese_Addr + &H1800, CUShort(bytes.Count), bytes.ToArray(), startBarValue, endBarValue - 5) = False Then Return False

            ' Function 6 stores the number of new characters at ChineseUcode_Addr + 1. With
            ' NewHZ_Str empty, as RestoreStandardCharDB leaves it, this sends 0 and the code write
            ' below is skipped.
            If ReadWriteData(0, 6, ChineseUcode_Addr + 1, CUShort(Len(NewHZ_Str)), Nothing, -1, -1) = False Then Return False
            bytes.Clear()

            Dim sString As String


            For Each sChar In NewHZ_Str
                sString = sChar
                ' Each new character becomes two bytes, high byte first.
                bytes.Add(CByte(AscW(sString) >> 8))
                bytes.Add(CByte(AscW(sString) And &HFF))
            Next


            If bytes.Count > 0 Then
                ' The new codes go after the constant ones, at an offset of twice the constant
                ' count plus 8.
                If ReadWriteData(0, 10, ChineseUcode_Addr + (Len(ConstHZ_Str) * 2) + 8, CUShort(bytes.Count), bytes.ToArray(), endBarValue - 5, endBarValue) = False Then Return False
            End If
            Return True
        Catch ex As Exception
            ' Any exception returns False, including an overflow in the CUShort conversions when a
            ' byte count exceeds 65535.
            Return False
        End Try

    End Function

    Public Function String_to_Config() As Boolean
        Try
            ' For each string, WriteZiKu runs first so its new characters are already in
            ' NewHZ_Str; otherwise String_Conversion_Config would encode them as spaces. The
            ' results go to IndataValue words at the same offsets the Get_ routines read.
            WriteZiKu(IndataValue_Strings.传感器1字符串)
            String_Conversion_Config(IndataValue_Strings.传感器1字符串, BigConfig_Strings, 0, 10)

            WriteZiKu(IndataValue_Strings.传感器2字符串)
            String_Conversion_Config(IndataValue_Strings.传感器2字符串, BigConfig_Strings, 10, 10)

            WriteZiKu(IndataValue_Strings.传感器3字符串)
            String_Conversion_Config(IndataValue_Strings.传感器3字符串, BigConfig_Strings, 20, 10)

            WriteZiKu(IndataValue_Strings.传感器4字符串)
            String_Conversion_Config(IndataValue_Strings.传感器4字符串, BigConfig_Strings, 30, 10)

            WriteZiKu(IndataValue_Strings.传感器5字符串)
            String_Conversion_Config(IndataValue_Strings.传感器5字符串, BigConfig_Strings, 40, 10)

            WriteZiKu(IndataValue_Strings.输入口1显示字符串)
            String_Conversion_Config(IndataValue_Strings.输入口1显示字符串, BigConfig_Strings, 50, 10)

            WriteZiKu(IndataValue_Strings.输入口2显示字符串)
            String_Conversion_Config(IndataValue_Strings.输入口2显示字符串, BigConfig_Strings, 60, 10)

            WriteZiKu(IndataValue_Strings.输入口3显示字符串)
            String_Conversion_Config(IndataValue_Strings.输入口3显示字符串, BigConfig_Strings, 70, 10)

            WriteZiKu(IndataValue_Strings.输入口4显示字符串)
            String_Conversion_Config(IndataValue_Strings.输入口4显示字符串, BigConfig_Strings, 80, 10)

            WriteZiKu(IndataValue_Strings.输入口5显示字符串)
            String_Conversion_Config(IndataValue_Strings.输入口5显示字符串, BigConfig_Strings, 90, 10)

            WriteZiKu(IndataValue_Strings.输入口6显示字符串)
            String_Conversion_Config(IndataValue_Strings.输入口6显示字符串, BigConfig_Strings, 100, 10)

            WriteZiKu(IndataValue_Strings.输入口7显示字符串)
            String_Conversion_Config(IndataValue_Strings.输入口7显示字符串, BigConfig_Strings, 110, 10)

            String_to_Config = True
        Catch ex As Exception
            ' An exception on any string stops the remaining ones, but words already written stay
            ' changed.
            String_to_Config = False
        End Try

    End Function

    Public Sub WriteZiKu(ByVal NewStr As String)
        Dim i As Integer
        Dim CurChar As String

        NewStr = Trim(NewStr)

        ' Only characters above code 255 that are in neither list are appended. Each is added
        ' once, because NewHZ_Str grows as the loop runs, and Flag_WriteNewWord is raised whenever
        ' one is added.
        For Each ZiKu In NewStr
            CurChar = ZiKu
            If AscW(CurChar) > 255 And (InStr(ConstHZ_Str, CurChar) = 0) And (InStr(NewHZ_Str, CurChar) = 0) Then
                Flag_WriteNewWord = True
                NewHZ_Str = NewHZ_Str + CurChar
            End If
        Next
    End Sub

    Public Sub String_Conversion_Config(ByVal inString As String, ByRef Config As BigConfig, ByVal Start As UInt16, ByVal Length As UInt16)
        Dim i, j As Integer
        Dim ByteValue As List(Of Byte) = New List(Of Byte)
        Dim StrByte As Byte
        Dim StrIndex As UInt16
        Dim CurChar As String
        Dim HZString As String

        ' Indexes come from the combined list, the same table Config_Conversion_String decodes
        ' with.
        HZString = ConstHZ_Str + NewHZ_Str

        For Each CurChar In inString
            If AscW(CurChar) > 255 Then

                ' InStr is 1-based, so position 300 becomes index 299 and the bytes 251 and 43; a
                ' character not in the list becomes one space byte.
                StrIndex = InStr(HZString, CurChar)

                If StrIndex = 0 Then
                    ByteValue.Add(CByte(32))
                Else
                    ByteValue.Add(CByte(250 + (StrIndex - 1) \ 256))
                    ByteValue.Add(CByte((StrIndex - 1) And &HFF))
                End If
            Else
                ' Characters up to code 255 take one byte via Asc.
                ByteValue.Add(Asc(CurChar))
            End If
        Next
        ' The bytes are fitted to Length * 2, either padded with spaces or cut from byte 20, which
        ' equals Length * 2 for the Length of 10 every call here uses. If the cut splits a pair,
        ' the marker byte ends up last and Config_Conversion_String stops there.
        If ByteValue.Count < Length * 2 Then
            For j = 0 To Length * 2 - ByteValue.Count - 1
                ByteValue.Add(CByte(32))
            Next
        ElseIf ByteValue.Count > Length * 2 Then
            ByteValue.RemoveRange(20, (ByteValue.Count - Length * 2))
        End If

        For i = 0 To Length - 1
            ' Each word is packed low byte first, the same order Config_Conversion_String splits
            ' it in.
            Config.ConfigList(Start + i).IndataValue = CUShort(ByteValue(i * 2 + 1) * 256 + ByteValue(i * 2))
        Next
    End Sub

    Public Function WriteFlashString() As Boolean
        Dim i, j As Integer
        ' MenuString is hex text, two characters per byte.
        Dim FontZK(((Len(MenuString) / 2) - 1)) As Byte
        For i = 0 To (Len(MenuString) / 2) - 1
            FontZK(i) = CByte(Val("&H" & Mid(MenuString, (i * 2) + 1, 2)))
        Next

        ' The block count rounds up: 5000 bytes give 2 full blocks plus 904 bytes, so 3 blocks.
        j = FontZK.Length \ 2048

        If FontZK.Length Mod 2048 > 0 Then
            j = j + 1
        End If
        For i = 0 To (j - 1)
            ' As in WriteFont, function 9 is sent twice per 2048-byte block, with lengths 0 then
            ' 1, before the single data write.
            If ReadWriteData(0, 9, mainotherString_Addr + (i * 2048), 0, Nothing, -1, -1) = False Then
                Return False
            End If

            If ReadWriteData(0, 9, mainotherString_Addr + (i * 2048), 1, Nothing, -1, -1) = False Then
                Return False
            End If
        Next

        Thread.Sleep(200)

        ' The whole image is sent in one call, which moves the bar from 50 to 100.
        If ReadWriteData(0, 10, mainotherString_Addr, CUShort(FontZK.Length), FontZK, 50, 100) = False Then Return False

        Return True
    End Function
    Public Sub RestoreCharDB()
        ' Only a communication failure shows the failure message here; a wrong password just
        ' clears the command flag, and a correct one continues.
        Select Case ReadModulePassword()
            Case ReadPWResult.通讯失败
                ComCmd_Loc.RestoreCharacterDB = False
                MsgBox(Info(ParaSet_HES7120_PV.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_HES7120_PV.info_Text.提示))
                Exit Sub
            Case ReadPWResult.密码错误
                ComCmd_Loc.RestoreCharacterDB = False
                Exit Sub
            Case ReadPWResult.密码正确
        End Select

        ProgressBar.Visible = True
        ProgressBar.Value = 10

        ' The list is read before WriteFont, which builds glyphs from it, and read again
        ' afterwards to refresh the strings from the module. A failed read clears WorkNum and
        ' returns without a message.
        If Not ReadAllUnicode() Then
            WorkNum = 0
            Exit Sub
        End If
        If Not WriteFont(10, 90) Then
            WorkNum = 0
            ProgressBar.Visible = False
            MsgBox(Info(ParaSet_HES7120_PV.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_HES7120_PV.info_Text.提示))
            Exit Sub
        End If

        If Not ReadAllUnicode() Then
            WorkNum = 0
            Exit Sub
        End If

        ProgressBar.Visible = False
        MsgBox(Info(ParaSet_HES7120_PV.info_Text.模块配置写入完成), MsgBoxStyle.Information, Info(ParaSet_HES7120_PV.info_Text.提示))
    End Sub
    Public Sub RestoreStandardCharDB()
        ' Same password handling as RestoreCharDB, but on the RestoreStandardCharDB flag.
        Select Case ReadModulePassword()
            Case ReadPWResult.通讯失败
                ComCmd_Loc.RestoreStandardCharDB = False
                MsgBox(Info(ParaSet_HES7120_PV.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_HES7120_PV.info_Text.提示))
                Exit Sub
            Case ReadPWResult.密码错误
                ComCmd_Loc.RestoreStandardCharDB = False
                Exit Sub
            Case ReadPWResult.密码正确
        End Select

        ProgressBar.Visible = True
        ProgressBar.Value = 10

        If Not ReadAllUnicode() Then
            WorkNum = 0
            Exit Sub
        End If

        ' Clearing NewHZ_Str makes WriteFont send glyphs only for the constant characters, with a
        ' new-character count of 0.
        NewHZ_Str = ""
        If Not WriteFont(10, 80) Then
            WorkNum = 0
            ProgressBar.Visible = False
            MsgBox(Info(ParaSet_HES7120_PV.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_HES7120_PV.info_Text.提示))
            Exit Sub
        End If

        If Not ReadAllUnicode() Then
            WorkNum = 0
            Exit Sub
        End If

        ' Stored strings that indexed new characters would now decode as spaces. The string
        ' configuration is then read with ReadModValue, passed through InitValue and written by
        ' WriteConfig with progress arguments 90 and 10.
        BigConfig_Strings.ReadModValue()
        BigConfig_Strings.InitValue()
        BigConfig_Strings.WriteConfig(90, 10)


        ProgressBar.Visible = False
        MsgBox(Info(ParaSet_HES7120_PV.info_Text.模块配置写入完成), MsgBoxStyle.Information, Info(ParaSet_HES7120_PV.info_Text.提示))

    End Sub

End Module
