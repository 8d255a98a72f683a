' Builds alarm text lists from real-time status words and shows them on the PV status form, sets
' the form's captions for the current language, and turns remote-control button clicks into
' command codes. It also prints TextBox1's text as a QR code and flags whether TextBox2 matches
' TextBox1. GetAlarmStr fills a 160-slot table with user-defined sensor and input strings and
' fills the remaining slots from built-in per-language tables. It then adds the string for every
' set bit in the chosen range of status words. DisplayAlarm shows that list in a label and listbox
' pair and flips the label's colours on every call, so repeated calls make it flash. Printing
' needs a printer name in Mod_QRcode.PrinterPara: the print click encodes a Bitmap into the shared
' image field, and the PrintPage handler draws it.
Imports System.Drawing.Printing
Imports NorleNix
Imports NorleNix.Common

Partial Public Class Frm_PVStatus
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts False and is set on the first MouseEnter of the form or Panel1, so TextBox2 receives
    ''' focus automatically only on that first entry.
    ''' </summary>
    Private ifFirst As Boolean

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents GroupBox17 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Label119 As System.Windows.Forms.Label
    Friend WithEvents Label117 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label122 As System.Windows.Forms.Label
    Friend WithEvents Label140 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Label123 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox

    ''' <summary>
    ''' Members run from 0 to 4 in declaration order.
    ''' </summary>
    Private Enum JoinStr
        开路 = 0
        高1
        低1
        高2
        低2
    End Enum

    ''' <summary>
    ''' Get alarm string array.
    ''' </summary>
    Private Sub GetAlarmStr(ByRef StrList As List(Of String), ByVal startID As UShort, ByVal endID As UShort)
        ' Indexes run from 0 to 159, so one call can map at most 10 status words (10 × 16 bits).
        ' Each slot is (k - startID) * 16 + bit, which means endID - startID must stay at most 9.
        ' Slots not assigned below stay Nothing until the language fallback fills them.
        Dim allAlarmStr(159) As String
        Dim m As Integer
        Dim k As Integer

        Dim strTemp As String
        '---------------温度------------------------------------
        strTemp = Define_HES7120_PV.ModValue_Strings.传感器1字符串

        ' Each sensor's strings 0 to 3 go into four consecutive slots, and its string 4 goes into
        ' a separate slot (52 to 56, in sensor order). For example, slot 32 is bit 0 of word
        ' startID + 2, and slot 52 is bit 4 of word startID + 3.
        allAlarmStr(32) = GetUserDefineStr(0, strTemp)
        allAlarmStr(33) = GetUserDefineStr(1, strTemp)
        allAlarmStr(34) = GetUserDefineStr(2, strTemp)
        allAlarmStr(35) = GetUserDefineStr(3, strTemp)
        allAlarmStr(52) = GetUserDefineStr(4, strTemp)


        strTemp = Define_HES7120_PV.ModValue_Strings.传感器2字符串

        allAlarmStr(36) = GetUserDefineStr(0, strTemp)
        allAlarmStr(37) = GetUserDefineStr(1, strTemp)
        allAlarmStr(38) = GetUserDefineStr(2, strTemp)
        allAlarmStr(39) = GetUserDefineStr(3, strTemp)
        allAlarmStr(53) = GetUserDefineStr(4, strTemp)

        strTemp = Define_HES7120_PV.ModValue_Strings.传感器3字符串

        allAlarmStr(40) = GetUserDefineStr(0, strTemp)
        allAlarmStr(41) = GetUserDefineStr(1, strTemp)
        allAlarmStr(42) = GetUserDefineStr(2, strTemp)
        allAlarmStr(43) = GetUserDefineStr(3, strTemp)
        allAlarmStr(54) = GetUserDefineStr(4, strTemp)

        strTemp = Define_HES7120_PV.ModValue_Strings.传感器4字符串

        allAlarmStr(44) = GetUserDefineStr(0, strTemp)
        allAlarmStr(45) = GetUserDefineStr(1, strTemp)
        allAlarmStr(46) = GetUserDefineStr(2, strTemp)
        allAlarmStr(47) = GetUserDefineStr(3, strTemp)
        allAlarmStr(55) = GetUserDefineStr(4, strTemp)

        strTemp = Define_HES7120_PV.ModValue_Strings.传感器5字符串

        allAlarmStr(48) = GetUserDefineStr(0, strTemp)
        allAlarmStr(49) = GetUserDefineStr(1, strTemp)
        allAlarmStr(50) = GetUserDefineStr(2, strTemp)
        allAlarmStr(51) = GetUserDefineStr(3, strTemp)
        allAlarmStr(56) = GetUserDefineStr(4, strTemp)

        '------------输入口----------
        allAlarmStr(64) = Define_HES7120_PV.ModValue_Strings.输入口1显示字符串
        ' Together with the assignment above, slots 64 to 70 take the seven input strings as they
        ' are, which maps them to bits 0 to 6 of word startID + 4.
        allAlarmStr(65) = Define_HES7120_PV.ModValue_Strings.输入口2显示字符串
        allAlarmStr(66) = Define_HES7120_PV.ModValue_Strings.输入口3显示字符串
        allAlarmStr(67) = Define_HES7120_PV.ModValue_Strings.输入口4显示字符串
        allAlarmStr(68) = Define_HES7120_PV.ModValue_Strings.输入口5显示字符串
        allAlarmStr(69) = Define_HES7120_PV.ModValue_Strings.输入口6显示字符串
        allAlarmStr(70) = Define_HES7120_PV.ModValue_Strings.输入口7显示字符串

        '默认文本信息，在没有加载语言文件的时候起作用
        If Common.Language = Common._Language.Chinese Then
            ' VB string comparison treats Nothing as equal to "", so both unassigned slots and
            ' empty user strings get the built-in text, and a non-empty user string always wins.
            ' AlarmStr_C is read at every index from 0 to 159, so it needs at least 160 entries.
            For m = 0 To allAlarmStr.Length - 1
                If allAlarmStr(m) = "" Then
                    allAlarmStr(m) = ParaSet_HES7120_PV.AlarmStr_C(m)
                End If
            Next
        ElseIf Common.Language = Common._Language.TraditionalC Then
            ' The Traditional Chinese table follows the same fill rule and needs the same 160
            ' entries.
            For m = 0 To allAlarmStr.Length - 1
                If allAlarmStr(m) = "" Then
                    allAlarmStr(m) = ParaSet_HES7120_PV.AlarmStr_TW(m)
                End If
            Next
        Else
            ' Any language other than the two Chinese ones falls back to the English table.
            For m = 0 To allAlarmStr.Length - 1
                If allAlarmStr(m) = "" Then
                    allAlarmStr(m) = ParaSet_HES7120_PV.AlarmStr_E(m)
                End If
            Next
        End If

        '判断数组的对应位是否为TRUE,将true值对应的字符串添加到数组中.
        For k = startID To endID
            ' Words are scanned in ascending order and bits from 0 to 15, so the list order
            ' follows slot order. StrList is only appended to, so the caller must clear it before
            ' each refresh. If endID is below startID, nothing is added.
            For m = 0 To 15
                ' Example: with startID = 10 and word 11 having bit 3 set, slot (11 - 10) * 16 + 3
                ' = 19 is added.
                If SharedFun.BitUshortN(Define_HES7120_PV.RealTimeByteData(k), m) = True Then
                    StrList.Add(allAlarmStr((k - startID) * 16 + m))
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' 在界面上显示警告.
    ''' </summary>
    ''' <param name="ListAlarm">警告信息list</param>
    ''' <param name="lblAlarm">警告lbl名称</param>
    ''' <param name="listboxAlarm">警告listbox名称</param>
    ''' <param name="lblStr">警告lbl文本</param>
    ''' <param name="colorAlarm">警告颜色</param>
    Private Sub DisplayAlarm(ByRef ListAlarm As List(Of String), ByRef lblAlarm As Label, ByRef listboxAlarm As ListBox, ByVal lblStr As String, ByVal colorAlarm As System.Drawing.Color)

        '-------------------------Warning--------------------------------
        If ListAlarm.Count = 0 Then
            ' With no alarms both controls are hidden, and the label keeps whatever colours its
            ' last flash phase left.
            lblAlarm.Visible = False
            listboxAlarm.Visible = False
        Else
            lblAlarm.Visible = True
            listboxAlarm.Visible = True
            '---------------警告文本不相同，进行更新---------------
            If ListAlarm.Count <> listboxAlarm.Items.Count Then
                listboxAlarm.Items.Clear()
                listboxAlarm.Items.AddRange(ListAlarm.ToArray)
            Else
                For i As Integer = 0 To ListAlarm.Count - 1
                    ' Items are compared in order; the first mismatch rebuilds the whole list and
                    ' stops the loop.
                    If ListAlarm(i) <> listboxAlarm.Items(i).ToString Then
                        listboxAlarm.Items.Clear()
                        listboxAlarm.Items.AddRange(ListAlarm.ToArray)
                        Exit For
                    End If
                Next
            End If

            ' Example: lblStr "Warn" with three alarms gives "Warn(3)".
            lblAlarm.Text = lblStr & "(" & ListAlarm.Count & ")"

            ' Each call with alarms swaps between two phases: colorAlarm background with white
            ' text, and white background with colorAlarm text. Calling this on a timer therefore
            ' makes the label flash.
            If lblAlarm.BackColor = colorAlarm Then
                lblAlarm.BackColor = System.Drawing.Color.White
                ' Label46 is the warning label set in Linguister; its text stays black in both
                ' phases.
                If lblAlarm Is Label46 Then
                    lblAlarm.ForeColor = System.Drawing.Color.Black
                Else
                    lblAlarm.ForeColor = colorAlarm
                End If
            Else
                lblAlarm.BackColor = colorAlarm
                If lblAlarm Is Label46 Then
                    lblAlarm.ForeColor = System.Drawing.Color.Black
                Else
                    lblAlarm.ForeColor = System.Drawing.Color.White
                End If

            End If
        End If


    End Sub


    ''' <summary>
    ''' Casts sender straight to PictureBox, so any other sender type throws. The background gets
    ''' alpha 100 out of 255, which makes it partly transparent.
    ''' </summary>
    Private Sub PictureBox23_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim pic As PictureBox
        pic = sender
        pic.BackColor = Color.FromArgb(100, 172, 0, 247)
    End Sub
    ''' <summary>
    ''' 定义界面文本信息
    ''' </summary>
    Private Sub Linguister()
        '加载多语言
        If Language = _Language.Chinese Then
            ' All three branches set the same controls. A control added to only one branch keeps
            ' its designer or previous text in the other languages.
            GroupBox2.Text = "传感器信息"
            Label47.Text = "可编程传感器1"
            Label45.Text = "可编程传感器2"
            Label74.Text = "可编程传感器3"
            Label1.Text = "可编程传感器4"
            Label2.Text = "可编程传感器5"

            GroupBox3.Text = "电池电压"

            GroupBox1.Text = "状态及延时"
            Label122.Text = "PV工作状态"
            Label10.Text = "母排状态"
            Label140.Text = "远程开机状态"
            Label123.Text = "ATS状态"

            GroupBox6.Text = "本次运行"
            Label50.Text = "运行时间"
            Label51.Text = "本次电能"
            GroupBox11.Text = "功率"
            Label63.Text = "平均功率"
            Label59.Text = "历史功率"
            Btn_print.Text = " 打印"
            Btn_printSet.Text = "打印设置"
            ' The caption width differs by language: 80 here and in Traditional Chinese, 100 in
            ' English.
            Btn_printSet.Width = 80

            GroupBox17.Text = "输入口"
            Label56.Text = "输入口1"
            Label66.Text = "输入口2"
            Label55.Text = "输入口3"
            Label54.Text = "输入口4"
            Label53.Text = "输入口5"
            Label11.Text = "输入口6"
            Label37.Text = "输入口7"

            GroupBox7.Text = "状态"
            Label84.Text = "系统在停机模式"
            Label85.Text = "系统在手动模式"
            Label5.Text = "系统在自动模式"
            Label33.Text = "母排正常"
            Label62.Text = "母排无"
            Label16.Text = "PV正常"
            Label6.Text = "PV合闸"
            Label7.Text = "公共报警灯"
            Label8.Text = "运行状态"

            GroupBox9.Text = "模块信息"
            Label117.Text = "模块日期"
            Label119.Text = "模块时间"
            Label12.Text = "软件版本"
            Label13.Text = "硬件版本"
            Label14.Text = "发布日期"

            GroupBox16.Text = "输出口"
            Label42.Text = "输出口1"
            Label21.Text = "输出口2"
            Label22.Text = "输出口3"
            Label23.Text = "输出口4"
            Label38.Text = "输出口5"
            Label39.Text = "输出口6"
            Label67.Text = "输出口7"
            Label68.Text = "输出口8"

            GroupBox5.Text = "用户累计A"
            Label36.Text = "运行时间"
            Label35.Text = "开机次数"
            Label34.Text = "累计电能"

            GroupBox4.Text = "用户累计B"
            Label48.Text = "运行时间"
            Label41.Text = "开机次数"
            Label32.Text = "累计电能"

            GroupBox10.Text = "累计电能"

            GroupBox8.Text = "累计开机"
            Label93.Text = "时间"
            Label94.Text = "次数"

            GroupBox13.Text = "报警"
            Label43.Text = "停机报警"
            ' Label46 is the label that DisplayAlarm always draws with black text.
            Label46.Text = "警告报警"
            Label29.Text = "跳闸停机报警"
            Label27.Text = "跳闸报警"
            Label18.Text = "指示"

        ElseIf Language = _Language.TraditionalC Then
            ' Mirrors the Chinese branch control for control, with Traditional Chinese text.
            GroupBox2.Text = "傳感器信息"
            Label47.Text = "可編程傳感器1"
            Label45.Text = "可編程傳感器2"
            Label74.Text = "可編程傳感器3"
            Label1.Text = "可編程傳感器4"
            Label2.Text = "可編程傳感器5"

            GroupBox3.Text = "電池電壓"

            GroupBox1.Text = "狀態及延時"
            Label122.Text = "PV工作狀態"
            Label10.Text = "母排狀態"
            Label140.Text = "遠程開機狀態"
            Label123.Text = "ATS狀態"

            GroupBox6.Text = "本次運行"
            Label50.Text = "運行時間"
            Label51.Text = "本次電能"
            GroupBox11.Text = "功率"
            Label63.Text = "平均功率"
            Label59.Text = "歷史功率"
            Btn_print.Text = " 打印"
            Btn_printSet.Text = "打印設置"
            Btn_printSet.Width = 80

            GroupBox17.Text = "輸入口"
            Label56.Text = "輸入口1"
            Label66.Text = "輸入口2"
            Label55.Text = "輸入口3"
            Label54.Text = "輸入口4"
            Label53.Text = "輸入口5"
            Label11.Text = "輸入口6"
            Label37.Text = "輸入口7"

            GroupBox7.Text = "狀態"
            Label84.Text = "系統在停機模式"
            Label85.Text = "系統在手動模式"
            Label5.Text = "系統在自動模式"
            Label33.Text = "母排正常"
            Label62.Text = "母排無"
            Label16.Text = "PV正常"
            Label6.Text = "PV合閘"
            Label7.Text = "公共報警燈"
            Label8.Text = "運行狀態"

            GroupBox9.Text = "模塊信息"
            Label117.Text = "模塊日期"
            Label119.Text = "模塊時間"
            Label12.Text = "軟件版本"
            Label13.Text = "硬件版本"
            Label14.Text = "發布日期"

            GroupBox16.Text = "輸出口"
            Label42.Text = "輸出口1"
            Label21.Text = "輸出口2"
            Label22.Text = "輸出口3"
            Label23.Text = "輸出口4"
            Label38.Text = "輸出口5"
            Label39.Text = "輸出口6"
            Label67.Text = "輸出口7"
            Label68.Text = "輸出口8"

            GroupBox5.Text = "用戶累計A"
            Label36.Text = "運行時間"
            Label35.Text = "開機次數"
            Label34.Text = "累計電能"

            GroupBox4.Text = "用戶累計B"
            Label48.Text = "運行時間"
            Label41.Text = "開機次數"
            Label32.Text = "累計電能"

            GroupBox10.Text = "累計電能"

            GroupBox8.Text = "累計開機"
            Label93.Text = "時間"
            Label94.Text = "次數"

            GroupBox13.Text = "報警"
            Label43.Text = "停機報警"
            Label46.Text = "警告報警"
            Label29.Text = "跳閘停機報警"
            Label27.Text = "跳閘報警"
            Label18.Text = "指示"

        Else
            ' Every language other than the two Chinese ones gets English captions.
            GroupBox2.Text = "Flex. Sensor"
            Label47.Text = "Flex. Sensor 1"
            Label45.Text = "Flex. Sensor 2"
            Label74.Text = "Flex. Sensor 3"
            Label1.Text = "Flex. Sensor 4"
            Label2.Text = "Flex. Sensor 5"

            GroupBox3.Text = "Battery Voltage"

            GroupBox1.Text = "Status and Delay"
            Label122.Text = "PV Status"
            Label10.Text = "Bus Status"
            Label140.Text = "Remote Start"
            Label123.Text = "ATS Status"

            GroupBox6.Text = "Current Run"
            Label50.Text = "Run Time"
            Label51.Text = "Current kWh"
            GroupBox11.Text = "Power"
            Label63.Text = "Aver Power"
            Label59.Text = "History Power"
            Btn_print.Text = " Print"
            Btn_printSet.Text = "Print Setup"
            Btn_printSet.Width = 100

            GroupBox17.Text = "Digital Input Status"
            Label56.Text = "Input 1"
            Label66.Text = "Input 2"
            Label55.Text = "Input 3"
            Label54.Text = "Input 4"
            Label53.Text = "Input 5"
            Label11.Text = "Input 6"
            Label37.Text = "Input 7"

            GroupBox7.Text = "Status"
            Label84.Text = "System In Stop Mode"
            Label85.Text = "System In Manual Mode"
            Label5.Text = "System In Auto Mode"
            Label33.Text = "Bus Normal"
            Label62.Text = "Bus Inactive"
            Label16.Text = "PV Normal"
            Label6.Text = "PV Close"
            Label7.Text = "Common Alarm"
            Label8.Text = "Run Status"

            GroupBox9.Text = "Module Info"
            Label117.Text = "Module Date"
            Label119.Text = "Module Time"
            Label12.Text = "Software Version"
            Label13.Text = "Hardware Version"
            Label14.Text = "Issue Date"

            GroupBox16.Text = "Output Status"
            Label42.Text = "Output 1"
            Label21.Text = "Output 2"
            Label22.Text = "Output 3"
            Label23.Text = "Output 4"
            Label38.Text = "Output 5"
            Label39.Text = "Output 6"
            Label67.Text = "Output 7"
            Label68.Text = "Output 8"

            GroupBox5.Text = "User Total A"
            Label36.Text = "Run Time"
            Label35.Text = "Starts"
            Label34.Text = "Total Energy"

            GroupBox4.Text = "User Total B"
            Label48.Text = "Run Time"
            Label41.Text = "Starts"
            Label32.Text = "Total Energy"

            GroupBox10.Text = "Total Energy"

            GroupBox8.Text = "Accumulated Run"
            Label93.Text = "Time"
            Label94.Text = "Starts"

            GroupBox13.Text = "Alarms"
            Label43.Text = "Shutdown"
            Label46.Text = "Warn"
            Label29.Text = "Trip and Stop"
            Label27.Text = "Trip"
            Label18.Text = "Indication"

        End If

    End Sub

    ''' <summary>
    ''' 改变大小的时候，将panel1左右居中放在主界面上；
    ''' </summary>
    Private Sub Frm_GenStatus_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Example: form width 1200 and panel width 1000 give Left = 100. The division yields a
        ' Double that is converted to Integer when assigned. When the form is no wider than the
        ' panel, the panel is pinned 10 pixels from the left instead.
        If Me.Width > Panel1.Width Then
            Panel1.Left = (Me.Width - Panel1.Width) / 2
            Me.HorizontalScroll.Visible = False
        Else
            Panel1.Left = 10
        End If
    End Sub

    ''' <summary>
    ''' 自动手动按钮点击事件
    ''' </summary>
    Private Sub Multicontrols_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click, Button10.Click, Button8.Click, Button6.Click, Button4.Click, Button2.Click, Button11.Click, Button9.Click, Button7.Click, Button5.Click, Button3.Click, Button1.Click, Button18.Click, Button17.Click, Button14.Click, Button13.Click
        ' The buttons come in pairs that send the same RemoteControl code: 1/2, 3/4, 5/6, 7/8,
        ' 9/10, 11/12, 13/17 and 14/18. The second button of each pair also resets
        ' Define_HES7120_PV.RemoteContorlFlag to 0 before setting the code.
        Dim btn As Button
        btn = CType(sender, Button)
        btn.Cursor = Cursors.Hand
        ' Dispatch goes by the control's Name string, so renaming a button in the designer makes
        ' it fall through every Case without sending anything.
        Select Case btn.Name
            Case "Button1"
                '自动
                ComCmd.RemoteControl = 21

            Case "Button2"
                '自动按下
                Define_HES7120_PV.RemoteContorlFlag = 0
                ComCmd.RemoteControl = 21

            Case "Button3"
                '手动
                ComCmd.RemoteControl = 22

            Case "Button4"
                '手动按下
                Define_HES7120_PV.RemoteContorlFlag = 0
                ComCmd.RemoteControl = 22

            Case "Button5"
                '停机
                ComCmd.RemoteControl = 23

            Case "Button6"
                '停机按下
                Define_HES7120_PV.RemoteContorlFlag = 0
                ComCmd.RemoteControl = 23

            Case "Button7"
                '远程开机
                ComCmd.RemoteControl = 24

            Case "Button8"
                '远程开机按下
                Define_HES7120_PV.RemoteContorlFlag = 0
                ComCmd.RemoteControl = 24

            Case "Button9"
                '远程关机
                ComCmd.RemoteControl = 25

            Case "Button10"
                '远程关机按下
                Define_HES7120_PV.RemoteContorlFlag = 0
                ComCmd.RemoteControl = 25

            Case "Button11"
                ComCmd.RemoteControl = 26

            Case "Button12"
                Define_HES7120_PV.RemoteContorlFlag = 0
                ComCmd.RemoteControl = 26

            Case "Button13"
                '远程开机停PV
                ComCmd.RemoteControl = 27

            Case "Button17"
                '远程开机停PV
                Define_HES7120_PV.RemoteContorlFlag = 0
                ComCmd.RemoteControl = 27

            Case "Button14"
                '远程停PV
                ComCmd.RemoteControl = 28

            Case "Button18"
                '远程停PV
                Define_HES7120_PV.RemoteContorlFlag = 0
                ComCmd.RemoteControl = 28

            Case "Button15"
                ComCmd.RemoteControl = 29

            Case "Button19"
                Define_HES7120_PV.RemoteContorlFlag = 0
                ComCmd.RemoteControl = 29

            Case "Button16"
                ComCmd.RemoteControl = 30

            Case "Button20"
                Define_HES7120_PV.RemoteContorlFlag = 0
                ComCmd.RemoteControl = 30

        End Select

    End Sub
    ''' <summary>
    ''' Focusing TextBox2 raises its GotFocus handler, which selects the whole text ready for input.
    ''' </summary>
    Private Sub Panel1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseEnter, Panel1.MouseEnter
        If ifFirst = False Then
            TextBox2.Focus()
            ifFirst = True
        End If

    End Sub

    Private Sub Btn_printSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_printSet.Click
        ' TextBox1's text is stored in Mod_QRcode.BarCode before the modal printer dialog opens.
        Mod_QRcode.BarCode = TextBox1.Text
        Dim fztml As New NorleNix.Frm_Printer
        fztml.ShowDialog()
        fztml.Close()

    End Sub


    Private Sub Btn_print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_print.Click

        ' With no printer name set, the user gets a prompt and nothing is encoded or printed, so a
        ' printer must be chosen in print setup first.
        If Mod_QRcode.PrinterPara.打印机名称 = "" Then
            MsgBox(Info(info_Text.请选择打印机), MsgBoxStyle.Information, Info(info_Text.提示))
            Exit Sub
        End If
        ' The encoder uses byte mode at scale 2 with black on white, and takes its
        ' error-correction level from the printer settings.
        Dim encoder As New ThoughtWorks.QRCode.Codec.QRCodeEncoder
        '二维码
        encoder.QRCodeEncodeMode = ThoughtWorks.QRCode.Codec.QRCodeEncoder.ENCODE_MODE.BYTE
        encoder.QRCodeScale = 2
        encoder.QRCodeVersion = 0
        encoder.QRCodeErrorCorrect = Mod_QRcode.PrinterPara.纠错率
        encoder.QRCodeBackgroundColor = System.Drawing.Color.White
        encoder.QRCodeForegroundColor = System.Drawing.Color.Black

        ' The previous bitmap is disposed before being replaced, so repeated prints do not hold on
        ' to earlier images.
        If image IsNot Nothing Then image.Dispose()
        ' The image field is shared with the PrintPage handler, so it must be assigned before
        ' Print is called.
        image = encoder.Encode(TextBox1.Text)

        Me.Print_BarCode.PrinterSettings.DefaultPageSettings.PrinterSettings.PrinterName = Mod_QRcode.PrinterPara.打印机名称

        ' PaperSize takes width and height in hundredths of an inch, read here from the saved
        ' printer parameters.
        Dim npaperSize As PaperSize = New PaperSize("p", Mod_QRcode.PrinterPara.纸张宽度, Mod_QRcode.PrinterPara.纸张高度)
        Me.Print_BarCode.DefaultPageSettings.PaperSize = npaperSize
        Me.Print_BarCode.PrinterSettings.Copies = Mod_QRcode.PrinterPara.打印张数
        Me.Print_BarCode.Print()

    End Sub
    ''' <summary>
    ''' Holds the most recent QR bitmap. It is Nothing until the first print and is replaced on
    ''' every print click.
    ''' </summary>
    Dim image As Bitmap
    Private Sub Print_BarCode_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles Print_BarCode.PrintPage
        ' The drawing of the QR image and TextBox1's text onto each page is done by
        ' Mod_QRcode.PrinterBarCode.
        Mod_QRcode.PrinterBarCode(image, TextBox1.Text, e)
    End Sub
    Private Sub TextBox2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox2.Click
        ' Selecting everything on click means new input replaces the old text instead of appending
        ' to it.
        TextBox2.SelectAll()

    End Sub

    Private Sub TextBox2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox2.GotFocus
        ' Does the same selection on focus, which also covers the automatic focus given on first
        ' mouse entry.
        TextBox2.SelectAll()
    End Sub


    ''' <summary>
    ''' 文本框2中内容变化的时候
    ''' </summary>
    Private Sub TextBox2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged

        ' Once the text reaches 24 characters it is all selected, so the next input overwrites the
        ' whole entry.
        If TextBox2.Text.Length >= 24 Then
            TextBox2.SelectAll()
        End If

        ' If either box is empty, TextBox2 shows the neutral state. A match shows PictureBox6 with
        ' a white background, and a mismatch turns TextBox2 red.
        If TextBox1.Text <> "" And TextBox2.Text <> "" Then
            If TextBox1.Text = TextBox2.Text Then
                TextBox2.BackColor = Color.White
                PictureBox6.Visible = True
            Else
                PictureBox6.Visible = False

                TextBox2.BackColor = Color.Red
                ' A partial entry only turns red. The failure message appears only once the
                ' mismatching text is 24 or more characters long.
                If TextBox2.Text.Length >= 24 Then
                    MsgBox(Info(info_Text.检验失败), MsgBoxStyle.Critical, Info(info_Text.警告))
                End If
            End If

        Else
            PictureBox6.Visible = False
            TextBox2.BackColor = Color.White

        End If
    End Sub

    ''' <summary>
    ''' 文本框1中内容变化的时候
    ''' </summary>
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' Repeats TextBox2's match rule so that editing either box updates the indicator. It never
        ' selects text or shows the failure message.
        If TextBox1.Text <> "" And TextBox2.Text <> "" Then
            If TextBox1.Text = TextBox2.Text Then
                TextBox2.BackColor = Color.White
                PictureBox6.Visible = True
            Else
                PictureBox6.Visible = False
                TextBox2.BackColor = Color.Red
            End If
        Else
            PictureBox6.Visible = False
            TextBox2.BackColor = Color.White

        End If
    End Sub

End Class
