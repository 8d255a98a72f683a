' Draws one contact of a ladder-logic condition rung as a user control that is also a node in a
' tree: leaves are contacts, AND_S nodes put their PCNodeList children in series, and OR_P nodes
' put them in parallel, with ParentNode linking back up. Dragging a node over the left, right,
' image, last-column or filler-line parts of another node inserts a provisional node (the shared
' DragNode) at the matching place and redraws the rung. Leaving that part withdraws it; dropping
' commits it, opening the edit dialog for copies and removing the original for moves. Shared flags
' (EnterOtherMove, PnlLeftLeaveNoDelete, RightPnlLeave) carry state between these events, and
' Pic1_MouseMove resets them when DoDragDrop returns. RecuTreeToL turns the tree into grid cells
' and pixel positions, and LaddertoI walks the tree in the same order to write instruction rows
' into a byte table and a text listing.
Imports System.ComponentModel

''' <summary>
''' A node is either a Leaf with an empty PCNodeList, or an AND_S/OR_P composite whose visual parts
''' go unused and whose children are the real controls laid out on the panel.
''' </summary>
Public Class PLC_Condition_Node
    Inherits System.Windows.Forms.UserControl
    ''' <summary>
    ''' Pixel width of one grid column and of a normal node; layout multiplies a column index by it,
    ''' e.g. column 3 starts 303 pixels right of tempPY.
    ''' </summary>
    Public Const Len_Normal As Integer = 101
    ''' <summary>
    ''' Width used by Display_Last and Display_LineLast, 27 pixels wider than a cell, so that
    ''' PnlLast shows to the right.
    ''' </summary>
    Public Const Len_Last As Integer = 128
    ''' <summary>
    ''' Pixel height of one grid row; row 2 starts at y = 158.
    ''' </summary>
    Public Const Height_Normal As Integer = 79
    ''' <summary>
    ''' Horizontal pixel offset added to every X position RecuTreeToL computes; it is shared by all
    ''' nodes.
    ''' </summary>
    Public Shared tempPY As Double
    Private _NodeName As String
    Private _NodeDisplayType As Enum_NodeDisplayType
    Private _ParentNode As PLC_Condition_Node
    Private _IsCopy As Boolean = True
    Private _NodeConditionType As Enum_NodeConditionType
    ''' <summary>
    ''' Children in order: left to right for AND_S, top to bottom for OR_P. A child's index here
    ''' decides IsFirstNode, PreviousNode and the instruction order in LaddertoI.
    ''' </summary>
    Private _PCNodeList As New List(Of PLC_Condition_Node)
    Private _NodeType As Enum_NodeType
    Private _RootNode As PLC_Condition_Node
    Private _MaxLeafNums As Byte
    Private _PreviousNode As PLC_Condition_Node
    Private _NodePolarity As Enum_NodePolarity
    ''' <summary>
    ''' Kept in 0..19 by the Counter property, so it can index PLC_Debug_Use_Counter.
    ''' </summary>
    Private _Counter As Byte
    ''' <summary>
    ''' Kept in 0..19 by the Timer property, so it can index PLC_Debug_Use_Timer.
    ''' </summary>
    Private _Timer As Byte

#Region "My_Property"

    ''' <summary>
    ''' Hidden from the designer so a list of child controls is not serialized into form code. The
    ''' setter swaps the whole list without updating any child's ParentNode.
    ''' </summary>
    <Bindable(False), _
    DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), _
    Browsable(False)> _
    Public Property PCNodeList() As List(Of PLC_Condition_Node)
        Get
            Return _PCNodeList
        End Get
        Set(ByVal Value As List(Of PLC_Condition_Node))
            _PCNodeList = Value
        End Set
    End Property

    ''' <summary>
    ''' A plain field store: changing the type does not touch children, so a composite changed to
    ''' Leaf keeps its PCNodeList.
    ''' </summary>
    Public Property NodeType() As Enum_NodeType
        Get
            Return _NodeType
        End Get
        Set(ByVal value As Enum_NodeType)
            _NodeType = value
        End Set
    End Property

    ''' <summary>
    ''' Plain text; LaddertoI appends it after the label text on LD and LDNOT lines of the listing.
    ''' </summary>
    Public Property NodeName() As String
        Get
            Return _NodeName
        End Get
        Set(ByVal value As String)
            _NodeName = value
        End Set
    End Property

    <Description("节点显示类型(方式)")> _
    Public Property NodeDisplayType() As Enum_NodeDisplayType
        Get
            Return _NodeDisplayType
        End Get
        Set(ByVal value As Enum_NodeDisplayType)
            ' Every part is first put back to the Display_Normal look and width, so each case only
            ' hides or shows its differences. LblBottom is not part of this reset, so once a line
            ' type hides it, it stays hidden after later type changes.
            Me.PnlLast.Visible = False
            Me.PnlMiddle.Visible = True
            Me.Pic1.Visible = True
            Me.Pic2.Visible = True
            Me.LblTop.Visible = True
            Me.PnlRight.Visible = True
            Me.PnlLeft.Visible = True
            Me.Width = Me.Len_Normal
            Select Case value
                ' Only the middle panel stays visible, so the control draws as a bare horizontal
                ' line; RecuTreeToL uses these to pad short parallel branches.
                Case Enum_NodeDisplayType.Display_Line
                    Me.Pic1.Visible = False
                    Me.Pic2.Visible = False
                    Me.LblTop.Visible = False
                    Me.PnlRight.Visible = False
                    Me.PnlLeft.Visible = False
                    Me.LblBottom.Visible = False
                Case Enum_NodeDisplayType.Display_Normal
                ' Widens to 128 pixels to show PnlLast, the target for output-node drops and for
                ' appending to the end of the rung.
                Case Enum_NodeDisplayType.Display_Last
                    Me.PnlLast.Visible = True
                    Me.Width = Me.Len_Last
                ' A filler line on the top row: a bare line that also shows PnlLast.
                Case Enum_NodeDisplayType.Display_LineLast
                    Me.PnlLast.Visible = True
                    Me.Pic1.Visible = False
                    Me.Pic2.Visible = False
                    Me.LblTop.Visible = False
                    Me.PnlRight.Visible = False
                    Me.PnlLeft.Visible = False
                    Me.Width = Me.Len_Last
                    Me.LblBottom.Visible = False
            End Select
            _NodeDisplayType = value
        End Set
    End Property

    ''' <summary>
    ''' Nothing for a root. CreateParentNode, InsertAfterNode, InsertPreviousNode, DeleteNode and
    ''' some drop handlers set it; AddNode does not.
    ''' </summary>
    Public Property ParentNode() As PLC_Condition_Node
        Get
            If _ParentNode Is Nothing Then
                Return Nothing
            End If
            Return _ParentNode
        End Get
        Set(ByVal value As PLC_Condition_Node)
            _ParentNode = value
        End Set
    End Property


    <Browsable(False), _
    DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), _
    Bindable(False)> _
    Public ReadOnly Property RootNode() As PLC_Condition_Node
        Get
            ' Found again by walking ParentNode on each read, so it follows any regrouping at
            ' once.
            Return Me.GetRootNode(Me)
        End Get
    End Property

    ''' <summary>
    ''' A root has no siblings and returns False. The test is by reference against the first entry
    ''' of the parent's list.
    ''' </summary>
    Public ReadOnly Property IsFirstNode() As Boolean
        Get
            If Me.ParentNode Is Nothing Then
                Return False
            Else
                Return Me Is Me.ParentNode.PCNodeList(0)
            End If
        End Get

    End Property

    ''' <summary>
    ''' Same reference test as IsFirstNode, against the parent's last entry; a root returns False.
    ''' </summary>
    Public ReadOnly Property IsLastNode() As Boolean
        Get
            If Me.ParentNode Is Nothing Then
                Return False
            Else
                Return Me Is Me.ParentNode.PCNodeList(Me.ParentNode.PCNodeList.Count - 1)
            End If
        End Get
    End Property

    <Bindable(False), _
    Browsable(False), _
    DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public Property PreviousNode() As PLC_Condition_Node
        Get
            ' Filler lines are not in any PCNodeList, so they return the stored reference; other
            ' nodes derive their predecessor from sibling order.
            If Me.NodeDisplayType = Enum_NodeDisplayType.Display_Line _
                Or Me.NodeDisplayType = Enum_NodeDisplayType.Display_LineLast Then
                Return Me._PreviousNode
            End If
            ' A first child returns itself. RecuTreeToL places first children from the parent's
            ' origin, so it never reads this value for them.
            If Me.IsFirstNode Then
                Return Me
            Else
                ' With parent list [A, B, C], C.PreviousNode is B. The node must have a parent to
                ' get here.
                Return Me.ParentNode.PCNodeList(Me.ParentNode.PCNodeList.IndexOf(Me) - 1)
            End If
        End Get
        Set(ByVal value As PLC_Condition_Node)
            Me._PreviousNode = value
        End Set
    End Property

    <Browsable(False), _
    DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), _
    Bindable(False)> _
     Public ReadOnly Property FirstNode() As PLC_Condition_Node
        Get
            ' Looks one level down only: for an OR_P this is its top branch, whose Y0 sets where
            ' RecuTreeToL starts the vertical bars.
            If Me.NodeType = Enum_NodeType.Leaf Then
                Return Me
            End If
            Return Me.PCNodeList(0)
        End Get
    End Property

    <Browsable(False), _
    DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), _
    Bindable(False)> _
     Public ReadOnly Property LastNode() As PLC_Condition_Node
        Get
            ' One level down as well: for an OR_P this is its bottom branch, whose Y0 sets where
            ' the vertical bars end.
            If Me.NodeType = Enum_NodeType.Leaf Then
                Return Me
            End If
            Return Me.PCNodeList(Me.PCNodeList.Count - 1)
        End Get
    End Property

    Public Property IsCopy() As Boolean
        Get
            Return _IsCopy
        End Get
        Set(ByVal value As Boolean)
            _IsCopy = value
        End Set
    End Property

    <Description("节点（条件）保存类型")> _
    Public Property NodeConditionType() As Enum_NodeConditionType
        Get
            Return _NodeConditionType
        End Get
        Set(ByVal value As Enum_NodeConditionType)
            ' The type is stored before the icon changes. A value not listed below leaves the
            ' previous Pic2 image in place.
            _NodeConditionType = value
            Select Case _NodeConditionType
                Case Enum_NodeConditionType.Bit
                    Me.Pic2.Image = My.Resources.flag
                Case Enum_NodeConditionType.Counter
                    Me.Pic2.Image = My.Resources.Counter
                Case Enum_NodeConditionType.Timer
                    Me.Pic2.Image = My.Resources.Timer
                Case Enum_NodeConditionType.Instrument
                    Me.Pic2.Image = My.Resources.Instrument
                Case Enum_NodeConditionType.Variable
                    Me.Pic2.Image = My.Resources.Variable
                Case Enum_NodeConditionType.Time
                    Me.Pic2.Image = My.Resources.Time
                Case Enum_NodeConditionType.DayOfWeek
                    Me.Pic2.Image = My.Resources.DayOfWeek
                Case Enum_NodeConditionType.DayOfMonth
                    Me.Pic2.Image = My.Resources.DayOfMonth
                Case Enum_NodeConditionType.WeekInMonth
                    Me.Pic2.Image = My.Resources.WeekInMonth
                Case Enum_NodeConditionType.Month
                    Me.Pic2.Image = My.Resources.Month
                Case Enum_NodeConditionType.Year
                    Me.Pic2.Image = My.Resources.Year
                Case Enum_NodeConditionType.Button
                    Me.Pic2.Image = My.Resources.Button
            End Select
        End Set
    End Property

    Public Property NodePolarity() As Enum_NodePolarity
        Get
            Return _NodePolarity
        End Get
        Set(ByVal value As Enum_NodePolarity)
            ' Reapplies the current NodeColor, so switching between open and closed swaps the
            ' contact image while keeping its color.
            _NodePolarity = value
            SetPolarityAndColor(NodeColor)
        End Set
    End Property

    ''' <summary>
    ''' Address of a Bit condition; LaddertoI writes it little-endian into columns 5 and 6, e.g. 300
    ''' becomes &amp;H2C then &amp;H01.
    ''' </summary>
    Public Property Source() As UShort

    ''' <summary>
    ''' Clamped on both read and write, so a stored 25 becomes 19 and every index into
    ''' PLC_Debug_Use_Counter stays within 0..19.
    ''' </summary>
    Public Property Counter() As Byte
        Get
            If Me._Counter < 0 Then
                Return 0
            ElseIf Me._Counter > 19 Then
                Return 19
            Else
                Return Me._Counter
            End If
        End Get
        Set(ByVal value As Byte)
            If value < 0 Then
                Me._Counter = 0
            ElseIf value > 19 Then
                Me._Counter = 19
            Else
                Me._Counter = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same 0..19 clamp as Counter, protecting the index into PLC_Debug_Use_Timer.
    ''' </summary>
    Public Property Timer() As Byte
        Get
            If Me._Timer < 0 Then
                Return 0
            ElseIf Me._Timer > 19 Then
                Return 19
            Else
                Return Me._Timer
            End If
        End Get
        Set(ByVal value As Byte)
            If value < 0 Then
                Me._Timer = 0
            ElseIf value > 19 Then
                Me._Timer = 19
            Else
                Me._Timer = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Instrument number and operator code go into columns 5 and 7 of the condition's row in
    ''' LaddertoI.
    ''' </summary>
    Public Property Instrument() As Byte

    Public Property InstrumentOperator_ID() As Byte

    ''' <summary>
    ''' Both operands are written as four little-endian bytes (columns 8–11 and 12–15), e.g. 1000
    ''' gives E8 03 00 00 and -1 gives FF FF FF FF.
    ''' </summary>
    Public Property Operator_Value1() As Integer

    Public Property Operator_Value2() As Integer

    ''' <summary>
    ''' Each time is written as two little-endian bytes: StartTime in columns 8–9, EndTime in 10–11.
    ''' </summary>
    Public Property StartTime() As UShort

    Public Property EndTime() As UShort

    ''' <summary>
    ''' Written into a single byte at column 8, so the value must lie in 0..255; WeekInMonth and
    ''' Year are written the same way.
    ''' </summary>
    Public Property DayOfWeek() As UShort

    ''' <summary>
    ''' Thirty-two bits written as four bytes into columns 8–11, lowest byte first.
    ''' </summary>
    Public Property DayOfMonth() As UInteger

    Public Property WeekInMonth() As UShort

    ''' <summary>
    ''' Month and Buttons are written as two little-endian bytes into columns 8–9.
    ''' </summary>
    Public Property Month() As UShort

    Public Property Year() As UShort

    Public Property Buttons() As UShort

    ''' <summary>
    ''' Variable index written to column 5 and marked in PLC_Debug_Use_Variable; the operator code
    ''' goes to column 7 and the two values to columns 8–15, as with Instrument.
    ''' </summary>
    Public Property VariableNum() As Byte
    Public Property VariableOperator_ID() As Byte

    Public Property VariableValue1() As Integer

    Public Property VariableValue2() As Integer

#End Region

    ''' <summary>
    ''' Default kind is Leaf. The color field is set to Blank without SetNodeColor, so no contact
    ''' image is chosen at construction.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

        '在 InitializeComponent() 调用之后添加任何初始化。
        _NodeType = Enum_NodeType.Leaf
        Me.NodeColor = Enum_NodeColor.Blank
        AddHandler Pic1.MouseDown, AddressOf Pic2_MouseDown
        AddHandler Pic2.MouseDown, AddressOf Pic2_MouseDown
    End Sub

    ''' <summary>
    ''' Used by the drop handlers to build new AND_S or OR_P parents. NodeColor keeps its default
    ''' value here.
    ''' </summary>
    Public Sub New(ByVal value As Enum_NodeType)
        MyBase.New()
        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

        '在 InitializeComponent() 调用之后添加任何初始化。
        _NodeType = value
        AddHandler Pic1.MouseDown, AddressOf Pic2_MouseDown
        AddHandler Pic2.MouseDown, AddressOf Pic2_MouseDown
    End Sub

    ''' <summary>
    ''' Both pictures accept drops so they receive the DragEnter and DragDrop events handled below.
    ''' </summary>
    Private Sub PLC_User_Node_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Pic1.AllowDrop = True
        Me.Pic2.AllowDrop = True

    End Sub

    Private Sub Pic1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pic1.Click, Pic2.Click

    End Sub

    ''' <summary>
    ''' Set when the pointer leaves a right panel. The next PnlLeft_DragEnter then skips inserting
    ''' and the next PnlLeft_DragLeave only clears it; every other DragEnter resets it.
    ''' </summary>
    Public Shared RightPnlLeave As Boolean
    ''' <summary>
    ''' The provisional node inserted for the drag in progress, or Nothing. It is shared so every
    ''' node's handlers see the same preview, and DragDrop handlers set it back to Nothing.
    ''' </summary>
    Public Shared DragNode As PLC_Condition_Node
    ''' <summary>
    ''' Inserts the dragged node in parallel after this one, so dropping on a contact's image builds
    ''' an OR branch.
    ''' </summary>
    Private Sub Pic1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Pic1.DragEnter, Pic2.DragEnter '【条件】编辑区拖拽之后，释放鼠标之前（选择 Copy Or Move 之前）
        Frm_PLC.PicLine.Visible = False
        RightPnlLeave = False
        If Not e.Data.GetDataPresent(GetType(PLC_Condition_Node)) Then '如果不包含i=false
            e.Effect = DragDropEffects.None
        Else
            ' Copy is taken whenever the source allows it. Drags started by Pic1_MouseMove offer
            ' only Move, so Copy comes from sources that offer it.
            If (e.AllowedEffect And DragDropEffects.Copy) = DragDropEffects.Copy Then
                e.Effect = DragDropEffects.Copy
            ElseIf (e.AllowedEffect And DragDropEffects.Move) = DragDropEffects.Move Then
                e.Effect = DragDropEffects.Move
            Else
                e.Effect = DragDropEffects.None
                Exit Sub
            End If
            ' A preview held back by PnlLeft_DragLeave is withdrawn first, so the tree holds at
            ' most one preview at a time.
            If PnlLeftLeaveNoDelete Then
                MovePnlNoDeleteNode()

            End If
            Dim _NewNode As PLC_Condition_Node = CType(e.Data.GetData(GetType(PLC_Condition_Node)), PLC_Condition_Node) '拖入的节点

            If _NewNode Is Me Then  '拖入节点在原地松手。不处理
                Exit Sub
            End If
            ' When the pointer is over the preview itself, nothing happens; a preview placed over
            ' a filler line is withdrawn before a new one goes in here.
            If DragNode Is Nothing Then
            ElseIf DragNode Is Me Then
                Exit Sub
            ElseIf Not DragNode Is Me Then '不是拖动节点，需要move-holding节点
                If EnterOtherMove Then
                    MoveCoverDragNode()
                End If
            End If
            ' Copy puts the dragged object itself into the tree. With this node as B in AND_S[A,
            ' B, C], the result is AND_S[A, OR_P[B, N], C].
            If e.Effect = DragDropEffects.Copy Then '复制拖入节点
                If ParentNode Is Nothing Then '如果自已的父节点是nothing。建立一个子节点，作为父节点（or_p）
                    CreateParentNode(New PLC_Condition_Node(Enum_NodeType.OR_P))
                    InsertAfterNode(_NewNode)
                ElseIf Me.ParentNode.NodeType = Enum_NodeType.OR_P Then
                    InsertAfterNode(_NewNode)
                ElseIf Me.ParentNode.NodeType = Enum_NodeType.AND_S Then
                    CreateParentNode(New PLC_Condition_Node(Enum_NodeType.OR_P))
                    InsertAfterNode(_NewNode)
                End If
                ' The new node joins this node's panel so the relayout can position it. It is
                ' drawn blue as the current, uncommitted node.
                Me.Parent.Controls.Add(_NewNode)
                DragNode = _NewNode
                DragNode.NodeDisplayType = Enum_NodeDisplayType.Display_Normal
                CurrentNode = DragNode
                CurrentNode.SetNodeColor(Enum_NodeColor.Blue)
                ' The relayout starts from this node, which is now inside the new or existing
                ' OR_P.
                CreateLadder()

            ElseIf e.Effect = DragDropEffects.Move Then '移动拖入节点
                ' Move inserts a clone, so the original stays where it is until the drop removes
                ' it. CopyNodeTo records the original in the clone's CopyDragNodeSource.
                Dim NewNode As PLC_Condition_Node = New PLC_Condition_Node '克隆一个节点。
                _NewNode.CopyNodeTo(NewNode) '把拖入的节点拷贝到 克隆节点
                If ParentNode Is Nothing Then '如果自已的父节点是nothing。建立一个子节点，作为父节点（or_p）
                    CreateParentNode(New PLC_Condition_Node(Enum_NodeType.OR_P))
                    InsertAfterNode(NewNode)
                ElseIf Me.ParentNode.NodeType = Enum_NodeType.OR_P Then
                    InsertAfterNode(NewNode)
                ElseIf Me.ParentNode.NodeType = Enum_NodeType.AND_S Then
                    CreateParentNode(New PLC_Condition_Node(Enum_NodeType.OR_P))
                    InsertAfterNode(NewNode)
                End If
                Me.Parent.Controls.Add(NewNode)
                DragNode = NewNode
                DragNode.NodeDisplayType = Enum_NodeDisplayType.Display_Normal
                CurrentNode = NewNode
                CurrentNode.SetNodeColor(Enum_NodeColor.Blue)
                CreateLadder()
            End If
        End If
    End Sub

    Private Sub Pic1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Pic1.DragDrop, Pic2.DragDrop '在【条件编辑】上 拖放 之后（点击 Copy or Move）
        ' movenode is the node the drag started from. DragNode is the preview already in the tree.
        If e.Data.GetDataPresent(GetType(PLC_Condition_Node)) Then
            Dim movenode As PLC_Condition_Node = CType(e.Data.GetData(GetType(PLC_Condition_Node)), PLC_Condition_Node)
            ' The drop landed on the pending node itself, which the relayout placed under the
            ' cursor. It is committed only when it was placed from a filler line; otherwise the
            ' drop is refused and it is taken out.
            If DragNode Is Me Then
                If EnterOtherMove Then  '改动过的dragholding节点dragdrop
                    ' Cleared so that neither MoveCoverDragNode nor the cleanup after DoDragDrop
                    ' withdraws the node being committed.
                    EnterOtherMove = False
                    ' For Copy the edit dialog runs on the new node; Cancel deletes it and sets
                    ' the effect to None, which skips the finishing block below.
                    If e.Effect = DragDropEffects.Copy Then
                        Frm_PLC_Condition.EditNode = DragNode
                        Frm_PLC_Condition.ShowDialog()
                        If Frm_PLC_Condition.DialogResult = Windows.Forms.DialogResult.OK Then
                        Else
                            DragNode.DeleteMyself()
                            e.Effect = DragDropEffects.None
                        End If
                        Frm_PLC_Condition.Close()
                    End If
                    If e.Effect = DragDropEffects.Copy Or e.Effect = DragDropEffects.Move Then
                        If e.Effect = DragDropEffects.Move Then
                            ' For Move the original is deleted once its clone is in place, unless
                            ' the drag started on this very node.
                            If movenode IsNot Me Then
                                movenode.DeleteMyself()
                            End If
                        End If
                        ' Red marks the committed node; the relayout shows any change the dialog
                        ' or the deletion made.
                        CurrentNode.SetNodeColor(Enum_NodeColor.Red)
                        CurrentNode.CreateLadder()
                        DragNode = Nothing
                    End If
                Else
                    DragNode.DeleteMyself()
                    e.Effect = DragDropEffects.None
                    DragNode = Nothing '会触发pnlmiddle D drop
                End If
            Else
                ' The drop landed on an ordinary node. The preview was already inserted by
                ' DragEnter, so only the dialog and the removal of the original remain.
                If e.Effect = DragDropEffects.Copy Or e.Effect = DragDropEffects.Move Then
                    If e.Effect = DragDropEffects.Copy Then
                        Frm_PLC_Condition.EditNode = DragNode
                        Frm_PLC_Condition.ShowDialog()
                        If Frm_PLC_Condition.DialogResult = Windows.Forms.DialogResult.OK Then
                        Else
                            DragNode.DeleteMyself()
                            e.Effect = DragDropEffects.None
                        End If
                        Frm_PLC_Condition.Close()
                    ElseIf e.Effect = DragDropEffects.Move Then
                        If movenode IsNot Me Then
                            movenode.DeleteMyself()
                        End If
                    End If
                    CurrentNode.SetNodeColor(Enum_NodeColor.Red)
                    ' Called with the panel that holds the committed node.
                    SetFLPMainVerticalScrollBottom(CurrentNode.Parent)
                End If
                ' Cleared so that later DragLeave events no longer withdraw the committed node.
                DragNode = Nothing '会触发pnlmiddle D drop
            End If
        End If
    End Sub

    ''' <summary>
    ''' Withdraws the preview when the pointer leaves the images of a node that is neither the
    ''' preview nor the node it was cloned from; the relayout from this node closes the gap.
    ''' </summary>
    Private Sub Pic1_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pic1.DragLeave, Pic2.DragLeave 'Drag到非 cpp上
        If DragNode Is Nothing Then

        ElseIf DragNode Is Me Then

        Else
            ' A preview cloned from this node stays in place when the pointer leaves this node.
            If DragNode.CopyDragNodeSource Is Me Then
            Else
                DragNode.MoveMyself() '移动拖动节点到鼠标离开的节点上
                CreateLadder()
            End If
        End If
    End Sub 

    ''' <summary>
    ''' Left empty: the effect chosen in DragEnter holds for the whole hover.
    ''' </summary>
    Private Sub Pic1_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PnlMiddle.DragOver, Pic1.DragOver, Pic2.DragOver, PnlLeft.DragOver, PnlRight.DragOver, PnlLast.DragOver, LastLine.DragOver, MiddleLine.DragOver, RightL.DragOver, LeftL.DragOver
    End Sub

    ''' <summary>
    ''' Inserts the dragged node in series after this one. With this node as B in OR_P[A, B], the
    ''' result is OR_P[A, AND_S[B, N]].
    ''' </summary>
    Private Sub PnlRight_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PnlRight.DragEnter
        Frm_PLC.PicLine.Visible = False
        RightPnlLeave = False
        If Not e.Data.GetDataPresent(GetType(PLC_Condition_Node)) Then '如果不包含i=false
            e.Effect = DragDropEffects.None
        Else
            If (e.AllowedEffect And DragDropEffects.Copy) = DragDropEffects.Copy Then
                e.Effect = DragDropEffects.Copy
            ElseIf (e.AllowedEffect And DragDropEffects.Move) = DragDropEffects.Move Then
                e.Effect = DragDropEffects.Move
            Else
                ' Unlike the image handler, this does not exit when neither effect is allowed;
                ' with effect None, neither insertion branch below runs.
                e.Effect = DragDropEffects.None
            End If
            If PnlLeftLeaveNoDelete Then
                MovePnlNoDeleteNode()

            End If
            Dim _NewNode As PLC_Condition_Node = CType(e.Data.GetData(GetType(PLC_Condition_Node)), PLC_Condition_Node) '拖入的节点
            
            If _NewNode Is Me Then  '拖入节点在原地松手。不处理
                Exit Sub
            End If
            If DragNode Is Nothing Then
            ElseIf DragNode Is Me Then
                Exit Sub
            ElseIf Not DragNode Is Me Then '另一个区域
                If EnterOtherMove Then
                    MoveCoverDragNode()
                End If
            End If
            If e.Effect = DragDropEffects.Copy Then '复制拖入节点
                ' An existing AND_S parent takes the new node directly, and an OR_P parent gets an
                ' AND_S inserted between itself and this node.
                If ParentNode Is Nothing Then '如果自已的父节点是nothing。建立一个子节点，作为父节点（and_s）
                    CreateParentNode(New PLC_Condition_Node(Enum_NodeType.AND_S))
                    InsertAfterNode(_NewNode)
                ElseIf Me.ParentNode.NodeType = Enum_NodeType.AND_S Then
                    InsertAfterNode(_NewNode)
                ElseIf Me.ParentNode.NodeType = Enum_NodeType.OR_P Then
                    CreateParentNode(New PLC_Condition_Node(Enum_NodeType.AND_S))
                    InsertAfterNode(_NewNode)
                End If
                Me.Parent.Controls.Add(_NewNode)

                DragNode = _NewNode

                DragNode.NodeDisplayType = Enum_NodeDisplayType.Display_Normal
                CurrentNode = DragNode
                CurrentNode.SetNodeColor(Enum_NodeColor.Blue)

                CreateLadder()

            ElseIf e.Effect = DragDropEffects.Move Then '移动拖入节点
                Dim NewNode As PLC_Condition_Node = New PLC_Condition_Node '克隆一个节点。
                _NewNode.CopyNodeTo(NewNode) '把拖入的节点拷贝到 克隆节点
                If ParentNode Is Nothing Then '如果自已的父节点是nothing。建立一个子节点，作为父节点（and_s）
                    CreateParentNode(New PLC_Condition_Node(Enum_NodeType.AND_S))
                    InsertAfterNode(NewNode)
                ElseIf Me.ParentNode.NodeType = Enum_NodeType.AND_S Then
                    InsertAfterNode(NewNode)
                ElseIf Me.ParentNode.NodeType = Enum_NodeType.OR_P Then
                    CreateParentNode(New PLC_Condition_Node(Enum_NodeType.AND_S))
                    InsertAfterNode(NewNode)
                End If
                Me.Parent.Controls.Add(NewNode)
                DragNode = NewNode

                DragNode.NodeDisplayType = Enum_NodeDisplayType.Display_Normal
                CurrentNode = NewNode
                CurrentNode.SetNodeColor(Enum_NodeColor.Blue)

                CreateLadder()

            End If
        End If
    End Sub

    ''' <summary>
    ''' Works like the image drop, but when the preview itself was the target the original is
    ''' detached with MoveMyself and left undisposed, rather than deleted.
    ''' </summary>
    Private Sub PnlRight_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PnlRight.DragDrop '在pnlright 拖放 之后
        If e.Data.GetDataPresent(GetType(PLC_Condition_Node)) Then
            Dim movenode As PLC_Condition_Node = CType(e.Data.GetData(GetType(PLC_Condition_Node)), PLC_Condition_Node)
            If DragNode Is Me Then
                If EnterOtherMove Then
                    EnterOtherMove = False
                    If e.Effect = DragDropEffects.Copy Then
                        Frm_PLC_Condition.EditNode = DragNode
                        Frm_PLC_Condition.ShowDialog()
                        If Frm_PLC_Condition.DialogResult = Windows.Forms.DialogResult.OK Then
                        Else
                            DragNode.DeleteMyself()
                            e.Effect = DragDropEffects.None
                        End If
                        Frm_PLC_Condition.Close()
                    End If
                    If e.Effect = DragDropEffects.Copy Or e.Effect = DragDropEffects.Move Then
                        If e.Effect = DragDropEffects.Move Then
                            If movenode IsNot Me Then
                                movenode.MoveMyself()
                            End If
                        End If
                        CurrentNode.SetNodeColor(Enum_NodeColor.Red)
                        CurrentNode.CreateLadder()
                        DragNode = Nothing
                    End If
                Else
                    DragNode.DeleteMyself()
                    e.Effect = DragDropEffects.None
                    DragNode = Nothing '会触发pnlmiddle D drop
                End If
            Else
                If e.Effect = DragDropEffects.Copy Or e.Effect = DragDropEffects.Move Then
                    If e.Effect = DragDropEffects.Copy Then
                        Frm_PLC_Condition.EditNode = DragNode
                        Frm_PLC_Condition.ShowDialog()
                        If Frm_PLC_Condition.DialogResult = Windows.Forms.DialogResult.OK Then
                        Else
                            DragNode.DeleteMyself()
                            e.Effect = DragDropEffects.None
                        End If
                        Frm_PLC_Condition.Close()
                    ElseIf e.Effect = DragDropEffects.Move Then
                        If movenode IsNot Me Then
                            movenode.DeleteMyself()
                        End If
                    End If
                    CurrentNode.SetNodeColor(Enum_NodeColor.Red)
                End If
                DragNode = Nothing '会触发pnlmiddle D drop
            End If
        End If
    End Sub

    Private Sub PnlRight_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PnlRight.DragLeave
        ' Set before anything else, so the next PnlLeft_DragEnter and PnlLeft_DragLeave skip their
        ' insert and withdraw steps.
        RightPnlLeave = True
        If DragNode Is Nothing Then
        ElseIf DragNode Is Me Then
        ElseIf DragNode.CopyDragNodeSource Is Me Then
        Else
            DragNode.MoveMyself() '移动拖动节点到鼠标离开的节点上，建立拖动节点的父节点，原拖动节点节点设为新拖动节点的父节点，目标节点为新节点的第一个节点
            CreateLadder()
        End If
    End Sub


    ''' <summary>
    ''' Handles two payloads: output nodes join the rung's output list, and condition nodes are
    ''' appended to the end of the rung's top-level series.
    ''' </summary>
    Private Sub PnlLast_DragEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PnlLast.DragEnter
        Frm_PLC.PicLine.Visible = False
        RightPnlLeave = False
        ' The rung's PLC_Information sits in the panel's Tag. The output is inserted at index 0,
        ' the output ladder is rebuilt, and the inserted node becomes PLC_OUT_Node.DragNode, the
        ' output preview.
        If e.Data.GetDataPresent(GetType(PLC_OUT_Node)) Then
            If (e.AllowedEffect And DragDropEffects.Copy) = DragDropEffects.Copy Then
                e.Effect = DragDropEffects.Copy
            ElseIf (e.AllowedEffect And DragDropEffects.Move) = DragDropEffects.Move Then
                e.Effect = DragDropEffects.Move
            Else
                e.Effect = DragDropEffects.None
                Exit Sub
            End If
            Dim DragOUTNode As PLC_OUT_Node = CType(e.Data.GetData(GetType(PLC_OUT_Node)), PLC_OUT_Node) '拖入的节点
            Dim inforClass As PLC_Information = CType(Me.Parent.Tag, PLC_Information)
            If e.Effect = DragDropEffects.Copy Then
                inforClass.InsertToOUTList(DragOUTNode, 0) '插入到OUTList
                inforClass.CreateOUTLadder() '重建OUTLADDER
                DragOUTNode.SetNodeColor(Enum_NodeColor.Blue)
                PLC_OUT_Node.DragNode = DragOUTNode
            Else
                Dim NewNode As PLC_OUT_Node = New PLC_OUT_Node '克隆一个节点。
                DragOUTNode.CopyNodeTo(NewNode) '把拖入的节点拷贝到 克隆节点
                inforClass.InsertToOUTList(NewNode, 0) '插入到OUTList
                inforClass.CreateOUTLadder() '重建OUTLADDER
                PLC_OUT_Node.DragNode = NewNode
                PLC_OUT_Node.DragNode.SetNodeColor(Enum_NodeColor.Blue)

            End If
            ' Output drags stop here, so the condition path below never sees them.
            Exit Sub
        End If

        If Not e.Data.GetDataPresent(GetType(PLC_Condition_Node)) Then '如果不包含i=false
            e.Effect = DragDropEffects.None
        Else
            If (e.AllowedEffect And DragDropEffects.Copy) = DragDropEffects.Copy Then
                e.Effect = DragDropEffects.Copy
            ElseIf (e.AllowedEffect And DragDropEffects.Move) = DragDropEffects.Move Then
                e.Effect = DragDropEffects.Move
            Else
                e.Effect = DragDropEffects.None
            End If
            If PnlLeftLeaveNoDelete Then
                MovePnlNoDeleteNode()

            End If

            Dim _NewNode As PLC_Condition_Node = CType(e.Data.GetData(GetType(PLC_Condition_Node)), PLC_Condition_Node) '拖入的节点

            ' Unlike the other DragEnter handlers, a node entering its own last panel is not
            ' skipped; only the preview checks are bypassed, and insertion below still runs.
            If _NewNode Is Me Then  '拖入节点在原地松手
            Else
                If DragNode Is Nothing Then
                ElseIf DragNode Is Me Then
                    Exit Sub
                ElseIf Not DragNode Is Me Then '另一个区域
                    If EnterOtherMove Then
                        MoveCoverDragNode()
                    End If
                End If
            End If
            If e.Effect = DragDropEffects.Copy Then '复制拖入节点
                ' Appends to the top-level series. A root OR_P[A, B] becomes AND_S[OR_P[A, B], N];
                ' a root AND_S[A, B] becomes AND_S[A, B, N].
                If Me.NodeDisplayType = Enum_NodeDisplayType.Display_Last Then
                    If ParentNode Is Nothing Then '如果自已的父节点是nothing。建立一个子节点，作为父节点（and_s）
                        CreateParentNode(New PLC_Condition_Node(Enum_NodeType.AND_S))
                        Me.InsertAfterNode(_NewNode)

                    Else
                        Dim RootNode As PLC_Condition_Node = Me.RootNode
                        If RootNode.NodeType = Enum_NodeType.AND_S Then
                            ' AddNode does not link back, so ParentNode is set first.
                            _NewNode.ParentNode = RootNode
                            RootNode.AddNode(_NewNode)
                        Else
                            RootNode.CreateParentNode(New PLC_Condition_Node(Enum_NodeType.AND_S))
                            RootNode.InsertAfterNode(_NewNode)
                        End If
                    End If
                    Me.Parent.Controls.Add(_NewNode)
                    DragNode = _NewNode
                    DragNode.NodeDisplayType = Enum_NodeDisplayType.Display_Normal
                    CurrentNode = DragNode
                    CurrentNode.SetNodeColor(Enum_NodeColor.Blue)
                    CurrentNode.CreateLadder()
                    CurrentNode.SendToBack()
                ElseIf Me.NodeDisplayType = Enum_NodeDisplayType.Display_LineLast Then
                    If LineRelatedNode.ParentNode Is Nothing Then
                        LineRelatedNode.CreateParentNode(New PLC_Condition_Node(Enum_NodeType.AND_S))
                        LineRelatedNode.InsertAfterNode(_NewNode)
                    Else
                        Dim RootNode As PLC_Condition_Node = LineRelatedNode.RootNode
                        If RootNode.NodeType = Enum_NodeType.AND_S Then
                            _NewNode.ParentNode = RootNode
                            RootNode.AddNode(_NewNode)
                        Else
                            RootNode.CreateParentNode(New PLC_Condition_Node(Enum_NodeType.AND_S))
                            RootNode.InsertAfterNode(_NewNode)
                        End If
                    End If

                    Me.Parent.Controls.Add(_NewNode)
                    DragNode = _NewNode
                    CurrentNode = DragNode
                    CurrentNode.NodeDisplayType = Enum_NodeDisplayType.Display_Last
                    CurrentNode.SetNodeColor(Enum_NodeColor.Blue)
                    CurrentNode.Location = New Point(Me.Location.X + Len_Normal, 0)
                Else
                    ' Display types other than the two last-column kinds have no action here; a
                    ' message box reports it.
                    MsgBox("error: PnlLast_DragDrop")
                End If

            ElseIf e.Effect = DragDropEffects.Move Then '移动拖入节点
                ' Move appends a clone instead, so the original keeps its place until the drop.
                Dim NewNode As PLC_Condition_Node = New PLC_Condition_Node '克隆一个节点。
                _NewNode.CopyNodeTo(NewNode) '把拖入的节点拷贝到 克隆节点

                If Me.NodeDisplayType = Enum_NodeDisplayType.Display_Last Then
                    If ParentNode Is Nothing Then '如果自已的父节点是nothing。建立一个子节点，作为父节点（and_s）
                        CreateParentNode(New PLC_Condition_Node(Enum_NodeType.AND_S))
                        Me.InsertAfterNode(NewNode)

                    Else
                        Dim RootNode As PLC_Condition_Node = Me.RootNode
                        If RootNode.NodeType = Enum_NodeType.AND_S Then
                            NewNode.ParentNode = RootNode
                            RootNode.AddNode(NewNode)
                        Else
                            RootNode.CreateParentNode(New PLC_Condition_Node(Enum_NodeType.AND_S))
                            RootNode.InsertAfterNode(NewNode)
                        End If
                    End If
                    Me.Parent.Controls.Add(NewNode)
                    DragNode = NewNode
                    DragNode.NodeDisplayType = Enum_NodeDisplayType.Display_Normal
                    CurrentNode = NewNode
                    CurrentNode.SetNodeColor(Enum_NodeColor.Blue)
                    CurrentNode.CreateLadder()
                    CurrentNode.SendToBack()
                ElseIf Me.NodeDisplayType = Enum_NodeDisplayType.Display_LineLast Then
                    If LineRelatedNode.ParentNode Is Nothing Then

                        LineRelatedNode.CreateParentNode(New PLC_Condition_Node(Enum_NodeType.AND_S))
                        LineRelatedNode.InsertAfterNode(NewNode)
                    Else
                        Dim RootNode As PLC_Condition_Node = LineRelatedNode.RootNode
                        If RootNode.NodeType = Enum_NodeType.AND_S Then

                            NewNode.ParentNode = RootNode
                            RootNode.AddNode(NewNode)
                        Else
                            RootNode.CreateParentNode(New PLC_Condition_Node(Enum_NodeType.AND_S))
                            RootNode.InsertAfterNode(NewNode)
                        End If
                    End If
                    Me.Parent.Controls.Add(NewNode)
                    DragNode = NewNode
                    CurrentNode = NewNode
                    CurrentNode.SetNodeColor(Enum_NodeColor.Blue)

                    CurrentNode.NodeDisplayType = Enum_NodeDisplayType.Display_Last
                    CurrentNode.Location = New Point(Me.Location.X + Len_Normal, 0)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Output drops are settled first, then condition drops, each with its own preview variable.
    ''' </summary>
    Private Sub PnlLast_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PnlLast.DragDrop
        If e.Data.GetDataPresent(GetType(PLC_OUT_Node)) Then
            Dim DragNode_OUT As PLC_OUT_Node = CType(e.Data.GetData(GetType(PLC_OUT_Node)), PLC_OUT_Node)
            ' Move: the original output is deleted and disposed, and the clone inserted in
            ' DragEnter becomes CurrentOUT.
            If e.Effect = DragDropEffects.Move Then
                DragNode_OUT.DeleteMyself()
                DragNode_OUT.Dispose()
                PLC_OUT_Node.CurrentOUT = PLC_OUT_Node.DragNode
            Else
                ' Copy: the dialog edits the inserted output; OK keeps it as CurrentOUT, Cancel
                ' deletes and disposes it.
                Frm_PLC_OUT.EditNode = DragNode_OUT
                Frm_PLC_OUT.ShowDialog()
                If Frm_PLC_OUT.DialogResult = DialogResult.OK Then
                    DragNode_OUT.SetNodeColor(Enum_NodeColor.Red)
                    PLC_OUT_Node.CurrentOUT = DragNode_OUT
                Else
                    DragNode_OUT.DeleteMyself()
                    DragNode_OUT.Dispose()
                End If
                Frm_PLC_OUT.Close()
            End If
            ' Whatever CurrentOUT holds after these branches is drawn red, and the output preview
            ' is cleared.
            PLC_OUT_Node.CurrentOUT.SetNodeColor(Enum_NodeColor.Red)
            PLC_OUT_Node.DragNode = Nothing
            Exit Sub
        End If
        If Not e.Data.GetDataPresent(GetType(PLC_Condition_Node)) Then
            Exit Sub
        End If
        Dim movenode As PLC_Condition_Node = CType(e.Data.GetData(GetType(PLC_Condition_Node)), PLC_Condition_Node)
        ' A preview placed from a filler line and dropped on itself is committed without the edit
        ' dialog, even for Copy; for Move the original is detached from its tree.
        If DragNode Is Me Then
            If EnterOtherMove Then
                EnterOtherMove = False
                CurrentNode.SetNodeColor(Enum_NodeColor.Red)
                If e.Effect = DragDropEffects.Move Then
                    If movenode IsNot Me Then
                        movenode.MoveMyself()
                    End If
                End If
                CurrentNode.CreateLadder()
                DragNode = Nothing
                Exit Sub
            End If
        End If

        '******************************binTree
        If e.Effect = DragDropEffects.Copy Then
            Frm_PLC_Condition.EditNode = DragNode
            Frm_PLC_Condition.ShowDialog()
            If Frm_PLC_Condition.DialogResult = Windows.Forms.DialogResult.OK Then
            Else
                DragNode.DeleteMyself()
                e.Effect = DragDropEffects.None
            End If
            Frm_PLC_Condition.Close()
        End If

        '******************************binTree
        If e.Effect = DragDropEffects.Copy Or e.Effect = DragDropEffects.Move Then
            ' Here the original is deleted without first checking whether it is this node.
            If e.Effect = DragDropEffects.Move Then
                movenode.DeleteMyself()
            End If
            CurrentNode.SetNodeColor(Enum_NodeColor.Red)
            CurrentNode.CreateLadder()

        End If
        DragNode = Nothing
    End Sub

    ''' <summary>
    ''' With no condition preview, any output preview is deleted. A condition preview is withdrawn,
    ''' and the relayout starts from this node or from the branch this filler pads.
    ''' </summary>
    Private Sub PnlLast_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PnlLast.DragLeave
        If DragNode Is Nothing Then
            If PLC_OUT_Node.DragNode Is Nothing Then
                Exit Sub
            Else
                PLC_OUT_Node.DragNode.DeleteMyself()
                PLC_OUT_Node.DragNode = Nothing
            End If

        ElseIf DragNode Is Me Then

        Else
            If DragNode IsNot Me Then
                DragNode.MoveMyself() '移动拖动节点到鼠标离开的节点上，建立拖动节点的父节点，原拖动节点节点设为新拖动节点的父节点，目标节点为新节点的第一个节点
                If Me.NodeDisplayType = Enum_NodeDisplayType.Display_Last Then
                    CreateLadder()
                ElseIf Me.NodeDisplayType = Enum_NodeDisplayType.Display_LineLast Then
                    LineRelatedNode.CreateLadder()
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Only filler lines respond. The dragged node is inserted in series right after the branch the
    ''' filler pads.
    ''' </summary>
    Private Sub PnlMiddle_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PnlMiddle.DragEnter '在line节点放入一个Loading Node
        Frm_PLC.PicLine.Visible = False
        RightPnlLeave = False
        If Me.NodeDisplayType = Enum_NodeDisplayType.Display_Line Or Me.NodeDisplayType = Enum_NodeDisplayType.Display_LineLast Then
            If Not e.Data.GetDataPresent(GetType(PLC_Condition_Node)) Then '如果不包含i=false
                e.Effect = DragDropEffects.None
                Exit Sub
            End If
            If (e.AllowedEffect And DragDropEffects.Copy) = DragDropEffects.Copy Then
                e.Effect = DragDropEffects.Copy
            ElseIf (e.AllowedEffect And DragDropEffects.Move) = DragDropEffects.Move Then
                e.Effect = DragDropEffects.Move
            Else
                e.Effect = DragDropEffects.None
            End If
            If PnlLeftLeaveNoDelete Then
                MovePnlNoDeleteNode()

            End If
            Dim _NewNode As PLC_Condition_Node = CType(e.Data.GetData(GetType(PLC_Condition_Node)), PLC_Condition_Node) '拖入的节点
            ' Only one filler preview at a time. Setting the flag marks the preview as
            ' filler-placed, which the DragDrop handlers test and MoveCoverDragNode uses to
            ' withdraw it.
            If EnterOtherMove Then
                Exit Sub
            End If
            EnterOtherMove = True
            If e.Effect = DragDropEffects.Copy Then '复制拖入节点
                ' With OR_P[A, AND_S[B, C]] and A padded by one filler, the result is
                ' OR_P[AND_S[A, N], AND_S[B, C]].
                If Me.LineRelatedNode.ParentNode Is Nothing Then '如果line节点的父节点是nothing。
                    Me.LineRelatedNode.CreateParentNode(New PLC_Condition_Node(Enum_NodeType.AND_S))
                    Me.LineRelatedNode.InsertAfterNode(_NewNode)
                ElseIf Me.LineRelatedNode.ParentNode.NodeType = Enum_NodeType.OR_P Then
                    Me.LineRelatedNode.CreateParentNode(New PLC_Condition_Node(Enum_NodeType.AND_S))
                    Me.LineRelatedNode.InsertAfterNode(_NewNode)
                ElseIf Me.PreviousNode.ParentNode.NodeType = Enum_NodeType.AND_S Then
                    Me.LineRelatedNode.InsertAfterNode(_NewNode)
                End If
                Me.Parent.Controls.Add(_NewNode)

                DragNode = _NewNode
                DragNode.NodeDisplayType = Enum_NodeDisplayType.Display_Normal
                CurrentNode = DragNode
                CurrentNode.SetNodeColor(Enum_NodeColor.Blue)
                ' Overlays the preview on the first filler cell of this run instead of relaying
                ' out, so the rung keeps its shape until the drop.
                DragNode.Location = Me.LineFirstNode.Location
                DragNode.BringToFront()
            ElseIf e.Effect = DragDropEffects.Move Then '移动拖入节点
                Dim NewNode As PLC_Condition_Node = New PLC_Condition_Node '克隆一个节点。
                _NewNode.CopyNodeTo(NewNode) '把拖入的节点拷贝到 克隆节点
                If Me.LineRelatedNode.ParentNode Is Nothing Then '如果自已的父节点是nothing。
                    Me.LineRelatedNode.CreateParentNode(New PLC_Condition_Node(Enum_NodeType.AND_S))
                    Me.LineRelatedNode.InsertAfterNode(NewNode)
                ElseIf Me.LineRelatedNode.ParentNode.NodeType = Enum_NodeType.OR_P Then
                    Me.LineRelatedNode.CreateParentNode(New PLC_Condition_Node(Enum_NodeType.AND_S))
                    Me.LineRelatedNode.InsertAfterNode(NewNode)
                ElseIf Me.PreviousNode.ParentNode.NodeType = Enum_NodeType.AND_S Then
                    Me.LineRelatedNode.InsertAfterNode(NewNode)
                End If

                Me.Parent.Controls.Add(NewNode)
                DragNode = NewNode
                DragNode.NodeDisplayType = Enum_NodeDisplayType.Display_Normal
                CurrentNode = NewNode
                CurrentNode.SetNodeColor(Enum_NodeColor.Blue)
                DragNode.Location = Me.LineFirstNode.Location
                DragNode.BringToFront()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Handles a drop on the filler line itself: Copy runs the dialog, Move detaches the original,
    ''' and the relayout starts from the padded branch on this panel.
    ''' </summary>
    Private Sub PnlMiddle_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PnlMiddle.DragDrop
        If Me.NodeDisplayType = Enum_NodeDisplayType.Display_Line Or Me.NodeDisplayType = Enum_NodeDisplayType.Display_LineLast Then
            If Not e.Data.GetDataPresent(GetType(PLC_Condition_Node)) Then '如果不包含i=false
                DragNode = Nothing
                Exit Sub
            End If
            Dim movenode As PLC_Condition_Node = CType(e.Data.GetData(GetType(PLC_Condition_Node)), PLC_Condition_Node)
            If e.Effect = DragDropEffects.Copy Then
                Frm_PLC_Condition.EditNode = DragNode
                Frm_PLC_Condition.ShowDialog()
                If Frm_PLC_Condition.DialogResult = Windows.Forms.DialogResult.OK Then
                Else
                    DragNode.DeleteMyself()
                    e.Effect = DragDropEffects.None
                End If
                Frm_PLC_Condition.Close()
            End If
            If e.Effect = DragDropEffects.Copy Or e.Effect = DragDropEffects.Move Then
                If e.Effect = DragDropEffects.Move Then
                    movenode.MoveMyself()
                End If

                LineRelatedNode.CreateLadder(LineRelatedNode, Me.Parent)
            End If
            DragNode = Nothing '会触发pnlmiddle D drop
        End If
    End Sub

    ''' <summary>
    ''' Left empty: a filler preview is not withdrawn on leaving. MoveCoverDragNode withdraws it
    ''' when another target is entered or when the drag ends with no effect.
    ''' </summary>
    Private Sub PnlMiddle_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PnlMiddle.DragLeave '在line节点上拖放一个Loading Node之后，又离开line节点
    End Sub

    ''' <summary>
    ''' Inserts the dragged node in series before this one. With this node as B in AND_S[A, B], the
    ''' result is AND_S[A, N, B].
    ''' </summary>
    Private Sub PnlLeft_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PnlLeft.DragEnter
        PLC_Define.MarkLine.Visible = False
        If Not e.Data.GetDataPresent(GetType(PLC_Condition_Node)) Then '如果不包含i=false
            e.Effect = DragDropEffects.None
        Else
            If (e.AllowedEffect And DragDropEffects.Copy) = DragDropEffects.Copy Then
                e.Effect = DragDropEffects.Copy
            ElseIf (e.AllowedEffect And DragDropEffects.Move) = DragDropEffects.Move Then
                e.Effect = DragDropEffects.Move
            Else
                e.Effect = DragDropEffects.None
            End If
            ' Skipped right after a right panel was left, and while a held-back preview is still
            ' pending.
            If RightPnlLeave Then
                Exit Sub
            End If
            If PnlLeftLeaveNoDelete Then
                Exit Sub
            End If
            Dim _NewNode As PLC_Condition_Node = CType(e.Data.GetData(GetType(PLC_Condition_Node)), PLC_Condition_Node) '拖入的节点
            If _NewNode Is Me Then '拖入节点在原地松手。不处理
                Exit Sub
            End If
            If DragNode Is Nothing Then
            ElseIf DragNode Is Me Then
                Exit Sub
            ElseIf Not DragNode Is Me Then '另一个区域
                If EnterOtherMove Then
                    MoveCoverDragNode()
                End If
            End If
            If e.Effect = DragDropEffects.Copy Then '复制拖入节点
                If ParentNode Is Nothing Then '如果自已的父节点是nothing。建立一个子节点，作为父节点
                    CreateParentNode(New PLC_Condition_Node(Enum_NodeType.AND_S))
                    InsertPreviousNode(_NewNode)
                ElseIf Me.ParentNode.NodeType = Enum_NodeType.OR_P Then
                    CreateParentNode(New PLC_Condition_Node(Enum_NodeType.AND_S))
                    InsertPreviousNode(_NewNode)
                ElseIf Me.ParentNode.NodeType = Enum_NodeType.AND_S Then
                    InsertPreviousNode(_NewNode)
                End If
                Me.Parent.Controls.Add(_NewNode)

                DragNode = _NewNode
                CurrentNode = DragNode
                ' Records the node the preview was placed before; MovePnlNoDeleteNode and
                ' PnlLeft_DragLeave relayout from it after withdrawing the preview.
                CurrentNode.LineRelatedNode = Me
                CurrentNode.SetNodeColor(Enum_NodeColor.Blue)
                CreateLadder()

            ElseIf e.Effect = DragDropEffects.Move Then '移动拖入节点
                Dim NewNode As PLC_Condition_Node = New PLC_Condition_Node '克隆一个节点。
                _NewNode.CopyNodeTo(NewNode) '把拖入的节点拷贝到 克隆节点
                If ParentNode Is Nothing Then '如果自已的父节点是nothing。建立一个子节点，作为父节点（and_s）
                    CreateParentNode(New PLC_Condition_Node(Enum_NodeType.AND_S))
                    InsertPreviousNode(NewNode)
                ElseIf Me.ParentNode.NodeType = Enum_NodeType.OR_P Then
                    CreateParentNode(New PLC_Condition_Node(Enum_NodeType.AND_S))
                    InsertPreviousNode(NewNode)
                ElseIf Me.ParentNode.NodeType = Enum_NodeType.AND_S Then
                    InsertPreviousNode(NewNode)
                End If
                Me.Parent.Controls.Add(NewNode)
                DragNode = NewNode
                CurrentNode = NewNode
                CurrentNode.LineRelatedNode = Me
                CurrentNode.SetNodeColor(Enum_NodeColor.Blue)
                CreateLadder()

            End If
        End If
    End Sub

    ''' <summary>
    ''' Same commit rules as the other panels. A filler-placed preview dropped on itself exits after
    ''' committing, so the generic block below does not run a second time.
    ''' </summary>
    Private Sub PnlLeft_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PnlLeft.DragDrop
        If e.Data.GetDataPresent(GetType(PLC_Condition_Node)) Then
            Dim movenode As PLC_Condition_Node = CType(e.Data.GetData(GetType(PLC_Condition_Node)), PLC_Condition_Node)
            If DragNode Is Me Then
                If EnterOtherMove Then
                    EnterOtherMove = False
                    If e.Effect = DragDropEffects.Copy Then
                        Frm_PLC_Condition.EditNode = DragNode
                        Frm_PLC_Condition.ShowDialog()
                        If Frm_PLC_Condition.DialogResult = Windows.Forms.DialogResult.OK Then
                        Else
                            DragNode.DeleteMyself()
                            e.Effect = DragDropEffects.None
                        End If
                        Frm_PLC_Condition.Close()

                    End If
                    If e.Effect = DragDropEffects.Copy Or e.Effect = DragDropEffects.Move Then
                        If e.Effect = DragDropEffects.Move Then
                            If movenode IsNot Me Then
                                movenode.MoveMyself()
                            End If
                        End If
                        CurrentNode.SetNodeColor(Enum_NodeColor.Red)
                        CurrentNode.CreateLadder()
                        DragNode = Nothing
                    End If
                    Exit Sub
                End If
            End If
            If e.Effect = DragDropEffects.Copy Then
                Frm_PLC_Condition.EditNode = DragNode
                Frm_PLC_Condition.ShowDialog()
                If Frm_PLC_Condition.DialogResult = Windows.Forms.DialogResult.OK Then
                Else
                    DragNode.DeleteMyself()
                    e.Effect = DragDropEffects.None
                End If
                Frm_PLC_Condition.Close()

            End If
            If e.Effect = DragDropEffects.Copy Or e.Effect = DragDropEffects.Move Then
                If e.Effect = DragDropEffects.Move Then
                    If movenode IsNot Me Then
                        movenode.DeleteMyself()
                    End If
                End If
                CurrentNode.SetNodeColor(Enum_NodeColor.Red)
            End If
            DragNode = Nothing '会触
        End If
    End Sub

    ''' <summary>
    ''' Decides whether leaving a left panel withdraws the preview now, later, or not at all.
    ''' </summary>
    Private Sub PnlLeft_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PnlLeft.DragLeave
        If RightPnlLeave Then
            RightPnlLeave = False
            Exit Sub
        End If
        If DragNode Is Nothing Then
        ElseIf DragNode Is Me Then
            ' Leaving the preview's own left panel withdraws it at once, unless it came from a
            ' filler line; the relayout then starts from the node it was placed before.
            If EnterOtherMove Then
                Exit Sub
            Else
                PnlLeftLeaveNoDelete = False
                DragNode.MoveMyself() '移动拖动节点到鼠标离开的节点上，建立拖动节点的父节点，原拖动节点节点设为新拖动节点的父节点，目标节点为新节点的第一个节点
                CurrentNode.LineRelatedNode.CreateLadder()
            End If
        ElseIf Not DragNode.CopyDragNodeSource Is Me Then
            ' Withdrawal is held back: the preview stays until MovePnlNoDeleteNode runs at the
            ' next DragEnter or after the drag ends with no effect.
            PnlLeftLeaveNoDelete = True
        End If
    End Sub

    Public Shared CurrentPNL As System.Windows.Forms.Panel
    ''' <summary>
    ''' The node most recently placed or committed: blue while provisional, red once committed.
    ''' </summary>
    Public Shared CurrentNode As PLC_Condition_Node

#Region "MouseMove节点。建立节点拖装是 复制 还是 移动"

    Private Sub Pic1_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Pic1.MouseMove, Pic2.MouseMove
        Dim scr As DragDropEffects
        If (e.Button And Windows.Forms.MouseButtons.Left) = MouseButtons.Left Then
            ' A drag starts only after the pointer leaves the rectangle recorded at mouse down;
            ' MouseUp empties it, so no drag starts without a new press.
            If DragBoxFromMouseDown <> System.Drawing.Rectangle.Empty And Not DragBoxFromMouseDown.Contains(e.X, e.Y) Then
                Try

                Catch
                Finally
                    ' Kept for QueryContinueDrag, which subtracts it from the cursor position.
                    Me.screenOffset = SystemInformation.WorkingArea.Location

                    ' DoDragDrop blocks until the drop or cancel and offers only Move, so drags
                    ' started here take the Move branches of the DragEnter handlers.
                    scr = Me.DoDragDrop(Me, DragDropEffects.Move)
                    ' If nothing accepted the drop, leftover filler or held-back previews are
                    ' withdrawn.
                    If scr = DragDropEffects.None Then
                        If EnterOtherMove Then
                            MoveCoverDragNode()
                        End If
                        If PnlLeftLeaveNoDelete Then
                            MovePnlNoDeleteNode()
                        End If
                    End If
                    ' All shared drag state is reset whatever the outcome, so the next drag starts
                    ' clean.
                    DragNode = Nothing
                    EnterOtherMove = False
                    RightPnlLeave = False
                    PnlLeftLeaveNoDelete = False
                End Try
            End If
        End If

    End Sub

    ''' <summary>
    ''' Visual Basic names are not case-sensitive, so this is the same field that
    ''' DragBoxFromMouseDown refers to above.
    ''' </summary>
    Dim dragBoxFromMouseDown As Rectangle
    Dim screenOffset As Point
    Private RectDragLeave As Rectangle
    Private Sub Pic1_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Pic1.MouseUp, Pic2.MouseUp

        dragBoxFromMouseDown = Rectangle.Empty
    End Sub

    ''' <summary>
    ''' Cancels the drag once the cursor, shifted by screenOffset, leaves the form's desktop bounds;
    ''' with bounds Left 100 and Right 900 and offset (0, 0), X = 950 cancels.
    ''' </summary>
    Private Sub Pic1_QueryContinueDrag(ByVal sender As Object, ByVal e As QueryContinueDragEventArgs) Handles Pic1.QueryContinueDrag, Pic2.QueryContinueDrag '在【条件】节点上 MouseMove之后离开 cppm之后。按住鼠标不放，将鼠标移动出程序窗口。自动释放鼠标。
        Dim p As PictureBox = sender
        If Not p Is Nothing Then
            Dim f As Form = p.FindForm
            If Windows.Forms.Control.MousePosition.X - screenOffset.X < f.DesktopBounds.Left _
              Or Windows.Forms.Control.MousePosition.X - screenOffset.X > f.DesktopBounds.Right _
              Or Windows.Forms.Control.MousePosition.Y - screenOffset.Y < f.DesktopBounds.Top _
            Or Windows.Forms.Control.MousePosition.Y - screenOffset.Y > f.DesktopBounds.Bottom Then
                'cancel drag drop if the mouse is out of the application window 
                e.Action = DragAction.Cancel
            End If
        End If
    End Sub

#End Region

#Region "点击事件，获取焦点。"

    ''' <summary>
    ''' A click on any part except the two pictures passes this node's panel to SetGridBackground.
    ''' </summary>
    Private Sub Other_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MiddleLine.Click, RightL.Click, PnlMiddle.Click, PnlLeft.Click, LeftL.Click, LastLine.Click, PnlLast.Click, LblBottom.Click, LblTop.Click, PnlRight.Click, MyBase.Click
        SetGridBackground(Me.Parent)
    End Sub
