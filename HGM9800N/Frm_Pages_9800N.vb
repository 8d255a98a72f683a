Imports NorleNix.Common

''' <summary>
''' Pages the HGM9800N tree opens: each
''' parameter page is a Frm_ConfigPage (HGM9500N) on its block of registers, one EditConfig_ per entry
''' captioned with the entry's name from Mod_Enum_9800N and bound both ways to IndataValue; the
''' live pages show the polled words, the control page sends the remote-control commands, the
''' event page reads and clears the event log, and the time page writes the controller clock.
''' </summary>
Module PageNames_9800N
    ''' <summary>The entry names of a Config_ enum in value order (without 总数/保留 placeholders' doubles).</summary>
    Public Function ConfigNames(ByVal EnumType As Type) As String()
        ' Keying by value orders the result by enum value and lets only the first name `GetNames`
        ' gives for a value through, so aliases sharing a value yield one caption.
        Dim Names As New SortedDictionary(Of Integer, String)
        For Each Name As String In [Enum].GetNames(EnumType)
            Dim Value As Integer = CInt([Enum].Parse(EnumType, Name))
            ' The entry named 总数 is always left out. A later name with an already-seen value is
            ' dropped, so values 0, 1, 1, 2 named A, B, B2, C give {A, B, C}.
            If Name <> "总数" AndAlso Not Names.ContainsKey(Value) Then Names.Add(Value, Name)
        Next
        ' Position i in the result is the i-th distinct value, not value i, so callers' First and
        ' Count offsets count entries rather than enum values.
        Return Names.Values.ToArray
    End Function

    ''' <summary>
    ''' `Skip` and `Take` clamp instead of throwing. A First past the end gives an empty array, and
    ''' a Count reaching past the end gives only the remaining names.
    ''' </summary>
    Public Function Slice(ByVal Names() As String, ByVal First As Integer, ByVal Count As Integer) As String()
        Return Names.Skip(First).Take(Count).ToArray
    End Function

    ''' <summary>
    ''' Each page gets this function as a delegate, so it reads `Define_9800N.ReadValueFlag` as it
    ''' is at call time rather than a copy taken when the page was built.
    ''' </summary>
    Public Function ReadFlag() As Boolean
        Return Define_9800N.ReadValueFlag
    End Function
End Module

Public Class Frm_Timer : Inherits Frm_ConfigPage
    Public Sub New()
        ' The whole name list is passed with first 0 and count -1, unlike the sliced pages, which
        ' pass an explicit count matching their slice.
        MyBase.New(BigConfig_1100, ConfigNames(GetType(Config_1100)), 0, -1, AddressOf ReadFlag)
    End Sub
End Class

Public Class Frm_MainsSync : Inherits Frm_ConfigPage
    ' Mains decoupling: rate of change of frequency, vector shift and the mains shutdown limits.
    Public Sub New()
        ' Names and entries must use the same offset and count (26 and 19 here) so that each
        ' caption lines up with its entry, here entries 26 to 44.
        MyBase.New(BigConfig_1000, Slice(ConfigNames(GetType(Config_1000)), 26, 19), 26, 19, AddressOf ReadFlag)
    End Sub
End Class

Public Class Frm_Engine : Inherits Frm_ConfigPage
    Public Sub New()
        MyBase.New(BigConfig_1200, ConfigNames(GetType(Config_1200)), 0, -1, AddressOf ReadFlag)
    End Sub
End Class

Public Class Frm_Engine_V : Inherits Frm_ConfigPage
    ' Battery and charge alternator entries of the engine block.
    Public Sub New()
        ' The count follows the block's entry list. With 30 entries this page gets entries 20 to
        ' 29, and together with `Frm_Engine_R` (0 to 19) the two pages cover the whole block.
        MyBase.New(BigConfig_1200, Slice(ConfigNames(GetType(Config_1200)), 20, BigConfig_1200.ConfigList.Count - 20), 20, BigConfig_1200.ConfigList.Count - 20, AddressOf ReadFlag)
    End Sub
End Class

Public Class Frm_Engine_R : Inherits Frm_ConfigPage
    ' Speed entries of the engine block.
    Public Sub New()
        MyBase.New(BigConfig_1200, Slice(ConfigNames(GetType(Config_1200)), 0, 20), 0, 20, AddressOf ReadFlag)
    End Sub
End Class

Public Class Frm_Gens : Inherits Frm_ConfigPage
    Public Sub New()
        MyBase.New(BigConfig_1300, ConfigNames(GetType(Config_1300)), 0, -1, AddressOf ReadFlag)
    End Sub
End Class

Public Class Frm_Switch : Inherits Frm_ConfigPage
    Public Sub New()
        MyBase.New(BigConfig_1500, ConfigNames(GetType(Config_1500)), 0, -1, AddressOf ReadFlag)
    End Sub
End Class

Public Class Frm_TemperatureSensor : Inherits Frm_ConfigPage
    ' Sensor 1 (temperature) and its cooling control entries of the sensor block.
    Public Sub New()
        ' Entries 0 to 44 of block 2000.
        MyBase.New(BigConfig_2000, Slice(ConfigNames(GetType(Config_2000)), 0, 45), 0, 45, AddressOf ReadFlag)
    End Sub
End Class

Public Class Frm_Start : Inherits Frm_ConfigPage
    ' Scheduled run entries.
    Public Sub New()
        ' Entries 0 to 8 of block 1900. `Frm_Stop` takes everything from entry 9 on, so the two
        ' pages split the block at 9.
        MyBase.New(BigConfig_1900, Slice(ConfigNames(GetType(Config_1900)), 0, 9), 0, 9, AddressOf ReadFlag)
    End Sub
End Class

Public Class Frm_Stop : Inherits Frm_ConfigPage
    ' Scheduled not-run entries.
    Public Sub New()
        ' The count is the block's entry count minus 9, the same split point `Frm_Start` stops at.
        MyBase.New(BigConfig_1900, Slice(ConfigNames(GetType(Config_1900)), 9, BigConfig_1900.ConfigList.Count - 9), 9, BigConfig_1900.ConfigList.Count - 9, AddressOf ReadFlag)
    End Sub
End Class

Public Class Frm_Maintenance : Inherits Frm_ConfigPage
    ' Maintenance entries sit in the module block after the network and description entries.
    Public Sub New()
        MyBase.New(BigConfig_1600, ConfigNames(GetType(Config_1600)), 0, -1, AddressOf ReadFlag)
    End Sub
End Class

''' <summary>Alternative configuration 1-3 (blocks 4000, 4100, 4200), chosen by indexInt.</summary>
Public Class Frm_Config : Inherits Form
    ''' <summary>
    ''' Must be set before Load. 0, 1 and 2 select blocks 4000, 4100 and 4200, and any other value
    ''' makes the array lookup in Load throw.
    ''' </summary>
    Public indexInt As Integer
    Private Page As Frm_ConfigPage

    Private Sub Frm_Config_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Blocks() As BigConfig = {BigConfig_4000, BigConfig_4100, BigConfig_4200}
        ' The captions come from `Config_4000` whichever of the three blocks is chosen.
        Page = New Frm_ConfigPage(Blocks(indexInt), ConfigNames(GetType(Config_4000)), 0, -1, AddressOf ReadFlag)
        ' A form must stop being top-level before it can be added to another control's Controls
        ' collection. Without this, Controls.Add throws.
        Page.TopLevel = False
        Page.FormBorderStyle = FormBorderStyle.None
        Page.Dock = DockStyle.Fill
        Controls.Add(Page)
        Page.Show()
    End Sub

    Private Sub Frm_Config_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Page IsNot Nothing Then
            ' The page is toggled through False so that it sees its Enabled state change every
            ' time the host changes, even when the page was already enabled.
            Page.Enabled = False
            Page.Enabled = Me.Enabled
        End If
    End Sub

    Private Sub Frm_Config_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Close is called explicitly so the embedded page goes through its own closing handling
        ' when the host closes.
        If Page IsNot Nothing Then Page.Close()
    End Sub
End Class

''' <summary>Custom combined outputs 2 * baseIndex - 1 and 2 * baseIndex (6 entries each from entry 50 of block 3000).</summary>
Public Class Frm_Out_Relay_Com : Inherits Form
    ''' <summary>
    ''' `baseIndex` picks the pair of outputs. 1 starts at entry 50, 2 at 62 and 3 at 74, twelve
    ''' entries (two outputs of six) per pair.
    ''' </summary>
    Public baseIndex As Integer = 1
    Private Page As Frm_ConfigPage

    Private Sub Frm_Out_Relay_Com_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' First = 50 + (baseIndex − 1) × 12, for example baseIndex 2 gives 50 + 12 = 62, covering
        ' entries 62 to 73.
        Dim First As Integer = 50 + (baseIndex - 1) * 12
        Page = New Frm_ConfigPage(BigConfig_3000, Slice(ConfigNames(GetType(Config_3000)), First, 12), First, 12, AddressOf ReadFlag)
        Page.TopLevel = False
        Page.FormBorderStyle = FormBorderStyle.None
        Page.Dock = DockStyle.Fill
        Controls.Add(Page)
        Page.Show()
    End Sub

    Private Sub Frm_Out_Relay_Com_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Page IsNot Nothing Then
            Page.Enabled = False
            Page.Enabled = Me.Enabled
        End If
    End Sub

    Private Sub Frm_Out_Relay_Com_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If Page IsNot Nothing Then Page.Close()
    End Sub
End Class

Public Class Frm_1AutoSync : Inherits Frm_ConfigPage
    ' Synchronising and bus entries of block 4300.
    Public Sub New()
        ' Block 4300 is split across three pages: 0 to 29 here, 30 to 59 in `Frm_1MSC` and 60 to
        ' the end in `Frm_5GOVAVR`.
        MyBase.New(BigConfig_4300, Slice(ConfigNames(GetType(Config_4300)), 0, 30), 0, 30, AddressOf ReadFlag)
    End Sub
End Class

Public Class Frm_1MSC : Inherits Frm_ConfigPage
    ' Multi-set (MSC) scheduling entries of block 4300.
    Public Sub New()
        MyBase.New(BigConfig_4300, Slice(ConfigNames(GetType(Config_4300)), 30, 30), 30, 30, AddressOf ReadFlag)
    End Sub
End Class

Public Class Frm_5GOVAVR : Inherits Frm_ConfigPage
    ' Governor and AVR entries of block 4300.
    Public Sub New()
        ' The count is the block's entry count minus 60, so this page takes whatever follows the
        ' first 60 entries.
        MyBase.New(BigConfig_4300, Slice(ConfigNames(GetType(Config_4300)), 60, BigConfig_4300.ConfigList.Count - 60), 60, BigConfig_4300.ConfigList.Count - 60, AddressOf ReadFlag)
    End Sub
End Class

Public Class Frm_EXPEnable : Inherits Frm_ConfigPage
    Public Sub New()
        ' Only the first entry of block 5000.
        MyBase.New(BigConfig_5000, Slice(ConfigNames(GetType(Config_5000)), 0, 1), 0, 1, AddressOf ReadFlag)
    End Sub
End Class

Public Class Frm_EXPOutput : Inherits Frm_ConfigPage
    ' Expansion outputs: the entries of block 5000 named 输出口.
    Public Sub New()
        ' The page covers `OutputCount` entries starting at the first 输出口 name. If the matching
        ' names were not adjacent, entries lying between them would be included, and matches past
        ' the end of that run would be left out.
        MyBase.New(BigConfig_5000, Slice(ConfigNames(GetType(Config_5000)), FirstOutput, OutputCount), FirstOutput, OutputCount, AddressOf ReadFlag)
    End Sub
    Private Shared Function FirstOutput() As Integer
        ' `FindIndex` returns -1 when no name matches.
        Return Array.FindIndex(ConfigNames(GetType(Config_5000)), Function(n) n.StartsWith("输出口"))
    End Function
    Private Shared Function OutputCount() As Integer
        Return ConfigNames(GetType(Config_5000)).Count(Function(n) n.StartsWith("输出口"))
    End Function
End Class

''' <summary>
''' Live page: the polled words with their names (ReadMonitorData is on while it is open).
''' </summary>
Public Class Frm_MonitorPage_9800N : Inherits Form
    Private ReadOnly Grid As New ListView
    Private WithEvents Timer1 As New Timer
    Private ReadOnly Names() As String
    ''' <summary>
    ''' `Source` is called on every tick rather than read once, so each refresh sees the array the
    ''' polling code holds at that moment.
    ''' </summary>
    Private ReadOnly Source As Func(Of UInt16())

    Public Sub New(ByVal Names() As String, ByVal Source As Func(Of UInt16()))
        Me.Names = Names
        Me.Source = Source
        Grid.View = View.Details
        Grid.Dock = DockStyle.Fill
        ' The first column holds the entry name and the second its value.
        Grid.Columns.Add("", 260)
        Grid.Columns.Add("", 120)
        Controls.Add(Grid)
        ClientSize = New Size(420, 480)
        Timer1.Interval = 500
    End Sub

    Private Sub Frm_MonitorPage_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Polling of the live words is switched on only while a live page is open. The flag is a
        ' single shared switch: closing any page that clears it stops polling for every other open
        ' page as well.
        ComCmd.ReadMonitorData = True
        For Each Name As String In Names
            ' Each row shows "- - -" until the first tick fills it.
            Grid.Items.Add(Name).SubItems.Add("- - -")
        Next
        Timer1.Start()
    End Sub

    Private Sub Frm_MonitorPage_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Timer1.Stop()
        ComCmd.ReadMonitorData = False
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim Data() As UInt16 = Source()
        ' The loop runs up to the shorter of rows and words. With 120 rows and 110 words, rows 110
        ' to 119 keep their previous text.
        For i As Integer = 0 To Math.Min(Grid.Items.Count, Data.Length) - 1
            ' While `ComData_Err` is set, every row shows "- - -" instead of a stale value.
            Grid.Items(i).SubItems(1).Text = If(ComData_Err, "- - -", ValueText(Data, i))
        Next
    End Sub

    ''' <summary>The text of entry i: its word (a page that scales its words overrides it).</summary>
    Protected Overridable Function ValueText(ByVal Data() As UInt16, ByVal i As Integer) As String
        ' The default shows the raw unsigned word in decimal.
        Return CStr(Data(i))
    End Function
End Class

Public Class Frm_Electric : Inherits Frm_MonitorPage_9800N
    Public Sub New()
        ' Row i pairs the i-th name `GetNames` returns with word i of `RealTimeData`.
        MyBase.New([Enum].GetNames(GetType(Monitor)), Function() RealTimeData)
    End Sub
End Class

Public Class Frm_Sync : Inherits Frm_MonitorPage_9800N
    Public Sub New()
        ' The first 100 names and words are dropped from both, so row 0 shows word 100 with name
        ' 100.
        MyBase.New([Enum].GetNames(GetType(Monitor)).Skip(100).ToArray, Function() RealTimeData.Skip(100).ToArray)
    End Sub
End Class

Public Class Frm_E01_Monitor : Inherits Frm_MonitorPage_9800N
    Public Sub New()
        ' The row count is fixed when the page is built, from the array length at that moment. Row
        ' i is captioned "E01 " followed by `Addr_Monitor_Exp` + i.
        MyBase.New(Enumerable.Range(0, RealTimeDateExp.Length).Select(Function(i) "E01 " & (Addr_Monitor_Exp + i)).ToArray, Function() RealTimeDateExp)
    End Sub
End Class

''' <summary>
''' Remote control: each button sends its command (ComCmd.RemoteControl holds the coil number plus
''' one), with the numbers the status page's mode buttons use.
''' </summary>
Public Class Frm_Control : Inherits Form
    ''' <summary>
    ''' `Commands`, `Captions_C` and `Captions_E` are parallel arrays, so button i sends
    ''' `Commands(i)` with caption i.
    ''' </summary>
    Private ReadOnly Commands() As Byte = {1, 2, 4, 5, 6, 7}
    Private ReadOnly Captions_C() As String = {"自动", "起动", "手动", "测试", "合分闸", "停机/复位"}
    Private ReadOnly Captions_E() As String = {"Auto", "Start", "Manual", "Test", "Close/Open", "Stop/Reset"}

    Public Sub New()
        Dim Panel1 As New FlowLayoutPanel With {.Dock = DockStyle.Fill}
        Controls.Add(Panel1)
        For i As Integer = 0 To Commands.Length - 1
            Dim Btn As New Button With {.Size = New Size(110, 40), .Tag = Commands(i)}
            ' Both Chinese languages use the Chinese captions, and every other language gets
            ' English.
            Btn.Text = If(Language = _Language.简体中文 Or Language = _Language.繁体中文, Captions_C(i), Captions_E(i))
            ' The byte is read back from the clicked button's Tag, so each button sends its own
            ' command rather than one shared loop value.
            AddHandler Btn.Click, Sub(s, e) ComCmd.RemoteControl = CByte(CType(s, Button).Tag)
            Panel1.Controls.Add(Btn)
        Next
        ClientSize = New Size(600, 200)
    End Sub
End Class

''' <summary>Event log: Read asks the polling loop for it (ReadEventLog), Clear clears it on the controller.</summary>
Public Class Frm_Event : Inherits Form
    Private ReadOnly List As New ListView
    Private ReadOnly BtnRead As New Button
    Private ReadOnly BtnClear As New Button

    Public Sub New()
        List.View = View.Details
        List.Dock = DockStyle.Fill
        For Each c As String In New String() {"No.", "Type", "Item", "Date", "Time"}
            List.Columns.Add(c, If(c = "Item", 260, 110))
        Next
        Dim Bar As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 36}
        ' Only Simplified Chinese gets Chinese button text. Traditional Chinese falls back to
        ' English.
        BtnRead.Text = If(Language = _Language.简体中文, "读取", "Read")
        BtnClear.Text = If(Language = _Language.简体中文, "清除", "Clear")
        Bar.Controls.AddRange(New Control() {BtnRead, BtnClear})
        Controls.Add(List)
        ' Docking is laid out from the last-added control back, so Bar takes the top strip first
        ' and List, added earlier, fills what is left.
        Controls.Add(Bar)
        ClientSize = New Size(720, 480)
        ' Read only raises the request flag. The list fills later, when `ReadOverEvent` calls
        ' `ShowRecords`.
        AddHandler BtnRead.Click, Sub() ComCmd.ReadEventLog = True
        AddHandler BtnClear.Click, Sub()
                                       ' Nothing is sent unless the user answers Yes.
                                       If MsgBox(Info(info_Text.清除历史记录提示), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then ComCmd.ClrEventLog = True
                                   End Sub
        ' These handlers sit on shared events and are removed in FormClosed, so a closed form
        ' stops receiving record updates.
        AddHandler Common_9800N.ReadOverEvent, AddressOf ShowRecords
        AddHandler Common_9800N.Clear_Event, AddressOf ShowRecords
    End Sub

    Private Sub Frm_Event_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        RemoveHandler Common_9800N.ReadOverEvent, AddressOf ShowRecords
        RemoveHandler Common_9800N.Clear_Event, AddressOf ShowRecords
    End Sub

    Public Sub ShowRecords()
        ' Clearing first means a Nothing `EventRecord` leaves an empty list rather than old rows.
        List.Items.Clear()
        If EventRecord Is Nothing Then Exit Sub
        For i As Integer = 0 To EventRecord.Length - 1
            ' Records are numbered from 1 in the first column.
            Dim Item As ListViewItem = List.Items.Add(CStr(i + 1))
            Item.SubItems.Add(EventRecord(i).EventType)
            Item.SubItems.Add(EventRecord(i).EventItem)
            Item.SubItems.Add(EventRecord(i).EventDate)
            Item.SubItems.Add(EventRecord(i).EventTime)
        Next
    End Sub
End Class

''' <summary>Controller clock: shows the polled time and writes the PC's time (calibration write at AddrAdjustDateTime).</summary>
Public Class Frm_TimeAdjust : Inherits Form
    Private ReadOnly LblController As New Label With {.AutoSize = True, .Location = New Point(20, 20)}
    Private ReadOnly LblPC As New Label With {.AutoSize = True, .Location = New Point(20, 50)}
    Private ReadOnly BtnWrite As New Button With {.Location = New Point(20, 85), .Size = New Size(140, 32)}
    Private WithEvents Timer1 As New Timer With {.Interval = 500}

    Public Sub New()
        Controls.AddRange(New Control() {LblController, LblPC, BtnWrite})
        BtnWrite.Text = If(Language = _Language.简体中文, "写入PC时间", "Write PC Time")
        ClientSize = New Size(400, 140)
        AddHandler BtnWrite.Click, AddressOf BtnWrite_Click
    End Sub

    Private Sub Frm_TimeAdjust_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ComCmd.ReadMonitorData = True
        Timer1.Start()
    End Sub

    Private Sub Frm_TimeAdjust_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Timer1.Stop()
        ComCmd.ReadMonitorData = False
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' T is the offset of the clock words inside `RealTimeData`, found from their address
        ' relative to the first polled address.
        Dim T As Integer = AddrAdjustDateTime - Addr_Monitor
        ' Words T to T+2 give year, month and day, and T+4 to T+6 give hour, minute and second,
        ' with word T+3 not shown. The "00" format pads single digits, so 7 shows as "07" after
        ' the "20" prefix.
        LblController.Text = String.Format("20{0:00}-{1:00}-{2:00} {3:00}:{4:00}:{5:00}", RealTimeData(T), RealTimeData(T + 1), RealTimeData(T + 2), RealTimeData(T + 4), RealTimeData(T + 5), RealTimeData(T + 6))
        LblPC.Text = Now.ToString("yyyy-MM-dd HH:mm:ss")
    End Sub

    Private Sub BtnWrite_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim N As Date = Now
        ' ReDim sizes the buffer to the 总数 count and starts every element at zero on each click.
        ReDim JZDataBuf(AdjustDateTime.总数 - 1)
        ' Only the last two digits of the year are written, matching the "20" prefix the display
        ' adds.
        JZDataBuf(AdjustDateTime.控制器时间年) = N.Year Mod 100
        JZDataBuf(AdjustDateTime.控制器时间月) = N.Month
        JZDataBuf(AdjustDateTime.控制器时间日) = N.Day
        ' `DayOfWeek` converts to 0 for Sunday through 6 for Saturday.
        JZDataBuf(AdjustDateTime.控制器时间星期) = N.DayOfWeek
        JZDataBuf(AdjustDateTime.控制器时间时) = N.Hour
        JZDataBuf(AdjustDateTime.控制器时间分) = N.Minute
        JZDataBuf(AdjustDateTime.控制器时间秒) = N.Second
        ' The buffer is filled completely before this assignment, so the write request names its
        ' address only once every field is set.
        ComCmd.WriteJZData = AddrAdjustDateTime
    End Sub
End Class
