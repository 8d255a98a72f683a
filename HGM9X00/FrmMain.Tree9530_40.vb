' Builds the navigation tree for configuration, monitoring and calibration in one of three
' languages. It also handles the menu commands that either start a new configuration for another
' controller model or convert an existing .hgm configuration file. The tree builder reads the
' shared InitValue array: element 1 picks the language and element 0 holds the model name, which
' decides whether the mains branch exists. The "new" handlers write the chosen model into
' InitValue(0), create a controller object for it and let that object fill TreeView1. The
' conversion handlers check a file's ten-character header before passing the file to a freshly
' created converter, leaving the current controller and tree untouched.
Imports System.IO.Ports
Imports System.IO
Imports NorleNix

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "首先创建树节点!"
    ''' <summary>
    ''' Rebuilds TreeView1 from scratch on each call, choosing labels by InitValue(1): 0 gives
    ''' simplified Chinese, 2 traditional Chinese and 1 English. Any other value adds no nodes but
    ''' still runs the trailing calls. Each branch adds its three roots in the same order, so
    ''' configuration is Nodes(0), monitoring Nodes(1) and calibration Nodes(2), and every index
    ''' used below relies on that order.
    ''' </summary>
    Sub HGM9000_9530_40()
        If InitValue(1) = 0 Then
            TreeView1.Nodes.Clear()
            ' Suspends redrawing until the EndUpdate at the end of the method, so the many Add
            ' calls below produce one repaint instead of one per node.
            TreeView1.BeginUpdate()
            TreeView1.Nodes.Add("模块配置")
            With TreeView1.Nodes(0).Nodes
                ' Children that later code must find are added with a key first and display text
                ' second. Nodes("...") looks up the key, not the translated text, which is why the
                ' keys stay English in the Chinese branches.
                .Add("Module", "模块设置")
                ' The mains node exists only when InitValue(0) is exactly "HGM9540", so sibling
                ' positions after Module depend on the model. With HGM9540 the Timer node is index
                ' 2 of Nodes(0), with any other model it is index 1, and every later sibling
                ' shifts by one the same way.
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
                ' PLC is the last configuration child, so there are 20 children (indices 0 to 19)
                ' with HGM9540 and 19 otherwise.
                .Add("PLC", "PLC")
            End With

            'Mains
            If InitValue(0) = "HGM9540" Then
                ' Guarded by the same model test as the Mains node itself. Looking up the key
                ' "Mains" when that node was not added gives no node, and the .Nodes access on it
                ' would fail.
                With TreeView1.Nodes(0).Nodes("Mains").Nodes
                    .Add("市电选项")
                    .Add("市电电压")
                    .Add("市电频率")
                    .Add("电流/功率")
                    ' Only this child under Mains carries a key ("MainSync"), so it can be found
                    ' by key; the other four are reached by position.
                    .Add("MainSync", "市电解列")
                End With
            End If
            '二级菜单
            'Engine
            With TreeView1.Nodes(0).Nodes("Engine").Nodes
                ' Children added with text only get no key, so they are identified by their index
                ' within the parent; for example, speed settings is index 2 under Engine.
                .Add("发动机选项")
                .Add("发动机电池电压")
                .Add("转速设置")
            End With
            'Gen
            With TreeView1.Nodes(0).Nodes("Gen").Nodes
                .Add("发电机选项")
                .Add("发电机电压")
                .Add("发电机频率")
                .Add("发电机电流")
                .Add("发电机功率")
            End With
            'Sensor
            With TreeView1.Nodes(0).Nodes("Sensor").Nodes
                .Add("温度传感器")
                .Add("压力传感器")
                .Add("燃油位传感器")
                .Add("可编程传感器1")
                .Add("可编程传感器2")
            End With
            'Output
            With TreeView1.Nodes(0).Nodes("Output").Nodes
                ' Ten children: index 0 is the relay output page, 1 to 6 the six time-period
                ' outputs, and 7 to 9 the three combined outputs.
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
            'Alternative
            With TreeView1.Nodes(0).Nodes("Alternative").Nodes
                .Add("配置1")
                .Add("配置2")
                .Add("配置3")
            End With
            'Sync
            With TreeView1.Nodes(0).Nodes("Sync").Nodes
                .Add("自动同步")
                .Add("同步检测")
                .Add("多机同步")
                .Add("非重要负载设置")
            End With
            'Sync Adjust
            With TreeView1.Nodes(0).Nodes("SyncAdjust").Nodes
                ' The key "SyncAdjust" differs from its label, so the label can change in any
                ' language without affecting this lookup.
                .Add("多机通讯")
                .Add("同步控制")
                .Add("负载控制")
                .Add("负载大小")
                .Add("GOV/AVR")
            End With
            'Expansion
            With TreeView1.Nodes(0).Nodes("Expansion").Nodes
                ' Index 0 holds inputs 1-8, index 1 inputs 9-16, and index 2 outputs 1-16.
                .Add("扩展输入口1-8")
                .Add("扩展输入口9-16")
                .Add("扩展输出口1-16")
            End With
            'AIN24_1
            With TreeView1.Nodes(0).Nodes("AIN24_1").Nodes
                .Add("基本设置")
                ' "&" turns the number into text and appends it, so this adds "可编程传感器15". Both
                ' AIN24 expansion nodes number their ten sensors 15 to 24 after a basic settings
                ' child at index 0, so sensor n sits at index n - 14 (sensor 15 at index 1, sensor
                ' 24 at index 10).
                .Add("可编程传感器" & 15)
                .Add("可编程传感器" & 16)
                .Add("可编程传感器" & 17)
                .Add("可编程传感器" & 18)
                .Add("可编程传感器" & 19)
                .Add("可编程传感器" & 20)
                .Add("可编程传感器" & 21)
                .Add("可编程传感器" & 22)
                .Add("可编程传感器" & 23)
                .Add("可编程传感器" & 24)
            End With
            'AIN24_2
            With TreeView1.Nodes(0).Nodes("AIN24_2").Nodes
                .Add("基本设置")
                ' The second AIN24 subtree repeats the first one's labels 15 to 24 exactly, so the
                ' two differ only in their parent key.
                .Add("可编程传感器" & 15)
                .Add("可编程传感器" & 16)
                .Add("可编程传感器" & 17)
                .Add("可编程传感器" & 18)
                .Add("可编程传感器" & 19)
                .Add("可编程传感器" & 20)
                .Add("可编程传感器" & 21)
                .Add("可编程传感器" & 22)
                .Add("可编程传感器" & 23)
                .Add("可编程传感器" & 24)
            End With
            'AIN8
            With TreeView1.Nodes(0).Nodes("AIN8").Nodes
                .Add("基本设置")
                ' AIN8 numbers its sensors from 1, so after the basic settings child at index 0,
                ' sensor n sits at index n.
                .Add("可编程传感器" & 1)
                .Add("可编程传感器" & 2)
                .Add("可编程传感器" & 3)
                .Add("可编程传感器" & 4)
                .Add("可编程传感器" & 5)
                .Add("可编程传感器" & 6)
                .Add("可编程传感器" & 7)
                .Add("可编程传感器" & 8)
            End With

            'Monitor
            TreeView1.Nodes.Add("模块监控")
            ' Nodes(1) refers to the monitoring root just added; the index is right only because
            ' the configuration root was added before it.
            With TreeView1.Nodes(1).Nodes
                .Add("远程控制")
                .Add("发电机组状态")
                .Add("数据显示1")
                .Add("数据显示2")
                .Add("扩展AIN24模块")
                .Add("扩展AIN8模块")
                .Add("历史记录及模块信息")
            End With


            'Calibrate
            TreeView1.Nodes.Add("模块校准")

            ' The date/time and accumulated data page always takes index 0 under the calibration
            ' root.
            TreeView1.Nodes(2).Nodes.Add("日期/时间及累计数据")
            ' The data calibration page is added only when PNodeIndex is 2 and ChildIndex is 1,
            ' the same root and child position this page takes. In every other state the
            ' calibration root keeps a single child. VB's And evaluates both comparisons.
            If PNodeIndex = 2 And ChildIndex = 1 Then
                TreeView1.Nodes(2).Nodes.Add("数据校准")
            End If


        ElseIf InitValue(1) = 2 Then
            '繁体中文
            TreeView1.Nodes.Clear()
            ' The traditional Chinese branch builds the same shape with the same keys as the
            ' simplified one and changes only display text, so index-based and key-based lookups
            ' work for both.
            TreeView1.BeginUpdate()
            TreeView1.Nodes.Add("模塊配置")
            With TreeView1.Nodes(0).Nodes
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
            'Mains
            If InitValue(0) = "HGM9540" Then
                With TreeView1.Nodes(0).Nodes("Mains").Nodes
                    .Add("市電選項")
                    .Add("市電電壓")
                    .Add("市電頻率")
                    .Add("電流/功率")
                    .Add("MainSync", "市電解列")
                End With
            End If
            '二级菜单
            'Engine
            With TreeView1.Nodes(0).Nodes("Engine").Nodes
                .Add("發動機選項")
                .Add("發動機電池電壓")
                .Add("轉速設置")
            End With
            'Gen
            With TreeView1.Nodes(0).Nodes("Gen").Nodes
                .Add("發電機選項")
                .Add("發電機電壓")
                .Add("發電機頻率")
                .Add("發電機電流")
                .Add("發電機功率")
            End With
            'Sensor
            With TreeView1.Nodes(0).Nodes("Sensor").Nodes
                .Add("溫度傳感器")
                .Add("壓力傳感器")
                .Add("燃油位傳感器")
                .Add("可編程傳感器1")
                .Add("可編程傳感器2")
            End With
            'Output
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
            'Alternative
            With TreeView1.Nodes(0).Nodes("Alternative").Nodes
                .Add("配置1")
                .Add("配置2")
                .Add("配置3")
            End With
            'Sync
            With TreeView1.Nodes(0).Nodes("Sync").Nodes
                .Add("自動同步")
                .Add("同步檢測")
                .Add("多機同步")
                .Add("非重要負載設置")
            End With
            'Sync Adjust
            With TreeView1.Nodes(0).Nodes("SyncAdjust").Nodes
                .Add("多機通訊")
                .Add("同步控制")
                .Add("負載控制")
                .Add("負載大小")
                .Add("GOV/AVR")
            End With
            'Expansion
            With TreeView1.Nodes(0).Nodes("Expansion").Nodes
                .Add("擴展輸入口1-8")
                .Add("擴展輸入口9-16")
                .Add("擴展輸出口1-16")
            End With
            'AIN24_1
            With TreeView1.Nodes(0).Nodes("AIN24_1").Nodes
                .Add("基本設置")
                .Add("可編程傳感器" & 15)
                .Add("可編程傳感器" & 16)
                .Add("可編程傳感器" & 17)
                .Add("可編程傳感器" & 18)
                .Add("可編程傳感器" & 19)
                .Add("可編程傳感器" & 20)
                .Add("可編程傳感器" & 21)
                .Add("可編程傳感器" & 22)
                .Add("可編程傳感器" & 23)
                .Add("可編程傳感器" & 24)
            End With
            'AIN24_2
            With TreeView1.Nodes(0).Nodes("AIN24_2").Nodes
                .Add("基本設置")
                .Add("可編程傳感器" & 15)
                .Add("可編程傳感器" & 16)
                .Add("可編程傳感器" & 17)
                .Add("可編程傳感器" & 18)
                .Add("可編程傳感器" & 19)
                .Add("可編程傳感器" & 20)
                .Add("可編程傳感器" & 21)
                .Add("可編程傳感器" & 22)
                .Add("可編程傳感器" & 23)
                .Add("可編程傳感器" & 24)
            End With
            'AIN8
            With TreeView1.Nodes(0).Nodes("AIN8").Nodes
                .Add("基本設置")
                .Add("可編程傳感器" & 1)
                .Add("可編程傳感器" & 2)
                .Add("可編程傳感器" & 3)
                .Add("可編程傳感器" & 4)
                .Add("可編程傳感器" & 5)
                .Add("可編程傳感器" & 6)
                .Add("可編程傳感器" & 7)
                .Add("可編程傳感器" & 8)
            End With
            'Monitor
            TreeView1.Nodes.Add("模塊監控")
            With TreeView1.Nodes(1).Nodes
                .Add("遠程控制")
                .Add("發電機組狀態")
                .Add("數據顯示1")
                .Add("數據顯示2")
                .Add("擴展AIN24模塊")
                .Add("擴展AIN8模塊")
                .Add("歷史記錄及模塊信息")
            End With
            'Calibrate
            TreeView1.Nodes.Add("模塊校準")
            TreeView1.Nodes(2).Nodes.Add("日期/時間及累計數據")
            If PNodeIndex = 2 And ChildIndex = 1 Then
                TreeView1.Nodes(2).Nodes.Add("數據校準")
            End If
        ElseIf InitValue(1) = 1 Then
            'English
            TreeView1.Nodes.Clear()
            ' Labels change to English here, and the configuration children keep the same order,
            ' so indices match the Chinese trees.
            TreeView1.Nodes.Add("Module")
            With TreeView1.Nodes(0).Nodes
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
                ' In English the alternative-configuration node is keyed "Alternative Config"
                ' rather than "Alternative". A lookup by "Alternative" therefore finds it only in
                ' the Chinese trees; the With block below uses the matching key.
                .Add("Alternative Config", "Alternative Config")
                .Add("Sync", "Sync")
                .Add("SyncAdjust", "Sync Calibration")
                .Add("Expansion", "Expansion")
                .Add("AIN24_1", "Expansion AIN24 1")
                .Add("AIN24_2", "Expansion AIN24 2")
                .Add("AIN8", "Expansion AIN8")
                .Add("PLC", "PLC")
            End With
            'Mains
            If InitValue(0) = "HGM9540" Then
                With TreeView1.Nodes(0).Nodes("Mains").Nodes
                    .Add("Mains Options")
                    .Add("Mains Voltage")
                    .Add("Mains Frequency")
                    .Add("Current/Power")
                    ' The key "MainSync" is identical in all three languages, so a key lookup for
                    ' it does not depend on InitValue(1).
                    .Add("MainSync", "Mains Decoupling")
                End With
            End If
            'Engine
            With TreeView1.Nodes(0).Nodes("Engine").Nodes
                .Add("Engine Options")
                .Add("Engine Battery Voltage")
                .Add("Speed Settings")
            End With
            'Gen
            With TreeView1.Nodes(0).Nodes("Gen").Nodes
                .Add("Gen Options")
                .Add("Gen Voltage")
                .Add("Gen Frequency")
                .Add("Gen Current")
                .Add("Gen Power")
            End With
            'Sensor
            With TreeView1.Nodes(0).Nodes("Sensor").Nodes
                .Add("Temperature Sensor")
                .Add("Pressure Sensor")
                .Add("Fuel Level Sensor")
                .Add("Flexible Sensor 1")
                .Add("Flexible Sensor 2")
            End With
            'Output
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
            'Alternative
            With TreeView1.Nodes(0).Nodes("Alternative Config").Nodes
                .Add("Configuration 1")
                .Add("Configuration 2")
                .Add("Configuration 3")
            End With
            'Sync
            With TreeView1.Nodes(0).Nodes("Sync").Nodes
                .Add("Auto Sync")
                .Add("Check Sync")
                .Add("Multi Sync")
                .Add("Load Shedding Control")
            End With
            'Sync Adjust
            With TreeView1.Nodes(0).Nodes("SyncAdjust").Nodes
                .Add("MSC")
                .Add("Sync Control")
                .Add("Load Control")
                .Add("Load Levels")
                .Add("GOV/AVR")
            End With
            'Expansion
            With TreeView1.Nodes(0).Nodes("Expansion").Nodes
                .Add("Expansion Input 1-8")
                .Add("Expansion Input 9-16")
                .Add("Expansion Output 1-16")
            End With
            'AIN24_1
            With TreeView1.Nodes(0).Nodes("AIN24_1").Nodes
                .Add("Basic Settings")
                ' Labels here join with a space, giving "Flexible Sensor 15"; positions under each
                ' expansion node match the Chinese trees.
                .Add("Flexible Sensor" & " " & 15)
                .Add("Flexible Sensor" & " " & 16)
                .Add("Flexible Sensor" & " " & 17)
                .Add("Flexible Sensor" & " " & 18)
                .Add("Flexible Sensor" & " " & 19)
                .Add("Flexible Sensor" & " " & 20)
                .Add("Flexible Sensor" & " " & 21)
                .Add("Flexible Sensor" & " " & 22)
                .Add("Flexible Sensor" & " " & 23)
                .Add("Flexible Sensor" & " " & 24)
            End With
            'AIN24_2
            With TreeView1.Nodes(0).Nodes("AIN24_2").Nodes
                .Add("Basic Settings")
                .Add("Flexible Sensor" & " " & 15)
                .Add("Flexible Sensor" & " " & 16)
                .Add("Flexible Sensor" & " " & 17)
                .Add("Flexible Sensor" & " " & 18)
                .Add("Flexible Sensor" & " " & 19)
                .Add("Flexible Sensor" & " " & 20)
                .Add("Flexible Sensor" & " " & 21)
                .Add("Flexible Sensor" & " " & 22)
                .Add("Flexible Sensor" & " " & 23)
                .Add("Flexible Sensor" & " " & 24)
            End With
            'AIN8
            With TreeView1.Nodes(0).Nodes("AIN8").Nodes
                .Add("Basic Settings")
                .Add("Flexible Sensor" & " " & 1)
                .Add("Flexible Sensor" & " " & 2)
                .Add("Flexible Sensor" & " " & 3)
                .Add("Flexible Sensor" & " " & 4)
                .Add("Flexible Sensor" & " " & 5)
                .Add("Flexible Sensor" & " " & 6)
                .Add("Flexible Sensor" & " " & 7)
                .Add("Flexible Sensor" & " " & 8)
            End With

            'Monitor
            TreeView1.Nodes.Add("Module Monitoring")
            ' Seven monitoring children in the same order as the Chinese branches, so index-based
            ' handling of Nodes(1) is language independent.
            With TreeView1.Nodes(1).Nodes
                .Add("Remote Control")
                .Add("Generator Status")
                .Add("Data Display 1")
                .Add("Data Display 2")
                .Add("Expansion AIN24")
                .Add("Expansion AIN8")
                .Add("Event Log and Module Info")
            End With

            'Calibrate
            TreeView1.Nodes.Add("Module Calibrate")
            TreeView1.Nodes(2).Nodes.Add("Date/Time and Accumulation")
            ' Same condition as in the Chinese branches, so the calibration root has the same
            ' number of children whatever the language.
            If PNodeIndex = 2 And ChildIndex = 1 Then
                TreeView1.Nodes(2).Nodes.Add("Data Calibrate")
            End If
        End If
        'treeview初始化后!,才能调用方法!!!!!!!!!!!!!!!!!!


        Mains_display_on1()
        ' Mains_display_on1 is called just before this, while redrawing is still suspended, and
        ' both run even when InitValue(1) matched no branch.
        TreeView1.EndUpdate() '关闭树状表
    End Sub
#End Region


#Region "菜单点击事件"
    ''' <summary>
    ''' Starts a new configuration for HGM6110N/NC/CAN only after the user answers OK; Cancel leaves
    ''' everything as it was. Both menu items in the Handles clause run this code, and the three
    ''' handlers below follow the same sequence with a different model string or controller class.
    ''' </summary>
    Private Sub HGM6110NToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HGM6110NToolStripMenuItem.Click, HGM6110NNCCANToolStripMenuItem.Click
        If MsgBox(Info(info_Text.新建), vbOKCancel + MsgBoxStyle.Exclamation, Info(info_Text.警告)) = MsgBoxResult.Ok Then

            系统工具TToolStripMenuItem.Visible = False
            打印PToolStripMenuItem.Visible = False
            打开dat文件ToolStripMenuItem.Visible = False

            ' NorleNix.Common.fr is closed before the controller is replaced, and fr is closed
            ' once more after the new tree and title are in place.
            NorleNix.Common.fr.Close()

            ' The model string goes into the shared InitValue(0) before the controller is built
            ' from it, so any code reading InitValue(0) from here on sees the new model.
            InitValue(0) = "HGM6110N/NC/CAN"
            ' HGM6110N and HGM6120N share the HGM6100N class, with the model string passed in as
            ' the only difference.
            CurrentContr = New HGM6100N.HGM6100N(InitValue(0), True) '先生成一个面板!
            ' The new controller fills TreeView1 itself; HGM9000_9530_40 is not used on this path.
            CurrentContr.LoadTree(TreeView1)
            ' The title is built after the controller is created and its tree loaded, so it shows
            ' the ContrConfigName value current at that point, followed by the application's
            ' product version.
            Me.Text = "iGMP6" & "-" & NorleNix.Common.ContrConfigName & "  V" & Application.ProductVersion
            ComCheck()
            ' The extra toolbar text box and its label are hidden and the box emptied, so no text
            ' entered for the previous model stays on screen.
            ToolStripTextBox4.Visible = False
            ToolStripLabel4.Visible = False
            ToolStripTextBox4.Text = ""
            fr.Close()
        End If
    End Sub
    ''' <summary>
    ''' Same sequence as the HGM6110N handler, with "HGM6120N/NC/CAN" as the model.
    ''' </summary>
    Private Sub HGM6120NNCCANToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HGM6120NNCCANToolStripMenuItem.Click, HGM6120NNCCANToolStripMenuItem1.Click
        If MsgBox(Info(info_Text.新建), vbOKCancel + MsgBoxStyle.Exclamation, Info(info_Text.警告)) = MsgBoxResult.Ok Then

            系统工具TToolStripMenuItem.Visible = False
            打印PToolStripMenuItem.Visible = False
            打开dat文件ToolStripMenuItem.Visible = False

            NorleNix.Common.fr.Close()

            InitValue(0) = "HGM6120N/NC/CAN"
            CurrentContr = New HGM6100N.HGM6100N(InitValue(0), True) '先生成一个面板!
            CurrentContr.LoadTree(TreeView1)
            Me.Text = "iGMP6" & "-" & NorleNix.Common.ContrConfigName & "  V" & Application.ProductVersion
            ComCheck()
            ToolStripTextBox4.Visible = False
            ToolStripLabel4.Visible = False
            ToolStripTextBox4.Text = ""
            fr.Close()
        End If
    End Sub

    ''' <summary>
    ''' Same sequence for HGM410N, built on the HGM400N class.
    ''' </summary>
    Private Sub HGM410ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HGM410ToolStripMenuItem.Click, HGM410ToolStripMenuItem1.Click
        If MsgBox(Info(info_Text.新建), vbOKCancel + MsgBoxStyle.Exclamation, Info(info_Text.警告)) = MsgBoxResult.Ok Then
            系统工具TToolStripMenuItem.Visible = False
            打印PToolStripMenuItem.Visible = False
            打开dat文件ToolStripMenuItem.Visible = False
            NorleNix.Common.fr.Close()

            InitValue(0) = "HGM410N"
            ' HGM410N and HGM420N share the HGM400N class and differ only in the model string.
            CurrentContr = New HGM400N.HGM400N(InitValue(0), True) '先生成一个面板!
            CurrentContr.LoadTree(TreeView1)
            Me.Text = "iGMP6" & "-" & NorleNix.Common.ContrConfigName & "  V" & Application.ProductVersion
            ComCheck()
            ToolStripTextBox4.Visible = False
            ToolStripLabel4.Visible = False
            ToolStripTextBox4.Text = ""
            fr.Close()
        End If
    End Sub
    ''' <summary>
    ''' Same sequence for HGM420N, built on the HGM400N class.
    ''' </summary>
    Private Sub HGM420ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HGM420ToolStripMenuItem.Click, HGM420ToolStripMenuItem1.Click
        If MsgBox(Info(info_Text.新建), vbOKCancel + MsgBoxStyle.Exclamation, Info(info_Text.警告)) = MsgBoxResult.Ok Then
            系统工具TToolStripMenuItem.Visible = False
            打印PToolStripMenuItem.Visible = False
            打开dat文件ToolStripMenuItem.Visible = False
            NorleNix.Common.fr.Close()

            InitValue(0) = "HGM420N"
            CurrentContr = New HGM400N.HGM400N(InitValue(0), True) '先生成一个面板!
            CurrentContr.LoadTree(TreeView1)
            Me.Text = "iGMP6" & "-" & NorleNix.Common.ContrConfigName & "  V" & Application.ProductVersion
            ComCheck()
            ToolStripTextBox4.Visible = False
            ToolStripLabel4.Visible = False
            ToolStripTextBox4.Text = ""

            fr.Close()
        End If
    End Sub

    ''' <summary>
    ''' 发电机组参数转换
    ''' </summary>
    Private Sub HGM6110NNCCANToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HGM6110NNCCANToolStripMenuItem1.Click

        ' Converts an existing .hgm file for use as an HGM6110N/NC/CAN configuration; cancelling
        ' the dialog ends the handler without any change.
        Dim oDlg As New OpenFileDialog
        Dim txt As String
        ' The part before "|" is the caption shown in the dialog and the part after it the
        ' pattern, so only files ending in .hgm are listed.
        oDlg.Filter = "config.hgm|*.hgm"

        If (oDlg.ShowDialog(Me) = Windows.Forms.DialogResult.OK) Then
            Dim filepath As String = oDlg.FileName
            ' The whole file is read as text once, because the same string serves both the header
            ' check and the conversion call.
            Dim txt1 As String = System.IO.File.ReadAllText(filepath)
            ' Mid is 1-based, so this takes characters 1 to 10. A file shorter than ten characters
            ' yields a shorter string that matches no accepted header and is rejected.
            txt = Mid(txt1, 1, 10)

            ' Only these two headers are accepted; anything else shows the wrong-file-type message
            ' and returns before any converter is created.
            If Not (txt = "HGM6100U00" Or txt = "HGM6100K00") Then
                MsgBox(Info(info_Text.文件类型错误), MsgBoxStyle.Exclamation, Info(info_Text.提示))
                Exit Sub
            End If

            ' A fresh converter object is created for the target model, so CurrentContr, InitValue
            ' and TreeView1 keep their state.
            Dim ii = New HGM6100N.HGM6100N("HGM6110N/NC/CAN", True)
            Dim f As Boolean
            ' ConvertConfigFile receives both the path and the text already read, and its Boolean
            ' result alone chooses between the saved message and "Fail".
            f = ii.ConvertConfigFile(filepath, txt1)

            If f = True Then
                MsgBox(Info(info_Text.文件保存成功), MsgBoxStyle.Exclamation, Info(info_Text.提示))
            Else
                MsgBox("Fail")
            End If

        End If

    End Sub

    ''' <summary>
    ''' Same conversion as the handler above, with HGM6120N/NC/CAN as target; it accepts the same
    ''' two headers.
    ''' </summary>
    Private Sub HGM6120NNCCANToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HGM6120NNCCANToolStripMenuItem2.Click
        Dim oDlg As New OpenFileDialog
        Dim txt As String

        oDlg.Filter = "config.hgm|*.hgm"

        If (oDlg.ShowDialog(Me) = Windows.Forms.DialogResult.OK) Then
            Dim filepath As String = oDlg.FileName
            Dim txt1 As String = System.IO.File.ReadAllText(filepath)
            txt = Mid(txt1, 1, 10)

            If Not (txt = "HGM6100U00" Or txt = "HGM6100K00") Then
                MsgBox(Info(info_Text.文件类型错误), MsgBoxStyle.Exclamation, Info(info_Text.提示))
                Exit Sub
            End If

            Dim ii = New HGM6100N.HGM6100N("HGM6120N/NC/CAN", True)
            Dim f As Boolean
            f = ii.ConvertConfigFile(filepath, txt1)

            If f = True Then
                MsgBox(Info(info_Text.文件保存成功), MsgBoxStyle.Exclamation, Info(info_Text.提示))
            Else
                MsgBox("Fail")
            End If

        End If
    End Sub

    ''' <summary>
    ''' 发电机组参数转换
    ''' </summary>
    Private Sub HGM410NToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HGM410NToolStripMenuItem.Click
        ' Converts an existing .hgm file for HGM410N, following the same dialog, header check and
        ' conversion steps as the HGM6100N handlers.
        Dim oDlg As New OpenFileDialog
        Dim txt As String
        oDlg.Filter = "config.hgm|*.hgm"

        If (oDlg.ShowDialog(Me) = Windows.Forms.DialogResult.OK) Then
            Dim filepath As String = oDlg.FileName
            Dim txt1 As String = System.IO.File.ReadAllText(filepath)
            txt = Mid(txt1, 1, 10)

            ' Three headers are accepted here, and none of them is accepted by the HGM6100N
            ' conversions, so each family only converts its own files.
            If Not (txt = "HGM400CAN0" Or txt = "HGM4000000" Or txt = "HGM410C000") Then
                MsgBox(Info(info_Text.文件类型错误), MsgBoxStyle.Exclamation, Info(info_Text.提示))
                Exit Sub
            End If

            ' A separate HGM400N object built with "HGM410N" does the conversion, leaving the
            ' current controller and tree as they were.
            Dim ii = New HGM400N.HGM400N("HGM410N", True)
            Dim f As Boolean
            f = ii.ConvertConfigFile(filepath, txt1)

            ' A True result shows the saved message; False shows "Fail", and nothing else about
            ' the outcome is reported.
            If f = True Then
                MsgBox(Info(info_Text.文件保存成功), MsgBoxStyle.Exclamation, Info(info_Text.提示))
            Else
                MsgBox("Fail")
            End If

        End If
    End Sub

#End Region
End Class
