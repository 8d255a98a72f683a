' Rebuilds the navigation tree TreeView1 from scratch. The first method handles the model strings
' "HGM9510"/"HGM9520" and the second handles "HGM9620", each as compared against InitValue(0).
' Both read InitValue(1) to pick the label language: 0 gives simplified Chinese, 2 gives
' traditional Chinese and 1 gives English. Each build adds three root nodes (configuration,
' monitoring, calibration) that are reached by position, and then adds keyed setting nodes that a
' second pass looks up by key to attach their children. Shared state read here is InitValue,
' RealTimeData(171), PNodeIndex and ChildIndex, so those must be set before either builder is
' called.
Imports System.Threading
Imports FPC1000M_D.Define
Imports FPC2000M_D.Define_SYS
Imports FPC2000M_D.Define_I2
Imports System.Reflection.Assembly
Imports FPC2000.Common
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form


#Region "树状表生成"

    '树状表生成
    Public Sub HGM9000_9510_20()

        ' InitValue(1) chooses one of three near-identical branches. A value other than 0, 1 or 2
        ' matches none of them, so the existing nodes stay as they are, while Mains_display_on1
        ' and EndUpdate at the end still run.
        If InitValue(1) = 0 Then
            With TreeView1
                ' Clearing first means every call starts from an empty tree and repeated calls
                ' never stack duplicate roots. It also makes the root Adds below land at indexes
                ' 0, 1 and 2, which the .Nodes(n) lookups rely on.
                .Nodes.Clear()
                ' Repainting is suspended until the EndUpdate at the bottom of the method, so the
                ' many Adds below are drawn in one go.
                .BeginUpdate()
                ' This root has text only and no key, so it is reached below purely by position as
                ' Nodes(0).
                .Nodes.Add("模块配置")
                With .Nodes(0).Nodes


                    ' The two-argument Add takes the key first and the displayed label second. The
                    ' key is what the .Item(...) lookups in the next block search for; the label
                    ' may differ by language without breaking them.
                    .Add("Module", "模块设置")
                    ' The Mains node exists only when InitValue(0) is exactly "HGM9520".
                    ' "HGM9510", or any other string, leaves it out, which is why the Mains
                    ' children block below repeats the same test.
                    If InitValue(0) = "HGM9520" Then '2013-7-22  增加市电配置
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
                    .Add("PLC", "PLC")
                End With
                ' Second pass that attaches children by key. Item(key) on a TreeNodeCollection
                ' searches only that collection's direct children and returns Nothing for an
                ' unknown key, so every key used here must have been added above, or .Nodes throws
                ' NullReferenceException.
                With .Nodes(0).Nodes
                    If InitValue(0) = "HGM9520" Then '2013-7-22
                        ' Guarded by the same model test as the Add. For an "HGM9510" module,
                        ' Item("Mains") would be Nothing.
                        With .Item("Mains").Nodes
                            .Add("市电选项")
                            .Add("市电电压")
                            .Add("市电频率")
                            .Add("电流/功率")
                            ' Only this Mains child gets a key ("MainSync"); its four siblings are
                            ' text-only and can be found only by position (0 to 3).
                            .Add("MainSync", "市电解列")
                        End With
                    End If
                    With .Item("Engine").Nodes
                        .Add("发动机选项")
                        .Add("发动机电池电压")
                        .Add("转速设置")
                    End With
                    With .Item("Gen").Nodes
                        .Add("发电机选项")
                        .Add("发电机电压")
                        .Add("发电机频率")
                        .Add("发电机电流")
                        .Add("发电机功率")
                    End With
                    With .Item("Sensor").Nodes
                        .Add("温度传感器")
                        .Add("压力传感器")
                        .Add("燃油位传感器")
                        .Add("可编程传感器1")
                        .Add("可编程传感器2")
                    End With
                    With .Item("Input").Nodes
                        ' The 1-7 label is used only for the exact string "HGM9510"; "HGM9520" and
                        ' any other value get 1-8. This child reuses the key "Input", but it lives
                        ' in the child collection, so Item("Input") on the top-level collection
                        ' still returns the parent.
                        If InitValue(0) = "HGM9510" Then
                            .Add("Input", "开关量输入口设置(1-7)")
                        Else
                            .Add("Input", "开关量输入口设置(1-8)")
                        End If
                        ' Worked values: 0 shows the 9-13 node, and 64 or 200 also show it, while
                        ' anything from 1 through 63 hides it. Because 63 itself fails "> 63", the
                        ' upper range starts at 64.
                        If RealTimeData(171) > 63 Or RealTimeData(171) = 0 Then '9-13路负逻辑版本或无此模块时才显示
                            .Add("开关量输入口设置(9-13)")
                        End If

                    End With
                    ' Ten children in fixed order: the general relay page at index 0, six period
                    ' outputs at 1-6, and three combined outputs at 7-9. No condition applies, so
                    ' every model and language gets all ten.
                    With .Item("Output").Nodes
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
                    With .Item("Alternative").Nodes
                        .Add("配置1")
                        .Add("配置2")
                        .Add("配置3")
                    End With
                    With .Item("Sync").Nodes
                        .Add("自动同步")
                        .Add("同步检测")
                        .Add("多机同步")
                        .Add("非重要负载设置")
                    End With
                    With .Item("SyncAdjust").Nodes
                        .Add("多机通讯")
                        .Add("同步控制")
                        .Add("负载控制")
                        .Add("负载大小")
                        .Add("GOV/AVR")
                    End With
                    With .Item("Expansion").Nodes
                        .Add("扩展输入口1-8")
                        .Add("扩展输入口9-16")
                        .Add("扩展输出口1-16")
                    End With
                End With

                ' The second root goes in after all configuration children, so it is index 1.
                ' Reordering the root Adds would shift the Nodes(1)/Nodes(2) lookups onto the
                ' wrong root.
                .Nodes.Add("模块监控")
                With .Nodes(1).Nodes
                    .Add("远程控制")
                    .Add("发电机组状态")
                    .Add("数据显示1")
                    .Add("数据显示2")
                    .Add("历史记录及模块信息")
                End With

                .Nodes.Add("模块校准")

                ' The date/time entry is always child 0 of the calibration root, whatever
                ' PNodeIndex and ChildIndex hold.
                .Nodes(2).Nodes.Add("日期/时间及累计数据")
                ' The extra entry is added only when PNodeIndex is 2 and ChildIndex is 1 at
                ' rebuild time. It then sits at position (root 2, child 1), the same pair of
                ' numbers tested. With 2 and 0, or 1 and 1, only the date/time entry exists.
                ' Because the tree is cleared each call, a later rebuild with other values drops
                ' it again.
                If PNodeIndex = 2 And ChildIndex = 1 Then
                    .Nodes.Item(2).Nodes.Add("数据校准")
                End If
            End With
        ElseIf InitValue(1) = 2 Then
            ' Traditional-Chinese branch. It uses the same keys, node order and conditions as the
            ' InitValue(1) = 0 branch with only the labels changed, so any change to keys or order
            ' must be repeated in all three branches.
            With TreeView1
                .Nodes.Clear()
                .BeginUpdate()
                .Nodes.Add("模塊配置")
                With .Nodes(0).Nodes


                    .Add("Module", "模塊設置")
                    If InitValue(0) = "HGM9520" Then '2013-7-22  增加市电配置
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
                    .Add("PLC", "PLC")
                End With
                With .Nodes(0).Nodes
                    ' Same rule as the Add above it: Item("Mains") is valid only when the
                    ' "HGM9520" node was created.
                    If InitValue(0) = "HGM9520" Then '2013-7-22
                        With .Item("Mains").Nodes
                            .Add("市電選項")
                            .Add("市電電壓")
                            .Add("市電頻率")
                            .Add("電流/功率")
                            .Add("MainSync", "市電解列")
                        End With
                    End If
                    With .Item("Engine").Nodes
                        .Add("發動機選項")
                        .Add("發動機電池電壓")
                        .Add("轉速設置")
                    End With
                    With .Item("Gen").Nodes
                        .Add("發電機選項")
                        .Add("發電機電壓")
                        .Add("發電機頻率")
                        .Add("發電機電流")
                        .Add("發電機功率")
                    End With
                    With .Item("Sensor").Nodes
                        .Add("溫度傳感器")
                        .Add("壓力傳感器")
                        .Add("燃油位傳感器")
                        .Add("可編程傳感器1")
                        .Add("可編程傳感器2")
                    End With
                    With .Item("Input").Nodes
                        If InitValue(0) = "HGM9510" Then
                            .Add("Input", "開關量輸入口設置(1-7)")
                        Else
                            .Add("Input", "開關量輸入口設置(1-8)")
                        End If
                        ' Same RealTimeData(171) test as in the simplified branch: 0 or 64 and up
                        ' shows the node, 1-63 hides it.
                        If RealTimeData(171) > 63 Or RealTimeData(171) = 0 Then '9-13路负逻辑版本或无此模块时才显示
                            .Add("開關量輸入口設置(9-13)")
                        End If

                    End With
                    With .Item("Output").Nodes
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
                    With .Item("Alternative").Nodes
                        .Add("配置1")
                        .Add("配置2")
                        .Add("配置3")
                    End With
                    With .Item("Sync").Nodes
                        .Add("自動同步")
                        .Add("同步檢測")
                        .Add("多機同步")
                        .Add("非重要負載設置")
                    End With
                    With .Item("SyncAdjust").Nodes
                        .Add("多機通訊")
                        .Add("同步控制")
                        .Add("負載控制")
                        .Add("負載大小")
                        .Add("GOV/AVR")
                    End With
                    With .Item("Expansion").Nodes
                        .Add("擴展輸入口1-8")
                        .Add("擴展輸入口9-16")
                        .Add("擴展輸出口1-16")
                    End With
                End With

                .Nodes.Add("模塊監控")
                With .Nodes(1).Nodes
                    .Add("遠程控制")
                    .Add("發電機組狀態")
                    .Add("數據顯示1")
                    .Add("數據顯示2")
                    .Add("歷史記錄及模塊信息")
                End With

                .Nodes.Add("模塊校準")

                .Nodes(2).Nodes.Add("日期/時間及累計數據")
                If PNodeIndex = 2 And ChildIndex = 1 Then
                    .Nodes.Item(2).Nodes.Add("數據校準")
                End If
            End With
        ElseIf InitValue(1) = 1 Then
            ' English branch, chosen when InitValue(1) = 1. It keeps the same keys except for the
            ' alternative-configuration node below.
            With TreeView1
                .Nodes.Clear()
                .Nodes.Add("Module")
                With .Nodes(0).Nodes


                    .Add("Module", "Module Settings")
                    If InitValue(0) = "HGM9520" Then '2013-7-22  增加市电配置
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
                    ' Here the key is "Alternative Config" rather than the "Alternative" used by
                    ' both Chinese branches. The lookup further down uses this same key, so the
                    ' two must change together, and a lookup by "Alternative" returns Nothing
                    ' while English is selected.
                    .Add("Alternative Config", "Alternative Config")
                    .Add("Sync", "Sync")
                    .Add("SyncAdjust", "Sync Calibration")
                    .Add("Expansion", "Expansion")
                    .Add("PLC", "PLC")
                End With
                With .Nodes(0).Nodes
                    If InitValue(0) = "HGM9520" Then '2013-7-22
                        With .Item("Mains").Nodes
                            .Add("Mains Options")
                            .Add("Mains Voltage")
                            .Add("Mains Frequency")
                            .Add("Current/Power")
                            ' The English Mains decoupling child keeps the key "MainSync", so
                            ' key-based access to it works in every language.
                            .Add("MainSync", "Mains Decoupling")
                        End With



                    End If

                    With .Item("Engine").Nodes
                        .Add("Engine Options")
                        .Add("Engine Battery Voltage")
                        .Add("Speed Settings")
                    End With
                    With .Item("Gen").Nodes
                        .Add("Gen Options")
                        .Add("Gen Voltage")
                        .Add("Gen Frequency")
                        .Add("Gen Current")
                        .Add("Gen Power")
                    End With
                    With .Item("Sensor").Nodes
                        .Add("Temperature Sensor")
                        .Add("Pressure Sensor")
                        .Add("Fuel Level Sensor")
                        .Add("Flexible Sensor 1")
                        .Add("Flexible Sensor 2")
                    End With
                    With .Item("Input").Nodes
                        If InitValue(0) = "HGM9510" Then
                            .Add("Input", "Digital Inputs(1-7)")
                        Else
                            .Add("Input", "Digital Inputs(1-8)")
                        End If
                        ' Same RealTimeData(171) threshold as in the Chinese branches.
                        If RealTimeData(171) > 63 Or RealTimeData(171) = 0 Then '9-13路负逻辑版本或无此模块时才显示
                            .Add("Digital Inputs(9-13)")
                        End If

                    End With
                    With .Item("Output").Nodes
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
                    ' Must match the "Alternative Config" key given above; the Chinese key
                    ' "Alternative" would return Nothing here and throw on .Nodes.
                    With .Item("Alternative Config").Nodes
                        .Add("Configuration 1")
                        .Add("Configuration 2")
                        .Add("Configuration 3")
                    End With
                    With .Item("Sync").Nodes
                        .Add("Auto Sync")
                        .Add("Check Sync")
                        .Add("Multi Sync")
                        .Add("Load Shedding Control")
                    End With
                    With .Item("SyncAdjust").Nodes
                        .Add("MSC")
                        .Add("Sync Control")
                        .Add("Load Control")
                        .Add("Load Levels")
                        .Add("GOV/AVR")
                    End With
                    With .Item("Expansion").Nodes
                        .Add("Expansion Input 1-8")
                        .Add("Expansion Input 9-16")
                        .Add("Expansion Output 1-16")
                    End With
                End With
                ' The roots are added in the same order as in the Chinese branches, so Nodes(0),
                ' Nodes(1) and Nodes(2) mean the same roots in every language.
                .Nodes.Add("Module Monitoring")
                With .Nodes(1).Nodes
                    .Add("Remote Control")
                    .Add("Generator Status")
                    .Add("Data Display 1")
                    .Add("Data Display 2")
                    .Add("Event Log and Module Info")
                End With

                .Nodes.Add("Module Calibrate")

                .Nodes(2).Nodes.Add("Date/Time and Accumulation")
                ' Same PNodeIndex = 2 and ChildIndex = 1 rule as in the Chinese branches.
                If PNodeIndex = 2 And ChildIndex = 1 Then
                    .Nodes.Item(2).Nodes.Add("Data Calibrate")
                End If

            End With
        End If
        ' Called after whichever branch ran, including when InitValue(1) matched none, and before
        ' EndUpdate. Only this builder calls it; the HGM9620 builder below does not.
        Mains_display_on1() '更新市电显示 2013.9.10
        ' Resumes repainting so the rebuilt tree is drawn once.
        TreeView1.EndUpdate()
    End Sub
    ''' <summary>
    ''' Builds the same three-root tree for the model set tested against "HGM9620". It adds Load,
    ''' Network and GSM setting nodes, omits Sync, SyncAdjust, Expansion and PLC, and gives Mains
    ''' and Gen three children each. Input gets no children here, and Mains_display_on1 is not
    ''' called.
    ''' </summary>
    Public Sub HGM9000_9610_20()
        ' Same language selection as the builder above. A value other than 0, 1 or 2 leaves the
        ' old nodes in place and only reaches EndUpdate.
        If InitValue(1) = 0 Then
            With TreeView1
                .Nodes.Clear()
                .BeginUpdate()
                .Nodes.Add("模块配置")
                With .Nodes(0).Nodes
                    .Add("Module", "模块设置")
                    ' The Mains node appears only for exactly "HGM9620". The children block below
                    ' repeats this test because Item("Mains") is Nothing otherwise.
                    If InitValue(0) = "HGM9620" Then
                        .Add("Mains", "市电设置")
                    End If
                    .Add("Timer", "定时器设置")
                    .Add("Engine", "发动机设置")
                    .Add("Gen", "发电机设置")
                    ' Load, Network and GSM are keyed top-level nodes, but no branch of this
                    ' method gives them children.
                    .Add("Load", "负载设置")
                    .Add("Switch", "开关设置")
                    .Add("Sensor", "模拟传感器设置")
                    ' Unlike the other builder, the Input node here gets no child pages. So there
                    ' is no 1-7/1-8 split and no RealTimeData(171) check in this tree.
                    .Add("Input", "开关量输入口设置")
                    .Add("Output", "继电器输出口设置")
                    .Add("Network", "网络设置")
                    .Add("Scheduled Run", "定时开机设置")
                    .Add("Scheduled Not Run", "定时不开机设置")
                    .Add("Maintenance", "维护设置")
                    .Add("GSM", "GSM设置")
                    .Add("Alternative", "选择性配置")
                End With
                With .Nodes(0).Nodes
                    If InitValue(0) = "HGM9620" Then
                        ' Three Mains children only; the current/power and decoupling entries of
                        ' the HGM9520 tree are not added here.
                        With .Item("Mains").Nodes
                            .Add("市电选项")
                            .Add("市电电压")
                            .Add("市电频率")
                        End With
                    End If
                    With .Item("Engine").Nodes
                        .Add("发动机选项")
                        .Add("发动机电池电压")
                        .Add("转速设置")
                    End With
                    ' Gen stops at frequency; the current and power entries of the other builder
                    ' are not added in this tree.
                    With .Item("Gen").Nodes
                        .Add("发电机选项")
                        .Add("发电机电压")
                        .Add("发电机频率")
                    End With
                    With .Item("Sensor").Nodes
                        .Add("温度传感器")
                        .Add("压力传感器")
                        .Add("燃油位传感器")
                        .Add("可编程传感器1")
                        .Add("可编程传感器2")
                    End With
                    ' The same ten Output children as in the other builder, in the same order
                    ' (indexes 0-9).
                    With .Item("Output").Nodes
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
                    ' The key "Alternative" matches the Add above. The English branch of this
                    ' method uses "Alternative Config" instead.
                    With .Item("Alternative").Nodes
                        .Add("配置1")
                        .Add("配置2")
                        .Add("配置3")
                    End With
                End With
                .Nodes.Add("模块监控")
                With .Nodes(1).Nodes
                    .Add("远程控制")
                    .Add("发电机组状态")
                    .Add("数据显示1")
                    .Add("数据显示2")
                    .Add("历史记录及模块信息")
                End With

                .Nodes.Add("模块校准")

                .Nodes(2).Nodes.Add("日期/时间及累计数据")
                ' The data calibration entry again depends on PNodeIndex = 2 and ChildIndex = 1 at
                ' the moment of the rebuild.
                If PNodeIndex = 2 And ChildIndex = 1 Then
                    .Nodes.Item(2).Nodes.Add("数据校准")
                End If
            End With
        ElseIf InitValue(1) = 2 Then
            ' Traditional-Chinese copy of the InitValue(1) = 0 branch. Keys and order are
            ' identical, so edits must be mirrored.
            With TreeView1
                .Nodes.Clear()
                .BeginUpdate()
                .Nodes.Add("模塊配置")
                With .Nodes(0).Nodes
                    .Add("Module", "模塊設置")
                    If InitValue(0) = "HGM9620" Then
                        .Add("Mains", "市電設置")
                    End If
                    .Add("Timer", "定時器設置")
                    .Add("Engine", "發動機設置")
                    .Add("Gen", "發電機設置")
                    .Add("Load", "負載設置")
                    .Add("Switch", "開關設置")
                    .Add("Sensor", "模擬傳感器設置")
                    .Add("Input", "開關量輸入口設置")
                    .Add("Output", "繼電器輸出口設置")
                    .Add("Network", "網絡設置")
                    .Add("Scheduled Run", "定時開機設置")
                    .Add("Scheduled Not Run", "定時不開機設置")
                    .Add("Maintenance", "維護設置")
                    .Add("GSM", "GSM設置")
                    .Add("Alternative", "選擇性配置")
                End With
                With .Nodes(0).Nodes
                    ' Same "HGM9620" guard as the Add of the Mains node, so the Item lookup never
                    ' sees Nothing.
                    If InitValue(0) = "HGM9620" Then
                        With .Item("Mains").Nodes
                            .Add("市電選項")
                            .Add("市電電壓")
                            .Add("市電頻率")
                        End With
                    End If
                    With .Item("Engine").Nodes
                        .Add("發動機選項")
                        .Add("發動機電池電壓")
                        .Add("轉速設置")
                    End With
                    With .Item("Gen").Nodes
                        .Add("發電機選項")
                        .Add("發電機電壓")
                        .Add("發電機頻率")
                    End With
                    With .Item("Sensor").Nodes
                        .Add("溫度傳感器")
                        .Add("壓力傳感器")
                        .Add("燃油位傳感器")
                        .Add("可編程傳感器1")
                        .Add("可編程傳感器2")
                    End With
                    With .Item("Output").Nodes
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
                    With .Item("Alternative").Nodes
                        .Add("配置1")
                        .Add("配置2")
                        .Add("配置3")
                    End With
                End With
                .Nodes.Add("模塊監控")
                With .Nodes(1).Nodes
                    .Add("遠程控制")
                    .Add("發電機組狀態")
                    .Add("數據顯示1")
                    .Add("數據顯示2")
                    .Add("歷史記錄及模塊信息")
                End With

                .Nodes.Add("模塊校準")

                .Nodes(2).Nodes.Add("日期/時間及累計數據")
                ' Same rule as the simplified branch: only the pair 2 and 1 adds the second
                ' calibration child.
                If PNodeIndex = 2 And ChildIndex = 1 Then
                    .Nodes.Item(2).Nodes.Add("數據校準")
                End If
            End With
        ElseIf InitValue(1) = 1 Then
            ' English branch for InitValue(1) = 1, with the same keys as the Chinese branches
            ' except the alternative-configuration one.
            With TreeView1
                .Nodes.Clear()
                .Nodes.Add("Module")
                With .Nodes(0).Nodes
                    .Add("Module", "Module Settings")
                    If InitValue(0) = "HGM9620" Then
                        .Add("Mains", "Mains")
                    End If
                    .Add("Timer", "Timers")
                    .Add("Engine", "Engine")
                    .Add("Gen", "Generator")
                    .Add("Load", "Load")
                    .Add("Switch", "Switch")
                    .Add("Sensor", "Sensor")
                    .Add("Input", "Digital Inputs")
                    .Add("Output", "Relay Outputs")
                    .Add("Network", "Network")
                    .Add("Scheduled Run", "Scheduled Run")
                    .Add("Scheduled Not Run", "Scheduled Not Run")
                    .Add("Maintenance", "Maintenance")

                    .Add("GSM", "GSM")
                    ' The English key is "Alternative Config"; the lookup below must use the same
                    ' string.
                    .Add("Alternative Config", "Alternative Config")
                End With
                With .Nodes(0).Nodes
                    If InitValue(0) = "HGM9620" Then
                        With .Item("Mains").Nodes
                            .Add("Mains Options")
                            .Add("Mains Voltage")
                            .Add("Mains Frequency")
                        End With
                    End If
                    With .Item("Engine").Nodes
                        .Add("Engine Options")
                        .Add("Engine Battery Voltage")
                        .Add("Speed Settings")
                    End With
                    With .Item("Gen").Nodes
                        .Add("Gen Options")
                        .Add("Gen Voltage")
                        .Add("Gen Frequency")
                    End With
                    With .Item("Sensor").Nodes
                        .Add("Temperature Sensor")
                        .Add("Pressure Sensor")
                        .Add("Fuel Level Sensor")
                        .Add("Flexible Sensor 1")
                        .Add("Flexible Sensor 2")
                    End With
                    With .Item("Output").Nodes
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
                    ' Matches the key added above. Using "Alternative" here would return Nothing
                    ' and throw.
                    With .Item("Alternative Config").Nodes
                        .Add("Configuration 1")
                        .Add("Configuration 2")
                        .Add("Configuration 3")
                    End With
                End With

                ' Monitoring stays at root index 1 and calibration at index 2, as in the Chinese
                ' branches.
                .Nodes.Add("Module Monitoring")
                With .Nodes(1).Nodes
                    .Add("Remote Control")
                    .Add("Generator Status")
                    .Add("Data Display 1")
                    .Add("Data Display 2")
                    .Add("Event Log and Module Info")
                End With

                .Nodes.Add("Module Calibrate")

                .Nodes(2).Nodes.Add("Date/Time and Accumulation")
                ' Same PNodeIndex/ChildIndex condition as in the other branches.
                If PNodeIndex = 2 And ChildIndex = 1 Then
                    .Nodes.Item(2).Nodes.Add("Data Calibrate")
                End If
            End With
        End If
        ' Resumes drawing after the rebuild. It runs for every InitValue(1) value, including ones
        ' that matched no branch.
        TreeView1.EndUpdate()
    End Sub
#End Region

End Class
