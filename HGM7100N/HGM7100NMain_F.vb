Option Compare Text
Imports NorleNix.Common

Module HGM7100NMain_F

    '写锁定程序
    '--------------如果出现读写口令有问题 写此函数-----------------------
    Public Sub ClrFlashZK()
        Dim i As Integer
        ' When ComCmd.WConfig is set the progress bar starts at 10, otherwise at 35, before any
        ' erase call is made.
        If ComCmd.WConfig = True Then
            ProgressBar.Value = 10
        Else
            ProgressBar.Value = 35
        End If

        ' WriteChinese is tested first, so if both flags are set only the Chinese blocks are
        ' erased. With neither flag set the sub returns without calling ReadWriteZiKu and leaves
        ' WorkNum unchanged.
        If WriteChinese = True Then '写入中文
            '2kbyte擦除chr(0) 11   5  -chr(1)  248(重写chr(1))
            For i = 0 To 1
                ' i = 0 and 1 give Chinese_Addr + 6144 and Chinese_Addr + 8192. Each block is
                ' passed with 0 and then 1 in the fourth argument. Any failure sets WorkNum back
                ' to 0 and abandons the rest of the erase.
                If ReadWriteZiKu(0, 9, CType(Chinese_Addr + 6144 + 2048 * (i), UInt64), 0, "0") = False Then
                    WorkNum = 0
                    Exit Sub
                End If
                If ReadWriteZiKu(0, 9, CType(Chinese_Addr + 6144 + 2048 * (i), UInt64), 1, "0") = False Then
                    WorkNum = 0
                    Exit Sub
                End If
            Next
        ElseIf WriteOther = True Then '现在在写入其他字符
            '64bypte擦除ei= 1 ,ii=- 1 chr(0),chr(1), 31  21  -chr(1)  8(chr(0) Only)
            '2kbyte擦除chr(0), 11  5, -chr(1) 248 (重写chr(1))
            If ReadWriteZiKu(0, 9, Other_Addr, 0, "0") = False Then
                WorkNum = 0
                Exit Sub
            End If
            If ReadWriteZiKu(0, 9, Other_Addr, 1, "0") = False Then
                WorkNum = 0
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' Packs the Config_string texts into their BigConfig words. A 10-word field holds at most 20
    ''' bytes, which is 20 one-byte or about 10 two-byte characters. With flag False the WriteZiKu
    ''' calls are skipped and only the packing runs.
    ''' </summary>
    Public Sub Config_string_Conversion_A(Optional ByVal flag As Boolean = True)
        ' The default True sends every text through WriteZiKu, after clearing ByteNum, before any
        ' packing. Passing False only refreshes the words.
        If flag = True Then
            ByteNum = ""
            WriteZiKu(Config_string.传感器4字符串, True, 22)
            WriteZiKu(Config_string.传感器5字符串, True, 22)
            WriteZiKu(Config_string.开关量输入口1显示字符串, True, 22)
            WriteZiKu(Config_string.开关量输入口2显示字符串, True, 22)
            WriteZiKu(Config_string.开关量输入口3显示字符串, True, 22)
            WriteZiKu(Config_string.开关量输入口4显示字符串, True, 22)
            WriteZiKu(Config_string.开关量输入口5显示字符串, True, 22)
            WriteZiKu(Config_string.开关量输入口6显示字符串, True, 22)
            WriteZiKu(Config_string.开关量输入口7显示字符串, True, 22)
            WriteZiKu(Config_string.维护警告字符串, True, 22)
            WriteZiKu(Config_string.云服务站点名, True, 40)
            WriteZiKu(Config_string.云服务域名地址, True, 40)
            WriteZiKu(Config_string.云服务密码, True, 40)
        End If
        ' Both sensor texts go into BigConfig_2000. The seven input texts sit at word 5 of each
        ' 15-word input block (5, 20, up to 95), and the maintenance text sits at word 84 of
        ' BigConfig_1900. Bytes past a field's 20 are dropped.
        HGM7100NMain_F.string_Conversion_A(Config_string.传感器4字符串, BigConfig_2000, 175, 10)
        HGM7100NMain_F.string_Conversion_A(Config_string.传感器5字符串, BigConfig_2000, 219, 10)
        HGM7100NMain_F.string_Conversion_A(Config_string.开关量输入口1显示字符串, BigConfig_2500, 5, 10)
        HGM7100NMain_F.string_Conversion_A(Config_string.开关量输入口2显示字符串, BigConfig_2500, 20, 10)
        HGM7100NMain_F.string_Conversion_A(Config_string.开关量输入口3显示字符串, BigConfig_2500, 35, 10)
        HGM7100NMain_F.string_Conversion_A(Config_string.开关量输入口4显示字符串, BigConfig_2500, 50, 10)
        HGM7100NMain_F.string_Conversion_A(Config_string.开关量输入口5显示字符串, BigConfig_2500, 65, 10)
        HGM7100NMain_F.string_Conversion_A(Config_string.开关量输入口6显示字符串, BigConfig_2500, 80, 10)
        HGM7100NMain_F.string_Conversion_A(Config_string.开关量输入口7显示字符串, BigConfig_2500, 95, 10)
        HGM7100NMain_F.string_Conversion_A(Config_string.维护警告字符串, BigConfig_1900, 84, 10)
        ' The cloud fields use the zero-padded variant. Offsets 0, 20 and 50 with lengths 20, 20
        ' and 8 keep the three fields from overlapping.
        HGM7100NMain_F.string_Conversion_A_NoSpace(Config_string.云服务站点名, BigConfig_4700, 0, 20)
        HGM7100NMain_F.string_Conversion_A_NoSpace(Config_string.云服务域名地址, BigConfig_4700, 20, 20)
        HGM7100NMain_F.string_Conversion_A_NoSpace(Config_string.云服务密码, BigConfig_4700, 50, 8)
    End Sub
    ''' <summary>
    ''' Unpacks each text that Config_string_Conversion_A packs and trims it, so the space padding
    ''' added during packing is not returned.
    ''' </summary>
    Public Sub Config_string_Conversion_B()
        ' Offsets and lengths must match Config_string_Conversion_A, or texts are read from the
        ' wrong words.
        Config_string.传感器4字符串 = Trim(HGM7100NMain_F.string_Conversion_B(BigConfig_2000, 175, 10))
        Config_string.传感器5字符串 = Trim(HGM7100NMain_F.string_Conversion_B(BigConfig_2000, 219, 10))
        Config_string.开关量输入口1显示字符串 = Trim(HGM7100NMain_F.string_Conversion_B(BigConfig_2500, 5, 10))
        Config_string.开关量输入口2显示字符串 = Trim(HGM7100NMain_F.string_Conversion_B(BigConfig_2500, 20, 10))
        Config_string.开关量输入口3显示字符串 = Trim(HGM7100NMain_F.string_Conversion_B(BigConfig_2500, 35, 10))
        Config_string.开关量输入口4显示字符串 = Trim(HGM7100NMain_F.string_Conversion_B(BigConfig_2500, 50, 10))
        Config_string.开关量输入口5显示字符串 = Trim(HGM7100NMain_F.string_Conversion_B(BigConfig_2500, 65, 10))
        Config_string.开关量输入口6显示字符串 = Trim(HGM7100NMain_F.string_Conversion_B(BigConfig_2500, 80, 10))
        Config_string.开关量输入口7显示字符串 = Trim(HGM7100NMain_F.string_Conversion_B(BigConfig_2500, 95, 10))
        Config_string.维护警告字符串 = Trim(HGM7100NMain_F.string_Conversion_B(BigConfig_1900, 84, 10))
        Config_string.云服务站点名 = "" & Trim(HGM7100NMain_F.string_Conversion_B(BigConfig_4700, 0, 20))
        Config_string.云服务域名地址 = Trim(HGM7100NMain_F.string_Conversion_B(BigConfig_4700, 20, 20))
        Config_string.云服务密码 = Trim(HGM7100NMain_F.string_Conversion_B(BigConfig_4700, 50, 8))
    End Sub

    '字符串-->数字数组  不带空格
    Public Sub string_Conversion_A_NoSpace(ByVal inString As String, ByRef Config As BigConfig, ByVal Start As UInt16, ByVal Length As UInt16)
        ' Packs a text exactly as string_Conversion_A does, two bytes per word with the earlier
        ' byte in the low half. Only the filler differs: zero bytes here instead of spaces, and an
        ' empty text gives all-zero words.
        Dim i As Short
        Dim j As Short
        Dim Temp As UInt16
        Dim str As String
        Dim Count As UInt16
        Dim tempdata1 As UInt16 = 511
        Dim tempdata2 As UInt16 = 511
        Dim Counttmp As Short
        If Len(inString) > 0 Then
            For i = 1 To Len(inString) Step 1
                str = Mid$(inString, i, 1)
                ' Characters at code 250 or above, or with a negative Asc value, are looked up in
                ' StrWord, then OtherStrWord, then LabelStrWord. Each is stored as a two-byte
                ' index into the three tables joined in that order. Counttmp counts these
                ' characters, because each takes one extra byte. Under Option Compare Text these
                ' InStr calls compare as text, not binary.
                If (AscW(str) >= 250 Or Asc(str) < 0) Then '是特殊字符和汉字
                    Counttmp = Counttmp + 1
                    Temp = InStr(StrWord, str)
                    If Temp = 0 Then
                        Temp = InStr(OtherStrWord, str) + Len(StrWord)
                        If Temp = Len(StrWord) Then
                            Temp = InStr(LabelStrWord, str)
                            If Temp > 0 Then Temp = Temp + Len(StrWord) + Len(OtherStrWord)
                        End If
                    End If
                    ' A character found in no table becomes two spaces, so it still uses the two
                    ' bytes that Counttmp counted for it.
                    If Temp = 0 Then
                        Temp = 32
                        tempdata2 = 32
                    Else
                        Temp = Temp - 1
                        tempdata2 = Temp Mod 256
                        Temp = 250 + (Temp \ 256)
                    End If
                Else
                    ' A plain character takes one byte, and 511 in tempdata2 means no second byte
                    ' follows.
                    Temp = Asc(str)
                    tempdata2 = 511
                End If
                ' tempdata1 holds the low byte of the word being built. When it is empty, this
                ' character's first byte goes there and its second byte, if any, becomes the high
                ' byte. A two-byte character that starts on a word boundary therefore fills one
                ' whole word.
                If tempdata1 = 511 Then
                    tempdata1 = Temp
                    Temp = tempdata2
                    tempdata2 = 511
                End If
                ' A word is written once both halves are known. A byte left in tempdata2 moves to
                ' the low half of the next word, so a two-byte character can straddle two words:
                ' its prefix in the high half of one word and its index byte in the low half of
                ' the next.
                If Temp <> 511 Then
                    If (Count = (Length - 1)) AndAlso (Temp >= 250) Then Temp = 32
                    Config.ConfigList(Start + Count).IndataValue = ((Temp) << 8) + tempdata1
                    ' After the last word is written, the rest of the text is dropped and no
                    ' padding runs.
                    If Count >= (Length - 1) Then Exit Sub
                    tempdata1 = tempdata2
                    Temp = 511
                    tempdata2 = 511
                    Count = Count + 1
                End If
            Next i
            ' An odd byte count leaves one byte pending, and the loop below writes it with a zero
            ' high half.
            If tempdata1 = 511 Then
                tempdata1 = 0
            End If
            Temp = 0
            tempdata2 = 0
            ' i is Len(inString) + 1 here, so j starts one past the bytes already used, and each
            ' even j writes one word. Example: "ABC" with Length 10 writes &H4241 in the main
            ' loop. Then j = 4 writes &H0043, and j = 6 to 20 write eight zero words, ten words in
            ' all.
            For j = (i + Counttmp) To (Length * 2) Step 1
                If ((j - 1) Mod 2 = 1) Then
                    Config.ConfigList(Start + Count).IndataValue = ((Temp) << 8) + tempdata1
                    Count = Count + 1
                    tempdata1 = 0
                End If
            Next j
        Else
            ' An empty text sets all Length words to zero.
            For i = 0 To Length - 1
                Config.ConfigList(Start + i).IndataValue = 0
            Next i
        End If
    End Sub
    '字符串-->数字数组  带空格
    Public Sub string_Conversion_A(ByVal inString As String, ByRef Config As BigConfig, ByVal Start As UInt16, ByVal Length As UInt16)
        Dim i As Short
        Dim j As Short
        Dim Temp As UInt16
        Dim str As String
        Dim Count As UInt16
        ' 511 can never be a byte value, so it marks an empty slot in the pair being built.
        Dim tempdata1 As UInt16 = 511
        Dim tempdata2 As UInt16 = 511
        Dim Counttmp As Short
        If Len(inString) > 0 Then
            For i = 1 To Len(inString) Step 1
                str = Mid$(inString, i, 1)
                If (AscW(str) >= 250 Or Asc(str) < 0) Then '是特殊字符和汉字
                    Counttmp = Counttmp + 1
                    Temp = InStr(StrWord, str)
                    If Temp = 0 Then
                        Temp = InStr(OtherStrWord, str) + Len(StrWord)
                        If Temp = Len(StrWord) Then
                            Temp = InStr(LabelStrWord, str)
                            If Temp > 0 Then Temp = Temp + Len(StrWord) + Len(OtherStrWord)
                        End If
                    End If
                    If Temp = 0 Then
                        Temp = 32
                        tempdata2 = 32
                    Else
                        ' Example: with Len(StrWord) = 300, a character at position 5 of
                        ' OtherStrWord gives Temp = 305 and index 304. That becomes the bytes 250
                        ' + 304 \ 256 = 251 and 304 Mod 256 = 48.
                        Temp = Temp - 1
                        tempdata2 = Temp Mod 256
                        Temp = 250 + (Temp \ 256)
                    End If
                Else
                    Temp = Asc(str)
                    tempdata2 = 511
                End If
                If tempdata1 = 511 Then
                    tempdata1 = Temp
                    Temp = tempdata2
                    tempdata2 = 511
                End If
                If Temp <> 511 Then
                    ' The last word cannot end on a prefix byte, because the character's second
                    ' byte would have no room. A space goes there instead, and packing stops after
                    ' Length words.
                    If Count = Length - 1 AndAlso Temp >= 250 Then Temp = 32
                    Config.ConfigList(Start + Count).IndataValue = ((Temp) << 8) + tempdata1
                    If Count >= Length - 1 Then Exit Sub
                    tempdata1 = tempdata2
                    Temp = 511
                    tempdata2 = 511
                    Count = Count + 1
                End If
            Next i
            ' With no byte pending, the next padding word starts from a space.
            If tempdata1 = 511 Then  'chr(32)
                tempdata1 = 32
            End If
            ' Padding uses spaces in both halves, so a pending odd byte is paired with a space.
            Temp = 32
            tempdata2 = 32
            ' Pads the remaining words. j starts just past the bytes already used, which is the
            ' characters plus one more for each two-byte character, and every even j completes one
            ' word. Example: "AB" with Length 10 gives word 0 = &H4241 and words 1 to 9 = &H2020.
            For j = (i + Counttmp) To Length * 2
                If (j - 1) Mod 2 = 1 Then
                    Config.ConfigList(Start + Count).IndataValue = ((Temp) << 8) + tempdata1
                    Count = Count + 1
                    tempdata1 = 32
                End If
            Next j
        Else
            For i = 0 To Length - 1
                Config.ConfigList(Start + i).IndataValue = &H2020  ' 空白
            Next i
        End If
    End Sub

    '数字数组-->字符串
    Public Function string_Conversion_B(ByRef Config As BigConfig, ByVal Start As Short, ByVal Length As Short) As String
        ' Reverses the packing. Each word gives its low byte first, and a byte from 250 to 255
        ' combines with the byte after it into an index into StrWord, OtherStrWord and
        ' LabelStrWord, joined in that order.
        Dim index As Byte = 0
        Dim leftTemp As UInt16 = 0
        Dim tempData As UInt16 = 0
        Dim display As String
        Dim outstr As String
        Dim temp As UInt16 = 0

        outstr = ""
        ' If the last word ends on a prefix byte, the loop finishes with leftTemp still set and
        ' that character is lost. The packing routines put a space there to avoid this.
        For index = 0 To Length - 1
            temp = Config.ConfigList(Start + index).IndataValue
            ' Swaps the halves so the earlier byte is on top. Example: &H4241 becomes &H4142, with
            ' high byte 'A' and low byte 'B'.
            tempData = ((temp And 255) * 256) + (temp >> 8)
            ' leftTemp is nonzero only when the previous word ended on a prefix byte. In that case
            ' this word's first byte is that character's index byte.
            If leftTemp = 0 Then
                ' 64000 = 250 × 256, so here the first byte is a prefix and the whole word is one
                ' character. Codes past all three tables become two spaces.
                If tempData >= 64000 Then  '下载第一个字
                    ' Example: stored bytes 251 then 48 give tempData = 64304 and index (251 -
                    ' 250) × 256 + 48 = 304. With Len(StrWord) = 300, that is the fifth character
                    ' of OtherStrWord.
                    temp = ((tempData >> 8) - 250) * 256 + (tempData And 255)
                    If (temp >= Len(StrWord) + Len(OtherStrWord) + Len(LabelStrWord)) Then '是标签类型
                        outstr = outstr & "  "                            '未找到的标签用2个空格替代
                    ElseIf (temp >= Len(StrWord) + Len(OtherStrWord)) Then
                        temp = temp - Len(StrWord) - Len(OtherStrWord)
                        outstr = outstr & Mid(LabelStrWord, temp + 1, 1)
                    ElseIf (temp >= Len(StrWord)) Then
                        temp = temp - Len(StrWord)
                        outstr = outstr & Mid(OtherStrWord, temp + 1, 1)
                    Else
                        outstr = outstr & Mid(StrWord, temp + 1, 1)
                    End If
                Else '下载后续字符
                    ' A first byte below 250 is a plain character. The second byte is either
                    ' another plain character or a prefix, which is kept in leftTemp for the next
                    ' word.
                    outstr = outstr & Chr(tempData >> 8)
                    If ((tempData And 255) >= 250) Then
                        leftTemp = tempData And 255
                    Else
                        outstr = outstr & Chr(tempData And 255)
                        leftTemp = 0
                    End If
                End If
            Else
                ' Joins the carried prefix with this word's first byte. Unlike the path above, an
                ' index past LabelStrWord is not replaced by spaces; Mid returns an empty string
                ' for it.
                temp = ((leftTemp - 250) * 256) + (tempData >> 8)
                If temp >= Len(StrWord) + Len(OtherStrWord) Then '是标签类型
                    temp = temp - Len(StrWord) - Len(OtherStrWord)
                    outstr = outstr & Mid(LabelStrWord, temp + 1, 1)
                ElseIf temp >= Len(StrWord) Then
                    temp = temp - Len(StrWord)
                    outstr = outstr & Mid(OtherStrWord, temp + 1, 1)
                Else
                    outstr = outstr & Mid(StrWord, temp + 1, 1)
                End If
                ' This word's second byte may itself start a new two-byte character, which is
                ' carried again.
                If ((tempData And 255) >= 250) Then
                    leftTemp = tempData And 255
                Else
                    outstr = outstr & Chr(tempData And 255)
                    leftTemp = 0
                End If
            End If
        Next index
        ' Trim runs before the control characters are removed, so a space followed by zero padding
        ' remains here. Config_string_Conversion_B trims the result again.
        outstr = Trim(outstr)
        ' Removes control characters, including the zero padding written by
        ' string_Conversion_A_NoSpace, which Trim leaves in place.
        display = System.Text.RegularExpressions.Regex.Replace(outstr, "[\u0000-\u001F\u007F\u0081\u008D\u008F\u0090\u009D]", "")
        Return (display)
    End Function

End Module
