Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports NorleNix
Imports HGM400N
Imports Xunit

''' <summary>
''' Parts HGM400N (HGM410N/HGM420N), HGM4000N and HGM4100LT, through the model
''' classes as FrmMain creates them. The polling loop talks to the controller stand-in over the
''' USB-HID stand-in (the 400N loop's links are serial and USB).
''' </summary>
Public Class Part400Tests

    Private Shared Device As StandIn.ControllerDevice

    ''' <summary>One controller stand-in for the class, on a free port, reached through the USB link.</summary>
    Private Shared Sub UseStandIn()
        If Device Is Nothing Then
            Dim l As New TcpListener(IPAddress.Loopback, 0)
            l.Start()
            Dim port As Integer = CType(l.LocalEndpoint, IPEndPoint).Port
            l.Stop()
            Device = New StandIn.ControllerDevice("HGM400N", 20)
            Device.Start(0, port)
            Environment.SetEnvironmentVariable("IGMP6_USB", "127.0.0.1:" & port)
            ' The USB stand-in keeps the link it opened for an earlier test class: drop it, so that it
            ' connects to this class's device.
            Dim client = GetType(USB_HID_HPM6).GetField("Client", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static)
            ' If the field does not exist, nothing is reset.
            If client IsNot Nothing Then client.SetValue(Nothing, Nothing)
        End If
        ' The flags and pending commands are reset on every call, because each test leaves the
        ' shared Common state as it finished.
        Common.USB_Com = True
        Common.Com_Err = False
        Common.ComData_Err = False
        ' No request left from another test; the module's password is the program's, so no step asks for it.
        Common.ComCmd.WriteJZData = 0
        Common.ComCmd.RemoteControl = 0
        Common.ComCmd.RConfig = False
        Common.ComCmd.WConfig = False
        Common.ComCmd.ReadEventLog = False
        Common.ComCmd.ClrEventLog = False
        Device.Holding(Addr_Config_1000 + Config_1000.口令) = ContrPassword
        ' A test whose link failed would meet the program's failure message boxes: stop here instead.
        Assert.True(ReadWriteData(Common.ModAddr, 3, 0, 1), "controller stand-in not reached over the USB link")
    End Sub

    ''' <summary>Runs the model's polling loop (at most 30 steps) until the request is done.</summary>
    Private Shared Sub Cycle(ByVal contr As Common, ByVal pending As Func(Of Boolean))
        ' Pending is checked after each step, so the loop stops as soon as the request is done. If
        ' it is still pending after 30 steps, the method returns quietly and the test's own
        ' assertion reports it.
        For i As Integer = 1 To 30
            contr.Main_Cycle()
            If Not pending() Then Exit For
        Next
    End Sub

    ''' <summary>Lets the page's refresh timer run (at most 3 s) until the label shows the text.</summary>
    Private Shared Sub WaitForTick(ByVal lbl As Label, ByVal text As String)
        ' Sleeping and calling DoEvents lets the page's timer tick on this thread. A timeout
        ' returns without failing, and the caller's assertion reports it.
        Dim until As Date = Now.AddSeconds(3)
        While lbl.Text <> text AndAlso Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        End While
    End Sub

    Private Shared Function NewModel(ByVal name As String) As Common
        ' English texts are chosen so that strings such as "Manual Stop" and "r/min" match.
        Common.Language = Common._Language.English
        ' Two names get one model class and one name gets another; every other name falls to the
        ' default class.
        Select Case name
            Case "HGM4010N/NC/CAN", "HGM4020N/NC/CAN" : Return New HGM4000N.HGM4000N(name, True)
            Case "HGM4100LT" : Return New HGM4100LT.HGM4100LT(name, True)
            Case Else : Return New HGM400N.HGM400N(name, True)
        End Select
    End Function

    Private Shared Sub OpenNode(ByVal contr As Common, ByVal tv As TreeView, ByVal key As String)
        ' The container is recreated when absent or disposed, since an earlier test may have
        ' closed it.
        If Common.Frm_MDI Is Nothing OrElse Common.Frm_MDI.IsDisposed Then
            Common.Frm_MDI = New Form With {.IsMdiContainer = True}
            Common.Frm_MDI.Show()
        End If
        ' Find searches all levels and the first match is taken; a key with no node leaves an
        ' empty array, and indexing it throws.
        Dim node As TreeNode = tv.Nodes.Find(key, True)(0)
        ' The tree's handler is called directly with a made-up event instead of selecting the
        ' node.
        contr.TreeViewEvents(New TreeViewEventArgs(node))
    End Sub

    <Fact>
    Public Sub NewModels_LoadTree_MainsOnlyForTheMainsModels()
        Dim tv As New TreeView
        NewModel("HGM420N").LoadTree(tv)
        Assert.True(tv.Nodes("Config").Nodes.ContainsKey("Mains"))
        Assert.True(tv.Nodes("Config").Nodes("Sensor").Nodes.ContainsKey("LevelSensor"))
        ' The same TreeView is reloaded, so the False on the next line depends on LoadTree
        ' replacing the earlier nodes.
        NewModel("HGM410N").LoadTree(tv)
        Assert.False(tv.Nodes("Config").Nodes.ContainsKey("Mains"))
        NewModel("HGM4020N/NC/CAN").LoadTree(tv)
        Assert.True(tv.Nodes("Config").Nodes.ContainsKey("Mains"))
        NewModel("HGM4100LT").LoadTree(tv)
        Assert.True(tv.Nodes("Monitor").Nodes.ContainsKey("GenStatus"))
    End Sub

    <Fact>
    Public Sub EveryTreeNode_OpensAPage()
        Dim contr As Common = NewModel("HGM420N")
        Dim tv As New TreeView
        contr.LoadTree(tv)
        For Each key As String In {"Module", "Mains", "Gens", "Timer", "Engine", "Load", "Switch", "TemperatureSensor", "PressureSensor",
                                   "LevelSensor", "FlexibleSensor", "Input", "Output", "Scheduled Run", "Scheduled Not Run", "Maintenance",
                                   "GenStatus", "Electricity Display", "EventLog", "TimeAdjust"}
            ' Each page replaces Common.fr; only the last one is closed after the loop.
            OpenNode(contr, tv, key)
            Assert.True(Common.fr.Visible, key)
        Next
        Common.fr.Close()
    End Sub

    <Fact>
    Public Sub TimerPage_ShowsTheValue_AndItsEditReachesTheConfiguration()
        Dim contr As Common = NewModel("HGM410N")
        Dim tv As New TreeView
        contr.LoadTree(tv)
        ' The stored value is set before the page opens, so the page must load it; closing the
        ' page writes the edited value back.
        BigConfig_1000.ConfigList(Config_1000.开机延时).IndataValue = 7
        OpenNode(contr, tv, "Timer")
        Dim page As Frm_Timer = DirectCast(Common.fr, Frm_Timer)
        Assert.Equal(7L, page.EditConfig_1.CValue)
        page.EditConfig_1.CValue = 9
        page.Close()
        Assert.Equal(9US, BigConfig_1000.ConfigList(Config_1000.开机延时).IndataValue)
    End Sub

    <Fact>
    Public Sub WrittenPage_ShowsTheValue_AndItsEditReachesTheConfiguration()
        Dim contr As Common = NewModel("HGM420N")
        Dim tv As New TreeView
        contr.LoadTree(tv)
        BigConfig_1000.ConfigList(Config_1000.市电正常延时).IndataValue = 12
        OpenNode(contr, tv, "Mains")
        ' The first EditConfig_ inside the page's first child control is used.
        Dim edit As UserControl.EditConfig_ = Common.fr.Controls(0).Controls.OfType(Of UserControl.EditConfig_).First
        Assert.Equal(12L, edit.CValue)
        edit.CValue = 15
        Common.fr.Close()
        Assert.Equal(15US, BigConfig_1000.ConfigList(Config_1000.市电正常延时).IndataValue)
    End Sub

    <Fact>
    Public Sub LevelSensorPage_ACurveTypeOutOfItsList_LeavesTheOtherFieldsShownAndEdited()
        Dim contr As Common = NewModel("HGM420N")
        Dim tv As New TreeView
        contr.LoadTree(tv)
        ' A stored curve type past the list (99) gets a message; the other fields still load and save.
        BigConfig_1000.ConfigList(83).IndataValue = 99
        BigConfig_1000.ConfigList(31).IndataValue = 12
        ' While a message box is open, the timer still ticks and closes any form whose type name
        ' contains "MessageBox", so opening the page does not block.
        Dim closer As New Timer With {.Interval = 100}
        AddHandler closer.Tick, Sub()
                                    For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray
                                        If f.GetType.Name.Contains("MessageBox") Then f.Close()
                                    Next
                                End Sub
        closer.Start()
        OpenNode(contr, tv, "LevelSensor")
        Dim page As Frm_LevelSensor_4000N = DirectCast(Common.fr, Frm_LevelSensor_4000N)
        Dim shown As Long = page.EditConfig_1.CValue
        page.EditConfig_1.CValue = 15
        page.Close()
        closer.Stop()
        Assert.Equal(12L, shown)
        Assert.Equal(15US, BigConfig_1000.ConfigList(31).IndataValue)
        Assert.Equal(99US, BigConfig_1000.ConfigList(83).IndataValue)
    End Sub

    <Fact>
    Public Sub CurveDialog_WritesTheEditedPoints()
        NewModel("HGM410N")
        CurveDefine.Sensor_Type = _Sensor_Type.液位
        CurveDefine.Curve_User = True
        Dim dlg As New Frm_curve
        dlg.Show()
        ' The Y field is taken to be the first NumericUpDown with no decimal places, and the first
        ' button is clicked to commit it.
        Dim y As NumericUpDown = dlg.Controls.OfType(Of NumericUpDown).Where(Function(n) n.DecimalPlaces = 0).First
        y.Value = 77
        dlg.Controls.OfType(Of Button).First.PerformClick()
        Assert.Equal(77US, BigConfig_1101.ConfigList(Config_1101.液位第1个点Y).IndataValue)
    End Sub

    <Fact>
    Public Sub SaveFile_ThenLoadFile_RoundTripsTheConfiguration()
        Dim contr As Common = NewModel("HGM4020N/NC/CAN")
        ' A GUID in the file name keeps test runs from sharing the file.
        Dim file As String = Path.Combine(Path.GetTempPath(), "p400_" & Guid.NewGuid.ToString("N") & ".hgm")
        BigConfig_2000.ConfigList(5).IndataValue = 123
        HGM4000N.Define_4000N.BigConfig_2060.ConfigList(0).IndataValue = 45
        Assert.True(contr.SaveFile(file))
        ' Both values are overwritten, so only LoadFile can bring back 123 and 45.
        BigConfig_2000.ConfigList(5).IndataValue = 1
        HGM4000N.Define_4000N.BigConfig_2060.ConfigList(0).IndataValue = 1
        Assert.True(contr.LoadFile(file))
        Assert.Equal(123US, BigConfig_2000.ConfigList(5).IndataValue)
        Assert.Equal(45US, HGM4000N.Define_4000N.BigConfig_2060.ConfigList(0).IndataValue)
        ' SaveFile returns False for a path that does not end in .hgm.
        Assert.False(contr.SaveFile(Path.ChangeExtension(file, ".txt")))
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub ConvertConfigFile_WritesTheOldFieldsToANewHgm()
        Dim contr As Common = NewModel("HGM410N")
        Dim old As String = Path.Combine(Path.GetTempPath(), "p400_" & Guid.NewGuid.ToString("N") & ".cfg")
        ' Five-character fields from character 11; entry 20 (teeth) is stored /10 in the old file.
        Dim txt As String = "HGM4000000" & "00015" & StrDup(19 * 5, "0") & "00118"
        Assert.True(contr.ConvertConfigFile(old, txt))
        ' The converted file is the old path without its extension plus "_1.hgm".
        Dim saved As String = Path.ChangeExtension(old, Nothing) & "_1.hgm"
        Assert.True(IO.File.Exists(saved))
        Assert.Equal(15US, BigConfig_1000.ConfigList(0).IndataValue)
        Assert.Equal(1180US, BigConfig_1000.ConfigList(20).IndataValue)
        IO.File.Delete(saved)
    End Sub

    <Fact>
    Public Sub MainCycle_ReadsLiveDataAndModuleValuesFromTheController()
        UseStandIn()
        Dim contr As Common = NewModel("HGM420N")
        Device.Holding(Monitor.转速) = 1500
        Device.Holding(Addr_Config_1000 + Config_1000.开机延时) = 33
        Common.ComCmd.ReadMonitorData = True
        ' These counters steer the loop so that this single Main_Cycle reads both the live block
        ' and the module values.
        Define_400N.ReadModdataCount = 6
        Define_400N.WorkNum = 1
        contr.Main_Cycle()
        Assert.False(Common.ComData_Err)
        Assert.Equal(1500US, RealTimeData(Monitor.转速))
        ' Values read from the module land in ModValue, not in IndataValue.
        Assert.Equal(33US, BigConfig_1000.ConfigList(Config_1000.开机延时).ModValue)
        Common.ComCmd.ReadMonitorData = False
    End Sub

    <Fact>
    Public Sub ConfigBlocks_ReadAndWriteTheController_ButNotThePassword()
        UseStandIn()
        NewModel("HGM410N")
        Device.Holding(Addr_Config_1000 + Config_1000.起动次数) = 5
        Assert.True(BigConfig_1000.ReadConfig())
        Assert.Equal(5US, BigConfig_1000.ConfigList(Config_1000.起动次数).IndataValue)
        BigConfig_1000.ConfigList(Config_1000.起动次数).IndataValue = 3
        ' Entry 73 (口令) is written only when IFWriteContrPassword is set.
        IFWriteContrPassword = False
        BigConfig_1000.ConfigList(Config_1000.口令).IndataValue = 4321
        Assert.True(BigConfig_1000.WriteConfig(0, 0))
        Assert.Equal(3US, Device.Holding(Addr_Config_1000 + Config_1000.起动次数))
        ' The register keeps the ContrPassword that UseStandIn stored.
        Assert.NotEqual(4321US, Device.Holding(Addr_Config_1000 + Config_1000.口令))
    End Sub

    <Fact>
    Public Sub EventLog_IsReadAndCleared()
        UseStandIn()
        NewModel("HGM420N")
        ' One event: type 0 (start/stop) item 1 (manual stop), 2024-03-07 08:09:10.
        Device.Holding(Define_400N.EventAddr) = 1
        Device.Holding(Define_400N.EventAddr + 1) = 0
        ' Each of the following words packs two fields, high byte and low byte; for example (7 <<
        ' 8) + 8 = 1800 carries 7 and 8.
        Device.Holding(Define_400N.EventAddr + 2) = &H1
        Device.Holding(Define_400N.EventAddr + 3) = (24 << 8) + 3
        Device.Holding(Define_400N.EventAddr + 4) = (7 << 8) + 8
        Device.Holding(Define_400N.EventAddr + 5) = (9 << 8) + 10
        Assert.True(ReadEventlog())
        Assert.Single(EventRecord)
        Assert.Equal("Manual Stop", EventRecord(0).EventItem)
        Assert.Equal("2024-03-07", EventRecord(0).EventDate)
        Assert.True(ClearEvent())
        ' Clearing sets the event count register back to 0.
        Assert.Equal(0US, Device.Holding(Define_400N.EventAddr))
    End Sub

    <Fact>
    Public Sub StatusPageButton_SwitchesTheControllerCoil()
        UseStandIn()
        Dim contr As Common = NewModel("HGM420N")
        Device.Coils(Fun_05.自动) = False
        ' The command holds the coil index plus 1, so 0 stays free to mean nothing pending; the
        ' loop sets it back to 0 when done.
        Common.ComCmd.RemoteControl = Fun_05.自动 + 1
        Cycle(contr, Function() Common.ComCmd.RemoteControl <> 0)
        Assert.True(Device.Coils(Fun_05.自动))
    End Sub

    <Fact>
    Public Sub CalibrationWrite_ReachesTheController()
        UseStandIn()
        Dim contr As Common = NewModel("HGM410N")
        ' Every entry is &HFFFF except IA系数, so the assertion checks that one register.
        ReDim JZDataBuf(Adjust.总数 - 1)
        For i As Integer = 0 To JZDataBuf.Length - 1
            JZDataBuf(i) = &HFFFF&
        Next
        JZDataBuf(Adjust.IA系数) = 1010
        ' WriteJZData holds the start address of the block to write, and the loop clears it to 0
        ' once the write is done.
        Common.ComCmd.WriteJZData = Addr_Adjust_1084
        Cycle(contr, Function() Common.ComCmd.WriteJZData <> 0)
        Assert.Equal(1010US, Device.Holding(Addr_Adjust_1084 + Adjust.IA系数))
    End Sub

    <Fact>
    Public Sub GenStatusPage_ShowsTheLiveData()
        UseStandIn()
        Dim contr As Common = NewModel("HGM420N")
        Dim tv As New TreeView
        contr.LoadTree(tv)
        Device.Holding(Monitor.转速) = 1480
        OpenNode(contr, tv, "GenStatus")
        ' The page asks for the module values too (ReadModdataCount 6); the live read is enough here.
        Define_400N.ReadModdataCount = 0
        Define_400N.WorkNum = 1
        contr.Main_Cycle()
        Dim page As Frm_GenStatus = DirectCast(Common.fr, Frm_GenStatus)
        ' The label is filled by the page's refresh timer, not by Main_Cycle itself.
        WaitForTick(page.Label9, "1480 r/min")
        Assert.Equal("1480 r/min", page.Label9.Text)
        Assert.True(page.Panel3.Visible)
        page.Close()
    End Sub

    <Fact>
    Public Sub HGM4000N_MainCycle_ReadsTheLongLiveBlock()
        UseStandIn()
        Dim contr As Common = NewModel("HGM4010N/NC/CAN")
        ' Entry 50 above 30 makes the 4000N loop read 107 registers instead of 85.
        Device.Holding(50) = 31
        Device.Holding(100) = 7
        Common.ComCmd.ReadMonitorData = True
        Define_400N.ReadModdataCount = 0
        Define_400N.WorkNum = 1
        contr.Main_Cycle()
        Assert.False(Common.ComData_Err)
        ' A read of 85 registers stops at register 84, so register 100 arrives only when the
        ' 107-register block is read.
        Assert.Equal(7US, RealTimeData(100))
        Common.ComCmd.ReadMonitorData = False
    End Sub

    <Fact>
    Public Sub HGM4100LT_StatusPage_ShowsTheLiveData()
        UseStandIn()
        Dim contr As Common = NewModel("HGM4100LT")
        Dim tv As New TreeView
        contr.LoadTree(tv)
        Device.Holding(Monitor.转速) = 1234
        OpenNode(contr, tv, "GenStatus")
        Assert.IsType(Of HGM4100LT.Frm_GenStatus_4100LT)(Common.fr)
        ' The page asks for the module values too (ReadModdataCount 6); the live read is enough here.
        Define_400N.ReadModdataCount = 0
        Define_400N.WorkNum = 1
        contr.Main_Cycle()
        Dim speed As Label = Common.fr.Controls.Find("Label9", True).OfType(Of Label).First
        WaitForTick(speed, "1234 r/min")
        Assert.Equal("1234 r/min", speed.Text)
        Common.fr.Close()
        ' Closing the status page clears the live-data request.
        Assert.False(Common.ComCmd.ReadMonitorData)
    End Sub

End Class
