' 参数页: the pages of the built-in HGM9X00 models that FrmMain.TreeViewEvents opens as
' plain parameter pages: each shows its block of the configuration
' (IndataConfig) with EditConfig_ controls bound both ways, captioned from GetName (Frm_ParamPage).
' The blocks are those of the name table (Initial_Value.Fun_Name_init): timers 26, engine 39,
' generator 77, current and power 116, switching 135, module 142, GSM 152, scheduling 259, sensors
' 277, inputs 504, outputs 699, rated configs 885/895/905, mains decoupling 915, sequence currents
' 934, network 949, paralleling 973, earth current 1077, oil and canopy temperature 1083, display
' settings 1173, custom week 1198, maintenance 1262; the expansion blocks follow the read offsets of
' Common.CalcPYAdr (5000 -> 1307, 6000 -> 1549, 7000/7438 -> 1583/2021, 32768 -> 2563/2923).

'模块设置
Public Class Frm_Module
    Inherits Frm_ParamPage
    Protected Overrides Sub BuildPage()
        AddBlock(FlowPanel, 142, 10)
        ' The display settings travel only with these two models (HGM7200MainF write, Common read).
        If InitValue(0) = "HGM9310MPU(CAN)" Or InitValue(0) = "HGM9320MPU(CAN)" Then AddBlock(FlowPanel, 1173, 25)
    End Sub
End Class

'市电设置: Panel1 = options; Panel2 = voltage (Panel7) or frequency (Panel8), FrmMain.TreeViewEvents shows one of them.
Public Class Frm_Mains
    Inherits Frm_ParamPage
    Friend WithEvents Panel1 As New FlowLayoutPanel
    Friend WithEvents Panel2 As New Panel
    Friend WithEvents GroupBox2 As New GroupBox
    Friend WithEvents FlowLayoutPanel1 As New FlowLayoutPanel
    Friend WithEvents Panel7 As New FlowLayoutPanel
    Friend WithEvents Panel8 As New FlowLayoutPanel
    Friend WithEvents CheckBox3 As New CheckBox
    Friend WithEvents CheckBox4 As New CheckBox

    Public Sub New()
        MyBase.New()
        For Each p As FlowLayoutPanel In New FlowLayoutPanel() {Panel1, Panel7, Panel8}
            p.FlowDirection = FlowDirection.TopDown
            p.WrapContents = False
            p.AutoSize = True
        Next
        Panel1.Name = "Panel1" : Panel2.Name = "Panel2" : Panel7.Name = "Panel7" : Panel8.Name = "Panel8"
        GroupBox2.Name = "GroupBox2" : FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        CheckBox3.Name = "CheckBox3" : CheckBox4.Name = "CheckBox4"
        CheckBox3.AutoSize = True : CheckBox4.AutoSize = True
        CheckBox3.Location = New Point(10, 5) : CheckBox4.Location = New Point(200, 5)
        Panel2.Size = New Size(740, 560)
        GroupBox2.Location = New Point(0, 30)
        GroupBox2.Size = New Size(730, 520)
        FlowLayoutPanel1.Location = New Point(5, 20)
        FlowLayoutPanel1.Size = New Size(720, 485)
        FlowLayoutPanel1.FlowDirection = FlowDirection.TopDown
        FlowLayoutPanel1.WrapContents = False
        FlowLayoutPanel1.AutoScroll = True
        FlowLayoutPanel1.Controls.Add(Panel7)
        FlowLayoutPanel1.Controls.Add(Panel8)
        GroupBox2.Controls.Add(FlowLayoutPanel1)
        Panel2.Controls.Add(CheckBox3)
        Panel2.Controls.Add(CheckBox4)
        Panel2.Controls.Add(GroupBox2)
        Panel2.Visible = False
        FlowPanel.Controls.Add(Panel1)
        ' Panel2 lies on the form itself, over FlowPanel: FrmMain.TreeViewEvents places and anchors it there (in the
        ' flow panel, Mono's scroll bars threw on the anchored panel's resize).
        Me.Controls.Add(Panel2)
        Panel2.BringToFront()
    End Sub

    Protected Overrides Sub BuildPage()
        AddBlock(Panel1, 0, 8)
        AddBlock(Panel1, 24, 2)
        AddBlock(Panel7, 8, 8)
        AddBlock(Panel8, 16, 8)
    End Sub

    ' CheckBox3/CheckBox4: the over and under enables of the shown block (voltage 8/12, frequency 16/20).
    Private Function EnableAddr(ByVal over As Boolean) As Integer
        If Panel7.Visible Then Return IIf(over, 8, 12)
        Return IIf(over, 16, 20)
    End Function

    Public Overrides Sub ReadValue()
        MyBase.ReadValue()
        CheckBox3.Checked = (IndataConfig(EnableAddr(True)) <> 0)
        CheckBox4.Checked = (IndataConfig(EnableAddr(False)) <> 0)
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox3.CheckedChanged, CheckBox4.CheckedChanged
        Dim addr As Integer = EnableAddr(sender Is CheckBox3)
        IndataConfig(addr) = IIf(CType(sender, CheckBox).Checked, 1, 0)
        For Each c As UserControl.EditConfig_ In Params
            If CInt(c.Tag) = addr Then c.CValue = IndataConfig(addr)
        Next
    End Sub
