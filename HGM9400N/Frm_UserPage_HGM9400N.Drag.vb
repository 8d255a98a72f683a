' Packs the user-page layout into UserPageData and lets rows be dragged from the node tree onto
' pages. DataToArray walks the page controls in panel order and gives each page five consecutive
' entries, so panel order becomes table order. TreeView1_ItemDrag wraps a tree node in a new
' DefineRow_HGM9400N and offers it as a copy. DragEnter accepts only that type, and
' QueryContinueDrag cancels the drag once the pointer leaves the form. MouseUp clears
' dragBoxFromMouseDown, which ItemDrag requires to be set.
Partial Public Class Frm_UserPage_HGM9400N
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each child of FLP must be a DefinePage_HGM9400N, because For Each casts every control to
    ''' that type. A page of any type other than the three handled writes nothing and does not
    ''' advance aIndex.
    ''' </summary>
    Public Sub DataToArray(ByRef FLP As FlowLayoutPanel)
        Dim aControl As DefinePage_HGM9400N
        Dim FullRow As Boolean

        ' Clearing first leaves zeros in the four entries after each full-page marker and in every
        ' slot past the last page.
        Array.Clear(UserPageDefine_HGM9400N.UserPageData, 0, UserPageDefine_HGM9400N.UserPageData.Length)
        Dim b0, b1 As UInt16
        Dim aIndex As Integer = 0 ' 数组下标
        Dim aRowIndex As Integer = 0 ' 控件下标

        FullRow = False ' 标记本行是否含有全行
        For Each aControl In FLP.Controls

            If aControl.PageType = Enum_PageType.FullPage_Alarm Then
                ' Full-page markers carry their code in the high byte and zero in the low byte;
                ' the remaining four entries of the slot stay zero.
                UserPageDefine_HGM9400N.UserPageData(aIndex) = &HFF00&
                aIndex += 5
            ElseIf aControl.PageType = Enum_PageType.FullPage_UserPage Then
                UserPageDefine_HGM9400N.UserPageData(aIndex) = &HFE00&
                aIndex += 5
            ElseIf aControl.PageType = Enum_PageType.NormalPage Then
                aRowIndex = 0
                Do
                    b0 = 0
                    b1 = 0
                    FullRow = False '本行不含有全行
                    If aControl.TableLayoutPanel1.GetControlFromPosition(0, aRowIndex) Is Nothing Then
                        b0 = 0
                    Else
                        With DirectCast(aControl.TableLayoutPanel1.GetControlFromPosition(0, aRowIndex), DefineRow_HGM9400N)

                            b0 = .NodeIndex
                            Select Case .NodeType '=全行模式，第2个控件有效
                                ' A full-row node in column 0 fills the whole row, so column 1 is
                                ' not read and b1 stays 0.
                                Case UserPageEnum_NodeType.FullRow_Str, UserPageEnum_NodeType.FullRow_Icon, UserPageEnum_NodeType.FullRow_Value '=全行模式，组合两个节点值记录下来
                                    FullRow = True ' 标记本行含有全行
                                Case Else
                            End Select
                        End With
                    End If
                    If FullRow = False Then
                        If aControl.TableLayoutPanel1.GetControlFromPosition(1, aRowIndex) Is Nothing Then
                            b1 = 0
                        Else
                            With DirectCast(aControl.TableLayoutPanel1.GetControlFromPosition(1, aRowIndex), DefineRow_HGM9400N)

                                b1 = .NodeIndex

                            End With

                        End If
                    Else
                        '全行模式，显示一行，仅有一个block
                    End If
                    ' Column 0's NodeIndex goes in the high byte and column 1's in the low byte;
                    ' NodeIndex 3 and 7 give 3*256+7 = 775, i.e. &H0307. An empty cell contributes
                    ' 0.
                    UserPageDefine_HGM9400N.UserPageData(aIndex) = b0 * 256 + b1
                    aIndex += 1
                    ' Rows 0 through 4 are read, so each normal page writes exactly five entries.
                    aRowIndex += 1
                Loop While aRowIndex <= 4
            End If
        Next
    End Sub

    Private Sub FlowLayoutPanel1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles FlowLayoutPanel1.MouseEnter
        ' The selected page's and row's buttons are hidden whenever the pointer crosses the panel
        ' edge, entering or leaving.
        If Not UserPageDefine_HGM9400N.CurrentPage Is Nothing Then UserPageDefine_HGM9400N.CurrentPage.SetButtonVisible(False)
        If Not UserPageDefine_HGM9400N.CurrentRow Is Nothing Then UserPageDefine_HGM9400N.CurrentRow.SetButtonVisible(False)
    End Sub

    Private Sub FlowLayoutPanel1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles FlowLayoutPanel1.MouseLeave
        If Not UserPageDefine_HGM9400N.CurrentPage Is Nothing Then UserPageDefine_HGM9400N.CurrentPage.SetButtonVisible(False)
        If Not UserPageDefine_HGM9400N.CurrentRow Is Nothing Then UserPageDefine_HGM9400N.CurrentRow.SetButtonVisible(False)
    End Sub

    Private Sub TreeView1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TreeView1.DragEnter
        ' Only a DefineRow_HGM9400N payload, as built in ItemDrag, is accepted; Copy wins when the
        ' source allows both Copy and Move.
        If Not e.Data.GetDataPresent(GetType(DefineRow_HGM9400N)) Then
            e.Effect = DragDropEffects.None
        Else
            If (e.AllowedEffect And DragDropEffects.Copy) = DragDropEffects.Copy Then
                e.Effect = DragDropEffects.Copy
            ElseIf (e.AllowedEffect And DragDropEffects.Move) = DragDropEffects.Move Then
                e.Effect = DragDropEffects.Move
            Else
                e.Effect = DragDropEffects.None
            End If
        End If
    End Sub

    Private Sub TreeView1_ItemDrag(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ItemDragEventArgs) Handles TreeView1.ItemDrag

        'Set the drag node and initiate the DragDrop 
        If Not e.Item.GetType Is GetType(TreeNode) Then Exit Sub ' 只能拖树节点
        If (e.Button And MouseButtons.Left) = MouseButtons.Left AndAlso dragBoxFromMouseDown <> Rectangle.Empty Then

            ' The Finally block runs even though the Try exits at once, so the drag code below
            ' still executes on every qualifying ItemDrag.
            Try
                Exit Sub
            Catch
            Finally
                screenOffset = SystemInformation.WorkingArea.Location

                Dim a1 = DirectCast(e.Item, System.Windows.Forms.TreeNode)
                ' Nodes tagged NoDragMove cannot be dragged; any other tag becomes the new row's
                ' node type.
                If a1.Tag <> UserPageEnum_NodeType.NoDragMove Then
                    Dim aRow As New DefineRow_HGM9400N(CType(a1.Tag, UserPageEnum_NodeType))
                    aRow.DispalyText = a1.Text
                    ' Val reads the leading number of the node's Name, so "12" gives NodeIndex 12
                    ' and a name without a leading number gives 0.
                    aRow.NodeIndex = Val(a1.Name)
                    aRow.PictureBox1.Image = Me.ImageList1.Images(a1.ImageIndex)
                    SetStatusRow(aRow)

                    Dim dragDropEffect As DragDropEffects
                    ' DoDragDrop blocks until the drop ends and returns None if QueryContinueDrag
                    ' cancels it.
                    dragDropEffect = DoDragDrop(aRow, DragDropEffects.Copy)
                    If dragDropEffect = DragDropEffects.None Then
                    End If
                End If
            End Try
        End If

    End Sub


    Private Sub TreeView1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TreeView1.MouseMove

    End Sub

    Private Sub TreeView1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TreeView1.MouseUp
        ' With the rectangle empty, ItemDrag ignores further drags until it is set again.
        dragBoxFromMouseDown = Rectangle.Empty
    End Sub

    Private Sub TreeView1_QueryContinueDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.QueryContinueDragEventArgs) Handles TreeView1.QueryContinueDrag
        Dim theForm As Form = TreeView1.FindForm()
        Dim a As Point = Control.MousePosition
        ' Cancel the drag if the mouse moves off the form. The screenOffset
        ' takes into account any desktop bands that may be at the top or left
        ' side of the screen.
        If ((a.X - screenOffset.X) < theForm.DesktopBounds.Left Or _
            (MousePosition.X - screenOffset.X) > theForm.DesktopBounds.Right Or _
            (MousePosition.Y - screenOffset.Y) < theForm.DesktopBounds.Top Or _
            (MousePosition.Y - screenOffset.Y) > theForm.DesktopBounds.Bottom) Then

            e.Action = DragAction.Cancel
        End If
    End Sub

End Class
