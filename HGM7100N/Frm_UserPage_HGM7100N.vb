Imports NorleNix.Menu.MenuItems
Imports NorleNix.Setting
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_UserPage_HGM7100N
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Form dispose even if disposing the container throws.
        ' The container owns ImageList1 and Timer1, so those are released with it.
        Try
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
        Me.components = New System.ComponentModel.Container()
        Dim TreeNode1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点0")
        Dim TreeNode2 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点1")
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_UserPage_HGM7100N))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.FlowLayoutPanel3 = New System.Windows.Forms.FlowLayoutPanel()
        Me.FlowLayoutPanel2 = New System.Windows.Forms.FlowLayoutPanel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.TreeView1 = New System.Windows.Forms.TreeView()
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

    Dim dragBoxFromMouseDown As Rectangle

    Dim screenOffset As Point

    Dim dragNode As TreeNode
    Dim isLoad As Boolean = False

    Private Sub Frm_UserPage_HGM7100N_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
    End Sub

    ''' <summary>
    ''' This runs after the window has already closed, so the write-back reads controls that are
    ''' still alive but no longer shown.
    ''' </summary>
    Private Sub Frm_UserPage_HGM7100N_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Sub Frm_UserPage_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Panel 1 only shows decoded pages and cannot be edited; panels 2 and 3 are lined up with
        ' it so that all three sit in the same place, top 59 and size 721 by 648 from the
        ' designer.
        FlowLayoutPanel1.Enabled = False
        FlowLayoutPanel2.Left = FlowLayoutPanel1.Left
        FlowLayoutPanel3.Left = FlowLayoutPanel1.Left

        ' Both Chinese branches set the same text as the designer does, so the labels are right
        ' whatever language was active before.
        If NorleNix.Common.Language = NorleNix.Common._Language.CHINESE Then
            Label1.Text = "主题选择"
            Button1.Text = " 恢复默认值"
        Else
            ' Any language other than the two Chinese variants falls back to English.
            If NorleNix.Common.Language = NorleNix.Common._Language.TAIWAN Then
                Label1.Text = "主題選擇"
                Button1.Text = " 恢復默認值"
            Else
                Label1.Text = "Select Theme"
                Button1.Text = " Default Reset"

            End If
        End If
        ' The combo box is filled before its SelectedIndex chooses the panel below. Any index
        ' outside 0 to 2, including -1, leaves every panel empty.
        Call Common_7100N.AddComboItem(ComboBox1, ParaSet_7100N.UserPageSelect_C, ParaSet_7100N.UserPageSelect_TW, ParaSet_7100N.UserPageSelect_E)
        ' The tree built here also supplies the display text, icon and node type for every row
        ' that ReadValue decodes.
        Call LoadTreeview()

        ' Only the panel matching the current theme is decoded on load, with the same index passed
        ' as SelectId; the other two panels stay as the designer left them.
        Select Case ComboBox1.SelectedIndex
            Case 0
                Call ReadValue(FlowLayoutPanel1, 0)
            Case 1
                Call ReadValue(FlowLayoutPanel2, 1)
            Case 2
                Call ReadValue(FlowLayoutPanel3, 2)
        End Select

        ' The timer starts only after the chosen panel has been filled.
        Timer1.Enabled = True
    End Sub



    ''' <summary>
    ''' Reads an array snapshot of ConfigList, so entries added to the list during the loop are not
    ''' seen.
    ''' </summary>
    Private Sub GetValue(ByVal StartIndex As Integer)
        ' Copies UserPageData.Length entries starting at StartIndex. For example, with 60 words
        ' and StartIndex 100, entries 100 to 159 are read. The list must hold at least that many.
        Dim BigConfigData() As Config = BigConfig_3000.ConfigList.ToArray
        Dim i As Integer
        For i = 0 To UserPageDefine_HGM7100N.UserPageData.Length - 1
            UserPageDefine_HGM7100N.UserPageData(i) = BigConfigData(StartIndex + i).IndataValue
        Next
    End Sub
    ''' <summary>
    ''' Mirrors GetValue: word i goes to ConfigList entry StartIndex + i, over the same range, which
    ''' must already exist in the list.
    ''' </summary>
    Private Sub SetValue(ByVal StartIndex As Integer)
        Dim i As Integer
        For i = 0 To UserPageDefine_HGM7100N.UserPageData.Length - 1
            BigConfig_3000.ConfigList(i + StartIndex).IndataValue = UserPageDefine_HGM7100N.UserPageData(i)
        Next
    End Sub

    ''' <summary>
    ''' All three panels are decoded from the same UserPageData contents.
    ''' </summary>
    Private Sub ReadValue()
        ' Each call clears and rebuilds its own panel, so calling this again replaces the pages
        ' rather than adding to them.
        Call ReadValue(FlowLayoutPanel1, 0)
        Call ReadValue(FlowLayoutPanel2, 1)
        Call ReadValue(FlowLayoutPanel3, 2)
    End Sub
    Private Sub WriteValue()

        ' FlowLayoutPanel1 is disabled on load, so only panels 2 and 3 are written back.
        Call WriteValue(FlowLayoutPanel2, 1)
        Call WriteValue(FlowLayoutPanel3, 2)
    End Sub

    ''' <summary>
    ''' Turns the 60 words of UserPageData into page controls for FLP. For example, if word 0 is
    ''' 0xFE00, words 5 to 9 are non-zero and words 10 to 59 are zero, the result is a full user
    ''' page, a normal page and one null page, three in all.
    ''' </summary>
    Private Sub ReadValue(ByRef FLP As FlowLayoutPanel, ByVal SelectId As Byte, Optional ByVal openFile As Boolean = False)
        ' Pages are kept in data order, so page k comes from words 5k to 5k+4. UserPageData must
        ' hold at least 60 words.
        Dim PageCollection As New List(Of DefinePage_HGM7100N)
        Dim is0 As Boolean
        ' Steps through 60 data words five at a time (j = 0, 5, ..., 55), so there are 12 pages of
        ' 5 rows each.
        For j = 0 To 12 * 5 - 1 Step 5
            ' The flag is reset for each page so that a non-zero word found for an earlier page
            ' does not carry over.
            is0 = True
            ' Scans from this page to the end of the data, so an all-zero page is still decoded as
            ' a normal page while later data follows. Only a trailing run of zeros ends the
            ' layout, with one null page added.
            For i = j To 12 * 5 - 1
                If UserPageDefine_HGM7100N.UserPageData(i) = 0 Then
                Else
                    is0 = False
                    Exit For
                End If
            Next
            If is0 Then
                If PageCollection.Count >= 12 Then Exit For
                PageCollection.Add(New DefinePage_HGM7100N(Enum_PageType.Nullpage))
                Exit For
            End If

            Dim DefPage As New DefinePage_HGM7100N
            ' Only the page's first word is checked for a high byte of 254 or 255. Such a page is
            ' a full page and its other four words are not read.
            If CType(UserPageDefine_HGM7100N.UserPageData(j) >> 8, UInt16) = 254 Then
                DefPage.PageType = Enum_PageType.FullPage_UserPage
                PageCollection.Add(DefPage)
                Continue For
            End If
            If CType(UserPageDefine_HGM7100N.UserPageData(j) >> 8, UInt16) = 255 Then
                DefPage.PageType = Enum_PageType.FullPage_Alarm
                PageCollection.Add(DefPage)
                Continue For
            End If
            DefPage.PageType = Enum_PageType.NormalPage
            For i = 0 To 5 - 1 ' 行
                ' Each word holds two items: the high byte is the left-column item code and the
                ' low byte the right-column item code. For example, 0x0A03 places item 10 left and
                ' item 3 right.
                If CType(UserPageDefine_HGM7100N.UserPageData(j + i) >> 8, UInt16) <> 0 Then
                    Dim DefRow As New DefineRow_HGM7100N

                    ' The shift keeps only the upper 8 bits, so the code ranges from 1 to 253
                    ' here, since 254 and 255 have already been taken as full-page markers.
                    Dim PageConfigData As UInt16 = CType(UserPageDefine_HGM7100N.UserPageData(j + i) >> 8, UInt16)
                    ' Find searches every tree level by node name, so tree nodes must be named
                    ' with the decimal item code. LoadTreeview therefore has to run before any
                    ' decoding.
                    Dim tmpNode As TreeNode = Me.TreeView1.Nodes.Find(PageConfigData, True)(0)


                    ' Tag must hold an Enum_NodeType value. A node type outside the six listed
                    ' below gets no column span set.
                    DefRow.NodeType = tmpNode.Tag
                    DefRow.DispalyText = tmpNode.Text
                    ' Val parses the node's decimal name back to a number, so NodeIndex equals the
                    ' byte code that found the node.
                    DefRow.NodeIndex = CUShort(Val(tmpNode.Name))
                    ' The row icon is the image at the node's ImageIndex, one of the 13 keyed
                    ' images in ImageList1.
                    DefRow.PictureBox1.Image = Me.ImageList1.Images(tmpNode.ImageIndex)
                    DefRow.ParentPage = DefPage

                    Call SetStatusRow(DefRow)
                    ' Full-row items span both table columns and half-row items span one.
                    Select Case DefRow.NodeType
                        Case Enum_NodeType.FullRow_Str, Enum_NodeType.FullRow_Icon, Enum_NodeType.FullRow_Value
                            DefPage.TableLayoutPanel1.SetColumnSpan(DefRow, 2)
                        Case Enum_NodeType.HalfRow_Str, Enum_NodeType.HalfRow_Icon, Enum_NodeType.HalfRow_Value
                            DefPage.TableLayoutPanel1.SetColumnSpan(DefRow, 1)
                    End Select

                    ' The left item goes into column 0 of table row i, so word j + i fills display
                    ' row i of the page.
                    DefPage.TableLayoutPanel1.Controls.Add(DefRow, 0, i)
                End If

                ' The masked value converts to True when it is non-zero, so a low byte of 0 means
                ' an empty right cell.
                If UserPageDefine_HGM7100N.UserPageData(j + i) And 255 Then

                    Dim DefRow As New DefineRow_HGM7100N
                    ' The low byte, 0 to 255, is passed to Find as its decimal text, the same way
                    ' as the high byte. A code with no matching node makes the (0) index throw.
                    Dim tmpNode As TreeNode = Me.TreeView1.Nodes.Find(UserPageDefine_HGM7100N.UserPageData(j + i) And 255, True)(0)

                    DefRow.NodeType = tmpNode.Tag
                    DefRow.DispalyText = tmpNode.Text
                    DefRow.NodeIndex = CUShort(Val(tmpNode.Name))
                    DefRow.PictureBox1.Image = Me.ImageList1.Images(tmpNode.ImageIndex)
                    DefRow.ParentPage = DefPage

                    Call SetStatusRow(DefRow)
                    Select Case DefRow.NodeType
                        Case Enum_NodeType.FullRow_Str, Enum_NodeType.FullRow_Icon, Enum_NodeType.FullRow_Value
                            DefPage.TableLayoutPanel1.SetColumnSpan(DefRow, 2)
                        Case Enum_NodeType.HalfRow_Str, Enum_NodeType.HalfRow_Icon, Enum_NodeType.HalfRow_Value
                            DefPage.TableLayoutPanel1.SetColumnSpan(DefRow, 1)
                    End Select

                    ' The right item is placed in column 1 of the same table row as its left
                    ' partner.
                    DefPage.TableLayoutPanel1.Controls.Add(DefRow, 1, i)
                End If
            Next
            ' A normal page is added even when all five of its words are zero, as long as later
            ' data follows.
            PageCollection.Add(DefPage)
        Next

        ' The panel is rebuilt from scratch and page IDs are assigned only after all pages are
        ' added.
        FLP.Controls.Clear()
        ' Layout is suspended while all pages are added at once, so the panel arranges them in a
        ' single pass.
        FLP.SuspendLayout()
        FLP.Controls.AddRange(PageCollection.ToArray())
        ' SetPageID runs only once the panel holds the complete, ordered page list.
        SetPageID(FLP)
        FLP.ResumeLayout()

    End Sub

    '界面->内存
    Public Sub WriteValue(ByRef FLP As FlowLayoutPanel, ByVal SelectID As Integer)

    End Sub

End Class
