' Menu and toolbar handlers for the main form that drive the controller workflow: choosing a
' controller model, reading and writing its configuration, switching the UI language, saving the
' configuration to a file, and opening the permission, update, about and print features. Read and
' write do not talk to the device here; they check the selected model against the connection types
' in Common, then raise the ComCmd.RConfig or ComCmd.WConfig flag and show progress. The model
' name in Define.InitValue(0) and the language code in Define.InitValue(1) are shared state. Most
' handlers rebuild the title, TreeView1 and the address fields from them after each change.
Imports NorleNix

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    Private Sub TLSBtn_ReadConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 读取配置RToolStripMenuItem.Click, TLSBtn_ReadConfig.Click

        Dim m_str As String = ""
        ' RConfig is raised further down in this handler; while it is still set, further clicks
        ' return at once, so a second read is not queued.
        If NorleNix.Common.ComCmd.RConfig = True Then Exit Sub                                                   '读取配置命令发送中
        Dim strTemp As String = Define.CurrentMonitorModuleName
        Dim strModule As String
        Me.ToolStripLabel4.Visible = False
        Me.ToolStripTextBox4.Visible = False
        Me.ToolStripTextBox4.Text = ""
        ' The controller object and tree are rebuilt only when the selected module differs from
        ' the stored model name; otherwise the handler goes straight to the connection check.
        If Define.InitValue(0) <> Define.CurrentMonitorModuleName Then                  '如果选择的控制器名不一样
            strModule = Define.InitValue(0)
            Define.InitValue(0) = Define.CurrentMonitorModuleName
            ' D variants share the M configuration, so the stored name is mapped to it. For
            ' example, selecting "FPC2000D" stores "FPC2000M", matches the second Case and builds
            ' FPC2000M_D with "FPC2000M". "FPC1000T" is kept as is, so its title comes from the
            ' Else branch below.
            If Define.CurrentMonitorModuleName = "FPC1000D" Then
                Define.InitValue(0) = "FPC1000M"
            ElseIf Define.CurrentMonitorModuleName = "FPC2000D" Then
                Define.InitValue(0) = "FPC2000M"
            End If

            Select Case Define.CurrentMonitorModuleName
                Case "FPC1000M", "FPC1000D", "FPC1000T"
                    系统工具TToolStripMenuItem.Visible = True
                    打印PToolStripMenuItem.Visible = False
                    打开dat文件ToolStripMenuItem.Visible = False
                    Define.CurrentContr = New FPC1000M_D.FPC1000M_D(Define.InitValue(0), True)
                Case "FPC2000M", "FPC2000D"
                    系统工具TToolStripMenuItem.Visible = True
                    打印PToolStripMenuItem.Visible = False
                    打开dat文件ToolStripMenuItem.Visible = False
                    Define.CurrentContr = New FPC2000M_D.FPC2000M_D(Define.InitValue(0), True)
                ' For an unsupported model, the previous name is put back before the prompt, so
                ' the stored model and the current controller object stay paired.
                Case Else
                    Define.InitValue(0) = strModule
                    MsgBox(Common.Info(info_Text.请选择正确的控制器型号), MsgBoxStyle.Information, Common.Info(info_Text.提示))
                    Exit Sub
            End Select

            Define.CurrentContr.LoadTree(Me.TreeView1)

            If Define.InitValue(0) = "FPC1000M" Then
                Me.Text = "FPC1000  V" & Application.ProductVersion
            ElseIf Define.InitValue(0) = "FPC2000M" Then
                Me.Text = "FPC2000  V" & Application.ProductVersion
            Else
                Me.Text = Define.InitValue(0) & "  V" & Application.ProductVersion
            End If
        End If

        ' The prompt appears only when both the main and the show connection types differ from
        ' this family; if either one matches, the read goes ahead. Setting RConfig is the read
        ' request itself, and the progress bar starts at 10.
        If Define.InitValue(0) = "FPC1000M" Then
            If (NorleNix.Common.MainConnContrType <> "FPC1000M" And NorleNix.Common.ShowConnContrType <> "FPC1000D") Then
                MsgBox(Common.Info(info_Text.请选择正确的控制器型号), MsgBoxStyle.Information, Common.Info(info_Text.提示))
                Exit Sub
            End If
            NorleNix.Common.ComCmd.RConfig = True
            Me.ToolStripProgressBar1.Visible = True                                                             '进度条可见
            Me.ToolStripProgressBar1.Value = 10
        ElseIf Define.InitValue(0) = "FPC2000M" Then
            If (NorleNix.Common.MainConnContrType <> "FPC2000M" And NorleNix.Common.ShowConnContrType <> "FPC2000D") Then
                MsgBox(Common.Info(info_Text.请选择正确的控制器型号), MsgBoxStyle.Information, Common.Info(info_Text.提示))
                Exit Sub
            End If
            NorleNix.Common.ComCmd.RConfig = True
            Me.ToolStripProgressBar1.Visible = True                                                             '进度条可见
            Me.ToolStripProgressBar1.Value = 10
        Else
            NorleNix.Common.ComCmd.RConfig = True
            Me.ToolStripProgressBar1.Visible = True                                                             '进度条可见
            Me.ToolStripProgressBar1.Value = 10
        End If

    End Sub

    ''' <summary>
    ''' The WConfig flag guards against a repeated write while one is pending. The handler hides
    ''' both progress indicators and clears the cancel flags before any check, so an aborted attempt
    ''' leaves no stale progress or cancel state.
    ''' </summary>
    Private Sub ToolStripButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 写入配置WToolStripMenuItem.Click, TLSBtn_WriteConfig.Click
        If NorleNix.Common.ComCmd.WConfig = True Then
            Exit Sub                                                            '写配置正在发送
        End If

        Me.ToolStripProgressBar2.Visible = False
        Me.ToolStripStatusLabel4.Visible = False

        Me.ToolStripProgressBar1.Visible = False

        NorleNix.Common.CancelFlag = False
        Define.CancelFlag = 1
        Select Case Define.CurrentMonitorModuleName
            Case "FPC1000M", "FPC1000T", "FPC1000D"
                If (NorleNix.Common.MainConnContrType <> "FPC1000M" And NorleNix.Common.MainConnContrType <> "FPC1000T" _
                  And NorleNix.Common.ShowConnContrType <> "FPC1000D") Then
                    MsgBox(Common.Info(info_Text.请选择正确的控制器型号), MsgBoxStyle.Information, Common.Info(info_Text.提示))
                    Me.ToolStripProgressBar1.Visible = False
                    Exit Sub
                End If

                ' The write request is raised only when the warning dialog returns OK. The Using
                ' block disposes the dialog on both paths, including the early Exit Sub.
                Using typeFrm As New FPC1000M_D.FrmWarning
                If typeFrm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    NorleNix.Common.ComCmd.WConfig = True
                Else
                    Me.ToolStripProgressBar1.Visible = False
                    Exit Sub
                End If
                End Using

            Case "FPC2000M", "FPC2000D"
                If (NorleNix.Common.MainConnContrType <> "FPC2000M" And NorleNix.Common.ShowConnContrType <> "FPC2000D") Then
                    MsgBox(Common.Info(info_Text.请选择正确的控制器型号), MsgBoxStyle.Information, Common.Info(info_Text.提示))
                    Me.ToolStripProgressBar1.Visible = False
                    Exit Sub
                End If

                Using typeFrm As New FPC2000M_D.FrmWarning
                If typeFrm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    NorleNix.Common.ComCmd.WConfig = True
                Else
                    Me.ToolStripProgressBar1.Visible = False
                    Exit Sub
                End If
                End Using
            ' For other models, a write is allowed only when the stored model name equals the
            ' selected module. That is the state the controller-switch handler below leaves
            ' behind.
            Case Else
                If Define.InitValue(0) <> Define.CurrentMonitorModuleName Then
                    MsgBox(Common.Info(info_Text.请选择正确的控制器型号), MsgBoxStyle.Information, Common.Info(info_Text.提示))
                    Me.ToolStripProgressBar1.Visible = False
                    Exit Sub
                End If
                If tempWarnfr.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    NorleNix.Common.ComCmd.WConfig = True
                Else
                    Me.ToolStripProgressBar1.Visible = False
                    Exit Sub
                End If
        End Select
    End Sub

    Private Sub ToolStripButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton7.Click

        ComCheck()
    End Sub

    ''' <summary>
    ''' Switches the UI to simplified Chinese (language code 0) and checks the matching items in
    ''' both language menus.
    ''' </summary>
    Private Sub 中文ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                                                 Handles 中文ToolStripMenuItem.Click, 简体中文ToolStripMenuItem.Click
        英文ToolStripMenuItem.Checked = False
        中文ToolStripMenuItem.Checked = True

        英文EnglishToolStripMenuItem.Checked = False
        简体中文ToolStripMenuItem.Checked = True
        繁体中文ToolStripMenuItem.Checked = False
        繁体中文ToolStripMenuItem1.Checked = False

        Define.InitValue(1) = 0
        NorleNix.Common.Language = 0
        ' The address fields are copied out before changeLanguage and written back after the tree
        ' reload, so the typed addresses survive the language change.
        Define.ModAddr1 = Me.ShowModAddr.Text
        Define.ModAddr = Me.MainModAddr.Text

        Dim _strType As String = Define.InitValue(0)

        Common.changeLanguage("zh-CN", Me)
        If Define.InitValue(0) = "FPC1000M" Then
            Me.Text = "FPC1000  V" & Application.ProductVersion
        ElseIf Define.InitValue(0) = "FPC2000M" Then
            Me.Text = "FPC2000  V" & Application.ProductVersion
        Else
            Me.Text = Define.InitValue(0) & "  V" & Application.ProductVersion
        End If

        ' The tree is reloaded so its node texts follow the new language.
        Define.CurrentContr.LoadTree(Me.TreeView1)  '整系统中文


        Me.ShowModAddr.Text = Define.ModAddr1
        Me.MainModAddr.Text = Define.ModAddr
        AdjustIPAddrPosition()
        Initial_Value.Init_StrName()
        ComCheck()

    End Sub

    ''' <summary>
    ''' Mirrors the Chinese handler with code 1 and "en-US". Here Init_StrName and
    ''' AdjustIPAddrPosition run in Finally, so the names and address layout are refreshed even when
    ''' the switch throws.
    ''' </summary>
    Private Sub 英文ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 英文ToolStripMenuItem.Click, 英文EnglishToolStripMenuItem.Click
        Try
            英文ToolStripMenuItem.Checked = True
            中文ToolStripMenuItem.Checked = False

            英文EnglishToolStripMenuItem.Checked = True
            简体中文ToolStripMenuItem.Checked = False
            繁体中文ToolStripMenuItem.Checked = False
            繁体中文ToolStripMenuItem1.Checked = False


            Define.InitValue(1) = 1
            NorleNix.Common.Language = 1
            Define.ModAddr1 = Me.ShowModAddr.Text
            Define.ModAddr = Me.MainModAddr.Text

            Dim _strType As String = Define.InitValue(0)

            Common.changeLanguage("en-US", Me)
            If Define.InitValue(0) = "FPC1000M" Then
                Me.Text = "FPC1000  V" & Application.ProductVersion
            ElseIf Define.InitValue(0) = "FPC2000M" Then
                Me.Text = "FPC2000  V" & Application.ProductVersion
            Else
                Me.Text = Define.InitValue(0) & "  V" & Application.ProductVersion
            End If

            Define.CurrentContr.LoadTree(Me.TreeView1)
            Me.ShowModAddr.Text = Define.ModAddr1
            Me.MainModAddr.Text = Define.ModAddr
            ComCheck()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Initial_Value.Init_StrName()
            AdjustIPAddrPosition()
        End Try
    End Sub

    Private Sub SaveToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click, SaveToolStripButton.Click
        Dim Language As String = Define.InitValue(0)

        ' When SaveFile returns False for the path in ToolStripTextBox4, which the read handler
        ' empties, the save-as dialog asks for a path instead.
        If Define.CurrentContr.SaveFile(Me.ToolStripTextBox4.Text) = False Then
            另存为ToolStripMenuItem_Click(sender, e)
        End If
    End Sub

    Private Sub 另存为ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 另存为ToolStripMenuItem.Click
        Dim SaveFileDialog1 As New SaveFileDialog
        Dim index As Integer = 0
        Dim LanguageInt As Integer = 0

        With SaveFileDialog1
            .FileName = ""
            .Filter = "config.hgm|*.hgm"


            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                ' The label text follows the language code: 1 gives English, any other value gives
                ' Chinese.
                Me.ToolStripLabel4.Text = IIf(Define.InitValue(1) = 1, "Config File:", "配置文件：")
                Me.ToolStripLabel4.Visible = True
                ' The chosen path is kept in ToolStripTextBox4, so the plain Save handler writes
                ' to it without asking again.
                Me.ToolStripTextBox4.Text = .FileName               '保存默认文件名
                Me.ToolStripTextBox4.Visible = True
                Dim Language As String = Define.InitValue(0)
                If Define.CurrentContr.SaveFile(Me.ToolStripTextBox4.Text) = True Then
                    MsgBox(Common.Info(info_Text.文件保存成功), MsgBoxStyle.Information, Common.Info(info_Text.保存))
                Else
                    MsgBox(Common.Info(info_Text.错误))
                End If
            End If
        End With

    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        Frm_About.ShowDialog()
    End Sub

    '切换控制器时初始化
    Private Sub HGM9X00MenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HGM9210MenuItem.Click, _
            HGM9220MenuItem.Click, HGM9310MenuItem.Click, HGM9320MenuItem.Click, HGM9410MenuItem.Click, _
            HGM9420MenuItem.Click, HGM9310MPUMenuItem.Click, HGM9320MPUMenuItem.Click, _
            HGM9510MenuItem.Click, HGM9520MenuItem.Click, HGM9610MenuItem.Click, HGM9620MenuItem.Click, HGM9530ToolStripMenuItem.Click, _
            HGM9560MenuItem.Click, HGM9580MenuItem.Click, HGM9120MenuItem.Click, HGM9540ToolStripMenuItem.Click

        Dim hgm100Address As String = ""
        ' The sender must be a ToolStripMenuItem; DirectCast throws for any other control wired to
        ' this handler.
        Dim mItem As ToolStripMenuItem = DirectCast(sender, ToolStripMenuItem) '获取点击的菜单

        ' The model comes from the first seven characters of the item name: "HGM9210MenuItem"
        ' gives "HGM9210", and "HGM9530ToolStripMenuItem" gives "HGM9530".
        hgm100Address = mItem.Name.ToString.Substring(0, 7)
        Define.InitValue(0) = hgm100Address

        ' The two MPU items would otherwise truncate to "HGM9310" or "HGM9320", so their full
        ' names are set explicitly. hgm100Address keeps the seven-character form for
        ' Display_MenuTypeName.
        If mItem.Name = HGM9310MPUMenuItem.Name Then
            Define.InitValue(0) = "HGM9310MPU(CAN)"
        ElseIf mItem.Name = HGM9320MPUMenuItem.Name Then
            Define.InitValue(0) = "HGM9320MPU(CAN)"
        End If

        ' SetCurrentControl is called after InitValue(0) has been set to the new model.
        Common.SetCurrentControl()   '设置当前控制器

        ' After a model switch, the title shows only the model name, without the version suffix
        ' the language handlers add.
        Me.Text = Define.InitValue(0)

        Display_MenuTypeName(hgm100Address)
        ComCheck()

        TreeLanguage()
        ' The tree must have at least one root node here; Nodes(0) throws on an empty collection.
        TreeView1.Nodes(0).Expand()
        TreeView1.SelectedNode = TreeView1.Nodes(0)
    End Sub

#Region "操作权限设置"
    Private Sub 密码修改ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 操作权限ToolStripMenuItem.Click
        ' Cancelling the password dialog ends the action; otherwise the permission level it leaves
        ' in Define.OperatePower decides whether the settings form opens.
        If InPW.ShowDialog() = DialogResult.Cancel Then Exit Sub

        ' A level of zero or below blocks the settings form.
        If Define.OperatePower <= 0 Then Exit Sub '权限大于0才能修改

        OperateSet.ShowDialog()
        OperateSet.Close()
    End Sub
#End Region

    '在线更新
    Private Sub 在线更新ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 在线更新ToolStripMenuItem.Click

        ' The flag is set before the modal dialog opens, so it is already true while the update
        ' dialog runs.
        Define.Click_OnLineUpdate = True
        Frm_UpDate.ShowDialog()

    End Sub

    Private Sub 打印PToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 打印PToolStripMenuItem.Click
        '打印
        Initial_Value.Fun_Name_init()
        ' Fun_Name_init runs first, so the names used by printButton_Click are initialised before
        ' printing starts.
        printButton_Click()
    End Sub
End Class
