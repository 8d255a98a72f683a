Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' Part 018, the program iGMP6: its start (My.Application's main form FrmMain) and the built-in
''' HGM9X00 models that FrmMain itself runs (tree, pages bound to the configuration).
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

    ''' <summary>Starts the program once (the default model HGM9210, language 0) and shows its main form.</summary>
    Private Shared Function Started() As HGM9X00.FrmMain
        If Main Is Nothing Then
            Main = CType(New StartProbe().CreateMainForm(), HGM9X00.FrmMain)
            HGM9X00.Define.InitValue(0) = "HGM9210"
            Main.Show()
            Application.DoEvents()
        End If
        Return Main
    End Function

    <Fact>
    Public Sub Start_MainFormIsFrmMain_AndItsTreeHoldsTheDefaultModelsPages()
        Dim f As HGM9X00.FrmMain = Started()
        ' The running window is the default instance other code reaches as FrmMain.X.
        Assert.Same(HGM9X00.My.MyProject.Forms.FrmMain, f)
        Assert.True(f.IsMdiContainer)
        Dim config As TreeNode = f.TreeView1.Nodes(0)
        For Each key As String In {"Module", "Timer", "Engine", "Gen", "Load", "Input", "Output", "Maintenance"}
            Assert.True(config.Nodes.ContainsKey(key), key)
        Next
        Assert.True(f.TreeView1.Nodes.Count >= 3)
    End Sub

    <Fact>
    Public Sub TreeNode_OpensItsPage_WithTheConfigurationValue_AndAnEditReachesIt()
        Dim f As HGM9X00.FrmMain = Started()
        HGM9X00.Define.IndataConfig(26) = 15          ' 开机延时(s), the first entry of the timer block
        f.TreeView1.SelectedNode = f.TreeView1.Nodes(0).Nodes("Timer")
        Application.DoEvents()
        Dim page As Form = HGM9X00.Define.fr
        Assert.IsType(Of HGM9X00.Frm_StateDelay)(page)
        Dim edit As UserControl.EditConfig_ = CType(page.Controls.Find("Param26", True)(0), UserControl.EditConfig_)
        Assert.Equal(15L, edit.CValue)
        edit.CValue = 20
        Assert.Equal(20US, HGM9X00.Define.IndataConfig(26))
    End Sub

End Class
