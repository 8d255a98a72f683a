Imports NorleNix.Common

''' <summary>
''' Font library and flash strings of this controller, as the polling loop calls them:
''' ReadAllUnicode reads the controller's character table (fixed + added characters),
''' String_to_Config / Config_to_String move the display strings between Config_string and their
''' parameter words, WriteFont stores the added characters in the controller's table and
''' WriteFlashString writes the language strings (MenuString, built by Frm_Translate) to flash.
''' </summary>
Module Mod_RWZiku_7200N

    Public Function ReadAllUnicode() As Boolean
        If Not ReadWriteData(ModAddr, 3, ChineseUcode_Addr, 2, 0, -1) Then Return False
        Dim ZiNum As UInt16 = InData(0)
        Dim NewZiNum As UInt16 = InData(1)
        ConstHZ_Str = ""
        NewHZ_Str = ""
        If ZiNum + NewZiNum = 0 Then Return True
        If Not ReadWriteData(ModAddr, 3, ChineseUcode_Addr + 4, CUShort(ZiNum + NewZiNum), 0, -1) Then Return False
        For i As Integer = 0 To ZiNum + NewZiNum - 1
            If i < ZiNum Then
                ConstHZ_Str = ConstHZ_Str + ChrW(InData(i))
            Else
                NewHZ_Str = NewHZ_Str + ChrW(InData(i))
            End If
        Next
        Return True
    End Function

    ''' <summary>Writes the count and the codes of the added characters after the fixed ones.</summary>
    Public Function WriteFont(ByVal startBarValue As Integer, ByVal endBarValue As Integer) As Boolean
        Try
            ProgressBar.Value = startBarValue
            If ReadWriteData(0, 6, ChineseUcode_Addr + 1, CUShort(Len(NewHZ_Str)), 0, -1) = False Then Return False
            For i As Integer = 0 To Len(NewHZ_Str) - 1
                If ReadWriteData(0, 6, ChineseUcode_Addr + 4 + Len(ConstHZ_Str) + i, CUShort(AscW(NewHZ_Str(i))), 0, -1) = False Then Return False
            Next
            ProgressBar.Value = endBarValue
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function String_to_Config() As Boolean
        Try
            HGM7200NMain_F.Config_string_Conversion_A()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Sub Config_to_String()
        HGM7200NMain_F.Config_string_Conversion_B()
    End Sub

    Public Function WriteFlashString() As Boolean
        If MenuString Is Nothing OrElse MenuString.Length = 0 Then Return True
        Return ReadWriteZiKu(0, 10, mainotherString_Addr, MenuString.Length, MenuString, 2, 100)
    End Function
    ' The language pack's characters (Frm_Translate): each one above 255 in neither table joins
    ' NewHZ_Str for WriteFont (as the HES7120-PV's Mod_RWZiku.WriteZiKu).
    Public Sub WriteZiKu(ByVal NewStr As String)
        For Each CurChar As String In Trim(NewStr)
            If AscW(CurChar) > 255 And (InStr(ConstHZ_Str, CurChar) = 0) And (InStr(NewHZ_Str, CurChar) = 0) Then
                Flag_WriteNewWord = True
                NewHZ_Str = NewHZ_Str + CurChar
            End If
        Next
    End Sub
    ' Font-list builder for one string (as in the HGM7100N's Common_7100N).
    Public Sub WriteZiKu(ByVal DataGridstr As String, Optional ByVal LabelStr As Boolean = False, Optional ByVal length As Integer = 22)
        Dim strtemp As String
        Dim i As Integer, j As Integer = 1
        For i = 1 To length
            ' 生成自定义字库


            If Len(DataGridstr) < j Then
                strtemp = " "

            Else
                strtemp = Mid(DataGridstr, j, 1)
                j += 1
            End If

            ' Characters outside ASCII take two positions, hence i += 1 below. Those below 247
            ' skip the font list and are coded by Asc.
            If Asc(strtemp) < 0 Or AscW(strtemp) >= 128 Then  ' 拆字

                If Asc(strtemp) = 128 Or AscW(strtemp) < 247 Then
                    GoTo 100
                End If
                ' A wide character on the last position is replaced by a space, as it would need
                ' one position more.
                If i = length Then
                    strtemp = " "
                    GoTo 100
                End If
                i += 1
                ' Each character enters the font list only once. The Text compare ignores case.
                If InStr(StrWord, strtemp, CompareMethod.Text) = 0 And InStr(OtherStrWord, strtemp, CompareMethod.Text) = 0 Then   ' 增加汉字
                    If LabelStr = False Then
                        OtherStrWord &= strtemp
                        ' Adding 65536 forces five hex digits and Mid drops the leading 1, giving
                        ' four zero-padded digits: code 41h gives "0041".
                        OtherStrWordUcode &= Mid(Hex(AscW(strtemp) + 65536), 2, 4)
                        ByteNum &= strtemp
                        ZK_Num_OHZ += 1

                        Wi += 1
                    Else
                        If InStr(LabelStrWord, strtemp, CompareMethod.Text) = 0 Then
                            LabelStrWord &= strtemp
                            LabelStrWordUcode &= Mid(Hex(AscW(strtemp) + 65536), 2, 4)
                            ByteNum &= strtemp
                            ZK_Num_Label += 1

                            Wi += 1
                        End If
                    End If
                End If
                WriteChinese = True ' 要写汉子
            End If
100:
            '-----------------------------------------------------------------------------------------
            ' 生成对应的菜单字符串
            If LabelStr = False Then
                If InStr(StrWord, strtemp, CompareMethod.Text) > 0 Then
                    ' Font characters are coded from 64000 up by their position, those in StrWord
                    ' first and OtherStrWord after them. With a 10-character StrWord, the third
                    ' OtherStrWord character gives Hex(64012) = "FA0C".
                    MenuString &= Hex(InStr(StrWord, strtemp, CompareMethod.Text) + 64000 - 1)
                Else
                    If InStr(OtherStrWord, strtemp, CompareMethod.Text) > 0 Then
                        MenuString &= Hex(InStr(OtherStrWord, strtemp, CompareMethod.Text) + 64000 + Len(StrWord) - 1)
                    Else
                        ' Any other character is coded by its Asc value, so a space gives "20".
                        MenuString &= Hex(Asc(strtemp))
                    End If
                End If
            End If
        Next i


    End Sub
End Module
