Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Xml
Imports NorleNix
Imports Xunit

''' <summary>
''' FPC2000 (the FPC2000 main window), FPC1000M_D and FPC2000M_D, through the model
''' classes as FPC2000's FrmMain creates them; the polling loop talks to the controller stand-in over the
''' USB-HID stand-in.
''' </summary>
Public Class FpcTests

    Private Shared Device As StandIn.ControllerDevice

    Private Shared Sub UseStandIn()
        If Device Is Nothing Then
            Dim l As New TcpListener(IPAddress.Loopback, 0)
            l.Start()
            Dim port As Integer = CType(l.LocalEndpoint, IPEndPoint).Port
            l.Stop()
            Device = New StandIn.ControllerDevice("FPC2000M", 0)
            Device.Start(0, port)
            Environment.SetEnvironmentVariable("IGMP6_USB", "127.0.0.1:" & port)
        End If
        Common.ComStyle = Common._ComStyle.Usb
        Common.ComStyleShow = Common._ComType.USB       ' the display link reaches the same stand-in
        Common.USB_Com = True
        Common.Com_Err = False
        Common.ComData_Err = False
        Common.ComCmd.ReadMonitorData = False
        Common.ComCmd.ReadJZData = False
        Common.ComCmd.WriteJZData = 0
        Common.ComCmd.ShowAdjustTime = False
        Common.ComCmd.RConfig = False
        Common.ComCmd.WConfig = False
    End Sub

    ''' <summary>Opens a tree node's page as TreeView1_AfterSelect does, in an MDI parent.</summary>
    Private Shared Function OpenNode(ByVal contr As Common, ByVal tv As TreeView, ByVal key As String) As Form
        If Common.Frm_MDI Is Nothing OrElse Common.Frm_MDI.IsDisposed Then
            Common.Frm_MDI = New Form With {.IsMdiContainer = True}
            Common.Frm_MDI.Show()
        End If
        contr.TreeViewEvents(New TreeViewEventArgs(tv.Nodes.Find(key, True)(0)))
        Return Common.fr
    End Function

    Private Shared Function Ctl(Of T As Control)(ByVal f As Form, ByVal name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    <Fact>
    Public Sub Fpc1000_PageEdit_SaveFile_LoadFile_RoundTrip()
        Common.Language = Common._Language.English
        Dim contr As Common = New FPC1000M_D.FPC1000M_D("FPC1000M", True)
        Dim tv As New TreeView
        contr.LoadTree(tv)
        Assert.Equal({"Config", "Monitor", "Record"}, tv.Nodes.Cast(Of TreeNode).Select(Function(n) n.Name).ToArray)

        ' The motor page: its "auto stop" box is entry 3 of Config_2700; the edit reaches the file.
        Dim page As Form = OpenNode(contr, tv, "Module")
        Dim box As CheckBox = Ctl(Of CheckBox)(page, "CheckBox1")
        Dim edited As Boolean = Not box.Checked
        box.Checked = edited
        Dim file As String = Path.Combine(Path.GetTempPath, "fpc1000_" & Guid.NewGuid.ToString("N") & ".hgm")
        Assert.True(contr.SaveFile(file))
        Dim x As New XmlDocument
        x.Load(file)
        Assert.Equal("FPC1000M", x.SelectSingleNode("//ConName").InnerText)
        Dim n4 As XmlElement = CType(x.SelectSingleNode("//Config_2700/N0004"), XmlElement)
        Assert.Equal(If(edited, "1", "0"), n4.GetAttribute("Value"))

        ' The file's value comes back into the open page.
        n4.SetAttribute("Value", If(edited, "0", "1"))
        x.Save(file)
        Assert.True(contr.LoadFile(file))
        Assert.Equal(Not edited, Ctl(Of CheckBox)(CType(Common.fr, Form), "CheckBox1").Checked)

        ' Sensor 1 with a stored curve type outside its list: its ring box edit is still stored on close.
        Dim sensor = FPC1000M_D.Define_FPC1000M_D.BigConfig_3500.ConfigList
        sensor(1).IndataValue = 99 : sensor(3).IndataValue = 0
        Ctl(Of CheckBox)(OpenNode(contr, tv, "Sensor0"), "CheckBox1").Checked = True
        Common.fr.Close()
        Assert.Equal(1, CInt(sensor(3).IndataValue))
        Assert.Equal(99, CInt(sensor(1).IndataValue))
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub Fpc2000_Tree_OpensPagesAndTheHiddenCalibration()
        Common.Language = Common._Language.Chinese
        Dim contr As Common = New FPC2000M_D.FPC2000M_D("FPC2000M", True)
        Dim tv As New TreeView
        contr.LoadTree(tv)
        Assert.Equal("模块配置", tv.Nodes(0).Text)
        ' Sensor 7 (entry block 3764) with a stored type outside the type list: the ring box still
        ' loads, and closing (opening the next page) stores its edit and keeps the stored type.
        Dim sensor = FPC2000M_D.Define_FPC2000M_D.BigConfig_3764.ConfigList
        sensor(0).IndataValue = 9 : sensor(3).IndataValue = 1
        Assert.Equal("Frm_Sensor1", OpenNode(contr, tv, "Sensor6").GetType.Name)
        Assert.True(Ctl(Of CheckBox)(CType(Common.fr, Form), "CheckBox1").Checked)
        Ctl(Of CheckBox)(CType(Common.fr, Form), "CheckBox1").Checked = False
        Assert.Equal("Frm_Monitor", OpenNode(contr, tv, "Status").GetType.Name)
        Assert.Equal(0, CInt(sensor(3).IndataValue))
        Assert.Equal(9, CInt(sensor(0).IndataValue))
        ' FrmMain's Ctrl+J, Ctrl+Z adds this node under Nodes(2).
        tv.Nodes(2).Nodes.Add("DataAdjust", "数据校准")
        Assert.Equal("frm_Adjust", OpenNode(contr, tv, "DataAdjust").GetType.Name)
        Common.fr.Close()
    End Sub

    <Fact>
    Public Sub Fpc2000_MainCycle_ReadsTheAlarmWordFromTheController()
        UseStandIn()
        Common.Language = Common._Language.English
        Common.MainConnContrType = "FPC2000M"
        Common.ShowConnContrType = ""
        Dim contr As Common = New FPC2000M_D.FPC2000M_D("FPC2000M", True)
        Device.Holding(0) = 4      ' word 0, bit 2: the stop lamp
        ' Step 1 is idle, the next step reads the 17 status words.
        For i As Integer = 1 To 12
            contr.Main_Cycle()
            If Common.AlarmType = Common._AlarmType.Stop Then Exit For
        Next
        Assert.Equal(Common._AlarmType.Stop, Common.AlarmType)
    End Sub

    ''' <summary>Runs the polling loop until the request flag is cleared.</summary>
    Private Shared Sub Cycle(ByVal contr As Common, ByVal pending As Func(Of Boolean))
        WithBoxesClosed(Sub()
                            For i As Integer = 1 To 12
                                contr.Main_Cycle()
                                If Not pending() Then Exit For
                            Next
                        End Sub)
    End Sub

    ''' <summary>
    ''' Runs work; no modal box may come up. Should one come (a fault), a timer closes it, so the test
    ''' fails instead of hanging.
    ''' </summary>
    Private Shared Sub WithBoxesClosed(ByVal work As Action)
        Dim shown As New List(Of String)
        Dim closer As New Timer With {.Interval = 100}
        AddHandler closer.Tick, Sub()
                                    For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray
                                        If f.GetType.Name.Contains("MessageBox") Then shown.Add(f.Text) : f.Close()
                                    Next
                                End Sub
        closer.Start()
        Try
            work()
        Finally
            closer.Stop()
        End Try
        Assert.Empty(shown)
    End Sub

    ''' <summary>
    ''' The window as the program starts it: its default instance, which FPC2000's Common and WorkMain
    ''' reach as FrmMain (a second, hidden one would keep its timers polling after the test).
    ''' </summary>
    Private Shared Function MainWindow() As FPC2000.FrmMain
        Return FPC2000.My.MyProject.Forms.FrmMain
    End Function

    Private Shared Function FindItem(ByVal items As ToolStripItemCollection, ByVal name As String) As ToolStripMenuItem
        For Each i As ToolStripItem In items
            If i.Name = name Then Return CType(i, ToolStripMenuItem)
            If TypeOf i Is ToolStripMenuItem Then
                Dim found As ToolStripMenuItem = FindItem(CType(i, ToolStripMenuItem).DropDownItems, name)
                If found IsNot Nothing Then Return found
            End If
        Next
        Return Nothing
    End Function

    <Fact>
    Public Sub FpcMainWindow_Start_OpensTheFpc2000Tree()
        Dim f As FPC2000.FrmMain = MainWindow()
        WithBoxesClosed(Sub() f.Show())
        Dim tv As TreeView = CType(f.Controls.Find("TreeView1", True)(0), TreeView)
        Assert.StartsWith("FPC2000", f.Text)
        Assert.Equal("Config", tv.Nodes(0).Name)
        Assert.True(tv.Nodes.Find("DataAdjust", True).Length = 0)
        Assert.IsType(Of FPC2000M_D.FPC2000M_D)(FPC2000.Define.CurrentContr)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub FpcMainWindow_English_ChangesMenusAndTree()
        Dim f As FPC2000.FrmMain = MainWindow()
        WithBoxesClosed(Sub() f.Show())
        WithBoxesClosed(Sub() FindItem(f.MainMenuStrip.Items, "英文EnglishToolStripMenuItem").PerformClick())
        Dim tv As TreeView = CType(f.Controls.Find("TreeView1", True)(0), TreeView)
        Assert.Equal("Module Config", tv.Nodes(0).Text)
        Assert.Equal("File(&F)", FindItem(f.MainMenuStrip.Items, "FileMenu").Text)
        WithBoxesClosed(Sub() FindItem(f.MainMenuStrip.Items, "繁体中文ToolStripMenuItem1").PerformClick())
        Assert.Equal("模塊配置", tv.Nodes(0).Text)
        Assert.Equal("打開(&O)", FindItem(f.MainMenuStrip.Items, "OpenToolStripMenuItem").Text)
        WithBoxesClosed(Sub() FindItem(f.MainMenuStrip.Items, "简体中文ToolStripMenuItem").PerformClick())
        f.Dispose()
    End Sub

    <Fact>
    Public Sub Fpc1000_MainCycle_ReadsTheAlarmWordFromTheController()
        UseStandIn()
        Common.MainConnContrType = "FPC1000M"
        Common.ShowConnContrType = ""
        Dim contr As Common = New FPC1000M_D.FPC1000M_D("FPC1000M", True)
        Device.Holding(0) = 2      ' word 0, bit 1: a warning
        Common.AlarmType = Common._AlarmType.Off
        For i As Integer = 1 To 12
            contr.Main_Cycle()
            If Common.AlarmType = Common._AlarmType.Warning Then Exit For
        Next
        Assert.Equal(Common._AlarmType.Warning, Common.AlarmType)
        Device.Holding(0) = 0
    End Sub

    <Fact>
    Public Sub Fpc2000_Calibration_DefaultFactorsReachTheController()
        UseStandIn()
        Common.MainConnContrType = "FPC2000M"
        Common.ShowConnContrType = ""
        Common.Language = Common._Language.English
        Dim contr As Common = New FPC2000M_D.FPC2000M_D("FPC2000M", True)
        Dim tv As New TreeView
        contr.LoadTree(tv)
        tv.Nodes(2).Nodes.Add("DataAdjust", "Data Calibrate")
        Dim page As Form = OpenNode(contr, tv, "DataAdjust")
        Assert.True(Common.ComCmd.ReadJZData)           ' the page asks the loop for the calibration data
        Device.Holding(9001) = 0
        Ctl(Of Button)(page, "Button8").PerformClick()  ' 恢复默认: the sensor factors back to 1000
        Cycle(contr, Function() Common.ComCmd.WriteJZData <> 0)
        Assert.Equal(1000, CInt(Device.Holding(9001)))
        Assert.Equal(1000, CInt(Device.Holding(9010)))
        ' Sensor 1 goes from 0-5 V (mode 3, at most 5.99) to mode 2 on the open page; extension
        ' sensor 2 in mode 3 is set by 一键设置 (Button9) from its factor in slot 3.
        Common.ComDataShow_Err = False
        Dim timer As Timer = CType(GetType(FPC2000M_D.frm_Adjust).GetProperty("Timer1", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(page), Timer)
        Dim tick As Action = Sub() GetType(Timer).GetMethod("OnTick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(timer, {EventArgs.Empty})
        FPC2000M_D.Define_FPC2000M_D.BigConfig_3500.ConfigList(1).ModValue = 3
        FPC2000M_D.Define_FPC2000M_D.BigConfig_3764.ConfigList(1).ModValue = 3
        tick()
        FPC2000M_D.Define_FPC2000M_D.BigConfig_3500.ConfigList(1).ModValue = 2
        tick()
        FPC2000M_D.Define_FPC2000M_D.JZSJDataShow(3) = 1000
        FPC2000M_D.Define_FPC2000M_D.RealTimeData(22) = 490        ' 5.00 × 100 × 1000 / 490 = 1020
        Ctl(Of Button)(page, "Button9").PerformClick()
        Cycle(contr, Function() Common.ComCmd.WriteJZData <> 0)
        Assert.Equal(1020, CInt(Device.Holding(9203)))
        page.Close()
        Assert.False(Common.ComCmd.ReadJZData)
    End Sub

    <Fact>
    Public Sub FpcMainWindow_ReadConfig_ChecksTheModelAndAsksTheLoop()
        Dim f As FPC2000.FrmMain = MainWindow()
        WithBoxesClosed(Sub() f.Show())
        Dim bar As ToolStrip = f.Controls.OfType(Of ToolStrip).First(Function(t) t.Items.ContainsKey("TLSBtn_ReadConfig"))
        ' The FPC2000M on the main link: the read is queued for the polling loop (its step 5).
        ' (Writing asks FrmWarning first, a modal dialog; the write itself is tested above.)
        FPC2000.Define.CurrentMonitorModuleName = "FPC2000M"
        Common.MainConnContrType = "FPC2000M"
        Common.ShowConnContrType = ""
        Common.ComCmd.RConfig = False
        bar.Items("TLSBtn_ReadConfig").PerformClick()
        Assert.True(Common.ComCmd.RConfig)
        Assert.IsType(Of FPC2000M_D.FPC2000M_D)(FPC2000.Define.CurrentContr)
        Common.ComCmd.RConfig = False
        f.Dispose()
    End Sub

    <Fact>
    Public Sub Fpc2000_MonitorPage_ShowsTheBatteryVoltage_AndSendsRemoteControl()
        UseStandIn()
        Common.MainConnContrType = "FPC2000M"
        Common.ShowConnContrType = ""
        Common.ComDataShow_Err = True
        Common.Language = Common._Language.English
        Dim contr As Common = New FPC2000M_D.FPC2000M_D("FPC2000M", True)
        Dim tv As New TreeView
        contr.LoadTree(tv)
        Dim page As Form = OpenNode(contr, tv, "Status")
        Assert.True(Common.ComCmd.ReadMonitorData)      ' the page asks the loop for the live words
        Device.Holding(1000 + 46) = 245                 ' live word 46: battery 1, in tenths of a volt
        For i As Integer = 1 To 4
            contr.Main_Cycle()
        Next
        Dim timer As Timer = CType(GetType(FPC2000M_D.Frm_Monitor).GetProperty("Timer1", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(page), Timer)
        Dim shown As String = Nothing
        AddHandler timer.Tick, Sub() shown = Ctl(Of Label)(page, "Label29").Text
        Dim stopAt As Date = Now.AddSeconds(3)
        While shown Is Nothing AndAlso Now < stopAt
            Application.DoEvents()
        End While
        Assert.Equal("24.5V", shown)
        ' A remote-control button: its code (Button2: 3) goes out as coil 15000 + 3 - 1.
        Device.Coils(15002) = False
        Ctl(Of Button)(page, "Button2").PerformClick()
        For i As Integer = 1 To 12
            contr.Main_Cycle()
            If Common.ComCmd.RemoteControl = 0 Then Exit For
        Next
        Assert.True(Device.Coils(15002))
        page.Close()
        Assert.False(Common.ComCmd.ReadMonitorData)
    End Sub

    ' The polling loop's steps for these jobs (read and write configuration, read the event log)
    ' end in a message box; the tests run the reads and writes those steps make, without it.

    <Fact>
    Public Sub Fpc2000_ReadAndWriteConfiguration_ThroughTheController()
        UseStandIn()
        Common.MainConnContrType = "FPC2000M"
        Common.ShowConnContrType = ""
        Common.Language = Common._Language.English
        Dim contr As Common = New FPC2000M_D.FPC2000M_D("FPC2000M", True)
        ' Step 5 reads block 2700 (the motor page); entry 1 is its CheckBox1.
        Dim cfg As FPC2000M_D.BigConfig = FPC2000M_D.Define_FPC2000M_D.BigConfig_2700
        For i As Integer = 0 To cfg.ConfigList.Count - 1
            Device.Holding(2700 + i) = cfg.ConfigList(i).InitValue
        Next
        Device.Holding(2701) = If(cfg.ConfigList(1).InitValue = 1, 0US, 1US)
        Assert.True(FPC2000M_D.Common_FPC2000M_D.ReadConfig(cfg, 20))
        Dim tv As New TreeView
        contr.LoadTree(tv)
        Dim page As Form = OpenNode(contr, tv, "Module")
        Dim box As CheckBox = Ctl(Of CheckBox)(page, "CheckBox1")
        Assert.Equal(Device.Holding(2701) = 1, box.Checked)

        ' The page's edit goes into the configuration; step 6 writes what differs from the device.
        box.Checked = Not box.Checked
        page.Close()
        Assert.True(FPC2000M_D.Common_FPC2000M_D.ReadModConfig(cfg, 10))
        Assert.True(FPC2000M_D.Common_FPC2000M_D.WriteConfig(cfg, 66, 2))
        Assert.Equal(If(box.Checked, 1US, 0US), Device.Holding(2701))
    End Sub

    <Fact>
    Public Sub Fpc2000_EventLog_ReadFromTheDisplayIntoThePage()
        UseStandIn()
        Common.MainConnContrType = ""
        Common.ShowConnContrType = "FPC2000D"
        Common.Language = Common._Language.English
        Dim contr As Common = New FPC2000M_D.FPC2000M_D("FPC2000M", True)
        Dim tv As New TreeView
        contr.LoadTree(tv)
        Dim page As Form = OpenNode(contr, tv, "Event")
        ' One record: a warning (kind 3, text 1) on 2026-12-15 at 08:05:30, battery 1 at 24.5 V.
        Device.Holding(10000) = 1 : Device.Holding(10001) = 0
        Device.Holding(10002) = &H301
        Device.Holding(10003) = (12 << 8) Or 26
        Device.Holding(10004) = (8 << 8) Or 15
        Device.Holding(10005) = (30 << 8) Or 5
        Device.Holding(10012) = 245
        Ctl(Of Button)(page, "Button1").PerformClick()
        Assert.True(Common.ComCmd.ReadEventLog)         ' the page asks the loop (step 7) for the log
        Assert.True(FPC2000M_D.Common_FPC2000M_D.ReadEventlog())
        Dim grid As DataGridView = Ctl(Of DataGridView)(page, "DataGridView1")
        Assert.Equal(1, grid.RowCount)
        Assert.Equal("Over Voltage Warn", grid.Item(1, 0).Value)
        Assert.Equal("2026-12-15", grid.Item(2, 0).Value)
        Assert.Equal("08:05:30", grid.Item(3, 0).Value)
        Assert.Equal("24.5", grid.Item(10, 0).Value)
        Assert.False(Common.ComCmd.ReadEventLog)
        page.Close()
    End Sub

    <Fact>
    Public Sub Fpc1000_ReadAndWriteConfiguration_ThroughTheController()
        UseStandIn()
        Common.MainConnContrType = "FPC1000M"
        Common.ShowConnContrType = ""
        Common.Language = Common._Language.English
        Dim contr As Common = New FPC1000M_D.FPC1000M_D("FPC1000M", True)
        ' Step 5 reads block 2700 (the motor page); entry 3 is its CheckBox1.
        Dim cfg As FPC1000M_D.BigConfig = FPC1000M_D.Define_FPC1000M_D.BigConfig_2700
        For i As Integer = 0 To cfg.ConfigList.Count - 1
            Device.Holding(2700 + i) = cfg.ConfigList(i).InitValue
        Next
        Device.Holding(2703) = If(cfg.ConfigList(3).InitValue = 1, 0US, 1US)
        Assert.True(FPC1000M_D.Common_FPC2000M_D.ReadConfig(cfg, 20))
        Dim tv As New TreeView
        contr.LoadTree(tv)
        Dim page As Form = OpenNode(contr, tv, "Module")
        Dim box As CheckBox = Ctl(Of CheckBox)(page, "CheckBox1")
        Assert.Equal(Device.Holding(2703) = 1, box.Checked)

        ' Step 6 writes the page's edit, as it differs from the device.
        box.Checked = Not box.Checked
        page.Close()
        Assert.True(FPC1000M_D.Common_FPC2000M_D.ReadModConfig(cfg, 10))
        Assert.True(FPC1000M_D.Common_FPC2000M_D.WriteConfig(cfg, 62, 2))
        Assert.Equal(If(box.Checked, 1US, 0US), Device.Holding(2703))
    End Sub

    <Fact>
    Public Sub Fpc1000_AlarmBlock_ReadsThroughTheDisplay_BelowVersion12()
        ' FPC2000M_D's BigConfig, which FPC1000M_D builds too, reads block 2900 as 93 words below version 12 (the
        ' FPC2000's block); the FPC1000's holds 30, so the read threw and the display read and write
        ' of the FPC1000 configuration never ended.
        UseStandIn()
        Dim contr As Common = New FPC1000M_D.FPC1000M_D("FPC1000M", True)
        Common.ContrMonitorSofVersionIntShow = 0
        Assert.True(FPC1000M_D.Define_FPC1000M_D.BigConfig_2900.ReadConfigShow())
    End Sub

    <Fact>
    Public Sub Fpc1000_VoltPage_IsLaidOut()
        ' Its designer lacked DesignerGenerated, so no constructor ran InitializeComponent: an empty
        ' page whose Load threw.
        Common.Language = Common._Language.English
        Dim contr As Common = New FPC1000M_D.FPC1000M_D("FPC1000M", True)
        Dim tv As New TreeView
        contr.LoadTree(tv)
        Dim page As Form = OpenNode(contr, tv, "Volt")
        Assert.Equal("Over Volt", Ctl(Of CheckBox)(page, "CheckBox1").Text)
        page.Close()
    End Sub

    <Fact>
    Public Sub Fpc1000_EventLog_ReadFromTheDisplayIntoThePage()
        UseStandIn()
        Common.MainConnContrType = ""
        Common.ShowConnContrType = "FPC1000D"
        Common.Language = Common._Language.English
        Dim contr As Common = New FPC1000M_D.FPC1000M_D("FPC1000M", True)
        Dim tv As New TreeView
        contr.LoadTree(tv)
        Dim page As Form = OpenNode(contr, tv, "Event")
        ' One record: a fault (kind 2, text 3) with line voltage UAB 380 V and phase current IA 12.5 A.
        Device.Holding(10000) = 1 : Device.Holding(10001) = 0
        Device.Holding(10002) = &H203
        Device.Holding(10009) = 380
        Device.Holding(10012) = 125
        Ctl(Of Button)(page, "Button1").PerformClick()
        Assert.True(Common.ComCmd.ReadEventLog)
        Assert.True(FPC1000M_D.Common_FPC2000M_D.ReadEventlog())
        Dim grid As DataGridView = Ctl(Of DataGridView)(page, "DataGridView1")
        Assert.Equal(1, grid.RowCount)
        Assert.Equal("Over Freq Fault", grid.Item(1, 0).Value)
        Assert.Equal("380", CStr(grid.Item(7, 0).Value))
        Assert.Equal("12.5", grid.Item(10, 0).Value)
        page.Close()
    End Sub

    <Fact>
    Public Sub Fpc2000_Picture_UploadReachesTheDisplay()
        UseStandIn()
        Common.PicDataFPC1000D = New Byte() {&H11, &H22, &H33, &H44, &H55}
        Assert.True(FPC2000M_D.Common_FPC2000M_D.WritePicture())
        ' From &H700000: a 44-byte header (the length at byte 4, low byte first), then the picture.
        Assert.Equal(CByte(5), Device.Bytes(&H700004UI))
        Assert.Equal(CByte(&H11), Device.Bytes(&H700000UI + 44))
        Assert.Equal(CByte(&H55), Device.Bytes(&H700000UI + 48))
    End Sub

    <Fact>
    Public Sub Fpc2000_Font_WriteReachesTheDisplay()
        UseStandIn()
        ' 240 hex characters: three frames of at most 52 bytes each.
        Dim hex As String = String.Concat(Enumerable.Range(0, 120).Select(Function(i) (i + 1).ToString("X2")))
        Assert.True(FPC2000M_D.Common_FPC2000M_D.ReadWriteZiKu(0, &HA, &H200000UL, hex.Length, hex))
        Assert.Equal(CByte(1), Device.Bytes(&H200000UI))
        Assert.Equal(CByte(53), Device.Bytes(&H200000UI + 52))
        Assert.Equal(CByte(120), Device.Bytes(&H200000UI + 119))
    End Sub

    <Fact>
    Public Sub Fpc2000_SaveFile_LoadFile_RoundTrip()
        Common.Language = Common._Language.English
        Dim contr As Common = New FPC2000M_D.FPC2000M_D("FPC2000M", True)
        Dim tv As New TreeView
        contr.LoadTree(tv)
        Dim box As CheckBox = Ctl(Of CheckBox)(OpenNode(contr, tv, "Module"), "CheckBox1")
        Dim saved As Boolean = Not box.Checked
        box.Checked = saved
        Dim file As String = Path.Combine(Path.GetTempPath, "fpc2000_" & Guid.NewGuid.ToString("N") & ".lgm")
        Assert.True(contr.SaveFile(file))
        Dim x As New XmlDocument
        x.Load(file)
        Assert.Equal("FPC2000M", x.SelectSingleNode("//ConName").InnerText)
        Assert.Equal(If(saved, "1", "0"), CType(x.SelectSingleNode("//Config_2700/N0002"), XmlElement).GetAttribute("Value"))
        ' Opening the file brings its value back into the open page.
        box.Checked = Not saved
        Assert.True(contr.LoadFile(file))
        Assert.Equal(saved, box.Checked)
        Common.fr.Close()
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub FpcMainWindow_Password_GrantsTheEngineersLevel()
        ' 操作权限: InPW matches the typed password with the saved ones (shown here without ShowDialog).
        FPC2000.Define.OperatePW(1, 0) = "8888"
        FPC2000.Define.OperatePW(0, 0) = "1111"
        FPC2000.Define.OperatePower = 0
        Using f As New FPC2000.InPW
            f.Show()
            f.PasswordTextBox.Text = "8888"
            f.OK.PerformClick()
            Assert.Equal(DialogResult.OK, f.DialogResult)
        End Using
        Assert.Equal(CByte(1), FPC2000.Define.OperatePower)
    End Sub

    <Fact>
    Public Sub FpcMainWindow_BaudAndParityMenus_SetBothLinks()
        Dim f As FPC2000.FrmMain = MainWindow()
        Dim item = Function(name As String) FindItem(f.MainMenuStrip.Items, name)
        item("BpsToolStripMenuItem3").PerformClick()
        Assert.Equal(19200, Common.COM.BaudRate)
        Assert.Equal(19200, Common.COMShow.BaudRate)
        Assert.True(item("BpsToolStripMenuItem3").Checked)
        Assert.False(item("BpsToolStripMenuItem2").Checked)
        item("偶校验ToolStripMenuItem").PerformClick()
        Assert.Equal(Ports.Parity.Even, Common.COMShow.Parity)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub Fpc1000_Calibration_ShowsTheReadingAndSetReachesTheDisplay()
        UseStandIn()
        Common.MainConnContrType = ""
        Common.ShowConnContrType = "FPC1000D"
        Common.ComDataShow_Err = False
        Common.Language = Common._Language.English
        Dim contr As Common = New FPC1000M_D.FPC1000M_D("FPC1000M", True)
        Dim tv As New TreeView
        contr.LoadTree(tv)
        tv.Nodes(2).Nodes.Add("DataAdjust", "Data Calibrate")
        ' The module information page's monitor read brings extension sensor 1's reading (live word 20).
        Device.Holding(1020) = 480
        Device.Holding(9204) = 5                        ' its offset in the display's calibration block
        OpenNode(contr, tv, "ModuleInfo")
        For i As Integer = 1 To 4
            contr.Main_Cycle()
        Next
        Dim page As Form = OpenNode(contr, tv, "DataAdjust")
        Assert.IsType(Of FPC1000M_D.frm_Adjust)(page)
        For i As Integer = 1 To 4
            contr.Main_Cycle()                          ' the page's request: the calibration blocks
        Next
        Dim reading As Label = Ctl(Of Label)(page, "Label30")
        Dim stopAt As Date = Now.AddSeconds(3)
        While reading.Text <> "48.0" AndAlso Now < stopAt
            Application.DoEvents()
        End While
        Assert.Equal("48.0", reading.Text)
        ' Set: 50.0 typed, the offset 500 - 480 + 5 goes to register 9200 + 4 through the display.
        Ctl(Of NumericUpDown)(page, "NumericUpDown11").Value = 50
        Ctl(Of Button)(page, "Button15").PerformClick()
        Cycle(contr, Function() Common.ComCmd.WriteJZData <> 0)
        Assert.Equal(25, CInt(Device.Holding(9204)))
        page.Close()
    End Sub

    <Fact>
    Public Sub Fpc2000_SensorCurve_OfThreePoints_IsSavedByOk_AndComesBack()
        Common.Language = Common._Language.English
        Dim contr As Common = New FPC2000M_D.FPC2000M_D("FPC2000M", True)
        Dim tv As New TreeView
        contr.LoadTree(tv)
        Dim page As Form = OpenNode(contr, tv, "Sensor0")
        Ctl(Of ComboBox)(page, "ComboBox4").SelectedIndex = 2     ' a pressure sensor
        Ctl(Of ComboBox)(page, "ComboBox1").SelectedIndex = 1     ' its own curve
        ' The curve dialog (modal, the default instance): 3 points, the last one's X and Y edited, OK.
        Dim failure As Exception = Nothing, points As String = Nothing
        Dim onShown = Sub(work As Action(Of Form))
                          Dim dlg As Form = FPC2000M_D.My.MyProject.Forms.Frm_curve
                          AddHandler dlg.Shown, Sub()
                                                    Try
                                                        work(dlg)
                                                    Catch ex As Exception
                                                        failure = ex : dlg.Close()
                                                    End Try
                                                End Sub
                          WithBoxesClosed(Sub() Ctl(Of Button)(page, "Button1").PerformClick())
                      End Sub
        onShown(Sub(dlg)
                    Ctl(Of ComboBox)(dlg, "ComboBox1").Text = "3"
                    Ctl(Of NumericUpDown)(dlg, "NumericUpDown3").Value = 35
                    Ctl(Of NumericUpDown)(dlg, "NumericUpDown11").Value = 95
                    Ctl(Of Button)(dlg, "Button1").PerformClick()
                End Sub)
        Assert.Null(failure)
        Dim file As String = Path.Combine(Path.GetTempPath, "fpc2000_" & Guid.NewGuid.ToString("N") & ".lgm")
        Assert.True(contr.SaveFile(file))
        Dim x As New XmlDocument
        x.Load(file)
        ' Block 3500: X of points 1-8 in N0005-N0012, Y in N0013-N0020; points 4-8 repeat point 3.
        Dim value = Function(n As Integer) CType(x.SelectSingleNode("//Config_3500/N" & Format(n, "0000")), XmlElement).GetAttribute("Value")
        Assert.Equal({"35", "35", "95", "95"}, {value(7), value(12), value(15), value(20)})
        onShown(Sub(dlg)
                    points = Ctl(Of ComboBox)(dlg, "ComboBox1").Text
                    dlg.Close()
                End Sub)
        Assert.Equal("3", points)
        page.Close()
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub Fpc1000_DisplayPage_WithAnEmptyPassword_KeepsTheOtherEdits()
        Common.Language = Common._Language.English
        Dim contr As Common = New FPC1000M_D.FPC1000M_D("FPC1000M", True)
        Dim tv As New TreeView
        contr.LoadTree(tv)
        Dim page As Form = OpenNode(contr, tv, "DisplaySet")
        Dim box As CheckBox = Ctl(Of CheckBox)(page, "CheckBox4")
        box.Checked = Not box.Checked
        Ctl(Of TextBox)(page, "TextBox1").Text = ""
        WithBoxesClosed(Sub() page.Close())
        Assert.Equal(If(box.Checked, 1US, 0US), FPC1000M_D.Define_FPC1000M_D.BigConfig_5000.ConfigList(27).IndataValue)
    End Sub

    <Fact>
    Public Sub Fpc1000_SensorCurve_ShownInBar_IsSavedInKPa()
        Common.Language = Common._Language.English
        Dim contr As Common = New FPC1000M_D.FPC1000M_D("FPC1000M", True)
        Dim tv As New TreeView
        contr.LoadTree(tv)
        Dim page As Form = OpenNode(contr, tv, "Sensor0")
        Ctl(Of ComboBox)(page, "ComboBox1").SelectedIndex = 1     ' its own curve, in kPa
        Dim cfg As FPC1000M_D.BigConfig = FPC1000M_D.Define_FPC1000M_D.BigConfig_3500
        Dim y = Function() Enumerable.Range(12, 8).Select(Function(n) cfg.ConfigList(n).IndataValue).ToArray
        Dim before As UShort() = y()
        ' The curve dialog: the unit button shows Y in bar, then OK.
        Dim failure As Exception = Nothing
        Dim dlg As Form = FPC1000M_D.My.MyProject.Forms.Frm_curve
        Dim work As EventHandler = Sub()
                                       Try
                                           Ctl(Of Button)(dlg, "Button3").PerformClick()
                                           Ctl(Of Button)(dlg, "Button1").PerformClick()
                                       Catch ex As Exception
                                           failure = ex : dlg.Close()
                                       End Try
                                   End Sub
        AddHandler dlg.Shown, work
        WithBoxesClosed(Sub() Ctl(Of Button)(page, "Button1").PerformClick())
        RemoveHandler dlg.Shown, work
        Assert.Null(failure)
        Assert.Equal(before, y())
        page.Close()
    End Sub
End Class
