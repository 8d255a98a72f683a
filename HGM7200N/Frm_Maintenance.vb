' Mirrors the maintenance settings between entries of BigConfig_1900.ConfigList, the warning
' string in Config_string, and this form's controls. Loading sets the captions for the current
' language, fills the action list and reads the stored values in, and closing writes them back.
' When the form is re-enabled, ReadValueFlag decides whether values are read in or written out.
' ReadValue and WriteValue share the indices 8, 9, 10, 82, 83 and 94–96, so a change to one needs
' the same change in the other.
Imports NorleNix.Common

Public Class Frm_Maintenance


    Private Sub Frm_Maintenance_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' Only the switch to enabled acts here; disabling the form does nothing.
        If Me.Enabled Then
            If ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub


    Private Sub Frm_Maintenance_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call WriteValue()
    End Sub


    Private Sub Frm_Maintenance_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Linguister()
        Call AddComboItem(ComboBox1, Maintenance_Action_C, Maintenance_Action_TW, Maintenance_Action_E)
        ' Runs after AddComboItem because setting SelectedIndex needs the items to exist; an index
        ' past the list throws and ends in the error box.
        Call ReadValue()
    End Sub


    Private Sub ReadValue()
        Try
            ' A stored 1 checks the box, and any other value leaves it unchecked.
            CheckBox1.Checked = IIf(BigConfig_1900.ConfigList(8).IndataValue = 1, True, False) '维护设置（选择则开启维护功能）
            ComboBox1.SelectedIndex = BigConfig_1900.ConfigList(10).IndataValue '维护时间到动作类型
            EditConfig_1.CValue = BigConfig_1900.ConfigList(9).IndataValue           '维护时间设置

            ' The year is kept as two digits, so a stored 25 becomes 2025.
            Dim Y As Integer = BigConfig_1900.ConfigList(94).IndataValue + 2000
            Dim M As Integer = BigConfig_1900.ConfigList(95).IndataValue
            Dim D As Integer = BigConfig_1900.ConfigList(96).IndataValue
            ' An out-of-range stored month or day leaves the picker as it is, so the warning times
            ' and text after this line are still read.
            If M >= 1 AndAlso M <= 12 AndAlso D >= 1 AndAlso D <= Date.DaysInMonth(Y, M) Then
                DateTimePicker1.Value = New Date(Y, M, D)
            End If

            EditConfig_2.CValue = BigConfig_1900.ConfigList(82).IndataValue '维护时间设置1
            EditConfig_3.CValue = BigConfig_1900.ConfigList(83).IndataValue '维护时间设置2
            ComboBox2.Text = Config_string.维护警告字符串
            ' Called directly because CheckedChanged does not fire when Checked keeps its value,
            ' which would leave Panel2 out of step with the box.
            Call CheckBox1_CheckedChanged(New Object, New System.EventArgs)
        Catch ex As Exception
            ' An exception stops the remaining assignments, but those already made stay in place.
            MsgBox(Me.Text + " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            BigConfig_1900.ConfigList(8).IndataValue = IIf(CheckBox1.Checked = True, 1, 0) '维护设置（选择则开启维护功能）
            ' With nothing selected, -1 is written.
            BigConfig_1900.ConfigList(10).IndataValue = ComboBox1.SelectedIndex '维护时间到动作类型
            BigConfig_1900.ConfigList(9).IndataValue = EditConfig_1.CValue           '维护时间设置

            ' Keeps the last two digits: 2025 gives 25 and 2005 gives 5, which ReadValue turns
            ' back into 2025 and 2005, so only years 2000–2099 round-trip.
            BigConfig_1900.ConfigList(94).IndataValue = Strings.Right(DateTimePicker1.Value.Year, 2) '日期
            BigConfig_1900.ConfigList(95).IndataValue = DateTimePicker1.Value.Month
            BigConfig_1900.ConfigList(96).IndataValue = DateTimePicker1.Value.Day


            BigConfig_1900.ConfigList(82).IndataValue = EditConfig_2.CValue '维护时间设置1
            BigConfig_1900.ConfigList(83).IndataValue = EditConfig_3.CValue '维护时间设置2
            Config_string.维护警告字符串 = ComboBox2.Text '可由用户自定义显示
        Catch ex As Exception
            MsgBox(Me.Text + " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Public Sub Linguister()

        ' Any language other than the two Chinese variants gets the English captions.
        If Language = _Language.Chinese_Simp Then
            CheckBox1.Text = "维护设置"
            Label1.Text = "维护时间到动作"
            EditConfig_1.CName = "维护时间"

            Label7.Text = "日期"
            EditConfig_2.CName = "维护警告1时间设置"
            EditConfig_3.CName = "维护警告2时间设置"

            Label19.Text = "维护报警显示字符串"
        ElseIf Language = _Language.Chinese_Trad Then
            CheckBox1.Text = "維護設置"
            Label1.Text = "維護時間到動作"
            EditConfig_1.CName = "維護時間"

            Label7.Text = "日期"
            EditConfig_2.CName = "維護警告1時間設置"
            EditConfig_3.CName = "維護警告2時間設置"

            Label19.Text = "維護報警顯示字符串"
        Else
            CheckBox1.Text = "Maintenance"
            Label1.Text = "Action"
            EditConfig_1.CName = "Delay"

            Label7.Text = "Date"
            EditConfig_2.CName = "Maint. Warn Time1 "
            EditConfig_3.CName = "Maint. Warn Time2 "

            Label19.Text = "Maint. Warn Display"
        End If

    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Panel2 and everything in it can be edited only while maintenance is turned on.
        Panel2.Enabled = CheckBox1.Checked
    End Sub

    Private Sub ComboBox31_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.TextChanged
        ' The handler belongs to ComboBox2, and text changes made while the form is disabled are
        ' not checked.
        If Not Me.Enabled Then Exit Sub
        Dim ComboBox31 As ComboBox = CType(sender, ComboBox)
        ChkTxtMaxByte(ComboBox31, 20)
    End Sub


End Class