End Class

'定时器设置
Public Class Frm_StateDelay
    Inherits Frm_ParamPage
    Protected Overrides Sub BuildPage()
        AddBlock(FlowPanel, 26, 13)
    End Sub
End Class

'电池电压
Public Class Frm_Volt
    Inherits Frm_ParamPage
    Protected Overrides Sub BuildPage()
        AddBlock(FlowPanel, 59, 13)
    End Sub
End Class

'转速设置
Public Class Frm_Engine_Speed
    Inherits Frm_ParamPage
    Protected Overrides Sub BuildPage()
        AddBlock(FlowPanel, 40, 19)
    End Sub
End Class

'负载设置(HGM9120, HGM9310MPU/9320MPU)
Public Class Frm_Loads_HGM9120
    Inherits Frm_ParamPage
    Protected Overrides Sub BuildPage()
        AddBlock(FlowPanel, 116, 19)
    End Sub
End Class

Public Class Frm_Loads_HGM9300MPU
    Inherits Frm_ParamPage
    Protected Overrides Sub BuildPage()
        AddBlock(FlowPanel, 116, 19)
    End Sub
End Class

'开关设置
Public Class Frm_ATS1
    Inherits Frm_ParamPage
    Protected Overrides Sub BuildPage()
        AddBlock(FlowPanel, 135, 7)
    End Sub
End Class

'定时开机设置
Public Class Frm_Start
    Inherits Frm_ParamPage
    Protected Overrides Sub BuildPage()
        AddBlock(FlowPanel, 259, 18)
    End Sub
End Class

'维护设置
Public Class Frm_Maintenance
    Inherits Frm_ParamPage
    Protected Overrides Sub BuildPage()
        AddBlock(FlowPanel, 1262, 60)
    End Sub
End Class

'开关量输入口设置: the five settings of each of the 12 inputs (15 registers each from 504)
Public Class Frm_Input
    Inherits Frm_ParamPage
    Protected Overrides Sub BuildPage()
        For i As Integer = 0 To 11
            AddBlock(FlowPanel, 504 + i * 15, 5)
        Next
    End Sub
End Class

'继电器输出口设置
Public Class Frm_Out_Relay
    Inherits Frm_ParamPage
    Protected Overrides Sub BuildPage()
        AddBlock(FlowPanel, 699, 20)
    End Sub
End Class

Public Class Frm_Out_Relay_9120
    Inherits Frm_ParamPage
    Protected Overrides Sub BuildPage()
        AddBlock(FlowPanel, 699, 20)
    End Sub
End Class

