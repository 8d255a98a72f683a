''' <summary>
''' Fills sixteen public UShort arrays with fixed default values and then wraps each array in a
''' BigConfig object stored in a field of Define_9800N. SetInitvalue first writes the array elements
''' by hand, one block per array, and only then builds the BigConfig instances in one closing run.
''' Each instance gets the array, the matching Mod_Enum_9800N.Addr_Config_ value, an element count
''' and a name string. The arrays are module-level, so their contents persist between calls and any
''' code can read or change them. The Define_9800N fields get their new objects only when
''' SetInitvalue runs to its end, so it has to be called before code that relies on those objects.
''' </summary>
Module Initvalue_9800N
    ''' <summary>
    ''' Each bound in these declarations is the highest index, not the length, because VB arrays run
    ''' from 0 to the bound. InitValue_Config_1000(45) therefore has 46 elements. That length
    ''' appears again as the literal count in the matching BigConfig call at the end of
    ''' SetInitvalue, so changing a bound here means changing that count as well. Every element
    ''' starts at 0 when the array is created, and an element SetInitvalue never assigns keeps that
    ''' 0 until other code writes it.
    ''' </summary>
    Public InitValue_Config_1000(45) As UShort
    Public InitValue_Config_1100(16) As UShort
    Public InitValue_Config_1200(40) As UShort
    Public InitValue_Config_1300(38) As UShort
    Public InitValue_Config_1400(33) As UShort
    Public InitValue_Config_1500(2) As UShort
    Public InitValue_Config_1600(62) As UShort
    Public InitValue_Config_1900(17) As UShort
    ''' <summary>
    ''' Bound 226 gives 227 elements, the count later passed for Config_2000.
    ''' </summary>
    Public InitValue_Config_2000(226) As UShort
    Public InitValue_Config_2500(119) As UShort
    Public InitValue_Config_3000(185) As UShort
    ''' <summary>
    ''' The 4000, 4100 and 4200 arrays share bound 9, so each has ten elements, and SetInitvalue
    ''' gives them identical values. They are still three separate arrays, so writing to one leaves
    ''' the other two unchanged.
    ''' </summary>
    Public InitValue_Config_4000(9) As UShort
    Public InitValue_Config_4100(9) As UShort
    Public InitValue_Config_4200(9) As UShort
    Public InitValue_Config_4300(89) As UShort
    ''' <summary>
    ''' This is the largest array: bound 312 gives 313 elements, the count passed for Config_5000.
    ''' </summary>
    Public InitValue_Config_5000(312) As UShort

    ''' <summary>
    ''' The method runs straight through with no branches or checks. On every call it overwrites
    ''' each assigned element with the literal below, so a repeated call restores these defaults
    ''' over anything other code stored in them. It then replaces all sixteen BigConfig references
    ''' with new instances. If an assignment names an index past its array's bound, it throws
    ''' IndexOutOfRangeException when it runs. The method then stops at that point, so none of the
    ''' BigConfig objects at the end are rebuilt.
    ''' </summary>
    Public Sub SetInitvalue()

        '1000
        InitValue_Config_1000(0) = 0
        ' Each literal is a UShort constant, so only values from 0 to 65535 compile. A value such
        ' as 70000 or -1 is rejected at build time rather than wrapped into range.
        InitValue_Config_1000(1) = 230
        InitValue_Config_1000(2) = 500
        InitValue_Config_1000(3) = 10
        InitValue_Config_1000(4) = 5
        InitValue_Config_1000(5) = 0
        InitValue_Config_1000(6) = 100
        InitValue_Config_1000(7) = 100
        ' Indices 8 through 23 form four groups of four with the same layout: a 0 or 1, two values
        ' 40 apart, then 5. In the groups at 8 and 16 the first value of the pair is the larger
        ' (1200 then 1160, 1140 then 1100). In the groups at 12 and 20 it is the smaller (800 then
        ' 840, 900 then 940). Nothing links the groups, so values meant to move together must be
        ' edited in each group.
        InitValue_Config_1000(8) = 1
        InitValue_Config_1000(9) = 1200
        InitValue_Config_1000(10) = 1160
        InitValue_Config_1000(11) = 5
        InitValue_Config_1000(12) = 1
        InitValue_Config_1000(13) = 800
        InitValue_Config_1000(14) = 840
        InitValue_Config_1000(15) = 5
        InitValue_Config_1000(16) = 0
        InitValue_Config_1000(17) = 1140
        InitValue_Config_1000(18) = 1100
        InitValue_Config_1000(19) = 5
        InitValue_Config_1000(20) = 0
        InitValue_Config_1000(21) = 900
        InitValue_Config_1000(22) = 940
        InitValue_Config_1000(23) = 5
        InitValue_Config_1000(24) = 1
        InitValue_Config_1000(25) = 1
        ' Index 26 has no assignment in this block. After the first call it holds the 0 every new
        ' array element starts with. On later calls it keeps whatever other code last wrote there,
        ' because SetInitvalue never writes it.
        InitValue_Config_1000(27) = 1
        InitValue_Config_1000(28) = 20
        ' From 29 to 43 the elements come in threes of 1, 1 and a value, and the values run 60,
        ' 900, 1100, 990 and 1010.
        InitValue_Config_1000(29) = 1
        InitValue_Config_1000(30) = 1
        InitValue_Config_1000(31) = 60
        InitValue_Config_1000(32) = 1
        InitValue_Config_1000(33) = 1
        InitValue_Config_1000(34) = 900
        InitValue_Config_1000(35) = 1
        InitValue_Config_1000(36) = 1
        InitValue_Config_1000(37) = 1100
        InitValue_Config_1000(38) = 1
        InitValue_Config_1000(39) = 1
        InitValue_Config_1000(40) = 990
        InitValue_Config_1000(41) = 1
        InitValue_Config_1000(42) = 1
        InitValue_Config_1000(43) = 1010
        ' Index 45 is the last of the 46 elements. An assignment to index 46 would need both the
        ' Dim bound and the BigConfig count raised first.
        InitValue_Config_1000(44) = 1
        InitValue_Config_1000(45) = 5

        '1100
        InitValue_Config_1100(0) = 5
        ' The block sets all seventeen elements, 0 through 16. The run of zeros from 11 to 16
        ' matches the starting value of a new array, but writing them explicitly also clears
        ' anything stored there before a repeated call.
        InitValue_Config_1100(1) = 30
        InitValue_Config_1100(2) = 0
        InitValue_Config_1100(3) = 8
        InitValue_Config_1100(4) = 10
        InitValue_Config_1100(5) = 10
        InitValue_Config_1100(6) = 10
        InitValue_Config_1100(7) = 30
        InitValue_Config_1100(8) = 60
        InitValue_Config_1100(9) = 10
        InitValue_Config_1100(10) = 20
        InitValue_Config_1100(11) = 0
        InitValue_Config_1100(12) = 0
        InitValue_Config_1100(13) = 0
        InitValue_Config_1100(14) = 0
        InitValue_Config_1100(15) = 0
        InitValue_Config_1100(16) = 0


        '1200
        InitValue_Config_1200(0) = 0
        ' All forty-one elements, 0 through 40, are assigned with no gaps.
        InitValue_Config_1200(1) = 118
        InitValue_Config_1200(2) = 1500
        InitValue_Config_1200(3) = 900
        InitValue_Config_1200(4) = 5
        InitValue_Config_1200(5) = 0
        ' Indices 6 to 11 hold two groups of three: 1, 1140, 2 and 1, 800, 3. Indices 12 to 19
        ' hold two groups of four: 1, 1100, 1080, 5 and 1, 860, 900, 5. After 240 at index 20,
        ' indices 21 to 28 repeat the four-element layout with 60 as the last value: 1, 1200,
        ' 1150, 60 and 1, 850, 900, 60.
        InitValue_Config_1200(6) = 1
        InitValue_Config_1200(7) = 1140
        InitValue_Config_1200(8) = 2
        InitValue_Config_1200(9) = 1
        InitValue_Config_1200(10) = 800
        InitValue_Config_1200(11) = 3
        InitValue_Config_1200(12) = 1
        InitValue_Config_1200(13) = 1100
        InitValue_Config_1200(14) = 1080
        InitValue_Config_1200(15) = 5
        InitValue_Config_1200(16) = 1
        InitValue_Config_1200(17) = 860
        InitValue_Config_1200(18) = 900
        InitValue_Config_1200(19) = 5
        InitValue_Config_1200(20) = 240
        InitValue_Config_1200(21) = 1
        InitValue_Config_1200(22) = 1200
        InitValue_Config_1200(23) = 1150
        InitValue_Config_1200(24) = 60
        InitValue_Config_1200(25) = 1
        InitValue_Config_1200(26) = 850
        InitValue_Config_1200(27) = 900
        InitValue_Config_1200(28) = 60
        InitValue_Config_1200(29) = 1
        InitValue_Config_1200(30) = 80
        ' From 30 to 38 the values no longer follow the grouped layout. Indices 39 and 40 close
        ' the array with zeros.
        InitValue_Config_1200(31) = 100
        InitValue_Config_1200(32) = 10
        InitValue_Config_1200(33) = 3
        InitValue_Config_1200(34) = 2
        InitValue_Config_1200(35) = 300
        InitValue_Config_1200(36) = 300
        InitValue_Config_1200(37) = 200
        InitValue_Config_1200(38) = 180
        InitValue_Config_1200(39) = 0
        InitValue_Config_1200(40) = 0
        '1300
        InitValue_Config_1300(0) = 0
        InitValue_Config_1300(1) = 4
        InitValue_Config_1300(2) = 230
        InitValue_Config_1300(3) = 900
        InitValue_Config_1300(4) = 500
        InitValue_Config_1300(5) = 900
        InitValue_Config_1300(6) = 0
        InitValue_Config_1300(7) = 100
        InitValue_Config_1300(8) = 100
        ' Indices 9 to 20 form four groups of three, each a 1 followed by a value and a small
        ' count: 1200 with 3, 800 with 3, 1140 with 2 and 800 with 3.
        InitValue_Config_1300(9) = 1
        InitValue_Config_1300(10) = 1200
        InitValue_Config_1300(11) = 3
        InitValue_Config_1300(12) = 1
        InitValue_Config_1300(13) = 800
        InitValue_Config_1300(14) = 3
        InitValue_Config_1300(15) = 1
        InitValue_Config_1300(16) = 1140
        InitValue_Config_1300(17) = 2
        InitValue_Config_1300(18) = 1
        InitValue_Config_1300(19) = 800
        InitValue_Config_1300(20) = 3
        ' Indices 21 to 36 are four groups of four, each a 1, a pair of values 20 apart, then 5.
        ' The groups at 29 and 33 are exact copies of those at 21 and 25. A change meant for both
        ' copies has to be made twice, since nothing ties them together.
        InitValue_Config_1300(21) = 1
        InitValue_Config_1300(22) = 1100
        InitValue_Config_1300(23) = 1080
        InitValue_Config_1300(24) = 5
        InitValue_Config_1300(25) = 1
        InitValue_Config_1300(26) = 840
        InitValue_Config_1300(27) = 860
        InitValue_Config_1300(28) = 5
        InitValue_Config_1300(29) = 1
        InitValue_Config_1300(30) = 1100
        InitValue_Config_1300(31) = 1080
        InitValue_Config_1300(32) = 5
        InitValue_Config_1300(33) = 1
        InitValue_Config_1300(34) = 840
        InitValue_Config_1300(35) = 860
        InitValue_Config_1300(36) = 5
        ' Indices 37 and 38, both 1, end the 39-element array.
        InitValue_Config_1300(37) = 1
        InitValue_Config_1300(38) = 1

        '1400
        InitValue_Config_1400(0) = 500
        ' Indices 0 and 1 both start at 500. All 34 elements, 0 through 33, are assigned.
        InitValue_Config_1400(1) = 500
        InitValue_Config_1400(2) = 276
        InitValue_Config_1400(3) = 1
        InitValue_Config_1400(4) = 1200
        InitValue_Config_1400(5) = 2
        InitValue_Config_1400(6) = 0
        InitValue_Config_1400(7) = 10
        InitValue_Config_1400(8) = 36
        InitValue_Config_1400(9) = 1
        InitValue_Config_1400(10) = 100
        InitValue_Config_1400(11) = 50
        InitValue_Config_1400(12) = 10
        InitValue_Config_1400(13) = 2
        InitValue_Config_1400(14) = 1
        InitValue_Config_1400(15) = 1100
        InitValue_Config_1400(16) = 1050
        InitValue_Config_1400(17) = 30
        ' From 18 to 32 the array holds three groups of five with one shape: a leading value, 0,
        ' 200, a value below 200, then 5. Only the leading value and the fourth value change
        ' between groups (2 and 150, 0 and 150, 0 and 100). Index 33 is the last element.
        InitValue_Config_1400(18) = 2
        InitValue_Config_1400(19) = 0
        InitValue_Config_1400(20) = 200
        InitValue_Config_1400(21) = 150
        InitValue_Config_1400(22) = 5
        InitValue_Config_1400(23) = 0
        InitValue_Config_1400(24) = 0
        InitValue_Config_1400(25) = 200
        InitValue_Config_1400(26) = 150
        InitValue_Config_1400(27) = 5
        InitValue_Config_1400(28) = 0
        InitValue_Config_1400(29) = 0
        InitValue_Config_1400(30) = 200
        InitValue_Config_1400(31) = 100
        InitValue_Config_1400(32) = 5
        InitValue_Config_1400(33) = 3

        '1500
        InitValue_Config_1500(0) = 5
        ' All three elements of InitValue_Config_1500 are set here, which matches the count of 3
        ' passed to its BigConfig.
        InitValue_Config_1500(1) = 50
        InitValue_Config_1500(2) = 30

        '1600
        InitValue_Config_1600(0) = 0
        ' All 63 elements, 0 through 62, are assigned, most of them to 0. Writing the zeros
        ' explicitly resets those elements on every call.
        InitValue_Config_1600(1) = 1
        InitValue_Config_1600(2) = 0
        InitValue_Config_1600(3) = 318
        InitValue_Config_1600(4) = 0
        InitValue_Config_1600(5) = 0
        InitValue_Config_1600(6) = 0
        InitValue_Config_1600(7) = 0
        InitValue_Config_1600(8) = 0
        InitValue_Config_1600(9) = 0
        InitValue_Config_1600(10) = 1
        InitValue_Config_1600(11) = 0
        InitValue_Config_1600(12) = 8
        ' Indices 13 through 32 each hold a value no larger than 255, one per UShort element.
        ' Indices 25 to 28 and 29 to 32 hold the same four values. The two copies are independent
        ' assignments, so each must be edited on its own.
        InitValue_Config_1600(13) = 220
        InitValue_Config_1600(14) = 153
        InitValue_Config_1600(15) = 192
        InitValue_Config_1600(16) = 150
        InitValue_Config_1600(17) = 192
        InitValue_Config_1600(18) = 168
        InitValue_Config_1600(19) = 0
        InitValue_Config_1600(20) = 144
        InitValue_Config_1600(21) = 255
        InitValue_Config_1600(22) = 255
        InitValue_Config_1600(23) = 255
        InitValue_Config_1600(24) = 0
        InitValue_Config_1600(25) = 192
        InitValue_Config_1600(26) = 168
        InitValue_Config_1600(27) = 0
        InitValue_Config_1600(28) = 1
        InitValue_Config_1600(29) = 192
        InitValue_Config_1600(30) = 168
        InitValue_Config_1600(31) = 0
        InitValue_Config_1600(32) = 1
        ' Indices 33 through 59 are all written as 0. Index 60, set to 300, is the only non-zero
        ' element after 32.
        InitValue_Config_1600(33) = 0
        InitValue_Config_1600(34) = 0
        InitValue_Config_1600(35) = 0
        InitValue_Config_1600(36) = 0
        InitValue_Config_1600(37) = 0
        InitValue_Config_1600(38) = 0
        InitValue_Config_1600(39) = 0
        InitValue_Config_1600(40) = 0
        InitValue_Config_1600(41) = 0
        InitValue_Config_1600(42) = 0
        InitValue_Config_1600(43) = 0
        InitValue_Config_1600(44) = 0
        InitValue_Config_1600(45) = 0
        InitValue_Config_1600(46) = 0
        InitValue_Config_1600(47) = 0
        InitValue_Config_1600(48) = 0
        InitValue_Config_1600(49) = 0
        InitValue_Config_1600(50) = 0
        InitValue_Config_1600(51) = 0
        InitValue_Config_1600(52) = 0
        InitValue_Config_1600(53) = 0
        InitValue_Config_1600(54) = 0
        InitValue_Config_1600(55) = 0
        InitValue_Config_1600(56) = 0
        InitValue_Config_1600(57) = 0
        InitValue_Config_1600(58) = 0
        InitValue_Config_1600(59) = 0
        InitValue_Config_1600(60) = 300
        InitValue_Config_1600(61) = 0
        InitValue_Config_1600(62) = 0

        '1900
        InitValue_Config_1900(0) = 0
        ' Indices 10 to 17 repeat the pattern of 0 to 7 shifted by ten, with a 1 at 3 and 13 and a
        ' 30 at 7 and 17. Index 9 also holds 30, and every other element is 0.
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

        '2000
        InitValue_Config_2000(0) = 1
        ' The block assigns all 227 elements in index order with no gaps, so each call resets the
        ' whole array.
        InitValue_Config_2000(1) = 7
        InitValue_Config_2000(2) = 0
        InitValue_Config_2000(3) = 1
        InitValue_Config_2000(4) = 98
        InitValue_Config_2000(5) = 3
        InitValue_Config_2000(6) = 0
        InitValue_Config_2000(7) = 0
        InitValue_Config_2000(8) = 0
        InitValue_Config_2000(9) = 1
        InitValue_Config_2000(10) = 95
        InitValue_Config_2000(11) = 93
        InitValue_Config_2000(12) = 5
        InitValue_Config_2000(13) = 0
        InitValue_Config_2000(14) = 70
        InitValue_Config_2000(15) = 75
        InitValue_Config_2000(16) = 5
        InitValue_Config_2000(17) = 0
        ' Indices 18 to 32 hold a fifteen-value sequence: 21, 28, 39, 56, 116, 258, 300, then 140
        ' falling to 20. The same fifteen values appear again at 159 to 173 and 202 to 216, and
        ' four more times in InitValue_Config_5000. None of the copies refers to another, so an
        ' edit must be repeated in every copy that should change.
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
        InitValue_Config_2000(33) = 0
        InitValue_Config_2000(34) = 0
        InitValue_Config_2000(35) = 0
        InitValue_Config_2000(36) = 0
        InitValue_Config_2000(37) = 0
        InitValue_Config_2000(38) = 0
        InitValue_Config_2000(39) = 0
        InitValue_Config_2000(40) = 0
        InitValue_Config_2000(41) = 0
        InitValue_Config_2000(42) = 0
        InitValue_Config_2000(43) = 0
        InitValue_Config_2000(44) = 50
        InitValue_Config_2000(45) = 55
        InitValue_Config_2000(46) = 60
        InitValue_Config_2000(47) = 0
        InitValue_Config_2000(48) = 80
        InitValue_Config_2000(49) = 75
        InitValue_Config_2000(50) = 60
        InitValue_Config_2000(51) = 2
        InitValue_Config_2000(52) = 7
        InitValue_Config_2000(53) = 0
        InitValue_Config_2000(54) = 0
        InitValue_Config_2000(55) = 0
        InitValue_Config_2000(56) = 0
        InitValue_Config_2000(57) = 1
        InitValue_Config_2000(58) = 103
        InitValue_Config_2000(59) = 3
        InitValue_Config_2000(60) = 0
        InitValue_Config_2000(61) = 0
        InitValue_Config_2000(62) = 0
        InitValue_Config_2000(63) = 0
        InitValue_Config_2000(64) = 1
        InitValue_Config_2000(65) = 124
        InitValue_Config_2000(66) = 138
        InitValue_Config_2000(67) = 5
        ' Indices 68 to 75 rise from 15 to 200. Indices 76 to 83 rise from 0 to 1000, with the
        ' last two values equal. Each run is eight elements long.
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
        InitValue_Config_2000(84) = 0
        InitValue_Config_2000(85) = 0
        InitValue_Config_2000(86) = 0
        InitValue_Config_2000(87) = 0
        InitValue_Config_2000(88) = 0
        InitValue_Config_2000(89) = 0
        InitValue_Config_2000(90) = 0
        InitValue_Config_2000(91) = 0
        InitValue_Config_2000(92) = 0
        InitValue_Config_2000(93) = 0
        InitValue_Config_2000(94) = 3
        InitValue_Config_2000(95) = 0
        InitValue_Config_2000(96) = 0
        InitValue_Config_2000(97) = 0
        InitValue_Config_2000(98) = 0
        InitValue_Config_2000(99) = 0
        InitValue_Config_2000(100) = 0
        InitValue_Config_2000(101) = 5
        InitValue_Config_2000(102) = 5
        InitValue_Config_2000(103) = 0
        InitValue_Config_2000(104) = 0
        InitValue_Config_2000(105) = 0
        InitValue_Config_2000(106) = 0
        InitValue_Config_2000(107) = 1
        InitValue_Config_2000(108) = 10
        InitValue_Config_2000(109) = 15
        InitValue_Config_2000(110) = 5
        ' Two more eight-element runs follow. Indices 111 to 118 climb from 0 to 200, and 119 to
        ' 126 climb from 0 to 100.
        InitValue_Config_2000(111) = 0
        InitValue_Config_2000(112) = 20
        InitValue_Config_2000(113) = 40
        InitValue_Config_2000(114) = 80
        InitValue_Config_2000(115) = 100
        InitValue_Config_2000(116) = 120
        InitValue_Config_2000(117) = 160
        InitValue_Config_2000(118) = 200
        InitValue_Config_2000(119) = 0
        InitValue_Config_2000(120) = 10
        InitValue_Config_2000(121) = 20
        InitValue_Config_2000(122) = 40
        InitValue_Config_2000(123) = 50
        InitValue_Config_2000(124) = 60
        InitValue_Config_2000(125) = 80
        InitValue_Config_2000(126) = 100
        InitValue_Config_2000(127) = 0
        InitValue_Config_2000(128) = 0
        InitValue_Config_2000(129) = 0
        InitValue_Config_2000(130) = 0
        InitValue_Config_2000(131) = 0
        InitValue_Config_2000(132) = 0
        InitValue_Config_2000(133) = 0
        InitValue_Config_2000(134) = 0
        InitValue_Config_2000(135) = 0
        InitValue_Config_2000(136) = 0
        InitValue_Config_2000(137) = 0
        InitValue_Config_2000(138) = 10
        InitValue_Config_2000(139) = 80
        InitValue_Config_2000(140) = 60
        InitValue_Config_2000(141) = 0
        InitValue_Config_2000(142) = 0
        InitValue_Config_2000(143) = 0
        InitValue_Config_2000(144) = 0
        ' From 145 a 43-element layout begins: thirteen values (100, 5, 0, 10, 5, 0, 90, 80, 5, 0,
        ' 20, 30, 5), a 0, the fifteen-value sequence, then fourteen zeros ending at 187. A second
        ' copy starts at 188, 43 elements later, and runs to 226, the array's last index, so it
        ' carries ten trailing zeros.
        InitValue_Config_2000(145) = 100
        InitValue_Config_2000(146) = 5
        InitValue_Config_2000(147) = 0
        InitValue_Config_2000(148) = 10
        InitValue_Config_2000(149) = 5
        InitValue_Config_2000(150) = 0
        InitValue_Config_2000(151) = 90
        InitValue_Config_2000(152) = 80
        InitValue_Config_2000(153) = 5
        InitValue_Config_2000(154) = 0
        InitValue_Config_2000(155) = 20
        InitValue_Config_2000(156) = 30
        InitValue_Config_2000(157) = 5
        InitValue_Config_2000(158) = 0
        InitValue_Config_2000(159) = 21
        InitValue_Config_2000(160) = 28
        InitValue_Config_2000(161) = 39
        InitValue_Config_2000(162) = 56
        InitValue_Config_2000(163) = 116
        InitValue_Config_2000(164) = 258
        InitValue_Config_2000(165) = 300
        InitValue_Config_2000(166) = 140
        InitValue_Config_2000(167) = 110
        InitValue_Config_2000(168) = 100
        InitValue_Config_2000(169) = 90
        InitValue_Config_2000(170) = 80
        InitValue_Config_2000(171) = 60
        InitValue_Config_2000(172) = 40
        InitValue_Config_2000(173) = 20
        InitValue_Config_2000(174) = 0
        InitValue_Config_2000(175) = 0
        InitValue_Config_2000(176) = 0
        InitValue_Config_2000(177) = 0
        InitValue_Config_2000(178) = 0
        InitValue_Config_2000(179) = 0
        InitValue_Config_2000(180) = 0
        InitValue_Config_2000(181) = 0
        InitValue_Config_2000(182) = 0
        InitValue_Config_2000(183) = 0
        InitValue_Config_2000(184) = 0
        InitValue_Config_2000(185) = 0
        InitValue_Config_2000(186) = 0
        InitValue_Config_2000(187) = 0
        InitValue_Config_2000(188) = 100
        InitValue_Config_2000(189) = 5
        InitValue_Config_2000(190) = 0
        InitValue_Config_2000(191) = 10
        InitValue_Config_2000(192) = 5
        InitValue_Config_2000(193) = 0
        InitValue_Config_2000(194) = 90
        InitValue_Config_2000(195) = 80
        InitValue_Config_2000(196) = 5
        InitValue_Config_2000(197) = 0
        InitValue_Config_2000(198) = 20
        InitValue_Config_2000(199) = 30
        InitValue_Config_2000(200) = 5
        InitValue_Config_2000(201) = 0
        InitValue_Config_2000(202) = 21
        InitValue_Config_2000(203) = 28
        InitValue_Config_2000(204) = 39
        InitValue_Config_2000(205) = 56
        InitValue_Config_2000(206) = 116
        InitValue_Config_2000(207) = 258
        InitValue_Config_2000(208) = 300
        InitValue_Config_2000(209) = 140
        InitValue_Config_2000(210) = 110
        InitValue_Config_2000(211) = 100
        InitValue_Config_2000(212) = 90
        InitValue_Config_2000(213) = 80
        InitValue_Config_2000(214) = 60
        InitValue_Config_2000(215) = 40
        InitValue_Config_2000(216) = 20
        InitValue_Config_2000(217) = 0
        InitValue_Config_2000(218) = 0
        InitValue_Config_2000(219) = 0
        InitValue_Config_2000(220) = 0
        InitValue_Config_2000(221) = 0
        InitValue_Config_2000(222) = 0
        InitValue_Config_2000(223) = 0
        InitValue_Config_2000(224) = 0
        InitValue_Config_2000(225) = 0
        InitValue_Config_2000(226) = 0

        '2500
        InitValue_Config_2500(0) = 31
        ' The 120 elements form eight blocks of fifteen, starting at 0, 15, 30, 45, 60, 75, 90 and
        ' 105. Six blocks begin with a non-zero value (31, 27, 26, 13, 44, 15) and have 20 as
        ' their fifth element. The blocks at 60 and 90 begin with 0 and instead hold 3, 4 and 20
        ' as their third to fifth elements. The blank lines inside each block only split the
        ' assignments visually.
        InitValue_Config_2500(1) = 0
        InitValue_Config_2500(2) = 0

        InitValue_Config_2500(3) = 0
        InitValue_Config_2500(4) = 20

        InitValue_Config_2500(5) = 0
        InitValue_Config_2500(6) = 0
        InitValue_Config_2500(7) = 0
        InitValue_Config_2500(8) = 0
        InitValue_Config_2500(9) = 0
        InitValue_Config_2500(10) = 0
        InitValue_Config_2500(11) = 0
        InitValue_Config_2500(12) = 0
        InitValue_Config_2500(13) = 0
        InitValue_Config_2500(14) = 0

        InitValue_Config_2500(15) = 27
        InitValue_Config_2500(16) = 0
        InitValue_Config_2500(17) = 0

        InitValue_Config_2500(18) = 0
        InitValue_Config_2500(19) = 20

        InitValue_Config_2500(20) = 0
        InitValue_Config_2500(21) = 0
        InitValue_Config_2500(22) = 0
        InitValue_Config_2500(23) = 0
        InitValue_Config_2500(24) = 0
        InitValue_Config_2500(25) = 0
        InitValue_Config_2500(26) = 0
        InitValue_Config_2500(27) = 0
        InitValue_Config_2500(28) = 0
        InitValue_Config_2500(29) = 0

        InitValue_Config_2500(30) = 26
        InitValue_Config_2500(31) = 0
        InitValue_Config_2500(32) = 0

        InitValue_Config_2500(33) = 0
        InitValue_Config_2500(34) = 20

        InitValue_Config_2500(35) = 0
        InitValue_Config_2500(36) = 0
        InitValue_Config_2500(37) = 0
        InitValue_Config_2500(38) = 0
        InitValue_Config_2500(39) = 0
        InitValue_Config_2500(40) = 0
        InitValue_Config_2500(41) = 0
        InitValue_Config_2500(42) = 0
        InitValue_Config_2500(43) = 0
        InitValue_Config_2500(44) = 0

        InitValue_Config_2500(45) = 13
        InitValue_Config_2500(46) = 0
        InitValue_Config_2500(47) = 0

        InitValue_Config_2500(48) = 0
        InitValue_Config_2500(49) = 20

        InitValue_Config_2500(50) = 0
        InitValue_Config_2500(51) = 0
        InitValue_Config_2500(52) = 0
        InitValue_Config_2500(53) = 0
        InitValue_Config_2500(54) = 0
        InitValue_Config_2500(55) = 0
        InitValue_Config_2500(56) = 0
        InitValue_Config_2500(57) = 0
        InitValue_Config_2500(58) = 0
        InitValue_Config_2500(59) = 0

        ' This block and the one at 90 hold identical values. They must be kept in step by hand if
        ' they are meant to match.
        InitValue_Config_2500(60) = 0
        InitValue_Config_2500(61) = 0

        InitValue_Config_2500(62) = 3
        InitValue_Config_2500(63) = 4

        InitValue_Config_2500(64) = 20
        InitValue_Config_2500(65) = 0

        InitValue_Config_2500(66) = 0
        InitValue_Config_2500(67) = 0
        InitValue_Config_2500(68) = 0
        InitValue_Config_2500(69) = 0
        InitValue_Config_2500(70) = 0
        InitValue_Config_2500(71) = 0
        InitValue_Config_2500(72) = 0
        InitValue_Config_2500(73) = 0
        InitValue_Config_2500(74) = 0

        InitValue_Config_2500(75) = 44
        InitValue_Config_2500(76) = 0
        InitValue_Config_2500(77) = 0

        InitValue_Config_2500(78) = 0
        InitValue_Config_2500(79) = 20

        InitValue_Config_2500(80) = 0
        InitValue_Config_2500(81) = 0
        InitValue_Config_2500(82) = 0
        InitValue_Config_2500(83) = 0
        InitValue_Config_2500(84) = 0
        InitValue_Config_2500(85) = 0
        InitValue_Config_2500(86) = 0
        InitValue_Config_2500(87) = 0
        InitValue_Config_2500(88) = 0
        InitValue_Config_2500(89) = 0

        InitValue_Config_2500(90) = 0
        InitValue_Config_2500(91) = 0

        InitValue_Config_2500(92) = 3
        InitValue_Config_2500(93) = 4

        InitValue_Config_2500(94) = 20
        InitValue_Config_2500(95) = 0

        InitValue_Config_2500(96) = 0
        InitValue_Config_2500(97) = 0
        InitValue_Config_2500(98) = 0
        InitValue_Config_2500(99) = 0
        InitValue_Config_2500(100) = 0
        InitValue_Config_2500(101) = 0
        InitValue_Config_2500(102) = 0
        InitValue_Config_2500(103) = 0
        InitValue_Config_2500(104) = 0

        InitValue_Config_2500(105) = 15
        InitValue_Config_2500(106) = 0
        InitValue_Config_2500(107) = 0

        InitValue_Config_2500(108) = 0
        InitValue_Config_2500(109) = 20

        InitValue_Config_2500(110) = 0
        InitValue_Config_2500(111) = 0
        InitValue_Config_2500(112) = 0
        InitValue_Config_2500(113) = 0
        InitValue_Config_2500(114) = 0
        InitValue_Config_2500(115) = 0
        InitValue_Config_2500(116) = 0
        InitValue_Config_2500(117) = 0
        InitValue_Config_2500(118) = 0
        InitValue_Config_2500(119) = 0

        '3000
        InitValue_Config_3000(0) = 0
        ' The non-zero elements are the odd indices 1 to 11 (34, 33, 44, 48, 38, 35) and indices
        ' 17, 19 and 20 (30, 29, 2). The rest of the 186 elements are written as 0, so a repeated
        ' call clears anything other code stored in them.
        InitValue_Config_3000(1) = 34
        InitValue_Config_3000(2) = 0
        InitValue_Config_3000(3) = 33
        InitValue_Config_3000(4) = 0
        InitValue_Config_3000(5) = 44
        InitValue_Config_3000(6) = 0
        InitValue_Config_3000(7) = 48
        InitValue_Config_3000(8) = 0
        InitValue_Config_3000(9) = 38
        InitValue_Config_3000(10) = 0
        InitValue_Config_3000(11) = 35
        InitValue_Config_3000(12) = 0
        InitValue_Config_3000(13) = 0
        InitValue_Config_3000(14) = 0
        InitValue_Config_3000(15) = 0
        InitValue_Config_3000(16) = 0
        InitValue_Config_3000(17) = 30
        InitValue_Config_3000(18) = 0
        InitValue_Config_3000(19) = 29
        InitValue_Config_3000(20) = 2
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
        InitValue_Config_3000(86) = 0
        InitValue_Config_3000(87) = 0
        InitValue_Config_3000(88) = 0
        InitValue_Config_3000(89) = 0
        InitValue_Config_3000(90) = 0
        InitValue_Config_3000(91) = 0
        InitValue_Config_3000(92) = 0
        InitValue_Config_3000(93) = 0
        InitValue_Config_3000(94) = 0
        InitValue_Config_3000(95) = 0
        InitValue_Config_3000(96) = 0
        InitValue_Config_3000(97) = 0
        InitValue_Config_3000(98) = 0
        InitValue_Config_3000(99) = 0
        InitValue_Config_3000(100) = 0
        InitValue_Config_3000(101) = 0
        InitValue_Config_3000(102) = 0
        InitValue_Config_3000(103) = 0
        InitValue_Config_3000(104) = 0
        InitValue_Config_3000(105) = 0
        InitValue_Config_3000(106) = 0
        InitValue_Config_3000(107) = 0
        InitValue_Config_3000(108) = 0
        InitValue_Config_3000(109) = 0
        InitValue_Config_3000(110) = 0
        InitValue_Config_3000(111) = 0
        InitValue_Config_3000(112) = 0
        InitValue_Config_3000(113) = 0
        InitValue_Config_3000(114) = 0
        InitValue_Config_3000(115) = 0
        InitValue_Config_3000(116) = 0
        InitValue_Config_3000(117) = 0
        InitValue_Config_3000(118) = 0
        InitValue_Config_3000(119) = 0
        InitValue_Config_3000(120) = 0
        InitValue_Config_3000(121) = 0
        InitValue_Config_3000(122) = 0
        InitValue_Config_3000(123) = 0
        InitValue_Config_3000(124) = 0
        InitValue_Config_3000(125) = 0
        InitValue_Config_3000(126) = 0
        InitValue_Config_3000(127) = 0
        InitValue_Config_3000(128) = 0
        InitValue_Config_3000(129) = 0
        InitValue_Config_3000(130) = 0
        InitValue_Config_3000(131) = 0
        InitValue_Config_3000(132) = 0
        InitValue_Config_3000(133) = 0
        InitValue_Config_3000(134) = 0
        InitValue_Config_3000(135) = 0
        InitValue_Config_3000(136) = 0
        InitValue_Config_3000(137) = 0
        InitValue_Config_3000(138) = 0
        InitValue_Config_3000(139) = 0
        InitValue_Config_3000(140) = 0
        InitValue_Config_3000(141) = 0
        InitValue_Config_3000(142) = 0
        InitValue_Config_3000(143) = 0
        InitValue_Config_3000(144) = 0
        InitValue_Config_3000(145) = 0
        InitValue_Config_3000(146) = 0
        InitValue_Config_3000(147) = 0
        InitValue_Config_3000(148) = 0
        InitValue_Config_3000(149) = 0
        InitValue_Config_3000(150) = 0
        InitValue_Config_3000(151) = 0
        InitValue_Config_3000(152) = 0
        InitValue_Config_3000(153) = 0
        InitValue_Config_3000(154) = 0
        InitValue_Config_3000(155) = 0
        InitValue_Config_3000(156) = 0
        InitValue_Config_3000(157) = 0
        InitValue_Config_3000(158) = 0
        InitValue_Config_3000(159) = 0
        InitValue_Config_3000(160) = 0
        InitValue_Config_3000(161) = 0
        InitValue_Config_3000(162) = 0
        InitValue_Config_3000(163) = 0
        InitValue_Config_3000(164) = 0
        InitValue_Config_3000(165) = 0
        InitValue_Config_3000(166) = 0
        InitValue_Config_3000(167) = 0
        InitValue_Config_3000(168) = 0
        InitValue_Config_3000(169) = 0
        InitValue_Config_3000(170) = 0
        InitValue_Config_3000(171) = 0
        InitValue_Config_3000(172) = 0
        InitValue_Config_3000(173) = 0
        InitValue_Config_3000(174) = 0
        InitValue_Config_3000(175) = 0
        InitValue_Config_3000(176) = 0
        InitValue_Config_3000(177) = 0
        InitValue_Config_3000(178) = 0
        InitValue_Config_3000(179) = 0
        InitValue_Config_3000(180) = 0
        InitValue_Config_3000(181) = 0
        InitValue_Config_3000(182) = 0
        InitValue_Config_3000(183) = 0
        InitValue_Config_3000(184) = 0
        InitValue_Config_3000(185) = 0

        '4000
        InitValue_Config_4000(0) = 0
        ' The same ten values go into the 4000, 4100 and 4200 arrays: three zeros, 230 twice, 500
        ' twice, then 1500, 500 and 276.
        InitValue_Config_4000(1) = 0
        InitValue_Config_4000(2) = 0
        InitValue_Config_4000(3) = 230
        InitValue_Config_4000(4) = 230
        InitValue_Config_4000(5) = 500
        InitValue_Config_4000(6) = 500
        InitValue_Config_4000(7) = 1500
        InitValue_Config_4000(8) = 500
        InitValue_Config_4000(9) = 276

        '4100
        InitValue_Config_4100(0) = 0
        ' This block is identical to the 4000 block but is a separate set of assignments, so a
        ' change here does not carry over to the 4000 or 4200 arrays.
        InitValue_Config_4100(1) = 0
        InitValue_Config_4100(2) = 0
        InitValue_Config_4100(3) = 230
        InitValue_Config_4100(4) = 230
        InitValue_Config_4100(5) = 500
        InitValue_Config_4100(6) = 500
        InitValue_Config_4100(7) = 1500
        InitValue_Config_4100(8) = 500
        InitValue_Config_4100(9) = 276

        '4200
        InitValue_Config_4200(0) = 0
        ' This is the third copy of the same ten values. Edit it separately from the 4000 and 4100
        ' blocks.
        InitValue_Config_4200(1) = 0
        InitValue_Config_4200(2) = 0
        InitValue_Config_4200(3) = 230
        InitValue_Config_4200(4) = 230
        InitValue_Config_4200(5) = 500
        InitValue_Config_4200(6) = 500
        InitValue_Config_4200(7) = 1500
        InitValue_Config_4200(8) = 500
        InitValue_Config_4200(9) = 276

        '4300
        InitValue_Config_4300(0) = 30
        InitValue_Config_4300(1) = 3
        InitValue_Config_4300(2) = 20
        InitValue_Config_4300(3) = 10
        InitValue_Config_4300(4) = 10
        InitValue_Config_4300(5) = 10
        ' Indices 6 to 13 and 14 to 21 share one eight-element shape: a leading value, 0, 200, 0,
        ' then four 20s. They differ only in the leading value, 1 in the first group and 2 in the
        ' second.
        InitValue_Config_4300(6) = 1
        InitValue_Config_4300(7) = 0
        InitValue_Config_4300(8) = 200
        InitValue_Config_4300(9) = 0
        InitValue_Config_4300(10) = 20
        InitValue_Config_4300(11) = 20
        InitValue_Config_4300(12) = 20
        InitValue_Config_4300(13) = 20
        InitValue_Config_4300(14) = 2
        InitValue_Config_4300(15) = 0
        InitValue_Config_4300(16) = 200
        InitValue_Config_4300(17) = 0
        InitValue_Config_4300(18) = 20
        InitValue_Config_4300(19) = 20
        InitValue_Config_4300(20) = 20
        InitValue_Config_4300(21) = 20
        ' Indices 22 to 37 are four identical groups of 10, 10, 20 and 120.
        InitValue_Config_4300(22) = 10
        InitValue_Config_4300(23) = 10
        InitValue_Config_4300(24) = 20
        InitValue_Config_4300(25) = 120
        InitValue_Config_4300(26) = 10
        InitValue_Config_4300(27) = 10
        InitValue_Config_4300(28) = 20
        InitValue_Config_4300(29) = 120
        InitValue_Config_4300(30) = 10
        InitValue_Config_4300(31) = 10
        InitValue_Config_4300(32) = 20
        InitValue_Config_4300(33) = 120
        InitValue_Config_4300(34) = 10
        InitValue_Config_4300(35) = 10
        InitValue_Config_4300(36) = 20
        InitValue_Config_4300(37) = 120
        InitValue_Config_4300(38) = 1
        InitValue_Config_4300(39) = 1
        InitValue_Config_4300(40) = 10
        InitValue_Config_4300(41) = 0
        InitValue_Config_4300(42) = 1
        InitValue_Config_4300(43) = 30
        InitValue_Config_4300(44) = 600
        InitValue_Config_4300(45) = 0
        InitValue_Config_4300(46) = 1
        InitValue_Config_4300(47) = 80
        InitValue_Config_4300(48) = 50
        InitValue_Config_4300(49) = 2
        InitValue_Config_4300(50) = 1
        InitValue_Config_4300(51) = 0
        InitValue_Config_4300(52) = 300
        InitValue_Config_4300(53) = 0
        InitValue_Config_4300(54) = 80
        InitValue_Config_4300(55) = 20
        InitValue_Config_4300(56) = 0
        InitValue_Config_4300(57) = 10
        InitValue_Config_4300(58) = 1
        InitValue_Config_4300(59) = 1
        InitValue_Config_4300(60) = 0
        InitValue_Config_4300(61) = 276
        InitValue_Config_4300(62) = 210
        InitValue_Config_4300(63) = 500
        InitValue_Config_4300(64) = 345
        InitValue_Config_4300(65) = 258
        InitValue_Config_4300(66) = 0
        InitValue_Config_4300(67) = 0
        InitValue_Config_4300(68) = 100
        InitValue_Config_4300(69) = 0
        InitValue_Config_4300(70) = 1
        InitValue_Config_4300(71) = 0
        InitValue_Config_4300(72) = 90
        InitValue_Config_4300(73) = 5
        InitValue_Config_4300(74) = 100
        InitValue_Config_4300(75) = 1
        InitValue_Config_4300(76) = 0
        InitValue_Config_4300(77) = 50
        InitValue_Config_4300(78) = 5
        InitValue_Config_4300(79) = 3
        InitValue_Config_4300(80) = 1000
        InitValue_Config_4300(81) = 1000
        InitValue_Config_4300(82) = 0
        InitValue_Config_4300(83) = 0
        ' The array ends at index 89 with 10, 10 and four 20s. That makes 90 elements, which
        ' matches the count passed to its BigConfig.
        InitValue_Config_4300(84) = 10
        InitValue_Config_4300(85) = 10
        InitValue_Config_4300(86) = 20
        InitValue_Config_4300(87) = 20
        InitValue_Config_4300(88) = 20
        InitValue_Config_4300(89) = 20

        '5000
        InitValue_Config_5000(0) = 0
        ' Indices 0 to 119 form eight blocks of fifteen with 3, 4 and 20 as the fifth to seventh
        ' elements of each block (4 to 6, 19 to 21, up to 109 to 111) and zeros elsewhere. This is
        ' a different position from the 3, 4, 20 blocks in InitValue_Config_2500, which hold them
        ' as the third to fifth elements. Indices 120 to 141 are zeros.
        InitValue_Config_5000(1) = 0
        InitValue_Config_5000(2) = 0
        InitValue_Config_5000(3) = 0
        InitValue_Config_5000(4) = 3
        InitValue_Config_5000(5) = 4
        InitValue_Config_5000(6) = 20
        InitValue_Config_5000(7) = 0
        InitValue_Config_5000(8) = 0
        InitValue_Config_5000(9) = 0
        InitValue_Config_5000(10) = 0
        InitValue_Config_5000(11) = 0
        InitValue_Config_5000(12) = 0
        InitValue_Config_5000(13) = 0
        InitValue_Config_5000(14) = 0
        InitValue_Config_5000(15) = 0
        InitValue_Config_5000(16) = 0
        InitValue_Config_5000(17) = 0
        InitValue_Config_5000(18) = 0
        InitValue_Config_5000(19) = 3
        InitValue_Config_5000(20) = 4
        InitValue_Config_5000(21) = 20
        InitValue_Config_5000(22) = 0
        InitValue_Config_5000(23) = 0
        InitValue_Config_5000(24) = 0
        InitValue_Config_5000(25) = 0
        InitValue_Config_5000(26) = 0
        InitValue_Config_5000(27) = 0
        InitValue_Config_5000(28) = 0
        InitValue_Config_5000(29) = 0
        InitValue_Config_5000(30) = 0
        InitValue_Config_5000(31) = 0
        InitValue_Config_5000(32) = 0
        InitValue_Config_5000(33) = 0
        InitValue_Config_5000(34) = 3
        InitValue_Config_5000(35) = 4
        InitValue_Config_5000(36) = 20
        InitValue_Config_5000(37) = 0
        InitValue_Config_5000(38) = 0
        InitValue_Config_5000(39) = 0
        InitValue_Config_5000(40) = 0
        InitValue_Config_5000(41) = 0
        InitValue_Config_5000(42) = 0
        InitValue_Config_5000(43) = 0
        InitValue_Config_5000(44) = 0
        InitValue_Config_5000(45) = 0
        InitValue_Config_5000(46) = 0
        InitValue_Config_5000(47) = 0
        InitValue_Config_5000(48) = 0
        InitValue_Config_5000(49) = 3
        InitValue_Config_5000(50) = 4
        InitValue_Config_5000(51) = 20
        InitValue_Config_5000(52) = 0
        InitValue_Config_5000(53) = 0
        InitValue_Config_5000(54) = 0
        InitValue_Config_5000(55) = 0
        InitValue_Config_5000(56) = 0
        InitValue_Config_5000(57) = 0
        InitValue_Config_5000(58) = 0
        InitValue_Config_5000(59) = 0
        InitValue_Config_5000(60) = 0
        InitValue_Config_5000(61) = 0
        InitValue_Config_5000(62) = 0
        InitValue_Config_5000(63) = 0
        InitValue_Config_5000(64) = 3
        InitValue_Config_5000(65) = 4
        InitValue_Config_5000(66) = 20
        InitValue_Config_5000(67) = 0
        InitValue_Config_5000(68) = 0
        InitValue_Config_5000(69) = 0
        InitValue_Config_5000(70) = 0
        InitValue_Config_5000(71) = 0
        InitValue_Config_5000(72) = 0
        InitValue_Config_5000(73) = 0
        InitValue_Config_5000(74) = 0
        InitValue_Config_5000(75) = 0
        InitValue_Config_5000(76) = 0
        InitValue_Config_5000(77) = 0
        InitValue_Config_5000(78) = 0
        InitValue_Config_5000(79) = 3
        InitValue_Config_5000(80) = 4
        InitValue_Config_5000(81) = 20
        InitValue_Config_5000(82) = 0
        InitValue_Config_5000(83) = 0
        InitValue_Config_5000(84) = 0
        InitValue_Config_5000(85) = 0
        InitValue_Config_5000(86) = 0
        InitValue_Config_5000(87) = 0
        InitValue_Config_5000(88) = 0
        InitValue_Config_5000(89) = 0
        InitValue_Config_5000(90) = 0
        InitValue_Config_5000(91) = 0
        InitValue_Config_5000(92) = 0
        InitValue_Config_5000(93) = 0
        InitValue_Config_5000(94) = 3
        InitValue_Config_5000(95) = 4
        InitValue_Config_5000(96) = 20
        InitValue_Config_5000(97) = 0
        InitValue_Config_5000(98) = 0
        InitValue_Config_5000(99) = 0
        InitValue_Config_5000(100) = 0
        InitValue_Config_5000(101) = 0
        InitValue_Config_5000(102) = 0
        InitValue_Config_5000(103) = 0
        InitValue_Config_5000(104) = 0
        InitValue_Config_5000(105) = 0
        InitValue_Config_5000(106) = 0
        InitValue_Config_5000(107) = 0
        InitValue_Config_5000(108) = 0
        InitValue_Config_5000(109) = 3
        InitValue_Config_5000(110) = 4
        InitValue_Config_5000(111) = 20
        InitValue_Config_5000(112) = 0
        InitValue_Config_5000(113) = 0
        InitValue_Config_5000(114) = 0
        InitValue_Config_5000(115) = 0
        InitValue_Config_5000(116) = 0
        InitValue_Config_5000(117) = 0
        InitValue_Config_5000(118) = 0
        InitValue_Config_5000(119) = 0
        InitValue_Config_5000(120) = 0
        InitValue_Config_5000(121) = 0
        InitValue_Config_5000(122) = 0
        InitValue_Config_5000(123) = 0
        InitValue_Config_5000(124) = 0
        InitValue_Config_5000(125) = 0
        InitValue_Config_5000(126) = 0
        InitValue_Config_5000(127) = 0
        InitValue_Config_5000(128) = 0
        InitValue_Config_5000(129) = 0
        InitValue_Config_5000(130) = 0
        InitValue_Config_5000(131) = 0
        InitValue_Config_5000(132) = 0
        InitValue_Config_5000(133) = 0
        InitValue_Config_5000(134) = 0
        InitValue_Config_5000(135) = 0
        InitValue_Config_5000(136) = 0
        InitValue_Config_5000(137) = 0
        InitValue_Config_5000(138) = 0
        InitValue_Config_5000(139) = 0
        InitValue_Config_5000(140) = 0
        InitValue_Config_5000(141) = 0

        ' From 142 the array repeats four times the 43-element layout used in
        ' InitValue_Config_2000 from 145. Each copy has the thirteen leading values, a 0, the
        ' fifteen-value sequence and zero padding. The copies start at 142, 185, 228 and 271, each
        ' 43 after the one before.
        InitValue_Config_5000(142) = 100
        InitValue_Config_5000(143) = 5
        InitValue_Config_5000(144) = 0
        InitValue_Config_5000(145) = 10
        InitValue_Config_5000(146) = 5
        InitValue_Config_5000(147) = 0
        InitValue_Config_5000(148) = 90
        InitValue_Config_5000(149) = 80
        InitValue_Config_5000(150) = 5
        InitValue_Config_5000(151) = 0
        InitValue_Config_5000(152) = 20
        InitValue_Config_5000(153) = 30
        InitValue_Config_5000(154) = 5
        InitValue_Config_5000(155) = 0
        InitValue_Config_5000(156) = 21
        InitValue_Config_5000(157) = 28
        InitValue_Config_5000(158) = 39
        InitValue_Config_5000(159) = 56
        InitValue_Config_5000(160) = 116
        InitValue_Config_5000(161) = 258
        InitValue_Config_5000(162) = 300
        InitValue_Config_5000(163) = 140
        InitValue_Config_5000(164) = 110
        InitValue_Config_5000(165) = 100
        InitValue_Config_5000(166) = 90
        InitValue_Config_5000(167) = 80
        InitValue_Config_5000(168) = 60
        InitValue_Config_5000(169) = 40
        InitValue_Config_5000(170) = 20
        InitValue_Config_5000(171) = 0
        InitValue_Config_5000(172) = 0
        InitValue_Config_5000(173) = 0
        InitValue_Config_5000(174) = 0
        InitValue_Config_5000(175) = 0
        InitValue_Config_5000(176) = 0
        InitValue_Config_5000(177) = 0
        InitValue_Config_5000(178) = 0
        InitValue_Config_5000(179) = 0
        InitValue_Config_5000(180) = 0
        InitValue_Config_5000(181) = 0
        InitValue_Config_5000(182) = 0
        InitValue_Config_5000(183) = 0
        InitValue_Config_5000(184) = 0

        InitValue_Config_5000(185) = 100
        InitValue_Config_5000(186) = 5
        InitValue_Config_5000(187) = 0
        InitValue_Config_5000(188) = 10
        InitValue_Config_5000(189) = 5
        InitValue_Config_5000(190) = 0
        InitValue_Config_5000(191) = 90
        InitValue_Config_5000(192) = 80
        InitValue_Config_5000(193) = 5
        InitValue_Config_5000(194) = 0
        InitValue_Config_5000(195) = 20
        InitValue_Config_5000(196) = 30
        InitValue_Config_5000(197) = 5
        InitValue_Config_5000(198) = 0
        InitValue_Config_5000(199) = 21
        InitValue_Config_5000(200) = 28
        InitValue_Config_5000(201) = 39
        InitValue_Config_5000(202) = 56
        InitValue_Config_5000(203) = 116
        InitValue_Config_5000(204) = 258
        InitValue_Config_5000(205) = 300
        InitValue_Config_5000(206) = 140
        InitValue_Config_5000(207) = 110
        InitValue_Config_5000(208) = 100
        InitValue_Config_5000(209) = 90
        InitValue_Config_5000(210) = 80
        InitValue_Config_5000(211) = 60
        InitValue_Config_5000(212) = 40
        InitValue_Config_5000(213) = 20
        InitValue_Config_5000(214) = 0
        InitValue_Config_5000(215) = 0
        InitValue_Config_5000(216) = 0
        InitValue_Config_5000(217) = 0
        InitValue_Config_5000(218) = 0
        InitValue_Config_5000(219) = 0
        InitValue_Config_5000(220) = 0
        InitValue_Config_5000(221) = 0
        InitValue_Config_5000(222) = 0
        InitValue_Config_5000(223) = 0
        InitValue_Config_5000(224) = 0
        InitValue_Config_5000(225) = 0
        InitValue_Config_5000(226) = 0

        ' Index 227 is the last zero of the copy that began at 185, since 185 plus 43 is 228. The
        ' blank line above places it visually with the next copy even so.
        InitValue_Config_5000(227) = 0
        InitValue_Config_5000(228) = 100
        InitValue_Config_5000(229) = 5
        InitValue_Config_5000(230) = 0
        InitValue_Config_5000(231) = 10
        InitValue_Config_5000(232) = 5
        InitValue_Config_5000(233) = 0
        InitValue_Config_5000(234) = 90
        InitValue_Config_5000(235) = 80
        InitValue_Config_5000(236) = 5
        InitValue_Config_5000(237) = 0
        InitValue_Config_5000(238) = 20
        InitValue_Config_5000(239) = 30
        InitValue_Config_5000(240) = 5
        InitValue_Config_5000(241) = 0
        InitValue_Config_5000(242) = 21
        InitValue_Config_5000(243) = 28
        InitValue_Config_5000(244) = 39
        InitValue_Config_5000(245) = 56
        InitValue_Config_5000(246) = 116
        InitValue_Config_5000(247) = 258
        InitValue_Config_5000(248) = 300
        InitValue_Config_5000(249) = 140
        InitValue_Config_5000(250) = 110
        InitValue_Config_5000(251) = 100
        InitValue_Config_5000(252) = 90
        InitValue_Config_5000(253) = 80
        InitValue_Config_5000(254) = 60
        InitValue_Config_5000(255) = 40
        InitValue_Config_5000(256) = 20
        InitValue_Config_5000(257) = 0
        InitValue_Config_5000(258) = 0
        InitValue_Config_5000(259) = 0
        InitValue_Config_5000(260) = 0
        InitValue_Config_5000(261) = 0
        InitValue_Config_5000(262) = 0
        InitValue_Config_5000(263) = 0
        InitValue_Config_5000(264) = 0
        InitValue_Config_5000(265) = 0
        InitValue_Config_5000(266) = 0
        InitValue_Config_5000(267) = 0
        InitValue_Config_5000(268) = 0
        InitValue_Config_5000(269) = 0
        InitValue_Config_5000(270) = 0

        ' The fourth copy runs from 271 to 312, the array's last index. Its trailing zeros
        ' therefore cover 300 to 312, thirteen elements, where the earlier copies have fourteen.
        InitValue_Config_5000(271) = 100
        InitValue_Config_5000(272) = 5
        InitValue_Config_5000(273) = 0
        InitValue_Config_5000(274) = 10
        InitValue_Config_5000(275) = 5
        InitValue_Config_5000(276) = 0
        InitValue_Config_5000(277) = 90
        InitValue_Config_5000(278) = 80
        InitValue_Config_5000(279) = 5
        InitValue_Config_5000(280) = 0
        InitValue_Config_5000(281) = 20
        InitValue_Config_5000(282) = 30
        InitValue_Config_5000(283) = 5
        InitValue_Config_5000(284) = 0
        InitValue_Config_5000(285) = 21
        InitValue_Config_5000(286) = 28
        InitValue_Config_5000(287) = 39
        InitValue_Config_5000(288) = 56
        InitValue_Config_5000(289) = 116
        InitValue_Config_5000(290) = 258
        InitValue_Config_5000(291) = 300
        InitValue_Config_5000(292) = 140
        InitValue_Config_5000(293) = 110
        InitValue_Config_5000(294) = 100
        InitValue_Config_5000(295) = 90
        InitValue_Config_5000(296) = 80
        InitValue_Config_5000(297) = 60
        InitValue_Config_5000(298) = 40
        InitValue_Config_5000(299) = 20
        InitValue_Config_5000(300) = 0
        InitValue_Config_5000(301) = 0
        InitValue_Config_5000(302) = 0
        InitValue_Config_5000(303) = 0
        InitValue_Config_5000(304) = 0
        InitValue_Config_5000(305) = 0
        InitValue_Config_5000(306) = 0
        InitValue_Config_5000(307) = 0
        InitValue_Config_5000(308) = 0
        InitValue_Config_5000(309) = 0
        InitValue_Config_5000(310) = 0
        InitValue_Config_5000(311) = 0
        InitValue_Config_5000(312) = 0

        ' The BigConfig instances are built only after every assignment above, so each constructor
        ' receives its array already filled. The third argument is the element count, equal to the
        ' Dim bound plus one: InitValue_Config_1000 is declared with bound 45, indices 0 through
        ' 45 make 46 elements, and 46 is passed. The last argument is a name string built from the
        ' block number. All sixteen calls use the same argument order.
        Define_9800N.BigConfig_1000 = New BigConfig(InitValue_Config_1000, Mod_Enum_9800N.Addr_Config_1000, 46, "Config_1000")
        Define_9800N.BigConfig_1100 = New BigConfig(InitValue_Config_1100, Mod_Enum_9800N.Addr_Config_1100, 17, "Config_1100")
        Define_9800N.BigConfig_1200 = New BigConfig(InitValue_Config_1200, Mod_Enum_9800N.Addr_Config_1200, 41, "Config_1200")
        Define_9800N.BigConfig_1300 = New BigConfig(InitValue_Config_1300, Mod_Enum_9800N.Addr_Config_1300, 39, "Config_1300")
        Define_9800N.BigConfig_1400 = New BigConfig(InitValue_Config_1400, Mod_Enum_9800N.Addr_Config_1400, 34, "Config_1400")
        Define_9800N.BigConfig_1500 = New BigConfig(InitValue_Config_1500, Mod_Enum_9800N.Addr_Config_1500, 3, "Config_1500")
        Define_9800N.BigConfig_1600 = New BigConfig(InitValue_Config_1600, Mod_Enum_9800N.Addr_Config_1600, 63, "Config_1600")
        Define_9800N.BigConfig_1900 = New BigConfig(InitValue_Config_1900, Mod_Enum_9800N.Addr_Config_1900, 18, "Config_1900")
        ' Bound 226 plus one gives the 227 passed here. The largest count, 313 for Config_5000,
        ' comes from bound 312 the same way.
        Define_9800N.BigConfig_2000 = New BigConfig(InitValue_Config_2000, Mod_Enum_9800N.Addr_Config_2000, 227, "Config_2000")
        Define_9800N.BigConfig_2500 = New BigConfig(InitValue_Config_2500, Mod_Enum_9800N.Addr_Config_2500, 120, "Config_2500")
        Define_9800N.BigConfig_3000 = New BigConfig(InitValue_Config_3000, Mod_Enum_9800N.Addr_Config_3000, 186, "Config_3000")
        ' The 4000, 4100 and 4200 arrays hold equal values, but each gets its own BigConfig with
        ' its own Mod_Enum_9800N.Addr_Config_ value and name.
        Define_9800N.BigConfig_4000 = New BigConfig(InitValue_Config_4000, Mod_Enum_9800N.Addr_Config_4000, 10, "Config_4000")
        Define_9800N.BigConfig_4100 = New BigConfig(InitValue_Config_4100, Mod_Enum_9800N.Addr_Config_4100, 10, "Config_4100")
        Define_9800N.BigConfig_4200 = New BigConfig(InitValue_Config_4200, Mod_Enum_9800N.Addr_Config_4200, 10, "Config_4200")
        Define_9800N.BigConfig_4300 = New BigConfig(InitValue_Config_4300, Mod_Enum_9800N.Addr_Config_4300, 90, "Config_4300")
        ' Once this assignment completes, all sixteen Define_9800N fields refer to objects built
        ' from the arrays as they stand at this point. Each call to SetInitvalue replaces the
        ' previous objects. Code that kept a reference to an earlier BigConfig still holds that
        ' older object.
        Define_9800N.BigConfig_5000 = New BigConfig(InitValue_Config_5000, Mod_Enum_9800N.Addr_Config_5000, 313, "Config_5000")

    End Sub
End Module
