Imports NorleNix.Common

' Plain page of the HGM7100N tree: each control is bound both ways to one parameter of
' the block named in Mod_Enum_7100N (caption = parameter name there).
Public Class Frm_PressureSensor

    ''' <summary>
    ''' Runs each time the form is re-enabled. ReadValueFlag picks the direction: reload the
    ''' controls from the shared table, or push the controls into it.
    ''' </summary>
    Private Sub Frm_PressureSensor_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' Disabling raises this event as well but is ignored; only re-enabling copies data, in the
        ' direction ReadValueFlag gives.
        If Me.Enabled = True Then
            ' The flag is read at the time of enabling, so it must be set before the form is
            ' re-enabled; True refreshes the page from BigConfig_2000, False saves the page into
            ' it.
            If ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_PressureSensor_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Closing always saves the page into BigConfig_2000, regardless of the flag.
        WriteValue()
    End Sub

    Private Sub Frm_PressureSensor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Load gives the page its first values from the table before it is shown.
        ReadValue()
    End Sub

    Private Sub ReadValue()
        Try
            ' The layout interleaves edits and check boxes. EditConfig_1 to 3 use 51 to 53,
            ' CheckBox1 uses 54, EditConfig_4 and 5 use 55 and 56, CheckBox2 uses 57, EditConfig_6
            ' and 7 use 58 and 59, CheckBox3 uses 60, EditConfig_8 to 10 use 61 to 63, and
            ' CheckBox4 uses 64.
            EditConfig_1.CValue = BigConfig_2000.ConfigList(51).IndataValue
            EditConfig_2.CValue = BigConfig_2000.ConfigList(52).IndataValue
            EditConfig_3.CValue = BigConfig_2000.ConfigList(53).IndataValue
            ' Only a stored value of exactly 1 ticks the box; any other value leaves it clear, and
            ' a later write turns it into 0.
            CheckBox1.Checked = IIf(BigConfig_2000.ConfigList(54).IndataValue = 1, True, False)
            EditConfig_4.CValue = BigConfig_2000.ConfigList(55).IndataValue
            EditConfig_5.CValue = BigConfig_2000.ConfigList(56).IndataValue
            CheckBox2.Checked = IIf(BigConfig_2000.ConfigList(57).IndataValue = 1, True, False)
            EditConfig_6.CValue = BigConfig_2000.ConfigList(58).IndataValue
            EditConfig_7.CValue = BigConfig_2000.ConfigList(59).IndataValue
            CheckBox3.Checked = IIf(BigConfig_2000.ConfigList(60).IndataValue = 1, True, False)
            EditConfig_8.CValue = BigConfig_2000.ConfigList(61).IndataValue
            EditConfig_9.CValue = BigConfig_2000.ConfigList(62).IndataValue
            EditConfig_10.CValue = BigConfig_2000.ConfigList(63).IndataValue
            CheckBox4.Checked = IIf(BigConfig_2000.ConfigList(64).IndataValue = 1, True, False)
            ' From here the edits run without gaps, with EditConfig_n at index n + 54:
            ' EditConfig_11 at 65 through EditConfig_29 at 83.
            EditConfig_11.CValue = BigConfig_2000.ConfigList(65).IndataValue
            EditConfig_12.CValue = BigConfig_2000.ConfigList(66).IndataValue
            EditConfig_13.CValue = BigConfig_2000.ConfigList(67).IndataValue
            EditConfig_14.CValue = BigConfig_2000.ConfigList(68).IndataValue
            EditConfig_15.CValue = BigConfig_2000.ConfigList(69).IndataValue
            EditConfig_16.CValue = BigConfig_2000.ConfigList(70).IndataValue
            EditConfig_17.CValue = BigConfig_2000.ConfigList(71).IndataValue
            EditConfig_18.CValue = BigConfig_2000.ConfigList(72).IndataValue
            EditConfig_19.CValue = BigConfig_2000.ConfigList(73).IndataValue
            EditConfig_20.CValue = BigConfig_2000.ConfigList(74).IndataValue
            EditConfig_21.CValue = BigConfig_2000.ConfigList(75).IndataValue
            EditConfig_22.CValue = BigConfig_2000.ConfigList(76).IndataValue
            EditConfig_23.CValue = BigConfig_2000.ConfigList(77).IndataValue
            EditConfig_24.CValue = BigConfig_2000.ConfigList(78).IndataValue
            EditConfig_25.CValue = BigConfig_2000.ConfigList(79).IndataValue
            EditConfig_26.CValue = BigConfig_2000.ConfigList(80).IndataValue
            EditConfig_27.CValue = BigConfig_2000.ConfigList(81).IndataValue
            EditConfig_28.CValue = BigConfig_2000.ConfigList(82).IndataValue
            EditConfig_29.CValue = BigConfig_2000.ConfigList(83).IndataValue
            ' The last edit breaks the run and maps to 94, so indices 84 to 93 are neither read
            ' nor written by this page.
            EditConfig_30.CValue = BigConfig_2000.ConfigList(94).IndataValue
        Catch ex As Exception
            ' On a throw, the controls above the failing line are refreshed and the rest keep
            ' their old values; only one message appears.
            MsgBox(Text & " - " & "ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            ' The write side must keep the same index for each control as ReadValue, including the
            ' jump to 94, or a value would be saved to a different slot than the one it was shown
            ' from.
            BigConfig_2000.ConfigList(51).IndataValue = EditConfig_1.CValue
            BigConfig_2000.ConfigList(52).IndataValue = EditConfig_2.CValue
            BigConfig_2000.ConfigList(53).IndataValue = EditConfig_3.CValue
            ' Check boxes store strictly 1 or 0; IIf returns Object, which is converted on
            ' assignment.
            BigConfig_2000.ConfigList(54).IndataValue = IIf(CheckBox1.Checked = True, 1, 0)
            BigConfig_2000.ConfigList(55).IndataValue = EditConfig_4.CValue
            BigConfig_2000.ConfigList(56).IndataValue = EditConfig_5.CValue
            BigConfig_2000.ConfigList(57).IndataValue = IIf(CheckBox2.Checked = True, 1, 0)
            BigConfig_2000.ConfigList(58).IndataValue = EditConfig_6.CValue
            BigConfig_2000.ConfigList(59).IndataValue = EditConfig_7.CValue
            BigConfig_2000.ConfigList(60).IndataValue = IIf(CheckBox3.Checked = True, 1, 0)
            BigConfig_2000.ConfigList(61).IndataValue = EditConfig_8.CValue
            BigConfig_2000.ConfigList(62).IndataValue = EditConfig_9.CValue
            BigConfig_2000.ConfigList(63).IndataValue = EditConfig_10.CValue
            BigConfig_2000.ConfigList(64).IndataValue = IIf(CheckBox4.Checked = True, 1, 0)
            BigConfig_2000.ConfigList(65).IndataValue = EditConfig_11.CValue
            BigConfig_2000.ConfigList(66).IndataValue = EditConfig_12.CValue
            BigConfig_2000.ConfigList(67).IndataValue = EditConfig_13.CValue
            BigConfig_2000.ConfigList(68).IndataValue = EditConfig_14.CValue
            BigConfig_2000.ConfigList(69).IndataValue = EditConfig_15.CValue
            BigConfig_2000.ConfigList(70).IndataValue = EditConfig_16.CValue
            BigConfig_2000.ConfigList(71).IndataValue = EditConfig_17.CValue
            BigConfig_2000.ConfigList(72).IndataValue = EditConfig_18.CValue
            BigConfig_2000.ConfigList(73).IndataValue = EditConfig_19.CValue
            BigConfig_2000.ConfigList(74).IndataValue = EditConfig_20.CValue
            BigConfig_2000.ConfigList(75).IndataValue = EditConfig_21.CValue
            BigConfig_2000.ConfigList(76).IndataValue = EditConfig_22.CValue
            BigConfig_2000.ConfigList(77).IndataValue = EditConfig_23.CValue
            BigConfig_2000.ConfigList(78).IndataValue = EditConfig_24.CValue
            BigConfig_2000.ConfigList(79).IndataValue = EditConfig_25.CValue
            BigConfig_2000.ConfigList(80).IndataValue = EditConfig_26.CValue
            BigConfig_2000.ConfigList(81).IndataValue = EditConfig_27.CValue
            BigConfig_2000.ConfigList(82).IndataValue = EditConfig_28.CValue
            BigConfig_2000.ConfigList(83).IndataValue = EditConfig_29.CValue
            ' This matches the read of index 94; the slots between 83 and 94 are left as they are.
            BigConfig_2000.ConfigList(94).IndataValue = EditConfig_30.CValue
        Catch ex As Exception
            ' A failure leaves the table partly updated: slots before the throwing line hold page
            ' values, later slots keep what they had.
            MsgBox(Text & " - " & "WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

End Class
