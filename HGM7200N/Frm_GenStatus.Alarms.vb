' Part of the generator status form: it turns packed 16-bit status words into alarm text and input
' and output indicator images, sets captions for the chosen language, and turns button and picture
' clicks into codes stored in ComCmd.RemoteControl. Status bits are read through BitUshortN, and
' each text comes from one of three parallel arrays (Chinese, traditional, English) picked by the
' shared Language setting. A second group of handlers prints TextBox1 as a QR code:
' Btn_print_Click encodes it into the shared image field and starts Print_BarCode, whose PrintPage
' handler draws that image. TextBox2 is compared with TextBox1 on every text change to show
' whether a re-entered value matches.
Imports NorleNix
Imports HGM7200N.Define_7200N
Imports ThoughtWorks.QRCode
Imports ThoughtWorks.QRCode.Codec
Imports System.Drawing.Printing
Imports System.Drawing.Printing.PrintDocument
Partial Public Class Frm_GenStatus
    Inherits System.Windows.Forms.Form

    '获取被选中的报警
    Private Sub GetAlarmStr2(ByRef StrList As List(Of String), ByVal DataB() As UInt16, ByVal startID As Byte, ByVal endID As Byte, ByVal Str_C() As String, ByVal Str_TW() As String, ByVal Str_E() As String)
        ' Walks the words DataB(startID) through DataB(endID) and adds the text for each bit that
        ' BitUshortN reports, skipping blank entries. The list is only added to, never cleared. j
        ' counts words from zero, so the string arrays are indexed relative to startID: with
        ' startID 3 and endID 4, DataB(3) maps to entries 0–15 and DataB(4) to entries 16–31, so
        ' bit 5 of DataB(4) gives entry 21. Nothing is added when startID exceeds endID.
        Dim j As Byte = 0
        Dim i As Byte = 0
        Dim iNumber As UInt16
        Dim m As Byte = 0
        ' Language is checked once, so a single array serves the whole scan; any value other than
        ' 中文 and 繁体 uses the English array.
        If Language = _Language.中文 Then
            For m = startID To endID
                iNumber = DataB(m)
                i = 0
                Do While i <= 15

                    ' And does not short-circuit, so the string entry is read for every bit, set
                    ' or not. The active array must therefore hold at least (endID - startID + 1)
                    ' * 16 entries. j * 16 is computed as Integer, so the index does not wrap at
                    ' the Byte limit.
                    If (BitUshortN(iNumber, i) And (Str_C(j * 16 + i) <> "")) Then
                        StrList.Add(Str_C(j * 16 + i))
                    End If
                    i = i + 1
                Loop
                j = j + 1
            Next m
        ElseIf Language = _Language.繁体 Then
            For m = startID To endID
                iNumber = DataB(m)
                i = 0
                Do While i <= 15

                    If (BitUshortN(iNumber, i) And (Str_TW(j * 16 + i) <> "")) Then
                        StrList.Add(Str_TW(j * 16 + i))
                    End If
                    i = i + 1
                Loop
                j = j + 1
            Next m
        Else
            For m = startID To endID
                iNumber = DataB(m)
                i = 0
                Do While i <= 15

                    If (BitUshortN(iNumber, i) And (Str_E(j * 16 + i) <> "")) Then
                        StrList.Add(Str_E(j * 16 + i))
                    End If
                    i = i + 1
                Loop
                j = j + 1
            Next m
        End If
    End Sub

    ''' <summary>
    ''' Reads bits startID through endID of a single word and indexes the arrays by the bit number
    ''' itself, so bit 5 maps to entry 5 in every array. Each condition pairs the language with a
    ''' non-blank test, so a blank Chinese or traditional entry falls through to the English test,
    ''' and the English text is added if present. And evaluates every operand, so all three arrays
    ''' must reach index endID whatever the language.
    ''' </summary>
    Private Sub GetAlarmStr(ByRef StrList As List(Of String), ByVal DataB As UInt16, ByVal startID As Byte, ByVal endID As Byte, ByVal Str_C() As String, ByVal Str_TW() As String, ByVal Str_E() As String)
        Dim i As Byte
        For i = startID To endID
            If BitUshortN(DataB, i) Then
                If (Language = _Language.中文 And (Str_C(i) <> "")) Then
                    StrList.Add(Str_C(i))
                ElseIf (Language = _Language.繁体 And (Str_TW(i) <> "")) Then
                    StrList.Add(Str_TW(i))
                ElseIf ((Str_E(i) <> "")) Then
                    StrList.Add(Str_E(i))
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Puts the same dash placeholder into all ten Lbl_D labels, which pair by number with the
    ''' Lbl_V captions set in Linguister.
    ''' </summary>
    Private Sub SetInitEngineStrongInfo()

        Lbl_D_01.Text = "- - -"
        Lbl_D_02.Text = "- - -"
        Lbl_D_03.Text = "- - -"
        Lbl_D_04.Text = "- - -"
        Lbl_D_05.Text = "- - -"
        Lbl_D_06.Text = "- - -"
        Lbl_D_07.Text = "- - -"
        Lbl_D_08.Text = "- - -"
        Lbl_D_09.Text = "- - -"
        Lbl_D_10.Text = "- - -"
    End Sub

    ''' <summary>
    ''' The four PictureBox23 mouse handlers work only from sender, so any picture box can share
    ''' them. Entering gives a faint purple tint (alpha 50) and a hand cursor, pressing deepens it
    ''' to alpha 100, releasing returns to the hover tint, and leaving clears it. They have no
    ''' Handles clause, so they run only where attached with AddHandler.
    ''' </summary>
    Private Sub PictureBox23_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim obj As PictureBox = DirectCast(sender, PictureBox)
        obj.BackColor = Color.FromArgb(100, 172, 0, 247)
    End Sub

    Private Sub PictureBox23_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim obj As PictureBox = DirectCast(sender, PictureBox)
        obj.BackColor = Color.FromArgb(50, 172, 0, 247)
        obj.Cursor = System.Windows.Forms.Cursors.Hand
    End Sub

    Private Sub PictureBox23_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim obj As PictureBox = DirectCast(sender, PictureBox)
        obj.BackColor = Color.Transparent
    End Sub

    Private Sub PictureBox23_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim obj As PictureBox = DirectCast(sender, PictureBox)
        obj.BackColor = Color.FromArgb(50, 172, 0, 247)
    End Sub


    ''' <summary>
    ''' Shows My.Resources.开关_合 when BitUshortN reports bit N of VShort, and 开关_断 otherwise.
    ''' SetOutputPic below does the same with LED亮 and Green_Ulight.
    ''' </summary>
    Private Sub SetInputPic(ByVal VShort As UInt16, ByVal N As Byte, ByVal Pbox As PictureBox)

        If BitUshortN(VShort, N) Then
            Pbox.Image = My.Resources.开关_合
        Else
            Pbox.Image = My.Resources.开关_断
        End If
    End Sub

    Private Sub SetOutputPic(ByVal VShort As UInt16, ByVal N As Byte, ByVal Pbox As PictureBox)

        If BitUshortN(VShort, N) Then
            Pbox.Image = My.Resources.LED亮
        Else
            Pbox.Image = My.Resources.Green_Ulight
        End If
    End Sub
    ''' <summary>
    ''' Each picture-box click only stores a code in ComCmd.RemoteControl; nothing here sends it.
    ''' PictureBox23 and PictureBox33 both write 7, and PictureBox24 and PictureBox29 both write 6.
    ''' </summary>
    Private Sub PictureBox25_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ComCmd.RemoteControl = 4
    End Sub

    Private Sub PictureBox23_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ComCmd.RemoteControl = 7
    End Sub

    Private Sub PictureBox27_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ComCmd.RemoteControl = 1
    End Sub

    Private Sub PictureBox26_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ComCmd.RemoteControl = 5
    End Sub

    Private Sub PictureBox28_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ComCmd.RemoteControl = 2
    End Sub

    Private Sub PictureBox24_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ComCmd.RemoteControl = 6
    End Sub

    Private Sub PictureBox33_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ComCmd.RemoteControl = 7
    End Sub

    Private Sub PictureBox29_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ComCmd.RemoteControl = 6
    End Sub

    ''' <summary>
    ''' Sets every caption from the current Language; any value other than 中文 and 繁体 falls to
    ''' English. All three branches must set the same controls, or a caption keeps the previous
    ''' language's text after a switch. Btn_printSet is widened from 80 to 100 for the longer
    ''' English caption.
    ''' </summary>
    Private Sub Linguister()

        If Language = _Language.中文 Then
            GroupBox2.Text = "发动机信息"
            Label41.Text = "发动机温度"
            Label4.Text = "机油压力"
            Label3.Text = "燃油位"
            Label47.Text = "可编程传感器1"
            Label45.Text = "可编程传感器2"
            Label110.Text = "发动机转速"
            Label113.Text = "电池电压"
            Label31.Text = "充电机电压"
            GroupBox1.Text = "状态及延时"
            Label122.Text = "发电机状态"
            Label141.Text = "开关状态"
            Label140.Text = "远程开机状态"
            Label123.Text = "市电状态"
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
            Label19.Text = "紧急停机"
            GroupBox16.Text = "输出口"
            Label42.Text = "输出口1"
            Label21.Text = "输出口2"
            Label22.Text = "输出口3"
            Label23.Text = "输出口4"
            Label38.Text = "输出口5"
            Label39.Text = "输出口6"
            Label25.Text = "燃油继电器输出"
            Label26.Text = "起动继电器输出"
            GroupBox10.Text = "累计电能"
            GroupBox8.Text = "累计开机"
            Label93.Text = "时间"
            Label94.Text = "次数"
            GroupBox3.Text = "维护倒计时"


            GroupBox7.Text = "状态"
            Label84.Text = "系统在停机模式"
            Label85.Text = "系统在手动模式"
            Label5.Text = "系统在自动模式"
            Label18.Text = "市电正常"
            Label17.Text = "市电合闸"
            Label16.Text = "发电正常"
            Label6.Text = "发电合闸"
            Label7.Text = "公共报警灯"

            GroupBox13.Text = "报警"
            Label43.Text = "停机报警"
            Label29.Text = "跳闸停机"
            Label27.Text = "跳闸报警"
            Label46.Text = "警告报警"
            Label28.Text = "指示"

            GroupBox11.Text = "增强信息"
            Lbl_V_01.Text = "燃油温度"
            Lbl_V_02.Text = "机油温度"
            Lbl_V_03.Text = "进气口温度"
            Lbl_V_04.Text = "排气口温度"
            Lbl_V_05.Text = "冷却液压力"
            Lbl_V_06.Text = "燃油压力"
            Lbl_V_07.Text = "涡轮压力"
            Lbl_V_08.Text = "冷却液位"
            Lbl_V_09.Text = "燃油消耗"
            Lbl_V_10.Text = "累计燃油消耗"


            Btn_print.Text = "打印"
            Btn_printSet.Text = "打印设置"
            Btn_printSet.Width = 80
        ElseIf Language = _Language.繁体 Then
            GroupBox2.Text = "發動機信息"
            Label41.Text = "發動機溫度"
            Label4.Text = "機油壓力"
            Label3.Text = "燃油位"
            Label47.Text = "可編程傳感器1"
            Label45.Text = "可編程傳感器2"
            Label110.Text = "發動機轉速"
            Label113.Text = "電池電壓"
            Label31.Text = "充電機電壓"
            GroupBox1.Text = "狀態及延時"
            Label122.Text = "發電機狀態"
            Label141.Text = "開關狀態"
            Label140.Text = "遠程開機狀態"
            Label123.Text = "市電狀態"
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
            Label19.Text = "緊急停機"
            GroupBox16.Text = "輸出口"
            Label42.Text = "輸出口1"
            Label21.Text = "輸出口2"
            Label22.Text = "輸出口3"
            Label23.Text = "輸出口4"
            Label38.Text = "輸出口5"
            Label39.Text = "輸出口6"
            Label25.Text = "燃油繼電器輸出"
            Label26.Text = "起動繼電器輸出"
            GroupBox10.Text = "累計電能"
            GroupBox8.Text = "累計開機"
            Label93.Text = "時間"
            Label94.Text = "次數"
            GroupBox3.Text = "維護倒計時"


            GroupBox7.Text = "狀態"
            Label84.Text = "系統在停機模式"
            Label85.Text = "系統在手動模式"
            Label5.Text = "系統在自動模式"
            Label18.Text = "市電正常"
            Label17.Text = "市電合閘"
            Label16.Text = "發電正常"
            Label6.Text = "發電合閘"
            Label7.Text = "公共報警燈"

            GroupBox13.Text = "報警"
            Label43.Text = "停機報警"
            Label29.Text = "跳閘停機"
            Label27.Text = "跳閘報警"
            Label46.Text = "警告報警"
            Label28.Text = "指示"

            GroupBox11.Text = "增強信息"
            Lbl_V_01.Text = "燃油溫度"
            Lbl_V_02.Text = "機油溫度"
            Lbl_V_03.Text = "進氣口溫度"
            Lbl_V_04.Text = "排氣口溫度"
            Lbl_V_05.Text = "冷卻液壓力"
            Lbl_V_06.Text = "燃油壓力"
            Lbl_V_07.Text = "渦輪壓力"
            Lbl_V_08.Text = "冷卻液位"
            Lbl_V_09.Text = "燃油消耗"
            Lbl_V_10.Text = "累計燃油消耗"

            Btn_print.Text = "打印"
            Btn_printSet.Text = "打印設置"
            Btn_printSet.Width = 80
        Else
                GroupBox2.Text = "Engine Info"
                Label41.Text = "Engine Temp."
                Label4.Text = "Oil Pressure"
                Label3.Text = "Fuel Level"
                Label47.Text = "Flex. Sensor 1"
                Label45.Text = "Flex. Sensor 2"
                Label110.Text = "Engine Speed"
                Label113.Text = "Battery Voltage"
                Label31.Text = "Charger Voltage"
                GroupBox1.Text = "Status and Delay"
                Label122.Text = "Gen Status"
                Label141.Text = "Switch Status"
                Label140.Text = "Remote Start"
                Label123.Text = "Mains Status"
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
                Label19.Text = "Emergency Stop"
                GroupBox16.Text = "Output Status"
                Label42.Text = "Output 1"
                Label21.Text = "Output 2"
                Label22.Text = "Output 3"
                Label23.Text = "Output 4"
                Label38.Text = "Output 5"
                Label39.Text = "Output 6"
                Label25.Text = "Fuel Relay Output"
                Label26.Text = "Start Relay Output"
                GroupBox10.Text = "Accumulation"
                GroupBox8.Text = "Engine Accumulated Run"
                Label93.Text = "Time"
                Label94.Text = "Starts"
                GroupBox3.Text = "Next Maintenance Time"


                GroupBox7.Text = "Status"
                Label84.Text = "System In Stop Mode"
                Label85.Text = "System In Manual Mode"
                Label5.Text = "System In Auto Mode"
                Label18.Text = "Mains Normal"
                Label17.Text = "Mains Close"
                Label16.Text = "Gens Normal"
                Label6.Text = "Gens Close"
                Label7.Text = "Common Alarm"

                GroupBox13.Text = "Alarms"
                Label43.Text = "Shutdown"
                Label29.Text = "Trip and Stop"
                Label27.Text = "Trip"
                Label46.Text = "Warn"
                Label28.Text = "Indication"

                GroupBox11.Text = "More Info"
                Lbl_V_01.Text = "Fuel Temp."
                Lbl_V_02.Text = "Oil Temp."
                Lbl_V_03.Text = "Inlet Temp."
                Lbl_V_04.Text = "Exhaust Temp."
                Lbl_V_05.Text = "Coolant Pressure"
                Lbl_V_06.Text = "Fuel Pressure"
                Lbl_V_07.Text = "Turbo Pressure"
                Lbl_V_08.Text = "Coolant Level"
                Lbl_V_09.Text = "Fuel Consume"
                Lbl_V_10.Text = "Total Fuel Consume"


                Btn_print.Text = "Print"
                Btn_printSet.Text = "Print Setup"
                Btn_printSet.Width = 100
        End If

    End Sub

    ''' <summary>
    ''' Attaches one of the three tooltip texts to pic according to Language, with English for any
    ''' other value. A later call for the same picture replaces the earlier tip.
    ''' </summary>
    Private Sub SetTip(ByRef pic As PictureBox, ByVal str_C As String, ByVal str_TW As String, ByVal str_E As String)
        If Language = _Language.中文 Then
            ToolTip1.SetToolTip(pic, str_C)
        ElseIf Language = _Language.繁体 Then
            ToolTip1.SetToolTip(pic, str_TW)
        Else
            ToolTip1.SetToolTip(pic, str_E)
        End If
    End Sub


    Private Sub PictureBox18_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim obj As PictureBox = DirectCast(sender, PictureBox)
    End Sub

    Private Sub PictureBox34_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PictureBox40_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' Centres Panel1 when the form is wider than it, and otherwise pins it 10 pixels from the
    ''' left. The / gives a Double that is rounded on assignment: a form of 1201 and a panel of 1000
    ''' give 100.5, which rounds to even, 100.
    ''' </summary>
    Private Sub Frm_GenStatus_Resize(ByVal sender As Object, ByVal e As System.EventArgs)

        If Me.Width > Panel1.Width Then
            Panel1.Left = (Me.Width - Panel1.Width) / 2
        Else
            Panel1.Left = 10
        End If
    End Sub

    ''' <summary>
    ''' Buttons come in pairs per command. Odd-numbered buttons only store the code, while each
    ''' even-numbered partner first clears RemoteContorlFlag to 0 and then stores the same code; for
    ''' example, Button1 and Button2 both write 21. The hand cursor is set inside the click, so it
    ''' appears only after the first press.
    ''' </summary>
    Private Sub Multicontrols_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click, Button11.Click, Button10.Click, Button9.Click, Button8.Click, Button7.Click, Button6.Click, Button5.Click, Button4.Click, Button3.Click, Button2.Click, Button1.Click
        Dim obj As Button = DirectCast(sender, Button)
        obj.Cursor = System.Windows.Forms.Cursors.Hand
        Select Case obj.Name
            Case "Button1"   '自动
                ComCmd.RemoteControl = 21
            Case "Button2"
                RemoteContorlFlag = 0
                ComCmd.RemoteControl = 21
            Case "Button3"   '手动
                ComCmd.RemoteControl = 22
            Case "Button4"
                RemoteContorlFlag = 0
                ComCmd.RemoteControl = 22
            Case "Button5"   '停止
                ComCmd.RemoteControl = 23
            Case "Button6"
                RemoteContorlFlag = 0
                ComCmd.RemoteControl = 23
            Case "Button7"   '合闸
                ComCmd.RemoteControl = 24
            Case "Button8"
                RemoteContorlFlag = 0
                ComCmd.RemoteControl = 24
            Case "Button9"   '分闸
                ComCmd.RemoteControl = 25
            Case "Button10"
                RemoteContorlFlag = 0
                ComCmd.RemoteControl = 25
            Case "Button11"   '启动
                ComCmd.RemoteControl = 26
            Case "Button12"
                RemoteContorlFlag = 0
                ComCmd.RemoteControl = 26
        End Select
    End Sub

    Private Sub TextBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.Click

    End Sub


    ''' <summary>
    ''' Moves focus to Button13, so a click on any control hooked by RecHandles takes focus away
    ''' from whatever was being edited.
    ''' </summary>
    Private Sub ObjClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Button13.Focus()
    End Sub
    ''' <summary>
    ''' Walks obj and all nested controls depth-first, adding or removing ObjClick on each one's
    ''' Click, except TextBox1's, so clicking TextBox1 does not shift focus to Button13. AddHandler
    ''' does not check for duplicates: adding twice makes ObjClick run twice per click and needs two
    ''' removals. Each child arrives as Object and is converted to Control by late binding.
    ''' </summary>
    Private Sub RecHandles(ByVal obj As Control, ByVal addHand As Boolean)
        If obj IsNot TextBox1 Then
            If addHand Then
                AddHandler obj.Click, AddressOf ObjClick
            Else
                RemoveHandler obj.Click, AddressOf ObjClick
            End If
        End If
        If obj.Controls.Count > 0 Then
            For Each sonObj As Object In obj.Controls
                RecHandles(sonObj, addHand)
            Next
        End If
    End Sub
    ''' <summary>
    ''' Shared by the five list boxes. SelectedIndex -1 means nothing is selected, and the guard
    ''' keeps SelectedItem.ToString from being called on Nothing. Otherwise the full selected text
    ''' is shown as a tooltip over the list.
    ''' </summary>
    Private Sub ListBox5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox5.Click, ListBox4.Click, ListBox3.Click, ListBox2.Click, ListBox1.Click
        Dim TheListBox As ListBox = DirectCast(sender, ListBox)
        If TheListBox.SelectedIndex <> -1 Then
            ToolTip1.Show(TheListBox.SelectedItem.ToString(), TheListBox)
        End If
    End Sub

    ''' <summary>
    ''' Copies TextBox1 into BarCode before the modal Frm_Printer opens, so the value is already in
    ''' place while the dialog runs.
    ''' </summary>
    Private Sub Btn_printSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_printSet.Click
        BarCode = TextBox1.Text
        Dim Frm_Print As Frm_Printer = New Frm_Printer
        Frm_Print.ShowDialog()
        Frm_Print.Close()
    End Sub
    ''' <summary>
    ''' An empty PrinterPara.打印机名称 stops the print with a prompt. Otherwise TextBox1 is QR-encoded
    ''' in byte mode at scale 2, and the stored PrinterPara.纠错率 number is taken unchanged as the
    ''' encoder's error-correction enum value.
    ''' </summary>
    Private Sub Btn_print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_print.Click
        If PrinterPara.打印机名称 = "" Then
            MsgBox(Common_7200N.Info(ParaSet_7200N.info_Text.请选择打印机), MsgBoxStyle.Information, Common_7200N.Info(ParaSet_7200N.info_Text.提示))
        Else
            Dim encoder As New QRCodeEncoder()
            encoder.QRCodeEncodeMode = QRCodeEncoder.ENCODE_MODE.BYTE
            encoder.QRCodeScale = 2
            encoder.QRCodeVersion = 0
            encoder.QRCodeErrorCorrect = CType(PrinterPara.纠错率, QRCodeEncoder.ERROR_CORRECTION)
            encoder.QRCodeBackgroundColor = Color.White
            encoder.QRCodeForegroundColor = Color.Black
            ' The previous bitmap is disposed before it is replaced, because image is a field that
            ' outlasts each print and is read later by the PrintPage handler.
            If image IsNot Nothing Then image.Dispose()
            image = encoder.Encode(TextBox1.Text)
            Print_BarCode.PrinterSettings.DefaultPageSettings.PrinterSettings.PrinterName = PrinterPara.打印机名称
            ' PaperSize takes width and height in hundredths of an inch, so PrinterPara.纸张宽度 and
            ' 纸张高度 are read in those units. Print then raises Print_BarCode_PrintPage, which draws
            ' the encoded image.
            Dim ps As New PaperSize("p", PrinterPara.纸张宽度, PrinterPara.纸张高度)
            Print_BarCode.DefaultPageSettings.PaperSize = ps
            Print_BarCode.PrinterSettings.Copies = PrinterPara.打印张数
            Print_BarCode.Print()
        End If
    End Sub

    ''' <summary>
    ''' Hands PrinterBarCode the bitmap built in Btn_print_Click, together with the text of TextBox1
    ''' as it stands when the page is drawn.
    ''' </summary>
    Private Sub Print_BarCode_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles Print_BarCode.PrintPage
        PrinterBarCode(image, Me.TextBox1.Text, e)
    End Sub
    ''' <summary>
    ''' Selecting everything on click and on focus lets the next typed or scanned entry replace the
    ''' old one instead of being added to it.
    ''' </summary>
    Private Sub TextBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.Click
        TextBox2.SelectAll()
    End Sub

    Private Sub TextBox2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox2.GotFocus
        TextBox2.SelectAll()
    End Sub
    ''' <summary>
    ''' Checks the re-entry in TextBox2 against TextBox1 as it is typed. At 24 characters or more
    ''' the text is selected, so the next entry overwrites it. While either box is empty the field
    ''' stays white with PictureBox6 hidden. Otherwise a match shows PictureBox6 on white and a
    ''' mismatch hides it on red, with the failure message only once the entry reaches 24
    ''' characters. With TextBox1 "ABC", typing "AB" turns red without a message, and "ABC" turns
    ''' white with the mark shown.
    ''' </summary>
    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged
        If TextBox2.Text.Length >= 24 Then
            TextBox2.SelectAll()
        End If
        If TextBox1.Text <> "" And TextBox2.Text <> "" Then
            If TextBox1.Text = TextBox2.Text Then
                TextBox2.BackColor = Color.White
                PictureBox6.Visible = True
            Else
                PictureBox6.Visible = False
                TextBox2.BackColor = Color.Red
                If TextBox2.Text.Length >= 24 Then
                    MsgBox(Common_7200N.Info(ParaSet_7200N.info_Text.检验失败), MsgBoxStyle.Critical, Common_7200N.Info(ParaSet_7200N.info_Text.警告))
                End If
            End If
        Else
            PictureBox6.Visible = False
            TextBox2.BackColor = Color.White
        End If
    End Sub

    ''' <summary>
    ''' Repeats the comparison when TextBox1 changes, without the length checks or the message, so
    ''' editing the source re-evaluates a value already entered in TextBox2.
    ''' </summary>
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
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
