Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports NorleNix
Imports Xunit
Imports N = HGM6100N
Imports LT = HGM6100LT
Imports R = HGM1790N

''' <summary>
''' Parts HGM6100N (HGM6110N/6120N, FrmMain's default model), HGM6100LT and HGM1790N
''' (HGM1790N), through the model classes as FrmMain creates them. The polling loops talk to the
''' controller stand-in over the USB-HID stand-in.
''' </summary>
Public Class Part6100Tests

    ''' <summary>
    ''' Created by the first UseStandIn call and kept for every later test in the class, so its
    ''' Holding and Coils words carry over from test to test unless a test sets them again.
    ''' </summary>
    Private Shared Device As StandIn.ControllerDevice
    ''' <summary>
    ''' The Modbus TCP port Device listens on, kept so the Ethernet test can point its own ModbusTCP
    ''' client at the same device that the USB link reaches.
    ''' </summary>
    Private Shared TcpPort As Integer

    ''' <summary>
    ''' Binding to port 0 lets the system pick an unused loopback port; the listener is stopped
    ''' straight away, so the caller gets a port number that nothing holds any more.
    ''' </summary>
    Private Shared Function FreePort() As Integer
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start()
        Dim port As Integer = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
        Return port
    End Function

    ''' <summary>
    ''' Device is built only once, but the Common flags and the version words below are written
    ''' again on every call, so a test that changed them (the Ethernet test clears USB_Com, the
    ''' event-log test lowers the version) does not pass that change on.
    ''' </summary>
    Private Shared Sub UseStandIn()
        If Device Is Nothing Then
            ' Two separate ports: the one kept in a local is given to the USB link through
            ' IGMP6_USB, and TcpPort is the second argument-free side used for Modbus TCP.
            Dim port As Integer = FreePort()
            TcpPort = FreePort()
            Device = New StandIn.ControllerDevice("HGM6100N", 10)
            Device.Start(TcpPort, port)
            ' This must be set before the WriteReport call below, because that call makes the USB
            ' layer reconnect, and the reconnect goes to whatever address this variable then
            ' names.
            Environment.SetEnvironmentVariable("IGMP6_USB", "127.0.0.1:" & port)
            ' A failed report drops the USB stand-in's link, so it reconnects to this device (an
            ' earlier test class may have left it on its own).
            USB_HID_HPM6.WriteReport(Nothing)
        End If
        ' Main_Cycle picks its transport from ComStyle, so every test that calls UseStandIn polls
        ' over USB HID unless it switches the style afterwards.
        Common.ComStyle = Common.ComType.RT_USB_Hid
        ' The write button the configuration write shows (FrmMain's TLSBtnCancel in the program).
        If Common.BtnCancel Is Nothing Then Common.BtnCancel = New ToolStripButton
        ' The error flags are cleared because a failed earlier test may have left them set, and
        ' MainCycle_ReadsLiveDataAndModuleValuesFromTheController asserts that ComData_Err stays
        ' False.
        Common.USB_Com = True
        Common.Com_Err = False
        Common.ComData_Err = False
        ' A version and release date (the words the 6100 loops check before a configuration job).
        For Each w As Integer In {N.Mod_Enum_6100N.Monitor.软件版本, N.Mod_Enum_6100N.Monitor.发布年, N.Mod_Enum_6100N.Monitor.发布月, N.Mod_Enum_6100N.Monitor.发布日}
            ' Version 20 is also what NewerUnits_ReadTheEventLogWithItsMeasurements relies on;
            ' MainCycle_ReadsAndClearsTheEventLog lowers 软件版本 to 1, and the next UseStandIn call
            ' writes 20 back.
            Device.Holding(w) = 20
        Next
        For Each w As Integer In {R.Mod_Enum_1790N.Monitor.软件版本, R.Mod_Enum_1790N.Monitor.发布年, R.Mod_Enum_1790N.Monitor.发布月, R.Mod_Enum_1790N.Monitor.发布日}
            Device.Holding(w) = 20
        Next
        ' Word 73 of the 1000 block is set to 318 on every call, so any configuration read in this
        ' class finds that value there.
        Device.Holding(1000 + 73) = 318
    End Sub

    ''' <summary>Runs the model's polling loop until the request flag is cleared, answering its message boxes.</summary>
    Private Shared Sub Cycle(ByVal contr As Common, ByVal pending As Func(Of Boolean))
        ' A Windows Forms timer ticks on the UI thread, and it keeps ticking inside the message
        ' loop of a modal message box, so it can close boxes that Main_Cycle shows and that would
        ' otherwise block the test.
        Dim closer As New Timer With {.Interval = 100}
        AddHandler closer.Tick, Sub()
                                    For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray
                                        If f.GetType.Name.Contains("MessageBox") Then f.Close()
                                    Next
                                End Sub
        closer.Start()
        Try
            ' Each Main_Cycle call runs one step of the loop. The loop stops as soon as pending
            ' turns False; after 30 steps it gives up silently, and the test's own asserts report
            ' the failure.
            For i As Integer = 1 To 30
                contr.Main_Cycle()
                If Not pending() Then Exit For
            Next
        Finally
            ' The timer is stopped in Finally so that an exception from Main_Cycle does not leave
            ' it closing message boxes during later tests.
            closer.Stop()
        End Try
    End Sub

    ''' <summary>
    ''' Language is set before the model is built, so texts the model produces (such as the "Manual
    ''' Stop" event item asserted below) are English. Only the exact LT names and "HGM1790N" pick
    ''' those classes; any other name, including the "/NC/CAN" variants, builds HGM6100N under that
    ''' name.
    ''' </summary>
    Private Shared Function NewModel(ByVal name As String) As Common
        Common.Language = Common._Language.English
        Select Case name
            Case "HGM6110LT", "HGM6120LT" : Return New LT.HGM6100LT(name, True)
            Case "HGM1790N" : Return New R.HGM1790N(name, True)
            Case Else : Return New N.HGM6100N(name, True)
        End Select
    End Function

    ''' <summary>
    ''' The MDI parent is created once and reused until it is disposed. The node is found by key at
    ''' any depth; a key that is not in the tree makes the (0) index throw. The page that
    ''' TreeViewEvents opens is left in Common.fr, which the tests read.
    ''' </summary>
    Private Shared Sub OpenNode(ByVal contr As Common, ByVal tv As TreeView, ByVal key As String)
        If Common.Frm_MDI Is Nothing OrElse Common.Frm_MDI.IsDisposed Then
            Common.Frm_MDI = New Form With {.IsMdiContainer = True}
            ' As FrmMain_MdiChildActivate does: a maximized page does not size itself (Mono).
            AddHandler Common.Frm_MDI.MdiChildActivate, Sub(s, e)
                                                            Dim c As Form = Common.Frm_MDI.ActiveMdiChild
                                                            If c IsNot Nothing AndAlso c.WindowState = FormWindowState.Maximized Then c.AutoSize = False
                                                        End Sub
            Common.Frm_MDI.Show()
        End If
        contr.TreeViewEvents(New TreeViewEventArgs(tv.Nodes.Find(key, True)(0)))
    End Sub

    <Fact>
    Public Sub NewModels_LoadTree_MainsOnlyForTheMainsModels()
        Dim tv As New TreeView
        ' One TreeView is loaded three times, so the False check after the 6110 load only holds
        ' because LoadTree replaces the nodes left by the 6120 load.
        NewModel("HGM6120N/NC/CAN").LoadTree(tv)
        Assert.True(tv.Nodes("Config").Nodes.ContainsKey("Mains"))
        NewModel("HGM6110N/NC/CAN").LoadTree(tv)
        Assert.False(tv.Nodes("Config").Nodes.ContainsKey("Mains"))
        ' The name passed to the constructor becomes the shared Common.ContrConfigName, so the
        ' last model built decides that name for later code.
        Assert.Equal("HGM6110N/NC/CAN", Common.ContrConfigName)
        NewModel("HGM6110LT").LoadTree(tv)
        Assert.True(tv.Nodes("Config").Nodes.ContainsKey("Network"))
        NewModel("HGM1790N").LoadTree(tv)
        Assert.True(tv.Nodes("Adjust").Nodes.ContainsKey("DataAdjust"))
    End Sub

    <Fact>
    Public Sub EveryTreeNode_OpensAPage()
        For Each name As String In {"HGM6120N/NC/CAN", "HGM6120LT", "HGM1790N"}
            Dim contr As Common = NewModel(name)
            Dim tv As New TreeView
            contr.LoadTree(tv)
            ' Visits the direct children of Config, Monitor and Adjust plus the children of
            ' Config's Sensor node; nodes nested deeper under other branches are not opened by
            ' this test.
            For Each node As TreeNode In tv.Nodes.Find("Config", False)(0).Nodes.Cast(Of TreeNode).Concat(tv.Nodes("Monitor").Nodes.Cast(Of TreeNode)).Concat(tv.Nodes("Adjust").Nodes.Cast(Of TreeNode)).Concat(tv.Nodes("Config").Nodes("Sensor").Nodes.Cast(Of TreeNode))
                OpenNode(contr, tv, node.Name)
                Assert.True(Common.fr.Visible, name & " " & node.Name)
            Next
            ' Only the last page is closed here; the earlier ones were left to whatever the next
            ' TreeViewEvents call does with the previous page.
            Common.fr.Close()
        Next
    End Sub

    <Fact>
    Public Sub TimerPage_ShowsTheValue_AndItsEditReachesTheConfiguration()
        Dim contr As Common = NewModel("HGM6110N/NC/CAN")
        Dim tv As New TreeView
        contr.LoadTree(tv)
        ' The value is placed in the shared definition before the page opens, so the page reads it
        ' on load; IndataValue is UShort while CValue is Long, hence 7 and 7L.
        N.Define_6100N.BigConfig_1000.ConfigList(N.Mod_Enum_6100N.Config_1000.开机延时).IndataValue = 7
        OpenNode(contr, tv, "Timer")
        Dim edit As UserControl.EditConfig_ = Common.fr.Controls.Find("EditConfig_1", True).OfType(Of UserControl.EditConfig_).First
        Assert.Equal(7L, edit.CValue)
        edit.CValue = 9
        ' Closing the page is what copies the edited 9 back into the configuration, so the assert
        ' below must come after Close.
        Common.fr.Close()
        Assert.Equal(9US, N.Define_6100N.BigConfig_1000.ConfigList(N.Mod_Enum_6100N.Config_1000.开机延时).IndataValue)
    End Sub

    <Fact>
    Public Sub NetworkPage_ShowsAndEditsTheNetworkBlock()
        Dim contr As Common = NewModel("HGM6110LT")
        Dim tv As New TreeView
        contr.LoadTree(tv)
        ' Entry 2 of block 4000 shows as the first octet of IpAddr1, and the asserts below show
        ' that the fourth octet is entry 5.
        LT.Define_6100LT.BigConfig_4000.ConfigList(2).IndataValue = 127
        OpenNode(contr, tv, "Network")
        Dim page As LT.Frm_Network = DirectCast(Common.fr, LT.Frm_Network)
        Assert.Equal(127L, page.IpAddr1.Addr1)
        page.IpAddr1.Addr4 = 9
        ' The text "1F" is read as hexadecimal, so entry 11 becomes &H1F (31).
        page.MAC6.Text = "1F"
        page.Close()
        Assert.Equal(9US, LT.Define_6100LT.BigConfig_4000.ConfigList(5).IndataValue)
        Assert.Equal(&H1FUS, LT.Define_6100LT.BigConfig_4000.ConfigList(11).IndataValue)
    End Sub

    <Fact>
    Public Sub SensorCurveDialog_WritesTheUserCurve()
        NewModel("HGM1790N")
        ' With the curve type set to 油压 and the user curve chosen, the second NumericUpDown of the
        ' dialog is the one that OK stores as 油压第1个点Y in block 1106.
        R.Define_1790N.CurveDefine.Curve_Type = R.Define_1790N._Curve_Type.油压
        R.Define_1790N.CurveDefine.Curve_User = True
        Dim dlg As New R.Frm_curve
        dlg.Show()
        dlg.Controls.OfType(Of NumericUpDown).ElementAt(1).Value = 77
        dlg.OK.PerformClick()
        Assert.Equal(77US, R.Define_1790N.BigConfig_1106.ConfigList(R.Mod_Enum_1790N.Config_1106.油压第1个点Y).IndataValue)
        ' A curve loaded with the second button keeps the user curve (03) selected on each sensor page.
        Common.FrmSelectCurve = New frm_SelectCurve
        ' Button2 shows FrmSelectCurve, which would wait for a user; this timer presses its
        ' AcceptButton whenever it is visible until it is stopped after the loop.
        Dim ok As New Timer With {.Interval = 100}
        AddHandler ok.Tick, Sub() If Common.FrmSelectCurve.Visible Then Common.FrmSelectCurve.AcceptButton.PerformClick()
        ok.Start()
        Dim contr As Common = NewModel("HGM1790N")
        Dim tv As New TreeView
        contr.LoadTree(tv)
        For Each key As String In {"TemperatureSensor", "PressureSensor", "LevelSensor"}
            OpenNode(contr, tv, key)
            Dim combo As ComboBox = Common.fr.Controls.Find("ComboBox1", True).OfType(Of ComboBox).First
            ' Index 3 is the user curve (03), and the assert checks that loading a curve leaves
            ' that choice in place.
            combo.SelectedIndex = 3
            Common.fr.Controls.Find("Button2", True).OfType(Of Button).First.PerformClick()
            Assert.Equal(3, combo.SelectedIndex)
            Common.fr.Close()
        Next
        ok.Stop()
    End Sub

    <Fact>
    Public Sub SaveFile_ThenLoadFile_RoundTripsTheConfiguration()
        ' A GUID makes the temporary file name unique, and the .hgm extension is the one SaveFile
        ' accepts.
        Dim file As String = Path.Combine(Path.GetTempPath(), "p6100_" & Guid.NewGuid.ToString("N") & ".hgm")
        Dim contr As Common = NewModel("HGM6120N/NC/CAN")
        N.Define_6100N.BigConfig_3000.ConfigList(5).IndataValue = 123
        Assert.True(contr.SaveFile(file))
        ' The value is overwritten before loading, so 123 after LoadFile proves that it came from
        ' the file and was not simply left in memory.
        N.Define_6100N.BigConfig_3000.ConfigList(5).IndataValue = 1
        Assert.True(contr.LoadFile(file))
        Assert.Equal(123US, N.Define_6100N.BigConfig_3000.ConfigList(5).IndataValue)
        ' The same configuration sent to a .txt path is refused with False.
        Assert.False(contr.SaveFile(Path.ChangeExtension(file, ".txt")))
        ' The same path is reused for each model; every SaveFile overwrites the file the previous
        ' model wrote.
        contr = NewModel("HGM6110LT")
        LT.Define_6100LT.BigConfig_4700.ConfigList(3).IndataValue = 45
        Assert.True(contr.SaveFile(file))
        LT.Define_6100LT.BigConfig_4700.ConfigList(3).IndataValue = 1
        Assert.True(contr.LoadFile(file))
        Assert.Equal(45US, LT.Define_6100LT.BigConfig_4700.ConfigList(3).IndataValue)
        contr = NewModel("HGM1790N")
        R.Define_1790N.BigConfig_1106.ConfigList(40).IndataValue = 67
        Assert.True(contr.SaveFile(file))
        R.Define_1790N.BigConfig_1106.ConfigList(40).IndataValue = 1
        Assert.True(contr.LoadFile(file))
        Assert.Equal(67US, R.Define_1790N.BigConfig_1106.ConfigList(40).IndataValue)
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub ConvertConfigFile_WritesTheOldFieldsToANewHgm()
        Dim contr As Common = NewModel("HGM6110N/NC/CAN")
        Dim old As String = Path.Combine(Path.GetTempPath(), "p6100_" & Guid.NewGuid.ToString("N") & ".hgm")
        ' Five-character fields from character 11: field 6 is entry 6 of table 1000, field 106 entry 0 of 1106.
        Dim txt As String = "HGM6100U00" & StrDup(6 * 5, "0") & "00015" & StrDup(99 * 5, "0") & "00042"
        Assert.True(contr.ConvertConfigFile(old, txt))
        ' The converted copy is written beside the old path with its extension dropped and
        ' "_1.hgm" added, for example p6100_x.hgm becomes p6100_x_1.hgm; the old path is only a
        ' name here, since the text is passed in directly.
        Dim saved As String = Path.ChangeExtension(old, Nothing) & "_1.hgm"
        Assert.True(IO.File.Exists(saved))
        Assert.Equal(15US, N.Define_6100N.BigConfig_1000.ConfigList(6).IndataValue)
        Assert.Equal(42US, N.Define_6100N.BigConfig_1106.ConfigList(0).IndataValue)
        IO.File.Delete(saved)
    End Sub

    <Fact>
    Public Sub MainCycle_ReadsLiveDataAndModuleValuesFromTheController()
        UseStandIn()
        Dim contr As Common = NewModel("HGM6110N/NC/CAN")
        ' Monitor words sit at their enum value, while configuration words sit at 1000 plus their
        ' index; this is the same addressing the read asserts below depend on.
        Device.Holding(N.Mod_Enum_6100N.Monitor.转速) = 1500
        Device.Holding(1000 + N.Mod_Enum_6100N.Config_1000.开机延时) = 33
        Common.ComCmd.ReadMonitorData = True
        ' These two shared counters place the loop at the step where one Main_Cycle call reads
        ' both the live data and the module values.
        N.Define_6100N.ReadModdataCount = 6
        N.Define_6100N.WorkNum = 1
        contr.Main_Cycle()
        Assert.False(Common.ComData_Err)
        Assert.Equal(1500US, N.Define_6100N.RealTimeData(N.Mod_Enum_6100N.Monitor.转速))
        ' A value read from the controller lands in ModValue, not in IndataValue, so the user's
        ' edits and the controller's copy stay apart.
        Assert.Equal(33US, N.Define_6100N.BigConfig_1000.ConfigList(N.Mod_Enum_6100N.Config_1000.开机延时).ModValue)
        Common.ComCmd.ReadMonitorData = False
    End Sub

    <Fact>
    Public Sub MainCycle_ReadsAndWritesTheConfiguration()
        UseStandIn()
        Dim contr As Common = NewModel("HGM6110N/NC/CAN")
        Device.Holding(1000 + 8) = 5
        Common.ComCmd.RConfig = True
        ' The read ends when the loop clears RConfig, and the write ends when it clears WConfig;
        ' entry 4 of block 2000 is written to address 2004.
        Cycle(contr, Function() Common.ComCmd.RConfig)
        Assert.Equal(5US, N.Define_6100N.BigConfig_1000.ConfigList(8).IndataValue)
        N.Define_6100N.BigConfig_2000.ConfigList(4).IndataValue = 88
        Common.ComCmd.WConfig = True
        Cycle(contr, Function() Common.ComCmd.WConfig)
        Assert.Equal(88US, Device.Holding(2000 + 4))
    End Sub

    <Fact>
    Public Sub HGM6100LT_MainCycle_ReadsAndWritesTheNetworkBlock()
        UseStandIn()
        Dim contr As Common = NewModel("HGM6110LT")
        Device.Holding(4000 + 2) = 192
        Common.ComCmd.RConfig = True
        Cycle(contr, Function() Common.ComCmd.RConfig)
        Assert.Equal(192US, LT.Define_6100LT.BigConfig_4000.ConfigList(2).IndataValue)
        LT.Define_6100LT.BigConfig_4000.ConfigList(3).IndataValue = 168
        Common.ComCmd.WConfig = True
        Cycle(contr, Function() Common.ComCmd.WConfig)
        Assert.Equal(168US, Device.Holding(4000 + 3))
    End Sub

    <Fact>
    Public Sub HGM6100LT_OverEthernet_ReadsTheConfiguration()
        UseStandIn()
        Dim contr As Common = NewModel("HGM6120LT")
        Device.Holding(4000 + 24) = 1
        ' USB_Com is cleared and ComStyle switched so that Main_Cycle uses the TCP client; the
        ' next UseStandIn call sets USB back.
        Common.USB_Com = False
        Common.ComStyle = Common.ComType.RT_Ethnernet
        Common.TCPClient = New ModbusTCP("127.0.0.1", TcpPort)
        Common.TCPClient.Connect()
        ' Connect may return before the link is up, so this waits up to 50 × 50 ms = 2.5 s for
        ' Connected before requesting the read.
        For i As Integer = 1 To 50
            If Common.TCPClient.Connected Then Exit For
            Threading.Thread.Sleep(50)
        Next
        Try
            Common.ComCmd.RConfig = True
            Cycle(contr, Function() Common.ComCmd.RConfig)
            Assert.Equal(1US, LT.Define_6100LT.BigConfig_4000.ConfigList(24).IndataValue)
        Finally
            ' The client is disconnected and dropped in Finally so that later tests do not find a
            ' live Ethernet link in Common.
            Common.TCPClient.DisConnect()
            Common.TCPClient = Nothing
        End Try
    End Sub

    <Fact>
    Public Sub HGM1790N_MainCycle_ReadsAndWritesTheConfiguration()
        UseStandIn()
        Dim contr As Common = NewModel("HGM1790N")
        Device.Holding(1106 + 3) = 61
        Common.ComCmd.RConfig = True
        Cycle(contr, Function() Common.ComCmd.RConfig)
        Assert.Equal(61US, R.Define_1790N.BigConfig_1106.ConfigList(3).IndataValue)
        R.Define_1790N.BigConfig_1000.ConfigList(R.Mod_Enum_1790N.Config_1000.起动次数).IndataValue = 4
        Common.ComCmd.WConfig = True
        Cycle(contr, Function() Common.ComCmd.WConfig)
        Assert.Equal(4US, Device.Holding(1000 + R.Mod_Enum_1790N.Config_1000.起动次数))
    End Sub

    <Fact>
    Public Sub MainCycle_ReadsAndClearsTheEventLog()
        UseStandIn()
        Dim contr As Common = NewModel("HGM6120N/NC/CAN")
        ' One event: type 0 (start/stop) item 1 (manual stop), 2024-03-07 08:09:10.
        Device.Holding(N.Mod_Enum_6100N.Monitor.软件版本) = 1
        ' Word 10000 holds the record count and word 10001 is 0; the first record starts at 10002,
        ' where &H1 is type 0 in the high byte and item 1 in the low byte.
        Device.Holding(10000) = 1
        Device.Holding(10001) = 0
        Device.Holding(10002) = &H1
        Device.Holding(10003) = (24 << 8) + 3
        Device.Holding(10004) = (7 << 8) + 8
        Device.Holding(10005) = (9 << 8) + 10
        Common.ComCmd.ReadEventLog = True
        Cycle(contr, Function() Common.ComCmd.ReadEventLog)
        Assert.Single(N.Define_6100N.EventRecord)
        Assert.Equal("Manual Stop", N.Define_6100N.EventRecord(0).EventItem)
        Assert.Equal("2024-03-07", N.Define_6100N.EventRecord(0).EventDate)
        ' Asked while the loop is monitoring (the status page sets ReadMonitorData).
        Common.ComCmd.ReadMonitorData = True
        ' WorkNum 1 puts the loop into its monitoring pass, and the clear must still run there;
        ' the device's count word returning to 0 shows that it did.
        N.Define_6100N.WorkNum = 1
        Common.ComCmd.ClrEventLog = True
        Cycle(contr, Function() Common.ComCmd.ClrEventLog)
        Common.ComCmd.ReadMonitorData = False
        Assert.Equal(0US, Device.Holding(10000))
    End Sub

    <Fact>
    Public Sub NewerUnits_ReadTheEventLogWithItsMeasurements()
        UseStandIn()
        Dim contr As Common = NewModel("HGM6110N/NC/CAN")
        ' A 6100N from software version 20 keeps 21 words an event: type/item, date, time, then
        ' mains, generator, currents, sensors, speed, battery and power.
        Common.CurrentDiffName = "HGM6100N"
        Device.Holding(10000) = 1
        Device.Holding(10001) = 0
        Device.Holding(10002) = &H1
        ' Word 11 of the record, 502, appears as "50.2", so that field is shown with one decimal
        ' place; word 18, 1500, appears unchanged.
        Device.Holding(10002 + 11) = 502
        Device.Holding(10002 + 18) = 1500
        Common.ComCmd.ReadEventLog = True
        Cycle(contr, Function() Common.ComCmd.ReadEventLog)
        ' CurrentDiffName is reset straight after the cycle so that later tests do not take this
        ' model-specific path.
        Common.CurrentDiffName = ""
        Assert.Single(N.Define_6100N.EventRecord)
        Assert.Equal("50.2", N.Define_6100N.EventRecord(0).发电频率)
        Assert.Equal("1500", N.Define_6100N.EventRecord(0).转速)
    End Sub

    <Fact>
    Public Sub StatusPageButton_SwitchesTheControllerCoil()
        UseStandIn()
        Dim contr As Common = NewModel("HGM6110N/NC/CAN")
        Dim tv As New TreeView
        contr.LoadTree(tv)
        OpenNode(contr, tv, "GenStatus")
        ' The coil is cleared first, so a True afterwards can only come from the button's request
        ' being carried out by the loop.
        Device.Coils(N.Mod_Enum_6100N.Fun_05.自动) = False
        DirectCast(Common.fr, N.Frm_GenStatus).Panel1.Controls.OfType(Of Button).First(Function(b) b.Text = "自动").PerformClick()
        ' The button only queues a nonzero RemoteControl; the loop sends the coil write and sets
        ' it back to 0.
        Cycle(contr, Function() Common.ComCmd.RemoteControl <> 0)
        Assert.True(Device.Coils(N.Mod_Enum_6100N.Fun_05.自动))
        Common.fr.Close()
    End Sub

    <Fact>
    Public Sub CalibrationWrite_ReachesTheController()
        UseStandIn()
        Dim contr As Common = NewModel("HGM1790N")
        Dim tv As New TreeView
        contr.LoadTree(tv)
        OpenNode(contr, tv, "DataAdjust")
        ' JZDataBuf holds the values to write and WriteJZData holds the target address; the loop
        ' writes the buffer there and clears WriteJZData to 0, which ends the cycle.
        ReDim R.Define_1790N.JZDataBuf(0)
        R.Define_1790N.JZDataBuf(0) = 1010
        Common.ComCmd.WriteJZData = R.Mod_Enum_1790N.Addr_Adjust_1084 + R.Mod_Enum_1790N.Adjust.IA系数
        Cycle(contr, Function() Common.ComCmd.WriteJZData <> 0)
        Assert.Equal(1010US, Device.Holding(1084 + R.Mod_Enum_1790N.Adjust.IA系数))
        Common.fr.Close()
    End Sub

    <Fact>
    Public Sub HGM1790N_StatusPage_ShowsTheLiveData()
        UseStandIn()
        Dim contr As Common = NewModel("HGM1790N")
        Dim tv As New TreeView
        contr.LoadTree(tv)
        Device.Holding(R.Mod_Enum_1790N.Monitor.转速) = 1234
        OpenNode(contr, tv, "GenStatus")
        R.Define_1790N.WorkNum = 1
        ' The first two steps fetch the live data; the sleep and DoEvents then let the page's own
        ' timer tick on the UI thread and format Label9 as the value followed by " r/min".
        contr.Main_Cycle()
        contr.Main_Cycle()
        Threading.Thread.Sleep(1100)
        Application.DoEvents()
        Assert.Equal("1234 r/min", Common.fr.Controls.Find("Label9", True).First.Text)
        Common.fr.Close()
    End Sub
End Class
