Imports NorleNix.Common

' Plain page of the HGM7100N tree: each control is bound both ways to one parameter of
' the block named in Mod_Enum_7100N (caption = parameter name there).
Public Class Frm_Input

    ''' <summary>
    ''' Runs each time the form is re-enabled. ReadValueFlag picks the direction: reload the
    ''' controls from the shared table, or push the controls into it.
    ''' </summary>
    Private Sub Frm_Input_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' The choice between reload and commit is made only when the form turns enabled, never on
        ' disable.
        If Me.Enabled = True Then
            If ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Closing commits every control to BigConfig_2500, whatever ReadValueFlag says.
    ''' </summary>
    Private Sub Frm_Input_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    ''' <summary>
    ''' Controls are filled from the table on Load so the first view shows stored values.
    ''' </summary>
    Private Sub Frm_Input_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ReadValue()
    End Sub

    ''' <summary>
    ''' Controls map to seven groups of five slots spaced 15 apart: EditConfig_n reads slot 15 * ((n
    ''' - 1) \ 5) + (n - 1) Mod 5. For EditConfig_23 that gives 22 \ 5 = 4 and 22 Mod 5 = 2, so slot
    ''' 60 + 2 = 62. Slots 5 to 14 of each stride are never touched by this form.
    ''' </summary>
    Private Sub ReadValue()
        Try
            ' There are no check boxes here: every slot is copied straight across as a number,
            ' without the 0/1 encoding other pages use.
            EditConfig_1.CValue = BigConfig_2500.ConfigList(0).IndataValue
            EditConfig_2.CValue = BigConfig_2500.ConfigList(1).IndataValue
            EditConfig_3.CValue = BigConfig_2500.ConfigList(2).IndataValue
            EditConfig_4.CValue = BigConfig_2500.ConfigList(3).IndataValue
            EditConfig_5.CValue = BigConfig_2500.ConfigList(4).IndataValue
            ' The second group starts at slot 15, not 5; skipping ten slots here keeps
            ' EditConfig_6 on the same parameter that WriteValue stores it to.
            EditConfig_6.CValue = BigConfig_2500.ConfigList(15).IndataValue
            EditConfig_7.CValue = BigConfig_2500.ConfigList(16).IndataValue
            EditConfig_8.CValue = BigConfig_2500.ConfigList(17).IndataValue
            EditConfig_9.CValue = BigConfig_2500.ConfigList(18).IndataValue
            EditConfig_10.CValue = BigConfig_2500.ConfigList(19).IndataValue
            EditConfig_11.CValue = BigConfig_2500.ConfigList(30).IndataValue
            EditConfig_12.CValue = BigConfig_2500.ConfigList(31).IndataValue
            EditConfig_13.CValue = BigConfig_2500.ConfigList(32).IndataValue
            EditConfig_14.CValue = BigConfig_2500.ConfigList(33).IndataValue
            EditConfig_15.CValue = BigConfig_2500.ConfigList(34).IndataValue
            EditConfig_16.CValue = BigConfig_2500.ConfigList(45).IndataValue
            EditConfig_17.CValue = BigConfig_2500.ConfigList(46).IndataValue
            EditConfig_18.CValue = BigConfig_2500.ConfigList(47).IndataValue
            EditConfig_19.CValue = BigConfig_2500.ConfigList(48).IndataValue
            EditConfig_20.CValue = BigConfig_2500.ConfigList(49).IndataValue
            ' Fifth group: base 4 * 15 = 60, holding EditConfig_21 to EditConfig_25.
            EditConfig_21.CValue = BigConfig_2500.ConfigList(60).IndataValue
            EditConfig_22.CValue = BigConfig_2500.ConfigList(61).IndataValue
            EditConfig_23.CValue = BigConfig_2500.ConfigList(62).IndataValue
            EditConfig_24.CValue = BigConfig_2500.ConfigList(63).IndataValue
            EditConfig_25.CValue = BigConfig_2500.ConfigList(64).IndataValue
            EditConfig_26.CValue = BigConfig_2500.ConfigList(75).IndataValue
            EditConfig_27.CValue = BigConfig_2500.ConfigList(76).IndataValue
            EditConfig_28.CValue = BigConfig_2500.ConfigList(77).IndataValue
            EditConfig_29.CValue = BigConfig_2500.ConfigList(78).IndataValue
            EditConfig_30.CValue = BigConfig_2500.ConfigList(79).IndataValue
            ' Last group, base 6 * 15 = 90; slot 94 is the highest one this form uses.
            EditConfig_31.CValue = BigConfig_2500.ConfigList(90).IndataValue
            EditConfig_32.CValue = BigConfig_2500.ConfigList(91).IndataValue
            EditConfig_33.CValue = BigConfig_2500.ConfigList(92).IndataValue
            EditConfig_34.CValue = BigConfig_2500.ConfigList(93).IndataValue
            EditConfig_35.CValue = BigConfig_2500.ConfigList(94).IndataValue
        Catch ex As Exception
            ' A failure aborts the remaining reads: if the read at slot 31 fails, EditConfig_12 to
            ' EditConfig_35 keep showing their previous values.
            MsgBox(Text & " - " & "ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Writes mirror ReadValue pair for pair; a slot number changed in one list must be changed in
    ''' the other, or saved values would reload into a different field.
    ''' </summary>
    Private Sub WriteValue()
        Try
            ' Each write stores the control's current value even if it is unchanged, so an enable
            ' cycle in write mode overwrites all 35 slots.
            BigConfig_2500.ConfigList(0).IndataValue = EditConfig_1.CValue
            BigConfig_2500.ConfigList(1).IndataValue = EditConfig_2.CValue
            BigConfig_2500.ConfigList(2).IndataValue = EditConfig_3.CValue
            BigConfig_2500.ConfigList(3).IndataValue = EditConfig_4.CValue
            BigConfig_2500.ConfigList(4).IndataValue = EditConfig_5.CValue
            BigConfig_2500.ConfigList(15).IndataValue = EditConfig_6.CValue
            BigConfig_2500.ConfigList(16).IndataValue = EditConfig_7.CValue
            BigConfig_2500.ConfigList(17).IndataValue = EditConfig_8.CValue
            BigConfig_2500.ConfigList(18).IndataValue = EditConfig_9.CValue
            BigConfig_2500.ConfigList(19).IndataValue = EditConfig_10.CValue
            BigConfig_2500.ConfigList(30).IndataValue = EditConfig_11.CValue
            BigConfig_2500.ConfigList(31).IndataValue = EditConfig_12.CValue
            BigConfig_2500.ConfigList(32).IndataValue = EditConfig_13.CValue
            BigConfig_2500.ConfigList(33).IndataValue = EditConfig_14.CValue
            BigConfig_2500.ConfigList(34).IndataValue = EditConfig_15.CValue
            BigConfig_2500.ConfigList(45).IndataValue = EditConfig_16.CValue
            BigConfig_2500.ConfigList(46).IndataValue = EditConfig_17.CValue
            BigConfig_2500.ConfigList(47).IndataValue = EditConfig_18.CValue
            BigConfig_2500.ConfigList(48).IndataValue = EditConfig_19.CValue
            BigConfig_2500.ConfigList(49).IndataValue = EditConfig_20.CValue
            BigConfig_2500.ConfigList(60).IndataValue = EditConfig_21.CValue
            BigConfig_2500.ConfigList(61).IndataValue = EditConfig_22.CValue
            BigConfig_2500.ConfigList(62).IndataValue = EditConfig_23.CValue
            BigConfig_2500.ConfigList(63).IndataValue = EditConfig_24.CValue
            BigConfig_2500.ConfigList(64).IndataValue = EditConfig_25.CValue
            BigConfig_2500.ConfigList(75).IndataValue = EditConfig_26.CValue
            BigConfig_2500.ConfigList(76).IndataValue = EditConfig_27.CValue
            BigConfig_2500.ConfigList(77).IndataValue = EditConfig_28.CValue
            BigConfig_2500.ConfigList(78).IndataValue = EditConfig_29.CValue
            BigConfig_2500.ConfigList(79).IndataValue = EditConfig_30.CValue
            BigConfig_2500.ConfigList(90).IndataValue = EditConfig_31.CValue
            BigConfig_2500.ConfigList(91).IndataValue = EditConfig_32.CValue
            BigConfig_2500.ConfigList(92).IndataValue = EditConfig_33.CValue
            BigConfig_2500.ConfigList(93).IndataValue = EditConfig_34.CValue
            BigConfig_2500.ConfigList(94).IndataValue = EditConfig_35.CValue
        Catch ex As Exception
            ' Slots written before the failure keep their new values, so afterwards the table may
            ' hold a mix of new and old values.
            MsgBox(Text & " - " & "WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

End Class
