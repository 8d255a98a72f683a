Partial Class Frm_AlarmSet
    Inherits System.Windows.Forms.Form

End Class
