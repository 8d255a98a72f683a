''' <summary>
''' Fills seventeen module-level UInt16 arrays with fixed starting values and wraps each array in a
''' new BigConfig together with its matching Addr_Config_ value, an element count and a block name.
''' SetInitvalue is the only method, and it works in three stages: it writes the arrays block by
''' block, then builds every BigConfig_ object, and only then calls
''' HGM7100NMain_F.Config_string_Conversion_B, so that call runs after every BigConfig_ field has
''' been replaced. The arrays are Public and shared across the whole program. Any change other code
''' makes to an element written here is overwritten the next time SetInitvalue runs.
''' </summary>
Module Initvalue_7100N

    ''' <summary>
    ''' 26 elements, indices 0 to 25, because a VB array bound is the highest index rather than the
    ''' length. The 26 passed to BigConfig at the end of SetInitvalue is one more than this bound,
    ''' and the same one-more match holds for all seventeen arrays below, so changing a bound means
    ''' changing its count too.
    ''' </summary>
    Public InitValue_Config_1000(25) As UInt16   '参数
    ''' <summary>
    ''' 13 elements (0 to 12), matched by the count 13 in the BigConfig_1100 constructor call.
    ''' </summary>
    Public InitValue_Config_1100(12) As UInt16
    ''' <summary>
    ''' 43 elements (0 to 42). If this bound changes, the 43 passed for BigConfig_1200 and the run
    ''' of assignments in SetInitvalue must change with it.
    ''' </summary>
    Public InitValue_Config_1200(42) As UInt16
    ''' <summary>
    ''' 39 elements (0 to 38), matched by the count 39 for BigConfig_1300.
    ''' </summary>
    Public InitValue_Config_1300(38) As UInt16
    ''' <summary>
    ''' 19 elements (0 to 18), matched by the count 19 for BigConfig_1400.
    ''' </summary>
    Public InitValue_Config_1400(18) As UInt16
    ''' <summary>
    ''' 7 elements (0 to 6), matched by the count 7 for BigConfig_1500.
    ''' </summary>
    Public InitValue_Config_1500(6) As UInt16
    ''' <summary>
    ''' 11 elements (0 to 10), matched by the count 11 for BigConfig_1600.
    ''' </summary>
    Public InitValue_Config_1600(10) As UInt16
    ''' <summary>
    ''' 98 elements (0 to 97). Most of them are set to zero; the nonzero values sit near the start
    ''' and in the last fourteen slots.
    ''' </summary>
    Public InitValue_Config_1900(97) As UInt16   '定时
    ''' <summary>
    ''' 229 elements (0 to 228), the largest block. SetInitvalue fills it as a series of value runs,
    ''' each followed by a run of ten 8224 values, and some runs are repeated at fixed offsets.
    ''' </summary>
    Public InitValue_Config_2000(228) As UInt16  '输入
    ''' <summary>
    ''' 105 elements (0 to 104), which is exactly seven groups of fifteen in the way SetInitvalue
    ''' fills it.
    ''' </summary>
    Public InitValue_Config_2500(104) As UInt16  '输入
    ''' <summary>
    ''' 86 elements (0 to 85). Only a few low indices get nonzero values.
    ''' </summary>
    Public InitValue_Config_3000(85) As UInt16
    ''' <summary>
    ''' 10 elements (0 to 9). InitValue_Config_4100 and InitValue_Config_4200 have the same size and
    ''' get the same ten values.
    ''' </summary>
    Public InitValue_Config_4000(9) As UInt16
    ''' <summary>
    ''' Same size and same values as InitValue_Config_4000, but a separate array, so editing one
    ''' leaves the other two unchanged.
    ''' </summary>
    Public InitValue_Config_4100(9) As UInt16
    ''' <summary>
    ''' Third array of ten with the values of InitValue_Config_4000. It is still written and wrapped
    ''' on its own.
    ''' </summary>
    Public InitValue_Config_4200(9) As UInt16 '输出
    ''' <summary>
    ''' 4 elements (0 to 3), the smallest block, matched by the count 4 for BigConfig_4500.
    ''' </summary>
    Public InitValue_Config_4500(3) As UInt16 '以太网
    ''' <summary>
    ''' 26 elements (0 to 25), matched by the count 26 for BigConfig_4600, although SetInitvalue
    ''' writes only indices 0 to 23.
    ''' </summary>
    Public InitValue_Config_4600(25) As UInt16 '以太网
    ''' <summary>
    ''' 67 elements (0 to 66), matched by the count 67 for BigConfig_4700.
    ''' </summary>
    Public InitValue_Config_4700(66) As UInt16 '绑定控制器

    ''' <summary>
    ''' Takes no input and returns nothing; every effect lands on the module-level arrays, the
    ''' BigConfig_ fields and the final call. Each call writes the same constants again, so repeated
    ''' calls give the same array contents, while each call swaps in seventeen new BigConfig
    ''' instances. Every literal must fit UInt16 (0 to 65535). A negative or larger constant is
    ''' rejected when compiling, because a constant assigned to UInt16 has to be representable.
    ''' </summary>
    Public Sub SetInitvalue()
        ' Indices 0 to 25 are assigned in order with no gaps, so every element of this block is
        ' set on each call.
        InitValue_Config_1000(0) = 0
        InitValue_Config_1000(1) = 230
        InitValue_Config_1000(2) = 500
        InitValue_Config_1000(3) = 10
        InitValue_Config_1000(4) = 5
        InitValue_Config_1000(5) = 0
        InitValue_Config_1000(6) = 100
        InitValue_Config_1000(7) = 100
        ' From index 8 the values form four groups of four, each ending in 5: 8 to 11 are 1, 120,
        ' 116, 5; 12 to 15 are 1, 80, 84, 5; 16 to 19 are 0, 114, 110, 5; and 20 to 23 are 0, 90,
        ' 94, 5. An edit to one group leaves the others unchanged.
        InitValue_Config_1000(8) = 1
        InitValue_Config_1000(9) = 120
        InitValue_Config_1000(10) = 116
        InitValue_Config_1000(11) = 5
        InitValue_Config_1000(12) = 1
        InitValue_Config_1000(13) = 80
        InitValue_Config_1000(14) = 84
        InitValue_Config_1000(15) = 5
        InitValue_Config_1000(16) = 0
        InitValue_Config_1000(17) = 114
        InitValue_Config_1000(18) = 110
        InitValue_Config_1000(19) = 5
        InitValue_Config_1000(20) = 0
        InitValue_Config_1000(21) = 90
        InitValue_Config_1000(22) = 94
        InitValue_Config_1000(23) = 5
        InitValue_Config_1000(24) = 1
        InitValue_Config_1000(25) = 1

        ' All thirteen indices, 0 to 12, are written in order, so nothing in this block keeps a
        ' value from before the call.
        InitValue_Config_1100(0) = 1
        InitValue_Config_1100(1) = 1
        InitValue_Config_1100(2) = 0
        InitValue_Config_1100(3) = 8
        InitValue_Config_1100(4) = 10
        InitValue_Config_1100(5) = 10
        InitValue_Config_1100(6) = 0
        InitValue_Config_1100(7) = 10
        InitValue_Config_1100(8) = 10
        InitValue_Config_1100(9) = 0
        InitValue_Config_1100(10) = 20
        InitValue_Config_1100(11) = 0
        InitValue_Config_1100(12) = 0

        ' Indices 0 to 42 are written in order, covering the whole array declared with bound 42.
        InitValue_Config_1200(0) = 0
        InitValue_Config_1200(1) = 1180
        InitValue_Config_1200(2) = 1500
        InitValue_Config_1200(3) = 90
        InitValue_Config_1200(4) = 5
        InitValue_Config_1200(5) = 0
        ' Indices 6 to 8 (1, 114, 2) and 9 to 11 (1, 80, 3) follow the same three-value shape as
        ' InitValue_Config_1300 indices 15 to 17 and 18 to 20. Indices 12 to 15 (1, 110, 108, 5)
        ' and 16 to 19 (1, 86, 90, 5) form two four-value groups ending in 5.
        InitValue_Config_1200(6) = 1
        InitValue_Config_1200(7) = 114
        InitValue_Config_1200(8) = 2
        InitValue_Config_1200(9) = 1
        InitValue_Config_1200(10) = 80
        InitValue_Config_1200(11) = 3
        InitValue_Config_1200(12) = 1
        InitValue_Config_1200(13) = 110
        InitValue_Config_1200(14) = 108
        InitValue_Config_1200(15) = 5
        InitValue_Config_1200(16) = 1
        InitValue_Config_1200(17) = 86
        InitValue_Config_1200(18) = 90
        InitValue_Config_1200(19) = 5
        ' Indices 20 to 31 hold three groups of four that each have 1 in second place: 240, 1,
        ' 120, 115; then 60, 1, 85, 90; then 60, 1, 80, 100.
        InitValue_Config_1200(20) = 240
        InitValue_Config_1200(21) = 1
        InitValue_Config_1200(22) = 120
        InitValue_Config_1200(23) = 115
        InitValue_Config_1200(24) = 60
        InitValue_Config_1200(25) = 1
        InitValue_Config_1200(26) = 85
        InitValue_Config_1200(27) = 90
        InitValue_Config_1200(28) = 60
        InitValue_Config_1200(29) = 1
        InitValue_Config_1200(30) = 80
        InitValue_Config_1200(31) = 100
        InitValue_Config_1200(32) = 10
        InitValue_Config_1200(33) = 3
        InitValue_Config_1200(34) = 2
        InitValue_Config_1200(35) = 24
        InitValue_Config_1200(36) = 24
        InitValue_Config_1200(37) = 200
        InitValue_Config_1200(38) = 180
        InitValue_Config_1200(39) = 0
        InitValue_Config_1200(40) = 100
        InitValue_Config_1200(41) = 240
        InitValue_Config_1200(42) = 60


        ' Indices 0 to 38 are written in order. Indices 2 and 4 carry the same 230 and 500 that
        ' InitValue_Config_1000 places at indices 1 and 2.
        InitValue_Config_1300(0) = 0
        InitValue_Config_1300(1) = 4
        InitValue_Config_1300(2) = 230
        InitValue_Config_1300(3) = 85
        InitValue_Config_1300(4) = 500
        InitValue_Config_1300(5) = 85
        InitValue_Config_1300(6) = 0
        InitValue_Config_1300(7) = 100
        InitValue_Config_1300(8) = 100
        ' Indices 9 to 20 are four groups of three that each start with 1: (1, 120, 3), (1, 80,
        ' 3), (1, 114, 2) and (1, 80, 3).
        InitValue_Config_1300(9) = 1
        InitValue_Config_1300(10) = 120
        InitValue_Config_1300(11) = 3
        InitValue_Config_1300(12) = 1
        InitValue_Config_1300(13) = 80
        InitValue_Config_1300(14) = 3
        InitValue_Config_1300(15) = 1
        InitValue_Config_1300(16) = 114
        InitValue_Config_1300(17) = 2
        InitValue_Config_1300(18) = 1
        InitValue_Config_1300(19) = 80
        InitValue_Config_1300(20) = 3
        ' Indices 21 to 36 are four groups of four that alternate between (1, 110, 108, 5) and (1,
        ' 84, 86, 5). For example, 22 and 30 are both 110, and 26 and 34 are both 84, so changing
        ' one pair of groups without the other breaks the alternation.
        InitValue_Config_1300(21) = 1
        InitValue_Config_1300(22) = 110
        InitValue_Config_1300(23) = 108
        InitValue_Config_1300(24) = 5
        InitValue_Config_1300(25) = 1
        InitValue_Config_1300(26) = 84
        InitValue_Config_1300(27) = 86
        InitValue_Config_1300(28) = 5
        InitValue_Config_1300(29) = 1
        InitValue_Config_1300(30) = 110
        InitValue_Config_1300(31) = 108
        InitValue_Config_1300(32) = 5
        InitValue_Config_1300(33) = 1
        InitValue_Config_1300(34) = 84
        InitValue_Config_1300(35) = 86
        InitValue_Config_1300(36) = 5
        InitValue_Config_1300(37) = 1
        InitValue_Config_1300(38) = 1


        ' Indices 0 and 1 are both 500, and index 2 is 276, the same value that ends each of
        ' InitValue_Config_4000, 4100 and 4200.
        InitValue_Config_1400(0) = 500
        InitValue_Config_1400(1) = 500
        InitValue_Config_1400(2) = 276
        InitValue_Config_1400(3) = 1
        InitValue_Config_1400(4) = 120
        InitValue_Config_1400(5) = 2
        InitValue_Config_1400(6) = 0
        InitValue_Config_1400(7) = 10
        InitValue_Config_1400(8) = 36
        InitValue_Config_1400(9) = 0
        InitValue_Config_1400(10) = 10
        InitValue_Config_1400(11) = 5
        InitValue_Config_1400(12) = 5
        InitValue_Config_1400(13) = 0
        InitValue_Config_1400(14) = 0
        ' Indices 15 to 17 (110, 105, 5) repeat the four-value group-with-trailing-5 shape used in
        ' the blocks above, here without a leading flag.
        InitValue_Config_1400(15) = 110
        InitValue_Config_1400(16) = 105
        InitValue_Config_1400(17) = 5
        InitValue_Config_1400(18) = 0

        ' All seven indices, 0 to 6, are written.
        InitValue_Config_1500(0) = 5
        InitValue_Config_1500(1) = 50
        InitValue_Config_1500(2) = 30
        InitValue_Config_1500(3) = 50
        InitValue_Config_1500(4) = 0
        InitValue_Config_1500(5) = 0
        InitValue_Config_1500(6) = 1

        ' All eleven indices, 0 to 10, are written; only indices 1, 3, 8 and 10 are nonzero.
        InitValue_Config_1600(0) = 0
        InitValue_Config_1600(1) = 1
        InitValue_Config_1600(2) = 0
        InitValue_Config_1600(3) = 318
        InitValue_Config_1600(4) = 0
        InitValue_Config_1600(5) = 0
        InitValue_Config_1600(6) = 0
        InitValue_Config_1600(7) = 0
        InitValue_Config_1600(8) = 10
        InitValue_Config_1600(9) = 0
        InitValue_Config_1600(10) = 300

        ' Within indices 0 to 83, only 3, 7, 9, 13 and 17 are nonzero (1, 30, 30, 1, 30); every
        ' other index up to 83 is explicitly set to 0.
        InitValue_Config_1900(0) = 0
        InitValue_Config_1900(1) = 0
        InitValue_Config_1900(2) = 0
        InitValue_Config_1900(3) = 1
        InitValue_Config_1900(4) = 0
        InitValue_Config_1900(5) = 0
        InitValue_Config_1900(6) = 0
        InitValue_Config_1900(7) = 30
        InitValue_Config_1900(8) = 0
        InitValue_Config_1900(9) = 30
        InitValue_Config_1900(10) = 0
        InitValue_Config_1900(11) = 0
        InitValue_Config_1900(12) = 0
        InitValue_Config_1900(13) = 1
        InitValue_Config_1900(14) = 0
        InitValue_Config_1900(15) = 0
        InitValue_Config_1900(16) = 0
        InitValue_Config_1900(17) = 30
        InitValue_Config_1900(18) = 0
        InitValue_Config_1900(19) = 0
        InitValue_Config_1900(20) = 0
        InitValue_Config_1900(21) = 0
        InitValue_Config_1900(22) = 0
        InitValue_Config_1900(23) = 0
        InitValue_Config_1900(24) = 0
        InitValue_Config_1900(25) = 0
        InitValue_Config_1900(26) = 0
        InitValue_Config_1900(27) = 0
        InitValue_Config_1900(28) = 0
        InitValue_Config_1900(29) = 0
        InitValue_Config_1900(30) = 0
        InitValue_Config_1900(31) = 0
        InitValue_Config_1900(32) = 0
        InitValue_Config_1900(33) = 0
        InitValue_Config_1900(34) = 0
        InitValue_Config_1900(35) = 0
        InitValue_Config_1900(36) = 0
        InitValue_Config_1900(37) = 0
        InitValue_Config_1900(38) = 0
        InitValue_Config_1900(39) = 0
        InitValue_Config_1900(40) = 0
        InitValue_Config_1900(41) = 0
        InitValue_Config_1900(42) = 0
        InitValue_Config_1900(43) = 0
        InitValue_Config_1900(44) = 0
        InitValue_Config_1900(45) = 0
        InitValue_Config_1900(46) = 0
        InitValue_Config_1900(47) = 0
        InitValue_Config_1900(48) = 0
        InitValue_Config_1900(49) = 0
        InitValue_Config_1900(50) = 0
        InitValue_Config_1900(51) = 0
        InitValue_Config_1900(52) = 0
        InitValue_Config_1900(53) = 0
        InitValue_Config_1900(54) = 0
        InitValue_Config_1900(55) = 0
        InitValue_Config_1900(56) = 0
        InitValue_Config_1900(57) = 0
        InitValue_Config_1900(58) = 0
        InitValue_Config_1900(59) = 0
        InitValue_Config_1900(60) = 0
        InitValue_Config_1900(61) = 0
        InitValue_Config_1900(62) = 0
        InitValue_Config_1900(63) = 0
        InitValue_Config_1900(64) = 0
        InitValue_Config_1900(65) = 0
        InitValue_Config_1900(66) = 0
        InitValue_Config_1900(67) = 0
        InitValue_Config_1900(68) = 0
        InitValue_Config_1900(69) = 0
        InitValue_Config_1900(70) = 0
        InitValue_Config_1900(71) = 0
        InitValue_Config_1900(72) = 0
        InitValue_Config_1900(73) = 0
        InitValue_Config_1900(74) = 0
        InitValue_Config_1900(75) = 0
        InitValue_Config_1900(76) = 0
        InitValue_Config_1900(77) = 0
        InitValue_Config_1900(78) = 0
        InitValue_Config_1900(79) = 0
        InitValue_Config_1900(80) = 0
        InitValue_Config_1900(81) = 0
        InitValue_Config_1900(82) = 0
        InitValue_Config_1900(83) = 0
        ' Indices 84 to 93 are a run of ten 8224 values. Runs of exactly ten 8224 values also
        ' appear five times in InitValue_Config_2000 and seven times in InitValue_Config_2500.
        InitValue_Config_1900(84) = 8224
        InitValue_Config_1900(85) = 8224
        InitValue_Config_1900(86) = 8224
        InitValue_Config_1900(87) = 8224
        InitValue_Config_1900(88) = 8224
        InitValue_Config_1900(89) = 8224
        InitValue_Config_1900(90) = 8224
        InitValue_Config_1900(91) = 8224
        InitValue_Config_1900(92) = 8224
        InitValue_Config_1900(93) = 8224
        ' The last four indices, 94 to 97, are 17, 8, 12 and 0, which closes the block at the
        ' declared bound of 97.
        InitValue_Config_1900(94) = 17
        InitValue_Config_1900(95) = 8
        InitValue_Config_1900(96) = 12
        InitValue_Config_1900(97) = 0

        ' The 229 values follow a repeating layout. Settings come first, then value runs, with a
        ' ten-long run of 8224 at 33 to 42, 84 to 93, 128 to 137, 175 to 184 and 219 to 228; the
        ' last run ends on the upper bound 228.
        InitValue_Config_2000(0) = 1				' 保护
        InitValue_Config_2000(1) = 7				' 保护
        InitValue_Config_2000(2) = 0
        InitValue_Config_2000(3) = 1				' 保护
        InitValue_Config_2000(4) = 98				' 保护
        InitValue_Config_2000(5) = 3
        InitValue_Config_2000(6) = 0
        InitValue_Config_2000(7) = 0
        InitValue_Config_2000(8) = 0
        InitValue_Config_2000(9) = 1				' 保护
        InitValue_Config_2000(10) = 95				' 保护
        InitValue_Config_2000(11) = 93				' 保护
        InitValue_Config_2000(12) = 5
        InitValue_Config_2000(13) = 0
        InitValue_Config_2000(14) = 70
        InitValue_Config_2000(15) = 75
        InitValue_Config_2000(16) = 5
        InitValue_Config_2000(17) = 0				' 保护
        ' Indices 18 to 24 rise (21, 28, 39, 56, 116, 258, 300) and 25 to 32 fall from 140 to 20.
        ' The same fifteen values appear again at 160 to 174 and 204 to 218, so an edit meant for
        ' all three copies must be made in three places.
        InitValue_Config_2000(18) = 21
        InitValue_Config_2000(19) = 28
        InitValue_Config_2000(20) = 39
        InitValue_Config_2000(21) = 56
        InitValue_Config_2000(22) = 116
        InitValue_Config_2000(23) = 258
        InitValue_Config_2000(24) = 300
        InitValue_Config_2000(25) = 140
        InitValue_Config_2000(26) = 110
        InitValue_Config_2000(27) = 100
        InitValue_Config_2000(28) = 90
        InitValue_Config_2000(29) = 80
        InitValue_Config_2000(30) = 60
        InitValue_Config_2000(31) = 40
        InitValue_Config_2000(32) = 20
        ' First ten-long 8224 run, indices 33 to 42, directly after the fifteen-value run above.
        InitValue_Config_2000(33) = 8224
        InitValue_Config_2000(34) = 8224
        InitValue_Config_2000(35) = 8224
        InitValue_Config_2000(36) = 8224
        InitValue_Config_2000(37) = 8224
        InitValue_Config_2000(38) = 8224
        InitValue_Config_2000(39) = 8224
        InitValue_Config_2000(40) = 8224
        InitValue_Config_2000(41) = 8224
        InitValue_Config_2000(42) = 8224
        ' Indices 43 to 50 are two groups of four that each start with 0: (0, 50, 55, 60) and (0,
        ' 80, 75, 60).
        InitValue_Config_2000(43) = 0
        InitValue_Config_2000(44) = 50
        InitValue_Config_2000(45) = 55
        InitValue_Config_2000(46) = 60
        InitValue_Config_2000(47) = 0
        InitValue_Config_2000(48) = 80
        InitValue_Config_2000(49) = 75
        InitValue_Config_2000(50) = 60
        InitValue_Config_2000(51) = 2
        InitValue_Config_2000(52) = 7				' 保护
        InitValue_Config_2000(53) = 0				' 保护
        InitValue_Config_2000(54) = 0
        InitValue_Config_2000(55) = 0
        InitValue_Config_2000(56) = 0
        InitValue_Config_2000(57) = 1				' 保护
        InitValue_Config_2000(58) = 103				' 保护
        InitValue_Config_2000(59) = 3
        InitValue_Config_2000(60) = 0
        InitValue_Config_2000(61) = 0
        InitValue_Config_2000(62) = 0
        InitValue_Config_2000(63) = 0
        InitValue_Config_2000(64) = 1				' 保护
        InitValue_Config_2000(65) = 124				' 保护
        InitValue_Config_2000(66) = 138				' 保护
        ' Indices 67 to 75 rise from 5 to 200, and 76 to 83 rise from 0 to 1000, with the last two
        ' both 1000, before the second 8224 run starts at 84.
        InitValue_Config_2000(67) = 5
        InitValue_Config_2000(68) = 15
        InitValue_Config_2000(69) = 30
        InitValue_Config_2000(70) = 50
        InitValue_Config_2000(71) = 86
        InitValue_Config_2000(72) = 100
        InitValue_Config_2000(73) = 132
        InitValue_Config_2000(74) = 168
        InitValue_Config_2000(75) = 200
        InitValue_Config_2000(76) = 0
        InitValue_Config_2000(77) = 100
        InitValue_Config_2000(78) = 200
        InitValue_Config_2000(79) = 400
        InitValue_Config_2000(80) = 500
        InitValue_Config_2000(81) = 700
        InitValue_Config_2000(82) = 1000
        InitValue_Config_2000(83) = 1000
        InitValue_Config_2000(84) = 8224
        InitValue_Config_2000(85) = 8224
        InitValue_Config_2000(86) = 8224
        InitValue_Config_2000(87) = 8224
        InitValue_Config_2000(88) = 8224
        InitValue_Config_2000(89) = 8224
        InitValue_Config_2000(90) = 8224
        InitValue_Config_2000(91) = 8224
        InitValue_Config_2000(92) = 8224
        InitValue_Config_2000(93) = 8224
        ' Indices 94 to 109 are mostly zero; only 95, 96, 102, 103, 108 and 109 are nonzero.
        InitValue_Config_2000(94) = 0
        InitValue_Config_2000(95) = 3
        InitValue_Config_2000(96) = 4
        InitValue_Config_2000(97) = 0
        InitValue_Config_2000(98) = 0
        InitValue_Config_2000(99) = 0
        InitValue_Config_2000(100) = 0
        InitValue_Config_2000(101) = 0
        InitValue_Config_2000(102) = 8
        InitValue_Config_2000(103) = 5
        InitValue_Config_2000(104) = 0
        InitValue_Config_2000(105) = 0
        InitValue_Config_2000(106) = 0
        InitValue_Config_2000(107) = 0
        InitValue_Config_2000(108) = 1				' 保护
        InitValue_Config_2000(109) = 10				' 保护
        InitValue_Config_2000(110) = 15
        InitValue_Config_2000(111) = 5
        ' Indices 112 to 119 (0 to 200) and 120 to 127 (0 to 100) are two rising runs of eight. As
        ' set here, each value in the second run is half the value eight places earlier; for
        ' example, index 113 is 20 and index 121 is 10.
        InitValue_Config_2000(112) = 0
        InitValue_Config_2000(113) = 20
        InitValue_Config_2000(114) = 40
        InitValue_Config_2000(115) = 80
        InitValue_Config_2000(116) = 100
        InitValue_Config_2000(117) = 120
        InitValue_Config_2000(118) = 160
        InitValue_Config_2000(119) = 200
        InitValue_Config_2000(120) = 0
        InitValue_Config_2000(121) = 10
        InitValue_Config_2000(122) = 20
        InitValue_Config_2000(123) = 40
        InitValue_Config_2000(124) = 50
        InitValue_Config_2000(125) = 60
        InitValue_Config_2000(126) = 80
        InitValue_Config_2000(127) = 100
        ' Third ten-long 8224 run, indices 128 to 137.
        InitValue_Config_2000(128) = 8224
        InitValue_Config_2000(129) = 8224
        InitValue_Config_2000(130) = 8224
        InitValue_Config_2000(131) = 8224
        InitValue_Config_2000(132) = 8224
        InitValue_Config_2000(133) = 8224
        InitValue_Config_2000(134) = 8224
        InitValue_Config_2000(135) = 8224
        InitValue_Config_2000(136) = 8224
        InitValue_Config_2000(137) = 8224
        ' Indices 138 to 145 are 0, 10, 80, 60, followed by four zeros.
        InitValue_Config_2000(138) = 0
        InitValue_Config_2000(139) = 10
        InitValue_Config_2000(140) = 80
        InitValue_Config_2000(141) = 60
        InitValue_Config_2000(142) = 0
        InitValue_Config_2000(143) = 0
        InitValue_Config_2000(144) = 0
        InitValue_Config_2000(145) = 0
        ' Indices 146 to 159 are three groups of (value, value, 0) plus a trailing group. The
        ' whole 29-value stretch from 146 to 174 is repeated 44 places later at 190 to 218; for
        ' example, index 152 and index 196 are both 90.
        InitValue_Config_2000(146) = 100
        InitValue_Config_2000(147) = 5
        InitValue_Config_2000(148) = 0
        InitValue_Config_2000(149) = 10
        InitValue_Config_2000(150) = 5
        InitValue_Config_2000(151) = 0
        InitValue_Config_2000(152) = 90
        InitValue_Config_2000(153) = 80
        InitValue_Config_2000(154) = 5
        InitValue_Config_2000(155) = 0
        InitValue_Config_2000(156) = 20
        InitValue_Config_2000(157) = 30
        InitValue_Config_2000(158) = 5
        InitValue_Config_2000(159) = 0
        InitValue_Config_2000(160) = 21
        InitValue_Config_2000(161) = 28
        InitValue_Config_2000(162) = 39
        InitValue_Config_2000(163) = 56
        InitValue_Config_2000(164) = 116
        InitValue_Config_2000(165) = 258
        InitValue_Config_2000(166) = 300
        InitValue_Config_2000(167) = 140
        InitValue_Config_2000(168) = 110
        InitValue_Config_2000(169) = 100
        InitValue_Config_2000(170) = 90
        InitValue_Config_2000(171) = 80
        InitValue_Config_2000(172) = 60
        InitValue_Config_2000(173) = 40
        InitValue_Config_2000(174) = 20
        ' Fourth ten-long 8224 run, indices 175 to 184, which closes the first copy of the
        ' repeated stretch.
        InitValue_Config_2000(175) = 8224
        InitValue_Config_2000(176) = 8224
        InitValue_Config_2000(177) = 8224
        InitValue_Config_2000(178) = 8224
        InitValue_Config_2000(179) = 8224
        InitValue_Config_2000(180) = 8224
        InitValue_Config_2000(181) = 8224
        InitValue_Config_2000(182) = 8224
        InitValue_Config_2000(183) = 8224
        InitValue_Config_2000(184) = 8224
        ' Indices 185 to 189 are five zeros between the two copies of the repeated stretch.
        InitValue_Config_2000(185) = 0
        InitValue_Config_2000(186) = 0
        InitValue_Config_2000(187) = 0
        InitValue_Config_2000(188) = 0
        InitValue_Config_2000(189) = 0
        ' Start of the second copy, identical to the values from index 146 onward. Changing only
        ' one copy makes the two copies differ.
        InitValue_Config_2000(190) = 100
        InitValue_Config_2000(191) = 5
        InitValue_Config_2000(192) = 0
        InitValue_Config_2000(193) = 10
        InitValue_Config_2000(194) = 5
        InitValue_Config_2000(195) = 0
        InitValue_Config_2000(196) = 90
        InitValue_Config_2000(197) = 80
        InitValue_Config_2000(198) = 5
        InitValue_Config_2000(199) = 0
        InitValue_Config_2000(200) = 20
        InitValue_Config_2000(201) = 30
        InitValue_Config_2000(202) = 5
        InitValue_Config_2000(203) = 0
        InitValue_Config_2000(204) = 21
        InitValue_Config_2000(205) = 28
        InitValue_Config_2000(206) = 39
        InitValue_Config_2000(207) = 56
        InitValue_Config_2000(208) = 116
        InitValue_Config_2000(209) = 258
        InitValue_Config_2000(210) = 300
        InitValue_Config_2000(211) = 140
        InitValue_Config_2000(212) = 110
        InitValue_Config_2000(213) = 100
        InitValue_Config_2000(214) = 90
        InitValue_Config_2000(215) = 80
        InitValue_Config_2000(216) = 60
        InitValue_Config_2000(217) = 40
        InitValue_Config_2000(218) = 20
        ' Fifth and last 8224 run, indices 219 to 228. It reaches the bound declared for this
        ' array, so adding values means enlarging the array and the count 229 together.
        InitValue_Config_2000(219) = 8224
        InitValue_Config_2000(220) = 8224
        InitValue_Config_2000(221) = 8224
        InitValue_Config_2000(222) = 8224
        InitValue_Config_2000(223) = 8224
        InitValue_Config_2000(224) = 8224
        InitValue_Config_2000(225) = 8224
        InitValue_Config_2000(226) = 8224
        InitValue_Config_2000(227) = 8224
        InitValue_Config_2000(228) = 8224

        ' The 105 values are seven groups of fifteen, and group k starts at index 15 times k. Each
        ' group has five settings followed by ten 8224 values. For example, group 4 starts at 60
        ' with 0, 0, 2, 1, 20, and indices 65 to 74 are its fill.
        InitValue_Config_2500(0) = 28
        InitValue_Config_2500(1) = 0
        InitValue_Config_2500(2) = 0
        InitValue_Config_2500(3) = 0
        InitValue_Config_2500(4) = 20
        ' Ten 8224 values, indices 5 to 14, end group 0; every group ends the same way.
        InitValue_Config_2500(5) = 8224
        InitValue_Config_2500(6) = 8224
        InitValue_Config_2500(7) = 8224
        InitValue_Config_2500(8) = 8224
        InitValue_Config_2500(9) = 8224
        InitValue_Config_2500(10) = 8224
        InitValue_Config_2500(11) = 8224
        InitValue_Config_2500(12) = 8224
        InitValue_Config_2500(13) = 8224
        InitValue_Config_2500(14) = 8224
        ' Group 1 starts at index 15 and differs from group 0 only in its first value (26 instead
        ' of 28).
        InitValue_Config_2500(15) = 26
        InitValue_Config_2500(16) = 0
        InitValue_Config_2500(17) = 0
        InitValue_Config_2500(18) = 0
        InitValue_Config_2500(19) = 20
        InitValue_Config_2500(20) = 8224
        InitValue_Config_2500(21) = 8224
        InitValue_Config_2500(22) = 8224
        InitValue_Config_2500(23) = 8224
        InitValue_Config_2500(24) = 8224
        InitValue_Config_2500(25) = 8224
        InitValue_Config_2500(26) = 8224
        InitValue_Config_2500(27) = 8224
        InitValue_Config_2500(28) = 8224
        InitValue_Config_2500(29) = 8224
        ' Group 2 starts at index 30 with first value 27.
        InitValue_Config_2500(30) = 27
        InitValue_Config_2500(31) = 0
        InitValue_Config_2500(32) = 0
        InitValue_Config_2500(33) = 0
        InitValue_Config_2500(34) = 20
        InitValue_Config_2500(35) = 8224
        InitValue_Config_2500(36) = 8224
        InitValue_Config_2500(37) = 8224
        InitValue_Config_2500(38) = 8224
        InitValue_Config_2500(39) = 8224
        InitValue_Config_2500(40) = 8224
        InitValue_Config_2500(41) = 8224
        InitValue_Config_2500(42) = 8224
        InitValue_Config_2500(43) = 8224
        InitValue_Config_2500(44) = 8224
        ' Groups 3 to 6 start at 45, 60, 75 and 90. They share 0, 0, 2 in their first three slots,
        ' and their fourth slot counts 0, 1, 2, 3 across the four groups; the fifth slot is 20 in
        ' all seven groups.
        InitValue_Config_2500(45) = 0
        InitValue_Config_2500(46) = 0
        InitValue_Config_2500(47) = 2
        InitValue_Config_2500(48) = 0
        InitValue_Config_2500(49) = 20
        InitValue_Config_2500(50) = 8224
        InitValue_Config_2500(51) = 8224
        InitValue_Config_2500(52) = 8224
        InitValue_Config_2500(53) = 8224
        InitValue_Config_2500(54) = 8224
        InitValue_Config_2500(55) = 8224
        InitValue_Config_2500(56) = 8224
        InitValue_Config_2500(57) = 8224
        InitValue_Config_2500(58) = 8224
        InitValue_Config_2500(59) = 8224
        InitValue_Config_2500(60) = 0
        InitValue_Config_2500(61) = 0
        InitValue_Config_2500(62) = 2
        InitValue_Config_2500(63) = 1
        InitValue_Config_2500(64) = 20
        InitValue_Config_2500(65) = 8224
        InitValue_Config_2500(66) = 8224
        InitValue_Config_2500(67) = 8224
        InitValue_Config_2500(68) = 8224
        InitValue_Config_2500(69) = 8224
        InitValue_Config_2500(70) = 8224
        InitValue_Config_2500(71) = 8224
        InitValue_Config_2500(72) = 8224
        InitValue_Config_2500(73) = 8224
        InitValue_Config_2500(74) = 8224
        InitValue_Config_2500(75) = 0
        InitValue_Config_2500(76) = 0
        InitValue_Config_2500(77) = 2
        InitValue_Config_2500(78) = 2
        InitValue_Config_2500(79) = 20
        InitValue_Config_2500(80) = 8224
        InitValue_Config_2500(81) = 8224
        InitValue_Config_2500(82) = 8224
        InitValue_Config_2500(83) = 8224
        InitValue_Config_2500(84) = 8224
        InitValue_Config_2500(85) = 8224
        InitValue_Config_2500(86) = 8224
        InitValue_Config_2500(87) = 8224
        InitValue_Config_2500(88) = 8224
        InitValue_Config_2500(89) = 8224
        InitValue_Config_2500(90) = 0
        InitValue_Config_2500(91) = 0
        InitValue_Config_2500(92) = 2
        InitValue_Config_2500(93) = 3
        InitValue_Config_2500(94) = 20
        InitValue_Config_2500(95) = 8224
        InitValue_Config_2500(96) = 8224
        InitValue_Config_2500(97) = 8224
        InitValue_Config_2500(98) = 8224
        InitValue_Config_2500(99) = 8224
        InitValue_Config_2500(100) = 8224
        InitValue_Config_2500(101) = 8224
        InitValue_Config_2500(102) = 8224
        InitValue_Config_2500(103) = 8224
        ' Index 104 is the last slot of group 6 (15 times 7 minus 1) and the declared bound of the
        ' array.
        InitValue_Config_2500(104) = 8224

        ' Up to index 11 only odd indices are nonzero: 1 gets 1, and 3, 5, 7, 9 and 11 get 35, 29,
        ' 31, 38 and 48, while the even indices are 0.
        InitValue_Config_3000(0) = 0
        InitValue_Config_3000(1) = 1
        InitValue_Config_3000(2) = 0
        InitValue_Config_3000(3) = 35
        InitValue_Config_3000(4) = 0
        InitValue_Config_3000(5) = 29
        InitValue_Config_3000(6) = 0
        InitValue_Config_3000(7) = 31
        InitValue_Config_3000(8) = 0
        InitValue_Config_3000(9) = 38
        InitValue_Config_3000(10) = 0
        InitValue_Config_3000(11) = 48
        InitValue_Config_3000(12) = 0
        InitValue_Config_3000(13) = 0
        InitValue_Config_3000(14) = 0
        InitValue_Config_3000(15) = 0
        InitValue_Config_3000(16) = 0
        InitValue_Config_3000(17) = 0
        InitValue_Config_3000(18) = 0
        InitValue_Config_3000(19) = 0
        ' Index 20 is set to 2, the only nonzero value after index 11.
        InitValue_Config_3000(20) = 2
        ' Indices 21 to 85 are all explicitly set to 0, so any value written there earlier is
        ' cleared on each call.
        InitValue_Config_3000(21) = 0
        InitValue_Config_3000(22) = 0
        InitValue_Config_3000(23) = 0
        InitValue_Config_3000(24) = 0
        InitValue_Config_3000(25) = 0
        InitValue_Config_3000(26) = 0
        InitValue_Config_3000(27) = 0
        InitValue_Config_3000(28) = 0
        InitValue_Config_3000(29) = 0
        InitValue_Config_3000(30) = 0
        InitValue_Config_3000(31) = 0
        InitValue_Config_3000(32) = 0
        InitValue_Config_3000(33) = 0
        InitValue_Config_3000(34) = 0
        InitValue_Config_3000(35) = 0
        InitValue_Config_3000(36) = 0
        InitValue_Config_3000(37) = 0
        InitValue_Config_3000(38) = 0
        InitValue_Config_3000(39) = 0
        InitValue_Config_3000(40) = 0
        InitValue_Config_3000(41) = 0
        InitValue_Config_3000(42) = 0
        InitValue_Config_3000(43) = 0
        InitValue_Config_3000(44) = 0
        InitValue_Config_3000(45) = 0
        InitValue_Config_3000(46) = 0
        InitValue_Config_3000(47) = 0
        InitValue_Config_3000(48) = 0
        InitValue_Config_3000(49) = 0
        InitValue_Config_3000(50) = 0
        InitValue_Config_3000(51) = 0
        InitValue_Config_3000(52) = 0
        InitValue_Config_3000(53) = 0
        InitValue_Config_3000(54) = 0
        InitValue_Config_3000(55) = 0
        InitValue_Config_3000(56) = 0
        InitValue_Config_3000(57) = 0
        InitValue_Config_3000(58) = 0
        InitValue_Config_3000(59) = 0
        InitValue_Config_3000(60) = 0
        InitValue_Config_3000(61) = 0
        InitValue_Config_3000(62) = 0
        InitValue_Config_3000(63) = 0
        InitValue_Config_3000(64) = 0
        InitValue_Config_3000(65) = 0
        InitValue_Config_3000(66) = 0
        InitValue_Config_3000(67) = 0
        InitValue_Config_3000(68) = 0
        InitValue_Config_3000(69) = 0
        InitValue_Config_3000(70) = 0
        InitValue_Config_3000(71) = 0
        InitValue_Config_3000(72) = 0
        InitValue_Config_3000(73) = 0
        InitValue_Config_3000(74) = 0
        InitValue_Config_3000(75) = 0
        InitValue_Config_3000(76) = 0
        InitValue_Config_3000(77) = 0
        InitValue_Config_3000(78) = 0
        InitValue_Config_3000(79) = 0
        InitValue_Config_3000(80) = 0
        InitValue_Config_3000(81) = 0
        InitValue_Config_3000(82) = 0
        InitValue_Config_3000(83) = 0
        InitValue_Config_3000(84) = 0
        InitValue_Config_3000(85) = 0

        ' Indices 0 to 2 are 0, 3 and 4 are both 230, 5 and 6 are both 500, 7 is 1500, 8 is 500
        ' and 9 is 276.
        InitValue_Config_4000(0) = 0
        InitValue_Config_4000(1) = 0
        InitValue_Config_4000(2) = 0
        InitValue_Config_4000(3) = 230
        InitValue_Config_4000(4) = 230
        InitValue_Config_4000(5) = 500
        InitValue_Config_4000(6) = 500
        InitValue_Config_4000(7) = 1500
        InitValue_Config_4000(8) = 500
        InitValue_Config_4000(9) = 276

        ' Same ten values as InitValue_Config_4000, written into a separate array.
        InitValue_Config_4100(0) = 0
        InitValue_Config_4100(1) = 0
        InitValue_Config_4100(2) = 0
        InitValue_Config_4100(3) = 230
        InitValue_Config_4100(4) = 230
        InitValue_Config_4100(5) = 500
        InitValue_Config_4100(6) = 500
        InitValue_Config_4100(7) = 1500
        InitValue_Config_4100(8) = 500
        InitValue_Config_4100(9) = 276

        ' Same ten values again. Any change meant for all three of these blocks has to be repeated
        ' in each.
        InitValue_Config_4200(0) = 0
        InitValue_Config_4200(1) = 0
        InitValue_Config_4200(2) = 0
        InitValue_Config_4200(3) = 230
        InitValue_Config_4200(4) = 230
        InitValue_Config_4200(5) = 500
        InitValue_Config_4200(6) = 500
        InitValue_Config_4200(7) = 1500
        InitValue_Config_4200(8) = 500
        InitValue_Config_4200(9) = 276

        ' Indices 2 and 3 are both 720; indices 0 and 1 are 0.
        InitValue_Config_4500(0) = 0
        InitValue_Config_4500(1) = 0
        InitValue_Config_4500(2) = 720
        InitValue_Config_4500(3) = 720

        ' Only indices 0 to 23 are written, although the array and its count of 26 cover 0 to 25.
        ' Indices 24 and 25 keep whatever they already hold, which is 0 from the declaration
        ' unless other code has set them.
        InitValue_Config_4600(0) = 0
        InitValue_Config_4600(1) = 0
        InitValue_Config_4600(2) = 192
        InitValue_Config_4600(3) = 168
        InitValue_Config_4600(4) = 0
        InitValue_Config_4600(5) = 100
        InitValue_Config_4600(6) = 0
        InitValue_Config_4600(7) = 8
        InitValue_Config_4600(8) = 220
        InitValue_Config_4600(9) = 153
        InitValue_Config_4600(10) = 192
        InitValue_Config_4600(11) = 150
        InitValue_Config_4600(12) = 255
        InitValue_Config_4600(13) = 255
        InitValue_Config_4600(14) = 255
        InitValue_Config_4600(15) = 0
        InitValue_Config_4600(16) = 192
        InitValue_Config_4600(17) = 168
        InitValue_Config_4600(18) = 0
        InitValue_Config_4600(19) = 2
        InitValue_Config_4600(20) = 211
        InitValue_Config_4600(21) = 138
        InitValue_Config_4600(22) = 24
        InitValue_Config_4600(23) = 66


        ' Indices 0 to 19 are zero. Nonzero values sit in the stretches 20 to 28, 40 to 48, 50 to
        ' 52 and 58 to 66, separated by zeros.
        InitValue_Config_4700(0) = 0
        InitValue_Config_4700(1) = 0
        InitValue_Config_4700(2) = 0
        InitValue_Config_4700(3) = 0
        InitValue_Config_4700(4) = 0
        InitValue_Config_4700(5) = 0
        InitValue_Config_4700(6) = 0
        InitValue_Config_4700(7) = 0
        InitValue_Config_4700(8) = 0
        InitValue_Config_4700(9) = 0
        InitValue_Config_4700(10) = 0
        InitValue_Config_4700(11) = 0
        InitValue_Config_4700(12) = 0
        InitValue_Config_4700(13) = 0
        InitValue_Config_4700(14) = 0
        InitValue_Config_4700(15) = 0
        InitValue_Config_4700(16) = 0
        InitValue_Config_4700(17) = 0
        InitValue_Config_4700(18) = 0
        InitValue_Config_4700(19) = 0
        ' Indices 20 to 28 are nine nonzero values, followed by zeros from 29 to 39.
        InitValue_Config_4700(20) = 30583
        InitValue_Config_4700(21) = 11895
        InitValue_Config_4700(22) = 28525
        InitValue_Config_4700(23) = 26990
        InitValue_Config_4700(24) = 28532
        InitValue_Config_4700(25) = 31090
        InitValue_Config_4700(26) = 28277
        InitValue_Config_4700(27) = 25390
        InitValue_Config_4700(28) = 28015
        InitValue_Config_4700(29) = 0
        InitValue_Config_4700(30) = 0
        InitValue_Config_4700(31) = 0
        InitValue_Config_4700(32) = 0
        InitValue_Config_4700(33) = 0
        InitValue_Config_4700(34) = 0
        InitValue_Config_4700(35) = 0
        InitValue_Config_4700(36) = 0
        InitValue_Config_4700(37) = 0
        InitValue_Config_4700(38) = 0
        InitValue_Config_4700(39) = 0
        ' Indices 40 to 48 are nine nonzero values, and index 49 is 0.
        InitValue_Config_4700(40) = 27987
        InitValue_Config_4700(41) = 29281
        InitValue_Config_4700(42) = 18292
        InitValue_Config_4700(43) = 28261
        InitValue_Config_4700(44) = 18464
        InitValue_Config_4700(45) = 19783
        InitValue_Config_4700(46) = 12599
        InitValue_Config_4700(47) = 12336
        InitValue_Config_4700(48) = 78
        InitValue_Config_4700(49) = 0
        ' Indices 50 to 52 are three nonzero values, followed by zeros from 53 to 57.
        InitValue_Config_4700(50) = 12849
        InitValue_Config_4700(51) = 13363
        InitValue_Config_4700(52) = 13877
        InitValue_Config_4700(53) = 0
        InitValue_Config_4700(54) = 0
        InitValue_Config_4700(55) = 0
        InitValue_Config_4700(56) = 0
        InitValue_Config_4700(57) = 0
        ' Indices 58 to 66 end the block with nine values, the last at the declared bound of 66.
        InitValue_Config_4700(58) = 91
        InitValue_Config_4700(59) = 18256
        InitValue_Config_4700(60) = 1729
        InitValue_Config_4700(61) = 8064
        InitValue_Config_4700(62) = 526
        InitValue_Config_4700(63) = 1000
        InitValue_Config_4700(64) = 0
        InitValue_Config_4700(65) = 10
        InitValue_Config_4700(66) = 5



        ' Each call passes a filled array, its Addr_Config_ partner, a count equal to the array
        ' length and a name that repeats the array's suffix. For example, InitValue_Config_1000 is
        ' declared with bound 25, so the count is 26. The arrays are all filled above, before any
        ' constructor runs, and each call assigns a new instance to every BigConfig_ field.
        BigConfig_1000 = New BigConfig(InitValue_Config_1000, Addr_Config_1000, 26, "Config_1000")
        BigConfig_1100 = New BigConfig(InitValue_Config_1100, Addr_Config_1100, 13, "Config_1100")
        BigConfig_1200 = New BigConfig(InitValue_Config_1200, Addr_Config_1200, 43, "Config_1200")
        BigConfig_1300 = New BigConfig(InitValue_Config_1300, Addr_Config_1300, 39, "Config_1300")
        BigConfig_1400 = New BigConfig(InitValue_Config_1400, Addr_Config_1400, 19, "Config_1400")
        BigConfig_1500 = New BigConfig(InitValue_Config_1500, Addr_Config_1500, 7, "Config_1500")
        BigConfig_1600 = New BigConfig(InitValue_Config_1600, Addr_Config_1600, 11, "Config_1600")
        ' 98 matches the bound of 97 for InitValue_Config_1900.
        BigConfig_1900 = New BigConfig(InitValue_Config_1900, Addr_Config_1900, 98, "Config_1900")
        ' 229 matches the bound of 228, the largest count in this list.
        BigConfig_2000 = New BigConfig(InitValue_Config_2000, Addr_Config_2000, 229, "Config_2000")
        BigConfig_2500 = New BigConfig(InitValue_Config_2500, Addr_Config_2500, 105, "Config_2500")
        BigConfig_3000 = New BigConfig(InitValue_Config_3000, Addr_Config_3000, 86, "Config_3000")
        BigConfig_4000 = New BigConfig(InitValue_Config_4000, Addr_Config_4000, 10, "Config_4000")
        BigConfig_4100 = New BigConfig(InitValue_Config_4100, Addr_Config_4100, 10, "Config_4100")
        BigConfig_4200 = New BigConfig(InitValue_Config_4200, Addr_Config_4200, 10, "Config_4200")
        BigConfig_4500 = New BigConfig(InitValue_Config_4500, Addr_Config_4500, 4, "Config_4500")
        ' 26 covers the full array, including indices 24 and 25, which SetInitvalue does not
        ' write.
        BigConfig_4600 = New BigConfig(InitValue_Config_4600, Addr_Config_4600, 26, "Config_4600")
        ' 67 matches the bound of 66; this is the last of the seventeen BigConfig fields assigned
        ' here.
        BigConfig_4700 = New BigConfig(InitValue_Config_4700, Addr_Config_4700, 67, "Config_4700")

        ' Runs after all seventeen BigConfig_ fields have been reassigned. Moving it above any
        ' constructor line would let it run while that field still holds the instance from before
        ' this call.
        HGM7100NMain_F.Config_string_Conversion_B()


    End Sub


End Module
