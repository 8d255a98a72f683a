' Packs display strings into consecutive 16-bit words of BigConfig lists, unpacks them again, and
' issues the ReadWriteZiKu calls in ClrFlashZK. Config_string_Conversion_A and
' Config_string_Conversion_B fix the word offsets of each Config_string field and must use the
' same ones. They rely on string_Conversion_A and string_Conversion_B, a code in which a non-ASCII
' character becomes a lead byte of 250 or more plus its index in StrWord, OtherStrWord and
' LabelStrWord taken as one list. stringFromConfig and string2Config are a separate pair storing
' zero-padded UTF-8 bytes, low byte first. Option Compare Text makes the InStr lookups use text
' comparison.
Option Compare Text
Imports NorleNix.Common


Module HGM9530NMain_F
    ''' <summary>
    ''' Calls ReadWriteZiKu with fourth argument 0 and then 1, at Chinese_Addr+6144 and
    ''' Chinese_Addr+8192 or at Other_Addr. The first False return sets WorkNum to 0 and skips every
    ''' later call. With neither WriteChinese nor WriteOther set, only the progress bar changes.
    ''' </summary>
    Public Sub ClrFlashZK()
        If ComCmd.WConfig Then
            ProgressBar.Value = 10
        Else
            ProgressBar.Value = 35
        End If
        If WriteChinese Then
            For Addr As Integer = 0 To 1
                If ReadWriteZiKu(0, 9, Chinese_Addr + 6144 + 2048 * Addr, 0, "0", False, 0, 0) = False Then
                    WorkNum = 0
                    Exit Sub
                End If
                If ReadWriteZiKu(0, 9, Chinese_Addr + 6144 + 2048 * Addr, 1, "0", False, 0, 0) = False Then
                    WorkNum = 0
                    Exit Sub
                End If
            Next
        ElseIf WriteOther Then
            If ReadWriteZiKu(0, 9, Other_Addr, 0, "0", False, 0, 0) = False Then
                WorkNum = 0
                Exit Sub
            End If
            If ReadWriteZiKu(0, 9, Other_Addr, 1, "0", False, 0, 0) = False Then
                WorkNum = 0
                Exit Sub
            End If
        End If
    End Sub

 
    ''' <summary>
    ''' Resets ByteNum, then passes each string to WriteZiKu before packing it. Sensor strings go to
    ''' words 198 and 247, and input strings to words 5 to 95 in steps of 15, ten words each;
    ''' Config_string_Conversion_B must read the same offsets.
    ''' </summary>
    Sub Config_string_Conversion_A()
        ByteNum = ""
        WriteZiKu(Config_string.传感器4字符串, True, 22)
        string_Conversion_A(Config_string.传感器4字符串, BigConfig_Sensor, 198, 10)
        WriteZiKu(Config_string.传感器5字符串, True, 22)
        string_Conversion_A(Config_string.传感器5字符串, BigConfig_Sensor, 247, 10)

        WriteZiKu(Config_string.开关量输入口1显示字符串, True, 22)
        string_Conversion_A(Config_string.开关量输入口1显示字符串, BigConfig_Input, 5, 10)
        WriteZiKu(Config_string.开关量输入口2显示字符串, True, 22)
        string_Conversion_A(Config_string.开关量输入口2显示字符串, BigConfig_Input, 20, 10)
        WriteZiKu(Config_string.开关量输入口3显示字符串, True, 22)
        string_Conversion_A(Config_string.开关量输入口3显示字符串, BigConfig_Input, 35, 10)
        WriteZiKu(Config_string.开关量输入口4显示字符串, True, 22)
        string_Conversion_A(Config_string.开关量输入口4显示字符串, BigConfig_Input, 50, 10)
        WriteZiKu(Config_string.开关量输入口5显示字符串, True, 22)
        string_Conversion_A(Config_string.开关量输入口5显示字符串, BigConfig_Input, 65, 10)
        WriteZiKu(Config_string.开关量输入口6显示字符串, True, 22)
        string_Conversion_A(Config_string.开关量输入口6显示字符串, BigConfig_Input, 80, 10)
        WriteZiKu(Config_string.开关量输入口7显示字符串, True, 22)
        string_Conversion_A(Config_string.开关量输入口7显示字符串, BigConfig_Input, 95, 10)
    End Sub

    ''' <summary>
    ''' Each field is trimmed again, so spaces left by padding or by unknown characters are dropped.
    ''' </summary>
    Sub Config_string_Conversion_B()
        Config_string.传感器4字符串 = Trim(string_Conversion_B(BigConfig_Sensor, 198, 10))
        Config_string.传感器5字符串 = Trim(string_Conversion_B(BigConfig_Sensor, 247, 10))

        Config_string.开关量输入口1显示字符串 = Trim(string_Conversion_B(BigConfig_Input, 5, 10))
        Config_string.开关量输入口2显示字符串 = Trim(string_Conversion_B(BigConfig_Input, 20, 10))
        Config_string.开关量输入口3显示字符串 = Trim(string_Conversion_B(BigConfig_Input, 35, 10))
        Config_string.开关量输入口4显示字符串 = Trim(string_Conversion_B(BigConfig_Input, 50, 10))
        Config_string.开关量输入口5显示字符串 = Trim(string_Conversion_B(BigConfig_Input, 65, 10))
        Config_string.开关量输入口6显示字符串 = Trim(string_Conversion_B(BigConfig_Input, 80, 10))
        Config_string.开关量输入口7显示字符串 = Trim(string_Conversion_B(BigConfig_Input, 95, 10))
    End Sub


    ''' <summary>
    ''' Fills Length words from Start, first byte of each pair in the low half. An ASCII character
    ''' takes one byte; any other takes two, 250 + index \ 256 then index Mod 256, where index is
    ''' its zero-based position across StrWord, OtherStrWord and LabelStrWord. A character found in
    ''' none becomes two spaces.
    ''' </summary>
    Sub string_Conversion_A(ByVal inString As String, ByRef Config As BigConfig, ByVal Start As UInt16, ByVal Length As UInt16)

        Dim i As Short
        Dim p As Short
        Dim k As UInt16
        Dim temp As String
        Dim ByteNumValue As UInt16
        Dim ByteNumValue1 As UInt16
        Dim ByteNumValue2 As UInt16
        ' 511 cannot be a byte, so it marks an empty slot: ByteNumValue is the pending low byte,
        ' and ByteNumValue1 and ByteNumValue2 are the bytes still to place.
        ByteNumValue = 511
        ByteNumValue1 = 511
        ByteNumValue2 = 511
        If Len(inString) > 0 Then
            For i = 1 To Len(inString)
                temp = Mid(inString, i, 1)
                ' p counts two-byte characters so that padding can start after the bytes already
                ' used.
                If AscW(temp) >= 250 Or Asc(temp) < 0 Then  '文字串
                    p = p + 1
                    ByteNumValue1 = InStr(StrWord, temp)
                    If (ByteNumValue1 = 0) Then
                        ' InStr gives 0 on a miss, so the sum equals the earlier tables' length
                        ' exactly when the character is absent; that is how each fallback is
                        ' detected.
                        ByteNumValue1 = InStr(OtherStrWord, temp) + Len(StrWord)
                        If ByteNumValue1 = Len(StrWord) Then
                            ByteNumValue1 = InStr(LabelStrWord, temp) + Len(StrWord) + Len(OtherStrWord)
                            If ByteNumValue1 = Len(StrWord) + Len(OtherStrWord) Then ByteNumValue1 = 0
                        End If
                    End If
                    If (ByteNumValue1 = 0) Then
                        ByteNumValue1 = 32
                        ByteNumValue2 = 32
                    Else
                        ByteNumValue1 = ByteNumValue1 - 1
                        ByteNumValue2 = ByteNumValue1 Mod 256
                        ByteNumValue1 = 250 + ByteNumValue1 \ 256
                    End If
                Else
                    ByteNumValue1 = Asc(temp)
                    ByteNumValue2 = 511
                End If

                ' With nothing pending, the first new byte becomes pending and the rest shift
                ' down, so a word is written only once two bytes are known.
                If (ByteNumValue = 511) Then
                    ByteNumValue = ByteNumValue1
                    ByteNumValue1 = ByteNumValue2
                    ByteNumValue2 = 511
                End If


                If (ByteNumValue1 <> 511) Then
                    ' In the last word, a lead byte whose index byte cannot fit becomes a space,
                    ' so no half character is stored.
                    If (k = (Length - 1)) AndAlso (ByteNumValue1 >= 250) AndAlso (ByteNumValue2 <> 511) Then ByteNumValue1 = 32

                    ' Example: "A" then the character with index 300. 'A' (65) waits as pending;
                    ' the next character gives 251 and 44, so (251 << 8) + 65 = 64321 is written
                    ' and 44 stays pending.
                    Config.ConfigList(Start + k).IndataValue = (ByteNumValue1 << 8) + ByteNumValue
                    If (k >= (Length - 1)) Then Exit Sub
                    ByteNumValue = ByteNumValue2
                    ByteNumValue1 = 511
                    ByteNumValue2 = 511
                    k = k + 1
                End If
            Next
            If (ByteNumValue = 511) Then ByteNumValue = 32

            ByteNumValue1 = 32
            ByteNumValue2 = 32
            ' After the loop i is Len + 1, so i + p is one past the used bytes; each even i writes
            ' the pending byte with a space above it, then plain spaces. Continuing with Length
            ' 10: i starts at 4, word 1 becomes 8236, and words 2 to 9 become 8224.
            For i = (i + p) To (Length * 2)
                If (i - 1) Mod 2 = 1 Then
                    Config.ConfigList(Start + k).IndataValue = (ByteNumValue1 << 8) + ByteNumValue
                    k = k + 1
                    ByteNumValue = 32
                End If
            Next i
        Else
            ' Empty input sets all Length words to 8224, two spaces.
            For i = 0 To (Length - 1)
                Config.ConfigList(Start + i).IndataValue = 8224
            Next i
        End If
    End Sub

    ''' <summary>
    ''' Reverses string_Conversion_A: each word is byte-swapped into j, so its first byte is j
    ''' &gt;&gt; 8. k holds a lead byte that ended the previous word, or 0 when none is pending.
    ''' </summary>
    Function string_Conversion_B(ByRef Config As BigConfig, ByVal Start As Short, ByVal Length As Short) As String
        Dim i As Byte = 0
        Dim j As UInt16 = 0
        Dim k As UInt16 = 0
        Dim temp As String, outString As String
        Dim ByteNumValue As UInt16 = 0
        outString = ""
        For i = 0 To (Length - 1)
            ByteNumValue = Config.ConfigList(Start + i).IndataValue
            j = ((ByteNumValue And &HFF) << 8) + (ByteNumValue >> 8)

            If k = 0 Then
                ' A first byte of 250 or more starts a two-byte character inside this word; an
                ' index past all three tables gives two spaces.
                If j >= 250 << 8 Then
                    ByteNumValue = (((j >> 8) - 250) << 8) + (j And &HFF)
                    If ByteNumValue >= Len(StrWord) + Len(OtherStrWord) + Len(LabelStrWord) Then
                        outString = outString & "  "
                    ElseIf ByteNumValue >= Len(StrWord) + Len(OtherStrWord) Then
                        ByteNumValue = ByteNumValue - Len(StrWord) - Len(OtherStrWord)
                        outString = outString & Mid(LabelStrWord, ByteNumValue + 1, 1)
                    ElseIf ByteNumValue >= Len(StrWord) Then
                        ByteNumValue = ByteNumValue - Len(StrWord)
                        outString = outString & Mid(OtherStrWord, ByteNumValue + 1, 1)
                    Else
                        outString = outString & Mid(StrWord, ByteNumValue + 1, 1)
                    End If
                Else
                    outString = outString & Chr(j >> 8)
                    ' A second byte of 250 or more is a lead whose index byte is in the next word.
                    If (j And &HFF) >= &HFA Then
                        k = j And &HFF
                    Else
                        outString = outString & Chr(j And &HFF)
                        k = 0
                    End If
                End If
            Else
                ' Example: 64321 gives j = &H41FB, so "A" is appended and k = 251; the next word
                ' 8236 gives j = &H2C20 and index (1 << 8) + 44 = 300, the 301st character of the
                ' joined tables, then a space.
                ByteNumValue = ((k - &HFA) << 8) + (j >> 8)
                If ByteNumValue >= Len(StrWord) + Len(OtherStrWord) Then
                    ByteNumValue = ByteNumValue - Len(StrWord) - Len(OtherStrWord)
                    outString = outString & Mid(LabelStrWord, ByteNumValue + 1, 1)
                ElseIf ByteNumValue >= Len(StrWord) Then
                    ByteNumValue = ByteNumValue - Len(StrWord)
                    outString = outString & Mid(OtherStrWord, ByteNumValue + 1, 1)
                Else
                    outString = outString & Mid(StrWord, ByteNumValue + 1, 1)
                End If
                If (j And &HFF) >= &HFA Then
                    k = j And &HFF
                Else
                    outString = outString & Chr(j And &HFF)
                    k = 0
                End If
            End If
        Next i
        temp = Trim(outString)
        Return temp
    End Function

    ''' <summary>
    ''' byte  转换为对应显示的字符串
    ''' </summary>
    Public Function stringFromConfig(ByRef Config As BigConfig, ByVal Start As Short, Optional ByVal Length As Short = 10, Optional ByVal fromModValue As Boolean = False) As String
        ' Decodes the words as UTF-8, low byte first. A zero low byte ends the string, and a zero
        ' high byte keeps the low byte and then ends it, so later words are ignored.
        Dim result As String = ""
        Dim bytelist As New List(Of Byte)
        For i As Integer = 0 To Length - 1
            Dim value As UInt16
            '从modvalue中取，用来在配置写入时，获取到
            If fromModValue Then
                value = Config.ConfigList(Start + i).ModValue
            Else
                value = Config.ConfigList(Start + i).IndataValue
            End If

            Dim bytes() As Byte = BitConverter.GetBytes(value)

            If bytes(0) = 0 Then
                Exit For
            ElseIf bytes(1) = 0 Then
                bytelist.Add(bytes(0))
                Exit For
            Else
                bytelist.AddRange(bytes)
            End If


        Next
        Dim unicode As New System.Text.UTF8Encoding()
        result = unicode.GetString(bytelist.ToArray())
        result = result.Trim
        Return result
    End Function

    ''' <summary>
    ''' 字符串显示到byte中
    ''' </summary>
    Public Sub string2Config(ByVal str As String, ByRef Config As BigConfig, ByVal Start As Short, Optional ByVal Length As Short = 10)

        ' Nothing leaves the words unchanged.
        If str Is Nothing Then
            Return
        End If
        str = str.Trim
        Dim bytelist As New List(Of Byte)
        Dim unicode As New System.Text.UTF8Encoding()
        Dim chars As String
        Dim bytes() As Byte
        For i As UInt16 = 1 To str.Length
            chars = Mid(str, i, 1)
            bytes = unicode.GetBytes(chars)
            ' Whole characters are added only while one of the 2*Length bytes stays free, so the
            ' text always ends with a zero byte; for Length 10 at most 19 bytes fit, such as six
            ' three-byte characters.
            If bytes.Length + bytelist.Count >= Length * 2 Then
                Exit For
            End If
            bytelist.AddRange(bytes)
        Next
        For i As UInt16 = bytelist.Count + 1 To Length * 2
            bytelist.Add(0)
        Next

        ' Example: "ABC" gives bytes 41 42 43 0, stored as &H4241 and &H0043, with every later
        ' word 0.
        For i As Integer = 0 To Length - 1
            Config.ConfigList(Start + i).IndataValue = BitConverter.ToUInt16(bytelist.ToArray, i * 2)
        Next

    End Sub


End Module
