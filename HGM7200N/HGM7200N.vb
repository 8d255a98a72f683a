' Configures the HGM7200N controller model within the shared Common framework. It builds the
' localized navigation tree, opens the matching settings or monitoring page when a node is chosen,
' and saves and loads the controller's configuration as an XML .hgm file. Numeric settings live in
' the BigConfig blocks and text settings in Config_string. SaveFile writes both; LoadFile and its
' two helpers read them back by block name, child position and element name; ConvertConfigFile
' fills two blocks from a fixed-width string and then reuses SaveFile. Saving and loading both
' toggle the open page fr disabled and enabled, and ReadValueFlag decides which way values move
' between the page and the stored configuration.
Imports System.IO
Imports NorleNix

''' <summary>
''' Works on shared state it does not declare itself, such as ContrConfigName, fr, TopLable,
''' ReadValueFlag and the BigConfig blocks, so changes made here are seen by the rest of the
''' program.
''' </summary>
Public Class HGM7200N
    Inherits Common
    ''' <summary>
    ''' _Name always becomes the monitor name. The configuration name is replaced only when
    ''' ifSetContrName is True, so passing False keeps the configuration name that is already set.
    ''' </summary>
    Public Sub New(_Name As String, Optional ifSetContrName As Boolean = True)
        If ifSetContrName Then
            ContrConfigName = _Name
        End If

        ContrMonitorName = _Name
        ' SetInitvalue runs on every construction, so creating a new instance resets whatever
        ' shared values it covers before the steps below run.
        Initvalue_7200N.SetInitvalue()
        ' When ComStyle is 4, the HTTP module's ReadConfig_OK_Flag is cleared. Any other ComStyle
        ' value leaves that flag as it was.
        If (ComStyle = 4) Then
            Mod_HTTP.ReadConfig_OK_Flag = False
        End If
        ' Any password held from an earlier controller is dropped, and password writing is
        ' switched off. LoadFile can turn writing back on from a saved file.
        TempContrPassword = ""
        IFWriteContrPassword = False
        Call Initial_CurvePoint()
        ComCmd.ReadUnicode = True
    End Sub
    ''' <summary>
    ''' Rebuilds the tree from scratch on each call. The node keys (the first argument) are the same
    ''' in every language branch, and they are what TreeViewEvents matches on; only the captions
    ''' change. A renamed key must therefore change in all three branches and in TreeViewEvents.
    ''' </summary>
    Public Overrides Sub LoadTree(ByRef TV As TreeView)
        TV.Nodes.Clear()
        ' Chinese and TraditionalChinese have their own captions; every other language value falls
        ' through to the English branch.
        Select Case Language
            Case _Language.Chinese
                TV.Nodes.Add("Config", "模块配置")
                With TV.Nodes("Config").Nodes
                    .Add("Module", "模块设置")
                    .Add("Mains", "市电设置")
                    With TV.Nodes("Config").Nodes("Mains").Nodes
                        .Add("MainsOptions", "市电选项")
                        .Add("MainsVoltage", "市电电压")
                        .Add("MainsFrequency", "市电频率")
                    End With
                    .Add("Timer", "定时器设置")
                    .Add("Engine", "发动机设置")
                    With TV.Nodes("Config").Nodes("Engine").Nodes
                        .Add("EngineOptions", "发动机选项")
                        .Add("EngineBatteryVoltage", "发动机电池电压")
                        .Add("EngineRevolvingSpeed", "转速设置")
                    End With
                    .Add("Gens", "发电机设置")
                    With TV.Nodes("Config").Nodes("Gens").Nodes
                        .Add("GensOptions", "发电机选项")
                        .Add("GensVoltage", "发电机电压")
                        .Add("GensFrequency", "发电机频率")
                    End With
                    .Add("Load", "负载设置")
                    .Add("Switch", "开关设置")
                    .Add("Sensor", "模拟传感器设置")
                    With TV.Nodes("Config").Nodes("Sensor").Nodes
                        .Add("TemperatureSensor", "温度传感器")
                        .Add("PressureSensor", "油压传感器")
                        .Add("LevelSensor", "液位传感器")
                        .Add("Programmable1", "可编程传感器1")
                        .Add("Programmable2", "可编程传感器2")
                    End With
                    .Add("Input", "开关量输入口设置")
                    .Add("Output", "继电器输出口设置")
                    With TV.Nodes("Config").Nodes("Output").Nodes
                        .Add("OutputOptions", "继电器输出口设置")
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
                    .Add("Maintenance", "维护设置")
                    .Add("Scheduled Not Run", "定时不开机设置")
                    .Add("Optional", "选择配置")
                    With TV.Nodes("Config").Nodes("Optional").Nodes
                        .Add("Optional1", "配置1")
                        .Add("Optional2", "配置2")
                        .Add("Optional3", "配置3")
                    End With
                    .Add("MasterSlave", "主备循环开机设置")
                    .Add("Cloud", "云设置")
                    .Add("SGE02-4G", "SGE02-4G")
                End With
                TV.Nodes.Add("Monitor", "模块监控")
                With TV.Nodes("Monitor").Nodes
                    .Add("GenStatus", "发电机组状态")
                    .Add("Control", "控制")
                    .Add("Electricity Display", "电量显示")
                    .Add("EventLog", "历史记录")
                    .Add("EventLog1", "数据分析")
                End With

                TV.Nodes.Add("Adjust", "模块校准")
                With TV.Nodes("Adjust").Nodes
                    .Add("TimeAdjust", "日期/时间及累计数据")
                End With
            Case _Language.TraditionalChinese
                TV.Nodes.Add("Config", "模塊配置")
                With TV.Nodes("Config").Nodes
                    .Add("Module", "模塊設置")
                    .Add("Mains", "市電設置")
                    With TV.Nodes("Config").Nodes("Mains").Nodes
                        .Add("MainsOptions", "市電選項")
                        .Add("MainsVoltage", "市電電壓")
                        .Add("MainsFrequency", "市電頻率")
                    End With
                    .Add("Timer", "定時器設置")
                    .Add("Engine", "發動機設置")
                    With TV.Nodes("Config").Nodes("Engine").Nodes
                        .Add("EngineOptions", "發動機選項")
                        .Add("EngineBatteryVoltage", "發動機電池電壓")
                        .Add("EngineRevolvingSpeed", "轉速設置")
                    End With
                    .Add("Gens", "發電機設置")
                    With TV.Nodes("Config").Nodes("Gens").Nodes
                        .Add("GensOptions", "發電機選項")
                        .Add("GensVoltage", "發電機電壓")
                        .Add("GensFrequency", "發電機頻率")
                    End With
                    .Add("Load", "負載設置")
                    .Add("Switch", "開關設置")
                    .Add("Sensor", "模擬傳感器設置")
                    With TV.Nodes("Config").Nodes("Sensor").Nodes
                        .Add("TemperatureSensor", "溫度傳感器")
                        .Add("PressureSensor", "油壓傳感器")
                        .Add("LevelSensor", "液位傳感器")
                        .Add("Programmable1", "可編程傳感器1")
                        .Add("Programmable2", "可編程傳感器2")

                    End With
                    .Add("Input", "開關量輸入口設置")
                    .Add("Output", "繼電器輸出口設置")
                    With TV.Nodes("Config").Nodes("Output").Nodes
                        .Add("OutputOptions", "繼電器輸出口設置")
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
                    .Add("Maintenance", "維護設置")
                    .Add("Scheduled Not Run", "定時不開機設置")
                    .Add("Optional", "選擇配置")
                    With TV.Nodes("Config").Nodes("Optional").Nodes
                        .Add("Optional1", "配置1")
                        .Add("Optional2", "配置2")
                        .Add("Optional3", "配置3")
                    End With
                    .Add("MasterSlave", "主備循環開機設置")
                    .Add("Cloud", "雲設置")
                    .Add("SGE02-4G", "SGE02-4G")
                End With
                TV.Nodes.Add("Monitor", "模塊監控")
                With TV.Nodes("Monitor").Nodes
                    .Add("GenStatus", "發電機組狀態")
                    .Add("Control", "控制")
                    .Add("Electricity Display", "電量顯示")
                    .Add("EventLog", "歷史記錄")
                    .Add("EventLog1", "數據分析")
                End With

                TV.Nodes.Add("Adjust", "模塊校準")
                With TV.Nodes("Adjust").Nodes
                    .Add("TimeAdjust", "日期/時間及累計數據")
                End With
            Case Else
                TV.Nodes.Add("Config", "Module")
                With TV.Nodes("Config").Nodes
                    .Add("Module", "Module Settings")
                    .Add("Mains", "Mains")
                    With TV.Nodes("Config").Nodes("Mains").Nodes
                        .Add("MainsOptions", "Mains Options")
                        .Add("MainsVoltage", "Mains Voltage")
                        .Add("MainsFrequency", "Mains Frequency")
                    End With
                    .Add("Timer", "Timers")
                    .Add("Engine", "Engine")
                    With TV.Nodes("Config").Nodes("Engine").Nodes
                        .Add("EngineOptions", "Engine Options")
                        .Add("EngineBatteryVoltage", "Battery Voltage")
                        .Add("EngineRevolvingSpeed", "Speed Setting")
                    End With
                    .Add("Gens", "Generator")
                    With TV.Nodes("Config").Nodes("Gens").Nodes
                        .Add("GensOptions", "Generator Options")
                        .Add("GensVoltage", "Generator Voltage")
                        .Add("GensFrequency", "Generator Frequency")
                    End With
                    .Add("Load", "Load")
                    .Add("Switch", "Switch")
                    .Add("Sensor", "Sensor")
                    With TV.Nodes("Config").Nodes("Sensor").Nodes
                        .Add("TemperatureSensor", "Temperature Sensor")
                        .Add("PressureSensor", "Oil Pressure Sensor ")
                        .Add("LevelSensor", "Level Sensor")
                        .Add("Programmable1", "Flexible Sensor 1")
                        .Add("Programmable2", "Flexible Sensor 2")
                    End With
                    .Add("Input", "Digital Inputs")
                    .Add("Output", "Relay Outputs")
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
                    .Add("Maintenance", "Maintenance")
                    .Add("Scheduled Not Run", "Scheduled Not Run")
                    .Add("Optional", "Alternative Config")
                    With TV.Nodes("Config").Nodes("Optional").Nodes
                        .Add("Optional1", "Alternative Config 1")
                        .Add("Optional2", "Alternative Config 2")
                        .Add("Optional3", "Alternative Config 3")
                    End With
                    .Add("MasterSlave", "Cycle Start")
                    .Add("Cloud", "Cloud")
                    .Add("SGE02-4G", "SGE02-4G")
                End With
                TV.Nodes.Add("Monitor", "Module Monitoring")
                With TV.Nodes("Monitor").Nodes
                    .Add("GenStatus", "Generator Status")
                    .Add("Control", "Control")
                    .Add("Electricity Display", "Electricity Display")
                    .Add("EventLog", "Event Log")
                    .Add("EventLog1", "Data Analysis")
                End With

                TV.Nodes.Add("Adjust", "Module Calibrate")
                With TV.Nodes("Adjust").Nodes
                    .Add("TimeAdjust", "Date/Time and Accumulation")

                End With
        End Select
        ' Each branch adds exactly three roots (Config, Monitor, Adjust), which the fixed indexes
        ' 0 to 2 rely on. Adding or removing a root means changing these lines.
        TV.Nodes(0).Expand()
        TV.Nodes(1).Expand()
        TV.Nodes(2).Expand()
        ' In WinForms, setting SelectedNode raises the tree's BeforeSelect and AfterSelect events,
        ' just as a click would.
        TV.SelectedNode = TV.Nodes(0)
    End Sub
    ''' <summary>
    ''' Replaces the page in the MDI area with the one for the chosen node. The previous page is
    ''' closed first, so only one page is open at a time. The node's Name, not its localized Text,
    ''' selects the form. Parent nodes open the same form as their first child, so choosing Mains
    ''' opens the Mains Options page.
    ''' </summary>
    Public Overrides Sub TreeViewEvents(ByVal e As TreeViewEventArgs)
        If fr IsNot Nothing Then fr.Close()
        TopLable.Text = e.Node.Text
        Select Case e.Node.Name
            Case "Config", "Module"
                fr = New Frm_Module
            Case "Mains", "MainsOptions"
                fr = New Frm_Mains
            Case "MainsVoltage"
                fr = New Frm_Mains_V
            Case "MainsFrequency"
                fr = New Frm_Mains_F
            Case "Gens", "GensOptions"
                fr = New Frm_Gens
            Case "GensVoltage"
                fr = New Frm_Gens_V
            Case "GensFrequency"
                fr = New Frm_Gens_F
            Case "Timer"
                fr = New Frm_Timer
            Case "Engine", "EngineOptions"
                fr = New Frm_Engine
            Case "EngineBatteryVoltage"
                fr = New Frm_Engine_V
            Case "EngineRevolvingSpeed"
                fr = New Frm_Engine_R
            Case "Load"
                fr = New Frm_Loads
            Case "Switch"
                fr = New Frm_Switch
                ''传感器设置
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
            ' The six custom-period entries share one form. The period number reaches it only as
            ' the text of Label16; for example, Output3 sets "3".
            Case "Output1"
                Dim frm As New Frm_Out_Delay_User
                frm.Label16.Text = "1"
                fr = frm
            Case "Output2"
                Dim frm As New Frm_Out_Delay_User
                frm.Label16.Text = "2"
                fr = frm
            Case "Output3"
                Dim frm As New Frm_Out_Delay_User
                frm.Label16.Text = "3"
                fr = frm
            Case "Output4"
                Dim frm As New Frm_Out_Delay_User
                frm.Label16.Text = "4"
                fr = frm
            Case "Output5"
                Dim frm As New Frm_Out_Delay_User
                frm.Label16.Text = "5"
                fr = frm
            Case "Output6"
                Dim frm As New Frm_Out_Delay_User
                frm.Label16.Text = "6"
                fr = frm
            ' The combined outputs share one form and pass a 1-based pair index: Output1_2 gives
            ' 1, Output3_4 gives 2 and Output5_6 gives 3.
            Case "Output1_2"
                Dim frm As New Frm_Out_Relay_Com
                frm.baseIndex = 1
                fr = frm
            Case "Output3_4"
                Dim frm As New Frm_Out_Relay_Com
                frm.baseIndex = 2
                fr = frm
            Case "Output5_6"
                Dim frm As New Frm_Out_Relay_Com
                frm.baseIndex = 3
                fr = frm
            Case "Scheduled Run"
                fr = New Frm_Start
            Case "Scheduled Not Run"
                fr = New Frm_Stop
            Case "Maintenance"
                fr = New Frm_Maintenance
            Case "Monitor", "GenStatus"
                fr = New Frm_GenStatus
            ' The alternative configurations use a 0-based indexInt, unlike the 1-based combined
            ' outputs. Optional and Optional1 both give 0, and Optional3 gives 2.
            Case "Optional1", "Optional"
                Dim frm As New Frm_OptionalConfig
                frm.indexInt = 0
                fr = frm
            Case "Optional2"
                Dim frm As New Frm_OptionalConfig
                frm.indexInt = 1
                fr = frm
            Case "Optional3"
                Dim frm As New Frm_OptionalConfig
                frm.indexInt = 2
                fr = frm
            Case "MasterSlave"
                fr = New Frm_MasterAndSlaver
            Case "NetWork"
                fr = New Frm_Network
            Case "Cloud"
                fr = New Frm_Cloud
            Case "SGE02-4G"
                fr = New Frm_GSM
            Case "Control"
                fr = New Frm_Control
            Case "Electricity Display"
                fr = New Frm_Electric
            Case "EventLog"
                fr = New Frm_Event
            Case "EventLog1"
                fr = New Frm_DataAnalysis
            Case "TimeAdjust", "Adjust"
                fr = New Frm_TimeAdjust
            Case "DataAdjust"
                fr = New Frm_Calibrate_VoltCurrent
            Case "UserPage"
                fr = New Frm_UserPage_HGM7200N
            ' For an unmatched name, fr stays Nothing. The old page is already closed, so the area
            ' stays empty and the check below skips the form setup.
            Case Else
                fr = Nothing
        End Select
        If fr Is Nothing Then Exit Sub
        ' The window title repeats the localized node caption, as the header label above does.
        fr.Text = e.Node.Text
        ' AutoSize with GrowAndShrink fits the form to its controls, and AutoScroll adds scroll
        ' bars when the maximized area is smaller than the content.
        fr.AutoScroll = True
        fr.AutoSize = True
        fr.AutoSizeMode = AutoSizeMode.GrowAndShrink
        ' Each page becomes a maximized MDI child of Frm_MDI with no control box, so it is
        ' replaced by choosing another node, which closes it at the top of this method.
        fr.MdiParent = Frm_MDI
        fr.ControlBox = False
        fr.WindowState = FormWindowState.Maximized
        fr.Show()
    End Sub

    ''' <summary>
    ''' Writes the current configuration to an XML .hgm file and returns True once the writer has
    ''' been flushed. Names shorter than five characters, or not ending in .hgm in any letter case,
    ''' return False without touching the disk. Exceptions from creating or writing the file are not
    ''' caught here, so they reach the caller.
    ''' </summary>
    Public Overrides Function SaveFile(ByVal FileName As String) As Boolean
        Dim index As Integer = 0
        Dim ifSuccess As Boolean = False
        If Len(FileName) < 5 Then Return ifSuccess
        ' Mid takes the last four characters. For "a.HGM" (length 5) it starts at position 2 and
        ' yields ".HGM", which LCase turns into a match; "x.hgmx" fails.
        If LCase(Mid(FileName, Len(FileName) - 3, 4)) <> ".hgm" Then Return ifSuccess
        ' With ReadValueFlag False, the disable/enable toggle makes the open page store its
        ' pending edits into the configuration, so the file includes changes not yet committed.
        ' This step uses fr, so a page has to be open before saving.
        ReadValueFlag = False
        fr.Enabled = False
        fr.Enabled = True
        Dim xws As New System.Xml.XmlWriterSettings
        xws.Indent = True
        Using xml As System.Xml.XmlWriter = System.Xml.XmlWriter.Create(FileName, xws)
            ' Layout: Controller holds Info (program version, configuration name, password flag)
            ' and Config. Config holds one element per BigConfig block, named after that block,
            ' followed by Config_字串 with the text settings.
            xml.WriteStartElement("Controller")
            xml.WriteStartElement("Info")
            ' The version records the running program's ProductVersion; LoadFile never reads it
            ' back.
            xml.WriteElementString("Version", Application.ProductVersion)
            ' ConName is also written but not read by LoadFile, so loading a file leaves
            ' ContrConfigName unchanged.
            xml.WriteElementString("ConName", Common.ContrConfigName)
            ' IIf gives 1 or 0, which is written as the text "1" or "0". LoadFile treats only a
            ' value equal to 1 as True.
            xml.WriteElementString("IFWriteContrPassword", IIf(IFWriteContrPassword, 1, 0))
            xml.WriteEndElement()
            xml.WriteStartElement("Config")
            ' Children are named N0001, N0002 and so on, restarting at 1 in every block. The names
            ' are only labels, because LoadBigConfig reads children by position. Each value is the
            ' Value attribute of an empty element.
            xml.WriteStartElement(BigConfig_1000.Name)
            index = 0
            For Each tempConfig As Config In BigConfig_1000.ConfigList
                index += 1
                xml.WriteStartElement("N" + Format(index, "0000"))
                xml.WriteAttributeString("Value", tempConfig.IndataValue)
                xml.WriteEndElement()
            Next
            xml.WriteEndElement()
            xml.WriteStartElement(BigConfig_1100.Name)
            index = 0
            For Each tempConfig As Config In BigConfig_1100.ConfigList
                index += 1
                xml.WriteStartElement("N" + Format(index, "0000"))
                xml.WriteAttributeString("Value", tempConfig.IndataValue)
                xml.WriteEndElement()
            Next
            xml.WriteEndElement()
            xml.WriteStartElement(BigConfig_1200.Name)
            index = 0
            For Each tempConfig As Config In BigConfig_1200.ConfigList
                index += 1
                xml.WriteStartElement("N" + Format(index, "0000"))
                xml.WriteAttributeString("Value", tempConfig.IndataValue)
                xml.WriteEndElement()
            Next
            xml.WriteEndElement()
            xml.WriteStartElement(BigConfig_1300.Name)
            index = 0
            For Each tempConfig As Config In BigConfig_1300.ConfigList
                index += 1
                xml.WriteStartElement("N" + Format(index, "0000"))
                xml.WriteAttributeString("Value", tempConfig.IndataValue)
                xml.WriteEndElement()
            Next
            xml.WriteEndElement()
            xml.WriteStartElement(BigConfig_1400.Name)
            index = 0
            For Each tempConfig As Config In BigConfig_1400.ConfigList
                index += 1
                xml.WriteStartElement("N" + Format(index, "0000"))
                xml.WriteAttributeString("Value", tempConfig.IndataValue)
                xml.WriteEndElement()
            Next
            xml.WriteEndElement()
            xml.WriteStartElement(BigConfig_1500.Name)
            index = 0
            For Each tempConfig As Config In BigConfig_1500.ConfigList
                index += 1
                xml.WriteStartElement("N" + Format(index, "0000"))
                xml.WriteAttributeString("Value", tempConfig.IndataValue)
                xml.WriteEndElement()
            Next
            xml.WriteEndElement()
            xml.WriteStartElement(BigConfig_1600.Name)
            index = 0
            For Each tempConfig As Config In BigConfig_1600.ConfigList
                index += 1
                xml.WriteStartElement("N" + Format(index, "0000"))
                xml.WriteAttributeString("Value", tempConfig.IndataValue)
                xml.WriteEndElement()
            Next
            xml.WriteEndElement()
            ' WriteValueDes receives the GSM site text and 40 but not this XML writer. LoadFile
            ' later sets GSM站点信息 from ReadValueDes rather than from the XML.
            WriteValueDes(Config_string.GSM站点信息, 40)
            xml.WriteStartElement(BigConfig_GSM_1700.Name)
            index = 0
            For Each tempConfig As Config In BigConfig_GSM_1700.ConfigList
                index += 1
                xml.WriteStartElement("N" + Format(index, "0000"))
                xml.WriteAttributeString("Value", tempConfig.IndataValue)
                xml.WriteEndElement()
            Next
            xml.WriteEndElement()
            xml.WriteStartElement(BigConfig_1900.Name)
            index = 0
            For Each tempConfig As Config In BigConfig_1900.ConfigList
                index += 1
                xml.WriteStartElement("N" + Format(index, "0000"))
                xml.WriteAttributeString("Value", tempConfig.IndataValue)
                xml.WriteEndElement()
            Next
            xml.WriteEndElement()
            xml.WriteStartElement(BigConfig_2000.Name)
            index = 0
            For Each tempConfig As Config In BigConfig_2000.ConfigList
                index += 1
                xml.WriteStartElement("N" + Format(index, "0000"))
                xml.WriteAttributeString("Value", tempConfig.IndataValue)
                xml.WriteEndElement()
            Next
            xml.WriteEndElement()

            ' Blocks are written in the same order as the LoadBigConfig calls in LoadFile. Loading
            ' finds each block by name, though, so it does not depend on this order.
            xml.WriteStartElement(BigConfig_2500.Name)
            index = 0
            For Each tempConfig As Config In BigConfig_2500.ConfigList
                index += 1
                xml.WriteStartElement("N" + Format(index, "0000"))
                xml.WriteAttributeString("Value", tempConfig.IndataValue)
                xml.WriteEndElement()
            Next
            xml.WriteEndElement()

            xml.WriteStartElement(BigConfig_3000.Name)
            index = 0
            For Each tempConfig As Config In BigConfig_3000.ConfigList
                index += 1
                xml.WriteStartElement("N" + Format(index, "0000"))
                xml.WriteAttributeString("Value", tempConfig.IndataValue)
                xml.WriteEndElement()
            Next
            xml.WriteEndElement()

            xml.WriteStartElement(BigConfig_4000.Name)
            index = 0
            For Each tempConfig As Config In BigConfig_4000.ConfigList
                index += 1
                xml.WriteStartElement("N" + Format(index, "0000"))
                xml.WriteAttributeString("Value", tempConfig.IndataValue)
                xml.WriteEndElement()
            Next
            xml.WriteEndElement()
            xml.WriteStartElement(BigConfig_4100.Name)
            index = 0
            For Each tempConfig As Config In BigConfig_4100.ConfigList
                index += 1
                xml.WriteStartElement("N" + Format(index, "0000"))
                xml.WriteAttributeString("Value", tempConfig.IndataValue)
                xml.WriteEndElement()
            Next
            xml.WriteEndElement()
            xml.WriteStartElement(BigConfig_4200.Name)
            index = 0
            For Each tempConfig As Config In BigConfig_4200.ConfigList
                index += 1
                xml.WriteStartElement("N" + Format(index, "0000"))
                xml.WriteAttributeString("Value", tempConfig.IndataValue)
                xml.WriteEndElement()
            Next
            xml.WriteEndElement()
            xml.WriteStartElement(BigConfig_4500.Name)
            index = 0
            For Each tempConfig As Config In BigConfig_4500.ConfigList
                index += 1
                xml.WriteStartElement("N" + Format(index, "0000"))
                xml.WriteAttributeString("Value", tempConfig.IndataValue)
                xml.WriteEndElement()
            Next
            xml.WriteEndElement()
            xml.WriteStartElement(BigConfig_4600.Name)
            index = 0
            For Each tempConfig As Config In BigConfig_4600.ConfigList
                index += 1
                xml.WriteStartElement("N" + Format(index, "0000"))
                xml.WriteAttributeString("Value", tempConfig.IndataValue)
                xml.WriteEndElement()
            Next
            xml.WriteEndElement()
            xml.WriteStartElement(BigConfig_4700.Name)
            index = 0
            For Each tempConfig As Config In BigConfig_4700.ConfigList
                index += 1
                xml.WriteStartElement("N" + Format(index, "0000"))
                xml.WriteAttributeString("Value", tempConfig.IndataValue)
                xml.WriteEndElement()
            Next
            xml.WriteEndElement()

            ' Prefixing "" turns a Nothing string into an empty value, so every text element is
            ' written with a Value attribute, which LoadStringConfig needs when it reads the
            ' element back.
            xml.WriteStartElement("Config_字串")
            xml.WriteStartElement("传感器4字符串")
            xml.WriteAttributeString("Value", "" + Config_string.传感器4字符串)
            xml.WriteEndElement()
            xml.WriteStartElement("传感器5字符串")
            xml.WriteAttributeString("Value", "" + Config_string.传感器5字符串)
            xml.WriteEndElement()
            xml.WriteStartElement("开关量输入口1显示字符串")
            xml.WriteAttributeString("Value", "" + Config_string.开关量输入口1显示字符串)
            xml.WriteEndElement()
            xml.WriteStartElement("开关量输入口2显示字符串")
            xml.WriteAttributeString("Value", "" + Config_string.开关量输入口2显示字符串)
            xml.WriteEndElement()
            xml.WriteStartElement("开关量输入口3显示字符串")
            xml.WriteAttributeString("Value", "" + Config_string.开关量输入口3显示字符串)
            xml.WriteEndElement()
            xml.WriteStartElement("开关量输入口4显示字符串")
            xml.WriteAttributeString("Value", "" + Config_string.开关量输入口4显示字符串)
            xml.WriteEndElement()
            xml.WriteStartElement("开关量输入口5显示字符串")
            xml.WriteAttributeString("Value", "" + Config_string.开关量输入口5显示字符串)
            xml.WriteEndElement()
            xml.WriteStartElement("开关量输入口6显示字符串")
            xml.WriteAttributeString("Value", "" + Config_string.开关量输入口6显示字符串)
            xml.WriteEndElement()
            xml.WriteStartElement("开关量输入口7显示字符串")
            xml.WriteAttributeString("Value", "" + Config_string.开关量输入口7显示字符串)
            xml.WriteEndElement()
            xml.WriteStartElement("维护警告字符串")
            xml.WriteAttributeString("Value", "" + Config_string.维护警告字符串)
            xml.WriteEndElement()
            xml.WriteStartElement("云服务站点名")
            xml.WriteAttributeString("Value", "" + Config_string.云服务站点名)
            xml.WriteEndElement()
            xml.WriteStartElement("云服务域名地址")
            xml.WriteAttributeString("Value", "" + Config_string.云服务域名地址)
            xml.WriteEndElement()
            xml.WriteStartElement("云服务密码")
            xml.WriteAttributeString("Value", "" + Config_string.云服务密码)
            xml.WriteEndElement()
            ' These three closes end Config_字串, then Config, then Controller. They must mirror the
            ' opens above for the output to be well formed.
            xml.WriteEndElement()

            xml.WriteEndElement()
            xml.WriteEndElement()
            ' Flush runs before ifSuccess is set, so a True result means no write step threw. The
            ' Using block then disposes the writer and closes the file.
            xml.Flush()
            ifSuccess = True
        End Using
        Return ifSuccess
    End Function

    ''' <summary>
    ''' Reads a .hgm file written by SaveFile back into the shared configuration and then pushes it
    ''' onto the open page. Any exception returns False, including one from a missing
    ''' IFWriteContrPassword element or a missing Value attribute. Values assigned before the
    ''' failure stay in place, because nothing is rolled back.
    ''' </summary>
    Public Overrides Function LoadFile(ByVal FileName As String) As Boolean
        Dim XmlDoc As New System.Xml.XmlDocument
        Try
            ' With no resolver, loading does not fetch external DTDs or entities that the file
            ' refers to.
            XmlDoc.XmlResolver = Nothing
            XmlDoc.Load(FileName)

            ' Uses the first IFWriteContrPassword element anywhere in the document. If there is
            ' none, node is Nothing and reading InnerText throws into the Catch below. Val("1") =
            ' 1 gives True; "0", empty text or other text gives False.
            Dim node As System.Xml.XmlNode = XmlDoc.SelectSingleNode("//IFWriteContrPassword")
            IFWriteContrPassword = IIf(Val(node.InnerText) = 1, True, False)

            ' Each block is found by its own name, so a block missing from the file keeps its
            ' current values while the rest load.
            LoadBigConfig(BigConfig_1000, XmlDoc)
            LoadBigConfig(BigConfig_1100, XmlDoc)
            LoadBigConfig(BigConfig_1200, XmlDoc)
            LoadBigConfig(BigConfig_1300, XmlDoc)
            LoadBigConfig(BigConfig_1400, XmlDoc)
            LoadBigConfig(BigConfig_1500, XmlDoc)
            LoadBigConfig(BigConfig_1600, XmlDoc)
            LoadBigConfig(BigConfig_GSM_1700, XmlDoc)
            LoadBigConfig(BigConfig_1900, XmlDoc)
            LoadBigConfig(BigConfig_2000, XmlDoc)
            LoadBigConfig(BigConfig_2500, XmlDoc)
            LoadBigConfig(BigConfig_3000, XmlDoc)
            LoadBigConfig(BigConfig_4000, XmlDoc)
            LoadBigConfig(BigConfig_4100, XmlDoc)
            LoadBigConfig(BigConfig_4200, XmlDoc)
            LoadBigConfig(BigConfig_4500, XmlDoc)
            LoadBigConfig(BigConfig_4600, XmlDoc)
            LoadBigConfig(BigConfig_4700, XmlDoc)
            LoadStringConfig(XmlDoc)

            ' ReadValueDes gets no document argument, and its result replaces GSM站点信息 only after
            ' all blocks and strings have loaded.
            Config_string.GSM站点信息 = ReadValueDes()

            ' The flag is True only across the enable toggle, so that the open page sees these as
            ' loaded values and a later disable (a dialog) stores its edits.
            ReadValueFlag = True
            fr.Enabled = False
            fr.Enabled = True
            ReadValueFlag = False
            Return True
        Catch ex As Exception
            Return False
        Finally
            ' This only drops the local reference, whether the load succeeded or failed.
            XmlDoc = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Copies one block from the file by position. It finds the first element anywhere in the
    ''' document whose name equals the block name, then assigns that element's children in order to
    ''' ConfigList(0), ConfigList(1) and so on. Block names must therefore not match any other
    ''' element name in the file.
    ''' </summary>
    Private Sub LoadBigConfig(ByRef BigCon As BigConfig, ByVal xmlDoc As System.Xml.XmlDocument)
        Dim index As Integer = 0
        Dim xn As System.Xml.XmlNode = xmlDoc.SelectSingleNode("//" + BigCon.Name)
        ' A missing block is skipped silently, leaving that block's values unchanged.
        If xn Is Nothing Then Return
        For Each xnodeTemp As System.Xml.XmlNode In xn.ChildNodes
            ' Children beyond the list length are ignored: a 12-item list reads children 1 to 12
            ' and stops at the 13th. A file with fewer children updates only the leading items and
            ' leaves the rest as they were.
            If index > BigCon.ConfigList.Count - 1 Then Exit Sub
            ' Val reads the leading number and gives 0 for non-numeric text: "25" gives 25, "25x"
            ' gives 25 and "abc" gives 0. Element names such as N0001 are never checked, and a
            ' child without a Value attribute throws.
            BigCon.ConfigList(index).IndataValue = Val(xnodeTemp.Attributes("Value").Value)
            index += 1
        Next
    End Sub


    ''' <summary>
    ''' Restores the text settings by element name, so their order in the file does not matter.
    ''' Unknown names are ignored, and names absent from the file keep their current text. Values
    ''' are assigned without Val, so the text comes back exactly as it was written.
    ''' </summary>
    Private Sub LoadStringConfig(ByVal xmlDoc As System.Xml.XmlDocument)
        Dim index As Integer = 0
        Dim xn As System.Xml.XmlNode = xmlDoc.SelectSingleNode("//Config_字串")
        If xn Is Nothing Then Return
        For Each xnodeTemp As System.Xml.XmlNode In xn.ChildNodes
            Select Case xnodeTemp.Name
                Case "传感器4字符串"
                    Config_string.传感器4字符串 = xnodeTemp.Attributes("Value").Value
                Case "传感器5字符串"
                    Config_string.传感器5字符串 = xnodeTemp.Attributes("Value").Value
                Case "开关量输入口1显示字符串"
                    Config_string.开关量输入口1显示字符串 = xnodeTemp.Attributes("Value").Value
                Case "开关量输入口2显示字符串"
                    Config_string.开关量输入口2显示字符串 = xnodeTemp.Attributes("Value").Value
                Case "开关量输入口3显示字符串"
                    Config_string.开关量输入口3显示字符串 = xnodeTemp.Attributes("Value").Value
                Case "开关量输入口4显示字符串"
                    Config_string.开关量输入口4显示字符串 = xnodeTemp.Attributes("Value").Value
                Case "开关量输入口5显示字符串"
                    Config_string.开关量输入口5显示字符串 = xnodeTemp.Attributes("Value").Value
                Case "开关量输入口6显示字符串"
                    Config_string.开关量输入口6显示字符串 = xnodeTemp.Attributes("Value").Value
                Case "开关量输入口7显示字符串"
                    Config_string.开关量输入口7显示字符串 = xnodeTemp.Attributes("Value").Value
                Case "维护警告字符串"
                    Config_string.维护警告字符串 = xnodeTemp.Attributes("Value").Value
                Case "云服务站点名"
                    Config_string.云服务站点名 = xnodeTemp.Attributes("Value").Value
                Case "云服务域名地址"
                    Config_string.云服务域名地址 = xnodeTemp.Attributes("Value").Value
                Case "云服务密码"
                    Config_string.云服务密码 = xnodeTemp.Attributes("Value").Value
            End Select
            index += 1
        Next
    End Sub
    ''' <summary>
    ''' Runs the shared base cycle first and then this model's Main_BigCycle, in that order, on
    ''' every call.
    ''' </summary>
    Public Overrides Sub Main_Cycle()
        MyBase.Main_Cycle()
        Call Main_BigCycle()
    End Sub
    ''' <summary>
    ''' Builds a .hgm file from a fixed-width text string. The first two blocks are filled from
    ''' five-character fields, then the result is saved next to Filename under the first free
    ''' numbered name. Only BigConfig_1000 and BigConfig_1100 change; every other block is saved
    ''' with its current values.
    ''' </summary>
    Public Overrides Function ConvertConfigFile(Filename As String, tempStr As String) As Boolean
        Try
            For i As Integer = 0 To BigConfig_1000.ConfigList.Count - 1
                ' Mid is 1-based, so field i of the first block starts at character i*5+11. Field
                ' 0 covers characters 11 to 15 and field 1 covers 16 to 20. A field past the end
                ' of tempStr gives an empty Mid result, which Val turns into 0.
                BigConfig_1000.ConfigList(i).IndataValue = Val(Mid(tempStr, i * 5 + 11, 5))
            Next
            For i As Integer = 0 To BigConfig_1100.ConfigList.Count - 1
                ' The second block is offset by 110 fields: item 0 starts at (0+110)*5+11 = 561
                ' and item 1 at 566.
                BigConfig_1100.ConfigList(i).IndataValue = Val(Mid(tempStr, (i + 110) * 5 + 11, 5))
            Next

            Dim newFilename As String = Mid(Filename, 1, Filename.Length - 4)

            Dim index As Integer = 1
            ' Probes unit_1.hgm, unit_2.hgm and so on, and stops at the first name that does not
            ' exist, so earlier conversions are not overwritten. If unit_1 and unit_2 exist, the
            ' output becomes unit_3.hgm.
            While True
                If File.Exists(newFilename & "_" & index & ".hgm") Then
                    index += 1
                Else
                    Exit While
                End If
            End While
            ' The built name always ends in .hgm, so it passes SaveFile's suffix check. Exceptions
            ' from SaveFile land in the Catch below, so every failure is reported as False.
            If SaveFile(newFilename & "_" & index & ".hgm") Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Return False
        End Try
    End Function

End Class
