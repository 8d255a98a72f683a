Partial Public Module Initial_Value
    ''' <summary>
    ''' Rebuilds GetActionName as an 832-entry name table laid out in groups of 16, so index = 16 ×
    ''' group + position in the group. InitValue(1) picks the language. InitValue(0) and
    ''' RealTimeData(170) pick model-specific wording, and isGSM changes only the first eight names
    ''' of group 544. All of these must hold their final values before the call. A later change
    ''' shows up only after AlarmName runs again.
    ''' </summary>
    Sub AlarmName(Optional ByVal isGSM As Boolean = False)
        ' i carries the base index of the current 16-slot group, and no name is written with a
        ' plain number once it is in use. Its starting value 0 is never read, because slots 0 to
        ' 15 use literal indices and every branch sets i to 16 before its first offset write. Each
        ' later group is reached only by another i = i + 16, so adding or removing one of those
        ' steps moves every later name by a whole group. For example, one extra step before group
        ' 128 would put the first PLC label at 156 instead of 140.
        Dim i As Integer = 0
        ' ReDim without Preserve discards every earlier name, so each call starts from 832 slots
        ' (0 to 831) that all hold Nothing. Any slot the chosen branch does not assign stays
        ' Nothing, and readers get Nothing instead of a label. No fixed write goes past index 823
        ' (816 + 7), so 824 to 831 stay Nothing.
        ReDim GetActionName(831)
        ' InitValue(1) picks the language: 0 gives simplified Chinese, 2 gives traditional
        ' Chinese, and 1 gives English through the nested If under Else. Any other value matches
        ' no branch, so the table is left as 832 Nothing entries.
        If InitValue(1) = 0 Then '中文
            ' Offsets 0 to 7 are the common alarm summary bits, and 8 to 11 below are the
            ' operating modes. Nothing in group 0 tests InitValue(0) or RealTimeData(170), so
            ' these sixteen labels depend only on the language. Offsets 6 and 7 get the reserved
            ' label, not Nothing, so the slot still holds a string even though it has no meaning
            ' here.
            GetActionName(0) = "公共报警"
            GetActionName(1) = "公共停机报警"
            GetActionName(2) = "公共警告报警"
            GetActionName(3) = "公共跳闸停机报警"
            GetActionName(4) = "公共跳闸不停机"
            GetActionName(5) = "公共跳闸停机报警和公共停机报警"
            GetActionName(6) = "保留"
            GetActionName(7) = "保留"

            ' The four mode names take 8 to 11, and 12 to 15 take the reserved label. Group 0 is
            ' therefore filled completely before i is first set to 16, and no slot below 16 is
            ' left Nothing in this branch.
            GetActionName(8) = "系统在手动试机模式"
            GetActionName(9) = "系统在自动模式"
            GetActionName(10) = "系统在手动模式"
            GetActionName(11) = "系统在停机模式"
            GetActionName(12) = "保留"
            GetActionName(13) = "保留"
            GetActionName(14) = "保留"
            GetActionName(15) = "保留"

            ' i is the base index of the current group of 16. Each later group adds 16 before it
            ' writes. Offsets must stay within 0 to 15, or they overwrite the next group's names.
            ' This group covers indices 16 to 31.
            i = 16
            ' Offsets 0 to 3 (16 to 19) hold emergency stop, overspeed, underspeed and speed
            ' signal loss for every model. In this group only offsets 4 to 7, 9 and 10 depend on
            ' the model string, so any new model test has to target those offsets to stay inside
            ' the group.
            GetActionName(i + 0) = "紧急停机报警"
            GetActionName(i + 1) = "超速报警停机"
            GetActionName(i + 2) = "欠速停机"
            GetActionName(i + 3) = "速度信号丢失"
            ' HGM9560 and HGM9580 get busbar wording for offsets 4 to 7 (indices 20 to 23). Every
            ' other model string falls into Else and gets generator wording. The test is a plain
            ' string equality on InitValue(0).
            If InitValue(0) = "HGM9560" Or InitValue(0) = "HGM9580" Then
                ' With InitValue(0) equal to HGM9580, index 22 reads 母排过压停机. With HGM9120 or any
                ' other string, the same index gets 发电过压停机 from the Else arm. The comparison is
                ' exact text equality, so a model string that differs in any character, such as an
                ' added space, falls to the generator wording.
                GetActionName(i + 4) = "母排过频停机"
                GetActionName(i + 5) = "母排欠频停机"
                GetActionName(i + 6) = "母排过压停机"
                GetActionName(i + 7) = "母排欠压停机"
            Else
                GetActionName(i + 4) = "发电过频停机"
                GetActionName(i + 5) = "发电欠频停机"
                GetActionName(i + 6) = "发电过压停机"
                GetActionName(i + 7) = "发电欠压停机"
            End If

            ' Index 24 is the start failure name for every model. It sits between the two busbar
            ' tests, so the same model check is made twice: once for 20 to 23 and once for 25
            ' below. A change to the list of busbar models has to touch both tests, or 20 to 23
            ' and 25 will disagree.
            GetActionName(i + 8) = "起动失败报警"
            ' Same model split as above, applied to the overcurrent bit at index 25.
            If InitValue(0) = "HGM9560" Or InitValue(0) = "HGM9580" Then
                GetActionName(i + 9) = "母排过流停机"
            Else
                GetActionName(i + 9) = "发电过流停机"
            End If

            ' In the shutdown group, the maintenance wording is chosen from the model string in
            ' InitValue(0). The trip groups at 192 and 256 choose the same kind of wording from
            ' RealTimeData(170) instead, so the two sources can pick different wording for the
            ' same controller.
            If InitValue(0) = "HGM9310MPU(CAN)" Or InitValue(0) = "HGM9320MPU(CAN)" Then
                ' The two MPU(CAN) strings get a numbered maintenance 1 label at 26, matching the
                ' numbered maintenance 2 and 3 names that come later at 160 and 161. All other
                ' strings get the unnumbered shutdown wording and still receive maintenance 2 and
                ' 3 at 160 and 161, because those later writes have no model test.
                GetActionName(i + 10) = "维护1时间到"
            Else
                GetActionName(i + 10) = "维护时间到停机"
            End If

            ' Offsets 11 to 15 (27 to 31) are fixed for every model. Offsets 14 and 15 name the
            ' input-driven high temperature and low oil pressure shutdowns. Their sensor-driven
            ' counterparts are at 41 and 46, so the same physical condition has two separate bits
            ' with different labels.
            GetActionName(i + 11) = "ECU报警停机"
            GetActionName(i + 12) = "逆功率报警停机"
            GetActionName(i + 13) = "过功率报警停机"
            GetActionName(i + 14) = "温度高输入报警停机"
            GetActionName(i + 15) = "油压低输入报警停机"

            ' Group 2 covers indices 32 to 47.
            i = i + 16
            ' Group 32 mixes fixed names with two model tests: the busbar test at 35 and 36, and
            ' the fuel leak test at 39. Offset 15 (47) is reserved for every model, so no label in
            ' this group depends on RealTimeData(170).
            GetActionName(i + 0) = "ECU通信失败报警停机"
            GetActionName(i + 1) = "MSC ID错误报警停机"
            GetActionName(i + 2) = "电压总线错误报警停机"
            If InitValue(0) = "HGM9560" Or InitValue(0) = "HGM9580" Then
                ' On the busbar models both phase sequence names move one level: 35 names the
                ' busbar and 36 the mains bus. Every other model names the generator at 35 and the
                ' voltage bus at 36. The two writes stay together in each arm, so 35 and 36 always
                ' come from the same arm.
                GetActionName(i + 3) = "母排相序错误报警停机"
                GetActionName(i + 4) = "市电总线相序错误停机"
            Else
                GetActionName(i + 3) = "发电相序错误报警停机"
                GetActionName(i + 4) = "电压总线相序错误停机"
            End If

            GetActionName(i + 5) = "电流不平衡报警停机"
            GetActionName(i + 6) = "接地故障报警停机"
            ' On HGM9120, offset 7 (index 39) names a fuel leak fault. Every other model names
            ' loss of excitation at the same bit.
            If InitValue(0) = "HGM9120" Then
                GetActionName(i + 7) = "燃油泄漏故障"
            Else
                GetActionName(i + 7) = "失磁故障报警停机"
            End If

            ' Temperature takes 40 to 42 and oil pressure takes 44 to 46, each in the order open,
            ' high, low. Offset 11 (43) sits between them with the MSC priority name, so the two
            ' sensor triples are not contiguous. Code that steps through them by a fixed stride of
            ' three would land on 43.
            GetActionName(i + 8) = "温度开路停机"
            GetActionName(i + 9) = "温度高报警停机"
            GetActionName(i + 10) = "温度低报警停机"
            GetActionName(i + 11) = "MSC优先级错误报警停机"
            GetActionName(i + 12) = "油压开路停机"
            GetActionName(i + 13) = "油压高报警停机"
            GetActionName(i + 14) = "油压低报警停机"
            GetActionName(i + 15) = "保留"

            ' Group 3 covers indices 48 to 63. Offset 3 is reserved for every model.
            i = i + 16
            ' Liquid level uses the same open, high, low order at 48 to 50 that temperature and
            ' oil pressure use in group 32. Offset 3 (51) stays reserved, so the level triple is
            ' followed by a gap before the model-dependent sensors start at 52.
            GetActionName(i + 0) = "液位开路停机"
            GetActionName(i + 1) = "液位高报警停机"
            GetActionName(i + 2) = "液位低报警停机"
            GetActionName(i + 3) = "保留"
            ' HGM9120 puts oil and canopy temperature at offsets 4 to 11 and programmable sensor 1
            ' at offsets 12 to 14. Other models use those slots for programmable sensors 1 to 3.
            ' In both layouts offsets 7, 11 and 15 stay reserved, so each sensor takes open, high,
            ' low and one reserved slot.
            If InitValue(0) = "HGM9120" Then
                ' On HGM9120 oil temperature takes 52 to 54, canopy temperature 56 to 58 and
                ' programmable sensor 1 60 to 62. That model's programmable sensor 2 does not fit
                ' in this group and continues at 64 to 66. Sensor 2's names therefore belong to
                ' the next group even though they are a continuation of this one.
                GetActionName(i + 4) = "油温传感器开路停机"
                GetActionName(i + 5) = "油温高停机"
                GetActionName(i + 6) = "油温低停机"
                GetActionName(i + 7) = "保留"
                GetActionName(i + 8) = "箱温传感器开路停机"
                GetActionName(i + 9) = "箱温高停机"
                GetActionName(i + 10) = "箱温低停机"
                GetActionName(i + 11) = "保留"
                GetActionName(i + 12) = "可编程1开路停机"
                GetActionName(i + 13) = "可编程1高停机"
                GetActionName(i + 14) = "可编程1低停机"
                GetActionName(i + 15) = "保留"
            Else
                ' For other models, programmable sensor n open sits at 52 + 4 × (n − 1), high one
                ' above it and low two above it. Sensor 2 open is at 56, and sensor 3 low is at 60
                ' + 2 = 62.
                GetActionName(i + 4) = "可编程1开路停机"
                GetActionName(i + 5) = "可编程1高停机"
                GetActionName(i + 6) = "可编程1低停机"
                GetActionName(i + 7) = "保留"
                GetActionName(i + 8) = "可编程2开路停机"
                GetActionName(i + 9) = "可编程2高停机"
                GetActionName(i + 10) = "可编程2低停机"
                GetActionName(i + 11) = "保留"
                GetActionName(i + 12) = "可编程3开路停机"
                GetActionName(i + 13) = "可编程3高停机"
                GetActionName(i + 14) = "可编程3低停机"
                GetActionName(i + 15) = "保留"
            End If


            ' Group 4 starts at 64. On HGM9120 offsets 0 to 2 carry programmable sensor 2. Other
            ' models start expansion input module 1 there. Offsets 3 onward are module 1 names on
            ' every model, so on HGM9120 this group mixes both.
            i = i + 16
            If InitValue(0) = "HGM9120" Then
                ' On HGM9120, 64 to 66 carry programmable sensor 2. So on that model those three
                ' slots hold no module 1 communication failure, exhaust temperature or sensor 15
                ' open name. The module 1 names from sensor 15 high at 67 onward are still written
                ' below, because they sit outside this If.
                GetActionName(i + 0) = "可编程2开路报警停机"
                GetActionName(i + 1) = "可编程2高报警停机"
                GetActionName(i + 2) = "可编程2低报警停机"
            Else
                ' Other models start input module 1 here: communication failure at 64, exhaust
                ' temperature high at 65, and sensor 15 open at 66. Index 66 is where the
                ' three-slots-per-sensor formula in the comment below begins.
                GetActionName(i + 0) = "输入模块1通信失败"
                GetActionName(i + 1) = "输入模块1排气温度高"
                GetActionName(i + 2) = "输入模块1传感器15开路"
            End If
            ' Module 1 sensors 15 to 24 each take three slots (open, high, low): index = 66 + 3 ×
            ' (s − 15) + k, with k = 0 for open, 1 for high and 2 for low. Sensor 19 open is 78,
            ' and sensor 24 low is 95, the last slot of the next group.
            GetActionName(i + 3) = "输入模块1传感器15高"
            GetActionName(i + 4) = "输入模块1传感器15低"
            GetActionName(i + 5) = "输入模块1传感器16开路"
            GetActionName(i + 6) = "输入模块1传感器16高"
            GetActionName(i + 7) = "输入模块1传感器16低"
            GetActionName(i + 8) = "输入模块1传感器17开路"
            GetActionName(i + 9) = "输入模块1传感器17高"

            ' Worked check of the module 1 formula: sensor 17 low is 66 + 3 × (17 − 15) + 2 = 74,
            ' which is offset 10 of group 64, the slot written here.
            GetActionName(i + 10) = "输入模块1传感器17低"
            GetActionName(i + 11) = "输入模块1传感器18开路"
            GetActionName(i + 12) = "输入模块1传感器18高"
            GetActionName(i + 13) = "输入模块1传感器18低"
            GetActionName(i + 14) = "输入模块1传感器19开路"
            GetActionName(i + 15) = "输入模块1传感器19高"


            ' Group 5 covers 80 to 95 and continues module 1 from sensor 19 low.
            i = i + 16
            ' One sensor's three names can straddle a group boundary. Sensor 19 open and high are
            ' at 78 and 79 in group 64, and its low name is here at 80, the first slot of group
            ' 80.
            GetActionName(i + 0) = "输入模块1传感器19低"
            GetActionName(i + 1) = "输入模块1传感器20开路"
            GetActionName(i + 2) = "输入模块1传感器20高"
            GetActionName(i + 3) = "输入模块1传感器20低"
            GetActionName(i + 4) = "输入模块1传感器21开路"
            GetActionName(i + 5) = "输入模块1传感器21高"
            GetActionName(i + 6) = "输入模块1传感器21低"
            GetActionName(i + 7) = "输入模块1传感器22开路"
            GetActionName(i + 8) = "输入模块1传感器22高"
            GetActionName(i + 9) = "输入模块1传感器22低"

            ' Sensor 23 open is at 66 + 3 × 8 + 0 = 90, which is offset 10 of group 80. Module 1
            ' ends with sensor 24 low at 95 and leaves no reserved slot in this group.
            GetActionName(i + 10) = "输入模块1传感器23开路"
            GetActionName(i + 11) = "输入模块1传感器23高"
            GetActionName(i + 12) = "输入模块1传感器23低"
            GetActionName(i + 13) = "输入模块1传感器24开路"
            GetActionName(i + 14) = "输入模块1传感器24高"
            GetActionName(i + 15) = "输入模块1传感器24低"


            ' Group 6 starts module 2 at 96: communication failure at 96, exhaust temperature at
            ' 97, and sensor s at 98 + 3 × (s − 15) + k. Sensor 24 low ends at 127.
            i = i + 16
            ' Module 2 repeats module 1's layout 32 slots higher. The communication failure moves
            ' from 64 to 96, and each sensor name sits 32 above its module 1 twin, for example
            ' sensor 15 open at 66 and 98. Module 2 has no HGM9120 variant, so 96 to 98 hold
            ' module 2 names on every model.
            GetActionName(i + 0) = "输入模块2通信失败"
            GetActionName(i + 1) = "输入模块2排气温度高"
            GetActionName(i + 2) = "输入模块2传感器15开路"
            GetActionName(i + 3) = "输入模块2传感器15高"
            GetActionName(i + 4) = "输入模块2传感器15低"
            GetActionName(i + 5) = "输入模块2传感器16开路"
            GetActionName(i + 6) = "输入模块2传感器16高"
            GetActionName(i + 7) = "输入模块2传感器16低"
            GetActionName(i + 8) = "输入模块2传感器17开路"
            GetActionName(i + 9) = "输入模块2传感器17高"

            ' Module 2 sensor 17 low works out to 98 + 3 × 2 + 2 = 106, offset 10 of group 96.
            GetActionName(i + 10) = "输入模块2传感器17低"
            GetActionName(i + 11) = "输入模块2传感器18开路"
            GetActionName(i + 12) = "输入模块2传感器18高"
            GetActionName(i + 13) = "输入模块2传感器18低"
            GetActionName(i + 14) = "输入模块2传感器19开路"
            GetActionName(i + 15) = "输入模块2传感器19高"

            ' Group 112 finishes module 2, from sensor 19 low at 112 to sensor 24 low at 127. All
            ' sixteen offsets are written, so nothing from 64 to 127 is left Nothing in this
            ' branch.
            i = i + 16
            GetActionName(i + 0) = "输入模块2传感器19低"
            GetActionName(i + 1) = "输入模块2传感器20开路"
            GetActionName(i + 2) = "输入模块2传感器20高"
            GetActionName(i + 3) = "输入模块2传感器20低"
            GetActionName(i + 4) = "输入模块2传感器21开路"
            GetActionName(i + 5) = "输入模块2传感器21高"
            GetActionName(i + 6) = "输入模块2传感器21低"
            GetActionName(i + 7) = "输入模块2传感器22开路"
            GetActionName(i + 8) = "输入模块2传感器22高"
            GetActionName(i + 9) = "输入模块2传感器22低"

            ' Module 2 sensor 23 open is at 98 + 3 × 8 = 122. That is module 1's 90 plus 32, as
            ' the shared layout requires.
            GetActionName(i + 10) = "输入模块2传感器23开路"
            GetActionName(i + 11) = "输入模块2传感器23高"
            GetActionName(i + 12) = "输入模块2传感器23低"
            GetActionName(i + 13) = "输入模块2传感器24开路"
            GetActionName(i + 14) = "输入模块2传感器24高"
            GetActionName(i + 15) = "输入模块2传感器24低"

            ' str is declared inside this branch. The other two language branches each declare
            ' their own, which VB allows because each If block has its own scope.
            Dim str As String
            i = i + 16
            ' i is 128 here. The twelve input names go wherever JianKong9 places them in this
            ' group.
            For j As Integer = 1 To 12
                ' The & operator writes j as plain decimal digits, so j = 1 gives 输入口1停机 and j =
                ' 12 gives 输入口12停机. The JianKong9 member names must use exactly those digits, with
                ' no padding, for [Enum].Parse to find them.
                str = "输入口" & j & "停机"
                ' The enum member name does two jobs here: it is the lookup key, and in this
                ' branch it is also the stored label. [Enum].Parse throws ArgumentException when
                ' JianKong9 has no member with exactly that name. That ends the Sub and leaves
                ' every later slot Nothing. CInt turns the parsed member into its numeric value,
                ' which becomes the bit offset inside group 128. For example, a member value of 2
                ' puts its label at index 130.
                GetActionName(i + CInt([Enum].Parse(GetType(JianKong9), str))) = str
            Next
            ' These HGM9120 names come after the loop so that they replace whatever the loop wrote
            ' at offsets 3 to 5 (indices 131 to 133). If this If moved above the loop, the generic
            ' input names would win.
            If InitValue(0) = "HGM9120" Then
                ' The override replaces only 131 to 133. The loop's names at every other offset
                ' JianKong9 chose remain. So on HGM9120, the inputs whose members map to offsets
                ' 3, 4 and 5 lose their generic labels, and the other inputs keep theirs.
                GetActionName(i + 3) = "温度高停机(IN)"
                GetActionName(i + 4) = "油压低停机(IN)"
                GetActionName(i + 5) = "液位低停机(IN)"
            End If
            ' Offsets 12 to 15 (indices 140 to 143) hold PLC functions 1 to 4. They are written
            ' after the loop, so they win over any input name the enum maps onto them.
            GetActionName(i + 12) = "PLC功能1"
            GetActionName(i + 13) = "PLC功能2"
            GetActionName(i + 14) = "PLC功能3"
            GetActionName(i + 15) = "PLC功能4"

            i = i + 16
            For j As Integer = 0 To 15
                ' Continues the PLC numbering at index 144: j = 0 writes function 5 at 144, and j
                ' = 15 writes function 20 at 159. Functions 1 to 20 therefore occupy indices 140
                ' to 159 with no gap.
                GetActionName(i + 0 + j) = "PLC功能" & (j + 5)
            Next
            ' Group 160 puts maintenance 2 and 3 and the expansion communication failures at
            ' offsets 0 to 3. Expansion inputs 1 to 12 follow through Jiankong11.
            i = i + 16
            ' Maintenance 2 and 3 at 160 and 161 have no model test. Every model gets them,
            ' including those that keep the unnumbered maintenance name at 26.
            GetActionName(i + 0) = "维护2时间到"
            GetActionName(i + 1) = "维护3时间到"
            ' The expansion switch input and output communication failures at 162 and 163 appear
            ' again at 206 and 207, 270 and 271, 433 and 434, and 538 and 539. Each alarm class
            ' therefore has its own pair of bits. Changing the wording in one place leaves the
            ' other copies unchanged.
            GetActionName(i + 2) = "扩展开关输入通信失败"
            GetActionName(i + 3) = "扩展开关输出通信失败"

            ' The fixed names at offsets 0 to 3 are written before this loop. If Jiankong11 maps
            ' any input onto those offsets, the input name replaces them.
            For j As Integer = 1 To 12
                ' Inputs 1 to 12 use keys 扩展开关输入1 to 扩展开关输入12 in Jiankong11. Inputs 13 to 16 reuse
                ' the same key text but go through Jiankong12, so the value of a member decides
                ' only the offset within the group it was looked up for.
                str = "扩展开关输入" & j
                GetActionName(i + CInt([Enum].Parse(GetType(Jiankong11), str))) = str
            Next
            i = i + 16
            ' Inputs 13 to 16 belong to group 176 and are looked up in Jiankong12, so 12 + 4
            ' covers all sixteen expansion inputs across two groups.
            For j As Integer = 13 To 16
                str = "扩展开关输入" & j
                GetActionName(i + CInt([Enum].Parse(GetType(Jiankong12), str))) = str
            Next
            ' These fixed names at offsets 4 to 11 come after the loop, so they win on any overlap
            ' with it.
            GetActionName(i + 4) = "输入模块1缸体温差大"
            GetActionName(i + 5) = "输入模块1缸温高"

            GetActionName(i + 6) = "输入模块2缸体温差大"
            GetActionName(i + 7) = "输入模块2缸温高"


            ' Offsets 8 to 11 (184 to 187) are fixed for every model. Index 187 names AIN8
            ' communication failure for the shutdown class, and the warning class has its own copy
            ' at 463. Both are separate from the AIN8 sensor names at 768 and above.
            GetActionName(i + 8) = "水位低报警停机"
            GetActionName(i + 9) = "爆震报警停机"
            GetActionName(i + 10) = "燃气泄漏报警停机"
            GetActionName(i + 11) = "AIN8通讯失败"

            ' The keys 保留10 to 保留13 only locate slots in Jiankong12, and every one of them gets
            ' the plain reserved label. Jiankong12 must still hold those four members, or Parse
            ' throws.
            For j As Integer = 10 To 13
                ' These keys start at 保留10, not 保留1. JianKong44 and JianKong45 later use 保留1
                ' upward without clashing, because each lookup searches only the members of the
                ' enum type passed to Parse.
                str = "保留" & j
                GetActionName(i + CInt([Enum].Parse(GetType(Jiankong12), str))) = "保留"
            Next
            ' Group 192 starts the trip-and-stop names.
            i = i + 16
            ' Index 192 opens the trip-and-stop class with overcurrent. Unlike index 25, this
            ' label has no busbar test, so it reads the same on every model.
            GetActionName(i + 0) = "过流跳闸停机"
            ' The label depends on the value in RealTimeData(170) when this Sub runs, compared
            ' with 9311 or 9321. Once written, the name does not follow later changes to that
            ' value. AlarmName has to run again to pick up the other wording.
            If RealTimeData(170) = 9311 Or RealTimeData(170) = 9321 Then
                GetActionName(i + 1) = "维护1时间到"
            Else
                GetActionName(i + 1) = "维护时间到"
            End If

            ' Reverse and over power at 194 and 195 mirror the shutdown names at 28 and 29 with
            ' trip-and-stop wording. They are written before the Jiankong13 loop, so a member
            ' valued 2 or 3 would replace them.
            GetActionName(i + 2) = "逆功率跳闸停机"
            GetActionName(i + 3) = "过功率跳闸停机"
            ' Input trip names are placed by Jiankong13. A missing member throws, just as in the
            ' shutdown group.
            For j As Integer = 1 To 10
                ' The key ends in 跳闸停机, not the 停机 used with JianKong9. So input j has one bit
                ' among the shutdowns in group 128 and another here, each found in its own enum.
                str = "输入口" & j & "跳闸停机"
                GetActionName(i + CInt([Enum].Parse(GetType(Jiankong13), str))) = str
            Next

            ' Offsets 14 and 15 come after the Jiankong13 loop, so they replace any input label
            ' the loop placed at 206 or 207.
            GetActionName(i + 14) = "扩展开关输入通信失败"
            GetActionName(i + 15) = "扩展开关输出通信失败"
            ' The HGM9120 override runs after the loop and after offsets 14 and 15, so its names
            ' at offsets 7 to 9 (199 to 201) replace what the loop wrote there.
            If InitValue(0) = "HGM9120" Then
                GetActionName(i + 7) = "温度高跳闸停机(IN)"
                GetActionName(i + 8) = "油压低跳闸停机(IN)"
                GetActionName(i + 9) = "液位低跳闸停机(IN)"
            End If
            ' The trip group keeps its own PLC list starting again at function 1. Functions 1 to
            ' 16 occupy 208 to 223, and 17 to 20 follow at 224 to 227.
            i = i + 16
            For j As Integer = 0 To 15
                ' j = 0 writes function 1 at 208 and j = 15 writes function 16 at 223. The loop
                ' fills group 208 completely, so no earlier write in that group survives.
                GetActionName(i + 0 + j) = "PLC功能" & (j + 1)
            Next

            i = i + 16
            ' Functions 17 to 20 use literal offsets 0 to 3 (224 to 227) instead of a loop,
            ' continuing the count straight on from 223.
            GetActionName(i + 0) = "PLC功能17"
            GetActionName(i + 1) = "PLC功能18"
            GetActionName(i + 2) = "PLC功能19"
            GetActionName(i + 3) = "PLC功能20"
            ' Maintenance 2 and 3 at 228 and 229 are written before the JianKong15 loop, so a
            ' JianKong15 member valued 4 or 5 would replace them. Offsets 0 to 3 are exposed the
            ' same way to members valued 0 to 3.
            GetActionName(i + 4) = "维护2时间到"
            GetActionName(i + 5) = "维护3时间到"
            ' Expansion inputs 1 to 10 are placed by JianKong15 in group 224, after maintenance 2
            ' and 3 at 228 and 229.
            For j As Integer = 1 To 10
                str = "扩展开关输入" & j
                GetActionName(i + CInt([Enum].Parse(GetType(JianKong15), str))) = str
            Next
            ' Group 240 holds expansion inputs 11 to 16 through Jiankong16, then the mains trip
            ' names.
            i = i + 16
            ' Six keys (inputs 11 to 16) go through Jiankong16. Every fixed name from offset 6
            ' upward is written after this loop and takes any slot the loop shared with it.
            ' Offsets 3 to 5 also get replaced for models outside the four-model list.
            For j As Integer = 11 To 16
                str = "扩展开关输入" & j
                GetActionName(i + CInt([Enum].Parse(GetType(Jiankong16), str))) = str
            Next
            ' For the four listed models the Then part is empty. Offsets 3 to 5 (indices 243 to
            ' 245) then keep whatever the loop above wrote there, or Nothing if it wrote none.
            ' Every other model overwrites them with the three names below.
            If InitValue(0) = "HGM9510" Or InitValue(0) = "HGM9520" Or InitValue(0) = "HGM9530" Or InitValue(0) = "HGM9540" Then '单
            Else
                ' For models outside the list, 243 to 245 receive the mains export limit, bus
                ' capacity and minimum sets names after the loop has run, so these names replace
                ' anything the loop placed there.
                GetActionName(i + 3) = "市电输出功率限制"
                GetActionName(i + 4) = "母排容量不足"
                GetActionName(i + 5) = "最少开机数没达到"
            End If

            ' Offsets 6 to 14 (246 to 254) are mains protection and fault trip names, fixed for
            ' every model. Written after the Jiankong16 loop, they win any overlap with it.
            GetActionName(i + 6) = "市电过频跳闸停机"
            GetActionName(i + 7) = "市电欠频跳闸停机"
            GetActionName(i + 8) = "市电过压跳闸停机"
            GetActionName(i + 9) = "市电欠压跳闸停机"
            GetActionName(i + 10) = "市电频率变化跳闸停机"
            GetActionName(i + 11) = "市电矢量漂移跳闸停机"
            GetActionName(i + 12) = "同步失败跳闸停机"
            GetActionName(i + 13) = "失磁故障跳闸停机"
            GetActionName(i + 14) = "接地故障跳闸停机"
            ' On HGM9120 offset 15 (index 255) names a fuel leak. Other models name current
            ' imbalance.
            If InitValue(0) = "HGM9120" Then
                GetActionName(i + 15) = "燃油泄漏跳闸停机"
            Else
                GetActionName(i + 15) = "电流不平衡跳闸停机"
            End If

            ' Group 256 holds trip-without-stop names. Offset 1 depends on RealTimeData(170), just
            ' like index 193.
            i = i + 16
            ' Offset 0 (256) is not set before this test. Both arms of the HGM9580 test below
            ' write it, so its wording depends on the model, while offset 1 depends on
            ' RealTimeData(170).
            If RealTimeData(170) = 9311 Or RealTimeData(170) = 9321 Then
                GetActionName(i + 1) = "维护1时间到"
            Else
                GetActionName(i + 1) = "维护时间到"
            End If
            ' Reverse and over power at 258 and 259 carry no trip suffix in this class, unlike 194
            ' and 195. Only the index says whether the bit belongs to the trip-and-stop class or
            ' the trip-without-stop class.
            GetActionName(i + 2) = "逆功率"
            GetActionName(i + 3) = "过功率"

            ' For HGM9580 the stored label drops the no-stop wording, but the key keeps 跳闸不停机
            ' because that is the JianKong17 member name. For other models the label equals the
            ' key.
            If InitValue(0) = "HGM9580" Then
                ' HGM9580 gets the short 过流跳闸 at 256, matching the shortened input labels its loop
                ' writes. Every other model gets 过流跳闸不停机 at the same index.
                GetActionName(i + 0) = "过流跳闸"
                For j As Integer = 1 To 10
                    str = "输入口" & j & "跳闸不停机"
                    GetActionName(i + CInt([Enum].Parse(GetType(JianKong17), str))) = "输入口" & j & "跳闸"
                Next
                GetActionName(i + 14) = "扩展开关输入通信失败"
                GetActionName(i + 15) = "扩展开关输出通信失败"
            Else
                ' Outside HGM9580 the stored label equals its JianKong17 key. For example, j = 4
                ' stores 输入口4跳闸不停机 at the offset that member gives.
                GetActionName(i + 0) = "过流跳闸不停机"
                For j As Integer = 1 To 10
                    str = "输入口" & j & "跳闸不停机"
                    GetActionName(i + CInt([Enum].Parse(GetType(JianKong17), str))) = str
                Next
                GetActionName(i + 14) = "扩展开关输入通信失败"
                GetActionName(i + 15) = "扩展开关输出通信失败"
            End If
            ' This runs after both arms of the HGM9580 test, so on HGM9120 offsets 7 to 9 (263 to
            ' 265) always end with these names.
            If InitValue(0) = "HGM9120" Then
                GetActionName(i + 7) = "温度高跳闸不停机(IN)"
                GetActionName(i + 8) = "油压低跳闸不停机(IN)"
                GetActionName(i + 9) = "液位低跳闸不停机(IN)"
            End If
            ' Group 272 holds PLC functions 1 to 16 for the trip-without-stop list, and group 288
            ' holds 17 to 20.
            i = i + 16
            For j As Integer = 0 To 15
                ' j = 0 writes function 1 at 272 and j = 15 writes function 16 at 287. The
                ' trip-without-stop PLC list thus starts its numbering at 1 again, like the
                ' trip-and-stop list at 208.
                GetActionName(i + 0 + j) = "PLC功能" & (j + 1)
            Next
            i = i + 16
            ' Functions 17 to 20 take 288 to 291. The trip-without-stop class therefore repeats
            ' the trip-and-stop PLC layout of 208 to 227 exactly 64 slots later.
            GetActionName(i + 0) = "PLC功能17"
            GetActionName(i + 1) = "PLC功能18"
            GetActionName(i + 2) = "PLC功能19"
            GetActionName(i + 3) = "PLC功能20"
            ' Maintenance 2 and 3 at 292 and 293 come before the Jiankong19 loop, so a Jiankong19
            ' member valued 4 or 5 replaces them, as in group 224.
            GetActionName(i + 4) = "维护2时间到"
            GetActionName(i + 5) = "维护3时间到"

            ' Expansion inputs 1 to 10 are placed by Jiankong19. Maintenance 2 and 3 are already
            ' at 292 and 293.
            For j As Integer = 1 To 10
                str = "扩展开关输入" & j
                ' Jiankong19 uses the same key text as JianKong15, but the two are separate enum
                ' types. The same input number can therefore sit at one offset in group 224 and
                ' another in group 288.
                GetActionName(i + CInt([Enum].Parse(GetType(Jiankong19), str))) = str
            Next
            ' Group 304 holds inputs 11 to 16 through JianKong20, then bus and mains names.
            i = i + 16
            For j As Integer = 11 To 16
                str = "扩展开关输入" & j
                ' JianKong20 places inputs 11 to 16 in group 304. Its values can differ from those
                ' of Jiankong16, which places the same inputs in group 240.
                GetActionName(i + CInt([Enum].Parse(GetType(JianKong20), str))) = str
            Next

            ' For the four listed models offsets 3 to 5 (307 to 309) keep only what the loop
            ' wrote, or Nothing.
            If InitValue(0) = "HGM9520" Or InitValue(0) = "HGM9510" Or InitValue(0) = "HGM9530" Or InitValue(0) = "HGM9540" Then '单
            Else
                ' For models outside the list, the MSC ID, voltage bus and busbar 1 phase sequence
                ' names replace whatever the JianKong20 loop wrote at 307 to 309.
                GetActionName(i + 3) = "MSC ID错误"
                GetActionName(i + 4) = "电压总线错误"
                GetActionName(i + 5) = "母排1相序错误"
            End If
            ' Busbar 2 phase sequence at 310 is written for every model, including the four listed
            ' models that leave 307 to 309 to the loop.
            GetActionName(i + 6) = "母排2相序错误"


            ' Index 311 names the mains export limit for every model. The same text appears at 243
            ' only for models outside the four-model list, and at 351 only for the two busbar
            ' models.
            GetActionName(i + 7) = "市电输出功率限制"
            ' This test lists HGM9560 alone, unlike the breaker test below, which also lists
            ' HGM9580. So on HGM9580 index 312 gets the generator capacity wording.
            If InitValue(0) = "HGM9560" Then
                GetActionName(i + 8) = "母排容量不足"
            Else
                GetActionName(i + 8) = "发电容量不足"
            End If

            ' Index 313 names mains breaker failure for every model. Index 314 below follows the
            ' busbar test.
            GetActionName(i + 9) = "市电开关失败"
            ' Both busbar models get bus breaker wording at index 314.
            If InitValue(0) = "HGM9560" Or InitValue(0) = "HGM9580" Then
                GetActionName(i + 10) = "母排开关失败"
            Else
                GetActionName(i + 10) = "发电开关失败"
            End If

            ' Offsets 11 to 15 (315 to 319) use three wordings. HGM9580 gets trip names without
            ' the no-stop suffix. HGM9120 gets a fuel leak name at offset 14. Every other model
            ' gets current imbalance there.
            If InitValue(0) = "HGM9580" Then
                ' HGM9580 names at 315 to 319 use the plain trip suffix, matching its shortened
                ' labels at 256 and in its JianKong17 loop.
                GetActionName(i + 11) = "MSC模块少跳闸"
                GetActionName(i + 12) = "失磁故障跳闸"
                GetActionName(i + 13) = "接地故障跳闸"
                GetActionName(i + 14) = "电流不平衡跳闸"
                GetActionName(i + 15) = "同步失败跳闸"
            ElseIf InitValue(0) = "HGM9120" Then
                ' The HGM9120 arm differs from the default arm only at offset 14 (318), where fuel
                ' leak replaces current imbalance. The other four names are the same text in both
                ' arms.
                GetActionName(i + 11) = "MSC模块少跳闸不停机"
                GetActionName(i + 12) = "失磁故障跳闸不停机"
                GetActionName(i + 13) = "接地故障跳闸不停机"
                GetActionName(i + 14) = "燃油泄漏跳闸不停机"
                GetActionName(i + 15) = "同步失败跳闸不停机"
            Else
                GetActionName(i + 11) = "MSC模块少跳闸不停机"
                GetActionName(i + 12) = "失磁故障跳闸不停机"
                GetActionName(i + 13) = "接地故障跳闸不停机"
                GetActionName(i + 14) = "电流不平衡跳闸不停机"
                GetActionName(i + 15) = "同步失败跳闸不停机"
            End If

            '警告：

            i = i + 16
            ' Warning names begin at index 320. Indices 16 to 319 hold the shutdown and trip
            ' groups.
            GetActionName(i + 0) = "超速警告"
            ' The speed signal name at 322 has the same text as the shutdown name at 19. Only the
            ' index tells a speed signal shutdown from a speed signal warning.
            GetActionName(i + 1) = "欠速警告"
            GetActionName(i + 2) = "速度信号丢失"
            ' Busbar wording for offsets 3 to 7 (323 to 327) applies to HGM9560 and HGM9580 only.
            If InitValue(0) = "HGM9560" Or InitValue(0) = "HGM9580" Then
                ' Busbar models also get overcurrent inside this split, at 327. In the shutdown
                ' class the overcurrent name at 25 has its own separate busbar test.
                GetActionName(i + 3) = "母排过频警告"
                GetActionName(i + 4) = "母排欠频警告"
                GetActionName(i + 5) = "母排过压警告"
                GetActionName(i + 6) = "母排欠压警告"
                GetActionName(i + 7) = "母排过流警告"
            Else
                GetActionName(i + 3) = "发电过频警告"
                GetActionName(i + 4) = "发电欠频警告"
                GetActionName(i + 5) = "发电过压警告"
                GetActionName(i + 6) = "发电欠压警告"
                GetActionName(i + 7) = "发电过流警告"
            End If
            ' Offsets 8 to 15 (328 to 335) are fixed for every model. The maintenance warning at
            ' 332 has neither the MPU(CAN) test used at 26 nor the RealTimeData(170) test used at
            ' 193 and 257.
            GetActionName(i + 8) = "停机失败警告"
            GetActionName(i + 9) = "充电失败警告"
            GetActionName(i + 10) = "电池过压警告"
            GetActionName(i + 11) = "电池欠压警告"
            GetActionName(i + 12) = "维护时间到警告"
            GetActionName(i + 13) = "逆功率警告"
            GetActionName(i + 14) = "过功率警告"
            GetActionName(i + 15) = "ECU警告"

            ' Group 336 holds warnings for phase, breaker, temperature and oil pressure.
            i = i + 16
            If InitValue(0) = "HGM9560" Or InitValue(0) = "HGM9580" Then
                ' Group 336 applies the busbar test at 336 and 337, 343, 347 and 351, and the
                ' HGM9120 test at 341. Apart from those, indices 338 to 340, 342, 344 to 346 and
                ' 348 to 350 are fixed.
                GetActionName(i + 0) = "母排缺相警告"
                GetActionName(i + 1) = "母排逆相序警告"
            Else
                GetActionName(i + 0) = "发电缺相警告"
                GetActionName(i + 1) = "发电逆相序警告"
            End If
            GetActionName(i + 2) = "同步失败警告"
            GetActionName(i + 3) = "电流不平衡警告"
            GetActionName(i + 4) = "接地故障警告"
            If InitValue(0) = "HGM9120" Then
                GetActionName(i + 5) = "燃油泄漏警告"
            Else
                GetActionName(i + 5) = "失磁故障警告"
            End If
            GetActionName(i + 6) = "市电开关失败警告"
            If InitValue(0) = "HGM9560" Or InitValue(0) = "HGM9580" Then
                GetActionName(i + 7) = "母排开关失败警告"
            Else
                GetActionName(i + 7) = "发电开关失败警告"
            End If
            ' The temperature and oil pressure warnings keep the open, high, low order at 344 to
            ' 346 and 348 to 350, the same order as the shutdown names at 40 to 42 and 44 to 46,
            ' with one slot between the two triples.
            GetActionName(i + 8) = "温度传感器开路"
            GetActionName(i + 9) = "温度高警告"
            GetActionName(i + 10) = "温度低警告"
            ' Offsets 11 and 15 (347 and 351) change meaning by model. Busbar models show minimum
            ' sets and mains export power. Others show governor and AVR limits.
            If InitValue(0) = "HGM9560" Or InitValue(0) = "HGM9580" Then
                GetActionName(i + 11) = "最少开机数未到达"
            Else
                GetActionName(i + 11) = "GOV达到限制值"
            End If
            GetActionName(i + 12) = "油压传感器开路"
            GetActionName(i + 13) = "油压高警告"
            GetActionName(i + 14) = "油压低警告"
            If InitValue(0) = "HGM9560" Or InitValue(0) = "HGM9580" Then
                GetActionName(i + 15) = "市电输出功率限制"
            Else
                GetActionName(i + 15) = "AVR达到限制值"
            End If


            ' Group 352. Offset 3 (355) names busbar capacity on every model.
            i = i + 16
            ' The level warnings at 352 to 354 follow the open, high, low order of the level
            ' shutdown names at 48 to 50.
            GetActionName(i + 0) = "液位传感器开路"
            GetActionName(i + 1) = "液位高警告"
            GetActionName(i + 2) = "液位低警告"
            ' Index 355 names bus capacity on every model, while its shutdown twin, offset 3 of
            ' group 48, is reserved. The two groups match in layout only from offset 4 onward.
            GetActionName(i + 3) = "母排容量不足"
            ' HGM9120 uses the same oil and canopy layout as the shutdown group at 52 to 63, with
            ' reserved slots at offsets 7, 11 and 15.
            If InitValue(0) = "HGM9120" Then
                GetActionName(i + 4) = "油温传感器开路"
                GetActionName(i + 5) = "油温高警告"
                GetActionName(i + 6) = "油温低警告"
                GetActionName(i + 7) = "保留"
                GetActionName(i + 8) = "箱温传感器开路"
                GetActionName(i + 9) = "箱温高警告"
                GetActionName(i + 10) = "箱温低警告"
                GetActionName(i + 11) = "保留"
                GetActionName(i + 12) = "可编程1开路"
                GetActionName(i + 13) = "可编程1高"
                GetActionName(i + 14) = "可编程1低"
                GetActionName(i + 15) = "保留"
            Else
                ' For other models, programmable sensor n open warning sits at 356 + 4 × (n − 1).
                ' Sensor 3 open is at 364 and sensor 3 low at 366.
                GetActionName(i + 4) = "可编程1开路"
                GetActionName(i + 5) = "可编程1高警告"
                GetActionName(i + 6) = "可编程1低警告"
                GetActionName(i + 7) = "保留"
                GetActionName(i + 8) = "可编程2开路"
                GetActionName(i + 9) = "可编程2高警告"
                GetActionName(i + 10) = "可编程2低警告"
                GetActionName(i + 11) = "保留"
                GetActionName(i + 12) = "可编程3开路"
                GetActionName(i + 13) = "可编程3高"
                GetActionName(i + 14) = "可编程3低"
                GetActionName(i + 15) = "保留"
            End If
            ' Group 368 mirrors group 64. HGM9120 uses offsets 0 to 2 for programmable sensor 2,
            ' and other models start input module 1 there.
            i = i + 16
            '警告：
            If InitValue(0) = "HGM9120" Then
                ' On HGM9120, 368 to 370 carry programmable sensor 2. This mirrors 64 to 66 in the
                ' shutdown class, 304 lower.
                GetActionName(i + 0) = "可编程2开路"
                GetActionName(i + 1) = "可编程2高警告"
                GetActionName(i + 2) = "可编程2低警告"
            Else
                GetActionName(i + 0) = "输入模块1通信失败"
                GetActionName(i + 1) = "输入模块1排气温度高"
                GetActionName(i + 2) = "输入模块1传感器15开路"
            End If
            ' From offset 3 the module 1 warning names follow the shutdown layout shifted by 304.
            ' Sensor s of kind k sits at 370 + 3 × (s − 15) + k, so sensor 20 open is at 370 + 15
            ' = 385.
            GetActionName(i + 3) = "输入模块1传感器15高"
            GetActionName(i + 4) = "输入模块1传感器15低"
            GetActionName(i + 5) = "输入模块1传感器16开路"
            GetActionName(i + 6) = "输入模块1传感器16高"
            GetActionName(i + 7) = "输入模块1传感器16低"
            GetActionName(i + 8) = "输入模块1传感器17开路"
            GetActionName(i + 9) = "输入模块1传感器17高"

            GetActionName(i + 10) = "输入模块1传感器17低"
            GetActionName(i + 11) = "输入模块1传感器18开路"
            GetActionName(i + 12) = "输入模块1传感器18高"
            GetActionName(i + 13) = "输入模块1传感器18低"
            GetActionName(i + 14) = "输入模块1传感器19开路"
            GetActionName(i + 15) = "输入模块1传感器19高"

            ' Groups 384 to 431 repeat the module 1 and module 2 layout of 80 to 127, at an offset
            ' of 304.
            i = i + 16
            GetActionName(i + 0) = "输入模块1传感器19低"
            GetActionName(i + 1) = "输入模块1传感器20开路"
            GetActionName(i + 2) = "输入模块1传感器20高"
            GetActionName(i + 3) = "输入模块1传感器20低"
            GetActionName(i + 4) = "输入模块1传感器21开路"
            GetActionName(i + 5) = "输入模块1传感器21高"
            GetActionName(i + 6) = "输入模块1传感器21低"
            GetActionName(i + 7) = "输入模块1传感器22开路"
            GetActionName(i + 8) = "输入模块1传感器22高"
            GetActionName(i + 9) = "输入模块1传感器22低"

            GetActionName(i + 10) = "输入模块1传感器23开路"
            GetActionName(i + 11) = "输入模块1传感器23高"
            GetActionName(i + 12) = "输入模块1传感器23低"
            GetActionName(i + 13) = "输入模块1传感器24开路"
            GetActionName(i + 14) = "输入模块1传感器24高"
            GetActionName(i + 15) = "输入模块1传感器24低"

            i = i + 16
            ' Module 2 warnings start at 400: communication failure at 400, exhaust temperature at
            ' 401, and sensor 15 open at 402. That is 304 above the module 2 shutdown names at 96
            ' to 98.
            GetActionName(i + 0) = "输入模块2通信失败"
            GetActionName(i + 1) = "输入模块2排气温度高"
            GetActionName(i + 2) = "输入模块2传感器15开路"
            GetActionName(i + 3) = "输入模块2传感器15高"
            GetActionName(i + 4) = "输入模块2传感器15低"
            GetActionName(i + 5) = "输入模块2传感器16开路"
            GetActionName(i + 6) = "输入模块2传感器16高"
            GetActionName(i + 7) = "输入模块2传感器16低"
            GetActionName(i + 8) = "输入模块2传感器17开路"
            GetActionName(i + 9) = "输入模块2传感器17高"

            GetActionName(i + 10) = "输入模块2传感器17低"
            GetActionName(i + 11) = "输入模块2传感器18开路"
            GetActionName(i + 12) = "输入模块2传感器18高"
            GetActionName(i + 13) = "输入模块2传感器18低"
            GetActionName(i + 14) = "输入模块2传感器19开路"
            GetActionName(i + 15) = "输入模块2传感器19高"

            i = i + 16
            ' Module 2 warnings end with sensor 24 low at 431, the last slot of group 416, which
            ' brings the warning copy of both modules to the same 64-slot size as the shutdown
            ' copy.
            GetActionName(i + 0) = "输入模块2传感器19低"
            GetActionName(i + 1) = "输入模块2传感器20开路"
            GetActionName(i + 2) = "输入模块2传感器20高"
            GetActionName(i + 3) = "输入模块2传感器20低"
            GetActionName(i + 4) = "输入模块2传感器21开路"
            GetActionName(i + 5) = "输入模块2传感器21高"
            GetActionName(i + 6) = "输入模块2传感器21低"
            GetActionName(i + 7) = "输入模块2传感器22开路"
            GetActionName(i + 8) = "输入模块2传感器22高"
            GetActionName(i + 9) = "输入模块2传感器22低"

            GetActionName(i + 10) = "输入模块2传感器23开路"
            GetActionName(i + 11) = "输入模块2传感器23高"
            GetActionName(i + 12) = "输入模块2传感器23低"
            GetActionName(i + 13) = "输入模块2传感器24开路"
            GetActionName(i + 14) = "输入模块2传感器24高"
            GetActionName(i + 15) = "输入模块2传感器24低"


            ' Group 432 holds GSM and expansion communication warnings at offsets 0 to 2.
            i = i + 16
            GetActionName(i + 0) = "GSM通信失败警告"
            GetActionName(i + 1) = "扩展开关输入通信失败"
            GetActionName(i + 2) = "扩展开关输出通信失败"

            ' Thirteen inputs are placed here by JianKong28 and three more in the next group,
            ' sixteen in all. The loop runs after offsets 0 to 2, so it wins on any overlap.
            For j As Integer = 1 To 13
                ' Key and label come from the same expression, so in this branch each stored label
                ' is its own JianKong28 member name, for example 扩展开关输入9.
                GetActionName(i + CInt([Enum].Parse(GetType(JianKong28), "扩展开关输入" & j))) = "扩展开关输入" & j
            Next
            ' Group 448 holds inputs 14 to 16 through JianKong29. The fixed mains names at offsets
            ' 3 to 15 come after the loop and win on overlap.
            i = i + 16
            For j As Integer = 14 To 16
                ' Every offset from 3 to 15 is rewritten just after this loop. So an input from
                ' JianKong29 can keep its label only at offsets 0 to 2 (448 to 450).
                GetActionName(i + CInt([Enum].Parse(GetType(JianKong29), "扩展开关输入" & j))) = "扩展开关输入" & j
            Next
            GetActionName(i + 3) = "市电过频警告"
            GetActionName(i + 4) = "市电欠频警告"
            GetActionName(i + 5) = "市电过压警告"
            GetActionName(i + 6) = "市电欠压警告"
            GetActionName(i + 7) = "市电频率变化警告"
            GetActionName(i + 8) = "市电矢量漂移警告"
            GetActionName(i + 9) = "频率误差大警告"
            GetActionName(i + 10) = "MSC模块少警告"
            ' Index 459 gets the text 保留1, not the plain 保留 written in other reserved slots.
            GetActionName(i + 11) = "保留1"
            ' Maintenance 1 to 3 warnings at 460 to 462 are numbered on every model, with no
            ' MPU(CAN) test. A second set with the same text sits at 496 to 498.
            GetActionName(i + 12) = "维护1时间到"
            GetActionName(i + 13) = "维护2时间到"
            GetActionName(i + 14) = "维护3时间到"
            GetActionName(i + 15) = "AIN8通信失败"

            ' Group 464 holds input warnings through JianKong30 and PLC functions 1 to 4 at 476 to
            ' 479.
            i = i + 16
            For j As Integer = 1 To 12
                ' The key ends in 警告, so each input has three separately placed bits across the
                ' table: shutdown through JianKong9, trip-and-stop through Jiankong13, and warning
                ' here through JianKong30.
                GetActionName(i + CInt([Enum].Parse(GetType(JianKong30), "输入口" & j & "警告"))) = "输入口" & j & "警告"
            Next
            ' Note that the HGM9120 overrides here sit at offsets 7 to 9 (471 to 473), not at 3 to
            ' 5 as in group 128.
            If InitValue(0) = "HGM9120" Then
                GetActionName(i + 7) = "温度高警告(IN)"
                GetActionName(i + 8) = "油压低警告(IN)"
                GetActionName(i + 9) = "液位低警告(IN)"
            End If
            ' PLC functions 1 to 4 at 476 to 479 come after both the loop and the HGM9120
            ' override. Any offset from 12 to 15 that JianKong30 gave an input ends with a PLC
            ' label.
            GetActionName(i + 12) = "PLC功能1"
            GetActionName(i + 13) = "PLC功能2"
            GetActionName(i + 14) = "PLC功能3"
            GetActionName(i + 15) = "PLC功能4"

            ' Functions 5 to 20 fill 480 to 495: j = 0 gives function 5 at 480.
            i = i + 16
            For j As Integer = 0 To 15
                GetActionName(i + 0 + j) = "PLC功能" & (j + 5)
            Next

            ' Group 496 holds maintenance 1 to 3 and GSM at offsets 0 to 3.
            i = i + 16
            ' Group 496 repeats maintenance 1 to 3 from 460 to 462, and the GSM failure from 432
            ' without the warning suffix. Same text, different bits.
            GetActionName(i + 0) = "维护1时间到"
            GetActionName(i + 1) = "维护2时间到"
            GetActionName(i + 2) = "维护3时间到"
            GetActionName(i + 3) = "GSM通信失败"
            For j As Integer = 0 To 11
                ' PLC functions start again at 1 from offset 4: j = 0 writes function 1 at index
                ' 500, and j = 11 writes function 12 at 511.
                GetActionName(i + 4 + j) = "PLC功能" & (j + 1)
            Next
            '报警
            i = i + 16
            ' i is 512 here. Functions 13 to 18 continue straight on from 511 and end at 517.
            GetActionName(i + 0) = "PLC功能13"
            GetActionName(i + 1) = "PLC功能14"
            GetActionName(i + 2) = "PLC功能15"
            GetActionName(i + 3) = "PLC功能16"
            GetActionName(i + 4) = "PLC功能17"
            GetActionName(i + 5) = "PLC功能18"
            ' The two MPU(CAN) models continue with PLC functions 19 and 20 at 518 and 519. Every
            ' other model puts auto-mode names there, so its list ends at function 18.
            If InitValue(0) = "HGM9310MPU(CAN)" Or InitValue(0) = "HGM9320MPU(CAN)" Then
                GetActionName(i + 6) = "PLC功能19"
                GetActionName(i + 7) = "PLC功能20"
            Else
                GetActionName(i + 6) = "自动模式输入"
                GetActionName(i + 7) = "自动模式失效"
            End If
            ' Offsets 8 to 15 (520 to 527) are fixed: GSM start inhibit, power management mode,
            ' three selective configuration names, and three indications. The indications at 525
            ' to 527 repeat the overcurrent, reverse power and over power wording with an
            ' indication suffix.
            GetActionName(i + 8) = "GSM禁止开机"
            GetActionName(i + 9) = "功率管理模式"
            GetActionName(i + 10) = "选择性配置1"
            GetActionName(i + 11) = "选择性配置2"
            GetActionName(i + 12) = "选择性配置3"
            GetActionName(i + 13) = "过流指示"
            GetActionName(i + 14) = "逆功率指示"
            GetActionName(i + 15) = "过功率指示"

            ' Group 528 holds input indications placed by JianKong34. The fixed names at offsets
            ' 10 to 15 follow the loop.
            i = i + 16
            For j As Integer = 1 To 10
                str = "输入口" & j & "指示"
                ' Keys end in 指示, so j = 10 gives 输入口10指示. The fixed names at offsets 10 to 15 are
                ' written after this loop, so a JianKong34 member valued 10 or more loses its
                ' label to them.
                GetActionName(i + CInt([Enum].Parse(GetType(JianKong34), str))) = str
            Next
            GetActionName(i + 10) = "扩展开关输入通信失败"
            GetActionName(i + 11) = "扩展开关输出通信失败"
            GetActionName(i + 12) = "保留"
            ' Indices 541 to 543 name loss of excitation, earth fault and current imbalance as
            ' plain status, with none of the alarm, trip or warning suffixes used for the same
            ' faults elsewhere.
            GetActionName(i + 13) = "失磁故障"
            GetActionName(i + 14) = "接地故障"
            GetActionName(i + 15) = "电流不平衡"

            i = i + 16
            ' isGSM defaults to False when omitted. It decides only offsets 0 to 7 (544 to 551):
            ' expansion inputs 1 to 8 without GSM, or mains and generator status names with GSM.
            If isGSM = False Then
                ' Without GSM, 544 to 551 name expansion inputs 1 to 8. Together with inputs 9 to
                ' 16 from the loop below, this group then lists all sixteen inputs.
                GetActionName(i + 0) = "扩展开关输入1"
                GetActionName(i + 1) = "扩展开关输入2"
                GetActionName(i + 2) = "扩展开关输入3"
                GetActionName(i + 3) = "扩展开关输入4"
                GetActionName(i + 4) = "扩展开关输入5"
                GetActionName(i + 5) = "扩展开关输入6"
                GetActionName(i + 6) = "扩展开关输入7"
                GetActionName(i + 7) = "扩展开关输入8"
            Else
                ' With GSM the same eight bits get mains, generator and auto mode status names.
                ' The JianKong35 loop for inputs 9 to 16 runs in both cases.
                GetActionName(i + 0) = "市电正常"
                GetActionName(i + 1) = "市电异常"
                GetActionName(i + 2) = "发电机开机"
                GetActionName(i + 3) = "发电机停机"
                GetActionName(i + 4) = "市电带载"
                GetActionName(i + 5) = "发电带载"
                GetActionName(i + 6) = "系统在自动模式"
                GetActionName(i + 7) = "系统不在自动模式"
            End If

            ' This loop runs after the isGSM choice above. If JianKong35 maps any of inputs 9 to
            ' 16 onto offsets 0 to 7, the input name replaces the label chosen by isGSM.
            For j As Integer = 9 To 16
                ' Key and label are the same text here, so JianKong35 must hold 扩展开关输入9 to
                ' 扩展开关输入16 exactly.
                str = "扩展开关输入" & j
                GetActionName(i + CInt([Enum].Parse(GetType(JianKong35), str))) = "扩展开关输入" & j
            Next
            ' Group 560 has the emergency input at offset 0, inputs 1 to 7 through JianKong36, and
            ' reserved names at 8 to 15 written afterwards.
            i = i + 16
            ' The emergency stop input state at 560 is written before the JianKong36 loop, so a
            ' JianKong36 member valued 0 would replace it.
            GetActionName(i + 0) = "紧急输入口状态"
            For j As Integer = 1 To 7
                str = "输入口" & j & "状态"
                GetActionName(i + CInt([Enum].Parse(GetType(JianKong36), str))) = str
            Next
            ' The reserved labels at 568 to 575 come after the loop and replace any input state
            ' that JianKong36 placed at offset 8 or above.
            GetActionName(i + 8) = "保留"
            GetActionName(i + 9) = "保留"
            GetActionName(i + 10) = "保留"
            GetActionName(i + 11) = "保留"
            GetActionName(i + 12) = "保留"
            GetActionName(i + 13) = "保留"
            GetActionName(i + 14) = "保留"
            GetActionName(i + 15) = "保留"

            ' 4 × 4 = 16 module input names all receive the reserved label. The loop only finds
            ' each JianKong37 slot and throws if a member is missing.
            i = i + 16
            For j As Integer = 1 To 4
                For k As Integer = 1 To 4
                    ' j is the module and k the input within it. The keys run from 扩展输入模块1输入口1状态
                    ' to 扩展输入模块4输入口4状态, sixteen in all, and each must be a JianKong37 member.
                    str = "扩展输入模块" & j & "输入口" & k & "状态"
                    GetActionName(i + CInt([Enum].Parse(GetType(JianKong37), str))) = "保留"
                Next
            Next

            ' Group 592 holds the fuel and start relays at offsets 0 and 1 and outputs 1 to 6
            ' through JianKong38. Offsets 8 to 15 stay reserved.
            i = i + 16
            ' Offsets 0 and 1 (592 and 593) hold the fuel and start relay states. They are written
            ' before the JianKong38 loop, which places outputs 1 to 6 by the key 可编程输出口j状态.
            GetActionName(i + 0) = "燃油继电器输出状态"
            GetActionName(i + 1) = "起动继电器输出状态"
            For j As Integer = 1 To 6
                str = "可编程输出口" & j & "状态"
                GetActionName(i + CInt([Enum].Parse(GetType(JianKong38), str))) = str
            Next
            ' These reserved writes at 600 to 607 follow the loop, so an output that JianKong38
            ' maps to offset 8 or above loses its label. A member value outside 0 to 15 lands in
            ' another group, and any index outside 0 to 831 raises IndexOutOfRangeException.
            GetActionName(i + 8) = "保留"
            GetActionName(i + 9) = "保留"
            GetActionName(i + 10) = "保留"
            GetActionName(i + 11) = "保留"
            GetActionName(i + 12) = "保留"
            GetActionName(i + 13) = "保留"
            GetActionName(i + 14) = "保留"
            GetActionName(i + 15) = "保留"

            ' Each expansion output group covers two modules × 8 outputs = 16 names. Groups 608 to
            ' 687 cover modules 1 to 10, 80 slots in all, every one labelled reserved.
            i = i + 16
            For j As Integer = 1 To 2
                For k As Integer = 1 To 8
                    ' The keys run from 扩展输出模块1输出口1状态 to 扩展输出模块2输出口8状态. These sixteen keys fill
                    ' group 608 exactly when JianKong39 gives each a different offset from 0 to
                    ' 15.
                    str = "扩展输出模块" & j & "输出口" & k & "状态"
                    GetActionName(i + CInt([Enum].Parse(GetType(JianKong39), str))) = "保留"
                Next
            Next

            i = i + 16
            For j As Integer = 3 To 4
                For k As Integer = 1 To 8
                    ' JianKong40 covers modules 3 and 4 in group 624. Each later group moves two
                    ' modules on, so modules 9 and 10 land in group 672 through JianKong43.
                    str = "扩展输出模块" & j & "输出口" & k & "状态"
                    GetActionName(i + CInt([Enum].Parse(GetType(JianKong40), str))) = "保留"
                Next
            Next
            i = i + 16
            For j As Integer = 5 To 6
                For k As Integer = 1 To 8
                    str = "扩展输出模块" & j & "输出口" & k & "状态"
                    GetActionName(i + CInt([Enum].Parse(GetType(JianKong41), str))) = "保留"
                Next
            Next
            i = i + 16
            For j As Integer = 7 To 8
                For k As Integer = 1 To 8
                    str = "扩展输出模块" & j & "输出口" & k & "状态"
                    GetActionName(i + CInt([Enum].Parse(GetType(JianKong42), str))) = "保留"
                Next
            Next
            i = i + 16
            For j As Integer = 9 To 10
                For k As Integer = 1 To 8
                    str = "扩展输出模块" & j & "输出口" & k & "状态"
                    GetActionName(i + CInt([Enum].Parse(GetType(JianKong43), str))) = "保留"
                Next
            Next

            ' Group 688 holds the mains and generator indicators and four LEDs at offsets 0 to 7.
            ' Reserved 1 to 8 are placed by JianKong44.
            i = i + 16
            ' Indices 688 to 691 are the mains and generator normal and closed indicators. The
            ' text 市电正常 also appears at 544 when isGSM is True, but at a different bit.
            GetActionName(i + 0) = "市电正常"
            GetActionName(i + 1) = "市电合闸"
            GetActionName(i + 2) = "发电正常"
            GetActionName(i + 3) = "发电合闸"
            ' The programmable LEDs 1 to 4 sit at 692 to 695. The JianKong44 reserved loop runs
            ' after them, so a member valued 4 to 7 would replace an LED name.
            GetActionName(i + 4) = "可编程LED1状态"
            GetActionName(i + 5) = "可编程LED2状态"
            GetActionName(i + 6) = "可编程LED3状态"
            GetActionName(i + 7) = "可编程LED4状态"
            For j As Integer = 1 To 8
                str = "保留" & j
                GetActionName(i + CInt([Enum].Parse(GetType(JianKong44), str))) = "保留"
            Next

            ' Group 704 holds seven mains fault names. Nine reserved slots through JianKong45 make
            ' up 7 + 9 = 16.
            i = i + 16
            ' Indices 704 to 710 name mains faults in this order: abnormal, over voltage, under
            ' voltage, over frequency, under frequency, loss of phase, reverse phase sequence.
            GetActionName(i + 0) = "市电异常"
            GetActionName(i + 1) = "市电过压"
            GetActionName(i + 2) = "市电欠压"
            GetActionName(i + 3) = "市电过频"
            GetActionName(i + 4) = "市电欠频"
            GetActionName(i + 5) = "市电缺相"
            GetActionName(i + 6) = "市电逆相序"

            ' These nine keys 保留1 to 保留9 are looked up in JianKong45 alone, so they do not
            ' conflict with the JianKong44 keys of the same spelling.
            For j As Integer = 1 To 9
                str = "保留" & j
                GetActionName(i + CInt([Enum].Parse(GetType(JianKong45), str))) = "保留"
            Next

            ' Each step skips one whole group of 16. The first step moves past group 704, and the
            ' next three pass over indices 720 to 767. No fixed write in this branch touches those
            ' indices, so they stay Nothing. After the fourth step i is 768, where the AIN8 names
            ' start.
            i = i + 16
            i = i + 16
            i = i + 16
            i = i + 16


            ' i is 768 here. Sensors 1 to 4 take four slots each (open, high, low, reserved), so
            ' sensor n open is at 768 + 4 × (n − 1). Sensor 3 open is at 776.
            GetActionName(i + 0) = "AIN8传感器1开路"
            GetActionName(i + 1) = "AIN8传感器1高"
            GetActionName(i + 2) = "AIN8传感器1低"
            GetActionName(i + 3) = "保留"
            ' Sensor 2 open is at 768 + 4 × 1 = 772. Its reserved slot at 775 closes the sensor 2
            ' quartet.
            GetActionName(i + 4) = "AIN8传感器2开路"
            GetActionName(i + 5) = "AIN8传感器2高"
            GetActionName(i + 6) = "AIN8传感器2低"
            GetActionName(i + 7) = "保留"
            GetActionName(i + 8) = "AIN8传感器3开路"
            GetActionName(i + 9) = "AIN8传感器3高"
            GetActionName(i + 10) = "AIN8传感器3低"
            GetActionName(i + 11) = "保留"
            GetActionName(i + 12) = "AIN8传感器4开路"
            GetActionName(i + 13) = "AIN8传感器4高"
            GetActionName(i + 14) = "AIN8传感器4低"
            GetActionName(i + 15) = "保留"

            i = i + 16
            ' Sensors 5 to 8 continue at 784: sensor 5 open is at 784, and sensor 8 low is at 798.
            GetActionName(i + 0) = "AIN8传感器5开路"
            GetActionName(i + 1) = "AIN8传感器5高"
            GetActionName(i + 2) = "AIN8传感器5低"
            GetActionName(i + 3) = "保留"
            GetActionName(i + 4) = "AIN8传感器6开路"
            GetActionName(i + 5) = "AIN8传感器6高"
            GetActionName(i + 6) = "AIN8传感器6低"
            GetActionName(i + 7) = "保留"
            GetActionName(i + 8) = "AIN8传感器7开路"
            GetActionName(i + 9) = "AIN8传感器7高"
            GetActionName(i + 10) = "AIN8传感器7低"
            GetActionName(i + 11) = "保留"
            GetActionName(i + 12) = "AIN8传感器8开路"
            GetActionName(i + 13) = "AIN8传感器8高"
            GetActionName(i + 14) = "AIN8传感器8低"
            GetActionName(i + 15) = "保留"

            '警告

            i = i + 16
            ' In this warning group each sensor takes two slots (high, low), so sensor n high is
            ' at 800 + 2 × (n − 1). Sensor 5 high is at 808.
            GetActionName(i + 0) = "AIN8传感器1高"
            GetActionName(i + 1) = "AIN8传感器1低"
            GetActionName(i + 2) = "AIN8传感器2高"
            GetActionName(i + 3) = "AIN8传感器2低"
            GetActionName(i + 4) = "AIN8传感器3高"
            GetActionName(i + 5) = "AIN8传感器3低"
            GetActionName(i + 6) = "AIN8传感器4高"
            GetActionName(i + 7) = "AIN8传感器4低"
            GetActionName(i + 8) = "AIN8传感器5高"
            GetActionName(i + 9) = "AIN8传感器5低"
            GetActionName(i + 10) = "AIN8传感器6高"
            GetActionName(i + 11) = "AIN8传感器6低"
            GetActionName(i + 12) = "AIN8传感器7高"
            GetActionName(i + 13) = "AIN8传感器7低"
            GetActionName(i + 14) = "AIN8传感器8高"
            GetActionName(i + 15) = "AIN8传感器8低"

            i = i + 16
            ' Only eight open names are written, one per sensor, at 816 to 823. Indices 824 to 831
            ' are left Nothing.
            GetActionName(i + 0) = "AIN8传感器1开路"
            GetActionName(i + 1) = "AIN8传感器2开路"
            GetActionName(i + 2) = "AIN8传感器3开路"
            GetActionName(i + 3) = "AIN8传感器4开路"
            GetActionName(i + 4) = "AIN8传感器5开路"
            GetActionName(i + 5) = "AIN8传感器6开路"
            GetActionName(i + 6) = "AIN8传感器7开路"
            GetActionName(i + 7) = "AIN8传感器8开路"

        ElseIf InitValue(1) = 2 Then
            ' The traditional branch uses the same index layout as the simplified one, so a bit
            ' keeps its index whichever language is chosen.
            GetActionName(0) = "公共報警"
            ' Slots 0 to 15 mean the same here as in the simplified branch, written in traditional
            ' characters. A change to what a slot means has to be made in all three language
            ' branches, or the index layout stops matching across languages.
            GetActionName(1) = "公共停機報警"
            GetActionName(2) = "公共警告報警"
            GetActionName(3) = "公共跳閘停機報警"
            GetActionName(4) = "公共跳閘不停機"
            GetActionName(5) = "公共跳閘停機報警和公共停機報警"
            GetActionName(6) = "保留"
            GetActionName(7) = "保留"

            GetActionName(8) = "系統在手動試機模式"
            GetActionName(9) = "系統在自動模式"
            GetActionName(10) = "系統在手動模式"
            GetActionName(11) = "系統在停機模式"
            GetActionName(12) = "保留"
            GetActionName(13) = "保留"
            GetActionName(14) = "保留"
            GetActionName(15) = "保留"

            ' Same group base as the simplified branch: group 1 covers 16 to 31.
            i = 16
            ' Indices 16 to 19 carry the same fixed meanings as in the simplified branch, with no
            ' model test.
            GetActionName(i + 0) = "緊急停機報警"
            GetActionName(i + 1) = "超速報警停機"
            GetActionName(i + 2) = "欠速停機"
            GetActionName(i + 3) = "速度信號丟失"
            ' Here the start failure name at 24 and the overcurrent name at 25 sit inside both
            ' arms of a single busbar test. The simplified branch writes 24 outside the test and
            ' checks 25 separately. The resulting indices and meanings are the same.
            If InitValue(0) = "HGM9560" Or InitValue(0) = "HGM9580" Then
                GetActionName(i + 4) = "母排過頻停機"
                GetActionName(i + 5) = "母排欠頻停機"
                GetActionName(i + 6) = "母排過壓停機"
                GetActionName(i + 7) = "母排欠壓停機"
                GetActionName(i + 8) = "起動失敗報警"
                GetActionName(i + 9) = "母排過流停機"
            Else
                GetActionName(i + 4) = "發電過頻停機"
                GetActionName(i + 5) = "發電欠頻停機"
                GetActionName(i + 6) = "發電過壓停機"
                GetActionName(i + 7) = "發電欠壓停機"
                GetActionName(i + 8) = "起動失敗報警"
                GetActionName(i + 9) = "發電過流停機"
            End If
            ' Index 26 follows the same MPU(CAN) test as in the simplified branch.
            If InitValue(0) = "HGM9310MPU(CAN)" Or InitValue(0) = "HGM9320MPU(CAN)" Then
                GetActionName(i + 10) = "維護1時間到"
            Else
                GetActionName(i + 10) = "維護時間到停機"
            End If

            GetActionName(i + 11) = "ECU報警停機"
            GetActionName(i + 12) = "逆功率報警停機"
            GetActionName(i + 13) = "過功率報警停機"
            GetActionName(i + 14) = "溫度高輸入報警停機"
            GetActionName(i + 15) = "油壓低輸入報警停機"

            i = i + 16
            ' In group 32, the busbar split at 35 and 36 and the HGM9120 split at 39 use the same
            ' model tests as in the simplified branch.
            GetActionName(i + 0) = "ECU通信失敗報警停機"
            GetActionName(i + 1) = "MSC ID錯誤報警停機"
            GetActionName(i + 2) = "電壓總線錯誤報警停機"
            If InitValue(0) = "HGM9560" Or InitValue(0) = "HGM9580" Then
                GetActionName(i + 3) = "母排相序錯誤報警停機"
                GetActionName(i + 4) = "市電總線相序錯誤停機"
            Else
                GetActionName(i + 3) = "發電相序錯誤報警停機"
                GetActionName(i + 4) = "電壓總線相序錯誤停機"
            End If
            GetActionName(i + 5) = "電流不平衡報警停機"
            GetActionName(i + 6) = "接地故障報警停機"
            If InitValue(0) = "HGM9120" Then
                GetActionName(i + 7) = "燃油洩漏故障"
            Else
                GetActionName(i + 7) = "失磁故障報警停機"
            End If
            GetActionName(i + 8) = "溫度開路停機"
            GetActionName(i + 9) = "溫度高報警停機"
            GetActionName(i + 10) = "溫度低報警停機"
            GetActionName(i + 11) = "MSC 優先級錯誤報警停機"
            GetActionName(i + 12) = "油壓開路停機"
            GetActionName(i + 13) = "油壓高報警停機"
            GetActionName(i + 14) = "油壓低報警停機"
            GetActionName(i + 15) = "保留"

            i = i + 16
            ' Group 48 keeps the HGM9120 oil, canopy and programmable sensor 1 layout at 52 to 62,
            ' and the three-sensor layout for other models.
            GetActionName(i + 0) = "液位開路停機"
            GetActionName(i + 1) = "液位高報警停機"
            GetActionName(i + 2) = "液位低報警停機"
            GetActionName(i + 3) = "保留"
            If InitValue(0) = "HGM9120" Then
                GetActionName(i + 4) = "油溫傳感器開路"
                GetActionName(i + 5) = "油溫高停機"
                GetActionName(i + 6) = "油溫低停機"
                GetActionName(i + 7) = "保留"
                GetActionName(i + 8) = "箱溫傳感器開路"
                GetActionName(i + 9) = "箱溫高停機"
                GetActionName(i + 10) = "箱溫低停機"
                GetActionName(i + 11) = "保留"
                GetActionName(i + 12) = "可編程1開路停機"
                GetActionName(i + 13) = "可編程1高停機"
                GetActionName(i + 14) = "可編程1低停機"
                GetActionName(i + 15) = "保留"
            Else
                GetActionName(i + 4) = "可編程1開路停機"
                GetActionName(i + 5) = "可編程1高停機"
                GetActionName(i + 6) = "可編程1低停機"
                GetActionName(i + 7) = "保留"
                GetActionName(i + 8) = "可編程2開路停機"
                GetActionName(i + 9) = "可編程2高停機"
                GetActionName(i + 10) = "可編程2低停機"
                GetActionName(i + 11) = "保留"
                GetActionName(i + 12) = "可編程3開路停機"
                GetActionName(i + 13) = "可編程3高停機"
                GetActionName(i + 14) = "可編程3低停機"
                GetActionName(i + 15) = "保留"
            End If

            i = i + 16
            If InitValue(0) = "HGM9120" Then
                ' On HGM9120, 64 to 66 again carry programmable sensor 2, and the module 1 names
                ' start at 67.
                GetActionName(i + 0) = "可編程2開路停機"
                GetActionName(i + 1) = "可編程2高停機"
                GetActionName(i + 2) = "可編程2低停機"
            Else
                GetActionName(i + 0) = "輸入模塊1通信失敗"
                GetActionName(i + 1) = "輸入模塊1排氣溫度高"
                GetActionName(i + 2) = "輸入模塊1傳感器15開路"
            End If
            ' Module 1 sensor names use the same 66 + 3 × (s − 15) + k indices as the simplified
            ' branch. Sensor 18 high is 66 + 9 + 1 = 76.
            GetActionName(i + 3) = "輸入模塊1傳感器15高"
            GetActionName(i + 4) = "輸入模塊1傳感器15低"
            GetActionName(i + 5) = "輸入模塊1傳感器16開路"
            GetActionName(i + 6) = "輸入模塊1傳感器16高"
            GetActionName(i + 7) = "輸入模塊1傳感器16低"
            GetActionName(i + 8) = "輸入模塊1傳感器17開路"
            GetActionName(i + 9) = "輸入模塊1傳感器17高"

            GetActionName(i + 10) = "輸入模塊1傳感器17低"
            GetActionName(i + 11) = "輸入模塊1傳感器18開路"
            GetActionName(i + 12) = "輸入模塊1傳感器18高"
            GetActionName(i + 13) = "輸入模塊1傳感器18低"
            GetActionName(i + 14) = "輸入模塊1傳感器19開路"
            GetActionName(i + 15) = "輸入模塊1傳感器19高"


            i = i + 16
            ' Groups 80 to 112 continue as in the simplified branch: module 1 ends at 95, and
            ' module 2 runs from 96 to 127.
            GetActionName(i + 0) = "輸入模塊1傳感器19低"
            GetActionName(i + 1) = "輸入模塊1傳感器20開路"
            GetActionName(i + 2) = "輸入模塊1傳感器20高"
            GetActionName(i + 3) = "輸入模塊1傳感器20低"
            GetActionName(i + 4) = "輸入模塊1傳感器21開路"
            GetActionName(i + 5) = "輸入模塊1傳感器21高"
            GetActionName(i + 6) = "輸入模塊1傳感器21低"
            GetActionName(i + 7) = "輸入模塊1傳感器22開路"
            GetActionName(i + 8) = "輸入模塊1傳感器22高"
            GetActionName(i + 9) = "輸入模塊1傳感器22低"

            GetActionName(i + 10) = "輸入模塊1傳感器23開路"
            GetActionName(i + 11) = "輸入模塊1傳感器23高"
            GetActionName(i + 12) = "輸入模塊1傳感器23低"
            GetActionName(i + 13) = "輸入模塊1傳感器24開路"
            GetActionName(i + 14) = "輸入模塊1傳感器24高"
            GetActionName(i + 15) = "輸入模塊1傳感器24低"


            i = i + 16
            GetActionName(i + 0) = "輸入模塊2通信失敗"
            GetActionName(i + 1) = "輸入模塊2排氣溫度高"
            GetActionName(i + 2) = "輸入模塊2傳感器15開路"
            GetActionName(i + 3) = "輸入模塊2傳感器15高"
            GetActionName(i + 4) = "輸入模塊2傳感器15低"
            GetActionName(i + 5) = "輸入模塊2傳感器16開路"
            GetActionName(i + 6) = "輸入模塊2傳感器16高"
            GetActionName(i + 7) = "輸入模塊2傳感器16低"
            GetActionName(i + 8) = "輸入模塊2傳感器17開路"
            GetActionName(i + 9) = "輸入模塊2傳感器17高"

            GetActionName(i + 10) = "輸入模塊2傳感器17低"
            GetActionName(i + 11) = "輸入模塊2傳感器18開路"
            GetActionName(i + 12) = "輸入模塊2傳感器18高"
            GetActionName(i + 13) = "輸入模塊2傳感器18低"
            GetActionName(i + 14) = "輸入模塊2傳感器19開路"
            GetActionName(i + 15) = "輸入模塊2傳感器19高"

            i = i + 16
            ' Group 112 ends module 2 at 127 with sensor 24 low, so i reaches 128 at the next
            ' step.
            GetActionName(i + 0) = "輸入模塊2傳感器19低"
            GetActionName(i + 1) = "輸入模塊2傳感器20開路"
            GetActionName(i + 2) = "輸入模塊2傳感器20高"
            GetActionName(i + 3) = "輸入模塊2傳感器20低"
            GetActionName(i + 4) = "輸入模塊2傳感器21開路"
            GetActionName(i + 5) = "輸入模塊2傳感器21高"
            GetActionName(i + 6) = "輸入模塊2傳感器21低"
            GetActionName(i + 7) = "輸入模塊2傳感器22開路"
            GetActionName(i + 8) = "輸入模塊2傳感器22高"
            GetActionName(i + 9) = "輸入模塊2傳感器22低"

            GetActionName(i + 10) = "輸入模塊2傳感器23開路"
            GetActionName(i + 11) = "輸入模塊2傳感器23高"
            GetActionName(i + 12) = "輸入模塊2傳感器23低"
            GetActionName(i + 13) = "輸入模塊2傳感器24開路"
            GetActionName(i + 14) = "輸入模塊2傳感器24高"
            GetActionName(i + 15) = "輸入模塊2傳感器24低"

            ' This str is local to the traditional branch.
            Dim str As String
            i = i + 16
            For j As Integer = 1 To 12
                ' The key stays in simplified characters even in the traditional branch because it
                ' must match a JianKong9 member name. Only the stored label on the next line uses
                ' traditional characters. Writing the key in traditional characters would make
                ' [Enum].Parse throw.
                str = "输入口" & j & "停机"
                ' The stored label is the traditional form. Unlike the simplified branch, the
                ' value written here differs from the key used to find the slot.
                GetActionName(i + CInt([Enum].Parse(GetType(JianKong9), str))) = "輸入口" & j & "停機"
            Next
            ' As in the simplified branch, this override runs after the loop, so 131 to 133 end
            ' with the HGM9120 wording.
            If InitValue(0) = "HGM9120" Then
                GetActionName(i + 3) = "溫度高停機(IN)"
                GetActionName(i + 4) = "油壓低停機(IN)"
                GetActionName(i + 5) = "液位低停機(IN)"
            End If
            ' PLC functions 1 to 4 at 140 to 143 are written after both the loop and the override.
            GetActionName(i + 12) = "PLC功能1"
            GetActionName(i + 13) = "PLC功能2"
            GetActionName(i + 14) = "PLC功能3"
            GetActionName(i + 15) = "PLC功能4"

            i = i + 16
            ' Functions 5 to 20 fill 144 to 159, the same as in the other branches.
            For j As Integer = 0 To 15
                GetActionName(i + 0 + j) = "PLC功能" & (j + 5)
            Next
            i = i + 16
            ' The fixed names at 160 to 163 come before the Jiankong11 loop, so the loop wins any
            ' overlap.
            GetActionName(i + 0) = "維護2時間到"
            GetActionName(i + 1) = "維護3時間到"
            GetActionName(i + 2) = "擴展開關輸入通信失敗"
            GetActionName(i + 3) = "擴展開關輸出通信失敗"

            For j As Integer = 1 To 12
                ' The key is simplified text matching the Jiankong11 member names, and the label
                ' is traditional.
                str = "扩展开关输入" & j
                GetActionName(i + CInt([Enum].Parse(GetType(Jiankong11), str))) = "擴展開關輸入" & j
            Next
            i = i + 16
            For j As Integer = 13 To 16
                ' Jiankong12 needs members 扩展开关输入13 to 16 spelled in simplified characters.
                str = "扩展开关输入" & j
                GetActionName(i + CInt([Enum].Parse(GetType(Jiankong12), str))) = "擴展開關輸入" & j
            Next
            ' The fixed names at 180 to 187 follow the Jiankong12 loop for inputs 13 to 16 and
            ' replace any of those slots the loop used.
            GetActionName(i + 4) = "輸入模塊1缸體溫差大"
            GetActionName(i + 5) = "輸入模塊1缸溫高"

            GetActionName(i + 6) = "輸入模塊2缸體溫差大"
            GetActionName(i + 7) = "輸入模塊2缸溫高"

            GetActionName(i + 8) = "水位低報警停機"
            GetActionName(i + 9) = "爆震報警停機"
            GetActionName(i + 10) = "燃氣泄漏報警停機"
            GetActionName(i + 11) = "AIN8通訊失敗"
            ' Jiankong12 must also hold 保留10 to 保留13, or Parse throws.
            For j As Integer = 10 To 13
                str = "保留" & j
                GetActionName(i + CInt([Enum].Parse(GetType(Jiankong12), str))) = "保留"
            Next
            i = i + 16
            ' Index 192 and the RealTimeData(170) test at 193 match the simplified branch.
            GetActionName(i + 0) = "過流跳閘停機"
            If RealTimeData(170) = 9311 Or RealTimeData(170) = 9321 Then
                GetActionName(i + 1) = "維護1時間到"
            Else
                GetActionName(i + 1) = "維護時間到"
            End If

            GetActionName(i + 2) = "逆功率跳閘停機"
            GetActionName(i + 3) = "過功率跳閘停機"
            For j As Integer = 1 To 10
                ' The key matches Jiankong13 in simplified text, and the label written is
                ' traditional.
                str = "输入口" & j & "跳闸停机"
                GetActionName(i + CInt([Enum].Parse(GetType(Jiankong13), str))) = "輸入口" & j & "跳閘停機"
            Next

            ' Offsets 14 and 15 follow the Jiankong13 loop. The HGM9120 override at 199 to 201
            ' then follows them.
            GetActionName(i + 14) = "擴展開關輸入通信失敗"
            GetActionName(i + 15) = "擴展開關輸出通信失敗"
            If InitValue(0) = "HGM9120" Then
                GetActionName(i + 7) = "溫度高跳閘停機(IN)"
                GetActionName(i + 8) = "油壓低跳閘停機(IN)"
                GetActionName(i + 9) = "液位低跳閘停機(IN)"
            End If
            i = i + 16
            For j As Integer = 0 To 15
                GetActionName(i + 0 + j) = "PLC功能" & (j + 1)
            Next
            i = i + 16
            ' Functions 17 to 20 at 224 to 227 and maintenance 2 and 3 at 228 and 229 are written
            ' before the JianKong15 loop.
            GetActionName(i + 0) = "PLC功能17"
            GetActionName(i + 1) = "PLC功能18"
            GetActionName(i + 2) = "PLC功能19"
            GetActionName(i + 3) = "PLC功能20"
            GetActionName(i + 4) = "維護2時間到"
            GetActionName(i + 5) = "維護3時間到"

            For j As Integer = 1 To 10
                ' JianKong15 lookup with a simplified key and a traditional label.
                str = "扩展开关输入" & j
                GetActionName(i + CInt([Enum].Parse(GetType(JianKong15), str))) = "擴展開關輸入" & j
            Next
            i = i + 16
            For j As Integer = 11 To 16
                ' The Jiankong16 keys for inputs 11 to 16 are simplified, and the labels
                ' traditional.
                str = "扩展开关输入" & j
                GetActionName(i + CInt([Enum].Parse(GetType(Jiankong16), str))) = "擴展開關輸入" & j
            Next
            ' The empty Then leaves offsets 3 to 5 of group 240 to the loop, as in the simplified
            ' branch.
            If InitValue(0) = "HGM9510" Or InitValue(0) = "HGM9520" Or InitValue(0) = "HGM9530" Or InitValue(0) = "HGM9540" Then '单
            Else
                GetActionName(i + 3) = "市電輸出功率限制"
                GetActionName(i + 4) = "母排容量不足"
                GetActionName(i + 5) = "最少開機數未到達"
            End If

            ' Fixed trip names at 246 to 254 follow the loop, as in the simplified branch.
            GetActionName(i + 6) = "市電過頻跳閘停機"
            GetActionName(i + 7) = "市電欠頻跳閘停機"
            GetActionName(i + 8) = "市電過壓跳閘停機"
            GetActionName(i + 9) = "市電欠壓跳閘停機"
            GetActionName(i + 10) = "市電頻率變化跳閘停機"
            GetActionName(i + 11) = "市電矢量漂移跳閘停機"
            GetActionName(i + 12) = "同步失敗跳閘停機"
            GetActionName(i + 13) = "失磁故障跳閘停機"
            GetActionName(i + 14) = "接地故障跳閘停機"
            If InitValue(0) = "HGM9120" Then
                GetActionName(i + 15) = "燃油洩漏故障"
            Else
                GetActionName(i + 15) = "電流不平衡跳閘停機"
            End If

            i = i + 16
            ' Offset 1 (257) follows RealTimeData(170) as it stands at call time.
            If RealTimeData(170) = 9311 Or RealTimeData(170) = 9321 Then
                GetActionName(i + 1) = "維護1時間到"
            Else
                GetActionName(i + 1) = "維護時間到"
            End If
            GetActionName(i + 2) = "逆功率"
            GetActionName(i + 3) = "過功率"

            If InitValue(0) = "HGM9580" Then
                ' For HGM9580 the traditional labels drop 不停機 at 256 and in the JianKong17 loop.
                ' The keys keep the simplified 跳闸不停机 spelling.
                GetActionName(i + 0) = "過流跳閘"
                For j As Integer = 1 To 10
                    ' Keeps the simplified JianKong17 key. HGM9580 gets the shorter traditional
                    ' label.
                    str = "输入口" & j & "跳闸不停机"
                    GetActionName(i + CInt([Enum].Parse(GetType(JianKong17), str))) = "輸入口" & j & "跳閘"
                Next
                GetActionName(i + 14) = "擴展開關輸入通信失敗"
                GetActionName(i + 15) = "擴展開關輸出通信失敗"
            Else
                GetActionName(i + 0) = "過流跳閘不停機"
                For j As Integer = 1 To 10
                    str = "输入口" & j & "跳闸不停机"
                    GetActionName(i + CInt([Enum].Parse(GetType(JianKong17), str))) = "輸入口" & j & "跳閘不停機"
                Next
                GetActionName(i + 14) = "擴展開關輸入通信失敗"
                GetActionName(i + 15) = "擴展開關輸出通信失敗"
            End If
            If InitValue(0) = "HGM9120" Then
                ' The HGM9120 override at 263 to 265 runs after both HGM9580 arms.
                GetActionName(i + 7) = "溫度高跳閘不停機(IN)"
                GetActionName(i + 8) = "油壓低跳閘不停機(IN)"
                GetActionName(i + 9) = "液位低跳閘不停機(IN)"
            End If

            i = i + 16
            For j As Integer = 0 To 15
                GetActionName(i + 0 + j) = "PLC功能" & (j + 1)
            Next
            i = i + 16
            ' Functions 17 to 20 and maintenance 2 and 3 fill 288 to 293 before the Jiankong19
            ' loop.
            GetActionName(i + 0) = "PLC功能17"
            GetActionName(i + 1) = "PLC功能18"
            GetActionName(i + 2) = "PLC功能19"
            GetActionName(i + 3) = "PLC功能20"
            GetActionName(i + 4) = "維護2時間到"
            GetActionName(i + 5) = "維護3時間到"

            For j As Integer = 1 To 10
                ' Jiankong19 lookup with a simplified key.
                str = "扩展开关输入" & j
                GetActionName(i + CInt([Enum].Parse(GetType(Jiankong19), str))) = "擴展開關輸入" & j
            Next
            i = i + 16
            For j As Integer = 11 To 16
                str = "扩展开关输入" & j
                ' JianKong20 places inputs 11 to 16 in group 304.
                GetActionName(i + CInt([Enum].Parse(GetType(JianKong20), str))) = "擴展開關輸入" & j
            Next

            ' The empty Then leaves offsets 3 to 5 of group 304 to the loop for the four listed
            ' models.
            If InitValue(0) = "HGM9520" Or InitValue(0) = "HGM9510" Or InitValue(0) = "HGM9530" Or InitValue(0) = "HGM9540" Then '单
            Else
                ' Models outside the list overwrite 307 to 309 after the loop.
                GetActionName(i + 3) = "MSC ID錯誤"
                GetActionName(i + 4) = "電壓總線錯誤"
                GetActionName(i + 5) = "母排1相序錯誤"
            End If
            GetActionName(i + 6) = "母排2相序錯誤"
            GetActionName(i + 7) = "市電輸出功率限制"
            ' As in the simplified branch, only HGM9560 is tested here.
            If InitValue(0) = "HGM9560" Then
                GetActionName(i + 8) = "母排容量不足"
            Else
                GetActionName(i + 8) = "發電容量不足"
            End If

            GetActionName(i + 9) = "市電開關失敗"
            If InitValue(0) = "HGM9560" Or InitValue(0) = "HGM9580" Then
                GetActionName(i + 10) = "母排開關失敗"
            Else
                GetActionName(i + 10) = "發電開關失敗"
            End If

            If InitValue(0) = "HGM9580" Then
                ' The three-way choice for 315 to 319 matches the simplified branch.
                GetActionName(i + 11) = "MSC模塊少跳閘"
                GetActionName(i + 12) = "失磁故障跳閘"
                GetActionName(i + 13) = "接地故障跳閘"
                GetActionName(i + 14) = "電流不平衡跳閘"
                GetActionName(i + 15) = "同步失敗跳閘"
            ElseIf InitValue(0) = "HGM9120" Then
                GetActionName(i + 11) = "MSC模塊少跳閘不停機"
                GetActionName(i + 12) = "失磁故障跳閘不停機"
                GetActionName(i + 13) = "接地故障跳閘不停機"
                GetActionName(i + 14) = "燃油洩漏跳閘不停機"
                GetActionName(i + 15) = "同步失敗跳閘不停機"
            Else
                GetActionName(i + 11) = "MSC模塊少跳閘不停機"
                GetActionName(i + 12) = "失磁故障跳閘不停機"
                GetActionName(i + 13) = "接地故障跳閘不停機"
                GetActionName(i + 14) = "電流不平衡跳閘不停機"
                GetActionName(i + 15) = "同步失敗跳閘不停機"
            End If

            '警告：

            i = i + 16
            ' Warnings start at index 320, matching the simplified layout.
            GetActionName(i + 0) = "超速警告"
            GetActionName(i + 1) = "欠速警告"
            GetActionName(i + 2) = "速度信號丟失"
            ' The busbar split for 323 to 327 includes overcurrent at 327, as in the simplified
            ' branch.
            If InitValue(0) = "HGM9560" Or InitValue(0) = "HGM9580" Then
                GetActionName(i + 3) = "母排過頻警告"
                GetActionName(i + 4) = "母排欠頻警告"
                GetActionName(i + 5) = "母排過壓警告"
                GetActionName(i + 6) = "母排欠壓警告"
                GetActionName(i + 7) = "母排過流警告"
            Else
                GetActionName(i + 3) = "發電過頻警告"
                GetActionName(i + 4) = "發電欠頻警告"
                GetActionName(i + 5) = "發電過壓警告"
                GetActionName(i + 6) = "發電欠壓警告"
                GetActionName(i + 7) = "發電過流警告"
            End If
            GetActionName(i + 8) = "停機失敗警告"
            GetActionName(i + 9) = "充電失敗警告"
            GetActionName(i + 10) = "電池過壓警告"
            GetActionName(i + 11) = "電池欠壓警告"
            GetActionName(i + 12) = "維護時間到警告"
            GetActionName(i + 13) = "逆功率警告"
            GetActionName(i + 14) = "過功率警告"
            GetActionName(i + 15) = "ECU警告"

            i = i + 16
            ' Group 336 uses the busbar test at 336, 337, 343, 347 and 351, and the HGM9120 test
            ' at 341.
            If InitValue(0) = "HGM9560" Or InitValue(0) = "HGM9580" Then
                GetActionName(i + 0) = "母排缺相警告"
                GetActionName(i + 1) = "母排逆相序警告"
            Else
                GetActionName(i + 0) = "發電缺相警告"
                GetActionName(i + 1) = "發電逆相序警告"
            End If
            GetActionName(i + 2) = "同步失敗報警"
            GetActionName(i + 3) = "電流不平衡警告"
            GetActionName(i + 4) = "接地故障警告"
            If InitValue(0) = "HGM9120" Then
                GetActionName(i + 5) = "燃油洩漏警告"
            Else
                GetActionName(i + 5) = "失磁故障警告"
            End If
            GetActionName(i + 6) = "市電開關失敗警告"
            If InitValue(0) = "HGM9560" Or InitValue(0) = "HGM9580" Then
                GetActionName(i + 7) = "母排開關失敗警告"
            Else
                GetActionName(i + 7) = "發電開關失敗警告"
            End If
            GetActionName(i + 8) = "溫度傳感器開路"
            GetActionName(i + 9) = "溫度高警告"
            GetActionName(i + 10) = "溫度低警告"
            If InitValue(0) = "HGM9560" Or InitValue(0) = "HGM9580" Then
                GetActionName(i + 11) = "最少開機數未達到"
            Else
                GetActionName(i + 11) = "GOV達到限制值"
            End If
            GetActionName(i + 12) = "油壓傳感器開路"
            GetActionName(i + 13) = "油壓高警告"
            GetActionName(i + 14) = "油壓低警告"
            If InitValue(0) = "HGM9560" Or InitValue(0) = "HGM9580" Then
                GetActionName(i + 15) = "市電輸出功率限制"
            Else
                GetActionName(i + 15) = "AVR達到限制值"
            End If


            i = i + 16
            ' Group 352 holds the fixed level warnings and bus capacity at 355 for every model.
            GetActionName(i + 0) = "液位傳感器開路"
            GetActionName(i + 1) = "液位高警告"
            GetActionName(i + 2) = "液位低警告"
            GetActionName(i + 3) = "母排容量不足"
            If InitValue(0) = "HGM9120" Then
                GetActionName(i + 4) = "油溫傳感器開路"
                GetActionName(i + 5) = "油溫高警告"
                GetActionName(i + 6) = "油溫低警告"
                GetActionName(i + 7) = "保留"
                GetActionName(i + 8) = "箱溫傳感器開路"
                GetActionName(i + 9) = "箱溫高警告"
                GetActionName(i + 10) = "箱溫2低警告"
                GetActionName(i + 11) = "保留"
                GetActionName(i + 12) = "可編程1開路"
                GetActionName(i + 13) = "可編程1高警告"
                GetActionName(i + 14) = "可編程1低警告"
                GetActionName(i + 15) = "保留"
            Else
                GetActionName(i + 4) = "可編程1開路"
                GetActionName(i + 5) = "可編程1高警告"
                GetActionName(i + 6) = "可編程1低警告"
                GetActionName(i + 7) = "保留"
                GetActionName(i + 8) = "可編程2開路"
                GetActionName(i + 9) = "可編程2高警告"
                GetActionName(i + 10) = "可編程2低警告"
                GetActionName(i + 11) = "保留"
                GetActionName(i + 12) = "可編程3開路"
                GetActionName(i + 13) = "可編程3高警告"
                GetActionName(i + 14) = "可編程3低警告"
                GetActionName(i + 15) = "保留"
            End If

            i = i + 16
            '警告：
            If InitValue(0) = "HGM9120" Then
                ' In group 368, HGM9120 gets programmable sensor 2, and other models start the
                ' module 1 warnings.
                GetActionName(i + 0) = "可編程2開路"
                GetActionName(i + 1) = "可編程2高警告"
                GetActionName(i + 2) = "可編程2低警告"
            Else
                GetActionName(i + 0) = "輸入模塊1通信失敗"
                GetActionName(i + 1) = "輸入模塊1排氣溫度高"
                GetActionName(i + 2) = "輸入模塊1傳感器15開路"
            End If
            GetActionName(i + 3) = "輸入模塊1傳感器15高"
            GetActionName(i + 4) = "輸入模塊1傳感器15低"
            GetActionName(i + 5) = "輸入模塊1傳感器16開路"
            GetActionName(i + 6) = "輸入模塊1傳感器16高"
            GetActionName(i + 7) = "輸入模塊1傳感器16低"
            GetActionName(i + 8) = "輸入模塊1傳感器17開路"
            GetActionName(i + 9) = "輸入模塊1傳感器17高"

            GetActionName(i + 10) = "輸入模塊1傳感器17低"
            GetActionName(i + 11) = "輸入模塊1傳感器18開路"
            GetActionName(i + 12) = "輸入模塊1傳感器18高"
            GetActionName(i + 13) = "輸入模塊1傳感器18低"
            GetActionName(i + 14) = "輸入模塊1傳感器19開路"
            GetActionName(i + 15) = "輸入模塊1傳感器19高"

            i = i + 16
            GetActionName(i + 0) = "輸入模塊1傳感器19低"
            GetActionName(i + 1) = "輸入模塊1傳感器20開路"
            GetActionName(i + 2) = "輸入模塊1傳感器20高"
            GetActionName(i + 3) = "輸入模塊1傳感器20低"
            GetActionName(i + 4) = "輸入模塊1傳感器21開路"
            GetActionName(i + 5) = "輸入模塊1傳感器21高"
            GetActionName(i + 6) = "輸入模塊1傳感器21低"
            GetActionName(i + 7) = "輸入模塊1傳感器22開路"
            GetActionName(i + 8) = "輸入模塊1傳感器22高"
            GetActionName(i + 9) = "輸入模塊1傳感器22低"

            GetActionName(i + 10) = "輸入模塊1傳感器23開路"
            GetActionName(i + 11) = "輸入模塊1傳感器23高"
            GetActionName(i + 12) = "輸入模塊1傳感器23低"
            GetActionName(i + 13) = "輸入模塊1傳感器24開路"
            GetActionName(i + 14) = "輸入模塊1傳感器24高"
            GetActionName(i + 15) = "輸入模塊1傳感器24低"

            i = i + 16
            ' Module 2 warnings fill 400 to 431.
            GetActionName(i + 0) = "輸入模塊2通信失敗"
            GetActionName(i + 1) = "輸入模塊2排氣溫度高"
            GetActionName(i + 2) = "輸入模塊2傳感器15開路"
            GetActionName(i + 3) = "輸入模塊2傳感器15高"
            GetActionName(i + 4) = "輸入模塊2傳感器15低"
            GetActionName(i + 5) = "輸入模塊2傳感器16開路"
            GetActionName(i + 6) = "輸入模塊2傳感器16高"
            GetActionName(i + 7) = "輸入模塊2傳感器16低"
            GetActionName(i + 8) = "輸入模塊2傳感器17開路"
            GetActionName(i + 9) = "輸入模塊2傳感器17高"

            GetActionName(i + 10) = "輸入模塊2傳感器17低"
            GetActionName(i + 11) = "輸入模塊2傳感器18開路"
            GetActionName(i + 12) = "輸入模塊2傳感器18高"
            GetActionName(i + 13) = "輸入模塊2傳感器18低"
            GetActionName(i + 14) = "輸入模塊2傳感器19開路"
            GetActionName(i + 15) = "輸入模塊2傳感器19高"

            i = i + 16
            GetActionName(i + 0) = "輸入模塊2傳感器19低"
            GetActionName(i + 1) = "輸入模塊2傳感器20開路"
            GetActionName(i + 2) = "輸入模塊2傳感器20高"
            GetActionName(i + 3) = "輸入模塊2傳感器20低"
            GetActionName(i + 4) = "輸入模塊2傳感器21開路"
            GetActionName(i + 5) = "輸入模塊2傳感器21高"
            GetActionName(i + 6) = "輸入模塊2傳感器21低"
            GetActionName(i + 7) = "輸入模塊2傳感器22開路"
            GetActionName(i + 8) = "輸入模塊2傳感器22高"
            GetActionName(i + 9) = "輸入模塊2傳感器22低"

            GetActionName(i + 10) = "輸入模塊2傳感器23開路"
            GetActionName(i + 11) = "輸入模塊2傳感器23高"
            GetActionName(i + 12) = "輸入模塊2傳感器23低"
            GetActionName(i + 13) = "輸入模塊2傳感器24開路"
            GetActionName(i + 14) = "輸入模塊2傳感器24高"
            GetActionName(i + 15) = "輸入模塊2傳感器24低"

            i = i + 16
            ' The group 432 fixed names precede the JianKong28 loop.
            GetActionName(i + 0) = "GSM通信失敗警告"
            GetActionName(i + 1) = "擴展開關輸入通信失敗"
            GetActionName(i + 2) = "擴展開關輸出通信失敗"

            For j As Integer = 1 To 13
                ' JianKong28 keys stay simplified, and the stored label is traditional.
                GetActionName(i + CInt([Enum].Parse(GetType(JianKong28), "扩展开关输入" & j))) = "擴展開關輸入" & j
            Next
            i = i + 16
            For j As Integer = 14 To 16
                GetActionName(i + CInt([Enum].Parse(GetType(JianKong29), "扩展开关输入" & j))) = "擴展開關輸入" & j
            Next
            ' The fixed mains warnings at 451 to 463 follow the JianKong29 loop.
            GetActionName(i + 3) = "市電過頻警告"
            GetActionName(i + 4) = "市電欠頻警告"
            GetActionName(i + 5) = "市電過壓警告"
            GetActionName(i + 6) = "市電欠壓警告"
            GetActionName(i + 7) = "市電頻率變化警告"
            GetActionName(i + 8) = "市電矢量漂移警告"
            GetActionName(i + 9) = "頻率誤差大警告"
            GetActionName(i + 10) = "MSC模塊少警告"
            GetActionName(i + 11) = "保留1"
            GetActionName(i + 12) = "維護1時間到"
            GetActionName(i + 13) = "維護2時間到"
            GetActionName(i + 14) = "維護3時間到"
            GetActionName(i + 15) = "AIN8通信失敗"

            i = i + 16
            For j As Integer = 1 To 12
                ' JianKong30 keys stay simplified. The HGM9120 overrides below run after this
                ' loop.
                GetActionName(i + CInt([Enum].Parse(GetType(JianKong30), "输入口" & j & "警告"))) = "輸入口" & j & "警告"
            Next
            ' The HGM9120 override at 471 to 473 follows the JianKong30 loop.
            If InitValue(0) = "HGM9120" Then
                GetActionName(i + 7) = "溫度高警告(IN)"
                GetActionName(i + 8) = "油壓低警告(IN)"
                GetActionName(i + 9) = "液位低警告(IN)"
            End If
            GetActionName(i + 12) = "PLC功能1"
            GetActionName(i + 13) = "PLC功能2"
            GetActionName(i + 14) = "PLC功能3"
            GetActionName(i + 15) = "PLC功能4"

            i = i + 16
            For j As Integer = 0 To 15
                GetActionName(i + 0 + j) = "PLC功能" & (j + 5)
            Next

            i = i + 16
            ' Group 496 holds maintenance 1 to 3, GSM, and PLC functions 1 to 12 at 500 to 511.
            GetActionName(i + 0) = "維護1時間到"
            GetActionName(i + 1) = "維護2時間到"
            GetActionName(i + 2) = "維護3時間到"
            GetActionName(i + 3) = "GSM通信失敗"
            For j As Integer = 0 To 11
                GetActionName(i + 4 + j) = "PLC功能" & (j + 1)
            Next
            '报警
            i = i + 16
            ' Functions 13 to 18 fill 512 to 517, and 518 and 519 follow the MPU(CAN) test.
            GetActionName(i + 0) = "PLC功能13"
            GetActionName(i + 1) = "PLC功能14"
            GetActionName(i + 2) = "PLC功能15"
            GetActionName(i + 3) = "PLC功能16"
            GetActionName(i + 4) = "PLC功能17"
            GetActionName(i + 5) = "PLC功能18"
            If InitValue(0) = "HGM9310MPU(CAN)" Or InitValue(0) = "HGM9320MPU(CAN)" Then
                GetActionName(i + 6) = "PLC功能19"
                GetActionName(i + 7) = "PLC功能20"
            Else
                GetActionName(i + 6) = "自動模式輸入"
                GetActionName(i + 7) = "自動模式失效"
            End If

            GetActionName(i + 8) = "GSM禁止開機"
            GetActionName(i + 9) = "功率管理模式"
            GetActionName(i + 10) = "選擇性配置1"
            GetActionName(i + 11) = "選擇性配置2"
            GetActionName(i + 12) = "選擇性配置3"
            GetActionName(i + 13) = "過流指示"
            GetActionName(i + 14) = "逆功率指示"
            GetActionName(i + 15) = "過功率指示"

            i = i + 16
            For j As Integer = 1 To 10
                ' JianKong34 lookup with a simplified key.
                str = "输入口" & j & "指示"
                GetActionName(i + CInt([Enum].Parse(GetType(JianKong34), str))) = "輸入口" & j & "指示"
            Next
            ' The fixed names at 538 to 543 follow the JianKong34 loop.
            GetActionName(i + 10) = "擴展開關輸入通信失敗"
            GetActionName(i + 11) = "擴展開關輸出通信失敗"
            GetActionName(i + 12) = "保留"
            GetActionName(i + 13) = "失磁故障"
            GetActionName(i + 14) = "接地故障"
            GetActionName(i + 15) = "電流不平衡"

            i = i + 16
            ' isGSM affects only indices 544 to 551, as in the other branches.
            If isGSM = False Then
                GetActionName(i + 0) = "擴展開關輸入1"
                GetActionName(i + 1) = "擴展開關輸入2"
                GetActionName(i + 2) = "擴展開關輸入3"
                GetActionName(i + 3) = "擴展開關輸入4"
                GetActionName(i + 4) = "擴展開關輸入5"
                GetActionName(i + 5) = "擴展開關輸入6"
                GetActionName(i + 6) = "擴展開關輸入7"
                GetActionName(i + 7) = "擴展開關輸入8"
            Else
                GetActionName(i + 0) = "市電正常"
                GetActionName(i + 1) = "市電異常"
                GetActionName(i + 2) = "發電機開機"
                GetActionName(i + 3) = "發電機停機"
                GetActionName(i + 4) = "市電帶載"
                GetActionName(i + 5) = "發電帶載"
                GetActionName(i + 6) = "系統在自動模式"
                GetActionName(i + 7) = "系統不在自動模式"
            End If

            For j As Integer = 9 To 16
                str = "扩展开关输入" & j
                ' Runs after the isGSM choice, so it wins on any overlap with offsets 0 to 7.
                GetActionName(i + CInt([Enum].Parse(GetType(JianKong35), str))) = "擴展開關輸入" & j
            Next
            i = i + 16
            ' The emergency stop state at 560 precedes the JianKong36 loop.
            GetActionName(i + 0) = "緊急輸入口狀態"
            For j As Integer = 1 To 7
                ' The JianKong36 key is simplified, and the stored label is traditional.
                str = "输入口" & j & "状态"
                GetActionName(i + CInt([Enum].Parse(GetType(JianKong36), str))) = "輸入口" & j & "狀態"
            Next
            GetActionName(i + 8) = "保留"
            GetActionName(i + 9) = "保留"
            GetActionName(i + 10) = "保留"
            GetActionName(i + 11) = "保留"
            GetActionName(i + 12) = "保留"
            GetActionName(i + 13) = "保留"
            GetActionName(i + 14) = "保留"
            GetActionName(i + 15) = "保留"

            i = i + 16
            For j As Integer = 1 To 4
                For k As Integer = 1 To 4
                    str = "扩展输入模块" & j & "输入口" & k & "状态"
                    ' Reserved label for all sixteen JianKong37 slots. A missing member throws.
                    GetActionName(i + CInt([Enum].Parse(GetType(JianKong37), str))) = "保留"
                Next
            Next

            i = i + 16
            ' The relay states at 592 and 593 come before the JianKong38 loop.
            GetActionName(i + 0) = "燃油繼電器輸出狀態"
            GetActionName(i + 1) = "起動繼電器輸出狀態"
            For j As Integer = 1 To 6
                ' JianKong38 lookup with a simplified key and a traditional label.
                str = "可编程输出口" & j & "状态"
                GetActionName(i + CInt([Enum].Parse(GetType(JianKong38), str))) = "可編程輸出口" & j & "狀態"
            Next
            GetActionName(i + 8) = "保留"
            GetActionName(i + 9) = "保留"
            GetActionName(i + 10) = "保留"
            GetActionName(i + 11) = "保留"
            GetActionName(i + 12) = "保留"
            GetActionName(i + 13) = "保留"
            GetActionName(i + 14) = "保留"
            GetActionName(i + 15) = "保留"

            i = i + 16
            For j As Integer = 1 To 2
                For k As Integer = 1 To 8
                    str = "扩展输出模块" & j & "输出口" & k & "状态"
                    ' Every expansion output lookup in groups 608 to 687 stores the reserved
                    ' label.
                    GetActionName(i + CInt([Enum].Parse(GetType(JianKong39), str))) = "保留"
                Next
            Next

            i = i + 16
            For j As Integer = 3 To 4
                For k As Integer = 1 To 8
                    str = "扩展输出模块" & j & "输出口" & k & "状态"
                    GetActionName(i + CInt([Enum].Parse(GetType(JianKong40), str))) = "保留"
                Next
            Next
            i = i + 16
            For j As Integer = 5 To 6
                For k As Integer = 1 To 8
                    str = "扩展输出模块" & j & "输出口" & k & "状态"
                    GetActionName(i + CInt([Enum].Parse(GetType(JianKong41), str))) = "保留"
                Next
            Next
            i = i + 16
            For j As Integer = 7 To 8
                For k As Integer = 1 To 8
                    str = "扩展输出模块" & j & "输出口" & k & "状态"
                    GetActionName(i + CInt([Enum].Parse(GetType(JianKong42), str))) = "保留"
                Next
            Next
            i = i + 16
            For j As Integer = 9 To 10
                For k As Integer = 1 To 8
                    str = "扩展输出模块" & j & "输出口" & k & "状态"
                    GetActionName(i + CInt([Enum].Parse(GetType(JianKong43), str))) = "保留"
                Next
            Next

            i = i + 16
            ' Group 688 holds the indicators and LED states at 688 to 695, followed by the
            ' JianKong44 reserved slots.
            GetActionName(i + 0) = "市電正常"
            GetActionName(i + 1) = "市電合閘"
            GetActionName(i + 2) = "發電正常"
            GetActionName(i + 3) = "發電合閘"
            GetActionName(i + 4) = "可編程LED1狀態"
            GetActionName(i + 5) = "可編程LED2狀態"
            GetActionName(i + 6) = "可編程LED3狀態"
            GetActionName(i + 7) = "可編程LED4狀態"
            For j As Integer = 1 To 8
                str = "保留" & j
                GetActionName(i + CInt([Enum].Parse(GetType(JianKong44), str))) = "保留"
            Next

            i = i + 16
            ' Group 704 holds the mains fault names at 704 to 710, then nine JianKong45 reserved
            ' slots.
            GetActionName(i + 0) = "市電異常"
            GetActionName(i + 1) = "市電過壓"
            GetActionName(i + 2) = "市電欠壓"
            GetActionName(i + 3) = "市電過頻"
            GetActionName(i + 4) = "市電欠頻"
            GetActionName(i + 5) = "市電缺相"
            GetActionName(i + 6) = "市電逆相序"
            For j As Integer = 1 To 9
                str = "保留" & j
                GetActionName(i + CInt([Enum].Parse(GetType(JianKong45), str))) = "保留"
            Next

            ' The same four steps skip 720 to 767 in this branch, leaving them Nothing, and bring
            ' i to 768.
            i = i + 16
            i = i + 16
            i = i + 16
            i = i + 16


            ' AIN8 shutdown names start at 768, four slots per sensor.
            GetActionName(i + 0) = "AIN8傳感器1開路"
            GetActionName(i + 1) = "AIN8傳感器1高"
            GetActionName(i + 2) = "AIN8傳感器1低"
            GetActionName(i + 3) = "保留"
            GetActionName(i + 4) = "AIN8傳感器2開路"
            GetActionName(i + 5) = "AIN8傳感器2高"
            GetActionName(i + 6) = "AIN8傳感器2低"
            GetActionName(i + 7) = "保留"
            GetActionName(i + 8) = "AIN8傳感器3開路"
            GetActionName(i + 9) = "AIN8傳感器3高"
            GetActionName(i + 10) = "AIN8傳感器3低"
            GetActionName(i + 11) = "保留"
            GetActionName(i + 12) = "AIN8傳感器4開路"
            GetActionName(i + 13) = "AIN8傳感器4高"
            GetActionName(i + 14) = "AIN8傳感器4低"
            GetActionName(i + 15) = "保留"

            i = i + 16
            ' AIN8 sensors 5 to 8 fill 784 to 799.
            GetActionName(i + 0) = "AIN8傳感器5開路"
            GetActionName(i + 1) = "AIN8傳感器5高"
            GetActionName(i + 2) = "AIN8傳感器5低"
            GetActionName(i + 3) = "保留"
            GetActionName(i + 4) = "AIN8傳感器6開路"
            GetActionName(i + 5) = "AIN8傳感器6高"
            GetActionName(i + 6) = "AIN8傳感器6低"
            GetActionName(i + 7) = "保留"
            GetActionName(i + 8) = "AIN8傳感器7開路"
            GetActionName(i + 9) = "AIN8傳感器7高"
            GetActionName(i + 10) = "AIN8傳感器7低"
            GetActionName(i + 11) = "保留"
            GetActionName(i + 12) = "AIN8傳感器8開路"
            GetActionName(i + 13) = "AIN8傳感器8高"
            GetActionName(i + 14) = "AIN8傳感器8低"
            GetActionName(i + 15) = "保留"

            '警告

            i = i + 16
            ' Warning names use two slots per sensor starting at 800.
            GetActionName(i + 0) = "AIN8傳感器1高"
            GetActionName(i + 1) = "AIN8傳感器1低"
            GetActionName(i + 2) = "AIN8傳感器2高"
            GetActionName(i + 3) = "AIN8傳感器2低"
            GetActionName(i + 4) = "AIN8傳感器3高"
            GetActionName(i + 5) = "AIN8傳感器3低"
            GetActionName(i + 6) = "AIN8傳感器4高"
            GetActionName(i + 7) = "AIN8傳感器4低"
            GetActionName(i + 8) = "AIN8傳感器5高"
            GetActionName(i + 9) = "AIN8傳感器5低"
            GetActionName(i + 10) = "AIN8傳感器6高"
            GetActionName(i + 11) = "AIN8傳感器6低"
            GetActionName(i + 12) = "AIN8傳感器7高"
            GetActionName(i + 13) = "AIN8傳感器7低"
            GetActionName(i + 14) = "AIN8傳感器8高"
            GetActionName(i + 15) = "AIN8傳感器8低"

            i = i + 16
            ' Open warnings fill 816 to 823. Indices 824 to 831 stay Nothing.
            GetActionName(i + 0) = "AIN8傳感器1開路"
            GetActionName(i + 1) = "AIN8傳感器2開路"
            GetActionName(i + 2) = "AIN8傳感器3開路"
            GetActionName(i + 3) = "AIN8傳感器4開路"
            GetActionName(i + 4) = "AIN8傳感器5開路"
            GetActionName(i + 5) = "AIN8傳感器6開路"
            GetActionName(i + 6) = "AIN8傳感器7開路"
            GetActionName(i + 7) = "AIN8傳感器8開路"
        Else
            ' This inner test means only the value 1 builds English names. Every value other than
            ' 0, 1 and 2 ends the Sub after the ReDim with nothing filled.
            If InitValue(1) = 1 Then
                ' English names use the same index layout, so a bit's index does not depend on
                ' language.
                GetActionName(0) = "Common Alarm"
                ' The English names fill the same slots as both Chinese branches. This branch runs
                ' only when InitValue(1) is exactly 1.
                GetActionName(1) = "Common Shutdown Alarm"
                GetActionName(2) = "Common Warn Alarm"
                GetActionName(3) = "Common Trip and Stop Warn"
                GetActionName(4) = "Common Trip"
                GetActionName(5) = "Common Trip and  Common Shutdown  Alarm"
                GetActionName(6) = "Reserved"
                GetActionName(7) = "Reserved"

                GetActionName(8) = "Test Mode"
                GetActionName(9) = "Auto Mode"
                GetActionName(10) = "Manual Mode"
                GetActionName(11) = "Stop Mode"
                GetActionName(12) = "Reserved"
                GetActionName(13) = "Reserved"
                GetActionName(14) = "Reserved"
                GetActionName(15) = "Reserved"

                ' Group 1 again covers 16 to 31.
                i = 16
                ' Offsets 4 to 9 (20 to 25) are written once in English with no busbar test, so
                ' every model gets the generator frequency and voltage names and plain overcurrent
                ' here.
                GetActionName(i + 0) = "Emergency Stop"
                GetActionName(i + 1) = "Over Speed Shutdown"
                GetActionName(i + 2) = "Under Speed Shutdown"
                GetActionName(i + 3) = "Loss of Speed Signal"
                GetActionName(i + 4) = "Gen Over Frequency"
                GetActionName(i + 5) = "Gen Under Frequency"
                GetActionName(i + 6) = "Gen Over Voltage"
                GetActionName(i + 7) = "Gen Under Voltage"
                GetActionName(i + 8) = "Fail to Start"
                GetActionName(i + 9) = "Over Current"
                ' Maintenance wording in this group follows the model string, as in the Chinese
                ' branches.
                If InitValue(0) = "HGM9310MPU(CAN)" Or InitValue(0) = "HGM9320MPU(CAN)" Then
                    GetActionName(i + 10) = "Maintenance 1 Due"
                Else
                    GetActionName(i + 10) = "Maintenance Due"
                End If

                ' The fixed English names at 27 to 31 are shorter than the Chinese ones but fill
                ' the same bits.
                GetActionName(i + 11) = "ECU Shutdown"
                GetActionName(i + 12) = "Reverse Power"
                GetActionName(i + 13) = "Over Power"
                GetActionName(i + 14) = "High Temp"
                GetActionName(i + 15) = "OP Low"

                i = i + 16
                ' In group 32, the busbar test at 35 and 36 and the HGM9120 test at 39 match the
                ' Chinese branches.
                GetActionName(i + 0) = "ECU Com Fail Shutdown"
                GetActionName(i + 1) = "MSC ID Error"
                GetActionName(i + 2) = "Volt Bus Error"
                If InitValue(0) = "HGM9560" Or InitValue(0) = "HGM9580" Then
                    GetActionName(i + 3) = "Bus Phase Seq Wrong"
                    GetActionName(i + 4) = "Main Phase Seq Wrong"
                Else
                    GetActionName(i + 3) = "Gen Phase Seq Wrong"
                    GetActionName(i + 4) = "Bus Phase Seq Wrong"
                End If
                ' The text Negative Seq Current at 37 appears again at 255, 318, 339 and 543, each
                ' in a different class.
                GetActionName(i + 5) = "Negative Seq Current"
                GetActionName(i + 6) = "Earth Fault"
                If InitValue(0) = "HGM9120" Then
                    GetActionName(i + 7) = "Fuel Usage Shutdown"
                Else
                    GetActionName(i + 7) = "Loss of Excitation"
                End If

                ' Temperature fills 40 to 42 and oil pressure 44 to 46, with MSC priority at 43
                ' between them.
                GetActionName(i + 8) = "Temp Sensor Open"
                GetActionName(i + 9) = "High Temp Shutdown"
                GetActionName(i + 10) = "Low Temp Shutdown"
                GetActionName(i + 11) = "MSC PRI Error"
                GetActionName(i + 12) = "Pressure Open"
                GetActionName(i + 13) = "High OP Shutdown"
                GetActionName(i + 14) = "Low OP Shutdown"
                GetActionName(i + 15) = "Reserved"
                i = i + 16
                ' Group 48 in English has the HGM9120 split at 52 to 63.
                GetActionName(i + 0) = "Level Open"
                GetActionName(i + 1) = "High Level Shutdown"
                GetActionName(i + 2) = "Low Level Shutdown"
                GetActionName(i + 3) = "Reserved"
                If InitValue(0) = "HGM9120" Then
                    GetActionName(i + 4) = "Oil Temp Sensor Open"
                    GetActionName(i + 5) = "High Oil Temp Shutdown"
                    GetActionName(i + 6) = "Low Oil Temp Shutdown"
                    GetActionName(i + 7) = "Reserved"
                    GetActionName(i + 8) = "Canopy Temp Sensor Open"
                    GetActionName(i + 9) = "High Canopy Temp"
                    GetActionName(i + 10) = "Low  Canopy Temp"
                    GetActionName(i + 11) = "Reserved"
                    GetActionName(i + 12) = "Flexible Sensor 1 Open"
                    GetActionName(i + 13) = "Flexible Sensor 1 High"
                    GetActionName(i + 14) = "Flexible Sensor 1 Low"
                    GetActionName(i + 15) = "Reserved"
                Else
                    GetActionName(i + 4) = "Flexible Sensor1 Open"
                    GetActionName(i + 5) = "High Sensor1 Shutdown"
                    GetActionName(i + 6) = "Low Sensor1 Shutdown"
                    GetActionName(i + 7) = "Reserved"
                    GetActionName(i + 8) = "Flexible Sensor2 Open"
                    GetActionName(i + 9) = "High Sensor2 Shutdown"
                    GetActionName(i + 10) = "Low Sensor2  Shutdown"
                    GetActionName(i + 11) = "Reserved"
                    GetActionName(i + 12) = "Flexible Sensor 3 Open"
                    GetActionName(i + 13) = "Flexible Sensor 3 High"
                    GetActionName(i + 14) = "Flexible Sensor 3 Low"
                    GetActionName(i + 15) = "Reserved"
                End If

                i = i + 16
                If InitValue(0) = "HGM9120" Then
                    GetActionName(i + 0) = "Flexible Sensor 1 Open"
                    GetActionName(i + 1) = "Flexible Sensor 1 High"
                    GetActionName(i + 2) = "Flexible Sensor 1 Low"
                Else
                    ' For other models module 1 starts at 64, as in the Chinese branches.
                    GetActionName(i + 0) = "EXP 1 Com Fail"
                    GetActionName(i + 1) = "EXP 1 Exhaust Temp High"
                    GetActionName(i + 2) = "EXP 1 Sensor 15 Open"
                End If
                ' The EXP sensor names use the same 66 + 3 × (s − 15) + k positions. EXP 1 Sensor
                ' 16 Low is 66 + 3 + 2 = 71.
                GetActionName(i + 3) = "EXP 1 Sensor 15 High"
                GetActionName(i + 4) = "EXP 1 Sensor 15 Low"
                GetActionName(i + 5) = "EXP 1 Sensor 16 Open"
                GetActionName(i + 6) = "EXP 1 Sensor 16 High"
                GetActionName(i + 7) = "EXP 1 Sensor 16 Low"
                GetActionName(i + 8) = "EXP 1 Sensor 17 Open"
                GetActionName(i + 9) = "EXP 1 Sensor 17 High"

                GetActionName(i + 10) = "EXP 1 Sensor 17 Low"
                GetActionName(i + 11) = "EXP 1 Sensor 18 Open"
                GetActionName(i + 12) = "EXP 1 Sensor 18 High"
                GetActionName(i + 13) = "EXP 1 Sensor 18 Low"
                GetActionName(i + 14) = "EXP 1 Sensor 19 Open"
                GetActionName(i + 15) = "EXP 1 Sensor 19 High"


                i = i + 16
                GetActionName(i + 0) = "EXP 1 Sensor 19 Low"
                GetActionName(i + 1) = "EXP 1 Sensor 20 Open"
                GetActionName(i + 2) = "EXP 1 Sensor 20 High"
                GetActionName(i + 3) = "EXP 1 Sensor 20 Low"
                GetActionName(i + 4) = "EXP 1 Sensor 21 Open"
                GetActionName(i + 5) = "EXP 1 Sensor 21 High"
                GetActionName(i + 6) = "EXP 1 Sensor 21 Low"
                GetActionName(i + 7) = "EXP 1 Sensor 22 Open"
                GetActionName(i + 8) = "EXP 1 Sensor 22 High"
                GetActionName(i + 9) = "EXP 1 Sensor 22 Low"

                GetActionName(i + 10) = "EXP 1 Sensor 23 Open"
                GetActionName(i + 11) = "EXP 1 Sensor 23 High"
                GetActionName(i + 12) = "EXP 1 Sensor 23 Low"
                GetActionName(i + 13) = "EXP 1 Sensor 24 Open"
                GetActionName(i + 14) = "EXP 1 Sensor 24 High"
                GetActionName(i + 15) = "EXP 1 Sensor 24 Low"


                i = i + 16
                ' EXP 2 starts at 96, 32 after EXP 1's communication failure at 64.
                GetActionName(i + 0) = "EXP 2 Com Fail"
                GetActionName(i + 1) = "EXP 2 Exhaust Temp High"
                GetActionName(i + 2) = "EXP 2 Sensor 15 Open"
                GetActionName(i + 3) = "EXP 2 Sensor 15 High"
                GetActionName(i + 4) = "EXP 2 Sensor 15 Low"
                GetActionName(i + 5) = "EXP 2 Sensor 16 Open"
                GetActionName(i + 6) = "EXP 2 Sensor 16 High"
                GetActionName(i + 7) = "EXP 2 Sensor 16 Low"
                GetActionName(i + 8) = "EXP 2 Sensor 17 Open"
                GetActionName(i + 9) = "EXP 2 Sensor 17 High"

                GetActionName(i + 10) = "EXP 2 Sensor 17 Low"
                GetActionName(i + 11) = "EXP 2 Sensor 18 Open"
                GetActionName(i + 12) = "EXP 2 Sensor 18 High"
                GetActionName(i + 13) = "EXP 2 Sensor 18 Low"
                GetActionName(i + 14) = "EXP 2 Sensor 19 Open"
                GetActionName(i + 15) = "EXP 2 Sensor 19 High"

                i = i + 16
                GetActionName(i + 0) = "EXP 2 Sensor 19 Low"
                GetActionName(i + 1) = "EXP 2 Sensor 20 Open"
                GetActionName(i + 2) = "EXP 2 Sensor 20 High"
                GetActionName(i + 3) = "EXP 2 Sensor 20 Low"
                GetActionName(i + 4) = "EXP 2 Sensor 21 Open"
                GetActionName(i + 5) = "EXP 2 Sensor 21 High"
                GetActionName(i + 6) = "EXP 2 Sensor 21 Low"
                GetActionName(i + 7) = "EXP 2 Sensor 22 Open"
                GetActionName(i + 8) = "EXP 2 Sensor 22 High"
                GetActionName(i + 9) = "EXP 2 Sensor 22 Low"

                GetActionName(i + 10) = "EXP 2 Sensor 23 Open"
                GetActionName(i + 11) = "EXP 2 Sensor 23 High"
                GetActionName(i + 12) = "EXP 2 Sensor 23 Low"
                GetActionName(i + 13) = "EXP 2 Sensor 24 Open"
                GetActionName(i + 14) = "EXP 2 Sensor 24 High"
                GetActionName(i + 15) = "EXP 2 Sensor 24 Low"

                ' This str is local to the English branch.
                Dim str As String
                ' i is 128 here, as in the Chinese branches.
                i = i + 16
                For j As Integer = 1 To 12
                    ' The English branch also looks slots up with the simplified Chinese member
                    ' names. Only the value written is English, so translating the key would make
                    ' [Enum].Parse throw.
                    str = "输入口" & j & "停机"
                    GetActionName(i + CInt([Enum].Parse(GetType(JianKong9), str))) = "Aux Input" & j & "Shutdown"
                Next
                ' The HGM9120 override at 131 to 133 runs after the JianKong9 loop.
                If InitValue(0) = "HGM9120" Then
                    GetActionName(i + 3) = "High Temp Shutdown(IN)"
                    GetActionName(i + 4) = "Low OP Shutdown(IN)"
                    GetActionName(i + 5) = "Low Level Shutdown(IN)"
                End If
                GetActionName(i + 12) = "PLC Function 1"
                GetActionName(i + 13) = "PLC Function 2"
                GetActionName(i + 14) = "PLC Function 3"
                GetActionName(i + 15) = "PLC Function 4"

                i = i + 16
                For j As Integer = 0 To 15
                    ' j = 0 gives "PLC Function 5" at index 144, and j = 15 gives "PLC Function
                    ' 20" at 159.
                    GetActionName(i + 0 + j) = "PLC Function " & (j + 5)
                Next

                i = i + 16
                ' The English fixed names at 160 to 163 come before the Jiankong11 loop.
                GetActionName(i + 0) = "Maintenance 2 Due"
                GetActionName(i + 1) = "Maintenance 3 Due"
                GetActionName(i + 2) = "Exp DI Com Fail"
                GetActionName(i + 3) = "Exp DOUT Com Fail"

                For j As Integer = 1 To 12
                    str = "扩展开关输入" & j
                    ' The Jiankong11 key is simplified Chinese, and only the label is English.
                    GetActionName(i + CInt([Enum].Parse(GetType(Jiankong11), str))) = "Exp DI Input" & j
                Next
                i = i + 16
                For j As Integer = 13 To 16
                    str = "扩展开关输入" & j
                    ' Jiankong12 must contain the simplified member names for inputs 13 to 16.
                    GetActionName(i + CInt([Enum].Parse(GetType(Jiankong12), str))) = "Exp DI Input" & j
                Next
                ' The fixed English names at 180 to 187 follow the loop for inputs 13 to 16.
                GetActionName(i + 4) = "EXP 1 Cyl Temp Diff"
                GetActionName(i + 5) = "EXP 1 Cyl TempHigh"

                GetActionName(i + 6) = "EXP 2 Cyl Temp Diff"
                GetActionName(i + 7) = "EXP 2 Cyl TempHigh"

                GetActionName(i + 8) = "Low Coolant Level"
                GetActionName(i + 9) = "Detonation Shutdown"
                GetActionName(i + 10) = "Gas Leak Shutdown"
                GetActionName(i + 11) = "AIN8 Com Fail"
                For j As Integer = 10 To 13
                    str = "保留" & j
                    ' The simplified keys 保留10 to 保留13 must exist in Jiankong12.
                    GetActionName(i + CInt([Enum].Parse(GetType(Jiankong12), str))) = "Reserved"
                Next
                i = i + 16
                ' Group 192 in English: overcurrent at 192, and the RealTimeData(170) test at 193.
                GetActionName(i + 0) = "Over Current"
                If RealTimeData(170) = 9311 Or RealTimeData(170) = 9321 Then
                    GetActionName(i + 1) = "Maintenance 1 Due"
                Else
                    GetActionName(i + 1) = "Maintenance Due"
                End If

                GetActionName(i + 2) = "Reverse Power"
                GetActionName(i + 3) = "Over Power"
                For j As Integer = 1 To 10
                    str = "输入口" & j & "跳闸停机"
                    ' The Jiankong13 key is simplified Chinese.
                    GetActionName(i + CInt([Enum].Parse(GetType(Jiankong13), str))) = "Input" & j & "ELE Trip"
                Next

                ' Offsets 14 and 15 follow the Jiankong13 loop, and the HGM9120 override at 199 to
                ' 201 then follows them.
                GetActionName(i + 14) = "Exp DI Com Fail"
                GetActionName(i + 15) = "Exp DOUT Com Fail"
                If InitValue(0) = "HGM9120" Then
                    GetActionName(i + 7) = "High Temp Trip(IN)"
                    GetActionName(i + 8) = "Low OP Trip(IN)"
                    GetActionName(i + 9) = "Low Level Trip(IN)"
                End If
                i = i + 16
                For j As Integer = 0 To 15
                    ' PLC Function 1 to 16 fill 208 to 223.
                    GetActionName(i + 0 + j) = "PLC Function " & (j + 1)
                Next

                i = i + 16
                GetActionName(i + 0) = "PLC Function 17"
                GetActionName(i + 1) = "PLC Function 18"
                GetActionName(i + 2) = "PLC Function 19"
                GetActionName(i + 3) = "PLC Function 20"
                GetActionName(i + 4) = "Maintenance 2 Due"
                GetActionName(i + 5) = "Maintenance 3 Due"
                For j As Integer = 1 To 10
                    str = "扩展开关输入" & j
                    ' The JianKong15 key is simplified Chinese.
                    GetActionName(i + CInt([Enum].Parse(GetType(JianKong15), str))) = "Exp DI Input " & j
                Next
                i = i + 16
                For j As Integer = 11 To 16
                    str = "扩展开关输入" & j
                    ' The Jiankong16 key is simplified Chinese.
                    GetActionName(i + CInt([Enum].Parse(GetType(Jiankong16), str))) = "Exp DI Input " & j
                Next
                ' The empty Then leaves offsets 3 to 5 (243 to 245) to the loop above for the four
                ' listed models.
                If InitValue(0) = "HGM9510" Or InitValue(0) = "HGM9520" Or InitValue(0) = "HGM9530" Or InitValue(0) = "HGM9540" Then '单
                Else
                    ' Models outside the list get these three names at 243 to 245 after the loop.
                    GetActionName(i + 3) = "Mains Export Power"
                    GetActionName(i + 4) = "Bus Capacity Insuffice"
                    GetActionName(i + 5) = "Min Sets Not Reached"
                End If

                GetActionName(i + 6) = "Mains Over Freq"
                GetActionName(i + 7) = "Mains Under Freq"
                GetActionName(i + 8) = "Mains Over Voltage"
                GetActionName(i + 9) = "Mains Under Voltage"
                GetActionName(i + 10) = "Mains ROCOF"
                GetActionName(i + 11) = "Mains Vector Shift"
                GetActionName(i + 12) = "Fail to Sync"
                GetActionName(i + 13) = "Loss of Excitation"
                GetActionName(i + 14) = "Earth Fault"
                If InitValue(0) = "HGM9120" Then
                    GetActionName(i + 15) = "Fuel Usage ELE Trip"
                Else
                    GetActionName(i + 15) = "Negative Seq Current"
                End If

                i = i + 16
                ' In English, Over Current at 256 is written for every model, before the HGM9580
                ' test.
                GetActionName(i + 0) = "Over Current"
                ' Follows RealTimeData(170) at call time, like index 193.
                If RealTimeData(170) = 9311 Or RealTimeData(170) = 9321 Then
                    GetActionName(i + 1) = "Maintenance 1 Due"
                Else
                    GetActionName(i + 1) = "Maintenance Due"
                End If
                GetActionName(i + 2) = "Reverse Power"
                GetActionName(i + 3) = "Over Power"

                If InitValue(0) = "HGM9580" Then
                    For j As Integer = 1 To 10
                        str = "输入口" & j & "跳闸不停机"
                        ' The key keeps the no-stop wording required by JianKong17.
                        GetActionName(i + CInt([Enum].Parse(GetType(JianKong17), str))) = "Input" & j & "Trip"
                    Next
                    GetActionName(i + 14) = "Exp DI Com Fail"
                    GetActionName(i + 15) = "Exp DOUT Com Fail"
                Else
                    For j As Integer = 1 To 10
                        str = "输入口" & j & "跳闸不停机"
                        GetActionName(i + CInt([Enum].Parse(GetType(JianKong17), str))) = "Input" & j & "Trip"
                    Next
                    GetActionName(i + 14) = "Exp DI Com Fail"
                    GetActionName(i + 15) = "Exp DOUT Com Fail"
                End If
                ' The HGM9120 override at 263 to 265 comes after the loop.
                If InitValue(0) = "HGM9120" Then
                    GetActionName(i + 7) = "High Temp Trip(IN)"
                    GetActionName(i + 8) = "Low OP Trip(IN)"
                    GetActionName(i + 9) = "Low Level Trip(IN)"
                End If

                i = i + 16
                For j As Integer = 0 To 15
                    GetActionName(i + 0 + j) = "PLC Function " & (j + 1)
                Next
                i = i + 16
                ' Functions 17 to 20 and maintenance 2 and 3 fill 288 to 293 before the Jiankong19
                ' loop.
                GetActionName(i + 0) = "PLC Function 17"
                GetActionName(i + 1) = "PLC Function 18"
                GetActionName(i + 2) = "PLC Function 19"
                GetActionName(i + 3) = "PLC Function 20"
                GetActionName(i + 4) = "Maintenance 2 Due"
                GetActionName(i + 5) = "Maintenance 3 Due"

                For j As Integer = 1 To 10
                    str = "扩展开关输入" & j
                    ' The Jiankong19 key is simplified Chinese.
                    GetActionName(i + CInt([Enum].Parse(GetType(Jiankong19), str))) = "Exp DI Input " & j
                Next
                i = i + 16
                For j As Integer = 11 To 16
                    str = "扩展开关输入" & j
                    GetActionName(i + CInt([Enum].Parse(GetType(JianKong20), str))) = "Exp DI Input " & j
                Next

                ' For the four listed models, offsets 3 to 5 (307 to 309) keep only what the
                ' JianKong20 loop wrote.
                If InitValue(0) = "HGM9520" Or InitValue(0) = "HGM9510" Or InitValue(0) = "HGM9530" Or InitValue(0) = "HGM9540" Then '单
                Else
                    ' Models outside the list overwrite 307 to 309 after the loop.
                    GetActionName(i + 3) = "MSC ID Error"
                    GetActionName(i + 4) = "Volt Bus Error"
                    GetActionName(i + 5) = "Bus1 Phase Seq Wrong"
                End If
                GetActionName(i + 6) = "Bus2 Phase Seq Wrong"
                GetActionName(i + 7) = "Mains Export Power "
                ' Only HGM9560 gets bus capacity at 312, as in the Chinese branches.
                If InitValue(0) = "HGM9560" Then
                    GetActionName(i + 8) = "Bus Capacity Insuffice"
                Else
                    GetActionName(i + 8) = "Gen Capacity Insuffice"
                End If

                GetActionName(i + 9) = "Mains Breaker Fail"
                If InitValue(0) = "HGM9560" Or InitValue(0) = "HGM9580" Then
                    GetActionName(i + 10) = "Bus Breaker Fail"
                Else
                    GetActionName(i + 10) = "Gen Breaker Fail"
                End If

                ' The English test for 315 to 319 checks only HGM9120. HGM9580 falls to Else with
                ' the other models.
                If InitValue(0) = "HGM9120" Then
                    GetActionName(i + 11) = "MSC Too Few Sets"
                    GetActionName(i + 12) = "Loss of Excitation"
                    GetActionName(i + 13) = "Earth Fault"
                    GetActionName(i + 14) = "Fuel Usage Trip"
                    GetActionName(i + 15) = "Fail to Sync"
                Else
                    GetActionName(i + 11) = "MSC Too Few Sets"
                    GetActionName(i + 12) = "Loss of Excitation"
                    GetActionName(i + 13) = "Earth Fault"
                    GetActionName(i + 14) = "Negative Seq Current"
                    GetActionName(i + 15) = "Fail to Sync"
                End If

                '警告：

                i = i + 16
                ' The English warnings start at 320.
                GetActionName(i + 0) = "Over Speed"
                GetActionName(i + 1) = "Under Speed"
                GetActionName(i + 2) = "Loss of Speed Signal"
                ' In English the busbar split covers only 323 to 326, and overcurrent at 327 is
                ' written after it for every model.
                If InitValue(0) = "HGM9560" Or InitValue(0) = "HGM9580" Then
                    GetActionName(i + 3) = "Bus Over Frequency"
                    GetActionName(i + 4) = "Bus Under Frequency"
                    GetActionName(i + 5) = "Bus Over Voltage"
                    GetActionName(i + 6) = "Bus Under Voltage"
                Else
                    GetActionName(i + 3) = "Gen Over Frequency"
                    GetActionName(i + 4) = "Gen Under Frequency"
                    GetActionName(i + 5) = "Gen Over Voltage"
                    GetActionName(i + 6) = "Gen Under Voltage"
                End If
                GetActionName(i + 7) = "Over Current"

                GetActionName(i + 8) = "Failed To Stop"
                GetActionName(i + 9) = "Charge Alternator Failure"
                GetActionName(i + 10) = "Battery Over Volt"
                GetActionName(i + 11) = "Battery Under Volt"
                GetActionName(i + 12) = "MaintenanceOver Time"
                GetActionName(i + 13) = "Reverse Power"
                GetActionName(i + 14) = "Over Power"
                GetActionName(i + 15) = "ECU Warning"

                i = i + 16
                ' Group 336 in English uses the busbar tests at 336, 337, 343, 347 and 351.
                If InitValue(0) = "HGM9560" Or InitValue(0) = "HGM9580" Then
                    GetActionName(i + 0) = "Bus Loss of Phase"
                    GetActionName(i + 1) = "Bus Phase Sequence Wrong"
                Else
                    GetActionName(i + 0) = "Gen Loss of Phase"
                    GetActionName(i + 1) = "Gen Phase Sequence Wrong"
                End If
                GetActionName(i + 2) = "Fail to Sync"
                GetActionName(i + 3) = "Negative Seq Current"
                GetActionName(i + 4) = "Earth Fault"
                If InitValue(0) = "HGM9120" Then
                    GetActionName(i + 5) = "Fuel Usage Warn"
                Else
                    GetActionName(i + 5) = "Loss of Excitation"
                End If
                GetActionName(i + 6) = "Mains Breaker Warn"
                If InitValue(0) = "HGM9560" Or InitValue(0) = "HGM9580" Then
                    GetActionName(i + 7) = "Bus Breaker Warn"
                Else
                    GetActionName(i + 7) = "Gen Breaker Warn"
                End If
                GetActionName(i + 8) = "Temp Sensor Open"
                GetActionName(i + 9) = "High Temp Warning"
                GetActionName(i + 10) = "Low Temp Warning"
                If InitValue(0) = "HGM9560" Or InitValue(0) = "HGM9580" Then
                    GetActionName(i + 11) = "Min Sets Not Reached"
                Else
                    GetActionName(i + 11) = "GOV Reach Limit"
                End If

                GetActionName(i + 12) = "Pressure Sensor Open"
                GetActionName(i + 13) = "High OP Warning"
                GetActionName(i + 14) = "Low OP Warning"

                If InitValue(0) = "HGM9560" Or InitValue(0) = "HGM9580" Then
                    GetActionName(i + 15) = "Mains Export Power"
                Else
                    GetActionName(i + 15) = "AVR Reach Limit"
                End If


                i = i + 16
                ' The level warnings fill 352 to 354, with bus capacity at 355 for every model.
                GetActionName(i + 0) = "Level Open"
                GetActionName(i + 1) = "High Level Warning"
                GetActionName(i + 2) = "Low Level Warning"
                GetActionName(i + 3) = "Bus Capacity Insuffice"
                If InitValue(0) = "HGM9120" Then
                    GetActionName(i + 4) = "Oil Temp Sensor Open"
                    GetActionName(i + 5) = "High Oil Temp"
                    GetActionName(i + 6) = "Low Oil Temp"
                    GetActionName(i + 7) = "Reserved"
                    GetActionName(i + 8) = "CanopyTemp Sensor Open"
                    GetActionName(i + 9) = "High Canopy Temp"
                    GetActionName(i + 10) = "Low  Canopy Temp"
                    GetActionName(i + 11) = "Reserved"
                    GetActionName(i + 12) = "Flexible Sensor 1 Open"
                    GetActionName(i + 13) = "Flexible Sensor 1 High"
                    GetActionName(i + 14) = "Flexible Sensor 1 Low"
                    GetActionName(i + 15) = "Reserved"
                Else
                    ' For other models, Sensor n Open sits at 356 + 4 × (n − 1).
                    GetActionName(i + 4) = "Sensor1 Open"
                    GetActionName(i + 5) = "Sensor1 High"
                    GetActionName(i + 6) = "Sensor1 Low"
                    GetActionName(i + 7) = "Reserved"
                    GetActionName(i + 8) = "Sensor2 Open"
                    GetActionName(i + 9) = "Sensor2 High"
                    GetActionName(i + 10) = "Sensor2 Low"
                    GetActionName(i + 11) = "Reserved"
                    GetActionName(i + 12) = "Sensor3 Open"
                    GetActionName(i + 13) = "Sensor3 High"
                    GetActionName(i + 14) = "Sensor3 Low"
                    GetActionName(i + 15) = "Reserved"
                End If

                i = i + 16
                '警告：
                If InitValue(0) = "HGM9120" Then
                    GetActionName(i + 0) = "Flexible Sensor 2 Open"
                    GetActionName(i + 1) = "Flexible Sensor 2 High"
                    GetActionName(i + 2) = "Flexible Sensor 2 Low"
                Else
                    GetActionName(i + 0) = "EXP 1 Com Fail"
                    GetActionName(i + 1) = "EXP 1 Exhaust Temp High"
                    GetActionName(i + 2) = "EXP 1 Sensor 15 Open"
                End If
                GetActionName(i + 3) = "EXP 1 Sensor 15 High"
                GetActionName(i + 4) = "EXP 1 Sensor 15 Low"
                GetActionName(i + 5) = "EXP 1 Sensor 16 Open"
                GetActionName(i + 6) = "EXP 1 Sensor 16 High"
                GetActionName(i + 7) = "EXP 1 Sensor 16 Low"
                GetActionName(i + 8) = "EXP 1 Sensor 17 Open"
                GetActionName(i + 9) = "EXP 1 Sensor 17 High"

                GetActionName(i + 10) = "EXP 1 Sensor 17 Low"
                GetActionName(i + 11) = "EXP 1 Sensor 18 Open"
                GetActionName(i + 12) = "EXP 1 Sensor 18 High"
                GetActionName(i + 13) = "EXP 1 Sensor 18 Low"
                GetActionName(i + 14) = "EXP 1 Sensor 19 Open"
                GetActionName(i + 15) = "EXP 1 Sensor 19 High"

                i = i + 16
                GetActionName(i + 0) = "EXP 1 Sensor 19 Low"
                GetActionName(i + 1) = "EXP 1 Sensor 20 Open"
                GetActionName(i + 2) = "EXP 1 Sensor 20 High"
                GetActionName(i + 3) = "EXP 1 Sensor 20 Low"
                GetActionName(i + 4) = "EXP 1 Sensor 21 Open"
                GetActionName(i + 5) = "EXP 1 Sensor 21 High"
                GetActionName(i + 6) = "EXP 1 Sensor 21 Low"
                GetActionName(i + 7) = "EXP 1 Sensor 22 Open"
                GetActionName(i + 8) = "EXP 1 Sensor 22 High"
                GetActionName(i + 9) = "EXP 1 Sensor 22 Low"

                GetActionName(i + 10) = "EXP 1 Sensor 23 Open"
                GetActionName(i + 11) = "EXP 1 Sensor 23 High"
                GetActionName(i + 12) = "EXP 1 Sensor 23 Low"
                GetActionName(i + 13) = "EXP 1 Sensor 24 Open"
                GetActionName(i + 14) = "EXP 1 Sensor 24 High"
                GetActionName(i + 15) = "EXP 1 Sensor 24 Low"

                i = i + 16
                ' The EXP 2 warnings start at 400.
                GetActionName(i + 0) = "EXP 2 Com Fail"
                GetActionName(i + 1) = "EXP 2 Exhaust Temp High"
                GetActionName(i + 2) = "EXP 2 Sensor 15 Open"
                GetActionName(i + 3) = "EXP 2 Sensor 15 High"
                GetActionName(i + 4) = "EXP 2 Sensor 15 Low"
                GetActionName(i + 5) = "EXP 2 Sensor 16 Open"
                GetActionName(i + 6) = "EXP 2 Sensor 16 High"
                GetActionName(i + 7) = "EXP 2 Sensor 16 Low"
                GetActionName(i + 8) = "EXP 2 Sensor 17 Open"
                GetActionName(i + 9) = "EXP 2 Sensor 17 High"

                GetActionName(i + 10) = "EXP 2 Sensor 17 Low"
                GetActionName(i + 11) = "EXP 2 Sensor 18 Open"
                GetActionName(i + 12) = "EXP 2 Sensor 18 High"
                GetActionName(i + 13) = "EXP 2 Sensor 18 Low"
                GetActionName(i + 14) = "EXP 2 Sensor 19 Open"
                GetActionName(i + 15) = "EXP 2 Sensor 19 High"

                i = i + 16
                GetActionName(i + 0) = "EXP 2 Sensor 19 Low"
                GetActionName(i + 1) = "EXP 2 Sensor 20 Open"
                GetActionName(i + 2) = "EXP 2 Sensor 20 High"
                GetActionName(i + 3) = "EXP 2 Sensor 20 Low"
                GetActionName(i + 4) = "EXP 2 Sensor 21 Open"
                GetActionName(i + 5) = "EXP 2 Sensor 21 High"
                GetActionName(i + 6) = "EXP 2 Sensor 21 Low"
                GetActionName(i + 7) = "EXP 2 Sensor 22 Open"
                GetActionName(i + 8) = "EXP 2 Sensor 22 High"
                GetActionName(i + 9) = "EXP 2 Sensor 22 Low"

                GetActionName(i + 10) = "EXP 2 Sensor 23 Open"
                GetActionName(i + 11) = "EXP 2 Sensor 23 High"
                GetActionName(i + 12) = "EXP 2 Sensor 23 Low"
                GetActionName(i + 13) = "EXP 2 Sensor 24 Open"
                GetActionName(i + 14) = "EXP 2 Sensor 24 High"
                GetActionName(i + 15) = "EXP 2 Sensor 24 Low"

                i = i + 16
                ' The group 432 fixed names come before the JianKong28 loop.
                GetActionName(i + 0) = "GSM Com Failure Warning"
                GetActionName(i + 1) = "Exp DI Com Fail"
                GetActionName(i + 2) = "Exp DOUT Com Fail"

                For j As Integer = 1 To 13
                    ' JianKong28 needs simplified names for expansion inputs 1 to 13.
                    GetActionName(i + CInt([Enum].Parse(GetType(JianKong28), "扩展开关输入" & j))) = "Exp DI Input " & j
                Next
                i = i + 16
                For j As Integer = 14 To 16
                    GetActionName(i + CInt([Enum].Parse(GetType(JianKong29), "扩展开关输入" & j))) = "Exp DI Input " & j
                Next
                ' The fixed mains warnings at 451 to 463 follow the JianKong29 loop.
                GetActionName(i + 3) = "Mains Over Freq"
                GetActionName(i + 4) = "Mains Under Freq"
                GetActionName(i + 5) = "Mains Over Voltage"
                GetActionName(i + 6) = "Mains Under Voltage"
                GetActionName(i + 7) = "Mains ROCOF"
                GetActionName(i + 8) = "Mains Vector Shift"
                GetActionName(i + 9) = "Freq Error Too High"
                GetActionName(i + 10) = "MSC Too Few Sets"
                GetActionName(i + 11) = "Reserved1"
                GetActionName(i + 12) = "Maintenance 1 Due"
                GetActionName(i + 13) = "Maintenance 2 Due"
                GetActionName(i + 14) = "Maintenance 3 Due"
                GetActionName(i + 15) = "AIN8 Com Fail"

                i = i + 16
                For j As Integer = 1 To 12
                    ' JianKong30 needs simplified names for inputs 1 to 12. The HGM9120 overrides
                    ' at offsets 7 to 9 follow.
                    GetActionName(i + CInt([Enum].Parse(GetType(JianKong30), "输入口" & j & "警告"))) = "Input" & j & " Warning"
                Next
                If InitValue(0) = "HGM9120" Then
                    GetActionName(i + 7) = "High Temp Warn(IN)"
                    GetActionName(i + 8) = "Low OP Warn(IN)"
                    GetActionName(i + 9) = "Low Level Warn(IN)"
                End If
                GetActionName(i + 12) = "PLC Function 1"
                GetActionName(i + 13) = "PLC Function 2"
                GetActionName(i + 14) = "PLC Function 3"
                GetActionName(i + 15) = "PLC Function 4"

                i = i + 16
                For j As Integer = 0 To 15
                    ' PLC Function 5 to 20 fill 480 to 495.
                    GetActionName(i + 0 + j) = "PLC Function " & (j + 5)
                Next

                i = i + 16
                ' Maintenance 1 to 3 sit at 496 to 498 and GSM at 499, then PLC Function 1 to 12
                ' at 500 to 511.
                GetActionName(i + 0) = "Maintenance 1 Due"
                GetActionName(i + 1) = "Maintenance 2 Due"
                GetActionName(i + 2) = "Maintenance 3 Due"
                GetActionName(i + 3) = "GSM Com Fail"
                For j As Integer = 0 To 11
                    GetActionName(i + 4 + j) = "PLC Function " & (j + 1)
                Next
                '报警
                i = i + 16
                GetActionName(i + 0) = "PLC Function 13"
                GetActionName(i + 1) = "PLC Function 14"
                GetActionName(i + 2) = "PLC Function 15"
                GetActionName(i + 3) = "PLC Function 16"
                GetActionName(i + 4) = "PLC Function 17"
                GetActionName(i + 5) = "PLC Function 18"
                If InitValue(0) = "HGM9310MPU(CAN)" Or InitValue(0) = "HGM9320MPU(CAN)" Then
                    GetActionName(i + 6) = "PLC Function 19"
                    GetActionName(i + 7) = "PLC Function 20"
                Else
                    ' Models other than MPU(CAN) get the auto mode names at 518 and 519.
                    GetActionName(i + 6) = "Auto Mode Lock"
                    GetActionName(i + 7) = "Auto Mode Invalid."
                End If

                GetActionName(i + 8) = "GSM Start Inhibit"
                GetActionName(i + 9) = "Power Management Mode"
                GetActionName(i + 10) = "Alternative Configuration 1"
                GetActionName(i + 11) = "Alternative Configuration 2"
                GetActionName(i + 12) = "Alternative Configuration 3"
                GetActionName(i + 13) = "Over Current"
                GetActionName(i + 14) = "Reverse Power"
                GetActionName(i + 15) = "Over Power"

                i = i + 16
                For j As Integer = 1 To 10
                    str = "输入口" & j & "指示"
                    ' The JianKong34 key is simplified Chinese.
                    GetActionName(i + CInt([Enum].Parse(GetType(JianKong34), str))) = "Digital Input" & j & "Active"
                Next
                ' The fixed names at 538 to 543 follow the JianKong34 loop.
                GetActionName(i + 10) = "Exp DI Com Fail"
                GetActionName(i + 11) = "Exp DOUT Com Fail"
                GetActionName(i + 12) = "Reserved"
                GetActionName(i + 13) = "Loss of Excitation"
                GetActionName(i + 14) = "Earth Fault"
                GetActionName(i + 15) = "Negative Seq Current"

                i = i + 16
                ' isGSM picks the names at 544 to 551 only.
                If isGSM = False Then
                    GetActionName(i + 0) = "Exp DI Input 1"
                    GetActionName(i + 1) = "Exp DI Input 2"
                    GetActionName(i + 2) = "Exp DI Input 3"
                    GetActionName(i + 3) = "Exp DI Input 4"
                    GetActionName(i + 4) = "Exp DI Input 5"
                    GetActionName(i + 5) = "Exp DI Input 6"
                    GetActionName(i + 6) = "Exp DI Input 7"
                    GetActionName(i + 7) = "Exp DI Input 8"
                Else
                    GetActionName(i + 0) = "Mains OK"
                    GetActionName(i + 1) = "Mains Abnormal"
                    GetActionName(i + 2) = "Generator Start"
                    GetActionName(i + 3) = "Generator Stop"
                    GetActionName(i + 4) = "Mains Onload"
                    GetActionName(i + 5) = "Gen Onload"
                    GetActionName(i + 6) = "At Auto Mode"
                    GetActionName(i + 7) = "Not at Auto Mode"
                End If

                For j As Integer = 9 To 16
                    str = "扩展开关输入" & j
                    ' Runs after the isGSM choice, so it wins on overlap.
                    GetActionName(i + CInt([Enum].Parse(GetType(JianKong35), str))) = "Exp DI Input " & j
                Next
                i = i + 16
                ' The emergency stop state at 560 precedes the JianKong36 loop.
                GetActionName(i + 0) = "Emerge Stop Input State"
                For j As Integer = 1 To 7
                    str = "输入口" & j & "状态"
                    ' The JianKong36 key is simplified Chinese.
                    GetActionName(i + CInt([Enum].Parse(GetType(JianKong36), str))) = "Input" & j & "State"
                Next
                GetActionName(i + 8) = "Reserved"
                GetActionName(i + 9) = "Reserved"
                GetActionName(i + 10) = "Reserved"
                GetActionName(i + 11) = "Reserved"
                GetActionName(i + 12) = "Reserved"
                GetActionName(i + 13) = "Reserved"
                GetActionName(i + 14) = "Reserved"
                GetActionName(i + 15) = "Reserved"

                i = i + 16
                For j As Integer = 1 To 4
                    For k As Integer = 1 To 4
                        str = "扩展输入模块" & j & "输入口" & k & "状态"
                        ' All sixteen JianKong37 slots get "Reserved".
                        GetActionName(i + CInt([Enum].Parse(GetType(JianKong37), str))) = "Reserved"
                    Next
                Next

                i = i + 16
                ' The relay states sit at 592 and 593 before the JianKong38 loop, and 600 to 607
                ' are reserved after it.
                GetActionName(i + 0) = "Fuel Relay Output State"
                GetActionName(i + 1) = "Start Relay Output State"
                For j As Integer = 1 To 6
                    str = "可编程输出口" & j & "状态"
                    ' The JianKong38 key is simplified Chinese.
                    GetActionName(i + CInt([Enum].Parse(GetType(JianKong38), str))) = "Programmable Output" & j & "State"
                Next
                GetActionName(i + 8) = "Reserved"
                GetActionName(i + 9) = "Reserved"
                GetActionName(i + 10) = "Reserved"
                GetActionName(i + 11) = "Reserved"
                GetActionName(i + 12) = "Reserved"
                GetActionName(i + 13) = "Reserved"
                GetActionName(i + 14) = "Reserved"
                GetActionName(i + 15) = "Reserved"

                i = i + 16
                For j As Integer = 1 To 2
                    For k As Integer = 1 To 8
                        str = "扩展输出模块" & j & "输出口" & k & "状态"
                        ' Each group covers two modules × 8 outputs, all "Reserved".
                        GetActionName(i + CInt([Enum].Parse(GetType(JianKong39), str))) = "Reserved"
                    Next
                Next

                i = i + 16
                For j As Integer = 3 To 4
                    For k As Integer = 1 To 8
                        str = "扩展输出模块" & j & "输出口" & k & "状态"
                        GetActionName(i + CInt([Enum].Parse(GetType(JianKong40), str))) = "Reserved"
                    Next
                Next
                i = i + 16
                For j As Integer = 5 To 6
                    For k As Integer = 1 To 8
                        str = "扩展输出模块" & j & "输出口" & k & "状态"
                        GetActionName(i + CInt([Enum].Parse(GetType(JianKong41), str))) = "Reserved"
                    Next
                Next
                i = i + 16
                For j As Integer = 7 To 8
                    For k As Integer = 1 To 8
                        str = "扩展输出模块" & j & "输出口" & k & "状态"
                        GetActionName(i + CInt([Enum].Parse(GetType(JianKong42), str))) = "Reserved"
                    Next
                Next
                i = i + 16
                For j As Integer = 9 To 10
                    For k As Integer = 1 To 8
                        str = "扩展输出模块" & j & "输出口" & k & "状态"
                        GetActionName(i + CInt([Enum].Parse(GetType(JianKong43), str))) = "Reserved"
                    Next
                Next

                i = i + 16
                ' Group 688 holds the English indicators and LED states.
                GetActionName(i + 0) = "Mains OK"
                GetActionName(i + 1) = "Mains Breaker Closed"
                GetActionName(i + 2) = "Gen Normal"
                GetActionName(i + 3) = "Gen Breaker Closed"
                GetActionName(i + 4) = "Programmable LED 1 State"
                GetActionName(i + 5) = "Programmable LED 2 State"
                GetActionName(i + 6) = "Programmable LED 3 State"
                GetActionName(i + 7) = "Programmable LED 4 State"
                For j As Integer = 1 To 8
                    str = "保留" & j
                    ' JianKong44 must hold 保留1 to 保留8.
                    GetActionName(i + CInt([Enum].Parse(GetType(JianKong44), str))) = "Reserved"
                Next

                i = i + 16
                ' Group 704 holds the English mains fault names.
                GetActionName(i + 0) = "Mains Abnormal"
                GetActionName(i + 1) = "Mains Over Voltage"
                GetActionName(i + 2) = "Mains Under Voltage"
                GetActionName(i + 3) = "Mains Over Frequency"
                GetActionName(i + 4) = "Mains Under Frequency"
                GetActionName(i + 5) = "Mains Loss Of Phase"
                GetActionName(i + 6) = "Mains Reserve Phase"
                For j As Integer = 1 To 9
                    str = "保留" & j
                    ' JianKong45 must hold 保留1 to 保留9. Seven fixed names plus nine make sixteen.
                    GetActionName(i + CInt([Enum].Parse(GetType(JianKong45), str))) = "Reserved"
                Next

                ' These four steps leave 720 to 767 unassigned and bring i to 768.
                i = i + 16
                i = i + 16
                i = i + 16
                i = i + 16


                ' Four slots per sensor from 768: sensor 3 open is at 776.
                GetActionName(i + 0) = "AIN8 Sensor 1 Open"
                GetActionName(i + 1) = "AIN8 Sensor 1 High"
                GetActionName(i + 2) = "AIN8 Sensor 1 Low"
                GetActionName(i + 3) = "Reserved"
                GetActionName(i + 4) = "AIN8 Sensor 2 Open"
                GetActionName(i + 5) = "AIN8 Sensor 2 High"
                GetActionName(i + 6) = "AIN8 Sensor 2 Low"
                GetActionName(i + 7) = "Reserved"
                GetActionName(i + 8) = "AIN8 Sensor 3 Open"
                GetActionName(i + 9) = "AIN8 Sensor 3 High"
                GetActionName(i + 10) = "AIN8 Sensor 3 Low"
                GetActionName(i + 11) = "Reserved"
                GetActionName(i + 12) = "AIN8 Sensor 4 Open"
                GetActionName(i + 13) = "AIN8 Sensor 4 High"
                GetActionName(i + 14) = "AIN8 Sensor 4 Low"
                GetActionName(i + 15) = "Reserved"

                i = i + 16
                ' AIN8 sensors 5 to 8 fill 784 to 799.
                GetActionName(i + 0) = "AIN8 Sensor 5 Open"
                GetActionName(i + 1) = "AIN8 Sensor 5 High"
                GetActionName(i + 2) = "AIN8 Sensor 5 Low"
                GetActionName(i + 3) = "Reserved"
                GetActionName(i + 4) = "AIN8 Sensor 6 Open"
                GetActionName(i + 5) = "AIN8 Sensor 6 High"
                GetActionName(i + 6) = "AIN8 Sensor 6 Low"
                GetActionName(i + 7) = "Reserved"
                GetActionName(i + 8) = "AIN8 Sensor 7 Open"
                GetActionName(i + 9) = "AIN8 Sensor 7 High"
                GetActionName(i + 10) = "AIN8 Sensor 7 Low"
                GetActionName(i + 11) = "Reserved"
                GetActionName(i + 12) = "AIN8 Sensor 8 Open"
                GetActionName(i + 13) = "AIN8 Sensor 8 High"
                GetActionName(i + 14) = "AIN8 Sensor 8 Low"
                GetActionName(i + 15) = "Reserved"

                '警告

                i = i + 16
                ' Two slots per sensor from 800: sensor 5 high is at 808.
                GetActionName(i + 0) = "AIN8 Sensor 1 High"
                GetActionName(i + 1) = "AIN8 Sensor 1 Low"
                GetActionName(i + 2) = "AIN8 Sensor 2 High"
                GetActionName(i + 3) = "AIN8 Sensor 2 Low"
                GetActionName(i + 4) = "AIN8 Sensor 3 High"
                GetActionName(i + 5) = "AIN8 Sensor 3 Low"
                GetActionName(i + 6) = "AIN8 Sensor 4 High"
                GetActionName(i + 7) = "AIN8 Sensor 4 Low"
                GetActionName(i + 8) = "AIN8 Sensor 5 High"
                GetActionName(i + 9) = "AIN8 Sensor 5 Low"
                GetActionName(i + 10) = "AIN8 Sensor 6 High"
                GetActionName(i + 11) = "AIN8 Sensor 6 Low"
                GetActionName(i + 12) = "AIN8 Sensor 7 High"
                GetActionName(i + 13) = "AIN8 Sensor 7 Low"
                GetActionName(i + 14) = "AIN8 Sensor 8 High"
                GetActionName(i + 15) = "AIN8 Sensor 8 Low"

                i = i + 16
                ' The last fixed write is at 823. Indices 824 to 831 stay Nothing.
                GetActionName(i + 0) = "AIN8 Sensor 1 Open"
                GetActionName(i + 1) = "AIN8 Sensor 2 Open"
                GetActionName(i + 2) = "AIN8 Sensor 3 Open"
                GetActionName(i + 3) = "AIN8 Sensor 4 Open"
                GetActionName(i + 4) = "AIN8 Sensor 5 Open"
                GetActionName(i + 5) = "AIN8 Sensor 6 Open"
                GetActionName(i + 6) = "AIN8 Sensor 7 Open"
                GetActionName(i + 7) = "AIN8 Sensor 8 Open"
            End If
        End If
    End Sub
End Module
