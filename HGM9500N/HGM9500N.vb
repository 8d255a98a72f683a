Imports NorleNix

''' <summary>
''' Model HGM9510N/HGM9520N, created by FrmMain (model menu, OpenFile, Load, SetContrClass).
''' The tree opens the
''' switch, output and output-delay pages of this part and a plain parameter page for each other
''' block; SaveFile/LoadFile keep the blocks in a .hgm XML file; Main_Cycle runs WorkMain_9500N.
''' </summary>
Public Class HGM9500N
    Inherits Common

    ''' <summary>
    ''' ifSetContrName False keeps the current ContrConfigName and changes only the monitor name.
    ''' SetInitvalue runs before the PLC buffer is allocated.
    ''' </summary>
    Public Sub New(ByVal _Name As String, Optional ByVal ifSetContrName As Boolean = True)
        If ifSetContrName Then ContrConfigName = _Name
        ContrMonitorName = _Name
        Initvalue_9500N.SetInitvalue()
        ' New Byte(439) allocates 440 elements, indexes 0 to 439. SaveFile writes each one as
        ' N0000 to N0439, and LoadFile fills no more than this length.
        PLC_CommRT_Data = New Byte(439) {}
    End Sub

    ''' <summary>
    ''' Rebuilds the tree for Language; the keys are the same in every language.
    ''' </summary>
    Public Overrides Sub LoadTree(ByRef TV As TreeView)
        Dim T() As String
        ' All three arrays hold 15 labels in the same order, so each T(n) below gets the same
        ' meaning whatever the language. A new node needs a label at the same index in every
        ' array.
        Select Case Language
            Case _Language.简体中文
                T = New String() {"模块配置", "模块设置", "市电设置", "定时器设置", "发动机设置", "发电机设置", "负载设置", "开关设置", "起动设置", "传感器设置", "输入口设置", "输出口设置", "输出口选项", "自定义时间段输出", "PLC通讯变量"}
            Case _Language.繁体中文
                T = New String() {"模塊配置", "模塊設置", "市電設置", "定時器設置", "發動機設置", "發電機設置", "負載設置", "開關設置", "起動設置", "傳感器設置", "輸入口設置", "輸出口設置", "輸出口選項", "自定義時間段輸出", "PLC通訊變量"}
            Case Else
                T = New String() {"Module Config", "Module", "Mains", "Timers", "Engine", "Generator", "Load", "Switch", "Start", "Sensors", "Inputs", "Outputs", "Output Options", "Custom Period Output", "PLC Comm Variables"}
        End Select
        TV.Nodes.Clear()
        TV.BeginUpdate()
        ' The keys are what TreeViewEvents matches on; the labels are only for display.
        TV.Nodes.Add("Config", T(0))
        With TV.Nodes("Config").Nodes
            .Add("Module", T(1))
            .Add("Mains", T(2))
            .Add("Timer", T(3))
            .Add("Engine", T(4))
            .Add("Gens", T(5))
            .Add("Load", T(6))
            .Add("Switch", T(7))
            .Add("Start", T(8))
            .Add("Sensor", T(9))
            .Add("Input", T(10))
            .Add("Output", T(11))
            With TV.Nodes("Config").Nodes("Output").Nodes
                .Add("OutputOptions", T(12))
                ' Produces the keys Output1 to Output6, labelled with T(13) plus the number, for
                ' example "Custom Period Output3".
                For i As Integer = 1 To 6
                    .Add("Output" & i, T(13) & i)
                Next
            End With
            .Add("PLC_CommRT", T(14))
        End With
        TV.EndUpdate()
        TV.Nodes(0).Expand()
        ' After the rebuild, the Module node under the root is the selected node.
        TV.SelectedNode = TV.Nodes(0).Nodes(0)
    End Sub

    ''' <summary>
    ''' Opens the page of the node as a maximised MDI child; only one page is open at a time.
    ''' </summary>
    Public Overrides Sub TreeViewEvents(ByVal e As System.Windows.Forms.TreeViewEventArgs)
        ' fr is also used by SaveFile and LoadFile to push values to or from the open page, so it
        ' must always point at the page on screen.
        If fr IsNot Nothing Then fr.Close()
        ' The label is set before the match, so an unknown key still changes the label and leaves
        ' no page open after the close above.
        TopLable.Text = e.Node.Text
        Select Case e.Node.Name
            Case "Config", "Module" : fr = New Frm_ConfigPage(BigConfig_Module)
            Case "Mains" : fr = New Frm_ConfigPage(BigConfig_Mains)
            Case "Timer" : fr = New Frm_ConfigPage(BigConfig_Timer)
            Case "Engine" : fr = New Frm_ConfigPage(BigConfig_Engine)
            Case "Gens" : fr = New Frm_ConfigPage(BigConfig_Gen)
            Case "Load" : fr = New Frm_ConfigPage(BigConfig_Load)
            Case "Switch" : fr = New Frm_Switch
            Case "Start" : fr = New Frm_ConfigPage(BigConfig_Start)
            Case "Sensor" : fr = New Frm_ConfigPage(BigConfig_Sensor)
            Case "Input" : fr = New Frm_ConfigPage(BigConfig_Input)
            Case "Output", "OutputOptions" : fr = New Frm_Output
            Case "Output1", "Output2", "Output3", "Output4", "Output5", "Output6"
                ' Both values are cleared through the class name before the new page is built, so
                ' it starts without the previous output's settings.
                Frm_Out_Delay_User.OutputConfig = Nothing
                Frm_Out_Delay_User.ReadValueFlagOf = Nothing
                Dim fr1 As New Frm_Out_Delay_User
                ' The shared page learns its output number from Label16.
                fr1.Label16.Text = Mid(e.Node.Name, 7)
                fr = fr1
            Case "PLC_CommRT" : fr = New Frm_PLC_CommRT
            Case Else : Exit Sub
        End Select
        ' Each page gets the node text as its caption and is hosted maximised inside Frm_MDI.
        fr.Text = e.Node.Text
        fr.MdiParent = Frm_MDI
        fr.WindowState = FormWindowState.Maximized
        fr.Show()
    End Sub

    Public Overrides Function SaveFile(ByVal FileName As String) As Boolean
        ' The extension check ignores case, so "A.HGM" passes. Any other name returns False and
        ' nothing is written.
        If LCase(Microsoft.VisualBasic.Right(FileName, 4)) <> ".hgm" Then Return False
        ' Disabling and enabling the open page stores its edits (ReadValueFlag False).
        ReadValueFlag = False
        If fr IsNot Nothing Then
            fr.Enabled = False
            fr.Enabled = True
        End If
        Dim WriterSettings As New System.Xml.XmlWriterSettings
        WriterSettings.Indent = True
        ' Using closes the file even if writing fails. Exceptions are not caught here and reach
        ' the caller.
        Using writer As System.Xml.XmlWriter = System.Xml.XmlWriter.Create(FileName, WriterSettings)
            writer.WriteStartElement("Controller")
            writer.WriteStartElement("Info")
            writer.WriteElementString("Version", Application.ProductVersion)
            writer.WriteElementString("ConName", ContrConfigName)
            writer.WriteEndElement()
            writer.WriteStartElement("Config")
            ' Each block becomes an element named by BigC.Name, with one child per Config in
            ' ConfigList order. LoadFile reads the children by position, so the order is what ties
            ' a value to its Config.
            For Each BigC As BigConfig In AllBigConfig()
                writer.WriteStartElement(BigC.Name)
                Dim I As Integer = 0
                For Each C As Config In BigC.ConfigList
                    I += 1
                    ' Format "0000" pads the counter: I = 12 gives "N0012". Config children start
                    ' at N0001.
                    writer.WriteStartElement("N" + Format$(I, "0000"))
                    writer.WriteAttributeString("Value", C.IndataValue)
                    writer.WriteEndElement()
                Next
                writer.WriteEndElement()
            Next
            writer.WriteStartElement("PLC")
            writer.WriteStartElement("CommRT")
            ' CommRT children start at N0000, unlike the config blocks.
            For I As Integer = 0 To PLC_CommRT_Data.Length - 1
                writer.WriteStartElement("N" + Format$(I, "0000"))
                writer.WriteAttributeString("Value", PLC_CommRT_Data(I))
                writer.WriteEndElement()
            Next
            ' These four calls close CommRT, PLC, Config and Controller, in that order.
            writer.WriteEndElement()
            writer.WriteEndElement()
            writer.WriteEndElement()
            writer.WriteEndElement()
            writer.Flush()
        End Using
        Return True
    End Function

    ''' <summary>
    ''' Any exception returns False, such as a missing file, bad XML or a child without a Value
    ''' attribute. Values assigned before the failure stay changed.
    ''' </summary>
    Public Overrides Function LoadFile(ByVal FileName As String) As Boolean
        Try
            Dim xmlDoc As New System.Xml.XmlDocument
            xmlDoc.Load(FileName)
            Dim ConName As System.Xml.XmlNode = xmlDoc.SelectSingleNode("//Info/ConName")
            ' Only the two accepted controller names load. A missing Info/ConName also rejects the
            ' file before any value changes.
            If ConName Is Nothing OrElse (ConName.InnerText <> "HGM9510N" And ConName.InnerText <> "HGM9520N") Then Return False
            For Each BigC As BigConfig In AllBigConfig()
                ' "//" finds the first element with this name anywhere in the document. A missing
                ' block leaves its values unchanged.
                Dim xmlNode As System.Xml.XmlNode = xmlDoc.SelectSingleNode("//" + BigC.Name)
                If xmlNode Is Nothing Then Continue For
                Dim I As Integer = 0
                For Each Cnode As System.Xml.XmlNode In xmlNode.ChildNodes
                    ' Extra children are ignored. Too few children leave the remaining Configs at
                    ' their old values.
                    If I > BigC.ConfigList.Count - 1 Then Exit For
                    ' Val reads the leading number of the text: "12abc" gives 12 and non-numeric
                    ' text gives 0.
                    BigC.ConfigList(I).IndataValue = Val(Cnode.Attributes("Value").Value)
                    I += 1
                Next
            Next
            Dim CommRT As System.Xml.XmlNode = xmlDoc.SelectSingleNode("//PLC/CommRT")
            If CommRT IsNot Nothing Then
                Dim I As Integer = 0
                For Each Cnode As System.Xml.XmlNode In CommRT.ChildNodes
                    If I > PLC_CommRT_Data.Length - 1 Then Exit For
                    ' Val returns a Double that is converted to Byte here. A value outside 0 to
                    ' 255 throws, which ends the load with False.
                    PLC_CommRT_Data(I) = Val(Cnode.Attributes("Value").Value)
                    I += 1
                Next
            End If
            ' The open page shows the loaded values.
            ReadValueFlag = True
            If fr IsNot Nothing Then
                fr.Enabled = False
                fr.Enabled = True
            End If
            ' Reset so that later toggles of the page store its edits again, as SaveFile expects.
            ReadValueFlag = False
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Overrides Sub Main_Cycle()
        ' The shared base cycle runs first, then the model-specific cycle.
        MyBase.Main_Cycle()
        WorkMain_9500N.Main_BigCycle()
    End Sub
End Class
