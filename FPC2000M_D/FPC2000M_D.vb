Imports System.Xml
Imports FPC2000M_D.Define_FPC2000M_D

''' <summary>
''' The FPC2000M/FPC2000D (diesel fire-pump) controller model that FPC2000's FrmMain creates: its
''' page tree, its pages, its configuration file and its polling loop (WorkMain_FPC2000M_D).
''' </summary>
Public Class FPC2000M_D
    Inherits NorleNix.Common

    ''' <summary>
    ''' The configuration blocks that the polling loop reads and writes, in file order.
    ''' </summary>
    Private Function FileConfigs() As BigConfig()
        Return New BigConfig() {BigConfig_2000, BigConfig_2100, BigConfig_2700, BigConfig_2800, BigConfig_2900, BigConfig_3100,
                                BigConfig_3200, BigConfig_3400, BigConfig_3500, BigConfig_3544, BigConfig_3588, BigConfig_3632,
                                BigConfig_3676, BigConfig_3720, BigConfig_3764, BigConfig_3808, BigConfig_3811, BigConfig_5000, BigConfig_6000}
    End Function

    Public Sub New(ByVal _Name As String, Optional ByVal ifSetContrName As Boolean = True)
        ' With ifSetContrName False the configuration name is kept; the monitor name is always set.
        If ifSetContrName Then ContrConfigName = _Name
        ContrMonitorName = _Name
        Call Initvalue_FPC2000M_D.SetInitvalue()
        BigConfigList.Clear()
        BigConfigList.AddRange(FileConfigs())
    End Sub

    Public Overrides Sub LoadTree(ByRef TV As TreeView)
        Dim C As Integer
        TV.Nodes.Clear()
        Select Case Language
            Case _Language.Chinese : C = 0
            Case _Language.Chinese_TW : C = 1
            Case Else : C = 2
        End Select
        ' Captions: Simplified Chinese, Traditional Chinese, English.
        Dim T = Function(ByVal cn As String, ByVal tw As String, ByVal en As String) As String
                    Return {cn, tw, en}(C)
                End Function
        TV.Nodes.Add("Config", T("模块配置", "模塊配置", "Module Config"))
        With TV.Nodes("Config").Nodes
            .Add("Module", T("模块设置", "模塊設置", "Module Settings"))
            .Add("Alarm", T("警告设置", "警告設置", "Warnings"))
            .Add("EngineFault", T("发动机故障", "發動機故障", "Engine Faults"))
            .Add("EnvTemp", T("环境温度", "環境溫度", "Ambient Temperature"))
            .Add("Press", T("压力设置", "壓力設置", "Pressure"))
            .Add("Sensor", T("传感器设置", "傳感器設置", "Sensors"))
        End With
        With TV.Nodes("Config").Nodes("Alarm").Nodes
            .Add("Alarm0", T("警告设置1", "警告設置1", "Warnings 1"))
            .Add("Alarm1", T("警告设置2", "警告設置2", "Warnings 2"))
        End With
        With TV.Nodes("Config").Nodes("Sensor").Nodes
            For i As Integer = 0 To 6
                .Add("Sensor" & i, T("传感器", "傳感器", "Sensor ") & (i + 1))
            Next
        End With
        TV.Nodes.Add("Monitor", T("模块监控", "模塊監控", "Module Monitoring"))
        TV.Nodes("Monitor").Nodes.Add("Status", T("实时状态", "實時狀態", "Live Status"))
        TV.Nodes.Add("Record", T("记录查询", "記錄查詢", "Records"))
        TV.Nodes("Record").Nodes.Add("Event", T("事件记录", "事件記錄", "Event Log"))

        TV.ExpandAll()
        TV.SelectedNode = TV.Nodes.Item(0)
    End Sub

    ''' <summary>
    ''' Opens the page of the chosen node as an MDI child of Frm_MDI. A parent node opens the page
    ''' of its first child. "DataAdjust" is the calibration node that FrmMain adds on Ctrl+J, Ctrl+Z.
    ''' </summary>
    Public Overrides Sub TreeViewEvents(ByVal e As System.Windows.Forms.TreeViewEventArgs)
        If Not (fr Is Nothing) Then fr.Close()
        fr = Nothing
        TopLable.Text = e.Node.Text
        Select Case e.Node.Name
            Case "Config", "Module"
                fr = New Frm_Module
            Case "Alarm", "Alarm0", "Alarm1"
                ' Frm_AlarmSet shows warnings 1-16 for SensorIndex 0 and 17-31 for 1.
                SensorIndex = IIf(e.Node.Name = "Alarm1", 1, 0)
                fr = New Frm_AlarmSet
            Case "EngineFault"
                fr = New Frm_EngineFault
            Case "EnvTemp"
                fr = New Frm_EnvTemp
            Case "Press"
                fr = New Frm_Press
            Case "Sensor", "Sensor0", "Sensor1", "Sensor2", "Sensor3", "Sensor4", "Sensor5", "Sensor6"
                ' Frm_Sensor1 shows the sensor that SensorIndex names (0 to 6).
                SensorIndex = IIf(e.Node.Name = "Sensor", 0, Val(Mid(e.Node.Name, 7)))
                fr = New Frm_Sensor1
            Case "Monitor", "Status"
                fr = New Frm_Monitor
            Case "Record", "Event"
                fr = New Frm_Event
            Case "DataAdjust"
                fr = New frm_Adjust
        End Select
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
        If LCase(Mid(FileName, Len(FileName) - 3, 4)) <> ".hgm" And LCase(Mid(FileName, Len(FileName) - 3, 4)) <> ".lgm" Then Exit Function
        ' The open page writes its controls into the configuration before it is saved.
        ReadValueFlag = False
        If fr IsNot Nothing Then
            fr.Enabled = False
            fr.Enabled = True
        End If

        Dim xmlSettings As XmlWriterSettings = New XmlWriterSettings
        xmlSettings.Indent = True
        Using xmlWrite As XmlWriter = XmlWriter.Create(FileName, xmlSettings)
            xmlWrite.WriteStartElement("Controller")
            xmlWrite.WriteStartElement("Info")
            xmlWrite.WriteElementString("Version", Application.ProductVersion)
            xmlWrite.WriteElementString("ConName", ContrConfigName)
            xmlWrite.WriteElementString("IFWriteContrPassword", IIf(IFWriteContrPassword, 1, 0))
            xmlWrite.WriteEndElement()

            xmlWrite.WriteStartElement("Config")
            For Each Big As BigConfig In FileConfigs()
                xmlWrite.WriteStartElement(Big.Name)
                iCount = 0
                For Each Conf As Config In Big.ConfigList
                    iCount = iCount + 1 : xmlWrite.WriteStartElement("N" & Format(iCount, "0000")) : xmlWrite.WriteAttributeString("Value", Conf.IndataValue)
                    xmlWrite.WriteEndElement()
                Next
                xmlWrite.WriteEndElement()
            Next
            xmlWrite.WriteEndElement() : xmlWrite.WriteEndElement()
            xmlWrite.Flush()
            IffinishValue = True
        End Using
        Return IffinishValue
    End Function

    Public Overrides Function LoadFile(ByVal FileName As String) As Boolean
        Dim xmlDoc As New XmlDocument
        xmlDoc.XmlResolver = Nothing
        Try
            xmlDoc.Load(FileName)
            Dim xmlNode As XmlNode = xmlDoc.SelectSingleNode("//" & "IFWriteContrPassword")
            IFWriteContrPassword = IIf(Val(xmlNode.InnerText) = 1, True, False)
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
        Dim xmlNode As XmlNode = xmlDoc.SelectSingleNode("//" & BigCon.Name), xmlNodeItem As XmlNode
        If xmlNode Is Nothing Then Exit Sub
        For Each xmlNodeItem In xmlNode.ChildNodes
            If iCount > BigCon.ConfigList.Count - 1 Then Exit Sub
            BigCon.ConfigList(iCount).IndataValue = Val(xmlNodeItem.Attributes("Value").Value)
            iCount = iCount + 1
        Next
    End Sub

    Public Overrides Sub Main_Cycle()
        MyBase.Main_Cycle()
        Call WorkMain_FPC2000M_D.Main_BigCycle()
    End Sub
End Class
