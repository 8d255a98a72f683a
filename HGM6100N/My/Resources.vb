' The part's images: the eye of the password dialog (FPC2000M_D's InPW, built here), each a blank
' placeholder.
Namespace My.Resources
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources
        Private Function Placeholder() As Global.System.Drawing.Bitmap
            Return New Global.System.Drawing.Bitmap(16, 16)
        End Function
        Friend ReadOnly Property 闭眼() As Global.System.Drawing.Bitmap
            Get
                Return Placeholder()
            End Get
        End Property
        Friend ReadOnly Property 睁眼() As Global.System.Drawing.Bitmap
            Get
                Return Placeholder()
            End Get
        End Property
    End Module
End Namespace
