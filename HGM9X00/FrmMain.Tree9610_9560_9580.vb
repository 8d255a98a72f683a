' Rebuilds the navigation tree in TreeView1 with one of three layouts, one public method per
' layout, each clearing the tree and adding every node again. Each method reads the numeric value
' of InitValue(1) to choose the labels: 0 gives simplified Chinese, 2 traditional Chinese and 1
' English, with the same node shape in all three. For those three values the tree gets three roots
' in a fixed order: configuration at index 0, monitoring at 1 and calibration at 2. First-level
' configuration nodes carry string keys so their children can be added by key. PNodeIndex and
' ChildIndex decide whether a data calibration node appears.
Imports NorleNix.Language.LanguageClass
Imports NorleNix.Chart.ChartClass
Imports NorleNix.PublicArithmetic
Partial Public Class FrmMain
    Inherits Form

    ''' <summary>
    ''' Builds the first layout: a configuration root with keyed children for module, timers,
    ''' engine, generator, load, switch, sensors, inputs, outputs, network, scheduling, maintenance,
    ''' GSM and alternative configuration, then the monitoring and calibration roots. When
    ''' InitValue(0) equals "HGM9620", a keyed Mains node is inserted second. That shifts every
    ''' later first-level child down by one index; for example, Timer moves from index 1 to index 2.
    ''' </summary>
    Public Sub HGM9000_9610_20()
        ' InitValue(1) goes through CDbl before the comparison, so the texts "0" and "0.0" both
        ' select this branch. A text that cannot be read as a number makes CDbl throw
        ' InvalidCastException before anything is cleared, which leaves the previous tree in
        ' place.
        If CDbl(InitValue(1)) = 0 Then
            ' Clear runs before BeginUpdate, so removing the old nodes is outside the
            ' suppressed-redraw block. The additions that follow are inside it, up to the
            ' EndUpdate at the end of the method.
            TreeView1.Nodes.Clear()
            TreeView1.BeginUpdate()
            TreeView1.Nodes.Add("模块配置")
            ' Add(key, text) stores the first argument as the node's Name, which is what string
            ' lookups such as Nodes("Engine") below match. The second argument is only the
            ' displayed label, so labels can change freely, but each key must stay in step with
            ' the lookups that use it.
            With TreeView1.Nodes(0).Nodes
                .Add("Module", "模块设置")
                If InitValue(0) = "HGM9620" Then
                    .Add("Mains", "市电设置")
                End If
                .Add("Timer", "定时器设置")
                .Add("Engine", "发动机设置")
                .Add("Gen", "发电机设置")
                .Add("Load", "负载设置")
                .Add("Switch", "开关设置")
                .Add("Sensor", "模拟传感器设置")
                .Add("Input", "开关量输入口设置")
                .Add("Output", "继电器输出口设置")
                .Add("Network", "网络设置")
                .Add("Scheduled Run", "定时开机设置")
                .Add("Scheduled Not Run", "定时不开机设置")
                .Add("Maintenance", "维护设置")
                .Add("GSM", "GSM设置")
                .Add("Alternative", "选择性配置")
            End With
            ' This repeats the condition used when Mains was added. The string indexer returns
            ' Nothing for a missing key, so looking up "Mains" when that node was never added
            ' would throw NullReferenceException on .Nodes.
            If InitValue(0) = "HGM9620" Then
                With TreeView1.Nodes(0).Nodes("Mains").Nodes
                    .Add("市电选项")
                    .Add("市电电压")
                    .Add("市电频率")
                End With
            End If
            ' Second-level nodes are added without keys, so they can be told apart only by their
            ' Index within the parent or by their text. Engine gets three children here: options,
            ' battery voltage and speed, in that order.
            With TreeView1.Nodes(0).Nodes("Engine").Nodes
                .Add("发动机选项")
                .Add("发动机电池电压")
                .Add("转速设置")
            End With
          
            With TreeView1.Nodes(0).Nodes("Gen").Nodes
                .Add("发电机选项")
                .Add("发电机电压")
                .Add("发电机频率")
            End With
        
            With TreeView1.Nodes(0).Nodes("Sensor").Nodes
                .Add("温度传感器")
                .Add("压力传感器")
                .Add("燃油位传感器")
                .Add("可编程传感器1")
                .Add("可编程传感器2")
            End With
            ' Output holds ten children: the relay output page at index 0, six timed-period
            ' outputs at indexes 1 to 6 and three combined outputs at indexes 7 to 9. The other
            ' two methods keep only the relay page and the combined outputs, so there the combined
            ' entries sit at indexes 1 to 3.
            With TreeView1.Nodes(0).Nodes("Output").Nodes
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

            ' The alternative configuration node gets three numbered children. The English branch
            ' reaches the same node through the key "Alternative Config" instead.
            With TreeView1.Nodes(0).Nodes("Alternative").Nodes
                .Add("配置1")
                .Add("配置2")
                .Add("配置3")
            End With

            '模块监控 1
            TreeView1.Nodes.Add("模块监控")
            ' Nodes(1) finds the monitoring root only because it is the second root added after
            ' Clear. Adding another root before it would attach these children to the wrong
            ' parent.
            With TreeView1.Nodes(1).Nodes
                .Add("远程控制")
                .Add("发电机组状态")
                .Add("数据显示1")
                .Add("数据显示2")
                .Add("历史记录及模块信息")
            End With

            '模块校准 2
            TreeView1.Nodes.Add("模块校准")
            TreeView1.Nodes(2).Nodes.Add("日期/时间及累计数据")
            ' The data calibration node is added only when PNodeIndex is 2 and ChildIndex is 1,
            ' which gives the calibration root two children in that case and one otherwise. For
            ' example, PNodeIndex 2 with ChildIndex 0 yields only the date/time node.
            If (PNodeIndex = 2 And ChildIndex = 1) Then
                TreeView1.Nodes(2).Nodes.Add("数据校准")
            End If

        ElseIf CDbl(InitValue(1)) = 2 Then
            ' The value 2 selects traditional Chinese labels. Nodes, keys and order match the
            ' value 0 branch one for one, so a change to one branch has to be made in the other
            ' two to keep the indexes aligned.
            TreeView1.Nodes.Clear()
            TreeView1.BeginUpdate()
            TreeView1.Nodes.Add("模塊配置")

            With TreeView1.Nodes(0).Nodes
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
            If InitValue(0) = "HGM9620" Then
                With TreeView1.Nodes(0).Nodes("Mains").Nodes
                    .Add("市電選項")
                    .Add("市電電壓")
                    .Add("市電頻率")
                End With
            End If
            With TreeView1.Nodes(0).Nodes("Engine").Nodes
                .Add("發動機選項")
                .Add("發動機電池電壓")
                .Add("轉速設置")
            End With
            
            With TreeView1.Nodes(0).Nodes("Gen").Nodes
                .Add("發電機選項")
                .Add("發電機電壓")
                .Add("發電機頻率")
            End With

            With TreeView1.Nodes(0).Nodes("Sensor").Nodes
                .Add("溫度傳感器")
                .Add("壓力傳感器")
                .Add("燃油位傳感器")
                .Add("可編程傳感器1")
                .Add("可編程傳感器2")
            End With
            With TreeView1.Nodes(0).Nodes("Output").Nodes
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
           
            With TreeView1.Nodes(0).Nodes("Alternative").Nodes
                .Add("配置1")
                .Add("配置2")
                .Add("配置3")
            End With

            '模块监控 1
            TreeView1.Nodes.Add("模塊監控")
            With TreeView1.Nodes(1).Nodes
                .Add("遠程控制")
                .Add("發電機組狀態")
                .Add("數據顯示1")
                .Add("數據顯示2")
                .Add("歷史記錄及模塊信息")
            End With

            '模块校准 2
            TreeView1.Nodes.Add("模塊校準")
            TreeView1.Nodes(2).Nodes.Add("日期/時間及累計數據")
            If (PNodeIndex = 2 And ChildIndex = 1) Then
                TreeView1.Nodes(2).Nodes.Add("數據校準")
            End If
         
        ElseIf CDbl(InitValue(1)) = 1 Then
            ' The value 1 selects English labels. This branch adds its nodes without calling
            ' BeginUpdate first, while the EndUpdate after the If block still runs for it.
            TreeView1.Nodes.Clear()
            TreeView1.Nodes.Add("Module")
            With TreeView1.Nodes(0).Nodes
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
                ' The key here is "Alternative Config", while both Chinese branches use
                ' "Alternative". The lookup below uses the same text, so finding this node by key
                ' depends on which language branch built the tree.
                .Add("Alternative Config", "Alternative Config")
            End With
            If InitValue(0) = "HGM9620" Then
                With TreeView1.Nodes(0).Nodes("Mains").Nodes
                    .Add("Mains Options")
                    .Add("Mains Voltage")
                    .Add("Mains Frequency")
                End With
            End If
            With TreeView1.Nodes(0).Nodes("Engine").Nodes
                .Add("Engine Options")
                .Add("Engine Battery Voltage")
                .Add("Speed Settings")
            End With
            With TreeView1.Nodes(0).Nodes("Gen").Nodes
                .Add("Gen Options")
                .Add("Gen Voltage")
                .Add("Gen Frequency")
            End With

            With TreeView1.Nodes(0).Nodes("Sensor").Nodes
                .Add("Temperature Sensor")
                .Add("Pressure Sensor")
                .Add("Fuel Level Sensor")
                .Add("Flexible Sensor 1")
                .Add("Flexible Sensor 2")
            End With
            With TreeView1.Nodes(0).Nodes("Output").Nodes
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

            With TreeView1.Nodes(0).Nodes("Alternative Config").Nodes
                .Add("Configuration 1")
                .Add("Configuration 2")
                .Add("Configuration 3")
            End With

            '模块监控 1
            TreeView1.Nodes.Add("Module Monitoring")
            With TreeView1.Nodes(1).Nodes
                .Add("Remote Control")
                .Add("Generator Status")
                .Add("Data Display 1")
                .Add("Data Display 2")
                .Add("Event Log and Module Info")
            End With

            '模块校准 2
            TreeView1.Nodes.Add("Module Calibrate")
            TreeView1.Nodes(2).Nodes.Add("Date/Time and Accumulation")
            If (PNodeIndex = 2 And ChildIndex = 1) Then
                TreeView1.Nodes(2).Nodes.Add("Data Calibrate")
            End If
         
        End If
        ' EndUpdate closes the redraw suspension opened in the Chinese branches. When InitValue(1)
        ' is numeric but not 0, 1 or 2, for example 3, no branch runs, the old tree stays as it
        ' was and only this call executes.
        TreeView1.EndUpdate()
    End Sub

    ''' <summary>
    ''' Builds the second layout. Mains is added in every branch with no InitValue(0) check,
    ''' together with a battery voltage node and two synchronisation sections. There are no engine,
    ''' load, sensor, network or GSM nodes, and the key "Gen" is reused for a node labelled as the
    ''' bus. With fourteen first-level children, Sync sits at index 12 and SyncAdjust at index 13.
    ''' </summary>
    Public Sub HGM9000_9560()
        If CDbl(InitValue(1)) = 0 Then
            TreeView1.Nodes.Clear()
            TreeView1.BeginUpdate()
            TreeView1.Nodes.Add("模块配置")

            With TreeView1.Nodes(0).Nodes
                .Add("Module", "模块设置")
                .Add("Mains", "市电设置")
                .Add("Timer", "定时器设置")
                ' The Voltage node gets no children in any of the three branches.
                .Add("Voltage", "供电电池电压")
                .Add("Gen", "母排设置")
                .Add("Switch", "开关设置")
                .Add("Input", "开关量输入口设置")
                .Add("Output", "继电器输出口设置")
                .Add("Scheduled Run", "定时开机设置")
                .Add("Scheduled Not Run", "定时不开机设置")
                .Add("Maintenance", "维护设置")
                .Add("Alternative", "选择性配置")
                .Add("Sync", "同步设置")
                .Add("SyncAdjust", "同步校准")
            End With
            ' Mains gets five children, and only the last has a key, "MainSync", so it alone can
            ' be found by name under Mains. The first four are reached by position, 0 to 3.
            With TreeView1.Nodes(0).Nodes("Mains").Nodes
                .Add("市电选项")
                .Add("市电电压")
                .Add("市电频率")
                .Add("电流/功率")
                .Add("MainSync", "市电解列")
            End With
           
            With TreeView1.Nodes(0).Nodes("Gen").Nodes
                .Add("母排选项")
                .Add("母排电流")
                .Add("母排功率")
            End With

            With TreeView1.Nodes(0).Nodes("Output").Nodes
                .Add("继电器输出口设置")
                .Add("自定义组合输出1-2")
                .Add("自定义组合输出3-4")
                .Add("自定义组合输出5-6")
            End With

            With TreeView1.Nodes(0).Nodes("Alternative").Nodes
                .Add("配置1")
                .Add("配置2")
                .Add("配置3")
            End With
            ' Sync gets two children and SyncAdjust gets four. Both keys are the same in all three
            ' branches, so these lookups do not depend on the language chosen.
            With TreeView1.Nodes(0).Nodes("Sync").Nodes
                .Add("同步检测")
                .Add("多机同步")
            End With
            With TreeView1.Nodes(0).Nodes("SyncAdjust").Nodes
                .Add("多机通讯")
                .Add("同步控制")
                .Add("负载控制")
                .Add("负载大小")
            End With

            '模块监控 1
            TreeView1.Nodes.Add("模块监控")
            ' The monitoring root has four children here against five in the first method, so the
            ' event log and module info page is at index 3 instead of 4.
            With TreeView1.Nodes(1).Nodes
                .Add("远程控制")
                .Add("模块状态")
                .Add("电量显示")
                .Add("历史记录及模块信息")
            End With

            '模块校准 2
            TreeView1.Nodes.Add("模块校准")
            TreeView1.Nodes(2).Nodes.Add("日期/时间及累计数据")
            If (PNodeIndex = 2 And ChildIndex = 1) Then
                TreeView1.Nodes(2).Nodes.Add("数据校准")
            End If
            
        ElseIf CDbl(InitValue(1)) = 2 Then
            ' The traditional Chinese branch matches the value 0 branch node for node, including
            ' the "MainSync" key under Mains.
            TreeView1.Nodes.Clear()
            TreeView1.BeginUpdate()
            TreeView1.Nodes.Add("模塊配置")

            With TreeView1.Nodes(0).Nodes
                .Add("Module", "模塊設置")
                .Add("Mains", "市電設置")
                .Add("Timer", "定時器設置")
                .Add("Voltage", "供電電池電壓")
                .Add("Gen", "母排設置")
                .Add("Switch", "開關設置")
                .Add("Input", "開關量輸入口設置")
                .Add("Output", "繼電器輸出口設置")
                .Add("Scheduled Run", "定時開機設置")
                .Add("Scheduled Not Run", "定時不開機設置")
                .Add("Maintenance", "維護設置")
                .Add("Alternative", "選擇性配置")
                .Add("Sync", "同步設置")
                .Add("SyncAdjust", "同步校準")
            End With
    
            With TreeView1.Nodes(0).Nodes("Mains").Nodes
                .Add("市電選項")
                .Add("市電電壓")
                .Add("市電頻率")
                .Add("電流/功率")
                .Add("MainSync", "市電解列")
            End With
            With TreeView1.Nodes(0).Nodes("Gen").Nodes
                .Add("母排選項")
                .Add("母排電流")
                .Add("母排功率")
            End With

            With TreeView1.Nodes(0).Nodes("Output").Nodes
                .Add("繼電器輸出口設置")
                .Add("自定義組合輸出1-2")
                .Add("自定義組合輸出3-4")
                .Add("自定義組合輸出5-6")
            End With

            With TreeView1.Nodes(0).Nodes("Alternative").Nodes
                .Add("配置1")
                .Add("配置2")
                .Add("配置3")
            End With
            With TreeView1.Nodes(0).Nodes("Sync").Nodes
                .Add("同步檢測")
                .Add("多機同步")
            End With

            With TreeView1.Nodes(0).Nodes("SyncAdjust").Nodes
                .Add("多機通訊")
                .Add("同步控制")
                .Add("負載控制")
                .Add("負載大小")
            End With

            '模块监控 1
            TreeView1.Nodes.Add("模塊監控")
            With TreeView1.Nodes(1).Nodes
                .Add("遠程控制")
                .Add("模塊狀態")
                .Add("電量顯示")
                .Add("歷史記錄及模塊信息")
            End With

            '模块校准 2
            TreeView1.Nodes.Add("模塊校準")
            TreeView1.Nodes(2).Nodes.Add("日期/時間及累計數據")
            If (PNodeIndex = 2 And ChildIndex = 1) Then
                TreeView1.Nodes(2).Nodes.Add("數據校準")
            End If
        
        ElseIf CDbl(InitValue(1)) = 1 Then
            ' In the English branch only the alternative configuration key changes, to
            ' "Alternative Config". As in the first method, BeginUpdate is not called before the
            ' nodes are added.
            TreeView1.Nodes.Clear()
            TreeView1.Nodes.Add("Module")
            With TreeView1.Nodes(0).Nodes
                .Add("Module", "Module Settings")
                .Add("Mains", "Mains")
                .Add("Timer", "Timers")
                .Add("Voltage", "Battery Voltage")
                .Add("Gen", "Bus")
                .Add("Switch", "Switch")
                .Add("Input", "Digital Inputs")
                .Add("Output", "Relay Outputs")
                .Add("Scheduled Run", "Scheduled Run")
                .Add("Scheduled Not Run", "Scheduled Not Run")
                .Add("Maintenance", "Maintenance")
                .Add("Alternative Config", "Alternative Config")
                .Add("Sync", "Sync")
                .Add("SyncAdjust", "Sync Calibration")
            End With
          
            With TreeView1.Nodes(0).Nodes("Mains").Nodes
                .Add("Mains Options")
                .Add("Mains Voltage")
                .Add("Mains Frequency")
                .Add("Current/Power")
                .Add("MainSync", "Mains Decoupling")
            End With
           
            With TreeView1.Nodes(0).Nodes("Gen").Nodes
                .Add("Bus Options")
                .Add("Bus Current")
                .Add("Bus Power")
            End With

            With TreeView1.Nodes(0).Nodes("Output").Nodes
                .Add("Relay Outputs")
                .Add("User Defined Combined 1-2")
                .Add("User Defined Combined 3-4")
                .Add("User Defined Combined 5-6")
            End With

            With TreeView1.Nodes(0).Nodes("Alternative Config").Nodes
                .Add("Configuration 1")
                .Add("Configuration 2")
                .Add("Configuration 3")
            End With

            With TreeView1.Nodes(0).Nodes("Sync").Nodes
                .Add("Check Sync")
                .Add("Multi Sync")
            End With

            With TreeView1.Nodes(0).Nodes("SyncAdjust").Nodes
                .Add("MSC")
                .Add("Sync Control")
                .Add("Load Control")
                .Add("Load Levels")
            End With

            '模块监控 1
            TreeView1.Nodes.Add("Module Monitoring")
            With TreeView1.Nodes(1).Nodes
                .Add("Remote Control")
                .Add("Module Status")
                .Add("Electricity Display")
                .Add("Event Log and Module Info")
            End With

            '模块校准 2
            TreeView1.Nodes.Add("Module Calibrate")
            TreeView1.Nodes(2).Nodes.Add("Date/Time and Accumulation")
            If (PNodeIndex = 2 And ChildIndex = 1) Then
                TreeView1.Nodes(2).Nodes.Add("Data Calibrate")
            End If
           
        End If
        ' This runs after whichever branch was taken. For a numeric InitValue(1) other than 0, 1
        ' or 2, the tree is left untouched.
        TreeView1.EndUpdate()
    End Sub

    ''' <summary>
    ''' Builds the third and smallest layout: eight first-level configuration nodes, with no mains,
    ''' timer, scheduling, maintenance or alternative configuration sections. It uses the same keys
    ''' as the second method, such as "Output", "Sync" and "SyncAdjust", but the positions differ;
    ''' Output is at index 5 here and at index 7 in the second method.
    ''' </summary>
    Public Sub HGM9000_9580()
        If CDbl(InitValue(1)) = 0 Then
            TreeView1.Nodes.Clear()
            TreeView1.BeginUpdate()
            TreeView1.Nodes.Add("模块配置")

            With TreeView1.Nodes(0).Nodes
                .Add("Module", "模块设置")
                .Add("Voltage", "供电电池电压")
                .Add("Gen", "母排设置")
                .Add("Switch", "开关设置")
                .Add("Input", "开关量输入口设置")
                .Add("Output", "继电器输出口设置")
                .Add("Sync", "同步设置")
                .Add("SyncAdjust", "同步校准")
            End With

            With TreeView1.Nodes(0).Nodes("Output").Nodes
                .Add("继电器输出口设置")
                .Add("自定义组合输出1-2")
                .Add("自定义组合输出3-4")
                .Add("自定义组合输出5-6")
            End With

            With TreeView1.Nodes(0).Nodes("Sync").Nodes
                .Add("同步检测")
                .Add("多机同步")
            End With
            ' SyncAdjust gets only the first two of the four children the second method adds, so
            ' indexes 0 and 1 mean the same page in both layouts.
            With TreeView1.Nodes(0).Nodes("SyncAdjust").Nodes
                .Add("多机通讯")
                .Add("同步控制")
            End With

            '模块监控 1
            TreeView1.Nodes.Add("模块监控")
            With TreeView1.Nodes(1).Nodes
                .Add("远程控制")
                .Add("模块状态")
                .Add("电量显示")
                .Add("历史记录及模块信息")
            End With

            '模块校准 2
            TreeView1.Nodes.Add("模块校准")
            ' Here the calibration root's first child is labelled as date/time only, without the
            ' accumulated data shown in the other two methods. The data calibration child still
            ' follows under the same PNodeIndex and ChildIndex condition.
            TreeView1.Nodes(2).Nodes.Add("日期/时间")
            If (PNodeIndex = 2 And ChildIndex = 1) Then
                TreeView1.Nodes(2).Nodes.Add("数据校准")
            End If
          
        ElseIf CDbl(InitValue(1)) = 2 Then
            TreeView1.Nodes.Clear()
            TreeView1.BeginUpdate()
            TreeView1.Nodes.Add("模塊配置")

            With TreeView1.Nodes(0).Nodes
                .Add("Module", "模塊設置")
                .Add("Voltage", "供電電池電壓")
                .Add("Gen", "母排設置")
                .Add("Switch", "開關設置")
                .Add("Input", "開關量輸入口設置")
                .Add("Output", "繼電器輸出口設置")
                .Add("Sync", "同步設置")
                .Add("SyncAdjust", "同步校準")
            End With

            With TreeView1.Nodes(0).Nodes("Output").Nodes
                .Add("繼電器輸出口設置")
                .Add("自定義組合輸出1-2")
                .Add("自定義組合輸出3-4")
                .Add("自定義組合輸出5-6")
            End With

            With TreeView1.Nodes(0).Nodes("Sync").Nodes
                .Add("同步檢測")
                .Add("多機同步")
            End With
            With TreeView1.Nodes(0).Nodes("SyncAdjust").Nodes
                .Add("多機通訊")
                .Add("同步控制")
            End With

            '模块监控 1
            TreeView1.Nodes.Add("模塊監控")
            With TreeView1.Nodes(1).Nodes
                .Add("遠程控制")
                .Add("模塊狀態")
                .Add("電量顯示")
                .Add("歷史記錄及模塊信息")
            End With

            '模块校准 2
            TreeView1.Nodes.Add("模塊校準")
            TreeView1.Nodes(2).Nodes.Add("日期/時間")
            If (PNodeIndex = 2 And ChildIndex = 1) Then
                TreeView1.Nodes(2).Nodes.Add("數據校準")
            End If
         
        ElseIf CDbl(InitValue(1)) = 1 Then
            ' The English branch uses the same eight keys as the Chinese branches, because this
            ' layout has no alternative configuration node whose key would differ.
            TreeView1.Nodes.Clear()
            TreeView1.Nodes.Add("Module")
            With TreeView1.Nodes(0).Nodes
                .Add("Module", "Module Settings")
                .Add("Voltage", "Battery Voltage")
                .Add("Gen", "Bus")
                .Add("Switch", "Switch")
                .Add("Input", "Digital Inputs")
                .Add("Output", "Relay Outputs")
                .Add("Sync", "Sync")
                .Add("SyncAdjust", "Sync Calibration")
            End With

            With TreeView1.Nodes(0).Nodes("Output").Nodes
                .Add("Relay Outputs")
                .Add("User Defined Combined 1-2")
                .Add("User Defined Combined 3-4")
                .Add("User Defined Combined 5-6")
            End With

            With TreeView1.Nodes(0).Nodes("Sync").Nodes
                .Add("Check Sync")
                .Add("Multi Sync")
            End With
            With TreeView1.Nodes(0).Nodes("SyncAdjust").Nodes
                .Add("MSC")
                .Add("Sync Control")
            End With

            '模块监控 1
            TreeView1.Nodes.Add("Module Monitoring")
            With TreeView1.Nodes(1).Nodes
                .Add("Remote Control")
                .Add("Module Status")
                .Add("Electricity Display")
                .Add("Event Log and Module Info")
            End With

            '模块校准 2
            TreeView1.Nodes.Add("Module Calibrate")
            TreeView1.Nodes(2).Nodes.Add("Date/Time")
            If (PNodeIndex = 2 And ChildIndex = 1) Then
                TreeView1.Nodes(2).Nodes.Add("Data Calibrate")
            End If
          
        End If
        ' This closes the update block opened by the Chinese branches, and it still runs when no
        ' branch matched.
        TreeView1.EndUpdate()
    End Sub
   
End Class
