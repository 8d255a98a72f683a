Imports NorleNix.Common

' Plain page of the HGM7100N and HGM7200N trees (HGM7200N builds this file): each control is bound both ways to one parameter of
' the block named in Mod_Enum_7100N or Mod_Enum_7200N (caption = parameter name there).
Public Class Frm_Gens_F

    ''' <summary>
    ''' Runs each time the form is re-enabled. ReadValueFlag picks the direction: reload the
    ''' controls from the shared table, or push the controls into it.
    ''' </summary>
    Private Sub Frm_Gens_F_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' Only the change to enabled does anything; disabling the form leaves both the controls
        ' and the shared table untouched.
        If Me.Enabled = True Then
            If ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Closing commits the current control values back to BigConfig_1300, so edits made since the
    ''' last enable cycle are kept when the page goes away.
    ''' </summary>
    Private Sub Frm_Gens_F_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    ''' <summary>
    ''' Load fills the controls once from the table before the page is first shown; later reloads in
    ''' this class come only through EnabledChanged.
    ''' </summary>
    Private Sub Frm_Gens_F_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ReadValue()
    End Sub

    ''' <summary>
    ''' This page uses table slots 15 to 20 and 29 to 36; the slots 21 to 28 between them are
    ''' handled by Frm_Gens_V. Each pair here must match the same pair in WriteValue, index for
    ''' index, or a read-write round trip would move values between parameters.
    ''' </summary>
    Private Sub ReadValue()
        Try
            ' A check box is ticked only when the stored value is exactly 1; 0 or any other
            ' number, for example 2, shows it cleared, and WriteValue then stores 0 in its place.
            CheckBox1.Checked = IIf(BigConfig_1300.ConfigList(15).IndataValue = 1, True, False)
            EditConfig_1.CValue = BigConfig_1300.ConfigList(16).IndataValue
            EditConfig_2.CValue = BigConfig_1300.ConfigList(17).IndataValue
            CheckBox2.Checked = IIf(BigConfig_1300.ConfigList(18).IndataValue = 1, True, False)
            EditConfig_3.CValue = BigConfig_1300.ConfigList(19).IndataValue
            EditConfig_4.CValue = BigConfig_1300.ConfigList(20).IndataValue
            CheckBox3.Checked = IIf(BigConfig_1300.ConfigList(29).IndataValue = 1, True, False)
            EditConfig_5.CValue = BigConfig_1300.ConfigList(30).IndataValue
            EditConfig_6.CValue = BigConfig_1300.ConfigList(31).IndataValue
            EditConfig_7.CValue = BigConfig_1300.ConfigList(32).IndataValue
            CheckBox4.Checked = IIf(BigConfig_1300.ConfigList(33).IndataValue = 1, True, False)
            EditConfig_8.CValue = BigConfig_1300.ConfigList(34).IndataValue
            EditConfig_9.CValue = BigConfig_1300.ConfigList(35).IndataValue
            EditConfig_10.CValue = BigConfig_1300.ConfigList(36).IndataValue
        Catch ex As Exception
            ' An exception stops the list at the failing slot: controls set before it keep their
            ' new values, the rest keep their old ones, and the message names only the method.
            MsgBox(Text & " - " & "ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            ' Check boxes are written back as 1 when ticked and 0 otherwise, the same encoding
            ' ReadValue tests for.
            BigConfig_1300.ConfigList(15).IndataValue = IIf(CheckBox1.Checked = True, 1, 0)
            BigConfig_1300.ConfigList(16).IndataValue = EditConfig_1.CValue
            BigConfig_1300.ConfigList(17).IndataValue = EditConfig_2.CValue
            BigConfig_1300.ConfigList(18).IndataValue = IIf(CheckBox2.Checked = True, 1, 0)
            BigConfig_1300.ConfigList(19).IndataValue = EditConfig_3.CValue
            BigConfig_1300.ConfigList(20).IndataValue = EditConfig_4.CValue
            BigConfig_1300.ConfigList(29).IndataValue = IIf(CheckBox3.Checked = True, 1, 0)
            BigConfig_1300.ConfigList(30).IndataValue = EditConfig_5.CValue
            BigConfig_1300.ConfigList(31).IndataValue = EditConfig_6.CValue
            BigConfig_1300.ConfigList(32).IndataValue = EditConfig_7.CValue
            BigConfig_1300.ConfigList(33).IndataValue = IIf(CheckBox4.Checked = True, 1, 0)
            BigConfig_1300.ConfigList(34).IndataValue = EditConfig_8.CValue
            BigConfig_1300.ConfigList(35).IndataValue = EditConfig_9.CValue
            BigConfig_1300.ConfigList(36).IndataValue = EditConfig_10.CValue
        Catch ex As Exception
            MsgBox(Text & " - " & "WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

End Class
