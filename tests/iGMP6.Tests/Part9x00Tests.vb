Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports NorleNix
Imports Xunit

''' <summary>
''' HGM9500N (HGM9510N/HGM9520N), HGM9800N (HPC9800) and HGM9400N (HGM9410N/LT, HGM9420N/LT), through the
''' model classes as FrmMain creates them. The polling loops talk to the controller stand-in over
''' Modbus TCP.
''' </summary>
Public Class Part9x00Tests

    ''' <summary>
    ''' Shared by every test in the class and built once by UseStandIn, so register values that a
    ''' test writes into Holding stay there for later tests unless that test puts them back, as
    ''' several Finally blocks do.
    ''' </summary>
    Private Shared Device As StandIn.ControllerDevice
    ''' <summary>
    ''' The one Modbus TCP connection to Device. It is opened once and put back into
    ''' Common.TCPClient on each UseStandIn call, because Common.TCPClient is shared global state
    ''' that other tests replace.
    ''' </summary>
    Private Shared Client As ModbusTCP

    ''' <summary>One controller stand-in for the class, on a free port; the connection is set again each time (other tests use their own).</summary>
    Private Shared Sub UseStandIn()
        ' Shared fields outlive the per-test class instances that xUnit creates, so the device and
        ' connection are made on the first call only.
        If Device Is Nothing Then
            ' Port 0 makes the OS pick a free port. The listener runs only long enough to learn
            ' that number, and is stopped so that Device can bind it.
            Dim l As New TcpListener(IPAddress.Loopback, 0)
            l.Start()
            Dim port As Integer = CType(l.LocalEndpoint, IPEndPoint).Port
            l.Stop()
            Device = New StandIn.ControllerDevice("HGM9520N", 0, "1.0")
            Device.Start(port)
            ' The client goes to the same loopback port. Connect is called once here, and later
            ' calls reuse the open connection.
            Client = New ModbusTCP("127.0.0.1", port)
            Client.Connect()
        End If
        ' These globals are set on every call, not only on creation. ComStyle 3 is the value this
        ' class pairs with the TCP client; the USB test switches to 2 and restores 3 in its
        ' Finally. Error flags left by an earlier test start cleared.
        Common.TCPClient = Client
        Common.ComStyle = 3
        Common.Com_Err = False
        Common.ComData_Err = False
    End Sub

    ''' <summary>Runs the polling loop from its reset step, raises the request, then polls until it is done.</summary>
    Private Shared Sub Cycle(ByVal contr As Common, ByVal request As Action, ByVal pending As Func(Of Boolean))
        ' The first Main_Cycle runs before the request flag is raised. The loop then sees the flag
        ' on a following cycle.
        contr.Main_Cycle()
        request()
        ' At most 40 further cycles. pending reports whether the command flag is still set, and
        ' the loop clears it when the job ends. Cycle asserts nothing itself, so a job that never
        ' finishes shows up as a failed assertion in the caller rather than a hang.
        For i As Integer = 1 To 40
            contr.Main_Cycle()
            If Not pending() Then Exit For
        Next
    End Sub

    ''' <summary>
    ''' Builds the model's tree and raises TreeViewEvents for the node whose Name is key, as a click
    ''' would. It returns whatever Common.fr holds afterwards, and callers cast that to the page
    ''' type they expect.
    ''' </summary>
    Private Shared Function OpenNode(ByVal contr As Common, ByVal key As String) As Form
        ' A visible MDI container is kept in Common.Frm_MDI. It is created only when absent or
        ' disposed and reused by later tests.
        If Common.Frm_MDI Is Nothing OrElse Common.Frm_MDI.IsDisposed Then
            Common.Frm_MDI = New Form With {.IsMdiContainer = True}
            Common.Frm_MDI.Show()
        End If
        Dim tv As New TreeView
        contr.LoadTree(tv)
        ' Find with True searches all levels by node Name. Index (0) throws when the key is
        ' missing, so an absent node fails the test on this line.
        contr.TreeViewEvents(New TreeViewEventArgs(tv.Nodes.Find(key, True)(0)))
        Return Common.fr
    End Function

    ''' <summary>
    ''' Format "N" gives 32 hex digits without hyphens, so each call yields a new file name under
    ''' the temp folder with the given extension.
    ''' </summary>
    Private Shared Function TempFile(ByVal ext As String) As String
        Return Path.Combine(Path.GetTempPath(), "p9x00_" & Guid.NewGuid.ToString("N") & ext)
    End Function

#Region "HGM9500N"
    ''' <summary>
    ''' Common.Language is shared, so it is reset before each model is built, in case another test
    ''' left it changed.
    ''' </summary>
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
        ' The new value reaches entry 27 only after Close, as the last assert shows; the page
        ' stores its values on closing.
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
        ' Both values are zeroed between save and load, so the asserts after LoadFile pass only if
        ' the file brought them back.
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
        ' Register 1501 lands in switch entry 1, as the assert after the read shows.
        Device.Holding(1501) = 42
        ' &H302 is 770, with low byte 2 and high byte 3. The asserts show the low byte going to
        ' PLC_CommRT_Data(2) and the high byte to PLC_CommRT_Data(3).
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
        ' The write packs element 0 into the low byte and element 1 into the high byte: 5 + 1 *
        ' 256 = 261. This matches the byte order the read test expects.
        Assert.Equal(5 + 256, CInt(Device.Holding(6000)))
    End Sub
#End Region

