' The pages the tree opens: each shows its share of table 1000 by the entry names
' of Mod_Enum_1790N.Config_1000 (the named entries; the reserved ones are left out).
Public Class Frm_Module : Inherits Frm_Table
    Public Sub New()
        AddRange(BigConfig_1000, GetType(Config_1000), 70, 71)
        AddRange(BigConfig_1000, GetType(Config_1000), 73, 73)
    End Sub
End Class
Public Class Frm_Timer : Inherits Frm_Table
    Public Sub New()
        AddRange(BigConfig_1000, GetType(Config_1000), 6, 18)
    End Sub
End Class
Public Class Frm_Input : Inherits Frm_Table
    Public Sub New()
        AddRange(BigConfig_1000, GetType(Config_1000), 58, 59)
    End Sub
End Class
Public Class Frm_Output : Inherits Frm_Table
    Public Sub New()
        AddRange(BigConfig_1000, GetType(Config_1000), 52, 55)
    End Sub
End Class
