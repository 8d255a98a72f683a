' Keeps a device's configuration image and custom text in step with the device. Works sizes the
' shared arrays and seeds IndataConfig and ModConfig from InitConfig. WriteConfig then sends only
' the indices where those two differ, mapping each index to a register by ranges that depend on
' RealTimeData(170) and RealTimeData(171). Labels travel as ten-word register blocks or 20-byte
' PLC slots, and table characters are sent as a marker byte of 250 or more plus an index byte. The
' flash routines stage their payloads in the shared ByteNum string, and the event-log readers fill
' EventLog from records at register 10000.
Imports HGM9X00.Mod_ComProtocol
Module HGM7200MainF
    ''' <summary>
    ''' Sizes every shared array the other routines here index. The label conversions address
    ''' IndataConfig up to index 3268 (offset 3259 plus nine words), and WriteConfig walks its full
    ''' length, so these bounds must cover every offset used below.
    ''' </summary>
    Public Sub Works()

        ' IndataConfig, ModConfig and InitConfig must keep the same length (3306 entries, 0 to
        ' 3305, the length Initial_Value.IndataConfig_Init gives InitConfig). WriteConfig walks
        ' IndataConfig's length and indexes ModConfig with it, and CopyTo needs the room.
        ReDim IndataConfig(3305)
        ReDim ModConfig(3305)
        ReDim BitData(51)
        ReDim RealTimeData(265)
        ReDim JZSJData(56)
        ReDim GetName(869)        'HGM9510

        ' InitConfig is sized here and then filled by IndataConfig_Init. ToLayout runs on the
        ' filled array, so both calls must follow this ReDim and come before the two CopyTo calls.
        ReDim InitConfig(3305)
        Initial_Value.IndataConfig_Init()
        ToLayout(InitConfig)
        Initial_Value.AlarmName(False)
        PLC_Define.InitPLCAlarmStr()

        ' Both working copies start out equal to InitConfig. WriteConfig sends only indices where
        ' ModConfig and IndataConfig differ, so it has nothing to send until one of them changes.
        InitConfig.CopyTo(IndataConfig, 0)
        InitConfig.CopyTo(ModConfig, 0)

        '清空LCD_Buffer
        For iCount As Integer = 0 To 87
            ' Fills LCD_Buffer entries 0 to 87, 88 slots in all, with the space code 32, whatever
            ' the buffer held before.
            LCD_Buffer(iCount) = Asc(" ")
        Next

        ' The serial port is set to 9600 baud, 8 data bits and one stop bit; parity and port name
        ' are not set here.
        COM.BaudRate = 9600
        COM.DataBits = 8
        COM.StopBits = IO.Ports.StopBits.One

        ' ReadWords runs before TmrMain is enabled, so its work is finished before the first timer
        ' tick.
        ReadWords()
        FrmMain.TmrMain.Enabled = True

    End Sub

    '对一个字符串进定位转换，PLC界面调用
    '条件：入口为一个字符串；出口为一个数组
    Public Sub String_Conversion_Postion_PLC(tempStr As String, Index As UShort)

        ' Encodes tempStr into the 20-byte slot PLC_Function_Data(Index) to (Index + 19). It first
        ' builds Word_Dec as a hex string with two digits per output byte, then turns each pair
        ' into one array element and pads the rest of the slot with 32.
        ' Position_Conversion_String_PLC reverses this layout, so both must agree on the marker
        ' threshold 250 and on the table order.
        Dim i, iDec As Integer
        Dim tempWord As String = ""
        Dim Word_Dec As String
        iDec = 0
        Dim tempStrWord As String

        ' Table positions are counted across StrWord, OtherStrWord and LabelStrWord joined in this
        ' order; changing the order shifts every encoded index.
        tempStrWord = StrWord + OtherStrWord + LabelStrWord
        Word_Dec = ""

        If Len(tempStr) > 0 Then
            For i = 1 To Len(tempStr)
                tempWord = Mid(tempStr, i, 1)
                ' A character with AscW of 250 or more, or with a negative Asc, goes through the
                ' table lookup. Every other character is sent as the single byte that Asc gives.
                If AscW(tempWord) >= 250 Or Asc(tempWord) < 0 Then
                    ' InStr with a binary compare returns the 1-based position or 0, so iDec - 1
                    ' is the 0-based index.
                    iDec = InStr(tempStrWord, tempWord, CompareMethod.Binary)
                    If iDec = 0 Then
                        ' An unknown character becomes a single space byte here, so it uses one
                        ' byte of the slot, not two.
                        Word_Dec = Word_Dec & "20" ' 空格
                    Else
                        ' A found character becomes two bytes: &HFA plus index \ 256, then index
                        ' Mod 256. Position 300 gives index 299, and &HFA00 + 299 = &HFB2B, so the
                        ' bytes are FB and 2B.
                        Word_Dec = Word_Dec & Right("00" + Hex(Val("&HFA00") + iDec - 1), 4)
                    End If
                Else
                    ' Prefixing "00" and keeping the right two digits gives exactly two hex digits
                    ' per single-byte character; for example A (65) becomes 41.
                    Word_Dec = Word_Dec & Right("00" + Hex(Asc(tempWord)), 2)
                End If
            Next
            ' Word_Dec always has an even length, so half of it counts the output bytes exactly.
            ' Each two-digit pair is parsed by Val with an &H prefix.
            For i = 0 To Len(Word_Dec) / 2 - 1
                PLC_Function_Data(Index + i) = Val("&H" & Mid(Word_Dec, i * 2 + 1, 2))
            Next
            ' When the text used fewer than 20 bytes, the remaining entries up to Index + 19 are
            ' set to 32. When it used 20 or more, this loop does not run.
            For i = Len(Word_Dec) / 2 To 19 '清空后述的缓冲区
                PLC_Function_Data(Index + i) = Asc(" ")
            Next
        Else
            ' An empty string blanks all 20 entries of the slot.
            For i = 0 To 19 '清空缓冲区
                PLC_Function_Data(Index + i) = Asc(" ")
            Next
        End If

    End Sub


    '对一个字符串进定位转换
    '条件：入口为一个字符串；出口为一个数组
    Public Sub string_Conversion_A(inString As String, N As UShort)
        ' Packs inString into the ten words IndataConfig(N) to IndataConfig(N + 9), two bytes per
        ' word, with the earlier byte in the low half; string_Conversion_B unpacks the same layout
        ' from InData. The value 511 cannot be a byte, so it marks "empty" in three variables:
        ' tempDat holds a byte waiting for a partner, iDec the byte that completes the word, and
        ' TempDat2 the second byte of a table character still to be placed. All three start at
        ' 511.
        Dim i, x As Int16
        Dim tempWord As String
        Dim nIndex As UInt16
        Dim tempDat As UInt16 = 511
        Dim iDec As UInt16 = 511
        Dim TempDat2 As UInt16 = 511

        Dim nCharNum As Int16


        If Len(inString) > 0 Then
            For i = 1 To Len(inString)

                tempWord = Mid(inString, i, 1)
                If AscW(tempWord) >= 250 Or Asc(tempWord) < 0 Then

                    ' nCharNum counts characters that take two bytes, found or not, so that the
                    ' padding loop below can tell how many bytes were used.
                    nCharNum += 1
                    ' The three tables are searched one after another, and each later match is
                    ' offset by the lengths of the tables before it. This yields the same 1-based
                    ' position that a search of the joined string would give.
                    iDec = InStr(StrWord, tempWord, CompareMethod.Binary) '检索原来的字符是否在缓冲区
                    If iDec = 0 Then

                        iDec = InStr(OtherStrWord, tempWord, CompareMethod.Binary) + Len(StrWord)

                        ' When OtherStrWord has no match, InStr returns 0 and iDec equals
                        ' Len(StrWord) exactly, which is how a miss is detected here. The same
                        ' test on the combined length detects a miss in LabelStrWord.
                        If iDec = Len(StrWord) Then
                            iDec = InStr(LabelStrWord, tempWord, CompareMethod.Binary) + Len(StrWord) + Len(OtherStrWord)
                            If iDec = Len(StrWord) + Len(OtherStrWord) Then iDec = 0
                        End If

                    End If

                    ' A character found in none of the tables is replaced by two spaces (32 and
                    ' 32), so it still takes the two bytes that nCharNum counted for it. The PLC
                    ' encoder uses one space instead.
                    If iDec = 0 Then
                        iDec = 32
                        TempDat2 = 32
                    Else
                        ' A found character becomes a marker byte 250 + index \ 256 followed by
                        ' index Mod 256. Position 300 gives index 299, marker 251 and low byte 43.
                        iDec -= 1
                        TempDat2 = iDec Mod 256
                        iDec = 250 + iDec \ 256

                    End If

                Else
                    ' Any other character produces one byte, and TempDat2 = 511 records that no
                    ' second byte follows.
                    iDec = Asc(tempWord)
                    TempDat2 = 511
                End If

                ' With no byte waiting, the first byte of this character becomes the pending low
                ' byte, and its second byte, if any, moves into iDec. For a single-byte character
                ' iDec becomes 511, so nothing is written yet.
                If tempDat = 511 Then
                    tempDat = iDec
                    iDec = TempDat2
                    TempDat2 = 511
                End If

                ' A word is complete once iDec holds a byte: that byte goes in the high half over
                ' the pending low byte. A second byte left in TempDat2 becomes the next pending
                ' low byte, so a two-byte character may straddle two words.
                If iDec <> 511 Then

                    ' In the tenth word, a marker byte in the high half would lose its index byte,
                    ' so it is written as a space instead.
                    If nIndex = 9 AndAlso iDec >= 250 Then
                        iDec = 32
                    End If

                    IndataConfig(N + nIndex) = (iDec << 8) + tempDat
                    ' Writing the tenth word ends the conversion. Text longer than 20 bytes is cut
                    ' here, and the padding below is skipped.
                    If nIndex >= 9 Then Exit Sub
                    tempDat = TempDat2
                    iDec = 511
                    TempDat2 = 511
                    nIndex += 1
                End If

            Next


            ' After the loop i equals Len(inString) + 1, so x starts one past the number of bytes
            ' used (characters plus nCharNum). A word is written for each even x up to 20: the
            ' first flushes any pending byte with a space in the high half, and the rest are pure
            ' spaces.
            If tempDat = 511 Then tempDat = 32
            iDec = 32
            TempDat2 = 32
            ' Trace for "A" followed by a table character at position 300: word 0 is (251 << 8) +
            ' 65 and tempDat holds 43. Three bytes are used, so x runs from 4 to 20 and writes
            ' words 1 to 9, the first as (32 << 8) + 43 and the rest as &H2020.
            For x = i + nCharNum To 20
                If (x - 1) Mod 2 = 1 Then
                    IndataConfig(N + nIndex) = (iDec << 8) + tempDat
                    nIndex += 1
                    tempDat = 32
                End If
            Next


        Else
            ' An empty string fills all ten words with &H2020 (32 * &H101), two spaces each.
            For i = 0 To 9 '清空后述的缓冲区
                IndataConfig(N + i) = Asc(" ") * &H101
            Next
        End If

    End Sub

    ''' <summary>
    ''' Converts every custom label in Config_string into its fixed slot. Register-image labels go
    ''' through string_Conversion_A, and function labels go through String_Conversion_Postion_PLC
    ''' when a PLC write is pending. The offsets and InitValue(0) conditions here must match those
    ''' in Config_string_Conversion_B, or a label written by one is read back from the wrong place.
    ''' </summary>
    Public Sub Config_string_Conversion_A()
        ' ByteNum is cleared first, so the Len(ByteNum) test at the end reflects only what the
        ' WriteZiKu calls in this run leave in it.
        ByteNum = ""

        ' Each WriteZiKu call comes before the conversion of the same string, so any change it
        ' makes to the character tables is in place before the lookup.
        WriteZiKu(Config_string.传感器1字符串, True)
        ' Sensor label slots start at 310, 361, 404, 451 and 494, and each takes ten words from
        ' its start.
        string_Conversion_A(Config_string.传感器1字符串, 310)

        WriteZiKu(Config_string.传感器2字符串, True)
        string_Conversion_A(Config_string.传感器2字符串, 361)

        WriteZiKu(Config_string.传感器3字符串, True)
        string_Conversion_A(Config_string.传感器3字符串, 404)

        WriteZiKu(Config_string.传感器4字符串, True)
        string_Conversion_A(Config_string.传感器4字符串, 451)

        WriteZiKu(Config_string.传感器5字符串, True)
        string_Conversion_A(Config_string.传感器5字符串, 494)

        WriteZiKu(Config_string.开关量输入口1显示字符串, True)
        ' Input labels start every 15 words from 509 to 674; only the first ten words of each
        ' 15-word block are written here.
        string_Conversion_A(Config_string.开关量输入口1显示字符串, 509)

        WriteZiKu(Config_string.开关量输入口2显示字符串, True)
        string_Conversion_A(Config_string.开关量输入口2显示字符串, 524)

        WriteZiKu(Config_string.开关量输入口3显示字符串, True)
        string_Conversion_A(Config_string.开关量输入口3显示字符串, 539)

        WriteZiKu(Config_string.开关量输入口4显示字符串, True)
        string_Conversion_A(Config_string.开关量输入口4显示字符串, 554)

        WriteZiKu(Config_string.开关量输入口5显示字符串, True)
        string_Conversion_A(Config_string.开关量输入口5显示字符串, 569)

        WriteZiKu(Config_string.开关量输入口6显示字符串, True)
        string_Conversion_A(Config_string.开关量输入口6显示字符串, 584)

        WriteZiKu(Config_string.开关量输入口7显示字符串, True)
        string_Conversion_A(Config_string.开关量输入口7显示字符串, 599)

        WriteZiKu(Config_string.开关量输入口8显示字符串, True)
        string_Conversion_A(Config_string.开关量输入口8显示字符串, 614)

        WriteZiKu(Config_string.开关量输入口9显示字符串, True)
        string_Conversion_A(Config_string.开关量输入口9显示字符串, 629)

        WriteZiKu(Config_string.开关量输入口10显示字符串, True)

        string_Conversion_A(Config_string.开关量输入口10显示字符串, 644)

        WriteZiKu(Config_string.开关量输入口11显示字符串, True)
        string_Conversion_A(Config_string.开关量输入口11显示字符串, 659)

        WriteZiKu(Config_string.开关量输入口12显示字符串, True)
        string_Conversion_A(Config_string.开关量输入口12显示字符串, 674)
        '维护
        If InitValue(0) = "HGM9310MPU(CAN)" Or InitValue(0) = "HGM9320MPU(CAN)" Then

            ' These three blocks sit 20 words apart at 1257, 1277 and 1297. The eight that follow
            ' are packed back to back every 10 words from 2843, which is exactly the size
            ' string_Conversion_A writes, so no spare words lie between them.
            WriteZiKu(Config_string.维护1报警显示字符串, True)
            string_Conversion_A(Config_string.维护1报警显示字符串, 1257)

            WriteZiKu(Config_string.维护2报警显示字符串, True)
            string_Conversion_A(Config_string.维护2报警显示字符串, 1277)

            WriteZiKu(Config_string.维护3报警显示字符串, True)
            string_Conversion_A(Config_string.维护3报警显示字符串, 1297)

            '第二扩展模块可编程传感器字符串
            WriteZiKu(Config_string.扩展AIN8模块可编程传感器1显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN8模块可编程传感器1显示字符串, 2843)

            WriteZiKu(Config_string.扩展AIN8模块可编程传感器2显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN8模块可编程传感器2显示字符串, 2853)

            WriteZiKu(Config_string.扩展AIN8模块可编程传感器3显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN8模块可编程传感器3显示字符串, 2863)

            WriteZiKu(Config_string.扩展AIN8模块可编程传感器4显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN8模块可编程传感器4显示字符串, 2873)

            WriteZiKu(Config_string.扩展AIN8模块可编程传感器5显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN8模块可编程传感器5显示字符串, 2883)

            WriteZiKu(Config_string.扩展AIN8模块可编程传感器6显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN8模块可编程传感器6显示字符串, 2893)

            WriteZiKu(Config_string.扩展AIN8模块可编程传感器7显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN8模块可编程传感器7显示字符串, 2903)

            WriteZiKu(Config_string.扩展AIN8模块可编程传感器8显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN8模块可编程传感器8显示字符串, 2913)

        End If
        '第三扩展模块输入口自定义字符串
        If InitValue(0) = "HGM9520" Or InitValue(0) = "HGM9510" Or InitValue(0) = "HGM9530" Or InitValue(0) = "HGM9540" Or InitValue(0) = "HGM9310MPU(CAN)" Or InitValue(0) = "HGM9320MPU(CAN)" Then
            ' The sixteen expansion input labels are spaced 15 words apart, from 1314 to 1539, and
            ' are converted only for the InitValue(0) values listed in the condition above.
            WriteZiKu(Config_string.扩展输入口1显示字符串, True)
            string_Conversion_A(Config_string.扩展输入口1显示字符串, 1314)

            WriteZiKu(Config_string.扩展输入口2显示字符串, True)
            string_Conversion_A(Config_string.扩展输入口2显示字符串, 1329)

            WriteZiKu(Config_string.扩展输入口3显示字符串, True)
            string_Conversion_A(Config_string.扩展输入口3显示字符串, 1344)

            WriteZiKu(Config_string.扩展输入口4显示字符串, True)
            string_Conversion_A(Config_string.扩展输入口4显示字符串, 1359)

            WriteZiKu(Config_string.扩展输入口5显示字符串, True)
            string_Conversion_A(Config_string.扩展输入口5显示字符串, 1374)

            WriteZiKu(Config_string.扩展输入口6显示字符串, True)
            string_Conversion_A(Config_string.扩展输入口6显示字符串, 1389)

            WriteZiKu(Config_string.扩展输入口7显示字符串, True)
            string_Conversion_A(Config_string.扩展输入口7显示字符串, 1404)

            WriteZiKu(Config_string.扩展输入口8显示字符串, True)
            string_Conversion_A(Config_string.扩展输入口8显示字符串, 1419)

            WriteZiKu(Config_string.扩展输入口9显示字符串, True)
            string_Conversion_A(Config_string.扩展输入口9显示字符串, 1434)

            WriteZiKu(Config_string.扩展输入口10显示字符串, True)
            string_Conversion_A(Config_string.扩展输入口10显示字符串, 1449)

            WriteZiKu(Config_string.扩展输入口11显示字符串, True)
            string_Conversion_A(Config_string.扩展输入口11显示字符串, 1464)

            WriteZiKu(Config_string.扩展输入口12显示字符串, True)
            string_Conversion_A(Config_string.扩展输入口12显示字符串, 1479)
            WriteZiKu(Config_string.扩展输入口13显示字符串, True)
            string_Conversion_A(Config_string.扩展输入口13显示字符串, 1494)

            WriteZiKu(Config_string.扩展输入口14显示字符串, True)
            string_Conversion_A(Config_string.扩展输入口14显示字符串, 1509)

            WriteZiKu(Config_string.扩展输入口15显示字符串, True)
            string_Conversion_A(Config_string.扩展输入口15显示字符串, 1524)

            WriteZiKu(Config_string.扩展输入口16显示字符串, True)
            string_Conversion_A(Config_string.扩展输入口16显示字符串, 1539)
        End If
        '第四扩展模块可编程传感器自定义字符串
        If InitValue(0) = "HGM9530" Or InitValue(0) = "HGM9540" Or InitValue(0) = "HGM9310MPU(CAN)" Or InitValue(0) = "HGM9320MPU(CAN)" Then
            ' Twenty blocks spaced 43 words apart: 1624 to 2011 for the first group and 2062 to
            ' 2449 for the second.
            WriteZiKu(Config_string.扩展AIN24模块1可编程传感器15显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN24模块1可编程传感器15显示字符串, 1624)

            WriteZiKu(Config_string.扩展AIN24模块1可编程传感器16显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN24模块1可编程传感器16显示字符串, 1667)

            WriteZiKu(Config_string.扩展AIN24模块1可编程传感器17显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN24模块1可编程传感器17显示字符串, 1710)

            WriteZiKu(Config_string.扩展AIN24模块1可编程传感器18显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN24模块1可编程传感器18显示字符串, 1753)

            WriteZiKu(Config_string.扩展AIN24模块1可编程传感器19显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN24模块1可编程传感器19显示字符串, 1796)

            WriteZiKu(Config_string.扩展AIN24模块1可编程传感器20显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN24模块1可编程传感器20显示字符串, 1839)

            WriteZiKu(Config_string.扩展AIN24模块1可编程传感器21显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN24模块1可编程传感器21显示字符串, 1882)

            WriteZiKu(Config_string.扩展AIN24模块1可编程传感器22显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN24模块1可编程传感器22显示字符串, 1925)

            WriteZiKu(Config_string.扩展AIN24模块1可编程传感器23显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN24模块1可编程传感器23显示字符串, 1968)

            WriteZiKu(Config_string.扩展AIN24模块1可编程传感器24显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN24模块1可编程传感器24显示字符串, 2011)

            WriteZiKu(Config_string.扩展AIN24模块2可编程传感器15显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN24模块2可编程传感器15显示字符串, 2062)

            WriteZiKu(Config_string.扩展AIN24模块2可编程传感器16显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN24模块2可编程传感器16显示字符串, 2105)

            WriteZiKu(Config_string.扩展AIN24模块2可编程传感器17显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN24模块2可编程传感器17显示字符串, 2148)

            WriteZiKu(Config_string.扩展AIN24模块2可编程传感器18显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN24模块2可编程传感器18显示字符串, 2191)

            WriteZiKu(Config_string.扩展AIN24模块2可编程传感器19显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN24模块2可编程传感器19显示字符串, 2234)

            WriteZiKu(Config_string.扩展AIN24模块2可编程传感器20显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN24模块2可编程传感器20显示字符串, 2277)

            WriteZiKu(Config_string.扩展AIN24模块2可编程传感器21显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN24模块2可编程传感器21显示字符串, 2320)

            WriteZiKu(Config_string.扩展AIN24模块2可编程传感器22显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN24模块2可编程传感器22显示字符串, 2363)

            WriteZiKu(Config_string.扩展AIN24模块2可编程传感器23显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN24模块2可编程传感器23显示字符串, 2406)

            WriteZiKu(Config_string.扩展AIN24模块2可编程传感器24显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN24模块2可编程传感器24显示字符串, 2449)
        End If
        '扩展AIN8模块可编程传感器自定义字符串
        If InitValue(0) = "HGM9530" Or InitValue(0) = "HGM9540" Then

            ' Eight more blocks spaced 43 words apart start at 2958. The last ends at word 3259 +
            ' 9 = 3268, inside the 3306-entry array.
            WriteZiKu(Config_string.EXP_AIN8_Normal_1, True)
            string_Conversion_A(Config_string.EXP_AIN8_Normal_1, 2958)

            WriteZiKu(Config_string.EXP_AIN8_Normal_2, True)
            string_Conversion_A(Config_string.EXP_AIN8_Normal_2, 3001)

            WriteZiKu(Config_string.EXP_AIN8_Normal_3, True)
            string_Conversion_A(Config_string.EXP_AIN8_Normal_3, 3044)

            WriteZiKu(Config_string.EXP_AIN8_Normal_4, True)
            string_Conversion_A(Config_string.EXP_AIN8_Normal_4, 3087)

            WriteZiKu(Config_string.EXP_AIN8_Normal_5, True)
            string_Conversion_A(Config_string.EXP_AIN8_Normal_5, 3130)

            WriteZiKu(Config_string.EXP_AIN8_Normal_6, True)
            string_Conversion_A(Config_string.EXP_AIN8_Normal_6, 3173)

            WriteZiKu(Config_string.EXP_AIN8_Normal_7, True)
            string_Conversion_A(Config_string.EXP_AIN8_Normal_7, 3216)

            WriteZiKu(Config_string.EXP_AIN8_Normal_8, True)
            string_Conversion_A(Config_string.EXP_AIN8_Normal_8, 3259)
        End If
        '函数
        If ComCmd.WritePLC Then
            ' Function labels go to PLC_Function_Data instead of IndataConfig, in slots 30 entries
            ' apart from 10 to 580. They are encoded only while ComCmd.WritePLC is set, and
            ' WriteConfig clears that flag before it calls WritePLCData.
            WriteZiKu(Config_string.函数1显示字符串, True)
            String_Conversion_Postion_PLC(Config_string.函数1显示字符串, 10)

            WriteZiKu(Config_string.函数2显示字符串, True)
            String_Conversion_Postion_PLC(Config_string.函数2显示字符串, 40)

            WriteZiKu(Config_string.函数3显示字符串, True)
            String_Conversion_Postion_PLC(Config_string.函数3显示字符串, 70)

            WriteZiKu(Config_string.函数4显示字符串, True)
            String_Conversion_Postion_PLC(Config_string.函数4显示字符串, 100)

            WriteZiKu(Config_string.函数5显示字符串, True)
            String_Conversion_Postion_PLC(Config_string.函数5显示字符串, 130)

            WriteZiKu(Config_string.函数6显示字符串, True)
            String_Conversion_Postion_PLC(Config_string.函数6显示字符串, 160)

            WriteZiKu(Config_string.函数7显示字符串, True)
            String_Conversion_Postion_PLC(Config_string.函数7显示字符串, 190)

            WriteZiKu(Config_string.函数8显示字符串, True)
            String_Conversion_Postion_PLC(Config_string.函数8显示字符串, 220)

            WriteZiKu(Config_string.函数9显示字符串, True)
            String_Conversion_Postion_PLC(Config_string.函数9显示字符串, 250)

            WriteZiKu(Config_string.函数10显示字符串, True)
            String_Conversion_Postion_PLC(Config_string.函数10显示字符串, 280)

            WriteZiKu(Config_string.函数11显示字符串, True)
            String_Conversion_Postion_PLC(Config_string.函数11显示字符串, 310)

            WriteZiKu(Config_string.函数12显示字符串, True)
            String_Conversion_Postion_PLC(Config_string.函数12显示字符串, 340)

            WriteZiKu(Config_string.函数13显示字符串, True)
            String_Conversion_Postion_PLC(Config_string.函数13显示字符串, 370)

            WriteZiKu(Config_string.函数14显示字符串, True)
            String_Conversion_Postion_PLC(Config_string.函数14显示字符串, 400)

            WriteZiKu(Config_string.函数15显示字符串, True)
            String_Conversion_Postion_PLC(Config_string.函数15显示字符串, 430)

            WriteZiKu(Config_string.函数16显示字符串, True)
            String_Conversion_Postion_PLC(Config_string.函数16显示字符串, 460)

            WriteZiKu(Config_string.函数17显示字符串, True)
            String_Conversion_Postion_PLC(Config_string.函数17显示字符串, 490)

            WriteZiKu(Config_string.函数18显示字符串, True)
            String_Conversion_Postion_PLC(Config_string.函数18显示字符串, 520)

            WriteZiKu(Config_string.函数19显示字符串, True)
            String_Conversion_Postion_PLC(Config_string.函数19显示字符串, 550)

            WriteZiKu(Config_string.函数20显示字符串, True)
            String_Conversion_Postion_PLC(Config_string.函数20显示字符串, 580)
        End If

        ' The message appears only when USB_Com is False and ByteNum still holds text after all
        ' the WriteZiKu calls. The progress bar and cancel button are hidden before the dialog
        ' opens.
        If USB_Com = False And Len(ByteNum) > 0 Then
            FrmMain.ToolStripProgressBar1.Visible = False
            FrmMain.TLSBtnCancel.Visible = False
            MsgBox(Info(ParaSet.info_Text.用户自定标签中存在以下新的字符_您可以通过USB连接后写入_或者您选择其它字符代替), MsgBoxStyle.Critical)

        End If

    End Sub

    ''' <summary>
    ''' Decodes the 20-byte slot that starts at PLC_Function_Data(N), the reverse of
    ''' String_Conversion_Postion_PLC. A byte of 250 or more joins with the next byte to give a
    ''' 1-based position in the joined tables, and n1 is advanced inside the loop so that the next
    ''' byte is not decoded again: bytes FB and 2B give (251 - 250) * 256 + 43 + 1 = 300. Other
    ''' bytes pass through ChrW, and Trim drops the space padding at both ends.
    ''' </summary>
    Public Function Position_Conversion_String_PLC(N As Integer) As String '出口为一个字符串

        Dim n1 As Integer
        Dim tData As String
        Dim tempStr As String
        tempStr = StrWord + OtherStrWord + LabelStrWord
        Position_Conversion_String_PLC = ""

        For n1 = 0 To 19
            If PLC_Function_Data(N + n1) >= 250 Then
                Position_Conversion_String_PLC = Position_Conversion_String_PLC + Mid(tempStr, (PLC_Function_Data(N + n1) - 250) * 256 + PLC_Function_Data(N + n1 + 1) + 1, 1)
                n1 = n1 + 1
            Else
                Position_Conversion_String_PLC = Position_Conversion_String_PLC + ChrW(PLC_Function_Data(N + n1))
            End If
        Next
        tData = Position_Conversion_String_PLC
        Position_Conversion_String_PLC = Trim(tData)
    End Function


    ''' <summary>
    ''' Unpacks the ten words InData(N) to InData(N + 9) laid out by string_Conversion_A. Each word
    ''' is byte-swapped into ii, so ii &gt;&gt; 8 is the first byte and ii And &amp;HFF the second.
    ''' iii carries a marker byte from the previous word whose index byte starts the current word; 0
    ''' means none.
    ''' </summary>
    Public Function string_Conversion_B(N As Short) As String '出口为一个字符串

        Dim i As Byte = 0
        Dim ii As UShort = 0
        Dim iii As UShort = 0
        Dim tData As String
        Dim tempInData As UShort = 0

        string_Conversion_B = ""

        For i = 0 To 9
            tempInData = InData(N + i)
            ' Example: a stored &HFB41 gives ii = &H41FB, so the first byte is 65 and the second
            ' 251.
            ii = (tempInData And &HFF) * 256 + (tempInData >> 8) ' 给最终的显示

            If iii = 0 Then
                ' An ii of 64000 (&HFA00) or more means the first byte is a marker, so the whole
                ' word is one table character with index ((ii >> 8) - 250) * 256 + (ii And &HFF).
                If ii >= 64000 Then
                    tempInData = ((ii >> 8) - 250) * 256 + (ii And &HFF)
                    ' An index past the end of all three tables becomes two spaces. Otherwise the
                    ' index is reduced by the lengths of the tables before it and read with Mid,
                    ' whose positions start at 1.
                    If tempInData >= Len(StrWord) + Len(OtherStrWord) + Len(LabelStrWord) Then
                        string_Conversion_B += "  "
                    ElseIf tempInData >= Len(StrWord) + Len(OtherStrWord) Then
                        tempInData = tempInData - (Len(StrWord) + Len(OtherStrWord))
                        string_Conversion_B += Mid(LabelStrWord, tempInData + 1, 1)
                    ElseIf tempInData >= Len(StrWord) Then
                        tempInData = tempInData - (Len(StrWord))
                        string_Conversion_B += Mid(OtherStrWord, tempInData + 1, 1)
                    Else
                        string_Conversion_B += Mid(StrWord, tempInData + 1, 1)
                    End If
                Else
                    ' The first byte is a plain character. A second byte of 250 or more is kept in
                    ' iii as a marker, because its index byte is in the next word.
                    string_Conversion_B += Chr(ii >> 8) ' 给最终的显示
                    If (ii And &HFF) >= 250 Then
                        iii = ii And &HFF
                    Else
                        string_Conversion_B += Chr(ii And &HFF) ' 给最终的显示
                        iii = 0
                    End If
                End If
            Else '不是第一个字节
                ' Continuing the example, a following word &H202B gives ii = &H2B20 and index (251
                ' - 250) * 256 + 43 = 299, the character at position 300 counting across the
                ' tables. The 32 in its second half becomes a space, and iii returns to 0.
                tempInData = (iii - 250) * 256 + (ii >> 8)
                ' An index past the end of LabelStrWord makes Mid return an empty string, so
                ' nothing is added for it.
                If tempInData >= Len(StrWord) + Len(OtherStrWord) Then
                    tempInData = tempInData - (Len(StrWord) + Len(OtherStrWord))
                    string_Conversion_B += Mid(LabelStrWord, tempInData + 1, 1)
                ElseIf tempInData >= Len(StrWord) Then
                    tempInData = tempInData - (Len(StrWord))
                    string_Conversion_B += Mid(OtherStrWord, tempInData + 1, 1)
                Else
                    string_Conversion_B += Mid(StrWord, tempInData + 1, 1)
                End If
                If (ii And &HFF) >= 250 Then
                    iii = ii And &HFF
                Else
                    string_Conversion_B += Chr(ii And &HFF) ' 给最终的显示
                    iii = 0
                End If
            End If

        Next

        tData = string_Conversion_B
        ' Trim removes the space padding that string_Conversion_A added at the end, and any spaces
        ' at the start.
        string_Conversion_B = Trim(tData)

    End Function

    ''' <summary>
    ''' Fills Config_string by decoding whatever InData holds at these offsets, not IndataConfig.
    ''' ReadConfig calls it only after ReadModConfig reports success. Register offsets and
    ''' InitValue(0) groups mirror Config_string_Conversion_A.
    ''' </summary>
    Public Sub Config_string_Conversion_B()

        Config_string.传感器1字符串 = string_Conversion_B(310)
        Config_string.传感器2字符串 = string_Conversion_B(361)
        Config_string.传感器3字符串 = string_Conversion_B(404)
        Config_string.传感器4字符串 = string_Conversion_B(451)
        Config_string.传感器5字符串 = string_Conversion_B(494)

        Config_string.开关量输入口1显示字符串 = string_Conversion_B(509)
        Config_string.开关量输入口2显示字符串 = string_Conversion_B(524)
        Config_string.开关量输入口3显示字符串 = string_Conversion_B(539)
        Config_string.开关量输入口4显示字符串 = string_Conversion_B(554)
        Config_string.开关量输入口5显示字符串 = string_Conversion_B(569)
        Config_string.开关量输入口6显示字符串 = string_Conversion_B(584)
        Config_string.开关量输入口7显示字符串 = string_Conversion_B(599)
        Config_string.开关量输入口8显示字符串 = string_Conversion_B(614)
        Config_string.开关量输入口9显示字符串 = string_Conversion_B(629)
        Config_string.开关量输入口10显示字符串 = string_Conversion_B(644)
        Config_string.开关量输入口11显示字符串 = string_Conversion_B(659)
        Config_string.开关量输入口12显示字符串 = string_Conversion_B(674)
        '维护
        If InitValue(0) = "HGM9310MPU(CAN)" Or InitValue(0) = "HGM9320MPU(CAN)" Then

            Config_string.维护1报警显示字符串 = string_Conversion_B(1257)
            Config_string.维护2报警显示字符串 = string_Conversion_B(1277)
            Config_string.维护3报警显示字符串 = string_Conversion_B(1297)
            '第二扩展模块可编程传感器字符串
            Config_string.扩展AIN8模块可编程传感器1显示字符串 = string_Conversion_B(2843)

            Config_string.扩展AIN8模块可编程传感器2显示字符串 = string_Conversion_B(2853)

            Config_string.扩展AIN8模块可编程传感器3显示字符串 = string_Conversion_B(2863)

            Config_string.扩展AIN8模块可编程传感器4显示字符串 = string_Conversion_B(2873)

            Config_string.扩展AIN8模块可编程传感器5显示字符串 = string_Conversion_B(2883)

            Config_string.扩展AIN8模块可编程传感器6显示字符串 = string_Conversion_B(2893)

            Config_string.扩展AIN8模块可编程传感器7显示字符串 = string_Conversion_B(2903)

            Config_string.扩展AIN8模块可编程传感器8显示字符串 = string_Conversion_B(2913)
        End If

        '第三扩展模块输入口自定义字符串
        If InitValue(0) = "HGM9510" Or InitValue(0) = "HGM9520" Or InitValue(0) = "HGM9530" Or InitValue(0) = "HGM9540" Or InitValue(0) = "HGM9310MPU(CAN)" Or InitValue(0) = "HGM9320MPU(CAN)" Then
            Config_string.扩展输入口1显示字符串 = string_Conversion_B(1314)
            Config_string.扩展输入口2显示字符串 = string_Conversion_B(1329)
            Config_string.扩展输入口3显示字符串 = string_Conversion_B(1344)
            Config_string.扩展输入口4显示字符串 = string_Conversion_B(1359)
            Config_string.扩展输入口5显示字符串 = string_Conversion_B(1374)
            Config_string.扩展输入口6显示字符串 = string_Conversion_B(1389)
            Config_string.扩展输入口7显示字符串 = string_Conversion_B(1404)
            Config_string.扩展输入口8显示字符串 = string_Conversion_B(1419)
            Config_string.扩展输入口9显示字符串 = string_Conversion_B(1434)
            Config_string.扩展输入口10显示字符串 = string_Conversion_B(1449)
            Config_string.扩展输入口11显示字符串 = string_Conversion_B(1464)
            Config_string.扩展输入口12显示字符串 = string_Conversion_B(1479)
            Config_string.扩展输入口13显示字符串 = string_Conversion_B(1494)
            Config_string.扩展输入口14显示字符串 = string_Conversion_B(1509)
            Config_string.扩展输入口15显示字符串 = string_Conversion_B(1524)
            Config_string.扩展输入口16显示字符串 = string_Conversion_B(1539)
        End If
        '第四扩展模块可编程传感器自定义字符串

        If InitValue(0) = "HGM9530" Or InitValue(0) = "HGM9540" Or InitValue(0) = "HGM9310MPU(CAN)" Or InitValue(0) = "HGM9320MPU(CAN)" Then
            Config_string.扩展AIN24模块1可编程传感器15显示字符串 = string_Conversion_B(1624)
            Config_string.扩展AIN24模块1可编程传感器16显示字符串 = string_Conversion_B(1667)
            Config_string.扩展AIN24模块1可编程传感器17显示字符串 = string_Conversion_B(1710)
            Config_string.扩展AIN24模块1可编程传感器18显示字符串 = string_Conversion_B(1753)
            Config_string.扩展AIN24模块1可编程传感器19显示字符串 = string_Conversion_B(1796)
            Config_string.扩展AIN24模块1可编程传感器20显示字符串 = string_Conversion_B(1839)
            Config_string.扩展AIN24模块1可编程传感器21显示字符串 = string_Conversion_B(1882)
            Config_string.扩展AIN24模块1可编程传感器22显示字符串 = string_Conversion_B(1925)
            Config_string.扩展AIN24模块1可编程传感器23显示字符串 = string_Conversion_B(1968)
            Config_string.扩展AIN24模块1可编程传感器24显示字符串 = string_Conversion_B(2011)

            Config_string.扩展AIN24模块2可编程传感器15显示字符串 = string_Conversion_B(2062)
            Config_string.扩展AIN24模块2可编程传感器16显示字符串 = string_Conversion_B(2105)
            Config_string.扩展AIN24模块2可编程传感器17显示字符串 = string_Conversion_B(2148)
            Config_string.扩展AIN24模块2可编程传感器18显示字符串 = string_Conversion_B(2191)
            Config_string.扩展AIN24模块2可编程传感器19显示字符串 = string_Conversion_B(2234)
            Config_string.扩展AIN24模块2可编程传感器20显示字符串 = string_Conversion_B(2277)
            Config_string.扩展AIN24模块2可编程传感器21显示字符串 = string_Conversion_B(2320)
            Config_string.扩展AIN24模块2可编程传感器22显示字符串 = string_Conversion_B(2363)
            Config_string.扩展AIN24模块2可编程传感器23显示字符串 = string_Conversion_B(2406)
            Config_string.扩展AIN24模块2可编程传感器24显示字符串 = string_Conversion_B(2449)
        End If
        '扩展AIN8模块可编程传感器自定义字符串
        If InitValue(0) = "HGM9530" Or InitValue(0) = "HGM9540" Then

            Config_string.EXP_AIN8_Normal_1 = string_Conversion_B(2958)

            Config_string.EXP_AIN8_Normal_2 = string_Conversion_B(3001)

            Config_string.EXP_AIN8_Normal_3 = string_Conversion_B(3044)

            Config_string.EXP_AIN8_Normal_4 = string_Conversion_B(3087)

            Config_string.EXP_AIN8_Normal_5 = string_Conversion_B(3130)

            Config_string.EXP_AIN8_Normal_6 = string_Conversion_B(3173)

            Config_string.EXP_AIN8_Normal_7 = string_Conversion_B(3216)

            Config_string.EXP_AIN8_Normal_8 = string_Conversion_B(3259)

        End If
        '函数
        If ((RealTimeData(170) = 9311) Or (RealTimeData(170) = 9321)) And (RealTimeData(171) >= 12) Or (RealTimeData(170) = 9510 Or RealTimeData(170) = 9520 Or RealTimeData(170) = 9530 Or RealTimeData(170) = 9540) And (RealTimeData(171) >= 26) Then
            ' And binds tighter than Or, so the condition above reads as (9311 or 9321 with
            ' RealTimeData(171) of 12 or more) Or (9510, 9520, 9530 or 9540 with 26 or more). For
            ' example, 9520 with 17 fails, while 9321 with 12 passes. The twenty function labels
            ' come from the same slots, 30 entries apart, that the writer fills.
            Config_string.函数1显示字符串 = Position_Conversion_String_PLC(10)
            Config_string.函数2显示字符串 = Position_Conversion_String_PLC(40)
            Config_string.函数3显示字符串 = Position_Conversion_String_PLC(70)
            Config_string.函数4显示字符串 = Position_Conversion_String_PLC(100)
            Config_string.函数5显示字符串 = Position_Conversion_String_PLC(130)
            Config_string.函数6显示字符串 = Position_Conversion_String_PLC(160)
            Config_string.函数7显示字符串 = Position_Conversion_String_PLC(190)
            Config_string.函数8显示字符串 = Position_Conversion_String_PLC(220)
            Config_string.函数9显示字符串 = Position_Conversion_String_PLC(250)
            Config_string.函数10显示字符串 = Position_Conversion_String_PLC(280)
            Config_string.函数11显示字符串 = Position_Conversion_String_PLC(310)
            Config_string.函数12显示字符串 = Position_Conversion_String_PLC(340)
            Config_string.函数13显示字符串 = Position_Conversion_String_PLC(370)
            Config_string.函数14显示字符串 = Position_Conversion_String_PLC(400)
            Config_string.函数15显示字符串 = Position_Conversion_String_PLC(430)
            Config_string.函数16显示字符串 = Position_Conversion_String_PLC(460)
            Config_string.函数17显示字符串 = Position_Conversion_String_PLC(490)
            Config_string.函数18显示字符串 = Position_Conversion_String_PLC(520)
            Config_string.函数19显示字符串 = Position_Conversion_String_PLC(550)
            Config_string.函数20显示字符串 = Position_Conversion_String_PLC(580)
        End If

    End Sub


    '参数读取
    Public Function ReadConfig() As Boolean

        ' Returns its default False when Com_Hold is set, without touching ReadWriteFlag or
        ' Config_string.
        If NorleNix.Common.Com_Hold Then Exit Function
        ReadWriteFlag = False

        ' If the register read fails, the decode below is skipped, so the label strings keep their
        ' previous values.
        If ReadModConfig() = False Then
            ReadConfig = False
            Exit Function
        End If

        Config_string_Conversion_B()
        ReadConfig = True
    End Function

    '参数设置
    Public Function WriteConfig() As Boolean
        Dim ConfigOkFlag As Boolean
        Dim InterData As UShort = 0

        ConfigOkFlag = True

        ' Returns False at once when Com_Hold is set, before any entry is compared or written.
        If NorleNix.Common.Com_Hold Then Exit Function

        ' Walks every index of IndataConfig and sends, one register at a time, only the entries
        ' whose value differs from ModConfig. ModConfig is read here but never updated.
        For i As Integer = 0 To (IndataConfig.GetLongLength(0) - 1)

            ' CancelFlag must stay True for any write to happen. Once it is False, the ElseIf
            ' below ends the function with False on the next index, even an unchanged one.
            If (ModConfig(i) <> IndataConfig(i)) And CancelFlag Then

                ' ConfigOkFlag True means skip. Each changed entry starts out skipped, and every
                ' range below that claims its index puts a register number in InterData and clears
                ' the flag. An index that no range claims is never sent.
                ConfigOkFlag = True

                ' The base ranges apply to every RealTimeData(170) value: indices 0 to 25 go to
                ' 1000 to 1025, 26 to 38 to 1100 onward, and so on up to 890 to 899 at 4200
                ' onward. For instance, index 300 falls in 277 to 503 and becomes 2000 + 23 =
                ' 2023.
                If i < 26 Then
                    InterData = 1000 + i
                    ConfigOkFlag = False
                End If

                If i >= 26 And i < 39 Then
                    InterData = 1100 + i - 26
                    ConfigOkFlag = False
                End If

                If i >= 39 And i < 77 Then
                    InterData = 1200 + i - 39
                    ConfigOkFlag = False
                End If

                If i >= 77 And i < 116 Then
                    InterData = 1300 + i - 77
                    ConfigOkFlag = False
                End If
                If i >= 116 And i < 135 Then
                    InterData = 1400 + i - 116
                    ConfigOkFlag = False
                End If
                If i >= 135 And i < 142 Then
                    InterData = 1500 + i - 135
                    ConfigOkFlag = False
                End If
                If i >= 142 And i < 152 Then ';10 
                    InterData = 1600 + i - 142
                    ConfigOkFlag = False
                End If
                If i >= 152 And i < 259 Then
                    InterData = 1700 + i - 152
                    ConfigOkFlag = False
                End If
                If i >= 259 And i < 277 Then
                    InterData = 1900 + i - 259
                    ConfigOkFlag = False
                End If
                If i >= 277 And i < 504 Then
                    InterData = 2000 + i - 277
                    ConfigOkFlag = False
                End If
                Dim tt As Short = 0
                If RealTimeData(170) = 9510 Or RealTimeData(170) = 9520 Or RealTimeData(170) = 9610 _
                    Or RealTimeData(170) = 9620 Or RealTimeData(170) = 9560 Or RealTimeData(170) = 9311 Or RealTimeData(170) = 9321 Or RealTimeData(170) = 9530 Or
               RealTimeData(170) = 9540 Then
                    ' tt sets how many indices just below 684 are left out. For the listed
                    ' RealTimeData(170) values, indices 504 to 623 map to 2500 to 2619 and 624 to
                    ' 683 are skipped. For any other value, 504 to 608 map to 2500 to 2604 and 609
                    ' to 683 are skipped.
                    tt = 60
                Else
                    tt = 75
                End If
                If i >= 504 And i < (684 - tt) Then
                    InterData = 2500 + i - 504
                    ConfigOkFlag = False

                End If

                If i >= (684 - tt) And i < 684 Then
                    ' Continue For jumps straight to the next index, so skipped entries also miss
                    ' the progress bar update at the end of the loop body.
                    Continue For
                End If
                If i >= 684 And i < 870 Then
                    ' When RealTimeData(170) is 9120, indices 770 to 869 are skipped the same way,
                    ' leaving 684 to 769 mapped to 3000 to 3085.
                    If RealTimeData(170) = 9120 AndAlso i >= 770 Then
                        Continue For
                    End If
                    InterData = 3000 + i - (684)
                    ConfigOkFlag = False
                End If
                If i >= 870 And i < 880 Then
                    InterData = 4000 + i - 870
                    ConfigOkFlag = False
                End If
                If i >= 880 And i < 890 Then
                    InterData = 4100 + i - 880
                    ConfigOkFlag = False
                End If
                If i >= 890 And i < 900 Then
                    InterData = 4200 + i - 890
                    ConfigOkFlag = False
                End If

                ' This block adds mappings only for the listed RealTimeData(170) values. Within
                ' it, 900 to 918 go to 1026 to 1044, 919 to 933 to 1419 to 1433, 934 to 957 to
                ' 1610 to 1633, and 958 to 1061 to 4300 to 4403.
                If (RealTimeData(170) = "9510" Or RealTimeData(170) = "9520" Or RealTimeData(170) = "9610" Or RealTimeData(170) = "9620" Or RealTimeData(170) = "9560" Or RealTimeData(170) = "9580" _
                        Or RealTimeData(170) = 9311 Or RealTimeData(170) = 9321 Or RealTimeData(170) = 9530 Or RealTimeData(170) = 9540) Then

                    If i >= 900 And i < 900 + 19 Then
                        InterData = 1026 + i - 900
                        ConfigOkFlag = False
                    End If
                    If i >= 900 + 19 And i < 919 + 15 Then
                        InterData = 1419 + i - (919)
                        ConfigOkFlag = False
                    End If
                    If i >= 900 + 34 And i < 958 Then
                        InterData = 1610 + i - (900 + 34)
                        ConfigOkFlag = False
                    End If
                    If i >= 958 And i < 1062 Then    ' PLC   104
                        InterData = 4300 + i - 958
                        ConfigOkFlag = False
                    End If


                    ' Indices 1307 to 1548 map to 5000 onward and 1549 to 1582 to 6000 onward.
                    ' This applies to 9510 through 9540, and to 9311 or 9321 only when
                    ' RealTimeData(171) is 13 or more.
                    If RealTimeData(170) = 9510 Or RealTimeData(170) = 9520 Or RealTimeData(170) = 9530 Or RealTimeData(170) = 9540 Then
                        If i >= 1307 And i < 1549 Then 'PLC轴承温度
                            InterData = 5000 + i - 1307
                            ConfigOkFlag = False
                        End If
                        If i >= 1549 And i < 1583 Then 'PLC 电站功率
                            InterData = 6000 + i - 1549
                            ConfigOkFlag = False
                        End If
                    End If

                    If RealTimeData(170) = 9311 Or RealTimeData(170) = 9321 Then
                        If RealTimeData(171) >= 13 Then
                            If i >= 1307 And i < 1549 Then 'PLC轴承温度
                                InterData = 5000 + i - 1307
                                ConfigOkFlag = False
                            End If
                            If i >= 1549 And i < 1583 Then 'PLC 电站功率
                                InterData = 6000 + i - 1549
                                ConfigOkFlag = False
                            End If
                        End If
                    End If

                    ' With WriteSync False, the listed offsets inside 958 to 1061 are turned back
                    ' to skip after the mapping above. For example, index 963 (958 + 5) is not
                    ' sent although it maps to 4305. No later range covers 958 to 1061, so this
                    ' decision stands.
                    If WriteSync = False Then
                        If i >= 958 And i < 1062 Then
                            Select Case i
                                Case 958 + 5
                                    ConfigOkFlag = True
                                Case 958 + 7, 958 + 8
                                    ConfigOkFlag = True
                                Case 958 + 10, 958 + 11, 958 + 12, 958 + 13
                                    ConfigOkFlag = True
                                Case 958 + 15, 958 + 16
                                    ConfigOkFlag = True
                                Case 958 + 18 To 958 + 37
                                    ConfigOkFlag = True
                                Case 958 + 40
                                    ConfigOkFlag = True
                                Case 958 + 51, 958 + 52, 958 + 53, 958 + 54
                                    ConfigOkFlag = True
                                Case 958 + 59, 958 + 60
                                    ConfigOkFlag = True
                            End Select
                        End If
                    End If

                    ' For 9311 and 9321 only: 1158 to 1182 map to 1634 to 1658, 1183 to 1246 to
                    ' 1918 to 1981, and 1247 to 1306 to 4600 to 4659.
                    If RealTimeData(170) = 9311 Or RealTimeData(170) = 9321 Then
                        If (i >= 1158 And i < 1183) Then
                            InterData = 1634 + i - 1158
                            ConfigOkFlag = False
                        End If
                        If (i >= 1183 And i < 1247) Then
                            InterData = 1918 + i - 1183
                            ConfigOkFlag = False
                        End If
                        If (i >= 1247 And i < 1307) Then
                            InterData = 4600 + i - 1247
                            ConfigOkFlag = False
                        End If
                    End If

                    ' The two 438-entry blocks map back to back: 1583 to 2020 become 7000 to 7437,
                    ' and 2021 to 2458 continue at 7438 to 7875.
                    If (RealTimeData(170) = 9530 Or RealTimeData(170) = 9540) Then
                        If i >= 1583 And i < 2021 Then 'PLC轴承温度
                            InterData = 7000 + i - 1583
                            ConfigOkFlag = False
                        End If
                        If i >= 2021 And i < 2459 Then 'PLC 电站功率
                            InterData = 7438 + i - 2021
                            ConfigOkFlag = False
                        End If
                    End If

                    If RealTimeData(170) = 9311 Or RealTimeData(170) = 9321 Then
                        If RealTimeData(171) >= 13 Then
                            If i >= 1583 And i < 2021 Then 'PLC轴承温度
                                InterData = 7000 + i - 1583
                                ConfigOkFlag = False
                            End If
                            If i >= 2021 And i < 2459 Then 'PLC 电站功率
                                InterData = 7438 + i - 2021
                                ConfigOkFlag = False
                            End If
                        End If
                    End If

                    ' Indices 2459 to 2462 map to 1113 to 1116. The RealTimeData(171) threshold is
                    ' 34 for the first InitValue(0) group and 25 for the second.
                    If (InitValue(0) = "HGM9510") Or (InitValue(0) = "HGM9520") Or (InitValue(0) = "HGM9530") Or (InitValue(0) = "HGM9540") Then
                        If RealTimeData(171) >= 34 Then
                            If i >= 2459 And i < 2463 Then
                                InterData = 1113 + i - 2459
                                ConfigOkFlag = False
                            End If
                        End If
                    End If


                    If InitValue(0) = "HGM9310MPU(CAN)" Or InitValue(0) = "HGM9320MPU(CAN)" Then
                        If RealTimeData(171) >= 25 Then
                            If i >= 2459 And i < 2463 Then
                                InterData = 1113 + i - 2459
                                ConfigOkFlag = False
                            End If
                        End If
                    End If

                    ' Indices 2463 to 2562 map to 6800 to 6899. This needs RealTimeData(171) of at
                    ' least 41 for 9311 or 9321, and at least 44 for 9510 through 9540.
                    If RealTimeData(170) = 9311 Or RealTimeData(170) = 9321 Then
                        If RealTimeData(171) >= 41 Then

                            If (i >= 2463 And i < 2563) Then
                                InterData = 6800 + i - 2463
                                ConfigOkFlag = False
                            End If
                        End If
                    End If


                    If RealTimeData(170) = 9510 Or RealTimeData(170) = 9520 Or RealTimeData(170) = 9530 Or RealTimeData(170) = 9540 Then
                        If RealTimeData(171) >= 44 Then

                            If (i >= 2463 And i < 2563) Then
                                InterData = 6800 + i - 2463
                                ConfigOkFlag = False
                            End If
                        End If
                    End If

                    ' From here register numbers start at 32768 (&H8000). For 9311 or 9321 with
                    ' RealTimeData(171) of 47 or more, 2563 to 2922 become 32768 to 33127. For
                    ' 9530 or 9540 with 52 or more, 2923 to 3268 become 32768 to 33113. The two
                    ' blocks therefore share register numbers for different RealTimeData(170)
                    ' values.
                    If RealTimeData(170) = 9311 Or RealTimeData(170) = 9321 Then
                        If RealTimeData(171) >= 47 Then

                            If (i >= 2563 And i < 2923) Then
                                InterData = 32768 + i - 2563
                                ConfigOkFlag = False
                            End If
                        End If
                    End If

                    If RealTimeData(170) = 9530 Or RealTimeData(170) = 9540 Then
                        If RealTimeData(171) >= 52 Then
                            If (i >= 2923 And i < 2923 + 346) Then
                                InterData = 32768 + i - 2923
                                ConfigOkFlag = False
                            End If
                        End If
                    End If

                ElseIf RealTimeData(170) = 9120 Then
                    ' For 9120 the layout differs: 900 to 1061 are skipped, 1062 to 1067 map to
                    ' 1419 to 1424, 1068 to 1157 map to 2227 to 2316, and 1158 onward are skipped.
                    If i >= 900 And i < 900 + 162 Then
                        ConfigOkFlag = True
                    End If

                    If i >= 900 + 162 And i < 1062 + 6 Then
                        InterData = 1419 + i - (900 + 162)
                        ConfigOkFlag = False
                    End If

                    If i >= 900 + 168 And i < 1068 + 90 Then
                        InterData = 2227 + i - (900 + 168)
                        ConfigOkFlag = False
                    End If

                    If i >= 900 + 258 Then
                        ConfigOkFlag = True
                    End If

                Else

                    ' For every other RealTimeData(170) value, nothing from index 900 on is sent.
                    If i >= 900 Then
                        ConfigOkFlag = True
                    End If

                End If
                If ConfigOkFlag = False Then
                    ' Sends the new value with command code 6 to register InterData, with first
                    ' argument 0 where the event-log reads pass ModAddr. On failure the user can
                    ' retry, in which case i -= 1 makes Next revisit the same index. Cancel leaves
                    ' the loop, but the PLC and picture steps below still run.
                    If Not ReadWriteData(0, 6, InterData, IndataConfig(i), 0) Then
                        If MsgBox(Info(ParaSet.info_Text.写入数据失败), MsgBoxStyle.RetryCancel + MsgBoxStyle.Exclamation) = MsgBoxResult.Retry Then
                            i -= 1
                        Else
                            Exit For
                        End If
                    End If
                End If
            ElseIf CancelFlag = False Then
                ' CancelFlag False aborts with False, hides the progress controls and skips the
                ' PLC and picture writes.
                WriteConfig = False
                FrmMain.ToolStripProgressBar1.Visible = False
                FrmMain.TLSBtnCancel.Visible = False
                Exit Function
            End If
            ' Progress runs from 15 at index 0 to exactly 100 at the last index: with 3306
            ' entries, 15 + 3305 * 85 \ 3305 = 100, and index 1652 gives 15 + 140420 \ 3305 = 57.
            FrmMain.ToolStripProgressBar1.Value = 15 + (i * 85) \ (IndataConfig.GetLongLength(0) - 1)

        Next

        ' WritePLC is cleared before WritePLCData runs, while WritePicture is cleared only after
        ' WritePicture returns.
        If ComCmd.WritePLC Then
            ComCmd.WritePLC = False
            WritePLCData()
        End If

        If ComCmd.WritePicture Then
            WritePicture()
            ComCmd.WritePicture = False
        End If


        ' The result is True only when the bar reads 100 at this point. The loop reaches 100 on
        ' its last index, and whatever WritePLCData or WritePicture leave in the bar also counts.
        If FrmMain.ToolStripProgressBar1.Value = 100 Then WriteConfig = True

        FrmMain.ToolStripProgressBar1.Visible = False
        FrmMain.TLSBtnCancel.Visible = False
    End Function

    ''' <summary>
    ''' Writes the character-code area at ChineseUcode_Addr: a length header first, then the code
    ''' strings of the character tables, and finally sets ComCmd.ReadUcode. ByteNum is reused as the
    ''' payload of each write.
    ''' </summary>
    Public Sub WriteUcode()
        ' Each length becomes exactly four hex digits by adding &H10000 and dropping the leading
        ' 1: a length of 300 gives &H1012C, "1012C", then "012C". The three lengths make a
        ' 12-digit header.
        ByteNum = Mid(Hex(Len(OtherStrWord) + &H10000), 2, 4) + Mid(Hex(Len(OtherStrAsc) + &H10000), 2, 4) + Mid(Hex(Len(LabelStrWord) + &H10000), 2, 4)

        Dim ulenAddr As UShort
        ' Only when WStrWordUcodeFlag is set is Len(StrWord) written as a single value at
        ' ChineseUcode_Addr with command code 6. In both cases the header goes at offset 2.
        If WStrWordUcodeFlag = True Then
            ulenAddr = 2
            If Not ReadWriteData(0, 6, ChineseUcode_Addr, Len(StrWord), 0) Then
                ' Each failure shows a message, re-enables Frm_Translate.Button2, resets WorkNum
                ' and returns with WStrWordUcodeFlag unchanged, so a later call makes the same
                ' choice of layout.
                MsgBox(Info(ParaSet.info_Text.写入数据失败), MsgBoxStyle.OkOnly)
                Frm_Translate.Button2.Enabled = True
                WorkNum = 0
                Exit Sub
            End If
        Else
            ulenAddr = 2
        End If
        If Not ReadWriteZiKu(0, 10, ChineseUcode_Addr + ulenAddr, Len(ByteNum), ByteNum) Then
            MsgBox(Info(ParaSet.info_Text.写入数据失败), MsgBoxStyle.OkOnly)
            Frm_Translate.Button2.Enabled = True
            WorkNum = 0
            Exit Sub
        End If
        ' With the flag set, all four code strings start at offset 8, right after the count at
        ' offset 0 and the 12-digit header at offset 2. Without the flag the StrWord codes are
        ' left out, and the rest starts Len(StrWord) * 2 further on.
        If WStrWordUcodeFlag = True Then
            ByteNum = StrWordUcode + OtherStrWordUcode + OtherStrAscUcode + LabelStrWordUcode
            ulenAddr = 8
        Else
            ByteNum = OtherStrWordUcode + OtherStrAscUcode + LabelStrWordUcode
            ulenAddr = Len(StrWord) * 2 + 8

        End If
        '若中文字库有更新，则uLenAddr开始存储其他及标签字符的U码，否则从Flash起始地址开始存储其他及标签字符的U码
        If Len(ByteNum) > 0 Then

            ' An empty ByteNum skips this write; the routine still clears the flag and sets
            ' ReadUcode.
            If Not ReadWriteZiKu(0, 10, ChineseUcode_Addr + ulenAddr, Len(ByteNum), ByteNum) Then
                MsgBox(Info(ParaSet.info_Text.写入数据失败), MsgBoxStyle.OkOnly)
                Frm_Translate.Button2.Enabled = True
                WorkNum = 0
                Exit Sub
            End If

        End If
        ' Reached only when every write has succeeded.
        WStrWordUcodeFlag = False
        ComCmd.ReadUcode = True

    End Sub


    ''' <summary>
    ''' Writes MenuString to flash at mainotherString_Addr in 4096-character chunks, each taking
    ''' &amp;H800 address units, so two characters of ByteNum per unit. Every block first gets the
    ''' two command-9 calls (arguments 0, then 1), and only afterwards, in a second pass, the
    ''' command-10 data writes.
    ''' </summary>
    Public Sub WriteFlashString()
        Dim iStrLen As Integer
        Dim i, j, k, m As Integer
        ByteNum = MenuString


        ' iStrLen counts whole 4096-character chunks; a length of 10000 gives 2 chunks and a
        ' remainder of 1808.
        iStrLen = Len(ByteNum) \ &H1000

        If ComCmd.WConfig Then
            ' With ComCmd.WConfig set, this routine moves the bar from 30 to 70; otherwise it
            ' moves it from 50 to 100.
            FrmMain.ToolStripProgressBar1.Value = 30
        Else
            FrmMain.ToolStripProgressBar1.Value = 50
        End If

        ' When the length is an exact multiple of 4096, only the whole chunks are prepared.
        ' Otherwise the extra block at iStrLen * &H800 is prepared as well, which is +&H1000 in
        ' the 10000-character case.
        If Len(ByteNum) Mod 4096 = 0 Then

            For i = 0 To iStrLen - 1
                ' A failure in this pass returns without a message, resets WorkNum and re-enables
                ' Frm_Translate.Button2. Failures in the write pass also show a message, and in
                ' both cases ByteNum keeps its content.
                If Not ReadWriteZiKu(0, 9, mainotherString_Addr + i * &H800, 0, "0") Then
                    WorkNum = 0
                    Frm_Translate.Button2.Enabled = True
                    Exit Sub
                End If


                FrmMain.ToolStripProgressBar1.Value = (i * 100) \ (IndataConfig.GetLongLength(0) - 1)

                If Not ReadWriteZiKu(0, 9, mainotherString_Addr + i * &H800, 1, "0") Then
                    WorkNum = 0
                    Frm_Translate.Button2.Enabled = True
                    Exit Sub
                End If


            Next

        Else

            For j = 0 To iStrLen - 1
                If Not ReadWriteZiKu(0, 9, mainotherString_Addr + j * &H800, 0, "0") Then
                    WorkNum = 0
                    Frm_Translate.Button2.Enabled = True
                    Exit Sub
                End If

                If Not ReadWriteZiKu(0, 9, mainotherString_Addr + j * &H800, 1, "0") Then
                    WorkNum = 0
                    Frm_Translate.Button2.Enabled = True
                    Exit Sub
                End If
            Next


            If ReadWriteZiKu(0, 9, mainotherString_Addr + (iStrLen - 0) * &H800, 0, "0") = False Then
                WorkNum = 0
                Frm_Translate.Button2.Enabled = True
                Exit Sub
            End If


            If ReadWriteZiKu(0, 9, mainotherString_Addr + (iStrLen - 0) * &H800, 1, "0") = False Then
                WorkNum = 0
                Frm_Translate.Button2.Enabled = True
                Exit Sub
            End If

        End If


        If ComCmd.WConfig Then
            FrmMain.ToolStripProgressBar1.Value = 40
        Else
            FrmMain.ToolStripProgressBar1.Value = 70
        End If

        If Len(ByteNum) Mod 4096 = 0 Then
            For k = 0 To iStrLen - 1
                ' Chunk k is characters k * 4096 to k * 4096 + 4095 of ByteNum, written at
                ' mainotherString_Addr + k * &H800.
                If Not ReadWriteZiKu(0, 10, mainotherString_Addr + k * &H800, 4096, ByteNum.Substring(k * 4096, 4096)) Then
                    MsgBox(Info(ParaSet.info_Text.写入数据失败), MsgBoxStyle.OkOnly)
                    Frm_Translate.Button2.Enabled = True
                    WorkNum = 0
                    Exit Sub
                End If

            Next

        Else

            For m = 0 To iStrLen - 1

                If Not ReadWriteZiKu(0, 10, mainotherString_Addr + m * &H800, 4096, ByteNum.Substring(m * 4096, 4096)) Then
                    MsgBox(Info(ParaSet.info_Text.写入数据失败), MsgBoxStyle.OkOnly)
                    Frm_Translate.Button2.Enabled = True
                    WorkNum = 0
                    Exit Sub
                End If

            Next

            ' The tail block holds Len(ByteNum) Mod 4096 characters starting at iStrLen * 4096. In
            ' the 10000-character example, 1808 characters go to mainotherString_Addr + &H1000.
            If Not ReadWriteZiKu(0, 10, mainotherString_Addr + ((iStrLen - 0) * &H800), Len(ByteNum) Mod 4096, ByteNum.Substring((iStrLen - 0) * 4096, Len(ByteNum) - ((iStrLen - 0) * 4096))) Then
                MsgBox(Info(ParaSet.info_Text.写入数据失败), MsgBoxStyle.OkOnly)
                Frm_Translate.Button2.Enabled = True
                WorkNum = 0
                Exit Sub
            End If

        End If
        ' When ComCmd.WConfig is set, the bar stops at 70 and stays visible; otherwise it reaches
        ' 100 and is hidden.
        If ComCmd.WConfig Then
            FrmMain.ToolStripProgressBar1.Value = 70
        Else
            FrmMain.ToolStripProgressBar1.Value = 100
            FrmMain.ToolStripProgressBar1.Visible = False
        End If

        ' The completion message and the button re-enable happen only when ReturnFlag is set, and
        ' ReturnFlag is cleared afterwards.
        If ReturnFlag = True Then
            MsgBox(Info(ParaSet.info_Text.模块配置写入完成))
            If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Visible = False
            ReturnFlag = False
            Frm_Translate.Button2.Enabled = True
        End If
        ByteNum = ""

    End Sub

    'HGM9500使用同一地址写英文、其他文字
    Public Sub HGM9500_WriteFlashString()

        ' Writes the whole of MenuString in one command-10 call at HGM9500_mainotherString_Addr,
        ' with no chunking. The command-9 calls with 0 and 1 come before the data, and a command-9
        ' call with 2 comes after it. NowWriteZK is True from just before the data write until the
        ' end, and the exits after it is set leave it True and ByteNum unchanged.
        ByteNum = MenuString

        If ComCmd.WConfig Then
            FrmMain.ToolStripProgressBar1.Value = 30
        Else
            FrmMain.ToolStripProgressBar1.Value = 50
        End If


        If Not ReadWriteZiKu(0, 9, HGM9500_mainotherString_Addr, 0, "0") Then
            WorkNum = 0
            Frm_Translate.Button2.Enabled = True
            Exit Sub
        End If

        FrmMain.ToolStripProgressBar1.Value = 300 \ (IndataConfig.GetLongLength(0) - 1)

        If Not ReadWriteZiKu(0, 9, HGM9500_mainotherString_Addr, 1, "0") Then
            WorkNum = 0
            Frm_Translate.Button2.Enabled = True
            Exit Sub
        End If


        If ComCmd.WConfig Then
            FrmMain.ToolStripProgressBar1.Value = 40
        Else
            FrmMain.ToolStripProgressBar1.Value = 70
        End If

        NowWriteZK = True

        If Not ReadWriteZiKu(0, 10, HGM9500_mainotherString_Addr, Len(ByteNum), ByteNum) Then
            MsgBox(Info(ParaSet.info_Text.写入数据失败), MsgBoxStyle.OkOnly)
            Frm_Translate.Button2.Enabled = True
            WorkNum = 0
            Exit Sub
        End If

        If Not ReadWriteZiKu(0, 9, HGM9500_mainotherString_Addr, 2, "0") Then
            WorkNum = 0
            Exit Sub
        End If

        If ComCmd.WConfig Then
            FrmMain.ToolStripProgressBar1.Value = 70
        Else
            FrmMain.ToolStripProgressBar1.Value = 100
            FrmMain.ToolStripProgressBar1.Visible = False
        End If

        If ReturnFlag = True Then
            MsgBox(Info(ParaSet.info_Text.模块配置写入完成))
            If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Visible = False
            ReturnFlag = False
            Frm_Translate.Button2.Enabled = True
        End If
        ByteNum = ""
        NowWriteZK = False
    End Sub


    '固件主要为中文
    Public Sub WriteFlashZK()
        ' Builds the glyph data with GetZiku in the order StrWord, OtherStrWord, LabelStrWord, the
        ' same order the label encoders use for table positions. It writes the data with command
        ' 10 and then calls command 9 with 2. WriteFlashZK_OK is set only when the routine reaches
        ' its end.
        Dim k As UShort
        NowWriteZK = True

        ' The test is numeric, so any RealTimeData(170) above 9500, as well as 9311 or 9321,
        ' selects the HGM9500_ addresses; other values use Chinese_Addr and Other_Addr.
        If RealTimeData(170) > 9500 Or RealTimeData(170) = 9311 Or RealTimeData(170) = 9321 Then
            If WriteChinese Then
                ByteNum = ""

                For k = 1 To Len(StrWord)
                    ByteNum += GetZiku(AscW(Mid(StrWord, k, 1)))
                Next

                For k = 1 To Len(OtherStrWord)

                    ByteNum += GetZiku(AscW(Mid(OtherStrWord, k, 1)))

                Next

                For k = 1 To Len(LabelStrWord)

                    ByteNum += GetZiku(AscW(Mid(LabelStrWord, k, 1)))

                Next

                If Not ReadWriteZiKu(0, 10, HGM9500_Chinese_Addr, Len(ByteNum), ByteNum) Then
                    WorkNum = 0
                    Exit Sub
                End If

                ' Command 9 with argument 2 follows each glyph data write, never before it.
                If Not ReadWriteZiKu(0, 9, HGM9500_Chinese_Addr, 2, "0") Then
                    WorkNum = 0
                    Exit Sub
                End If

            ElseIf WriteOther Then
                ' WriteOther sends ByteNum as it stands: it is not rebuilt here, so whatever the
                ' caller put in it is written.
                If Not ReadWriteZiKu(0, 10, HGM9500_Other_Addr, Len(ByteNum), ByteNum) Then
                    WorkNum = 0
                    Exit Sub
                End If

                If Not ReadWriteZiKu(0, 9, HGM9500_Other_Addr, 2, "0") Then
                    WorkNum = 0
                    Exit Sub
                End If

            End If


        Else

            If WriteChinese Then
                ByteNum = ""

                ' Here the first 256 characters of StrWord are left out, so the glyph data starts
                ' with character 257 and is written at Chinese_Addr + 3 * &H800. If StrWord has
                ' 256 characters or fewer, this loop does not run.
                For k = 1 + 256 To Len(StrWord)
                    ByteNum += GetZiku(AscW(Mid(StrWord, k, 1)))
                Next

                For k = 1 To Len(OtherStrWord)

                    ByteNum += GetZiku(AscW(Mid(OtherStrWord, k, 1)))

                Next

                For k = 1 To Len(LabelStrWord)

                    ByteNum += GetZiku(AscW(Mid(LabelStrWord, k, 1)))

                Next

                If Not ReadWriteZiKu(0, 10, Chinese_Addr + 3 * &H800, Len(ByteNum), ByteNum) Then
                    WorkNum = 0
                    Exit Sub
                End If

                If Not ReadWriteZiKu(0, 9, Chinese_Addr + 3 * &H800, 2, "0") Then
                    WorkNum = 0
                    Exit Sub
                End If

            ElseIf WriteOther Then
                If Not ReadWriteZiKu(0, 10, Other_Addr, Len(ByteNum), ByteNum) Then
                    WorkNum = 0
                    Exit Sub
                End If

                If Not ReadWriteZiKu(0, 9, Other_Addr, 2, "0") Then
                    WorkNum = 0
                    Exit Sub
                End If

            End If

        End If

        ' ByteNum and NowWriteZK are reset only on success. Each failure path returns with WorkNum
        ' = 0 and leaves both as they were.
        ByteNum = ""
        NowWriteZK = False
        WriteFlashZK_OK = True
    End Sub

    ''' <summary>
    ''' Prepares the flash regions that WriteFlashZK writes to, using command 9 with 0 and then 1.
    ''' It picks the regions by the same RealTimeData(170) test and by WriteChinese or WriteOther;
    ''' when neither flag is set, only the progress bar changes.
    ''' </summary>
    Public Sub ClrFlashZK()
        Dim i As Integer

        ' With ComCmd.WConfig set the bar is put at 10, otherwise at 35.
        If ComCmd.WConfig Then
            FrmMain.ToolStripProgressBar1.Value = 10
        Else
            FrmMain.ToolStripProgressBar1.Value = 35
        End If

        If (RealTimeData(170) > 9500 Or RealTimeData(170) = 9311 Or RealTimeData(170) = 9321) Then
            If WriteChinese Then        '擦除Flash
                If Not ReadWriteZiKu(0, 9, HGM9500_Chinese_Addr, 0, "0") Then
                    WorkNum = 0
                    Exit Sub
                End If

                If Not ReadWriteZiKu(0, 9, HGM9500_Chinese_Addr, 1, "0") Then
                    WorkNum = 0
                    Exit Sub
                End If

            ElseIf WriteOther Then
                If Not ReadWriteZiKu(0, 9, HGM9500_Other_Addr, 0, "0") Then
                    WorkNum = 0
                    Exit Sub
                End If

                If Not ReadWriteZiKu(0, 9, HGM9500_Other_Addr, 1, "0") Then
                    WorkNum = 0
                    Exit Sub
                End If

            End If
        Else
            If WriteChinese Then        '擦除Flash
                ' The Chinese region here is four consecutive &H800 blocks at offsets &H1800,
                ' &H2000, &H2800 and &H3000 from Chinese_Addr. The Other_Addr region is prepared
                ' as well in this case.
                For i = 0 To 3
                    If Not ReadWriteZiKu(0, 9, Chinese_Addr + 3 * &H800 + 2048 * i, 0, "0") Then
                        WorkNum = 0
                        Exit Sub
                    End If

                    If Not ReadWriteZiKu(0, 9, Chinese_Addr + 3 * &H800 + 2048 * i, 1, "0") Then
                        WorkNum = 0
                        Exit Sub
                    End If

                Next

                If Not ReadWriteZiKu(0, 9, Other_Addr, 0, "0") Then
                    WorkNum = 0
                    Exit Sub
                End If

                If Not ReadWriteZiKu(0, 9, Other_Addr, 1, "0") Then
                    WorkNum = 0
                    Exit Sub
                End If


            ElseIf WriteOther Then          '擦除Flash
                If Not ReadWriteZiKu(0, 9, Other_Addr, 0, "0") Then
                    WorkNum = 0
                    Exit Sub
                End If

                If Not ReadWriteZiKu(0, 9, Other_Addr, 1, "0") Then
                    WorkNum = 0
                    Exit Sub
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Clears ByteNum, then reads the file at LanguagePath line by line. From each line it appends
    ''' two characters from each of the first 22 comma-separated fields, namely their third and
    ''' fourth characters, so a field written as 0x1F contributes 1F.
    ''' </summary>
    Private Sub GetOtherLine()
        Dim FileIn As String
        Dim i As Integer
        Dim iFile As Integer = 0
        Dim strRead As String = ""
        Dim strZK(25) As String
        ByteNum = ""
        FileIn = LanguagePath

        Try
            iFile = FreeFile()
            FileOpen(iFile, FileIn, OpenMode.Input)
            While Not EOF(iFile)
                strRead = LineInput(iFile)

                ' Split replaces the 26-element array declared above, so each line needs at least
                ' 22 fields of at least four characters. A shorter line throws, and the Catch
                ' shows the exception text, closes the file and keeps what ByteNum had gathered so
                ' far.
                strZK = Split(strRead, ",")


                For i = 0 To 21 Step 1
                    ByteNum = ByteNum & strZK(i).Substring(2, 2)
                Next

            End While
            FileClose(iFile)
        Catch ex As Exception
            MsgBox(ex.ToString)
            FileClose(iFile)

        End Try

    End Sub

    ''' <summary>
    ''' Reads the short event log: two count words at register 10000, then one four-word record per
    ''' event. It fills EventLog with four columns per row (type text, event name, date, time)
    ''' before Frm_Event.ReadLog is called.
    ''' </summary>
    Public Function ReadEventlog() As Boolean
        Dim EventLogName As String
        Dim errocode As Byte
        Dim N As Byte
        Dim IndexLog As Byte
        Dim mlogSum As Byte
        Dim clogSum As Byte
        ' Command code 3 reads two words here. InData(0) becomes mlogSum, the number of records,
        ' and InData(1) becomes clogSum; both are held in Byte variables.
        If Not ReadWriteData(ModAddr, 3, 10000, 2, 0) Then
            ReadEventlog = False
            Exit Function
        End If
        FrmMain.ToolStripProgressBar1.Value = 2
        FrmMain.ToolStripProgressBar1.Visible = True

        mlogSum = InData(0)
        clogSum = InData(1)

        ' With no records, EventLog becomes a single empty cell, and the function returns True
        ' without calling Frm_Event.ReadLog.
        If mlogSum = 0 Then ReDim EventLog(0, 0) : Return True

        ' ReDim without Preserve discards the previous EventLog contents and sizes it for mlogSum
        ' rows.
        ReDim EventLog(mlogSum - 1, 3)
        IndexLog = 0
        ' Below 99 records the log is read from the highest record down, and record k starts at
        ' 10002 + 4k. With 3 records, N = 1 reads 10010, N = 2 reads 10006 and N = 3 reads 10002.
        If mlogSum < 99 Then
            For N = 1 To mlogSum
                If Not ReadWriteData(ModAddr, 3, 10000 + 4 * ((mlogSum - N) + 1) - 2, 4, 0) Then
                    ReadEventlog = False
                    Exit Function
                End If

                FrmMain.ToolStripProgressBar1.Value = (N * 100 \ mlogSum)
                ' The high byte of the first word selects the type text, and together with the low
                ' byte it selects the name from Common.EventLogName. Only for type 0 does the text
                ' depend on InitValue(0).
                errocode = (InData(0) >> 8)
                Select Case errocode
                    Case 0
                        If InitValue(0) = "HGM9580" Then
                            EventLog(IndexLog, 0) = Info(ParaSet.info_Text.模块状态事件)
                        Else
                            EventLog(IndexLog, 0) = Info(ParaSet.info_Text.开停机事件)
                        End If

                    Case 1
                        EventLog(IndexLog, 0) = Info(ParaSet.info_Text.停机报警事件)
                    Case 2
                        EventLog(IndexLog, 0) = Info(ParaSet.info_Text.跳闸停机报警)
                    Case 3
                        EventLog(IndexLog, 0) = Info(ParaSet.info_Text.跳闸报警2)
                    Case Else
                        EventLog(IndexLog, 0) = " "
                End Select

                EventLogName = Common.EventLogName(errocode, InData(0) Mod 256)


                ' An empty name ends the reading. The rows after it are left unfilled, but
                ' Frm_Event.ReadLog still runs.
                If Len(EventLogName) = 0 Then Exit For
                EventLog(IndexLog, 1) = EventLogName
                ' Word 1 carries the year and month, and word 2 the day and hour, each as high and
                ' low bytes; word 3 carries the last two time fields. The year gets a leading
                ' "20", and year and month are cut to two digits. For example, a low byte of 14 in
                ' word 2 and word 3 = &H1E2D give "14:30:45".
                EventLog(IndexLog, 2) = "20" + Microsoft.VisualBasic.Right(Microsoft.VisualBasic.Format(InData(1) >> 8, "00"), 2) + "-" + Microsoft.VisualBasic.Right(Microsoft.VisualBasic.Format(InData(1) Mod 256, "00"), 2) + "-" + Microsoft.VisualBasic.Format(InData(2) >> 8, "00")

                EventLog(IndexLog, 3) = Microsoft.VisualBasic.Format(InData(2) Mod 256, "00") + ":" + Microsoft.VisualBasic.Format(InData(3) >> 8, "00") + ":" + Microsoft.VisualBasic.Format(InData(3) Mod 256, "00")
                IndexLog += 1

            Next
        Else
            ' With 99 or more records and clogSum 0, the same addresses are read in the same
            ' descending order.
            If clogSum = 0 Then
                For N = 1 To mlogSum
                    If Not ReadWriteData(ModAddr, 3, 10000 + (mlogSum - N) * 4 + 2, 4, 0) Then
                        ReadEventlog = False
                        Exit Function
                    End If

                    FrmMain.ToolStripProgressBar1.Value = (N * 100 \ mlogSum)
                    errocode = (InData(0) >> 8)
                    Select Case errocode
                        Case 0
                            EventLog(IndexLog, 0) = Info(ParaSet.info_Text.开停机事件)
                        Case 1
                            EventLog(IndexLog, 0) = Info(ParaSet.info_Text.停机报警事件)
                        Case 2
                            EventLog(IndexLog, 0) = Info(ParaSet.info_Text.跳闸停机报警)
                        Case 3
                            EventLog(IndexLog, 0) = Info(ParaSet.info_Text.跳闸报警2)
                        Case Else
                            EventLog(IndexLog, 0) = " "
                    End Select

                    EventLogName = Common.EventLogName(errocode, InData(0) Mod 256)

                    If Len(EventLogName) = 0 Then Exit For
                    EventLog(IndexLog, 1) = EventLogName
                    EventLog(IndexLog, 2) = "20" + Microsoft.VisualBasic.Right(Microsoft.VisualBasic.Format(InData(1) >> 8, "00"), 2) + "-" + Microsoft.VisualBasic.Right(Microsoft.VisualBasic.Format(InData(1) Mod 256, "00"), 2) + "-" + Microsoft.VisualBasic.Format(InData(2) >> 8, "00")

                    EventLog(IndexLog, 3) = Microsoft.VisualBasic.Format(InData(2) Mod 256, "00") + ":" + Microsoft.VisualBasic.Format(InData(3) >> 8, "00") + ":" + Microsoft.VisualBasic.Format(InData(3) Mod 256, "00")
                    IndexLog += 1
                Next
            Else
                ' With clogSum above 0, the reading walks from record clogSum - 1 down to 0, then
                ' from the last record down to clogSum, so each record is read once. With 100
                ' records and clogSum 5, the order is 4, 3, 2, 1, 0, 99, 98 and on down to 5.
                For N = 1 To clogSum
                    If Not ReadWriteData(ModAddr, 3, 10000 + 4 * ((clogSum - N) + 1) - 2, 4, 0) Then
                        ReadEventlog = False
                        Exit Function
                    End If


                    ' The bar is scaled by mlogSum in both loops, so it reaches clogSum * 100 \
                    ' mlogSum after the first loop and 100 after the second.
                    FrmMain.ToolStripProgressBar1.Value = (N * 100 \ mlogSum)
                    errocode = (InData(0) >> 8)
                    Select Case errocode
                        Case 0
                            EventLog(IndexLog, 0) = Info(ParaSet.info_Text.开停机事件)
                        Case 1
                            EventLog(IndexLog, 0) = Info(ParaSet.info_Text.停机报警事件)
                        Case 2
                            EventLog(IndexLog, 0) = Info(ParaSet.info_Text.跳闸停机报警)
                        Case 3
                            EventLog(IndexLog, 0) = Info(ParaSet.info_Text.跳闸报警2)
                        Case Else
                            EventLog(IndexLog, 0) = " "
                    End Select

                    EventLogName = Common.EventLogName(errocode, InData(0) Mod 256)

                    If Len(EventLogName) = 0 Then Exit For
                    EventLog(IndexLog, 1) = EventLogName
                    EventLog(IndexLog, 2) = "20" + Microsoft.VisualBasic.Right(Microsoft.VisualBasic.Format(InData(1) >> 8, "00"), 2) + "-" + Microsoft.VisualBasic.Right(Microsoft.VisualBasic.Format(InData(1) Mod 256, "00"), 2) + "-" + Microsoft.VisualBasic.Format(InData(2) >> 8, "00")

                    EventLog(IndexLog, 3) = Microsoft.VisualBasic.Format(InData(2) Mod 256, "00") + ":" + Microsoft.VisualBasic.Format(InData(3) >> 8, "00") + ":" + Microsoft.VisualBasic.Format(InData(3) Mod 256, "00")
                    IndexLog += 1


                Next
                For N = (clogSum + 1) To mlogSum
                    If Not ReadWriteData(ModAddr, 3, 10000 + 4 * ((mlogSum - N) + clogSum + 1) - 2, 4, 0) Then
                        ReadEventlog = False
                        Exit Function
                    End If


                    FrmMain.ToolStripProgressBar1.Value = (N * 100 \ mlogSum)
                    errocode = (InData(0) >> 8)
                    Select Case errocode
                        Case 0
                            EventLog(IndexLog, 0) = Info(ParaSet.info_Text.开停机事件)
                        Case 1
                            EventLog(IndexLog, 0) = Info(ParaSet.info_Text.停机报警事件)
                        Case 2
                            EventLog(IndexLog, 0) = Info(ParaSet.info_Text.跳闸停机报警)
                        Case 3
                            EventLog(IndexLog, 0) = Info(ParaSet.info_Text.跳闸报警2)
                        Case Else
                            EventLog(IndexLog, 0) = " "
                    End Select

                    EventLogName = Common.EventLogName(errocode, InData(0) Mod 256)

                    If Len(EventLogName) = 0 Then Exit For
                    EventLog(IndexLog, 1) = EventLogName
                    EventLog(IndexLog, 2) = "20" + Microsoft.VisualBasic.Right(Microsoft.VisualBasic.Format(InData(1) >> 8, "00"), 2) + "-" + Microsoft.VisualBasic.Right(Microsoft.VisualBasic.Format(InData(1) Mod 256, "00"), 2) + "-" + Microsoft.VisualBasic.Format(InData(2) >> 8, "00")

                    EventLog(IndexLog, 3) = Microsoft.VisualBasic.Format(InData(2) Mod 256, "00") + ":" + Microsoft.VisualBasic.Format(InData(3) >> 8, "00") + ":" + Microsoft.VisualBasic.Format(InData(3) Mod 256, "00")
                    IndexLog += 1
                Next

            End If

        End If

        Frm_Event.ReadLog()

        ReadEventlog = True
    End Function

    ''' <summary>
    ''' Uses the same counts and reading order as ReadEventlog, but each record is 30 words and
    ''' EventLog gets 30 columns, of which 0 to 25 are filled; Frm_Event_More.ReadLog shows the
    ''' result. Type texts exist only for codes 0 to 2, and year and month are not cut to two
    ''' digits.
    ''' </summary>
    Public Function ReadEventlog_More() As Boolean
        Dim EventLogName As String
        Dim errocode As Byte
        Dim N As Byte
        Dim IndexLog As Byte
        Dim mlogSum As Byte
        Dim clogSum As Byte
        If Not ReadWriteData(ModAddr, 3, 10000, 2, 0) Then
            ReadEventlog_More = False
            Exit Function
        End If
        FrmMain.ToolStripProgressBar1.Value = 2
        FrmMain.ToolStripProgressBar1.Visible = True

        mlogSum = InData(0)
        clogSum = InData(1)

        If mlogSum = 0 Then ReDim EventLog(0, 0) : Return True

        ReDim EventLog(mlogSum - 1, 29)
        IndexLog = 0

        If mlogSum < 99 Then
            For N = 1 To mlogSum
                ' Record k starts at 10002 + 30k, so with 2 records N = 1 reads 10032 and N = 2
                ' reads 10002.
                If Not ReadWriteData(ModAddr, 3, 10000 + ((mlogSum - N) * 30 + 2), 30, 0) Then
                    ReadEventlog_More = False
                    Exit Function
                End If


                FrmMain.ToolStripProgressBar1.Value = (N * 100 \ mlogSum)
                errocode = (InData(0) >> 8)
                Select Case errocode
                    Case 0
                        EventLog(IndexLog, 0) = Info(ParaSet.info_Text.开停机事件)
                    Case 1
                        EventLog(IndexLog, 0) = Info(ParaSet.info_Text.停机报警事件)
                    Case 2
                        EventLog(IndexLog, 0) = Info(ParaSet.info_Text.跳闸停机报警)
                    Case Else
                        EventLog(IndexLog, 0) = " "
                End Select

                EventLogName = Common.EventLogName(errocode, InData(0) Mod 256)
                If Len(EventLogName) = 0 Then Exit For
                EventLog(IndexLog, 1) = EventLogName
                EventLog(IndexLog, 2) = "20" + Microsoft.VisualBasic.Format(InData(1) >> 8, "00") + "-" + Microsoft.VisualBasic.Format(InData(1) Mod 256, "00") + "-" + Microsoft.VisualBasic.Format(InData(2) >> 8, "00")

                EventLog(IndexLog, 3) = Microsoft.VisualBasic.Format(InData(2) Mod 256, "00") + ":" + Microsoft.VisualBasic.Format(InData(3) >> 8, "00") + ":" + Microsoft.VisualBasic.Format(InData(3) Mod 256, "00")

                EventLog(IndexLog, 4) = InData(4)
                EventLog(IndexLog, 5) = InData(5)
                EventLog(IndexLog, 6) = InData(6)
                EventLog(IndexLog, 7) = InData(7)
                EventLog(IndexLog, 8) = InData(8)
                EventLog(IndexLog, 9) = InData(9)
                ' Columns 10 and 17 are divided by 10 and formatted with one decimal. Columns 18
                ' to 20 are divided by 10 as numbers, and the other plain columns copy the word as
                ' read.
                EventLog(IndexLog, 10) = Format(InData(10) / 10, "0.0")
                EventLog(IndexLog, 11) = InData(11)
                EventLog(IndexLog, 12) = InData(12)
                EventLog(IndexLog, 13) = InData(13)
                EventLog(IndexLog, 14) = InData(14)
                EventLog(IndexLog, 15) = InData(15)
                EventLog(IndexLog, 16) = InData(16)
                EventLog(IndexLog, 17) = Format(InData(17) / 10, "0.0")
                EventLog(IndexLog, 18) = InData(18) / 10
                EventLog(IndexLog, 19) = InData(19) / 10
                EventLog(IndexLog, 20) = InData(20) / 10
                ' Column 21 joins two words, InData(22) as the upper 16 bits and InData(21) as the
                ' lower, before Cint32 and the division by 10. For example, InData(22) = 1 and
                ' InData(21) = 34464 give 65536 + 34464 = 100000.
                EventLog(IndexLog, 21) = Format(Cint32((CUInt(InData(22)) << 16) + InData(21)) / 10, "0.0")

                ' Words 23 to 26 have two reserved values: &H7FFF is shown as "++++" and &H7FFE as
                ' "####". Any other value is copied, and only word 26 is divided by 10.
                If InData(23) = &H7FFF Then
                    EventLog(IndexLog, 22) = "++++"
                ElseIf InData(23) = &H7FFE Then
                    EventLog(IndexLog, 22) = "####"
                Else
                    EventLog(IndexLog, 22) = InData(23)
                End If
                If InData(24) = &H7FFF Then
                    EventLog(IndexLog, 23) = "++++"
                ElseIf InData(24) = &H7FFE Then
                    EventLog(IndexLog, 23) = "####"
                Else
                    EventLog(IndexLog, 23) = InData(24)
                End If
                If InData(25) = &H7FFF Then
                    EventLog(IndexLog, 24) = "++++"
                ElseIf InData(25) = &H7FFE Then
                    EventLog(IndexLog, 24) = "####"
                Else
                    EventLog(IndexLog, 24) = InData(25)
                End If
                If InData(26) = &H7FFF Then
                    EventLog(IndexLog, 25) = "++++"
                ElseIf InData(26) = &H7FFE Then
                    EventLog(IndexLog, 25) = "####"
                Else
                    EventLog(IndexLog, 25) = InData(26) / 10
                End If

                IndexLog += 1

            Next
        Else
            If clogSum = 0 Then
                For N = 1 To mlogSum
                    If Not ReadWriteData(ModAddr, 3, 10000 + (mlogSum - N) * 30 + 2, 30, 0) Then
                        ReadEventlog_More = False
                        Exit Function
                    End If


                    FrmMain.ToolStripProgressBar1.Value = (N * 100 \ mlogSum)
                    errocode = (InData(0) >> 8)
                    Select Case errocode
                        Case 0
                            EventLog(IndexLog, 0) = Info(ParaSet.info_Text.开停机事件)
                        Case 1
                            EventLog(IndexLog, 0) = Info(ParaSet.info_Text.停机报警事件)
                        Case 2
                            EventLog(IndexLog, 0) = Info(ParaSet.info_Text.跳闸停机报警)
                        Case Else
                            EventLog(IndexLog, 0) = " "
                    End Select

                    EventLogName = Common.EventLogName(errocode, InData(0) Mod 256)

                    If Len(EventLogName) = 0 Then Exit For
                    EventLog(IndexLog, 1) = EventLogName
                    EventLog(IndexLog, 2) = "20" + Microsoft.VisualBasic.Format(InData(1) >> 8, "00") + "-" + Microsoft.VisualBasic.Format(InData(1) Mod 256, "00") + "-" + Microsoft.VisualBasic.Format(InData(2) >> 8, "00")

                    EventLog(IndexLog, 3) = Microsoft.VisualBasic.Format(InData(2) Mod 256, "00") + ":" + Microsoft.VisualBasic.Format(InData(3) >> 8, "00") + ":" + Microsoft.VisualBasic.Format(InData(3) Mod 256, "00")

                    EventLog(IndexLog, 4) = InData(4)
                    EventLog(IndexLog, 5) = InData(5)
                    EventLog(IndexLog, 6) = InData(6)
                    EventLog(IndexLog, 7) = InData(7)
                    EventLog(IndexLog, 8) = InData(8)
                    EventLog(IndexLog, 9) = InData(9)
                    EventLog(IndexLog, 10) = Format(InData(10) / 10, "0.0")
                    EventLog(IndexLog, 11) = InData(11)
                    EventLog(IndexLog, 12) = InData(12)
                    EventLog(IndexLog, 13) = InData(13)
                    EventLog(IndexLog, 14) = InData(14)
                    EventLog(IndexLog, 15) = InData(15)
                    EventLog(IndexLog, 16) = InData(16)
                    EventLog(IndexLog, 17) = Format(InData(17) / 10, "0.0")
                    EventLog(IndexLog, 18) = InData(18) / 10
                    EventLog(IndexLog, 19) = InData(19) / 10
                    EventLog(IndexLog, 20) = InData(20) / 10
                    EventLog(IndexLog, 21) = Format(Cint32((CUInt(InData(22)) << 16) + InData(21)) / 10, "0.0")

                    If InData(23) = &H7FFF Then
                        EventLog(IndexLog, 22) = "++++"
                    ElseIf InData(23) = &H7FFE Then
                        EventLog(IndexLog, 22) = "####"
                    Else
                        EventLog(IndexLog, 22) = InData(23)
                    End If
                    If InData(24) = &H7FFF Then
                        EventLog(IndexLog, 23) = "++++"
                    ElseIf InData(24) = &H7FFE Then
                        EventLog(IndexLog, 23) = "####"
                    Else
                        EventLog(IndexLog, 23) = InData(24)
                    End If
                    If InData(25) = &H7FFF Then
                        EventLog(IndexLog, 24) = "++++"
                    ElseIf InData(25) = &H7FFE Then
                        EventLog(IndexLog, 24) = "####"
                    Else
                        EventLog(IndexLog, 24) = InData(25)
                    End If
                    If InData(26) = &H7FFF Then
                        EventLog(IndexLog, 25) = "++++"
                    ElseIf InData(26) = &H7FFE Then
                        EventLog(IndexLog, 25) = "####"
                    Else
                        EventLog(IndexLog, 25) = InData(26) / 10
                    End If

                    IndexLog += 1

                Next

            Else


                For N = 1 To clogSum
                    ' In the wrap-around branch, record k still starts at 10002 + 30k, because 30
                    ' * ((clogSum - N) + 1) - 28 equals 30 * (clogSum - N) + 2.
                    If Not ReadWriteData(ModAddr, 3, 10000 + 30 * ((clogSum - N) + 1) - 28, 30, 0) Then
                        ReadEventlog_More = False
                        Exit Function
                    End If


                    FrmMain.ToolStripProgressBar1.Value = (N * 100 \ mlogSum)
                    errocode = (InData(0) >> 8)
                    Select Case errocode
                        Case 0
                            EventLog(IndexLog, 0) = Info(ParaSet.info_Text.开停机事件)
                        Case 1
                            EventLog(IndexLog, 0) = Info(ParaSet.info_Text.停机报警事件)
                        Case 2
                            EventLog(IndexLog, 0) = Info(ParaSet.info_Text.跳闸停机报警)
                        Case Else
                            EventLog(IndexLog, 0) = " "
                    End Select

                    EventLogName = Common.EventLogName(errocode, InData(0) Mod 256)
                    If Len(EventLogName) = 0 Then Exit For
                    EventLog(IndexLog, 1) = EventLogName
                    EventLog(IndexLog, 2) = "20" + Microsoft.VisualBasic.Format(InData(1) >> 8, "00") + "-" + Microsoft.VisualBasic.Format(InData(1) Mod 256, "00") + "-" + Microsoft.VisualBasic.Format(InData(2) >> 8, "00")

                    EventLog(IndexLog, 3) = Microsoft.VisualBasic.Format(InData(2) Mod 256, "00") + ":" + Microsoft.VisualBasic.Format(InData(3) >> 8, "00") + ":" + Microsoft.VisualBasic.Format(InData(3) Mod 256, "00")

                    EventLog(IndexLog, 4) = InData(4)
                    EventLog(IndexLog, 5) = InData(5)
                    EventLog(IndexLog, 6) = InData(6)
                    EventLog(IndexLog, 7) = InData(7)
                    EventLog(IndexLog, 8) = InData(8)
                    EventLog(IndexLog, 9) = InData(9)
                    EventLog(IndexLog, 10) = Format(InData(10) / 10, "0.0")
                    EventLog(IndexLog, 11) = InData(11)
                    EventLog(IndexLog, 12) = InData(12)
                    EventLog(IndexLog, 13) = InData(13)
                    EventLog(IndexLog, 14) = InData(14)
                    EventLog(IndexLog, 15) = InData(15)
                    EventLog(IndexLog, 16) = InData(16)
                    EventLog(IndexLog, 17) = Format(InData(17) / 10, "0.0")
                    EventLog(IndexLog, 18) = InData(18) / 10
                    EventLog(IndexLog, 19) = InData(19) / 10
                    EventLog(IndexLog, 20) = InData(20) / 10
                    EventLog(IndexLog, 21) = Format(Cint32((CUInt(InData(22)) << 16) + InData(21)) / 10, "0.0")

                    If InData(23) = &H7FFF Then
                        EventLog(IndexLog, 22) = "++++"
                    ElseIf InData(23) = &H7FFE Then
                        EventLog(IndexLog, 22) = "####"
                    Else
                        EventLog(IndexLog, 22) = InData(23)
                    End If
                    If InData(24) = &H7FFF Then
                        EventLog(IndexLog, 23) = "++++"
                    ElseIf InData(24) = &H7FFE Then
                        EventLog(IndexLog, 23) = "####"
                    Else
                        EventLog(IndexLog, 23) = InData(24)
                    End If
                    If InData(25) = &H7FFF Then
                        EventLog(IndexLog, 24) = "++++"
                    ElseIf InData(25) = &H7FFE Then
                        EventLog(IndexLog, 24) = "####"
                    Else
                        EventLog(IndexLog, 24) = InData(25)
                    End If
                    If InData(26) = &H7FFF Then
                        EventLog(IndexLog, 25) = "++++"
                    ElseIf InData(26) = &H7FFE Then
                        EventLog(IndexLog, 25) = "####"
                    Else
                        EventLog(IndexLog, 25) = InData(26) / 10
                    End If

                    IndexLog += 1


                Next

                For N = (clogSum + 1) To mlogSum
                    If Not ReadWriteData(ModAddr, 3, 10000 + 30 * ((mlogSum - N) + clogSum + 1) - 28, 30, 0) Then
                        ReadEventlog_More = False
                        Exit Function
                    End If


                    FrmMain.ToolStripProgressBar1.Value = (N * 100 \ mlogSum)
                    errocode = (InData(0) >> 8)
                    Select Case errocode
                        Case 0
                            EventLog(IndexLog, 0) = Info(ParaSet.info_Text.开停机事件)
                        Case 1
                            EventLog(IndexLog, 0) = Info(ParaSet.info_Text.停机报警事件)
                        Case 2
                            EventLog(IndexLog, 0) = Info(ParaSet.info_Text.跳闸停机报警)
                        Case Else
                            EventLog(IndexLog, 0) = " "
                    End Select

                    EventLogName = Common.EventLogName(errocode, InData(0) Mod 256)
                    If Len(EventLogName) = 0 Then Exit For
                    EventLog(IndexLog, 1) = EventLogName
                    EventLog(IndexLog, 2) = "20" + Microsoft.VisualBasic.Format(InData(1) >> 8, "00") + "-" + Microsoft.VisualBasic.Format(InData(1) Mod 256, "00") + "-" + Microsoft.VisualBasic.Format(InData(2) >> 8, "00")

                    EventLog(IndexLog, 3) = Microsoft.VisualBasic.Format(InData(2) Mod 256, "00") + ":" + Microsoft.VisualBasic.Format(InData(3) >> 8, "00") + ":" + Microsoft.VisualBasic.Format(InData(3) Mod 256, "00")

                    EventLog(IndexLog, 4) = InData(4)
                    EventLog(IndexLog, 5) = InData(5)
                    EventLog(IndexLog, 6) = InData(6)
                    EventLog(IndexLog, 7) = InData(7)
                    EventLog(IndexLog, 8) = InData(8)
                    EventLog(IndexLog, 9) = InData(9)
                    EventLog(IndexLog, 10) = Format(InData(10) / 10, "0.0")
                    EventLog(IndexLog, 11) = InData(11)
                    EventLog(IndexLog, 12) = InData(12)
                    EventLog(IndexLog, 13) = InData(13)
                    EventLog(IndexLog, 14) = InData(14)
                    EventLog(IndexLog, 15) = InData(15)
                    EventLog(IndexLog, 16) = InData(16)
                    EventLog(IndexLog, 17) = Format(InData(17) / 10, "0.0")
                    EventLog(IndexLog, 18) = InData(18) / 10
                    EventLog(IndexLog, 19) = InData(19) / 10
                    EventLog(IndexLog, 20) = InData(20) / 10
                    EventLog(IndexLog, 21) = Format(Cint32((CUInt(InData(22)) << 16) + InData(21)) / 10, "0.0")

                    If InData(23) = &H7FFF Then
                        EventLog(IndexLog, 22) = "++++"
                    ElseIf InData(23) = &H7FFE Then
                        EventLog(IndexLog, 22) = "####"
                    Else
                        EventLog(IndexLog, 22) = InData(23)
                    End If
                    If InData(24) = &H7FFF Then
                        EventLog(IndexLog, 23) = "++++"
                    ElseIf InData(24) = &H7FFE Then
                        EventLog(IndexLog, 23) = "####"
                    Else
                        EventLog(IndexLog, 23) = InData(24)
                    End If
                    If InData(25) = &H7FFF Then
                        EventLog(IndexLog, 24) = "++++"
                    ElseIf InData(25) = &H7FFE Then
                        EventLog(IndexLog, 24) = "####"
                    Else
                        EventLog(IndexLog, 24) = InData(25)
                    End If
                    If InData(26) = &H7FFF Then
                        EventLog(IndexLog, 25) = "++++"
                    ElseIf InData(26) = &H7FFE Then
                        EventLog(IndexLog, 25) = "####"
                    Else
                        EventLog(IndexLog, 25) = InData(26) / 10
                    End If
                    IndexLog += 1

                Next

            End If

        End If

        Frm_Event_More.ReadLog()

        ReadEventlog_More = True
    End Function

    ''' <summary>
    ''' Sends PicData to flash at WritePic_Addr with the same sequence used for the text areas:
    ''' command 9 with 0 and 1, one command-10 write of the data, then command 9 with 2. Each
    ''' failure resets WorkNum and returns without a message.
    ''' </summary>
    Public Sub WritePicture()
        Dim i, j As Integer
        Dim tempStr As String = ""
        FrmMain.ToolStripProgressBar1.Value = 0

        If Not ReadWriteZiKu(0, 9, WritePic_Addr, 0, "0") Then
            WorkNum = 0
            Exit Sub
        End If

        If Not ReadWriteZiKu(0, 9, WritePic_Addr, 1, "0") Then
            WorkNum = 0
            Exit Sub
        End If
        FrmMain.ToolStripProgressBar1.Value = 2
        ' The image is flattened row by row, with the first index outermost. Each element becomes
        ' two hex digits, for example 10 becomes "0A" and 255 becomes "FF". Right keeps only the
        ' last two digits, so each element adds exactly two characters.
        For i = 0 To PicData.GetLength(0) - 1

            For j = 0 To PicData.GetLength(1) - 1
                tempStr += Right("0" + Hex(PicData(i, j)), 2)
            Next
        Next

        If Not ReadWriteZiKu(0, 10, WritePic_Addr, Len(tempStr), tempStr) Then
            WorkNum = 0
            Exit Sub
        End If

        FrmMain.ToolStripProgressBar1.Value = 90

        If Not ReadWriteZiKu(0, 9, WritePic_Addr, 2, "0") Then
            WorkNum = 0
            Exit Sub
        End If
        FrmMain.ToolStripProgressBar1.Value = 100

    End Sub

End Module
