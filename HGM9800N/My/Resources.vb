' The part's images (PLC ladder icons and buttons): each is a
' blank placeholder of the usual icon size. Those that are the only sight of a tool or of a ladder
' element still show: the Open and Search tools, the ladder cells' type icons and their delete and move handles
' are plain grey; a contact (55x35) and a coil (51x32) are a frame of their picture's size, in the
' colour their name gives (black for Blank).
' A lit lamp, a closed switch and the hovered drop-down key (XLK1) are a filled square in the colour their name gives (green where it names none).
Namespace My.Resources
    Partial Friend Module Resources
        ''' <summary>
        ''' Builds a new bitmap on every call and paints every pixel Gray, 16 by 16 unless a size is
        ''' passed. Nothing is cached, so each property read that comes through here yields a
        ''' separate Bitmap that the caller owns and should dispose. A width or height of zero or
        ''' less makes the Bitmap constructor throw ArgumentException.
        ''' </summary>
        Private Function Grey(Optional ByVal Width As Integer = 16, Optional ByVal Height As Integer = 16) As System.Drawing.Bitmap
            Dim b As New System.Drawing.Bitmap(Width, Height)
            ' Using disposes the Graphics before the bitmap is returned. The fill is therefore
            ' complete, and the returned image is no longer tied to a drawing surface.
            Using g As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(b)
                g.Clear(System.Drawing.Color.Gray)
            End Using
            Return b
        End Function
        ''' <summary>
        ''' Draws a one-pixel outline of the given colour along the bitmap's edge. The pixels inside
        ''' stay as a new Bitmap leaves them, which is transparent in its default 32-bit ARGB
        ''' format. Like Grey, it builds a fresh image on every call, and a size of zero or less
        ''' throws.
        ''' </summary>
        Private Function Frame(ByVal Width As Integer, ByVal Height As Integer, ByVal Colour As System.Drawing.Color) As System.Drawing.Bitmap
            Dim b As New System.Drawing.Bitmap(Width, Height)
            ' The Pen sits in the same Using as the Graphics, so both are released even if drawing
            ' throws.
            Using g As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(b), p As New System.Drawing.Pen(Colour)
                ' DrawRectangle covers one pixel more than the width and height it is given, so
                ' Width - 1 and Height - 1 keep the right and bottom edges inside the image. For
                ' 55 by 35, the lines run over columns 0 to 54 and rows 0 to 34. Passing the full
                ' size would push those two edges just outside the bitmap.
                g.DrawRectangle(p, 0, 0, Width - 1, Height - 1)
            End Using
            Return b
        End Function
        ''' <summary>
        ''' Every getter in this module builds its image anew when read. Reading the same property
        ''' twice gives two distinct Bitmap objects, so a caller that reads one per paint or keeps
        ''' one to compare against should hold on to a single instance and dispose it.
        ''' </summary>
        Friend ReadOnly Property Button() As System.Drawing.Bitmap
            Get
                Return Grey()
            End Get
        End Property
        ''' <summary>
        ''' CloseBlank, CloseBlue and CloseRed share the 55 by 35 size and differ only in pen
        ''' colour. Swapping one for another changes the colour without changing the size of what is
        ''' laid out around the picture.
        ''' </summary>
        Friend ReadOnly Property CloseBlank() As System.Drawing.Bitmap
            Get
                Return Frame(55, 35, System.Drawing.Color.Black)
            End Get
        End Property
        Friend ReadOnly Property CloseBlue() As System.Drawing.Bitmap
            Get
                Return Frame(55, 35, System.Drawing.Color.Blue)
            End Get
        End Property
        Friend ReadOnly Property CloseRed() As System.Drawing.Bitmap
            Get
                Return Frame(55, 35, System.Drawing.Color.Red)
            End Get
        End Property
        ''' <summary>
        ''' Every getter that calls Grey with no arguments returns the same 16 by 16 grey square, so
        ''' these icons cannot be told apart by their picture.
        ''' </summary>
        Friend ReadOnly Property Counter() As System.Drawing.Bitmap
            Get
                Return Grey()
            End Get
        End Property
        Friend ReadOnly Property DayOfMonth() As System.Drawing.Bitmap
            Get
                Return Grey()
            End Get
        End Property
        Friend ReadOnly Property DayOfWeek() As System.Drawing.Bitmap
            Get
                Return Grey()
            End Get
        End Property
        Friend ReadOnly Property DecrementCounter() As System.Drawing.Bitmap
            Get
                Return Grey()
            End Get
        End Property
        Friend ReadOnly Property Delay() As System.Drawing.Bitmap
            Get
                Return Grey()
            End Get
        End Property
        Friend ReadOnly Property DriveFlag() As System.Drawing.Bitmap
            Get
                Return Grey()
            End Get
        End Property
        ''' <summary>
        ''' Green_Ulight and LED both use Blank, while LED亮 further down uses Filled with Green.
        ''' Switching between these properties is what changes the picture.
        ''' </summary>
        Friend ReadOnly Property Green_Ulight() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        Friend ReadOnly Property IncrementCounter() As System.Drawing.Bitmap
            Get
                Return Grey()
            End Get
        End Property
        Friend ReadOnly Property Instrument() As System.Drawing.Bitmap
            Get
                Return Grey()
            End Get
        End Property
        Friend ReadOnly Property LED() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        Friend ReadOnly Property Month() As System.Drawing.Bitmap
            Get
                Return Grey()
            End Get
        End Property
        Friend ReadOnly Property NoteHS() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        ''' <summary>
        ''' OUTBlank, OUTBlue and OUTRed are 51 by 32, four pixels narrower and three shorter than
        ''' the Close and open frames. Their outline spans columns 0 to 50 and rows 0 to 31.
        ''' </summary>
        Friend ReadOnly Property OUTBlank() As System.Drawing.Bitmap
            Get
                Return Frame(51, 32, System.Drawing.Color.Black)
            End Get
        End Property
        Friend ReadOnly Property OUTBlue() As System.Drawing.Bitmap
            Get
                Return Frame(51, 32, System.Drawing.Color.Blue)
            End Get
        End Property
        Friend ReadOnly Property OUTRed() As System.Drawing.Bitmap
            Get
                Return Frame(51, 32, System.Drawing.Color.Red)
            End Get
        End Property
        Friend ReadOnly Property PrintPreviewHS() As System.Drawing.Bitmap
            Get
                Return Grey()
            End Get
        End Property
        Friend ReadOnly Property ResetAlarm() As System.Drawing.Bitmap
            Get
                Return Grey()
            End Get
        End Property
        Friend ReadOnly Property ResetCounter() As System.Drawing.Bitmap
            Get
                Return Grey()
            End Get
        End Property
        Friend ReadOnly Property ResetFlag() As System.Drawing.Bitmap
            Get
                Return Grey()
            End Get
        End Property
        Friend ReadOnly Property SetCounter() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        Friend ReadOnly Property SetFlag() As System.Drawing.Bitmap
            Get
                Return Grey()
            End Get
        End Property
        Friend ReadOnly Property SetTimer() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        Friend ReadOnly Property SetTriggerFunction() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        Friend ReadOnly Property Time() As System.Drawing.Bitmap
            Get
                Return Grey()
            End Get
        End Property
        Friend ReadOnly Property Timer() As System.Drawing.Bitmap
            Get
                Return Grey()
            End Get
        End Property
        Friend ReadOnly Property ToggleFlag() As System.Drawing.Bitmap
            Get
                Return Grey()
            End Get
        End Property
        Friend ReadOnly Property TriggerFunction() As System.Drawing.Bitmap
            Get
                Return Grey()
            End Get
        End Property
        ''' <summary>
        ''' This is the only Grey call with a size other than the default: a narrow strip 12 wide
        ''' and 32 tall.
        ''' </summary>
        Friend ReadOnly Property Updown() As System.Drawing.Bitmap
            Get
                Return Grey(12, 32)
            End Get
        End Property
        Friend ReadOnly Property Variable() As System.Drawing.Bitmap
            Get
                Return Grey()
            End Get
        End Property
        Friend ReadOnly Property WeekInMonth() As System.Drawing.Bitmap
            Get
                Return Grey()
            End Get
        End Property
        Friend ReadOnly Property XLK() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        ''' <summary>
        ''' XLK1 differs from XLK only in calling Filled with Green where XLK calls Blank.
        ''' </summary>
        Friend ReadOnly Property XLK1() As System.Drawing.Bitmap
            Get
                Return Filled(System.Drawing.Color.Green)
            End Get
        End Property
        Friend ReadOnly Property Year() As System.Drawing.Bitmap
            Get
                Return Grey()
            End Get
        End Property
        Friend ReadOnly Property delete1() As System.Drawing.Bitmap
            Get
                Return Grey()
            End Get
        End Property
        Friend ReadOnly Property flag() As System.Drawing.Bitmap
            Get
                Return Grey()
            End Get
        End Property
        Friend ReadOnly Property folder_13() As System.Drawing.Bitmap
            Get
                Return Grey()
            End Get
        End Property
        ''' <summary>
        ''' openBlank, openBlue and openRed pass the same arguments as CloseBlank, CloseBlue and
        ''' CloseRed. Each open image is therefore pixel for pixel the same as the Close image of
        ''' that colour.
        ''' </summary>
        Friend ReadOnly Property openBlank() As System.Drawing.Bitmap
            Get
                Return Frame(55, 35, System.Drawing.Color.Black)
            End Get
        End Property
        Friend ReadOnly Property openBlue() As System.Drawing.Bitmap
            Get
                Return Frame(55, 35, System.Drawing.Color.Blue)
            End Get
        End Property
        Friend ReadOnly Property openRed() As System.Drawing.Bitmap
            Get
                Return Frame(55, 35, System.Drawing.Color.Red)
            End Get
        End Property
        Friend ReadOnly Property separate() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        Friend ReadOnly Property ts() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        Friend ReadOnly Property xy() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        Friend ReadOnly Property warning() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        ''' <summary>
        ''' 开关_断 goes through Blank and 开关_合 through Filled with Green. 急停_断 and 急停_合 below follow
        ''' the same pattern.
        ''' </summary>
        Friend ReadOnly Property 开关_断() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        Friend ReadOnly Property 开关_合() As System.Drawing.Bitmap
            Get
                Return Filled(System.Drawing.Color.Green)
            End Get
        End Property
        Friend ReadOnly Property 曲线() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        Friend ReadOnly Property 急停_断() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        Friend ReadOnly Property 急停_合() As System.Drawing.Bitmap
            Get
                Return Filled(System.Drawing.Color.Green)
            End Get
        End Property
        Friend ReadOnly Property 闭眼() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        Friend ReadOnly Property 睁眼() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        ''' <summary>
        ''' LED亮 pairs with LED in the same way: Filled with Green against Blank.
        ''' </summary>
        Friend ReadOnly Property LED亮() As System.Drawing.Bitmap
            Get
                Return Filled(System.Drawing.Color.Green)
            End Get
        End Property
        ''' <summary>
        ''' LeftNew through 加页2 all make the same call to Blank with no arguments. Nothing in these
        ''' getters distinguishes a plain item from its Red or numbered partner, such as LeftNew
        ''' from LeftNewRed or move from movered.
        ''' </summary>
        Friend ReadOnly Property LeftNew() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        Friend ReadOnly Property LeftNewRed() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        Friend ReadOnly Property Logo() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        Friend ReadOnly Property RightNew() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        Friend ReadOnly Property RightNewRed() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        Friend ReadOnly Property move() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        Friend ReadOnly Property movered() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        Friend ReadOnly Property 关闭灰() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        Friend ReadOnly Property 关闭红() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        Friend ReadOnly Property 加页1() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        Friend ReadOnly Property 加页2() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
    End Module
End Namespace
