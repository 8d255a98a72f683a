''' <summary>
''' Register map of HGM9510N/HGM9520N:
''' each configuration block starts at the address its name gives; the sizes are the counts
''' Initvalue_9500N.SetInitvalue gives the blocks.
''' </summary>
Friend Module Mod_Enum_9500N
    Public Addr_Config_Mains As UInt16 = 1000      ' 45 words
    Public Addr_Config_Timer As UInt16 = 1100      ' 23
    Public Addr_Config_Engine As UInt16 = 1200     ' 61
    Public Addr_Config_Gen As UInt16 = 1300        ' 72
    Public Addr_Config_Load As UInt16 = 1400       ' 74
    Public Addr_Config_Switch As UInt16 = 1500     ' 8
    Public Addr_Config_Module As UInt16 = 1600     ' 76
    Public Addr_Config_Start As UInt16 = 1900      ' 18
    Public Addr_Config_Sensor As UInt16 = 2000     ' 257
    Public Addr_Config_Input As UInt16 = 2500      ' 150
    Public Addr_Config_Output As UInt16 = 3000     ' 186

    ''' <summary>PLC communication variables: 440 bytes as 220 registers, low byte first.</summary>
    Public Addr_PLC_CommRT As UInt16 = 6000
End Module
