' Edits generator power settings kept in two shared config lists: reverse power, overload power
' and excitation loss, each with an enable check box, an action choice and set, return and delay
' values, plus rated kW and kvar and load ramp values. Load fills the action combo boxes, applies
' the language captions and then pulls the stored values into the controls with ReadValue.
' WriteValue pushes them back, both on close and when the form is re-enabled with ReadValueFlag
' false. The ConfigList indices in ReadValue and WriteValue must stay paired. Value-change
' handlers rebuild the percentage display text from the rated values.
Imports NorleNix

Public Class Frm_Loads_kW

    ''' <summary>
    ''' Acts only when the form becomes enabled; ReadValueFlag decides whether the controls are
    ''' refreshed from the lists or the lists are updated from the controls.
    ''' </summary>
    Private Sub Frm_Mains_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled = True Then
            If ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Closing saves the controls back, so edits reach the lists even if the form is never
    ''' re-enabled.
    ''' </summary>
    Private Sub Frm_Mains_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Sub Frm_Mains_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' All three action boxes get the same items in the same order, because each SelectedIndex
        ' is stored directly as its config value.
        Call AddComboItem(ComboBox1, Action_C, Action_TW, Action_E)
        Call AddComboItem(ComboBox2, Action_C, Action_TW, Action_E)
        Call AddComboItem(ComboBox3, Action_C, Action_TW, Action_E)

        Call Linguister()
        ' Runs after the combo items exist, since setting SelectedIndex on an empty list throws
        ' and would stop ReadValue at that point.
        Call ReadValue()
    End Sub

    ''' <summary>
    ''' A check box is ticked only when its entry equals exactly 1, so any other stored value shows
    ''' as unticked. If any assignment throws, for example a stored action index with no matching
    ''' combo item, the remaining controls are not filled and only a message box reports it.
    ''' </summary>
    Private Sub ReadValue()
        Try
            CheckBox1.Checked = IIf(1 = BigConfig_1400.ConfigList(9).IndataValue, True, False)
            CheckBox2.Checked = IIf(1 = BigConfig_1400.ConfigList(14).IndataValue, True, False)
            CheckBox3.Checked = IIf(1 = BigConfig_1400.ConfigList(29).IndataValue, True, False)

            ComboBox1.SelectedIndex = BigConfig_1400.ConfigList(13).IndataValue
            ComboBox2.SelectedIndex = BigConfig_1400.ConfigList(18).IndataValue
            ComboBox3.SelectedIndex = BigConfig_1400.ConfigList(33).IndataValue

            ' The rated kW comes first; the change handlers of fields 2, 3, 5 and 6 multiply by
            ' it, so their kW text is based on the loaded rating.
            EditConfig_1.CValue = BigConfig_4300.ConfigList(61).IndataValue
            EditConfig_2.CValue = BigConfig_1400.ConfigList(10).IndataValue
            EditConfig_3.CValue = BigConfig_1400.ConfigList(11).IndataValue
            EditConfig_4.CValue = BigConfig_1400.ConfigList(12).IndataValue
            EditConfig_5.CValue = BigConfig_1400.ConfigList(15).IndataValue
            EditConfig_6.CValue = BigConfig_1400.ConfigList(16).IndataValue
            EditConfig_7.CValue = BigConfig_1400.ConfigList(17).IndataValue
            EditConfig_8.CValue = BigConfig_1400.ConfigList(30).IndataValue
            EditConfig_9.CValue = BigConfig_1400.ConfigList(31).IndataValue
            EditConfig_10.CValue = BigConfig_1400.ConfigList(32).IndataValue

            ' Rated kvar is assigned after fields 8 and 9, but its own change handler recomputes
            ' their kvar text.
            EditConfig_11.CValue = BigConfig_4300.ConfigList(62).IndataValue
            EditConfig_12.CValue = BigConfig_4300.ConfigList(43).IndataValue
            EditConfig_13.CValue = BigConfig_4300.ConfigList(68).IndataValue
            EditConfig_14.CValue = BigConfig_4300.ConfigList(69).IndataValue

            ' CheckedChanged fires only when Checked actually changes, so the handlers are called
            ' directly to sync the group boxes with the loaded state even when the tick stays the
            ' same.
            CheckBox1_CheckedChanged(New Object, New System.EventArgs)
            CheckBox2_CheckedChanged(New Object, New System.EventArgs)
            CheckBox3_CheckedChanged(New Object, New System.EventArgs)
        Catch ex As Exception
            MsgBox(Me.Text + " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Reverses ReadValue: ticks become 1 or 0 and combo positions are stored as indices. If an
    ''' exception occurs, entries already written keep their new values and the later ones keep
    ''' their old values.
    ''' </summary>
    Private Sub WriteValue()
        Try

            BigConfig_1400.ConfigList(9).IndataValue = IIf(CheckBox1.Checked, 1, 0)
            BigConfig_1400.ConfigList(14).IndataValue = IIf(CheckBox2.Checked, 1, 0)
            BigConfig_1400.ConfigList(29).IndataValue = IIf(CheckBox3.Checked, 1, 0)

            BigConfig_1400.ConfigList(13).IndataValue = ComboBox1.SelectedIndex
            BigConfig_1400.ConfigList(18).IndataValue = ComboBox2.SelectedIndex
            BigConfig_1400.ConfigList(33).IndataValue = ComboBox3.SelectedIndex

            BigConfig_4300.ConfigList(61).IndataValue = EditConfig_1.CValue
            ' Rated kW is written to two entries, one in each list, while ReadValue reads it back
            ' only from entry 61 of BigConfig_4300.
            BigConfig_1400.ConfigList(2).IndataValue = EditConfig_1.CValue
            BigConfig_1400.ConfigList(10).IndataValue = EditConfig_2.CValue
            BigConfig_1400.ConfigList(11).IndataValue = EditConfig_3.CValue
            BigConfig_1400.ConfigList(12).IndataValue = EditConfig_4.CValue
            BigConfig_1400.ConfigList(15).IndataValue = EditConfig_5.CValue
            BigConfig_1400.ConfigList(16).IndataValue = EditConfig_6.CValue
            BigConfig_1400.ConfigList(17).IndataValue = EditConfig_7.CValue
            BigConfig_1400.ConfigList(30).IndataValue = EditConfig_8.CValue
            BigConfig_1400.ConfigList(31).IndataValue = EditConfig_9.CValue
            BigConfig_1400.ConfigList(32).IndataValue = EditConfig_10.CValue

            BigConfig_4300.ConfigList(62).IndataValue = EditConfig_11.CValue
            BigConfig_4300.ConfigList(43).IndataValue = EditConfig_12.CValue
            BigConfig_4300.ConfigList(68).IndataValue = EditConfig_13.CValue
            BigConfig_4300.ConfigList(69).IndataValue = EditConfig_14.CValue
        Catch ex As Exception
            MsgBox(Me.Text + " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    ''' <summary>
    ''' Sets captions for the current Common.Language: simplified Chinese, traditional Chinese, or
    ''' English for any other value. Each of the three settings groups reuses the same set, return
    ''' and delay captions.
    ''' </summary>
    Public Sub Linguister()
        If Common.Language = Common._Language.zh_CN Then
            GroupBox6.Text = "发电机功率"
            CheckBox1.Text = "逆功率设置"
            CheckBox2.Text = "过功率设置"
            CheckBox3.Text = "失磁故障设置"

            Label1.Text = "动作"
            Label2.Text = "动作"
            Label3.Text = "动作"

            EditConfig_1.CName = "机组额定(kW)"
            EditConfig_11.CName = "机组额定(kvar)"
            EditConfig_12.CName = "带载斜率"
            EditConfig_13.CName = "带载斜率延时点"
            EditConfig_14.CName = "带载斜率延时"

            EditConfig_2.CName = "设置值"
            EditConfig_3.CName = "返回值"
            EditConfig_4.CName = "延时值"
            EditConfig_5.CName = "设置值"
            EditConfig_6.CName = "返回值"
            EditConfig_7.CName = "延时值"
            EditConfig_8.CName = "设置值"
            EditConfig_9.CName = "返回值"
            EditConfig_10.CName = "延时值"


        ElseIf Common.Language = Common._Language.zh_TW Then
            GroupBox6.Text = "發電機功率"
            CheckBox1.Text = "逆功率設置"
            CheckBox2.Text = "過功率設置"
            CheckBox3.Text = "失磁故障設置"

            Label1.Text = "動作"
            Label2.Text = "動作"
            Label3.Text = "動作"

            EditConfig_1.CName = "機組額定(kW)"
            EditConfig_11.CName = "機組額定(kvar)"
            EditConfig_12.CName = "帶載斜率"
            EditConfig_13.CName = "帶載斜率延時點"
            EditConfig_14.CName = "帶載斜率延時"

            EditConfig_2.CName = "設置值"
            EditConfig_3.CName = "返回值"
            EditConfig_4.CName = "延時值"
            EditConfig_5.CName = "設置值"
            EditConfig_6.CName = "返回值"
            EditConfig_7.CName = "延時值"
            EditConfig_8.CName = "設置值"
            EditConfig_9.CName = "返回值"
            EditConfig_10.CName = "延時值"

        Else
            GroupBox6.Text = "Generator Power"
            CheckBox1.Text = "Reverse Power"
            CheckBox2.Text = "Overload Power"
            CheckBox3.Text = "Excitation Loss"

            Label1.Text = "Action"
            Label2.Text = "Action"
            Label3.Text = "Action"

            EditConfig_1.CName = "Rated Power(kW)"
            EditConfig_11.CName = "Rated Power(kvar)"
            EditConfig_12.CName = "Load Ramp Rate"
            EditConfig_13.CName = "Load Ramp Point"
            EditConfig_14.CName = "Load Ramp Delay"


            EditConfig_2.CName = "Set Value"
            EditConfig_3.CName = "Return"
            EditConfig_4.CName = "Delay"
            EditConfig_5.CName = "Set Value"
            EditConfig_6.CName = "Return"
            EditConfig_7.CName = "Delay"
            EditConfig_8.CName = "Set Value"
            EditConfig_9.CName = "Return"
            EditConfig_10.CName = "Delay"
        End If

    End Sub
    ''' <summary>
    ''' Each check box enables its group of settings, so an unticked group cannot be edited,
    ''' although WriteValue still writes its values.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        GroupBox_1.Enabled = CheckBox1.Checked
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        GroupBox_2.Enabled = CheckBox2.Checked
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        GroupBox_3.Enabled = CheckBox3.Checked
    End Sub

    ''' <summary>
    ''' Shows the value in tenths of a percent plus the matching kW of the rated power: with rating
    ''' 500 and value 1050, 1050/10 gives 105.0% and 500*1050/1000 gives 525, so the text is
    ''' 105.0%(525kW). It also runs when EditConfig_12 or EditConfig_13 change, but it only rebuilds
    ''' EditConfig_2's text.
    ''' </summary>
    Private Sub EditConfig_2_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_13.CValueChange, EditConfig_12.CValueChange, EditConfig_2.CValueChange
        EditConfig_2.CView = Format(EditConfig_2.CValue / 10, "0.0") + "%" + "(" + Format((EditConfig_1.CValue * EditConfig_2.CValue) / 1000, "0") + "kW)"
    End Sub

    ''' <summary>
    ''' Uses the same format as EditConfig_2, based on the rated kW.
    ''' </summary>
    Private Sub EditConfig_3_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_3.CValueChange
        EditConfig_3.CView = Format(EditConfig_3.CValue / 10, "0.0") + "%" + "(" + Format((EditConfig_1.CValue * EditConfig_3.CValue) / 1000, "0") + "kW)"
    End Sub

    Private Sub EditConfig_5_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_5.CValueChange
        EditConfig_5.CView = Format(EditConfig_5.CValue / 10, "0.0") + "%" + "(" + Format((EditConfig_1.CValue * EditConfig_5.CValue) / 1000, "0") + "kW)"
    End Sub

    Private Sub EditConfig_6_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_6.CValueChange
        EditConfig_6.CView = Format(EditConfig_6.CValue / 10, "0.0") + "%" + "(" + Format((EditConfig_1.CValue * EditConfig_6.CValue) / 1000, "0") + "kW)"
    End Sub

    ''' <summary>
    ''' This is the kvar form. The percentage applies to the rated kvar in EditConfig_11, so 200
    ''' kvar with value 150 gives 15.0%(30kvar).
    ''' </summary>
    Private Sub EditConfig_8_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_8.CValueChange
        EditConfig_8.CView = Format(EditConfig_8.CValue / 10, "0.0") + "%" + "(" + Format((EditConfig_11.CValue * EditConfig_8.CValue) / 1000, "0") + "kvar)"
    End Sub

    Private Sub EditConfig_9_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_9.CValueChange
        EditConfig_9.CView = Format(EditConfig_9.CValue / 10, "0.0") + "%" + "(" + Format((EditConfig_11.CValue * EditConfig_9.CValue) / 1000, "0") + "kvar)"
    End Sub

    ''' <summary>
    ''' A new rating changes the kW part of all four kW-based fields, so each view is rebuilt here;
    ''' the delay fields 4 and 7 have no derived text and are not touched.
    ''' </summary>
    Private Sub EditConfig_1_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_1.CValueChange
        EditConfig_2.CView = Format(EditConfig_2.CValue / 10, "0.0") + "%" + "(" + Format((EditConfig_1.CValue * EditConfig_2.CValue) / 1000, "0") + "kW)"
        EditConfig_3.CView = Format(EditConfig_3.CValue / 10, "0.0") + "%" + "(" + Format((EditConfig_1.CValue * EditConfig_3.CValue) / 1000, "0") + "kW)"
        EditConfig_5.CView = Format(EditConfig_5.CValue / 10, "0.0") + "%" + "(" + Format((EditConfig_1.CValue * EditConfig_5.CValue) / 1000, "0") + "kW)"
        EditConfig_6.CView = Format(EditConfig_6.CValue / 10, "0.0") + "%" + "(" + Format((EditConfig_1.CValue * EditConfig_6.CValue) / 1000, "0") + "kW)"
    End Sub

    ''' <summary>
    ''' The same refresh for the kvar rating, covering fields 8 and 9.
    ''' </summary>
    Private Sub EditConfig_11_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_11.CValueChange
        EditConfig_8.CView = Format(EditConfig_8.CValue / 10, "0.0") + "%" + "(" + Format((EditConfig_11.CValue * EditConfig_8.CValue) / 1000, "0") + "kvar)"
        EditConfig_9.CView = Format(EditConfig_9.CValue / 10, "0.0") + "%" + "(" + Format((EditConfig_11.CValue * EditConfig_9.CValue) / 1000, "0") + "kvar)"
    End Sub

End Class
