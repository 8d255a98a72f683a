Imports NorleNix

''' <summary>
''' The HGM4010N/NC/CAN and HGM4020N/NC/CAN model. WorkMain_4000N derives from the 400N code, and
''' the module shares its configuration tables and pages (HGM400N): this class adds the
''' BigConfig_2060 block to them, the Mains node of the AMF model 4020N, and its own polling loop.
''' </summary>
Public Class HGM4000N
    Inherits HGM400N.HGM400N

    Sub New(ByVal _Name As String, Optional ByVal ifSetContrName As Boolean = True)
        MyBase.New(_Name, ifSetContrName)
        Define_4000N.SetInitvalue()
    End Sub

    Public Overrides Sub LoadTree(ByRef TV As TreeView)
        MyBase.LoadTree(TV)
        ' 4020N is the model with mains (as 420N is for 400N).
        If ContrConfigName = "HGM4020N/NC/CAN" Then
            Dim txt As String
            Select Case Language
                Case Common._Language.简体中文 : txt = "市电"
                Case Common._Language.繁體中文 : txt = "市電"
                Case Else : txt = "Mains"
            End Select
            TV.Nodes("Config").Nodes.Insert(1, "Mains", txt)
        End If
    End Sub

    ''' <summary>The three 400N blocks (HGM400N.SaveFile), then Config_2060 in the same form.</summary>
    Public Overrides Function SaveFile(ByVal FileName As String) As Boolean
        If Not MyBase.SaveFile(FileName) Then Return False
        Dim xmlDoc As New Xml.XmlDocument
        xmlDoc.XmlResolver = Nothing
        xmlDoc.Load(FileName)
        Dim config As Xml.XmlNode = xmlDoc.SelectSingleNode("//Config")
        Dim table As Xml.XmlElement = xmlDoc.CreateElement(BigConfig_2060.Name)
        Dim constNum As Integer = 0
        For Each constStr As Config In BigConfig_2060.ConfigList
            constNum += 1
            Dim n As Xml.XmlElement = xmlDoc.CreateElement("N" & Format(constNum, "0000"))
            n.SetAttribute("Value", constStr.IndataValue)
            table.AppendChild(n)
        Next
        config.AppendChild(table)
        xmlDoc.Save(FileName)
        Return True
    End Function

    ''' <summary>The three 400N blocks (HGM400N.LoadFile), then Config_2060 by position if the file has it.</summary>
    Public Overrides Function LoadFile(ByVal FileName As String) As Boolean
        If Not MyBase.LoadFile(FileName) Then Return False
        Try
            Dim xmlDoc As New Xml.XmlDocument
            xmlDoc.XmlResolver = Nothing
            xmlDoc.Load(FileName)
            Dim constXNode = xmlDoc.SelectSingleNode("//" & BigConfig_2060.Name)
            If constXNode Is Nothing Then Return True
            Dim constNum As Integer = 0
            For Each siblings As Xml.XmlNode In constXNode.ChildNodes
                If constNum > BigConfig_2060.ConfigList.Count - 1 Then Exit For
                BigConfig_2060.ConfigList(constNum).IndataValue = Val(siblings.Attributes("Value").Value)
                constNum += 1
            Next
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' 主程序循环: the 4000N module cycle in place of 400N's (Common's own cycle is empty).
    ''' </summary>
    Public Overrides Sub Main_Cycle()
        WorkMain_4000N.Main_BigCycle()
    End Sub

End Class
