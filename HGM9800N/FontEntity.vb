''' <summary>
''' Holds one glyph's Unicode code, size, start offsets, velWidth and packed bitmap rows, plus the
''' two device addresses that FontUtil.generate writes back. Each constructor takes the bitmap
''' either as text rows, packed through FontUtil.StringArray2ByteArray, or as ready bytes. ChainItem
''' holds one run of consecutive codes with its record address and the address of the next run.
''' </summary>
Friend Class FontEntity
	Public Unicode As UInt16 = 0
	Public width As Byte = 8
	Public heigth As Byte = 17
	Public start_x As Byte = 1
	Public start_y As Byte = 1
	Public velWidth As Byte
	Public FontByte As Byte()
	Public addressDraw As UInt32
	Public addressDic As UInt32

	Public Sub New(ByVal _Unicode As UInt16, ByVal _width As Byte, ByVal _heigth As Byte, ByVal _startX As Int16, ByVal _startY As Byte, ByVal _velWidth As UInt16, ByVal _FontString As String())
		Unicode = _Unicode
		width = _width
		heigth = _heigth
		setStartX(_startX)
		start_y = _startY
		velWidth = _velWidth
		FontString(_FontString)
	End Sub

	Public Sub New(ByVal _Unicode As UInt16, ByVal _width As Byte, ByVal _heigth As Byte, ByVal _startX As Int16, ByVal _startY As Byte, ByVal _velWidth As UInt16, ByVal _FontByte As Byte())
		Unicode = _Unicode
		width = _width
		heigth = _heigth
		setStartX(_startX)
		start_y = _startY
		velWidth = _velWidth
		FontByte = _FontByte
	End Sub

	Public Sub FontString(ByVal value As String())
		Me.FontByte = FontUtil.StringArray2ByteArray(value)
	End Sub

	Public Function setStartX(ByVal value As Int16) As Int16
		' Negative offsets are stored as their two's-complement byte, so -2 becomes 254; values
		' from 0 to 255 are stored as given.
		If (value < 0) Then
			start_x = 256 + value
		Else
			start_x = value
		End If
	End Function

End Class

Friend Class ChainItem
	Public unicodeStart As UInt16 = 0
	Public unicodeEnd As UInt16 = 0
	Public AddressCurrent As UInt32 = 0
	Public AddressDic As UInt32 = 0
	Public AddressNext As UInt32 = 0
End Class
