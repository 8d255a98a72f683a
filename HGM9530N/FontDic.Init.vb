Imports System.Drawing.Imaging

''' <summary>
''' The glyph library that WriteFont takes new characters from (FontUtil.findFontChar), built by
''' initDic on its own thread when the model is created. Each glyph is drawn from the system's
''' font: 12 x 12 pixels, one bit a pixel, rows
''' of two bytes with the leftmost pixel in bit 7 (as FontUtil.String2Byte reads a row).
''' </summary>
Partial Module FontDic
    Public dic As New Dictionary(Of UInt16, FontEntity)

    Private Const GlyphSize As Integer = 12

    Public Sub initDic()
        SyncLock dic
            If DicFlag Or DicIsRun Then Exit Sub
            DicIsRun = True
        End SyncLock
        Try
            Dim built As New Dictionary(Of UInt16, FontEntity)
            Using bmp As New Bitmap(GlyphSize, GlyphSize, PixelFormat.Format32bppArgb)
                Using g As Graphics = Graphics.FromImage(bmp)
                    Using f As New Font(FontFamily.GenericSansSerif, GlyphSize, FontStyle.Regular, GraphicsUnit.Pixel)
                        ' The CJK unified ideographs, the characters users put in names and labels.
                        For code As Integer = &H4E00 To &H9FA5
                            g.Clear(Color.White)
                            g.DrawString(ChrW(code), f, Brushes.Black, -1, -1)
                            built(CUShort(code)) = New FontEntity(CUShort(code), GlyphSize, GlyphSize, 0, 0, GlyphSize, GlyphBytes(bmp))
                        Next
                    End Using
                End Using
            End Using
            SyncLock dic
                For Each kv As KeyValuePair(Of UInt16, FontEntity) In built
                    dic(kv.Key) = kv.Value
                Next
                DicFlag = True
            End SyncLock
        Catch ex As Exception
            ' No drawing support: the library stays empty and WriteFont finds no new glyph.
        Finally
            DicIsRun = False
        End Try
    End Sub

    Private Function GlyphBytes(ByVal bmp As Bitmap) As Byte()
        Dim rowBytes As Integer = (GlyphSize + 7) \ 8
        Dim ret(rowBytes * GlyphSize - 1) As Byte
        Dim data As BitmapData = bmp.LockBits(New Rectangle(0, 0, GlyphSize, GlyphSize), ImageLockMode.ReadOnly, PixelFormat.Format32bppArgb)
        Try
            Dim px(data.Stride * GlyphSize - 1) As Byte
            Runtime.InteropServices.Marshal.Copy(data.Scan0, px, 0, px.Length)
            For y As Integer = 0 To GlyphSize - 1
                For x As Integer = 0 To GlyphSize - 1
                    ' Dark pixel (blue channel of BGRA below half) sets the bit.
                    If px(y * data.Stride + x * 4) < 128 Then
                        ret(y * rowBytes + x \ 8) = ret(y * rowBytes + x \ 8) Or CByte(&H80 >> (x Mod 8))
                    End If
                Next
            Next
        Finally
            bmp.UnlockBits(data)
        End Try
        Return ret
    End Function
End Module
