' Keeps the alarm settings screen in step with two configuration lists, BigConfig_2900 and
' BigConfig_3400, whose entries are addressed by fixed index. Load fills the action lists, locks
' ComboBox4 and then calls ReadValue, which copies each listed entry into a check box, an action
' list or an EditConfig field. WriteValue copies the same controls back, both on closing and
' whenever the form is enabled again with ReadValueFlag false. The CheckedChanged handlers grey
' out a panel when its box is cleared. Because ReadValue sets Checked, and that raises these
' handlers, the panels follow the loaded values.
Imports FPC1000M_D.Define_FPC1000M_D
Imports FPC1000M_D.Common_FPC2000M_D
Imports FPC1000M_D.ParaSet_FPC1000M_D
Imports NorleNix.SharedFun

Partial Public Class Frm_AlarmSet
    Inherits System.Windows.Forms.Form

#Region "窗口初始化"
    ''' <summary>
    ''' EnabledChanged fires both when the form is disabled and when it is enabled again, but only
    ''' the return to enabled does anything. ReadValueFlag then picks the direction: True reloads
    ''' the controls from the lists and discards unsaved edits, while False saves the controls into
    ''' the lists.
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
    ''' Saves on every close, whatever its cause, so edits reach the lists even when the window is
    ''' closed from its title bar; a failure inside WriteValue shows its message but does not stop
    ''' the close.
    ''' </summary>
    Private Sub Frm_AlarmSet_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        WriteValue()
    End Sub

    Private Sub Frm_AlarmSet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The action lists must be filled before ReadValue runs, as an empty ComboBox takes no
        ' stored action. Each list gets three items, so a stored action must be 0 to 2.
        AddComboItem(ComboBox1, Action_C, Action_TW, Action_E)
        AddComboItem(ComboBox2, Action_C, Action_TW, Action_E)
        AddComboItem(ComboBox3, Action_C, Action_TW, Action_E)
        AddComboItem(ComboBox4, Action_C, Action_TW, Action_E)
        AddComboItem(ComboBox5, Action_C, Action_TW, Action_E)
        AddComboItem(ComboBox6, Action_C, Action_TW, Action_E)
        AddComboItem(ComboBox7, Action_C, Action_TW, Action_E)
        AddComboItem(ComboBox8, Action_C, Action_TW, Action_E)
        ' ReadValue and WriteValue work only with ComboBox1 to 3, 5 to 7, 9, 11 and 18, plus the
        ' fixed ComboBox4. The other lists filled here get no stored value and show whatever
        ' selection the designer left.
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

        ' ComboBox4 stays disabled, and ReadValue forces it to index 0 with CheckBox8 checked, so
        ' this alarm's action is fixed on screen rather than taken from the lists.
        ComboBox4.Enabled = False '相序不平衡

        Linguister()

        ReadValue()
    End Sub
#End Region

#Region "读取数值"
    ''' <summary>
    ''' A check box becomes checked only when its entry is exactly 1. Any other stored number, such
    ''' as 2, clears it, and WriteValue then saves 0 in its place. Entries are read by fixed slot,
    ''' so the layout of each ConfigList must not shift.
    ''' </summary>
    Private Sub ReadValue()
        Try

            ' Example: if ConfigList(0) holds 1, CheckBox1 is checked, which raises
            ' CheckBox1_CheckedChanged and enables Panel5; if it holds 0, the box is cleared and
            ' Panel5 is greyed. The handler runs only when Checked actually changes, so a box
            ' already in the loaded state leaves its panel as the designer set it.
            CheckBox1.Checked = IIf(BigConfig_2900.ConfigList(0).IndataValue = 1, True, False)
            ' A stored value outside 0 to 2 leaves the box as it is.
            Common_FPC1000M_D.SetComboIndex(ComboBox1, CInt(BigConfig_2900.ConfigList(1).IndataValue))

            CheckBox2.Checked = IIf(BigConfig_2900.ConfigList(2).IndataValue = 1, True, False)
            CheckBox3.Checked = IIf(BigConfig_2900.ConfigList(3).IndataValue = 1, True, False)
            Common_FPC1000M_D.SetComboIndex(ComboBox2, CInt(BigConfig_2900.ConfigList(4).IndataValue))
            CheckBox4.Checked = IIf(BigConfig_2900.ConfigList(5).IndataValue = 1, True, False)

            CheckBox6.Checked = IIf(BigConfig_2900.ConfigList(6).IndataValue = 1, True, False)
            Common_FPC1000M_D.SetComboIndex(ComboBox3, CInt(BigConfig_2900.ConfigList(7).IndataValue))
            CheckBox5.Checked = IIf(BigConfig_2900.ConfigList(8).IndataValue = 1, True, False)

            ' This pair is fixed rather than loaded: CheckBox8 is always checked, which keeps
            ' Panel4 enabled, and ComboBox4 shows its first action.
            CheckBox8.Checked = True
            ComboBox4.SelectedIndex = 0
            ' Slot 11 of BigConfig_2900 is read on its own. Slots 9, 10, 12 to 14 and 24 to 26 are
            ' neither read here nor written by WriteValue, so their values pass through this form
            ' unchanged.
            CheckBox7.Checked = IIf(BigConfig_2900.ConfigList(11).IndataValue = 1, True, False)

            ' The groups are not read in slot order: slots 21 to 23 come before 15 to 20, and
            ' WriteValue uses the same order. When adding a group, keep both methods matched by
            ' slot number, not by position in the code.
            CheckBox10.Checked = IIf(BigConfig_2900.ConfigList(21).IndataValue = 1, True, False)
            Common_FPC1000M_D.SetComboIndex(ComboBox5, CInt(BigConfig_2900.ConfigList(22).IndataValue))
            CheckBox9.Checked = IIf(BigConfig_2900.ConfigList(23).IndataValue = 1, True, False)

            CheckBox12.Checked = IIf(BigConfig_2900.ConfigList(15).IndataValue = 1, True, False)
            Common_FPC1000M_D.SetComboIndex(ComboBox6, CInt(BigConfig_2900.ConfigList(16).IndataValue))
            CheckBox11.Checked = IIf(BigConfig_2900.ConfigList(17).IndataValue = 1, True, False)
            CheckBox14.Checked = IIf(BigConfig_2900.ConfigList(18).IndataValue = 1, True, False)
            Common_FPC1000M_D.SetComboIndex(ComboBox7, CInt(BigConfig_2900.ConfigList(19).IndataValue))
            CheckBox13.Checked = IIf(BigConfig_2900.ConfigList(20).IndataValue = 1, True, False)

            CheckBox22.Checked = IIf(BigConfig_2900.ConfigList(27).IndataValue = 1, True, False)
            Common_FPC1000M_D.SetComboIndex(ComboBox11, CInt(BigConfig_2900.ConfigList(28).IndataValue))
            CheckBox21.Checked = IIf(BigConfig_2900.ConfigList(29).IndataValue = 1, True, False)
            '----------------------------------------------------------------------------
            CheckBox18.Checked = IIf(BigConfig_3400.ConfigList(0).IndataValue = 1, True, False)
            ' Each BigConfig_3400 group spans six slots: the enable box at 0 or 6, two Cint16
            ' values at 1 and 2 or 7 and 8, a CLng value at 3 or 9, the action at 4 or 10, and a
            ' second box at 5 or 11.
            Common_FPC1000M_D.SetComboIndex(ComboBox9, CInt(BigConfig_3400.ConfigList(4).IndataValue))
            CheckBox17.Checked = IIf(BigConfig_3400.ConfigList(5).IndataValue = 1, True, False)

            ' Slots 1, 2, 7 and 8 go through Cint16 here and through Cuint16 in WriteValue. Slots
            ' 3 and 9 go through CLng and are written back without conversion. A change to either
            ' side's conversion must be matched on the other.
            EditConfig_6.CValue = Cint16(BigConfig_3400.ConfigList(1).IndataValue)
            EditConfig_1.CValue = Cint16(BigConfig_3400.ConfigList(2).IndataValue)
            EditConfig_2.CValue = CLng(BigConfig_3400.ConfigList(3).IndataValue)

            CheckBox36.Checked = IIf(BigConfig_3400.ConfigList(6).IndataValue = 1, True, False)
            Common_FPC1000M_D.SetComboIndex(ComboBox18, CInt(BigConfig_3400.ConfigList(10).IndataValue))
            CheckBox35.Checked = IIf(BigConfig_3400.ConfigList(11).IndataValue = 1, True, False)

            EditConfig_5.CValue = Cint16(BigConfig_3400.ConfigList(7).IndataValue)
            EditConfig_4.CValue = Cint16(BigConfig_3400.ConfigList(8).IndataValue)
            EditConfig_3.CValue = CLng(BigConfig_3400.ConfigList(9).IndataValue)


        Catch ex As Exception
            ' Whatever was assigned before the failing line stays on screen. For example, if
            ' reading slot 27 throws, CheckBox1 to CheckBox14 and ComboBox1 to ComboBox7 already
            ' show the new values, while every later control keeps its old one. The message
            ' includes the form's Text, so the user can tell which screen failed.
            MsgBox(Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
#End Region
#Region "写入数值"
    ''' <summary>
    ''' The mirror of ReadValue: the same entries, back into the configuration. The forced
    ''' CheckBox8/ComboBox4 pair is not read and not written.
    ''' </summary>
    Private Sub WriteValue()
        ' Values go straight into the lists one slot at a time, with no staging copy. A failure
        ' part-way therefore leaves the earlier slots updated and the later ones holding their
        ' previous values.
        Try
            BigConfig_2900.ConfigList(0).IndataValue = IIf(CheckBox1.Checked, 1, 0)
            ' SelectedIndex is stored as the action number, 0 to 2 for the three items. With no
            ' item selected it is -1, and that value is what lands in the slot.
            BigConfig_2900.ConfigList(1).IndataValue = ComboBox1.SelectedIndex
            BigConfig_2900.ConfigList(2).IndataValue = IIf(CheckBox2.Checked, 1, 0)
            BigConfig_2900.ConfigList(3).IndataValue = IIf(CheckBox3.Checked, 1, 0)
            BigConfig_2900.ConfigList(4).IndataValue = ComboBox2.SelectedIndex
            BigConfig_2900.ConfigList(5).IndataValue = IIf(CheckBox4.Checked, 1, 0)
            BigConfig_2900.ConfigList(6).IndataValue = IIf(CheckBox6.Checked, 1, 0)
            BigConfig_2900.ConfigList(7).IndataValue = ComboBox3.SelectedIndex
            BigConfig_2900.ConfigList(8).IndataValue = IIf(CheckBox5.Checked, 1, 0)
            BigConfig_2900.ConfigList(11).IndataValue = IIf(CheckBox7.Checked, 1, 0)
            BigConfig_2900.ConfigList(21).IndataValue = IIf(CheckBox10.Checked, 1, 0)
            BigConfig_2900.ConfigList(22).IndataValue = ComboBox5.SelectedIndex
            BigConfig_2900.ConfigList(23).IndataValue = IIf(CheckBox9.Checked, 1, 0)
            BigConfig_2900.ConfigList(15).IndataValue = IIf(CheckBox12.Checked, 1, 0)
            BigConfig_2900.ConfigList(16).IndataValue = ComboBox6.SelectedIndex
            BigConfig_2900.ConfigList(17).IndataValue = IIf(CheckBox11.Checked, 1, 0)
            BigConfig_2900.ConfigList(18).IndataValue = IIf(CheckBox14.Checked, 1, 0)
            BigConfig_2900.ConfigList(19).IndataValue = ComboBox7.SelectedIndex
            BigConfig_2900.ConfigList(20).IndataValue = IIf(CheckBox13.Checked, 1, 0)
            BigConfig_2900.ConfigList(27).IndataValue = IIf(CheckBox22.Checked, 1, 0)
            BigConfig_2900.ConfigList(28).IndataValue = ComboBox11.SelectedIndex
            BigConfig_2900.ConfigList(29).IndataValue = IIf(CheckBox21.Checked, 1, 0)

            BigConfig_3400.ConfigList(0).IndataValue = IIf(CheckBox18.Checked, 1, 0)
            BigConfig_3400.ConfigList(4).IndataValue = ComboBox9.SelectedIndex
            BigConfig_3400.ConfigList(5).IndataValue = IIf(CheckBox17.Checked, 1, 0)
            BigConfig_3400.ConfigList(1).IndataValue = Cuint16(EditConfig_6.CValue)
            BigConfig_3400.ConfigList(2).IndataValue = Cuint16(EditConfig_1.CValue)
            BigConfig_3400.ConfigList(3).IndataValue = EditConfig_2.CValue
            BigConfig_3400.ConfigList(6).IndataValue = IIf(CheckBox36.Checked, 1, 0)
            BigConfig_3400.ConfigList(10).IndataValue = ComboBox18.SelectedIndex
            BigConfig_3400.ConfigList(11).IndataValue = IIf(CheckBox35.Checked, 1, 0)
            BigConfig_3400.ConfigList(7).IndataValue = Cuint16(EditConfig_5.CValue)
            BigConfig_3400.ConfigList(8).IndataValue = Cuint16(EditConfig_4.CValue)
            BigConfig_3400.ConfigList(9).IndataValue = EditConfig_3.CValue
        Catch ex As Exception
            ' Because FormClosing calls WriteValue, this message can appear while the window is
            ' closing, and the close still goes ahead.
            MsgBox(Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' The captions are the designer's; no language needs more here (as in FPC2000M_D's Frm_AlarmSet).
    ''' </summary>
    Private Sub Linguister()
        If NorleNix.Common.Language = NorleNix.Common._Language.Chinese Then
            Exit Sub
        End If
    End Sub

    ' An alarm's enable box greys out its action and buzzer settings.
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' A handler enables or disables its whole panel, so every control inside it follows.
        ' Controls in a disabled panel keep their values, and WriteValue still saves them.
        Panel5.Enabled = CheckBox1.Checked
    End Sub
    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        Panel6.Enabled = CheckBox3.Checked
    End Sub
    Private Sub CheckBox8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox8.CheckedChanged
        Panel4.Enabled = CheckBox8.Checked
    End Sub
    Private Sub CheckBox10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox10.CheckedChanged
        Panel7.Enabled = CheckBox10.Checked
    End Sub
    Private Sub CheckBox12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox12.CheckedChanged
        Panel8.Enabled = CheckBox12.Checked
    End Sub
    Private Sub CheckBox14_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox14.CheckedChanged
        Panel9.Enabled = CheckBox14.Checked
    End Sub
    Private Sub CheckBox18_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox18.CheckedChanged
        Panel11.Enabled = CheckBox18.Checked
    End Sub
    ''' <summary>
    ''' CheckBox20, 24, 26, 28, 30, 32 and 34 get no value from ReadValue, so Panel12 and Panel14 to
    ''' Panel19 change only when the user clicks their box.
    ''' </summary>
    Private Sub CheckBox20_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox20.CheckedChanged
        Panel12.Enabled = CheckBox20.Checked
    End Sub
    Private Sub CheckBox22_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox22.CheckedChanged
        Panel13.Enabled = CheckBox22.Checked
    End Sub
    Private Sub CheckBox24_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox24.CheckedChanged
        Panel14.Enabled = CheckBox24.Checked
    End Sub
    Private Sub CheckBox26_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox26.CheckedChanged
        Panel15.Enabled = CheckBox26.Checked
    End Sub
    Private Sub CheckBox28_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox28.CheckedChanged
        Panel16.Enabled = CheckBox28.Checked
    End Sub
    Private Sub CheckBox30_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox30.CheckedChanged
        Panel17.Enabled = CheckBox30.Checked
    End Sub
    Private Sub CheckBox32_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox32.CheckedChanged
        Panel18.Enabled = CheckBox32.Checked
    End Sub
    Private Sub CheckBox34_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox34.CheckedChanged
        Panel19.Enabled = CheckBox34.Checked
    End Sub
    ''' <summary>
    ''' CheckBox36 holds BigConfig_3400 slot 6, the enable box of the second group, so Panel20
    ''' follows that slot on load.
    ''' </summary>
    Private Sub CheckBox36_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox36.CheckedChanged
        Panel20.Enabled = CheckBox36.Checked
    End Sub
End Class
