' Drives the configuration tool for one controller model: it builds a navigation tree in three
' languages, opens one page per selected node inside Frm_MDI, and moves the BigConfig_* blocks and
' PLC arrays between memory and an indented XML file with the .hgm extension. The node keys set in
' LoadTree are the strings TreeViewEvents switches on, so the two must change together. SaveFile
' and LoadFile share one element layout, and both toggle fr.Enabled around ReadValueFlag, so fr
' must be set before either runs. ConvertConfigFile parses fixed-width text into two blocks, then
' reuses SaveFile to write a numbered copy.
Imports System.Xml
Imports NorleNix

''' <summary>
''' Specializes Common for this model by overriding its tree, node-selection, save, load, main-cycle
''' and conversion hooks; the class body declares no fields, so every block, PLC array and flag it
''' touches is defined outside it.
''' </summary>
Public Class HGM9530N
    Inherits Common
    ''' <summary>
    ''' Sets up state in a fixed order: names first, then the initial values, PLC data and sensor
    ''' curve points, then the password flags and Unicode read mode, and last a font dictionary
    ''' build on a separate thread. Passing ifSetContrName = False keeps the current ContrConfigName
    ''' but still sets ContrMonitorName.
    ''' </summary>
    Public Sub New(ByVal _Name As String, Optional ByVal ifSetContrName As Boolean = True)
        If ifSetContrName Then ContrConfigName = _Name
        ContrMonitorName = _Name
        ' The three initializers run in this order and finish before the constructor returns, so
        ' they have all run before any page can be opened from the tree.
        Initvalue_9530N.SetInitvalue()
        InitPLC()
        Mod_SersorPoint.Initial_CurvePoint()
        ' The password starts empty and IFWriteContrPassword starts False, so a file saved before
        ' either is changed writes 0 for IFWriteContrPassword.
        TempContrPassword = ""
        IFWriteContrPassword = False
        ComCmd.ReadUnicode = True
        ' initDic runs on a new thread that is never joined, so the constructor can return while
        ' the dictionary is still being built; code reading it right after construction cannot
        ' assume it is complete. A thread created this way is a foreground thread, so it keeps the
        ' process alive until initDic returns.
        Dim t As New Threading.Thread(AddressOf FontDic.initDic)
        t.Start()
    End Sub

#Region "设置树形目录"
    ''' <summary>
    ''' Rebuilds the tree from scratch for the current Language, with one branch for CN, one for TW
    ''' and English for any other value. All three branches add the same keys in the same order and
    ''' differ only in display text; TreeViewEvents matches those keys, so adding or renaming a node
    ''' means editing all three branches and its Select Case.
    ''' </summary>
    Public Overrides Sub LoadTree(ByRef TV As System.Windows.Forms.TreeView)
        ' InitPLCAlarmStr runs at the start of every rebuild, before the old nodes are cleared.
        InitPLCAlarmStr()
        TV.Nodes.Clear()
        ' BeginUpdate suppresses redrawing while the many Add calls below run; the matching
        ' EndUpdate after the Select Case repaints the tree once.
        TV.BeginUpdate()
        Select Case Language
            Case _Language.CN
                ' Nodes.Add(key, text) stores the key as the node's Name, which is what
                ' TV.Nodes("Config") on the next line looks up and what e.Node.Name returns in
                ' TreeViewEvents.
                TV.Nodes.Add("Config", "模块配置")
                With TV.Nodes("Config").Nodes
                    .Add("Module", "模块设置")
                    ' The With target is the new group node's child collection, so the nested .Add
                    ' calls create children of "Mains", not siblings of it.
                    With .Add("Mains", "市电设置").Nodes
                        .Add("MainsOptions", "市电选项")
                        .Add("MainsVoltage", "市电电压")
                        .Add("MainsFrequency", "市电频率")
                        .Add("MainsCurrent", "市电功率")
                        .Add("MainsDecoupling", "市电解列")
                    End With
                    .Add("Timer", "定时器设置")
                    With .Add("Engine", "发动机设置").Nodes
                        .Add("EngineOptions", "发动机选项")
                        .Add("EngineBatteryVoltage", "发动机电池")
                        .Add("EngineRevolvingSpeed", "发动机转速")
                    End With
                    With .Add("Gens", "发电机设置").Nodes
                        .Add("GensOptions", "发电机选项")
                        .Add("GensVoltage", "发电机电压")
                        .Add("GensFrequency", "发电机频率")
                        .Add("GensCurrent", "发电机电流")
                        .Add("GensPower", "发电机功率")
                    End With
                    .Add("Switch", "开关设置")
                    With .Add("Sensor", "模拟传感器设置").Nodes
                        .Add("TemperatureSensor", "温度传感器")
                        .Add("OilPressureSensor", "油压传感器")
                        .Add("LevelSensor", "燃油位传感器")
                        .Add("Programmable1", "可编程传感器1")
                        .Add("Programmable2", "可编程传感器2")
                    End With
                    .Add("Input", "开关量输入口设置")
                    With .Add("Output", "开关量输出口设置").Nodes
                        .Add("OutputOptions", "开关量输出口设置")
                        .Add("Output1", "自定义时间段输出1")
                        .Add("Output2", "自定义时间段输出2")
                        .Add("Output3", "自定义时间段输出3")
                        .Add("Output4", "自定义时间段输出4")
                        .Add("Output5", "自定义时间段输出5")
                        .Add("Output6", "自定义时间段输出6")
                        .Add("Output1_2", "自定义组合输出1-2")
                        .Add("Output3_4", "自定义组合输出3-4")
                        .Add("Output5_6", "自定义组合输出5-6")
                    End With
                    .Add("Scheduled Run", "定时开机设置")
                    .Add("Scheduled Not Run", "定时不开机设置")
                    .Add("Maintenance", "维护设置")
                    With .Add("Optional", "选择性配置").Nodes
                        .Add("Optional1", "配置1")
                        .Add("Optional2", "配置2")
                        .Add("Optional3", "配置3")
                    End With
                    With .Add("Sync", "同步设置").Nodes
                        .Add("AutoSync", "自动同步")
                        .Add("SyncCheck", "同步检测")
                        .Add("MultiSet", "多机同步")
                        .Add("LoadSheddingControl", "非重要负载设置")
                        .Add("DummyLoad", "虚假负载")
                        .Add("HeavyLoad", "重载设置")
                    End With
                    With .Add("SyncCalibration", "同步校准").Nodes
                        .Add("MSC", "多机通讯")
                        .Add("SyncControl", "同步控制")
                        .Add("LoadControl", "负载控制")
                        .Add("LoadLevels", "负载大小")
                        .Add("GOV_AVR", "GOV/AVR")
                    End With
                    ' Here the With target is the "Expansion" node itself rather than its Nodes
                    ' collection, which is why its children are added through explicit .Nodes.Add
                    ' calls.
                    With .Add("Expansion", "扩展模块")
                        .Nodes.Add("ExpInput1-8", "扩展DIN16(1-8)")
                        .Nodes.Add("ExpInput9-16", "扩展DIN16(9-16)")
                        .Nodes.Add("ExpOutput1-16", "扩展DOUT16(1-16)")
                        With .Nodes.Add("AIN8", "扩展AIN8").Nodes
                            .Add("AIN8_Basic", "基本设置")
                            .Add("AIN8_Sensor1", "可编程传感器1")
                            .Add("AIN8_Sensor2", "可编程传感器2")
                            .Add("AIN8_Sensor3", "可编程传感器3")
                            .Add("AIN8_Sensor4", "可编程传感器4")
                            .Add("AIN8_Sensor5", "可编程传感器5")
                            .Add("AIN8_Sensor6", "可编程传感器6")
                            .Add("AIN8_Sensor7", "可编程传感器7")
                            .Add("AIN8_Sensor8", "可编程传感器8")
                        End With
                        With .Nodes.Add("AIN24_1", "扩展AIN24 1").Nodes
                            .Add("AIN24_1_Basic", "基本设置")
                            ' Both AIN24 groups number their sensors 15 to 24; the prefixes
                            ' AIN24_1_ and AIN24_2_ keep the keys distinct while the visible text
                            ' is the same in both groups.
                            .Add("AIN24_1_Sensor15", "可编程传感器15")
                            .Add("AIN24_1_Sensor16", "可编程传感器16")
                            .Add("AIN24_1_Sensor17", "可编程传感器17")
                            .Add("AIN24_1_Sensor18", "可编程传感器18")
                            .Add("AIN24_1_Sensor19", "可编程传感器19")
                            .Add("AIN24_1_Sensor20", "可编程传感器20")
                            .Add("AIN24_1_Sensor21", "可编程传感器21")
                            .Add("AIN24_1_Sensor22", "可编程传感器22")
                            .Add("AIN24_1_Sensor23", "可编程传感器23")
                            .Add("AIN24_1_Sensor24", "可编程传感器24")
                        End With
                        With .Nodes.Add("AIN24_2", "扩展AIN24 2").Nodes
                            .Add("AIN24_2_Basic", "基本设置")
                            .Add("AIN24_2_Sensor15", "可编程传感器15")
                            .Add("AIN24_2_Sensor16", "可编程传感器16")
                            .Add("AIN24_2_Sensor17", "可编程传感器17")
                            .Add("AIN24_2_Sensor18", "可编程传感器18")
                            .Add("AIN24_2_Sensor19", "可编程传感器19")
                            .Add("AIN24_2_Sensor20", "可编程传感器20")
                            .Add("AIN24_2_Sensor21", "可编程传感器21")
                            .Add("AIN24_2_Sensor22", "可编程传感器22")
                            .Add("AIN24_2_Sensor23", "可编程传感器23")
                            .Add("AIN24_2_Sensor24", "可编程传感器24")
                        End With
                    End With
                    ' "PLC" is the last child of Config; TreeViewEvents maps it to Frm_PLC instead
                    ' of constructing a new page.
                    .Add("PLC", "PLC")

                End With
                ' Each language branch adds exactly three roots in the order Config, Monitor,
                ' Adjust, and the index-based Expand calls after EndUpdate rely on that order.
                TV.Nodes.Add("Monitor", "模块监控")
                With TV.Nodes("Monitor").Nodes
                    .Add("GenStatus", "发电机组状态")
                    .Add("Control", "远程控制")
                    .Add("Electricity Display", "数据显示1")
                    .Add("Electricity Display2", "数据显示2")
                    .Add("ExpansionMonitor", "扩展DIN16/DOUT16")
                    .Add("AIN8_Monitor", "扩展AIN8模块")
                    .Add("AIN24_Monitor", "扩展AIN24模块")
                    .Add("EventLog", "历史记录")
                    .Add("DataAnalysis", "数据分析")
                End With
                TV.Nodes.Add("Adjust", "数据校准")
                With TV.Nodes("Adjust").Nodes
                    .Add("TimeAdjust", "日期/时间及累计数据")
                End With

            Case _Language.TW
                ' Same structure and keys as the CN branch, with only the display text changed.
                TV.Nodes.Add("Config", "模塊配置")
                With TV.Nodes("Config").Nodes
                    .Add("Module", "模塊設置")
                    With .Add("Mains", "市電設置").Nodes
                        .Add("MainsOptions", "市電選項")
                        .Add("MainsVoltage", "市電電壓")
                        .Add("MainsFrequency", "市電頻率")
                        .Add("MainsCurrent", "市電功率")
                        .Add("MainsDecoupling", "市電解列")
                    End With
                    .Add("Timer", "定時器設置")
                    With .Add("Engine", "發動機設置").Nodes
                        .Add("EngineOptions", "發動機選項")
                        .Add("EngineBatteryVoltage", "發動機電池")
                        .Add("EngineRevolvingSpeed", "發動機轉速")
                    End With
                    With .Add("Gens", "發電機設置").Nodes
                        .Add("GensOptions", "發電機選項")
                        .Add("GensVoltage", "發電機電壓")
                        .Add("GensFrequency", "發電機頻率")
                        .Add("GensCurrent", "發電機電流")
                        .Add("GensPower", "發電機功率")
                    End With
                    .Add("Switch", "開關設置")
                    With .Add("Sensor", "模擬傳感器設置").Nodes
                        .Add("TemperatureSensor", "溫度傳感器")
                        .Add("OilPressureSensor", "油壓傳感器")
                        .Add("LevelSensor", "燃油位傳感器")
                        .Add("Programmable1", "可編程傳感器1")
                        .Add("Programmable2", "可編程傳感器2")
                    End With
                    .Add("Input", "開關量輸入口設置")
                    With .Add("Output", "開關量輸出口設置").Nodes
                        .Add("OutputOptions", "開關量輸出口設置")
                        .Add("Output1", "自定義時間段輸出1")
                        .Add("Output2", "自定義時間段輸出2")
                        .Add("Output3", "自定義時間段輸出3")
                        .Add("Output4", "自定義時間段輸出4")
                        .Add("Output5", "自定義時間段輸出5")
                        .Add("Output6", "自定義時間段輸出6")
                        .Add("Output1_2", "自定義組合輸出1-2")
                        .Add("Output3_4", "自定義組合輸出3-4")
                        .Add("Output5_6", "自定義組合輸出5-6")
                    End With
                    .Add("Scheduled Run", "定時開機設置")
                    .Add("Scheduled Not Run", "定時不開機設置")
                    .Add("Maintenance", "維護設置")
                    With .Add("Optional", "選擇性配置").Nodes
                        .Add("Optional1", "配置1")
                        .Add("Optional2", "配置2")
                        .Add("Optional3", "配置3")
                    End With
                    With .Add("Sync", "同步設置").Nodes
                        .Add("AutoSync", "自動同步")
                        .Add("SyncCheck", "同步檢測")
                        .Add("MultiSet", "多機同步")
                        .Add("LoadSheddingControl", "非重要負載設置")
                        .Add("DummyLoad", "虛假負載")
                        .Add("HeavyLoad", "重載設置")
                    End With
                    With .Add("SyncCalibration", "同步校準").Nodes
                        .Add("MSC", "多機通訊")
                        .Add("SyncControl", "同步控制")
                        .Add("LoadControl", "負載控制")
                        .Add("LoadLevels", "負載大小")
                        .Add("GOV_AVR", "GOV/AVR")
                    End With
                    With .Add("Expansion", "擴展模塊")
                        .Nodes.Add("ExpInput1-8", "擴展DIN16(1-8)")
                        .Nodes.Add("ExpInput9-16", "擴展DIN16(9-16)")
                        .Nodes.Add("ExpOutput1-16", "擴展DOUT16(1-16)")
                        With .Nodes.Add("AIN8", "擴展AIN8").Nodes
                            .Add("AIN8_Basic", "基本設置")
                            .Add("AIN8_Sensor1", "可編程傳感器1")
                            .Add("AIN8_Sensor2", "可編程傳感器2")
                            .Add("AIN8_Sensor3", "可編程傳感器3")
                            .Add("AIN8_Sensor4", "可編程傳感器4")
                            .Add("AIN8_Sensor5", "可編程傳感器5")
                            .Add("AIN8_Sensor6", "可編程傳感器6")
                            .Add("AIN8_Sensor7", "可編程傳感器7")
                            .Add("AIN8_Sensor8", "可編程傳感器8")
                        End With
                        With .Nodes.Add("AIN24_1", "擴展AIN24 1").Nodes
                            .Add("AIN24_1_Basic", "基本設置")
                            .Add("AIN24_1_Sensor15", "可編程傳感器15")
                            .Add("AIN24_1_Sensor16", "可編程傳感器16")
                            .Add("AIN24_1_Sensor17", "可編程傳感器17")
                            .Add("AIN24_1_Sensor18", "可編程傳感器18")
                            .Add("AIN24_1_Sensor19", "可編程傳感器19")
                            .Add("AIN24_1_Sensor20", "可編程傳感器20")
                            .Add("AIN24_1_Sensor21", "可編程傳感器21")
                            .Add("AIN24_1_Sensor22", "可編程傳感器22")
                            .Add("AIN24_1_Sensor23", "可編程傳感器23")
                            .Add("AIN24_1_Sensor24", "可編程傳感器24")
                        End With
                        With .Nodes.Add("AIN24_2", "擴展AIN24 2").Nodes
                            .Add("AIN24_2_Basic", "基本設置")
                            .Add("AIN24_2_Sensor15", "可編程傳感器15")
                            .Add("AIN24_2_Sensor16", "可編程傳感器16")
                            .Add("AIN24_2_Sensor17", "可編程傳感器17")
                            .Add("AIN24_2_Sensor18", "可編程傳感器18")
                            .Add("AIN24_2_Sensor19", "可編程傳感器19")
                            .Add("AIN24_2_Sensor20", "可編程傳感器20")
                            .Add("AIN24_2_Sensor21", "可編程傳感器21")
                            .Add("AIN24_2_Sensor22", "可編程傳感器22")
                            .Add("AIN24_2_Sensor23", "可編程傳感器23")
                            .Add("AIN24_2_Sensor24", "可編程傳感器24")
                        End With
                    End With
                    .Add("PLC", "PLC")
                End With
                TV.Nodes.Add("Monitor", "模塊監控")
                With TV.Nodes("Monitor").Nodes
                    .Add("GenStatus", "發電機組狀態")
                    .Add("Control", "遠程控制")
                    .Add("Electricity Display", "數據顯示1")
                    .Add("Electricity Display2", "數據顯示2")
                    .Add("ExpansionMonitor", "擴展DIN16/DOUT16")
                    .Add("AIN8_Monitor", "擴展AIN8模塊")
                    .Add("AIN24_Monitor", "擴展AIN24模塊")
                    .Add("EventLog", "歷史記錄")
                    .Add("DataAnalysis", "數據分析")
                End With
                TV.Nodes.Add("Adjust", "數據校準")
                With TV.Nodes("Adjust").Nodes
                    .Add("TimeAdjust", "日期/時間及累計數據")
                End With

            ' Any Language value other than CN and TW ends up here and gets English text under the
            ' same keys.
            Case Else
                TV.Nodes.Add("Config", "Module")
                With TV.Nodes("Config").Nodes
                    .Add("Module", "Module Settings")
                    With .Add("Mains", "Mains").Nodes
                        .Add("MainsOptions", "Mains Options")
                        .Add("MainsVoltage", "Mains Voltage")
                        .Add("MainsFrequency", "Mains Frequency")
                        .Add("MainsCurrent", "Mains Power")
                        .Add("MainsDecoupling", "Mains Decoupling")
                    End With
                    .Add("Timer", "Timers")
                    With .Add("Engine", "Engine").Nodes
                        .Add("EngineOptions", "Engine Options")
                        .Add("EngineBatteryVoltage", "Battery Voltage")
                        .Add("EngineRevolvingSpeed", "Speed Setting")
                    End With
                    With .Add("Gens", "Generator").Nodes
                        .Add("GensOptions", "Gen Options")
                        .Add("GensVoltage", "Gen Voltage")
                        .Add("GensFrequency", "Gen Frequency")
                        .Add("GensCurrent", "Gens Current")
                        .Add("GensPower", "Gens Power")
                    End With
                    .Add("Switch", "Switch")
                    With .Add("Sensor", "Sensor").Nodes
                        .Add("TemperatureSensor", "Temperature Sensor")
                        .Add("OilPressureSensor", "Oil Pressure Sensor")
                        .Add("LevelSensor", "Fuel Level Sensor")
                        .Add("Programmable1", "Flexible Sensor 1")
                        .Add("Programmable2", "Flexible Sensor 2")
                    End With
                    .Add("Input", "Digital Input")
                    With .Add("Output", "Digital Output").Nodes
                        .Add("OutputOptions", "Relay Outputs")
                        .Add("Output1", "Custom Period 1")
                        .Add("Output2", "Custom Period 2")
                        .Add("Output3", "Custom Period 3")
                        .Add("Output4", "Custom Period 4")
                        .Add("Output5", "Custom Period 5")
                        .Add("Output6", "Custom Period 6")
                        .Add("Output1_2", "Custom Combined 1-2")
                        .Add("Output3_4", "Custom Combined 3-4")
                        .Add("Output5_6", "Custom Combined 5-6")
                    End With
                    .Add("Scheduled Run", "Scheduled Run")
                    .Add("Scheduled Not Run", "Scheduled Not Run")
                    .Add("Maintenance", "Maintenance")
                    With .Add("Optional", "Alternative Config").Nodes
                        .Add("Optional1", "Alternative Configeration 1")
                        .Add("Optional2", "Alternative Configeration 2")
                        .Add("Optional3", "Alternative Configeration 3")
                    End With
                    With .Add("Sync", "Sync").Nodes
                        .Add("AutoSync", "Auto Sync")
                        .Add("SyncCheck", "Check Sync")
                        .Add("MultiSet", "Multi Sync")
                        .Add("LoadSheddingControl", "Load Shedding Control")
                        .Add("DummyLoad", "Dummy Load")
                        .Add("HeavyLoad", "Heavy Load")
                    End With
                    With .Add("SyncCalibration", "Sync Calibration").Nodes
                        .Add("MSC", "MSC")
                        .Add("SyncControl", "Sync Control")
                        .Add("LoadControl", "Load Control")
                        .Add("LoadLevels", "Load Levels")
                        .Add("GOV_AVR", "GOV/AVR")
                    End With
                    With .Add("Expansion", "Expansion")
                        .Nodes.Add("ExpInput1-8", "Expansion DIN16(1-8)")
                        .Nodes.Add("ExpInput9-16", "Expansion DIN16(9-16)")
                        .Nodes.Add("ExpOutput1-16", "Expansion DOUT16(1-16)")
                        With .Nodes.Add("AIN8", "Expansion AIN8").Nodes
                            .Add("AIN8_Basic", "Basic Settings")
                            .Add("AIN8_Sensor1", "Flexible Sensor 1")
                            .Add("AIN8_Sensor2", "Flexible Sensor 2")
                            .Add("AIN8_Sensor3", "Flexible Sensor 3")
                            .Add("AIN8_Sensor4", "Flexible Sensor 4")
                            .Add("AIN8_Sensor5", "Flexible Sensor 5")
                            .Add("AIN8_Sensor6", "Flexible Sensor 6")
                            .Add("AIN8_Sensor7", "Flexible Sensor 7")
                            .Add("AIN8_Sensor8", "Flexible Sensor 8")
                        End With
                        With .Nodes.Add("AIN24_1", "Expansion AIN24 1").Nodes
                            .Add("AIN24_1_Basic", "Basic Settings")
                            .Add("AIN24_1_Sensor15", "Flexible Sensor 15")
                            .Add("AIN24_1_Sensor16", "Flexible Sensor 16")
                            .Add("AIN24_1_Sensor17", "Flexible Sensor 17")
                            .Add("AIN24_1_Sensor18", "Flexible Sensor 18")
                            .Add("AIN24_1_Sensor19", "Flexible Sensor 19")
                            .Add("AIN24_1_Sensor20", "Flexible Sensor 20")
                            .Add("AIN24_1_Sensor21", "Flexible Sensor 21")
                            .Add("AIN24_1_Sensor22", "Flexible Sensor 22")
                            .Add("AIN24_1_Sensor23", "Flexible Sensor 23")
                            .Add("AIN24_1_Sensor24", "Flexible Sensor 24")
                        End With
                        With .Nodes.Add("AIN24_2", "Expansion AIN24 2").Nodes
                            .Add("AIN24_2_Basic", "Basic Settings")
                            .Add("AIN24_2_Sensor15", "Flexible Sensor 15")
                            .Add("AIN24_2_Sensor16", "Flexible Sensor 16")
                            .Add("AIN24_2_Sensor17", "Flexible Sensor 17")
                            .Add("AIN24_2_Sensor18", "Flexible Sensor 18")
                            .Add("AIN24_2_Sensor19", "Flexible Sensor 19")
                            .Add("AIN24_2_Sensor20", "Flexible Sensor 20")
                            .Add("AIN24_2_Sensor21", "Flexible Sensor 21")
                            .Add("AIN24_2_Sensor22", "Flexible Sensor 22")
                            .Add("AIN24_2_Sensor23", "Flexible Sensor 23")
                            .Add("AIN24_2_Sensor24", "Flexible Sensor 24")
                        End With
                    End With
                    .Add("PLC", "PLC")
                End With
                TV.Nodes.Add("Monitor", "Module Monitoring")
                With TV.Nodes("Monitor").Nodes
                    .Add("GenStatus", "Generator Status")
                    .Add("Control", "Control")
                    .Add("Electricity Display", "Data Display 1")
                    .Add("Electricity Display2", "Data Display 2")
                    .Add("ExpansionMonitor", "Expansion DIN16/DOUT16")
                    .Add("AIN8_Monitor", "Expansion AIN8")
                    .Add("AIN24_Monitor", "Expansion AIN24")
                    .Add("EventLog", "Event Log")
                    .Add("DataAnalysis", "Data Analysis")
                End With
                TV.Nodes.Add("Adjust", "Module Calibrate")
                With TV.Nodes("Adjust").Nodes
                    .Add("TimeAdjust", "Date/Time and Accumulation")
                End With
        End Select
        TV.EndUpdate()
        ' Indexes 0, 1 and 2 are the Config, Monitor and Adjust roots; inserting another root
        ' ahead of them would shift which nodes get expanded.
        TV.Nodes(0).Expand()
        TV.Nodes(1).Expand()
        TV.Nodes(2).Expand()
        ' After every rebuild the Config root is left as the selected node.
        TV.SelectedNode = TV.Nodes(0)
    End Sub
#End Region

#Region "键入树形选项菜单"
    ''' <summary>
    ''' Handles a node selection. It closes whatever fr held, refreshes the output and PLC-editor
    ''' hooks, and maps e.Node.Name to a new page, first setting any selector fields that page
    ''' needs. It then titles the page and shows it maximized inside Frm_MDI. A group key opens the
    ''' same page as its first child; a key with no case leaves fr Nothing, so only the title label
    ''' changes.
    ''' </summary>
    Public Overrides Sub TreeViewEvents(ByVal e As System.Windows.Forms.TreeViewEventArgs)
        ' nameTab stays empty except on expansion sensor nodes, where it becomes the parent
        ' group's text in parentheses.
        Dim nameTab As String = ""
        ' The value left in fr by the previous selection is closed before fr is reassigned, so
        ' pages opened here do not pile up inside the MDI window.
        If Not fr Is Nothing Then fr.Close()
        ' Frm_Out_Delay_User (HGM9500N) serves several models: it works on this model's output block.
        Frm_Out_Delay_User.OutputConfig = BigConfig_Output
        ' ReadValueFlagOf is a delegate, so the form gets ReadValueFlag as it is when it calls it,
        ' not as it is now; the PLC host delegates that follow likewise read and write
        ' PLC_Logic_Data, PLC_Count and ReadValueFlag at call time, so later loads are visible to
        ' the editor.
        Frm_Out_Delay_User.ReadValueFlagOf = Function() ReadValueFlag
        ' The shared ladder editor (HGM9800N) shows this model's PLC program.
        HGM9800N.Frm_PLC.Host = New HGM9800N.PLC_Host With {.GetLogic = Function() PLC_Logic_Data, .SetLogic = Sub(v) PLC_Logic_Data = v, _
            .GetCount = Function() PLC_Count, .SetCount = Sub(v) PLC_Count = v, .ReadFlag = Function() ReadValueFlag}
        ' Matching is on the node key, never on the translated text, so one set of cases serves
        ' every language.
        Select Case e.Node.Name
            ' A group key is listed together with its first child's key throughout this Select
            ' Case, so selecting "Config" opens the same page as "Module".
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
                fr = New Frm_Engine_Volt
            Case "EngineRevolvingSpeed"
                fr = New Frm_Engine_Speed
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
            Case "Switch" 'Switch
                fr = New Frm_Switch
            ' SensorType is assigned before the page is constructed, so it already holds
            ' NormalSensor if that page's construction or load code reads it; the other built-in
            ' sensor nodes below do the same.
            Case "Sensor", "TemperatureSensor"
                SensorType = _SensorType.NormalSensor
                fr = New Frm_TemperatureSensor
            Case "OilPressureSensor"
                SensorType = _SensorType.NormalSensor
                fr = New Frm_PressureSensor
            Case "LevelSensor"
                SensorType = _SensorType.NormalSensor
                fr = New Frm_LevelSensor
            Case "Programmable1"
                SensorType = _SensorType.NormalSensor
                fr = New Frm_Programmable1
            Case "Programmable2"
                SensorType = _SensorType.NormalSensor
                fr = New Frm_Programmable2
            Case "Input"
                fr = New Frm_Input
            Case "Output", "OutputOptions"
                fr = New Frm_Output
            Case "Output1"
                ' The six custom-period nodes share Frm_Out_Delay_User and differ only in the
                ' digit written into Label16: "1" for Output1 through "6" for Output6, set before
                ' the page is shown.
                Dim t As Frm_Out_Delay_User = New Frm_Out_Delay_User
                t.Label16.Text = "1"
                fr = t
            Case "Output2"
                Dim t As Frm_Out_Delay_User = New Frm_Out_Delay_User
                t.Label16.Text = "2"
                fr = t
            Case "Output3"
                Dim t As Frm_Out_Delay_User = New Frm_Out_Delay_User
                t.Label16.Text = "3"
                fr = t
            Case "Output4"
                Dim t As Frm_Out_Delay_User = New Frm_Out_Delay_User
                t.Label16.Text = "4"
                fr = t
            Case "Output5"
                Dim t As Frm_Out_Delay_User = New Frm_Out_Delay_User
                t.Label16.Text = "5"
                fr = t
            Case "Output6"
                Dim t As Frm_Out_Delay_User = New Frm_Out_Delay_User
                t.Label16.Text = "6"
                fr = t
            Case "Output1_2"
                ' The combined-output pages get baseIndex 1, 2 and 3 for the pairs 1-2, 3-4 and
                ' 5-6, so Output5_6 gives 6 / 2 = 3.
                Dim t As Frm_Out_Relay_Com = New Frm_Out_Relay_Com
                t.baseIndex = 1
                fr = t
            Case "Output3_4"
                Dim t As Frm_Out_Relay_Com = New Frm_Out_Relay_Com
                t.baseIndex = 2
                fr = t
            Case "Output5_6"
                Dim t As Frm_Out_Relay_Com = New Frm_Out_Relay_Com
                t.baseIndex = 3
                fr = t
            Case "Scheduled Run"
                fr = New Frm_Start
            Case "Scheduled Not Run"
                fr = New Frm_Stop
            Case "Maintenance"
                fr = New Frm_Maintenance
            Case "Monitor", "GenStatus"
                fr = New Frm_GenStatus
            Case "Optional", "Optional1"
                ' indexInt is zero-based, unlike baseIndex above: Optional1 gives 0, Optional2
                ' gives 1 and Optional3 gives 2.
                Dim t As Frm_Config = New Frm_Config
                t.indexInt = 0
                fr = t
            Case "Optional2"
                Dim t As Frm_Config = New Frm_Config
                t.indexInt = 1
                fr = t
            Case "Optional3"
                Dim t As Frm_Config = New Frm_Config
                t.indexInt = 2
                fr = t
            Case "Sync", "AutoSync"
                fr = New Frm_1AutoSync
            Case "SyncCheck"
                fr = New Frm_2SyncCheck
            Case "MultiSet"
                fr = New Frm_3MultiSet
            Case "LoadSheddingControl"
                fr = New Frm_4LoadShedding
            Case "DummyLoad"
                fr = New Frm_5DummyLoad
            Case "HeavyLoad"
                fr = New Frm_6HeavyLoad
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
            Case "Expansion", "ExpInput1-8"
                fr = New Frm_EXPInput1_8
            Case "ExpInput9-16"
                fr = New Frm_EXPInput9_16
            Case "ExpOutput1-16"
                fr = New Frm_EXPOutput
            Case "AIN8", "AIN8_Basic"
                fr = New Frm_AIN8_Basic
            Case "AIN8_Sensor1"
                ' The eight AIN8 sensor nodes share Frm_EXPSensor. SensorType picks the AIN8
                ' family and FlexSensor8 the channel, and both are set before New so they hold
                ' this node's values by the time the page is created.
                SensorType = _SensorType.EXPAIN8
                FlexSensor8 = _FlexibleSensor_Num8.扩展AIN8可编程传感器1
                ' The parent's display text becomes a title suffix; in English, AIN8_Sensor3
                ' yields "Flexible Sensor 3(Expansion AIN8)" on both TopLable and the page.
                nameTab = "(" & e.Node.Parent.Text & ")"
                fr = New Frm_EXPSensor
            Case "AIN8_Sensor2"
                SensorType = _SensorType.EXPAIN8
                FlexSensor8 = _FlexibleSensor_Num8.扩展AIN8可编程传感器2
                nameTab = "(" & e.Node.Parent.Text & ")"
                fr = New Frm_EXPSensor
            Case "AIN8_Sensor3"
                SensorType = _SensorType.EXPAIN8
                FlexSensor8 = _FlexibleSensor_Num8.扩展AIN8可编程传感器3
                nameTab = "(" & e.Node.Parent.Text & ")"
                fr = New Frm_EXPSensor
            Case "AIN8_Sensor4"
                SensorType = _SensorType.EXPAIN8
                FlexSensor8 = _FlexibleSensor_Num8.扩展AIN8可编程传感器4
                nameTab = "(" & e.Node.Parent.Text & ")"
                fr = New Frm_EXPSensor
            Case "AIN8_Sensor5"
                SensorType = _SensorType.EXPAIN8
                FlexSensor8 = _FlexibleSensor_Num8.扩展AIN8可编程传感器5
                nameTab = "(" & e.Node.Parent.Text & ")"
                fr = New Frm_EXPSensor
            Case "AIN8_Sensor6"
                SensorType = _SensorType.EXPAIN8
                FlexSensor8 = _FlexibleSensor_Num8.扩展AIN8可编程传感器6
                nameTab = "(" & e.Node.Parent.Text & ")"
                fr = New Frm_EXPSensor
            Case "AIN8_Sensor7"
                SensorType = _SensorType.EXPAIN8
                FlexSensor8 = _FlexibleSensor_Num8.扩展AIN8可编程传感器7
                nameTab = "(" & e.Node.Parent.Text & ")"
                fr = New Frm_EXPSensor
            Case "AIN8_Sensor8"
                SensorType = _SensorType.EXPAIN8
                FlexSensor8 = _FlexibleSensor_Num8.扩展AIN8可编程传感器8
                nameTab = "(" & e.Node.Parent.Text & ")"
                fr = New Frm_EXPSensor
            Case "AIN24_1", "AIN24_1_Basic"
                fr = New Frm_AIN24_1_Basic
            Case "AIN24_1_Sensor15"
                ' AIN24 module 1 sensors set FlexSensor_Num, not FlexSensor8, and use SensorType
                ' EXPAIN24_1; the channel members 15 to 24 are the same ones module 2 uses.
                SensorType = _SensorType.EXPAIN24_1
                FlexSensor_Num = _FlexibleSensor_Num.扩展AIN24可编程传感器15
                nameTab = "(" & e.Node.Parent.Text & ")"
                fr = New Frm_EXPSensor
            Case "AIN24_1_Sensor16"
                SensorType = _SensorType.EXPAIN24_1
                FlexSensor_Num = _FlexibleSensor_Num.扩展AIN24可编程传感器16
                nameTab = "(" & e.Node.Parent.Text & ")"
                fr = New Frm_EXPSensor
            Case "AIN24_1_Sensor17"
                SensorType = _SensorType.EXPAIN24_1
                FlexSensor_Num = _FlexibleSensor_Num.扩展AIN24可编程传感器17
                nameTab = "(" & e.Node.Parent.Text & ")"
                fr = New Frm_EXPSensor
            Case "AIN24_1_Sensor18"
                SensorType = _SensorType.EXPAIN24_1
                FlexSensor_Num = _FlexibleSensor_Num.扩展AIN24可编程传感器18
                nameTab = "(" & e.Node.Parent.Text & ")"
                fr = New Frm_EXPSensor
            Case "AIN24_1_Sensor19"
                SensorType = _SensorType.EXPAIN24_1
                FlexSensor_Num = _FlexibleSensor_Num.扩展AIN24可编程传感器19
                nameTab = "(" & e.Node.Parent.Text & ")"
                fr = New Frm_EXPSensor
            Case "AIN24_1_Sensor20"
                SensorType = _SensorType.EXPAIN24_1
                FlexSensor_Num = _FlexibleSensor_Num.扩展AIN24可编程传感器20
                nameTab = "(" & e.Node.Parent.Text & ")"
                fr = New Frm_EXPSensor
            Case "AIN24_1_Sensor21"
                SensorType = _SensorType.EXPAIN24_1
                FlexSensor_Num = _FlexibleSensor_Num.扩展AIN24可编程传感器21
                nameTab = "(" & e.Node.Parent.Text & ")"
                fr = New Frm_EXPSensor
            Case "AIN24_1_Sensor22"
                SensorType = _SensorType.EXPAIN24_1
                FlexSensor_Num = _FlexibleSensor_Num.扩展AIN24可编程传感器22
                nameTab = "(" & e.Node.Parent.Text & ")"
                fr = New Frm_EXPSensor
            Case "AIN24_1_Sensor23"
                SensorType = _SensorType.EXPAIN24_1
                FlexSensor_Num = _FlexibleSensor_Num.扩展AIN24可编程传感器23
                nameTab = "(" & e.Node.Parent.Text & ")"
                fr = New Frm_EXPSensor
            Case "AIN24_1_Sensor24"
                SensorType = _SensorType.EXPAIN24_1
                FlexSensor_Num = _FlexibleSensor_Num.扩展AIN24可编程传感器24
                nameTab = "(" & e.Node.Parent.Text & ")"
                fr = New Frm_EXPSensor

            Case "AIN24_2", "AIN24_2_Basic"
                fr = New Frm_AIN24_2_Basic
            ' Module 2 reuses module 1's FlexSensor_Num members, so only SensorType EXPAIN24_2
            ' tells the two apart in code, and the title suffix, for example "Flexible Sensor
            ' 15(Expansion AIN24 2)", tells them apart on screen.
            Case "AIN24_2_Sensor15"
                SensorType = _SensorType.EXPAIN24_2
                FlexSensor_Num = _FlexibleSensor_Num.扩展AIN24可编程传感器15
                nameTab = "(" & e.Node.Parent.Text & ")"
                fr = New Frm_EXPSensor
            Case "AIN24_2_Sensor16"
                SensorType = _SensorType.EXPAIN24_2
                FlexSensor_Num = _FlexibleSensor_Num.扩展AIN24可编程传感器16
                nameTab = "(" & e.Node.Parent.Text & ")"
                fr = New Frm_EXPSensor
            Case "AIN24_2_Sensor17"
                SensorType = _SensorType.EXPAIN24_2
                FlexSensor_Num = _FlexibleSensor_Num.扩展AIN24可编程传感器17
                nameTab = "(" & e.Node.Parent.Text & ")"
                fr = New Frm_EXPSensor
            Case "AIN24_2_Sensor18"
                SensorType = _SensorType.EXPAIN24_2
                FlexSensor_Num = _FlexibleSensor_Num.扩展AIN24可编程传感器18
                nameTab = "(" & e.Node.Parent.Text & ")"
                fr = New Frm_EXPSensor
            Case "AIN24_2_Sensor19"
                SensorType = _SensorType.EXPAIN24_2
                FlexSensor_Num = _FlexibleSensor_Num.扩展AIN24可编程传感器19
                nameTab = "(" & e.Node.Parent.Text & ")"
                fr = New Frm_EXPSensor
            Case "AIN24_2_Sensor20"
                SensorType = _SensorType.EXPAIN24_2
                FlexSensor_Num = _FlexibleSensor_Num.扩展AIN24可编程传感器20
                nameTab = "(" & e.Node.Parent.Text & ")"
                fr = New Frm_EXPSensor
            Case "AIN24_2_Sensor21"
                SensorType = _SensorType.EXPAIN24_2
                FlexSensor_Num = _FlexibleSensor_Num.扩展AIN24可编程传感器21
                nameTab = "(" & e.Node.Parent.Text & ")"
                fr = New Frm_EXPSensor
            Case "AIN24_2_Sensor22"
                SensorType = _SensorType.EXPAIN24_2
                FlexSensor_Num = _FlexibleSensor_Num.扩展AIN24可编程传感器22
                nameTab = "(" & e.Node.Parent.Text & ")"
                fr = New Frm_EXPSensor
            Case "AIN24_2_Sensor23"
                SensorType = _SensorType.EXPAIN24_2
                FlexSensor_Num = _FlexibleSensor_Num.扩展AIN24可编程传感器23
                nameTab = "(" & e.Node.Parent.Text & ")"
                fr = New Frm_EXPSensor
            Case "AIN24_2_Sensor24"
                SensorType = _SensorType.EXPAIN24_2
                FlexSensor_Num = _FlexibleSensor_Num.扩展AIN24可编程传感器24
                nameTab = "(" & e.Node.Parent.Text & ")"
                fr = New Frm_EXPSensor

            ' The monitoring pages below are created without setting any selector field first.
            Case "Control"
                fr = New Frm_Control
            Case "Electricity Display"
                fr = New Frm_Monitor1
            Case "Electricity Display2"
                fr = New Frm_Monitor2
            Case "ExpansionMonitor"
                fr = New Frm_EXPMonitor
            Case "AIN8_Monitor"
                fr = New Frm_AIN8_Monitor
            Case "AIN24_Monitor"
                fr = New Frm_AIN24_Monitor
            Case "EventLog"
                fr = New Frm_Event
            Case "DataAnalysis"
                fr = New Frm_DataAnalysis
            Case "TimeAdjust", "Adjust"
                fr = New Frm_TimeAdjust
            Case "DataAdjust"
                fr = New Frm_Calibrate_VoltCurrent
            Case "UserPage"
                fr = New Frm_UserPage_HGM9800N
            Case "PLC"
                ' No new object is constructed here; fr takes whatever Frm_PLC refers to.
                fr = Frm_PLC
            Case Else
                ' An unmatched key leaves fr Nothing, so the display block below is skipped and
                ' only TopLable changes.
                fr = Nothing
        End Select
        ' TopLable gets the title even when no page opens.
        TopLable.Text = e.Node.Text & nameTab
        If Not fr Is Nothing Then
            fr.Text = e.Node.Text & nameTab
            ' AutoScroll adds scroll bars when the page's content is larger than the MDI client
            ' area it is maximized into.
            fr.AutoScroll = True
            ' No AutoSize: a maximized MDI child that also sizes itself to its content makes Mono's
            ' layout resize it back and forth without end (Windows ignores AutoSize when maximized).
            fr.AutoSizeMode = Windows.Forms.AutoSizeMode.GrowAndShrink
            ' MdiParent is set before Show, so the page opens inside Frm_MDI rather than as a
            ' separate top-level window.
            fr.MdiParent = Frm_MDI
            ' With no control box the page has no close button of its own; it is replaced when the
            ' next node is selected, which closes fr at the top of this method.
            fr.ControlBox = False
            fr.WindowState = Windows.Forms.FormWindowState.Maximized
            fr.Show()
        End If
    End Sub
