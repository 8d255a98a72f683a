' Edits the bus-voltage protection settings held in BigConfig_Bus.ConfigList: rated voltage, a PT
' primary/secondary pair, and three elements (over-voltage, under-voltage and a third labelled
' unbalance or negative sequence), each with an enable box, an action choice, set, return and
' delay values. Load sets the captions, fills the three action combos and then calls ReadValue to
' copy list entries into the controls. WriteValue copies them back when the form closes, and also
' when the form is re-enabled while the shared ReadValueFlag is false; with the flag true,
' re-enabling reloads instead. The CValueChange handlers rebuild the percent-and-volts text, and
' the check boxes switch their panels.
Imports NorleNix

Public Class Frm_Bus_V

#Region "窗体通用部分"
    ''' <summary>
    ''' Reacts only when the form becomes enabled. ReadValueFlag, set elsewhere, picks the
    ''' direction: refresh the controls from the list, or push the edits into it.
    ''' </summary>
    Private Sub Frm_Mains_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Closing always writes back, so edits stay in BigConfig_Bus after the form is gone.
    ''' </summary>
    Private Sub Frm_Mains_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub
#End Region

    Private Sub Frm_Mains_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim tempCombo As ComboBox
        ' Captions come first, then combo items, then values. SelectedIndex can only be set once
        ' the items exist, because an index outside the item range throws.
        Linguister()

        ' Each combo passes through the local and is assigned back after AddComboItem; all three
        ' get the same three action captions.
        tempCombo = ComboBox1
        AddComboItem(tempCombo, Action_C, Action_TW, Action_E)
        ComboBox1 = tempCombo

        tempCombo = ComboBox2
        AddComboItem(tempCombo, Action_C, Action_TW, Action_E)
        ComboBox2 = tempCombo

        tempCombo = ComboBox3
        AddComboItem(tempCombo, Action_C, Action_TW, Action_E)
        ComboBox3 = tempCombo

        ReadValue()
    End Sub

    Private Sub ReadValue()
        ' List indices are not contiguous. Each protection group uses enable, then three values,
        ' then action (8, 9–11, 12; 13, 14–16, 17; 45, 46–48, 49). EditConfig_0 is loaded before
        ' the percent fields, whose display text reads it.
        Try
            EditConfig_0.CValue = BigConfig_Bus.ConfigList(1).IndataValue

            ' Only a stored 1 checks the box; 0, 2 or any other value leaves it unchecked.
            ' Changing Checked raises CheckedChanged, so the matching panel follows.
            CheckBox3.Checked = IIf(BigConfig_Bus.ConfigList(5).IndataValue = 1, True, False)
            EditConfig_8.CValue = BigConfig_Bus.ConfigList(6).IndataValue
            EditConfig_7.CValue = BigConfig_Bus.ConfigList(7).IndataValue
            CheckBox1.Checked = IIf(BigConfig_Bus.ConfigList(8).IndataValue = 1, True, False)
            ' The stored action is used directly as the item index, so 0 selects the first caption
            ' added at load.
            ComboBox1.SelectedIndex = BigConfig_Bus.ConfigList(12).IndataValue
            EditConfig_1.CValue = BigConfig_Bus.ConfigList(9).IndataValue
            EditConfig_2.CValue = BigConfig_Bus.ConfigList(10).IndataValue
            EditConfig_3.CValue = BigConfig_Bus.ConfigList(11).IndataValue
            CheckBox2.Checked = IIf(BigConfig_Bus.ConfigList(13).IndataValue = 1, True, False)
            ComboBox2.SelectedIndex = BigConfig_Bus.ConfigList(17).IndataValue
            EditConfig_4.CValue = BigConfig_Bus.ConfigList(14).IndataValue
            EditConfig_5.CValue = BigConfig_Bus.ConfigList(15).IndataValue
            EditConfig_6.CValue = BigConfig_Bus.ConfigList(16).IndataValue
            CheckBox4.Checked = IIf(BigConfig_Bus.ConfigList(45).IndataValue = 1, True, False)
            ComboBox3.SelectedIndex = BigConfig_Bus.ConfigList(49).IndataValue
            EditConfig_9.CValue = BigConfig_Bus.ConfigList(46).IndataValue
            EditConfig_10.CValue = BigConfig_Bus.ConfigList(47).IndataValue
            EditConfig_11.CValue = BigConfig_Bus.ConfigList(48).IndataValue

        Catch ex As Exception
            MsgBox(Text & " - " & "ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try

    End Sub

    Private Sub WriteValue()
        Try
            ' Mirrors ReadValue entry for entry. Keep both methods in step when adding or moving a
            ' field.
            BigConfig_Bus.ConfigList(1).IndataValue = EditConfig_0.CValue
            ' Check boxes are stored as 1 or 0, matching the "= 1" test in ReadValue.
            BigConfig_Bus.ConfigList(5).IndataValue = IIf(CheckBox3.Checked = True, 1, 0)
            BigConfig_Bus.ConfigList(6).IndataValue = EditConfig_8.CValue
            BigConfig_Bus.ConfigList(7).IndataValue = EditConfig_7.CValue
            BigConfig_Bus.ConfigList(8).IndataValue = IIf(CheckBox1.Checked = True, 1, 0)
            ' An empty selection gives SelectedIndex -1, which is stored as it is.
            BigConfig_Bus.ConfigList(12).IndataValue = ComboBox1.SelectedIndex
            BigConfig_Bus.ConfigList(9).IndataValue = EditConfig_1.CValue
            BigConfig_Bus.ConfigList(10).IndataValue = EditConfig_2.CValue
            BigConfig_Bus.ConfigList(11).IndataValue = EditConfig_3.CValue
            BigConfig_Bus.ConfigList(13).IndataValue = IIf(CheckBox2.Checked = True, 1, 0)
            BigConfig_Bus.ConfigList(17).IndataValue = ComboBox2.SelectedIndex
            BigConfig_Bus.ConfigList(14).IndataValue = EditConfig_4.CValue
            BigConfig_Bus.ConfigList(15).IndataValue = EditConfig_5.CValue
            BigConfig_Bus.ConfigList(16).IndataValue = EditConfig_6.CValue
            BigConfig_Bus.ConfigList(45).IndataValue = IIf(CheckBox4.Checked = True, 1, 0)
            BigConfig_Bus.ConfigList(49).IndataValue = ComboBox3.SelectedIndex
            BigConfig_Bus.ConfigList(46).IndataValue = EditConfig_9.CValue
            BigConfig_Bus.ConfigList(47).IndataValue = EditConfig_10.CValue
            BigConfig_Bus.ConfigList(48).IndataValue = EditConfig_11.CValue

        Catch ex As Exception
            MsgBox(Text & " - " & "WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try

    End Sub


    '多语言文件
    Sub Linguister()
        ' Any language other than the two Chinese variants falls through to the English captions.
        If Language = _Language.Chinese Then
            GroupBox3.Text = "母排电压"
            EditConfig_0.CName = "额定电压"

            CheckBox3.Text = "电压互感器"
            EditConfig_8.CName = "初级电压"
            EditConfig_7.CName = "次级电压"

            CheckBox1.Text = "母排过压"
            Label3.Text = "动作"
            EditConfig_1.CName = "设置值"
            EditConfig_2.CName = "返回值"
            EditConfig_3.CName = "延时值"

            CheckBox2.Text = "母排欠压"
            Label1.Text = "动作"
            EditConfig_4.CName = "设置值"
            EditConfig_5.CName = "返回值"
            EditConfig_6.CName = "延时值"

            CheckBox4.Text = "电压不平衡"
            Label2.Text = "动作"
            EditConfig_9.CName = "设置值"
            EditConfig_10.CName = "返回值"
            EditConfig_11.CName = "延时值"
        ElseIf Language = _Language.TraditionalChinese Then
            GroupBox3.Text = "母排電壓"
            EditConfig_0.CName = "額定電壓"

            CheckBox3.Text = "電壓互感器"
            EditConfig_8.CName = "初級電壓"
            EditConfig_7.CName = "次級電壓"

            CheckBox1.Text = "母排過壓"
            Label3.Text = "動作"
            EditConfig_1.CName = "設置值"
            EditConfig_2.CName = "返回值"
            EditConfig_3.CName = "延時值"

            CheckBox2.Text = "母排欠壓"
            Label1.Text = "動作"
            EditConfig_4.CName = "設置值"
            EditConfig_5.CName = "返回值"
            EditConfig_6.CName = "延時值"

            CheckBox4.Text = "電壓不平衡"
            Label2.Text = "動作"
            EditConfig_9.CName = "設置值"
            EditConfig_10.CName = "返回值"
            EditConfig_11.CName = "延時值"
        Else
            GroupBox3.Text = "Voltage"
            CheckBox1.Text = "Over Voltage"
            CheckBox2.Text = "Under Voltage"
            EditConfig_0.CName = "Rated Voltage"

            CheckBox3.Text = "Voltage Transform(PT)"
            EditConfig_8.CName = "PT Primary"
            EditConfig_7.CName = "PT Secondary"

            Label3.Text = "Action"
            EditConfig_1.CName = "SetVal"
            EditConfig_2.CName = "Return"
            EditConfig_3.CName = "Delay"

            Label1.Text = "Action"
            EditConfig_4.CName = "SetVal"
            EditConfig_5.CName = "Return"
            EditConfig_6.CName = "Delay"

            CheckBox4.Text = "Negative Sequence Voltage"
            Label2.Text = "Action"
            EditConfig_9.CName = "SetVal"
            EditConfig_10.CName = "Return"
            EditConfig_11.CName = "Delay"

        End If

    End Sub

    ''' <summary>
    ''' A new rated voltage changes the volts shown by every percent-based field, so all six are
    ''' rebuilt here. Delays and the PT pair are not formatted. Values are in tenths of a percent:
    ''' with rated 400 and a set value of 1100, the text shows 110.0% and passes 400 × 1100 / 1000 =
    ''' 440 to GetDoubleNum for the volts part.
    ''' </summary>
    Private Sub EditConfig_0_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_0.CValueChange
        EditConfig_1.CView = Format(EditConfig_1.CValue / 10, "0.0") & "%(" & GetDoubleNum(EditConfig_0.CValue * EditConfig_1.CValue / 1000, 1, SharedFun.Add_Cut.Add) & "V)"
        EditConfig_2.CView = Format(EditConfig_2.CValue / 10, "0.0") & "%(" & GetDoubleNum(EditConfig_0.CValue * EditConfig_2.CValue / 1000, 1, SharedFun.Add_Cut.Add) & "V)"
        EditConfig_4.CView = Format(EditConfig_4.CValue / 10, "0.0") & "%(" & GetDoubleNum(EditConfig_0.CValue * EditConfig_4.CValue / 1000, 1, SharedFun.Add_Cut.Add) & "V)"
        EditConfig_5.CView = Format(EditConfig_5.CValue / 10, "0.0") & "%(" & GetDoubleNum(EditConfig_0.CValue * EditConfig_5.CValue / 1000, 1, SharedFun.Add_Cut.Add) & "V)"
        EditConfig_9.CView = Format(EditConfig_9.CValue / 10, "0.0") & "%(" & GetDoubleNum(EditConfig_0.CValue * EditConfig_9.CValue / 1000, 1, SharedFun.Add_Cut.Add) & "V)"
        EditConfig_10.CView = Format(EditConfig_10.CValue / 10, "0.0") & "%(" & GetDoubleNum(EditConfig_0.CValue * EditConfig_10.CValue / 1000, 1, SharedFun.Add_Cut.Add) & "V)"
    End Sub

    ''' <summary>
    ''' Same formula as the rated-voltage handler, applied to this field alone.
    ''' </summary>
    Private Sub EditConfig_1_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_1.CValueChange
        EditConfig_1.CView = Format(EditConfig_1.CValue / 10, "0.0") & "%(" & GetDoubleNum(EditConfig_0.CValue * EditConfig_1.CValue / 1000, 1, SharedFun.Add_Cut.Add) & "V)"
    End Sub

    Private Sub EditConfig_2_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_2.CValueChange
        EditConfig_2.CView = Format(EditConfig_2.CValue / 10, "0.0") & "%(" & GetDoubleNum(EditConfig_0.CValue * EditConfig_2.CValue / 1000, 1, SharedFun.Add_Cut.Add) & "V)"
    End Sub

    ''' <summary>
    ''' Also runs when EditConfig_9 changes, but it only refreshes EditConfig_4's text.
    ''' EditConfig_9's own text comes from its handler further down.
    ''' </summary>
    Private Sub EditConfig_4_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_4.CValueChange, EditConfig_9.CValueChange
        EditConfig_4.CView = Format(EditConfig_4.CValue / 10, "0.0") & "%(" & GetDoubleNum(EditConfig_0.CValue * EditConfig_4.CValue / 1000, 1, SharedFun.Add_Cut.Add) & "V)"
    End Sub

    ''' <summary>
    ''' Also runs when EditConfig_10 changes, but it only refreshes EditConfig_5's text.
    ''' EditConfig_10's text is set by its own handler.
    ''' </summary>
    Private Sub EditConfig_5_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_5.CValueChange, EditConfig_10.CValueChange
        EditConfig_5.CView = Format(EditConfig_5.CValue / 10, "0.0") & "%(" & GetDoubleNum(EditConfig_0.CValue * EditConfig_5.CValue / 1000, 1, SharedFun.Add_Cut.Add) & "V)"
    End Sub
    ''' <summary>
    ''' Rebuilds the unbalance set value's text. A change here also runs the EditConfig_4 handler
    ''' above.
    ''' </summary>
    Private Sub EditConfig_9_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_9.CValueChange
        EditConfig_9.CView = Format(EditConfig_9.CValue / 10, "0.0") & "%(" & GetDoubleNum(EditConfig_0.CValue * EditConfig_9.CValue / 1000, 1, SharedFun.Add_Cut.Add) & "V)"
    End Sub
    ''' <summary>
    ''' Rebuilds the unbalance return value's text. A change here also runs the EditConfig_5 handler
    ''' above.
    ''' </summary>
    Private Sub EditConfig_10_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_10.CValueChange
        EditConfig_10.CView = Format(EditConfig_10.CValue / 10, "0.0") & "%(" & GetDoubleNum(EditConfig_0.CValue * EditConfig_10.CValue / 1000, 1, SharedFun.Add_Cut.Add) & "V)"
    End Sub

    ''' <summary>
    ''' The PT ratio fields can be edited only while the PT box is checked. Their values are still
    ''' read and written whatever the box state.
    ''' </summary>
    Private Sub CheckBox3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        Panel2.Enabled = CheckBox3.Checked
    End Sub

    ''' <summary>
    ''' Over-voltage settings are editable only while that element is enabled.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Panel3.Enabled = CheckBox1.Checked
    End Sub

    ''' <summary>
    ''' Under-voltage settings are editable only while that element is enabled.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Panel4.Enabled = CheckBox2.Checked
    End Sub
    ''' <summary>
    ''' The third element's settings are editable only while CheckBox4 is checked.
    ''' </summary>
    Private Sub CheckBox4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        Panel5.Enabled = CheckBox4.Checked
    End Sub
End Class
