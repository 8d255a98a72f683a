' Lets the user pick the port for two links: the main controller link (PortCboMain, ComStyle,
' OpenCom) and the display link (PortCboShow, ComStyleShow, OpenComShow). A periodic timer then
' polls module information over those links and keeps the status bar and configuration buttons in
' step with the connection state. ComCheck rebuilds both port lists from the serial ports present,
' restores the saved choices and opens the ports. The two SelectedIndexChanged handlers stop both
' links from taking the same USB or COM port, then write the chosen link type into the shared
' NorleNix.Common settings. TmrMain_Tick reads the error flags set by the communication code,
' swaps controller classes when the connected model changes, and restarts itself after each run.
Imports System.IO.Ports

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    Private Sub ToolStripTextBox3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MainModAddr.TextChanged
        ' Val parses the typed text, and any result above &HFE (254) or below 1 becomes 1. For
        ' example, "300" and "0" both give 1, while "12" gives 12. IIf evaluates both branches, so
        ' Val runs on every keystroke whatever the outcome.
        Define.ModAddr = IIf(Val(MainModAddr.Text) > &HFEUS Or Val(MainModAddr.Text) < 1, 1, Val(MainModAddr.Text))
        ' The text box is rewritten with the clamped value, so an out-of-range entry is replaced
        ' on screen by the address actually used.
        If MainModAddr.Text <> Str(Define.ModAddr) Then
            MainModAddr.Text = Define.ModAddr
        End If
        ' The clamped address is copied into NorleNix.Common so the communication code uses the
        ' same value as Define.
        NorleNix.Common.ModAddr = Define.ModAddr
        ' Rewriting Text moves the caret, so it is put back at the end and typing continues after
        ' the last digit.
        MainModAddr.SelectionStart = MainModAddr.Text.Length
    End Sub

    Public Sub ComCheck()

        ' Any failing step is skipped and the rest of the rescan still runs. A port that vanishes
        ' mid-scan therefore cannot leave the lists half built.
        On Error Resume Next


        端口UToolStripMenuItem.DropDownItems.Clear()
        ' Both port lists are rebuilt from scratch on every rescan. Each gets a localized "none"
        ' entry at index 0, and the selection handlers treat index 0 as "no link".
        PortCboMain.Items.Clear()
        SetDisplayShow(True)  '加载工具栏上的串口控件
        PortCboShow.Items.Clear()
        If InitValue(EnumIni.language) = Language.Sim_Chinese Then
            PortCboMain.Items.Add("无")      '默认值
            PortCboShow.Items.Add("无")      '默认值
        Else
            If InitValue(EnumIni.language) = Language.Trad_Chinese Then
                PortCboMain.Items.Add("無")      '默认值
                PortCboShow.Items.Add("無")
            Else
                PortCboMain.Items.Add("None")      '默认值
                PortCboShow.Items.Add("None")
            End If
        End If
        ' These counters are reset to 0 on every rescan.
        photoUpPhase = 0
        PhotoUpO = 0
        PhotoUpNum = 0
        ' The display list holds none at index 0, USB at index 1, and then every serial port name
        ' currently present.
        PortCboShow.Items.Add("USB")      '增加USB方式
        PortCboShow.Items.AddRange(SerialPort.GetPortNames)
        ' The previous display choice is restored only when it exists and differs from the main
        ' link's saved port. Otherwise index 0 is chosen, so the two links never start on the same
        ' port.
        If PortShowSelectItemStr = "" Then
            PortCboShow.SelectedIndex = 0
        Else
            If PortShowSelectItemStr = InitValue(EnumIni.ComRecord) Then
                PortCboShow.SelectedIndex = 0
            Else
                ' If the remembered port is no longer listed, SelectedItem stays Nothing and the
                ' selection falls back to index 0.
                PortCboShow.SelectedItem = PortShowSelectItemStr
                If PortCboShow.SelectedItem Is Nothing Then
                    PortCboShow.SelectedIndex = 0
                End If
            End If
        End If

        ' Only a serial display link is opened here. Com_ErrShow is cleared first so the open
        ' attempt starts from a no-error state.
        If NorleNix.Common.ComStyleShow <> NorleNix.Common._ComType.USB And NorleNix.Common.ComStyleShow <> NorleNix.Common._ComType.None Then
            NorleNix.Common.Com_ErrShow = False
            OpenComShow()
        End If


        端口UToolStripMenuItem.DropDownItems.Add("USB")      '增加USB方式
        ' The main combo receives only serial names after its none entry, while the menu receives
        ' USB followed by the same names.
        PortCboMain.Items.AddRange(SerialPort.GetPortNames)
        For Num As Byte = 0 To (SerialPort.GetPortNames.GetLongLength(0) - 1)
            端口UToolStripMenuItem.DropDownItems.Add(SerialPort.GetPortNames(Num))
        Next


        If PortCboMain.Items.Count > 0 Then
            ' An empty saved port selects the first entry. Otherwise the saved text is selected,
            ' and if that port is gone the selection falls back to index 0.
            If Len(InitValue(EnumIni.ComRecord)) = 0 Then
                PortCboMain.SelectedIndex = 0
                端口UToolStripMenuItem.DropDownItems(0).Select()
            Else
                PortCboMain.SelectedItem = InitValue(EnumIni.ComRecord)
                If PortCboMain.SelectedItem Is Nothing Then
                    PortCboMain.SelectedIndex = 0

                End If
            End If
            ' The main port is opened here unless the main link type is USB or the display link
            ' type is None. Com_Err is cleared first.
            If NorleNix.Common.ComStyle <> NorleNix.Common._ComType.USB And NorleNix.Common.ComStyleShow <> NorleNix.Common._ComType.None Then
                NorleNix.Common.Com_Err = False
                OpenCom()
            End If
        End If


    End Sub

    ''' <summary>
    ''' Finds the highlighted drop-down item and selects the combo entry at the same index. Setting
    ''' SelectedIndex raises PortCboMain.SelectedIndexChanged, which applies the choice.
    ''' </summary>
    Private Sub 端口UToolStripMenuItem_DropDownItemClicked_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 端口UToolStripMenuItem.DropDownItemClicked


        For num As Byte = 0 To 端口UToolStripMenuItem.DropDownItems.Count - 1
            If 端口UToolStripMenuItem.DropDownItems(num).Selected = True Then
                PortCboMain.SelectedIndex = num
                Exit Sub
            End If
        Next
    End Sub

    Private Sub 端口UToolStripMenuItem_DropDownOpening(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 端口UToolStripMenuItem.DropDownOpening
    End Sub

    Private Sub ToolStripSplitButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PortCboMain.Click

    End Sub
    '主串口号选择
    Private Sub ToolStripSplitButton1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PortCboMain.SelectedIndexChanged

        ' The main link may not take USB while the display link already uses it. The selection is
        ' put back to the saved port, or to index 0 if none is saved. Changing the selection
        ' re-enters this handler with the restored value.
        If PortCboMain.Text = "USB" And (PortShowSelectItemStr) = "USB" Then '显示端也是usb 就不能打开串口
            If InitValue(EnumIni.ComRecord) = "" Then
                PortCboMain.SelectedIndex = 0
            Else
                PortCboMain.SelectedItem = InitValue(EnumIni.ComRecord)
            End If
            Exit Sub
        End If
        ' The same rule applies to serial ports: when the main choice equals the display's COM
        ' name, the previous selection is restored instead.
        If PortCboMain.Text.StartsWith("COM") And PortShowSelectItemStr.StartsWith("COM") And (PortCboMain.Text = PortShowSelectItemStr) Then '与显示端重名
            If InitValue(EnumIni.ComRecord) = "" Then
                PortCboMain.SelectedIndex = 0
            Else
                PortCboMain.SelectedItem = InitValue(EnumIni.ComRecord)
            End If
            Exit Sub
        End If

        ' Index 0 switches the main link off. It hides the address and IP controls and clears the
        ' saved port so the next ComCheck also starts at index 0. OpenCom still runs so the link
        ' can react to the None type.
        If PortCboMain.SelectedIndex = 0 Then  '如果选择了None，则将通讯方式设置为不访问控制器
            NorleNix.Common.ComStyle = NorleNix.Common._ComType.None
            ToolStripLabel3.Visible = False
            MainModAddr.Visible = False
            ToolStripLabel1.Visible = False
            IpAddr1.Visible = False
            InitValue(EnumIni.ComRecord) = ""
            AdjustIPAddr2Position()
            OpenCom()
            Exit Sub
        End If
        ' The text is saved before the Select Case, so ComCheck can restore this choice later.
        InitValue(EnumIni.ComRecord) = PortCboMain.Text
        ToolStripStatusLabel1.Visible = True
        ToolStripStatusLabel2.Visible = True
        ' The saved text decides the link type. "USB" and "TCP/IP" are matched exactly, any other
        ' text containing "ID" is treated as a network entry, and everything else is a serial
        ' port.
        Select Case InitValue(EnumIni.ComRecord)
            Case "USB"
                ToolStripLabel3.Visible = False      '控制器控件是否显示
                MainModAddr.Visible = False      '控制器地址控件
                ToolStripLabel1.Visible = False
                IpAddr1.Visible = False      '显示段IP地址控件
                NorleNix.Common.ComStyle = NorleNix.Common._ComType.USB
            Case "TCP/IP"
                ToolStripLabel3.Visible = False  '控制器控件是否显示
                MainModAddr.Visible = False  '控制器模地址控件
                ToolStripLabel1.Visible = True
                ' Any existing TCP client is disconnected and released, so the next connection is
                ' built for the new settings.
                If Not NorleNix.Common.TCPClient Is Nothing Then NorleNix.Common.TCPClient.DisConnect() : NorleNix.Common.TCPClient = Nothing  '如果有客户端，则断开
                NorleNix.Common.ComStyle = NorleNix.Common._ComType.TCP  '通讯方式为网络通讯
            Case Else
                If InitValue(EnumIni.ComRecord).Contains("ID") Then
                    InitValue(EnumIni.ComRecord) = "TCP/IP/ID"
                    ToolStripLabel3.Visible = False  '控制器控件是否显示
                    MainModAddr.Visible = False  '控制器模地址控件
                    ToolStripLabel1.Visible = False
                    IpAddr1.Visible = False  '显示段IP地址控件
                    NorleNix.Common.MainIP = PortCboMain.SelectedItem.ToString.Split(New Char() {" "})(0).Trim
                    If Not NorleNix.Common.TCPClient Is Nothing Then NorleNix.Common.TCPClient.DisConnect() : NorleNix.Common.TCPClient = Nothing  '如果有客户端，则断开
                    NorleNix.Common.ComStyle = NorleNix.Common._ComType.TCP  '通讯方式为网络通讯
                Else
                    ' Only a serial main link shows the module-address box used by the
                    ' ToolStripTextBox3 handler.
                    ToolStripLabel3.Visible = True  '控制器控件是否显示
                    MainModAddr.Visible = True  '控制器模地址控件
                    ToolStripLabel1.Visible = False
                    IpAddr1.Visible = False  '显示段IP地址控件
                    NorleNix.Common.ComStyle = NorleNix.Common._ComType.Com
                End If
        End Select

        ' Called after the visibility changes so the layout follows the controls now shown.
        AdjustIPAddr2Position()

        OpenCom()

    End Sub

    Private Sub PortCboShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PortCboShow.Click

    End Sub

    Private Sub PortCboShow_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PortCboShow.SelectedIndexChanged
        ' The display link may not take USB while the main link's saved port is USB, or the same
        ' COM port. In that case the previous display choice is reselected. That value was stored
        ' before any of these checks ran, so it still holds the old choice.
        If InitValue(EnumIni.ComRecord) = "USB" And PortCboShow.Text() = "USB" Then       '主控已经接入选择的串口
            PortCboShow.SelectedItem = PortShowSelectItemStr
            Exit Sub
        End If
        If InitValue(EnumIni.ComRecord).StartsWith("COM") And PortCboShow.Text().StartsWith("COM") And InitValue(EnumIni.ComRecord) = PortCboShow.Text() Then       '主控已经接入选择的串口
            PortCboShow.SelectedItem = PortShowSelectItemStr
            Exit Sub
        End If
        ' The choice is remembered only after both conflict checks pass.
        PortShowSelectItemStr = PortCboShow.Text
        If PortCboShow.SelectedIndex = 0 Or PortCboShow.Text() = "USB" Then   '如果选择了None，则将通讯方式设置为不访问控制器
            ToolStripLabel7.Visible = False  '显示内容
            IpAddr2.Visible = False          '控制器状态
            TSLableModAddress.Visible = False    '显示界面
            ShowModAddr.Visible = False
            NorleNix.Common.ComStyleShow = NorleNix.Common._ComType.USB
        Else
            ' A COM display link shows its module-address controls. Any other text leaves
            ' ComStyleShow unchanged.
            If PortShowSelectItemStr.StartsWith("COM") Then '显示段是串口
                ToolStripLabel7.Visible = False  '显示内容
                IpAddr2.Visible = False          '控制器状态
                TSLableModAddress.Visible = True    '显示界面
                ShowModAddr.Visible = True
                NorleNix.Common.ComStyleShow = NorleNix.Common._ComType.Com
            Else                             'TCP方式

            End If
        End If
        If PortCboShow.SelectedIndex = 0 Then NorleNix.Common.ComStyleShow = NorleNix.Common._ComType.None
        ' Runs for every accepted display choice, including None.
        OpenComShow()

    End Sub
    '定时事件
    Private Sub TmrMain_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TmrMain.Tick
        Try
            ' The timer stops for the whole tick and restarts in Finally. This happens even on an
            ' early Exit Sub or an exception, which the empty Catch discards. Ticks therefore
            ' never overlap, and the modal prompts below do not pile up behind a running timer.
            TmrMain.Stop()
            '隐藏窗体显示时，就不能有向控制器发送命令的可能
            If NorleNix.Common.warnFrmShow = True Then Exit Sub

            '==通讯打开的时候，有更新串口需求的时候触发
            If NorleNix.Common.Com_Refresh = True Then
                ' The request flag is cleared before reopening, so one request causes exactly one
                ' OpenCom call.
                NorleNix.Common.Com_Refresh = False
                If OpenCom() = False Then
                End If
            End If

            '当通讯断开的时候，每隔1秒发送一次读取非实时数据的参数
            If (NorleNix.Common.ComData_Err = True) Or (NorleNix.Common.ReadContrName = True) Then

                ' While disconnected or asked to read the controller name, module info is read on
                ' every tick. ReadContrName is cleared once WriteJZData is 0.
                If NorleNix.Common.ComCmd.WriteJZData = 0 Then NorleNix.Common.ReadContrName = False
                ' OtherContr records whether module info was read. On ticks that skip the read, it
                ' keeps its previous value.
                If Common.ReadMoudleInfo = True Then
                    FPC1000_CurrentMonitorName = CurrentMonitorModuleName
                    OtherContr = True
                Else
                    OtherContr = False

                End If
            Else
                ' The threshold counts ticks, not time. sumCount climbs from 0 to 11 before the
                ' read happens and the count resets. With a threshold of 10, that gives one read
                ' every 12 ticks, or 1.2 s at the 100 ms interval.
                Dim sngChangeValue As Integer
                If NorleNix.Common.ComCmd.ReadMonitorData = True Then    '读取实时参数时，1秒读取一次信息
                    sngChangeValue = 10
                Else                                     '为了防止在1秒钟内更换了控制器，控制器型号不刷新，正常情况下8秒读取一次非实时数据的参数
                    sngChangeValue = 10 * 8

                End If

                If sumCount > sngChangeValue Then    '为了防止在1秒钟内更换了控制器，控制器型号不刷新，
                    sumCount = 0
                    If Common.ReadMoudleInfo = True Then
                        FPC1000_CurrentMonitorName = CurrentMonitorModuleName
                        OtherContr = True
                    Else
                        OtherContr = False
                    End If


                Else
                    sumCount = sumCount + 1
                End If
            End If

            ' A successful read from the display side also marks a controller as present, even
            ' when the main-side read did not.
            If ReadMoudleInfoShow() = True Then
                OtherContr = True
            End If

            ' The tick interval is chosen from ComStyle, so the poll rate depends on the link
            ' type.
            If OtherContr = True Then   '有其他的控制器
                If NorleNix.Common.ComStyle = 4 Then
                    TmrMain.Interval = 200
                Else
                    TmrMain.Interval = 100
                End If

                ' For these two display types, the display's type sets which monitor module class
                ' is expected.
                If NorleNix.Common.ShowConnContrType = "FPC1000D" Then
                    CurrentMonitorModuleName = "FPC1000M"
                End If
                If NorleNix.Common.ShowConnContrType = "FPC2000D" Then
                    CurrentMonitorModuleName = "FPC2000M"
                End If
                ' The first controller object is created with the True flag. After that, a change
                ' of model name swaps the class only when the monitor name or the saved controller
                ' name differs. Then both the monitor object and the main object run their cycle.
                If CurrentContr Is Nothing Then
                    SetContrClass(CurrentContr, True)
                Else
                    If NorleNix.Common.ContrConfigName <> CurrentMonitorModuleName Then      '控制器型号标识号  如果不相同，则要更换控制器
                        '判断是显示器，还是主控分别用CurrentMonitorContr，CurrentContr参数

                        If CurrentMonitorContr.ContrMonitorName <> CurrentMonitorModuleName Or InitValue(EnumIni.Contr) <> CurrentMonitorModuleName Then
                            SetContrClass(CurrentContr, False)
                        End If

                        CurrentMonitorContr.Main_Cycle()
                        CurrentContr.Main_Cycle()                     '如果控制器类名改变，则调用新的方法，按照新的配置内容、接口回显
                    Else
                        CurrentContr.Main_Cycle()                 '如果控制器类名未变化，则重新加载菜单内容、接口回显、按键状态
                    End If
                End If

                ' The status text and buttons follow the four combinations of main and display
                ' error flags. While disconnected, Tag flips between 1 and 0 on every tick to
                ' alternate two images, so the icon flashes.
                If NorleNix.Common.ComData_Err = True And (NorleNix.Common.ComDataShow_Err = True) Then
                    If ToolStripStatusLabel2.Tag = 1 Then
                        ToolStripStatusLabel2.Image = My.Resources.通讯连接
                        ToolStripStatusLabel2.Tag = 0
                    Else
                        ToolStripStatusLabel2.Image = My.Resources.通讯故障
                        ToolStripStatusLabel2.Tag = 1
                    End If
                    ToolStripStatusLabel2.Text = Common.Info(ParaSet.info_Text.主控) & ":" & Common.Info(ParaSet.info_Text.未连接) & "  |  " & Common.Info(ParaSet.info_Text.显示) & _
                            ":" & Common.Info(ParaSet.info_Text.未连接)

                    TLSBtn_WriteConfig.Enabled = False      '写入配置的工具栏
                    TLSBtn_ReadConfig.Enabled = False       '读取配置的工具栏

                    写入配置WToolStripMenuItem.Enabled = False      '主菜单中写入配置
                    读取配置RToolStripMenuItem.Enabled = False      '主菜单中读取配置
                ElseIf (NorleNix.Common.ComData_Err = False) And (NorleNix.Common.ComDataShow_Err = False) Then
                    ' When both links are up, the display's type is shown only when it is one of
                    ' the two known display models.
                    If NorleNix.Common.ShowConnContrType = "FPC1000D" Then
                        ToolStripStatusLabel2.Text = Common.Info(ParaSet.info_Text.主控) & ":" & Common.Info(ParaSet.info_Text.已连接) & "-" & FPC1000_CurrentMonitorName & "  |  " & Common.Info(ParaSet.info_Text.显示) & _
                        ":" & Common.Info(ParaSet.info_Text.已连接) & "-" & NorleNix.Common.ShowConnContrType
                    ElseIf NorleNix.Common.ShowConnContrType = "FPC2000D" Then
                        ToolStripStatusLabel2.Text = Common.Info(ParaSet.info_Text.主控) & ":" & Common.Info(ParaSet.info_Text.已连接) & "-" & FPC1000_CurrentMonitorName & "  |  " & Common.Info(ParaSet.info_Text.显示) & _
                        ":" & Common.Info(ParaSet.info_Text.已连接) & "-" & NorleNix.Common.ShowConnContrType
                    Else

                        ToolStripStatusLabel2.Text = Common.Info(ParaSet.info_Text.主控) & ":" & Common.Info(ParaSet.info_Text.已连接) & "-" & FPC1000_CurrentMonitorName & "  |  " & Common.Info(ParaSet.info_Text.显示) & _
                       ":" & Common.Info(ParaSet.info_Text.未连接)

                    End If


                    TLSBtn_WriteConfig.Enabled = True      '写入配置的工具栏
                    TLSBtn_ReadConfig.Enabled = True       '读取配置的工具栏

                    写入配置WToolStripMenuItem.Enabled = True       '主菜单中写入配置
                    读取配置RToolStripMenuItem.Enabled = True       '主菜单中读取配置

                    ToolStripStatusLabel2.Image = My.Resources.通讯正常
                ElseIf (NorleNix.Common.ComData_Err = False) And (NorleNix.Common.ComDataShow_Err = True) Then
                    ToolStripStatusLabel2.Text = Common.Info(ParaSet.info_Text.主控) & ":" & Common.Info(ParaSet.info_Text.已连接) & "-" & FPC1000_CurrentMonitorName & "  |  " & Common.Info(ParaSet.info_Text.显示) & _
                    ":" & Common.Info(ParaSet.info_Text.未连接)

                    TLSBtn_WriteConfig.Enabled = True      '写入配置的工具栏
                    TLSBtn_ReadConfig.Enabled = True       '读取配置的工具栏

                    写入配置WToolStripMenuItem.Enabled = True       '主菜单中写入配置
                    读取配置RToolStripMenuItem.Enabled = True       '主菜单中读取配置
                    ToolStripStatusLabel2.Image = My.Resources.通讯正常
                ElseIf (NorleNix.Common.ComData_Err = True) And (NorleNix.Common.ComDataShow_Err = False) Then
                    ' With the main link down, configuration stays available only if the display
                    ' link is up and reports one of the two known display models.
                    If NorleNix.Common.ShowConnContrType = "FPC1000D" Or NorleNix.Common.ShowConnContrType = "FPC2000D" Then
                        ToolStripStatusLabel2.Text = Common.Info(ParaSet.info_Text.主控) & ":" & Common.Info(ParaSet.info_Text.未连接) & "  |  " & Common.Info(ParaSet.info_Text.显示) & _
                            ":" & Common.Info(ParaSet.info_Text.已连接) & "-" & NorleNix.Common.ShowConnContrType

                        TLSBtn_WriteConfig.Enabled = True      '写入配置的工具栏
                        TLSBtn_ReadConfig.Enabled = True       '读取配置的工具栏

                        写入配置WToolStripMenuItem.Enabled = True       '主菜单中写入配置
                        读取配置RToolStripMenuItem.Enabled = True       '主菜单中读取配置
                        ToolStripStatusLabel2.Image = My.Resources.通讯正常

                    Else
                        ToolStripStatusLabel2.Text = Common.Info(ParaSet.info_Text.主控) & ":" & Common.Info(ParaSet.info_Text.未连接) & "  |  " & Common.Info(ParaSet.info_Text.显示) & _
                            ":" & Common.Info(ParaSet.info_Text.未连接)

                        TLSBtn_WriteConfig.Enabled = False      '写入配置的工具栏
                        TLSBtn_ReadConfig.Enabled = False       '读取配置的工具栏

                        写入配置WToolStripMenuItem.Enabled = False      '主菜单中写入配置
                        读取配置RToolStripMenuItem.Enabled = False
                        If ToolStripStatusLabel2.Tag = 1 Then
                            ToolStripStatusLabel2.Image = My.Resources.通讯连接
                            ToolStripStatusLabel2.Tag = 0
                        Else
                            ToolStripStatusLabel2.Image = My.Resources.通讯故障
                            ToolStripStatusLabel2.Tag = 1
                        End If

                    End If

                End If

                ' FirstConnect is set before the question is asked, so the read-configuration
                ' prompt appears once per session on this path.
                If NorleNix.Common.ComData_Err = False Or (NorleNix.Common.ComDataShow_Err = False And NorleNix.Common.ShowConnContrType = "FPC1000D") Then
                    If FirstConnect = False Then
                        FirstConnect = True
                        If MsgBox(Common.Info(ParaSet.info_Text.通讯已连接是否读取配置), MsgBoxStyle.OkCancel Or MsgBoxStyle.Information) = MsgBoxResult.Ok Then
                            TLSBtn_ReadConfig_Click(Nothing, Nothing)

                        End If
                    End If
                End If


            Else
                ' This branch runs when no controller has been detected. It clears the alarm type
                ' and uses the firmware version from the realtime data.
                NorleNix.Common.AlarmType = NorleNix.Common._AlarmType.None                     '不停机跳闸报警显示窗体

                ' The raw version is in tenths; for example, 25 becomes "V2.5".
                CurrentMonitorModuleVer = "V" + Format(RealTimeData(_realtime.SoftVer) / 10, "0.0")
                ' When either flag reports an error, the link is polled more slowly, and the same
                ' Tag toggle flashes the status icon.
                If NorleNix.Common.ComData_Err Or NorleNix.Common.Com_Err Then       '未有控制器信息或显示段未选择
                    TmrMain.Interval = 500
                    With Me.ToolStripStatusLabel2
                        .Text = Common.Info(ParaSet.info_Text.未连接)    '通讯状态灯
                        TLSBtn_ReadConfig.Enabled = False      '读取配置的工具栏
                        TLSBtn_WriteConfig.Enabled = False      '写入配置的工具栏

                        写入配置WToolStripMenuItem.Enabled = False      '主菜单中写入配置
                        读取配置RToolStripMenuItem.Enabled = False      '主菜单中读取配置
                        If .Tag = 1 Then
                            .Image = My.Resources.通讯连接
                            .Tag = 0
                        Else
                            .Image = My.Resources.通讯故障
                            .Tag = 1
                        End If
                    End With
                    ' Progress and alarm indicators are hidden while there is no connection.
                    ToolStripProgressBar1.Visible = False
                    TLSBtnCancel.Visible = False
                    ToolStripStatusLabel6.Visible = False
                    ToolStripStatusLabel4.Visible = False
                    ToolStripProgressBar2.Visible = False


                Else                   '通讯正常
                    ToolStripStatusLabel2.Image = My.Resources.通讯正常
                    TLSBtn_ReadConfig.Enabled = True      '读取配置的工具栏
                    读取配置RToolStripMenuItem.Enabled = True      '主菜单中读取配置
                    ' Reading stays enabled, but writing is blocked while either of these forms is
                    ' the current one.
                    If Define.fr.Name = "Frm_实时1" Or Define.fr.Name = "Frm_实时" Then
                        TLSBtn_WriteConfig.Enabled = False      '写入配置的工具栏
                        写入配置WToolStripMenuItem.Enabled = False      '主菜单中写入配置
                    Else
                        TLSBtn_WriteConfig.Enabled = True      '写入配置的工具栏
                        写入配置WToolStripMenuItem.Enabled = True      '主菜单中写入配置
                    End If

                    ' The alarm bits are tested in a fixed order: 1, 3, 4, then 2, and the first
                    ' set bit wins. For example, if bits 1 and 2 are both set, only the red stop
                    ' alarm is shown.
                    With Me.ToolStripStatusLabel6       '更新报警类型，由于定时器更新，所以不画圆点也仍然闪
                        If Common.BitDataN(_DemoDataINI.IniAlarm, 1) = True Then
                            .Visible = True         '报警信息
                            .Text = Common.Info(ParaSet.info_Text.停机报警)
                            .ForeColor = Color.White
                            .BackColor = Color.Red
                        ElseIf Common.BitDataN(_DemoDataINI.IniAlarm, 3) = True Then
                            .Visible = True
                            .Text = Common.Info(ParaSet.info_Text.跳闸停机)
                            .ForeColor = Color.White
                            .BackColor = Color.Purple
                        ElseIf Common.BitDataN(_DemoDataINI.IniAlarm, 4) = True Then  '跳闸不停机
                            .Visible = True
                            ' This controller model gets its own text for the same alarm bit.
                            If Define.InitValue(EnumIni.Contr) = "HGM9580" Then
                                .Text = Common.Info(ParaSet.info_Text.跳闸报警2)
                            Else
                                .Text = Common.Info(ParaSet.info_Text.跳闸不停机报警)
                            End If
                            .ForeColor = Color.White
                            .BackColor = Color.Olive
                        ElseIf Common.BitDataN(_DemoDataINI.IniAlarm, 2) = True Then
                            .Visible = True
                            .Text = Common.Info(ParaSet.info_Text.警告报警)
                            .ForeColor = Color.Black
                            .BackColor = Color.Yellow
                        Else
                            .Text = ""
                            .Visible = False
                        End If

                    End With

                    '当同步完成之后自动提示是否下载配置，要同步完成，而不是仅仅通讯
                    If Not Define.FirstConnect And Define.RealTimeData(_realtime.ConfigNum) > 0 And Define.ComCmd.ReadUcode = False Then
                        ' Unlike the other branch, accepting the prompt only sets request flags
                        ' (RConfig and WorkNum) for the communication code, instead of calling the
                        ' read handler directly.
                        Define.FirstConnect = True
                        If MsgBox(Common.Info(ParaSet.info_Text.通讯已连接是否读取配置), MsgBoxStyle.OkCancel Or MsgBoxStyle.Information) = MsgBoxResult.Ok Then
                            Define.ComCmd.RConfig = True
                            Define.WorkNum = 5
                        End If
                    End If


                End If '通讯正常

            End If
        Catch ex As Exception
        Finally
            ' Runs on every path through the tick, including the early exit and a swallowed
            ' exception.
            TmrMain.Start()
        End Try

    End Sub

    Private Sub ContentsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContentsToolStripMenuItem.Click
        If MsgBox(Common.Info(ParaSet.info_Text.是否设置成允许云平台打开iGMP6), MsgBoxStyle.OkCancel Or MsgBoxStyle.Information, Common.Info(ParaSet.info_Text.提示)) = MsgBoxResult.Ok Then
            ' The success message depends on My.Settings.CloudSet after QueryRegistry(True) runs,
            ' not on the user's OK alone.
            Common.QueryRegistry(True)
            If My.Settings.CloudSet Then MsgBox(Common.Info(ParaSet.info_Text.设置成功), MsgBoxStyle.Information, Common.Info(ParaSet.info_Text.提示))
        End If
    End Sub
    ''' <summary>
    ''' Simplified and Traditional Chinese both open Help_CN.chm, and every other language opens
    ''' Help_US.chm from the program's startup folder.
    ''' </summary>
    Public Sub OpenHelp()
        Dim serverPath As String = ""
        If (Define.InitValue(EnumIni.language)) = Language.Sim_Chinese Then
            serverPath = Application.StartupPath + "\Help_CN.chm"


        Else
            If (Define.InitValue(EnumIni.language)) = Language.Trad_Chinese Then
                serverPath = Application.StartupPath + "\Help_CN.chm"
            Else
                If (Define.InitValue(EnumIni.language)) = Language.Eng Then
                    serverPath = Application.StartupPath + "\Help_US.chm"
                Else
                    serverPath = Application.StartupPath + "\Help_US.chm"

                End If
            End If
        End If

        System.Windows.Forms.Help.ShowHelp(Me, serverPath)

    End Sub


End Class
