' Manages one page tile of a user-page editor, where pages sit side by side in a FlowLayoutPanel.
' The PageType setter picks the face that shows: a grid that takes dropped DefineRow_HGM9400N
' items, an alarm face, a user-page face, or an add-page placeholder. Pages are reordered by
' dragging the move picture, deleted with the close picture, and added with the left, right or
' placeholder add pictures. Every change of order or count ends by passing the parent panel to
' ModSub.SetPageID. The shared UserPageDefine_HGM9400N.CurrentPage and CurrentRow decide which
' page shows its buttons and which row shows its delete button.
Imports NorleNix.Common
''' <summary>
''' A page tile shown in a FlowLayoutPanel. It holds up to five rows by two columns of
''' DefineRow_HGM9400N controls, or an alarm, user-page or add-page face.
''' </summary>
Public Class DefinePage_HGM9400N
    ''' <summary>
    ''' Tested in PictureBox2_MouseMove before a drag starts; mouse-up on the move picture resets it
    ''' to Rectangle.Empty.
    ''' </summary>
    Private dragBoxFromMouseDown As Rectangle
    ''' <summary>
    ''' Captured just before the drag in PictureBox2_MouseMove, and subtracted from the cursor
    ''' position in PictureBox2_QueryContinueDrag.
    ''' </summary>
    Private screenOffset As Point

    ''' <summary>
    ''' Writing this field directly skips the face switch done by the PageType setter, so code
    ''' outside the property sets the property instead.
    ''' </summary>
    Private _PageType As Enum_PageType

    <System.ComponentModel.Description("节点显示类型")> _
    Public Property PageType() As Enum_PageType
        Get
            Return _PageType
        End Get
        Set(ByVal value As Enum_PageType)
            _PageType = value
            ' Each case sets the grid's Enabled flag and the visibility of the three overlay
            ' faces. The three non-normal cases dispose of every grid row first, so a page set
            ' back to NormalPage comes back with an empty grid.
            Select Case _PageType
                Case Enum_PageType.NormalPage
                    TableLayoutPanel1.Enabled = True
                    PnlAlarm.Visible = False
                    PnlUserpage.Visible = False
                    PicNewPage.Visible = False
                Case Enum_PageType.NewPage
                    ClearRows()
                    TableLayoutPanel1.Enabled = False
                    PnlAlarm.Visible = False
                    PnlUserpage.Visible = False
                    PicNewPage.Visible = True
                Case Enum_PageType.FullPage_Alarm
                    ClearRows()
                    TableLayoutPanel1.Enabled = False
                    PnlAlarm.Visible = True
                    PnlUserpage.Visible = False
                    PicNewPage.Visible = False
                    ' Only the two Chinese language choices get their own text; any other Language
                    ' value falls through to the English labels.
                    If Language = _Language.语言_中文 Then
                        Label1.Text = "无停机报警"
                        Label2.Text = "无警告报警"
                    ElseIf Language = _Language.语言_繁体 Then
                        Label1.Text = "無停機報警"
                        Label2.Text = "無警告報警"
                    Else
                        Label1.Text = "No shutdown alarm"
                        Label2.Text = "No warn"
                    End If
                Case Enum_PageType.FullPage_UserPage
                    ClearRows()
                    TableLayoutPanel1.Enabled = False
                    PnlAlarm.Visible = False
                    PnlUserpage.Visible = True
                    PicNewPage.Visible = False
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Empties the grid and disposes of every row that was in it.
    ''' </summary>
    Private Sub ClearRows()
        ' The upper bound is Count - 1, so an empty grid gives a zero-length array and the loop
        ' below does nothing.
        Dim rows(TableLayoutPanel1.Controls.Count - 1) As Control
        ' The rows are copied out before Clear, because the collection is empty afterwards and the
        ' array is the only remaining list of what must be disposed.
        TableLayoutPanel1.Controls.CopyTo(rows, 0)
        TableLayoutPanel1.Controls.Clear()
        For Each row As Control In rows
            row.Dispose()
        Next
    End Sub

    ''' <summary>
    ''' Leaves PageType at its default value without running the setter, so the faces stay as the
    ''' designer laid them out. PictureBox2_MouseDown has no Handles clause, so it is attached here
    ''' by hand.
    ''' </summary>
    Public Sub New()
        ' 此调用是设计器所必需的。
        InitializeComponent()

        ' 在 InitializeComponent() 调用之后添加任何初始化。
        AddHandler PictureBox2.MouseDown, AddressOf PictureBox2_MouseDown
    End Sub

    ''' <summary>
    ''' PageType is assigned only after InitializeComponent, because its setter changes controls
    ''' that the designer creates.
    ''' </summary>
    Public Sub New(ByVal _PageType As Enum_PageType)
        ' 此调用是设计器所必需的。
        InitializeComponent()

        ' 在 InitializeComponent() 调用之后添加任何初始化。
        PageType = _PageType       '页 常规页 新建页 告警页 多页
        ' Both constructors attach the same handler, so a page drag works whichever constructor
        ' built the page.
        AddHandler PictureBox2.MouseDown, AddressOf PictureBox2_MouseDown
    End Sub

