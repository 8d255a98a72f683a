''' <summary>
''' Creates the HGM9500N configuration blocks with their default values (0 unless the pages need
''' another start value).
''' </summary>
Friend Module Initvalue_9500N
    ''' <summary>
    ''' Replaces all eleven block fields with new BigConfig objects, each over a zero-filled word
    ''' array. In New UInt16(n) {} the n is the highest index, so 44 gives 45 words, matching the
    ''' count passed after the address.
    ''' </summary>
    Public Sub SetInitvalue()
        BigConfig_Mains = New BigConfig(New UInt16(44) {}, Addr_Config_Mains, 45, "Config_Mains")
        BigConfig_Timer = New BigConfig(New UInt16(22) {}, Addr_Config_Timer, 23, "Config_Timer")
        BigConfig_Engine = New BigConfig(New UInt16(60) {}, Addr_Config_Engine, 61, "Config_Engine")
        BigConfig_Gen = New BigConfig(New UInt16(71) {}, Addr_Config_Gen, 72, "Config_Gen")
        BigConfig_Load = New BigConfig(New UInt16(73) {}, Addr_Config_Load, 74, "Config_Load")
        BigConfig_Switch = New BigConfig(New UInt16(7) {}, Addr_Config_Switch, 8, "Config_Switch")
        BigConfig_Module = New BigConfig(New UInt16(75) {}, Addr_Config_Module, 76, "Config_Module")
        BigConfig_Start = New BigConfig(New UInt16(17) {}, Addr_Config_Start, 18, "Config_Start")
        ' The largest block: an upper bound of 256 gives 257 words, from 2000 to 2256, below Input
        ' at 2500.
        BigConfig_Sensor = New BigConfig(New UInt16(256) {}, Addr_Config_Sensor, 257, "Config_Sensor")
        BigConfig_Input = New BigConfig(New UInt16(149) {}, Addr_Config_Input, 150, "Config_Input")
        BigConfig_Output = New BigConfig(New UInt16(185) {}, Addr_Config_Output, 186, "Config_Output")
    End Sub
End Module
