Imports NorleNix.Common
Imports NorleNix.SharedFun

''' <summary>
''' The members of Frm_GenStatus that FRM_GenStatus.vb and Frm_GenStatus.Tick.vb call:
''' the captions, the alarm lists, the input/output pictures and the remote-control buttons.
''' </summary>
Partial Public Class Frm_GenStatus

    ''' <summary>Rebuilt from the status bits on every tick.</summary>
    Private ShutDownList As New List(Of String)
    ''' <summary>
    ''' Holds the warning texts, filled in Timer1_Tick from bytes 3, 4, 7, 8 and 9 after being
    ''' cleared on each live tick. It is then compared entry by entry with ListBox4, so the box is
    ''' refilled only when the warnings change.
    ''' </summary>
    Private AlarmList As New List(Of String)

    ''' <summary>
    ''' Sets the fixed captions in one of three languages. Timer1_Tick rewrites several of these
    ''' labels with names taken from the configuration, so for those labels the text set here lasts
    ''' only until the first tick.
    ''' </summary>
    Private Sub Linguister()
        ' The Else branch catches every other Language value, so English is the fallback.
        If Language = _Language.中文 Then
            Me.Text = "发电机组状态"
            GroupBox1.Text = "发动机" : GroupBox2.Text = "开关量输入" : GroupBox3.Text = "继电器输出"
            GroupBox4.Text = "状态" : GroupBox5.Text = "累计" : GroupBox6.Text = "模块信息" : GroupBox7.Text = "市电"
            Label1.Text = "转速" : Label2.Text = "电池电压" : Label3.Text = "D+电压"
            Label27.Text = "温度" : Label28.Text = "油压" : Label29.Text = "液位" : Label31.Text = "可编程传感器"
            Label12.Text = "急停" : Label13.Text = "起动继电器" : Label14.Text = "燃油继电器"
            ' On every tick these input captions are replaced, either by the names configured for
            ' the inputs or, while communication has failed, by the InputStr defaults.
            Label56.Text = "输入口1" : Label66.Text = "输入口2" : Label55.Text = "输入口3" : Label54.Text = "输入口4"
            ' These output captions are overwritten on each tick in the same way, from the
            ' configured output names or from OutputStr.
            Label42.Text = "输出口1" : Label21.Text = "输出口2" : Label22.Text = "输出口3" : Label23.Text = "输出口4" : Label49.Text = "输出口5"
            Label16.Text = "市电过压" : Label17.Text = "市电欠压" : Label18.Text = "市电缺相"
            Label4.Text = "累计运行" : Label5.Text = "累计开机次数" : Label6.Text = "维护"
            Label7.Text = "日期" : Label8.Text = "时间" : Label19.Text = "软件版本" : Label25.Text = "硬件版本" : Label26.Text = "发布日期"
            ' Whenever a list has entries, the tick replaces these two captions with LabelShutdown
            ' or LabelAlarm followed by the count. When a list is empty, its label is hidden.
            Label43.Text = "停机报警" : Label46.Text = "警告"
        ElseIf Language = _Language.繁體中文 Then
            Me.Text = "發電機組狀態"
            GroupBox1.Text = "發動機" : GroupBox2.Text = "開關量輸入" : GroupBox3.Text = "繼電器輸出"
            GroupBox4.Text = "狀態" : GroupBox5.Text = "累計" : GroupBox6.Text = "模塊信息" : GroupBox7.Text = "市電"
            Label1.Text = "轉速" : Label2.Text = "電池電壓" : Label3.Text = "D+電壓"
            Label27.Text = "溫度" : Label28.Text = "油壓" : Label29.Text = "液位" : Label31.Text = "可編程傳感器"
            Label12.Text = "急停" : Label13.Text = "起動繼電器" : Label14.Text = "燃油繼電器"
            Label56.Text = "輸入口1" : Label66.Text = "輸入口2" : Label55.Text = "輸入口3" : Label54.Text = "輸入口4"
            Label42.Text = "輸出口1" : Label21.Text = "輸出口2" : Label22.Text = "輸出口3" : Label23.Text = "輸出口4" : Label49.Text = "輸出口5"
            Label16.Text = "市電過壓" : Label17.Text = "市電欠壓" : Label18.Text = "市電缺相"
            Label4.Text = "累計運行" : Label5.Text = "累計開機次數" : Label6.Text = "維護"
            Label7.Text = "日期" : Label8.Text = "時間" : Label19.Text = "軟件版本" : Label25.Text = "硬件版本" : Label26.Text = "發布日期"
            Label43.Text = "停機報警" : Label46.Text = "警告"
        Else
            Me.Text = "Generator Status"
            GroupBox1.Text = "Engine" : GroupBox2.Text = "Digital Inputs" : GroupBox3.Text = "Relay Outputs"
            GroupBox4.Text = "Status" : GroupBox5.Text = "Accumulation" : GroupBox6.Text = "Module" : GroupBox7.Text = "Mains"
            Label1.Text = "Speed" : Label2.Text = "Battery" : Label3.Text = "Charger D+"
            Label27.Text = "Temperature" : Label28.Text = "Oil Pressure" : Label29.Text = "Fuel Level" : Label31.Text = "Flexible Sensor"
            Label12.Text = "Emergency Stop" : Label13.Text = "Start Relay" : Label14.Text = "Fuel Relay"
            Label56.Text = "Input 1" : Label66.Text = "Input 2" : Label55.Text = "Input 3" : Label54.Text = "Input 4"
            Label42.Text = "Output 1" : Label21.Text = "Output 2" : Label22.Text = "Output 3" : Label23.Text = "Output 4" : Label49.Text = "Output 5"
            Label16.Text = "Mains Over Voltage" : Label17.Text = "Mains Under Voltage" : Label18.Text = "Mains Loss of Phase"
            Label4.Text = "Run Time" : Label5.Text = "Starts" : Label6.Text = "Maintenance"
            Label7.Text = "Date" : Label8.Text = "Time" : Label19.Text = "Software Version" : Label25.Text = "Hardware Version" : Label26.Text = "Issue Date"
            Label43.Text = "Shutdown" : Label46.Text = "Warning"
        End If
    End Sub

    ''' <summary>
    ''' Adds the text of each set bit from startID to endID (bit number = index in the tables), in the
    ''' current language. SkipID names one bit of the range that is left out; -1 leaves none out.
    ''' </summary>
    Private Sub GetAlarmStr(ByRef StrList As List(Of String), ByVal DataB As Byte, ByVal startID As Byte, ByVal endID As Byte,
                            ByVal Str_C() As String, ByVal Str_TW() As String, ByVal Str_E() As String, ByVal SkipID As Integer)
        ' SkipID is an Integer and k is a Byte, so a SkipID of -1 can never match and no bit is
        ' skipped. For example, startID 4, endID 7 and SkipID 5 test bits 4, 6 and 7. If startID
        ' is greater than endID, the loop does not run.
        For k As Byte = startID To endID
            If k = SkipID Then Continue For
            If BitByteN(DataB, k) Then
                ' The bit number itself is the index into the text tables. Entries from one byte
                ' are therefore added in ascending bit order, and the order of the calls in the
                ' tick sets the order across bytes.
                StrList.Add(GetLanString(k, Str_C, Str_TW, Str_E))
            End If
        Next
    End Sub

    ''' <summary>
    ''' Despite its name, Bit holds the whole status byte, and N picks the bit to test. A set bit
    ''' shows the closed-switch picture and a clear bit shows the open one.
    ''' </summary>
    Private Sub SetInputPic(ByVal Bit As Byte, ByVal N As Byte, ByVal Pbox As PictureBox)
        If BitByteN(Bit, N) Then
            Pbox.Image = My.Resources.开关_合
        Else
            Pbox.Image = My.Resources.开关_断
        End If
    End Sub

    ''' <summary>
    ''' The picture is replaced on every call, so it always shows the latest state of bit N. A set
    ''' bit shows the lit LED and a clear bit shows the unlit one. This is used for the output
    ''' relays and for the mains lights.
    ''' </summary>
    Private Sub SetOutputPic(ByVal Bit As Byte, ByVal N As Byte, ByVal Pbox As PictureBox)
        If BitByteN(Bit, N) Then
            Pbox.Image = My.Resources.LED亮
        Else
            Pbox.Image = My.Resources.Green_Ulight
        End If
    End Sub

    ''' <summary>
    ''' The buttons on the control panel: RemoteControl is the coil number + 1 (Mod_Enum_400N.Fun_05),
    ''' which WorkMain_400N writes with function 5.
    ''' </summary>
    Private Sub PictureBox27_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox27.Click
        ' The click only stores a value in the single ComCmd.RemoteControl field and sends nothing
        ' by itself. A second click made before the value is used overwrites the first. For
        ' example, a Fun_05 member with the value 2 stores 3.
        ComCmd.RemoteControl = Fun_05.开机 + 1
    End Sub
    Private Sub PictureBox28_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox28.Click
        ComCmd.RemoteControl = Fun_05.停机 + 1
    End Sub
    Private Sub PictureBox25_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox25.Click
        ComCmd.RemoteControl = Fun_05.自动 + 1
    End Sub
    Private Sub PictureBox26_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox26.Click
        ComCmd.RemoteControl = Fun_05.手动 + 1
    End Sub
    Private Sub PictureBox24_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox24.Click
        ComCmd.RemoteControl = Fun_05.发电 + 1
    End Sub
    Private Sub PictureBox23_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox23.Click
        ComCmd.RemoteControl = Fun_05.市电 + 1
    End Sub

End Class
