''' <summary>
''' The press on the item tree: it selects the item and marks the drag box
''' that TreeView1_ItemDrag needs before it starts a drag (MouseUp clears it).
''' </summary>
Partial Public Class Frm_UserPage_HGM9400N
    Private Sub TreeView1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TreeView1.MouseDown
        Dim Node As TreeNode = TreeView1.GetNodeAt(e.X, e.Y)
        If Node IsNot Nothing Then TreeView1.SelectedNode = Node
        Dim DragSize As Size = SystemInformation.DragSize
        dragBoxFromMouseDown = New Rectangle(New Point(e.X - DragSize.Width \ 2, e.Y - DragSize.Height \ 2), DragSize)
    End Sub
End Class
