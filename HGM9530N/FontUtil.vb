' Collects the characters used in configuration text, finds glyphs for the ones the controller
' does not yet hold, and uploads them as one packed font image. WriteFont reads many UTF-8 fields
' from BigConfig blocks, and optionally from PLC data, through stringFromConfig. addUnicode
' gathers code units above 0xFF into Unicode_New. findFontChar maps them to FontEntity glyphs from
' FontDic.dic, and generate lays out bitmaps, 12-byte dictionary records and a chain of code-point
' ranges. addUnicode compares against the lists that ReadAllUnicode fills; if it has not run,
' those lists are empty and every character above 0xFF counts as new.
Imports System.Threading
Imports NorleNix.Common

''' <summary>
''' Holds one glyph: its code point, box size, start offsets, velWidth and bitmap bytes. It also
''' holds the two absolute addresses that generate assigns while laying out the image.
''' </summary>
Friend Class FontEntity
	Public Unicode As UInt16 = 0
	Public width As Byte = 12
    Public heigth As Byte = 12
    Public start_x As Byte = 1
	Public start_y As Byte = 1
	Public velWidth As Byte
	Public FontByte() As Byte
	'address for FontDraw
	Public addressDraw As UInt32
	'address for FontDic
	Public addressDic As UInt32

    ''' <summary>
    ''' Builds the bitmap from row strings through StringArray2ByteArray, one byte per string;
    ''' _velWidth must fit in the Byte field.
    ''' </summary>
    Public Sub New(ByVal _Unicode As UInt16, ByVal _width As Byte, ByVal _heigth As Byte, ByVal _startX As Int16, ByVal _startY As Byte, ByVal _velWidth As UInt16, ByVal _FontString() As String)
        Unicode = _Unicode
        width = _width
        heigth = _heigth
        setStartX(_startX)
        start_y = _startY
        velWidth = _velWidth
        FontString(_FontString)
    End Sub

	''' <summary>
	''' Keeps the caller's byte array as the bitmap, so later changes to that array show up in
	''' FontByte.
	''' </summary>
	Public Sub New(ByVal _Unicode As UInt16, ByVal _width As Byte, ByVal _heigth As Byte, ByVal _startX As Int16, ByVal _startY As Byte, ByVal _velWidth As UInt16, ByVal _FontByte() As Byte)
        Unicode = _Unicode
        width = _width
        heigth = _heigth
        setStartX(_startX)
        start_y = _startY
        velWidth = _velWidth
        FontByte = _FontByte
    End Sub

    Public Sub FontString(ByVal value As String())
        FontByte = FontUtil.StringArray2ByteArray(value)
    End Sub

    ''' <summary>
    ''' Stores a signed offset as an unsigned byte in two's complement, for example -3 becomes 256 -
    ''' 3 = 253, so only values from -256 to 255 fit in start_x.
    ''' </summary>
    Public Function setStartX(ByVal value As Int16) As Int16
        If value < 0 Then
            start_x = 256 + value
        Else
            start_x = value
        End If
    End Function
End Class

