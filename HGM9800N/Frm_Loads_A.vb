''' <summary>
''' Binds a settings page for current protection (overcurrent, current imbalance and earth fault) to
''' entries of the shared BigConfig_1400.ConfigList, keyed by fixed indices. On load it fills the
''' combo boxes, applies the language captions and copies the stored values into the controls.
''' ReadValue and WriteValue must use the same index for each control so values round-trip. Values
''' are copied back when the form closes, and also when it is re-enabled while ReadValueFlag is
''' false. The check boxes enable or disable their group boxes, and the threshold editors show their
''' value as a percentage and in amperes derived from the rated current.
''' </summary>
Public Class Frm_Loads_A

    Private Sub Frm_Mains_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' Runs only when the form becomes enabled again, not when it is disabled; the shared
        ' ReadValueFlag picks the direction, either reloading the controls from ConfigList or
        ' saving the controls into it.
        If Me.Enabled Then
            If ReadValueFlag Then ReadValue() Else WriteValue()
        End If
    End Sub

    Private Sub Frm_Mains_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Saves on close, so edits made since the last enable are kept in ConfigList without an
        ' explicit save step.
        WriteValue()
    End Sub

    Private Sub Frm_Mains_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The combo item lists must be filled before ReadValue assigns SelectedIndex; on an empty
        ' list a non-negative index throws, and the Try in ReadValue would then skip every later
        ' assignment.
        AddComboItem(ComboBox1, ParaSet_9800N.Action_C, ParaSet_9800N.Action_TW, ParaSet_9800N.Action_E)
        AddComboItem(ComboBox2, ParaSet_9800N.DelayType_C, ParaSet_9800N.DelayType_TW, ParaSet_9800N.DelayType_E)
        AddComboItem(ComboBox3, ParaSet_9800N.Action_C, ParaSet_9800N.Action_TW, ParaSet_9800N.Action_E)
        AddComboItem(ComboBox4, ParaSet_9800N.Action_C, ParaSet_9800N.Action_TW, ParaSet_9800N.Action_E)

        Linguister()
        ReadValue()
    End Sub

    Private Sub ReadValue()
        Try
            ' Only a stored 1 checks the box; 0 or any other value leaves it unchecked.
            CheckBox1.Checked = IIf(1 = BigConfig_1400.ConfigList(3).IndataValue, True, False)
            CheckBox2.Checked = IIf(1 = BigConfig_1400.ConfigList(19).IndataValue, True, False)
            CheckBox3.Checked = IIf(1 = BigConfig_1400.ConfigList(24).IndataValue, True, False)
            ' The stored number is used directly as the list position, so a value outside the item
            ' count throws and the remaining controls keep their old values.
            ComboBox1.SelectedIndex = BigConfig_1400.ConfigList(5).IndataValue
            ComboBox2.SelectedIndex = BigConfig_1400.ConfigList(6).IndataValue
            ComboBox3.SelectedIndex = BigConfig_1400.ConfigList(23).IndataValue
            ComboBox4.SelectedIndex = BigConfig_1400.ConfigList(28).IndataValue

            EditConfig_1.CValue = BigConfig_1400.ConfigList(0).IndataValue
            EditConfig_2.CValue = BigConfig_1400.ConfigList(1).IndataValue
            EditConfig_3.CValue = BigConfig_1400.ConfigList(4).IndataValue
            EditConfig_41.CValue = BigConfig_1400.ConfigList(7).IndataValue
            EditConfig_4.CValue = BigConfig_1400.ConfigList(8).IndataValue
            EditConfig_5.CValue = BigConfig_1400.ConfigList(20).IndataValue
            EditConfig_6.CValue = BigConfig_1400.ConfigList(21).IndataValue
            EditConfig_7.CValue = BigConfig_1400.ConfigList(22).IndataValue
            EditConfig_8.CValue = BigConfig_1400.ConfigList(25).IndataValue
            EditConfig_9.CValue = BigConfig_1400.ConfigList(26).IndataValue
            EditConfig_10.CValue = BigConfig_1400.ConfigList(27).IndataValue

            ' Assigning Checked its current value raises no CheckedChanged event, so the handlers
            ' are called directly to make each group box's Enabled state match the loaded value.
            CheckBox1_CheckedChanged(New Object, New EventArgs)
            CheckBox2_CheckedChanged(New Object, New EventArgs)
            CheckBox3_CheckedChanged(New Object, New EventArgs)

        Catch ex As Exception
            ' Any failure above stops the copy at that point, and the user only sees a message.
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            ' The index for each control mirrors ReadValue exactly; changing one side without the
            ' other would make a setting load from one slot and save to another.
            BigConfig_1400.ConfigList(3).IndataValue = IIf(CheckBox1.Checked, 1, 0)
            BigConfig_1400.ConfigList(19).IndataValue = IIf(CheckBox2.Checked, 1, 0)
            BigConfig_1400.ConfigList(24).IndataValue = IIf(CheckBox3.Checked, 1, 0)

            ' If nothing is selected, SelectedIndex is -1 and that is what gets stored.
            BigConfig_1400.ConfigList(5).IndataValue = ComboBox1.SelectedIndex
            BigConfig_1400.ConfigList(6).IndataValue = ComboBox2.SelectedIndex
            BigConfig_1400.ConfigList(23).IndataValue = ComboBox3.SelectedIndex
            BigConfig_1400.ConfigList(28).IndataValue = ComboBox4.SelectedIndex

            BigConfig_1400.ConfigList(0).IndataValue = EditConfig_1.CValue
            BigConfig_1400.ConfigList(1).IndataValue = EditConfig_2.CValue
            BigConfig_1400.ConfigList(4).IndataValue = EditConfig_3.CValue
            BigConfig_1400.ConfigList(7).IndataValue = EditConfig_41.CValue
            BigConfig_1400.ConfigList(8).IndataValue = EditConfig_4.CValue
            BigConfig_1400.ConfigList(20).IndataValue = EditConfig_5.CValue
            BigConfig_1400.ConfigList(21).IndataValue = EditConfig_6.CValue
            BigConfig_1400.ConfigList(22).IndataValue = EditConfig_7.CValue
            BigConfig_1400.ConfigList(25).IndataValue = EditConfig_8.CValue
            BigConfig_1400.ConfigList(26).IndataValue = EditConfig_9.CValue
            BigConfig_1400.ConfigList(27).IndataValue = EditConfig_10.CValue
        Catch ex As Exception
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Sub Linguister()
        ' Simplified Chinese, Traditional Chinese, and otherwise English as the default; every
        ' branch must set the same controls, or a caption keeps its designer text in one language.
        If NorleNix.Common.Language = NorleNix.Common._Language.Chinese Then
            '#1
            GroupBox6.Text = "发电电流"
            CheckBox1.Text = "过流设置"
            CheckBox2.Text = "电流不平衡设置"
            CheckBox3.Text = "接地故障设置"

            Label1.Text = "过流保护动作"
            Label2.Text = "过流延时类型"
            Label3.Text = "动作"
            Label4.Text = "动作"

            EditConfig_1.CName = "电流互感器变比"
            EditConfig_2.CName = "额定电流"
            EditConfig_3.CName = "设置值"
            EditConfig_41.CName = "延时值"
            EditConfig_4.CName = "延时倍率"
            EditConfig_5.CName = "设置值"
            EditConfig_6.CName = "返回值"
            EditConfig_7.CName = "延时值"
            EditConfig_8.CName = "设置值"
            EditConfig_9.CName = "返回值"
            EditConfig_10.CName = "延时值"
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.TraditionalChinese Then
            '#1
            GroupBox6.Text = "發電電流"
            CheckBox1.Text = "過流設置"
            CheckBox2.Text = "電流不平衡設置"
            CheckBox3.Text = "接地故障設置"

            Label1.Text = "過流保護動作"
            Label2.Text = "過流延時類型"
            Label3.Text = "動作"
            Label4.Text = "動作"

            EditConfig_1.CName = "電流互感器變比"
            EditConfig_2.CName = "額定電流"
            EditConfig_3.CName = "設置值"
            EditConfig_41.CName = "延時值"
            EditConfig_4.CName = "延時倍率"
            EditConfig_5.CName = "設置值"
            EditConfig_6.CName = "返回值"
            EditConfig_7.CName = "延時值"
            EditConfig_8.CName = "設置值"
            EditConfig_9.CName = "返回值"
            EditConfig_10.CName = "延時值"

        Else

            '#1
            GroupBox6.Text = "Generator Current"
            CheckBox1.Text = "Over Current"
            ' The English caption differs in wording from the Chinese ones, which describe current
            ' imbalance.
            CheckBox2.Text = "Negative Sequence Current"
            CheckBox3.Text = "Earth Fault"

            Label1.Text = "Action"
            Label2.Text = "Type"
            Label3.Text = "Action"
            Label4.Text = "Action"

            EditConfig_1.CName = "CT"
            EditConfig_2.CName = "Rated Current"
            EditConfig_3.CName = "Set Value"
            EditConfig_41.CName = "Delay"
            EditConfig_4.CName = "Multiply"
            EditConfig_5.CName = "Set Value"
            EditConfig_6.CName = "Return"
            EditConfig_7.CName = "Delay"
            EditConfig_8.CName = "Set Value"
            EditConfig_9.CName = "Return"
            EditConfig_10.CName = "Delay"

        End If
    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        ' Delay type 0 shows the fixed delay editor (EditConfig_41), and any other type shows the
        ' multiplier editor (EditConfig_4). Only visibility changes, so WriteValue still saves
        ' both values.
        If 0 = ComboBox2.SelectedIndex Then
            EditConfig_41.Visible = True
            EditConfig_4.Visible = False
        Else
            EditConfig_4.Visible = True
            EditConfig_41.Visible = False
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Unchecking disables the whole group, but its values stay in the controls and are still
        ' written back.
        GroupBox_1.Enabled = CheckBox1.Checked
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        GroupBox_2.Enabled = CheckBox2.Checked
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        GroupBox_3.Enabled = CheckBox3.Checked
    End Sub

    Private Sub EditConfig_3_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_3.CValueChange
        ' CValue is in tenths of a percent of the rated current in EditConfig_2. For example,
        ' CValue 1100 with rated current 500 gives 1100/10 = "110.0%" and 500*1100/1000 = 550,
        ' shown as "110.0%(550A)".
        EditConfig_3.CView = Format(EditConfig_3.CValue / 10, "0.0") & "%(" & Format(EditConfig_2.CValue * EditConfig_3.CValue / 1000, "0") & "A)"
    End Sub

    Private Sub EditConfig_5_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_5.CValueChange
        ' Same tenths-of-percent display as EditConfig_3, using the current rated value to show
        ' amperes.
        EditConfig_5.CView = Format(EditConfig_5.CValue / 10, "0.0") & "%(" & Format(EditConfig_2.CValue * EditConfig_5.CValue / 1000, "0") & "A)"
    End Sub

    Private Sub EditConfig_6_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_6.CValueChange
        ' Same percentage and ampere display, for the value shown under the "Return" caption.
        EditConfig_6.CView = Format(EditConfig_6.CValue / 10, "0.0") & "%(" & Format(EditConfig_2.CValue * EditConfig_6.CValue / 1000, "0") & "A)"
    End Sub

    Private Sub EditConfig_8_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_8.CValueChange
        ' Same percentage and ampere display, for the setting in the third group.
        EditConfig_8.CView = Format(EditConfig_8.CValue / 10, "0.0") & "%(" & Format(EditConfig_2.CValue * EditConfig_8.CValue / 1000, "0") & "A)"
    End Sub

    Private Sub EditConfig_9_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_9.CValueChange
        ' Same percentage and ampere display, for the value shown under the "Return" caption in
        ' the third group.
        EditConfig_9.CView = Format(EditConfig_9.CValue / 10, "0.0") & "%(" & Format(EditConfig_2.CValue * EditConfig_9.CValue / 1000, "0") & "A)"
    End Sub

    Private Sub EditConfig_2_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_2.CValueChange
        ' A change in rated current alters the ampere figure of every percentage-based editor, so
        ' all five views are rebuilt here; the delay editors (EditConfig_7, EditConfig_10) do not
        ' depend on it and are left alone.
        EditConfig_3.CView = Format(EditConfig_3.CValue / 10, "0.0") & "%(" & Format(EditConfig_2.CValue * EditConfig_3.CValue / 1000, "0") & "A)"
        EditConfig_5.CView = Format(EditConfig_5.CValue / 10, "0.0") & "%(" & Format(EditConfig_2.CValue * EditConfig_5.CValue / 1000, "0") & "A)"
        EditConfig_6.CView = Format(EditConfig_6.CValue / 10, "0.0") & "%(" & Format(EditConfig_2.CValue * EditConfig_6.CValue / 1000, "0") & "A)"
        EditConfig_8.CView = Format(EditConfig_8.CValue / 10, "0.0") & "%(" & Format(EditConfig_2.CValue * EditConfig_8.CValue / 1000, "0") & "A)"
        EditConfig_9.CView = Format(EditConfig_9.CValue / 10, "0.0") & "%(" & Format(EditConfig_2.CValue * EditConfig_9.CValue / 1000, "0") & "A)"
    End Sub
End Class