#Region "左上角功能按键"
    Private Sub PictureBox3_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox3.MouseUp
        PictureBox3.Image = My.Resources.关闭红

    End Sub

    ''' <summary>
    ''' Pressing shows the grey image; MouseUp turns it red again, because the cursor is still over
    ''' the picture.
    ''' </summary>
    Private Sub PictureBox3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox3.MouseDown
        PictureBox3.Image = My.Resources.关闭灰
    End Sub
    Private Sub PictureBox3_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox3.MouseEnter
        PictureBox3.Image = My.Resources.关闭红
        ' Called with no argument, SetButtonVisible defaults to False, so the current row's delete
        ' button is hidden when the cursor reaches the close picture.
        If UserPageDefine_HGM9400N.CurrentRow IsNot Nothing Then UserPageDefine_HGM9400N.CurrentRow.SetButtonVisible()

    End Sub

    Private Sub PictureBox3_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox3.MouseLeave
        PictureBox3.Image = My.Resources.关闭灰
    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click

    End Sub
    Private Sub PictureBox2_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox2.MouseEnter
        PictureBox2.Image = My.Resources.movered
        ' Hides the current row's delete button in the same way as the close picture does.
        If UserPageDefine_HGM9400N.CurrentRow IsNot Nothing Then UserPageDefine_HGM9400N.CurrentRow.SetButtonVisible()

    End Sub

    Private Sub PictureBox2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox2.MouseLeave
        PictureBox2.Image = My.Resources.move
    End Sub

#End Region

#Region "改变界面自身属性"
    '控件配置用，选中后显示配置界面
    Public Sub SetButtonVisible(Optional ByVal isShow As Boolean = False)
        ' A NewPage placeholder never shows its move, close or add pictures, even when isShow is
        ' True.
        If isShow And (Not PageType = Enum_PageType.NewPage) Then
            PictureBox2.Visible = True
            PictureBox3.Visible = True

            ' Pages are capped at twelve children of the parent panel. At exactly twelve, the add
            ' buttons show only when the last child is the NewPage placeholder, because adding a
            ' page removes that placeholder. Every child of the parent is cast to
            ' DefinePage_HGM9400N.
            If Me.Parent.Controls.Count < 12 Then
                PicLeftNew.Visible = True
                PicRightNew.Visible = True
            ElseIf Me.Parent.Controls.Count = 12 Then
                ' If there are twelve children and the last one is a normal page, or if there are
                ' more than twelve, the add pictures keep whatever visibility they had before.
                If CType(Me.Parent.Controls(11), DefinePage_HGM9400N).PageType = Enum_PageType.NewPage Then
                    PicLeftNew.Visible = True
                    PicRightNew.Visible = True
                End If
            End If
        Else
            ' Hides all four pictures; this is the path taken when another page or row calls
            ' SetButtonVisible with no argument.
            PictureBox2.Visible = False
            PictureBox3.Visible = False
            PicLeftNew.Visible = False
            PicRightNew.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Moves the shared CurrentPage to this page. The previous page's buttons and its two
    ''' face-close pictures are hidden first, so only one page shows its controls at a time.
    ''' </summary>
    Public Sub MouseEnter_Define()
        If UserPageDefine_HGM9400N.CurrentPage Is Nothing Then
            UserPageDefine_HGM9400N.CurrentPage = Me
        Else
            If UserPageDefine_HGM9400N.CurrentPage IsNot Me Then
                UserPageDefine_HGM9400N.CurrentPage.SetButtonVisible()
                UserPageDefine_HGM9400N.CurrentPage.PictureBox4.Visible = False
                UserPageDefine_HGM9400N.CurrentPage.PictureBox1.Visible = False
            End If
            UserPageDefine_HGM9400N.CurrentPage = Me
        End If
        SetButtonVisible(True)
    End Sub
