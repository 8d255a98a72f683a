''' <summary>
''' Converts controller settings between the text the tool shows and the packed 16-bit word image it
''' exchanges with the controller, and moves that image, glyph tables, menu text, a picture and
''' event logs over the link. Works sizes the shared arrays and gives IndataConfig and ModConfig the
''' same starting copy of InitConfig. After that, Config_string_Conversion_A packs label text into
''' IndataConfig at fixed word offsets, and WriteConfig sends each word that differs from ModConfig
''' to a register address chosen from the word's index and the controller type in RealTimeData(170).
''' Reading goes the other way: ReadConfig calls ReadModConfig, then Config_string_Conversion_B
''' unpacks labels from InData at the same offsets. Flash areas are handled with ReadWriteZiKu:
''' function 9 calls with arguments 0 and 1, a function 10 data write, and in several routines a
''' closing function 9 call with argument 2, while ByteNum carries the payload between steps.
''' </summary>
Module HGM7200MainF

    ''' <summary>
    ''' Sizes the shared arrays and seeds both IndataConfig and ModConfig from InitConfig.
    ''' WriteConfig writes only words where the two differ, so it sends nothing until IndataConfig
    ''' is edited. The copies come after IndataConfig_Init and AlarmName, so what is copied is
    ''' InitConfig as it stands after those two calls. IndataConfig and ModConfig must be at least
    ''' as long as InitConfig for CopyTo to succeed, which the ReDim lines above ensure.
    ''' </summary>
    Public Sub Works()
        ReDim IndataConfig(3305)
        ReDim ModConfig(3305)
        ReDim BitData(51)
        ReDim RealTimeData(265)
        ReDim JZSJData(56)
        ReDim GetName(884)
        ReDim InitConfig(3305)
        IndataConfig_Init()
        AlarmName(False)
        InitConfig.CopyTo(IndataConfig, 0)
        InitConfig.CopyTo(ModConfig, 0)
        ' Fills the 88 entries LCD_Buffer(0) to LCD_Buffer(87) with &H20, the ASCII space.
        For i As Integer = 0 To 87
            LCD_Buffer(i) = &H20
        Next
        ' Serial settings are 9600 baud, 8 data bits and two stop bits; parity is not touched
        ' here.
        COM.BaudRate = 9600
        COM.DataBits = 8
        COM.StopBits = System.IO.Ports.StopBits.Two
        ' The main timer is enabled last, so its first tick sees the arrays and port settings
        ' already in place.
        FrmMain.TmrMain.Enabled = True
    End Sub

    Public Sub String_Conversion_Postion_PLC(ByVal tempStr As String, ByVal Index As UInt16)

    End Sub
    '*************************************写单行文字的报警名称
    Public Sub string_Conversion_A(ByVal inString As String, ByVal N As UInt16)
        ' Packs inString into exactly ten words, IndataConfig(N) to IndataConfig(N+9), two bytes
        ' per word with the earlier byte in the low half. A character that Asc gives as
        ' non-negative and AscW as below 250 takes one byte. Any other character takes two bytes:
        ' a lead byte of 250 plus the high part of its zero-based position in the combined table
        ' StrWord + OtherStrWord + LabelStrWord, then the low part. A character missing from all
        ' three tables becomes two spaces. &H1FF marks an empty byte slot, because no byte can
        ' reach it. Output stops at 20 bytes and is padded with spaces.
        Dim DisDataNum As UInt16
        Dim i, k, numtemp As Short
        Dim str2 As String
        Dim byte1, byte2, byte3 As UInt16
        byte1 = &H1FF
        byte2 = &H1FF
        byte3 = &H1FF
        If (Len(inString) > 0) Then
            ' numtemp counts the two-byte characters; the padding loop below adds it to the
            ' character count to find how many byte positions are already used.
            numtemp = 0
            For i = 1 To Len(inString)
                str2 = Mid(inString, i, 1)
                If (AscW(str2) >= 250 Or Asc(str2) < 0) Then
                    numtemp = numtemp + 1
                    ' InStr returns a 1-based position, or 0 when the character is not in StrWord.
                    byte2 = InStr(StrWord, str2)
                    If (byte2 = 0) Then
                        ' Adding Len(StrWord) to the position in OtherStrWord continues the
                        ' numbering after StrWord. If InStr found nothing, the sum equals
                        ' Len(StrWord) exactly, which the next test uses to detect a miss.
                        ' Example: with Len(StrWord) = 100, the fourth character of OtherStrWord
                        ' gives 104.
                        byte2 = InStr(OtherStrWord, str2) + Len(StrWord)
                        If (byte2 = Len(StrWord)) Then
                            ' LabelStrWord uses the same scheme, numbered after both other tables.
                            ' A result equal to their combined length means the character was
                            ' found nowhere, and it is turned into 0.
                            byte2 = InStr(LabelStrWord, str2) + Len(StrWord) + Len(OtherStrWord)
                            If (byte2 = Len(StrWord) + Len(OtherStrWord)) Then byte2 = 0
                        End If
                    End If
                    If (byte2 = 0) Then
                        byte2 = &H20
                        byte3 = &H20
                    Else
                        ' Converts the 1-based position to zero-based and splits it: byte3 gets
                        ' the low 8 bits and byte2 becomes the lead byte 250 + position \ 256.
                        ' Example: position 300 becomes 299, giving byte3 = 43 and lead byte 251.
                        ' Positions up to 1536 keep the lead byte within 250..255.
                        byte2 = byte2 - 1
                        byte3 = byte2 Mod 256
                        byte2 = 250 + byte2 \ 256
                    End If
                Else
                    ' byte3 is set to the sentinel so that only one byte is queued for this
                    ' character.
                    byte2 = Asc(str2)
                    byte3 = &H1FF
                End If
                ' When no low byte is waiting, the first byte of this character moves into byte1
                ' and its second byte (or the sentinel) moves into byte2. This lets a two-byte
                ' character fill a whole word in one step.
                If (byte1 = &H1FF) Then
                    byte1 = byte2
                    byte2 = byte3
                    byte3 = &H1FF
                End If
                ' A word is complete once byte2 holds a real byte. Any byte3 left over becomes the
                ' low byte of the next word, which is how a two-byte character can straddle two
                ' words.
                If (byte2 <> &H1FF) Then
                    ' In the tenth and last word, a lead byte would lose its trail byte past the
                    ' end of the field, so it is replaced with a space instead.
                    If (DisDataNum = 9) Then
                        If (byte2 >= 250) Then
                            byte2 = &H20
                        End If
                    End If
                    ' The word's high byte is byte2 and its low byte is byte1; string_Conversion_B
                    ' swaps them back when reading. Example: "AB" is stored as &H4241.
                    IndataConfig(N + DisDataNum) = (byte2 << 8) + byte1
                    ' Returns as soon as the tenth word (index 9) is written; later characters are
                    ' dropped and no padding is needed.
                    If (DisDataNum >= 9) Then
                        Exit Sub
                    End If
                    byte1 = byte3
                    byte2 = &H1FF
                    byte3 = &H1FF
                    DisDataNum = DisDataNum + 1
                End If
            Next
            ' After the text, a waiting low byte gets a space as its high half; if nothing is
            ' waiting, each padding word is two spaces.
            If (byte1 = &H1FF) Then
                byte1 = &H20
            End If
            byte2 = &H20
            byte3 = &H20
            ' After the loop, i is Len(inString) + 1, and numtemp adds one per two-byte character,
            ' so k starts one past the byte count. A word is written for each even k up to 20.
            ' Example: "ABC" gives i = 4, with one word already written and "C" waiting. The even
            ' values of k from 4 to 20 write nine words, the first being "C" plus a space, for ten
            ' in total.
            For k = i + numtemp To 20 Step 1
                If (k - 1) Mod 2 = 1 Then
                    IndataConfig(N + DisDataNum) = (byte2 << 8) + byte1
                    DisDataNum = DisDataNum + 1
                    byte1 = &H20
                End If
            Next
        Else
            ' An empty string fills all ten words with &H2020, two spaces.
            For i = 0 To 9
                IndataConfig(N + i) = &H2020
            Next
        End If
    End Sub
    ''' <summary>
    ''' Packs every configured label into IndataConfig: each label is first passed to WriteZiKu with
    ''' True and then encoded by string_Conversion_A at its fixed word offset. The five sensor
    ''' labels and twelve input labels are written for every model; further groups are added only
    ''' for the model names tested on InitValue(0). ByteNum is cleared first, and the result depends
    ''' only on it. When USB_Com is False and ByteNum is not empty after all the WriteZiKu calls,
    ''' the function returns False; otherwise it returns True. The offsets must match those read
    ''' back in Config_string_Conversion_B.
    ''' </summary>
    Public Function Config_string_Conversion_A() As Boolean
        ByteNum = ""

        WriteZiKu(Config_string.传感器1字符串, True)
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
        ' The maintenance labels and the eight AIN8 sensor labels belong only to the two MPU(CAN)
        ' model names. The AIN8 labels sit ten words apart, exactly one string_Conversion_A field
        ' each.
        If (InitValue(0) = "HGM9310MPU(CAN)") Or (InitValue(0) = "HGM9320MPU(CAN)") Then
            WriteZiKu(Config_string.维护1报警显示字符串, True)
            string_Conversion_A(Config_string.维护1报警显示字符串, 1272)
            WriteZiKu(Config_string.维护2报警显示字符串, True)
            string_Conversion_A(Config_string.维护2报警显示字符串, 1292)
            WriteZiKu(Config_string.维护3报警显示字符串, True)
            string_Conversion_A(Config_string.维护3报警显示字符串, 1312)


            WriteZiKu(Config_string.扩展AIN8模块可编程传感器1显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN8模块可编程传感器1显示字符串, 2880)
            WriteZiKu(Config_string.扩展AIN8模块可编程传感器2显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN8模块可编程传感器2显示字符串, 2890)
            WriteZiKu(Config_string.扩展AIN8模块可编程传感器3显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN8模块可编程传感器3显示字符串, 2900)
            WriteZiKu(Config_string.扩展AIN8模块可编程传感器4显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN8模块可编程传感器4显示字符串, 2910)
            WriteZiKu(Config_string.扩展AIN8模块可编程传感器5显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN8模块可编程传感器5显示字符串, 2920)
            WriteZiKu(Config_string.扩展AIN8模块可编程传感器6显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN8模块可编程传感器6显示字符串, 2930)
            WriteZiKu(Config_string.扩展AIN8模块可编程传感器7显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN8模块可编程传感器7显示字符串, 2940)
            WriteZiKu(Config_string.扩展AIN8模块可编程传感器8显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN8模块可编程传感器8显示字符串, 2950)
        End If
        ' Sixteen expansion input labels, fifteen words apart, for the 95x0 models and the two
        ' MPU(CAN) models.
        If (InitValue(0) = "HGM9520") Or (InitValue(0) = "HGM9510") Or (InitValue(0) = "HGM9530") Or (InitValue(0) = "HGM9540") _
            Or (InitValue(0) = "HGM9310MPU(CAN)") Or (InitValue(0) = "HGM9320MPU(CAN)") Then
            WriteZiKu(Config_string.扩展输入口1显示字符串, True)
            string_Conversion_A(Config_string.扩展输入口1显示字符串, 1350)
            WriteZiKu(Config_string.扩展输入口2显示字符串, True)
            string_Conversion_A(Config_string.扩展输入口2显示字符串, 1365)
            WriteZiKu(Config_string.扩展输入口3显示字符串, True)
            string_Conversion_A(Config_string.扩展输入口3显示字符串, 1380)
            WriteZiKu(Config_string.扩展输入口4显示字符串, True)
            string_Conversion_A(Config_string.扩展输入口4显示字符串, 1395)
            WriteZiKu(Config_string.扩展输入口5显示字符串, True)
            string_Conversion_A(Config_string.扩展输入口5显示字符串, 1410)
            WriteZiKu(Config_string.扩展输入口6显示字符串, True)
            string_Conversion_A(Config_string.扩展输入口6显示字符串, 1425)
            WriteZiKu(Config_string.扩展输入口7显示字符串, True)
            string_Conversion_A(Config_string.扩展输入口7显示字符串, 1440)
            WriteZiKu(Config_string.扩展输入口8显示字符串, True)
            string_Conversion_A(Config_string.扩展输入口8显示字符串, 1455)
            WriteZiKu(Config_string.扩展输入口9显示字符串, True)
            string_Conversion_A(Config_string.扩展输入口9显示字符串, 1470)
            WriteZiKu(Config_string.扩展输入口10显示字符串, True)
            string_Conversion_A(Config_string.扩展输入口10显示字符串, 1485)
            WriteZiKu(Config_string.扩展输入口11显示字符串, True)
            string_Conversion_A(Config_string.扩展输入口11显示字符串, 1500)
            WriteZiKu(Config_string.扩展输入口12显示字符串, True)
            string_Conversion_A(Config_string.扩展输入口12显示字符串, 1515)
            WriteZiKu(Config_string.扩展输入口13显示字符串, True)
            string_Conversion_A(Config_string.扩展输入口13显示字符串, 1530)
            WriteZiKu(Config_string.扩展输入口14显示字符串, True)
            string_Conversion_A(Config_string.扩展输入口14显示字符串, 1545)
            WriteZiKu(Config_string.扩展输入口15显示字符串, True)
            string_Conversion_A(Config_string.扩展输入口15显示字符串, 1560)
            WriteZiKu(Config_string.扩展输入口16显示字符串, True)
            string_Conversion_A(Config_string.扩展输入口16显示字符串, 1575)
        End If
        ' Two AIN24 modules, sensors 15 to 24 each, at offsets 43 words apart, for 9530, 9540 and
        ' the two MPU(CAN) models.
        If (InitValue(0) = "HGM9530") Or (InitValue(0) = "HGM9540") Or (InitValue(0) = "HGM9310MPU(CAN)") Or (InitValue(0) = "HGM9320MPU(CAN)") Then
            WriteZiKu(Config_string.扩展AIN24模块1可编程传感器15显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN24模块1可编程传感器15显示字符串, 1660)
            WriteZiKu(Config_string.扩展AIN24模块1可编程传感器16显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN24模块1可编程传感器16显示字符串, 1703)
            WriteZiKu(Config_string.扩展AIN24模块1可编程传感器17显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN24模块1可编程传感器17显示字符串, 1746)
            WriteZiKu(Config_string.扩展AIN24模块1可编程传感器18显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN24模块1可编程传感器18显示字符串, 1789)
            WriteZiKu(Config_string.扩展AIN24模块1可编程传感器19显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN24模块1可编程传感器19显示字符串, 1832)
            WriteZiKu(Config_string.扩展AIN24模块1可编程传感器20显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN24模块1可编程传感器20显示字符串, 1875)
            WriteZiKu(Config_string.扩展AIN24模块1可编程传感器21显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN24模块1可编程传感器21显示字符串, 1918)
            WriteZiKu(Config_string.扩展AIN24模块1可编程传感器22显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN24模块1可编程传感器22显示字符串, 1961)
            WriteZiKu(Config_string.扩展AIN24模块1可编程传感器23显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN24模块1可编程传感器23显示字符串, 2004)
            WriteZiKu(Config_string.扩展AIN24模块1可编程传感器24显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN24模块1可编程传感器24显示字符串, 2047)


            WriteZiKu(Config_string.扩展AIN24模块2可编程传感器15显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN24模块2可编程传感器15显示字符串, 2098)
            WriteZiKu(Config_string.扩展AIN24模块2可编程传感器16显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN24模块2可编程传感器16显示字符串, 2141)
            WriteZiKu(Config_string.扩展AIN24模块2可编程传感器17显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN24模块2可编程传感器17显示字符串, 2184)
            WriteZiKu(Config_string.扩展AIN24模块2可编程传感器18显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN24模块2可编程传感器18显示字符串, 2227)
            WriteZiKu(Config_string.扩展AIN24模块2可编程传感器19显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN24模块2可编程传感器19显示字符串, 2270)
            WriteZiKu(Config_string.扩展AIN24模块2可编程传感器20显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN24模块2可编程传感器20显示字符串, 2313)
            WriteZiKu(Config_string.扩展AIN24模块2可编程传感器21显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN24模块2可编程传感器21显示字符串, 2356)
            WriteZiKu(Config_string.扩展AIN24模块2可编程传感器22显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN24模块2可编程传感器22显示字符串, 2399)
            WriteZiKu(Config_string.扩展AIN24模块2可编程传感器23显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN24模块2可编程传感器23显示字符串, 2442)
            WriteZiKu(Config_string.扩展AIN24模块2可编程传感器24显示字符串, True)
            string_Conversion_A(Config_string.扩展AIN24模块2可编程传感器24显示字符串, 2485)
        End If

        ' Eight AIN8 labels at 43-word steps, for 9530 and 9540 only.
        If (InitValue(0) = "HGM9530") Or (InitValue(0) = "HGM9540") Then
            WriteZiKu(Config_string.EXP_AIN8_Normal_1, True)
            string_Conversion_A(Config_string.EXP_AIN8_Normal_1, 2995)
            WriteZiKu(Config_string.EXP_AIN8_Normal_2, True)
            string_Conversion_A(Config_string.EXP_AIN8_Normal_2, 3038)
            WriteZiKu(Config_string.EXP_AIN8_Normal_3, True)
            string_Conversion_A(Config_string.EXP_AIN8_Normal_3, 3081)
            WriteZiKu(Config_string.EXP_AIN8_Normal_4, True)
            string_Conversion_A(Config_string.EXP_AIN8_Normal_4, 3124)
            WriteZiKu(Config_string.EXP_AIN8_Normal_5, True)
            string_Conversion_A(Config_string.EXP_AIN8_Normal_5, 3167)
            WriteZiKu(Config_string.EXP_AIN8_Normal_6, True)
            string_Conversion_A(Config_string.EXP_AIN8_Normal_6, 3210)
            WriteZiKu(Config_string.EXP_AIN8_Normal_7, True)
            string_Conversion_A(Config_string.EXP_AIN8_Normal_7, 3253)
            WriteZiKu(Config_string.EXP_AIN8_Normal_8, True)
            string_Conversion_A(Config_string.EXP_AIN8_Normal_8, 3296)
        End If

        ' Function labels are handled only when ComCmd.WritePLC is set; their indexes step by 30
        ' from 10 to 580 and go to String_Conversion_Postion_PLC, not string_Conversion_A.
        If ComCmd.WritePLC Then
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

        If (USB_Com = False) And (Len(ByteNum) > 0) Then
            Return False
        End If

        Return True

    End Function
    Public Function Position_Conversion_String_PLC(ByVal N As Integer) As String
        Return Nothing
    End Function
    '*************************************读单行文字的报警名称
    Public Function string_Conversion_B(ByVal N As Short) As String
        ' Decodes ten words read from InData(N) onward back into text, reversing
        ' string_Conversion_A. Each word is byte-swapped so that the character byte stored in the
        ' low half comes first. A first byte of &HFA or more is a lead byte; together with the
        ' following byte it gives a zero-based index into StrWord, then OtherStrWord, then
        ' LabelStrWord. temp3 holds a lead byte that ended a word, so that its trail byte is taken
        ' from the next word.
        Dim i As Byte = 0
        Dim temp, temp2, temp3 As UInt16
        Dim str As String
        temp3 = 0
        str = ""
        For i = 0 To 9
            temp2 = InData(N + i)
            ' Example: the stored word &H2BFB becomes &HFB2B, a lead byte &HFB (251) followed by a
            ' trail byte &H2B (43).
            temp = (((temp2 And 255) * 256) + (temp2 >> 8))
            If (temp3 = 0) Then
                ' The whole two-byte character is in this word. The index is (lead - 250) * 256 +
                ' trail, so &HFB2B gives 299, the 300th character of the combined tables.
                If (temp >= &HFA00) Then
                    temp2 = (((temp >> 8) - 250) * 256 + (temp And 255))
                    ' An index past the end of all three tables decodes to two spaces, matching
                    ' the two bytes it took up.
                    If (temp2 >= Len(StrWord) + Len(OtherStrWord) + Len(LabelStrWord)) Then
                        str = str + "  "
                    ElseIf (temp2 >= Len(StrWord) + Len(OtherStrWord)) Then
                        temp2 = temp2 - Len(StrWord) - Len(OtherStrWord)
                        str = str + Mid(LabelStrWord, temp2 + 1, 1)
                    ElseIf (temp2 >= Len(StrWord)) Then
                        temp2 = temp2 - Len(StrWord)
                        str = str + Mid(OtherStrWord, temp2 + 1, 1)
                    Else
                        str = str + Mid(StrWord, temp2 + 1, 1)
                    End If
                Else
                    ' The high half is a single-byte character. The low half may be a lead byte
                    ' whose trail byte is in the next word, so it is kept in temp3 instead of
                    ' being output.
                    str = str & Chr(temp >> 8)
                    If ((temp And 255) >= &HFA) Then
                        temp3 = (temp And 255)
                    Else
                        str = str & Chr(temp And 255)
                        temp3 = 0
                    End If
                End If
            Else
                ' The lead byte carried over from the previous word combines with this word's
                ' first byte, and the result is looked up in the same three tables. The word's
                ' second byte is then handled as in the plain case.
                temp2 = ((temp3 - 250) * 256 + (temp >> 8))
                If (temp2 >= Len(StrWord) + Len(OtherStrWord)) Then
                    temp2 = temp2 - Len(StrWord) - Len(OtherStrWord)
                    str = str + Mid(LabelStrWord, temp2 + 1, 1)
                ElseIf (temp2 >= Len(StrWord)) Then
                    temp2 = temp2 - Len(StrWord)
                    str = str + Mid(OtherStrWord, temp2 + 1, 1)
                Else
                    str = str + Mid(StrWord, temp2 + 1, 1)
                End If
                If ((temp And 255) >= &HFA) Then
                    temp3 = (temp And 255)
                Else
                    str = str + Chr(temp And 255)
                    temp3 = 0
                End If
            End If
        Next
        ' Trim removes the padding spaces written by string_Conversion_A, so a field of ten &H2020
        ' words reads back as an empty string.
        Return Trim(str)
    End Function
    ''' <summary>
    ''' Fills the label fields of Config_string from the words last read into InData. It uses the
    ''' same offsets and model groups as Config_string_Conversion_A, so a write followed by a read
    ''' gives back the same labels. The label groups are chosen from InitValue(0), while the
    ''' function labels depend on RealTimeData(170) and RealTimeData(171).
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
        If (InitValue(0) = "HGM9310MPU(CAN)") Or (InitValue(0) = "HGM9320MPU(CAN)") Then
            Config_string.维护1报警显示字符串 = string_Conversion_B(1272)
            Config_string.维护2报警显示字符串 = string_Conversion_B(1292)
            Config_string.维护3报警显示字符串 = string_Conversion_B(1312)
            Config_string.扩展AIN8模块可编程传感器1显示字符串 = string_Conversion_B(2880)
            Config_string.扩展AIN8模块可编程传感器2显示字符串 = string_Conversion_B(2890)
            Config_string.扩展AIN8模块可编程传感器3显示字符串 = string_Conversion_B(2900)
            Config_string.扩展AIN8模块可编程传感器4显示字符串 = string_Conversion_B(2910)
            Config_string.扩展AIN8模块可编程传感器5显示字符串 = string_Conversion_B(2920)
            Config_string.扩展AIN8模块可编程传感器6显示字符串 = string_Conversion_B(2930)
            Config_string.扩展AIN8模块可编程传感器7显示字符串 = string_Conversion_B(2940)
            Config_string.扩展AIN8模块可编程传感器8显示字符串 = string_Conversion_B(2950)
        End If
        If (InitValue(0) = "HGM9510") Or (InitValue(0) = "HGM9520") Or (InitValue(0) = "HGM9530") Or (InitValue(0) = "HGM9540") _
            Or (InitValue(0) = "HGM9310MPU(CAN)") Or (InitValue(0) = "HGM9320MPU(CAN)") Then
            Config_string.扩展输入口1显示字符串 = string_Conversion_B(1350)
            Config_string.扩展输入口2显示字符串 = string_Conversion_B(1365)
            Config_string.扩展输入口3显示字符串 = string_Conversion_B(1380)
            Config_string.扩展输入口4显示字符串 = string_Conversion_B(1395)
            Config_string.扩展输入口5显示字符串 = string_Conversion_B(1410)
            Config_string.扩展输入口6显示字符串 = string_Conversion_B(1425)
            Config_string.扩展输入口7显示字符串 = string_Conversion_B(1440)
            Config_string.扩展输入口8显示字符串 = string_Conversion_B(1455)
            Config_string.扩展输入口9显示字符串 = string_Conversion_B(1470)
            Config_string.扩展输入口10显示字符串 = string_Conversion_B(1485)
            Config_string.扩展输入口11显示字符串 = string_Conversion_B(1500)
            Config_string.扩展输入口12显示字符串 = string_Conversion_B(1515)
            Config_string.扩展输入口13显示字符串 = string_Conversion_B(1530)
            Config_string.扩展输入口14显示字符串 = string_Conversion_B(1545)
            Config_string.扩展输入口15显示字符串 = string_Conversion_B(1560)
            Config_string.扩展输入口16显示字符串 = string_Conversion_B(1575)
        End If
        If (InitValue(0) = "HGM9530") Or (InitValue(0) = "HGM9540") Or (InitValue(0) = "HGM9310MPU(CAN)") Or (InitValue(0) = "HGM9320MPU(CAN)") Then
            Config_string.扩展AIN24模块1可编程传感器15显示字符串 = string_Conversion_B(1660)
            Config_string.扩展AIN24模块1可编程传感器16显示字符串 = string_Conversion_B(1703)
            Config_string.扩展AIN24模块1可编程传感器17显示字符串 = string_Conversion_B(1746)
            Config_string.扩展AIN24模块1可编程传感器18显示字符串 = string_Conversion_B(1789)
            Config_string.扩展AIN24模块1可编程传感器19显示字符串 = string_Conversion_B(1832)
            Config_string.扩展AIN24模块1可编程传感器20显示字符串 = string_Conversion_B(1875)
            Config_string.扩展AIN24模块1可编程传感器21显示字符串 = string_Conversion_B(1918)
            Config_string.扩展AIN24模块1可编程传感器22显示字符串 = string_Conversion_B(1961)
            Config_string.扩展AIN24模块1可编程传感器23显示字符串 = string_Conversion_B(2004)
            Config_string.扩展AIN24模块1可编程传感器24显示字符串 = string_Conversion_B(2047)

            Config_string.扩展AIN24模块2可编程传感器15显示字符串 = string_Conversion_B(2098)
            Config_string.扩展AIN24模块2可编程传感器16显示字符串 = string_Conversion_B(2141)
            Config_string.扩展AIN24模块2可编程传感器17显示字符串 = string_Conversion_B(2184)
            Config_string.扩展AIN24模块2可编程传感器18显示字符串 = string_Conversion_B(2227)
            Config_string.扩展AIN24模块2可编程传感器19显示字符串 = string_Conversion_B(2270)
            Config_string.扩展AIN24模块2可编程传感器20显示字符串 = string_Conversion_B(2313)
            Config_string.扩展AIN24模块2可编程传感器21显示字符串 = string_Conversion_B(2356)
            Config_string.扩展AIN24模块2可编程传感器22显示字符串 = string_Conversion_B(2399)
            Config_string.扩展AIN24模块2可编程传感器23显示字符串 = string_Conversion_B(2442)
            Config_string.扩展AIN24模块2可编程传感器24显示字符串 = string_Conversion_B(2485)
        End If

        If (InitValue(0) = "HGM9530") Or (InitValue(0) = "HGM9540") Then
            Config_string.EXP_AIN8_Normal_1 = string_Conversion_B(2995)
            Config_string.EXP_AIN8_Normal_2 = string_Conversion_B(3038)
            Config_string.EXP_AIN8_Normal_3 = string_Conversion_B(3081)
            Config_string.EXP_AIN8_Normal_4 = string_Conversion_B(3124)
            Config_string.EXP_AIN8_Normal_5 = string_Conversion_B(3167)
            Config_string.EXP_AIN8_Normal_6 = string_Conversion_B(3210)
            Config_string.EXP_AIN8_Normal_7 = string_Conversion_B(3253)
            Config_string.EXP_AIN8_Normal_8 = string_Conversion_B(3296)

        End If

        ' And binds tighter than Or, so this reads as (9311 or 9321 with RealTimeData(171) of at
        ' least 12) or (9510, 9520, 9530 or 9540 with at least 26). Example: 9520 with a value of
        ' 20 skips the function labels.
        If ((RealTimeData(170) = 9311) Or (RealTimeData(170) = 9321)) And (RealTimeData(171) >= 12) Or _
            ((RealTimeData(170) = 9510 Or RealTimeData(170) = 9520 Or RealTimeData(170) = 9530 Or RealTimeData(170) = 9540) And (RealTimeData(171) >= 26)) Then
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
    '**************************************************读控制器配置*********************************************************


    Public Function ReadConfig() As Boolean
        ' When Com_Hold is set, the function leaves without assigning a result, so it returns
        ' False and nothing is read.
        If NorleNix.Common.Com_Hold = True Then

            Exit Function
        End If
        ' ReadWriteFlag is cleared before ReadModConfig. Labels are decoded only after a
        ' successful read, so a failed read leaves Config_string unchanged.
        ReadWriteFlag = False
        If (ReadModConfig() = False) Then

            Return False
        End If
        Config_string_Conversion_B()
        Return True
    End Function

    '***************************************************写控制器配置********************************************************
    '读地址寄存器，写数据寄存器，成功返回 True；失败或者取消，返回 False
    Public Function WriteConfig() As Boolean
        ' Sends each word of IndataConfig that differs from ModConfig to the controller, one
        ' register at a time, through ReadWriteData with code 6. A chain of index ranges maps each
        ' word index N to a register address: every matching range assigns ModAddr and clears
        ' NotWrite, and later checks may override either one. The word is sent only if NotWrite
        ' ends up False. The result is True only when the progress bar reaches 100, which needs
        ' the loop to reach its last index and any pending picture write to finish.
        Dim ModAddr As UInt16 = 0
        ' NotWrite starts True for each changed word, so an index that no range claims is skipped.
        Dim NotWrite As Boolean = True
        If (NorleNix.Common.Com_Hold = True) Then
            Exit Function
        End If
        ' After Works, GetLongLength(0) is 3306, so N runs from 0 to 3305.
        For N As Integer = 0 To (IndataConfig.GetLongLength(0) - 1) Step 1
            ' A word is considered only when it has changed and CancelFlag is non-zero. Unchanged
            ' words fall to the Else branch, which acts only on cancellation.
            If (((ModConfig(N) <> IndataConfig(N)) And (CancelFlag <> 0))) Then
                NotWrite = True
                ' Each range maps a block of indexes onto a block of registers by subtracting the
                ' block's start. Example: N = 40 lies in 39..76 and maps to 1200 + 1 = 1201; N =
                ' 26 maps to 1100.
                If (N < 26) Then
                    ModAddr = 1000 + N
                    NotWrite = False
                End If
                If (N >= 26) And (N < 39) Then
                    ModAddr = (1100 + N) - 26
                    NotWrite = False
                End If
                If (N >= 39) And (N < 77) Then
                    ModAddr = (1200 + N) - 39
                    NotWrite = False
                End If
                If (N >= 77) And (N < 116) Then
                    ModAddr = (1300 + N) - 77
                    NotWrite = False
                End If
                If (N >= 116) And (N < 135) Then
                    ModAddr = (1400 + N) - 116
                    NotWrite = False
                End If
                If (N >= 135) And (N < 142) Then
                    ModAddr = (1500 + N) - 135
                    NotWrite = False
                End If
                If (N >= 142) And (N < 152) Then
                    ModAddr = (1600 + N) - 142
                    NotWrite = False
                End If
                If (N >= 152) And (N < 259) Then
                    ModAddr = (1700 + N) - 152
                    NotWrite = False
                End If
                If (N >= 259) And (N < 277) Then
                    ModAddr = (1900 + N) - 259
                    NotWrite = False
                End If
                If (N >= 277) And (N < 504) Then
                    ModAddr = (2000 + N) - 277
                    NotWrite = False
                End If
                ' Value sets how many words at the end of the 504..698 block are held back. It
                ' depends on the controller type and, for 9510 and 9520, on RealTimeData(171): a
                ' value of 0 or above &H3F holds back none.
                Dim Value As Int16 = 0
                If (RealTimeData(170) = 9610) Or (RealTimeData(170) = 9620) Or (RealTimeData(170) = 9560) Or (RealTimeData(170) = 9311) Or (RealTimeData(170) = 9321) _
                    Or RealTimeData(170) = 9530 Or (RealTimeData(170) = 9540) Then
                    Value = 75
                ElseIf RealTimeData(170) = 9510 Then
                    If (RealTimeData(171) > &H3F) Or (RealTimeData(171) = 0) Then
                        Value = 0
                    Else
                        Value = 90
                    End If
                ElseIf RealTimeData(170) = 9520 Then
                    If RealTimeData(171) > &H3F Or (RealTimeData(171) = 0) Then
                        Value = 0
                    Else
                        Value = 75
                    End If
                Else
                    Value = 90
                End If

                ' Example: with Value = 75 the limit is 624, so N from 504 to 623 maps to
                ' 2500..2619, and N from 624 to 698 is skipped by the next test.
                If (N >= 504) And (N < (699 - Value)) Then
                    ModAddr = (2500 + N) - 504
                    NotWrite = False
                End If
                ' Continue For also skips the progress bar update for these indexes.
                If (N >= (699 - Value)) And (N < 699) Then
                    Continue For
                End If
                If (N >= 699) And (N < 885) Then
                    ' For type 9120, the 699..884 block stops at 784, and indexes 785 to 884 are
                    ' skipped.
                    If (RealTimeData(170) = 9120) Then
                        If N >= 785 Then
                            Continue For
                        End If
                    End If
                    ModAddr = (3000 + N) - 699
                    NotWrite = False
                End If
                ' Indexes 885..914 go to three ten-register blocks at 4000, 4100 and 4200.
                If N >= 885 And N < 895 Then
                    ModAddr = 4000 + (N - 885)
                    NotWrite = False
                End If
                If N >= 895 And N < 905 Then
                    ModAddr = 4100 + (N - 895)
                    NotWrite = False
                End If
                If N >= 905 And N < 915 Then
                    ModAddr = 4200 + (N - 905)
                    NotWrite = False
                End If

                ' Indexes from 915 up are mapped only for the types listed here and for 9120
                ' below.
                If RealTimeData(170) = "9510" Or RealTimeData(170) = "9520" Or RealTimeData(170) = "9610" Or RealTimeData(170) = "9620" Or RealTimeData(170) = "9560" Or RealTimeData(170) = "9580" Or RealTimeData(170) = 9311 Or RealTimeData(170) = 9321 Or RealTimeData(170) = 9530 Or RealTimeData(170) = 9540 Then
                    If (N >= 915) And (N < 934) Then
                        ModAddr = (1026 + N) - 915
                        NotWrite = False
                    End If
                    If N >= 934 And N < 949 Then
                        ModAddr = (1419 + N) - 934
                        NotWrite = False
                    End If
                    If N >= 949 And N < 973 Then
                        ModAddr = (1610 + N) - 949
                        NotWrite = False
                    End If
                    ' Indexes 973..1076 map to 4300..4403 for every type in this group.
                    If N >= 973 And N < 1077 Then
                        ModAddr = (4300 + N) - 973
                        NotWrite = False
                    End If
                    If (RealTimeData(170) = 9510) Or (RealTimeData(170) = 9520) Or RealTimeData(170) = 9530 Or RealTimeData(170) = 9540 Then
                        ' For the 95x0 types, indexes 1343..1584 go to 5000..5241 and 1585..1618
                        ' go to 6000..6033. 9311 and 9321 get the same mapping only when
                        ' RealTimeData(171) is at least 13.
                        If (N >= 1343) And (N < 1585) Then
                            ModAddr = (5000 + N) - 1343
                            NotWrite = False
                        End If
                        If (N >= 1585) And (N < 1619) Then
                            ModAddr = (6000 + N) - 1585
                            NotWrite = False
                        End If
                    End If
                    If RealTimeData(170) = 9311 Or RealTimeData(170) = 9321 Then
                        If RealTimeData(171) >= 13 Then
                            If (N >= 1343) And (N < 1585) Then
                                ModAddr = (5000 + N) - 1343
                                NotWrite = False
                            End If
                            If (N >= 1585) And (N < 1619) Then
                                ModAddr = (6000 + N) - 1585
                                NotWrite = False
                            End If
                        End If
                    End If
                    ' Without WriteSync, selected offsets inside the 973..1076 block are held back
                    ' even when they changed. Example: N = 978 is offset 5 and is not sent, while
                    ' N = 979 (offset 6) is. No later range covers these indexes, so the skip
                    ' stands.
                    If Not WriteSync Then
                        If N >= 973 And N < 1077 Then
                            Select Case N - 973
                                Case 5
                                    NotWrite = True
                                Case 7, 8
                                    NotWrite = True
                                Case 10, 11, 12, 13
                                    NotWrite = True
                                Case 15, 16
                                    NotWrite = True
                                Case 18 To 37
                                    NotWrite = True
                                Case 40
                                    NotWrite = True
                                Case 51, 52, 53, 54
                                    NotWrite = True
                                Case 59, 60
                                    NotWrite = True
                            End Select

                        End If
                    End If
                    If (RealTimeData(170) = 9311) Or (RealTimeData(170) = 9321) Then
                        If (N >= 1173) And (N < 1198) Then
                            ModAddr = (1634 + N) - 1173
                            NotWrite = False
                        End If
                        If (N >= 1198) And (N < 1262) Then
                            ModAddr = (1918 + N) - 1198
                            NotWrite = False
                        End If
                        ' For 9311 and 9321, the block starting at 1262 runs to 1342 (81 words)
                        ' when RealTimeData(171) is at least 75; otherwise it stops at 1321 (60
                        ' words).
                        If RealTimeData(171) >= 75 Then
                            If N >= 1262 And N < 1343 Then
                                ModAddr = (4600 + N) - 1262
                                NotWrite = False
                            End If
                        Else
                            If N >= 1262 And N < 1322 Then
                                NotWrite = False
                                ModAddr = (4600 + N) - 1262
                            End If

                        End If

                    End If
                    ' 9560 reuses the 1198..1261 mapping to 1918 only when RealTimeData(171) is at
                    ' least 25.
                    If (RealTimeData(170) = 9560) And (RealTimeData(171) >= 25) Then
                        If (N >= 1198) And (N < 1262) Then
                            ModAddr = (1918 + N) - 1198
                            NotWrite = False
                        End If
                    End If
                    ' Two 438-word blocks map back to back: 1619..2056 goes to 7000..7437 and
                    ' 2057..2494 goes to 7438..7875.
                    If (RealTimeData(170) = 9530) Or (RealTimeData(170) = 9540) Then
                        If (N >= 1619) And (N < 2057) Then
                            ModAddr = (7000 + N) - 1619
                            NotWrite = False
                        End If
                        If (N >= 2057) And (N < 2495) Then
                            ModAddr = (7438 + N) - 2057
                            NotWrite = False
                        End If
                    End If
                    If (RealTimeData(170) = 9311) Or (RealTimeData(170) = 9321) Then
                        If RealTimeData(171) >= 13 Then
                            If (N >= 1619) And (N < 2057) Then
                                ModAddr = (7000 + N) - 1619
                                NotWrite = False
                            End If
                            If (N >= 2057) And (N < 2495) Then
                                ModAddr = (7438 + N) - 2057
                                NotWrite = False
                            End If
                        End If
                    End If
                    ' Indexes from 2495 map to registers from 1113. For the 95x0 names in
                    ' InitValue(0), five words are sent when RealTimeData(171) is &H4B (75) or
                    ' more, and four when it is 34 or more. The MPU(CAN) names below use the
                    ' thresholds &H49 (73) and 25.
                    If ((InitValue(0) = "HGM9510") Or (InitValue(0) = "HGM9520") Or (InitValue(0) = "HGM9530") Or (InitValue(0) = "HGM9540")) Then
                        If RealTimeData(171) >= &H4B Then
                            If (N >= 2495) And (N < 2500) Then
                                ModAddr = (1113 + N) - 2495
                                NotWrite = False
                            End If
                        ElseIf (RealTimeData(171) >= 34) Then
                            If (N >= 2495) And (N < 2499) Then
                                ModAddr = (1113 + N) - 2495
                                NotWrite = False
                            End If
                        End If
                    End If
                    If ((InitValue(0) = "HGM9310MPU(CAN)") Or (InitValue(0) = "HGM9320MPU(CAN)")) Then
                        If RealTimeData(171) >= &H49 Then
                            If (N >= 2495) And (N < 2500) Then
                                ModAddr = (1113 + N) - 2495
                                NotWrite = False
                            End If
                        ElseIf (RealTimeData(171) >= 25) Then
                            If (N >= 2495) And (N < 2499) Then
                                ModAddr = (1113 + N) - 2495
                                NotWrite = False
                            End If
                        End If
                    End If
                    ' Indexes 2500..2599 map to 6800..6899 once RealTimeData(171) passes a
                    ' threshold that depends on the type: &H29 (41) for 9311/9321 and &H2C (44)
                    ' for the 95x0 types.
                    If (RealTimeData(170) = 9311) Or (RealTimeData(170) = 9321) Then
                        If RealTimeData(171) >= &H29 Then
                            If (N >= 2500) And (N < 2600) Then
                                ModAddr = (6800 + N) - 2500
                                NotWrite = False
                            End If
                        End If
                    End If
                    If (RealTimeData(170) = 9510) Or (RealTimeData(170) = 9520) Or (RealTimeData(170) = 9530) Or (RealTimeData(170) = 9540) Then
                        If RealTimeData(171) >= &H2C Then
                            If (N >= 2500) And (N < 2600) Then
                                ModAddr = (6800 + N) - 2500
                                NotWrite = False
                            End If
                        End If
                    End If
                    ' These addresses start at 32768. Indexes 2600..2959 map to 32768..33127 for
                    ' 9311/9321, and 2960..3305 map to 32768..33113 for 9530/9540. ModAddr is a
                    ' UInt16, so these addresses fit.
                    If (RealTimeData(170) = 9311) Or (RealTimeData(170) = 9321) Then
                        If (RealTimeData(171) >= &H2F) Then
                            If (N >= 2600) And (N < 2960) Then
                                ModAddr = (32768 + N) - 2600
                                NotWrite = False
                            End If
                        End If
                    End If
                    If (RealTimeData(170) = 9530) Or (RealTimeData(170) = 9540) Then
                        If (RealTimeData(171) >= &H34) Then
                            If (N >= 2960) And (N < 3306) Then
                                ModAddr = (32768 + N) - 2960
                                NotWrite = False
                            End If
                        End If
                    End If
                ElseIf (RealTimeData(170) = 9120) Then
                    If N >= 915 And N < 1077 Then
                        NotWrite = True
                    End If
                    If N >= 1077 And N < 1083 Then
                        ModAddr = (1419 + N) - 1077
                        NotWrite = False
                    End If
                    If N >= 1083 And N < 1173 Then
                        ModAddr = (2227 + N) - 1083
                        NotWrite = False
                    End If
                    If N >= 1173 Then
                        NotWrite = True
                    End If

                Else
                    ' Any other type sends nothing from index 915 up.
                    If N >= 915 Then
                        NotWrite = True
                    End If
                End If
                If (NotWrite = False) Then
                    ' On failure the user may retry: N is decremented, so Next returns to the same
                    ' index. Cancel leaves the loop before the progress bar reaches 100, so the
                    ' function returns False.
                    If Not ReadWriteData(0, 6, ModAddr, IndataConfig(N), 0) Then
                        If MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.RetryCancel + MsgBoxStyle.Critical + MsgBoxStyle.Question) = vbRetry Then
                            N = N - 1
                        Else

                            Exit For
                        End If
                    End If
                End If
            Else


                ' When CancelFlag is 0, the write stops, the progress bar and cancel button are
                ' hidden, and the function returns False.
                If (CancelFlag = 0) Then
                    WriteConfig = False
                    FrmMain.ToolStripProgressBar1.Visible = False
                    FrmMain.TLSBtnCancel.Visible = False

                    Exit Function
                End If
            End If
            ' Progress runs from 15 to 100 in proportion to N. Example: with 3306 words the
            ' divisor is 3305, so N = 0 gives 15 and N = 3305 gives 100.
            FrmMain.ToolStripProgressBar1.Value = 15 + N * 85 \ (IndataConfig.GetLongLength(0) - 1)
        Next
        ' WritePicture sets the progress bar to 0 when it starts and to 100 only on success. When
        ' a picture is pending, its outcome therefore decides whether WriteConfig returns True.
        If ComCmd.WritePicture Then
            WritePicture()
            ComCmd.WritePicture = False
        End If
        ' Success is read from the progress bar rather than from a separate flag.
        If FrmMain.ToolStripProgressBar1.Value = 100 Then
            WriteConfig = True
        End If
        FrmMain.ToolStripProgressBar1.Visible = False
        FrmMain.TLSBtnCancel.Visible = False
    End Function
    ''' <summary>
    ''' Writes the character code tables to the area at ChineseUcode_Addr. ByteNum first holds a
    ''' 12-character header: the lengths of OtherStrWord, OtherStrAsc and LabelStrWord, each as four
    ''' hex digits. With WStrWordUcodeFlag set, Len(StrWord) is first written as a single value, and
    ''' the tables that follow include StrWordUcode. Without the flag, the StrWord part is skipped
    ''' by starting Len(StrWord) * 2 further on. Success clears WStrWordUcodeFlag and sets
    ''' ComCmd.ReadUcode; a failure shows a message, re-enables Frm_Translate.Button2 and resets
    ''' WorkNum.
    ''' </summary>
    Public Sub WriteUcode()
        ' Adding &H10000 forces five hex digits, and Mid keeps the last four, giving zero-padded
        ' four-digit hex. Example: a length of 300 is &H1012C, which becomes "012C".
        ByteNum = Mid(Hex(Len(OtherStrWord) + &H10000), 2, 4) & Mid(Hex(Len(OtherStrAsc) + &H10000), 2, 4) & Mid(Hex(Len(LabelStrWord) + &H10000), 2, 4)
        Dim kk As UInt16 = 0
        If (WStrWordUcodeFlag = True) Then
            kk = 2
            If Not ReadWriteData(0, 6, ChineseUcode_Addr, Len(StrWord), 0) Then
                MsgBox(Common.Info(info_Text.写入数据失败), MsgBoxStyle.OkOnly)
                Frm_Translate.Button2.Enabled = True
                WorkNum = 0
                Exit Sub
            End If
        Else
            kk = 2
        End If
        ' The header goes at offset 2 in both cases, directly after the slot for the StrWord
        ' length.
        If Not ReadWriteZiKu(0, 10, ChineseUcode_Addr + kk, Len(ByteNum), ByteNum) Then
            MsgBox(Common.Info(info_Text.写入数据失败), MsgBoxStyle.OkOnly)
            Frm_Translate.Button2.Enabled = True
            WorkNum = 0
        Else
            ' The tables start at offset 8, after the 12-character header placed at offset 2.
            If (WStrWordUcodeFlag = True) Then
                ByteNum = StrWordUcode + OtherStrWordUcode + OtherStrAscUcode + LabelStrWordUcode
                kk = 8
            Else
                ByteNum = OtherStrWordUcode + OtherStrAscUcode + LabelStrWordUcode
                kk = Len(StrWord) * 2 + 8
            End If
            ' When every table is empty, nothing more is written, but the flags are still updated.
            If (Len(ByteNum) > 0) Then
                If Not ReadWriteZiKu(0, 10, ChineseUcode_Addr + kk, Len(ByteNum), ByteNum) Then
                    MsgBox(Common.Info(info_Text.写入数据失败), MsgBoxStyle.OkOnly)
                    Frm_Translate.Button2.Enabled = True
                    WorkNum = 0
                    Exit Sub
                End If
            End If
            WStrWordUcodeFlag = False
            ComCmd.ReadUcode = True
        End If
    End Sub
    ''' <summary>
    ''' Writes MenuString to flash from mainotherString_Addr in pages of 4096 characters, each page
    ''' &amp;H800 further on. Every page is first erased with two function 9 calls (arguments 0 and
    ''' 1); then each page is written with function 10, and a remainder shorter than 4096 gets one
    ''' extra page. Example: 10000 characters give PageNum = 2, with full pages at offsets 0 and
    ''' &amp;H800 and 1808 characters at &amp;H1000; exactly 8192 characters give two pages only.
    ''' The progress bar shows 30, 40 and 70 inside a full configuration write (ComCmd.WConfig), and
    ''' 50, 70 and 100 otherwise.
    ''' </summary>
    Public Sub WriteFlashString()
        ByteNum = MenuString
        Dim PageNum As Integer = Len(ByteNum) \ 4096
        If ComCmd.WConfig Then
            FrmMain.ToolStripProgressBar1.Value = 30
        Else
            FrmMain.ToolStripProgressBar1.Value = 50
        End If
        ' An exact multiple of 4096 needs no partial page; an empty MenuString gives PageNum 0 and
        ' sends nothing.
        If Len(ByteNum) Mod 4096 = 0 Then
            For l1 As Integer = 0 To PageNum - 1 Step 1
                If Not ReadWriteZiKu(0, 9, mainotherString_Addr + l1 * &H800, 0, "0") Then
                    WorkNum = 0 : Frm_Translate.Button2.Enabled = True
                    Exit Sub
                End If
                FrmMain.ToolStripProgressBar1.Value = (l1) * 100 \ (IndataConfig.GetLongLength(0) - 1)
                If Not ReadWriteZiKu(0, 9, mainotherString_Addr + l1 * &H800, 1, "0") Then
                    WorkNum = 0 : Frm_Translate.Button2.Enabled = True
                    Exit Sub
                End If
            Next
        Else
            For l1 As Integer = 0 To PageNum - 1 Step 1
                If Not ReadWriteZiKu(0, 9, mainotherString_Addr + l1 * &H800, 0, "0") Then
                    WorkNum = 0 : Frm_Translate.Button2.Enabled = True
                    Exit Sub
                End If
                If Not ReadWriteZiKu(0, 9, mainotherString_Addr + l1 * &H800, 1, "0") Then
                    WorkNum = 0 : Frm_Translate.Button2.Enabled = True
                    Exit Sub
                End If
            Next
            ' PageNum - 0 is simply PageNum, the index of the page that holds the remainder.
            If Not ReadWriteZiKu(0, 9, mainotherString_Addr + (PageNum - 0) * &H800, 0, "0") Then
                WorkNum = 0 : Frm_Translate.Button2.Enabled = True
                Exit Sub
            End If
            If Not ReadWriteZiKu(0, 9, mainotherString_Addr + (PageNum - 0) * &H800, 1, "0") Then
                WorkNum = 0 : Frm_Translate.Button2.Enabled = True
                Exit Sub
            End If
        End If
        If ComCmd.WConfig Then
            FrmMain.ToolStripProgressBar1.Value = 40
        Else
            FrmMain.ToolStripProgressBar1.Value = 70
        End If
        If Len(ByteNum) Mod 4096 = 0 Then
            For l2 As Integer = 0 To PageNum - 1 Step 1
                If Not ReadWriteZiKu(0, 10, mainotherString_Addr + l2 * &H800, 4096, ByteNum.Substring(l2 * 4096, 4096)) Then
                    MsgBox(Common.Info(info_Text.写入数据失败), MsgBoxStyle.OkOnly)
                    Frm_Translate.Button2.Enabled = True
                    WorkNum = 0
                    Exit Sub
                End If
            Next
        Else
            For l2 As Integer = 0 To PageNum - 1 Step 1
                If Not ReadWriteZiKu(0, 10, mainotherString_Addr + l2 * &H800, 4096, ByteNum.Substring(l2 * 4096, 4096)) Then
                    MsgBox(Common.Info(info_Text.写入数据失败), MsgBoxStyle.OkOnly)
                    Frm_Translate.Button2.Enabled = True
                    WorkNum = 0
                    Exit Sub
                End If
            Next
            ' The last write sends Len(ByteNum) Mod 4096 characters, starting at character PageNum
            ' * 4096.
            If Not ReadWriteZiKu(0, 10, mainotherString_Addr + (PageNum - 0) * &H800, Len(ByteNum) Mod 4096, ByteNum.Substring((PageNum - 0) * 4096, Len(ByteNum) - (PageNum - 0) * 4096)) Then
                MsgBox(Common.Info(info_Text.写入数据失败), MsgBoxStyle.OkOnly)
                Frm_Translate.Button2.Enabled = True
                WorkNum = 0
                Exit Sub
            End If
        End If

        If ComCmd.WConfig Then
            FrmMain.ToolStripProgressBar1.Value = 70
        Else
            FrmMain.ToolStripProgressBar1.Value = 100
            FrmMain.ToolStripProgressBar1.Visible = False
        End If

        ' When ReturnFlag is set, the routine announces completion and re-enables
        ' Frm_Translate.Button2, then clears the flag.
        If ReturnFlag Then
            MsgBox(Info(info_Text.模块配置写入完成), MsgBoxStyle.OkOnly)
            If Not ComCmd.WConfig Then
                FrmMain.ToolStripProgressBar1.Visible = False
            End If
            ReturnFlag = False
            Frm_Translate.Button2.Enabled = True
        End If
        ' ByteNum is cleared only on the normal path; an early exit leaves it holding MenuString.
        ByteNum = ""
    End Sub
    ''' <summary>
    ''' Writes MenuString to HGM9500_mainotherString_Addr in a single function 10 call, without
    ''' paging. The sequence is an erase with function 9 arguments 0 and 1, the write, and a closing
    ''' function 9 call with argument 2. NowWriteZK is True from just before the data write until
    ''' the end of the normal path; an early exit leaves it set. ReturnFlag handling and the
    ''' progress bar values match WriteFlashString.
    ''' </summary>
    Public Sub HGM9500_WriteFlashString()
        ByteNum = MenuString
        Dim WriteLen As Integer
        If ComCmd.WConfig Then
            FrmMain.ToolStripProgressBar1.Value = 30
        Else
            FrmMain.ToolStripProgressBar1.Value = 50
        End If
        If Not ReadWriteZiKu(0, 9, HGM9500_mainotherString_Addr, 0, "0") Then
            WorkNum = 0 : Frm_Translate.Button2.Enabled = True
            Exit Sub
        End If
        ' Divides 300 by the IndataConfig word count minus one; with 3306 words this gives 0.
        FrmMain.ToolStripProgressBar1.Value = 300 \ (IndataConfig.GetLongLength(0) - 1)
        If Not ReadWriteZiKu(0, 9, HGM9500_mainotherString_Addr, 1, "0") Then
            WorkNum = 0 : Frm_Translate.Button2.Enabled = True
            Exit Sub
        End If

        If ComCmd.WConfig Then
            FrmMain.ToolStripProgressBar1.Value = 40
        Else
            FrmMain.ToolStripProgressBar1.Value = 70
        End If
        NowWriteZK = True
        WriteLen = Len(MenuString) / 2
        If Not ReadWriteZiKu(0, 10, HGM9500_mainotherString_Addr, Len(ByteNum), ByteNum) Then
            MsgBox(Common.Info(info_Text.写入数据失败), MsgBoxStyle.OkOnly)
            Frm_Translate.Button2.Enabled = True
            WorkNum = 0
            Exit Sub
        End If

        ' The closing call with argument 2 follows the data write, as in WriteFlashZK and
        ' WritePicture. A failure here resets WorkNum but leaves Frm_Translate.Button2 as it is.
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

        If ReturnFlag Then
            MsgBox(Info(info_Text.模块配置写入完成), MsgBoxStyle.OkOnly)
            If Not ComCmd.WConfig Then
                FrmMain.ToolStripProgressBar1.Visible = False
            End If
            ReturnFlag = False
            Frm_Translate.Button2.Enabled = True
        End If
        ByteNum = ""
        NowWriteZK = False
    End Sub
    ''' <summary>
    ''' 写Flash汉字区
    ''' </summary>
    Public Sub WriteFlashZK()
        ' Writes glyph data to flash. Types above 9500, plus 9311 and 9321, use the HGM9500
        ' addresses; other types use Chinese_Addr + &H1800 and Other_Addr. With WriteChinese,
        ' ByteNum is rebuilt from GetZiku for the characters of StrWord, OtherStrWord and
        ' LabelStrWord, in the same order as the combined index that string_Conversion_A stores.
        ' With only WriteOther set, ByteNum is sent as the caller left it. Each write is followed
        ' by a function 9 call with argument 2, and WriteFlashZK_OK is set only when the routine
        ' runs to its end.
        Dim StrTemp As UInt16
        NowWriteZK = True
        ' RealTimeData(170) > 9500 covers every type code above 9500, so all of those share the
        ' HGM9500 addresses with 9311 and 9321.
        If RealTimeData(170) > 9500 Or RealTimeData(170) = 9311 Or RealTimeData(170) = 9321 Then
            If WriteChinese Then
                ByteNum = ""
                For k As UInt16 = 1 To Len(StrWord) Step 1
                    ByteNum = ByteNum + GetZiku(AscW(Mid(StrWord, k, 1)))
                Next
                For k As UInt16 = 1 To Len(OtherStrWord) Step 1
                    ByteNum = ByteNum + GetZiku(AscW(Mid(OtherStrWord, k, 1)))
                Next
                For k As UInt16 = 1 To Len(LabelStrWord) Step 1
                    ByteNum = ByteNum + GetZiku(AscW(Mid(LabelStrWord, k, 1)))
                Next
                If Not ReadWriteZiKu(0, 10, HGM9500_Chinese_Addr, Len(ByteNum), ByteNum) Then
                    WorkNum = 0
                    Exit Sub
                End If
                If Not ReadWriteZiKu(0, 9, HGM9500_Chinese_Addr, 2, "0") Then
                    WorkNum = 0
                    Exit Sub
                End If
            Else
                If WriteOther Then
                    If Not ReadWriteZiKu(0, 10, HGM9500_Other_Addr, Len(ByteNum), ByteNum) Then
                        WorkNum = 0
                        Exit Sub
                    End If
                    If Not ReadWriteZiKu(0, 9, HGM9500_Other_Addr, 2, "0") Then
                        WorkNum = 0
                        Exit Sub
                    End If

                End If
            End If
        Else
            If WriteChinese Then
                ByteNum = ""
                ' For the other types, StrWord glyphs start at its 257th character, so the first
                ' 256 are not sent. Example: a StrWord of 300 characters contributes 44 glyphs.
                StrTemp = 257
                For k As UInt16 = StrTemp To Len(StrWord) Step 1
                    ByteNum = ByteNum + GetZiku(AscW(Mid(StrWord, k, 1)))
                Next
                StrTemp = 1
                For k As UInt16 = StrTemp To Len(OtherStrWord) Step 1
                    ByteNum = ByteNum + GetZiku(AscW(Mid(OtherStrWord, k, 1)))
                Next
                For k As UInt16 = 1 To Len(LabelStrWord) Step 1
                    ByteNum = ByteNum + GetZiku(AscW(Mid(LabelStrWord, k, 1)))
                Next
                If Not ReadWriteZiKu(0, 10, Chinese_Addr + &H1800, Len(ByteNum), ByteNum) Then
                    WorkNum = 0
                    Exit Sub
                End If
                If Not ReadWriteZiKu(0, 9, Chinese_Addr + &H1800, 2, "0") Then
                    WorkNum = 0
                    Exit Sub
                End If
            Else
                If WriteOther Then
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
        End If

        ByteNum = ""
        NowWriteZK = False
        WriteFlashZK_OK = True
    End Sub
    ''' <summary>
    ''' Erases the flash areas that WriteFlashZK writes, using function 9 with argument 0 and then 1
    ''' at each area, with the same type and flag choices. Progress is set to 10 inside a full
    ''' configuration write and to 35 otherwise. Any failure resets WorkNum and stops the routine.
    ''' </summary>
    Public Sub ClrFlashZK()
        If ComCmd.WConfig Then
            FrmMain.ToolStripProgressBar1.Value = 10
        Else
            FrmMain.ToolStripProgressBar1.Value = 35
        End If
        If RealTimeData(170) > 9500 Or RealTimeData(170) = 9311 Or RealTimeData(170) = 9321 Then
            If WriteChinese Then
                If Not ReadWriteZiKu(0, 9, HGM9500_Chinese_Addr, 0, "0") Then
                    WorkNum = 0

                    Exit Sub
                End If
                If Not ReadWriteZiKu(0, 9, HGM9500_Chinese_Addr, 1, "0") Then
                    WorkNum = 0

                    Exit Sub
                End If
            Else
                If WriteOther Then
                    If Not ReadWriteZiKu(0, 9, HGM9500_Other_Addr, 0, "0") Then
                        WorkNum = 0


                        Exit Sub
                    End If
                    If Not ReadWriteZiKu(0, 9, HGM9500_Other_Addr, 1, "0") Then
                        WorkNum = 0
                        Exit Sub

                    End If
                End If
            End If
        Else
            If WriteChinese Then
                ' Four areas are erased at steps of 2048: Chinese_Addr + &H1800, + &H2000, +
                ' &H2800 and + &H3000. Other_Addr is erased after them as well.
                For k As Integer = 0 To 3 Step 1
                    If Not ReadWriteZiKu(0, 9, Chinese_Addr + &H1800 + 2048 * k, 0, "0") Then
                        WorkNum = 0
                        Exit Sub
                    End If
                    If Not ReadWriteZiKu(0, 9, Chinese_Addr + &H1800 + 2048 * k, 1, "0") Then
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
            Else
                If WriteOther Then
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
        End If
    End Sub

    ''' <summary>
    ''' 获得另一种语言的语句
    ''' </summary>
    Private Sub GetOtherLine()
        ' Reads the file at LanguagePath line by line, after first clearing ByteNum. Each line is
        ' split on commas, and characters 3 and 4 of each of the first 22 fields are appended to
        ' ByteNum; for example, a field "xyAB" contributes "AB". A line with fewer than 22 fields,
        ' or a field shorter than four characters, raises an exception. The exception is shown in
        ' a message box and the file is closed, while ByteNum keeps what was gathered up to that
        ' point.
        Dim f, i As Integer
        f = 0
        Dim OtherStr() As String
        Dim str, Line As String
        Line = ""
        ' Split replaces this array, so the size given here does not limit the number of fields.
        ReDim OtherStr(25)
        ByteNum = ""
        str = LanguagePath
        Dim Open_Path_LanguagePath As Integer
        Try
            Open_Path_LanguagePath = FreeFile()
            FileOpen(Open_Path_LanguagePath, str, OpenMode.Input, OpenAccess.Default)
            Do While Not EOF(Open_Path_LanguagePath)
                Line = LineInput(Open_Path_LanguagePath)
                OtherStr = Split(Line, ",")
                For i = 0 To 21
                    ByteNum = ByteNum + OtherStr(i).Substring(2, 2)
                Next
                f += 1
            Loop
            FileClose(Open_Path_LanguagePath)
        Catch ex As Exception
            MsgBox(ex.ToString)
            FileClose(Open_Path_LanguagePath)
        End Try

    End Sub
    ''' <summary>
    ''' Reads the controller event log into EventLog, one row per event, with four columns: category
    ''' text, event name, date and time. Two words at &amp;H2710 give the count a1 and the value a2;
    ''' records are four words each, in slots starting at &amp;H2710 + 2, and are read from the
    ''' highest slot downward. In each record, the first word holds the category in its high byte
    ''' and the event code in its low byte; the next three words hold six date and time bytes, two
    ''' per word, high byte first. Any read failure returns False.
    ''' </summary>
    Public Function ReadEventlog() As Boolean
        Dim p, a0, a1, a2, k As Byte
        Dim sdate As String
        If Not ReadWriteData(ModAddr, 3, &H2710, 2, 0) Then
            Return False
        End If
        FrmMain.ToolStripProgressBar1.Value = 2
        FrmMain.ToolStripProgressBar1.Visible = True
        a1 = InData(0)
        a2 = InData(1)
        ' A zero count leaves EventLog as a single empty cell and returns True.
        If a1 = 0 Then
            ReDim EventLog(0, 0)
            Return True
        End If
        ReDim EventLog(a1 - 1, 3)
        p = 0
        ' Below 99 events, the slots are read from a1 down to 1. At 99 or more, a2 decides which
        ' slot reading starts from.
        If a1 < 99 Then
            For k = 1 To a1
                ' Slot s (1-based) starts at &H2710 + 4 * s - 2, and slots are read from s = a1
                ' down to 1. Example: a1 = 3 reads &H2710 + 10, then + 6, then + 2.
                If Not ReadWriteData(ModAddr, 3, &H2710 + 4 * (a1 - k + 1) - 2, 4, 0) Then
                    Return False
                End If
                FrmMain.ToolStripProgressBar1.Value = (k * 100) \ a1
                a0 = (InData(0) >> 8)
                Select Case a0
                    Case 0 'Status
                        ' The text for category 0 depends on the model, and for category 3 only
                        ' HGM9560 uses EventMainName.
                        If InitValue(0) = "HGM9580" Then EventLog(p, 0) = Info(info_Text.模块状态事件) Else EventLog(p, 0) = Info(info_Text.开停机事件)
                        sdate = Common.EventLogName((a0), (InData(0) Mod 256))
                    Case 1 'Shutdown
                        EventLog(p, 0) = Info(info_Text.停机报警事件)
                        sdate = Common.EventLogName((a0), (InData(0) Mod 256))
                    Case 2 'Trip and Stop
                        EventLog(p, 0) = Info(info_Text.跳闸停机报警)
                        sdate = Common.EventLogName((a0), (InData(0) Mod 256))
                    Case 3
                        If InitValue(0) = "HGM9560" Then

                            EventLog(p, 0) = Info(info_Text.市电状态)
                            sdate = Common.EventMainName(InData(0) Mod 256)
                        Else
                            EventLog(p, 0) = Info(info_Text.跳闸报警2)
                            sdate = Common.EventLogName((a0), (InData(0) Mod 256))
                        End If
                    Case Else
                        EventLog(p, 0) = " "
                        sdate = Common.EventLogName((a0), (InData(0) Mod 256))
                End Select
                ' An empty name ends the loop. Rows not yet filled stay empty, and the function
                ' still returns True.
                If Len(sdate) = 0 Then Exit For
                EventLog(p, 1) = sdate
                ' The date is "20" followed by both bytes of the second word and the high byte of
                ' the third, each as two digits; Right keeps only the last two digits of the first
                ' two parts. The time uses the third word's low byte and both bytes of the fourth
                ' word.
                EventLog(p, 2) = "20" & Right(Format(InData(1) >> 8, "00"), 2) & "-" & Right(Format((InData(1) Mod 256), "00"), 2) & "-" & Format(InData(2) >> 8, "00")
                EventLog(p, 3) = Format((InData(2) Mod 256), "00") & ":" & Format(InData(3) >> 8, "00") & ":" & Format((InData(3) Mod 256), "00")
                p = p + 1
            Next
        Else
            ' With a2 = 0, the address 4 * (a1 - k) + 2 gives the same slot order as the branch
            ' above, from a1 down to 1.
            If a2 = 0 Then
                For k = 1 To a1
                    If Not ReadWriteData(ModAddr, 3, &H2710 + 4 * (a1 - k) + 2, 4, 0) Then
                        Return False
                    End If
                    FrmMain.ToolStripProgressBar1.Value = (k * 100) \ a1
                    a0 = (InData(0) >> 8)
                    Select Case a0
                        Case 0 'Status
                            If InitValue(0) = "HGM9580" Then EventLog(p, 0) = Info(info_Text.模块状态事件) Else EventLog(p, 0) = Info(info_Text.开停机事件)
                            sdate = Common.EventLogName((a0), (InData(0) Mod 256))
                        Case 1 'Shutdown
                            EventLog(p, 0) = Info(info_Text.停机报警事件)
                            sdate = Common.EventLogName((a0), (InData(0) Mod 256))
                        Case 2 'Trip and Stop
                            EventLog(p, 0) = Info(info_Text.跳闸停机报警)
                            sdate = Common.EventLogName((a0), (InData(0) Mod 256))
                        Case 3
                            If InitValue(0) = "HGM9560" Then
                                EventLog(p, 0) = Info(info_Text.市电状态)
                                sdate = Common.EventMainName(InData(0) Mod 256)
                            Else
                                EventLog(p, 0) = Info(info_Text.跳闸报警2)
                                sdate = Common.EventLogName((a0), (InData(0) Mod 256))
                            End If
                        Case Else
                            EventLog(p, 0) = " "
                            sdate = Common.EventLogName((a0), (InData(0) Mod 256))
                    End Select
                    If Len(sdate) = 0 Then Exit For
                    EventLog(p, 1) = sdate
                    EventLog(p, 2) = "20" & Right(Format(InData(1) >> 8, "00"), 2) & "-" & Right(Format((InData(1) Mod 256), "00"), 2) & "-" & Format(InData(2) >> 8, "00")
                    EventLog(p, 3) = Format((InData(2) Mod 256), "00") & ":" & Format(InData(3) >> 8, "00") & ":" & Format((InData(3) Mod 256), "00")

                    p = p + 1
                Next
            Else
                ' Otherwise, slots a2 down to 1 are read first, then slots a1 down to a2 + 1.
                ' Example: a1 = 100 and a2 = 5 read slots 5, 4, 3, 2, 1, then 100, 99 and so on
                ' down to 6.
                For k = 1 To a2
                    If Not ReadWriteData(ModAddr, 3, &H2710 + 4 * (a2 - k + 1) - 2, 4, 0) Then
                        Return False
                    End If
                    ' Both loops divide by a1, so the progress bar keeps rising across the two
                    ' halves.
                    FrmMain.ToolStripProgressBar1.Value = (k * 100) \ a1
                    a0 = (InData(0) >> 8)
                    Select Case a0
                        Case 0 'Status
                            If InitValue(0) = "HGM9580" Then EventLog(p, 0) = Info(info_Text.模块状态事件) Else EventLog(p, 0) = Info(info_Text.开停机事件)
                            sdate = Common.EventLogName((a0), (InData(0) Mod 256))
                        Case 1 'Shutdown
                            EventLog(p, 0) = Info(info_Text.停机报警事件)
                            sdate = Common.EventLogName((a0), (InData(0) Mod 256))
                        Case 2 'Trip and Stop
                            EventLog(p, 0) = Info(info_Text.跳闸停机报警)
                            sdate = Common.EventLogName((a0), (InData(0) Mod 256))
                        Case 3
                            If InitValue(0) = "HGM9560" Then
                                EventLog(p, 0) = Info(info_Text.市电状态)
                                sdate = Common.EventMainName(InData(0) Mod 256)
                            Else
                                EventLog(p, 0) = Info(info_Text.跳闸报警2)
                                sdate = Common.EventLogName((a0), (InData(0) Mod 256))
                            End If
                        Case Else
                            EventLog(p, 0) = " "
                            sdate = Common.EventLogName((a0), (InData(0) Mod 256))
                    End Select
                    If Len(sdate) = 0 Then Exit For
                    EventLog(p, 1) = sdate
                    EventLog(p, 2) = "20" & Right(Format(InData(1) >> 8, "00"), 2) & "-" & Right(Format((InData(1) Mod 256), "00"), 2) & "-" & Format(InData(2) >> 8, "00")
                    EventLog(p, 3) = Format((InData(2) Mod 256), "00") & ":" & Format(InData(3) >> 8, "00") & ":" & Format((InData(3) Mod 256), "00")

                    p = p + 1
                Next
                For k = a2 + 1 To a1
                    ' As k runs from a2 + 1 to a1, a1 - k + a2 + 1 runs from a1 down to a2 + 1.
                    If Not ReadWriteData(ModAddr, 3, &H2710 + 4 * (a1 - k + a2 + 1) - 2, 4, 0) Then
                        Return False
                    End If
                    FrmMain.ToolStripProgressBar1.Value = (k * 100) \ a1
                    a0 = (InData(0) >> 8)
                    Select Case a0
                        Case 0 'Status
                            If InitValue(0) = "HGM9580" Then EventLog(p, 0) = Info(info_Text.模块状态事件) Else EventLog(p, 0) = Info(info_Text.开停机事件)
                            sdate = Common.EventLogName((a0), (InData(0) Mod 256))
                        Case 1 'Shutdown
                            EventLog(p, 0) = Info(info_Text.停机报警事件)
                            sdate = Common.EventLogName((a0), (InData(0) Mod 256))
                        Case 2 'Trip and Stop
                            EventLog(p, 0) = Info(info_Text.跳闸停机报警)
                            sdate = Common.EventLogName((a0), (InData(0) Mod 256))
                        Case 3
                            If InitValue(0) = "HGM9560" Then
                                EventLog(p, 0) = Info(info_Text.市电状态)
                                sdate = Common.EventMainName(InData(0) Mod 256)
                            Else
                                EventLog(p, 0) = Info(info_Text.跳闸报警2)
                                sdate = Common.EventLogName((a0), (InData(0) Mod 256))
                            End If
                        Case Else
                            EventLog(p, 0) = " "
                            sdate = Common.EventLogName((a0), (InData(0) Mod 256))
                    End Select
                    If Len(sdate) = 0 Then Exit For
                    EventLog(p, 1) = sdate
                    EventLog(p, 2) = "20" & Right(Format(InData(1) >> 8, "00"), 2) & "-" & Right(Format((InData(1) Mod 256), "00"), 2) & "-" & Format(InData(2) >> 8, "00")
                    EventLog(p, 3) = Format((InData(2) Mod 256), "00") & ":" & Format(InData(3) >> 8, "00") & ":" & Format((InData(3) Mod 256), "00")

                    p = p + 1
                Next
            End If
        End If
        Return True
    End Function
    ''' <summary>
    ''' Uses the same reading scheme as ReadEventlog, but with 30-word records starting at
    ''' &amp;H2710 + 2 and 30 columns per row: category text, name, date, time, then measured
    ''' values. Columns 4 to 9 and 11 to 16 hold the words as unsigned numbers. Columns 10 and 17
    ''' are tenths shown with one decimal, and columns 18 to 20 are tenths without formatting.
    ''' Category 3 gets no text of its own here. Slot s starts at &amp;H2710 + 30 * (s - 1) + 2.
    ''' </summary>
    Public Function ReadEventlog_More() As Boolean
        Dim p, a0, a1, a2, k As Byte
        Dim sdate As String
        If Not ReadWriteData(ModAddr, 3, &H2710, 2, 0) Then
            Return False
        End If
        FrmMain.ToolStripProgressBar1.Value = 2
        FrmMain.ToolStripProgressBar1.Visible = True
        a1 = InData(0)
        a2 = InData(1)
        ' A zero count leaves EventLog as a single empty cell and returns True.
        If a1 = 0 Then
            ReDim EventLog(0, 0)
            Return True
        End If
        ReDim EventLog(a1 - 1, 29)
        p = 0
        If a1 < 99 Then
            For k = 1 To a1
                ' Example: a1 = 2 reads &H2710 + 32, then &H2710 + 2.
                If Not ReadWriteData(ModAddr, 3, &H2710 + 30 * (a1 - k) + 2, 30, 0) Then
                    Return False
                End If
                FrmMain.ToolStripProgressBar1.Value = (k * 100) \ a1
                a0 = (InData(0) >> 8)
                Select Case a0
                    Case 0 'Status
                        EventLog(p, 0) = Info(info_Text.开停机事件)
                    Case 1 'Shutdown
                        EventLog(p, 0) = Info(info_Text.停机报警事件)
                    Case 2 'Trip and Stop
                        EventLog(p, 0) = Info(info_Text.跳闸停机报警)
                    Case Else
                        EventLog(p, 0) = " "
                End Select
                sdate = Common.EventLogName((a0), (InData(0) Mod 256))
                If Len(sdate) = 0 Then Exit For
                EventLog(p, 1) = sdate
                ' Unlike ReadEventlog, no Right trim is applied to the first two date parts.
                EventLog(p, 2) = "20" & Format(InData(1) >> 8, "00") & "-" & Format((InData(1) Mod 256), "00") & "-" & Format(InData(2) >> 8, "00")
                EventLog(p, 3) = Format((InData(2) Mod 256), "00") & ":" & Format(InData(3) >> 8, "00") & ":" & Format((InData(3) Mod 256), "00")
                EventLog(p, 4) = CUInt(InData(4))
                EventLog(p, 5) = CUInt(InData(5))
                EventLog(p, 6) = CUInt(InData(6))
                EventLog(p, 7) = CUInt(InData(7))
                EventLog(p, 8) = CUInt(InData(8))
                EventLog(p, 9) = CUInt(InData(9))
                EventLog(p, 10) = Format(InData(10) / 10, "0.0")
                EventLog(p, 11) = CUInt(InData(11))
                EventLog(p, 12) = CUInt(InData(12))
                EventLog(p, 13) = CUInt(InData(13))
                EventLog(p, 14) = CUInt(InData(14))
                EventLog(p, 15) = CUInt(InData(15))
                EventLog(p, 16) = CUInt(InData(16))
                EventLog(p, 17) = Format(InData(17) / 10, "0.0")
                EventLog(p, 18) = InData(18) / 10
                EventLog(p, 19) = InData(19) / 10
                EventLog(p, 20) = InData(20) / 10

                ' InData(22) is the high word and InData(21) the low word. Their combined value
                ' goes through Cint32 and is shown in tenths with one decimal.
                EventLog(p, 21) = Format(Cint32((CUInt(InData(22)) << 16) + InData(21)) / 10, "0.0")
                ' &H7FFF and &H7FFE are shown as "++++" and "####" instead of a number; InData(24)
                ' to InData(26) are treated the same way.
                If InData(23) = &H7FFF Then
                    EventLog(p, 22) = "++++"
                ElseIf InData(23) = &H7FFE Then
                    EventLog(p, 22) = "####"
                Else
                    EventLog(p, 22) = CUInt(InData(23))

                End If
                If InData(24) = &H7FFF Then
                    EventLog(p, 23) = "++++"
                ElseIf InData(24) = &H7FFE Then
                    EventLog(p, 23) = "####"
                Else
                    EventLog(p, 23) = CUInt(InData(24))

                End If
                If InData(25) = &H7FFF Then
                    EventLog(p, 24) = "++++"
                ElseIf InData(25) = &H7FFE Then
                    EventLog(p, 24) = "####"
                Else
                    EventLog(p, 24) = CUInt(InData(25))

                End If
                If InData(26) = &H7FFF Then
                    EventLog(p, 25) = "++++"
                ElseIf InData(26) = &H7FFE Then
                    EventLog(p, 25) = "####"
                Else
                    EventLog(p, 25) = InData(26) / 10

                End If
                p = p + 1
            Next
        Else
            If a2 = 0 Then
                For k = 1 To a1
                    If Not ReadWriteData(ModAddr, 3, &H2710 + 30 * (a1 - k) + 2, 30, 0) Then
                        Return False
                    End If
                    FrmMain.ToolStripProgressBar1.Value = (k * 100) \ a1
                    a0 = (InData(0) >> 8)
                    Select Case a0
                        Case 0 'Status
                            EventLog(p, 0) = Info(info_Text.开停机事件)
                        Case 1 'Shutdown
                            EventLog(p, 0) = Info(info_Text.停机报警事件)
                        Case 2 'Trip and Stop
                            EventLog(p, 0) = Info(info_Text.跳闸停机报警)
                        Case Else
                            EventLog(p, 0) = " "
                    End Select
                    sdate = Common.EventLogName((a0), (InData(0) Mod 256))
                    If Len(sdate) = 0 Then Exit For
                    EventLog(p, 1) = sdate
                    EventLog(p, 2) = "20" & Format(InData(1) >> 8, "00") & "-" & Format((InData(1) Mod 256), "00") & "-" & Format(InData(2) >> 8, "00")
                    EventLog(p, 3) = Format((InData(2) Mod 256), "00") & ":" & Format(InData(3) >> 8, "00") & ":" & Format((InData(3) Mod 256), "00")
                    EventLog(p, 4) = CUInt(InData(4))
                    EventLog(p, 5) = CUInt(InData(5))
                    EventLog(p, 6) = CUInt(InData(6))
                    EventLog(p, 7) = CUInt(InData(7))
                    EventLog(p, 8) = CUInt(InData(8))
                    EventLog(p, 9) = CUInt(InData(9))
                    EventLog(p, 10) = Format(InData(10) / 10, "0.0")
                    EventLog(p, 11) = CUInt(InData(11))
                    EventLog(p, 12) = CUInt(InData(12))
                    EventLog(p, 13) = CUInt(InData(13))
                    EventLog(p, 14) = CUInt(InData(14))
                    EventLog(p, 15) = CUInt(InData(15))
                    EventLog(p, 16) = CUInt(InData(16))
                    EventLog(p, 17) = Format(InData(17) / 10, "0.0")
                    EventLog(p, 18) = InData(18) / 10
                    EventLog(p, 19) = InData(19) / 10
                    EventLog(p, 20) = InData(20) / 10

                    EventLog(p, 21) = Format(Cint32((CUInt(InData(22)) << 16) + InData(21)) / 10, "0.0")
                    If InData(23) = &H7FFF Then
                        EventLog(p, 22) = "++++"
                    ElseIf InData(23) = &H7FFE Then
                        EventLog(p, 22) = "####"
                    Else
                        EventLog(p, 22) = CUInt(InData(23))

                    End If
                    If InData(24) = &H7FFF Then
                        EventLog(p, 23) = "++++"
                    ElseIf InData(24) = &H7FFE Then
                        EventLog(p, 23) = "####"
                    Else
                        EventLog(p, 23) = CUInt(InData(24))

                    End If
                    If InData(25) = &H7FFF Then
                        EventLog(p, 24) = "++++"
                    ElseIf InData(25) = &H7FFE Then
                        EventLog(p, 24) = "####"
                    Else
                        EventLog(p, 24) = CUInt(InData(25))

                    End If
                    If InData(26) = &H7FFF Then
                        EventLog(p, 25) = "++++"
                    ElseIf InData(26) = &H7FFE Then
                        EventLog(p, 25) = "####"
                    Else
                        EventLog(p, 25) = InData(26) / 10

                    End If
                    p = p + 1
                Next
            Else
                For k = 1 To a2
                    ' The ring order is the same as in ReadEventlog: slots a2 down to 1, then a1
                    ' down to a2 + 1, using a1 - k + a2 in the second loop.
                    If Not ReadWriteData(ModAddr, 3, &H2710 + 30 * (a2 - k) + 2, 30, 0) Then
                        Return False
                    End If
                    FrmMain.ToolStripProgressBar1.Value = (k * 100) \ a1
                    a0 = (InData(0) >> 8)
                    Select Case a0
                        Case 0 'Status
                            EventLog(p, 0) = Info(info_Text.开停机事件)
                        Case 1 'Shutdown
                            EventLog(p, 0) = Info(info_Text.停机报警事件)
                        Case 2 'Trip and Stop
                            EventLog(p, 0) = Info(info_Text.跳闸停机报警)
                        Case Else
                            EventLog(p, 0) = " "
                    End Select
                    sdate = Common.EventLogName((a0), (InData(0) Mod 256))
                    If Len(sdate) = 0 Then Exit For
                    EventLog(p, 1) = sdate
                    EventLog(p, 2) = "20" & Format(InData(1) >> 8, "00") & "-" & Format((InData(1) Mod 256), "00") & "-" & Format(InData(2) >> 8, "00")
                    EventLog(p, 3) = Format((InData(2) Mod 256), "00") & ":" & Format(InData(3) >> 8, "00") & ":" & Format((InData(3) Mod 256), "00")
                    EventLog(p, 4) = CUInt(InData(4))
                    EventLog(p, 5) = CUInt(InData(5))
                    EventLog(p, 6) = CUInt(InData(6))
                    EventLog(p, 7) = CUInt(InData(7))
                    EventLog(p, 8) = CUInt(InData(8))
                    EventLog(p, 9) = CUInt(InData(9))
                    EventLog(p, 10) = Format(InData(10) / 10, "0.0")
                    EventLog(p, 11) = CUInt(InData(11))
                    EventLog(p, 12) = CUInt(InData(12))
                    EventLog(p, 13) = CUInt(InData(13))
                    EventLog(p, 14) = CUInt(InData(14))
                    EventLog(p, 15) = CUInt(InData(15))
                    EventLog(p, 16) = CUInt(InData(16))
                    EventLog(p, 17) = Format(InData(17) / 10, "0.0")
                    EventLog(p, 18) = InData(18) / 10
                    EventLog(p, 19) = InData(19) / 10
                    EventLog(p, 20) = InData(20) / 10

                    EventLog(p, 21) = Format(Cint32((CUInt(InData(22)) << 16) + InData(21)) / 10, "0.0")
                    If InData(23) = &H7FFF Then
                        EventLog(p, 22) = "++++"
                    ElseIf InData(23) = &H7FFE Then
                        EventLog(p, 22) = "####"
                    Else
                        EventLog(p, 22) = CUInt(InData(23))

                    End If
                    If InData(24) = &H7FFF Then
                        EventLog(p, 23) = "++++"
                    ElseIf InData(24) = &H7FFE Then
                        EventLog(p, 23) = "####"
                    Else
                        EventLog(p, 23) = CUInt(InData(24))

                    End If
                    If InData(25) = &H7FFF Then
                        EventLog(p, 24) = "++++"
                    ElseIf InData(25) = &H7FFE Then
                        EventLog(p, 24) = "####"
                    Else
                        EventLog(p, 24) = CUInt(InData(25))

                    End If
                    If InData(26) = &H7FFF Then
                        EventLog(p, 25) = "++++"
                    ElseIf InData(26) = &H7FFE Then
                        EventLog(p, 25) = "####"
                    Else
                        EventLog(p, 25) = InData(26) / 10

                    End If
                    p = p + 1
                Next
                For k = a2 + 1 To a1
                    If Not ReadWriteData(ModAddr, 3, &H2710 + 30 * (a1 - k + a2) + 2, 30, 0) Then
                        Return False
                    End If
                    FrmMain.ToolStripProgressBar1.Value = (k * 100) \ a1
                    a0 = (InData(0) >> 8)
                    Select Case a0
                        Case 0 'Status
                            EventLog(p, 0) = Info(info_Text.开停机事件)
                        Case 1 'Shutdown
                            EventLog(p, 0) = Info(info_Text.停机报警事件)
                        Case 2 'Trip and Stop
                            EventLog(p, 0) = Info(info_Text.跳闸停机报警)
                        Case Else
                            EventLog(p, 0) = " "
                    End Select
                    sdate = Common.EventLogName((a0), (InData(0) Mod 256))
                    If Len(sdate) = 0 Then Exit For
                    EventLog(p, 1) = sdate
                    EventLog(p, 2) = "20" & Format(InData(1) >> 8, "00") & "-" & Format((InData(1) Mod 256), "00") & "-" & Format(InData(2) >> 8, "00")
                    EventLog(p, 3) = Format((InData(2) Mod 256), "00") & ":" & Format(InData(3) >> 8, "00") & ":" & Format((InData(3) Mod 256), "00")
                    EventLog(p, 4) = CUInt(InData(4))
                    EventLog(p, 5) = CUInt(InData(5))
                    EventLog(p, 6) = CUInt(InData(6))
                    EventLog(p, 7) = CUInt(InData(7))
                    EventLog(p, 8) = CUInt(InData(8))
                    EventLog(p, 9) = CUInt(InData(9))
                    EventLog(p, 10) = Format(InData(10) / 10, "0.0")
                    EventLog(p, 11) = CUInt(InData(11))
                    EventLog(p, 12) = CUInt(InData(12))
                    EventLog(p, 13) = CUInt(InData(13))
                    EventLog(p, 14) = CUInt(InData(14))
                    EventLog(p, 15) = CUInt(InData(15))
                    EventLog(p, 16) = CUInt(InData(16))
                    EventLog(p, 17) = Format(InData(17) / 10, "0.0")
                    EventLog(p, 18) = InData(18) / 10
                    EventLog(p, 19) = InData(19) / 10
                    EventLog(p, 20) = InData(20) / 10

                    EventLog(p, 21) = Format(Cint32((CUInt(InData(22)) << 16) + InData(21)) / 10, "0.0")
                    If InData(23) = &H7FFF Then
                        EventLog(p, 22) = "++++"
                    ElseIf InData(23) = &H7FFE Then
                        EventLog(p, 22) = "####"
                    Else
                        EventLog(p, 22) = CUInt(InData(23))

                    End If
                    If InData(24) = &H7FFF Then
                        EventLog(p, 23) = "++++"
                    ElseIf InData(24) = &H7FFE Then
                        EventLog(p, 23) = "####"
                    Else
                        EventLog(p, 23) = CUInt(InData(24))

                    End If
                    If InData(25) = &H7FFF Then
                        EventLog(p, 24) = "++++"
                    ElseIf InData(25) = &H7FFE Then
                        EventLog(p, 24) = "####"
                    Else
                        EventLog(p, 24) = CUInt(InData(25))

                    End If
                    If InData(26) = &H7FFF Then
                        EventLog(p, 25) = "++++"
                    ElseIf InData(26) = &H7FFE Then
                        EventLog(p, 25) = "####"
                    Else
                        EventLog(p, 25) = InData(26) / 10

                    End If
                    p = p + 1
                Next
            End If
        End If
        Return True
    End Function
    ''' <summary>
    ''' Erases the picture area at WritePic_Addr with function 9 arguments 0 and 1, sends PicData as
    ''' one hex string with function 10, and finishes with function 9 argument 2. The progress bar
    ''' goes 0, 2, 90, 100, and WriteConfig treats the final 100 as success. Any failure resets
    ''' WorkNum and returns.
    ''' </summary>
    Public Sub WritePicture()
        FrmMain.ToolStripProgressBar1.Value = 0
        Dim StrPic As String
        If Not ReadWriteZiKu(0, 9, WritePic_Addr, 0, "0") Then
            WorkNum = 0
            Exit Sub
        End If
        If Not ReadWriteZiKu(0, 9, WritePic_Addr, 1, "0") Then
            WorkNum = 0
            Exit Sub
        End If
        FrmMain.ToolStripProgressBar1.Value = 2
        StrPic = ""
        ' PicData is walked row by row, and each element becomes two hex digits. Example: 5 gives
        ' "05" and 171 gives "AB"; a value above 255 keeps only its last two digits, so 300
        ' (&H12C) gives "2C".
        For i As Integer = 0 To PicData.GetLength(0) - 1 Step 1
            For k As Integer = 0 To PicData.GetLength(1) - 1 Step 1
                StrPic = StrPic + Right("0" + Hex(PicData(i, k)), 2)
            Next
        Next
        If Not ReadWriteZiKu(0, 10, WritePic_Addr, Len(StrPic), StrPic) Then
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
