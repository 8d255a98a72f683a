' Each instance is one page tile inside a FlowLayoutPanel of pages. It holds a TableLayoutPanel
' grid of DefineRow_HGM7100N cells, and PageType switches the tile between an editable grid, a
' full-page alarm panel, a full-page user panel and a trailing NewPage placeholder that adds
' pages. Pages are reordered by dragging the move icon onto another page, and rows are dropped
' into grid cells, where full-row nodes take both columns and full-page nodes convert the whole
' tile. Hover handlers keep one highlighted page in UserPageDefine_HGM7100N.CurrentPage and hide
' the tools of UserPageDefine_HGM7100N.CurrentRow. Insert, add and delete treat 12 controls as the
' limit of the parent panel, and each change to the page list ends with SetPageID on that panel.
Imports UserControl
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
'界面  
Public Partial Class DefinePage_HGM7100N
    Inherits System.Windows.Forms.UserControl
    Private dragBoxFromMouseDown As Rectangle 'Drag
    Private screenOffset As Point 'Drag
    ''' <summary>
    ''' Backing field only; assign through PageType, because only the setter updates panel
    ''' visibility and clears the grid.
    ''' </summary>
    Private _PageType As Enum_PageType
    ''' <summary>
    ''' Setting it also reconfigures the tile. Every type except NormalPage disposes all grid rows
    ''' first, and only NormalPage enables the grid, so a tile that returns to NormalPage from a
    ''' full page comes back with an empty grid, not its old rows.
    ''' </summary>
    <Description("节点显示类型")> _
    Public Property PageType() As Enum_PageType
        Get
            Return _PageType
        End Get
        Set(ByVal value As Enum_PageType)
            _PageType = value
            Select Case _PageType
                Case Enum_PageType.NormalPage
                    Me.TableLayoutPanel1.Enabled = True
                    Me.PnlAlarm.Visible = False
                    Me.PnlUserpage.Visible = False
                    Me.PicNewPage.Visible = False
                Case Enum_PageType.NewPage
                    Me.ClearRows()
                    Me.TableLayoutPanel1.Enabled = False
                    Me.PnlAlarm.Visible = False
                    Me.PnlUserpage.Visible = False
                    Me.PicNewPage.Visible = True
                Case Enum_PageType.FullPage_Alarm
                    Me.ClearRows()
                    Me.TableLayoutPanel1.Enabled = False
                    Me.PnlAlarm.Visible = True
                    Me.PnlUserpage.Visible = False
                    Me.PicNewPage.Visible = False
                    ' Label texts follow the shared language setting; any language other than the
                    ' two Chinese variants falls back to English.
                    Select Case NorleNix.Common.Language
                        Case NorleNix.Common._Language.简体中文
                            Me.Label1.Text = "无停机报警"
                            Me.Label2.Text = "无警告报警"
                        Case NorleNix.Common._Language.繁体中文
                            Me.Label1.Text = "無停機報警"
                            Me.Label2.Text = "無警告報警"
                        Case Else
                            Me.Label1.Text = "No shutdown alarm"
                            Me.Label2.Text = "No warn"
                    End Select

                Case Enum_PageType.FullPage_UserPage
                    Me.ClearRows()
                    Me.TableLayoutPanel1.Enabled = False
                    Me.PnlAlarm.Visible = False
                    Me.PnlUserpage.Visible = True
                    Me.PicNewPage.Visible = False
            End Select
        End Set
    End Property

    ''' <summary>
    ''' The children are copied into an array before Clear, because disposing a child removes it
    ''' from the live Controls collection, which would change that collection under the loop. With
    ''' no children the array has upper bound -1, so it is empty and the loop does nothing.
    ''' </summary>
    Private Sub ClearRows()
        Dim rows(Me.TableLayoutPanel1.Controls.Count - 1) As Control
        Me.TableLayoutPanel1.Controls.CopyTo(rows, 0)
        Me.TableLayoutPanel1.Controls.Clear()
        For Each row As Control In rows
            row.Dispose()
        Next
    End Sub

    ''' <summary>
    ''' The move icon's MouseDown is wired with AddHandler rather than a Handles clause, so both
    ''' constructors must keep that line or the page can no longer be dragged.
    ''' </summary>
    Public Sub New()
        ' 此调用是 Windows 窗体设计器所必需的。
        InitializeComponent()
        ' 在  InitializeComponent() 调用之后添加任何初始化。
        AddHandler PictureBox2.MouseDown, AddressOf PictureBox2_MouseDown
    End Sub
    ''' <summary>
    ''' PageType is assigned only after InitializeComponent, because its setter touches the
    ''' designer-created panels and labels.
    ''' </summary>
    Public Sub New(ByVal _PageType As Enum_PageType)
        ' 此调用是 Windows 窗体设计器所必需的。
        InitializeComponent()
        ' 在  InitializeComponent() 调用之后添加任何初始化。
        Me.PageType = _PageType
        AddHandler PictureBox2.MouseDown, AddressOf PictureBox2_MouseDown
    End Sub

    Private Sub PictureBox3_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox3.MouseUp
        Me.PictureBox3.Image = My.Resources.关闭红
    End Sub
    Private Sub PictureBox3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox3.MouseDown
        Me.PictureBox3.Image = My.Resources.关闭灰
    End Sub
    Private Sub PictureBox3_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox3.MouseEnter
        Me.PictureBox3.Image = My.Resources.关闭红
        ' Entering the delete icon hides the current row's buttons, so only page-level tools are
        ' shown.
        If UserPageDefine_HGM7100N.CurrentRow Is Nothing = False Then
            UserPageDefine_HGM7100N.CurrentRow.SetButtonVisible(False)
        End If

    End Sub
    Private Sub PictureBox3_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox3.MouseLeave
        Me.PictureBox3.Image = My.Resources.关闭灰
    End Sub
    Private Sub PictureBox2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox2.Click

    End Sub

    Private Sub PictureBox2_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox2.MouseEnter
        Me.PictureBox2.Image = My.Resources.movered
        If UserPageDefine_HGM7100N.CurrentRow Is Nothing = False Then
            UserPageDefine_HGM7100N.CurrentRow.SetButtonVisible(False)
        End If
    End Sub
    Private Sub PictureBox2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox2.MouseLeave
        Me.PictureBox2.Image = My.Resources.move
    End Sub


    ''' <summary>
    ''' With isShow True on a non-placeholder page, this shows move and delete, plus the insert-left
    ''' and insert-right icons only while there is room: fewer than 12 siblings, or exactly 12 with
    ''' a NewPage at index 11 that an insert would replace. Example: 11 pages plus the placeholder
    ''' shows them; 12 real pages hides them. Any other call hides all four. The page must have a
    ''' parent, and sibling 11 is cast to this type.
    ''' </summary>
    Public Sub SetButtonVisible(Optional ByVal isShow As Boolean = False)
        If isShow = True And Me.PageType <> Enum_PageType.NewPage Then
            Me.PictureBox2.Visible = True
            Me.PictureBox3.Visible = True
            If Me.Parent.Controls.Count < 12 Then
                Me.PicLeftNew.Visible = True
                Me.PicRightNew.Visible = True
            ElseIf Me.Parent.Controls.Count = 12 Then
                If CType(Me.Parent.Controls(11), DefinePage_HGM7100N).PageType = Enum_PageType.NewPage Then
                    Me.PicLeftNew.Visible = True
                    Me.PicRightNew.Visible = True
                End If
            End If

        Else
            Me.PictureBox2.Visible = False
            Me.PictureBox3.Visible = False
            Me.PicLeftNew.Visible = False
            Me.PicRightNew.Visible = False
        End If


    End Sub
    ''' <summary>
    ''' Keeps a single highlighted page in the shared CurrentPage. The previous page has its buttons
    ''' and both full-page close icons hidden before this page takes over and shows its own.
    ''' Entering the same page again only re-shows its buttons.
    ''' </summary>
    Public Sub MouseEnter_Define()
        If UserPageDefine_HGM7100N.CurrentPage Is Nothing Then
            UserPageDefine_HGM7100N.CurrentPage = Me
        Else
            If UserPageDefine_HGM7100N.CurrentPage Is Me = False Then
                UserPageDefine_HGM7100N.CurrentPage.SetButtonVisible()
                UserPageDefine_HGM7100N.CurrentPage.PictureBox4.Visible = False
                UserPageDefine_HGM7100N.CurrentPage.PictureBox1.Visible = False

            End If
            UserPageDefine_HGM7100N.CurrentPage = Me
        End If
        Me.SetButtonVisible(True)
    End Sub
    ''' <summary>
    ''' Bound to the tile and its child controls, so a page dropped anywhere outside the grid still
    ''' reorders the list.
    ''' </summary>
    Private Sub DefinePage_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragDrop, PictureBox2.DragDrop, PictureBox3.DragDrop, PicNewPage.DragDrop, Panel1.DragDrop, PnlAlarm.DragDrop, Label2.DragDrop, Label1.DragDrop, PnlUserpage.DragDrop
        '改变所在行中的排列顺序
        If e.Data.GetDataPresent(GetType(DefinePage_HGM7100N)) Then
            Dim DraggedPage As DefinePage_HGM7100N = CType(e.Data.GetData(GetType(DefinePage_HGM7100N)), DefinePage_HGM7100N)
            ' The overloaded = delegates to the shared Equals, so dropping a page onto itself
            ' changes nothing.
            If DraggedPage = Me Then Return
            Dim OBJ As FlowLayoutPanel = CType(Me.Parent, FlowLayoutPanel)
            ' A drop on the right half puts the dragged page after this one, and a drop on the
            ' left half puts it before. SetChildIndex shifts the items in between, so the target
            ' index depends on which side the dragged page starts from. With [A,B,C,D], dropping A
            ' on the right half of C gives index 2 and [B,C,A,D]; dropping D on the left half of B
            ' gives index 1 and [A,D,B,C].
            If Me.PointToClient(MousePosition).X > Me.Width / 2 Then
                If OBJ.Controls.IndexOf(DraggedPage) < OBJ.Controls.IndexOf(Me) Then
                    OBJ.Controls.SetChildIndex(DraggedPage, OBJ.Controls.IndexOf(Me))
                Else
                    OBJ.Controls.SetChildIndex(DraggedPage, OBJ.Controls.IndexOf(Me) + 1)
                End If
            Else
                If OBJ.Controls.IndexOf(DraggedPage) < OBJ.Controls.IndexOf(Me) Then
                    OBJ.Controls.SetChildIndex(DraggedPage, OBJ.Controls.IndexOf(Me) - 1)
                Else
                    OBJ.Controls.SetChildIndex(DraggedPage, OBJ.Controls.IndexOf(Me))
                End If
            End If
            SetPageID(OBJ)
        End If
    End Sub
    ''' <summary>
    ''' Accepts only dragged pages, and never over a NewPage tile. Copy is preferred when the source
    ''' allows it; the move icon offers only Move, so Move is the usual result.
    ''' </summary>
    Private Sub DefinePage_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragEnter, PictureBox2.DragEnter, PictureBox3.DragEnter, PicNewPage.DragEnter, Panel1.DragEnter, PnlAlarm.DragEnter, Label2.DragEnter, Label1.DragEnter, PnlUserpage.DragEnter
        If e.Data.GetDataPresent(GetType(DefinePage_HGM7100N)) Then
            Dim DraggedPage As DefinePage_HGM7100N = CType(e.Data.GetData(GetType(DefinePage_HGM7100N)), DefinePage_HGM7100N)
            If Me.PageType = Enum_PageType.NewPage Then
                e.Effect = DragDropEffects.None
                Return
            End If
            If (e.AllowedEffect And DragDropEffects.Copy) = DragDropEffects.Copy Then
                e.Effect = DragDropEffects.Copy
            ElseIf (e.AllowedEffect And DragDropEffects.Move) = DragDropEffects.Move Then
                e.Effect = DragDropEffects.Move
            Else
                e.Effect = DragDropEffects.None
                Return
            End If
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub


    ''' <summary>
    ''' Also hides the current row's buttons, so a row's tools go away once the pointer moves onto
    ''' the page itself.
    ''' </summary>
    Private Sub DefinePage_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseEnter
        Me.MouseEnter_Define()
        If UserPageDefine_HGM7100N.CurrentRow Is Nothing = False Then
            UserPageDefine_HGM7100N.CurrentRow.SetButtonVisible(False)
        End If

    End Sub
    ''' <summary>
    ''' Hides the row buttons and both full-page close icons. The page's own move and delete icons
    ''' stay visible until another page takes over through MouseEnter_Define.
    ''' </summary>
    Private Sub DefinePage_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseLeave
        If UserPageDefine_HGM7100N.CurrentRow Is Nothing = False Then
            UserPageDefine_HGM7100N.CurrentRow.SetButtonVisible(False)
        End If

        Me.PictureBox4.Visible = False
        Me.PictureBox1.Visible = False
    End Sub


    '面板Page的拖放,拖放行操作
    Private Sub TableLayoutPanel1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TableLayoutPanel1.DragDrop
        ' A row dropped into the grid. Full-page nodes are never placed in a cell; they only
        ' switch PageType, which disposes the existing rows.
        If e.Data.GetDataPresent(GetType(DefineRow_HGM7100N)) Then
            Dim _DefineRow_HGM7100N As DefineRow_HGM7100N = CType(e.Data.GetData(GetType(DefineRow_HGM7100N)), DefineRow_HGM7100N)
            If _DefineRow_HGM7100N.NodeType = Enum_NodeType.FullPage_Alarm Then
                Me.PageType = Enum_PageType.FullPage_Alarm
                Return
            ElseIf _DefineRow_HGM7100N.NodeType = Enum_NodeType.FullPage_UserPage Then
                Me.PageType = Enum_PageType.FullPage_UserPage
                Return
            End If

            ' The cell is found by integer-dividing the drop point, converted from screen to grid
            ' coordinates, by the size of the first row and the first column, so every row and
            ' column is assumed to match them. Example: rows 30 high and a drop 95 below the
            ' grid's top give row 3. Only rows 0 to 4 and columns 0 to 1 are accepted, and a drop
            ' on an occupied cell is ignored.
            Dim iRow, iColumn As Integer
            iRow = TableLayoutPanel1.PointToClient(New Point(e.X, e.Y)).Y \ TableLayoutPanel1.RowStyles(0).Height
            iColumn = TableLayoutPanel1.PointToClient(New Point(e.X, e.Y)).X \ TableLayoutPanel1.ColumnStyles(0).Width
            If iRow > 4 Or iColumn > 1 Then
                Return
            End If
            If TableLayoutPanel1.GetControlFromPosition(iColumn, iRow) Is Nothing = False Then
                Return
            End If
            Select Case _DefineRow_HGM7100N.NodeType
                ' A full-row node clears both cells of its row through each occupant's DeleteMe,
                ' spans both columns and is anchored at column 0, so dropping it on the right cell
                ' still fills the whole row.
                Case Enum_NodeType.FullRow_Str, Enum_NodeType.FullRow_Icon, Enum_NodeType.FullRow_Value  '全行
                    If TableLayoutPanel1.GetControlFromPosition(0, iRow) Is Nothing = False Then
                        CType(TableLayoutPanel1.GetControlFromPosition(0, iRow), DefineRow_HGM7100N).DeleteMe()
                    End If
                    If TableLayoutPanel1.GetControlFromPosition(1, iRow) Is Nothing = False Then
                        CType(TableLayoutPanel1.GetControlFromPosition(1, iRow), DefineRow_HGM7100N).DeleteMe()
                    End If
                    If TableLayoutPanel1.GetColumnSpan(_DefineRow_HGM7100N) <> 2 Then
                        TableLayoutPanel1.SetColumnSpan(_DefineRow_HGM7100N, 2)
                    End If
                    iColumn = 0
                Case Enum_NodeType.HalfRow_Str, Enum_NodeType.HalfRow_Icon, Enum_NodeType.HalfRow_Value  '半行
                    ' Half-row nodes always occupy a single cell.
                    TableLayoutPanel1.SetColumnSpan(_DefineRow_HGM7100N, 1)
            End Select

            ' On Move the row is detached from its old parent before it is added here.
            If e.Effect = DragDropEffects.Move Then
                _DefineRow_HGM7100N.Parent.Controls.Remove(_DefineRow_HGM7100N)
            ElseIf e.Effect = DragDropEffects.Copy Then
            End If
            ' The cell position is set before Add, so the grid puts the row in the computed cell
            ' rather than the next free one.
            TableLayoutPanel1.SetCellPosition(_DefineRow_HGM7100N, New TableLayoutPanelCellPosition(iColumn, iRow))
            TableLayoutPanel1.Controls.Add(_DefineRow_HGM7100N)
            ' ParentPage now points to the page that holds the row.
            _DefineRow_HGM7100N.ParentPage = Me

        ElseIf e.Data.GetDataPresent(GetType(DefinePage_HGM7100N)) Then '改变所在Page中的排列顺序
            Dim DraggedPage As DefinePage_HGM7100N = CType(e.Data.GetData(GetType(DefinePage_HGM7100N)), DefinePage_HGM7100N)
            If DraggedPage = Me Then Return
            Dim OBJ As FlowLayoutPanel = CType(Me.Parent, FlowLayoutPanel)
            If Me.PointToClient(MousePosition).X > Me.Width / 2 Then
                If OBJ.Controls.IndexOf(DraggedPage) < OBJ.Controls.IndexOf(Me) Then
                    OBJ.Controls.SetChildIndex(DraggedPage, OBJ.Controls.IndexOf(Me))
                Else
                    OBJ.Controls.SetChildIndex(DraggedPage, OBJ.Controls.IndexOf(Me) + 1)
                End If
            Else
                If OBJ.Controls.IndexOf(DraggedPage) < OBJ.Controls.IndexOf(Me) Then
                    OBJ.Controls.SetChildIndex(DraggedPage, OBJ.Controls.IndexOf(Me) - 1)
                Else
                    OBJ.Controls.SetChildIndex(DraggedPage, OBJ.Controls.IndexOf(Me))
                End If
            End If
            SetPageID(OBJ)
        End If
    End Sub
    ''' <summary>
    ''' Raises the tile's own MouseEnter event, so DefinePage_MouseEnter still runs when the pointer
    ''' enters through the grid or Panel1.
    ''' </summary>
    Private Sub Panel1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TableLayoutPanel1.MouseEnter, Panel1.MouseEnter
        MyBase.OnMouseEnter(e)
    End Sub
    Private Sub Panel1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel1.MouseLeave
        MyBase.OnMouseLeave(e)
    End Sub

    ''' <summary>
    ''' After the user confirms, this page is removed and disposed. If exactly 11 siblings remain
    ''' and the last one is a real page, the list was full without a placeholder, so a new NewPage
    ''' is appended as the add slot. Example: with 12 real pages, deleting one leaves 11, a
    ''' placeholder is added, and the count is 12 again.
    ''' </summary>
    Private Sub PictureBox3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox3.Click

        Dim intReply As MsgBoxResult = MsgBox(Common_7100N.Info(ParaSet_7100N.info_Text.确定删除吗), CType(MsgBoxStyle.OkCancel + MsgBoxStyle.Information, MsgBoxStyle), Common_7100N.Info(ParaSet_7100N.info_Text.警告))
        If intReply = MsgBoxResult.Cancel Then Exit Sub
        Dim flp As FlowLayoutPanel = CType(Me.Parent, FlowLayoutPanel)
        flp.Controls.Remove(Me)
        If flp.Controls.Count = 11 Then
            If CType(flp.Controls.Item(10), DefinePage_HGM7100N).PageType <> Enum_PageType.NewPage Then
                Dim DATA As New DefinePage_HGM7100N
                DATA.PageType = Enum_PageType.NewPage
                flp.Controls.Add(DATA)
            End If
        End If

        SetPageID(flp)
        ' Disposed last, after the parent has let go of it and SetPageID has run.
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Accepts rows for placement and pages for reordering, preferring Copy when the source allows
    ''' it.
    ''' </summary>
    Private Sub TableLayoutPanel1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TableLayoutPanel1.DragEnter
        If e.Data.GetDataPresent(GetType(DefineRow_HGM7100N)) Then
            If (e.AllowedEffect And DragDropEffects.Copy) = DragDropEffects.Copy Then
                e.Effect = DragDropEffects.Copy
            ElseIf (e.AllowedEffect And DragDropEffects.Move) = DragDropEffects.Move Then
                e.Effect = DragDropEffects.Move
            Else
                e.Effect = DragDropEffects.None
                Return
            End If
        ElseIf e.Data.GetDataPresent(GetType(DefinePage_HGM7100N)) Then '改变所在Page中的排列顺序
            Dim DraggedPage As DefinePage_HGM7100N = CType(e.Data.GetData(GetType(DefinePage_HGM7100N)), DefinePage_HGM7100N)
            If DraggedPage.PageType = Enum_PageType.NewPage Then Return
            If (e.AllowedEffect And DragDropEffects.Copy) = DragDropEffects.Copy Then
                e.Effect = DragDropEffects.Copy
            ElseIf (e.AllowedEffect And DragDropEffects.Move) = DragDropEffects.Move Then
                e.Effect = DragDropEffects.Move
            Else
                e.Effect = DragDropEffects.None
                Return
            End If
        Else
            e.Effect = DragDropEffects.None
        End If

    End Sub

    '加页按钮事件
    Private Sub PicNewPage_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicNewPage.MouseEnter
        Me.PicNewPage.Image = My.Resources.加页2
    End Sub

    Private Sub PicNewPage_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicNewPage.MouseLeave
        Me.PicNewPage.Image = My.Resources.加页1
    End Sub

    Private Sub PicNewPage_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PicNewPage.MouseDown
        Me.PicNewPage.Image = My.Resources.加页1
    End Sub

    Private Sub PicNewPage_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PicNewPage.MouseUp
        Me.PicNewPage.Image = My.Resources.加页2
    End Sub

    ''' <summary>
    ''' Close icon of the alarm panel; it turns the tile back into an ordinary page.
    ''' </summary>
    Private Sub PictureBox4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox4.Click
        Me.PnlAlarm.Visible = False
        Me.PageType = Enum_PageType.NormalPage
    End Sub

    ''' <summary>
    ''' Shared by both close icons. sender is used late-bound, so the same handlers serve
    ''' PictureBox4 and PictureBox1.
    ''' </summary>
    Private Sub PictureBox4_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox4.MouseDown, PictureBox1.MouseDown
        sender.Image = My.Resources.关闭灰
    End Sub

    Private Sub PictureBox4_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox4.MouseEnter, PictureBox1.MouseEnter
        sender.Image = My.Resources.关闭红
    End Sub

    Private Sub PictureBox4_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox4.MouseLeave, PictureBox1.MouseLeave
        sender.Image = My.Resources.关闭灰
    End Sub

    Private Sub PictureBox4_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox4.MouseUp, PictureBox1.MouseUp
        sender.Image = My.Resources.关闭红
    End Sub

    ''' <summary>
    ''' Forwards to the tile's MouseEnter so the page is highlighted, then shows the alarm close
    ''' icon, which DefinePage_MouseLeave hides again.
    ''' </summary>
    Private Sub Label1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label1.MouseEnter, PnlAlarm.MouseEnter, Label2.MouseEnter
        MyBase.OnMouseEnter(e)
        Me.PictureBox4.Visible = True
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        Me.PnlUserpage.Visible = False
        Me.PageType = Enum_PageType.NormalPage
    End Sub

    ''' <summary>
    ''' Same as for the alarm panel, but shows the user-panel close icon.
    ''' </summary>
    Private Sub PnlUserpage_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PnlUserpage.MouseEnter
        MyBase.OnMouseEnter(e)
        Me.PictureBox1.Visible = True
    End Sub


    ''' <summary>
    ''' AllowDrop on the move icon lets a page be dropped onto it; the icon is listed in the tile's
    ''' DragEnter and DragDrop handlers.
    ''' </summary>
    Private Sub DefinePage_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.PictureBox2.AllowDrop = True
    End Sub

    Private Sub PictureBox2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox2.MouseMove
        If (e.Button And MouseButtons.Left) = MouseButtons.Left Then
            If dragBoxFromMouseDown <> Rectangle.Empty And Not (dragBoxFromMouseDown.Contains(e.X, e.Y)) Then
                Try
                    Return

                Catch ex As System.Exception
                Finally
                    screenOffset = SystemInformation.WorkingArea.Location
                    Dim dropEffect As DragDropEffects = Me.DoDragDrop(Me, DragDropEffects.Move)
                    If dropEffect = DragDropEffects.None Then
                    End If
                End Try
            End If
        End If
    End Sub

    Private Sub PictureBox2_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PictureBox2.MouseUp
        dragBoxFromMouseDown = Rectangle.Empty
    End Sub

    Private Sub PictureBox2_QueryContinueDrag(ByVal sender As Object, ByVal e As QueryContinueDragEventArgs) Handles PictureBox2.QueryContinueDrag
        Dim ParentForm As Form = PictureBox2.FindForm()
        If MousePosition.X - screenOffset.X < ParentForm.DesktopBounds.Left Or MousePosition.X - screenOffset.X > ParentForm.DesktopBounds.Right Or MousePosition.Y - screenOffset.Y < ParentForm.DesktopBounds.Top Or MousePosition.Y - screenOffset.Y > ParentForm.DesktopBounds.Bottom Then

        End If
    End Sub

    ''' <summary>
    ''' Equality of page tiles goes through the shared Object.Equals(Object, Object), which also
    ''' returns True when both are Nothing; Is still compares references.
    ''' </summary>
    Overloads Shared Operator =(ByVal Node1 As DefinePage_HGM7100N, ByVal Node2 As DefinePage_HGM7100N) As Boolean
        Return Equals(Node1, Node2)
    End Operator

    Overloads Shared Operator <>(ByVal Node1 As DefinePage_HGM7100N, ByVal Node2 As DefinePage_HGM7100N) As Boolean
        Return Not Equals(Node1, Node2)
    End Operator

    ''' <summary>
    ''' Inserts a new NormalPage just before this one. With 12 or more controls, a trailing NewPage
    ''' is removed to make room; if the last control is a real page, the list is full and nothing
    ''' happens. The new page is added at the end and then moved to this page's index, which pushes
    ''' this page right. Example: with 11 pages plus the placeholder, inserting before index 3
    ''' removes the placeholder and leaves 12 real pages.
    ''' </summary>
    Private Sub PicLeftNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicLeftNew.Click

        Dim PAGE As FlowLayoutPanel = CType(Me.Parent, FlowLayoutPanel)
        If PAGE.Controls.Count >= 12 Then
            Dim tmp As DefinePage_HGM7100N = CType(PAGE.Controls(PAGE.Controls.Count - 1), DefinePage_HGM7100N)
            If tmp.PageType = Enum_PageType.NewPage Then
                PAGE.Controls.Remove(tmp)
            Else
                Exit Sub
            End If
        End If
        Dim index As Integer = PAGE.Controls.IndexOf(Me)

        If index < 0 Then index = 0
        Dim NP As New DefinePage_HGM7100N
        NP.PageType = Enum_PageType.NormalPage
        PAGE.Controls.Add(NP)
        PAGE.Controls.SetChildIndex(NP, index)
        SetPageID(PAGE)
        ' When 12 real pages remain, no further insert is possible, so this page's insert icons
        ' are hidden right away instead of on the next hover.
        If PAGE.Controls.Count >= 12 Then
            Dim tmp As DefinePage_HGM7100N = CType(PAGE.Controls(PAGE.Controls.Count - 1), DefinePage_HGM7100N)
            If tmp.PageType = Enum_PageType.NewPage Then
            Else
                '隐藏
                Me.PicLeftNew.Visible = False
                Me.PicRightNew.Visible = False

            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirror of PicLeftNew_Click; the new page goes just after this one, at this page's index plus
    ''' one.
    ''' </summary>
    Private Sub PicRightNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicRightNew.Click

        Dim PAGE As FlowLayoutPanel = CType(Me.Parent, FlowLayoutPanel)
        If PAGE.Controls.Count >= 12 Then
            Dim tmp As DefinePage_HGM7100N = CType(PAGE.Controls(PAGE.Controls.Count - 1), DefinePage_HGM7100N)
            If tmp.PageType = Enum_PageType.NewPage Then
                PAGE.Controls.Remove(tmp)
            Else
                Exit Sub
            End If
        End If
        Dim index As Integer = PAGE.Controls.IndexOf(Me) + 1

        If index < 0 Then index = 0
        Dim NP As New DefinePage_HGM7100N
        NP.PageType = Enum_PageType.NormalPage
        PAGE.Controls.Add(NP)
        PAGE.Controls.SetChildIndex(NP, index)
        SetPageID(PAGE)
        If PAGE.Controls.Count >= 12 Then
            Dim tmp As DefinePage_HGM7100N = CType(PAGE.Controls(PAGE.Controls.Count - 1), DefinePage_HGM7100N)
            If tmp.PageType = Enum_PageType.NewPage Then
            Else
                '隐藏
                Me.PicLeftNew.Visible = False
                Me.PicRightNew.Visible = False

            End If
        End If

    End Sub

    ''' <summary>
    ''' Pressed and left states use the plain image, while hover and release use the red one; the
    ''' right-insert icon repeats the same pattern.
    ''' </summary>
    Private Sub PicLeftNew_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PicLeftNew.MouseDown
        Me.PicLeftNew.Image = My.Resources.LeftNew
    End Sub

    Private Sub PicLeftNew_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicLeftNew.MouseEnter
        Me.PicLeftNew.Image = My.Resources.LeftNewRed
    End Sub

    Private Sub PicLeftNew_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicLeftNew.MouseLeave
        Me.PicLeftNew.Image = My.Resources.LeftNew
    End Sub

    Private Sub PicLeftNew_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PicLeftNew.MouseUp
        Me.PicLeftNew.Image = My.Resources.LeftNewRed
    End Sub

    Private Sub PicRightNew_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PicRightNew.MouseDown
        Me.PicRightNew.Image = My.Resources.RightNew
    End Sub

    Private Sub PicRightNew_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicRightNew.MouseEnter
        Me.PicRightNew.Image = My.Resources.RightNewRed
    End Sub

    Private Sub PicRightNew_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicRightNew.MouseLeave
        Me.PicRightNew.Image = My.Resources.RightNew
    End Sub

    Private Sub PicRightNew_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PicRightNew.MouseUp
        Me.PicRightNew.Image = My.Resources.RightNewRed
    End Sub

    ''' <summary>
    ''' If the panel already holds 12 controls, there is no room for one more, so the placeholder
    ''' itself becomes a NormalPage and the add slot disappears. Otherwise a new page is added and
    ''' moved to the placeholder's index, which pushes the placeholder to the end. Example: with 3
    ''' pages plus the placeholder at index 3, the new page takes index 3 and the placeholder moves
    ''' to 4.
    ''' </summary>
    Private Sub PicNewPage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicNewPage.Click

        Dim PAGE As FlowLayoutPanel = CType(Me.Parent, FlowLayoutPanel)
        If PAGE.Controls.Count >= 12 Then
            PageType = Enum_PageType.NormalPage
        Else
            Dim NP As New DefinePage_HGM7100N
            NP.PageType = Enum_PageType.NormalPage

            PAGE.Controls.Add(NP)
            PAGE.Controls.SetChildIndex(NP, PAGE.Controls.IndexOf(Me))
        End If

        SetPageID(PAGE)


    End Sub

    ' The move picture (top right) drags the whole page to another place in the page list.
    Private Sub PictureBox2_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        ' DoDragDrop blocks until the drop ends. The payload is this tile, which the drop handlers
        ' read back with GetData(GetType(DefinePage_HGM7100N)), and only Move is offered.
        If e.Button = MouseButtons.Left Then Me.DoDragDrop(Me, DragDropEffects.Move)
    End Sub
End Class
