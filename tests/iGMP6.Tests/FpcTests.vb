Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Xml
Imports NorleNix
Imports Xunit

''' <summary>
''' Parts 009 (the FPC2000 main window), 005 (FPC1000M_D) and 010 (FPC2000M_D), through the model
''' classes as 009's FrmMain creates them; the polling loop talks to the controller stand-in over the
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
        Common.fr.Close()
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub Fpc2000_Tree_OpensPagesAndTheHiddenCalibration()
        Common.Language = Common._Language.Chinese
        Dim contr As Common = New FPC2000M_D.FPC2000M_D("FPC2000M", True)
        Dim tv As New TreeView
        contr.LoadTree(tv)
        Assert.Equal("模块配置", tv.Nodes(0).Text)
        Assert.Equal("Frm_Sensor1", OpenNode(contr, tv, "Sensor6").GetType.Name)
        Assert.Equal("Frm_Monitor", OpenNode(contr, tv, "Status").GetType.Name)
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

    ''' <summary>Runs the polling loop until the request flag is cleared, answering its message boxes.</summary>
    Private Shared Sub Cycle(ByVal contr As Common, ByVal pending As Func(Of Boolean))
        WithBoxesClosed(Sub()
                            For i As Integer = 1 To 12
                                contr.Main_Cycle()
                                If Not pending() Then Exit For
                            Next
                        End Sub)
    End Sub

    ''' <summary>Runs work while a timer answers (closes) the message boxes it shows.</summary>
    Private Shared Sub WithBoxesClosed(ByVal work As Action)
        Dim closer As New Timer With {.Interval = 100}
        AddHandler closer.Tick, Sub()
                                    For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray
                                        If f.GetType.Name.Contains("MessageBox") Then f.Close()
                                    Next
                                End Sub
        closer.Start()
        Try
            work()
        Finally
            closer.Stop()
        End Try
    End Sub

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
        Dim f As New FPC2000.FrmMain
        ' Load opens the ports (no controller here: its message boxes are answered).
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
        Dim f As New FPC2000.FrmMain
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
        page.Close()
        Assert.False(Common.ComCmd.ReadJZData)
    End Sub

    <Fact>
    Public Sub FpcMainWindow_WriteConfig_AsksFrmWarningAndChecksTheModel()
        Dim f As New FPC2000.FrmMain
        WithBoxesClosed(Sub() f.Show())
        Dim bar As ToolStrip = f.Controls.OfType(Of ToolStrip).First(Function(t) t.Items.ContainsKey("TLSBtn_WriteConfig"))
        Dim write As ToolStripItem = bar.Items("TLSBtn_WriteConfig")
        Common.warnFrmShow = True                       ' holds the window's own polling (TmrMain) while the dialogs are up
        FPC2000.Define.CurrentMonitorModuleName = "FPC2000M"
        Common.ComCmd.WConfig = False

        ' A controller of another model: refused with a message, nothing is queued.
        Common.MainConnContrType = "FPC1000M"
        Common.ShowConnContrType = ""
        WithBoxesClosed(Sub() write.PerformClick())
        Assert.False(Common.ComCmd.WConfig)

        ' The FPC2000M: the model's FrmWarning asks first; OK queues the write.
        Common.MainConnContrType = "FPC2000M"
        Dim confirm As New Timer With {.Interval = 100}
        Dim asked As String = Nothing
        AddHandler confirm.Tick, Sub()
                                     For Each w In Application.OpenForms.OfType(Of FPC2000M_D.FrmWarning).ToArray
                                         asked = w.Label1.Text
                                         w.BtnOK.PerformClick()
                                     Next
                                 End Sub
        confirm.Start()
        write.PerformClick()
        confirm.Stop()
        Assert.False(String.IsNullOrEmpty(asked))
        Assert.True(Common.ComCmd.WConfig)
        Common.ComCmd.WConfig = False
        Common.warnFrmShow = False
        f.Dispose()
    End Sub

    <Fact>
    Public Sub Fpc2000_MonitorPage_ShowsTheBatteryVoltage()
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
        page.Close()
        Assert.False(Common.ComCmd.ReadMonitorData)
    End Sub

    <Fact>
    Public Sub FpcMainWindow_BaudAndParityMenus_SetBothLinks()
        Dim f As New FPC2000.FrmMain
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
End Class
