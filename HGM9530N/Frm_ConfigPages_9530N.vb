' Pages of the HGM9530N/HMB9700 tree, each the
' plain parameter page (HGM9500N's Frm_ConfigPage: one EditConfig_ per entry, bound both ways) over the
' entries of its block that the block's other pages leave, as Initvalue_9530N lays the blocks out.

''' <summary>Mains frequency: Mains entries 16-25 (after the voltage limits of Frm_Mains_V).</summary>
Public Class Frm_Mains_F
    Inherits HGM9500N.Frm_ConfigPage
    Public Sub New()
        MyBase.New(BigConfig_Mains, Nothing, 16, 10, Function() ReadValueFlag)
    End Sub
End Class

''' <summary>Engine options: Engine entries 52-60 (speed and battery pages hold 2-51).</summary>
Public Class Frm_Engine
    Inherits HGM9500N.Frm_ConfigPage
    Public Sub New()
        MyBase.New(BigConfig_Engine, Nothing, 52, 9, Function() ReadValueFlag)
    End Sub
End Class

''' <summary>Generator voltage: Gen entries 9-28 (Frm_Gens holds the options 0-8).</summary>
Public Class Frm_Gens_V
    Inherits HGM9500N.Frm_ConfigPage
    Public Sub New()
        MyBase.New(BigConfig_Gen, Nothing, 9, 20, Function() ReadValueFlag)
    End Sub
End Class

''' <summary>Generator frequency: Gen entries 29-50.</summary>
Public Class Frm_Gens_F
    Inherits HGM9500N.Frm_ConfigPage
    Public Sub New()
        MyBase.New(BigConfig_Gen, Nothing, 29, 22, Function() ReadValueFlag)
    End Sub
End Class

''' <summary>Generator current: Load entries 0-33 (current transformers and current limits).</summary>
Public Class Frm_Loads_A
    Inherits HGM9500N.Frm_ConfigPage
    Public Sub New()
        MyBase.New(BigConfig_Load, Nothing, 0, 34, Function() ReadValueFlag)
    End Sub
End Class

''' <summary>Temperature sensor: Sensor entries 12-60 (49 per sensor, as Frm_Programmable1/2 at 159 and 208).</summary>
Public Class Frm_TemperatureSensor
    Inherits HGM9500N.Frm_ConfigPage
    Public Sub New()
        MyBase.New(BigConfig_Sensor, Nothing, 12, 49, Function() ReadValueFlag)
    End Sub
End Class

''' <summary>Oil pressure sensor: Sensor entries 61-109.</summary>
Public Class Frm_PressureSensor
    Inherits HGM9500N.Frm_ConfigPage
    Public Sub New()
        MyBase.New(BigConfig_Sensor, Nothing, 61, 49, Function() ReadValueFlag)
    End Sub
End Class

''' <summary>Fuel level sensor: Sensor entries 110-158.</summary>
Public Class Frm_LevelSensor
    Inherits HGM9500N.Frm_ConfigPage
    Public Sub New()
        MyBase.New(BigConfig_Sensor, Nothing, 110, 49, Function() ReadValueFlag)
    End Sub
End Class

''' <summary>Output options: Output entries 0-19 (custom periods from 20, combined outputs from 50).</summary>
Public Class Frm_Output
    Inherits HGM9500N.Frm_ConfigPage
    Public Sub New()
        MyBase.New(BigConfig_Output, Nothing, 0, 20, Function() ReadValueFlag)
    End Sub
End Class

''' <summary>Scheduled not run: Start entries 8-17 (the scheduled run page holds 0-7).</summary>
Public Class Frm_Stop
    Inherits HGM9500N.Frm_ConfigPage
    Public Sub New()
        MyBase.New(BigConfig_Start, Nothing, 8, 10, Function() ReadValueFlag)
    End Sub
End Class

''' <summary>Automatic synchronisation: Sync entries 6-9.</summary>
Public Class Frm_1AutoSync
    Inherits HGM9500N.Frm_ConfigPage
    Public Sub New()
        MyBase.New(BigConfig_Sync, Nothing, 6, 4, Function() ReadValueFlag)
    End Sub
End Class

''' <summary>Multi-set communication (MSC): Sync entries 50-51.</summary>
Public Class Frm_1MSC
    Inherits HGM9500N.Frm_ConfigPage
    Public Sub New()
        MyBase.New(BigConfig_Sync, Nothing, 50, 2, Function() ReadValueFlag)
    End Sub
End Class

''' <summary>GOV/AVR: Sync entries 20-23.</summary>
Public Class Frm_5GOVAVR
    Inherits HGM9500N.Frm_ConfigPage
    Public Sub New()
        MyBase.New(BigConfig_Sync, Nothing, 20, 4, Function() ReadValueFlag)
    End Sub
End Class

''' <summary>Expansion AIN8 basic settings: the 2-word head of the AIN8 block.</summary>
Public Class Frm_AIN8_Basic
    Inherits HGM9500N.Frm_ConfigPage
    Public Sub New()
        MyBase.New(BigConfig_EXPAIN8, Nothing, 0, 2, Function() ReadValueFlag)
    End Sub
End Class

''' <summary>Expansion AIN24 1 basic settings: the 8-word head of its block.</summary>
Public Class Frm_AIN24_1_Basic
    Inherits HGM9500N.Frm_ConfigPage
    Public Sub New()
        MyBase.New(BigConfig_EXPAIN24_1, Nothing, 0, 8, Function() ReadValueFlag)
    End Sub
End Class

''' <summary>Expansion AIN24 2 basic settings: the 8-word head of its block.</summary>
Public Class Frm_AIN24_2_Basic
    Inherits HGM9500N.Frm_ConfigPage
    Public Sub New()
        MyBase.New(BigConfig_EXPAIN24_2, Nothing, 0, 8, Function() ReadValueFlag)
    End Sub
End Class
