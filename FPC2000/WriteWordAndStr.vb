' Returns a character's glyph as hex text, based on the model code the device last reported at
' RealTimeData(170). Larger models get their glyph from Controller.GetZiku24_24. The rest read a
' 24-byte glyph from hzk12f.dat beside the program, rearrange its bits into 24 new bytes and
' return them as 48 hex digits.
Imports System.IO

Public Module WriteWordAndStr

    Private ZiKuStr As String


#Region "根据字符Ucode获取字库数据"
    '*******************************************************************
    '函 数 名：  Public Function GetZiku(ByVal StrUcode As UShort) As String
    '功    能：  根据字符Ucode获取字库数据
    '入口参数：  ByVal Ucode As UInt16  ：点内码
    '出口参数：  Return ZiKuStr         ：此点内码对应的点阵库数据
    '*******************************************************************
    Public Function GetZiku(ByVal StrUcode As UInt16) As String

        ' Model codes above 9500, plus 9311 and 9321, take the 24 by 24 path and skip the file
        ' read below.
        If Define.RealTimeData(170) > 9500 _
        Or Define.RealTimeData(170) = 9311 Or Define.RealTimeData(170) = 9321 Then
            Return Controller.GetZiku24_24(StrUcode)
        End If
        Dim a() As Byte
        Dim b() As Byte
        Dim strtmp As String
        Dim myStr As String = ""
        Dim tmpstr() As String = New String(47) {}
        Dim tmpstr1() As String = New String(47) {}
        Dim tmp() As Byte = New Byte(23) {}

        Dim i, j As Integer
        Dim ifindex As UInteger
        Dim tempU16, tempLowU8, tempHighU8 As Byte


        Dim shtmp As FileStream
        Dim fileLength As Long

        Dim XoY As Integer

        Dim x As Integer = 0

        tempHighU8 = ((StrUcode And &HFF00) / 256) And &HFF
        tempLowU8 = StrUcode And &HFF
        ' Codes below 12288 have no entry in the file and get the 48-zero glyph, the same text
        ' returned for every miss.
        If StrUcode < 12288 Then    ' 点阵表之前的编码，给出默认数据
            Return "000000000000000000000000000000000000000000000000"
        End If
        ' Each glyph is 24 bytes, so the offset is (code - 12288) * 24. For example, code 12290
        ' starts at byte 48 and uses bytes 48 to 71.
        ifindex = (StrUcode - 12288) * 24

        strtmp = Application.StartupPath & "\hzk12f.dat"    '打开字库
        If System.IO.File.Exists(strtmp) = True Then

            ' The whole font file is read into memory on each call.
            shtmp = New FileStream(strtmp, FileMode.Open, FileAccess.Read)
            fileLength = shtmp.Length


            ReDim a(fileLength - 1)
            shtmp.Read(a, 0, a.Length)
            shtmp.Close()
            ' A code whose offset lies past the end of the file gets the zero glyph.
            If ifindex >= a.Length Then    ' 如果找不到此点阵数据，则给出默认数据
                Return "000000000000000000000000000000000000000000000000"
            End If

        Else
            ' When the file is absent, a message box appears on every call and the zero glyph is
            ' returned.
            MsgBox(Common.Info(ParaSet.info_Text.缺少字库文件_请与厂家联系))
            Return "000000000000000000000000000000000000000000000000"
        End If

        ReDim b(23)
        x = 0
        For i = 0 To 23
            tmp(i) = a(ifindex + x)
            x = x + 1
        Next

        '前4个点阵
        For i = 0 To 7
            b(i) = 0
            For j = 0 To 5
                ' Each output byte gathers one bit position from six source bytes. For i = 0 the
                ' loop shifts in bit 7 of tmp(10), then tmp(8), and so on down to tmp(0), with
                ' tmp(10) ending up most significant. Multiplying by 4 then moves the six bits
                ' into bits 7 to 2, so all six set gives 63 * 4 = 252, hex FC.
                b(i) = b(i) * 2 + ((tmp((5 - j) * 2) And 2 ^ (7 - i)) / (2 ^ (7 - i)))
            Next
            b(i) = b(i) * 4
        Next

        '中间16个点阵
        For i = 8 To 11
            b(i) = 0
            For j = 0 To 5
                ' Bytes 8 to 11 take bits 7 to 4 of the odd bytes tmp(11) down to tmp(1), again
                ' shifted left by 2.
                b(i) = b(i) * 2 + ((tmp((5 - j) * 2 + 1) And 2 ^ (15 - i)) / (2 ^ (15 - i)))

            Next
            b(i) = b(i) * 4
        Next

        For i = 12 To 19
            b(i) = 0
            For j = 0 To 5
                ' The second half works on tmp(12) to tmp(23) without the final shift, so these
                ' bytes keep six bits in bits 5 to 0 and never exceed 63. This loop reads bits 7
                ' to 0 of tmp(22), tmp(20) and so on down to tmp(12).
                b(i) = b(i) * 2 + ((tmp((3 - j) * 2 + 16) And 2 ^ (19 - i)) / (2 ^ (19 - i)))
            Next
        Next

        ' 最后4个点阵
        For i = 20 To 23
            b(i) = 0
            For j = 0 To 5
                ' Bytes 20 to 23 read bits 7 to 4 of the odd bytes tmp(23) down to tmp(13).
                b(i) = b(i) * 2 + ((tmp((3 - j) * 2 + 17) And 2 ^ (27 - i)) / (2 ^ (27 - i)))
            Next
        Next

        For i = 0 To 23
            ' Hex gives one or two digits for a byte, so a single digit is padded with 0 and the
            ' result is always 48 characters.
            If Len(Hex(b(i))) = 1 Then
                myStr = myStr & "0" & Hex(b(i))
            ElseIf Len(Hex(b(i))) = 2 Then
                myStr = myStr & Hex(b(i))
            End If

        Next
        Return myStr


    End Function
#End Region


End Module
