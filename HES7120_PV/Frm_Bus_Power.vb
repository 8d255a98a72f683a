' Binds one page of bus power settings to entries 30 to 44 of BigConfig_Bus.ConfigList, copying
' values between that shared list and the form's combo boxes, check boxes and EditConfig controls.
' Load sets the captions, fills the combo boxes and then calls ReadValue. Closing calls
' WriteValue, and re-enabling the form does one or the other depending on the shared
' ReadValueFlag. Changes to EditConfig_0 or to the set and return values rebuild the displayed
' text of those values, and each check box enables or disables its own panel.
Imports NorleNix
Public Class Frm_Bus_Power

    ''' <summary>
    ''' Nothing is copied when the form becomes disabled. ReadValueFlag, set outside this form,
    ''' decides whether the shared list overwrites the controls or the controls overwrite the list.
    ''' </summary>
    Private Sub Frm_Mains_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If ReadValueFlag Then
                Call ReadValue()
            Else
                Call WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_Mains_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Closing always copies the control values back into the shared list, so edits are kept
        ' without a separate save step.
        Call WriteValue()
    End Sub

    Private Sub Frm_Mains_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Captions are set first. The combo boxes must be filled before ReadValue runs, because
        ' setting SelectedIndex past the item count throws, and that would end ReadValue at its
        ' catch.
        Call Linguister()

        ' Both action combo boxes get the same item set, so a stored action index means the same
        ' choice in either one.
        AddComboItem(ComboBox1, ParaSet_HES7120_PV.Action_C, ParaSet_HES7120_PV.Action_TW, ParaSet_HES7120_PV.Action_E)
        AddComboItem(ComboBox2, ParaSet_HES7120_PV.Action_C, ParaSet_HES7120_PV.Action_TW, ParaSet_HES7120_PV.Action_E)
        AddComboItem(ComboBox3, ParaSet_HES7120_PV.BusPower_Input_C, ParaSet_HES7120_PV.BusPower_Input_TW, ParaSet_HES7120_PV.BusPower_Input_E)
        AddComboItem(ComboBox4, ParaSet_HES7120_PV.BusPower_Input_C, ParaSet_HES7120_PV.BusPower_Input_TW, ParaSet_HES7120_PV.BusPower_Input_E)

        Call ReadValue()
    End Sub

    '读取值
    Private Sub ReadValue()
        ' A single Try covers every assignment, so the first failing entry skips all later ones,
        ' and only a message box reports it.
        Try
            ComboBox3.SelectedIndex = BigConfig_Bus.ConfigList(31).IndataValue
            ComboBox4.SelectedIndex = BigConfig_Bus.ConfigList(32).IndataValue
            ' ConfigList entries are not in index order here: each control is tied to one fixed
            ' index, and entry 30 is read after 33 and 34.
            EditConfig_0.CValue = BigConfig_Bus.ConfigList(33).IndataValue
            EditConfig_7.CValue = BigConfig_Bus.ConfigList(34).IndataValue
            EditConfig_8.CValue = BigConfig_Bus.ConfigList(30).IndataValue

            ' Only a stored value of exactly 1 checks the box; any other value unchecks it. When
            ' the state changes, setting Checked raises CheckedChanged, which enables or disables
            ' Panel3.
            CheckBox1.Checked = IIf(BigConfig_Bus.ConfigList(35).IndataValue = 1, True, False)
            ' The stored value is used directly as the item index, so it must lie within the items
            ' added in Load.
            ComboBox1.SelectedIndex = BigConfig_Bus.ConfigList(39).IndataValue
            EditConfig_1.CValue = BigConfig_Bus.ConfigList(36).IndataValue
            EditConfig_2.CValue = BigConfig_Bus.ConfigList(37).IndataValue
            EditConfig_3.CValue = BigConfig_Bus.ConfigList(38).IndataValue


            CheckBox2.Checked = IIf(BigConfig_Bus.ConfigList(40).IndataValue = 1, True, False)
            ComboBox2.SelectedIndex = BigConfig_Bus.ConfigList(44).IndataValue
            EditConfig_4.CValue = BigConfig_Bus.ConfigList(41).IndataValue
            EditConfig_5.CValue = BigConfig_Bus.ConfigList(42).IndataValue
            EditConfig_6.CValue = BigConfig_Bus.ConfigList(43).IndataValue
        Catch ex As Exception
            MsgBox(Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    '写入值
    Private Sub WriteValue()
        Try
            ' Writes to the same indices that ReadValue reads, so the two methods must be kept in
            ' step: each control maps to the same entry in both.
            BigConfig_Bus.ConfigList(31).IndataValue = ComboBox3.SelectedIndex
            BigConfig_Bus.ConfigList(32).IndataValue = ComboBox4.SelectedIndex
            BigConfig_Bus.ConfigList(33).IndataValue = EditConfig_0.CValue
            BigConfig_Bus.ConfigList(34).IndataValue = EditConfig_7.CValue
            BigConfig_Bus.ConfigList(30).IndataValue = EditConfig_8.CValue

            ' Check boxes are stored as 1 or 0, which matches the equals-1 test in ReadValue.
            BigConfig_Bus.ConfigList(35).IndataValue = IIf(CheckBox1.Checked, 1, 0)
            BigConfig_Bus.ConfigList(39).IndataValue = ComboBox1.SelectedIndex
            BigConfig_Bus.ConfigList(36).IndataValue = EditConfig_1.CValue
            BigConfig_Bus.ConfigList(37).IndataValue = EditConfig_2.CValue
            BigConfig_Bus.ConfigList(38).IndataValue = EditConfig_3.CValue

            BigConfig_Bus.ConfigList(40).IndataValue = IIf(CheckBox2.Checked, 1, 0)
            BigConfig_Bus.ConfigList(44).IndataValue = ComboBox2.SelectedIndex
            BigConfig_Bus.ConfigList(41).IndataValue = EditConfig_4.CValue
            BigConfig_Bus.ConfigList(42).IndataValue = EditConfig_5.CValue
            BigConfig_Bus.ConfigList(43).IndataValue = EditConfig_6.CValue
        Catch ex As Exception
            ' As in ReadValue, one failure skips every later write, so the list can be left partly
            ' updated.
            MsgBox(Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    Public Sub Linguister()
        ' Any Language value other than C or TW falls through to the English captions.
        If Language = _Language.C Then
            Me.GroupBox3.Text = "母排功率"
            Label2.Text = "有功功率输入选择"
            Label4.Text = "无功功率输入选择"
            EditConfig_0.CName = "母排额定有功功率"
            EditConfig_7.CName = "母排额定无功功率"
            EditConfig_8.CName = "电流互感器变比"

            CheckBox1.Text = "逆功率设置"
            Label3.Text = "动作"
            EditConfig_1.CName = "设置值"
            EditConfig_2.CName = "返回值"
            EditConfig_3.CName = "延时值"

            CheckBox2.Text = "过功率设置"
            Label1.Text = "动作"
            EditConfig_4.CName = "设置值"
            EditConfig_5.CName = "返回值"
            EditConfig_6.CName = "延时值"

        ElseIf Language = _Language.TW Then
            Me.GroupBox3.Text = "母排功率"
            Label2.Text = "有功功率輸入選擇"
            Label4.Text = "無功功率輸入選擇"
            EditConfig_0.CName = "母排額定有功功率"
            EditConfig_7.CName = "母排額定無功功率"
            EditConfig_8.CName = "電流互感器變比"

            CheckBox1.Text = "逆功率設置"
            Label3.Text = "動作"
            EditConfig_1.CName = "設置值"
            EditConfig_2.CName = "返回值"
            EditConfig_3.CName = "延時值"

            CheckBox2.Text = "過功率設置"
            Label1.Text = "動作"
            EditConfig_4.CName = "設置值"
            EditConfig_5.CName = "返回值"
            EditConfig_6.CName = "延時值"
        Else
            Me.GroupBox3.Text = "Bus Power"
            Label2.Text = "Bus kW Select"
            Label4.Text = "Bus kvar Select"
            EditConfig_0.CName = "Rated Power(kW)"
            EditConfig_7.CName = "Rated Power(kvar)"
            EditConfig_8.CName = "Current Transform"

            CheckBox1.Text = "Reverse Power Protection"
            Label3.Text = "Action"
            EditConfig_1.CName = "SetVal"
            EditConfig_2.CName = "Return"
            EditConfig_3.CName = "Delay"

            CheckBox2.Text = "Overload Protection"
            Label1.Text = "Action"
            EditConfig_4.CName = "SetVal"
            EditConfig_5.CName = "Return"
            EditConfig_6.CName = "Delay"
        End If
    End Sub

    Private Sub EditConfig_0_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_0.CValueChange
        ' EditConfig_0 is the base for all four kW figures, so a change to it rebuilds every one
        ' of them. Each CValue is shown in tenths of a percent. For example, a CValue of 1000
        ' formats as 100.0%, and with EditConfig_0 at 500 the kW part passes 500*1000/1000 = 500
        ' to GetDoubleNum, together with 1 and Add_Cut 0.
        EditConfig_1.CView = Format(EditConfig_1.CValue / 10, "0.0") & "%" & "(" & GetDoubleNum((EditConfig_0.CValue * EditConfig_1.CValue) / 1000, 1, CType(0, SharedFun.Add_Cut)) & "kW" & ")"
        EditConfig_2.CView = Format(EditConfig_2.CValue / 10, "0.0") & "%" & "(" & GetDoubleNum((EditConfig_0.CValue * EditConfig_2.CValue) / 1000, 1, CType(0, SharedFun.Add_Cut)) & "kW" & ")"
        EditConfig_4.CView = Format(EditConfig_4.CValue / 10, "0.0") & "%" & "(" & GetDoubleNum((EditConfig_0.CValue * EditConfig_4.CValue) / 1000, 1, CType(0, SharedFun.Add_Cut)) & "kW" & ")"
        EditConfig_5.CView = Format(EditConfig_5.CValue / 10, "0.0") & "%" & "(" & GetDoubleNum((EditConfig_0.CValue * EditConfig_5.CValue) / 1000, 1, CType(0, SharedFun.Add_Cut)) & "kW" & ")"
    End Sub

    Private Sub EditConfig_1_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_1.CValueChange
        ' Builds the same text as the EditConfig_0 handler, but for this control only. The delay
        ' values EditConfig_3 and EditConfig_6 have no such handler and keep their own display.
        EditConfig_1.CView = Format(EditConfig_1.CValue / 10, "0.0") & "%" & "(" & GetDoubleNum((EditConfig_0.CValue * EditConfig_1.CValue) / 1000, 1, CType(0, SharedFun.Add_Cut)) & "kW" & ")"
    End Sub
    Private Sub EditConfig_2_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_2.CValueChange
        EditConfig_2.CView = Format(EditConfig_2.CValue / 10, "0.0") & "%" & "(" & GetDoubleNum((EditConfig_0.CValue * EditConfig_2.CValue) / 1000, 1, CType(0, SharedFun.Add_Cut)) & "kW" & ")"
    End Sub
    Private Sub EditConfig_4_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_4.CValueChange
        EditConfig_4.CView = Format(EditConfig_4.CValue / 10, "0.0") & "%" & "(" & GetDoubleNum((EditConfig_0.CValue * EditConfig_4.CValue) / 1000, 1, CType(0, SharedFun.Add_Cut)) & "kW" & ")"
    End Sub
    Private Sub EditConfig_5_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_5.CValueChange
        EditConfig_5.CView = Format(EditConfig_5.CValue / 10, "0.0") & "%" & "(" & GetDoubleNum((EditConfig_0.CValue * EditConfig_5.CValue) / 1000, 1, CType(0, SharedFun.Add_Cut)) & "kW" & ")"
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Panel3 follows CheckBox1, so its fields can be edited only while that box is checked.
        ' The fields still keep their values while the panel is disabled.
        Panel3.Enabled = CheckBox1.Checked
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        ' Panel4 follows CheckBox2 in the same way. WriteValue still saves the panel's values when
        ' the box is unchecked.
        Panel4.Enabled = CheckBox2.Checked
    End Sub
End Class
