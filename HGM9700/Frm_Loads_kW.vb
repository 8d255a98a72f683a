' Binds a generator power settings form to two shared configuration lists, BigConfig_Load and
' BigConfig_Sync, in both directions. On load it fills the action combo boxes, sets the control
' captions for the current language, then copies stored values into the controls through
' ReadValue. Later, WriteValue copies the controls back into the same list slots whenever the form
' closes or is re-enabled while ReadValueFlag is false. Change handlers rebuild the percent and
' kW/kvar text shown beside each threshold field. Each alarm checkbox enables or disables its own
' panel.
Imports NorleNix

Public Class Frm_Loads_kW

#Region "属性窗体关闭及初始化部分"

    ''' <summary>
    ''' Each time the form becomes enabled again, ReadValueFlag decides the direction of the sync. A
    ''' true flag pulls fresh values from the configuration lists into the controls. A false flag
    ''' pushes the current control values into the lists. Becoming disabled does nothing.
    ''' </summary>
    Private Sub Frm_Mains_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled = True Then
            If ReadValueFlag = True Then
                Call ReadValue()
            Else
                Call WriteValue()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Closing always saves the controls into the lists, so edits made just before closing are
    ''' kept.
    ''' </summary>
    Private Sub Frm_Mains_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call WriteValue()
    End Sub

    Private Sub Frm_Mains_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' The combo boxes must have their items before ReadValue assigns SelectedIndex from the
        ' stored values. With an empty combo, that assignment throws and ReadValue stops at the
        ' first group.
        AddComboItem(ComboBox1, Action_C, Action_TW, Action_E)
        AddComboItem(ComboBox2, Action_C, Action_TW, Action_E)
        AddComboItem(ComboBox3, Action_C, Action_TW, Action_E)
        AddComboItem(ComboBox4, Action_C, Action_TW, Action_E)
        AddComboItem(ComboBox5, Action_C, Action_TW, Action_E)
        AddComboItem(ComboBox6, Action_C, Action_TW, Action_E)
        AddComboItem(ComboBox7, Action_C, Action_TW, Action_E)
        AddComboItem(ComboBox8, Action_C, Action_TW, Action_E)

        ' Captions are set before values are loaded, so both run once on every form load.
        Call Linguister()
        Call ReadValue()

    End Sub

    ''' <summary>
    ''' Copies stored values into the controls in a fixed order inside one Try block. If any
    ''' assignment throws, the fields after it keep their previous contents, the earlier ones stay
    ''' updated, and only a message box reports the error. ReadValue and WriteValue must use the
    ''' same index for each control, so a slot changed here must also be changed in WriteValue.
    ''' </summary>
    Private Sub ReadValue()
        Try
            ' The two rated values are loaded first. Any view text rebuilt from EditConfig_1 or
            ' EditConfig_2 while the later threshold fields are loading therefore uses the newly
            ' read ratings.
            EditConfig_1.CValue = BigConfig_Load.ConfigList.Item(2).IndataValue
            EditConfig_2.CValue = BigConfig_Load.ConfigList.Item(3).IndataValue

            ' These four slots come from BigConfig_Sync, a different list from BigConfig_Load.
            ' Sync indices 55 and 56 are therefore unrelated to the Load indices 55 and 56 used by
            ' the fifth alarm group. The order here is 55, 79, 80, 56, matching EditConfig_27 to
            ' EditConfig_30.
            EditConfig_27.CValue = BigConfig_Sync.ConfigList.Item(55).IndataValue
            EditConfig_28.CValue = BigConfig_Sync.ConfigList.Item(79).IndataValue
            EditConfig_29.CValue = BigConfig_Sync.ConfigList.Item(80).IndataValue
            EditConfig_30.CValue = BigConfig_Sync.ConfigList.Item(56).IndataValue

            ' The eight alarm groups each use five consecutive Load slots starting at a base b: b
            ' is the enable flag, b+1 to b+3 feed the three value fields, and b+4 is the action
            ' index. The bases step by 5 from 34 to 69. For example, group 1 uses 34 for
            ' CheckBox1, 35 to 37 for EditConfig_3 to EditConfig_5, and 38 for ComboBox1.
            CheckBox1.Checked = IIf(BigConfig_Load.ConfigList.Item(34).IndataValue = 1, True, False)
            ' The stored number is used directly as a list position. A value outside the combo's
            ' item range throws, and the Catch below then skips every remaining field.
            ComboBox1.SelectedIndex = BigConfig_Load.ConfigList.Item(38).IndataValue
            EditConfig_3.CValue = BigConfig_Load.ConfigList.Item(35).IndataValue
            EditConfig_4.CValue = BigConfig_Load.ConfigList.Item(36).IndataValue
            EditConfig_5.CValue = BigConfig_Load.ConfigList.Item(37).IndataValue

            CheckBox2.Checked = IIf(BigConfig_Load.ConfigList.Item(39).IndataValue = 1, True, False)
            ComboBox2.SelectedIndex = BigConfig_Load.ConfigList.Item(43).IndataValue
            EditConfig_6.CValue = BigConfig_Load.ConfigList.Item(40).IndataValue
            EditConfig_7.CValue = BigConfig_Load.ConfigList.Item(41).IndataValue
            EditConfig_8.CValue = BigConfig_Load.ConfigList.Item(42).IndataValue

            CheckBox3.Checked = IIf(BigConfig_Load.ConfigList.Item(44).IndataValue = 1, True, False)
            ComboBox3.SelectedIndex = BigConfig_Load.ConfigList.Item(48).IndataValue
            EditConfig_9.CValue = BigConfig_Load.ConfigList.Item(45).IndataValue
            EditConfig_10.CValue = BigConfig_Load.ConfigList.Item(46).IndataValue
            EditConfig_11.CValue = BigConfig_Load.ConfigList.Item(47).IndataValue

            CheckBox4.Checked = IIf(BigConfig_Load.ConfigList.Item(49).IndataValue = 1, True, False)
            ComboBox4.SelectedIndex = BigConfig_Load.ConfigList.Item(53).IndataValue
            EditConfig_12.CValue = BigConfig_Load.ConfigList.Item(50).IndataValue
            EditConfig_13.CValue = BigConfig_Load.ConfigList.Item(51).IndataValue
            EditConfig_14.CValue = BigConfig_Load.ConfigList.Item(52).IndataValue

            CheckBox5.Checked = IIf(BigConfig_Load.ConfigList.Item(54).IndataValue = 1, True, False)
            ComboBox5.SelectedIndex = BigConfig_Load.ConfigList.Item(58).IndataValue
            EditConfig_15.CValue = BigConfig_Load.ConfigList.Item(55).IndataValue
            EditConfig_16.CValue = BigConfig_Load.ConfigList.Item(56).IndataValue
            EditConfig_17.CValue = BigConfig_Load.ConfigList.Item(57).IndataValue

            CheckBox6.Checked = IIf(BigConfig_Load.ConfigList.Item(59).IndataValue = 1, True, False)
            ComboBox6.SelectedIndex = BigConfig_Load.ConfigList.Item(63).IndataValue
            EditConfig_18.CValue = BigConfig_Load.ConfigList.Item(60).IndataValue
            EditConfig_19.CValue = BigConfig_Load.ConfigList.Item(61).IndataValue
            EditConfig_20.CValue = BigConfig_Load.ConfigList.Item(62).IndataValue

            CheckBox7.Checked = IIf(BigConfig_Load.ConfigList.Item(64).IndataValue = 1, True, False)
            ComboBox7.SelectedIndex = BigConfig_Load.ConfigList.Item(68).IndataValue
            EditConfig_21.CValue = BigConfig_Load.ConfigList.Item(65).IndataValue
            EditConfig_22.CValue = BigConfig_Load.ConfigList.Item(66).IndataValue
            EditConfig_23.CValue = BigConfig_Load.ConfigList.Item(67).IndataValue

            CheckBox8.Checked = IIf(BigConfig_Load.ConfigList.Item(69).IndataValue = 1, True, False)
            ComboBox8.SelectedIndex = BigConfig_Load.ConfigList.Item(73).IndataValue
            EditConfig_24.CValue = BigConfig_Load.ConfigList.Item(70).IndataValue
            EditConfig_25.CValue = BigConfig_Load.ConfigList.Item(71).IndataValue
            EditConfig_26.CValue = BigConfig_Load.ConfigList.Item(72).IndataValue

        Catch ex As Exception
            ' Errors are shown rather than rethrown, so a caller of ReadValue cannot tell that it
            ' failed.
            MsgBox(Me.Text + " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of ReadValue: it writes each control back to the same list slot it was read from, in
    ''' the same order. A failure partway through leaves the earlier slots updated and the later
    ''' ones untouched.
    ''' </summary>
    Private Sub WriteValue()
        Try
            BigConfig_Load.ConfigList.Item(2).IndataValue = EditConfig_1.CValue
            BigConfig_Load.ConfigList.Item(3).IndataValue = EditConfig_2.CValue

            BigConfig_Sync.ConfigList.Item(55).IndataValue = EditConfig_27.CValue
            BigConfig_Sync.ConfigList.Item(79).IndataValue = EditConfig_28.CValue
            BigConfig_Sync.ConfigList.Item(80).IndataValue = EditConfig_29.CValue
            BigConfig_Sync.ConfigList.Item(56).IndataValue = EditConfig_30.CValue

            ' A checkbox is stored as 1 or 0. This matches ReadValue, which treats only the value
            ' 1 as checked. A combo with no selection stores SelectedIndex -1.
            BigConfig_Load.ConfigList.Item(34).IndataValue = IIf(CheckBox1.Checked = True, 1, 0)
            BigConfig_Load.ConfigList.Item(38).IndataValue = ComboBox1.SelectedIndex
            BigConfig_Load.ConfigList.Item(35).IndataValue = EditConfig_3.CValue
            BigConfig_Load.ConfigList.Item(36).IndataValue = EditConfig_4.CValue
            BigConfig_Load.ConfigList.Item(37).IndataValue = EditConfig_5.CValue

            BigConfig_Load.ConfigList.Item(39).IndataValue = IIf(CheckBox2.Checked = True, 1, 0)
            BigConfig_Load.ConfigList.Item(43).IndataValue = ComboBox2.SelectedIndex
            BigConfig_Load.ConfigList.Item(40).IndataValue = EditConfig_6.CValue
            BigConfig_Load.ConfigList.Item(41).IndataValue = EditConfig_7.CValue
            BigConfig_Load.ConfigList.Item(42).IndataValue = EditConfig_8.CValue

            BigConfig_Load.ConfigList.Item(44).IndataValue = IIf(CheckBox3.Checked = True, 1, 0)
            BigConfig_Load.ConfigList.Item(48).IndataValue = ComboBox3.SelectedIndex
            BigConfig_Load.ConfigList.Item(45).IndataValue = EditConfig_9.CValue
            BigConfig_Load.ConfigList.Item(46).IndataValue = EditConfig_10.CValue
            BigConfig_Load.ConfigList.Item(47).IndataValue = EditConfig_11.CValue

            BigConfig_Load.ConfigList.Item(49).IndataValue = IIf(CheckBox4.Checked = True, 1, 0)
            BigConfig_Load.ConfigList.Item(53).IndataValue = ComboBox4.SelectedIndex
            BigConfig_Load.ConfigList.Item(50).IndataValue = EditConfig_12.CValue
            BigConfig_Load.ConfigList.Item(51).IndataValue = EditConfig_13.CValue
            BigConfig_Load.ConfigList.Item(52).IndataValue = EditConfig_14.CValue

            BigConfig_Load.ConfigList.Item(54).IndataValue = IIf(CheckBox5.Checked = True, 1, 0)
            BigConfig_Load.ConfigList.Item(58).IndataValue = ComboBox5.SelectedIndex
            BigConfig_Load.ConfigList.Item(55).IndataValue = EditConfig_15.CValue
            BigConfig_Load.ConfigList.Item(56).IndataValue = EditConfig_16.CValue
            BigConfig_Load.ConfigList.Item(57).IndataValue = EditConfig_17.CValue

            BigConfig_Load.ConfigList.Item(59).IndataValue = IIf(CheckBox6.Checked = True, 1, 0)
            BigConfig_Load.ConfigList.Item(63).IndataValue = ComboBox6.SelectedIndex
            BigConfig_Load.ConfigList.Item(60).IndataValue = EditConfig_18.CValue
            BigConfig_Load.ConfigList.Item(61).IndataValue = EditConfig_19.CValue
            BigConfig_Load.ConfigList.Item(62).IndataValue = EditConfig_20.CValue

            BigConfig_Load.ConfigList.Item(64).IndataValue = IIf(CheckBox7.Checked = True, 1, 0)
            BigConfig_Load.ConfigList.Item(68).IndataValue = ComboBox7.SelectedIndex
            BigConfig_Load.ConfigList.Item(65).IndataValue = EditConfig_21.CValue
            BigConfig_Load.ConfigList.Item(66).IndataValue = EditConfig_22.CValue
            BigConfig_Load.ConfigList.Item(67).IndataValue = EditConfig_23.CValue

            BigConfig_Load.ConfigList.Item(69).IndataValue = IIf(CheckBox8.Checked = True, 1, 0)
            BigConfig_Load.ConfigList.Item(73).IndataValue = ComboBox8.SelectedIndex
            BigConfig_Load.ConfigList.Item(70).IndataValue = EditConfig_24.CValue
            BigConfig_Load.ConfigList.Item(71).IndataValue = EditConfig_25.CValue
            BigConfig_Load.ConfigList.Item(72).IndataValue = EditConfig_26.CValue

        Catch ex As Exception
            ' As in ReadValue, the error is reported only by a message box, with the form title as
            ' a prefix.
            MsgBox(Me.Text + " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Sets the group, checkbox, label and field captions for the language in Common.Language. Only
    ''' captions change; values and view text are left alone. It is public, so it can be called
    ''' again to relabel the form after the language changes.
    ''' </summary>
    Public Sub Linguister()
        '改变控件语言
        If Common.Language = Common._Language.zh_cn Then
            GroupBox0.Text = "发电机功率"
            EditConfig_1.CName = "额定有功功率"
            EditConfig_2.CName = "额定无功功率"
            EditConfig_27.CName = "带载斜率"
            EditConfig_28.CName = "带载斜率延时点"
            EditConfig_29.CName = "带载斜率延时"
            EditConfig_30.CName = "卸载斜率"

            CheckBox1.Text = "逆功率报警1"
            Label1.Text = "动作"
            EditConfig_3.CName = "设置值"
            EditConfig_4.CName = "返回值"
            EditConfig_5.CName = "延时值"

            CheckBox2.Text = "逆功率报警2"
            Label2.Text = "动作"
            EditConfig_6.CName = "设置值"
            EditConfig_7.CName = "返回值"
            EditConfig_8.CName = "延时值"

            CheckBox3.Text = "过功率报警1"
            Label3.Text = "动作"
            EditConfig_9.CName = "设置值"
            EditConfig_10.CName = "返回值"
            EditConfig_11.CName = "延时值"

            CheckBox4.Text = "过功率报警2"
            Label4.Text = "动作"
            EditConfig_12.CName = "设置值"
            EditConfig_13.CName = "返回值"
            EditConfig_14.CName = "延时值"

            CheckBox5.Text = "失磁故障1"
            Label5.Text = "动作"
            EditConfig_15.CName = "设置值"
            EditConfig_16.CName = "返回值"
            EditConfig_17.CName = "延时值"

            CheckBox6.Text = "失磁故障2"
            Label6.Text = "动作"
            EditConfig_18.CName = "设置值"
            EditConfig_19.CName = "返回值"
            EditConfig_20.CName = "延时值"

            CheckBox7.Text = "功率因数低报警1"
            Label7.Text = "动作"
            EditConfig_21.CName = "设置值"
            EditConfig_22.CName = "返回值"
            EditConfig_23.CName = "延时值"

            CheckBox8.Text = "功率因数低报警2"
            Label8.Text = "动作"
            EditConfig_24.CName = "设置值"
            EditConfig_25.CName = "返回值"
            EditConfig_26.CName = "延时值"
        ElseIf Common.Language = Common._Language.zh_tw Then
            GroupBox0.Text = "發電機功率"
            EditConfig_1.CName = "額定有功功率"
            EditConfig_2.CName = "額定無功功率"
            EditConfig_27.CName = "帶載斜率"
            EditConfig_28.CName = "帶載斜率延時點"
            EditConfig_29.CName = "帶載斜率延時"
            EditConfig_30.CName = "卸載斜率"

            CheckBox1.Text = "逆功率報警1"
            Label1.Text = "動作"
            EditConfig_3.CName = "設置值"
            EditConfig_4.CName = "返回值"
            EditConfig_5.CName = "延時值"

            CheckBox2.Text = "逆功率報警2"
            Label2.Text = "動作"
            EditConfig_6.CName = "設置值"
            EditConfig_7.CName = "返回值"
            EditConfig_8.CName = "延時值"

            CheckBox3.Text = "過功率報警1"
            Label3.Text = "動作"
            EditConfig_9.CName = "設置值"
            EditConfig_10.CName = "返回值"
            EditConfig_11.CName = "延時值"

            CheckBox4.Text = "過功率報警2"
            Label4.Text = "動作"
            EditConfig_12.CName = "設置值"
            EditConfig_13.CName = "返回值"
            EditConfig_14.CName = "延時值"

            CheckBox5.Text = "失磁故障1"
            Label5.Text = "動作"
            EditConfig_15.CName = "設置值"
            EditConfig_16.CName = "返回值"
            EditConfig_17.CName = "延時值"

            CheckBox6.Text = "失磁故障2"
            Label6.Text = "動作"
            EditConfig_18.CName = "設置值"
            EditConfig_19.CName = "返回值"
            EditConfig_20.CName = "延時值"

            CheckBox7.Text = "功率因數低報警1"
            Label7.Text = "動作"
            EditConfig_21.CName = "設置值"
            EditConfig_22.CName = "返回值"
            EditConfig_23.CName = "延時值"

            CheckBox8.Text = "功率因數低報警2"
            Label8.Text = "動作"
            EditConfig_24.CName = "設置值"
            EditConfig_25.CName = "返回值"
            EditConfig_26.CName = "延時值"
        Else
            ' In every branch, each alarm group has the same layout: a checkbox title, an action
            ' label, and three fields captioned as set value, return value and delay, in that
            ' order.
            GroupBox0.Text = "Generator Power"
            EditConfig_1.CName = "Rated Power(W)"
            EditConfig_2.CName = "Rated Power(var)"
            EditConfig_27.CName = "Load Ramp Rate"
            EditConfig_28.CName = "Load Ramp Point"
            EditConfig_29.CName = "Load Ramp Delay"
            EditConfig_30.CName = "Unload Ramp Rate"

            CheckBox1.Text = "Reverse Power 1"
            Label1.Text = "Action"
            EditConfig_3.CName = "SetVal"
            EditConfig_4.CName = "Return"
            EditConfig_5.CName = "Delay"

            CheckBox2.Text = "Reverse Power 2"
            Label2.Text = "Action"
            EditConfig_6.CName = "SetVal"
            EditConfig_7.CName = "Return"
            EditConfig_8.CName = "Delay"

            CheckBox3.Text = "Over Power 1"
            Label3.Text = "Action"
            EditConfig_9.CName = "SetVal"
            EditConfig_10.CName = "Return"
            EditConfig_11.CName = "Delay"

            CheckBox4.Text = "Over Power 2"
            Label4.Text = "Action"
            EditConfig_12.CName = "SetVal"
            EditConfig_13.CName = "Return"
            EditConfig_14.CName = "Delay"

            CheckBox5.Text = "Excition Loss 1"
            Label5.Text = "Action"
            EditConfig_15.CName = "SetVal"
            EditConfig_16.CName = "Return"
            EditConfig_17.CName = "Delay"

            CheckBox6.Text = "Excition Loss 2"
            Label6.Text = "Action"
            EditConfig_18.CName = "SetVal"
            EditConfig_19.CName = "Return"
            EditConfig_20.CName = "Delay"

            CheckBox7.Text = "PF Low 1"
            Label7.Text = "Action"
            EditConfig_21.CName = "SetVal"
            EditConfig_22.CName = "Return"
            EditConfig_23.CName = "Delay"

            CheckBox8.Text = "PF Low 2"
            Label8.Text = "Action"
            EditConfig_24.CName = "SetVal"
            EditConfig_25.CName = "Return"
            EditConfig_26.CName = "Delay"
        End If
    End Sub

    ''' <summary>
    ''' Moving the pointer over the form or over Panel0 or Panel9 gives Panel0 the focus. This takes
    ''' the focus away from whichever child control last held it.
    ''' </summary>
    Private Sub Frm_Loads_kW_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseEnter, Panel0.MouseEnter, Panel9.MouseEnter
        Me.Panel0.Focus()
    End Sub

    ''' <summary>
    ''' WinForms calls ScrollToControl to choose the scroll position when a child control receives
    ''' the focus. Returning the current AutoScrollPosition keeps the form from jumping when the
    ''' focus moves, including the moves made by the MouseEnter handler above.
    ''' </summary>
    Protected Overrides Function ScrollToControl(ByVal activeControl As System.Windows.Forms.Control) As System.Drawing.Point
        Return Me.AutoScrollPosition
    End Function

#End Region

#Region "事件"

    ''' <summary>
    ''' Shared handler for the set and return fields of the reverse power and over power groups. The
    ''' delay fields are not in this list and keep their own display. Each field stores tenths of a
    ''' percent of the rated active power in EditConfig_1.
    ''' </summary>
    Private Sub EditConfig_3_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_3.CValueChange, _
    EditConfig_4.CValueChange, EditConfig_9.CValueChange, EditConfig_10.CValueChange, EditConfig_12.CValueChange, EditConfig_13.CValueChange, _
    EditConfig_6.CValueChange, EditConfig_7.CValueChange

        Dim cfg As UserControl.EditConfig_ = sender
        ' Worked example: with CValue 50 and EditConfig_1.CValue 200, the text begins "5.0%(". It
        ' is followed by GetDoubleNum applied to 200*50/1000 = 10 with arguments 1 and Add, and
        ' then "kW)".
        cfg.CView = Format(cfg.CValue / 10, "0.0") & "%(" & SharedFun.GetDoubleNum(EditConfig_1.CValue * cfg.CValue / 1000, 1, SharedFun.Add_Cut.Add) & "kW)"
    End Sub

    ''' <summary>
    ''' Same scheme as the kW handler, applied to the set and return fields of the two excitation
    ''' loss groups. Here the percentage is taken against the rated reactive power in EditConfig_2,
    ''' and the unit shown is kvar.
    ''' </summary>
    Private Sub EditConfig_18_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_18.CValueChange, _
    EditConfig_19.CValueChange, EditConfig_15.CValueChange, EditConfig_16.CValueChange

        Dim cfg As UserControl.EditConfig_ = sender
        ' Worked example: with CValue 150 and EditConfig_2.CValue 400, the text begins "15.0%(".
        ' It is followed by GetDoubleNum of 400*150/1000 = 60, and then "kvar)".
        cfg.CView = Format(cfg.CValue / 10, "0.0") & "%(" & SharedFun.GetDoubleNum(EditConfig_2.CValue * cfg.CValue / 1000, 1, SharedFun.Add_Cut.Add) & "kvar)"
    End Sub

    ''' <summary>
    ''' Changing the rated active power changes the kW figure of every dependent field, even though
    ''' those fields' own values stay the same. All eight views are rebuilt with the same formula as
    ''' the shared handler. A field added to that handler must also be added here.
    ''' </summary>
    Private Sub EditConfig_1_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_1.CValueChange
        EditConfig_3.CView = Format(EditConfig_3.CValue / 10, "0.0") & "%(" & SharedFun.GetDoubleNum(EditConfig_1.CValue * EditConfig_3.CValue / 1000, 1, SharedFun.Add_Cut.Add) & "kW)"
        EditConfig_4.CView = Format(EditConfig_4.CValue / 10, "0.0") & "%(" & SharedFun.GetDoubleNum(EditConfig_1.CValue * EditConfig_4.CValue / 1000, 1, SharedFun.Add_Cut.Add) & "kW)"
        EditConfig_6.CView = Format(EditConfig_6.CValue / 10, "0.0") & "%(" & SharedFun.GetDoubleNum(EditConfig_1.CValue * EditConfig_6.CValue / 1000, 1, SharedFun.Add_Cut.Add) & "kW)"
        EditConfig_7.CView = Format(EditConfig_7.CValue / 10, "0.0") & "%(" & SharedFun.GetDoubleNum(EditConfig_1.CValue * EditConfig_7.CValue / 1000, 1, SharedFun.Add_Cut.Add) & "kW)"
        EditConfig_9.CView = Format(EditConfig_9.CValue / 10, "0.0") & "%(" & SharedFun.GetDoubleNum(EditConfig_1.CValue * EditConfig_9.CValue / 1000, 1, SharedFun.Add_Cut.Add) & "kW)"
        EditConfig_10.CView = Format(EditConfig_10.CValue / 10, "0.0") & "%(" & SharedFun.GetDoubleNum(EditConfig_1.CValue * EditConfig_10.CValue / 1000, 1, SharedFun.Add_Cut.Add) & "kW)"
        EditConfig_12.CView = Format(EditConfig_12.CValue / 10, "0.0") & "%(" & SharedFun.GetDoubleNum(EditConfig_1.CValue * EditConfig_12.CValue / 1000, 1, SharedFun.Add_Cut.Add) & "kW)"
        EditConfig_13.CView = Format(EditConfig_13.CValue / 10, "0.0") & "%(" & SharedFun.GetDoubleNum(EditConfig_1.CValue * EditConfig_13.CValue / 1000, 1, SharedFun.Add_Cut.Add) & "kW)"
    End Sub

    ''' <summary>
    ''' Same idea for the rated reactive power: it rebuilds the kvar text of the four excitation
    ''' loss fields. This list must match the one in EditConfig_18_CValueChange.
    ''' </summary>
    Private Sub EditConfig_2_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_2.CValueChange
        EditConfig_15.CView = Format(EditConfig_15.CValue / 10, "0.0") & "%(" & SharedFun.GetDoubleNum(EditConfig_2.CValue * EditConfig_15.CValue / 1000, 1, SharedFun.Add_Cut.Add) & "kvar)"
        EditConfig_16.CView = Format(EditConfig_16.CValue / 10, "0.0") & "%(" & SharedFun.GetDoubleNum(EditConfig_2.CValue * EditConfig_16.CValue / 1000, 1, SharedFun.Add_Cut.Add) & "kvar)"
        EditConfig_18.CView = Format(EditConfig_18.CValue / 10, "0.0") & "%(" & SharedFun.GetDoubleNum(EditConfig_2.CValue * EditConfig_18.CValue / 1000, 1, SharedFun.Add_Cut.Add) & "kvar)"
        EditConfig_19.CView = Format(EditConfig_19.CValue / 10, "0.0") & "%(" & SharedFun.GetDoubleNum(EditConfig_2.CValue * EditConfig_19.CValue / 1000, 1, SharedFun.Add_Cut.Add) & "kvar)"
    End Sub

    ''' <summary>
    ''' Each alarm checkbox enables or disables its own panel. CheckedChanged fires only when the
    ''' checked state actually changes. When ReadValue sets a checkbox to the state it already has,
    ''' the panel keeps whatever enabled state it had before.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Panel1.Enabled = CheckBox1.Checked
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Panel2.Enabled = CheckBox2.Checked
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        Panel3.Enabled = CheckBox3.Checked
    End Sub

    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        Panel4.Enabled = CheckBox4.Checked
    End Sub

    Private Sub CheckBox5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged
        Panel5.Enabled = CheckBox5.Checked
    End Sub

    Private Sub CheckBox6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox6.CheckedChanged
        Panel6.Enabled = CheckBox6.Checked
    End Sub

    Private Sub CheckBox7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox7.CheckedChanged
        Panel7.Enabled = CheckBox7.Checked
    End Sub

    Private Sub CheckBox8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox8.CheckedChanged
        Panel8.Enabled = CheckBox8.Checked
    End Sub

#End Region

End Class
