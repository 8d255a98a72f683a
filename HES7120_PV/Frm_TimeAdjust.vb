Imports NorleNix.Common

''' <summary>
''' Date/time and accumulated data, as on the sibling models' page: the
''' controller's clock and counters are shown from the monitor block (Mod_Enum_HES7120_PV.Monitor)
''' and each Set button queues a calibration write (ComCmd.WriteJZData) of JZDataBuf to the same
''' monitor registers, which WorkMain_HES7120_PV sends on its next pass.
''' </summary>
Public Class Frm_TimeAdjust
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Ticks once a second while the form is open, so the page re-reads the values the polling loop
    ''' last stored.
    ''' </summary>
    Friend WithEvents Timer1 As New System.Windows.Forms.Timer With {.Interval = 1000}
    Friend WithEvents FlowLayoutPanel1 As New System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Label1 As New System.Windows.Forms.Label With {.AutoSize = True}
    Friend WithEvents DateTimePicker1 As New System.Windows.Forms.DateTimePicker With {.Format = DateTimePickerFormat.Custom, .CustomFormat = "yyyy-MM-dd HH:mm:ss"}
    Friend WithEvents Button1 As New System.Windows.Forms.Button With {.AutoSize = True}
    Friend WithEvents PCTime_Command As New System.Windows.Forms.Button With {.AutoSize = True}
    Friend WithEvents Label2 As New System.Windows.Forms.Label With {.AutoSize = True}
    ''' <summary>
    ''' 65535 is the largest value one unsigned 16-bit register holds; the hours box and the starts
    ''' box (NumericUpDown1) write one register each.
    ''' </summary>
    Friend WithEvents NumericUpDown5 As New System.Windows.Forms.NumericUpDown With {.Maximum = 65535}
    Friend WithEvents NumericUpDown6 As New System.Windows.Forms.NumericUpDown With {.Maximum = 59}
    Friend WithEvents RuntimeSet_Command As New System.Windows.Forms.Button With {.AutoSize = True}
    Friend WithEvents Label3 As New System.Windows.Forms.Label With {.AutoSize = True}
    Friend WithEvents NumericUpDown1 As New System.Windows.Forms.NumericUpDown With {.Maximum = 65535}
    Friend WithEvents RunNumSet_Command As New System.Windows.Forms.Button With {.AutoSize = True}
    Friend WithEvents Label4 As New System.Windows.Forms.Label With {.AutoSize = True}
    ''' <summary>
    ''' This maximum stays below UInt32.MaxValue, so CUInt in RunEnergySet_Command_Click cannot
    ''' overflow.
    ''' </summary>
    Friend WithEvents NumericUpDown2 As New System.Windows.Forms.NumericUpDown With {.Maximum = 429496729, .Width = 120}
    Friend WithEvents RunEnergySet_Command As New System.Windows.Forms.Button With {.AutoSize = True}

    ''' <summary>
    ''' The localised "Date/Time" text, kept so ShowValues can put it in front of the clock on every
    ''' tick.
    ''' </summary>
    Private Caption As String

    Public Sub New()
        FlowLayoutPanel1.Dock = DockStyle.Fill
        FlowLayoutPanel1.FlowDirection = FlowDirection.TopDown
        FlowLayoutPanel1.Controls.AddRange(New Control() {Label1, DateTimePicker1, Button1, PCTime_Command, Label2, NumericUpDown5, NumericUpDown6, RuntimeSet_Command, Label3, NumericUpDown1, RunNumSet_Command, Label4, NumericUpDown2, RunEnergySet_Command})
        Controls.Add(FlowLayoutPanel1)
        ClientSize = New Size(760, 560)
    End Sub

    Private Sub Frm_TimeAdjust_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' GetLanString takes one text array per language, and the form's captions are set here at
        ' load time.
        Caption = GetLanString(0, {"日期/时间"}, {"日期/時間"}, {"Date/Time"})
        Button1.Text = GetLanString(0, {"设置"}, {"設置"}, {"Set"})
        PCTime_Command.Text = GetLanString(0, {"设为电脑时间"}, {"設為電腦時間"}, {"Set PC Time"})
        Label2.Text = GetLanString(0, {"累计运行时间(时/分)"}, {"累計運行時間(時/分)"}, {"Accumulated Run Time (h/min)"})
        Label3.Text = GetLanString(0, {"累计开机次数"}, {"累計開機次數"}, {"Accumulated Starts"})
        Label4.Text = GetLanString(0, {"累计电能(kWh)"}, {"累計電能(kWh)"}, {"Accumulated Energy (kWh)"})
        ' The three counter buttons reuse the localised "Set" text already given to Button1.
        For Each b As Button In New Button() {RuntimeSet_Command, RunNumSet_Command, RunEnergySet_Command}
            b.Text = Button1.Text
        Next
        ' The flag is raised while the form is open and cleared again in FormClosed.
        ComCmd.ReadMonitorData = True
        DateTimePicker1.Value = Now
        ' Fills the labels and boxes at once, so the first tick one second later is not the first
        ' display.
        ShowValues()
        Timer1.Enabled = True
    End Sub

    Private Sub Frm_TimeAdjust_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Timer1.Enabled = False
        ComCmd.ReadMonitorData = False
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ShowValues()
    End Sub

    ' The controller's clock and counters as last read by the polling loop.
    Private Sub ShowValues()
        ' The clock registers run from this offset: +0 year, +1 month, +2 day, +4 hour, +5 minute,
        ' +6 second. +3 holds the day of week that SetDateTime writes and is not shown.
        Dim m As Integer = Monitor.控制器时间年
        ' The year register holds only two digits, so "20" is put in front, which limits the
        ' display to 2000–2099.
        Label1.Text = Caption & ": 20" & Format(RealTimeData(m), "00") & "-" & Format(RealTimeData(m + 1), "00") & "-" & Format(RealTimeData(m + 2), "00") & " " &
               Format(RealTimeData(m + 4), "00") & ":" & Format(RealTimeData(m + 5), "00") & ":" & Format(RealTimeData(m + 6), "00")
        ' Boxes with focus are skipped so the one-second refresh does not overwrite a value the
        ' user is typing.
        If Not NumericUpDown5.Focused Then NumericUpDown5.Value = RealTimeData(Monitor.累计运行小时)
        ' The minutes box has a Maximum of 59, and setting Value above it throws, so a larger
        ' register value is clamped first.
        If Not NumericUpDown6.Focused Then NumericUpDown6.Value = Math.Min(59, CInt(RealTimeData(Monitor.累计运行分钟)))
        If Not NumericUpDown1.Focused Then NumericUpDown1.Value = RealTimeData(Monitor.累计开机次数)
        ' Accumulated energy spans two registers, passed high word first, and is shown as one
        ' 32-bit number.
        If Not NumericUpDown2.Focused Then NumericUpDown2.Value = CU16toUInt32(RealTimeData(Monitor.累计电能Kwh_H), RealTimeData(Monitor.累计电能Kwh_L))
    End Sub

    Private Sub SetDateTime(ByVal t As Date)
        ' A nonzero WriteJZData means an earlier write is still queued, so the click is ignored
        ' and that write's JZDataBuf is left untouched.
        If ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(6)
        ' Only the last two digits of the year are kept, matching the "20" prefix in ShowValues.
        JZDataBuf(0) = t.Year Mod 100
        JZDataBuf(1) = t.Month
        JZDataBuf(2) = t.Day
        ' DayOfWeek converts to 0 for Sunday up to 6 for Saturday.
        JZDataBuf(3) = t.DayOfWeek
        JZDataBuf(4) = t.Hour
        JZDataBuf(5) = t.Minute
        JZDataBuf(6) = t.Second
        ' The target address is assigned last, after the buffer is complete, because a nonzero
        ' WriteJZData is what queues the write.
        ComCmd.WriteJZData = CUInt(Addr_Monitor) + Monitor.控制器时间年
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        SetDateTime(DateTimePicker1.Value)
    End Sub

    Private Sub PCTime_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PCTime_Command.Click
        SetDateTime(Now)
    End Sub

    Private Sub RuntimeSet_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RuntimeSet_Command.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(2)
        JZDataBuf(0) = NumericUpDown5.Value
        ' Keeps the minute in 0–59 even though the box already limits it to that range.
        JZDataBuf(1) = NumericUpDown6.Value Mod 60
        JZDataBuf(2) = 0
        ComCmd.WriteJZData = CUInt(Addr_Monitor) + Monitor.累计运行小时
    End Sub

    Private Sub RunNumSet_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RunNumSet_Command.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(0)
        JZDataBuf(0) = NumericUpDown1.Value
        ComCmd.WriteJZData = CUInt(Addr_Monitor) + Monitor.累计开机次数
    End Sub

    Private Sub RunEnergySet_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RunEnergySet_Command.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(1)
        ' The value is split into two 16-bit words, low word first, because the write starts at
        ' the _L register. For example, 70000 (&H11170) becomes 4464 (&H1170) and 1.
        JZDataBuf(0) = CUInt(NumericUpDown2.Value) And &HFFFF
        JZDataBuf(1) = CUInt(NumericUpDown2.Value) >> 16
        ComCmd.WriteJZData = CUInt(Addr_Monitor) + Monitor.累计电能Kwh_L
    End Sub
End Class
