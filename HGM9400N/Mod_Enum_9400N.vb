''' <summary>
''' Register map of HGM9410N/LT and HGM9420N/LT, as the HGM9x00 maps: each configuration
''' block starts at the address its name gives (1000 mains ...
''' 4300 sync, 5000 expansion inputs); the sizes are those Initvalue_9400N gives the blocks.
''' </summary>
Module Mod_Enum_9400N
    Public Addr_Monitor As UInt16 = 200
    Public Addr_Monitor_1 As UInt16 = 710
    Public Addr_Adjust_9000 As UInt16 = 9000
    ''' <summary>The controller clock: year, month, day, weekday, hour, minute, second.</summary>
    Public Addr_AdjustDateTime As UInt16 = 9100

    Public Addr_Config_Mains As UInt16 = 1000
    Public Addr_Config_Timer As UInt16 = 1100
    Public Addr_Config_Engine As UInt16 = 1200
    Public Addr_Config_Gen As UInt16 = 1300
    Public Addr_Config_Load As UInt16 = 1400
    Public Addr_Config_Switch As UInt16 = 1500
    Public Addr_Config_Module As UInt16 = 1600
    Public Addr_Config_SGE02_4G As UInt16 = 1700
    Public Addr_Config_Network As UInt16 = 1800
    Public Addr_Config_Start As UInt16 = 1900
    Public Addr_Config_Sensor As UInt16 = 2000
    Public Addr_Config_Input As UInt16 = 2500
    Public Addr_Config_Output As UInt16 = 3000
    Public Addr_Config_Content1 As UInt16 = 4000
    Public Addr_Config_Content2 As UInt16 = 4100
    Public Addr_Config_Content3 As UInt16 = 4200
    Public Addr_Config_Sync As UInt16 = 4300
    Public Addr_Config_MasterSlaver As UInt16 = 4500
    Public Addr_Config_Maintenance As UInt16 = 4600
    Public Addr_Config_DefXY As UInt16 = 4700
    Public Addr_Config_EXPInput As UInt16 = 5000
    Public Addr_Config_EXPOutput As UInt16 = 6000
    Public Addr_Config_EXPAIN24_1 As UInt16 = 7000
    Public Addr_Config_EXPAIN24_2 As UInt16 = 7498
    Public Addr_Config_AIN8 As UInt16 = 8100
    Public Addr_Config_8600 As UInt16 = 8600
    Public Addr_Config_AIN16_M02_1 As UInt16 = 10000
    Public Addr_Config_AIN16_M02_2 As UInt16 = 10700

    ''' <summary>The monitor words; the loop reads 总数 of them (尿素温度 of them from older firmware).</summary>
    Public Enum Monitor
        尿素温度 = 430
        总数 = 504
    End Enum
End Module
