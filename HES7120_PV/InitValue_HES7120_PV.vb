' Declares one public UShort default-value array per configuration area, and SetInitvalue fills
' each array with literal values and wraps it in a BigConfig object together with a start address,
' an element count and a label. Data moves one way: literals go into the InitValue_Config_*
' arrays, then each array is passed to New BigConfig, and the result is stored in the matching
' BigConfig_* field, which is declared elsewhere. The arrays are module-level state shared with
' the rest of the program. The order inside SetInitvalue makes sure every fill is done before any
' constructor runs. The routine ends by calling Mod_RWZiku.Get_IndataValue_Strings, after all
' twelve objects have been assigned.
Option Explicit On
''' <summary>
''' Because this is a Module, every member is shared and can be reached without qualification from
''' anywhere in the project, so any code can read or overwrite these arrays between calls to
''' SetInitvalue.
''' </summary>
Module Initvalue_HES7120_PV

    ''' <summary>
    ''' The number in brackets is the inclusive upper index, so (49) gives 50 elements, indexed 0 to
    ''' 49. Each declared length here matches the count passed as the third BigConfig argument at
    ''' the end of SetInitvalue (for example, 50 = &amp;H32 for Bus), so resizing an array means
    ''' changing that hex count as well.
    ''' </summary>
    Public InitValue_Config_Bus(49) As UShort
    Public InitValue_Config_Timer(12) As UShort
    ''' <summary>
    ''' Has 100 elements, but SetInitvalue assigns only indices 0 to 60, so indices 61 to 99 keep
    ''' the UShort default of 0.
    ''' </summary>
    Public InitValue_Config_PVGenAC(99) As UShort
    ''' <summary>
    ''' Has 134 elements; indices 131 to 133 are never assigned here and stay 0.
    ''' </summary>
    Public InitValue_Config_PVPower(133) As UShort
    Public InitValue_Config_Switch(6) As UShort
    ''' <summary>
    ''' Has 50 elements, of which only indices 0 to 24 receive values; indices 25 to 49 remain 0.
    ''' </summary>
    Public InitValue_Config_Module(49) As UShort
    ''' <summary>
    ''' Has 195 elements, laid out as five identical blocks of 39 (5 × 39 = 195), and every element
    ''' is written explicitly.
    ''' </summary>
    Public InitValue_Config_Sensor(194) As UShort
    Public InitValue_Config_Input(34) As UShort
    Public InitValue_Config_Output(85) As UShort
    ''' <summary>
    ''' Has 64 elements, and only indices 0 to 25 are set; the rest stay 0.
    ''' </summary>
    Public InitValue_Config_IP(63) As UShort
    ''' <summary>
    ''' Has 76 elements; SetInitvalue writes indices 0 to 66 and leaves 67 to 75 at 0.
    ''' </summary>
    Public InitValue_Config_Network(75) As UShort
    ''' <summary>
    ''' Has 120 elements, and all of them are filled by the loop near the end rather than by one
    ''' assignment per index.
    ''' </summary>
    Public InitValue_Config_Strings(119) As UShort

    ''' <summary>
    ''' Rebuilds all defaults in a fixed order: it fills every array first, then constructs the
    ''' twelve wrappers, then refreshes the string values. Calling it again rewrites the same
    ''' literals and puts a new object into each BigConfig_* field, so any reference to an older
    ''' object held elsewhere is no longer the one stored in that field.
    ''' </summary>
    Public Sub SetInitvalue()

        ' Bus writes every index from 0 to 49, so no element relies on the zero default. Each
        ' value must fit in the UShort range of 0 to 65535; a negative or larger literal is
        ' rejected at compile time, because it is a constant that the element type cannot
        ' represent.
        InitValue_Config_Bus(0) = 0
        InitValue_Config_Bus(1) = 230
        InitValue_Config_Bus(2) = 500
        InitValue_Config_Bus(3) = 10
        InitValue_Config_Bus(4) = 5
        InitValue_Config_Bus(5) = 0
        InitValue_Config_Bus(6) = 100
        InitValue_Config_Bus(7) = 100
        ' From index 8 the table repeats a five-element shape: a 0 or 1 flag, two limits, a 5 and
        ' a 0. These groups start at 8, 13, 18 and 23; for example, 8 to 12 holds 1, 1200, 1160,
        ' 5, 0. The limit pair alternates between falling order (1200 then 1160) and rising order
        ' (800 then 840).
        InitValue_Config_Bus(8) = 1
        InitValue_Config_Bus(9) = 1200
        InitValue_Config_Bus(10) = 1160
        InitValue_Config_Bus(11) = 5
        InitValue_Config_Bus(12) = 0
        InitValue_Config_Bus(13) = 1
        InitValue_Config_Bus(14) = 800
        InitValue_Config_Bus(15) = 840
        InitValue_Config_Bus(16) = 5
        InitValue_Config_Bus(17) = 0
        InitValue_Config_Bus(18) = 0
        InitValue_Config_Bus(19) = 1140
        ' Indices 40 to 44 and 45 to 49 follow the same five-element shape, each with a 0 flag and
        ' a falling pair: 1100 then 1050, and 100 then 50.
        InitValue_Config_Bus(20) = 1100
        InitValue_Config_Bus(21) = 5
        InitValue_Config_Bus(22) = 0
        InitValue_Config_Bus(23) = 0
        InitValue_Config_Bus(24) = 900
        InitValue_Config_Bus(25) = 940
        InitValue_Config_Bus(26) = 5
        InitValue_Config_Bus(27) = 0
        InitValue_Config_Bus(28) = 1
        InitValue_Config_Bus(29) = 1
        InitValue_Config_Bus(30) = 500
        InitValue_Config_Bus(31) = 0
        InitValue_Config_Bus(32) = 0
        InitValue_Config_Bus(33) = 276
        InitValue_Config_Bus(34) = 210
        InitValue_Config_Bus(35) = 0
        InitValue_Config_Bus(36) = 100
        InitValue_Config_Bus(37) = 20
        InitValue_Config_Bus(38) = 5
        InitValue_Config_Bus(39) = 0
        InitValue_Config_Bus(40) = 0
        InitValue_Config_Bus(41) = 1100
        InitValue_Config_Bus(42) = 1050
        InitValue_Config_Bus(43) = 5
        InitValue_Config_Bus(44) = 0
        InitValue_Config_Bus(45) = 0
        InitValue_Config_Bus(46) = 100
        InitValue_Config_Bus(47) = 50
        InitValue_Config_Bus(48) = 5
        InitValue_Config_Bus(49) = 0

        ' Timer fills all thirteen elements. The only values above 1 are 2, 10, 60 at indices 3 to
        ' 5, the 10 at index 7, and 2, 60 at indices 10 to 11.
        InitValue_Config_Timer(0) = 1
        InitValue_Config_Timer(1) = 1
        InitValue_Config_Timer(2) = 0
        InitValue_Config_Timer(3) = 2
        InitValue_Config_Timer(4) = 10
        InitValue_Config_Timer(5) = 60
        InitValue_Config_Timer(6) = 0
        InitValue_Config_Timer(7) = 10
        InitValue_Config_Timer(8) = 0
        InitValue_Config_Timer(9) = 0
        InitValue_Config_Timer(10) = 2
        InitValue_Config_Timer(11) = 60
        InitValue_Config_Timer(12) = 0

        ' PVGenAC fills indices 0 to 60. Its indices 7 to 13 (230, 85, 500, 85, 0, 100, 100) begin
        ' with the same 230 and end with the same 100, 100 as Bus indices 1 to 7.
        InitValue_Config_PVGenAC(0) = 0
        InitValue_Config_PVGenAC(1) = 1
        InitValue_Config_PVGenAC(2) = 5
        InitValue_Config_PVGenAC(3) = 0
        InitValue_Config_PVGenAC(4) = 2
        InitValue_Config_PVGenAC(5) = 0
        InitValue_Config_PVGenAC(6) = 4
        InitValue_Config_PVGenAC(7) = 230
        InitValue_Config_PVGenAC(8) = 85
        InitValue_Config_PVGenAC(9) = 500
        InitValue_Config_PVGenAC(10) = 85
        InitValue_Config_PVGenAC(11) = 0
        InitValue_Config_PVGenAC(12) = 100
        InitValue_Config_PVGenAC(13) = 100
        ' Indices 14 to 58 form nine five-element groups in the form flag, limit, limit, value,
        ' flag. For example, 14 to 18 is 1, 1200, 1180, 3, 1, and 39 to 43 is 1, 840, 860, 5, 0.
        ' The fourth element is 3 in the first four groups and 5 in the last five.
        InitValue_Config_PVGenAC(14) = 1
        InitValue_Config_PVGenAC(15) = 1200
        InitValue_Config_PVGenAC(16) = 1180
        InitValue_Config_PVGenAC(17) = 3
        InitValue_Config_PVGenAC(18) = 1
        InitValue_Config_PVGenAC(19) = 1
        InitValue_Config_PVGenAC(20) = 800
        InitValue_Config_PVGenAC(21) = 820
        InitValue_Config_PVGenAC(22) = 3
        InitValue_Config_PVGenAC(23) = 1
        InitValue_Config_PVGenAC(24) = 1
        InitValue_Config_PVGenAC(25) = 1140
        InitValue_Config_PVGenAC(26) = 1120
        InitValue_Config_PVGenAC(27) = 3
        InitValue_Config_PVGenAC(28) = 1
        InitValue_Config_PVGenAC(29) = 1
        InitValue_Config_PVGenAC(30) = 800
        InitValue_Config_PVGenAC(31) = 820
        InitValue_Config_PVGenAC(32) = 3
        InitValue_Config_PVGenAC(33) = 1
        InitValue_Config_PVGenAC(34) = 1
        InitValue_Config_PVGenAC(35) = 1100
        InitValue_Config_PVGenAC(36) = 1080
        InitValue_Config_PVGenAC(37) = 5
        InitValue_Config_PVGenAC(38) = 0
        InitValue_Config_PVGenAC(39) = 1
        InitValue_Config_PVGenAC(40) = 840
        InitValue_Config_PVGenAC(41) = 860
        InitValue_Config_PVGenAC(42) = 5
        InitValue_Config_PVGenAC(43) = 0
        InitValue_Config_PVGenAC(44) = 1
        InitValue_Config_PVGenAC(45) = 1100
        InitValue_Config_PVGenAC(46) = 1080
        InitValue_Config_PVGenAC(47) = 5
        InitValue_Config_PVGenAC(48) = 0
        InitValue_Config_PVGenAC(49) = 1
        InitValue_Config_PVGenAC(50) = 840
        InitValue_Config_PVGenAC(51) = 860
        InitValue_Config_PVGenAC(52) = 5
        InitValue_Config_PVGenAC(53) = 0
        ' The last group, indices 54 to 58, differs from the others by opening with a 0 flag and a
        ' 100, 50 pair. Its five values are the same as Bus indices 45 to 49.
        InitValue_Config_PVGenAC(54) = 0
        InitValue_Config_PVGenAC(55) = 100
        InitValue_Config_PVGenAC(56) = 50
        InitValue_Config_PVGenAC(57) = 5
        InitValue_Config_PVGenAC(58) = 0
        ' Indices 59 and 60 are the last ones written; everything from 61 up to 99 stays 0.
        InitValue_Config_PVGenAC(59) = 1
        InitValue_Config_PVGenAC(60) = 1

        ' PVPower fills indices 0 to 130. Indices 0 to 23 are individual values, indices 24 to 119
        ' are six 16-element groups, and indices 120 to 130 are a trailing set of individual
        ' values.
        InitValue_Config_PVPower(0) = 2760
        InitValue_Config_PVPower(1) = 2100
        InitValue_Config_PVPower(2) = 0
        InitValue_Config_PVPower(3) = 0
        InitValue_Config_PVPower(4) = 600
        InitValue_Config_PVPower(5) = 600
        InitValue_Config_PVPower(6) = 80
        InitValue_Config_PVPower(7) = 300
        InitValue_Config_PVPower(8) = 100
        InitValue_Config_PVPower(9) = 100
        InitValue_Config_PVPower(10) = 100
        InitValue_Config_PVPower(11) = 100
        InitValue_Config_PVPower(12) = 100
        InitValue_Config_PVPower(13) = 100
        InitValue_Config_PVPower(14) = 30
        InitValue_Config_PVPower(15) = 100
        InitValue_Config_PVPower(16) = 0
        InitValue_Config_PVPower(17) = 30
        InitValue_Config_PVPower(18) = 0
        InitValue_Config_PVPower(19) = 0
        InitValue_Config_PVPower(20) = 0
        InitValue_Config_PVPower(21) = 0
        InitValue_Config_PVPower(22) = 0
        InitValue_Config_PVPower(23) = 0
        ' Index 24 starts the first of three identical 16-element groups, beginning at 24, 40 and
        ' 56: 0, 10, 40, five 60s, 0, 0, 80, five 100s. Nothing links the groups, so a change to
        ' one is not copied to the others and each must be edited separately.
        InitValue_Config_PVPower(24) = 0
        InitValue_Config_PVPower(25) = 10
        InitValue_Config_PVPower(26) = 40
        InitValue_Config_PVPower(27) = 60
        InitValue_Config_PVPower(28) = 60
        InitValue_Config_PVPower(29) = 60
        InitValue_Config_PVPower(30) = 60
        InitValue_Config_PVPower(31) = 60
        InitValue_Config_PVPower(32) = 0
        InitValue_Config_PVPower(33) = 0
        InitValue_Config_PVPower(34) = 80
        InitValue_Config_PVPower(35) = 100
        InitValue_Config_PVPower(36) = 100
        InitValue_Config_PVPower(37) = 100
        InitValue_Config_PVPower(38) = 100
        InitValue_Config_PVPower(39) = 100
        InitValue_Config_PVPower(40) = 0
        InitValue_Config_PVPower(41) = 10
        InitValue_Config_PVPower(42) = 40
        InitValue_Config_PVPower(43) = 60
        InitValue_Config_PVPower(44) = 60
        InitValue_Config_PVPower(45) = 60
        InitValue_Config_PVPower(46) = 60
        InitValue_Config_PVPower(47) = 60
        InitValue_Config_PVPower(48) = 0
        InitValue_Config_PVPower(49) = 0
        InitValue_Config_PVPower(50) = 80
        InitValue_Config_PVPower(51) = 100
        InitValue_Config_PVPower(52) = 100
        InitValue_Config_PVPower(53) = 100
        InitValue_Config_PVPower(54) = 100
        InitValue_Config_PVPower(55) = 100
        InitValue_Config_PVPower(56) = 0
        InitValue_Config_PVPower(57) = 10
        InitValue_Config_PVPower(58) = 40
        InitValue_Config_PVPower(59) = 60
        InitValue_Config_PVPower(60) = 60
        InitValue_Config_PVPower(61) = 60
        InitValue_Config_PVPower(62) = 60
        InitValue_Config_PVPower(63) = 60
        InitValue_Config_PVPower(64) = 0
        InitValue_Config_PVPower(65) = 0
        InitValue_Config_PVPower(66) = 80
        InitValue_Config_PVPower(67) = 100
        InitValue_Config_PVPower(68) = 100
        InitValue_Config_PVPower(69) = 100
        InitValue_Config_PVPower(70) = 100
        InitValue_Config_PVPower(71) = 100
        ' Index 72 starts a second shape, which repeats at 88 and 104: 0, 100, 1500, five 2000s,
        ' 0, 0, 100, five 0s. The last of these groups ends at index 119.
        InitValue_Config_PVPower(72) = 0
        InitValue_Config_PVPower(73) = 100
        InitValue_Config_PVPower(74) = 1500
        InitValue_Config_PVPower(75) = 2000
        InitValue_Config_PVPower(76) = 2000
        InitValue_Config_PVPower(77) = 2000
        InitValue_Config_PVPower(78) = 2000
        InitValue_Config_PVPower(79) = 2000
        InitValue_Config_PVPower(80) = 0
        InitValue_Config_PVPower(81) = 0
        InitValue_Config_PVPower(82) = 100
        InitValue_Config_PVPower(83) = 0
        InitValue_Config_PVPower(84) = 0
        InitValue_Config_PVPower(85) = 0
        InitValue_Config_PVPower(86) = 0
        InitValue_Config_PVPower(87) = 0
        InitValue_Config_PVPower(88) = 0
        InitValue_Config_PVPower(89) = 100
        InitValue_Config_PVPower(90) = 1500
        InitValue_Config_PVPower(91) = 2000
        InitValue_Config_PVPower(92) = 2000
        InitValue_Config_PVPower(93) = 2000
        InitValue_Config_PVPower(94) = 2000
        InitValue_Config_PVPower(95) = 2000
        InitValue_Config_PVPower(96) = 0
        InitValue_Config_PVPower(97) = 0
        InitValue_Config_PVPower(98) = 100
        InitValue_Config_PVPower(99) = 0
        InitValue_Config_PVPower(100) = 0
        InitValue_Config_PVPower(101) = 0
        InitValue_Config_PVPower(102) = 0
        InitValue_Config_PVPower(103) = 0
        InitValue_Config_PVPower(104) = 0
        InitValue_Config_PVPower(105) = 100
        InitValue_Config_PVPower(106) = 1500
        InitValue_Config_PVPower(107) = 2000
        InitValue_Config_PVPower(108) = 2000
        InitValue_Config_PVPower(109) = 2000
        InitValue_Config_PVPower(110) = 2000
        InitValue_Config_PVPower(111) = 2000
        InitValue_Config_PVPower(112) = 0
        InitValue_Config_PVPower(113) = 0
        InitValue_Config_PVPower(114) = 100
        InitValue_Config_PVPower(115) = 0
        InitValue_Config_PVPower(116) = 0
        InitValue_Config_PVPower(117) = 0
        InitValue_Config_PVPower(118) = 0
        InitValue_Config_PVPower(119) = 0
        ' Indices 120 to 130 hold the trailing individual values; indices 131 to 133 are left at
        ' 0.
        InitValue_Config_PVPower(120) = 200
        InitValue_Config_PVPower(121) = 150
        InitValue_Config_PVPower(122) = 150
        InitValue_Config_PVPower(123) = 200
        InitValue_Config_PVPower(124) = 150
        InitValue_Config_PVPower(125) = 150
        InitValue_Config_PVPower(126) = 100
        InitValue_Config_PVPower(127) = 100
        InitValue_Config_PVPower(128) = 1
        InitValue_Config_PVPower(129) = 100
        InitValue_Config_PVPower(130) = 60

        ' Switch uses all seven elements, which matches its &H7 count in the constructor call.
        InitValue_Config_Switch(0) = 5
        InitValue_Config_Switch(1) = 50
        InitValue_Config_Switch(2) = 30
        InitValue_Config_Switch(3) = 50
        InitValue_Config_Switch(4) = 0
        InitValue_Config_Switch(5) = 0
        InitValue_Config_Switch(6) = 1

        ' Module fills indices 0 to 24. Index 3 holds 318, and indices 8 to 13 hold 10, 2, 0, 300,
        ' 10, 240 before the grouped part begins.
        InitValue_Config_Module(0) = 0
        InitValue_Config_Module(1) = 1
        InitValue_Config_Module(2) = 0
        InitValue_Config_Module(3) = 318
        InitValue_Config_Module(4) = 0
        InitValue_Config_Module(5) = 0
        InitValue_Config_Module(6) = 0
        InitValue_Config_Module(7) = 0
        InitValue_Config_Module(8) = 10
        InitValue_Config_Module(9) = 2
        InitValue_Config_Module(10) = 0
        InitValue_Config_Module(11) = 300
        InitValue_Config_Module(12) = 10
        InitValue_Config_Module(13) = 240
        ' Indices 14 to 23 are two five-element groups in the flag, limit, limit, value, 0 shape
        ' seen in Bus: 1, 1200, 1150, 60, 0 and 1, 850, 900, 60, 0, with the second pair rising
        ' rather than falling. Index 24 is written as 0, and indices 25 to 49 stay 0 by default.
        InitValue_Config_Module(14) = 1
        InitValue_Config_Module(15) = 1200
        InitValue_Config_Module(16) = 1150
        InitValue_Config_Module(17) = 60
        InitValue_Config_Module(18) = 0
        InitValue_Config_Module(19) = 1
        InitValue_Config_Module(20) = 850
        InitValue_Config_Module(21) = 900
        InitValue_Config_Module(22) = 60
        InitValue_Config_Module(23) = 0
        InitValue_Config_Module(24) = 0

        ' Sensor is five identical 39-element blocks starting at 0, 39, 78, 117 and 156. Inside
        ' each block, offsets 0 to 3 are 0, and offsets 4 to 23 are four five-element groups: 100,
        ' 90, 5, 1, 0, then 90, 80, 5, 0, 0, then 10, 20, 5, 1, 0, then 20, 30, 5, 0, 0.
        InitValue_Config_Sensor(0) = 0
        InitValue_Config_Sensor(1) = 0
        InitValue_Config_Sensor(2) = 0
        InitValue_Config_Sensor(3) = 0
        InitValue_Config_Sensor(4) = 100
        InitValue_Config_Sensor(5) = 90
        InitValue_Config_Sensor(6) = 5
        InitValue_Config_Sensor(7) = 1
        InitValue_Config_Sensor(8) = 0
        InitValue_Config_Sensor(9) = 90
        InitValue_Config_Sensor(10) = 80
        InitValue_Config_Sensor(11) = 5
        InitValue_Config_Sensor(12) = 0
        InitValue_Config_Sensor(13) = 0
        InitValue_Config_Sensor(14) = 10
        InitValue_Config_Sensor(15) = 20
        InitValue_Config_Sensor(16) = 5
        InitValue_Config_Sensor(17) = 1
        InitValue_Config_Sensor(18) = 0
        InitValue_Config_Sensor(19) = 20
        InitValue_Config_Sensor(20) = 30
        InitValue_Config_Sensor(21) = 5
        InitValue_Config_Sensor(22) = 0
        InitValue_Config_Sensor(23) = 0
        ' Offsets 24 to 38 of each block hold a fixed 15-value sequence that climbs from 21 to 300
        ' at offset 30, then falls back to 20. Block k starts at 39 × k, so in the fifth block (k
        ' = 4) this sequence sits at indices 180 to 194.
        InitValue_Config_Sensor(24) = 21
        InitValue_Config_Sensor(25) = 28
        InitValue_Config_Sensor(26) = 39
        InitValue_Config_Sensor(27) = 56
        InitValue_Config_Sensor(28) = 116
        InitValue_Config_Sensor(29) = 258
        InitValue_Config_Sensor(30) = 300
        InitValue_Config_Sensor(31) = 140
        InitValue_Config_Sensor(32) = 110
        InitValue_Config_Sensor(33) = 100
        InitValue_Config_Sensor(34) = 90
        InitValue_Config_Sensor(35) = 80
        InitValue_Config_Sensor(36) = 60
        InitValue_Config_Sensor(37) = 40
        InitValue_Config_Sensor(38) = 20
        ' Index 39 begins the second block, whose values repeat the first block element for
        ' element; the same holds for the blocks starting at 78, 117 and 156.
        InitValue_Config_Sensor(39) = 0
        InitValue_Config_Sensor(40) = 0
        InitValue_Config_Sensor(41) = 0
        InitValue_Config_Sensor(42) = 0
        InitValue_Config_Sensor(43) = 100
        InitValue_Config_Sensor(44) = 90
        InitValue_Config_Sensor(45) = 5
        InitValue_Config_Sensor(46) = 1
        InitValue_Config_Sensor(47) = 0
        InitValue_Config_Sensor(48) = 90
        InitValue_Config_Sensor(49) = 80
        InitValue_Config_Sensor(50) = 5
        InitValue_Config_Sensor(51) = 0
        InitValue_Config_Sensor(52) = 0
        InitValue_Config_Sensor(53) = 10
        InitValue_Config_Sensor(54) = 20
        InitValue_Config_Sensor(55) = 5
        InitValue_Config_Sensor(56) = 1
        InitValue_Config_Sensor(57) = 0
        InitValue_Config_Sensor(58) = 20
        InitValue_Config_Sensor(59) = 30
        InitValue_Config_Sensor(60) = 5
        InitValue_Config_Sensor(61) = 0
        InitValue_Config_Sensor(62) = 0
        InitValue_Config_Sensor(63) = 21
        InitValue_Config_Sensor(64) = 28
        InitValue_Config_Sensor(65) = 39
        InitValue_Config_Sensor(66) = 56
        InitValue_Config_Sensor(67) = 116
        InitValue_Config_Sensor(68) = 258
        InitValue_Config_Sensor(69) = 300
        InitValue_Config_Sensor(70) = 140
        InitValue_Config_Sensor(71) = 110
        InitValue_Config_Sensor(72) = 100
        InitValue_Config_Sensor(73) = 90
        InitValue_Config_Sensor(74) = 80
        InitValue_Config_Sensor(75) = 60
        InitValue_Config_Sensor(76) = 40
        InitValue_Config_Sensor(77) = 20
        InitValue_Config_Sensor(78) = 0
        InitValue_Config_Sensor(79) = 0
        InitValue_Config_Sensor(80) = 0
        InitValue_Config_Sensor(81) = 0
        InitValue_Config_Sensor(82) = 100
        InitValue_Config_Sensor(83) = 90
        InitValue_Config_Sensor(84) = 5
        InitValue_Config_Sensor(85) = 1
        InitValue_Config_Sensor(86) = 0
        InitValue_Config_Sensor(87) = 90
        InitValue_Config_Sensor(88) = 80
        InitValue_Config_Sensor(89) = 5
        InitValue_Config_Sensor(90) = 0
        InitValue_Config_Sensor(91) = 0
        InitValue_Config_Sensor(92) = 10
        InitValue_Config_Sensor(93) = 20
        InitValue_Config_Sensor(94) = 5
        InitValue_Config_Sensor(95) = 1
        InitValue_Config_Sensor(96) = 0
        InitValue_Config_Sensor(97) = 20
        InitValue_Config_Sensor(98) = 30
        InitValue_Config_Sensor(99) = 5
        InitValue_Config_Sensor(100) = 0
        InitValue_Config_Sensor(101) = 0
        InitValue_Config_Sensor(102) = 21
        InitValue_Config_Sensor(103) = 28
        InitValue_Config_Sensor(104) = 39
        InitValue_Config_Sensor(105) = 56
        InitValue_Config_Sensor(106) = 116
        InitValue_Config_Sensor(107) = 258
        InitValue_Config_Sensor(108) = 300
        InitValue_Config_Sensor(109) = 140
        InitValue_Config_Sensor(110) = 110
        InitValue_Config_Sensor(111) = 100
        InitValue_Config_Sensor(112) = 90
        InitValue_Config_Sensor(113) = 80
        InitValue_Config_Sensor(114) = 60
        InitValue_Config_Sensor(115) = 40
        InitValue_Config_Sensor(116) = 20
        InitValue_Config_Sensor(117) = 0
        InitValue_Config_Sensor(118) = 0
        InitValue_Config_Sensor(119) = 0
        InitValue_Config_Sensor(120) = 0
        InitValue_Config_Sensor(121) = 100
        InitValue_Config_Sensor(122) = 90
        InitValue_Config_Sensor(123) = 5
        InitValue_Config_Sensor(124) = 1
        InitValue_Config_Sensor(125) = 0
        InitValue_Config_Sensor(126) = 90
        InitValue_Config_Sensor(127) = 80
        InitValue_Config_Sensor(128) = 5
        InitValue_Config_Sensor(129) = 0
        InitValue_Config_Sensor(130) = 0
        InitValue_Config_Sensor(131) = 10
        InitValue_Config_Sensor(132) = 20
        InitValue_Config_Sensor(133) = 5
        InitValue_Config_Sensor(134) = 1
        InitValue_Config_Sensor(135) = 0
        InitValue_Config_Sensor(136) = 20
        InitValue_Config_Sensor(137) = 30
        InitValue_Config_Sensor(138) = 5
        InitValue_Config_Sensor(139) = 0
        InitValue_Config_Sensor(140) = 0
        InitValue_Config_Sensor(141) = 21
        InitValue_Config_Sensor(142) = 28
        InitValue_Config_Sensor(143) = 39
        InitValue_Config_Sensor(144) = 56
        InitValue_Config_Sensor(145) = 116
        InitValue_Config_Sensor(146) = 258
        InitValue_Config_Sensor(147) = 300
        InitValue_Config_Sensor(148) = 140
        InitValue_Config_Sensor(149) = 110
        InitValue_Config_Sensor(150) = 100
        InitValue_Config_Sensor(151) = 90
        InitValue_Config_Sensor(152) = 80
        InitValue_Config_Sensor(153) = 60
        InitValue_Config_Sensor(154) = 40
        InitValue_Config_Sensor(155) = 20
        InitValue_Config_Sensor(156) = 0
        InitValue_Config_Sensor(157) = 0
        InitValue_Config_Sensor(158) = 0
        InitValue_Config_Sensor(159) = 0
        InitValue_Config_Sensor(160) = 100
        InitValue_Config_Sensor(161) = 90
        InitValue_Config_Sensor(162) = 5
        InitValue_Config_Sensor(163) = 1
        InitValue_Config_Sensor(164) = 0
        InitValue_Config_Sensor(165) = 90
        InitValue_Config_Sensor(166) = 80
        InitValue_Config_Sensor(167) = 5
        InitValue_Config_Sensor(168) = 0
        InitValue_Config_Sensor(169) = 0
        InitValue_Config_Sensor(170) = 10
        InitValue_Config_Sensor(171) = 20
        InitValue_Config_Sensor(172) = 5
        InitValue_Config_Sensor(173) = 1
        InitValue_Config_Sensor(174) = 0
        InitValue_Config_Sensor(175) = 20
        InitValue_Config_Sensor(176) = 30
        InitValue_Config_Sensor(177) = 5
        InitValue_Config_Sensor(178) = 0
        InitValue_Config_Sensor(179) = 0
        InitValue_Config_Sensor(180) = 21
        InitValue_Config_Sensor(181) = 28
        InitValue_Config_Sensor(182) = 39
        InitValue_Config_Sensor(183) = 56
        InitValue_Config_Sensor(184) = 116
        InitValue_Config_Sensor(185) = 258
        InitValue_Config_Sensor(186) = 300
        InitValue_Config_Sensor(187) = 140
        InitValue_Config_Sensor(188) = 110
        InitValue_Config_Sensor(189) = 100
        InitValue_Config_Sensor(190) = 90
        InitValue_Config_Sensor(191) = 80
        InitValue_Config_Sensor(192) = 60
        InitValue_Config_Sensor(193) = 40
        InitValue_Config_Sensor(194) = 20

        ' Input is seven five-element groups, 0 to 4 through 30 to 34, each made of four zeros
        ' followed by 20. The one exception is the first element of the first group, which holds
        ' 28 instead of 0.
        InitValue_Config_Input(0) = 28
        InitValue_Config_Input(1) = 0
        InitValue_Config_Input(2) = 0
        InitValue_Config_Input(3) = 0
        InitValue_Config_Input(4) = 20
        InitValue_Config_Input(5) = 0
        InitValue_Config_Input(6) = 0
        InitValue_Config_Input(7) = 0
        InitValue_Config_Input(8) = 0
        InitValue_Config_Input(9) = 20
        InitValue_Config_Input(10) = 0
        InitValue_Config_Input(11) = 0
        InitValue_Config_Input(12) = 0
        InitValue_Config_Input(13) = 0
        InitValue_Config_Input(14) = 20
        InitValue_Config_Input(15) = 0
        InitValue_Config_Input(16) = 0
        InitValue_Config_Input(17) = 0
        InitValue_Config_Input(18) = 0
        InitValue_Config_Input(19) = 20
        InitValue_Config_Input(20) = 0
        InitValue_Config_Input(21) = 0
        InitValue_Config_Input(22) = 0
        InitValue_Config_Input(23) = 0
        InitValue_Config_Input(24) = 20
        InitValue_Config_Input(25) = 0
        InitValue_Config_Input(26) = 0
        InitValue_Config_Input(27) = 0
        InitValue_Config_Input(28) = 0
        InitValue_Config_Input(29) = 20
        InitValue_Config_Input(30) = 0
        InitValue_Config_Input(31) = 0
        InitValue_Config_Input(32) = 0
        InitValue_Config_Input(33) = 0
        InitValue_Config_Input(34) = 20

        ' Output writes 0 to all 86 elements, the same value a freshly declared UShort array
        ' already holds. These explicit writes matter when SetInitvalue runs again after other
        ' code has changed the array, because they reset it.
        InitValue_Config_Output(0) = 0
        InitValue_Config_Output(1) = 0
        InitValue_Config_Output(2) = 0
        InitValue_Config_Output(3) = 0
        InitValue_Config_Output(4) = 0
        InitValue_Config_Output(5) = 0
        InitValue_Config_Output(6) = 0
        InitValue_Config_Output(7) = 0
        InitValue_Config_Output(8) = 0
        InitValue_Config_Output(9) = 0
        InitValue_Config_Output(10) = 0
        InitValue_Config_Output(11) = 0
        InitValue_Config_Output(12) = 0
        InitValue_Config_Output(13) = 0
        InitValue_Config_Output(14) = 0
        InitValue_Config_Output(15) = 0
        InitValue_Config_Output(16) = 0
        InitValue_Config_Output(17) = 0
        InitValue_Config_Output(18) = 0
        InitValue_Config_Output(19) = 0
        InitValue_Config_Output(20) = 0
        InitValue_Config_Output(21) = 0
        InitValue_Config_Output(22) = 0
        InitValue_Config_Output(23) = 0
        InitValue_Config_Output(24) = 0
        InitValue_Config_Output(25) = 0
        InitValue_Config_Output(26) = 0
        InitValue_Config_Output(27) = 0
        InitValue_Config_Output(28) = 0
        InitValue_Config_Output(29) = 0
        InitValue_Config_Output(30) = 0
        InitValue_Config_Output(31) = 0
        InitValue_Config_Output(32) = 0
        InitValue_Config_Output(33) = 0
        InitValue_Config_Output(34) = 0
        InitValue_Config_Output(35) = 0
        InitValue_Config_Output(36) = 0
        InitValue_Config_Output(37) = 0
        InitValue_Config_Output(38) = 0
        InitValue_Config_Output(39) = 0
        InitValue_Config_Output(40) = 0
        InitValue_Config_Output(41) = 0
        InitValue_Config_Output(42) = 0
        InitValue_Config_Output(43) = 0
        InitValue_Config_Output(44) = 0
        InitValue_Config_Output(45) = 0
        InitValue_Config_Output(46) = 0
        InitValue_Config_Output(47) = 0
        InitValue_Config_Output(48) = 0
        InitValue_Config_Output(49) = 0
        InitValue_Config_Output(50) = 0
        InitValue_Config_Output(51) = 0
        InitValue_Config_Output(52) = 0
        InitValue_Config_Output(53) = 0
        InitValue_Config_Output(54) = 0
        InitValue_Config_Output(55) = 0
        InitValue_Config_Output(56) = 0
        InitValue_Config_Output(57) = 0
        InitValue_Config_Output(58) = 0
        InitValue_Config_Output(59) = 0
        InitValue_Config_Output(60) = 0
        InitValue_Config_Output(61) = 0
        InitValue_Config_Output(62) = 0
        InitValue_Config_Output(63) = 0
        InitValue_Config_Output(64) = 0
        InitValue_Config_Output(65) = 0
        InitValue_Config_Output(66) = 0
        InitValue_Config_Output(67) = 0
        InitValue_Config_Output(68) = 0
        InitValue_Config_Output(69) = 0
        InitValue_Config_Output(70) = 0
        InitValue_Config_Output(71) = 0
        InitValue_Config_Output(72) = 0
        InitValue_Config_Output(73) = 0
        InitValue_Config_Output(74) = 0
        InitValue_Config_Output(75) = 0
        InitValue_Config_Output(76) = 0
        InitValue_Config_Output(77) = 0
        InitValue_Config_Output(78) = 0
        InitValue_Config_Output(79) = 0
        InitValue_Config_Output(80) = 0
        InitValue_Config_Output(81) = 0
        InitValue_Config_Output(82) = 0
        InitValue_Config_Output(83) = 0
        InitValue_Config_Output(84) = 0
        InitValue_Config_Output(85) = 0

        ' IP fills indices 0 to 25 with values that each lie between 0 and 255, one per UShort
        ' element, and leaves indices 26 to 63 at 0.
        InitValue_Config_IP(0) = 0
        InitValue_Config_IP(1) = 0
        InitValue_Config_IP(2) = 192
        InitValue_Config_IP(3) = 168
        InitValue_Config_IP(4) = 0
        InitValue_Config_IP(5) = 100
        InitValue_Config_IP(6) = 232
        InitValue_Config_IP(7) = 164
        InitValue_Config_IP(8) = 193
        InitValue_Config_IP(9) = 0
        InitValue_Config_IP(10) = 190
        InitValue_Config_IP(11) = 9
        InitValue_Config_IP(12) = 255
        InitValue_Config_IP(13) = 255
        InitValue_Config_IP(14) = 255
        InitValue_Config_IP(15) = 0
        InitValue_Config_IP(16) = 192
        InitValue_Config_IP(17) = 168
        InitValue_Config_IP(18) = 0
        InitValue_Config_IP(19) = 2
        InitValue_Config_IP(20) = 211
        InitValue_Config_IP(21) = 138
        InitValue_Config_IP(22) = 24
        InitValue_Config_IP(23) = 66
        InitValue_Config_IP(24) = 0
        InitValue_Config_IP(25) = 0

        ' In Network, indices 0 to 19, 29 to 39, 49 and 53 to 57 are written as 0.
        InitValue_Config_Network(0) = 0
        InitValue_Config_Network(1) = 0
        InitValue_Config_Network(2) = 0
        InitValue_Config_Network(3) = 0
        InitValue_Config_Network(4) = 0
        InitValue_Config_Network(5) = 0
        InitValue_Config_Network(6) = 0
        InitValue_Config_Network(7) = 0
        InitValue_Config_Network(8) = 0
        InitValue_Config_Network(9) = 0
        InitValue_Config_Network(10) = 0
        InitValue_Config_Network(11) = 0
        InitValue_Config_Network(12) = 0
        InitValue_Config_Network(13) = 0
        InitValue_Config_Network(14) = 0
        InitValue_Config_Network(15) = 0
        InitValue_Config_Network(16) = 0
        InitValue_Config_Network(17) = 0
        InitValue_Config_Network(18) = 0
        InitValue_Config_Network(19) = 0
        ' Indices 20 to 28 and 40 to 52 hold larger 16-bit values written as plain decimals.
        ' Nothing in this routine transforms them, so they reach the BigConfig constructor exactly
        ' as written here.
        InitValue_Config_Network(20) = 30583
        InitValue_Config_Network(21) = 11895
        InitValue_Config_Network(22) = 28525
        InitValue_Config_Network(23) = 26990
        InitValue_Config_Network(24) = 28532
        InitValue_Config_Network(25) = 31090
        InitValue_Config_Network(26) = 28277
        InitValue_Config_Network(27) = 25390
        InitValue_Config_Network(28) = 28015
        InitValue_Config_Network(29) = 0
        InitValue_Config_Network(30) = 0
        InitValue_Config_Network(31) = 0
        InitValue_Config_Network(32) = 0
        InitValue_Config_Network(33) = 0
        InitValue_Config_Network(34) = 0
        InitValue_Config_Network(35) = 0
        InitValue_Config_Network(36) = 0
        InitValue_Config_Network(37) = 0
        InitValue_Config_Network(38) = 0
        InitValue_Config_Network(39) = 0
        InitValue_Config_Network(40) = 27987
        InitValue_Config_Network(41) = 29281
        InitValue_Config_Network(42) = 18292
        InitValue_Config_Network(43) = 28261
        InitValue_Config_Network(44) = 18464
        InitValue_Config_Network(45) = 19783
        InitValue_Config_Network(46) = 12599
        InitValue_Config_Network(47) = 12336
        InitValue_Config_Network(48) = 78
        InitValue_Config_Network(49) = 0
        InitValue_Config_Network(50) = 12849
        InitValue_Config_Network(51) = 13363
        InitValue_Config_Network(52) = 13877
        InitValue_Config_Network(53) = 0
        InitValue_Config_Network(54) = 0
        InitValue_Config_Network(55) = 0
        InitValue_Config_Network(56) = 0
        InitValue_Config_Network(57) = 0
        ' Indices 58 to 66 are the last non-zero run, ending with 1000, 0, 10, 5.
        InitValue_Config_Network(58) = 91
        InitValue_Config_Network(59) = 18256
        InitValue_Config_Network(60) = 1729
        InitValue_Config_Network(61) = 8064
        InitValue_Config_Network(62) = 526
        InitValue_Config_Network(63) = 1000
        InitValue_Config_Network(64) = 0
        InitValue_Config_Network(65) = 10
        InitValue_Config_Network(66) = 5
        ' Every one of the 120 Strings elements gets the same value, 8224. Because the loop bound
        ' is Length - 1, the loop follows the declared size, so resizing the array needs no change
        ' here, though the &H78 count below would need one.
        For i = 0 To InitValue_Config_Strings.Length - 1
            InitValue_Config_Strings(i) = 8224
        Next

        ' Each BigConfig receives its default array, a start address, an element count and a
        ' label. In all twelve calls the count equals the array length; for example, &H32 is 50
        ' for the 50 Bus elements and &HD is 13 for Timer. The Addr_Config_* values are defined
        ' outside this module.
        BigConfig_Bus = New BigConfig(InitValue_Config_Bus, Addr_Config_Bus, &H32, "Config_Bus")
        BigConfig_Timer = New BigConfig(InitValue_Config_Timer, Addr_Config_Timer, &HD, "Config_Timer")
        ' &H64 is 100, the full length of InitValue_Config_PVGenAC, even though only indices 0 to
        ' 60 are assigned above.
        BigConfig_PVGenAC = New BigConfig(InitValue_Config_PVGenAC, Addr_Config_PVGenAC, &H64, "Config_PVGenAC") '考虑后面写程序简便，用变量 “&H64”适里面的字节数，作为变量
        ' &H86 is 134 for PVPower, so the count includes the three trailing elements left at 0.
        BigConfig_PVPower = New BigConfig(InitValue_Config_PVPower, Addr_Config_PVPower, &H86, "Config_PVPower")
        BigConfig_Switch = New BigConfig(InitValue_Config_Switch, Addr_Config_Switch, &H7, "Config_Switch")
        ' &H32 is again 50, this time for Module, so its 25 unassigned elements are included in
        ' the count.
        BigConfig_Module = New BigConfig(InitValue_Config_Module, Addr_Config_Module, &H32, "Config_Module")
        ' &HC3 is 195, exactly five 39-element Sensor blocks.
        BigConfig_Sensor = New BigConfig(InitValue_Config_Sensor, Addr_Config_Sensor, &HC3, "Config_Sensor")
        ' &H23 is 35, the seven five-element Input groups.
        BigConfig_Input = New BigConfig(InitValue_Config_Input, Addr_Config_Input, &H23, "Config_Input")
        ' &H56 is 86, all of the Output elements that were written as 0.
        BigConfig_Output = New BigConfig(InitValue_Config_Output, Addr_Config_Output, &H56, "Config_Output")
        ' &H40 is 64 here, and &H4C on the next line is 76; both are the full IP and Network
        ' lengths, including their zero tails.
        BigConfig_IP = New BigConfig(InitValue_Config_IP, Addr_Config_IP, &H40, "Config_IP")
        BigConfig_Network = New BigConfig(InitValue_Config_Network, Addr_Config_Network, &H4C, "Config_Network")
        ' Strings is the only wrapper given a literal start address, &H1770 (6000 in decimal),
        ' rather than an Addr_Config_* variable, and &H78 is its 120 elements. Because this
        ' construction comes last, all twelve BigConfig_* fields are assigned before
        ' Get_IndataValue_Strings is called.
        BigConfig_Strings = New BigConfig(InitValue_Config_Strings, &H1770, &H78, "Config_Strings")
        '为显示年月日时分秒字符串，软件开始运行时，需得到一个值
        Mod_RWZiku.Get_IndataValue_Strings()

    End Sub

End Module
