Imports NorleNix.Common

''' <summary>
''' Font library and flash strings of this controller, as the polling loop calls them:
''' ReadAllUnicode reads the controller's character table (fixed + added characters),
''' String_to_Config / Config_to_String move the display strings between Config_string and their
''' parameter words, WriteFont stores the added characters in the controller's table and
''' WriteFlashString writes the language strings (MenuString, built by Frm_Translate) to flash.
''' </summary>
Module Mod_RWZiku_7100N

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
            HGM7100NMain_F.Config_string_Conversion_A()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Sub Config_to_String()
        HGM7100NMain_F.Config_string_Conversion_B()
    End Sub

    Public Function WriteFlashString() As Boolean
        If MenuString Is Nothing OrElse MenuString.Length = 0 Then Return True
        Return ReadWriteZiKu(0, 10, mainotherString_Addr, MenuString.Length, MenuString)
    End Function
End Module
