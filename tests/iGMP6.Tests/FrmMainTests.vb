Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' HGM9X00, the program iGMP6: its start (My.Application's main form FrmMain) and the built-in
''' HGM9X00 models that FrmMain itself runs (tree, pages bound to the configuration), and the main
''' window's jobs as its menus run them. FrmMain_Load is not run here (the window is never shown): it
''' reads any second command-line argument as a cloud start, and the test host has several - a cloud
''' start ends the other processes of the same name.
''' </summary>
Public Class FrmMainTests

    ''' <summary>My.Application as the program's start runs it, up to its main form.</summary>
    Friend Class StartProbe
        Inherits HGM9X00.My.MyApplication
        Public Function CreateMainForm() As Form
            OnCreateMainForm()
            Return MainForm
        End Function
    End Class

    Private Shared Main As HGM9X00.FrmMain

    ''' <summary>The main window of the start with the default model (HGM9210) in language 0, as Load leaves it.</summary>
    Private Shared Function Started() As HGM9X00.FrmMain
        If Main Is Nothing Then
            Main = CType(New StartProbe().CreateMainForm(), HGM9X00.FrmMain)
            HGM9X00.Define.InitValue(0) = "HGM9210"
            HGM9X00.Define.InitValue(1) = "0"
            ' The tables HGM7200MainF.Works sizes at start.
            HGM9X00.Define.IndataConfig = New UShort(3305) {}
            HGM9X00.Define.ModConfig = New UShort(3305) {}
            HGM9X00.Define.RealTimeData = New UShort(265) {}
            HGM9X00.Define.BitData = New UShort(51) {}
            HGM9X00.Common.SetCurrentControl()
            Main.TreeLanguage()
        End If
        Return Main
    End Function

    ''' <summary>
    ''' Answers the program's own modal boxes as a user would, while a menu item runs: OK on a
    ''' message box (its text is kept), and in a file dialog the next file of Files, with the file
    ''' type FilterIndex (Mono's dialogs, reached through their fields).
    ''' </summary>
    Friend Class User
        Implements IDisposable
        Public ReadOnly Boxes As New List(Of String)
        Public ReadOnly Files As New Queue(Of String)
        Public FilterIndex As Integer = 1
        Private ReadOnly Answered As New HashSet(Of Form)
        Private ReadOnly Clock As New Timer With {.Interval = 100}
        Private Const Any As Reflection.BindingFlags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public

        Public Sub New()
            AddHandler Clock.Tick, AddressOf Answer
            Clock.Start()
        End Sub

        Private Sub Answer(sender As Object, e As EventArgs)
            For Each fm As Form In Application.OpenForms.Cast(Of Form).ToArray
                If Not fm.Visible OrElse Answered.Contains(fm) Then Continue For
                If fm.GetType.Name = "MessageBoxForm" Then
                    Answered.Add(fm)
                    Boxes.Add(CStr(fm.GetType.GetField("msgbox_text", Any).GetValue(fm)))
                    CType(fm.GetType.GetField("buttons", Any).GetValue(fm), Button()).First(Function(b) b IsNot Nothing).PerformClick()
                ElseIf fm.GetType.Name = "DialogForm" AndAlso TypeOf fm.GetType.GetField("owner", Any).GetValue(fm) Is FileDialog Then
                    Answered.Add(fm)
                    Dim dialog As FileDialog = CType(fm.GetType.GetField("owner", Any).GetValue(fm), FileDialog)
                    CType(GetType(FileDialog).GetField("fileTypeComboBox", Any).GetValue(dialog), ComboBox).SelectedIndex = FilterIndex - 1
                    CType(GetType(FileDialog).GetField("fileNameComboBox", Any).GetValue(dialog), ComboBox).Text = Files.Dequeue()
                    CType(GetType(FileDialog).GetField("openSaveButton", Any).GetValue(dialog), Button).PerformClick()
                End If
            Next
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Clock.Stop()
        End Sub
    End Class

    Private Shared Function TempFile(ext As String) As String
        Return IO.Path.Combine(IO.Path.GetTempPath(), "igmp6-" & Guid.NewGuid.ToString("N") & ext)
    End Function

    ''' <summary>A built-in controller stand-in (HGM9210) on the USB link, holding 7 at register 1000.</summary>
    Private Shared Function StandIn9210() As StandIn.ControllerDevice
        Dim l As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        l.Start()
        Dim port As Integer = CType(l.LocalEndpoint, Net.IPEndPoint).Port
        l.Stop()
        Dim dev As New StandIn.ControllerDevice("HGM9210")
        dev.Holding(20000) = 1                           ' the font table's first count
        dev.Holding(271) = 100 : dev.Holding(273) = 2024 ' software version and date (live block 100 + 171, 173)
        dev.Holding(1000) = 7
        dev.Start(0, port)
        Environment.SetEnvironmentVariable("IGMP6_USB", "127.0.0.1:" & port)
        Return dev
    End Function

    ''' <summary>
    ''' HGM7200_Main as TmrMain runs it for a built-in model: connects (step 1 opens the link, and
    ''' retries while it fails), is asked (ask), then runs until done() (at most 100 steps).
    ''' </summary>
    Private Shared Sub RunBuiltInLoop(ask As Action, done As Func(Of Boolean))
        HGM9X00.Define.InitValue(0) = "HGM9210"
        HGM9X00.Define.InitValue(2) = "USB"
        NorleNix.Common.Com_Err = False
        HGM9X00.Define.WorkNum = 0
        For i As Integer = 1 To 20
            HGM9X00.WorkMain.HGM7200_Main()
            If HGM9X00.Define.WorkNum >= 5 Then Exit For
        Next
        ask()
        For i As Integer = 1 To 100
            If done() Then Exit For
            HGM9X00.WorkMain.HGM7200_Main()
        Next
    End Sub

    <Fact>
    Public Sub Start_MainFormIsFrmMain_AndItsTreeHoldsTheDefaultModelsPages()
        Dim f As HGM9X00.FrmMain = Started()
        ' The running window is the default instance other code reaches as FrmMain.X.
        Assert.Same(HGM9X00.My.MyProject.Forms.FrmMain, f)
        Assert.True(f.IsMdiContainer)
        Assert.Equal("模块配置", f.TreeView1.Nodes(0).Text)
        For Each key As String In {"Module", "Timer", "Engine", "Gen", "Load", "Input", "Output", "Maintenance"}
            Assert.True(f.TreeView1.Nodes(0).Nodes.ContainsKey(key), key)
        Next
    End Sub

    <Fact>
    Public Sub TreeNode_OpensItsPage_WithTheConfigurationValue_AndAnEditReachesIt()
        Dim f As HGM9X00.FrmMain = Started()
        HGM9X00.Define.IndataConfig(26) = 15          ' 开机延时(s), the first entry of the timer block
        ' What TreeView1_AfterSelect does for a built-in model's node.
        f.TreeViewEvents(New TreeViewEventArgs(f.TreeView1.Nodes(0).Nodes("Timer")))
        Dim page As Form = HGM9X00.Define.fr
        Assert.IsType(Of HGM9X00.Frm_StateDelay)(page)
        ' The main window is not shown here, so the page's Load is raised as showing it would.
        page.GetType().GetMethod("OnLoad", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(page, {EventArgs.Empty})
        Dim edit As UserControl.EditConfig_ = CType(page.Controls.Find("Param26", True)(0), UserControl.EditConfig_)
        Assert.Equal(15L, edit.CValue)
        ' An edit is stored when the page is disabled, as writing the configuration does (fr.Enabled = False).
        edit.CValue = 20
        HGM9X00.Define.ReadWriteFlag = False
        page.Enabled = False
        Assert.Equal(20US, HGM9X00.Define.IndataConfig(26))
    End Sub

    ''' <summary>
    ''' A page shown on screen keeps the configuration: its controls, added while it loads, load at once
    ''' and must not store their empty start value (all of a shown page's values became 0).
    ''' </summary>
    <Fact>
    Public Sub ShownPage_KeepsTheConfigurationValues()
        Started()
        HGM9X00.Define.IndataConfig(26) = 15
        Dim page As New HGM9X00.Frm_StateDelay
        page.Show()
        Try
            Assert.Equal(15US, HGM9X00.Define.IndataConfig(26))
            Assert.Equal(15L, CType(page.Controls.Find("Param26", True)(0), UserControl.EditConfig_).CValue)
        Finally
            page.Close()
        End Try
    End Sub

    ''' <summary>
    ''' 维护设置 (Frm_Stop): a stored value out of its list's range is reported, and the page still
    ''' reads the other fields and stores them back unchanged, keeping the out-of-range value too.
    ''' </summary>
    <Fact>
    Public Sub MaintenancePage_AnOutOfRangeStoredValue_KeepsTheOtherFields()
        Dim f As HGM9X00.FrmMain = Started()
        Dim stored As UShort() = {1, 500, 1, 0, 9, 0, 0, 7, 30, 120}   ' slots 267 to 276; 271 (cycle) is out of range
        Array.Copy(stored, 0, HGM9X00.Define.IndataConfig, 267, stored.Length)
        Using user As New User
            f.TreeViewEvents(New TreeViewEventArgs(f.TreeView1.Nodes(0).Nodes("Maintenance")))
            Dim page As Form = HGM9X00.Define.fr
            page.GetType().GetMethod("OnLoad", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(page, {EventArgs.Empty})
            HGM9X00.Define.ReadWriteFlag = False
            page.Enabled = False
            Assert.Single(user.Boxes)

            ' 电流/功率 (Frm_MainsCurrent): an action outside its two-item list (1025 = 2) is not
            ' reported; closing keeps it and the other values.
            Dim mains As UShort() = {500, 345, 258, 120, 2}   ' slots 1021 to 1025
            Array.Copy(mains, 0, HGM9X00.Define.IndataConfig, 1021, mains.Length)
            page = New HGM9X00.Frm_MainsCurrent
            page.GetType().GetMethod("OnLoad", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(page, {EventArgs.Empty})
            page.GetType().GetMethod("OnFormClosed", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(page, {New FormClosedEventArgs(CloseReason.UserClosing)})
            Assert.Single(user.Boxes)
            Assert.Equal(mains, HGM9X00.Define.IndataConfig.Skip(1021).Take(mains.Length).ToArray)
        End Using
        Assert.Equal(stored, HGM9X00.Define.IndataConfig.Skip(267).Take(stored.Length).ToArray)
    End Sub

    ''' <summary>
    ''' 扩展AIN24模块1/可编程传感器15 (Frm_EXPSensor, HGM9310MPU(CAN)): a stored sensor type past the type
    ''' list leaves the list without a selection; the page still reads the other fields, and closing it
    ''' stores them back unchanged, keeping the stored type too.
    ''' </summary>
    <Fact>
    Public Sub FlexibleSensorPage_AnOutOfRangeSensorType_KeepsTheSettings()
        Dim f As HGM9X00.FrmMain = Started()
        Dim stored As UShort() = {7, 1, 2, 1, 80, 5, 1, 30, 6, 1, 90, 85, 7, 1, 20, 25, 8}   ' slots 1591 to 1607; 1591 (type) is past the list
        HGM9X00.Define.InitValue(0) = "HGM9310MPU(CAN)"
        HGM9X00.Common.SetCurrentControl()
        f.TreeLanguage()
        Try
            Array.Copy(stored, 0, HGM9X00.Define.IndataConfig, 1591, stored.Length)
            Using New User
                f.TreeViewEvents(New TreeViewEventArgs(f.TreeView1.Nodes(0).Nodes("AIN24_1").Nodes(1)))
                Dim page As Form = HGM9X00.Define.fr
                Assert.IsType(Of HGM9X00.Frm_EXPSensor)(page)
                page.GetType().GetMethod("OnLoad", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(page, {EventArgs.Empty})
                page.GetType().GetMethod("OnFormClosed", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(page, {New FormClosedEventArgs(CloseReason.UserClosing)})
            End Using
            Assert.Equal(stored, HGM9X00.Define.IndataConfig.Skip(1591).Take(stored.Length).ToArray)
        Finally
            Array.Clear(HGM9X00.Define.IndataConfig, 1591, stored.Length)
            HGM9X00.Define.InitValue(0) = "HGM9210"
            HGM9X00.Common.SetCurrentControl()
            f.TreeLanguage()
        End Try
    End Sub

    <Fact>
    Public Sub EnglishAndTraditionalChinese_RenameTheTreeAndTheMenus_ChineseBringsThemBack()
        Dim f As HGM9X00.FrmMain = Started()
        f.英文ToolStripMenuItem.PerformClick()
        Assert.Equal("Module", f.TreeView1.Nodes(0).Text)
        Assert.Equal("&File", f.FileMenu.Text)
        f.繁体中文ToolStripMenuItem.PerformClick()
        Assert.Equal("模塊配置", f.TreeView1.Nodes(0).Text)
        Assert.Equal("選項(&T)", f.选项TToolStripMenuItem.Text)
        f.中文ToolStripMenuItem.PerformClick()
        Assert.Equal("模块配置", f.TreeView1.Nodes(0).Text)
        Assert.Equal("文件(&F)", f.FileMenu.Text)
    End Sub

    ''' <summary>
    ''' Every node of every built-in model's tree opens its page (TreeViewEvents, then the page's Load)
    ''' with the model's default configuration, without an error and without a message box (one that
    ''' appears is closed and counted, so it cannot block the run).
    ''' </summary>
    <Fact>
    Public Sub EveryBuiltInModel_EveryTreeNode_OpensItsPage()
        Dim f As HGM9X00.FrmMain = Started()
        Dim faults As New List(Of String)
        Dim current As String = ""
        Dim closer As New Timer With {.Interval = 200}
        AddHandler closer.Tick, Sub()
                                    For Each fm As Form In Application.OpenForms.Cast(Of Form).ToArray
                                        If fm.GetType.Name.Contains("MessageBox") Then faults.Add(current & ": message box") : fm.Close()
                                    Next
                                End Sub
        closer.Start()
        Dim walk As Action(Of TreeNodeCollection) = Nothing
        walk = Sub(nodes)
                   For Each n As TreeNode In nodes
                       current = HGM9X00.Define.InitValue(0) & " " & n.FullPath
                       Try
                           f.TreeView1.SelectedNode = n
                           f.TreeViewEvents(New TreeViewEventArgs(n))
                           Dim page As Form = HGM9X00.Define.fr
                           page.GetType().GetMethod("OnLoad", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(page, {EventArgs.Empty})
                           ' and its FormClosed as closing it would (a page never shown has none), which stops its timers.
                           page.GetType().GetMethod("OnFormClosed", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(page, {New FormClosedEventArgs(CloseReason.UserClosing)})
                       Catch ex As Exception
                           faults.Add(current & ": " & If(ex.InnerException, ex).Message)
                       End Try
                       walk(n.Nodes)
                   Next
               End Sub
        For Each model As String In {"HGM9120", "HGM9210", "HGM9220", "HGM9310", "HGM9320", "HGM9310MPU(CAN)", "HGM9320MPU(CAN)", "HGM9410", "HGM9420",
                                     "HGM9510", "HGM9520", "HGM9530", "HGM9540", "HGM9560", "HGM9580", "HGM9610", "HGM9620"}
            ' As File > New does: the model's default configuration in HGM9X00's register layout, then its tree.
            HGM9X00.Define.InitValue(0) = model
            HGM9X00.Common.SetCurrentControl()
            HGM9X00.Initial_Value.IndataConfig_Init()
            HGM9X00.Layout9X00.ToLayout(HGM9X00.Define.InitConfig)
            HGM9X00.Define.InitConfig.CopyTo(HGM9X00.Define.IndataConfig, 0)
            f.TreeLanguage()
            walk(f.TreeView1.Nodes)
        Next
        closer.Stop()
        HGM9X00.Define.InitValue(0) = "HGM9210"
        HGM9X00.Common.SetCurrentControl()
        f.TreeLanguage()
        Assert.Empty(faults)
    End Sub

    ''' <summary>
    ''' Read configuration for a built-in model (HGM9210 over USB): HGM7200_Main, as TmrMain runs it,
    ''' connects to the controller stand-in, and once 读取配置 is asked (ComCmd.RConfig) it reads the
    ''' blocks into the configuration - block 1000's first word is IndataConfig(0).
    ''' </summary>
    <Fact>
    Public Sub ReadConfiguration_FromTheController_FillsTheConfiguration()
        Started()
        Dim dev As StandIn.ControllerDevice = StandIn9210()
        Using New User
            Try
                HGM9X00.Define.IndataConfig(0) = 0
                RunBuiltInLoop(Sub() HGM9X00.Define.ComCmd.RConfig = True, Function() Not HGM9X00.Define.ComCmd.RConfig)
                Assert.False(HGM9X00.Define.ComCmd.RConfig)
                Assert.Equal(7US, HGM9X00.Define.IndataConfig(0))
            Finally
                dev.Stop()
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' 读取配置 with a built-in model chosen while a controller of a model that no family's class
    ''' serves is connected: nothing can read it, so the user is told to choose the right model.
    ''' </summary>
    <Fact>
    Public Sub ReadConfiguration_OfABuiltInModel_WhileAnotherFamilyIsConnected_AsksForTheRightModel()
        Dim f As HGM9X00.FrmMain = Started()
        HGM9X00.Define.OtherContr = True
        HGM9X00.Define.CurrentMonitorModuleName = "HGM0000"
        Try
            Using user As New User
                f.TLSBtn_ReadConfig.PerformClick()
                Assert.False(HGM9X00.Define.ComCmd.RConfig)
                Assert.Equal({HGM9X00.Common.Info(FPC2000.ParaSet.info_Text.请选择正确的控制器型号)}, user.Boxes)
            End Using
        Finally
            HGM9X00.Define.OtherContr = False
        End Try
    End Sub

    ''' <summary>
    ''' Write configuration, beneath 写入配置's warning and password boxes: with the engineer's level
    ''' (what InPW grants) HGM7200_Main writes what differs from the controller's configuration.
    ''' </summary>
    <Fact>
    Public Sub WriteConfiguration_WithPermission_ReachesTheController()
        Started()
        Dim dev As StandIn.ControllerDevice = StandIn9210()
        Using New User
            Try
                HGM9X00.Define.OperatePower = 1
                HGM9X00.Define.CancelFlag = 1
                HGM9X00.Define.IndataConfig(0) = 9
                RunBuiltInLoop(Sub() HGM9X00.Define.ComCmd.WConfig = True, Function() Not HGM9X00.Define.ComCmd.WConfig)
                Assert.Equal(9US, dev.Holding(1000))
            Finally
                HGM9X00.Define.OperatePower = 0
                dev.Stop()
            End Try
        End Using
    End Sub

    ''' <summary>File > Save As, then File > Open: a built-in model's text .hgm brings its values back.</summary>
    <Fact>
    Public Sub Open_ASavedHgmFile_RestoresTheValues()
        Dim f As HGM9X00.FrmMain = Started()
        Dim file As String = TempFile(".hgm")
        HGM9X00.Define.fr.Close()
        Using user As New User
            HGM9X00.Define.IndataConfig(26) = 33
            user.Files.Enqueue(file)
            f.另存为ToolStripMenuItem.PerformClick()
            HGM9X00.Define.IndataConfig(26) = 1
            user.Files.Enqueue(file)
            f.OpenToolStripMenuItem.PerformClick()
        End Using
        Assert.Equal(33US, HGM9X00.Define.IndataConfig(26))
        Assert.Equal(file, f.ToolStripTextBox4.Text)
    End Sub

    ''' <summary>The same through a binary .lgm (HGM9410N/LT, the second file type of both dialogs).</summary>
    <Fact>
    Public Sub Open_ASavedLgmFile_RestoresTheValues()
        Dim f As HGM9X00.FrmMain = Started()
        Dim file As String = TempFile(".lgm")
        Try
            Using user As New User
                f.HGM9410NToolStripMenuItem.PerformClick()
                Dim delay As HGM9400N.Config = HGM9400N.Define_9400N.BigConfig_Timer.ConfigList(0)
                delay.IndataValue = 33
                user.FilterIndex = 2
                user.Files.Enqueue(file)
                f.另存为ToolStripMenuItem.PerformClick()
                delay.IndataValue = 1
                user.Files.Enqueue(file)
                f.OpenToolStripMenuItem.PerformClick()
                ' The file names HGM9420N/LT (SaveFile writes that name for both), so Open makes a new model.
                Assert.Equal(33US, HGM9400N.Define_9400N.BigConfig_Timer.ConfigList(0).IndataValue)
            End Using
        Finally
            f.HGM9210MenuItem.PerformClick()
        End Try
    End Sub

    ''' <summary>
    ''' File > New: every model item creates its family's class (the built-in models: FrmMain's own
    ''' tree) and builds its tree.
    ''' </summary>
    <Fact>
    Public Sub NewMenu_EveryModel_CreatesItsFamilysClassAndTree()
        Dim f As HGM9X00.FrmMain = Started()
        Dim family As New Dictionary(Of String, Type) From {
            {"HGM6110N/NC/CAN", GetType(HGM6100N.HGM6100N)}, {"HGM6120N/NC/CAN", GetType(HGM6100N.HGM6100N)},
            {"HGM6110LT", GetType(HGM6100LT.HGM6100LT)}, {"HGM6120LT", GetType(HGM6100LT.HGM6100LT)},
            {"HGM410N", GetType(HGM400N.HGM400N)}, {"HGM420N", GetType(HGM400N.HGM400N)}, {"HGM1790N", GetType(HGM1790N.HGM1790N)},
            {"HGM4010N/NC/CAN", GetType(HGM4000N.HGM4000N)}, {"HGM4020N/NC/CAN", GetType(HGM4000N.HGM4000N)}, {"HGM4100LT", GetType(HGM4100LT.HGM4100LT)},
            {"HGM7110N", GetType(HGM7100N.HGM7100N)}, {"HGM7120N", GetType(HGM7100N.HGM7100N)},
            {"HGM7220S", GetType(HGM7200N.HGM7200N)}, {"HGM7220N", GetType(HGM7200N.HGM7200N)},
            {"HGM9410N/LT", GetType(HGM9400N.HGM9400N)}, {"HGM9420N/LT", GetType(HGM9400N.HGM9400N)},
            {"HGM9510N", GetType(HGM9500N.HGM9500N)}, {"HGM9520N", GetType(HGM9500N.HGM9500N)},
            {"HGM9530N/HMB9700", GetType(HGM9530N.HGM9530N)}, {"HPC9800", GetType(HGM9800N.HGM9800N)}, {"HES7120-PV", GetType(HES7120_PV.HES7120_PV)}}
        Dim items As New List(Of ToolStripMenuItem)
        Dim collect As Action(Of ToolStripItemCollection) = Nothing
        collect = Sub(c)
                      For Each it As ToolStripMenuItem In c.OfType(Of ToolStripMenuItem)()
                          If it.DropDownItems.Count = 0 Then items.Add(it) Else collect(it.DropDownItems)
                      Next
                  End Sub
        collect(f.NewToolStripMenuItem.DropDownItems)
        Try
            Using New User
                For Each item As ToolStripMenuItem In items
                    f.TreeView1.Nodes(0).Text = "-"
                    HGM9X00.Define.InitValue(0) = "-"
                    item.PerformClick()
                    Dim model As String = HGM9X00.Define.InitValue(0)
                    If family.ContainsKey(model) Then
                        Assert.IsType(family(model), HGM9X00.Define.CurrentContr)
                    Else
                        Assert.True(model.StartsWith("HGM9"), item.Name & ": " & model)
                    End If
                    Assert.NotEqual("-", f.TreeView1.Nodes(0).Text)
                Next
            End Using
        Finally
            f.HGM9210MenuItem.PerformClick()
        End Try
    End Sub

    ''' <summary>
    ''' 配置转换: an old HGM6100U and HGM400 file become a new HGM6110N / HGM410N file beside it
    ''' (name_1.hgm), their first field the first value of block 1000.
    ''' </summary>
    <Fact>
    Public Sub ConfigConversion_AnOldFile_BecomesAFileOfTheNewFamily()
        Dim f As HGM9X00.FrmMain = Started()
        Using user As New User
            For Each c As Tuple(Of ToolStripMenuItem, String) In {Tuple.Create(f.HGM6110NNCCANToolStripMenuItem1, "HGM6100U00"), Tuple.Create(f.HGM410NToolStripMenuItem, "HGM4000000")}
                Dim old As String = TempFile(".hgm")
                IO.File.WriteAllText(old, c.Item2 & "00012" & New String("0"c, 2000))
                user.Files.Enqueue(old)
                c.Item1.PerformClick()
                Dim converted As System.Xml.Linq.XDocument = System.Xml.Linq.XDocument.Load(old.Replace(".hgm", "_1.hgm"))
                Assert.Equal("12", converted.Root.Element("Config").Element("Config_1000").Elements().First().Attribute("Value").Value)
            Next
        End Using
    End Sub

    ''' <summary>
    ''' 操作权限, beneath its modal boxes: a technician's password gives his level (InPW), and the
    ''' password page (OperateSet) then changes his own password only.
    ''' </summary>
    <Fact>
    Public Sub OperatorPermissions_APassword_GrantsItsLevel_AndItsOwnPasswordOnly()
        Started()
        HGM9X00.Define.OperatePW(0, 0) = "1111" : HGM9X00.Define.OperatePW(0, 1) = "2222" : HGM9X00.Define.OperatePW(1, 0) = "3333"
        Dim pw As New HGM9X00.InPW
        Dim pwSet As New HGM9X00.OperateSet
        Try
            pw.Show()
            pw.PasswordTextBox.Text = "2222"
            pw.OK.PerformClick()
            Assert.Equal(CByte(3), HGM9X00.Define.OperatePower)
            pwSet.Show()
            Dim boxes() As TextBox = pwSet.Controls.OfType(Of TextBox).ToArray
            Assert.Equal({False, True, False}, boxes.Select(Function(b) b.Enabled))
            boxes(1).Text = "4444"
            pwSet.OK.PerformClick()
            Assert.Equal("4444", HGM9X00.Define.OperatePW(0, 1))
        Finally
            HGM9X00.Define.OperatePower = 0
            pw.Dispose() : pwSet.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' 系统工具 of another family (HGM7110N): its language page replaces the open page, and a tree
    ''' node's page replaces it in turn - one page at a time, as for the built-in models.
    ''' </summary>
    <Fact>
    Public Sub SystemTools_OfAnotherFamily_ReplacesTheOpenPage_AndATreeNodeReplacesIt()
        Dim f As HGM9X00.FrmMain = Started()
        Try
            Using New User
                f.HGM7110NToolStripMenuItem.PerformClick()
            End Using
            f.TreeView1.SelectedNode = f.TreeView1.Nodes(0).Nodes(0)
            Dim page As Form = NorleNix.Common.fr
            f.系统工具TToolStripMenuItem.PerformClick()
            Assert.True(page.IsDisposed)
            Dim tools As Form = HGM9X00.Define.fr
            Assert.IsType(Of HGM7100N.Frm_Translate)(tools)
            f.TreeView1.SelectedNode = f.TreeView1.Nodes(0).Nodes(1)
            Assert.True(tools.IsDisposed)
        Finally
            f.HGM9210MenuItem.PerformClick()
        End Try
    End Sub

    ''' <summary>Ctrl+J then Ctrl+Z shows the calibration nodes under 模块校准; pressed again, hides them.</summary>
    <Fact>
    Public Sub CtrlJ_CtrlZ_ShowsTheCalibrationNodes_AndHidesThemAgain()
        Dim f As HGM9X00.FrmMain = Started()
        Dim press As Action(Of Char) = Sub(c) GetType(Form).GetMethod("OnKeyPress", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f, {New KeyPressEventArgs(c)})
        Dim shown As Func(Of Boolean) = Function() f.TreeView1.Nodes(2).Nodes.Cast(Of TreeNode).Any(Function(n) n.Text = "数据校准")
        Assert.False(shown())
        press(Chr(10)) : press(Chr(26))
        Assert.True(shown())
        press(Chr(10)) : press(Chr(26))
        Assert.False(shown())
    End Sub

    ''' <summary>
    ''' TmrAlarm shows a connected controller's shutdown alarm in the status bar (white on red; each
    ''' tick shows or hides it, which a hidden window cannot show) and hides it when the link is lost.
    ''' </summary>
    <Fact>
    Public Sub TmrAlarm_ShowsTheShutdownAlarm_AndHidesItWhenTheLinkIsLost()
        Dim f As HGM9X00.FrmMain = Started()
        Dim tick As Action = Sub() GetType(Timer).GetMethod("OnTick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f.TmrAlarm, {EventArgs.Empty})
        Dim style As Integer = NorleNix.Common.ComStyle, err As Boolean = NorleNix.Common.ComData_Err
        HGM9X00.Define.OtherContr = True
        NorleNix.Common.ComStyle = 2 : NorleNix.Common.ComData_Err = False
        NorleNix.Common.AlarmType = NorleNix.Common._AlarmType.Stop
        Try
            f.ToolStripStatusLabel6.Visible = False
            tick()
            Assert.True(f.ToolStripStatusLabel6.Available)
            Assert.Equal(HGM9X00.Common.Info(FPC2000.ParaSet.info_Text.停机报警), f.ToolStripStatusLabel6.Text)
            Assert.Equal(Drawing.Color.Red, f.ToolStripStatusLabel6.BackColor)
            NorleNix.Common.ComData_Err = True
            tick()
            Assert.False(f.ToolStripStatusLabel6.Available)
        Finally
            HGM9X00.Define.OtherContr = False
            NorleNix.Common.ComStyle = style : NorleNix.Common.ComData_Err = err
            NorleNix.Common.AlarmType = NorleNix.Common._AlarmType.Off
        End Try
    End Sub

    ''' <summary>刷新 (ToolStripButton7) lists the ports again: USB and the serial ports there are now.</summary>
    <Fact>
    Public Sub RefreshPorts_ListsUsbAndTheSerialPortsThereAreNow()
        Dim f As HGM9X00.FrmMain = Started()
        f.ToolStripSplitButton1.Items.Add("COM99")
        f.ToolStripButton7.PerformClick()
        Assert.Equal({"USB"}.Concat(IO.Ports.SerialPort.GetPortNames()), f.ToolStripSplitButton1.Items.Cast(Of Object).Select(Function(o) o.ToString))
    End Sub

    ''' <summary>
    ''' Model detection, then 读取配置: with another family's controller on the USB link (HGM400N,
    ''' which reports itself as HGM410N) TmrMain makes its class once, and Read configuration adopts
    ''' the detected model - its class and tree - and reads its configuration through its loop.
    ''' </summary>
    <Fact>
    Public Sub Detection_ThenReadConfiguration_AdoptsTheDetectedModel_AndReadsIt()
        Dim f As HGM9X00.FrmMain = Started()
        Dim l As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        l.Start()
        Dim port As Integer = CType(l.LocalEndpoint, Net.IPEndPoint).Port
        l.Stop()
        Dim dev As New StandIn.ControllerDevice("HGM400N")
        dev.Holding(1006) = 37                           ' 开机延时, block 1000's seventh entry
        dev.Start(0, port)
        Environment.SetEnvironmentVariable("IGMP6_USB", "127.0.0.1:" & port)
        Dim tick As Action = Sub() GetType(Timer).GetMethod("OnTick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f.TmrMain, {EventArgs.Empty})
        HGM9X00.Define.InitValue(2) = "USB"
        NorleNix.Common.Com_Refresh = True : NorleNix.Common.ComData_Err = True
        Try
            Using New User
                tick()
                Assert.True(HGM9X00.Define.OtherContr)
                Dim contr As NorleNix.Common = HGM9X00.Define.CurrentContr
                tick()
                Assert.Same(contr, HGM9X00.Define.CurrentContr)
                f.TLSBtn_ReadConfig.PerformClick()
                Assert.Equal("HGM410N", HGM9X00.Define.InitValue(0))
                Assert.IsType(Of HGM400N.HGM400N)(HGM9X00.Define.CurrentContr)
                Assert.True(f.TreeView1.Nodes(0).Nodes.ContainsKey("Timer"))
                For i As Integer = 1 To 100
                    If Not NorleNix.Common.ComCmd.RConfig Then Exit For
                    tick()
                Next
                Assert.Equal(37US, HGM400N.BigConfig_1000.ConfigList(HGM400N.Config_1000.开机延时).IndataValue)
            End Using
        Finally
            f.TmrMain.Stop()
            dev.Stop()
            HGM9X00.Define.OtherContr = False
            f.HGM9210MenuItem.PerformClick()
        End Try
    End Sub

    ''' <summary>
    ''' File > Open, an edit on the open page (HGM4100LT's timers), File > Save As: the new file holds
    ''' the edit, and the page still shows it (the Save As dialog disables the page under Mono).
    ''' </summary>
    <Fact>
    Public Sub OpenEditSaveAs_TheNewFileKeepsTheEdit()
        Dim f As HGM9X00.FrmMain = Started()
        Dim file As String = TempFile(".hgm"), saved As String = TempFile(".hgm")
        Try
            Using user As New User
                f.HGM4100LTToolStripMenuItem.PerformClick()
                user.Files.Enqueue(file)
                f.另存为ToolStripMenuItem.PerformClick()
                user.Files.Enqueue(file)
                f.OpenToolStripMenuItem.PerformClick()
                f.TreeView1.SelectedNode = f.TreeView1.Nodes(0).Nodes("Timer")
                Dim edit As UserControl.EditConfig_ = CType(NorleNix.Common.fr.Controls.Find("EditConfig_1", True)(0), UserControl.EditConfig_)
                edit.CValue = 42                         ' 开机延时
                user.Files.Enqueue(saved)
                f.另存为ToolStripMenuItem.PerformClick()
                Assert.Equal(42L, edit.CValue)
            End Using
            Dim block As System.Xml.Linq.XElement = System.Xml.Linq.XDocument.Load(saved).Root.Element("Config").Element("Config_1000")
            Assert.Equal("42", block.Elements().ElementAt(HGM400N.Config_1000.开机延时).Attribute("Value").Value)
        Finally
            f.HGM9210MenuItem.PerformClick()
        End Try
    End Sub

End Class
