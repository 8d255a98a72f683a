''' <summary>
''' Creates the HGM9400N configuration blocks (default value 0; the block sizes cover every entry
''' the pages use, as on the sibling HGM9530N).
''' </summary>
Module Initvalue_9400N
    ''' <summary>
    ''' A bound of 185 gives 186 words, which matches the count passed for the output block. That
    ''' block is built from this public array, while every other block gets a fresh zeroed one.
    ''' </summary>
    Public InitValue_Config_Output(185) As UInt16

    ''' <summary>
    ''' New UInt16(Count - 1) {} holds Count zeroed words, so Count 50 gives indexes 0 through 49,
    ''' and the same Count is passed on as the block size.
    ''' </summary>
    Private Function Block(ByVal Addr As UInt16, ByVal Count As Short, ByVal Name As String) As BigConfig
        Return New BigConfig(New UInt16(Count - 1) {}, Addr, Count, Name)
    End Function

    ''' <summary>
    ''' Each call replaces every block global with a new object, so all blocks except the output one
    ''' start over at zero.
    ''' </summary>
    Public Sub SetInitvalue()
        BigConfig_Mains = Block(Addr_Config_Mains, 50, "Config_Mains")
        BigConfig_Timer = Block(Addr_Config_Timer, 30, "Config_Timer")
        BigConfig_Engine = Block(Addr_Config_Engine, 80, "Config_Engine")
        BigConfig_Gen = Block(Addr_Config_Gen, 72, "Config_Gen")
        BigConfig_Load = Block(Addr_Config_Load, 74, "Config_Load")
        BigConfig_Switch = Block(Addr_Config_Switch, 8, "Config_Switch")
        BigConfig_Module = Block(Addr_Config_Module, 90, "Config_Module")
        BigConfig_SGE02_4G_1700 = Block(Addr_Config_SGE02_4G, 40, "Config_SGE02_4G")
        BigConfig_Network = Block(Addr_Config_Network, 40, "Config_Network")
        BigConfig_Start = Block(Addr_Config_Start, 18, "Config_Start")
        BigConfig_Sensor = Block(Addr_Config_Sensor, 306, "Config_Sensor")  ' to entry 305: the font download reads the sensor names at 198, 247 and 296
        BigConfig_Input = Block(Addr_Config_Input, 150, "Config_Input")
        BigConfig_Output = New BigConfig(InitValue_Config_Output, Addr_Config_Output, 186, "Config_Output")
        BigConfig_Content1 = Block(Addr_Config_Content1, 13, "Config_Content1")
        BigConfig_Content2 = Block(Addr_Config_Content2, 13, "Config_Content2")
        BigConfig_Content3 = Block(Addr_Config_Content3, 13, "Config_Content3")
        BigConfig_Sync = Block(Addr_Config_Sync, 163, "Config_Sync")
        BigConfig_MasterSlaver = Block(Addr_Config_MasterSlaver, 20, "Config_MasterSlaver")
        BigConfig_Maintenance = Block(Addr_Config_Maintenance, 20, "Config_Maintenance")
        BigConfig_DefXY = Block(Addr_Config_DefXY, 100, "Config_DefXY")
        BigConfig_EXPInput = Block(Addr_Config_EXPInput, 242, "Config_EXPInput")
        BigConfig_EXPOutput = Block(Addr_Config_EXPOutput, 34, "Config_EXPOutput")
        ' 7000 plus 498 words ends at 7497, so the second block at 7498 follows with no gap and
        ' ends at 8015, below AIN8 at 8100.
        BigConfig_EXPAIN24_1 = Block(Addr_Config_EXPAIN24_1, 498, "Config_EXPAIN24_1")
        BigConfig_EXPAIN24_2 = Block(Addr_Config_EXPAIN24_2, 518, "Config_EXPAIN24_2")
        BigConfig_AIN8 = Block(Addr_Config_AIN8, 394, "Config_AIN8")
        BigConfig_8600 = Block(Addr_Config_8600, 100, "Config_8600")
        ' 630 words from 10000 end at 10629, before the second block starts at 10700.
        BigConfig_AIN16_M02_1 = Block(Addr_Config_AIN16_M02_1, 630, "Config_AIN16_M02_1")
        BigConfig_AIN16_M02_2 = Block(Addr_Config_AIN16_M02_2, 630, "Config_AIN16_M02_2")
    End Sub
End Module
