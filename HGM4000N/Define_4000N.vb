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
    ''' The status bytes that 400N's ReadWriteData fills (Define_400N); named here so that
    ''' WorkMain_4000N, which imports NorleNix.Common, reads them and not Common's.
    ''' </summary>
    Public ReadOnly Property RealTimeByteData() As Byte()
        Get
            Return Define_400N.RealTimeByteData
        End Get
    End Property

    ''' <summary>
    ''' After the 400N tables (Initvalue_400N, made by the HGM400N constructor): the 2060 block, and
    ''' room for the 88 status bits (11 bytes) and the 107 registers that WorkMain_4000N reads.
    ''' </summary>
    Public Sub SetInitvalue()
        InitValue_Config_2060(Config_2060.CAN地址) = 0
        BigConfig_2060 = New BigConfig(InitValue_Config_2060, Addr_Config_2060, CUShort(Config_2060.总数), "Config_2060")
        ReDim Preserve Define_400N.RealTimeByteData(10)
        ReDim Preserve Define_400N.RealTimeData(106)
    End Sub

End Module
