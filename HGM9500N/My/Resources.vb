Namespace My.Resources
    ''' <summary>
    ''' Images of this part. logic21 (the output-delay diagram of Frm_Out_Delay_User) is
    ''' a blank placeholder of its size.
    ''' </summary>
    Friend Module Resources
        Friend ReadOnly Property logic21() As System.Drawing.Bitmap
            Get
                Return New System.Drawing.Bitmap(520, 43)
            End Get
        End Property
    End Module
End Namespace
