''' <summary>
''' Layout entry and press handling of a condition node: MiddleTreeToLadder
''' lays out the whole rung that value belongs to in its panel (grid places by RecuTreeToL, filler
''' lines and bars of the OR groups, then the output coils); a press on a contact selects it and
''' marks where a drag starts.
''' </summary>
Partial Public Class PLC_Condition_Node

    ''' <summary>The register a parameter condition compares (HGM9400N's conditions).</summary>
    Public Property Parameter_Address As UShort

    Public Sub MiddleTreeToLadder(ByVal value As PLC_Condition_Node, ByVal PS As Control)
        Dim PNL As Panel = TryCast(PS, Panel)
        If PNL Is Nothing OrElse value Is Nothing Then Exit Sub
        Dim Info As PLC_Information = PLC_Information.FindInfoClass(PNL)
        If Info Is Nothing Then Exit Sub
        Dim Root As PLC_Condition_Node = value.RootNode
        PNL.SuspendLayout()
        Try
            ' Fillers and bars are rebuilt on every layout.
            For Each L As PLC_Condition_Node In Info.HorizontalLineList
                PNL.Controls.Remove(L)
                L.Dispose()
            Next
            Info.HorizontalLineList.Clear()
            For Each L As Label In Info.VerticalLineList
                PNL.Controls.Remove(L)
                L.Dispose()
            Next
            Info.VerticalLineList.Clear()
            SetInfoClass(Root, Info)
            Root.X0 = 0
            Root.Y0 = 0
            If Root.NodeType = Enum_NodeType.Leaf Then
                If Not PNL.Controls.Contains(Root) Then PNL.Controls.Add(Root)
                Root.Location = New Point(CInt(tempPY), 0)
                Root.NodeDisplayType = Enum_NodeDisplayType.Display_Last
                Root.XMaxNums = 1
                Root.YMaxNums = 1
                Root.BringToFront()
            Else
                Root.RecuTreeToL(Root, PNL)
            End If
            Info.CreateOUTLadder()
        Finally
            PNL.ResumeLayout()
        End Try
    End Sub

    Private Shared Sub SetInfoClass(ByVal Node As PLC_Condition_Node, ByVal Info As PLC_Information)
        Node.PLC_InfoClass = Info
        For Each SubNode As PLC_Condition_Node In Node.PCNodeList
            SetInfoClass(SubNode, Info)
        Next
    End Sub

    Private Sub Pic2_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        If CurrentNode IsNot Nothing AndAlso CurrentNode IsNot Me Then CurrentNode.SetNodeColor(Enum_NodeColor.Blank)
        CurrentNode = Me
        SetNodeColor(Enum_NodeColor.Red)
        Dim DragSize As Size = SystemInformation.DragSize
        dragBoxFromMouseDown = New Rectangle(New Point(e.X - DragSize.Width \ 2, e.Y - DragSize.Height \ 2), DragSize)
    End Sub
End Class
