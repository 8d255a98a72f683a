' Generator status page that shows live values and alarm lists and sends remote keypad commands.
' On load it sets captions for the current language, blanks the second engine group, switches
' ComCmd.ReadMonitorData on and starts Timer1. Each tick copies RealTimeData into labels and
' rebuilds the seven alarm lists: GetAlarmStr turns set bits of RealTimeByteData into names, and
' DisplayAlarm shows each list with a blinking count header. The buttons only set
' ComCmd.RemoteControl for the loop to send. Closing the form stops the timer before reading is
' switched off.
Imports NorleNix.Chart
Imports NorleNix.Language
Imports NorleNix.SharedFun
Imports NorleNix.Common

Partial Public Class Frm_GenStatus
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Appends to StrList one name for each set bit in registers startID to endID of
    ''' RealTimeByteData. First it builds a 240-entry name table: user names from the config pages
    ''' go at fixed indexes, and every entry still blank takes the built-in name for the current
    ''' language at the same index. The table is rebuilt on every call, so Timer1_Tick builds it
    ''' seven times per tick and a renamed input or sensor shows on the next tick. StrList is only
    ''' appended to, so the caller must clear it first.
    ''' </summary>
    Private Sub GetAlarmStr(ByRef StrList As List(Of String), ByVal startID As UShort, ByVal endID As UShort)
        Dim form As Integer = 0
        Dim i As Integer = 0
        ' Indexes run 0 to 239, which is 15 registers of 16 bits. A caller's range must therefore
        ' span at most 15 registers, or (form - startID) * 16 + i passes 239 and throws.
        Dim str(239) As String

        ' Sensor entries 198 and 247 each give one name that becomes four alarm names, one for
        ' each join word 0 to 3. An empty name leaves all four blank, so the built-in names show
        ' instead.
        Dim tempLine As String = stringFromConfig(BigConfig_Sensor, 198, 10, True)
        str(35) = GetUserDefineStr(0, tempLine)
        str(36) = GetUserDefineStr(1, tempLine)
        str(37) = GetUserDefineStr(2, tempLine)
        str(38) = GetUserDefineStr(3, tempLine)

        tempLine = stringFromConfig(BigConfig_Sensor, 247, 10, True)
        str(39) = GetUserDefineStr(0, tempLine)
        str(40) = GetUserDefineStr(1, tempLine)
        str(41) = GetUserDefineStr(2, tempLine)
        str(42) = GetUserDefineStr(3, tempLine)

        ' The ten input names sit 15 entries apart, starting at entry 5 of the input page (entry 5
        ' + 15k goes to str(80 + k)).
        str(80) = stringFromConfig(BigConfig_Input, 5, 10, True)
        str(81) = stringFromConfig(BigConfig_Input, 20, 10, True)
        str(82) = stringFromConfig(BigConfig_Input, 35, 10, True)
        str(83) = stringFromConfig(BigConfig_Input, 50, 10, True)
        str(84) = stringFromConfig(BigConfig_Input, 65, 10, True)
        str(85) = stringFromConfig(BigConfig_Input, 80, 10, True)
        str(86) = stringFromConfig(BigConfig_Input, 95, 10, True)
        str(87) = stringFromConfig(BigConfig_Input, 110, 10, True)
        str(88) = stringFromConfig(BigConfig_Input, 125, 10, True)
        str(89) = stringFromConfig(BigConfig_Input, 140, 10, True)

        ' The sixteen expansion input names sit 15 entries apart from entry 7. Entry 7 + 15k goes
        ' to str(113 + k).
        str(113) = stringFromConfig(BigConfig_EXPInput, 7, 10, True)
        str(114) = stringFromConfig(BigConfig_EXPInput, 22, 10, True)
        str(115) = stringFromConfig(BigConfig_EXPInput, 37, 10, True)
        str(116) = stringFromConfig(BigConfig_EXPInput, 52, 10, True)
        str(117) = stringFromConfig(BigConfig_EXPInput, 67, 10, True)
        str(118) = stringFromConfig(BigConfig_EXPInput, 82, 10, True)
        str(119) = stringFromConfig(BigConfig_EXPInput, 97, 10, True)
        str(120) = stringFromConfig(BigConfig_EXPInput, 112, 10, True)
        str(121) = stringFromConfig(BigConfig_EXPInput, 127, 10, True)
        str(122) = stringFromConfig(BigConfig_EXPInput, 142, 10, True)
        str(123) = stringFromConfig(BigConfig_EXPInput, 157, 10, True)
        str(124) = stringFromConfig(BigConfig_EXPInput, 172, 10, True)
        str(125) = stringFromConfig(BigConfig_EXPInput, 187, 10, True)
        str(126) = stringFromConfig(BigConfig_EXPInput, 202, 10, True)
        str(127) = stringFromConfig(BigConfig_EXPInput, 217, 10, True)
        str(128) = stringFromConfig(BigConfig_EXPInput, 232, 10, True)

        ' The ten channels of the first 24-way expansion page sit 49 entries apart from entry 47.
        ' Each channel gives three names with join words 0 to 2, so channel k fills str(134 + 3k)
        ' to str(136 + 3k). For example, channel 9 is entry 488 and fills 161 to 163.
        tempLine = stringFromConfig(BigConfig_EXPAIN24_1, 47, 10, True)
        str(134) = GetUserDefineStr(0, tempLine)
        str(135) = GetUserDefineStr(1, tempLine)
        str(136) = GetUserDefineStr(2, tempLine)
        tempLine = stringFromConfig(BigConfig_EXPAIN24_1, 96, 10, True)
        str(137) = GetUserDefineStr(0, tempLine)
        str(138) = GetUserDefineStr(1, tempLine)
        str(139) = GetUserDefineStr(2, tempLine)
        tempLine = stringFromConfig(BigConfig_EXPAIN24_1, 145, 10, True)
        str(140) = GetUserDefineStr(0, tempLine)
        str(141) = GetUserDefineStr(1, tempLine)
        str(142) = GetUserDefineStr(2, tempLine)
        tempLine = stringFromConfig(BigConfig_EXPAIN24_1, 194, 10, True)
        str(143) = GetUserDefineStr(0, tempLine)
        str(144) = GetUserDefineStr(1, tempLine)
        str(145) = GetUserDefineStr(2, tempLine)
        tempLine = stringFromConfig(BigConfig_EXPAIN24_1, 243, 10, True)
        str(146) = GetUserDefineStr(0, tempLine)
        str(147) = GetUserDefineStr(1, tempLine)
        str(148) = GetUserDefineStr(2, tempLine)
        tempLine = stringFromConfig(BigConfig_EXPAIN24_1, 292, 10, True)
        str(149) = GetUserDefineStr(0, tempLine)
        str(150) = GetUserDefineStr(1, tempLine)
        str(151) = GetUserDefineStr(2, tempLine)
        tempLine = stringFromConfig(BigConfig_EXPAIN24_1, 341, 10, True)
        str(152) = GetUserDefineStr(0, tempLine)
        str(153) = GetUserDefineStr(1, tempLine)
        str(154) = GetUserDefineStr(2, tempLine)
        tempLine = stringFromConfig(BigConfig_EXPAIN24_1, 390, 10, True)
        str(155) = GetUserDefineStr(0, tempLine)
        str(156) = GetUserDefineStr(1, tempLine)
        str(157) = GetUserDefineStr(2, tempLine)
        tempLine = stringFromConfig(BigConfig_EXPAIN24_1, 439, 10, True)
        str(158) = GetUserDefineStr(0, tempLine)
        str(159) = GetUserDefineStr(1, tempLine)
        str(160) = GetUserDefineStr(2, tempLine)
        tempLine = stringFromConfig(BigConfig_EXPAIN24_1, 488, 10, True)
        str(161) = GetUserDefineStr(0, tempLine)
        str(162) = GetUserDefineStr(1, tempLine)
        str(163) = GetUserDefineStr(2, tempLine)

        ' Same layout as the first page, at the same entry offsets, filling str(168) to str(197).
        tempLine = stringFromConfig(BigConfig_EXPAIN24_2, 47, 10, True)
        str(168) = GetUserDefineStr(0, tempLine)
        str(169) = GetUserDefineStr(1, tempLine)
        str(170) = GetUserDefineStr(2, tempLine)
        tempLine = stringFromConfig(BigConfig_EXPAIN24_2, 96, 10, True)
        str(171) = GetUserDefineStr(0, tempLine)
        str(172) = GetUserDefineStr(1, tempLine)
        str(173) = GetUserDefineStr(2, tempLine)
        tempLine = stringFromConfig(BigConfig_EXPAIN24_2, 145, 10, True)
        str(174) = GetUserDefineStr(0, tempLine)
        str(175) = GetUserDefineStr(1, tempLine)
        str(176) = GetUserDefineStr(2, tempLine)
        tempLine = stringFromConfig(BigConfig_EXPAIN24_2, 194, 10, True)
        str(177) = GetUserDefineStr(0, tempLine)
        str(178) = GetUserDefineStr(1, tempLine)
        str(179) = GetUserDefineStr(2, tempLine)
        tempLine = stringFromConfig(BigConfig_EXPAIN24_2, 243, 10, True)
        str(180) = GetUserDefineStr(0, tempLine)
        str(181) = GetUserDefineStr(1, tempLine)
        str(182) = GetUserDefineStr(2, tempLine)
        tempLine = stringFromConfig(BigConfig_EXPAIN24_2, 292, 10, True)
        str(183) = GetUserDefineStr(0, tempLine)
        str(184) = GetUserDefineStr(1, tempLine)
        str(185) = GetUserDefineStr(2, tempLine)
        tempLine = stringFromConfig(BigConfig_EXPAIN24_2, 341, 10, True)
        str(186) = GetUserDefineStr(0, tempLine)
        str(187) = GetUserDefineStr(1, tempLine)
        str(188) = GetUserDefineStr(2, tempLine)
        tempLine = stringFromConfig(BigConfig_EXPAIN24_2, 390, 10, True)
        str(189) = GetUserDefineStr(0, tempLine)
        str(190) = GetUserDefineStr(1, tempLine)
        str(191) = GetUserDefineStr(2, tempLine)
        tempLine = stringFromConfig(BigConfig_EXPAIN24_2, 439, 10, True)
        str(192) = GetUserDefineStr(0, tempLine)
        str(193) = GetUserDefineStr(1, tempLine)
        str(194) = GetUserDefineStr(2, tempLine)
        tempLine = stringFromConfig(BigConfig_EXPAIN24_2, 488, 10, True)
        str(195) = GetUserDefineStr(0, tempLine)
        str(196) = GetUserDefineStr(1, tempLine)
        str(197) = GetUserDefineStr(2, tempLine)

        ' RealTimeData(169) is the value the tick shows on Label15 as "V " plus tenths, so 15 or
        ' more means "V 1.5" or later. Below that, str(209) to str(232) stay blank and fall back
        ' to the built-in names. The eight channels step 49 entries from 41.
        If RealTimeData(169) >= 15 Then
            tempLine = stringFromConfig(BigConfig_EXPAIN8, 41, 10, True)
            str(209) = GetUserDefineStr(0, tempLine)
            str(210) = GetUserDefineStr(1, tempLine)
            str(211) = GetUserDefineStr(2, tempLine)
            tempLine = stringFromConfig(BigConfig_EXPAIN8, 90, 10, True)
            str(212) = GetUserDefineStr(0, tempLine)
            str(213) = GetUserDefineStr(1, tempLine)
            str(214) = GetUserDefineStr(2, tempLine)
            tempLine = stringFromConfig(BigConfig_EXPAIN8, 139, 10, True)
            str(215) = GetUserDefineStr(0, tempLine)
            str(216) = GetUserDefineStr(1, tempLine)
            str(217) = GetUserDefineStr(2, tempLine)
            tempLine = stringFromConfig(BigConfig_EXPAIN8, 188, 10, True)
            str(218) = GetUserDefineStr(0, tempLine)
            str(219) = GetUserDefineStr(1, tempLine)
            str(220) = GetUserDefineStr(2, tempLine)
            tempLine = stringFromConfig(BigConfig_EXPAIN8, 237, 10, True)
            str(221) = GetUserDefineStr(0, tempLine)
            str(222) = GetUserDefineStr(1, tempLine)
            str(223) = GetUserDefineStr(2, tempLine)
            tempLine = stringFromConfig(BigConfig_EXPAIN8, 286, 10, True)
            str(224) = GetUserDefineStr(0, tempLine)
            str(225) = GetUserDefineStr(1, tempLine)
            str(226) = GetUserDefineStr(2, tempLine)
            tempLine = stringFromConfig(BigConfig_EXPAIN8, 335, 10, True)
            str(227) = GetUserDefineStr(0, tempLine)
            str(228) = GetUserDefineStr(1, tempLine)
            str(229) = GetUserDefineStr(2, tempLine)
            tempLine = stringFromConfig(BigConfig_EXPAIN8, 384, 10, True)
            str(230) = GetUserDefineStr(0, tempLine)
            str(231) = GetUserDefineStr(1, tempLine)
            str(232) = GetUserDefineStr(2, tempLine)
        End If

        ' The loop counter is reused here for the twenty PLC names, read at entry form * 30 + 10.
        ' For example, form 2 reads entry 70 into str(94), so the names fill str(92) to str(111).
        For form = 0 To 19
            str(92 + form) = stringFromConfig_PLC(form * 30 + 10, 20)
        Next

        ' In Visual Basic a Nothing string equals "", so entries never assigned above are filled
        ' as well. Every table must hold at least 240 entries, because all 240 indexes are read.
        If NorleNix.Common.Language = Common._Language.zh_CN Then
            For i = 0 To str.Length - 1
                If str(i) = "" Then
                    str(i) = AlarmStr_C(i)
                End If
            Next
        ElseIf NorleNix.Common.Language = Common._Language.zh_TW Then
            For i = 0 To str.Length - 1
                If str(i) = "" Then
                    str(i) = AlarmStr_TW(i)
                End If
            Next
        Else
            For i = 0 To str.Length - 1
                If str(i) = "" Then
                    str(i) = AlarmStr_E(i)
                End If
            Next
        End If

        ' Bit i of register form maps to entry (form - startID) * 16 + i. For example, with
        ' startID 16, bit 3 of register 17 gives str(19). Names are added in register order, then
        ' bit order.
        For form = startID To endID
            For i = 0 To 15
                If BitUshortN(RealTimeByteData(form), i) Then
                    StrList.Add(str((form - startID) * 16 + i))
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Shows one alarm kind: its header label and its list box are hidden when the list is empty
    ''' and shown otherwise. lblStr must be the caption without any count, because the count is
    ''' added here on every call.
    ''' </summary>
    Private Sub DisplayAlarm(ByRef ListAlarm As List(Of String), ByRef lblAlarm As Label, ByRef listboxAlarm As ListBox, ByVal lblStr As String, ByVal colorAlarm As Color)
        If ListAlarm.Count = 0 Then
            lblAlarm.Visible = False
            listboxAlarm.Visible = False
        Else
            lblAlarm.Visible = True
            listboxAlarm.Visible = True
            ' The items are replaced only when the count or some entry differs. An unchanged list
            ' is left alone, so the box keeps its selection and scroll position between ticks.
            If ListAlarm.Count <> listboxAlarm.Items.Count Then
                listboxAlarm.Items.Clear()
                listboxAlarm.Items.AddRange(ListAlarm.ToArray)
            Else
                For i As Integer = 0 To ListAlarm.Count - 1
                    If ListAlarm(i) <> listboxAlarm.Items(i).ToString Then
                        listboxAlarm.Items.Clear()
                        listboxAlarm.Items.AddRange(ListAlarm.ToArray)
                        Exit For
                    End If
                Next
            End If
            ' For example, base "Shutdown" with three alarms gives "Shutdown(3)". The caller
            ' splits at the first "(" to recover the base, so Linguister's captions must not
            ' contain "(".
            lblAlarm.Text = lblStr & "(" & ListAlarm.Count & ")"
            ' Each call flips the header between the alarm colour and white, so it blinks with a
            ' period of two timer ticks. When the list empties, the label is hidden in whichever
            ' phase it was in.
            If lblAlarm.BackColor = colorAlarm Then
                lblAlarm.BackColor = Color.White
                ' The warning header (Label46, yellow) keeps black text in both phases. Every
                ' other header uses its alarm colour on white, then white on its alarm colour.
                If lblAlarm Is Label46 Then
                    lblAlarm.ForeColor = Color.Black
                Else
                    lblAlarm.ForeColor = colorAlarm
                End If
            Else
                lblAlarm.BackColor = colorAlarm
                If lblAlarm Is Label46 Then
                    lblAlarm.ForeColor = Color.Black
                Else
                    lblAlarm.ForeColor = Color.White
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Puts "- - -" in the eleven value labels of the second engine group. It runs at load, and on
    ''' every tick while engine type 0 leaves that group without values.
    ''' </summary>
    Private Sub SetInitEngineStrongInfo()

        Label58.Text = "- - -"
        Label57.Text = "- - -"
        Label30.Text = "- - -"
        Label49.Text = "- - -"
        Label48.Text = "- - -"
        Label34.Text = "- - -"
        Label51.Text = "- - -"
        Label50.Text = "- - -"
        Label59.Text = "- - -"
        Label52.Text = "- - -"
        Label26.Text = "- - -"
    End Sub

    ''' <summary>
    ''' The sender is converted implicitly to PictureBox, so it must be one. The colour has alpha
    ''' 100 over the given RGB, making the box partly transparent.
    ''' </summary>
    Private Sub PictureBox23_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim pic As PictureBox = sender
        pic.BackColor = Color.FromArgb(100, &HAC, &H0, &HF7)
    End Sub

    ''' <summary>
    ''' Sets every caption on the page for the current language: zh_CN, zh_TW, or English for any
    ''' other value. It runs only at load, so the texts match the language in effect when the form
    ''' opened. The alarm captions here are the bases that Timer1_Tick's header counts are built on.
    ''' </summary>
    Private Sub Linguister()

        If NorleNix.Common.Language = Common._Language.zh_CN Then
            GroupBox2.Text = "发动机信息"
            Label41.Text = "发动机温度"
            Label4.Text = "机油压力"
            Label3.Text = "燃油位"
            Label47.Text = "可编程传感器1"
            Label45.Text = "可编程传感器2"
            Label110.Text = "发动机转速"
            Label113.Text = "电池电压"
            Label31.Text = "充电机电压"

            GroupBox11.Text = "增强信息"
            Label104.Text = "冷却液压力"
            Label105.Text = "燃油压力"
            Label107.Text = "涡轮压力"
            Label106.Text = "燃油温度"
            Label109.Text = "进气口温度"
            Label108.Text = "排气口温度"
            Label60.Text = "机油温度"
            Label112.Text = "燃油消耗"
            Label111.Text = "累计燃油消耗"
            Label61.Text = "冷却液位"
            Label25.Text = "发动机负载百分比"

            GroupBox1.Text = "状态及延时"
            Label122.Text = "发电机状态"
            Label141.Text = "开关状态"
            Label140.Text = "远程开机状态"

            GroupBox9.Text = "模块信息"
            Label117.Text = "模块日期"
            Label119.Text = "模块时间"
            Label12.Text = "软件版本"
            Label13.Text = "硬件版本"
            Label14.Text = "发布日期"

            GroupBox17.Text = "输入口"
            Label56.Text = "输入口1"
            Label66.Text = "输入口2"
            Label55.Text = "输入口3"
            Label54.Text = "输入口4"
            Label53.Text = "输入口5"
            Label11.Text = "输入口6"
            Label37.Text = "输入口7"
            Label32.Text = "输入口8"
            Label63.Text = "输入口9"
            Label73.Text = "输入口10"
            Label19.Text = "紧急停机"

            GroupBox16.Text = "输出口"
            Label42.Text = "输出口1"
            Label21.Text = "输出口2"
            Label22.Text = "输出口3"
            Label23.Text = "输出口4"
            Label38.Text = "输出口5"
            Label39.Text = "输出口6"
            Label67.Text = "输出口7"
            Label68.Text = "输出口8"
            Label69.Text = "燃油继电器输出"
            Label70.Text = "起动继电器输出"

            GroupBox10.Text = "累计电能"
            GroupBox8.Text = "累计开机"
            Label93.Text = "时间"
            Label94.Text = "次数"

            GroupBox3.Text = "维护倒计时"
            GroupBox7.Text = "状态"
            Label84.Text = "系统在停机模式"
            Label85.Text = "系统在手动模式"
            Label5.Text = "系统在自动模式"
            Label16.Text = "发电正常"
            Label6.Text = "发电合闸"
            Label7.Text = "公共报警灯"
            Label8.Text = "机组运行灯"

            GroupBox13.Text = "报警"
            Label43.Text = "停机报警"
            Label46.Text = "警告报警"
            Label29.Text = "跳闸停机报警"
            Label27.Text = "跳闸报警"
            Label28.Text = "安全跳闸停机"
            Label17.Text = "安全跳闸"
            Label18.Text = "闭锁"

        ElseIf NorleNix.Common.Language = Common._Language.zh_TW Then
            GroupBox2.Text = "發動機信息"
            Label41.Text = "發動機溫度"
            Label4.Text = "機油壓力"
            Label3.Text = "燃油位"
            Label47.Text = "可編程傳感器1"
            Label45.Text = "可編程傳感器2"
            Label110.Text = "發動機轉速"
            Label113.Text = "電池電壓"
            Label31.Text = "充電機電壓"

            GroupBox11.Text = "增強信息"
            Label104.Text = "冷卻液壓力"
            Label105.Text = "燃油壓力"
            Label107.Text = "渦輪壓力"
            Label106.Text = "燃油溫度"
            Label109.Text = "進氣口溫度"
            Label108.Text = "排氣口溫度"
            Label60.Text = "機油溫度"
            Label112.Text = "燃油消耗"
            Label111.Text = "累計燃油消耗"
            Label61.Text = "冷卻液位"
            Label25.Text = "發動機負載百分比"

            GroupBox1.Text = "狀態及延時"
            Label122.Text = "發電機狀態"
            Label141.Text = "開關狀態"
            Label140.Text = "遠程開機狀態"

            GroupBox9.Text = "模塊信息"
            Label117.Text = "模塊日期"
            Label119.Text = "模塊時間"
            Label12.Text = "軟件版本"
            Label13.Text = "硬件版本"
            Label14.Text = "發布日期"

            GroupBox17.Text = "輸入口"
            Label56.Text = "輸入口1"
            Label66.Text = "輸入口2"
            Label55.Text = "輸入口3"
            Label54.Text = "輸入口4"
            Label53.Text = "輸入口5"
            Label11.Text = "輸入口6"
            Label37.Text = "輸入口7"
            Label32.Text = "輸入口8"
            Label63.Text = "輸入口9"
            Label73.Text = "輸入口10"
            Label19.Text = "緊急停機"

            GroupBox16.Text = "輸出口"
            Label42.Text = "輸出口1"
            Label21.Text = "輸出口2"
            Label22.Text = "輸出口3"
            Label23.Text = "輸出口4"
            Label38.Text = "輸出口5"
            Label39.Text = "輸出口6"
            Label67.Text = "輸出口7"
            Label68.Text = "輸出口8"
            Label69.Text = "燃油繼電器輸出"
            Label70.Text = "起動繼電器輸出"

            GroupBox10.Text = "累計電能"
            GroupBox8.Text = "累計開機"
            Label93.Text = "時間"
            Label94.Text = "次數"

            GroupBox3.Text = "維護倒計時"
            GroupBox7.Text = "狀態"
            Label84.Text = "系統在停機模式"
            Label85.Text = "系統在手動模式"
            Label5.Text = "系統在自動模式"
            Label16.Text = "發電正常"
            Label6.Text = "發電合閘"
            Label7.Text = "公共報警燈"
            Label8.Text = "機組運行燈"

            GroupBox13.Text = "報警"
            Label43.Text = "停機報警"
            Label46.Text = "警告報警"
            Label29.Text = "跳閘停機報警"
            Label27.Text = "跳閘報警"
            Label28.Text = "安全跳閘停機"
            Label17.Text = "安全跳閘"
            Label18.Text = "閉鎖"

        Else
            GroupBox2.Text = "Engine Info"
            Label41.Text = "Engine Temp"
            Label4.Text = "Oil Pressure"
            Label3.Text = "Fuel Level"
            Label47.Text = "Flex. Sensor 1"
            Label45.Text = "Flex. Sensor 2"
            Label110.Text = "Engine Speed"
            Label113.Text = "Battery Volt"
            Label31.Text = "Charger Volt"

            GroupBox11.Text = "More Info"
            Label104.Text = "Coolant Pressure"
            Label105.Text = "Fuel Pressure"
            Label107.Text = "Turbo Pressure"
            Label106.Text = "Fuel Temperature"
            Label109.Text = "Inlet Temperature"
            Label108.Text = "Exhaust Temperature"
            Label60.Text = "Oil Temperature"
            Label112.Text = "Fuel Consumption"
            Label111.Text = "Total Fuel Consumption"
            Label61.Text = "Coolant Level"
            Label25.Text = "Precent Load"

            GroupBox1.Text = "Status and Delay"
            Label122.Text = "Gen Status"
            Label141.Text = "Switch Status"
            Label140.Text = "Remote Start"

            GroupBox9.Text = "Module Info"
            Label117.Text = "Module Date"
            Label119.Text = "Module Time"
            Label12.Text = "Software Version"
            Label13.Text = "Hardware Version"
            Label14.Text = "Issue Date"

            GroupBox17.Text = "Digital Input Status"
            Label56.Text = "Input 1"
            Label66.Text = "Input 2"
            Label55.Text = "Input 3"
            Label54.Text = "Input 4"
            Label53.Text = "Input 5"
            Label11.Text = "Input 6"
            Label37.Text = "Input 7"
            Label32.Text = "Input 8"
            Label63.Text = "Input 9"
            Label73.Text = "Input 10"
            Label19.Text = "Emergency Stop"

            GroupBox16.Text = "Output Status"
            Label42.Text = "Output 1"
            Label21.Text = "Output 2"
            Label22.Text = "Output 3"
            Label23.Text = "Output 4"
            Label38.Text = "Output 5"
            Label39.Text = "Output 6"
            Label67.Text = "Output 7"
            Label68.Text = "Output 8"
            Label69.Text = "Fuel Relay"
            Label70.Text = "Start Relay"

            GroupBox10.Text = "Accumulation"
            GroupBox8.Text = "Accumulated Run"
            Label93.Text = "Time"
            Label94.Text = "Starts"

            GroupBox3.Text = "Next Maintenance Time"
            GroupBox7.Text = "Status"
            Label84.Text = "System In Stop Mode"
            Label85.Text = "System In Manual Mode"
            Label5.Text = "System In Auto Mode"
            Label16.Text = "Gens Normal"
            Label6.Text = "Gens Close"
            Label7.Text = "Common Alarm"
            Label8.Text = "Sensing Run"

            GroupBox13.Text = "Alarms"
            Label43.Text = "Shutdown"
            Label46.Text = "Warn"
            Label29.Text = "Trip and Stop"
            Label27.Text = "Trip"
            Label28.Text = "Safety Stop"
            Label17.Text = "Safety Trip"
            Label18.Text = "Block"
        End If
    End Sub


    ''' <summary>
    ''' Centres Panel1 when the form is wider than it, otherwise pins it 10 pixels from the left.
    ''' For example, a form 1200 wide with a panel 1000 wide gives Left = 100. An odd difference
    ''' gives a .5, which the conversion to Integer rounds to even.
    ''' </summary>
    Private Sub Frm_GenStatus_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        If Me.Width > Panel1.Width Then
            Panel1.Left = (Me.Width - Panel1.Width) / 2
        Else
            Panel1.Left = 10
        End If
    End Sub

    ''' <summary>
    ''' The buttons come in pairs that send the same keypad code. In each pair, one button first
    ''' sets RemoteContorlFlag to 0 and the other leaves it as it is. The click only stores the code
    ''' in ComCmd.RemoteControl; sending it is left to the communication loop.
    ''' </summary>
    Private Sub Multicontrols_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        Button1.Click, Button2.Click, _
        Button3.Click, Button4.Click, _
        Button5.Click, Button6.Click, _
        Button7.Click, Button8.Click, _
        Button9.Click, Button10.Click, _
        Button11.Click, Button12.Click, _
        Button17.Click, Button13.Click, _
        Button18.Click, Button14.Click

        Dim btn As Button = CType(sender, Button)
        btn.Cursor = Cursors.Hand

        ' The match is on the control's Name, so renaming a button in the designer silently drops
        ' its command.
        Select Case btn.Name
            Case "Button1"
                ComCmd.RemoteControl = ButtonCtrl.Remote_Start
            Case "Button2"
                RemoteContorlFlag = 0
                ComCmd.RemoteControl = ButtonCtrl.Remote_Start
            Case "Button3"
                ComCmd.RemoteControl = ButtonCtrl.Remote_Stop
            Case "Button4"
                RemoteContorlFlag = 0
                ComCmd.RemoteControl = ButtonCtrl.Remote_Stop
            Case "Button5"
                ComCmd.RemoteControl = ButtonCtrl.ReadParameter
            Case "Button6"
                RemoteContorlFlag = 0
                ComCmd.RemoteControl = ButtonCtrl.ReadParameter
            Case "Button7"
                ComCmd.RemoteControl = ButtonCtrl.WriteParameter
            Case "Button8"
                RemoteContorlFlag = 0
                ComCmd.RemoteControl = ButtonCtrl.WriteParameter
            Case "Button9"
                ComCmd.RemoteControl = ButtonCtrl.Reset_Alarm
            Case "Button10"
                RemoteContorlFlag = 0
                ComCmd.RemoteControl = ButtonCtrl.Reset_Alarm
            Case "Button11"
                ComCmd.RemoteControl = ButtonCtrl.Confirm
            Case "Button12"
                RemoteContorlFlag = 0
                ComCmd.RemoteControl = ButtonCtrl.Confirm
            Case "Button13"
                ComCmd.RemoteControl = ButtonCtrl.ChangeLCD
            Case "Button17"
                RemoteContorlFlag = 0
                ComCmd.RemoteControl = ButtonCtrl.ChangeLCD
            Case "Button14"
                ComCmd.RemoteControl = ButtonCtrl.CheckPswd
            Case "Button18"
                RemoteContorlFlag = 0
                ComCmd.RemoteControl = ButtonCtrl.CheckPswd
            Case "Button15"
                ComCmd.RemoteControl = ButtonCtrl.SwitchInCOMM
            Case "Button19"
                RemoteContorlFlag = 0
                ComCmd.RemoteControl = ButtonCtrl.SwitchInCOMM
            Case "Button16"
                ComCmd.RemoteControl = ButtonCtrl.Stopandrest
            Case "Button20"
                RemoteContorlFlag = 0
                ComCmd.RemoteControl = ButtonCtrl.Stopandrest
        End Select

    End Sub

    ''' <summary>
    ''' Entering the form or Panel1 with the mouse moves keyboard focus to CheckBox1.
    ''' </summary>
    Private Sub Panel1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseEnter, Panel1.MouseEnter
        CheckBox1.Focus()
    End Sub

    ''' <summary>
    ''' The values 0 to 3 follow the join word indexes that GetUserDefineStr takes.
    ''' </summary>
    Private Enum JoinStr
        开路 = 0
        高
        低
        错误
    End Enum


    ''' <summary>
    ''' Remote keypad codes the panel buttons send (ComCmd.RemoteControl, written by the loop as
    ''' coil RemoteControl - 1): start and stop as on Frm_Control (1, 2), the other keys after the
    ''' codes Frm_Control uses (1-7, 13).
    ''' </summary>
    Private Enum ButtonCtrl As Byte
        Remote_Start = 1
        Remote_Stop = 2
        ReadParameter = 8
        WriteParameter = 9
        Reset_Alarm = 10
        Confirm = 11
        ChangeLCD = 12
        CheckPswd = 14
        SwitchInCOMM = 15
        Stopandrest = 16
    End Enum

    ''' <summary>
    ''' One list for each alarm kind, in header order. Each tick clears every list and fills it
    ''' again through GetAlarmStr, which only appends.
    ''' </summary>
    Private ListShutdown As New List(Of String)
    Private ListWarning As New List(Of String)
    Private ListTripAndStop As New List(Of String)
    Private ListTrip As New List(Of String)
    Private ListSafetyStop As New List(Of String)
    Private ListSafetyTrip As New List(Of String)
    Private ListBlock As New List(Of String)

    ''' <summary>
    ''' Captions are set before the timer starts, so the first tick finds the alarm bases to split.
    ''' Monitor reading is switched on before the first tick reads RealTimeData.
    ''' </summary>
    Private Sub Frm_GenStatus_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Linguister()
        SetInitEngineStrongInfo()
        ComCmd.ReadMonitorData = True
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' The timer stops first, so no tick runs after monitor reading is switched off.
    ''' </summary>
    Private Sub Frm_GenStatus_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Timer1.Enabled = False
        ComCmd.ReadMonitorData = False
    End Sub

    ''' <summary>
    ''' Refreshes the page from the data the loop reads. Monitor word n is point n + 155 of the
    ''' point tables (HGM9400N's Mod_Def_XY, the HGM9700 log's columns), as the calibration page (93
    ''' and 94, battery and charger in tenths of a volt) and the time page (150 on, 176 on) read
    ''' them; the values show as on the sibling status pages. Then the seven alarm lists.
    ''' Each alarm kind is a run of 15 bit registers of RealTimeByteData after the status word 0, in
    ''' the order of the alarm headers (shutdown, warning, trip and stop, trip, safety stop, safety
    ''' trip, block).
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Label9.Text = GetMonitorValue(RealTimeData(92), -1, False) & "r/min"
        Label36.Text = GetTempValue(RealTimeData(100), 0)
        Label2.Text = GetPressValue(RealTimeData(102), 0, True)
        Label1.Text = GetLevelValue(RealTimeData(104))
        ' The flexible sensors' types are sensor entries 159 and 208 (the HGM9700 sensor pages).
        SetSensorValue(Label47, Label44, BigConfig_Sensor.ConfigList(159).ModValue, RealTimeData(106))
        SetSensorValue(Label45, Label40, BigConfig_Sensor.ConfigList(208).ModValue, RealTimeData(108))
        ' Tenths of a volt: 245 shows "24.5V".
        Label10.Text = Format(RealTimeData(93) / 10, "0.0") & "V"
        Label35.Text = Format(RealTimeData(94) / 10, "0.0") & "V"

        ' Engine, switch and remote start states with their delays; a delay shows only in the
        ' states that count one down.
        Label132.Text = GetLanString(RealTimeData(140), EngState_C, EngState_TW, EngState_E)
        Label133.Text = RealTimeData(141) & "s"
        ' The delay is hidden when it is 0, or when the engine state is 0, 2, 8, 9 or 15. For
        ' example, state 3 with 12 shows "12s". Visual Basic's Or evaluates every term, which is
        ' harmless here because each term is a plain comparison.
        Label133.Visible = Not (RealTimeData(141) = 0 Or RealTimeData(140) = 0 Or RealTimeData(140) = 2 Or RealTimeData(140) = 8 Or RealTimeData(140) = 9 Or RealTimeData(140) = 15)
        Label136.Text = GetLanString(RealTimeData(144), ATSState_C, ATSState_TW, ATSState_E)
        Label137.Text = RealTimeData(145) & "s"
        ' The switch delay shows only in switch states 1 and 5, and only when it is nonzero.
        Label137.Visible = RealTimeData(145) <> 0 And (RealTimeData(144) = 1 Or RealTimeData(144) = 5)
        Label134.Text = GetLanString(RealTimeData(142), RemoteState_C, RemoteState_TW, RemoteState_E)
        Label135.Text = RealTimeData(143) & "s"
        ' The remote delay shows in every remote state but 0, even when it reads "0s".
        Label135.Visible = RealTimeData(142) <> 0

        ' Each date part keeps only its last two digits before padding. For example, 24, 3, 7 and
        ' 4 give "2024-03-07(4)", and 2024 in the year register also gives "24".
        Label118.Text = "20" & Format(Val(Strings.Right(RealTimeData(176), 2)), "00") & "-" & Format(Val(Strings.Right(RealTimeData(177), 2)), "00") & "-" & Format(Val(Strings.Right(RealTimeData(178), 2)), "00") & "(" & RealTimeData(179) & ")"
        ' Three registers padded to two digits each: 9, 5 and 0 give "09:05:00".
        Label120.Text = Format(RealTimeData(180), "00") & ":" & Format(RealTimeData(181), "00") & ":" & Format(RealTimeData(182), "00")
        ' Versions are in tenths: 15 gives "V 1.5".
        Label15.Text = "V " & Format(RealTimeData(169) / 10, "0.0")
        Label20.Text = "V " & Format(RealTimeData(170) / 10, "0.0")
        Label24.Text = "20" & Format(RealTimeData(171), "00") & "-" & Format(RealTimeData(172), "00") & "-" & Format(RealTimeData(173), "00")

        ' The first part has no fixed width and the others are padded to two digits. For example,
        ' 123, 5 and 9 give "123:05:09". The ":" in each format string is printed as a literal.
        Label91.Text = Format(RealTimeData(150), "######0:") & Format(RealTimeData(151), "00:") & Format(RealTimeData(152), "00")
        Label92.Text = RealTimeData(153)
        ' Each value is one number built from two registers, with the higher-numbered register
        ' passed first, then shown in tenths. For example, a combined 12345 shows "1234.5".
        Label96.Text = Format(CU16toInt32(RealTimeData(155), RealTimeData(154), False) / 10, "0.0")
        Label97.Text = Format(CU16toInt32(RealTimeData(157), RealTimeData(156), False) / 10, "0.0")
        Label99.Text = Format(CU16toInt32(RealTimeData(159), RealTimeData(158), False) / 10, "0.0")
        Label90.Text = Format(RealTimeData(162), "######0:") & Format(RealTimeData(163), "00:") & Format(RealTimeData(164), "00")

        ' Engine type 0 (engine entry 0; no ECU) has none of the values of the second group.
        If BigConfig_Engine.ConfigList(0).ModValue = 0 Then
            GroupBox11.Enabled = False
            SetInitEngineStrongInfo()
        Else
            GroupBox11.Enabled = True
            ' The engine type is read from config on every tick, so switching it on or off takes
            ' effect on the next tick without reopening the form.
            Label26.Text = GetLevelValue(RealTimeData(112))
            Label51.Text = GetLevelValue(RealTimeData(113))
            Label50.Text = GetTempValue(RealTimeData(114), 1)
            Label58.Text = GetPressValue(RealTimeData(115), 1, False)
            Label57.Text = GetPressValue(RealTimeData(116), 1, False)
            Label49.Text = GetTempValue(RealTimeData(117), 1)
            Label48.Text = GetTempValue(RealTimeData(118), 1)
            Label34.Text = GetTempValue(RealTimeData(119), 1)
            Label30.Text = GetPressValue(RealTimeData(120), 1, False)
            ' Fuel rate is shown with the GetMonitorValue scaling and a " L/h" suffix.
            Label59.Text = GetMonitorValue(RealTimeData(121), 1, False) & " L/h"
            ' The total is built from registers 123 and 122, with the higher one first, and shown
            ' unscaled in litres.
            Label52.Text = CU16toInt32(RealTimeData(123), RealTimeData(122), False) & " L"
        End If

        ' The lists must be cleared first, because GetAlarmStr appends and the lists live across
        ' ticks.
        ListShutdown.Clear()
        ListWarning.Clear()
        ListTripAndStop.Clear()
        ListTrip.Clear()
        ListSafetyStop.Clear()
        ListSafetyTrip.Clear()
        ListBlock.Clear()
        ' The seven kinds take consecutive runs of 15 registers: 1-15, 16-30, up to 91-105. Each
        ' run exactly fills the 240 names.
        GetAlarmStr(ListShutdown, 1, 15)
        GetAlarmStr(ListWarning, 16, 30)
        GetAlarmStr(ListTripAndStop, 31, 45)
        GetAlarmStr(ListTrip, 46, 60)
        GetAlarmStr(ListSafetyStop, 61, 75)
        GetAlarmStr(ListSafetyTrip, 76, 90)
        GetAlarmStr(ListBlock, 91, 105)
        ' The text before the first "(" drops the count left by the previous tick. For example,
        ' "Shutdown(3)" becomes "Shutdown" again. Trip and stop shares purple with safety stop,
        ' and trip shares olive with safety trip.
        DisplayAlarm(ListShutdown, Label43, ListBox1, Label43.Text.Split("("c)(0), Color.Red)
        DisplayAlarm(ListWarning, Label46, ListBox4, Label46.Text.Split("("c)(0), Color.Yellow)
        DisplayAlarm(ListTripAndStop, Label29, ListBox2, Label29.Text.Split("("c)(0), Color.Purple)
        DisplayAlarm(ListTrip, Label27, ListBox3, Label27.Text.Split("("c)(0), Color.Olive)
        DisplayAlarm(ListSafetyStop, Label28, ListBox5, Label28.Text.Split("("c)(0), Color.Purple)
        DisplayAlarm(ListSafetyTrip, Label17, ListBox6, Label17.Text.Split("("c)(0), Color.Olive)
        DisplayAlarm(ListBlock, Label18, ListBox7, Label18.Text.Split("("c)(0), Color.Gray)
    End Sub

    ''' <summary>
    ''' A flexible sensor's value as its type (0 none, 1 temperature, 2 pressure, 3 level) shows it;
    ''' type 0 hides the caption and the value, any other type leaves them as they are.
    ''' </summary>
    Private Sub SetSensorValue(ByVal lblName As Label, ByVal lblValue As Label, ByVal SensorType As UShort, ByVal Data As UShort)
        ' The type is read from config on every tick, so a sensor set to type 0 disappears from
        ' the page on the next tick.
        Select Case SensorType
            Case 0 : lblName.Visible = False : lblValue.Visible = False : Return
            Case 1 : lblValue.Text = GetTempValue(Data, 0)
            Case 2 : lblValue.Text = GetPressValue(Data, 0, True)
            Case 3 : lblValue.Text = GetLevelValue(Data)
            Case Else : Return
        End Select
        ' A type 1 to 3 shows the caption and value again after an earlier tick with type 0 hid
        ' them.
        lblName.Visible = True
        lblValue.Visible = True
    End Sub

    ''' <summary>
    ''' Alarm name from a user sensor name: the name with the join word for the alarm (0 open,
    ''' 1 high, 2 low, 3 wrong); an empty name gives "".
    ''' </summary>
    Private Function GetUserDefineStr(ByVal index As Byte, ByVal tempStr As String) As String
        ' A Nothing name also equals "" in Visual Basic, so a missing name gives "" as well.
        ' GetAlarmStr then falls back to the built-in name.
        If tempStr = "" Then
            Return ""
        Else
            ' The join word is added straight after the name, with no separator inserted here. The
            ' index picks the word from the table for the current language.
            Return tempStr & GetLanString(index, JoinStr_C, JoinStr_TW, JoinStr_E)
        End If
    End Function
End Class
