Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports NorleNix
Imports Xunit

''' <summary>
''' Parts HGM9530N (/HMB9700) and HGM9700 (the HGM9700 pages its tree opens), through the model
''' class as FrmMain creates it. The polling loop talks to the controller stand-in over Modbus TCP.
''' </summary>
Public Class Part9530Tests

    Private Shared Device As StandIn.ControllerDevice
    Private Shared Client As ModbusTCP

    Private Shared Function NewModel() As HGM9530N.HGM9530N
        Common.Language = Common._Language.English
        Return New HGM9530N.HGM9530N("HGM9530N/HMB9700", True)
    End Function

    ''' <summary>One controller stand-in for the class, on a free port, reached over Modbus TCP.</summary>
    Private Shared Sub UseStandIn()
        If Device Is Nothing Then
            Dim l As New TcpListener(IPAddress.Loopback, 0)
            l.Start()
            Dim port As Integer = CType(l.LocalEndpoint, IPEndPoint).Port
            l.Stop()
            Device = New StandIn.ControllerDevice("HGM9530N", 0, "1.0")
            Device.Start(port)
            Client = New ModbusTCP("127.0.0.1", port)
            Client.Connect()
        End If
        Common.TCPClient = Client
        Common.ModAddr = 1
        Common.ComStyle = 3
        Common.Com_Err = False
        Common.ComData_Err = False
    End Sub

    ''' <summary>Runs the polling loop until the condition no longer holds.</summary>
    Private Shared Sub Cycle(ByVal contr As Common, ByVal pending As Func(Of Boolean))
        For i As Integer = 1 To 40
            contr.Main_Cycle()
            If Not pending() Then Exit For
        Next
    End Sub

    Private Shared Function OpenNode(ByVal contr As Common, ByVal key As String) As Form
        If Common.Frm_MDI Is Nothing OrElse Common.Frm_MDI.IsDisposed Then
            Common.Frm_MDI = New Form With {.IsMdiContainer = True}
            Common.Frm_MDI.Show()
        End If
        Dim tv As New TreeView
        contr.LoadTree(tv)
        contr.TreeViewEvents(New TreeViewEventArgs(tv.Nodes.Find(key, True)(0)))
        Return Common.fr
    End Function

    <Fact>
    Public Sub LoadTree_BuildsTheHMB9700Tree()
        Dim tv As New TreeView
        NewModel().LoadTree(tv)
        Assert.True(tv.Nodes("Config").Nodes("Mains").Nodes.ContainsKey("MainsFrequency"))
        Assert.True(tv.Nodes("Config").Nodes("Expansion").Nodes("AIN24_2").Nodes.ContainsKey("AIN24_2_Sensor24"))
        Assert.True(tv.Nodes("Monitor").Nodes.ContainsKey("EventLog"))
    End Sub

    <Fact>
    Public Sub SaveFile_LoadFile_RoundTripsTheConfiguration()
        Dim contr As HGM9530N.HGM9530N = NewModel()
        Dim file As String = Path.Combine(Path.GetTempPath(), "p9530_" & Guid.NewGuid.ToString("N") & ".hgm")
        HGM9700.Define_9700.BigConfig_Timer.ConfigList(2).IndataValue = 7
        HGM9530N.Mod_PLCReadWrite.PLC_Count = 1
        HGM9530N.Mod_PLCReadWrite.PLC_Logic_Data(0, 5) = 33
        Assert.True(contr.SaveFile(file))
        HGM9700.Define_9700.BigConfig_Timer.ConfigList(2).IndataValue = 0
        HGM9530N.Mod_PLCReadWrite.PLC_Logic_Data(0, 5) = 0
        Assert.True(contr.LoadFile(file))
        Assert.Equal(7, CInt(HGM9700.Define_9700.BigConfig_Timer.ConfigList(2).IndataValue))
        Assert.Equal(33, CInt(HGM9530N.Mod_PLCReadWrite.PLC_Logic_Data(0, 5)))
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub SaveFile_WritesOnlyHgmFiles()
        Dim file As String = Path.Combine(Path.GetTempPath(), "p9530_" & Guid.NewGuid.ToString("N") & ".txt")
        Assert.False(NewModel().SaveFile(file))
        Assert.False(IO.File.Exists(file))
    End Sub

    <Fact>
    Public Sub ConvertConfigFile_TakesMainsAndTimerFromTheOldText()
        Dim contr As HGM9530N.HGM9530N = NewModel()
        Dim dir As String = Path.Combine(Path.GetTempPath(), "p9530_" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(dir)
        ' Fixed-width 5-character fields from character 11: Mains entry 1 is the second field.
        Dim old As String = New String(" "c, 10) & "    0  400" & New String(" "c, 5 * 200)
        Assert.True(contr.ConvertConfigFile(Path.Combine(dir, "old.txt"), old))
        HGM9700.Define_9700.BigConfig_Mains.ConfigList(1).IndataValue = 0
        Assert.True(contr.LoadFile(Path.Combine(dir, "old_1.hgm")))
        Assert.Equal(400, CInt(HGM9700.Define_9700.BigConfig_Mains.ConfigList(1).IndataValue))
        Directory.Delete(dir, True)
    End Sub

    <Fact>
    Public Sub TreeViewEvents_OpensTheHGM9700PageOnTheConfiguration()
        Dim contr As HGM9530N.HGM9530N = NewModel()
        HGM9700.Define_9700.BigConfig_Switch.ConfigList(1).IndataValue = 42
        Dim page As Form = OpenNode(contr, "Switch")
        Assert.IsType(Of HGM9700.Frm_Switch)(page)
        Dim edit As UserControl.EditConfig_ = CType(page.Controls.Find("EditConfig_1", True)(0), UserControl.EditConfig_)
        Assert.Equal(42L, edit.CValue)
        edit.CValue = 55
        page.Close()
        Assert.Equal(55, CInt(HGM9700.Define_9700.BigConfig_Switch.ConfigList(1).IndataValue))

        ' The load-levels page in PF entry (69 = 1), where register 70 holds the kvar share (600 of
        ' a 60 kvar rating at 80 % of 100 kW): opening and closing it keeps that share.
        Dim sync As HGM9700.BigConfig = HGM9700.Define_9700.BigConfig_Sync
        HGM9700.Define_9700.BigConfig_Load.ConfigList(2).IndataValue = 100
        HGM9700.Define_9700.BigConfig_Load.ConfigList(3).IndataValue = 60
        sync.ConfigList(67).IndataValue = 0 : sync.ConfigList(68).IndataValue = 800
        sync.ConfigList(69).IndataValue = 1 : sync.ConfigList(70).IndataValue = 600
        OpenNode(contr, "LoadLevels").Close()
        Assert.InRange(CInt(sync.ConfigList(70).IndataValue), 595, 605)

        ' Mains mode at 50 % of 100 kW with pf 0.80 entered (70 = 375 of 100 kvar): choosing mode 0
        ' (ratings 100 kW / 100 kvar) stores the 37.5 kvar that pf needs, not the pf 0.53.
        sync.ConfigList(75).IndataValue = 100 : sync.ConfigList(76).IndataValue = 100
        HGM9700.Define_9700.BigConfig_Load.ConfigList(3).IndataValue = 100
        sync.ConfigList(67).IndataValue = 1 : sync.ConfigList(68).IndataValue = 500
        sync.ConfigList(69).IndataValue = 1 : sync.ConfigList(70).IndataValue = 375
        page = OpenNode(contr, "LoadLevels")
        CType(page.Controls.Find("ComboBox1", True)(0), ComboBox).SelectedIndex = 0
        page.Close()
        Assert.Equal(375, CInt(sync.ConfigList(70).IndataValue))

        ' Mains power page: the output power limit (77, 110.0 %) and its action (78, Shutdown) load,
        ' and edits to them are stored on close.
        sync.ConfigList(77).IndataValue = 1100 : sync.ConfigList(78).IndataValue = 1
        page = OpenNode(contr, "MainsCurrent")
        edit = CType(page.Controls.Find("EditConfig_3", True)(0), UserControl.EditConfig_)
        Dim action As ComboBox = CType(page.Controls.Find("ComboBox1", True)(0), ComboBox)
        Assert.Equal(1100L, edit.CValue)
        Assert.Equal(1, action.SelectedIndex)
        edit.CValue = 900 : action.SelectedIndex = 0
        page.Close()
        Assert.Equal(900, CInt(sync.ConfigList(77).IndataValue))
        Assert.Equal(0, CInt(sync.ConfigList(78).IndataValue))

        ' Module page: "1" then "g" typed in the first MAC box stores 0x01; the "g" is dropped, not
        ' turned into a "0" (0x10).
        page = OpenNode(contr, "Module")
        Dim mac As Control = page.Controls.Find("MAC1", True)(0)
        mac.Text = ""
        For Each ch As Char In "1g"       ' the characters as the keyboard delivers them (WM_CHAR)
            mac.GetType().GetMethod("WndProc", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(mac, {Message.Create(mac.Handle, &H102, New IntPtr(AscW(ch)), IntPtr.Zero)})
        Next
        page.Close()
        Assert.Equal(1, CInt(HGM9700.Define_9700.BigConfig_Module.ConfigList(11).IndataValue))
    End Sub

    ''' <summary>
    ''' Flexible sensor 15 of the first AIN24 module (Frm_EXPSensor, as TreeViewEvents makes it): a
    ''' stored sensor type past the type list leaves the list without a selection; the page still
    ''' reads the other fields, and closing it stores them back unchanged, keeping the stored type too.
    ''' </summary>
    <Fact>
    Public Sub FlexibleSensorPage_AnOutOfRangeSensorType_KeepsTheSettings()
        NewModel()
        Dim table As HGM9700.BigConfig = HGM9530N.Define_9530N.BigConfig_EXPAIN24_1
        ' Entries 8 to 30 of sensor 15: type (past the list), curve, open action, then four alarms
        ' of enable, set, return, delay and action.
        Dim stored As UShort() = {9, 1, 2, 1, 80, 70, 5, 1, 1, 90, 85, 6, 0, 1, 20, 25, 7, 1, 1, 10, 15, 8, 2}
        Try
            For i As Integer = 0 To stored.Length - 1
                table.ConfigList(8 + i).IndataValue = stored(i)
            Next
            HGM9700.Define_9700.SensorType = HGM9700.Define_9700._SensorType.EXPAIN24_1
            HGM9700.Define_9700.FlexSensor_Num = HGM9700.Define_9700._FlexibleSensor_Num.扩展AIN24可编程传感器15
            ' Disabled first (that direction runs nothing), so that Mono's message box, which disables
            ' and again enables the open forms, cannot rerun the page's EnabledChanged under the box.
            Dim page As New HGM9530N.Frm_EXPSensor With {.Enabled = False}
            Using user As New FrmMainTests.User
                ' Its Load and FormClosed, as showing and closing it would.
                page.GetType().GetMethod("OnLoad", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(page, {EventArgs.Empty})
                page.GetType().GetMethod("OnFormClosed", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(page, {New FormClosedEventArgs(CloseReason.UserClosing)})
                Assert.Empty(user.Boxes)
            End Using
            Assert.Equal(stored, Enumerable.Range(8, stored.Length).Select(Function(i) table.ConfigList(i).IndataValue).ToArray)
        Finally
            For i As Integer = 0 To stored.Length - 1
                table.ConfigList(8 + i).IndataValue = 0
            Next
        End Try
    End Sub

    <Fact>
    Public Sub MainCycle_ReadsTheAlarmStateFromTheController()
        UseStandIn()
        Dim contr As HGM9530N.HGM9530N = NewModel()
        Device.Holding(0) = 1 << 3
        Common.AlarmType = Common._AlarmType.None
        Cycle(contr, Function() Common.AlarmType <> Common._AlarmType.Shutdown)
        Assert.Equal(Common._AlarmType.Shutdown, Common.AlarmType)
        Device.Holding(0) = 0
    End Sub

    <Fact>
    Public Sub MainCycle_SendsTheRemoteStartToTheController()
        UseStandIn()
        Dim contr As HGM9530N.HGM9530N = NewModel()
        Device.Coils(0) = False
        ' Frm_Control's start button asks for command 1, written as coil 0.
        Common.ComCmd.RemoteControl = 1
        Cycle(contr, Function() Common.ComCmd.RemoteControl <> 0)
        Assert.True(Device.Coils(0))
    End Sub

    <Fact>
    Public Sub MainCycle_WritesACalibrationFactorWithTheModulePassword()
        UseStandIn()
        Dim contr As HGM9530N.HGM9530N = NewModel()
        Dim addr As Integer = HGM9700.Mod_Enum_9530N.Addr_Adjust_9000 + 7
        Device.Holding(HGM9700.Mod_Enum_9530N.Addr_Config_Module + 3) = 1234
        HGM9530N.Define_9530N.InputPassword = 1234
        ' As the calibration page's Set button queues mains voltage factor A.
        HGM9530N.Define_9530N.JZDataBuf = New Long() {10455}
        Common.ComCmd.WriteJZData = CUInt(addr)
        Cycle(contr, Function() Common.ComCmd.WriteJZData <> 0)
        Assert.Equal(10455, CInt(Device.Holding(addr)))
    End Sub

    <Fact>
    Public Sub WriteFont_SendsTheGlyphsOfANewNameToTheController()
        UseStandIn()
        NewModel()
        HGM9530N.FontDic.initDic()
        For i As Integer = 1 To 200
            If HGM9530N.FontDic.dic.Count > 0 Then Exit For
            Threading.Thread.Sleep(50)
        Next
        Device.Bytes.Clear()
        ' A module name with a character the controller does not hold yet.
        HGM9530N.Mod_WriteFont.string2Config("机组", HGM9700.Define_9700.BigConfig_Module, 39)
        Assert.True(HGM9530N.Mod_WriteFont.WriteFont())
        Assert.True(Device.Bytes.ContainsKey(&H8020000UI))
    End Sub

    <Fact>
    Public Sub ReadConfig_WriteConfig_GoThroughTheController()
        UseStandIn()
        NewModel()
        Dim timer As HGM9700.BigConfig = HGM9700.Define_9700.BigConfig_Timer
        Device.Holding(HGM9700.Mod_Enum_9530N.Addr_Config_Timer + 2) = 9
        Assert.True(HGM9530N.Common_9530N.ReadConfig(timer, 18))
        Assert.Equal(9, CInt(timer.ConfigList(2).IndataValue))
        timer.ConfigList(2).IndataValue = 11
        Assert.True(HGM9530N.Common_9530N.WriteConfig(timer, 0, 4))
        Assert.Equal(11, CInt(Device.Holding(HGM9700.Mod_Enum_9530N.Addr_Config_Timer + 2)))
    End Sub

    <Fact>
    Public Sub ReadProgram_ReadsTheProgramFromTheControllerThroughTheLoop()
        UseStandIn()
        Dim contr As HGM9530N.HGM9530N = NewModel()
        ' One logic row; its 16 bytes follow the 680 bytes of timers, counters and functions,
        ' two bytes a register, low byte first.
        Device.Holding(40000) = 1
        Device.Holding(40001 + 340) = &H705
        HGM9530N.Mod_PLCReadWrite.PLC_Count = 0
        ' As 读取程序 on the PLC page (HGM9800N's Frm_PLC.Button3) asks.
        Common.ComCmd.ReadPLC = True
        Cycle(contr, Function() Common.ComCmd.ReadPLC)
        Assert.Equal(1, HGM9530N.Mod_PLCReadWrite.PLC_Count)
        Assert.Equal(5, CInt(HGM9530N.Mod_PLCReadWrite.PLC_Logic_Data(0, 0)))
        Assert.Equal(7, CInt(HGM9530N.Mod_PLCReadWrite.PLC_Logic_Data(0, 1)))
    End Sub

    <Fact>
    Public Sub WritePLCData_SendsTheProgramToTheController()
        UseStandIn()
        NewModel()
        HGM9530N.Mod_PLCReadWrite.PLC_Count = 1
        HGM9530N.Mod_PLCReadWrite.PLC_Logic_Data(0, 0) = 9
        Device.Bytes.Clear()
        Assert.True(HGM9530N.Mod_PLCReadWrite.WritePLCData())
        Assert.Equal(CByte(9), Device.Bytes(HGM9530N.Mod_PLCReadWrite.PLC_Addr_Logic))
    End Sub

    <Fact>
    Public Sub ReadEventlog_ListsTheControllerEvents()
        UseStandIn()
        NewModel()
        Device.Holding(10000) = 1
        Device.Holding(10001) = 0
        Device.Holding(10002) = (2 << 8) + 1            ' action 2, alarm 1
        Device.Holding(10003) = (26 << 8) + 12          ' 2026-12
        Device.Holding(10004) = (15 << 8) + 10          ' day 15, 10 h
        Device.Holding(10005) = (30 << 8) + 45          ' 30 min 45 s
        Assert.True(HGM9530N.Common_9530N.ReadEventlog())
        Assert.Equal("2026-12-15", HGM9530N.Define_9530N.EventRecord(0).EventDate)
        Assert.Equal("10:30:45", HGM9530N.Define_9530N.EventRecord(0).EventTime)
    End Sub

    <Fact>
    Public Sub StatusPage_ShowsTheControllersMonitorWords()
        UseStandIn()
        Dim contr As HGM9530N.HGM9530N = NewModel()
        ' Monitor words 92 speed, 100 engine temperature, 140 engine state (9 normal running), 153 starts.
        Dim words() As Integer = {92, 100, 140, 153}
        Dim values() As UInt16 = {1500, 85, 9, 17}
        For i As Integer = 0 To words.Length - 1
            Device.Holding(HGM9700.Mod_Enum_9530N.Addr_Monitor + words(i)) = values(i)
        Next
        Try
            Dim page As HGM9530N.Frm_GenStatus = CType(OpenNode(contr, "GenStatus"), HGM9530N.Frm_GenStatus)
            Cycle(contr, Function()
                             Threading.Thread.Sleep(50)
                             Application.DoEvents()
                             Return page.Label92.Text <> "17"
                         End Function)
            Assert.Equal("1500r/min", page.Label9.Text)
            Assert.Equal("85°C", page.Label36.Text)
            Assert.Equal("Normal Running", page.Label132.Text)
            Assert.Equal("17", page.Label92.Text)
            page.Close()
        Finally
            For Each w As Integer In words
                Device.Holding(HGM9700.Mod_Enum_9530N.Addr_Monitor + w) = 0
            Next
        End Try
    End Sub
End Class
