Imports System.Windows.Forms

''' <summary>
''' Conversions and display helpers every model uses on register values: signed/unsigned views of
''' 16- and 32-bit registers, bit tests, the per-language string tables, sensor readings and text
''' limits in bytes.
''' </summary>
Public Module SharedFun

    ''' <summary>How GetDoubleNum treats the digits past the decimal places kept.</summary>
    Public Enum Add_Cut
        Add = 0
        Cut = 1
        Round = 2
    End Enum

    '16位无符号数
    Public Function Cint16(ByVal Data As UInt16) As Int16
        ' Reads the register as two's complement: 65535 gives -1 and 32768 gives -32768.
        If Data >= 32768 Then
            Return Data - 65536
        Else
            Return Data
        End If
    End Function
    '16位有符号数
    Public Function Cuint16(ByVal Data As Int16) As UInt16
        ' The inverse of Cint16: -1 gives 65535.
        If Data < 0 Then
            Return 65536 + Data
        Else
            Return Data
        End If
    End Function
    '32位无符号数
    Public Function Cint32(ByVal Data As UInt32) As Int32
        ' Example: 4294967295 gives -1.
        If Data >= 2147483648 Then
            Return Data - 4294967296
        Else
            Return Data
        End If
    End Function
    '两个16位转换成32位整数
    Public Function CU16toInt32(ByVal H16 As UInt16, ByVal L16 As UInt16, Optional ByVal Signed As Boolean = True) As Long
        ' 1 and 2 give 65538; &HFFFF with &HFFFF gives -1 signed and 4294967295 unsigned.
        If Signed Then Return Cint32(H16 * Convert.ToUInt32(65536) + L16)
        Return CU16toUInt32(H16, L16)
    End Function
    Public Function CU16toUInt32(ByVal H16 As UInt16, ByVal L16 As UInt16) As UInt32
        Return H16 * Convert.ToUInt32(65536) + L16
    End Function

    ''' <summary>Bit N (0 = lowest) of a register.</summary>
    Public Function BitUshortN(ByVal Data As UInt32, ByVal N As Integer) As Boolean
        Return ((Data >> N) And 1) = 1
    End Function
    ''' <summary>Bit N (0 = lowest) of a byte or register.</summary>
    Public Function BitByteN(ByVal Data As UInt32, ByVal N As Integer) As Boolean
        Return ((Data >> N) And 1) = 1
    End Function
    Public Function BitSet(ByVal Checked As Boolean, ByVal a As UInt16, ByVal b As UInt16) As UInt16
        ' Sets or clears bit b of a, with b taken modulo 16. Example: a = 1, b = 3 gives 9 when
        ' checked, and a = 9 gives 1 when unchecked.
        Return IIf(Checked, a Or CInt(1 << (b And &HF)), a And CInt(Not CInt(1 << (b And &HF))))
    End Function

    ''' <summary>Entry Index of the table of the current language; "" past its end.</summary>
    Public Function GetLanString(ByVal Index As Integer, ByVal Str_C() As String, ByVal Str_TW() As String, ByVal Str_E() As String) As String
        Dim table() As String
        Select Case Common.Language
            Case Common._Language.Chinese : table = Str_C
            Case Common._Language.TW : table = Str_TW
            Case Else : table = Str_E
        End Select
        If table Is Nothing OrElse Index < 0 OrElse Index > table.GetUpperBound(0) Then Return ""
        Return table(Index)
    End Function

    ''' <summary>Value with Point decimal places: Add rounds half up, Cut drops the rest, Round rounds to even.</summary>
    Public Function GetDoubleNum(ByVal Value As Double, ByVal Point As Integer, Optional ByVal Mode As Add_Cut = Add_Cut.Add) As String
        Dim scale As Double = 10 ^ Point
        Select Case Mode
            Case Add_Cut.Cut : Value = Fix(Value * scale) / scale
            Case Add_Cut.Round : Value = Math.Round(Value, Point, MidpointRounding.ToEven)
            Case Else : Value = Math.Round(Value, Point, MidpointRounding.AwayFromZero)
        End Select
        Return Value.ToString("F" & Math.Max(Point, 0))
    End Function

    ''' <summary>A live register with Point decimal places (a negative Point shows it as read); Signed reads it as two's complement.</summary>
    Public Function GetMonitorValue(ByVal Data As UInt16, Optional ByVal Point As Integer = 0, Optional ByVal Signed As Boolean = False) As String
        Dim v As Double = IIf(Signed, CDbl(Cint16(Data)), CDbl(Data))
        If Point < 0 Then Point = 0
        Return GetDoubleNum(v / 10 ^ Point, Point)
    End Function
    ''' <summary>A temperature register (signed) with Point decimal places, in °C.</summary>
    Public Function GetTempValue(ByVal Data As UInt16, Optional ByVal Point As Integer = 0) As String
        Return GetMonitorValue(Data, Point, True) & "°C"
    End Function
    ''' <summary>A pressure register with Point decimal places, in kPa.</summary>
    Public Function GetPressValue(ByVal Data As UInt16, Optional ByVal Point As Integer = 0, Optional ByVal Signed As Boolean = False) As String
        Return GetMonitorValue(Data, Point, Signed) & "kPa"
    End Function
    ''' <summary>A level register in percent.</summary>
    Public Function GetLevelValue(ByVal Data As UInt16) As String
        Return GetMonitorValue(Data) & "%"
    End Function

    ''' <summary>Seconds as h:mm:ss.</summary>
    Public Function DisplayTime_sec(ByVal Sec As UInt32) As String
        Return Sec \ 3600 & ":" & Format((Sec Mod 3600) \ 60, "00") & ":" & Format(Sec Mod 60, "00")
    End Function

    ''' <summary>
    ''' Whether the controller Name reported a software version and date, which a configuration read
    ''' or write needs; a controller that reported none (all zero) is refused.
    ''' </summary>
    Public Function PDVer_Date(ByVal Name As String, ByVal Ver As UInt16, ByVal Year As UInt16, ByVal Month As UInt16, ByVal Day As UInt16) As Boolean
        Return Ver <> 0 OrElse Year <> 0 OrElse Month <> 0 OrElse Day <> 0
    End Function

    ''' <summary>Str cut to MaxByte bytes of the system encoding without splitting a character; Fill pads it with spaces to MaxByte.</summary>
    Public Function GetStrByByteNum(ByVal Str As String, ByVal MaxByte As Integer, ByVal Fill As Boolean) As String
        Do While GetStrByteNums(Str) > MaxByte
            Str = Str.Substring(0, Str.Length - 1)
        Loop
        If Fill Then Str &= Space(MaxByte - GetStrByteNums(Str))
        Return Str
    End Function

    ''' <summary>Bytes that Str takes in the system encoding, as the controller stores it.</summary>
    Public Function GetStrByteNums(ByVal Str As String) As Integer
        Return System.Text.Encoding.Default.GetByteCount(If(Str, ""))
    End Function

    Public Sub ChkTxtMaxByte(ByVal sender As Object, Optional ByVal MaxByte As Integer = 20)
        ' Shortens the text to at most MaxByte bytes in the system ANSI encoding without splitting
        ' a double-byte character, then moves the caret to the end.
        sender.Text = GetStrByByteNum(sender.Text, MaxByte, False)
        sender.SelectionStart = sender.Text.Length()
    End Sub

    Public Sub SetCombobox_DroplistWidth(ByVal Com As ComboBox)
        ' Widens the drop-down to fit the widest item, adding the scroll-bar width when the list
        ' scrolls. It never narrows the drop-down.
        Dim width As Integer = Com.DropDownWidth
        Dim scroll As Integer = IIf(Com.Items.Count > Com.MaxDropDownItems, SystemInformation.VerticalScrollBarWidth, 0)
        Using g As Graphics = Com.CreateGraphics()
            For Each item As Object In Com.Items
                If item IsNot Nothing Then width = Math.Max(width, CInt(g.MeasureString(item.ToString().Trim(), Com.Font).Width) + scroll)
            Next
        End Using
        Com.DropDownWidth = width
    End Sub

    Public Function ByteArray2HexString(ByVal data() As Byte) As String
        Return Mod_ReadWriteData.ByteArray2HexString(data)
    End Function
End Module
