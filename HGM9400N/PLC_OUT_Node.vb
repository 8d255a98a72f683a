' A WinForms user control for one output element of a ladder diagram, whose type picks its icon
' and which carries operand values, some clamped to fixed ranges. The node sits on a parent
' control whose Tag holds the PLC_Information that owns the output node list, so deleting and
' inserting go through that object and then rebuild the output ladder. Moving the mouse with the
' left button over either picture box starts a drag. A drag entering another node inserts a
' preview node right after it, remembered in the shared DragNode, and leaving that node removes
' the preview again. Double-clicking opens an edit dialog for the node.
Imports System.Windows.Forms

Public Class PLC_OUT_Node
    Public Const Height_Normal As Integer = 79
    Private _OUTType As Enum_OutType
    Public Shared CurrentOUT As PLC_OUT_Node

    ''' <summary>
    ''' Shared across all instances, so only one previewed drop target exists at a time, and
    ''' DragLeave on any node can remove it.
    ''' </summary>
    Public Shared DragNode As PLC_OUT_Node
    ''' <summary>
    ''' True when DragNode is a clone made for the drag, so DragLeave also disposes it after
    ''' removing it; false when it is the dragged node itself.
    ''' </summary>
    Private Shared DragNodeIsCopy As Boolean

    Public Sub New()
        InitializeComponent()
        ' Both picture boxes are wired to the same drop and press handlers, so the node behaves
        ' the same whichever image is grabbed.
        AddHandler Pic1.DragDrop, AddressOf Pic1_DragDrop
        AddHandler Pic1.MouseDown, AddressOf Pic1_MouseDown
        AddHandler pic2.DragDrop, AddressOf Pic1_DragDrop
        AddHandler pic2.MouseDown, AddressOf Pic1_MouseDown
    End Sub

    Public Property OUTType() As Enum_OutType
        Get
            Return _OUTType
        End Get
        Set(ByVal value As Enum_OutType)
            ' Stores the type before swapping the icon, so the getter reflects the new value even
            ' for a type with no case here, which keeps the previous image.
            _OUTType = value
            Select Case _OUTType
                Case Enum_OutType.SetFlag
                    pic2.Image = My.Resources.SetFlag
                Case Enum_OutType.ResetFlag
                    pic2.Image = My.Resources.ResetFlag
                Case Enum_OutType.ToggleFlag
                    pic2.Image = My.Resources.ToggleFlag
                Case Enum_OutType.DriveFlag
                    pic2.Image = My.Resources.DriveFlag
                Case Enum_OutType.IncrementCounter
                    pic2.Image = My.Resources.IncrementCounter
                Case Enum_OutType.DecrementCounter
                    pic2.Image = My.Resources.DecrementCounter
                Case Enum_OutType.ResetCounter
                    pic2.Image = My.Resources.ResetCounter
                Case Enum_OutType.TimerDelay
                    pic2.Image = My.Resources.Delay
                Case Enum_OutType.TriggerFunction
                    pic2.Image = My.Resources.TriggerFunction
                Case Enum_OutType.ResetAlarm
                    pic2.Image = My.Resources.ResetAlarm
                Case Enum_OutType.Parameter
                    pic2.Image = My.Resources.para
                Case Enum_OutType.CycleTimer
                    pic2.Image = My.Resources.zqtimer
                Case Enum_OutType.CommRT
                    pic2.Image = My.Resources.commt
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Set by CopyNodeTo on a clone. DragLeave uses it so the preview survives the pointer passing
    ''' back over the node it was copied from.
    ''' </summary>
    Public CopyDragNodeSource As PLC_OUT_Node
    Private dragBoxFromMouseDown As Rectangle
    Private screenOffset As Point
    Private RectDragLeave As Rectangle

    Private _PLC_InfoClass As PLC_Information

    Public Property PLC_InfoClass() As PLC_Information
        Get
            ' Reads the owning object from the parent's Tag, so the node must already be placed in
            ' a container whose Tag is a PLC_Information.
            Return Parent.Tag
        End Get
        Set(ByVal value As PLC_Information)
            _PLC_InfoClass = value
        End Set
    End Property

    Private _FlagValue As UShort
    Public Property FlagValue() As UShort
        Get
            If _FlagValue < 0 Then
                Return 0
            ElseIf _FlagValue > 39 Then
                Return 39
            End If
            Return _FlagValue
        End Get
        Set(ByVal value As UShort)
            ' Out-of-range input is clamped rather than rejected, e.g. setting 45 stores 39.
            If value < 0 Then
                _FlagValue = 0
            ElseIf value > 39 Then
                _FlagValue = 39
            Else
                _FlagValue = value
            End If
        End Set
    End Property

    Private _CounterValue As UShort
    Public Property CounterValue() As UShort
        Get
            If _CounterValue < 0 Then
                Return 0
            ElseIf _CounterValue > 19 Then
                Return 19
            End If
            Return _CounterValue
        End Get
        Set(ByVal value As UShort)
            ' Same clamping with an upper bound of 19, e.g. 25 becomes 19. TimerValue and FunValue
            ' below follow the same rule.
            If value < 0 Then
                _CounterValue = 0
            ElseIf value > 19 Then
                _CounterValue = 19
            Else
                _CounterValue = value
            End If
        End Set
    End Property

    Private _TimerValue As UShort
    Public Property TimerValue() As UShort
        Get
            If _TimerValue < 0 Then
                Return 0
            ElseIf _TimerValue > 19 Then
                Return 19
            End If
            Return _TimerValue
        End Get
        Set(ByVal value As UShort)
            If value < 0 Then
                _TimerValue = 0
            ElseIf value > 19 Then
                _TimerValue = 19
            Else
                _TimerValue = value
            End If

        End Set
    End Property

    Private _FunValue As UShort
    Public Property FunValue() As UShort
        Get
            If _FunValue < 0 Then
                Return 0
            ElseIf _FunValue > 19 Then
                Return 19
            End If
            Return _FunValue
        End Get
        Set(ByVal value As UShort)
            If value < 0 Then
                _FunValue = 0
            ElseIf value > 19 Then
                _FunValue = 19
            Else
                _FunValue = value
            End If
        End Set
    End Property

    Private _AlarmValue As UShort
    Public Property AlarmValue() As UShort
        Get
            Return _AlarmValue
        End Get
        Set(ByVal value As UShort)
            _AlarmValue = value
        End Set
    End Property

    Private _ParaAddress As UShort
    Public Property ParaAddress() As UShort
        Get
            Return _ParaAddress
        End Get
        Set(ByVal value As UShort)
            _ParaAddress = value
        End Set
    End Property

    Private _ParaValue As UShort
    Public Property ParaValue() As UShort
        Get
            Return _ParaValue
        End Get
        Set(ByVal value As UShort)
            _ParaValue = value
        End Set
    End Property


    Private Sub PLC_OUT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Click, LblTop.Click
        CommonFun.SetGridBackground(Parent)
    End Sub

    Public Sub SetNodeColor(ByVal value As Enum_NodeColor)
        ' Any value other than Red or Blue shows the blank image.
        If value = Enum_NodeColor.Red Then
            Pic1.Image = My.Resources.OUTRed
        ElseIf value = Enum_NodeColor.Blue Then
            Pic1.Image = My.Resources.OUTBlue
        Else
            Pic1.Image = My.Resources.OUTBlank
        End If
    End Sub

    Public Sub DeleteMyself()
        With PLC_InfoClass
            ' The membership check makes a second call a no-op, so DeleteMyself is safe to repeat
            ' on an already removed node.
            If .PLC_OUT_NodeList.Contains(Me) Then
                .PLC_OUT_NodeList.Remove(Me)
                .ParentPNL.Controls.Remove(Me)
                '重新整理ladder 
                .CreateOUTLadder()
            End If
        End With
    End Sub

    Public Shared Operator =(ByVal Node1 As PLC_OUT_Node, ByVal Node2 As PLC_OUT_Node) As Boolean
        ' Object.Equals accepts Nothing on either side, so comparing against Nothing does not
        ' throw, and two Nothing operands compare equal.
        Return Object.Equals(Node1, Node2)
    End Operator

    Public Shared Operator <>(ByVal Node1 As PLC_OUT_Node, ByVal Node2 As PLC_OUT_Node) As Boolean
        Return Not Object.Equals(Node1, Node2)
    End Operator

    Private Sub PLC_OUT_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Drag events on the picture boxes fire only once AllowDrop is set.
        Pic1.AllowDrop = True
        pic2.AllowDrop = True
    End Sub

    Public Sub CopyNodeTo(ByRef NewNode As PLC_OUT_Node)
        NewNode.LblTop.Text = LblTop.Text
        ' Links the clone to this node so that DragLeave does not delete the clone while the
        ' pointer is over its source.
        NewNode.CopyDragNodeSource = Me
        ' OUTType goes through its setter, so the clone also gets the matching icon. Each value
        ' property re-applies its clamp on the way in.
        NewNode.OUTType = OUTType
        NewNode.FlagValue = FlagValue
        NewNode.CounterValue = CounterValue
        NewNode.AlarmValue = AlarmValue
        NewNode.FunValue = FunValue
        NewNode.TimerValue = TimerValue
        NewNode.ParaAddress = ParaAddress
        NewNode.ParaValue = ParaValue
    End Sub

    Private Sub Pic1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Pic1.MouseMove, pic2.MouseMove
        If (e.Button And MouseButtons.Left) = MouseButtons.Left Then
            ' If the mouse moves outside the rectangle, start the drag.
            If (dragBoxFromMouseDown <> Rectangle.Empty) And Not Me.dragBoxFromMouseDown.Contains(e.X, e.Y) Then

                Dim effect As DragDropEffects
                Try
                    'Starts the drop and returns the DragDropEffects.
                    Me.screenOffset = SystemInformation.WorkingArea.Location
                    ' Only Move is offered, so a drag started here reaches DragEnter without Copy
                    ' and takes the branch that builds a clone.
                    effect = Me.DoDragDrop(Me, DragDropEffects.Move)
                    If effect = DragDropEffects.None Then

                    End If


                Catch

                End Try

            End If
        End If
    End Sub

    Private Sub Pic1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Pic1.MouseUp, pic2.MouseUp
        ' Clearing the box means a later move without a fresh press cannot start a drag.
        Me.dragBoxFromMouseDown = Rectangle.Empty
    End Sub

    Private Sub Pic1_QueryContinueDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.QueryContinueDragEventArgs) Handles Pic1.QueryContinueDrag, pic2.QueryContinueDrag
        Dim pctr As PictureBox = DirectCast(sender, PictureBox)
        If pctr IsNot Nothing Then
            ' Find the current Form that the control resides in.
            Dim ParentForm As Form = pctr.FindForm()

            ' The pointer is shifted by the working area origin before it is tested against the
            ' form's desktop bounds. Leaving those bounds cancels the whole drag.
            If (Control.MousePosition.X - screenOffset.X) < ParentForm.DesktopBounds.Left _
            Or (Control.MousePosition.X - screenOffset.X) > ParentForm.DesktopBounds.Right _
            Or (Control.MousePosition.Y - screenOffset.Y) < ParentForm.DesktopBounds.Top _
            Or (Control.MousePosition.Y - screenOffset.Y) > ParentForm.DesktopBounds.Bottom Then

                ''If it is not, the entire drag-drop operation is cancelled
                e.Action = DragAction.Cancel

            End If
        End If
    End Sub


    Private Sub Pic1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Pic1.DragEnter, pic2.DragEnter
        If (e.AllowedEffect And DragDropEffects.Copy) = DragDropEffects.Copy Then
            e.Effect = DragDropEffects.Copy
        ElseIf (e.AllowedEffect And DragDropEffects.Move) = DragDropEffects.Move Then
            e.Effect = DragDropEffects.Move
        Else
            e.Effect = DragDropEffects.None
            Return
        End If

        If e.Data.GetDataPresent(GetType(PLC_Condition_Node)) Then
            ' Count / 2 is floating division. With 5 nodes, indexes 0 to 2 (below 2.5) pass 0, and
            ' indexes 3 and 4 pass 1.
            If PLC_InfoClass.PLC_OUT_NodeList.IndexOf(Me) < PLC_InfoClass.PLC_OUT_NodeList.Count / 2 Then
                CommonFun.SetPicLineLocation(Parent, 0)
            Else
                CommonFun.SetPicLineLocation(Parent, 1)
            End If
        ElseIf e.Data.GetDataPresent(GetType(PLC_OUT_Node)) Then
            Dim OPNode As PLC_OUT_Node = DirectCast(e.Data.GetData(GetType(PLC_OUT_Node)), PLC_OUT_Node)
            If e.Effect = DragDropEffects.Copy Then
                If OPNode = Me Then Return
                ' The insert position is this node's index plus one, converted with CByte, so
                ' positions above 255 raise an OverflowException.
                PLC_InfoClass.InsertToOUTList(OPNode, CByte(PLC_InfoClass.PLC_OUT_NodeList.IndexOf(Me) + 1))
                PLC_InfoClass.CreateOUTLadder()

                ' Here the dragged node itself is moved into the preview slot. It is not a clone,
                ' so DragLeave will only remove it from the list and will not dispose it.
                DragNode = OPNode
                DragNodeIsCopy = False
                DragNode.SetNodeColor(Enum_NodeColor.Blue)
            Else
                ' The copy is built after the self-check, so it is only made and inserted when the
                ' dragged node is a different node.
                If OPNode = Me Then Return
                Dim NewNewNode As New PLC_OUT_Node
                OPNode.CopyNodeTo(NewNewNode)
                ' The clone takes the slot right after this node, and the ladder is rebuilt so it
                ' appears before the drop completes.
                PLC_InfoClass.InsertToOUTList(NewNewNode, CByte(PLC_InfoClass.PLC_OUT_NodeList.IndexOf(Me) + 1))
                PLC_InfoClass.CreateOUTLadder()

                DragNode = NewNewNode
                DragNodeIsCopy = True
                DragNode.SetNodeColor(Enum_NodeColor.Blue)
            End If
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub Pic1_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pic1.DragLeave, pic2.DragLeave
        ' Nothing is removed while the pointer leaves the preview itself or the node the preview
        ' was copied from. Only leaving some other node takes the preview out.
        If DragNode Is Nothing Then Return
        If DragNode Is Me Then Return
        If DragNode.CopyDragNodeSource Is Me Then Return
        If DragNode.CopyDragNodeSource IsNot Me Then
            Dim OldNode As PLC_OUT_Node = DragNode
            DragNode.DeleteMyself()
            DragNode = Nothing
            ' OldNode keeps a reference after DragNode is cleared, so only a clone made for the
            ' drag is disposed, never a user's existing node.
            If DragNodeIsCopy Then OldNode.Dispose()
        End If
    End Sub

    Private Sub pic2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblTop.DoubleClick, Pic1.DoubleClick, pic2.DoubleClick
        ' EditNode is set before the modal dialog opens, so the form is handed this node while it
        ' is shown.
        Frm_PLC_OUT.EditNode = Me
        Frm_PLC_OUT.ShowDialog()
    End Sub

    Private Sub LblTop_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblTop.MouseEnter
        ' The tooltip is refreshed on every enter, so it always shows the label's current text.
        ToolTip1.SetToolTip(LblTop, LblTop.Text)
    End Sub
End Class
