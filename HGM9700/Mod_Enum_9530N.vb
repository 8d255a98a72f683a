''' <summary>
''' Register map of HGM9530N/HMB9700 (HGM9700's pages call it Mod_Enum_9700):
''' the configuration blocks sit at the addresses their names give, as on the sibling HGM9x00
''' controllers; the block sizes come from Initvalue_9530N.SetInitvalue.
''' </summary>
Public Module Mod_Enum_9530N
    ' Font areas, as on the sibling HGM9800N.
    Public Chinese_Addr As UInt64 = &H803C800UL
    Public Other_Addr As UInt64 = &H803E800UL

    ' Bit data (120 words on 9530N, 155 on 9700) is read from register 0; the monitor words follow.
    Public Addr_Monitor As UInt16 = 200

    Public Addr_Config_Mains As UInt16 = 1000      ' 45 words
    Public Addr_Config_Timer As UInt16 = 1100      ' 30
    Public Addr_Config_Engine As UInt16 = 1200     ' 61
    Public Addr_Config_Gen As UInt16 = 1300        ' 72
    Public Addr_Config_Load As UInt16 = 1400       ' 74
    Public Addr_Config_Switch As UInt16 = 1500     ' 8
    Public Addr_Config_Module As UInt16 = 1600     ' 76
    Public Addr_Config_Start As UInt16 = 1900      ' 82
    Public Addr_Config_Sensor As UInt16 = 2000     ' 257
    Public Addr_Config_Input As UInt16 = 2500      ' 211
    Public Addr_Config_Output As UInt16 = 3000     ' 186
    Public Addr_Config_Content1 As UInt16 = 4000   ' 13
    Public Addr_Config_Content2 As UInt16 = 4100   ' 13
    Public Addr_Config_Content3 As UInt16 = 4200   ' 13
    Public Addr_Config_Sync As UInt16 = 4300       ' 164, ends before the maintenance block
    Public Addr_Config_Maintenance As UInt16 = 4500 ' 60, ends before the expansion input block at 5000

    ' Calibration area, 53 words read from here by WorkMain.
    Public Addr_Adjust_9000 As UInt16 = 9000
End Module
