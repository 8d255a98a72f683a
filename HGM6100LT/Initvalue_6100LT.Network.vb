''' <summary>
''' Defaults of the HGM6100LT's network tables (4000, 4700), which its sibling HGM6100N has not. The
''' other four tables are SetInitvalue's (Initvalue_6100LT.vb, which HGM6100N builds too).
''' </summary>
Partial Module Initvalue_6100LT
    ''' <summary>
    ''' Twenty-six words, indices 0 to 25; the count 26 given to BigConfig_4000 below equals this
    ''' length.
    ''' </summary>
    Public InitValue_Config_4000(25) As UShort
    ''' <summary>
    ''' Sixty-seven words, indices 0 to 66; the count 67 given to BigConfig_4700 below equals this
    ''' length.
    ''' </summary>
    Public InitValue_Config_4700(66) As UShort

    ''' <summary>
    ''' HGM6100LT.New calls this after SetInitvalue. Like it, it rewrites every default word and then
    ''' builds new BigConfig objects from the tables, 26 and 67 words long.
    ''' </summary>
    Public Sub SetInitvalue_Network()
        ' Each index of the 4000 table is assigned in turn, so a second call of
        ' SetInitvalue_Network sets every word back to these defaults, whatever was stored in the
        ' public array between calls. The words are kept exactly as written here and are not
        ' computed from anything else.
        InitValue_Config_4000(0) = &H0
        InitValue_Config_4000(1) = &H0
        InitValue_Config_4000(2) = &HC0
        InitValue_Config_4000(3) = &HA8
        InitValue_Config_4000(4) = &H0
        InitValue_Config_4000(5) = &H64
        InitValue_Config_4000(6) = &H0
        InitValue_Config_4000(7) = &H8
        InitValue_Config_4000(8) = &HDC
        InitValue_Config_4000(9) = &H99
        InitValue_Config_4000(10) = &HC0
        InitValue_Config_4000(11) = &H96
        InitValue_Config_4000(12) = &HFF
        InitValue_Config_4000(13) = &HFF
        InitValue_Config_4000(14) = &HFF
        InitValue_Config_4000(15) = &H0
        InitValue_Config_4000(16) = &HC0
        InitValue_Config_4000(17) = &HA8
        InitValue_Config_4000(18) = &H0
        InitValue_Config_4000(19) = &H2
        InitValue_Config_4000(20) = &HD3
        InitValue_Config_4000(21) = &H8A
        InitValue_Config_4000(22) = &H18
        InitValue_Config_4000(23) = &H42
        InitValue_Config_4000(24) = &H0
        InitValue_Config_4000(25) = &H0

        ' The 4700 table is filled the same way. Every index from 0 to 66 is set, the zero words
        ' included, so no word keeps a value from an earlier call.
        InitValue_Config_4700(0) = &H0
        InitValue_Config_4700(1) = &H0
        InitValue_Config_4700(2) = &H0
        InitValue_Config_4700(3) = &H0
        InitValue_Config_4700(4) = &H0
        InitValue_Config_4700(5) = &H0
        InitValue_Config_4700(6) = &H0
        InitValue_Config_4700(7) = &H0
        InitValue_Config_4700(8) = &H0
        InitValue_Config_4700(9) = &H0
        InitValue_Config_4700(10) = &H0
        InitValue_Config_4700(11) = &H0
        InitValue_Config_4700(12) = &H0
        InitValue_Config_4700(13) = &H0
        InitValue_Config_4700(14) = &H0
        InitValue_Config_4700(15) = &H0
        InitValue_Config_4700(16) = &H0
        InitValue_Config_4700(17) = &H0
        InitValue_Config_4700(18) = &H0
        InitValue_Config_4700(19) = &H0
        InitValue_Config_4700(20) = &H7777
        InitValue_Config_4700(21) = &H2E77
        InitValue_Config_4700(22) = &H6F6D
        InitValue_Config_4700(23) = &H696E
        InitValue_Config_4700(24) = &H6F74
        InitValue_Config_4700(25) = &H7972
        InitValue_Config_4700(26) = &H6E75
        InitValue_Config_4700(27) = &H632E
        InitValue_Config_4700(28) = &H6D6F
        InitValue_Config_4700(29) = &H0
        InitValue_Config_4700(30) = &H0
        InitValue_Config_4700(31) = &H0
        InitValue_Config_4700(32) = &H0
        InitValue_Config_4700(33) = &H0
        InitValue_Config_4700(34) = &H0
        InitValue_Config_4700(35) = &H0
        InitValue_Config_4700(36) = &H0
        InitValue_Config_4700(37) = &H0
        InitValue_Config_4700(38) = &H0
        InitValue_Config_4700(39) = &H0
        InitValue_Config_4700(40) = &H6D53
        InitValue_Config_4700(41) = &H7261
        InitValue_Config_4700(42) = &H4774
        InitValue_Config_4700(43) = &H6E65
        InitValue_Config_4700(44) = &H4820
        InitValue_Config_4700(45) = &H4D47
        InitValue_Config_4700(46) = &H3136
        InitValue_Config_4700(47) = &H3030
        InitValue_Config_4700(48) = &H544C
        InitValue_Config_4700(49) = &H0
        InitValue_Config_4700(50) = &H3231
        InitValue_Config_4700(51) = &H3433
        InitValue_Config_4700(52) = &H3635
        InitValue_Config_4700(53) = &H0
        InitValue_Config_4700(54) = &H0
        InitValue_Config_4700(55) = &H0
        InitValue_Config_4700(56) = &H0
        InitValue_Config_4700(57) = &H0
        InitValue_Config_4700(58) = &H5B
        InitValue_Config_4700(59) = &HC21C
        InitValue_Config_4700(60) = &H6C4
        InitValue_Config_4700(61) = &H8E1
        InitValue_Config_4700(62) = &H213
        InitValue_Config_4700(63) = &H3E8
        InitValue_Config_4700(64) = &H0
        InitValue_Config_4700(65) = &HA
        InitValue_Config_4700(66) = &H5

        ' The objects are built only after both arrays are filled, so the new tables start from
        ' this call's defaults. Each call stores a new BigConfig in the module field, and any code
        ' still holding the earlier object keeps seeing that earlier object. The address of each
        ' table comes from Mod_Enum_6100LT.
        BigConfig_4000 = New BigConfig(InitValue_Config_4000, Mod_Enum_6100LT.Addr_Config_4000, 26, "Config_4000")
        ' The counts 26 and 67 passed here are the array lengths. If either array is resized, the
        ' count passed here must change with it, so the table and its word count stay the same
        ' size.
        BigConfig_4700 = New BigConfig(InitValue_Config_4700, Mod_Enum_6100LT.Addr_Config_4700, 67, "Config_4700")
    End Sub

End Module