#End Region

#Region "拖动变换页面顺序"
    ''' <summary>
    ''' Reorders pages when one is dropped on this page. Dropping on the right half puts the dragged
    ''' page after this one, dropping on the left half puts it before. Example with A,B,C,D: A
    ''' dropped on the right half of C becomes B,C,A,D; D dropped on the left half of B becomes
    ''' A,D,B,C.
    ''' </summary>
    Private Sub DefinePage_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragDrop, PictureBox2.DragDrop, Label2.DragDrop, Label1.DragDrop, PictureBox3.DragDrop, PicNewPage.DragDrop, Panel1.DragDrop, PnlUserpage.DragDrop, PnlAlarm.DragDrop
        If e.Data.GetDataPresent(GetType(DefinePage_HGM9400N)) Then
            Dim pn As DefinePage_HGM9400N
            pn = e.Data.GetData(GetType(DefinePage_HGM9400N))
            ' Uses this class's = operator, so dropping a page onto itself changes nothing.
            If pn = Me Then Exit Sub
            Dim pn_parent As FlowLayoutPanel
            pn_parent = Me.Parent
            ' Uses the live screen cursor, converted to this page's client coordinates, and
            ' compares it with half the page's width.
            If Me.PointToClient(Control.MousePosition).X > Me.Width / 2 Then '在控件右边
                ' When the dragged page sits before this one, removing it shifts this page down by
                ' one, so the target index is one smaller than the plain before or after position.
                If pn_parent.Controls.IndexOf(pn) < pn_parent.Controls.IndexOf(Me) Then
                    pn_parent.Controls.SetChildIndex(pn, pn_parent.Controls.IndexOf(Me))
                Else
                    pn_parent.Controls.SetChildIndex(pn, pn_parent.Controls.IndexOf(Me) + 1)
                End If
            Else
                If pn_parent.Controls.IndexOf(pn) < pn_parent.Controls.IndexOf(Me) Then
                    pn_parent.Controls.SetChildIndex(pn, pn_parent.Controls.IndexOf(Me) - 1)
                Else
                    pn_parent.Controls.SetChildIndex(pn, pn_parent.Controls.IndexOf(Me))
                End If
            End If
            ' Runs after every reorder so that the parent panel is processed in its new order.
            ModSub.SetPageID(pn_parent)


        End If
    End Sub
    ''' <summary>
    ''' A NewPage placeholder refuses page drops. Other pages accept them, preferring Copy when the
    ''' source allows it and Move otherwise; the page drag itself allows only Move.
    ''' </summary>
    Private Sub DefinePage_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragEnter, PictureBox2.DragEnter, Label1.DragEnter, Label2.DragEnter, PictureBox3.DragEnter, PicNewPage.DragEnter, Panel1.DragEnter, PnlUserpage.DragEnter, PnlAlarm.DragEnter
        If e.Data.GetDataPresent(GetType(DefinePage_HGM9400N)) Then
            Dim pn As DefinePage_HGM9400N
            pn = e.Data.GetData(GetType(DefinePage_HGM9400N))
            If Me.PageType = Enum_PageType.NewPage Then
                e.Effect = DragDropEffects.None
            Else
                If (e.AllowedEffect And DragDropEffects.Copy) = DragDropEffects.Copy Then
                    e.Effect = DragDropEffects.Copy
                ElseIf (e.AllowedEffect And DragDropEffects.Move) = DragDropEffects.Move Then
                    e.Effect = DragDropEffects.Move
                Else
                    e.Effect = DragDropEffects.None
                    Exit Sub
                End If
            End If
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

