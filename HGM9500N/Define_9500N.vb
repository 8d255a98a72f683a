''' <summary>
''' State of the HGM9500N model shared by its pages and its polling loop (WorkMain_9500N).
''' </summary>
Friend Module Define_9500N
    Public WorkNum As Byte = 0
    Public ReadValueFlag As Boolean = False
    Public InData() As UInt16
    ''' <summary>The password a new controller has (as on the sibling models); another one is asked for.</summary>
    Public ContrPassword As UInt16 = &H13E

    Public BigConfig_Mains As BigConfig
    Public BigConfig_Timer As BigConfig
    Public BigConfig_Engine As BigConfig
    Public BigConfig_Gen As BigConfig
    Public BigConfig_Load As BigConfig
    Public BigConfig_Switch As BigConfig
    Public BigConfig_Module As BigConfig
    Public BigConfig_Start As BigConfig
    Public BigConfig_Sensor As BigConfig
    Public BigConfig_Input As BigConfig
    Public BigConfig_Output As BigConfig

    ''' <summary>All blocks in the order they are read, written and saved.</summary>
    Public Function AllBigConfig() As BigConfig()
        Return New BigConfig() {BigConfig_Mains, BigConfig_Timer, BigConfig_Engine, BigConfig_Gen, BigConfig_Load, _
                                BigConfig_Switch, BigConfig_Module, BigConfig_Start, BigConfig_Sensor, BigConfig_Input, BigConfig_Output}
    End Function
End Module
