' Edits the engine speed alarm settings stored in BigConfig_Engine.ConfigList. There are four
' alarm groups, each with an enable flag, an action, a set value, a return value and a delay, plus
' an action and a delay for loss of the speed signal. Load fills the action combo boxes, applies
' captions for the current language, then ReadValue copies list entries into the controls.
' WriteValue copies them back on close, and also on re-enable when ReadValueFlag is false.
' Checkbox handlers gate each group's panel, and value handlers show set and return values as a
' percentage with an r/min figure.
Imports NorleNix
Imports NorleNix.Common

Public Class Frm_Engine_Speed

    ''' <summary>
    ''' Only the enabling edge does work, and the shared ReadValueFlag picks the direction. True
    ''' reloads the controls from the list, so changes made while the form was disabled appear.
    ''' False pushes the current control values into the list.
    ''' </summary>
    Private Sub Frm_Engine_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Closing always saves, so edits persist without a separate save step. A failure inside
    ''' WriteValue shows a message and does not stop the close.
    ''' </summary>
    Private Sub Frm_Engine_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    ''' <summary>
    ''' The combo items must be added before ReadValue assigns SelectedIndex. With empty combo boxes
    ''' that assignment throws, and the catch reports a ReadValue error.
    ''' </summary>
    Private Sub Frm_Engine_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' All five action combo boxes get the same three items, so a stored action index is only
        ' displayable when it is 0, 1 or 2.
        Common_9530N.AddComboItem(ComboBox0, ParaSet_9530N.Action_C, ParaSet_9530N.Action_TW, ParaSet_9530N.Action_E)
        Common_9530N.AddComboItem(ComboBox1, ParaSet_9530N.Action_C, ParaSet_9530N.Action_TW, ParaSet_9530N.Action_E)
        Common_9530N.AddComboItem(ComboBox2, ParaSet_9530N.Action_C, ParaSet_9530N.Action_TW, ParaSet_9530N.Action_E)
        Common_9530N.AddComboItem(ComboBox3, ParaSet_9530N.Action_C, ParaSet_9530N.Action_TW, ParaSet_9530N.Action_E)
        Common_9530N.AddComboItem(ComboBox4, ParaSet_9530N.Action_C, ParaSet_9530N.Action_TW, ParaSet_9530N.Action_E)

        Linguister()

        ReadValue()
    End Sub

    ''' <summary>
    ''' Each alarm group uses a base index n of 6, 11, 16 or 21. Entry n is the enable flag, n+1 the
    ''' set value, n+2 the return value, n+3 the delay and n+4 the action. Entries 5 and 4 hold the
    ''' loss-of-speed action and delay.
    ''' </summary>
    Private Sub ReadValue()
        ' One Try covers every assignment, so the first failing line skips all later ones. Those
        ' controls then keep their previous values, and a message box appears.
        Try
            ' Only a stored 1 checks the box, and any other value unchecks it. If Checked actually
            ' changes, CheckedChanged fires and enables or disables the group's panel to match.
            CheckBox_1.Checked = IIf((BigConfig_Engine.ConfigList(6).IndataValue = 1), True, False)
            ComboBox1.SelectedIndex = BigConfig_Engine.ConfigList(10).IndataValue
            EditConfig_0.CValue = BigConfig_Engine.ConfigList(7).IndataValue
            EditConfig_6.CValue = BigConfig_Engine.ConfigList(8).IndataValue
            EditConfig_1.CValue = BigConfig_Engine.ConfigList(9).IndataValue

            CheckBox_2.Checked = IIf((BigConfig_Engine.ConfigList(11).IndataValue = 1), True, False)
            ComboBox2.SelectedIndex = BigConfig_Engine.ConfigList(15).IndataValue
            EditConfig_2.CValue = BigConfig_Engine.ConfigList(12).IndataValue
            EditConfig_12.CValue = BigConfig_Engine.ConfigList(13).IndataValue
            EditConfig_3.CValue = BigConfig_Engine.ConfigList(14).IndataValue

            CheckBox_3.Checked = IIf((BigConfig_Engine.ConfigList(16).IndataValue = 1), True, False)
            ComboBox3.SelectedIndex = BigConfig_Engine.ConfigList(20).IndataValue
            EditConfig_4.CValue = BigConfig_Engine.ConfigList(17).IndataValue
            EditConfig_5.CValue = BigConfig_Engine.ConfigList(18).IndataValue
            EditConfig_7.CValue = BigConfig_Engine.ConfigList(19).IndataValue

            CheckBox_4.Checked = IIf((BigConfig_Engine.ConfigList(21).IndataValue = 1), True, False)
            ComboBox4.SelectedIndex = BigConfig_Engine.ConfigList(25).IndataValue
            EditConfig_8.CValue = BigConfig_Engine.ConfigList(22).IndataValue
            EditConfig_9.CValue = BigConfig_Engine.ConfigList(23).IndataValue
            EditConfig_10.CValue = BigConfig_Engine.ConfigList(24).IndataValue

            ' The loss-of-speed entries come last, so an out-of-range action index in any alarm
            ' group leaves these two controls unread.
            ComboBox0.SelectedIndex = BigConfig_Engine.ConfigList(5).IndataValue
            EditConfig_11.CValue = BigConfig_Engine.ConfigList(4).IndataValue
        Catch ex As Exception
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors ReadValue entry for entry, so a change to the index mapping must be made in both
    ''' methods. Checkboxes are stored as 1 or 0. A combo box with no selection stores
    ''' SelectedIndex, which is -1.
    ''' </summary>
    Private Sub WriteValue()
        Try
            BigConfig_Engine.ConfigList(6).IndataValue = IIf((CheckBox_1.Checked), 1, 0)
            BigConfig_Engine.ConfigList(10).IndataValue = ComboBox1.SelectedIndex
            BigConfig_Engine.ConfigList(7).IndataValue = EditConfig_0.CValue
            BigConfig_Engine.ConfigList(8).IndataValue = EditConfig_6.CValue
            BigConfig_Engine.ConfigList(9).IndataValue = EditConfig_1.CValue

            BigConfig_Engine.ConfigList(11).IndataValue = IIf((CheckBox_2.Checked), 1, 0)
            BigConfig_Engine.ConfigList(15).IndataValue = ComboBox2.SelectedIndex
            BigConfig_Engine.ConfigList(12).IndataValue = EditConfig_2.CValue
            BigConfig_Engine.ConfigList(13).IndataValue = EditConfig_12.CValue
            BigConfig_Engine.ConfigList(14).IndataValue = EditConfig_3.CValue

            BigConfig_Engine.ConfigList(16).IndataValue = IIf((CheckBox_3.Checked), 1, 0)
            BigConfig_Engine.ConfigList(20).IndataValue = ComboBox3.SelectedIndex
            BigConfig_Engine.ConfigList(17).IndataValue = EditConfig_4.CValue
            BigConfig_Engine.ConfigList(18).IndataValue = EditConfig_5.CValue
            BigConfig_Engine.ConfigList(19).IndataValue = EditConfig_7.CValue

            ' Values inside a disabled panel are still written, so turning an alarm off keeps its
            ' set, return, delay and action entries.
            BigConfig_Engine.ConfigList(21).IndataValue = IIf((CheckBox_4.Checked), 1, 0)
            BigConfig_Engine.ConfigList(25).IndataValue = ComboBox4.SelectedIndex
            BigConfig_Engine.ConfigList(22).IndataValue = EditConfig_8.CValue
            BigConfig_Engine.ConfigList(23).IndataValue = EditConfig_9.CValue
            BigConfig_Engine.ConfigList(24).IndataValue = EditConfig_10.CValue

            BigConfig_Engine.ConfigList(5).IndataValue = ComboBox0.SelectedIndex
            BigConfig_Engine.ConfigList(4).IndataValue = EditConfig_11.CValue
        Catch ex As Exception
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    ''' <summary>
    ''' Picks captions from Common.Language. Simplified and Traditional get Chinese text, and every
    ''' other value falls through to English. Only names and labels change, never stored values.
    ''' </summary>
    Sub Linguister()
        If Common.Language = _Language.Simpilified Then
            CheckBox_1.Text = "超速报警1"
            Label1.Text = "动作"
            EditConfig_0.CName = "设置值"
            EditConfig_6.CName = "返回值"
            EditConfig_1.CName = "延时值"

            CheckBox_2.Text = "超速报警2"
            Label2.Text = "动作"
            EditConfig_2.CName = "设置值"
            EditConfig_12.CName = "返回值"
            EditConfig_3.CName = "延时值"

            CheckBox_3.Text = "欠速报警1"
            Label3.Text = "动作"
            EditConfig_4.CName = "设置值"
            EditConfig_5.CName = "返回值"
            EditConfig_7.CName = "延时值"


            CheckBox_4.Text = "欠速报警2"
            Label4.Text = "动作"
            EditConfig_8.CName = "设置值"
            EditConfig_9.CName = "返回值"
            EditConfig_10.CName = "延时值"

            ' GroupBox6 holds the loss-of-speed action and delay controls.
            GroupBox6.Text = "速度信号丢失"
            Label0.Text = "动作"
            EditConfig_11.CName = "延时值"

        ElseIf Common.Language = _Language.Traditional Then
            CheckBox_1.Text = "超速報警1"
            Label1.Text = "動作"
            EditConfig_0.CName = "設置值"
            EditConfig_6.CName = "返回值"
            EditConfig_1.CName = "延時值"

            CheckBox_2.Text = "超速報警2"
            Label2.Text = "動作"
            EditConfig_2.CName = "設置值"
            EditConfig_12.CName = "返回值"
            EditConfig_3.CName = "延時值"

            CheckBox_3.Text = "欠速報警1"
            Label3.Text = "動作"
            EditConfig_4.CName = "設置值"
            EditConfig_5.CName = "返回值"
            EditConfig_7.CName = "延時值"


            CheckBox_4.Text = "欠速報警2"
            Label4.Text = "動作"
            EditConfig_8.CName = "設置值"
            EditConfig_9.CName = "返回值"
            EditConfig_10.CName = "延時值"

            GroupBox6.Text = "速度信號丟失"
            Label0.Text = "動作"
            EditConfig_11.CName = "延時值"
        Else
            CheckBox_1.Text = "Over Speed 1"
            Label1.Text = "Action"
            EditConfig_0.CName = "SetVal"
            EditConfig_6.CName = "Return"
            EditConfig_1.CName = "Delay"

            CheckBox_2.Text = "Over Speed 2"
            Label2.Text = "Action"
            EditConfig_2.CName = "SetVal"
            EditConfig_12.CName = "Return"
            EditConfig_3.CName = "Delay"

            CheckBox_3.Text = "Under Speed 1"
            Label3.Text = "Action"
            EditConfig_4.CName = "SetVal"
            EditConfig_5.CName = "Return"
            EditConfig_7.CName = "Delay"


            CheckBox_4.Text = "Under Speed 2"
            Label4.Text = "Action"
            EditConfig_8.CName = "SetVal"
            EditConfig_9.CName = "Return"
            EditConfig_10.CName = "Delay"

            ' These reassign the same English names already set just above in this branch, so the
            ' final captions are unchanged.
            EditConfig_0.CName = "SetVal"
            EditConfig_1.CName = "Delay"
            EditConfig_2.CName = "SetVal"
            EditConfig_3.CName = "Delay"
            EditConfig_4.CName = "SetVal"
            EditConfig_5.CName = "Return"
            EditConfig_7.CName = "Delay"
            EditConfig_8.CName = "SetVal"
            EditConfig_9.CName = "Return"
            EditConfig_10.CName = "Delay"

            GroupBox6.Text = "Loss Of Speed"
            Label0.Text = "Action"
            EditConfig_11.CName = "Delay"
        End If
    End Sub

#Region "普通设置值刷新"
    ''' <summary>
    ''' CValue is read in tenths of a percent of ConfigList(2). For example, a CValue of 1100 with
    ''' ConfigList(2) at 1500 shows "110.0%" and passes 1500 × 1100 / 1000 = 1650 to GetDoubleNum
    ''' with 0 before "r/min". The text is rebuilt only when this control's value changes. A later
    ''' change to ConfigList(2) is not reflected until the value changes again.
    ''' </summary>
    Private Sub EditConfig_0_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_0.CValueChange
        EditConfig_0.CView = Format(EditConfig_0.CValue / 10, "0.0") & "%(" & GetDoubleNum(BigConfig_Engine.ConfigList(2).IndataValue * EditConfig_0.CValue / 1000, 0) & "r/min)"
    End Sub
    ''' <summary>
    ''' The return value uses the same tenths-of-percent scale as the set value, so a CValue of 950
    ''' shows 95.0%.
    ''' </summary>
    Private Sub EditConfig_6_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_6.CValueChange
        EditConfig_6.CView = Format(EditConfig_6.CValue / 10, "0.0") & "%(" & GetDoubleNum(BigConfig_Engine.ConfigList(2).IndataValue * EditConfig_6.CValue / 1000, 0) & "r/min)"
    End Sub
 
    ''' <summary>
    ''' Same display formula for the second over-speed set value.
    ''' </summary>
    Private Sub EditConfig_2_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_2.CValueChange
        EditConfig_2.CView = Format(EditConfig_2.CValue / 10, "0.0") & "%(" & GetDoubleNum(BigConfig_Engine.ConfigList(2).IndataValue * EditConfig_2.CValue / 1000, 0) & "r/min)"
    End Sub
    Private Sub EditConfig_12_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_12.CValueChange
        EditConfig_12.CView = Format(EditConfig_12.CValue / 10, "0.0") & "%(" & GetDoubleNum(BigConfig_Engine.ConfigList(2).IndataValue * EditConfig_12.CValue / 1000, 0) & "r/min)"
    End Sub
 
    ''' <summary>
    ''' The under-speed set and return values share the same percentage scale of ConfigList(2) as
    ''' the over-speed ones.
    ''' </summary>
    Private Sub EditConfig_4_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_4.CValueChange
        EditConfig_4.CView = Format(EditConfig_4.CValue / 10, "0.0") & "%(" & GetDoubleNum(BigConfig_Engine.ConfigList(2).IndataValue * EditConfig_4.CValue / 1000, 0) & "r/min)"
    End Sub
    Private Sub EditConfig_5_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_5.CValueChange
        EditConfig_5.CView = Format(EditConfig_5.CValue / 10, "0.0") & "%(" & GetDoubleNum(BigConfig_Engine.ConfigList(2).IndataValue * EditConfig_5.CValue / 1000, 0) & "r/min)"
    End Sub
 
    Private Sub EditConfig_8_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_8.CValueChange
        EditConfig_8.CView = Format(EditConfig_8.CValue / 10, "0.0") & "%(" & GetDoubleNum(BigConfig_Engine.ConfigList(2).IndataValue * EditConfig_8.CValue / 1000, 0) & "r/min)"
    End Sub
    Private Sub EditConfig_9_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_9.CValueChange
        ' The delay controls (EditConfig_1, 3, 7, 10 and 11) have no handler in this form, so
        ' their display text is never set here.
        EditConfig_9.CView = Format(EditConfig_9.CValue / 10, "0.0") & "%(" & GetDoubleNum(BigConfig_Engine.ConfigList(2).IndataValue * EditConfig_9.CValue / 1000, 0) & "r/min)"
    End Sub

#End Region

#Region "Panel是否可用"
    ''' <summary>
    ''' Each checkbox gates its group's panel: CheckBox_1 to Panel2, CheckBox_2 to Panel3,
    ''' CheckBox_3 to Panel4 and CheckBox_4 to Panel5. The loss-of-speed controls have no enable
    ''' flag and are not gated.
    ''' </summary>
    Private Sub CheckBox_1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox_1.CheckedChanged
        Panel2.Enabled = CheckBox_1.Checked
    End Sub

    Private Sub CheckBox_2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox_2.CheckedChanged
        Panel3.Enabled = CheckBox_2.Checked
    End Sub

    Private Sub CheckBox_3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox_3.CheckedChanged
        Panel4.Enabled = CheckBox_3.Checked
    End Sub

    Private Sub CheckBox_4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox_4.CheckedChanged
        Panel5.Enabled = CheckBox_4.Checked
    End Sub

#End Region
 
End Class
