' Edits entries 0 to 4 of BigConfig_MasterSlaver through one checkbox and four EditConfig
' controls. ReadValue copies the list into the controls when the page loads, and WriteValue copies
' them back when it closes. The shared ReadValueFlag decides which way an Enabled change moves the
' data.
Imports NorleNix.Common

' Plain page of the HES7120-PV tree: each control is bound both ways to one parameter of
' the block named in Mod_Enum_HES7120_PV (caption = parameter name there).
Public Class Frm_MasterAndSlaver

    ''' <summary>
    ''' Disabling the page does nothing. Each switch back to enabled moves the data once, in the
    ''' direction ReadValueFlag gives at that moment.
    ''' </summary>
    Private Sub Frm_MasterAndSlaver_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled = True Then
            If ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_MasterAndSlaver_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Sub Frm_MasterAndSlaver_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ReadValue()
    End Sub

    Private Sub ReadValue()
        Try
            ' Entry 0 shows as checked only when it equals 1. A stored 2 shows unchecked, and the
            ' next WriteValue stores 0 in its place. An exception stops at the failing entry, so
            ' controls filled before it keep their new values and a message box reports the error.
            CheckBox1.Checked = IIf(BigConfig_MasterSlaver.ConfigList(0).IndataValue = 1, True, False)
            EditConfig_1.CValue = BigConfig_MasterSlaver.ConfigList(1).IndataValue
            EditConfig_2.CValue = BigConfig_MasterSlaver.ConfigList(2).IndataValue
            EditConfig_3.CValue = BigConfig_MasterSlaver.ConfigList(3).IndataValue
            EditConfig_4.CValue = BigConfig_MasterSlaver.ConfigList(4).IndataValue
        Catch ex As Exception
            MsgBox(Text & " - " & "ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            BigConfig_MasterSlaver.ConfigList(0).IndataValue = IIf(CheckBox1.Checked = True, 1, 0)
            BigConfig_MasterSlaver.ConfigList(1).IndataValue = EditConfig_1.CValue
            BigConfig_MasterSlaver.ConfigList(2).IndataValue = EditConfig_2.CValue
            BigConfig_MasterSlaver.ConfigList(3).IndataValue = EditConfig_3.CValue
            BigConfig_MasterSlaver.ConfigList(4).IndataValue = EditConfig_4.CValue
        Catch ex As Exception
            MsgBox(Text & " - " & "WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

End Class
