Imports NorleNix
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_UserPage_HGM9400N
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the controls through InitializeComponent only; the tree, the theme list and the page
    ''' sets are filled in later by the Load handler.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes sure the base form is disposed even if disposing the components throws.
        Try
            ' ImageList1 and Timer1 were created with Me.components as their container, so
            ' disposing it here releases them too; when disposing is False only the base form is
            ' disposed.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim TreeNode1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点0")
        Dim TreeNode2 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点1")
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_UserPage_HGM9400N))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.FlowLayoutPanel3 = New System.Windows.Forms.FlowLayoutPanel
        Me.FlowLayoutPanel2 = New System.Windows.Forms.FlowLayoutPanel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Button3 = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel
        Me.TreeView1 = New System.Windows.Forms.TreeView
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.Controls.Add(Me.FlowLayoutPanel3)
        Me.Panel1.Controls.Add(Me.FlowLayoutPanel2)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.FlowLayoutPanel1)
        Me.Panel1.Controls.Add(Me.TreeView1)
        Me.Panel1.Location = New System.Drawing.Point(1, 1)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1039, 720)
        Me.Panel1.TabIndex = 0
        '
        'FlowLayoutPanel3
        '
        Me.FlowLayoutPanel3.Location = New System.Drawing.Point(28, 59)
        Me.FlowLayoutPanel3.Name = "FlowLayoutPanel3"
        Me.FlowLayoutPanel3.Size = New System.Drawing.Size(721, 648)
        Me.FlowLayoutPanel3.TabIndex = 20
        '
        'FlowLayoutPanel2
        '
        Me.FlowLayoutPanel2.Location = New System.Drawing.Point(20, 59)
        Me.FlowLayoutPanel2.Name = "FlowLayoutPanel2"
        Me.FlowLayoutPanel2.Size = New System.Drawing.Size(721, 648)
        Me.FlowLayoutPanel2.TabIndex = 19
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ComboBox1)
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Location = New System.Drawing.Point(14, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(710, 54)
        Me.GroupBox1.TabIndex = 18
        Me.GroupBox1.TabStop = False
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(125, 20)
        Me.ComboBox1.MaxDropDownItems = 25
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(206, 22)
        Me.ComboBox1.TabIndex = 16
        '
        'Button3
        '
        Me.Button3.BackgroundImage = My.Resources.Resources.saveHS
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.Location = New System.Drawing.Point(562, 18)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(33, 25)
        Me.Button3.TabIndex = 17
        Me.Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(8, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(113, 14)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "主题选择"
        '
        'Button2
        '
        Me.Button2.BackgroundImage = My.Resources.Resources.openfolderHS
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(529, 18)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(33, 25)
        Me.Button2.TabIndex = 17
        Me.Button2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(595, 18)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(104, 25)
        Me.Button1.TabIndex = 17
        Me.Button1.Text = " 恢复默认值"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(13, 59)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(721, 648)
        Me.FlowLayoutPanel1.TabIndex = 4
        '
        'TreeView1
        '
        Me.TreeView1.AllowDrop = True
        Me.TreeView1.ImageIndex = 0
        Me.TreeView1.ImageList = Me.ImageList1
        Me.TreeView1.Location = New System.Drawing.Point(756, 6)
        Me.TreeView1.Name = "TreeView1"
        TreeNode1.Name = "节点0"
        TreeNode1.Text = "节点0"
        TreeNode2.Name = "节点1"
        TreeNode2.Text = "节点1"
        Me.TreeView1.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode1, TreeNode2})
        Me.TreeView1.SelectedImageIndex = 0
        Me.TreeView1.Size = New System.Drawing.Size(278, 708)
        Me.TreeView1.TabIndex = 3
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "0.png")
        Me.ImageList1.Images.SetKeyName(1, "发电.png")
        Me.ImageList1.Images.SetKeyName(2, "市电.png")
        Me.ImageList1.Images.SetKeyName(3, "负载.png")
        Me.ImageList1.Images.SetKeyName(4, "累计电能.png")
        Me.ImageList1.Images.SetKeyName(5, "维护时间.png")
        Me.ImageList1.Images.SetKeyName(6, "转速.png")
        Me.ImageList1.Images.SetKeyName(7, "机油压力.png")
        Me.ImageList1.Images.SetKeyName(8, "温度.png")
        Me.ImageList1.Images.SetKeyName(9, "液位.png")
        Me.ImageList1.Images.SetKeyName(10, "电池.png")
        Me.ImageList1.Images.SetKeyName(11, "累计运行.png")
        Me.ImageList1.Images.SetKeyName(12, "维护日期.png")
        '
        'Timer1
        '
        '
        'Frm_UserPage_HGM7100N
        '
        Me.AllowDrop = True
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1042, 725)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Frm_UserPage_HGM7100N"
        Me.Text = "Frm_UserPage"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents FlowLayoutPanel3 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents FlowLayoutPanel2 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer

    ''' <summary>
    ''' TreeView1_MouseDown sets this to a box of SystemInformation.DragSize centred on the press
    ''' point. For example, a 4 by 4 drag size and a press at (100, 50) give a box at (98, 48) of
    ''' size 4 by 4, and with integer division an odd width of 5 gives an offset of 2.
    ''' </summary>
    Dim dragBoxFromMouseDown As Rectangle
    Dim screenOffset As Point
    Dim dragNode As TreeNode
    Dim isLoad As Boolean = False
    Private Sub Frm_UserPage_HGM9400N_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged

    End Sub

    ''' <summary>
    ''' Closing writes back through the parameterless WriteValue, which handles set 1 and then set
    ''' 2.
    ''' </summary>
    Private Sub Frm_UserPage_HGM9400N_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    ''' <summary>
    ''' The order matters: the panels are set up and labelled, the theme list is filled, and the
    ''' tree is built before any set is read. ReadValue looks up tree nodes by Name, so it depends
    ''' on the nodes LoadTreeview adds, and the Select Case depends on the index AddComboItem leaves
    ''' selected.
    ''' </summary>
    Private Sub Frm_UserPage_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Set 0 is shown read-only and is never written back on close.
        FlowLayoutPanel1.Enabled = False
        ' The designer places the three sets at different Left positions, and this lines them up
        ' so they share one spot.
        FlowLayoutPanel2.Left = FlowLayoutPanel1.Left
        FlowLayoutPanel3.Left = FlowLayoutPanel1.Left

        ' Only Chinese and TradionalChinese get their own texts; any other language value falls to
        ' Case Else and shows English.
        Select Case NorleNix.Common.Language
            Case _Language.Chinese
                Label1.Text = "主题选择"
                Button1.Text = " " & "恢复默认值"
            Case _Language.TradionalChinese
                Label1.Text = "主題選擇"
                Button1.Text = " " & "恢復默認值"
            Case Else
                Label1.Text = "Select Theme"
                Button1.Text = " Default Reset"

        End Select
        ' The index this leaves in ComboBox1.SelectedIndex decides which set the Select Case below
        ' reads, and an index above 2 reads none as well.
        AddComboItem(ComboBox1, ParaSet_9400N.UserPageSelect_C, ParaSet_9400N.UserPageSelect_TW, ParaSet_9400N.UserPageSelect_E)

        LoadTreeview()

        ' Only the set matching the selected theme is read. If nothing is selected, no set is
        ' read.
        Select Case ComboBox1.SelectedIndex
            Case 0
                ReadValue(FlowLayoutPanel1, 0)
            Case 1
                ReadValue(FlowLayoutPanel2, 1)
            Case 2
                ReadValue(FlowLayoutPanel3, 2)
        End Select

        Timer1.Enabled = True
    End Sub


    ''' <summary>
    ''' Copies ConfigList entries from StartIndex onward into UserPageData, one word per entry. For
    ''' example, StartIndex 60 with a 60-word UserPageData fills it from entries 60 through 119; the
    ''' list is turned into an array once and the loop indexes that array.
    ''' </summary>
    Private Sub GetValue(ByVal StartIndex As Integer)
        ' ConfigList must hold StartIndex + UserPageData.Length entries.
        Dim configs() As Config = BigConfig_Output.ConfigList.ToArray
        For i = 0 To UserPageData.Length - 1
            UserPageData(i) = configs(StartIndex + i).IndataValue
        Next
    End Sub

    ''' <summary>
    ''' This is the reverse of GetValue: word i goes to entry StartIndex + i, written through
    ''' ConfigList itself, so the same range rule holds, and a short list fails partway with the
    ''' earlier entries already changed.
    ''' </summary>
    Private Sub SetValue(ByVal StartIndex As Integer)
        For i = 0 To UserPageData.Length - 1
            BigConfig_Output.ConfigList(i + StartIndex).IndataValue = UserPageData(i)
        Next
    End Sub


    ''' <summary>
    ''' Rebuilds the three panels in order 0, 1, 2, each from the current UserPageData.
    ''' </summary>
    Private Sub ReadValue()
        ReadValue(FlowLayoutPanel1, 0)
        ReadValue(FlowLayoutPanel2, 1)
        ReadValue(FlowLayoutPanel3, 2)
    End Sub
    ''' <summary>
    ''' Writes set 1 and then set 2, in that order.
    ''' </summary>
    Private Sub WriteValue()
        WriteValue(FlowLayoutPanel2, 1)
        WriteValue(FlowLayoutPanel3, 2)
    End Sub

    ''' <summary>
    ''' Turns UserPageData into page controls for FLP. Each 5-word block becomes a full page, a
    ''' normal page of up to ten cells, or the closing null page, and the finished list replaces the
    ''' panel's children.
    ''' </summary>
    Private Sub ReadValue(ByRef FLP As FlowLayoutPanel, ByVal SelectId As Byte, Optional ByVal openFile As Boolean = False)

        Dim ListPage As New List(Of DefinePage_HGM9400N)
        ' The layout is 60 words read as 12 pages of 5 words each (j = 0, 5, ..., 55), so
        ' UserPageData must hold at least 60 words.
        For j = 0 To 59 Step 5

            Dim isPageNULL As Boolean = True
            ' The scan runs from this page to the end of the layout, so a page counts as empty
            ' only when every later word is also zero. A zero page followed by data still becomes
            ' a page with no rows.
            For z = j To 59
                If UserPageData(z) <> 0 Then
                    isPageNULL = False
                    Exit For
                End If
            Next
            ' One null page marks the end of the set and scanning stops, so a layout of all zeros
            ' shows just a single null page.
            If isPageNULL = True Then
                If ListPage.Count < 12 Then
                    ListPage.Add(New DefinePage_HGM9400N(Enum_PageType.Null_PageType))
                End If
                Exit For
            Else


                Dim Page As New DefinePage_HGM9400N
                ' Only the first word of a page is checked for the full-page markers. For a full
                ' page the other four words are not read.
                If (UserPageData(j) >> 8) = &HFE Then
                    Page.PageType = Enum_PageType.FullPage_UserPage
                    ListPage.Add(Page)
                ElseIf (UserPageData(j) >> 8) = &HFF Then
                    Page.PageType = Enum_PageType.FullPage_Alarm
                    ListPage.Add(Page)
                Else
                    Page.PageType = Enum_PageType.NormalPage
                    ' Word j + i fills table row i, so the five words of a page map to rows 0
                    ' through 4.
                    For i = 0 To 4

                        ' Each word is one row. The high byte is the item code for column 0 and
                        ' the low byte is the code for column 1. For example, &H0305 puts node "3"
                        ' on the left and node "5" on the right, and a zero byte leaves that cell
                        ' empty.
                        If (UserPageData(j + i) >> 8) <> 0 Then
                            Dim dra As New DefineRow_HGM9400N()
                            ' A nonzero code must match the Name of some tree node, or indexing
                            ' the empty Find result throws.
                            Dim mnode As TreeNode = TreeView1.Nodes.Find((UserPageData(j + i) >> 8).ToString, True)(0) '这里可以去节点的索引，也可以是节点的 ImageIndex

                            ' The node's Tag must convert to a Byte for CByte. NodeIndex is read
                            ' back from the node's Name, so it equals the code just looked up, and
                            ' the node's ImageIndex must be a valid index into ImageList1.
                            dra.NodeType = CByte(mnode.Tag)
                            dra.DispalyText = mnode.Text
                            dra.NodeIndex = Val(mnode.Name)
                            dra.PictureBox1.Image = ImageList1.Images(mnode.ImageIndex)
                            dra.ParentPage = Page
                            SetStatusRow(dra)
                            ' Full-row items span both columns and half-row items span one.
                            Select Case dra.NodeType
                                Case UserPageEnum_NodeType.FullRow_Str, UserPageEnum_NodeType.FullRow_Icon, UserPageEnum_NodeType.FullRow_Value
                                    Page.TableLayoutPanel1.SetColumnSpan(dra, 2)
                                Case UserPageEnum_NodeType.HalfRow_Str, UserPageEnum_NodeType.HalfRow_Icon, UserPageEnum_NodeType.HalfRow_Value
                                    Page.TableLayoutPanel1.SetColumnSpan(dra, 1)
                            End Select
                            ' Node types outside the six listed get no span call and keep the
                            ' default span; the cell is column 0 of row i.
                            Page.TableLayoutPanel1.Controls.Add(dra, 0, i)
                        End If
                        ' The low byte is the right-hand code: &H0305 And &HFF is 5, which looks
                        ' up node "5" the same way, so it too must name a tree node.
                        If (UserPageData(j + i) And &HFF) <> 0 Then
                            Dim drb As New DefineRow_HGM9400N()
                            Dim mnode As TreeNode = TreeView1.Nodes.Find((UserPageData(j + i) And &HFF).ToString, True)(0)
                            drb.NodeType = CByte(mnode.Tag)
                            drb.DispalyText = mnode.Text
                            drb.NodeIndex = Val(mnode.Name)
                            drb.PictureBox1.Image = ImageList1.Images(mnode.ImageIndex)
                            drb.ParentPage = Page

                            SetStatusRow(drb)
                            Select Case drb.NodeType
                                Case UserPageEnum_NodeType.FullRow_Str, UserPageEnum_NodeType.FullRow_Icon, UserPageEnum_NodeType.FullRow_Value
                                    Page.TableLayoutPanel1.SetColumnSpan(drb, 2)
                                Case UserPageEnum_NodeType.HalfRow_Str, UserPageEnum_NodeType.HalfRow_Icon, UserPageEnum_NodeType.HalfRow_Value
                                    Page.TableLayoutPanel1.SetColumnSpan(drb, 1)
                            End Select
                            Page.TableLayoutPanel1.Controls.Add(drb, 1, i)
                        End If
                    Next
                    ListPage.Add(Page)
                End If
            End If


        Next


        ' The old pages are removed first. The new list is added in one AddRange while layout is
        ' suspended, so the panel lays out its pages once at ResumeLayout, and SetPageID gets the
        ' panel after the pages are already its children.
        FLP.Controls.Clear()
        FLP.SuspendLayout()
        FLP.Controls.AddRange(ListPage.ToArray)
        SetPageID(FLP)
        FLP.ResumeLayout()
    End Sub


    Public Sub WriteValue(ByRef FLP As FlowLayoutPanel, ByVal SelectID As Integer)

    End Sub

End Class
