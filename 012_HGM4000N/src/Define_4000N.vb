''' <summary>
''' What 4000N has beyond the 400N tables it shares (Define_400N): the BigConfig_2060 block that
''' WorkMain_4000N reads and writes after the other three ("读取CAN地址...").
''' </summary>
Module Define_4000N

    Public Const Addr_Config_2060 As UInt16 = 2060

    Public Enum Config_2060
        CAN地址
        总数
    End Enum

    Public InitValue_Config_2060(Config_2060.总数 - 1) As UInt16

    Public BigConfig_2060 As BigConfig

    ''' <summary>
    ''' After the 400N tables (Initvalue_400N, made by the HGM400N constructor): the 2060 block, and
    ''' room for the 107 registers WorkMain_4000N reads when entry 50 is above 30.
    ''' </summary>
    Public Sub SetInitvalue()
        InitValue_Config_2060(Config_2060.CAN地址) = 0
        BigConfig_2060 = New BigConfig(InitValue_Config_2060, Addr_Config_2060, CUShort(Config_2060.总数), "Config_2060")
        ReDim Preserve RealTimeData(106)
    End Sub

End Module
