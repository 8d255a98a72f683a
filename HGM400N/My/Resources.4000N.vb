' The images of HGM4000N's Frm_LevelSensor_4000N, which is built in this project: its designer names them
' under HGM4000N's My.Resources. They are this part's blank placeholders.
Namespace Global.HGM4000N.My.Resources
    Friend Module Resources
        Friend ReadOnly Property openfolderHS() As System.Drawing.Bitmap
            Get
                Return Global.HGM400N.My.Resources.openfolderHS
            End Get
        End Property
        Friend ReadOnly Property 曲线() As System.Drawing.Bitmap
            Get
                Return Global.HGM400N.My.Resources.曲线
            End Get
        End Property
    End Module
End Namespace
