' Strongly typed access to the images this part loads (blank placeholders).
' A lit lamp, a closed switch and the pinned pin (fix) are a filled square in the colour their name gives (green where it names none).
Namespace My.Resources
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources
        Private resourceMan As Global.System.Resources.ResourceManager
        Private resourceCulture As Global.System.Globalization.CultureInfo
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("FPC2000.Resources", GetType(Resources).Assembly)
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
        Friend ReadOnly Property BlackL() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BlackL", resourceCulture), System.Drawing.Bitmap)
            End Get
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
        Friend ReadOnly Property ULight() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ULight", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property ULightBlack() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ULightBlack", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property fix() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("fix", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property unfix() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("unfix", resourceCulture), System.Drawing.Bitmap)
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
        Friend ReadOnly Property 通讯故障() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("通讯故障", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property 通讯正常() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("通讯正常", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property 通讯连接() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("通讯连接", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property NEW0() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("NEW0", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
