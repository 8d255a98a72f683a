Imports NorleNix.Common

' Plain page of the HGM7100N tree: each control is bound both ways to one parameter of
' the block named in Mod_Enum_7100N (caption = parameter name there).
Public Class Frm_Network

    ''' <summary>
    ''' Runs each time the form is re-enabled. ReadValueFlag picks the direction: reload the
    ''' controls from the shared table, or push the controls into it.
    ''' </summary>
    Private Sub Frm_Network_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' Only the change to enabled does any work. Disabling the form also raises this event, but
        ' it falls through, so neither the controls nor the table are touched while the form is
        ' disabled.
        If Me.Enabled = True Then
            ' ReadValueFlag is read at the moment the form is enabled, so whoever re-enables the
            ' page must set it first. True lets the table overwrite the page; False lets the page
            ' overwrite the table.
            If ReadValueFlag = True Then
                ReadValue()
            Else
                ' With the flag False the controls are the source, so edits made on the page are
                ' copied into BigConfig_4600 rather than thrown away.
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_Network_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Closing always pushes the controls into the table, whatever ReadValueFlag holds, so the
        ' values on the page at close become the stored ones.
        WriteValue()
    End Sub

    Private Sub Frm_Network_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Load fills the controls once from the table before the first show; without it the page
        ' would open with its designer defaults.
        ReadValue()
    End Sub

    Private Sub ReadValue()
        Try
            ' A box is ticked only when the stored value is exactly 1; 0, 2 or any other number
            ' leaves it clear. WriteValue stores only 1 or 0, so a stored 2 that is read here and
            ' written back comes out as 0.
            CheckBox1.Checked = IIf(BigConfig_4600.ConfigList(0).IndataValue = 1, True, False)
            CheckBox2.Checked = IIf(BigConfig_4600.ConfigList(1).IndataValue = 1, True, False)
            ' The edit controls use a fixed offset: EditConfig_n reads index n + 1, so
            ' EditConfig_1 takes 2 and EditConfig_22 takes 23. The four check boxes sit at 0, 1,
            ' 24 and 25, around that run.
            EditConfig_1.CValue = BigConfig_4600.ConfigList(2).IndataValue
            EditConfig_2.CValue = BigConfig_4600.ConfigList(3).IndataValue
            EditConfig_3.CValue = BigConfig_4600.ConfigList(4).IndataValue
            EditConfig_4.CValue = BigConfig_4600.ConfigList(5).IndataValue
            EditConfig_5.CValue = BigConfig_4600.ConfigList(6).IndataValue
            EditConfig_6.CValue = BigConfig_4600.ConfigList(7).IndataValue
            EditConfig_7.CValue = BigConfig_4600.ConfigList(8).IndataValue
            EditConfig_8.CValue = BigConfig_4600.ConfigList(9).IndataValue
            EditConfig_9.CValue = BigConfig_4600.ConfigList(10).IndataValue
            EditConfig_10.CValue = BigConfig_4600.ConfigList(11).IndataValue
            EditConfig_11.CValue = BigConfig_4600.ConfigList(12).IndataValue
            EditConfig_12.CValue = BigConfig_4600.ConfigList(13).IndataValue
            EditConfig_13.CValue = BigConfig_4600.ConfigList(14).IndataValue
            EditConfig_14.CValue = BigConfig_4600.ConfigList(15).IndataValue
            EditConfig_15.CValue = BigConfig_4600.ConfigList(16).IndataValue
            EditConfig_16.CValue = BigConfig_4600.ConfigList(17).IndataValue
            EditConfig_17.CValue = BigConfig_4600.ConfigList(18).IndataValue
            EditConfig_18.CValue = BigConfig_4600.ConfigList(19).IndataValue
            EditConfig_19.CValue = BigConfig_4600.ConfigList(20).IndataValue
            EditConfig_20.CValue = BigConfig_4600.ConfigList(21).IndataValue
            EditConfig_21.CValue = BigConfig_4600.ConfigList(22).IndataValue
            EditConfig_22.CValue = BigConfig_4600.ConfigList(23).IndataValue
            CheckBox3.Checked = IIf(BigConfig_4600.ConfigList(24).IndataValue = 1, True, False)
            CheckBox4.Checked = IIf(BigConfig_4600.ConfigList(25).IndataValue = 1, True, False)
        Catch ex As Exception
            ' The first line that throws ends the sequence. Controls above it already hold table
            ' values, those below keep their old contents, and the user gets a single box naming
            ' the form's Text.
            MsgBox(Text & " - " & "ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            ' IIf returns Object, so the 1 or 0 reaches IndataValue through implicit conversion.
            ' Both branch values are plain constants, so IIf evaluating both of them has no side
            ' effect here.
            BigConfig_4600.ConfigList(0).IndataValue = IIf(CheckBox1.Checked = True, 1, 0)
            BigConfig_4600.ConfigList(1).IndataValue = IIf(CheckBox2.Checked = True, 1, 0)
            ' The indices mirror ReadValue exactly (EditConfig_n to n + 1). If one side changes
            ' without the other, a field would be shown from one slot and saved to another.
            BigConfig_4600.ConfigList(2).IndataValue = EditConfig_1.CValue
            BigConfig_4600.ConfigList(3).IndataValue = EditConfig_2.CValue
            BigConfig_4600.ConfigList(4).IndataValue = EditConfig_3.CValue
            BigConfig_4600.ConfigList(5).IndataValue = EditConfig_4.CValue
            BigConfig_4600.ConfigList(6).IndataValue = EditConfig_5.CValue
            BigConfig_4600.ConfigList(7).IndataValue = EditConfig_6.CValue
            BigConfig_4600.ConfigList(8).IndataValue = EditConfig_7.CValue
            BigConfig_4600.ConfigList(9).IndataValue = EditConfig_8.CValue
            BigConfig_4600.ConfigList(10).IndataValue = EditConfig_9.CValue
            BigConfig_4600.ConfigList(11).IndataValue = EditConfig_10.CValue
            BigConfig_4600.ConfigList(12).IndataValue = EditConfig_11.CValue
            BigConfig_4600.ConfigList(13).IndataValue = EditConfig_12.CValue
            BigConfig_4600.ConfigList(14).IndataValue = EditConfig_13.CValue
            BigConfig_4600.ConfigList(15).IndataValue = EditConfig_14.CValue
            BigConfig_4600.ConfigList(16).IndataValue = EditConfig_15.CValue
            BigConfig_4600.ConfigList(17).IndataValue = EditConfig_16.CValue
            BigConfig_4600.ConfigList(18).IndataValue = EditConfig_17.CValue
            BigConfig_4600.ConfigList(19).IndataValue = EditConfig_18.CValue
            BigConfig_4600.ConfigList(20).IndataValue = EditConfig_19.CValue
            BigConfig_4600.ConfigList(21).IndataValue = EditConfig_20.CValue
            BigConfig_4600.ConfigList(22).IndataValue = EditConfig_21.CValue
            BigConfig_4600.ConfigList(23).IndataValue = EditConfig_22.CValue
            BigConfig_4600.ConfigList(24).IndataValue = IIf(CheckBox3.Checked = True, 1, 0)
            BigConfig_4600.ConfigList(25).IndataValue = IIf(CheckBox4.Checked = True, 1, 0)
        Catch ex As Exception
            ' As in ReadValue, a failure leaves earlier slots already overwritten and later slots
            ' unchanged, so the table can end up holding a mix of page values and old values.
            MsgBox(Text & " - " & "WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

End Class