'自定义组合输出: Label70 and Label69 hold the two outputs shown (1-2, 3-4, 5-6), 6 registers each from 749
Public Class Frm_Out_Relay_Com
    Inherits Frm_ParamPage
    Friend WithEvents Label69 As New Label
    Friend WithEvents Label70 As New Label
    Public Sub New()
        MyBase.New()
        Label69.Name = "Label69" : Label70.Name = "Label70"
        Label69.Visible = False : Label70.Visible = False
        Controls.Add(Label69) : Controls.Add(Label70)
    End Sub
    Public Overrides Sub ReadValue()
        ' The outputs change with the node, so the page is rebuilt for them.
        For Each c As UserControl.EditConfig_ In Params
            FlowPanel.Controls.Remove(c)
        Next
        Params.Clear()
        AddBlock(FlowPanel, 749 + 6 * (CInt(Val(Label70.Text)) - 1), 6)
        AddBlock(FlowPanel, 749 + 6 * (CInt(Val(Label69.Text)) - 1), 6)
        MyBase.ReadValue()
    End Sub
End Class

'自定义时间段输出: Label16 holds the period (1-6), 5 registers each from 719
Public Class Frm_Out_Delay_User
    Inherits Frm_ParamPage
    Friend WithEvents Label16 As New Label
    Public Sub New()
        MyBase.New()
        Label16.Name = "Label16"
        Label16.Visible = False
        Controls.Add(Label16)
    End Sub
    Public Overrides Sub ReadValue()
        For Each c As UserControl.EditConfig_ In Params
            FlowPanel.Controls.Remove(c)
        Next
        Params.Clear()
        AddBlock(FlowPanel, 719 + 5 * (CInt(Val(Label16.Text)) - 1), 5)
        MyBase.ReadValue()
    End Sub
End Class

'选择性配置: ConfigIndex picks configuration 1-3 (10 registers each from 885)
Public Class Frm_Config
    Inherits Frm_ParamPage
    Public Overrides Sub ReadValue()
        For Each c As UserControl.EditConfig_ In Params
            FlowPanel.Controls.Remove(c)
        Next
        Params.Clear()
        AddBlock(FlowPanel, 885 + 10 * ConfigIndex, 10)
        MyBase.ReadValue()
    End Sub
End Class

'温度传感器, 压力传感器
Public Class Frm_Sensor_Temp
    Inherits Frm_ParamPage
    Protected Overrides Sub BuildPage()
        AddBlock(FlowPanel, 277, 51)
    End Sub
End Class

Public Class Frm_Sensor_Oil
    Inherits Frm_ParamPage
    Protected Overrides Sub BuildPage()
        AddBlock(FlowPanel, 328, 45)
    End Sub
End Class

'可编程传感器1/2: GroupBox1 holds the node text; a text ending in 2 is the second sensor (from 463), else the first (from 418)
Public Class Frm_Sensor1
    Inherits Frm_ParamPage
    Friend WithEvents GroupBox1 As New GroupBox
    Public Sub New()
        MyBase.New()
        GroupBox1.Name = "GroupBox1"
        GroupBox1.Dock = DockStyle.Top
        GroupBox1.Height = 24
        Controls.Add(GroupBox1)
    End Sub
    Public Overrides Sub ReadValue()
        For Each c As UserControl.EditConfig_ In Params
            FlowPanel.Controls.Remove(c)
        Next
        Params.Clear()
        AddBlock(FlowPanel, IIf(GroupBox1.Text.Trim.EndsWith("2"), 463, 418), 45)
        MyBase.ReadValue()
    End Sub
End Class

'油温传感器, 箱温传感器
Public Class Frm_Sensor_OilTemp
    Inherits Frm_ParamPage
    Protected Overrides Sub BuildPage()
        AddBlock(FlowPanel, 1083, 43)
    End Sub
End Class

Public Class Frm_Sensor_CanopyTemp
    Inherits Frm_ParamPage
    Protected Overrides Sub BuildPage()
        AddBlock(FlowPanel, 1126, 43)
    End Sub
