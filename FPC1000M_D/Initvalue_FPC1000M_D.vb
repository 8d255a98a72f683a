Module Initvalue_FPC1000M_D
    ''' <summary>
    ''' VB declares arrays by upper bound, so (48) gives 49 entries, indices 0 to 48. That is the 49
    ''' passed with this array when BigConfig_2000 is built.
    ''' </summary>
    Public InitValue_Config_2000(48) As UShort
    Public InitValue_Config_2500(7) As UShort
    Public InitValue_Config_2700(9) As UShort
    Public InitValue_Config_2800(27) As UShort
    Public InitValue_Config_2900(29) As UShort
    ''' <summary>
    ''' There are 22 entries, but only 0 to 17 are assigned below. Entries 18 to 21 keep the UShort
    ''' default of 0 and still count toward the 22 passed to BigConfig_3000.
    ''' </summary>
    Public InitValue_Config_3000(21) As UShort
    ''' <summary>
    ''' There are 14 entries, and only 0 to 5 are assigned. Entries 6 to 13 stay 0 and are still
    ''' covered by the count of 14.
    ''' </summary>
    Public InitValue_Config_3200(13) As UShort
    ''' <summary>
    ''' There are 120 entries. Every index up to 119 is assigned explicitly, so this block holds no
    ''' leftover values even after a repeated call.
    ''' </summary>
    Public InitValue_Config_5000(119) As UShort
    Public InitValue_Config_3500(21) As UShort
    Public InitValue_Config_3544(21) As UShort
    Public InitValue_Config_3588(21) As UShort
    Public InitValue_Config_3632(21) As UShort
    Public InitValue_Config_3676(21) As UShort
    Public InitValue_Config_3720(21) As UShort
    Public InitValue_Config_3764(6) As UShort
    ''' <summary>
    ''' An upper bound of 0 makes this a single-entry block, which matches the count of 1 used for
    ''' BigConfig_3771.
    ''' </summary>
    Public InitValue_Config_3771(0) As UShort
    Public InitValue_Config_3400(11) As UShort
    ''' <summary>
    ''' There are 35 entries, but only 0 to 24 are assigned. Entries 25 to 34 stay 0 and are still
    ''' counted in the 35.
    ''' </summary>
    Public InitValue_Config_4000(34) As UShort
    ''' <summary>
    ''' There are 11 entries, but only 0 to 5 are assigned. Entries 6 to 10 stay 0 and are still
    ''' counted in the 11.
    ''' </summary>
    Public InitValue_Config_6000(10) As UShort
    ''' <summary>
    ''' Fills every default block and then builds the BigConfig_* objects from them. The arrays are
    ''' module-level and never cleared, so a second call reassigns only the indices listed here, and
    ''' any other entry keeps its current value.
    ''' </summary>
    Sub SetInitvalue()
        '设备保护
        InitValue_Config_2000(0) = 10 'Min
        InitValue_Config_2000(1) = 5 'max
        InitValue_Config_2000(2) = 380 'setV
        InitValue_Config_2000(3) = 1 'wait
        InitValue_Config_2000(4) = 115 'resetV
        InitValue_Config_2000(5) = 110 'Outclose
        InitValue_Config_2000(6) = 5 'slide
        InitValue_Config_2000(7) = 0 'act
        InitValue_Config_2000(8) = 1 'wait
        InitValue_Config_2000(9) = 1 'enable
        ' The reset value lies above the set value (85 over 80). Keep that order when editing
        ' either number.
        InitValue_Config_2000(10) = 80 'setF
        InitValue_Config_2000(11) = 85 'resetF
        InitValue_Config_2000(12) = 10 'slide
        InitValue_Config_2000(13) = 0 'act
        InitValue_Config_2000(14) = 1 'wait
        InitValue_Config_2000(15) = 500 'Setcur
        InitValue_Config_2000(16) = 1 'wait
        InitValue_Config_2000(17) = 110 'resetv
        InitValue_Config_2000(18) = 104 'outclose
        InitValue_Config_2000(19) = 5 'slide
        InitValue_Config_2000(20) = 0 'act
        InitValue_Config_2000(21) = 1 'wait
        InitValue_Config_2000(22) = 1 'enable
        ' The reset value lies above the set value (96 over 90).
        InitValue_Config_2000(23) = 90 'pf set
        InitValue_Config_2000(24) = 96 'pf reset
        InitValue_Config_2000(25) = 3 'slide
        InitValue_Config_2000(26) = 0 'act
        InitValue_Config_2000(27) = 1 'wait
        InitValue_Config_2000(28) = 1 'enable
        ' The reset value lies below the set value (5 under 10), which is the opposite direction
        ' to the frequency and pf pairs.
        InitValue_Config_2000(29) = 10 'setreversephase
        InitValue_Config_2000(30) = 5 'resetreversephase
        InitValue_Config_2000(31) = 20 'slide
        InitValue_Config_2000(32) = 0 'act
        InitValue_Config_2000(33) = 1 'wait
        InitValue_Config_2000(34) = 1 'enable
        InitValue_Config_2000(35) = 0 'setimbalance
        InitValue_Config_2000(36) = 1 'wait
        InitValue_Config_2000(37) = 1 'enable
        InitValue_Config_2000(38) = 0 'setcur imbalance
        InitValue_Config_2000(39) = 1 'wait 
        InitValue_Config_2000(40) = 1 'enable
        InitValue_Config_2000(41) = 0 'set reverse power
        InitValue_Config_2000(42) = 1 'wait
        InitValue_Config_2000(43) = 0 'enable
        InitValue_Config_2000(44) = 0 'soft  ia
        InitValue_Config_2000(45) = 0 'ia1
        InitValue_Config_2000(46) = 0 'ia2
        InitValue_Config_2000(47) = 0 'soft  ic
        InitValue_Config_2000(48) = 0 'ic1

        '油机保护
        InitValue_Config_2500(0) = 0 'alarm
        InitValue_Config_2500(1) = 0 'enable
        InitValue_Config_2500(2) = 0 'photosensor
        InitValue_Config_2500(3) = 1 'reserved
        InitValue_Config_2500(4) = 0 'mpv
        InitValue_Config_2500(5) = 0 'mfq
        InitValue_Config_2500(6) = 30 'over speed
        InitValue_Config_2500(7) = 0 'Intercooler water temperature


        '交流输入保护
        InitValue_Config_2700(0) = 2 'AC Output
        InitValue_Config_2700(1) = 10 'MFQ Input Hz
        InitValue_Config_2700(2) = 20 'MPV max Input Hz
        InitValue_Config_2700(3) = 1 'reserved
        InitValue_Config_2700(4) = 10 'MFQ min Input Hz
        InitValue_Config_2700(5) = 10 'MPV min Input Hz
        InitValue_Config_2700(6) = 2 'slide
        InitValue_Config_2700(7) = 20 'Adj out time
        InitValue_Config_2700(8) = 0 'enable 
        InitValue_Config_2700(9) = 0 ' enable summary

        '电池组保护
        InitValue_Config_2800(0) = 5 'battery volate
        InitValue_Config_2800(1) = 5 'battery high over vlotage
        InitValue_Config_2800(2) = 1 'enable
        ' In this pair the reset value lies below the set value (145 under 150). Keep that order
        ' when editing either number.
        InitValue_Config_2800(3) = 150 'battery ov setrate
        InitValue_Config_2800(4) = 145 'battery ov resetrate
        InitValue_Config_2800(5) = 20 'slide
        InitValue_Config_2800(6) = 0 'act
        InitValue_Config_2800(7) = 1 'wait
        InitValue_Config_2800(8) = 1 'enable
        ' In this pair the reset value lies above the set value (35 over 30), which is the reverse
        ' of the pair at index 3.
        InitValue_Config_2800(9) = 30 'battery ov setrate
        InitValue_Config_2800(10) = 35 'battery ov resetrate
        InitValue_Config_2800(11) = 20 'slide
        InitValue_Config_2800(12) = 0 'act
        InitValue_Config_2800(13) = 1 'wait
        InitValue_Config_2800(14) = 1 'enable
        ' Here the reset value lies below the set value (18 under 20).
        InitValue_Config_2800(15) = 20 'battery ov setrate
        InitValue_Config_2800(16) = 18 'battery ov resetrate
        InitValue_Config_2800(17) = 5 'slide
        InitValue_Config_2800(18) = 0 'act
        InitValue_Config_2800(19) = 1 'wait
        ' This group's enable defaults to 0, while the three groups before it default to 1.
        InitValue_Config_2800(20) = 0 'enable
        InitValue_Config_2800(21) = 0  'sealed
        InitValue_Config_2800(22) = 0  'sealed
        InitValue_Config_2800(23) = 0  'sealed
        InitValue_Config_2800(24) = 0  'sealed
        InitValue_Config_2800(25) = 0  'sealed
        InitValue_Config_2800(26) = 0  'sealed
        InitValue_Config_2800(27) = 0  'sealed


       


        '安全停机
        InitValue_Config_2900(0) = 1 ' emgy stop
        ' Every entry in this block is a 0 or 1 switch. The defaults clear only indices 10, 24, 25
        ' and 26.
        InitValue_Config_2900(1) = 1 'over speed
        InitValue_Config_2900(2) = 1 'oil low press
        InitValue_Config_2900(3) = 1 'oil high temp
        InitValue_Config_2900(4) = 1 'fire alarm
        InitValue_Config_2900(5) = 1 'user 1
        InitValue_Config_2900(6) = 1 'user 2
        InitValue_Config_2900(7) = 1 'user 3
        InitValue_Config_2900(8) = 1 'user 4
        InitValue_Config_2900(9) = 1 'user 5
        InitValue_Config_2900(10) = 0 'end stop
        InitValue_Config_2900(11) = 1 'vt error
        InitValue_Config_2900(12) = 1 'power up short
        InitValue_Config_2900(13) = 1 'serial num error
        InitValue_Config_2900(14) = 1 'cnt error
        InitValue_Config_2900(15) = 1 'ver error
        InitValue_Config_2900(16) = 1 'cur over
        InitValue_Config_2900(17) = 1 'power over
        InitValue_Config_2900(18) = 1 'speed control
        InitValue_Config_2900(19) = 1 'mic
        InitValue_Config_2900(20) = 1 'battery high
        InitValue_Config_2900(21) = 1 'battery low
        InitValue_Config_2900(22) = 1 'iointeranl
        InitValue_Config_2900(23) = 1 'output short
        InitValue_Config_2900(24) = 0 'dc OV
        InitValue_Config_2900(25) = 0 'ac ov
        InitValue_Config_2900(26) = 0 'ac out flreq
        InitValue_Config_2900(27) = 1 'lowoil
        InitValue_Config_2900(28) = 1 'WRONGUSER
        InitValue_Config_2900(29) = 1 'remotestop

        '交流输入保护
        InitValue_Config_3000(0) = 0 'ac gen
        InitValue_Config_3000(1) = 0 'enable
        InitValue_Config_3000(2) = 0 'reserved
        InitValue_Config_3000(3) = 0 'reserved
        InitValue_Config_3000(4) = 5 'Fault Mode
        InitValue_Config_3000(5) = 0 'reverse
        InitValue_Config_3000(6) = 0 'reverse
        InitValue_Config_3000(7) = 0 'reverse
        InitValue_Config_3000(8) = 4 'start retry
        InitValue_Config_3000(9) = 1 ' enable
        InitValue_Config_3000(10) = 3 'close time
        InitValue_Config_3000(11) = 1 'enablen
        InitValue_Config_3000(12) = 2 'cold mode
        InitValue_Config_3000(13) = 0 'enable
        InitValue_Config_3000(14) = 1 'run from battery ACout
        InitValue_Config_3000(15) = 0 'reverse
        InitValue_Config_3000(16) = 6 'start time
        InitValue_Config_3000(17) = 0 'reverse config06


        '发电机自动
        InitValue_Config_3200(0) = 0 'enable
        InitValue_Config_3200(1) = 1 'auto factor
        InitValue_Config_3200(2) = 0 'auto factor
        InitValue_Config_3200(3) = 2 'auto factor
        InitValue_Config_3200(4) = 0 'auto factor
        InitValue_Config_3200(5) = 3 'auto factor

        '电池组保护
        InitValue_Config_3500(0) = 2 'day
        ' The three day entries all default to 2.
        InitValue_Config_3500(1) = 2 'day
        InitValue_Config_3500(2) = 2 'day
        InitValue_Config_3500(3) = 0 'sealed
        InitValue_Config_3500(4) = 0 'sealed
        ' Entries 5 to 11 rise (21 up to 300) and entries 12 to 20 fall (140 down to 2). Indices
        ' 3, 4 and 21 are 0.
        InitValue_Config_3500(5) = 21  'cur
        InitValue_Config_3500(6) = 28  'cur
        InitValue_Config_3500(7) = 39 'cur
        InitValue_Config_3500(8) = 56 'cur
        InitValue_Config_3500(9) = 116 'cur
        InitValue_Config_3500(10) = 258 'cur
        InitValue_Config_3500(11) = 300 'cur
        InitValue_Config_3500(12) = 140 'cur
        InitValue_Config_3500(13) = 110 'cur
        InitValue_Config_3500(14) = 100 'cur
        InitValue_Config_3500(15) = 90 'cur
        InitValue_Config_3500(16) = 80 'cur
        InitValue_Config_3500(17) = 60 'cur
        InitValue_Config_3500(18) = 40 'cur
        InitValue_Config_3500(19) = 20 'cur
        InitValue_Config_3500(20) = 2 'cur
        InitValue_Config_3500(21) = 0 'sealed
        ' This block repeats the 3500 block entry for entry, and so do the 3588, 3632, 3676 and
        ' 3720 blocks. To keep the six blocks alike, edit them together.
        InitValue_Config_3544(0) = 2 'day
        InitValue_Config_3544(1) = 2 'day
        InitValue_Config_3544(2) = 2 'day
        InitValue_Config_3544(3) = 0 'sealed
        InitValue_Config_3544(4) = 0 'sealed
        InitValue_Config_3544(5) = 21  'cur
        InitValue_Config_3544(6) = 28  'cur
        InitValue_Config_3544(7) = 39 'cur
        InitValue_Config_3544(8) = 56 'cur
        InitValue_Config_3544(9) = 116 'cur
        InitValue_Config_3544(10) = 258 'cur
        InitValue_Config_3544(11) = 300 'cur
        InitValue_Config_3544(12) = 140 'cur
        InitValue_Config_3544(13) = 110 'cur
        InitValue_Config_3544(14) = 100 'cur
        InitValue_Config_3544(15) = 90 'cur
        InitValue_Config_3544(16) = 80 'cur
        InitValue_Config_3544(17) = 60 'cur
        InitValue_Config_3544(18) = 40 'cur
        InitValue_Config_3544(19) = 20 'cur
        InitValue_Config_3544(20) = 2 'cur
        InitValue_Config_3544(21) = 0 'sealed
        InitValue_Config_3588(0) = 2 'day
        InitValue_Config_3588(1) = 2 'day
        InitValue_Config_3588(2) = 2 'day
        InitValue_Config_3588(3) = 0 'sealed
        InitValue_Config_3588(4) = 0 'sealed
        InitValue_Config_3588(5) = 21  'cur
        InitValue_Config_3588(6) = 28  'cur
        InitValue_Config_3588(7) = 39 'cur
        InitValue_Config_3588(8) = 56 'cur
        InitValue_Config_3588(9) = 116 'cur
        InitValue_Config_3588(10) = 258 'cur
        InitValue_Config_3588(11) = 300 'cur
        InitValue_Config_3588(12) = 140 'cur
        InitValue_Config_3588(13) = 110 'cur
        InitValue_Config_3588(14) = 100 'cur
        InitValue_Config_3588(15) = 90 'cur
        InitValue_Config_3588(16) = 80 'cur
        InitValue_Config_3588(17) = 60 'cur
        InitValue_Config_3588(18) = 40 'cur
        InitValue_Config_3588(19) = 20 'cur
        InitValue_Config_3588(20) = 2 'cur
        InitValue_Config_3588(21) = 0 'sealed
        InitValue_Config_3632(0) = 2 'day
        InitValue_Config_3632(1) = 2 'day
        InitValue_Config_3632(2) = 2 'day
        InitValue_Config_3632(3) = 0 'sealed
        InitValue_Config_3632(4) = 0 'sealed
        InitValue_Config_3632(5) = 21  'cur
        InitValue_Config_3632(6) = 28  'cur
        InitValue_Config_3632(7) = 39 'cur
        InitValue_Config_3632(8) = 56 'cur
        InitValue_Config_3632(9) = 116 'cur
        InitValue_Config_3632(10) = 258 'cur
        InitValue_Config_3632(11) = 300 'cur
        InitValue_Config_3632(12) = 140 'cur
        InitValue_Config_3632(13) = 110 'cur
        InitValue_Config_3632(14) = 100 'cur
        InitValue_Config_3632(15) = 90 'cur
        InitValue_Config_3632(16) = 80 'cur
        InitValue_Config_3632(17) = 60 'cur
        InitValue_Config_3632(18) = 40 'cur
        InitValue_Config_3632(19) = 20 'cur
        InitValue_Config_3632(20) = 2 'cur
        ' This entry is 0, the same as index 21 in the other five blocks.
        InitValue_Config_3632(21) = 0 'cur
        InitValue_Config_3676(0) = 2 'day
        InitValue_Config_3676(1) = 2 'day
        InitValue_Config_3676(2) = 2 'day
        InitValue_Config_3676(3) = 0 'sealed
        InitValue_Config_3676(4) = 0 'sealed
        InitValue_Config_3676(5) = 21  'cur
        InitValue_Config_3676(6) = 28  'cur
        InitValue_Config_3676(7) = 39 'cur
        InitValue_Config_3676(8) = 56 'cur
        InitValue_Config_3676(9) = 116 'cur
        InitValue_Config_3676(10) = 258 'cur
        InitValue_Config_3676(11) = 300 'cur
        InitValue_Config_3676(12) = 140 'cur
        InitValue_Config_3676(13) = 110 'cur
        InitValue_Config_3676(14) = 100 'cur
        InitValue_Config_3676(15) = 90 'cur
        InitValue_Config_3676(16) = 80 'cur
        InitValue_Config_3676(17) = 60 'cur
        InitValue_Config_3676(18) = 40 'cur
        InitValue_Config_3676(19) = 20 'cur
        InitValue_Config_3676(20) = 2 'cur
        InitValue_Config_3676(21) = 0 'cur
        InitValue_Config_3720(0) = 2 'day
        InitValue_Config_3720(1) = 2 'day
        InitValue_Config_3720(2) = 2 'day
        InitValue_Config_3720(3) = 0 'sealed
        InitValue_Config_3720(4) = 0 'sealed
        InitValue_Config_3720(5) = 21  'cur
        InitValue_Config_3720(6) = 28  'cur
        InitValue_Config_3720(7) = 39 'cur
        InitValue_Config_3720(8) = 56 'cur
        InitValue_Config_3720(9) = 116 'cur
        InitValue_Config_3720(10) = 258 'cur
        InitValue_Config_3720(11) = 300 'cur
        InitValue_Config_3720(12) = 140 'cur
        InitValue_Config_3720(13) = 110 'cur
        InitValue_Config_3720(14) = 100 'cur
        InitValue_Config_3720(15) = 90 'cur
        InitValue_Config_3720(16) = 80 'cur
        InitValue_Config_3720(17) = 60 'cur
        InitValue_Config_3720(18) = 40 'cur
        InitValue_Config_3720(19) = 20 'cur
        InitValue_Config_3720(20) = 2 'cur
        InitValue_Config_3720(21) = 0 'sealed

        ' Entries 1 to 3 and 4 to 6 have the same shape (1, value, 3) and differ only in 700
        ' versus 450.
        InitValue_Config_3764(0) = 0
        InitValue_Config_3764(1) = 1
        InitValue_Config_3764(2) = 700
        InitValue_Config_3764(3) = 3
        InitValue_Config_3764(4) = 1
        InitValue_Config_3764(5) = 450
        InitValue_Config_3764(6) = 3

        ' The date and time entries 0 to 4 all default to 0.
        InitValue_Config_5000(0) = 0 'year
        InitValue_Config_5000(1) = 0 'month
        InitValue_Config_5000(2) = 0 'day 
        InitValue_Config_5000(3) = 0 'hour 
        InitValue_Config_5000(4) = 0 'min
        InitValue_Config_5000(5) = 300 'sample
        InitValue_Config_5000(6) = 1 'sample time
        InitValue_Config_5000(7) = 2 'module num
        InitValue_Config_5000(8) = 0 'state
        InitValue_Config_5000(9) = 0 'reserved
        InitValue_Config_5000(10) = 2 'comm speed
        InitValue_Config_5000(11) = 0 'reserved
        InitValue_Config_5000(12) = 0 'reserved
        InitValue_Config_5000(13) = 300 'baud
        InitValue_Config_5000(14) = 80 'bifer
        InitValue_Config_5000(15) = 0 'parity
        ' 43200 is above the Short maximum of 32767, so it only fits because the arrays are
        ' UShort. Changing the element type to Short would stop this line from compiling.
        InitValue_Config_5000(16) = 43200 'prd
        InitValue_Config_5000(17) = 10250 'prd
        InitValue_Config_5000(18) = 2048 'PT
        InitValue_Config_5000(19) = 476 'PT
        InitValue_Config_5000(20) = 770 'PT
        ' 65535 is the largest UShort value, so a larger literal here will not compile.
        InitValue_Config_5000(21) = 65535 'pt
        InitValue_Config_5000(22) = 255 'ram
        InitValue_Config_5000(23) = 43200 'ram
        InitValue_Config_5000(24) = 266 'ram
        InitValue_Config_5000(25) = 43200 'ram
        InitValue_Config_5000(26) = 266 'ram
        InitValue_Config_5000(27) = 0 'xx
        InitValue_Config_5000(28) = 0 'xx
        InitValue_Config_5000(29) = 0 'xx
        InitValue_Config_5000(30) = 0 'xx
        InitValue_Config_5000(31) = 0 'xx
        InitValue_Config_5000(32) = 0 'xx
        InitValue_Config_5000(33) = 0 'xx
        InitValue_Config_5000(34) = 0 'xx
        InitValue_Config_5000(35) = 0 'xx
        InitValue_Config_5000(36) = 0 'xx
        InitValue_Config_5000(37) = 0 'xx
        InitValue_Config_5000(38) = 0 'xx
        InitValue_Config_5000(39) = 0 'xx
        InitValue_Config_5000(40) = 0 'xx
        InitValue_Config_5000(41) = 0 'xx
        InitValue_Config_5000(42) = 0 'xx
        InitValue_Config_5000(43) = 0 'xx
        InitValue_Config_5000(44) = 0 'xx
        InitValue_Config_5000(45) = 0 'xx
        InitValue_Config_5000(46) = 0 'xx
        InitValue_Config_5000(47) = 0 'xx
        InitValue_Config_5000(48) = 0 'xx
        InitValue_Config_5000(49) = 0 'xx
        InitValue_Config_5000(50) = 0 'xx
        InitValue_Config_5000(51) = 0 'xx
        InitValue_Config_5000(52) = 0 'xx
        InitValue_Config_5000(53) = 0 'xx
        InitValue_Config_5000(54) = 0 'xx
        InitValue_Config_5000(55) = 0 'xx
        InitValue_Config_5000(56) = 0 'xx
        InitValue_Config_5000(57) = 0 'xx
        InitValue_Config_5000(58) = 0 'xx
        InitValue_Config_5000(59) = 0 'xx
        InitValue_Config_5000(60) = 0 'xx
        InitValue_Config_5000(61) = 0 'xx
        InitValue_Config_5000(62) = 0 'xx
        InitValue_Config_5000(63) = 0 'xx
        InitValue_Config_5000(64) = 0 'xx
        InitValue_Config_5000(65) = 0 'xx
        InitValue_Config_5000(66) = 0 'xx
        InitValue_Config_5000(67) = 0 'xx
        InitValue_Config_5000(68) = 0 'xx
        InitValue_Config_5000(69) = 0 'xx
        InitValue_Config_5000(70) = 0 'xx
        InitValue_Config_5000(71) = 0 'xx
        InitValue_Config_5000(72) = 0 'xx
        InitValue_Config_5000(73) = 0 'xx
        InitValue_Config_5000(74) = 0 'xx
        InitValue_Config_5000(75) = 0 'xx
        InitValue_Config_5000(76) = 0 'xx
        InitValue_Config_5000(77) = 0 'xx
        InitValue_Config_5000(78) = 0 'xx
        InitValue_Config_5000(79) = 0 'xx
        InitValue_Config_5000(80) = 0 'xx
        InitValue_Config_5000(81) = 0 'xx
        InitValue_Config_5000(82) = 0 'xx
        InitValue_Config_5000(83) = 0 'xx
        InitValue_Config_5000(84) = 0 'xx
        InitValue_Config_5000(85) = 0 'xx
        InitValue_Config_5000(86) = 0 'xx
        InitValue_Config_5000(87) = 0 'xx
        InitValue_Config_5000(88) = 0 'xx
        InitValue_Config_5000(89) = 0 'xx
        InitValue_Config_5000(90) = 0 'xx
        InitValue_Config_5000(91) = 0 'xx
        InitValue_Config_5000(92) = 0 'xx
        InitValue_Config_5000(93) = 0 'xx
        InitValue_Config_5000(94) = 0 'xx
        InitValue_Config_5000(95) = 0 'xx
        InitValue_Config_5000(96) = 0 'xx
        InitValue_Config_5000(97) = 0 'xx
        InitValue_Config_5000(98) = 0 'xx
        InitValue_Config_5000(99) = 0 'xx
        InitValue_Config_5000(100) = 0 'xx
        InitValue_Config_5000(101) = 0 'xx
        InitValue_Config_5000(102) = 0 'xx
        InitValue_Config_5000(103) = 0 'xx
        InitValue_Config_5000(104) = 0 'xx
        InitValue_Config_5000(105) = 0 'xx
        InitValue_Config_5000(106) = 0 'xx
        InitValue_Config_5000(107) = 0 'xx
        InitValue_Config_5000(108) = 0 'xx
        InitValue_Config_5000(109) = 0 'xx
        InitValue_Config_5000(110) = 0 'xx
        InitValue_Config_5000(111) = 0 'xx
        InitValue_Config_5000(112) = 0 'xx
        InitValue_Config_5000(113) = 0 'xx
        InitValue_Config_5000(114) = 0 'xx
        InitValue_Config_5000(115) = 0 'xx
        InitValue_Config_5000(116) = 0 'xx
        InitValue_Config_5000(117) = 0 'xx
        InitValue_Config_5000(118) = 0 'xx
        InitValue_Config_5000(119) = 0 'xx

        InitValue_Config_3771(0) = 1000


        InitValue_Config_3400(0) = 1 'enable
        ' Index 1 defaults to 50 and index 2 to 45.
        InitValue_Config_3400(1) = 50 'Hz
        InitValue_Config_3400(2) = 45 'Hz
        InitValue_Config_3400(3) = 10 'stepv
        InitValue_Config_3400(4) = 0 'act
        InitValue_Config_3400(5) = 1 'slide
        InitValue_Config_3400(6) = 1 'enable
        InitValue_Config_3400(7) = 5 'set 
        InitValue_Config_3400(8) = 7 'set 
        InitValue_Config_3400(9) = 10 'set 
        InitValue_Config_3400(10) = 0 'set 
        InitValue_Config_3400(11) = 1

        ' The layout of this block differs from the 2000 block, even where values repeat (380,
        ' 80/85, 500, 90/96). For example, index 14 here is 80 while index 10 is 80 there, so copy
        ' by meaning, not by index.
        InitValue_Config_4000(0) = 10 'min
        InitValue_Config_4000(1) = 5 'max
        InitValue_Config_4000(2) = 10 'act
        InitValue_Config_4000(3) = 5 'slide
        InitValue_Config_4000(4) = 1 'wait
        InitValue_Config_4000(5) = 5 'min
        InitValue_Config_4000(6) = 0 'act
        InitValue_Config_4000(7) = 1 'wait
        InitValue_Config_4000(8) = 380 'setv
        InitValue_Config_4000(9) = 1 'wait
        InitValue_Config_4000(10) = 120 'resetV
        InitValue_Config_4000(11) = 115 'output close
        InitValue_Config_4000(12) = 0 'act
        InitValue_Config_4000(13) = 1 'wait
        InitValue_Config_4000(14) = 80 'setf
        InitValue_Config_4000(15) = 85 'resetf
        InitValue_Config_4000(16) = 0 'act
        InitValue_Config_4000(17) = 500 'setcur
        InitValue_Config_4000(18) = 1 'wait
        InitValue_Config_4000(19) = 110 'resetV
        InitValue_Config_4000(20) = 104 'outclose
        InitValue_Config_4000(21) = 0 'act
        InitValue_Config_4000(22) = 1 'wait
        InitValue_Config_4000(23) = 90 'setpf
        InitValue_Config_4000(24) = 96 'resetpf

        InitValue_Config_6000(0) = 50
        InitValue_Config_6000(1) = 50
        InitValue_Config_6000(2) = 1
        InitValue_Config_6000(3) = 1
        InitValue_Config_6000(4) = 2
        InitValue_Config_6000(5) = 0

        ' Each count argument equals the element count of its array, which is the declared upper
        ' bound plus one (for example, 48 + 1 = 49). When a block is resized, change the
        ' declaration and this count together.
        BigConfig_2000 = New BigConfig(InitValue_Config_2000, Addr_2000, 49, "Config_2000")
        BigConfig_2500 = New BigConfig(InitValue_Config_2500, Addr_2500, 8, "Config_2500")
        BigConfig_2700 = New BigConfig(InitValue_Config_2700, Addr_2700, 10, "Config_2700")
        BigConfig_2800 = New BigConfig(InitValue_Config_2800, Addr_2800, 28, "Config_2800")
        BigConfig_2900 = New BigConfig(InitValue_Config_2900, Addr_2900, 30, "Config_2900")
        BigConfig_3000 = New BigConfig(InitValue_Config_3000, Addr_3000, 22, "Config_3000")
        BigConfig_3200 = New BigConfig(InitValue_Config_3200, Addr_3200, 14, "Config_3200")
        BigConfig_5000 = New BigConfig(InitValue_Config_5000, Addr_5000, 120, "Config_5000")
        BigConfig_3500 = New BigConfig(InitValue_Config_3500, Addr_3500, 22, "Config_3500")
        BigConfig_3544 = New BigConfig(InitValue_Config_3544, Addr_3544, 22, "Config_3544")
        BigConfig_3588 = New BigConfig(InitValue_Config_3588, Addr_3588, 22, "Config_3588")
        BigConfig_3632 = New BigConfig(InitValue_Config_3632, Addr_3632, 22, "Config_3632")
        BigConfig_3676 = New BigConfig(InitValue_Config_3676, Addr_3676, 22, "Config_3676")
        BigConfig_3720 = New BigConfig(InitValue_Config_3720, Addr_3720, 22, "Config_3720")
        BigConfig_3764 = New BigConfig(InitValue_Config_3764, Addr_3764, 7, "Config_3764")
        BigConfig_3771 = New BigConfig(InitValue_Config_3771, Addr_3771, 1, "Config_3771")
        BigConfig_3400 = New BigConfig(InitValue_Config_3400, Addr_3400, 12, "Config_3400")
        ' The label drops the T suffix that appears in the field and address names, so a search
        ' for "Config_4000T" will not find it.
        BigConfig_4000T = New BigConfig(InitValue_Config_4000, Addr_4000T, 35, "Config_4000")
        BigConfig_6000T = New BigConfig(InitValue_Config_6000, Addr_6000T, 11, "Config_6000")

    End Sub
End Module
