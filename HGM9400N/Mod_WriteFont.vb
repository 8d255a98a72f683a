Imports System.Text
Imports System.Collections.Generic
Imports NorleNix
Module Mod_WriteFont
    Public Const Unicode_Normal_Addr As ULong = 22000 '索引1
    ''' <summary>
    ''' ReadAllUnicode reads four registers here as a header: the first is the Normal count, the
    ''' next (20001) the Contr_New count and the third (20002) the Contr_ZiKu count.
    ''' </summary>
    Public Const Unicode_New_Addr As ULong = 20000 '索引2
    Public Const Unicode_ZiKu_Addr As ULong = 20500 '索引3
    ''' <summary>
    ''' Filled by ReadAllUnicode from Unicode_Normal_Addr; addUnicode never adds or flags a code
    ''' that is already in this list.
    ''' </summary>
    Public Unicode_Contr_Normal As New List(Of UShort) '可以读出来的常用字符
    ''' <summary>
    ''' Read from register 20004 using the count held in register 20001; WriteFont writes
    ''' Unicode_New to those same two places.
    ''' </summary>
    Public Unicode_Contr_New As New List(Of UShort) '可以读出来的便捷并且没有在常用字符字库中的字符
    ''' <summary>
    ''' Reset by WriteFont and set by addUnicode when a code is in neither Unicode_Contr_Normal nor
    ''' Unicode_Contr_New; WriteFont uploads glyphs only when this is True.
    ''' </summary>
    Public Flag_WriteNewWord As Boolean '是否需要写字库
    ''' <summary>
    ''' WriteZiKu rebuilds and uploads glyphs only when this is True.
    ''' </summary>
    Public Flag_WriteNewZiKu As Boolean '是否需要写字典
    ''' <summary>
    ''' Codes above 255 that addUnicode found outside Unicode_Contr_Normal, each stored once; it can
    ''' also hold codes already in Unicode_Contr_New, so the list written back to 20004 keeps them.
    ''' </summary>
    Public Unicode_New As New List(Of UShort)
    ''' <summary>
    ''' Read from Unicode_ZiKu_Addr using the count in register 20002; WriteFont merges it into the
    ''' glyph list so those glyphs survive a rewrite.
    ''' </summary>
    Public Unicode_Contr_ZiKu As New List(Of UShort) '字典
    ''' <summary>
    ''' WriteZiKu builds its glyph list from this and writes it to Unicode_ZiKu_Addr, with its count
    ''' in register 20002.
    ''' </summary>
    Public Unicode_ZiKu_New As New List(Of UShort)

    ''' <summary>
    ''' WriteZiKu writes these strings in list order, one address-table entry per string.
    ''' </summary>
    Public ZiKu_StrList As New List(Of String)
    ''' <summary>
    ''' Reads up to Length registers from Start and splits each into two bytes with BitConverter,
    ''' low byte first on little-endian hosts. A register whose low byte is 0 ends the text and adds
    ''' nothing; one whose high byte is 0 adds its low byte and then ends. Example: registers 0x4241
    ''' and 0x0043 give bytes 41 42 43, which decode to "ABC". The decoded text is trimmed.
    ''' </summary>
    Public Function stringFromConfig(ByRef Config As BigConfig, ByVal Start As Short, Optional ByVal Length As Short = 10, Optional ByVal fromModValue As Boolean = False) As String
        '
        Dim result As String = ""
        '
        Dim ByteList As New List(Of Byte)
        Dim Temp2Byte() As Byte
        Dim Temp1Ushort As UShort
        '
        For i As Integer = 0 To Length - 1
            ' ModValue and IndataValue are two separate values per entry; AddStrtoUnicode uses the
            ' default and so reads IndataValue.
            If fromModValue Then
                Temp1Ushort = Config.ConfigList(Start + i).ModValue
            Else
                Temp1Ushort = Config.ConfigList(Start + i).IndataValue '从基础通信口读数据
            End If
            Temp2Byte = BitConverter.GetBytes(Temp1Ushort)
            '
            If Temp2Byte(0) = 0 Then
                Exit For
            Else
                If Temp2Byte(1) = 0 Then
                    ByteList.Add(Temp2Byte(0))
                    Exit For
                Else
                    ByteList.AddRange(Temp2Byte)
                End If
            End If
        Next
        ''
        Dim Ed As New System.Text.UTF8Encoding
        ' A multi-byte character cut off by the register limit decodes as a replacement character
        ' rather than throwing, because this UTF8Encoding is built with its default settings.
        result = Ed.GetString(ByteList.ToArray())
        '
        Return result.Trim()
    End Function
    ''' <summary>
    ''' Reverses stringFromConfig: it encodes the trimmed text to UTF-8 one character at a time and
    ''' packs two bytes per register, low byte first. A character is added only if the total stays
    ''' below Length*2 bytes, so at least one zero byte always remains to end the text, and a
    ''' character is never split. Example: with Length 10, at most 19 text bytes fit; if the next
    ''' character needs 3 bytes while 17 are used, it and everything after it are dropped.
    ''' </summary>
    Public Sub string2Config(ByVal str As String, ByRef Config As BigConfig, ByVal Start As Short, Optional ByVal Length As Short = 10)
        ' A Nothing string leaves the registers unchanged, while an empty or blank string writes
        ' all zeros.
        If str Is Nothing Then Exit Sub
        str = str.Trim()
        '
        Dim ByteList As New List(Of Byte)
        Dim str2 As String
        Dim TempByte() As Byte
        Dim edc As New UTF8Encoding

        For i As UShort = 1 To str.Length
            str2 = Mid(str, i, 1)

            TempByte = edc.GetBytes(str2)

            If TempByte.Length + ByteList.Count >= Length * 2 Then
                Exit For
            Else
                ByteList.AddRange(TempByte)
            End If
        Next
        ' Pads with zeros to exactly Length*2 bytes so that every ToUInt16 read at offset i*2
        ' below stays in range.
        For i As UShort = ByteList.Count + 1 To Length * 2
            ByteList.Add(0)
        Next
        For i As Integer = 0 To Length - 1
            Config.ConfigList(Start + i).IndataValue = BitConverter.ToUInt16(ByteList.ToArray, i * 2)
        Next
    End Sub
    ''' <summary>
    ''' Byte-per-position version for PLC buffers: it copies bytes from Pdata(Start) until a zero
    ''' byte or Length bytes, then decodes them as UTF-8 and trims.
    ''' </summary>
    Public Function stringFromConfig_PLC(ByVal Start As Short, ByVal Pdata() As Byte, Optional ByVal Length As Short = 20) As String
        '
        Dim result As String = ""
        '
        Dim ByteList As New List(Of Byte)
        Dim Temp1Ushort As Byte
        '
        For i As Integer = 0 To Length - 1

            Temp1Ushort = Pdata(Start + i) '从基础通信口读数据
            '
            If Temp1Ushort = 0 Then
                Exit For
            Else
                ByteList.Add(Temp1Ushort)
            End If
        Next
        ''
        Dim Ed As New System.Text.UTF8Encoding
        result = Ed.GetString(ByteList.ToArray())

        '
        Return result.Trim()
    End Function
    ''' <summary>
    ''' Same packing rule as string2Config, but one byte per position and a limit of Length bytes,
    ''' with at least one trailing zero. Because Pdata is an array, writing its elements changes the
    ''' caller's buffer even though it is passed ByVal.
    ''' </summary>
    Public Sub string2Config_PLC(ByVal str As String, ByVal Start As Short, ByVal Pdata() As Byte, Optional ByVal Length As Short = 20)
        If str Is Nothing Then Exit Sub
        str = str.Trim()
        '
        Dim ByteList As New List(Of Byte)
        Dim str2 As String
        Dim TempByte() As Byte
        Dim edc As New UTF8Encoding

        For i As UShort = 1 To str.Length
            str2 = Mid(str, i, 1)

            TempByte = edc.GetBytes(str2)

            ' Example: with Length 7 and 5 bytes used, a 2-byte character is refused (5+2 is not
            ' below 7), which keeps the last position zero.
            If TempByte.Length + ByteList.Count >= Length Then
                Exit For
            Else
                ByteList.AddRange(TempByte)
            End If
        Next
        For i As UShort = ByteList.Count + 1 To Length
            ByteList.Add(0)
        Next
        For i As Integer = 0 To Length - 1
            Pdata(Start + i) = ByteList(i)
        Next
    End Sub
    ''' <summary>
    ''' Checks each UTF-16 unit of the trimmed text. Codes accepted by PDFix_Char are skipped. Any
    ''' other code not in Unicode_Contr_Normal or Unicode_Contr_New marks a glyph write as needed,
    ''' and any code not in Unicode_Contr_Normal is appended once to Unicode_New. The lookups use
    ''' IndexOf, so the cost grows with list size.
    ''' </summary>
    Public Sub addUnicode(ByVal str As String)
        If str Is Nothing Then Exit Sub
        ' The length test runs before Trim, so a blank string reaches the loop but finds nothing
        ' after trimming.
        If str.Length = 0 Then Exit Sub
        str = str.Trim()
        '
        Dim tmpUshort As UShort


        For i As Integer = 0 To str.Length - 1
            ' AscW returns one UTF-16 unit, so a character outside the basic plane arrives as two
            ' surrogate units that are checked separately.
            tmpUshort = AscW(str(i))

            If PDFix_Char(tmpUshort) = True Then
                Continue For
            End If
            If tmpUshort > 255 And Unicode_Contr_Normal.IndexOf(tmpUshort) < 0 And Unicode_Contr_New.IndexOf(tmpUshort) < 0 Then
                Flag_WriteNewWord = True
            End If
            If tmpUshort > 255 And Unicode_Contr_Normal.IndexOf(tmpUshort) < 0 And Unicode_New.IndexOf(tmpUshort) < 0 Then
                Unicode_New.Add(tmpUshort)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Returns True for codes inside any of the fixed ranges listed below, which addUnicode treats
    ''' as needing no upload. Example: 200 falls in 0–255 and gives True; 20013 falls in none of the
    ''' ranges and gives False.
    ''' </summary>
    Public Function PDFix_Char(ByVal tmpUshort As UShort) As Boolean
        If tmpUshort >= 0 And tmpUshort <= 255 Then
            Return True
        End If
        If tmpUshort >= 3584 And tmpUshort <= 3711 Then
            Return True
        End If
        If tmpUshort >= 1024 And tmpUshort <= 1327 Then
            Return True
        End If
        If tmpUshort >= 1424 And tmpUshort <= 1535 Then
            Return True
        End If
        '36个阿拉伯文标点符号 0x060C-0x061F 软件默认编译的！
        If tmpUshort >= 1536 And tmpUshort <= 1791 Then ' 0x0600-0x06FF  48个阿拉伯文字符 0x0621-0x0652  
            Return True
        End If
        '4个乌尔都文字专用字 0x06D2-0x06D5 软件默认编译的！
        If tmpUshort >= 1872 And tmpUshort <= 1919 Then ' 0x0750-0x077F 30个扩充阿拉伯文字符  16个扩充阿拉伯文字字型
            Return True
        End If

        If tmpUshort >= 64336 And tmpUshort <= 65023 Then '阿拉伯文字符 0xFB50-0xFDFF 34 个阿拉伯文字展示形式-A
            Return True
        End If
        If tmpUshort >= 65136 And tmpUshort <= 65279 Then '   0xFE70-0xFEFF 7个阿拉伯文字展示形式- B
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' In normal mode, Unicode_New is rebuilt from the current configuration names, and only if a
    ''' new code appears are glyphs for Unicode_Contr_ZiKu plus Unicode_New uploaded, followed by
    ''' the code list. With isRestoreStandardCharDB True, glyphs are rebuilt for the codes last read
    ''' into Unicode_Contr_New and Unicode_Contr_ZiKu and no code list is written. An exception or
    ''' any failed device step returns False.
    ''' </summary>
    Public Function WriteFont(Optional ByVal isRestoreStandardCharDB As Boolean = False) As Boolean
        Try
            Dim currentStr As String = ""
            Unicode_New.Clear()
            Flag_WriteNewWord = False
            If Not isRestoreStandardCharDB Then
                AddStrtoUnicode()
            Else
                Flag_WriteNewWord = True
                ' This relies on ReadAllUnicode having just filled both lists, as RestoreCharDB
                ' does before calling here.
                Unicode_New.AddRange(Unicode_Contr_New)
                Unicode_New.AddRange(Unicode_Contr_ZiKu)
            End If
            If Flag_WriteNewWord Then '需要写字库
                Dim tmp_WriteList As New List(Of UShort)
                If Not isRestoreStandardCharDB Then
                    If Unicode_Contr_ZiKu.Count > 0 Then
                        ' GetRange copies, so the Add calls and Sort below leave
                        ' Unicode_Contr_ZiKu unchanged; merging the two lists keeps glyphs for
                        ' codes in Unicode_Contr_ZiKu while adding the new ones.
                        tmp_WriteList = Unicode_Contr_ZiKu.GetRange(0, Unicode_Contr_ZiKu.Count)
                        For Each U As UShort In Unicode_New
                            If tmp_WriteList.IndexOf(U) < 0 Then
                                tmp_WriteList.Add(U)
                            End If
                        Next
                    Else
                        tmp_WriteList = Unicode_New.GetRange(0, Unicode_New.Count)
                    End If
                Else
                    ' This uses Unicode_New itself rather than a copy, so the Sort below also
                    ' reorders Unicode_New.
                    tmp_WriteList = Unicode_New
                    If tmp_WriteList.Count = 0 Then Return True
                End If
                tmp_WriteList.Sort()
                Dim FontList As New List(Of FontEntity)
                FontList = FontUtil.findFontChar(tmp_WriteList)
                ' When FontUtil finds no glyph for any code, it returns True without writing
                ' glyphs or the code list.
                If FontList.Count = 0 Then Return True
                Dim b As Byte() = FontUtil.generate(FontList, 134283264)
                ' Command 9 with values 0 and 1, then command 10 carrying the glyph bytes, then
                ' command 9 with value 2, all at the same address; this is the same order
                ' WriteZiKu and RestoreStandardCharDB use. The first failure returns False and the
                ' later steps are not sent. The longest pause follows value 1.
                If ReadWriteData(0, 9, 134283264, 0, Nothing, 0, 10) = False Then Return False
                Threading.Thread.Sleep(50)
                If ReadWriteData(0, 9, 134283264, 1, Nothing, 10, 30) = False Then Return False
                Threading.Thread.Sleep(250)
                If ReadWriteData(0, 10, 134283264, b.Length, b, 30, 80) = False Then Return False
                Threading.Thread.Sleep(50)
                If ReadWriteData(0, 9, 134283264, 2, Nothing) = False Then Return False
                '写字典
                If Not isRestoreStandardCharDB Then
                    Threading.Thread.Sleep(10)
                    ' Only Unicode_New is written as the code list, not the merged glyph list, so
                    ' codes from Unicode_Contr_ZiKu stay in their own list.
                    b = FontUtil.UshortListToBytes(Unicode_New, True)
                    ' The count goes to 20001 and the codes to 20004, the same places
                    ' ReadAllUnicode reads Unicode_Contr_New from.
                    If ReadWriteData(0, 6, 20001, Unicode_New.Count, Nothing, 80, 90) = False Then Return False
                    If ReadWriteData(0, 10, 20004, b.Length, b, 90, 100) = False Then Return False


                    ' This is set only after both code-list writes succeed.
                    ComCmd.ReadUnicode = True
                End If
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Reads the four-register header at Unicode_New_Addr and takes the three counts from InData.
    ''' It then clears each list and refills it from its own block when the count is above zero. A
    ''' failed read returns False at once, leaving the lists already cleared but not yet read empty.
    ''' </summary>
    Public Function ReadAllUnicode() As Boolean
        Dim UserNum As UInt16
        Dim ContrUnicodeNum As UInt16
        Dim CharNum As UInt16

        Dim NewConfigAddr As Boolean = False
        If Not ReadWriteData(ModAddr, 3, Unicode_New_Addr, 4) Then
            Return False
        End If
        '
        CharNum = InData(0)
        ContrUnicodeNum = InData(1)
        UserNum = InData(2)
        '
        Unicode_Contr_Normal.Clear()
        ' When a count is zero, the read is skipped and the list stays empty after the Clear
        ' above.
        If (CharNum > 0) Then
            If Not ReadWriteData(ModAddr, 3, Unicode_Normal_Addr, CharNum) Then
                Return False
            End If
            Unicode_Contr_Normal.AddRange(InData)
        End If
        '
        Unicode_Contr_New.Clear()
        If (ContrUnicodeNum > 0) Then
            ' 20004 is where WriteFont writes Unicode_New, so this list reflects the last
            ' successful WriteFont.
            If Not ReadWriteData(ModAddr, 3, 20004, ContrUnicodeNum) Then
                Return False
            End If
            Unicode_Contr_New.AddRange(InData)
        End If

        Dim tmpCH_Str As String = ""
        For Each tmpuint As UShort In Unicode_Contr_New
            tmpCH_Str = tmpCH_Str & ChrW(tmpuint)
        Next
        '
        Unicode_Contr_ZiKu.Clear()
        If (UserNum > 0) Then
            If Not ReadWriteData(ModAddr, 3, Unicode_ZiKu_Addr, UserNum) Then
                Return False
            End If
            Unicode_Contr_ZiKu.AddRange(InData)
        End If
        '
        Return True
    End Function
    ''' <summary>
    ''' Writes ZiKu_StrList as a table of 4-byte entries at 134250496, followed by the strings as
    ''' null-terminated UTF-8. Each entry holds the absolute address of its string. Example with
    ''' "AB" and "C": the text starts at base+8, the entries are base+8 and base+11, and the text
    ''' bytes are 41 42 00 43 00. If Flag_WriteNewZiKu is set, it then rebuilds the glyphs and the
    ''' Unicode_ZiKu_New code list.
    ''' </summary>
    Public Function WriteZiKu() As Boolean
        Try

            ''''''''''写字典***************************
            Dim StartAddr As UInt32 = 134250496
            Dim tmpByte() As Byte
            Dim tmpByteList As New List(Of Byte)
            Dim tmpCharList As New List(Of Byte)
            Dim Ed As New System.Text.UTF8Encoding
            ''''
            StartAddr = StartAddr + ZiKu_StrList.Count() * 4 '索引区地址 （第一个数值不再是偏数值 改为地址 ）

            ' tmpAddr keeps the address of the first string because StartAddr moves forward in the
            ' loop; the text block is written there.
            Dim tmpAddr As UInt32 = StartAddr
            For Each tmpStr As String In ZiKu_StrList
                '获得一条的内容
                Dim tmpCharByte() As Byte
                tmpCharByte = Ed.GetBytes(tmpStr) '获得每个字典内容的byte
                tmpCharList.AddRange(tmpCharByte)
                tmpCharList.Add(0)
                '
                tmpByte = BitConverter.GetBytes(StartAddr) '当前字典地址
                tmpByteList.AddRange(tmpByte)
                '
                StartAddr += tmpCharByte.Length + 1
            Next
            ' Same four-stage order as in WriteFont: 9 with 0, 9 with 1, then the data writes,
            ' then 9 with 2. Here the table and the text are sent as two separate command-10
            ' writes.
            If Not ReadWriteData(0, 9, 134250496, 0, Nothing, 5, 10) Then
                Return False
            End If
            Threading.Thread.Sleep(50)
            If Not ReadWriteData(0, 9, 134250496, 1, Nothing, 10, 15) Then
                Return False
            End If
            Threading.Thread.Sleep(250)
            If Not ReadWriteData(0, 10, 134250496, tmpByteList.Count, tmpByteList.ToArray, 15, 40) Then
                Return False
            End If
            Threading.Thread.Sleep(50)
            If Not ReadWriteData(0, 10, tmpAddr, tmpCharList.Count, tmpCharList.ToArray, 40, 60) Then
                Return False
            End If
            Threading.Thread.Sleep(50)
            If Not ReadWriteData(0, 9, 134250496, 2, Nothing) Then
                Return False
            End If

            ''''''''''重新生成字库***************************
            If Flag_WriteNewZiKu Then
                Dim Txt As String = ""
                Dim tmp_WriteList As New List(Of UShort)
                ' This copy lets codes from Unicode_Contr_New be merged in for glyph generation
                ' while the code list written later stays Unicode_ZiKu_New alone.
                tmp_WriteList = Unicode_ZiKu_New.GetRange(0, Unicode_ZiKu_New.Count)
                If Unicode_Contr_New.Count > 0 Then
                    For Each U As UShort In Unicode_Contr_New
                        If tmp_WriteList.IndexOf(U) < 0 Then
                            tmp_WriteList.Add(U)
                        End If
                    Next
                End If

                tmp_WriteList.Sort()
                Dim FontList As New List(Of FontEntity)
                FontList = FontUtil.findFontChar(tmp_WriteList)
                ' Returns True here after the table and strings were already written, skipping the
                ' glyph upload and code-list writes.
                If FontList.Count = 0 Then Return True

                Dim b As Byte() = FontUtil.generate(FontList, 134283264)
                If ReadWriteData(0, 9, 134283264, 0, Nothing, 60, 65) = False Then Return False
                Threading.Thread.Sleep(50)
                If ReadWriteData(0, 9, 134283264, 1, Nothing, 65, 70) = False Then Return False
                Threading.Thread.Sleep(250)
                If ReadWriteData(0, 10, 134283264, b.Length, b, 70, 90) = False Then Return False
                Threading.Thread.Sleep(50)
                If ReadWriteData(0, 9, 134283264, 2, Nothing) = False Then Return False

                '写字典
                Threading.Thread.Sleep(10)
                b = FontUtil.UshortListToBytes(Unicode_ZiKu_New, True)
                ' Register 20002 and Unicode_ZiKu_Addr are where ReadAllUnicode reads the
                ' Unicode_Contr_ZiKu count and codes from.
                If ReadWriteData(0, 6, 20002, Unicode_ZiKu_New.Count) = False Then Return False
                If ReadWriteData(0, 10, Unicode_ZiKu_Addr, b.Length, b, 90, 100) = False Then Return False

                ComCmd.ReadUnicode = True
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Passes every configured name field to addUnicode. Each field uses the default of 10
    ''' registers (up to 20 bytes) at a fixed start register, spaced 15 apart in Input and EXPInput,
    ''' 10 in Output, and 49 in the sensor and analog tables.
    ''' </summary>
    Private Sub AddStrtoUnicode()
        ' With the defaults, these reads take IndataValue.
        addUnicode(stringFromConfig(BigConfig_Module, 39))
        addUnicode(stringFromConfig(BigConfig_Module, 49))

        addUnicode(stringFromConfig(BigConfig_Sensor, 198))
        addUnicode(stringFromConfig(BigConfig_Sensor, 247))
        addUnicode(stringFromConfig(BigConfig_Sensor, 296))
        '
        addUnicode(stringFromConfig(BigConfig_Input, 5))
        addUnicode(stringFromConfig(BigConfig_Input, 20))
        addUnicode(stringFromConfig(BigConfig_Input, 35))
        addUnicode(stringFromConfig(BigConfig_Input, 50))
        addUnicode(stringFromConfig(BigConfig_Input, 65))
        addUnicode(stringFromConfig(BigConfig_Input, 80))
        addUnicode(stringFromConfig(BigConfig_Input, 95))
        addUnicode(stringFromConfig(BigConfig_Input, 110))
        addUnicode(stringFromConfig(BigConfig_Input, 125))
        addUnicode(stringFromConfig(BigConfig_Input, 140))
        '
        addUnicode(stringFromConfig(BigConfig_Output, 86))
        addUnicode(stringFromConfig(BigConfig_Output, 96))
        addUnicode(stringFromConfig(BigConfig_Output, 106))
        addUnicode(stringFromConfig(BigConfig_Output, 116))
        addUnicode(stringFromConfig(BigConfig_Output, 126))
        addUnicode(stringFromConfig(BigConfig_Output, 136))
        addUnicode(stringFromConfig(BigConfig_Output, 146))
        addUnicode(stringFromConfig(BigConfig_Output, 156))
        addUnicode(stringFromConfig(BigConfig_Output, 166))
        addUnicode(stringFromConfig(BigConfig_Output, 176))
        '
        addUnicode(stringFromConfig(BigConfig_EXPInput, 7))
        addUnicode(stringFromConfig(BigConfig_EXPInput, 22))
        addUnicode(stringFromConfig(BigConfig_EXPInput, 37))
        addUnicode(stringFromConfig(BigConfig_EXPInput, 52))
        addUnicode(stringFromConfig(BigConfig_EXPInput, 67))
        addUnicode(stringFromConfig(BigConfig_EXPInput, 82))
        addUnicode(stringFromConfig(BigConfig_EXPInput, 97))
        addUnicode(stringFromConfig(BigConfig_EXPInput, 112))
        addUnicode(stringFromConfig(BigConfig_EXPInput, 127))
        addUnicode(stringFromConfig(BigConfig_EXPInput, 142))
        addUnicode(stringFromConfig(BigConfig_EXPInput, 157))
        addUnicode(stringFromConfig(BigConfig_EXPInput, 172))
        addUnicode(stringFromConfig(BigConfig_EXPInput, 187))
        addUnicode(stringFromConfig(BigConfig_EXPInput, 202))
        addUnicode(stringFromConfig(BigConfig_EXPInput, 217))
        addUnicode(stringFromConfig(BigConfig_EXPInput, 232))
        '
        addUnicode(stringFromConfig(BigConfig_EXPAIN24_1, 47))
        addUnicode(stringFromConfig(BigConfig_EXPAIN24_1, 96))
        addUnicode(stringFromConfig(BigConfig_EXPAIN24_1, 145))
        addUnicode(stringFromConfig(BigConfig_EXPAIN24_1, 194))
        addUnicode(stringFromConfig(BigConfig_EXPAIN24_1, 243))
        addUnicode(stringFromConfig(BigConfig_EXPAIN24_1, 292))
        addUnicode(stringFromConfig(BigConfig_EXPAIN24_1, 341))
        addUnicode(stringFromConfig(BigConfig_EXPAIN24_1, 390))
        addUnicode(stringFromConfig(BigConfig_EXPAIN24_1, 439))
        addUnicode(stringFromConfig(BigConfig_EXPAIN24_1, 488))
        '
        addUnicode(stringFromConfig(BigConfig_EXPAIN24_2, 47))
        addUnicode(stringFromConfig(BigConfig_EXPAIN24_2, 96))
        addUnicode(stringFromConfig(BigConfig_EXPAIN24_2, 145))
        addUnicode(stringFromConfig(BigConfig_EXPAIN24_2, 194))
        addUnicode(stringFromConfig(BigConfig_EXPAIN24_2, 243))
        addUnicode(stringFromConfig(BigConfig_EXPAIN24_2, 292))
        addUnicode(stringFromConfig(BigConfig_EXPAIN24_2, 341))
        addUnicode(stringFromConfig(BigConfig_EXPAIN24_2, 390))
        addUnicode(stringFromConfig(BigConfig_EXPAIN24_2, 439))
        addUnicode(stringFromConfig(BigConfig_EXPAIN24_2, 488))
        '
        addUnicode(stringFromConfig(BigConfig_AIN16_M02_1, 41))
        addUnicode(stringFromConfig(BigConfig_AIN16_M02_1, 90))
        addUnicode(stringFromConfig(BigConfig_AIN16_M02_1, 139))
        addUnicode(stringFromConfig(BigConfig_AIN16_M02_1, 188))
        addUnicode(stringFromConfig(BigConfig_AIN16_M02_1, 237))
        addUnicode(stringFromConfig(BigConfig_AIN16_M02_1, 286))
        addUnicode(stringFromConfig(BigConfig_AIN16_M02_1, 335))
        addUnicode(stringFromConfig(BigConfig_AIN16_M02_1, 384))
        addUnicode(stringFromConfig(BigConfig_AIN16_M02_1, 433))
        addUnicode(stringFromConfig(BigConfig_AIN16_M02_1, 482))
        addUnicode(stringFromConfig(BigConfig_AIN16_M02_1, 531))
        addUnicode(stringFromConfig(BigConfig_AIN16_M02_1, 580))
        '
        addUnicode(stringFromConfig(BigConfig_AIN16_M02_2, 41))
        addUnicode(stringFromConfig(BigConfig_AIN16_M02_2, 90))
        addUnicode(stringFromConfig(BigConfig_AIN16_M02_2, 139))
        addUnicode(stringFromConfig(BigConfig_AIN16_M02_2, 188))
        addUnicode(stringFromConfig(BigConfig_AIN16_M02_2, 237))
        addUnicode(stringFromConfig(BigConfig_AIN16_M02_2, 286))
        addUnicode(stringFromConfig(BigConfig_AIN16_M02_2, 335))
        addUnicode(stringFromConfig(BigConfig_AIN16_M02_2, 384))
        addUnicode(stringFromConfig(BigConfig_AIN16_M02_2, 433))
        addUnicode(stringFromConfig(BigConfig_AIN16_M02_2, 482))
        addUnicode(stringFromConfig(BigConfig_AIN16_M02_2, 531))
        addUnicode(stringFromConfig(BigConfig_AIN16_M02_2, 580))
        '
        addUnicode(stringFromConfig(BigConfig_AIN8, 41))
        addUnicode(stringFromConfig(BigConfig_AIN8, 90))
        addUnicode(stringFromConfig(BigConfig_AIN8, 139))
        addUnicode(stringFromConfig(BigConfig_AIN8, 188))
        addUnicode(stringFromConfig(BigConfig_AIN8, 237))
        addUnicode(stringFromConfig(BigConfig_AIN8, 286))
        addUnicode(stringFromConfig(BigConfig_AIN8, 335))
        addUnicode(stringFromConfig(BigConfig_AIN8, 384))

        ' PLC text is scanned only when ComCmd.WritePLC is set.
        If ComCmd.WritePLC Then
            '
            For i As Integer = 0 To 19
                ' 20 blocks of 30 bytes, each with a 20-byte field at offset 10; for example i=2
                ' reads bytes 70 to 89.
                addUnicode(stringFromConfig_PLC(i * 30 + 10, PLC_Function_Data, 20))
            Next
            '
            For i As Integer = 0 To 39
                ' 40 blocks of 42 bytes, each with a 7-byte field at offset 3 and a 31-byte field
                ' at offset 11; for example i=1 reads from 45 and 53.
                addUnicode(stringFromConfig_PLC(i * 42 + 3, PLC_CustomDis_Data, 7))
                addUnicode(stringFromConfig_PLC(i * 42 + 11, PLC_CustomDis_Data, 31))
            Next

        End If
    End Sub
    ''' <summary>
    ''' After the password check, it reads the device lists, reuploads glyphs for the codes they
    ''' hold through WriteFont(True), and reads the lists again. Each failure resets WorkNum, hides
    ''' the progress bar and shows the failure message. ComCmd_Loc.RestoreCharacterDB is cleared
    ''' only in the communication-failure and wrong-password branches here.
    ''' </summary>
    Public Sub RestoreCharDB() '字库写入 2
        Select Case ReadModulePassword()
            Case ReadPWResult.通讯失败
                ComCmd_Loc.RestoreCharacterDB = False
                MsgBox(Info(ParaSet_9400N.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_9400N.info_Text.提示))
            Case ReadPWResult.密码错误
                ComCmd_Loc.RestoreCharacterDB = False
                Exit Sub
            Case Else
                NorleNix.Common.ProgressBar.Value = 10
                NorleNix.Common.ProgressBar.Visible = True
                ' WriteFont(True) builds its list from Unicode_Contr_New and Unicode_Contr_ZiKu,
                ' so they must be loaded from the device first.
                If ReadAllUnicode() = False Then
                    WorkNum = 0
                    NorleNix.Common.ProgressBar.Visible = False
                    MsgBox(Info(ParaSet_9400N.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_9400N.info_Text.提示))
                    Exit Sub
                End If

                If Not WriteFont(True) Then
                    WorkNum = 0
                    NorleNix.Common.ProgressBar.Visible = False
                    MsgBox(Info(ParaSet_9400N.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_9400N.info_Text.提示))
                    Exit Sub
                End If
                NorleNix.Common.ProgressBar.Value = 90
                ' This reads the lists again so later addUnicode checks use what the device holds
                ' after the rewrite.
                If ReadAllUnicode() = False Then
                    WorkNum = 0
                    NorleNix.Common.ProgressBar.Visible = False
                    MsgBox(Info(ParaSet_9400N.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_9400N.info_Text.提示))
                    Exit Sub
                End If

                NorleNix.Common.ProgressBar.Visible = False
                MsgBox(Info(ParaSet_9400N.info_Text.模块配置写入完成), MsgBoxStyle.Information, Info(ParaSet_9400N.info_Text.提示))
        End Select
    End Sub
    ''' <summary>
    ''' After the password check, it sends the same command-9 stages as WriteFont, but with no
    ''' command-10 data between stage 1 and stage 2. It then writes zero to both count registers and
    ''' rereads the lists. Any failed step resets WorkNum, hides the progress bar and shows the
    ''' failure message.
    ''' </summary>
    Public Sub RestoreStandardCharDB() '恢复出厂字库
        Select Case ReadModulePassword()
            Case ReadPWResult.通讯失败
                ComCmd_Loc.RestoreStandardCharDB = False
                MsgBox(Info(ParaSet_9400N.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_9400N.info_Text.提示))
            Case ReadPWResult.密码错误
                ComCmd_Loc.RestoreStandardCharDB = False
                Exit Sub
            Case Else
                NorleNix.Common.ProgressBar.Value = 0
                NorleNix.Common.ProgressBar.Visible = True
                If Not ReadWriteData(0, 9, 134283264, 0, Nothing, 0, 10) Then '开始写入，等待初始化flash文件系统
                    WorkNum = 0
                    NorleNix.Common.ProgressBar.Visible = False
                    MsgBox(Info(ParaSet_9400N.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_9400N.info_Text.提示))
                    Exit Sub
                End If
                Threading.Thread.Sleep(50)
                If Not ReadWriteData(0, 9, 134283264, 1, Nothing, 10, 30) Then '等待开始写入文件，等待清理字库空间
                    WorkNum = 0
                    NorleNix.Common.ProgressBar.Visible = False
                    MsgBox(Info(ParaSet_9400N.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_9400N.info_Text.提示))
                    Exit Sub
                End If
                Threading.Thread.Sleep(50)
                If Not ReadWriteData(0, 9, 134283264, 2, Nothing, 30, 60) Then '等待结束写入文件
                    WorkNum = 0
                    NorleNix.Common.ProgressBar.Visible = False
                    MsgBox(Info(ParaSet_9400N.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_9400N.info_Text.提示))
                    Exit Sub
                End If

                If Not ReadWriteData(0, 6, 20001, 0, Nothing, 60, 80) Then '写入字符数为0
                    WorkNum = 0
                    NorleNix.Common.ProgressBar.Visible = False
                    MsgBox(Info(ParaSet_9400N.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_9400N.info_Text.提示))
                    Exit Sub
                End If
                If Not ReadWriteData(0, 6, 20002, 0, Nothing, 80, 90) Then '写入字典数为0
                    WorkNum = 0
                    NorleNix.Common.ProgressBar.Visible = False
                    MsgBox(Info(ParaSet_9400N.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_9400N.info_Text.提示))
                    Exit Sub
                End If

                ' This rereads the lists so they match the counts just zeroed on the device.
                If ReadAllUnicode() = False Then
                    WorkNum = 0
                    NorleNix.Common.ProgressBar.Visible = False
                    MsgBox(Info(ParaSet_9400N.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_9400N.info_Text.提示))
                    Exit Sub
                End If

                NorleNix.Common.ProgressBar.Value = 100
                NorleNix.Common.ProgressBar.Visible = False
                MsgBox(Info(ParaSet_9400N.info_Text.模块配置写入完成), MsgBoxStyle.Information, Info(ParaSet_9400N.info_Text.提示))
        End Select
    End Sub
End Module
