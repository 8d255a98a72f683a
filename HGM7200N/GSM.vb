''' <summary>
''' The SGE02-4G site text of this controller: up to 40 bytes stored as 20 Unicode words in
''' BigConfig_GSM_1700 from entry 60 on (Config_string.GSM站点信息 holds it as text).
''' </summary>
Module GSM
    Private Const FirstWord As Integer = 60

    Public Function ReadValueDes() As String
        Dim s As String = ""
        For i As Integer = 0 To 19
            Dim w As UInt16 = BigConfig_GSM_1700.ConfigList(FirstWord + i).IndataValue
            If w = 0 Then Exit For
            s &= ChrW(w)
        Next
        Return s
    End Function

    Public Sub WriteValueDes(ByVal GSMString As String, ByVal bitint As Integer)
        If GSMString Is Nothing Then GSMString = ""
        For i As Integer = 0 To bitint \ 2 - 1
            BigConfig_GSM_1700.ConfigList(FirstWord + i).IndataValue = If(i < GSMString.Length, CUShort(AscW(GSMString(i))), 0US)
        Next
    End Sub
End Module
