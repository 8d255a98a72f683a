' Builds the main form's navigation tree for the controller model named in InitValue(0) and the
' language chosen by InitValue(1). The language values are 0 for simplified Chinese, 2 for
' traditional Chinese and 1 for English. TreeLanguage detaches the AfterSelect handler, passes
' control to one builder for that model, then attaches the handler again. Each builder clears the
' tree, adds three roots in a fixed order (configuration, monitoring, calibration) and fills them.
' It reaches roots again by index and child groups by the string keys it gave them, so the order
' and keys must stay in step within each branch.
Option Explicit On

Imports System.IO.Ports
Imports System.Data.OleDb
Imports System.Threading
Imports System.Security.Permissions
Imports System.Reflection
Imports Microsoft.Win32
Imports Microsoft.VisualBasic.DateAndTime
Imports System.Drawing.Printing
Imports Microsoft.VisualBasic

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the tree for the current model and language, so it can run again after InitValue
    ''' changes; each language branch of the builders shown starts by clearing the tree.
    ''' </summary>
    Sub TreeLanguage()
        ' Mono's Nodes.Clear removes the roots one by one and selects the remaining ones, which would
        ' run AfterSelect on a half-cleared tree: the tree is rebuilt without it.
        RemoveHandler TreeView1.AfterSelect, AddressOf TreeView1_AfterSelect
        ' Select Case compares the model string exactly, and case-sensitively under the default
        ' binary comparison. A model string outside these lists matches no case, so no builder
        ' runs and the previous tree stays as it was.
        Select Case InitValue(0)                 '初始化设置语言
            ' These six models share one builder, which tells them apart again inside: it adds
            ' Mains for models ending in 20 and GSM for the 93xx and 94xx models.
            Case "HGM9210", "HGM9220", "HGM9310", "HGM9320", "HGM9410", "HGM9420"
                HGM9000_Basic()
            Case "HGM9510", "HGM9520"
                HGM9000_9510_20()
            Case "HGM9610", "HGM9620"
                HGM9000_9610_20()
            Case "HGM9560"
                HGM9000_9560()
            Case "HGM9580"
                HGM9000_9580()
            ' The CAN variants are separate cases and reach their builder only when spelled with
            ' the exact suffix, parentheses included.
            Case "HGM9310MPU(CAN)", "HGM9320MPU(CAN)"
                HGM9000_9300MPU()
            Case "HGM9120"
                HGM9000_9120()
            Case "HGM9530", "HGM9540"
                HGM9000_9530_40()
        End Select
        ' Attached again whether or not a case matched. The handler ends up attached exactly once,
        ' provided it was attached at most once on entry, because RemoveHandler on an unattached
        ' handler does nothing.
        AddHandler TreeView1.AfterSelect, AddressOf TreeView1_AfterSelect
    End Sub

    ''' <summary>
    ''' Builds the tree for HGM9210, 9220, 9310, 9320, 9410 and 9420. The three language branches
    ''' build the same shape; only the texts and, in English, the key of the
    ''' alternative-configuration group differ. An InitValue(1) other than 0, 1 or 2 builds nothing
    ''' and leaves the old nodes in place.
    ''' </summary>
    Sub HGM9000_Basic()
        If InitValue(1) = 0 Then  ' zh-cn
            ' Clearing first means the roots added below take indices 0, 1 and 2, which the later
            ' Nodes(0), Nodes(1) and Nodes(2) accesses rely on.
            TreeView1.Nodes.Clear()
            TreeView1.BeginUpdate()
            Dim p As TreeNodeCollection
            ' Single-argument Add sets only the text, so the roots carry no key and are reached by
            ' index.
            TreeView1.Nodes.Add("模块配置")
            p = Me.TreeView1.Nodes(0).Nodes
            ' With two arguments, Add takes the key first and the display text second. Item looks
            ' groups up by this key, so a key changed here but not in its lookup makes Item return
            ' Nothing, and the following .Nodes access throws.
            p.Add("Module", "模块设置")
            ' Among the six models sent here, EndsWith("20") is true for HGM9220, HGM9320 and
            ' HGM9420. Because Mains is inserted second, it shifts the later groups: Timer is
            ' child 2 for HGM9220 but child 1 for HGM9210.
            If InitValue(0).EndsWith("20") Then
                p.Add("Mains", "市电设置")
            End If
            p.Add("Timer", "定时器设置")
            p.Add("Engine", "发动机设置")
            p.Add("Gen", "发电机设置")
            p.Add("Load", "负载设置")
            p.Add("Switch", "开关设置")
            p.Add("Sensor", "模拟传感器设置")
            p.Add("Input", "开关量输入口设置")
            p.Add("Output", "继电器输出口设置")
            p.Add("Scheduled Run", "定时开机设置")
            p.Add("Scheduled Not Run", "定时不开机设置")
            p.Add("Maintenance", "维护设置")
            ' VB's Or evaluates every comparison. GSM exists only for these four models and gets
            ' no children, so nothing below looks it up.
            If InitValue(0) = "HGM9310" Or InitValue(0) = "HGM9320" Or InitValue(0) = "HGM9410" Or InitValue(0) = "HGM9420" Then
                p.Add("GSM", "GSM设置")
            End If
            p.Add("Alternative", "选择性配置")
            ' Setting the local to Nothing only drops the variable; the added nodes stay in the
            ' tree.
            p = Nothing

            Dim mains As TreeNodeCollection
            ' This guard must admit exactly the models for which Mains was created. For HGM9210,
            ' for example, Item("Mains") finds no node and the .Nodes access would throw.
            If InitValue(0) = "HGM9220" Or InitValue(0) = "HGM9320" Or InitValue(0) = "HGM9420" Then
                mains = Me.TreeView1.Nodes(0).Nodes.Item("Mains").Nodes
                mains.Add("市电选项")
                mains.Add("市电电压")
                mains.Add("市电频率")
                mains = Nothing
            End If

            Dim engine As TreeNodeCollection
            ' Item searches only the direct children of the first root, by key.
            engine = Me.TreeView1.Nodes(0).Nodes.Item("Engine").Nodes
            engine.Add("发动机选项")
            engine.Add("发动机电池电压")
            engine.Add("转速设置")
            engine = Nothing

            Dim gen As TreeNodeCollection
            gen = Me.TreeView1.Nodes(0).Nodes.Item("Gen").Nodes
            gen.Add("发电机选项")
            gen.Add("发电机电压")
            gen.Add("发电机频率")
            gen = Nothing

            Dim sensors As TreeNodeCollection
            ' The five sensor pages come in the same order in every language and in both builders
            ' shown, so position n under Sensor holds the same page throughout.
            sensors = Me.TreeView1.Nodes(0).Nodes.Item("Sensor").Nodes
            sensors.Add("温度传感器")
            sensors.Add("压力传感器")
            sensors.Add("燃油位传感器")
            sensors.Add("可编程传感器1")
            sensors.Add("可编程传感器2")
            sensors = Nothing

            Dim outputs As TreeNodeCollection
            outputs = Me.TreeView1.Nodes(0).Nodes.Item("Output").Nodes
            ' The first child repeats the group's own text; the nine after it are six user-defined
            ' period outputs and three combined pairs.
            outputs.Add("继电器输出口设置")
            outputs.Add("自定义时间段输出1")
            outputs.Add("自定义时间段输出2")
            outputs.Add("自定义时间段输出3")
            outputs.Add("自定义时间段输出4")
            outputs.Add("自定义时间段输出5")
            outputs.Add("自定义时间段输出6")
            outputs.Add("自定义组合输出1-2")
            outputs.Add("自定义组合输出3-4")
            outputs.Add("自定义组合输出5-6")
            outputs = Nothing

            Dim Configuration As TreeNodeCollection
            ' Found by the key "Alternative", which the Chinese branches use for this group.
            Configuration = Me.TreeView1.Nodes(0).Nodes.Item("Alternative").Nodes
            Configuration.Add("配置1")
            Configuration.Add("配置2")
            Configuration.Add("配置3")
            Configuration = Nothing


            ' The monitoring root is added only after the configuration root is complete, which is
            ' what makes Nodes(1) refer to it.
            TreeView1.Nodes.Add("模块监控")
            Dim p2 As TreeNodeCollection
            p2 = Me.TreeView1.Nodes(1).Nodes
            p2.Add("远程控制")
            p2.Add("发电机组状态")
            p2.Add("数据显示")
            p2.Add("历史记录及模块信息")
            p2 = Nothing

            TreeView1.Nodes.Add("模块校准")
            Me.TreeView1.Nodes(2).Nodes.Add("日期/时间及累计数据")
            ' The extra calibration child is added only when PNodeIndex is 2 and ChildIndex is 1,
            ' the very position this node takes as second child of the third root. With any other
            ' pair, calibration keeps only its date/time child.
            If PNodeIndex = 2 And ChildIndex = 1 Then
                Me.TreeView1.Nodes(2).Nodes.Add("数据校准")
            End If
        ElseIf InitValue(1) = 2 Then   '  zh-hk
            ' Traditional-Chinese branch, with the same structure and keys as the simplified one,
            ' including "Alternative", so only texts differ.
            TreeView1.Nodes.Clear()
            TreeView1.BeginUpdate()
            Dim p As TreeNodeCollection
            TreeView1.Nodes.Add("模塊配置")

            p = Me.TreeView1.Nodes(0).Nodes
            p.Add("Module", "模塊設置")
            If InitValue(0).EndsWith("20") Then
                p.Add("Mains", "市電設置")
            End If

            p.Add("Timer", "定時器設置")
            p.Add("Engine", "發動機設置")
            p.Add("Gen", "發電機設置")
            p.Add("Load", "負載設置")
            p.Add("Switch", "開關設置")
            p.Add("Sensor", "模擬傳感器設置")
            p.Add("Input", "開關量輸入口設置")
            p.Add("Output", "繼電器輸出口設置")
            p.Add("Scheduled Run", "定時開機設置")
            p.Add("Scheduled Not Run", "定時不開機設置")
            p.Add("Maintenance", "維護設置")
            ' Same four-model GSM list as in the simplified branch.
            If InitValue(0) = "HGM9310" Or InitValue(0) = "HGM9320" Or InitValue(0) = "HGM9410" Or InitValue(0) = "HGM9420" Then
                p.Add("GSM", "GSM設置")
            End If
            p.Add("Alternative", "選擇性配置")
            p = Nothing

            Dim mains As TreeNodeCollection
            If InitValue(0) = "HGM9220" Or InitValue(0) = "HGM9320" Or InitValue(0) = "HGM9420" Then

                ' This lookup is valid because the guard names the same three models that
                ' EndsWith("20") admitted when Mains was created.
                mains = Me.TreeView1.Nodes(0).Nodes.Item("Mains").Nodes
                mains.Add("市電選項")
                mains.Add("市電電壓")
                mains.Add("市電頻率")
                mains = Nothing
            End If

            Dim engine As TreeNodeCollection
            engine = Me.TreeView1.Nodes(0).Nodes.Item("Engine").Nodes
            engine.Add("發動機選項")
            engine.Add("發動機電池電壓")
            engine.Add("轉速設置")
            engine = Nothing

            Dim gen As TreeNodeCollection
            gen = Me.TreeView1.Nodes(0).Nodes.Item("Gen").Nodes
            gen.Add("發電機選項")

            gen.Add("發電機電壓")

            gen.Add("發電機頻率")
            gen = Nothing

            Dim sensors As TreeNodeCollection
            sensors = Me.TreeView1.Nodes(0).Nodes.Item("Sensor").Nodes
            sensors.Add("溫度傳感器")
            sensors.Add("壓力傳感器")
            sensors.Add("燃油位傳感器")
            sensors.Add("可編程傳感器1")
            sensors.Add("可編程傳感器2")
            sensors = Nothing

            Dim outputs As TreeNodeCollection
            outputs = Me.TreeView1.Nodes(0).Nodes.Item("Output").Nodes
            outputs.Add("繼電器輸出口設置")
            outputs.Add("自定義時間段輸出1")
            outputs.Add("自定義時間段輸出2")
            outputs.Add("自定義時間段輸出3")
            outputs.Add("自定義時間段輸出4")
            outputs.Add("自定義時間段輸出5")
            outputs.Add("自定義時間段輸出6")
            outputs.Add("自定義組合輸出1-2")
            outputs.Add("自定義組合輸出3-4")
            outputs.Add("自定義組合輸出5-6")
            outputs = Nothing

            Dim Configuration As TreeNodeCollection
            Configuration = Me.TreeView1.Nodes(0).Nodes.Item("Alternative").Nodes
            Configuration.Add("配置1")
            Configuration.Add("配置2")
            Configuration.Add("配置3")
            Configuration = Nothing

            TreeView1.Nodes.Add("模塊監控")

            Dim p2 As TreeNodeCollection
            p2 = Me.TreeView1.Nodes(1).Nodes
            p2.Add("遠程控制")
            p2.Add("發電機組狀態")
            p2.Add("數據顯示")
            p2.Add("歷史記錄及模塊信息")
            p2 = Nothing

            TreeView1.Nodes.Add("模塊校準")
            Me.TreeView1.Nodes(2).Nodes.Add("日期/時間及累計數據")
            ' As in the simplified branch, the data calibration child depends on the stored
            ' indices at rebuild time.
            If PNodeIndex = 2 And ChildIndex = 1 Then
                Me.TreeView1.Nodes(2).Nodes.Add("數據校準")
            End If

        ElseIf InitValue(1) = 1 Then   '  en

            ' English branch, with the same shape and group order as the Chinese branches.
            TreeView1.Nodes.Clear()
            TreeView1.Nodes.Add("Module")
            Dim p As TreeNodeCollection
            p = Me.TreeView1.Nodes(0).Nodes
            p.Add("Module", "Module Settings")
            ' This lists the three models explicitly instead of using EndsWith. For the models
            ' dispatched here, it yields the same set, and so the same child positions.
            If InitValue(0) = "HGM9220" Or InitValue(0) = "HGM9320" Or InitValue(0) = "HGM9420" Then
                p.Add("Mains", "Mains")
            End If
            p.Add("Timer", "Timers")
            p.Add("Engine", "Engine")
            p.Add("Gen", "Generator")
            p.Add("Load", "Load")
            p.Add("Switch", "Switch")
            p.Add("Sensor", "Sensor")
            p.Add("Input", "Digital Inputs")
            p.Add("Output", "Relay Outputs")
            p.Add("Scheduled Run", "Scheduled Run")
            p.Add("Scheduled Not Run", "Scheduled Not Run")
            p.Add("Maintenance", "Maintenance")

            If InitValue(0) = "HGM9310" Or InitValue(0) = "HGM9320" Or InitValue(0) = "HGM9410" Or InitValue(0) = "HGM9420" Then
                p.Add("GSM", "GSM")
            End If
            ' Unlike the Chinese branches, this group is keyed "Alternative Config", and the
            ' lookup below uses that key. Code that finds this group by key must use the key of
            ' the language in effect.
            p.Add("Alternative Config", "Alternative Config")
            p = Nothing

            Dim mains As TreeNodeCollection
            If InitValue(0) = "HGM9220" Or InitValue(0) = "HGM9320" Or InitValue(0) = "HGM9420" Then
                mains = Me.TreeView1.Nodes(0).Nodes.Item("Mains").Nodes
                mains.Add("Mains Options")
                mains.Add("Mains Voltage")
                mains.Add("Mains Frequency")
                mains = Nothing
            End If

            Dim engine As TreeNodeCollection
            engine = Me.TreeView1.Nodes(0).Nodes.Item("Engine").Nodes
            engine.Add("Engine Options")
            engine.Add("Engine Battery Voltage")
            engine.Add("Speed Settings")
            engine = Nothing

            Dim gen As TreeNodeCollection
            gen = Me.TreeView1.Nodes(0).Nodes.Item("Gen").Nodes
            gen.Add("Gen Options")
            gen.Add("Gen Voltage")
            gen.Add("Gen Frequency")
            gen = Nothing

            Dim sensors As TreeNodeCollection
            sensors = Me.TreeView1.Nodes(0).Nodes.Item("Sensor").Nodes
            sensors.Add("Temperature Sensor")
            sensors.Add("Pressure Sensor")
            sensors.Add("Fuel Level Sensor")
            sensors.Add("Flexible Sensor 1")
            sensors.Add("Flexible Sensor 2")
            sensors = Nothing

            Dim outputs As TreeNodeCollection
            outputs = Me.TreeView1.Nodes(0).Nodes.Item("Output").Nodes
            outputs.Add("Relay Outputs")
            outputs.Add("User Defined Period 1")
            outputs.Add("User Defined Period 2")
            outputs.Add("User Defined Period 3")
            outputs.Add("User Defined Period 4")
            outputs.Add("User Defined Period 5")
            outputs.Add("User Defined Period 6")
            outputs.Add("User Defined Combined 1-2")
            outputs.Add("User Defined Combined 3-4")
            outputs.Add("User Defined Combined 5-6")
            outputs = Nothing

            Dim Configuration As TreeNodeCollection
            Configuration = Me.TreeView1.Nodes(0).Nodes.Item("Alternative Config").Nodes
            Configuration.Add("Configuration 1")
            Configuration.Add("Configuration 2")
            Configuration.Add("Configuration 3")
            Configuration = Nothing

            TreeView1.Nodes.Add("Module Monitoring")
            Dim p2 As TreeNodeCollection
            p2 = Me.TreeView1.Nodes(1).Nodes
            p2.Add("Remote Control")
            p2.Add("Generator Status")
            p2.Add("Data Display")
            p2.Add("Event Log and Module Info")
            p2 = Nothing

            ' Root texts differ per language, so roots are reached by index rather than by text.
            TreeView1.Nodes.Add("Module Calibrate")
            Me.TreeView1.Nodes(2).Nodes.Add("Date/Time and Accumulation")
            If PNodeIndex = 2 And ChildIndex = 1 Then
                Me.TreeView1.Nodes(2).Nodes.Add("Data Calibrate")
            End If
        End If
        ' Runs after whichever branch ran, letting the tree repaint with the finished structure.
        TreeView1.EndUpdate()
    End Sub

    ''' <summary>
    ''' Builds the tree for HGM9510 and HGM9520. Compared with the basic builder it has no Load
    ''' group and adds Sync, SyncAdjust, Expansion and PLC groups, five generator children and two
    ''' data-display pages. Mains is present only for HGM9520.
    ''' </summary>
    Sub HGM9000_9510_20()
        If InitValue(1) = 0 Then    '默认中文
            TreeView1.Nodes.Clear()
            TreeView1.BeginUpdate()
            Dim p As TreeNodeCollection
            TreeView1.Nodes.Add("模块配置")
            p = Me.TreeView1.Nodes(0).Nodes
            p.Add("Module", "模块设置")
            ' Mains is decided by an exact model match. For HGM9510 the group is absent, and Timer
            ' moves up from child index 2 to 1.
            If InitValue(0) = "HGM9520" Then
                p.Add("Mains", "市电设置")
            End If

            p.Add("Timer", "定时器设置")
            p.Add("Engine", "发动机设置")
            p.Add("Gen", "发电机设置")
            p.Add("Switch", "开关设置")
            p.Add("Sensor", "模拟传感器设置")
            p.Add("Input", "开关量输入口设置")
            p.Add("Output", "继电器输出口设置")
            p.Add("Scheduled Run", "定时开机设置")
            p.Add("Scheduled Not Run", "定时不开机设置")
            p.Add("Maintenance", "维护设置")
            p.Add("Alternative", "选择性配置")
            p.Add("Sync", "同步设置")
            p.Add("SyncAdjust", "同步校准")
            p.Add("Expansion", "扩展模块")
            ' PLC gets a key but no children in this builder.
            p.Add("PLC", "PLC")
            p = Nothing
            Dim mains As TreeNodeCollection
            ' Same condition that created Mains, so Item("Mains") cannot be Nothing inside this
            ' block.
            If InitValue(0) = "HGM9520" Then
                mains = Me.TreeView1.Nodes(0).Nodes.Item("Mains").Nodes
                mains.Add("市电选项")
                mains.Add("市电电压")
                mains.Add("市电频率")
                mains.Add("电流/功率")
                ' Only this Mains child has a key, "MainSync", so it can be found by key rather
                ' than by position; its siblings carry text only.
                mains.Add("MainSync", "市电解列")
                mains = Nothing
            End If

            Dim engine As TreeNodeCollection
            engine = Me.TreeView1.Nodes(0).Nodes.Item("Engine").Nodes
            engine.Add("发动机选项")
            engine.Add("发动机电池电压")
            engine.Add("转速设置")
            engine = Nothing

            Dim gen As TreeNodeCollection
            gen = Me.TreeView1.Nodes(0).Nodes.Item("Gen").Nodes
            gen.Add("发电机选项")
            gen.Add("发电机电压")
            gen.Add("发电机频率")
            ' Current and power are extra Gen pages here, giving Gen five children instead of the
            ' three in the basic builder.
            gen.Add("发电机电流")
            gen.Add("发电机功率")
            gen = Nothing
            Dim sensors As TreeNodeCollection
            sensors = Me.TreeView1.Nodes(0).Nodes.Item("Sensor").Nodes
            sensors.Add("温度传感器")
            sensors.Add("压力传感器")
            sensors.Add("燃油位传感器")
            sensors.Add("可编程传感器1")
            sensors.Add("可编程传感器2")
            sensors = Nothing

            Dim outputs As TreeNodeCollection
            outputs = Me.TreeView1.Nodes(0).Nodes.Item("Output").Nodes
            outputs.Add("继电器输出口设置")
            outputs.Add("自定义时间段输出1")
            outputs.Add("自定义时间段输出2")
            outputs.Add("自定义时间段输出3")
            outputs.Add("自定义时间段输出4")
            outputs.Add("自定义时间段输出5")
            outputs.Add("自定义时间段输出6")
            outputs.Add("自定义组合输出1-2")
            outputs.Add("自定义组合输出3-4")
            outputs.Add("自定义组合输出5-6")
            outputs = Nothing

            Dim Configuration As TreeNodeCollection
            Configuration = Me.TreeView1.Nodes(0).Nodes.Item("Alternative").Nodes
            Configuration.Add("配置1")
            Configuration.Add("配置2")
            Configuration.Add("配置3")
            Configuration = Nothing

            Dim Sync As TreeNodeCollection
            ' Sync, SyncAdjust and Expansion are found by the keys given above. These keys are the
            ' same in all three languages of this builder, unlike the key of the
            ' alternative-configuration group.
            Sync = Me.TreeView1.Nodes(0).Nodes.Item("Sync").Nodes
            Sync.Add("自动同步")
            Sync.Add("同步检测")
            Sync.Add("多机同步")
            Sync.Add("非重要负载设置")
            Sync = Nothing
            Dim SyncAdjust As TreeNodeCollection
            SyncAdjust = Me.TreeView1.Nodes(0).Nodes.Item("SyncAdjust").Nodes
            SyncAdjust.Add("多机通讯")
            SyncAdjust.Add("同步控制")
            SyncAdjust.Add("负载控制")
            SyncAdjust.Add("负载大小")
            SyncAdjust.Add("GOV/AVR")
            SyncAdjust = Nothing
            Dim ExpandModule As TreeNodeCollection
            ExpandModule = Me.TreeView1.Nodes(0).Nodes.Item("Expansion").Nodes
            ExpandModule.Add("扩展输入口1-8")
            ExpandModule.Add("扩展输入口9-16")
            ExpandModule.Add("扩展输出口1-16")
            ExpandModule = Nothing
            ' With two data-display pages, monitoring has five children, so the history page moves
            ' from index 3 in the basic builder to index 4 here.
            TreeView1.Nodes.Add("模块监控")
            Dim p2 As TreeNodeCollection
            p2 = Me.TreeView1.Nodes(1).Nodes
            p2.Add("远程控制")
            p2.Add("发电机组状态")
            p2.Add("数据显示1")
            p2.Add("数据显示2")
            p2.Add("历史记录及模块信息")
            p2 = Nothing
            TreeView1.Nodes.Add("模块校准")
            Me.TreeView1.Nodes(2).Nodes.Add("日期/时间及累计数据")
            ' As in the basic builder, the data calibration child appears only for PNodeIndex 2
            ' and ChildIndex 1 at rebuild time.
            If PNodeIndex = 2 And ChildIndex = 1 Then
                Me.TreeView1.Nodes(2).Nodes.Add("数据校准")
            End If
        ElseIf InitValue(1) = 2 Then   '繁体
            ' Traditional-Chinese branch, with the same keys and order as the simplified one.
            TreeView1.Nodes.Clear()
            TreeView1.BeginUpdate()
            Dim p As TreeNodeCollection
            TreeView1.Nodes.Add("模塊配置")

            p = Me.TreeView1.Nodes(0).Nodes
            p.Add("Module", "模塊設置")
            If InitValue(0) = "HGM9520" Then
                p.Add("Mains", "市電設置")
            End If
            p.Add("Timer", "定時器設置")
            p.Add("Engine", "發動機設置")
            p.Add("Gen", "發電機設置")
            p.Add("Switch", "開關設置")
            p.Add("Sensor", "模擬傳感器設置")
            p.Add("Input", "開關量輸入口設置")
            p.Add("Output", "繼電器輸出口設置")
            p.Add("Scheduled Run", "定時開機設置")
            p.Add("Scheduled Not Run", "定時不開機設置")
            p.Add("Maintenance", "維護設置")
            p.Add("Alternative", "選擇性配置")
            p.Add("Sync", "同步設置")
            p.Add("SyncAdjust", "同步校準")
            p.Add("Expansion", "擴展模塊")
            p.Add("PLC", "PLC")
            p = Nothing

            Dim mains As TreeNodeCollection
            If InitValue(0) = "HGM9520" Then
                mains = Me.TreeView1.Nodes(0).Nodes.Item("Mains").Nodes
                mains.Add("市電選項")
                mains.Add("市電電壓")
                mains.Add("市電頻率")
                mains.Add("電流/功率")
                ' The key stays "MainSync" in every language while the text changes.
                mains.Add("MainSync", "市電解列")
                mains = Nothing
            End If

            Dim engine As TreeNodeCollection
            engine = Me.TreeView1.Nodes(0).Nodes.Item("Engine").Nodes
            engine.Add("發動機選項")
            engine.Add("發動機電池電壓")
            engine.Add("轉速設置")
            engine = Nothing

            Dim gen As TreeNodeCollection
            gen = Me.TreeView1.Nodes(0).Nodes.Item("Gen").Nodes
            gen.Add("發電機選項")
            gen.Add("發電機電壓")
            gen.Add("發電機頻率")
            gen.Add("發電機電流")
            gen.Add("發電機功率")
            gen = Nothing

            Dim sensors As TreeNodeCollection
            sensors = Me.TreeView1.Nodes(0).Nodes.Item("Sensor").Nodes
            sensors.Add("溫度傳感器")
            sensors.Add("壓力傳感器")
            sensors.Add("燃油位傳感器")
            sensors.Add("可編程傳感器1")
            sensors.Add("可編程傳感器2")
            sensors = Nothing

            Dim outputs As TreeNodeCollection
            outputs = Me.TreeView1.Nodes(0).Nodes.Item("Output").Nodes
            outputs.Add("繼電器輸出口設置")
            outputs.Add("自定義時間段輸出1")
            outputs.Add("自定義時間段輸出2")
            outputs.Add("自定義時間段輸出3")
            outputs.Add("自定義時間段輸出4")
            outputs.Add("自定義時間段輸出5")
            outputs.Add("自定義時間段輸出6")
            outputs.Add("自定義組合輸出1-2")
            outputs.Add("自定義組合輸出3-4")
            outputs.Add("自定義組合輸出5-6")
            outputs = Nothing

            Dim Configuration As TreeNodeCollection
            Configuration = Me.TreeView1.Nodes(0).Nodes.Item("Alternative").Nodes
            Configuration.Add("配置1")
            Configuration.Add("配置2")
            Configuration.Add("配置3")
            Configuration = Nothing

            Dim Sync As TreeNodeCollection
            Sync = Me.TreeView1.Nodes(0).Nodes.Item("Sync").Nodes
            Sync.Add("自動同步")
            Sync.Add("同步檢測")
            Sync.Add("多機同步")
            Sync.Add("非重要負載設置")
            Sync = Nothing

            Dim SyncAdjust As TreeNodeCollection
            SyncAdjust = Me.TreeView1.Nodes(0).Nodes.Item("SyncAdjust").Nodes
            SyncAdjust.Add("多機通訊")
            SyncAdjust.Add("同步控制")
            SyncAdjust.Add("負載控制")
            SyncAdjust.Add("負載大小")
            SyncAdjust.Add("GOV/AVR")
            SyncAdjust = Nothing

            Dim ExpandModule As TreeNodeCollection
            ExpandModule = Me.TreeView1.Nodes(0).Nodes.Item("Expansion").Nodes
            ExpandModule.Add("擴展輸入口1-8")
            ExpandModule.Add("擴展輸入口9-16")
            ExpandModule.Add("擴展輸出口1-16")
            ExpandModule = Nothing

            TreeView1.Nodes.Add("模塊監控")

            Dim p2 As TreeNodeCollection
            p2 = Me.TreeView1.Nodes(1).Nodes
            p2.Add("遠程控制")
            p2.Add("發電機組狀態")
            p2.Add("數據顯示1")
            p2.Add("數據顯示2")
            p2.Add("歷史記錄及模塊信息")
            p2 = Nothing

            TreeView1.Nodes.Add("模塊校準")
            Me.TreeView1.Nodes(2).Nodes.Add("日期/時間及累計數據")
            If PNodeIndex = 2 And ChildIndex = 1 Then
                Me.TreeView1.Nodes(2).Nodes.Add("數據校準")
            End If
        ElseIf InitValue(1) = 1 Then    '英文
            ' English texts; the keys match the Chinese branches except "Alternative Config".
            TreeView1.Nodes.Clear()
            TreeView1.Nodes.Add("Module")

            Dim p As TreeNodeCollection
            p = Me.TreeView1.Nodes(0).Nodes
            p.Add("Module", "Module Settings")
            If InitValue(0) = "HGM9520" Then
                p.Add("Mains", "Mains")
            End If

            p.Add("Timer", "Timers")
            p.Add("Engine", "Engine")
            p.Add("Gen", "Generator")
            p.Add("Switch", "Switch")
            p.Add("Sensor", "Sensor")
            p.Add("Input", "Digital Inputs")
            p.Add("Output", "Relay Outputs")
            p.Add("Scheduled Run", "Scheduled Run")
            p.Add("Scheduled Not Run", "Scheduled Not Run")
            p.Add("Maintenance", "Maintenance")
            ' This key differs from the Chinese "Alternative", and the lookup below uses the
            ' English one.
            p.Add("Alternative Config", "Alternative Config")
            p.Add("Sync", "Sync")
            p.Add("SyncAdjust", "Sync Calibration")
            p.Add("Expansion", "Expansion")
            p.Add("PLC", "PLC")
            p = Nothing
            Dim mains As TreeNodeCollection
            If InitValue(0) = "HGM9520" Then
                mains = Me.TreeView1.Nodes(0).Nodes.Item("Mains").Nodes
                mains.Add("Mains Options")
                mains.Add("Mains Voltage")
                mains.Add("Mains Frequency")
                mains.Add("Current/Power")
                mains.Add("MainSync", "Mains Decoupling")
                mains = Nothing
            End If
            Dim engine As TreeNodeCollection
            engine = Me.TreeView1.Nodes(0).Nodes.Item("Engine").Nodes
            engine.Add("Engine Options")
            engine.Add("Engine Battery Voltage")
            engine.Add("Speed Settings")
            engine = Nothing
            Dim gen As TreeNodeCollection
            gen = Me.TreeView1.Nodes(0).Nodes.Item("Gen").Nodes
            gen.Add("Gen Options")
            gen.Add("Gen Voltage")
            gen.Add("Gen Frequency")
            gen.Add("Gen Current")
            gen.Add("Gen Power")
            gen = Nothing
            Dim sensors As TreeNodeCollection
            sensors = Me.TreeView1.Nodes(0).Nodes.Item("Sensor").Nodes
            sensors.Add("Temperature Sensor")
            sensors.Add("Pressure Sensor")
            sensors.Add("Fuel Level Sensor")
            sensors.Add("Flexible Sensor 1")
            sensors.Add("Flexible Sensor 2")
            sensors = Nothing

            Dim outputs As TreeNodeCollection
            outputs = Me.TreeView1.Nodes(0).Nodes.Item("Output").Nodes

            outputs.Add("Relay Outputs")
            outputs.Add("User Defined Period 1")
            outputs.Add("User Defined Period 2")
            outputs.Add("User Defined Period 3")
            outputs.Add("User Defined Period 4")
            outputs.Add("User Defined Period 5")
            outputs.Add("User Defined Period 6")
            outputs.Add("User Defined Combined 1-2")
            outputs.Add("User Defined Combined 3-4")
            outputs.Add("User Defined Combined 5-6")
            outputs = Nothing
            Dim Configuration As TreeNodeCollection
            Configuration = Me.TreeView1.Nodes(0).Nodes.Item("Alternative Config").Nodes
            Configuration.Add("Configuration 1")
            Configuration.Add("Configuration 2")
            Configuration.Add("Configuration 3")
            Configuration = Nothing

            Dim Sync As TreeNodeCollection
            Sync = Me.TreeView1.Nodes(0).Nodes.Item("Sync").Nodes
            Sync.Add("Auto Sync")
            Sync.Add("Check Sync")
            Sync.Add("Multi Sync")
            Sync.Add("Load Shedding Control")
            Sync = Nothing

            Dim SyncAdjust As TreeNodeCollection
            SyncAdjust = Me.TreeView1.Nodes(0).Nodes.Item("SyncAdjust").Nodes
            ' The SyncAdjust children keep the same order in every language, so position n holds
            ' the same page whatever the text.
            SyncAdjust.Add("MSC")
            SyncAdjust.Add("Sync Control")
            SyncAdjust.Add("Load Control")
            SyncAdjust.Add("Load Levels")
            SyncAdjust.Add("GOV/AVR")
            SyncAdjust = Nothing

            Dim ExpandModule As TreeNodeCollection
            ExpandModule = Me.TreeView1.Nodes(0).Nodes.Item("Expansion").Nodes
            ExpandModule.Add("Expansion Input 1-8")
            ExpandModule.Add("Expansion Input 9-16")
            ExpandModule.Add("Expansion Output 1-16")
            ExpandModule = Nothing

            TreeView1.Nodes.Add("Module Monitoring")

            Dim p2 As TreeNodeCollection
            p2 = Me.TreeView1.Nodes(1).Nodes
            p2.Add("Remote Control")
            p2.Add("Generator Status")
            p2.Add("Data Display 1")
            p2.Add("Data Display 2")
            p2.Add("Event Log and Module Info")
            p2 = Nothing

            TreeView1.Nodes.Add("Module Calibrate")
            Me.TreeView1.Nodes(2).Nodes.Add("Date/Time and Accumulation")
            If PNodeIndex = 2 And ChildIndex = 1 Then
                Me.TreeView1.Nodes(2).Nodes.Add("Data Calibrate")
            End If
        End If
        ' Runs once after whichever language branch ran, when all nodes exist and before
        ' EndUpdate; the basic builder has no such call.
        Mains_display_on1()
        ' Ends the update batch so the tree repaints with the rebuilt nodes.
        TreeView1.EndUpdate()
    End Sub

End Class
