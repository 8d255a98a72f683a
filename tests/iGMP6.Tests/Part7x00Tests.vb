Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports NorleNix
Imports Xunit

''' <summary>
''' HES7120_PV (HES7120-PV), HGM7100N (HGM7110N/HGM7120N) and HGM7200N (HGM7220N), through
''' the model classes as FrmMain creates them. The polling loops talk to the controller stand-in
''' over Modbus TCP.
''' </summary>
Public Class Part7x00Tests

    ''' <summary>
    ''' This class keeps its own ControllerDevice, separate from the one in Part6100Tests; it is
    ''' created on the first UseStandIn call and kept for the rest of the class.
    ''' </summary>
    Private Shared Device As StandIn.ControllerDevice

    ''' <summary>One controller stand-in for the class, on a free port, reached over Modbus TCP.</summary>
    Private Shared Sub UseStandIn()
        If Device Is Nothing Then
            ' The same free-port step as elsewhere: the system picks an unused loopback port, and
            ' the listener is released before Device binds that port.
            Dim l As New TcpListener(IPAddress.Loopback, 0)
            l.Start()
            Dim port As Integer = CType(l.LocalEndpoint, IPEndPoint).Port
            l.Stop()
            Device = New StandIn.ControllerDevice("HES7120-PV", 0, "1.0")
            ' Started with the TCP port only; the language-pack test later adds a USB link to this
            ' same device.
            Device.Start(port)
            ' Common.TCPClient is created once together with the device, and every later test in
            ' the class polls through this connection.
            Common.TCPClient = New ModbusTCP("127.0.0.1", port)
            Common.TCPClient.Connect()
        End If
        ' A controller holds a character table (count of characters, then their codes); the loops
        ' read it before anything else.
        Device.Holding(&H4E20) = 1
        ' The codes begin four words after the count: &H4E24 − &H4E20 = 4.
        Device.Holding(&H4E24) = AscW("A")
        ' Style 3 is the value that every test in this class restores after switching to the cloud
        ' or to USB.
        Common.ComStyle = 3
        Common.Com_Err = False
        Common.ComData_Err = False
    End Sub

    ''' <summary>Runs the model's polling loop until the request flag is cleared, answering its message boxes.</summary>
    Private Shared Sub Cycle(ByVal contr As Common, ByVal pending As Func(Of Boolean))
        ' Closes any message box that a loop step raises while the step's modal message loop keeps
        ' the timer ticking on the UI thread.
        Dim closer As New Timer With {.Interval = 100}
        AddHandler closer.Tick, Sub()
                                    For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray
                                        If f.GetType.Name.Contains("MessageBox") Then f.Close()
                                    Next
                                End Sub
        closer.Start()
        Try
            ' At most 30 loop steps; the cycle stops once pending is False, and the asserts catch
            ' a request that never cleared.
            For i As Integer = 1 To 30
                contr.Main_Cycle()
                If Not pending() Then Exit For
            Next
        Finally
            closer.Stop()
        End Try
    End Sub

    ''' <summary>
    ''' Language is set to English before construction. Only the exact names "HES7120-PV" and
    ''' "HGM7110N" pick those classes; any other name builds HGM7200N.
    ''' </summary>
    Private Shared Function NewModel(ByVal name As String) As Common
        Common.Language = Common._Language.English
        Select Case name
            Case "HES7120-PV" : Return New HES7120_PV.HES7120_PV(name, True)
            Case "HGM7110N" : Return New HGM7100N.HGM7100N(name, True)
            Case Else : Return New HGM7200N.HGM7200N(name, True)
        End Select
    End Function

    ''' <summary>My.Application as the program's start runs it, up to its main form (FrmMain).</summary>
    Friend Class StartProbe
        Inherits HGM9X00.My.MyApplication
        Public Function MainWindow() As HGM9X00.FrmMain
            OnCreateMainForm()
            Return CType(MainForm, HGM9X00.FrmMain)
        End Function
    End Class

    ''' <summary>
    ''' Unlike the 6100 helper, this MDI parent has no MdiChildActivate handler; the page opened by
    ''' TreeViewEvents ends up in Common.fr.
    ''' </summary>
    Private Shared Sub OpenNode(ByVal contr As Common, ByVal tv As TreeView, ByVal key As String)
        If Common.Frm_MDI Is Nothing OrElse Common.Frm_MDI.IsDisposed Then
            Common.Frm_MDI = New Form With {.IsMdiContainer = True}
            Common.Frm_MDI.Show()
        End If
        Dim node As TreeNode = tv.Nodes.Find(key, True)(0)
        contr.TreeViewEvents(New TreeViewEventArgs(node))
    End Sub

    <Fact>
    Public Sub HES7120PV_EveryTreeNode_OpensAPage()
        Dim contr As Common = NewModel("HES7120-PV")
        Dim tv As New TreeView
        contr.LoadTree(tv)
        ' The tree must have exactly three roots: Config, Monitor and Adjust.
        Assert.Equal(3, tv.Nodes.Count)
        ' Opens every child and grandchild of the three roots; ToArray takes the node list before
        ' any page opens, so changes made by the pages do not affect the loop.
        For Each node As TreeNode In tv.Nodes.Find("Config", False).Concat(tv.Nodes.Find("Monitor", False)).Concat(tv.Nodes.Find("Adjust", False)) _
                .SelectMany(Function(n) n.Nodes.Cast(Of TreeNode).SelectMany(Function(c) {c}.Concat(c.Nodes.Cast(Of TreeNode)))).ToArray
            OpenNode(contr, tv, node.Name)
            Assert.True(Common.fr IsNot Nothing AndAlso Common.fr.Visible, node.Name)
        Next
        Common.fr.Close()
    End Sub

    <Fact>
    Public Sub HES7120PV_TimerPage_ShowsTheValue_AndItsEditReachesTheConfiguration()
        Dim contr As Common = NewModel("HES7120-PV")
        Dim tv As New TreeView
        contr.LoadTree(tv)
        ' Entry 0 of the timer block is read by the page's EditConfig_1 on load and written back
        ' from it when the page closes.
        HES7120_PV.Define_HES7120_PV.BigConfig_Timer.ConfigList(0).IndataValue = 7
        OpenNode(contr, tv, "Timer")
        Dim page As HES7120_PV.Frm_Timer = DirectCast(Common.fr, HES7120_PV.Frm_Timer)
        Assert.Equal(7L, page.EditConfig_1.CValue)
        page.EditConfig_1.CValue = 9
        page.Close()
        Assert.Equal(9US, HES7120_PV.Define_HES7120_PV.BigConfig_Timer.ConfigList(0).IndataValue)
    End Sub

    <Fact>
    Public Sub HES7120PV_CloudPage_KeepsTheServerUrlWords()
        Dim contr As Common = NewModel("HES7120-PV")
        Dim tv As New TreeView
        contr.LoadTree(tv)
        ' A longitude of -0.5° (-500000 millionths) keeps its sign.
        HES7120_PV.Define_HES7120_PV.BigConfig_Network.ConfigList(60).IndataValue = &HFFF8US
        HES7120_PV.Define_HES7120_PV.BigConfig_Network.ConfigList(59).IndataValue = &H5EE0US
        OpenNode(contr, tv, "Cloud")
        Common.fr.Close()
        ' After the page opens and closes, entry 20 holds &H7777.
        Assert.Equal(&H7777US, HES7120_PV.Define_HES7120_PV.BigConfig_Network.ConfigList(20).IndataValue)
        Assert.Equal(&HFFF8US, HES7120_PV.Define_HES7120_PV.BigConfig_Network.ConfigList(60).IndataValue)
        Assert.Equal(&H5EE0US, HES7120_PV.Define_HES7120_PV.BigConfig_Network.ConfigList(59).IndataValue)
    End Sub

    <Fact>
    Public Sub HES7120PV_SaveFile_ThenLoadFile_RoundTripsTheConfigurationAndStrings()
        Dim contr As Common = NewModel("HES7120-PV")
        Dim file As String = Path.Combine(Path.GetTempPath(), "p7x_" & Guid.NewGuid.ToString("N") & ".hgm")
        HES7120_PV.Define_HES7120_PV.BigConfig_PVPower.ConfigList(4).IndataValue = 123
        ' The display string is saved along with the numeric blocks; clearing it before LoadFile
        ' shows that "Door" comes back from the file.
        HES7120_PV.Define_HES7120_PV.IndataValue_Strings.输入口3显示字符串 = "Door"
        Assert.True(contr.SaveFile(file))
        HES7120_PV.Define_HES7120_PV.BigConfig_PVPower.ConfigList(4).IndataValue = 1
        HES7120_PV.Define_HES7120_PV.IndataValue_Strings.输入口3显示字符串 = ""
        Assert.True(contr.LoadFile(file))
        Assert.Equal(123US, HES7120_PV.Define_HES7120_PV.BigConfig_PVPower.ConfigList(4).IndataValue)
        Assert.Equal("Door", HES7120_PV.Define_HES7120_PV.IndataValue_Strings.输入口3显示字符串)
        Assert.False(contr.SaveFile(Path.ChangeExtension(file, ".txt")))
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub HES7120PV_MainCycle_ReadsLiveDataAndTheConfiguration()
        UseStandIn()
        Dim contr As Common = NewModel("HES7120-PV")
        ' Monitor words are at Addr_Monitor plus the enum offset, and timer configuration words at
        ' Addr_Config_Timer plus the entry index, so +2 here is ConfigList(2) below.
        Device.Holding(HES7120_PV.Mod_Enum_HES7120_PV.Addr_Monitor + HES7120_PV.Mod_Enum_HES7120_PV.Monitor.母排UA) = 231
        Device.Holding(HES7120_PV.Mod_Enum_HES7120_PV.Addr_Config_Timer + 2) = 44
        Common.ComCmd.ReadMonitorData = True
        HES7120_PV.Define_HES7120_PV.WorkNum = 1
        ' Two loop steps are run before RealTimeData is checked.
        contr.Main_Cycle()
        contr.Main_Cycle()
        Common.ComCmd.ReadMonitorData = False
        Assert.False(Common.ComData_Err)
        Assert.Equal(231US, HES7120_PV.Define_HES7120_PV.RealTimeData(HES7120_PV.Mod_Enum_HES7120_PV.Monitor.母排UA))
        Common.ComCmd.RConfig = True
        Cycle(contr, Function() Common.ComCmd.RConfig)
        Assert.Equal(44US, HES7120_PV.Define_HES7120_PV.BigConfig_Timer.ConfigList(2).IndataValue)
    End Sub

    <Fact>
    Public Sub HES7120PV_Calibration_Sensor4TypeButton_WritesTheVoltageType()
        UseStandIn()
        Dim contr As Common = NewModel("HES7120-PV")
        Dim page As New HES7120_PV.Frm_Calibrate_VoltCurrent
        page.Show()
        ' Choosing RadioButton10 and pressing Button23 queues the value 3 for the word that the
        ' next line computes.
        page.RadioButton10.Checked = True
        page.Button23.PerformClick()
        ' 3 × 40 − 2 = 118 words past Addr_Config_Sensor.
        Dim target As Integer = HES7120_PV.Mod_Enum_HES7120_PV.Addr_Config_Sensor + 3 * 40 - 2
        Assert.Equal(CLng(target), CLng(Common.ComCmd.WriteJZData))
        ' Both password values are set to 0 before the loop runs the queued write, so they match.
        HES7120_PV.Define_HES7120_PV.ModPassword = 0
        HES7120_PV.Define_HES7120_PV.InputPassword = 0
        Cycle(contr, Function() Common.ComCmd.WriteJZData > 0)
        page.Close()
        Assert.Equal(3US, Device.Holding(target))
    End Sub

    <Fact>
    Public Sub HES7120PV_EventLog_NewestRecordFirst()
        UseStandIn()
        NewModel("HES7120-PV")
        Device.Holding(10000) = 2
        Device.Holding(10001) = 0
        ' Two records six words apart (10002 and 10008), both of type 2, with items 1 and 2 in the
        ' low bytes.
        Device.Holding(10002) = (2 << 8) Or 1
        Device.Holding(10002 + 6) = (2 << 8) Or 2
        Assert.True(HES7120_PV.Common_HES7120_PV.ReadEventlog())
        Assert.Equal(2, HES7120_PV.Define_HES7120_PV.EventRecord.Length)
        ' Record 0 carries item 2, which is the second stored record, so the newest record is
        ' listed first.
        Assert.Equal(HES7120_PV.ParaSet_HES7120_PV.AlarmStr_E(2), HES7120_PV.Define_HES7120_PV.EventRecord(0).EventItem)
    End Sub

    <Fact>
    Public Sub HGM7110N_LoadTree_SaveFile_LoadFile()
        Dim contr As Common = NewModel("HGM7110N")
        Dim tv As New TreeView
        contr.LoadTree(tv)
        Assert.True(tv.Nodes("Config").Nodes.ContainsKey("Mains"))
        Dim file As String = Path.Combine(Path.GetTempPath(), "p7x_" & Guid.NewGuid.ToString("N") & ".hgm")
        HGM7100N.Define_7100N.BigConfig_1100.ConfigList(1).IndataValue = 17
        Assert.True(contr.SaveFile(file))
        ' Overwriting with 1 before LoadFile proves that 17 is read back from the file.
        HGM7100N.Define_7100N.BigConfig_1100.ConfigList(1).IndataValue = 1
        Assert.True(contr.LoadFile(file))
        Assert.Equal(17US, HGM7100N.Define_7100N.BigConfig_1100.ConfigList(1).IndataValue)
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub HGM7110N_MainCycle_ReadsTheConfiguration()
        UseStandIn()
        Dim contr As Common = NewModel("HGM7110N")
        Device.Holding(HGM7100N.Mod_Enum_7100N.Addr_Config_1100 + 3) = 21
        ' The low byte is the first character: &H61 gives "a" and &H7C gives "|".
        Device.Holding(HGM7100N.Mod_Enum_7100N.Addr_Config_4700 + 50) = &H7C61   ' cloud password "a|"
        ' Past the loop's reset step (case 1 clears every request), as when a user asks later.
        HGM7100N.Define_7100N.WorkNum = 1
        Common.ComCmd.RConfig = True
        Cycle(contr, Function() Common.ComCmd.RConfig)
        Assert.Equal(21US, HGM7100N.Define_7100N.BigConfig_1100.ConfigList(3).IndataValue)
        Assert.Equal("a|", HGM7100N.Define_7100N.Config_string.云服务密码)
    End Sub

    <Fact>
    Public Sub HGM7110N_EveryTreeNode_OpensAPage_ShowingTheConfiguration()
        Dim contr As Common = NewModel("HGM7110N")
        Dim tv As New TreeView
        contr.LoadTree(tv)
        HGM7100N.Define_7100N.BigConfig_1100.ConfigList(0).IndataValue = 12
        ' The large pages first: under Mono each page opens more slowly the more pages came before.
        Dim pages As New Dictionary(Of String, Type) From {{"GenStatus", GetType(HGM7100N.Frm_GenStatus)}, {"UserPage", GetType(HGM7100N.Frm_UserPage_HGM7100N)}, {"TimeAdjust", GetType(HGM7100N.Frm_TimeAdjust)}}
        For Each key As String In pages.Keys
            OpenNode(contr, tv, key)
            Assert.IsType(pages(key), Common.fr)
        Next
        ' Every child and grandchild of every root; the three pages checked above are skipped.
        For Each node As TreeNode In tv.Nodes.Cast(Of TreeNode).SelectMany(Function(r) r.Nodes.Cast(Of TreeNode).SelectMany(Function(c) {c}.Concat(c.Nodes.Cast(Of TreeNode)))).ToArray
            If pages.ContainsKey(node.Name) Then Continue For
            OpenNode(contr, tv, node.Name)
            Assert.True(Common.fr IsNot Nothing AndAlso Common.fr.Visible, node.Name)
        Next
        OpenNode(contr, tv, "Timer")
        ' The value 12 set before opening must show in the Timer page's first editor.
        Assert.Equal(12L, DirectCast(Common.fr, HGM7100N.Frm_Timer).EditConfig_1.CValue)
        Common.fr.Close()
    End Sub

    <Fact>
    Public Sub HGM7110N_InTheProgram_CtrlJCtrlZ_ShowsTheCalibrationNode_AndItsPage()
        Dim f As HGM9X00.FrmMain = New StartProbe().MainWindow()
        ' Setting Frm_MDI to the main window puts opened pages under it; it is reset to Nothing at
        ' the end so the next OpenNode builds a fresh container.
        Common.Frm_MDI = f
        ' What the HGM7110N menu item does once its question is answered.
        HGM9X00.Define.InitValue(0) = "HGM7110N"
        HGM9X00.Define.InitValue(1) = "0"
        HGM9X00.Define.CurrentContr = NewModel("HGM7110N")
        HGM9X00.Define.CurrentContr.LoadTree(f.TreeView1)
        ' OnKeyPress is protected, so it is reached through reflection; Chr(10) and Chr(26) are
        ' the characters that Ctrl+J and Ctrl+Z produce.
        Dim press As Action(Of Char) = Sub(c) GetType(Form).GetMethod("OnKeyPress", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f, {New KeyPressEventArgs(c)})
        press(Chr(10)) : press(Chr(26))
        Assert.Equal("DataAdjust", f.TreeView1.SelectedNode.Name)
        Assert.IsType(Of HGM7100N.Frm_Calibrate_VoltCurrent)(Common.fr)
        Common.fr.Close()
        Common.Frm_MDI = Nothing
    End Sub

    <Fact>
    Public Sub HGM7110N_StatusPage_ShowsLiveValuesFromTheController()
        UseStandIn()
        Dim contr As Common = NewModel("HGM7110N")
        ' The speed word sits at Addr_Monitor plus RTONO.SPEED.
        Device.Holding(HGM7100N.Mod_Enum_7100N.Addr_Monitor + HGM7100N.Define_7100N.RTONO.SPEED) = 1500
        ' Word 1 of the shutdown alarms, bit 0: emergency stop.
        Device.Holding(HGM7100N.Define_7100N.AlarmStartRTB.ShutDown0_Start + 1) = 1
        Dim page As New HGM7100N.Frm_GenStatus
        page.Show()
        ' Showing the page by itself sets ReadMonitorData, and closing it clears the flag again
        ' (checked at the end of the test).
        Assert.True(Common.ComCmd.ReadMonitorData)
        HGM7100N.Define_7100N.WorkNum = 1
        contr.Main_Cycle()
        ' Messages are pumped for 1.2 s so the page's timer can tick on this thread and refresh
        ' its labels from the data read by Main_Cycle.
        Dim t As Date = Now.AddMilliseconds(1200)
        While Now < t
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Assert.Equal("1500 r/min", page.Label9.Text)
        ' Word 1, bit 0 is the 16 bits of word 0 plus 0, which gives index 16 of ShutDown0_E; it
        ' appears as the first item in ListBox1.
        Assert.Equal(HGM7100N.ParaSet_7100N.ShutDown0_E(16), page.ListBox1.Items(0).ToString)
        ' The mains-capable HGM7120N names input 1's mains function (15, mains closed status).
        Common.ContrConfigName = "HGM7120N"
        HGM7100N.Define_7100N.BigConfig_2500.ConfigList(HGM7100N.Define_7100N.Parade_2500.U10Function_Input1).ModValue = 15
        t = Now.AddMilliseconds(1200)
        While Now < t
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Assert.Equal("15 Aux Mains Closed", page.Label56.Text)
        Common.ContrConfigName = "HGM7110N"
        page.Close()
        Assert.False(Common.ComCmd.ReadMonitorData)
        ' The alarm word is cleared so that later tests in the class do not find a shutdown alarm
        ' on the device.
        Device.Holding(HGM7100N.Define_7100N.AlarmStartRTB.ShutDown0_Start + 1) = 0
    End Sub

    <Fact>
    Public Sub HGM7110N_EventLogPage_ListsTheRecordsReadFromTheController()
        UseStandIn()
        Dim contr As Common = NewModel("HGM7110N")
        Device.Holding(10000) = 2
        Device.Holding(10001) = 0
        ' Here records lie four words apart (10002 and 10006); row 0 shows item 2, the newer
        ' record.
        Device.Holding(10002) = (1 << 8) Or 1
        Device.Holding(10002 + 4) = (1 << 8) Or 2
        Dim page As New HGM7100N.Frm_Event1
        page.Show()
        Assert.True(HGM7100N.Common_7100N.ReadEventlog())
        Assert.Equal(2, page.DataGridView1.RowCount)
        Assert.Equal(HGM7100N.ParaSet_7100N.EventShutDown_E(2), page.DataGridView1.Item(2, 0).Value)
        page.Close()
        ' The clear the page's button asks for runs while the loop is monitoring too.
        Device.Holding(HGM7100N.Mod_Enum_7100N.Addr_Config_1600 + 3) = HGM7100N.Define_7100N.ContrPassword
        Common.ComCmd.ReadMonitorData = True
        HGM7100N.Define_7100N.WorkNum = 1
        Common.ComCmd.ClrEventLog = True
        Cycle(contr, Function() Common.ComCmd.ClrEventLog)
        Common.ComCmd.ReadMonitorData = False
        Assert.Equal(0US, Device.Holding(10000))
    End Sub

    <Fact>
    Public Sub HGM7110N_AlarmData_ReadsTheRecordsAndTheirDetail()
        UseStandIn()
        NewModel("HGM7110N")
        Device.Holding(30000) = 1
        Device.Holding(30001) = 0
        ' Record 0 carries its type and item in the third word of its block: type 1, item 3.
        Device.Holding(30002 + 2) = (1 << 8) Or 3
        ' The detail block of that record: a count, then 25-word rows from its address + 6.
        Device.Holding(30002) = 1
        ' 30002 + 6 + 20: the first detail row starts 6 words past the address, and word 20 of
        ' that row is 转速, read back as "1480".
        Device.Holding(30002 + 6 + 20) = 1480
        Dim page As New HGM7100N.Frm_DataAnlysis
        page.Show()
        Assert.True(HGM7100N.Common_7100N.ReadMoreEventlog_Big())
        Assert.Equal(1, page.DataGridView1.RowCount)
        Assert.Equal(HGM7100N.ParaSet_7100N.EventShutDown_E(3), page.DataGridView1.Item(2, 0).Value)
        page.Close()
        Assert.True(HGM7100N.Common_7100N.ReadMoreEventlog_Small(HGM7100N.Define_7100N.EventRecord(0).MoreEvent_SmallAddr))
        Assert.Equal("1480", HGM7100N.Define_7100N.MoreEventRecord(0).转速)
    End Sub

    <Fact>
    Public Sub HGM7110N_Calibration_ResetButton_WritesTheFactorsToTheController()
        UseStandIn()
        Dim contr As Common = NewModel("HGM7110N")
        Device.Holding(HGM7100N.Mod_Enum_7100N.Addr_Config_1600 + 3) = HGM7100N.Define_7100N.ContrPassword
        ' The factor word starts at 0, so 1000 afterwards can only come from the reset.
        Device.Holding(HGM7100N.Mod_Enum_7100N.Addr_Adjust_9000 + 1) = 0
        Common.ComCmd.WriteJZData = 0
        Dim page As New HGM7100N.Frm_Calibrate_VoltCurrent
        page.Show()
        page.Button28.PerformClick()
        ' Button28 only queues the address Addr_Adjust_9000 + 1; one Main_Cycle step writes the
        ' factors there and clears WriteJZData.
        Assert.Equal(1 + HGM7100N.Mod_Enum_7100N.Addr_Adjust_9000, CInt(Common.ComCmd.WriteJZData))
        contr.Main_Cycle()
        page.Close()
        Assert.Equal(0, CInt(Common.ComCmd.WriteJZData))
        Assert.Equal(1000US, Device.Holding(HGM7100N.Mod_Enum_7100N.Addr_Adjust_9000 + 1))
    End Sub

    <Fact>
    Public Sub HGM7110N_UserPageEditor_ItsPagesHoldTheLayoutItsFileSaves_AndTakeADroppedItem()
        NewModel("HGM7110N")
        ' An alarm page, a user-information page, then a page with the status row and two half-row items.
        Dim layout(59) As UInt16
        layout(0) = &HFF00 : layout(5) = &HFE00 : layout(10) = &H100 : layout(11) = &HC0D
        layout.CopyTo(HGM7100N.UserPageDefine_HGM7100N.UserPageData, 0)
        Dim page As New HGM7100N.Frm_UserPage_HGM7100N
        page.Show()
        ' The theme's panels are filled from the data on the page's first timer tick.
        page.ComboBox1.SelectedIndex = 2
        Dim t As Date = Now.AddMilliseconds(800)
        While Now < t
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        ' Three pages, then the empty page that adds a new one.
        Assert.Equal(4, page.FlowLayoutPanel2.Controls.Count)
        ' The data is cleared and then rebuilt from the panels, so equality proves the panels hold
        ' the whole layout.
        Array.Clear(HGM7100N.UserPageDefine_HGM7100N.UserPageData, 0, 60)
        page.DataToArray(page.FlowLayoutPanel2)
        Assert.Equal(layout, HGM7100N.UserPageDefine_HGM7100N.UserPageData)
        ' A page added with the empty page's button, then an item dropped on its first cell.
        Dim raise As Action(Of Control, String, EventArgs) = Sub(c, name, ev) GetType(Control).GetMethod(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(c, {ev})
        ' Controls(3) is the empty page; after its click the new page takes position 3, which the
        ' next line relies on.
        raise(CType(page.FlowLayoutPanel2.Controls(3), HGM7100N.DefinePage_HGM7100N).PicNewPage, "OnClick", EventArgs.Empty)
        Dim added As HGM7100N.DefinePage_HGM7100N = CType(page.FlowLayoutPanel2.Controls(3), HGM7100N.DefinePage_HGM7100N)
        Dim item As New HGM7100N.DefineRow_HGM7100N(HGM7100N.Enum_NodeType.HalfRow_Str) With {.NodeIndex = 12}
        ' The drop point is given in screen coordinates, 5 pixels into the table, which falls on
        ' its first cell.
        Dim at As Point = added.TableLayoutPanel1.PointToScreen(New Point(5, 5))
        raise(added.TableLayoutPanel1, "OnDragDrop", New DragEventArgs(New DataObject(item), 0, at.X, at.Y, DragDropEffects.Copy, DragDropEffects.Copy))
        page.DataToArray(page.FlowLayoutPanel2)
        ' The added page is the fourth, so it starts at word 3 × 5 = 15; NodeIndex 12 in the high
        ' byte gives 12 << 8 = &HC00.
        Assert.Equal(&HC00US, HGM7100N.UserPageDefine_HGM7100N.UserPageData(15))
        page.Close()
    End Sub

    <Fact>
    Public Sub HGM7110N_MainCycle_WritesTheConfiguration()
        UseStandIn()
        Dim contr As Common = NewModel("HGM7110N")
        ' The controller already holds this configuration but for one value, so only that one is
        ' sent (over TCP the loop waits 0.1 s before each write).
        For Each f As Reflection.FieldInfo In GetType(HGM7100N.Define_7100N).GetFields().Where(Function(x) x.FieldType Is GetType(HGM7100N.BigConfig))
            ' Every public BigConfig field of Define_7100N is copied to the device address by
            ' address, so the device then differs from the program only in the values changed
            ' below.
            For Each c As HGM7100N.Config In CType(f.GetValue(Nothing), HGM7100N.BigConfig).ConfigList
                Device.Holding(c.Address) = c.IndataValue
            Next
        Next
        Device.Holding(HGM7100N.Mod_Enum_7100N.Addr_Config_1600 + 3) = HGM7100N.Define_7100N.ContrPassword
        HGM7100N.Define_7100N.BigConfig_1600.ConfigList(3).IndataValue = HGM7100N.Define_7100N.ContrPassword
        HGM7100N.Define_7100N.BigConfig_1100.ConfigList(5).IndataValue = 33
        HGM7100N.Define_7100N.WorkNum = 1
        Common.ComCmd.WConfig = True
        Cycle(contr, Function() Common.ComCmd.WConfig)
        Assert.Equal(33US, Device.Holding(HGM7100N.Mod_Enum_7100N.Addr_Config_1100 + 5))
    End Sub

    <Fact>
    Public Sub HGM7220N_EveryTreeNode_OpensAPage_AndSaveLoadRoundTrips()
        Dim contr As Common = NewModel("HGM7220N")
        Dim tv As New TreeView
        contr.LoadTree(tv)
        For Each key As String In {"Module", "Mains", "Timer", "Input", "Output", "NetWork", "Control", "TimeAdjust"}
            ' Keys that this model's tree does not contain are skipped instead of making OpenNode
            ' throw.
            If tv.Nodes.Find(key, True).Length = 0 Then Continue For
            OpenNode(contr, tv, key)
            Assert.True(Common.fr.Visible, key)
        Next
        Common.fr.Close()
        Dim file As String = Path.Combine(Path.GetTempPath(), "p7x_" & Guid.NewGuid.ToString("N") & ".hgm")
        HGM7200N.Define_7200N.BigConfig_1100.ConfigList(2).IndataValue = 19
        Assert.True(contr.SaveFile(file))
        HGM7200N.Define_7200N.BigConfig_1100.ConfigList(2).IndataValue = 1
        Assert.True(contr.LoadFile(file))
        Assert.Equal(19US, HGM7200N.Define_7200N.BigConfig_1100.ConfigList(2).IndataValue)
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub HGM7220N_StatusPage_ShowsLiveValuesFromTheController()
        UseStandIn()
        Dim contr As Common = NewModel("HGM7220N")
        ' For this model the speed word is Addr_Monitor + 94, read from Mod_Enum_7100N of the
        ' HGM7200N namespace.
        Device.Holding(HGM7200N.Mod_Enum_7100N.Addr_Monitor + 94) = 1500
        Dim page As New HGM7200N.Frm_GenStatus
        page.Show()
        Assert.True(Common.ComCmd.ReadMonitorData)
        HGM7200N.Define_7200N.WorkNum = 1
        contr.Main_Cycle()
        Dim t As Date = Now.AddMilliseconds(1200)
        While Now < t
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Assert.Equal("1500 r/min", page.Label9.Text)
        page.Close()
        Assert.False(Common.ComCmd.ReadMonitorData)
    End Sub

    <Fact>
    Public Sub HGM7220N_Calibration_DcVoltageButton_RefusesAFactorOutOfRange()
        NewModel("HGM7220N")
        Common.ComCmd.WriteJZData = 0
        Dim page As New HGM7200N.Frm_Calibrate_VoltCurrent
        page.Show()
        ' Coefficient 18 is 1000 and reading 96 is 240; the page's timer must copy them into its
        ' display before the button is pressed.
        HGM7200N.Define_7200N.JZSJData(18) = 1000
        HGM7200N.Define_7200N.RealTimeData(96) = 240
        ' The refused factor shows a message box, and this timer closes it.
        Dim closer As New Timer With {.Interval = 100}
        AddHandler closer.Tick, Sub()
                                    For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray
                                        If f.GetType.Name.Contains("MessageBox") Then f.Close()
                                    Next
                                End Sub
        closer.Start()
        ' The timer fills the readings; 24.0 V entered against a reading of 240 is a factor of 1000.
        Dim t As Date = Now.AddMilliseconds(1500)
        While Now < t
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        page.NumericUpDown19.Value = 24
        page.Button19.PerformClick()
        Assert.Equal(18 + &H2328, CInt(Common.ComCmd.WriteJZData))  ' coefficient 18 at Addr_Adjust_9000 (&H2328)
        Assert.Equal(1000L, HGM7200N.Define_7200N.JZDataBuf(0))
        ' 48.0 V against the same reading is twice the factor: refused, nothing new is queued.
        Common.ComCmd.WriteJZData = 0
        page.NumericUpDown19.Value = 48
        page.Button19.PerformClick()
        closer.Stop()
        Assert.Equal(0, CInt(Common.ComCmd.WriteJZData))
        page.Close()
    End Sub

    <Fact>
    Public Sub HGM7220N_OverTheCloud_ReadsABlockThroughTheCloudServer()
        UseStandIn()
        NewModel("HGM7220N")
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start()
        Dim port As Integer = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
        Device.StartCloud(port)
        ' &H44C is 1100, so word &H44C + 2 is entry 2 of BigConfig_1100, which the cloud read must
        ' return.
        Mod_HTTP.YunMaoID = "1"
        Mod_HTTP.CloudServer_URL = "http://127.0.0.1:" & port & "/"
        Device.Holding(&H44C + 2) = 23
        ' As in the program, the answer is handed to the window's thread while the link waits.
        Threading.SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
        Common.ComStyle = Common.ComType.RT_CloudServer
        Try
            Assert.True(HGM7200N.Define_7200N.BigConfig_1100.ReadConfig())
        Finally
            ' The style is restored in Finally so that later tests poll over TCP again even if
            ' ReadConfig throws.
            Common.ComStyle = 3
        End Try
        Assert.Equal(23US, HGM7200N.Define_7200N.BigConfig_1100.ConfigList(2).IndataValue)
    End Sub

    <Fact>
    Public Sub HGM7220N_DigitalInputsPage_ItsBoxesStandApart()
        Dim contr As Common = NewModel("HGM7220N")
        Dim tv As New TreeView
        contr.LoadTree(tv)
        HGM7200N.Define_7200N.BigConfig_2500.ConfigList(0).IndataValue = 28
        HGM7200N.Define_7200N.BigConfig_2500.ConfigList(15).IndataValue = 26
        OpenNode(contr, tv, "Input")
        ' Each list box and delay bar, placed in page coordinates as its .resx puts it.
        Dim boxes As New List(Of Rectangle)
        Dim walk As Action(Of Control, Point) = Nothing
        ' Each child's offset is added to its parent's origin, so all rectangles are in the page's
        ' coordinates and can be compared with one another.
        walk = Sub(c, origin)
                   For Each k As Control In c.Controls
                       Dim at As New Point(origin.X + k.Left, origin.Y + k.Top)
                       If TypeOf k Is ComboBox OrElse TypeOf k Is TrackBar Then boxes.Add(New Rectangle(at, k.Size))
                       walk(k, at)
                   Next
               End Sub
        walk(Common.fr, Point.Empty)
        ' A configuration read later has input 2's function moved to input 1: the page reloads it, and closing keeps it.
        HGM7200N.Define_7200N.BigConfig_2500.ConfigList(0).IndataValue = 26
        HGM7200N.Define_7200N.BigConfig_2500.ConfigList(15).IndataValue = 0
        Dim closer As New Timer With {.Interval = 100}
        AddHandler closer.Tick, Sub() Application.OpenForms.Cast(Of Form).Where(Function(f) f.GetType.Name.Contains("MessageBox")).ToList.ForEach(Sub(f) f.Close())
        closer.Start()
        HGM7200N.Define_7200N.ReadValueFlag = True
        ' Toggling Enabled off and on while ReadValueFlag is set is what makes the page reload the
        ' configuration; the flag is cleared straight afterwards so later pages do not reload.
        Common.fr.Enabled = False : Common.fr.Enabled = True
        HGM7200N.Define_7200N.ReadValueFlag = False
        closer.Stop()
        Common.fr.Close()
        Assert.Equal(26US, HGM7200N.Define_7200N.BigConfig_2500.ConfigList(0).IndataValue)
        Assert.Equal(0US, HGM7200N.Define_7200N.BigConfig_2500.ConfigList(15).IndataValue)
        ' 42 boxes, checked pairwise: 42 × 41 / 2 = 861 pairs, none of which may overlap.
        Assert.Equal(42, boxes.Count)
        For i As Integer = 0 To boxes.Count - 1
            For j As Integer = i + 1 To boxes.Count - 1
                Assert.False(boxes(i).IntersectsWith(boxes(j)), boxes(i).ToString & " " & boxes(j).ToString)
            Next
        Next
    End Sub

    <Fact>
    Public Sub HGM7220N_MaintenancePage_WithNoStoredDate_KeepsTheWarningTime()
        Dim contr As Common = NewModel("HGM7220N")
        Dim tv As New TreeView
        contr.LoadTree(tv)
        ' A reset configuration: month and day 0.
        HGM7200N.Define_7200N.BigConfig_1900.ConfigList(95).IndataValue = 0
        HGM7200N.Define_7200N.BigConfig_1900.ConfigList(96).IndataValue = 0
        HGM7200N.Define_7200N.BigConfig_1900.ConfigList(82).IndataValue = 33
        ' Opening the page with month and day 0 can raise a message box, so the timer runs only
        ' around OpenNode.
        Dim closer As New Timer With {.Interval = 100}
        AddHandler closer.Tick, Sub() Application.OpenForms.Cast(Of Form).Where(Function(f) f.GetType.Name.Contains("MessageBox")).ToList.ForEach(Sub(f) f.Close())
        closer.Start()
        OpenNode(contr, tv, "Maintenance")
        closer.Stop()
        Common.fr.Close()
        Assert.Equal(33US, HGM7200N.Define_7200N.BigConfig_1900.ConfigList(82).IndataValue)
    End Sub

    <Fact>
    Public Sub HGM7220N_LanguagePack_WriteSendsEachLineOnce()
        UseStandIn()
        Dim contr As Common = NewModel("HGM7220N")
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start()
        Dim port As Integer = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
        ' The second argument gives this device a USB link on a new port, and IGMP6_USB points the
        ' USB layer at it.
        Device.Start(0, port)                                  ' the USB link (the pack is written over USB only)
        Environment.SetEnvironmentVariable("IGMP6_USB", "127.0.0.1:" & port)
        Device.Holding(HGM7200N.Mod_Enum_7100N.Addr_Config_1600 + 3) = HGM7200N.Define_7200N.ContrPassword
        Dim pack As String = Path.Combine(Path.GetTempPath(), "p7x_" & Guid.NewGuid.ToString("N") & ".lang")
        ' A two-line pack written as Unicode text.
        File.WriteAllLines(pack, {"Pack 7220", "Line2"}, Text.Encoding.Unicode)
        Dim page As New HGM7200N.Frm_Translate
        page.Show()
        Common.ComStyle = 2 : Common.USB_Com = True
        Try
            ' The pack as 语言选择 loads it (its reference file lies beside iGMP6.exe, not the test host).
            page.GetType().GetMethod("FillDataGridView", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(page, {pack, 2})
            page.Button4.Enabled = True
            page.Button4.PerformClick()                        ' 写入
            ' WorkNum 11 and a cleared ReadUnicode put the loop at the step that sends the pack;
            ' the cycle ends when WriteLangString clears.
            HGM7200N.Define_7200N.WorkNum = 11
            Common.ComCmd.ReadUnicode = False
            Cycle(contr, Function() Common.ComCmd.WriteLangString)
        Finally
            Common.ComStyle = 3 : Common.USB_Com = False
            page.Close()
            File.Delete(pack)
        End Try
        Dim at As UInteger = CUInt(HGM7200N.Mod_Enum_7100N.mainotherString_Addr)
        ' Each line is padded to 22 characters and stored one character per address, so the two
        ' lines fill exactly addresses at to at + 43.
        Assert.Equal("Pack 7220".PadRight(22) & "Line2".PadRight(22), New String(Enumerable.Range(0, 44).Select(Function(i) ChrW(Device.Bytes(CUInt(at + i)))).ToArray))
        ' Nothing is stored at at + 44, so no line was sent a second time after the two.
        Assert.False(Device.Bytes.ContainsKey(at + 44UI))
    End Sub
End Class
