''' <summary>
''' Turns text-drawn glyph rows into bitmap bytes, gathers and cleans the character codes to export,
''' and packs the chosen glyphs into one addressed font image. sortUnicode and findFontChar both
''' filter codes against the shared FontDic.FontDic table. generate needs its list ascending and
''' without repeats, which sortUnicode produces, and it writes the bitmap and record addresses back
''' into each entity it packs. UshortListToBytes and byts2HexString serialize codes and bytes for
''' output.
''' </summary>
Friend Module FontUtil
    Public millisecond As UInt64 = 0
    ''' <summary>
    ''' 二进制表示：共8位，不足8位右对齐补零；8位表示可使得0、x避免转换成数字
    ''' Str: 0x2f 高位在左。
    ''' 0-7  -- 7-0
    ''' </summary>
    ''' <returns>byte</returns>
    Public Function String2Byte(ByVal Str As String) As Byte
        Dim i As Object
        Str = Str + ""
        Dim cur As Byte = 0
        ' Reads at most the first 8 characters; an 'X' or 'x' at position i sets bit 7-i and any
        ' other character leaves it clear, so "..X.X..." gives 32+8 = 0x28.
        i = IIf(Str.Length > 8, 8, Str.Length)
        While i > 0
            i = i - 1
            If (Str(i) = "X") Or (Str(i) = "x") Then
                cur = cur + 2 ^ (7 - i)
            End If
        End While
        Return cur
    End Function
    ''' <summary>
    ''' 将多个字符串转换成字节数组，高位在前
    ''' </summary>
    ''' <param name="StrArray">StrArray</param>
    ''' <returns>byte[]</returns>
    Public Function StringArray2ByteArray(ByRef StrArray() As String) As Byte()
        '  dealing for the return value
        Dim ex As Byte
        Dim i = 0
        Dim j As Integer = 0
        If StrArray Is Nothing Then
            ' A Nothing array yields a one-byte zero array, while an empty array yields a
            ' zero-length one.
            Return New Byte(0) {}
        Else
            j = StrArray.Length
        End If
        Dim result(j - 1) As Byte
        For i = 0 To j - 1
            Dim str As String = StrArray(i)
            ex = String2Byte(str)
            result(i) = ex
        Next
        Return result
    End Function
    ''' <summary>
    ''' Returns array1 plus every element of array2 not found in array1, sorted ascending; repeats
    ''' inside either input are kept, e.g. {3,1} and {1,2,2} give {1,2,2,3}.
    ''' </summary>
    Public Function connectUshortArray(ByVal array1() As UShort, ByVal array2() As UShort) As UShort()
        Dim index As Integer = 0
        Dim index2 As Integer = 0
        Dim unicode As UShort
        Dim unicodeArr3() As UShort = New UShort() {0}
        Dim flag As Boolean
        Dim list As New List(Of UShort)
        For index = LBound(array2) To UBound(array2)
            unicode = array2(index)
            flag = False
            For index2 = LBound(array1) To UBound(array1)
                If unicode = array1(index2) Then
                    flag = True
                    Exit For
                End If
            Next
            If flag = False Then
                list.Add(unicode)
            End If

        Next
        Dim arr1 As UShort() = list.ToArray()
        ReDim unicodeArr3(arr1.Length + array1.Length - 1)
        Array.Copy(array1, unicodeArr3, array1.Length)
        Array.Copy(arr1, 0, unicodeArr3, array1.Length, arr1.Length)
        Array.Sort(unicodeArr3)
        Return unicodeArr3
    End Function
    ''' <summary>
    ''' 从加载的所有字库中得到所需要的部分
    ''' </summary>
    ''' <param name="unicodes"></param>
    ''' <returns></returns>
    Public Function findFontChar(ByRef unicodes As List(Of UShort)) As List(Of FontEntity)
        Dim resFont As New List(Of FontEntity)
        ' The loop runs over a copy, so missing codes can be removed from the caller's list
        ' meanwhile; each missing occurrence is removed once, so all its repeats go.
        Dim arg As UShort() = unicodes.ToArray
        For Each unicode As UShort In arg
            If FontDic.FontDic.ContainsKey(unicode) Then
                resFont.Add(FontDic.FontDic(unicode))
            Else
                unicodes.Remove(unicode)
            End If
        Next
        Return resFont
    End Function

    ''' <summary>
    ''' Output layout from baseAddress: a 12-byte header holding the first chain node, all bitmaps
    ''' back to back, zero padding to a 4-byte boundary, one 12-byte record per glyph, then the
    ''' remaining chain nodes, all in BitConverter's machine byte order. fontsList needs at least
    ''' one glyph, since chains(0) is always read.
    ''' </summary>
    Public Function generate(ByVal fontsList As List(Of FontEntity), Optional ByVal baseAddress As UInt32 = 0) As Byte()

        Dim tmpAddress As UInt32 = 0
        Dim totalAddress As UInt32 = 0
        If fontsList Is Nothing Then Return New Byte(0) {}
        Dim lstDic As New List(Of Byte)
        Dim lstFont As New List(Of Byte)
        Dim chains As New List(Of ChainItem)
        tmpAddress = baseAddress + 12  '12为加载信息部分
        For Each font As FontEntity In fontsList
            Dim b() As Byte = font.FontByte
            lstFont.AddRange(b)
            font.addressDraw = tmpAddress
            tmpAddress += b.Length
        Next
        Dim tmpInt As Integer = 0
        ' Pads the bitmap area to a multiple of 4, e.g. an end address of 61 gives tmpInt 1, three
        ' zero bytes and 64.
        tmpInt = tmpAddress Mod 4
        If tmpInt > 0 Then
            lstFont.AddRange(New Byte(4 - tmpInt - 1) {})
            tmpAddress += 4 - tmpInt
        End If
        ' Record: width, height, start_x, start_y, advance width, three zero bytes, then the
        ' 4-byte bitmap address; records are contiguous, so code c in a run sits at AddressDic +
        ' 12 * (c - unicodeStart).
        For Each entity As FontEntity In fontsList
            lstFont.Add(entity.width)
            lstFont.Add(entity.heigth)
            lstFont.Add(entity.start_x)
            lstFont.Add(entity.start_y)
            lstFont.Add(entity.velWidth)
            lstFont.Add(0)
            lstFont.Add(0)
            lstFont.Add(0)
            Dim b() As Byte = BitConverter.GetBytes(entity.addressDraw)
            lstFont.AddRange(b)
            entity.addressDic = tmpAddress
            tmpAddress += 12
        Next


        ' E.g. base 0 and codes 0x41 and 0x42 with 24-byte bitmaps: bitmaps at 12 and 36, records
        ' at 60 and 72, one node 0x41..0x42 with AddressDic 60 and next 0, 84 bytes in all.
        totalAddress = tmpAddress
        Dim cur, last As UInt32
        cur = 0
        last = fontsList.Count

        Dim curChainNode As New ChainItem
        While cur < last
            Dim font As FontEntity = fontsList.Item(cur)
            If cur = 0 Then
                curChainNode.unicodeStart = font.Unicode
                curChainNode.unicodeEnd = font.Unicode
                curChainNode.AddressDic = font.addressDic
                ' The first node goes into the header, so it points at the first address after the
                ' records, where the second node is written.
                curChainNode.AddressNext = tmpAddress
            Else
                If font.Unicode = (curChainNode.unicodeEnd + 1) Then
                    curChainNode.unicodeEnd = font.Unicode
                Else
                    chains.Add(curChainNode)
                    '目前采用链表中的unicode顺序都是递增排列的方式，该操作保证了链表中的前一项的下一项刚好是后一项
                    curChainNode = New ChainItem
                    ' Each later node is written 12 bytes after the previous one, so its next
                    ' pointer is one slot past its own position; the last node's pointer is set to
                    ' 0 to end the chain.
                    tmpAddress += 12
                    curChainNode.AddressNext = tmpAddress
                    curChainNode.unicodeStart = font.Unicode
                    curChainNode.unicodeEnd = font.Unicode
                    curChainNode.AddressDic = font.addressDic
                End If
            End If
            If cur = last - 1 Then
                curChainNode.AddressNext = 0
                chains.Add(curChainNode)
            End If
            cur += 1
        End While
        Dim index2 As Integer = 0
        ' Starts at 1 because node 0 becomes the header, placed in front of the body.
        For index2 = 1 To chains.Count - 1
            Dim chin As ChainItem = chains(index2)
            Dim b() As Byte = BitConverter.GetBytes(chin.unicodeStart)
            lstFont.AddRange(b)
            b = BitConverter.GetBytes(chin.unicodeEnd)
            lstFont.AddRange(b)
            b = BitConverter.GetBytes(chin.AddressDic)
            lstFont.AddRange(b)
            b = BitConverter.GetBytes(chin.AddressNext)
            lstFont.AddRange(b)
        Next
        '加载信息，12字节
        Dim firstChain As ChainItem = chains(0)
        Dim firstChainData() As Byte = BitConverter.GetBytes(firstChain.unicodeStart)
        lstDic.AddRange(firstChainData)
        firstChainData = BitConverter.GetBytes(firstChain.unicodeEnd)
        lstDic.AddRange(firstChainData)
        firstChainData = BitConverter.GetBytes(firstChain.AddressDic)
        lstDic.AddRange(firstChainData)
        firstChainData = BitConverter.GetBytes(firstChain.AddressNext)
        lstDic.AddRange(firstChainData)
        lstDic.AddRange(lstFont)
        Return lstDic.ToArray
    End Function

    Public Sub connectUshortArray(ByRef array1 As List(Of UShort), ByRef array2 As List(Of UShort))
        ' Only appends; unlike the array overload it neither drops repeats nor sorts.
        array1.AddRange(array2)
    End Sub
    Public Sub sortUnicode(ByRef list As List(Of UShort))
        list.Sort()
        Dim index As Integer = 0
        Dim index2 As Integer = 0
        ' The bound is fixed at loop start, so the Exit For stops it once removals shrink the
        ' list. E.g. [5,3,5,9] with no glyph for 9 sorts to [3,5,5,9], loses the second 5, then 9,
        ' leaving [3,5].
        For index = 0 To list.Count
            If index > (list.Count - 1) Then Exit For
            Dim unicode As UShort = list(index)
            For index3 As Integer = index To list.Count - 1
                index2 = list.IndexOf(unicode, index3 + 1)
                If index2 = -1 Then Exit For
                list.RemoveAt(index2)
                ' Undoes the loop's increment so the search repeats from the same point until no
                ' later copy remains.
                index3 = index3 - 1
            Next
            If FontDic.FontDic.ContainsKey(unicode) = False Then
                list.RemoveAt(index)
                ' Steps back so the element that moved into this slot is checked next.
                index = index - 1
            End If
        Next
    End Sub
    Public Function UshortListToBytes(ByRef list As List(Of UShort), Optional ByVal flag As Boolean = True) As Byte()

        Dim lstTmp As New List(Of Byte)
        If list Is Nothing Then Return lstTmp.ToArray
        For Each item As UShort In list
            Dim b() As Byte = BitConverter.GetBytes(item)
            ' Swaps each pair from BitConverter's order; on a little-endian machine this puts the
            ' high byte first, e.g. 0x4E2D becomes 4E 2D.
            If flag = True Then
                lstTmp.Add(b(1))
                lstTmp.Add(b(0))
            Else
                lstTmp.AddRange(b)
            End If

        Next
        Return lstTmp.ToArray
    End Function
    Public Function byts2HexString(ByRef bytes() As Byte) As String
        If bytes Is Nothing Then Return ""
        Dim strBuilder As New System.Text.StringBuilder
        For Each item As Byte In bytes
            ' Adding 65536 makes Hex return five digits, e.g. 0x2F gives 1002F, so characters 4-5
            ' are the zero-padded two-digit byte.
            strBuilder.Append(Mid(Hex(item + 65536), 4, 2))
        Next
        Return strBuilder.ToString
    End Function
End Module
