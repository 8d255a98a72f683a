Imports FPC1000M_D.Define_FPC1000M_D
Imports FPC1000M_D.Common_FPC1000M_D
Imports FPC1000M_D.ParaSet_FPC1000M_D
Imports NorleNix.SharedFun

Partial Public Class Frm_AlarmSet
    Inherits System.Windows.Forms.Form

#Region "窗口初始化"
    ''' <summary>
    ''' Acts only when the form becomes enabled; disabling does nothing here. ReadValueFlag picks
    ''' between reloading the controls from the stored config and writing the current control values
    ''' back.
    ''' </summary>
    Private Sub Frm_AlarmSet_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled = True Then
            If ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes on every close, whatever the close reason, so edits are kept without a separate save
    ''' step.
    ''' </summary>
    Private Sub Frm_AlarmSet_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        WriteValue()
    End Sub

    Private Sub Frm_AlarmSet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The action lists must be filled before ReadValue runs. Setting SelectedIndex on an empty
        ' ComboBox throws, and the catch would then skip every later assignment. Each list gets
        ' three items, so a stored action must be 0 to 2.
        AddComboItem(ComboBox1, Action_C, Action_TW, Action_E)
        AddComboItem(ComboBox2, Action_C, Action_TW, Action_E)
        AddComboItem(ComboBox3, Action_C, Action_TW, Action_E)
        AddComboItem(ComboBox4, Action_C, Action_TW, Action_E)
        AddComboItem(ComboBox5, Action_C, Action_TW, Action_E)
        AddComboItem(ComboBox6, Action_C, Action_TW, Action_E)
        AddComboItem(ComboBox7, Action_C, Action_TW, Action_E)
        AddComboItem(ComboBox8, Action_C, Action_TW, Action_E)
        AddComboItem(ComboBox10, Action_C, Action_TW, Action_E)
        AddComboItem(ComboBox11, Action_C, Action_TW, Action_E)
        AddComboItem(ComboBox12, Action_C, Action_TW, Action_E)
        AddComboItem(ComboBox13, Action_C, Action_TW, Action_E)
        AddComboItem(ComboBox14, Action_C, Action_TW, Action_E)
        AddComboItem(ComboBox15, Action_C, Action_TW, Action_E)
        AddComboItem(ComboBox16, Action_C, Action_TW, Action_E)
        AddComboItem(ComboBox17, Action_C, Action_TW, Action_E)
        AddComboItem(ComboBox9, Action_C, Action_TW, Action_E)
        AddComboItem(ComboBox18, Action_C, Action_TW, Action_E)

        ' This box stays locked, and ReadValue always puts it on its first item.
        ComboBox4.Enabled = False '相序不平衡

        Linguister()

        ReadValue()
    End Sub
#End Region

#Region "读取数值"
    ''' <summary>
    ''' Copies config entries into the controls. The indices are not in order, and some
    ''' BigConfig_2900 entries (9, 10, 12 to 14, 24 to 26) are not read here. Keep this mapping
    ''' matched with WriteValue.
    ''' </summary>
    Private Sub ReadValue()
        Try

            ' The box is ticked only when the value is exactly 1. Any other value, such as 2,
            ' leaves it cleared.
            CheckBox1.Checked = IIf(BigConfig_2900.ConfigList(0).IndataValue = 1, True, False)
            ' A stored value outside 0 to 2 throws here and stops the remaining loads.
            ComboBox1.SelectedIndex = CInt(BigConfig_2900.ConfigList(1).IndataValue)

            CheckBox2.Checked = IIf(BigConfig_2900.ConfigList(2).IndataValue = 1, True, False)
            CheckBox3.Checked = IIf(BigConfig_2900.ConfigList(3).IndataValue = 1, True, False)
            ComboBox2.SelectedIndex = CInt(BigConfig_2900.ConfigList(4).IndataValue)
            CheckBox4.Checked = IIf(BigConfig_2900.ConfigList(5).IndataValue = 1, True, False)

            CheckBox6.Checked = IIf(BigConfig_2900.ConfigList(6).IndataValue = 1, True, False)
            ComboBox3.SelectedIndex = CInt(BigConfig_2900.ConfigList(7).IndataValue)
            CheckBox5.Checked = IIf(BigConfig_2900.ConfigList(8).IndataValue = 1, True, False)

            ' These two are forced rather than loaded, so the stored values have no effect on this
            ' alarm's tick or action.
            CheckBox8.Checked = True
            ComboBox4.SelectedIndex = 0
            CheckBox7.Checked = IIf(BigConfig_2900.ConfigList(11).IndataValue = 1, True, False)

            CheckBox10.Checked = IIf(BigConfig_2900.ConfigList(21).IndataValue = 1, True, False)
            ComboBox5.SelectedIndex = CInt(BigConfig_2900.ConfigList(22).IndataValue)
            CheckBox9.Checked = IIf(BigConfig_2900.ConfigList(23).IndataValue = 1, True, False)

            CheckBox12.Checked = IIf(BigConfig_2900.ConfigList(15).IndataValue = 1, True, False)
            ComboBox6.SelectedIndex = CInt(BigConfig_2900.ConfigList(16).IndataValue)
            CheckBox11.Checked = IIf(BigConfig_2900.ConfigList(17).IndataValue = 1, True, False)
            CheckBox14.Checked = IIf(BigConfig_2900.ConfigList(18).IndataValue = 1, True, False)
            ComboBox7.SelectedIndex = CInt(BigConfig_2900.ConfigList(19).IndataValue)
            CheckBox13.Checked = IIf(BigConfig_2900.ConfigList(20).IndataValue = 1, True, False)

            CheckBox22.Checked = IIf(BigConfig_2900.ConfigList(27).IndataValue = 1, True, False)
            ComboBox11.SelectedIndex = CInt(BigConfig_2900.ConfigList(28).IndataValue)
            CheckBox21.Checked = IIf(BigConfig_2900.ConfigList(29).IndataValue = 1, True, False)
            '----------------------------------------------------------------------------
            CheckBox18.Checked = IIf(BigConfig_3400.ConfigList(0).IndataValue = 1, True, False)
            ' BigConfig_3400 holds two alarms of six entries each: 0 enable, 1 to 3 limits, 4
            ' action, 5 flag. The second alarm starts at 6, so its action is entry 6 + 4 = 10.
            ComboBox9.SelectedIndex = CInt(BigConfig_3400.ConfigList(4).IndataValue)
            CheckBox17.Checked = IIf(BigConfig_3400.ConfigList(5).IndataValue = 1, True, False)

            EditConfig_6.CValue = Cint16(BigConfig_3400.ConfigList(1).IndataValue)
            EditConfig_1.CValue = Cint16(BigConfig_3400.ConfigList(2).IndataValue)
            ' The third limit goes through CLng, not Cint16, unlike the two limits above it.
            EditConfig_2.CValue = CLng(BigConfig_3400.ConfigList(3).IndataValue)

            CheckBox36.Checked = IIf(BigConfig_3400.ConfigList(6).IndataValue = 1, True, False)
            ComboBox18.SelectedIndex = CInt(BigConfig_3400.ConfigList(10).IndataValue)
            CheckBox35.Checked = IIf(BigConfig_3400.ConfigList(11).IndataValue = 1, True, False)

            EditConfig_5.CValue = Cint16(BigConfig_3400.ConfigList(7).IndataValue)
            EditConfig_4.CValue = Cint16(BigConfig_3400.ConfigList(8).IndataValue)
            EditConfig_3.CValue = CLng(BigConfig_3400.ConfigList(9).IndataValue)


        Catch ex As Exception
            ' Reached at the first failing entry. Controls set before it show the new values, and
            ' those after it keep their old ones. The form caption in the message shows which
            ' screen failed.
            MsgBox(Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
#End Region
End Class
