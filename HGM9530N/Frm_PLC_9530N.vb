''' <summary>
''' The PLC editor of the HGM9530N/HMB9700 tree is the shared ladder editor of HGM9800N.Frm_PLC;
''' its default instance, as the tree and ReadPLCData use it.
''' </summary>
Module PLC_9530N
    Public ReadOnly Property Frm_PLC As HGM9800N.Frm_PLC
        Get
            Return HGM9800N.Frm_PLC.Editor
        End Get
    End Property
End Module
