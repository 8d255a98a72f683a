Imports NorleNix.Common

' Plain page of the HES7120-PV tree: each control is bound both ways to one parameter of
' the block named in Mod_Enum_HES7120_PV (caption = parameter name there).
Public Class Frm_PV_Power1

    ''' <summary>
    ''' Runs each time the form is re-enabled. ReadValueFlag picks the direction: reload the
    ''' controls from the shared table, or push the controls into it.
    ''' </summary>
    Private Sub Frm_PV_Power1_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' Only the switch to enabled does anything; disabling the form leaves both the controls
        ' and the shared table untouched. ReadValueFlag is read at that moment, so it must be set
        ' before the form is re-enabled.
        If Me.Enabled = True Then
            If ReadValueFlag = True Then
                ReadValue()
            Else
                ' Writing here pushes whatever the controls hold into the table, overwriting any
                ' value those entries got elsewhere since the last read.
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_PV_Power1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Closing always copies the controls back into BigConfig_PVPower, so edits are kept
        ' without any separate save step.
        WriteValue()
    End Sub

    Private Sub Frm_PV_Power1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Fills the controls once on load; later refreshes arrive only through the enabled
        ' handler.
        ReadValue()
    End Sub

    Private Sub ReadValue()
        Try
            ' EditConfig_1 to EditConfig_18 take entries 0-17 in order, so EditConfig_5 reads
            ' entry 4. Keep every index here identical to the matching line in WriteValue.
            EditConfig_1.CValue = BigConfig_PVPower.ConfigList(0).IndataValue
            EditConfig_2.CValue = BigConfig_PVPower.ConfigList(1).IndataValue
            EditConfig_3.CValue = BigConfig_PVPower.ConfigList(2).IndataValue
            EditConfig_4.CValue = BigConfig_PVPower.ConfigList(3).IndataValue
            EditConfig_5.CValue = BigConfig_PVPower.ConfigList(4).IndataValue
            EditConfig_6.CValue = BigConfig_PVPower.ConfigList(5).IndataValue
            EditConfig_7.CValue = BigConfig_PVPower.ConfigList(6).IndataValue
            EditConfig_8.CValue = BigConfig_PVPower.ConfigList(7).IndataValue
            EditConfig_9.CValue = BigConfig_PVPower.ConfigList(8).IndataValue
            EditConfig_10.CValue = BigConfig_PVPower.ConfigList(9).IndataValue
            EditConfig_11.CValue = BigConfig_PVPower.ConfigList(10).IndataValue
            EditConfig_12.CValue = BigConfig_PVPower.ConfigList(11).IndataValue
            EditConfig_13.CValue = BigConfig_PVPower.ConfigList(12).IndataValue
            EditConfig_14.CValue = BigConfig_PVPower.ConfigList(13).IndataValue
            EditConfig_15.CValue = BigConfig_PVPower.ConfigList(14).IndataValue
            EditConfig_16.CValue = BigConfig_PVPower.ConfigList(15).IndataValue
            EditConfig_17.CValue = BigConfig_PVPower.ConfigList(16).IndataValue
            EditConfig_18.CValue = BigConfig_PVPower.ConfigList(17).IndataValue
            ' The page then jumps to entries 126-130; entries 18-125 are neither read nor written
            ' by this form.
            EditConfig_19.CValue = BigConfig_PVPower.ConfigList(126).IndataValue
            EditConfig_20.CValue = BigConfig_PVPower.ConfigList(127).IndataValue
            ' Only a stored 1 ticks the box. Any other value, such as 2, shows unchecked, and the
            ' next WriteValue stores it back as 0.
            CheckBox1.Checked = IIf(BigConfig_PVPower.ConfigList(128).IndataValue = 1, True, False)
            EditConfig_21.CValue = BigConfig_PVPower.ConfigList(129).IndataValue
            EditConfig_22.CValue = BigConfig_PVPower.ConfigList(130).IndataValue
        Catch ex As Exception
            ' An exception ends the read at that entry: controls already set keep their new
            ' values, later ones keep their old ones, and only a message is shown.
            MsgBox(Text & " - " & "ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            ' Each statement writes its own entry, so the order does not matter, but the index
            ' list must match ReadValue.
            BigConfig_PVPower.ConfigList(0).IndataValue = EditConfig_1.CValue
            BigConfig_PVPower.ConfigList(1).IndataValue = EditConfig_2.CValue
            BigConfig_PVPower.ConfigList(2).IndataValue = EditConfig_3.CValue
            BigConfig_PVPower.ConfigList(3).IndataValue = EditConfig_4.CValue
            BigConfig_PVPower.ConfigList(4).IndataValue = EditConfig_5.CValue
            BigConfig_PVPower.ConfigList(5).IndataValue = EditConfig_6.CValue
            BigConfig_PVPower.ConfigList(6).IndataValue = EditConfig_7.CValue
            BigConfig_PVPower.ConfigList(7).IndataValue = EditConfig_8.CValue
            BigConfig_PVPower.ConfigList(8).IndataValue = EditConfig_9.CValue
            BigConfig_PVPower.ConfigList(9).IndataValue = EditConfig_10.CValue
            BigConfig_PVPower.ConfigList(10).IndataValue = EditConfig_11.CValue
            BigConfig_PVPower.ConfigList(11).IndataValue = EditConfig_12.CValue
            BigConfig_PVPower.ConfigList(12).IndataValue = EditConfig_13.CValue
            BigConfig_PVPower.ConfigList(13).IndataValue = EditConfig_14.CValue
            BigConfig_PVPower.ConfigList(14).IndataValue = EditConfig_15.CValue
            BigConfig_PVPower.ConfigList(15).IndataValue = EditConfig_16.CValue
            BigConfig_PVPower.ConfigList(16).IndataValue = EditConfig_17.CValue
            BigConfig_PVPower.ConfigList(17).IndataValue = EditConfig_18.CValue
            BigConfig_PVPower.ConfigList(126).IndataValue = EditConfig_19.CValue
            BigConfig_PVPower.ConfigList(127).IndataValue = EditConfig_20.CValue
            ' The check box is stored as 1 for checked and 0 for unchecked.
            BigConfig_PVPower.ConfigList(128).IndataValue = IIf(CheckBox1.Checked = True, 1, 0)
            BigConfig_PVPower.ConfigList(129).IndataValue = EditConfig_21.CValue
            BigConfig_PVPower.ConfigList(130).IndataValue = EditConfig_22.CValue
        Catch ex As Exception
            ' Entries written before the exception stay changed, so the table can be left partly
            ' updated.
            MsgBox(Text & " - " & "WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

End Class
