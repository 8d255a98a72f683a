#Region "Imports"

Imports System.IO.Ports
Imports Microsoft.VisualBasic
Imports NorleNix.My.Resources
Imports System.Drawing
Imports AxTeeChart
Imports Steema.TeeChart
Imports System.Drawing.Drawing2D

#End Region


Partial Public Class HGM93XXMPU
    Inherits Controller

#Region "打印"
    ''' <summary>
    ''' Writes the full parameter set held in IndataConfig into PrintConfigHGM7XXXTemp.hgm in
    ''' the application folder, one text line per entry, and then opens a maximized print
    ''' preview. OpenMode.Output overwrites any earlier copy. Section headers and enumerated
    ''' values follow the language chosen by InitValue(1).
    ''' </summary>
    Public Shared Sub PrintConfig()
        ' fileint is declared outside both Try blocks so the Finally block can reach it. FileOpen,
        ' every FileSystem.Print call and FileClose all use this one file number.
        Dim fileint As Integer
        Dim m As Integer
        ' c is the write cursor into Print. Each entry first advances c and then assigns Print(c).
        ' A step that advances c without assigning leaves a Nothing slot, and the writer at the
        ' end skips it.
        Dim c As Integer
        ' Indices 0 to 500 give room for 501 lines. If c ever passes 500, the assignment
        ' throws IndexOutOfRangeException; the Catch below then shows the print error and no
        ' preview opens. The total number of lines added must therefore stay within this
        ' bound.
        Dim Print(500) As String
        ' str1 carries a line built inside a Select Case to the shared write after End Select.
        ' Both the digital input loop and the output loop reuse it, and between iterations it
        ' keeps the last line built.
        Dim str1 As String = ""
        m = 0

        Dim ActionStr As String = ""
        ' The first Try covers opening the file, building every line and writing it out. A failure
        ' here ends the method before the preview. The second Try runs only after the file is
        ' complete and closed.
        Try
            ' FreeFile returns the next unused file number. The Finally block below closes it
            ' on every path through the first Try.
            fileint = FreeFile() '获取句柄
            '打开文件
            '格式：Open FileName For Mode Access [Share] As [#] FileNumber [Len=BufferSize] 

            FileOpen(fileint, Application.StartupPath & "\" & "PrintConfigHGM7XXXTemp.hgm", OpenMode.Output)

            ReadWriteFlag = False        '暂停通讯。
            fr.Enabled = False
            fr.Enabled = True '将通讯状态归位的置

            ' Slot 0 is filled only by the Mains header of the HGM9320MPU(CAN) model. For any
            ' other model it stays Nothing, and the report starts with the status delay header
            ' at slot 1.
            c = 0
            ' The Mains block is emitted only when InitValue(0) equals this exact model
            ' string. Otherwise indices 0–25 are left out of the report.
            If InitValue(0) = "HGM9320MPU(CAN)" Then
                ' InitValue(1) selects the report language throughout: 0 gives Simplified
                ' Chinese, 2 gives Traditional Chinese, and any other value gives English.
                If InitValue(1) = 0 Then
                    Print(c) = ("------------市电设置------------")
                ElseIf InitValue(1) = 2 Then
                    Print(c) = ("------------市電設置------------")
                Else
                    Print(c) = ("------------Mains------------")
                End If
                ' After the header in slot 0, each entry advances c before it is written. Indices
                ' 0 to 25 therefore land in slots 1 to 26.
                c += 1
                ' CH_EN_TW gets the stored value plus three label tables with the suffixes _C, _E
                ' and _TW, in that order. Every enumerated entry in this method passes its tables
                ' in the same order.
                Print(c) = (GetName(0) & " =  " & CH_EN_TW(IndataConfig(0), ParaSet.MainsType_C, ParaSet.MainsType_E, ParaSet.MainsType_TW))
                c += 1
                ' Most entries are joined with " = " and spaces, but a few, such as this one's
                ' neighbour at index 2, use a bare "=". The printed spacing therefore varies
                ' between lines.
                Print(c) = (GetName(1) & " = " & CStr(IndataConfig(1)))
                c += 1
                ' Index 2 is stored in tenths, so a stored 505 prints as 50.5. The / operator
                ' returns a Double, so CStr uses the current culture's decimal separator.
                Print(c) = (GetName(2) & "=" & CStr(IndataConfig(2) / 10))
                c += 1
                Print(c) = (GetName(3) & " = " & CStr(IndataConfig(3)))
                c += 1
                Print(c) = (GetName(4) & " = " & CStr(IndataConfig(4)))
                c += 1
                ' Entries 5, 8, 12, 16, 20, 24 and 25 go through EnableLanguage instead of CStr,
                ' so their text comes from that function rather than from the raw number.
                Print(c) = (GetName(5) & " = " & EnableLanguage(IndataConfig(5)))
                c += 1
                Print(c) = (GetName(6) & " = " & CStr(IndataConfig(6)))
                c += 1
                Print(c) = (GetName(7) & " = " & CStr(IndataConfig(7)))
                c += 1
                Print(c) = (GetName(8) & " = " & EnableLanguage(IndataConfig(8)))
                c += 1
                Print(c) = (GetName(9) & " = " & CStr(IndataConfig(9)))
                c += 1
                Print(c) = (GetName(10) & " = " & CStr(IndataConfig(10)))
                c += 1
                Print(c) = (GetName(11) & " = " & CStr(IndataConfig(11)))
                c += 1
                Print(c) = (GetName(12) & " = " & EnableLanguage(IndataConfig(12)))

                c += 1
                Print(c) = (GetName(13) & " = " & CStr(IndataConfig(13)))
                c += 1
                Print(c) = (GetName(14) & " = " & CStr(IndataConfig(14)))
                c += 1
                Print(c) = (GetName(15) & " = " & CStr(IndataConfig(15)))
                c += 1
                Print(c) = (GetName(16) & " = " & EnableLanguage(IndataConfig(16)))
                c += 1
                Print(c) = (GetName(17) & " = " & CStr(IndataConfig(17)))
                c += 1
                Print(c) = (GetName(18) & " = " & CStr(IndataConfig(18)))
                c += 1
                Print(c) = (GetName(19) & " = " & CStr(IndataConfig(19)))
                c += 1
                Print(c) = (GetName(20) & " = " & EnableLanguage(IndataConfig(20)))
                c += 1
                Print(c) = (GetName(21) & " = " & CStr(IndataConfig(21)))
                c += 1
                Print(c) = (GetName(22) & " = " & CStr(IndataConfig(22)))
                c += 1
                Print(c) = (GetName(23) & " = " & CStr(IndataConfig(23)))
                c += 1
                Print(c) = (GetName(24) & " = " & EnableLanguage(IndataConfig(24)))
                c += 1
                Print(c) = (GetName(25) & " = " & EnableLanguage(IndataConfig(25)))
            End If

            ' With the Mains block, c is 26 here, so the status header goes to slot 27. Without
            ' it, c is still 0 and the header takes slot 1.
            c += 1
            If InitValue(1) = 0 Then
                Print(c) = ("------------状态延时------------")
            ElseIf InitValue(1) = 2 Then
                ' This branch carries the same simplified characters as the 0 branch, so both
                ' Chinese settings print an identical status header.
                Print(c) = ("------------状态延时------------")
            Else
                Print(c) = ("------------Staus Delay------------")
            End If
            ' Indices 26 to 38 are printed as plain numbers, joined with "=" and no spaces.
            For i As Integer = 26 To 38
                ' Without the Mains block, index 26 lands in slot 2 and index 38 in slot 14. The
                ' engine header then takes slot 15.
                c += 1
                Print(c) = (GetName(i) & "=" & CStr(IndataConfig(i)))
            Next
            c += 1
            If InitValue(1) = 0 Then
                Print(c) = ("------------发动机设置------------")
            ElseIf InitValue(1) = 2 Then
                Print(c) = ("------------發動機設置------------")
            Else
                Print(c) = ("------------Engine ------------")
            End If
            c += 1
            ' The engine type at 39 uses the EngineType tables. The mains type at 0 and the
            ' generator type at 77 share the MainsType tables instead.
            Print(c) = (GetName(39) & " = " & CH_EN_TW(IndataConfig(39), ParaSet.EngineType_C, ParaSet.EngineType_E, ParaSet.EngineType_TW))
            c += 1
            Print(c) = (GetName(40) & " = " & CStr(IndataConfig(40)))
            c += 1
            Print(c) = (GetName(41) & " = " & CStr(IndataConfig(41)))
            c += 1
            Print(c) = (GetName(42) & " = " & CStr(IndataConfig(42)))
            c += 1
            Print(c) = (GetName(43) & " = " & CStr(IndataConfig(43)))
            c += 1
            Print(c) = (GetName(44) & " = " & CStr(IndataConfig(44)))
            c += 1
            Print(c) = (GetName(45) & " = " & EnableLanguage(IndataConfig(45)))
            c += 1
            Print(c) = (GetName(46) & " = " & CStr(IndataConfig(46)))
            c += 1
            Print(c) = (GetName(47) & " = " & CStr(IndataConfig(47)))
            c += 1
            Print(c) = (GetName(48) & " = " & EnableLanguage(IndataConfig(48)))
            c += 1
            Print(c) = (GetName(49) & " = " & CStr(IndataConfig(49)))
            c += 1
            Print(c) = (GetName(50) & " = " & CStr(IndataConfig(50)))
            c += 1
            Print(c) = (GetName(51) & " = " & EnableLanguage(IndataConfig(51)))
            c += 1
            Print(c) = (GetName(52) & " = " & CStr(IndataConfig(52)))
            c += 1
            Print(c) = (GetName(53) & " = " & CStr(IndataConfig(53)))
            c += 1
            Print(c) = (GetName(54) & " = " & CStr(IndataConfig(54)))
            c += 1
            Print(c) = (GetName(55) & " = " & EnableLanguage(IndataConfig(55)))
            c += 1
            Print(c) = (GetName(56) & " = " & CStr(IndataConfig(56)))
            c += 1
            Print(c) = (GetName(57) & " = " & CStr(IndataConfig(57)))
            c += 1
            Print(c) = (GetName(58) & " = " & CStr(IndataConfig(58)))
            c += 1
            ' Stored in tenths like index 2: a stored 125 prints as 12.5.
            Print(c) = (GetName(59) & " = " & CStr(IndataConfig(59) / 10))
            c += 1
            Print(c) = (GetName(60) & " = " & EnableLanguage(IndataConfig(60)))
            c += 1
            Print(c) = (GetName(61) & " = " & CStr(IndataConfig(61)))
            c += 1
            Print(c) = (GetName(62) & " = " & CStr(IndataConfig(62)))
            c += 1
            Print(c) = (GetName(63) & " = " & CStr(IndataConfig(63)))
            c += 1
            Print(c) = (GetName(64) & " = " & EnableLanguage(IndataConfig(64)))
            c += 1
            Print(c) = (GetName(65) & " = " & CStr(IndataConfig(65)))
            c += 1
            Print(c) = (GetName(66) & " = " & CStr(IndataConfig(66)))
            c += 1
            Print(c) = (GetName(67) & " = " & CStr(IndataConfig(67)))
            c += 1
            Print(c) = (GetName(68) & " = " & EnableLanguage(IndataConfig(68)))
            c += 1
            Print(c) = (GetName(69) & " = " & CStr(IndataConfig(69)))
            c += 1
            Print(c) = (GetName(70) & " = " & CStr(IndataConfig(70)))
            c += 1
            Print(c) = (GetName(71) & " = " & CStr(IndataConfig(71)))
            c += 1
            Print(c) = (GetName(72) & " = " & CStr(IndataConfig(72)))
            ' c is advanced before the Select, so a value at index 73 outside 0–6 leaves that
            ' slot as Nothing. The writing loop skips it, and the line simply does not appear.
            If InitValue(1) = 0 Then
                ' c is advanced inside each language branch rather than once before the If. Every
                ' branch does it, so exactly one slot is reserved for index 73 whatever the
                ' language.
                c += 1
                ' The codes 0–6 read as bit flags once 1 is added: frequency is 1, speed is 2
                ' and oil pressure is 4. For example, code 4 gives 4 + 1 = 5 = 1 + 4, which is
                ' generator frequency plus oil pressure. Code 6 gives 7, which is all three.
                Select Case IndataConfig(73)
                    Case 0
                        Print(c) = (GetName(73) & "=发电频率")
                    Case 1
                        Print(c) = (GetName(73) & "=转速")
                    Case 2
                        Print(c) = (GetName(73) & "=发电频率+转速")
                    Case 3
                        Print(c) = (GetName(73) & "=机油压力")
                    Case 4
                        Print(c) = (GetName(73) & "=发电频率+机油压力")
                    Case 5
                        Print(c) = (GetName(73) & "=转速+机油压力")
                    Case 6
                        Print(c) = (GetName(73) & "=发电频率+转速+机油压力")
                End Select

            ElseIf InitValue(1) = 2 Then
                c += 1
                Select Case IndataConfig(73)
                    Case 0
                        Print(c) = (GetName(73) & "=發電頻率")
                    Case 1
                        Print(c) = (GetName(73) & "=轉速")
                    Case 2
                        Print(c) = (GetName(73) & "=發電頻率+轉速")
                    Case 3
                        Print(c) = (GetName(73) & "=機油壓力")
                    Case 4
                        Print(c) = (GetName(73) & "=發電頻率+機油壓力")
                    Case 5
                        Print(c) = (GetName(73) & "=轉速+機油壓力")
                    Case 6
                        Print(c) = (GetName(73) & "=發電頻率+轉速+機油壓力")
                End Select
            Else
                c += 1
                ' The English labels match the Chinese ones case by case. A change to the meaning
                ' of a code must therefore be made in all three Select blocks to keep the
                ' languages in step.
                Select Case IndataConfig(73)
                    Case 0
                        Print(c) = (GetName(73) & "=Generator Frequency")
                    Case 1
                        Print(c) = (GetName(73) & "=Engine Speed")
                    Case 2
                        Print(c) = (GetName(73) & "=Generator Frequency+Engine Speed")
                    Case 3
                        Print(c) = (GetName(73) & "=Oil Pressure")
                    Case 4
                        Print(c) = (GetName(73) & "=Generator Frequency+Oil Pressure")
                    Case 5
                        Print(c) = (GetName(73) & "=Engine Speed+Oil Pressure")
                    Case 6
                        Print(c) = (GetName(73) & "=Generator Frequency+Engine Speed+Oil Pressure")
                End Select

            End If

            ' After the index 73 line, the engine section resumes with 74 to 76 as plain numbers.
            c += 1
            Print(c) = (GetName(74) & " = " & CStr(IndataConfig(74)))
            c += 1
            Print(c) = (GetName(75) & " = " & CStr(IndataConfig(75)))
            c += 1
            Print(c) = (GetName(76) & " = " & CStr(IndataConfig(76)))

            c += 1
            If InitValue(1) = 0 Then
                Print(c) = ("------------发电机设置------------")
            ElseIf InitValue(1) = 2 Then
                Print(c) = ("------------發電機設置------------")
            Else
                Print(c) = ("------------Generator ------------")
            End If
            c += 1
            ' The generator type at 77 uses the same MainsType label tables as the mains type
            ' at index 0.
            Print(c) = (GetName(77) & " = " & CH_EN_TW(IndataConfig(77), ParaSet.MainsType_C, ParaSet.MainsType_E, ParaSet.MainsType_TW))
            c += 1
            ' The generator entries from 78 onward follow the engine section's rhythm: runs of
            ' plain numbers broken by EnableLanguage flags.
            Print(c) = (GetName(78) & " = " & CStr(IndataConfig(78)))
            c += 1
            Print(c) = (GetName(79) & " = " & CStr(IndataConfig(79)))
            c += 1
            Print(c) = (GetName(80) & " = " & CStr(IndataConfig(80)))
            c += 1
            Print(c) = (GetName(81) & " = " & CStr(IndataConfig(81)))
            c += 1
            Print(c) = (GetName(82) & " = " & CStr(IndataConfig(82)))
            c += 1
            Print(c) = (GetName(83) & " = " & EnableLanguage(IndataConfig(83)))
            c += 1
            Print(c) = (GetName(84) & " = " & CStr(IndataConfig(84)))
            c += 1
            Print(c) = (GetName(85) & " = " & CStr(IndataConfig(85)))
            c += 1
            Print(c) = (GetName(86) & " = " & EnableLanguage(IndataConfig(86)))
            c += 1
            Print(c) = (GetName(87) & " = " & CStr(IndataConfig(87)))
            c += 1
            Print(c) = (GetName(88) & " = " & CStr(IndataConfig(88)))
            c += 1
            Print(c) = (GetName(89) & " = " & EnableLanguage(IndataConfig(89)))
            c += 1
            Print(c) = (GetName(90) & " = " & CStr(IndataConfig(90)))
            c += 1
            ' Index 91 is not printed; the generator list goes from 90 straight to 92.
            Print(c) = (GetName(92) & " = " & EnableLanguage(IndataConfig(92)))
            c += 1
            Print(c) = (GetName(93) & " = " & CStr(IndataConfig(93)))
            c += 1
            Print(c) = (GetName(94) & " = " & CStr(IndataConfig(94)))
            c += 1
            Print(c) = (GetName(95) & " = " & EnableLanguage(IndataConfig(95)))
            c += 1
            Print(c) = (GetName(96) & " = " & CStr(IndataConfig(96)))
            c += 1
            Print(c) = (GetName(97) & " = " & CStr(IndataConfig(97)))
            c += 1
            Print(c) = (GetName(98) & " = " & EnableLanguage(IndataConfig(98)))
            c += 1
            Print(c) = (GetName(99) & " = " & CStr(IndataConfig(99)))
            c += 1
            Print(c) = (GetName(100) & " = " & CStr(IndataConfig(100)))
            c += 1
            Print(c) = (GetName(101) & " = " & CStr(IndataConfig(101)))
            c += 1
            Print(c) = (GetName(102) & " = " & EnableLanguage(IndataConfig(102)))
            c += 1
            Print(c) = (GetName(103) & " = " & CStr(IndataConfig(103)))
            c += 1
            Print(c) = (GetName(104) & " = " & CStr(IndataConfig(104)))
            c += 1
            Print(c) = (GetName(105) & " = " & CStr(IndataConfig(105)))
            c += 1
            Print(c) = (GetName(106) & " = " & EnableLanguage(IndataConfig(106)))
            c += 1
            Print(c) = (GetName(107) & " = " & CStr(IndataConfig(107)))
            c += 1
            Print(c) = (GetName(108) & " = " & CStr(IndataConfig(108)))
            c += 1
            Print(c) = (GetName(109) & " = " & CStr(IndataConfig(109)))
            c += 1
            Print(c) = (GetName(110) & " = " & EnableLanguage(IndataConfig(110)))
            c += 1
            Print(c) = (GetName(111) & " = " & CStr(IndataConfig(111)))
            c += 1
            Print(c) = (GetName(112) & " = " & CStr(IndataConfig(112)))
            c += 1
            Print(c) = (GetName(113) & " = " & CStr(IndataConfig(113)))
            c += 1
            Print(c) = (GetName(114) & " = " & EnableLanguage(IndataConfig(114)))
            c += 1
            Print(c) = (GetName(115) & " = " & EnableLanguage(IndataConfig(115)))
            ' This advance reserves the slot for the load header. The entry for 115 already sits
            ' in its own slot just before it.
            c += 1
            If InitValue(1) = 0 Then
                Print(c) = ("------------负载设置------------")
            ElseIf InitValue(1) = 2 Then
                Print(c) = ("------------負載設置------------")
            Else
                Print(c) = ("------------Load ------------")
            End If
            ' The loop advances c before each write, so 116 to 119 fill four consecutive slots.
            ' When it ends, c is on the slot holding 119.
            For i As Integer = 116 To 119
                c += 1
                Print(c) = (GetName(i) & "=" & CStr(IndataConfig(i)))
            Next
            ' c was not advanced after the loop, so this assignment replaces the plain-number line
            ' for 119 with its EnableLanguage form. Index 119 appears once in the report.
            Print(c) = (GetName(119) & " = " & EnableLanguage(IndataConfig(119)))

            c += 1
            Print(c) = (GetName(120) & " = " & CStr(IndataConfig(120)))
            c += 1
            ' The three action entries at 121, 129 and 134 are joined with a bare "=" and look up
            ' the Action tables. Their neighbours use " = " with CStr or EnableLanguage.
            Print(c) = (GetName(121) & "=" & CH_EN_TW(IndataConfig(121), ParaSet.Action_C, ParaSet.Action_E, ParaSet.Action_TW))
            c += 1
            Print(c) = (GetName(122) & " = " & CStr(IndataConfig(122)))
            c += 1
            Print(c) = (GetName(123) & " = " & CStr(IndataConfig(123)))
            c += 1
            Print(c) = (GetName(124) & " = " & CStr(IndataConfig(124)))
            c += 1
            Print(c) = (GetName(125) & " = " & EnableLanguage(IndataConfig(125)))
            c += 1
            Print(c) = (GetName(126) & " = " & CStr(IndataConfig(126)))
            c += 1
            Print(c) = (GetName(127) & " = " & CStr(IndataConfig(127)))
            c += 1
            Print(c) = (GetName(128) & " = " & CStr(IndataConfig(128)))
            c += 1
            Print(c) = (GetName(129) & "=" & CH_EN_TW(IndataConfig(129), ParaSet.Action_C, ParaSet.Action_E, ParaSet.Action_TW))
            c += 1
            Print(c) = (GetName(130) & " = " & EnableLanguage(IndataConfig(130)))
            c += 1
            Print(c) = (GetName(131) & " = " & CStr(IndataConfig(131)))
            c += 1
            Print(c) = (GetName(132) & " = " & CStr(IndataConfig(132)))
            c += 1
            Print(c) = (GetName(133) & " = " & CStr(IndataConfig(133)))
            c += 1
            Print(c) = (GetName(134) & "=" & CH_EN_TW(IndataConfig(134), ParaSet.Action_C, ParaSet.Action_E, ParaSet.Action_TW))

            c += 1
            If InitValue(1) = 0 Then
                Print(c) = ("------------开关设置------------")
            ElseIf InitValue(1) = 2 Then
                Print(c) = ("------------開關設置------------")
            Else
                Print(c) = ("------------ATS ------------")
            End If
            ' The ATS section prints 135 to 141: four plain numbers and then three EnableLanguage
            ' entries.
            c += 1
            Print(c) = (GetName(135) & " = " & CStr(IndataConfig(135)))
            c += 1
            Print(c) = (GetName(136) & " = " & CStr(IndataConfig(136)))
            c += 1
            Print(c) = (GetName(137) & " = " & CStr(IndataConfig(137)))
            c += 1
            Print(c) = (GetName(138) & " = " & CStr(IndataConfig(138)))
            c += 1
            Print(c) = (GetName(139) & " = " & EnableLanguage(IndataConfig(139)))
            c += 1
            Print(c) = (GetName(140) & " = " & EnableLanguage(IndataConfig(140)))
            c += 1
            Print(c) = (GetName(141) & " = " & EnableLanguage(IndataConfig(141)))

            c += 1
            If InitValue(1) = 0 Then
                Print(c) = ("------------模块设置------------")
            ElseIf InitValue(1) = 2 Then
                Print(c) = ("------------模塊設置------------")
            Else
                Print(c) = ("------------Module ------------")
            End If
            c += 1
            ' The module section opens with the ShangDianModule tables at 142, then a plain number
            ' at 143, the Language tables at 144 and another number at 145.
            Print(c) = (GetName(142) & " = " & CH_EN_TW(IndataConfig(142), ParaSet.ShangDianModule_C, ParaSet.ShangDianModule_E, ParaSet.ShangDianModule_TW))
            c += 1
            Print(c) = (GetName(143) & " = " & CStr(IndataConfig(143)))
            c += 1
            Print(c) = (GetName(144) & " = " & CH_EN_TW(IndataConfig(144), ParaSet.Language_C, ParaSet.Language_E, ParaSet.Language_TW))
            c += 1
            ' Indices 146 to 150 are not printed; the module list jumps from 145 to 151.
            Print(c) = (GetName(145) & " = " & CStr(IndataConfig(145)))
            ' For index 151, 0 means two digits and 1 means one digit, with the same text for
            ' both Chinese variants. Any other value leaves an empty slot.
            If InitValue(1) = 0 Then
                ' As with index 73, every language branch advances c before its Select. The slot
                ' is reserved even when the value matches no case.
                c += 1
                Select Case IndataConfig(151)
                    Case 0
                        Print(c) = (GetName(151) & "=2位")
                    Case 1
                        Print(c) = (GetName(151) & "=1位")
                End Select
            ElseIf InitValue(1) = 2 Then
                c += 1
                Select Case IndataConfig(151)
                    Case 0
                        Print(c) = (GetName(151) & "=2位")
                    Case 1
                        Print(c) = (GetName(151) & "=1位")
                End Select
            Else
                c += 1
                Select Case IndataConfig(151)
                    Case 0
                        Print(c) = (GetName(151) & "=2 Bit")
                    Case 1
                        Print(c) = (GetName(151) & "=1 Bit")
                End Select
            End If
            c += 1
            ' The module section continues with entries stored at 1158 to 1162. These indices
            ' lie well past the sensor and I/O blocks that follow in the report.
            Print(c) = (GetName(1158) & " = " & EnableLanguage(IndataConfig(1158)))

            ' The slot is reserved before the Select, so an unmatched unit code leaves a Nothing
            ' slot rather than shifting later lines.
            c += 1
            ' Unit symbols are the same in every language, so this Select has no language
            ' branch. 0 is °C and 1 is °F; any other value leaves no line.
            Select Case IndataConfig(1159)
                Case 0
                    Print(c) = (GetName(1159) & "=°C")
                Case 1
                    Print(c) = (GetName(1159) & "=°F")
            End Select

            c += 1
            ' 0 is kPa, 1 is psi and 2 is bar; any other value leaves no line.
            Select Case IndataConfig(1160)
                Case 0
                    Print(c) = (GetName(1160) & "=kPa")
                Case 1
                    Print(c) = (GetName(1160) & "=psi")
                Case 2
                    Print(c) = (GetName(1160) & "=bar")
            End Select

            c += 1
            Print(c) = (GetName(1161) & " = " & EnableLanguage(IndataConfig(1161)))
            c += 1
            Print(c) = (GetName(1162) & " = " & CStr(IndataConfig(1162)))
            ' The GSM header takes its own slot. The entry for 152 then takes the next one through
            ' the advance inside each language branch.
            c += 1
            If InitValue(1) = 0 Then
                Print(c) = ("------------GSM设置------------")
            ElseIf InitValue(1) = 2 Then
                Print(c) = ("------------GSM設置------------")
            Else
                Print(c) = ("------------GSM ------------")
            End If
            If InitValue(1) = 0 Then
                c += 1
                ' 0 disables the port, 1 enables GSM and 2 enables RS232; any other value
                ' leaves no line.
                Select Case IndataConfig(152)
                    Case 0
                        Print(c) = (GetName(152) & "=GSM不使能")
                    Case 1
                        Print(c) = (GetName(152) & "=GSM使能")
                    Case 2
                        Print(c) = (GetName(152) & "=RS232使能")
                End Select
            ElseIf InitValue(1) = 2 Then
                c += 1
                Select Case IndataConfig(152)
                    Case 0
                        Print(c) = (GetName(152) & "=GSM不使能")
                    Case 1
                        Print(c) = (GetName(152) & "=GSM使能")
                    Case 2
                        Print(c) = (GetName(152) & "=RS232使能")
                End Select
            Else
                c += 1
                Select Case IndataConfig(152)
                    Case 0
                        Print(c) = (GetName(152) & "=GSM Disable")
                    Case 1
                        Print(c) = (GetName(152) & "=GSM Enable")
                    Case 2
                        Print(c) = (GetName(152) & "=RS232 Enable")
                End Select
            End If

            ' Text entries come in pairs of an EnableLanguage flag and a ten-word string, eleven
            ' words apart: 153 with 154, 164 with 165, 175 with 176, 186 with 187, and 197 with
            ' 198.
            c += 1
            Print(c) = (GetName(153) & " = " & EnableLanguage(IndataConfig(153)))
            ' This advance reserves the slot for the first string. The loop below only builds
            ' str_1Send and never touches c, so the assignment after the loop fills this slot.
            c += 1
            Dim str_1Send As String = ""
            For i = 154 To 163 Step 1
                ' Each 16-bit word carries two characters, low byte first: Chr(v And 255) is
                ' appended before Chr(v >> 8). For example, a word of 16961 (&H4241) yields
                ' "A" then "B", so the ten words at 154–163 give a 20-character string. Zero
                ' bytes are kept as Chr(0) characters. Byte values from 128 to 255 pass
                ' through Chr, which maps them with the system ANSI code page.
                str_1Send += Chr((IndataConfig(i)) And 255) & Chr((IndataConfig(i)) >> 8)
            Next
            ' The whole 20-character string is labelled with the name of its first word, 154. The
            ' names of 155 to 163 are not used.
            Print(c) = (GetName(154) & " = " & str_1Send)

            c += 1
            Print(c) = (GetName(164) & " = " & EnableLanguage(IndataConfig(164)))
            c += 1
            ' Each string has its own variable that starts empty, so no text carries over from the
            ' previous block.
            Dim str_2Send As String = ""
            For i = 165 To 174 Step 1
                ' Same two-characters-per-word layout as the first text block, read from
                ' indices 165–174.
                str_2Send += Chr((IndataConfig(i)) And 255) & Chr((IndataConfig(i)) >> 8)
            Next
            Print(c) = (GetName(165) & " = " & str_2Send)


            c += 1
            Print(c) = (GetName(175) & " = " & EnableLanguage(IndataConfig(175)))
            c += 1
            Dim str_1Rec As String = ""

            For i = 176 To 185 Step 1
                ' Same layout, read from indices 176–185.
                str_1Rec += Chr((IndataConfig(i)) And 255) & Chr((IndataConfig(i)) >> 8)
            Next
            Print(c) = (GetName(176) & " = " & str_1Rec)

            c += 1
            Print(c) = (GetName(186) & " = " & EnableLanguage(IndataConfig(186)))
            c += 1
            Dim str_2Rec As String = ""
            For i = 187 To 196 Step 1
                ' Same layout, read from indices 187–196.
                str_2Rec += Chr((IndataConfig(i)) And 255) & Chr((IndataConfig(i)) >> 8)
            Next
            Print(c) = (GetName(187) & " = " & str_2Rec)


            c += 1
            Print(c) = (GetName(197) & " = " & EnableLanguage(IndataConfig(197)))
            c += 1
            Dim str_3 As String = ""
            For i = 198 To 207 Step 1
                ' Same layout, read from indices 198–207.
                str_3 += Chr((IndataConfig(i)) And 255) & Chr((IndataConfig(i)) >> 8)
            Next
            Print(c) = (GetName(198) & " = " & str_3)
            c += 1
            ' Index 258 follows the last text block directly, using the Action_9560 tables.
            ' Indices 208 to 257 are not printed.
            Print(c) = (GetName(258) & " = " & CH_EN_TW(IndataConfig(258), ParaSet.Action_9560_C, ParaSet.Action_9560_E, ParaSet.Action_9560_TW))
            c += 1
            If InitValue(1) = 0 Then
                Print(c) = ("------------定时开机及维护设置------------")
            ElseIf InitValue(1) = 2 Then
                Print(c) = ("------------定時開機及維護設置------------")
            Else
                Print(c) = ("------------OnTimeStart ------------")
            End If
            c += 1
            Print(c) = (GetName(259) & " = " & EnableLanguage(IndataConfig(259)))
            c += 1
            ' The first timed group uses two different label sets: DaiZai at 260 and Cycle_9300MPU
            ' at 261.
            Print(c) = (GetName(260) & " = " & CH_EN_TW(IndataConfig(260), ParaSet.DaiZai_C, ParaSet.DaiZai_E, ParaSet.DaiZai_TW))
            c += 1
            Print(c) = (GetName(261) & " = " & CH_EN_TW(IndataConfig(261), ParaSet.Cycle_9300MPU_C, ParaSet.Cycle_9300MPU_E, ParaSet.Cycle_9300MPU_Tw))
            c += 1
            Print(c) = (GetName(262) & " = " & CStr(IndataConfig(262)))
            c += 1
            Print(c) = (GetName(263) & " = " & CStr(IndataConfig(263)))
            c += 1
            Print(c) = (GetName(264) & " = " & CStr(IndataConfig(264)))
            c += 1
            Print(c) = (GetName(265) & " = " & CStr(IndataConfig(265)))
            c += 1
            Print(c) = (GetName(266) & " = " & CStr(IndataConfig(266)))
            c += 1
            ' The second group is an enable flag at 270, a cycle at 271 from the plain Cycle
            ' tables, and five numbers at 272 to 276. It matches the first group's 259, 261 and
            ' 262 to 266 but has no entry like 260. Indices 267 to 269 are not printed.
            Print(c) = (GetName(270) & " = " & EnableLanguage(IndataConfig(270)))
            c += 1
            Print(c) = (GetName(271) & " = " & CH_EN_TW(IndataConfig(271), ParaSet.Cycle_C, ParaSet.Cycle_E, ParaSet.Cycle_TW))
            c += 1
            Print(c) = (GetName(272) & " = " & CStr(IndataConfig(272)))
            c += 1
            Print(c) = (GetName(273) & " = " & CStr(IndataConfig(273)))
            c += 1
            Print(c) = (GetName(274) & " = " & CStr(IndataConfig(274)))
            c += 1
            Print(c) = (GetName(275) & " = " & CStr(IndataConfig(275)))
            c += 1
            Print(c) = (GetName(276) & " = " & CStr(IndataConfig(276)))
            c += 1
            If InitValue(1) = 0 Then
                Print(c) = ("------------传感器设置------------")
            ElseIf InitValue(1) = 2 Then
                Print(c) = ("------------传感器設置------------")
            Else
                Print(c) = ("------------Sensor ------------")
            End If
            c += 1
            ' Each sensor block opens with its type from the SensorType tables, then a second
            ' label table and its action from the Action_9560 tables. After that come enable
            ' flags, each followed by its value entries.
            Print(c) = (GetName(277) & " = " & CH_EN_TW(IndataConfig(277), ParaSet.SensorType_C, ParaSet.SensorType_E, ParaSet.SensorType_TW))
            c += 1
            ' The second label table depends on the block. Temperature is used at 278, 419 and
            ' 462, Pressure at 329, and Percentage at 372. Temperature and Pressure come from
            ' ConfigControl, while Percentage comes from ParaSet.
            Print(c) = (GetName(278) & " = " & CH_EN_TW(IndataConfig(278), ConfigControl.Temperature_C, ConfigControl.Temperature_E, ConfigControl.Temperature_TW))
            c += 1
            Print(c) = (GetName(279) & " = " & CH_EN_TW(IndataConfig(279), ParaSet.Action_9560_C, ParaSet.Action_9560_E, ParaSet.Action_9560_TW))
            c += 1
            ' Inside a sensor block the offsets repeat: +0 type, +1 unit table, +2 action. Then
            ' come enable flags at +3, +6, +9 and +13, followed by two, two, three and three
            ' numbers. The block at 277 ends at 293, and the blocks at 328, 371, 418 and 461 use
            ' the same layout.
            Print(c) = (GetName(280) & " = " & EnableLanguage(IndataConfig(280)))
            c += 1
            Print(c) = (GetName(281) & " = " & CStr(IndataConfig(281)))
            c += 1
            Print(c) = (GetName(282) & " = " & CStr(IndataConfig(282)))
            c += 1
            Print(c) = (GetName(283) & " = " & EnableLanguage(IndataConfig(283)))
            c += 1
            Print(c) = (GetName(284) & " = " & CStr(IndataConfig(284)))
            c += 1
            Print(c) = (GetName(285) & " = " & CStr(IndataConfig(285)))
            c += 1
            Print(c) = (GetName(286) & " = " & EnableLanguage(IndataConfig(286)))
            c += 1
            Print(c) = (GetName(287) & " = " & CStr(IndataConfig(287)))
            c += 1
            Print(c) = (GetName(288) & " = " & CStr(IndataConfig(288)))
            c += 1
            Print(c) = (GetName(289) & " = " & CStr(IndataConfig(289)))
            c += 1
            Print(c) = (GetName(290) & " = " & EnableLanguage(IndataConfig(290)))
            c += 1
            Print(c) = (GetName(291) & " = " & CStr(IndataConfig(291)))
            c += 1
            Print(c) = (GetName(292) & " = " & CStr(IndataConfig(292)))
            c += 1
            Print(c) = (GetName(293) & " = " & CStr(IndataConfig(293)))
            c += 1
            ' Between the first two sensor blocks the report prints two extra groups, 320 to 323
            ' and 324 to 327. Each is an EnableLanguage flag with three numbers. Indices 294 to
            ' 319 are not printed.
            Print(c) = (GetName(320) & " = " & EnableLanguage(IndataConfig(320)))
            c += 1
            Print(c) = (GetName(321) & " = " & CStr(IndataConfig(321)))
            c += 1
            Print(c) = (GetName(322) & " = " & CStr(IndataConfig(322)))
            c += 1
            Print(c) = (GetName(323) & " = " & CStr(IndataConfig(323)))
            c += 1
            Print(c) = (GetName(324) & " = " & EnableLanguage(IndataConfig(324)))
            c += 1
            Print(c) = (GetName(325) & " = " & CStr(IndataConfig(325)))
            c += 1
            Print(c) = (GetName(326) & " = " & CStr(IndataConfig(326)))
            c += 1
            Print(c) = (GetName(327) & " = " & CStr(IndataConfig(327)))
            c += 1
            Print(c) = (GetName(328) & " = " & CH_EN_TW(IndataConfig(328), ParaSet.SensorType_C, ParaSet.SensorType_E, ParaSet.SensorType_TW))
            c += 1
            Print(c) = (GetName(329) & " = " & CH_EN_TW(IndataConfig(329), ConfigControl.Pressure_C, ConfigControl.Pressure_E, ConfigControl.Pressure_TW))
            c += 1
            Print(c) = (GetName(330) & " = " & CH_EN_TW(IndataConfig(330), ParaSet.Action_9560_C, ParaSet.Action_9560_E, ParaSet.Action_9560_TW))
            c += 1
            Print(c) = (GetName(331) & " = " & EnableLanguage(IndataConfig(331)))
            c += 1
            Print(c) = (GetName(332) & " = " & CStr(IndataConfig(332)))
            c += 1
            Print(c) = (GetName(333) & " = " & CStr(IndataConfig(333)))
            c += 1
            Print(c) = (GetName(334) & " = " & EnableLanguage(IndataConfig(334)))
            c += 1
            Print(c) = (GetName(335) & " = " & CStr(IndataConfig(335)))
            c += 1
            Print(c) = (GetName(336) & " = " & CStr(IndataConfig(336)))
            c += 1
            Print(c) = (GetName(337) & " = " & EnableLanguage(IndataConfig(337)))
            c += 1
            Print(c) = (GetName(338) & " = " & CStr(IndataConfig(338)))
            c += 1
            Print(c) = (GetName(339) & " = " & CStr(IndataConfig(339)))
            c += 1
            Print(c) = (GetName(340) & " = " & CStr(IndataConfig(340)))
            c += 1
            Print(c) = (GetName(341) & " = " & EnableLanguage(IndataConfig(341)))
            c += 1
            Print(c) = (GetName(342) & " = " & CStr(IndataConfig(342)))
            c += 1
            Print(c) = (GetName(343) & " = " & CStr(IndataConfig(343)))
            c += 1
            Print(c) = (GetName(344) & " = " & CStr(IndataConfig(344)))
            c += 1
            ' The third sensor block starts at 371, directly after 344. Indices 345 to 370 are not
            ' printed.
            Print(c) = (GetName(371) & " = " & CH_EN_TW(IndataConfig(371), ParaSet.SensorType_C, ParaSet.SensorType_E, ParaSet.SensorType_TW))
            c += 1
            Print(c) = (GetName(372) & " = " & CH_EN_TW(IndataConfig(372), ParaSet.Percentage_C, ParaSet.Percentage_E, ParaSet.Percentage_TW))
            c += 1
            Print(c) = (GetName(373) & " = " & CH_EN_TW(IndataConfig(373), ParaSet.Action_9560_C, ParaSet.Action_9560_E, ParaSet.Action_9560_TW))
            c += 1
            Print(c) = (GetName(374) & " = " & EnableLanguage(IndataConfig(374)))
            c += 1
            Print(c) = (GetName(375) & " = " & CStr(IndataConfig(375)))
            c += 1
            Print(c) = (GetName(376) & " = " & CStr(IndataConfig(376)))
            c += 1
            Print(c) = (GetName(377) & " = " & EnableLanguage(IndataConfig(377)))
            c += 1
            Print(c) = (GetName(378) & " = " & CStr(IndataConfig(378)))
            c += 1
            Print(c) = (GetName(379) & " = " & CStr(IndataConfig(379)))
            c += 1
            Print(c) = (GetName(380) & " = " & EnableLanguage(IndataConfig(380)))
            c += 1
            Print(c) = (GetName(381) & " = " & CStr(IndataConfig(381)))
            c += 1
            Print(c) = (GetName(382) & " = " & CStr(IndataConfig(382)))
            c += 1
            Print(c) = (GetName(383) & " = " & CStr(IndataConfig(383)))
            c += 1
            Print(c) = (GetName(384) & " = " & EnableLanguage(IndataConfig(384)))
            c += 1
            Print(c) = (GetName(385) & " = " & CStr(IndataConfig(385)))
            c += 1
            Print(c) = (GetName(386) & " = " & CStr(IndataConfig(386)))
            c += 1
            Print(c) = (GetName(387) & " = " & CStr(IndataConfig(387)))


            c += 1
            ' One more flag-and-three-numbers group, 414 to 417, comes before the fourth sensor
            ' block. Indices 388 to 413 are not printed.
            Print(c) = (GetName(414) & " = " & EnableLanguage(IndataConfig(414)))
            c += 1
            Print(c) = (GetName(415) & " = " & CStr(IndataConfig(415)))
            c += 1
            Print(c) = (GetName(416) & " = " & CStr(IndataConfig(416)))
            c += 1
            Print(c) = (GetName(417) & " = " & CStr(IndataConfig(417)))
            c += 1
            Print(c) = (GetName(418) & " = " & CH_EN_TW(IndataConfig(418), ParaSet.SensorType_C, ParaSet.SensorType_E, ParaSet.SensorType_TW))
            c += 1
            Print(c) = (GetName(419) & " = " & CH_EN_TW(IndataConfig(419), ConfigControl.Temperature_C, ConfigControl.Temperature_E, ConfigControl.Temperature_TW))
            c += 1
            Print(c) = (GetName(420) & " = " & CH_EN_TW(IndataConfig(420), ParaSet.Action_9560_C, ParaSet.Action_9560_E, ParaSet.Action_9560_TW))
            c += 1
            Print(c) = (GetName(421) & " = " & EnableLanguage(IndataConfig(421)))
            c += 1
            Print(c) = (GetName(422) & " = " & CStr(IndataConfig(422)))
            c += 1
            Print(c) = (GetName(423) & " = " & CStr(IndataConfig(423)))
            c += 1
            Print(c) = (GetName(424) & " = " & EnableLanguage(IndataConfig(424)))
            c += 1
            Print(c) = (GetName(425) & " = " & CStr(IndataConfig(425)))
            c += 1
            Print(c) = (GetName(426) & " = " & CStr(IndataConfig(426)))
            c += 1
            Print(c) = (GetName(427) & " = " & EnableLanguage(IndataConfig(427)))
            c += 1
            Print(c) = (GetName(428) & " = " & CStr(IndataConfig(428)))
            c += 1
            Print(c) = (GetName(429) & " = " & CStr(IndataConfig(429)))
            c += 1
            Print(c) = (GetName(430) & " = " & CStr(IndataConfig(430)))
            c += 1
            Print(c) = (GetName(431) & " = " & EnableLanguage(IndataConfig(431)))
            c += 1
            Print(c) = (GetName(432) & " = " & CStr(IndataConfig(432)))
            c += 1
            Print(c) = (GetName(433) & " = " & CStr(IndataConfig(433)))
            c += 1
            Print(c) = (GetName(434) & " = " & CStr(IndataConfig(434)))

            ' The fifth block follows straight after 434. Indices 435 to 460 are not printed.
            c += 1
            Print(c) = (GetName(461) & " = " & CH_EN_TW(IndataConfig(461), ParaSet.SensorType_C, ParaSet.SensorType_E, ParaSet.SensorType_TW))
            c += 1
            Print(c) = (GetName(462) & " = " & CH_EN_TW(IndataConfig(462), ConfigControl.Temperature_C, ConfigControl.Temperature_E, ConfigControl.Temperature_TW))
            c += 1
            Print(c) = (GetName(463) & " = " & CH_EN_TW(IndataConfig(463), ParaSet.Action_9560_C, ParaSet.Action_9560_E, ParaSet.Action_9560_TW))
            c += 1
            Print(c) = (GetName(464) & " = " & EnableLanguage(IndataConfig(464)))
            c += 1
            Print(c) = (GetName(465) & " = " & CStr(IndataConfig(465)))
            c += 1
            Print(c) = (GetName(466) & " = " & CStr(IndataConfig(466)))
            c += 1
            Print(c) = (GetName(467) & " = " & EnableLanguage(IndataConfig(467)))
            c += 1
            Print(c) = (GetName(468) & " = " & CStr(IndataConfig(468)))
            c += 1
            Print(c) = (GetName(469) & " = " & CStr(IndataConfig(469)))
            c += 1
            Print(c) = (GetName(470) & " = " & EnableLanguage(IndataConfig(470)))
            c += 1
            Print(c) = (GetName(471) & " = " & CStr(IndataConfig(471)))
            c += 1
            Print(c) = (GetName(472) & " = " & CStr(IndataConfig(472)))
            c += 1
            Print(c) = (GetName(473) & " = " & CStr(IndataConfig(473)))
            c += 1
            Print(c) = (GetName(474) & " = " & EnableLanguage(IndataConfig(474)))
            c += 1
            Print(c) = (GetName(475) & " = " & CStr(IndataConfig(475)))
            c += 1
            Print(c) = (GetName(476) & " = " & CStr(IndataConfig(476)))
            c += 1
            Print(c) = (GetName(477) & " = " & CStr(IndataConfig(477)))


            c += 1
            If InitValue(1) = 0 Then
                Print(c) = ("------------开关量输入口设置------------")
            ElseIf InitValue(1) = 2 Then
                Print(c) = ("------------開關量輸入口設置------------")
            Else
                Print(c) = ("------------Digital Inputs------------")
            End If

            ' Digital inputs are stored in blocks of 15 words starting at 504 (504, 519, 534
            ' and so on). Only the first four words of a block are matched below. Every other
            ' index reaches Continue For and prints nothing.
            For i As Integer = 504 To 623
                ' Seven blocks match the first two words (504 to 594), but only six match the
                ' third and fourth words. The block at 594 therefore prints just its first two
                ' words.
                Select Case i
                    Case 504, 519, 534, 549, 564, 579, 594

                        If InitValue(1) = 0 Then
                            ' For the first word of a block, the language test is made here and
                            ' the label is read from the ConfigControl Input tables. It is not
                            ' passed through CH_EN_TW as the other three words are.
                            str1 = GetName(i) & "=" & ConfigControl.Input_C(IndataConfig(i))
                        ElseIf InitValue(1) = 2 Then
                            str1 = GetName(i) & "=" & ConfigControl.Input_TW(IndataConfig(i))
                        Else
                            str1 = GetName(i) & "=" & ConfigControl.Input_E(IndataConfig(i))
                        End If
                        ' This advance plus the one after End Select moves c by two for the first
                        ' word. With the header at slot h, the line for 504 lands at h + 2 and
                        ' slot h + 1 stays Nothing. The writer skips that slot, but it still
                        ' counts against the 501 slots.
                        c += 1
                    Case 505, 520, 535, 550, 565, 580, 595
                        ' The second, third and fourth words write their own line and leave
                        ' through Continue For. They never reach the shared write at the bottom of
                        ' the loop.
                        c += 1
                        Print(c) = (GetName(i) & " = " & CH_EN_TW(IndataConfig(i), ParaSet.InputAv_C, ParaSet.InputAv_E, ParaSet.InputAv_TW))
                        Continue For
                    Case 506, 521, 536, 551, 566, 581
                        c += 1
                        Print(c) = (GetName(i) & " = " & CH_EN_TW(IndataConfig(i), ParaSet.InputRanage_C, ParaSet.InputRanage_E, ParaSet.InputRanage_TW))
                        Continue For
                    Case 507, 522, 537, 552, 567, 582
                        c += 1
                        Print(c) = (GetName(i) & " = " & CH_EN_TW(IndataConfig(i), ParaSet.Action_C, ParaSet.Action_E, ParaSet.Action_TW))
                        Continue For
                    ' These ranges cover words 5 to 15 of the first six blocks. They continue the
                    ' loop exactly as Case Else does, which also takes 596 to 623.
                    Case 508 To 518, 523 To 533, 538 To 548, 553 To 563, 568 To 578, 583 To 593
                        Continue For
                    Case Else
                        Continue For
                End Select
                ' Only the first word of a block reaches this point, and str1 holds the line built
                ' for it in this same iteration.
                c += 1
                Print(c) = str1
            Next

            c += 1
            If InitValue(1) = 0 Then
                Print(c) = ("------------开关量输出口设置------------")
            ElseIf InitValue(1) = 2 Then
                Print(c) = ("------------開關量輸出口設置------------")
            Else
                Print(c) = ("------------Config_Output------------")
            End If
            ' This advance leaves the slot right after the output header as Nothing. The first
            ' pair's line is written one slot further on.
            c += 1
            ' Outputs are stored as pairs from 684. The even index is looked up in the
            ' OutputAv tables, the odd one in the ConfigControl Output tables. Indices 696 to
            ' 769 match no case and print nothing.
            For i As Integer = 684 To 769
                Select Case i
                    ' Six pairs are printed, from 684/685 to 694/695. The even word writes
                    ' immediately and continues the loop.
                    Case 684, 686, 688, 690, 692, 694
                        c += 1
                        Print(c) = GetName(i) & " = " & CH_EN_TW(IndataConfig(i), ParaSet.OutputAv_C, ParaSet.OutputAv_E, ParaSet.OutputAv_TW)
                        Continue For
                    Case 685, 687, 689, 691, 693, 695

                        ' Odd indices fall through to the shared write after End Select. Each pair
                        ' therefore prints the even word's line first and the odd word's line
                        ' directly after.
                        If InitValue(1) = 0 Then
                            str1 = GetName(i) & "=" & ConfigControl.Output_C(IndataConfig(i))
                        ElseIf InitValue(1) = 2 Then
                            str1 = GetName(i) & "=" & ConfigControl.Output_TW(IndataConfig(i))
                        Else
                            str1 = GetName(i) & "=" & ConfigControl.Output_E(IndataConfig(i))
                        End If
                    Case Else
                        Continue For
                End Select
                ' This write is reached only from the odd-index case, so str1 here always holds
                ' the line built in the same iteration.
                c += 1
                Print(c) = str1
            Next
            c += 1
            ' An empty string, unlike Nothing, is written out, so this slot becomes a blank
            ' separator line.
            Print(c) = ("")
            c += 1
            If InitValue(1) = 0 Then
                Print(c) = ("------------选择性配置设置------------")
            ElseIf InitValue(1) = 2 Then
                Print(c) = ("------------選擇性配置設置------------")
            Else
                Print(c) = ("------------ Alternative Configuration------------")
            End If
            c += 1
            ' The three alternative configurations sit at 870, 880 and 890, ten words each.
            ' Each one is followed by a blank line.
            Print(c) = (GetName(870) & " = " & EnableLanguage(IndataConfig(870)))
            c += 1
            ' In each alternative configuration, the second and third words both use the MainsType
            ' tables, and seven plain numbers follow.
            Print(c) = (GetName(871) & " = " & CH_EN_TW(IndataConfig(871), ParaSet.MainsType_C, ParaSet.MainsType_E, ParaSet.MainsType_TW))
            c += 1
            Print(c) = (GetName(872) & " = " & CH_EN_TW(IndataConfig(872), ParaSet.MainsType_C, ParaSet.MainsType_E, ParaSet.MainsType_TW))
            c += 1
            Print(c) = (GetName(873) & " = " & CStr(IndataConfig(873)))
            c += 1
            Print(c) = (GetName(874) & " = " & CStr(IndataConfig(874)))
            c += 1
            Print(c) = (GetName(875) & " = " & CStr(IndataConfig(875)))
            c += 1
            Print(c) = (GetName(876) & " = " & CStr(IndataConfig(876)))
            c += 1
            Print(c) = (GetName(877) & " = " & CStr(IndataConfig(877)))
            c += 1
            Print(c) = (GetName(878) & " = " & CStr(IndataConfig(878)))
            c += 1
            Print(c) = (GetName(879) & " = " & CStr(IndataConfig(879)))
            c += 1
            ' A blank line closes each alternative configuration, so the three groups are visually
            ' separated in the file and the preview.
            Print(c) = ("")
            c += 1
            Print(c) = (GetName(880) & " = " & EnableLanguage(IndataConfig(880)))
            c += 1
            Print(c) = (GetName(881) & " = " & CH_EN_TW(IndataConfig(881), ParaSet.MainsType_C, ParaSet.MainsType_E, ParaSet.MainsType_TW))
            c += 1
            Print(c) = (GetName(882) & " = " & CH_EN_TW(IndataConfig(882), ParaSet.MainsType_C, ParaSet.MainsType_E, ParaSet.MainsType_TW))
            c += 1
            Print(c) = (GetName(883) & " = " & CStr(IndataConfig(883)))
            c += 1
            Print(c) = (GetName(884) & " = " & CStr(IndataConfig(884)))
            c += 1
            Print(c) = (GetName(885) & " = " & CStr(IndataConfig(885)))
            c += 1
            Print(c) = (GetName(886) & " = " & CStr(IndataConfig(886)))
            c += 1
            Print(c) = (GetName(887) & " = " & CStr(IndataConfig(887)))
            c += 1
            Print(c) = (GetName(888) & " = " & CStr(IndataConfig(888)))
            c += 1
            Print(c) = (GetName(889) & " = " & CStr(IndataConfig(889)))
            c += 1
            Print(c) = ("")
            c += 1
            Print(c) = (GetName(890) & " = " & EnableLanguage(IndataConfig(890)))
            c += 1
            Print(c) = (GetName(891) & " = " & CH_EN_TW(IndataConfig(891), ParaSet.MainsType_C, ParaSet.MainsType_E, ParaSet.MainsType_TW))
            c += 1
            Print(c) = (GetName(892) & " = " & CH_EN_TW(IndataConfig(892), ParaSet.MainsType_C, ParaSet.MainsType_E, ParaSet.MainsType_TW))
            c += 1
            Print(c) = (GetName(893) & " = " & CStr(IndataConfig(893)))
            c += 1
            Print(c) = (GetName(894) & " = " & CStr(IndataConfig(894)))
            c += 1
            Print(c) = (GetName(895) & " = " & CStr(IndataConfig(895)))
            c += 1
            Print(c) = (GetName(896) & " = " & CStr(IndataConfig(896)))
            c += 1
            Print(c) = (GetName(897) & " = " & CStr(IndataConfig(897)))
            c += 1
            Print(c) = (GetName(898) & " = " & CStr(IndataConfig(898)))
            c += 1
            Print(c) = (GetName(899) & " = " & CStr(IndataConfig(899)))
            c += 1
            Print(c) = ("")
            c += 1
            If InitValue(1) = 0 Then
                Print(c) = ("------------维护设置------------")
            ElseIf InitValue(1) = 2 Then
                Print(c) = ("------------維護設置------------")
            Else
                Print(c) = ("------------ Maintenance------------")
            End If
            ' Each maintenance group starts 20 words after the previous one (1247, 1267, 1287).
            ' Each prints offsets 0, 1, 3, 4, 5, 6 and 8, while offsets 2 and 7 are not printed.
            c += 1

            Print(c) = (GetName(1247) & " = " & EnableLanguage(IndataConfig(1247)))
            c += 1
            Print(c) = (GetName(1248) & " = " & CStr(IndataConfig(1248)))
            c += 1
            Print(c) = (GetName(1250) & " = " & CStr(IndataConfig(1250)))
            c += 1
            ' Offsets 4 and 6 of each maintenance group use the Action_WH tables. These are
            ' separate from the Action and Action_9560 sets used in earlier sections.
            Print(c) = (GetName(1251) & " = " & CH_EN_TW(IndataConfig(1251), ParaSet.Action_WH_C, ParaSet.Action_WH_E, ParaSet.Action_WH_TW))
            c += 1
            Print(c) = (GetName(1252) & " = " & CStr(IndataConfig(1252)))
            c += 1
            Print(c) = (GetName(1253) & " = " & CH_EN_TW(IndataConfig(1253), ParaSet.Action_WH_C, ParaSet.Action_WH_E, ParaSet.Action_WH_TW))
            c += 1
            Print(c) = (GetName(1255) & " = " & EnableLanguage(IndataConfig(1255)))
            c += 1
            ' A blank line follows the first and second maintenance groups. The third group ends
            ' the list without one.
            Print(c) = ("")
            c += 1
            Print(c) = (GetName(1267) & " = " & EnableLanguage(IndataConfig(1267)))
            c += 1
            Print(c) = (GetName(1268) & " = " & CStr(IndataConfig(1268)))
            c += 1
            Print(c) = (GetName(1270) & " = " & CStr(IndataConfig(1270)))
            c += 1
            Print(c) = (GetName(1271) & " = " & CH_EN_TW(IndataConfig(1271), ParaSet.Action_WH_C, ParaSet.Action_WH_E, ParaSet.Action_WH_TW))
            c += 1
            Print(c) = (GetName(1272) & " = " & CStr(IndataConfig(1272)))
            c += 1
            Print(c) = (GetName(1273) & " = " & CH_EN_TW(IndataConfig(1273), ParaSet.Action_WH_C, ParaSet.Action_WH_E, ParaSet.Action_WH_TW))
            c += 1
            Print(c) = (GetName(1275) & " = " & EnableLanguage(IndataConfig(1275)))
            c += 1
            Print(c) = ("")

            c += 1
            Print(c) = (GetName(1287) & " = " & EnableLanguage(IndataConfig(1287)))
            c += 1
            Print(c) = (GetName(1288) & " = " & CStr(IndataConfig(1288)))
            c += 1
            Print(c) = (GetName(1290) & " = " & CStr(IndataConfig(1290)))
            c += 1
            Print(c) = (GetName(1291) & " = " & CH_EN_TW(IndataConfig(1291), ParaSet.Action_WH_C, ParaSet.Action_WH_E, ParaSet.Action_WH_TW))
            c += 1
            Print(c) = (GetName(1292) & " = " & CStr(IndataConfig(1292)))
            c += 1
            Print(c) = (GetName(1293) & " = " & CH_EN_TW(IndataConfig(1293), ParaSet.Action_WH_C, ParaSet.Action_WH_E, ParaSet.Action_WH_TW))
            c += 1
            ' After this line, c holds the last slot filled. Slots above it stay Nothing unless an
            ' earlier write went there.
            Print(c) = (GetName(1295) & " = " & EnableLanguage(IndataConfig(1295)))


            ' GetUpperBound(0) is 500. Slots never assigned stay Nothing and produce no
            ' output, so unmatched Select Case values and an absent Mains section leave no
            ' gaps in the file. FileSystem.Print adds no line break of its own, hence the
            ' explicit CR LF. Only slot 500 is written without one.
            For i = 0 To Print.GetUpperBound(0)
                If Print(i) Is Nothing Then
                    Continue For
                End If
                ' When slot 500 is not filled, this branch is never taken. Every written line,
                ' including the last, then ends with CR LF.
                If i = Print.GetUpperBound(0) Then
                    FileSystem.Print(fileint, Print(i))
                Else
                    ' FileSystem.Print is written out in full because the local array named Print
                    ' hides the module function of the same name. An unqualified Print(...) here
                    ' would index the array.
                    FileSystem.Print(fileint, Print(i) & vbCrLf) '输出内容
                End If
            Next
        Catch ex As Exception
            ' Any failure while building or writing the list ends the method here, without a
            ' preview. Finally still runs on Exit Sub, so the file opened above is closed
            ' first.
            MsgBox(Info(ParaSet.info_Text.打印发生错误))
            Exit Sub
        Finally
            ' Finally runs both after normal completion and after the Exit Sub in Catch. The file
            ' is closed in either case before control leaves the first Try.
            FileClose(fileint) '关闭文件
        End Try
        ' The second Try is reached only when the file was built and written without error.
        Try

            ' A new PrintDocument is created on every call. The three handlers are therefore
            ' attached once per document and do not pile up across repeated prints.
            Dim pd As New System.Drawing.Printing.PrintDocument()

            ' printFont is assigned before the handlers are attached and before the preview is
            ' shown.
            printFont = New Font("Arial", 10) '设置要输出的字体  
            ' Through the preview, BeginPrint is raised once before the first page and PrintPage
            ' once per page until its HasMorePages is False. EndPrint follows after the last page.
            AddHandler pd.BeginPrint, AddressOf pd_BeginPrint
            AddHandler pd.EndPrint, AddressOf pd_EndPrint
            AddHandler pd.PrintPage, AddressOf pd_PrintPage
            ' The preview raises the document's BeginPrint, PrintPage and EndPrint events when
            ' it renders the pages.
            PrintPreviewDialog1.Document = pd
            ' A Zoom of 1 shows the pages at 100 percent.
            PrintPreviewDialog1.PrintPreviewControl.Zoom = 1 '缩放
            PrintPreviewDialog1.WindowState = FormWindowState.Maximized
            ' ShowDialog blocks until the preview window is closed.
            PrintPreviewDialog1.ShowDialog()
        Catch ex As Exception
            ' streamToPrint is not opened in this method. If it refers to an object when the
            ' preview throws, it is closed here before the error message appears.
            If streamToPrint IsNot Nothing Then streamToPrint.Close()
            ' The same print error text is shown as for a failure while building the file, so the
            ' message alone does not tell which stage failed.
            MsgBox(Info(ParaSet.info_Text.打印发生错误))
        End Try

    End Sub
#End Region


End Class