#Region "HGM9800N"
    Private Shared Function New9800N() As HGM9800N.HGM9800N
        Common.Language = Common._Language.English
        Return New HGM9800N.HGM9800N("HPC9800", True)
    End Function

    <Fact>
    Public Sub HGM9800N_TimerPage_ShowsAndStoresTheTimers()
        Dim contr As HGM9800N.HGM9800N = New9800N()
        HGM9800N.Define_9800N.BigConfig_1100.ConfigList(2).IndataValue = 15
        Dim page As Form = OpenNode(contr, "Timer")
        ' The EditConfig_ controls are taken in control order from the page's first child. Index 2
        ' is the one bound to ConfigList(2).
        Dim edits = page.Controls(0).Controls.OfType(Of UserControl.EditConfig_).ToArray
        Assert.Equal("预热时间", edits(2).CName)
        Assert.Equal(15L, edits(2).CValue)
        ' As on the other pages, the edited value is stored only when the page closes.
        edits(2).CValue = 25
        page.Close()
        Assert.Equal(25, CInt(HGM9800N.Define_9800N.BigConfig_1100.ConfigList(2).IndataValue))

        ' Mains current page: a stored action outside its list (67 = 5) leaves no selection, the CT
        ' primary (63) still loads, and closing keeps both. A message box that comes up ends the
        ' test, so it fails instead of hanging.
        Dim cfg = HGM9800N.Define_9800N.BigConfig_4300.ConfigList
        cfg(63).IndataValue = 600 : cfg(67).IndataValue = 5
        ' Application.Idle fires while a message loop, including a modal one, waits for input. The
        ' handler finds a visible message box by its runtime type name, so no reference to that
        ' type is needed.
        Dim noBox As EventHandler = Sub()
                                        Dim box As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(m) m.Visible AndAlso m.GetType.Name = "MessageBoxForm")
                                        If box IsNot Nothing Then Throw New Xunit.Sdk.XunitException("message box")
                                    End Sub
        ' The handler is attached only around opening this page, and the Finally removes it so
        ' that later tests run without it.
        AddHandler Application.Idle, noBox
        Try
            page = OpenNode(contr, "MainsCurrent")
            ' Find with True searches nested controls for the name. EditConfig_0 is the box bound
            ' to entry 63.
            Assert.Equal(600L, CType(page.Controls.Find("EditConfig_0", True)(0), UserControl.EditConfig_).CValue)
            page.Close()
        Finally
            RemoveHandler Application.Idle, noBox
        End Try
        ' After Close, both entries hold their stored values: the empty selection did not
        ' overwrite entry 67.
        Assert.Equal(600, CInt(cfg(63).IndataValue))
        Assert.Equal(5, CInt(cfg(67).IndataValue))
    End Sub

    <Fact>
    Public Sub HGM9800N_ModulePage_ShowsTheMaskAndTheGatewayBesideTheirLabels()
        Dim contr As HGM9800N.HGM9800N = New9800N()
        ' OpenNode returns Form and is assigned without CType, an implicit narrowing that compiles
        ' only with Option Strict Off.
        Dim page As HGM9800N.Frm_Module = OpenNode(contr, "Module")
        ' Entries 21-24 hold the subnet mask, 25-28 the gateway (Mod_Enum_9800N, default 255.255.255.0 / 192.168.0.1).
        Assert.Equal(page.Label9.Top, page.IpAddr3.Top)
        Assert.Equal(255L, page.IpAddr3.Addr1)
        Assert.Equal(page.Label11.Top, page.IpAddr2.Top)
        Assert.Equal(192L, page.IpAddr2.Addr1)
        page.Close()
    End Sub

    <Fact>
    Public Sub HGM9800N_SaveFile_LoadFile_RoundTripsTheConfiguration()
        Dim contr As HGM9800N.HGM9800N = New9800N()
        Dim file As String = TempFile(".hgm")
        ' Entries in two different blocks are set, so the file must carry both the 4300 and the
        ' 4100 block.
        HGM9800N.Define_9800N.BigConfig_4300.ConfigList(5).IndataValue = 77
        HGM9800N.Define_9800N.BigConfig_4100.ConfigList(3).IndataValue = 41
        Assert.True(contr.SaveFile(file))
        HGM9800N.Define_9800N.BigConfig_4300.ConfigList(5).IndataValue = 0
        HGM9800N.Define_9800N.BigConfig_4100.ConfigList(3).IndataValue = 0
        Assert.True(contr.LoadFile(file))
        Assert.Equal(77, CInt(HGM9800N.Define_9800N.BigConfig_4300.ConfigList(5).IndataValue))
        Assert.Equal(41, CInt(HGM9800N.Define_9800N.BigConfig_4100.ConfigList(3).IndataValue))
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub HGM9800N_LoadLevelsPage_GenModeInPfMode_StoresTheReactiveShare()
        Dim contr As HGM9800N.HGM9800N = New9800N()
        Dim cfg = HGM9800N.Define_9800N.BigConfig_4300.ConfigList
        ' Ratings 100 kW / 100 kvar; Mains mode, 50 % active, pf mode at 0.80.
        cfg(61).IndataValue = 100 : cfg(62).IndataValue = 100
        ' Entry 52 holds 500 per mille (50 % active) and entry 54 holds 800 (pf 0.80).
        cfg(51).IndataValue = 1 : cfg(52).IndataValue = 500 : cfg(53).IndataValue = 1 : cfg(54).IndataValue = 800
        Dim page As HGM9800N.Frm_4LoadLevels = CType(OpenNode(contr, "LoadLevels"), HGM9800N.Frm_4LoadLevels)
        ' After index 0 is chosen in ComboBox1, closing rewrites entry 54 from the pf value to a
        ' reactive share.
        page.ComboBox1.SelectedIndex = 0
        page.Close()
        ' 50 kW at pf 0.80 needs 37.5 kvar: 375 per mille of the reactive rating, not the pf 0.53.
        Assert.Equal(375, CInt(cfg(54).IndataValue))
    End Sub

    <Fact>
    Public Sub HGM9800N_MainCycle_ReadsTheConfigurationFromTheController()
        UseStandIn()
        ' The loop reports the end of the read in its (modeless) message box, which disables the menus.
        Common.MainMenu = New MenuStrip
        Common.MainTool = New ToolStrip
        Dim contr As HGM9800N.HGM9800N = New9800N()
        ' The register address is the block's base plus the entry index, so 1100 + 4 fills
        ' BigConfig_1100 entry 4 and 4300 + 7 fills BigConfig_4300 entry 7.
        Device.Holding(1100 + 4) = 8
        Device.Holding(4300 + 7) = 19
        Cycle(contr, Sub() Common.ComCmd.RConfig = True, Function() Common.ComCmd.RConfig)
        Assert.Equal(8, CInt(HGM9800N.Define_9800N.BigConfig_1100.ConfigList(4).IndataValue))
        Assert.Equal(19, CInt(HGM9800N.Define_9800N.BigConfig_4300.ConfigList(7).IndataValue))
        ' ToArray takes a snapshot first, because closing a form changes Application.OpenForms
        ' during the loop.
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
        ' New Byte(799, 15) gives 800 zeroed rows of 16 bytes. Only the first 8 bytes of each row
        ' are filled below.
        HGM9800N.Mod_PLCReadWrite.PLC_Logic_Data = New Byte(799, 15) {}
        For r As Integer = 0 To rows.Length - 1
            For c As Integer = 0 To 7
                HGM9800N.Mod_PLCReadWrite.PLC_Logic_Data(r, c) = rows(r)(c)
            Next
        Next
        HGM9800N.Mod_PLCReadWrite.PLC_Count = rows.Length
        ' ReadValueFlag is true only while the page opens and is cleared right after, so pages
        ' opened later see it false.
        HGM9800N.Define_9800N.ReadValueFlag = True
        Dim editor As HGM9800N.Frm_PLC = CType(OpenNode(contr, "PLC"), HGM9800N.Frm_PLC)
        HGM9800N.Define_9800N.ReadValueFlag = False
        ' Frm_PLC_OUT's OK captions a set-flag coil with its flag: "Flag# 5", not the action's name.
        Assert.Equal("Flag# 5", editor.FLPMain.Controls(0).Controls.OfType(Of HGM9800N.PLC_OUT_Node).Single.LblTop.Text)
        ' 读取程序 reads the controller's program, whose coil sets flag 6, into the page (two bytes a register, first byte high).
        rows(2)(5) = 5
        UseStandIn()
        ' The count goes into the high byte of register 40000: 5 rows * 256 = 1280.
        Device.Holding(40000) = CUShort(rows.Length * 256)
        For r As Integer = 0 To rows.Length - 1
            For c As Integer = 0 To 7
                ' Each row takes 8 registers from 40001 + 340. The first four pack the row's 8
                ' bytes two to a register, first byte high: row 0 bytes 1, 0 give 256, and bytes
                ' 4, 5 (0, 3) give 3. The other four registers are zero.
                Device.Holding(40001 + 340 + r * 8 + c) = If(c < 4, CUShort(rows(r)(2 * c) * 256 + rows(r)(2 * c + 1)), 0US)
            Next
        Next
        ' Button3 starts the read, and pending stays true while Common.ComCmd.ReadPLC is set.
        Cycle(contr, Sub() editor.Button3.PerformClick(), Function() Common.ComCmd.ReadPLC)
        Assert.Equal("Flag# 6", editor.FLPMain.Controls(0).Controls.OfType(Of HGM9800N.PLC_OUT_Node).Single.LblTop.Text)
        ' Disabling the editor encodes the drawn ladder into the program rows again.
        HGM9800N.Mod_PLCReadWrite.PLC_Logic_Data = New Byte(799, 15) {}
        ' Setting Enabled to False triggers the encoding. Setting it back to True restores the
        ' editor before Close.
        editor.Enabled = False
        editor.Enabled = True
        editor.Close()
        ' The expected rows now include the byte changed at rows(2)(5), so the encoding must come
        ' from the program that was read from the device, not from the first one drawn.
        Assert.Equal(rows.Length, HGM9800N.Mod_PLCReadWrite.PLC_Count)
        For r As Integer = 0 To rows.Length - 1
            For c As Integer = 0 To 7
                Assert.Equal(rows(r)(c), HGM9800N.Mod_PLCReadWrite.PLC_Logic_Data(r, c))
            Next
        Next
    End Sub

    <Fact>
    Public Sub HGM9800N_WriteChars_WritesTheAsciiCodesBetweenTheOtherAndTheLabelCodes()
        ' The code table goes out only over USB: a stand-in of its own behind the USB stand-in.
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start()
        Dim port As Integer = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
        Dim usb As New StandIn.ControllerDevice("HPC9800", 0, "1.0")
        usb.Start(0, port)
        ' The variable is set before the model is built.
        Environment.SetEnvironmentVariable("IGMP6_USB", "127.0.0.1:" & port)
        Dim contr As HGM9800N.HGM9800N = New9800N()
        Try
            ' ComStyle 2 together with USB_Com selects the USB path for this test. The Finally
            ' puts back the values that UseStandIn and the other tests use.
            Common.ComStyle = 2 : Common.USB_Com = True : Common.Com_Err = False
            ' StrWord is left empty, and each of the other three sets holds one character with its
            ' code as a hex string.
            HGM9800N.Define_9800N.StrWord = "" : HGM9800N.Define_9800N.StrWordUcode = ""
            HGM9800N.Define_9800N.OtherStrWord = "中" : HGM9800N.Define_9800N.OtherStrWordUcode = "4E2D"
            HGM9800N.Define_9800N.OtherStrAsc = "b" : HGM9800N.Define_9800N.OtherStrAscUcode = "0062"
            HGM9800N.Define_9800N.LabelStrWord = "标" : HGM9800N.Define_9800N.LabelStrWordUcode = "6807"
            HGM9800N.Define_9800N.WStrWordUcodeFlag = False
            HGM9800N.Define_9800N.WriteChinese = False : HGM9800N.Define_9800N.WriteOther = False
            Cycle(contr, Sub() Common.ComCmd.WriteChars = True, Function() Common.ComCmd.WriteChars)
            ' The counts 1, 1, 1 from register 20001, then the codes in the order ReadUCodeF reads them back.
            Assert.Equal(CByte(1), usb.Bytes(&H4E20UI + 2 + 3))
            ' The codes as two bytes each, high byte first, from byte 20008 in this order: other
            ' word 4E2D, other ASCII 0062, label 6807.
            Dim codes() As Byte = {&H4E, &H2D, 0, &H62, &H68, 7}
            For i As Integer = 0 To codes.Length - 1
                Assert.Equal(codes(i), usb.Bytes(CUInt(&H4E20UI + 8 + i)))
            Next
        Finally
            Common.USB_Com = False
            Common.ComStyle = 3
        End Try
    End Sub

    <Fact>
    Public Sub HGM9800N_CalibrationPage_BatVoltBoxBesideItsCaption_SetWritesRegister9017()
        UseStandIn()
        Dim contr As HGM9800N.HGM9800N = New9800N()
        ' The Module page is opened and closed first, as in the other calibration test, before the
        ' calibration node is raised.
        OpenNode(contr, "Module").Close()
        ' FrmMain's Ctrl+J, Ctrl+Z adds the calibration node.
        contr.TreeViewEvents(New TreeViewEventArgs(New TreeNode("Data Calibrate") With {.Name = "DataAdjust"}))
        Dim page As HGM9800N.Frm_Calibrate_VoltCurrent = CType(Common.fr, HGM9800N.Frm_Calibrate_VoltCurrent)
        ' The flow layout put this box beside "D+ volt"; now it stands in the "Bat volt" row.
        Assert.Same(page.Label30.Parent, page.NumericUpDown15.Parent)
        Assert.InRange(page.Label30.Top, page.NumericUpDown15.Top, page.NumericUpDown15.Bottom)
        Try
            ' Live word n is read from register 47 + n here. 245 tenths of a volt is shown as
            ' 24.5.
            Device.Holding(47 + 95) = 245               ' live word 95: the battery, in tenths of a volt
            Device.Holding(9017) = 1000                 ' its factor
            ' Register 1603 gets the model's ContrPassword. The Finally clears it again, together
            ' with the live words, because Device is shared.
            Device.Holding(1603) = HGM9800N.Define_9800N.ContrPassword
            Device.Holding(47 + 105) = 100              ' live word 105: sensor 2, 10.0
            Device.Holding(9049) = 1000                 ' its current factor
            ' Four loop cycles fetch the live words. The While loop then pumps messages for up to
            ' 3 seconds so the page can refresh its labels.
            For i As Integer = 1 To 4
                contr.Main_Cycle()
            Next
            Dim stopAt As Date = Now.AddSeconds(3)
            While (page.Label29.Text <> "24.5" OrElse page.Label19.Text <> "10.0") AndAlso Now < stopAt
                Application.DoEvents()
            End While
            Assert.Equal("24.5", page.Label29.Text)
            ' 25.0 typed beside "Bat volt": the factor 25.0 * 10 * 1000 / 245 goes to register 9000 + 17.
            page.NumericUpDown15.Value = 25
            Cycle(contr, Sub() page.Button15.PerformClick(), Function() Common.ComCmd.WriteJZData <> 0)
            Assert.Equal(1020, CInt(Device.Holding(9017)))
            ' Sensor 2 in current-factor mode: 11.0 typed gives 11.0 * 10 * 1000 / 100, to register 9000 + 49.
            HGM9800N.Define_9800N.BigConfig_2000.ConfigList(95).ModValue = 2
            page.NumericUpDown10.Value = 11
            Cycle(contr, Sub() page.Button10.PerformClick(), Function() Common.ComCmd.WriteJZData <> 0)
            Assert.Equal(1100, CInt(Device.Holding(9049)))
            page.Close()
        Finally
            Device.Holding(47 + 95) = 0 : Device.Holding(1603) = 0 : Device.Holding(47 + 105) = 0
        End Try
    End Sub

    <Fact>
    Public Sub HGM9800N_CalibrationPage_EveryRowHasItsCaption()
        Dim contr As HGM9800N.HGM9800N = New9800N()
        OpenNode(contr, "Module").Close()
        contr.TreeViewEvents(New TreeViewEventArgs(New TreeNode("Data Calibrate") With {.Name = "DataAdjust"}))
        Dim page As Form = Common.fr
        ' Only GroupBoxes directly inside the page's first child are checked, and inside them only
        ' NumericUpDowns.
        For Each box As GroupBox In page.Controls(0).Controls.OfType(Of GroupBox)
            For Each value As NumericUpDown In box.Controls.OfType(Of NumericUpDown)
                ' Left of the value box in its row: the caption, then the reading.
                Dim row() As Label = box.Controls.OfType(Of Label).Where(Function(l) l.Right <= value.Left AndAlso l.Top < value.Bottom AndAlso l.Bottom > value.Top).OrderBy(Function(l) l.Left).ToArray
                ' The failure message names the group box and the value box whose row does not
                ' hold exactly two labels or whose caption is empty.
                Assert.True(row.Length = 2 AndAlso row(0).Text <> "", box.Name & ": " & value.Name)
            Next
        Next
        page.Close()
    End Sub

    <Fact>
    Public Sub HGM9800N_Pages_LayTheirControlsApart()
        Dim contr As HGM9800N.HGM9800N = New9800N()
        For Each key As String In {"Input", "GensCurrent", "PressureSensor", "LevelSensor", "MainsOptions"}
            Dim page As Form = OpenNode(contr, key)
            ' Each panel and group box of the page's layout (.resx) places its controls side by side.
            Dim boxes As New Stack(Of Control)({page})
            While boxes.Count > 0
                Dim kids() As Control = boxes.Pop().Controls.Cast(Of Control).ToArray
                For i As Integer = 0 To kids.Length - 1
                    For j As Integer = i + 1 To kids.Length - 1
                        ' Each pair of siblings is compared once (j > i). The message names the
                        ' page key and both controls.
                        Assert.False(kids(i).Bounds.IntersectsWith(kids(j).Bounds), key & ": " & kids(i).Name & " on " & kids(j).Name)
                    Next
                    If TypeOf kids(i) Is Panel OrElse TypeOf kids(i) Is GroupBox Then boxes.Push(kids(i))
                Next
            End While
            page.Close()
        Next
    End Sub

    <Fact>
    Public Sub HGM9800N_PLCEditor_ShowsEveryTool()
        Dim editor As HGM9800N.Frm_PLC = CType(OpenNode(New9800N(), "PLC"), HGM9800N.Frm_PLC)
        ' A tool is its caption, or only its picture: then the placeholder is not transparent.
        For Each bar As ToolStrip In {editor.ToolStrip1, editor.ToolStrip2, editor.ToolStrip3}
            For Each tool As ToolStripButton In bar.Items.OfType(Of ToolStripButton)
                ' Image-only buttons are checked through the pixel at (8, 8). The CType to Bitmap
                ' throws when Image is Nothing or not a Bitmap, which also fails the test.
                If tool.DisplayStyle = ToolStripItemDisplayStyle.Image Then
                    Assert.True(CType(tool.Image, Drawing.Bitmap).GetPixel(8, 8).A > 0, tool.Name)
                Else
                    Assert.NotEqual("", tool.Text)
                End If
            Next
        Next
        ' The buttons below the ladder (list, write, read the program) show captions too.
        Assert.DoesNotContain("", {editor.Button1.Text, editor.Button2.Text, editor.Button3.Text})
        editor.Close()
    End Sub
