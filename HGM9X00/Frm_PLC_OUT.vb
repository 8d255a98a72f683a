''' <summary>
''' A dialog that edits the action side of the PLC_OUT_Node placed in EditNode. Load translates
''' every caption by Define.InitValue(1): 0 gives simplified Chinese, 2 gives traditional Chinese,
''' and any other value gives English. It then fills the action-type list and builds four alarm
''' sub-menus from PLCAlarmStr groups 0 to 3. Picking an action type swaps between a numbered
''' spinner and an alarm picker fed by those menus. OK writes the type and chosen slot back into the
''' node and its top label before closing, and Cancel closes without touching the node.
''' </summary>
Public Class Frm_PLC_OUT
   
    ''' <summary>
    ''' Must be assigned before the form is shown, because Load reads OUTType from it straight away.
    ''' OK then writes the edited values into this same object.
    ''' </summary>
    Public EditNode As PLC_OUT_Node
    Private Sub Frm_PLC_OUT_Load(sender As Object, e As EventArgs) Handles Me.Load
        Cbo_ActionType.Items.Clear()
        If Define.InitValue(1) = 0 Then
            Cbo_ActionType.Items.AddRange(PLC_Define.Str_OUTType_C)
            Me.Text = "结果"
            Lbl_ConditionType.Text = "结果类型"
            Lbl_Value1.Text = "报警"
            Btn_OK.Text = "确定"
            Btn_Cancel.Text = "取消"

            TSPShutdown.Text = "停机报警"
            TSPTripAndShowndown.Text = "跳闸停机"
            TSPTrip.Text = "跳闸报警"
            TSPWarn.Text = "警告报警"

        ElseIf Define.InitValue(1) = 2 Then
            Cbo_ActionType.Items.AddRange(PLC_Define.Str_OUTType_TW)
            Me.Text = "結果"
            Lbl_ConditionType.Text = "結果類型"
            Lbl_Value1.Text = "報警"
            Btn_OK.Text = "確定"
            Btn_Cancel.Text = "取消"

            TSPShutdown.Text = "停機報警"
            TSPTripAndShowndown.Text = "跳閘停機"
            TSPTrip.Text = "跳閘報警"
            TSPWarn.Text = "警告報警"

        Else

            Cbo_ActionType.Items.AddRange(PLC_Define.Str_OUTType_E)
            Me.Text = "Action"
            Lbl_ConditionType.Text = "Action type"
            Lbl_Value1.Text = "Value"
            Btn_OK.Text = "OK"
            Btn_Cancel.Text = "Cancel"

            TSPShutdown.Text = "Shutdown"
            TSPTripAndShowndown.Text = "Trip and Stop"
            TSPTrip.Text = "Trip"
            TSPWarn.Text = "Warn"

        End If
        ' The list was just cleared, so SelectedIndex is -1 here. Assigning it raises
        ' SelectedIndexChanged, which configures the panels and spinner from EditNode. An OUTType
        ' beyond the last list entry raises an exception at this point.
        Cbo_ActionType.SelectedIndex = EditNode.OUTType

        Dim TSPlist As New List(Of ToolStripMenuItem)
        Dim TSPItem As ToolStripMenuItem
        ' Builds the group 0 alarm sub-menu, leaving out entries whose text marks them as
        ' reserved. Each item keeps the alarm key in Tag, so a click yields both the text and the
        ' key.
        For Each Alarm As PLC_Define.AlarmItem In PLC_Define.PLCAlarmStr(0)
            If Not Alarm.Value.Contains("Reserved") And Not Alarm.Value.Contains("保留") Then
                TSPItem = New ToolStripMenuItem(Alarm.Value)
                TSPItem.Tag = Alarm.Key
                TSPlist.Add(TSPItem)
            End If

        Next
        ' Clearing first keeps the sub-menu from holding duplicate entries if Load runs again.
        TSPShutdown.DropDownItems.Clear()
        TSPShutdown.DropDownItems.AddRange(TSPlist.ToArray)

        Dim TSPTripAndShowndown_List As New List(Of ToolStripMenuItem)
        Dim TSPTripAndShowndown_Item As ToolStripMenuItem
        ' Same construction for alarm group 1.
        For Each Alarm As PLC_Define.AlarmItem In PLC_Define.PLCAlarmStr(1)
            If Not Alarm.Value.Contains("Reserved") And Not Alarm.Value.Contains("保留") Then
                TSPTripAndShowndown_Item = New ToolStripMenuItem(Alarm.Value)
                TSPTripAndShowndown_Item.Tag = Alarm.Key
                TSPTripAndShowndown_List.Add(TSPTripAndShowndown_Item)
            End If

        Next
        TSPTripAndShowndown.DropDownItems.Clear()
        TSPTripAndShowndown.DropDownItems.AddRange(TSPTripAndShowndown_List.ToArray)


        Dim TSPTrip_list As New List(Of ToolStripMenuItem)
        Dim TSPTrip_Item As ToolStripMenuItem
        ' Same construction for alarm group 2.
        For Each Alarm As PLC_Define.AlarmItem In PLC_Define.PLCAlarmStr(2)
            If Not Alarm.Value.Contains("Reserved") And Not Alarm.Value.Contains("保留") Then
                TSPTrip_Item = New ToolStripMenuItem(Alarm.Value)
                TSPTrip_Item.Tag = Alarm.Key
                TSPTrip_list.Add(TSPTrip_Item)
            End If

        Next
        TSPTrip.DropDownItems.Clear()
        TSPTrip.DropDownItems.AddRange(TSPTrip_list.ToArray)

        Dim TSPWarn_List As New List(Of ToolStripMenuItem)
        Dim TSPWarn_Item As ToolStripMenuItem
        ' Same construction for alarm group 3.
        For Each Alarm As PLC_Define.AlarmItem In PLC_Define.PLCAlarmStr(3)
            If Not Alarm.Value.Contains("Reserved") And Not Alarm.Value.Contains("保留") Then
                TSPWarn_Item = New ToolStripMenuItem(Alarm.Value)
                TSPWarn_Item.Tag = Alarm.Key
                TSPWarn_List.Add(TSPWarn_Item)
            End If

        Next
        TSPWarn.DropDownItems.Clear()
        TSPWarn.DropDownItems.AddRange(TSPWarn_List.ToArray)
    End Sub

    Private Sub Cbo_ActionType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cbo_ActionType.SelectedIndexChanged
        ' Indexes 0 to 3 are flag actions with 40 slots, 4 to 6 are counter actions with 20 slots,
        ' 7 is a timer, 8 is a function, and 9 resets an alarm. Btn_OK_Click relies on this same
        ' numbering.
        Select Case Cbo_ActionType.SelectedIndex
            Case 0
                Pic1.Image = My.Resources.SetFlag
                ' Minimum and Maximum are set before Value, because NumericUpDown raises an
                ' exception for a value outside its current range.
                Nud_Counter.Minimum = 1
                Nud_Counter.Maximum = 40
                Pnl_Counter.Visible = True
                Panel2.Visible = False
                If Define.InitValue(1) = 0 Then
                    Lbl_Counter.Text = "标志"
                ElseIf Define.InitValue(1) = 2 Then
                    Lbl_Counter.Text = "標誌"
                Else
                    Lbl_Counter.Text = "Flag#"
                End If

                ' Stored indexes are zero-based and the spinner shows them one-based. For example,
                ' FlagValue 0 shows as 1 and FlagValue 39 shows as 40, the top of the 1 to 40
                ' range.
                Nud_Counter.Value = EditNode.FlagValue + 1
            Case 1
                Pic1.Image = My.Resources.ResetFlag
                Nud_Counter.Minimum = 1
                Nud_Counter.Maximum = 40
                Pnl_Counter.Visible = True
                Panel2.Visible = False

                If Define.InitValue(1) = 0 Then
                    Lbl_Counter.Text = "标志"
                ElseIf Define.InitValue(1) = 2 Then
                    Lbl_Counter.Text = "標誌"
                Else
                    Lbl_Counter.Text = "Flag#"
                End If

                Nud_Counter.Value = EditNode.FlagValue + 1
            Case 2
                Pic1.Image = My.Resources.ToggleFlag
                Nud_Counter.Minimum = 1
                Nud_Counter.Maximum = 40
                Pnl_Counter.Visible = True
                Panel2.Visible = False
                If Define.InitValue(1) = 0 Then
                    Lbl_Counter.Text = "标志"
                ElseIf Define.InitValue(1) = 2 Then
                    Lbl_Counter.Text = "標誌"
                Else
                    Lbl_Counter.Text = "Flag#"
                End If
                Nud_Counter.Value = EditNode.FlagValue + 1
            Case 3
                Pic1.Image = My.Resources.DriveFlag
                Nud_Counter.Minimum = 1
                Nud_Counter.Maximum = 40
                Pnl_Counter.Visible = True
                Panel2.Visible = False
                If Define.InitValue(1) = 0 Then
                    Lbl_Counter.Text = "标志"
                ElseIf Define.InitValue(1) = 2 Then
                    Lbl_Counter.Text = "標誌"
                Else
                    Lbl_Counter.Text = "Flag#"
                End If
                Nud_Counter.Value = EditNode.FlagValue + 1
            Case 4
                Pic1.Image = My.Resources.IncrementCounter
                Nud_Counter.Minimum = 1
                ' Counters, timers and functions allow only 20 slots, so a stored value above 19
                ' would fall outside the spinner's range.
                Nud_Counter.Maximum = 20
                Pnl_Counter.Visible = True
                Panel2.Visible = False
                If Define.InitValue(1) = 0 Then
                    Lbl_Counter.Text = "计数器"
                ElseIf Define.InitValue(1) = 2 Then
                    Lbl_Counter.Text = "計數器"
                Else
                    Lbl_Counter.Text = "Counter#"
                End If
                ' Shares the counter conversion with cases 5 and 6. For example, CounterValue 7
                ' shows as 8.
                Nud_Counter.Value = EditNode.CounterValue + 1
            Case 5
                Pic1.Image = My.Resources.DecrementCounter
                Nud_Counter.Minimum = 1
                Nud_Counter.Maximum = 20
                Pnl_Counter.Visible = True
                Panel2.Visible = False

                If Define.InitValue(1) = 0 Then
                    Lbl_Counter.Text = "计数器"
                ElseIf Define.InitValue(1) = 2 Then
                    Lbl_Counter.Text = "計數器"
                Else
                    Lbl_Counter.Text = "Counter#"
                End If
                Nud_Counter.Value = EditNode.CounterValue + 1
            Case 6
                Pic1.Image = My.Resources.ResetCounter
                Nud_Counter.Minimum = 1
                Nud_Counter.Maximum = 20
                Pnl_Counter.Visible = True
                Panel2.Visible = False
                If Define.InitValue(1) = 0 Then
                    Lbl_Counter.Text = "计数器"
                ElseIf Define.InitValue(1) = 2 Then
                    Lbl_Counter.Text = "計數器"
                Else
                    Lbl_Counter.Text = "Counter#"
                End If
                Nud_Counter.Value = EditNode.CounterValue + 1
            Case 7
                Pic1.Image = My.Resources.Delay
                Nud_Counter.Minimum = 1
                Nud_Counter.Maximum = 20
                Pnl_Counter.Visible = True
                Panel2.Visible = False
                If Define.InitValue(1) = 0 Then
                    Lbl_Counter.Text = "定时器"
                ElseIf Define.InitValue(1) = 2 Then
                    Lbl_Counter.Text = "定時器"
                Else
                    Lbl_Counter.Text = "Timer#"
                End If
                ' Timer slots use the same +1 display offset as flags and counters.
                Nud_Counter.Value = EditNode.TimerValue + 1
            Case 8
                Pic1.Image = My.Resources.TriggerFunction
                Nud_Counter.Minimum = 1
                Nud_Counter.Maximum = 20
                Pnl_Counter.Visible = True
                Panel2.Visible = False
                If Define.InitValue(1) = 0 Then
                    Lbl_Counter.Text = "功能函数"
                ElseIf Define.InitValue(1) = 2 Then
                    Lbl_Counter.Text = "功能函數"
                Else
                    Lbl_Counter.Text = "Function#"
                End If
                Nud_Counter.Value = EditNode.FunValue + 1
            Case 9
                Pic1.Image = My.Resources.ResetAlarm
                ' Case 9 uses the alarm picker, so the numeric panel is hidden instead of being
                ' given a range.
                Pnl_Counter.Visible = False
                Panel2.Visible = True
                ' The text is only for display. Tag holds the raw alarm key, which Btn_OK_Click
                ' reads back.
                cboAlarm.Text = PLC_Define.GetAlarmValue(EditNode.AlarmValue)
                cboAlarm.Tag = EditNode.AlarmValue
        End Select
    End Sub

    Private Sub Btn_OK_Click(sender As Object, e As EventArgs) Handles Btn_OK.Click
        ' The type is saved whatever it is. Only the field that belongs to the chosen type is
        ' overwritten below, so the other value fields keep their earlier contents.
        EditNode.OUTType = CByte(Cbo_ActionType.SelectedIndex)
        Select Case Cbo_ActionType.SelectedIndex
            Case 0 To 3
                ' Converts back to zero-based. For example, spinner value 5 stores FlagValue 4 and
                ' sets the label to the caption followed by " 5".
                EditNode.FlagValue = Nud_Counter.Value - 1
                EditNode.LblTop.Text = Lbl_Counter.Text & " " & Nud_Counter.Value
            Case 4 To 6
                EditNode.CounterValue = Nud_Counter.Value - 1
                EditNode.LblTop.Text = Lbl_Counter.Text & " " & Nud_Counter.Value
            Case 7
                EditNode.TimerValue = Nud_Counter.Value - 1
                EditNode.LblTop.Text = Lbl_Counter.Text & " " & Nud_Counter.Value
            Case 8
                EditNode.FunValue = Nud_Counter.Value - 1
                EditNode.LblTop.Text = Lbl_Counter.Text & " " & Nud_Counter.Value
            Case 9
                ' Tag holds either the key loaded from EditNode or one copied from a clicked menu
                ' item. It passes through Integer into UShort, so a key outside 0 to 65535 raises
                ' an overflow.
                EditNode.AlarmValue = CUShort(CInt(cboAlarm.Tag))
                ' For alarms the node label shows the alarm text itself, not a caption with a
                ' number.
                EditNode.LblTop.Text = cboAlarm.Text
        End Select
        ' Setting DialogResult closes the modal dialog and reports success to the caller.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub Btn_Cancel_Click(sender As Object, e As EventArgs) Handles Btn_Cancel.Click
        ' All writes to EditNode happen in Btn_OK_Click, so cancelling leaves the node exactly as
        ' it was passed in.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub cboAlarm_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cboAlarm.KeyPress
        ' Discards every keystroke, so the alarm can be chosen only through the context menu. This
        ' keeps cboAlarm's Text and Tag matching each other.
        e.Handled = True
    End Sub

    Private Sub cboAlarm_MouseClick(sender As Object, e As MouseEventArgs) Handles cboAlarm.MouseClick

        ' Opens the alarm menu near the combo box. The position is the form's location plus the
        ' click's X offset and the combo box's bottom edge, plus fixed offsets.
        ContextMenuStrip1.Show(Me.Location.X + e.X + 50, Me.Location.Y + cboAlarm.Top + cboAlarm.Height + 62)

    End Sub

    ''' <summary>
    ''' Each of the four group handlers copies the clicked item's text and key into cboAlarm, where
    ''' Btn_OK_Click reads the key from Tag.
    ''' </summary>
    Private Sub TSPShutdown_DropDownItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles TSPShutdown.DropDownItemClicked
        cboAlarm.Text = e.ClickedItem.Text
        cboAlarm.Tag = e.ClickedItem.Tag
    End Sub

    Private Sub TSPTripAndShowndown_DropDownItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles TSPTripAndShowndown.DropDownItemClicked
        ' Same copy for trip-and-shutdown alarms.
        cboAlarm.Text = e.ClickedItem.Text
        cboAlarm.Tag = e.ClickedItem.Tag

    End Sub

    Private Sub TSPTrip_DropDownItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles TSPTrip.DropDownItemClicked
        ' Same copy for trip alarms.
        cboAlarm.Text = e.ClickedItem.Text
        cboAlarm.Tag = e.ClickedItem.Tag
    End Sub

    Private Sub TSPWarn_DropDownItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles TSPWarn.DropDownItemClicked
        ' Same copy for warning alarms.
        cboAlarm.Text = e.ClickedItem.Text
        cboAlarm.Tag = e.ClickedItem.Tag
    End Sub
End Class
