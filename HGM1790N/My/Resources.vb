' The part's images. Each is a blank placeholder (16 x 16,
' transparent) under the name the pages (and FPC2000M_D's InPW, built here) load it by.
' A lit lamp or a closed switch is a filled square in the colour its name gives (green where it names none).
Namespace My.Resources
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Partial Friend Module Resources
        ''' <summary>
        ''' Green_Ulight returns the blank image, not a filled one, even though its name gives a
        ''' colour.
        ''' </summary>
        Friend ReadOnly Property Green_Ulight() As Global.System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        ''' <summary>
        ''' Each getter calls Blank() or Filled() again on every read, and this module keeps no
        ''' image between reads.
        ''' </summary>
        Friend ReadOnly Property 开关_断() As Global.System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        ''' <summary>
        ''' Of the 开关 pair, only this one is filled, so the two images differ only by the green
        ''' fill.
        ''' </summary>
        Friend ReadOnly Property 开关_合() As Global.System.Drawing.Bitmap
            Get
                Return Filled(Global.System.Drawing.Color.Green)
            End Get
        End Property
        Friend ReadOnly Property Led_Q_gray() As Global.System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        ''' <summary>
        ''' Red is the only colour other than green that this module passes to Filled, and its
        ''' partner Led_Q_gray stays blank.
        ''' </summary>
        Friend ReadOnly Property Led_Q_red() As Global.System.Drawing.Bitmap
            Get
                Return Filled(Global.System.Drawing.Color.Red)
            End Get
        End Property
        Friend ReadOnly Property 急停_断() As Global.System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        ''' <summary>
        ''' 急停_合 and 急停_断 follow the same filled and blank pattern as the 开关 pair.
        ''' </summary>
        Friend ReadOnly Property 急停_合() As Global.System.Drawing.Bitmap
            Get
                Return Filled(Global.System.Drawing.Color.Green)
            End Get
        End Property
        ''' <summary>
        ''' start, _stop and _auto all return the blank image, so they cannot be told apart by how
        ''' they look.
        ''' </summary>
        Friend ReadOnly Property start() As Global.System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        Friend ReadOnly Property _stop() As Global.System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        Friend ReadOnly Property _auto() As Global.System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        ''' <summary>
        ''' LED亮 is filled green and has no blank partner in this module.
        ''' </summary>
        Friend ReadOnly Property LED亮() As Global.System.Drawing.Bitmap
            Get
                Return Filled(Global.System.Drawing.Color.Green)
            End Get
        End Property
        ''' <summary>
        ''' openfolderHS, 曲线, 闭眼 and 睁眼 are blank as well, so 闭眼 and 睁眼 look the same.
        ''' </summary>
        Friend ReadOnly Property openfolderHS() As Global.System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        Friend ReadOnly Property 曲线() As Global.System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        Friend ReadOnly Property 闭眼() As Global.System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        Friend ReadOnly Property 睁眼() As Global.System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
    End Module
End Namespace