#End Region


#Region "保存文件"
    ''' <summary>
    ''' Writes the current configuration to an XML file and returns True only after the whole
    ''' document has been written and flushed. A name shorter than five characters or not ending in
    ''' ".hgm" (any letter case) returns False without touching any file. Before writing, the
    ''' fr.Enabled toggle needs fr to be set. There is no Try, so an exception from that step or
    ''' from the writer reaches the caller.
    ''' </summary>
    Public Overrides Function SaveFile(ByVal FileName As String) As Boolean
        Dim i As Integer = 0
        ' This False is the result on every path that does not reach the end of the Using block.
        SaveFile = False
        ' Five characters is the shortest name with something before a four-character extension,
        ' as in "a.hgm".
        If Len(FileName) >= 5 Then
            ' Mid is one-based: for "plant.HGM" (length 9) it takes 4 characters from position 6,
            ' giving ".HGM", which LCase turns into ".hgm".
            If LCase(Mid(FileName, Len(FileName) - 3, 4)) = ".hgm" Then
                ' With ReadValueFlag False, the Enabled toggle takes the store path described in
                ' LoadFile's comment, so the page's on-screen edits reach the blocks before they
                ' are written.
                ReadValueFlag = False
                fr.Enabled = False
                fr.Enabled = True
                ' XmlDocument.Load drops insignificant whitespace by default, so this indentation
                ' adds no child nodes for the loaders to count.
                Dim setting As New XmlWriterSettings
                setting.Indent = True
                ' XmlWriter.Create with a path creates the file or overwrites an existing one;
                ' Using disposes the writer, which closes the file even if a write throws.
                Using writer As XmlWriter = XmlWriter.Create(FileName, setting)
                    ' Layout: Controller holds Info and Config; Config holds one element per
                    ' block, named by its Name, and then PLC with Timer, Counter, Fun, Amount and,
                    ' when PLC_Count is above zero, Data.
                    writer.WriteStartElement("Controller")
                    writer.WriteStartElement("Info")
                    ' Version and ConName are written but never read back; LoadFile takes only
                    ' IFWriteContrPassword from Info.
                    writer.WriteElementString("Version", Application.ProductVersion)
                    writer.WriteElementString("ConName", ContrConfigName)
                    ' IIf yields 1 or 0, and LoadFile turns only the value 1 back into True.
                    writer.WriteElementString("IFWriteContrPassword", IIf(IFWriteContrPassword, 1, 0))
                    writer.WriteEndElement()

                    ' The blocks are written in the same order as the LoadBigConfig calls in
                    ' LoadFile, though loading finds each block by name, so reading does not
                    ' depend on this order.
                    writer.WriteStartElement("Config")
                    writer.WriteStartElement(BigConfig_Mains.Name)
                    ' Each block resets i to 0 and increments it before writing, so entries are
                    ' named from N0001; the fifth entry in a block becomes "N0005".
                    i = 0
                    For Each con As Config In BigConfig_Mains.ConfigList
                        i += 1
                        writer.WriteStartElement("N" & Format(i, "0000"))
                        ' CUInt writes each IndataValue as an unsigned whole number, which
                        ' LoadBigConfig reads back through Val.
                        writer.WriteAttributeString("Value", CUInt(con.IndataValue))
                        writer.WriteEndElement()
                    Next
                    writer.WriteEndElement()

                    ' Every block below repeats this pattern: one element named after the block,
                    ' with one child per ConfigList entry in list order.
                    writer.WriteStartElement(BigConfig_Timer.Name)
                    i = 0
                    For Each con As Config In BigConfig_Timer.ConfigList
                        i += 1
                        writer.WriteStartElement("N" & Format(i, "0000"))
                        writer.WriteAttributeString("Value", CUInt(con.IndataValue))
                        writer.WriteEndElement()
                    Next
                    writer.WriteEndElement()

                    writer.WriteStartElement(BigConfig_Engine.Name)
                    i = 0
                    For Each con As Config In BigConfig_Engine.ConfigList
                        i += 1
                        writer.WriteStartElement("N" & Format(i, "0000"))
                        writer.WriteAttributeString("Value", CUInt(con.IndataValue))
                        writer.WriteEndElement()
                    Next
                    writer.WriteEndElement()

                    writer.WriteStartElement(BigConfig_Gen.Name)
                    i = 0
                    For Each con As Config In BigConfig_Gen.ConfigList
                        i += 1
                        writer.WriteStartElement("N" & Format(i, "0000"))
                        writer.WriteAttributeString("Value", CUInt(con.IndataValue))
                        writer.WriteEndElement()
                    Next
                    writer.WriteEndElement()

                    writer.WriteStartElement(BigConfig_Load.Name)
                    i = 0
                    For Each con As Config In BigConfig_Load.ConfigList
                        i += 1
                        writer.WriteStartElement("N" & Format(i, "0000"))
                        writer.WriteAttributeString("Value", CUInt(con.IndataValue))
                        writer.WriteEndElement()
                    Next
                    writer.WriteEndElement()

                    writer.WriteStartElement(BigConfig_Switch.Name)
                    i = 0
                    For Each con As Config In BigConfig_Switch.ConfigList
                        i += 1
                        writer.WriteStartElement("N" & Format(i, "0000"))
                        writer.WriteAttributeString("Value", CUInt(con.IndataValue))
                        writer.WriteEndElement()
                    Next
                    writer.WriteEndElement()

                    writer.WriteStartElement(BigConfig_Module.Name)
                    i = 0
                    For Each con As Config In BigConfig_Module.ConfigList
                        i += 1
                        writer.WriteStartElement("N" & Format(i, "0000"))
                        writer.WriteAttributeString("Value", CUInt(con.IndataValue))
                        writer.WriteEndElement()
                    Next
                    writer.WriteEndElement()

                    writer.WriteStartElement(BigConfig_Start.Name)
                    i = 0
                    For Each con As Config In BigConfig_Start.ConfigList
                        i += 1
                        writer.WriteStartElement("N" & Format(i, "0000"))
                        writer.WriteAttributeString("Value", CUInt(con.IndataValue))
                        writer.WriteEndElement()
                    Next
                    writer.WriteEndElement()

                    writer.WriteStartElement(BigConfig_Sensor.Name)
                    i = 0
                    For Each con As Config In BigConfig_Sensor.ConfigList
                        i += 1
                        writer.WriteStartElement("N" & Format(i, "0000"))
                        writer.WriteAttributeString("Value", CUInt(con.IndataValue))
                        writer.WriteEndElement()
                    Next
                    writer.WriteEndElement()

                    writer.WriteStartElement(BigConfig_Input.Name)
                    i = 0
                    For Each con As Config In BigConfig_Input.ConfigList
                        i += 1
                        writer.WriteStartElement("N" & Format(i, "0000"))
                        writer.WriteAttributeString("Value", CUInt(con.IndataValue))
                        writer.WriteEndElement()
                    Next
                    writer.WriteEndElement()

                    writer.WriteStartElement(BigConfig_Output.Name)
                    i = 0
                    For Each con As Config In BigConfig_Output.ConfigList
                        i += 1
                        writer.WriteStartElement("N" & Format(i, "0000"))
                        writer.WriteAttributeString("Value", CUInt(con.IndataValue))
                        writer.WriteEndElement()
                    Next
                    writer.WriteEndElement()

                    writer.WriteStartElement(BigConfig_Content1.Name)
                    i = 0
                    For Each con As Config In BigConfig_Content1.ConfigList
                        i += 1
                        writer.WriteStartElement("N" & Format(i, "0000"))
                        writer.WriteAttributeString("Value", CUInt(con.IndataValue))
                        writer.WriteEndElement()
                    Next
                    writer.WriteEndElement()

                    writer.WriteStartElement(BigConfig_Content2.Name)
                    i = 0
                    For Each con As Config In BigConfig_Content2.ConfigList
                        i += 1
                        writer.WriteStartElement("N" & Format(i, "0000"))
                        writer.WriteAttributeString("Value", CUInt(con.IndataValue))
                        writer.WriteEndElement()
                    Next
                    writer.WriteEndElement()

                    writer.WriteStartElement(BigConfig_Content3.Name)
                    i = 0
                    For Each con As Config In BigConfig_Content3.ConfigList
                        i += 1
                        writer.WriteStartElement("N" & Format(i, "0000"))
                        writer.WriteAttributeString("Value", CUInt(con.IndataValue))
                        writer.WriteEndElement()
                    Next
                    writer.WriteEndElement()

                    writer.WriteStartElement(BigConfig_Sync.Name)
                    i = 0
                    For Each con As Config In BigConfig_Sync.ConfigList
                        i += 1
                        writer.WriteStartElement("N" & Format(i, "0000"))
                        writer.WriteAttributeString("Value", CUInt(con.IndataValue))
                        writer.WriteEndElement()
                    Next
                    writer.WriteEndElement()

                    writer.WriteStartElement(BigConfig_EXPInput.Name)
                    i = 0
                    For Each con As Config In BigConfig_EXPInput.ConfigList
                        i += 1
                        writer.WriteStartElement("N" & Format(i, "0000"))
                        writer.WriteAttributeString("Value", CUInt(con.IndataValue))
                        writer.WriteEndElement()
                    Next
                    writer.WriteEndElement()

                    writer.WriteStartElement(BigConfig_EXPOutput.Name)
                    i = 0
                    For Each con As Config In BigConfig_EXPOutput.ConfigList
                        i += 1
                        writer.WriteStartElement("N" & Format(i, "0000"))
                        writer.WriteAttributeString("Value", CUInt(con.IndataValue))
                        writer.WriteEndElement()
                    Next
                    writer.WriteEndElement()

                    writer.WriteStartElement(BigConfig_EXPAIN8.Name)
                    i = 0
                    For Each con As Config In BigConfig_EXPAIN8.ConfigList
                        i += 1
                        writer.WriteStartElement("N" & Format(i, "0000"))
                        writer.WriteAttributeString("Value", CUInt(con.IndataValue))
                        writer.WriteEndElement()
                    Next
                    writer.WriteEndElement()

                    writer.WriteStartElement(BigConfig_EXPAIN24_1.Name)
                    i = 0
                    For Each con As Config In BigConfig_EXPAIN24_1.ConfigList
                        i += 1
                        writer.WriteStartElement("N" & Format(i, "0000"))
                        writer.WriteAttributeString("Value", CUInt(con.IndataValue))
                        writer.WriteEndElement()
                    Next
                    writer.WriteEndElement()

                    writer.WriteStartElement(BigConfig_EXPAIN24_2.Name)
                    i = 0
                    For Each con As Config In BigConfig_EXPAIN24_2.ConfigList
                        i += 1
                        writer.WriteStartElement("N" & Format(i, "0000"))
                        writer.WriteAttributeString("Value", CUInt(con.IndataValue))
                        writer.WriteEndElement()
                    Next
                    writer.WriteEndElement()

                    writer.WriteStartElement(BigConfig_Maintenance.Name)
                    i = 0
                    For Each con As Config In BigConfig_Maintenance.ConfigList
                        i += 1
                        writer.WriteStartElement("N" & Format(i, "0000"))
                        writer.WriteAttributeString("Value", CUInt(con.IndataValue))
                        writer.WriteEndElement()
                    Next
                    writer.WriteEndElement()

                    ' PLC sits inside Config, not directly under Controller; LoadPLCConfig's
                    ' "//PLC/..." paths find it there.
                    writer.WriteStartElement("PLC")
                    writer.WriteStartElement("Timer")
                    ' Timer and Counter entries are named from N0000 because the loop index is
                    ' used directly; their count comes from the array length and is not stored in
                    ' the file.
                    For i = 0 To PLC_Timer_Data.Length - 1
                        writer.WriteStartElement("N" & Format(i, "0000"))
                        writer.WriteAttributeString("Value", PLC_Timer_Data(i))
                        writer.WriteEndElement()
                    Next
                    writer.WriteEndElement()

                    writer.WriteStartElement("Counter")
                    For i = 0 To PLC_Counter_Data.Length - 1
                        writer.WriteStartElement("N" & Format(i, "0000"))
                        writer.WriteAttributeString("Value", PLC_Counter_Data(i))
                        writer.WriteEndElement()
                    Next
                    writer.WriteEndElement()

                    writer.WriteStartElement("Fun")
                    For i = 0 To PLC_Function_Data.Length - 1
                        ' Fun entries use i + 1 and start at N0001, unlike Timer and Counter;
                        ' LoadPLCConfig ignores the names and fills by child order, so the offset
                        ' does not change what is read back.
                        writer.WriteStartElement("N" & Format(i + 1, "0000"))
                        writer.WriteAttributeString("Value", PLC_Function_Data(i))
                        writer.WriteEndElement()
                    Next
                    writer.WriteEndElement()

                    writer.WriteStartElement("Amount")
                    ' Amount is written even when PLC_Count is 0, so every file from this method
                    ' carries a count for LoadPLCConfig.
                    writer.WriteAttributeString("Value", PLC_Count)
                    writer.WriteEndElement()
                    ' Data is written only for a positive count; with PLC_Count 0 the element is
                    ' absent, and the loader's own PLC_Count > 0 test skips it.
                    If PLC_Count > 0 Then
                        writer.WriteStartElement("Data")
                        If PLC_Count > 0 Then
                            ' The bytes from TwoToOneArray are written in order; LoadPLCConfig
                            ' reads them back as consecutive rows of 16, so with PLC_Count 3 it
                            ' expects 48 values, with row 2, column 5 taken from position 2 * 16 +
                            ' 5 = 37.
                            Dim data() As Byte = TwoToOneArray(PLC_Logic_Data, PLC_Count)
                            For i = 0 To data.Length - 1
                                writer.WriteStartElement("N" & Format(i, "0000"))
                                writer.WriteAttributeString("Value", data(i))
                                writer.WriteEndElement()
                            Next
                        End If
                        writer.WriteEndElement()
                    End If
                    writer.WriteEndElement()

                    writer.WriteEndElement()

                    ' Closes Controller; Info and Config are already closed, so the document is
                    ' complete before Flush.
                    writer.WriteEndElement()
                    writer.Flush()
                    ' Reached only when no write threw; an exception earlier leaves the method by
                    ' throwing instead of returning False.
                    SaveFile = True
                End Using
            End If
        End If
    End Function
#End Region

#Region "加载文件"
    ''' <summary>
    ''' Reads an .hgm file into the blocks and PLC arrays, then has the object in fr reload from
    ''' them. Any exception is caught and reported as False: a missing or malformed file, a missing
    ''' IFWriteContrPassword element, a child without a Value attribute, or an index outside an
    ''' array. Blocks are assigned one after another, so a failure partway leaves earlier blocks
    ''' updated and later ones unchanged.
    ''' </summary>
    Public Overrides Function LoadFile(ByVal FileName As String) As Boolean
        Dim xmlDoc As New XmlDocument
        Try
            ' With no resolver, Load does not fetch external DTDs or entities that the file refers
            ' to.
            xmlDoc.XmlResolver = Nothing
            ' Unlike SaveFile, no extension check is made; any XML file with the expected elements
            ' is accepted.
            xmlDoc.Load(FileName)

            ' "//IFWriteContrPassword" searches the whole document; SaveFile places it under Info.
            ' If it is absent, subnode is Nothing and the next line throws into the Catch before
            ' any block is loaded.
            Dim subnode As XmlNode = xmlDoc.SelectSingleNode("//IFWriteContrPassword")
            ' Val("1") is 1, so the flag becomes True; "0", an empty element or any other number
            ' gives False.
            IFWriteContrPassword = IIf(Val(subnode.InnerText) = 1, True, False)


            ' Each block is found by its own Name anywhere in the document; a block absent from
            ' the file keeps its current values.
            LoadBigConfig(BigConfig_Mains, xmlDoc)
            LoadBigConfig(BigConfig_Timer, xmlDoc)
            LoadBigConfig(BigConfig_Engine, xmlDoc)
            LoadBigConfig(BigConfig_Gen, xmlDoc)
            LoadBigConfig(BigConfig_Load, xmlDoc)
            LoadBigConfig(BigConfig_Switch, xmlDoc)
            LoadBigConfig(BigConfig_Module, xmlDoc)
            LoadBigConfig(BigConfig_Start, xmlDoc)
            LoadBigConfig(BigConfig_Sensor, xmlDoc)
            LoadBigConfig(BigConfig_Input, xmlDoc)
            LoadBigConfig(BigConfig_Output, xmlDoc)
            LoadBigConfig(BigConfig_Content1, xmlDoc)
            LoadBigConfig(BigConfig_Content2, xmlDoc)
            LoadBigConfig(BigConfig_Content3, xmlDoc)
            LoadBigConfig(BigConfig_Sync, xmlDoc)
            LoadBigConfig(BigConfig_EXPInput, xmlDoc)
            LoadBigConfig(BigConfig_EXPOutput, xmlDoc)
            LoadBigConfig(BigConfig_EXPAIN8, xmlDoc)
            LoadBigConfig(BigConfig_EXPAIN24_1, xmlDoc)
            LoadBigConfig(BigConfig_EXPAIN24_2, xmlDoc)
            LoadBigConfig(BigConfig_Maintenance, xmlDoc)

            ' PLC data is read only after every block has been assigned; an exception inside it
            ' still leaves those blocks updated.
            LoadPLCConfig(xmlDoc)

            ' ReadValueFlag is True only across the Enabled toggle, which lets the open form
            ' reload under that flag; a later disable (a dialog) stores its edits. This step
            ' needs fr to be set; with no open form it throws, and the Catch returns False
            ' after all data was already loaded.
            ReadValueFlag = True
            fr.Enabled = False
            fr.Enabled = True
            ReadValueFlag = False
            Return True
        Catch ex As Exception
            ' Returning False does not undo values already assigned above.
            Return False
        Finally
            ' Setting the local to Nothing only drops this reference; the Finally runs on both the
            ' success and failure paths.
            xmlDoc = Nothing
        End Try
    End Function


    ''' <summary>
    ''' Fills the PLC arrays from the file's Timer, Counter, Fun, Amount and Data elements. Each
    ''' part is optional: a missing element leaves its array, or PLC_Count, as it was. Entries are
    ''' placed by child position starting at 0, and element names are not checked.
    ''' </summary>
    Private Sub LoadPLCConfig(ByVal xmlDoc As XmlDocument)
        Dim tempstr As String = ""
        Dim i As Integer = 0
        ' "//Timer" takes the first Timer element anywhere in document order, while Amount and
        ' Data below are looked up under PLC.
        Dim subnode As XmlNode = xmlDoc.SelectSingleNode("//Timer")
        If Not subnode Is Nothing Then
            For Each xn As XmlNode In subnode.ChildNodes
                ' If there are fewer children than PLC_Timer_Data holds, the remaining entries
                ' keep their values; if there are more, indexing past the end throws and LoadFile
                ' returns False. Counter and Fun behave the same way.
                PLC_Timer_Data(i) = Val(xn.Attributes("Value").Value)
                i += 1
            Next
        End If


        i = 0
        subnode = xmlDoc.SelectSingleNode("//Counter")
        If Not subnode Is Nothing Then
            For Each xn As XmlNode In subnode.ChildNodes
                PLC_Counter_Data(i) = Val(xn.Attributes("Value").Value)
                i += 1
            Next
        End If


        i = 0
        ' Fun children fill PLC_Function_Data from index 0, even though SaveFile names them from
        ' N0001.
        subnode = xmlDoc.SelectSingleNode("//Fun")
        If Not subnode Is Nothing Then
            For Each xn As XmlNode In subnode.ChildNodes
                tempstr = xn.Attributes("Value").Value
                PLC_Function_Data(i) = Val(tempstr)
                i += 1
            Next
        End If

        subnode = xmlDoc.SelectSingleNode("//PLC/Amount")
        If Not subnode Is Nothing Then
            ' The value passes through Val twice, first into the string tempstr and then into
            ' PLC_Count; "12" gives 12 both times, and non-numeric text gives 0, which skips the
            ' Data section.
            tempstr = Val(subnode.Attributes("Value").Value)
            PLC_Count = Val(tempstr)
        End If

        ' Data is read only when a positive count is known: either from this file's Amount or, if
        ' Amount was absent, from the PLC_Count already in memory.
        subnode = xmlDoc.SelectSingleNode("//PLC/Data")
        If Not subnode Is Nothing AndAlso PLC_Count > 0 Then
            ' The buffer holds exactly PLC_Count rows of 16 bytes, so a count of 3 gives indexes 0
            ' to 47.
            Dim datas(0 To PLC_Count * 16 - 1) As Byte
            i = 0
            For Each xn As XmlNode In subnode.ChildNodes
                tempstr = Val(xn.Attributes("Value").Value)
                ' Reading stops once the buffer is full, so extra children are ignored. If there
                ' are fewer children, the remaining bytes stay 0 and are still copied below. A
                ' value that does not fit in a Byte throws, and LoadFile returns False.
                If i = datas.Length Or i > datas.Length Then Exit For
                datas(i) = Val(tempstr)
                i += 1
            Next
            ' Row m, column j comes from flat index m * 16 + j; PLC_Logic_Data needs at least
            ' PLC_Count rows and 16 columns, or the copy throws.
            For m As Integer = 0 To PLC_Count - 1
                For j As UShort = 0 To 15
                    PLC_Logic_Data(m, j) = datas(m * 16 + j)
                Next
            Next
        End If
    End Sub

    ''' <summary>
    ''' Copies Value attributes into one block's ConfigList by position: the first child goes to
    ''' entry 0, the second to entry 1, and so on. Only the entries' IndataValue change; the block
    ''' reference and the list length stay as they are.
    ''' </summary>
    Private Sub LoadBigConfig(ByRef BigCon As BigConfig, ByVal xmlDoc As XmlDocument)
        Dim i As Integer = 0
        ' The "//" prefix takes the first element with that name anywhere in the file, so each
        ' block's Name must stay distinct from every other element name written by SaveFile.
        Dim subnode As XmlNode = xmlDoc.SelectSingleNode("//" & BigCon.Name)
        Dim xn1 As XmlNode
        ' A block absent from the file is left exactly as it was.
        If subnode Is Nothing Then Exit Sub
        For Each xn1 In subnode.ChildNodes
            ' Children past the list's last index end the loop: with 12 children and a 10-entry
            ' list, entries 0 to 9 are set and the last two children are ignored. With fewer
            ' children, the tail of the list is left unchanged.
            If i > (BigCon.ConfigList.Count - 1) Then
                Exit Sub
            End If
            With BigCon.ConfigList(i)
                ' Val gives 0 for non-numeric text; a child without a Value attribute makes
                ' Attributes("Value") Nothing and throws, which LoadFile reports as False.
                .IndataValue = Val(xn1.Attributes("Value").Value)
            End With
            i += 1
        Next
    End Sub
