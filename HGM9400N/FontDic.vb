Friend Partial Module FontDic
    ''' <summary>
    ''' Shared module-wide and stays Nothing until assigned, so check before lookup.
    ''' </summary>
    Public Dic As Dictionary(Of UShort, FontEntity)
    Private UnicodeUsage() As UShort
    Public FontUsage() As FontEntity
    Private DicFlag As Boolean = False
    Private DicIsRun As Boolean = False


    ''' <summary>
    ''' Unicode code -> glyph of the font download (Mod_WriteFont, FontUtil). A glyph is drawn from
    ''' the PC's font when first asked for (a 1-bit bitmap, rows of whole bytes, most significant bit
    ''' first).
    ''' </summary>
    Public ReadOnly Property FontDic As GlyphMap
        Get
            If Dic Is Nothing Then initDic()
            Return CType(Dic, GlyphMap)
        End Get
    End Property

    Friend Class GlyphMap
        Inherits Dictionary(Of UShort, FontEntity)

        Public Shadows Function ContainsKey(ByVal Unicode As UShort) As Boolean
            If Not MyBase.ContainsKey(Unicode) Then
                Dim Ch As Char = ChrW(Unicode)
                If Char.IsControl(Ch) OrElse Char.IsSurrogate(Ch) Then Return False
                Dim Width As Integer = If(Unicode < &H100, 8, 16), Height As Integer = 17
                MyBase.Item(Unicode) = New FontEntity(Unicode, CByte(Width), CByte(Height), 0, 0, CUShort(Width), RenderBits(Ch, Width, Height))
            End If
            Return True
        End Function

        Default Public Shadows ReadOnly Property Item(ByVal Unicode As UShort) As FontEntity
            Get
                If ContainsKey(Unicode) Then Return MyBase.Item(Unicode)
                Return Nothing
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Creates the glyph map; the model starts it on a thread, so the glyphs themselves are drawn
    ''' later, when the font download asks for them (GDI+ under Mono is not safe to share with the
    ''' window thread).
    ''' </summary>
    Public Sub initDic()
        ' The lock makes a caller wait while the model's thread creates the map.
        SyncLock DicLock
            If Dic Is Nothing Then Dic = New GlyphMap
            DicFlag = True
        End SyncLock
    End Sub
    Private ReadOnly DicLock As New Object

    Private Function RenderBits(ByVal Ch As Char, ByVal Width As Integer, ByVal Height As Integer) As Byte()
        Dim RowBytes As Integer = (Width + 7) \ 8
        Dim Bits(RowBytes * Height - 1) As Byte
        Using Bmp As New Bitmap(Width, Height), G As Graphics = Graphics.FromImage(Bmp), F As New Font(FontFamily.GenericSansSerif, Height * 0.6F, GraphicsUnit.Pixel)
            G.Clear(Color.White)
            G.DrawString(Ch, F, Brushes.Black, -1, 0)
            For y As Integer = 0 To Height - 1
                For x As Integer = 0 To Width - 1
                    If Bmp.GetPixel(x, y).R < 128 Then Bits(y * RowBytes + x \ 8) = Bits(y * RowBytes + x \ 8) Or CByte(&H80 >> (x Mod 8))
                Next
            Next
        End Using
        Return Bits
    End Function
End Module
