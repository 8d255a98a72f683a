' Edits a block of entries in BigConfig_PVGenAC.ConfigList through one rated-value box and four
' alarm groups, each made of a check box, an action combo and three value boxes. ReadValue copies
' list entries into the controls and WriteValue copies them back. Load sets the combos and
' captions and then runs ReadValue, closing always runs WriteValue, and re-enabling the form runs
' one or the other depending on ReadValueFlag. Each check box enables its own panel. The set and
' return boxes show their raw value as a percentage plus a Hz figure scaled by EditConfig_0,
' refreshed when either value changes.
Imports NorleNix.Common
Imports NorleNix.SharedFun

Public Class Frm_PV_F
    ''' <summary>
    ''' Only the transition back to enabled acts. ReadValueFlag comes from outside this form and
    ''' decides which side wins: the list overwrites the controls, or the controls overwrite the
    ''' list.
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
    ''' <summary>
    ''' Closing pushes the current control values into the list with no confirmation, so whatever is
    ''' on screen at close is kept.
    ''' </summary>
    Private Sub Frm_Mains_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call WriteValue()
    End Sub
    Private Sub Frm_Mains_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Items must exist before ReadValue assigns SelectedIndex. An index at or beyond the item
        ' count throws, which ReadValue's Catch turns into a message and a load cut short at that
        ' point.
        AddComboItem(ComboBox1, Action_C, Action_TW, Action_E)
        AddComboItem(ComboBox2, Action_C, Action_TW, Action_E)
        AddComboItem(ComboBox3, Action_C, Action_TW, Action_E)
        AddComboItem(ComboBox4, Action_C, Action_TW, Action_E)

        ' Captions are set first and values second. Linguister touches only names and texts, so
        ' this order has no effect on the loaded values.
        Call Linguister()
        Call ReadValue()
    End Sub
    ''' <summary>
    ''' Fills the controls group by group: check box, combo, then three value boxes. The first group
    ''' reads items 24, 28 and 25-27; the second 44, 48 and 45-47; the third 29, 33 and 30-32; the
    ''' fourth 49, 53 and 50-52.
    ''' </summary>
    Private Sub ReadValue()
        Try
            EditConfig_0.CValue = BigConfig_PVGenAC.ConfigList.Item(9).IndataValue

            ' Only a stored 1 checks the box; 0 or any other value leaves it clear. When the state
            ' changes, CheckedChanged enables or disables the matching panel.
            CheckBox1.Checked = IIf(BigConfig_PVGenAC.ConfigList.Item(24).IndataValue = 1, True, False)
            ComboBox1.SelectedIndex = BigConfig_PVGenAC.ConfigList.Item(28).IndataValue
            EditConfig_1.CValue = BigConfig_PVGenAC.ConfigList.Item(25).IndataValue
            EditConfig_2.CValue = BigConfig_PVGenAC.ConfigList.Item(26).IndataValue
            EditConfig_3.CValue = BigConfig_PVGenAC.ConfigList.Item(27).IndataValue


            ' On screen the second group comes from items 44-48 while the third comes from 29-33,
            ' so screen order is not list order. WriteValue uses the same pairs.
            CheckBox2.Checked = IIf(BigConfig_PVGenAC.ConfigList.Item(44).IndataValue = 1, True, False)
            ComboBox2.SelectedIndex = BigConfig_PVGenAC.ConfigList.Item(48).IndataValue
            EditConfig_4.CValue = BigConfig_PVGenAC.ConfigList.Item(45).IndataValue
            EditConfig_5.CValue = BigConfig_PVGenAC.ConfigList.Item(46).IndataValue
            EditConfig_6.CValue = BigConfig_PVGenAC.ConfigList.Item(47).IndataValue


            CheckBox3.Checked = IIf(BigConfig_PVGenAC.ConfigList.Item(29).IndataValue = 1, True, False)
            ComboBox3.SelectedIndex = BigConfig_PVGenAC.ConfigList.Item(33).IndataValue
            EditConfig_7.CValue = BigConfig_PVGenAC.ConfigList.Item(30).IndataValue
            EditConfig_8.CValue = BigConfig_PVGenAC.ConfigList.Item(31).IndataValue
            EditConfig_9.CValue = BigConfig_PVGenAC.ConfigList.Item(32).IndataValue

            CheckBox4.Checked = IIf(BigConfig_PVGenAC.ConfigList.Item(49).IndataValue = 1, True, False)
            ComboBox4.SelectedIndex = BigConfig_PVGenAC.ConfigList.Item(53).IndataValue
            EditConfig_10.CValue = BigConfig_PVGenAC.ConfigList.Item(50).IndataValue
            EditConfig_11.CValue = BigConfig_PVGenAC.ConfigList.Item(51).IndataValue
            EditConfig_12.CValue = BigConfig_PVGenAC.ConfigList.Item(52).IndataValue
        Catch ex As Exception
            MsgBox(Text + " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    ''' <summary>
    ''' Mirror of ReadValue with the same item-to-control pairs. Any pair changed in one method must
    ''' be changed in the other.
    ''' </summary>
    Private Sub WriteValue()
        Try
            BigConfig_PVGenAC.ConfigList.Item(9).IndataValue = EditConfig_0.CValue

            ' Checked is written as 1 and clear as 0. A stored value other than 0 or 1 that
            ' ReadValue showed as clear is therefore saved back as 0.
            BigConfig_PVGenAC.ConfigList.Item(24).IndataValue = IIf(CheckBox1.Checked = True, 1, 0)
            ' SelectedIndex is -1 when no item is selected, and that -1 is stored unchanged.
            BigConfig_PVGenAC.ConfigList.Item(28).IndataValue = ComboBox1.SelectedIndex
            BigConfig_PVGenAC.ConfigList.Item(25).IndataValue = EditConfig_1.CValue
            BigConfig_PVGenAC.ConfigList.Item(26).IndataValue = EditConfig_2.CValue
            BigConfig_PVGenAC.ConfigList.Item(27).IndataValue = EditConfig_3.CValue

            BigConfig_PVGenAC.ConfigList.Item(44).IndataValue = IIf(CheckBox2.Checked = True, 1, 0)
            BigConfig_PVGenAC.ConfigList.Item(48).IndataValue = ComboBox2.SelectedIndex
            BigConfig_PVGenAC.ConfigList.Item(45).IndataValue = EditConfig_4.CValue
            BigConfig_PVGenAC.ConfigList.Item(46).IndataValue = EditConfig_5.CValue
            BigConfig_PVGenAC.ConfigList.Item(47).IndataValue = EditConfig_6.CValue

            BigConfig_PVGenAC.ConfigList.Item(29).IndataValue = IIf(CheckBox3.Checked = True, 1, 0)
            BigConfig_PVGenAC.ConfigList.Item(33).IndataValue = ComboBox3.SelectedIndex
            BigConfig_PVGenAC.ConfigList.Item(30).IndataValue = EditConfig_7.CValue
            BigConfig_PVGenAC.ConfigList.Item(31).IndataValue = EditConfig_8.CValue
            BigConfig_PVGenAC.ConfigList.Item(32).IndataValue = EditConfig_9.CValue

            BigConfig_PVGenAC.ConfigList.Item(49).IndataValue = IIf(CheckBox4.Checked = True, 1, 0)
            BigConfig_PVGenAC.ConfigList.Item(53).IndataValue = ComboBox4.SelectedIndex
            BigConfig_PVGenAC.ConfigList.Item(50).IndataValue = EditConfig_10.CValue
            BigConfig_PVGenAC.ConfigList.Item(51).IndataValue = EditConfig_11.CValue
            BigConfig_PVGenAC.ConfigList.Item(52).IndataValue = EditConfig_12.CValue
        Catch ex As Exception
            MsgBox(Text + " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Any Language other than Dialect_C or Dialect_T falls through to the English captions. A new
    ''' control needs its caption added in all three branches.
    ''' </summary>
    Sub Linguister()
        If Language = _Language.Dialect_C Then
            GroupBox0.Text = "PV频率"
            EditConfig_0.CName = "额定频率"
            CheckBox1.Text = "过频报警1"
            Label1.Text = "动作"
            EditConfig_1.CName = "设置值"
            EditConfig_2.CName = "返回值"
            EditConfig_3.CName = "延时值"
            CheckBox2.Text = "过频报警2"
            Label2.Text = "动作"
            EditConfig_4.CName = "设置值"
            EditConfig_5.CName = "返回值"
            EditConfig_6.CName = "延时值"
            CheckBox3.Text = "欠频报警1"
            Label3.Text = "动作"
            EditConfig_7.CName = "设置值"
            EditConfig_8.CName = "返回值"
            EditConfig_9.CName = "延时值"
            CheckBox4.Text = "欠频报警2"
            Label4.Text = "动作"
            EditConfig_10.CName = "设置值"
            EditConfig_11.CName = "返回值"
            EditConfig_12.CName = "延时值"
        ElseIf Language = _Language.Dialect_T Then
            GroupBox0.Text = "PV頻率"
            EditConfig_0.CName = "額定頻率"
            CheckBox1.Text = "過頻報警1"
            Label1.Text = "動作"
            EditConfig_1.CName = "設置值"
            EditConfig_2.CName = "返回值"
            EditConfig_3.CName = "延時值"
            CheckBox2.Text = "過頻報警2"
            Label2.Text = "動作"
            EditConfig_4.CName = "設置值"
            EditConfig_5.CName = "返回值"
            EditConfig_6.CName = "延時值"
            CheckBox3.Text = "欠頻報警1"
            Label3.Text = "動作"
            EditConfig_7.CName = "設置值"
            EditConfig_8.CName = "返回值"
            EditConfig_9.CName = "延時值"
            CheckBox4.Text = "欠頻報警2"
            Label4.Text = "動作"
            EditConfig_10.CName = "設置值"
            EditConfig_11.CName = "返回值"
            EditConfig_12.CName = "延時值"
        Else
            GroupBox0.Text = "PV Frequency"
            EditConfig_0.CName = "Rated Frequency"
            CheckBox1.Text = "Over Frequency 1"
            Label1.Text = "Action"
            EditConfig_1.CName = "SetVal"
            EditConfig_2.CName = "Return"
            EditConfig_3.CName = "Delay"
            CheckBox2.Text = "Over Frequency 2"
            Label2.Text = "Action"
            EditConfig_4.CName = "SetVal"
            EditConfig_5.CName = "Return"
            EditConfig_6.CName = "Delay"
            CheckBox3.Text = "Under Frequency 1"
            Label3.Text = "Action"
            EditConfig_7.CName = "SetVal"
            EditConfig_8.CName = "Return"
            EditConfig_9.CName = "Delay"
            CheckBox4.Text = "Under Frequency 2"
            Label4.Text = "Action"
            EditConfig_10.CName = "SetVal"
            EditConfig_11.CName = "Return"
            EditConfig_12.CName = "Delay"
        End If

    End Sub

    ''' <summary>
    ''' The method names don't follow the box numbers. The Handles clause pairs CheckBox2 with
    ''' Panel2, and each other check box likewise with the panel of the same number.
    ''' </summary>
    Private Sub CheckBox_3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Panel2.Enabled = CheckBox2.Checked
    End Sub
    Private Sub CheckBox_4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        Panel4.Enabled = CheckBox4.Checked
    End Sub
    Private Sub CheckBox_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Panel1.Enabled = CheckBox1.Checked
    End Sub
    Private Sub CheckBox_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        Panel3.Enabled = CheckBox3.Checked
    End Sub

    ''' <summary>
    ''' Serves the set and return boxes of all four groups; the delay boxes 3, 6, 9 and 12 are not
    ''' listed. With EditConfig_0 at 500 and a CValue of 1050, the view becomes "105.0%(" followed
    ''' by GetDoubleNum(52.5, 2, Add_Cut.Add) and "Hz)". The percentage is CValue/10, and the Hz
    ''' part is EditConfig_0 × CValue / 10000.
    ''' </summary>
    Private Sub EditConfig_1_CValueChange_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_2.CValueChange, EditConfig_7.CValueChange, EditConfig_1.CValueChange, EditConfig_5.CValueChange, EditConfig_10.CValueChange, EditConfig_4.CValueChange, EditConfig_11.CValueChange, EditConfig_8.CValueChange
        With DirectCast(sender, UserControl.EditConfig_)
            .CView = Format(.CValue / 10, "0.0") + "%(" + _
            GetDoubleNum(EditConfig_0.CValue * .CValue / 10000, 2, Add_Cut.Add) + "Hz)"
        End With
    End Sub
    ''' <summary>
    ''' Changing the rated value changes every Hz figure, so this handler repeats the formula for
    ''' the same eight boxes. When adding a box, update both this list and the Handles list above.
    ''' </summary>
    Private Sub EditConfig_0_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_0.CValueChange
        With EditConfig_1
            .CView = Format(.CValue / 10, "0.0") + "%(" + _
            GetDoubleNum(EditConfig_0.CValue * .CValue / 10000, 2, Add_Cut.Add) + "Hz)"
        End With

        With EditConfig_2
            .CView = Format(.CValue / 10, "0.0") + "%(" + _
            GetDoubleNum(EditConfig_0.CValue * .CValue / 10000, 2, Add_Cut.Add) + "Hz)"
        End With

        With EditConfig_4
            .CView = Format(.CValue / 10, "0.0") + "%(" + _
            GetDoubleNum(EditConfig_0.CValue * .CValue / 10000, 2, Add_Cut.Add) + "Hz)"
        End With

        With EditConfig_5
            .CView = Format(.CValue / 10, "0.0") + "%(" + _
            GetDoubleNum(EditConfig_0.CValue * .CValue / 10000, 2, Add_Cut.Add) + "Hz)"
        End With

        With EditConfig_7
            .CView = Format(.CValue / 10, "0.0") + "%(" + _
            GetDoubleNum(EditConfig_0.CValue * .CValue / 10000, 2, Add_Cut.Add) + "Hz)"
        End With

        With EditConfig_8
            .CView = Format(.CValue / 10, "0.0") + "%(" + _
            GetDoubleNum(EditConfig_0.CValue * .CValue / 10000, 2, Add_Cut.Add) + "Hz)"
        End With

        With EditConfig_10
            .CView = Format(.CValue / 10, "0.0") + "%(" + _
            GetDoubleNum(EditConfig_0.CValue * .CValue / 10000, 2, Add_Cut.Add) + "Hz)"
        End With

        With EditConfig_11
            .CView = Format(.CValue / 10, "0.0") + "%(" + _
            GetDoubleNum(EditConfig_0.CValue * .CValue / 10000, 2, Add_Cut.Add) + "Hz)"
        End With
    End Sub

    Private Sub EditConfig_10_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_10.Load

    End Sub
End Class
