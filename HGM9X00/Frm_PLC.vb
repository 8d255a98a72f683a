''' <summary>
''' Ladder editor form. Dragging toolbar blocks onto FLPMain builds the program, and WriteValue
''' encodes it into 16-byte rows in PLC_Logic_Data.
''' </summary>
Public Class Frm_PLC
    ''' <summary>
    ''' Holds the drag threshold area. Each MouseUp handler resets it to Rectangle.Empty. Each
    ''' MouseMove handler starts DoDragDrop only while it is non-empty and the cursor has moved
    ''' outside it, so small movements after a press never start a drag.
    ''' </summary>
    Private dragBoxFromMouseDown As Rectangle
    ''' <summary>
    ''' Set to the top-left corner of the screen working area each time a drag begins. The
    ''' QueryContinueDrag handlers subtract it from Control.MousePosition before comparing with the
    ''' form's DesktopBounds, which are measured relative to the working area.
    ''' </summary>
    Private screenOffset As Point
    ''' <summary>
    ''' The control a drop is placed against. The drop handlers use this control's child index plus
    ''' PLC_Define.InsertLocation, so it has to be a child of FLPMain when a drop happens.
    ''' FLPMain_DragEnter and FLPMain_DragOver keep it current during a drag.
    ''' </summary>
    Private WillInsertOBJ As Object
    Public PNLList As New List(Of Windows.Forms.Panel)
    Private tempi As Integer

    ''' <summary>
    ''' InitializeComponent creates the designer controls, so it has to run before the AddHandler
    ''' lines below refer to PLC_NewLabel and PLC_NewVariable.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' These two buttons get their MouseDown handlers here. The toolbar buttons get theirs in
        ' Frm_PLC_Load.
        AddHandler PLC_NewLabel.MouseDown, AddressOf PLC_NewLabel_MouseDown
        AddHandler PLC_NewVariable.MouseDown, AddressOf PLC_NewVariable_MouseDown
    End Sub

    Private Sub Frm_PLC_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' When ReadWriteFlag is set, the ladder is redrawn from PLC_Logic_Data as the form is
        ' re-enabled. Otherwise the editor's contents are encoded into PLC_Logic_Data.
        If ReadWriteFlag Then
            ' Only the change to enabled triggers the redraw. When ReadWriteFlag is set and the
            ' form is being disabled, nothing happens. The -1 here differs from TSBOpen_Click,
            ' which passes the number of rows it loaded from a file.
            If Me.Enabled = True Then
                DrawLadder(PLC_Logic_Data, -1)                   '窗体的enabled属性被改变时，立即更新梯形图
            End If
        Else
            ' In this branch the encoding runs on every change of Enabled, in either direction,
            ' and replaces PLC_Logic_Data with a new table built from FLPMain.
            WriteValue()
        End If

    End Sub
    ''' <summary>
    ''' Order matters. WriteValue reads the controls in FLPMain, so it runs first. Then the test
    ''' form is closed, and the drag handlers attached in Frm_PLC_Load are detached.
    ''' </summary>
    Private Sub Frm_PLC_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Encode before closing so PLC_Logic_Data matches what was on screen.
        WriteValue()
        '关闭窗口时，要将PLC变量调试程序也关闭
        If My.Forms.Frm_PLC_Test IsNot Nothing Then
            ' Comparing the default instance with IsNot Nothing does not create it, so Close is
            ' only called on a test form that already exists.
            Frm_PLC_Test.Close()
        End If

        ' The loops cast every item of ToolStrip1 and ToolStrip2 to ToolStripButton, so both
        ' strips must hold only buttons. Any other item type would raise an InvalidCastException
        ' here and in Frm_PLC_Load.
        Dim tempbut As Windows.Forms.ToolStripButton
        '撤销添加的事件
        For Each tempbut In ToolStrip1.Items
            ' Each RemoveHandler names the same method as its AddHandler in Frm_PLC_Load, which is
            ' what lets VB find and detach the matching delegate.
            RemoveHandler tempbut.MouseDown, AddressOf PLC_FlagTest_MouseDown
            RemoveHandler tempbut.MouseMove, AddressOf PLC_FlagTest_MouseMove
            RemoveHandler tempbut.MouseUp, AddressOf PLC_FlagTest_MouseUp
            RemoveHandler tempbut.GiveFeedback, AddressOf PLC_FlagTest_GiveFeedback
            RemoveHandler tempbut.QueryContinueDrag, AddressOf PLC_FlagTest_QueryContinueDrag
        Next
        ' Output buttons are detached from the PLC_OUT handlers, in the same way as the second
        ' loop in Frm_PLC_Load attaches them.
        For Each tempbut In ToolStrip2.Items
            RemoveHandler tempbut.MouseDown, AddressOf PLC_OUT_MouseDown
            RemoveHandler tempbut.MouseMove, AddressOf PLC_OUT_MouseMove
            RemoveHandler tempbut.MouseUp, AddressOf PLC_OUT_MouseUp
            RemoveHandler tempbut.GiveFeedback, AddressOf PLC_OUT_GiveFeedback
            RemoveHandler tempbut.QueryContinueDrag, AddressOf PLC_OUT_QueryContinueDrag
        Next
    End Sub

    ''' <summary>
    ''' Wires up the editor. ToolStrip1 buttons become sources of condition nodes and ToolStrip2
    ''' buttons sources of output nodes. FLPMain and PicLine become drop targets before the stored
    ''' ladder is drawn.
    ''' </summary>
    Private Sub Frm_PLC_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim tempbut As Windows.Forms.ToolStripButton

        ' Tooltip texts are set before the handlers are attached and before the ladder is drawn.
        Call Linguister()

        ' Every button on ToolStrip1 shares one set of handlers. PLC_FlagTest_MouseMove tells them
        ' apart by comparing the sender's Name with each button's Name.
        For Each tempbut In ToolStrip1.Items
            tempbut.AllowDrop = True

            '条件节点
            AddHandler tempbut.MouseDown, AddressOf PLC_FlagTest_MouseDown
            AddHandler tempbut.MouseMove, AddressOf PLC_FlagTest_MouseMove
            AddHandler tempbut.MouseUp, AddressOf PLC_FlagTest_MouseUp
            AddHandler tempbut.GiveFeedback, AddressOf PLC_FlagTest_GiveFeedback
            AddHandler tempbut.QueryContinueDrag, AddressOf PLC_FlagTest_QueryContinueDrag
        Next

        ' ToolStrip2 buttons share the PLC_OUT handlers, which pick the output type the same way,
        ' by the sender's Name.
        For Each tempbut In ToolStrip2.Items
            tempbut.AllowDrop = True
            '输出节点
            AddHandler tempbut.MouseDown, AddressOf PLC_OUT_MouseDown
            AddHandler tempbut.MouseMove, AddressOf PLC_OUT_MouseMove
            AddHandler tempbut.MouseUp, AddressOf PLC_OUT_MouseUp
            AddHandler tempbut.GiveFeedback, AddressOf PLC_OUT_GiveFeedback
            AddHandler tempbut.QueryContinueDrag, AddressOf PLC_OUT_QueryContinueDrag
        Next

        '新建标签，新建变量按钮
        PLC_NewLabel.AllowDrop = True
        PLC_NewVariable.AllowDrop = True

        '空流程，通过拖动控件也要显示该控件
        FLPMain.AllowDrop = True
        ' The marker must accept drops, because it often sits under the cursor during a drag.
        PicLine.AllowDrop = True
        ' (5, 0) is the same spot FLPMain_DragEnter uses when FLPMain has no controls, so the
        ' marker starts where the first drop would go.
        PicLine.Location = New System.Drawing.Point(5, 0)
        ' BringToFront keeps the marker drawn above its sibling controls.
        PicLine.BringToFront()

        ' MarkLine is assigned before DrawLadder, so code placing the marker can find it.
        PLC_Define.MarkLine = PicLine

        Call DrawLadder(PLC_Logic_Data, -1)       '绘制梯形图
    End Sub

    ''' <summary>
    ''' Drags an existing label or variable by its PicMove handle. PLC_NewLabel_MouseMove and
    ''' PLC_NewVariable_MouseMove attach this handler. Only Move is offered, so FLPMain_DragOver
    ''' sets a Move effect and FLPMain_DragDrop reorders the block instead of adding a new one.
    ''' </summary>
    Public Sub PLC_Block_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)

        ' The bitmask test passes when the left button is down, even if other buttons are held as
        ' well.
        If (e.Button And MouseButtons.Left) = MouseButtons.Left Then
            If dragBoxFromMouseDown <> Rectangle.Empty Then
                ' The drag starts only once the cursor leaves the threshold rectangle. Movement
                ' inside it is ignored.
                If Not dragBoxFromMouseDown.Contains(e.X, e.Y) Then
                    Try
                        screenOffset = SystemInformation.WorkingArea.Location
                        Dim dropEffect As DragDropEffects
                        ' The handle's Tag was set to its own PLC_Label or PLC_Variable when that
                        ' block was created, so the dragged data is the block itself, not the
                        ' PictureBox.
                        Dim NewTag As Object = CType(sender, Windows.Forms.PictureBox).Tag
                        ' Until the drag passes over another row, a drop leaves the row where it is.
                        WillInsertOBJ = NewTag
                        ' If the drop lands while WillInsertOBJ is still the block itself, the
                        ' Move branch leaves it in place. For a label at index 3, index and target
                        ' are both 3 and InsertLocation is 1. Index > target is false, so
                        ' SetChildIndex puts it back at 3.
                        PLC_Define.InsertLocation = 1
                        ' DoDragDrop blocks until the drop or cancel and returns the effect the
                        ' target chose. It is called on ToolStrip1, but the data object carries
                        ' the block.
                        dropEffect = ToolStrip1.DoDragDrop(NewTag, DragDropEffects.Move)
                        ' None means the drag was cancelled or ended over no accepting target, so
                        ' the marker that FLPMain_DragOver may have shown is hidden.
                        If dropEffect = DragDropEffects.None Then
                            PicLine.Visible = False
                        End If
                    Catch
                    End Try
                End If
            End If
        End If
    End Sub
    Public Sub PLC_Block_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' Clearing the rectangle marks that no drag is pending.
        dragBoxFromMouseDown = Rectangle.Empty
    End Sub


    '条件节点
    Private Sub PLC_FlagTest_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' Starts a drag of a new condition node from a ToolStrip1 button. A new PLC_Condition_Node
        ' is built at each drag start and typed from the button that was pressed. It joins the
        ' ladder only if FLPMain_DragDrop inserts it.
        If (e.Button And MouseButtons.Left) = MouseButtons.Left Then
            If dragBoxFromMouseDown <> Rectangle.Empty Then
                If Not dragBoxFromMouseDown.Contains(e.X, e.Y) Then
                    Try
                        screenOffset = SystemInformation.WorkingArea.Location
                        Dim NewNode As New PLC_Condition_Node
                        ' Every new condition starts as normally open, whichever button started
                        ' the drag.
                        NewNode.NodePolarity = Enum_NodePolarity.NormallyOpen
                        Dim dropEffect As DragDropEffects
                        ' The sender is the ToolStripButton, and its Name is compared with each
                        ' button's Name. A name with no match leaves NodeConditionType at whatever
                        ' the new node holds by default.
                        Dim NewTag As Object = sender.Name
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
                        NewNode.LblTop.Text = ""
                        ' Only Copy is offered, so FLPMain_DragDrop treats the drop as a new node
                        ' and opens Frm_PLC_Condition on it before inserting.
                        dropEffect = ToolStrip1.DoDragDrop(NewNode, DragDropEffects.Copy)
                        If dropEffect = DragDropEffects.None Then
                            ' On a failed drag the shared static drag state on PLC_Condition_Node
                            ' is reset. The unused node is disposed, because it was never added to
                            ' any parent control.
                            PLC_Condition_Node.EnterOtherMove = False
                            PLC_Condition_Node.DragNode = Nothing
                            If NewNode IsNot Nothing Then
                                NewNode.Dispose()
                            End If
                            PicLine.Visible = False
                        End If
                    Catch
                    End Try
                End If
            End If
        End If
    End Sub
    Private Sub PLC_FlagTest_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        dragBoxFromMouseDown = Rectangle.Empty

    End Sub
    Private Sub PLC_FlagTest_GiveFeedback(ByVal sender As System.Object, ByVal e As System.Windows.Forms.GiveFeedbackEventArgs)

    End Sub
    Private Sub PLC_FlagTest_QueryContinueDrag(ByVal sender As System.Object, ByVal e As System.Windows.Forms.QueryContinueDragEventArgs)

    End Sub
    '输出节点
    Private Sub PLC_OUT_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' Starts a drag of a new output node from a ToolStrip2 button, typed by the button's Name
        ' just as condition nodes are. FLPMain_DragOver exits without choosing an effect for
        ' PLC_OUT_Node data, and FLPMain_DragEnter filters it out as well.
        If (e.Button And MouseButtons.Left) = MouseButtons.Left Then
            If dragBoxFromMouseDown <> Rectangle.Empty Then
                If Not dragBoxFromMouseDown.Contains(e.X, e.Y) Then
                    Try
                        screenOffset = SystemInformation.WorkingArea.Location
                        Dim NewOut As New PLC_OUT_Node
                        Dim dropEffect As DragDropEffects
                        Dim NewTag As Object = sender.Name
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
                        ' Only Copy is offered. If the returned effect is None, the node is
                        ' discarded below.
                        dropEffect = ToolStrip1.DoDragDrop(NewOut, DragDropEffects.Copy)
                        If dropEffect = DragDropEffects.None Then
                            ' The condition node's static drag state is reset here too, the same
                            ' reset used for a cancelled condition drag.
                            PLC_Condition_Node.EnterOtherMove = False
                            PLC_Condition_Node.DragNode = Nothing
                            NewOut.Dispose()
                            PicLine.Visible = False
                        End If
                    Catch
                    End Try
                End If
            End If
        End If
    End Sub
    Private Sub PLC_OUT_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        dragBoxFromMouseDown = Rectangle.Empty
    End Sub
    Private Sub PLC_OUT_GiveFeedback(ByVal sender As System.Object, ByVal e As System.Windows.Forms.GiveFeedbackEventArgs)

    End Sub
    ''' <summary>
    ''' Attached only to ToolStrip2 buttons. The ToolStrip1 version is empty, so condition drags are
    ''' not cancelled by this bounds check.
    ''' </summary>
    Private Sub PLC_OUT_QueryContinueDrag(ByVal sender As System.Object, ByVal e As System.Windows.Forms.QueryContinueDragEventArgs)
        Dim btn As Windows.Forms.ToolStripButton     '当前操作按钮
        btn = DirectCast(sender, Windows.Forms.ToolStripButton)
        If Not btn Is Nothing Then
            ' GetCurrentParent returns the ToolStrip holding the button, and FindForm returns its
            ' form. For example, with DesktopBounds running from 100 to 900 across and a zero
            ' offset, a cursor at X 950 is past Right and cancels the drag. Top and Bottom are
            ' checked the same way.
            Dim ParentForm As Windows.Forms.Form = btn.GetCurrentParent.FindForm
            ' The drag is cancelled as soon as the cursor, less screenOffset, leaves the form's
            ' desktop bounds. The insert marker is hidden at the same time.
            If Control.MousePosition.X - screenOffset.X < ParentForm.DesktopBounds.Left Or Control.MousePosition.X - screenOffset.X > ParentForm.DesktopBounds.Right Or Control.MousePosition.Y - screenOffset.Y < ParentForm.DesktopBounds.Top Or Control.MousePosition.Y - screenOffset.Y > ParentForm.DesktopBounds.Bottom Then
                e.Action = DragAction.Cancel
                PicLine.Visible = False         '拖动滑块到框外时，将插入位置标记-红色箭头隐藏
            End If
        End If

    End Sub

    ''' <summary>
    ''' Sets no effect itself. FLPMain_DragOver, which follows it, chooses Copy or Move. Besides
    ''' filtering by type, it places the marker for the case where the cursor stays over the empty
    ''' area.
    ''' </summary>
    Private Sub FLPMain_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles FLPMain.DragEnter
        ' Only conditions, labels, variables and flow panels are accepted. Any other data is
        ' ignored.
        If e.Data.GetDataPresent(GetType(PLC_Condition_Node)) = False And e.Data.GetDataPresent(GetType(PLC_Label)) = False And e.Data.GetDataPresent(GetType(PLC_Variable)) = False And e.Data.GetDataPresent(GetType(Windows.Forms.Panel)) = False Then Exit Sub
        ' If the data is a PLC_Condition_Node, Old class or Copy format, allow copying.
        If FLPMain.Controls.Count = 0 Then

            '当FLPMain没有子控件时，将PicLine插入到最前面,FLPMain'没有子元素时设置红色箭头在最前面
            PicLine.Location = New System.Drawing.Point(5, 0)
            ' With no controls, the only place a drop can go is index 0, so the marker is shown at
            ' the top.
            PicLine.Visible = True
            PicLine.BringToFront()

        Else                                    '当FLPMain有子节点时，赋值WillInsertOBJ为最后一个节点，以显示红色箭头
            ' With controls present, a drop on the empty area is placed after the last control.
            CommonFun.SetPicLineLocation(Me.FLPMain.Controls(Me.FLPMain.Controls.Count - 1), 1)
            'FLPMain将显示PicLine
            WillInsertOBJ = Me.FLPMain.Controls(Me.FLPMain.Controls.Count - 1)
        End If
        PLC_Condition_Node.RightPnlLeave = False
        PLC_Condition_Node.MoveCoverDragNode()
        PLC_Condition_Node.MovePnlNoDeleteNode()

    End Sub
    ''' <summary>
    ''' Shared by FLPMain, PicLine and, through AddHandler, every flow panel, label and variable
    ''' placed in FLPMain. It sets the effect, moves the marker against the hovered control and
    ''' scrolls FLPMain when the cursor nears an edge.
    ''' </summary>
    Public Sub FLPMain_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles FLPMain.DragOver, PicLine.DragOver
        Dim obj As Object

        '从界面空间上直接拖动过来，先加载界面控件
        If e.Data.GetDataPresent(GetType(PLC_Condition_Node)) Then
            obj = CType(e.Data.GetData(GetType(PLC_Condition_Node)), PLC_Condition_Node)
        ElseIf e.Data.GetDataPresent(GetType(PLC_Label)) Then
            obj = CType(e.Data.GetData(GetType(PLC_Label)), PLC_Label)
        ElseIf e.Data.GetDataPresent(GetType(PLC_Variable)) Then
            obj = CType(e.Data.GetData(GetType(PLC_Variable)), PLC_Variable)
        ElseIf e.Data.GetDataPresent(GetType(Windows.Forms.Panel)) Then
            obj = CType(e.Data.GetData(GetType(Windows.Forms.Panel)), Windows.Forms.Panel)
        Else
            Exit Sub
        End If

        '保留删除节点的边缘，实际删除的方案
        PLC_Condition_Node.RightPnlLeave = False
        PLC_Condition_Node.MoveCoverDragNode()   '覆盖正在移动的节点
        PLC_Condition_Node.MovePnlNoDeleteNode()    '隐藏原先节点所在流程


        ' Copy wins when both are allowed. The drop handler treats Copy as a new block, and for
        ' conditions that means opening the edit dialog.
        If (e.AllowedEffect And DragDropEffects.Copy) = DragDropEffects.Copy Then
            e.Effect = DragDropEffects.Copy
        ElseIf (e.AllowedEffect And DragDropEffects.Move) = DragDropEffects.Move Then
            e.Effect = DragDropEffects.Move
        Else
            e.Effect = DragDropEffects.None
        End If

        '当插入到标签的
        If sender Is PicLine Then
            ' Over the marker itself, WillInsertOBJ is left as it was, so a drop on PicLine is
            ' placed against the same control the marker was last set against.
            PicLine.Visible = True
            Exit Sub
        End If

        '界面控件的显示在sender中，获取此对象
        If FLPMain.Equals(sender) Then
            'FLPMain上是箭头

            '移动到标签上，自动显示标签上的PicLine
        Else
            ' Hovering over the dragged control itself leaves the marker where it was.
            If sender Is obj Then    '当插入节点的位置在拖动区域本身时，不用进行下面程序
                ' When the hovered control is the dragged block, no marker change is made and no
                ' scrolling is done for this event.
                Exit Sub
            End If
            ' The hovered flow, label or variable becomes the reference for the drop position.
            WillInsertOBJ = sender
            ' e.X and e.Y are screen coordinates, so they are converted into the hovered control's
            ' own coordinates. The call is late-bound because WillInsertOBJ is typed Object.
            Dim pt As Point = Me.WillInsertOBJ.PointToClient(New Point(e.X, e.Y))    '获取对应的位置
            '节点插入在前或者在后
            If pt.Y < WillInsertOBJ.Height / 2 Then
                CommonFun.SetPicLineLocation(WillInsertOBJ, 0)
            Else
                CommonFun.SetPicLineLocation(WillInsertOBJ, 1)
            End If
        End If

        '垂直滚动
        If Me.FLPMain.VerticalScroll.Visible Then
            Dim pt As Point = Me.FLPMain.PointToClient(New Point(e.X, e.Y))    '获取对应的位置
            If pt.Y > Me.FLPMain.Height - 30 Then
                If Me.FLPMain.VerticalScroll.Value < Me.FLPMain.VerticalScroll.Maximum Then
                    Me.FLPMain.VerticalScroll.Value = Math.Min(Me.FLPMain.VerticalScroll.Value + Me.FLPMain.VerticalScroll.SmallChange, Me.FLPMain.VerticalScroll.Maximum)

                End If
            ElseIf pt.Y < 30 Then
                If Me.FLPMain.VerticalScroll.Value > Me.FLPMain.VerticalScroll.Minimum Then
                    Me.FLPMain.VerticalScroll.Value = Math.Max(Me.FLPMain.VerticalScroll.Value - Me.FLPMain.VerticalScroll.SmallChange, Me.FLPMain.VerticalScroll.Minimum)
                End If
            End If
        End If

        '水平滚动
        If Me.FLPMain.HorizontalScroll.Visible Then
            Dim pt As Point = Me.FLPMain.PointToClient(New Point(e.X, e.Y))    '获取对应的位置
            If pt.X > Me.FLPMain.Width - 30 Then
                If Me.FLPMain.HorizontalScroll.Value < Me.FLPMain.HorizontalScroll.Maximum Then
                    Me.FLPMain.HorizontalScroll.Value = Math.Min(Me.FLPMain.HorizontalScroll.Value + Me.FLPMain.HorizontalScroll.SmallChange, Me.FLPMain.HorizontalScroll.Maximum)
                End If
            ElseIf pt.X < 30 Then
                If Me.FLPMain.HorizontalScroll.Value > Me.FLPMain.HorizontalScroll.Minimum Then
                    Me.FLPMain.HorizontalScroll.Value = Math.Max(Me.FLPMain.HorizontalScroll.Value - Me.FLPMain.HorizontalScroll.SmallChange, Me.FLPMain.HorizontalScroll.Minimum)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Shared by FLPMain, PicLine and every panel, label and variable given these handlers. Four
    ''' separate If blocks handle the four accepted data types. Each inserts or reorders against
    ''' WillInsertOBJ and hides the marker.
    ''' </summary>
    Public Sub FLPMain_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles FLPMain.DragDrop, PicLine.DragDrop
        If e.Data.GetDataPresent(GetType(PLC_Condition_Node)) Then
            Dim Condition As PLC_Condition_Node
            '拖动的节点
            Condition = CType(e.Data.GetData(GetType(PLC_Condition_Node)), PLC_Condition_Node)
            ' Copy marks a node coming from ToolStrip1. Frm_PLC_Condition edits it modally before
            ' it is inserted.
            If e.Effect = DragDropEffects.Copy Then
                Frm_PLC_Condition.EditNode = Condition
                Frm_PLC_Condition.ShowDialog()
                ' Only OK keeps the new node. Cancel sets the effect to None, so the block below
                ' inserts nothing.
                If Frm_PLC_Condition.DialogResult = Windows.Forms.DialogResult.OK Then
                Else
                    e.Effect = DragDropEffects.None
                End If
                Frm_PLC_Condition.Close()

            End If
            ' Each inserted condition gets its own new panel, which becomes a new flow in FLPMain.
            If e.Effect = DragDropEffects.Copy Or e.Effect = DragDropEffects.Move Then
                '为插入的节点生成专属PNL
                Dim NewPnl As New Windows.Forms.Panel

                NewPnl.AutoSize = True
                NewPnl.AllowDrop = True  '设置间隔条可接拖入节点
                NewPnl.Margin = New Padding(0)      '设置空间间隔为0

                ' The new panel gets the same drag handlers as FLPMain, so later drops onto it
                ' come back to this method. A click on it goes to Panels_Click.
                AddHandler NewPnl.MouseClick, AddressOf Panels_Click
                AddHandler NewPnl.DragOver, AddressOf FLPMain_DragOver       '容器的拖入事件
                AddHandler NewPnl.DragDrop, AddressOf FLPMain_DragDrop
                AddHandler NewPnl.DragLeave, AddressOf FLPMain_DragLeave



                Dim ANewFlowInfo As New PLC_Information
                ' The info object and the panel point at each other: ParentPNL one way, the Tag
                ' the other.
                ANewFlowInfo.ParentPNL = NewPnl
                ' The Tag links the panel to its PLC_Information. FindInfoClass later relies on
                ' this link.
                NewPnl.Tag = ANewFlowInfo

                ' With no flows the panel goes to index 0. Otherwise it is added at the end and
                ' then moved. For example, with 5 controls, WillInsertOBJ at index 2 and
                ' InsertLocation 1, the panel moves from index 5 to 3.
                If FLPMain.Controls.Count = 0 Then      '整个FLMMain没有流程，则直接插入到第一个位置

                    Me.FLPMain.Controls.Add(NewPnl)     '插入到最前面
                    ' InsertToInfoList receives the panel's child index, which is 0 here because
                    ' it is the only control.
                    ANewFlowInfo.InsertToInfoList(0)
                Else                                    '整个FLPMain有流程
                    '新节点存储在PNL中
                    Me.FLPMain.Controls.Add(NewPnl)             '向FLPMain中插入一个流程，先插入到最后 
                    '设置在当前是箭头是NewPnl的索引号加上插入的Value值，一般为0，为下一个节点插入做准备
                    Me.FLPMain.Controls.SetChildIndex(NewPnl, Me.FLPMain.Controls.IndexOf(Me.WillInsertOBJ) + PLC_Define.InsertLocation)
                    ' The info list index must match the child index just set, so the panel order
                    ' and the list order stay in step.
                    ANewFlowInfo.InsertToInfoList(Me.FLPMain.Controls.IndexOf(NewPnl))
                End If

                ' Move means the node came from an existing flow. If it had a parent node, it
                ' leaves its old panel and that flow is rebuilt from its first leaf. Otherwise it
                ' only moves itself out.
                If e.Effect = DragDropEffects.Move Then
                    '代表流程的提取，在删除前进行检测流程，提取其中的S-SO
                    If Condition.ParentNode <> Nothing Then     '在流程header为Nothing时表明是最外面的控件
                        Dim pnl As Windows.Forms.Panel
                        ' The old panel is read before MoveMyself runs, and the rebuild below
                        ' works on that panel, not on the node's new position.
                        pnl = Condition.Parent
                        Condition.MoveMyself()
                        Dim Info As PLC_Information
                        Info = PLC_Information.FindInfoClass(pnl)
                        Dim node As PLC_Condition_Node
                        node = Info.FirstLeafNode   '可能存在没有条件节点，只含有SO
                        node.MiddleTreeToLadder(node, pnl)
                    Else
                        Condition.MoveMyself()     '节点的彻底删除发生在Move，即将Condtion插入到指定的地方后才执行，此刻Condition内存还在
                    End If
                End If

                ' The dropped node becomes the current node, which Frm_PLC_KeyDown deletes on
                ' Delete or Backspace, and its ladder is built into the new panel.
                PLC_Condition_Node.CurrentNode = Condition
                Condition.SetNodeColor(Enum_NodeColor.Red)
                Condition.MiddleTreeToLadder(Condition, NewPnl)


                PicLine.Visible = False         '拖动滑块到框外时，将插入位置标记-红色箭头隐藏

                ' Scroll so the new flow is visible.
                Call CommonFun.SetFLPMainVerticalScrollBottom(Condition.Parent)
            End If
            ' Runs for every condition drop, whether it was inserted or cancelled in the dialog,
            ' so no drag node is left over after the drag.
            PLC_Condition_Node.DragNode = Nothing
        End If

        If e.Data.GetDataPresent(GetType(PLC_Label)) Then
            Dim Label As PLC_Label
            '拖动的节点
            Label = CType(e.Data.GetData(GetType(PLC_Label)), PLC_Label)
            ' Labels are placed directly in FLPMain, not wrapped in a panel like conditions.
            Label.Margin = New Padding(0)      '设置空间间隔为0

            Label.AllowDrop = True  '设置间隔条可接拖入节点

            ' Removing before adding means a label that is dropped again keeps exactly one copy of
            ' each handler. RemoveHandler does nothing when the handler is not attached.
            RemoveHandler Label.DragOver, AddressOf FLPMain_DragOver
            RemoveHandler Label.DragDrop, AddressOf FLPMain_DragDrop
            RemoveHandler Label.DragLeave, AddressOf FLPMain_DragLeave
            AddHandler Label.DragOver, AddressOf FLPMain_DragOver       '容器的拖入事件
            AddHandler Label.DragDrop, AddressOf FLPMain_DragDrop
            AddHandler Label.DragLeave, AddressOf FLPMain_DragLeave

            ' Copy is a new label from PLC_NewLabel. It is added at the end, then moved to the
            ' target's index plus InsertLocation.
            If e.Effect = DragDropEffects.Copy Then
                If FLPMain.Controls.Count = 0 Then      '整个FLMMain没有流程，则直接插入到第一个位置
                    Me.FLPMain.Controls.Add(Label)     '插入到最前面
                Else
                    Me.FLPMain.Controls.Add(Label)
                    Me.FLPMain.Controls.SetChildIndex(Label, Me.FLPMain.Controls.IndexOf(Me.WillInsertOBJ) + PLC_Define.InsertLocation)
                End If

            ElseIf e.Effect = DragDropEffects.Move Then
                Dim index As Integer, indexWillInsertOBJ As Integer

                ' SetChildIndex removes the control and then reinserts it. When moving a control
                ' down past the target, every index after its old place shifts up by one. For
                ' example, with the label at 1 and the target at 4, "before" uses index 3 to land
                ' just before the target.
                index = Me.FLPMain.Controls.GetChildIndex(Label)     '获取控件的索引号
                indexWillInsertOBJ = Me.FLPMain.Controls.GetChildIndex(WillInsertOBJ)       '插入节点的索引号
                If PLC_Define.InsertLocation = 0 Then
                    ' Before the first control the result is always 0, whichever way the label
                    ' moves.
                    If indexWillInsertOBJ = 0 Then
                        Me.FLPMain.Controls.SetChildIndex(Label, 0)     '插入节点在第一个位置上时，插入到整个PNL的第一个的位置
                    Else
                        If index > indexWillInsertOBJ Then
                            Me.FLPMain.Controls.SetChildIndex(Label, indexWillInsertOBJ)    '插入节点在前
                        Else
                            Me.FLPMain.Controls.SetChildIndex(Label, indexWillInsertOBJ - 1)    '插入节点在后
                        End If

                    End If
                Else
                    ' When moving up (index greater than target), nothing shifts before the
                    ' target, so "after" is target + 1.
                    If index > indexWillInsertOBJ Then
                        Me.FLPMain.Controls.SetChildIndex(Label, indexWillInsertOBJ + 1)    '插入节点在最后一个的后面
                    Else
                        ' Moving down with InsertLocation 1, for example a label at 1 and a target
                        ' at 4: removing the label shifts the target to 3, so index 4 is just
                        ' after it.
                        Me.FLPMain.Controls.SetChildIndex(Label, indexWillInsertOBJ)    '插入节点在后面
                    End If

                End If
            End If

            '滚动到最下面
            CommonFun.SetFLPMainVerticalScrollBottom(Label)

            PicLine.Visible = False
        End If

        If e.Data.GetDataPresent(GetType(PLC_Variable)) Then
            Dim Variable As PLC_Variable
            '拖动的节点
            Variable = CType(e.Data.GetData(GetType(PLC_Variable)), PLC_Variable)
            ' Variables follow the label rules: no wrapping panel, handlers reattached once, Copy
            ' inserted at the target's index plus InsertLocation, and Move corrected for the index
            ' shift.
            Variable.Margin = New Padding(0)      '设置空间间隔为0

            Variable.AllowDrop = True  '设置间隔条可接拖入节点

            RemoveHandler Variable.DragOver, AddressOf FLPMain_DragOver
            RemoveHandler Variable.DragDrop, AddressOf FLPMain_DragDrop
            RemoveHandler Variable.DragLeave, AddressOf FLPMain_DragLeave
            AddHandler Variable.DragOver, AddressOf FLPMain_DragOver       '容器的拖入事件
            AddHandler Variable.DragDrop, AddressOf FLPMain_DragDrop
            AddHandler Variable.DragLeave, AddressOf FLPMain_DragLeave

            If e.Effect = DragDropEffects.Copy Then
                If FLPMain.Controls.Count = 0 Then      '整个FLMMain没有流程，则直接插入到第一个位置
                    Me.FLPMain.Controls.Add(Variable)     '插入到最前面
                Else
                    Me.FLPMain.Controls.Add(Variable)
                    Me.FLPMain.Controls.SetChildIndex(Variable, Me.FLPMain.Controls.IndexOf(Me.WillInsertOBJ) + PLC_Define.InsertLocation)
                End If
            ElseIf e.Effect = DragDropEffects.Move Then
                Dim index As Integer, indexWillInsertOBJ As Integer

                index = Me.FLPMain.Controls.GetChildIndex(Variable)     '获取控件的索引号
                indexWillInsertOBJ = Me.FLPMain.Controls.GetChildIndex(WillInsertOBJ)       '插入节点的索引号
                If PLC_Define.InsertLocation = 0 Then
                    If indexWillInsertOBJ = 0 Then
                        Me.FLPMain.Controls.SetChildIndex(Variable, 0)     '插入节点在第一个位置上时，插入到整个PNL的第一个的位置
                    Else
                        ' For a variable at 6 and a target at 2 with InsertLocation 0, index >
                        ' target, so it moves to 2 and the target shifts to 3.
                        If index > indexWillInsertOBJ Then
                            Me.FLPMain.Controls.SetChildIndex(Variable, indexWillInsertOBJ)    '插入节点在前
                        Else
                            Me.FLPMain.Controls.SetChildIndex(Variable, indexWillInsertOBJ - 1)    '插入节点在后
                        End If

                    End If
                Else
                    If index > indexWillInsertOBJ Then
                        Me.FLPMain.Controls.SetChildIndex(Variable, indexWillInsertOBJ + 1)    '插入节点在最后一个的后面
                    Else
                        Me.FLPMain.Controls.SetChildIndex(Variable, indexWillInsertOBJ)    '插入节点在后面
                    End If

                End If
            End If

            '滚动到最下面
            CommonFun.SetFLPMainVerticalScrollBottom(Variable)
            PicLine.Visible = False


        End If

        ' Panel data is a whole flow being reordered. Only Move is handled. Any other effect just
        ' hides the marker.
        If e.Data.GetDataPresent(GetType(Panel)) Then
            If e.Effect = DragDropEffects.Move Then
                Dim controlPnl As Windows.Forms.Panel
                Dim index As Integer, indexWillInsertOBJ As Integer

                controlPnl = CType(e.Data.GetData(GetType(Windows.Forms.Panel)), Windows.Forms.Panel)

                ' Whole flow panels are only reordered here, never copied, and they use the same
                ' index rule as labels.
                index = Me.FLPMain.Controls.GetChildIndex(controlPnl)
                indexWillInsertOBJ = Me.FLPMain.Controls.GetChildIndex(WillInsertOBJ)
                If PLC_Define.InsertLocation = 0 Then
                    If indexWillInsertOBJ = 0 Then
                        Me.FLPMain.Controls.SetChildIndex(controlPnl, 0)     '插入节点在第一个位置上时，插入到整个PNL的第一个的位置
                    Else
                        If index > indexWillInsertOBJ Then
                            Me.FLPMain.Controls.SetChildIndex(controlPnl, indexWillInsertOBJ)    '插入节点在前
                        Else
                            ' A panel at 0 and a target at 3, placed before: the target shifts to
                            ' 2 once the panel is removed, so index 2 places the panel directly
                            ' before it.
                            Me.FLPMain.Controls.SetChildIndex(controlPnl, indexWillInsertOBJ - 1)    '插入节点在后
                        End If
                    End If
                Else
                    If index > indexWillInsertOBJ Then
                        Me.FLPMain.Controls.SetChildIndex(controlPnl, indexWillInsertOBJ + 1)    '插入节点在最后一个的后面
                    Else
                        Me.FLPMain.Controls.SetChildIndex(controlPnl, indexWillInsertOBJ)    '插入节点在后面
                    End If
                End If
            End If
            PicLine.Visible = False
        End If

    End Sub
    ''' <summary>
    ''' Leaving FLPMain, the marker or any control sharing this handler hides the marker until a
    ''' later DragOver places it again.
    ''' </summary>
    Public Sub FLPMain_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles FLPMain.DragLeave, PicLine.DragLeave
        PicLine.Visible = False
    End Sub

    Public Sub Panels_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        CommonFun.SetGridBackground(sender)
    End Sub
    ''' <summary>
    ''' Delete and Backspace both remove the current condition node and the current output node.
    ''' Each reference is cleared after deletion, so a second key press does nothing.
    ''' </summary>
    Private Sub Frm_PLC_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Deletes both the current condition node and the current output node, whichever are set.
        If e.KeyValue = Keys.Delete Or e.KeyValue = Keys.Back Then
            If PLC_Condition_Node.CurrentNode <> Nothing Then       '删除当前操作节点
                PLC_Condition_Node.CurrentNode.DeleteMyself()
                PLC_Condition_Node.CurrentNode = Nothing
            End If
            If PLC_OUT_Node.CurrentOUT <> Nothing Then
                PLC_OUT_Node.CurrentOUT.DeleteMyself()
                PLC_OUT_Node.CurrentOUT = Nothing
            End If
        End If
    End Sub

    ''' <summary>
    ''' Drags a new label from the PLC_NewLabel button. The label's PicMove handle has its Tag set
    ''' to the label and gets the block handlers, so once dropped the label can be dragged again to
    ''' reorder it.
    ''' </summary>
    Private Sub PLC_NewLabel_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PLC_NewLabel.MouseMove
        If (e.Button And MouseButtons.Left) = MouseButtons.Left Then
            If dragBoxFromMouseDown <> Rectangle.Empty Then
                If Not dragBoxFromMouseDown.Contains(e.X, e.Y) Then
                    Try
                        screenOffset = SystemInformation.WorkingArea.Location
                        Dim PLCtmp As New PLC_Label
                        PLCtmp.PicMove.Tag = PLCtmp
                        AddHandler PLCtmp.PicMove.MouseDown, AddressOf PLC_Block_MouseDown
                        AddHandler PLCtmp.PicMove.MouseMove, AddressOf PLC_Block_MouseMove
                        AddHandler PLCtmp.PicMove.MouseUp, AddressOf PLC_Block_MouseUp
                        Dim dropEffect As DragDropEffects
                        ' Copy only. On None the new label never entered FLPMain and is disposed.
                        dropEffect = ToolStrip1.DoDragDrop(PLCtmp, DragDropEffects.Copy)
                        If dropEffect = DragDropEffects.None Then
                            If Not PLCtmp Is Nothing Then
                                PLCtmp.Dispose()
                            End If
                            PicLine.Visible = False
                        End If
                    Catch
                    End Try
                End If
            End If
        End If
    End Sub
    Private Sub PLC_NewLabel_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PLC_NewLabel.MouseUp
        dragBoxFromMouseDown = Rectangle.Empty
    End Sub
    '标签按钮拖动接口
    Private Sub PLC_NewLabel_QueryContinueDrag(ByVal sender As System.Object, ByVal e As System.Windows.Forms.QueryContinueDragEventArgs) Handles PLC_NewLabel.QueryContinueDrag
        Dim btn As Windows.Forms.ToolStripButton     '当前操作按钮
        ' The sender must be a ToolStripButton, because DirectCast raises an exception for any
        ' other type.
        btn = DirectCast(sender, Windows.Forms.ToolStripButton)
        If Not btn Is Nothing Then
            Dim ParentForm As Windows.Forms.Form = btn.GetCurrentParent.FindForm
            ' Same bounds check as the output buttons. It cancels the label drag outside the form.
            If Control.MousePosition.X - screenOffset.X < ParentForm.DesktopBounds.Left Or Control.MousePosition.X - screenOffset.X > ParentForm.DesktopBounds.Right Or Control.MousePosition.Y - screenOffset.Y < ParentForm.DesktopBounds.Top Or Control.MousePosition.Y - screenOffset.Y > ParentForm.DesktopBounds.Bottom Then
                e.Action = DragAction.Cancel
                PicLine.Visible = False         '拖动滑块到框外时，将插入位置标记-红色箭头隐藏
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same as the label path, but it builds a PLC_Variable and reuses the same block handlers for
    ''' later reordering.
    ''' </summary>
    Private Sub PLC_NewVariable_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PLC_NewVariable.MouseMove
        If (e.Button And MouseButtons.Left) = MouseButtons.Left Then
            If dragBoxFromMouseDown <> Rectangle.Empty Then
                If Not dragBoxFromMouseDown.Contains(e.X, e.Y) Then
                    Try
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
                    Catch
                    End Try
                End If
            End If
        End If
    End Sub
    Private Sub PLC_NewVariable_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PLC_NewVariable.MouseUp
        dragBoxFromMouseDown = Rectangle.Empty
    End Sub
    '变量按钮拖动借口
    Private Sub PLC_NewVariable_QueryContinueDrag(ByVal sender As System.Object, ByVal e As System.Windows.Forms.QueryContinueDragEventArgs) Handles PLC_NewVariable.QueryContinueDrag
        Dim btn As Windows.Forms.ToolStripButton     '当前操作按钮
        btn = DirectCast(sender, Windows.Forms.ToolStripButton)
        If Not btn Is Nothing Then
            Dim ParentForm As Windows.Forms.Form = btn.GetCurrentParent.FindForm
            ' Same bounds check as the output buttons. It cancels the variable drag outside the
            ' form.
            If Control.MousePosition.X - screenOffset.X < ParentForm.DesktopBounds.Left Or Control.MousePosition.X - screenOffset.X > ParentForm.DesktopBounds.Right Or Control.MousePosition.Y - screenOffset.Y < ParentForm.DesktopBounds.Top Or Control.MousePosition.Y - screenOffset.Y > ParentForm.DesktopBounds.Bottom Then
                e.Action = DragAction.Cancel
                PicLine.Visible = False         '拖动滑块到框外时，将插入位置标记-红色箭头隐藏
            End If
        End If

    End Sub

    '写数据-分解梯形图
    Private Sub WriteValue()

        '所有梯阶赋值，梯阶数从0开始，表示第一个梯阶，从1开始表示第2个梯阶。
        Dim temp As Object

        '连续创建节点
        Dim NodeCount As Short = -1         '控件个数，从0开始，初始一个标签时，计数为1,需要在每个标签前面加上0，在最前面加上第一个标签
        ' Set for each label before its rows are written: 1 for an empty label, TempLen + 1
        ' otherwise.
        Dim LabelLineCount As Short = 0     '标签所占用的行数

        ' tempStr is a shared string. It is emptied here and shown in Label2 by Button1_Click and
        ' Button2_Click after encoding.
        tempStr = ""
        '未写入数组的表示-梯形图图
        Dim OldLogic(,) As Byte = PLC_Logic_Data
        ' A new 800 by 16 table with indexes 0 to 799 and 0 to 15, so every byte not written below
        ' is 0. The previous table stays in OldLogic and is put back if encoding fails.
        PLC_Logic_Data = New Byte(799, 15) {}


        Try
            ' Rows are written in FLPMain's child order, which is the display order kept by the
            ' SetChildIndex calls in FLPMain_DragDrop.
            For Each temp In FLPMain.Controls
                ' A Panel is one flow. Its conditions come from LaddertoI, then there is one row
                ' per output, then a closing row.
                If TypeOf (temp) Is Windows.Forms.Panel Then
                    Dim tempInfo As PLC_Information
                    Dim tempNode As PLC_Condition_Node
                    tempInfo = PLC_Information.FindInfoClass(temp)
                    tempNode = tempInfo.FirstLeafNode   '第一个标签节点
                    '在此处增加转图函数
                    PLC_Condition_Node.LaddertoI(tempNode.RootNode, PLC_Logic_Data, NodeCount)

                    Dim tempOutNode As PLC_OUT_Node
                    ' Output rows follow the order of PLC_OUT_NodeList. Every row starts with the
                    ' same header. Bytes 0 and 1 hold NodeCount + 1 as a 16-bit number, low byte
                    ' first. Byte 2 is 0 for a label, 1 for flow content, 2 for a variable and 3
                    ' for the end row.
                    For Each tempOutNode In tempInfo.PLC_OUT_NodeList

                        '节点个数加1
                        NodeCount = NodeCount + 1

                        ':20110311:一个节点序号
                        PLC_Logic_Data(NodeCount, 0) = (NodeCount + 1) And 255
                        ' For example, NodeCount 299 gives row number 300, stored as 300 And 255 =
                        ' 44 and 300 >> 8 = 1.
                        PLC_Logic_Data(NodeCount, 1) = (NodeCount + 1) >> 8

                        ':04-24,只区分标签和其他，其他的都当做非标签
                        '输出节点
                        '功能类型为输出
                        PLC_Logic_Data(NodeCount, 2) = 1
                        '数据长度为8
                        PLC_Logic_Data(NodeCount, 3) = 8

                        '二级类型，判断为具体的哪个输出
                        Select Case tempOutNode.OUTType

                            ' Flag outputs share class 0 in byte 4 and the flag number in byte 5.
                            ' Byte 7 picks the action: 0 set, 1 reset, 2 toggle, 3 drive. Each
                            ' flag used is marked in PLC_Debug_Use_Flag, which TSBDebug clears
                            ' before calling this method.
                            Case Enum_OutType.SetFlag
                                '第1个字节代表大类别-旗标
                                PLC_Logic_Data(NodeCount, 4) = 0
                                '第2个字节代表1-最大数量具体的功能-置1和旗标数值
                                PLC_Logic_Data(NodeCount, 5) = tempOutNode.FlagValue
                                '第3个字节代表经过该Cell中的表达式后的数值，0关闭，1打开 -带表达式，暂时不加
                                PLC_Logic_Data(NodeCount, 6) = 0
                                '第4个字节代表输出类型执行后的状态-表达式为 1到0，暂时不加
                                PLC_Logic_Data(NodeCount, 7) = 0

                                '获取到使用的旗标时，将该旗标的使用情况置为true
                                PLC_Debug_Use_Flag(tempOutNode.FlagValue) = True
                            ' Same as SetFlag, except that byte 7 is 1.
                            Case Enum_OutType.ResetFlag
                                '第1个字节代表大类别-旗标
                                PLC_Logic_Data(NodeCount, 4) = 0
                                '第2个字节代表1-最大数量具体的功能-置1和旗标数值
                                PLC_Logic_Data(NodeCount, 5) = tempOutNode.FlagValue
                                '第3个字节代表经过该Cell中的表达式后的数值，0关闭，1打开 -带表达式，暂时不加
                                PLC_Logic_Data(NodeCount, 6) = 0
                                '第4个字节代表输出类型执行后的状态-表达式为 1到0，暂时不加
                                PLC_Logic_Data(NodeCount, 7) = 1

                                '获取到使用的旗标时，将该旗标的使用情况置为true
                                PLC_Debug_Use_Flag(tempOutNode.FlagValue) = True
                            Case Enum_OutType.ToggleFlag
                                '第1个字节代表大类别-旗标
                                PLC_Logic_Data(NodeCount, 4) = 0
                                '第2个字节代表1-最大数量具体的功能-置1和旗标数值
                                PLC_Logic_Data(NodeCount, 5) = tempOutNode.FlagValue
                                '第3个字节代表经过该Cell中的表达式后的数值，0关闭，1打开 -带表达式，暂时不加
                                PLC_Logic_Data(NodeCount, 6) = 0
                                '第4个字节代表输出类型执行后的状态-表达式为 1到0，暂时不加
                                PLC_Logic_Data(NodeCount, 7) = 2

                                '获取到使用的旗标时，将该旗标的使用情况置为true
                                PLC_Debug_Use_Flag(tempOutNode.FlagValue) = True
                            Case Enum_OutType.DriveFlag
                                '第1个字节代表大类别-旗标
                                PLC_Logic_Data(NodeCount, 4) = 0
                                '第2个字节代表1-最大数量具体的功能-置1和旗标数值
                                PLC_Logic_Data(NodeCount, 5) = tempOutNode.FlagValue
                                '第3个字节代表经过该Cell中的表达式后的数值，0关闭，1打开 -带表达式，暂时不加
                                PLC_Logic_Data(NodeCount, 6) = 0
                                '第4个字节代表输出类型执行后的状态-表达式为 1到0，暂时不加
                                PLC_Logic_Data(NodeCount, 7) = 3

                                '获取到使用的旗标时，将该旗标的使用情况置为true
                                PLC_Debug_Use_Flag(tempOutNode.FlagValue) = True
                            ' Counter outputs use class 1, with the counter number in byte 5. Byte
                            ' 7 is 0 for increment, 1 for decrement and 2 for reset. A number
                            ' above 255 does not fit a Byte, so the assignment fails and the whole
                            ' encoding goes to the Catch.
                            Case Enum_OutType.IncrementCounter
                                '第1个字节代表大类别-计数器
                                PLC_Logic_Data(NodeCount, 4) = 1
                                '第2个字节代表1-最大数量具体的功能-置1和旗标数值
                                PLC_Logic_Data(NodeCount, 5) = tempOutNode.CounterValue
                                '第3个字节代表经过该Cell中的表达式后的数值，0关闭，1打开 —— 计数器值的高字节
                                ':20110630  加上计数器翻转计数器增加到对话框
                                PLC_Logic_Data(NodeCount, 6) = 0
                                '第4个字节代表输出类型执行后的状态-表达式为 1到0，暂时不加
                                PLC_Logic_Data(NodeCount, 7) = 0

                                '获取使用到的计数器时，将该计数器状态改为true
                                PLC_Debug_Use_Counter(tempOutNode.CounterValue) = True
                            Case Enum_OutType.DecrementCounter
                                '第1个字节代表大类别-计数器
                                PLC_Logic_Data(NodeCount, 4) = 1
                                '第2个字节代表1-最大数量具体的功能-置1和旗标数值
                                PLC_Logic_Data(NodeCount, 5) = tempOutNode.CounterValue
                                '第3个字节代表经过该Cell中的表达式后的数值，0关闭，1打开 —— 计数器值的高字节
                                ':20110630  加上计数器翻转计数器增加到对话框
                                PLC_Logic_Data(NodeCount, 6) = 0
                                '第4个字节代表输出类型执行后的状态-表达式为 1到0，暂时不加
                                PLC_Logic_Data(NodeCount, 7) = 1

                                '获取使用到的计数器时，将该计数器状态改为true
                                PLC_Debug_Use_Counter(tempOutNode.CounterValue) = True
                            Case Enum_OutType.ResetCounter
                                '第1个字节代表大类别-计数器
                                PLC_Logic_Data(NodeCount, 4) = 1
                                '第2个字节代表1-最大数量具体的功能-置1和旗标数值
                                PLC_Logic_Data(NodeCount, 5) = tempOutNode.CounterValue
                                '第3个字节代表经过该Cell中的表达式后的数值，0关闭，1打开 —— 计数器值的高字节
                                ':20110630  加上计数器翻转计数器增加到对话框
                                PLC_Logic_Data(NodeCount, 6) = 0
                                '第4个字节代表输出类型执行后的状态-表达式为 1到0，暂时不加
                                PLC_Logic_Data(NodeCount, 7) = 2

                                '获取使用到的计数器时，将该计数器状态改为true
                                PLC_Debug_Use_Counter(tempOutNode.CounterValue) = True
                            ' Timer delay uses class 2, with the timer number in byte 5, and marks
                            ' that timer in PLC_Debug_Use_Timer.
                            Case Enum_OutType.TimerDelay
                                '第1个字节代表大类别-定时器
                                PLC_Logic_Data(NodeCount, 4) = 2
                                '第2个字节代表1-最大数量具体的功能-置1和旗标数值
                                PLC_Logic_Data(NodeCount, 5) = tempOutNode.TimerValue
                                '第3个字节代表经过该Cell中的表达式后的数值，0关闭，1打开 —— 定时器值的高字节
                                ':20110630  加上计数器翻转计数器增加到对话框
                                PLC_Logic_Data(NodeCount, 6) = 0
                                '第4个字节代表输出类型执行后的状态-表达式为 1到0，暂时不加
                                PLC_Logic_Data(NodeCount, 7) = 0

                                '获取使用到的定时器时，将该定时器状态改为true
                                PLC_Debug_Use_Timer(tempOutNode.TimerValue) = True
                            ' Function triggers use class 3, with the function number in byte 5.
                            ' No debug usage array is marked for them.
                            Case Enum_OutType.TriggerFunction
                                '第1个字节代表大类别-功能选择-3
                                PLC_Logic_Data(NodeCount, 4) = 3
                                '第2个字节代表1-取消取消选择后该位置为68，对应的功能全称是第几个
                                PLC_Logic_Data(NodeCount, 5) = tempOutNode.FunValue
                                '第3，4个字节均为0
                                PLC_Logic_Data(NodeCount, 6) = 0
                                PLC_Logic_Data(NodeCount, 7) = 0
                            ' Alarm reset is class 4 and the only output whose value spans two
                            ' bytes, low byte first. AlarmValue 300 gives 44 in byte 5 and 1 in
                            ' byte 6.
                            Case Enum_OutType.ResetAlarm
                                '第1个字节代表大类别-消除报警-4
                                PLC_Logic_Data(NodeCount, 4) = 4
                                '第2,3个字节代表所选择的1-选择之后有变化，报警-,2,3个字节按理说都是用不到的，本来16的位置就只能放14
                                PLC_Logic_Data(NodeCount, 5) = (tempOutNode.AlarmValue) And 255  ':20110314
                                PLC_Logic_Data(NodeCount, 6) = tempOutNode.AlarmValue >> 8
                                '第4个字节为0
                                PLC_Logic_Data(NodeCount, 7) = 0
                        End Select

                        ' Output rows use only bytes 0 to 7, so bytes 8 to 15 are cleared.
                        For i As Integer = 8 To 15
                            PLC_Logic_Data(NodeCount, i) = 0
                        Next

                    Next

                    '节点个数加1
                    NodeCount = NodeCount + 1

                    ':20110311:一个节点序号
                    PLC_Logic_Data(NodeCount, 0) = (NodeCount + 1) And 255
                    ' Every flow ends with this closing row, so a flow with no outputs still
                    ' produces one.
                    PLC_Logic_Data(NodeCount, 1) = (NodeCount + 1) >> 8

                    ':04-24,只区分标签和其他，其他的都当做非标签
                    PLC_Logic_Data(NodeCount, 2) = 1

                    ' After the outputs, one row with 9 in byte 3 and zeros elsewhere closes this
                    ' flow.
                    PLC_Logic_Data(NodeCount, 3) = 9

                    ':20110311:标签按照顺序排列，这个修改的时候注意,删除空的标签
                    For i As Integer = 4 To 15
                        PLC_Logic_Data(NodeCount, i) = 0
                    Next
                ElseIf TypeOf temp Is PLC_Label Then


                    '此标签数据长度中有几个初值，算几个有效位数，过多的截取，不够的补充0， 往后继续按照标签的处理
                    Dim LabelQty As Short
                    Dim TempLen As Short
                    Dim LabelStr As String      '标签字符
                    ' Len gives 0 for an empty or Nothing text, which takes the single blank row
                    ' path below.
                    LabelQty = Len(CType(temp, PLC_Label).LblText)
                    '是否删除空标签
                    If LabelQty = 0 Then
                        ' An empty label still takes one row, filled with six blank characters, so
                        ' it keeps its place in the sequence.
                        LabelLineCount = 1
                        NodeCount = NodeCount + 1

                        ':20110311:一个节点序号
                        PLC_Logic_Data(NodeCount, 0) = (NodeCount + 1) And 255
                        PLC_Logic_Data(NodeCount, 1) = (NodeCount + 1) >> 8

                        ':04-24,只区分标签和其他，其他的都当做非标签
                        '标签
                        '功能类型为标签
                        PLC_Logic_Data(NodeCount, 2) = 0
                        PLC_Logic_Data(NodeCount, 3) = LabelLineCount

                        For i As Integer = 0 To 5
                            ':20110704:标签代换为空的标签时为0-代换空格
                            PLC_Logic_Data(NodeCount, 4 + i * 2) = 0
                            ' A 0 high byte and the space code as the low byte make the same blank
                            ' character used to pad short rows.
                            PLC_Logic_Data(NodeCount, 4 + i * 2 + 1) = Asc(" ")
                        Next

                        ' Continue For moves to the next control, skipping the multi-row encoding.
                        Continue For

                    End If

                    ' Rows needed is the length divided by 6, rounded up, minus one, because the
                    ' loop below runs from 0 to TempLen. For example, 13 characters gives 13 \ 6 =
                    ' 2, so 3 rows. 12 characters gives 2 - 1 = 1, so 2 rows.
                    TempLen = (LabelQty \ 6)
                    '整数倍的话，需要减去1个6
                    If LabelQty Mod 6 = 0 Then
                        TempLen = TempLen - 1
                    End If
                    LabelStr = CType(temp, PLC_Label).LblText

                    ':20110314
                    LabelLineCount = TempLen + 1
                    ' Each pass writes six characters from the start of LabelStr and then cuts
                    ' them off. For a 13-character label, row one writes characters 1 to 6 and
                    ' keeps the last 7. Row two writes the next 6 and keeps the last 1. Row three
                    ' takes the LabelQty < 6 path, writes 1 character and pads 5.
                    For idx As Integer = 0 To TempLen
                        '节点个数加1
                        NodeCount = NodeCount + 1

                        ':20110311:一个节点序号
                        PLC_Logic_Data(NodeCount, 0) = (NodeCount + 1) And 255
                        PLC_Logic_Data(NodeCount, 1) = (NodeCount + 1) >> 8

                        ':04-24,只区分标签和其他，其他的都当做非标签
                        '标签
                        '功能类型为标签
                        PLC_Logic_Data(NodeCount, 2) = 0
                        ' Every row of one label carries the same total row count in byte 3. For
                        ' example, a 13-character label writes 3 into byte 3 of all three of its
                        ' rows.
                        PLC_Logic_Data(NodeCount, 3) = LabelLineCount

                        If LabelQty < 6 Then
                            ' LabelQty is below 6 here, so LabelQty Mod 6 equals LabelQty and the
                            ' loop writes every remaining character.
                            For i As Integer = 0 To (LabelQty Mod 6) - 1
                                ' Each character takes two bytes, high byte first, so one row
                                ' holds six UTF-16 characters in bytes 4 to 15.
                                PLC_Logic_Data(NodeCount, 4 + i * 2) = AscW(Mid(LabelStr, i + 1, 1)) >> 8
                                PLC_Logic_Data(NodeCount, 4 + i * 2 + 1) = AscW(Mid(LabelStr, i + 1, 1)) And 255
                            Next

                            ' Unused character slots are filled with 0 and the space code.
                            For i As Integer = LabelQty Mod 6 To 5
                                ':20110704:标签代换为空的标签时为0-代换空格
                                PLC_Logic_Data(NodeCount, 4 + i * 2) = 0
                                PLC_Logic_Data(NodeCount, 4 + i * 2 + 1) = Asc(" ")
                            Next
                        Else
                            ' Exactly six characters are written, and LabelStr holds at least six
                            ' at this point.
                            For i As Integer = 0 To 5
                                PLC_Logic_Data(NodeCount, 4 + i * 2) = AscW(Mid(LabelStr, i + 1, 1)) >> 8
                                PLC_Logic_Data(NodeCount, 4 + i * 2 + 1) = AscW(Mid(LabelStr, i + 1, 1)) And 255
                            Next
                            '大于6时才要求截取后面的字符
                            If LabelQty > 6 Then
                                '计算出截取的剩余个数
                                LabelQty = LabelQty - 6
                                ' Keep only the characters not yet written. The next row then
                                ' starts again from position 1 of LabelStr. When exactly 6 remain,
                                ' nothing is trimmed, because that is the last row.
                                LabelStr = Strings.Right(LabelStr, LabelQty)
                            End If
                        End If
                    Next
                ElseIf TypeOf temp Is PLC_Variable Then
                    ' A variable takes one row. Byte 4 is the target variable, and byte 5 the X
                    ' operand's type. Byte 11 is the Y operand's type, with the Y value after it.
                    Dim tempVar As PLC_Variable
                    tempVar = CType(temp, PLC_Variable)

                    NodeCount = NodeCount + 1
                    '序号+1
                    PLC_Logic_Data(NodeCount, 0) = (NodeCount + 1) And 255
                    PLC_Logic_Data(NodeCount, 1) = (NodeCount + 1) >> 8

                    '变量类型
                    PLC_Logic_Data(NodeCount, 2) = 2
                    PLC_Logic_Data(NodeCount, 3) = 0

                    '4/8  c0-c  变量位置索引
                    PLC_Logic_Data(NodeCount, 4) = tempVar.VarIndex
                    '9  0-变量，1常量

                    PLC_Logic_Data(NodeCount, 5) = tempVar.VarXType
                    ' The X value depends on its type. A variable index uses one byte, while
                    ' constants and measured quantities take four bytes, low byte first. A type
                    ' matching no case leaves bytes 6 to 9 at 0 from the new table.
                    Select Case tempVar.VarXType
                        Case Variable_Type.变量
                            '10
                            PLC_Logic_Data(NodeCount, 6) = tempVar.VarXVarIndex
                            PLC_Logic_Data(NodeCount, 7) = 0
                            PLC_Logic_Data(NodeCount, 8) = 0
                            PLC_Logic_Data(NodeCount, 9) = 0
                        Case Variable_Type.常量
                            '10-13
                            PLC_Logic_Data(NodeCount, 6) = tempVar.VarXConstValue And 255
                            ' Shifts bind tighter than And in VB, so this is (value >> 8) And 255.
                            ' For 70000 the four bytes are 112, 17, 1 and 0.
                            PLC_Logic_Data(NodeCount, 7) = tempVar.VarXConstValue >> 8 And 255
                            PLC_Logic_Data(NodeCount, 8) = tempVar.VarXConstValue >> 16 And 255
                            PLC_Logic_Data(NodeCount, 9) = tempVar.VarXConstValue >> 24
                        Case Variable_Type.测量量
                            '10-13
                            PLC_Logic_Data(NodeCount, 6) = (tempVar.VarXMeasureIndex) And 255
                            PLC_Logic_Data(NodeCount, 7) = (tempVar.VarXMeasureIndex >> 8) And 255
                            PLC_Logic_Data(NodeCount, 8) = (tempVar.VarXMeasureIndex >> 16) And 255
                            PLC_Logic_Data(NodeCount, 9) = tempVar.VarXMeasureIndex >> 24
                    End Select

                    ' Byte 10 holds the operator between the X side (bytes 5 to 9) and the Y side
                    ' (bytes 11 to 15).
                    PLC_Logic_Data(NodeCount, 10) = tempVar.VarOperate

                    PLC_Logic_Data(NodeCount, 11) = tempVar.VarYType
                    ' Same layout as X, six bytes later, with bytes 12 to 15 holding the value.
                    Select Case tempVar.VarYType
                        Case Variable_Type.变量
                            PLC_Logic_Data(NodeCount, 12) = tempVar.VarYVarIndex
                            PLC_Logic_Data(NodeCount, 13) = 0
                            PLC_Logic_Data(NodeCount, 14) = 0
                            PLC_Logic_Data(NodeCount, 15) = 0
                        Case Variable_Type.常量
                            PLC_Logic_Data(NodeCount, 12) = (tempVar.VarYConstValue) And 255
                            PLC_Logic_Data(NodeCount, 13) = (tempVar.VarYConstValue >> 8) And 255
                            PLC_Logic_Data(NodeCount, 14) = (tempVar.VarYConstValue >> 16) And 255
                            PLC_Logic_Data(NodeCount, 15) = tempVar.VarYConstValue >> 24
                        Case Variable_Type.测量量
                            PLC_Logic_Data(NodeCount, 12) = (tempVar.VarYMeasureIndex) And 255
                            PLC_Logic_Data(NodeCount, 13) = (tempVar.VarYMeasureIndex >> 8) And 255
                            PLC_Logic_Data(NodeCount, 14) = (tempVar.VarYMeasureIndex >> 16) And 255
                            PLC_Logic_Data(NodeCount, 15) = tempVar.VarYMeasureIndex >> 24
                    End Select
                End If
            Next

            '在最后一个节点加上结束指令
            If NodeCount <> -1 Then
                ' An end row with byte 2 set to 3 and bytes 3 to 15 zero closes the program, but
                ' only if something was written. An empty editor leaves NodeCount at -1 and
                ' PLC_Count at 0.
                NodeCount = NodeCount + 1
                PLC_Logic_Data(NodeCount, 0) = (NodeCount + 1) And 255
                PLC_Logic_Data(NodeCount, 1) = (NodeCount + 1) >> 8

                '功能类型为结束
                PLC_Logic_Data(NodeCount, 2) = 3
                For i As Integer = 3 To 15
                    PLC_Logic_Data(NodeCount, i) = 0
                Next
            End If

            ' PLC_Count is the number of valid rows, the last index plus one.
            PLC_Count = NodeCount + 1

        Catch ex As Exception
            ' On any error the table from before the call is restored. PLC_Count is assigned only
            ' after the loop, so it also keeps the value it had before this call.
            PLC_Logic_Data = OldLogic
            ' More than 800 rows overruns the array and lands here. The row count is then past the
            ' last index, which is how an over-long program is told apart from other errors.
            If NodeCount >= 800 Then
                MsgBox("More than 800", MsgBoxStyle.OkOnly)
            Else
                ' Any other error shows the exception text. The previous table is already back in
                ' place at this point.
                MsgBox(ex.ToString, MsgBoxStyle.OkOnly)
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Encodes the ladder and lists the resulting table in ListBox1 without setting any transfer
    ''' request.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        WriteValue()


        Label2.Text = tempStr

        ListBox1.Items.Clear()


        ' Lists every byte of every row, 16 lines per row under a row header.
        If PLC_Count > 0 Then
            Dim i As Integer
            Dim j As Integer
            For i = 0 To PLC_Count - 1
                ' Rows are numbered from 1 in the header, matching the sequence number stored in
                ' bytes 0 and 1.
                ListBox1.Items.Add("----" & i + 1 & "-----")
                For j = 0 To 15
                    ' Each line shows a byte value and then its column. A closing row shows 9----3
                    ' for byte 3.
                    ListBox1.Items.Add(PLC_Logic_Data(i, j) & "----" & j)

                Next
            Next
        End If

    End Sub

    Private Sub ToolStripButton22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSBCounter.Click
        ' ShowDialog blocks until the counter dialog is closed. Close is then called on the same
        ' default instance.
        Frm_PLC_Counter.ShowDialog()
        Frm_PLC_Counter.Close()
    End Sub

    Private Sub ToolStripButton23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSBTimer.Click
        ' Same pattern as the counter button, for the timer settings.
        Frm_PLC_Timer.ShowDialog()
        Frm_PLC_Timer.Close()
    End Sub

    ''' <summary>
    ''' Sets WorkNum and the WritePLC request before encoding. If WriteValue fails, PLC_Logic_Data
    ''' holds the previous table again while the request stays set.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' The work number and write request are set in the same handler that rebuilds the rows.
        WorkNum = 15
        ComCmd.WritePLC = True
        WriteValue()


        Label2.Text = tempStr

        ListBox1.Items.Clear()


        If PLC_Count > 0 Then
            Dim i As Integer
            Dim j As Integer
            For i = 0 To PLC_Count - 1
                ' Same listing as Button1_Click, with a shorter separator in each byte line.
                ListBox1.Items.Add("----" & i + 1 & "----")
                For j = 0 To 15
                    ListBox1.Items.Add(PLC_Logic_Data(i, j) & "---" & j)

                Next
            Next
        End If
    End Sub

    Private Sub TSBFun_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSBFun.Click
        ' Shows the function dialog modally. Unlike the counter and timer buttons, no Close
        ' follows.
        Frm_PLC_Function.ShowDialog()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Only the work number and read request are set here. No rows are encoded.
        WorkNum = 16
        ComCmd.ReadPLC = True

    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSBDebug.Click

        ' All usage marks are cleared first. WriteValue then marks again what the current ladder
        ' uses.
        For i As Integer = 0 To PLC_Debug_Use_Flag.Length - 1
            PLC_Debug_Use_Flag(i) = False
        Next

        For i As Integer = 0 To PLC_Debug_Use_Counter.Length - 1
            PLC_Debug_Use_Counter(i) = False
        Next

        For i As Integer = 0 To PLC_Debug_Use_Timer.Length - 1
            PLC_Debug_Use_Timer(i) = False
        Next

        ' The variable marks are cleared too. The Select in WriteValue sets only flag, counter and
        ' timer marks.
        For i As Integer = 0 To PLC_Debug_Use_Variable.Length - 1
            PLC_Debug_Use_Variable(i) = False
        Next

        ' WriteValue has to run after the clearing loops and before Show, so Frm_PLC_Test opens
        ' with the usage marks just set from the current ladder.
        WriteValue()
        ' Show is modeless, so the editor stays usable while the test form is open.
        ' Frm_PLC_FormClosed closes the test form when the editor closes.
        Frm_PLC_Test.Show()
    End Sub

    Private Sub TSBOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSBOpen.Click
        ' Loads a .plc file of delimited numbers, 16 per row, and draws the ladder from it. This
        ' handler does not assign PLC_Logic_Data. The loaded rows go only to DrawLadder.
        Dim dlg As New OpenFileDialog
        Dim strValue As String = ""
        Dim countInternal As UInt16 = 0
        Dim countExternal As UInt16 = 0
        Dim StrValue1 As String = ""
        Dim fnum As Integer
        Try

            dlg.Filter = "PLC(*.plc)|*.plc"

            ' ShowDialog(Me) makes the editor the owner of the file dialog. If it is cancelled,
            ' nothing is opened and only the Finally runs.
            If dlg.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                Dim path As String = dlg.FileName

                ' FreeFile returns an unused file number for the FileOpen, Input and FileClose
                ' calls that follow.
                fnum = FreeFile()
                FileOpen(fnum, path, OpenMode.Input)

                Dim PLCPanelList As New List(Of Byte)

                ' Each value read is converted to one Byte, so a value above 255 raises an error.
                ' Any error ends the load silently.
                Do While Not (EOF(fnum))
                    ' Input reads the next comma- or line-separated field as text. Val turns it
                    ' into a number before it is stored as a Byte.
                    Input(fnum, StrValue1)
                    PLCPanelList.Add((Val(StrValue1)))
                Loop

                '调整为2维数组
                Dim tempData As Byte(,) = New Byte(PLCPanelList.Count \ 16 - 1, 15) {}
                ' The row count is the number of values divided by 16, rounded down, so values
                ' after the last full row are dropped. For example, 35 values give 2 rows and the
                ' last 3 are ignored.
                For countInternal = 0 To tempData.GetLength(0) - 1
                    For countExternal = 0 To 15
                        ' Values are taken row by row, so row 2, column 3 reads list item 2 * 16 +
                        ' 3 = 35.
                        tempData(countInternal, countExternal) = PLCPanelList(countInternal * 16 + countExternal)
                    Next
                Next

                ' The row count is passed along so DrawLadder reads only the rows loaded.
                DrawLadder(tempData, tempData.GetLength(0))
            End If
        Catch ex As Exception

        Finally
            ' The file is closed whether the load succeeded, failed or was cancelled.
            FileClose(fnum)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the toolbar tooltips from Define.InitValue(1). Both branches set the same buttons:
    ''' condition and output blocks, new label and variable, open, timer, counter, function and
    ''' debug.
    ''' </summary>
    Private Sub Linguister()
        ' 0 selects simplified Chinese and 2 traditional Chinese. Any other value keeps the
        ' tooltips from the resource file.
        If Define.InitValue(1) = 0 Then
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

        ElseIf Define.InitValue(1) = 2 Then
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

    Private Sub FLPMain_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles FLPMain.MouseEnter
        ' Focusing the panel on hover lets it take mouse-wheel input.
        FLPMain.Focus()
    End Sub
End Class
