' Helper routines for the generator status form. They turn packed 16-bit status words into lists
' of localized alarm text and show input and output bits as switch or LED images. They also store
' command codes in Common.ComCmd.RemoteControl when control pictures or buttons are clicked, set
' captions for simplified Chinese, traditional Chinese or English, and keep Panel1 centred when
' the form is resized. Every language choice follows Common.Language, and any value other than the
' two Chinese ones gets English. The click handlers only assign codes, and some first clear
' Define_9800N.RemoteContorlFlag; nothing here sends them.
Imports NorleNix


Partial Public Class Frm_GenStatus
    Inherits System.Windows.Forms.Form


#Region "报警查询模式及其他判别"
    ''' <summary>
    ''' Walks the words DataB(startID) through DataB(endID) and appends one string for each set bit
    ''' whose text is not empty. Bit j of the N-th word visited maps to table index N*16+j, so every
    ''' table is indexed relative to startID, not by k. For example, with startID=3, bit 5 of
    ''' DataB(3) reads index 5 and bit 2 of DataB(4) reads index 18. A non-empty Str_User entry wins
    ''' over the language table. Each table needs at least (endID-startID+1)*16 entries. StrList is
    ''' only appended to, never cleared, so repeated calls accumulate.
    ''' </summary>
    Private Sub GetAlarmStr2(ByRef StrList As List(Of String), ByVal DataB() As UInt16, ByVal startID As Byte, _
                       ByVal endID As Byte, ByVal Str_C() As String, ByVal Str_TW() As String, ByVal Str_E() As String, ByVal Str_User() As String)
        ' Counts the words already visited; it is the row offset into the string tables and
        ' restarts at 0 on every call.
        Dim N As Byte = 0
        If Common.Language = NorleNix.Common._Language.SimpleChinese Then '简体中文
            ' If startID is greater than endID the loop body never runs and StrList is left
            ' unchanged.
            For k = startID To endID
                For j As Byte = 0 To 15
                    ' VB's And does not short-circuit, so Str_User is indexed even when the bit is
                    ' clear; the index must be valid for every bit of every visited word.
                    If SharedFun.BitUshortN(DataB(k), j) And (Str_User(N * 16 + j) <> "") Then
                        StrList.Add(Str_User(N * 16 + j))
                    ElseIf SharedFun.BitUshortN(DataB(k), j) And (Str_C(N * 16 + j) <> "") Then
                        StrList.Add(Str_C(N * 16 + j))
                    End If
                Next
                ' Advances to the next 16-entry block of the tables for the next word.
                N += 1
            Next
        ElseIf Common.Language = NorleNix.Common._Language.TraditionalChinese Then '繁体中文
            For k = startID To endID
                For j As Byte = 0 To 15
                    ' Same user-first rule as the simplified Chinese branch, with the traditional
                    ' Chinese table as fallback.
                    If SharedFun.BitUshortN(DataB(k), j) And (Str_User(N * 16 + j) <> "") Then
                        StrList.Add(Str_User(N * 16 + j))
                    ElseIf SharedFun.BitUshortN(DataB(k), j) And (Str_TW(N * 16 + j) <> "") Then
                        StrList.Add(Str_TW(N * 16 + j))
                    End If
                Next
                N += 1
            Next
        Else
            For k = startID To endID
                For j As Byte = 0 To 15  '英文
                    ' Every language value other than the two Chinese ones lands in this branch
                    ' and uses the English table as fallback.
                    If SharedFun.BitUshortN(DataB(k), j) And (Str_User(N * 16 + j) <> "") Then
                        StrList.Add(Str_User(N * 16 + j))
                    ElseIf SharedFun.BitUshortN(DataB(k), j) And (Str_E(N * 16 + j) <> "") Then
                        StrList.Add(Str_E(N * 16 + j))
                    End If
                Next
                N += 1
            Next
        End If
    End Sub
    ''' <summary>
    ''' Overload without user overrides: the same relative N*16+j indexing over
    ''' DataB(startID..endID), but only the table for the current language is consulted. Bits whose
    ''' text is empty are skipped.
    ''' </summary>
    Private Sub GetAlarmStr2(ByRef StrList As List(Of String), ByVal DataB() As UInt16, ByVal startID As Byte, _
                      ByVal endID As Byte, ByVal Str_C() As String, ByVal Str_TW() As String, ByVal Str_E() As String)
        Dim N As Byte = 0
        If Common.Language = NorleNix.Common._Language.SimpleChinese Then '简体中文
            For k = startID To endID
                For j As Byte = 0 To 15
                    ' Both operands of And are evaluated, so Str_C(N*16+j) must exist even for
                    ' bits that are clear.
                    If SharedFun.BitUshortN(DataB(k), j) And (Str_C(N * 16 + j) <> "") Then
                        StrList.Add(Str_C(N * 16 + j))
                    End If
                Next
                N += 1
            Next
        ElseIf Common.Language = NorleNix.Common._Language.TraditionalChinese Then '繁体中文
            For k = startID To endID
                For j As Byte = 0 To 15
                    If SharedFun.BitUshortN(DataB(k), j) And (Str_TW(N * 16 + j) <> "") Then
                        StrList.Add(Str_TW(N * 16 + j))
                    End If
                Next
                N += 1
            Next
        Else
            For k = startID To endID
                For j As Byte = 0 To 15  '英文
                    If SharedFun.BitUshortN(DataB(k), j) And (Str_E(N * 16 + j) <> "") Then
                        StrList.Add(Str_E(N * 16 + j))
                    End If
                Next
                N += 1
            Next
        End If
    End Sub
    ''' <summary>
    ''' Checks bits startID to endID of a single word and indexes the tables by the bit number
    ''' itself, not relative to startID. With startID=4 and endID=7, a set bit 6 reads entry 6, so
    ''' each table needs endID+1 entries. The language is tested per bit inside the ElseIf chain.
    ''' When the selected Chinese text is empty, the chain drops through to the English test, so a
    ''' set bit with empty Chinese but non-empty English text appends the English string.
    ''' </summary>
    Private Sub GetAlarmStr(ByRef StrList As List(Of String), ByVal DataB As UInt16, ByVal startID As Byte, _
                      ByVal endID As Byte, ByVal Str_C() As String, ByVal Str_TW() As String, ByVal Str_E() As String)

        ' The bounds are Byte, so only bits 0 to 15 have meaning for a UInt16; the caller picks a
        ' sub-range of them.
        For j As Byte = startID To endID
            If SharedFun.BitUshortN(DataB, j) Then
                If (Common.Language = NorleNix.Common._Language.SimpleChinese And (Str_C(j) <> "")) Then
                    StrList.Add(Str_C(j))
                ElseIf (Common.Language = NorleNix.Common._Language.TraditionalChinese And (Str_TW(j) <> "")) Then
                    StrList.Add(Str_TW(j))
                ElseIf (Str_E(j) <> "") Then '英文
                    StrList.Add(Str_E(j))

                End If
            End If
        Next
    End Sub
