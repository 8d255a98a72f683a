' Shows a monitor form whose captions are set in Chinese or English and which keeps a shared read
' flag in step with its own lifetime. On Load, Linguister assigns the text of the group boxes,
' labels and buttons from the current Language. Then ComCmd.ReadMonitorData is raised and Timer1
' started. On FormClosed the flag is cleared and the timer stopped, so both stay true or enabled
' only while the form is open. Load must run before FormClosed for this pairing to hold, and
' Windows Forms raises them in that order.
Imports NorleNix.Common

Partial Public Class Frm_Monitor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Controls are declared WithEvents so any part of this partial class can bind handlers with
    ''' Handles clauses. Linguister writes the Text of most of them by field name, so renaming or
    ''' removing a field means updating its assignment in both language branches.
    ''' </summary>
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    ''' <summary>
    ''' GroupBox10 gets a caption in Linguister, while GroupBox11 and the PictureBox fields below
    ''' are never assigned here and keep whatever Text or image they already hold.
    ''' </summary>
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox40 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox39 As System.Windows.Forms.PictureBox
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents PictureBox43 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox42 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox41 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Label105 is the only label in this block that Linguister never assigns, so its text does not
    ''' change with Language.
    ''' </summary>
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents Label104 As System.Windows.Forms.Label
    ''' <summary>
    ''' Enabled only between Load and FormClosed. A Windows Forms Timer raises Tick on the UI
    ''' thread, so no tick can interleave with the form's own event handlers.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents Label122 As System.Windows.Forms.Label
    Friend WithEvents Label140 As System.Windows.Forms.Label
    Friend WithEvents Label141 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label119 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label117 As System.Windows.Forms.Label
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button

    ''' <summary>
    ''' Undoes both steps of the Load handler. Both statements run on the UI thread in one handler,
    ''' so no Timer1 tick can occur between clearing the flag and disabling the timer.
    ''' </summary>
    Private Sub Frm_Monitor_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Cleared first so that ComCmd no longer reports monitor reads as wanted once this form is
        ' gone. If this were left out, the flag would stay True after the form closes.
        ComCmd.ReadMonitorData = False
        Timer1.Enabled = False
    End Sub
    ''' <summary>
    ''' Captions are applied before reading is switched on, so the form's text is in the chosen
    ''' language by the time the timer is enabled. The handler sets the same two members that
    ''' FormClosed resets.
    ''' </summary>
    Private Sub Frm_Monitor_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Runs once per load. A later change to Language does not alter captions already set
        ' unless Linguister runs again.
        Linguister()
        ' Shared flag on ComCmd that stays True for as long as this form is open.
        ComCmd.ReadMonitorData = True
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Sets the caption of every group box, label and button listed in the two branches, nothing
    ''' else. Both branches assign the same controls, which keeps the form consistent. A control
    ''' added to only one branch would show its previous text in the other language.
    ''' </summary>
    Private Sub Linguister()
        ' Only an exact match with _Language.Chs selects Chinese. Every other value of Language,
        ' including any added later, falls through to the English branch.
        If Language = _Language.Chs Then
            ' Sensor captions. The Chinese text reads as programmable sensors 1 to 5 and extended
            ' sensors, while the English branch shortens these to Sensor 1 to 5. The two branches
            ' are parallel captions, not word-for-word translations.
            Me.GroupBox1.Text = "传感器信息"
            Me.Label41.Text = "可编程传感器1"
            Me.Label4.Text = "可编程传感器2"
            Me.Label3.Text = "可编程传感器3"
            Me.Label47.Text = "可编程传感器4"
            Me.Label6.Text = "可编程传感器5"
            Me.Label7.Text = "扩展传感器1"
            Me.Label8.Text = "扩展传感器2"
            Me.Label102.Text = "管网压力"

            ' Label104 (start count) is captioned within this state group. Captions are assigned
            ' by field, regardless of which group box a label appears under.
            Me.GroupBox2.Text = "状态及延时"
            Me.Label22.Text = "转速"
            Me.Label122.Text = "电压状态"
            Me.Label141.Text = "起动控制状态"
            Me.Label104.Text = "起动次数"
            Me.Label140.Text = "自动停机延时"
            Me.Label93.Text = "运行测试"
            Me.Label94.Text = "巡检时间"
            Me.Label40.Text = "电机状态"
            Me.Label64.Text = "环境温度"

            ' Battery and charger captions. Label28 and Label37 hold the batteries, and Label38
            ' and Label53 the chargers, in both languages.
            Me.GroupBox3.Text = "电池 充电器"
            Me.Label28.Text = "电池1"
            Me.Label37.Text = "电池2"
            Me.Label38.Text = "充电器1"
            Me.Label53.Text = "充电器2"

            ' Run-time totals: current run, previous run, overall run time and start count,
            ' assigned in the same order in both branches.
            Me.GroupBox8.Text = "累计"
            Me.Label30.Text = "本次累计运行"
            Me.Label27.Text = "上次累计运行"
            Me.Label26.Text = "总累计运行"
            Me.Label25.Text = "累计开机"

            ' Captions only for the module date, time, software and hardware version, and release
            ' date fields. The values themselves are not written here.
            Me.GroupBox9.Text = "模块信息"
            Me.Label117.Text = "模块日期"
            Me.Label119.Text = "模块时间"
            Me.Label12.Text = "软件版本"
            Me.Label13.Text = "硬件版本"
            Me.Label14.Text = "发布日期"

            ' Three extended-output captions. The separate six-output list under GroupBox6 is
            ' captioned further down.
            Me.GroupBox4.Text = "扩展输出"
            Me.Label16.Text = "输出口1"
            Me.Label17.Text = "输出口2"
            Me.Label18.Text = "输出口3"

            ' Fixed input captions. Labels 56 to 63 are numbered inputs 301 to 305 and 310 to 312,
            ' so the numbering skips 306 to 309. Labels 71 to 75 are generic inputs 1 to 5.
            Me.GroupBox5.Text = "输入口"
            Me.Label56.Text = "输入口301"
            Me.Label57.Text = "输入口302"
            Me.Label58.Text = "输入口303"
            Me.Label59.Text = "输入口304"
            Me.Label60.Text = "输入口305"
            Me.Label61.Text = "输入口310"
            Me.Label62.Text = "输入口311"
            Me.Label63.Text = "输入口312"
            ' ENGINE_ON and OVER_SPEED are the same signal names in both branches. Only the fault
            ' inputs after them are translated.
            Me.Label65.Text = "ENGINE_ON"
            Me.Label66.Text = "OVER_SPEED"
            Me.Label67.Text = "机油压力低输入"
            Me.Label68.Text = "发动机高温输入"
            Me.Label69.Text = "充电器1故障输入"
            Me.Label70.Text = "充电器2故障输入"
            Me.Label71.Text = "输入口1"
            Me.Label72.Text = "输入口2"
            Me.Label73.Text = "输入口3"
            Me.Label74.Text = "输入口4"
            Me.Label75.Text = "输入口5"

            ' Label77 is not part of this list. The output captions run from Label76 to Label90
            ' and then jump to Label95 and Label96 for outputs 5 and 6.
            Me.GroupBox6.Text = "输出口"
            Me.Label76.Text = "SV输出"
            Me.Label78.Text = "AB输出"
            ' The solenoid, contactor and boost names stay in English in both languages. Only the
            ' SV, AB and charger outputs and the numbered outputs get Chinese wording.
            Me.Label79.Text = "SOLENOID-ON"
            Me.Label80.Text = "SOLENOID-OFF"
            Me.Label81.Text = "CONTACTOR1"
            Me.Label82.Text = "CONTACTOR2"
            Me.Label83.Text = "BOOST1"
            Me.Label84.Text = "BOOST2"
            Me.Label85.Text = "充电器1充电输出"
            Me.Label86.Text = "充电器2充电输出"
            Me.Label87.Text = "输出口1"
            Me.Label88.Text = "输出口2"
            Me.Label89.Text = "输出口3"
            Me.Label90.Text = "输出口4"
            Me.Label95.Text = "输出口5"
            Me.Label96.Text = "输出口6"

            ' Button captions are set by field name, and the order here does not follow the button
            ' numbers. Button5 and Button6 are the short and long manual stop, and Button3,
            ' Button4 and Button9 are the first-configuration start and stop.
            Me.Button1.Text = "手动起动1"
            Me.Button2.Text = "手动起动2"
            Me.Button5.Text = "手动停止短按"
            Me.Button6.Text = "手动停止长按"
            ' Button7's Chinese caption refers to an inspection start, while the English branch
            ' calls the same button Schedule Start. Keep the two captions in step when editing
            ' either one.
            Me.Button7.Text = "巡检起动"
            Me.Button8.Text = "测试起动"
            Me.Button3.Text = "首次配置起动1"
            Me.Button4.Text = "首次配置起动2"
            Me.Button9.Text = "首次配置停止"
            Me.Button10.Text = "报警测试"
            Me.Button11.Text = "报警复位"
            Me.Button12.Text = "报警静音"

            ' Alarm group: Label43 is the fault caption and Label46 the warning caption.
            Me.GroupBox13.Text = "报警"
            Me.Label43.Text = "故障"
            Me.Label46.Text = "警告"

            ' Extended inputs: two numbered inputs plus the manual, stop and auto mode captions on
            ' Label97, Label101 and Label100.
            Me.GroupBox10.Text = "扩展输入"
            Me.Label98.Text = "输入口1"
            Me.Label99.Text = "输入口2"
            Me.Label97.Text = "手动"
            Me.Label101.Text = "停止"
            Me.Label100.Text = "自动"
        Else
            Me.GroupBox1.Text = "Sensor Info"
            Me.Label41.Text = "Sensor 1"
            Me.Label4.Text = "Sensor 2"
            Me.Label3.Text = "Sensor 3"
            Me.Label47.Text = "Sensor 4"
            Me.Label6.Text = "Sensor 5"
            Me.Label7.Text = "Extend Sensor1"
            Me.Label8.Text = "Extend Sensor2"
            Me.Label102.Text = "PipeSensor"

            Me.GroupBox2.Text = "State And Delay"
            Me.Label22.Text = "Speed"
            Me.Label122.Text = "Volt"
            Me.Label141.Text = "Start Control"
            Me.Label104.Text = "Start Times"
            Me.Label140.Text = "Auto Stop Delay"
            Me.Label93.Text = "Test Run"
            Me.Label94.Text = "Inspection"
            Me.Label40.Text = "Motor State"
            Me.Label64.Text = "Temperature"

            ' The English captions here are abbreviated ("Bat", "Charge") compared with the
            ' Chinese battery and charger wording.
            Me.GroupBox3.Text = "Bat Charge"
            Me.Label28.Text = "Bat1"
            Me.Label37.Text = "Bat2"
            Me.Label38.Text = "Charge1"
            Me.Label53.Text = "Charge2"

            Me.GroupBox8.Text = "Total"
            ' Label30 and Label27 differ only by "Last", which separates the current-run total
            ' from the previous-run total.
            Me.Label30.Text = "Accumulated Run Time"
            Me.Label27.Text = "Last Accumulated Run Time"
            Me.Label26.Text = "Total Run time"
            Me.Label25.Text = "Total Start Number"

            Me.GroupBox9.Text = "Module"
            Me.Label117.Text = "Date"
            Me.Label119.Text = "Time"
            Me.Label12.Text = "Soft Version"
            Me.Label13.Text = "Hard Version"
            ' Assigned verbatim. Any spelling change here is a visible change to the caption.
            Me.Label14.Text = "Relese Date"

            Me.GroupBox4.Text = "Extend Output"
            Me.Label16.Text = "Output 1"
            Me.Label17.Text = "Output 2"
            Me.Label18.Text = "Output 3"

            Me.GroupBox5.Text = "Input"
            Me.Label56.Text = "Input301"
            Me.Label57.Text = "Input302"
            Me.Label58.Text = "Input303"
            Me.Label59.Text = "Input304"
            Me.Label60.Text = "Input305"
            Me.Label61.Text = "Input310"
            Me.Label62.Text = "Input311"
            Me.Label63.Text = "Input312"
            ' Same literal text as the Chinese branch, so these two captions read the same
            ' whatever the Language setting.
            Me.Label65.Text = "ENGINE_ON"
            Me.Label66.Text = "OVER_SPEED"
            Me.Label67.Text = "Low Oil Pressure"
            Me.Label68.Text = "High Engine Temp."
            Me.Label69.Text = "Charger 1 Fault"
            Me.Label70.Text = "Charger 2 Fault"
            Me.Label71.Text = "Input1"
            Me.Label72.Text = "Input2"
            Me.Label73.Text = "Input3"
            Me.Label74.Text = "Input4"
            Me.Label75.Text = "Input5"

            Me.GroupBox6.Text = "Output"
            Me.Label76.Text = "SV"
            Me.Label78.Text = "AB"
            Me.Label79.Text = "SOLENOID-ON"
            Me.Label80.Text = "SOLENOID-OFF"
            Me.Label81.Text = "CONTACTOR1"
            Me.Label82.Text = "CONTACTOR2"
            Me.Label83.Text = "BOOST1"
            Me.Label84.Text = "BOOST2"
            Me.Label85.Text = "Charger 1 Charge"
            Me.Label86.Text = "Charger 2 Charge"
            Me.Label87.Text = "Output1"
            Me.Label88.Text = "Output2"
            Me.Label89.Text = "Output3"
            Me.Label90.Text = "Output4"
            Me.Label95.Text = "Output5"
            Me.Label96.Text = "Output6"

            Me.Button1.Text = "Manual Start1"
            Me.Button2.Text = "Manual Start2"
            ' The short- and long-press stop commands are distinguished only by these captions, so
            ' both wordings must stay distinct.
            Me.Button5.Text = "ManualStop Short"
            Me.Button6.Text = "ManualStop Long"
            Me.Button7.Text = "Schedule Start"
            Me.Button8.Text = "Test Start"
            Me.Button3.Text = "First Start 1"
            Me.Button4.Text = "First Start 2"
            Me.Button9.Text = "First Config Stop"
            Me.Button10.Text = "Alarm Test"
            Me.Button11.Text = "Alarm Reset"
            Me.Button12.Text = "Alarm Mute"

            Me.GroupBox13.Text = "Alarm"
            Me.Label43.Text = "Fault"
            Me.Label46.Text = "Warn"

            ' Last group in both branches. The mode captions here pair by field with the Chinese
            ' ones: Label97 Manual, Label101 Stop, Label100 Auto.
            Me.GroupBox10.Text = "Ext Input"
            Me.Label98.Text = "Input 1"
            Me.Label99.Text = "Input 2"
            Me.Label97.Text = "Manual"
            Me.Label101.Text = "Stop"
            Me.Label100.Text = "Auto"
        End If
    End Sub

End Class