'the contains the pointer for the Get function
Friend Class ChainItem
	''' <summary>
	''' Describes one run of consecutive code points, unicodeStart to unicodeEnd. AddressDic is the
	''' dictionary record of the run's first character, and AddressNext is the address of the next
	''' run record, or 0 for the last run.
	''' </summary>
	Public unicodeStart As UInt16 = 0
	Public unicodeEnd As UInt16 = 0
	Public AddressCurrent As UInt32 = 0
	Public AddressDic As UInt32 = 0
	Public AddressNext As UInt32 = 0
End Class

Friend Module FontUtil
	Public millisecond As UInt64 = 0
	''' <summary>
	''' Turns a row pattern into a byte: the character at position k (0 to 7) sets bit 7-k when it
	''' is 'X' or 'x', and any other character leaves a 0 bit. For example, "XX" gives 128 + 64 =
	''' 192, and characters past the eighth are ignored. Appending "" turns Nothing into an empty
	''' string, which yields 0.
	''' </summary>
	Public Function String2Byte(ByVal Str As String) As Byte
		Str &= ""
		Dim Len As Object
		Dim Num As Byte = 0
		Len = IIf((Str.Length > 8), 8, Str.Length)
		While Len > 0
			Len -= 1
            If Str.Chars(CInt(Len)) = "X" Or Str.Chars(CInt(Len)) = "x" Then Num += 2 ^ (7 - Len)
        End While
        Return Num
    End Function

    '把字符串数组转为字节数组
    '每个字符串都是“XXXXXXX”
    Public Function StringArray2ByteArray(ByRef StrArray() As String) As Byte()

		Dim RetByte As Byte
		Dim Num As Integer = 0
		Dim i As Integer
		Dim CurStr As String

		' A Nothing array gives a one-byte array holding 0, not an empty array; otherwise the
		' output has exactly one byte per input string.
		If StrArray Is Nothing Then Return New Byte(0) {}

		Num = StrArray.Length

		Dim Ret(Num - 1) As Byte
		For i = 0 To Num - 1
			CurStr = StrArray(i)            '取出当前字符串
			RetByte = String2Byte(CurStr)   '转为字节
			Ret(i) = RetByte
		Next
		Return Ret
	End Function

	''' <summary>
	''' Returns array1 plus every element of array2 that array1 lacks, sorted ascending. Only array1
	''' is searched, so repeats inside array2 are all kept, for example {3,1} with {1,2,2} gives
	''' {1,2,2,3}.
	''' </summary>
	Public Function connectUshortArray(ByVal array1() As UInt16, ByVal array2() As UInt16) As UInt16()
		Dim isExit As Boolean
		Dim I, j As Integer
		Dim list As New List(Of UInt16)
		Dim ret() As UInt16 = {0}
		Dim tempUnicode As UInt16
		Dim tempUnicodeArray() As UInt16
		For I = LBound(array2) To UBound(array2)
			tempUnicode = array2(I)
			isExit = False
			For j = LBound(array1) To UBound(array1)
				If tempUnicode = array1(j) Then
					isExit = True
					Exit For
				End If
			Next
			If isExit = False Then list.Add(tempUnicode)
		Next

		tempUnicodeArray = list.ToArray
		'new the ret array
		ReDim ret(tempUnicodeArray.Length + array1.Length - 1)
		'copy the array1 to ret
		Array.Copy(array1, ret, array1.Length)
		'copy the unicodeArray to ret
		Array.Copy(tempUnicodeArray, 0, ret, array1.Length, tempUnicodeArray.Length)
		'sort the unicodeArray 
		Array.Sort(ret)

		Return ret
	End Function

	''' <summary>
	''' Returns the glyphs in list order and removes, from the caller's list, each code point with
	''' no entry in FontDic.dic, so afterwards the list and the result match one to one.
	''' </summary>
	Public Function findFontChar(ByRef unicodes As List(Of UInt16)) As List(Of FontEntity)
		Dim ret As New List(Of FontEntity)
		' Iterates over a ToArray snapshot so that removing from unicodes inside the loop does not
		' break the enumeration.
		For Each Item As UInt16 In unicodes.ToArray()
			If (FontDic.dic.ContainsKey(Item)) Then
				ret.Add(FontDic.dic.Item(Item))
			Else
				unicodes.Remove(Item)
			End If
		Next
		Return ret
	End Function

	''' <summary>
	''' generate the Bytes sequence
	''' </summary>
	''' <param name="fontsList"></param>
	''' <param name="baseAddress"></param>
	''' <returns></returns>
	Public Function generate(ByVal fontsList As List(Of FontEntity), Optional ByVal baseAddress As UInt32 = 0) As Byte()
		'draw address pointer
		Dim addrCurrent As UInt32 = 0
		'address for unicode list
		Dim AddrunicodeList As UInt32 = 0
		Dim i, count As UInt32
		Dim className As Integer


		Dim arrayConfig As New List(Of Byte)
		Dim arrayFont As New List(Of Byte)
		Dim itemAddressList As New List(Of ChainItem)

		Dim itemArray() As Byte

		' The image starts with a 12-byte header holding the first range record, so glyph bitmaps
		' start at baseAddress + 12. An empty but non-Nothing list leaves itemAddressList empty,
		' so callers must pass at least one entity.
		If fontsList Is Nothing Then Return New Byte(0) {}

		'set the first address
		addrCurrent = baseAddress + 12

		Dim chainItem As ChainItem
		Dim fontEntity As FontEntity
		'add font to the arrayFont
		For Each FontE As FontEntity In fontsList
			itemArray = FontE.FontByte
			arrayFont.AddRange(itemArray)
			FontE.addressDraw = addrCurrent
			addrCurrent += itemArray.Length
		Next

		'set the address to the bound
		className = 0
		' Pads the bitmap area so the dictionary starts on a multiple of 4. For example, base
		' 0x08020000 with 30 bitmap bytes gives 12 + 30 = 42, and 42 Mod 4 = 2, so 2 zero bytes
		' are added and the dictionary starts at offset 44.
		className = addrCurrent Mod 4
		If className > 0 Then
			arrayFont.AddRange(New Byte(4 - className - 1) {})
			addrCurrent += 4 - className
		End If

		'generate the FontDic
		For Each FontE As FontEntity In fontsList
			' Each dictionary record is 12 bytes: five attribute bytes, three zero bytes, then the
			' 4-byte addressDraw. Records follow fontsList order, so a run's character at code
			' point c sits at AddressDic + 12 * (c - unicodeStart).
			arrayFont.Add(FontE.width)
			arrayFont.Add(FontE.heigth)
			arrayFont.Add(FontE.start_x)
			arrayFont.Add(FontE.start_y)
			arrayFont.Add(FontE.velWidth)
			arrayFont.Add(0)
			arrayFont.Add(0)
			arrayFont.Add(0)
			itemArray = BitConverter.GetBytes(FontE.addressDraw)
			arrayFont.AddRange(itemArray)

			FontE.addressDic = addrCurrent
			addrCurrent += 12
		Next

		'set the dic
		count = fontsList.Count
		' addrCurrent now points just past the dictionary, where the second range record, if any,
		' will be written.
		AddrunicodeList = addrCurrent
		'generate the unicodeList
		chainItem = New ChainItem
		i = 0
		Do While i < count
			fontEntity = fontsList.Item(i)
			If i = 0 Then
				chainItem.unicodeStart = fontEntity.Unicode
				chainItem.unicodeEnd = fontEntity.Unicode
				chainItem.AddressDic = fontEntity.addressDic
				chainItem.AddressNext = addrCurrent
			Else
				' Runs only merge when the list is sorted ascending with no duplicates. A repeated
				' or out-of-order code point starts a new record. For example, 0x4E00, 0x4E01,
				' 0x4E03 gives the runs 4E00-4E01 and 4E03-4E03.
				If fontEntity.Unicode = chainItem.unicodeEnd + 1 Then
					chainItem.unicodeEnd = fontEntity.Unicode
				Else
					' Each new record lives 12 bytes after the previous one, so the finished
					' record's AddressNext already points at this new one.
					itemAddressList.Add(chainItem)
					chainItem = New ChainItem
					addrCurrent += 12
					chainItem.AddressNext = addrCurrent
					chainItem.unicodeStart = fontEntity.Unicode
					chainItem.unicodeEnd = fontEntity.Unicode
					chainItem.AddressDic = fontEntity.addressDic
				End If
			End If
			' The last run ends the chain with AddressNext = 0.
			If i = count - 1 Then
				chainItem.AddressNext = 0
				itemAddressList.Add(chainItem)
			End If
			i += 1
		Loop

		' Starts at index 1 because record 0 goes into the header, ahead of the bitmaps, rather
		' than after the dictionary.
		For i = 1 To itemAddressList.Count - 1
			chainItem = itemAddressList(i)
			itemArray = BitConverter.GetBytes(chainItem.unicodeStart)
			arrayFont.AddRange(itemArray)
			itemArray = BitConverter.GetBytes(chainItem.unicodeEnd)
			arrayFont.AddRange(itemArray)
			itemArray = BitConverter.GetBytes(chainItem.AddressDic)
			arrayFont.AddRange(itemArray)
			itemArray = BitConverter.GetBytes(chainItem.AddressNext)
			arrayFont.AddRange(itemArray)
		Next
		' Each range record is start (2 bytes), end (2), AddressDic (4) and AddressNext (4), which
		' is the 12 bytes reserved at the head of the image.
		chainItem = itemAddressList(0)
		itemArray = BitConverter.GetBytes(chainItem.unicodeStart)
		arrayConfig.AddRange(itemArray)
		itemArray = BitConverter.GetBytes(chainItem.unicodeEnd)
		arrayConfig.AddRange(itemArray)
		itemArray = BitConverter.GetBytes(chainItem.AddressDic)
		arrayConfig.AddRange(itemArray)
		itemArray = BitConverter.GetBytes(chainItem.AddressNext)
		arrayConfig.AddRange(itemArray)
		arrayConfig.AddRange(arrayFont)

		Return arrayConfig.ToArray
	End Function

	''' <summary>
	''' Appends array2 to array1 as is, with no duplicate removal or sorting, unlike the array
	''' overload of the same name.
	''' </summary>
	Public Sub connectUshortArray(ByRef array1 As List(Of UInt16), ByRef array2 As List(Of UInt16))
		array1.AddRange(array2)
	End Sub

	''' <summary>
	''' sort the Unicode
	''' </summary>
	''' <param name="list"></param>
	Public Sub sortUnicode(ByRef list As List(Of UInt16))
		' Leaves the list sorted and unique, holding only code points that have a glyph in
		' FontDic.dic. For example, {5,3,5,9} where 9 has no glyph becomes {3,5}.
		list.Sort()
		Dim index As Integer = 0
		Dim nowUnicode As UInt16
		Dim nextIndex As Integer
		Dim result As Integer = 0

		While index < list.Count
			If index > list.Count - 1 Then Exit While
			nowUnicode = list.Item(index)
			nextIndex = index
			While nextIndex < list.Count
				' Removes each later copy of the current value. nextIndex is decreased then
				' increased, so the search restarts from the same place until IndexOf returns -1.
				result = list.IndexOf(nowUnicode, nextIndex + 1)
				If result = -1 Then
					Exit While
				Else
					list.RemoveAt(result)
					nextIndex -= 1
				End If
				nextIndex += 1
			End While

			' Stepping index back after RemoveAt keeps the element that shifted into this slot
			' from being skipped.
			If FontDic.dic.ContainsKey(nowUnicode) = False Then
				list.RemoveAt(index)
				index -= 1
			End If
			index += 1
		End While
	End Sub

	''' <summary>
	''' Ushort list change to bytes
	''' each ushort is changed to two bytes
	''' </summary>
	''' <param name="list"></param>
	''' <param name="flag">
	''' true:bit change
	''' false:big change
	''' </param>
	''' <returns></returns>
	Public Function UshortListToBytes(ByRef list As List(Of UInt16), Optional ByVal flag As Boolean = True) As Byte()
		' A Nothing list gives an empty array, unlike StringArray2ByteArray, which returns one
		' zero byte.
		Dim ret As New List(Of Byte)
		If list Is Nothing Then Return ret.ToArray
		Dim itemBytes() As Byte
		For Each item As UInt16 In list
			itemBytes = BitConverter.GetBytes(item)
			' With flag True the two bytes from BitConverter are swapped, which on a little-endian
			' host writes the high byte first, so 0x1234 gives 12 34. With flag False the host
			' order is kept.
			If flag Then
				ret.Add(itemBytes(1))
				ret.Add(itemBytes(0))
			Else
				ret.AddRange(itemBytes)
			End If

		Next

		Return ret.ToArray
	End Function

	Public Function byts2HexString(ByRef bytes() As Byte) As String
		If bytes Is Nothing Then Return ""

		Dim bytesStr As New System.Text.StringBuilder
		For Each Item As Byte In bytes
			' Adding &H10000 makes Hex return five digits, and Mid takes the last two, giving a
			' zero-padded uppercase pair; for example, 0x0A becomes "1000A" and then "0A". Nothing
			' gives "".
			bytesStr.Append(Mid(Hex(Item + &H10000), 4, 2))
		Next
		Return bytesStr.ToString
	End Function

