''' <summary>
''' Press and drop handling of an output coil: a press selects the coil and
''' marks where a drag starts; a drop ends the drag the coil's DragEnter began (a moved coil leaves
''' its old place, the preview stays), or, for a contact, adds a rung beside this one.
''' </summary>
Partial Public Class PLC_OUT_Node

    Private Sub Pic1_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        If CurrentOUT IsNot Nothing AndAlso CurrentOUT <> Me Then CurrentOUT.SetNodeColor(Enum_NodeColor.Blank)
        CurrentOUT = Me
        SetNodeColor(Enum_NodeColor.Red)
        Dim DragSize As Size = SystemInformation.DragSize
        dragBoxFromMouseDown = New Rectangle(New Point(e.X - DragSize.Width \ 2, e.Y - DragSize.Height \ 2), DragSize)
    End Sub

    Private Sub Pic1_DragDrop(ByVal sender As Object, ByVal e As DragEventArgs)
        If e.Data.GetDataPresent(GetType(PLC_OUT_Node)) Then
            Dim Dropped As PLC_OUT_Node = CType(e.Data.GetData(GetType(PLC_OUT_Node)), PLC_OUT_Node)
            If DragNode = Nothing Then Exit Sub
            If e.Effect = DragDropEffects.Move Then
                ' The preview is a copy; the dragged coil leaves its old place.
                If Dropped <> DragNode Then
                    Dropped.DeleteMyself()
                    Dropped.Dispose()
                End If
            Else
                Frm_PLC_OUT.EditNode = DragNode
                Frm_PLC_OUT.ShowDialog()
                If Frm_PLC_OUT.DialogResult <> DialogResult.OK Then
                    DragNode.DeleteMyself()
                    DragNode.Dispose()
                    DragNode = Nothing
                End If
                Frm_PLC_OUT.Close()
            End If
            If DragNode <> Nothing Then
                DragNode.SetNodeColor(Enum_NodeColor.Red)
                CurrentOUT = DragNode
            End If
            DragNode = Nothing
        ElseIf e.Data.GetDataPresent(GetType(PLC_Condition_Node)) Then
            Dim Editor As Frm_PLC = TryCast(FindForm(), Frm_PLC)
            If Editor IsNot Nothing Then Editor.DropBeside(Parent, e)
        End If
    End Sub
End Class
