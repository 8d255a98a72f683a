' Edits a group of multi-unit settings held in the shared BigConfig_4300.ConfigList, copying
' fixed-index entries into this form's controls and back. Loading sets the captions by language,
' fills the three combo boxes and then reads the values. When the form is re-enabled,
' Define_9800N.ReadValueFlag decides whether to read or write, and closing always writes. Each
' combo box stores the raw entry value as its SelectedIndex, so item order in the ParaSet_9800N
' lists must match the stored codes.
Imports NorleNix.Common

Public Class Frm_3MultiSet

    ''' <summary>
    ''' Disabling the form does nothing; only becoming enabled triggers a read or a write.
    ''' </summary>
    Private Sub Frm_MultiSet_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If Define_9800N.ReadValueFlag Then ReadValue() Else WriteValue()
        End If
    End Sub

    Private Sub Frm_MultiSet_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Sub Frm_MultiSet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Linguister()
        ' Items must exist before ReadValue runs, or its SelectedIndex assignments fail; ComboBox2
        ' uses the same list for all three languages.
        AddComboItem(ComboBox1, ParaSet_9800N.Action_ModelLess_C, ParaSet_9800N.Action_ModelLess_TW, ParaSet_9800N.Action_ModelLess_E)
        AddComboItem(ComboBox2, ParaSet_9800N.MSCBaudRate, ParaSet_9800N.MSCBaudRate, ParaSet_9800N.MSCBaudRate)
        AddComboItem(ComboBox3, ParaSet_9800N.Action_StartOption_C, ParaSet_9800N.Action_StartOption_TW, ParaSet_9800N.Action_StartOption_E)
        ReadValue()
    End Sub

    Private Sub ReadValue()
        Try
            ' Only a stored 1 ticks the box; any other value, such as 2, leaves it clear.
            CheckBox1.Checked = IIf(BigConfig_4300.ConfigList(41).IndataValue = 1, True, False)
            ' A stored value outside the item range makes SelectedIndex throw, which jumps to the
            ' Catch and leaves the remaining controls unset.
            ComboBox1.SelectedIndex = BigConfig_4300.ConfigList(50).IndataValue
            ComboBox2.SelectedIndex = BigConfig_4300.ConfigList(58).IndataValue
            ComboBox3.SelectedIndex = BigConfig_4300.ConfigList(46).IndataValue

            EditConfig_1.CValue = BigConfig_4300.ConfigList(49).IndataValue
            ' This is set directly because assigning Checked its current value raises no
            ' CheckedChanged event.
            EditConfig_2.Enabled = IIf(BigConfig_4300.ConfigList(41).IndataValue = 1, True, False)
            EditConfig_2.CValue = BigConfig_4300.ConfigList(42).IndataValue
            EditConfig_4.CValue = BigConfig_4300.ConfigList(47).IndataValue
            EditConfig_5.CValue = BigConfig_4300.ConfigList(48).IndataValue
        Catch ex As Exception
            ' The failure is only shown in a message box and not rethrown, so callers carry on.
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            BigConfig_4300.ConfigList(41).IndataValue = IIf(CheckBox1.Checked, 1, 0)
            ' With nothing selected, SelectedIndex is -1, and that value is stored as it stands.
            BigConfig_4300.ConfigList(50).IndataValue = ComboBox1.SelectedIndex
            BigConfig_4300.ConfigList(58).IndataValue = ComboBox2.SelectedIndex
            BigConfig_4300.ConfigList(46).IndataValue = ComboBox3.SelectedIndex

            BigConfig_4300.ConfigList(49).IndataValue = EditConfig_1.CValue
            ' The hours value is written even while EditConfig_2 is disabled.
            BigConfig_4300.ConfigList(42).IndataValue = EditConfig_2.CValue
            BigConfig_4300.ConfigList(47).IndataValue = EditConfig_4.CValue
            BigConfig_4300.ConfigList(48).IndataValue = EditConfig_5.CValue
        Catch ex As Exception
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub Linguister()
        ' Any language other than C or TW falls through to the English captions.
        If Language = _Language.C Then
            GroupBox1.Text = "多机通讯链路"
            GroupBox2.Text = "运行时加载方案"
            CheckBox1.Text = "均衡发动机运行时间"
            Label1.Text = "太少模块时报警动作"
            Label2.Text = "MSC 通讯速率"
            Label3.Text = "开机选项"

            EditConfig_1.CName = "多机通讯数量"
            EditConfig_2.CName = "运行时间"
            EditConfig_4.CName = "调度开机负载百分比"
            EditConfig_5.CName = "调度停机负载百分比"

        ElseIf Language = _Language.TW Then
            GroupBox1.Text = "多機通訊鏈路"
            GroupBox2.Text = "運行時加載方案"
            CheckBox1.Text = "均衡發動機運行時間"
            Label1.Text = "太少模塊時報警動作"
            Label2.Text = "MSC 通訊速率"
            Label3.Text = "開機選項"

            EditConfig_1.CName = "多機通訊數量"
            EditConfig_2.CName = "運行時間"
            EditConfig_4.CName = "調度開機負載百分比"
            EditConfig_5.CName = "調度停機負載百分比"

        Else
            GroupBox1.Text = "MSC Link"
            GroupBox2.Text = "Load Demand"
            CheckBox1.Text = "Balance Engine Hours"
            Label1.Text = "Too Few Modules Action"
            Label2.Text = "MSC Baud Rate"
            Label3.Text = "Starting Options"

            EditConfig_1.CName = "MSC Number"
            EditConfig_2.CName = "Hours"
            EditConfig_4.CName = "Calling for More Sets"
            EditConfig_5.CName = "Calling for Less Sets"
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Keeps the hours field editable only while the checkbox is ticked.
        EditConfig_2.Enabled = CheckBox1.Checked
    End Sub

End Class
