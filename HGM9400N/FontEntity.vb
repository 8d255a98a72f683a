''' <summary>
''' Holds one glyph: its code, cell size, drawing offset, advance width and bitmap bytes, plus the
''' bitmap and metric-record addresses that FontUtil.generate fills in when it packs the font.
''' </summary>
Friend Class FontEntity
    Public Unicode As UShort = 0
    Public width As Byte = 12
    Public heigth As Byte = 12
    Public start_x As Byte = 1
    Public start_y As Byte = 1
    Public velWidth As Byte
    Public FontByte() As Byte
    Public addressDraw As UInt32
    Public addressDic As UInt32
    Public Sub New(ByVal _Unicode As UShort, ByVal _width As Byte, ByVal _heigth As Byte, ByVal _startX As Short, ByVal _startY As Byte, ByVal _velWidth As UShort, ByVal _FontString() As String)
        Me.Unicode = _Unicode
        Me.width = _width
        Me.heigth = _heigth
        Me.setStartX(_startX)
        Me.start_y = _startY
        ' The UShort is converted to Byte, so the advance width must lie in 0..255 or the
        ' conversion throws.
        Me.velWidth = _velWidth
        ' Each row string becomes one byte, with 'X' or 'x' marking a set pixel.
        Me.FontString(_FontString)
    End Sub
    Public Sub New(ByVal _Unicode As UShort, ByVal _width As Byte, ByVal _heigth As Byte, ByVal _startX As Short, ByVal _startY As Byte, ByVal _velWidth As UShort, ByVal _FontByte() As Byte)
        Me.Unicode = _Unicode
        Me.width = _width
        Me.heigth = _heigth
        Me.setStartX(_startX)
        Me.start_y = _startY
        Me.velWidth = _velWidth
        Me.FontByte = _FontByte
    End Sub
    ''' <summary>点阵串行转换为点阵数组</summary>
    Public Sub FontString(ByVal value() As String)
        Me.FontByte = FontUtil.StringArray2ByteArray(value)
    End Sub
    Public Function setStartX(ByVal value As Short) As Short
        ' A negative offset is stored as its two's-complement byte, so -3 becomes 253.
        If value < 0 Then
            Me.start_x = 256 + value
        Else
            Me.start_x = value
        End If
    End Function
End Class
