Imports NorleNix

''' <summary>
''' The FrmMain handlers of TmrMain, read and write configuration, Simplified Chinese and English,
''' refresh ports, Contents and New, as in FPC2000's FrmMain (the same form for the FPC models) and
''' HGM9X00's own Traditional Chinese handler.
''' </summary>
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    '定时事件: model detection, then the polling loop of the current model
    Private Sub TmrMain_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TmrMain.Tick
        Try
            ' The timer is stopped for the whole tick and restarted in Finally, so a slow tick
            ' (a message box, a read) never overlaps the next.
            TmrMain.Stop()
            '隐藏窗体显示时，就不能有向控制器发送命令的可能
            If NorleNix.Common.warnFrmShow = True Then Exit Sub

            '==通讯打开的时候，有更新串口需求的时候触发
            If NorleNix.Common.Com_Refresh = True Then
                NorleNix.Common.Com_Refresh = False
                OpenCom()
            End If

            ' Module detection: every tick while disconnected, about every 8 s otherwise. The
            ' built-in HGM9X00 models answer the name request with an exception (ReadMoudleInfo
            ' False) and are detected from their monitor data in HGM7200_Main; other families
            ' report their name and get their own class (SetContrClass).
            If (NorleNix.Common.ComData_Err = True) Or (NorleNix.Common.ReadContrName = True) Then
                If ComCmd.WriteJZData = 0 Then NorleNix.Common.ReadContrName = False
                OtherContr = ReadMoudleInfo()
            Else
                If sumCount > 10 * 8 Then
                    sumCount = 0
                    OtherContr = ReadMoudleInfo()
                Else
                    sumCount = sumCount + 1
                End If
            End If

            If OtherContr = True Then   '有其他的控制器
                If NorleNix.Common.ComStyle = 4 Then
                    TmrMain.Interval = 200
                Else
                    TmrMain.Interval = 100
                End If
                ' As FPC2000's TmrMain: the class is made once, and swapped (keeping the configured name) only
                ' when the monitored model differs from the one the current class monitors.
                If CurrentContr Is Nothing Then
                    SetContrClass(CurrentContr, True)
                ElseIf NorleNix.Common.ContrConfigName <> CurrentMonitorModuleName And CurrentMonitorContr.ContrMonitorName <> CurrentMonitorModuleName Then
                    '控制器型号标识号不相同，则要更换控制器
                    SetContrClass(CurrentContr, False)
                End If
                If CurrentContr IsNot Nothing Then CurrentContr.Main_Cycle()
            Else
                Select Case InitValue(0)
                    Case "HGM9120", "HGM9210", "HGM9220", "HGM9310", "HGM9320", "HGM9310MPU(CAN)", "HGM9320MPU(CAN)", "HGM9410", "HGM9420", "HGM9510", "HGM9520", _
                         "HGM9560", "HGM9580", "HGM9610", "HGM9620", "HGM9530", "HGM9540"
                        WorkMain.HGM7200_Main()
                    Case Else
                        If CurrentContr IsNot Nothing Then CurrentContr.Main_Cycle()
                End Select
            End If

            '通讯状态
            If NorleNix.Common.ComData_Err Or NorleNix.Common.Com_Err Then
                ToolStripStatusLabel2.Text = Common.Info(ParaSet.info_Text.未连接)
                TLSBtn_WriteConfig.Enabled = (ToolStripSplitButton1.Text = "Cloud")
                TLSBtn_ReadConfig.Enabled = (ToolStripSplitButton1.Text = "Cloud")
            Else
                ToolStripStatusLabel2.Text = Common.Info(ParaSet.info_Text.已连接) & "-" & IIf(OtherContr, CurrentMonitorModuleName, InitValue(0))
                TLSBtn_WriteConfig.Enabled = True
                TLSBtn_ReadConfig.Enabled = True
            End If
            写入配置WToolStripMenuItem.Enabled = TLSBtn_WriteConfig.Enabled
            读取配置RToolStripMenuItem.Enabled = TLSBtn_ReadConfig.Enabled
        Catch ex As Exception
        Finally
            TmrMain.Start()
        End Try
    End Sub

    '读取配置
    Private Sub TLSBtn_ReadConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 读取配置RToolStripMenuItem.Click, TLSBtn_ReadConfig.Click
        ' As FPC2000's: another family's detected model is adopted when it differs from the chosen one
        ' (its class, its tree), then read through its Main_Cycle.
        If OtherContr And InitValue(0) <> CurrentMonitorModuleName Then                  '如果选择的控制器名不一样
            Dim strModule As String = InitValue(0)
            InitValue(0) = CurrentMonitorModuleName
            SetContrClass(CurrentContr, True)
            If NorleNix.Common.ContrConfigName <> InitValue(0) Then                      'SetContrClass has no class for it
                InitValue(0) = strModule
                MsgBox(Common.Info(ParaSet.info_Text.请选择正确的控制器型号), MsgBoxStyle.Information, Common.Info(ParaSet.info_Text.提示))
                Exit Sub
            End If
            打印PToolStripMenuItem.Visible = False
            打开dat文件ToolStripMenuItem.Visible = False
            fr.Close()
            NorleNix.Common.fr.Close()
            CurrentContr.LoadTree(TreeView1)
            Me.Text = "iGMP6-" & NorleNix.Common.ContrConfigName & "  V" & Application.ProductVersion
        End If
        Select Case InitValue(0)
            Case "HGM9120", "HGM9210", "HGM9220", "HGM9310", "HGM9320", "HGM9310MPU(CAN)", "HGM9320MPU(CAN)", "HGM9410", "HGM9420", "HGM9510", "HGM9520", _
                 "HGM9560", "HGM9580", "HGM9610", "HGM9620", "HGM9530", "HGM9540"
                ' HGM7200_Main (step 6) reads the configuration and reloads the open page.
                If ComCmd.RConfig = True Then Exit Sub                   '读取配置命令发送中
                ComCmd.RConfig = True
            Case Else
                If NorleNix.Common.ComCmd.RConfig = True Then Exit Sub   '读取配置命令发送中
                NorleNix.Common.ComCmd.RConfig = True
        End Select
        Me.ToolStripLabel4.Visible = False
        Me.ToolStripTextBox4.Visible = False
        Me.ToolStripTextBox4.Text = ""
        Me.ToolStripProgressBar1.Visible = True                                                             '进度条可见
        Me.ToolStripProgressBar1.Value = 10
    End Sub

    '写入配置
    Private Sub TLSBtn_WriteConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 写入配置WToolStripMenuItem.Click, TLSBtn_WriteConfig.Click
        Me.ToolStripProgressBar2.Visible = False
        Me.ToolStripStatusLabel4.Visible = False
        Me.ToolStripProgressBar1.Visible = False
        NorleNix.Common.CancelFlag = False
        Define.CancelFlag = 1
        Select Case InitValue(0)
            Case "HGM9120", "HGM9210", "HGM9220", "HGM9310", "HGM9320", "HGM9310MPU(CAN)", "HGM9320MPU(CAN)", "HGM9410", "HGM9420", "HGM9510", "HGM9520", _
                 "HGM9560", "HGM9580", "HGM9610", "HGM9620", "HGM9530", "HGM9540"
                If ComCmd.WConfig = True Then Exit Sub                   '写配置正在发送
                If OtherContr Then
                    MsgBox(Common.Info(ParaSet.info_Text.请选择正确的控制器型号), MsgBoxStyle.Information, Common.Info(ParaSet.info_Text.提示))
                    Exit Sub
                End If
                ' HGM7200_Main (step 7) asks for the password and writes the configuration.
                If tempWarnfr.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    fr.Enabled = False
                    fr.Enabled = True
                    ComCmd.WConfig = True
                End If
            Case Else
                If NorleNix.Common.ComCmd.WConfig = True Then Exit Sub   '写配置正在发送
                If OtherContr And InitValue(0) <> CurrentMonitorModuleName Then
                    MsgBox(Common.Info(ParaSet.info_Text.请选择正确的控制器型号), MsgBoxStyle.Information, Common.Info(ParaSet.info_Text.提示))
                    Exit Sub
                End If
                If tempWarnfr.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    NorleNix.Common.ComCmd.WConfig = True
                End If
        End Select
    End Sub

    '刷新端口
    Private Sub ToolStripButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton7.Click
        ComCheck()
    End Sub

    '简体中文: as the Traditional Chinese handler (FrmMain.Controls), for language 0
    Private Sub 中文ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 中文ToolStripMenuItem.Click, 简体中文ToolStripMenuItem.Click
        SetLanguageAll(0, "zh-CN")
    End Sub

    '英文
    Private Sub 英文ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 英文ToolStripMenuItem.Click, 英文EnglishToolStripMenuItem.Click
        SetLanguageAll(1, "en")
    End Sub

    ''' <summary>
    ''' The steps of 繁体中文ToolStripMenuItem_Click for another language: both menus are checked,
    ''' InitValue(1) and Language are set, the built-in models rebuild their tree (TreeLanguage) and
    ''' reopen the calibration page, other families reload theirs (LoadTree), and the captions follow
    ''' the language's resources.
    ''' </summary>
    Private Sub SetLanguageAll(ByVal lang As Integer, ByVal cultureName As String)
        Try
            中文ToolStripMenuItem.Checked = (lang = 0)
            英文ToolStripMenuItem.Checked = (lang = 1)
            繁体中文ToolStripMenuItem.Checked = (lang = 2)

            简体中文ToolStripMenuItem.Checked = (lang = 0)
            英文EnglishToolStripMenuItem.Checked = (lang = 1)
            繁体中文ToolStripMenuItem1.Checked = (lang = 2)

            InitValue(1) = lang
            NorleNix.Common.Language = lang

            Select Case InitValue(0)
                Case "HGM9120", "HGM9210", "HGM9220", "HGM9310", "HGM9320", "HGM9310MPU(CAN)", "HGM9320MPU(CAN)", "HGM9410", "HGM9420", "HGM9510", "HGM9520", _
                     "HGM9560", "HGM9580", "HGM9610", "HGM9620", "HGM9530", "HGM9540"

                    If Not LFlag Then
                        TreeLanguage()
                        Common.changeLanguage(cultureName, Me)
                    Else
                        fr.Close()
                        TreeLanguage()
                        Common.changeLanguage(cultureName, Me)
                        If (fr.Name = "Frm_Calibrate_VoltCurrent") Then
                            If InitValue(0) = "HGM9120" Then
                                fr = Frm_Calibrate_VoltCurrent_9120
                            Else
                                fr = Frm_Calibrate_VoltCurrent
                            End If
                            fr.Text = "Data Calibrate"
                            Label1.Text = "Data Calibrate"
                            Text = InitValue(0)
                            fr.AutoScroll = True
                            fr.AutoSize = True
                            fr.AutoSizeMode = AutoSizeMode.GrowAndShrink
                            fr.MdiParent = Me
                            fr.ControlBox = False
                            fr.WindowState = FormWindowState.Maximized
                            fr.Show()
                        End If
                        TreeView1.Nodes(0).Expand()
                        TreeView1.SelectedNode = TreeView1.Nodes(0)
                    End If
                    Initial_Value.AlarmName(False)
                    PLC_Define.InitPLCAlarmStr()

                Case Else

                    Common.changeLanguage(cultureName, Me)

                    Text = "iGMP6-" + NorleNix.Common.ContrConfigName + "  " + "V" & Application.ProductVersion
                    CurrentContr.LoadTree(TreeView1)

            End Select

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            If InitValue(1) = 0 Or InitValue(1) = 2 Then   '中文/繁体中文
                IpAddr1.Left = 360
            Else
                IpAddr1.Left = 400  '英文长，所以要调整位置
            End If
            If ToolStripSplitButton1.Text = "Cloud" Then
                TLSBtn_ReadConfig.Enabled = True
                TLSBtn_WriteConfig.Enabled = True
            End If
            '重新初始化列表中的语言
            Initial_Value.Init_StrName()
        End Try
    End Sub

    '目录: allow the cloud platform to start iGMP6 (the CloudStartiGMP6 link)
    Private Sub ContentsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContentsToolStripMenuItem.Click
        If MsgBox(Common.Info(ParaSet.info_Text.是否设置成允许云平台打开iGMP6), MsgBoxStyle.OkCancel Or MsgBoxStyle.Information, Common.Info(ParaSet.info_Text.提示)) = MsgBoxResult.Ok Then
            Common.QueryRegistry(True)
            If My.Settings.CloudSet Then MsgBox(Common.Info(ParaSet.info_Text.设置成功), MsgBoxStyle.Information, Common.Info(ParaSet.info_Text.提示))
        End If
    End Sub

    '新建(Ctrl+N): a new default configuration of the current model, as the toolbar's New button. A
    'click that opens the model list below it is not one.
    Private Sub NewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripMenuItem.Click
        If NewToolStripMenuItem.DropDown.Visible Then Exit Sub
        ToolStripSplitButton2_ButtonClick(sender, e)
    End Sub

    ' A page is a maximized MDI child; .NET ignores its AutoSize then, Mono resizes it without end (the
    ' pages of every family set AutoSize before Maximized): the page keeps the size it is maximized to.
    Private Sub FrmMain_MdiChildActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MdiChildActivate
        If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild.WindowState = FormWindowState.Maximized Then ActiveMdiChild.AutoSize = False
    End Sub

End Class
