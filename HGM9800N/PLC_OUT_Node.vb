''' <summary>
''' A user control for one output node in a ladder-style list: pic2 shows the output type's icon and
''' Pic1 a coloured marker. The node finds its PLC_Information through the parent container's Tag,
''' which owns the node list and rebuilds the layout. Dragging an OUT node over another inserts a
''' blue preview node just after the target, and the shared DragNode remembers that preview so that
''' DragLeave on another node can remove it again. The value properties keep indices within fixed
''' ranges, and double-clicking hands the node to an editor dialog.
''' </summary>
Public Class PLC_OUT_Node
    Public Const Height_Normal As Integer = 79

    Public Shared CurrentOUT As PLC_OUT_Node
    ''' <summary>
    ''' Shared across all instances: the preview node that DragEnter inserted. It is Nothing when no
    ''' preview exists.
    ''' </summary>
    Public Shared DragNode As PLC_OUT_Node
    ''' <summary>
    ''' True when DragNode was newly built by CopyNodeTo, so that DragLeave disposes it after
    ''' removing it; False when the dragged node itself was inserted.
    ''' </summary>
    Private Shared DragNodeIsCopy As Boolean
    ''' <summary>
    ''' Set by CopyNodeTo to the node the copy came from, so that a DragLeave firing on that source
    ''' node keeps the preview.
    ''' </summary>
    Public CopyDragNodeSource As PLC_OUT_Node
    ''' <summary>
    ''' MouseMove starts a drag once the pointer leaves this rectangle. MouseUp resets it to
    ''' Rectangle.Empty, and no drag can start while it is empty.
    ''' </summary>
    Dim dragBoxFromMouseDown As Rectangle
    ''' <summary>
    ''' The working-area origin, captured as a drag starts and subtracted from MousePosition in
    ''' QueryContinueDrag.
    ''' </summary>
    Private screenOffset As Point

    Dim RectDragLeave As Rectangle


    Dim _OUTType As Enum_OutType

    Dim _PLC_InfoClass As PLC_Information

    Dim _FlagValue As UInt16
    Dim _CounterValue As UInt16
    Dim _TimerValue As UInt16
    Dim _FunValue As UInt16
    Dim _AlarmValue As UInt16

    Public Sub New()
        InitializeComponent()
        ' Both picture boxes share the same DragDrop and MouseDown handlers, so either image acts
        ' as one drag surface.
        AddHandler Pic1.DragDrop, AddressOf Pic1_DragDrop
        AddHandler Pic1.MouseDown, AddressOf Pic1_MouseDown
        AddHandler pic2.DragDrop, AddressOf Pic1_DragDrop
        AddHandler pic2.MouseDown, AddressOf Pic1_MouseDown
    End Sub

    Public Property OUTType() As Enum_OutType
        Get
            Return _OUTType
        End Get
        Set(value As Enum_OutType)
            _OUTType = value
            ' Each listed type swaps the pic2 icon; a value not listed leaves the previous image
            ' in place.
            Select Case _OUTType
                Case Enum_OutType.SetFlag_T
                    pic2.Image = My.Resources.SetFlag
                Case Enum_OutType.ResetFlag_R
                    pic2.Image = My.Resources.ResetFlag
                Case Enum_OutType.ToggleFlag_Q
                    pic2.Image = My.Resources.ToggleFlag
                Case Enum_OutType.DriveFlag_Z
                    pic2.Image = My.Resources.DriveFlag
                Case Enum_OutType.IncrementCounter_U
                    pic2.Image = My.Resources.IncrementCounter
                Case Enum_OutType.DecrementCounter_D
                    pic2.Image = My.Resources.DecrementCounter
                Case Enum_OutType.ResetCounter_A
                    pic2.Image = My.Resources.ResetCounter
                Case Enum_OutType.Delay_S
                    pic2.Image = My.Resources.Delay
                Case Enum_OutType.TriggerFunction_F
                    pic2.Image = My.Resources.TriggerFunction
                Case Enum_OutType.ResetAlarm
                    pic2.Image = My.Resources.ResetAlarm
            End Select
        End Set
    End Property


    Public Property PLC_InfoClass() As PLC_Information
        Get
            ' Reads the PLC_Information from Parent.Tag rather than from the field the setter
            ' writes, so the node must sit in a container whose Tag holds it.
            Return Parent.Tag
        End Get
        Set(value As PLC_Information)
            _PLC_InfoClass = value
        End Set
    End Property

    Public Property FlagValue() As UInt16
        Get
            ' UInt16 is unsigned, so only the upper bound takes effect: setting 45 stores 39, and
            ' the getter clamps again to the range 0 to 39.
            If _FlagValue < 0 Then
                Return 0
            ElseIf _FlagValue > 39 Then
                Return 39
            End If
            Return _FlagValue
        End Get
        Set(ByVal Value As UInt16)
            If Value < 0 Then
                _FlagValue = 0
            ElseIf Value > 39 Then
                _FlagValue = 39
            Else
                _FlagValue = Value
            End If

        End Set
    End Property

    Public Property CounterValue() As UInt16
        Get
            ' Same clamping pattern with the range 0 to 19; for example, setting 25 yields 19. The
            ' timer and function values below do the same.
            If _CounterValue < 0 Then
                Return 0
            ElseIf _CounterValue > 19 Then
                Return 19
            End If
            Return _CounterValue
        End Get
        Set(ByVal Value As UInt16)

            If Value < 0 Then
                _CounterValue = 0
            ElseIf Value > 19 Then
                _CounterValue = 19
            Else
                _CounterValue = Value
            End If
        End Set
    End Property

    Public Property TimerValue() As UInt16
        Get
            If _TimerValue < 0 Then
                Return 0
            ElseIf _TimerValue > 19 Then
                Return 19
            End If
            Return _TimerValue
        End Get
        Set(ByVal Value As UInt16)
            If Value < 0 Then
                _TimerValue = 0
            ElseIf Value > 19 Then
                _TimerValue = 19
            Else
                _TimerValue = Value
            End If
        End Set
    End Property

    Public Property FunValue() As UInt16
        Get
            If _FunValue < 0 Then
                Return 0
            ElseIf _FunValue > 19 Then
                Return 19
            End If
            Return _FunValue
        End Get
        Set(ByVal Value As UInt16)
            If Value < 0 Then
                _FunValue = 0
            ElseIf Value > 19 Then
                _FunValue = 19
            Else
                _FunValue = Value
            End If
        End Set
    End Property

    Public Property AlarmValue() As UInt16
        Get
            ' Unlike the other values, AlarmValue is stored and returned without any range limit.
            Return _AlarmValue
        End Get
        Set(ByVal Value As UInt16)
            _AlarmValue = Value
        End Set
    End Property

    Private Sub PLC_OUT_Click(sender As Object, e As System.EventArgs) Handles Me.Click, LblTop.Click
        SetGridBackground(Parent)
    End Sub
    Public Sub SetNodeColor(Value As Enum_NodeColor)
        ' Blue marks the drag preview node; any value other than Red or Blue shows the blank
        ' image.
        If Value = Enum_NodeColor.Red Then
            Pic1.Image = My.Resources.OUTRed
        ElseIf Value = Enum_NodeColor.Blue Then
            Pic1.Image = My.Resources.OUTBlue
        Else
            Pic1.Image = My.Resources.OUTBlank
        End If
    End Sub

    Public Sub DeleteMyself()
        ' An unparented node cannot reach PLC_InfoClass, which reads Parent.Tag. After a first
        ' removal Parent is Nothing, so a repeat call exits here.
        If Parent Is Nothing Then Exit Sub
        With PLC_InfoClass
            If .PLC_OUT_NodeList.Contains(Me) Then
                .PLC_OUT_NodeList.Remove(Me)
                .ParentPNL.Controls.Remove(Me)

                ' The ladder is rebuilt so that the remaining nodes are laid out again without the
                ' gap.
                .CreateOUTLadder()
            End If
        End With
    End Sub
    Shared Operator =(Node1 As PLC_OUT_Node, Node2 As PLC_OUT_Node) As Boolean
        ' The shared Object.Equals accepts Nothing on either side, so comparisons like DragNode =
        ' Nothing work without a null reference error.
        Return Equals(Node1, Node2)
    End Operator

    Shared Operator <>(Node1 As PLC_OUT_Node, Node2 As PLC_OUT_Node) As Boolean
        Return Not Equals(Node1, Node2)
    End Operator


    Private Sub PLC_OUT_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' Enabling drop on both images lets either one receive DragEnter and DragDrop.
        Pic1.AllowDrop = True
        pic2.AllowDrop = True
    End Sub


    ''' <summary>
    ''' The copied values pass through the clamping setters, and the copy records this node as its
    ''' CopyDragNodeSource so that DragLeave can recognise it.
    ''' </summary>
    Public Sub CopyNodeTo(ByRef NewNode As PLC_OUT_Node)
        NewNode.LblTop.Text = LblTop.Text
        NewNode.CopyDragNodeSource = Me
        NewNode.OUTType = OUTType
        NewNode.FlagValue = FlagValue
        NewNode.CounterValue = CounterValue
        NewNode.AlarmValue = AlarmValue
        NewNode.FunValue = FunValue
        NewNode.TimerValue = TimerValue

    End Sub

    Private Sub Pic1_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Pic1.MouseMove, pic2.MouseMove

        If (e.Button And MouseButtons.Left) = MouseButtons.Left Then
            ' If the mouse moves outside the rectangle, start the drag.
            If (dragBoxFromMouseDown <> Rectangle.Empty) And (Not dragBoxFromMouseDown.Contains(e.X, e.Y)) Then
                Dim result As DragDropEffects
                Try

                Catch

                Finally
                    ' DoDragDrop blocks until the drag ends, so screenOffset must be set first.
                    ' The control itself is the drag data, which targets read back with
                    ' GetData(GetType(PLC_OUT_Node)).
                    screenOffset = SystemInformation.WorkingArea.Location
                    result = Me.DoDragDrop(Me, DragDropEffects.Move)
                    If result = DragDropEffects.None Then

                    End If
                End Try

            End If
        End If
    End Sub


    Private Sub Pic1_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Pic1.MouseUp, pic2.MouseUp
        dragBoxFromMouseDown = Rectangle.Empty
    End Sub




    Private Sub Pic1_QueryContinueDrag(sender As Object, e As System.Windows.Forms.QueryContinueDragEventArgs) Handles Pic1.QueryContinueDrag, pic2.QueryContinueDrag


        If (Not sender Is Nothing) Then
            Dim theForm As Form = CType(sender, PictureBox).FindForm

            ' Cancels the drag once the offset pointer leaves the form's desktop bounds; for
            ' example, with the origin at (0,0), a form Left of 100 and a mouse X of 90, the drag
            ' is cancelled.
            If ((MousePosition.X - screenOffset.X) < theForm.DesktopBounds.Left) Or ((MousePosition.X - screenOffset.X) > theForm.DesktopBounds.Right) _
            Or ((MousePosition.Y - screenOffset.Y) < theForm.DesktopBounds.Top) Or ((MousePosition.Y - screenOffset.Y) > theForm.DesktopBounds.Bottom) Then
                e.Action = DragAction.Cancel
            End If


        End If
    End Sub


    Private Sub Pic1_DragEnter(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles Pic1.DragEnter, pic2.DragEnter


        ' Copy is preferred when the source allows it. A drag started by this control offers only
        ' Move, so it takes the Move branch below.
        If (e.AllowedEffect And DragDropEffects.Copy) = DragDropEffects.Copy Then
            e.Effect = DragDropEffects.Copy
        ElseIf (e.AllowedEffect And DragDropEffects.Move) = DragDropEffects.Move Then
            e.Effect = DragDropEffects.Move
        Else

            e.Effect = DragDropEffects.None
            Return
        End If

        If e.Data.GetDataPresent(GetType(PLC_Condition_Node)) Then

            ' For a condition node, the marker line goes left for nodes in the first half of the
            ' list. With 5 nodes, index 2 is below 2.5 and goes left, while index 3 goes right.
            If PLC_InfoClass.PLC_OUT_NodeList.IndexOf(Me) < (PLC_InfoClass.PLC_OUT_NodeList.Count / 2) Then
                SetPicLineLocation(Me.Parent, Enum_Dirct.left)
            Else
                SetPicLineLocation(Me.Parent, Enum_Dirct.right)
            End If

        ElseIf e.Data.GetDataPresent(GetType(PLC_OUT_Node)) Then
            Dim theNode As PLC_OUT_Node
            If e.Effect = DragDropEffects.Copy Then
                theNode = e.Data.GetData(GetType(PLC_OUT_Node))
                '相同节点禁止拷贝和调换顺序
                If theNode = Me Then Return
                ' With the Copy effect, the dragged node itself is inserted right after this node.
                ' DragNodeIsCopy stays False so that DragLeave never disposes it.
                PLC_InfoClass.InsertToOUTList(theNode, PLC_InfoClass.PLC_OUT_NodeList.IndexOf(Me) + 1)
                PLC_InfoClass.CreateOUTLadder()

                DragNode = theNode
                DragNodeIsCopy = False
                DragNode.SetNodeColor(Enum_NodeColor.Blue)
            Else
                Dim desNode As PLC_OUT_Node
                theNode = e.Data.GetData(GetType(PLC_OUT_Node))
                '移动节点禁止拷贝和调换顺序
                If theNode = Me Then Return
                ' With the Move effect, a fresh clone is inserted after this node as the preview,
                ' and it is flagged for disposal should the pointer leave.
                desNode = New PLC_OUT_Node
                theNode.CopyNodeTo(desNode)

                PLC_InfoClass.InsertToOUTList(desNode, PLC_InfoClass.PLC_OUT_NodeList.IndexOf(Me) + 1)
                PLC_InfoClass.CreateOUTLadder()

                DragNode = desNode
                DragNodeIsCopy = True
                DragNode.SetNodeColor(Enum_NodeColor.Blue)
            End If
        Else
            ' Data of any other type is refused.
            e.Effect = DragDropEffects.None
        End If


    End Sub

    Private Sub Pic1_DragLeave(sender As Object, e As System.EventArgs) Handles Pic1.DragLeave, pic2.DragLeave
        If DragNode = Nothing Then Return
        ' The preview is kept when the leave fires on the preview itself or on the node it was
        ' cloned from.
        If DragNode = Me Then Return
        If DragNode.CopyDragNodeSource = Me Then Return
        If DragNode.CopyDragNodeSource <> Me Then
            ' The reference is held in OldNode because DragNode is cleared before the clone is
            ' disposed.
            Dim OldNode As PLC_OUT_Node = DragNode
            DragNode.DeleteMyself()
            DragNode = Nothing
            If DragNodeIsCopy Then OldNode.Dispose()
        End If
    End Sub


    Private Sub pic2_DoubleClick(sender As Object, e As System.EventArgs) Handles Pic1.DoubleClick, pic2.DoubleClick, LblTop.DoubleClick
        ' The editor form reads EditNode, so it must be assigned before the modal dialog opens.
        Frm_PLC_OUT.EditNode = Me
        Frm_PLC_OUT.ShowDialog()
    End Sub


    Private Sub LblTop_MouseEnter(sender As Object, e As EventArgs) Handles LblTop.MouseEnter
        ' The tooltip is refreshed on each entry, so it follows any later change to the label
        ' text.
        ToolTip1.SetToolTip(LblTop, LblTop.Text)
    End Sub
End Class
