' Builds and maintains the main form's navigation tree and status-bar behaviour for the
' HGM9530/HGM9540 module family. The tree builder picks its labels from InitValue(1), where 0
' gives simplified Chinese, 2 traditional Chinese and 1 English. It adds the mains branch only
' when InitValue(0) is "HGM9540", and it adds some children only when RealTimeData, PNodeIndex or
' ChildIndex allow them. Timer handlers blink the alarm label, refresh the serial-port combo boxes
' and raise a loop flag. The smaller handlers choose the communication class, keep a label in step
' with the progress bar and handle the cancel button.
Imports System.Drawing.Drawing2D
Imports System.Runtime.InteropServices
Imports NorleNix.publicControl
Imports NorleNix.LanguageClass
Imports NorleNix.publicCode
Imports NorleNix.UserCode
Imports System.Drawing.Text
Imports NorleNix
Imports NorleNix_MDIWinForms_VB
Imports FPC2000.LogMaintain
Imports FPC2000.Program
Imports System.Timers
Imports System.Reflection
Imports NorleNix.Module_Define
Imports NorleNix.Module_PLCclass
Imports NorleNix.Module_PLCclass.Delegate_SendData
Imports NorleNix.publicCode.message
Imports System.Threading
Imports NorleNix.ParaSet
Imports System.IO.Ports
Imports NorleNix.publicControl.INI
Imports System.ComponentModel.Component
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "Help Function"
    ''' <summary>
    ''' Rebuilds TreeView1 from nothing on each call, so calling it again after a language or model
    ''' change replaces the old tree instead of adding to it. The top-level nodes are always in the
    ''' same order: index 0 is configuration, 1 is monitoring and 2 is calibration. Later With
    ''' blocks rely on those indexes and on the string keys given to the configuration children. If
    ''' InitValue(1) is not 0, 1 or 2, no branch runs and only the two calls at the end execute.
    ''' </summary>
    Sub HGM9000_9530_40()
        If InitValue(1) = 0 Then '中文 
            ' Clearing first drops every node, and with them any keys and the current selection,
            ' before the Chinese tree is built.
            Me.TreeView1.Nodes.Clear()
            Me.TreeView1.BeginUpdate()
            Me.TreeView1.Nodes.Add("模块配置")
            ' The two-argument Add sets the node key first and the display text second. Keys are
            ' the same across the two Chinese branches, so the lookups below such as
            ' Nodes("Engine") work whatever the label text is.
            With Me.TreeView1.Nodes(0).Nodes
                .Add("Module", "模块设置")
                ' The "Mains" key exists only for HGM9540. The lookup of that key further down is
                ' guarded by the same test; an unguarded Nodes("Mains") would return Nothing on
                ' other models and fail on .Nodes.
                If InitValue(0) = "HGM9540" Then
                    .Add("Mains", "市电设置")
                End If
                .Add("Timer", "定时器设置")
                .Add("Engine", "发动机设置")
                .Add("Gen", "发电机设置")
                .Add("Switch", "开关设置")
                .Add("Sensor", "模拟传感器设置")
                .Add("Input", "开关量输入口设置")
                .Add("Output", "继电器输出口设置")
                .Add("Scheduled Run", "定时开机设置")
                .Add("Scheduled Not Run", "定时不开机设置")
                .Add("Maintenance", "维护设置")
                .Add("Alternative", "选择性配置")
                .Add("Sync", "同步设置")
                .Add("SyncAdjust", "同步校准")
                .Add("Expansion", "扩展模块")
                .Add("AIN24_1", "扩展AIN24模块1")
                .Add("AIN24_2", "扩展AIN24模块2")
                .Add("AIN8", "扩展AIN8模块")
                .Add("PLC", "PLC")
            End With
            ' Mains sub-pages are filled only on HGM9540, matching the guarded creation of the
            ' "Mains" node above. Only the decoupling entry gets a key, "MainSync", so it is the
            ' one child here that can be looked up by key.
            If InitValue(0) = "HGM9540" Then '同步模块时,增加市电解列节点
                With Me.TreeView1.Nodes(0).Nodes("Mains").Nodes
                    .Add("市电选项")
                    .Add("市电电压")
                    .Add("市电频率")
                    .Add("电流/功率")
                    .Add("MainSync", "市电解列")
                End With
            End If
            ' Children added with the one-argument Add have display text but no key, so they
            ' cannot be found with Nodes(key). Only their position under the parent identifies
            ' them.
            With Me.TreeView1.Nodes(0).Nodes("Engine").Nodes
                .Add("发动机选项")
                .Add("发动机电池电压")
                .Add("转速设置")
            End With
            With Me.TreeView1.Nodes(0).Nodes("Gen").Nodes
                .Add("发电机选项")
                .Add("发电机电压")
                .Add("发电机频率")
                .Add("发电机电流")
                .Add("发电机功率")
            End With
            With Me.TreeView1.Nodes(0).Nodes("Sensor").Nodes
                .Add("温度传感器")
                .Add("压力传感器")
                .Add("燃油位传感器")
                .Add("可编程传感器1")
                .Add("可编程传感器2")
            End With
            With Me.TreeView1.Nodes(0).Nodes("Input").Nodes
                ' The input-range child reuses the key "Input". Key lookups on a
                ' TreeNodeCollection search only that collection's own children, so
                ' Nodes(0).Nodes("Input") still finds the parent. HGM9530 lists inputs 1-7 and
                ' every other model lists 1-8.
                If InitValue(0) = "HGM9530" Then
                    .Add("Input", "开关量输入口设置(1-7)")
                Else
                    .Add("Input", "开关量输入口设置(1-8)")
                End If
                ' The extra input group appears only when RealTimeData(171) is 0 or greater than
                ' 63. For example, 0 or 64 adds it, while 1 or 63 leaves it out. The result
                ' depends on live data, so the tree may differ between calls.
                If RealTimeData(171) > 63 Or RealTimeData(171) = 0 Then
                    .Add("开关量输入口设置(9-13)")
                End If
            End With
            With Me.TreeView1.Nodes(0).Nodes("Output").Nodes
                .Add("继电器输出口设置")
                .Add("自定义时间段输出1")
                .Add("自定义时间段输出2")
                .Add("自定义时间段输出3")
                .Add("自定义时间段输出4")
                .Add("自定义时间段输出5")
                .Add("自定义时间段输出6")
                .Add("自定义组合输出1-2")
                .Add("自定义组合输出3-4")
                .Add("自定义组合输出5-6")
            End With
            With Me.TreeView1.Nodes(0).Nodes("Alternative").Nodes
                .Add("配置1")
                .Add("配置2")
                .Add("配置3")
            End With
            With Me.TreeView1.Nodes(0).Nodes("Sync").Nodes
                .Add("自动同步")
                .Add("同步检测")
                .Add("多机同步")
                .Add("非重要负载设置")
            End With
            With Me.TreeView1.Nodes(0).Nodes("SyncAdjust").Nodes
                .Add("多机通讯")
                .Add("同步控制")
                .Add("负载控制")
                .Add("负载大小")
                .Add("GOV/AVR")
            End With
            With Me.TreeView1.Nodes(0).Nodes("Expansion").Nodes
                .Add("扩展输入口1-8")
                .Add("扩展输入口9-16")
                .Add("扩展输出口1-16")
            End With
            ' Both AIN24 parents receive the same child labels, sensors 15 to 24. A selected child
            ' can therefore be told apart only by which parent it sits under.
            With Me.TreeView1.Nodes(0).Nodes("AIN24_1").Nodes
                .Add("基本设置")
                .Add("可编程传感器15")
                .Add("可编程传感器16")
                .Add("可编程传感器17")
                .Add("可编程传感器18")
                .Add("可编程传感器19")
                .Add("可编程传感器20")
                .Add("可编程传感器21")
                .Add("可编程传感器22")
                .Add("可编程传感器23")
                .Add("可编程传感器24")
            End With
            With Me.TreeView1.Nodes(0).Nodes("AIN24_2").Nodes
                .Add("基本设置")
                .Add("可编程传感器15")
                .Add("可编程传感器16")
                .Add("可编程传感器17")
                .Add("可编程传感器18")
                .Add("可编程传感器19")
                .Add("可编程传感器20")
                .Add("可编程传感器21")
                .Add("可编程传感器22")
                .Add("可编程传感器23")
                .Add("可编程传感器24")
            End With
            With Me.TreeView1.Nodes(0).Nodes("AIN8").Nodes
                .Add("基本设置")
                .Add("可编程传感器1")
                .Add("可编程传感器2")
                .Add("可编程传感器3")
                .Add("可编程传感器4")
                .Add("可编程传感器5")
                .Add("可编程传感器6")
                .Add("可编程传感器7")
                .Add("可编程传感器8")
            End With
            ' Monitoring is added second, so it is Nodes(1), which the next With block uses.
            Me.TreeView1.Nodes.Add("模块监控")
            With Me.TreeView1.Nodes(1).Nodes
                .Add("远程控制")
                .Add("发电机组状态")
                .Add("数据显示1")
                .Add("数据显示2")
                .Add("扩展AIN24模块")
                .Add("扩展AIN8模块")
                .Add("历史记录及模块信息")
            End With
            Me.TreeView1.Nodes.Add("模块校准")
            Me.TreeView1.Nodes(2).Nodes.Add("日期/时间及累计数据")
            ' The data-calibration page is added only when PNodeIndex is 2 and ChildIndex is 1.
            ' Otherwise the calibration node has a single child. Both conditions are evaluated,
            ' because And does not short-circuit.
            If PNodeIndex = 2 And ChildIndex = 1 Then Me.TreeView1.Nodes(2).Nodes.Add("数据校准")
        ElseIf InitValue(1) = 2 Then
            ' Traditional Chinese branch: the same structure, order and keys as the simplified
            ' branch, with only the display text changed. A node added to one branch must be added
            ' to the others to keep index-based handling in line.
            Me.TreeView1.Nodes.Clear()
            Me.TreeView1.BeginUpdate()
            Me.TreeView1.Nodes.Add("模塊配置")
            With Me.TreeView1.Nodes(0).Nodes
                .Add("Module", "模塊設置")
                If InitValue(0) = "HGM9540" Then
                    .Add("Mains", "市電設置")
                End If
                .Add("Timer", "定時器設置")
                .Add("Engine", "發動機設置")
                .Add("Gen", "發電機設置")
                .Add("Switch", "開關設置")
                .Add("Sensor", "模擬傳感器設置")
                .Add("Input", "開關量輸入口設置")
                .Add("Output", "繼電器輸出口設置")
                .Add("Scheduled Run", "定時開機設置")
                .Add("Scheduled Not Run", "定時不開機設置")
                .Add("Maintenance", "維護設置")
                .Add("Alternative", "選擇性配置")
                .Add("Sync", "同步設置")
                .Add("SyncAdjust", "同步校準")
                .Add("Expansion", "擴展模塊")
                .Add("AIN24_1", "擴展AIN24模塊1")
                .Add("AIN24_2", "擴展AIN24模塊2")
                .Add("AIN8", "擴展AIN8模塊")
                .Add("PLC", "PLC")
            End With
            If InitValue(0) = "HGM9540" Then '同步模块时,增加市电解列节点
                With Me.TreeView1.Nodes(0).Nodes("Mains").Nodes
                    .Add("市電選項")
                    .Add("市電電壓")
                    .Add("市電頻率")
                    .Add("電流/功率")
                    .Add("MainSync", "市電解列")
                End With
            End If
            With Me.TreeView1.Nodes(0).Nodes("Engine").Nodes
                .Add("發動機選項")
                .Add("發動機電池電壓")
                .Add("轉速設置")
            End With
            With Me.TreeView1.Nodes(0).Nodes("Gen").Nodes
                .Add("發電機選項")
                .Add("發電機電壓")
                .Add("發電機頻率")
                .Add("發電機電流")
                .Add("發電機功率")
            End With
            With Me.TreeView1.Nodes(0).Nodes("Sensor").Nodes
                .Add("溫度傳感器")
                .Add("壓力傳感器")
                .Add("燃油位傳感器")
                .Add("可編程傳感器1")
                .Add("可編程傳感器2")
            End With
            With Me.TreeView1.Nodes(0).Nodes("Input").Nodes
                If InitValue(0) = "HGM9530" Then
                    .Add("Input", "開關量輸入口設置(1-7)")
                Else
                    .Add("Input", "開關量輸入口設置(1-8)")
                End If
                ' Same live-data rule as the other branches: 0 or any value above 63 adds the 9-13
                ' input group.
                If RealTimeData(171) > 63 Or RealTimeData(171) = 0 Then
                    .Add("開關量輸入口設置(9-13)")
                End If
            End With
            With Me.TreeView1.Nodes(0).Nodes("Output").Nodes
                .Add("繼電器輸出口設置")
                .Add("自定義時間段輸出1")
                .Add("自定義時間段輸出2")
                .Add("自定義時間段輸出3")
                .Add("自定義時間段輸出4")
                .Add("自定義時間段輸出5")
                .Add("自定義時間段輸出6")
                .Add("自定義組合輸出1-2")
                .Add("自定義組合輸出3-4")
                .Add("自定義組合輸出5-6")
            End With
            With Me.TreeView1.Nodes(0).Nodes("Alternative").Nodes
                .Add("配置1")
                .Add("配置2")
                .Add("配置3")
            End With
            With Me.TreeView1.Nodes(0).Nodes("Sync").Nodes
                .Add("自動同步")
                .Add("同步檢測")
                .Add("多機同步")
                .Add("非重要負載設置")
            End With
            With Me.TreeView1.Nodes(0).Nodes("SyncAdjust").Nodes
                .Add("多機通訊")
                .Add("同步控制")
                .Add("負載控制")
                .Add("負載大小")
                .Add("GOV/AVR")
            End With
            With Me.TreeView1.Nodes(0).Nodes("Expansion").Nodes
                .Add("擴展輸入口1-8")
                .Add("擴展輸入口9-16")
                .Add("擴展輸出口1-16")
            End With
            With Me.TreeView1.Nodes(0).Nodes("AIN24_1").Nodes
                .Add("基本設置")
                .Add("可編程傳感器15")
                .Add("可編程傳感器16")
                .Add("可編程傳感器17")
                .Add("可編程傳感器18")
                .Add("可編程傳感器19")
                .Add("可編程傳感器20")
                .Add("可編程傳感器21")
                .Add("可編程傳感器22")
                .Add("可編程傳感器23")
                .Add("可編程傳感器24")
            End With
            With Me.TreeView1.Nodes(0).Nodes("AIN24_2").Nodes
                .Add("基本設置")
                .Add("可編程傳感器15")
                .Add("可編程傳感器16")
                .Add("可編程傳感器17")
                .Add("可編程傳感器18")
                .Add("可編程傳感器19")
                .Add("可編程傳感器20")
                .Add("可編程傳感器21")
                .Add("可編程傳感器22")
                .Add("可編程傳感器23")
                .Add("可編程傳感器24")
            End With
            With Me.TreeView1.Nodes(0).Nodes("AIN8").Nodes
                .Add("基本設置")
                .Add("可編程傳感器1")
                .Add("可編程傳感器2")
                .Add("可編程傳感器3")
                .Add("可編程傳感器4")
                .Add("可編程傳感器5")
                .Add("可編程傳感器6")
                .Add("可編程傳感器7")
                .Add("可編程傳感器8")
            End With
            Me.TreeView1.Nodes.Add("模塊監控")
            With Me.TreeView1.Nodes(1).Nodes
                .Add("遠程控制")
                .Add("發電機組狀態")
                .Add("數據顯示1")
                .Add("數據顯示2")
                .Add("擴展AIN24模塊")
                .Add("擴展AIN8模塊")
                .Add("歷史記錄及模塊信息")
            End With
            Me.TreeView1.Nodes.Add("模塊校準")
            Me.TreeView1.Nodes(2).Nodes.Add("日期/時間及累計數據")
            ' Same calibration rule as the simplified branch, with traditional labels.
            If PNodeIndex = 2 And ChildIndex = 1 Then Me.TreeView1.Nodes(2).Nodes.Add("數據校準")
        ElseIf InitValue(1) = 1 Then
            ' English branch. It keeps the same order, but the alternative-configuration node uses
            ' the key "Alternative Config" instead of "Alternative". Any lookup of that node by
            ' key must use the key of the language branch that built the tree.
            Me.TreeView1.Nodes.Clear()
            Me.TreeView1.Nodes.Add("Module")
            With Me.TreeView1.Nodes(0).Nodes
                .Add("Module", "Module Settings")
                If InitValue(0) = "HGM9540" Then
                    .Add("Mains", "Mains")
                End If
                .Add("Timer", "Timers")
                .Add("Engine", "Engine")
                .Add("Gen", "Generator")
                .Add("Switch", "Switch")
                .Add("Sensor", "Sensor")
                .Add("Input", "Digital Inputs")
                .Add("Output", "Relay Outputs")
                .Add("Scheduled Run", "Scheduled Run")
                .Add("Scheduled Not Run", "Scheduled Not Run")
                .Add("Maintenance", "Maintenance")
                .Add("Alternative Config", "Alternative Config")
                .Add("Sync", "Sync")
                .Add("SyncAdjust", "Sync Calibration")
                .Add("Expansion", "Expansion")
                .Add("AIN24_1", "Expansion AIN24 1")
                .Add("AIN24_2", "Expansion AIN24 2")
                .Add("AIN8", "Expansion AIN8")
                .Add("PLC", "PLC")
            End With
            If InitValue(0) = "HGM9540" Then '同步模块时,增加市电解列节点
                With Me.TreeView1.Nodes(0).Nodes("Mains").Nodes
                    .Add("Mains Options")
                    .Add("Mains Voltage")
                    .Add("Mains Frequency")
                    .Add("Current/Power")
                    .Add("MainSync", "Mains Decoupling")
                End With
            End If
            With Me.TreeView1.Nodes(0).Nodes("Engine").Nodes
                .Add("Engine Options")
                .Add("Engine Battery Voltage")
                .Add("Speed Settings")
            End With
            With Me.TreeView1.Nodes(0).Nodes("Gen").Nodes
                .Add("Gen Options")
                .Add("Gen Voltage")
                .Add("Gen Frequency")
                .Add("Gen Current")
                .Add("Gen Power")
            End With
            With Me.TreeView1.Nodes(0).Nodes("Sensor").Nodes
                .Add("Temperature Sensor")
                .Add("Pressure Sensor")
                .Add("Fuel Level Sensor")
                .Add("Flexible Sensor 1")
                .Add("Flexible Sensor 2")
            End With
            With Me.TreeView1.Nodes(0).Nodes("Input").Nodes
                If InitValue(0) = "HGM9530" Then
                    .Add("Input", "Digital Inputs(1-7)")
                Else
                    .Add("Input", "Digital Inputs(1-8)")
                End If
                If RealTimeData(171) > 63 Or RealTimeData(171) = 0 Then
                    .Add("Digital Inputs(9-13)")
                End If
            End With
            With Me.TreeView1.Nodes(0).Nodes("Output").Nodes
                .Add("Relay Outputs")
                .Add("User Defined Period 1")
                .Add("User Defined Period 2")
                .Add("User Defined Period 3")
                .Add("User Defined Period 4")
                .Add("User Defined Period 5")
                .Add("User Defined Period 6")
                .Add("User Defined Combined 1-2")
                .Add("User Defined Combined 3-4")
                .Add("User Defined Combined 5-6")
            End With
            ' The lookup here must match the English key given above; using "Alternative" in this
            ' branch would return Nothing.
            With Me.TreeView1.Nodes(0).Nodes("Alternative Config").Nodes
                .Add("Configuration 1")
                .Add("Configuration 2")
                .Add("Configuration 3")
            End With
            With Me.TreeView1.Nodes(0).Nodes("Sync").Nodes
                .Add("Auto Sync")
                .Add("Check Sync")
                .Add("Multi Sync")
                .Add("Load Shedding Control")
            End With
            With Me.TreeView1.Nodes(0).Nodes("SyncAdjust").Nodes
                .Add("MSC")
                .Add("Sync Control")
                .Add("Load Control")
                .Add("Load Levels")
                .Add("GOV/AVR")
            End With
            With Me.TreeView1.Nodes(0).Nodes("Expansion").Nodes
                .Add("Expansion Input 1-8")
                .Add("Expansion Input 9-16")
                .Add("Expansion Output 1-16")
            End With
            With Me.TreeView1.Nodes(0).Nodes("AIN24_1").Nodes
                .Add("Basic Settings")
                .Add("Flexible Sensor 15")
                .Add("Flexible Sensor 16")
                .Add("Flexible Sensor 17")
                .Add("Flexible Sensor 18")
                .Add("Flexible Sensor 19")
                .Add("Flexible Sensor 20")
                .Add("Flexible Sensor 21")
                .Add("Flexible Sensor 22")
                .Add("Flexible Sensor 23")
                .Add("Flexible Sensor 24")
            End With
            With Me.TreeView1.Nodes(0).Nodes("AIN24_2").Nodes
                .Add("Basic Settings")
                .Add("Flexible Sensor 15")
                .Add("Flexible Sensor 16")
                .Add("Flexible Sensor 17")
                .Add("Flexible Sensor 18")
                .Add("Flexible Sensor 19")
                .Add("Flexible Sensor 20")
                .Add("Flexible Sensor 21")
                .Add("Flexible Sensor 22")
                .Add("Flexible Sensor 23")
                .Add("Flexible Sensor 24")
            End With
            With Me.TreeView1.Nodes(0).Nodes("AIN8").Nodes
                .Add("Basic Settings")
                .Add("Flexible Sensor 1")
                .Add("Flexible Sensor 2")
                .Add("Flexible Sensor 3")
                .Add("Flexible Sensor 4")
                .Add("Flexible Sensor 5")
                .Add("Flexible Sensor 6")
                .Add("Flexible Sensor 7")
                .Add("Flexible Sensor 8")
            End With
            Me.TreeView1.Nodes.Add("Module Monitoring")
            With Me.TreeView1.Nodes(1).Nodes
                .Add("Remote Control")
                .Add("Generator Status")
                .Add("Data Display 1")
                .Add("Data Display 2")
                .Add("Expansion AIN24")
                .Add("Expansion AIN8")
                .Add("Event Log and Module Info")
            End With
            Me.TreeView1.Nodes.Add("Module Calibrate")
            Me.TreeView1.Nodes(2).Nodes.Add("Date/Time and Accumulation")
            ' Same rule as the Chinese branches: "Data Calibrate" appears only for PNodeIndex 2
            ' and ChildIndex 1.
            If PNodeIndex = 2 And ChildIndex = 1 Then Me.TreeView1.Nodes(2).Nodes.Add("Data Calibrate")
        End If
        ' Runs after any of the branches, so whatever it does applies to the finished tree. It is
        ' called before EndUpdate, so it still runs while the tree is not redrawing.
        Mains_display_on1()
        ' Resumes drawing, so the rebuilt tree appears at once instead of node by node.
        Me.TreeView1.EndUpdate()
    End Sub

#End Region
    ''' <summary>
    ''' Each tick flips the label's Visible property for the active alarm type, so the label flashes
    ''' at the timer's interval. The text and colours are set again on every tick.
    ''' </summary>
    Private Sub TmrAlarm_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TmrAlarm.Tick
        ' Leaves without touching the label when OtherContr is False, per the existing note about
        ' the PC not being online. In that case the label keeps whatever state it had.
        If Not OtherContr Then '显示报警信息
            Exit Sub '非PC在线
        End If
        ' ComStyle 4 marks an online upgrade, per the existing note. The label is hidden so no
        ' alarm flashes during it.
        If NorleNix.Common.ComStyle = 4 Then
            ToolStripStatusLabel6.Visible = False
            Exit Sub '在线升级中
        End If
        ' Hides the label only when both error flags are True. If just one is set, the alarm
        ' display is still refreshed.
        If NorleNix.Common.ComData_Err And NorleNix.Common.ComDataShow_Err Then
            ToolStripStatusLabel6.Visible = False '通讯不用刷新报警信息
            Exit Sub
        End If
        With Me.ToolStripStatusLabel6
            ' Exactly one branch runs for the current AlarmType. Each branch pairs a message from
            ' Info with its own background colour so the alarm kinds can be told apart at a
            ' glance.
            If NorleNix.Common.AlarmType = NorleNix.Common._AlarmType.Shutdown Then  '停机报警
                If .Visible Then .Visible = False Else .Visible = True
                .Text = Info(ParaSet.info_Text.停机报警) 'Shutdown Alarm
                .ForeColor = Color.White
                .BackColor = Color.Red
            ElseIf NorleNix.Common.AlarmType = NorleNix.Common._AlarmType.Sd Then
                If .Visible Then .Visible = False Else .Visible = True
                .Text = Info(ParaSet.info_Text.跳闸停机)
                .ForeColor = Color.White
                .BackColor = Color.Purple
            ElseIf NorleNix.Common.AlarmType = NorleNix.Common._AlarmType.Trip Then  '跳闸报警
                If .Visible Then .Visible = False Else .Visible = True
                .Text = Info(ParaSet.info_Text.跳闸不停机报警)
                .ForeColor = Color.White
                .BackColor = Color.Olive
            ElseIf NorleNix.Common.AlarmType = NorleNix.Common._AlarmType.SafetyShutdown Then '公共安全跳闸停机报警
                If .Visible Then .Visible = False Else .Visible = True
                .Text = Info(ParaSet.info_Text.公共安全跳闸停机报警)
                .ForeColor = Color.White
                .BackColor = Color.IndianRed
            ElseIf NorleNix.Common.AlarmType = NorleNix.Common._AlarmType.SafetyTrip Then '公共安全跳闸报警
                If .Visible Then .Visible = False Else .Visible = True
                .Text = Info(ParaSet.info_Text.公共安全跳闸报警)
                .ForeColor = Color.White
                .BackColor = Color.YellowGreen
            ElseIf NorleNix.Common.AlarmType = NorleNix.Common._AlarmType.Block Then '公共闭锁报警
                If .Visible Then .Visible = False Else .Visible = True
                .Text = Info(ParaSet.info_Text.公共闭锁报警)
                .ForeColor = Color.White
                .BackColor = Color.LimeGreen
            ElseIf NorleNix.Common.AlarmType = NorleNix.Common._AlarmType.Warning Then  '警告报警  
                ' Warning is the only type drawn with black text, which suits the yellow
                ' background.
                If .Visible Then .Visible = False Else .Visible = True
                .Text = Info(ParaSet.info_Text.警告报警) 'Warning Alarm
                .ForeColor = Color.Black
                .BackColor = Color.Yellow
            Else
                .Text = ""
                .Visible = False
            End If
        End With
    End Sub
    ''' <summary>
    ''' Replaces the caller's variable through ByRef with a new communication object chosen by
    ''' CurrentMonitorModuleName. The M and D variants of each model share one class, built with the
    ''' "M" name. For any other name the caller's reference is left unchanged. ifSetContrName is
    ''' passed straight to the constructor.
    ''' </summary>
    Private Sub SetContrClass(ByRef contr As NorleNix.Common, Optional ByVal ifSetContrName As Boolean = True)
        Dim st As String = CurrentMonitorModuleName

        If st = "FPC1000M" Or st = "FPC1000D" Then '根据设置,选择井通讯类
            contr = New FPC1000M_D.FPC1000M_D("FPC1000M", ifSetContrName)
        ElseIf st = "FPC2000M" Or st = "FPC2000D" Then '根据设置,选择井通讯类
            contr = New FPC2000M_D.FPC2000M_D("FPC2000M", ifSetContrName)
        End If
    End Sub
    ''' <summary>
    ''' Keeps ToolStripStatusLabel4 shown exactly when the progress bar is shown, so the two always
    ''' appear and disappear together.
    ''' </summary>
    Private Sub ToolStripProgressBar2_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripProgressBar2.VisibleChanged
        Me.ToolStripStatusLabel4.Visible = Me.ToolStripProgressBar2.Visible
    End Sub
    ''' <summary>
    ''' Hover highlight for the cancel button. MouseLeave restores DodgerBlue, which only looks
    ''' right if that is also the button's normal colour.
    ''' </summary>
    Private Sub TLSBtnCancel_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TLSBtnCancel.MouseEnter
        Me.TLSBtnCancel.BackColor = Color.OliveDrab
    End Sub

    Private Sub TLSBtnCancel_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TLSBtnCancel.MouseLeave
        Me.TLSBtnCancel.BackColor = Color.DodgerBlue
    End Sub

    Private Sub TLSBtnCancel_ButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TLSBtnCancel.ButtonClick
        ' Nothing changes unless the user confirms with OK; choosing Cancel in the dialog leaves
        ' both flags as they were.
        If vbOK = MsgBox(Info(ParaSet.info_Text.确定要取消), MsgBoxStyle.OkCancel + MsgBoxStyle.Exclamation, Info(ParaSet.info_Text.警告)) Then
            ' Both flags are set: the form's CancelFlag to 0 and the shared
            ' NorleNix.Common.CancelFlag to True.
            CancelFlag = 0
            NorleNix.Common.CancelFlag = True
            ' Processes queued window messages before the handler returns, so pending UI work runs
            ' with the new flag values already set.
            Application.DoEvents()
        End If
    End Sub
    ''' <summary>
    ''' Handles the Elapsed event of a System.Timers.Timer. It only records that the interval
    ''' passed, through TimerLoop_Flag. Turning the timer off here makes each Enable produce at most
    ''' one Elapsed, so whatever consumes the flag must turn the timer back on for the next
    ''' interval.
    ''' </summary>
    Sub TimerLoop_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerLoop.Elapsed '定时器
        TimerLoop_Flag = True
        TimerLoop.Enabled = False
    End Sub
    ''' <summary>
    ''' Adds to the port combo boxes any names they do not yet hold. Items are never removed, so a
    ''' port that disappears stays listed. Duplicate entries are prevented by the Contains checks.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            Dim i As Long
            ' Loops over the system's current serial port names. GetLongLength(0) gives the array
            ' length as a Long, matching the Long counter.
            For i = 0 To SerialPort.GetPortNames.GetLongLength(0) - 1
                If Not PortCboMain.Items.Contains(SerialPort.GetPortNames(i)) Then
                    PortCboMain.Items.Add(SerialPort.GetPortNames(i))
                End If
                ' The display-port combo box is filled only when the model is FPC1000M. For other
                ' models only the main list grows.
                If InitValue(0) = "FPC1000M" Then
                    If Not PortCboShow.Items.Contains(SerialPort.GetPortNames(i)) Then
                        PortCboShow.Items.Add(SerialPort.GetPortNames(i))
                    End If
                End If
            Next

            ' Also merges names from ComMainList, so ports that GetPortNames does not report can
            ' still be chosen.
            For Each PortName As String In ComMainList.ToArray
                If Not PortCboMain.Items.Contains(PortName) Then
                    PortCboMain.Items.Add(PortName)
                End If
            Next
            ' ComShowList feeds PortCboShow under the same FPC1000M-only rule as above.
            If InitValue(0) = "FPC1000M" Then
                For Each PortName As String In ComShowList.ToArray
                    If Not PortCboShow.Items.Contains(PortName) Then
                        PortCboShow.Items.Add(PortName)
                    End If
                Next
            End If

        Catch ex As Exception
            Debug.Print(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Places IpAddr1 at x 425 for both Chinese languages (InitValue(1) 0 or 2) and at 455
    ''' otherwise, with a fixed top of 26. The second address control is then positioned through
    ''' AdjustIPAddr2Position.
    ''' </summary>
    Private Sub AdjustIPAddrPosition()
        If InitValue(1) = 0 Or InitValue(1) = 2 Then
            IpAddr1.Left = 425
        Else
            IpAddr1.Left = 455
        End If
        IpAddr1.Top = 26
        AdjustIPAddr2Position()
    End Sub
    Private Sub AdjustIPAddr2Position()
    End Sub
End Class
