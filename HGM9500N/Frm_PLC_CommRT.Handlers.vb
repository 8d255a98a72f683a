' Keeps per-row entry state for this PLC communication form in step with pairs of combo boxes.
' Each row has a type combo (type1/type2) that picks how its value is entered and a data combo
' (data1/data2) that holds it, and the two are matched by their position in those arrays. When a
' type2 combo changes, its data2 partner is rebuilt as a list or as a free-text box and refilled
' from LastSelect2. Edits in the data combos are written back into LastSelect1/LastSelect2 under
' the row's current mode. Key presses are limited to charSet plus Backspace, and the change
' handlers do nothing until IsLoad is True.
Imports NorleNix.My.Resources
Imports NorleNix.Edit
Imports NorleNix.Edit.EditValue


Partial Public Class Frm_PLC_CommRT
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Remembers, for each row, the last value chosen under each entry mode, so switching the type
    ''' combo away and back restores it. Fields start at zero, so an untouched row restores list
    ''' index 0, constant 0 or address 0.
    ''' </summary>
    Private Structure _LastSelect
        Dim VarXConstValue As UInt32
        Dim VarXIndex As Byte
        Dim VarXMeasureIndex As UInt16
        Dim VarXParameterAddress As UInt16
        Dim VarXCommRTIndex As UInt16
        Dim VarYConstValue As UInt32
        Dim VarYIndex As Byte
        Dim VarYMeasureIndex As UInt16
    End Structure
    ''' <summary>
    ''' Stores a data1 combo's value in LastSelect1 at the same row index, with the field picked by
    ''' the row's type1 mode. Modes 0, 2 and 4 keep the list index, while 1 and 3 keep the typed
    ''' number. Both events are handled so that list picks and typed text are each captured.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged, ComboBox8.SelectedIndexChanged, ComboBox12.SelectedIndexChanged, ComboBox16.SelectedIndexChanged, ComboBox20.SelectedIndexChanged, ComboBox24.SelectedIndexChanged, ComboBox28.SelectedIndexChanged, ComboBox32.SelectedIndexChanged, ComboBox36.SelectedIndexChanged, ComboBox40.SelectedIndexChanged, ComboBox65.SelectedIndexChanged, ComboBox67.SelectedIndexChanged, ComboBox69.SelectedIndexChanged, ComboBox71.SelectedIndexChanged, ComboBox73.SelectedIndexChanged, ComboBox75.SelectedIndexChanged, ComboBox77.SelectedIndexChanged, ComboBox78.SelectedIndexChanged, ComboBox79.SelectedIndexChanged, ComboBox80.SelectedIndexChanged, ComboBox1.TextChanged, ComboBox8.TextChanged, ComboBox12.TextChanged, ComboBox16.TextChanged, ComboBox20.TextChanged, ComboBox24.TextChanged, ComboBox28.TextChanged, ComboBox32.TextChanged, ComboBox36.TextChanged, ComboBox40.TextChanged, ComboBox65.TextChanged, ComboBox67.TextChanged, ComboBox69.TextChanged, ComboBox71.TextChanged, ComboBox73.TextChanged, ComboBox75.TextChanged, ComboBox77.TextChanged, ComboBox78.TextChanged, ComboBox79.TextChanged, ComboBox80.TextChanged

        ' Events raised while the form is still being filled are ignored, so default control
        ' states cannot overwrite the remembered values.
        If IsLoad = False Then Exit Sub

        Dim t As ComboBox = DirectCast(sender, ComboBox)
        Dim n As Integer

        ' The sender must be an entry of data1; otherwise IndexOf returns -1 and the array lookups
        ' below throw.
        n = Array.IndexOf(data1, t)
        Select Case type1(n).SelectedIndex
            Case 0
                ' SelectedIndex is -1 while the list is cleared or empty, and this guard keeps
                ' that passing state from replacing the remembered choice.
                If t.SelectedIndex >= 0 Then LastSelect1(n).VarXIndex = t.SelectedIndex
            Case 1
                ' Writing Text raises TextChanged again and re-enters this handler. The second
                ' pass sees "0" and stores 0, so an emptied box reads back as zero.
                If t.Text = "" Then t.Text = 0
                ' Val reads the leading number and gives 0 for non-numeric text. Anything above
                ' the UInt32 range is rewritten to the maximum, e.g. 5000000000 becomes
                ' 4294967295, so the conversion on the next line cannot overflow.
                If Val(t.Text) > System.UInt32.MaxValue Then t.Text = System.UInt32.MaxValue
                LastSelect1(n).VarXConstValue = Val(t.Text)

            Case 2
                If t.SelectedIndex >= 0 Then LastSelect1(n).VarXMeasureIndex = t.SelectedIndex
            Case 3
                If t.Text = "" Then t.Text = 0
                ' Parameter addresses are held as UInt16, so a typed 70000 is rewritten to 65535
                ' before it is stored.
                If Val(t.Text) > System.UInt16.MaxValue Then t.Text = System.UInt16.MaxValue
                LastSelect1(n).VarXParameterAddress = Val(t.Text)
            Case 4
                If t.SelectedIndex >= 0 Then LastSelect1(n).VarXCommRTIndex = t.SelectedIndex
        End Select



    End Sub

    Private Sub ComboBox1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox1.KeyPress, ComboBox8.KeyPress, ComboBox12.KeyPress, ComboBox16.KeyPress, ComboBox20.KeyPress, ComboBox24.KeyPress, ComboBox28.KeyPress, ComboBox32.KeyPress, ComboBox36.KeyPress, ComboBox40.KeyPress, ComboBox65.KeyPress, ComboBox67.KeyPress, ComboBox69.KeyPress, ComboBox71.KeyPress, ComboBox73.KeyPress, ComboBox75.KeyPress, ComboBox77.KeyPress, ComboBox78.KeyPress, ComboBox79.KeyPress, ComboBox80.KeyPress
        ' Keys outside charSet are swallowed, but Backspace is let through so typed numbers can
        ' still be erased. Pasted text does not pass through KeyPress, which is why the change
        ' handlers still clamp values.
        If charSet.IndexOf(e.KeyChar) = -1 And e.KeyChar.ToString <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the paired data2 combo whenever a type2 combo changes mode, then restores that
    ''' row's last remembered value for the new mode from LastSelect2.
    ''' </summary>
    Private Sub ComboBox4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox4.SelectedIndexChanged, ComboBox7.SelectedIndexChanged, ComboBox11.SelectedIndexChanged, ComboBox15.SelectedIndexChanged, ComboBox19.SelectedIndexChanged, ComboBox23.SelectedIndexChanged, ComboBox27.SelectedIndexChanged, ComboBox31.SelectedIndexChanged, ComboBox35.SelectedIndexChanged, ComboBox39.SelectedIndexChanged, ComboBox47.SelectedIndexChanged, _
ComboBox58.SelectedIndexChanged, ComboBox63.SelectedIndexChanged, ComboBox64.SelectedIndexChanged, ComboBox66.SelectedIndexChanged, ComboBox68.SelectedIndexChanged, ComboBox70.SelectedIndexChanged, ComboBox72.SelectedIndexChanged, ComboBox74.SelectedIndexChanged, ComboBox76.SelectedIndexChanged
        If IsLoad = False Then Exit Sub
        Dim t As ComboBox = DirectCast(sender, ComboBox)
        Dim n As Integer
        n = Array.IndexOf(type2, t)
        Select Case t.SelectedIndex
            Case 0
                ' Clearing and refilling the list raise data2's change events. Because type2
                ' already shows the new mode, the data2 handler stores into the new mode's field,
                ' and its SelectedIndex guards stop the cleared state from being saved.
                data2(n).Items.Clear()
                data2(n).DropDownStyle = ComboBoxStyle.DropDownList
                data2(n).Items.AddRange(PLC_Define.Str_XVar)
                ' The stored index must fit the new list, because an index past its item count
                ' makes this assignment throw.
                data2(n).SelectedIndex = LastSelect2(n).VarXIndex
            Case 1

                data2(n).Items.Clear()
                ' Simple style turns the combo into an editable box for a number, which the data2
                ' TextChanged handler then clamps and stores.
                data2(n).DropDownStyle = ComboBoxStyle.Simple
                data2(n).Text = LastSelect2(n).VarXConstValue
            Case 2
                data2(n).Items.Clear()
                data2(n).DropDownStyle = ComboBoxStyle.DropDownList
                Common_9500N.AddComboItem1(data2(n), PLC_Define.Str_InstrumentBus_10_C, PLC_Define.Str_InstrumentBus_10_TW, PLC_Define.Str_InstrumentBus_10_E, _
                PLC_Define.Str_InstrumentBus_20_C, PLC_Define.Str_InstrumentBus_20_TW, PLC_Define.Str_InstrumentBus_20_E)
                ' The remembered measurement index is applied only after the helper has filled the
                ' list, since an empty list would reject any index.
                data2(n).SelectedIndex = LastSelect2(n).VarXMeasureIndex
            Case 3
                data2(n).Items.Clear()
                data2(n).DropDownStyle = ComboBoxStyle.Simple
                data2(n).Text = LastSelect2(n).VarXParameterAddress
            Case 4
                data2(n).Items.Clear()
                data2(n).DropDownStyle = ComboBoxStyle.DropDownList
                Common_9500N.AddComboItem(data2(n), PLC_Define.Str_CommRT, PLC_Define.Str_CommRT, PLC_Define.Str_CommRT)
                data2(n).SelectedIndex = LastSelect2(n).VarXCommRTIndex
        End Select
    End Sub

    ''' <summary>
    ''' Does the same write-back as the data1 handler, but for data2 combos, with the mode read from
    ''' type2 and the value stored in LastSelect2.
    ''' </summary>
    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged, ComboBox5.SelectedIndexChanged, ComboBox9.SelectedIndexChanged, ComboBox13.SelectedIndexChanged, ComboBox17.SelectedIndexChanged, ComboBox21.SelectedIndexChanged, ComboBox25.SelectedIndexChanged, ComboBox29.SelectedIndexChanged, ComboBox33.SelectedIndexChanged, ComboBox37.SelectedIndexChanged, ComboBox41.SelectedIndexChanged, ComboBox43.SelectedIndexChanged, ComboBox44.SelectedIndexChanged, ComboBox46.SelectedIndexChanged, ComboBox48.SelectedIndexChanged, ComboBox50.SelectedIndexChanged, ComboBox51.SelectedIndexChanged, ComboBox53.SelectedIndexChanged, ComboBox54.SelectedIndexChanged, ComboBox56.SelectedIndexChanged, ComboBox3.TextChanged, ComboBox5.TextChanged, ComboBox9.TextChanged, ComboBox13.TextChanged, ComboBox17.TextChanged, ComboBox21.TextChanged, ComboBox25.TextChanged, ComboBox29.TextChanged, ComboBox33.TextChanged, ComboBox37.TextChanged, ComboBox41.TextChanged, ComboBox43.TextChanged, ComboBox44.TextChanged, ComboBox46.TextChanged, ComboBox48.TextChanged, ComboBox50.TextChanged, ComboBox51.TextChanged, ComboBox53.TextChanged, ComboBox54.TextChanged, ComboBox56.TextChanged

        If IsLoad = False Then Exit Sub

        Dim t As ComboBox = DirectCast(sender, ComboBox)
        Dim n As Integer

        n = Array.IndexOf(data2, t)
        Select Case type2(n).SelectedIndex
            Case 0
                If t.SelectedIndex >= 0 Then LastSelect2(n).VarXIndex = t.SelectedIndex
            Case 1
                ' As for data1, an emptied box is reset to 0, which re-enters this handler once,
                ' and each value is clamped to its field's type range before it is stored.
                If t.Text = "" Then t.Text = 0
                If Val(t.Text) > System.UInt32.MaxValue Then t.Text = System.UInt32.MaxValue
                LastSelect2(n).VarXConstValue = Val(t.Text)

            Case 2
                If t.SelectedIndex >= 0 Then LastSelect2(n).VarXMeasureIndex = t.SelectedIndex
            Case 3
                If t.Text = "" Then t.Text = 0
                If Val(t.Text) > System.UInt16.MaxValue Then t.Text = System.UInt16.MaxValue
                LastSelect2(n).VarXParameterAddress = Val(t.Text)
            Case 4
                If t.SelectedIndex >= 0 Then LastSelect2(n).VarXCommRTIndex = t.SelectedIndex
        End Select


    End Sub

    ''' <summary>
    ''' One key filter covers both the type2 selectors and the data2 combos, using the same
    ''' charSet-plus-Backspace rule as the data1 filter.
    ''' </summary>
    Private Sub ComboBox4_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox4.KeyPress, ComboBox7.KeyPress, ComboBox11.KeyPress, ComboBox15.KeyPress, ComboBox19.KeyPress, ComboBox23.KeyPress, ComboBox27.KeyPress, ComboBox31.KeyPress, ComboBox35.KeyPress, ComboBox39.KeyPress, ComboBox47.KeyPress, ComboBox58.KeyPress, ComboBox63.KeyPress, ComboBox64.KeyPress, ComboBox66.KeyPress, ComboBox68.KeyPress, ComboBox70.KeyPress, ComboBox72.KeyPress, ComboBox74.KeyPress, ComboBox76.KeyPress, _
ComboBox3.KeyPress, ComboBox5.KeyPress, ComboBox9.KeyPress, ComboBox13.KeyPress, ComboBox17.KeyPress, ComboBox21.KeyPress, ComboBox25.KeyPress, ComboBox29.KeyPress, ComboBox33.KeyPress, ComboBox37.KeyPress, ComboBox41.KeyPress, ComboBox43.KeyPress, ComboBox44.KeyPress, ComboBox46.KeyPress, ComboBox48.KeyPress, ComboBox50.KeyPress, ComboBox51.KeyPress, ComboBox53.KeyPress, ComboBox54.KeyPress, ComboBox56.KeyPress
        If charSet.IndexOf(e.KeyChar) = -1 And e.KeyChar.ToString <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub


End Class
