' Lets the user edit entries 26 through 51 of Define_9700.BigConfig_Engine.ConfigList. These are
' one base value (EditConfig_0) and five alarm groups, each with an enable checkbox, an action
' combo and three numeric editors. ReadValue copies the list into the controls when the form
' loads, and again when it is re-enabled with Define_9700.ReadValueFlag set. WriteValue copies the
' controls back when the form closes, or when it is re-enabled with the flag clear. Linguister
' sets the captions for the current Common.Language. The CValueChange handlers show each
' percentage editor as a percent plus a voltage derived from EditConfig_0.
Imports NorleNix

Public Class Frm_Engine_Volt

#Region " Windows 窗体设计器生成的代码 "

    ''' <summary>
    ''' Runs only when the form becomes enabled; disabling it does nothing. The shared ReadValueFlag
    ''' picks the direction: True refreshes the controls from the list, False pushes the controls
    ''' into the list.
    ''' </summary>
    Private Sub Frm_Engine_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.EnabledChanged
        If Me.Enabled = True Then
            If Define_9700.ReadValueFlag = True Then ReadValue() Else WriteValue()
        End If
    End Sub

    ''' <summary>
    ''' Writes back on close so that edits made since the last enable reach the shared list.
    ''' </summary>
    Private Sub Frm_Engine_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Sub Frm_Engine_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The combos must be filled before ReadValue runs, because setting SelectedIndex on an
        ' empty combo throws. Each of the five combos gets the same three action entries, so one
        ' stored index means the same action in every group.
        Common_9700.AddComboItem(ComboBox1, _
          ParaSet_9700.Action_C, _
          ParaSet_9700.Action_TW, _
          ParaSet_9700.Action_E)
        Common_9700.AddComboItem(ComboBox2, _
         ParaSet_9700.Action_C, _
         ParaSet_9700.Action_TW, _
         ParaSet_9700.Action_E)
        Common_9700.AddComboItem(ComboBox3, _
        ParaSet_9700.Action_C, _
        ParaSet_9700.Action_TW, _
        ParaSet_9700.Action_E)
        Common_9700.AddComboItem(ComboBox4, _
       ParaSet_9700.Action_C, _
       ParaSet_9700.Action_TW, _
       ParaSet_9700.Action_E)
        Common_9700.AddComboItem(ComboBox5, _
       ParaSet_9700.Action_C, _
       ParaSet_9700.Action_TW, _
       ParaSet_9700.Action_E)
        ' Captions are set before ReadValue, so the values that ReadValue loads appear under
        ' already translated labels.
        Linguister()
        ReadValue()

    End Sub

