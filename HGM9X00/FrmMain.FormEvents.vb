' Handles the main form's lifetime, keyboard and connection events for a generator-controller
' configuration tool. Load reads the saved settings into InitValue and handles a cloud command
' line or a duplicate instance. It then picks a controller object for the saved model, publishes
' form controls into NorleNix.Common, builds the port lists through ComCheck and rebuilds the tree
' in the saved language. The port menu and the split button are filled in the same order, so their
' item indices match and the click and opening handlers rely on that. Changing the selected
' interface stores its text in InitValue(2) and calls OpenCom.
Imports System.IO.Ports

Imports NorleNix

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves the configuration, then asks for confirmation; OK ends the whole process with End, and
    ''' Cancel (also returned when the box is dismissed with Esc) keeps the form open.
    ''' </summary>
    Public Sub FrmMain_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        '将变量值写到ini配置文件中
        SaveConfig()

        ' MsgBox returns an Integer code that is compared with the MsgBoxResult values below.
        Dim Result As Integer
        ' SaveConfig has already run, so settings are saved even when Cancel keeps the form open.
        Result = MsgBox(Info(ParaSet.info_Text.退出), MsgBoxStyle.OkCancel Or MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
        If Result = MsgBoxResult.Ok Then
            e.Cancel = False
            End

        ElseIf Result = MsgBoxResult.Cancel Then
            e.Cancel = True
        End If
    End Sub
#Region "编辑树形菜单节点"

    ''' <summary>
    ''' Delete or Backspace removes the current PLC condition node and the current output node, but
    ''' only while Fr refers to Frm_PLC.
    ''' </summary>
    Private Sub FrmMain_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If Fr IsNot Frm_PLC Then Exit Sub
        If e.KeyValue = Keys.Delete Or e.KeyValue = Keys.Back Then
            If PLC_Condition_Node.CurrentNode <> Nothing Then
                PLC_Condition_Node.CurrentNode.DeleteMyself()
                ' The reference is cleared after deletion so that a second key press does not call
                ' DeleteMyself on an object that is already removed.
                PLC_Condition_Node.CurrentNode = Nothing
            End If
            If PLC_OUT_Node.CurrentOUT <> Nothing Then
                PLC_OUT_Node.CurrentOUT.DeleteMyself()
                PLC_OUT_Node.CurrentOUT = Nothing
            End If
        End If
    End Sub

    ' 树型菜单中键盘动作事件:响应快捷键操作: Ctrl+Z,Ctrl+J。
    Private Sub FrmMain_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        Dim IK As Integer
        ' KeyName accumulates the control keys across presses, and any other key clears it; for
        ' example, Ctrl+J then Ctrl+Z gives "JZ", but Ctrl+J, A, Ctrl+Z gives "" and then "Z".
        If e.KeyChar = Chr(10) Then         'Ctrl+J
            KeyName = KeyName & "J"
        ElseIf e.KeyChar = Chr(26) Then     'Ctrl+Z
            KeyName = KeyName & "Z"
        Else
            KeyName = ""
        End If
        ' Each "JZ" sequence toggles the hidden calibration entries under the third root node: if
        ' it already has more than one child they are removed, otherwise they are added.
        If KeyName = "JZ" Then
            ' 注意：15200m无校准
            Select Case (InitValue(0))
                Case "HGM9120", "HGM9210", "HGM9220", "HGM9310", "HGM9320", _
                     "HGM9310MPU(CAN)", "HGM9320MPU(CAN)", "HGM9410", "HGM9420", "HGM9510", _
                     "HGM9520", "HGM9560", "HGM9580", "HGM9610", "HGM9620", "HGM9530", "HGM9540"
                    ' Children are removed from the last index down to 1, so child 0 stays and
                    ' removal does not shift the indexes still to be visited.
                    If TreeView1.Nodes(2).Nodes.Count > 1 Then
                        For IK = TreeView1.Nodes(2).Nodes.Count - 1 To 1 Step -1
                            TreeView1.Nodes(2).Nodes(IK).Remove()
                        Next
                        TreeView1.SelectedNode = TreeView1.Nodes(1)
                    Else
                        ' InitValue(1) selects the text language: 0 gives simplified Chinese, 2
                        ' gives traditional Chinese, and any other value gives English.
                        If InitValue(1) = 0 Then
                            TreeView1.Nodes(2).Nodes.Add("数据校准")
                            TreeView1.Nodes(2).Nodes.Add("AIN24校准")
                            TreeView1.Nodes(2).Nodes.Add("AIN24-S02校准")
                            TreeView1.Nodes(2).Nodes.Add("扩展E01模块")
                        ElseIf InitValue(1) = 2 Then
                            TreeView1.Nodes(2).Nodes.Add("數據校準")
                            TreeView1.Nodes(2).Nodes.Add("AIN24校準")
                            TreeView1.Nodes(2).Nodes.Add("AIN24-S02校準")
                            TreeView1.Nodes(2).Nodes.Add("擴展E01模塊")
                        Else
                            TreeView1.Nodes(2).Nodes.Add("Data Calibrate")
                            TreeView1.Nodes(2).Nodes.Add("AIN24 Calibrate")
                            TreeView1.Nodes(2).Nodes.Add("AIN24-S02 Calibrate")
                            ' Only this English node is added with a key ("ExpAdjust") as well as
                            ' text; the other nodes in this branch are added with text only.
                            TreeView1.Nodes(2).Nodes.Add("ExpAdjust", "Expansion E01")
                        End If
                        ' Selects the first added node, child 1, and records the matching parent
                        ' and child indexes, 2 and 1, in PNodeIndex and ChildIndex.
                        TreeView1.SelectedNode = TreeView1.Nodes(2).Nodes(1)
                        ChildIndex = 1
                        PNodeIndex = 2
                    End If
                Case Else
                    If InitValue(0) = "HPC9800" Then
                        If TreeView1.Nodes(2).Nodes.Count > 1 Then
                            ' Removes child 1 at most twice, each time checking the count again,
                            ' so child 0 is kept; only one node is added back in the other branch.
                            TreeView1.Nodes(2).Nodes(1).Remove()
                            If TreeView1.Nodes(2).Nodes.Count > 1 Then TreeView1.Nodes(2).Nodes(1).Remove()
                            TreeView1.SelectedNode = TreeView1.Nodes(1)
                        Else
                            If InitValue(1) = 0 Then
                                TreeView1.Nodes(2).Nodes.Add("DataAdjust", "数据校准")
                            ElseIf InitValue(1) = 2 Then
                                TreeView1.Nodes(2).Nodes.Add("DataAdjust", "數據校準")
                            Else
                                TreeView1.Nodes(2).Nodes.Add("DataAdjust", "Data Calibrate")
                            End If
                            TreeView1.SelectedNode = TreeView1.Nodes(2).Nodes(1)
                        End If
                    Else
                        If TreeView1.Nodes(2).Nodes.Count > 1 Then
                            TreeView1.Nodes(2).Nodes(1).Remove()
                            If TreeView1.Nodes(2).Nodes.Count > 1 Then TreeView1.Nodes(2).Nodes(1).Remove()
                            TreeView1.SelectedNode = TreeView1.Nodes(1)
                        Else
                            If InitValue(1) = 0 Then
                                TreeView1.Nodes(2).Nodes.Add("DataAdjust", "数据校准")
                            ElseIf InitValue(1) = 2 Then
                                TreeView1.Nodes(2).Nodes.Add("DataAdjust", "數據校準")
                            Else
                                TreeView1.Nodes(2).Nodes.Add("DataAdjust", "Data Calibrate")
                            End If
                            TreeView1.SelectedNode = TreeView1.Nodes(2).Nodes(1)
                        End If
                    End If
            End Select
            KeyName = ""
        End If
    End Sub
#End Region

    ' 窗体加载事件:初始化窗体上控件的数值或状态。窗体显示在屏幕之前发生。
    Private Sub FrmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '读取保存的设置(型号, 语言, 端口, 密码, IP 地址), as FPC2000's Load does first
        ReadInitValue()


        ' The count includes this process, so a value above 1 means another instance with the same
        ' process name is running.
        Dim thisProcessName As String = System.Diagnostics.Process.GetCurrentProcess.ProcessName
        Dim psByName() As Process = Process.GetProcessesByName(thisProcessName)
        Dim count As Integer = psByName.Length
        Try

            Dim commandLineArgs() As String
            commandLineArgs = System.Environment.GetCommandLineArgs

            ' Any second command-line argument switches to cloud mode. If it holds no "&", str(1)
            ' throws, and the Catch skips the rest of the Try before Cloud_Flag is set.
            If commandLineArgs.Length >= 2 Then

                Dim g As Guid = Guid.NewGuid()
                GuidStr = g.ToString()

                Dim strcommandline As String = commandLineArgs(1)
                ' Keeps the text from "hostid=" onward; for example, "x;hostid=17&server=abc"
                ' becomes "hostid=17&server=abc".
                strcommandline = Microsoft.VisualBasic.Right(strcommandline, strcommandline.Length - (strcommandline.IndexOf("hostid="))).Trim
                Dim str As String() = Split(strcommandline, "&")
                ' Takes what follows the first "=" of each part; with the example above, YunMaoID
                ' becomes "17" and CloudServer_URL becomes "abc".
                YunMaoID = Microsoft.VisualBasic.Right(str(0), str(0).Length - (str(0).IndexOf("=")) - 1)

                CloudServer_URL = Microsoft.VisualBasic.Right(str(1), str(1).Length - (str(1).IndexOf("=")) - 1)
                Cloud_Flag = True

                InitValue(2) = "Cloud"
                ' In cloud mode the newest instance wins: every other process with the same name
                ' and a different start time is killed.
                If count > 1 Then
                    Dim p As Process = Process.GetCurrentProcess()
                    Dim current_p As Process
                    Dim st As DateTime = p.StartTime  '获得进程的启动时间
                    For Each current_p In psByName
                        If Not current_p.StartTime = st Then
                            current_p.Kill()
                        End If
                    Next
                End If
                ' Leaves the Try at once, which skips the registry query and the
                ' duplicate-instance prompt below.
                Exit Try
            End If
            If Not My.Settings.CloudSet Then
                QueryRegistry(False)
            End If

            ' Outside cloud mode the new instance loses: it shows the message and then ends
            ' itself, and the running instance stays open.
            If count > 1 Then
                MsgBox(Info(ParaSet.info_Text.是否打开此应用程序), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
                End
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, Info(ParaSet.info_Text.提示))
        End Try
        thisProcessName = Nothing
        count = 0
        ' Shares the COM definition and the main form's controls through NorleNix.Common. These
        ' assignments happen before any controller object is created below.
        NorleNix.Common.COM = Define.COM
        NorleNix.Common.FrmSelectCurve = New NorleNix.frm_SelectCurve()
        Dim Add As Integer
        Add = 0
        ' Fills the address box with 1 to 254. This is the same range that the TextChanged handler
        ' enforces.
        For Add = 1 To 254
            ToolStripTextBox3.BeginUpdate()
            ToolStripTextBox3.Items.Add(Add)
            ToolStripTextBox3.EndUpdate()
        Next

        NorleNix.Common.Frm_MDI = Me
        NorleNix.Common.TopLable = Label1
        NorleNix.Common.ProgressBar = ToolStripProgressBar1
        NorleNix.Common.ProgressBarFont = ToolStripProgressBar2
        NorleNix.Common.ToolStripStatusLabel4 = ToolStripStatusLabel4
        NorleNix.Common.MainMenu = MenuStrip
        NorleNix.Common.MainTool = ToolStrip
        NorleNix.Common.BtnCancel = TLSBtnCancel
        '文件主菜单项
        打开dat文件ToolStripMenuItem.Visible = False

        '工具主菜单项
        系统工具TToolStripMenuItem.Visible = False

        打印PToolStripMenuItem.Visible = False
        ' The listed HGM9xxx models only change menu visibility and create no CurrentContr. Each
        ' of the other known models creates its own controller object with the model name.
        Select Case InitValue(0)
            Case "HGM9120", "HGM9210", "HGM9220", "HGM9310", "HGM9320", _
                 "HGM9310MPU(CAN)", "HGM9320MPU(CAN)", "HGM9410", "HGM9420", "HGM9510", _
                 "HGM9520", "HGM9560", "HGM9580", "HGM9610", "HGM9620", "HGM9530", "HGM9540"

                系统工具TToolStripMenuItem.Visible = True

                打印PToolStripMenuItem.Visible = True
                If (InitValue(0) = "HGM9610") Or (InitValue(0) = "HGM9620") Then
                    打开dat文件ToolStripMenuItem.Visible = True
                End If
            Case "HGM6110N/NC/CAN"
                CurrentContr = New HGM6100N.HGM6100N(InitValue(0), True)
            Case "HGM6120N/NC/CAN"
                CurrentContr = New HGM6100N.HGM6100N(InitValue(0), True)
            Case "HGM6110LT"
                CurrentContr = New HGM6100LT.HGM6100LT(InitValue(0), True)
            Case "HGM6120LT"
                CurrentContr = New HGM6100LT.HGM6100LT(InitValue(0), True)
            Case "HGM410N"
                CurrentContr = New HGM400N.HGM400N(InitValue(0), True)
            Case "HGM420N"
                CurrentContr = New HGM400N.HGM400N(InitValue(0), True)
            Case "HGM1790N"
                CurrentContr = New HGM1790N.HGM1790N(InitValue(0), True)
            Case "HGM4010N/NC/CAN", "HGM4020N/NC/CAN"
                CurrentContr = New HGM4000N.HGM4000N(InitValue(0), True)


            Case "HGM7110N", "HGM7120N"
                系统工具TToolStripMenuItem.Visible = True
                CurrentContr = New HGM7100N.HGM7100N(InitValue(0), True)
            Case "HPC9800"
                CurrentContr = New HGM9800N.HGM9800N(InitValue(0), True)
            Case "HGM9530N/HMB9700"
                CurrentContr = New HGM9530N.HGM9530N(InitValue(0), True)
            Case "HGM4100LT"
                CurrentContr = New HGM4100LT.HGM4100LT(InitValue(0), True)
            Case "HGM7220S", "HGM7220N"
                系统工具TToolStripMenuItem.Visible = True
                CurrentContr = New HGM7200N.HGM7200N(InitValue(0), True)
            Case "HGM9410N/LT", "HGM9420N/LT"
                CurrentContr = New HGM9400N.HGM9400N(InitValue(0), True)
                系统工具TToolStripMenuItem.Visible = True
            Case "HGM9510N", "HGM9520N"
                CurrentContr = New HGM9500N.HGM9500N(InitValue(0), True)

            Case "HES7120-PV"
                CurrentContr = New HES7120_PV.HES7120_PV(InitValue(0), True)
                系统工具TToolStripMenuItem.Visible = True

            ' An unknown saved model is rewritten to "HGM6110N/NC/CAN". ComCheck and all later
            ' code then see that model instead of the unknown one.
            Case Else
                InitValue(0) = "HGM6110N/NC/CAN"
                CurrentContr = New HGM6100N.HGM6100N(InitValue(0), True)

        End Select


        HGM7200MainF.Works()


        ' Runs after the model is settled, because the port list it builds depends on
        ' InitValue(0).
        ComCheck()

        ReadPrintConfig()

        Display_MenuTypeName(InitValue(0))

        ' After the clear, only the language menu click below can refill the tree. Nodes(0) must
        ' exist by the next check, and Nodes(1) must exist for the selection further down.
        TreeView1.Nodes.Clear()
        If (InitValue(1) = 0) Then
            中文ToolStripMenuItem.PerformClick()
        ElseIf (InitValue(1) = 2) Then
            繁体中文ToolStripMenuItem.PerformClick()
        ElseIf (InitValue(1) = 1) Then
            英文ToolStripMenuItem.PerformClick()
        End If
        LFlag = True

        ' If the first root node has no children, a module configuration root is added. The model
        ' is then forced to HGM9210 through its menu item.
        If TreeView1.Nodes(0).Nodes.Count = 0 Then

            If InitValue(1) = 0 Then
                TreeView1.Nodes.Add("模块配置")
            ElseIf InitValue(1) = 2 Then
                TreeView1.Nodes.Add("模塊配置")
            Else
                TreeView1.Nodes.Add("Module")
            End If

            InitValue(0) = "HGM9210"
            ToolStripTextBox4.Visible = False
            ToolStripLabel4.Visible = False
            ToolStripTextBox4.Text = ""

            HGM9210MenuItem.PerformClick()
        End If

        TreeView1.Nodes(0).Expand()
        TreeView1.SelectedNode = TreeView1.Nodes(1)
        Me.WindowState = FormWindowState.Maximized

        ' The IP box is placed at 360 for the two Chinese languages and at 400 for English. The
        ' TCP/IP case of the interface handler uses the same values.
        If InitValue(1) = 0 Or InitValue(1) = 2 Then
            IpAddr1.Left = 360
        Else
            IpAddr1.Left = 400
        End If
        IpAddr1.Top = 26
        NorleNix.Common.warnFrm = New NorleNix.Frm_DownLoadPic()
    End Sub

    ' 模式地址串行口控件的值改变事件:将控件的值存储在全局变量中
    Private Sub ToolStripTextBox3_SelectedIndexChanged(ByVal sender As System.Object, _
                                                       ByVal e As System.EventArgs) Handles ToolStripTextBox3.SelectedIndexChanged
        ModAddr = ToolStripTextBox3.Text
        NorleNix.Common.ModAddr = ModAddr
    End Sub

    ' 模式地址串行口控件改变事件:过滤不合法的串行口数，将控件的值存储在全局变量中
    Private Sub ToolStripTextBox3_TextChanged(ByVal sender As System.Object, _
                                              ByVal e As System.EventArgs) Handles ToolStripTextBox3.TextChanged
        ' A value outside 1 to 254 becomes 1, and Val turns non-numeric text into 0; for example,
        ' "300" and "abc" both give 1, and "12" gives 12.
        ModAddr = IIf(Val(ToolStripTextBox3.Text) > 254 Or Val(ToolStripTextBox3.Text) < 1, 1, Val(ToolStripTextBox3.Text))

        ' Writing Text here raises TextChanged again; on that second pass the value is already in
        ' range.
        If ToolStripTextBox3.Text <> Str(ModAddr) Then ToolStripTextBox3.Text = ModAddr
        NorleNix.Common.ModAddr = ModAddr
        ' Moves the caret to the end, since rewriting Text would otherwise leave it at the start.
        ToolStripTextBox3.SelectionStart = ToolStripTextBox3.Text.Length
    End Sub

    ' 检查可用串口
    Sub ComCheck()
        ' Any error inside ComCheck is ignored, and execution continues with the next statement.
        On Error Resume Next
        端口UToolStripMenuItem.DropDownItems.Clear()
        ToolStripSplitButton1.Items.Clear()
        ' TCP/IP is offered only for the listed models and model prefixes, and it is always added
        ' before USB.
        If InitValue(0).StartsWith("HGM96") Or InitValue(0).StartsWith("HGM71") Or InitValue(0).StartsWith("HPC98") Or InitValue(0) = "HGM6110LT" _
        Or InitValue(0) = "HGM6120LT" Or InitValue(0) = "HGM9530N/HMB9700" _
        Or InitValue(0) = "HGM9410N/LT" Or InitValue(0) = "HGM9420N/LT" Or InitValue(0) = "HGM9510N" Or InitValue(0) = "HGM9520N" _
            Or InitValue(0) = "HES7120-PV" Then
            端口UToolStripMenuItem.DropDownItems.Add("TCP/IP")

            ToolStripSplitButton1.Items.Add("TCP/IP")
        End If
        端口UToolStripMenuItem.DropDownItems.Add("USB")
        ToolStripSplitButton1.Items.Add("USB")
        ' HES7120-PV gets only TCP/IP and USB. Serial ports are left out of both lists, so the two
        ' lists still match item for item.
        If InitValue(0) = "HES7120-PV" Then

        Else
            ToolStripSplitButton1.Items.AddRange(SerialPort.GetPortNames)

            Dim Side As Integer = 0
            For Side = 0 To (SerialPort.GetPortNames().GetLongLength(0) - 1)
                端口UToolStripMenuItem.DropDownItems.Add(SerialPort.GetPortNames()(Side))
            Next
        End If
        ' Cloud is listed only in cloud mode. Otherwise a saved "Cloud" interface is cleared, so
        ' the selection falls back to index 0.
        If Cloud_Flag Then
            端口UToolStripMenuItem.DropDownItems.Add("Cloud")
            ToolStripSplitButton1.Items.Add("Cloud")
        ElseIf InitValue(2) = "Cloud" Then
            InitValue(2) = ""
        End If
        If ToolStripSplitButton1.Items.Count > 0 Then
            ' The saved interface is found by its text. If it is not in the list, SelectedItem
            ' stays Nothing and index 0 is used instead.
            If Len(InitValue(2)) = 0 Then
                ToolStripSplitButton1.SelectedIndex = 0
                端口UToolStripMenuItem.DropDownItems(0).Select()
            Else
                ToolStripSplitButton1.SelectedItem = InitValue(2)
                If ToolStripSplitButton1.SelectedItem Is Nothing Then
                    ToolStripSplitButton1.SelectedIndex = 0
                End If

                ' Applies the same control layout as the Cloud case of the SelectedIndexChanged
                ' handler below.
                If ToolStripSplitButton1.Text = "Cloud" Then

                    ToolStripStatusLabel1.Visible = False
                    ToolStripStatusLabel2.Visible = False
                    ToolStripStatusLabel6.Visible = False
                    TLSBtn_ReadConfig.Enabled = True
                    TLSBtn_WriteConfig.Enabled = True
                    ToolStripLabel3.Visible = True
                    ToolStripTextBox3.Visible = True
                    ToolStripLabel1.Visible = False
                    IpAddr1.Visible = False
                End If
            End If
            ' The connection is opened here unless ComStyle is 2, and Com_Err is reset before each
            ' attempt.
            If ComStyle <> 2 Then
                Com_Err = False
                OpenCom()
            End If
        End If

    End Sub
    ''' <summary>
    ''' Finds the clicked menu item by position and selects the same index in the split button. This
    ''' works because ComCheck adds the items to both lists in the same order.
    ''' </summary>
    Private Sub 端口UToolStripMenuItem_DropDownItemClicked_Click(sender As Object, e As EventArgs) Handles 端口UToolStripMenuItem.DropDownItemClicked
        Dim Side As Integer = 0
        For Side = 0 To 端口UToolStripMenuItem.DropDownItems.Count - 1
            If 端口UToolStripMenuItem.DropDownItems(Side).Selected Then
                ToolStripSplitButton1.SelectedIndex = Side
                Exit For
            End If
        Next

    End Sub

    ''' <summary>
    ''' Highlights the menu item that matches the split button's current index each time the menu
    ''' opens.
    ''' </summary>
    Private Sub 端口UToolStripMenuItem_DropDownOpening(sender As Object, e As EventArgs) Handles 端口UToolStripMenuItem.DropDownOpening
        端口UToolStripMenuItem.DropDownItems(ToolStripSplitButton1.SelectedIndex).Select()
    End Sub

    ' 通讯接口切换时事件:保存控件的值并连接设备
    Private Sub ToolStripSplitButton1_SelectedIndexChanged(ByVal sender As System.Object, _
                                                           ByVal e As System.EventArgs) Handles ToolStripSplitButton1.SelectedIndexChanged

        ' ComCheck reads this saved interface text back to restore the selection.
        InitValue(2) = ToolStripSplitButton1.Text
        ToolStripStatusLabel1.Visible = True
        ToolStripStatusLabel2.Visible = True
        ' USB shows no address input. TCP/IP shows the IP box, Cloud and serial ports show the
        ' address box, and Cloud also hides status labels and enables the read and write buttons.
        Select Case InitValue(2)
            Case "USB"
                ToolStripLabel3.Visible = False
                ToolStripTextBox3.Visible = False
                ToolStripLabel1.Visible = False
                IpAddr1.Visible = False
            Case "TCP/IP"
                ToolStripLabel3.Visible = False
                ToolStripTextBox3.Visible = False
                If InitValue(1) = 0 Or InitValue(1) = 2 Then
                    IpAddr1.Left = 360
                Else
                    IpAddr1.Left = 400
                End If
                IpAddr1.Top = 26
                ToolStripLabel1.Visible = True
                IpAddr1.Visible = True
            Case "Cloud"
                ToolStripStatusLabel1.Visible = False
                ToolStripStatusLabel2.Visible = False
                ToolStripStatusLabel6.Visible = False
                TLSBtn_ReadConfig.Enabled = True
                TLSBtn_WriteConfig.Enabled = True
                ToolStripLabel3.Visible = True
                ToolStripTextBox3.Visible = True
                ToolStripLabel1.Visible = False
                IpAddr1.Visible = False

            Case Else
                ToolStripLabel3.Visible = True
                ToolStripTextBox3.Visible = True
                ToolStripLabel1.Visible = False
                IpAddr1.Visible = False
        End Select

        ' The connection is reopened on every interface change, whichever case was taken.
        OpenCom()

    End Sub
End Class