#End Region

    ''' <summary>
    ''' Walks ParentNode up to the top; a parentless node returns itself.
    ''' </summary>
    Private Function GetRootNode(ByVal node As PLC_Condition_Node) As PLC_Condition_Node

        While (Not node.ParentNode Is Nothing)
            node = node.ParentNode
        End While
        Return node
    End Function

    ''' <summary>
    ''' Appends without setting ParentNode; callers set it themselves, as PnlLast_DragEnter does
    ''' before calling this.
    ''' </summary>
    Public Sub AddNode(ByVal value As PLC_Condition_Node)
        Me.PCNodeList.Add(value)
    End Sub

    ''' <summary>
    ''' Clears ParentNode only when the node was a child here; otherwise nothing changes.
    ''' </summary>
    Public Sub DeleteNode(ByVal value As PLC_Condition_Node)
        If PCNodeList.Contains(value) Then
            PCNodeList.Remove(value)
            value.ParentNode = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Removes this node from the tree, regroups what is left, relays out and disposes the control.
    ''' </summary>
    Public Sub DeleteMyself()

        If Me.ParentNode Is Nothing Then
            ' A root node is the whole rung, so its entire panel is removed from the container.
            Me.Parent.Parent.Controls.Remove(Me.Parent)
            Me.Dispose()
        ElseIf ParentNode.PCNodeList.Count = 2 Then
            If Me.ParentNode.ParentNode Is Nothing Then
                Dim oldParent As PLC_Condition_Node = Me.ParentNode
                oldParent.DeleteNode(Me)
                Dim LastNode As PLC_Condition_Node = oldParent.PCNodeList.Item(0)
                ' The survivor becomes the new root and the relayout starts from it. Me.Parent is
                ' read before Me.Dispose, since the panel must still be known.
                LastNode.ParentNode = Nothing
                LastNode.CreateLadder(LastNode, Me.Parent)
                oldParent.Dispose()
                Me.Dispose()
            Else

                Dim oldParent As PLC_Condition_Node = Me.ParentNode
                oldParent.DeleteNode(Me)
                Dim LastNode As PLC_Condition_Node = oldParent.PCNodeList.Item(0)
                ' A leaf survivor takes the dissolved parent's slot in the grandparent's list.
                If LastNode.NodeType = Enum_NodeType.Leaf Then
                    LastNode.ParentNode = oldParent.ParentNode
                    oldParent.ParentNode.PCNodeList(oldParent.ParentNode.PCNodeList.IndexOf(oldParent)) = LastNode
                Else
                    ' A composite survivor's children are spliced in at the parent's index:
                    ' AND_S[X, OR_P[Me, AND_S[a, b]], Y] becomes AND_S[X, a, b, Y].
                    For Each n As PLC_Condition_Node In LastNode.PCNodeList
                        n.ParentNode = oldParent.ParentNode
                    Next
                    oldParent.ParentNode.PCNodeList.InsertRange(oldParent.ParentNode.PCNodeList.IndexOf(oldParent), LastNode.PCNodeList)
                    oldParent.ParentNode.PCNodeList.Remove(oldParent)
                    LastNode.Dispose()
                End If
                oldParent.ParentNode.CreateLadder(oldParent.ParentNode, Me.Parent)
                oldParent.Dispose()
                Me.Dispose()
            End If
        Else
            ' With three or more children, the node is simply removed and the relayout starts from
            ' the first remaining sibling.
            Dim oldParent As PLC_Condition_Node = Me.ParentNode
            oldParent.DeleteNode(Me)
            oldParent.PCNodeList.Item(0).CreateLadder(oldParent.PCNodeList.Item(0), Me.Parent)
            Me.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Does the same regrouping as DeleteMyself but neither disposes this node nor relays out, so
    ''' the node can be inserted again; callers relay out afterward.
    ''' </summary>
    Public Sub MoveMyself()

        If Me.ParentNode Is Nothing Then

            ' For a root, the whole panel is removed, and the node stays inside that panel.
            Me.Parent.Parent.Controls.Remove(Me.Parent)

        Else
            ' Taken off its panel first, so a later relayout does not find it there.
            Me.Parent.Controls.Remove(Me)
            If ParentNode.PCNodeList.Count = 2 Then
                If Me.ParentNode.ParentNode Is Nothing Then
                    Dim oldParent As PLC_Condition_Node = Me.ParentNode
                    oldParent.DeleteNode(Me)
                    Dim LastNode As PLC_Condition_Node = oldParent.PCNodeList.Item(0) '???去最后一个节点
                    LastNode.ParentNode = Nothing
                    oldParent.Dispose()
                Else
                    Dim oldParent As PLC_Condition_Node = Me.ParentNode
                    oldParent.DeleteNode(Me)
                    Dim LastNode As PLC_Condition_Node = oldParent.PCNodeList.Item(0) '???去最后一个节点
                    If LastNode.NodeType = Enum_NodeType.Leaf Then
                        LastNode.ParentNode = oldParent.ParentNode
                        oldParent.ParentNode.PCNodeList(oldParent.ParentNode.PCNodeList.IndexOf(oldParent)) = LastNode
                    Else
                        For Each n As PLC_Condition_Node In LastNode.PCNodeList
                            n.ParentNode = oldParent.ParentNode
                        Next
                        oldParent.ParentNode.PCNodeList.InsertRange(oldParent.ParentNode.PCNodeList.IndexOf(oldParent), LastNode.PCNodeList)
                        oldParent.ParentNode.PCNodeList.Remove(oldParent)
                        LastNode.Dispose()
                    End If
                    oldParent.Dispose()
                End If
            Else
                Dim oldParent As PLC_Condition_Node = Me.ParentNode
                oldParent.DeleteNode(Me)
            End If
        End If
    End Sub


    ''' <summary>
    ''' Copies labels, display type and all condition data; tree links, color and grid position are
    ''' not copied. CopyDragNodeSource records this node as the clone's origin.
    ''' </summary>
    Public Sub CopyNodeTo(ByRef NewNode As PLC_Condition_Node)
        With NewNode
            .CopyDragNodeSource = Me
            .LblTop.Text = Me.LblTop.Text
            .LblBottom.Text = Me.LblBottom.Text
            .NodeName = Me.NodeName
            .NodeDisplayType = Me.NodeDisplayType
            ' Setting NodeConditionType on the clone also sets its icon, and NodePolarity
            ' reapplies the clone's own color.
            .NodeConditionType = Me.NodeConditionType
            .NodePolarity = Me.NodePolarity
            .Source = Me.Source
            .Counter = Me.Counter
            .Timer = Me.Timer
            .Instrument = Me.Instrument
            .InstrumentOperator_ID = Me.InstrumentOperator_ID
            .Operator_Value1 = Me.Operator_Value1
            .Operator_Value2 = Me.Operator_Value2
            .StartTime = Me.StartTime
            .EndTime = Me.EndTime
            .DayOfWeek = Me.DayOfWeek
            .DayOfMonth = Me.DayOfMonth
            .WeekInMonth = Me.WeekInMonth
            .Month = Me.Month
            .Year = Me.Year
            .Buttons = Me.Buttons
            .VariableNum = Me.VariableNum
            .VariableOperator_ID = Me.VariableOperator_ID
            .VariableValue1 = Me.VariableValue1
            .VariableValue2 = Me.VariableValue2

        End With
    End Sub

    ''' <summary>
    ''' Wraps this node in the new composite. With this node as B in AND_S[A, B, C] and an OR_P
    ''' passed in, the result is AND_S[A, OR_P[B], C].
    ''' </summary>
    Public Sub CreateParentNode(ByVal newNode As PLC_Condition_Node)
        If Me.ParentNode Is Nothing Then
            Me.ParentNode = newNode
            newNode.AddNode(Me)
        ElseIf Me.ParentNode.PCNodeList.Contains(Me) Then
            newNode.ParentNode = Me.ParentNode
            Me.ParentNode.PCNodeList(Me.ParentNode.PCNodeList.IndexOf(Me)) = newNode
            Me.ParentNode = newNode
            newNode.AddNode(Me)
        End If
    End Sub

    ''' <summary>
    ''' Needs a parent. With [A, B], A.InsertAfterNode(N) gives [A, N, B].
    ''' </summary>
    Public Sub InsertAfterNode(ByVal newNode As PLC_Condition_Node)
        newNode.ParentNode = Me.ParentNode
        Me.ParentNode.PCNodeList.Insert(Me.ParentNode.PCNodeList.IndexOf(Me) + 1, newNode)
    End Sub

    ''' <summary>
    ''' Needs a parent. With [A, B], B.InsertPreviousNode(N) gives [A, N, B].
    ''' </summary>
    Public Sub InsertPreviousNode(ByVal newNode As PLC_Condition_Node)
        newNode.ParentNode = Me.ParentNode
        Me.ParentNode.PCNodeList.Insert(Me.ParentNode.PCNodeList.IndexOf(Me), newNode)
    End Sub

    ''' <summary>
    ''' The last color applied; the NodePolarity setter reuses it so the image keeps its color.
    ''' </summary>
    Public NodeColor As Enum_NodeColor

    ''' <summary>
    ''' Object.Equals on controls compares references, so = tests identity, and two Nothing values
    ''' are equal.
    ''' </summary>
    Public Shared Operator =(ByVal Node1 As PLC_Condition_Node, ByVal Node2 As PLC_Condition_Node) As Boolean
        Return Object.Equals(Node1, Node2)
    End Operator

    Public Shared Operator <>(ByVal Node1 As PLC_Condition_Node, ByVal Node2 As PLC_Condition_Node) As Boolean
        Return Object.Equals(Node1, Node2) = False
    End Operator

    ''' <summary>
    ''' On a filler line, the branch it pads. On a PnlLeft preview, the node it was placed before.
    ''' </summary>
    Public LineRelatedNode As PLC_Condition_Node
    ''' <summary>
    ''' On a filler line, the first filler of its run; PnlMiddle_DragEnter puts the preview at that
    ''' cell.
    ''' </summary>
    Public LineFirstNode As PLC_Condition_Node

    Public Sub SetNodeColor(ByVal value As Enum_NodeColor)
        NodeColor = value
        SetPolarityAndColor(value)
    End Sub

    ''' <summary>
    ''' Chooses the contact image from color and polarity; any color other than Red or Blue uses the
    ''' blank images.
    ''' </summary>
    Private Sub SetPolarityAndColor(ByVal value As Enum_NodeColor)
        Select Case value
            Case Enum_NodeColor.Red
                If _NodePolarity = Enum_NodePolarity.NormallyOpen Then
                    Me.Pic1.Image = My.Resources.openRed
                Else
                    Me.Pic1.Image = My.Resources.CloseRed
                End If
            Case Enum_NodeColor.Blue
                If _NodePolarity = Enum_NodePolarity.NormallyOpen Then
                    Me.Pic1.Image = My.Resources.openBlue
                Else
                    Me.Pic1.Image = My.Resources.CloseBlue
                End If
            Case Else
                If _NodePolarity = Enum_NodePolarity.NormallyOpen Then
                    Me.Pic1.Image = My.Resources.openBlank
                Else
                    Me.Pic1.Image = My.Resources.CloseBlank
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Set by CopyNodeTo to the node a clone came from; DragLeave handlers keep a preview when the
    ''' pointer leaves that node.
    ''' </summary>
    Public CopyDragNodeSource As PLC_Condition_Node

    ''' <summary>
    ''' Relayout starting from this node on the panel that holds it.
    ''' </summary>
    Public Sub CreateLadder()
        MiddleTreeToLadder(Me, Me.Parent)
    End Sub

    ''' <summary>
    ''' Relayout starting from any node; with no panel given, this node's own panel is used.
    ''' </summary>
    Public Sub CreateLadder(ByVal value As PLC_Condition_Node, Optional ByVal PS As System.Windows.Forms.Panel = Nothing)
        If PS Is Nothing Then
            MiddleTreeToLadder(value, Me.Parent)
        Else
            MiddleTreeToLadder(value, PS)
        End If
    End Sub

    ''' <summary>
    ''' Writes one row per leaf and per block combine into PLC_Data, and the matching text into
    ''' tempStr. AND_S[A, OR_P[B, C]] yields LD A, LD B, OR C, ANDLD.
    ''' </summary>
    Public Shared Sub LaddertoI(ByVal RootNode As PLC_Condition_Node, ByRef PLC_Data(,) As Byte, ByRef Index As Short)
        If RootNode.NodeType = Enum_NodeType.Leaf Then '???排除第一级节点 点击currentnode外
            ' Index is advanced before each row, so a caller starting from -1 fills row 0 first
            ' and ends on the last row written.
            Index = Index + 1

            ' Columns 0–1 hold Index + 1 little-endian: row 299 stores &H2C then &H01.
            PLC_Data(Index, 0) = ((Index + 1) And &HFF) '参数低8位
            PLC_Data(Index, 1) = (Index + 1) >> 8 '高8位
            ' Column 2 is always 1. Column 3 is the opcode: 0 LD, 1 LDNOT, 2 AND, 3 ANDNOT, 4 OR,
            ' 5 ORNOT, 6 ANDLD, 7 ORLD.
            PLC_Data(Index, 2) = &H1
            If RootNode.NodePolarity = Enum_NodePolarity.NormallyOpen Then
                tempStr &= "LD " & RootNode.LblTop.Text
                PLC_Data(Index, 3) = &H0

            Else
                tempStr &= "LDNOT " & RootNode.LblTop.Text
                PLC_Data(Index, 3) = &H1

            End If
            tempStr &= RootNode.NodeName & vbCrLf

            ' Column 4 holds the condition type's enum value, and the following columns hold its
            ' parameters.
            PLC_Data(Index, 4) = RootNode.NodeConditionType
            Select Case RootNode.NodeConditionType
                Case Enum_NodeConditionType.Bit
                    PLC_Data(Index, 5) = RootNode.Source And &HFF
                    PLC_Data(Index, 6) = RootNode.Source >> 8
                Case Enum_NodeConditionType.Counter
                    PLC_Data(Index, 5) = RootNode.Counter
                    PLC_Data(Index, 6) = 0
                    ' Marks this counter index as used in the shared table.
                    PLC_Debug_Use_Counter(RootNode.Counter) = True
                Case Enum_NodeConditionType.Timer
                    PLC_Data(Index, 5) = RootNode.Timer
                    PLC_Data(Index, 6) = 0
                    PLC_Debug_Use_Timer(RootNode.Timer) = True
                Case Enum_NodeConditionType.Instrument
                    PLC_Data(Index, 5) = RootNode.Instrument
                    PLC_Data(Index, 6) = 0
                    PLC_Data(Index, 7) = RootNode.InstrumentOperator_ID
                    PLC_Data(Index, 8) = RootNode.Operator_Value1 And &HFF
                    PLC_Data(Index, 9) = (RootNode.Operator_Value1 >> 8) And &HFF
                    PLC_Data(Index, 10) = (RootNode.Operator_Value1 >> 16) And &HFF
                    PLC_Data(Index, 11) = (RootNode.Operator_Value1 >> 24) And &HFF
                    PLC_Data(Index, 12) = RootNode.Operator_Value2 And &HFF
                    PLC_Data(Index, 13) = (RootNode.Operator_Value2 >> 8) And &HFF
                    PLC_Data(Index, 14) = (RootNode.Operator_Value2 >> 16) And &HFF
                    PLC_Data(Index, 15) = (RootNode.Operator_Value2 >> 24) And &HFF

                Case Enum_NodeConditionType.Variable
                    PLC_Data(Index, 5) = RootNode.VariableNum
                    PLC_Data(Index, 6) = 0
                    PLC_Data(Index, 7) = RootNode.VariableOperator_ID
                    PLC_Data(Index, 8) = RootNode.VariableValue1 And &HFF
                    PLC_Data(Index, 9) = (RootNode.VariableValue1 >> 8) And &HFF
                    PLC_Data(Index, 10) = (RootNode.VariableValue1 >> 16) And &HFF
                    PLC_Data(Index, 11) = (RootNode.VariableValue1 >> 24) And &HFF
                    PLC_Data(Index, 12) = RootNode.VariableValue2 And &HFF
                    PLC_Data(Index, 13) = (RootNode.VariableValue2 >> 8) And &HFF
                    PLC_Data(Index, 14) = (RootNode.VariableValue2 >> 16) And &HFF
                    PLC_Data(Index, 15) = (RootNode.VariableValue2 >> 24) And &HFF
                    PLC_Debug_Use_Variable(RootNode.VariableNum) = True
                Case Enum_NodeConditionType.Time
                    ' Only columns 8–11 are written for Time; columns 5–7 keep whatever the array
                    ' held.
                    PLC_Data(Index, 8) = RootNode.StartTime And &HFF
                    PLC_Data(Index, 9) = RootNode.StartTime >> 8
                    PLC_Data(Index, 10) = RootNode.EndTime And &HFF
                    PLC_Data(Index, 11) = RootNode.EndTime >> 8

                Case Enum_NodeConditionType.DayOfWeek
                    PLC_Data(Index, 8) = RootNode.DayOfWeek
                Case Enum_NodeConditionType.DayOfMonth
                    PLC_Data(Index, 8) = RootNode.DayOfMonth And &HFF
                    PLC_Data(Index, 9) = (RootNode.DayOfMonth >> 8) And &HFF
                    PLC_Data(Index, 10) = (RootNode.DayOfMonth >> 16) And &HFF
                    PLC_Data(Index, 11) = (RootNode.DayOfMonth >> 24)
                Case Enum_NodeConditionType.WeekInMonth
                    PLC_Data(Index, 8) = RootNode.WeekInMonth
                Case Enum_NodeConditionType.Month
                    PLC_Data(Index, 8) = RootNode.Month And &HFF
                    PLC_Data(Index, 9) = (RootNode.Month >> 8)
                Case Enum_NodeConditionType.Year
                    PLC_Data(Index, 8) = RootNode.Year
                Case Enum_NodeConditionType.Button
                    PLC_Data(Index, 8) = RootNode.Buttons And &HFF
                    PLC_Data(Index, 9) = (RootNode.Buttons >> 8)
            End Select

        Else ' _MiddleNode.NodeType=Enum_NodeType.AND_S or OR_P

            ' Children are written in list order, so the row order follows the layout order.
            For Each ln As PLC_Condition_Node In RootNode.PCNodeList
                If ln.NodeType = Enum_NodeType.Leaf Then '???排除第一级节点 点击currentnode外
                    Index = Index + 1

                    PLC_Data(Index, 0) = ((Index + 1) And &HFF) '参数低8位
                    PLC_Data(Index, 1) = (Index + 1) >> 8 '高8位
                    PLC_Data(Index, 2) = &H1
                    ' The first child opens with LD or LDNOT; later ones use AND or OR, depending
                    ' on their parent.
                    If ln.IsFirstNode Then
                        If ln.NodePolarity = Enum_NodePolarity.NormallyOpen Then
                            tempStr &= "LD " & ln.LblTop.Text
                            PLC_Data(Index, 3) = &H0

                        Else
                            tempStr &= "LDNOT " & ln.LblTop.Text
                            PLC_Data(Index, 3) = &H1

                        End If
                        tempStr &= ln.NodeName & vbCrLf
                    ElseIf ln.ParentNode.NodeType = Enum_NodeType.AND_S Then
                        If ln.NodePolarity = Enum_NodePolarity.NormallyOpen Then
                            tempStr &= "AND " & ln.LblTop.Text
                            PLC_Data(Index, 3) = &H2

                        Else
                            tempStr &= "ANDNOT " & ln.LblTop.Text
                            PLC_Data(Index, 3) = &H3

                        End If
                        tempStr &= vbCrLf
                    ElseIf ln.ParentNode.NodeType = Enum_NodeType.OR_P Then
                        If ln.NodePolarity = Enum_NodePolarity.NormallyOpen Then
                            tempStr &= "OR "
                            PLC_Data(Index, 3) = &H4

                        Else
                            tempStr &= "ORNOT "
                            PLC_Data(Index, 3) = &H5

                        End If
                        tempStr &= ln.LblTop.Text & vbCrLf
                    End If
                    PLC_Data(Index, 4) = ln.NodeConditionType
                    Select Case ln.NodeConditionType
                        Case Enum_NodeConditionType.Bit
                            PLC_Data(Index, 5) = ln.Source And &HFF
                            PLC_Data(Index, 6) = ln.Source >> 8
                        Case Enum_NodeConditionType.Counter
                            PLC_Data(Index, 5) = ln.Counter
                            PLC_Data(Index, 6) = 0
                            PLC_Debug_Use_Counter(ln.Counter) = True
                        Case Enum_NodeConditionType.Timer
                            PLC_Data(Index, 5) = ln.Timer
                            PLC_Data(Index, 6) = 0
                            PLC_Debug_Use_Timer(ln.Timer) = True
                        Case Enum_NodeConditionType.Instrument
                            PLC_Data(Index, 5) = ln.Instrument
                            PLC_Data(Index, 6) = 0
                            PLC_Data(Index, 7) = ln.InstrumentOperator_ID
                            PLC_Data(Index, 8) = ln.Operator_Value1 And &HFF
                            PLC_Data(Index, 9) = (ln.Operator_Value1 >> 8) And &HFF
                            PLC_Data(Index, 10) = (ln.Operator_Value1 >> 16) And &HFF
                            PLC_Data(Index, 11) = (ln.Operator_Value1 >> 24) And &HFF
                            PLC_Data(Index, 12) = ln.Operator_Value2 And &HFF
                            PLC_Data(Index, 13) = (ln.Operator_Value2 >> 8) And &HFF
                            PLC_Data(Index, 14) = (ln.Operator_Value2 >> 16) And &HFF
                            PLC_Data(Index, 15) = (ln.Operator_Value2 >> 24) And &HFF

                        Case Enum_NodeConditionType.Variable
                            PLC_Data(Index, 5) = ln.VariableNum
                            PLC_Data(Index, 6) = 0
                            PLC_Data(Index, 7) = ln.VariableOperator_ID
                            PLC_Data(Index, 8) = ln.VariableValue1 And &HFF
                            PLC_Data(Index, 9) = (ln.VariableValue1 >> 8) And &HFF
                            PLC_Data(Index, 10) = (ln.VariableValue1 >> 16) And &HFF
                            PLC_Data(Index, 11) = (ln.VariableValue1 >> 24) And &HFF
                            PLC_Data(Index, 12) = ln.VariableValue2 And &HFF
                            PLC_Data(Index, 13) = (ln.VariableValue2 >> 8) And &HFF
                            PLC_Data(Index, 14) = (ln.VariableValue2 >> 16) And &HFF
                            PLC_Data(Index, 15) = (ln.VariableValue2 >> 24) And &HFF
                            PLC_Debug_Use_Variable(ln.VariableNum) = True
                        Case Enum_NodeConditionType.Time
                            PLC_Data(Index, 8) = ln.StartTime And &HFF
                            PLC_Data(Index, 9) = ln.StartTime >> 8
                            PLC_Data(Index, 10) = ln.EndTime And &HFF
                            PLC_Data(Index, 11) = ln.EndTime >> 8

                        Case Enum_NodeConditionType.DayOfWeek
                            PLC_Data(Index, 8) = ln.DayOfWeek
                        Case Enum_NodeConditionType.DayOfMonth
                            PLC_Data(Index, 8) = ln.DayOfMonth And &HFF
                            PLC_Data(Index, 9) = (ln.DayOfMonth >> 8) And &HFF
                            PLC_Data(Index, 10) = (ln.DayOfMonth >> 16) And &HFF
                            PLC_Data(Index, 11) = (ln.DayOfMonth >> 24)
                        Case Enum_NodeConditionType.WeekInMonth
                            PLC_Data(Index, 8) = ln.WeekInMonth
                        Case Enum_NodeConditionType.Month
                            PLC_Data(Index, 8) = ln.Month And &HFF
                            PLC_Data(Index, 9) = (ln.Month >> 8)
                        Case Enum_NodeConditionType.Year
                            PLC_Data(Index, 8) = ln.Year
                        Case Enum_NodeConditionType.Button
                            PLC_Data(Index, 8) = ln.Buttons And &HFF
                            PLC_Data(Index, 9) = (ln.Buttons >> 8)
                    End Select

                Else
                    ' A nested block writes its own rows first, starting with its own LD. A
                    ' non-first block is then merged with the value built so far.
                    LaddertoI(ln, PLC_Data, Index)
                    If Not ln.IsFirstNode Then
                        Index = Index + 1

                        PLC_Data(Index, 0) = ((Index + 1) And &HFF)  '参数低8位
                        PLC_Data(Index, 1) = (Index + 1) >> 8 '高8位
                        PLC_Data(Index, 2) = &H1 '功能码。
                        ' An AND_S block is merged with ORLD (7) and an OR_P block with ANDLD (6);
                        ' when composite types alternate, these match the parallel or series
                        ' parent.
                        If ln.NodeType = Enum_NodeType.AND_S Then
                            tempStr &= "ORLD " & vbCrLf
                            PLC_Data(Index, 3) = &H7
                        Else
                            tempStr &= "ANDLD " & vbCrLf
                            PLC_Data(Index, 3) = &H6
                        End If
                    End If
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Assigns each child a grid cell, moves leaves whose cell changed, then sets the parent's span
    ''' and pads short parallel branches. The recursion stays on this instance, so its PLC_InfoClass
    ''' is used at every level.
    ''' </summary>
    Private Sub RecuTreeToL(ByVal UNode As PLC_Condition_Node, ByVal PS As Panel)
        For Each uSubNode As PLC_Condition_Node In UNode.PCNodeList
            If uSubNode.IsFirstNode Then
                ' Children take the parent's X0/Y0, so the root's cell must be set before the
                ' call. New nodes start at -1, so their first layout always moves them.
                If Not (uSubNode.X0 = uSubNode.ParentNode.X0 And uSubNode.Y0 = uSubNode.ParentNode.Y0) Then
                    If uSubNode.NodeType = Enum_NodeType.Leaf Then
                        uSubNode.NeedMove = True
                    End If
                End If
                uSubNode.X0 = uSubNode.ParentNode.X0
                uSubNode.Y0 = uSubNode.ParentNode.Y0
            Else

                ' In series, a child starts right of its predecessor: predecessor X0 = 1 with span
                ' 2 gives X0 = 3 on the same row.
                If uSubNode.ParentNode.NodeType = Enum_NodeType.AND_S Then
                    If Not (uSubNode.X0 = uSubNode.PreviousNode.X0 + uSubNode.PreviousNode.XMaxNums And uSubNode.Y0 = uSubNode.ParentNode.Y0) Then
                        If uSubNode.NodeType = Enum_NodeType.Leaf Then
                            uSubNode.NeedMove = True
                        End If
                    End If
                    uSubNode.X0 = uSubNode.PreviousNode.X0 + uSubNode.PreviousNode.XMaxNums
                    uSubNode.Y0 = uSubNode.ParentNode.Y0
                Else
                    ' In parallel, a child starts below its predecessor: predecessor Y0 = 0 with
                    ' height 2 gives Y0 = 2.
                    If Not (uSubNode.X0 = uSubNode.ParentNode.X0 And uSubNode.Y0 = uSubNode.PreviousNode.Y0 + uSubNode.PreviousNode.YMaxNums) Then
                        If uSubNode.NodeType = Enum_NodeType.Leaf Then
                            uSubNode.NeedMove = True
                        End If
                    End If
                    uSubNode.X0 = uSubNode.PreviousNode.X0
                    uSubNode.Y0 = uSubNode.PreviousNode.Y0 + uSubNode.PreviousNode.YMaxNums
                End If
            End If
            If uSubNode.NodeType = Enum_NodeType.Leaf Then
                If uSubNode.NeedMove Then
                    uSubNode.NeedMove = False
                    If Not PS.Controls.Contains(uSubNode) Then
                        PS.Controls.Add(uSubNode)
                    End If
                    ' Cell to pixels: X0 = 2, Y0 = 1 and tempPY = 10 give (212, 79).
                    uSubNode.Location = New Point(tempPY + uSubNode.X0 * Len_Normal, uSubNode.Y0 * Height_Normal)
                End If
                ' Leaves go back to Display_Normal; any leaf on row 0 becomes Display_Last.
                If uSubNode.NodeDisplayType <> Enum_NodeDisplayType.Display_Normal Then
                    uSubNode.NodeDisplayType = Enum_NodeDisplayType.Display_Normal
                End If
                If uSubNode.Y0 = 0 Then
                    uSubNode.NodeDisplayType = Enum_NodeDisplayType.Display_Last
                End If

                uSubNode.BringToFront()
                ' A leaf is one cell in each direction; composites get their spans after their
                ' children are placed.
                uSubNode.XMaxNums = 1
                uSubNode.YMaxNums = 1
            Else
                RecuTreeToL(uSubNode, PS)
            End If
        Next
        ' Spans are computed after all children are placed, which the next sibling's position
        ' depends on.
        UNode.SetXMaxNums()
        UNode.SetYMaxNums()
        ' Each branch narrower than the block gets filler lines up to the block width, so all
        ' branches end in the same column.
        If UNode.NodeType = Enum_NodeType.OR_P Then

            For Each uSubNode As PLC_Condition_Node In UNode.PCNodeList
                If uSubNode.XMaxNums < UNode.XMaxNums Then
                    Dim tempFirstLine As PLC_Condition_Node = Nothing
                    ' With block width 3 and a branch of width 1, fillers go into columns X0 + 1
                    ' and X0 + 2 of that branch's row.
                    For i As Byte = uSubNode.XMaxNums To UNode.XMaxNums - 1
                        Dim PHL As PLC_Condition_Node = New PLC_Condition_Node
                        PHL.NodeName = ""
                        PHL.NodeDisplayType = Enum_NodeDisplayType.Display_Line
                        PS.Controls.Add(PHL)
                        PLC_InfoClass.HorizontalLineList.Add(PHL)
                        PHL.Location = New Point(tempPY + (uSubNode.X0 + i) * Len_Normal, uSubNode.Y0 * Height_Normal)
                        If uSubNode.Y0 = 0 Then
                            PHL.NodeDisplayType = Enum_NodeDisplayType.Display_LineLast
                        End If
                        PHL.BringToFront()
                        PHL.LineRelatedNode = uSubNode
                        ' The first filler of a run is remembered, and every later filler in the
                        ' run points to it.
                        If i = uSubNode.XMaxNums Then
                            tempFirstLine = PHL
                        End If
                        PHL.LineFirstNode = tempFirstLine
                    Next
                End If
            Next

            ' A 3-pixel black bar at the block's left edge joins the top branch to the bottom one.
            Dim PVL As Label = New Label
            PVL.BackColor = Color.Black
            PVL.Width = 3
            PS.Controls.Add(PVL)
            PVL.Location = New Point(tempPY + UNode.FirstNode.X0 * Len_Normal, 37.5 + UNode.FirstNode.Y0 * Height_Normal)

            ' Spans from the first child's row to the last child's: rows 0 to 2 give 158 pixels.
            PVL.Height = (UNode.LastNode.Y0 - UNode.FirstNode.Y0) * Height_Normal
            PVL.BringToFront()
            PLC_InfoClass.VerticalLineList.Add(PVL)

            Dim PVL2 As Label = New Label
            PVL2.BackColor = Color.Black
            PVL2.Width = 3
            PVL2.Height = PVL.Height
            PS.Controls.Add(PVL2)
            ' The right bar is placed the block's width in columns to the right of the left bar.
            PVL2.Location = New Point(PVL.Location.X + UNode.XMaxNums * Len_Normal, PVL.Location.Y)
            PLC_InfoClass.VerticalLineList.Add(PVL2)
        End If
    End Sub


    ''' <summary>
    ''' Series sums the child widths and parallel takes the widest: for AND_S[A, OR_P[B, C]] the
    ''' width is 2. Children must already have their widths.
    ''' </summary>
    Public Sub SetXMaxNums()
        Dim XMax As Integer = 0
        If Me.NodeType = Enum_NodeType.Leaf Then
            Me.XMaxNums = 1
        End If
        If Me.NodeType = Enum_NodeType.AND_S Then
            For Each SubNode As PLC_Condition_Node In Me.PCNodeList
                XMax = XMax + SubNode.XMaxNums
            Next
            Me.XMaxNums = XMax
        ElseIf Me.NodeType = Enum_NodeType.OR_P Then
            For Each SubNode As PLC_Condition_Node In Me.PCNodeList
                If XMax < SubNode.XMaxNums Then
                    XMax = SubNode.XMaxNums
                End If
            Next
            Me.XMaxNums = XMax
        End If
    End Sub

    ''' <summary>
    ''' Series takes the tallest child and parallel sums the child heights: for AND_S[A, OR_P[B, C]]
    ''' the height is 2.
    ''' </summary>
    Public Sub SetYMaxNums()
        Dim YMax As Integer = 0
        If Me.NodeType = Enum_NodeType.Leaf Then
            Me.YMaxNums = 1
        End If
        If Me.NodeType = Enum_NodeType.AND_S Then
            For Each SubNode As PLC_Condition_Node In Me.PCNodeList

                If YMax < SubNode.YMaxNums Then
                    YMax = SubNode.YMaxNums
                End If
            Next
            Me.YMaxNums = YMax

        ElseIf Me.NodeType = Enum_NodeType.OR_P Then
            For Each SubNode As PLC_Condition_Node In Me.PCNodeList
                YMax = YMax + SubNode.YMaxNums
            Next
            Me.YMaxNums = YMax
        End If
    End Sub

    ''' <summary>
    ''' True while a preview left by PnlLeft_DragLeave is waiting to be withdrawn.
    ''' </summary>
    Public Shared PnlLeftLeaveNoDelete As Boolean = False
    ''' <summary>
    ''' True while the preview was placed from a filler line by PnlMiddle_DragEnter.
    ''' </summary>
    Public Shared EnterOtherMove As Boolean = False
    ''' <summary>
    ''' Detaches a filler-placed preview. No relayout follows, because that preview was only laid
    ''' over the filler.
    ''' </summary>
    Public Shared Sub MoveCoverDragNode()
        If EnterOtherMove Then
            EnterOtherMove = False
            DragNode.MoveMyself()
        End If
    End Sub

    ''' <summary>
    ''' Withdraws a held-back preview and relays out from the node it was placed before.
    ''' </summary>
    Public Shared Sub MovePnlNoDeleteNode()
        If PnlLeftLeaveNoDelete Then
            PnlLeftLeaveNoDelete = False
            If DragNode Is Nothing Then
            Else
                DragNode.MoveMyself()
                DragNode.LineRelatedNode.CreateLadder()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Grid cell of the node, -1 until the first layout, so the first comparison in RecuTreeToL
    ''' always sees a change.
    ''' </summary>
    Public X0 As Integer = -1
    Public Y0 As Integer = -1

    ''' <summary>
    ''' Width and height of the node's block in cells, set by RecuTreeToL through SetXMaxNums and
    ''' SetYMaxNums.
    ''' </summary>
    Public XMaxNums As Byte
    Public YMaxNums As Byte
    ''' <summary>
    ''' Set by RecuTreeToL when a leaf's cell changes, and cleared once the leaf is moved.
    ''' </summary>
    Private NeedMove As Boolean = False
    ''' <summary>
    ''' Receives the filler lines and vertical bars RecuTreeToL creates, so it must be set before a
    ''' parallel block is laid out.
    ''' </summary>
    Public PLC_InfoClass As PLC_Information


    ''' <summary>
    ''' Opens the edit dialog on this node; nothing here depends on the dialog's result.
    ''' </summary>
    Private Sub Pic1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pic1.DoubleClick, Pic2.DoubleClick
        Frm_PLC_Condition.EditNode = Me
        Frm_PLC_Condition.ShowDialog()
        Frm_PLC_Condition.Close()

    End Sub

    Private Sub LblTop_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblTop.MouseEnter
        ' The tooltip shows the label's full text on hover.
        Me.ToolTip1.SetToolTip(Me.LblTop, Me.LblTop.Text)
    End Sub

    Private Sub LblBottom_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblBottom.MouseEnter

        Me.ToolTip1.SetToolTip(Me.LblBottom, Me.LblBottom.Text)
    End Sub
End Class
