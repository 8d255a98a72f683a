' Adapts the shared controller base to one model: it builds the navigation tree, opens a
' configuration or monitoring form for each tree node, and saves, loads and converts configuration
' files. All settings live in BigConfig blocks, each an ordered list of Config entries holding an
' IndataValue. SaveFile writes each block as numbered XML children and LoadFile reads them back by
' position. The only form on screen is kept in the inherited fr field: TreeViewEvents replaces it,
' and SaveFile and LoadFile toggle its Enabled property around ReadValueFlag. The byte-list
' SaveBigConfig and the buffer LoadBigConfig pack and unpack the same blocks as little-endian
' 16-bit words.
Imports NorleNix
Imports System.Xml

Public Class HES7120_PV
    Inherits Common

    ''' <summary>
    ''' Passing ifSetContrName as False keeps the current ContrConfigName, while ContrMonitorName is
    ''' always replaced. The default values and sensor curve points are set up once for each new
    ''' instance.
    ''' </summary>
    Public Sub New(ByVal _Name As String, Optional ByVal ifSetContrName As Boolean = True)
        If ifSetContrName Then
            ContrConfigName = _Name
        End If
        ContrMonitorName = _Name
        Initvalue_HES7120_PV.SetInitvalue()
        Mod_SersorPoint.Initial_CurvePoint()
        ' The password starts empty and the write flag starts off. SaveFile stores this flag in
        ' the Info section as 1 or 0, and LoadFile restores it.
        TempContrPassword = ""
        IFWriteContrPassword = False
        ' Switches the shared ComCmd object to read text as Unicode for this model.
        ComCmd.ReadUnicode = True
    End Sub

    ''' <summary>
    ''' Rebuilds the whole tree. Node Name keys are identical in every language and only the Text
    ''' changes, so TreeViewEvents can dispatch on Name whatever language is active.
    ''' </summary>
    Public Overrides Sub LoadTree(ByRef TV As System.Windows.Forms.TreeView)
        TV.Nodes.Clear()
        ' BeginUpdate holds off repainting until EndUpdate, so the dozens of Add calls below
        ' redraw only once.
        TV.BeginUpdate()

        ' Chinese and Taiwanese have their own captions, and every other language value falls to
        ' the English captions in Case Else.
        Select Case Language
            Case _Language.Chinese_
                TV.Nodes.Add("Config", "模块配置")
                With TV.Nodes("Config").Nodes
                    .Add("Module", "模块设置")
                    .Add("Bus", "母排设置")
                    ' Looking a child up by key only works after the Add just above has created
                    ' it, so each nested With must follow its parent's Add.
                    With TV.Nodes("Config").Nodes("Bus").Nodes
                        .Add("BusOptions", "母排选项")
                        .Add("BusVoltage", "母排电压")
                        .Add("BusFrequency", "母排频率")
                        .Add("BusPower", "母排功率")
                    End With
                    .Add("Timer", "定时器设置")
                    .Add("PV", "PV设置")
                    With TV.Nodes("Config").Nodes("PV").Nodes
                        .Add("PVOptions", "PV选项")
                        .Add("PVVoltage", "PV电压")
                        .Add("PVFrequency", "PV频率")
                    End With
                    .Add("PVControl", "PV控制设置")
                    With TV.Nodes("Config").Nodes("PVControl").Nodes
                        .Add("PVPower1", "PV功率1")
                        .Add("PVPower2", "PV功率2")
                    End With
                    .Add("Switch", "开关设置")
                    .Add("Sensor", "模拟传感器设置")
                    With TV.Nodes("Config").Nodes("Sensor").Nodes
                        .Add("Programmable1", "可编程传感器1")
                        .Add("Programmable2", "可编程传感器2")
                        .Add("Programmable3", "可编程传感器3")
                        .Add("Programmable4", "可编程传感器4")
                        .Add("Programmable5", "可编程传感器5")
                    End With
                    .Add("Input", "开关量输入口设置")
                    .Add("Output", "开关量输出口设置")

                    With TV.Nodes("Config").Nodes("Output").Nodes
                        .Add("OutputOptions", "开关量输出口设置")
                        .Add("Output1_2", "自定义组合输出1-2")
                        .Add("Output3_4", "自定义组合输出3-4")
                        .Add("Output5_6", "自定义组合输出5-6")
                    End With
                    .Add("NetWork", "网络设置")
                    .Add("Cloud", "云设置")
                End With
                TV.Nodes.Add("Monitor", "模块监控")
                With TV.Nodes("Monitor").Nodes
                    .Add("GenStatus", "PV状态")
                    .Add("Control", "远程控制")
                    .Add("Electricity Display", "电参量")
                    .Add("EventLog", "历史记录")
                    .Add("DataAnalysis", "报警数据分析")
                End With
                TV.Nodes.Add("Adjust", "数据校准")
                With TV.Nodes("Adjust").Nodes
                    .Add("TimeAdjust", "日期/时间及累计数据")
                End With

            Case _Language.Taiwanese_
                TV.Nodes.Add("Config", "模塊配置")
                With TV.Nodes("Config").Nodes
                    .Add("Module", "模塊設置")
                    .Add("Bus", "母排設置")
                    With TV.Nodes("Config").Nodes("Bus").Nodes
                        .Add("BusOptions", "母排選項")
                        .Add("BusVoltage", "母排電壓")
                        .Add("BusFrequency", "母排頻率")
                        .Add("BusPower", "母排功率")
                    End With
                    .Add("Timer", "定時器設置")
                    .Add("PV", "PV設置")
                    With TV.Nodes("Config").Nodes("PV").Nodes
                        .Add("PVOptions", "PV選項")
                        .Add("PVVoltage", "PV電壓")
                        .Add("PVFrequency", "PV頻率")
                    End With
                    .Add("PVControl", "PV控制設置")
                    With TV.Nodes("Config").Nodes("PVControl").Nodes
                        .Add("PVPower1", "PV功率1")
                        .Add("PVPower2", "PV功率2")
                    End With
                    .Add("Switch", "開關設置")
                    .Add("Sensor", "模擬傳感器設置")
                    With TV.Nodes("Config").Nodes("Sensor").Nodes
                        .Add("Programmable1", "可編程傳感器1")
                        .Add("Programmable2", "可編程傳感器2")
                        .Add("Programmable3", "可編程傳感器3")
                        .Add("Programmable4", "可編程傳感器4")
                        .Add("Programmable5", "可編程傳感器5")
                    End With
                    .Add("Input", "開關量輸入口設置")
                    .Add("Output", "開關量輸出口設置")
                    With TV.Nodes("Config").Nodes("Output").Nodes
                        .Add("OutputOptions", "開關量輸出口設置")
                        .Add("Output1_2", "自定義組合輸出1-2")
                        .Add("Output3_4", "自定義組合輸出3-4")
                        .Add("Output5_6", "自定義組合輸出5-6")
                    End With
                    .Add("NetWork", "網絡設置")
                    .Add("Cloud", "雲設置")
                End With
                TV.Nodes.Add("Monitor", "模塊監控")
                With TV.Nodes("Monitor").Nodes
                    .Add("GenStatus", "PV狀態")
                    .Add("Control", "遠程控制")
                    .Add("Electricity Display", "電參量")
                    .Add("EventLog", "歷史記錄")
                    .Add("DataAnalysis", "報警數據分析")
                End With
                TV.Nodes.Add("Adjust", "數據校準")
                With TV.Nodes("Adjust").Nodes
                    .Add("TimeAdjust", "日期/時間及累計數據")
                End With

            Case Else

                ' English captions, used for any language not matched above.
                TV.Nodes.Add("Config", "Module")
                With TV.Nodes("Config").Nodes
                    .Add("Module", "Module Settings")
                    .Add("Bus", "Bus")
                    With TV.Nodes("Config").Nodes("Bus").Nodes
                        .Add("BusOptions", "Bus Options")
                        .Add("BusVoltage", "Bus Voltage")
                        .Add("BusFrequency", "Bus Frequency")
                        .Add("BusPower", "Bus Power")
                    End With
                    .Add("Timer", "Timers")
                    .Add("PV", "PV Settings")
                    With TV.Nodes("Config").Nodes("PV").Nodes
                        .Add("PVOptions", "PV Options")
                        .Add("PVVoltage", "PV Voltage")
                        .Add("PVFrequency", "PV Frequency")
                    End With
                    .Add("PVControl", "PV Control")
                    With TV.Nodes("Config").Nodes("PVControl").Nodes
                        .Add("PVPower1", "PV Power 1")
                        .Add("PVPower2", "PV Power 2")
                    End With
                    .Add("Switch", "Switch")
                    .Add("Sensor", "Sensor")
                    With TV.Nodes("Config").Nodes("Sensor").Nodes
                        .Add("Programmable1", "Flexible Sensor 1")
                        .Add("Programmable2", "Flexible Sensor 2")
                        .Add("Programmable3", "Flexible Sensor 3")
                        .Add("Programmable4", "Flexible Sensor 4")
                        .Add("Programmable5", "Flexible Sensor 5")
                    End With
                    .Add("Input", "Digital Input")
                    .Add("Output", "Digital Output")
                    With TV.Nodes("Config").Nodes("Output").Nodes
                        .Add("OutputOptions", "Relay Outputs")
                        .Add("Output1_2", "Custom Combined 1-2")
                        .Add("Output3_4", "Custom Combined 3-4")
                        .Add("Output5_6", "Custom Combined 5-6")
                    End With
                    .Add("NetWork", "NetWork")
                    .Add("Cloud", "Cloud")
                End With
                TV.Nodes.Add("Monitor", "Module Monitoring")
                With TV.Nodes("Monitor").Nodes
                    .Add("GenStatus", "PV Status")
                    .Add("Control", "Control")
                    .Add("Electricity Display", "Electricity Quantity")
                    .Add("EventLog", "Event Log")
                    .Add("DataAnalysis", "Alarm Data Analysis")
                End With

                TV.Nodes.Add("Adjust", "Module Calibrate")
                With TV.Nodes("Adjust").Nodes
                    .Add("TimeAdjust", "Date/Time and Accumulation")
                End With
        End Select
        TV.EndUpdate()

        ' Indices 0, 1 and 2 are Config, Monitor and Adjust in the order they were added, so every
        ' language branch must add exactly these three roots first.
        TV.Nodes(0).Expand()
        TV.Nodes(1).Expand()
        TV.Nodes(2).Expand()
        ' Starts with the Config root selected.
        TV.SelectedNode = TV.Nodes(0)

    End Sub

    ''' <summary>
    ''' Closes the form currently held in fr, then creates the form that matches the clicked node's
    ''' Name. A parent node opens the same form as its first child, for example both "Bus" and
    ''' "BusOptions" give Frm_Bus.
    ''' </summary>
    Public Overrides Sub TreeViewEvents(ByVal e As System.Windows.Forms.TreeViewEventArgs)
        ' Only one detail form exists at a time, because the previous one is closed before fr is
        ' reassigned.
        If fr IsNot Nothing Then
            fr.Close()
        End If

        Dim sgs As String = ""

        Dim f1 As Frm_Out_Delay_User
        Dim f2 As Frm_Config
        Select Case e.Node.Name
            Case "Config", "Module"
                fr = New Frm_Module
            Case "Bus", "BusOptions"
                fr = New Frm_Bus
            Case "BusVoltage"
                fr = New Frm_Bus_V
            Case "BusFrequency"
                fr = New Frm_Bus_F
            Case "BusPower"
                fr = New Frm_Bus_Power
            Case "Timer"
                fr = New Frm_Timer

            Case "PV", "PVOptions"
                fr = New Frm_PV_Options
            Case "PVVoltage"
                fr = New Frm_PV_V
            Case "PVFrequency"
                fr = New Frm_PV_F
            Case "PVControl", "PVPower1"
                fr = New Frm_PV_Power1
            Case "PVPower2"
                fr = New Frm_PV_Power2
            Case "Load", "GensCurrent"
                fr = New Frm_Loads_A
            Case "GensPower"
                fr = New Frm_Loads_kW

            Case "Switch"
                fr = New Frm_Switch
            Case "Sensor", "Programmable1"
                ' The five sensor nodes share one form class, and the sensor number 1 to 5 is
                ' placed in CurveDefine.ProgramSensorID before the form is constructed.
                CurveDefine.ProgramSensorID = 1
                fr = New Frm_Programmable1
            Case "Programmable2"
                CurveDefine.ProgramSensorID = 2
                fr = New Frm_Programmable1
            Case "Programmable3"
                CurveDefine.ProgramSensorID = 3
                fr = New Frm_Programmable1
            Case "Programmable4"
                CurveDefine.ProgramSensorID = 4
                fr = New Frm_Programmable1
            Case "Programmable5"
                CurveDefine.ProgramSensorID = 5
                fr = New Frm_Programmable1
            Case "Input"
                fr = New Frm_Input
            Case "Output", "OutputOptions"
                fr = New Frm_Output
            Case "Output1"
                f1 = New Frm_Out_Delay_User
                f1.Label16.Text = "1"
                fr = f1
            Case "Output2"
                f1 = New Frm_Out_Delay_User
                f1.Label16.Text = "2"
                fr = f1

            Case "Output3"
                f1 = New Frm_Out_Delay_User
                f1.Label16.Text = "3"
                fr = f1
            Case "Output4"
                f1 = New Frm_Out_Delay_User
                f1.Label16.Text = "4"
                fr = f1
            Case "Output5"
                f1 = New Frm_Out_Delay_User
                f1.Label16.Text = "5"
                fr = f1
            Case "Output6"
                f1 = New Frm_Out_Delay_User
                f1.Label16.Text = "6"
                fr = f1
            Case "Output1_2"
                ' One form class serves the three output pairs: baseIndex n stands for outputs
                ' 2n-1 and 2n, so baseIndex 2 matches the "3-4" node.
                Dim f As New Frm_Out_Relay_Com
                f.baseIndex = 1
                fr = f
            Case "Output3_4"
                Dim f As New Frm_Out_Relay_Com
                f.baseIndex = 2
                fr = f
            Case "Output5_6"
                Dim f As New Frm_Out_Relay_Com
                f.baseIndex = 3
                fr = f
            Case "NetWork"
                ' Network and Cloud use the VB default form instance instead of New. A default
                ' instance that was closed and disposed is recreated the next time it is accessed.
                fr = Frm_Network
            Case "Cloud"
                fr = Frm_Cloud
            Case "Monitor", "GenStatus"
                fr = New Frm_PVStatus

            Case "Optional", "Optional1"
                f2 = New Frm_Config
                f2.indexInt = 0
                fr = f2
            Case "Optional2"
                f2 = New Frm_Config
                f2.indexInt = 1
                fr = f2
            Case "Optional3"
                f2 = New Frm_Config
                f2.indexInt = 2
                fr = f2
            Case "MasterSlave"
                fr = New Frm_MasterAndSlaver
            Case "Control"
                fr = New Frm_Control
            Case "Electricity Display"
                fr = New Frm_Monitor1

            Case "EventLog"
                fr = New Frm_Event
            Case "DataAnalysis"
                fr = New Frm_DataAnalysis
            Case "TimeAdjust", "Adjust"
                fr = New Frm_TimeAdjust
            Case "DataAdjust"
                fr = New Frm_Calibrate_VoltCurrent

            ' Unmatched names leave fr as Nothing, so the caption still updates but no form is
            ' shown.
            Case Else
                fr = Nothing

        End Select
        ' The caption is updated even when no form opens.
        TopLable.Text = e.Node.Text & sgs
        If fr Is Nothing Then Exit Sub
        fr.Text = e.Node.Text & sgs
        fr.AutoScroll = True
        fr.AutoSize = True
        fr.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        ' Each form opens as a maximized MDI child of Frm_MDI with no control box, so it fills the
        ' parent window and can only be closed by choosing another node.
        fr.MdiParent = Frm_MDI
        fr.ControlBox = False
        fr.WindowState = System.Windows.Forms.FormWindowState.Maximized
        fr.Show()
    End Sub

    ''' <summary>
    ''' Writes one block as an element named after BigC.Name. Each entry becomes a child numbered
    ''' from 1 with four digits, and its value goes in a Value attribute; for example, the third
    ''' entry becomes N0003. The loader reads the children by position, so the names only label
    ''' them.
    ''' </summary>
    Private Sub SaveBigConfig(ByRef writer As XmlWriter, ByVal BigC As BigConfig)
        Dim I As Integer = 0
        writer.WriteStartElement(BigC.Name)
        I = 0
        For Each C As Config In BigC.ConfigList
            I += 1
            writer.WriteStartElement("N" & Format(I, "0000"))
            writer.WriteAttributeString("Value", CStr(C.IndataValue))
            writer.WriteEndElement()
        Next
        writer.WriteEndElement()
    End Sub
    ''' <summary>
    ''' Packs one block into a frame: address low byte then high byte, then the byte count low then
    ''' high, then each value low byte first, then the CRC low then high. For example, Addr
    ''' &amp;H1234 with 3 values gives 34 12 06 00, then 6 data bytes, then 2 CRC bytes, for 12
    ''' bytes in all.
    ''' </summary>
    Private Sub SaveBigConfig(ByRef ByteList As List(Of Byte), ByVal BigC As BigConfig)
        ByteList.Add(CUShort(BigC.Addr) And &HFF)
        ByteList.Add(CUShort(BigC.Addr) >> 8)
        ByteList.Add(CUShort(BigC.ConfigList.Count * 2) And &HFF)
        ByteList.Add(CUShort(BigC.ConfigList.Count * 2) >> 8)

        ' The shared CRC registers are seeded with &HFF each before the data, so the CRC covers
        ' only the value bytes and not the four header bytes.
        CRCH = &HFF
        CRCL = &HFF

        For Each C As Config In BigC.ConfigList
            ByteList.Add(C.IndataValue And &HFF)
            ByteList.Add(C.IndataValue >> 8)
            Calc_CRC(C.IndataValue And &HFF)
            Calc_CRC(C.IndataValue >> 8)
        Next
        ' The low CRC byte goes first, matching the low-then-high order used for every other field
        ' in the frame.
        ByteList.Add(CRCL)
        ByteList.Add(CRCH)
    End Sub
    ''' <summary>
    ''' Rejects, without writing anything, any name shorter than 5 characters or not ending in
    ''' ".hgm" in any letter case. For example, "a.HGM" passes, because Mid takes the last 4
    ''' characters ".HGM" and LCase matches them.
    ''' </summary>
    Public Overrides Function SaveFile(ByVal FileName As String) As Boolean
        Dim I As Integer = 0
        If Len(FileName) < 5 Then Return False
        If LCase(Mid(FileName, Len(FileName) - 3, 4)) <> ".hgm" Then Return False

        ' Runs the Enabled off/on toggle with ReadValueFlag False, the opposite of LoadFile, which
        ' runs the same toggle with the flag True. fr must hold a form at this point.
        ReadValueFlag = False
        fr.Enabled = False
        fr.Enabled = True

        Dim xmlSet As New System.Xml.XmlWriterSettings
        xmlSet.Indent = True
        ' Using disposes the writer and closes the file, including when Return exits from inside
        ' the block or a write throws.
        Using writer As XmlWriter = XmlWriter.Create(FileName, xmlSet)
            writer.WriteStartElement("Controller")
            writer.WriteStartElement("Info")
            ' Info records the application version, the configuration name and the password-write
            ' flag as 1 or 0. LoadFile reads only the flag back.
            writer.WriteElementString("Version", Application.ProductVersion)
            writer.WriteElementString("ConName", ContrConfigName)
            writer.WriteElementString("IFWriteContrPassword", IIf(IFWriteContrPassword = True, 1, 0))
            writer.WriteEndElement()

            ' The order of the blocks here does not matter to LoadFile, because LoadBigConfig
            ' finds each block by its element name anywhere in the document.
            writer.WriteStartElement("Config")
            SaveBigConfig(writer, BigConfig_Bus)
            SaveBigConfig(writer, BigConfig_Timer)
            SaveBigConfig(writer, BigConfig_PVGenAC)
            SaveBigConfig(writer, BigConfig_PVPower)
            SaveBigConfig(writer, BigConfig_Switch)
            SaveBigConfig(writer, BigConfig_Module)
            SaveBigConfig(writer, BigConfig_Sensor)
            SaveBigConfig(writer, BigConfig_Input)
            SaveBigConfig(writer, BigConfig_Output)
            SaveBigConfig(writer, BigConfig_IP)
            SaveBigConfig(writer, BigConfig_Network)
            SaveBigConfig(writer, BigConfig_Strings)
            ' The custom display texts for five sensors and seven inputs are written by name.
            ' Concatenating with "" turns a Nothing string into an empty attribute value.
            writer.WriteStartElement("Config_DefineStr")
            writer.WriteStartElement("Sensor1")
            writer.WriteAttributeString("Value", "" & IndataValue_Strings.传感器1字符串)
            writer.WriteEndElement()
            writer.WriteStartElement("Sensor2")
            writer.WriteAttributeString("Value", "" & IndataValue_Strings.传感器2字符串)
            writer.WriteEndElement()
            writer.WriteStartElement("Sensor3")
            writer.WriteAttributeString("Value", "" & IndataValue_Strings.传感器3字符串)
            writer.WriteEndElement()
            writer.WriteStartElement("Sensor4")
            writer.WriteAttributeString("Value", "" & IndataValue_Strings.传感器4字符串)
            writer.WriteEndElement()
            writer.WriteStartElement("Sensor5")
            writer.WriteAttributeString("Value", "" & IndataValue_Strings.传感器5字符串)
            writer.WriteEndElement()
            writer.WriteStartElement("Input1")
            writer.WriteAttributeString("Value", "" & IndataValue_Strings.输入口1显示字符串)
            writer.WriteEndElement()
            writer.WriteStartElement("Input2")
            writer.WriteAttributeString("Value", "" & IndataValue_Strings.输入口2显示字符串)
            writer.WriteEndElement()
            writer.WriteStartElement("Input3")
            writer.WriteAttributeString("Value", "" & IndataValue_Strings.输入口3显示字符串)
            writer.WriteEndElement()
            writer.WriteStartElement("Input4")
            writer.WriteAttributeString("Value", "" & IndataValue_Strings.输入口4显示字符串)
            writer.WriteEndElement()
            writer.WriteStartElement("Input5")
            writer.WriteAttributeString("Value", "" & IndataValue_Strings.输入口5显示字符串)
            writer.WriteEndElement()
            writer.WriteStartElement("Input6")
            writer.WriteAttributeString("Value", "" & IndataValue_Strings.输入口6显示字符串)
            writer.WriteEndElement()
            writer.WriteStartElement("Input7")
            writer.WriteAttributeString("Value", "" & IndataValue_Strings.输入口7显示字符串)
            writer.WriteEndElement()

            ' Closes Config_DefineStr; the next two lines close Config and Controller in the
            ' reverse order they were opened.
            writer.WriteEndElement()

            writer.WriteEndElement()
            writer.WriteEndElement()
            writer.Flush()
            Return True
        End Using
    End Function

    ''' <summary>
    ''' Any exception makes this return False: a missing file, malformed XML, no
    ''' IFWriteContrPassword element, or a child without a Value attribute. Blocks loaded before the
    ''' failure keep their new values, and blocks after it keep their old ones.
    ''' </summary>
    Public Overrides Function LoadFile(ByVal FileName As String) As Boolean
        Dim xmlDoc As New System.Xml.XmlDocument

        Try
            xmlDoc.Load(FileName)

            Dim xmlnode As XmlNode = xmlDoc.SelectSingleNode("//IFWriteContrPassword")
            ' Val reads the element text as a number, so only a value of 1 turns the flag on and
            ' any other text turns it off.
            IFWriteContrPassword = IIf(Val(xmlnode.InnerText) = 1, True, False)

            LoadBigConfig(BigConfig_Bus, xmlDoc)

            LoadBigConfig(BigConfig_Timer, xmlDoc)

            LoadBigConfig(BigConfig_PVGenAC, xmlDoc)
            LoadBigConfig(BigConfig_PVPower, xmlDoc)

            LoadBigConfig(BigConfig_Switch, xmlDoc)

            LoadBigConfig(BigConfig_Module, xmlDoc)

            LoadBigConfig(BigConfig_Sensor, xmlDoc)

            LoadBigConfig(BigConfig_Input, xmlDoc)

            LoadBigConfig(BigConfig_Output, xmlDoc)

            LoadBigConfig(BigConfig_Network, xmlDoc)

            LoadBigConfig(BigConfig_IP, xmlDoc)

            LoadStringConfig(xmlDoc)

            ' ReadValueFlag is True only during the Enabled toggle and is reset before returning.
            ' If an earlier step throws, the toggle is skipped entirely.
            ReadValueFlag = True
            fr.Enabled = False
            fr.Enabled = True
            ReadValueFlag = False
            Return True
        Catch ex As Exception
            Return False
        Finally
            xmlDoc = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Copies Config_Count bytes from Buffer, starting at PY, into the block as little-endian
    ''' words, and copies no more words than the list holds. PY then moves past the data and two
    ''' more bytes, the place of the CRC in the frame layout above. For example, Config_Count 6 with
    ''' PY 4 reads bytes 4–9 into three entries and leaves PY at 12.
    ''' </summary>
    Private Sub LoadBigConfig(ByVal Config_Count As Integer, ByRef BigC As BigConfig, ByRef PY As Integer, ByVal Buffer() As Byte)
        Dim Count As Integer
        If Config_Count > BigC.ConfigList.Count * 2 Then
            Count = BigC.ConfigList.Count
        Else
            ' The word count is half the byte count when that fits the list, otherwise the list
            ' length.
            Count = Config_Count / 2
        End If
        Dim Temp As String = ""

        For I As Integer = 0 To Count - 1
            BigC.ConfigList(I).IndataValue = Buffer(PY + I * 2) + Buffer(PY + I * 2 + 1) * 256
        Next
        PY = PY + Config_Count + 2


    End Sub
    ''' <summary>
    ''' Takes the first element anywhere in the document whose name equals the block name, then
    ''' assigns its children to the entries in order. Extra children are ignored, and if there are
    ''' fewer children the remaining entries keep their current values. A missing element leaves the
    ''' whole block unchanged.
    ''' </summary>
    Private Sub LoadBigConfig(ByRef BigCon As BigConfig, ByVal xmlDoc As System.Xml.XmlDocument)
        Dim I As Integer = 0
        Dim xmlnode As XmlNode = xmlDoc.SelectSingleNode("//" & BigCon.Name)
        If xmlnode Is Nothing Then Exit Sub
        For Each Ele As XmlNode In xmlnode.ChildNodes
            If I > BigCon.ConfigList.Count - 1 Then Exit Sub
            ' Val returns 0 for text with no leading number. A child without a Value attribute
            ' throws, and LoadFile's Catch reports that as a failed load.
            BigCon.ConfigList.Item(I).IndataValue = Val(Ele.Attributes("Value").Value)
            I += 1
        Next
    End Sub
    ''' <summary>
    ''' Matches each child of Config_DefineStr by element name, so the order does not matter.
    ''' Unknown names are ignored, and texts with no element keep their previous value.
    ''' </summary>
    Private Sub LoadStringConfig(ByVal xmlDoc As System.Xml.XmlDocument)
        Dim I As Integer = 0
        Dim xmlnode As XmlNode = xmlDoc.SelectSingleNode("//Config_DefineStr")
        If xmlnode Is Nothing Then Exit Sub
        For Each Ele As XmlNode In xmlnode.ChildNodes
            Select Case Ele.Name
                Case "Sensor1"
                    IndataValue_Strings.传感器1字符串 = Ele.Attributes("Value").Value
                Case "Sensor2"
                    IndataValue_Strings.传感器2字符串 = Ele.Attributes("Value").Value
                Case "Sensor3"
                    IndataValue_Strings.传感器3字符串 = Ele.Attributes("Value").Value
                Case "Sensor4"
                    IndataValue_Strings.传感器4字符串 = Ele.Attributes("Value").Value
                Case "Sensor5"
                    IndataValue_Strings.传感器5字符串 = Ele.Attributes("Value").Value
                Case "Input1"
                    IndataValue_Strings.输入口1显示字符串 = Ele.Attributes("Value").Value
                Case "Input2"
                    IndataValue_Strings.输入口2显示字符串 = Ele.Attributes("Value").Value
                Case "Input3"
                    IndataValue_Strings.输入口3显示字符串 = Ele.Attributes("Value").Value
                Case "Input4"
                    IndataValue_Strings.输入口4显示字符串 = Ele.Attributes("Value").Value
                Case "Input5"
                    IndataValue_Strings.输入口5显示字符串 = Ele.Attributes("Value").Value
                Case "Input6"
                    IndataValue_Strings.输入口6显示字符串 = Ele.Attributes("Value").Value
                Case "Input7"
                    IndataValue_Strings.输入口7显示字符串 = Ele.Attributes("Value").Value
            End Select
            I += 1
        Next
    End Sub
    ''' <summary>
    ''' The base class cycle runs first, followed by this model's Main_BigCycle, on every call.
    ''' </summary>
    Public Overrides Sub Main_Cycle()
        MyBase.Main_Cycle()
        Main_BigCycle()
    End Sub

    Public Overrides Function ConvertConfigFile(ByVal Filename As String, ByVal tempStr As String) As Boolean
        Try
            Dim I As Integer
            For I = 0 To BigConfig_Bus.ConfigList.Count - 1
                BigConfig_Bus.ConfigList.Item(I).IndataValue = Val(Mid(tempStr, I * 5 + 11, 5))
            Next

            For I = 0 To BigConfig_Timer.ConfigList.Count - 1
                BigConfig_Timer.ConfigList.Item(I).IndataValue = Val(Mid(tempStr, (I + 110) * 5 + 11, 5))
            Next
            ' Removes the last four characters, taken to be the extension. A name shorter than
            ' four characters makes Mid throw, and the Catch then returns False.
            Dim NewFileName As String = Mid(Filename, 1, Filename.Length - 4)
            I = 1
            ' Finds the smallest free suffix starting at 1. For example, if cfg_1.hgm already
            ' exists, the name chosen is cfg_2.hgm, which also passes SaveFile's ".hgm" check.
            While True
                If System.IO.File.Exists(NewFileName & "_" & I & ".hgm") Then
                    I += 1
                Else

                    Exit While
                End If
            End While
            If SaveFile(NewFileName & "_" & I & ".hgm") Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

End Class
