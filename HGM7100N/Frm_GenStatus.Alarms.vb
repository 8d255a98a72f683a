' The rest of Frm_GenStatus (its alarm and language part), as on HGM7200N's sibling page: the
' alarm decoding, input/output pictures, captions, output command buttons, and the fields,
' constructor, Dispose and close handler the page's code uses.
Partial Public Class Frm_GenStatus
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Designer container for the page's components; Dispose below releases it only when disposing
    ''' is True.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ' Alarm texts of the current tick, one list per alarm kind (filled by GetAlarmStr2).
    Private List停机报警 As New List(Of String)
    Private List跳闸停机 As New List(Of String)
    Private List警告 As New List(Of String)
    Private List跳闸不停机 As New List(Of String)
    Private List指示 As New List(Of String)

    ' Build the layout and size the caption copies
    ' that Load fills by index (inputs 0-6, outputs 0-5).
    Public Sub New()
        InitializeComponent()
        ' ReDim takes upper bounds, not counts, so InputStr gets seven slots and OutputStr six,
        ' one for each Input 1 to 7 and Output 1 to 6 caption that Linguister names; both start as
        ' fresh arrays whose elements are Nothing.
        ReDim InputStr(6)
        ReDim OutputStr(5)
    End Sub

    ' The designer's usual Dispose: it also stops Timer1 (in components) when
    ' the page closes.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Form's Dispose run even if releasing components throws; when
        ' disposing is False only the base call runs.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private Sub Frm_GenStatus_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Clears the shared ComCmd.ReadMonitorData flag once the page is closed, so the flag is
        ' not left True after the page is gone.
        ComCmd.ReadMonitorData = False
    End Sub

    '获取被选中的报警
    Private Sub GetAlarmStr2(ByRef StrList As List(Of String), ByVal DataB() As UInt16, ByVal startID As Byte, ByVal endID As Byte, ByVal Str_C() As String, ByVal Str_TW() As String, ByVal Str_E() As String)
        ' Scans words DataB(startID) through DataB(endID) and appends, for each set bit, the text
        ' at the matching position of the table for the current Language: Str_C for 中文, Str_TW for
        ' 繁体, Str_E for anything else. j counts words from zero, so the table index is j*16+i,
        ' which is relative to startID and not to m. With startID=3 and endID=4, bits 0-15 of
        ' DataB(3) pick entries 0-15 and bits of DataB(4) pick 16-31. Empty table entries are
        ' skipped even when their bit is set. StrList is only appended to, never cleared here.
        Dim j As Byte = 0
        Dim i As Byte = 0
        Dim iNumber As UInt16
        Dim m As Byte = 0
        If Language = _Language.中文 Then
            ' If startID is greater than endID the loop body never runs and StrList is left
            ' unchanged.
            For m = startID To endID
                iNumber = DataB(m)
                i = 0
                Do While i <= 15

                    ' VB's And does not short-circuit, so the table entry is read for every bit,
                    ' set or not; each table therefore needs at least (endID-startID+1)*16 entries
                    ' or this line throws.
                    If (BitUshortN(iNumber, i) And (Str_C(j * 16 + i) <> "")) Then
                        StrList.Add(Str_C(j * 16 + i))
                    End If
                    i = i + 1
                Loop
                ' j advances once per word, after all 16 of its bits, which moves the next word's
                ' bits on to the following block of 16 table entries.
                j = j + 1
            Next m
        ElseIf Language = _Language.繁体 Then
            ' Same scan as the 中文 branch, reading Str_TW instead.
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
            ' Same scan again with Str_E; reached for every Language value other than the two
            ' above.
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
    ''' Shows My.Resources.开关_合 when BitUshortN reports bit N of VShort as true and 开关_断 otherwise;
    ''' the image is replaced on every call, so the picture follows the latest value passed in.
    ''' </summary>
    Private Sub SetInputPic(ByVal VShort As UInt16, ByVal N As Byte, ByVal Pbox As PictureBox)

        If BitUshortN(VShort, N) Then
            Pbox.Image = My.Resources.开关_合
        Else
            Pbox.Image = My.Resources.开关_断
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for outputs: LED亮 when bit N is true, Green_Ulight otherwise.
    ''' </summary>
    Private Sub SetOutputPic(ByVal VShort As UInt16, ByVal N As Byte, ByVal Pbox As PictureBox)

        If BitUshortN(VShort, N) Then
            Pbox.Image = My.Resources.LED亮
        Else
            Pbox.Image = My.Resources.Green_Ulight
        End If
    End Sub

    ''' <summary>
    ''' Sets the page's fixed captions for the current Language: 中文 and 繁体 get their own texts, and
    ''' any other value falls to the English branch. All three branches assign the same group boxes
    ''' and labels, so a caption added to one branch must be added to the other two, or it keeps
    ''' whatever text it had before when the language changes.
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
            Label126.Text = "延时"
            Label142.Text = "延时"
            Label103.Text = "转换延时"
            Label131.Text = "延时"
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
            Label126.Text = "延時"
            Label142.Text = "延時"
            Label103.Text = "轉換延時"
            Label131.Text = "延時"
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
                Label126.Text = "Delay"
                Label142.Text = "Delay"
                Label103.Text = "Transfer Delay"
                Label131.Text = "Delay"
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



        End If

    End Sub

    ''' <summary>
    ''' One handler for all twelve buttons, chosen by Select Case on the button's Name, so renaming
    ''' a button in the designer makes its click do nothing, as there is no Case Else. Buttons come
    ''' in pairs that put the same code in ComCmd.RemoteControl: Button1 and Button2 put 21, Button3
    ''' and Button4 put 22, up to Button11 and Button12 with 26. The even-numbered button of each
    ''' pair also sets RemoteContorlFlag to 0 first. The codes are only stored here; this handler
    ''' sends nothing itself.
    ''' </summary>
    Private Sub Multicontrols_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click, Button11.Click, Button10.Click, Button9.Click, Button8.Click, Button7.Click, Button6.Click, Button5.Click, Button4.Click, Button3.Click, Button2.Click, Button1.Click
        Dim obj As Button = DirectCast(sender, Button)
        ' Sets the clicked button's cursor to Hand on each click; it stays Hand afterwards.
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

    ''' <summary>
    ''' Shared Click handler for ListBox1 to ListBox5: shows the selected line's text in ToolTip1
    ''' beside the clicked list. SelectedIndex is -1 when nothing is selected, and then no tooltip
    ''' is shown.
    ''' </summary>
    Private Sub ListBox5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox5.Click, ListBox4.Click, ListBox3.Click, ListBox2.Click, ListBox1.Click
        Dim TheListBox As ListBox = DirectCast(sender, ListBox)
        If TheListBox.SelectedIndex <> -1 Then
            ToolTip1.Show(TheListBox.SelectedItem.ToString(), TheListBox)
        End If
    End Sub
End Class
