''' <summary>
''' Holds the default setting tables for FPC2000M_D as public module-level UInt16 arrays, one array
''' per configuration area, with the area number in each name. SetInitvalue first writes fixed
''' default values into these arrays. It then wraps each array in a BigConfig object, together with
''' an address constant from Mod_Enum_FPC2000M_D, an element count and a name string, and stores the
''' object in the matching field of Define_FPC2000M_D. The arrays and those fields are shared state,
''' so any code that reads them needs SetInitvalue to have run first. A second call rewrites every
''' assigned element and replaces all twenty BigConfig objects.
''' </summary>
Module Initvalue_FPC2000M_D
    ''' <summary>
    ''' Each array is declared by its upper bound, so InitValue_Config_2000(27) holds 28 elements,
    ''' indices 0 to 27. The BigConfig call for each array later passes this bound plus one as its
    ''' length, so resizing a declaration also means changing that length argument.
    ''' </summary>
    Public InitValue_Config_2000(27) As UInt16      '配置区 定值菜单               缩写 _2000
    Public InitValue_Config_2100(76) As UInt16      '配置区 定值 差动速断保护定值  缩写 _2100
    Public InitValue_Config_2500(7) As UInt16       '配置区 遥信数值定义           缩写 _2500 FCP屏蔽退出
    Public InitValue_Config_2700(13) As UInt16      '配置区 TV                     缩写 _2700 TV定值区
    Public InitValue_Config_2800(20) As UInt16      '配置区 定值 差动速断 TA定值   缩写 _2800
    Public InitValue_Config_2900(95) As UInt16      '配置区 压板定值               缩写 _2900
    Public InitValue_Config_3100(13) As UInt16      '配置区 模数转换AD_Gen1        缩写 _3100
    Public InitValue_Config_3200(17) As UInt16      '配置区 光隔输入FGI            缩写 _3200
    ''' <summary>
    ''' This array holds 120 elements, but SetInitvalue writes only indices 0 to 26. The other 93
    ''' keep the UInt16 default of zero from module start, or whatever a caller stored in them
    ''' before a repeat call.
    ''' </summary>
    Public InitValue_Config_5000(119) As UInt16     '配置区 故录定值               缩写 _5000

    ''' <summary>
    ''' The seven arrays from _3500 to _3764 each hold 22 elements, and SetInitvalue fills every one
    ''' of them with the same 22-value table. They are separate arrays, so editing one block of
    ''' assignments changes only that table.
    ''' </summary>
    Public InitValue_Config_3500(21) As UInt16      '配置区 TA二次额定值整定       缩写 _3500
    Public InitValue_Config_3544(21) As UInt16      '            TA二次相角整定    缩写 _3544
    Public InitValue_Config_3588(21) As UInt16      '            TA二次零序偏移    缩写 _3588
    Public InitValue_Config_3632(21) As UInt16      '            TA二次带载角度    缩写 _3632
    Public InitValue_Config_3676(21) As UInt16      '            TA 10% 整定值     缩写 _3676
    Public InitValue_Config_3720(21) As UInt16      '            Τ系数检定值       缩写 _3720
    Public InitValue_Config_3764(21) As UInt16      '配置区 TA一次额定值（氮刀）   缩写 _3764

    Public InitValue_Config_3808(2) As UInt16       '配置区 直流采样               缩写 _3808
    ''' <summary>
    ''' An upper bound of 0 gives a single element, which matches the length 1 passed when its
    ''' BigConfig is built.
    ''' </summary>
    Public InitValue_Config_3811(0) As UInt16       'AD  编码器定值           缩写 _3811
    Public InitValue_Config_3400(11) As UInt16      '配置区 逻辑节点地址定义定值   缩写 _3400 用于CRC校验
    Public InitValue_Config_6000(7) As UInt16       '配置区 压板数值定义           缩写 _6000
    ''' <summary>
    ''' Fills every table first and only then constructs the BigConfig objects, so each BigConfig is
    ''' handed an array that already holds its defaults, whether it copies the array or keeps the
    ''' reference. Elements that have no assignment here are never cleared. A repeat call therefore
    ''' leaves them as they were, while it rewrites the rest and replaces each BigConfig field on
    ''' Define_FPC2000M_D.
    ''' </summary>
    Public Sub SetInitvalue()
            '装置定值表初始化 _2000
            InitValue_Config_2000(0) = 10
            ' Every index from 0 to 27 is written, so no element of the _2000 table keeps a value
            ' from before the call.
            InitValue_Config_2000(1) = 5
            InitValue_Config_2000(2) = 220
            InitValue_Config_2000(3) = 0
            InitValue_Config_2000(4) = 115
            InitValue_Config_2000(5) = 110
            InitValue_Config_2000(6) = 5
            InitValue_Config_2000(7) = 0
            InitValue_Config_2000(8) = 1
            InitValue_Config_2000(9) = 0

            InitValue_Config_2000(10) = 80
            InitValue_Config_2000(11) = 85
            InitValue_Config_2000(12) = 10
            InitValue_Config_2000(13) = 0
            InitValue_Config_2000(14) = 1
            InitValue_Config_2000(15) = 500
            InitValue_Config_2000(16) = 0
            InitValue_Config_2000(17) = 110
            InitValue_Config_2000(18) = 104
            InitValue_Config_2000(19) = 5
            InitValue_Config_2000(20) = 0
            InitValue_Config_2000(21) = 1


            InitValue_Config_2000(22) = 0


            InitValue_Config_2000(23) = 90
            InitValue_Config_2000(24) = 96
            InitValue_Config_2000(25) = 3
            InitValue_Config_2000(26) = 0
            InitValue_Config_2000(27) = 1

            '保护定值表初始化 _2100
            InitValue_Config_2100(0) = 275
            ' All 77 elements of _2100 are written. The first seven values form a block of their
            ' own, and the first three pairs in it are equal: 275/275, 255/255 and 4/4, followed
            ' by 1 at index 6.
            InitValue_Config_2100(1) = 275
            InitValue_Config_2100(2) = 255
            InitValue_Config_2100(3) = 255
            InitValue_Config_2100(4) = 4
            InitValue_Config_2100(5) = 4
            InitValue_Config_2100(6) = 1

            ' From index 7 the values run in six-element groups that come in identical pairs. For
            ' example, 7–12 and 13–18 both hold 205, 215, 60, 0, 1, 1; likewise 19–24 equals
            ' 25–30, 31–36 equals 37–42 and 43–48 equals 49–54. Editing one group of a pair leaves
            ' its twin unchanged.
            InitValue_Config_2100(7) = 205
            InitValue_Config_2100(8) = 215
            InitValue_Config_2100(9) = 60
            InitValue_Config_2100(10) = 0
            InitValue_Config_2100(11) = 1
            InitValue_Config_2100(12) = 1

            InitValue_Config_2100(13) = 205
            InitValue_Config_2100(14) = 215
            InitValue_Config_2100(15) = 60
            InitValue_Config_2100(16) = 0
            InitValue_Config_2100(17) = 1
            InitValue_Config_2100(18) = 1

            InitValue_Config_2100(19) = 285
            InitValue_Config_2100(20) = 275
            InitValue_Config_2100(21) = 60
            InitValue_Config_2100(22) = 0
            InitValue_Config_2100(23) = 1
            InitValue_Config_2100(24) = 1

            InitValue_Config_2100(25) = 285
            InitValue_Config_2100(26) = 275
            InitValue_Config_2100(27) = 60
            InitValue_Config_2100(28) = 0
            InitValue_Config_2100(29) = 1
            InitValue_Config_2100(30) = 1


            InitValue_Config_2100(31) = 200
            InitValue_Config_2100(32) = 210
            InitValue_Config_2100(33) = 10
            InitValue_Config_2100(34) = 0
            InitValue_Config_2100(35) = 1
            InitValue_Config_2100(36) = 1

            InitValue_Config_2100(37) = 200
            InitValue_Config_2100(38) = 210
            InitValue_Config_2100(39) = 10
            InitValue_Config_2100(40) = 0
            InitValue_Config_2100(41) = 1
            InitValue_Config_2100(42) = 1


            InitValue_Config_2100(43) = 300
            InitValue_Config_2100(44) = 285
            InitValue_Config_2100(45) = 10
            InitValue_Config_2100(46) = 0
            InitValue_Config_2100(47) = 1
            InitValue_Config_2100(48) = 1

            InitValue_Config_2100(49) = 300
            InitValue_Config_2100(50) = 285
            InitValue_Config_2100(51) = 10
            InitValue_Config_2100(52) = 0
            InitValue_Config_2100(53) = 1
            InitValue_Config_2100(54) = 1

            ' Group 55–60 holds 120, 115, 10, 0, 1, 1, and indices 61–65 repeat its first five
            ' values. The next value, at index 66, begins the closing block.
            InitValue_Config_2100(55) = 120
            InitValue_Config_2100(56) = 115
            InitValue_Config_2100(57) = 10
            InitValue_Config_2100(58) = 0
            InitValue_Config_2100(59) = 1
            InitValue_Config_2100(60) = 1

            InitValue_Config_2100(61) = 120
            InitValue_Config_2100(62) = 115
            InitValue_Config_2100(63) = 10
            InitValue_Config_2100(64) = 0
            InitValue_Config_2100(65) = 1


            ' Indices 66 to 76 do not follow the six-value layout above. Index 76 is the last
            ' element of the 77-element array, so nothing in _2100 is left unwritten.
            InitValue_Config_2100(66) = 60
            InitValue_Config_2100(67) = 1
            InitValue_Config_2100(68) = 20
            InitValue_Config_2100(69) = 0
            InitValue_Config_2100(70) = 1
            InitValue_Config_2100(71) = 1
            InitValue_Config_2100(72) = 5
            InitValue_Config_2100(73) = 0
            InitValue_Config_2100(74) = 1
            InitValue_Config_2100(75) = 5
            InitValue_Config_2100(76) = 0

            '遥信定值表初始化 _2500
            '2015微机管理规定不需要保留“断路器闭锁重合闸”压板和相应的开入回路。取消模块不设置断路器
            '闭锁重合闸功能，将“遥信数值定义2500菜单”中的“断路器闭锁重合闸”定值屏蔽。
            InitValue_Config_2500(0) = 0
            ' Of the eight _2500 values, only index 3 (1) and index 6 (30) are non-zero.
            InitValue_Config_2500(1) = 0
            InitValue_Config_2500(2) = 0
            InitValue_Config_2500(3) = 1
            InitValue_Config_2500(4) = 0
            InitValue_Config_2500(5) = 0
            InitValue_Config_2500(6) = 30
            InitValue_Config_2500(7) = 0

            '装置电压表初始化 _2700
            InitValue_Config_2700(0) = 10
            ' _2700 is declared with 14 elements, but only indices 0 to 12 are written here. Index
            ' 13 keeps its earlier value, zero on the first call, and is still included in the
            ' length 14 given to its BigConfig.
            InitValue_Config_2700(1) = 1
            InitValue_Config_2700(2) = 1
            InitValue_Config_2700(3) = 10
            InitValue_Config_2700(4) = 20
            InitValue_Config_2700(5) = 20

            InitValue_Config_2700(6) = 0
            InitValue_Config_2700(7) = 2
            InitValue_Config_2700(8) = 8
            InitValue_Config_2700(9) = 10
            InitValue_Config_2700(10) = 6
            InitValue_Config_2700(11) = 30
            InitValue_Config_2700(12) = 2

            '保护定值表初始化 _2800
            InitValue_Config_2800(0) = 1180
            ' All 21 elements of _2800 are written. The largest values, 1650 and 1620 at indices 4
            ' and 5, are far inside the UInt16 range of 0 to 65535.
            InitValue_Config_2800(1) = 360
            InitValue_Config_2800(2) = 0
            InitValue_Config_2800(3) = 1
            InitValue_Config_2800(4) = 1650
            InitValue_Config_2800(5) = 1620
            InitValue_Config_2800(6) = 5
            InitValue_Config_2800(7) = 1
            InitValue_Config_2800(8) = 1
            InitValue_Config_2800(9) = 0
            InitValue_Config_2800(10) = 1290
            InitValue_Config_2800(11) = 1350
            InitValue_Config_2800(12) = 5
            InitValue_Config_2800(13) = 0
            InitValue_Config_2800(14) = 0
            InitValue_Config_2800(15) = 0
            InitValue_Config_2800(16) = 0
            InitValue_Config_2800(17) = 10
            InitValue_Config_2800(18) = 5
            InitValue_Config_2800(19) = 0
            InitValue_Config_2800(20) = 0

            '压板定值表初始化 _2900
            For i As Integer = 0 To 95
                InitValue_Config_2900(i) = 1
            Next
            ' Zeroes go to indices 4 and 13, then to every third index from 25 to 94. That run is
            ' 25, 28, …, 94, which is (94 − 25) / 3 + 1 = 24 entries, so 26 entries end as 0 and
            ' the other 70 stay 1.
            InitValue_Config_2900(4) = 0
            InitValue_Config_2900(13) = 0
            InitValue_Config_2900(25) = 0
            InitValue_Config_2900(28) = 0
            InitValue_Config_2900(31) = 0
            InitValue_Config_2900(34) = 0
            InitValue_Config_2900(37) = 0
            InitValue_Config_2900(40) = 0
            InitValue_Config_2900(43) = 0
            InitValue_Config_2900(46) = 0
            InitValue_Config_2900(49) = 0
            InitValue_Config_2900(52) = 0
            InitValue_Config_2900(55) = 0
            InitValue_Config_2900(58) = 0
            InitValue_Config_2900(61) = 0
            InitValue_Config_2900(64) = 0
            InitValue_Config_2900(67) = 0
            InitValue_Config_2900(70) = 0
            InitValue_Config_2900(73) = 0
            InitValue_Config_2900(76) = 0
            InitValue_Config_2900(79) = 0
            InitValue_Config_2900(82) = 0
            InitValue_Config_2900(85) = 0
            InitValue_Config_2900(88) = 0
            InitValue_Config_2900(91) = 0
            InitValue_Config_2900(94) = 0

            '模数转换AD _3100
            InitValue_Config_3100(0) = 7
            ' The 14 values of _3100 are laid out as seven pairs. Even indices hold 7, 3, 8, 9,
            ' 10, 14, 16; odd indices hold 0, except index 3, which holds 1.
            InitValue_Config_3100(1) = 0
            InitValue_Config_3100(2) = 3
            InitValue_Config_3100(3) = 1
            InitValue_Config_3100(4) = 8
            InitValue_Config_3100(5) = 0
            InitValue_Config_3100(6) = 9
            InitValue_Config_3100(7) = 0
            InitValue_Config_3100(8) = 10
            InitValue_Config_3100(9) = 0
            InitValue_Config_3100(10) = 14
            InitValue_Config_3100(11) = 0
            InitValue_Config_3100(12) = 16
            InitValue_Config_3100(13) = 0

            '光隔输入FGI _3200
            InitValue_Config_3200(0) = 0
            ' In _3200, odd indices 1, 3, 5, 7, 9 hold the counting values 1 to 5, while even
            ' indices 0 to 8 and all of 10 to 17 are 0. Every one of the 18 elements is written.
            InitValue_Config_3200(1) = 1
            InitValue_Config_3200(2) = 0
            InitValue_Config_3200(3) = 2
            InitValue_Config_3200(4) = 0
            InitValue_Config_3200(5) = 3
            InitValue_Config_3200(6) = 0
            InitValue_Config_3200(7) = 4
            InitValue_Config_3200(8) = 0
            InitValue_Config_3200(9) = 5
            InitValue_Config_3200(10) = 0
            InitValue_Config_3200(11) = 0
            InitValue_Config_3200(12) = 0
            InitValue_Config_3200(13) = 0
            InitValue_Config_3200(14) = 0
            InitValue_Config_3200(15) = 0
            InitValue_Config_3200(16) = 0
            InitValue_Config_3200(17) = 0

            'TA二次额定值整定 _3500
            InitValue_Config_3500(0) = 2
            ' This is the 22-value table repeated in all seven TA arrays: three 2s, two 0s, a
            ' rising run 21, 28, 39, 56, 116, 258, 300 at indices 5–11, a falling run 140 down to
            ' 2 at indices 12–20, and 0 at index 21.
            InitValue_Config_3500(1) = 2
            InitValue_Config_3500(2) = 2
            InitValue_Config_3500(3) = 0
            InitValue_Config_3500(4) = 0
            InitValue_Config_3500(5) = 21
            InitValue_Config_3500(6) = 28
            InitValue_Config_3500(7) = 39
            InitValue_Config_3500(8) = 56
            InitValue_Config_3500(9) = 116
            InitValue_Config_3500(10) = 258
            InitValue_Config_3500(11) = 300
            InitValue_Config_3500(12) = 140
            InitValue_Config_3500(13) = 110
            InitValue_Config_3500(14) = 100
            InitValue_Config_3500(15) = 90
            InitValue_Config_3500(16) = 80
            InitValue_Config_3500(17) = 60
            InitValue_Config_3500(18) = 40
            InitValue_Config_3500(19) = 20
            InitValue_Config_3500(20) = 2
            InitValue_Config_3500(21) = 0

            'TA二次相角整定 _3544
            InitValue_Config_3544(0) = 2
            ' Element for element, this holds the same values as _3500, as do _3588, _3632, _3676,
            ' _3720 and _3764 below. Changing the shared table means editing all seven blocks.
            InitValue_Config_3544(1) = 2
            InitValue_Config_3544(2) = 2
            InitValue_Config_3544(3) = 0
            InitValue_Config_3544(4) = 0
            InitValue_Config_3544(5) = 21
            InitValue_Config_3544(6) = 28
            InitValue_Config_3544(7) = 39
            InitValue_Config_3544(8) = 56
            InitValue_Config_3544(9) = 116
            InitValue_Config_3544(10) = 258
            InitValue_Config_3544(11) = 300
            InitValue_Config_3544(12) = 140
            InitValue_Config_3544(13) = 110
            InitValue_Config_3544(14) = 100
            InitValue_Config_3544(15) = 90
            InitValue_Config_3544(16) = 80
            InitValue_Config_3544(17) = 60
            InitValue_Config_3544(18) = 40
            InitValue_Config_3544(19) = 20
            InitValue_Config_3544(20) = 2
            InitValue_Config_3544(21) = 0

            'TA二次零序偏移 _3588
            InitValue_Config_3588(0) = 2
            InitValue_Config_3588(1) = 2
            InitValue_Config_3588(2) = 2
            InitValue_Config_3588(3) = 0
            InitValue_Config_3588(4) = 0
            InitValue_Config_3588(5) = 21
            InitValue_Config_3588(6) = 28
            InitValue_Config_3588(7) = 39
            InitValue_Config_3588(8) = 56
            InitValue_Config_3588(9) = 116
            InitValue_Config_3588(10) = 258
            InitValue_Config_3588(11) = 300
            InitValue_Config_3588(12) = 140
            InitValue_Config_3588(13) = 110
            InitValue_Config_3588(14) = 100
            InitValue_Config_3588(15) = 90
            InitValue_Config_3588(16) = 80
            InitValue_Config_3588(17) = 60
            InitValue_Config_3588(18) = 40
            InitValue_Config_3588(19) = 20
            InitValue_Config_3588(20) = 2
            InitValue_Config_3588(21) = 0

            'TA二次带载角度 _3632
            InitValue_Config_3632(0) = 2
            InitValue_Config_3632(1) = 2
            InitValue_Config_3632(2) = 2
            InitValue_Config_3632(3) = 0
            InitValue_Config_3632(4) = 0
            InitValue_Config_3632(5) = 21
            InitValue_Config_3632(6) = 28
            InitValue_Config_3632(7) = 39
            InitValue_Config_3632(8) = 56
            InitValue_Config_3632(9) = 116
            InitValue_Config_3632(10) = 258
            InitValue_Config_3632(11) = 300
            InitValue_Config_3632(12) = 140
            InitValue_Config_3632(13) = 110
            InitValue_Config_3632(14) = 100
            InitValue_Config_3632(15) = 90
            InitValue_Config_3632(16) = 80
            InitValue_Config_3632(17) = 60
            InitValue_Config_3632(18) = 40
            InitValue_Config_3632(19) = 20
            InitValue_Config_3632(20) = 2
            InitValue_Config_3632(21) = 0

            'TA 10% 整定值 _3676
            InitValue_Config_3676(0) = 2
            InitValue_Config_3676(1) = 2
            InitValue_Config_3676(2) = 2
            InitValue_Config_3676(3) = 0
            InitValue_Config_3676(4) = 0
            InitValue_Config_3676(5) = 21
            InitValue_Config_3676(6) = 28
            InitValue_Config_3676(7) = 39
            InitValue_Config_3676(8) = 56
            InitValue_Config_3676(9) = 116
            InitValue_Config_3676(10) = 258
            InitValue_Config_3676(11) = 300
            InitValue_Config_3676(12) = 140
            InitValue_Config_3676(13) = 110
            InitValue_Config_3676(14) = 100
            InitValue_Config_3676(15) = 90
            InitValue_Config_3676(16) = 80
            InitValue_Config_3676(17) = 60
            InitValue_Config_3676(18) = 40
            InitValue_Config_3676(19) = 20
            InitValue_Config_3676(20) = 2
            InitValue_Config_3676(21) = 0

            'Τ系数检定值 _3720
            InitValue_Config_3720(0) = 2
            InitValue_Config_3720(1) = 2
            InitValue_Config_3720(2) = 2
            InitValue_Config_3720(3) = 0
            InitValue_Config_3720(4) = 0
            InitValue_Config_3720(5) = 21
            InitValue_Config_3720(6) = 28
            InitValue_Config_3720(7) = 39
            InitValue_Config_3720(8) = 56
            InitValue_Config_3720(9) = 116
            InitValue_Config_3720(10) = 258
            InitValue_Config_3720(11) = 300
            InitValue_Config_3720(12) = 140
            InitValue_Config_3720(13) = 110
            InitValue_Config_3720(14) = 100
            InitValue_Config_3720(15) = 90
            InitValue_Config_3720(16) = 80
            InitValue_Config_3720(17) = 60
            InitValue_Config_3720(18) = 40
            InitValue_Config_3720(19) = 20
            InitValue_Config_3720(20) = 2
            InitValue_Config_3720(21) = 0

            'TA一次额定值 _3764
            InitValue_Config_3764(0) = 2
            InitValue_Config_3764(1) = 2
            InitValue_Config_3764(2) = 2
            InitValue_Config_3764(3) = 0
            InitValue_Config_3764(4) = 0
            InitValue_Config_3764(5) = 21
            InitValue_Config_3764(6) = 28
            InitValue_Config_3764(7) = 39
            InitValue_Config_3764(8) = 56
            InitValue_Config_3764(9) = 116
            InitValue_Config_3764(10) = 258
            InitValue_Config_3764(11) = 300
            InitValue_Config_3764(12) = 140
            InitValue_Config_3764(13) = 110
            InitValue_Config_3764(14) = 100
            InitValue_Config_3764(15) = 90
            InitValue_Config_3764(16) = 80
            InitValue_Config_3764(17) = 60
            InitValue_Config_3764(18) = 40
            InitValue_Config_3764(19) = 20
            InitValue_Config_3764(20) = 2
            InitValue_Config_3764(21) = 0

            '直流采样 _3808
            InitValue_Config_3808(0) = 0
            ' _3808 has three elements, and all of them are written: 0, 700 and 450.
            InitValue_Config_3808(1) = 700
            InitValue_Config_3808(2) = 450

            '故录定值表初始化 _5000
            InitValue_Config_5000(0) = 0
            ' Only 27 of the 120 _5000 entries are written here. 43200 appears at indices 16, 23
            ' and 25, and 266 at 24 and 26, so indices 23–26 form two identical (43200, 266)
            ' pairs.
            InitValue_Config_5000(1) = 0
            InitValue_Config_5000(2) = 0
            InitValue_Config_5000(3) = 0
            InitValue_Config_5000(4) = 0
            InitValue_Config_5000(5) = 300
            InitValue_Config_5000(6) = 1
            InitValue_Config_5000(7) = 2
            InitValue_Config_5000(8) = 0
            InitValue_Config_5000(9) = 0
            InitValue_Config_5000(10) = 2
            InitValue_Config_5000(11) = 0
            InitValue_Config_5000(12) = 0
            InitValue_Config_5000(13) = 300
            InitValue_Config_5000(14) = 80
            InitValue_Config_5000(15) = 0
            InitValue_Config_5000(16) = 43200
            InitValue_Config_5000(17) = 10250
            InitValue_Config_5000(18) = 2048
            InitValue_Config_5000(19) = 476
            InitValue_Config_5000(20) = 770
            ' 65535 is the largest value a UInt16 can hold, so this constant compiles only because
            ' it sits exactly at the type's limit.
            InitValue_Config_5000(21) = 65535
            InitValue_Config_5000(22) = 255
            InitValue_Config_5000(23) = 43200
            InitValue_Config_5000(24) = 266
            InitValue_Config_5000(25) = 43200
            InitValue_Config_5000(26) = 266

            'AD  编码器定值 _3811
            InitValue_Config_3811(0) = 1000

            '装置定值表初始化 _3400
            InitValue_Config_3400(0) = 1
            ' All 12 elements of _3400 are written, indices 0 to 11.
            InitValue_Config_3400(1) = 50
            InitValue_Config_3400(2) = 45
            InitValue_Config_3400(3) = 10
            InitValue_Config_3400(4) = 0
            InitValue_Config_3400(5) = 1
            InitValue_Config_3400(6) = 1
            InitValue_Config_3400(7) = 5
            InitValue_Config_3400(8) = 7
            InitValue_Config_3400(9) = 10
            InitValue_Config_3400(10) = 0
            InitValue_Config_3400(11) = 1

            '压板数值定义初始化 _6000
            InitValue_Config_6000(0) = 1
            ' In _6000, indices 0–4, 6 and 7 are written, but index 5 is never assigned. It keeps
            ' its prior value, zero on the first call.
            InitValue_Config_6000(1) = 2
            InitValue_Config_6000(2) = 0
            InitValue_Config_6000(3) = 0
            InitValue_Config_6000(4) = 0
            InitValue_Config_6000(6) = 10
            InitValue_Config_6000(7) = 11


        ' Each constructor receives the filled array, an address constant, an element count and a
        ' name. The count equals the declared upper bound plus one in every one of the twenty
        ' calls; for example, _2000 is declared (27) and gets 28. Each assignment replaces any
        ' BigConfig object already held in that Define_FPC2000M_D field.
        Define_FPC2000M_D.BigConfig_2000 = New BigConfig(Initvalue_FPC2000M_D.InitValue_Config_2000, Mod_Enum_FPC2000M_D.Addr_2000, 28, "Config_2000")  '参数 地址  长度  名称
        Define_FPC2000M_D.BigConfig_2100 = New BigConfig(Initvalue_FPC2000M_D.InitValue_Config_2100, Mod_Enum_FPC2000M_D.Addr_2100, 77, "Config_2100")  '参数 地址  长度  名称
        Define_FPC2000M_D.BigConfig_2500 = New BigConfig(Initvalue_FPC2000M_D.InitValue_Config_2500, Mod_Enum_FPC2000M_D.Addr_2500, 8, "Config_2500")   '参数 地址  长度  名称
        Define_FPC2000M_D.BigConfig_2700 = New BigConfig(Initvalue_FPC2000M_D.InitValue_Config_2700, Mod_Enum_FPC2000M_D.Addr_2700, 14, "Config_2700")
        Define_FPC2000M_D.BigConfig_2800 = New BigConfig(Initvalue_FPC2000M_D.InitValue_Config_2800, Mod_Enum_FPC2000M_D.Addr_2800, 21, "Config_2800")  '参数  地址  长度  名称
        Define_FPC2000M_D.BigConfig_2900 = New BigConfig(Initvalue_FPC2000M_D.InitValue_Config_2900, Mod_Enum_FPC2000M_D.Addr_2900, 96, "Config_2900")
        Define_FPC2000M_D.BigConfig_3100 = New BigConfig(Initvalue_FPC2000M_D.InitValue_Config_3100, Mod_Enum_FPC2000M_D.Addr_3100, 14, "Config_3100")  '参数 地址 长度  名称
        Define_FPC2000M_D.BigConfig_3200 = New BigConfig(Initvalue_FPC2000M_D.InitValue_Config_3200, Mod_Enum_FPC2000M_D.Addr_3200, 18, "Config_3200")

        ' Length 120 covers the whole _5000 array, including the 93 entries that SetInitvalue
        ' never writes.
        Define_FPC2000M_D.BigConfig_5000 = New BigConfig(Initvalue_FPC2000M_D.InitValue_Config_5000, Mod_Enum_FPC2000M_D.Addr_5000, 120, "Config_5000")  '参数  地址  长度  名称

        ' These seven BigConfig objects are built from separate arrays that hold identical content
        ' but have distinct address constants and names.
        Define_FPC2000M_D.BigConfig_3500 = New BigConfig(Initvalue_FPC2000M_D.InitValue_Config_3500, Mod_Enum_FPC2000M_D.Addr_3500, 22, "Config_3500")
        Define_FPC2000M_D.BigConfig_3544 = New BigConfig(Initvalue_FPC2000M_D.InitValue_Config_3544, Mod_Enum_FPC2000M_D.Addr_3544, 22, "Config_3544")
        Define_FPC2000M_D.BigConfig_3588 = New BigConfig(Initvalue_FPC2000M_D.InitValue_Config_3588, Mod_Enum_FPC2000M_D.Addr_3588, 22, "Config_3588")
        Define_FPC2000M_D.BigConfig_3632 = New BigConfig(Initvalue_FPC2000M_D.InitValue_Config_3632, Mod_Enum_FPC2000M_D.Addr_3632, 22, "Config_3632")
        Define_FPC2000M_D.BigConfig_3676 = New BigConfig(Initvalue_FPC2000M_D.InitValue_Config_3676, Mod_Enum_FPC2000M_D.Addr_3676, 22, "Config_3676")
        Define_FPC2000M_D.BigConfig_3720 = New BigConfig(Initvalue_FPC2000M_D.InitValue_Config_3720, Mod_Enum_FPC2000M_D.Addr_3720, 22, "Config_3720")
        Define_FPC2000M_D.BigConfig_3764 = New BigConfig(Initvalue_FPC2000M_D.InitValue_Config_3764, Mod_Enum_FPC2000M_D.Addr_3764, 22, "Config_3764")
        Define_FPC2000M_D.BigConfig_3808 = New BigConfig(Initvalue_FPC2000M_D.InitValue_Config_3808, Mod_Enum_FPC2000M_D.Addr_3808, 3, "Config_3808")  '参数  地址  长度  名称

        ' Here the BigConfig wraps the single _3811 element, set to 1000 above.
        Define_FPC2000M_D.BigConfig_3811 = New BigConfig(Initvalue_FPC2000M_D.InitValue_Config_3811, Mod_Enum_FPC2000M_D.Addr_3811, 1, "Config_3811")

        ' Length 12 matches the 12 _3400 values written above.
        Define_FPC2000M_D.BigConfig_3400 = New BigConfig(Initvalue_FPC2000M_D.InitValue_Config_3400, Mod_Enum_FPC2000M_D.Addr_3400, 12, "Config_3400")  '参数  地址  长度  名称
        ' Length 8 includes index 5 of _6000, which is passed on with whatever value it already
        ' held.
        Define_FPC2000M_D.BigConfig_6000 = New BigConfig(Initvalue_FPC2000M_D.InitValue_Config_6000, Mod_Enum_FPC2000M_D.Addr_6000, 8, "Config_6000")  '参数  地址  长度  名称

    End Sub
End Module
