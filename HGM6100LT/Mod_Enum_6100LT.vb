''' <summary>
''' Addresses of the HGM6100LT's network tables (Initvalue_6100LT: 4000, 4700). The rest of its register
''' map is the 6100 family's, HGM6100N Mod_Enum_6100N, built here; this part's files name it Mod_Enum_6100LT.
''' </summary>
Partial Module Mod_Enum_6100N
    Public Addr_Config_4000 As UInt16 = 4000
    Public Addr_Config_4700 As UInt16 = 4700
End Module
