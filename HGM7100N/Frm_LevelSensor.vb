Imports NorleNix.Common

' Plain page of the HGM7100N and HGM7200N trees (HGM7200N builds this file): each control is bound both ways to one parameter of
' the block named in Mod_Enum_7100N or Mod_Enum_7200N (caption = parameter name there).
Public Class Frm_LevelSensor

    ''' <summary>
    ''' Runs each time the form is re-enabled. ReadValueFlag picks the direction: reload the
    ''' controls from the shared table, or push the controls into it.
    ''' </summary>
    Private Sub Frm_LevelSensor_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' EnabledChanged also fires when the form is disabled; this test turns that transition
        ' into a no-op, so the table and the controls are synced only when the form comes back to
        ' enabled.
        If Me.Enabled = True Then
            ' ReadValueFlag is only read here, never set. When it is True, ReadValue replaces
            ' whatever the controls hold, so any edit not yet written by WriteValue is dropped.
            If ReadValueFlag = True Then
                ReadValue()
            Else
                ' With the flag False the controls win, and their values overwrite BigConfig_2000
                ' entries 95–127 and 138–141.
                WriteValue()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Closing always writes back, whatever ReadValueFlag holds, so edits made since the last
    ''' re-enable still reach the table.
    ''' </summary>
    Private Sub Frm_LevelSensor_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    ''' <summary>
    ''' Loading fills the controls from the table first. Without this step, the first write-back on
    ''' close or re-enable would push the controls' designer defaults over the stored parameters.
    ''' </summary>
    Private Sub Frm_LevelSensor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ReadValue()
    End Sub

    ''' <summary>
    ''' Copies a fixed slice of BigConfig_2000.ConfigList into the controls by hard-coded index: 95
    ''' through 127, then 138 through 141. Entries 128 through 137 are never touched by this form.
    ''' WriteValue uses the identical index-to-control map, so a change to one mapping must be made
    ''' in both, or a round trip moves a value to a different parameter.
    ''' </summary>
    Private Sub ReadValue()
        Try
            ' All assignments share one Try. An exception, such as an index past the end of
            ' ConfigList, stops at that entry: controls above it already hold new values and those
            ' below keep their old ones.
            EditConfig_1.CValue = BigConfig_2000.ConfigList(95).IndataValue
            EditConfig_2.CValue = BigConfig_2000.ConfigList(96).IndataValue
            EditConfig_3.CValue = BigConfig_2000.ConfigList(97).IndataValue
            ' A check box is ticked only when the stored value is exactly 1. A stored 0, 2 or any
            ' other value shows unticked, and WriteValue then stores 0, so a stored 2 comes back
            ' as 0 after one read and write.
            CheckBox1.Checked = IIf(BigConfig_2000.ConfigList(98).IndataValue = 1, True, False)
            ' Control numbers drift from table indices because check boxes take their own entries.
            ' EditConfig_4 maps to 99, not 98, since CheckBox1 holds 98.
            EditConfig_4.CValue = BigConfig_2000.ConfigList(99).IndataValue
            EditConfig_5.CValue = BigConfig_2000.ConfigList(100).IndataValue
            CheckBox2.Checked = IIf(BigConfig_2000.ConfigList(101).IndataValue = 1, True, False)
            EditConfig_6.CValue = BigConfig_2000.ConfigList(102).IndataValue
            EditConfig_7.CValue = BigConfig_2000.ConfigList(103).IndataValue
            CheckBox3.Checked = IIf(BigConfig_2000.ConfigList(104).IndataValue = 1, True, False)
            EditConfig_8.CValue = BigConfig_2000.ConfigList(105).IndataValue
            EditConfig_9.CValue = BigConfig_2000.ConfigList(106).IndataValue
            EditConfig_10.CValue = BigConfig_2000.ConfigList(107).IndataValue
            CheckBox4.Checked = IIf(BigConfig_2000.ConfigList(108).IndataValue = 1, True, False)
            EditConfig_11.CValue = BigConfig_2000.ConfigList(109).IndataValue
            EditConfig_12.CValue = BigConfig_2000.ConfigList(110).IndataValue
            EditConfig_13.CValue = BigConfig_2000.ConfigList(111).IndataValue
            EditConfig_14.CValue = BigConfig_2000.ConfigList(112).IndataValue
            EditConfig_15.CValue = BigConfig_2000.ConfigList(113).IndataValue
            EditConfig_16.CValue = BigConfig_2000.ConfigList(114).IndataValue
            EditConfig_17.CValue = BigConfig_2000.ConfigList(115).IndataValue
            EditConfig_18.CValue = BigConfig_2000.ConfigList(116).IndataValue
            EditConfig_19.CValue = BigConfig_2000.ConfigList(117).IndataValue
            EditConfig_20.CValue = BigConfig_2000.ConfigList(118).IndataValue
            EditConfig_21.CValue = BigConfig_2000.ConfigList(119).IndataValue
            EditConfig_22.CValue = BigConfig_2000.ConfigList(120).IndataValue
            EditConfig_23.CValue = BigConfig_2000.ConfigList(121).IndataValue
            EditConfig_24.CValue = BigConfig_2000.ConfigList(122).IndataValue
            EditConfig_25.CValue = BigConfig_2000.ConfigList(123).IndataValue
            EditConfig_26.CValue = BigConfig_2000.ConfigList(124).IndataValue
            EditConfig_27.CValue = BigConfig_2000.ConfigList(125).IndataValue
            EditConfig_28.CValue = BigConfig_2000.ConfigList(126).IndataValue
            EditConfig_29.CValue = BigConfig_2000.ConfigList(127).IndataValue
            ' The index jumps from 127 to 138 here. CheckBox5 takes the first entry of the second
            ' run, and EditConfig_30 to EditConfig_32 follow on 139–141.
            CheckBox5.Checked = IIf(BigConfig_2000.ConfigList(138).IndataValue = 1, True, False)
            EditConfig_30.CValue = BigConfig_2000.ConfigList(139).IndataValue
            EditConfig_31.CValue = BigConfig_2000.ConfigList(140).IndataValue
            EditConfig_32.CValue = BigConfig_2000.ConfigList(141).IndataValue
        Catch ex As Exception
            ' One message with the form caption covers any failure in the list. The exception
            ' itself is not shown or rethrown, so the event handler carries on as if the read had
            ' finished.
            MsgBox(Text & " - " & "ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of ReadValue: writes the same 37 entries (32 edit controls and 5 check boxes) in the
    ''' same order.
    ''' </summary>
    Private Sub WriteValue()
        Try
            BigConfig_2000.ConfigList(95).IndataValue = EditConfig_1.CValue
            BigConfig_2000.ConfigList(96).IndataValue = EditConfig_2.CValue
            BigConfig_2000.ConfigList(97).IndataValue = EditConfig_3.CValue
            ' Check boxes are stored as 1 when ticked and 0 otherwise. IIf evaluates both literal
            ' branches and returns an Object, which is converted on assignment.
            BigConfig_2000.ConfigList(98).IndataValue = IIf(CheckBox1.Checked = True, 1, 0)
            BigConfig_2000.ConfigList(99).IndataValue = EditConfig_4.CValue
            BigConfig_2000.ConfigList(100).IndataValue = EditConfig_5.CValue
            BigConfig_2000.ConfigList(101).IndataValue = IIf(CheckBox2.Checked = True, 1, 0)
            BigConfig_2000.ConfigList(102).IndataValue = EditConfig_6.CValue
            BigConfig_2000.ConfigList(103).IndataValue = EditConfig_7.CValue
            BigConfig_2000.ConfigList(104).IndataValue = IIf(CheckBox3.Checked = True, 1, 0)
            BigConfig_2000.ConfigList(105).IndataValue = EditConfig_8.CValue
            BigConfig_2000.ConfigList(106).IndataValue = EditConfig_9.CValue
            BigConfig_2000.ConfigList(107).IndataValue = EditConfig_10.CValue
            BigConfig_2000.ConfigList(108).IndataValue = IIf(CheckBox4.Checked = True, 1, 0)
            BigConfig_2000.ConfigList(109).IndataValue = EditConfig_11.CValue
            BigConfig_2000.ConfigList(110).IndataValue = EditConfig_12.CValue
            BigConfig_2000.ConfigList(111).IndataValue = EditConfig_13.CValue
            BigConfig_2000.ConfigList(112).IndataValue = EditConfig_14.CValue
            BigConfig_2000.ConfigList(113).IndataValue = EditConfig_15.CValue
            BigConfig_2000.ConfigList(114).IndataValue = EditConfig_16.CValue
            BigConfig_2000.ConfigList(115).IndataValue = EditConfig_17.CValue
            BigConfig_2000.ConfigList(116).IndataValue = EditConfig_18.CValue
            BigConfig_2000.ConfigList(117).IndataValue = EditConfig_19.CValue
            BigConfig_2000.ConfigList(118).IndataValue = EditConfig_20.CValue
            BigConfig_2000.ConfigList(119).IndataValue = EditConfig_21.CValue
            BigConfig_2000.ConfigList(120).IndataValue = EditConfig_22.CValue
            BigConfig_2000.ConfigList(121).IndataValue = EditConfig_23.CValue
            BigConfig_2000.ConfigList(122).IndataValue = EditConfig_24.CValue
            BigConfig_2000.ConfigList(123).IndataValue = EditConfig_25.CValue
            BigConfig_2000.ConfigList(124).IndataValue = EditConfig_26.CValue
            BigConfig_2000.ConfigList(125).IndataValue = EditConfig_27.CValue
            BigConfig_2000.ConfigList(126).IndataValue = EditConfig_28.CValue
            BigConfig_2000.ConfigList(127).IndataValue = EditConfig_29.CValue
            BigConfig_2000.ConfigList(138).IndataValue = IIf(CheckBox5.Checked = True, 1, 0)
            BigConfig_2000.ConfigList(139).IndataValue = EditConfig_30.CValue
            BigConfig_2000.ConfigList(140).IndataValue = EditConfig_31.CValue
            BigConfig_2000.ConfigList(141).IndataValue = EditConfig_32.CValue
        Catch ex As Exception
            ' As in ReadValue, a failure leaves earlier indices updated and later ones at their
            ' previous table values, with no rollback; only this message reports it.
            MsgBox(Text & " - " & "WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

End Class
