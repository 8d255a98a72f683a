' Shows and edits one block of current-protection settings (CT placement, CT ratio, rated current,
' and six alarm groups with enable, action, setting, return and delay values) held in the shared
' BigConfig_PVLoad.ConfigList. On load the combo boxes are filled and the captions set before
' ReadValue copies the list entries into the controls. WriteValue copies them back when the form
' closes, or when it is re-enabled while ReadValueFlag is false. The setting and return fields
' show their value as a percentage of rated current and also in amps. Both copies must stay in
' step when a control or an index changes.
Imports NorleNix
Public Class Frm_Loads_A

    ''' <summary>
    ''' Runs each time the form's Enabled state flips; only the change to enabled does anything. The
    ''' global ReadValueFlag then decides the direction: true reloads the controls from ConfigList,
    ''' false pushes the current control values into it.
    ''' </summary>
    Private Sub Frm_Mains_EnabledChanged(sender As Object, e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then                 '当窗体激活时刷新
            If ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Closing always stores the on-screen values, so edits made on this form reach ConfigList
    ''' without an explicit save step.
    ''' </summary>
    Private Sub Frm_Mains_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' -- Start写入数值
        WriteValue()
        ' -- End写入数值
    End Sub
    ''' <summary>
    ''' The combo boxes must be filled before ReadValue runs, because assigning a SelectedIndex
    ''' beyond the item count throws, and the Try in ReadValue would then skip every later field.
    ''' ComboBox7 takes the HGQWZ item set. ComboBox1 to ComboBox6 all share the Action item set,
    ''' one for each alarm group.
    ''' </summary>
    Private Sub Frm_Mains_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load            '初始化的时候加载值
        Call AddComboItem(ComboBox7, ParaSet_HES7120_PV.HGQWZ_C, ParaSet_HES7120_PV.HGQWZ_TW, ParaSet_HES7120_PV.HGQWZ_E)
        Call AddComboItem(ComboBox1, ParaSet_HES7120_PV.Action_C, ParaSet_HES7120_PV.Action_TW, ParaSet_HES7120_PV.Action_E)
        Call AddComboItem(ComboBox2, ParaSet_HES7120_PV.Action_C, ParaSet_HES7120_PV.Action_TW, ParaSet_HES7120_PV.Action_E)
        Call AddComboItem(ComboBox3, ParaSet_HES7120_PV.Action_C, ParaSet_HES7120_PV.Action_TW, ParaSet_HES7120_PV.Action_E)
        Call AddComboItem(ComboBox4, ParaSet_HES7120_PV.Action_C, ParaSet_HES7120_PV.Action_TW, ParaSet_HES7120_PV.Action_E)
        Call AddComboItem(ComboBox5, ParaSet_HES7120_PV.Action_C, ParaSet_HES7120_PV.Action_TW, ParaSet_HES7120_PV.Action_E)
        Call AddComboItem(ComboBox6, ParaSet_HES7120_PV.Action_C, ParaSet_HES7120_PV.Action_TW, ParaSet_HES7120_PV.Action_E)
        Linguister()
        ' -- Start读取数值
        ReadValue()
        ' -- End读取数值
    End Sub
    ' -- Start读取数值 
    Private Sub ReadValue()
        ' Layout of ConfigList used here: 0 is the CT ratio and 1 is the rated current. Each alarm
        ' group k (0 to 5) uses 4+5k for its enable flag, 5+5k to 7+5k for setting, return and
        ' delay, and 8+5k for its action. For example, group k=2 (CheckBox3) uses 14, 15-17 and
        ' 18. Entry 74 is the CT position. Entries 2, 3 and 34 to 73 are not touched by this form.
        ' One exception aborts the remaining assignments, so later controls keep their previous
        ' values.
        Try
            ' Stored value is used directly as the item index, so it has to lie between 0 and one
            ' less than ComboBox7's item count.
            ComboBox7.SelectedIndex = BigConfig_PVLoad.ConfigList(74).IndataValue
            EditConfig_1.CValue = BigConfig_PVLoad.ConfigList(0).IndataValue
            ' Rated current is assigned before any setting or return field. When the CValueChange
            ' handlers below run for those fields, their amp figures then use the new rating
            ' rather than the old one.
            EditConfig_2.CValue = BigConfig_PVLoad.ConfigList(1).IndataValue
            ' Only a stored 1 checks the box; 0 or any other value leaves it unchecked. Setting
            ' Checked raises CheckedChanged when the state actually changes, which enables or
            ' disables the matching group panel.
            CheckBox1.Checked = IIf(BigConfig_PVLoad.ConfigList(4).IndataValue = 1, True, False)
            ComboBox1.SelectedIndex = BigConfig_PVLoad.ConfigList(8).IndataValue
            EditConfig_3.CValue = BigConfig_PVLoad.ConfigList(5).IndataValue
            EditConfig_4.CValue = BigConfig_PVLoad.ConfigList(6).IndataValue
            EditConfig_5.CValue = BigConfig_PVLoad.ConfigList(7).IndataValue
            CheckBox2.Checked = IIf(BigConfig_PVLoad.ConfigList(9).IndataValue = 1, True, False)
            ComboBox2.SelectedIndex = BigConfig_PVLoad.ConfigList(13).IndataValue
            EditConfig_6.CValue = BigConfig_PVLoad.ConfigList(10).IndataValue
            EditConfig_7.CValue = BigConfig_PVLoad.ConfigList(11).IndataValue
            EditConfig_8.CValue = BigConfig_PVLoad.ConfigList(12).IndataValue
            CheckBox3.Checked = IIf(BigConfig_PVLoad.ConfigList(14).IndataValue = 1, True, False)
            ComboBox3.SelectedIndex = BigConfig_PVLoad.ConfigList(18).IndataValue
            EditConfig_9.CValue = BigConfig_PVLoad.ConfigList(15).IndataValue
            EditConfig_10.CValue = BigConfig_PVLoad.ConfigList(16).IndataValue
            EditConfig_11.CValue = BigConfig_PVLoad.ConfigList(17).IndataValue
            CheckBox4.Checked = IIf(BigConfig_PVLoad.ConfigList(19).IndataValue = 1, True, False)
            ComboBox4.SelectedIndex = BigConfig_PVLoad.ConfigList(23).IndataValue
            EditConfig_12.CValue = BigConfig_PVLoad.ConfigList(20).IndataValue
            EditConfig_13.CValue = BigConfig_PVLoad.ConfigList(21).IndataValue
            EditConfig_14.CValue = BigConfig_PVLoad.ConfigList(22).IndataValue
            CheckBox5.Checked = IIf(BigConfig_PVLoad.ConfigList(24).IndataValue = 1, True, False)
            ComboBox5.SelectedIndex = BigConfig_PVLoad.ConfigList(28).IndataValue
            EditConfig_15.CValue = BigConfig_PVLoad.ConfigList(25).IndataValue
            EditConfig_16.CValue = BigConfig_PVLoad.ConfigList(26).IndataValue
            EditConfig_17.CValue = BigConfig_PVLoad.ConfigList(27).IndataValue
            CheckBox6.Checked = IIf(BigConfig_PVLoad.ConfigList(29).IndataValue = 1, True, False)
            ComboBox6.SelectedIndex = BigConfig_PVLoad.ConfigList(33).IndataValue
            EditConfig_18.CValue = BigConfig_PVLoad.ConfigList(30).IndataValue
            EditConfig_19.CValue = BigConfig_PVLoad.ConfigList(31).IndataValue
            EditConfig_20.CValue = BigConfig_PVLoad.ConfigList(32).IndataValue


            ' -- End读取数值
        Catch ex As Exception
            ' Reports the failure and keeps the form open. Nothing tells the caller which field
            ' failed.
            MsgBox(Me.Text + " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    ' -- Start写入数值
    Private Sub WriteValue()
        ' Mirror of ReadValue using the same index layout, so an index changed in one method must
        ' be changed in the other. As there, an exception stops the remaining writes partway.
        Try
            ' SelectedIndex is -1 when the combo has no selection, and that -1 is what gets
            ' stored.
            BigConfig_PVLoad.ConfigList(74).IndataValue = ComboBox7.SelectedIndex
            BigConfig_PVLoad.ConfigList(0).IndataValue = EditConfig_1.CValue
            BigConfig_PVLoad.ConfigList(1).IndataValue = EditConfig_2.CValue
            ' Enable flags are always written back as exactly 1 or 0, even if ReadValue met some
            ' other stored value.
            BigConfig_PVLoad.ConfigList(4).IndataValue = IIf(CheckBox1.Checked = True, 1, 0)
            BigConfig_PVLoad.ConfigList(8).IndataValue = ComboBox1.SelectedIndex
            BigConfig_PVLoad.ConfigList(5).IndataValue = EditConfig_3.CValue
            BigConfig_PVLoad.ConfigList(6).IndataValue = EditConfig_4.CValue
            BigConfig_PVLoad.ConfigList(7).IndataValue = EditConfig_5.CValue
            BigConfig_PVLoad.ConfigList(9).IndataValue = IIf(CheckBox2.Checked = True, 1, 0)
            BigConfig_PVLoad.ConfigList(13).IndataValue = ComboBox2.SelectedIndex
            BigConfig_PVLoad.ConfigList(10).IndataValue = EditConfig_6.CValue
            BigConfig_PVLoad.ConfigList(11).IndataValue = EditConfig_7.CValue
            BigConfig_PVLoad.ConfigList(12).IndataValue = EditConfig_8.CValue
            BigConfig_PVLoad.ConfigList(14).IndataValue = IIf(CheckBox3.Checked = True, 1, 0)
            BigConfig_PVLoad.ConfigList(18).IndataValue = ComboBox3.SelectedIndex
            BigConfig_PVLoad.ConfigList(15).IndataValue = EditConfig_9.CValue
            BigConfig_PVLoad.ConfigList(16).IndataValue = EditConfig_10.CValue
            BigConfig_PVLoad.ConfigList(17).IndataValue = EditConfig_11.CValue
            BigConfig_PVLoad.ConfigList(19).IndataValue = IIf(CheckBox4.Checked = True, 1, 0)
            BigConfig_PVLoad.ConfigList(23).IndataValue = ComboBox4.SelectedIndex
            BigConfig_PVLoad.ConfigList(20).IndataValue = EditConfig_12.CValue
            BigConfig_PVLoad.ConfigList(21).IndataValue = EditConfig_13.CValue
            BigConfig_PVLoad.ConfigList(22).IndataValue = EditConfig_14.CValue
            BigConfig_PVLoad.ConfigList(24).IndataValue = IIf(CheckBox5.Checked = True, 1, 0)
            BigConfig_PVLoad.ConfigList(28).IndataValue = ComboBox5.SelectedIndex
            BigConfig_PVLoad.ConfigList(25).IndataValue = EditConfig_15.CValue
            BigConfig_PVLoad.ConfigList(26).IndataValue = EditConfig_16.CValue
            BigConfig_PVLoad.ConfigList(27).IndataValue = EditConfig_17.CValue
            BigConfig_PVLoad.ConfigList(29).IndataValue = IIf(CheckBox6.Checked = True, 1, 0)
            BigConfig_PVLoad.ConfigList(33).IndataValue = ComboBox6.SelectedIndex
            BigConfig_PVLoad.ConfigList(30).IndataValue = EditConfig_18.CValue
            BigConfig_PVLoad.ConfigList(31).IndataValue = EditConfig_19.CValue
            BigConfig_PVLoad.ConfigList(32).IndataValue = EditConfig_20.CValue

            ' -- End写入数值
        Catch ex As Exception
            ' A failed write leaves ConfigList holding a mix of new values (before the failing
            ' line) and old values (after it).
            MsgBox(Me.Text + " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Sets every caption for the language in Common.Language. Simplified and traditional Chinese
    ''' each have a branch, and any other setting falls through to English. The setting, return and
    ''' delay captions repeat for each of the six groups. Public, so it can be called again after
    ''' the language changes. It touches only captions, never values.
    ''' </summary>
    Public Sub Linguister()
        If Common.Language = Common._Language.Language_Chinese Then
            Label7.Text = "电流互感器位置"
            GroupBox6.Text = "电流"
            EditConfig_1.CName = "电流互感器变比"
            EditConfig_2.CName = "额定电流"
            CheckBox1.Text = "过流报警1"
            Label1.Text = "动作"
            EditConfig_3.CName = "设置值"
            EditConfig_4.CName = "返回值"
            EditConfig_5.CName = "延时值"
            CheckBox2.Text = "过流报警2"
            Label2.Text = "动作"
            EditConfig_6.CName = "设置值"
            EditConfig_7.CName = "返回值"
            EditConfig_8.CName = "延时值"
            CheckBox3.Text = "电流不平衡报警1"
            Label3.Text = "动作"
            EditConfig_9.CName = "设置值"
            EditConfig_10.CName = "返回值"
            EditConfig_11.CName = "延时值"
            CheckBox4.Text = "电流不平衡报警2"
            Label4.Text = "动作"
            EditConfig_12.CName = "设置值"
            EditConfig_13.CName = "返回值"
            EditConfig_14.CName = "延时值"
            CheckBox5.Text = "接地故障1"
            Label5.Text = "动作"
            EditConfig_15.CName = "设置值"
            EditConfig_16.CName = "返回值"
            EditConfig_17.CName = "延时值"
            CheckBox6.Text = "接地故障2"
            Label6.Text = "动作"
            EditConfig_18.CName = "设置值"
            EditConfig_19.CName = "返回值"
            EditConfig_20.CName = "延时值"
        ElseIf Common.Language = Common._Language.Language_TW Then
            Label7.Text = "電流互感器位置"
            GroupBox6.Text = "電流"
            EditConfig_1.CName = "電流互感器變比"
            EditConfig_2.CName = "額定電流"
            CheckBox1.Text = "過流報警1"
            Label1.Text = "動作"
            EditConfig_3.CName = "設置值"
            EditConfig_4.CName = "返回值"
            EditConfig_5.CName = "延時值"
            CheckBox2.Text = "過流報警2"
            Label2.Text = "動作"
            EditConfig_6.CName = "設置值"
            EditConfig_7.CName = "返回值"
            EditConfig_8.CName = "延時值"
            CheckBox3.Text = "電流不平衡報警1"
            Label3.Text = "動作"
            EditConfig_9.CName = "設置值"
            EditConfig_10.CName = "返回值"
            EditConfig_11.CName = "延時值"
            CheckBox4.Text = "電流不平衡報警2"
            Label4.Text = "動作"
            EditConfig_12.CName = "設置值"
            EditConfig_13.CName = "返回值"
            EditConfig_14.CName = "延時值"
            CheckBox5.Text = "接地故障1"
            Label5.Text = "動作"
            EditConfig_15.CName = "設置值"
            EditConfig_16.CName = "返回值"
            EditConfig_17.CName = "延時值"
            CheckBox6.Text = "接地故障2"
            Label6.Text = "動作"
            EditConfig_18.CName = "設置值"
            EditConfig_19.CName = "返回值"
            EditConfig_20.CName = "延時值"
        Else
            Label7.Text = "CT Position"
            GroupBox6.Text = "Current"
            EditConfig_1.CName = "CT"
            EditConfig_2.CName = "Rated Current"
            CheckBox1.Text = "Over Current 1"
            Label1.Text = "Action"
            EditConfig_3.CName = "SetVal"
            EditConfig_4.CName = "Return"
            EditConfig_5.CName = "Delay"
            CheckBox2.Text = "Over Current 2"
            Label2.Text = "Action"
            EditConfig_6.CName = "SetVal"
            EditConfig_7.CName = "Return"
            EditConfig_8.CName = "Delay"
            CheckBox3.Text = "NegSeq Current 1"
            Label3.Text = "Action"
            EditConfig_9.CName = "SetVal"
            EditConfig_10.CName = "Return"
            EditConfig_11.CName = "Delay"
            CheckBox4.Text = "NegSeq Current 2"
            Label4.Text = "Action"
            EditConfig_12.CName = "SetVal"
            EditConfig_13.CName = "Return"
            EditConfig_14.CName = "Delay"
            CheckBox5.Text = "Earth Fault 1"
            Label5.Text = "Action"
            EditConfig_15.CName = "SetVal"
            EditConfig_16.CName = "Return"
            EditConfig_17.CName = "Delay"
            CheckBox6.Text = "Earth Fault 2"
            Label6.Text = "Action"
            EditConfig_18.CName = "SetVal"
            EditConfig_19.CName = "Return"
            EditConfig_20.CName = "Delay"
        End If
    End Sub
    ''' <summary>
    ''' One handler serves the setting and return fields of all six groups; the delay fields are
    ''' left out and get no percentage view. CValue counts tenths of a percent of rated current. For
    ''' example, CValue 1050 with EditConfig_2.CValue 5 shows "105.0%". For amps, 5 * 1050 / 1000 =
    ''' 5.25 is passed to SharedFun.GetDoubleNum with 1 decimal and Add mode and shown as "(…A)".
    ''' This only refreshes the text; ConfigList changes only in WriteValue.
    ''' </summary>
    Private Sub EditConfig_3_CValueChange(sender As Object, e As System.EventArgs) Handles EditConfig_3.CValueChange _
    , EditConfig_4.CValueChange, EditConfig_6.CValueChange, EditConfig_7.CValueChange, EditConfig_9.CValueChange, EditConfig_10.CValueChange _
    , EditConfig_12.CValueChange, EditConfig_13.CValueChange, EditConfig_15.CValueChange, EditConfig_16.CValueChange, EditConfig_18.CValueChange, EditConfig_19.CValueChange
        Dim config As UserControl.EditConfig_
        ' The cast assumes every wired sender is an EditConfig_. Any other sender added to the
        ' Handles list would throw here.
        config = CType(sender, UserControl.EditConfig_)
        config.CView = Format(config.CValue / 10, "0.0") + "%" + "(" + SharedFun.GetDoubleNum(EditConfig_2.CValue * config.CValue / 1000, 1, SharedFun.Add_Cut.Add) + "A)"
    End Sub
    ''' <summary>
    ''' The amp part of each view depends on rated current, so a new rating has to refresh all
    ''' twelve setting and return views. Their own handler fires only when their own value changes.
    ''' This list must match the Handles list above when a field is added or removed.
    ''' </summary>
    Private Sub EditConfig_2_CValueChange(sender As Object, e As System.EventArgs) Handles EditConfig_2.CValueChange
        ' Same formula as the shared handler, written out per field: percent = CValue / 10 and
        ' amps = rated current * CValue / 1000.
        EditConfig_3.CView = Format(EditConfig_3.CValue / 10, "0.0") + "%" + "(" + SharedFun.GetDoubleNum(EditConfig_2.CValue * EditConfig_3.CValue / 1000, 1, SharedFun.Add_Cut.Add) + "A)"
        EditConfig_4.CView = Format(EditConfig_4.CValue / 10, "0.0") + "%" + "(" + SharedFun.GetDoubleNum(EditConfig_2.CValue * EditConfig_4.CValue / 1000, 1, SharedFun.Add_Cut.Add) + "A)"
        EditConfig_6.CView = Format(EditConfig_6.CValue / 10, "0.0") + "%" + "(" + SharedFun.GetDoubleNum(EditConfig_2.CValue * EditConfig_6.CValue / 1000, 1, SharedFun.Add_Cut.Add) + "A)"
        EditConfig_7.CView = Format(EditConfig_7.CValue / 10, "0.0") + "%" + "(" + SharedFun.GetDoubleNum(EditConfig_2.CValue * EditConfig_7.CValue / 1000, 1, SharedFun.Add_Cut.Add) + "A)"
        EditConfig_9.CView = Format(EditConfig_9.CValue / 10, "0.0") + "%" + "(" + SharedFun.GetDoubleNum(EditConfig_2.CValue * EditConfig_9.CValue / 1000, 1, SharedFun.Add_Cut.Add) + "A)"
        EditConfig_10.CView = Format(EditConfig_10.CValue / 10, "0.0") + "%" + "(" + SharedFun.GetDoubleNum(EditConfig_2.CValue * EditConfig_10.CValue / 1000, 1, SharedFun.Add_Cut.Add) + "A)"
        EditConfig_12.CView = Format(EditConfig_12.CValue / 10, "0.0") + "%" + "(" + SharedFun.GetDoubleNum(EditConfig_2.CValue * EditConfig_12.CValue / 1000, 1, SharedFun.Add_Cut.Add) + "A)"
        EditConfig_13.CView = Format(EditConfig_13.CValue / 10, "0.0") + "%" + "(" + SharedFun.GetDoubleNum(EditConfig_2.CValue * EditConfig_13.CValue / 1000, 1, SharedFun.Add_Cut.Add) + "A)"
        EditConfig_15.CView = Format(EditConfig_15.CValue / 10, "0.0") + "%" + "(" + SharedFun.GetDoubleNum(EditConfig_2.CValue * EditConfig_15.CValue / 1000, 1, SharedFun.Add_Cut.Add) + "A)"
        EditConfig_16.CView = Format(EditConfig_16.CValue / 10, "0.0") + "%" + "(" + SharedFun.GetDoubleNum(EditConfig_2.CValue * EditConfig_16.CValue / 1000, 1, SharedFun.Add_Cut.Add) + "A)"
        EditConfig_18.CView = Format(EditConfig_18.CValue / 10, "0.0") + "%" + "(" + SharedFun.GetDoubleNum(EditConfig_2.CValue * EditConfig_18.CValue / 1000, 1, SharedFun.Add_Cut.Add) + "A)"
        EditConfig_19.CView = Format(EditConfig_19.CValue / 10, "0.0") + "%" + "(" + SharedFun.GetDoubleNum(EditConfig_2.CValue * EditConfig_19.CValue / 1000, 1, SharedFun.Add_Cut.Add) + "A)"
    End Sub
    ''' <summary>
    ''' Each group's panel of detail controls can be edited only while its enable box is ticked. The
    ''' same holds for the five handlers that follow. Values in a disabled panel are still read and
    ''' written by ReadValue and WriteValue.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Panel2.Enabled = CheckBox1.Checked
    End Sub

    Private Sub CheckBox2_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Panel3.Enabled = CheckBox2.Checked
    End Sub
    Private Sub CheckBox3_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox3.CheckedChanged
        Panel4.Enabled = CheckBox3.Checked
    End Sub

    Private Sub CheckBox4_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox4.CheckedChanged
        Panel5.Enabled = CheckBox4.Checked
    End Sub
    Private Sub CheckBox5_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox5.CheckedChanged
        Panel6.Enabled = CheckBox5.Checked
    End Sub
    Private Sub CheckBox6_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox6.CheckedChanged
        Panel7.Enabled = CheckBox6.Checked
    End Sub
    ''' <summary>
    ''' Moving the pointer over Panel0 or the form gives focus to Panel0, taking it away from
    ''' whichever edit field had it.
    ''' </summary>
    Private Sub Panel0_MouseEnter(sender As System.Object, e As System.EventArgs) Handles Panel0.MouseEnter, Me.MouseEnter
        Me.Panel0.Focus()
    End Sub

    ''' <summary>
    ''' Returning the current AutoScrollPosition means any focus change, including the Panel0.Focus
    ''' call above, leaves the scroll offset where it is instead of jumping to the focused control.
    ''' </summary>
    Protected Overrides Function ScrollToControl(ByVal activeControl As System.Windows.Forms.Control) As System.Drawing.Point
        ' 改变ScrollToControl事件，防止控件获得焦点时自动滚动
        Return Me.AutoScrollPosition
    End Function
End Class
