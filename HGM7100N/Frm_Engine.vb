Imports NorleNix.Common

' Plain page of the HGM7100N tree: each control is bound both ways to one parameter of
' the block named in Mod_Enum_7100N (caption = parameter name there).
Public Class Frm_Engine

    ''' <summary>
    ''' Runs each time the form is re-enabled. ReadValueFlag picks the direction: reload the
    ''' controls from the shared table, or push the controls into it.
    ''' </summary>
    Private Sub Frm_Engine_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' Only the switch to enabled does any work. Disabling the form leaves both the controls
        ' and the table untouched.
        If Me.Enabled = True Then
            If ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Closing pushes the controls into the table once more, so edits made since the last re-enable
    ''' are kept.
    ''' </summary>
    Private Sub Frm_Engine_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    ''' <summary>
    ''' Load fills the controls before the first display, so the page opens showing the table's
    ''' values.
    ''' </summary>
    Private Sub Frm_Engine_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ReadValue()
    End Sub

    Private Sub ReadValue()
        Try
            ' This block runs in order from 33 to 42. EditConfig_1 to _6 take 33 to 38, CheckBox1
            ' takes 39, and EditConfig_7 to _9 take 40 to 42. WriteValue must keep the same
            ' pairing, or a value lands in the wrong parameter.
            EditConfig_1.CValue = BigConfig_1200.ConfigList(33).IndataValue
            EditConfig_2.CValue = BigConfig_1200.ConfigList(34).IndataValue
            EditConfig_3.CValue = BigConfig_1200.ConfigList(35).IndataValue
            EditConfig_4.CValue = BigConfig_1200.ConfigList(36).IndataValue
            EditConfig_5.CValue = BigConfig_1200.ConfigList(37).IndataValue
            EditConfig_6.CValue = BigConfig_1200.ConfigList(38).IndataValue
            ' Only a stored 1 checks the box. A stored 2 shows unchecked, and the next WriteValue
            ' then saves 0.
            CheckBox1.Checked = IIf(BigConfig_1200.ConfigList(39).IndataValue = 1, True, False)
            EditConfig_7.CValue = BigConfig_1200.ConfigList(40).IndataValue
            EditConfig_8.CValue = BigConfig_1200.ConfigList(41).IndataValue
            EditConfig_9.CValue = BigConfig_1200.ConfigList(42).IndataValue
        Catch ex As Exception
            ' An exception stops at the failing line. The controls above it are already updated,
            ' and the rest keep their old values.
            MsgBox(Text & " - " & "ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            BigConfig_1200.ConfigList(33).IndataValue = EditConfig_1.CValue
            BigConfig_1200.ConfigList(34).IndataValue = EditConfig_2.CValue
            BigConfig_1200.ConfigList(35).IndataValue = EditConfig_3.CValue
            BigConfig_1200.ConfigList(36).IndataValue = EditConfig_4.CValue
            BigConfig_1200.ConfigList(37).IndataValue = EditConfig_5.CValue
            BigConfig_1200.ConfigList(38).IndataValue = EditConfig_6.CValue
            ' The box goes back as 1 or 0, the same encoding ReadValue tests.
            BigConfig_1200.ConfigList(39).IndataValue = IIf(CheckBox1.Checked = True, 1, 0)
            BigConfig_1200.ConfigList(40).IndataValue = EditConfig_7.CValue
            BigConfig_1200.ConfigList(41).IndataValue = EditConfig_8.CValue
            BigConfig_1200.ConfigList(42).IndataValue = EditConfig_9.CValue
        Catch ex As Exception
            MsgBox(Text & " - " & "WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

End Class
