Imports NorleNix.Common

' Plain page of the HES7120-PV tree: each control is bound both ways to one parameter of
' the block named in Mod_Enum_HES7120_PV (caption = parameter name there).
' baseIndex (1 to 3, set by HES7120_PV.TreeViewEvents) picks the pair of custom combined outputs
' 2*baseIndex-1 and 2*baseIndex: six words each from entry 50 of BigConfig_Output.
Public Class Frm_Out_Relay_Com
    ''' <summary>
    ''' The start entry is 50 + (2*baseIndex - 2)*6 = 50 + 12*(baseIndex - 1), so 1 covers entries
    ''' 50 to 61, 2 covers 62 to 73 and 3 covers 74 to 85.
    ''' </summary>
    Public baseIndex As Integer = 1

    ''' <summary>
    ''' Runs each time the form is re-enabled. ReadValueFlag picks the direction: reload the
    ''' controls from the shared table, or push the controls into it.
    ''' </summary>
    Private Sub Frm_Out_Relay_Com_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' Only the change to enabled acts; disabling the form touches neither the controls nor
        ' BigConfig_Output.
        If Me.Enabled = True Then
            If ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_Out_Relay_Com_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' WriteValue uses baseIndex as it is at close time, so the field must not change after
        ' Load or the edits land in another pair's entries.
        WriteValue()
    End Sub

    Private Sub Frm_Out_Relay_Com_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' baseIndex must be set before Load runs, since this first read picks its entries from it.
        ReadValue()
    End Sub

    Private Sub ReadValue()
        Try
            ' EditConfig_1 to EditConfig_6 hold the six words of output 2*baseIndex - 1 and
            ' EditConfig_7 to EditConfig_12 those of output 2*baseIndex; with baseIndex 2,
            ' EditConfig_7 reads entry 62 + 6 = 68, the first word of output 4.
            EditConfig_1.CValue = BigConfig_Output.ConfigList(50 + (baseIndex * 2 - 2) * 6 + 0).IndataValue
            EditConfig_2.CValue = BigConfig_Output.ConfigList(50 + (baseIndex * 2 - 2) * 6 + 1).IndataValue
            EditConfig_3.CValue = BigConfig_Output.ConfigList(50 + (baseIndex * 2 - 2) * 6 + 2).IndataValue
            EditConfig_4.CValue = BigConfig_Output.ConfigList(50 + (baseIndex * 2 - 2) * 6 + 3).IndataValue
            EditConfig_5.CValue = BigConfig_Output.ConfigList(50 + (baseIndex * 2 - 2) * 6 + 4).IndataValue
            EditConfig_6.CValue = BigConfig_Output.ConfigList(50 + (baseIndex * 2 - 2) * 6 + 5).IndataValue
            EditConfig_7.CValue = BigConfig_Output.ConfigList(50 + (baseIndex * 2 - 2) * 6 + 6).IndataValue
            EditConfig_8.CValue = BigConfig_Output.ConfigList(50 + (baseIndex * 2 - 2) * 6 + 7).IndataValue
            EditConfig_9.CValue = BigConfig_Output.ConfigList(50 + (baseIndex * 2 - 2) * 6 + 8).IndataValue
            EditConfig_10.CValue = BigConfig_Output.ConfigList(50 + (baseIndex * 2 - 2) * 6 + 9).IndataValue
            EditConfig_11.CValue = BigConfig_Output.ConfigList(50 + (baseIndex * 2 - 2) * 6 + 10).IndataValue
            EditConfig_12.CValue = BigConfig_Output.ConfigList(50 + (baseIndex * 2 - 2) * 6 + 11).IndataValue
        Catch ex As Exception
            ' An exception on any entry stops the remaining assignments, so controls filled before
            ' it keep their new values.
            MsgBox(Text & " - " & "ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            ' Index pairs match ReadValue one for one, so each word is written back to the entry
            ' it was read from.
            BigConfig_Output.ConfigList(50 + (baseIndex * 2 - 2) * 6 + 0).IndataValue = EditConfig_1.CValue
            BigConfig_Output.ConfigList(50 + (baseIndex * 2 - 2) * 6 + 1).IndataValue = EditConfig_2.CValue
            BigConfig_Output.ConfigList(50 + (baseIndex * 2 - 2) * 6 + 2).IndataValue = EditConfig_3.CValue
            BigConfig_Output.ConfigList(50 + (baseIndex * 2 - 2) * 6 + 3).IndataValue = EditConfig_4.CValue
            BigConfig_Output.ConfigList(50 + (baseIndex * 2 - 2) * 6 + 4).IndataValue = EditConfig_5.CValue
            BigConfig_Output.ConfigList(50 + (baseIndex * 2 - 2) * 6 + 5).IndataValue = EditConfig_6.CValue
            BigConfig_Output.ConfigList(50 + (baseIndex * 2 - 2) * 6 + 6).IndataValue = EditConfig_7.CValue
            BigConfig_Output.ConfigList(50 + (baseIndex * 2 - 2) * 6 + 7).IndataValue = EditConfig_8.CValue
            BigConfig_Output.ConfigList(50 + (baseIndex * 2 - 2) * 6 + 8).IndataValue = EditConfig_9.CValue
            BigConfig_Output.ConfigList(50 + (baseIndex * 2 - 2) * 6 + 9).IndataValue = EditConfig_10.CValue
            BigConfig_Output.ConfigList(50 + (baseIndex * 2 - 2) * 6 + 10).IndataValue = EditConfig_11.CValue
            BigConfig_Output.ConfigList(50 + (baseIndex * 2 - 2) * 6 + 11).IndataValue = EditConfig_12.CValue
        Catch ex As Exception
            ' As in ReadValue, entries written before the failing one keep their new values.
            MsgBox(Text & " - " & "WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

End Class