#End Region

    ''' <summary>
    ''' On every call the base cycle runs first, followed by Main_BigCycle.
    ''' </summary>
    Public Overrides Sub Main_Cycle()
        MyBase.Main_Cycle()
        Main_BigCycle()
    End Sub

    ''' <summary>
    ''' Turns fixed-width text into a new .hgm file. It fills the Mains and Timer blocks from
    ''' 5-character fields in tempStr, then saves everything under an unused numbered name next to
    ''' Filename. The other blocks keep their current values and are saved unchanged. Filename only
    ''' supplies the output name; the text comes from tempStr. Any exception, including one from
    ''' SaveFile, gives False.
    ''' </summary>
    Public Overrides Function ConvertConfigFile(ByVal Filename As String, ByVal tempStr As String) As Boolean
        Try
            Dim i As Integer = 0
            For i = 0 To BigConfig_Mains.ConfigList.Count - 1
                ' Mid is one-based, so Mains entry i starts at position i * 5 + 11: entry 0 at 11,
                ' entry 1 at 16, entry 2 at 21. A field starting past the end of tempStr comes
                ' back empty, and Val turns it into 0.
                BigConfig_Mains.ConfigList(i).IndataValue = Val(Mid(tempStr, i * 5 + 11, 5))
            Next
            For i = 0 To BigConfig_Timer.ConfigList.Count - 1
                ' Timer fields start 110 fields further on: entry 0 at (0 + 110) * 5 + 11 = 561,
                ' entry 1 at 566.
                BigConfig_Timer.ConfigList(i).IndataValue = Val(Mid(tempStr, (i + 110) * 5 + 11, 5))
            Next
            ' The last four characters are dropped as the extension, so "site.txt" gives "site"; a
            ' name shorter than four characters makes Mid throw, and the method returns False.
            Dim temfilename As String = Mid(Filename, 1, Filename.Length - 4)
            Dim j As Integer = 1
            ' The first free suffix from 1 upward is used: if "site_1.hgm" exists but "site_2.hgm"
            ' does not, the output is "site_2.hgm".
            While IO.File.Exists(temfilename & "_" & j & ".hgm")
                j += 1
            End While
            ' The built name ends in ".hgm" and has at least six characters, so SaveFile's name
            ' check passes; SaveFile's Enabled toggle still needs fr to be set.
            If SaveFile(temfilename & "_" & j & ".hgm") Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function
End Class