End Class

'市电解列
Public Class FrmMainSync
    Inherits Frm_ParamPage
    Protected Overrides Sub BuildPage()
        AddBlock(FlowPanel, 915, 19)
    End Sub
End Class

'自动同步
Public Class Frm_AutoSync
    Inherits Frm_ParamPage
    Protected Overrides Sub BuildPage()
        AddBlock(FlowPanel, 973, 6)
        AddBlock(FlowPanel, 1017, 2)
    End Sub
End Class

'GOV/AVR
Public Class Frm_GOVAVR
    Inherits Frm_ParamPage
    Protected Overrides Sub BuildPage()
        AddBlock(FlowPanel, 979, 34)
    End Sub
End Class

'多机通讯
Public Class Frm_MSC
    Inherits Frm_ParamPage
    Protected Overrides Sub BuildPage()
        AddBlock(FlowPanel, 1013, 64)
    End Sub
End Class

'扩展输入口1-8, 9-16, 扩展输出口1-16 (block 5000)
Public Class Frm_EXPInput1_8
    Inherits Frm_ParamPage
    Protected Overrides Sub BuildPage()
        AddBlock(FlowPanel, 1307, 60, True)
    End Sub
End Class

Public Class Frm_EXPInput9_16
    Inherits Frm_ParamPage
    Protected Overrides Sub BuildPage()
        AddBlock(FlowPanel, 1367, 60, True)
    End Sub
End Class

Public Class Frm_EXPOutput
    Inherits Frm_ParamPage
    Protected Overrides Sub BuildPage()
        AddBlock(FlowPanel, 1427, 32, True)
    End Sub
End Class

'扩展AIN8模块 基本设置 (block 6000), 扩展AIN24模块2 基本设置 (block 7438)
Public Class Frm_AIN8_Basic
    Inherits Frm_ParamPage
    Protected Overrides Sub BuildPage()
        AddBlock(FlowPanel, 1549, 34, True)
    End Sub
End Class

Public Class Frm_AIN24_2_Basic
    Inherits Frm_ParamPage
    Protected Overrides Sub BuildPage()
        AddBlock(FlowPanel, 2021, 8, True)
    End Sub
End Class

'扩展AIN8模块可编程传感器 1-8 (FlexSensor8): block 32768, 45 registers each from 2563; the
'_Normal form (HGM9530/9540) 43 registers each from 2923.
Public Class Frm_EXPSensorAIN8
    Inherits Frm_ParamPage
    Protected First As Integer = 2563
    Protected Size1 As Integer = 45
    Public Overrides Sub ReadValue()
        For Each c As UserControl.EditConfig_ In Params
            FlowPanel.Controls.Remove(c)
        Next
        Params.Clear()
        AddBlock(FlowPanel, First + Size1 * CInt(FlexSensor8), Size1, True)
        MyBase.ReadValue()
    End Sub
End Class

Public Class Frm_EXPSensorAIN8_Normal
    Inherits Frm_EXPSensorAIN8
    Public Sub New()
        MyBase.New()
        First = 2923
        Size1 = 43
    End Sub
End Class

'GSM 短信通知内容设置, 短信回传内容设置
Public Class Frm_GSMDetail
    Inherits Frm_ParamPage
    Protected Overrides Sub BuildPage()
        AddBlock(FlowPanel, 228, 20)
    End Sub
End Class

Public Class Frm_GSMDetail1
    Inherits Frm_ParamPage
    Protected Overrides Sub BuildPage()
        AddBlock(FlowPanel, 248, 10)
    End Sub
End Class

