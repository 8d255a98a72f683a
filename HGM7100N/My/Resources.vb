' The part's images: each is a blank placeholder of the usual icon size.
' A lit lamp or a closed switch is a filled square in the colour its name gives (green where it names none).
Namespace My.Resources
    Partial Friend Module Resources
        ''' <summary>
        ''' Every property here is Friend and ReadOnly, so only code in this assembly can read it
        ''' and none can assign it. Each Get calls Blank() or Filled() on every read, and no field
        ''' in this module keeps the result between calls.
        ''' </summary>
        Friend ReadOnly Property Green_Ulight() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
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
        Friend ReadOnly Property openfolderHS() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        Friend ReadOnly Property saveHS() As System.Drawing.Bitmap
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
        ''' <summary>
        ''' 开关_断 returns Blank(), while its closed partner 开关_合 returns Filled(Green). Code that
        ''' picks between the two by switch state therefore shows the fill only when the switch is
        ''' closed.
        ''' </summary>
        Friend ReadOnly Property 开关_断() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        ''' <summary>
        ''' 急停_合 is the only one of its pair to get a fill; 急停_断 returns Blank().
        ''' </summary>
        Friend ReadOnly Property 急停_合() As System.Drawing.Bitmap
            Get
                ' Filled takes a System.Drawing.Color, so the colour for this closed state is set
                ' by this one argument alone.
                Return Filled(System.Drawing.Color.Green)
            End Get
        End Property
        Friend ReadOnly Property 急停_断() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        ''' <summary>
        ''' 睁眼 and 闭眼 both return Blank(), so this module gives them no visible difference.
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
        ''' <summary>
        ''' LED亮 uses the same Filled(Green) call as the two closed states, so all three look alike.
        ''' </summary>
        Friend ReadOnly Property LED亮() As System.Drawing.Bitmap
            Get
                Return Filled(System.Drawing.Color.Green)
            End Get
        End Property
        ''' <summary>
        ''' This is the closed partner of 开关_断 and is green like 急停_合.
        ''' </summary>
        Friend ReadOnly Property 开关_合() As System.Drawing.Bitmap
            Get
                Return Filled(System.Drawing.Color.Green)
            End Get
        End Property
    End Module
End Namespace
