Imports NorleNix.Common

' Plain page of the HGM7100N tree: each control is bound both ways to one parameter of
' the block named in Mod_Enum_7100N (caption = parameter name there).
Public Class Frm_Module

    ''' <summary>
    ''' Runs each time the form is re-enabled. ReadValueFlag picks the direction: reload the
    ''' controls from the shared table, or push the controls into it.
    ''' </summary>
    Private Sub Frm_Module_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' Only the transition to enabled acts; disabling the form leaves the table and controls
        ' alone.
        If Me.Enabled = True Then
            If ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_Module_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Close always writes back, independent of ReadValueFlag.
        WriteValue()
    End Sub

    Private Sub Frm_Module_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Reading on load means a form closed without edits writes the stored values straight
        ' back, not control defaults.
        ReadValue()
    End Sub

    ''' <summary>
    ''' Binds BigConfig_1600 entries 0 through 10 in order. The only check box sits at 7, so
    ''' EditConfig_1–7 match entries 0–6 and EditConfig_8–10 match entries 8–10.
    ''' </summary>
    Private Sub ReadValue()
        Try
            EditConfig_1.CValue = BigConfig_1600.ConfigList(0).IndataValue
            EditConfig_2.CValue = BigConfig_1600.ConfigList(1).IndataValue
            EditConfig_3.CValue = BigConfig_1600.ConfigList(2).IndataValue
            EditConfig_4.CValue = BigConfig_1600.ConfigList(3).IndataValue
            EditConfig_5.CValue = BigConfig_1600.ConfigList(4).IndataValue
            EditConfig_6.CValue = BigConfig_1600.ConfigList(5).IndataValue
            EditConfig_7.CValue = BigConfig_1600.ConfigList(6).IndataValue
            ' Ticked only when entry 7 equals 1. A stored 2, for example, shows unticked and is
            ' written back as 0.
            CheckBox1.Checked = IIf(BigConfig_1600.ConfigList(7).IndataValue = 1, True, False)
            EditConfig_8.CValue = BigConfig_1600.ConfigList(8).IndataValue
            EditConfig_9.CValue = BigConfig_1600.ConfigList(9).IndataValue
            EditConfig_10.CValue = BigConfig_1600.ConfigList(10).IndataValue
        Catch ex As Exception
            ' A failing entry stops the remaining reads; later controls keep their old values and
            ' only this message reports it.
            MsgBox(Text & " - " & "ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of ReadValue over the same eleven entries; the two maps must stay in step.
    ''' </summary>
    Private Sub WriteValue()
        Try
            BigConfig_1600.ConfigList(0).IndataValue = EditConfig_1.CValue
            BigConfig_1600.ConfigList(1).IndataValue = EditConfig_2.CValue
            BigConfig_1600.ConfigList(2).IndataValue = EditConfig_3.CValue
            BigConfig_1600.ConfigList(3).IndataValue = EditConfig_4.CValue
            BigConfig_1600.ConfigList(4).IndataValue = EditConfig_5.CValue
            BigConfig_1600.ConfigList(5).IndataValue = EditConfig_6.CValue
            BigConfig_1600.ConfigList(6).IndataValue = EditConfig_7.CValue
            ' Stores 1 for ticked and 0 for unticked, the only two values this form can write to
            ' entry 7.
            BigConfig_1600.ConfigList(7).IndataValue = IIf(CheckBox1.Checked = True, 1, 0)
            BigConfig_1600.ConfigList(8).IndataValue = EditConfig_8.CValue
            BigConfig_1600.ConfigList(9).IndataValue = EditConfig_9.CValue
            BigConfig_1600.ConfigList(10).IndataValue = EditConfig_10.CValue
        Catch ex As Exception
            ' Entries written before the failure stay changed, while the rest keep their previous
            ' table values.
            MsgBox(Text & " - " & "WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

End Class
