' Strongly typed access to the images this part loads (blank placeholders).
' A lit lamp or a closed switch is a filled square in the colour its name gives (green where it names none).
Namespace My.Resources
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources
        Private resourceMan As Global.System.Resources.ResourceManager
        Private resourceCulture As Global.System.Globalization.CultureInfo
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("FPC1000M_D.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property
        Friend ReadOnly Property Green_Ulight() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Green_Ulight", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property LED亮() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LED亮", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property 开关_合() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("开关_合", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property 开关_断() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("开关_断", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property 曲线() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("曲线", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property 睁眼() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("睁眼", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property 闭眼() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("闭眼", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
