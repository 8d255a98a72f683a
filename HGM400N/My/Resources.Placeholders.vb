' The parts' placeholder pictures (built here and linked into each part whose My.Resources uses them):
' a blank frame of the usual icon size, and a filled square of a colour for a lit lamp or a closed switch.
Namespace My.Resources
    Partial Friend Module Resources
        Private Function Blank() As System.Drawing.Bitmap
            Return New System.Drawing.Bitmap(16, 16)
        End Function
        Private Function Filled(ByVal Colour As System.Drawing.Color) As System.Drawing.Bitmap
            Dim b As New System.Drawing.Bitmap(16, 16)
            Using g As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(b)
                g.Clear(Colour)
            End Using
            Return b
        End Function
    End Module
End Namespace