'历史记录: the same page as Frm_Event_More (its grid); HGM7200MainF.ReadEventlog fills EventLog with the four
'fields of a plain record (type, name, date, time), which its ReadLog shows in the grid's first columns.
Public Class Frm_Event
    Inherits Frm_Event_More
    Public Shadows Sub ReadLog()
        DataGridView1.RowCount = 1
        If EventLog IsNot Nothing AndAlso EventLog(0, 0) IsNot Nothing Then
            DataGridView1.RowCount = EventLog.GetLength(0) + 1
            For I As Integer = 0 To EventLog.GetLength(0) - 1
                DataGridView1.Item(0, I).Value = I + 1
                For F As Integer = 0 To EventLog.GetLength(1) - 1
                    DataGridView1.Item(F + 1, I).Value = EventLog(I, F)
                Next
            Next
        End If
        DataGridView1.Refresh()
        Button1.Enabled = True
    End Sub
End Class

'模块监控(HGM9120): the panel page of the other models
Public Class Frm_面板9120
    Inherits Frm_面板
End Class

'电量显示(HGM9580): the page of the HGM9560
Public Class Frm_电量显示9580
    Inherits Frm_电量显示9560
End Class

''' <summary>
''' 数据显示: the monitoring page - a grid of live registers, refreshed while the page is
''' shown (TmrMain reads them from the controller).
''' </summary>
Public Class Frm_MonitorPage
    Inherits System.Windows.Forms.Form
    Friend WithEvents DataGridView1 As New DataGridView
    Friend WithEvents TmrDisplay As New Timer
    Protected Overridable Function Source() As UInt16()
        Return RealTimeData
    End Function
    Protected First As Integer = 0
    Protected Count As Integer = 266
    Public Sub New()
        DataGridView1.Name = "DataGridView1"
        DataGridView1.Dock = DockStyle.Fill
        DataGridView1.AllowUserToAddRows = False
        DataGridView1.ReadOnly = True
        DataGridView1.RowHeadersVisible = False
        DataGridView1.Columns.Add("Addr", "No.")
        DataGridView1.Columns.Add("Value", "Value")
        Controls.Add(DataGridView1)
        ClientSize = New Size(400, 560)
        TmrDisplay.Interval = 500
    End Sub
    Private Sub Frm_MonitorPage_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        TmrDisplay.Enabled = True
        TmrDisplay_Tick(Nothing, Nothing)
    End Sub
    Private Sub Frm_MonitorPage_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        TmrDisplay.Enabled = False
    End Sub
    Private Sub TmrDisplay_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles TmrDisplay.Tick
        Dim data() As UInt16 = Source()
        If data Is Nothing Then Exit Sub
        Dim n As Integer = Math.Min(Count, data.Length - First)
        If DataGridView1.Rows.Count <> n Then
            DataGridView1.Rows.Clear()
            For i As Integer = 0 To n - 1
                DataGridView1.Rows.Add(First + i, "")
            Next
        End If
        For i As Integer = 0 To n - 1
            If NorleNix.Common.ComData_Err Or NorleNix.Common.Com_Err Then
                DataGridView1.Rows(i).Cells(1).Value = "---"
            Else
                DataGridView1.Rows(i).Cells(1).Value = data(First + i)
            End If
        Next
    End Sub
End Class

Public Class Frm_实时
    Inherits Frm_MonitorPage
End Class

'数据显示2: the second half of the live block
Public Class Frm_监控2
    Inherits Frm_MonitorPage
    Public Sub New()
        MyBase.New()
        First = 133
        Count = 133
    End Sub
End Class

'扩展AIN24模块: the module values read while the page is shown (ModConfig 1583..2458)
Public Class Frm_AIN24_Monitor
    Inherits Frm_MonitorPage
    Public Sub New()
        MyBase.New()
        First = 1583
        Count = 876
    End Sub
    Protected Overrides Function Source() As UInt16()
        Return ModConfig
    End Function
End Class

'扩展AIN8模块: the eight live sensor values read while the page is shown
Public Class Frm_AIN8_Minitor
    Inherits Frm_MonitorPage
    Public Sub New()
        MyBase.New()
        Count = 8
    End Sub
    Protected Overrides Function Source() As UInt16()
        Return RealTimeData_AIN8
    End Function
End Class
