Imports NorleNix.Common

''' <summary>
''' The 400N monitor and calibration pages that HGM400N.TreeViewEvents opens.
''' They read what WorkMain_400N polls (RealTimeData, JZSJData,
''' EventRecord) and queue their requests through ComCmd, as Frm_GenStatus does.
''' </summary>
Public Class Frm_Electric
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The order of this table decides everything on the page. Index i picks the caption, the row
    ''' position and the RealTimeData slot read on each tick. In Chinese the caption is the enum
    ''' member's own name, so renaming a member changes the text on screen.
    ''' </summary>
    Private Shared ReadOnly Items() As Monitor = {Monitor.市电UA, Monitor.市电UB, Monitor.市电UC, Monitor.市电UAB, Monitor.市电UBC, Monitor.市电UCA, Monitor.市电频率,
        Monitor.发电UA, Monitor.发电UB, Monitor.发电UC, Monitor.发电UAB, Monitor.发电UBC, Monitor.发电UCA, Monitor.发电频率,
        Monitor.A相电流, Monitor.B相电流, Monitor.C相电流, Monitor.A相有功功率, Monitor.B相有功功率, Monitor.C相有功功率,
        Monitor.有功功率, Monitor.无功功率, Monitor.视在功率, Monitor.功率因数, Monitor.负载输出百分比,
        Monitor.水温电阻值, Monitor.油压电阻值, Monitor.液位电阻值, Monitor.可编程传感器电阻值}
    ''' <summary>
    ''' These English captions run parallel to Items, one per index. Both arrays hold 29 entries. If
    ''' one is added or removed without the other, the captions in the constructor stop lining up
    ''' with their values or go out of range.
    ''' </summary>
    Private Shared ReadOnly Items_E() As String = {"Mains UA", "Mains UB", "Mains UC", "Mains UAB", "Mains UBC", "Mains UCA", "Mains Frequency",
        "Gen UA", "Gen UB", "Gen UC", "Gen UAB", "Gen UBC", "Gen UCA", "Gen Frequency",
        "Current IA", "Current IB", "Current IC", "Active Power A", "Active Power B", "Active Power C",
        "Active Power", "Reactive Power", "Apparent Power", "Power Factor", "Load Output %",
        "Temperature Sensor Resistance", "Oil Pressure Sensor Resistance", "Fuel Level Sensor Resistance", "Flexible Sensor Resistance"}
    ''' <summary>
    ''' There is one value label per Items entry. It is created in the constructor and rewritten on
    ''' every timer tick.
    ''' </summary>
    Private Values(Items.Length - 1) As Label
    ''' <summary>
    ''' The timer refreshes the values from RealTimeData every 500 ms. The form itself does no
    ''' communication. It only reads what the polling loop has stored.
    ''' </summary>
    Private WithEvents Timer1 As New System.Windows.Forms.Timer With {.Interval = 500}

    Sub New()
        ' The height grows with the number of rows. With 29 items it is 40 + 29 × 22 = 678 pixels,
        ' so each 22 pixel row leaves room for a 20 pixel label.
        Me.ClientSize = New Size(640, 40 + Items.Length * 22)
        For i As Integer = 0 To Items.Length - 1
            Dim cap As New Label With {.Location = New Point(10, 10 + i * 22), .Size = New Size(260, 20)}
            ' Both Chinese language settings show the enum name. Every other language uses the
            ' English table at the same index.
            cap.Text = If(Language = _Language.中文 Or Language = _Language.繁體中文, Items(i).ToString, Items_E(i))
            Values(i) = New Label With {.Location = New Point(280, 10 + i * 22), .Size = New Size(160, 20), .Text = "- - -"}
            Me.Controls.Add(cap)
            Me.Controls.Add(Values(i))
        Next
    End Sub

    Private Sub Frm_Electric_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This asks the polling loop to keep RealTimeData current. Closing the form only stops the
        ' timer and leaves this flag as it is.
        ComCmd.ReadMonitorData = True
        Timer1.Enabled = True
        ' One tick runs straight away, so the labels are filled on load rather than 500 ms later.
        ' The event arguments are not used.
        Timer1_Tick(Nothing, Nothing)
    End Sub

    Private Sub Frm_Electric_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ' Stopping the timer ends the updates to the labels of a form that has closed.
        Timer1.Enabled = False
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        For i As Integer = 0 To Items.Length - 1
            ' While ComData_Err is set, every value shows the placeholder. Otherwise the raw
            ' number is shown without scaling or a unit.
            Values(i).Text = If(ComData_Err, "- - -", CStr(RealTimeData(Items(i))))
        Next
    End Sub
End Class

''' <summary>历史记录: reads and clears the event log through WorkMain_400N (ReadEventlog/ClearEvent).</summary>
Public Class Frm_Event
    Inherits System.Windows.Forms.Form

    Private ListView1 As ListView
    Private WithEvents ButtonRead As Button
    Private WithEvents ButtonClear As Button

    Sub New()
        Me.ClientSize = New Size(700, 460)
        ButtonRead = New Button With {.Location = New Point(10, 10), .Size = New Size(120, 26)}
        ButtonClear = New Button With {.Location = New Point(140, 10), .Size = New Size(120, 26)}
        ' The list sits under the two buttons. Details view with full-row selection shows one
        ' event per row across the five columns.
        ListView1 = New ListView With {.Location = New Point(10, 44), .Size = New Size(680, 406), .View = View.Details, .FullRowSelect = True, .GridLines = True}
        Dim cols() As String
        If Language = _Language.中文 Then
            ButtonRead.Text = "读历史记录" : ButtonClear.Text = "清除历史记录"
            cols = {"序号", "类型", "事件", "日期", "时间"}
        ElseIf Language = _Language.繁體中文 Then
            ButtonRead.Text = "讀歷史記錄" : ButtonClear.Text = "清除歷史記錄"
            cols = {"序號", "類型", "事件", "日期", "時間"}
        Else
            ButtonRead.Text = "Read Event Log" : ButtonClear.Text = "Clear Event Log"
            cols = {"No.", "Type", "Event", "Date", "Time"}
        End If
        For Each c As String In cols
            ' Only the third column, the event text, is 260 pixels wide. The others are 100. The
            ' match is by text, which works because the five headings differ in every language.
            ListView1.Columns.Add(c, If(c = cols(2), 260, 100))
        Next
        Me.Controls.Add(ButtonRead)
        Me.Controls.Add(ButtonClear)
        Me.Controls.Add(ListView1)
    End Sub

    Private Sub Frm_Event_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The handlers are attached to shared events raised by the polling side, so they may run
        ' off the UI thread. ShowEvents handles that case. The matching RemoveHandler on close
        ' keeps a closed form from being called again.
        AddHandler ReadOverEvent, AddressOf ShowEvents
        AddHandler Clear_Event, AddressOf EventsCleared
        ' Whatever EventRecord already holds is shown at once, before any new read.
        ShowEvents()
    End Sub

    Private Sub Frm_Event_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        RemoveHandler ReadOverEvent, AddressOf ShowEvents
        RemoveHandler Clear_Event, AddressOf EventsCleared
    End Sub

    Private Sub ButtonRead_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonRead.Click
        ' The shared progress bar is shown and reset to 0 before the read is queued.
        ProgressBar.Visible = True
        ProgressBar.Value = 0
        ' This only sets a request flag. The list is filled later, when ReadOverEvent fires and
        ' calls ShowEvents.
        ComCmd.ReadEventLog = True
    End Sub

    Private Sub ButtonClear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonClear.Click
        ' The clear is queued the same way. The list empties when Clear_Event arrives, not at the
        ' click.
        ComCmd.ClrEventLog = True
    End Sub

    ''' <summary>After a clear the log on the module is empty, and so is the list.</summary>
    Private Sub EventsCleared()
        ' ReDim to -1 leaves an empty array rather than Nothing, so ShowEvents clears the list and
        ' adds no rows.
        ReDim EventRecord(-1)
        ShowEvents()
    End Sub

    Private Sub ShowEvents()
        ' When an event comes from another thread, the method posts itself to the UI thread and
        ' returns at once. BeginInvoke does not wait for that call to finish.
        If Me.InvokeRequired Then
            Me.BeginInvoke(New MethodInvoker(AddressOf ShowEvents))
            Exit Sub
        End If
        ' Clearing first means each read replaces the rows instead of adding to them.
        ListView1.Items.Clear()
        If EventRecord Is Nothing Then Exit Sub
        For i As Integer = 0 To EventRecord.Length - 1
            ' The first record with no event text ends the list. Filled records after an empty one
            ' are not shown.
            If EventRecord(i).EventItem Is Nothing Then Exit For
            ' The numbers in the first column are 1-based, taken from the array position.
            ListView1.Items.Add(New ListViewItem(New String() {CStr(i + 1), EventRecord(i).EventType, EventRecord(i).EventItem, EventRecord(i).EventDate, EventRecord(i).EventTime}))
        Next
    End Sub
End Class

''' <summary>
''' 日期/时间及累计数据: shows the controller clock and accumulations (RealTimeData), sets the clock
''' to the PC's and writes the accumulations, through ComCmd.WriteJZData (registers from its low 16
''' bits, values in JZDataBuf, as WorkMain_400N case 9 writes them).
''' </summary>
Public Class Frm_TimeAdjust
    Inherits System.Windows.Forms.Form

    Private LabelClock As Label
    ''' <summary>
    ''' There are five editors in this order: hours, minutes, seconds, starts and energy.
    ''' ButtonAccu_Click relies on this order when it fills JZDataBuf.
    ''' </summary>
    Private Nums(4) As NumericUpDown
    Private WithEvents ButtonTime As Button
    Private WithEvents ButtonAccu As Button
    Private WithEvents Timer1 As New System.Windows.Forms.Timer With {.Interval = 500}
    ''' <summary>
    ''' This flag is set on the first tick with good data. After that the editors are never reloaded
    ''' from the controller.
    ''' </summary>
    Private Loaded As Boolean

    Sub New()
        Me.ClientSize = New Size(600, 260)
        Dim zh As Boolean = (Language = _Language.中文)
        Dim tw As Boolean = (Language = _Language.繁體中文)
        Dim l1 As New Label With {.Location = New Point(10, 14), .Size = New Size(160, 20), .Text = If(zh, "控制器时间", If(tw, "控制器時間", "Controller Time"))}
        LabelClock = New Label With {.Location = New Point(180, 14), .Size = New Size(220, 20), .Text = "XX-XX-XX XX:XX:XX"}
        ButtonTime = New Button With {.Location = New Point(410, 10), .Size = New Size(180, 26), .Text = If(zh, "同步电脑时间", If(tw, "同步電腦時間", "Set to PC Time"))}
        Me.Controls.AddRange(New Control() {l1, LabelClock, ButtonTime})
        Dim caps() As String
        If zh Then
            caps = {"累计运行(时)", "累计运行(分)", "累计运行(秒)", "累计开机次数", "累计电能(kWh)"}
        ElseIf tw Then
            caps = {"累計運行(時)", "累計運行(分)", "累計運行(秒)", "累計開機次數", "累計電能(kWh)"}
        Else
            caps = {"Run Time (h)", "Run Time (min)", "Run Time (s)", "Starts", "Energy (kWh)"}
        End If
        For i As Integer = 0 To 4
            Me.Controls.Add(New Label With {.Location = New Point(10, 54 + i * 30), .Size = New Size(160, 20), .Text = caps(i)})
            ' Minutes and seconds are limited to 59. The other three go up to 99999999, the
            ' largest value a 9999 high part and a 9999 low part can make when split by 10000.
            Nums(i) = New NumericUpDown With {.Location = New Point(180, 50 + i * 30), .Size = New Size(140, 21), .Maximum = If(i = 1 Or i = 2, 59, 99999999)}
            Me.Controls.Add(Nums(i))
        Next
        ButtonAccu = New Button With {.Location = New Point(410, 200), .Size = New Size(180, 26), .Text = If(zh, "写入累计数据", If(tw, "寫入累計數據", "Write Accumulation"))}
        Me.Controls.Add(ButtonAccu)
    End Sub

    Private Sub Frm_TimeAdjust_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ComCmd.ReadMonitorData = True
        Timer1.Enabled = True
        ' Running the tick at once shows the clock straight away. If the data is already good, it
        ' also loads the editors.
        Timer1_Tick(Nothing, Nothing)
    End Sub

    Private Sub Frm_TimeAdjust_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        Timer1.Enabled = False
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If ComData_Err Then
            ' On a communication error the placeholder is shown. Loaded stays False, so the
            ' editors wait for good data.
            LabelClock.Text = "XX-XX-XX XX:XX:XX"
            Exit Sub
        End If
        ' The two-digit year gets a "20" prefix. Each field is padded to two digits, so 3 shows as
        ' "03".
        LabelClock.Text = "20" & Format(RealTimeData(Monitor.控制器时间年), "00") & "-" & Format(RealTimeData(Monitor.控制器时间月), "00") & "-" & Format(RealTimeData(Monitor.控制器时间日), "00") & " " &
                          Format(RealTimeData(Monitor.控制器时间时), "00") & ":" & Format(RealTimeData(Monitor.控制器时间分), "00") & ":" & Format(RealTimeData(Monitor.控制器时间秒), "00")
        ' The accumulations are shown once, from the first live data, so that edits are not overwritten.
        If Not Loaded Then
            Loaded = True
            ' A high part of 12 and a low part of 345 give 12 × 10000 + 345 = 120345. This
            ' reverses the split that ButtonAccu_Click makes.
            Nums(0).Value = RealTimeData(Monitor.油机运行累计小时高位) * 10000 + RealTimeData(Monitor.油机运行累计小时低位)
            ' The value is capped at 59 so it stays within the editor's maximum.
            Nums(1).Value = Math.Min(RealTimeData(Monitor.油机运行累计分钟), 59)
            Nums(2).Value = Math.Min(RealTimeData(Monitor.油机运行累计秒种), 59)
            Nums(3).Value = RealTimeData(Monitor.累计开机次数高位) * 10000 + RealTimeData(Monitor.累计开机次数低位)
            Nums(4).Value = RealTimeData(Monitor.累计电能高位) * 10000 + RealTimeData(Monitor.累计电能低位)
        End If
    End Sub

    Private Sub ButtonTime_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonTime.Click
        ' A non-zero WriteJZData means an earlier write is still pending. The click is then
        ' ignored, so the pending buffer is not overwritten.
        If ComCmd.WriteJZData > 0 Then Exit Sub
        Dim t As Date = Now
        ' The buffer is resized to hold every AdjustDateTime entry and is indexed by that enum.
        ReDim JZDataBuf(AdjustDateTime.总数 - 1)
        ' Only the last two digits of the year are sent. This matches the "20" prefix used in the
        ' display.
        JZDataBuf(AdjustDateTime.控制器时间年) = t.Year Mod 100
        JZDataBuf(AdjustDateTime.控制器时间月) = t.Month
        JZDataBuf(AdjustDateTime.控制器时间日) = t.Day
        ' DayOfWeek gives Sunday as 0 through Saturday as 6.
        JZDataBuf(AdjustDateTime.控制器时间星期) = t.DayOfWeek
        JZDataBuf(AdjustDateTime.控制器时间时) = t.Hour
        JZDataBuf(AdjustDateTime.控制器时间分) = t.Minute
        JZDataBuf(AdjustDateTime.控制器时间秒) = t.Second
        ' The start address is set last. This queues the write only after the buffer is complete.
        ComCmd.WriteJZData = AddrAdjustDateTime
    End Sub

    Private Sub ButtonAccu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonAccu.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub
        ' Registers 42 to 49 (油机运行累计小时高位 .. 累计电能低位): values above 9999 are split high/low by 10000.
        ReDim JZDataBuf(7)
        ' 123456 hours are split into 12 and 3456. The starts and energy on the next lines are
        ' split the same way, and minutes and seconds go unsplit.
        JZDataBuf(0) = CLng(Nums(0).Value) \ 10000 : JZDataBuf(1) = CLng(Nums(0).Value) Mod 10000
        JZDataBuf(2) = CLng(Nums(1).Value) : JZDataBuf(3) = CLng(Nums(2).Value)
        JZDataBuf(4) = CLng(Nums(3).Value) \ 10000 : JZDataBuf(5) = CLng(Nums(3).Value) Mod 10000
        JZDataBuf(6) = CLng(Nums(4).Value) \ 10000 : JZDataBuf(7) = CLng(Nums(4).Value) Mod 10000
        ' The write starts at the first accumulation register, and the eight buffer values follow
        ' in order.
        ComCmd.WriteJZData = Monitor.油机运行累计小时高位
    End Sub
