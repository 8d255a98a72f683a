' The designer header of this form exists nowhere: the attribute gives it the constructor that
' calls InitializeComponent.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Calibrate_AIN24
    Private components As System.ComponentModel.IContainer
End Class
