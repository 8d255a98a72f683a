' A dialog that edits one output action node of a PLC program held in EditNode. On load it sets
' captions for the current language, fills the action-type list and builds four alarm drop-down
' menus from alarm groups 0 to 3 of PLCAlarmStr. Choosing an action type swaps the picture, the
' number range and the label, and reloads the spinner from the node's stored zero-based index plus
' one. OK writes the choice back into the node and its top label; Cancel only closes. EditNode
' must be assigned before the form loads, because Load and the selection handler both read it.
Imports NorleNix

Public Class Frm_PLC_OUT
   
    ''' <summary>
    ''' Node being edited. It is read when the form loads and on every type change, and written only
    ''' by Btn_OK_Click, so the caller sees changes only after OK.
    ''' </summary>
    Public EditNode As PLC_OUT_Node

    Private Sub Frm_PLC_OUT_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Cbo_ActionType.Items.Clear()

        ' Only CN and TW get their own branches; any other language value falls through to the
        ' English captions and list.
        If Common.Language = Common._Language.CN Then
            Me.Cbo_ActionType.Items.AddRange(PLC_Define.Str_OUTType_C)
            Me.Text = "结果"
            Lbl_ConditionType.Text = "结果类型"
            Lbl_Value1.Text = "报警"
            Btn_OK.Text = "确定"
            Btn_Cancel.Text = "取消"

            TSPShutdown.Text = "停机报警"
            TSPTripAndShowndown.Text = "跳闸停机"
            TSPTrip.Text = "跳闸报警"
            TSPWarn.Text = "警告报警"
        ElseIf Common.Language = Common._Language.TW Then
            Me.Cbo_ActionType.Items.AddRange(PLC_Define.Str_OUTType_TW)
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
            Me.Cbo_ActionType.Items.AddRange(PLC_Define.Str_OUTType_E)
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

        ' The list was cleared and refilled above, so SelectedIndex starts at -1 and this
        ' assignment raises SelectedIndexChanged, which sets up the panels for the stored type.
        ' OUTType must be a valid index into the list just added, or the combo throws.
        Cbo_ActionType.SelectedIndex = EditNode.OUTType


        Dim Shutdown As New List(Of ToolStripMenuItem)
        ' Builds the menu for alarm group 0, skipping entries whose text contains "Reserved" or
        ' "保留". Each menu item shows the alarm text and carries its Key in Tag; that key later
        ' becomes cboAlarm.Tag and then EditNode.AlarmValue.
        For Each item As PLC_Define.AlarmItem In PLC_Define.PLCAlarmStr(0)
            If Not item.Value.Contains("Reserved") And Not item.Value.Contains("保留") Then
                Dim mTSPM As New ToolStripMenuItem(item.Value)
                mTSPM.Tag = item.Key
                Shutdown.Add(mTSPM)
            End If
        Next
        ' Clearing first replaces any items already in the submenu, so reloading never adds
        ' duplicates.
        TSPShutdown.DropDownItems.Clear()
        TSPShutdown.DropDownItems.AddRange(Shutdown.ToArray)

        Dim TripAndSound As New List(Of ToolStripMenuItem)
        For Each item As PLC_Define.AlarmItem In PLC_Define.PLCAlarmStr(1)
            If Not item.Value.Contains("Reserved") And Not item.Value.Contains("保留") Then
                Dim mTSPM As New ToolStripMenuItem(item.Value)
                mTSPM.Tag = item.Key
                TripAndSound.Add(mTSPM)
            End If
        Next
        TSPTripAndShowndown.DropDownItems.Clear()
        TSPTripAndShowndown.DropDownItems.AddRange(TripAndSound.ToArray)

        Dim TripOnly As New List(Of ToolStripMenuItem)
        For Each item As PLC_Define.AlarmItem In PLC_Define.PLCAlarmStr(2)
            If Not item.Value.Contains("Reserved") And Not item.Value.Contains("保留") Then
                Dim mTSPM As New ToolStripMenuItem(item.Value)
                mTSPM.Tag = item.Key
                TripOnly.Add(mTSPM)
            End If
        Next
        TSPTrip.DropDownItems.Clear()
        TSPTrip.DropDownItems.AddRange(TripOnly.ToArray)

        Dim Warning As New List(Of ToolStripMenuItem)
        For Each item As PLC_Define.AlarmItem In PLC_Define.PLCAlarmStr(3)
            If Not item.Value.Contains("Reserved") And Not item.Value.Contains("保留") Then
                Dim mTSPM As New ToolStripMenuItem(item.Value)
                mTSPM.Tag = item.Key
                Warning.Add(mTSPM)
            End If
        Next
        TSPWarn.DropDownItems.Clear()
        TSPWarn.DropDownItems.AddRange(Warning.ToArray)


    End Sub

    Private Sub Cbo_ActionType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbo_ActionType.SelectedIndexChanged
        ' Index 0-3 are flag actions with range 1..40, 4-6 counters and 7 timers with 1..20, 8
        ' functions with 1..20, and 9 alarms, which use a separate panel. Each case sets Minimum
        ' and Maximum before Value so the new value is checked against the new range. Every switch
        ' reloads the spinner from EditNode, so unsaved spinner changes are lost when the type
        ' changes.
        Select Case Cbo_ActionType.SelectedIndex
            Case 0 'Set Flag
                Pic1.Image = My.Resources.SetFlag
                ' Flags are shown one-based, so the stored FlagValue must be 0..39; the spinner
                ' throws if the value it is given is outside 1..40.
                Nud_Counter.Minimum = 1
                Nud_Counter.Maximum = 40
                Pnl_Counter.Visible = True
                Panel2.Visible = False
                If Common.Language = Common._Language.CN Then
                    Lbl_Counter.Text = "标志"
                ElseIf Common.Language = Common._Language.TW Then
                    Lbl_Counter.Text = "標誌"
                Else
                    Lbl_Counter.Text = "Flag#"
                End If

                ' Stored indexes are zero-based and shown one-based: FlagValue 5 shows as 6.
                Nud_Counter.Value = EditNode.FlagValue + 1

            Case 1 'Reset Flag
                Pic1.Image = My.Resources.ResetFlag
                Nud_Counter.Minimum = 1
                Nud_Counter.Maximum = 40
                Pnl_Counter.Visible = True
                Panel2.Visible = False
                If Common.Language = Common._Language.CN Then
                    Lbl_Counter.Text = "标志"
                ElseIf Common.Language = Common._Language.TW Then
                    Lbl_Counter.Text = "標誌"
                Else
                    Lbl_Counter.Text = "Flag#"
                End If
                Nud_Counter.Value = EditNode.FlagValue + 1

            Case 2 'Toggle Flag
                Pic1.Image = My.Resources.ToggleFlag
                Nud_Counter.Minimum = 1
                Nud_Counter.Maximum = 40
                Pnl_Counter.Visible = True
                Panel2.Visible = False
                If Common.Language = Common._Language.CN Then
                    Lbl_Counter.Text = "标志"
                ElseIf Common.Language = Common._Language.TW Then
                    Lbl_Counter.Text = "標誌"
                Else
                    Lbl_Counter.Text = "Flag#"
                End If
                Nud_Counter.Value = EditNode.FlagValue + 1

            Case 3 'Drive flag
                Pic1.Image = My.Resources.DriveFlag
                Nud_Counter.Minimum = 1
                Nud_Counter.Maximum = 40
                Pnl_Counter.Visible = True
                Panel2.Visible = False
                If Common.Language = Common._Language.CN Then
                    Lbl_Counter.Text = "标志"
                ElseIf Common.Language = Common._Language.TW Then
                    Lbl_Counter.Text = "標誌"
                Else
                    Lbl_Counter.Text = "Flag#"
                End If
                Nud_Counter.Value = EditNode.FlagValue + 1

            Case 4 'Increment counter
                Pic1.Image = My.Resources.IncrementCounter
                Nud_Counter.Minimum = 1
                ' Counters allow 1..20, so CounterValue must lie in 0..19 when this case loads it.
                Nud_Counter.Maximum = 20
                Pnl_Counter.Visible = True
                Panel2.Visible = False
                If Common.Language = Common._Language.CN Then
                    Lbl_Counter.Text = "计数器"
                ElseIf Common.Language = Common._Language.TW Then
                    Lbl_Counter.Text = "計數器"
                Else
                    Lbl_Counter.Text = "Counter#"
                End If
                Nud_Counter.Value = EditNode.CounterValue + 1

            Case 5 'Decrement counter
                Pic1.Image = My.Resources.DecrementCounter
                Nud_Counter.Minimum = 1
                Nud_Counter.Maximum = 20
                Pnl_Counter.Visible = True
                Panel2.Visible = False
                If Common.Language = Common._Language.CN Then
                    Lbl_Counter.Text = "计数器"
                ElseIf Common.Language = Common._Language.TW Then
                    Lbl_Counter.Text = "計數器"
                Else
                    Lbl_Counter.Text = "Counter#"
                End If
                Nud_Counter.Value = EditNode.CounterValue + 1

            Case 6 'Reset Counter
                Pic1.Image = My.Resources.ResetCounter
                Nud_Counter.Minimum = 1
                Nud_Counter.Maximum = 20
                Pnl_Counter.Visible = True
                Panel2.Visible = False
                If Common.Language = Common._Language.CN Then
                    Lbl_Counter.Text = "计数器"
                ElseIf Common.Language = Common._Language.TW Then
                    Lbl_Counter.Text = "計數器"
                Else
                    Lbl_Counter.Text = "Counter#"
                End If
                Nud_Counter.Value = EditNode.CounterValue + 1

            ' Timer indexes use the same 1..20 display range, taken from TimerValue.
            Case 7 'Start Delay
                Pic1.Image = My.Resources.Delay
                Nud_Counter.Minimum = 1
                Nud_Counter.Maximum = 20
                Pnl_Counter.Visible = True
                Panel2.Visible = False
                If Common.Language = Common._Language.CN Then
                    Lbl_Counter.Text = "定时器"
                ElseIf Common.Language = Common._Language.TW Then
                    Lbl_Counter.Text = "定時器"
                Else
                    Lbl_Counter.Text = "Timer#"
                End If
                Nud_Counter.Value = EditNode.TimerValue + 1

            ' Function index, shown one-based from FunValue, range 1..20.
            Case 8
                Pic1.Image = My.Resources.TriggerFunction
                Nud_Counter.Minimum = 1
                Nud_Counter.Maximum = 20
                Pnl_Counter.Visible = True
                Panel2.Visible = False
                If Common.Language = Common._Language.CN Then
                    Lbl_Counter.Text = "功能函数"
                ElseIf Common.Language = Common._Language.TW Then
                    Lbl_Counter.Text = "功能函數"
                Else
                    Lbl_Counter.Text = "Function#"
                End If
                Nud_Counter.Value = EditNode.FunValue + 1
            ' Alarm action: the spinner panel is hidden and the alarm panel shown. The text comes
            ' from the stored key, and Tag keeps that key, so OK saves it unchanged if the user
            ' picks nothing new from the menu.
            Case 9
                Pic1.Image = My.Resources.ResetAlarm
                Pnl_Counter.Visible = False
                Panel2.Visible = True
                cboAlarm.Text = PLC_Define.GetAlarmValue(EditNode.AlarmValue)
                cboAlarm.Tag = EditNode.AlarmValue
        End Select
    End Sub

    Private Sub Btn_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_OK.Click
        ' The type is always saved, and then only the field that matches it is written; the node's
        ' other stored values are left as they were.
        EditNode.OUTType = Cbo_ActionType.SelectedIndex
        Select Case Cbo_ActionType.SelectedIndex
            ' Converts back to zero-based: spinner 6 stores FlagValue 5, and the top label reads
            ' "Flag# 6" (or the CN or TW label text).
            Case 0 To 3  'Set Flag
                EditNode.FlagValue = Nud_Counter.Value - 1
                EditNode.LblTop.Text = Lbl_Counter.Text & " " & Nud_Counter.Value
            Case 4 To 6 'Increment counter
                EditNode.CounterValue = Nud_Counter.Value - 1
                EditNode.LblTop.Text = Lbl_Counter.Text & " " & Nud_Counter.Value

            Case 7 'Start Delay
                EditNode.TimerValue = Nud_Counter.Value - 1
                EditNode.LblTop.Text = Lbl_Counter.Text & " " & Nud_Counter.Value

            Case 8
                EditNode.FunValue = Nud_Counter.Value - 1
                EditNode.LblTop.Text = Lbl_Counter.Text & " " & Nud_Counter.Value

            Case 9
                ' Tag holds either the key loaded from the node or the Key of the last menu item
                ' clicked, so the saved value is always an alarm key and not display text.
                EditNode.AlarmValue = CInt(cboAlarm.Tag)
                ' The top label shows the alarm text looked up from the key, not a number.
                EditNode.LblTop.Text = PLC_Define.GetAlarmValue(EditNode.AlarmValue)
        End Select
        ' Setting DialogResult closes a dialog shown with ShowDialog and tells the caller to keep
        ' the edits already written to EditNode.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub Btn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Cancel.Click
        ' Nothing is written to EditNode here, so the node keeps the values it had before the
        ' dialog opened.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub


    Private Sub cboAlarm_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboAlarm.KeyPress
        e.Handled = False
    End Sub

    Private Sub cboAlarm_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cboAlarm.MouseClick
        ' Clicking the alarm box opens the alarm menu instead of a normal list. The position is
        ' worked out from the form's location plus the click X and the combo's bottom edge, with
        ' fixed offsets.
        ContextMenuStrip1.Show(Me.Location.X + e.X + 50, Me.Location.Y + cboAlarm.Top + cboAlarm.Height + 62)
    End Sub

 
    ''' <summary>
    ''' Each of the four menu handlers copies the clicked item's text for display and its key into
    ''' Tag, which is what OK saves.
    ''' </summary>
    Private Sub TSPShutdown_DropDownItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles TSPShutdown.DropDownItemClicked
        cboAlarm.Text = e.ClickedItem.Text
        cboAlarm.Tag = e.ClickedItem.Tag
    End Sub

    ''' <summary>
    ''' Same as the shutdown handler, for the menu built from alarm group 1.
    ''' </summary>
    Private Sub TSPTripAndShowndown_DropDownItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles TSPTripAndShowndown.DropDownItemClicked
        cboAlarm.Text = e.ClickedItem.Text
        cboAlarm.Tag = e.ClickedItem.Tag
    End Sub

    ''' <summary>
    ''' Same as the shutdown handler, for the menu built from alarm group 2.
    ''' </summary>
    Private Sub TSPTrip_DropDownItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles TSPTrip.DropDownItemClicked
        cboAlarm.Text = e.ClickedItem.Text
        cboAlarm.Tag = e.ClickedItem.Tag
    End Sub

    ''' <summary>
    ''' Same as the shutdown handler, for the menu built from alarm group 3.
    ''' </summary>
    Private Sub TSPWarn_DropDownItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles TSPWarn.DropDownItemClicked
        cboAlarm.Text = e.ClickedItem.Text
        cboAlarm.Tag = e.ClickedItem.Tag
    End Sub
End Class
