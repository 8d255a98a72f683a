Imports System.Xml

''' <summary>
''' The HGM6110N/NC/CAN and HGM6120N/NC/CAN controllers (FrmMain's default model). As its
''' siblings HGM1790N and HGM400N: same tree keys, .hgm layout and conversion; the
''' configuration is the four tables WorkMain_6100N reads and writes.
''' </summary>
Public Class HGM6100N
    Inherits NorleNix.Common

    Public Sub New(ByVal _Name As String, Optional ByVal ifSetContrName As Boolean = True)
        ' With ifSetContrName False, the existing configuration name is kept; the monitor name is
        ' always set.
        If ifSetContrName Then ContrConfigName = _Name
        ContrMonitorName = _Name
        Call Initvalue_6100N.SetInitvalue()
    End Sub

    ''' <summary>
    ''' Node keys are the same in every language and only the text differs; TreeViewEvents picks the
    ''' screen by key. Mains exists only on the HGM6120N (the mains-failure model).
    ''' </summary>
    Public Overrides Sub LoadTree(ByRef TV As TreeView)
        ' InStr gives the 1-based position of "6120", or 0 when it is absent. "HGM6120N" yields 4
        ' and adds the Mains node, while "HGM6110N" yields 0 and leaves it out, so Frm_Mains
        ' cannot be reached from the tree.
        Dim IsAMF As Boolean = InStr(ContrConfigName, "6120") > 0
        ' Clearing first lets the tree be rebuilt without duplicate keys. Each Add(key, text)
        ' stores the key that the Nodes(key) lookups below and TreeViewEvents depend on.
        TV.Nodes.Clear()
        Select Case Language
            Case _Language.Chinese '中文
                TV.Nodes.Add("Config", "模块配置")
                With TV.Nodes("Config").Nodes
                    .Add("Module", "模块设置")
                    If IsAMF Then .Add("Mains", "市电")
                    .Add("Gens", "发电")
                    .Add("Timer", "定时器设置")
                    .Add("Engine", "发动机设置")
                    .Add("Load", "负载设置")
                    .Add("Sensor", "模拟传感器设置")
                    .Add("Input", "开关量输入口设置")
                    .Add("Output", "继电器输出口设置")
                    .Add("Config_2000", "其它设置")
                    .Add("Config_3000", "扩展设置")
                End With
                ' Nodes("Sensor") finds by key the node added just above, so the sensor children
                ' must be added after it. The three sensor pages hang one level deeper.
                With TV.Nodes("Config").Nodes("Sensor").Nodes
                    .Add("TemperatureSensor", "温度传感器")
                    .Add("PressureSensor", "压力传感器")
                    .Add("LevelSensor", "燃油位传感器")
                End With
                TV.Nodes.Add("Monitor", "模块监控")
                With TV.Nodes("Monitor").Nodes
                    .Add("GenStatus", "发电机组状态")
                    .Add("EventLog", "历史记录")
                End With
                TV.Nodes.Add("Adjust", "数据校准")
                With TV.Nodes("Adjust").Nodes
                    .Add("DataAdjust", "校准数据")
                End With

            Case _Language.Chinese_Fantizi '繁体
                TV.Nodes.Add("Config", "模塊配置")
                With TV.Nodes("Config").Nodes
                    .Add("Module", "模塊設置")
                    If IsAMF Then .Add("Mains", "市電")
                    .Add("Gens", "發電")
                    .Add("Timer", "定時器設置")
                    .Add("Engine", "發動機設置")
                    .Add("Load", "負載設置")
                    .Add("Sensor", "模擬傳感器設置")
                    .Add("Input", "開關量輸入口設置")
                    .Add("Output", "繼電器輸出口設置")
                    .Add("Config_2000", "其它設置")
                    .Add("Config_3000", "擴展設置")
                End With
                With TV.Nodes("Config").Nodes("Sensor").Nodes
                    .Add("TemperatureSensor", "溫度傳感器")
                    .Add("PressureSensor", "壓力傳感器")
                    .Add("LevelSensor", "燃油位傳感器")
                End With
                TV.Nodes.Add("Monitor", "模塊監控")
                With TV.Nodes("Monitor").Nodes
                    .Add("GenStatus", "發電機組狀態")
                    .Add("EventLog", "歷史記錄")
                End With
                TV.Nodes.Add("Adjust", "數據校準")
                With TV.Nodes("Adjust").Nodes
                    .Add("DataAdjust", "校準數據")
                End With

            Case Else
                TV.Nodes.Add("Config", "Module")
                With TV.Nodes("Config").Nodes
                    .Add("Module", "Module Settings")
                    If IsAMF Then .Add("Mains", "Mains")
                    .Add("Gens", "Generator")
                    .Add("Timer", "Timers")
                    .Add("Engine", "Engine")
                    .Add("Load", "Load")
                    .Add("Sensor", "Sensor")
                    .Add("Input", "Digital Inputs")
                    .Add("Output", "Relay Outputs")
                    .Add("Config_2000", "Other Settings")
                    .Add("Config_3000", "Extended Settings")
                End With
                With TV.Nodes("Config").Nodes("Sensor").Nodes
                    .Add("TemperatureSensor", "Temperature Sensor")
                    .Add("PressureSensor", "Pressure Sensor")
                    .Add("LevelSensor", "Fuel Level Sensor")
                End With
                TV.Nodes.Add("Monitor", "Module Monitoring")
                With TV.Nodes("Monitor").Nodes
                    .Add("GenStatus", "Generator Status")
                    .Add("EventLog", "Event Log")
                End With
                TV.Nodes.Add("Adjust", "Module Calibrate")
                With TV.Nodes("Adjust").Nodes
                    .Add("DataAdjust", "Calibration")
                End With
        End Select

        TV.ExpandAll()
        ' The first root is keyed Config, which TreeViewEvents maps to Frm_Module.
        TV.SelectedNode = TV.Nodes.Item(0)
    End Sub

    Public Overrides Sub TreeViewEvents(ByVal e As System.Windows.Forms.TreeViewEventArgs)
        ' Closing the current page raises its FormClosed, and for Frm_Table pages that runs
        ' WriteValue. Edits therefore reach the tables before the next page is built.
        If Not (fr Is Nothing) Then fr.Close()
        TopLable.Text = e.Node.Text
        Select Case e.Node.Name
            ' A parent node opens the screen of its first child.
            Case "Config", "Module"
                fr = New Frm_Module
            Case "Mains"
                fr = New Frm_Mains
            Case "Gens"
                fr = New Frm_Gens
            Case "Timer"
                fr = New Frm_Timer
            Case "Engine"
                fr = New Frm_Engine
            Case "Load"
                fr = New Frm_Loads
            Case "Sensor", "TemperatureSensor"
                fr = New Frm_TemperatureSensor
            Case "PressureSensor"
                fr = New Frm_PressureSensor
            Case "LevelSensor"
                fr = New Frm_LevelSensor
            Case "Input"
                fr = New Frm_Input
            Case "Output"
                fr = New Frm_Output
            Case "Config_2000"
                fr = New Frm_Config2000
            Case "Config_3000"
                fr = New Frm_Config3000
            Case "Monitor", "GenStatus"
                fr = New Frm_GenStatus
            Case "EventLog"
                fr = New Frm_Event
            Case "Adjust", "DataAdjust"
                fr = New Frm_Calibrate
            ' For an unknown key the previous page stays closed and no new page opens.
            Case Else
                Exit Sub
        End Select

        fr.Text = e.Node.Text
        fr.AutoScroll = True
        ' Each page opens as a maximized MDI child of Frm_MDI without a control box, so pages are
        ' switched only through the tree.
        fr.MdiParent = Frm_MDI
        fr.ControlBox = False
        fr.WindowState = FormWindowState.Maximized
        fr.Show()
    End Sub

    Private ReadOnly Property Tables As BigConfig()
        Get
            ' A new array is built on every read, holding whatever tables the four globals refer
            ' to at that moment. The order sets the element order in the saved file, while loading
            ' finds each table by name.
            Return New BigConfig() {BigConfig_1000, BigConfig_1106, BigConfig_2000, BigConfig_3000}
        End Get
    End Property

    Public Overrides Function SaveFile(ByVal FileName As String) As Boolean
        Dim iCount As Integer = 0, IffinishValue As Boolean = False

        ' The name must be at least 5 characters and end in ".hgm" in any case.
        If Len(FileName) < 5 Then Exit Function
        ' Mid takes the last four characters: "a.HGM" (length 5) gives ".HGM", which LCase
        ' matches. Any failed check exits with the Function's default result, False.
        If LCase(Mid(FileName, Len(FileName) - 3, 4)) <> ".hgm" Then Exit Function
        ' The open page writes its edits into the tables before they are saved.
        ReadValueFlag = False
        ' The Enabled toggle does the writing: EnabledChanged acts only on the change back to
        ' True, and with the flag False it picks WriteValue.
        fr.Enabled = False
        fr.Enabled = True

        Dim xmlSettings As XmlWriterSettings = New XmlWriterSettings
        xmlSettings.Indent = True
        ' XmlWriter.Create replaces an existing file. Using disposes the writer, closing the file,
        ' even when a write throws, and such an exception is not caught here.
        Using xmlWrite As XmlWriter = XmlWriter.Create(FileName, xmlSettings)
            xmlWrite.WriteStartElement("Controller")
            xmlWrite.WriteStartElement("Info")
            xmlWrite.WriteElementString("Version", Application.ProductVersion)
            xmlWrite.WriteElementString("ConName", ContrConfigName)
            ' The file is Controller > Info (Version, ConName, IFWriteContrPassword as 1 or 0),
            ' then Config > one element per table, named by Table.Name. LoadFile reads this flag
            ' back.
            xmlWrite.WriteElementString("IFWriteContrPassword", IIf(IFWriteContrPassword, 1, 0))
            xmlWrite.WriteEndElement()

            xmlWrite.WriteStartElement("Config")
            For Each Table As BigConfig In Tables
                xmlWrite.WriteStartElement(Table.Name)
                ' Numbering restarts for each table, so every table's first element is N0001.
                iCount = 0
                For Each Conf As Config In Table.ConfigList
                    ' Elements N0001, N0002 ... in list order; loading matches them by position.
                    iCount = iCount + 1 : xmlWrite.WriteStartElement("N" & Format(iCount, "0000")) : xmlWrite.WriteAttributeString("Value", Conf.IndataValue)
                    xmlWrite.WriteEndElement()
                Next
                xmlWrite.WriteEndElement()
            Next
            ' Closes Config and then Controller.
            xmlWrite.WriteEndElement() : xmlWrite.WriteEndElement()
            xmlWrite.Flush()
            IffinishValue = True
        End Using

        Return IffinishValue
    End Function

    Public Overrides Function LoadFile(ByVal FileName As String) As Boolean
        Dim xmlDoc As New XmlDocument
        ' With no resolver, external DTDs and entities named in the file are not fetched.
        xmlDoc.XmlResolver = Nothing
        Try
            xmlDoc.Load(FileName)
            ' "//" searches the whole document. If the element is missing, xmlNode is Nothing, the
            ' next line throws, and LoadFile returns False before any table is touched.
            Dim xmlNode As XmlNode = xmlDoc.SelectSingleNode("//" & "IFWriteContrPassword")
            IFWriteContrPassword = IIf(Val(xmlNode.InnerText) = 1, True, False)

            ' An exception in a later table, such as an item without a Value attribute, leaves the
            ' tables read before it changed, skips the page refresh and returns False.
            For Each Table As BigConfig In Tables
                Call LoadBigConfig(Table, xmlDoc)
            Next

            ' Setting the flag True makes the Enabled toggle run ReadValue, so the open page shows
            ' the loaded values. It goes back to False so that a later toggle writes instead.
            ReadValueFlag = True
            fr.Enabled = False
            fr.Enabled = True
            ReadValueFlag = False
            LoadFile = True
        Catch ex As Exception
            LoadFile = False
        Finally
            xmlDoc = Nothing
        End Try
    End Function

    Private Sub LoadBigConfig(ByRef BigCon As BigConfig, ByVal xmlDoc As XmlDocument)
        Dim iCount As Integer = 0
        Dim xmlNode As XmlNode = xmlDoc.SelectSingleNode("//" & BigCon.Name), xmlNodeItem As XmlNode
        ' A missing section leaves the whole list unchanged.
        If xmlNode Is Nothing Then Exit Sub
        For Each xmlNodeItem In xmlNode.ChildNodes
            ' Children match entries by position only. With 84 entries and 90 child elements, the
            ' last 6 are ignored; with fewer children, the remaining entries keep their values.
            If iCount > BigCon.ConfigList.Count - 1 Then Exit Sub
            ' Val reads the leading number of the attribute text, and gives 0 for text that does
            ' not start with one.
            BigCon.ConfigList(iCount).IndataValue = Val(xmlNodeItem.Attributes("Value").Value)
            iCount = iCount + 1
        Next
    End Sub

    Public Overrides Sub Main_Cycle()
        ' The base cycle runs before the model-specific cycle.
        MyBase.Main_Cycle()
        Call WorkMain_6100N.Main_BigCycle()
    End Sub

    ''' <summary>
    ''' Converts an HGM6100U/K file (header "HGM6100U00"/"HGM6100K00", then 5-character fields) into
    ''' a new .hgm beside it: field i is entry i of table 1000, fields from 106 on are table 1106.
    ''' </summary>
    Public Overrides Function ConvertConfigFile(ByVal Filename As String, ByVal tempStr As String) As Boolean
        Try
            Dim i As Integer
            For i = 0 To BigConfig_1000.ConfigList.Count - 1
                ' Mid is 1-based and the 10-character header comes first, so field i starts at
                ' character i * 5 + 11: entry 0 reads 11-15 and entry 1 reads 16-20. A string too
                ' short gives "", which Val turns into 0.
                BigConfig_1000.ConfigList.Item(i).IndataValue = Val(Mid(tempStr, i * 5 + 11, 5))
            Next i
            For i = 0 To BigConfig_1106.ConfigList.Count - 1
                ' Table 1106 starts at field 106, character 541 for entry 0, so fields between the
                ' end of table 1000 and field 106 are not read.
                BigConfig_1106.ConfigList.Item(i).IndataValue = Val(Mid(tempStr, (i + 106) * 5 + 11, 5))
            Next i

            ' "abc.hgm" becomes "abc_1.hgm", or the first free "abc_N.hgm".
            Dim FileNamePrefix As String = Mid(Filename, 1, Filename.Length - 4)
            Dim JSOrderNum As Integer = 1
            ' Names are probed as _1, _2 and so on until one is free: with abc_1.hgm and abc_2.hgm
            ' present, the file becomes abc_3.hgm.
            While IO.File.Exists(FileNamePrefix & "_" & JSOrderNum & ".hgm")
                JSOrderNum = JSOrderNum + 1
            End While
            ' SaveFile's result is returned. Any exception above, including a Filename shorter
            ' than four characters in the Mid call, ends in False.
            Return SaveFile(FileNamePrefix & "_" & JSOrderNum & ".hgm")
        Catch ex As Exception
            Return False
        End Try
    End Function
End Class
