Imports System.Xml
Imports FPC1000M_D.Define_FPC1000M_D

''' <summary>
''' The FPC1000M/FPC1000D (electric fire-pump) controller model that FPC2000's FrmMain creates: its
''' page tree, its pages, its configuration file and its polling loop (WorkMain_FPC1000M_D).
''' </summary>
Public Class FPC1000M_D
    Inherits NorleNix.Common

    ''' <summary>
    ''' The configuration blocks that the polling loop reads and writes, in file order.
    ''' </summary>
    Private Function FileConfigs() As BigConfig()
        ' The order here is the file order. SaveFile writes one element per block in this order,
        ' LoadFile fills the blocks by walking the same list, and the constructor puts these
        ' blocks into BigConfigList.
        Return New BigConfig() {BigConfig_2000, BigConfig_2700, BigConfig_2800, BigConfig_2900, BigConfig_3000, BigConfig_3200,
                                BigConfig_3500, BigConfig_3544, BigConfig_3588, BigConfig_3632, BigConfig_3676, BigConfig_3720,
                                BigConfig_3764, BigConfig_3771, BigConfig_3400, BigConfig_5000, BigConfig_4000T, BigConfig_6000T}
    End Function

    Public Sub New(ByVal _Name As String, Optional ByVal ifSetContrName As Boolean = True)
        ' With ifSetContrName False the configuration name is kept; the monitor name is always set.
        If ifSetContrName Then ContrConfigName = _Name
        ContrMonitorName = _Name
        ' Initial values are set first, and the list is then rebuilt from FileConfigs. Clear comes
        ' before AddRange so that a list already holding blocks does not end up with each of them
        ' twice.
        Call Initvalue_FPC1000M_D.SetInitvalue()
        BigConfigList.Clear()
        BigConfigList.AddRange(FileConfigs())
    End Sub

    ''' <summary>
    ''' The node keys are the same in every language; only the captions change. TreeViewEvents picks
    ''' a page by key, so a new or renamed key needs a matching Case there.
    ''' </summary>
    Public Overrides Sub LoadTree(ByRef TV As TreeView)
        TV.Nodes.Clear()
        Select Case Language
            Case _Language.Chinese
                TV.Nodes.Add("Config", "模块配置")
                With TV.Nodes("Config").Nodes
                    .Add("Module", "电机控制")
                    .Add("Volt", "电压频率")
                    .Add("Load", "电流检测")
                    .Add("Switch", "开关设置")
                    .Add("AlarmSet", "报警配置")
                    .Add("Ext", "扩展输入口设置")
                    .Add("Sensor", "传感器设置")
                    .Add("DisplaySet", "显示单元设置")
                End With
                With TV.Nodes("Config").Nodes("Sensor").Nodes
                    ' The sensor child keys are "Sensor0" to "Sensor5". TreeViewEvents reads the
                    ' digit back from character 7 of the key.
                    For i As Integer = 0 To 5
                        .Add("Sensor" & i, ParaSet_FPC1000M_D.Sensor_Type_C(i))
                    Next
                End With
                TV.Nodes.Add("Monitor", "模块监控")
                With TV.Nodes("Monitor").Nodes
                    .Add("ModuleInfo", "模块信息")
                    .Add("Event", "事件记录")
                End With
                TV.Nodes.Add("Record", "记录查询")
                TV.Nodes("Record").Nodes.Add("TimerRecord", "定时记录")

            Case _Language.Chinese_TW
                TV.Nodes.Add("Config", "模塊配置")
                With TV.Nodes("Config").Nodes
                    .Add("Module", "電機控制")
                    .Add("Volt", "電壓頻率")
                    .Add("Load", "電流檢測")
                    .Add("Switch", "開關設置")
                    .Add("AlarmSet", "報警配置")
                    .Add("Ext", "擴展輸入口設置")
                    .Add("Sensor", "傳感器設置")
                    .Add("DisplaySet", "顯示單元設置")
                End With
                With TV.Nodes("Config").Nodes("Sensor").Nodes
                    For i As Integer = 0 To 5
                        .Add("Sensor" & i, ParaSet_FPC1000M_D.Sensor_Type_TW(i))
                    Next
                End With
                TV.Nodes.Add("Monitor", "模塊監控")
                With TV.Nodes("Monitor").Nodes
                    .Add("ModuleInfo", "模塊信息")
                    .Add("Event", "事件記錄")
                End With
                TV.Nodes.Add("Record", "記錄查詢")
                TV.Nodes("Record").Nodes.Add("TimerRecord", "定時記錄")

            Case Else
                TV.Nodes.Add("Config", "Module Config")
                With TV.Nodes("Config").Nodes
                    .Add("Module", "Motor Control")
                    .Add("Volt", "Voltage & Frequency")
                    .Add("Load", "Current Detection")
                    .Add("Switch", "Switch")
                    .Add("AlarmSet", "Alarms")
                    .Add("Ext", "Expansion Inputs")
                    .Add("Sensor", "Sensors")
                    .Add("DisplaySet", "Display Unit")
                End With
                With TV.Nodes("Config").Nodes("Sensor").Nodes
                    For i As Integer = 0 To 5
                        .Add("Sensor" & i, ParaSet_FPC1000M_D.Sensor_Type_E(i))
                    Next
                End With
                TV.Nodes.Add("Monitor", "Module Monitoring")
                With TV.Nodes("Monitor").Nodes
                    .Add("ModuleInfo", "Module Information")
                    .Add("Event", "Event Log")
                End With
                TV.Nodes.Add("Record", "Records")
                TV.Nodes("Record").Nodes.Add("TimerRecord", "Timer Records")
        End Select

        TV.ExpandAll()
        ' The first root node is "Config", which TreeViewEvents maps to the Frm_Module page.
        TV.SelectedNode = TV.Nodes.Item(0)
    End Sub

    ''' <summary>
    ''' Opens the page of the chosen node as an MDI child of Frm_MDI. A parent node opens the page
    ''' of its first child.
    ''' </summary>
    Public Overrides Sub TreeViewEvents(ByVal e As System.Windows.Forms.TreeViewEventArgs)
        ' Only one page is kept in fr. Closing the old page runs its FormClosing, which in pages
        ' such as Frm_AlarmSet writes the controls back into the configuration before the new page
        ' is made.
        If Not (fr Is Nothing) Then fr.Close()
        fr = Nothing
        TopLable.Text = e.Node.Text
        Select Case e.Node.Name
            Case "Config", "Module"
                fr = New Frm_Module
            Case "Volt"
                fr = New Frm_Volt
            Case "Load"
                fr = New Frm_Load
            Case "Switch"
                fr = New Frm_Switch
            Case "AlarmSet"
                fr = New Frm_AlarmSet
            Case "Ext"
                fr = New Frm_Ext
            ' The bare "Sensor" node gives index 0. A child key takes its text from character 7,
            ' so "Sensor4" gives SensorIndex 4.
            Case "Sensor", "Sensor0", "Sensor1", "Sensor2", "Sensor3", "Sensor4", "Sensor5"
                ' Frm_Sensor1 shows the sensor that SensorIndex names.
                SensorIndex = IIf(e.Node.Name = "Sensor", 0, Val(Mid(e.Node.Name, 7)))
                fr = New Frm_Sensor1
            Case "DisplaySet"
                fr = New frm_DisplaySet
            Case "Monitor", "ModuleInfo"
                fr = New Frm_Power_821
            Case "Event"
                fr = New Frm_Event
            Case "Record", "TimerRecord"
                fr = New Frm_Record
            ' LoadTree builds no node with this key.
            Case "DataAdjust"
                fr = New frm_Adjust
        End Select
        ' For a key with no Case, the old page is already closed, so no page is shown and the
        ' caption alone changes.
        If fr Is Nothing Then Exit Sub

        fr.Text = e.Node.Text
        fr.AutoScroll = True
        ' No AutoSize: under Mono a maximized AutoSize MDI child lays itself out without end, and
        ' Application.DoEvents, in which the polling loop waits for replies, never returns.
        fr.MdiParent = Frm_MDI
        fr.ControlBox = False
        fr.WindowState = FormWindowState.Maximized
        fr.Show()
    End Sub

    Public Overrides Function SaveFile(ByVal FileName As String) As Boolean
        Dim iCount As Integer = 0, IffinishValue As Boolean = False
        ' The name must end in ".hgm" or ".lgm" (the FPC2000 window's two file types).
        If Len(FileName) < 5 Then Exit Function
        ' The last four characters are compared case-insensitively. For example, "a.HGM" has
        ' length 5, so Mid starts at 2 and gives ".HGM", which becomes ".hgm" and passes. A failed
        ' check leaves the function through Exit Function, which returns False.
        If LCase(Mid(FileName, Len(FileName) - 3, 4)) <> ".hgm" And LCase(Mid(FileName, Len(FileName) - 3, 4)) <> ".lgm" Then Exit Function
        ' The open page writes its controls into the configuration before it is saved.
        ReadValueFlag = False
        ' Turning Enabled off and back on raises the page's EnabledChanged. With ReadValueFlag
        ' False, that handler runs WriteValue.
        If fr IsNot Nothing Then
            fr.Enabled = False
            fr.Enabled = True
        End If

        Dim xmlSettings As XmlWriterSettings = New XmlWriterSettings
        xmlSettings.Indent = True
        ' Nothing is caught here. If Create or a write throws, Using still disposes the writer and
        ' the exception goes on to the caller.
        Using xmlWrite As XmlWriter = XmlWriter.Create(FileName, xmlSettings)
            xmlWrite.WriteStartElement("Controller")
            xmlWrite.WriteStartElement("Info")
            xmlWrite.WriteElementString("Version", Application.ProductVersion)
            xmlWrite.WriteElementString("ConName", ContrConfigName)
            ' This is written as 1 or 0. LoadFile treats only a value of exactly 1 as True.
            xmlWrite.WriteElementString("IFWriteContrPassword", IIf(IFWriteContrPassword, 1, 0))
            xmlWrite.WriteEndElement()

            xmlWrite.WriteStartElement("Config")
            For Each Big As BigConfig In FileConfigs()
                xmlWrite.WriteStartElement(Big.Name)
                iCount = 0
                For Each Conf As Config In Big.ConfigList
                    ' Children are named N0001, N0002 and so on, in list order. LoadBigConfig
                    ' ignores these names and matches entries by position only.
                    iCount = iCount + 1 : xmlWrite.WriteStartElement("N" & Format(iCount, "0000")) : xmlWrite.WriteAttributeString("Value", Conf.IndataValue)
                    xmlWrite.WriteEndElement()
                Next
                xmlWrite.WriteEndElement()
            Next
            ' The first call closes Config and the second closes Controller.
            xmlWrite.WriteEndElement() : xmlWrite.WriteEndElement()
            xmlWrite.Flush()
            IffinishValue = True
        End Using
        Return IffinishValue
    End Function

    Public Overrides Function LoadFile(ByVal FileName As String) As Boolean
        Dim xmlDoc As New XmlDocument
        ' With no resolver, no external resource named in the file is fetched while it is loaded.
        xmlDoc.XmlResolver = Nothing
        Try
            xmlDoc.Load(FileName)
            ' If the file has no IFWriteContrPassword element, xmlNode is Nothing and InnerText
            ' throws. The Catch then returns False before any block is loaded.
            Dim xmlNode As XmlNode = xmlDoc.SelectSingleNode("//" & "IFWriteContrPassword")
            IFWriteContrPassword = IIf(Val(xmlNode.InnerText) = 1, True, False)
            ' Blocks are filled one after another. If a later block throws, the earlier ones keep
            ' their new values and the call still returns False.
            For Each Big As BigConfig In FileConfigs()
                Call LoadBigConfig(Big, xmlDoc)
            Next
            ' The open page shows the loaded values.
            ReadValueFlag = True
            If fr IsNot Nothing Then
                fr.Enabled = False
                fr.Enabled = True
            End If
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
        ' "//" finds the first element with the block's name anywhere in the document. If that
        ' element is missing, the block keeps its current values.
        Dim xmlNode As XmlNode = xmlDoc.SelectSingleNode("//" & BigCon.Name), xmlNodeItem As XmlNode
        If xmlNode Is Nothing Then Exit Sub
        For Each xmlNodeItem In xmlNode.ChildNodes
            ' Children past the end of the list are ignored, and missing ones leave the tail of
            ' the list as it was. For example, 30 entries and 32 children means 30 are read.
            If iCount > BigCon.ConfigList.Count - 1 Then Exit Sub
            ' A child with no Value attribute throws here, and LoadFile's Catch handles it. Val
            ' reads the leading number of the text, so text that does not start with a number
            ' gives 0.
            BigCon.ConfigList(iCount).IndataValue = Val(xmlNodeItem.Attributes("Value").Value)
            iCount = iCount + 1
        Next
    End Sub

    Public Overrides Sub Main_Cycle()
        ' The base class's cycle runs first, and then this model's polling step.
        MyBase.Main_Cycle()
        Call WorkMain_FPC1000M_D.Main_BigCycle()
    End Sub
End Class