#End Region
    ''' <summary>
    ''' Puts the dash placeholder into ten value labels. None of them is a caption label set by
    ''' Linguister, so the captions are not affected.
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
    End Sub
#Region "9800开关量动画显示代码"
    ''' <summary>
    ''' Pressed state: the same purple as hover but with alpha 100 instead of 50, so it appears
    ''' stronger while the button is held. The CType cast throws if the sender is not a PictureBox.
    ''' </summary>
    Private Sub PictureBox23_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

        Dim pic As PictureBox
        pic = CType(sender, PictureBox)
        pic.BackColor = Color.FromArgb(100, 172, 0, 247)
    End Sub

    ''' <summary>
    ''' Hover state with semi-transparent purple (alpha 50) and a hand cursor; MouseLeave clears the
    ''' colour but leaves the cursor as set.
    ''' </summary>
    Private Sub PictureBox23_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim pic As PictureBox
        pic = CType(sender, PictureBox)
        pic.BackColor = Color.FromArgb(50, 172, 0, 247)
        pic.Cursor = Cursors.Hand
    End Sub

    ''' <summary>
    ''' Restores the transparent background so the image underneath shows unshaded.
    ''' </summary>
    Private Sub PictureBox23_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim pic As PictureBox
        pic = CType(sender, PictureBox)
        pic.BackColor = System.Drawing.Color.Transparent
    End Sub

    ''' <summary>
    ''' Returns to the hover colour rather than transparent, because the pointer is still over the
    ''' picture when the button is released.
    ''' </summary>
    Private Sub PictureBox23_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim pic As PictureBox
        pic = CType(sender, PictureBox)
        pic.BackColor = Color.FromArgb(50, 172, 0, 247)
    End Sub
