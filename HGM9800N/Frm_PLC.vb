' Provides a drag-and-drop editor for ladder-style PLC logic and encodes the edited program into
' the shared byte table PLC_Logic_Data, which has 16 bytes per row. Toolbar buttons create
' condition nodes, output nodes, labels and variables; dragging one onto FLPMain places it before
' or after the row under the pointer, using WillInsertOBJ and InsertLocation as the shared target.
' Each condition becomes its own Panel rung, tagged with a PLC_Information object. WriteValue
' walks FLPMain's children in display order and turns each rung, label and variable into numbered
' rows. DrawLadder rebuilds the editor from a byte table on load, on re-enable and when a file is
' opened.
Imports NorleNix.Common

Public Class Frm_PLC
    ''' <summary>
    ''' Hit box around the mouse-down point; a drag starts only once the pointer leaves it.
    ''' Rectangle.Empty means no drag is armed, and every MouseUp handler resets it to that.
    ''' </summary>
    Dim dragBoxFromMouseDown As Rectangle
    ''' <summary>
    ''' Working-area origin captured when a drag starts. QueryContinueDrag subtracts it from the
    ''' screen pointer before comparing against the form's DesktopBounds.
    ''' </summary>
    Dim screenOffset As Point
    ''' <summary>
    ''' Drop target row: a child of FLPMain that the new or moved item is placed next to. DragEnter,
    ''' DragOver and the block drag set it, and DragDrop reads it.
    ''' </summary>
    Dim WillInsertOBJ As Object

    Public PNLList As New List(Of Panel)
    Dim tempi As Integer

    ''' <summary>
    ''' Only MouseDown is wired here for the two block buttons; their MouseMove, MouseUp and
    ''' QueryContinueDrag handlers are attached through Handles clauses.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        AddHandler PLC_NewLabel.MouseDown, AddressOf PLC_NewLabel_MouseDown
        AddHandler PLC_NewVariable.MouseDown, AddressOf PLC_NewVariable_MouseDown
    End Sub

    ''' <summary>
    ''' While ReadValueFlag is set, re-enabling the form redraws the ladder from PLC_Logic_Data.
    ''' Otherwise any change of Enabled, either way, re-encodes the editor into the buffer.
    ''' </summary>
    Private Sub Frm_PLC_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If ReadValueFlag = True Then
            If Me.Enabled = True Then
                DrawLadder(PLC_Logic_Data, -1)
            End If
        Else
            WriteValue()
        End If
    End Sub
    ''' <summary>
    ''' Encodes the editor one last time so PLC_Logic_Data and PLC_Count reflect what was on screen.
    ''' It then closes the debug window and detaches the drag handlers that Load attached to both
    ''' toolbars.
    ''' </summary>
    Private Sub Frm_PLC_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
        If Not Frm_PLC_Test Is Nothing Then
            Frm_PLC_Test.Close()
        End If

        ' The two loops mirror the AddHandler loops in Frm_PLC_Load; a handler added there must
        ' also be removed here.
        Dim x As ToolStripButton
        For Each x In ToolStrip1.Items
            RemoveHandler x.MouseDown, AddressOf PLC_FlagTest_MouseDown
            RemoveHandler x.MouseMove, AddressOf PLC_FlagTest_MouseMove
            RemoveHandler x.MouseUp, AddressOf PLC_FlagTest_MouseUp
            RemoveHandler x.GiveFeedback, AddressOf PLC_FlagTest_GiveFeedback
            RemoveHandler x.QueryContinueDrag, AddressOf PLC_FlagTest_QueryContinueDrag
        Next
        Dim y As ToolStripButton
        For Each y In ToolStrip2.Items
            RemoveHandler y.MouseDown, AddressOf PLC_OUT_MouseDown
            RemoveHandler y.MouseMove, AddressOf PLC_OUT_MouseMove
            RemoveHandler y.MouseUp, AddressOf PLC_OUT_MouseUp
            RemoveHandler y.GiveFeedback, AddressOf PLC_OUT_GiveFeedback
            RemoveHandler y.QueryContinueDrag, AddressOf PLC_OUT_QueryContinueDrag
        Next
    End Sub
    ''' <summary>
    ''' Linguister runs first so tooltips are localized before anything is shown. Every item of
    ''' ToolStrip1 becomes a condition source and every item of ToolStrip2 an output source.
    ''' PicLine, the insertion marker, starts at (5,0), is published through MarkLine, and the
    ''' ladder is then drawn from the current buffer.
    ''' </summary>
    Private Sub Frm_PLC_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim btn As ToolStripButton
        Linguister()
        For Each btn In ToolStrip1.Items
            btn.AllowDrop = True
            AddHandler btn.MouseDown, AddressOf PLC_FlagTest_MouseDown
            AddHandler btn.MouseMove, AddressOf PLC_FlagTest_MouseMove
            AddHandler btn.MouseUp, AddressOf PLC_FlagTest_MouseUp
            AddHandler btn.GiveFeedback, AddressOf PLC_FlagTest_GiveFeedback
            AddHandler btn.QueryContinueDrag, AddressOf PLC_FlagTest_QueryContinueDrag
        Next
        For Each btn In ToolStrip2.Items
            btn.AllowDrop = True
            AddHandler btn.MouseDown, AddressOf PLC_OUT_MouseDown
            AddHandler btn.MouseMove, AddressOf PLC_OUT_MouseMove
            AddHandler btn.MouseUp, AddressOf PLC_OUT_MouseUp
            AddHandler btn.GiveFeedback, AddressOf PLC_OUT_GiveFeedback
            AddHandler btn.QueryContinueDrag, AddressOf PLC_OUT_QueryContinueDrag
        Next
        PLC_NewLabel.AllowDrop = True
        PLC_NewVariable.AllowDrop = True
        FLPMain.AllowDrop = True
        PicLine.AllowDrop = True
        ' (5,0) is the same spot DragEnter uses for an empty canvas, so the first dropped row
        ' lands at the top.
        PicLine.Location = New Point(5, 0)
        PicLine.BringToFront()
        MarkLine = PicLine
        DrawLadder(PLC_Logic_Data, -1)
    End Sub

    'PicMove_MouseMove
    Public Sub PLC_Block_MouseMove(sender As Object, e As MouseEventArgs)

        If ((e.Button And MouseButtons.Left) = MouseButtons.Left) Then

            If dragBoxFromMouseDown <> Rectangle.Empty And Not dragBoxFromMouseDown.Contains(e.X, e.Y) Then
                Try
                Finally
                    ' DoDragDrop blocks until the drop finishes or is cancelled. Everything after
                    ' it runs only once the drag is over.
                    screenOffset = SystemInformation.WorkingArea.Location
                    Dim dropEffect As DragDropEffects
                    Dim NewTag As Object = CType(sender, PictureBox).Tag
                    ' Until the drag passes over another row, a drop leaves the row where it is.
                    WillInsertOBJ = NewTag
                    InsertLocation = 1
                    dropEffect = ToolStrip1.DoDragDrop(NewTag, DragDropEffects.Move)
                    If dropEffect = DragDropEffects.None Then
                        PicLine.Visible = False
                    End If
                End Try
            End If
        End If

    End Sub
    ''' <summary>
    ''' Disarms the drag so plain mouse movement after release does not start a new one.
    ''' </summary>
    Public Sub PLC_Block_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        dragBoxFromMouseDown = Rectangle.Empty
    End Sub
    'PLC_FlagTest
    Private Sub PLC_FlagTest_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If ((e.Button And MouseButtons.Left) = MouseButtons.Left) Then

            If dragBoxFromMouseDown <> Rectangle.Empty And Not dragBoxFromMouseDown.Contains(e.X, e.Y) Then
                Try
                Finally
                    screenOffset = SystemInformation.WorkingArea.Location
                    Dim NewNode As New PLC_Condition_Node
                    NewNode.NodePolarity = Enum_NodePolarity.NormallyOpen
                    Dim dropEffect As DragDropEffects
                    Dim NewTag As Object = sender.name
                    If NewTag = PLC_FlagTest.Name Then
                        NewNode.NodeConditionType = Enum_NodeConditionType.Flag
                    ElseIf NewTag = PLC_Counter.Name Then
                        NewNode.NodeConditionType = Enum_NodeConditionType.Counter
                    ElseIf NewTag = PLC_Timer.Name Then
                        NewNode.NodeConditionType = Enum_NodeConditionType.Timer
                    ElseIf NewTag = PLC_Instrument.Name Then
                        NewNode.NodeConditionType = Enum_NodeConditionType.Instrument
                    ElseIf NewTag = PLC_Variable.Name Then
                        NewNode.NodeConditionType = Enum_NodeConditionType.Variable
                    ElseIf NewTag = PLC_Time.Name Then
                        NewNode.NodeConditionType = Enum_NodeConditionType.Time
                    ElseIf NewTag = PLC_DayOfWeek.Name Then
                        NewNode.NodeConditionType = Enum_NodeConditionType.DayOfWeek
                    ElseIf NewTag = PLC_DayOfMonth.Name Then
                        NewNode.NodeConditionType = Enum_NodeConditionType.DayOfMonth
                    ElseIf NewTag = PLC_Week.Name Then
                        NewNode.NodeConditionType = Enum_NodeConditionType.WeekInMonth
                    ElseIf NewTag = PLC_Month.Name Then
                        NewNode.NodeConditionType = Enum_NodeConditionType.Month
                    ElseIf NewTag = PLC_Year.Name Then
                        NewNode.NodeConditionType = Enum_NodeConditionType.Year
                    ElseIf NewTag = PLC_Button.Name Then
                        NewNode.NodeConditionType = Enum_NodeConditionType.ButtonPress
                    End If

                    ' Clears the node's top caption; the condition dialog shown on drop is where
                    ' the node is filled in.
                    NewNode.LblTop.Text = ""
                    dropEffect = ToolStrip1.DoDragDrop(NewNode, DragDropEffects.Copy)
                    ' A None result means the drag was cancelled or dropped outside any target, so
                    ' nothing took ownership of the node. The shared drag state on
                    ' PLC_Condition_Node is reset and the orphan node is disposed.
                    If dropEffect = DragDropEffects.None Then
                        PLC_Condition_Node.EnterOtherMove = False
                        PLC_Condition_Node.DragNode = Nothing
                        If NewNode IsNot Nothing Then
                            NewNode.Dispose()
                        End If
                        PicLine.Visible = False
                    End If

                End Try
            End If
        End If
    End Sub
    Private Sub PLC_FlagTest_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        dragBoxFromMouseDown = Rectangle.Empty
    End Sub
    ''' <summary>
    ''' Empty handler; the default drag cursors are used.
    ''' </summary>
    Private Sub PLC_FlagTest_GiveFeedback(ByVal sender As System.Object, ByVal e As System.Windows.Forms.GiveFeedbackEventArgs)

    End Sub
    Private Sub PLC_FlagTest_QueryContinueDrag(ByVal sender As System.Object, ByVal e As System.Windows.Forms.QueryContinueDragEventArgs)
    End Sub
    'PLC_OUT
    Private Sub PLC_OUT_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If ((e.Button And MouseButtons.Left) = MouseButtons.Left) Then

            If dragBoxFromMouseDown <> Rectangle.Empty And Not dragBoxFromMouseDown.Contains(e.X, e.Y) Then
                Try
                Finally
                    screenOffset = SystemInformation.WorkingArea.Location
                    Dim NewOut As New PLC_OUT_Node
                    Dim dropEffect As DragDropEffects
                    Dim NewTag As Object = sender.name

                    If NewTag = SetFlag.Name Then
                        NewOut.OUTType = Enum_OutType.SetFlag
                    ElseIf NewTag = ResetFlag.Name Then
                        NewOut.OUTType = Enum_OutType.ResetFlag
                    ElseIf NewTag = ToggleFlag.Name Then
                        NewOut.OUTType = Enum_OutType.ToggleFlag
                    ElseIf NewTag = DriveFlag.Name Then
                        NewOut.OUTType = Enum_OutType.DriveFlag
                    ElseIf NewTag = IncrementCounter.Name Then
                        NewOut.OUTType = Enum_OutType.IncrementCounter
                    ElseIf NewTag = DecrementCounter.Name Then
                        NewOut.OUTType = Enum_OutType.DecrementCounter
                    ElseIf NewTag = ResetCounter.Name Then
                        NewOut.OUTType = Enum_OutType.ResetCounter
                    ElseIf NewTag = Delay.Name Then
                        NewOut.OUTType = Enum_OutType.TimerDelay
                    ElseIf NewTag = TriggerFunction.Name Then
                        NewOut.OUTType = Enum_OutType.TriggerFunction
                    ElseIf NewTag = ResetAlarm.Name Then
                        NewOut.OUTType = Enum_OutType.ResetAlarm
                    End If

                    dropEffect = ToolStrip1.DoDragDrop(NewOut, DragDropEffects.Copy)
                    ' The same cleanup as a cancelled condition drag: reset the shared drag state,
                    ' dispose the unplaced output and hide the marker.
                    If dropEffect = DragDropEffects.None Then
                        PLC_Condition_Node.EnterOtherMove = False
                        PLC_Condition_Node.DragNode = Nothing
                        NewOut.Dispose()
                        PicLine.Visible = False
                    End If
                End Try
            End If
        End If
    End Sub
    Private Sub PLC_OUT_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        dragBoxFromMouseDown = Rectangle.Empty
    End Sub
    Private Sub PLC_OUT_GiveFeedback(ByVal sender As System.Object, ByVal e As System.Windows.Forms.GiveFeedbackEventArgs)

    End Sub
    ''' <summary>
    ''' Called repeatedly while dragging. It cancels the drag once the pointer, shifted by
    ''' screenOffset, lies outside the form's desktop rectangle. Example: with a working area
    ''' starting at y=40, a pointer at screen y=30 gives -10, above a form whose top is 0, so the
    ''' drag is cancelled.
    ''' </summary>
    Private Sub PLC_OUT_QueryContinueDrag(ByVal sender As System.Object, ByVal e As System.Windows.Forms.QueryContinueDragEventArgs)
        Dim btn As ToolStripButton
        btn = CType(sender, ToolStripButton)
        If Not btn Is Nothing Then
            Dim f As Form = btn.GetCurrentParent.FindForm
            If ((MousePosition.X - screenOffset.X) < f.DesktopBounds.Left) Or ((MousePosition.X - screenOffset.X) > f.DesktopBounds.Right) Or ((MousePosition.Y - screenOffset.Y) < f.DesktopBounds.Top) Or ((MousePosition.Y - screenOffset.Y) > f.DesktopBounds.Bottom) Then
                ' The screenOffset helps computes coordinates globally not
                ' relatively to the form itself.
                e.Action = DragAction.Cancel
                PicLine.Visible = False
            End If

        End If
    End Sub


    ''' <summary>
    ''' Ignores any payload other than the four types the canvas accepts. On an empty canvas the
    ''' marker goes to the top. Otherwise it goes after the last row, and that row becomes the
    ''' target, so dropping without hovering any row appends to the end.
    ''' </summary>
    Private Sub FLPMain_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles FLPMain.DragEnter
        If Not e.Data.GetDataPresent(GetType(PLC_Condition_Node)) And _
             Not e.Data.GetDataPresent(GetType(PLC_Label)) And _
             Not e.Data.GetDataPresent(GetType(PLC_Variable)) And _
             Not e.Data.GetDataPresent(GetType(Panel)) Then
            Exit Sub
        End If

        If FLPMain.Controls.Count = 0 Then
            PicLine.Location = New Point(5, 0)
            PicLine.Visible = True
            PicLine.BringToFront()
        Else
            SetPicLineLocation(FLPMain.Controls(FLPMain.Controls.Count - 1), 1)
            WillInsertOBJ = FLPMain.Controls(FLPMain.Controls.Count - 1)
        End If
        ' The same three PLC_Condition_Node calls also run on every DragOver. They keep the node's
        ' own drag visuals in step while the pointer is over the canvas.
        PLC_Condition_Node.RightPnlLeave = False
        PLC_Condition_Node.MoveCoverDragNode()
        PLC_Condition_Node.MovePnlNoDeleteNode()
    End Sub

    ''' <summary>
    ''' Handles DragOver for FLPMain, PicLine and every rung panel, label and variable wired to it.
    ''' It picks the drop effect, moves the insertion marker and auto-scrolls. Copy wins whenever
    ''' the source allows it: toolbar drags offer only Copy, and block drags offer only Move.
    ''' </summary>
    Sub FLPMain_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles FLPMain.DragOver, PicLine.DragOver
        Dim GetNode As Object
        If e.Data.GetDataPresent(GetType(PLC_Condition_Node)) Then
            GetNode = CType(e.Data.GetData(GetType(PLC_Condition_Node)), PLC_Condition_Node)
        ElseIf e.Data.GetDataPresent(GetType(PLC_Label)) Then
            GetNode = CType(e.Data.GetData(GetType(PLC_Label)), PLC_Label)
        ElseIf e.Data.GetDataPresent(GetType(PLC_Variable)) Then
            GetNode = CType(e.Data.GetData(GetType(PLC_Variable)), PLC_Variable)
        ElseIf e.Data.GetDataPresent(GetType(Panel)) Then
            GetNode = CType(e.Data.GetData(GetType(Panel)), Panel)
        Else
            Exit Sub
        End If

        PLC_Condition_Node.RightPnlLeave = False
        PLC_Condition_Node.MoveCoverDragNode()
        PLC_Condition_Node.MovePnlNoDeleteNode()

        If (e.AllowedEffect And DragDropEffects.Copy) = DragDropEffects.Copy Then
            e.Effect = DragDropEffects.Copy
        ElseIf (e.AllowedEffect And DragDropEffects.Move) = DragDropEffects.Move Then
            e.Effect = DragDropEffects.Move
        Else
            e.Effect = DragDropEffects.None
        End If


        ' Over the marker itself only its visibility is refreshed, and scrolling is skipped. Over
        ' FLPMain's bare area the target is left unchanged, but auto-scroll still runs.
        If sender Is PicLine Then

            PicLine.Visible = True
            Exit Sub
        ElseIf FLPMain.Equals(sender) Then

        Else
            ' Hovering the dragged block over itself changes nothing, so a move never targets its
            ' own row.
            If sender Is GetNode Then
                Exit Sub
            End If
            WillInsertOBJ = sender

            Dim PointInWilloject As Point = WillInsertOBJ.PointToClient(New Point(e.X, e.Y))
            ' The upper half of the hovered row means "insert before" (0) and the lower half
            ' "insert after" (1). Example: for a row 40 pixels high, a pointer at y=15 gives 15 <
            ' 20, so the marker goes above it.
            If PointInWilloject.Y < WillInsertOBJ.Height / 2 Then
                SetPicLineLocation(WillInsertOBJ, 0)
            Else
                SetPicLineLocation(WillInsertOBJ, 1)
            End If
        End If
        ' Within 30 pixels of the top or bottom edge the panel scrolls by one SmallChange per
        ' DragOver event, clamped to the scrollbar range. The horizontal block below does the same
        ' for the left and right edges.
        If FLPMain.VerticalScroll.Visible Then
            Dim ptInPanel As Point = FLPMain.PointToClient(New Point(e.X, e.Y))
            If ptInPanel.Y > FLPMain.Height - 30 Then
                If FLPMain.VerticalScroll.Value < FLPMain.VerticalScroll.Maximum Then
                    FLPMain.VerticalScroll.Value = Math.Min(FLPMain.VerticalScroll.Maximum, FLPMain.VerticalScroll.Value + FLPMain.VerticalScroll.SmallChange)
                End If
            ElseIf ptInPanel.Y < 30 Then
                If FLPMain.VerticalScroll.Value > FLPMain.VerticalScroll.Minimum Then
                    FLPMain.VerticalScroll.Value = Math.Max(FLPMain.VerticalScroll.Minimum, FLPMain.VerticalScroll.Value - FLPMain.VerticalScroll.SmallChange)
                End If
            End If
        End If

        If FLPMain.HorizontalScroll.Visible Then
            Dim ptInPanel As Point = FLPMain.PointToClient(New Point(e.X, e.Y))

            If ptInPanel.X > FLPMain.Width - 30 Then

                If FLPMain.HorizontalScroll.Value < FLPMain.HorizontalScroll.Maximum Then
                    FLPMain.HorizontalScroll.Value = Math.Min(FLPMain.HorizontalScroll.Maximum, FLPMain.HorizontalScroll.Value + FLPMain.HorizontalScroll.SmallChange)
                End If
            ElseIf ptInPanel.X < 30 Then
                If FLPMain.HorizontalScroll.Value > FLPMain.HorizontalScroll.Minimum Then
                    FLPMain.HorizontalScroll.Value = Math.Max(FLPMain.HorizontalScroll.Minimum, FLPMain.HorizontalScroll.Value - FLPMain.HorizontalScroll.SmallChange)
                End If

            End If
        End If

    End Sub

    ''' <summary>
    ''' Completes a drop. It can run once per payload type present in the data, in the order
    ''' condition node, label, variable, panel. Copy inserts a new item at IndexOf(WillInsertOBJ) +
    ''' InsertLocation; Move re-orders an existing child.
    ''' </summary>
    Sub FLPMain_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles FLPMain.DragDrop, PicLine.DragDrop
        If e.Data.GetDataPresent(GetType(PLC_Condition_Node)) Then
            Dim NodeData As PLC_Condition_Node = CType(e.Data.GetData(GetType(PLC_Condition_Node)), PLC_Condition_Node)
            ' A condition dropped from the toolbar is first edited in Frm_PLC_Condition. Any
            ' result other than OK downgrades the effect to None, so the block below adds nothing
            ' and the toolbar source disposes the node.
            If e.Effect = DragDropEffects.Copy Then
                Frm_PLC_Condition.EditNode = NodeData
                Frm_PLC_Condition.ShowDialog()
                If Frm_PLC_Condition.DialogResult = System.Windows.Forms.DialogResult.OK Then
                Else
                    e.Effect = DragDropEffects.None
                End If
                Frm_PLC_Condition.Close()
            End If
            If e.Effect = DragDropEffects.Copy Or e.Effect = DragDropEffects.Move Then

                ' Each condition gets its own auto-sized rung panel, wired to the same drag
                ' handlers as FLPMain. Drops onto an existing rung therefore insert relative to
                ' that rung.
                Dim aPNL As New Panel
                aPNL.AutoSize = True
                aPNL.AllowDrop = True
                aPNL.Margin = New Padding(0)
                AddHandler aPNL.MouseClick, AddressOf Panels_Click
                AddHandler aPNL.DragOver, AddressOf FLPMain_DragOver
                AddHandler aPNL.DragDrop, AddressOf FLPMain_DragDrop
                AddHandler aPNL.DragLeave, AddressOf FLPMain_DragLeave

                ' PLC_Information is linked both ways: the panel's Tag points to it and ParentPNL
                ' points back to the panel. FindInfoClass in WriteValue and below relies on this
                ' to reach a rung's nodes.
                Dim PNLInf As New PLC_Information

                PNLInf.ParentPNL = aPNL
                aPNL.Tag = PNLInf
                If FLPMain.Controls.Count = 0 Then
                    FLPMain.Controls.Add(aPNL)
                    PNLInf.InsertToInfoList(0)

                Else

                    ' Controls.Add appends at the end. SetChildIndex then moves the panel to its
                    ' slot, and the same index goes to InsertToInfoList.
                    FLPMain.Controls.Add(aPNL)
                    Dim NewPNLIndex As Integer = FLPMain.Controls.IndexOf(WillInsertOBJ) + InsertLocation
                    FLPMain.Controls.SetChildIndex(aPNL, NewPNLIndex)
                    PNLInf.InsertToInfoList(NewPNLIndex)
                End If
                If e.Effect = DragDropEffects.Move Then
                    ' A node moved out of a larger tree leaves its old rung incomplete. The old
                    ' panel is captured before MoveMyself, and its ladder is then rebuilt from
                    ' that panel's first leaf node.
                    If NodeData.ParentNode Is Nothing = False Then
                        Dim aNode As PLC_Condition_Node
                        Dim aPanel As Panel = NodeData.Parent
                        NodeData.MoveMyself()
                        aNode = PLC_Information.FindInfoClass(aPanel).FirstLeafNode
                        aNode.MiddleTreeToLadder(aNode, aPanel)
                    Else
                        NodeData.MoveMyself()
                    End If
                End If
                ' The dropped node becomes the selected node, shown red, which is the node the
                ' Delete key acts on, and it is laid out in its new rung.
                PLC_Condition_Node.CurrentNode = NodeData
                NodeData.SetNodeColor(Enum_NodeColor.Red)
                NodeData.MiddleTreeToLadder(NodeData, aPNL)
                PicLine.Visible = False
                SetFLPMainVerticalScrollBottom(NodeData.Parent)
            End If
            PLC_Condition_Node.DragNode = Nothing
        End If

        If e.Data.GetDataPresent(GetType(PLC_Label)) Then
            Dim NodeData As PLC_Label = CType(e.Data.GetData(GetType(PLC_Label)), PLC_Label)
            ' Removing each handler before adding it leaves exactly one attachment, even when the
            ' same label is dropped again. RemoveHandler on a handler that is not attached does
            ' nothing.
            NodeData.Margin = New Padding(0)
            NodeData.AllowDrop = True
            RemoveHandler NodeData.DragOver, AddressOf FLPMain_DragOver
            RemoveHandler NodeData.DragDrop, AddressOf FLPMain_DragDrop
            RemoveHandler NodeData.DragLeave, AddressOf FLPMain_DragLeave
            AddHandler NodeData.DragOver, AddressOf FLPMain_DragOver
            AddHandler NodeData.DragDrop, AddressOf FLPMain_DragDrop
            AddHandler NodeData.DragLeave, AddressOf FLPMain_DragLeave
            If e.Effect = DragDropEffects.Copy Then
                If FLPMain.Controls.Count = 0 Then
                    FLPMain.Controls.Add(NodeData)
                Else
                    FLPMain.Controls.Add(NodeData)
                    FLPMain.Controls.SetChildIndex(NodeData, FLPMain.Controls.IndexOf(WillInsertOBJ) + InsertLocation)
                End If
            ElseIf e.Effect = DragDropEffects.Move Then
                ' Move re-ordering must allow for the dragged row's own removal. Example with rows
                ' A0 B1 C2 D3: dragging A before D gives old 0 < 3, so the index is 3-1 = 2,
                ' giving B C A D. Dragging D before B gives old 3 > 1, so the index is 1, giving A
                ' D B C.
                Dim OldLabelIndex As Integer = FLPMain.Controls.GetChildIndex(NodeData)
                Dim WillInsertOBJIndex As Integer = FLPMain.Controls.GetChildIndex(WillInsertOBJ)

                If InsertLocation = 0 Then

                    If WillInsertOBJIndex = 0 Then
                        FLPMain.Controls.SetChildIndex(NodeData, 0)
                    ElseIf OldLabelIndex > WillInsertOBJIndex Then
                        FLPMain.Controls.SetChildIndex(NodeData, WillInsertOBJIndex)
                    Else
                        FLPMain.Controls.SetChildIndex(NodeData, WillInsertOBJIndex - 1)
                    End If
                Else

                    ' "Insert after" case. Dragging A after C gives old 0 < 2, so the index is 2,
                    ' giving B C A D. Dragging D after A gives old 3 > 0, so the index is 0+1 = 1,
                    ' giving A D B C.
                    If OldLabelIndex > WillInsertOBJIndex Then
                        FLPMain.Controls.SetChildIndex(NodeData, WillInsertOBJIndex + 1)
                    Else
                        FLPMain.Controls.SetChildIndex(NodeData, WillInsertOBJIndex)
                    End If
                End If
            End If

            SetFLPMainVerticalScrollBottom(NodeData)
            PicLine.Visible = False


        End If

        ' Same insertion and re-ordering rules as for labels, applied to a variable block.
        If e.Data.GetDataPresent(GetType(PLC_Variable)) Then
            Dim NodeData As PLC_Variable = CType(e.Data.GetData(GetType(PLC_Variable)), PLC_Variable)
            NodeData.Margin = New Padding(0)
            NodeData.AllowDrop = True
            RemoveHandler NodeData.DragOver, AddressOf FLPMain_DragOver
            RemoveHandler NodeData.DragDrop, AddressOf FLPMain_DragDrop
            RemoveHandler NodeData.DragLeave, AddressOf FLPMain_DragLeave
            AddHandler NodeData.DragOver, AddressOf FLPMain_DragOver
            AddHandler NodeData.DragDrop, AddressOf FLPMain_DragDrop
            AddHandler NodeData.DragLeave, AddressOf FLPMain_DragLeave
            If e.Effect = DragDropEffects.Copy Then
                If FLPMain.Controls.Count = 0 Then
                    FLPMain.Controls.Add(NodeData)
                Else
                    FLPMain.Controls.Add(NodeData)
                    FLPMain.Controls.SetChildIndex(NodeData, FLPMain.Controls.IndexOf(WillInsertOBJ) + InsertLocation)
                End If
            ElseIf e.Effect = DragDropEffects.Move Then
                Dim OldLabelIndex As Integer = FLPMain.Controls.GetChildIndex(NodeData)
                Dim WillInsertOBJIndex As Integer = FLPMain.Controls.GetChildIndex(WillInsertOBJ)

                If InsertLocation = 0 Then

                    If WillInsertOBJIndex = 0 Then
                        FLPMain.Controls.SetChildIndex(NodeData, 0)
                    ElseIf OldLabelIndex > WillInsertOBJIndex Then
                        FLPMain.Controls.SetChildIndex(NodeData, WillInsertOBJIndex)
                    Else
                        FLPMain.Controls.SetChildIndex(NodeData, WillInsertOBJIndex - 1)
                    End If
                Else

                    If OldLabelIndex > WillInsertOBJIndex Then
                        FLPMain.Controls.SetChildIndex(NodeData, WillInsertOBJIndex + 1)
                    Else
                        FLPMain.Controls.SetChildIndex(NodeData, WillInsertOBJIndex)
                    End If
                End If
            End If

            SetFLPMainVerticalScrollBottom(NodeData)
            PicLine.Visible = False
        End If


        ' A rung panel can only be moved, never copied, so only the Move branch re-orders it,
        ' using the same index arithmetic as labels.
        If e.Data.GetDataPresent(GetType(Panel)) Then
            If e.Effect = DragDropEffects.Move Then
                Dim NodeData As Panel = CType(e.Data.GetData(GetType(Panel)), Panel)
                Dim OldLabelIndex As Integer = FLPMain.Controls.GetChildIndex(NodeData)
                Dim WillInsertOBJIndex As Integer = FLPMain.Controls.GetChildIndex(WillInsertOBJ)
                If InsertLocation = 0 Then

                    If WillInsertOBJIndex = 0 Then
                        FLPMain.Controls.SetChildIndex(NodeData, 0)
                    ElseIf OldLabelIndex > WillInsertOBJIndex Then
                        FLPMain.Controls.SetChildIndex(NodeData, WillInsertOBJIndex)
                    Else
                        FLPMain.Controls.SetChildIndex(NodeData, WillInsertOBJIndex - 1)
                    End If
                Else

                    If OldLabelIndex > WillInsertOBJIndex Then
                        FLPMain.Controls.SetChildIndex(NodeData, WillInsertOBJIndex + 1)
                    Else
                        FLPMain.Controls.SetChildIndex(NodeData, WillInsertOBJIndex)
                    End If
                End If


            End If
            PicLine.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Any drag leaving the canvas or the marker hides the marker; DragOver shows it again on
    ''' re-entry.
    ''' </summary>
    Public Sub FLPMain_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicLine.DragLeave, FLPMain.DragLeave
        PicLine.Visible = False
    End Sub

    ''' <summary>
    ''' Clicking a rung panel passes it to SetGridBackground.
    ''' </summary>
    Sub Panels_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetGridBackground(CType(sender, Panel))
    End Sub

    ''' <summary>
    ''' KeyValue 46 is the Delete key and 8 is Backspace. Both the selected condition node and the
    ''' selected output are deleted when both are set, and each selection is cleared afterwards.
    ''' </summary>
    Private Sub Frm_PLC_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyValue = 46 Or e.KeyValue = 8 Then
            If Not PLC_Condition_Node.CurrentNode Is Nothing Then
                PLC_Condition_Node.CurrentNode.DeleteMyself()
                PLC_Condition_Node.CurrentNode = Nothing
            End If
            If Not PLC_OUT_Node.CurrentOUT Is Nothing Then
                PLC_OUT_Node.CurrentOUT.DeleteMyself()
                PLC_OUT_Node.CurrentOUT = Nothing
            End If
        End If
    End Sub
    ''' <summary>
    ''' Toolbar source for a new label. The label's PicMove handle gets the block drag handlers and
    ''' a Tag pointing back at the label. After the drop, the handle drags the label itself as a
    ''' Move.
    ''' </summary>
    Private Sub PLC_NewLabel_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PLC_NewLabel.MouseMove
        If ((e.Button And MouseButtons.Left) = MouseButtons.Left) Then

            If dragBoxFromMouseDown <> Rectangle.Empty And Not dragBoxFromMouseDown.Contains(e.X, e.Y) Then
                Try
                Finally
                    screenOffset = SystemInformation.WorkingArea.Location
                    Dim PLCtmp As New PLC_Label
                    PLCtmp.PicMove.Tag = PLCtmp
                    AddHandler PLCtmp.PicMove.MouseDown, AddressOf PLC_Block_MouseDown
                    AddHandler PLCtmp.PicMove.MouseMove, AddressOf PLC_Block_MouseMove
                    AddHandler PLCtmp.PicMove.MouseUp, AddressOf PLC_Block_MouseUp
                    Dim dropEffect As DragDropEffects
                    dropEffect = ToolStrip1.DoDragDrop(PLCtmp, DragDropEffects.Copy)
                    ' None means the label never reached the canvas, so the temporary control is
                    ' disposed here.
                    If dropEffect = DragDropEffects.None Then
                        If Not PLCtmp Is Nothing Then
                            PLCtmp.Dispose()
                        End If
                        PicLine.Visible = False
                    End If
                End Try
            End If
        End If
    End Sub
    Private Sub PLC_NewLabel_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PLC_NewLabel.MouseUp
        dragBoxFromMouseDown = Rectangle.Empty
    End Sub
    ''' <summary>
    ''' Same out-of-form cancel test as PLC_OUT_QueryContinueDrag, for drags started from the label
    ''' button.
    ''' </summary>
    Private Sub PLC_NewLabel_QueryContinueDrag(ByVal sender As System.Object, ByVal e As System.Windows.Forms.QueryContinueDragEventArgs) Handles PLC_NewLabel.QueryContinueDrag
        Dim btn As ToolStripButton
        btn = CType(sender, ToolStripButton)
        If Not btn Is Nothing Then
            Dim f As Form = btn.GetCurrentParent.FindForm
            If ((MousePosition.X - screenOffset.X) < f.DesktopBounds.Left) Or ((MousePosition.X - screenOffset.X) > f.DesktopBounds.Right) Or ((MousePosition.Y - screenOffset.Y) < f.DesktopBounds.Top) Or ((MousePosition.Y - screenOffset.Y) > f.DesktopBounds.Bottom) Then
                ' The screenOffset helps computes coordinates globally not
                ' relatively to the form itself.
                e.Action = DragAction.Cancel
                PicLine.Visible = False
            End If

        End If
    End Sub

    ''' <summary>
    ''' Toolbar source for a new variable block, built the same way as a new label.
    ''' </summary>
    Private Sub PLC_NewVariable_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PLC_NewVariable.MouseMove
        If ((e.Button And MouseButtons.Left) = MouseButtons.Left) Then

            If dragBoxFromMouseDown <> Rectangle.Empty And Not dragBoxFromMouseDown.Contains(e.X, e.Y) Then
                Try
                Finally
                    screenOffset = SystemInformation.WorkingArea.Location
                    Dim PLCtmp As New PLC_Variable
                    PLCtmp.PicMove.Tag = PLCtmp
                    AddHandler PLCtmp.PicMove.MouseDown, AddressOf PLC_Block_MouseDown
                    AddHandler PLCtmp.PicMove.MouseMove, AddressOf PLC_Block_MouseMove
                    AddHandler PLCtmp.PicMove.MouseUp, AddressOf PLC_Block_MouseUp
                    Dim dropEffect As DragDropEffects
                    dropEffect = ToolStrip1.DoDragDrop(PLCtmp, DragDropEffects.Copy)
                    If dropEffect = DragDropEffects.None Then
                        If Not PLCtmp Is Nothing Then
                            PLCtmp.Dispose()
                        End If
                        PicLine.Visible = False
                    End If
                End Try
            End If
        End If
    End Sub
    Private Sub PLC_NewVariable_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PLC_NewVariable.MouseUp
        dragBoxFromMouseDown = Rectangle.Empty
    End Sub
    ''' <summary>
    ''' Same out-of-form cancel test, for drags started from the variable button.
    ''' </summary>
    Private Sub PLC_NewVariable_QueryContinueDrag(ByVal sender As System.Object, ByVal e As System.Windows.Forms.QueryContinueDragEventArgs) Handles PLC_NewVariable.QueryContinueDrag
        Dim btn As ToolStripButton
        btn = CType(sender, ToolStripButton)
        If Not btn Is Nothing Then
            Dim f As Form = btn.GetCurrentParent.FindForm
            If ((MousePosition.X - screenOffset.X) < f.DesktopBounds.Left) Or ((MousePosition.X - screenOffset.X) > f.DesktopBounds.Right) Or ((MousePosition.Y - screenOffset.Y) < f.DesktopBounds.Top) Or ((MousePosition.Y - screenOffset.Y) > f.DesktopBounds.Bottom) Then
                ' The screenOffset helps computes coordinates globally not
                ' relatively to the form itself.
                e.Action = DragAction.Cancel
                PicLine.Visible = False
            End If

        End If
    End Sub

#Region "Parse Value"
    ''' <summary>
    ''' Serializes the canvas into PLC_Logic_Data row by row, in FLPMain's child order. Every row
    ''' starts with its 1-based number in bytes 0 (low) and 1 (high), then a line ID in byte 2.
    ''' LadderCount is the last written row index, starting at -1. Values put into the Byte table
    ''' must fit 0-255; a larger value makes the conversion throw, which the Catch handles.
    ''' </summary>
    Private Sub WriteValue()
        Dim LadderCount As Int16
        LadderCount = -1
        Dim LinesP As Integer
        LinesP = 0
        Dim ControlCount As Int16
        ControlCount = 0
        tempStr = ""
        ' The buffer is replaced by a fresh zero-filled array of 800 rows of 16 bytes on every
        ' call. Any byte not written below stays 0. An exception part way puts the previous
        ' buffer back.
        Dim OldLogic(,) As Byte = PLC_Logic_Data
        PLC_Logic_Data = New Byte(799, 15) {}
        Try
            Dim ctrl As Object
            For Each ctrl In FLPMain.Controls
                If TypeOf ctrl Is Panel Then
                    Dim PNLInf As PLC_Information = PLC_Information.FindInfoClass(ctrl)
                    ' A rung's condition tree is written by LaddertoI, which gets the same buffer
                    ' and running row index. Its outputs then follow, one row each.
                    PLC_Condition_Node.LaddertoI(PNLInf.FirstLeafNode.RootNode, PLC_Logic_Data, LadderCount)
                    Dim alist As List(Of PLC_OUT_Node) = PNLInf.PLC_OUT_NodeList
                    Dim aOut As PLC_OUT_Node
                    For Each aOut In alist
                        LadderCount = LadderCount + 1
                        ' Row number split. Example: index 299 is row 300 = &H12C, so byte 0 is
                        ' &H2C (44) and byte 1 is 1.
                        PLC_Logic_Data(LadderCount, 0) = ((LadderCount + 1) And &HFF)
                        PLC_Logic_Data(LadderCount, 1) = ((LadderCount + 1) >> 8)
                        PLC_Logic_Data(LadderCount, 2) = Enum_LineID.OUT_Definition
                        PLC_Logic_Data(LadderCount, 3) = Enum_LineSize.LineSize8
                        Select Case aOut.OUTType
                            Case Enum_OutType.SetFlag
                                PLC_Logic_Data(LadderCount, 4) = OutID.OUT_OUT_Flag
                                PLC_Logic_Data(LadderCount, 5) = aOut.FlagValue
                                PLC_Logic_Data(LadderCount, 6) = 0
                                PLC_Logic_Data(LadderCount, 7) = OutFlagActionType.SetFlag
                                ' Records which flag, counter and timer indices the outputs use;
                                ' the debug window is shown after these arrays are refreshed by
                                ' WriteValue.
                                PLC_Debug_Use_Flag(aOut.FlagValue) = True
                            Case Enum_OutType.ResetFlag
                                PLC_Logic_Data(LadderCount, 4) = OutID.OUT_OUT_Flag
                                PLC_Logic_Data(LadderCount, 5) = aOut.FlagValue
                                PLC_Logic_Data(LadderCount, 6) = 0
                                PLC_Logic_Data(LadderCount, 7) = OutFlagActionType.ResetFlag
                                PLC_Debug_Use_Flag(aOut.FlagValue) = True
                            Case Enum_OutType.ToggleFlag
                                PLC_Logic_Data(LadderCount, 4) = OutID.OUT_OUT_Flag
                                PLC_Logic_Data(LadderCount, 5) = aOut.FlagValue
                                PLC_Logic_Data(LadderCount, 6) = 0
                                PLC_Logic_Data(LadderCount, 7) = OutFlagActionType.ToggleFlag
                                PLC_Debug_Use_Flag(aOut.FlagValue) = True
                            Case Enum_OutType.DriveFlag
                                PLC_Logic_Data(LadderCount, 4) = OutID.OUT_OUT_Flag
                                PLC_Logic_Data(LadderCount, 5) = aOut.FlagValue
                                PLC_Logic_Data(LadderCount, 6) = 0
                                PLC_Logic_Data(LadderCount, 7) = OutFlagActionType.DriveFlag
                                PLC_Debug_Use_Flag(aOut.FlagValue) = True
                            Case Enum_OutType.IncrementCounter
                                PLC_Logic_Data(LadderCount, 4) = OutID.OUT_OUT_Counter
                                PLC_Logic_Data(LadderCount, 5) = aOut.CounterValue
                                PLC_Logic_Data(LadderCount, 6) = 0
                                PLC_Logic_Data(LadderCount, 7) = OutICounterActionType.Increment
                                PLC_Debug_Use_Counter(aOut.CounterValue) = True
                            Case Enum_OutType.DecrementCounter
                                PLC_Logic_Data(LadderCount, 4) = OutID.OUT_OUT_Counter
                                PLC_Logic_Data(LadderCount, 5) = aOut.CounterValue
                                PLC_Logic_Data(LadderCount, 6) = 0
                                PLC_Logic_Data(LadderCount, 7) = OutICounterActionType.Decrement
                                PLC_Debug_Use_Counter(aOut.CounterValue) = True
                            Case Enum_OutType.ResetCounter
                                PLC_Logic_Data(LadderCount, 4) = OutID.OUT_OUT_Counter
                                PLC_Logic_Data(LadderCount, 5) = aOut.CounterValue
                                PLC_Logic_Data(LadderCount, 6) = 0
                                PLC_Logic_Data(LadderCount, 7) = OutICounterActionType.Reset
                                PLC_Debug_Use_Counter(aOut.CounterValue) = True
                            Case Enum_OutType.TimerDelay
                                PLC_Logic_Data(LadderCount, 4) = OutID.OUT_OUT_Timer
                                PLC_Logic_Data(LadderCount, 5) = aOut.TimerValue
                                PLC_Logic_Data(LadderCount, 6) = 0
                                PLC_Logic_Data(LadderCount, 7) = 0
                                PLC_Debug_Use_Timer(aOut.TimerValue) = True
                            Case Enum_OutType.TriggerFunction
                                PLC_Logic_Data(LadderCount, 4) = OutID.OUT_OUT_FUN
                                PLC_Logic_Data(LadderCount, 5) = aOut.FunValue
                                PLC_Logic_Data(LadderCount, 6) = 0
                                PLC_Logic_Data(LadderCount, 7) = 0
                            Case Enum_OutType.ResetAlarm
                                PLC_Logic_Data(LadderCount, 4) = OutID.OUT_OUT_ResetAlarm
                                ' The alarm number is a 16-bit value split low byte first.
                                ' Example: 300 gives 44 in byte 5 and 1 in byte 6.
                                PLC_Logic_Data(LadderCount, 5) = aOut.AlarmValue And &HFF
                                PLC_Logic_Data(LadderCount, 6) = aOut.AlarmValue >> 8
                                PLC_Logic_Data(LadderCount, 7) = 0
                        End Select
                        For LinesP = 8 To 15
                            PLC_Logic_Data(LadderCount, LinesP) = 0
                        Next
                    Next
                    ' Every rung ends with an extra OUT_Definition row of size LineSize9 and
                    ' all-zero data, following its output rows.
                    LadderCount = LadderCount + 1
                    PLC_Logic_Data(LadderCount, 0) = ((LadderCount + 1) And &HFF)
                    PLC_Logic_Data(LadderCount, 1) = ((LadderCount + 1) >> 8)
                    PLC_Logic_Data(LadderCount, 2) = Enum_LineID.OUT_Definition
                    PLC_Logic_Data(LadderCount, 3) = Enum_LineSize.LineSize9
                    For LinesP = 4 To 15
                        PLC_Logic_Data(LadderCount, LinesP) = 0
                    Next
                ElseIf TypeOf ctrl Is PLC_Label Then
                    Dim textLen As Int16
                    textLen = Len(CType(ctrl, PLC_Label).LblText)
                    ' An empty label still takes one row, with a count of 1 and six padding pairs
                    ' of 0 and 32: the high/low split AscW gives for a space.
                    If textLen = 0 Then
                        ControlCount = 1
                        LadderCount = LadderCount + 1
                        PLC_Logic_Data(LadderCount, 0) = ((LadderCount + 1) And &HFF)
                        PLC_Logic_Data(LadderCount, 1) = ((LadderCount + 1) >> 8)
                        PLC_Logic_Data(LadderCount, 2) = Enum_LineID.Label_Definition
                        PLC_Logic_Data(LadderCount, 3) = ControlCount
                        For LinesP = 0 To 5
                            PLC_Logic_Data(LadderCount, 4 + LinesP * 2) = 0
                            PLC_Logic_Data(LadderCount, 4 + LinesP * 2 + 1) = 32
                        Next

                    Else
                        ' Text is packed six UTF-16 characters per row, high byte first, and byte
                        ' 3 holds the row count q1+1. Example for 14 characters: 14\6 = 2 and the
                        ' remainder is not 0, so three rows hold 6, 6 and 2 characters plus 4
                        ' padding pairs. For 12 characters, 12\6 = 2 with remainder 0, so q1
                        ' becomes 1 and there are two full rows.
                        Dim c As String
                        Dim q1 As UInt16
                        q1 = textLen \ 6
                        If textLen Mod 6 = 0 Then
                            q1 = q1 - 1
                        End If
                        c = CType(ctrl, PLC_Label).LblText

                        ControlCount = q1 + 1
                        For LinesP = 0 To q1
                            LadderCount = LadderCount + 1
                            PLC_Logic_Data(LadderCount, 0) = ((LadderCount + 1) And &HFF)
                            PLC_Logic_Data(LadderCount, 1) = ((LadderCount + 1) >> 8)
                            PLC_Logic_Data(LadderCount, 2) = Enum_LineID.Label_Definition
                            PLC_Logic_Data(LadderCount, 3) = ControlCount
                            Dim curP As Integer
                            If textLen < 6 Then
                                For curP = 0 To (textLen Mod 6) - 1
                                    PLC_Logic_Data(LadderCount, 4 + curP * 2) = AscW(Mid(c, curP + 1, 1)) >> 8
                                    PLC_Logic_Data(LadderCount, 4 + curP * 2 + 1) = AscW(Mid(c, curP + 1, 1)) And 255
                                Next
                                For curP = textLen Mod 6 To 5
                                    PLC_Logic_Data(LadderCount, 4 + curP * 2) = 0
                                    PLC_Logic_Data(LadderCount, 4 + curP * 2 + 1) = 32
                                Next
                            Else
                                For curP = 0 To 5
                                    PLC_Logic_Data(LadderCount, 4 + curP * 2) = AscW(Mid(c, curP + 1, 1)) >> 8
                                    PLC_Logic_Data(LadderCount, 4 + curP * 2 + 1) = AscW(Mid(c, curP + 1, 1)) And 255
                                Next
                                ' The string is trimmed to the characters not yet written, so the
                                ' next row again reads from position 1. Once six or fewer remain,
                                ' no trim is needed.
                                If textLen > 6 Then
                                    textLen = textLen - 6
                                    c = Strings.Right(c, textLen)
                                End If
                            End If
                        Next
                    End If
                ElseIf TypeOf ctrl Is PLC_Variable Then
                    ' A variable row holds the target index (byte 4) and then two operands, X in
                    ' bytes 5-9 and Y in bytes 11-15, with the operator in byte 10. Each operand
                    ' is a type byte plus four value bytes. Constants and measure indices are
                    ' stored low byte first. Example: &H01020304 becomes 4, 3, 2, 1.
                    Dim aVar As PLC_Variable = CType(ctrl, PLC_Variable)
                    LadderCount = LadderCount + 1
                    PLC_Logic_Data(LadderCount, 0) = ((LadderCount + 1) And &HFF)
                    PLC_Logic_Data(LadderCount, 1) = ((LadderCount + 1) >> 8)
                    PLC_Logic_Data(LadderCount, 2) = Enum_LineID.Variable_Definition
                    PLC_Logic_Data(LadderCount, 3) = 0

                    PLC_Logic_Data(LadderCount, 4) = aVar.VarIndex
                    PLC_Logic_Data(LadderCount, 5) = aVar.VarXType
                    Select Case aVar.VarXType
                        Case Variable_Type.Variable
                            PLC_Logic_Data(LadderCount, 6) = aVar.VarXVarIndex
                            PLC_Logic_Data(LadderCount, 7) = 0
                            PLC_Logic_Data(LadderCount, 8) = 0
                            PLC_Logic_Data(LadderCount, 9) = 0
                        Case Variable_Type.Custom
                            PLC_Logic_Data(LadderCount, 6) = aVar.VarXConstValue And &HFF
                            PLC_Logic_Data(LadderCount, 7) = aVar.VarXConstValue >> 8 And &HFF
                            PLC_Logic_Data(LadderCount, 8) = aVar.VarXConstValue >> 16 And &HFF
                            PLC_Logic_Data(LadderCount, 9) = aVar.VarXConstValue >> 24
                        Case Variable_Type.Measure
                            PLC_Logic_Data(LadderCount, 6) = aVar.VarXMeasureIndex And &HFF
                            PLC_Logic_Data(LadderCount, 7) = aVar.VarXMeasureIndex >> 8 And &HFF
                            PLC_Logic_Data(LadderCount, 8) = aVar.VarXMeasureIndex >> 16 And &HFF
                            PLC_Logic_Data(LadderCount, 9) = aVar.VarXMeasureIndex >> 24
                    End Select
                    PLC_Logic_Data(LadderCount, 10) = aVar.VarOperate
                    PLC_Logic_Data(LadderCount, 11) = aVar.VarYType
                    Select Case aVar.VarYType
                        Case Variable_Type.Variable
                            PLC_Logic_Data(LadderCount, 12) = aVar.VarYVarIndex
                            PLC_Logic_Data(LadderCount, 13) = 0
                            PLC_Logic_Data(LadderCount, 14) = 0
                            PLC_Logic_Data(LadderCount, 15) = 0
                        Case Variable_Type.Custom
                            PLC_Logic_Data(LadderCount, 12) = aVar.VarYConstValue And &HFF
                            PLC_Logic_Data(LadderCount, 13) = aVar.VarYConstValue >> 8 And &HFF
                            PLC_Logic_Data(LadderCount, 14) = aVar.VarYConstValue >> 16 And &HFF
                            PLC_Logic_Data(LadderCount, 15) = aVar.VarYConstValue >> 24
                        Case Variable_Type.Measure
                            PLC_Logic_Data(LadderCount, 12) = aVar.VarYMeasureIndex And &HFF
                            PLC_Logic_Data(LadderCount, 13) = aVar.VarYMeasureIndex >> 8 And &HFF
                            PLC_Logic_Data(LadderCount, 14) = aVar.VarYMeasureIndex >> 16 And &HFF
                            PLC_Logic_Data(LadderCount, 15) = aVar.VarYMeasureIndex >> 24
                    End Select

                End If
            Next
            ' A FILLER_Definition row closes the program only if at least one row was written. An
            ' empty canvas leaves PLC_Count at 0 and the buffer all zeros.
            If LadderCount <> -1 Then
                LadderCount = LadderCount + 1
                PLC_Logic_Data(LadderCount, 0) = ((LadderCount + 1) And &HFF)
                PLC_Logic_Data(LadderCount, 1) = ((LadderCount + 1) >> 8)
                PLC_Logic_Data(LadderCount, 2) = Enum_LineID.FILLER_Definition
                For LinesP = 3 To 15
                    PLC_Logic_Data(LadderCount, LinesP) = 0
                Next
            End If
            ' This is inside the Try, so when encoding throws (for example on reaching row index
            ' 800) the Catch puts back the buffer that PLC_Count still describes.
            PLC_Count = LadderCount + 1
        Catch ex As Exception
            PLC_Logic_Data = OldLogic
            If LadderCount >= 800 Then
                MsgBox("More than 800")
            Else
                MsgBox(ex.ToString)
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Re-encodes the canvas and lists every row in ListBox1 as a header line followed by sixteen
    ''' "value----column" entries.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        WriteValue()
        Label2.Text = tempStr
        ListBox1.Items.Clear()
        If PLC_Count > 0 Then
            For i As Integer = 0 To PLC_Count - 1
                ListBox1.Items.Add("----" & i + 1 & "-----")
                For j As Integer = 0 To 15
                    ListBox1.Items.Add(PLC_Logic_Data(i, j) & "----" & j)
                Next
            Next
        End If
    End Sub
    ''' <summary>
    ''' Opens the counter settings dialog modally and closes it once it returns.
    ''' </summary>
    Private Sub ToolStripButton22_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSBCounter.Click
        Frm_PLC_Counter.ShowDialog()
        Frm_PLC_Counter.Close()
    End Sub
    ''' <summary>
    ''' Opens the timer settings dialog modally and closes it once it returns.
    ''' </summary>
    Private Sub ToolStripButton23_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSBTimer.Click
        Frm_PLC_Timer.ShowDialog()
        Frm_PLC_Timer.Close()
    End Sub

    ''' <summary>
    ''' Sets WorkNum to 15 and raises ComCmd.WritePLC, then re-encodes the canvas and lists the rows
    ''' exactly like Button1.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim WorkNumTmp As Byte
        WorkNumTmp = 15
        WorkNum = WorkNumTmp
        ComCmd.WritePLC = True
        WriteValue()
        Label2.Text = tempStr
        ListBox1.Items.Clear()
        If PLC_Count > 0 Then
            For i As Integer = 0 To PLC_Count - 1
                ListBox1.Items.Add("----" & i + 1 & "----")
                For j As Integer = 0 To 15
                    ListBox1.Items.Add(PLC_Logic_Data(i, j) & "---" & j)
                Next
            Next
        End If
    End Sub
    ''' <summary>
    ''' Shows the function dialog modally.
    ''' </summary>
    Private Sub TSBFun_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSBFun.Click
        Frm_PLC_Function.ShowDialog()
    End Sub
    ''' <summary>
    ''' Requests a PLC read by setting WorkNum to 16 and raising ComCmd.ReadPLC.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim WorkNumTmp As Byte
        WorkNumTmp = 16
        WorkNum = WorkNumTmp
        ComCmd.ReadPLC = True
    End Sub
    ''' <summary>
    ''' Clears all four usage arrays before WriteValue. The debug window therefore sees only the
    ''' flags, counters and timers that the current canvas actually uses.
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSBDebug.Click
        For i As Integer = 0 To PLC_Debug_Use_Flag.Length - 1
            PLC_Debug_Use_Flag(i) = False
        Next
        For j As Integer = 0 To PLC_Debug_Use_Counter.Length - 1
            PLC_Debug_Use_Counter(j) = False
        Next
        For k As Integer = 0 To PLC_Debug_Use_Timer.Length - 1
            PLC_Debug_Use_Timer(k) = False
        Next
        For h As Integer = 0 To PLC_Debug_Use_Variable.Length - 1
            PLC_Debug_Use_Variable(h) = False
        Next
        WriteValue()
        Frm_PLC_Test.Show()
    End Sub
    ''' <summary>
    ''' Loads a .plc file of values read with Input, one byte per value, and regroups them into rows
    ''' of 16 for DrawLadder. Leftover values past a multiple of 16 are dropped: 35 values give 2
    ''' rows. Fewer than 16 values give zero rows. Any value above 255 throws in the Byte
    ''' conversion, and then nothing is drawn.
    ''' </summary>
    Private Sub TSBOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSBOpen.Click
        Dim ff As Integer
        Dim OpenF As New OpenFileDialog
        Dim FileName As String = ""
        Dim x As UInt16 = 0
        Dim y As UInt16 = 0
        Dim st As String = ""
        Try

            OpenF.Filter = "PLC(*.plc)|*.plc"
            If OpenF.ShowDialog(Me) = DialogResult.OK Then
                Dim PLC_FileName As String
                PLC_FileName = OpenF.FileName
                ff = FreeFile()
                FileOpen(ff, PLC_FileName, OpenMode.Input)
                Dim readList As New List(Of Byte)
                Do While Not EOF(ff)
                    Input(ff, st)
                    readList.Add(Val(st))
                Loop
                Dim temp(readList.Count \ 16 - 1, 15) As Byte
                For x = 0 To temp.GetLength(0) - 1
                    y = 0
                    For y = 0 To 15
                        ' Row-major order: value number x*16+y goes to row x, column y, matching
                        ' the layout WriteValue produces.
                        temp(x, y) = readList(x * 16 + y)
                    Next
                Next
                DrawLadder(temp, temp.GetLength(0))
            End If
        Catch ex As Exception
        Finally
            FileClose(ff)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Localizes the tooltips of the editor's toolbar buttons for the two Chinese language
    ''' settings. Any other language keeps the designer's text.
    ''' </summary>
    Private Sub Linguister()
        If Language = _Language.Chinese Then
            PLC_FlagTest.ToolTipText = "标志"
            PLC_Counter.ToolTipText = "计数器"
            PLC_Timer.ToolTipText = "定时器"
            PLC_Instrument.ToolTipText = "测量量"
            PLC_Variable.ToolTipText = "变量"
            PLC_Time.ToolTipText = "时间"
            PLC_DayOfWeek.ToolTipText = "星期"
            PLC_DayOfMonth.ToolTipText = "日期"
            PLC_Week.ToolTipText = "第几周"
            PLC_Month.ToolTipText = "月份"
            PLC_Year.ToolTipText = "年"
            PLC_Button.ToolTipText = "按钮"

            SetFlag.ToolTipText = "置1"
            ResetFlag.ToolTipText = "置0"
            ToggleFlag.ToolTipText = "翻转"
            DriveFlag.ToolTipText = "驱动"
            IncrementCounter.ToolTipText = "加法计数器"
            DecrementCounter.ToolTipText = "减法计数器"
            ResetCounter.ToolTipText = "重置计数器"
            Delay.ToolTipText = "定时器"
            TriggerFunction.ToolTipText = "功能函数"
            ResetAlarm.ToolTipText = "报警消除"
            TSBOpen.ToolTipText = "打开"
            PLC_NewLabel.ToolTipText = "标签"
            PLC_NewVariable.ToolTipText = "变量"
            TSBTimer.ToolTipText = "设置定时器"
            TSBCounter.ToolTipText = "设置计数器"
            TSBFun.ToolTipText = "功能函数"
            TSBDebug.ToolTipText = "调试窗口"

        ElseIf Language = _Language.HongKong Then
            PLC_FlagTest.ToolTipText = "標誌"
            PLC_Counter.ToolTipText = "計數器"
            PLC_Timer.ToolTipText = "定時器"
            PLC_Instrument.ToolTipText = "測量量"
            PLC_Variable.ToolTipText = "變數"
            PLC_Time.ToolTipText = "時間"
            PLC_DayOfWeek.ToolTipText = "星期"
            PLC_DayOfMonth.ToolTipText = "日期"
            PLC_Week.ToolTipText = "第幾周"
            PLC_Month.ToolTipText = "月份"
            PLC_Year.ToolTipText = "年"
            PLC_Button.ToolTipText = "按鈕"

            SetFlag.ToolTipText = "置1"
            ResetFlag.ToolTipText = "置0"
            ToggleFlag.ToolTipText = "翻轉"
            DriveFlag.ToolTipText = "驅動"
            IncrementCounter.ToolTipText = "加法計數器"
            DecrementCounter.ToolTipText = "減法計數器"
            ResetCounter.ToolTipText = "重置計數器"
            Delay.ToolTipText = "定時器"
            TriggerFunction.ToolTipText = "功能函數"
            ResetAlarm.ToolTipText = "報警消除"
            TSBOpen.ToolTipText = "打開"
            PLC_NewLabel.ToolTipText = "標籤"
            PLC_NewVariable.ToolTipText = "變數"
            TSBTimer.ToolTipText = "設置定時器"
            TSBCounter.ToolTipText = "設置計數器"
            TSBFun.ToolTipText = "功能函數"
            TSBDebug.ToolTipText = "調試窗口"
        End If
    End Sub

    ''' <summary>
    ''' Gives FLPMain focus whenever the pointer enters it.
    ''' </summary>
    Private Sub FLPMain_MouseEnter(sender As Object, e As EventArgs) Handles FLPMain.MouseEnter
        FLPMain.Focus()
    End Sub

End Class