#End Region

#Region "行处理"
    ''' <summary>
    ''' Makes this page current and hides the delete button of whichever row is current.
    ''' </summary>
    Private Sub DefinePage_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseEnter
        MouseEnter_Define()
        If UserPageDefine_HGM9400N.CurrentRow IsNot Nothing Then UserPageDefine_HGM9400N.CurrentRow.SetButtonVisible()
    End Sub
    ''' <summary>
    ''' Leaving the tile hides the current row's delete button and both face-close pictures.
    ''' </summary>
    Private Sub DefinePage_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseLeave
        If UserPageDefine_HGM9400N.CurrentRow IsNot Nothing Then UserPageDefine_HGM9400N.CurrentRow.SetButtonVisible()
        PictureBox4.Visible = False
        PictureBox1.Visible = False
    End Sub
    ''' <summary>
    ''' Handles items dropped into the grid, and also pages dropped onto the grid area.
    ''' </summary>
    Private Sub TableLayoutPanel1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TableLayoutPanel1.DragDrop      '行 停机 告警 用户页 空页 普通页
        Dim drowid, dcolid As Integer
        If e.Data.GetDataPresent(GetType(DefineRow_HGM9400N)) Then
            '拖放行
            Dim pn_data As DefineRow_HGM9400N
            pn_data = e.Data.GetData(GetType(DefineRow_HGM9400N))
            ' A full-page item changes this page's face, and the item itself is never placed in
            ' the grid.
            If pn_data.NodeType = UserPageEnum_NodeType.FullPage_Alarm Then
                Me.PageType = Enum_PageType.FullPage_Alarm
                Exit Sub
            ElseIf pn_data.NodeType = UserPageEnum_NodeType.FullPage_UserPage Then
                Me.PageType = Enum_PageType.FullPage_UserPage
                Exit Sub
            End If
            ' The cell is found by integer division using the first row's height and the first
            ' column's width. Example: rows 20 high and columns 100 wide, with a drop at client
            ' point (150, 45), give row 2 and column 1.
            drowid = Me.TableLayoutPanel1.PointToClient(New Point(e.X, e.Y)).Y \ CInt(Me.TableLayoutPanel1.RowStyles(0).Height) '根据y值计算行
            dcolid = Me.TableLayoutPanel1.PointToClient(New Point(e.X, e.Y)).X \ CInt(Me.TableLayoutPanel1.ColumnStyles(0).Width) '根据x值计算列
            ' Drops outside the five-row, two-column grid are ignored.
            If (drowid > 4) Or (dcolid > 1) Then Exit Sub
            ' A drop on an occupied cell is ignored, so an existing item is never replaced by a
            ' half-row item.
            If Not Me.TableLayoutPanel1.GetControlFromPosition(dcolid, drowid) Is Nothing Then Exit Sub '目标行非空，返回
            Select Case pn_data.NodeType
                Case UserPageEnum_NodeType.FullRow_Str, UserPageEnum_NodeType.FullRow_Icon, UserPageEnum_NodeType.FullRow_Value
                    '全行
                    If Not Me.TableLayoutPanel1.GetControlFromPosition(0, drowid) Is Nothing Then
                        CType(Me.TableLayoutPanel1.GetControlFromPosition(0, drowid), DefineRow_HGM9400N).DeleteMe()
                    End If
                    If Not Me.TableLayoutPanel1.GetControlFromPosition(1, drowid) Is Nothing Then
                        CType(Me.TableLayoutPanel1.GetControlFromPosition(1, drowid), DefineRow_HGM9400N).DeleteMe()
                    End If
                    If Me.TableLayoutPanel1.GetColumnSpan(pn_data) <> 2 Then
                        Me.TableLayoutPanel1.SetColumnSpan(pn_data, 2)
                    End If
                    ' Full-row items always start at column 0, whichever half received the drop.
                    dcolid = 0
                Case UserPageEnum_NodeType.HalfRow_Str, UserPageEnum_NodeType.HalfRow_Icon, UserPageEnum_NodeType.HalfRow_Value
                    '半行
                    Me.TableLayoutPanel1.SetColumnSpan(pn_data, 1)
            End Select

            ' With Move, the item leaves its old container first. With Copy, this same instance is
            ' still added below, so no second row is created.
            If (e.Effect = DragDropEffects.Move) Then
                Dim pn_parent As Control
                pn_parent = pn_data.Parent
                pn_parent.Controls.Remove(pn_data)
            ElseIf e.Effect = DragDropEffects.Copy Then

            End If
            ' The cell position is set before Add, so the item lands in the computed cell rather
            ' than in the grid's next free cell.
            Me.TableLayoutPanel1.SetCellPosition(pn_data, New TableLayoutPanelCellPosition(dcolid, drowid))
            Me.TableLayoutPanel1.Controls.Add(pn_data)
            ' Records which page now holds the item.
            pn_data.ParentPage = Me
        ElseIf e.Data.GetDataPresent(GetType(DefinePage_HGM9400N)) Then
            '拖放页
            Dim pn As DefinePage_HGM9400N
            pn = e.Data.GetData(GetType(DefinePage_HGM9400N))
            ' A page dropped on the grid is reordered by the same rules as DefinePage_DragDrop.
            If pn = Me Then Exit Sub
            Dim pn_parent As FlowLayoutPanel
            pn_parent = Me.Parent
            If Me.PointToClient(Control.MousePosition).X > Me.Width / 2 Then '在控件右边
                If pn_parent.Controls.IndexOf(pn) < pn_parent.Controls.IndexOf(Me) Then
                    pn_parent.Controls.SetChildIndex(pn, pn_parent.Controls.IndexOf(Me))
                Else
                    pn_parent.Controls.SetChildIndex(pn, pn_parent.Controls.IndexOf(Me) + 1)
                End If
            Else
                If pn_parent.Controls.IndexOf(pn) < pn_parent.Controls.IndexOf(Me) Then
                    pn_parent.Controls.SetChildIndex(pn, pn_parent.Controls.IndexOf(Me) - 1)
                Else
                    pn_parent.Controls.SetChildIndex(pn, pn_parent.Controls.IndexOf(Me))
                End If
            End If
            ModSub.SetPageID(pn_parent)


        End If
    End Sub


    Private Sub Panel1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel1.MouseEnter, TableLayoutPanel1.MouseEnter
        ' Raising the tile's own MouseEnter runs DefinePage_MouseEnter, so hovering over these
        ' child controls selects the page as if the tile itself were entered.
        MyBase.OnMouseEnter(e)
    End Sub

    Private Sub Panel1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel1.MouseLeave
        ' Only Panel1 forwards MouseLeave; leaving the grid raises nothing on the tile.
        MyBase.OnMouseLeave(e)

    End Sub


    ''' <summary>
    ''' Deletes this page after the user confirms, then disposes of it once it is no longer in the
    ''' panel.
    ''' </summary>
    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        Dim msgres As MsgBoxResult
        msgres = MsgBox(Common_9400N.Info(ParaSet_9400N.info_Text.确定删除吗), vbOKCancel + vbInformation, Common_9400N.Info(ParaSet_9400N.info_Text.警告))
        If msgres = MsgBoxResult.Cancel Then Exit Sub
        Dim pn_parent As FlowLayoutPanel
        pn_parent = Me.Parent
        pn_parent.Controls.Remove(Me)
        ' Keeps a placeholder available. Example: with twelve normal pages, deleting one leaves
        ' eleven with a normal page last, so a NewPage is appended. If the twelve included a
        ' placeholder at the end, it is still last and nothing is added.
        If pn_parent.Controls.Count = 11 Then
            If CType(pn_parent.Controls(10), DefinePage_HGM9400N).PageType <> Enum_PageType.NewPage Then
                Dim NewPage As New DefinePage_HGM9400N()
                NewPage.PageType = Enum_PageType.NewPage
                pn_parent.Controls.Add(NewPage)
            End If

        End If
        ModSub.SetPageID(pn_parent)
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Rows are always accepted, Copy first and Move otherwise. A dragged NewPage placeholder
    ''' returns without setting Effect.
    ''' </summary>
    Private Sub TableLayoutPanel1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TableLayoutPanel1.DragEnter

        If e.Data.GetDataPresent(GetType(DefineRow_HGM9400N)) Then
            If (e.AllowedEffect And DragDropEffects.Copy) = DragDropEffects.Copy Then
                e.Effect = DragDropEffects.Copy
            ElseIf (e.AllowedEffect And DragDropEffects.Move) = DragDropEffects.Move Then
                e.Effect = DragDropEffects.Move
            Else
                e.Effect = DragDropEffects.None
                Exit Sub
            End If
        ElseIf e.Data.GetDataPresent(GetType(DefinePage_HGM9400N)) Then
            Dim pn As DefinePage_HGM9400N
            pn = e.Data.GetData(GetType(DefinePage_HGM9400N))
            If pn.PageType = Enum_PageType.NewPage Then Exit Sub

            If (e.AllowedEffect And DragDropEffects.Copy) = DragDropEffects.Copy Then
                e.Effect = DragDropEffects.Copy
            ElseIf (e.AllowedEffect And DragDropEffects.Move) = DragDropEffects.Move Then
                e.Effect = DragDropEffects.Move
            Else
                e.Effect = DragDropEffects.None
                Exit Sub
            End If
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

#End Region

#Region "新加页"
    Private Sub PicNewPage_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicNewPage.MouseEnter
        ' Hover and release show one image and press and leave show the other, the same pattern as
        ' the other pictures.
        PicNewPage.Image = My.Resources.加页2
    End Sub

    Private Sub PicNewPage_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicNewPage.MouseLeave
        PicNewPage.Image = My.Resources.加页1
    End Sub

    Private Sub PicNewPage_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PicNewPage.MouseDown
        PicNewPage.Image = My.Resources.加页1
    End Sub

    Private Sub PicNewPage_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PicNewPage.MouseUp
        PicNewPage.Image = My.Resources.加页2
    End Sub


#End Region

#Region "告警页"

    ''' <summary>
    ''' Closing the alarm face returns the page to NormalPage with an empty grid, because the rows
    ''' were disposed when the alarm face was set.
    ''' </summary>
    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click
        Me.PnlAlarm.Visible = False
        Me.PageType = Enum_PageType.NormalPage
    End Sub

    ''' <summary>
    ''' PictureBox4 and PictureBox1 share these handlers, so the image is set through the late-bound
    ''' sender.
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
#End Region
#Region "用户页"
    Private Sub Label1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label1.MouseEnter, Label2.MouseEnter, PnlAlarm.MouseEnter
        ' Forwarding keeps the page selected while the cursor is over the alarm face, and shows
        ' that face's close picture.
        MyBase.OnMouseEnter(e)
        PictureBox4.Visible = True
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        ' Closing the user-page face also returns the page to an empty NormalPage.
        Me.PnlUserpage.Visible = False
        Me.PageType = Enum_PageType.NormalPage
    End Sub

    Private Sub PnlUserpage_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PnlUserpage.MouseEnter
        MyBase.OnMouseEnter(e)
        PictureBox1.Visible = True
    End Sub
