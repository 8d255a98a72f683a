' Menu handlers that start a new configuration for a chosen controller model after the user
' confirms a warning. On OK, each handler runs the same sequence: set menu visibility, close
' NorleNix.Common.fr, write the model string into Define.InitValue(0), and build a controller from
' it into Define.CurrentContr. It then fills TreeView1 from that controller, retitles the form,
' calls ComCheck, hides and clears the toolbar text box, and closes Define.fr. On Cancel nothing
' changes. The handlers differ only in the model string and the controller class.
Imports NorleNix

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One routine serves both HGM9410N menu entries, so either entry starts the same new
    ''' configuration.
    ''' </summary>
    Private Sub HGM9410NToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HGM9410NToolStripMenuItem.Click, HGM9410NToolStripMenuItem1.Click
        ' Adding the two MsgBoxStyle flags gives an Integer in VB, so CType turns it back into
        ' MsgBoxStyle. The message and caption come from Common.Info lookups keyed by
        ' ParaSet.info_Text.
        Dim ret As MsgBoxResult = MsgBox(Common.Info(ParaSet.info_Text.新建), CType(MsgBoxStyle.OkCancel + MsgBoxStyle.Exclamation, MsgBoxStyle), Common.Info(ParaSet.info_Text.警告))
        If ret = MsgBoxResult.Ok Then
            ' The system tools menu is shown, while print and open-dat are hidden for the new
            ' configuration.
            Me.系统工具TToolStripMenuItem.Visible = True
            Me.打印PToolStripMenuItem.Visible = False
            Me.打开dat文件ToolStripMenuItem.Visible = False
            NorleNix.Common.fr.Close()
            ' InitValue(0) must be set before the constructor call below, because that element is
            ' the model string passed to it.
            Define.InitValue(0) = "HGM9410N/LT"
            ' This replaces the shared controller that later code reads through
            ' Define.CurrentContr. The True argument is passed through unchanged.
            Define.CurrentContr = New HGM9400N.HGM9400N(Define.InitValue(0), True)
            ' The tree is rebuilt from the newly built controller, so this call has to follow the
            ' construction.
            Define.CurrentContr.LoadTree(Me.TreeView1)
            Me.Text = "iGMP6-" & NorleNix.Common.ContrConfigName & "  V" & Application.ProductVersion
            ComCheck()
            ' The text box and its label are hidden and the text is emptied, so no earlier entry
            ' stays in it.
            Me.ToolStripTextBox4.Visible = False
            Me.ToolStripLabel4.Visible = False
            Me.ToolStripTextBox4.Text = ""
            ' Define.fr is closed only after the new controller and tree are in place.
            Define.fr.Close()
        End If
    End Sub

    ''' <summary>
    ''' This follows the same sequence as the HGM9410N handler, with "HGM9420N/LT" as the model
    ''' string, and serves both HGM9420N entries.
    ''' </summary>
    Private Sub HGM9420NToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HGM9420NToolStripMenuItem.Click, HGM9420NToolStripMenuItem1.Click
        Dim ret As MsgBoxResult = MsgBox(Common.Info(ParaSet.info_Text.新建), CType(MsgBoxStyle.OkCancel + MsgBoxStyle.Exclamation, MsgBoxStyle), Common.Info(ParaSet.info_Text.警告))
        If ret = MsgBoxResult.Ok Then
            Me.系统工具TToolStripMenuItem.Visible = True
            Me.打印PToolStripMenuItem.Visible = False
            Me.打开dat文件ToolStripMenuItem.Visible = False
            NorleNix.Common.fr.Close()
            Define.InitValue(0) = "HGM9420N/LT"
            Define.CurrentContr = New HGM9400N.HGM9400N(Define.InitValue(0), True)
            Define.CurrentContr.LoadTree(Me.TreeView1)
            Me.Text = "iGMP6-" & NorleNix.Common.ContrConfigName & "  V" & Application.ProductVersion
            ComCheck()
            Me.ToolStripTextBox4.Visible = False
            Me.ToolStripLabel4.Visible = False
            Me.ToolStripTextBox4.Text = ""
            Define.fr.Close()
        End If

    End Sub


    ''' <summary>
    ''' This picks the same model string "HGM9420N/LT" and the same HGM9400N class as the HGM9420N
    ''' handler.
    ''' </summary>
    Private Sub HGM94XXNToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HGM94XXNToolStripMenuItem.Click
        Dim ret As MsgBoxResult = MsgBox(Common.Info(ParaSet.info_Text.新建), CType(MsgBoxStyle.OkCancel + MsgBoxStyle.Exclamation, MsgBoxStyle), Common.Info(ParaSet.info_Text.警告))
        If ret = MsgBoxResult.Ok Then
            Me.系统工具TToolStripMenuItem.Visible = True
            Me.打印PToolStripMenuItem.Visible = False
            Me.打开dat文件ToolStripMenuItem.Visible = False
            NorleNix.Common.fr.Close()
            Define.InitValue(0) = "HGM9420N/LT"
            Define.CurrentContr = New HGM9400N.HGM9400N(Define.InitValue(0), True)
            Define.CurrentContr.LoadTree(Me.TreeView1)
            Me.Text = "iGMP6-" & NorleNix.Common.ContrConfigName & "  V" & Application.ProductVersion
            ComCheck()
            Me.ToolStripTextBox4.Visible = False
            Me.ToolStripLabel4.Visible = False
            Me.ToolStripTextBox4.Text = ""
            Define.fr.Close()
        End If
    End Sub

    ''' <summary>
    ''' This is a separate handler for the second HGM94XXN entry, with the same model string and
    ''' class as the one above.
    ''' </summary>
    Private Sub HGM94XXNToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HGM94XXNToolStripMenuItem1.Click
        Dim ret As MsgBoxResult = MsgBox(Common.Info(ParaSet.info_Text.新建), CType(MsgBoxStyle.OkCancel + MsgBoxStyle.Exclamation, MsgBoxStyle), Common.Info(ParaSet.info_Text.警告))
        If ret = MsgBoxResult.Ok Then
            Me.系统工具TToolStripMenuItem.Visible = True
            Me.打印PToolStripMenuItem.Visible = False
            Me.打开dat文件ToolStripMenuItem.Visible = False
            NorleNix.Common.fr.Close()
            Define.InitValue(0) = "HGM9420N/LT"
            Define.CurrentContr = New HGM9400N.HGM9400N(Define.InitValue(0), True)
            Define.CurrentContr.LoadTree(Me.TreeView1)
            Me.Text = "iGMP6-" & NorleNix.Common.ContrConfigName & "  V" & Application.ProductVersion
            ComCheck()
            Me.ToolStripTextBox4.Visible = False
            Me.ToolStripLabel4.Visible = False
            Me.ToolStripTextBox4.Text = ""
            Define.fr.Close()
        End If
    End Sub


    ''' <summary>
    ''' The HES7120-PV model builds its controller from the HES7120_PV class rather than HGM9400N.
    ''' Otherwise the steps are the same.
    ''' </summary>
    Private Sub HES7120PVToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HES7120PVToolStripMenuItem.Click
        Dim ret As MsgBoxResult = MsgBox(Common.Info(ParaSet.info_Text.新建), CType(MsgBoxStyle.OkCancel + MsgBoxStyle.Exclamation, MsgBoxStyle), Common.Info(ParaSet.info_Text.警告))
        If ret = MsgBoxResult.Ok Then
            Me.系统工具TToolStripMenuItem.Visible = True
            Me.打印PToolStripMenuItem.Visible = False
            Me.打开dat文件ToolStripMenuItem.Visible = False
            NorleNix.Common.fr.Close()
            Define.InitValue(0) = "HES7120-PV"
            ' The model string "HES7120-PV" in InitValue(0) is what this constructor receives.
            Define.CurrentContr = New HES7120_PV.HES7120_PV(Define.InitValue(0), True)
            Define.CurrentContr.LoadTree(Me.TreeView1)
            Me.Text = "iGMP6-" & NorleNix.Common.ContrConfigName & "  V" & Application.ProductVersion
            ComCheck()
            Me.ToolStripTextBox4.Visible = False
            Me.ToolStripLabel4.Visible = False
            Me.ToolStripTextBox4.Text = ""
            Define.fr.Close()
        End If
    End Sub

    ''' <summary>
    ''' This is a separate handler for the second HES7120-PV menu entry. It runs the same steps with
    ''' the same model string and class.
    ''' </summary>
    Private Sub HES7120PVToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HES7120PVToolStripMenuItem1.Click
        Dim ret As MsgBoxResult = MsgBox(Common.Info(ParaSet.info_Text.新建), CType(MsgBoxStyle.OkCancel + MsgBoxStyle.Exclamation, MsgBoxStyle), Common.Info(ParaSet.info_Text.警告))
        If ret = MsgBoxResult.Ok Then
            Me.系统工具TToolStripMenuItem.Visible = True
            Me.打印PToolStripMenuItem.Visible = False
            Me.打开dat文件ToolStripMenuItem.Visible = False
            NorleNix.Common.fr.Close()
            Define.InitValue(0) = "HES7120-PV"
            Define.CurrentContr = New HES7120_PV.HES7120_PV(Define.InitValue(0), True)
            Define.CurrentContr.LoadTree(Me.TreeView1)
            Me.Text = "iGMP6-" & NorleNix.Common.ContrConfigName & "  V" & Application.ProductVersion
            ComCheck()
            Me.ToolStripTextBox4.Visible = False
            Me.ToolStripLabel4.Visible = False
            Me.ToolStripTextBox4.Text = ""
            Define.fr.Close()
        End If
    End Sub

End Class
