Imports NorleNix.SharedFun
Imports NorleNix.Common

Public Class Frm_EnvTemp
    '环境温度
    Private Sub Frm_AlarmSet_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' Only the change to enabled acts; disabling the form does nothing. ReadValueFlag's value
        ' at that moment decides whether the controls are refreshed from the list or the edits are
        ' saved into it.
        If Me.Enabled = True Then
            If ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub
    Private Sub Frm_AlarmSet_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Edits are saved even when the form closes without re-enabling.
        WriteValue()
    End Sub

    ''' <summary>
    ''' 窗体初始化事件
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Frm_AlarmSet_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The combos are filled before ReadValue runs, so the stored action index has items to
        ' select.
        AddComboItem(ComboBox9, Action_C, Action_TW, Action_E)
        AddComboItem(ComboBox18, Action_C, Action_TW, Action_E)
        Linguister()
        ReadValue()
    End Sub

    ''' <summary>
    ''' 中转值到控件
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ReadValue()
        ' One Try covers every copy, so a failure leaves all later controls unchanged. A stored
        ' action index outside the combo items leaves that combo as it is.
        Try
            ' A flag counts as on only when it equals 1. Setting Checked fires CheckedChanged, so
            ' the matching panel's enabled state follows the stored flag.
            CheckBox18.Checked = IIf(BigConfig_3400.ConfigList(0).IndataValue = 1, True, False)
            Common_FPC2000M_D.SetComboIndex(ComboBox9, BigConfig_3400.ConfigList(4).IndataValue)
            CheckBox17.Checked = IIf(BigConfig_3400.ConfigList(5).IndataValue = 1, True, False)
            ' Set and return values go through Cint16 here and Cuint16 in WriteValue, while the
            ' delay is copied unconverted. Keep each read and its write in step when changing
            ' either.
            EditConfig_6.CValue = Cint16(BigConfig_3400.ConfigList(1).IndataValue)
            EditConfig_1.CValue = Cint16(BigConfig_3400.ConfigList(2).IndataValue)
            EditConfig_2.CValue = BigConfig_3400.ConfigList(3).IndataValue
            CheckBox36.Checked = IIf(BigConfig_3400.ConfigList(6).IndataValue = 1, True, False)
            ' The low alarm mirrors the high one with an offset of 6. Enable is 0/6, set 1/7,
            ' return 2/8, delay 3/9, action 4/10 and ring 5/11.
            Common_FPC2000M_D.SetComboIndex(ComboBox18, BigConfig_3400.ConfigList(10).IndataValue)
            CheckBox35.Checked = IIf(BigConfig_3400.ConfigList(11).IndataValue = 1, True, False)
            EditConfig_5.CValue = Cint16(BigConfig_3400.ConfigList(7).IndataValue)
            EditConfig_4.CValue = Cint16(BigConfig_3400.ConfigList(8).IndataValue)
            EditConfig_3.CValue = BigConfig_3400.ConfigList(9).IndataValue
        Catch ex As Exception
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    ''' <summary>
    ''' 中转控件的改编值到外部变量
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub WriteValue()
        ' An exception stops the remaining writes, and the entries already written keep their new
        ' values. With no combo item selected, SelectedIndex stores −1.
        Try
            BigConfig_3400.ConfigList(0).IndataValue = IIf(CheckBox18.Checked = True, 1, 0)
            BigConfig_3400.ConfigList(4).IndataValue = ComboBox9.SelectedIndex
            BigConfig_3400.ConfigList(5).IndataValue = IIf(CheckBox17.Checked = True, 1, 0)
            BigConfig_3400.ConfigList(1).IndataValue = Cuint16(EditConfig_6.CValue)
            BigConfig_3400.ConfigList(2).IndataValue = Cuint16(EditConfig_1.CValue)
            BigConfig_3400.ConfigList(3).IndataValue = EditConfig_2.CValue
            BigConfig_3400.ConfigList(6).IndataValue = IIf(CheckBox36.Checked = True, 1, 0)
            BigConfig_3400.ConfigList(10).IndataValue = ComboBox18.SelectedIndex
            BigConfig_3400.ConfigList(11).IndataValue = IIf(CheckBox35.Checked = True, 1, 0)
            BigConfig_3400.ConfigList(7).IndataValue = Cuint16(EditConfig_5.CValue)
            BigConfig_3400.ConfigList(8).IndataValue = Cuint16(EditConfig_4.CValue)
            BigConfig_3400.ConfigList(9).IndataValue = EditConfig_3.CValue
        Catch ex As Exception
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    ''' <summary>
    ''' 根据语言显示
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Linguister()
        ' Any language other than Chinese gets the English captions.
        If Language = _Language.Chinese Then
            CheckBox18.Text = "温度过高"
            Label9.Text = "报警类型"
            CheckBox17.Text = "振铃使能"
            EditConfig_6.CName = "设置值"
            EditConfig_1.CName = "返回值"
            EditConfig_2.CName = "延时值"
            CheckBox36.Text = "温度过低"
            Label18.Text = "报警类型"
            CheckBox35.Text = "振铃使能"
            EditConfig_5.CName = "设置值"
            EditConfig_4.CName = "返回值"
            EditConfig_3.CName = "延时值"
        Else
            CheckBox18.Text = "Temperature High Set"
            Label9.Text = "Action Type"
            CheckBox17.Text = "Ring Enable"
            EditConfig_6.CName = "Set Val"
            EditConfig_1.CName = "Return"
            EditConfig_2.CName = "Delay"
            CheckBox36.Text = "Temperature Low Set"
            Label18.Text = "Action Type"
            CheckBox35.Text = "Ring Enable"
            EditConfig_5.CName = "Set Val"
            EditConfig_4.CName = "Return"
            EditConfig_3.CName = "Delay"
        End If
    End Sub

    Private Sub CheckBox18_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox18.CheckedChanged
        ' Unchecking only disables the panel's controls. WriteValue still saves their values.
        Panel11.Enabled = CheckBox18.Checked
    End Sub
    Private Sub CheckBox36_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox36.CheckedChanged
        Panel20.Enabled = CheckBox36.Checked
    End Sub

End Class