#End Region

#Region "界面初始化"
    Private Sub DefinePage_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Lets pages be dropped directly onto the move picture; DefinePage_DragDrop handles that
        ' event.
        PictureBox2.AllowDrop = True
    End Sub

#End Region

    Private Sub PictureBox2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox2.MouseMove
        ' The left button must be down, and the cursor must have left dragBoxFromMouseDown while
        ' that box is not empty.
        If ((e.Button And MouseButtons.Left) = MouseButtons.Left) AndAlso ((dragBoxFromMouseDown <> Rectangle.Empty) And (Not dragBoxFromMouseDown.Contains(e.X, e.Y))) Then
            Try
                ' Exit Sub inside Try still runs the Finally block, so the drag below starts
                ' whenever the condition above holds.
                Exit Sub
            Catch
            Finally
                screenOffset = SystemInformation.WorkingArea.Location
                Dim dropEffect As DragDropEffects
                ' The page passes itself as the drag data. Drop targets read it back by the type
                ' DefinePage_HGM9400N.
                dropEffect = Me.DoDragDrop(Me, DragDropEffects.Move)
                If dropEffect = DragDropEffects.None Then
                End If
            End Try
        End If
    End Sub

    Private Sub PictureBox2_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox2.MouseUp
        dragBoxFromMouseDown = Rectangle.Empty
    End Sub

    Private Sub PictureBox2_QueryContinueDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.QueryContinueDragEventArgs) Handles PictureBox2.QueryContinueDrag
        Dim form As Form = PictureBox2.FindForm()
        ' Get the location of the form.
        Dim formScreenArea As Rectangle = form.DesktopBounds
        ' Compares the cursor, shifted by screenOffset, with the form's desktop bounds; e.Action
        ' is not changed here, so the drag continues or ends by the default rules.
        If (Control.MousePosition.X - screenOffset.X) < formScreenArea.Left Or (Control.MousePosition.X - screenOffset.X) > formScreenArea.Right Or (Control.MousePosition.Y - screenOffset.Y) < formScreenArea.Top Or (Control.MousePosition.Y - screenOffset.Y) > formScreenArea.Bottom Then '移动到合适（单位放置）的地方才可以用移动完成，而不是删除

        End If
    End Sub

    '两个控件是否相等判断
    Public Shared Operator =(ByVal Node1 As DefinePage_HGM9400N, ByVal Node2 As DefinePage_HGM9400N) As Boolean
        ' Object.Equals on controls compares references, so two distinct pages are never equal,
        ' and two Nothing values are equal.
        Return Object.Equals(Node1, Node2)
    End Operator

    '两个控件是否不相等判断
    Public Shared Operator <>(ByVal Node1 As DefinePage_HGM9400N, ByVal Node2 As DefinePage_HGM9400N) As Boolean
        Return Not Object.Equals(Node1, Node2)
    End Operator

    ''' <summary>
    ''' Inserts a new normal page just before this one.
    ''' </summary>
    Private Sub PicLeftNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicLeftNew.Click
        Dim parflow = CType(Me.Parent, FlowLayoutPanel)
        ' With twelve or more children, a NewPage placeholder in the last slot is removed to make
        ' room. If the last page is a normal page, no page is added.
        If parflow.Controls.Count >= 12 Then
            Dim tmps = CType(parflow.Controls(parflow.Controls.Count - 1), DefinePage_HGM9400N)
            If tmps.PageType = Enum_PageType.NewPage Then
                parflow.Controls.Remove(tmps)
            Else
                Exit Sub
            End If
        End If
        Dim index = parflow.Controls.IndexOf(Me)
        ' IndexOf gives -1 when this page is not in the panel; the new page then goes to the
        ' front.
        If index < 0 Then index = 0
        Dim newpage As New DefinePage_HGM9400N()
        newpage.PageType = Enum_PageType.NormalPage
        ' Add appends the new page, and SetChildIndex then moves it into place. Example: P0 to P10
        ' plus the placeholder, with left add on P3, removes the placeholder and puts the new page
        ' at index 3, giving twelve pages with P10 last.
        parflow.Controls.Add(newpage)

        parflow.Controls.SetChildIndex(newpage, index)
        ModSub.SetPageID(parflow)
        ' When the panel is full and has no placeholder at the end, the add pictures are hidden so
        ' no further page can be added.
        If parflow.Controls.Count >= 12 Then
            Dim tmps = CType(parflow.Controls(parflow.Controls.Count - 1), DefinePage_HGM9400N)
            If tmps.PageType = Enum_PageType.NewPage Then
            Else
                PicLeftNew.Visible = False
                PicRightNew.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Works like PicLeftNew_Click, except that the new page goes just after this one.
    ''' </summary>
    Private Sub PicRightNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicRightNew.Click
        Dim parflow = CType(Me.Parent, FlowLayoutPanel)
        If parflow.Controls.Count >= 12 Then
            Dim tmps = CType(parflow.Controls(parflow.Controls.Count - 1), DefinePage_HGM9400N)
            If tmps.PageType = Enum_PageType.NewPage Then
                parflow.Controls.Remove(tmps)
            Else
                Exit Sub
            End If
        End If
        ' Example: left add on P3 gives index 3, and right add gives index 4, so the new page
        ' follows P3.
        Dim index = parflow.Controls.IndexOf(Me) + 1
        If index < 0 Then index = 0
        Dim newpage As New DefinePage_HGM9400N()
        newpage.PageType = Enum_PageType.NormalPage
        parflow.Controls.Add(newpage)

        parflow.Controls.SetChildIndex(newpage, index)
        ModSub.SetPageID(parflow)
        If parflow.Controls.Count >= 12 Then
            Dim tmps = CType(parflow.Controls(parflow.Controls.Count - 1), DefinePage_HGM9400N)
            If tmps.PageType = Enum_PageType.NewPage Then
            Else
                PicLeftNew.Visible = False
                PicRightNew.Visible = False
            End If
        End If
    End Sub





    Private Sub PicLeftNew_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PicLeftNew.MouseDown
        ' The left and right add pictures use the same press, release and hover image pattern as
        ' the other pictures.
        PicLeftNew.Image = My.Resources.LeftNew
    End Sub

    Private Sub PicLeftNew_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicLeftNew.MouseEnter
        PicLeftNew.Image = My.Resources.LeftNewRed

    End Sub

    Private Sub PicLeftNew_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicLeftNew.MouseLeave
        PicLeftNew.Image = My.Resources.LeftNew

    End Sub

    Private Sub PicLeftNew_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PicLeftNew.MouseUp
        PicLeftNew.Image = My.Resources.LeftNewRed
    End Sub

    Private Sub PicRightNew_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PicRightNew.MouseDown
        PicRightNew.Image = My.Resources.RightNew
    End Sub

    Private Sub PicRightNew_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicRightNew.MouseEnter
        PicRightNew.Image = My.Resources.RightNewRed
    End Sub

    Private Sub PicRightNew_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicRightNew.MouseLeave
        PicRightNew.Image = My.Resources.RightNew
    End Sub

    Private Sub PicRightNew_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PicRightNew.MouseUp
        PicRightNew.Image = My.Resources.RightNewRed
    End Sub

    ''' <summary>
    ''' Turns the placeholder into real pages.
    ''' </summary>
    Private Sub PicNewPage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicNewPage.Click
        Dim parflow = CType(Me.Parent, FlowLayoutPanel)
        ' At twelve or more children, the placeholder itself becomes a normal page and no
        ' placeholder is left.
        If parflow.Controls.Count >= 12 Then
            PageType = Enum_PageType.NormalPage
        Else
            Dim newpage As New DefinePage_HGM9400N()
            newpage.PageType = Enum_PageType.NormalPage
            parflow.Controls.Add(newpage)

            ' Otherwise the new page takes the placeholder's index and pushes it one place right.
            ' Example: five children with the placeholder at index 4 gives a new page at 4 and the
            ' placeholder at 5.
            parflow.Controls.SetChildIndex(newpage, parflow.Controls.IndexOf(Me))
        End If
        ModSub.SetPageID(parflow)
    End Sub

    ' The move picture (top right) drags the whole page to another place in the page list.
    Private Sub PictureBox2_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        ' The page passes itself as the drag data and offers only Move. DefinePage_DragDrop and
        ' TableLayoutPanel1_DragDrop read it back by type.
        If e.Button = MouseButtons.Left Then Me.DoDragDrop(Me, DragDropEffects.Move)
    End Sub
End Class
