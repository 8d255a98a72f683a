' The pages the tree opens: each shows its share of table 1000 (grouped by the entry names of
' Mod_Enum_6100N.Config_1000), the sensor curves of table 1106, and tables 2000 and 3000 whole
' (HGM6100LT builds this file too).
Public Class Frm_Module : Inherits Frm_Table
    Public Sub New()
        ' AddRange bounds are inclusive indexes into table 1000, so 70 to 73 puts four editors on
        ' the page, 上电模式选择 through 口令. The editors stack top-down in the order of the AddRange
        ' calls.
        AddRange(BigConfig_1000, GetType(Config_1000), 70, 73)
    End Sub
End Class
Public Class Frm_Mains : Inherits Frm_Table
    Public Sub New()
        AddRange(BigConfig_1000, GetType(Config_1000), 0, 4)
        ' A one-entry range: 19 to 19 adds only 合闸时间, after the five mains entries 0-4.
        AddRange(BigConfig_1000, GetType(Config_1000), 19, 19)
    End Sub
End Class
Public Class Frm_Timer : Inherits Frm_Table
    Public Sub New()
        AddRange(BigConfig_1000, GetType(Config_1000), 6, 18)
    End Sub
End Class
Public Class Frm_Gens : Inherits Frm_Table
    Public Sub New()
        AddRange(BigConfig_1000, GetType(Config_1000), 21, 24)
        AddRange(BigConfig_1000, GetType(Config_1000), 27, 28)
        ' Entry 80 (交流制式) sits apart from 21-28 in the table, so it needs a call of its own to
        ' join the generator page.
        AddRange(BigConfig_1000, GetType(Config_1000), 80, 80)
    End Sub
End Class
Public Class Frm_Engine : Inherits Frm_Table
    Public Sub New()
        AddRange(BigConfig_1000, GetType(Config_1000), 20, 20)
        AddRange(BigConfig_1000, GetType(Config_1000), 25, 26)
        AddRange(BigConfig_1000, GetType(Config_1000), 32, 33)
        AddRange(BigConfig_1000, GetType(Config_1000), 39, 42)
        AddRange(BigConfig_1000, GetType(Config_1000), 74, 77)
    End Sub
End Class
Public Class Frm_Loads : Inherits Frm_Table
    Public Sub New()
        AddRange(BigConfig_1000, GetType(Config_1000), 46, 50)
    End Sub
End Class
Public Class Frm_Output : Inherits Frm_Table
    Public Sub New()
        AddRange(BigConfig_1000, GetType(Config_1000), 51, 57)
    End Sub
End Class
Public Class Frm_Input : Inherits Frm_Table
    Public Sub New()
        AddRange(BigConfig_1000, GetType(Config_1000), 34, 38)
        AddRange(BigConfig_1000, GetType(Config_1000), 58, 67)
    End Sub
End Class
Public Class Frm_TemperatureSensor : Inherits Frm_Table
    Public Sub New()
        ' Each sensor page puts the sensor's type word first (81 here, 82 and 83 on the next two
        ' pages). Its shutdown value, open-circuit action and stop-inhibit enable follow, in page
        ' order rather than table order.
        AddRange(BigConfig_1000, GetType(Config_1000), 81, 81)
        AddRange(BigConfig_1000, GetType(Config_1000), 29, 29)
        AddRange(BigConfig_1000, GetType(Config_1000), 43, 43)
        AddRange(BigConfig_1000, GetType(Config_1000), 68, 68)
        ' Entries 0-15 of table 1106 are this sensor's eight X and then eight Y curve points. The
        ' pressure and level pages take 16-31 and 32-47.
        AddRange(BigConfig_1106, GetType(Config_1106), 0, 15)
    End Sub
End Class
Public Class Frm_PressureSensor : Inherits Frm_Table
    Public Sub New()
        AddRange(BigConfig_1000, GetType(Config_1000), 82, 82)
        AddRange(BigConfig_1000, GetType(Config_1000), 30, 30)
        AddRange(BigConfig_1000, GetType(Config_1000), 44, 44)
        AddRange(BigConfig_1000, GetType(Config_1000), 69, 69)
        AddRange(BigConfig_1106, GetType(Config_1106), 16, 31)
    End Sub
End Class
Public Class Frm_LevelSensor : Inherits Frm_Table
    Public Sub New()
        AddRange(BigConfig_1000, GetType(Config_1000), 83, 83)
        AddRange(BigConfig_1000, GetType(Config_1000), 31, 31)
        AddRange(BigConfig_1000, GetType(Config_1000), 45, 45)
        ' Entry 5 (可编程传感器过高或过低阈值) is far from the other level entries, so it is added on its own.
        AddRange(BigConfig_1000, GetType(Config_1000), 5, 5)
        AddRange(BigConfig_1000, GetType(Config_1000), 78, 79)
        AddRange(BigConfig_1106, GetType(Config_1106), 32, 47)
    End Sub
End Class
Public Class Frm_Config2000 : Inherits Frm_Table
    Public Sub New()
        ' With no names enum, every caption falls back to the table's Name plus the address. The
        ' count is read when the page is built, so an empty list adds nothing (0 To -1).
        AddRange(BigConfig_2000, Nothing, 0, BigConfig_2000.ConfigList.Count - 1)
    End Sub
End Class
Public Class Frm_Config3000 : Inherits Frm_Table
    Public Sub New()
        AddRange(BigConfig_3000, Nothing, 0, BigConfig_3000.ConfigList.Count - 1)
    End Sub
End Class
