Imports NorleNix.Resources
Partial Module Initial_Value
#Region "记录参数定义"
    ''' <summary>
    ''' 输入配置初始值
    ''' </summary>
    Public Sub IndataConfig_Init()
        ' Rebuilds the whole default table in one pass and picks model-specific values from the
        ' name in InitValue(0). That entry must hold a string before the first StartsWith below
        ' runs. Otherwise a NullReferenceException stops the method with only slots 0 to 25
        ' filled. The ReDim that follows creates a fresh array, so any slot this method skips
        ' holds the element type's default and never a value left from an earlier call. Its bound
        ' of 3305 gives indices 0 to 3305. The last curve loop writes exactly up to 2962 + 43 × 7
        ' + 42 = 3305, so there is no spare slot at the end.
        Init_StrName()
        ' nBaseAddr is the first index of the section being filled. Each "nBaseAddr += n" must
        ' equal the slot count of the section just written, because every later section depends on
        ' the running total, and so does the absolute reset to 1262 further down. For example, the
        ' analog section starts at 26 + 13 = 39, the ECU section at 39 + 38 = 77 and the governor
        ' section at 77 + 39 = 116.
        Dim nBaseAddr As Integer = 0 '起始地址使用
        '----输入配置初始值定义----'
        ReDim InitConfig(3305)


        '----开关量功能定义
        InitConfig(0) = 0
        ' Slots 0 to 25 are addressed directly, and the rest of this section, 26 to 38, goes
        ' through nBaseAddr. Lengthening the directly addressed part means moving the "nBaseAddr =
        ' 26" assignment with it.
        InitConfig(1) = 230
        InitConfig(2) = 500
        InitConfig(3) = 10
        InitConfig(4) = 5
        InitConfig(5) = 0
        InitConfig(6) = 100
        InitConfig(7) = 100

        ' From slot 8 the values come in four-slot runs at 8, 12, 16 and 20, each closing with 5.
        ' Slots 24 and 25 follow as single values.
        InitConfig(8) = 1
        ' Within each four-slot run the second and third values differ by 4. They are 120 and 116
        ' at 9 and 10, 80 and 84 at 13 and 14, 114 and 110 at 17 and 18, and 90 and 94 at 21 and
        ' 22, so the higher value comes first in the runs at 8 and 16 and the lower value first in
        ' those at 12 and 20.
        InitConfig(9) = 120
        InitConfig(10) = 116
        InitConfig(11) = 5
        InitConfig(12) = 1
        InitConfig(13) = 80
        InitConfig(14) = 84
        InitConfig(15) = 5
        ' The runs at 16 and 20 open with 0, where the runs at 8 and 12 open with 1. Only this
        ' leading slot and the middle pair separate the four runs.
        InitConfig(16) = 0
        InitConfig(17) = 114
        InitConfig(18) = 110
        InitConfig(19) = 5
        InitConfig(20) = 0
        InitConfig(21) = 90
        InitConfig(22) = 94
        InitConfig(23) = 5
        ' Slots 24 and 25 are both 1 and are the last directly indexed slots before nBaseAddr
        ' takes over at 26.
        InitConfig(24) = 1
        InitConfig(25) = 1
        ' The section continues from 26, and the 13 slots 26 to 38 are what the "+= 13" below
        ' accounts for.
        nBaseAddr = 26
        ' StartsWith with one string argument compares case-sensitively under the current culture,
        ' so only names beginning exactly with "HGM95" take this branch. In this section the model
        ' changes only slots 26, 27 and 32 to 35.
        If InitValue(0).StartsWith("HGM95") Then
            ' For an HGM95 name, slots 26 and 27 become 5 and 30. Any other name, including an
            ' empty string (which does not start with HGM95), sets both to 1.
            InitConfig(nBaseAddr + 0) = 5
            InitConfig(nBaseAddr + 1) = 30
        Else
            InitConfig(nBaseAddr + 0) = 1
            InitConfig(nBaseAddr + 1) = 1
        End If
        ' Slots 28 to 31 (0, 8, 10, 10) sit between the two model tests and hold the same values
        ' for every model.
        InitConfig(nBaseAddr + 2) = 0
        InitConfig(nBaseAddr + 3) = 8
        InitConfig(nBaseAddr + 4) = 10
        InitConfig(nBaseAddr + 5) = 10

        ' This test repeats the condition of the one above. Keep the two in step, or slots 26 and
        ' 27 and slots 32 to 35 would follow different models.
        If InitValue(0).StartsWith("HGM95") Then
            ' An HGM95 name gets 10, 30, 60, 10 in slots 32 to 35. Every other name gets 0, 10,
            ' 10, 0, so the two sets differ in all four slots.
            InitConfig(nBaseAddr + 6) = 10
            InitConfig(nBaseAddr + 7) = 30
            InitConfig(nBaseAddr + 8) = 60
            InitConfig(nBaseAddr + 9) = 10
        Else
            InitConfig(nBaseAddr + 6) = 0
            InitConfig(nBaseAddr + 7) = 10
            InitConfig(nBaseAddr + 8) = 10
            InitConfig(nBaseAddr + 9) = 0

        End If
        ' Slots 36 to 38 close the section with 20, 0, 0 for every model. Slot 38 is the last of
        ' the 13 slots counted from 26.
        InitConfig(nBaseAddr + 10) = 20
        InitConfig(nBaseAddr + 11) = 0
        InitConfig(nBaseAddr + 12) = 0

        ' Slots 2495 to 2499 are written here, out of address order. They sit directly after the
        ' second 43-slot curve table, which ends at 2057 + 8 + 43 × 9 + 42 = 2494, and before the
        ' model block at 2500. Nothing later in the method touches them.
        InitConfig(2495) = 0
        InitConfig(2496) = 0
        InitConfig(2497) = 0
        InitConfig(2498) = 0
        ' Slot 2499 is the only one of these five set to 1; 2495 to 2498 are 0.
        InitConfig(2499) = 1

        '----模拟量功能定义
        nBaseAddr += 13

        ' Analog function section: 38 slots, absolute 39 to 76.
        InitConfig(nBaseAddr + 0) = 0
        ' Slots 39 to 45 (+0 to +6) hold 0, 118, 1500, 90, 5, 0, 1. The 1500 at +2 is the largest
        ' value in this section.
        InitConfig(nBaseAddr + 1) = 118
        InitConfig(nBaseAddr + 2) = 1500
        InitConfig(nBaseAddr + 3) = 90
        InitConfig(nBaseAddr + 4) = 5
        InitConfig(nBaseAddr + 5) = 0
        InitConfig(nBaseAddr + 6) = 1

        ' +7 to +12 (46 to 51) form two three-slot groups, (114, 2, 1) and (80, 3, 1). The ECU
        ' section writes the same two groups in the opposite order at its +13 and +16, each copy
        ' as separate literals.
        InitConfig(nBaseAddr + 7) = 114
        InitConfig(nBaseAddr + 8) = 2
        InitConfig(nBaseAddr + 9) = 1
        InitConfig(nBaseAddr + 10) = 80
        InitConfig(nBaseAddr + 11) = 3
        InitConfig(nBaseAddr + 12) = 1

        ' +13 to +19 (52 to 58) are the pair 110, 108 followed by 5, then 1, then the pair 86, 90
        ' followed by 5. The similar ECU runs use 84, 86 in place of 86, 90.
        InitConfig(nBaseAddr + 13) = 110
        InitConfig(nBaseAddr + 14) = 108
        InitConfig(nBaseAddr + 15) = 5
        InitConfig(nBaseAddr + 16) = 1
        InitConfig(nBaseAddr + 17) = 86
        InitConfig(nBaseAddr + 18) = 90
        InitConfig(nBaseAddr + 19) = 5

        ' +20 (slot 59) is 240. +21 to +24 and +25 to +28 are two four-slot groups, (1, 120, 115,
        ' 60) and (1, 85, 90, 60), sharing the 60 in their last slot.
        InitConfig(nBaseAddr + 20) = 240
        InitConfig(nBaseAddr + 21) = 1
        InitConfig(nBaseAddr + 22) = 120
        InitConfig(nBaseAddr + 23) = 115
        InitConfig(nBaseAddr + 24) = 60
        InitConfig(nBaseAddr + 25) = 1
        InitConfig(nBaseAddr + 26) = 85
        InitConfig(nBaseAddr + 27) = 90
        InitConfig(nBaseAddr + 28) = 60
        InitConfig(nBaseAddr + 29) = 1
        ' +29 to +34 (68 to 73) are 1, 80, 100, 10, 3, 2 for every model, and lead directly into
        ' the two model-dependent slots.
        InitConfig(nBaseAddr + 30) = 80
        InitConfig(nBaseAddr + 31) = 100
        InitConfig(nBaseAddr + 32) = 10
        InitConfig(nBaseAddr + 33) = 3
        InitConfig(nBaseAddr + 34) = 2
        ' Only slots 74 and 75 (+35 and +36) depend on the model in this section: 30 for HGM95
        ' names and 24 for every other name.
        If InitValue(0).StartsWith("HGM95") Then
            InitConfig(nBaseAddr + 35) = 30
            InitConfig(nBaseAddr + 36) = 30
        Else
            InitConfig(nBaseAddr + 35) = 24
            InitConfig(nBaseAddr + 36) = 24
        End If
        ' Last slot of the analog section, absolute 76; the "+= 38" below steps past it to 77.
        InitConfig(nBaseAddr + 37) = 200


        '-ECU-功能定义
        nBaseAddr += 38
        ' ECU section: 39 slots, absolute 77 to 115.
        InitConfig(nBaseAddr + 0) = 0
        ' ECU slots 77 to 79 are 0, 4, 230. The 230 at 79 is its own literal, separate from the
        ' 230 in digital slot 1.
        InitConfig(nBaseAddr + 1) = 4
        InitConfig(nBaseAddr + 2) = 230

        ' Slots 80 and 82 (+3 and +5) get 90 for HGM95 names and 85 otherwise. Each slot has its
        ' own copy of the same test, so a change to one must be matched in the other.
        If InitValue(0).StartsWith("HGM95") Then
            InitConfig(nBaseAddr + 3) = 90
        Else
            InitConfig(nBaseAddr + 3) = 85
        End If
        ' Slot 81 holds 500 for every model and sits between the two model-dependent slots 80 and
        ' 82.
        InitConfig(nBaseAddr + 4) = 500
        If InitValue(0).StartsWith("HGM95") Then
            InitConfig(nBaseAddr + 5) = 90
        Else
            InitConfig(nBaseAddr + 5) = 85
        End If
        ' +6 to +12 (83 to 89) are 0, 100, 100, 1, 120, 3, 1. The 100, 100 pair repeats digital
        ' slots 6 and 7 as separate literals.
        InitConfig(nBaseAddr + 6) = 0
        InitConfig(nBaseAddr + 7) = 100
        InitConfig(nBaseAddr + 8) = 100
        InitConfig(nBaseAddr + 9) = 1
        InitConfig(nBaseAddr + 10) = 120
        InitConfig(nBaseAddr + 11) = 3
        InitConfig(nBaseAddr + 12) = 1

        ' +13 to +18 (90 to 95) are the groups (80, 3, 1) and (114, 2, 1), the analog section's
        ' +10 and +7 groups in that order.
        InitConfig(nBaseAddr + 13) = 80
        InitConfig(nBaseAddr + 14) = 3
        InitConfig(nBaseAddr + 15) = 1
        InitConfig(nBaseAddr + 16) = 114
        InitConfig(nBaseAddr + 17) = 2
        InitConfig(nBaseAddr + 18) = 1

        ' +19 to +21 (96 to 98) repeat the (80, 3, 1) group from +13, so the value 80 appears
        ' twice in this section.
        InitConfig(nBaseAddr + 19) = 80
        InitConfig(nBaseAddr + 20) = 3
        InitConfig(nBaseAddr + 21) = 1
        InitConfig(nBaseAddr + 22) = 110
        InitConfig(nBaseAddr + 23) = 108
        InitConfig(nBaseAddr + 24) = 5
        InitConfig(nBaseAddr + 25) = 1

        ' +26 to +29 (103 to 106) are 84, 86, 5, 1. The same four values appear again at +34 to
        ' +37.
        InitConfig(nBaseAddr + 26) = 84
        InitConfig(nBaseAddr + 27) = 86
        InitConfig(nBaseAddr + 28) = 5
        InitConfig(nBaseAddr + 29) = 1

        ' +30 to +37 repeat the values of +22 to +29 exactly: 110, 108, 5, 1, then 84, 86, 5, 1.
        InitConfig(nBaseAddr + 30) = 110
        InitConfig(nBaseAddr + 31) = 108
        InitConfig(nBaseAddr + 32) = 5
        InitConfig(nBaseAddr + 33) = 1

        InitConfig(nBaseAddr + 34) = 84
        InitConfig(nBaseAddr + 35) = 86
        InitConfig(nBaseAddr + 36) = 5
        InitConfig(nBaseAddr + 37) = 1
        ' Slot 115 is the last of the ECU section, and the "+= 39" below depends on that.
        InitConfig(nBaseAddr + 38) = 1


        '----调速信息或励磁控制功能
        nBaseAddr += 39
        ' Governor and excitation section: 19 slots, absolute 116 to 134. The first test catches
        ' every "HGM96" name and the two MPU(CAN) names. Those two are compared with "=", so they
        ' must match exactly, suffix included.
        If InitValue(0).StartsWith("HGM96") Or InitValue(0) = "HGM9310MPU(CAN)" Or InitValue(0) = "HGM9320MPU(CAN)" Then
            ' Or evaluates all three operands on every call. Because none of them has a side
            ' effect, the result is the same as with OrElse.
            InitConfig(nBaseAddr + 0) = 500
            ' +0 to +4, +6 to +8, +10, +11, +15 and +16 hold the same values in all three
            ' branches. Only +5, +9, +12 to +14, +17 and +18 vary.
            InitConfig(nBaseAddr + 1) = 500
            InitConfig(nBaseAddr + 2) = 276
            InitConfig(nBaseAddr + 3) = 1
            InitConfig(nBaseAddr + 4) = 120
            InitConfig(nBaseAddr + 5) = 0
            InitConfig(nBaseAddr + 6) = 0
            InitConfig(nBaseAddr + 7) = 10
            InitConfig(nBaseAddr + 8) = 36
            InitConfig(nBaseAddr + 9) = 0
            InitConfig(nBaseAddr + 10) = 10
            InitConfig(nBaseAddr + 11) = 5
            InitConfig(nBaseAddr + 12) = 5
            InitConfig(nBaseAddr + 13) = 0
            InitConfig(nBaseAddr + 14) = 0
            InitConfig(nBaseAddr + 15) = 110
            InitConfig(nBaseAddr + 16) = 105
            InitConfig(nBaseAddr + 17) = 5
            InitConfig(nBaseAddr + 18) = 0
        Else
            ' HGM9120 receives the same 19 values as the branch above. The two branches are
            ' separate copies, so an edit to one has to be repeated in the other to keep these
            ' models on identical defaults.
            If InitValue(0) = "HGM9120" Then
                ' Only the exact string HGM9120 matches this test. A longer name that begins with
                ' HGM9120 falls through to the last Else.
                InitConfig(nBaseAddr + 0) = 500
                InitConfig(nBaseAddr + 1) = 500
                InitConfig(nBaseAddr + 2) = 276
                InitConfig(nBaseAddr + 3) = 1
                InitConfig(nBaseAddr + 4) = 120
                InitConfig(nBaseAddr + 5) = 0
                InitConfig(nBaseAddr + 6) = 0
                InitConfig(nBaseAddr + 7) = 10
                InitConfig(nBaseAddr + 8) = 36
                InitConfig(nBaseAddr + 9) = 0
                InitConfig(nBaseAddr + 10) = 10
                InitConfig(nBaseAddr + 11) = 5
                InitConfig(nBaseAddr + 12) = 5
                InitConfig(nBaseAddr + 13) = 0
                InitConfig(nBaseAddr + 14) = 0
                InitConfig(nBaseAddr + 15) = 110
                InitConfig(nBaseAddr + 16) = 105
                InitConfig(nBaseAddr + 17) = 5
                InitConfig(nBaseAddr + 18) = 0
            Else
                ' Every other model lands here, HGM95 names included. Compared with the branches
                ' above, +5, +9, +13, +14 and +18 differ (2, 1, 2, 1, 2 instead of 0). +12 and +17
                ' depend on the HGM95 prefix.
                InitConfig(nBaseAddr + 0) = 500
                InitConfig(nBaseAddr + 1) = 500
                InitConfig(nBaseAddr + 2) = 276
                InitConfig(nBaseAddr + 3) = 1
                InitConfig(nBaseAddr + 4) = 120
                ' +5 is 2 here, against 0 in the two branches above; +9, +13, +14 and +18 make the
                ' same kind of change further down.
                InitConfig(nBaseAddr + 5) = 2
                InitConfig(nBaseAddr + 6) = 0
                InitConfig(nBaseAddr + 7) = 10
                InitConfig(nBaseAddr + 8) = 36

                InitConfig(nBaseAddr + 9) = 1
                InitConfig(nBaseAddr + 10) = 10
                InitConfig(nBaseAddr + 11) = 5

                ' HGM96 names never reach this test because the outer branch already took them.
                ' Only HGM95 names and unlisted names are told apart here.
                If InitValue(0).StartsWith("HGM95") Then
                    InitConfig(nBaseAddr + 12) = 10
                Else
                    InitConfig(nBaseAddr + 12) = 5
                End If

                ' +13 and +14 (129 and 130) are 2 and 1 here, against 0 and 0 in the other two
                ' branches.
                InitConfig(nBaseAddr + 13) = 2
                InitConfig(nBaseAddr + 14) = 1
                InitConfig(nBaseAddr + 15) = 110
                InitConfig(nBaseAddr + 16) = 105
                ' +17 is 30 for HGM95 names and 5 otherwise.
                If InitValue(0).StartsWith("HGM95") Then
                    InitConfig(nBaseAddr + 17) = 30
                Else
                    InitConfig(nBaseAddr + 17) = 5
                End If
                ' +18 (slot 134) is the last slot of the governor section, so the step of 19 that
                ' follows depends on it.
                InitConfig(nBaseAddr + 18) = 2
            End If
        End If

        '----语音报警功能定义
        nBaseAddr += 19
        ' Voice alarm section: 7 slots, absolute 135 to 141.
        InitConfig(nBaseAddr + 0) = 5
        ' Voice alarm slots 136 to 138 are 50, 30, 50. Slot 135 before them is 5, and 139 after
        ' them is 0.
        InitConfig(nBaseAddr + 1) = 50
        InitConfig(nBaseAddr + 2) = 30
        InitConfig(nBaseAddr + 3) = 50
        InitConfig(nBaseAddr + 4) = 0
        InitConfig(nBaseAddr + 5) = 0 'PageAlarmSwitch
        InitConfig(nBaseAddr + 6) = 1 '报警音爆发后，A 灯连接输出.

        '----另类输出功能定义
        nBaseAddr += 7
        ' Other output section: 10 slots, absolute 142 to 151. Only +2 (slot 144) depends on the
        ' model, and only an exact match on "HGM9120" sets it to 1.
        InitConfig(nBaseAddr + 0) = 0
        ' Other output slots 142 and 143 are 0 and 1 for every model.
        InitConfig(nBaseAddr + 1) = 1
        If InitValue(0) = "HGM9120" Then
            ' 1 is written here only for the exact string HGM9120. The HGM96 and MPU(CAN) names
            ' that share the governor defaults with HGM9120 still get 0.
            InitConfig(nBaseAddr + 2) = 1
        Else
            InitConfig(nBaseAddr + 2) = 0
        End If

        ' +3 (slot 145) is 318, and +4 to +9 (146 to 151) are zeros that close the ten-slot
        ' section.
        InitConfig(nBaseAddr + 3) = 318
        InitConfig(nBaseAddr + 4) = 0
        InitConfig(nBaseAddr + 5) = 0
        InitConfig(nBaseAddr + 6) = 0
        InitConfig(nBaseAddr + 7) = 0
        InitConfig(nBaseAddr + 8) = 0
        InitConfig(nBaseAddr + 9) = 0

        '----定时开机---
        nBaseAddr += 10
        ' Scheduled start section: 107 slots, absolute 152 to 258. After +0 come five 11-slot runs
        ' at +1, +12, +23, +34 and +45, each a single 0 followed by ten 8224 values. 5 × 11 = 55
        ' slots reach +55, and the run starts are fixed offsets, so the ten-value padding has to
        ' stay at that length.
        InitConfig(nBaseAddr + 0) = 0
        ' +1 (slot 153) is the 0 that opens the first run, and its ten pads fill 154 to 163.
        InitConfig(nBaseAddr + 1) = 0
        InitConfig(nBaseAddr + 2) = 8224
        InitConfig(nBaseAddr + 3) = 8224
        InitConfig(nBaseAddr + 4) = 8224
        InitConfig(nBaseAddr + 5) = 8224
        InitConfig(nBaseAddr + 6) = 8224
        InitConfig(nBaseAddr + 7) = 8224
        InitConfig(nBaseAddr + 8) = 8224
        InitConfig(nBaseAddr + 9) = 8224
        InitConfig(nBaseAddr + 10) = 8224
        InitConfig(nBaseAddr + 11) = 8224
        ' +12 (slot 164) opens the second run, and its pads are 165 to 174.
        InitConfig(nBaseAddr + 12) = 0
        InitConfig(nBaseAddr + 13) = 8224
        InitConfig(nBaseAddr + 14) = 8224
        InitConfig(nBaseAddr + 15) = 8224
        InitConfig(nBaseAddr + 16) = 8224
        InitConfig(nBaseAddr + 17) = 8224
        InitConfig(nBaseAddr + 18) = 8224
        InitConfig(nBaseAddr + 19) = 8224
        InitConfig(nBaseAddr + 20) = 8224
        InitConfig(nBaseAddr + 21) = 8224
        InitConfig(nBaseAddr + 22) = 8224
        ' +23 (slot 175) opens the third run, and its pads are 176 to 185.
        InitConfig(nBaseAddr + 23) = 0
        InitConfig(nBaseAddr + 24) = 8224
        InitConfig(nBaseAddr + 25) = 8224
        InitConfig(nBaseAddr + 26) = 8224
        InitConfig(nBaseAddr + 27) = 8224
        InitConfig(nBaseAddr + 28) = 8224
        InitConfig(nBaseAddr + 29) = 8224
        InitConfig(nBaseAddr + 30) = 8224
        InitConfig(nBaseAddr + 31) = 8224
        InitConfig(nBaseAddr + 32) = 8224
        InitConfig(nBaseAddr + 33) = 8224
        ' +34 (slot 186) opens the fourth run, and its pads are 187 to 196.
        InitConfig(nBaseAddr + 34) = 0
        InitConfig(nBaseAddr + 35) = 8224
        InitConfig(nBaseAddr + 36) = 8224
        InitConfig(nBaseAddr + 37) = 8224
        InitConfig(nBaseAddr + 38) = 8224
        InitConfig(nBaseAddr + 39) = 8224
        InitConfig(nBaseAddr + 40) = 8224
        InitConfig(nBaseAddr + 41) = 8224
        InitConfig(nBaseAddr + 42) = 8224
        InitConfig(nBaseAddr + 43) = 8224
        InitConfig(nBaseAddr + 44) = 8224
        ' +45 (slot 197) opens the fifth run, and its pads are 198 to 207, the last 8224 values in
        ' this section.
        InitConfig(nBaseAddr + 45) = 0
        InitConfig(nBaseAddr + 46) = 8224
        InitConfig(nBaseAddr + 47) = 8224
        InitConfig(nBaseAddr + 48) = 8224
        InitConfig(nBaseAddr + 49) = 8224
        InitConfig(nBaseAddr + 50) = 8224
        InitConfig(nBaseAddr + 51) = 8224
        InitConfig(nBaseAddr + 52) = 8224
        InitConfig(nBaseAddr + 53) = 8224
        InitConfig(nBaseAddr + 54) = 8224
        InitConfig(nBaseAddr + 55) = 8224
        ' +56 (slot 208) follows the fifth run's last pad and is the first of the zeros that fill
        ' the section to slot 258.
        InitConfig(nBaseAddr + 56) = 0
        ' +56 to +106, 51 slots, are all written as 0, closing the section at 258.
        InitConfig(nBaseAddr + 57) = 0
        InitConfig(nBaseAddr + 58) = 0
        InitConfig(nBaseAddr + 59) = 0
        InitConfig(nBaseAddr + 60) = 0
        InitConfig(nBaseAddr + 61) = 0
        InitConfig(nBaseAddr + 62) = 0
        InitConfig(nBaseAddr + 63) = 0
        InitConfig(nBaseAddr + 64) = 0
        InitConfig(nBaseAddr + 65) = 0
        InitConfig(nBaseAddr + 66) = 0
        InitConfig(nBaseAddr + 67) = 0
        InitConfig(nBaseAddr + 68) = 0
        InitConfig(nBaseAddr + 69) = 0
        InitConfig(nBaseAddr + 70) = 0
        InitConfig(nBaseAddr + 71) = 0
        InitConfig(nBaseAddr + 72) = 0
        InitConfig(nBaseAddr + 73) = 0
        InitConfig(nBaseAddr + 74) = 0
        InitConfig(nBaseAddr + 75) = 0
        InitConfig(nBaseAddr + 76) = 0
        InitConfig(nBaseAddr + 77) = 0
        InitConfig(nBaseAddr + 78) = 0
        InitConfig(nBaseAddr + 79) = 0
        InitConfig(nBaseAddr + 80) = 0
        InitConfig(nBaseAddr + 81) = 0
        InitConfig(nBaseAddr + 82) = 0
        InitConfig(nBaseAddr + 83) = 0
        InitConfig(nBaseAddr + 84) = 0
        InitConfig(nBaseAddr + 85) = 0
        InitConfig(nBaseAddr + 86) = 0
        InitConfig(nBaseAddr + 87) = 0
        InitConfig(nBaseAddr + 88) = 0
        InitConfig(nBaseAddr + 89) = 0
        InitConfig(nBaseAddr + 90) = 0
        InitConfig(nBaseAddr + 91) = 0
        InitConfig(nBaseAddr + 92) = 0
        InitConfig(nBaseAddr + 93) = 0
        InitConfig(nBaseAddr + 94) = 0
        InitConfig(nBaseAddr + 95) = 0
        InitConfig(nBaseAddr + 96) = 0
        InitConfig(nBaseAddr + 97) = 0
        InitConfig(nBaseAddr + 98) = 0
        InitConfig(nBaseAddr + 99) = 0
        InitConfig(nBaseAddr + 100) = 0
        InitConfig(nBaseAddr + 101) = 0
        InitConfig(nBaseAddr + 102) = 0
        InitConfig(nBaseAddr + 103) = 0
        InitConfig(nBaseAddr + 104) = 0
        InitConfig(nBaseAddr + 105) = 0
        ' +106 is slot 258. 152 + 107 = 259 is where the scheduled stop section begins.
        InitConfig(nBaseAddr + 106) = 0

        '---定时停机--
        nBaseAddr += 107

        ' Scheduled stop section: 18 slots, absolute 259 to 276. +0 to +7 and +10 to +17 carry the
        ' same eight values (0, 0, 0, 1, 0, 0, 0, 30), with +8 and +9 between them.
        InitConfig(nBaseAddr + 0) = 0
        InitConfig(nBaseAddr + 1) = 0
        InitConfig(nBaseAddr + 2) = 0
        ' +3 (slot 262) is the only 1 in the first eight-slot run, and +7 (slot 266) is its 30.
        InitConfig(nBaseAddr + 3) = 1
        InitConfig(nBaseAddr + 4) = 0
        InitConfig(nBaseAddr + 5) = 0
        InitConfig(nBaseAddr + 6) = 0
        InitConfig(nBaseAddr + 7) = 30
        ' +8 and +9 (slots 267 and 268) hold 0 and 30 between the two identical runs.
        InitConfig(nBaseAddr + 8) = 0
        InitConfig(nBaseAddr + 9) = 30
        ' The second run occupies +10 to +17 (269 to 276). +17 is the last slot before the step of
        ' 18.
        InitConfig(nBaseAddr + 10) = 0
        InitConfig(nBaseAddr + 11) = 0
        InitConfig(nBaseAddr + 12) = 0
        InitConfig(nBaseAddr + 13) = 1
        InitConfig(nBaseAddr + 14) = 0
        InitConfig(nBaseAddr + 15) = 0
        InitConfig(nBaseAddr + 16) = 0
        InitConfig(nBaseAddr + 17) = 30

        '---延时自动停机--
        nBaseAddr += 18

        ' Delayed auto stop section: 227 slots, absolute 277 to 503. Its first 43 slots match the
        ' reactive control records at 1083 and 1126, except at +7 and +8, which are 0 here and 10,
        ' 5 there.
        InitConfig(nBaseAddr + 0) = 1
        ' This first 43-slot record spans 277 to 319. Its head runs to +17 (294), and the curve
        ' values and pads take +18 to +42.
        InitConfig(nBaseAddr + 1) = 7
        InitConfig(nBaseAddr + 2) = 0
        InitConfig(nBaseAddr + 3) = 1
        InitConfig(nBaseAddr + 4) = 98
        InitConfig(nBaseAddr + 5) = 3
        InitConfig(nBaseAddr + 6) = 0
        InitConfig(nBaseAddr + 7) = 0
        InitConfig(nBaseAddr + 8) = 0

        ' +9 to +16 (286 to 293) are two four-slot groups, (1, 95, 93, 5) and (0, 70, 75, 5).
        InitConfig(nBaseAddr + 9) = 1
        InitConfig(nBaseAddr + 10) = 95
        InitConfig(nBaseAddr + 11) = 93
        InitConfig(nBaseAddr + 12) = 5
        InitConfig(nBaseAddr + 13) = 0
        InitConfig(nBaseAddr + 14) = 70
        InitConfig(nBaseAddr + 15) = 75
        InitConfig(nBaseAddr + 16) = 5

        ' +17 is 0, then +18 to +24 hold seven ascending values and +25 to +32 eight descending
        ' ones. Ten 8224 pads follow up to +42. The same 7 + 8 sequence recurs in every 43-slot
        ' curve record of this table.
        InitConfig(nBaseAddr + 17) = 0
        InitConfig(nBaseAddr + 18) = 21
        InitConfig(nBaseAddr + 19) = 28
        InitConfig(nBaseAddr + 20) = 39
        InitConfig(nBaseAddr + 21) = 56
        InitConfig(nBaseAddr + 22) = 116
        InitConfig(nBaseAddr + 23) = 258
        InitConfig(nBaseAddr + 24) = 300
        InitConfig(nBaseAddr + 25) = 140
        InitConfig(nBaseAddr + 26) = 110
        InitConfig(nBaseAddr + 27) = 100
        InitConfig(nBaseAddr + 28) = 90
        InitConfig(nBaseAddr + 29) = 80
        InitConfig(nBaseAddr + 30) = 60
        InitConfig(nBaseAddr + 31) = 40
        InitConfig(nBaseAddr + 32) = 20
        ' The pads at +33 to +42 are slots 310 to 319.
        InitConfig(nBaseAddr + 33) = 8224
        InitConfig(nBaseAddr + 34) = 8224
        InitConfig(nBaseAddr + 35) = 8224
        InitConfig(nBaseAddr + 36) = 8224
        InitConfig(nBaseAddr + 37) = 8224
        InitConfig(nBaseAddr + 38) = 8224
        InitConfig(nBaseAddr + 39) = 8224
        InitConfig(nBaseAddr + 40) = 8224
        InitConfig(nBaseAddr + 41) = 8224
        InitConfig(nBaseAddr + 42) = 8224

        ' +43 to +50 are two four-slot groups, (0, 50, 55, 60) and (0, 80, 75, 60).
        InitConfig(nBaseAddr + 43) = 0
        InitConfig(nBaseAddr + 44) = 50
        InitConfig(nBaseAddr + 45) = 55
        InitConfig(nBaseAddr + 46) = 60
        InitConfig(nBaseAddr + 47) = 0
        InitConfig(nBaseAddr + 48) = 80
        InitConfig(nBaseAddr + 49) = 75
        InitConfig(nBaseAddr + 50) = 60

        ' +51 to +63 are slots 328 to 340. +52 repeats the 7 at +1, and +57 to +59 (1, 103, 3)
        ' have the same shape as +3 to +5 (1, 98, 3) with a different middle value.
        InitConfig(nBaseAddr + 51) = 2
        InitConfig(nBaseAddr + 52) = 7
        InitConfig(nBaseAddr + 53) = 0
        InitConfig(nBaseAddr + 54) = 0
        InitConfig(nBaseAddr + 55) = 0
        InitConfig(nBaseAddr + 56) = 0
        InitConfig(nBaseAddr + 57) = 1
        InitConfig(nBaseAddr + 58) = 103
        InitConfig(nBaseAddr + 59) = 3
        InitConfig(nBaseAddr + 60) = 0
        InitConfig(nBaseAddr + 61) = 0
        InitConfig(nBaseAddr + 62) = 0
        InitConfig(nBaseAddr + 63) = 0

        ' +64 to +93 form a 30-slot block: four settings (1, 124, 138, 5), eight ascending values,
        ' eight non-decreasing values ending in a repeated 1000, then ten pads. The block at +107
        ' to +136 has the same 4 + 8 + 8 + 10 shape.
        InitConfig(nBaseAddr + 64) = 1
        InitConfig(nBaseAddr + 65) = 124
        InitConfig(nBaseAddr + 66) = 138
        InitConfig(nBaseAddr + 67) = 5
        ' The eight ascending values at +68 to +75 are slots 345 to 352 and run 15, 30, 50, 86,
        ' 100, 132, 168, 200.
        InitConfig(nBaseAddr + 68) = 15
        InitConfig(nBaseAddr + 69) = 30
        InitConfig(nBaseAddr + 70) = 50
        InitConfig(nBaseAddr + 71) = 86
        InitConfig(nBaseAddr + 72) = 100
        InitConfig(nBaseAddr + 73) = 132
        InitConfig(nBaseAddr + 74) = 168
        InitConfig(nBaseAddr + 75) = 200
        InitConfig(nBaseAddr + 76) = 0
        ' The eight values at +76 to +83 (353 to 360) run 0, 100, 200, 400, 500, 700, 1000, 1000.
        InitConfig(nBaseAddr + 77) = 100
        InitConfig(nBaseAddr + 78) = 200
        InitConfig(nBaseAddr + 79) = 400
        InitConfig(nBaseAddr + 80) = 500
        InitConfig(nBaseAddr + 81) = 700
        InitConfig(nBaseAddr + 82) = 1000
        InitConfig(nBaseAddr + 83) = 1000
        ' The pads at +84 to +93 are slots 361 to 370.
        InitConfig(nBaseAddr + 84) = 8224
        InitConfig(nBaseAddr + 85) = 8224
        InitConfig(nBaseAddr + 86) = 8224
        InitConfig(nBaseAddr + 87) = 8224
        InitConfig(nBaseAddr + 88) = 8224
        InitConfig(nBaseAddr + 89) = 8224
        InitConfig(nBaseAddr + 90) = 8224
        InitConfig(nBaseAddr + 91) = 8224
        InitConfig(nBaseAddr + 92) = 8224
        InitConfig(nBaseAddr + 93) = 8224
        ' +94 is 3 for every model. +95 (slot 372) is 0 for HGM95 names and 4 otherwise.
        InitConfig(nBaseAddr + 94) = 3
        If InitValue(0).StartsWith("HGM95") Then
            InitConfig(nBaseAddr + 95) = 0
        Else
            InitConfig(nBaseAddr + 95) = 4
        End If
        ' +96 to +106, eleven slots, are written as 0.
        InitConfig(nBaseAddr + 96) = 0
        InitConfig(nBaseAddr + 97) = 0
        InitConfig(nBaseAddr + 98) = 0
        InitConfig(nBaseAddr + 99) = 0
        InitConfig(nBaseAddr + 100) = 0
        InitConfig(nBaseAddr + 101) = 0
        InitConfig(nBaseAddr + 102) = 0
        InitConfig(nBaseAddr + 103) = 0
        InitConfig(nBaseAddr + 104) = 0
        InitConfig(nBaseAddr + 105) = 0
        InitConfig(nBaseAddr + 106) = 0

        ' The 30-slot block from +107 mirrors the one at +64: four settings, eight values from 0
        ' to 200, eight values from 0 to 100, then ten pads ending at +136.
        InitConfig(nBaseAddr + 107) = 1
        ' +107 to +110 (384 to 387) are 1, 10, 15, 5, in place of the 1, 124, 138, 5 that open the
        ' block at +64.
        InitConfig(nBaseAddr + 108) = 10
        InitConfig(nBaseAddr + 109) = 15
        InitConfig(nBaseAddr + 110) = 5
        InitConfig(nBaseAddr + 111) = 0
        InitConfig(nBaseAddr + 112) = 20
        InitConfig(nBaseAddr + 113) = 40
        InitConfig(nBaseAddr + 114) = 80
        InitConfig(nBaseAddr + 115) = 100
        InitConfig(nBaseAddr + 116) = 120
        InitConfig(nBaseAddr + 117) = 160
        InitConfig(nBaseAddr + 118) = 200
        InitConfig(nBaseAddr + 119) = 0
        InitConfig(nBaseAddr + 120) = 10
        InitConfig(nBaseAddr + 121) = 20
        InitConfig(nBaseAddr + 122) = 40
        InitConfig(nBaseAddr + 123) = 50
        InitConfig(nBaseAddr + 124) = 60
        InitConfig(nBaseAddr + 125) = 80
        InitConfig(nBaseAddr + 126) = 100

        ' The pads at +127 to +136 are slots 404 to 413.
        InitConfig(nBaseAddr + 127) = 8224
        InitConfig(nBaseAddr + 128) = 8224
        InitConfig(nBaseAddr + 129) = 8224
        InitConfig(nBaseAddr + 130) = 8224
        InitConfig(nBaseAddr + 131) = 8224
        InitConfig(nBaseAddr + 132) = 8224
        InitConfig(nBaseAddr + 133) = 8224
        InitConfig(nBaseAddr + 134) = 8224
        InitConfig(nBaseAddr + 135) = 8224
        InitConfig(nBaseAddr + 136) = 8224


        ' +137 to +140 precede two 43-slot records at +141 and +184 (absolute 418 and 461). Their
        ' layout and values match each record the later loops write from 1627, 2064 and 2962, so a
        ' layout change has to be made in all of them. The second record ends at 503, which is why
        ' the next step adds 227.
        InitConfig(nBaseAddr + 137) = 0
        ' +137 to +140 are slots 414 to 417, holding 0, 10, 80, 60.
        InitConfig(nBaseAddr + 138) = 10
        InitConfig(nBaseAddr + 139) = 80
        InitConfig(nBaseAddr + 140) = 60
        ' +141 (slot 418) opens the first record with four zeros, the same four zeros at +8 to +11
        ' of each loop record further down.
        InitConfig(nBaseAddr + 141) = 0
        InitConfig(nBaseAddr + 142) = 0
        InitConfig(nBaseAddr + 143) = 0
        InitConfig(nBaseAddr + 144) = 0
        InitConfig(nBaseAddr + 145) = 100
        InitConfig(nBaseAddr + 146) = 5
        InitConfig(nBaseAddr + 147) = 0
        InitConfig(nBaseAddr + 148) = 10
        InitConfig(nBaseAddr + 149) = 5
        InitConfig(nBaseAddr + 150) = 0
        InitConfig(nBaseAddr + 151) = 90
        InitConfig(nBaseAddr + 152) = 80
        InitConfig(nBaseAddr + 153) = 5
        InitConfig(nBaseAddr + 154) = 0
        InitConfig(nBaseAddr + 155) = 20
        InitConfig(nBaseAddr + 156) = 30
        InitConfig(nBaseAddr + 157) = 5
        InitConfig(nBaseAddr + 158) = 0
        ' +159 to +173 (436 to 450) carry the same fifteen curve values as +18 to +32 of the
        ' record at 277.
        InitConfig(nBaseAddr + 159) = 21
        InitConfig(nBaseAddr + 160) = 28
        InitConfig(nBaseAddr + 161) = 39
        InitConfig(nBaseAddr + 162) = 56
        InitConfig(nBaseAddr + 163) = 116
        InitConfig(nBaseAddr + 164) = 258
        InitConfig(nBaseAddr + 165) = 300
        InitConfig(nBaseAddr + 166) = 140
        InitConfig(nBaseAddr + 167) = 110
        InitConfig(nBaseAddr + 168) = 100
        InitConfig(nBaseAddr + 169) = 90
        InitConfig(nBaseAddr + 170) = 80
        InitConfig(nBaseAddr + 171) = 60
        InitConfig(nBaseAddr + 172) = 40
        InitConfig(nBaseAddr + 173) = 20
        InitConfig(nBaseAddr + 174) = 8224
        InitConfig(nBaseAddr + 175) = 8224
        InitConfig(nBaseAddr + 176) = 8224
        InitConfig(nBaseAddr + 177) = 8224
        InitConfig(nBaseAddr + 178) = 8224
        InitConfig(nBaseAddr + 179) = 8224
        InitConfig(nBaseAddr + 180) = 8224
        InitConfig(nBaseAddr + 181) = 8224
        InitConfig(nBaseAddr + 182) = 8224
        InitConfig(nBaseAddr + 183) = 8224

        ' The second 43-slot record, absolute 461 to 503, copies the first value for value.
        InitConfig(nBaseAddr + 184) = 0
        InitConfig(nBaseAddr + 185) = 0
        InitConfig(nBaseAddr + 186) = 0
        InitConfig(nBaseAddr + 187) = 0
        InitConfig(nBaseAddr + 188) = 100
        InitConfig(nBaseAddr + 189) = 5
        InitConfig(nBaseAddr + 190) = 0
        InitConfig(nBaseAddr + 191) = 10
        InitConfig(nBaseAddr + 192) = 5
        InitConfig(nBaseAddr + 193) = 0
        InitConfig(nBaseAddr + 194) = 90
        InitConfig(nBaseAddr + 195) = 80
        InitConfig(nBaseAddr + 196) = 5
        InitConfig(nBaseAddr + 197) = 0
        InitConfig(nBaseAddr + 198) = 20
        InitConfig(nBaseAddr + 199) = 30
        InitConfig(nBaseAddr + 200) = 5
        InitConfig(nBaseAddr + 201) = 0
        InitConfig(nBaseAddr + 202) = 21
        InitConfig(nBaseAddr + 203) = 28
        InitConfig(nBaseAddr + 204) = 39
        InitConfig(nBaseAddr + 205) = 56
        InitConfig(nBaseAddr + 206) = 116
        InitConfig(nBaseAddr + 207) = 258
        InitConfig(nBaseAddr + 208) = 300
        InitConfig(nBaseAddr + 209) = 140
        InitConfig(nBaseAddr + 210) = 110
        InitConfig(nBaseAddr + 211) = 100
        InitConfig(nBaseAddr + 212) = 90
        InitConfig(nBaseAddr + 213) = 80
        InitConfig(nBaseAddr + 214) = 60
        InitConfig(nBaseAddr + 215) = 40
        InitConfig(nBaseAddr + 216) = 20
        InitConfig(nBaseAddr + 217) = 8224
        InitConfig(nBaseAddr + 218) = 8224
        InitConfig(nBaseAddr + 219) = 8224
        InitConfig(nBaseAddr + 220) = 8224
        InitConfig(nBaseAddr + 221) = 8224
        InitConfig(nBaseAddr + 222) = 8224
        InitConfig(nBaseAddr + 223) = 8224
        InitConfig(nBaseAddr + 224) = 8224
        InitConfig(nBaseAddr + 225) = 8224
        ' +226 is slot 503. 277 + 227 = 504 starts the sensor alarm section.
        InitConfig(nBaseAddr + 226) = 8224

        '--传感器报警
        nBaseAddr += 227
        ' Sensor alarm section: 195 slots, absolute 504 to 698, laid out as thirteen 15-slot
        ' records. Each record holds four settings, then 20, then ten 8224 pads. The HGM95 branch
        ' writes all thirteen records, while the other branch writes only twelve. For every
        ' non-HGM95 model, +180 to +194 (684 to 698) therefore keep the ReDim default.
        If InitValue(0).StartsWith("HGM95") Then
            ' Only HGM9560 and HGM9580 are singled out among HGM95 names; any other HGM95 name
            ' takes the last Else. In this first record, HGM9560 and the generic HGM95 case agree
            ' on (31, 0, 0, 0).
            If InitValue(0) = "HGM9560" Then
                InitConfig(nBaseAddr + 0) = 31
                InitConfig(nBaseAddr + 1) = 0
                InitConfig(nBaseAddr + 2) = 0
                InitConfig(nBaseAddr + 3) = 0
            ElseIf InitValue(0) = "HGM9580" Then
                ' HGM9580 is the only HGM95 model that opens the first record with 28 instead of
                ' 31.
                InitConfig(nBaseAddr + 0) = 28
                InitConfig(nBaseAddr + 1) = 0
                InitConfig(nBaseAddr + 2) = 0
                InitConfig(nBaseAddr + 3) = 0
            Else
                InitConfig(nBaseAddr + 0) = 31
                InitConfig(nBaseAddr + 1) = 0
                InitConfig(nBaseAddr + 2) = 0
                InitConfig(nBaseAddr + 3) = 0
            End If
            ' In every record, in both branches and for every model, the fifth slot is 20 and the
            ' last ten are pads. Only the first four slots of a record vary.
            InitConfig(nBaseAddr + 4) = 20
            InitConfig(nBaseAddr + 5) = 8224
            InitConfig(nBaseAddr + 6) = 8224
            InitConfig(nBaseAddr + 7) = 8224
            InitConfig(nBaseAddr + 8) = 8224
            InitConfig(nBaseAddr + 9) = 8224
            InitConfig(nBaseAddr + 10) = 8224
            InitConfig(nBaseAddr + 11) = 8224
            InitConfig(nBaseAddr + 12) = 8224
            InitConfig(nBaseAddr + 13) = 8224
            InitConfig(nBaseAddr + 14) = 8224
            ' In each record that branches by model here, HGM9560 ends with 2, 3 and HGM9580 with
            ' 2, 2. The generic HGM95 values differ from record to record.
            If InitValue(0) = "HGM9560" Then
                InitConfig(nBaseAddr + 15) = 0
                InitConfig(nBaseAddr + 16) = 0
                InitConfig(nBaseAddr + 17) = 2
                InitConfig(nBaseAddr + 18) = 3
            ElseIf InitValue(0) = "HGM9580" Then
                InitConfig(nBaseAddr + 15) = 0
                InitConfig(nBaseAddr + 16) = 0
                InitConfig(nBaseAddr + 17) = 2
                InitConfig(nBaseAddr + 18) = 2
            Else
                ' Generic HGM95 names open the first three records with 31, 27 and 26. The
                ' non-HGM95 set below opens the same records with 28, 26 and 27.
                InitConfig(nBaseAddr + 15) = 27
                InitConfig(nBaseAddr + 16) = 0
                InitConfig(nBaseAddr + 17) = 0
                InitConfig(nBaseAddr + 18) = 0
            End If
            ' The second record is slots 519 to 533 and the third, starting at +30, is slots 534
            ' to 548.
            InitConfig(nBaseAddr + 19) = 20
            InitConfig(nBaseAddr + 20) = 8224
            InitConfig(nBaseAddr + 21) = 8224
            InitConfig(nBaseAddr + 22) = 8224
            InitConfig(nBaseAddr + 23) = 8224
            InitConfig(nBaseAddr + 24) = 8224
            InitConfig(nBaseAddr + 25) = 8224
            InitConfig(nBaseAddr + 26) = 8224
            InitConfig(nBaseAddr + 27) = 8224
            InitConfig(nBaseAddr + 28) = 8224
            InitConfig(nBaseAddr + 29) = 8224
            If InitValue(0) = "HGM9560" Then
                InitConfig(nBaseAddr + 30) = 0
                InitConfig(nBaseAddr + 31) = 0
                InitConfig(nBaseAddr + 32) = 2
                InitConfig(nBaseAddr + 33) = 3
            ElseIf InitValue(0) = "HGM9580" Then
                InitConfig(nBaseAddr + 30) = 0
                InitConfig(nBaseAddr + 31) = 0
                InitConfig(nBaseAddr + 32) = 2
                InitConfig(nBaseAddr + 33) = 2
            Else
                InitConfig(nBaseAddr + 30) = 26
                InitConfig(nBaseAddr + 31) = 0
                InitConfig(nBaseAddr + 32) = 0
                InitConfig(nBaseAddr + 33) = 0
            End If
            InitConfig(nBaseAddr + 34) = 20
            InitConfig(nBaseAddr + 35) = 8224
            InitConfig(nBaseAddr + 36) = 8224
            InitConfig(nBaseAddr + 37) = 8224
            InitConfig(nBaseAddr + 38) = 8224
            InitConfig(nBaseAddr + 39) = 8224
            InitConfig(nBaseAddr + 40) = 8224
            InitConfig(nBaseAddr + 41) = 8224
            InitConfig(nBaseAddr + 42) = 8224
            InitConfig(nBaseAddr + 43) = 8224
            InitConfig(nBaseAddr + 44) = 8224

            ' The record at +45 opens with 13, 0 for every HGM95 model; only its third and fourth
            ' settings vary.
            InitConfig(nBaseAddr + 45) = 13
            InitConfig(nBaseAddr + 46) = 0
            If InitValue(0) = "HGM9560" Then
                InitConfig(nBaseAddr + 47) = 2
                InitConfig(nBaseAddr + 48) = 3
            ElseIf InitValue(0) = "HGM9580" Then
                InitConfig(nBaseAddr + 47) = 2
                InitConfig(nBaseAddr + 48) = 2
            Else
                InitConfig(nBaseAddr + 47) = 3
                InitConfig(nBaseAddr + 48) = 4
            End If
            InitConfig(nBaseAddr + 49) = 20
            InitConfig(nBaseAddr + 50) = 8224
            InitConfig(nBaseAddr + 51) = 8224
            InitConfig(nBaseAddr + 52) = 8224
            InitConfig(nBaseAddr + 53) = 8224
            InitConfig(nBaseAddr + 54) = 8224
            InitConfig(nBaseAddr + 55) = 8224
            InitConfig(nBaseAddr + 56) = 8224
            InitConfig(nBaseAddr + 57) = 8224
            InitConfig(nBaseAddr + 58) = 8224
            InitConfig(nBaseAddr + 59) = 8224
            ' The record at +60 (slot 564) opens with 0, 0 for every HGM95 model. Its third and
            ' fourth slots follow the same per-model split as +47 and +48.
            InitConfig(nBaseAddr + 60) = 0
            InitConfig(nBaseAddr + 61) = 0
            If InitValue(0) = "HGM9560" Then
                InitConfig(nBaseAddr + 62) = 2
                InitConfig(nBaseAddr + 63) = 3
            ElseIf InitValue(0) = "HGM9580" Then
                InitConfig(nBaseAddr + 62) = 2
                InitConfig(nBaseAddr + 63) = 2
            Else
                InitConfig(nBaseAddr + 62) = 3
                InitConfig(nBaseAddr + 63) = 4
            End If
            InitConfig(nBaseAddr + 64) = 20
            InitConfig(nBaseAddr + 65) = 8224
            InitConfig(nBaseAddr + 66) = 8224
            InitConfig(nBaseAddr + 67) = 8224
            InitConfig(nBaseAddr + 68) = 8224
            InitConfig(nBaseAddr + 69) = 8224
            InitConfig(nBaseAddr + 70) = 8224
            InitConfig(nBaseAddr + 71) = 8224
            InitConfig(nBaseAddr + 72) = 8224
            InitConfig(nBaseAddr + 73) = 8224
            InitConfig(nBaseAddr + 74) = 8224
            ' The record at +75 starts at slot 579.
            If InitValue(0) = "HGM9560" Then
                InitConfig(nBaseAddr + 75) = 0
                InitConfig(nBaseAddr + 76) = 0
                InitConfig(nBaseAddr + 77) = 2
                InitConfig(nBaseAddr + 78) = 3
            ElseIf InitValue(0) = "HGM9580" Then
                InitConfig(nBaseAddr + 75) = 0
                InitConfig(nBaseAddr + 76) = 0
                InitConfig(nBaseAddr + 77) = 2
                InitConfig(nBaseAddr + 78) = 2
            Else
                ' The generic HGM95 case opens this record with 44, 0, while HGM9560 and HGM9580
                ' open it with 0, 0.
                InitConfig(nBaseAddr + 75) = 44
                InitConfig(nBaseAddr + 76) = 0
                InitConfig(nBaseAddr + 77) = 3
                InitConfig(nBaseAddr + 78) = 4
            End If
            InitConfig(nBaseAddr + 79) = 20
            InitConfig(nBaseAddr + 80) = 8224
            InitConfig(nBaseAddr + 81) = 8224
            InitConfig(nBaseAddr + 82) = 8224
            InitConfig(nBaseAddr + 83) = 8224
            InitConfig(nBaseAddr + 84) = 8224
            InitConfig(nBaseAddr + 85) = 8224
            InitConfig(nBaseAddr + 86) = 8224
            InitConfig(nBaseAddr + 87) = 8224
            InitConfig(nBaseAddr + 88) = 8224
            InitConfig(nBaseAddr + 89) = 8224
            ' The record at +90 (slot 594) again opens with 0, 0 for every HGM95 model.
            InitConfig(nBaseAddr + 90) = 0
            InitConfig(nBaseAddr + 91) = 0
            If InitValue(0) = "HGM9560" Then
                InitConfig(nBaseAddr + 92) = 2
                InitConfig(nBaseAddr + 93) = 3
            ElseIf InitValue(0) = "HGM9580" Then
                InitConfig(nBaseAddr + 92) = 2
                InitConfig(nBaseAddr + 93) = 2
            Else
                InitConfig(nBaseAddr + 92) = 3
                InitConfig(nBaseAddr + 93) = 4
            End If

            InitConfig(nBaseAddr + 94) = 20
            InitConfig(nBaseAddr + 95) = 8224
            InitConfig(nBaseAddr + 96) = 8224
            InitConfig(nBaseAddr + 97) = 8224
            InitConfig(nBaseAddr + 98) = 8224
            InitConfig(nBaseAddr + 99) = 8224
            InitConfig(nBaseAddr + 100) = 8224
            InitConfig(nBaseAddr + 101) = 8224
            InitConfig(nBaseAddr + 102) = 8224
            InitConfig(nBaseAddr + 103) = 8224
            InitConfig(nBaseAddr + 104) = 8224
            ' From the record at +105 to the end at +194, all HGM95 models share the same values.
            ' The record at +105 opens with 15, and the rest open with zeros.
            InitConfig(nBaseAddr + 105) = 15
            InitConfig(nBaseAddr + 106) = 0
            InitConfig(nBaseAddr + 107) = 0
            InitConfig(nBaseAddr + 108) = 0
            InitConfig(nBaseAddr + 109) = 20
            InitConfig(nBaseAddr + 110) = 8224
            InitConfig(nBaseAddr + 111) = 8224
            InitConfig(nBaseAddr + 112) = 8224
            InitConfig(nBaseAddr + 113) = 8224
            InitConfig(nBaseAddr + 114) = 8224
            InitConfig(nBaseAddr + 115) = 8224
            InitConfig(nBaseAddr + 116) = 8224
            InitConfig(nBaseAddr + 117) = 8224
            InitConfig(nBaseAddr + 118) = 8224
            InitConfig(nBaseAddr + 119) = 8224
            ' The records at +120, +135, +150 and +165 (624, 639, 654 and 669) open with four
            ' zeros for every HGM95 model.
            InitConfig(nBaseAddr + 120) = 0
            InitConfig(nBaseAddr + 121) = 0
            InitConfig(nBaseAddr + 122) = 0
            InitConfig(nBaseAddr + 123) = 0
            InitConfig(nBaseAddr + 124) = 20
            InitConfig(nBaseAddr + 125) = 8224
            InitConfig(nBaseAddr + 126) = 8224
            InitConfig(nBaseAddr + 127) = 8224
            InitConfig(nBaseAddr + 128) = 8224
            InitConfig(nBaseAddr + 129) = 8224
            InitConfig(nBaseAddr + 130) = 8224
            InitConfig(nBaseAddr + 131) = 8224
            InitConfig(nBaseAddr + 132) = 8224
            InitConfig(nBaseAddr + 133) = 8224
            InitConfig(nBaseAddr + 134) = 8224
            InitConfig(nBaseAddr + 135) = 0
            InitConfig(nBaseAddr + 136) = 0
            InitConfig(nBaseAddr + 137) = 0
            InitConfig(nBaseAddr + 138) = 0
            InitConfig(nBaseAddr + 139) = 20
            InitConfig(nBaseAddr + 140) = 8224
            InitConfig(nBaseAddr + 141) = 8224
            InitConfig(nBaseAddr + 142) = 8224
            InitConfig(nBaseAddr + 143) = 8224
            InitConfig(nBaseAddr + 144) = 8224
            InitConfig(nBaseAddr + 145) = 8224
            InitConfig(nBaseAddr + 146) = 8224
            InitConfig(nBaseAddr + 147) = 8224
            InitConfig(nBaseAddr + 148) = 8224
            InitConfig(nBaseAddr + 149) = 8224
            InitConfig(nBaseAddr + 150) = 0
            InitConfig(nBaseAddr + 151) = 0
            InitConfig(nBaseAddr + 152) = 0
            InitConfig(nBaseAddr + 153) = 0
            InitConfig(nBaseAddr + 154) = 20
            InitConfig(nBaseAddr + 155) = 8224
            InitConfig(nBaseAddr + 156) = 8224
            InitConfig(nBaseAddr + 157) = 8224
            InitConfig(nBaseAddr + 158) = 8224
            InitConfig(nBaseAddr + 159) = 8224
            InitConfig(nBaseAddr + 160) = 8224
            InitConfig(nBaseAddr + 161) = 8224
            InitConfig(nBaseAddr + 162) = 8224
            InitConfig(nBaseAddr + 163) = 8224
            InitConfig(nBaseAddr + 164) = 8224
            InitConfig(nBaseAddr + 165) = 0
            InitConfig(nBaseAddr + 166) = 0
            InitConfig(nBaseAddr + 167) = 0
            InitConfig(nBaseAddr + 168) = 0
            InitConfig(nBaseAddr + 169) = 20
            InitConfig(nBaseAddr + 170) = 8224
            InitConfig(nBaseAddr + 171) = 8224
            InitConfig(nBaseAddr + 172) = 8224
            InitConfig(nBaseAddr + 173) = 8224
            InitConfig(nBaseAddr + 174) = 8224
            InitConfig(nBaseAddr + 175) = 8224
            InitConfig(nBaseAddr + 176) = 8224
            InitConfig(nBaseAddr + 177) = 8224
            InitConfig(nBaseAddr + 178) = 8224
            InitConfig(nBaseAddr + 179) = 8224
            ' +180 to +194 (684 to 698) are the thirteenth record, and only this HGM95 branch
            ' writes it.
            InitConfig(nBaseAddr + 180) = 0
            InitConfig(nBaseAddr + 181) = 0
            InitConfig(nBaseAddr + 182) = 0
            InitConfig(nBaseAddr + 183) = 0
            InitConfig(nBaseAddr + 184) = 20
            InitConfig(nBaseAddr + 185) = 8224
            InitConfig(nBaseAddr + 186) = 8224
            InitConfig(nBaseAddr + 187) = 8224
            InitConfig(nBaseAddr + 188) = 8224
            InitConfig(nBaseAddr + 189) = 8224
            InitConfig(nBaseAddr + 190) = 8224
            InitConfig(nBaseAddr + 191) = 8224
            InitConfig(nBaseAddr + 192) = 8224
            InitConfig(nBaseAddr + 193) = 8224
            InitConfig(nBaseAddr + 194) = 8224
        Else

            ' For non-HGM95 names, HGM9120 gets its own first eight records (+0 to +119) and every
            ' other name gets the second set. Both then share the four records from +120 to +179.
            If InitValue(0) = "HGM9120" Then
                ' HGM9120's records at +0, +15 and +30 open with (0, 0, 2, 0), (0, 0, 2, 1) and
                ' (0, 0, 2, 2). These are the same settings the other inner branch puts at +45,
                ' +60 and +75.
                InitConfig(nBaseAddr + 0) = 0
                InitConfig(nBaseAddr + 1) = 0
                InitConfig(nBaseAddr + 2) = 2
                InitConfig(nBaseAddr + 3) = 0
                InitConfig(nBaseAddr + 4) = 20
                InitConfig(nBaseAddr + 5) = 8224
                InitConfig(nBaseAddr + 6) = 8224
                InitConfig(nBaseAddr + 7) = 8224
                InitConfig(nBaseAddr + 8) = 8224
                InitConfig(nBaseAddr + 9) = 8224
                InitConfig(nBaseAddr + 10) = 8224
                InitConfig(nBaseAddr + 11) = 8224
                InitConfig(nBaseAddr + 12) = 8224
                InitConfig(nBaseAddr + 13) = 8224
                InitConfig(nBaseAddr + 14) = 8224

                InitConfig(nBaseAddr + 15) = 0
                InitConfig(nBaseAddr + 16) = 0
                InitConfig(nBaseAddr + 17) = 2
                InitConfig(nBaseAddr + 18) = 1
                InitConfig(nBaseAddr + 19) = 20
                InitConfig(nBaseAddr + 20) = 8224
                InitConfig(nBaseAddr + 21) = 8224
                InitConfig(nBaseAddr + 22) = 8224
                InitConfig(nBaseAddr + 23) = 8224
                InitConfig(nBaseAddr + 24) = 8224
                InitConfig(nBaseAddr + 25) = 8224
                InitConfig(nBaseAddr + 26) = 8224
                InitConfig(nBaseAddr + 27) = 8224
                InitConfig(nBaseAddr + 28) = 8224
                InitConfig(nBaseAddr + 29) = 8224

                InitConfig(nBaseAddr + 30) = 0
                InitConfig(nBaseAddr + 31) = 0
                InitConfig(nBaseAddr + 32) = 2
                InitConfig(nBaseAddr + 33) = 2
                InitConfig(nBaseAddr + 34) = 20
                InitConfig(nBaseAddr + 35) = 8224
                InitConfig(nBaseAddr + 36) = 8224
                InitConfig(nBaseAddr + 37) = 8224
                InitConfig(nBaseAddr + 38) = 8224
                InitConfig(nBaseAddr + 39) = 8224
                InitConfig(nBaseAddr + 40) = 8224
                InitConfig(nBaseAddr + 41) = 8224
                InitConfig(nBaseAddr + 42) = 8224
                InitConfig(nBaseAddr + 43) = 8224
                InitConfig(nBaseAddr + 44) = 8224

                ' HGM9120's records at +45 and +60 (549 and 564) open with four zeros, where the
                ' other branch has (0, 0, 2, 0) and (0, 0, 2, 1).
                InitConfig(nBaseAddr + 45) = 0
                InitConfig(nBaseAddr + 46) = 0
                InitConfig(nBaseAddr + 47) = 0
                InitConfig(nBaseAddr + 48) = 0
                InitConfig(nBaseAddr + 49) = 20
                InitConfig(nBaseAddr + 50) = 8224
                InitConfig(nBaseAddr + 51) = 8224
                InitConfig(nBaseAddr + 52) = 8224
                InitConfig(nBaseAddr + 53) = 8224
                InitConfig(nBaseAddr + 54) = 8224
                InitConfig(nBaseAddr + 55) = 8224
                InitConfig(nBaseAddr + 56) = 8224
                InitConfig(nBaseAddr + 57) = 8224
                InitConfig(nBaseAddr + 58) = 8224
                InitConfig(nBaseAddr + 59) = 8224

                InitConfig(nBaseAddr + 60) = 0
                InitConfig(nBaseAddr + 61) = 0
                InitConfig(nBaseAddr + 62) = 0
                InitConfig(nBaseAddr + 63) = 0
                InitConfig(nBaseAddr + 64) = 20
                InitConfig(nBaseAddr + 65) = 8224
                InitConfig(nBaseAddr + 66) = 8224
                InitConfig(nBaseAddr + 67) = 8224
                InitConfig(nBaseAddr + 68) = 8224
                InitConfig(nBaseAddr + 69) = 8224
                InitConfig(nBaseAddr + 70) = 8224
                InitConfig(nBaseAddr + 71) = 8224
                InitConfig(nBaseAddr + 72) = 8224
                InitConfig(nBaseAddr + 73) = 8224
                InitConfig(nBaseAddr + 74) = 8224

                ' HGM9120 opens the record at +75 (579) with (0, 0, 2, 0), against (0, 0, 2, 2) in
                ' the other branch.
                InitConfig(nBaseAddr + 75) = 0
                InitConfig(nBaseAddr + 76) = 0
                InitConfig(nBaseAddr + 77) = 2
                InitConfig(nBaseAddr + 78) = 0
                InitConfig(nBaseAddr + 79) = 20
                InitConfig(nBaseAddr + 80) = 8224
                InitConfig(nBaseAddr + 81) = 8224
                InitConfig(nBaseAddr + 82) = 8224
                InitConfig(nBaseAddr + 83) = 8224
                InitConfig(nBaseAddr + 84) = 8224
                InitConfig(nBaseAddr + 85) = 8224
                InitConfig(nBaseAddr + 86) = 8224
                InitConfig(nBaseAddr + 87) = 8224
                InitConfig(nBaseAddr + 88) = 8224
                InitConfig(nBaseAddr + 89) = 8224



                ' The record at +90 opens with 5 in both inner branches, and the one at +105 is
                ' all zeros in both. Only the first six records differ between HGM9120 and other
                ' names.
                InitConfig(nBaseAddr + 90) = 5
                InitConfig(nBaseAddr + 91) = 0
                InitConfig(nBaseAddr + 92) = 0
                InitConfig(nBaseAddr + 93) = 0
                InitConfig(nBaseAddr + 94) = 20
                InitConfig(nBaseAddr + 95) = 8224
                InitConfig(nBaseAddr + 96) = 8224
                InitConfig(nBaseAddr + 97) = 8224
                InitConfig(nBaseAddr + 98) = 8224
                InitConfig(nBaseAddr + 99) = 8224
                InitConfig(nBaseAddr + 100) = 8224
                InitConfig(nBaseAddr + 101) = 8224
                InitConfig(nBaseAddr + 102) = 8224
                InitConfig(nBaseAddr + 103) = 8224
                InitConfig(nBaseAddr + 104) = 8224

                InitConfig(nBaseAddr + 105) = 0
                InitConfig(nBaseAddr + 106) = 0
                InitConfig(nBaseAddr + 107) = 0
                InitConfig(nBaseAddr + 108) = 0
                InitConfig(nBaseAddr + 109) = 20
                InitConfig(nBaseAddr + 110) = 8224
                InitConfig(nBaseAddr + 111) = 8224
                InitConfig(nBaseAddr + 112) = 8224
                InitConfig(nBaseAddr + 113) = 8224
                InitConfig(nBaseAddr + 114) = 8224
                InitConfig(nBaseAddr + 115) = 8224
                InitConfig(nBaseAddr + 116) = 8224
                InitConfig(nBaseAddr + 117) = 8224
                InitConfig(nBaseAddr + 118) = 8224
                InitConfig(nBaseAddr + 119) = 8224
            Else
                ' This set applies to every non-HGM95 name other than HGM9120, which includes
                ' HGM96 names and the MPU(CAN) models.
                InitConfig(nBaseAddr + 0) = 28
                InitConfig(nBaseAddr + 1) = 0
                InitConfig(nBaseAddr + 2) = 0
                InitConfig(nBaseAddr + 3) = 0
                InitConfig(nBaseAddr + 4) = 20
                InitConfig(nBaseAddr + 5) = 8224
                InitConfig(nBaseAddr + 6) = 8224
                InitConfig(nBaseAddr + 7) = 8224
                InitConfig(nBaseAddr + 8) = 8224
                InitConfig(nBaseAddr + 9) = 8224
                InitConfig(nBaseAddr + 10) = 8224
                InitConfig(nBaseAddr + 11) = 8224
                InitConfig(nBaseAddr + 12) = 8224
                InitConfig(nBaseAddr + 13) = 8224
                InitConfig(nBaseAddr + 14) = 8224

                ' The second and third records here open with 26 and 27, the reverse of the 27, 26
                ' order the generic HGM95 case uses.
                InitConfig(nBaseAddr + 15) = 26
                InitConfig(nBaseAddr + 16) = 0
                InitConfig(nBaseAddr + 17) = 0
                InitConfig(nBaseAddr + 18) = 0
                InitConfig(nBaseAddr + 19) = 20
                InitConfig(nBaseAddr + 20) = 8224
                InitConfig(nBaseAddr + 21) = 8224
                InitConfig(nBaseAddr + 22) = 8224
                InitConfig(nBaseAddr + 23) = 8224
                InitConfig(nBaseAddr + 24) = 8224
                InitConfig(nBaseAddr + 25) = 8224
                InitConfig(nBaseAddr + 26) = 8224
                InitConfig(nBaseAddr + 27) = 8224
                InitConfig(nBaseAddr + 28) = 8224
                InitConfig(nBaseAddr + 29) = 8224

                InitConfig(nBaseAddr + 30) = 27
                InitConfig(nBaseAddr + 31) = 0
                InitConfig(nBaseAddr + 32) = 0
                InitConfig(nBaseAddr + 33) = 0
                InitConfig(nBaseAddr + 34) = 20
                InitConfig(nBaseAddr + 35) = 8224
                InitConfig(nBaseAddr + 36) = 8224
                InitConfig(nBaseAddr + 37) = 8224
                InitConfig(nBaseAddr + 38) = 8224
                InitConfig(nBaseAddr + 39) = 8224
                InitConfig(nBaseAddr + 40) = 8224
                InitConfig(nBaseAddr + 41) = 8224
                InitConfig(nBaseAddr + 42) = 8224
                InitConfig(nBaseAddr + 43) = 8224
                InitConfig(nBaseAddr + 44) = 8224

                ' From +45 this branch uses the (0, 0, 2, n) openings, with n rising 0, 1, 2 over
                ' the records at +45, +60 and +75.
                InitConfig(nBaseAddr + 45) = 0
                InitConfig(nBaseAddr + 46) = 0
                InitConfig(nBaseAddr + 47) = 2
                InitConfig(nBaseAddr + 48) = 0
                InitConfig(nBaseAddr + 49) = 20
                InitConfig(nBaseAddr + 50) = 8224
                InitConfig(nBaseAddr + 51) = 8224
                InitConfig(nBaseAddr + 52) = 8224
                InitConfig(nBaseAddr + 53) = 8224
                InitConfig(nBaseAddr + 54) = 8224
                InitConfig(nBaseAddr + 55) = 8224
                InitConfig(nBaseAddr + 56) = 8224
                InitConfig(nBaseAddr + 57) = 8224
                InitConfig(nBaseAddr + 58) = 8224
                InitConfig(nBaseAddr + 59) = 8224

                InitConfig(nBaseAddr + 60) = 0
                InitConfig(nBaseAddr + 61) = 0
                InitConfig(nBaseAddr + 62) = 2
                InitConfig(nBaseAddr + 63) = 1
                InitConfig(nBaseAddr + 64) = 20
                InitConfig(nBaseAddr + 65) = 8224
                InitConfig(nBaseAddr + 66) = 8224
                InitConfig(nBaseAddr + 67) = 8224
                InitConfig(nBaseAddr + 68) = 8224
                InitConfig(nBaseAddr + 69) = 8224
                InitConfig(nBaseAddr + 70) = 8224
                InitConfig(nBaseAddr + 71) = 8224
                InitConfig(nBaseAddr + 72) = 8224
                InitConfig(nBaseAddr + 73) = 8224
                InitConfig(nBaseAddr + 74) = 8224

                InitConfig(nBaseAddr + 75) = 0
                InitConfig(nBaseAddr + 76) = 0
                InitConfig(nBaseAddr + 77) = 2
                InitConfig(nBaseAddr + 78) = 2
                InitConfig(nBaseAddr + 79) = 20
                InitConfig(nBaseAddr + 80) = 8224
                InitConfig(nBaseAddr + 81) = 8224
                InitConfig(nBaseAddr + 82) = 8224
                InitConfig(nBaseAddr + 83) = 8224
                InitConfig(nBaseAddr + 84) = 8224
                InitConfig(nBaseAddr + 85) = 8224
                InitConfig(nBaseAddr + 86) = 8224
                InitConfig(nBaseAddr + 87) = 8224
                InitConfig(nBaseAddr + 88) = 8224
                InitConfig(nBaseAddr + 89) = 8224



                InitConfig(nBaseAddr + 90) = 5
                InitConfig(nBaseAddr + 91) = 0
                InitConfig(nBaseAddr + 92) = 0
                InitConfig(nBaseAddr + 93) = 0
                InitConfig(nBaseAddr + 94) = 20
                InitConfig(nBaseAddr + 95) = 8224
                InitConfig(nBaseAddr + 96) = 8224
                InitConfig(nBaseAddr + 97) = 8224
                InitConfig(nBaseAddr + 98) = 8224
                InitConfig(nBaseAddr + 99) = 8224
                InitConfig(nBaseAddr + 100) = 8224
                InitConfig(nBaseAddr + 101) = 8224
                InitConfig(nBaseAddr + 102) = 8224
                InitConfig(nBaseAddr + 103) = 8224
                InitConfig(nBaseAddr + 104) = 8224

                InitConfig(nBaseAddr + 105) = 0
                InitConfig(nBaseAddr + 106) = 0
                InitConfig(nBaseAddr + 107) = 0
                InitConfig(nBaseAddr + 108) = 0
                InitConfig(nBaseAddr + 109) = 20
                InitConfig(nBaseAddr + 110) = 8224
                InitConfig(nBaseAddr + 111) = 8224
                InitConfig(nBaseAddr + 112) = 8224
                InitConfig(nBaseAddr + 113) = 8224
                InitConfig(nBaseAddr + 114) = 8224
                InitConfig(nBaseAddr + 115) = 8224
                InitConfig(nBaseAddr + 116) = 8224
                InitConfig(nBaseAddr + 117) = 8224
                InitConfig(nBaseAddr + 118) = 8224
                InitConfig(nBaseAddr + 119) = 8224
            End If

            ' Shared tail for both non-HGM95 cases: four zero-setting records ending at +179.
            ' Nothing here writes +180 to +194.
            InitConfig(nBaseAddr + 120) = 0
            InitConfig(nBaseAddr + 121) = 0
            InitConfig(nBaseAddr + 122) = 0
            InitConfig(nBaseAddr + 123) = 0
            InitConfig(nBaseAddr + 124) = 20
            InitConfig(nBaseAddr + 125) = 8224
            InitConfig(nBaseAddr + 126) = 8224
            InitConfig(nBaseAddr + 127) = 8224
            InitConfig(nBaseAddr + 128) = 8224
            InitConfig(nBaseAddr + 129) = 8224
            InitConfig(nBaseAddr + 130) = 8224
            InitConfig(nBaseAddr + 131) = 8224
            InitConfig(nBaseAddr + 132) = 8224
            InitConfig(nBaseAddr + 133) = 8224
            InitConfig(nBaseAddr + 134) = 8224

            ' The records at +135, +150 and +165 start at slots 639, 654 and 669. The last slot
            ' written in this branch is +179, slot 683.
            InitConfig(nBaseAddr + 135) = 0
            InitConfig(nBaseAddr + 136) = 0
            InitConfig(nBaseAddr + 137) = 0
            InitConfig(nBaseAddr + 138) = 0
            InitConfig(nBaseAddr + 139) = 20
            InitConfig(nBaseAddr + 140) = 8224
            InitConfig(nBaseAddr + 141) = 8224
            InitConfig(nBaseAddr + 142) = 8224
            InitConfig(nBaseAddr + 143) = 8224
            InitConfig(nBaseAddr + 144) = 8224
            InitConfig(nBaseAddr + 145) = 8224
            InitConfig(nBaseAddr + 146) = 8224
            InitConfig(nBaseAddr + 147) = 8224
            InitConfig(nBaseAddr + 148) = 8224
            InitConfig(nBaseAddr + 149) = 8224

            InitConfig(nBaseAddr + 150) = 0
            InitConfig(nBaseAddr + 151) = 0
            InitConfig(nBaseAddr + 152) = 0
            InitConfig(nBaseAddr + 153) = 0
            InitConfig(nBaseAddr + 154) = 20
            InitConfig(nBaseAddr + 155) = 8224
            InitConfig(nBaseAddr + 156) = 8224
            InitConfig(nBaseAddr + 157) = 8224
            InitConfig(nBaseAddr + 158) = 8224
            InitConfig(nBaseAddr + 159) = 8224
            InitConfig(nBaseAddr + 160) = 8224
            InitConfig(nBaseAddr + 161) = 8224
            InitConfig(nBaseAddr + 162) = 8224
            InitConfig(nBaseAddr + 163) = 8224
            InitConfig(nBaseAddr + 164) = 8224

            InitConfig(nBaseAddr + 165) = 0
            InitConfig(nBaseAddr + 166) = 0
            InitConfig(nBaseAddr + 167) = 0
            InitConfig(nBaseAddr + 168) = 0
            InitConfig(nBaseAddr + 169) = 20
            InitConfig(nBaseAddr + 170) = 8224
            InitConfig(nBaseAddr + 171) = 8224
            InitConfig(nBaseAddr + 172) = 8224
            InitConfig(nBaseAddr + 173) = 8224
            InitConfig(nBaseAddr + 174) = 8224
            InitConfig(nBaseAddr + 175) = 8224
            InitConfig(nBaseAddr + 176) = 8224
            InitConfig(nBaseAddr + 177) = 8224
            InitConfig(nBaseAddr + 178) = 8224
            InitConfig(nBaseAddr + 179) = 8224
        End If

        '----模拟量校准系数---
        nBaseAddr += 195
        ' Calibration section: 186 slots, absolute 699 to 884. +0 to +19 are ten pairs whose first
        ' slot is always 0, and only the odd offsets carry model-specific values. +20 is 2 for
        ' every model, +21 to +85 (65 slots) are 0, and +86 to +185 (100 slots) are 8224, giving
        ' 20 + 1 + 65 + 100 = 186.
        If InitValue(0).StartsWith("HGM95") Then
            ' HGM9560 is the only model with nonzero values at +13 and +15. It also uses 31 at +9,
            ' where HGM9580 uses 30.
            If InitValue(0) = "HGM9560" Then
                InitConfig(nBaseAddr + 0) = 0
                ' All three HGM95 sets share 44 at +1, 48 at +3 and 29 at +11 (slots 700, 702 and
                ' 710).
                InitConfig(nBaseAddr + 1) = 44
                InitConfig(nBaseAddr + 2) = 0
                InitConfig(nBaseAddr + 3) = 48
                InitConfig(nBaseAddr + 4) = 0
                InitConfig(nBaseAddr + 5) = 46
                InitConfig(nBaseAddr + 6) = 0
                InitConfig(nBaseAddr + 7) = 47
                InitConfig(nBaseAddr + 8) = 0
                ' HGM9560 uses 31 at +9 (slot 708), where both other HGM95 sets use 30.
                InitConfig(nBaseAddr + 9) = 31

                InitConfig(nBaseAddr + 10) = 0
                InitConfig(nBaseAddr + 11) = 29
                InitConfig(nBaseAddr + 12) = 0
                InitConfig(nBaseAddr + 13) = 32
                InitConfig(nBaseAddr + 14) = 0
                InitConfig(nBaseAddr + 15) = 30
                InitConfig(nBaseAddr + 16) = 0
                InitConfig(nBaseAddr + 17) = 0
                InitConfig(nBaseAddr + 18) = 0
                InitConfig(nBaseAddr + 19) = 0
            Else
                ' Every HGM95 name other than HGM9560 and HGM9580 takes the innermost Else. That
                ' Else differs from HGM9580 only at +5 and +7 (38 and 35 against 46 and 47).
                If InitValue(0) = "HGM9580" Then
                    InitConfig(nBaseAddr + 0) = 0
                    InitConfig(nBaseAddr + 1) = 44
                    InitConfig(nBaseAddr + 2) = 0
                    InitConfig(nBaseAddr + 3) = 48
                    InitConfig(nBaseAddr + 4) = 0
                    InitConfig(nBaseAddr + 5) = 46
                    InitConfig(nBaseAddr + 6) = 0
                    InitConfig(nBaseAddr + 7) = 47
                    InitConfig(nBaseAddr + 8) = 0
                    InitConfig(nBaseAddr + 9) = 30

                    InitConfig(nBaseAddr + 10) = 0
                    InitConfig(nBaseAddr + 11) = 29
                    InitConfig(nBaseAddr + 12) = 0
                    ' For HGM9580, +13 and +15 are 0, where HGM9560 has 32 and 30.
                    InitConfig(nBaseAddr + 13) = 0
                    InitConfig(nBaseAddr + 14) = 0
                    InitConfig(nBaseAddr + 15) = 0
                    InitConfig(nBaseAddr + 16) = 0
                    InitConfig(nBaseAddr + 17) = 0
                    InitConfig(nBaseAddr + 18) = 0
                    InitConfig(nBaseAddr + 19) = 0
                Else
                    InitConfig(nBaseAddr + 0) = 0
                    InitConfig(nBaseAddr + 1) = 44
                    InitConfig(nBaseAddr + 2) = 0
                    InitConfig(nBaseAddr + 3) = 48
                    InitConfig(nBaseAddr + 4) = 0
                    ' +5 and +7 (slots 704 and 706) are the only offsets where the generic HGM95
                    ' set departs from HGM9580.
                    InitConfig(nBaseAddr + 5) = 38
                    InitConfig(nBaseAddr + 6) = 0
                    InitConfig(nBaseAddr + 7) = 35
                    InitConfig(nBaseAddr + 8) = 0
                    InitConfig(nBaseAddr + 9) = 30

                    InitConfig(nBaseAddr + 10) = 0
                    InitConfig(nBaseAddr + 11) = 29
                    InitConfig(nBaseAddr + 12) = 0
                    InitConfig(nBaseAddr + 13) = 0
                    InitConfig(nBaseAddr + 14) = 0
                    InitConfig(nBaseAddr + 15) = 0
                    InitConfig(nBaseAddr + 16) = 0
                    InitConfig(nBaseAddr + 17) = 0
                    InitConfig(nBaseAddr + 18) = 0
                    InitConfig(nBaseAddr + 19) = 0
                End If
            End If
        Else
            ' All non-HGM95 names share one set, in which six pairs, up to +11, are nonzero.
            InitConfig(nBaseAddr + 0) = 0
            ' This set has 1 at +1 and 35, 29, 31, 38, 48 at +3 to +11. Every HGM95 set has 44 at
            ' +1.
            InitConfig(nBaseAddr + 1) = 1
            InitConfig(nBaseAddr + 2) = 0
            InitConfig(nBaseAddr + 3) = 35
            InitConfig(nBaseAddr + 4) = 0
            InitConfig(nBaseAddr + 5) = 29
            InitConfig(nBaseAddr + 6) = 0
            InitConfig(nBaseAddr + 7) = 31
            InitConfig(nBaseAddr + 8) = 0
            InitConfig(nBaseAddr + 9) = 38

            InitConfig(nBaseAddr + 10) = 0
            InitConfig(nBaseAddr + 11) = 48
            InitConfig(nBaseAddr + 12) = 0
            InitConfig(nBaseAddr + 13) = 0
            InitConfig(nBaseAddr + 14) = 0
            InitConfig(nBaseAddr + 15) = 0
            InitConfig(nBaseAddr + 16) = 0
            InitConfig(nBaseAddr + 17) = 0
            InitConfig(nBaseAddr + 18) = 0
            InitConfig(nBaseAddr + 19) = 0
        End If
        ' From +20 on, the values no longer depend on the model.
        InitConfig(nBaseAddr + 20) = 2
        ' +21 to +85 are 65 zeros in slots 720 to 784.
        InitConfig(nBaseAddr + 21) = 0
        InitConfig(nBaseAddr + 22) = 0
        InitConfig(nBaseAddr + 23) = 0
        InitConfig(nBaseAddr + 24) = 0
        InitConfig(nBaseAddr + 25) = 0
        InitConfig(nBaseAddr + 26) = 0
        InitConfig(nBaseAddr + 27) = 0
        InitConfig(nBaseAddr + 28) = 0
        InitConfig(nBaseAddr + 29) = 0
        InitConfig(nBaseAddr + 30) = 0
        InitConfig(nBaseAddr + 31) = 0
        InitConfig(nBaseAddr + 32) = 0
        InitConfig(nBaseAddr + 33) = 0
        InitConfig(nBaseAddr + 34) = 0
        InitConfig(nBaseAddr + 35) = 0
        InitConfig(nBaseAddr + 36) = 0
        InitConfig(nBaseAddr + 37) = 0
        InitConfig(nBaseAddr + 38) = 0
        InitConfig(nBaseAddr + 39) = 0
        InitConfig(nBaseAddr + 40) = 0
        InitConfig(nBaseAddr + 41) = 0
        InitConfig(nBaseAddr + 42) = 0
        InitConfig(nBaseAddr + 43) = 0
        InitConfig(nBaseAddr + 44) = 0
        InitConfig(nBaseAddr + 45) = 0
        InitConfig(nBaseAddr + 46) = 0
        InitConfig(nBaseAddr + 47) = 0
        InitConfig(nBaseAddr + 48) = 0
        InitConfig(nBaseAddr + 49) = 0
        InitConfig(nBaseAddr + 50) = 0
        InitConfig(nBaseAddr + 51) = 0
        InitConfig(nBaseAddr + 52) = 0
        InitConfig(nBaseAddr + 53) = 0
        InitConfig(nBaseAddr + 54) = 0
        InitConfig(nBaseAddr + 55) = 0
        InitConfig(nBaseAddr + 56) = 0
        InitConfig(nBaseAddr + 57) = 0
        InitConfig(nBaseAddr + 58) = 0
        InitConfig(nBaseAddr + 59) = 0
        InitConfig(nBaseAddr + 60) = 0
        InitConfig(nBaseAddr + 61) = 0
        InitConfig(nBaseAddr + 62) = 0
        InitConfig(nBaseAddr + 63) = 0
        InitConfig(nBaseAddr + 64) = 0
        InitConfig(nBaseAddr + 65) = 0
        InitConfig(nBaseAddr + 66) = 0
        InitConfig(nBaseAddr + 67) = 0
        InitConfig(nBaseAddr + 68) = 0
        InitConfig(nBaseAddr + 69) = 0
        InitConfig(nBaseAddr + 70) = 0
        InitConfig(nBaseAddr + 71) = 0
        InitConfig(nBaseAddr + 72) = 0
        InitConfig(nBaseAddr + 73) = 0
        InitConfig(nBaseAddr + 74) = 0
        InitConfig(nBaseAddr + 75) = 0
        InitConfig(nBaseAddr + 76) = 0
        InitConfig(nBaseAddr + 77) = 0
        InitConfig(nBaseAddr + 78) = 0
        InitConfig(nBaseAddr + 79) = 0
        InitConfig(nBaseAddr + 80) = 0
        InitConfig(nBaseAddr + 81) = 0
        InitConfig(nBaseAddr + 82) = 0
        InitConfig(nBaseAddr + 83) = 0
        InitConfig(nBaseAddr + 84) = 0
        InitConfig(nBaseAddr + 85) = 0
        ' +86 to +185 are 100 pads in slots 785 to 884, ending one slot before the synchronisation
        ' records at 885.
        InitConfig(nBaseAddr + 86) = 8224
        InitConfig(nBaseAddr + 87) = 8224
        InitConfig(nBaseAddr + 88) = 8224
        InitConfig(nBaseAddr + 89) = 8224
        InitConfig(nBaseAddr + 90) = 8224
        InitConfig(nBaseAddr + 91) = 8224
        InitConfig(nBaseAddr + 92) = 8224
        InitConfig(nBaseAddr + 93) = 8224
        InitConfig(nBaseAddr + 94) = 8224
        InitConfig(nBaseAddr + 95) = 8224
        InitConfig(nBaseAddr + 96) = 8224
        InitConfig(nBaseAddr + 97) = 8224
        InitConfig(nBaseAddr + 98) = 8224
        InitConfig(nBaseAddr + 99) = 8224
        InitConfig(nBaseAddr + 100) = 8224
        InitConfig(nBaseAddr + 101) = 8224
        InitConfig(nBaseAddr + 102) = 8224
        InitConfig(nBaseAddr + 103) = 8224
        InitConfig(nBaseAddr + 104) = 8224
        InitConfig(nBaseAddr + 105) = 8224
        InitConfig(nBaseAddr + 106) = 8224
        InitConfig(nBaseAddr + 107) = 8224
        InitConfig(nBaseAddr + 108) = 8224
        InitConfig(nBaseAddr + 109) = 8224
        InitConfig(nBaseAddr + 110) = 8224
        InitConfig(nBaseAddr + 111) = 8224
        InitConfig(nBaseAddr + 112) = 8224
        InitConfig(nBaseAddr + 113) = 8224
        InitConfig(nBaseAddr + 114) = 8224
        InitConfig(nBaseAddr + 115) = 8224
        InitConfig(nBaseAddr + 116) = 8224
        InitConfig(nBaseAddr + 117) = 8224
        InitConfig(nBaseAddr + 118) = 8224
        InitConfig(nBaseAddr + 119) = 8224
        InitConfig(nBaseAddr + 120) = 8224
        InitConfig(nBaseAddr + 121) = 8224
        InitConfig(nBaseAddr + 122) = 8224
        InitConfig(nBaseAddr + 123) = 8224
        InitConfig(nBaseAddr + 124) = 8224
        InitConfig(nBaseAddr + 125) = 8224
        InitConfig(nBaseAddr + 126) = 8224
        InitConfig(nBaseAddr + 127) = 8224
        InitConfig(nBaseAddr + 128) = 8224
        InitConfig(nBaseAddr + 129) = 8224
        InitConfig(nBaseAddr + 130) = 8224
        InitConfig(nBaseAddr + 131) = 8224
        InitConfig(nBaseAddr + 132) = 8224
        InitConfig(nBaseAddr + 133) = 8224
        InitConfig(nBaseAddr + 134) = 8224
        InitConfig(nBaseAddr + 135) = 8224
        InitConfig(nBaseAddr + 136) = 8224
        InitConfig(nBaseAddr + 137) = 8224
        InitConfig(nBaseAddr + 138) = 8224
        InitConfig(nBaseAddr + 139) = 8224
        InitConfig(nBaseAddr + 140) = 8224
        InitConfig(nBaseAddr + 141) = 8224
        InitConfig(nBaseAddr + 142) = 8224
        InitConfig(nBaseAddr + 143) = 8224
        InitConfig(nBaseAddr + 144) = 8224
        InitConfig(nBaseAddr + 145) = 8224
        InitConfig(nBaseAddr + 146) = 8224
        InitConfig(nBaseAddr + 147) = 8224
        InitConfig(nBaseAddr + 148) = 8224
        InitConfig(nBaseAddr + 149) = 8224
        InitConfig(nBaseAddr + 150) = 8224
        InitConfig(nBaseAddr + 151) = 8224
        InitConfig(nBaseAddr + 152) = 8224
        InitConfig(nBaseAddr + 153) = 8224
        InitConfig(nBaseAddr + 154) = 8224
        InitConfig(nBaseAddr + 155) = 8224
        InitConfig(nBaseAddr + 156) = 8224
        InitConfig(nBaseAddr + 157) = 8224
        InitConfig(nBaseAddr + 158) = 8224
        InitConfig(nBaseAddr + 159) = 8224
        InitConfig(nBaseAddr + 160) = 8224
        InitConfig(nBaseAddr + 161) = 8224
        InitConfig(nBaseAddr + 162) = 8224
        InitConfig(nBaseAddr + 163) = 8224
        InitConfig(nBaseAddr + 164) = 8224
        InitConfig(nBaseAddr + 165) = 8224
        InitConfig(nBaseAddr + 166) = 8224
        InitConfig(nBaseAddr + 167) = 8224
        InitConfig(nBaseAddr + 168) = 8224
        InitConfig(nBaseAddr + 169) = 8224
        InitConfig(nBaseAddr + 170) = 8224
        InitConfig(nBaseAddr + 171) = 8224
        InitConfig(nBaseAddr + 172) = 8224
        InitConfig(nBaseAddr + 173) = 8224
        InitConfig(nBaseAddr + 174) = 8224
        InitConfig(nBaseAddr + 175) = 8224
        InitConfig(nBaseAddr + 176) = 8224
        InitConfig(nBaseAddr + 177) = 8224
        InitConfig(nBaseAddr + 178) = 8224
        InitConfig(nBaseAddr + 179) = 8224
        InitConfig(nBaseAddr + 180) = 8224
        InitConfig(nBaseAddr + 181) = 8224
        InitConfig(nBaseAddr + 182) = 8224
        InitConfig(nBaseAddr + 183) = 8224
        InitConfig(nBaseAddr + 184) = 8224
        InitConfig(nBaseAddr + 185) = 8224

        '--------初始化同步信息
        nBaseAddr += 186
        ' Synchronisation: three identical 10-slot records at 885, 895 and 905, then a 19-slot
        ' block at 915 to 933. Each record steps nBaseAddr by 10, so a change in record size has
        ' to be made in all three steps.
        InitConfig(nBaseAddr + 0) = 0
        InitConfig(nBaseAddr + 1) = 0
        InitConfig(nBaseAddr + 2) = 0
        ' Each sync record is 0, 0, 0, 230, 230, 500, 500, 1500, 500, 276. The values 230, 500,
        ' 1500 and 276 also appear in earlier sections, but every copy is its own literal.
        InitConfig(nBaseAddr + 3) = 230
        InitConfig(nBaseAddr + 4) = 230
        InitConfig(nBaseAddr + 5) = 500
        InitConfig(nBaseAddr + 6) = 500
        InitConfig(nBaseAddr + 7) = 1500
        InitConfig(nBaseAddr + 8) = 500
        InitConfig(nBaseAddr + 9) = 276

        ' The second record covers slots 895 to 904.
        nBaseAddr += 10
        InitConfig(nBaseAddr + 0) = 0
        InitConfig(nBaseAddr + 1) = 0
        InitConfig(nBaseAddr + 2) = 0
        InitConfig(nBaseAddr + 3) = 230
        InitConfig(nBaseAddr + 4) = 230
        InitConfig(nBaseAddr + 5) = 500
        InitConfig(nBaseAddr + 6) = 500
        InitConfig(nBaseAddr + 7) = 1500
        InitConfig(nBaseAddr + 8) = 500
        InitConfig(nBaseAddr + 9) = 276

        ' The third record covers slots 905 to 914.
        nBaseAddr += 10
        InitConfig(nBaseAddr + 0) = 0
        InitConfig(nBaseAddr + 1) = 0
        InitConfig(nBaseAddr + 2) = 0
        InitConfig(nBaseAddr + 3) = 230
        InitConfig(nBaseAddr + 4) = 230
        InitConfig(nBaseAddr + 5) = 500
        InitConfig(nBaseAddr + 6) = 500
        InitConfig(nBaseAddr + 7) = 1500
        InitConfig(nBaseAddr + 8) = 500
        InitConfig(nBaseAddr + 9) = 276

        ' The 19-slot block holds +0 to +6, then two identical six-slot groups at +7 and +13 (0,
        ' 95, 1, 0, 105, 1).
        nBaseAddr += 10
        ' The 19-slot block covers slots 915 to 933.
        InitConfig(nBaseAddr + 0) = 0
        InitConfig(nBaseAddr + 1) = 0
        ' +2 to +6 (917 to 921) are 20, 1, 0, 60, 1, ahead of the two repeated six-slot groups.
        InitConfig(nBaseAddr + 2) = 20
        InitConfig(nBaseAddr + 3) = 1
        InitConfig(nBaseAddr + 4) = 0
        InitConfig(nBaseAddr + 5) = 60
        InitConfig(nBaseAddr + 6) = 1

        InitConfig(nBaseAddr + 7) = 0
        InitConfig(nBaseAddr + 8) = 95
        InitConfig(nBaseAddr + 9) = 1
        InitConfig(nBaseAddr + 10) = 0
        InitConfig(nBaseAddr + 11) = 105
        InitConfig(nBaseAddr + 12) = 1

        InitConfig(nBaseAddr + 13) = 0
        InitConfig(nBaseAddr + 14) = 95
        InitConfig(nBaseAddr + 15) = 1
        InitConfig(nBaseAddr + 16) = 0
        InitConfig(nBaseAddr + 17) = 105
        InitConfig(nBaseAddr + 18) = 1

        '----节能控制
        nBaseAddr += 19
        ' Energy-saving section: 15 slots, absolute 934 to 948. Only the two exact MPU(CAN) names
        ' get the first set. Every other name gets the second, HGM95 and HGM96 names included.
        If InitValue(0) = "HGM9320MPU(CAN)" Or InitValue(0) = "HGM9310MPU(CAN)" Then
            ' Read in five-slot groups, this set is (0, 80, 60, 5, 0), (0, 10, 1, 500, 0) and (0,
            ' 80, 60, 5, 0), so the first and last groups match.
            InitConfig(nBaseAddr + 0) = 0
            InitConfig(nBaseAddr + 1) = 80
            InitConfig(nBaseAddr + 2) = 60
            InitConfig(nBaseAddr + 3) = 5
            InitConfig(nBaseAddr + 4) = 0
            InitConfig(nBaseAddr + 5) = 0
            InitConfig(nBaseAddr + 6) = 10
            InitConfig(nBaseAddr + 7) = 1
            InitConfig(nBaseAddr + 8) = 500
            InitConfig(nBaseAddr + 9) = 0
            InitConfig(nBaseAddr + 10) = 0
            InitConfig(nBaseAddr + 11) = 80
            InitConfig(nBaseAddr + 12) = 60
            InitConfig(nBaseAddr + 13) = 5
            InitConfig(nBaseAddr + 14) = 0
        Else
            ' Here the groups are (0, 20, 15, 5, 0) twice and then (0, 20, 15, 5, 3), so +14 (slot
            ' 948) is the only slot that breaks the repetition.
            InitConfig(nBaseAddr + 0) = 0
            InitConfig(nBaseAddr + 1) = 20
            InitConfig(nBaseAddr + 2) = 15
            InitConfig(nBaseAddr + 3) = 5
            InitConfig(nBaseAddr + 4) = 0
            InitConfig(nBaseAddr + 5) = 0
            InitConfig(nBaseAddr + 6) = 20
            InitConfig(nBaseAddr + 7) = 15
            InitConfig(nBaseAddr + 8) = 5
            InitConfig(nBaseAddr + 9) = 0
            InitConfig(nBaseAddr + 10) = 0
            InitConfig(nBaseAddr + 11) = 20
            InitConfig(nBaseAddr + 12) = 15
            InitConfig(nBaseAddr + 13) = 5
            InitConfig(nBaseAddr + 14) = 3
        End If
        ' Both branches write exactly +0 to +14. This fixed step of 15 only holds while the two
        ' sets stay the same length.
        nBaseAddr += 15

        '----网络地址表
        'NET NUM
        InitConfig(nBaseAddr + 0) = 1
        'NET Location
        InitConfig(nBaseAddr + 1) = 37
        ' +1 to +6 all hold 37. +7 to +22 are four runs of four slots, and +23 is 0, giving the 24
        ' slots (949 to 972) that the next step skips.
        InitConfig(nBaseAddr + 2) = 37
        InitConfig(nBaseAddr + 3) = 37
        InitConfig(nBaseAddr + 4) = 37
        InitConfig(nBaseAddr + 5) = 37
        InitConfig(nBaseAddr + 6) = 37
        ' The last two four-slot runs (+15 to +22) are identical. The first run differs from them
        ' only in its fourth slot, 144 against 1.
        InitConfig(nBaseAddr + 7) = 192
        InitConfig(nBaseAddr + 8) = 168
        InitConfig(nBaseAddr + 9) = 0
        InitConfig(nBaseAddr + 10) = 144
        InitConfig(nBaseAddr + 11) = 255
        InitConfig(nBaseAddr + 12) = 255
        InitConfig(nBaseAddr + 13) = 255
        InitConfig(nBaseAddr + 14) = 0
        InitConfig(nBaseAddr + 15) = 192
        InitConfig(nBaseAddr + 16) = 168
        InitConfig(nBaseAddr + 17) = 0
        InitConfig(nBaseAddr + 18) = 1
        InitConfig(nBaseAddr + 19) = 192
        InitConfig(nBaseAddr + 20) = 168
        InitConfig(nBaseAddr + 21) = 0
        InitConfig(nBaseAddr + 22) = 1
        ' +23 (slot 972) is 0 and ends the 24-slot block.
        InitConfig(nBaseAddr + 23) = 0
        ' 104-slot block, absolute 973 to 1076. Slots near its end are not written in address
        ' order, and the step of 104 must stay one past the highest offset written, +103.
        nBaseAddr += 24
        ' +0 to +6 (973 to 979) are 30, 3, 2, 1, 10, 10, 1.
        InitConfig(nBaseAddr + 0) = 30
        InitConfig(nBaseAddr + 1) = 3
        InitConfig(nBaseAddr + 2) = 2
        InitConfig(nBaseAddr + 3) = 1
        InitConfig(nBaseAddr + 4) = 10
        InitConfig(nBaseAddr + 5) = 10
        InitConfig(nBaseAddr + 6) = 1
        ' +7 to +13 and +15 to +21 are two identical runs (0, 20, 0, 20, 20, 20, 20), with 2 at
        ' +14 (slot 987) between them.
        InitConfig(nBaseAddr + 7) = 0
        InitConfig(nBaseAddr + 8) = 20
        InitConfig(nBaseAddr + 9) = 0
        InitConfig(nBaseAddr + 10) = 20
        InitConfig(nBaseAddr + 11) = 20
        InitConfig(nBaseAddr + 12) = 20
        InitConfig(nBaseAddr + 13) = 20
        InitConfig(nBaseAddr + 14) = 2
        InitConfig(nBaseAddr + 15) = 0
        InitConfig(nBaseAddr + 16) = 20
        InitConfig(nBaseAddr + 17) = 0
        InitConfig(nBaseAddr + 18) = 20
        InitConfig(nBaseAddr + 19) = 20
        InitConfig(nBaseAddr + 20) = 20
        InitConfig(nBaseAddr + 21) = 20
        ' +22 to +37 (995 to 1010) repeat the group (10, 10, 20, 120) four times.
        InitConfig(nBaseAddr + 22) = 10
        InitConfig(nBaseAddr + 23) = 10
        InitConfig(nBaseAddr + 24) = 20
        InitConfig(nBaseAddr + 25) = 120
        InitConfig(nBaseAddr + 26) = 10
        InitConfig(nBaseAddr + 27) = 10
        InitConfig(nBaseAddr + 28) = 20
        InitConfig(nBaseAddr + 29) = 120
        InitConfig(nBaseAddr + 30) = 10
        InitConfig(nBaseAddr + 31) = 10
        InitConfig(nBaseAddr + 32) = 20
        InitConfig(nBaseAddr + 33) = 120
        InitConfig(nBaseAddr + 34) = 10
        InitConfig(nBaseAddr + 35) = 10
        InitConfig(nBaseAddr + 36) = 20
        InitConfig(nBaseAddr + 37) = 120
        ' +38 to +60 (1011 to 1033) are single settings with no repeating group. 600 at +44 and
        ' 300 at +52 are the largest among them.
        InitConfig(nBaseAddr + 38) = 1
        InitConfig(nBaseAddr + 39) = 1
        InitConfig(nBaseAddr + 40) = 10
        InitConfig(nBaseAddr + 41) = 0
        InitConfig(nBaseAddr + 42) = 1
        InitConfig(nBaseAddr + 43) = 30
        InitConfig(nBaseAddr + 44) = 600
        InitConfig(nBaseAddr + 45) = 0
        InitConfig(nBaseAddr + 46) = 1
        InitConfig(nBaseAddr + 47) = 80
        InitConfig(nBaseAddr + 48) = 50
        InitConfig(nBaseAddr + 49) = 2
        InitConfig(nBaseAddr + 50) = 1
        InitConfig(nBaseAddr + 51) = 0
        InitConfig(nBaseAddr + 52) = 300
        InitConfig(nBaseAddr + 53) = 0
        InitConfig(nBaseAddr + 54) = 80
        InitConfig(nBaseAddr + 55) = 20
        InitConfig(nBaseAddr + 56) = 0
        InitConfig(nBaseAddr + 57) = 10
        InitConfig(nBaseAddr + 58) = 1
        InitConfig(nBaseAddr + 59) = 1
        InitConfig(nBaseAddr + 60) = 0
        ' +61 to +66 (1034 to 1039) hold 276, 210, 500, 345, 258, 85, followed from +67 by zeros
        ' and ones interleaved with other settings.
        InitConfig(nBaseAddr + 61) = 276
        InitConfig(nBaseAddr + 62) = 210
        InitConfig(nBaseAddr + 63) = 500
        InitConfig(nBaseAddr + 64) = 345
        InitConfig(nBaseAddr + 65) = 258
        InitConfig(nBaseAddr + 66) = 85
        InitConfig(nBaseAddr + 67) = 0
        InitConfig(nBaseAddr + 68) = 100
        InitConfig(nBaseAddr + 69) = 0
        InitConfig(nBaseAddr + 70) = 1
        InitConfig(nBaseAddr + 71) = 0
        InitConfig(nBaseAddr + 72) = 90
        InitConfig(nBaseAddr + 73) = 5
        InitConfig(nBaseAddr + 74) = 100
        InitConfig(nBaseAddr + 75) = 1
        InitConfig(nBaseAddr + 76) = 0
        InitConfig(nBaseAddr + 77) = 50
        InitConfig(nBaseAddr + 78) = 5
        InitConfig(nBaseAddr + 79) = 3
        ' +80 and +81 (1053 and 1054) are both 1000, and +82 (1055) is 0. The next offset written
        ' is +86.
        InitConfig(nBaseAddr + 80) = 1000
        InitConfig(nBaseAddr + 81) = 1000
        InitConfig(nBaseAddr + 82) = 0
        ' +100 to +103 are written before +86 to +99. Each slot is written once, so this order has
        ' no effect on the result. +83, +84, +85, +89, +90 and +91 are never written and keep the
        ' ReDim default.
        InitConfig(nBaseAddr + 100) = 1
        InitConfig(nBaseAddr + 101) = 120
        InitConfig(nBaseAddr + 102) = 1
        InitConfig(nBaseAddr + 103) = 0

        ' +86 to +88 are slots 1059 to 1061. The unwritten +83 to +85 and +89 to +91 are slots
        ' 1056 to 1058 and 1062 to 1064.
        InitConfig(nBaseAddr + 86) = 2
        InitConfig(nBaseAddr + 87) = 2
        InitConfig(nBaseAddr + 88) = 120

        InitConfig(nBaseAddr + 92) = 0
        InitConfig(nBaseAddr + 93) = 0

        ' +94 to +99 (1067 to 1072) are two identical triples, (100, 100, 0).
        InitConfig(nBaseAddr + 94) = 100
        InitConfig(nBaseAddr + 95) = 100
        InitConfig(nBaseAddr + 96) = 0

        InitConfig(nBaseAddr + 97) = 100
        InitConfig(nBaseAddr + 98) = 100
        InitConfig(nBaseAddr + 99) = 0


        ' 973 + 104 = 1077, the start of the AVR section.
        nBaseAddr += 104

        '----AVR 参数设置----
        InitConfig(nBaseAddr + 0) = 500
        ' AVR section: 6 slots, absolute 1077 to 1082.
        InitConfig(nBaseAddr + 1) = 500
        ' Slots 1077 and 1078 are both 500, followed by 1, 20, 1, 0 at 1079 to 1082.
        InitConfig(nBaseAddr + 2) = 1
        InitConfig(nBaseAddr + 3) = 20
        InitConfig(nBaseAddr + 4) = 1
        InitConfig(nBaseAddr + 5) = 0

        ' 1077 + 6 = 1083 places the reactive records directly after the six AVR slots.
        nBaseAddr += 6
        '----无功控制 
        InitConfig(nBaseAddr + 0) = 1
        ' Reactive control: 90 slots, absolute 1083 to 1172. Two identical 43-slot records sit at
        ' +0 and +43, followed by +86 to +89. Each record uses the delayed auto stop head and
        ' curve layout, with 10 and 5 at +7 and +8.
        InitConfig(nBaseAddr + 1) = 7
        InitConfig(nBaseAddr + 2) = 0
        InitConfig(nBaseAddr + 3) = 1
        InitConfig(nBaseAddr + 4) = 98
        InitConfig(nBaseAddr + 5) = 3
        InitConfig(nBaseAddr + 6) = 0
        InitConfig(nBaseAddr + 7) = 10
        InitConfig(nBaseAddr + 8) = 5
        InitConfig(nBaseAddr + 9) = 1
        InitConfig(nBaseAddr + 10) = 95
        InitConfig(nBaseAddr + 11) = 93
        InitConfig(nBaseAddr + 12) = 5
        InitConfig(nBaseAddr + 13) = 0
        InitConfig(nBaseAddr + 14) = 70
        InitConfig(nBaseAddr + 15) = 75
        InitConfig(nBaseAddr + 16) = 5
        InitConfig(nBaseAddr + 17) = 0
        InitConfig(nBaseAddr + 18) = 21
        InitConfig(nBaseAddr + 19) = 28
        InitConfig(nBaseAddr + 20) = 39
        InitConfig(nBaseAddr + 21) = 56
        InitConfig(nBaseAddr + 22) = 116
        InitConfig(nBaseAddr + 23) = 258
        InitConfig(nBaseAddr + 24) = 300
        InitConfig(nBaseAddr + 25) = 140
        InitConfig(nBaseAddr + 26) = 110
        InitConfig(nBaseAddr + 27) = 100
        InitConfig(nBaseAddr + 28) = 90
        InitConfig(nBaseAddr + 29) = 80
        InitConfig(nBaseAddr + 30) = 60
        InitConfig(nBaseAddr + 31) = 40
        InitConfig(nBaseAddr + 32) = 20
        InitConfig(nBaseAddr + 33) = 8224
        InitConfig(nBaseAddr + 34) = 8224
        InitConfig(nBaseAddr + 35) = 8224
        InitConfig(nBaseAddr + 36) = 8224
        InitConfig(nBaseAddr + 37) = 8224
        InitConfig(nBaseAddr + 38) = 8224
        InitConfig(nBaseAddr + 39) = 8224
        InitConfig(nBaseAddr + 40) = 8224
        InitConfig(nBaseAddr + 41) = 8224
        InitConfig(nBaseAddr + 42) = 8224

        ' The second record, 1126 to 1168, copies the first (1083 to 1125) value for value. Both
        ' are written out in full, so an edit has to be made in both.
        InitConfig(nBaseAddr + 43) = 1
        InitConfig(nBaseAddr + 44) = 7
        InitConfig(nBaseAddr + 45) = 0
        InitConfig(nBaseAddr + 46) = 1
        InitConfig(nBaseAddr + 47) = 98
        InitConfig(nBaseAddr + 48) = 3
        InitConfig(nBaseAddr + 49) = 0
        InitConfig(nBaseAddr + 50) = 10
        InitConfig(nBaseAddr + 51) = 5
        InitConfig(nBaseAddr + 52) = 1
        InitConfig(nBaseAddr + 53) = 95
        InitConfig(nBaseAddr + 54) = 93
        InitConfig(nBaseAddr + 55) = 5
        InitConfig(nBaseAddr + 56) = 0
        InitConfig(nBaseAddr + 57) = 70
        InitConfig(nBaseAddr + 58) = 75
        InitConfig(nBaseAddr + 59) = 5
        InitConfig(nBaseAddr + 60) = 0
        InitConfig(nBaseAddr + 61) = 21
        InitConfig(nBaseAddr + 62) = 28
        InitConfig(nBaseAddr + 63) = 39
        InitConfig(nBaseAddr + 64) = 56
        InitConfig(nBaseAddr + 65) = 116
        InitConfig(nBaseAddr + 66) = 258
        InitConfig(nBaseAddr + 67) = 300
        InitConfig(nBaseAddr + 68) = 140
        InitConfig(nBaseAddr + 69) = 110
        InitConfig(nBaseAddr + 70) = 100
        InitConfig(nBaseAddr + 71) = 90
        InitConfig(nBaseAddr + 72) = 80
        InitConfig(nBaseAddr + 73) = 60
        InitConfig(nBaseAddr + 74) = 40
        InitConfig(nBaseAddr + 75) = 20
        InitConfig(nBaseAddr + 76) = 8224
        InitConfig(nBaseAddr + 77) = 8224
        InitConfig(nBaseAddr + 78) = 8224
        InitConfig(nBaseAddr + 79) = 8224
        InitConfig(nBaseAddr + 80) = 8224
        InitConfig(nBaseAddr + 81) = 8224
        InitConfig(nBaseAddr + 82) = 8224
        InitConfig(nBaseAddr + 83) = 8224
        InitConfig(nBaseAddr + 84) = 8224
        InitConfig(nBaseAddr + 85) = 8224
        ' Four trailing slots after the two records, 0, 0, 10, 10, end the section at 1172.
        InitConfig(nBaseAddr + 86) = 0
        InitConfig(nBaseAddr + 87) = 0
        InitConfig(nBaseAddr + 88) = 10
        ' +89 is slot 1172. 1083 + 90 = 1173 starts the next block.
        InitConfig(nBaseAddr + 89) = 10

        ' 25 slots, absolute 1173 to 1197: four zeros, 30, then twenty slots of 32. This is the
        ' only padding run in the method that uses 32 instead of 8224.
        nBaseAddr += 90
        InitConfig(nBaseAddr + 0) = 0
        InitConfig(nBaseAddr + 1) = 0
        InitConfig(nBaseAddr + 2) = 0
        InitConfig(nBaseAddr + 3) = 0
        InitConfig(nBaseAddr + 4) = 30
        ' The twenty 32 values fill slots 1178 to 1197. Slot 1177 before them holds 30.
        InitConfig(nBaseAddr + 5) = 32
        InitConfig(nBaseAddr + 6) = 32
        InitConfig(nBaseAddr + 7) = 32
        InitConfig(nBaseAddr + 8) = 32
        InitConfig(nBaseAddr + 9) = 32
        InitConfig(nBaseAddr + 10) = 32
        InitConfig(nBaseAddr + 11) = 32
        InitConfig(nBaseAddr + 12) = 32
        InitConfig(nBaseAddr + 13) = 32
        InitConfig(nBaseAddr + 14) = 32
        InitConfig(nBaseAddr + 15) = 32
        InitConfig(nBaseAddr + 16) = 32
        InitConfig(nBaseAddr + 17) = 32
        InitConfig(nBaseAddr + 18) = 32
        InitConfig(nBaseAddr + 19) = 32
        InitConfig(nBaseAddr + 20) = 32
        InitConfig(nBaseAddr + 21) = 32
        InitConfig(nBaseAddr + 22) = 32
        InitConfig(nBaseAddr + 23) = 32
        InitConfig(nBaseAddr + 24) = 32

        ' 64 slots, absolute 1198 to 1261, made of sixteen groups of (0, 0, 0, 30). No "+="
        ' follows because the next step sets 1262 outright. 1198 + 64 = 1262, so that absolute
        ' value only agrees while every section above keeps its length.
        nBaseAddr += 25
        InitConfig(nBaseAddr + 0) = 0
        InitConfig(nBaseAddr + 1) = 0
        InitConfig(nBaseAddr + 2) = 0
        ' Group k of the sixteen occupies 1198 + 4k to 1201 + 4k, with 30 in its last slot. For k
        ' = 15 that is 1258 to 1261.
        InitConfig(nBaseAddr + 3) = 30
        InitConfig(nBaseAddr + 4) = 0
        InitConfig(nBaseAddr + 5) = 0
        InitConfig(nBaseAddr + 6) = 0
        InitConfig(nBaseAddr + 7) = 30
        InitConfig(nBaseAddr + 8) = 0
        InitConfig(nBaseAddr + 9) = 0
        InitConfig(nBaseAddr + 10) = 0
        InitConfig(nBaseAddr + 11) = 30
        InitConfig(nBaseAddr + 12) = 0
        InitConfig(nBaseAddr + 13) = 0
        InitConfig(nBaseAddr + 14) = 0
        InitConfig(nBaseAddr + 15) = 30
        InitConfig(nBaseAddr + 16) = 0
        InitConfig(nBaseAddr + 17) = 0
        InitConfig(nBaseAddr + 18) = 0
        InitConfig(nBaseAddr + 19) = 30
        InitConfig(nBaseAddr + 20) = 0
        InitConfig(nBaseAddr + 21) = 0
        InitConfig(nBaseAddr + 22) = 0
        InitConfig(nBaseAddr + 23) = 30
        InitConfig(nBaseAddr + 24) = 0
        InitConfig(nBaseAddr + 25) = 0
        InitConfig(nBaseAddr + 26) = 0
        InitConfig(nBaseAddr + 27) = 30
        InitConfig(nBaseAddr + 28) = 0
        InitConfig(nBaseAddr + 29) = 0
        InitConfig(nBaseAddr + 30) = 0
        InitConfig(nBaseAddr + 31) = 30
        InitConfig(nBaseAddr + 32) = 0
        InitConfig(nBaseAddr + 33) = 0
        InitConfig(nBaseAddr + 34) = 0
        InitConfig(nBaseAddr + 35) = 30
        InitConfig(nBaseAddr + 36) = 0
        InitConfig(nBaseAddr + 37) = 0
        InitConfig(nBaseAddr + 38) = 0
        InitConfig(nBaseAddr + 39) = 30
        InitConfig(nBaseAddr + 40) = 0
        InitConfig(nBaseAddr + 41) = 0
        InitConfig(nBaseAddr + 42) = 0
        InitConfig(nBaseAddr + 43) = 30
        InitConfig(nBaseAddr + 44) = 0
        InitConfig(nBaseAddr + 45) = 0
        InitConfig(nBaseAddr + 46) = 0
        InitConfig(nBaseAddr + 47) = 30
        InitConfig(nBaseAddr + 48) = 0
        InitConfig(nBaseAddr + 49) = 0
        InitConfig(nBaseAddr + 50) = 0
        InitConfig(nBaseAddr + 51) = 30
        InitConfig(nBaseAddr + 52) = 0
        InitConfig(nBaseAddr + 53) = 0
        InitConfig(nBaseAddr + 54) = 0
        InitConfig(nBaseAddr + 55) = 30
        InitConfig(nBaseAddr + 56) = 0
        InitConfig(nBaseAddr + 57) = 0
        InitConfig(nBaseAddr + 58) = 0
        InitConfig(nBaseAddr + 59) = 30
        InitConfig(nBaseAddr + 60) = 0
        InitConfig(nBaseAddr + 61) = 0
        InitConfig(nBaseAddr + 62) = 0
        InitConfig(nBaseAddr + 63) = 30

        ' 81-slot block at 1262 to 1342. Three 20-slot records at +0, +20 and +40 each hold ten
        ' settings and then ten 8224 pads. Three seven-slot groups follow at +60, +67 and +74, and
        ' only the first six slots of each are written. +66, +73 and +80 (1328, 1335 and 1342)
        ' keep the ReDim default.
        nBaseAddr = 1262
        InitConfig(nBaseAddr + 0) = 0
        ' Each 20-slot record is 0, 30, 0, 10, 0, 2, four zeros and ten pads. The three records
        ' start at 1262, 1282 and 1302.
        InitConfig(nBaseAddr + 1) = 30
        InitConfig(nBaseAddr + 2) = 0
        InitConfig(nBaseAddr + 3) = 10
        InitConfig(nBaseAddr + 4) = 0
        InitConfig(nBaseAddr + 5) = 2
        InitConfig(nBaseAddr + 6) = 0
        InitConfig(nBaseAddr + 7) = 0
        InitConfig(nBaseAddr + 8) = 0
        InitConfig(nBaseAddr + 9) = 0
        InitConfig(nBaseAddr + 10) = 8224
        InitConfig(nBaseAddr + 11) = 8224
        InitConfig(nBaseAddr + 12) = 8224
        InitConfig(nBaseAddr + 13) = 8224
        InitConfig(nBaseAddr + 14) = 8224
        InitConfig(nBaseAddr + 15) = 8224
        InitConfig(nBaseAddr + 16) = 8224
        InitConfig(nBaseAddr + 17) = 8224
        InitConfig(nBaseAddr + 18) = 8224
        InitConfig(nBaseAddr + 19) = 8224
        InitConfig(nBaseAddr + 20) = 0
        InitConfig(nBaseAddr + 21) = 30
        InitConfig(nBaseAddr + 22) = 0
        InitConfig(nBaseAddr + 23) = 10
        InitConfig(nBaseAddr + 24) = 0
        InitConfig(nBaseAddr + 25) = 2
        InitConfig(nBaseAddr + 26) = 0
        InitConfig(nBaseAddr + 27) = 0
        InitConfig(nBaseAddr + 28) = 0
        InitConfig(nBaseAddr + 29) = 0
        InitConfig(nBaseAddr + 30) = 8224
        InitConfig(nBaseAddr + 31) = 8224
        InitConfig(nBaseAddr + 32) = 8224
        InitConfig(nBaseAddr + 33) = 8224
        InitConfig(nBaseAddr + 34) = 8224
        InitConfig(nBaseAddr + 35) = 8224
        InitConfig(nBaseAddr + 36) = 8224
        InitConfig(nBaseAddr + 37) = 8224
        InitConfig(nBaseAddr + 38) = 8224
        InitConfig(nBaseAddr + 39) = 8224
        InitConfig(nBaseAddr + 40) = 0
        InitConfig(nBaseAddr + 41) = 30
        InitConfig(nBaseAddr + 42) = 0
        InitConfig(nBaseAddr + 43) = 10
        InitConfig(nBaseAddr + 44) = 0
        InitConfig(nBaseAddr + 45) = 2
        InitConfig(nBaseAddr + 46) = 0
        InitConfig(nBaseAddr + 47) = 0
        InitConfig(nBaseAddr + 48) = 0
        InitConfig(nBaseAddr + 49) = 0
        InitConfig(nBaseAddr + 50) = 8224
        InitConfig(nBaseAddr + 51) = 8224
        InitConfig(nBaseAddr + 52) = 8224
        InitConfig(nBaseAddr + 53) = 8224
        InitConfig(nBaseAddr + 54) = 8224
        InitConfig(nBaseAddr + 55) = 8224
        InitConfig(nBaseAddr + 56) = 8224
        InitConfig(nBaseAddr + 57) = 8224
        InitConfig(nBaseAddr + 58) = 8224
        InitConfig(nBaseAddr + 59) = 8224
        ' The three six-slot runs start at 1322, 1329 and 1336, and each is 0, 0, 0, 16, 3, 18.
        InitConfig(nBaseAddr + 60) = 0
        InitConfig(nBaseAddr + 61) = 0
        InitConfig(nBaseAddr + 62) = 0
        InitConfig(nBaseAddr + 63) = 16
        InitConfig(nBaseAddr + 64) = 3
        InitConfig(nBaseAddr + 65) = 18
        InitConfig(nBaseAddr + 67) = 0
        InitConfig(nBaseAddr + 68) = 0
        InitConfig(nBaseAddr + 69) = 0
        InitConfig(nBaseAddr + 70) = 16
        InitConfig(nBaseAddr + 71) = 3
        InitConfig(nBaseAddr + 72) = 18
        InitConfig(nBaseAddr + 74) = 0
        InitConfig(nBaseAddr + 75) = 0
        InitConfig(nBaseAddr + 76) = 0
        InitConfig(nBaseAddr + 77) = 16
        InitConfig(nBaseAddr + 78) = 3
        InitConfig(nBaseAddr + 79) = 18

        ' The next block starts at 1343. The loop writes 16 records of 15 slots from +2, covering
        ' 1345 to 1584, and leaves +0 and +1 (1343, 1344) unwritten. 2 + 16 × 15 = 242 is the step
        ' that follows. Each record has the sensor-alarm shape: four settings, 20, then ten pads.
        nBaseAddr += 81
        For i As Integer = 0 To 15
            ' Record i occupies nBaseAddr + 2 + 15 × i to nBaseAddr + 16 + 15 × i; for i = 15 that
            ' is 1570 to 1584.
            InitConfig(nBaseAddr + 2 + i * 15) = 0
            InitConfig(nBaseAddr + 3 + i * 15) = 0
            ' Each loop record, (0, 0, 3, 4, 20) plus ten pads, is identical to the generic HGM95
            ' sensor-alarm records at 564 and 594.
            InitConfig(nBaseAddr + 4 + i * 15) = 3
            InitConfig(nBaseAddr + 5 + i * 15) = 4
            InitConfig(nBaseAddr + 6 + i * 15) = 20
            InitConfig(nBaseAddr + 7 + i * 15) = 8224
            InitConfig(nBaseAddr + 8 + i * 15) = 8224
            InitConfig(nBaseAddr + 9 + i * 15) = 8224
            InitConfig(nBaseAddr + 10 + i * 15) = 8224
            InitConfig(nBaseAddr + 11 + i * 15) = 8224
            InitConfig(nBaseAddr + 12 + i * 15) = 8224
            InitConfig(nBaseAddr + 13 + i * 15) = 8224
            InitConfig(nBaseAddr + 14 + i * 15) = 8224
            InitConfig(nBaseAddr + 15 + i * 15) = 8224
            InitConfig(nBaseAddr + 16 + i * 15) = 8224
        Next

        ' At 1585, sixteen zero pairs are written from +2, covering slots 1587 to 1618. +0 and +1
        ' are skipped again, and 2 + 16 × 2 = 34 is the next step.
        nBaseAddr += 242
        ' Pair i is slots 1587 + 2i and 1588 + 2i. For i = 15 that gives 1617 and 1618.
        For i As Integer = 0 To 15
            InitConfig(nBaseAddr + 2 + i * 2) = 0
            InitConfig(nBaseAddr + 3 + i * 2) = 0
        Next

        ' At 1619, a header fills +0 to +6 and +7 (1626) stays unwritten. Ten 43-slot curve
        ' records then follow from +8. The last ends at 1619 + 8 + 43 × 9 + 42 = 2056, and 8 + 43
        ' × 10 = 438 is the next step.
        nBaseAddr += 34
        InitConfig(nBaseAddr + 0) = 0
        InitConfig(nBaseAddr + 1) = 0
        ' Header slots 1619 to 1625 are 0, 0, 65535, 0, 600, 550, 5. 65535 is the largest value
        ' written anywhere in the method.
        InitConfig(nBaseAddr + 2) = 65535
        InitConfig(nBaseAddr + 3) = 0
        InitConfig(nBaseAddr + 4) = 600
        InitConfig(nBaseAddr + 5) = 550
        InitConfig(nBaseAddr + 6) = 5
        For i As Integer = 0 To 9
            ' Record i spans nBaseAddr + 8 + 43 × i to nBaseAddr + 50 + 43 × i. Its head runs to
            ' +25, and the curve values and pads fill +26 to +50.
            InitConfig(nBaseAddr + 8 + 43 * i) = 0
            InitConfig(nBaseAddr + 9 + 43 * i) = 0
            InitConfig(nBaseAddr + 10 + 43 * i) = 0
            InitConfig(nBaseAddr + 11 + 43 * i) = 0
            ' The head runs four zeros, then 100, 5, then 0, 10, 5, then 0, 90, 80, 5, then 0, 20,
            ' 30, 5, and ends with 0 at +25.
            InitConfig(nBaseAddr + 12 + 43 * i) = 100
            InitConfig(nBaseAddr + 13 + 43 * i) = 5
            InitConfig(nBaseAddr + 14 + 43 * i) = 0
            InitConfig(nBaseAddr + 15 + 43 * i) = 10
            InitConfig(nBaseAddr + 16 + 43 * i) = 5
            InitConfig(nBaseAddr + 17 + 43 * i) = 0
            InitConfig(nBaseAddr + 18 + 43 * i) = 90
            InitConfig(nBaseAddr + 19 + 43 * i) = 80
            InitConfig(nBaseAddr + 20 + 43 * i) = 5
            InitConfig(nBaseAddr + 21 + 43 * i) = 0
            InitConfig(nBaseAddr + 22 + 43 * i) = 20
            InitConfig(nBaseAddr + 23 + 43 * i) = 30
            InitConfig(nBaseAddr + 24 + 43 * i) = 5
            InitConfig(nBaseAddr + 25 + 43 * i) = 0
            InitConfig(nBaseAddr + 26 + 43 * i) = 21
            InitConfig(nBaseAddr + 27 + 43 * i) = 28
            InitConfig(nBaseAddr + 28 + 43 * i) = 39
            InitConfig(nBaseAddr + 29 + 43 * i) = 56
            InitConfig(nBaseAddr + 30 + 43 * i) = 116
            InitConfig(nBaseAddr + 31 + 43 * i) = 258
            InitConfig(nBaseAddr + 32 + 43 * i) = 300
            InitConfig(nBaseAddr + 33 + 43 * i) = 140
            InitConfig(nBaseAddr + 34 + 43 * i) = 110
            InitConfig(nBaseAddr + 35 + 43 * i) = 100
            InitConfig(nBaseAddr + 36 + 43 * i) = 90
            InitConfig(nBaseAddr + 37 + 43 * i) = 80
            InitConfig(nBaseAddr + 38 + 43 * i) = 60
            InitConfig(nBaseAddr + 39 + 43 * i) = 40
            InitConfig(nBaseAddr + 40 + 43 * i) = 20
            InitConfig(nBaseAddr + 41 + 43 * i) = 8224
            InitConfig(nBaseAddr + 42 + 43 * i) = 8224
            InitConfig(nBaseAddr + 43 + 43 * i) = 8224
            InitConfig(nBaseAddr + 44 + 43 * i) = 8224
            InitConfig(nBaseAddr + 45 + 43 * i) = 8224
            InitConfig(nBaseAddr + 46 + 43 * i) = 8224
            InitConfig(nBaseAddr + 47 + 43 * i) = 8224
            InitConfig(nBaseAddr + 48 + 43 * i) = 8224
            InitConfig(nBaseAddr + 49 + 43 * i) = 8224
            InitConfig(nBaseAddr + 50 + 43 * i) = 8224
        Next

        ' Second table of the same shape at 2057, with its header at 2057 to 2063 and records at
        ' 2064 to 2494. Its end meets slots 2495 to 2499, which are set near the top of the
        ' method.
        nBaseAddr += 438
        ' This header writes the same seven values as the first table's header, 0, 0, 65535, 0,
        ' 600, 550, 5, in slots 2057 to 2063.
        InitConfig(nBaseAddr + 0) = 0
        InitConfig(nBaseAddr + 1) = 0
        InitConfig(nBaseAddr + 2) = 65535
        InitConfig(nBaseAddr + 3) = 0
        InitConfig(nBaseAddr + 4) = 600
        InitConfig(nBaseAddr + 5) = 550
        InitConfig(nBaseAddr + 6) = 5
        ' The records of this table run from 2065 (nBaseAddr + 8) to 2494. Slot 2064 (+7) is not
        ' written, just as slot 1626 is not written in the first table.
        For i As Integer = 0 To 9
            ' Record i = 0 spans 2065 to 2107, and i = 9 spans 2452 to 2494.
            InitConfig(nBaseAddr + 8 + 43 * i) = 0
            InitConfig(nBaseAddr + 9 + 43 * i) = 0
            InitConfig(nBaseAddr + 10 + 43 * i) = 0
            InitConfig(nBaseAddr + 11 + 43 * i) = 0
            InitConfig(nBaseAddr + 12 + 43 * i) = 100
            InitConfig(nBaseAddr + 13 + 43 * i) = 5
            InitConfig(nBaseAddr + 14 + 43 * i) = 0
            InitConfig(nBaseAddr + 15 + 43 * i) = 10
            InitConfig(nBaseAddr + 16 + 43 * i) = 5
            InitConfig(nBaseAddr + 17 + 43 * i) = 0
            InitConfig(nBaseAddr + 18 + 43 * i) = 90
            InitConfig(nBaseAddr + 19 + 43 * i) = 80
            InitConfig(nBaseAddr + 20 + 43 * i) = 5
            InitConfig(nBaseAddr + 21 + 43 * i) = 0
            InitConfig(nBaseAddr + 22 + 43 * i) = 20
            InitConfig(nBaseAddr + 23 + 43 * i) = 30
            InitConfig(nBaseAddr + 24 + 43 * i) = 5
            InitConfig(nBaseAddr + 25 + 43 * i) = 0
            InitConfig(nBaseAddr + 26 + 43 * i) = 21
            InitConfig(nBaseAddr + 27 + 43 * i) = 28
            InitConfig(nBaseAddr + 28 + 43 * i) = 39
            InitConfig(nBaseAddr + 29 + 43 * i) = 56
            InitConfig(nBaseAddr + 30 + 43 * i) = 116
            InitConfig(nBaseAddr + 31 + 43 * i) = 258
            InitConfig(nBaseAddr + 32 + 43 * i) = 300
            InitConfig(nBaseAddr + 33 + 43 * i) = 140
            InitConfig(nBaseAddr + 34 + 43 * i) = 110
            InitConfig(nBaseAddr + 35 + 43 * i) = 100
            InitConfig(nBaseAddr + 36 + 43 * i) = 90
            InitConfig(nBaseAddr + 37 + 43 * i) = 80
            InitConfig(nBaseAddr + 38 + 43 * i) = 60
            InitConfig(nBaseAddr + 39 + 43 * i) = 40
            InitConfig(nBaseAddr + 40 + 43 * i) = 20
            InitConfig(nBaseAddr + 41 + 43 * i) = 8224
            InitConfig(nBaseAddr + 42 + 43 * i) = 8224
            InitConfig(nBaseAddr + 43 + 43 * i) = 8224
            InitConfig(nBaseAddr + 44 + 43 * i) = 8224
            InitConfig(nBaseAddr + 45 + 43 * i) = 8224
            InitConfig(nBaseAddr + 46 + 43 * i) = 8224
            InitConfig(nBaseAddr + 47 + 43 * i) = 8224
            InitConfig(nBaseAddr + 48 + 43 * i) = 8224
            InitConfig(nBaseAddr + 49 + 43 * i) = 8224
            InitConfig(nBaseAddr + 50 + 43 * i) = 8224
        Next

        ' The block at 2500 is addressed absolutely and only for some models. The two MPU(CAN)
        ' names write ten slots, 2500 to 2509. HGM9510, HGM9520, HGM9530 and HGM9540 write nine
        ' slots as three runs of (210, 0, 0) and leave 2509 alone. Every other name leaves 2500 to
        ' 2509 at the ReDim default, including HGM9560, HGM9580, HGM96 names and HGM9120. Slots
        ' 2510 to 2599 are not written anywhere in this method.
        If InitValue(0) = "HGM9310MPU(CAN)" Or InitValue(0) = "HGM9320MPU(CAN)" Then
            ' These writes use absolute indices, so they stay at 2500 even if a section above
            ' changes length. Only the nBaseAddr-based sections would shift.
            InitConfig(2500) = 750
            InitConfig(2501) = 0
            InitConfig(2502) = 0
            InitConfig(2503) = 0
            InitConfig(2504) = 0
            InitConfig(2505) = 30
            InitConfig(2506) = 1
            InitConfig(2507) = 100
            InitConfig(2508) = 150
            InitConfig(2509) = 5
        ElseIf InitValue(0) = "HGM9510" Or InitValue(0) = "HGM9520" Or InitValue(0) = "HGM9530" Or InitValue(0) = "HGM9540" Then
            ' The three (210, 0, 0) runs start at 2500, 2503 and 2506, three slots apart.
            InitConfig(2500) = 210
            InitConfig(2501) = 0
            InitConfig(2502) = 0
            InitConfig(2503) = 210
            InitConfig(2504) = 0
            InitConfig(2505) = 0
            InitConfig(2506) = 210
            InitConfig(2507) = 0
            InitConfig(2508) = 0
        End If

        ' Eight 35-slot records at 2600 + 35 × i and eight 10-slot pad blocks at 2880 + 10 × i are
        ' filled in the same pass. 2600 + 35 × 8 = 2880, so the pads start right after the last
        ' record (i = 7 ends at 2879) and run to 2959. A larger record size or count would make
        ' the two ranges overlap.
        For i As Integer = 0 To 7
            ' Record i = 0 covers 2600 to 2634, and i = 7 covers 2845 to 2879.
            InitConfig(2600 + 35 * i) = 0
            InitConfig(2601 + 35 * i) = 10
            InitConfig(2602 + 35 * i) = 80
            InitConfig(2603 + 35 * i) = 1000
            ' +4 to +19 of each record hold single settings such as 98 at +6 and the pair 92, 88
            ' at +12 and +13. They do not vary with i.
            InitConfig(2604 + 35 * i) = 1
            InitConfig(2605 + 35 * i) = 1
            InitConfig(2606 + 35 * i) = 98
            InitConfig(2607 + 35 * i) = 5
            InitConfig(2608 + 35 * i) = 0
            InitConfig(2609 + 35 * i) = 0
            InitConfig(2610 + 35 * i) = 5
            InitConfig(2611 + 35 * i) = 1
            InitConfig(2612 + 35 * i) = 92
            InitConfig(2613 + 35 * i) = 88
            InitConfig(2614 + 35 * i) = 2
            InitConfig(2615 + 35 * i) = 0
            InitConfig(2616 + 35 * i) = 0
            InitConfig(2617 + 35 * i) = 0
            InitConfig(2618 + 35 * i) = 2
            InitConfig(2619 + 35 * i) = 0
            InitConfig(2620 + 35 * i) = 5
            InitConfig(2621 + 35 * i) = 45
            ' +20 to +26 hold seven ascending values from 5 to 75, and +27 to +34 hold eight
            ' values rising from 0 to 1250.
            InitConfig(2622 + 35 * i) = 55
            InitConfig(2623 + 35 * i) = 60
            InitConfig(2624 + 35 * i) = 65
            InitConfig(2625 + 35 * i) = 70
            InitConfig(2626 + 35 * i) = 75
            InitConfig(2627 + 35 * i) = 0
            InitConfig(2628 + 35 * i) = 0
            InitConfig(2629 + 35 * i) = 1000
            InitConfig(2630 + 35 * i) = 1250
            InitConfig(2631 + 35 * i) = 1250
            InitConfig(2632 + 35 * i) = 1250
            InitConfig(2633 + 35 * i) = 1250
            InitConfig(2634 + 35 * i) = 1250
            ' Pad block i covers 2880 + 10i to 2889 + 10i. For i = 7 that is 2950 to 2959, which
            ' leaves 2960 for the header below.
            InitConfig(2880 + 10 * i) = 8224
            InitConfig(2881 + 10 * i) = 8224
            InitConfig(2882 + 10 * i) = 8224
            InitConfig(2883 + 10 * i) = 8224
            InitConfig(2884 + 10 * i) = 8224
            InitConfig(2885 + 10 * i) = 8224
            InitConfig(2886 + 10 * i) = 8224
            InitConfig(2887 + 10 * i) = 8224
            InitConfig(2888 + 10 * i) = 8224
            InitConfig(2889 + 10 * i) = 8224
        Next

        ' 2960 and 2961 head the last table, and eight 43-slot curve records follow from 2962. i =
        ' 7 ends at 2962 + 43 × 7 + 42 = 3305, the ReDim bound, so a ninth record would raise an
        ' IndexOutOfRangeException.
        InitConfig(2960) = 0
        InitConfig(2961) = 0
        For i As Integer = 0 To 7
            ' Record i = 0 covers 2962 to 3004, and i = 7 covers 3263 to 3305.
            InitConfig(2962 + 43 * i) = 0
            InitConfig(2963 + 43 * i) = 0
            InitConfig(2964 + 43 * i) = 0
            InitConfig(2965 + 43 * i) = 0
            ' The record content matches the loop records from 1627 and 2065 offset for offset,
            ' written here with absolute indices. For example, 2966 + 43i is offset 4 of record i
            ' and holds 100, as +12 does in the earlier loops.
            InitConfig(2966 + 43 * i) = 100
            InitConfig(2967 + 43 * i) = 5
            InitConfig(2968 + 43 * i) = 0
            InitConfig(2969 + 43 * i) = 10
            InitConfig(2970 + 43 * i) = 5
            InitConfig(2971 + 43 * i) = 0
            InitConfig(2972 + 43 * i) = 90
            InitConfig(2973 + 43 * i) = 80
            InitConfig(2974 + 43 * i) = 5
            InitConfig(2975 + 43 * i) = 0
            InitConfig(2976 + 43 * i) = 20
            InitConfig(2977 + 43 * i) = 30
            InitConfig(2978 + 43 * i) = 5
            InitConfig(2979 + 43 * i) = 0
            InitConfig(2980 + 43 * i) = 21
            InitConfig(2981 + 43 * i) = 28
            InitConfig(2982 + 43 * i) = 39
            InitConfig(2983 + 43 * i) = 56
            InitConfig(2984 + 43 * i) = 116
            InitConfig(2985 + 43 * i) = 258
            InitConfig(2986 + 43 * i) = 300
            InitConfig(2987 + 43 * i) = 140
            InitConfig(2988 + 43 * i) = 110
            InitConfig(2989 + 43 * i) = 100
            InitConfig(2990 + 43 * i) = 90
            InitConfig(2991 + 43 * i) = 80
            InitConfig(2992 + 43 * i) = 60
            InitConfig(2993 + 43 * i) = 40
            InitConfig(2994 + 43 * i) = 20
            InitConfig(2995 + 43 * i) = 8224
            InitConfig(2996 + 43 * i) = 8224
            InitConfig(2997 + 43 * i) = 8224
            InitConfig(2998 + 43 * i) = 8224
            InitConfig(2999 + 43 * i) = 8224
            InitConfig(3000 + 43 * i) = 8224
            InitConfig(3001 + 43 * i) = 8224
            InitConfig(3002 + 43 * i) = 8224
            InitConfig(3003 + 43 * i) = 8224
            InitConfig(3004 + 43 * i) = 8224
        Next

    End Sub
#End Region
End Module
