' Handles the main form's menu and toolbar commands: Save, Save As, switching or starting a new
' configuration for a controller model, permissions, online update, About and printing. The model
' string in InitValue(0) is the shared state that steers every handler. Models in a fixed list
' save through the form's own SaveFile, and all other models save through CurrentContr. The
' model-switching handlers write InitValue(0) first, then call SetCurrentControl, set the title
' and menus, run ComCheck and TreeLanguage, and finally select a tree node so that a default page
' shows.
Imports System.Windows.Forms.TabPage
Imports System.Drawing.Font
Imports NorleNix.Common
Imports System.IO
Imports NorleNix.My.Resources

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    Private Sub SaveToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click, SaveToolStripButton.Click
        ' Models in this list save through the form's own SaveFile. Any other model, including the
        ' N/LT variants, saves through CurrentContr, which SetCurrentControl picks when the model
        ' changes.
        Select Case InitValue(0)
            Case "HGM9120", "HGM9210", "HGM9220", "HGM9310", "HGM9320", "HGM9310MPU(CAN)", "HGM9320MPU(CAN)", "HGM9410", "HGM9420", "HGM9510", "HGM9520", "HGM9560", "HGM9580", "HGM9610", "HGM9620", "HGM9530", "HGM9540"

                ' ToolStripTextBox4 holds the current file path. If the save returns False, the
                ' handler falls back to Save As so the user can pick a path, and Save As then
                ' writes that path back into the text box.
                If SaveFile(ToolStripTextBox4.Text) = False Then
                    Call 另存为ToolStripMenuItem_Click(sender, e)
                End If
            Case Else
                '大客户屏蔽单个界面没法判断
                If CurrentContr.SaveFile(ToolStripTextBox4.Text) = False Then
                    Call 另存为ToolStripMenuItem_Click(sender, e)
                End If
        End Select
    End Sub

    Private Sub 另存为ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 另存为ToolStripMenuItem.Click
        Dim fBox As New SaveFileDialog()
        Dim MdiLayout_Indx As Integer = 0
        Dim Close_Indx As Integer = 0
        With fBox
            .FileName = ""

            ' Only the two N/LT models may also save as .lgm. Because they are not in the save
            ' lists, they always go through CurrentContr.
            If InitValue(0) = "HGM9410N/LT" Or InitValue(0) = "HGM9420N/LT" Then
                .Filter = "config.hgm|*.hgm|config.lgm|*.lgm" ''Filter文件类型
            Else
                .Filter = "config.hgm|*.hgm"
            End If

            If .ShowDialog() = DialogResult.OK Then
                ' When InitValue(1) is 1, the label is shown in English; any other value shows it
                ' in Chinese.
                ToolStripLabel4.Text = IIf(InitValue(1) = 1, "Config File:", "配置文件：")
                ToolStripLabel4.Visible = True
                ' The chosen path is stored before writing so that a later plain Save reuses it
                ' without asking again. The path stays stored even if the write below fails.
                ToolStripTextBox4.Text = fBox.FileName
                ToolStripTextBox4.Visible = True
                Select Case InitValue(0)
                    Case "HGM9120", "HGM9210", "HGM9220", "HGM9310", "HGM9320", "HGM9310MPU(CAN)", "HGM9320MPU(CAN)", "HGM9410", "HGM9420", "HGM9510", "HGM9520", "HGM9560", "HGM9580", "HGM9610", "HGM9620", "HGM9530", "HGM9540"

                        If SaveFile(ToolStripTextBox4.Text) Then
                            MsgBox(Info(ParaSet.info_Text.文件保存成功), MsgBoxStyle.Exclamation, Info(ParaSet.info_Text.保存))

                        Else
                            MsgBox(Info(ParaSet.info_Text.错误))
                        End If
                    Case Else
                        '大客户屏蔽单个界面没法判断
                        If CurrentContr.SaveFile(ToolStripTextBox4.Text) = True Then
                            MsgBox(Info(ParaSet.info_Text.文件保存成功), MsgBoxStyle.Exclamation, Info(ParaSet.info_Text.保存))
                        Else
                            MsgBox(Info(ParaSet.info_Text.错误))
                        End If
                End Select
            End If
        End With
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        Frm_About.ShowDialog()
    End Sub

    Private Sub HGM9X00MenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HGM9310MenuItem.Click, HGM9320MenuItem.Click, HGM9320MPUMenuItem.Click, HGM9310MPUMenuItem.Click, HGM9560MenuItem.Click, HGM9580MenuItem.Click, HGM9620MenuItem.Click, HGM9610MenuItem.Click, HGM9520MenuItem.Click, HGM9510MenuItem.Click, HGM9420MenuItem.Click, HGM9410MenuItem.Click, HGM9220MenuItem.Click, HGM9210MenuItem.Click, HGM9120MenuItem.Click, HGM9530ToolStripMenuItem.Click, HGM9540ToolStripMenuItem.Click

        Dim HGM9X00_type As String = ""
        Dim Switch_NowtypeName As ToolStripMenuItem
        Switch_NowtypeName = CType(sender, ToolStripMenuItem)
        ' The model name is the first seven characters of the menu item's name; for example,
        ' "HGM9120MenuItem" gives "HGM9120". MPU items give the same prefix as the plain model, so
        ' they are overridden below.
        HGM9X00_type = Switch_NowtypeName.Name.ToString.Substring(0, 7)
        InitValue(0) = HGM9X00_type
        ' The full MPU name must be in place before SetCurrentControl and the title read
        ' InitValue(0).
        If Switch_NowtypeName.Name = HGM9310MPUMenuItem.Name Then
            InitValue(0) = "HGM9310MPU(CAN)"
        ElseIf Switch_NowtypeName.Name = HGM9320MPUMenuItem.Name Then
            InitValue(0) = "HGM9320MPU(CAN)"
        End If

        '----代表锁相MPU
        SetCurrentControl()

        Me.Text = InitValue(0)
        ' This receives the seven-character prefix, not the MPU name. The New handler passes
        ' InitValue(0) instead.
        Display_MenuTypeName(HGM9X00_type)
        ComCheck()
        '语言
        TreeLanguage()

        '更新为默认的界面
        TreeView1.Nodes(0).Expand()
        ' Selecting the root node shows the default page. The New handler selects the root's first
        ' child instead.
        TreeView1.SelectedNode = TreeView1.Nodes(0)
    End Sub


    Private Sub 密码修改ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 操作权限ToolStripMenuItem.Click
        ' If the password dialog is cancelled, nothing changes. OperateSet opens only when
        ' OperatePower is above zero after the dialog closes.
        If InPW.ShowDialog = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If
        If OperatePower > 0 Then
            OperateSet.ShowDialog()
            OperateSet.Close()
        End If
    End Sub

    Private Sub 在线更新ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 在线更新ToolStripMenuItem.Click
        ' The flag is set before the modal update form opens, so it is already true while that
        ' form runs.
        Click_OnLineUpdate = True
        Frm_UpDate.ShowDialog()

    End Sub

    Private Sub HGM9XXXToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HGM9310ToolStripMenuItem1.Click, HGM9320ToolStripMenuItem1.Click, HGM9310ToolStripMenuItem.Click, HGM9320ToolStripMenuItem.Click, HGM9420ToolStripMenuItem1.Click, HGM9410ToolStripMenuItem1.Click, HGM9610ToolStripMenuItem.Click, HGM9620ToolStripMenuItem.Click, HGM9620ToolStripMenuItem1.Click, HGM9610ToolStripMenuItem1.Click, HGM9520ToolStripMenuItem1.Click, HGM9510ToolStripMenuItem1.Click, HGM9420ToolStripMenuItem.Click, HGM9410ToolStripMenuItem.Click, HGM9220ToolStripMenuItem.Click, HGM9210ToolStripMenuItem.Click, HGM9120ToolStripMenuItem1.Click, HGM9120ToolStripMenuItem.Click, HGM9580ToolStripMenuItem1.Click, HGM9560ToolStripMenuItem1.Click, HGM9560ToolStripMenuItem.Click, HGM9580ToolStripMenuItem.Click, HGM9520ToolStripMenuItem.Click, HGM9510ToolStripMenuItem.Click, HGM9220ToolStripMenuItem1.Click, HGM9210ToolStripMenuItem1.Click, HGM9320MPUToolStripMenuItem1.Click, HGM9310MPUToolStripMenuItem1.Click, HGM9310MPUToolStripMenuItem.Click, HGM9320MPUToolStripMenuItem.Click, HGM9530ToolStripMenuItem1.Click, HGM9540ToolStripMenuItem1.Click, HGM9530ToolStripMenuItem2.Click, HGM9540ToolStripMenuItem2.Click
        ' Nothing is reset unless the user confirms the warning with OK.
        If MsgBox(Info(ParaSet.info_Text.新建), MsgBoxStyle.OkCancel Or MsgBoxStyle.Exclamation, Info(ParaSet.info_Text.警告)) = MsgBoxResult.Ok Then
            系统工具TToolStripMenuItem.Visible = True
            打印PToolStripMenuItem.Visible = True
            Dim Switch_NowtypeName As ToolStripMenuItem
            Dim HGM9X00_type As String = ""
            Define.fr.Close()
            Switch_NowtypeName = CType(sender, ToolStripMenuItem)
            HGM9X00_type = Switch_NowtypeName.Name.ToString.Substring(0, 7)
            InitValue(0) = HGM9X00_type
            ' Either of the two menu items for each MPU model gets the full MPU name.
            If Switch_NowtypeName.Name = HGM9310MPUToolStripMenuItem.Name Or Switch_NowtypeName.Name = HGM9310MPUToolStripMenuItem1.Name Then
                InitValue(0) = "HGM9310MPU(CAN)"
            ElseIf Switch_NowtypeName.Name = HGM9320MPUToolStripMenuItem.Name Or Switch_NowtypeName.Name = HGM9320MPUToolStripMenuItem1.Name Then
                InitValue(0) = "HGM9320MPU(CAN)"
            End If
            ' The .dat menu item is only made visible here, for 9610 and 9620; it is never hidden
            ' again for other models.
            If InitValue(0) = "HGM9610" Or InitValue(0) = "HGM9620" Then  '20160523
                打开dat文件ToolStripMenuItem.Visible = True
            End If
            ' The order matters. PLC_Count is reset, the default data is initialised and laid out,
            ' and the controller is chosen. Then InitConfig is copied into IndataConfig from index
            ' 0, so the working data starts as the defaults.
            PLC_Count = 0
            IndataConfig_Init()
            ToLayout(InitConfig)
            '----代表锁相MPU
            SetCurrentControl()
            InitConfig.CopyTo(IndataConfig, 0)

            Me.Text = InitValue(0)

            ' The path box and its label are hidden and the path is cleared, so the next Save
            ' finds no path to reuse.
            Me.ToolStripTextBox4.Visible = False
            Me.ToolStripLabel4.Visible = False
            Display_MenuTypeName(InitValue(0))
            ComCheck()
            Me.ToolStripTextBox4.Text = ""
            '语言
            TreeLanguage()

            '更新为默认的界面
            TreeView1.Nodes(0).Expand()
            TreeView1.SelectedNode = TreeView1.Nodes(0).Nodes(0)
            NorleNix.Common.fr.Close()
        End If
    End Sub

    '打印
    Private Sub 打印PToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 打印PToolStripMenuItem.Click
        ' Names are initialised and laid out before printing. Models without their own PrintConfig
        ' use the form's printButton_Click.
        Fun_Name_init()
        ToLayout(GetName)
        Select Case InitValue(0)
            Case "HGM9560"
                HGM9560.PrintConfig()
            Case "HGM9580"
                HGM9580.PrintConfig()
            Case "HGM9120"
                HGM91XX.PrintConfig()
            ' Both MPU variants share the HGM93XXMPU printer; HGM9120 uses HGM91XX.
            Case "HGM9310MPU(CAN)", "HGM9320MPU(CAN)"
                HGM93XXMPU.PrintConfig()
            Case Else
                Me.printButton_Click()
        End Select
    End Sub


End Class
