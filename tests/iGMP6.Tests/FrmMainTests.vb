Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' Part 018, the program iGMP6: its start (My.Application's main form FrmMain) and the built-in
''' HGM9X00 models that FrmMain itself runs (tree, pages bound to the configuration). FrmMain_Load
''' is not run here: it asks in message boxes when another process of the same name runs or the font
''' table is missing beside the test host.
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

    <Fact>
    Public Sub English_RenamesTheTreeAndTheMenus_ChineseBrings_ThemBack()
        Dim f As HGM9X00.FrmMain = Started()
        f.英文ToolStripMenuItem.PerformClick()
        Assert.Equal("Module", f.TreeView1.Nodes(0).Text)
        Assert.Equal("&File", f.FileMenu.Text)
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
                       Catch ex As Exception
                           faults.Add(current & ": " & If(ex.InnerException, ex).Message)
                       End Try
                       walk(n.Nodes)
                   Next
               End Sub
        For Each model As String In {"HGM9120", "HGM9210", "HGM9220", "HGM9310", "HGM9320", "HGM9310MPU(CAN)", "HGM9320MPU(CAN)", "HGM9410", "HGM9420",
                                     "HGM9510", "HGM9520", "HGM9530", "HGM9540", "HGM9560", "HGM9580", "HGM9610", "HGM9620"}
            ' As File > New does: the model's default configuration in 018's register layout, then its tree.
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
        Dim boxes As Integer = 0
        Dim closer As New Timer With {.Interval = 200}
        AddHandler closer.Tick, Sub()
                                    For Each fm As Form In Application.OpenForms.Cast(Of Form).ToArray
                                        If fm.GetType.Name.Contains("MessageBox") Then boxes += 1 : fm.Close()
                                    Next
                                End Sub
        closer.Start()
        Try
            HGM9X00.Define.InitValue(0) = "HGM9210"
            HGM9X00.Define.InitValue(2) = "USB"
            HGM9X00.Define.IndataConfig(0) = 0
            NorleNix.Common.Com_Err = False
            HGM9X00.Define.WorkNum = 0
            For i As Integer = 1 To 5
                HGM9X00.WorkMain.HGM7200_Main()
            Next
            HGM9X00.Define.ComCmd.RConfig = True
            For i As Integer = 1 To 100
                HGM9X00.WorkMain.HGM7200_Main()
                If Not HGM9X00.Define.ComCmd.RConfig Then Exit For
            Next
            Assert.False(HGM9X00.Define.ComCmd.RConfig)
            Assert.Equal(7US, HGM9X00.Define.IndataConfig(0))
        Finally
            closer.Stop()
            dev.Stop()
        End Try
    End Sub

End Class