#End Region
#Region "开关量输入输出显示"
    ''' <summary>
    ''' Shows bit N of VShort as a switch image: closed when the bit is set, open when it is clear.
    ''' </summary>
    Private Sub SetInputPic(ByVal VShort As UInt16, ByVal N As Byte, ByVal Pbox As PictureBox)
        If SharedFun.BitUshortN(VShort, N) Then
            Pbox.Image = My.Resources.开关_合
        Else
            Pbox.Image = My.Resources.开关_断
        End If
    End Sub
    ''' <summary>
    ''' Shows bit N of VShort as an output lamp: the lit LED image when set, Green_Ulight when
    ''' clear.
    ''' </summary>
    Private Sub SetOutputPic(ByVal VShort As UInt16, ByVal N As Byte, ByVal Pbox As PictureBox)
        If SharedFun.BitUshortN(VShort, N) Then
            Pbox.Image = My.Resources.LED亮
        Else
            Pbox.Image = My.Resources.Green_Ulight
        End If
    End Sub
#End Region
#Region "控制面板C"
    ''' <summary>
    ''' Each control-panel handler only overwrites Common.ComCmd.RemoteControl with a fixed code, so
    ''' after several clicks the field holds only the latest code. The trailing comments name the
    ''' intended action.
    ''' </summary>
    Private Sub PictureBox25_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Common.ComCmd.RemoteControl = 4 'SysParaSetHand
    End Sub

    Private Sub PictureBox23_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Common.ComCmd.RemoteControl = 7 'SysParaSetStop
    End Sub

    Private Sub PictureBox27_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Common.ComCmd.RemoteControl = 1 'SysParaSetAuto

    End Sub

    Private Sub PictureBox26_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Common.ComCmd.RemoteControl = 5 'SysParaSetTest

    End Sub
    Private Sub PictureBox28_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Common.ComCmd.RemoteControl = 2 '开启发电
    End Sub

    Private Sub PictureBox24_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Common.ComCmd.RemoteControl = 6 '分合发电机
    End Sub

    ''' <summary>
    ''' Stores 7, the same value the PictureBox23 handler stores.
    ''' </summary>
    Private Sub PictureBox33_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Common.ComCmd.RemoteControl = 7 '故障复位
    End Sub
    ''' <summary>
    ''' Stores 6, the same value the PictureBox24 handler stores.
    ''' </summary>
    Private Sub PictureBox29_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Common.ComCmd.RemoteControl = 6 '分合市电

    End Sub
    ''' <summary>
    ''' Sets the group box and label captions in simplified Chinese, traditional Chinese or English
    ''' according to Common.Language, with English for any other value. The three branches cover the
    ''' same controls, so a control added to one branch must be added to the others or it keeps its
    ''' old text after a language switch. Value labels such as those reset by
    ''' SetInitEngineStrongInfo are not touched.
    ''' </summary>
    Private Sub Linguister()
        If Common.Language = NorleNix.Common._Language.SimpleChinese Then
            GroupBox2.Text = "发动机信息"

            Label41.Text = "发动机温度"
            Label4.Text = "机油压力"
            Label3.Text = "燃油位"
            Label47.Text = "可编程传感器1"
            Label45.Text = "可编程传感器2"
            Label110.Text = "发动机转速"
            Label113.Text = "电池电压"
            Label64.Text = "电池组电压"
            Label31.Text = "充电机电压"
            Label71.Text = "母排电压"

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

            GroupBox1.Text = "状态及延时"
            Label122.Text = "发电机状态"
            Label141.Text = "开关状态"
            Label140.Text = "远程开机状态"
            Label123.Text = "市电状态"
            Label62.Text = "市电开关转换"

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
            Label69.Text = "输出口9"
            Label70.Text = "输出口10"
            GroupBox10.Text = "累计电能"
            GroupBox8.Text = "累计开机"
            Label93.Text = "时间"
            Label94.Text = "次数"
            GroupBox3.Text = "维护倒计时"
            GroupBox7.Text = "状态"
            Label84.Text = "系统在停机模式"
            Label85.Text = "系统在手动模式"
            Label33.Text = "系统在手动试机模式"
            Label5.Text = "系统在自动模式"
            Label18.Text = "市电正常"
            Label17.Text = "市电合闸"
            Label16.Text = "发电正常"
            Label6.Text = "发电合闸"
            Label7.Text = "公共报警灯"
            Label8.Text = "机组运行灯"
            GroupBox13.Text = "报警"
            Label43.Text = "停机报警"
            Label29.Text = "跳闸停机"
            Label27.Text = "分闸报警"
            Label46.Text = "警告"
            Label28.Text = "指示"
            ' Five separate labels share the same delay caption, one for each row of the status
            ' and delay group.
            Label126.Text = "延时"
            Label103.Text = "延时"
            Label142.Text = "延时"
            Label131.Text = "延时"
            Label63.Text = "延时"



        ElseIf Common.Language = NorleNix.Common._Language.TraditionalChinese Then
            GroupBox2.Text = "發動機信息"
            Label41.Text = "發動機溫度"
            Label4.Text = "機油壓力"
            Label3.Text = "燃油位"
            Label47.Text = "可編程傳感器1"
            Label45.Text = "可編程傳感器2"
            Label110.Text = "發動機轉速"
            Label113.Text = "電池電壓"
            Label64.Text = "電池组電壓"
            Label31.Text = "充電機電壓"
            Label71.Text = "母排電壓"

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

            GroupBox1.Text = "狀態及延時"
            Label122.Text = "發電機狀態"
            Label141.Text = "開關狀態"
            Label140.Text = "遠程開機狀態"
            Label123.Text = "市電狀態"
            Label62.Text = "市電开关轉換"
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
            Label69.Text = "輸出口9"
            Label70.Text = "輸出口10"
            GroupBox10.Text = "累計電能"
            GroupBox8.Text = "累計開機"
            Label93.Text = "時間"
            Label94.Text = "次數"
            GroupBox3.Text = "維護倒計時"
            GroupBox7.Text = "狀態"
            Label84.Text = "系統在停機模式"
            Label85.Text = "系統在手動模式"
            Label33.Text = "系統在手動試機模式"
            Label5.Text = "系統在自動模式"
            Label18.Text = "市電正常"
            Label17.Text = "市電合閘"
            Label16.Text = "發電正常"
            Label6.Text = "發電合閘"
            Label7.Text = "公共報警燈"
            Label8.Text = "機組運行燈"
            GroupBox13.Text = "報警"
            Label43.Text = "停機報警"
            Label29.Text = "跳閘停機"
            Label27.Text = "分閘報警"
            Label46.Text = "警告"
            Label28.Text = "指示"
            Label126.Text = "延時"
            Label103.Text = "延時"
            Label142.Text = "延時"
            Label131.Text = "延時"
            Label63.Text = "延時"

        Else
            GroupBox2.Text = "Engine Info"
            Label41.Text = "Engine Temp"
            Label4.Text = "Oil Pressure"
            Label3.Text = "Fuel Level"
            Label47.Text = "Configure Sensor 1"
            Label45.Text = "Configure Sensor 2"
            Label110.Text = "Engine Speed"
            Label113.Text = "Battery Volt"
            Label64.Text = "Batteries Volt"
            Label31.Text = "Charger Volt"
            Label71.Text = "Bus Voltage"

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

            GroupBox1.Text = "Status And Delay"
            Label122.Text = "Engine Status"
            Label141.Text = "Switch Status"
            Label140.Text = "Remote Start"
            Label123.Text = "Mains Status"
            Label62.Text = "Mains Switch Status"

            GroupBox9.Text = "Module Infe"
            Label117.Text = "Module Date"
            Label119.Text = "Module Time"
            Label12.Text = "Software Version"
            Label13.Text = "HardWare Version"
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
            Label69.Text = "Output 9"
            Label70.Text = "Output 10"
            GroupBox10.Text = "Accumulation"
            GroupBox8.Text = "Engine Accumulated Run"
            Label93.Text = "Time"
            Label94.Text = "Starts"
            GroupBox3.Text = "Next Maintenance Time"
            GroupBox7.Text = "Status"
            Label84.Text = "System In Stop Mode"
            Label85.Text = "System In Manual Mode"
            Label33.Text = "System In Test Mode"
            Label5.Text = "System In Auto Mode"
            Label18.Text = "Mains Normal"
            Label17.Text = "Mains Close"
            Label16.Text = "Gens Normal"
            Label6.Text = "Gens Close"
            Label7.Text = "Common Alarm"
            Label8.Text = "Sensing Run"
            GroupBox13.Text = "Alarms"
            Label43.Text = "ShutDown"
            Label29.Text = "Trip And Stop"
            Label27.Text = "Trip"
            Label46.Text = "Warn"
            Label28.Text = "Indication"
            Label126.Text = "Delay"
            Label103.Text = "Delay"
            Label142.Text = "Delay"
            Label131.Text = "Delay"
            Label63.Text = "Delay"

        End If

    End Sub
    ''' <summary>
    ''' Picks one of three tooltip strings by Common.Language, using English for any value other
    ''' than the two Chinese ones, and attaches it to pic through ToolTip1. A later call for the
    ''' same picture replaces its tooltip; pic is passed ByRef but never reassigned.
    ''' </summary>
    Private Sub SetTip(ByRef pic As PictureBox, ByVal str_C As String, ByVal str_TW As String, ByVal str_E As String)
        If Common.Language = NorleNix.Common._Language.SimpleChinese Then
            ToolTip1.SetToolTip(pic, str_C)
        ElseIf Common.Language = NorleNix.Common._Language.TraditionalChinese Then
            ToolTip1.SetToolTip(pic, str_TW)
        Else
            ToolTip1.SetToolTip(pic, str_E)
        End If

    End Sub
