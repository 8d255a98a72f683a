Imports NorleNix.Common

' Plain page of the HGM7100N and HGM7200N trees (HGM7200N builds this file): each control is bound both ways to one parameter of
' the block named in Mod_Enum_7100N or Mod_Enum_7200N (caption = parameter name there).
Public Class Frm_Timer

    ''' <summary>
    ''' Runs each time the form is re-enabled. ReadValueFlag picks the direction: reload the
    ''' controls from the shared table, or push the controls into it.
    ''' </summary>
    Private Sub Frm_Timer_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' Only the change to enabled acts. Disabling the form leaves both the controls and
        ' BigConfig_1100 unchanged.
        If Me.Enabled = True Then
            If ReadValueFlag = True Then
                ReadValue()
            Else
                ' With the flag false, the controls overwrite slots 0 to 12, so typed values reach
                ' BigConfig_1100 while the form stays open.
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_Timer_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The form writes back on close regardless of ReadValueFlag, so the last edits reach
        ' BigConfig_1100.
        WriteValue()
    End Sub

    Private Sub Frm_Timer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ReadValue()
    End Sub

    ''' <summary>
    ''' The mapping is one to one: EditConfig_n shows slot n-1, covering slots 0 to 12 of
    ''' BigConfig_1100. For example, EditConfig_13 holds slot 12. This page has no check boxes, so
    ''' every value is copied unchanged.
    ''' </summary>
    Private Sub ReadValue()
        Try
            EditConfig_1.CValue = BigConfig_1100.ConfigList(0).IndataValue
            EditConfig_2.CValue = BigConfig_1100.ConfigList(1).IndataValue
            EditConfig_3.CValue = BigConfig_1100.ConfigList(2).IndataValue
            EditConfig_4.CValue = BigConfig_1100.ConfigList(3).IndataValue
            EditConfig_5.CValue = BigConfig_1100.ConfigList(4).IndataValue
            EditConfig_6.CValue = BigConfig_1100.ConfigList(5).IndataValue
            EditConfig_7.CValue = BigConfig_1100.ConfigList(6).IndataValue
            EditConfig_8.CValue = BigConfig_1100.ConfigList(7).IndataValue
            EditConfig_9.CValue = BigConfig_1100.ConfigList(8).IndataValue
            EditConfig_10.CValue = BigConfig_1100.ConfigList(9).IndataValue
            EditConfig_11.CValue = BigConfig_1100.ConfigList(10).IndataValue
            EditConfig_12.CValue = BigConfig_1100.ConfigList(11).IndataValue
            EditConfig_13.CValue = BigConfig_1100.ConfigList(12).IndataValue
        Catch ex As Exception
            ' On failure, the controls before the failing line are already updated and the rest
            ' keep their previous values.
            MsgBox(Text & " - " & "ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' This uses the same thirteen slot pairs as ReadValue. Changing one list without the other
    ''' would send a control's value to a different parameter.
    ''' </summary>
    Private Sub WriteValue()
        Try
            BigConfig_1100.ConfigList(0).IndataValue = EditConfig_1.CValue
            BigConfig_1100.ConfigList(1).IndataValue = EditConfig_2.CValue
            BigConfig_1100.ConfigList(2).IndataValue = EditConfig_3.CValue
            BigConfig_1100.ConfigList(3).IndataValue = EditConfig_4.CValue
            BigConfig_1100.ConfigList(4).IndataValue = EditConfig_5.CValue
            BigConfig_1100.ConfigList(5).IndataValue = EditConfig_6.CValue
            BigConfig_1100.ConfigList(6).IndataValue = EditConfig_7.CValue
            BigConfig_1100.ConfigList(7).IndataValue = EditConfig_8.CValue
            BigConfig_1100.ConfigList(8).IndataValue = EditConfig_9.CValue
            BigConfig_1100.ConfigList(9).IndataValue = EditConfig_10.CValue
            BigConfig_1100.ConfigList(10).IndataValue = EditConfig_11.CValue
            BigConfig_1100.ConfigList(11).IndataValue = EditConfig_12.CValue
            BigConfig_1100.ConfigList(12).IndataValue = EditConfig_13.CValue
        Catch ex As Exception
            ' Slots written before an exception keep their new values, and later slots keep the
            ' old ones.
            MsgBox(Text & " - " & "WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

End Class
