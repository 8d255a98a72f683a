' Builds the navigation tree for this controller model in one of three languages, opens the
' editing form that matches each tree selection, and saves or loads the model's whole parameter
' set as an XML ".hgm" file. On save, every BigConfig block and the PLC arrays are written as runs
' of "Nxxxx" child elements that carry a Value attribute. On load, they are read back by block
' name and by child position. The form reference fr is shared by TreeViewEvents, SaveFile and
' LoadFile. Save and load both toggle that form's Enabled state around ReadValueFlag, so a form
' must already be shown before either runs. ConvertConfigFile fills two blocks from a fixed-width
' text record and saves them under a fresh numbered file name.
Imports System.Xml

Public Class HGM9800N : Inherits NorleNix.Common

    ''' <summary>
    ''' When ifSetContrName is False, the existing ContrConfigName is kept and only the monitor name
    ''' is set. Defaults from Initvalue_9800N are applied before the curve points are initialised.
    ''' PLC_Count starts at 0, so SaveFile writes no ladder Data element until rows are loaded or
    ''' edited.
    ''' </summary>
    Public Sub New(_Name As String, Optional ByVal ifSetContrName As Boolean = True)
        If ifSetContrName Then ContrConfigName = _Name
        ContrMonitorName = _Name
        Initvalue_9800N.SetInitvalue()

        PLC_Count = 0
        Initial_CurvePoint()

    End Sub


    ''' <summary>
    ''' Every language branch adds the same node keys and differs only in display text.
    ''' TreeViewEvents switches on those keys, so form selection works the same in every language.
    ''' Each branch adds exactly three roots (Config, Monitor, Adjust), and the Expand calls after
    ''' the Select depend on that count.
    ''' </summary>
    Overrides Sub LoadTree(ByRef TV As TreeView)


        PLC_Define.InitPLCAlarmStr()

        ' Clearing first lets the tree be rebuilt on a language change without duplicate keys. A
        ' duplicate would make the Nodes(key) lookups below return only the first match.
        TV.Nodes.Clear()
        TV.BeginUpdate()

        ' Any language value other than the two Chinese variants falls through to the English
        ' labels.
        Select Case Language
            Case _Language.Chinese
                '**************************************
                TV.Nodes.Add("Config", "模块配置")

                ' The first argument of each Add is the node Name that TreeViewEvents matches. A
                ' key added here with no matching Case there opens no form.
                With TV.Nodes("Config").Nodes
                    .Add("Module", "模块设置")
                    .Add("Mains", "市电设置")

                    ' A nested With looks up its parent by key, so it must come after that
                    ' parent's Add. Otherwise the lookup returns Nothing and reading its Nodes
                    ' throws.
                    With TV.Nodes("Config").Nodes("Mains").Nodes

                        .Add("MainsOptions", "市电选项")
                        .Add("MainsVoltage", "市电电压")
                        .Add("MainsFrequency", "市电频率")
                        .Add("MainsCurrent", "市电电流/功率")
                        .Add("MainsDecoupling", "市电解列")

                    End With

                    ' Timer, Switch, Input, Scheduled Run and similar leaves have no children and
                    ' each maps directly to one form.
                    .Add("Timer", "定时器设置")
                    .Add("Engine", "发动机设置")

                    With TV.Nodes("Config").Nodes("Engine").Nodes
                        .Add("EngineOptions", "发动机选项")
                        .Add("EngineBatteryVoltage", "电池电压")
                        .Add("EngineRevolvingSpeed", "转速设置")
                    End With


                    ' The Gens current and power children open the Frm_Loads_A and Frm_Loads_kW
                    ' forms rather than forms named after the generator.
                    .Add("Gens", "发电机设置")
                    '
                    With TV.Nodes("Config").Nodes("Gens").Nodes
                        .Add("GensOptions", "发电机选项")
                        .Add("GensVoltage", "发电机电压")
                        .Add("GensFrequency", "发电机频率")
                        .Add("GensCurrent", "发电机电流")
                        .Add("GensPower", "发电机功率")
                    End With

                    .Add("Switch", "开关设置")
                    .Add("Sensor", "模拟传感器设置")
                    '
                    With TV.Nodes("Config").Nodes("Sensor").Nodes
                        .Add("TemperatureSensor", "温度传感器")
                        .Add("PressureSensor", "压力传感器")
                        .Add("LevelSensor", "燃油位传感器")
                        .Add("Programmable1", "可编程传感器1")
                        .Add("Programmable2", "可编程传感器2")
                    End With

                    ' Output holds six time-window outputs and three paired outputs.
                    ' TreeViewEvents turns each of these into a numbered instance of a shared
                    ' form.
                    .Add("Input", "开关量输入口设置")
                    .Add("Output", "开关量输出口设置")
                    '
                    With TV.Nodes("Config").Nodes("Output").Nodes
                        .Add("OutputOptions", "开关量输出口设置")
                        .Add("Output1", "自定义时间段输出1")
                        .Add("Output2", "自定义时间段输出2")
                        .Add("Output3", "自定义时间段输出3")
                        .Add("Output4", "自定义时间段输出4")
                        .Add("Output5", "自定义时间段输出5")
                        .Add("Output6", "自定义时间段输出6")
                        .Add("Output1_2", "自定义组合输出1_2")
                        .Add("Output3_4", "自定义组合输出3_4")
                        .Add("Output5_6", "自定义组合输出5_6")
                    End With

                    .Add("Scheduled Run", "定时开机设置")
                    .Add("Scheduled Not Run", "定时不开机设置")
                    .Add("Maintenance", "维护设置")
                    ' The three Optional children are told apart only by the zero-based index
                    ' TreeViewEvents gives the shared Frm_Config form.
                    .Add("Optional", "选择性配置")
                    '
                    With TV.Nodes("Config").Nodes("Optional").Nodes
                        .Add("Optional1", "配置1")
                        .Add("Optional2", "配置2")
                        .Add("Optional3", "配置3")
                    End With

                    .Add("Sync", "同步设置")
                    '
                    With TV.Nodes("Config").Nodes("Sync").Nodes
                        .Add("AutoSync", "自动同步")
                        .Add("SyncCheck", "同步检测")
                        .Add("MultiSet", "多机同步")
                        .Add("LoadSheddingControl", "非重要负载设置")
                    End With

                    .Add("SyncCalibration", "同步校准")
                    '
                    With TV.Nodes("Config").Nodes("SyncCalibration").Nodes
                        .Add("MSC", "多机通讯")
                        .Add("SyncControl", "同步控制")
                        .Add("LoadControl", "负载控制")
                        .Add("LoadLevels", "负载大小")
                        .Add("GOV_AVR", "GOV/AVR")
                    End With

                    ' The Expansion keys contain spaces and digit ranges. TreeViewEvents compares
                    ' them character for character, so any edit to a key must be made in both
                    ' places.
                    .Add("Expansion", "扩展板E01")
                    '
                    With TV.Nodes("Config").Nodes("Expansion").Nodes
                        .Add("Expansion Input 9-16", "开关量输入口")
                        .Add("Expansion Output 11-18", "开关量输出口")
                        .Add("ExpSensor", "模拟量输入口")
                        ' This third-level With reaches ExpSensor through two key lookups, so
                        ' ExpSensor must already have been added one line above.
                        With TV.Nodes("Config").Nodes("Expansion").Nodes("ExpSensor").Nodes
                            .Add("ExpSensor3", "可编程传感器3")
                            .Add("ExpSensor4", "可编程传感器4")
                            .Add("ExpSensor5", "可编程传感器5")
                            .Add("ExpSensor6", "可编程传感器6")
                        End With
                    End With

                    ' PLC has no children. Selecting it shows the form's default instance instead
                    ' of a new form.
                    .Add("PLC", "PLC")

                End With

                '**************************************
                TV.Nodes.Add("Monitor", "模块监控")
                '
                With TV.Nodes("Monitor").Nodes
                    ' Selecting the Monitor root itself opens the same form as GenStatus.
                    .Add("GenStatus", "发电机组状态")
                    .Add("Control", "控制")
                    .Add("Electricity Display", "数据显示1")
                    .Add("Electricity Display2", "数据显示2")
                    .Add("ExpansionMonitor", "扩展E01模块")
                    .Add("EventLog", "历史记录")
                End With

                '**************************************
                TV.Nodes.Add("Adjust", "数据校准")
                '
                With TV.Nodes("Adjust").Nodes
                    '日期时间及累计数据
                    .Add("TimeAdjust", "日期/时间及累计数据")
                End With

                '**************************************
            Case _Language.Tradition_Chinese
                '**************************************开始
                TV.Nodes.Add("Config", "模塊配置")

                ' Mirrors the simplified-Chinese branch key for key. Only the display strings
                ' differ, so the tree structure and form mapping stay identical.
                With TV.Nodes("Config").Nodes
                    .Add("Module", "模塊設置")
                    .Add("Mains", "市電設置")

                    ' Same parent-before-child ordering rule as the simplified branch. Each With
                    ' finds its parent by the key just added.
                    With TV.Nodes("Config").Nodes("Mains").Nodes

                        .Add("MainsOptions", "市電選項")
                        .Add("MainsVoltage", "市電電壓")
                        .Add("MainsFrequency", "市電頻率")
                        .Add("MainsCurrent", "市電電流/功率")
                        .Add("MainsDecoupling", "市电解列")

                    End With

                    .Add("Timer", "定時器設置")
                    .Add("Engine", "發動機設置")

                    With TV.Nodes("Config").Nodes("Engine").Nodes
                        .Add("EngineOptions", "發動機選項")
                        .Add("EngineBatteryVoltage", "電池電壓")
                        .Add("EngineRevolvingSpeed", "轉速設置")
                    End With


                    ' Child keys under Gens, Sensor and Output must stay identical to the other
                    ' two branches, since TreeViewEvents has one Case list for all languages.
                    .Add("Gens", "發電機設置")
                    '
                    With TV.Nodes("Config").Nodes("Gens").Nodes
                        .Add("GensOptions", "發電機選項")
                        .Add("GensVoltage", "發電機電壓")
                        .Add("GensFrequency", "發電機頻率")
                        .Add("GensCurrent", "發電機電流")
                        .Add("GensPower", "發電機功率")
                    End With

                    .Add("Switch", "開關設置")
                    .Add("Sensor", "模擬傳感器設置")
                    '
                    With TV.Nodes("Config").Nodes("Sensor").Nodes
                        .Add("TemperatureSensor", "溫度傳感器")
                        .Add("PressureSensor", "壓力傳感器")
                        .Add("LevelSensor", "燃油位傳感器")
                        .Add("Programmable1", "可編程傳感器1")
                        .Add("Programmable2", "可編程傳感器2")
                    End With

                    .Add("Input", "開關量輸入口設置")
                    .Add("Output", "開關量輸出口設置")
                    '
                    With TV.Nodes("Config").Nodes("Output").Nodes
                        .Add("OutputOptions", "开关量輸出口設置")
                        .Add("Output1", "自定義時間段輸出1")
                        .Add("Output2", "自定義時間段輸出2")
                        .Add("Output3", "自定義時間段輸出3")
                        .Add("Output4", "自定義時間段輸出4")
                        .Add("Output5", "自定義時間段輸出5")
                        .Add("Output6", "自定義時間段輸出6")
                        .Add("Output1_2", "自定義組合輸出1_2")
                        .Add("Output3_4", "自定義組合輸出3_4")
                        .Add("Output5_6", "自定義組合輸出5_6")
                    End With

                    .Add("Scheduled Run", "定時開機設置")
                    .Add("Scheduled Not Run", "定時不開機設置")
                    .Add("Maintenance", "維護設置")
                    .Add("Optional", "選擇性配置")
                    '
                    With TV.Nodes("Config").Nodes("Optional").Nodes
                        .Add("Optional1", "配置1")
                        .Add("Optional2", "配置2")
                        .Add("Optional3", "配置3")
                    End With

                    .Add("Sync", "同步設置")
                    '
                    With TV.Nodes("Config").Nodes("Sync").Nodes
                        .Add("AutoSync", "自動同步")
                        .Add("SyncCheck", "同步檢測")
                        .Add("MultiSet", "多機同步")
                        .Add("LoadSheddingControl", "非重要負載設置")
                    End With

                    .Add("SyncCalibration", "同步校準")
                    '
                    With TV.Nodes("Config").Nodes("SyncCalibration").Nodes
                        .Add("MSC", "多機通訊")
                        .Add("SyncControl", "同步控制")
                        .Add("LoadControl", "負載控制")
                        .Add("LoadLevels", "負載大小")
                        .Add("GOV_AVR", "GOV/AVR")
                    End With

                    ' Expansion keys are repeated exactly as in the other branches, spaces
                    ' included.
                    .Add("Expansion", "擴展板E01")
                    '
                    With TV.Nodes("Config").Nodes("Expansion").Nodes
                        .Add("Expansion Input 9-16", "開關量輸入口")
                        .Add("Expansion Output 11-18", "開關量輸出口")
                        .Add("ExpSensor", "模擬量輸入口")
                        With TV.Nodes("Config").Nodes("Expansion").Nodes("ExpSensor").Nodes
                            .Add("ExpSensor3", "可編程傳感器3")
                            .Add("ExpSensor4", "可編程傳感器4")
                            .Add("ExpSensor5", "可編程傳感器5")
                            .Add("ExpSensor6", "可編程傳感器6")
                        End With
                    End With

                    .Add("PLC", "PLC")

                End With

                '***************************************
                TV.Nodes.Add("Monitor", "模塊監控")
                '
                With TV.Nodes("Monitor").Nodes
                    .Add("GenStatus", "發電機組狀態")
                    .Add("Control", "控制")
                    .Add("Electricity Display", "數據顯示1")
                    .Add("Electricity Display2", "數據顯示2")
                    .Add("ExpansionMonitor", "擴展E01模塊")
                    .Add("EventLog", "歷史記錄")
                End With

                '***************************************
                TV.Nodes.Add("Adjust", "數據校準")
                '
                With TV.Nodes("Adjust").Nodes
                    '日期时间及累计数据
                    .Add("TimeAdjust", "日期/時間及累計數據")
                End With


                '**************************************
            Case Else
                '**************************************
                TV.Nodes.Add("Config", "Module")

                ' The English labels are also used for any language value not handled by the cases
                ' above.
                With TV.Nodes("Config").Nodes
                    .Add("Module", "Module Settings")
                    .Add("Mains", "Mains")
                    ' Here the child With follows its parent's Add immediately, the same
                    ' dependency as in the other branches.
                    With TV.Nodes("Config").Nodes("Mains").Nodes
                        .Add("MainsOptions", "Mains Options")
                        .Add("MainsVoltage", "Mains Voltage")
                        .Add("MainsFrequency", "Mains Frequency")
                        .Add("MainsCurrent", "Mains Current/Power")
                        .Add("MainsDecoupling", "Mains Decoupling")
                    End With

                    .Add("Timer", "Timers")
                    .Add("Engine", "Engine")
                    With TV.Nodes("Config").Nodes("Engine").Nodes
                        .Add("EngineOptions", "Engine Options")
                        .Add("EngineBatteryVoltage", "Battery Voltage")
                        .Add("EngineRevolvingSpeed", "Speed Setting")
                    End With

                    .Add("Gens", "Generator")
                    '
                    With TV.Nodes("Config").Nodes("Gens").Nodes
                        .Add("GensOptions", "Gen Options")
                        .Add("GensVoltage", "Gen Voltage")
                        .Add("GensFrequency", "Gen Frequency")
                        .Add("GensCurrent", "Gens Current")
                        .Add("GensPower", "Gens Power")
                    End With

                    .Add("Switch", "Switch")
                    .Add("Sensor", "Sensor")
                    '
                    With TV.Nodes("Config").Nodes("Sensor").Nodes
                        .Add("TemperatureSensor", "Temperature Sensor")
                        .Add("PressureSensor", "Pressure Sensor")
                        .Add("LevelSensor", "Fuel Level Sensor")
                        .Add("Programmable1", "Flexible Sensor 1")
                        .Add("Programmable2", "Flexible Sensor 2")
                    End With

                    .Add("Input", "Digital Inputs")
                    .Add("Output", "Relay Outputs")
                    '
                    With TV.Nodes("Config").Nodes("Output").Nodes
                        ' OutputOptions and the Output parent both open Frm_Output. Only their
                        ' labels differ.
                        .Add("OutputOptions", "Relay Outputs")
                        .Add("Output1", "UserDefinedTime1")
                        .Add("Output2", "UserDefinedTime2")
                        .Add("Output3", "UserDefinedTime3")
                        .Add("Output4", "UserDefinedTime4")
                        .Add("Output5", "UserDefinedTime5")
                        .Add("Output6", "UserDefinedTime6")
                        .Add("Output1_2", "UserCombiOutput1-2")
                        .Add("Output3_4", "UserCombiOutput3-4")
                        .Add("Output5_6", "UserCombiOutput5-6")
                    End With

                    .Add("Scheduled Run", "Scheduled Run")
                    .Add("Scheduled Not Run", "Scheduled Not Run")
                    .Add("Maintenance", "Maintenance")
                    .Add("Optional", "Alternative Config")
                    '
                    With TV.Nodes("Config").Nodes("Optional").Nodes
                        .Add("Optional1", "Alternative Configeration 1")
                        .Add("Optional2", "Alternative Configeration 2")
                        .Add("Optional3", "Alternative Configeration 3")
                    End With

                    .Add("Sync", "Sync")
                    '
                    With TV.Nodes("Config").Nodes("Sync").Nodes
                        .Add("AutoSync", "Auto Sync")
                        .Add("SyncCheck", "Check Sync")
                        .Add("MultiSet", "Multi Sync")
                        .Add("LoadSheddingControl", "Load Shedding Control")
                    End With

                    .Add("SyncCalibration", "Sync Calibration")
                    '
                    With TV.Nodes("Config").Nodes("SyncCalibration").Nodes
                        .Add("MSC", "MSC")
                        .Add("SyncControl", "Sync Control")
                        .Add("LoadControl", "Load Control")
                        .Add("LoadLevels", "Load Levels")
                        .Add("GOV_AVR", "GOV/AVR")
                    End With

                    ' The Expansion root opens an enable page, while each of its children opens
                    ' its own input, output or sensor form.
                    .Add("Expansion", "Expansion E01")
                    '
                    With TV.Nodes("Config").Nodes("Expansion").Nodes
                        .Add("Expansion Input 9-16", "Digital Inputs")
                        .Add("Expansion Output 11-18", "Digital Output")
                        .Add("ExpSensor", "Analog Inputs")
                        With TV.Nodes("Config").Nodes("Expansion").Nodes("ExpSensor").Nodes
                            .Add("ExpSensor3", "Flexible Sensor 3")
                            .Add("ExpSensor4", "Flexible Sensor 4")
                            .Add("ExpSensor5", "Flexible Sensor 5")
                            .Add("ExpSensor6", "Flexible Sensor 6")
                        End With
                    End With

                    .Add("PLC", "PLC")

                End With

                '*****************************************************
                TV.Nodes.Add("Monitor", "Module Monitoring")
                '
                With TV.Nodes("Monitor").Nodes
                    .Add("GenStatus", "Generator Status")
                    .Add("Control", "Control")
                    .Add("Electricity Display", "Data Display 1")
                    .Add("Electricity Display2", "Data Display 2")
                    .Add("ExpansionMonitor", "Expansion E01")
                    .Add("EventLog", "Event Log")
                End With

                '*****************************************************
                TV.Nodes.Add("Adjust", "Module Calibrate")
                '
                With TV.Nodes("Adjust").Nodes
                    'Date Time and Accumulations
                    .Add("TimeAdjust", "Date/Time and Accumulation")
                End With


        End Select

        ' EndUpdate must pair with the BeginUpdate above. Otherwise the control would keep
        ' suppressing redraws.
        TV.EndUpdate()

        ' Indexes 0, 1 and 2 are Config, Monitor and Adjust in the order they were added. A fourth
        ' root would stay collapsed, and fewer than three would throw here.
        TV.Nodes(0).Expand()
        TV.Nodes(1).Expand()
        TV.Nodes(2).Expand()
        ' Setting SelectedNode from code raises the TreeView's selection events just as a click
        ' does, so Config becomes the starting page.
        TV.SelectedNode = TV.Nodes(0)


    End Sub

    ''' <summary>
    ''' Closes the previous page, updates the shared title label, and re-points the shared user-time
    ''' form and ladder editor at this model. It then builds the form for the node's key and shows
    ''' it maximised inside the MDI window. The shared statics are reset on every selection because
    ''' other models set them too.
    ''' </summary>
    Overrides Sub TreeViewEvents(ByVal e As System.Windows.Forms.TreeViewEventArgs)

        Dim fr1 As Frm_Out_Relay_Com
        Dim fr2 As Frm_Config
        Dim fr3 As Frm_Out_Delay_User

        ' Only one page per selection is kept. If the previous selection matched no Case, fr is
        ' Nothing and there is nothing to close.
        If Not fr Is Nothing Then fr.Close()

        ' The title shows the display text, not the key, so it follows the current language.
        NorleNix.Common.TopLable.Text = e.Node.Text
        ' The shared user-time page (HGM9500N) edits this model's output block.
        Frm_Out_Delay_User.OutputConfig = BigConfig_3000
        ' The lambda reads ReadValueFlag each time it is called, not once here. So the user-time
        ' form sees the value the flag has during LoadFile's Enabled toggle.
        Frm_Out_Delay_User.ReadValueFlagOf = Function() ReadValueFlag
        ' The ladder editor shows this model's own program.
        Frm_PLC.Host = Nothing
        ' Parent keys map to the form of their first child. For example, Sensor opens the
        ' temperature sensor page, and Sync opens the auto-sync page.
        Select Case e.Node.Name
            Case "Config", "Module"
                fr = New Frm_Module

            Case "Mains", "MainsOptions"
                fr = New Frm_Mains
            Case "MainsVoltage"
                fr = New Frm_Mains_V
            Case "MainsFrequency"
                fr = New Frm_Mains_F
            Case "MainsCurrent"
                fr = New Frm_Mains_Current
            Case "MainsDecoupling"
                fr = New Frm_MainsSync

            Case "Timer"
                fr = New Frm_Timer

            Case "Engine", "EngineOptions"
                fr = New Frm_Engine
            Case "EngineBatteryVoltage"
                fr = New Frm_Engine_V
            Case "EngineRevolvingSpeed"
                fr = New Frm_Engine_R

            Case "Gens", "GensOptions"
                fr = New Frm_Gens
            Case "GensVoltage"
                fr = New Frm_Gens_V
            Case "GensFrequency"
                fr = New Frm_Gens_F
            Case "GensCurrent"
                fr = New Frm_Loads_A
            Case "GensPower"
                fr = New Frm_Loads_kW

            Case "Switch"
                fr = New Frm_Switch

            Case "Sensor", "TemperatureSensor"
                fr = New Frm_TemperatureSensor
            Case "PressureSensor"
                fr = New Frm_PressureSensor
            Case "LevelSensor"
                fr = New Frm_LevelSensor
            Case "Programmable1"
                fr = New Frm_Programmable1
            Case "Programmable2"
                fr = New Frm_Programmable2

            Case "Input"
                fr = New Frm_Input

            Case "Output", "OutputOptions"
                fr = New Frm_Output
            ' The output number 1 to 6 is passed to the shared form through Label16's text. It is
            ' set before Show, so it is already in place when the form loads.
            Case "Output1"
                fr3 = New Frm_Out_Delay_User
                fr3.Label16.Text = "1"
                fr = fr3
            Case "Output2"
                fr3 = New Frm_Out_Delay_User
                fr3.Label16.Text = "2"
                fr = fr3
            Case "Output3"
                fr3 = New Frm_Out_Delay_User
                fr3.Label16.Text = "3"
                fr = fr3
            Case "Output4"
                fr3 = New Frm_Out_Delay_User
                fr3.Label16.Text = "4"
                fr = fr3
            Case "Output5"
                fr3 = New Frm_Out_Delay_User
                fr3.Label16.Text = "5"
                fr = fr3
            Case "Output6"
                fr3 = New Frm_Out_Delay_User
                fr3.Label16.Text = "6"
                fr = fr3
            ' Pair pages take a one-based pair index: Output1_2 gives 1, Output3_4 gives 2 and
            ' Output5_6 gives 3. Pair n covers outputs 2n-1 and 2n, so index 2 covers outputs 3
            ' and 4.
            Case "Output1_2"
                fr1 = New Frm_Out_Relay_Com
                fr1.baseIndex = 1
                fr = fr1
            Case "Output3_4"
                fr1 = New Frm_Out_Relay_Com
                fr1.baseIndex = 2
                fr = fr1
            Case "Output5_6"
                fr1 = New Frm_Out_Relay_Com
                fr1.baseIndex = 3
                fr = fr1

            Case "Scheduled Run"
                fr = New Frm_Start
            Case "Scheduled Not Run"
                fr = New Frm_Stop

            Case "Maintenance"
                fr = New Frm_Maintenance

            Case "Monitor", "GenStatus"
                fr = New Frm_GenStatus

            ' indexInt is zero-based, so Optional1 and the Optional parent both give 0 and
            ' Optional3 gives 2.
            Case "Optional", "Optional1"
                fr2 = New Frm_Config
                fr2.indexInt = 0
                fr = fr2
            Case "Optional2"
                fr2 = New Frm_Config
                fr2.indexInt = 1
                fr = fr2
            Case "Optional3"
                fr2 = New Frm_Config
                fr2.indexInt = 2
                fr = fr2

            Case "Sync", "AutoSync"
                fr = New Frm_1AutoSync
            Case "SyncCheck"
                fr = New Frm_2SyncCheck
            Case "MultiSet"
                fr = New Frm_3MultiSet
            Case "LoadSheddingControl"
                ' The load-shedding child of Sync opens its own form class.
                fr = New Frm_4非重要负载设置

            Case "SyncCalibration", "MSC"
                fr = New Frm_1MSC
            Case "SyncControl"
                fr = New Frm_2SyncControl
            Case "LoadControl"
                fr = New Frm_3LoadControl
            Case "LoadLevels"
                fr = New Frm_4LoadLevels
            Case "GOV_AVR"
                fr = New Frm_5GOVAVR

            Case "Expansion"
                fr = New Frm_EXPEnable
            Case "Expansion Input 9-16"
                fr = New Frm_EXPInput9_16
            Case "Expansion Output 11-18"
                fr = New Frm_EXPOutput
            Case "ExpSensor", "ExpSensor3"
                fr = New Frm_ExpProgrammable3
            Case "ExpSensor4"
                fr = New Frm_ExpProgrammable4
            Case "ExpSensor5"
                fr = New Frm_ExpProgrammable5
            Case "ExpSensor6"
                fr = New Frm_ExpProgrammable6

            Case "Control"
                fr = New Frm_Control
            Case "Electricity Display"
                fr = New Frm_Electric
            Case "Electricity Display2"
                fr = New Frm_Sync
            Case "ExpansionMonitor"
                fr = New Frm_E01_Monitor
            Case "EventLog"
                fr = New Frm_Event


            ' The Adjust root and its only child open the same time and accumulation page.
            Case "TimeAdjust", "Adjust"
                fr = New Frm_TimeAdjust
            Case "DataAdjust"
                fr = New Frm_Calibrate_VoltCurrent

            Case "UserPage"        '暂时无用
                fr = New Frm_UserPage_HGM9800N
            ' This is the My.Forms default instance, not a new form. When the next selection
            ' closes it, My.Forms creates a fresh instance the next time it is accessed.
            Case "PLC"
                fr = My.Forms.Frm_PLC
            ' An unmatched key leaves fr as Nothing. The block below then shows nothing, and later
            ' Save and Load calls have no form to toggle.
            Case Else
                fr = Nothing
        End Select

        If fr Is Nothing Then
        Else
            ' The window caption uses the node's display text, matching the title label.
            fr.Text = e.Node.Text

            fr.AutoScroll = True
            fr.AutoSizeMode = Windows.Forms.AutoSizeMode.GrowAndShrink
            ' Each page becomes a child of the main MDI form and is maximised without a control
            ' box. It goes away only when the next selection closes it.
            fr.MdiParent = Frm_MDI

            fr.ControlBox = False
            fr.WindowState = FormWindowState.Maximized
            fr.Show()
        End If
    End Sub

    ''' <summary>
    ''' Writes the Info header, then each BigConfig block, then the PLC timers, counters, function
    ''' values, row count and flattened ladder rows, all nested under Controller. It returns False
    ''' without writing when the name is too short or lacks the ".hgm" extension. It returns True
    ''' only after the last element is written and flushed, and an exception while writing
    ''' propagates to the caller.
    ''' </summary>
    Overrides Function SaveFile(ByVal FileName As String) As Boolean
        Dim i As Integer = 0
        Dim ownRetn As Boolean = False

        ' An Exit Function before ownRetn is set returns the Boolean default, False. Five
        ' characters is the shortest name that can hold ".hgm" and one more character.
        If Len(FileName) < 5 Then
            Exit Function
        End If

        ' The extension test is not case-sensitive. "a.HGM" has length 5, so Mid starts at
        ' position 2 and yields ".HGM", which lowercases to ".hgm".
        If LCase(Mid(FileName, Len(FileName) - 3, 4)) <> ".hgm" Then
            Exit Function
        End If

        ' The open form sees an Enabled change with ReadValueFlag cleared, the opposite of
        ' LoadFile's toggle. It happens before anything is written, so whatever the form does on
        ' that change lands before the blocks are read out. fr must refer to a form here.
        ReadValueFlag = False

        fr.Enabled = False
        fr.Enabled = True


        ' Indentation only affects layout, since the loader reads by element name and child order.
        ' The writer is created outside the Try, so a path that cannot be opened raises straight
        ' to the caller.
        Dim objectXmlSetting As System.Xml.XmlWriterSettings = New System.Xml.XmlWriterSettings


        objectXmlSetting.Indent = True
        Dim objectXmlWriter As System.Xml.XmlWriter = System.Xml.XmlWriter.Create(FileName, objectXmlSetting)
        Try
            ' The file's element tree is Controller, containing Info and Config, and Config holds
            ' every block element plus the PLC element.
            objectXmlWriter.WriteStartElement("Controller") '增加节点，计数加1

            'Info start ******************************************
            objectXmlWriter.WriteStartElement("Info") '增加节点，计数加1

            'Version
            objectXmlWriter.WriteElementString("Version", Application.ProductVersion)
            objectXmlWriter.WriteElementString("ConName", ContrConfigName)
            ' IIf returns 1 or 0 as an Object, which is written as the text "1" or "0". LoadFile
            ' treats only a value of 1 as True.
            objectXmlWriter.WriteElementString("IFWriteContrPassword", IIf(IFWriteContrPassword, 1, 0))

            'Info_End 
            objectXmlWriter.WriteEndElement()

            'Config Start*****************************************************
            objectXmlWriter.WriteStartElement("Config")

            ' Each block element is named by the block's Name and holds one child per ConfigList
            ' entry in list order, numbered from N0001. For example, the third entry becomes N0003
            ' with its IndataValue in Value. The loader ignores these child names and relies only
            ' on their order.
            objectXmlWriter.WriteStartElement(BigConfig_1000.Name)
            i = 0
            For Each bgcfg As Config In BigConfig_1000.ConfigList
                i += 1
                objectXmlWriter.WriteStartElement("N" & Format(i, "0000"))
                objectXmlWriter.WriteAttributeString("Value", bgcfg.IndataValue)
                objectXmlWriter.WriteEndElement()
            Next
            objectXmlWriter.WriteEndElement()

            ' The blocks written here must match the LoadBigConfig calls in LoadFile. A block
            ' written here but never loaded is ignored when the file is read back.
            objectXmlWriter.WriteStartElement(BigConfig_1100.Name)
            i = 0
            For Each bgcfg As Config In BigConfig_1100.ConfigList
                i += 1
                objectXmlWriter.WriteStartElement("N" & Format(i, "0000"))
                objectXmlWriter.WriteAttributeString("Value", bgcfg.IndataValue)
                objectXmlWriter.WriteEndElement()
            Next
            objectXmlWriter.WriteEndElement()

            objectXmlWriter.WriteStartElement(BigConfig_1200.Name)
            i = 0
            For Each bgcfg As Config In BigConfig_1200.ConfigList
                i += 1
                objectXmlWriter.WriteStartElement("N" & Format(i, "0000"))
                objectXmlWriter.WriteAttributeString("Value", bgcfg.IndataValue)
                objectXmlWriter.WriteEndElement()
            Next
            objectXmlWriter.WriteEndElement()

            objectXmlWriter.WriteStartElement(BigConfig_1300.Name)
            i = 0
            For Each bgcfg As Config In BigConfig_1300.ConfigList
                i += 1
                objectXmlWriter.WriteStartElement("N" & Format(i, "0000"))
                objectXmlWriter.WriteAttributeString("Value", bgcfg.IndataValue)
                objectXmlWriter.WriteEndElement()
            Next
            objectXmlWriter.WriteEndElement()

            objectXmlWriter.WriteStartElement(BigConfig_1400.Name)
            i = 0
            For Each bgcfg As Config In BigConfig_1400.ConfigList
                i += 1
                objectXmlWriter.WriteStartElement("N" & Format(i, "0000"))
                objectXmlWriter.WriteAttributeString("Value", bgcfg.IndataValue)
                objectXmlWriter.WriteEndElement()
            Next
            objectXmlWriter.WriteEndElement()

            objectXmlWriter.WriteStartElement(BigConfig_1500.Name)
            i = 0
            For Each bgcfg As Config In BigConfig_1500.ConfigList
                i += 1
                objectXmlWriter.WriteStartElement("N" & Format(i, "0000"))
                objectXmlWriter.WriteAttributeString("Value", bgcfg.IndataValue)
                objectXmlWriter.WriteEndElement()
            Next
            objectXmlWriter.WriteEndElement()

            objectXmlWriter.WriteStartElement(BigConfig_1600.Name)
            i = 0
            For Each bgcfg As Config In BigConfig_1600.ConfigList
                i += 1
                objectXmlWriter.WriteStartElement("N" & Format(i, "0000"))
                objectXmlWriter.WriteAttributeString("Value", bgcfg.IndataValue)
                objectXmlWriter.WriteEndElement()
            Next
            objectXmlWriter.WriteEndElement()


            ' Block names must differ from each other and from Timer, Counter, Fun, Amount and
            ' Data, because the loader takes the first element of a given name anywhere in the
            ' document.
            objectXmlWriter.WriteStartElement(BigConfig_1900.Name)
            i = 0
            For Each bgcfg As Config In BigConfig_1900.ConfigList
                i += 1
                objectXmlWriter.WriteStartElement("N" & Format(i, "0000"))
                objectXmlWriter.WriteAttributeString("Value", bgcfg.IndataValue)
                objectXmlWriter.WriteEndElement()
            Next
            objectXmlWriter.WriteEndElement()

            objectXmlWriter.WriteStartElement(BigConfig_2000.Name)
            i = 0
            For Each bgcfg As Config In BigConfig_2000.ConfigList
                i += 1
                objectXmlWriter.WriteStartElement("N" & Format(i, "0000"))
                objectXmlWriter.WriteAttributeString("Value", bgcfg.IndataValue)
                objectXmlWriter.WriteEndElement()
            Next
            objectXmlWriter.WriteEndElement()

            objectXmlWriter.WriteStartElement(BigConfig_2500.Name)
            i = 0
            For Each bgcfg As Config In BigConfig_2500.ConfigList
                i += 1
                objectXmlWriter.WriteStartElement("N" & Format(i, "0000"))
                objectXmlWriter.WriteAttributeString("Value", bgcfg.IndataValue)
                objectXmlWriter.WriteEndElement()
            Next
            objectXmlWriter.WriteEndElement()

            ' BigConfig_3000 is also the block the shared user-time form edits, as set in
            ' TreeViewEvents.
            objectXmlWriter.WriteStartElement(BigConfig_3000.Name)
            i = 0
            For Each bgcfg As Config In BigConfig_3000.ConfigList
                i += 1
                objectXmlWriter.WriteStartElement("N" & Format(i, "0000"))
                objectXmlWriter.WriteAttributeString("Value", bgcfg.IndataValue)
                objectXmlWriter.WriteEndElement()
            Next
            objectXmlWriter.WriteEndElement()

            objectXmlWriter.WriteStartElement(BigConfig_4000.Name)
            i = 0
            For Each bgcfg As Config In BigConfig_4000.ConfigList
                i += 1
                objectXmlWriter.WriteStartElement("N" & Format(i, "0000"))
                objectXmlWriter.WriteAttributeString("Value", bgcfg.IndataValue)
                objectXmlWriter.WriteEndElement()
            Next
            objectXmlWriter.WriteEndElement()

            objectXmlWriter.WriteStartElement(BigConfig_4100.Name)
            i = 0
            For Each bgcfg As Config In BigConfig_4100.ConfigList
                i += 1
                objectXmlWriter.WriteStartElement("N" & Format(i, "0000"))
                objectXmlWriter.WriteAttributeString("Value", bgcfg.IndataValue)
                objectXmlWriter.WriteEndElement()
            Next
            objectXmlWriter.WriteEndElement()

            objectXmlWriter.WriteStartElement(BigConfig_4200.Name)
            i = 0
            For Each bgcfg As Config In BigConfig_4200.ConfigList
                i += 1
                objectXmlWriter.WriteStartElement("N" & Format(i, "0000"))
                objectXmlWriter.WriteAttributeString("Value", bgcfg.IndataValue)
                objectXmlWriter.WriteEndElement()
            Next
            objectXmlWriter.WriteEndElement()

            objectXmlWriter.WriteStartElement(BigConfig_4300.Name)
            i = 0
            For Each bgcfg As Config In BigConfig_4300.ConfigList
                i += 1
                objectXmlWriter.WriteStartElement("N" & Format(i, "0000"))
                objectXmlWriter.WriteAttributeString("Value", bgcfg.IndataValue)
                objectXmlWriter.WriteEndElement()
            Next
            objectXmlWriter.WriteEndElement()

            ' BigConfig_5000 is the last configuration block. The PLC element opened next is still
            ' inside Config.
            objectXmlWriter.WriteStartElement(BigConfig_5000.Name)
            i = 0
            For Each bgcfg As Config In BigConfig_5000.ConfigList
                i += 1
                objectXmlWriter.WriteStartElement("N" & Format(i, "0000"))
                objectXmlWriter.WriteAttributeString("Value", bgcfg.IndataValue)
                objectXmlWriter.WriteEndElement()
            Next
            objectXmlWriter.WriteEndElement()

            'PLC*************************************
            Dim TmpValue() As Byte

            objectXmlWriter.WriteStartElement("PLC")

            ' Timer and Counter children are numbered from N0000, while the config blocks and Fun
            ' start at N0001. The loader ignores the numbers either way.
            objectXmlWriter.WriteStartElement("Timer")
            For i = 0 To PLC_Timer_Data.Length - 1
                objectXmlWriter.WriteStartElement("N" & Format(i, "0000"))
                objectXmlWriter.WriteAttributeString("Value", PLC_Timer_Data(i))
                objectXmlWriter.WriteEndElement()
            Next
            objectXmlWriter.WriteEndElement()

            objectXmlWriter.WriteStartElement("Counter")
            For i = 0 To PLC_Counter_Data.Length - 1
                objectXmlWriter.WriteStartElement("N" & Format(i, "0000"))
                objectXmlWriter.WriteAttributeString("Value", PLC_Counter_Data(i))
                objectXmlWriter.WriteEndElement()
            Next
            objectXmlWriter.WriteEndElement()

            ' At indexes 10, 40, 70 and on up to 580 (every 30 from 10, i = 10 + 30 × (n − 1) for
            ' string n), one of twenty display strings replaces the numeric function value. For
            ' example, i = 40 writes element N0041 holding the second string. LoadPLCConfig reads
            ' the same positions back as strings. If PLC_Function_Data has fewer than 581 entries,
            ' the later strings are not written.
            objectXmlWriter.WriteStartElement("Fun")
            For i = 0 To PLC_Function_Data.Length - 1
                objectXmlWriter.WriteStartElement("N" & Format(i + 1, "0000"))
                '****************
                '2009_6_10
                Select Case i
                    Case 10
                        objectXmlWriter.WriteAttributeString("Value", Config_string.函数1显示字符串)
                    Case 40
                        objectXmlWriter.WriteAttributeString("Value", Config_string.函数2显示字符串)
                    Case 70
                        objectXmlWriter.WriteAttributeString("Value", Config_string.函数3显示字符串)
                    Case 100
                        objectXmlWriter.WriteAttributeString("Value", Config_string.函数4显示字符串)
                    Case 130
                        objectXmlWriter.WriteAttributeString("Value", Config_string.函数5显示字符串)
                    Case 160
                        objectXmlWriter.WriteAttributeString("Value", Config_string.函数6显示字符串)
                    Case 190
                        objectXmlWriter.WriteAttributeString("Value", Config_string.函数7显示字符串)
                    Case 220
                        objectXmlWriter.WriteAttributeString("Value", Config_string.函数8显示字符串)
                    Case 250
                        objectXmlWriter.WriteAttributeString("Value", Config_string.函数9显示字符串)
                    Case 280
                        objectXmlWriter.WriteAttributeString("Value", Config_string.函数10显示字符串)
                    Case 310
                        objectXmlWriter.WriteAttributeString("Value", Config_string.函数11显示字符串)
                    Case 340
                        objectXmlWriter.WriteAttributeString("Value", Config_string.函数12显示字符串)
                    Case 370
                        objectXmlWriter.WriteAttributeString("Value", Config_string.函数13显示字符串)
                    Case 400
                        objectXmlWriter.WriteAttributeString("Value", Config_string.函数14显示字符串)
                    Case 430
                        objectXmlWriter.WriteAttributeString("Value", Config_string.函数15显示字符串)
                    Case 460
                        objectXmlWriter.WriteAttributeString("Value", Config_string.函数16显示字符串)
                    Case 490
                        objectXmlWriter.WriteAttributeString("Value", Config_string.函数17显示字符串)
                    Case 520
                        objectXmlWriter.WriteAttributeString("Value", Config_string.函数18显示字符串)
                    Case 550
                        objectXmlWriter.WriteAttributeString("Value", Config_string.函数19显示字符串)
                    Case 580
                        objectXmlWriter.WriteAttributeString("Value", Config_string.函数20显示字符串)

                    Case Else
                        objectXmlWriter.WriteAttributeString("Value", PLC_Function_Data(i))
                End Select

                '****************
                objectXmlWriter.WriteEndElement()
            Next
            objectXmlWriter.WriteEndElement()

            ' Amount is written even when it is 0. The loader relies on it to size the ladder
            ' buffer before reading Data.
            objectXmlWriter.WriteStartElement("Amount")
            objectXmlWriter.WriteAttributeString("Value", PLC_Count)
            objectXmlWriter.WriteEndElement()

            'Data
            If PLC_Count > 0 Then '条数大于零才存储到文件中
                objectXmlWriter.WriteStartElement("Data")

                If PLC_Count > 0 Then
                    ' LoadPLCConfig rebuilds row j, column k from flat index j × 16 + k, so this
                    ' flattening must give 16 values per row in row order. Row 2, column 3 lands
                    ' at index 35.
                    TmpValue = TwoToOneArray(PLC_Logic_Data, PLC_Count)
                    For i = 0 To TmpValue.Length - 1
                        objectXmlWriter.WriteStartElement("N" & Format(i, "0000"))
                        objectXmlWriter.WriteAttributeString("Value", TmpValue(i))
                        objectXmlWriter.WriteEndElement()
                    Next
                End If

                objectXmlWriter.WriteEndElement()
            End If


            ' These three end calls close PLC, then Config, then Controller, in that order.
            objectXmlWriter.WriteEndElement()


            objectXmlWriter.WriteEndElement()

            objectXmlWriter.WriteEndElement()

            ' Flush pushes buffered output before ownRetn is set. The Finally disposes the writer
            ' and closes the file whether or not an exception occurred.
            objectXmlWriter.Flush()

            ownRetn = True

        Finally
            If Not (objectXmlWriter Is Nothing) Then
                CType(objectXmlWriter, IDisposable).Dispose()
            End If
        End Try

        Return ownRetn

    End Function

    ''' <summary>
    ''' Parses the file, reads the password flag, fills every known BigConfig block and the PLC data
    ''' in place, then toggles the open form with ReadValueFlag raised. Any exception returns False.
    ''' Blocks already filled before the failure keep their new values, because nothing is rolled
    ''' back.
    ''' </summary>
    Overrides Function LoadFile(ByVal FileName As String) As Boolean
        Dim xmlDoc As XmlDocument = New XmlDocument


        Try

            ' With no resolver, Load does not fetch external DTDs or entities named in the file.
            xmlDoc.XmlResolver = Nothing
            xmlDoc.Load(FileName)

            ' The search is for a descendant anywhere in the document. If the element is missing,
            ' node is Nothing, InnerText throws, and the Catch returns False before any block is
            ' loaded.
            Dim node As XmlNode = xmlDoc.SelectSingleNode("//IFWriteContrPassword")
            ' Val keeps only the leading number, so "1" and "1.0" both give True and any other
            ' value gives False.
            IFWriteContrPassword = IIf(Val(node.InnerText) = 1, True, False)


            '********
            LoadBigConfig(BigConfig_1000, xmlDoc)
            ' Each call finds its block by name and overwrites entries in list order. A block
            ' absent from the file keeps its current values.
            LoadBigConfig(BigConfig_1100, xmlDoc)
            LoadBigConfig(BigConfig_1200, xmlDoc)
            LoadBigConfig(BigConfig_1300, xmlDoc)
            LoadBigConfig(BigConfig_1400, xmlDoc)
            LoadBigConfig(BigConfig_1500, xmlDoc)
            LoadBigConfig(BigConfig_1600, xmlDoc)

            ' Only the blocks SaveFile writes are loaded. The calls follow the same order,
            ' although order does not matter because each lookup is by name.
            LoadBigConfig(BigConfig_1900, xmlDoc)
            LoadBigConfig(BigConfig_2000, xmlDoc)

            LoadBigConfig(BigConfig_2500, xmlDoc)

            LoadBigConfig(BigConfig_3000, xmlDoc)
            LoadBigConfig(BigConfig_4000, xmlDoc)
            ' Blocks 4100 and 4200 are read here, as SaveFile writes them. When they
            ' are absent, LoadBigConfig leaves their values unchanged.
            LoadBigConfig(BigConfig_4100, xmlDoc)
            LoadBigConfig(BigConfig_4200, xmlDoc)
            LoadBigConfig(BigConfig_4300, xmlDoc)

            LoadBigConfig(BigConfig_5000, xmlDoc)

            'load plc
            LoadPLCConfig(xmlDoc)


            ' This is set only after every block and the PLC data have loaded without an
            ' exception, and only across the toggle, so a later disable (a dialog) stores edits.
            ReadValueFlag = True
            ' fr must refer to a form here. Otherwise the exception is caught and False is
            ' returned after all data has already loaded.
            fr.Enabled = False
            fr.Enabled = True
            ReadValueFlag = False

            Return True

        Catch ex As Exception
            ' Any parse, lookup or conversion error, including a ladder value too large for a
            ' Byte, ends the load with False and no message.
            Return False
        Finally
            xmlDoc = Nothing
        End Try

    End Function

    ''' <summary>
    ''' Copies PLC timers, counters, function values and display strings, the row count and the
    ''' ladder rows from the document into the shared arrays. Each section is matched by name with a
    ''' document-wide search and filled by child position. A section that is absent leaves its array
    ''' untouched.
    ''' </summary>
    Private Sub LoadPLCConfig(ByVal xmlDoc As XmlDocument)
        Dim i As Integer = 0
        Dim xmlNde1 As Xml.XmlNode
        Dim xmlNde2 As Xml.XmlNode
        Dim xmlNde3 As Xml.XmlNode
        Dim xmlNde4 As Xml.XmlNode
        Dim Temp As String = ""

        Dim j As Integer
        Dim k As Integer

        'Timer
        i = 0

        ' "//Timer" takes the first element named Timer anywhere in the document, not only the one
        ' under PLC. Each child must have a Value attribute.
        xmlNde1 = xmlDoc.SelectSingleNode("//Timer")
        If Not xmlNde1 Is Nothing Then
            For Each xmlNode As Xml.XmlNode In xmlNde1.ChildNodes '遍历节点下的子节点 
                xmlNde2 = xmlNode
                ' Val parses the leading numeric part and gives 0 for non-numeric text. For
                ' example, "12abc" gives 12 and "abc" gives 0.
                PLC_Timer_Data(i) = Val(xmlNde2.Attributes("Value").Value)
                i += 1
            Next
        End If

        'counter
        i = 0
        xmlNde1 = xmlDoc.SelectSingleNode("//Counter")
        If Not xmlNde1 Is Nothing Then
            For Each xmlNode As Xml.XmlNode In xmlNde1.ChildNodes '遍历节点下的子节点 
                xmlNde3 = xmlNode
                PLC_Counter_Data(i) = Val(xmlNde3.Attributes("Value").Value)
                i += 1
            Next
        End If

        'Function
        i = 0
        xmlNde1 = xmlDoc.SelectSingleNode("//Fun")

        If Not xmlNde1 Is Nothing Then
            ' Children are taken in file order, and position i picks either a display string or a
            ' numeric function value.
            For Each xmlNode As Xml.XmlNode In xmlNde1.ChildNodes '遍历节点下的子节点 
                xmlNde4 = xmlNode
                '********************************************
                '200-6-10
                Temp = xmlNde4.Attributes("Value").Value
                ' These are the same positions SaveFile uses for the twenty display strings. The
                ' raw text is kept for them, and PLC_Function_Data at those indexes keeps its
                ' previous contents.
                Select Case i
                    Case 10
                        Config_string.函数1显示字符串 = Temp
                    Case 40
                        Config_string.函数2显示字符串 = Temp
                    Case 70
                        Config_string.函数3显示字符串 = Temp
                    Case 100
                        Config_string.函数4显示字符串 = Temp
                    Case 130
                        Config_string.函数5显示字符串 = Temp
                    Case 160
                        Config_string.函数6显示字符串 = Temp
                    Case 190
                        Config_string.函数7显示字符串 = Temp
                    Case 220
                        Config_string.函数8显示字符串 = Temp
                    Case 250
                        Config_string.函数9显示字符串 = Temp
                    Case 280
                        Config_string.函数10显示字符串 = Temp
                    Case 310
                        Config_string.函数11显示字符串 = Temp
                    Case 340
                        Config_string.函数12显示字符串 = Temp
                    Case 370
                        Config_string.函数13显示字符串 = Temp
                    Case 400
                        Config_string.函数14显示字符串 = Temp
                    Case 430
                        Config_string.函数15显示字符串 = Temp
                    Case 460
                        Config_string.函数16显示字符串 = Temp
                    Case 490
                        Config_string.函数17显示字符串 = Temp
                    Case 520
                        Config_string.函数18显示字符串 = Temp
                    Case 550
                        Config_string.函数19显示字符串 = Temp
                    Case 580
                        Config_string.函数20显示字符串 = Temp

                    Case Else
                        ' Every other position is parsed numerically, so text that is not a number
                        ' loads as 0.
                        PLC_Function_Data(i) = Val(Temp)

                End Select
                '*********************************************
                i += 1
            Next
        End If

        '
        xmlNde1 = xmlDoc.SelectSingleNode("//PLC/Amount")


        If Not xmlNde1 Is Nothing Then
            ' Temp holds the Val result as text, which is parsed again below. An Amount of "3"
            ' becomes 3. If Amount is missing, PLC_Count keeps its previous value.
            Temp = Val(xmlNde1.Attributes("Value").Value)
            PLC_Count = Val(Temp)
        End If

        xmlNde1 = xmlDoc.SelectSingleNode("//PLC/Data")

        If Not xmlNde1 Is Nothing Then
            If PLC_Count > 0 Then
                ' The buffer holds 16 values per row. With PLC_Count = 3 it has 48 slots, indexed
                ' 0 to 47.
                Dim TmpValue(PLC_Count * 16 - 1) As Byte
                i = 0
                For Each xmlNode As Xml.XmlNode In xmlNde1.ChildNodes '遍历节点下的子节点 
                    xmlNde4 = xmlNode
                    Temp = Val(xmlNde4.Attributes("Value").Value)
                    ' Children beyond the buffer length are skipped. If there are fewer children,
                    ' the remaining slots stay 0 and those rows load as zeros.
                    If i = TmpValue.Length Or i > TmpValue.Length Then Exit For
                    ' Val returns a Double that is narrowed to Byte here. A value above 255 or
                    ' below 0 throws, which LoadFile catches and turns into False.
                    TmpValue(i) = Val(Temp)
                    i += 1
                Next

                ' This unflattens in row order, the inverse of the save layout. Row j, column k
                ' comes from index j × 16 + k, so j = 2, k = 3 reads index 35.
                For j = 0 To PLC_Count - 1
                    For k = 0 To 15
                        PLC_Logic_Data(j, k) = TmpValue(j * 16 + k)
                    Next

                Next
            End If
        End If


    End Sub

    ''' <summary>
    ''' Fills one block from the first document element with the block's Name, assigning Value
    ''' attributes to ConfigList entries in child order. A missing element leaves the block
    ''' unchanged. Extra children are ignored, and missing trailing children leave the remaining
    ''' entries as they were.
    ''' </summary>
    Private Sub LoadBigConfig(ByRef BigCon As BigConfig, ByVal xmlDoc As XmlDocument)
        Dim i As Integer = 0
        Dim xmlNde1 As Xml.XmlNode
        Dim xmlNde2 As Xml.XmlNode

        xmlNde1 = xmlDoc.SelectSingleNode("//" & BigCon.Name)

        If xmlNde1 Is Nothing Then
            Exit Sub
        End If

        For Each xmlNode As Xml.XmlNode In xmlNde1.ChildNodes '遍历节点下的子节点 
            xmlNde2 = xmlNode
            ' This stops once every list entry is filled. A file with more children than entries
            ' cannot index past the end.
            If i > BigCon.ConfigList.Count - 1 Then Exit For
            ' Values go through Val, so a non-numeric attribute stores 0. A child without a Value
            ' attribute throws, and LoadFile returns False.
            BigCon.ConfigList(i).IndataValue = Val(xmlNde2.Attributes("Value").Value)

            i += 1
        Next

    End Sub


    ''' <summary>
    ''' The base class's cycle runs before this model's block cycle on every call, and that order is
    ''' kept here.
    ''' </summary>
    Public Overrides Sub Main_Cycle()
        MyBase.Main_Cycle()
        Main_BigCycle()
    End Sub

    ''' <summary>
    ''' Reads five-character numeric fields from tempStr into BigConfig_1000 and BigConfig_1100,
    ''' then saves all current blocks to the first unused numbered ".hgm" name next to Filename. Any
    ''' exception, including one raised inside SaveFile, gives False.
    ''' </summary>
    Overrides Function ConvertConfigFile(ByVal Filename As String, ByVal tempStr As String) As Boolean
        Try
            Dim i As Integer
            Dim Stemp As String
            'Bignum1104
            For i = 0 To BigConfig_1000.ConfigList.Count - 1
                ' Mid is 1-based and the fields start at character 11. Entry 0 is characters 11 to
                ' 15 and entry 1 is 16 to 20. A field past the end of tempStr reads as "" and
                ' stores 0.
                BigConfig_1000.ConfigList(i).IndataValue = Val(Mid(tempStr, i * 5 + 11, 5))
            Next

            For i = 0 To BigConfig_1100.ConfigList.Count - 1
                ' Block 1100 starts at field 110. Its entry 0 reads characters 561 to 565, so it
                ' does not overlap block 1000 as long as that block has no more than 110 entries.
                BigConfig_1100.ConfigList(i).IndataValue = Val(Mid(tempStr, (i + 110) * 5 + 11, 5))
            Next

            ' This drops the last four characters, assumed to be the extension, so "data.txt"
            ' becomes "data". A Filename shorter than four characters makes Mid throw, and the
            ' Catch returns False.
            Stemp = Mid(Filename, 1, Filename.Length - 4)

            ' This picks the first missing suffix. If "data_1.hgm" and "data_2.hgm" exist, i stops
            ' at 3.
            For i = 1 To 200000000
                If Not System.IO.File.Exists(Stemp & "_" & i & ".hgm") Then Exit For
            Next

            ' SaveFile writes every block with its current values, not only the two filled here.
            ' It also toggles the open form, so a form must be shown.
            If SaveFile(Stemp & "_" & i & ".hgm") = True Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Return False
        End Try
    End Function


End Class
