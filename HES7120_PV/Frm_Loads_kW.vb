Imports NorleNix.Common

' Plain page of the HES7120-PV tree: each control is bound both ways to one parameter of
' the block named in Mod_Enum_HES7120_PV (caption = parameter name there).
Public Class Frm_Loads_kW

    ''' <summary>
    ''' Runs each time the form is re-enabled. ReadValueFlag picks the direction: reload the
    ''' controls from the shared table, or push the controls into it.
    ''' </summary>
    Private Sub Frm_Loads_kW_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' Only the change to enabled acts. ReadValueFlag is shared state that this class reads but
        ' never sets.
        If Me.Enabled = True Then
            If ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_Loads_kW_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Closing always stores the controls, so edits are kept even when no later enable event
        ' triggers a write.
        WriteValue()
    End Sub

    Private Sub Frm_Loads_kW_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Load shows the stored values before the first display of the form.
        ReadValue()
    End Sub

    Private Sub ReadValue()
        ' Only part of the table is shown here: entries 2 and 3, then 34 through 73. Entries 0, 1
        ' and 4 to 33 are never read or written by this form, so other code keeps control of them.
        Try
            ' The first two editors are stand-alone values at entries 2 and 3.
            EditConfig_1.CValue = BigConfig_PVLoad.ConfigList(2).IndataValue
            EditConfig_2.CValue = BigConfig_PVLoad.ConfigList(3).IndataValue
            ' From entry 34 on, the entries come in eight groups of five: one enable flag, then
            ' four values. Group k has its flag at 34+5(k-1) on CheckBoxk and its values on
            ' EditConfig_(4k-1) through EditConfig_(4k+2). For example, k=3 gives flag 44 on
            ' CheckBox3 and values 45-48 on EditConfig_11-14. Only a stored 1 checks the box.
            CheckBox1.Checked = IIf(BigConfig_PVLoad.ConfigList(34).IndataValue = 1, True, False)
            EditConfig_3.CValue = BigConfig_PVLoad.ConfigList(35).IndataValue
            EditConfig_4.CValue = BigConfig_PVLoad.ConfigList(36).IndataValue
            EditConfig_5.CValue = BigConfig_PVLoad.ConfigList(37).IndataValue
            EditConfig_6.CValue = BigConfig_PVLoad.ConfigList(38).IndataValue
            CheckBox2.Checked = IIf(BigConfig_PVLoad.ConfigList(39).IndataValue = 1, True, False)
            EditConfig_7.CValue = BigConfig_PVLoad.ConfigList(40).IndataValue
            EditConfig_8.CValue = BigConfig_PVLoad.ConfigList(41).IndataValue
            EditConfig_9.CValue = BigConfig_PVLoad.ConfigList(42).IndataValue
            EditConfig_10.CValue = BigConfig_PVLoad.ConfigList(43).IndataValue
            CheckBox3.Checked = IIf(BigConfig_PVLoad.ConfigList(44).IndataValue = 1, True, False)
            EditConfig_11.CValue = BigConfig_PVLoad.ConfigList(45).IndataValue
            EditConfig_12.CValue = BigConfig_PVLoad.ConfigList(46).IndataValue
            EditConfig_13.CValue = BigConfig_PVLoad.ConfigList(47).IndataValue
            EditConfig_14.CValue = BigConfig_PVLoad.ConfigList(48).IndataValue
            CheckBox4.Checked = IIf(BigConfig_PVLoad.ConfigList(49).IndataValue = 1, True, False)
            EditConfig_15.CValue = BigConfig_PVLoad.ConfigList(50).IndataValue
            EditConfig_16.CValue = BigConfig_PVLoad.ConfigList(51).IndataValue
            EditConfig_17.CValue = BigConfig_PVLoad.ConfigList(52).IndataValue
            EditConfig_18.CValue = BigConfig_PVLoad.ConfigList(53).IndataValue
            CheckBox5.Checked = IIf(BigConfig_PVLoad.ConfigList(54).IndataValue = 1, True, False)
            EditConfig_19.CValue = BigConfig_PVLoad.ConfigList(55).IndataValue
            EditConfig_20.CValue = BigConfig_PVLoad.ConfigList(56).IndataValue
            EditConfig_21.CValue = BigConfig_PVLoad.ConfigList(57).IndataValue
            EditConfig_22.CValue = BigConfig_PVLoad.ConfigList(58).IndataValue
            CheckBox6.Checked = IIf(BigConfig_PVLoad.ConfigList(59).IndataValue = 1, True, False)
            EditConfig_23.CValue = BigConfig_PVLoad.ConfigList(60).IndataValue
            EditConfig_24.CValue = BigConfig_PVLoad.ConfigList(61).IndataValue
            EditConfig_25.CValue = BigConfig_PVLoad.ConfigList(62).IndataValue
            EditConfig_26.CValue = BigConfig_PVLoad.ConfigList(63).IndataValue
            CheckBox7.Checked = IIf(BigConfig_PVLoad.ConfigList(64).IndataValue = 1, True, False)
            EditConfig_27.CValue = BigConfig_PVLoad.ConfigList(65).IndataValue
            EditConfig_28.CValue = BigConfig_PVLoad.ConfigList(66).IndataValue
            EditConfig_29.CValue = BigConfig_PVLoad.ConfigList(67).IndataValue
            EditConfig_30.CValue = BigConfig_PVLoad.ConfigList(68).IndataValue
            CheckBox8.Checked = IIf(BigConfig_PVLoad.ConfigList(69).IndataValue = 1, True, False)
            EditConfig_31.CValue = BigConfig_PVLoad.ConfigList(70).IndataValue
            EditConfig_32.CValue = BigConfig_PVLoad.ConfigList(71).IndataValue
            EditConfig_33.CValue = BigConfig_PVLoad.ConfigList(72).IndataValue
            ' This is the last value of group 8 (flag 69, values 70-73), which ends the range at
            ' entry 73.
            EditConfig_34.CValue = BigConfig_PVLoad.ConfigList(73).IndataValue
        Catch ex As Exception
            ' The error is only reported. Controls after the failing line keep their earlier
            ' content.
            MsgBox(Text & " - " & "ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub WriteValue()
        ' Writes follow the same order as the reads. A failure stops the remaining writes, so the
        ' table can be left partly updated.
        Try
            BigConfig_PVLoad.ConfigList(2).IndataValue = EditConfig_1.CValue
            BigConfig_PVLoad.ConfigList(3).IndataValue = EditConfig_2.CValue
            ' The flag is written back as exactly 1 or 0. A stored value such as 2, which was read
            ' as unchecked, therefore becomes 0 after a write.
            BigConfig_PVLoad.ConfigList(34).IndataValue = IIf(CheckBox1.Checked = True, 1, 0)
            BigConfig_PVLoad.ConfigList(35).IndataValue = EditConfig_3.CValue
            BigConfig_PVLoad.ConfigList(36).IndataValue = EditConfig_4.CValue
            BigConfig_PVLoad.ConfigList(37).IndataValue = EditConfig_5.CValue
            BigConfig_PVLoad.ConfigList(38).IndataValue = EditConfig_6.CValue
            BigConfig_PVLoad.ConfigList(39).IndataValue = IIf(CheckBox2.Checked = True, 1, 0)
            BigConfig_PVLoad.ConfigList(40).IndataValue = EditConfig_7.CValue
            BigConfig_PVLoad.ConfigList(41).IndataValue = EditConfig_8.CValue
            BigConfig_PVLoad.ConfigList(42).IndataValue = EditConfig_9.CValue
            BigConfig_PVLoad.ConfigList(43).IndataValue = EditConfig_10.CValue
            BigConfig_PVLoad.ConfigList(44).IndataValue = IIf(CheckBox3.Checked = True, 1, 0)
            BigConfig_PVLoad.ConfigList(45).IndataValue = EditConfig_11.CValue
            BigConfig_PVLoad.ConfigList(46).IndataValue = EditConfig_12.CValue
            BigConfig_PVLoad.ConfigList(47).IndataValue = EditConfig_13.CValue
            BigConfig_PVLoad.ConfigList(48).IndataValue = EditConfig_14.CValue
            BigConfig_PVLoad.ConfigList(49).IndataValue = IIf(CheckBox4.Checked = True, 1, 0)
            BigConfig_PVLoad.ConfigList(50).IndataValue = EditConfig_15.CValue
            BigConfig_PVLoad.ConfigList(51).IndataValue = EditConfig_16.CValue
            BigConfig_PVLoad.ConfigList(52).IndataValue = EditConfig_17.CValue
            BigConfig_PVLoad.ConfigList(53).IndataValue = EditConfig_18.CValue
            BigConfig_PVLoad.ConfigList(54).IndataValue = IIf(CheckBox5.Checked = True, 1, 0)
            BigConfig_PVLoad.ConfigList(55).IndataValue = EditConfig_19.CValue
            BigConfig_PVLoad.ConfigList(56).IndataValue = EditConfig_20.CValue
            BigConfig_PVLoad.ConfigList(57).IndataValue = EditConfig_21.CValue
            BigConfig_PVLoad.ConfigList(58).IndataValue = EditConfig_22.CValue
            BigConfig_PVLoad.ConfigList(59).IndataValue = IIf(CheckBox6.Checked = True, 1, 0)
            BigConfig_PVLoad.ConfigList(60).IndataValue = EditConfig_23.CValue
            BigConfig_PVLoad.ConfigList(61).IndataValue = EditConfig_24.CValue
            BigConfig_PVLoad.ConfigList(62).IndataValue = EditConfig_25.CValue
            BigConfig_PVLoad.ConfigList(63).IndataValue = EditConfig_26.CValue
            BigConfig_PVLoad.ConfigList(64).IndataValue = IIf(CheckBox7.Checked = True, 1, 0)
            BigConfig_PVLoad.ConfigList(65).IndataValue = EditConfig_27.CValue
            BigConfig_PVLoad.ConfigList(66).IndataValue = EditConfig_28.CValue
            BigConfig_PVLoad.ConfigList(67).IndataValue = EditConfig_29.CValue
            BigConfig_PVLoad.ConfigList(68).IndataValue = EditConfig_30.CValue
            BigConfig_PVLoad.ConfigList(69).IndataValue = IIf(CheckBox8.Checked = True, 1, 0)
            BigConfig_PVLoad.ConfigList(70).IndataValue = EditConfig_31.CValue
            BigConfig_PVLoad.ConfigList(71).IndataValue = EditConfig_32.CValue
            BigConfig_PVLoad.ConfigList(72).IndataValue = EditConfig_33.CValue
            ' This write closes the range at entry 73. It matches the last read in ReadValue.
            BigConfig_PVLoad.ConfigList(73).IndataValue = EditConfig_34.CValue
        Catch ex As Exception
            ' This message is reported to the user and nothing is rethrown, so the caller cannot
            ' tell that the write was incomplete.
            MsgBox(Text & " - " & "WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

End Class
