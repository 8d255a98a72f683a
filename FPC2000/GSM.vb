''' <summary>
''' Converts a text field between a .NET string and configuration words. WriteValueDes stores the
''' text's length in IndataConfig(208) and its characters in the words after it. ReadValueDes
''' rebuilds the text from 38 bytes that Common supplies for word 209. IndataConfig(144) = 1 selects
''' single-byte characters packed two per word; any other value stores one UTF-16 code unit per
''' word. GSMAction is a separate fixed table of number pairs.
''' </summary>
Module GSM
    ''' <summary>
    ''' 49 rows of two values: the first column is 20, 21, 22, 27, 29 or 34 and the second is 0–15,
    ''' so GSMAction(16, 0) = 21 and GSMAction(16, 1) = 0.
    ''' </summary>
    Public GSMAction(,) As Int16 = {{20, 0}, {20, 1}, {20, 2}, {20, 3}, {20, 4}, {20, 5}, {20, 6}, {20, 7},
                                                 {20, 8}, {20, 9}, {20, 10}, {20, 11}, {20, 12}, {20, 13}, {20, 14}, {20, 15},
                                                 {21, 0}, {21, 1}, {21, 4}, {21, 8}, {21, 9}, {21, 10}, {21, 12}, {21, 14},
                                                 {22, 0}, {22, 2}, {22, 4}, {22, 5}, {22, 6}, {22, 8}, {22, 9}, {22, 10},
                                                 {27, 0},
                                                 {29, 0}, {29, 1}, {29, 2}, {29, 3}, {29, 4}, {29, 5}, {29, 6}, {29, 7},
                                                 {34, 0}, {34, 1}, {34, 2}, {34, 3}, {34, 4}, {34, 5}, {34, 6}, {34, 7}}
    Public Function ReadValueDes(ByVal bitint As Integer) As String
        Dim GSMString As String = ""
        Dim GSMTemp As String
        Dim Var_Byte1, Var_Byte2 As Byte
        Dim CounterChar, CounterCn, CounterEn As Byte
        Dim CharEn(), CharCn() As Byte
        Dim CharData As UInt16
        Try
            CounterChar = 0
            CounterCn = 0
            CounterEn = 0
            ' 19 slots each. Odd-index bytes go to CharEn and even-index bytes to CharCn, while a
            ' byte of 128 or more takes its partner byte and puts a space in both.
            ReDim CharEn(18)
            ReDim CharCn(18)
            If IndataConfig(144) = 1 Then  '英文
                Do While CounterChar < 38
                    Var_Byte1 = Common.ByteData(209, CounterChar)
                    CounterChar = CounterChar + 1
                    If Var_Byte1 >= 128 Then   '中文
                        Var_Byte2 = Common.ByteData(209, CounterChar)
                        CounterChar = CounterChar + 1
                        CharData = Var_Byte1
                        CharEn(CounterCn) = 32
                        CounterCn = CounterCn + 1
                        CharData = (CharData << 8) + Common.Cint16(Var_Byte2)
                        CharCn(CounterEn) = 32
                        CounterEn = CounterEn + 1
                    ElseIf Var_Byte1 <> 0 And (CounterChar Mod 2 = 0) Then  '英文
                        CharEn(CounterCn) = Var_Byte1
                        CounterCn = CounterCn + 1
                    ElseIf Var_Byte1 <> 0 And (CounterChar Mod 2 <> 0) Then  '英文
                        CharCn(CounterEn) = Var_Byte1
                        CounterEn = CounterEn + 1
                    End If
                Loop
                CounterChar = 0
                ' Interleaving swaps each byte pair: bytes "B", "A", "D", "C" at 0–3 give "ABCD",
                ' and slots never filled add Chr(0).
                Do While CounterChar < 19
                    GSMString &= Chr(CharEn(CounterChar)) & Chr(CharCn(CounterChar))
                    CounterChar = CounterChar + 1
                Loop
            Else '中文
                Do While CounterChar < 38
                    Var_Byte1 = Common.ByteDataG(209, CounterChar)
                    CounterChar = CounterChar + 1
                    Var_Byte2 = Common.ByteDataG(209, CounterChar)
                    CounterChar = CounterChar + 1
                    CharData = Var_Byte1
                    ' The second byte is the high byte: bytes 0x41, 0x00 give 0x0041. The 19 pairs
                    ' always make 19 characters, zero pairs included.
                    CharData = Var_Byte2 * 256 + Common.Cint16(CharData)
                    GSMString &= ChrW(CharData)
                Loop
            End If
            GSMTemp = Trim(GSMString)
        Catch ex As Exception
            GSMTemp = Trim(GSMString)
        End Try
        Return GSMTemp
    End Function



    ''' <summary>
    ''' Nothing becomes an empty string, Chr(0) characters are removed and the text is trimmed
    ''' before either layout is chosen.
    ''' </summary>
    Public Sub WriteValueDes(ByVal GSMString As String, ByVal bitint As Integer)
        Dim CounterChar As Byte = 1
        Dim CounterBit As Byte = 1
        Dim CharEven, CharOdd As UInt16
        Dim var_c As Char
        CharEven = 0
        CharOdd = 0
        If GSMString Is Nothing Then GSMString = ""
        GSMString = Trim(GSMString.Replace(Chr(0), ""))
        If IndataConfig(144) = 1 Then
            ' Empty text, or text equal to entry 48 of any ParaSet.info_Text array, instead clears
            ' word 208 and words 209–227 to 0.
            If (GSMString <> ParaSet.info_Text_C(48)) And (GSMString <> ParaSet.info_Text_E(48)) And (GSMString <> ParaSet.info_Text_TW(48)) And (GSMString <> "") Then '英文
                ' Characters above code 128 become spaces, then the text is trimmed again, so word
                ' 208 counts only what remains.
                For Each var_c In GSMString   '替换所有中文
                    If AscW(var_c) > 128 Then
                        GSMString = GSMString.Replace(var_c, " ")
                    End If
                Next
                GSMString = Trim(GSMString)
                IndataConfig(208) = Len(GSMString)
                ' Packs two characters per word, the first in the low byte: "AB" stores 65 + 66 ×
                ' 256 = 16961 in word 209. The word index is 208 + CounterBit \ 2, so with bitint
                ' = 40 the passes write words 209–227, padding with 0 once the text ends.
                Do While CounterBit < (bitint - 2)
                    If CounterChar <= Len(GSMString) Then
                        If CharOdd > 128 Then
                            CharEven = CharOdd And 255
                        Else
                            CharEven = Common.Cuint16(Asc(Mid(GSMString, CounterChar, 1)))
                            CounterChar = CounterChar + 1
                            CharOdd = 0
                        End If
                        If CounterChar <= Len(GSMString) Then
                            CounterBit = CounterBit + 1
                            CharOdd = Common.Cuint16(Asc(Mid(GSMString, CounterChar, 1)))
                            CounterChar = CounterChar + 1
                            If CharOdd > 128 Then
                                CharEven = (CharOdd << 8) + (CharEven >> 8)
                                CounterBit = CounterBit + 1
                            Else
                                CharEven = CharEven + (CharOdd << 8)
                                CounterBit = CounterBit + 1
                            End If
                        Else
                            CharEven = 0 + CharEven
                            CounterBit = CounterBit + 1
                        End If
                        IndataConfig(208 + CounterBit \ 2) = CharEven
                    Else
                        If CharOdd >= 256 Then
                            CharEven = CharOdd And 255
                            CharOdd = 0
                        Else
                            CharEven = 0
                        End If
                        CounterBit = CounterBit + 2
                        CharEven = 0 + (CharEven << 8)
                        IndataConfig(208 + CounterBit \ 2) = CharEven
                    End If
                Loop
            Else
                IndataConfig(208) = 0
                For CounterChar = 1 To 19
                    IndataConfig(208 + CounterChar) = 0
                Next
            End If

        Else
            ' AscW passes through Common.Cint16 and Common.Cuint16. Format(..., "00000") then
            ' gives a string such as "00065", which converts back to 65 when assigned.
            If (GSMString <> ParaSet.info_Text_C(48)) And (GSMString <> ParaSet.info_Text_E(48)) And (GSMString <> ParaSet.info_Text_TW(48)) And (GSMString <> "") Then   '中文
                ' Word 208 keeps the full length, but only one character per loop pass is written,
                ' so bitint = 40 writes the first 19.
                IndataConfig(208) = Len(GSMString)
                Do While CounterBit < (bitint - 2)
                    CounterBit = CounterBit + 2
                    If CounterChar <= Len(GSMString) Then
                        CharEven = Format(Common.Cuint16(Common.Cint16(AscW(Mid(GSMString, CounterChar, 1)))), "00000")
                        CounterChar = CounterChar + 1
                        IndataConfig(208 + CounterBit \ 2) = CharEven
                    Else
                        IndataConfig(208 + CounterBit \ 2) = "00000"
                    End If
                Loop
            Else
                IndataConfig(208) = 0
                For CounterChar = 1 To 19
                    IndataConfig(208 + CounterChar) = "00000"
                Next
            End If
        End If
    End Sub
End Module
