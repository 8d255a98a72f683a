' The part's images: each is a blank placeholder of the usual icon size.
' A lit lamp or a closed switch is a filled square in the colour its name gives (green where it names none).
Namespace My.Resources
    Partial Friend Module Resources
        ''' <summary>
        ''' Each getter runs Blank() or Filled() on every access, so each read returns a new 16×16
        ''' bitmap. Disposing one image does not affect any other caller.
        ''' </summary>
        Friend ReadOnly Property Close() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        ''' <summary>
        ''' Although its name says green, this image is blank.
        ''' </summary>
        Friend ReadOnly Property Green_Ulight() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        ''' <summary>
        ''' The lit LED is a solid green square.
        ''' </summary>
        Friend ReadOnly Property LED亮() As System.Drawing.Bitmap
            Get
                Return Filled(System.Drawing.Color.Green)
            End Get
        End Property
        ''' <summary>
        ''' Led_Q_gray and Led_Q_red are two states of one indicator. Only the red state has a fill.
        ''' </summary>
        Friend ReadOnly Property Led_Q_gray() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        Friend ReadOnly Property Led_Q_red() As System.Drawing.Bitmap
            Get
                Return Filled(System.Drawing.Color.Red)
            End Get
        End Property
        ''' <summary>
        ''' As with the other gray/green pairs below, the gray state is blank and the green state is
        ''' a solid green square.
        ''' </summary>
        Friend ReadOnly Property Load_6110_Gray() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        Friend ReadOnly Property Load_6110_Green() As System.Drawing.Bitmap
            Get
                Return Filled(System.Drawing.Color.Green)
            End Get
        End Property
        ''' <summary>
        ''' Open and Close are both blank, so the two states look identical.
        ''' </summary>
        Friend ReadOnly Property Open() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        ''' <summary>
        ''' The mode images _auto, _stop, manual and start are all blank.
        ''' </summary>
        Friend ReadOnly Property _auto() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        Friend ReadOnly Property _stop() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        ''' <summary>
        ''' This is the gray counterpart of gen_CO_green below, under its own name.
        ''' </summary>
        Friend ReadOnly Property gem_CO_gray() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        Friend ReadOnly Property gen_CO_green() As System.Drawing.Bitmap
            Get
                Return Filled(System.Drawing.Color.Green)
            End Get
        End Property
        Friend ReadOnly Property gen_gray() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        Friend ReadOnly Property gen_green() As System.Drawing.Bitmap
            Get
                Return Filled(System.Drawing.Color.Green)
            End Get
        End Property
        Friend ReadOnly Property load_gray() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        Friend ReadOnly Property load_green() As System.Drawing.Bitmap
            Get
                Return Filled(System.Drawing.Color.Green)
            End Get
        End Property
        ''' <summary>
        ''' main_gray is the gray state paired with mains_green.
        ''' </summary>
        Friend ReadOnly Property main_gray() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        Friend ReadOnly Property mains_CO_gray() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        Friend ReadOnly Property mains_CO_green() As System.Drawing.Bitmap
            Get
                Return Filled(System.Drawing.Color.Green)
            End Get
        End Property
        Friend ReadOnly Property mains_green() As System.Drawing.Bitmap
            Get
                Return Filled(System.Drawing.Color.Green)
            End Get
        End Property
        Friend ReadOnly Property manual() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        ''' <summary>
        ''' HGM4000N's openfolderHS in Resources.4000N.vb returns this property, so that project
        ''' gets this blank image too.
        ''' </summary>
        Friend ReadOnly Property openfolderHS() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        Friend ReadOnly Property start() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        ''' <summary>
        ''' The switch shows as a green square when closed (合) and blank when open (断).
        ''' </summary>
        Friend ReadOnly Property 开关_合() As System.Drawing.Bitmap
            Get
                Return Filled(System.Drawing.Color.Green)
            End Get
        End Property
        Friend ReadOnly Property 开关_断() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        ''' <summary>
        ''' The emergency-stop pair follows the same rule as the switch: filled when closed, blank
        ''' when open.
        ''' </summary>
        Friend ReadOnly Property 急停_合() As System.Drawing.Bitmap
            Get
                Return Filled(System.Drawing.Color.Green)
            End Get
        End Property
        Friend ReadOnly Property 急停_断() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        ''' <summary>
        ''' HGM4000N's 曲线 also returns this blank image.
        ''' </summary>
        Friend ReadOnly Property 曲线() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        ''' <summary>
        ''' 睁眼 and 闭眼 are both blank, so the two states cannot be told apart on screen.
        ''' </summary>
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
    End Module
End Namespace