End Module


Friend Module Mod_WriteFont


    ''' <summary>
    ''' Set by addUnicode when a character above 0xFF is in neither controller list; WriteFont
    ''' uploads only when this is True.
    ''' </summary>
    Public Flag_WriteNewWord As Boolean
    ''' <summary>
    ''' Register addresses passed to ReadWriteData. At Unicode_New_Addr the normal count and the new
    ''' count sit in two words, and the new list starts at Unicode_New_Addr + 4.
    ''' </summary>
    Public Unicode_Normal_Addr As UInt64 = &H5014
    Public Unicode_New_Addr As UInt64 = &H4E20


    Public Unicode_Contr_Normal As New List(Of UInt16)
    Public Unicode_Contr_New As New List(Of UInt16)
	''' <summary>
	''' Characters above 0xFF that are missing from the normal list. It also keeps ones already in
	''' the controller's new list, so the upload rewrites the whole new list.
	''' </summary>
	Public Unicode_New As New List(Of UInt16)


	''' <summary>
	''' Reads up to Length words as UTF-8 bytes, low byte first. It stops at a word whose low byte
	''' is 0, and takes only the low byte when the high byte is 0. For example, "ABC" stored as
	''' 0x4241, 0x0043 gives bytes 41 42 43, and the result is trimmed.
	''' </summary>
	Function stringFromConfig(ByRef Config As BigConfig, ByVal Start As Short, Optional ByVal Length As Short = 10, Optional ByVal fromModValue As Boolean = False) As String
		Dim itembytes() As Byte
		Dim value As UInt16
		Dim bytes As New System.Collections.Generic.List(Of Byte)
		Dim utf8Encode As System.Text.UTF8Encoding
		Dim ret As String = ""
		Dim i As Integer

        For i = 0 To Length - 1
            If fromModValue Then
                value = Config.ConfigList.Item(Start + i).ModValue
            Else
                value = Config.ConfigList.Item(Start + i).IndataValue
            End If
            itembytes = BitConverter.GetBytes(value)
            If itembytes(0) = 0 Then
                Exit For
            ElseIf itembytes(1) = 0 Then
                bytes.Add(itembytes(0))
                Exit For
            Else
                bytes.AddRange(itembytes)
            End If

        Next

        utf8Encode = New System.Text.UTF8Encoding
        ret = utf8Encode.GetString(bytes.ToArray)
        ret = ret.Trim()
		Return ret
	End Function

	Sub string2Config(ByVal str As String, ByRef Config As BigConfig, ByVal Start As Short, Optional ByVal Length As Short = 10)
		If str Is Nothing Then Return
		str = str.Trim()
		Dim byteList As New System.Collections.Generic.List(Of Byte)
		Dim bytes() As Byte
		Dim utf8encoder As System.Text.UTF8Encoding = New System.Text.UTF8Encoding
		Dim strItem As String
		Dim i As Integer
		For i = 1 To str.Length
			strItem = Mid(str, i, 1)
			bytes = utf8encoder.GetBytes(strItem)
			' Adds whole characters only, stopping before the total would reach Length * 2 bytes.
			' At most Length * 2 - 1 bytes are kept, for example 19 for Length 10, so at least one
			' zero byte always ends the text.
			If bytes.Length + byteList.Count >= (Length * 2) Then Exit For
			byteList.AddRange(bytes)
		Next
		' Pads with zeros to exactly Length * 2 bytes, so each of the Length words is written and
		' old text past the end is cleared.
		For i = byteList.Count + 1 To (Length * 2)
			byteList.Add(0)
		Next
		For i = 0 To Length - 1
			' Packs byte pairs little-endian into words, the layout that stringFromConfig reads
			' back.
			Config.ConfigList.Item(Start + i).IndataValue = BitConverter.ToUInt16(byteList.ToArray, i * 2)
		Next
	End Sub

	''' <summary>
	''' 
	''' </summary>
	''' <param name="Start"></param>
	''' <param name="Length">string max len</param>
	''' <returns></returns>
	Public Function stringFromConfig_PLC(ByVal Start As Short, Optional ByVal Length As Short = 20) As String
		' Reads one byte per PLC_Function_Data slot from Start, stopping at the first zero or
		' after Length bytes, then decodes the bytes as UTF-8 and trims the result.
		Dim byteValue As Byte
		Dim bytes As New System.Collections.Generic.List(Of Byte)
		Dim utf8Encode As System.Text.UTF8Encoding
		Dim ret As String = ""
		Dim i As Integer

		For i = 0 To Length - 1
			byteValue = PLC_Function_Data(Start + i)
			If byteValue = 0 Then
				Exit For
			Else
				bytes.Add(byteValue)
			End If
		Next

		utf8Encode = New System.Text.UTF8Encoding
		ret = utf8Encode.GetString(bytes.ToArray)
		ret = ret.Trim()
		Return ret
	End Function

	''' <summary>
	''' convert the string to utf8 code
	''' write to PLC function list
	''' </summary>
	''' <param name="str"></param>
	''' <param name="Start"></param>
	''' <param name="Length"></param>
	Sub string2Config_PLC(ByVal str As String, ByVal Start As Short, Optional ByVal Length As Short = 20)
		If str Is Nothing Then Return
		str = str.Trim()
		Dim byteList As New System.Collections.Generic.List(Of Byte)
		Dim bytes() As Byte
		Dim utf8encoder As System.Text.UTF8Encoding = New System.Text.UTF8Encoding
		Dim strItem As String
		Dim i As Integer
		For i = 1 To str.Length
			strItem = Mid(str, i, 1)
			bytes = utf8encoder.GetBytes(strItem)
			' Same packing rule as string2Config, but one byte per slot: at most Length - 1 text
			' bytes, then zeros up to Length slots.
			If bytes.Length + byteList.Count >= (Length) Then Exit For
			byteList.AddRange(bytes)
		Next
        For i = byteList.Count + 1 To (Length)
            byteList.Add(0)
        Next

        For i = 0 To Length - 1
            PLC_Function_Data(Start + i) = byteList.Item(i)
        Next
    End Sub

    Public Sub addUnicode(ByVal str As String)
        If str Is Nothing Then Return

        If str.Length = 0 Then Return
        str = str.Trim()
        Dim i As Integer
        Dim utf16Value As UInt16

        For i = 0 To str.Length - 1
            utf16Value = AscW(str.Chars(i))
            ' Code units of 0xFF or below are never collected. Each code unit is tested on its
            ' own, so the halves of a surrogate pair are handled separately.
            If utf16Value > &HFF And Unicode_Contr_Normal.IndexOf(utf16Value) < 0 And Unicode_Contr_New.IndexOf(utf16Value) < 0 Then
                Flag_WriteNewWord = True
            End If


            ' The IndexOf check on Unicode_New keeps the list free of duplicates, which generate
            ' needs to build contiguous runs.
            If utf16Value > &HFF And Unicode_Contr_Normal.IndexOf(utf16Value) < 0 And Unicode_New.IndexOf(utf16Value) < 0 Then
                Unicode_New.Add(utf16Value)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Returns True when no upload is needed or the upload succeeded. It returns False when any
    ''' ReadWriteData call fails, leaving later steps unsent, or when an exception is thrown.
    ''' </summary>
    Public Function WriteFont() As Boolean

        Try


            Dim str As String = ""
            ' Clears the shared state first so only characters found in this pass decide whether
            ' to upload.
            Unicode_New.Clear()
            Flag_WriteNewWord = False

            ' The field starts are fixed offsets in each block: Input steps by 15 from 5, EXPInput
            ' by 15 from 7, EXPAIN24 by 49 from 47, and EXPAIN8 by 49 from 41.
            addUnicode(stringFromConfig(Define_9530N.BigConfig_Module, 39, 10))
            addUnicode(stringFromConfig(Define_9530N.BigConfig_Module, 49, 10))
            addUnicode(stringFromConfig(Define_9530N.BigConfig_Sensor, 198, 10))
            addUnicode(stringFromConfig(Define_9530N.BigConfig_Sensor, 247, 10))
            addUnicode(stringFromConfig(Define_9530N.BigConfig_Input, 5, 10))
            addUnicode(stringFromConfig(Define_9530N.BigConfig_Input, 20, 10))
            addUnicode(stringFromConfig(Define_9530N.BigConfig_Input, 35, 10))
            addUnicode(stringFromConfig(Define_9530N.BigConfig_Input, 50, 10))
            addUnicode(stringFromConfig(Define_9530N.BigConfig_Input, 65, 10))
            addUnicode(stringFromConfig(Define_9530N.BigConfig_Input, 80, 10))
            addUnicode(stringFromConfig(Define_9530N.BigConfig_Input, 95, 10))
            addUnicode(stringFromConfig(Define_9530N.BigConfig_Input, 110, 10))
            addUnicode(stringFromConfig(Define_9530N.BigConfig_Input, 125, 10))
            addUnicode(stringFromConfig(Define_9530N.BigConfig_Input, 140, 10))
            addUnicode(stringFromConfig(Define_9530N.BigConfig_EXPInput, 7, 10))
            addUnicode(stringFromConfig(Define_9530N.BigConfig_EXPInput, 22, 10))
            addUnicode(stringFromConfig(Define_9530N.BigConfig_EXPInput, 37, 10))
            addUnicode(stringFromConfig(Define_9530N.BigConfig_EXPInput, 52, 10))
            addUnicode(stringFromConfig(Define_9530N.BigConfig_EXPInput, 67, 10))
            addUnicode(stringFromConfig(Define_9530N.BigConfig_EXPInput, 82, 10))
            addUnicode(stringFromConfig(Define_9530N.BigConfig_EXPInput, 97, 10))
            addUnicode(stringFromConfig(Define_9530N.BigConfig_EXPInput, 112, 10))
            addUnicode(stringFromConfig(Define_9530N.BigConfig_EXPInput, 127, 10))
            addUnicode(stringFromConfig(Define_9530N.BigConfig_EXPInput, 142, 10))
            addUnicode(stringFromConfig(Define_9530N.BigConfig_EXPInput, 157, 10))
            addUnicode(stringFromConfig(Define_9530N.BigConfig_EXPInput, 172, 10))
            addUnicode(stringFromConfig(Define_9530N.BigConfig_EXPInput, 187, 10))
            addUnicode(stringFromConfig(Define_9530N.BigConfig_EXPInput, 202, 10))
            addUnicode(stringFromConfig(Define_9530N.BigConfig_EXPInput, 217, 10))
            addUnicode(stringFromConfig(Define_9530N.BigConfig_EXPInput, 232, 10))

            addUnicode(stringFromConfig(Define_9530N.BigConfig_EXPAIN24_1, 47, 10))
            addUnicode(stringFromConfig(Define_9530N.BigConfig_EXPAIN24_1, 96, 10))
            addUnicode(stringFromConfig(Define_9530N.BigConfig_EXPAIN24_1, 145, 10))
            addUnicode(stringFromConfig(Define_9530N.BigConfig_EXPAIN24_1, 194, 10))
            addUnicode(stringFromConfig(Define_9530N.BigConfig_EXPAIN24_1, 243, 10))
            addUnicode(stringFromConfig(Define_9530N.BigConfig_EXPAIN24_1, 292, 10))
            addUnicode(stringFromConfig(Define_9530N.BigConfig_EXPAIN24_1, 341, 10))
            addUnicode(stringFromConfig(Define_9530N.BigConfig_EXPAIN24_1, 390, 10))
            addUnicode(stringFromConfig(Define_9530N.BigConfig_EXPAIN24_1, 439, 10))
            addUnicode(stringFromConfig(Define_9530N.BigConfig_EXPAIN24_1, 488, 10))

            addUnicode(stringFromConfig(Define_9530N.BigConfig_EXPAIN24_2, 47, 10))
            addUnicode(stringFromConfig(Define_9530N.BigConfig_EXPAIN24_2, 96, 10))
            addUnicode(stringFromConfig(Define_9530N.BigConfig_EXPAIN24_2, 145, 10))
            addUnicode(stringFromConfig(Define_9530N.BigConfig_EXPAIN24_2, 194, 10))
            addUnicode(stringFromConfig(Define_9530N.BigConfig_EXPAIN24_2, 243, 10))
            addUnicode(stringFromConfig(Define_9530N.BigConfig_EXPAIN24_2, 292, 10))
            addUnicode(stringFromConfig(Define_9530N.BigConfig_EXPAIN24_2, 341, 10))
            addUnicode(stringFromConfig(Define_9530N.BigConfig_EXPAIN24_2, 390, 10))
            addUnicode(stringFromConfig(Define_9530N.BigConfig_EXPAIN24_2, 439, 10))
            addUnicode(stringFromConfig(Define_9530N.BigConfig_EXPAIN24_2, 488, 10))

            addUnicode(stringFromConfig(Define_9530N.BigConfig_EXPAIN8, 41, 10))
            addUnicode(stringFromConfig(Define_9530N.BigConfig_EXPAIN8, 90, 10))
            addUnicode(stringFromConfig(Define_9530N.BigConfig_EXPAIN8, 139, 10))
            addUnicode(stringFromConfig(Define_9530N.BigConfig_EXPAIN8, 188, 10))
            addUnicode(stringFromConfig(Define_9530N.BigConfig_EXPAIN8, 237, 10))
            addUnicode(stringFromConfig(Define_9530N.BigConfig_EXPAIN8, 286, 10))
            addUnicode(stringFromConfig(Define_9530N.BigConfig_EXPAIN8, 335, 10))
            addUnicode(stringFromConfig(Define_9530N.BigConfig_EXPAIN8, 384, 10))

            ' PLC text fields are only scanned when ComCmd.WritePLC is set: 20 fields at 10, 40,
            ' up to 580, each read with the default length of 20 bytes.
            If ComCmd.WritePLC Then
                For i As Integer = 0 To 19
                    addUnicode(stringFromConfig_PLC(i * 30 + 10))
                Next
            End If

            'judge need to add new unicode
            If Flag_WriteNewWord = False Then Return True

            'sort unicodes
            Unicode_New.Sort()
            ' After sorting, Unicode_New is ascending and unique, which is what generate needs.
            ' findFontChar then drops code points without a glyph from the list itself, so the
            ' count and list written later match the uploaded glyphs.
            Dim fontEntities As New List(Of FontEntity)
            Dim fontBytes() As Byte
            'find the fonts by unicode
            fontEntities = FontUtil.findFontChar(Unicode_New)
            ' Returns True without writing when none of the new characters has a glyph, which also
            ' keeps generate from receiving an empty list.
            If fontEntities.Count = 0 Then Return True
            'generate the fonts byte[]
            fontBytes = FontUtil.generate(fontEntities, &H8020000)
            '0-->draw fonts
            If ReadWriteData(0, 9, &H8020000, 0, Nothing, 0, 10) = False Then Return False
            Thread.Sleep(50)
            '1-->dic diagram
            'dic pointer:draw fonts start address
            'draw start address:0x08020000
            If ReadWriteData(0, 9, &H8020000, 1, Nothing, 10, 30) = False Then Return False
            Thread.Sleep(250)
            '2-->draw fonts data
            'write the font data:dic and draw
            If ReadWriteData(0, 10, &H8020000, fontBytes.Length, fontBytes, 30, 80) = False Then Return False
            Thread.Sleep(50)
            If ReadWriteData(0, 9, &H8020000, 2, Nothing, -1, -1) = False Then Return False
            Thread.Sleep(10)
            fontBytes = FontUtil.UshortListToBytes(Unicode_New, True)
            ' Writes the new count to Unicode_New_Addr + 1, the second word that ReadAllUnicode
            ' reads as the new count. The next call writes the high-byte-first list at + 4, where
            ' ReadAllUnicode reads it back.
            If ReadWriteData(0, 6, Unicode_New_Addr + 1, Unicode_New.Count, Nothing, 80, 90) = False Then Return False
            If ReadWriteData(0, 10, Unicode_New_Addr + 4, fontBytes.Length, fontBytes, 90, 100) = False Then Return False
            ComCmd.ReadUnicode = True
            Return True

        Catch ex As Exception
            ' Any exception, including one thrown from generate or a conversion, ends the write
            ' and is reported only as False.
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Refreshes Unicode_Contr_Normal and Unicode_Contr_New from the controller, and addUnicode
    ''' uses them to decide what is new. It returns False on the first failed read.
    ''' </summary>
    Function ReadAllUnicode() As Boolean
		Dim Num_Contr_Normal As UInt16
		Dim Num_Contr_New As UInt16
		Dim IsExist As Boolean = False

        ' Reads both counts together; they are copied out of InData before the following calls
        ' load the lists into InData.
        If ReadWriteData(ModAddr, 3, Unicode_New_Addr, 2, Nothing, -1, -1) = False Then Return False

        'InData Num_Contr_Normal
        Num_Contr_Normal = InData(0)

        'InData Num_Contr_New
        Num_Contr_New = InData(1)

        ' A list is cleared before its read, so a failed read returns False with that list empty.
        ' If the normal read fails, Unicode_Contr_New keeps its earlier contents.
        Unicode_Contr_Normal.Clear()
        'InData Unicode_Contr_Normal
        If Num_Contr_Normal > 0 Then
            If ReadWriteData(ModAddr, 3, Unicode_Normal_Addr, Num_Contr_Normal, Nothing, -1, -1) = False Then Return False
			Unicode_Contr_Normal.AddRange(InData)
        End If

		Unicode_Contr_New.Clear()
		'InData Unicode_Contr_New
		If Num_Contr_New > 0 Then
            If ReadWriteData(ModAddr, 3, Unicode_New_Addr + 4, Num_Contr_New, Nothing, -1, -1) = False Then Return False
			Unicode_Contr_New.AddRange(InData)
		End If


		Dim outStr As String = ""

		For Each item As UInt16 In Unicode_Contr_New
			outStr &= ChrW(item)
		Next

		Return True

	End Function


End Module
