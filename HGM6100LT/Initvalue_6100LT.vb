''' <summary>
''' Defaults of the four tables the HGM6100LT shares with the HGM6100N (which builds this file too and
''' names it Initvalue_6100N); the LT's network tables are in Initvalue_6100LT.Network.vb.
''' </summary>
Module Initvalue_6100LT
    ''' <summary>
    ''' Every element of these Public tables reads 0 until SetInitvalue runs. Because each index is
    ''' written explicitly there, calling SetInitvalue again puts back any element that other code
    ''' has changed in between.
    ''' </summary>
    Public InitValue_Config_1000(83) As UShort
    Public InitValue_Config_1106(47) As UShort
    Public InitValue_Config_2000(53) As UShort
    ''' <summary>
    ''' Several defaults in this table, such as &amp;H927A (37498), &amp;HCE00 and &amp;HFF00, are
    ''' above 32767, so the element type must stay UShort; a Short array could not hold those
    ''' values.
    ''' </summary>
    Public InitValue_Config_3000(120) As UShort

    ''' <summary>
    ''' Fills the four tables with fixed defaults and then wraps each one in a BigConfig object,
    ''' together with its address constant from Mod_Enum_6100LT, a word count and a name. Every
    ''' element of every table is written, so no element keeps a value from an earlier call or edit.
    ''' A second call replaces all four BigConfig_ fields with new objects, so any reference to an
    ''' earlier object that is held elsewhere still points at the old one.
    ''' </summary>
    Public Sub SetInitvalue()
        ' The values are hexadecimal literals; for example, &HB8 at index 2 is 184 and &H114 at
        ' index 3 is 276. The writes cover indexes 0 to 83 in order, with none skipped.
        InitValue_Config_1000(0) = &HA
        InitValue_Config_1000(1) = &H5
        InitValue_Config_1000(2) = &HB8
        InitValue_Config_1000(3) = &H114
        InitValue_Config_1000(4) = &HA
        InitValue_Config_1000(5) = &H1
        InitValue_Config_1000(6) = &H1
        InitValue_Config_1000(7) = &H1
        InitValue_Config_1000(8) = &H3
        InitValue_Config_1000(9) = &H0
        InitValue_Config_1000(10) = &H8
        InitValue_Config_1000(11) = &HA
        InitValue_Config_1000(12) = &HA
        InitValue_Config_1000(13) = &H0
        InitValue_Config_1000(14) = &HA
        InitValue_Config_1000(15) = &HA
        InitValue_Config_1000(16) = &H0
        InitValue_Config_1000(17) = &H14
        InitValue_Config_1000(18) = &H0
        InitValue_Config_1000(19) = &H32
        InitValue_Config_1000(20) = &H49C
        InitValue_Config_1000(21) = &H4
        InitValue_Config_1000(22) = &H64
        InitValue_Config_1000(23) = &H108
        InitValue_Config_1000(24) = &HC4
        InitValue_Config_1000(25) = &H4B0
        InitValue_Config_1000(26) = &H6AE
        InitValue_Config_1000(27) = &H1C2
        InitValue_Config_1000(28) = &H23A
        InitValue_Config_1000(29) = &H62
        InitValue_Config_1000(30) = &H67
        InitValue_Config_1000(31) = &HA
        InitValue_Config_1000(32) = &H32
        InitValue_Config_1000(33) = &H50
        InitValue_Config_1000(34) = &H0
        InitValue_Config_1000(35) = &H0
        InitValue_Config_1000(36) = &H0
        InitValue_Config_1000(37) = &H0
        InitValue_Config_1000(38) = &H0
        InitValue_Config_1000(39) = &H3C
        InitValue_Config_1000(40) = &H14A
        InitValue_Config_1000(41) = &H50
        InitValue_Config_1000(42) = &H19
        InitValue_Config_1000(43) = &H1
        InitValue_Config_1000(44) = &H1
        InitValue_Config_1000(45) = &H0
        InitValue_Config_1000(46) = &H1F4
        InitValue_Config_1000(47) = &H1F4
        InitValue_Config_1000(48) = &H78
        InitValue_Config_1000(49) = &H1E
        InitValue_Config_1000(50) = &HFA
        InitValue_Config_1000(51) = &H0
        InitValue_Config_1000(52) = &H2
        InitValue_Config_1000(53) = &H3
        InitValue_Config_1000(54) = &H5
        InitValue_Config_1000(55) = &H6
        InitValue_Config_1000(56) = &H0
        InitValue_Config_1000(57) = &H24
        ' From index 58 to index 67 the entries alternate: the even indexes hold 1, 2, 10, 11 and
        ' 12, while each odd index holds &H14, which is 20.
        InitValue_Config_1000(58) = &H1
        InitValue_Config_1000(59) = &H14
        InitValue_Config_1000(60) = &H2
        InitValue_Config_1000(61) = &H14
        InitValue_Config_1000(62) = &HA
        InitValue_Config_1000(63) = &H14
        InitValue_Config_1000(64) = &HB
        InitValue_Config_1000(65) = &H14
        InitValue_Config_1000(66) = &HC
        InitValue_Config_1000(67) = &H14
        InitValue_Config_1000(68) = &H0
        InitValue_Config_1000(69) = &H0
        InitValue_Config_1000(70) = &H0
        InitValue_Config_1000(71) = &H1
        InitValue_Config_1000(72) = &H1
        InitValue_Config_1000(73) = &H13E
        InitValue_Config_1000(74) = &H2
        InitValue_Config_1000(75) = &H168
        InitValue_Config_1000(76) = &H8C
        InitValue_Config_1000(77) = &HC8
        InitValue_Config_1000(78) = &H0
        InitValue_Config_1000(79) = &H0
        InitValue_Config_1000(80) = &H0
        InitValue_Config_1000(81) = &H4
        InitValue_Config_1000(82) = &H4
        ' Index 83 is the declared upper bound of InitValue_Config_1000, so adding a default past
        ' it needs a larger bound first; otherwise the write throws IndexOutOfRangeException.
        InitValue_Config_1000(83) = &H3

        ' Indexes 0 to 47 are each written once, in order. The largest value, &H1C98 at index 7,
        ' is 7320.
        InitValue_Config_1106(0) = &H0
        InitValue_Config_1106(1) = &HAA
        InitValue_Config_1106(2) = &H118
        InitValue_Config_1106(3) = &H168
        InitValue_Config_1106(4) = &H280
        InitValue_Config_1106(5) = &H500
        InitValue_Config_1106(6) = &HB40
        InitValue_Config_1106(7) = &H1C98
        InitValue_Config_1106(8) = &HB4
        InitValue_Config_1106(9) = &H82
        InitValue_Config_1106(10) = &H6E
        InitValue_Config_1106(11) = &H64
        InitValue_Config_1106(12) = &H50
        InitValue_Config_1106(13) = &H3C
        InitValue_Config_1106(14) = &H28
        InitValue_Config_1106(15) = &H14
        ' Indexes 8 to 15 fall from &HB4 (180) to &H14 (20). Every other run of eight that starts
        ' at a multiple of 8 never decreases; for example, indexes 16 to 23 climb from &H96 (150)
        ' to &H7D0 (2000).
        InitValue_Config_1106(16) = &H96
        InitValue_Config_1106(17) = &HF0
        InitValue_Config_1106(18) = &H1E0
        InitValue_Config_1106(19) = &H370
        InitValue_Config_1106(20) = &H4A6
        InitValue_Config_1106(21) = &H5D2
        InitValue_Config_1106(22) = &H6EA
        InitValue_Config_1106(23) = &H7D0
        InitValue_Config_1106(24) = &H0
        InitValue_Config_1106(25) = &H0
        InitValue_Config_1106(26) = &HC8
        InitValue_Config_1106(27) = &H190
        InitValue_Config_1106(28) = &H258
        InitValue_Config_1106(29) = &H320
        InitValue_Config_1106(30) = &H3E8
        InitValue_Config_1106(31) = &H3E8
        InitValue_Config_1106(32) = &H0
        InitValue_Config_1106(33) = &HC8
        InitValue_Config_1106(34) = &H190
        InitValue_Config_1106(35) = &H320
        InitValue_Config_1106(36) = &H3E8
        InitValue_Config_1106(37) = &H4B0
        InitValue_Config_1106(38) = &H640
        InitValue_Config_1106(39) = &H7D0
        InitValue_Config_1106(40) = &H0
        InitValue_Config_1106(41) = &HA
        InitValue_Config_1106(42) = &H14
        InitValue_Config_1106(43) = &H28
        InitValue_Config_1106(44) = &H32
        InitValue_Config_1106(45) = &H3C
        InitValue_Config_1106(46) = &H50
        InitValue_Config_1106(47) = &H64

        ' Many entries here are 0. They are still written, because removing one of those lines
        ' would let that element keep whatever other code last stored in it when SetInitvalue is
        ' called again.
        InitValue_Config_2000(0) = &H0
        InitValue_Config_2000(1) = &H0
        InitValue_Config_2000(2) = &H0
        InitValue_Config_2000(3) = &H32
        InitValue_Config_2000(4) = &H37
        InitValue_Config_2000(5) = &H3C
        InitValue_Config_2000(6) = &H0
        InitValue_Config_2000(7) = &H0
        InitValue_Config_2000(8) = &H0
        InitValue_Config_2000(9) = &H1
        InitValue_Config_2000(10) = &H0
        InitValue_Config_2000(11) = &H0
        InitValue_Config_2000(12) = &H0
        InitValue_Config_2000(13) = &H1E
        InitValue_Config_2000(14) = &H0
        InitValue_Config_2000(15) = &H0
        InitValue_Config_2000(16) = &H1
        InitValue_Config_2000(17) = &H0
        InitValue_Config_2000(18) = &H0
        InitValue_Config_2000(19) = &H0
        InitValue_Config_2000(20) = &H1E
        InitValue_Config_2000(21) = &H0
        InitValue_Config_2000(22) = &H10
        InitValue_Config_2000(23) = &H3
        InitValue_Config_2000(24) = &H12
        InitValue_Config_2000(25) = &H0
        InitValue_Config_2000(26) = &H0
        InitValue_Config_2000(27) = &HA
        InitValue_Config_2000(28) = &H0
        InitValue_Config_2000(29) = &H130
        InitValue_Config_2000(30) = &H122
        InitValue_Config_2000(31) = &H5
        InitValue_Config_2000(32) = &H0
        InitValue_Config_2000(33) = &H3E8
        InitValue_Config_2000(34) = &H0
        InitValue_Config_2000(35) = &H0
        InitValue_Config_2000(36) = &H0
        InitValue_Config_2000(37) = &H0
        InitValue_Config_2000(38) = &H2
        InitValue_Config_2000(39) = &H2
        ' Index 41 is written before index 40. Each element is assigned once and nothing reads the
        ' table until the constructors at the end, so the order has no effect; the two values are
        ' 30 and 5.
        InitValue_Config_2000(41) = &H1E
        InitValue_Config_2000(40) = &H5
        InitValue_Config_2000(42) = &H0
        InitValue_Config_2000(43) = &H64
        InitValue_Config_2000(44) = &H64
        InitValue_Config_2000(45) = &H0
        InitValue_Config_2000(46) = &H64
        InitValue_Config_2000(47) = &H64
        InitValue_Config_2000(48) = &H0
        InitValue_Config_2000(49) = &H0
        InitValue_Config_2000(50) = &H0
        InitValue_Config_2000(51) = &H0
        InitValue_Config_2000(52) = &H0
        ' The last entry, &H2EE, is 750, and it is the only nonzero value among indexes 48 to 53.
        InitValue_Config_2000(53) = &H2EE

        ' The table is made of two identical 60-word halves plus one extra word. Indexes 60 to 95
        ' repeat the values at 0 to 35 exactly, and indexes 36 to 59 and 96 to 120 are all 0.
        ' Editing an entry in one half without making the same edit in the other makes the halves
        ' differ.
        InitValue_Config_3000(0) = &H3439
        InitValue_Config_3000(1) = &H151A
        InitValue_Config_3000(2) = &H4C5D
        InitValue_Config_3000(3) = &H927A
        InitValue_Config_3000(4) = &H100
        InitValue_Config_3000(5) = &H2700
        InitValue_Config_3000(6) = &H2100
        InitValue_Config_3000(7) = &H3600
        InitValue_Config_3000(8) = &H3A00
        InitValue_Config_3000(9) = &H100
        InitValue_Config_3000(10) = &H800
        InitValue_Config_3000(11) = &H200
        InitValue_Config_3000(12) = &H1700
        InitValue_Config_3000(13) = &H1B00
        InitValue_Config_3000(14) = &H100
        InitValue_Config_3000(15) = &H4000
        InitValue_Config_3000(16) = &H4E00
        InitValue_Config_3000(17) = &H5B61
        InitValue_Config_3000(18) = &H6763
        InitValue_Config_3000(19) = &H100
        InitValue_Config_3000(20) = &H7800
        InitValue_Config_3000(21) = &H9195
        InitValue_Config_3000(22) = &H8000
        InitValue_Config_3000(23) = &H8800
        InitValue_Config_3000(24) = &H100
        InitValue_Config_3000(25) = &H7C00
        InitValue_Config_3000(26) = &H7D00
        InitValue_Config_3000(27) = &H7500
        InitValue_Config_3000(28) = &HCE00
        InitValue_Config_3000(29) = &H100
        InitValue_Config_3000(30) = &H9800
        InitValue_Config_3000(31) = &H9B00
        InitValue_Config_3000(32) = &H6E00
        InitValue_Config_3000(33) = &H7400
        InitValue_Config_3000(34) = &H100
        InitValue_Config_3000(35) = &HFF00
        ' Indexes 36 to 59 complete the first 60-word half with zeros.
        InitValue_Config_3000(36) = &H0
        InitValue_Config_3000(37) = &H0
        InitValue_Config_3000(38) = &H0
        InitValue_Config_3000(39) = &H0
        InitValue_Config_3000(40) = &H0
        InitValue_Config_3000(41) = &H0
        InitValue_Config_3000(42) = &H0
        InitValue_Config_3000(43) = &H0
        InitValue_Config_3000(44) = &H0
        InitValue_Config_3000(45) = &H0
        InitValue_Config_3000(46) = &H0
        InitValue_Config_3000(47) = &H0
        InitValue_Config_3000(48) = &H0
        InitValue_Config_3000(49) = &H0
        InitValue_Config_3000(50) = &H0
        InitValue_Config_3000(51) = &H0
        InitValue_Config_3000(52) = &H0
        InitValue_Config_3000(53) = &H0
        InitValue_Config_3000(54) = &H0
        InitValue_Config_3000(55) = &H0
        InitValue_Config_3000(56) = &H0
        InitValue_Config_3000(57) = &H0
        InitValue_Config_3000(58) = &H0
        InitValue_Config_3000(59) = &H0
        ' Index 60 begins the second copy. Each entry here equals the one 60 indexes earlier; for
        ' example, index 62 and index 2 both hold &H4C5D.
        InitValue_Config_3000(60) = &H3439
        InitValue_Config_3000(61) = &H151A
        InitValue_Config_3000(62) = &H4C5D
        InitValue_Config_3000(63) = &H927A
        InitValue_Config_3000(64) = &H100
        InitValue_Config_3000(65) = &H2700
        InitValue_Config_3000(66) = &H2100
        InitValue_Config_3000(67) = &H3600
        InitValue_Config_3000(68) = &H3A00
        InitValue_Config_3000(69) = &H100
        InitValue_Config_3000(70) = &H800
        InitValue_Config_3000(71) = &H200
        InitValue_Config_3000(72) = &H1700
        InitValue_Config_3000(73) = &H1B00
        InitValue_Config_3000(74) = &H100
        InitValue_Config_3000(75) = &H4000
        InitValue_Config_3000(76) = &H4E00
        InitValue_Config_3000(77) = &H5B61
        InitValue_Config_3000(78) = &H6763
        InitValue_Config_3000(79) = &H100
        InitValue_Config_3000(80) = &H7800
        InitValue_Config_3000(81) = &H9195
        InitValue_Config_3000(82) = &H8000
        InitValue_Config_3000(83) = &H8800
        InitValue_Config_3000(84) = &H100
        InitValue_Config_3000(85) = &H7C00
        InitValue_Config_3000(86) = &H7D00
        InitValue_Config_3000(87) = &H7500
        InitValue_Config_3000(88) = &HCE00
        InitValue_Config_3000(89) = &H100
        InitValue_Config_3000(90) = &H9800
        InitValue_Config_3000(91) = &H9B00
        InitValue_Config_3000(92) = &H6E00
        InitValue_Config_3000(93) = &H7400
        InitValue_Config_3000(94) = &H100
        InitValue_Config_3000(95) = &HFF00
        ' Indexes 96 to 119 mirror the zeros at 36 to 59.
        InitValue_Config_3000(96) = &H0
        InitValue_Config_3000(97) = &H0
        InitValue_Config_3000(98) = &H0
        InitValue_Config_3000(99) = &H0
        InitValue_Config_3000(100) = &H0
        InitValue_Config_3000(101) = &H0
        InitValue_Config_3000(102) = &H0
        InitValue_Config_3000(103) = &H0
        InitValue_Config_3000(104) = &H0
        InitValue_Config_3000(105) = &H0
        InitValue_Config_3000(106) = &H0
        InitValue_Config_3000(107) = &H0
        InitValue_Config_3000(108) = &H0
        InitValue_Config_3000(109) = &H0
        InitValue_Config_3000(110) = &H0
        InitValue_Config_3000(111) = &H0
        InitValue_Config_3000(112) = &H0
        InitValue_Config_3000(113) = &H0
        InitValue_Config_3000(114) = &H0
        InitValue_Config_3000(115) = &H0
        InitValue_Config_3000(116) = &H0
        InitValue_Config_3000(117) = &H0
        InitValue_Config_3000(118) = &H0
        InitValue_Config_3000(119) = &H0
        ' Index 120 is the declared upper bound of InitValue_Config_3000 and falls outside both
        ' 60-word halves; a write to index 121 would throw IndexOutOfRangeException at run time.
        InitValue_Config_3000(120) = &H0

        ' Each count argument is the array's length, which is its declared upper bound plus one:
        ' 84, 48, 54 and 121. If an array is resized without changing its count here, the
        ' two will disagree. All tables are filled before this point, so each object gets complete
        ' data whether the constructor copies the array or keeps the reference.
        BigConfig_1000 = New BigConfig(InitValue_Config_1000, Mod_Enum_6100LT.Addr_Config_1000, 84, "Config_1000")
        ' Each name string matches its field's suffix and address constant, so "Config_1106" goes
        ' with BigConfig_1106 and Addr_Config_1106. Keeping the three in step makes each object's
        ' name show which table it holds.
        BigConfig_1106 = New BigConfig(InitValue_Config_1106, Mod_Enum_6100LT.Addr_Config_1106, 48, "Config_1106")
        ' Each line pairs a table, an address and a count by hand, and no compile-time check ties
        ' them together. For example, passing InitValue_Config_2000 with Addr_Config_1106 would
        ' still build.
        BigConfig_2000 = New BigConfig(InitValue_Config_2000, Mod_Enum_6100LT.Addr_Config_2000, 54, "Config_2000")
        ' After this last assignment, the four BigConfig_ fields set here all refer to objects
        ' built from the current tables. This method leaves BigConfig_4000 and BigConfig_4700
        ' unchanged.
        BigConfig_3000 = New BigConfig(InitValue_Config_3000, Mod_Enum_6100LT.Addr_Config_3000, 121, "Config_3000")
    End Sub

End Module
