''' <summary>
''' Turns glyph bitmaps drawn as text rows into bytes and packs chosen glyphs into one binary font
''' image for a device. Code lists are sorted and trimmed by sortUnicode or findFontChar, which drop
''' codes for which FontDic.a.ContainsKey fails. The resulting FontEntity list goes to generate,
''' which lays out bitmaps, per-glyph records and a chain of code ranges with absolute addresses.
''' The other helpers merge code lists and render bytes as big-endian words or hex text.
''' </summary>
Friend Module FontUtil
	''' <summary>
	''' Stamped with Now.Ticks (100-nanosecond units, not milliseconds) at the start of findFontChar
	''' and generate.
	''' </summary>
	Public millisecond As ULong = 0
	''' <summary>
	''' 8个char组成的String转换成1个Byte
	''' </summary>
	''' <param name="Str">空格或其他非法字符，都算作0</param>
	''' <remarks>不能超过8个，超过8个的取前8个</remarks>
	Public Function String2Byte(ByVal Str As String) As Byte
		' Concatenating with an empty string turns Nothing into an empty string, so a missing row
		' yields 0.
		Str &= ""
		Dim b As Byte = 0
		Dim i
		i = IIf((Str.Length > 8), 8, Str.Length)
		While i > 0
			i -= 1
			' Character i sets bit 7 - i, so the first character is the most significant bit:
			' "X......x" gives 128 + 1 = 129.
			If (Str(i) = "X" Or Str(i) = "x") Then
				b += 2 ^ (7 - i)
			End If
		End While
		Return b
	End Function

	''' <summary>
	''' 把StringArray转换成ByteArray，具体转换，见String2Byte
	''' </summary>
	''' <param name="StrArray">元素个数没有限制，不过数据量太大好像设备不支持</param>
	Public Function StringArray2ByteArray(ByRef StrArray As String()) As Byte()
		Dim byt As Byte
		Dim i As Integer
		Dim Length As Integer = 0
		Dim Str As String
		' A Nothing array yields one zero byte rather than an empty array.
		If StrArray Is Nothing Then
			Dim newBytes(0) As Byte
			Return newBytes
		End If
		Length = StrArray.Length
		Dim newByteArray(Length - 1) As Byte
		For i = 0 To Length - 1
			Str = StrArray(i)
			byt = String2Byte(Str)
			newByteArray(i) = byt
		Next
		Return newByteArray
	End Function

	''' <summary>
	''' 取两个数组的并集
	''' </summary>
	''' <param name="array1">数组1</param>
	''' <param name="array2">数组2</param>
	''' <returns>
	''' 返回的数组为：array1 与 array2 中不重复的元素连接后排序的结果
	''' </returns>
	''' <remarks>两个数组都不能是空的数组</remarks>
	Public Function connectUshortArray(ByVal array1 As UInt16(), ByVal array2 As UInt16()) As UInt16()

		Dim nullArray() As UInt16 = {0}
		Dim resultArray() As UInt16 = nullArray
		Dim smallIndex, bigIndex As Integer
		' Elements of array2 not found in array1 are appended to all of array1, then the whole is
		' sorted: {3,1} and {1,5} give {1,3,5}. Duplicates inside array1, or repeated in array2
		' but absent from array1, are kept.
		Dim toBeCopy As System.Collections.Generic.List(Of UInt16) = New System.Collections.Generic.List(Of UInt16)
		For smallIndex = LBound(array2) To UBound(array2)
			Dim BeCopy As Boolean = False
			For bigIndex = LBound(array1) To UBound(array1)
				If (array2(smallIndex) = array1(bigIndex)) Then
					BeCopy = True
					Exit For
				End If
			Next
			If (Not (BeCopy)) Then
				toBeCopy.Add(array2(smallIndex))
			End If
		Next
		Dim toBeCopyArray As UInt16() = toBeCopy.ToArray()
		ReDim resultArray(toBeCopyArray.Length + array1.Length - 1)
		System.Array.Copy(array1, resultArray, array1.Length)
		System.Array.Copy(toBeCopyArray, 0, resultArray, array1.Length, toBeCopyArray.Length)
		System.Array.Sort(resultArray)
		Return resultArray
	End Function

	''' <summary>
	''' 根据unicode来寻找对应图像，并返回所有图像
	''' </summary>
	Public Function findFontChar(ByRef unicodes As System.Collections.Generic.List(Of UInt16)) As System.Collections.Generic.List(Of FontEntity)
		millisecond = Now.Ticks
		' Sorting in place changes the caller's list, and the returned entities follow that
		' ascending order.
		unicodes.Sort()
		Dim unicoIndex As Integer
		Dim arrayOutput As New System.Collections.Generic.List(Of FontEntity)
		For unicoIndex = 0 To unicodes.Count - 1
			Dim cUnicover As UInt16
			' The For bound is evaluated once, so after removals this guard stops the index
			' running past the shortened list; the decrement after RemoveAt makes the next pass
			' revisit the same slot.
			If unicoIndex > unicodes.Count - 1 Then Exit For

			cUnicover = unicodes(unicoIndex)
			If (FontDic.a.ContainsKey(cUnicover)) Then
				arrayOutput.Add(FontDic.a.Item(cUnicover))
			Else
				unicodes.RemoveAt(unicoIndex)
				unicoIndex -= 1
			End If
		Next
		Return arrayOutput
	End Function

	''' <summary>
	''' 生成图像和建立相关字典，供设备使用
	''' </summary>
	Public Function generate(ByVal fontsList As System.Collections.Generic.List(Of FontEntity), Optional ByVal baseAddress As UInt32 = 0) As Byte()
		millisecond = Now.Ticks

		Dim AddressIndex As UInt32 = 0
		Dim AddressStart As UInt32 = 0
		If (fontsList Is Nothing) Then
			Dim bytes(0) As Byte
			Return bytes
		End If

		Dim bytesOutput As New System.Collections.Generic.List(Of Byte)
		Dim bytesDic As New System.Collections.Generic.List(Of Byte)
		Dim ChainList As New System.Collections.Generic.List(Of ChainItem)

		' Output begins with a 12-byte header, so the first bitmap lands at baseAddress + 12;
		' every address written is absolute.
		AddressIndex = baseAddress + 12	'定义了设备的基地址，一个DRAM地址， DIC。即过来，后面再会固定写下一条的地址

		' Bitmaps are laid end to end, and each entity records its own start address, which
		' changes the caller's objects.
		For Each FontEntity0 As FontEntity In fontsList
			Dim bytes As Byte() = FontEntity0.FontByte
			bytesDic.AddRange(bytes)
			FontEntity0.addressDraw = AddressIndex
			AddressIndex += bytes.Length
		Next

		Dim modL As Integer = 0
		' Pads to a 4-byte boundary of the absolute address: with baseAddress 0 and two 17-byte
		' bitmaps AddressIndex is 46, Ceiling gives 12, times 4 is 48, so 2 zero bytes are added.
		modL = Math.Ceiling(AddressIndex / 4)
		modL *= 4
		modL -= AddressIndex

		If (modL > 0) Then
			bytesDic.AddRange(New Byte(modL - 1) {})
			AddressIndex += modL
		End If

		' Each record is 12 bytes: width, height, start_x, start_y, velWidth, three zero bytes,
		' then the bitmap address in BitConverter's byte order (little-endian on usual hosts).
		For Each FontEntity1 As FontEntity In fontsList
			bytesDic.Add(FontEntity1.width)
			bytesDic.Add(FontEntity1.heigth)
			bytesDic.Add(FontEntity1.start_x)
			bytesDic.Add(FontEntity1.start_y)
			bytesDic.Add(FontEntity1.velWidth)
			bytesDic.Add(0)
			bytesDic.Add(0)
			bytesDic.Add(0)
			Dim bytesAddress As Byte() = BitConverter.GetBytes(FontEntity1.addressDraw)
			bytesDic.AddRange(bytesAddress)
			FontEntity1.addressDic = AddressIndex
			AddressIndex += 12
		Next

		AddressStart = AddressIndex
		Dim chainCount As UInt32 = 0
		Dim chainTotal As UInt32 = fontsList.Count
		Dim chainItem As New ChainItem()

		'生成chain内容和DIC连接字节
		While chainCount < chainTotal
			' Only codes adjacent in the list and one apart join a run, so fontsList must be
			' ascending for runs to merge: 65, 66, 67, 70 give runs 65–67 and 70. Each run's
			' AddressNext is where the following run's record will be written, 12 bytes further
			' on; the last run's is 0.
			Dim cfont As FontEntity = fontsList.Item(chainCount)
			If (chainCount = 0) Then
				chainItem.unicodeStart = cfont.Unicode
				chainItem.unicodeEnd = cfont.Unicode
				chainItem.AddressDic = cfont.addressDic
				chainItem.AddressNext = AddressIndex
			ElseIf (Not (cfont.Unicode = chainItem.unicodeEnd + 1)) Then
				ChainList.Add(chainItem)
				chainItem = New ChainItem
				AddressIndex += 12
				chainItem.AddressNext = AddressIndex
				chainItem.unicodeStart = cfont.Unicode
				chainItem.unicodeEnd = cfont.Unicode
				chainItem.AddressDic = cfont.addressDic
			Else
				chainItem.unicodeEnd = cfont.Unicode
			End If
			If chainCount = chainTotal - 1 Then
				chainItem.AddressNext = 0
				ChainList.Add(chainItem)
			End If
			chainCount += 1
		End While

		'生成chain 字节
		Dim chainIndex As UInt32
		' Runs after the first become 12-byte chain records written from AddressStart in list
		' order, so each AddressNext matches the next record's position.
		For chainIndex = 1 To ChainList.Count - 1
			Dim chainSub As ChainItem = ChainList.Item(chainIndex)
			Dim temBytes As Byte()
			temBytes = BitConverter.GetBytes(chainSub.unicodeStart)
			bytesDic.AddRange(temBytes)
			temBytes = BitConverter.GetBytes(chainSub.unicodeEnd)
			bytesDic.AddRange(temBytes)
			temBytes = BitConverter.GetBytes(chainSub.AddressDic)
			bytesDic.AddRange(temBytes)
			temBytes = BitConverter.GetBytes(chainSub.AddressNext)
			bytesDic.AddRange(temBytes)
		Next

		' The first run becomes the header, whose next field is AddressStart when more runs exist
		' and 0 otherwise. For 65–67 and 70: header 65, 67, record address of 65, AddressStart;
		' then one chain record 70, 70, record address of 70, 0.
		Dim chainMain As ChainItem = ChainList.Item(0)
		Dim bytesUnicodeStart As Byte() = BitConverter.GetBytes(chainMain.unicodeStart)
		bytesOutput.AddRange(bytesUnicodeStart)
		Dim bytesUnicodeEnd As Byte() = BitConverter.GetBytes(chainMain.unicodeEnd)
		bytesOutput.AddRange(bytesUnicodeEnd)
		Dim bytesAddressDic As Byte() = BitConverter.GetBytes(chainMain.AddressDic)
		bytesOutput.AddRange(bytesAddressDic)
		Dim bytesAddressStart As Byte()
		If (ChainList.Count <= 1) Then
			bytesAddressStart = BitConverter.GetBytes(0UI)
		Else
			bytesAddressStart = BitConverter.GetBytes(AddressStart)
		End If

		bytesOutput.AddRange(bytesAddressStart)
		bytesOutput.AddRange(bytesDic)

		Return bytesOutput.ToArray
	End Function

	Public Sub connectUshortArray(ByRef array1 As System.Collections.Generic.List(Of UInt16), ByRef array2 As System.Collections.Generic.List(Of UInt16))
		' Appends without removing duplicates and changes array1 in place.
		array1.AddRange(array2)
	End Sub

	Public Sub sortUnicode(ByRef list As System.Collections.Generic.List(Of UInt16))
		list.Sort()
		Dim unicode, commonIndex As Integer
		Dim index_subsequent As Integer = 0
		For unicode = 0 To list.Count - 1
			If unicode > list.Count - 1 Then Exit For
			Dim unicodeCurrent As UInt16 = list(unicode)
			commonIndex = unicode
			While (commonIndex < list.Count)
				' The list is sorted, so later copies of the current value are removed one by one;
				' the decrement and increment leave commonIndex unchanged, so the search restarts
				' from the same point until IndexOf returns -1.
				index_subsequent = list.IndexOf(unicodeCurrent, commonIndex + 1)
				If (index_subsequent <> -1) Then
					list.RemoveAt(index_subsequent)
					commonIndex -= 1
				Else
					Exit While
				End If
				commonIndex += 1
			End While
			' initDic runs on every pass before the lookup; a code without a key in FontDic.a is
			' removed and the index stepped back, with the guard above covering the shortened
			' list.
			FontDic.initDic()
			If (Not (FontDic.a.ContainsKey(unicodeCurrent))) Then
				list.RemoveAt(unicode)
				unicode -= 1
			End If
		Next
	End Sub

	Public Function UshortListToBytes(ByRef list As System.Collections.Generic.List(Of UInt16), Optional ByVal flag As Boolean = True) As Byte()
		Dim bytesOutput As New System.Collections.Generic.List(Of Byte)
		Dim bytes As Byte()
		Dim pl As UInt16
		If (list Is Nothing) Then
			Return bytesOutput.ToArray
		End If

		For Each pl In list
			bytes = BitConverter.GetBytes(pl)
			' With flag True each value is written high byte first, so 0x4E2D becomes 4E 2D on a
			' little-endian host; with False BitConverter's order is kept. A Nothing list gives an
			' empty array.
			If (flag = True) Then
				bytesOutput.Add(bytes(1))
				bytesOutput.Add(bytes(0))
			Else
				bytesOutput.AddRange(bytes)
			End If
		Next

		Return bytesOutput.ToArray()
	End Function

	Public Function byts2HexString(ByRef bytes As Byte()) As String
		If (bytes Is Nothing) Then
			Return ""
		End If
		Dim bs As New System.Text.StringBuilder
		For Each bc As Byte In bytes
			' Adding 65536 makes Hex return five digits, e.g. 10 gives "1000A"; characters 4 and 5
			' give "0A", so each byte becomes exactly two uppercase hex digits.
			bs.Append(Mid(Hex(bc + 65536), 4, 2))
		Next
		Return bs.ToString
	End Function
End Module
