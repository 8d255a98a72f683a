' Builds the HGM1790N configuration tool on top of NorleNix.Common: a navigation tree whose node
' keys choose which settings or monitor form opens, plus reading and writing the two BigConfig
' tables (BigConfig_1000 and BigConfig_1106) as an XML ".hgm" file. SaveFile writes each table's
' values in list order, and LoadFile feeds them back by position through LoadBigConfig.
' ConvertConfigFile fills both tables from a fixed-width string and then reuses SaveFile. The
' ReadValueFlag setting around the Enabled toggle is what differs between saving and loading.
Imports System.Xml

Public Class HGM1790N
    Inherits NorleNix.Common

    Public Sub New(ByVal _Name As String, Optional ByVal ifSetContrName As Boolean = True)
        ' The monitor name is always set, but the config name only when ifSetContrName is True.
        ' The initial values and curve points are then set up in that order.
        If ifSetContrName Then ContrConfigName = _Name
        ContrMonitorName = _Name
        Call Initvalue_1790N.SetInitvalue()
        Call Mod_SersorPoint_1790N.Initial_CurvePoint()
    End Sub

    Public Overrides Sub LoadTree(ByRef TV As TreeView)

        ' The tree is rebuilt from empty each time. All three language branches add the same node
        ' keys, so only the visible labels differ. TreeViewEvents switches on these keys, so a key
        ' renamed here must also be renamed there.
        TV.Nodes.Clear()
        Select Case Language
            Case _Language.Chinese '中文
                TV.Nodes.Add("Config", "模块配置")
                With TV.Nodes("Config").Nodes
                    .Add("Module", "模块设置")
                    .Add("Gens", "发电")
                    .Add("Timer", "定时器设置")
                    .Add("Engine", "发动机设置")
                    .Add("Load", "负载设置")
                    .Add("Sensor", "模拟传感器设置")
                    .Add("Input", "开关量输入口设置")
                    .Add("Output", "继电器输出口设置")
                End With

                With TV.Nodes("Config").Nodes("Sensor").Nodes
                    .Add("TemperatureSensor", "温度传感器")
                    .Add("PressureSensor", "压力传感器")
                    .Add("LevelSensor", "燃油位传感器")
                End With

                TV.Nodes.Add("Monitor", "模块监控")
                With TV.Nodes("Monitor").Nodes
                    .Add("GenStatus", "发电机组状态")
                End With

                TV.Nodes.Add("Adjust", "数据校准")
                With TV.Nodes("Adjust").Nodes
                    .Add("TimeAdjust", "累计数据")
                    .Add("DataAdjust", "电压电流校准")
                End With

            Case _Language.Chinese_Fantizi '繁体
                TV.Nodes.Add("Config", "模塊配置")
                With TV.Nodes("Config").Nodes
                    .Add("Module", "模塊設置")
                    .Add("Gens", "發電")
                    .Add("Timer", "定時器設置")
                    .Add("Engine", "發動機設置")
                    .Add("Load", "負載設置")
                    .Add("Sensor", "模擬傳感器設置")
                    .Add("Input", "開關量輸入口設置")
                    .Add("Output", "繼電器輸出口設置")
                End With

                With TV.Nodes("Config").Nodes("Sensor").Nodes
                    .Add("TemperatureSensor", "溫度傳感器")
                    .Add("PressureSensor", "壓力傳感器")
                    .Add("LevelSensor", "燃油位傳感器")
                End With

                TV.Nodes.Add("Monitor", "模塊監控")
                With TV.Nodes("Monitor").Nodes
                    .Add("GenStatus", "發電機組狀態")
                End With

                TV.Nodes.Add("Adjust", "數據校準")
                With TV.Nodes("Adjust").Nodes
                    .Add("TimeAdjust", "累計數據")
                    .Add("DataAdjust", "電壓電流校準")
                End With

            Case Else
                TV.Nodes.Add("Config", "Module")
                With TV.Nodes("Config").Nodes
                    .Add("Module", "Module Settings")
                    .Add("Gens", "Generator")
                    .Add("Timer", "Timers")
                    .Add("Engine", "Engine")
                    .Add("Load", "Load")
                    .Add("Sensor", "Sensor")
                    .Add("Input", "Digital Inputs")
                    .Add("Output", "Relay Outputs")

                End With
                With TV.Nodes("Config").Nodes("Sensor").Nodes
                    .Add("TemperatureSensor", "Temperature Sensor")
                    .Add("PressureSensor", "Pressure Sensor")
                    .Add("LevelSensor", "Fuel Level Sensor")
                End With

                TV.Nodes.Add("Monitor", "Module Monitoring")
                With TV.Nodes("Monitor").Nodes
                    .Add("GenStatus", "Generator Status")
                End With

                TV.Nodes.Add("Adjust", "Module Calibrate")
                With TV.Nodes("Adjust").Nodes
                    .Add("TimeAdjust", "Accumulation")
                    .Add("DataAdjust", "Voltage/Current Calibration")
                End With
        End Select

        ' Selecting Nodes(0) picks the Config root, which TreeViewEvents maps to the same form as
        ' Module.
        TV.ExpandAll()
        TV.SelectedNode = TV.Nodes.Item(0)


    End Sub

    Public Overrides Sub TreeViewEvents(ByVal e As System.Windows.Forms.TreeViewEventArgs)

        ' The earlier form is closed before the Select runs. A node key that falls into Case Else
        ' therefore leaves no form open.
        If Not (fr Is Nothing) Then fr.Close()
        TopLable.Text = e.Node.Text
        Select Case e.Node.Name
            ' Each parent node opens the same form as one of its children. For example, Sensor and
            ' TemperatureSensor both open Frm_TemperatureSensor.
            Case "Config", "Module"
                fr = New Frm_Module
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
            Case "Monitor", "GenStatus"
                fr = New Frm_GenStatus

            Case "TimeAdjust", "Adjust"
                fr = New Frm_TimeAdjust
            Case "DataAdjust"
                fr = New Frm_Calibrate_VoltCurrent
            Case Else
                Exit Sub
        End Select
        If fr Is Nothing Then Exit Sub

        fr.Text = e.Node.Text
        fr.AutoScroll = True
        fr.AutoSize = True
        fr.AutoSizeMode = AutoSizeMode.GrowAndShrink
        ' The new form opens as a maximized MDI child without a control box, so the tree is the
        ' only way to switch pages.
        fr.MdiParent = Frm_MDI
        fr.ControlBox = False
        fr.WindowState = FormWindowState.Maximized
        fr.Show()

    End Sub
    Public Overrides Function SaveFile(ByVal FileName As String) As Boolean
        Dim iCount As Integer = 0, IffinishValue As Boolean = False

        ' Both guards return the default False without writing anything. The last four characters
        ' are compared case-insensitively: "a.HGM" has length 5, and Mid(…, 2, 4) gives ".HGM",
        ' which becomes ".hgm".
        If Len(FileName) < 5 Then Exit Function
        If LCase(Mid(FileName, Len(FileName) - 3, 4)) <> ".hgm" Then Exit Function
        ReadValueFlag = False
        ' LoadFile performs the same disable/enable toggle with ReadValueFlag True. Here it runs
        ' with the flag False.
        fr.Enabled = False
        fr.Enabled = True

        Dim xmlSettings As XmlWriterSettings = New XmlWriterSettings
        xmlSettings.Indent = True
        ' XmlWriter.Create throws if the path cannot be opened. SaveFile does not catch this, so
        ' the exception reaches the caller. ConvertConfigFile catches it and returns False.
        Using xmlWrite As XmlWriter = XmlWriter.Create(FileName, xmlSettings)
            xmlWrite.WriteStartElement("Controller")
            xmlWrite.WriteStartElement("Info")
            xmlWrite.WriteElementString("Version", Application.ProductVersion)
            xmlWrite.WriteElementString("ConName", ContrConfigName)
            ' The flag is stored as 1 or 0. LoadFile treats only a numeric value of 1 as True.
            xmlWrite.WriteElementString("IFWriteContrPassword", IIf(IFWriteContrPassword, 1, 0))
            xmlWrite.WriteEndElement()

            xmlWrite.WriteStartElement("Config")
            xmlWrite.WriteStartElement(BigConfig_1000.Name)
            iCount = 0
            For Each Conf As Config In BigConfig_1000.ConfigList
                ' Child elements are named N0001, N0002, … in list order. LoadBigConfig ignores
                ' these names and relies only on child order.
                iCount = iCount + 1 : xmlWrite.WriteStartElement("N" & Format(iCount, "0000")) : xmlWrite.WriteAttributeString("Value", Conf.IndataValue)
                xmlWrite.WriteEndElement()
            Next
            xmlWrite.WriteEndElement()

            xmlWrite.WriteStartElement(BigConfig_1106.Name)
            iCount = 0
            For Each Conf As Config In BigConfig_1106.ConfigList
                iCount = iCount + 1 : xmlWrite.WriteStartElement("N" & Format(iCount, "0000")) : xmlWrite.WriteAttributeString("Value", Conf.IndataValue)
                xmlWrite.WriteEndElement()
            Next
            xmlWrite.WriteEndElement()
            ' These two calls close Config and then Controller, so every element opened above is
            ' closed.
            xmlWrite.WriteEndElement() : xmlWrite.WriteEndElement()
            xmlWrite.Flush()

            IffinishValue = True
        End Using


        Return IffinishValue
    End Function

    Public Overrides Function LoadFile(ByVal FileName As String) As Boolean


        Dim xmlDoc As New XmlDocument
        ' With no resolver set, the document does not fetch external DTDs or entities while it
        ' loads.
        xmlDoc.XmlResolver = Nothing

        Try
            xmlDoc.Load(FileName)

            ' The first matching element anywhere in the document is used. If it is missing,
            ' xmlNode is Nothing and the next line throws, so LoadFile returns False before any
            ' table is touched. The stored Version and ConName values are not read back.
            Dim xmlNode As XmlNode = xmlDoc.SelectSingleNode("//" & "IFWriteContrPassword")
            IFWriteContrPassword = IIf(Val(xmlNode.InnerText) = 1, True, False)

            ' If a later step throws, values already copied into BigConfig_1000 stay changed even
            ' though LoadFile returns False.
            Call LoadBigConfig(BigConfig_1000, xmlDoc)
            Call LoadBigConfig(BigConfig_1106, xmlDoc)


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

    ''' <summary>
    ''' Copies Value attributes into ConfigList by position. A missing section is skipped silently.
    ''' Children beyond the list length are ignored, and a shorter section leaves the remaining
    ''' entries unchanged. Val returns 0 for non-numeric text, and a child without a Value attribute
    ''' throws.
    ''' </summary>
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
        ' The base cycle runs before the 1790N-specific cycle on every call.
        MyBase.Main_Cycle()
        Call WorkMain_1790N.Main_BigCycle()
    End Sub
    '将旧配置文件转换成新配置文件
    Public Overrides Function ConvertConfigFile(ByVal Filename As String, ByVal tempStr As String) As Boolean
        Try
            Dim i As Integer

            For i = 0 To BigConfig_1000.ConfigList.Count - 1
                ' Each value occupies 5 characters, starting at the 1-based position i*5+11. Item
                ' 0 reads characters 11–15 and item 1 reads 16–20. A slice past the end of tempStr
                ' is empty, so Val gives 0.
                BigConfig_1000.ConfigList.Item(i).IndataValue = Val(Mid(tempStr, i * 5 + 11, 5))
            Next i

            For i = 0 To BigConfig_1106.ConfigList.Count - 1
                ' The second table's offset is shifted by 106 slots, so its item 0 starts at
                ' (0+106)*5+11 = 541.
                BigConfig_1106.ConfigList.Item(i).IndataValue = Val(Mid(tempStr, (i + 106) * 5 + 11, 5))
            Next i

            ' Drops the last four characters of Filename. A name shorter than four characters
            ' throws here, and the method then returns False.
            Dim FileNamePrefix As String = Mid(Filename, 1, Filename.Length - 4)
            Dim JSOrderNum As Integer = 1
            ' Finds the first unused suffix. For example, "abc.txt" becomes "abc_1.hgm", or
            ' "abc_2.hgm" if "abc_1.hgm" already exists, so an existing file is never overwritten.
            While IO.File.Exists(FileNamePrefix & "_" & JSOrderNum & ".hgm")
                JSOrderNum = JSOrderNum + 1
            End While

            If SaveFile(FileNamePrefix & "_" & JSOrderNum & ".hgm") Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Return False
        End Try
    End Function
End Class