#End Region

#Region "HGM9400N"
    ''' <summary>
    ''' The name picks the variant. The tests use "HGM9420N/LT" and, for the tree, "HGM9410N/LT".
    ''' </summary>
    Private Shared Function New9400N(ByVal name As String) As HGM9400N.HGM9400N
        Common.Language = Common._Language.English
        Return New HGM9400N.HGM9400N(name, True)
    End Function

    ''' <summary>
    ''' Runs the polling loop against the stand-in (the page's timer ticks between the steps)
    ''' until the open page shows what is asked. The loop's own end-of-job messages are modal, so
    ''' only jobs that end without one run through it here.
    ''' </summary>
    Private Shared Function PollUntil(ByVal contr As Common, ByVal shows As Func(Of Boolean)) As Boolean
        ' Up to 12 rounds. Each runs one cycle and then pumps messages for 150 ms so the page's
        ' timer can tick and update the page. False after the last round lets the caller's
        ' Assert.True report the failure.
        For i As Integer = 1 To 12
            contr.Main_Cycle()
            Dim t As Date = Now.AddMilliseconds(150)
            While Now < t
                Application.DoEvents()
            End While
            If shows() Then Return True
        Next
        Return False
    End Function

    <Fact>
    Public Sub HGM9400N_LoadTree_ShowsTheMainsPagesOnlyForHGM9420N()
        Dim tv As New TreeView
        ' The same TreeView is loaded twice. Nodes("Config") returns the first node with that key,
        ' so the second assert passes only if that node has no Mains child after the second
        ' LoadTree.
        New9400N("HGM9420N/LT").LoadTree(tv)
        Assert.True(tv.Nodes("Config").Nodes("Mains").Nodes.ContainsKey("MainsVoltage"))
        New9400N("HGM9410N/LT").LoadTree(tv)
        Assert.False(tv.Nodes("Config").Nodes.ContainsKey("Mains"))
    End Sub

    <Fact>
    Public Sub HGM9400N_SwitchPage_ShowsAndStoresTheSwitchBlock()
        Dim contr As HGM9400N.HGM9400N = New9400N("HGM9420N/LT")
        HGM9400N.Define_9400N.BigConfig_Switch.ConfigList(1).IndataValue = 50
        Dim page As HGM9400N.Frm_Switch = CType(OpenNode(contr, "Switch"), HGM9400N.Frm_Switch)
        ' EditConfig_1 is bound to switch entry 1, both for showing 50 and for storing 70 on
        ' close.
        Assert.Equal(50L, page.EditConfig_1.CValue)
        page.EditConfig_1.CValue = 70
        page.Close()
        Assert.Equal(70, CInt(HGM9400N.Define_9400N.BigConfig_Switch.ConfigList(1).IndataValue))
    End Sub

    <Fact>
    Public Sub HGM9400N_SaveFile_LoadFile_RoundTripsTheXmlAndTheBinaryFile()
        Dim contr As HGM9400N.HGM9400N = New9400N("HGM9420N/LT")
        ' Both spellings of .lgm are run, so the extension is matched without regard to case.
        For Each ext As String In New String() {".hgm", ".lgm", ".LGM"}
            Dim file As String = TempFile(ext)
            HGM9400N.Define_9400N.BigConfig_Timer.ConfigList(2).IndataValue = 66
            Assert.True(contr.SaveFile(file))
            HGM9400N.Define_9400N.BigConfig_Timer.ConfigList(2).IndataValue = 0
            Assert.True(contr.LoadFile(file))
            Assert.Equal(66, CInt(HGM9400N.Define_9400N.BigConfig_Timer.ConfigList(2).IndataValue))
            IO.File.Delete(file)
        Next
    End Sub

    <Fact>
    Public Sub HGM9400N_ReadConfig_WriteConfig_GoThroughTheController()
        UseStandIn()
        ' Only the constructor's effect on the shared HGM9400N state is needed; the instance is
        ' not kept.
        New9400N("HGM9420N/LT")
        ' Switch entry n sits at Addr_Config_Switch + n, both for the read here and for the write
        ' checked below.
        Device.Holding(HGM9400N.Mod_Enum_9400N.Addr_Config_Switch + 1) = 42
        Assert.True(HGM9400N.Common_9400N.ReadConfig(HGM9400N.Define_9400N.BigConfig_Switch, 10))
        Assert.Equal(42, CInt(HGM9400N.Define_9400N.BigConfig_Switch.ConfigList(1).IndataValue))
        ' The write reads the block back first and sends only what changed.
        HGM9400N.Define_9400N.BigConfig_Switch.ConfigList(2).IndataValue = 33
        Assert.True(HGM9400N.Common_9400N.ReadModConfig(HGM9400N.Define_9400N.BigConfig_Switch, 10))
        Assert.True(HGM9400N.Common_9400N.WriteConfig(HGM9400N.Define_9400N.BigConfig_Switch, 30, 2))
        Assert.Equal(33, CInt(Device.Holding(HGM9400N.Mod_Enum_9400N.Addr_Config_Switch + 2)))
    End Sub

    <Fact>
    Public Sub HGM9400N_StatusPage_ListsTheAlarmTheControllerReports()
        UseStandIn()
        Dim contr As HGM9400N.HGM9400N = New9400N("HGM9420N/LT")
        ' Register 1 set to 1 makes the page list the first alarm string. The Finally clears it,
        ' because Device is shared.
        Device.Holding(1) = 1
        Try
            Dim page As HGM9400N.Frm_GenStatus = CType(OpenNode(contr, "GenStatus"), HGM9400N.Frm_GenStatus)
            Assert.True(PollUntil(contr, Function() page.ListBox1.Items.Count = 1))
            Assert.Equal(HGM9400N.ParaSet_9400N.AlarmStr_E(0), CStr(page.ListBox1.Items(0)))
            Assert.True(page.ListBox1.Visible)
            page.Close()
        Finally
            Device.Holding(1) = 0
        End Try
    End Sub

    <Fact>
    Public Sub HGM9400N_StatusPage_ShowsTheControllersMonitorWords()
        UseStandIn()
        Dim contr As HGM9400N.HGM9400N = New9400N("HGM9420N/LT")
        ' Monitor words 92 speed, 140 engine state (9 normal running), 146 mains state (3 abnormal
        ' delay), 169 firmware version.
        Dim words() As Integer = {92, 140, 146, 169}
        Dim values() As UInt16 = {1500, 9, 3, 47}
        For i As Integer = 0 To words.Length - 1
            ' Monitor word w is register Addr_Monitor + w.
            Device.Holding(HGM9400N.Mod_Enum_9400N.Addr_Monitor + words(i)) = values(i)
        Next
        Try
            Dim page As HGM9400N.Frm_GenStatus = CType(OpenNode(contr, "GenStatus"), HGM9400N.Frm_GenStatus)
            Assert.True(PollUntil(contr, Function() page.Label9.Text = "1500r/min"))
            Assert.Equal("Normal Running", page.Label132.Text)
            Assert.Equal("Abnormal Delay", page.Label138.Text)
            ' Version word 47 is shown as 47 / 10, that is "V 4.7".
            Assert.Equal("V 4.7", page.Label15.Text)
            page.Close()
        Finally
            For Each w As Integer In words
                Device.Holding(HGM9400N.Mod_Enum_9400N.Addr_Monitor + w) = 0
            Next
        End Try
    End Sub

    <Fact>
    Public Sub HGM9400N_Monitors_ShowTheControllersWordsWhileTheLoopRuns()
        UseStandIn()
        Dim contr As HGM9400N.HGM9400N = New9400N("HGM9420N/LT")
        ' Firmware 47 (monitor word 169) has the full monitor block. AIN8: the module is on, its
        ' sensor 1 is a temperature sensor reading 25 degrees.
        Device.Holding(HGM9400N.Mod_Enum_9400N.Addr_Monitor + 169) = 47
        Device.Holding(HGM9400N.Mod_Enum_9400N.Addr_Config_AIN8) = 1
        Device.Holding(HGM9400N.Mod_Enum_9400N.Addr_Config_AIN8 + 2) = 1
        ' &H1BD is 445, the monitor word the AIN8 page shows as sensor 1. StartsWith allows for
        ' the unit that follows the number.
        Device.Holding(HGM9400N.Mod_Enum_9400N.Addr_Monitor + &H1BD) = 25
        Dim ain8 As HGM9400N.Frm_AIN8_Monitor = CType(OpenNode(contr, "AIN8_Monitor"), HGM9400N.Frm_AIN8_Monitor)
        Assert.True(PollUntil(contr, Function() ain8.Label27.Text.StartsWith("25")))
        ' AIN16-M02 module 1: output 3 is on (entry 614) while output 2 is off (entry 602); it reads monitor word 426.
        Device.Holding(HGM9400N.Mod_Enum_9400N.Addr_Config_AIN16_M02_1) = 1
        Device.Holding(HGM9400N.Mod_Enum_9400N.Addr_Config_AIN16_M02_1 + 614) = 1
        Device.Holding(HGM9400N.Mod_Enum_9400N.Addr_Monitor + 426) = 1234
        Dim ain16 As HGM9400N.Frm_AIN16_M02_Monitor = CType(OpenNode(contr, "AIN16_M02_Monitor"), HGM9400N.Frm_AIN16_M02_Monitor)
        ' 1234 is shown with two decimals as 12.34 followed by mA.
        Assert.True(PollUntil(contr, Function() ain16.Label4.Text = "12.34mA"))
        ain16.Close()
        ' Electricity Display2: user total A, starts (point 379 of the point table, monitor word 224).
        Device.Holding(HGM9400N.Mod_Enum_9400N.Addr_Monitor + 224) = 17
        Dim display2 As HGM9400N.Frm_Monitor2 = CType(OpenNode(contr, "Electricity Display2"), HGM9400N.Frm_Monitor2)
        Assert.True(PollUntil(contr, Function() display2.Label61.Text = "17"))
        display2.Close()
    End Sub

    <Fact>
    Public Sub HGM9400N_ElectricityDisplay_ShowsTheBlackBoxItems()
        UseStandIn()
        Dim contr As HGM9400N.HGM9400N = New9400N("HGM9420N/LT")
        ' Mains frequency (point 170, monitor word 15) and generator UAB, 32 bits low word first (point 175, words 20 and 21).
        Device.Holding(HGM9400N.Mod_Enum_9400N.Addr_Monitor + 15) = 5000
        Device.Holding(HGM9400N.Mod_Enum_9400N.Addr_Monitor + 20) = 4464
        ' 32-bit value: high word 1 * 65536 + low word 4464 = 70000, shown in tenths as 7000.0 V.
        ' 5000 at word 15 is shown in hundredths as 50.00 Hz.
        Device.Holding(HGM9400N.Mod_Enum_9400N.Addr_Monitor + 21) = 1
        Dim page As Form = OpenNode(contr, "Electricity Display")
        Dim list As ListView = page.Controls.OfType(Of ListView).First
        ' Row 6's caption comes from the English display item table at the same index.
        Assert.Equal(HGM9400N.Mod_HXZ.HXZ_Display_Item_E(6), list.Items(6).Text)
        Assert.True(PollUntil(contr, Function() list.Items(6).SubItems(1).Text = "50.00 Hz" AndAlso list.Items(7).SubItems(1).Text = "7000.0 V"))
        page.Close()
    End Sub

    <Fact>
    Public Sub HGM9400N_EventLog_ShowsTheRecordsReadFromTheController()
        UseStandIn()
        Dim contr As HGM9400N.HGM9400N = New9400N("HGM9420N/LT")
        ' One record: shutdown alarm 0 at 2024-05-06 13:45:30.
        Dim words() As UInt16 = {1, 0, &H100, (24 << 8) Or 5, (6 << 8) Or 13, (45 << 8) Or 30}
        For i As Integer = 0 To words.Length - 1
            Device.Holding(10000 + i) = words(i)
        Next
        Dim page As HGM9400N.Frm_Event = CType(OpenNode(contr, "EventLog"), HGM9400N.Frm_Event)
        ' The log is read directly instead of through the loop, and the open page already holds
        ' the record afterwards without another cycle.
        Assert.True(HGM9400N.EventLog_9400N.ReadEventlog())
        Assert.Equal(1, page.DataGridView1.RowCount)
        Assert.Equal(HGM9400N.ParaSet_9400N.AlarmStr_E(0), CStr(page.DataGridView1.Item(2, 0).Value))
        Assert.Equal("2024-05-06", CStr(page.DataGridView1.Item(3, 0).Value))
        Assert.Equal("13:45:30", CStr(page.DataGridView1.Item(4, 0).Value))
        page.Close()
    End Sub

    <Fact>
    Public Sub HGM9400N_UserPageEditor_ShowsTheDefaultLayoutAndPacksItAgain()
        Dim contr As HGM9400N.HGM9400N = New9400N("HGM9420N/LT")
        ' Page 1: items 12 and 13 side by side, then item 2 over the whole row.
        Dim layout() As UInt16 = {&HC0D, &H200}
        ' The layout is placed at the start of the shared defaults that the editor loads. The
        ' Finally clears those words again for other tests.
        Array.Copy(layout, HGM9400N.Initvalue_9400N.InitValue_Config_Output, layout.Length)
        Try
            Dim editor As HGM9400N.Frm_UserPage_HGM9400N = CType(OpenNode(contr, "UserPage"), HGM9400N.Frm_UserPage_HGM9400N)
            editor.ComboBox1.SelectedIndex = 1
            editor.Button1.PerformClick()
            ' The layout's page and the empty page that ends it.
            Assert.Equal(2, editor.FlowLayoutPanel2.Controls.Count)
            ' The first 60 words are cleared, so the comparison sees only what DataToArray packs
            ' from the panel.
            Array.Clear(HGM9400N.UserPageDefine_HGM9400N.UserPageData, 0, 60)
            editor.DataToArray(editor.FlowLayoutPanel2)
            Assert.Equal(layout, HGM9400N.UserPageDefine_HGM9400N.UserPageData.Take(2).ToArray)
            editor.Close()
        Finally
            Array.Clear(HGM9400N.Initvalue_9400N.InitValue_Config_Output, 0, layout.Length)
        End Try
    End Sub

    <Fact>
    Public Sub HGM9400N_PLCEditor_DrawsAndEncodesTheModelsOwnProgram()
        Dim contr As HGM9400N.HGM9400N = New9400N("HGM9420N/LT")
        ' "not flag source 3 OR counter 2 OR variable X2 = -5 -> decrement counter 5" in HGM9400N's own program rows.
        Dim rows()() As Byte = {
            New Byte() {1, 0, 1, 1, 0, 3, 0, 0},
            New Byte() {2, 0, 1, 4, 2, 1, 0, 0},
            New Byte() {3, 0, 1, 4, 4, 1, 0, 2, 251, 255, 255, 255, 0, 0, 0, 0},
            New Byte() {4, 0, 2, 8, 1, 4, 0, 1},
            New Byte() {5, 0, 2, 9, 0, 0, 0, 0},
            New Byte() {6, 0, 0, 0, 0, 0, 0, 0}}
        For r As Integer = 0 To rows.Length - 1
            For c As Integer = 0 To rows(r).Length - 1
                ' Rows differ in length. Row 2 carries all 16 bytes, and each row is copied with
                ' its own length.
                HGM9400N.Mod_PLCReadWrite.PLC_Logic_Data(r, c) = rows(r)(c)
            Next
        Next
        HGM9400N.Mod_PLCReadWrite.PLC_Count = rows.Length
        HGM9400N.Define_9400N.ReadValueFlag = True
        Dim editor As Form = OpenNode(contr, "PLC")
        HGM9400N.Define_9400N.ReadValueFlag = False
        ' New Byte(689, 15) gives 690 zeroed rows of 16 bytes, so only bytes written by the
        ' encoding can match the asserts.
        HGM9400N.Mod_PLCReadWrite.PLC_Logic_Data = New Byte(689, 15) {}
        editor.Enabled = False
        editor.Enabled = True
        editor.Close()
        Assert.Equal(rows.Length, HGM9400N.Mod_PLCReadWrite.PLC_Count)
        For r As Integer = 0 To rows.Length - 1
            For c As Integer = 0 To rows(r).Length - 1
                Assert.Equal(rows(r)(c), HGM9400N.Mod_PLCReadWrite.PLC_Logic_Data(r, c))
            Next
        Next
    End Sub

    <Fact>
    Public Sub HGM9400N_PLCData_WritesAndReadsTheProgramAndCommunicationVariables()
        UseStandIn()
        New9400N("HGM9420N/LT")
        HGM9400N.Define_9400N.RealTimeData(169) = 0
        HGM9400N.Mod_PLCReadWrite.PLC_Count = 1
        HGM9400N.Mod_PLCReadWrite.PLC_Logic_Data(0, 0) = 7
        HGM9400N.Mod_PLCReadWrite.PLC_CommRT_Data(1) = &H12
        ' The communication variables are written from PLC_Addr_CommRT on, and the program rows
        ' from PLC_Addr_LogicV11; the Bytes lookups show both.
        Assert.True(HGM9400N.Mod_PLCReadWrite.WritePLCData())
        Assert.Equal(CByte(&H12), Device.Bytes(HGM9400N.Mod_PLCReadWrite.PLC_Addr_CommRT + 1UI))
        Assert.Equal(CByte(7), Device.Bytes(HGM9400N.Mod_PLCReadWrite.PLC_Addr_LogicV11))
        ' The read: the count at 40000, then the sections as words, low byte first (the
        ' communication variables from byte 760, the program rows from byte 1200).
        Device.Holding(40000) = 1
        ' Register 380 covers bytes 760 and 761. The low byte 0 is byte 760 and the high byte &H34
        ' is byte 761, which becomes PLC_CommRT_Data(1).
        Device.Holding(40001 + 380) = &H3400
        ' Register 600 covers bytes 1200 and 1201. Its low byte 9 is the first byte of program row
        ' 0.
        Device.Holding(40001 + 600) = 9
        Assert.True(HGM9400N.Mod_PLCReadWrite.ReadPLCData())
        Assert.Equal(1, HGM9400N.Mod_PLCReadWrite.PLC_Count)
        Assert.Equal(CByte(&H34), HGM9400N.Mod_PLCReadWrite.PLC_CommRT_Data(1))
        Assert.Equal(CByte(9), HGM9400N.Mod_PLCReadWrite.PLC_Logic_Data(0, 0))
    End Sub

    <Fact>
    Public Sub HGM9400N_WriteFont_SendsTheGlyphsOfNewCharactersToTheController()
        UseStandIn()
        New9400N("HGM9420N/LT")
        ' A module name with a character the controller does not have yet.
        HGM9400N.Mod_WriteFont.string2Config("发", HGM9400N.Define_9400N.BigConfig_Module, 39)
        Assert.True(HGM9400N.Mod_WriteFont.WriteFont(False))
        Assert.True(Device.Bytes.ContainsKey(134283264UI))
        Assert.Equal(1, CInt(Device.Holding(20001)))
        Assert.Equal(CByte(&H53), Device.Bytes(20004UI))
        ' Register 20001 is reset so later tests start from zero.
        Device.Holding(20001) = 0
    End Sub

    <Fact>
    Public Sub HGM9400N_DefXYPage_ChoosesEachRegistersPointFromThePointTable()
        Dim contr As HGM9400N.HGM9400N = New9400N("HGM9420N/LT")
        HGM9400N.Define_9400N.BigConfig_DefXY.ConfigList(3).IndataValue = 41
        Dim page As HGM9400N.Frm_DefXY = CType(OpenNode(contr, "DefXY"), HGM9400N.Frm_DefXY)
        ' The stored value 41 selects the item written as a three-digit number followed by its
        ' name.
        Assert.Equal("041 Trip  1", CStr(page.Points(3).SelectedItem))
        page.Points(3).SelectedIndex = 247
        page.Close()
        ' The stored value is the selected index, 247 here.
        Assert.Equal(247, CInt(HGM9400N.Define_9400N.BigConfig_DefXY.ConfigList(3).IndataValue))
    End Sub
#End Region
End Class
