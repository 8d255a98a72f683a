' Flattens the designed user pages into a numeric array, and lets tree nodes be dragged onto the
' page designer as new row controls. DataToArray walks the page panel in display order and writes
' five slots per page into the shared UserPageDefine_HGM7100N.UserPageData. The tree's MouseDown,
' ItemDrag and MouseUp handlers share dragBoxFromMouseDown, so a drag starts only after a left
' press that has not yet been released. ItemDrag records screenOffset, which QueryContinueDrag
' then uses to cancel a drag that leaves the form. The flow panel's mouse handlers hide the
' buttons of the current page and row held in the same shared class.
Imports System.Windows.Forms
Imports System.Drawing

Partial Public Class Frm_UserPage_HGM7100N
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clearing the array first means any slot not written below reads as zero, including the four
    ''' trailing slots of each full page.
    ''' </summary>
    Public Sub DataToArray(ByRef FLP As FlowLayoutPanel)
        Array.Clear(UserPageDefine_HGM7100N.UserPageData, 0, UserPageDefine_HGM7100N.UserPageData.Length)
        Dim Leftnodeindex As UShort
        Dim Rightnodeindex As UShort
        Dim index As Integer = 0
        Dim rownum As Integer = 0
        Dim IsFullRow As Boolean = False
        For Each page As DefinePage_HGM7100N In FLP.Controls
            If page.PageType = Enum_PageType.FullPage_Alarm Then
                ' A full alarm page is marked by &HFF00 in its first slot and takes the same five
                ' slots as a normal page.
                UserPageDefine_HGM7100N.UserPageData(index) = &HFF00
                index += 5
            ElseIf page.PageType = Enum_PageType.FullPage_UserPage Then
                UserPageDefine_HGM7100N.UserPageData(index) = &HFE00
                index += 5
            ElseIf page.PageType = Enum_PageType.NormalPage Then
                ' Each normal page yields exactly five values, one per table row, whatever the
                ' table holds; pages of any other type write nothing and do not advance index.
                rownum = 0
                Do
                    Leftnodeindex = 0
                    Rightnodeindex = 0
                    IsFullRow = False
                    If page.TableLayoutPanel1.GetControlFromPosition(0, rownum) Is Nothing Then
                        Leftnodeindex = 0
                    Else
                        Dim tmprow As DefineRow_HGM7100N = page.TableLayoutPanel1.GetControlFromPosition(0, rownum)
                        Leftnodeindex = tmprow.NodeIndex
                        ' A full-row node spans both columns, so the right cell is not read and
                        ' stays zero.
                        Select Case tmprow.NodeType
                            Case Enum_NodeType.FullRow_Str
                                IsFullRow = True
                            Case Enum_NodeType.FullRow_Icon
                                IsFullRow = True
                            Case Enum_NodeType.FullRow_Value
                                IsFullRow = True
                        End Select
                    End If
                    If IsFullRow = False Then
                        If page.TableLayoutPanel1.GetControlFromPosition(1, rownum) Is Nothing Then
                            Rightnodeindex = 0
                        Else
                            Dim tmprow As DefineRow_HGM7100N = page.TableLayoutPanel1.GetControlFromPosition(1, rownum)
                            Rightnodeindex = tmprow.NodeIndex
                        End If
                    End If
                    ' The left node index goes in the high byte and the right one in the low byte:
                    ' left 3 and right 7 give 3*256+7 = 775 (&H0307), and an empty cell
                    ' contributes 0.
                    UserPageDefine_HGM7100N.UserPageData(index) = Leftnodeindex * 256 + Rightnodeindex
                    index += 1
                    rownum += 1
                Loop Until rownum >= 5
            End If
        Next
    End Sub

    Private Sub FlowLayoutPanel1_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles FlowLayoutPanel1.MouseEnter
        ' The page and row held in the shared class lose their buttons whenever the pointer enters
        ' or leaves the panel itself.
        If UserPageDefine_HGM7100N.CurrentPage IsNot Nothing Then UserPageDefine_HGM7100N.CurrentPage.SetButtonVisible(False)
        If UserPageDefine_HGM7100N.CurrentRow IsNot Nothing Then UserPageDefine_HGM7100N.CurrentRow.SetButtonVisible(False)
    End Sub

    Private Sub FlowLayoutPanel1_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles FlowLayoutPanel1.MouseLeave
        If UserPageDefine_HGM7100N.CurrentPage IsNot Nothing Then UserPageDefine_HGM7100N.CurrentPage.SetButtonVisible(False)
        If UserPageDefine_HGM7100N.CurrentRow IsNot Nothing Then UserPageDefine_HGM7100N.CurrentRow.SetButtonVisible(False)
    End Sub
    Private Sub TreeView1_DragEnter(ByVal sender As Object, ByVal e As DragEventArgs) Handles TreeView1.DragEnter
        ' Only row controls are accepted, and Copy is preferred over Move when the source allows
        ' both.
        If (Not e.Data.GetDataPresent(GetType(DefineRow_HGM7100N))) Then
            e.Effect = DragDropEffects.None
        ElseIf (e.AllowedEffect And DragDropEffects.Copy) = DragDropEffects.Copy Then
            e.Effect = DragDropEffects.Copy
        ElseIf (e.AllowedEffect And DragDropEffects.Move) = DragDropEffects.Move Then
            e.Effect = DragDropEffects.Move
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub
    Private Sub TreeView1_ItemDrag(ByVal sender As Object, ByVal e As ItemDragEventArgs) Handles TreeView1.ItemDrag
        If e.Item.GetType IsNot GetType(TreeNode) Then Exit Sub
        ' The drag box is non-empty only between a MouseDown and the next MouseUp in the tree.
        If (e.Button And MouseButtons.Left) = MouseButtons.Left AndAlso dragBoxFromMouseDown <> Rectangle.Empty Then
            Try
            Catch
            Finally
                ' Stored for QueryContinueDrag, which subtracts it from the cursor position before
                ' comparing with the form bounds.
                screenOffset = SystemInformation.WorkingArea.Location
                Dim tmpnode As TreeNode = e.Item
                Dim tmprow As DefineRow_HGM7100N

                ' Nodes tagged NoDragMove cannot be dragged. For other nodes, the tag is the node
                ' type the new row is built with, and Val turns the node name into its node index,
                ' so a non-numeric name yields 0.
                If tmpnode.Tag <> Enum_NodeType.NoDragMove Then
                    tmprow = New DefineRow_HGM7100N(tmpnode.Tag)
                    tmprow.DispalyText = tmpnode.Text
                    tmprow.NodeIndex = Val(tmpnode.Name)
                    tmprow.PictureBox1.Image = ImageList1.Images(tmpnode.ImageIndex)
                    SetStatusRow(tmprow)
                    ' DoDragDrop blocks until the drop completes or is cancelled, and it offers
                    ' only Copy.
                    Dim dde As DragDropEffects = Me.DoDragDrop(tmprow, DragDropEffects.Copy)
                    If dde = DragDropEffects.None Then
                    End If
                End If
            End Try
        End If
    End Sub
    Private Sub TreeView1_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles TreeView1.MouseDown
        ' Sets the box ItemDrag waits for: the system drag size centred on the press point.
        Dim DragSize As Size = SystemInformation.DragSize
        dragBoxFromMouseDown = New Rectangle(New Point(e.X - DragSize.Width \ 2, e.Y - DragSize.Height \ 2), DragSize)
    End Sub
    Private Sub TreeView1_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles TreeView1.MouseMove
    End Sub
    Private Sub TreeView1_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles TreeView1.MouseUp
        ' Clearing the box stops a later ItemDrag from starting without a fresh press.
        dragBoxFromMouseDown = Rectangle.Empty
    End Sub
    Private Sub TreeView1_QueryContinueDrag(ByVal sender As Object, ByVal e As QueryContinueDragEventArgs) Handles TreeView1.QueryContinueDrag
        Dim MainForm As Form = TreeView1.FindForm()
        Dim b As Point = Control.MousePosition
        ' With the working area at (0,0) the offset is zero; with a 40-pixel top taskbar it is
        ' (0,40), so a cursor at y=100 is tested as y=60 against the form's top.
        If (b.X - screenOffset.X < MainForm.DesktopBounds.Left) Or
            (Control.MousePosition.X - screenOffset.X > MainForm.DesktopBounds.Right) Or
            (Control.MousePosition.Y - screenOffset.Y < MainForm.DesktopBounds.Top) Or
            (Control.MousePosition.Y - screenOffset.Y > MainForm.DesktopBounds.Bottom) Then
            ' Cancelling ends the DoDragDrop call started in ItemDrag without a drop.
            e.Action = DragAction.Cancel
        End If
    End Sub
End Class
