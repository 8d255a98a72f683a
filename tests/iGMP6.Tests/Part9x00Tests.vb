Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports NorleNix
Imports Xunit

''' <summary>
''' Parts 019 (HGM9510N/HGM9520N), 017 (HPC9800) and 015 (HGM9410N/LT, HGM9420N/LT), through the
''' model classes as FrmMain creates them. The polling loops talk to the controller stand-in over
''' Modbus TCP.
''' </summary>
Public Class Part9x00Tests

    Private Shared Device As StandIn.ControllerDevice
    Private Shared Client As ModbusTCP

    ''' <summary>One controller stand-in for the class, on a free port; the connection is set again each time (other tests use their own).</summary>
    Private Shared Sub UseStandIn()
        If Device Is Nothing Then
            Dim l As New TcpListener(IPAddress.Loopback, 0)
            l.Start()
            Dim port As Integer = CType(l.LocalEndpoint, IPEndPoint).Port
            l.Stop()
            Device = New StandIn.ControllerDevice("HGM9520N", 0, "1.0")
            Device.Start(port)
            Client = New ModbusTCP("127.0.0.1", port)
            Client.Connect()
        End If
        Common.TCPClient = Client
        Common.ComStyle = 3
        Common.Com_Err = False
        Common.ComData_Err = False
    End Sub

    ''' <summary>Runs the polling loop from its reset step, raises the request, then polls until it is done.</summary>
    Private Shared Sub Cycle(ByVal contr As Common, ByVal request As Action, ByVal pending As Func(Of Boolean))
        contr.Main_Cycle()
        request()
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

    Private Shared Function TempFile(ByVal ext As String) As String
        Return Path.Combine(Path.GetTempPath(), "p9x00_" & Guid.NewGuid.ToString("N") & ext)
    End Function

#Region "019 HGM9500N"
    Private Shared Function New9500N() As HGM9500N.HGM9500N
        Common.Language = Common._Language.English
        Return New HGM9500N.HGM9500N("HGM9520N", True)
    End Function

    <Fact>
    Public Sub HGM9500N_OutputDelayPage_ShowsItsOutputsEntries()
        Dim contr As HGM9500N.HGM9500N = New9500N()
        ' Output 2 owns entries 25 to 29; entry 26 is its delay.
        HGM9500N.Define_9500N.BigConfig_Output.ConfigList(26).IndataValue = 120
        Dim page As HGM9500N.Frm_Out_Delay_User = CType(OpenNode(contr, "Output2"), HGM9500N.Frm_Out_Delay_User)
        Assert.Equal("2", page.Label16.Text)
        Assert.Equal(120, page.TrackBar1.Value)
        page.TrackBar2.Value = 30
        page.Close()
        Assert.Equal(30, CInt(HGM9500N.Define_9500N.BigConfig_Output.ConfigList(27).IndataValue))
    End Sub

    <Fact>
    Public Sub HGM9500N_SaveFile_LoadFile_RoundTripsBlocksAndPLCVariables()
        Dim contr As HGM9500N.HGM9500N = New9500N()
        Dim file As String = TempFile(".hgm")
        HGM9500N.Define_9500N.BigConfig_Switch.ConfigList(1).IndataValue = 55
        HGM9500N.Mod_PLCReadWrite_9500N.PLC_CommRT_Data(3) = 9
        Assert.True(contr.SaveFile(file))
        HGM9500N.Define_9500N.BigConfig_Switch.ConfigList(1).IndataValue = 0
        HGM9500N.Mod_PLCReadWrite_9500N.PLC_CommRT_Data(3) = 0
        Assert.True(contr.LoadFile(file))
        Assert.Equal(55, CInt(HGM9500N.Define_9500N.BigConfig_Switch.ConfigList(1).IndataValue))
        Assert.Equal(9, CInt(HGM9500N.Mod_PLCReadWrite_9500N.PLC_CommRT_Data(3)))
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub HGM9500N_MainCycle_ReadsTheConfigurationFromTheController()
        UseStandIn()
        Dim contr As HGM9500N.HGM9500N = New9500N()
        Device.Holding(1501) = 42
        Device.Holding(6001) = &H302
        Cycle(contr, Sub() Common.ComCmd.RConfig = True, Function() Common.ComCmd.RConfig)
        Assert.Equal(42, CInt(HGM9500N.Define_9500N.BigConfig_Switch.ConfigList(1).IndataValue))
        Assert.Equal(2, CInt(HGM9500N.Mod_PLCReadWrite_9500N.PLC_CommRT_Data(2)))
        Assert.Equal(3, CInt(HGM9500N.Mod_PLCReadWrite_9500N.PLC_CommRT_Data(3)))
    End Sub

    <Fact>
    Public Sub HGM9500N_MainCycle_WritesThePLCCommunicationVariables()
        UseStandIn()
        Dim contr As HGM9500N.HGM9500N = New9500N()
        HGM9500N.Mod_PLCReadWrite_9500N.PLC_CommRT_Data(0) = 5
        HGM9500N.Mod_PLCReadWrite_9500N.PLC_CommRT_Data(1) = 1
        Cycle(contr, Sub() Common.ComCmd.WritePLC = True, Function() Common.ComCmd.WritePLC)
        Assert.Equal(5 + 256, CInt(Device.Holding(6000)))
    End Sub
#End Region

#Region "017 HGM9800N"
    Private Shared Function New9800N() As HGM9800N.HGM9800N
        Common.Language = Common._Language.English
        Return New HGM9800N.HGM9800N("HPC9800", True)
    End Function

    <Fact>
    Public Sub HGM9800N_TimerPage_ShowsAndStoresTheTimers()
        Dim contr As HGM9800N.HGM9800N = New9800N()
        HGM9800N.Define_9800N.BigConfig_1100.ConfigList(2).IndataValue = 15
        Dim page As Form = OpenNode(contr, "Timer")
        Dim edits = page.Controls(0).Controls.OfType(Of UserControl.EditConfig_).ToArray
        Assert.Equal("预热时间", edits(2).CName)
        Assert.Equal(15L, edits(2).CValue)
        edits(2).CValue = 25
        page.Close()
        Assert.Equal(25, CInt(HGM9800N.Define_9800N.BigConfig_1100.ConfigList(2).IndataValue))
    End Sub

    <Fact>
    Public Sub HGM9800N_SaveFile_LoadFile_RoundTripsTheConfiguration()
        Dim contr As HGM9800N.HGM9800N = New9800N()
        Dim file As String = TempFile(".hgm")
        HGM9800N.Define_9800N.BigConfig_4300.ConfigList(5).IndataValue = 77
        Assert.True(contr.SaveFile(file))
        HGM9800N.Define_9800N.BigConfig_4300.ConfigList(5).IndataValue = 0
        Assert.True(contr.LoadFile(file))
        Assert.Equal(77, CInt(HGM9800N.Define_9800N.BigConfig_4300.ConfigList(5).IndataValue))
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub HGM9800N_MainCycle_ReadsTheConfigurationFromTheController()
        UseStandIn()
        ' The loop reports the end of the read in its (modeless) message box, which disables the menus.
        Common.MainMenu = New MenuStrip
        Common.MainTool = New ToolStrip
        Dim contr As HGM9800N.HGM9800N = New9800N()
        Device.Holding(1100 + 4) = 8
        Device.Holding(4300 + 7) = 19
        Cycle(contr, Sub() Common.ComCmd.RConfig = True, Function() Common.ComCmd.RConfig)
        Assert.Equal(8, CInt(HGM9800N.Define_9800N.BigConfig_1100.ConfigList(4).IndataValue))
        Assert.Equal(19, CInt(HGM9800N.Define_9800N.BigConfig_4300.ConfigList(7).IndataValue))
        For Each f As Form In Application.OpenForms.OfType(Of HGM9800N.FrmMsbox).ToArray
            f.Close()
        Next
    End Sub

    <Fact>
    Public Sub HGM9800N_PLCEditor_DrawsAProgramAndEncodesItAgain()
        Dim contr As HGM9800N.HGM9800N = New9800N()
        ' A rung "flag source 3 AND counter 2 -> set flag 5", then the end of the program.
        Dim rows()() As Byte = {
            New Byte() {1, 0, 1, 0, 0, 3, 0, 0},
            New Byte() {2, 0, 1, 2, 1, 1, 0, 0},
            New Byte() {3, 0, 2, 8, 0, 4, 0, 0},
            New Byte() {4, 0, 2, 9, 0, 0, 0, 0},
            New Byte() {5, 0, 0, 0, 0, 0, 0, 0}}
        HGM9800N.Mod_PLCReadWrite.PLC_Logic_Data = New Byte(799, 15) {}
        For r As Integer = 0 To rows.Length - 1
            For c As Integer = 0 To 7
                HGM9800N.Mod_PLCReadWrite.PLC_Logic_Data(r, c) = rows(r)(c)
            Next
        Next
        HGM9800N.Mod_PLCReadWrite.PLC_Count = rows.Length
        HGM9800N.Define_9800N.ReadValueFlag = True
        Dim editor As Form = OpenNode(contr, "PLC")
        HGM9800N.Define_9800N.ReadValueFlag = False
        ' Disabling the editor encodes the drawn ladder into the program rows again.
        HGM9800N.Mod_PLCReadWrite.PLC_Logic_Data = New Byte(799, 15) {}
        editor.Enabled = False
        editor.Enabled = True
        editor.Close()
        Assert.Equal(rows.Length, HGM9800N.Mod_PLCReadWrite.PLC_Count)
        For r As Integer = 0 To rows.Length - 1
            For c As Integer = 0 To 7
                Assert.Equal(rows(r)(c), HGM9800N.Mod_PLCReadWrite.PLC_Logic_Data(r, c))
            Next
        Next
    End Sub
#End Region

#Region "015 HGM9400N"
    Private Shared Function New9400N(ByVal name As String) As HGM9400N.HGM9400N
        Common.Language = Common._Language.English
        Return New HGM9400N.HGM9400N(name, True)
    End Function

    <Fact>
    Public Sub HGM9400N_LoadTree_ShowsTheMainsPagesOnlyForHGM9420N()
        Dim tv As New TreeView
        New9400N("HGM9420N/LT").LoadTree(tv)
        Assert.True(tv.Nodes("Config").Nodes("Mains").Nodes.ContainsKey("MainsVoltage"))
        New9400N("HGM9410N/LT").LoadTree(tv)
        Assert.False(tv.Nodes("Config").Nodes.ContainsKey("Mains"))
    End Sub

    <Fact>
    Public Sub HGM9400N_SaveFile_LoadFile_RoundTripsTheBinaryFile()
        Dim contr As HGM9400N.HGM9400N = New9400N("HGM9420N/LT")
        Dim file As String = TempFile(".lgm")
        HGM9400N.Define_9400N.BigConfig_Timer.ConfigList(2).IndataValue = 66
        Assert.True(contr.SaveFile(file))
        HGM9400N.Define_9400N.BigConfig_Timer.ConfigList(2).IndataValue = 0
        Assert.True(contr.LoadFile(file))
        Assert.Equal(66, CInt(HGM9400N.Define_9400N.BigConfig_Timer.ConfigList(2).IndataValue))
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub HGM9400N_PLCEditor_DrawsAndEncodesTheModelsOwnProgram()
        Dim contr As HGM9400N.HGM9400N = New9400N("HGM9420N/LT")
        ' "not flag source 3 OR counter 2 -> decrement counter 5" in HGM9400N's own program rows.
        Dim rows()() As Byte = {
            New Byte() {1, 0, 1, 1, 0, 3, 0, 0},
            New Byte() {2, 0, 1, 4, 2, 1, 0, 0},
            New Byte() {3, 0, 2, 8, 1, 4, 0, 1},
            New Byte() {4, 0, 2, 9, 0, 0, 0, 0},
            New Byte() {5, 0, 0, 0, 0, 0, 0, 0}}
        For r As Integer = 0 To rows.Length - 1
            For c As Integer = 0 To 7
                HGM9400N.Mod_PLCReadWrite.PLC_Logic_Data(r, c) = rows(r)(c)
            Next
        Next
        HGM9400N.Mod_PLCReadWrite.PLC_Count = rows.Length
        HGM9400N.Define_9400N.ReadValueFlag = True
        Dim editor As Form = OpenNode(contr, "PLC")
        HGM9400N.Define_9400N.ReadValueFlag = False
        HGM9400N.Mod_PLCReadWrite.PLC_Logic_Data = New Byte(689, 15) {}
        editor.Enabled = False
        editor.Enabled = True
        editor.Close()
        Assert.Equal(rows.Length, HGM9400N.Mod_PLCReadWrite.PLC_Count)
        For r As Integer = 0 To rows.Length - 1
            For c As Integer = 0 To 7
                Assert.Equal(rows(r)(c), HGM9400N.Mod_PLCReadWrite.PLC_Logic_Data(r, c))
            Next
        Next
    End Sub

    <Fact>
    Public Sub HGM9400N_ReadConfig_ReadsABlockFromTheController()
        UseStandIn()
        New9400N("HGM9420N/LT")
        Device.Holding(HGM9400N.Mod_Enum_9400N.Addr_Config_Switch + 1) = 42
        Assert.True(HGM9400N.Common_9400N.ReadConfig(HGM9400N.Define_9400N.BigConfig_Switch, 10))
        Assert.Equal(42, CInt(HGM9400N.Define_9400N.BigConfig_Switch.ConfigList(1).IndataValue))
    End Sub
#End Region
End Class
