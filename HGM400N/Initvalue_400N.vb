''' <summary>
''' Fills three fixed-size UInt16 tables with default setting values, then wraps each table in a new
''' BigConfig object together with its start address, its entry count and a label. Within this
''' module, SetInitvalue is the only place that assigns BigConfig_1000, BigConfig_1101 and
''' BigConfig_2000. Each table's length equals the 总数 of the matching Config enum in Mod_Enum_400N,
''' so position n of a table lines up with the nth member of that enum. The start addresses
''' Addr_Config_1000, Addr_Config_1101 and Addr_Config_2000 also come from that module.
''' </summary>
Module Initvalue_400N
    ''' <summary>
    ''' Upper bound 83 gives 84 entries, the same as Config_1000.总数. Index 0 therefore matches
    ''' 市电正常延时 and index 83 matches 液位类型.
    ''' </summary>
    Public InitValue_Config_1000(83) As UInt16
    ''' <summary>
    ''' Upper bound 68 gives 69 entries, matching Config_1101.总数: five single settings plus four
    ''' curves of eight X and eight Y points (5 + 4 × 16 = 69).
    ''' </summary>
    Public InitValue_Config_1101(68) As UInt16
    ''' <summary>
    ''' Upper bound 49 gives 50 entries, matching Config_2000.总数, so index 49 lines up with 欠压延时.
    ''' </summary>
    Public InitValue_Config_2000(49) As UInt16
    ''' <summary>
    ''' 定义设置参数初值
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub SetInitvalue()

        ' Indexes follow Config_1000 order. The mains pair at 2 and 3 holds 184 then 276. The
        ' generator pair at 23 and 24 holds 276 then 184, because that enum lists 发电过压停机阈值 before
        ' 发电欠压停机阈值. Keep that swap when editing either pair.
        InitValue_Config_1000(0) = 10
        InitValue_Config_1000(1) = 5
        InitValue_Config_1000(2) = 184
        InitValue_Config_1000(3) = 276
        InitValue_Config_1000(4) = 10
        InitValue_Config_1000(5) = 98
        InitValue_Config_1000(6) = 1
        InitValue_Config_1000(7) = 1
        InitValue_Config_1000(8) = 3
        InitValue_Config_1000(9) = 0
        InitValue_Config_1000(10) = 8
        InitValue_Config_1000(11) = 10
        InitValue_Config_1000(12) = 10
        InitValue_Config_1000(13) = 0
        InitValue_Config_1000(14) = 10
        InitValue_Config_1000(15) = 10
        InitValue_Config_1000(16) = 0
        InitValue_Config_1000(17) = 20
        InitValue_Config_1000(18) = 0
        InitValue_Config_1000(19) = 50
        InitValue_Config_1000(20) = 1180
        InitValue_Config_1000(21) = 4
        InitValue_Config_1000(22) = 100
        InitValue_Config_1000(23) = 276
        InitValue_Config_1000(24) = 184
        InitValue_Config_1000(25) = 1200
        InitValue_Config_1000(26) = 1710
        InitValue_Config_1000(27) = 400
        InitValue_Config_1000(28) = 570
        InitValue_Config_1000(29) = 98
        InitValue_Config_1000(30) = 103
        InitValue_Config_1000(31) = 10
        InitValue_Config_1000(32) = 50
        InitValue_Config_1000(33) = 80
        InitValue_Config_1000(34) = 0
        InitValue_Config_1000(35) = 0
        InitValue_Config_1000(36) = 0
        InitValue_Config_1000(37) = 0
        InitValue_Config_1000(38) = 0
        InitValue_Config_1000(39) = 60
        InitValue_Config_1000(40) = 330
        InitValue_Config_1000(41) = 80
        InitValue_Config_1000(42) = 25
        InitValue_Config_1000(43) = 1
        InitValue_Config_1000(44) = 1
        InitValue_Config_1000(45) = 1
        InitValue_Config_1000(46) = 500
        InitValue_Config_1000(47) = 500
        InitValue_Config_1000(48) = 120
        InitValue_Config_1000(49) = 30
        InitValue_Config_1000(50) = 1
        InitValue_Config_1000(51) = 8
        InitValue_Config_1000(52) = 14
        InitValue_Config_1000(53) = 2
        InitValue_Config_1000(54) = 3
        InitValue_Config_1000(55) = 5
        InitValue_Config_1000(56) = 6
        InitValue_Config_1000(57) = 1
        ' Indexes 58 to 67 alternate between each 输入口N设置 and its 输入口N输入延时. Each even index is a
        ' setting (1, 2, 10, 11, 12) and the odd index after it is that input's delay (20 each).
        InitValue_Config_1000(58) = 1
        InitValue_Config_1000(59) = 20
        InitValue_Config_1000(60) = 2
        InitValue_Config_1000(61) = 20
        InitValue_Config_1000(62) = 10
        InitValue_Config_1000(63) = 20
        InitValue_Config_1000(64) = 11
        InitValue_Config_1000(65) = 20
        InitValue_Config_1000(66) = 12
        InitValue_Config_1000(67) = 20
        InitValue_Config_1000(68) = 0
        InitValue_Config_1000(69) = 0
        InitValue_Config_1000(70) = 0
        InitValue_Config_1000(71) = 1
        InitValue_Config_1000(72) = 1
        InitValue_Config_1000(73) = 318
        InitValue_Config_1000(74) = 2
        InitValue_Config_1000(75) = 360
        InitValue_Config_1000(76) = 140
        InitValue_Config_1000(77) = 200
        InitValue_Config_1000(78) = 1
        InitValue_Config_1000(79) = 0
        InitValue_Config_1000(80) = 0
        InitValue_Config_1000(81) = 8
        InitValue_Config_1000(82) = 8
        InitValue_Config_1000(83) = 3


        ' Config_1101 defaults. Indexes 0 to 4 are single settings. From index 5 on come four
        ' curves, each stored as eight X values followed by eight Y values.
        InitValue_Config_1101(0) = 15400
        InitValue_Config_1101(1) = 20
        InitValue_Config_1101(2) = 250
        InitValue_Config_1101(3) = 0
        InitValue_Config_1101(4) = 0
        ' The 水温 curve starts at index 5. Its X points at 5 to 12 rise from 0 to 3000, while its Y
        ' points at 13 to 20 fall from 140 to 20, so under this default a larger X gives a smaller
        ' Y.
        InitValue_Config_1101(5) = 0
        InitValue_Config_1101(6) = 210
        InitValue_Config_1101(7) = 280
        InitValue_Config_1101(8) = 390
        InitValue_Config_1101(9) = 560
        InitValue_Config_1101(10) = 1160
        InitValue_Config_1101(11) = 2580
        InitValue_Config_1101(12) = 3000
        InitValue_Config_1101(13) = 140
        InitValue_Config_1101(14) = 110
        InitValue_Config_1101(15) = 100
        InitValue_Config_1101(16) = 90
        InitValue_Config_1101(17) = 80
        InitValue_Config_1101(18) = 60
        InitValue_Config_1101(19) = 40
        InitValue_Config_1101(20) = 20
        ' The 油压 curve occupies 21 to 36. Its last two Y points (35 and 36) are both 1000, so the
        ' default curve is flat between X values 1680 and 2000.
        InitValue_Config_1101(21) = 150
        InitValue_Config_1101(22) = 300
        InitValue_Config_1101(23) = 500
        InitValue_Config_1101(24) = 860
        InitValue_Config_1101(25) = 1000
        InitValue_Config_1101(26) = 1320
        InitValue_Config_1101(27) = 1680
        InitValue_Config_1101(28) = 2000
        InitValue_Config_1101(29) = 0
        InitValue_Config_1101(30) = 100
        InitValue_Config_1101(31) = 200
        InitValue_Config_1101(32) = 400
        InitValue_Config_1101(33) = 500
        InitValue_Config_1101(34) = 700
        InitValue_Config_1101(35) = 1000
        InitValue_Config_1101(36) = 1000
        ' The 液位 curve occupies 37 to 52, with X rising from 0 to 2000 and Y rising from 0 to 100.
        InitValue_Config_1101(37) = 0
        InitValue_Config_1101(38) = 200
        InitValue_Config_1101(39) = 400
        InitValue_Config_1101(40) = 800
        InitValue_Config_1101(41) = 1000
        InitValue_Config_1101(42) = 1200
        InitValue_Config_1101(43) = 1600
        InitValue_Config_1101(44) = 2000
        InitValue_Config_1101(45) = 0
        InitValue_Config_1101(46) = 10
        InitValue_Config_1101(47) = 20
        InitValue_Config_1101(48) = 40
        InitValue_Config_1101(49) = 50
        InitValue_Config_1101(50) = 60
        InitValue_Config_1101(51) = 80
        InitValue_Config_1101(52) = 100
        ' The 可编程传感器 curve at 53 to 68 repeats the 水温 values from 5 to 20 point for point. These
        ' are separate entries, so changing one default leaves the other unchanged.
        InitValue_Config_1101(53) = 0
        InitValue_Config_1101(54) = 210
        InitValue_Config_1101(55) = 280
        InitValue_Config_1101(56) = 390
        InitValue_Config_1101(57) = 560
        InitValue_Config_1101(58) = 1160
        InitValue_Config_1101(59) = 2580
        InitValue_Config_1101(60) = 3000
        InitValue_Config_1101(61) = 140
        InitValue_Config_1101(62) = 110
        InitValue_Config_1101(63) = 100
        InitValue_Config_1101(64) = 90
        InitValue_Config_1101(65) = 80
        InitValue_Config_1101(66) = 60
        InitValue_Config_1101(67) = 40
        InitValue_Config_1101(68) = 20

        ' Config_2000 defaults, in enum order. For example, index 29 (过功率阈值) is 304 and index 30
        ' (过功率返回值) is 290, so the default return value sits 14 below the threshold.
        InitValue_Config_2000(0) = 0
        InitValue_Config_2000(1) = 0
        InitValue_Config_2000(2) = 0
        InitValue_Config_2000(3) = 50
        InitValue_Config_2000(4) = 55
        InitValue_Config_2000(5) = 60
        InitValue_Config_2000(6) = 0
        InitValue_Config_2000(7) = 0
        InitValue_Config_2000(8) = 0
        InitValue_Config_2000(9) = 1
        InitValue_Config_2000(10) = 0
        InitValue_Config_2000(11) = 0
        InitValue_Config_2000(12) = 0
        InitValue_Config_2000(13) = 30
        InitValue_Config_2000(14) = 0
        InitValue_Config_2000(15) = 0
        InitValue_Config_2000(16) = 1
        InitValue_Config_2000(17) = 0
        InitValue_Config_2000(18) = 0
        InitValue_Config_2000(19) = 0
        InitValue_Config_2000(20) = 30
        InitValue_Config_2000(21) = 0
        InitValue_Config_2000(22) = 17
        InitValue_Config_2000(23) = 7
        InitValue_Config_2000(24) = 9
        InitValue_Config_2000(25) = 0
        InitValue_Config_2000(26) = 0
        InitValue_Config_2000(27) = 10
        InitValue_Config_2000(28) = 0
        InitValue_Config_2000(29) = 304
        InitValue_Config_2000(30) = 290
        InitValue_Config_2000(31) = 5
        InitValue_Config_2000(32) = 0
        InitValue_Config_2000(33) = 1000
        InitValue_Config_2000(34) = 0
        InitValue_Config_2000(35) = 0
        InitValue_Config_2000(36) = 36
        InitValue_Config_2000(37) = 0
        InitValue_Config_2000(38) = 253
        InitValue_Config_2000(39) = 550
        InitValue_Config_2000(40) = 110
        InitValue_Config_2000(41) = 193
        InitValue_Config_2000(42) = 420
        InitValue_Config_2000(43) = 0
        InitValue_Config_2000(44) = 95
        InitValue_Config_2000(45) = 124
        InitValue_Config_2000(46) = 0
        InitValue_Config_2000(47) = 95
        InitValue_Config_2000(48) = 100
        InitValue_Config_2000(49) = 20

        ' These objects are built only after all three arrays are filled, so each BigConfig
        ' receives complete defaults. The third argument equals the array length: 84, 69 and 50.
        ' Each call to SetInitvalue creates new objects and replaces whatever these variables held
        ' before.
        BigConfig_1000 = New BigConfig(InitValue_Config_1000, Addr_Config_1000, CUShort(Config_1000.总数), "Config_1000")
        BigConfig_1101 = New BigConfig(InitValue_Config_1101, Addr_Config_1101, CUShort(Config_1101.总数), "Config_1101")
        BigConfig_2000 = New BigConfig(InitValue_Config_2000, Addr_Config_2000, CUShort(Config_2000.总数), "Config_2000")

    End Sub


End Module
