' Fills the factory-default tables for the two configuration blocks, then wraps each table in a
' BigConfig value along with its start address and length. SetInitvalue must run before
' BigConfig_1000 or BigConfig_1106 is read, because both stay unset until then. Each array index
' is the ordinal of the member with the same meaning in Config_1000 or Config_1106, so those enums
' give the meaning of every slot.
Option Strict Off
Option Explicit On

Module Initvalue_1790N
    ''' <summary>
    ''' 84 slots, indices 0 to 83, one per Config_1000 member; starting at Addr_Config_1000 = 1000
    ''' they cover addresses 1000 to 1083, ending just before Addr_Adjust_1084.
    ''' </summary>
    Public InitValue_Config_1000(83) As UInt16
    ''' <summary>
    ''' 48 slots for the three 8-point sensor curves; starting at address 1106 they cover 1106 to
    ''' 1153.
    ''' </summary>
    Public InitValue_Config_1106(47) As UInt16

    ''' <summary>
    ''' Assigns every slot, zeros included, and then builds both BigConfig values; calling it again
    ''' overwrites any change made to these arrays since the last call.
    ''' </summary>
    Public Sub SetInitvalue()
        InitValue_Config_1000(0) = 0											'0
        InitValue_Config_1000(1) = 0											'1
        InitValue_Config_1000(2) = 0											'2
        InitValue_Config_1000(3) = 0											'3
        InitValue_Config_1000(4) = 0											'4
        InitValue_Config_1000(5) = 0											'5
        ' From index 6 come the timing settings: per Config_1000, 6 is 开机延时, 7 is 停机延时 and 8 is
        ' 起动次数.
        InitValue_Config_1000(6) = 1											'6
        InitValue_Config_1000(7) = 1											'7
        InitValue_Config_1000(8) = 3											'8
        InitValue_Config_1000(9) = 0											'9
        InitValue_Config_1000(10) = 8											'10
        InitValue_Config_1000(11) = 10											'11
        InitValue_Config_1000(12) = 10											'12
        InitValue_Config_1000(13) = 0											'13
        InitValue_Config_1000(14) = 10											'14
        InitValue_Config_1000(15) = 10											'15
        InitValue_Config_1000(16) = 0											'16
        InitValue_Config_1000(17) = 20											'17
        InitValue_Config_1000(18) = 0											'18
        InitValue_Config_1000(19) = 0											'19
        ' Index 20 is 发动机齿数 and 21 is 发电机极数.
        InitValue_Config_1000(20) = 118											'20
        InitValue_Config_1000(21) = 4											'21
        InitValue_Config_1000(22) = 100											'22
        InitValue_Config_1000(23) = 264											'23
        InitValue_Config_1000(24) = 196											'24
        InitValue_Config_1000(25) = 1200											'25
        InitValue_Config_1000(26) = 1710											'26
        InitValue_Config_1000(27) = 450											'27
        InitValue_Config_1000(28) = 570											'28
        InitValue_Config_1000(29) = 98											'29
        InitValue_Config_1000(30) = 103											'30
        InitValue_Config_1000(31) = 10											'31
        InitValue_Config_1000(32) = 0											'32
        InitValue_Config_1000(33) = 0											'33
        InitValue_Config_1000(34) = 0											'34
        InitValue_Config_1000(35) = 0											'35
        InitValue_Config_1000(36) = 0											'36
        InitValue_Config_1000(37) = 0											'37
        InitValue_Config_1000(38) = 0											'38
        InitValue_Config_1000(39) = 0											'39
        ' Indices 40 and 41 are the battery-voltage thresholds 电池电压过高阈值 and 电池电压过低阈值.
        InitValue_Config_1000(40) = 330											'40
        InitValue_Config_1000(41) = 80											'41
        InitValue_Config_1000(42) = 0											'42
        InitValue_Config_1000(43) = 0											'43
        InitValue_Config_1000(44) = 0											'44
        InitValue_Config_1000(45) = 0											'45
        ' Indices 46 to 50 are the current settings: 电流互感器变比, 满载电流, 过流百分比, 过流延时 and 过流动作.
        InitValue_Config_1000(46) = 500											'46
        InitValue_Config_1000(47) = 5000											'47
        InitValue_Config_1000(48) = 120											'48
        InitValue_Config_1000(49) = 60											'49
        InitValue_Config_1000(50) = 0											'50
        InitValue_Config_1000(51) = 0											'51
        InitValue_Config_1000(52) = 1											'52
        InitValue_Config_1000(53) = 3											'53
        InitValue_Config_1000(54) = 2											'54
        InitValue_Config_1000(55) = 0											'55
        InitValue_Config_1000(56) = 0											'56
        InitValue_Config_1000(57) = 0											'57
        InitValue_Config_1000(58) = 4											'58
        InitValue_Config_1000(59) = 20											'59
        InitValue_Config_1000(60) = 0											'60
        InitValue_Config_1000(61) = 0											'61
        InitValue_Config_1000(62) = 0											'62
        InitValue_Config_1000(63) = 0											'63
        InitValue_Config_1000(64) = 0											'64
        InitValue_Config_1000(65) = 0											'65
        InitValue_Config_1000(66) = 0											'66
        InitValue_Config_1000(67) = 0											'67
        InitValue_Config_1000(68) = 0											'68
        InitValue_Config_1000(69) = 0											'69
        InitValue_Config_1000(70) = 0											'70
        ' Index 71 is 模块地址; its default of 1 equals WorkNum.
        InitValue_Config_1000(71) = 1											'71
        InitValue_Config_1000(72) = 0											'72
        ' Index 73 is 口令; its default of 318 equals ContrPassword.
        InitValue_Config_1000(73) = 318											'73
        InitValue_Config_1000(74) = 1											'74
        InitValue_Config_1000(75) = 360											'75
        InitValue_Config_1000(76) = 140											'76
        InitValue_Config_1000(77) = 200											'77
        InitValue_Config_1000(78) = 0											'78
        InitValue_Config_1000(79) = 0											'79
        InitValue_Config_1000(80) = 2											'80
        ' Indices 81 and 82 are 水温类型 and 油压类型. Both default to 6, and the curve points below equal
        ' column 6 of Edit_TemIn_Curve and Edit_OilIn_Curve.
        InitValue_Config_1000(81) = 6											'81
        InitValue_Config_1000(82) = 6											'82
        InitValue_Config_1000(83) = 0											'83

        ' In the Config_1106 layout, each of the three sensors has 16 values: first its eight X
        ' values, then its eight Y values. Point k pairs index k with index k+8 within its block;
        ' for example, water temperature point 2 is X = 17 at index 1 and Y = 130 at index 9.
        InitValue_Config_1106(0) = 0 			'水温第1个点X
        InitValue_Config_1106(1) = 17 			'水温第2个点X
        InitValue_Config_1106(2) = 28 			'水温第3个点X
        InitValue_Config_1106(3) = 36 			'水温第4个点X
        InitValue_Config_1106(4) = 64 			'水温第5个点X
        InitValue_Config_1106(5) = 128 			'水温第6个点X
        InitValue_Config_1106(6) = 288			'水温第7个点X
        InitValue_Config_1106(7) = 732			'水温第8个点X
        InitValue_Config_1106(8) = 180 			'水温第1个点Y
        InitValue_Config_1106(9) = 130 			'水温第2个点Y
        InitValue_Config_1106(10) = 110 			'水温第3个点Y
        InitValue_Config_1106(11) = 100 			'水温第4个点Y
        InitValue_Config_1106(12) = 80 			'水温第5个点Y
        InitValue_Config_1106(13) = 60 			'水温第6个点Y
        InitValue_Config_1106(14) = 40			'水温第7个点Y
        InitValue_Config_1106(15) = 20		    '水温第8个点Y
        ' The oil pressure block starts at index 16; its X values rise from 15 to 200 while its Y
        ' values rise from 0 to 1000.
        InitValue_Config_1106(16) = 15			'油压第1个点X
        InitValue_Config_1106(17) = 24			'油压第2个点X
        InitValue_Config_1106(18) = 48			'油压第3个点X
        InitValue_Config_1106(19) = 88			'油压第4个点X
        InitValue_Config_1106(20) = 119			'油压第5个点X
        InitValue_Config_1106(21) = 149			'油压第6个点X
        InitValue_Config_1106(22) = 177			'油压第7个点X
        InitValue_Config_1106(23) = 200			'油压第8个点X
        InitValue_Config_1106(24) = 0 			'油压第1个点Y
        InitValue_Config_1106(25) = 0 			'油压第2个点Y
        InitValue_Config_1106(26) = 200 			'油压第3个点Y
        InitValue_Config_1106(27) = 400 			'油压第4个点Y
        InitValue_Config_1106(28) = 600			'油压第5个点Y
        InitValue_Config_1106(29) = 800 			'油压第6个点Y
        InitValue_Config_1106(30) = 1000			'油压第7个点Y
        InitValue_Config_1106(31) = 1000		    '油压第8个点Y
        ' The level block starts at index 32 and equals every column of Edit_FuelIn_Curve.
        InitValue_Config_1106(32) = 0 			'液位第1个点X
        InitValue_Config_1106(33) = 20			'液位第2个点X
        InitValue_Config_1106(34) = 40			'液位第3个点X
        InitValue_Config_1106(35) = 80			'液位第4个点X
        InitValue_Config_1106(36) = 100			'液位第5个点X
        InitValue_Config_1106(37) = 120 			'液位第6个点X
        InitValue_Config_1106(38) = 160			'液位第7个点X
        InitValue_Config_1106(39) = 200			'液位第8个点X
        InitValue_Config_1106(40) = 0			'液位第1个点Y
        InitValue_Config_1106(41) = 10 			'液位第2个点Y
        InitValue_Config_1106(42) = 20 			'液位第3个点Y
        InitValue_Config_1106(43) = 40			'液位第4个点Y
        InitValue_Config_1106(44) = 50 			'液位第5个点Y
        InitValue_Config_1106(45) = 60 			'液位第6个点Y
        InitValue_Config_1106(46) = 80			'液位第7个点Y
        InitValue_Config_1106(47) = 100 			'液位第8个点Y

        ' The length argument matches the array size, 84 here and 48 on the next line, which equal
        ' the 总数 members of Config_1000 and Config_1106.
        BigConfig_1000 = New BigConfig(InitValue_Config_1000, Addr_Config_1000, 84, "Config_1000")
        BigConfig_1106 = New BigConfig(InitValue_Config_1106, Addr_Config_1106, 48, "Config_1106")
    End Sub
End Module
