''' <summary>
''' Glyph library of the font download (FontUtil, WorkMain_9800N). Each glyph of the
''' controller font is drawn from the PC's font when it is first
''' asked for: a 1-bit bitmap, rows of whole bytes, most significant bit first.
''' </summary>
Friend Module FontDic
    ''' <summary>Unicode code -> glyph; ContainsKey and Item draw a missing glyph on demand.</summary>
    Public a As New FontMap
    ''' <summary>The codes always downloaded: printable ASCII.</summary>
    Public FontLibDefault As New List(Of UInt16)

    Friend Class FontMap
        Inherits Dictionary(Of UInt16, FontEntity)

        Public Shadows Function ContainsKey(ByVal Unicode As UInt16) As Boolean
            If Not MyBase.ContainsKey(Unicode) Then
                Dim Glyph As FontEntity = DrawGlyph(Unicode, 16, 17)
                If Glyph Is Nothing Then Return False
                MyBase.Item(Unicode) = Glyph
            End If
            Return True
        End Function

        Default Public Shadows ReadOnly Property Item(ByVal Unicode As UInt16) As FontEntity
            Get
                If ContainsKey(Unicode) Then Return MyBase.Item(Unicode)
                Return Nothing
            End Get
        End Property
    End Class

    Public Sub initDic()
        SyncLock a
            If FontLibDefault.Count = 0 Then
                For c As UInt16 = &H20 To &H7E
                    FontLibDefault.Add(c)
                Next
            End If
            For Each c As UInt16 In FontLibDefault
                a.ContainsKey(c)
            Next
        End SyncLock
    End Sub

    ''' <summary>Draws one character; Nothing for a code that is no printable character.</summary>
    Private Function DrawGlyph(ByVal Unicode As UInt16, ByVal MaxWidth As Integer, ByVal Height As Integer) As FontEntity
        Dim Ch As Char = ChrW(Unicode)
        If Char.IsControl(Ch) OrElse Char.IsSurrogate(Ch) Then Return Nothing
        Dim Width As Integer = If(Unicode < &H100, MaxWidth \ 2, MaxWidth)
        Dim Bits() As Byte = RenderBits(Ch, Width, Height)
        Return New FontEntity(Unicode, CByte(Width), CByte(Height), 0, 0, CUShort(Width), Bits)
    End Function

    Private Function RenderBits(ByVal Ch As Char, ByVal Width As Integer, ByVal Height As Integer) As Byte()
        Dim RowBytes As Integer = (Width + 7) \ 8
        Dim Bits(RowBytes * Height - 1) As Byte
        Using Bmp As New Bitmap(Width, Height), G As Graphics = Graphics.FromImage(Bmp), F As New Font(FontFamily.GenericSansSerif, Height * 0.6F, GraphicsUnit.Pixel)
            G.Clear(Color.White)
            G.TextRenderingHint = Drawing.Text.TextRenderingHint.SingleBitPerPixelGridFit
            G.DrawString(Ch, F, Brushes.Black, -1, 0)
            For y As Integer = 0 To Height - 1
                For x As Integer = 0 To Width - 1
                    If Bmp.GetPixel(x, y).R < 128 Then Bits(y * RowBytes + x \ 8) = Bits(y * RowBytes + x \ 8) Or CByte(&H80 >> (x Mod 8))
                Next
            Next
        End Using
        Return Bits
    End Function

    ''' <summary>The 12 x 12 glyph of Unicode for the label font area (24 bytes, as hex text).</summary>
    Public Function GetZiku(ByVal Unicode As Integer) As String
        Dim Bits() As Byte = RenderBits(ChrW(Unicode), 12, 12)
        Dim Hex As New System.Text.StringBuilder
        For Each b As Byte In Bits
            Hex.Append(b.ToString("X2"))
        Next
        Return Hex.ToString
    End Function
End Module
