' Edits the layout of user display pages, stored as 16-bit words in
' UserPageDefine_HGM9800N.UserPageData, using a tree of draggable items and a flow panel of page
' controls. ReadValue decodes the words into DefinePage_HGM9800N pages holding DefineRow_HGM9800N
' rows and replaces the panel's contents. DataToArray encodes the panel back into the same words,
' five per page, with one node index in each byte. Dragging a tree node packs a new row as the
' drag data; the drag handlers accept only that type and cancel once the cursor leaves the form.
' The current page and row, shared through UserPageDefine_HGM9800N, have their buttons hidden when
' the mouse enters or leaves the panel.
Partial Public Class Frm_UserPage_HGM9800N
    Inherits System.Windows.Forms.Form

    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList

    ''' <summary>
    ''' Gate for starting a drag from the tree: ItemDrag goes on only while this is not
    ''' Rectangle.Empty, and MouseUp resets it to empty.
    ''' </summary>
    Private dragBoxFromMouseDown As Rectangle
    ''' <summary>
    ''' Origin of the screen working area, taken when a drag starts; QueryContinueDrag subtracts it
    ''' from the cursor position before comparing with the form bounds.
    ''' </summary>
    Private screenOffset As Point

    ''' <summary>
    ''' Rebuilds the panel from UserPageData, read as up to 12 pages of five words each (indexes 0
    ''' to 59). In each word the high byte is the node index for column 0 and the low byte is the
    ''' one for column 1, with zero meaning empty. Pages are built first into PageList and then
    ''' swapped in for the old ones.
    ''' </summary>
    Private Sub ReadValue(ByRef FLP As FlowLayoutPanel, ByVal SelectId As Byte, Optional ByVal openFile As Boolean = False)
        Dim PageList As New List(Of DefinePage_HGM9800N)
        Dim DefinePage As DefinePage_HGM9800N
        Dim DefineRow As DefineRow_HGM9800N
        Dim RowIndex As Integer
        Dim IsEmptyPage As Boolean
        Dim TMP As Integer
        Dim TNode As TreeNode

        RowIndex = 0

        ' Each pass scans ahead from the page start; if every remaining word is zero, no more
        ' pages follow.
        While (RowIndex <= 59)
            IsEmptyPage = True
            TMP = RowIndex
            While (TMP <= 59)
                If UserPageDefine_HGM9800N.UserPageData(TMP) <> 0 Then
                    IsEmptyPage = False
                    Exit While
                End If
                TMP += 1
            End While
            If IsEmptyPage Then
                ' One empty page is appended while fewer than 12 pages exist, and decoding then
                ' stops.
                If PageList.Count < 12 Then
                    PageList.Add(New DefinePage_HGM9800N(Enum_PageType.EmtryPage))
                End If
                Exit While
            End If

            DefinePage = New DefinePage_HGM9800N
            ' A first word with high byte &HFE or &HFF marks a whole-screen page; its other four
            ' words are not read, matching the four zero words DataToArray leaves after it.
            If UserPageDefine_HGM9800N.UserPageData(RowIndex) >> 8 = &HFE Then
                DefinePage.PageType() = Enum_PageType.FullPage_UserPage
                PageList.Add(DefinePage)

            ElseIf UserPageDefine_HGM9800N.UserPageData(RowIndex) >> 8 = &HFF Then
                DefinePage.PageType() = Enum_PageType.FullPage_Alarm
                PageList.Add(DefinePage)

            Else
                DefinePage.PageType() = Enum_PageType.NormalPage
                For subRow = 0 To 4
                    If UserPageDefine_HGM9800N.UserPageData(RowIndex + subRow) >> 8 <> 0 Then
                        DefineRow = New DefineRow_HGM9800N
                        ' Nodes.Find matches the byte, converted to text, against node names at
                        ' all levels, and the first match is used. For example, word &H0307 looks
                        ' up node "3" here and node "7" for column 1.
                        TNode = TreeView1.Nodes.Find(UserPageDefine_HGM9800N.UserPageData(RowIndex + subRow) >> 8, True)(0)
                        DefineRow.NodeType = TNode.Tag
                        DefineRow.DispalyText = TNode.Text
                        DefineRow.NodeIndex = Val(TNode.Name)
                        DefineRow.PictureBox1.Image = ImageList1.Images.Item(TNode.ImageIndex)
                        DefineRow.ParentPage = DefinePage

                        SetStatusRow(DefineRow)
                        ' Assignment and cell-text rows span both columns; DataToArray then writes
                        ' zero for the column-1 byte of that row.
                        Select Case DefineRow.NodeType
                            Case UserPageEnum_NodeType.ASSIGNMENTCOMBOX, _
                                UserPageEnum_NodeType.ASSIGNMENTINPUT, _
                                UserPageEnum_NodeType.CELLTEXT
                                DefinePage.TableLayoutPanel1.SetColumnSpan(DefineRow, 2)
                            Case UserPageEnum_NodeType.ASSIGNMENTLABEL, _
                                UserPageEnum_NodeType.SELECTCOMBOX, _
                                UserPageEnum_NodeType.SELECTINPUT
                                DefinePage.TableLayoutPanel1.SetColumnSpan(DefineRow, 1)
                        End Select
                        DefinePage.TableLayoutPanel1.Controls.Add(DefineRow, 0, subRow)

                    End If
                    ' The low byte fills column 1 of the same row in the same way.
                    If (UserPageDefine_HGM9800N.UserPageData(RowIndex + subRow) And 255) <> 0 Then
                        DefineRow = New DefineRow_HGM9800N
                        TNode = TreeView1.Nodes.Find(UserPageDefine_HGM9800N.UserPageData(RowIndex + subRow) And 255, True)(0)
                        DefineRow.NodeType = TNode.Tag
                        DefineRow.DispalyText = TNode.Text
                        DefineRow.NodeIndex = Val(TNode.Name)
                        DefineRow.PictureBox1.Image = ImageList1.Images.Item(TNode.ImageIndex)
                        DefineRow.ParentPage = DefinePage

                        SetStatusRow(DefineRow)
                        Select Case DefineRow.NodeType
                            Case UserPageEnum_NodeType.ASSIGNMENTCOMBOX, _
                                UserPageEnum_NodeType.ASSIGNMENTINPUT, _
                                UserPageEnum_NodeType.CELLTEXT
                                DefinePage.TableLayoutPanel1.SetColumnSpan(DefineRow, 2)
                            Case UserPageEnum_NodeType.ASSIGNMENTLABEL, _
                                UserPageEnum_NodeType.SELECTCOMBOX, _
                                UserPageEnum_NodeType.SELECTINPUT
                                DefinePage.TableLayoutPanel1.SetColumnSpan(DefineRow, 1)
                        End Select
                        DefinePage.TableLayoutPanel1.Controls.Add(DefineRow, 1, subRow)
                    End If

                Next
                PageList.Add(DefinePage)

            End If
            ' Advances to the next five-word page; after index 55 the loop ends, so at most 12
            ' pages are decoded.
            RowIndex = RowIndex + 5
        End While

        ' Old page controls are copied out before Clear so they can be disposed, since Clear only
        ' removes them from the panel.
        Dim OldPages(FLP.Controls.Count - 1) As Control
        FLP.Controls.CopyTo(OldPages, 0)
        FLP.Controls.Clear()
        For Each OldPage As Control In OldPages
            OldPage.Dispose()
        Next
        FLP.SuspendLayout()
        FLP.Controls.AddRange(PageList.ToArray)

        ' Page IDs are assigned once the new pages are in the panel, because SetPageID works on
        ' the panel itself.
        Call ModSub.SetPageID(FLP)
        FLP.ResumeLayout()
    End Sub

    Public Sub WriteValue(ByRef FLP As FlowLayoutPanel, ByVal SelectID As Integer)

    End Sub

    ''' <summary>
    ''' Inverse of ReadValue: clears UserPageData and then writes the pages in panel order. A full
    ''' alarm page becomes &amp;HFF00 and a full user page becomes &amp;HFE00, each followed by four
    ''' zero words. A normal page writes five words of NodeIndex1 * 256 + NodeIndex2. Empty pages
    ''' write nothing and don't advance DataIndex.
    ''' </summary>
    Public Sub DataToArray(ByRef FLP As FlowLayoutPanel)
        Dim DefinePage As DefinePage_HGM9800N
        Dim DefineRow As DefineRow_HGM9800N
        Dim NodeIndex1 As UInt16
        Dim NodeIndex2 As UInt16
        Dim DataIndex As Integer
        Dim IsFullScreen As Boolean
        Dim RowIndex As Integer

        Array.Clear(UserPageDefine_HGM9800N.UserPageData, 0, UserPageDefine_HGM9800N.UserPageData.Length)

        DataIndex = 0

        RowIndex = 0
        IsFullScreen = False
        For Each DefinePage In FLP.Controls
            If DefinePage.PageType = Enum_PageType.FullPage_Alarm Then
                UserPageDefine_HGM9800N.UserPageData(DataIndex) = &HFF00
                DataIndex += 5
            ElseIf DefinePage.PageType = Enum_PageType.FullPage_UserPage Then
                UserPageDefine_HGM9800N.UserPageData(DataIndex) = &HFE00
                DataIndex += 5
            ElseIf DefinePage.PageType = Enum_PageType.NormalPage Then
                For RowIndex = 0 To 4
                    NodeIndex1 = 0
                    NodeIndex2 = 0
                    IsFullScreen = False
                    If DefinePage.TableLayoutPanel1.GetControlFromPosition(0, RowIndex) Is Nothing Then
                        NodeIndex1 = 0
                    Else
                        DefineRow = DefinePage.TableLayoutPanel1.GetControlFromPosition(0, RowIndex)
                        NodeIndex1 = DefineRow.NodeIndex
                        Select Case DefineRow.NodeType
                            Case UserPageEnum_NodeType.ASSIGNMENTCOMBOX, _
                                UserPageEnum_NodeType.ASSIGNMENTINPUT, _
                                UserPageEnum_NodeType.CELLTEXT
                                IsFullScreen = True
                        End Select
                    End If

                    ' When the column-0 row spans both columns, column 1 is not read and its byte
                    ' stays zero.
                    If IsFullScreen = False Then
                        If DefinePage.TableLayoutPanel1.GetControlFromPosition(1, RowIndex) Is Nothing Then
                            NodeIndex2 = 0
                        Else
                            DefineRow = DefinePage.TableLayoutPanel1.GetControlFromPosition(1, RowIndex)
                            NodeIndex2 = DefineRow.NodeIndex
                        End If
                    End If

                    ' Example: NodeIndex 3 in column 0 and 7 in column 1 gives 3 * 256 + 7 = 775
                    ' (&H0307), which ReadValue splits back with >> 8 and And 255.
                    UserPageDefine_HGM9800N.UserPageData(DataIndex) = NodeIndex1 * 256 + NodeIndex2
                    DataIndex += 1
                Next
            End If
        Next

    End Sub

    ''' <summary>
    ''' Hides the buttons of the shared current page and row; either may be Nothing before one has
    ''' been chosen.
    ''' </summary>
    Private Sub FlowLayoutPanel1_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FlowLayoutPanel1.MouseEnter
        If UserPageDefine_HGM9800N.CurrentPage IsNot Nothing Then
            UserPageDefine_HGM9800N.CurrentPage.SetButtonVisible(False)
        End If
        If UserPageDefine_HGM9800N.CurrentRow IsNot Nothing Then
            UserPageDefine_HGM9800N.CurrentRow.SetButtonVisible(False)
        End If

    End Sub

    ''' <summary>
    ''' Hides them again on leave, so the buttons end up hidden whichever way the pointer crosses
    ''' the panel edge.
    ''' </summary>
    Private Sub FlowLayoutPanel1_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FlowLayoutPanel1.MouseLeave
        If UserPageDefine_HGM9800N.CurrentPage IsNot Nothing Then
            UserPageDefine_HGM9800N.CurrentPage.SetButtonVisible(False)
        End If
        If UserPageDefine_HGM9800N.CurrentRow IsNot Nothing Then
            UserPageDefine_HGM9800N.CurrentRow.SetButtonVisible(False)
        End If

    End Sub

    ''' <summary>
    ''' Only a DefineRow_HGM9800N payload is accepted; Copy is preferred over Move when the source
    ''' allows both.
    ''' </summary>
    Private Sub TreeView1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TreeView1.DragEnter
        If Not e.Data.GetDataPresent(GetType(DefineRow_HGM9800N)) Then
            e.Effect = DragDropEffects.None
        ElseIf (e.AllowedEffect And DragDropEffects.Copy) = DragDropEffects.Copy Then
            e.Effect = DragDropEffects.Copy
        ElseIf (e.AllowedEffect And DragDropEffects.Move) = DragDropEffects.Move Then
            e.Effect = DragDropEffects.Move
        Else
            e.Effect = DragDropEffects.None
        End If

    End Sub

    ''' <summary>
    ''' Starts a drag on a left-button press over a tree node whose Tag is not NoDragMove. It builds
    ''' a fresh row from the node's type (Tag), text, name (read as its index) and image.
    ''' </summary>
    Private Sub TreeView1_ItemDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemDragEventArgs) Handles TreeView1.ItemDrag
        If e.Item.GetType IsNot GetType(TreeNode) Then
            Exit Sub
        End If

        If (e.Button And MouseButtons.Left) = MouseButtons.Left Then
            If Not (dragBoxFromMouseDown = Rectangle.Empty) Then
                Try
                Catch ex As Exception
                Finally
                    ' Captured here so that QueryContinueDrag can use it during this drag.
                    screenOffset = SystemInformation.WorkingArea.Location
                    Dim Itm As TreeNode = CType(e.Item, TreeNode)
                    If Itm.Tag <> UserPageEnum_NodeType.NoDragMove Then

                        Dim MyData As New DefineRow_HGM9800N(Itm.Tag)
                        MyData.DispalyText = Itm.Text
                        MyData.NodeIndex = Val(Itm.Name)
                        MyData.PictureBox1.Image = ImageList1.Images.Item(Itm.ImageIndex)
                        Call SetStatusRow(MyData)

                        ' DoDragDrop blocks until the drop completes or is cancelled. The row
                        ' object itself is the data that DragEnter checks for, and it is offered
                        ' as Copy only.
                        Dim myDragDropEffects As DragDropEffects = DoDragDrop(MyData, DragDropEffects.Copy)

                        If myDragDropEffects = DragDropEffects.None Then
                        End If
                    End If
                End Try
            End If
        End If

    End Sub

    Private Sub TreeView1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TreeView1.MouseMove

    End Sub

    ''' <summary>
    ''' Clears the gate, so ItemDrag won't start another drag until the gate is set again.
    ''' </summary>
    Private Sub TreeView1_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TreeView1.MouseUp
        dragBoxFromMouseDown = Rectangle.Empty
    End Sub

    ''' <summary>
    ''' Cancels the drag once the cursor, shifted by screenOffset, goes outside the form's desktop
    ''' bounds. For example, with the working area at (0, 0), moving past the form's right edge
    ''' cancels it.
    ''' </summary>
    Private Sub TreeView1_QueryContinueDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.QueryContinueDragEventArgs) Handles TreeView1.QueryContinueDrag
        Dim treeViewForm As Form = Me.TreeView1.FindForm()
        If (Control.MousePosition.X - screenOffset.X) < treeViewForm.DesktopBounds.Left Or (Control.MousePosition.X - screenOffset.X) > treeViewForm.DesktopBounds.Right Or (Control.MousePosition.Y - screenOffset.Y) < treeViewForm.DesktopBounds.Top Or (Control.MousePosition.Y - screenOffset.Y) > treeViewForm.DesktopBounds.Bottom Then
            e.Action = DragAction.Cancel
        End If

    End Sub

End Class
