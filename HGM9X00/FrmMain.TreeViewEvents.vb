' Routes a tree selection to the settings or monitoring form that belongs to it, then shows that
' form as a maximized MDI child of the main window. The selected node's caption is the main key,
' in Simplified Chinese, Traditional Chinese or English, with a node or parent Name deciding
' between nodes that share a caption. The language index InitValue(1) is 0, 2, or any other value
' for English, and it picks which captions are written back. Selecting a monitoring node first
' rebuilds the children of the second top-level branch to fit the device code in
' RealTimeData(170), with the AfterSelect handler detached while nodes are replaced. Several cases
' also set shared values or relabel a reused form before the final Show, so those assignments must
' stay ahead of it. Examples of shared values are FlexSensor, FlexSensor8, ConfigIndex, WorkNum
' and ComCmd.RModeConfig.
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Works only from e.Node, reading its caption, its parent and its first child, and returns
    ''' nothing. Its visible effects are the window title, Label1 and the child form opened at the
    ''' end. A caption that no case below knows exits after the early title update without opening
    ''' any form.
    ''' </summary>
    Public Sub TreeViewEvents(ByVal e As System.Windows.Forms.TreeViewEventArgs)
        ' Text1 starts as the node caption and also becomes the child form's caption. Several
        ' cases below extend it with a parent or child caption, e.g. "Expansion AIN8 Flexible
        ' Sensor 3".
        Dim Text1 As String = e.Node.Text

        ' The list holds every caption, in all three languages, that belongs to the monitoring
        ' branch. Only these selections can trigger the branch rebuild below or the localized
        ' checking title. Any other caption sets the title to the bare model name held in
        ' InitValue(0).
        If Not (Text1 = "模块监控" Or Text1 = "模塊監控" Or Text1 = "Module Monitoring" Or Text1 = "远程控制" Or Text1 = "遠程控制" Or Text1 = "Remote Control" Or Text1 = "发电机组状态" _
        Or Text1 = "發電機組狀態" Or Text1 = "Generator Status" Or Text1 = "数据显示" Or Text1 = "數據顯示" Or Text1 = "Data Display" _
        Or Text1 = "历史记录及模块信息" Or Text1 = "歷史記錄及模塊信息" Or Text1 = "Event Log and Module Info" Or Text1 = "模块校准" Or Text1 = "模塊校準" Or Text1 = "Module Calibrate" _
        Or Text1 = "数据校准" Or Text1 = "數據校準" Or Text1 = "Data Calibrate" Or Text1 = "日期/时间及累计数据" Or Text1 = "日期/時間及累計數據" Or Text1 = "Date/Time and Accumulation" _
        Or Text1 = "数据显示" Or Text1 = "數據顯示" Or Text1 = "Data Display" Or Text1 = "数据显示1" Or Text1 = "數據顯示1" Or Text1 = "Data Display 1" _
        Or Text1 = "数据显示2" Or Text1 = "數據顯示2" Or Text1 = "Data Display 2" Or Text1 = "电量显示" Or Text1 = "電量顯示" Or Text1 = "Electricity Display" _
        Or Text1 = "模块状态" Or Text1 = "模塊狀態" Or Text1 = "Module Status" Or Text1 = "扩展AIN24模块" Or Text1 = "擴展AIN24模塊" Or Text1 = "Expansion AIN24" Or Text1 = "扩展AIN8模块" Or Text1 = "擴展AIN8模塊" Or Text1 = "Expansion AIN8") Then
            Me.Text = InitValue(0)
        ElseIf RealTimeData(170) > 9000 Then
            ' As in TreeLanguage: Mono's Nodes.Clear selects the remaining nodes, which would run
            ' AfterSelect (and this method) again on the half-rebuilt monitoring branch.
            RemoveHandler TreeView1.AfterSelect, AddressOf TreeView1_AfterSelect
            ' Any code above 9000 has at least four digits, so the Substring below cannot run
            ' short; e.g. 9510 gives "HGM9510". The codes 9311 and 9321 are handled separately
            ' because their title is not just HGM plus the first four digits.
            If RealTimeData(170) = 9311 Then
                Me.Text = "HGM9310MPU(CAN)"
            ElseIf RealTimeData(170) = 9321 Then
                Me.Text = "HGM9320MPU(CAN)"
            Else
                Me.Text = "HGM" & RealTimeData(170).ToString.Substring(0, 4)
            End If

            ' These codes, including any that start with 96 such as 9610, use the five-entry
            ' layout with two data pages. 9560 and 9580 get the module-status layout, and every
            ' other code above 9000 gets the four-entry layout with one data page.
            If RealTimeData(170) = 9510 Or RealTimeData(170) = 9520 Or RealTimeData(170).ToString.StartsWith("96") Or RealTimeData(170) = 9311 Or RealTimeData(170) = 9321 Or RealTimeData(170) = 9530 Or RealTimeData(170) = 9540 Then

                ' The caption at index 2 identifies the current layout, so the branch is rebuilt
                ' only when that caption differs. Selecting nodes repeatedly on the same device
                ' therefore leaves the tree alone. This read needs the branch to already hold at
                ' least three children.
                If Not (TreeView1.Nodes(1).Nodes(2).Text = "数据显示1" Or TreeView1.Nodes(1).Nodes(2).Text = "Data Display 1" Or TreeView1.Nodes(1).Nodes(2).Text = "數據顯示1") Then
                    ' Insert with an index and a string creates nodes that carry only a caption,
                    ' so any Name set on the old children is gone after the rebuild.
                    TreeView1.Nodes(1).Nodes.Clear()
                    ' InitValue(1) picks the caption language: 0 gives Simplified Chinese, 2
                    ' Traditional Chinese, and any other value English. The inserted captions must
                    ' match the Select Case entries below character for character, or selecting
                    ' them opens nothing.
                    If InitValue(1) = 0 Then
                        TreeView1.Nodes(1).Nodes.Insert(0, "远程控制")
                        TreeView1.Nodes(1).Nodes.Insert(1, "发电机组状态")
                        TreeView1.Nodes(1).Nodes.Insert(2, "数据显示1")
                        TreeView1.Nodes(1).Nodes.Insert(3, "数据显示2")
                        TreeView1.Nodes(1).Nodes.Insert(4, "历史记录及模块信息")
                    ElseIf InitValue(1) = 2 Then
                        TreeView1.Nodes(1).Nodes.Insert(0, "遠程控制")
                        TreeView1.Nodes(1).Nodes.Insert(1, "發電機組狀態")
                        TreeView1.Nodes(1).Nodes.Insert(2, "數據顯示1")
                        TreeView1.Nodes(1).Nodes.Insert(3, "數據顯示2")
                        TreeView1.Nodes(1).Nodes.Insert(4, "歷史記錄及模塊信息")
                    Else
                        TreeView1.Nodes(1).Nodes.Insert(0, "Remote Control")
                        TreeView1.Nodes(1).Nodes.Insert(1, "Generator Status")
                        TreeView1.Nodes(1).Nodes.Insert(2, "Data Display 1")
                        TreeView1.Nodes(1).Nodes.Insert(3, "Data Display 2")
                        TreeView1.Nodes(1).Nodes.Insert(4, "Event Log and Module Info")
                    End If
                    ' For these four codes an expansion AIN24 monitor entry is slotted in at index
                    ' 4. This pushes the event log entry to index 5, so the branch ends with six
                    ' children.
                    If RealTimeData(170) = 9530 Or RealTimeData(170) = 9540 Or RealTimeData(170) = 9311 Or RealTimeData(170) = 9321 Then
                        ' Right after the rebuild, index 3 holds a Data Display 2 caption and
                        ' index 2 a Data Display 1 caption, so on this path the AIN24 entry is
                        ' always inserted.
                        If Not (TreeView1.Nodes(1).Nodes(3).Text = "扩展AIN24模块" Or TreeView1.Nodes(1).Nodes(2).Text = "擴展AIN24模塊" Or TreeView1.Nodes(1).Nodes(2).Text = "Expansion AIN24") Then
                            If InitValue(1) = 0 Then
                                TreeView1.Nodes(1).Nodes.Insert(4, "扩展AIN24模块")
                            ElseIf InitValue(1) = 2 Then
                                TreeView1.Nodes(1).Nodes.Insert(4, "擴展AIN24模塊")
                            Else
                                TreeView1.Nodes(1).Nodes.Insert(4, "Expansion AIN24")
                            End If
                        End If
                    End If
                End If
            ElseIf RealTimeData(170) = 9560 Or RealTimeData(170) = 9580 Then
                ' Here the caption at index 1 decides: a module-status caption there means the
                ' 9560/9580 layout is already in place. This read requires at least two existing
                ' children.
                If Not (TreeView1.Nodes(1).Nodes(1).Text = "模块状态" Or TreeView1.Nodes(1).Nodes(1).Text = "模塊狀態" Or TreeView1.Nodes(1).Nodes(1).Text = "Module Status") Then
                    TreeView1.Nodes(1).Nodes.Clear()
                    If InitValue(1) = 0 Then
                        TreeView1.Nodes(1).Nodes.Insert(0, "远程控制")
                        TreeView1.Nodes(1).Nodes.Insert(1, "模块状态")
                        TreeView1.Nodes(1).Nodes.Insert(2, "电量显示")
                        TreeView1.Nodes(1).Nodes.Insert(3, "历史记录及模块信息")
                    ElseIf InitValue(1) = 2 Then
                        TreeView1.Nodes(1).Nodes.Insert(0, "遠程控制")
                        TreeView1.Nodes(1).Nodes.Insert(1, "模塊狀態")
                        TreeView1.Nodes(1).Nodes.Insert(2, "電量顯示")
                        TreeView1.Nodes(1).Nodes.Insert(3, "歷史記錄及模塊信息")
                    Else
                        TreeView1.Nodes(1).Nodes.Insert(0, "Remote Control")
                        TreeView1.Nodes(1).Nodes.Insert(1, "Module Status")
                        TreeView1.Nodes(1).Nodes.Insert(2, "Electricity Display")
                        TreeView1.Nodes(1).Nodes.Insert(3, "Event Log and Module Info")
                    End If
                End If
            Else
                ' This is the fallback layout for all other codes above 9000. A single Data
                ' Display caption already at index 2 marks the layout as current.
                If Not (TreeView1.Nodes(1).Nodes(2).Text = "数据显示" Or TreeView1.Nodes(1).Nodes(2).Text = "Data Display" Or TreeView1.Nodes(1).Nodes(2).Text = "數據顯示") Then
                    TreeView1.Nodes(1).Nodes.Clear()
                    If InitValue(1) = 0 Then
                        TreeView1.Nodes(1).Nodes.Insert(0, "远程控制")
                        TreeView1.Nodes(1).Nodes.Insert(1, "发电机组状态")
                        TreeView1.Nodes(1).Nodes.Insert(2, "数据显示")
                        TreeView1.Nodes(1).Nodes.Insert(3, "历史记录及模块信息")
                    ElseIf InitValue(1) = 2 Then
                        TreeView1.Nodes(1).Nodes.Insert(0, "遠程控制")
                        TreeView1.Nodes(1).Nodes.Insert(1, "發電機組狀態")
                        TreeView1.Nodes(1).Nodes.Insert(2, "數據顯示")
                        TreeView1.Nodes(1).Nodes.Insert(3, "歷史記錄及模塊信息")
                    Else
                        TreeView1.Nodes(1).Nodes.Insert(0, "Remote Control")
                        TreeView1.Nodes(1).Nodes.Insert(1, "Generator Status")
                        TreeView1.Nodes(1).Nodes.Insert(2, "Data Display")
                        TreeView1.Nodes(1).Nodes.Insert(3, "Event Log and Module Info")
                    End If
                End If
            End If
            ' The handler is re-attached only after the rebuild is complete, so later user
            ' selections reach this method again. All three layout branches above end here.
            AddHandler TreeView1.AfterSelect, AddressOf TreeView1_AfterSelect

        Else
            ' A code of 9000 or below, including 0, applies no model-specific layout. The branch
            ' keeps whatever children it already has, and the title shows a localized checking
            ' message.
            If InitValue(1) = 0 Then
                Me.Text = "型号检测中"
            ElseIf InitValue(1) = 2 Then
                Me.Text = "型號檢測中"
            Else
                Me.Text = "Type is checking "
            End If
        End If

        ' Every case lists each language variant of its caption, so a caption added or renamed
        ' anywhere in the tree must also be added here. Each matching case assigns the form to
        ' show, and Case Else leaves without showing anything.
        Select Case Text1
            Case "模块配置", "模塊配置", "Module"
                fr = Frm_Module
            ' This is the general page of the shared mains form: Panel1 is visible and Panel2, the
            ' detail page used by the voltage and frequency cases, is hidden. Those two cases also
            ' change the form's size and layout, but this case restores only panel visibility.
            Case "市电设置", "市电选项", "市電設置", "市電選項", "Mains", "Mains Options"
                With Frm_Mains
                    .Panel1.Visible = True
                    .Panel2.Visible = False
                End With

                fr = Frm_Mains
            ' Reuses Panel2 of the mains form for voltage thresholds. The form is shrunk to the
            ' panel's size, the panel is pinned near the top-left corner, and the two check boxes
            ' and the group box are relabeled in the current language.
            Case "市电电压", "市電電壓", "Mains Voltage"
                With Frm_Mains
                    .Size = .Panel2.Size
                    .Panel2.Location = New System.Drawing.Point(2, 0)
                    .Panel2.Anchor = System.Windows.Forms.AnchorStyles.Top
                    Select Case InitValue(1)
                        Case 0
                            .CheckBox3.Text = "市电过压"
                            .CheckBox4.Text = "市电欠压"
                            .GroupBox2.Text = "市电电压"
                        Case 2
                            .CheckBox3.Text = "市電過壓"
                            .CheckBox4.Text = "市電欠壓"
                            .GroupBox2.Text = "市電電壓"
                        Case Else
                            .CheckBox3.Text = "Over Voltage"
                            .CheckBox4.Text = "Under Voltage"
                            .GroupBox2.Text = "Mains Voltage"
                    End Select
                    .Panel2.Visible = True
                    .Panel1.Visible = False
                    ' Panel8 is hidden and GroupBox2 is shortened by its height plus a 10-pixel
                    ' gap, and the flow panel is kept 35 pixels shorter than the group box. E.g.
                    ' with GroupBox2 at 300 and Panel8 at 60, the group box becomes 230 and the
                    ' flow panel 195.
                    .Panel8.Visible = False
                    .GroupBox2.Height = .GroupBox2.Height - .Panel8.Height - 10
                    .FlowLayoutPanel1.Height = .GroupBox2.Height - 35
                End With
                fr = Frm_Mains
            ' Uses the same layout as the voltage case with frequency captions. It hides Panel7
            ' instead of Panel8 and places the panel at (2, 1) rather than (2, 0).
            Case "市电频率", "市電頻率", "Mains Frequency"
                With Frm_Mains
                    .Size = .Panel2.Size
                    .Panel2.Location = New System.Drawing.Point(2, 1)
                    .Panel2.Anchor = System.Windows.Forms.AnchorStyles.Top
                    Select Case InitValue(1)
                        Case 0
                            .CheckBox3.Text = "市电过频"
                            .CheckBox4.Text = "市电欠频"
                            .GroupBox2.Text = "市电频率"
                        Case 2
                            .CheckBox3.Text = "市電過頻"
                            .CheckBox4.Text = "市電欠頻"
                            .GroupBox2.Text = "市電頻率"
                        Case Else
                            .CheckBox3.Text = "Over Frequency"
                            .CheckBox4.Text = "Under Frequency"
                            .GroupBox2.Text = "Mains Frequency"
                    End Select
                    .Panel2.Visible = True
                    .Panel1.Visible = False
                    .Panel7.Visible = False
                    .GroupBox2.Height = .GroupBox2.Height - .Panel7.Height - 10
                    .FlowLayoutPanel1.Height = .GroupBox2.Height - 35
                End With
                fr = Frm_Mains
            Case "定时器设置", "定時器設置", "Timers"
                fr = Frm_StateDelay
            Case "发动机设置", "发动机选项", "發動機設置", "發動機選項", "Engine", "Engine Options"
                fr = Frm_Engine
            ' The engine battery and supply battery captions both open the same voltage form.
            Case "发动机电池电压", "發動機電池電壓", "Engine Battery Voltage", "供电电池电压", "供電電池電壓", "Battery Voltage"
                fr = Frm_Volt
            Case "转速设置", "轉速設置", "Speed Settings"
                fr = Frm_Engine_Speed
            ' Generator and bus captions share one form, and this case shows its general page
            ' (Panel1) with Panel2 hidden.
            Case "发电机设置", "发电机选项", "發電機設置", "發電機選項", "Generator", "Gen Options", "母排设置", "母排选项", "母排設置", "母排選項", "Bus", "Bus Options"

                With Frm_Gens
                    .Panel1.Visible = True
                    .Panel2.Visible = False
                End With
                fr = Frm_Gens
            ' For the voltage detail, the four threshold check boxes are relabeled first. Panel2
            ' is then moved to Panel1's position and swapped in, so it occupies the general page's
            ' spot.
            Case "发电机电压", "發電機電壓", "Gen Voltage", "母排电压", "母排電壓", "Bus Voltage"
                With Frm_Gens
                    Select Case InitValue(1)
                        Case 0
                            .CheckBox3.Text = "过压警告"
                            .CheckBox4.Text = "欠压警告"
                            .CheckBox8.Text = "欠压停机"
                            .CheckBox7.Text = "过压停机"
                        Case 2
                            .CheckBox3.Text = "過壓警告"
                            .CheckBox4.Text = "欠壓警告"
                            .CheckBox8.Text = "欠壓停機"
                            .CheckBox7.Text = "過壓停機"
                        Case Else
                            .CheckBox3.Text = "Over Voltage Warn"
                            .CheckBox4.Text = "Under Voltage Warn"
                            .CheckBox8.Text = "Under Voltage Shutdown"
                            .CheckBox7.Text = "Over Voltage Shutdown"
                    End Select
                    .Panel2.Location = .Panel1.Location
                    .Panel2.Anchor = System.Windows.Forms.AnchorStyles.Top
                    .Panel2.Visible = True
                    .Panel1.Visible = False
                End With
                fr = Frm_Gens
            ' Performs the same Panel2 swap as the voltage case. Within this method, only the
            ' check box captions differ between the voltage and frequency views.
            Case "发电机频率", "發電機頻率", "Gen Frequency", "母排频率", "母排頻率", "Bus Frequency"
                With Frm_Gens
                    Select Case InitValue(1)
                        Case 0
                            .CheckBox3.Text = "过频警告"
                            .CheckBox4.Text = "欠频警告"
                            .CheckBox8.Text = "欠频停机"
                            .CheckBox7.Text = "过频停机"
                        Case 2
                            .CheckBox3.Text = "過頻警告"
                            .CheckBox4.Text = "欠頻警告"
                            .CheckBox8.Text = "欠頻停機"
                            .CheckBox7.Text = "過頻停機"
                        Case Else
                            .CheckBox3.Text = "Over Frequency Warn"
                            .CheckBox4.Text = "Under Frequency Warn"
                            .CheckBox8.Text = "Under Frequency Shutdown"
                            .CheckBox7.Text = "Over Frequency Shutdown"
                    End Select
                    .Panel2.Location = .Panel1.Location
                    .Panel2.Anchor = System.Windows.Forms.AnchorStyles.Top
                    .Panel2.Visible = True
                    .Panel1.Visible = False
                End With

                fr = Frm_Gens
            Case "负载设置", "負載設置", "Load"
                ' The load form variant is chosen from the model string in InitValue(0), not from
                ' the live code in RealTimeData(170). HGM9120 and the two MPU(CAN) models each
                ' have their own form.
                If InitValue(0) = "HGM9120" Then
                    fr = Frm_Loads_HGM9120
                ElseIf InitValue(0) = "HGM9320MPU(CAN)" Or InitValue(0) = "HGM9310MPU(CAN)" Then
                    fr = Frm_Loads_HGM9300MPU
                Else
                    fr = Frm_Loads
                End If

            Case "开关设置", "開關設置", "Switch"
                fr = Frm_ATS1
            Case "模块设置", "模塊設置", "Module Settings"
                fr = Frm_Module
            Case "GSM设置", "GSM設置", "GSM"
                fr = Frm_GSM
            Case "定时开机设置", "定時開機設置", "Scheduled Run"
                fr = Frm_Start
            Case "定时不开机设置", "定時不開機設置", "Scheduled Not Run", "维护设置", "維護設置", "Maintenance"

                ' Only the two MPU(CAN) models separate maintenance from scheduled not-run. For
                ' every other model, all six captions of this case open the stop schedule form.
                If InitValue(0) = "HGM9310MPU(CAN)" Or InitValue(0) = "HGM9320MPU(CAN)" Then
                    Select Case Text1
                        Case "维护设置", "維護設置", "Maintenance"
                            fr = Frm_Maintenance
                        Case Else
                            fr = Frm_Stop
                    End Select
                Else
                    fr = Frm_Stop
                End If

            Case "输入口设置", "开关量输入口设置", "輸入口設置", "開關量輸入口設置", "Digital Inputs"
                If InitValue(0) = "HGM9120" Then
                    fr = Frm_Input_9120
                Else
                    fr = Frm_Input
                End If
            ' The generic analog sensor caption and the temperature sensor captions open the same
            ' temperature sensor form.
            Case "模拟传感器设置", "模擬傳感器設置"
                fr = Frm_Sensor_Temp
            Case "温度传感器", "溫度傳感器", "Sensor", "Temperature Sensor"
                fr = Frm_Sensor_Temp
            Case "压力传感器", "壓力傳感器", "Pressure Sensor"
                fr = Frm_Sensor_Oil
            Case "燃油位传感器", "燃油位傳感器", "Fuel Level Sensor"
                fr = Frm_Sensor_Level
            Case "可编程传感器1", "可編程傳感器1", "Flexible Sensor 1"
                ' The same caption appears under the expansion AIN8 branch, so the parent Name
                ' "AIN8" tells the two apart. For AIN8, the FlexSensor8 selector is set and the
                ' parent caption is put in front of the title, e.g. "Expansion AIN8 Flexible
                ' Sensor 1".
                If e.Node.Parent.Name = "AIN8" Then
                    FlexSensor8 = FlexibleSensor_Num8.扩展AIN8模块可编程传感器1
                    Text1 = e.Node.Parent.Text & " " & Text1

                    ' HGM9530 and HGM9540 use the _Normal variant of the AIN8 sensor form, and
                    ' other models use the plain one. The same model test recurs for sensors 2 to
                    ' 8 and for the AIN8 node.
                    If InitValue(0) = "HGM9530" Or InitValue(0) = "HGM9540" Then
                        fr = Frm_EXPSensorAIN8_Normal
                    Else
                        fr = Frm_EXPSensorAIN8
                    End If
                Else
                    ' Outside AIN8, sensors 1 and 2 share one form. The group box caption set here
                    ' is the only thing this method changes to tell them apart.
                    With Frm_Sensor1
                        .GroupBox1.Text = Text1
                    End With
                    fr = Frm_Sensor1
                End If
            ' Mirrors the Flexible Sensor 1 case, using the sensor-2 selector for AIN8.
            Case "可编程传感器2", "可編程傳感器2", "Flexible Sensor 2"
                If e.Node.Parent.Name = "AIN8" Then
                    FlexSensor8 = FlexibleSensor_Num8.扩展AIN8模块可编程传感器2
                    Text1 = e.Node.Parent.Text & " " & Text1

                    If InitValue(0) = "HGM9530" Or InitValue(0) = "HGM9540" Then
                        fr = Frm_EXPSensorAIN8_Normal
                    Else
                        fr = Frm_EXPSensorAIN8
                    End If
                Else
                    With Frm_Sensor1
                        .GroupBox1.Text = Text1
                    End With
                    fr = Frm_Sensor1
                End If
            Case "继电器输出口设置", "繼電器輸出口設置", "Relay Outputs"
                ' HGM9120 has its own relay output form, chosen by model name.
                If InitValue(0) = "HGM9120" Then
                    fr = Frm_Out_Relay_9120
                Else
                    fr = Frm_Out_Relay
                End If
            ' All six user-defined periods share one form, and Label16 carries the period number
            ' as text. The label must be set before the form is shown.
            Case "自定义时间段输出1", "自定義時間段輸出1", "User Defined Period 1"
                Frm_Out_Delay_User.Label16.Text = "1"
                fr = Frm_Out_Delay_User
            Case "自定义时间段输出2", "自定義時間段輸出2", "User Defined Period 2"
                Frm_Out_Delay_User.Label16.Text = "2"
                fr = Frm_Out_Delay_User
            Case "自定义时间段输出3", "自定義時間段輸出3", "User Defined Period 3"
                Frm_Out_Delay_User.Label16.Text = "3"
                fr = Frm_Out_Delay_User
            Case "自定义时间段输出4", "自定義時間段輸出4", "User Defined Period 4"
                Frm_Out_Delay_User.Label16.Text = "4"
                fr = Frm_Out_Delay_User
            Case "自定义时间段输出5", "自定義時間段輸出5", "User Defined Period 5"
                Frm_Out_Delay_User.Label16.Text = "5"
                fr = Frm_Out_Delay_User
            Case "自定义时间段输出6", "自定義時間段輸出6", "User Defined Period 6"
                Frm_Out_Delay_User.Label16.Text = "6"
                fr = Frm_Out_Delay_User
            ' Combined outputs come in pairs on one form: Label70 holds the first number and
            ' Label69 the second, e.g. "3" and "4" for pair 3-4.
            Case "自定义组合输出1-2", "自定義組合輸出1-2", "User Defined Combined 1-2"
                Frm_Out_Relay_Com.Label70.Text = "1"
                Frm_Out_Relay_Com.Label69.Text = "2"
                fr = Frm_Out_Relay_Com
            Case "自定义组合输出3-4", "自定義組合輸出3-4", "User Defined Combined 3-4"
                Frm_Out_Relay_Com.Label70.Text = "3"
                Frm_Out_Relay_Com.Label69.Text = "4"
                fr = Frm_Out_Relay_Com
            Case "自定义组合输出5-6", "自定義組合輸出5-6", "User Defined Combined 5-6"
                Frm_Out_Relay_Com.Label70.Text = "5"
                Frm_Out_Relay_Com.Label69.Text = "6"
                fr = Frm_Out_Relay_Com
            ' The panel form is picked from the live code first, and the model name in
            ' InitValue(0) decides only when the code is 0. A code such as 9510, or 0 with another
            ' model name, falls through to the general panel.
            Case "模块监控", "远程控制", "模塊監控", "遠程控制", "Module Monitoring", "Remote Control"
                If RealTimeData(170) = 9560 Then
                    fr = Frm_面板9560
                ElseIf RealTimeData(170) = 9580 Then
                    fr = Frm_面板9580
                ElseIf RealTimeData(170) = 0 And InitValue(0) = "HGM9560" Then
                    fr = Frm_面板9560
                ElseIf RealTimeData(170) = 0 And InitValue(0) = "HGM9580" Then
                    fr = Frm_面板9580
                ElseIf RealTimeData(170) = 9120 Then
                    fr = Frm_面板9120
                ElseIf RealTimeData(170) = 0 And InitValue(0) = "HGM9120" Then
                    fr = Frm_面板9120
                Else
                    fr = Frm_面板
                End If
            ' Follows the same code-then-model rule as the panel: only HGM9120 gets its own
            ' generator status form.
            Case "发电机组状态", "發電機組狀態", "Generator Status"
                If RealTimeData(170) = 9120 Then
                    fr = Frm_实时1_9120
                ElseIf RealTimeData(170) = 0 And InitValue(0) = "HGM9120" Then
                    fr = Frm_实时1_9120
                Else
                    fr = Frm_实时1
                End If

            ' Data Display and Data Display 1 open the same live data form, while Data Display 2
            ' opens a second one below.
            Case "数据显示", "數據顯示", "Data Display", "数据显示1", "數據顯示1", "Data Display 1"
                fr = Frm_实时
            Case "电量显示", "電量顯示", "Electricity Display"
                ' Every code other than 9580 opens the 9560 electricity form. The only exception
                ' is code 0 together with the model name HGM9580.
                If RealTimeData(170) = 9580 Then
                    fr = Frm_电量显示9580
                ElseIf RealTimeData(170) = 0 And InitValue(0) = "HGM9580" Then
                    fr = Frm_电量显示9580
                Else
                    fr = Frm_电量显示9560
                End If

            Case "数据显示2", "數據顯示2", "Data Display 2"
                fr = Frm_监控2
            Case "历史记录及模块信息", "模块信息", "歷史記錄及模塊信息", "模塊信息", "Event Log and Module Info", "Module Info"
                ' Codes 9311 and 9321, or code 0 with either MPU(CAN) model name, get the extended
                ' event form. All other cases get the standard one.
                If RealTimeData(170) = 9311 Or RealTimeData(170) = 9321 Then
                    fr = Frm_Event_More
                ElseIf RealTimeData(170) = 0 And (InitValue(0) = "HGM9310MPU(CAN)" Or InitValue(0) = "HGM9320MPU(CAN)") Then
                    fr = Frm_Event_More
                Else
                    fr = Frm_Event
                End If
            ' Module calibrate and every date/time caption open the date-time calibration form.
            Case "模块校准", "日期/时间及累计数据", "模塊校準", "日期/時間及累計數據", "Module Calibrate", "Date/Time and Accumulation", "日期/时间", "日期/時間", "Date/Time"
                fr = Frm_Calibrate_DateTime
            Case "数据校准", "數據校準", "Data Calibrate"
                If InitValue(0) = "HGM9120" Then
                    fr = Frm_Calibrate_VoltCurrent_9120
                Else
                    fr = Frm_Calibrate_VoltCurrent
                End If
            Case "AIN24校准", "AIN24校準", "AIN24 Calibrate"
                fr = Frm_Calibrate_AIN24
            Case "AIN24-S02校准", "AIN24-S02校準", "AIN24-S02 Calibrate"
                fr = Frm_Calibrate_AIN24_S02
            Case "选择性配置", "選擇性配置", "Alternative Config"
                ' The alternative configuration entry sets ConfigIndex to 0 before opening the
                ' shared configuration form.
                ConfigIndex = 0
                fr = Frm_Config

            Case "配置1", "配置2", "配置3", "配置1", "配置2", "配置3", "Configuration 1", "Configuration 2", "Configuration 3"
                ' The value is the node's position among its siblings, taken from SelectedNode;
                ' the digit in the caption is not read. Moving configuration nodes in the tree
                ' therefore changes the index passed on.
                ConfigIndex = TreeView1.SelectedNode.Index
                fr = Frm_Config
            Case "市电解列", "市電解列", "Mains Decoupling"
                fr = FrmMainSync
            Case "负载同步", "負載同步", "Load Sync"
                fr = Frm_GensCurrent
            Case "网络设置", "網絡設置", "Network"
                fr = Frm_Network
            ' For HGM9560 and HGM9580, the auto sync captions also open the sync check form. Other
            ' models open the auto sync form.
            Case "自动同步", "同步设置", "自動同步", "同步設置", "Auto Sync", "Sync"
                If InitValue(0) = "HGM9560" Or InitValue(0) = "HGM9580" Then
                    fr = Frm_SyncCheck
                Else
                    fr = Frm_AutoSync
                End If

            Case "同步检测", "同步檢測", "Check Sync"
                fr = Frm_SyncCheck
            Case "负载分配", "負載分配", "Load-sharing"
                fr = Frm_GensPower
            Case "多机同步", "多機同步", "Multi Sync"
                fr = Frm_MultiSet
            Case "多机通讯", "同步校准", "多機通訊", "同步校準", "MSC", "Sync Calibration"
                fr = Frm_MSC
            Case "同步控制", "同步控制", "Sync Control"
                fr = Frm_SyncControl
            Case "负载控制", "負載控制", "Load Control"
                fr = Frm_LoadControl
            Case "负载大小", "負載大小", "Load Levels"
                fr = Frm_LoadLevels
            Case "GOV/AVR"
                fr = Frm_GOVAVR
            Case "电流/功率", "電流/功率", "Current/Power"
                fr = Frm_MainsCurrent
            ' Load Sync above and the current captions both open Frm_GensCurrent, and Load-sharing
            ' and the power captions both open Frm_GensPower.
            Case "发电机电流", "發電機電流", "Gen Current", "母排电流", "母排電流", "Bus Current"
                fr = Frm_GensCurrent
            Case "发电机功率", "發電機功率", "Gen Power", "母排功率", "母排功率", "Bus Power"
                fr = Frm_GensPower
            Case "模块状态", "模塊狀態", "Module Status"
                fr = HGM9560_Monitor
            Case "非重要负载设置", "非重要負載設置", "Load Shedding Control"
                fr = 非重要负载设置
            Case "PLC"
                fr = Frm_PLC
            Case "油温传感器", "油溫傳感器", "Oil Temperature Sensor"
                fr = Frm_Sensor_OilTemp
            Case "箱温传感器", "箱溫傳感器", "Canopy Temperature Sensor"
                fr = Frm_Sensor_CanopyTemp
            ' The bare expansion caption opens the same page as inputs 1-8.
            Case "扩展模块", "擴展模塊", "Expansion", "扩展输入口1-8", "擴展輸入口1-8", "Expansion Input 1-8"
                fr = Frm_EXPInput1_8
            Case "扩展输入口9-16", "擴展輸入口9-16", "Expansion Input 9-16"
                fr = Frm_EXPInput9_16
            Case "扩展输出口1-16", "擴展輸出口1-16", "Expansion Output 1-16"
                fr = Frm_EXPOutput
            ' The title is extended with the node's first child caption. The node must have at
            ' least one child, otherwise FirstNode is Nothing and reading its Text throws.
            Case "扩展AIN24模块1", "擴展AIN24模塊1", "Expansion AIN24 1"
                Text1 = Text1 & " " & e.Node.FirstNode.Text
                fr = Frm_AIN24_1_Basic
            Case "扩展AIN24模块2", "擴展AIN24模塊2", "Expansion AIN24 2"
                Text1 = Text1 & " " & e.Node.FirstNode.Text
                fr = Frm_AIN24_2_Basic
            ' Basic settings appear under each expansion module, and the parent Name picks the
            ' form: AIN24_1, AIN24_2, or anything else for AIN8. The parent caption is prefixed to
            ' the title.
            Case "基本设置", "基本設置", "Basic Settings"
                Text1 = e.Node.Parent.Text & " " & Text1
                If e.Node.Parent.Name = "AIN24_1" Then
                    fr = Frm_AIN24_1_Basic
                ElseIf e.Node.Parent.Name = "AIN24_2" Then
                    fr = Frm_AIN24_2_Basic
                Else
                    fr = Frm_AIN8_Basic
                End If
            ' Sensors 15 to 24 each map to one FlexSensor member per AIN24 module: parent Name
            ' AIN24_1 selects module 1, and any other parent module 2. All ten share
            ' Frm_EXPSensor, so FlexSensor must be set before the form is shown.
            Case "可编程传感器15", "可編程傳感器15", "Flexible Sensor 15"
                If e.Node.Parent.Name = "AIN24_1" Then
                    FlexSensor = FlexibleSensor_Num.扩展AIN24模块1可编程传感器15
                Else
                    FlexSensor = FlexibleSensor_Num.扩展AIN24模块2可编程传感器15
                End If
                Text1 = e.Node.Parent.Text & " " & Text1
                fr = Frm_EXPSensor
            Case "可编程传感器16", "可編程傳感器16", "Flexible Sensor 16"
                If e.Node.Parent.Name = "AIN24_1" Then
                    FlexSensor = FlexibleSensor_Num.扩展AIN24模块1可编程传感器16
                Else
                    FlexSensor = FlexibleSensor_Num.扩展AIN24模块2可编程传感器16
                End If
                Text1 = e.Node.Parent.Text & " " & Text1
                fr = Frm_EXPSensor
            Case "可编程传感器17", "可編程傳感器17", "Flexible Sensor 17"
                If e.Node.Parent.Name = "AIN24_1" Then
                    FlexSensor = FlexibleSensor_Num.扩展AIN24模块1可编程传感器17
                Else
                    FlexSensor = FlexibleSensor_Num.扩展AIN24模块2可编程传感器17
                End If
                Text1 = e.Node.Parent.Text & " " & Text1
                fr = Frm_EXPSensor
            Case "可编程传感器18", "可編程傳感器18", "Flexible Sensor 18"
                If e.Node.Parent.Name = "AIN24_1" Then
                    FlexSensor = FlexibleSensor_Num.扩展AIN24模块1可编程传感器18
                Else
                    FlexSensor = FlexibleSensor_Num.扩展AIN24模块2可编程传感器18
                End If
                Text1 = e.Node.Parent.Text & " " & Text1
                fr = Frm_EXPSensor
            Case "可编程传感器19", "可編程傳感器19", "Flexible Sensor 19"
                If e.Node.Parent.Name = "AIN24_1" Then
                    FlexSensor = FlexibleSensor_Num.扩展AIN24模块1可编程传感器19
                Else
                    FlexSensor = FlexibleSensor_Num.扩展AIN24模块2可编程传感器19
                End If
                Text1 = e.Node.Parent.Text & " " & Text1
                fr = Frm_EXPSensor
            Case "可编程传感器20", "可編程傳感器20", "Flexible Sensor 20"
                If e.Node.Parent.Name = "AIN24_1" Then
                    FlexSensor = FlexibleSensor_Num.扩展AIN24模块1可编程传感器20
                Else
                    FlexSensor = FlexibleSensor_Num.扩展AIN24模块2可编程传感器20
                End If
                Text1 = e.Node.Parent.Text & " " & Text1
                fr = Frm_EXPSensor
            Case "可编程传感器21", "可編程傳感器21", "Flexible Sensor 21"
                If e.Node.Parent.Name = "AIN24_1" Then
                    FlexSensor = FlexibleSensor_Num.扩展AIN24模块1可编程传感器21
                Else
                    FlexSensor = FlexibleSensor_Num.扩展AIN24模块2可编程传感器21
                End If
                Text1 = e.Node.Parent.Text & " " & Text1
                fr = Frm_EXPSensor
            Case "可编程传感器22", "可編程傳感器22", "Flexible Sensor 22"
                If e.Node.Parent.Name = "AIN24_1" Then
                    FlexSensor = FlexibleSensor_Num.扩展AIN24模块1可编程传感器22
                Else
                    FlexSensor = FlexibleSensor_Num.扩展AIN24模块2可编程传感器22
                End If
                Text1 = e.Node.Parent.Text & " " & Text1
                fr = Frm_EXPSensor
            Case "可编程传感器23", "可編程傳感器23", "Flexible Sensor 23"
                If e.Node.Parent.Name = "AIN24_1" Then
                    FlexSensor = FlexibleSensor_Num.扩展AIN24模块1可编程传感器23
                Else
                    FlexSensor = FlexibleSensor_Num.扩展AIN24模块2可编程传感器23
                End If
                Text1 = e.Node.Parent.Text & " " & Text1
                fr = Frm_EXPSensor
            Case "可编程传感器24", "可編程傳感器24", "Flexible Sensor 24"
                If e.Node.Parent.Name = "AIN24_1" Then
                    FlexSensor = FlexibleSensor_Num.扩展AIN24模块1可编程传感器24
                Else
                    FlexSensor = FlexibleSensor_Num.扩展AIN24模块2可编程传感器24
                End If
                Text1 = e.Node.Parent.Text & " " & Text1
                fr = Frm_EXPSensor
            ' The monitor pages for expansion modules clear ComCmd.RModeConfig and set WorkNum to
            ' 1 before their form is chosen. This applies to AIN24 here and to E01 and the AIN8
            ' monitor below.
            Case "扩展AIN24模块", "擴展AIN24模塊", "Expansion AIN24"
                ComCmd.RModeConfig = False
                WorkNum = 1
                fr = Frm_AIN24_Monitor
            Case "扩展E01模块", "擴展E01模塊", "Expansion E01"
                ComCmd.RModeConfig = False
                WorkNum = 1
                fr = Frm_Calibrate_E01
            ' Sensors 3 to 8 occur only under AIN8 in this method, so no parent Name check is
            ' made. The parent caption is still prefixed, which needs the node to have a parent.
            Case "可编程传感器3", "可編程傳感器3", "Flexible Sensor 3"
                FlexSensor8 = FlexibleSensor_Num8.扩展AIN8模块可编程传感器3
                Text1 = e.Node.Parent.Text & " " & Text1

                If InitValue(0) = "HGM9530" Or InitValue(0) = "HGM9540" Then
                    fr = Frm_EXPSensorAIN8_Normal
                Else
                    fr = Frm_EXPSensorAIN8
                End If
            Case "可编程传感器4", "可編程傳感器4", "Flexible Sensor 4"
                FlexSensor8 = FlexibleSensor_Num8.扩展AIN8模块可编程传感器4
                Text1 = e.Node.Parent.Text & " " & Text1

                If InitValue(0) = "HGM9530" Or InitValue(0) = "HGM9540" Then
                    fr = Frm_EXPSensorAIN8_Normal
                Else
                    fr = Frm_EXPSensorAIN8
                End If
            Case "可编程传感器5", "可編程傳感器5", "Flexible Sensor 5"
                FlexSensor8 = FlexibleSensor_Num8.扩展AIN8模块可编程传感器5
                Text1 = e.Node.Parent.Text & " " & Text1

                If InitValue(0) = "HGM9530" Or InitValue(0) = "HGM9540" Then
                    fr = Frm_EXPSensorAIN8_Normal
                Else
                    fr = Frm_EXPSensorAIN8
                End If
            Case "可编程传感器6", "可編程傳感器6", "Flexible Sensor 6"
                FlexSensor8 = FlexibleSensor_Num8.扩展AIN8模块可编程传感器6
                Text1 = e.Node.Parent.Text & " " & Text1

                If InitValue(0) = "HGM9530" Or InitValue(0) = "HGM9540" Then
                    fr = Frm_EXPSensorAIN8_Normal
                Else
                    fr = Frm_EXPSensorAIN8
                End If
            Case "可编程传感器7", "可編程傳感器7", "Flexible Sensor 7"
                FlexSensor8 = FlexibleSensor_Num8.扩展AIN8模块可编程传感器7
                Text1 = e.Node.Parent.Text & " " & Text1

                If InitValue(0) = "HGM9530" Or InitValue(0) = "HGM9540" Then
                    fr = Frm_EXPSensorAIN8_Normal
                Else
                    fr = Frm_EXPSensorAIN8
                End If
            Case "可编程传感器8", "可編程傳感器8", "Flexible Sensor 8"
                FlexSensor8 = FlexibleSensor_Num8.扩展AIN8模块可编程传感器8
                Text1 = e.Node.Parent.Text & " " & Text1

                If InitValue(0) = "HGM9530" Or InitValue(0) = "HGM9540" Then
                    fr = Frm_EXPSensorAIN8_Normal
                Else
                    fr = Frm_EXPSensorAIN8
                End If
            Case "扩展AIN8模块", "Expansion AIN8", "擴展AIN8模塊"
                ' The AIN8 caption is used both for the configuration node, which carries the Name
                ' "AIN8", and for a monitor entry without that Name. The named node opens
                ' configuration with sensor 1 preselected and its first child's caption added to
                ' the title, and the other opens the monitor form.
                If e.Node.Name = "AIN8" Then
                    FlexSensor8 = FlexibleSensor_Num8.扩展AIN8模块可编程传感器1

                    If InitValue(0) = "HGM9530" Or InitValue(0) = "HGM9540" Then
                        Text1 = Text1 & " " & e.Node.FirstNode.Text
                        fr = Frm_AIN8_Basic
                    Else
                        Text1 = Text1 & " " & e.Node.FirstNode.Text
                        fr = Frm_EXPSensorAIN8
                    End If
                Else
                    ComCmd.RModeConfig = False
                    WorkNum = 1
                    fr = Frm_AIN8_Minitor
                End If
            Case Else
                Exit Sub
        End Select

        ' This line is reached only when a case matched. The title becomes "iGMP6-", the model
        ' from InitValue(0), two spaces and "V" followed by the application's product version.
        Me.Text = "iGMP6-" & InitValue(0) & "  V" & Application.ProductVersion
        ' The chosen form takes Text1, including any prefix added above, as its caption, and
        ' Label1 mirrors it.
        fr.Text = Text1
        Label1.Text = Text1
        fr.AutoScroll = True
        fr.AutoSize = True
        fr.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        ' The form is shown as an MDI child without its control box and maximized, so it fills the
        ' main window's client area. AutoSize with GrowAndShrink lets it fit its content.
        fr.MdiParent = Me
        fr.ControlBox = False
        fr.WindowState = FormWindowState.Maximized
        fr.Show()

    End Sub

End Class