#End Region

    ''' <summary>
    ''' The index layout is 26 for the base value, then five groups starting at b = 27, 32, 37, 42
    ''' and 47. Each group holds b for the enable flag, b+1 to b+3 for the three editors and b+4 for
    ''' the action index. For example, the third group uses 37 for the flag, 38 to 40 for
    ''' EditConfig_7 to 9 and 41 for ComboBox3.
    ''' </summary>
    Private Sub ReadValue()
        Try
            ' EditConfig_0 is loaded first so that later assignments, which raise the shared
            ' CValueChange handler, compute their voltages from the new base value, not a stale
            ' one.
            EditConfig_0.CValue = Define_9700.BigConfig_Engine.ConfigList(26).IndataValue

            ' Only a stored 1 checks the box; 0 or any other value leaves it unchecked. Changing
            ' Checked raises CheckedChanged, which enables or disables the matching panel.
            CheckBox1.Checked = IIf(Define_9700.BigConfig_Engine.ConfigList(27).IndataValue = 1, True, False)
            ' SelectedIndex accepts only -1 up to the item count minus one (here 2). A larger
            ' stored value throws and jumps to the Catch, so every control after that point keeps
            ' its previous value.
            ComboBox1.SelectedIndex = Define_9700.BigConfig_Engine.ConfigList(31).IndataValue
            EditConfig_1.CValue = Define_9700.BigConfig_Engine.ConfigList(28).IndataValue
            EditConfig_2.CValue = Define_9700.BigConfig_Engine.ConfigList(29).IndataValue
            EditConfig_3.CValue = Define_9700.BigConfig_Engine.ConfigList(30).IndataValue

            CheckBox2.Checked = IIf(Define_9700.BigConfig_Engine.ConfigList(32).IndataValue = 1, True, False)
            ComboBox2.SelectedIndex = Define_9700.BigConfig_Engine.ConfigList(36).IndataValue
            EditConfig_4.CValue = Define_9700.BigConfig_Engine.ConfigList(33).IndataValue
            EditConfig_5.CValue = Define_9700.BigConfig_Engine.ConfigList(34).IndataValue
            EditConfig_6.CValue = Define_9700.BigConfig_Engine.ConfigList(35).IndataValue

            CheckBox3.Checked = IIf(Define_9700.BigConfig_Engine.ConfigList(37).IndataValue = 1, True, False)
            ComboBox3.SelectedIndex = Define_9700.BigConfig_Engine.ConfigList(41).IndataValue
            EditConfig_7.CValue = Define_9700.BigConfig_Engine.ConfigList(38).IndataValue
            EditConfig_8.CValue = Define_9700.BigConfig_Engine.ConfigList(39).IndataValue
            EditConfig_9.CValue = Define_9700.BigConfig_Engine.ConfigList(40).IndataValue

            CheckBox4.Checked = IIf(Define_9700.BigConfig_Engine.ConfigList(42).IndataValue = 1, True, False)
            ComboBox4.SelectedIndex = Define_9700.BigConfig_Engine.ConfigList(46).IndataValue
            EditConfig_10.CValue = Define_9700.BigConfig_Engine.ConfigList(43).IndataValue
            EditConfig_11.CValue = Define_9700.BigConfig_Engine.ConfigList(44).IndataValue
            EditConfig_12.CValue = Define_9700.BigConfig_Engine.ConfigList(45).IndataValue

            CheckBox5.Checked = IIf(Define_9700.BigConfig_Engine.ConfigList(47).IndataValue = 1, True, False)
            ComboBox5.SelectedIndex = Define_9700.BigConfig_Engine.ConfigList(51).IndataValue
            EditConfig_13.CValue = Define_9700.BigConfig_Engine.ConfigList(48).IndataValue
            EditConfig_14.CValue = Define_9700.BigConfig_Engine.ConfigList(49).IndataValue
            EditConfig_15.CValue = Define_9700.BigConfig_Engine.ConfigList(50).IndataValue
        Catch ex As Exception
            ' One handler covers the whole block. A failure partway leaves a mix of new and old
            ' control values, and the message names only the method, not the entry that failed.
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    ''' <summary>
    ''' Mirrors ReadValue with the same index layout, so a change to one method must be matched in
    ''' the other.
    ''' </summary>
    Private Sub WriteValue()
        Try
            Define_9700.BigConfig_Engine.ConfigList(26).IndataValue = EditConfig_0.CValue

            ' A checked box is stored as 1 and an unchecked box as 0, which ReadValue maps back
            ' exactly.
            Define_9700.BigConfig_Engine.ConfigList(27).IndataValue = IIf(CheckBox1.Checked = True, 1, 0)
            ' The raw SelectedIndex is stored, so -1 is written if no action is selected.
            Define_9700.BigConfig_Engine.ConfigList(31).IndataValue = ComboBox1.SelectedIndex
            Define_9700.BigConfig_Engine.ConfigList(28).IndataValue = EditConfig_1.CValue
            Define_9700.BigConfig_Engine.ConfigList(29).IndataValue = EditConfig_2.CValue
            Define_9700.BigConfig_Engine.ConfigList(30).IndataValue = EditConfig_3.CValue

            Define_9700.BigConfig_Engine.ConfigList(32).IndataValue = IIf(CheckBox2.Checked = True, 1, 0)
            Define_9700.BigConfig_Engine.ConfigList(36).IndataValue = ComboBox2.SelectedIndex
            Define_9700.BigConfig_Engine.ConfigList(33).IndataValue = EditConfig_4.CValue
            Define_9700.BigConfig_Engine.ConfigList(34).IndataValue = EditConfig_5.CValue
            Define_9700.BigConfig_Engine.ConfigList(35).IndataValue = EditConfig_6.CValue

            Define_9700.BigConfig_Engine.ConfigList(37).IndataValue = IIf(CheckBox3.Checked = True, 1, 0)
            Define_9700.BigConfig_Engine.ConfigList(41).IndataValue = ComboBox3.SelectedIndex
            Define_9700.BigConfig_Engine.ConfigList(38).IndataValue = EditConfig_7.CValue
            Define_9700.BigConfig_Engine.ConfigList(39).IndataValue = EditConfig_8.CValue
            Define_9700.BigConfig_Engine.ConfigList(40).IndataValue = EditConfig_9.CValue

            Define_9700.BigConfig_Engine.ConfigList(42).IndataValue = IIf(CheckBox4.Checked = True, 1, 0)
            Define_9700.BigConfig_Engine.ConfigList(46).IndataValue = ComboBox4.SelectedIndex
            Define_9700.BigConfig_Engine.ConfigList(43).IndataValue = EditConfig_10.CValue
            Define_9700.BigConfig_Engine.ConfigList(44).IndataValue = EditConfig_11.CValue
            Define_9700.BigConfig_Engine.ConfigList(45).IndataValue = EditConfig_12.CValue

            Define_9700.BigConfig_Engine.ConfigList(47).IndataValue = IIf(CheckBox5.Checked = True, 1, 0)
            Define_9700.BigConfig_Engine.ConfigList(51).IndataValue = ComboBox5.SelectedIndex
            Define_9700.BigConfig_Engine.ConfigList(48).IndataValue = EditConfig_13.CValue
            Define_9700.BigConfig_Engine.ConfigList(49).IndataValue = EditConfig_14.CValue
            Define_9700.BigConfig_Engine.ConfigList(50).IndataValue = EditConfig_15.CValue
        Catch ex As Exception
            ' A failure here can leave the shared list partly updated, because entries already
            ' assigned are not rolled back.
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Changes captions only, never values. Chinese and Taiwanese have their own branches, and any
    ''' other language falls through to the English captions.
    ''' </summary>
    Sub Linguister()
        If Common.Language = Common._Language.Chinese Then
            GroupBox0.Text = "电池电压"
            EditConfig_0.CName = "电池电压设置"
            CheckBox1.Text = "电池过压报警1"
            Label1.Text = "动作"
            EditConfig_1.CName = "设置值"
            EditConfig_2.CName = "返回值"
            EditConfig_3.CName = "延时值"

            CheckBox2.Text = "电池过压报警2"
            Label2.Text = "动作"
            EditConfig_4.CName = "设置值"
            EditConfig_5.CName = "返回值"
            EditConfig_6.CName = "延时值"

            CheckBox3.Text = "电池欠压报警1"
            Label3.Text = "动作"
            EditConfig_7.CName = "设置值"
            EditConfig_8.CName = "返回值"
            EditConfig_9.CName = "延时值"

            CheckBox4.Text = "电池欠压报警2"
            Label4.Text = "动作"
            EditConfig_10.CName = "设置值"
            EditConfig_11.CName = "返回值"
            EditConfig_12.CName = "延时值"

            CheckBox5.Text = "充电失败报警"
            Label5.Text = "动作"
            EditConfig_13.CName = "设置值"
            EditConfig_14.CName = "返回值"
            EditConfig_15.CName = "延时值"
        ElseIf Common.Language = Common._Language.Taiwanese Then
            GroupBox0.Text = "電池電壓"
            EditConfig_0.CName = "電池電壓設置"
            CheckBox1.Text = "電池過壓報警1"
            Label1.Text = "動作"
            EditConfig_1.CName = "設置值"
            EditConfig_2.CName = "返回值"
            EditConfig_3.CName = "延時值"

            CheckBox2.Text = "電池過壓報警2"
            Label2.Text = "動作"
            EditConfig_4.CName = "設置值"
            EditConfig_5.CName = "返回值"
            EditConfig_6.CName = "延時值"

            CheckBox3.Text = "電池欠壓報警1"
            Label3.Text = "動作"
            EditConfig_7.CName = "設置值"
            EditConfig_8.CName = "返回值"
            EditConfig_9.CName = "延時值"

            CheckBox4.Text = "電池欠壓報警2"
            Label4.Text = "動作"
            EditConfig_10.CName = "設置值"
            EditConfig_11.CName = "返回值"
            EditConfig_12.CName = "延時值"

            CheckBox5.Text = "充電失敗報警"
            Label5.Text = "動作"
            EditConfig_13.CName = "設置值"
            EditConfig_14.CName = "返回值"
            EditConfig_15.CName = "延時值"

        Else
            GroupBox0.Text = "Battery Voltage"
            EditConfig_0.CName = "Rated Voltage"
            CheckBox1.Text = "Over Voltage 1"
            Label1.Text = "Action"
            EditConfig_1.CName = "SetVal"
            EditConfig_2.CName = "Return"
            EditConfig_3.CName = "Delay"

            CheckBox2.Text = "Over Voltage 2"
            Label2.Text = "Action"
            EditConfig_4.CName = "SetVal"
            EditConfig_5.CName = "Return"
            EditConfig_6.CName = "Delay"

            CheckBox3.Text = "Under Voltage 1"
            Label3.Text = "Action"
            EditConfig_7.CName = "SetVal"
            EditConfig_8.CName = "Return"
            EditConfig_9.CName = "Delay"

            CheckBox4.Text = "Under Voltage 2"
            Label4.Text = "Action"
            EditConfig_10.CName = "SetVal"
            EditConfig_11.CName = "Return"
            EditConfig_12.CName = "Delay"

            CheckBox5.Text = "Charge Alt Fail"
            Label5.Text = "Action"
            EditConfig_13.CName = "SetVal"
            EditConfig_14.CName = "Return"
            EditConfig_15.CName = "Delay"
        End If
    End Sub

    ''' <summary>
    ''' A new base value changes the voltage of every percentage editor, so the eight set and return
    ''' editors of the first four groups are redrawn here. The delay editors and EditConfig_13 to 15
    ''' are not redrawn. For example, with EditConfig_0 = 240 and EditConfig_1 = 1200, the text is
    ''' "120.0%(" followed by GetDoubleNum applied to 240 * 1200 / 10000 = 28.8, then "V)".
    ''' </summary>
    Private Sub EditConfig_0_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_0.CValueChange
        ' Uses the same formula as the shared handler below, so a change to the display format
        ' must be made in both places.
        EditConfig_1.CView = Format(EditConfig_1.CValue / 10, "0.0") & "%(" & SharedFun.GetDoubleNum(EditConfig_0.CValue * EditConfig_1.CValue / 10000, 1, SharedFun.Add_Cut.Add) & "V)"
        EditConfig_2.CView = Format(EditConfig_2.CValue / 10, "0.0") & "%(" & SharedFun.GetDoubleNum(EditConfig_0.CValue * EditConfig_2.CValue / 10000, 1, SharedFun.Add_Cut.Add) & "V)"

        EditConfig_4.CView = Format(EditConfig_4.CValue / 10, "0.0") & "%(" & SharedFun.GetDoubleNum(EditConfig_0.CValue * EditConfig_4.CValue / 10000, 1, SharedFun.Add_Cut.Add) & "V)"
        EditConfig_5.CView = Format(EditConfig_5.CValue / 10, "0.0") & "%(" & SharedFun.GetDoubleNum(EditConfig_0.CValue * EditConfig_5.CValue / 10000, 1, SharedFun.Add_Cut.Add) & "V)"

        EditConfig_7.CView = Format(EditConfig_7.CValue / 10, "0.0") & "%(" & SharedFun.GetDoubleNum(EditConfig_0.CValue * EditConfig_7.CValue / 10000, 1, SharedFun.Add_Cut.Add) & "V)"
        EditConfig_8.CView = Format(EditConfig_8.CValue / 10, "0.0") & "%(" & SharedFun.GetDoubleNum(EditConfig_0.CValue * EditConfig_8.CValue / 10000, 1, SharedFun.Add_Cut.Add) & "V)"

        EditConfig_10.CView = Format(EditConfig_10.CValue / 10, "0.0") & "%(" & SharedFun.GetDoubleNum(EditConfig_0.CValue * EditConfig_10.CValue / 10000, 1, SharedFun.Add_Cut.Add) & "V)"
        EditConfig_11.CView = Format(EditConfig_11.CValue / 10, "0.0") & "%(" & SharedFun.GetDoubleNum(EditConfig_0.CValue * EditConfig_11.CValue / 10000, 1, SharedFun.Add_Cut.Add) & "V)"

    End Sub

    ''' <summary>
    ''' An unchecked alarm disables its panel, but WriteValue still stores that panel's editor and
    ''' combo values.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        Panel1.Enabled = CheckBox1.Checked
    End Sub
    Private Sub CheckBox2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox2.CheckedChanged
        Panel2.Enabled = CheckBox2.Checked
    End Sub
    Private Sub CheckBox3_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox3.CheckedChanged
        Panel3.Enabled = CheckBox3.Checked
    End Sub
    Private Sub CheckBox4_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox4.CheckedChanged
        Panel4.Enabled = CheckBox4.Checked
    End Sub
    Private Sub CheckBox5_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox5.CheckedChanged
        Panel5.Enabled = CheckBox5.Checked
    End Sub

    ''' <summary>
    ''' Shared by the same eight editors that the EditConfig_0 handler redraws, so it refreshes only
    ''' the editor whose value changed.
    ''' </summary>
    Private Sub EditConfig_1_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_1.CValueChange, EditConfig_2.CValueChange, EditConfig_4.CValueChange, EditConfig_5.CValueChange, EditConfig_7.CValueChange, EditConfig_8.CValueChange, EditConfig_10.CValueChange, EditConfig_11.CValueChange
        ' The sender is always one of the handled EditConfig_ controls, so the cast holds.
        With CType(sender, UserControl.EditConfig_)
            ' The stored value is tenths of a percent, so 955 shows as "95.5%". The voltage
            ' multiplies by the current EditConfig_0 value and divides by 10000 to undo both
            ' scalings.
            .CView = Format(.CValue / 10, "0.0") & "%(" & SharedFun.GetDoubleNum(EditConfig_0.CValue * .CValue / 10000, 1, SharedFun.Add_Cut.Add) & "V)"
        End With
    End Sub
End Class
