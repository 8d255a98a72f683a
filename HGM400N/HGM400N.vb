' Adapts the shared Common controller framework to this controller family. It builds the
' navigation tree, opens one page form per selected node, runs the periodic cycle, and saves,
' loads or converts the three tables BigConfig_1000, BigConfig_1101 and BigConfig_2000. The node
' keys added by LoadTree are the names that TreeViewEvents switches on. The page it opens is kept
' in fr, which SaveFile and LoadFile then disable and re-enable. File data is read from and
' written to each entry's IndataValue, never ModValue, so loaded values stay pending until
' WriteConfig sends them.
Imports NorleNix

Public Class HGM400N
    Inherits Common

    ' ReadEventlog reads HGM400N.EventAddr; the value is Define_400N's.
    Public Const EventAddr As UInt32 = Define_400N.EventAddr

    ''' <summary>
    ''' When ifSetContrName is False the existing ContrConfigName is kept and only ContrMonitorName
    ''' changes, so configuration and monitoring can name different models; SetInitvalue runs on
    ''' every construction.
    ''' </summary>
    Sub New(ByVal _Name As String, Optional ByVal ifSetContrName As Boolean = True)
        '设置机组型号
        If ifSetContrName Then
            ContrConfigName = _Name
        End If
        '设置生成配置数组, 生成监控数组
        ContrMonitorName = _Name
        Initvalue_400N.SetInitvalue()
    End Sub

    ''' <summary>
    ''' All three language branches add the same node keys and differ only in display text; the keys
    ''' must match the names in TreeViewEvents, so a key added or renamed here needs the same change
    ''' there.
    ''' </summary>
    Public Overrides Sub LoadTree(ByRef TV As TreeView)
        TV.Nodes.Clear()
        Select Case Language
            Case Common._Language.简体中文
                TV.Nodes.Add("Config", "模块配置")
                With TV.Nodes("Config").Nodes
                    .Add("Module", "模块设置")
                    ' The Mains page appears only when the configuration model is HGM420N,
                    ' whatever ContrMonitorName is.
                    If ContrConfigName = "HGM420N" Then
                        .Add("Mains", "市电")
                    End If
                    .Add("Gens", "发电")
                    .Add("Timer", "定时器设置")
                    .Add("Engine", "发动机设置")
                    .Add("Load", "负载设置")
                    .Add("Switch", "开关设置")
                    .Add("Sensor", "模拟传感器设置")
                    .Add("Input", "开关量输入口设置")
                    .Add("Output", "继电器输出口设置")
                    .Add("Scheduled Run", "定时开机设置")
                    .Add("Scheduled Not Run", "定时不开机设置")
                    .Add("Maintenance", "维护设置")
                End With
                With TV.Nodes("Config").Nodes("Sensor").Nodes
                    .Add("TemperatureSensor", "温度传感器")
                    .Add("PressureSensor", "压力传感器")
                    .Add("LevelSensor", "燃油位传感器")
                    .Add("FlexibleSensor", "可编程传感器")
                End With
                TV.Nodes.Add("Monitor", "模块监控")
                With TV.Nodes("Monitor").Nodes
                    .Add("GenStatus", "发电机组状态")
                    .Add("Electricity Display", "电量显示")
                    .Add("EventLog", "历史记录")
                End With
                TV.Nodes.Add("Adjust", "数据校准")
                With TV.Nodes("Adjust").Nodes
                    .Add("TimeAdjust", "日期/时间及累计数据")
                End With
            Case Common._Language.繁體中文
                TV.Nodes.Add("Config", "模塊配置")
                With TV.Nodes("Config").Nodes
                    .Add("Module", "模塊設置")
                    If ContrConfigName = "HGM420N" Then
                        .Add("Mains", "市電")
                    End If
                    .Add("Gens", "發電")
                    .Add("Timer", "定時器設置")
                    .Add("Engine", "發動機設置")
                    .Add("Load", "負載設置")
                    .Add("Switch", "開關設置")
                    .Add("Sensor", "模擬傳感器設置")
                    .Add("Input", "開關量輸入口設置")
                    .Add("Output", "繼電器輸出口設置")
                    .Add("Scheduled Run", "定時開機設置")
                    .Add("Scheduled Not Run", "定時不開機設置")
                    .Add("Maintenance", "維護設置")
                End With
                With TV.Nodes("Config").Nodes("Sensor").Nodes
                    .Add("TemperatureSensor", "溫度傳感器")
                    .Add("PressureSensor", "壓力傳感器")
                    .Add("LevelSensor", "燃油位傳感器")
                    .Add("FlexibleSensor", "可編程傳感器")
                End With
                TV.Nodes.Add("Monitor", "模塊監控")
                With TV.Nodes("Monitor").Nodes
                    .Add("GenStatus", "發電機組狀態")
                    .Add("Electricity Display", "電量顯示")
                    .Add("EventLog", "歷史記錄")
                End With
                TV.Nodes.Add("Adjust", "數據校準")
                With TV.Nodes("Adjust").Nodes
                    .Add("TimeAdjust", "日期/時間及累計數據")
                End With
            Case Else
                TV.Nodes.Add("Config", "Module")
                With TV.Nodes("Config").Nodes
                    .Add("Module", "Module Settings")
                    If ContrConfigName = "HGM420N" Then
                        .Add("Mains", "Mains")
                    End If
                    .Add("Gens", "Generator")
                    .Add("Timer", "Timers")
                    .Add("Engine", "Engine")
                    .Add("Load", "Load")
                    .Add("Switch", "Switch")
                    .Add("Sensor", "Sensor")
                    .Add("Input", "Digital Inputs")
                    .Add("Output", "Relay Outputs")
                    .Add("Scheduled Run", "Scheduled Run")
                    .Add("Scheduled Not Run", "Scheduled Not Run")
                    .Add("Maintenance", "Maintenance")
                End With
                With TV.Nodes("Config").Nodes("Sensor").Nodes
                    .Add("TemperatureSensor", "Temperature Sensor")
                    .Add("PressureSensor", "Pressure Sensor")
                    .Add("LevelSensor", "Fuel Level Sensor")
                    .Add("FlexibleSensor", "Flexible Sensor")
                End With
                TV.Nodes.Add("Monitor", "Module Monitoring")
                With TV.Nodes("Monitor").Nodes
                    .Add("GenStatus", "Generator Status")
                    .Add("Electricity Display", "Electricity Display")
                    .Add("EventLog", "Event Log")
                End With
                TV.Nodes.Add("Adjust", "Module Calibrate")
                With TV.Nodes("Adjust").Nodes
                    .Add("TimeAdjust", "Date/Time and Accumulation")
                End With
        End Select
        ' After expanding, the root Config node is selected, which is the node TreeViewEvents maps
        ' to the module settings page.
        TV.ExpandAll()
        TV.SelectedNode = TV.Nodes(0)
    End Sub

    ''' <summary>
    ''' The previous page is closed before the switch, so fr holds at most one open page; parent
    ''' nodes open their first child's page, e.g. Sensor opens the temperature sensor page and
    ''' Adjust opens the date/time page.
    ''' </summary>
    Public Overrides Sub TreeViewEvents(ByVal e As System.Windows.Forms.TreeViewEventArgs)
        If fr IsNot Nothing Then fr.Close()
        TopLable.Text = e.Node.Text
        Select Case e.Node.Name
            Case "Config", "Module" : fr = New Frm_Module
            Case "Mains" : fr = New Frm_Mains
            Case "Gens" : fr = New Frm_Gens
            Case "Timer" : fr = New Frm_Timer
            Case "Engine" : fr = New Frm_Engine
            Case "Load" : fr = New Frm_Loads
            Case "Switch" : fr = New Frm_Switch
            Case "Sensor", "TemperatureSensor" : fr = New Frm_TemperatureSensor
            Case "PressureSensor" : fr = New Frm_PressureSensor
            Case "LevelSensor" : fr = New Frm_LevelSensor
            Case "FlexibleSensor" : fr = New Frm_Sensor
            Case "Input" : fr = New Frm_Input
            Case "Output" : fr = New Frm_Output
            Case "Scheduled Run" : fr = New Frm_Start
            Case "Scheduled Not Run" : fr = New Frm_Stop
            Case "Maintenance" : fr = New Frm_Maintenance
            Case "Monitor", "GenStatus" : fr = New Frm_GenStatus
            Case "Electricity Display" : fr = New Frm_Electric
            Case "EventLog" : fr = New Frm_Event
            Case "TimeAdjust", "Adjust" : fr = New Frm_TimeAdjust
            Case "DataAdjust" : fr = New Frm_Calibrate_VoltCurrent
            ' Any other name (Mono selects nodes of the old tree while LoadTree clears it) opens
            ' nothing; fr is still the page just closed.
            Case Else : Exit Sub
        End Select
        If fr Is Nothing Then Exit Sub
        ' Each page opens titled with the node's text, as a maximized MDI child of Frm_MDI without
        ' a control box.
        fr.Text = e.Node.Text
        fr.AutoScroll = True
        fr.AutoSizeMode = AutoSizeMode.GrowAndShrink
        fr.MdiParent = Frm_MDI
        fr.ControlBox = False
        fr.WindowState = FormWindowState.Maximized
        fr.Show()
    End Sub

    ''' <summary>
    ''' 保存文件
    ''' </summary>
    ''' <param name="FileName"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function SaveFile(ByVal FileName As String) As Boolean
        Dim constNum As Integer = 0
        Dim ifOK As Boolean = False
        ' A name must be at least five characters and end in .hgm, in any case; "a.hgm" has length
        ' 5, so Mid from position 2 takes ".hgm" and passes, while a shorter name or another
        ' extension returns False without writing.
        If Len(FileName) >= 5 Then
            If LCase(Mid(FileName, Len(FileName) - 3, 4)) <> ".hgm" Then Return ifOK
            ' With ReadValueFlag False, fr is disabled and re-enabled before writing; fr is used
            ' without a check, so a page must already be open.
            ReadValueFlag = False
            fr.Enabled = False
            fr.Enabled = True
            Dim settings As Xml.XmlWriterSettings = New Xml.XmlWriterSettings
            settings.Indent = True
            ' Controller holds Info (Version, ConName, IFWriteContrPassword as 1 or 0) and Config,
            ' which has one element per table, named after the table, with one child per entry
            ' (N0001, N0002 and so on) whose Value attribute is the entry's IndataValue.
            Using writer As Xml.XmlWriter = Xml.XmlWriter.Create(FileName, settings)
                writer.WriteStartElement("Controller")
                writer.WriteStartElement("Info")
                writer.WriteElementString("Version", Application.ProductVersion)
                writer.WriteElementString("ConName", ContrConfigName)
                '是否允许用户写出厂设置
                writer.WriteElementString("IFWriteContrPassword", IIf(IFWriteContrPassword, 1, 0))
                writer.WriteEndElement()
                '写所有配置
                writer.WriteStartElement("Config")
                writer.WriteStartElement(BigConfig_1000.Name)
                constNum = 0
                For Each constStr As Config In BigConfig_1000.ConfigList
                    constNum += 1
                    ' Children are numbered from 1 in list order; LoadBigConfig ignores these
                    ' names and matches entries by position only.
                    writer.WriteStartElement("N" & Format(constNum, "0000"))
                    writer.WriteAttributeString("Value", constStr.IndataValue)
                    writer.WriteEndElement()
                Next
                writer.WriteEndElement()
                writer.WriteStartElement(BigConfig_1101.Name)
                constNum = 0
                For Each constStr As Config In BigConfig_1101.ConfigList
                    constNum += 1
                    writer.WriteStartElement("N" & Format(constNum, "0000"))
                    writer.WriteAttributeString("Value", constStr.IndataValue)
                    writer.WriteEndElement()
                Next
                writer.WriteEndElement()
                writer.WriteStartElement(BigConfig_2000.Name)
                constNum = 0
                For Each constStr As Config In BigConfig_2000.ConfigList
                    constNum += 1
                    writer.WriteStartElement("N" & Format(constNum, "0000"))
                    writer.WriteAttributeString("Value", constStr.IndataValue)
                    writer.WriteEndElement()
                Next
                writer.WriteEndElement()
                writer.WriteEndElement()
                writer.WriteEndElement()
                writer.Flush()
                ' ifOK is set only after every element is closed and flushed; an exception while
                ' writing propagates out instead of returning False.
                ifOK = True
            End Using
        End If
        Return ifOK
    End Function

    ''' <summary>
    ''' 读取文件
    ''' </summary>
    ''' <param name="FileName"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function LoadFile(ByVal FileName As String) As Boolean
        Dim xmlDoc As New Xml.XmlDocument
        Try
            ' With no resolver, no external entities or DTDs are fetched while the file is parsed.
            xmlDoc.XmlResolver = Nothing
            xmlDoc.Load(FileName)
            ' A file without IFWriteContrPassword gives Nothing here, and the resulting exception
            ' makes LoadFile return False before any table is touched.
            Dim constXNode = xmlDoc.SelectSingleNode("//IFWriteContrPassword")
            IFWriteContrPassword = IIf(Val(constXNode.InnerText) = 1, True, False)
            ' Tables load in order, so an exception in a later table leaves the earlier ones
            ' changed even though False is returned.
            Call LoadBigConfig(BigConfig_1000, xmlDoc)
            Call LoadBigConfig(BigConfig_1101, xmlDoc)
            Call LoadBigConfig(BigConfig_2000, xmlDoc)
            ' ReadValueFlag is True only while fr is toggled, so the open page sees it set during
            ' that change and cleared afterwards.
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
    ''' 加载xml的config信息
    ''' </summary>
    ''' <param name="BigCon"></param>
    ''' <param name="xmlDoc"></param>
    ''' <remarks></remarks>
    Private Sub LoadBigConfig(ByRef BigCon As BigConfig, ByVal xmlDoc As Xml.XmlDocument)
        Dim constNum As Integer = 0
        ' The table element is found by its Name anywhere in the document. Its children are
        ' applied by position, not by their N0001-style names: extra children are ignored, missing
        ' ones leave the remaining entries unchanged, and a child without a Value attribute throws
        ' to the caller.
        Dim constXNode = xmlDoc.SelectSingleNode("//" & BigCon.Name)
        If constXNode Is Nothing Then Exit Sub
        For Each siblings As Xml.XmlNode In constXNode.ChildNodes
            If constNum > BigCon.ConfigList.Count - 1 Then Exit Sub
            ' Val reads the leading number of the text, so a non-numeric Value gives 0.
            BigCon.ConfigList(constNum).IndataValue = Val(siblings.Attributes("Value").Value)
            constNum += 1
        Next
    End Sub

    ''' <summary>
    ''' 主程序循环
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub Main_Cycle()
        ' The base cycle runs before this model's cycle on every call.
        MyBase.Main_Cycle()
        '模块循环
        WorkMain_400N.Main_BigCycle()
    End Sub

    ''' <summary>
    ''' 继时代软件转换配置信息
    ''' </summary>
    ''' <param name="Filename"></param>
    ''' <param name="tempStr"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function ConvertConfigFile(ByVal Filename As String, ByVal tempStr As String) As Boolean
        ' tempStr is read as five-character fields starting at character 11. BigConfig_1000 entry
        ' i uses field i, so entry 1 takes characters 16 to 20. BigConfig_1101 entry i uses field
        ' i + 101, so its entry 0 starts at character 516. BigConfig_2000 keeps its current
        ' values, and a field beyond the end of tempStr gives 0.
        Try
            For constI As Integer = 0 To BigConfig_1000.ConfigList.Count - 1
                BigConfig_1000.ConfigList(constI).IndataValue = Val(Mid(tempStr, constI * 5 + 11, 5))
                ' Entry 20 of BigConfig_1000 is scaled by ten, so a field reading 150 becomes
                ' 1500.
                If constI = 20 Then BigConfig_1000.ConfigList(constI).IndataValue *= 10
            Next
            For constI As Integer = 0 To BigConfig_1101.ConfigList.Count - 1
                BigConfig_1101.ConfigList(constI).IndataValue = Val(Mid(tempStr, (constI + 101) * 5 + 11, 5))
            Next
            ' The last four characters of Filename are dropped as its extension and the first
            ' unused _n suffix from 1 is chosen; for C:\cfg.txt with C:\cfg_1.hgm already present,
            ' the result goes to C:\cfg_2.hgm.
            Dim constFileName As String = Mid(Filename, 1, Filename.Length - 4)
            ' If all 10000 names exist, the loop ends without a Return and the function returns
            ' its default, False.
            For constI As Integer = 1 To 10000
                If Not IO.File.Exists(constFileName & "_" & constI & ".hgm") Then
                    If Me.SaveFile(constFileName & "_" & constI & ".hgm") Then
                        Return True
                    Else
                        Return False
                    End If
                End If
            Next
        Catch ex As Exception
            Return False
        End Try
    End Function

End Class
