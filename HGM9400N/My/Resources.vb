' The part's images: each is a blank placeholder of the usual icon size.
' The drop-down key's hovered picture (XLK1) is a green square, so that it differs from XLK.
Namespace My.Resources
    Partial Friend Module Resources
        ''' <summary>
        ''' The getter keeps no backing field and calls Blank() on every read, so each caller gets
        ''' whatever Blank returns at that moment. Every other property here follows this pattern
        ''' except XLK1.
        ''' </summary>
        Friend ReadOnly Property DecrementCounter() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        Friend ReadOnly Property Delay() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        Friend ReadOnly Property DriveFlag() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        Friend ReadOnly Property Green_Ulight() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        Friend ReadOnly Property IncrementCounter() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        ''' <summary>
        ''' LeftNew and LeftNewRed both call Blank(), so unlike XLK and XLK1 the two members of this
        ''' pair are built the same way. The same holds for RightNew and RightNewRed, and for delete
        ''' and delete1.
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
        Friend ReadOnly Property OK() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        Friend ReadOnly Property OUTBlank() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        Friend ReadOnly Property OUTBlue() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        Friend ReadOnly Property OUTRed() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        Friend ReadOnly Property PrintHS() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        Friend ReadOnly Property ResetAlarm() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        Friend ReadOnly Property ResetCounter() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        Friend ReadOnly Property ResetFlag() As System.Drawing.Bitmap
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
        Friend ReadOnly Property SetFlag() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        Friend ReadOnly Property ToggleFlag() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        Friend ReadOnly Property TriggerFunction() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        Friend ReadOnly Property Updown() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        ''' <summary>
        ''' XLK pairs with XLK1 below. Keep this one on Blank() if the hovered picture is to stay
        ''' different from it.
        ''' </summary>
        Friend ReadOnly Property XLK() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        Friend ReadOnly Property XLK1() As System.Drawing.Bitmap
            Get
                ' Filled is used only here, and Color.Green is its sole argument. Changing the
                ' colour changes only XLK1; XLK is unaffected.
                Return Filled(System.Drawing.Color.Green)
            End Get
        End Property
        Friend ReadOnly Property commt() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        Friend ReadOnly Property delete() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        Friend ReadOnly Property delete1() As System.Drawing.Bitmap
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
        Friend ReadOnly Property openfolderHS() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        Friend ReadOnly Property para() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        Friend ReadOnly Property saveHS() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        Friend ReadOnly Property zqtimer() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        ''' <summary>
        ''' Names written in Chinese characters are valid Visual Basic identifiers, and callers must
        ''' spell them exactly as declared here.
        ''' </summary>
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
        Friend ReadOnly Property 再生禁止() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        Friend ReadOnly Property 再生请求() As System.Drawing.Bitmap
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
        Friend ReadOnly Property 开关_断() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        Friend ReadOnly Property 急停_断() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        Friend ReadOnly Property 排温高() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        Friend ReadOnly Property 正在再生() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        Friend ReadOnly Property 睁眼() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        Friend ReadOnly Property 闭眼() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        Friend ReadOnly Property 驾驶员报警() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
    End Module
End Namespace
