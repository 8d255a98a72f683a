''' <summary>
''' The register layout of the built-in models as HGM9X00 reads and writes it (Common.CalcPYAdr) against
''' that of the name and default tables it takes from FPC2000's Initial_Value, which count 15 more words
''' for the inputs (195 against 180) and 21 more for the maintenance settings: a table entry at i is
''' kept at i from 0 to 698, at i - 15 up to 1321, at i - 36 from 1343 and at i - 37 from 2500
''' (e.g. configuration 1 at 870 for the table's 885, the AIN24 module at 1583 for 1619).
''' </summary>
Module Layout9X00

    Private Function Kept(ByVal i As Integer) As Integer
        If i < 699 Then Return i
        If i < 1322 Then Return i - 15
        If i < 1343 Then Return -1
        If i < 2500 Then Return i - 36
        Return i - 37
    End Function

    '将默认配置(InitConfig)按 HGM9X00 的地址排列
    Public Sub ToLayout(ByRef a() As UInt16)
        If a Is Nothing Then Exit Sub
        Dim b(UBound(a)) As UInt16
        For i As Integer = 0 To UBound(a)
            Dim j As Integer = Kept(i)
            If j >= 0 AndAlso j <= UBound(b) Then b(j) = a(i)
        Next
        a = b
    End Sub

    '将参数名称表(GetName)按 HGM9X00 的地址排列
    Public Sub ToLayout(ByRef a() As String)
        If a Is Nothing Then Exit Sub
        Dim b(UBound(a)) As String
        For i As Integer = 0 To UBound(a)
            Dim j As Integer = Kept(i)
            If j >= 0 AndAlso j <= UBound(b) Then b(j) = a(i)
        Next
        a = b
    End Sub

End Module
