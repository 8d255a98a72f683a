' Shows and edits the six parameters of one combined relay output pair, which sit in six
' consecutive entries of BigConfig_3000. Loading the page fills the controls from the block, and
' closing it writes them back. Each re-enable either reloads the controls or stores them,
' depending on the shared ReadValueFlag, which keeps the page and the block in step around file
' load and save.
Imports NorleNix.Common

' Plain page of the HGM7100N tree: each control is bound both ways to one parameter of
' the block named in Mod_Enum_7100N (caption = parameter name there).
' baseIndex is the combined output number (1 to 3), set by HGM7100N.TreeViewEvents before the page shows.
Public Class Frm_Out_Relay_Com
    Public baseIndex As Integer = 1

    ''' <summary>
    ''' Only the enabled half of a disable/enable toggle does anything, so a caller must set
    ''' ReadValueFlag first and then turn Enabled off and on.
    ''' </summary>
    Private Sub Frm_Out_Relay_Com_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled = True Then
            If ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Stores the edits when the page closes, which happens each time another tree node is picked.
    ''' </summary>
    Private Sub Frm_Out_Relay_Com_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Sub Frm_Out_Relay_Com_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ReadValue()
    End Sub

    Private Sub ReadValue()
        Try
            ' Control k+1 uses entry 50 + (baseIndex - 1) * 6 + k. So baseIndex 1 uses entries 50
            ' to 55, 2 uses 56 to 61, and 3 uses 62 to 67.
            EditConfig_1.CValue = BigConfig_3000.ConfigList(50 + (baseIndex - 1) * 6 + 0).IndataValue
            EditConfig_2.CValue = BigConfig_3000.ConfigList(50 + (baseIndex - 1) * 6 + 1).IndataValue
            EditConfig_3.CValue = BigConfig_3000.ConfigList(50 + (baseIndex - 1) * 6 + 2).IndataValue
            EditConfig_4.CValue = BigConfig_3000.ConfigList(50 + (baseIndex - 1) * 6 + 3).IndataValue
            EditConfig_5.CValue = BigConfig_3000.ConfigList(50 + (baseIndex - 1) * 6 + 4).IndataValue
            EditConfig_6.CValue = BigConfig_3000.ConfigList(50 + (baseIndex - 1) * 6 + 5).IndataValue
        Catch ex As Exception
            ' A failing entry stops the rest: controls before it already hold new values, and
            ' later ones keep their old ones.
            MsgBox(Text & " - " & "ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            BigConfig_3000.ConfigList(50 + (baseIndex - 1) * 6 + 0).IndataValue = EditConfig_1.CValue
            BigConfig_3000.ConfigList(50 + (baseIndex - 1) * 6 + 1).IndataValue = EditConfig_2.CValue
            BigConfig_3000.ConfigList(50 + (baseIndex - 1) * 6 + 2).IndataValue = EditConfig_3.CValue
            BigConfig_3000.ConfigList(50 + (baseIndex - 1) * 6 + 3).IndataValue = EditConfig_4.CValue
            BigConfig_3000.ConfigList(50 + (baseIndex - 1) * 6 + 4).IndataValue = EditConfig_5.CValue
            BigConfig_3000.ConfigList(50 + (baseIndex - 1) * 6 + 5).IndataValue = EditConfig_6.CValue
        Catch ex As Exception
            MsgBox(Text & " - " & "WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

End Class