#End Region
    Private Sub PictureBox18_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim pic As PictureBox
        pic = CType(sender, PictureBox)
    End Sub

    Private Sub PictureBox34_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub PictureBox40_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

#Region "Panel动态位置及大小"
    ''' <summary>
    ''' Centres Panel1 horizontally when the form is wider than it, using floating division and CInt
    ''' rounding. For example, a width of 1001 and a panel of 800 give 100.5, which rounds to even,
    ''' so Left = 100. Otherwise the panel is pinned 10 pixels from the left. The vertical position
    ''' is never changed.
    ''' </summary>
    Private Sub Frm_GenStatus_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        If Me.Width > Panel1.Width Then
            Panel1.Left = CInt((Me.Width - Panel1.Width) / 2)
        Else
            Panel1.Left = 10
        End If


    End Sub
#End Region


    ''' <summary>
    ''' One handler serves twenty buttons and dispatches on the control's Name string, so renaming a
    ''' button in the designer silently stops its action because there is no Case Else. The buttons
    ''' form ten pairs that store codes 21 to 30. In each pair, one button stores the code directly
    ''' and its partner first sets Define_9800N.RemoteContorlFlag to 0. For example, Button13 and
    ''' Button17 both store 27, and only Button17 clears the flag.
    ''' </summary>
    Private Sub Multicontrols_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button13.Click, Button17.Click, Button14.Click, _
                                                                                                Button18.Click, Button15.Click, Button19.Click, Button16.Click, Button20.Click, _
                                                                                                Button10.Click, Button9.Click, Button11.Click, Button12.Click, Button7.Click, _
                                                                                                 Button8.Click, Button5.Click, Button6.Click, Button3.Click, Button1.Click, Button2.Click, Button4.Click
        Dim bt As Button
        bt = CType(sender, Button)
        ' The hand cursor is set inside the click handler, so it appears only after a button has
        ' been clicked once.
        bt.Cursor = Cursors.Hand
        Select Case bt.Name
            Case "Button1"
                Common.ComCmd.RemoteControl = 21
            Case "Button2"
                ' The flag is cleared before the code is stored; all ten partner buttons use this
                ' same order.
                Define_9800N.RemoteContorlFlag = 0
                Common.ComCmd.RemoteControl = 21
            Case "Button3"
                Common.ComCmd.RemoteControl = 22
            Case "Button4"
                Define_9800N.RemoteContorlFlag = 0
                Common.ComCmd.RemoteControl = 22

            Case "Button5"
                Common.ComCmd.RemoteControl = 23
            Case "Button6"
                Define_9800N.RemoteContorlFlag = 0
                Common.ComCmd.RemoteControl = 23
            Case "Button7"
                Common.ComCmd.RemoteControl = 24
            Case "Button8"
                Define_9800N.RemoteContorlFlag = 0
                Common.ComCmd.RemoteControl = 24
            Case "Button9"
                Common.ComCmd.RemoteControl = 25
            Case "Button10"
                Define_9800N.RemoteContorlFlag = 0
                Common.ComCmd.RemoteControl = 25

            Case "Button11"
                Common.ComCmd.RemoteControl = 26
            Case "Button12"
                Define_9800N.RemoteContorlFlag = 0
                Common.ComCmd.RemoteControl = 26
            Case "Button13"
                Common.ComCmd.RemoteControl = 27
            ' From this pair on, the partners are not numbered one apart: Button13 pairs with
            ' Button17, Button14 with Button18, Button15 with Button19 and Button16 with Button20.
            Case "Button17"
                Define_9800N.RemoteContorlFlag = 0
                Common.ComCmd.RemoteControl = 27
            Case "Button14"
                Common.ComCmd.RemoteControl = 28
            Case "Button18"
                Define_9800N.RemoteContorlFlag = 0
                Common.ComCmd.RemoteControl = 28

            Case "Button15"
                Common.ComCmd.RemoteControl = 29
            Case "Button19"
                Define_9800N.RemoteContorlFlag = 0
                Common.ComCmd.RemoteControl = 29
            Case "Button16"
                Common.ComCmd.RemoteControl = 30
            Case "Button20"
                Define_9800N.RemoteContorlFlag = 0
                Common.ComCmd.RemoteControl = 30
        End Select
    End Sub

End Class
