' User control for one output node of a PLC ladder: it shows the output kind as an image, holds
' range-limited flag, counter, timer and function numbers plus an alarm number, and supports
' drag-and-drop reordering among sibling output nodes. Its owning PLC_Information is read from the
' parent control's Tag, which holds the node list, the panel and CreateOUTLadder for redrawing.
' During a drag, DragEnter inserts a preview node after the hovered node and records it in the
' shared DragNode. DragLeave on another node removes that preview again, disposing it when it was
' a fresh copy. CopyDragNodeSource marks the node a copy came from, so leaving that node keeps the
' copy.
Partial Public Class PLC_OUT_Node
    Inherits System.Windows.Forms.UserControl

    Public Const Height_Normal As Int32 = 79
    Public Shared CurrentOUT As PLC_OUT_Node '当前选中状态的节点

    Public Shared DragNode As PLC_OUT_Node '记录当前拖动的节点
    ''' <summary>
    ''' True when DragNode was built by CopyNodeTo rather than being the dragged node itself, so
    ''' DragLeave knows to dispose it after removing it.
    ''' </summary>
    Private Shared DragNodeIsCopy As Boolean
    Public CopyDragNodeSource As PLC_OUT_Node '记录拖动源,如果拖动目标就是拖动源,那什么也不要做.

    Private dragBoxFromMouseDown As Rectangle '控件拖动相关
    Private screenOffset As Point
    ''' <summary>
    ''' Set to Rectangle.Empty by MouseUp; Pic1_MouseMove starts a drag only while it is non-empty
    ''' and the pointer has left it.
    ''' </summary>
    Private RectDragLeave As Rectangle

    Private _OUTType As Enum_OutType

    Public Sub New()
        InitializeComponent()
        ' Both pictures share one mouse-down and one drop handler, so either picture works as drag
        ' handle and drop target.
        AddHandler Pic1.MouseDown, AddressOf Pic1_MouseDown
        AddHandler Pic1.DragDrop, AddressOf Pic1_DragDrop
        AddHandler pic2.MouseDown, AddressOf Pic1_MouseDown
        AddHandler pic2.DragDrop, AddressOf Pic1_DragDrop
    End Sub

    Public Property OUTType() As Enum_OutType
        Get
            Return _OUTType
        End Get
        Set(ByVal value As Enum_OutType)
            _OUTType = value
            ' Values not listed here leave pic2 showing its previous image.
            Select Case _OUTType
                Case Enum_OutType.SetFlag : pic2.Image = My.Resources.Resources.SetFlag
                Case Enum_OutType.ResetFlag : pic2.Image = My.Resources.Resources.ResetFlag
                Case Enum_OutType.ToggleFlag : pic2.Image = My.Resources.Resources.ToggleFlag
                Case Enum_OutType.DriveFlag : pic2.Image = My.Resources.Resources.DriveFlag

                Case Enum_OutType.IncrementCounter : pic2.Image = My.Resources.Resources.IncrementCounter
                Case Enum_OutType.DecrementCounter : pic2.Image = My.Resources.Resources.DecrementCounter
                Case Enum_OutType.ResetCounter : pic2.Image = My.Resources.Resources.ResetCounter

                Case Enum_OutType.TimerDelay : pic2.Image = My.Resources.Resources.Delay

                Case Enum_OutType.TriggerFunction : pic2.Image = My.Resources.Resources.TriggerFunction

                Case Enum_OutType.ResetAlarm : pic2.Image = My.Resources.Resources.ResetAlarm
            End Select
        End Set
    End Property

    Private _PLC_InfoClass As PLC_Information
    Public Property PLC_InfoClass() As PLC_Information
        Get
            ' The getter reads Parent.Tag, not the stored field, so the node must sit in a control
            ' whose Tag holds its PLC_Information before this is used.
            Return Parent.Tag
        End Get
        Set(ByVal value As PLC_Information)
            _PLC_InfoClass = value
        End Set
    End Property

    Private _FlagValue As UInt16

    Public Property FlagValue() As UInt16
        Get
            If _FlagValue < 0 Then Return 0
            ' Values above 39 are clamped on both set and get, e.g. setting 45 stores 39.
            If _FlagValue > 39 Then Return 39

            Return _FlagValue

        End Get
        Set(ByVal value As UInt16)
            If value < 0 Then
                _FlagValue = 0
            ElseIf value > 39 Then
                _FlagValue = 39
            Else
                _FlagValue = value
            End If
        End Set
    End Property


    Private _CounterValue As UInt16

    Public Property CounterValue() As UInt16
        Get
            If _CounterValue < 0 Then Return 0
            ' Counter, timer and function numbers share the upper limit 19, e.g. setting 25 stores
            ' 19.
            If _CounterValue > 19 Then Return 19
            Return _CounterValue

        End Get
        Set(ByVal value As UInt16)
            If value < 0 Then
                _CounterValue = 0
            ElseIf value > 19 Then
                _CounterValue = 19
            Else
                _CounterValue = value
            End If
        End Set
    End Property


    Private _TimerValue As UInt16

    Public Property TimerValue() As UInt16
        Get
            If _TimerValue < 0 Then Return 0
            If _TimerValue > 19 Then Return 19
            Return _TimerValue

        End Get
        Set(ByVal value As UInt16)
            If value < 0 Then
                _TimerValue = 0
            ElseIf value > 19 Then
                _TimerValue = 19
            Else
                _TimerValue = value
            End If
        End Set
    End Property

    Private _FunValue As UInt16

    Public Property FunValue() As UInt16
        Get
            If _FunValue < 0 Then Return 0
            If _FunValue > 19 Then Return 19
            Return _FunValue

        End Get
        Set(ByVal value As UInt16)
            If value < 0 Then
                _FunValue = 0
            ElseIf value > 19 Then
                _FunValue = 19
            Else
                _FunValue = value
            End If
        End Set
    End Property

    Private _AlarmValue As UInt16

    Public Property AlarmValue() As UInt16
        Get
            Return _AlarmValue
        End Get
        Set(ByVal value As UInt16)
            _AlarmValue = value
        End Set
    End Property


    Private Sub PLC_OUT_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click, LblTop.Click
        ' Clicking the node or its label resets the parent grid's background via the shared
        ' helper.
        CommonFun.SetGridBackground(Parent)
    End Sub

    Public Sub SetNodeColor(ByVal value As Enum_NodeColor)
        If value = Enum_NodeColor.Red Then
            Pic1.Image = My.Resources.Resources.OUTRed
        ElseIf value = Enum_NodeColor.Blue Then
            Pic1.Image = My.Resources.Resources.OUTBlue
        Else
            Pic1.Image = My.Resources.Resources.OUTBlank
        End If
    End Sub

    Public Sub DeleteMyself()

        ' PLC_InfoClass depends on Parent, so an unparented node has nothing to remove itself
        ' from.
        If Parent Is Nothing Then Exit Sub

        With PLC_InfoClass
            ' The Contains check makes repeated calls harmless; removal from the list and panel
            ' comes before CreateOUTLadder so the redraw no longer includes this node.
            If .PLC_OUT_NodeList.Contains(Me) Then
                .PLC_OUT_NodeList.Remove(Me)
                .ParentPNL.Controls.Remove(Me)
                .CreateOUTLadder()
            End If
        End With
    End Sub


    Public Shared Operator =(ByVal Node1 As PLC_OUT_Node, ByVal Node2 As PLC_OUT_Node) As Boolean
        ' Shared Object.Equals is true for the same reference or for two Nothing values, which
        ' lets DragLeave compare DragNode with Nothing through this operator.
        Return Equals(Node1, Node2)
    End Operator

    Public Shared Operator <>(ByVal Node1 As PLC_OUT_Node, ByVal Node2 As PLC_OUT_Node) As Boolean
        Return Not Equals(Node1, Node2)
    End Operator

    Private Sub PLC_OUT_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Without AllowDrop the pictures would raise no DragEnter, DragLeave or DragDrop events.
        Pic1.AllowDrop = True
        pic2.AllowDrop = True
    End Sub

    Public Sub CopyNodeTo(ByRef NewNode As PLC_OUT_Node)
        NewNode.LblTop.Text = LblTop.Text
        ' Marks the copy's source so that DragLeave on the source node does not delete the preview
        ' copy.
        NewNode.CopyDragNodeSource = Me
        NewNode.OUTType = OUTType
        ' Values pass through the property setters, so clamping runs again and OUTType refreshes
        ' the copy's pic2 image.
        NewNode.FlagValue = FlagValue
        NewNode.CounterValue = CounterValue
        NewNode.AlarmValue = AlarmValue
        NewNode.FunValue = FunValue
        NewNode.TimerValue = TimerValue
    End Sub

    Private Sub Pic1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Pic1.MouseMove, pic2.MouseMove

        If ((e.Button And MouseButtons.Left) = MouseButtons.Left) Then

            ' If the mouse moves outside the rectangle, start the drag.
            If (dragBoxFromMouseDown <> Rectangle.Empty And Not dragBoxFromMouseDown.Contains(e.X, e.Y)) Then

                Try

                Catch

                Finally
                    ' Get the screen coordinate of the Form upper left.
                    screenOffset = SystemInformation.WorkingArea.Location
                    ' The node offers only a Move effect and blocks until the drop finishes or is
                    ' cancelled.
                    Dim dropEffect As DragDropEffects = Me.DoDragDrop(Me, DragDropEffects.Move)
                    If dropEffect = DragDropEffects.None Then

                    End If
                End Try

            End If
        End If
    End Sub

    Private Sub Pic1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Pic1.MouseUp, pic2.MouseUp
        ' Reset the drag rectangle when the mouse button is raised.
        dragBoxFromMouseDown = Rectangle.Empty
    End Sub

    Private Sub Pic1_QueryContinueDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.QueryContinueDragEventArgs) Handles Pic1.QueryContinueDrag, pic2.QueryContinueDrag

        Dim PicPLCArrow As PictureBox
        'Get the drag source.
        PicPLCArrow = CType(sender, PictureBox)

        If PicPLCArrow IsNot Nothing Then
            Dim frm As Form = PicPLCArrow.FindForm()

            ' The drag is cancelled once the pointer, shifted by the working-area origin, leaves
            ' the form. Example: origin (0,0), form spanning X 100 to 900, pointer at X 950 gives
            ' Cancel.
            If ((MousePosition.X - screenOffset.X) < frm.DesktopBounds.Left) _
            Or ((MousePosition.X - screenOffset.X) > frm.DesktopBounds.Right) _
            Or ((MousePosition.Y - screenOffset.Y) < frm.DesktopBounds.Top) _
            Or ((MousePosition.Y - screenOffset.Y) > frm.DesktopBounds.Bottom) Then
                e.Action = System.Windows.Forms.DragAction.Cancel
            End If
        End If

    End Sub

    Private Sub Pic1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Pic1.DragEnter, pic2.DragEnter

        ' Copy is preferred over Move when both are allowed; with neither, nothing is inserted.
        If (e.AllowedEffect And DragDropEffects.Copy) = DragDropEffects.Copy Then
            e.Effect = DragDropEffects.Copy
        ElseIf ((e.AllowedEffect And DragDropEffects.Move) = DragDropEffects.Move) Then
            e.Effect = DragDropEffects.Move
        Else
            e.Effect = DragDropEffects.None
            Exit Sub
        End If

        If e.Data.GetDataPresent(GetType(PLC_Condition_Node)) Then

            ' Count / 2 is floating-point division, so with 5 nodes index 2 (2 < 2.5) picks
            ' position 0 and index 3 picks position 1.
            If PLC_InfoClass.PLC_OUT_NodeList.IndexOf(Me) < PLC_InfoClass.PLC_OUT_NodeList.Count / 2 Then
                CommonFun.SetPicLineLocation(Parent, 0)
            Else
                CommonFun.SetPicLineLocation(Parent, 1)
            End If

        ElseIf e.Data.GetDataPresent(GetType(PLC_OUT_Node)) Then

            Dim Node1 As PLC_OUT_Node = CType(e.Data.GetData(GetType(PLC_OUT_Node)), PLC_OUT_Node)

            If e.Effect = Windows.Forms.DragDropEffects.Copy Then

                ' Hovering the dragged node over itself inserts nothing.
                If Node1 = Me Then
                    Exit Sub
                End If
                ' Under a Copy effect the dragged node itself is inserted right after this node.
                ' CByte raises an overflow error if that position exceeds 255.
                PLC_InfoClass.InsertToOUTList(Node1, CByte(PLC_InfoClass.PLC_OUT_NodeList.IndexOf(Me) + 1))
                PLC_InfoClass.CreateOUTLadder()
                ' Recording the inserted node lets DragLeave on another node take it out again.
                DragNode = Node1 '更新拖动目标,以便拖离时恢复拖动源状态
                DragNodeIsCopy = False
                DragNode.SetNodeColor(Enum_NodeColor.Blue)
            Else

                If Node1 = Me Then
                    Exit Sub
                End If

                ' Under a Move effect a new node is built from the dragged one and inserted
                ' instead, with CopyDragNodeSource pointing back at it.
                Dim newNode As New PLC_OUT_Node
                Node1.CopyNodeTo(newNode)

                PLC_InfoClass.InsertToOUTList(newNode, CByte(PLC_InfoClass.PLC_OUT_NodeList.IndexOf(Me) + 1))
                PLC_InfoClass.CreateOUTLadder()
                DragNode = newNode
                DragNodeIsCopy = True
                ' Blue marks the inserted preview node in the redrawn ladder.
                DragNode.SetNodeColor(Enum_NodeColor.Blue)
            End If


        Else
            e.Effect = DragDropEffects.None
            Exit Sub
        End If

    End Sub

    Private Sub Pic1_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pic1.DragLeave, pic2.DragLeave

        ' Nothing to undo when no preview node was inserted.
        If DragNode = Nothing Then Exit Sub

        If DragNode = Me Then
            Exit Sub
        End If

        ' Leaving the node a copy was made from keeps the copy in place.
        If DragNode.CopyDragNodeSource = Me Then Exit Sub

        If DragNode.CopyDragNodeSource <> Me Then
            Dim OldNode As PLC_OUT_Node = DragNode
            ' The preview is taken out of the list and panel and the ladder is redrawn. DragNode
            ' is cleared before disposal so no later event reaches a disposed node.
            DragNode.DeleteMyself()
            DragNode = Nothing
            If DragNodeIsCopy Then OldNode.Dispose()
        End If

    End Sub

    Private Sub pic2_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pic2.DoubleClick, LblTop.DoubleClick, Pic1.DoubleClick
        ' EditNode must be set before ShowDialog so the modal editor opens on this node.
        Frm_PLC_OUT.EditNode = Me
        Frm_PLC_OUT.ShowDialog()
    End Sub

    Private Sub LblTop_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblTop.MouseEnter
        ' The tooltip repeats the label text, which may be too long to show in full.
        ToolTip1.SetToolTip(LblTop, LblTop.Text)
    End Sub
End Class
