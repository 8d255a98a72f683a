Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports NorleNix
Imports Xunit

''' <summary>
''' Parts 004 (HGM9530N/HMB9700) and 016 (the HGM9700 pages its tree opens), through the model
''' class as FrmMain creates it. The polling loop talks to the controller stand-in over Modbus TCP.
''' </summary>
Public Class Part9530Tests

    Private Shared Device As StandIn.ControllerDevice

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
            Common.TCPClient = New ModbusTCP("127.0.0.1", port)
            Common.TCPClient.Connect()
        End If
        Common.ComStyle = 3
        Common.Com_Err = False
        Common.ComData_Err = False
    End Sub

    ''' <summary>Runs the polling loop until the request flag is cleared, answering its message boxes.</summary>
    Private Shared Sub Cycle(ByVal contr As Common, ByVal pending As Func(Of Boolean))
        Dim closer As New Timer With {.Interval = 100}
        AddHandler closer.Tick, Sub()
                                    For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray
                                        If f.GetType.Name.Contains("MessageBox") Then f.Close()
                                    Next
                                End Sub
        closer.Start()
        Try
            For i As Integer = 1 To 40
                contr.Main_Cycle()
                If Not pending() Then Exit For
            Next
        Finally
            closer.Stop()
        End Try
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
        Assert.True(contr.SaveFile(file))
        HGM9700.Define_9700.BigConfig_Timer.ConfigList(2).IndataValue = 0
        Assert.True(contr.LoadFile(file))
        Assert.Equal(7, CInt(HGM9700.Define_9700.BigConfig_Timer.ConfigList(2).IndataValue))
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
    Public Sub MainCycle_ReadsTheConfigurationFromTheController()
        UseStandIn()
        Dim contr As HGM9530N.HGM9530N = NewModel()
        Device.Holding(HGM9700.Mod_Enum_9530N.Addr_Config_Timer + 2) = 9
        Common.ComCmd.RConfig = True
        Cycle(contr, Function() Common.ComCmd.RConfig)
        Assert.Equal(9, CInt(HGM9700.Define_9700.BigConfig_Timer.ConfigList(2).IndataValue))
    End Sub
End Class