End Class

''' <summary>
''' Calibration of the 17 coefficients at Addr_Adjust_1084 (Mod_Enum_400N.Adjust): shows JZSJData,
''' which WorkMain_400N reads while ComCmd.ReadJZData is set, and writes the changed ones
''' (JZDataBuf, &amp;HFFFF for the unchanged, as WorkMain_400N case 9 skips them).
''' </summary>
Public Class Frm_Calibrate_VoltCurrent
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Index i of these arrays is also the index into JZSJData and JZDataBuf, and the Adjust member
    ''' for that row.
    ''' </summary>
    Private Nums(Adjust.总数 - 1) As NumericUpDown
    Private Reads(Adjust.总数 - 1) As Label
    Private WithEvents ButtonWrite As Button
    Private WithEvents ButtonRead As Button

    Sub New()
        Me.ClientSize = New Size(560, 80 + Adjust.总数 * 26)
        For i As Integer = 0 To Adjust.总数 - 1
            ' The caption is the Adjust member name in every language.
            Me.Controls.Add(New Label With {.Location = New Point(10, 14 + i * 26), .Size = New Size(200, 20), .Text = CType(i, Adjust).ToString})
            Reads(i) = New Label With {.Location = New Point(220, 14 + i * 26), .Size = New Size(100, 20), .Text = "- - -"}
            ' Each coefficient is edited in the 16-bit range 0 to 65535.
            Nums(i) = New NumericUpDown With {.Location = New Point(330, 10 + i * 26), .Size = New Size(100, 21), .Maximum = 65535}
            Me.Controls.Add(Reads(i))
            Me.Controls.Add(Nums(i))
        Next
        ButtonRead = New Button With {.Location = New Point(330, 30 + Adjust.总数 * 26), .Size = New Size(100, 26)}
        ButtonWrite = New Button With {.Location = New Point(440, 30 + Adjust.总数 * 26), .Size = New Size(100, 26)}
        If Language = _Language.中文 Then
            ButtonRead.Text = "读取" : ButtonWrite.Text = "设置"
        ElseIf Language = _Language.繁體中文 Then
            ButtonRead.Text = "讀取" : ButtonWrite.Text = "設置"
        Else
            ButtonRead.Text = "Read" : ButtonWrite.Text = "Set"
        End If
        Me.Controls.Add(ButtonRead)
        Me.Controls.Add(ButtonWrite)
    End Sub

    Private Sub Frm_Calibrate_VoltCurrent_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ComCmd.ReadMonitorData = True
        ' Both kinds of read are requested. Closing clears only ReadJZData.
        ComCmd.ReadJZData = True
    End Sub

    Private Sub Frm_Calibrate_VoltCurrent_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ComCmd.ReadJZData = False
    End Sub

    Private Sub ButtonRead_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonRead.Click
        For i As Integer = 0 To Adjust.总数 - 1
            ' This copies the current JZSJData into both the read-only labels and the editors.
            ' Edits made after this are compared with JZSJData when Set is pressed.
            Reads(i).Text = CStr(JZSJData(i))
            Nums(i).Value = JZSJData(i)
        Next
    End Sub

    Private Sub ButtonWrite_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonWrite.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(Adjust.总数 - 1)
        For i As Integer = 0 To Adjust.总数 - 1
            ' An editor equal to the data sends &HFFFF so the entry is skipped. For example, 1000
            ' against 1000 sends 65535, while 1010 against 1000 sends 1010.
            JZDataBuf(i) = If(Nums(i).Value = JZSJData(i), &HFFFF&, CLng(Nums(i).Value))
        Next
        ' The block address is set after the buffer is filled, and this queues the write.
        ComCmd.WriteJZData = Addr_Adjust_1084
    End Sub
End Class
