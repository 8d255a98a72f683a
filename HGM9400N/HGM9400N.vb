Imports NorleNix

''' <summary>
''' Configuration and monitoring front end for one controller model. LoadTree builds a keyed
''' navigation tree and TreeViewEvents turns a selected key into a page. SaveFile and LoadFile move
''' the configuration blocks between memory and disk, as a binary .lgm file or an XML .hgm file.
''' Both load paths and the save path toggle the open page's Enabled state, so a page must already
''' be open before any of them is called.
''' </summary>
Public Class HGM9400N
    Inherits Common
    ''' <summary>
    ''' With ifSetContrName False the current ContrConfigName is kept; the monitor name is always
    ''' replaced. LoadTree shows the Mains and Sync pages only for the name HGM9420N/LT.
    ''' </summary>
    Public Sub New(ByVal _Name As String, Optional ByVal ifSetContrName As Boolean = True)
        ' When the flag is False, whatever ContrConfigName held before this call stays in place.
        ' LoadTree later tests that earlier value, not _Name, to decide whether to show the Mains
        ' and Sync pages.
        If ifSetContrName Then ContrConfigName = _Name
        ContrMonitorName = _Name

        ' These four initialisation calls finish before the password fields and the read mode are
        ' set. All of them complete before the constructor returns, so LoadTree and the file
        ' methods run only after them.
        Initvalue_9400N.SetInitvalue()
        Common_9400N.InitStr_C_TW_E()
        InitPLC()
        Initial_CurvePoint()
        ' A new instance starts with no pending controller password write.
        TempContrPassword = ""
        IFWriteContrPassword = False
        ' Set to True on every construction, whatever value an earlier instance left in ComCmd.
        ComCmd.ReadUnicode = True

        ' The thread is not joined, so the constructor returns while FontDic.initDic may still be
        ' running.
        Dim t As New System.Threading.Thread(AddressOf FontDic.initDic)
        t.Start()

    End Sub

    ''' <summary>
    ''' Rebuilds the whole tree in the current Language. The three branches must add identical keys,
    ''' because TreeViewEvents dispatches on the key and not on the text.
    ''' </summary>
    Public Overrides Sub LoadTree(ByRef TV As TreeView)
        ' Runs on every LoadTree call, before the tree is cleared and before Language picks the
        ' branch below.
        InitPLCAlarmStr()

        ' Clearing first lets LoadTree run again, for example after a language change, without
        ' every root appearing twice. With duplicates, the key lookups used in the With blocks
        ' below would find only the first copy.
        TV.Nodes.Clear()
        ' Repainting stays suspended until the EndUpdate after the Select, so the hundreds of Add
        ' calls below show up in a single redraw.
        TV.BeginUpdate()
        ' Language decides only the display texts. Any value other than CHINESE or
        ' TRADITIONAL_CHINESE falls through to the English branch, which is also the fallback for
        ' unknown languages.
        Select Case Language
            Case _Language.CHINESE
                ' Nodes.Add takes the key first and the display text second. The key is what
                ' TreeViewEvents matches through e.Node.Name.
                TV.Nodes.Add("Config", "模块配置")
                ' TV.Nodes(key) returns Nothing for an unknown key, so each With lookup must use
                ' the exact key of a node already added.
                With TV.Nodes("Config").Nodes
                    .Add("Module", "模块设置")
                    ' Mains and Sync pages appear only when ContrConfigName is HGM9420N/LT; other
                    ' models get neither.
                    If ContrConfigName = "HGM9420N/LT" Then
                        ' The Mains group goes between Module and Timer, so Timer's position among
                        ' the children shifts for this model name. Nothing in LoadTree or
                        ' TreeViewEvents uses child positions, only keys.
                        .Add("Mains", "市电设置")
                        With TV.Nodes("Config").Nodes("Mains").Nodes
                            .Add("MainsOptions", "市电选项")
                            .Add("MainsVoltage", "市电电压")
                            .Add("MainsFrequency", "市电频率")
                        End With
                    End If
                    ' Timer has no children. TreeViewEvents opens its page straight from the Timer
                    ' key.
                    .Add("Timer", "定时器设置")
                    .Add("Engine", "发动机设置")
                    ' Each nested With looks up its parent by key starting from the root, so the
                    ' parent must have been added in the line just above.
                    With TV.Nodes("Config").Nodes("Engine").Nodes
                        .Add("EngineOptions", "发动机选项")
                        .Add("EngineBatteryVoltage", "发动机电池")
                        .Add("EngineRevolvingSpeed", "发动机转速")
                        ' ECU and ECUDataSet are separate keys that open separate pages in
                        ' TreeViewEvents, although both sit under Engine.
                        .Add("ECU", "ECU参数显示设置")
                        .Add("ECUDataSet", "ECU数据设置")
                    End With
                    .Add("Gens", "发电机设置")
                    With TV.Nodes("Config").Nodes("Gens").Nodes
                        .Add("GensOptions", "发电机选项")
                        .Add("GensVoltage", "发电机电压")
                        .Add("GensFrequency", "发电机频率")
                    End With
                    .Add("Load", "负载设置")
                    With TV.Nodes("Config").Nodes("Load").Nodes
                        ' The Load group's children use the keys GensCurrent and GensPower, not
                        ' keys starting with Load. TreeViewEvents matches exactly these strings,
                        ' so the key and the Case label must be renamed together.
                        .Add("GensCurrent", "电流")
                        .Add("GensPower", "功率")
                    End With
                    .Add("Switch", "开关设置")
                    ' The three fixed sensors and the three programmable ones all hang from
                    ' Sensor. In TreeViewEvents each resets SensorType before its page opens.
                    .Add("Sensor", "模拟传感器设置")
                    With TV.Nodes("Config").Nodes("Sensor").Nodes
                        .Add("TemperatureSensor", "温度传感器")
                        .Add("OilPressureSensor", "油压传感器")
                        .Add("LevelSensor", "燃油位传感器")
                        .Add("Programmable1", "可编程传感器1")
                        .Add("Programmable2", "可编程传感器2")
                        .Add("Programmable3", "可编程传感器3")
                    End With
                    .Add("Input", "开关量输入口设置")
                    .Add("Output", "开关量输出口设置")
                    With TV.Nodes("Config").Nodes("Output").Nodes
                        ' OutputOptions shows the same text as its parent Output, and both keys
                        ' open the same page in TreeViewEvents.
                        .Add("OutputOptions", "开关量输出口设置")
                        ' Output1 to Output6 all open one shared form. Only the number
                        ' TreeViewEvents writes into that form's label tells them apart.
                        .Add("Output1", "自定义时间段输出1")
                        .Add("Output2", "自定义时间段输出2")
                        .Add("Output3", "自定义时间段输出3")
                        .Add("Output4", "自定义时间段输出4")
                        .Add("Output5", "自定义时间段输出5")
                        .Add("Output6", "自定义时间段输出6")
                        ' The combined keys use an underscore, and TreeViewEvents maps them to
                        ' baseIndex 1, 2 and 3 in the same order.
                        .Add("Output1_2", "自定义组合输出1-2")
                        .Add("Output3_4", "自定义组合输出3-4")
                        .Add("Output5_6", "自定义组合输出5-6")
                    End With
                    ' These two keys contain spaces. They are compared as they stand in
                    ' TreeViewEvents' Case labels, so the spaces are part of the key.
                    .Add("Scheduled Run", "定时开机设置")
                    .Add("Scheduled Not Run", "定时不开机设置")
                    .Add("Maintenance", "维护设置")
                    ' Optional1 to Optional3 map to indexInt 0 to 2 in TreeViewEvents, and the
                    ' group node Optional opens the same page as Optional1.
                    .Add("Optional", "选择性配置")
                    With TV.Nodes("Config").Nodes("Optional").Nodes
                        .Add("Optional1", "配置1")
                        .Add("Optional2", "配置2")
                        .Add("Optional3", "配置3")
                    End With
                    .Add("MasterSlave", "主备循环开机设置")
                    If ContrConfigName = "HGM9420N/LT" Then
                        ' Sync is added after MasterSlave and before Expansion. The same exact
                        ' model-name comparison as for Mains decides it, so both groups appear or
                        ' neither does.
                        .Add("Sync", "同步设置")
                        With TV.Nodes("Config").Nodes("Sync").Nodes
                            .Add("SyncCheck", "同步检测")
                            .Add("LoadSheddingControl", "非重要负载设置")
                            .Add("DummyLoad", "虚假负载")
                        End With
                    End If
                    .Add("Expansion", "扩展模块")
                    With TV.Nodes("Config").Nodes("Expansion")
                        ' Inside this With, .Nodes belongs to the Expansion node, so the module
                        ' groups below are its children.
                        .Nodes.Add("ExpInput1-8", "扩展DIN16(1-8)")
                        .Nodes.Add("ExpInput9-16", "扩展DIN16(9-16)")
                        .Nodes.Add("ExpOutput1-16", "扩展DOUT16(1-16)")
                        .Nodes.Add("AIN24_1", "扩展AIN24 1")
                        ' This inner With resolves .Nodes through the outer With's Expansion node,
                        ' so AIN24_1 is looked up among Expansion's children, not from the root.
                        With .Nodes("AIN24_1").Nodes
                            .Add("AIN24_1_Basic", "基本设置")
                            ' AIN24 sensor keys are numbered 15 to 24, not from 1. TreeViewEvents
                            ' maps each one to the FlexSensor_Num value with the same number.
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
                        ' AIN24_2 repeats AIN24_1's children with the _2 prefix in the key. The
                        ' child texts are identical, which is why TreeViewEvents appends the
                        ' parent's text to the page title.
                        .Nodes.Add("AIN24_2", "扩展AIN24 2")
                        With .Nodes("AIN24_2").Nodes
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
                        ' The AIN16-M02 modules each hold 10 programmable sensors, 2 K sensors and
                        ' 3 current outputs under one Basic page, 16 children per module.
                        .Nodes.Add("AIN16_M02_1", "扩展AIN16-M02 1")
                        With .Nodes("AIN16_M02_1").Nodes
                            .Add("AIN16_M02_1_Basic", "基本设置")
                            .Add("AIN16_M02_1_Sensor1", "可编程传感器1")
                            .Add("AIN16_M02_1_Sensor2", "可编程传感器2")
                            .Add("AIN16_M02_1_Sensor3", "可编程传感器3")
                            .Add("AIN16_M02_1_Sensor4", "可编程传感器4")
                            .Add("AIN16_M02_1_Sensor5", "可编程传感器5")
                            .Add("AIN16_M02_1_Sensor6", "可编程传感器6")
                            .Add("AIN16_M02_1_Sensor7", "可编程传感器7")
                            .Add("AIN16_M02_1_Sensor8", "可编程传感器8")
                            ' Sensors 9 and 10 carry a current-range note in their text only.
                            ' Their keys follow the same pattern as sensors 1 to 8 and open the
                            ' same page.
                            .Add("AIN16_M02_1_Sensor9", "可编程传感器9(4-20mA)")
                            .Add("AIN16_M02_1_Sensor10", "可编程传感器10(4-20mA)")
                            .Add("AIN16_M02_1_SensorK1", "K分度传感器1")
                            .Add("AIN16_M02_1_SensorK2", "K分度传感器2")
                            ' Current-output keys open a different page from the sensor keys in
                            ' TreeViewEvents and set a different number field.
                            .Add("AIN16_M02_1_4_20mA_Output1", "4-20mA输出1")
                            .Add("AIN16_M02_1_4_20mA_Output2", "4-20mA输出2")
                            .Add("AIN16_M02_1_4_20mA_Output3", "4-20mA输出3")
                        End With
                        .Nodes.Add("AIN16_M02_2", "扩展AIN16-M02 2")
                        With .Nodes("AIN16_M02_2").Nodes
                            .Add("AIN16_M02_2_Basic", "基本设置")
                            .Add("AIN16_M02_2_Sensor1", "可编程传感器1")
                            .Add("AIN16_M02_2_Sensor2", "可编程传感器2")
                            .Add("AIN16_M02_2_Sensor3", "可编程传感器3")
                            .Add("AIN16_M02_2_Sensor4", "可编程传感器4")
                            .Add("AIN16_M02_2_Sensor5", "可编程传感器5")
                            .Add("AIN16_M02_2_Sensor6", "可编程传感器6")
                            .Add("AIN16_M02_2_Sensor7", "可编程传感器7")
                            .Add("AIN16_M02_2_Sensor8", "可编程传感器8")
                            .Add("AIN16_M02_2_Sensor9", "可编程传感器9(4-20mA)")
                            .Add("AIN16_M02_2_Sensor10", "可编程传感器10(4-20mA)")
                            .Add("AIN16_M02_2_SensorK1", "K分度传感器1")
                            .Add("AIN16_M02_2_SensorK2", "K分度传感器2")
                            .Add("AIN16_M02_2_4_20mA_Output1", "4-20mA输出1")
                            .Add("AIN16_M02_2_4_20mA_Output2", "4-20mA输出2")
                            .Add("AIN16_M02_2_4_20mA_Output3", "4-20mA输出3")
                        End With
                        ' AIN8 is a single module, so its keys have no module number after AIN8.
                        .Nodes.Add("AIN8", "扩展AIN8")
                        With .Nodes("AIN8").Nodes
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
                        ' SGE02-4G and BAC150CAN have no children and use the same text in every
                        ' language.
                        .Nodes.Add("SGE02-4G", "SGE02-4G")
                        .Nodes.Add("BAC150CAN", "BAC150CAN")
                    End With
                    ' Cloud, NetWork, DefXY, PLC and UserPage close the Config group. NetWork
                    ' keeps its capital W, and TreeViewEvents matches that exact spelling.
                    .Add("Cloud", "云设置")
                    .Add("NetWork", "网络设置")
                    .Add("DefXY", "自定义用户协议")
                    .Add("PLC", "PLC")
                    .Add("UserPage", "用户界面")
                End With

                ' Monitor is the second root, so it is reached by index 1 at the end of this
                ' method.
                TV.Nodes.Add("Monitor", "模块监控")
                With TV.Nodes("Monitor").Nodes
                    .Add("GenStatus", "发电机组状态")
                    .Add("Control", "远程控制")
                    .Add("Electricity Display", "数据显示1")
                    .Add("Electricity Display2", "数据显示2")
                    ' One monitor node per expansion type, not per module: AIN24_Monitor covers
                    ' both AIN24 modules and AIN16_M02_Monitor both AIN16-M02 modules.
                    .Add("ExpansionMonitor", "扩展DIN16/DOUT16")
                    .Add("AIN24_Monitor", "扩展AIN24模块")
                    .Add("AIN16_M02_Monitor", "扩展AIN16-M02模块")
                    .Add("AIN8_Monitor", "扩展AIN8模块")

                    .Add("EventLog", "历史记录")
                    .Add("EventAnalysis", "历史数据分析")
                    .Add("DataAnalysis", "报警数据分析")
                End With

                ' Adjust is the third root and gets one child. Both it and TimeAdjust open the
                ' same page.
                TV.Nodes.Add("Adjust", "数据校准")
                With TV.Nodes("Adjust").Nodes
                    .Add("TimeAdjust", "日期/时间及累计数据")
                End With
            ' This branch mirrors the Simplified Chinese one key for key, including the two
            ' model-name tests. Only the display texts differ.
            Case _Language.TRADITIONAL_CHINESE
                TV.Nodes.Add("Config", "模塊配置")
                With TV.Nodes("Config").Nodes
                    .Add("Module", "模塊設置")
                    If ContrConfigName = "HGM9420N/LT" Then
                        .Add("Mains", "市電設置")
                        With TV.Nodes("Config").Nodes("Mains").Nodes
                            .Add("MainsOptions", "市電選項")
                            .Add("MainsVoltage", "市電電壓")
                            .Add("MainsFrequency", "市電頻率")
                        End With
                    End If
                    .Add("Timer", "定時器設置")
                    .Add("Engine", "發動機設置")
                    With TV.Nodes("Config").Nodes("Engine").Nodes
                        .Add("EngineOptions", "發動機選項")
                        .Add("EngineBatteryVoltage", "發動機電池")
                        .Add("EngineRevolvingSpeed", "發動機轉速")
                        .Add("ECU", "ECU參數顯示設置")
                        .Add("ECUDataSet", "ECU數據設置")
                    End With
                    .Add("Gens", "發電機設置")
                    With TV.Nodes("Config").Nodes("Gens").Nodes
                        .Add("GensOptions", "發電機選項")
                        .Add("GensVoltage", "發電機電壓")
                        .Add("GensFrequency", "發電機頻率")
                    End With
                    .Add("Load", "負載設置")
                    With TV.Nodes("Config").Nodes("Load").Nodes
                        .Add("GensCurrent", "電流")
                        .Add("GensPower", "功率")
                    End With
                    .Add("Switch", "開關設置")
                    .Add("Sensor", "模擬傳感器設置")
                    With TV.Nodes("Config").Nodes("Sensor").Nodes
                        .Add("TemperatureSensor", "溫度傳感器")
                        .Add("OilPressureSensor", "油壓傳感器")
                        .Add("LevelSensor", "燃油位傳感器")
                        .Add("Programmable1", "可編程傳感器1")
                        .Add("Programmable2", "可編程傳感器2")
                        .Add("Programmable3", "可編程傳感器3")
                    End With
                    .Add("Input", "開關量輸入口設置")
                    .Add("Output", "開關量輸出口設置")
                    With TV.Nodes("Config").Nodes("Output").Nodes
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
                    .Add("Optional", "選擇性配置")
                    With TV.Nodes("Config").Nodes("Optional").Nodes
                        .Add("Optional1", "配置1")
                        .Add("Optional2", "配置2")
                        .Add("Optional3", "配置3")
                    End With
                    .Add("MasterSlave", "主備循環開機設置")
                    If ContrConfigName = "HGM9420N/LT" Then
                        .Add("Sync", "同步設置")
                        With TV.Nodes("Config").Nodes("Sync").Nodes
                            .Add("SyncCheck", "同步檢測")
                            .Add("LoadSheddingControl", "非重要負載設置")
                            .Add("DummyLoad", "虛假負載")
                        End With
                    End If
                    .Add("Expansion", "擴展模塊")
                    With TV.Nodes("Config").Nodes("Expansion")
                        .Nodes.Add("ExpInput1-8", "擴展DIN16(1-8)")
                        .Nodes.Add("ExpInput9-16", "擴展DIN16(9-16)")
                        .Nodes.Add("ExpOutput1-16", "擴展DOUT16(1-16)")
                        .Nodes.Add("AIN24_1", "擴展AIN24 1")
                        With .Nodes("AIN24_1").Nodes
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
                        .Nodes.Add("AIN24_2", "擴展AIN24 2")
                        With .Nodes("AIN24_2").Nodes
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
                        .Nodes.Add("AIN16_M02_1", "擴展AIN16-M02 1")
                        With .Nodes("AIN16_M02_1").Nodes
                            .Add("AIN16_M02_1_Basic", "基本設置")
                            .Add("AIN16_M02_1_Sensor1", "可編程傳感器1")
                            .Add("AIN16_M02_1_Sensor2", "可編程傳感器2")
                            .Add("AIN16_M02_1_Sensor3", "可編程傳感器3")
                            .Add("AIN16_M02_1_Sensor4", "可編程傳感器4")
                            .Add("AIN16_M02_1_Sensor5", "可編程傳感器5")
                            .Add("AIN16_M02_1_Sensor6", "可編程傳感器6")
                            .Add("AIN16_M02_1_Sensor7", "可編程傳感器7")
                            .Add("AIN16_M02_1_Sensor8", "可編程傳感器8")
                            .Add("AIN16_M02_1_Sensor9", "可編程傳感器9(4-20mA)")
                            .Add("AIN16_M02_1_Sensor10", "可編程傳感器10(4-20mA)")
                            .Add("AIN16_M02_1_SensorK1", "K分度傳感器1")
                            .Add("AIN16_M02_1_SensorK2", "K分度傳感器2")
                            .Add("AIN16_M02_1_4_20mA_Output1", "4-20mA輸出1")
                            .Add("AIN16_M02_1_4_20mA_Output2", "4-20mA輸出2")
                            .Add("AIN16_M02_1_4_20mA_Output3", "4-20mA輸出3")
                        End With
                        .Nodes.Add("AIN16_M02_2", "擴展AIN16-M02 2")
                        With .Nodes("AIN16_M02_2").Nodes
                            .Add("AIN16_M02_2_Basic", "基本設置")
                            .Add("AIN16_M02_2_Sensor1", "可編程傳感器1")
                            .Add("AIN16_M02_2_Sensor2", "可編程傳感器2")
                            .Add("AIN16_M02_2_Sensor3", "可編程傳感器3")
                            .Add("AIN16_M02_2_Sensor4", "可編程傳感器4")
                            .Add("AIN16_M02_2_Sensor5", "可編程傳感器5")
                            .Add("AIN16_M02_2_Sensor6", "可編程傳感器6")
                            .Add("AIN16_M02_2_Sensor7", "可編程傳感器7")
                            .Add("AIN16_M02_2_Sensor8", "可編程傳感器8")
                            .Add("AIN16_M02_2_Sensor9", "可編程傳感器9(4-20mA)")
                            .Add("AIN16_M02_2_Sensor10", "可編程傳感器10(4-20mA)")
                            .Add("AIN16_M02_2_SensorK1", "K分度傳感器1")
                            .Add("AIN16_M02_2_SensorK2", "K分度傳感器2")
                            .Add("AIN16_M02_2_4_20mA_Output1", "4-20mA輸出1")
                            .Add("AIN16_M02_2_4_20mA_Output2", "4-20mA輸出2")
                            .Add("AIN16_M02_2_4_20mA_Output3", "4-20mA輸出3")
                        End With
                        .Nodes.Add("AIN8", "擴展AIN8")
                        With .Nodes("AIN8").Nodes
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
                        .Nodes.Add("SGE02-4G", "SGE02-4G")
                        .Nodes.Add("BAC150CAN", "BAC150CAN")
                    End With
                    .Add("Cloud", "雲設置")
                    .Add("NetWork", "網絡設置")
                    .Add("DefXY", "自定義用戶協議")
                    .Add("PLC", "PLC")
                    .Add("UserPage", "用戶界面")
                End With

                TV.Nodes.Add("Monitor", "模塊監控")
                With TV.Nodes("Monitor").Nodes
                    .Add("GenStatus", "發電機組狀態")
                    .Add("Control", "遠程控制")
                    .Add("Electricity Display", "數據顯示1")
                    .Add("Electricity Display2", "數據顯示2")
                    .Add("ExpansionMonitor", "擴展DIN16/DOUT16")
                    .Add("AIN24_Monitor", "擴展AIN24模塊")
                    .Add("AIN16_M02_Monitor", "擴展AIN16-M02模塊")
                    .Add("AIN8_Monitor", "擴展AIN8模塊")

                    .Add("EventLog", "歷史記錄")
                    .Add("EventAnalysis", "歷史數據分析")
                    .Add("DataAnalysis", "報警數據分析")
                End With

                TV.Nodes.Add("Adjust", "數據校準")
                With TV.Nodes("Adjust").Nodes
                    .Add("TimeAdjust", "日期/時間及累計數據")
                End With
            ' The English branch uses the same keys as the two branches above, so a selection
            ' behaves the same whatever the language.
            Case Else
                TV.Nodes.Add("Config", "Module")
                With TV.Nodes("Config").Nodes
                    .Add("Module", "Module Settings")
                    If ContrConfigName = "HGM9420N/LT" Then
                        .Add("Mains", "Mains")
                        With TV.Nodes("Config").Nodes("Mains").Nodes
                            .Add("MainsOptions", "Mains Options")
                            .Add("MainsVoltage", "Mains Voltage")
                            .Add("MainsFrequency", "Mains Frequency")
                        End With
                    End If
                    .Add("Timer", "Timers")
                    .Add("Engine", "Engine")
                    With TV.Nodes("Config").Nodes("Engine").Nodes
                        .Add("EngineOptions", "Engine Options")
                        .Add("EngineBatteryVoltage", "Battery Voltage")
                        .Add("EngineRevolvingSpeed", "Speed Setting")
                        .Add("ECU", "ECU Parameter Display")
                        .Add("ECUDataSet", "ECU Data Set")
                    End With
                    .Add("Gens", "Generator")
                    With TV.Nodes("Config").Nodes("Gens").Nodes
                        .Add("GensOptions", "Gen Options")
                        .Add("GensVoltage", "Gen Voltage")
                        .Add("GensFrequency", "Gen Frequency")
                    End With
                    .Add("Load", "Load")
                    With TV.Nodes("Config").Nodes("Load").Nodes
                        .Add("GensCurrent", "Current")
                        .Add("GensPower", "Power")
                    End With
                    .Add("Switch", "Switch")
                    .Add("Sensor", "Sensor")
                    With TV.Nodes("Config").Nodes("Sensor").Nodes
                        .Add("TemperatureSensor", "Temperature Sensor")
                        .Add("OilPressureSensor", "Oil Pressure Sensor")
                        .Add("LevelSensor", "Fuel Level Sensor")
                        ' The English texts call the programmable sensors Flexible Sensor. The
                        ' keys stay Programmable1 to Programmable3 as in the other branches.
                        .Add("Programmable1", "Flexible Sensor 1")
                        .Add("Programmable2", "Flexible Sensor 2")
                        .Add("Programmable3", "Flexible Sensor 3")
                    End With
                    .Add("Input", "Digital Input")
                    .Add("Output", "Digital Output")
                    With TV.Nodes("Config").Nodes("Output").Nodes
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
                    .Add("Optional", "Alternative Config")
                    With TV.Nodes("Config").Nodes("Optional").Nodes
                        .Add("Optional1", "Alternative Configeration 1")
                        .Add("Optional2", "Alternative Configeration 2")
                        .Add("Optional3", "Alternative Configeration 3")
                    End With
                    .Add("MasterSlave", "Cycle Start")
                    If ContrConfigName = "HGM9420N/LT" Then
                        .Add("Sync", "Sync")
                        With TV.Nodes("Config").Nodes("Sync").Nodes
                            .Add("SyncCheck", "Check Sync")
                            .Add("LoadSheddingControl", "Load Shedding Control")
                            .Add("DummyLoad", "Dummy Load")
                        End With
                    End If
                    .Add("Expansion", "Expansion")
                    With TV.Nodes("Config").Nodes("Expansion")
                        .Nodes.Add("ExpInput1-8", "Expansion DIN16(1-8)")
                        .Nodes.Add("ExpInput9-16", "Expansion DIN16(9-16)")
                        .Nodes.Add("ExpOutput1-16", "Expansion DOUT16(1-16)")
                        ' The expansion subtree has the same keys and nesting as the Chinese
                        ' branches. It is resolved through the Expansion node held by the outer
                        ' With.
                        .Nodes.Add("AIN24_1", "Expansion AIN24 1")
                        With .Nodes("AIN24_1").Nodes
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
                        .Nodes.Add("AIN24_2", "Expansion AIN24 2")
                        With .Nodes("AIN24_2").Nodes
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
                        .Nodes.Add("AIN16_M02_1", "Expansion AIN16-M02 1")
                        With .Nodes("AIN16_M02_1").Nodes
                            .Add("AIN16_M02_1_Basic", "Basic Settings")
                            .Add("AIN16_M02_1_Sensor1", "Flexible Sensor 1")
                            .Add("AIN16_M02_1_Sensor2", "Flexible Sensor 2")
                            .Add("AIN16_M02_1_Sensor3", "Flexible Sensor 3")
                            .Add("AIN16_M02_1_Sensor4", "Flexible Sensor 4")
                            .Add("AIN16_M02_1_Sensor5", "Flexible Sensor 5")
                            .Add("AIN16_M02_1_Sensor6", "Flexible Sensor 6")
                            .Add("AIN16_M02_1_Sensor7", "Flexible Sensor 7")
                            .Add("AIN16_M02_1_Sensor8", "Flexible Sensor 8")
                            .Add("AIN16_M02_1_Sensor9", "Flexible Sensor 9(4-20mA)")
                            .Add("AIN16_M02_1_Sensor10", "Flexible Sensor 10(4-20mA)")
                            .Add("AIN16_M02_1_SensorK1", "K Sensor 1")
                            .Add("AIN16_M02_1_SensorK2", "K Sensor 2")
                            .Add("AIN16_M02_1_4_20mA_Output1", "4-20mA Output 1")
                            .Add("AIN16_M02_1_4_20mA_Output2", "4-20mA Output 2")
                            .Add("AIN16_M02_1_4_20mA_Output3", "4-20mA Output 3")
                        End With
                        .Nodes.Add("AIN16_M02_2", "Expansion AIN16-M02 2")
                        With .Nodes("AIN16_M02_2").Nodes
                            .Add("AIN16_M02_2_Basic", "Basic Settings")
                            .Add("AIN16_M02_2_Sensor1", "Flexible Sensor 1")
                            .Add("AIN16_M02_2_Sensor2", "Flexible Sensor 2")
                            .Add("AIN16_M02_2_Sensor3", "Flexible Sensor 3")
                            .Add("AIN16_M02_2_Sensor4", "Flexible Sensor 4")
                            .Add("AIN16_M02_2_Sensor5", "Flexible Sensor 5")
                            .Add("AIN16_M02_2_Sensor6", "Flexible Sensor 6")
                            .Add("AIN16_M02_2_Sensor7", "Flexible Sensor 7")
                            .Add("AIN16_M02_2_Sensor8", "Flexible Sensor 8")
                            .Add("AIN16_M02_2_Sensor9", "Flexible Sensor 9(4-20mA)")
                            .Add("AIN16_M02_2_Sensor10", "Flexible Sensor 10(4-20mA)")
                            .Add("AIN16_M02_2_SensorK1", "K Sensor 1")
                            .Add("AIN16_M02_2_SensorK2", "K Sensor 2")
                            .Add("AIN16_M02_2_4_20mA_Output1", "4-20mA Output 1")
                            .Add("AIN16_M02_2_4_20mA_Output2", "4-20mA Output 2")
                            .Add("AIN16_M02_2_4_20mA_Output3", "4-20mA Output 3")
                        End With
                        .Nodes.Add("AIN8", "Expansion AIN8")
                        With .Nodes("AIN8").Nodes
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
                        .Nodes.Add("SGE02-4G", "SGE02-4G")
                        .Nodes.Add("BAC150CAN", "BAC150CAN")
                    End With
                    .Add("Cloud", "Cloud")
                    .Add("NetWork", "NetWork")
                    .Add("DefXY", "Custom Protocol")
                    .Add("PLC", "PLC")
                    .Add("UserPage", "User Page")
                End With

                TV.Nodes.Add("Monitor", "Module Monitoring")
                With TV.Nodes("Monitor").Nodes
                    .Add("GenStatus", "Generator Status")
                    .Add("Control", "Control")
                    .Add("Electricity Display", "Data Display 1")
                    .Add("Electricity Display2", "Data Display 2")
                    .Add("ExpansionMonitor", "Expansion DIN16/DOUT16")
                    .Add("AIN24_Monitor", "Expansion AIN24")
                    .Add("AIN16_M02_Monitor", "Expansion AIN16-M02")
                    .Add("AIN8_Monitor", "Expansion AIN8")

                    .Add("EventLog", "Event Log")
                    .Add("EventAnalysis", "Event Log Data Analysis")
                    .Add("DataAnalysis", "Alarm Data Analysis")
                End With

                TV.Nodes.Add("Adjust", "Module Calibrate")
                With TV.Nodes("Adjust").Nodes
                    .Add("TimeAdjust", "Date/Time and Accumulation")
                End With
        End Select

        ' Ends the update started by BeginUpdate, and the tree repaints once with all nodes in
        ' place.
        TV.EndUpdate()
        ' Indexes 0, 1 and 2 assume exactly three roots, added in the order Config, Monitor,
        ' Adjust.
        TV.Nodes(0).Expand()
        TV.Nodes(1).Expand()
        TV.Nodes(2).Expand()
        ' Setting SelectedNode raises the TreeView's BeforeSelect and AfterSelect events when the
        ' selection actually changes.
        TV.SelectedNode = TV.Nodes(0)
    End Sub

    ''' <summary>
    ''' Opens the page for the selected node. Cases match the node keys from LoadTree, which are the
    ''' same in every language, not the displayed text. A key renamed there must be renamed here
    ''' too.
    ''' </summary>
    Public Overrides Sub TreeViewEvents(ByVal e As System.Windows.Forms.TreeViewEventArgs)
        ' Only one page is open at a time; the previous one is closed before the next is created.
        If fr IsNot Nothing Then fr.Close()
        ' The shared user-time page (HGM9500N) edits this model's output block.
        Frm_Out_Delay_User.OutputConfig = BigConfig_Output
        ' A lambda, not a copy: the page reads ReadValueFlag at the moment it asks, so it sees the
        ' value set later by SaveFile or LoadFile.
        Frm_Out_Delay_User.ReadValueFlagOf = Function() ReadValueFlag
        ' The shared ladder editor (HGM9800N) shows this model's program.
        HGM9800N.Frm_PLC.Host = New HGM9800N.PLC_Host With {.GetLogic = Function() PLC_Logic_Data, .SetLogic = Sub(v) PLC_Logic_Data = v, _
            .GetCount = Function() PLC_Count, .SetCount = Sub(v) PLC_Count = v, .ReadFlag = Function() ReadValueFlag}
        ' tempstr1 stays empty except in the expansion-module cases, where it carries the parent
        ' module's name in parentheses for the title and header.
        Dim tempstr1 As String = ""
        ' Matching uses e.Node.Name, which is the key given as the first argument of Nodes.Add in
        ' LoadTree, not the translated text.
        Select Case e.Node.Name
            ' Group nodes share their first child's page. Selecting Config or Module opens the
            ' same form, as do Mains and MainsOptions.
            Case "Config", "Module" : fr = New Frm_Module
            Case "Mains", "MainsOptions" : fr = New Frm_Mains
            Case "MainsVoltage" : fr = New Frm_Mains_V
            Case "MainsFrequency" : fr = New Frm_Mains_F
            Case "Timer" : fr = New Frm_Timer
            Case "ECU" : fr = New Frm_ECU
            Case "ECUDataSet" : fr = New Frm_Engine_ECUSet
            Case "Engine", "EngineOptions" : fr = New Frm_Engine
            Case "EngineBatteryVoltage" : fr = New Frm_Engine_Volt
            Case "EngineRevolvingSpeed" : fr = New Frm_Engine_Speed
            Case "Gens", "GensOptions" : fr = New Frm_Gens
            Case "GensVoltage" : fr = New Frm_Gens_V
            Case "GensFrequency" : fr = New Frm_Gens_F
            Case "Load", "GensCurrent" : fr = New Frm_Loads_A
            Case "GensPower" : fr = New Frm_Loads_kW
            Case "Switch" : fr = New Frm_Switch
            ' SensorType is reset to NormalSensor before each built-in sensor page is created.
            ' Without this, a page could see the value left behind by the last expansion-sensor
            ' selection.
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
            Case "Programmable3"
                SensorType = _SensorType.NormalSensor
                fr = New Frm_Programmable3
            Case "Input" : fr = New Frm_Input
            Case "Output", "OutputOptions" : fr = New Frm_Output
            Case "Output1"
                ' Each output case creates its own instance of the same form. The cases differ
                ' only in the digit written to Label16 before the page is shown.
                Dim fr1 As New Frm_Out_Delay_User
                ' The shared form learns which output it shows only through Label16's text.
                fr1.Label16.Text = "1"
                fr = fr1
            Case "Output2"
                Dim fr2 As New Frm_Out_Delay_User
                fr2.Label16.Text = "2"
                fr = fr2
            Case "Output3"
                Dim fr3 As New Frm_Out_Delay_User
                fr3.Label16.Text = "3"
                fr = fr3
            Case "Output4"
                Dim fr4 As New Frm_Out_Delay_User
                fr4.Label16.Text = "4"
                fr = fr4
            Case "Output5"
                Dim fr5 As New Frm_Out_Delay_User
                fr5.Label16.Text = "5"
                fr = fr5
            Case "Output6"
                Dim fr6 As New Frm_Out_Delay_User
                fr6.Label16.Text = "6"
                fr = fr6
            Case "Output1_2"
                ' Frm_Out_Relay_Com serves all three combined outputs. baseIndex is set before the
                ' page is shown, just as Label16 is for the single outputs.
                Dim fr12 As New Frm_Out_Relay_Com
                ' baseIndex counts output pairs: 1 for outputs 1–2, 2 for 3–4, 3 for 5–6.
                fr12.baseIndex = 1
                fr = fr12
            Case "Output3_4"
                Dim fr34 As New Frm_Out_Relay_Com
                fr34.baseIndex = 2
                fr = fr34
            Case "Output5_6"
                Dim fr56 As New Frm_Out_Relay_Com
                fr56.baseIndex = 3
                fr = fr56
            Case "Scheduled Run" : fr = New Frm_Start
            Case "Scheduled Not Run" : fr = New Frm_Stop
            Case "Maintenance" : fr = New Frm_Maintenance
            Case "Monitor", "GenStatus" : fr = New Frm_GenStatus

            Case "Optional", "Optional1"
                ' Frm_Config serves all three alternative configurations. indexInt is the only
                ' thing that tells them apart.
                Dim frc1 As New Frm_Config
                ' indexInt is zero-based: Optional1 is 0 and Optional3 is 2.
                frc1.indexInt = 0
                fr = frc1
            Case "Optional2"
                Dim frc2 As New Frm_Config
                frc2.indexInt = 1
                fr = frc2
            Case "Optional3"
                Dim frc3 As New Frm_Config
                frc3.indexInt = 2
                fr = frc3
            Case "MasterSlave" : fr = New Frm_MasterAndSlaver
            Case "Cloud" : fr = New Frm_Cloud
            Case "NetWork" : fr = New Frm_Network

            ' The Sync group node and its SyncCheck child open the same page. These cases can only
            ' be reached for the model name that adds the Sync nodes in LoadTree.
            Case "Sync", "SyncCheck" : fr = New Frm_2SyncCheck
            Case "LoadSheddingControl" : fr = New Frm_4LoadShedding
            Case "DummyLoad" : fr = New Frm_5DummyLoad
            ' The Expansion group node opens the same page as its SGE02-4G child.
            Case "Expansion" : fr = New Frm_GSM
            Case "SGE02-4G" : fr = New Frm_GSM

            Case "ExpInput1-8" : fr = New Frm_EXPInput1_8
            Case "ExpInput9-16" : fr = New Frm_EXPInput9_16
            Case "ExpOutput1-16" : fr = New Frm_EXPOutput
            '扩展AIN24_1
            Case "AIN24_1", "AIN24_1_Basic"
                fr = New Frm_AIN24_1_Basic
            Case "AIN24_1_Sensor15"
                ' SensorType and the sensor number are shared selections. They are assigned before
                ' the form is created, so they are already in place when it is constructed.
                SensorType = _SensorType.EXPAIN24_1
                FlexSensor_Num = _FlexibleSensor_Num.扩展AIN24可编程传感器15
                ' Both AIN24 modules show the same sensor text, so the parent's text is appended
                ' to the title and the header label. Example: "Flexible Sensor 15(Expansion AIN24
                ' 2)" in English.
                tempstr1 = "(" + e.Node.Parent.Text + ")"
                ' Frm_EXPSensor serves every AIN24 sensor on both modules. SensorType says which
                ' module and FlexSensor_Num which sensor, so both must be set before New.
                fr = New Frm_EXPSensor
            Case "AIN24_1_Sensor16"
                SensorType = _SensorType.EXPAIN24_1
                FlexSensor_Num = _FlexibleSensor_Num.扩展AIN24可编程传感器16
                tempstr1 = "(" + e.Node.Parent.Text + ")"
                fr = New Frm_EXPSensor
            Case "AIN24_1_Sensor17"
                SensorType = _SensorType.EXPAIN24_1
                FlexSensor_Num = _FlexibleSensor_Num.扩展AIN24可编程传感器17
                tempstr1 = "(" + e.Node.Parent.Text + ")"
                fr = New Frm_EXPSensor
            Case "AIN24_1_Sensor18"
                SensorType = _SensorType.EXPAIN24_1
                FlexSensor_Num = _FlexibleSensor_Num.扩展AIN24可编程传感器18
                tempstr1 = "(" + e.Node.Parent.Text + ")"
                fr = New Frm_EXPSensor
            Case "AIN24_1_Sensor19"
                SensorType = _SensorType.EXPAIN24_1
                FlexSensor_Num = _FlexibleSensor_Num.扩展AIN24可编程传感器19
                tempstr1 = "(" + e.Node.Parent.Text + ")"
                fr = New Frm_EXPSensor
            Case "AIN24_1_Sensor20"
                SensorType = _SensorType.EXPAIN24_1
                FlexSensor_Num = _FlexibleSensor_Num.扩展AIN24可编程传感器20
                tempstr1 = "(" + e.Node.Parent.Text + ")"
                fr = New Frm_EXPSensor
            Case "AIN24_1_Sensor21"
                SensorType = _SensorType.EXPAIN24_1
                FlexSensor_Num = _FlexibleSensor_Num.扩展AIN24可编程传感器21
                tempstr1 = "(" + e.Node.Parent.Text + ")"
                fr = New Frm_EXPSensor
            Case "AIN24_1_Sensor22"
                SensorType = _SensorType.EXPAIN24_1
                FlexSensor_Num = _FlexibleSensor_Num.扩展AIN24可编程传感器22
                tempstr1 = "(" + e.Node.Parent.Text + ")"
                fr = New Frm_EXPSensor
            Case "AIN24_1_Sensor23"
                SensorType = _SensorType.EXPAIN24_1
                FlexSensor_Num = _FlexibleSensor_Num.扩展AIN24可编程传感器23
                tempstr1 = "(" + e.Node.Parent.Text + ")"
                fr = New Frm_EXPSensor
            Case "AIN24_1_Sensor24"
                SensorType = _SensorType.EXPAIN24_1
                FlexSensor_Num = _FlexibleSensor_Num.扩展AIN24可编程传感器24
                tempstr1 = "(" + e.Node.Parent.Text + ")"
                fr = New Frm_EXPSensor

                '扩展AIN24_2
            Case "AIN24_2", "AIN24_2_Basic"
                fr = New Frm_AIN24_2_Basic
            Case "AIN24_2_Sensor15"
                ' Module 2 differs from module 1 only in SensorType. FlexSensor_Num takes the same
                ' values, 15 to 24.
                SensorType = _SensorType.EXPAIN24_2
                FlexSensor_Num = _FlexibleSensor_Num.扩展AIN24可编程传感器15
                tempstr1 = "(" + e.Node.Parent.Text + ")"
                fr = New Frm_EXPSensor
            Case "AIN24_2_Sensor16"
                SensorType = _SensorType.EXPAIN24_2
                FlexSensor_Num = _FlexibleSensor_Num.扩展AIN24可编程传感器16
                tempstr1 = "(" + e.Node.Parent.Text + ")"
                fr = New Frm_EXPSensor
            Case "AIN24_2_Sensor17"
                SensorType = _SensorType.EXPAIN24_2
                FlexSensor_Num = _FlexibleSensor_Num.扩展AIN24可编程传感器17
                tempstr1 = "(" + e.Node.Parent.Text + ")"
                fr = New Frm_EXPSensor
            Case "AIN24_2_Sensor18"
                SensorType = _SensorType.EXPAIN24_2
                FlexSensor_Num = _FlexibleSensor_Num.扩展AIN24可编程传感器18
                tempstr1 = "(" + e.Node.Parent.Text + ")"
                fr = New Frm_EXPSensor
            Case "AIN24_2_Sensor19"
                SensorType = _SensorType.EXPAIN24_2
                FlexSensor_Num = _FlexibleSensor_Num.扩展AIN24可编程传感器19
                tempstr1 = "(" + e.Node.Parent.Text + ")"
                fr = New Frm_EXPSensor
            Case "AIN24_2_Sensor20"
                SensorType = _SensorType.EXPAIN24_2
                FlexSensor_Num = _FlexibleSensor_Num.扩展AIN24可编程传感器20
                tempstr1 = "(" + e.Node.Parent.Text + ")"
                fr = New Frm_EXPSensor
            Case "AIN24_2_Sensor21"
                SensorType = _SensorType.EXPAIN24_2
                FlexSensor_Num = _FlexibleSensor_Num.扩展AIN24可编程传感器21
                tempstr1 = "(" + e.Node.Parent.Text + ")"
                fr = New Frm_EXPSensor
            Case "AIN24_2_Sensor22"
                SensorType = _SensorType.EXPAIN24_2
                FlexSensor_Num = _FlexibleSensor_Num.扩展AIN24可编程传感器22
                tempstr1 = "(" + e.Node.Parent.Text + ")"
                fr = New Frm_EXPSensor
            Case "AIN24_2_Sensor23"
                SensorType = _SensorType.EXPAIN24_2
                FlexSensor_Num = _FlexibleSensor_Num.扩展AIN24可编程传感器23
                tempstr1 = "(" + e.Node.Parent.Text + ")"
                fr = New Frm_EXPSensor
            Case "AIN24_2_Sensor24"
                SensorType = _SensorType.EXPAIN24_2
                FlexSensor_Num = _FlexibleSensor_Num.扩展AIN24可编程传感器24
                tempstr1 = "(" + e.Node.Parent.Text + ")"
                fr = New Frm_EXPSensor

                '扩展AIN16_M02_1
            Case "AIN16_M02_1", "AIN16_M02_1_Basic"
                ' Each AIN16-M02 module has its own basic form class, while the sensor and
                ' current-output pages are shared between the two modules.
                fr = New Frm_AIN16_M02_1_Basic
            Case "AIN16_M02_1_Sensor1"
                ' The module number travels in SensorType while the sensor number is shared by
                ' both AIN16-M02 modules.
                SensorType = _SensorType.EXPAIN16_M02_1
                FlexSensor_AIN16_M02_Num = _FlexSensor_AIN16_M02_Num.扩展AIN16_M02可编程传感器1
                tempstr1 = "(" + e.Node.Parent.Text + ")"
                ' Frm_AIN16_M02_EXPSensor reads SensorType for the module and
                ' FlexSensor_AIN16_M02_Num for the sensor. The AIN24 number field is not touched
                ' here.
                fr = New Frm_AIN16_M02_EXPSensor
            Case "AIN16_M02_1_Sensor2"
                SensorType = _SensorType.EXPAIN16_M02_1
                FlexSensor_AIN16_M02_Num = _FlexSensor_AIN16_M02_Num.扩展AIN16_M02可编程传感器2
                tempstr1 = "(" + e.Node.Parent.Text + ")"
                fr = New Frm_AIN16_M02_EXPSensor
            Case "AIN16_M02_1_Sensor3"
                SensorType = _SensorType.EXPAIN16_M02_1
                FlexSensor_AIN16_M02_Num = _FlexSensor_AIN16_M02_Num.扩展AIN16_M02可编程传感器3
                tempstr1 = "(" + e.Node.Parent.Text + ")"
                fr = New Frm_AIN16_M02_EXPSensor
            Case "AIN16_M02_1_Sensor4"
                SensorType = _SensorType.EXPAIN16_M02_1
                FlexSensor_AIN16_M02_Num = _FlexSensor_AIN16_M02_Num.扩展AIN16_M02可编程传感器4
                tempstr1 = "(" + e.Node.Parent.Text + ")"
                fr = New Frm_AIN16_M02_EXPSensor
            Case "AIN16_M02_1_Sensor5"
                SensorType = _SensorType.EXPAIN16_M02_1
                FlexSensor_AIN16_M02_Num = _FlexSensor_AIN16_M02_Num.扩展AIN16_M02可编程传感器5
                tempstr1 = "(" + e.Node.Parent.Text + ")"
                fr = New Frm_AIN16_M02_EXPSensor
            Case "AIN16_M02_1_Sensor6"
                SensorType = _SensorType.EXPAIN16_M02_1
                FlexSensor_AIN16_M02_Num = _FlexSensor_AIN16_M02_Num.扩展AIN16_M02可编程传感器6
                tempstr1 = "(" + e.Node.Parent.Text + ")"
                fr = New Frm_AIN16_M02_EXPSensor
            Case "AIN16_M02_1_Sensor7"
                SensorType = _SensorType.EXPAIN16_M02_1
                FlexSensor_AIN16_M02_Num = _FlexSensor_AIN16_M02_Num.扩展AIN16_M02可编程传感器7
                tempstr1 = "(" + e.Node.Parent.Text + ")"
                fr = New Frm_AIN16_M02_EXPSensor
            Case "AIN16_M02_1_Sensor8"
                SensorType = _SensorType.EXPAIN16_M02_1
                FlexSensor_AIN16_M02_Num = _FlexSensor_AIN16_M02_Num.扩展AIN16_M02可编程传感器8
                tempstr1 = "(" + e.Node.Parent.Text + ")"
                fr = New Frm_AIN16_M02_EXPSensor
            Case "AIN16_M02_1_Sensor9"
                SensorType = _SensorType.EXPAIN16_M02_1
                FlexSensor_AIN16_M02_Num = _FlexSensor_AIN16_M02_Num.扩展AIN16_M02可编程传感器9
                tempstr1 = "(" + e.Node.Parent.Text + ")"
                fr = New Frm_AIN16_M02_EXPSensor
            Case "AIN16_M02_1_Sensor10"
                SensorType = _SensorType.EXPAIN16_M02_1
                FlexSensor_AIN16_M02_Num = _FlexSensor_AIN16_M02_Num.扩展AIN16_M02可编程传感器10
                tempstr1 = "(" + e.Node.Parent.Text + ")"
                fr = New Frm_AIN16_M02_EXPSensor
            Case "AIN16_M02_1_SensorK1"
                SensorType = _SensorType.EXPAIN16_M02_1
                ' The K sensors share the number field and the page used by the programmable
                ' sensors; only the enum value differs.
                FlexSensor_AIN16_M02_Num = _FlexSensor_AIN16_M02_Num.扩展AIN16_M02_K分度传感器1
                tempstr1 = "(" + e.Node.Parent.Text + ")"
                fr = New Frm_AIN16_M02_EXPSensor
            Case "AIN16_M02_1_SensorK2"
                SensorType = _SensorType.EXPAIN16_M02_1
                FlexSensor_AIN16_M02_Num = _FlexSensor_AIN16_M02_Num.扩展AIN16_M02_K分度传感器2
                tempstr1 = "(" + e.Node.Parent.Text + ")"
                fr = New Frm_AIN16_M02_EXPSensor
            ' The current-output cases set AIN16_M02_4_20mA_Num instead of the sensor number and
            ' open Frm_AIN16_M02_4_20mA. SensorType still carries the module.
            Case "AIN16_M02_1_4_20mA_Output1"
                SensorType = _SensorType.EXPAIN16_M02_1
                AIN16_M02_4_20mA_Num = _AIN16_M02_4_20mA_Num.AIN16_M02_4_20mA输出1
                tempstr1 = "(" + e.Node.Parent.Text + ")"
                fr = New Frm_AIN16_M02_4_20mA
            Case "AIN16_M02_1_4_20mA_Output2"
                SensorType = _SensorType.EXPAIN16_M02_1
                AIN16_M02_4_20mA_Num = _AIN16_M02_4_20mA_Num.AIN16_M02_4_20mA输出2
                tempstr1 = "(" + e.Node.Parent.Text + ")"
                fr = New Frm_AIN16_M02_4_20mA
            Case "AIN16_M02_1_4_20mA_Output3"
                SensorType = _SensorType.EXPAIN16_M02_1
                AIN16_M02_4_20mA_Num = _AIN16_M02_4_20mA_Num.AIN16_M02_4_20mA输出3
                tempstr1 = "(" + e.Node.Parent.Text + ")"
                fr = New Frm_AIN16_M02_4_20mA

                '扩展AIN16_M02_2
            Case "AIN16_M02_2", "AIN16_M02_2_Basic"
                fr = New Frm_AIN16_M02_2_Basic
            Case "AIN16_M02_2_Sensor1"
                SensorType = _SensorType.EXPAIN16_M02_2
                FlexSensor_AIN16_M02_Num = _FlexSensor_AIN16_M02_Num.扩展AIN16_M02可编程传感器1
                tempstr1 = "(" + e.Node.Parent.Text + ")"
                fr = New Frm_AIN16_M02_EXPSensor
            Case "AIN16_M02_2_Sensor2"
                SensorType = _SensorType.EXPAIN16_M02_2
                FlexSensor_AIN16_M02_Num = _FlexSensor_AIN16_M02_Num.扩展AIN16_M02可编程传感器2
                tempstr1 = "(" + e.Node.Parent.Text + ")"
                fr = New Frm_AIN16_M02_EXPSensor
            Case "AIN16_M02_2_Sensor3"
                SensorType = _SensorType.EXPAIN16_M02_2
                FlexSensor_AIN16_M02_Num = _FlexSensor_AIN16_M02_Num.扩展AIN16_M02可编程传感器3
                tempstr1 = "(" + e.Node.Parent.Text + ")"
                fr = New Frm_AIN16_M02_EXPSensor
            Case "AIN16_M02_2_Sensor4"
                SensorType = _SensorType.EXPAIN16_M02_2
                FlexSensor_AIN16_M02_Num = _FlexSensor_AIN16_M02_Num.扩展AIN16_M02可编程传感器4
                tempstr1 = "(" + e.Node.Parent.Text + ")"
                fr = New Frm_AIN16_M02_EXPSensor
            Case "AIN16_M02_2_Sensor5"
                SensorType = _SensorType.EXPAIN16_M02_2
                FlexSensor_AIN16_M02_Num = _FlexSensor_AIN16_M02_Num.扩展AIN16_M02可编程传感器5
                tempstr1 = "(" + e.Node.Parent.Text + ")"
                fr = New Frm_AIN16_M02_EXPSensor
            Case "AIN16_M02_2_Sensor6"
                SensorType = _SensorType.EXPAIN16_M02_2
                FlexSensor_AIN16_M02_Num = _FlexSensor_AIN16_M02_Num.扩展AIN16_M02可编程传感器6
                tempstr1 = "(" + e.Node.Parent.Text + ")"
                fr = New Frm_AIN16_M02_EXPSensor
            Case "AIN16_M02_2_Sensor7"
                SensorType = _SensorType.EXPAIN16_M02_2
                FlexSensor_AIN16_M02_Num = _FlexSensor_AIN16_M02_Num.扩展AIN16_M02可编程传感器7
                tempstr1 = "(" + e.Node.Parent.Text + ")"
                fr = New Frm_AIN16_M02_EXPSensor
            Case "AIN16_M02_2_Sensor8"
                SensorType = _SensorType.EXPAIN16_M02_2
                FlexSensor_AIN16_M02_Num = _FlexSensor_AIN16_M02_Num.扩展AIN16_M02可编程传感器8
                tempstr1 = "(" + e.Node.Parent.Text + ")"
                fr = New Frm_AIN16_M02_EXPSensor
            Case "AIN16_M02_2_Sensor9"
                SensorType = _SensorType.EXPAIN16_M02_2
                FlexSensor_AIN16_M02_Num = _FlexSensor_AIN16_M02_Num.扩展AIN16_M02可编程传感器9
                tempstr1 = "(" + e.Node.Parent.Text + ")"
                fr = New Frm_AIN16_M02_EXPSensor
            Case "AIN16_M02_2_Sensor10"
                SensorType = _SensorType.EXPAIN16_M02_2
                FlexSensor_AIN16_M02_Num = _FlexSensor_AIN16_M02_Num.扩展AIN16_M02可编程传感器10
                tempstr1 = "(" + e.Node.Parent.Text + ")"
                fr = New Frm_AIN16_M02_EXPSensor
            Case "AIN16_M02_2_SensorK1"
                SensorType = _SensorType.EXPAIN16_M02_2
                FlexSensor_AIN16_M02_Num = _FlexSensor_AIN16_M02_Num.扩展AIN16_M02_K分度传感器1
                tempstr1 = "(" + e.Node.Parent.Text + ")"
                fr = New Frm_AIN16_M02_EXPSensor
            Case "AIN16_M02_2_SensorK2"
                SensorType = _SensorType.EXPAIN16_M02_2
                FlexSensor_AIN16_M02_Num = _FlexSensor_AIN16_M02_Num.扩展AIN16_M02_K分度传感器2
                tempstr1 = "(" + e.Node.Parent.Text + ")"
                fr = New Frm_AIN16_M02_EXPSensor
            Case "AIN16_M02_2_4_20mA_Output1"
                SensorType = _SensorType.EXPAIN16_M02_2
                AIN16_M02_4_20mA_Num = _AIN16_M02_4_20mA_Num.AIN16_M02_4_20mA输出1
                tempstr1 = "(" + e.Node.Parent.Text + ")"
                fr = New Frm_AIN16_M02_4_20mA
            Case "AIN16_M02_2_4_20mA_Output2"
                SensorType = _SensorType.EXPAIN16_M02_2
                AIN16_M02_4_20mA_Num = _AIN16_M02_4_20mA_Num.AIN16_M02_4_20mA输出2
                tempstr1 = "(" + e.Node.Parent.Text + ")"
                fr = New Frm_AIN16_M02_4_20mA
            Case "AIN16_M02_2_4_20mA_Output3"
                SensorType = _SensorType.EXPAIN16_M02_2
                AIN16_M02_4_20mA_Num = _AIN16_M02_4_20mA_Num.AIN16_M02_4_20mA输出3
                tempstr1 = "(" + e.Node.Parent.Text + ")"
                fr = New Frm_AIN16_M02_4_20mA

                '扩展AIN8
            Case "AIN8", "AIN8_Basic"
                fr = New Frm_AIN8_Basic
            ' AIN8 has one module, so SensorType is always EXPAIN8 here and only
            ' FlexSensor_AIN8_Num changes between cases.
            Case "AIN8_Sensor1"
                SensorType = _SensorType.EXPAIN8
                FlexSensor_AIN8_Num = _FlexSensor_AIN8_Num.扩展AIN8可编程传感器1
                tempstr1 = "(" + e.Node.Parent.Text + ")"
                fr = New Frm_AIN8_EXPSensor
            Case "AIN8_Sensor2"
                SensorType = _SensorType.EXPAIN8
                FlexSensor_AIN8_Num = _FlexSensor_AIN8_Num.扩展AIN8可编程传感器2
                tempstr1 = "(" + e.Node.Parent.Text + ")"
                fr = New Frm_AIN8_EXPSensor
            Case "AIN8_Sensor3"
                SensorType = _SensorType.EXPAIN8
                FlexSensor_AIN8_Num = _FlexSensor_AIN8_Num.扩展AIN8可编程传感器3
                tempstr1 = "(" + e.Node.Parent.Text + ")"
                fr = New Frm_AIN8_EXPSensor
            Case "AIN8_Sensor4"
                SensorType = _SensorType.EXPAIN8
                FlexSensor_AIN8_Num = _FlexSensor_AIN8_Num.扩展AIN8可编程传感器4
                tempstr1 = "(" + e.Node.Parent.Text + ")"
                fr = New Frm_AIN8_EXPSensor
            Case "AIN8_Sensor5"
                SensorType = _SensorType.EXPAIN8
                FlexSensor_AIN8_Num = _FlexSensor_AIN8_Num.扩展AIN8可编程传感器5
                tempstr1 = "(" + e.Node.Parent.Text + ")"
                fr = New Frm_AIN8_EXPSensor
            Case "AIN8_Sensor6"
                SensorType = _SensorType.EXPAIN8
                FlexSensor_AIN8_Num = _FlexSensor_AIN8_Num.扩展AIN8可编程传感器6
                tempstr1 = "(" + e.Node.Parent.Text + ")"
                fr = New Frm_AIN8_EXPSensor
            Case "AIN8_Sensor7"
                SensorType = _SensorType.EXPAIN8
                FlexSensor_AIN8_Num = _FlexSensor_AIN8_Num.扩展AIN8可编程传感器7
                tempstr1 = "(" + e.Node.Parent.Text + ")"
                fr = New Frm_AIN8_EXPSensor
            Case "AIN8_Sensor8"
                SensorType = _SensorType.EXPAIN8
                FlexSensor_AIN8_Num = _FlexSensor_AIN8_Num.扩展AIN8可编程传感器8
                tempstr1 = "(" + e.Node.Parent.Text + ")"
                fr = New Frm_AIN8_EXPSensor

            ' The monitoring and log pages below need no shared selection fields. Each key maps
            ' straight to one form.
            Case "BAC150CAN" : fr = New Frm_BAC150CAN
            Case "Control" : fr = New Frm_Control
            Case "Electricity Display" : fr = New Frm_Monitor1
            Case "Electricity Display2" : fr = New Frm_Monitor2
            Case "ExpansionMonitor" : fr = New Frm_EXPMonitor
            Case "AIN24_Monitor" : fr = New Frm_AIN24_Monitor
            Case "AIN16_M02_Monitor" : fr = New Frm_AIN16_M02_Monitor
            Case "AIN8_Monitor" : fr = New Frm_AIN8_Monitor
            Case "EventLog" : fr = New Frm_Event
            Case "EventAnalysis" : fr = New Frm_ReadLog
            Case "DataAnalysis" : fr = New Frm_DataAnalysis
            ' The root Adjust and its TimeAdjust child open the same page.
            Case "TimeAdjust", "Adjust" : fr = New Frm_TimeAdjust
            Case "DataAdjust"
                fr = New Frm_Calibrate_VoltCurrent
            ' UserPage opens a form specific to this model, unlike the shared pages set up at the
            ' top of the method.
            Case "UserPage" : fr = New Frm_UserPage_HGM9400N
            Case "DefXY" : fr = New Frm_DefXY

            ' Frm_PLC is the form's default instance, not a new one, so the same object comes back
            ' here until it is disposed.
            Case "PLC" : fr = Frm_PLC
            Case Else
                ' The page closed at the top of the method is not replaced, so the MDI area is
                ' left empty until another node is chosen.
                fr = Nothing
        End Select
        ' The header label changes even for keys that have no page.
        Common.TopLable.Text = e.Node.Text + tempstr1
        ' An unmatched key leaves fr as Nothing and no page is shown.
        If fr Is Nothing Then Exit Sub
        ' tempstr1 is empty for every page except the expansion ones, so most titles are just the
        ' node text.
        fr.Text = e.Node.Text + tempstr1
        fr.AutoScroll = True
        fr.AutoSizeMode = AutoSizeMode.GrowAndShrink
        ' As an MDI child of Common.Frm_MDI, maximized and without a control box, the page fills
        ' the MDI area and cannot be closed from its own title bar. Only the next selection closes
        ' it.
        fr.MdiParent = Common.Frm_MDI
        fr.ControlBox = False
        fr.WindowState = FormWindowState.Maximized
        ' Show is not modal, so TreeViewEvents returns at once while the page stays open.
        fr.Show()
    End Sub
    ''' <summary>
    ''' Writes one element named after the block, with one child per value holding it in a Value
    ''' attribute. The name must be a valid XML name or WriteStartElement throws.
    ''' </summary>
    Private Sub SaveBigConfig(ByRef writer As System.Xml.XmlWriter, ByVal BigC As BigConfig)
        Dim I As Integer = 0
        writer.WriteStartElement(BigC.Name)
        I = 0
        ' ConfigList order is the order in the file, and the XML LoadBigConfig assigns values back
        ' by position, so reordering a list breaks files saved before the change.
        For Each C As Config In BigC.ConfigList
            I = I + 1
            ' Entries are numbered from N0001 here, while most PLC sections start at N0000. The
            ' names are never read back; only the order of the children matters.
            writer.WriteStartElement("N" + Format$(I, "0000"))
            ' The value is written as text in the attribute, and LoadBigConfig reads it back with
            ' Val.
            writer.WriteAttributeString("Value", C.IndataValue)
            writer.WriteEndElement()
        Next
        ' Closes the block element. Each WriteStartElement here pairs with one WriteEndElement, so
        ' the next block starts as a sibling.
        writer.WriteEndElement()
    End Sub
    ''' <summary>
    ''' Binary block writer. It writes the address and the byte count (each low byte first), then
    ''' each value as low byte then high byte, then CRCL and CRCH over the value bytes only.
    ''' Example: 3 values give a count field of 6 and a 12-byte block; a value of 1500 (&amp;H05DC)
    ''' is written as DC 05.
    ''' </summary>
    Private Sub SaveBigConfig(ByRef ByteList As List(Of Byte), ByVal BigC As BigConfig)
        ' The address is written low byte then high byte. CByte on Addr >> 8 needs Addr below
        ' 65536 or it throws.
        ByteList.Add(CByte((BigC.Addr) And &HFF))
        ByteList.Add(CByte((BigC.Addr) >> 8))
        ' The count is in bytes, twice the number of values. Example: 40 values give 80, written
        ' as 50 00.
        ByteList.Add(CByte((BigC.ConfigList.Count * 2) And &HFF))
        ByteList.Add(CByte((BigC.ConfigList.Count * 2) >> 8))
        ' CRCH and CRCL are shared fields reseeded for each block. Calc_CRC must see the bytes in
        ' the order they are written, or LoadFile's check will not match.
        CRCH = &HFF
        CRCL = &HFF
        For Each C As Config In BigC.ConfigList
            ByteList.Add(CByte((C.IndataValue) And &HFF))
            ' CByte throws OverflowException outside 0 to 255, so every IndataValue must lie in 0
            ' to 65535 for its high byte to fit.
            ByteList.Add(CByte((C.IndataValue) >> 8))
            ' The CRC is fed the same two bytes just added, low then high, so it covers exactly
            ' this block's data bytes and nothing else.
            Calc_CRC(CByte((C.IndataValue) And &HFF))
            Calc_CRC(CByte((C.IndataValue) >> 8))
        Next
        ' CRC low is written before high, the order LoadFile's check expects: CRCL at the first
        ' position after the data, CRCH at the second.
        ByteList.Add(CRCL)
        ByteList.Add(CRCH)
    End Sub
    ''' <summary>
    ''' Writes both AIN24 modules as one block under module 1's address, with one count and one CRC
    ''' spanning both. LoadBigConfig_AIN24 splits it at module 1's list length, so module 1 must
    ''' come first.
    ''' </summary>
    Private Sub SaveBigConfig_AIN24(ByRef ByteList As List(Of Byte))
        '第一个模块
        ByteList.Add(CByte((BigConfig_EXPAIN24_1.Addr) And &HFF))
        ByteList.Add(CByte((BigConfig_EXPAIN24_1.Addr) >> 8))
        ' The count covers both lists. Example: 30 values in module 1 and 30 in module 2 give 120
        ' bytes, written as 78 00.
        ByteList.Add(CByte((BigConfig_EXPAIN24_1.ConfigList.Count + BigConfig_EXPAIN24_2.ConfigList.Count) * 2 And &HFF))
        ByteList.Add(CByte((BigConfig_EXPAIN24_1.ConfigList.Count + BigConfig_EXPAIN24_2.ConfigList.Count) * 2 >> 8))
        ' One seed for the whole combined block, so the second loop continues the running CRC of
        ' the first.
        CRCH = &HFF
        CRCL = &HFF
        For Each C As Config In BigConfig_EXPAIN24_1.ConfigList
            ByteList.Add(CByte((C.IndataValue) And &HFF))
            ByteList.Add(CByte((C.IndataValue) >> 8))
            Calc_CRC(CByte((C.IndataValue) And &HFF))
            Calc_CRC(CByte((C.IndataValue) >> 8))
        Next
        '第二个模块
        For Each C As Config In BigConfig_EXPAIN24_2.ConfigList
            ' Module 2's values follow module 1's directly, with no header, count or CRC between
            ' them.
            ByteList.Add(CByte((C.IndataValue) And &HFF))
            ByteList.Add(CByte((C.IndataValue) >> 8))
            Calc_CRC(CByte((C.IndataValue) And &HFF))
            Calc_CRC(CByte((C.IndataValue) >> 8))
        Next
        ' A single CRC pair closes the combined block, computed over both modules' data.
        ByteList.Add(CRCL)
        ByteList.Add(CRCH)
    End Sub
    ''' <summary>
    ''' Returns True only after a file is written. The last four characters pick the binary format
    ''' for .lgm and XML for .hgm.
    ''' </summary>
    Public Overrides Function SaveFile(ByVal FileName As String) As Boolean
        Dim I As Integer = 0
        ' False is the result of every early exit below.
        SaveFile = False
        ' A name shorter than 5 characters, or not ending in .hgm or .lgm in any letter case,
        ' returns False and nothing is written.
        If Len(FileName) < 5 Then Exit Function
        ' Mid from Len - 3 for 4 characters takes the last four characters. Example: "a.HGM" gives
        ' ".HGM", which LCase turns into ".hgm".
        If LCase(Mid(FileName, Len(FileName) - 3, 4)) <> ".hgm" And LCase(Mid(FileName, Len(FileName) - 3, 4)) <> ".lgm" Then Exit Function
        ' The load paths set ReadValueFlag True around the same toggle, so this flag is the only
        ' difference the page sees between a save and a load.
        ReadValueFlag = False
        ' fr must refer to an open page; there is no check for Nothing here. Setting Enabled off
        ' and then on raises the page's EnabledChanged.
        fr.Enabled = False
        fr.Enabled = True
        ' Only .lgm takes the binary path. An .hgm name falls through to the XML writer after this
        ' If.
        If LCase(Mid(FileName, Len(FileName) - 3, 4)) = ".lgm" Then '二进制文件
            ' The binary format has no slot for the password flag, so the flag is cleared on this
            ' path.
            IFWriteContrPassword = False
            ' The whole binary file is built in memory and written with one call at the end, so
            ' nothing reaches disk if a CByte overflow throws partway through.
            Dim By As New List(Of Byte)
            ' Fixed 30-byte header: these 11 characters plus the 19 spaces below. LoadFile starts
            ' reading blocks at offset 30, so the header length must not change. The same name is
            ' written whatever ContrConfigName holds.
            By.Add(Asc("H"))
            By.Add(Asc("G"))
            By.Add(Asc("M"))
            By.Add(Asc("9"))
            By.Add(Asc("4"))
            By.Add(Asc("2"))
            By.Add(Asc("0"))
            By.Add(Asc("N"))
            By.Add(Asc("/"))
            By.Add(Asc("L"))
            By.Add(Asc("T"))
            ' 19 spaces pad the 11 header characters to 30 bytes.
            For I = 0 To 18
                By.Add(Asc(" "))
            Next

            ' Block order in the binary file does not affect reading, because LoadFile dispatches
            ' each block by its address.
            SaveBigConfig(By, BigConfig_Mains)
            ' Each call appends one complete block: address, count, data and CRC.
            SaveBigConfig(By, BigConfig_Timer)
            SaveBigConfig(By, BigConfig_Engine)
            SaveBigConfig(By, BigConfig_Gen)
            SaveBigConfig(By, BigConfig_Load)
            SaveBigConfig(By, BigConfig_Switch)
            SaveBigConfig(By, BigConfig_Module)
            ' In both formats this call comes just before the SGE02_4G block is written. The load
            ' paths call GSM.ReadValueDes only after that block has been read.
            GSM.WriteValueDes(Config_string.GSM站点信息)
            ' Written right after WriteValueDes, so the block holds the values that call set from
            ' the site text.
            SaveBigConfig(By, BigConfig_SGE02_4G_1700)
            '保留Network位置
            SaveBigConfig(By, BigConfig_Start)
            SaveBigConfig(By, BigConfig_Sensor)
            SaveBigConfig(By, BigConfig_Input)
            SaveBigConfig(By, BigConfig_Output)
            SaveBigConfig(By, BigConfig_Content1)
            SaveBigConfig(By, BigConfig_Content2)
            SaveBigConfig(By, BigConfig_Content3)
            SaveBigConfig(By, BigConfig_Sync)
            SaveBigConfig(By, BigConfig_Network)
            SaveBigConfig(By, BigConfig_MasterSlaver)
            SaveBigConfig(By, BigConfig_Maintenance)
            SaveBigConfig(By, BigConfig_DefXY)
            SaveBigConfig(By, BigConfig_EXPInput)
            SaveBigConfig(By, BigConfig_EXPOutput)
            ' This replaces separate calls for the two AIN24 modules. LoadFile's AIN24 case
            ' expects exactly this combined layout.
            SaveBigConfig_AIN24(By)
            SaveBigConfig(By, BigConfig_AIN16_M02_1)
            SaveBigConfig(By, BigConfig_AIN16_M02_2)
            SaveBigConfig(By, BigConfig_AIN8)

            ' With append set to False, any existing file is replaced.
            My.Computer.FileSystem.WriteAllBytes(FileName, By.ToArray, False)
            ' The binary format carries neither the password flag nor any PLC table. Those survive
            ' only in the XML format.
            Return True
        End If

        Dim WriterSettings As New System.Xml.XmlWriterSettings
        ' Indent adds only whitespace. The loader finds elements by name, so the layout does not
        ' affect reading.
        WriterSettings.Indent = True
        ' XmlWriter.Create replaces an existing file of the same name.
        Using writer As System.Xml.XmlWriter = System.Xml.XmlWriter.Create(FileName, WriterSettings)
            ' Document layout: Controller holds Info and Config, and the PLC element sits inside
            ' Config after the last block.
            writer.WriteStartElement("Controller")
            writer.WriteStartElement("Info")
            writer.WriteElementString("Version", Application.ProductVersion)
            ' ConName is written from ContrConfigName, unlike the binary header, which always
            ' holds the same fixed name.
            writer.WriteElementString("ConName", ContrConfigName)
            ' Stored as 1 or 0; LoadFile treats only 1 as True.
            writer.WriteElementString("IFWriteContrPassword", IIf(IFWriteContrPassword, 1, 0))
            writer.WriteEndElement()
            writer.WriteStartElement("Config")
            ' The blocks go in the same order as on the binary path, and each element is named by
            ' the block's Name.
            SaveBigConfig(writer, BigConfig_Mains)
            SaveBigConfig(writer, BigConfig_Timer)
            SaveBigConfig(writer, BigConfig_Engine)
            SaveBigConfig(writer, BigConfig_Gen)
            SaveBigConfig(writer, BigConfig_Load)
            SaveBigConfig(writer, BigConfig_Switch)
            SaveBigConfig(writer, BigConfig_Module)
            GSM.WriteValueDes(Config_string.GSM站点信息)
            SaveBigConfig(writer, BigConfig_SGE02_4G_1700)
            '保留Network位置
            SaveBigConfig(writer, BigConfig_Start)
            SaveBigConfig(writer, BigConfig_Sensor)
            SaveBigConfig(writer, BigConfig_Input)
            SaveBigConfig(writer, BigConfig_Output)
            SaveBigConfig(writer, BigConfig_Content1)
            SaveBigConfig(writer, BigConfig_Content2)
            SaveBigConfig(writer, BigConfig_Content3)
            SaveBigConfig(writer, BigConfig_Sync)
            SaveBigConfig(writer, BigConfig_Network)
            SaveBigConfig(writer, BigConfig_MasterSlaver)
            SaveBigConfig(writer, BigConfig_Maintenance)
            SaveBigConfig(writer, BigConfig_DefXY)
            SaveBigConfig(writer, BigConfig_EXPInput)
            SaveBigConfig(writer, BigConfig_EXPOutput)
            ' Unlike the binary format, XML keeps the two AIN24 modules as separate elements and
            ' also includes BigConfig_8600.
            SaveBigConfig(writer, BigConfig_EXPAIN24_1)
            SaveBigConfig(writer, BigConfig_EXPAIN24_2)
            SaveBigConfig(writer, BigConfig_AIN16_M02_1)
            SaveBigConfig(writer, BigConfig_AIN16_M02_2)
            SaveBigConfig(writer, BigConfig_AIN8)
            SaveBigConfig(writer, BigConfig_8600)
            ' PLC nests inside Config. LoadPLCConfig's "//PLC/Amount" and "//PLC/Data" then find
            ' it wherever it sits in the document.
            writer.WriteStartElement("PLC")
            writer.WriteStartElement("Timer")
            ' Every array element is written in index order, so the loader can restore it by
            ' position. An empty array writes an empty Timer element.
            For I = 0 To PLC_Timer_Data.Length - 1
                writer.WriteStartElement("N" + Format$(I, "0000"))
                writer.WriteAttributeString("Value", PLC_Timer_Data(I))
                writer.WriteEndElement()
            Next
            writer.WriteEndElement()
            writer.WriteStartElement("Counter")
            For I = 0 To PLC_Counter_Data.Length - 1
                writer.WriteStartElement("N" + Format$(I, "0000"))
                writer.WriteAttributeString("Value", PLC_Counter_Data(I))
                writer.WriteEndElement()
            Next
            writer.WriteEndElement()
            writer.WriteStartElement("Fun")
            For I = 0 To PLC_Function_Data.Length - 1
                ' Fun entries are numbered from N0001, unlike the other PLC sections;
                ' LoadPLCConfig goes by position.
                writer.WriteStartElement("N" + Format$(I + 1, "0000"))
                writer.WriteAttributeString("Value", PLC_Function_Data(I))
                writer.WriteEndElement()
            Next
            writer.WriteEndElement()
            writer.WriteStartElement("CycleTimer")
            For I = 0 To PLC_CycleTimer_Data.Length - 1
                writer.WriteStartElement("N" + Format$(I, "0000"))
                writer.WriteAttributeString("Value", PLC_CycleTimer_Data(I))
                writer.WriteEndElement()
            Next
            writer.WriteEndElement()
            writer.WriteStartElement("CommRT")
            For I = 0 To PLC_CommRT_Data.Length - 1
                writer.WriteStartElement("N" + Format$(I, "0000"))
                writer.WriteAttributeString("Value", PLC_CommRT_Data(I))
                writer.WriteEndElement()
            Next
            writer.WriteEndElement()
            writer.WriteStartElement("CustomDis")
            For I = 0 To PLC_CustomDis_Data.Length - 1
                writer.WriteStartElement("N" + Format$(I, "0000"))
                writer.WriteAttributeString("Value", PLC_CustomDis_Data(I))
                writer.WriteEndElement()
            Next
            writer.WriteEndElement()

            ' Amount is written even when PLC_Count is 0, so loading such a file sets PLC_Count to
            ' 0.
            writer.WriteStartElement("Amount")
            writer.WriteAttributeString("Value", PLC_Count)
            writer.WriteEndElement()

            ' Data is written only when there is logic. On load, Amount gives the row count at 16
            ' bytes per row.
            If PLC_Count > 0 Then
                writer.WriteStartElement("Data")
                If PLC_Count > 0 Then
                    ' The logic rows are flattened to bytes. LoadPLCConfig reads back PLC_Count *
                    ' 16 bytes in row order and ignores any beyond that.
                    Dim PLC_Logic_Data_Bytes() As Byte = TwoToOneArray(PLC_Logic_Data, PLC_Count)
                    For I = 0 To PLC_Logic_Data_Bytes.Length - 1
                        writer.WriteStartElement("N" + Format$(I, "0000"))
                        ' Each byte is written as decimal text and restored with Val.
                        writer.WriteAttributeString("Value", PLC_Logic_Data_Bytes(I))
                        writer.WriteEndElement()
                    Next
                End If
                writer.WriteEndElement()
            End If

            ' These close PLC, Config and Controller, in that order.
            writer.WriteEndElement()
            writer.WriteEndElement()
            writer.WriteEndElement()
            ' Flush pushes the buffered output out before returning. The End Using that follows
            ' disposes the writer and closes the file.
            writer.Flush()
            ' Returning inside Using still runs Dispose, so the file is closed on this path as
            ' well.
            Return True
        End Using
    End Function
    ''' <summary>
    ''' Returns True after a complete read and False on a CRC mismatch or any exception. In both
    ''' formats, blocks the file lacks keep their current values.
    ''' </summary>
    Public Overrides Function LoadFile(ByVal FileName As String) As Boolean
        ' A ".lgm" suffix in any letter case selects the binary reader; every other name
        ' goes to the XML reader.
        If LCase(Microsoft.VisualBasic.Right(FileName, 4)) = ".lgm" Then
            Try
                ' Blocks start at offset 30 because SaveFile writes an 11-character model name
                ' padded with 19 spaces. The header is skipped, not compared.
                Dim Config_PY As Integer = 30
                ' Both are UInt16. Each byte is at most 255, so the largest sum, 255 + 255 * 256 =
                ' 65535, still fits.
                Dim Config_Count As UInt16
                Dim Config_Addr As UInt16
                Dim i As Integer
                ' The whole file is read into memory at once, and every offset below indexes this
                ' array.
                Dim Buffer() As Byte = My.Computer.FileSystem.ReadAllBytes(FileName)
                ' Binary layout after the header: repeated blocks of address (2 bytes, low first),
                ' byte count (2 bytes, low first), that many data bytes, then CRC low and CRC
                ' high. Every Select branch moves Config_PY past the block's data and CRC
                ' (Config_Count + 2), and that is what moves this loop forward. A new branch must
                ' do the same, or the loop never ends.
                While Config_PY < Buffer.Length
                    ' Little-endian. Example: bytes &H34 then &H12 give address &H1234.
                    Config_Addr = Buffer(Config_PY) + Buffer(Config_PY + 1) * 256
                    Config_Count = Buffer(Config_PY + 2) + Buffer(Config_PY + 3) * 256
                    ' Config_PY now points at the first data byte, which is the PY every
                    ' LoadBigConfig call receives.
                    Config_PY = Config_PY + 4
                    ' The CRC is seeded with &HFF in both bytes and covers only the data bytes,
                    ' not the address or count, as in the binary SaveBigConfig.
                    CRCH = &HFF
                    CRCL = &HFF
                    ' The UInt16 count minus 1 widens to Integer, so a count of 0 gives an upper
                    ' bound of -1 and the loop is skipped. The stored CRC must then be FF FF for
                    ' the block to pass.
                    For i = 0 To Config_Count - 1
                        Calc_CRC(Buffer(Config_PY + i))
                    Next
                    ' A mismatch returns False, but blocks read before this one have already been
                    ' written into their configs. A count that runs past the end of Buffer raises
                    ' IndexOutOfRangeException, which the Catch also turns into False.
                    If (Buffer(Config_PY + Config_Count) <> CRCL) Or _
                        (Buffer(Config_PY + Config_Count + 1) <> CRCH) Then
                        Return False
                    End If
                    ' Each address is compared with the blocks' current Addr values in Case order.
                    ' If two blocks shared an address, only the first Case could ever match.
                    Select Case Config_Addr
                        Case BigConfig_Mains.Addr : LoadBigConfig(Config_Count, BigConfig_Mains, Config_PY, Buffer)
                        Case BigConfig_Timer.Addr : LoadBigConfig(Config_Count, BigConfig_Timer, Config_PY, Buffer)
                        Case BigConfig_Engine.Addr : LoadBigConfig(Config_Count, BigConfig_Engine, Config_PY, Buffer)
                        Case BigConfig_Gen.Addr : LoadBigConfig(Config_Count, BigConfig_Gen, Config_PY, Buffer)
                        Case BigConfig_Load.Addr : LoadBigConfig(Config_Count, BigConfig_Load, Config_PY, Buffer)
                        Case BigConfig_Switch.Addr : LoadBigConfig(Config_Count, BigConfig_Switch, Config_PY, Buffer)
                        Case BigConfig_Module.Addr : LoadBigConfig(Config_Count, BigConfig_Module, Config_PY, Buffer)
                        ' The site text is rebuilt from the block right after it is filled, the
                        ' reverse of the WriteValueDes call SaveFile makes before writing it.
                        Case BigConfig_SGE02_4G_1700.Addr : LoadBigConfig(Config_Count, BigConfig_SGE02_4G_1700, Config_PY, Buffer) : Config_string.GSM站点信息 = GSM.ReadValueDes()
                            '保留Network位置
                        Case BigConfig_Start.Addr : LoadBigConfig(Config_Count, BigConfig_Start, Config_PY, Buffer)
                        Case BigConfig_Sensor.Addr : LoadBigConfig(Config_Count, BigConfig_Sensor, Config_PY, Buffer)
                        Case BigConfig_Input.Addr : LoadBigConfig(Config_Count, BigConfig_Input, Config_PY, Buffer)
                        Case BigConfig_Output.Addr : LoadBigConfig(Config_Count, BigConfig_Output, Config_PY, Buffer)
                        Case BigConfig_Content1.Addr : LoadBigConfig(Config_Count, BigConfig_Content1, Config_PY, Buffer)
                        Case BigConfig_Content2.Addr : LoadBigConfig(Config_Count, BigConfig_Content2, Config_PY, Buffer)
                        Case BigConfig_Content3.Addr : LoadBigConfig(Config_Count, BigConfig_Content3, Config_PY, Buffer)
                        Case BigConfig_Sync.Addr : LoadBigConfig(Config_Count, BigConfig_Sync, Config_PY, Buffer)
                        Case BigConfig_Network.Addr : LoadBigConfig(Config_Count, BigConfig_Network, Config_PY, Buffer)
                        Case BigConfig_MasterSlaver.Addr : LoadBigConfig(Config_Count, BigConfig_MasterSlaver, Config_PY, Buffer)
                        Case BigConfig_Maintenance.Addr : LoadBigConfig(Config_Count, BigConfig_Maintenance, Config_PY, Buffer)
                        Case BigConfig_DefXY.Addr : LoadBigConfig(Config_Count, BigConfig_DefXY, Config_PY, Buffer)
                        Case BigConfig_EXPInput.Addr : LoadBigConfig(Config_Count, BigConfig_EXPInput, Config_PY, Buffer)
                        Case BigConfig_EXPOutput.Addr : LoadBigConfig(Config_Count, BigConfig_EXPOutput, Config_PY, Buffer)
                        ' Both AIN24 modules travel as one block under the first module's address,
                        ' so there is no case for BigConfig_EXPAIN24_2.Addr.
                        Case BigConfig_EXPAIN24_1.Addr : LoadBigConfig_AIN24(Config_Count, Config_PY, Buffer)
                        Case BigConfig_AIN16_M02_1.Addr : LoadBigConfig(Config_Count, BigConfig_AIN16_M02_1, Config_PY, Buffer)
                        Case BigConfig_AIN16_M02_2.Addr : LoadBigConfig(Config_Count, BigConfig_AIN16_M02_2, Config_PY, Buffer)
                        Case BigConfig_AIN8.Addr : LoadBigConfig(Config_Count, BigConfig_AIN8, Config_PY, Buffer)
                        ' BigConfig_8600 is filled only from files that carry a block at this
                        ' address; the binary branch of SaveFile writes none.
                        Case BigConfig_8600.Addr : LoadBigConfig(Config_Count, BigConfig_8600, Config_PY, Buffer)
                        ' An unknown address is skipped whole, data plus the two CRC bytes.
                        Case Else
                            Config_PY = Config_PY + Config_Count + 2
                    End Select
                End While
                ' Reached only when the loop has consumed every block up to the end of the buffer
                ' without an exception or a CRC mismatch.
                ReadValueFlag = True
                ' As in SaveFile, fr must be set. The toggle comes after ReadValueFlag = True, so
                ' the page sees the flag already set; it is False again after it.
                fr.Enabled = False
                fr.Enabled = True
                ReadValueFlag = False
                Return True
            Catch ex As Exception
                ' Any exception, including index errors from a truncated file, ends the binary
                ' read with False. The XML reader is not tried for an .lgm name.
                Return False
            Finally

            End Try
        End If
        ' Reaching this point means the name did not end in .lgm, whatever its actual extension.
        Dim xmlDoc As New System.Xml.XmlDocument
        Try
            ' With no resolver, references to external DTDs or entities in the file are not
            ' fetched.
            xmlDoc.XmlResolver = Nothing
            ' Load throws on a missing file or malformed XML. The Catch turns that into False
            ' before any value has changed.
            xmlDoc.Load(FileName)

            ' A file without an IFWriteContrPassword element leaves PasswordNode as Nothing. The
            ' exception that follows makes the whole load return False before any block is read.
            Dim PasswordNode As System.Xml.XmlNode = xmlDoc.SelectSingleNode("//IFWriteContrPassword")
            ' Val of the element text must be exactly 1 for True. "0", empty text or any other
            ' number gives False.
            IFWriteContrPassword = IIf(Val(PasswordNode.InnerText) = 1, True, False)
            ' Each block is found by element name anywhere in the document, so neither the order
            ' of these calls nor the order of elements in the file matters.
            LoadBigConfig(BigConfig_Mains, xmlDoc)
            LoadBigConfig(BigConfig_Timer, xmlDoc)
            LoadBigConfig(BigConfig_Engine, xmlDoc)
            LoadBigConfig(BigConfig_Gen, xmlDoc)
            LoadBigConfig(BigConfig_Load, xmlDoc)
            LoadBigConfig(BigConfig_Switch, xmlDoc)
            LoadBigConfig(BigConfig_Module, xmlDoc)
            LoadBigConfig(BigConfig_SGE02_4G_1700, xmlDoc)
            ' Runs after the SGE02-4G block is read, so it sees the values just loaded, or the old
            ' ones if the file has no such element.
            Config_string.GSM站点信息 = GSM.ReadValueDes()
            '保留Network位置
            LoadBigConfig(BigConfig_Start, xmlDoc)
            LoadBigConfig(BigConfig_Sensor, xmlDoc)
            LoadBigConfig(BigConfig_Input, xmlDoc)
            LoadBigConfig(BigConfig_Output, xmlDoc)
            LoadBigConfig(BigConfig_Content1, xmlDoc)
            LoadBigConfig(BigConfig_Content2, xmlDoc)
            LoadBigConfig(BigConfig_Content3, xmlDoc)
            LoadBigConfig(BigConfig_Sync, xmlDoc)
            LoadBigConfig(BigConfig_Network, xmlDoc)
            LoadBigConfig(BigConfig_MasterSlaver, xmlDoc)
            LoadBigConfig(BigConfig_Maintenance, xmlDoc)
            LoadBigConfig(BigConfig_DefXY, xmlDoc)
            LoadBigConfig(BigConfig_EXPInput, xmlDoc)
            LoadBigConfig(BigConfig_EXPOutput, xmlDoc)
            ' XML keeps the two AIN24 modules as separate elements, so each is loaded by its own
            ' name, unlike the combined binary block.
            LoadBigConfig(BigConfig_EXPAIN24_1, xmlDoc)
            LoadBigConfig(BigConfig_EXPAIN24_2, xmlDoc)
            LoadBigConfig(BigConfig_AIN16_M02_1, xmlDoc)
            LoadBigConfig(BigConfig_AIN16_M02_2, xmlDoc)
            LoadBigConfig(BigConfig_AIN8, xmlDoc)
            LoadBigConfig(BigConfig_8600, xmlDoc)
            ' The PLC sections are read last, after every configuration block.
            LoadPLCConfig(xmlDoc)
            ' Same flag-and-toggle step as on the binary path, so the open page sees ReadValueFlag
            ' True during its EnabledChanged.
            ReadValueFlag = True
            fr.Enabled = False
            fr.Enabled = True
            ReadValueFlag = False
            Return True
        Catch ex As Exception
            ' A failure partway through leaves the blocks loaded before it changed. Only the
            ' return value reports the failure.
            Return False
        Finally
            ' Finally runs on both success and failure. Dropping the reference leaves the document
            ' to the garbage collector.
            xmlDoc = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Binary overload. PY is ByRef, so when this returns the caller's offset points at the next
    ''' block's header.
    ''' </summary>
    Private Sub LoadBigConfig(ByVal Config_Count As Integer, ByRef BigC As BigConfig, ByRef PY As Integer, ByVal Buffer() As Byte)
        Dim I As Integer = 0
        Dim tempCount As Integer

        ' Config_Count is in bytes, ConfigList.Count in 16-bit values. A longer block fills the
        ' whole list and its extra bytes are skipped. A shorter one fills only the first
        ' Config_Count / 2 entries and leaves the rest unchanged. Example: a 3-entry list and a
        ' 10-byte block read 3 values and skip 4 bytes.
        If Config_Count > BigC.ConfigList.Count * 2 Then
            tempCount = BigC.ConfigList.Count
        Else
            ' Assigning "/" to an Integer rounds half to even, so an odd count of 5 gives 2 values
            ' and 7 gives 4.
            tempCount = Config_Count / 2
        End If

        For I = 0 To tempCount - 1
            ' Each value is rebuilt little-endian. Example: bytes &H10 then &H27 give 10000.
            BigC.ConfigList(I).IndataValue = Buffer(PY + I * 2) + Buffer(PY + I * 2 + 1) * 256
        Next
        ' PY always moves past the whole block and its CRC, however many values were taken.
        PY = PY + Config_Count + 2
    End Sub
    ''' <summary>
    ''' Unlike LoadBigConfig, this fills module 1's whole list first and only then uses tempCount to
    ''' decide how much goes to module 2.
    ''' </summary>
    Private Sub LoadBigConfig_AIN24(ByVal Config_Count As Integer, ByRef PY As Integer, ByVal Buffer() As Byte)
        Dim I As Integer = 0
        Dim tempCount As Integer
        Dim shiftPY As Integer
        ' tempCount is the value count for both modules together. The second module receives
        ' whatever remains after the first module's full list.
        If Config_Count > (BigConfig_EXPAIN24_1.ConfigList.Count + BigConfig_EXPAIN24_2.ConfigList.Count) * 2 Then
            tempCount = BigConfig_EXPAIN24_1.ConfigList.Count + BigConfig_EXPAIN24_2.ConfigList.Count
        Else
            tempCount = Config_Count / 2
        End If
        '第一个模块
        For I = 0 To BigConfig_EXPAIN24_1.ConfigList.Count - 1
            BigConfig_EXPAIN24_1.ConfigList(I).IndataValue = Buffer(PY + I * 2) + Buffer(PY + I * 2 + 1) * 256
        Next
        ' Module 2's values follow module 1's directly. Example: with 10 values per module and a
        ' count field of 40, module 2 reads 10 values starting 20 bytes after PY.
        shiftPY = PY + BigConfig_EXPAIN24_1.ConfigList.Count * 2
        '第二个模块
        For I = 0 To tempCount - BigConfig_EXPAIN24_1.ConfigList.Count - 1
            ' The loop runs tempCount minus module 1's length times. Example: a 40-byte count with
            ' 20 values in module 1 gives tempCount 20 and an empty range, so module 2 keeps its
            ' old values.
            BigConfig_EXPAIN24_2.ConfigList(I).IndataValue = Buffer(shiftPY + I * 2) + Buffer(shiftPY + I * 2 + 1) * 256
        Next
        ' The offset moves past the count field's bytes plus the two CRC bytes, the same step as
        ' in LoadBigConfig.
        PY = PY + Config_Count + 2
    End Sub
    ''' <summary>
    ''' Each PLC section found in the document overwrites its array from index 0. A missing section
    ''' leaves its array as it is.
    ''' </summary>
    Private Sub LoadPLCConfig(ByVal xmlDoc As System.Xml.XmlDocument)
        Dim I As Integer = 0
        Dim tempstr1 As String = ""

        I = 0
        ' "//Timer" matches the first element named Timer in the whole document, which must be the
        ' PLC section; the same holds for the other sections below.
        Dim xmlNodeList As System.Xml.XmlNode = xmlDoc.SelectSingleNode("//Timer")
        If xmlNodeList IsNot Nothing Then
            ' Entries are assigned by position. More children than the array holds raise
            ' IndexOutOfRangeException and LoadFile returns False; fewer leave the tail unchanged.
            For Each xml As System.Xml.XmlNode In xmlNodeList.ChildNodes
                ' Val turns the attribute text into a number. Text that does not start with a
                ' number gives 0.
                PLC_Timer_Data(I) = Val(xml.Attributes("Value").Value)
                I = I + 1
            Next
        End If
        I = 0
        xmlNodeList = xmlDoc.SelectSingleNode("//Counter")
        If xmlNodeList IsNot Nothing Then
            For Each xml As System.Xml.XmlNode In xmlNodeList.ChildNodes
                PLC_Counter_Data(I) = Val(xml.Attributes("Value").Value)
                I = I + 1
            Next
        End If
        I = 0
        xmlNodeList = xmlDoc.SelectSingleNode("//Fun")
        If xmlNodeList IsNot Nothing Then
            For Each xml As System.Xml.XmlNode In xmlNodeList.ChildNodes
                tempstr1 = xml.Attributes("Value").Value
                PLC_Function_Data(I) = Val(tempstr1)
                I = I + 1
            Next
        End If
        I = 0
        xmlNodeList = xmlDoc.SelectSingleNode("//CycleTimer")
        If xmlNodeList IsNot Nothing Then
            For Each xml As System.Xml.XmlNode In xmlNodeList.ChildNodes
                PLC_CycleTimer_Data(I) = Val(xml.Attributes("Value").Value)
                I = I + 1
            Next
        End If
        I = 0
        xmlNodeList = xmlDoc.SelectSingleNode("//CommRT")
        If xmlNodeList IsNot Nothing Then
            For Each xml As System.Xml.XmlNode In xmlNodeList.ChildNodes
                PLC_CommRT_Data(I) = Val(xml.Attributes("Value").Value)
                I = I + 1
            Next
        End If
        I = 0
        xmlNodeList = xmlDoc.SelectSingleNode("//CustomDis")
        If xmlNodeList IsNot Nothing Then
            For Each xml As System.Xml.XmlNode In xmlNodeList.ChildNodes
                PLC_CustomDis_Data(I) = Val(xml.Attributes("Value").Value)
                I = I + 1
            Next
        End If
        ' Amount and Data are looked up under a PLC element, so these two paths depend on the PLC
        ' nesting that SaveFile writes.
        xmlNodeList = xmlDoc.SelectSingleNode("//PLC/Amount")
        If xmlNodeList IsNot Nothing Then
            ' The number passes through a string and back through Val. An Amount of 12 ends up as
            ' PLC_Count = 12.
            tempstr1 = Val(xmlNodeList.Attributes("Value").Value)
            PLC_Count = Val(tempstr1)
        End If

        xmlNodeList = xmlDoc.SelectSingleNode("//PLC/Data")
        ' With Amount 0 or no Data element, PLC_Logic_Data stays as it was.
        If xmlNodeList IsNot Nothing AndAlso PLC_Count > 0 Then
            ' PLC_Count rows of 16 bytes each, flattened row by row. Example: PLC_Count = 3 gives
            ' 48 bytes, with row 1 column 0 at index 16. Bytes missing from the file stay 0, and
            ' extra ones are dropped by the Exit For.
            Dim PLC_Logic_Data_Bytes(0 To PLC_Count * 16 - 1) As Byte
            I = 0
            For Each xml As System.Xml.XmlNode In xmlNodeList.ChildNodes
                tempstr1 = Val(xml.Attributes("Value").Value)
                If I = PLC_Logic_Data_Bytes.Length Or I > PLC_Logic_Data_Bytes.Length Then Exit For
                PLC_Logic_Data_Bytes(I) = Val(tempstr1)
                I = I + 1
            Next
            ' J is UInt16. Running 0 to 15 covers the 16 columns of each row.
            Dim J As UInt16
            For I = 0 To PLC_Count - 1
                For J = 0 To 15
                    ' Byte I*16+J becomes row I, column J, so the Data entries in the file must be
                    ' in this row-major order.
                    PLC_Logic_Data(I, J) = PLC_Logic_Data_Bytes(I * 16 + J)
                Next
            Next
        End If
    End Sub
    ''' <summary>
    ''' XML overload. It finds the block's element by name and copies the children's Value
    ''' attributes into ConfigList in order.
    ''' </summary>
    Private Sub LoadBigConfig(ByRef BigCon As BigConfig, ByVal xmlDoc As System.Xml.XmlDocument)
        Dim Cnode As System.Xml.XmlNode
        Dim I As Integer = 0

        ' "//" + Name selects the first element with that name anywhere in the document. Block
        ' names must therefore be unique and must not equal Controller, Info, Version, ConName,
        ' Config, PLC or the PLC section names. A missing element leaves the block unchanged.
        Dim xmlNodeList As System.Xml.XmlNode = xmlDoc.SelectSingleNode("//" + BigCon.Name)
        If xmlNodeList Is Nothing Then Exit Sub
        ' Values are taken by position, not by their N0001 names. Extra children are ignored, and
        ' missing ones leave the remaining entries unchanged.
        For Each Cnode In xmlNodeList.ChildNodes
            ' Stops once every entry in ConfigList has a value. Exit Sub ends the whole method,
            ' not just the loop.
            If I > BigCon.ConfigList.Count - 1 Then Exit Sub
            ' For a child without a Value attribute, the attribute lookup returns Nothing and
            ' reading .Value throws. LoadFile's Catch then returns False.
            BigCon.ConfigList(I).IndataValue = Val(Cnode.Attributes("Value").Value)
            I = I + 1
        Next
    End Sub

    ''' <summary>
    ''' The base cycle runs before the block cycle on every call.
    ''' </summary>
    Public Overrides Sub Main_Cycle()
        ' Main_BigCycle starts only after MyBase.Main_Cycle has returned, within the same call.
        MyBase.Main_Cycle()
        Main_BigCycle()
    End Sub

    ''' <summary>
    ''' Reads fixed 5-character fields from tempStr into the Mains and Timer blocks, then saves
    ''' everything as a new XML file beside Filename. All other blocks are saved with the values
    ''' they already hold.
    ''' </summary>
    Public Overrides Function ConvertConfigFile(ByVal Filename As String, ByVal tempStr As String) As Boolean
        Dim I As Integer = 0
        Try
            For I = 0 To Define_9400N.BigConfig_Mains.ConfigList.Count - 1
                ' Mid past the end of tempStr returns an empty string, and Val of that is 0. A
                ' short tempStr therefore sets the remaining entries to 0.
                Define_9400N.BigConfig_Mains.ConfigList(I).IndataValue = Val(Mid(tempStr, I * 5 + 11, 5))
            Next
            For I = 0 To Define_9400N.BigConfig_Timer.ConfigList.Count - 1
                ' Timer fields begin at field 110, so Timer entry 0 is characters 561–565.
                Define_9400N.BigConfig_Timer.ConfigList(I).IndataValue = Val(Mid(tempStr, (I + 110) * 5 + 11, 5))
            Next
            ' Drops the last 4 characters, the extension. A Filename shorter than 4 makes Mid
            ' throw, and the Catch returns False.
            Dim tempstr11 As String = Mid(Filename, 1, Filename.Length - 4)
            Dim ii As Integer = 1
            ' Picks the first unused numbered name: "x.txt" becomes "x_1.hgm", or "x_2.hgm" if
            ' x_1.hgm exists.
            While IO.File.Exists(tempstr11 & "_" & ii & ".hgm") = True
                ii = ii + 1
            End While
            ' SaveFile uses fr, so an open page is needed here as well; otherwise the Catch
            ' returns False.
            If SaveFile(tempstr11 & "_" & ii & ".hgm") Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            ' Any failure in parsing, naming or saving returns False. Values already written into
            ' the Mains and Timer blocks stay changed.
            Return False
        End Try
    End Function

End Class
