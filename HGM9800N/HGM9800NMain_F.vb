' Converts configuration strings to and from the 16-bit words of BigConfig tables, and clears font
' storage areas. Config_string_Conversion_A packs fixed slots of BigConfig_2000 and BigConfig_2500
' with string_Conversion_A, and Config_string_Conversion_B unpacks the same slots with
' string_Conversion_B, so both must use the same offsets and lengths. That codec needs StrWord,
' OtherStrWord and LabelStrWord to hold the same contents at encode and decode time. string2Config
' and stringFromConfig form a separate zero-terminated UTF-8 codec, and addUnicode gathers
' characters above code 255 into TmpUnicode.
Imports NorleNix.Common
Imports NorleNix.MainDeclare
Imports NorleNix.Language

Module HGM9800NMain_F
    ''' <summary>
    ''' 清空所带字库
    ''' </summary>
    Public Sub ClrFlashZK()
        Dim RI As Integer
        ' The starting progress value depends only on ComCmd.WConfig.
        If ComCmd.WConfig = True Then ProgressBar.Value = 10 Else ProgressBar.Value = 35
        ' WriteChinese takes precedence, so WriteOther is only checked when it is False.
        If WriteChinese = True Then
            ' Two passes cover Chinese_Addr + &H1800 and Chinese_Addr + &H2000. Each address gets
            ' two calls, with 0 and then 1 as the fourth argument.
            For RI = 0 To 1
                If ReadWriteZiKu(0, 9, Chinese_Addr + &H1800 + 2048 * RI, 0, "0", False, 0, 0) = False Then
                    ' Any failed call sets WorkNum to 0 and returns at once, skipping every
                    ' remaining call.
                    WorkNum = 0
                    Return
                End If
                If ReadWriteZiKu(0, 9, Chinese_Addr + &H1800 + 2048 * RI, 1, "0", False, 0, 0) = False Then
                    WorkNum = 0
                    Return
                End If
            Next
        Else
            If WriteOther = True Then
                If ReadWriteZiKu(0, 9, Other_Addr, 0, "0", False, 0, 0) = False Then
                    WorkNum = 0
                    Return
                End If
                If ReadWriteZiKu(0, 9, Other_Addr, 1, "0", False, 0, 0) = False Then
                    WorkNum = 0
                    Return
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' 将部分参数按照规则分解为A8位-MCU可识别格式
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Config_string_Conversion_A()

        ' ByteNum is reset before the WriteZiKu calls below.
        ByteNum = ""
        'BigConfig_2000
        WriteZiKu(Config_string.传感器4字符串, True, 22)
        string_Conversion_A(Config_string.传感器4字符串, BigConfig_2000, 174, 10)
        WriteZiKu(Config_string.传感器5字符串, True, 22)
        string_Conversion_A(Config_string.传感器5字符串, BigConfig_2000, 217, 10)

        'BigConfig_2500
        '新增开关量输入口显示字符串
        WriteZiKu(Config_string.开关量输入口1显示字符串, True, 22)
        ' The seven input slots start 15 words apart (5, 20, 35 … 95). Each one fills 10 words, so
        ' 5 words between slots are left untouched.
        string_Conversion_A(Config_string.开关量输入口1显示字符串, BigConfig_2500, &H5, 10)

        WriteZiKu(Config_string.开关量输入口2显示字符串, True, 22)
        string_Conversion_A(Config_string.开关量输入口2显示字符串, BigConfig_2500, &H14, 10)

        WriteZiKu(Config_string.开关量输入口3显示字符串, True, 22)
        string_Conversion_A(Config_string.开关量输入口3显示字符串, BigConfig_2500, &H23, 10)

        WriteZiKu(Config_string.开关量输入口4显示字符串, True, 22)
        string_Conversion_A(Config_string.开关量输入口4显示字符串, BigConfig_2500, &H32, 10)

        WriteZiKu(Config_string.开关量输入口5显示字符串, True, 22)
        string_Conversion_A(Config_string.开关量输入口5显示字符串, BigConfig_2500, &H41, 10)

        WriteZiKu(Config_string.开关量输入口6显示字符串, True, 22)
        string_Conversion_A(Config_string.开关量输入口6显示字符串, BigConfig_2500, &H50, 10)

        WriteZiKu(Config_string.开关量输入口7显示字符串, True, 22)
        string_Conversion_A(Config_string.开关量输入口7显示字符串, BigConfig_2500, &H5F, 10)

    End Sub

    ''' <summary>
    ''' 将部分参数按照规则分解为A8位-PC可识别格式
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Config_string_Conversion_B()
        'BigConfig_2000

        Config_string.传感器4字符串 = Trim(string_Conversion_B(BigConfig_2000, 174, 10))
        ' Offsets and lengths here must match Config_string_Conversion_A exactly, or text is read
        ' from the wrong words.
        Config_string.传感器5字符串 = Trim(string_Conversion_B(BigConfig_2000, 217, 10))
        '开关量输入口显示字符串
        'BigConfig_2500
        Config_string.开关量输入口1显示字符串 = Trim(string_Conversion_B(BigConfig_2500, &H5, 10))
        Config_string.开关量输入口2显示字符串 = Trim(string_Conversion_B(BigConfig_2500, &H14, 10))
        Config_string.开关量输入口3显示字符串 = Trim(string_Conversion_B(BigConfig_2500, &H23, 10))
        Config_string.开关量输入口4显示字符串 = Trim(string_Conversion_B(BigConfig_2500, &H32, 10))
        Config_string.开关量输入口5显示字符串 = Trim(string_Conversion_B(BigConfig_2500, &H41, 10))
        Config_string.开关量输入口6显示字符串 = Trim(string_Conversion_B(BigConfig_2500, &H50, 10))
        Config_string.开关量输入口7显示字符串 = Trim(string_Conversion_B(BigConfig_2500, &H5F, 10))

    End Sub


    ''' <summary>
    ''' Packs inString into exactly Length words from Start, two bytes per word, with the first byte
    ''' in the low half. A character with AscW &lt; 250 and a non-negative Asc is one byte. Any
    ''' other character takes two bytes from its 0-based position p in
    ''' StrWord+OtherStrWord+LabelStrWord: 250 + p \ 256, then p Mod 256. A character found in none
    ''' of the tables becomes two spaces.
    ''' </summary>
    Public Sub string_Conversion_A(inString As String, ByRef Config As BigConfig, Start As UInt16, Length As UInt16)
        Dim StrNum As Short, StrNum1 As Short, HZ As String
        Dim CoverIndex As UInt16
        Dim Tmp_A1 As UInt16
        Dim CoverTmp As UInt16
        Dim CoverTmp1 As UInt16
        Dim NullStrCount As Short

        ' &H1FF means "no byte held", because it lies outside 0–255. Tmp_A1 holds the byte waiting
        ' for the low half of the next word.
        CoverTmp1 = &H1FF
        CoverTmp = &H1FF
        Tmp_A1 = &H1FF

        If Len(inString) > 0 Then
            For StrNum = 1 To Len(inString)
                HZ = Mid(inString, StrNum, 1)
                If AscW(HZ) >= 250 Or Asc(HZ) < 0 Then

                    NullStrCount = NullStrCount + 1
                    CoverTmp = InStr(StrWord, HZ, vbTextCompare)
                    If CoverTmp = 0 Then
                        ' The tables are searched as one concatenated list, so each later table's
                        ' position is offset by the lengths of the ones before it.
                        CoverTmp = InStr(OtherStrWord, HZ, vbTextCompare) + Len(StrWord)
                        If CoverTmp = Len(StrWord) Then
                            CoverTmp = InStr(LabelStrWord, HZ, vbTextCompare) + Len(StrWord) + Len(OtherStrWord)
                            If CoverTmp = Len(StrWord) + Len(OtherStrWord) Then CoverTmp = 0
                        End If
                    End If

                    If CoverTmp = 0 Then
                        CoverTmp = 32
                        CoverTmp1 = 32
                    Else
                        CoverTmp = CoverTmp - 1
                        ' Example: InStr result 301 gives p = 300, so the bytes are 251 and 44.
                        CoverTmp1 = CoverTmp Mod 256
                        CoverTmp = 250 + CoverTmp \ 256
                    End If

                Else
                    CoverTmp = Asc(HZ)
                    CoverTmp1 = &H1FF
                End If

                ' If no byte is pending, the current lead byte becomes the low half and its
                ' trailing byte moves up. For "AB", A waits in Tmp_A1 and B completes the word
                ' 0x4241.
                If Tmp_A1 = &H1FF Then
                    Tmp_A1 = CoverTmp
                    CoverTmp = CoverTmp1
                    CoverTmp1 = &H1FF
                End If
                If CoverTmp <> &H1FF Then
                    ' On the last word, a lead byte ≥ 250 would lose its trailing byte, so it is
                    ' written as a space instead.
                    If CoverIndex = Length - 1 Then
                        If CoverTmp >= 250 Then
                            CoverTmp = 32
                        End If
                    End If

                    Config.ConfigList(Start + CoverIndex).IndataValue = (CoverTmp << 8) + Tmp_A1
                    ' Stops once Length words are written; any remaining characters are dropped.
                    If CoverIndex >= Length - 1 Then Exit Sub
                    ' A trailing byte left over carries into the next word, so a two-byte code can
                    ' straddle two words.
                    Tmp_A1 = CoverTmp1
                    CoverTmp = &H1FF
                    CoverTmp1 = &H1FF
                    CoverIndex = CoverIndex + 1
                End If
            Next StrNum
            If Tmp_A1 = &H1FF Then Tmp_A1 = 32
            CoverTmp = 32
            CoverTmp1 = 32
            ' Bytes used are Len + NullStrCount, so StrNum1 starts at the next byte position. Each
            ' even position closes a word: the pending byte or a space goes low, a space goes
            ' high. For "ABC" with Length 10, the words are 0x2043 followed by nine words of
            ' 0x2020.
            For StrNum1 = StrNum + NullStrCount To Length * 2
                If (StrNum1 - 1) Mod 2 = 1 Then

                    Config.ConfigList(Start + CoverIndex).IndataValue = (CoverTmp << 8) + Tmp_A1
                    CoverIndex = CoverIndex + 1
                    Tmp_A1 = 32
                End If
            Next StrNum1
        Else
            ' An empty string gives Length words of two spaces.
            For StrNum = 0 To Length - 1
                Config.ConfigList(Start + StrNum).IndataValue = &H2020
            Next
        End If


    End Sub


    ''' <summary>
    ''' Reverses string_Conversion_A. Each word is byte-swapped into D1 so that the first stored
    ''' byte sits in its high half. D2 keeps a lead byte (≥ 250) from the previous word, with 0
    ''' meaning none pending.
    ''' </summary>
    Public Function string_Conversion_B(ByRef Config As BigConfig, Start As Short, Length As Short) As String
        Dim StrNum As Byte, D1 As UInt16, D2 As UInt16, StrBuffer As String 'D1有附录文字的高8 D2有汉字/字符的低8

        D2 = &H0
        D1 = &H0

        Dim tmp As UInt16
        StrBuffer = ""
        For StrNum = 0 To Length - 1
            tmp = Config.ConfigList(Start + StrNum).IndataValue
            D1 = (tmp And &HFF) * 256 + (tmp >> 8)

            If D2 = 0 Then
                ' 64000 is 250 × 256, meaning the first byte is a lead byte and this word holds a
                ' whole two-byte code. Example: stored 0x2CFB gives D1 = 0xFB2C, so tmp = 1 × 256
                ' + 44 = 300.
                If D1 >= 64000 Then
                    tmp = ((D1 >> 8) - 250) * 256 + (D1 And &HFF)
                    ' An index beyond all three tables decodes as two spaces.
                    If tmp >= Len(StrWord) + Len(OtherStrWord) + Len(LabelStrWord) Then
                        StrBuffer = StrBuffer & "  "
                    ElseIf tmp >= Len(StrWord) + Len(OtherStrWord) Then
                        tmp = tmp - Len(StrWord) - Len(OtherStrWord)
                        StrBuffer = StrBuffer & Mid(LabelStrWord, tmp + 1, 1)
                    ElseIf tmp >= Len(StrWord) Then
                        tmp = tmp - Len(StrWord)
                        StrBuffer = StrBuffer & Mid(OtherStrWord, tmp + 1, 1)
                    Else
                        StrBuffer = StrBuffer & Mid(StrWord, tmp + 1, 1)
                    End If
                Else
                    StrBuffer = StrBuffer & Chr(D1 >> 8)
                    ' A second byte ≥ 250 starts a code that ends in the next word's first byte.
                    If (D1 And &HFF) >= 250 Then
                        D2 = (D1 And &HFF)
                    Else
                        StrBuffer = StrBuffer & Chr(D1 And &HFF)
                        D2 = 0
                    End If
                End If
            Else
                ' The pending lead byte pairs with this word's first byte to form the table index.
                tmp = (D2 - 250) * 256 + (D1 >> 8)
                If tmp >= Len(StrWord) + Len(OtherStrWord) Then
                    tmp = tmp - Len(StrWord) - Len(OtherStrWord)
                    StrBuffer = StrBuffer & Mid(LabelStrWord, tmp + 1, 1)
                ElseIf tmp >= Len(StrWord) Then
                    tmp = tmp - Len(StrWord)
                    StrBuffer = StrBuffer & Mid(OtherStrWord, tmp + 1, 1)
                Else
                    StrBuffer = StrBuffer & Mid(StrWord, tmp + 1, 1)
                End If

                If (D1 And &HFF) >= 250 Then
                    D2 = (D1 And &HFF)
                Else
                    StrBuffer = StrBuffer & Chr(D1 And &HFF)
                    D2 = 0
                End If
            End If
        Next
        Return Trim(StrBuffer)
    End Function


    ''' <summary>
    ''' Reads up to Length words and stops at the first zero byte. The bytes are taken in
    ''' BitConverter's machine order, low byte first on little-endian hosts. A zero in the low byte
    ''' ends the text before this word. A zero in the high byte keeps the low byte and then ends.
    ''' The collected bytes are decoded as UTF-8 and trimmed.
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
    ''' Writes str as UTF-8 into Length words from Start, ending with a zero terminator, and zeroes
    ''' every word after the text. A Nothing string leaves the table unchanged.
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
            ' Whole characters are added only while they fit below Length * 2 bytes. This always
            ' leaves room for the terminator and never splits a multi-byte character.
            If dataitem.Length + buffer.Count >= Length * 2 Then
                Exit For
            Else
                buffer.AddRange(dataitem)
            End If
        Next

        buffer.Add(0)
        ' The byte count is padded to even so that ToUInt16 never reads past the end. Example:
        ' "AB" becomes 41 42 00 00, giving 0x4241 and then zeros.
        If Not buffer.Count Mod 2 = 0 Then
            buffer.Add(0)
        End If

        dataitem = buffer.ToArray

        Dim dataitemcount As Integer = Math.Ceiling(dataitem.Length / 2)

        Dim i As Integer = 0
        ' Any exception ends the writes quietly, and words already written stay in place.
        Try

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
    ''' Nothing and empty input return at once. After trimming, each character above 255 that is not
    ''' already in TmpUnicode or AllUnicode is added once, so TmpUnicode keeps no duplicates.
    ''' </summary>
    Public Sub addUnicode(str As String)
        If str Is Nothing Then
            Exit Sub
        End If
        If str.Length = 0 Then
            Exit Sub
        End If
        str = str.Trim
        Dim i As Integer = 0
        Dim readinstr As Boolean = True
        Dim currchar As UInt16

        For i = 0 To str.Length - 1
            readinstr = True
            currchar = Microsoft.VisualBasic.AscW(str(i))
            If (currchar > 255 And Define_9800N.TmpUnicode.IndexOf(currchar) < 0 And Define_9800N.AllUnicode.IndexOf(currchar) < 0) Then
                Define_9800N.TmpUnicode.Add(currchar)
            End If

        Next
    End Sub

#Region "ModbusRTU"


#End Region

End Module
#Region "USB串口公用代码"

#End Region
