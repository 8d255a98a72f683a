Partial Class Frm_Calibrate_AIN24
    Private components As System.ComponentModel.IContainer
End Class
