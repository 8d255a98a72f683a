' Binds five consecutive entries of BigConfig_3000.ConfigList to EditConfig_1 to EditConfig_5,
' choosing the block from the output number in Label16: the first entry is 20 + (n - 1) * 5. Load
' reads, FormClosed writes, and each switch to enabled reads or writes according to the shared
' ReadValueFlag. Each call recomputes the index from Label16.Text, so the number must be set
' before Load and left unchanged while the page is open.
Imports NorleNix.Common

' Plain page of the HGM7100N and HGM7200N trees (HGM7200N builds this file): each control is bound both ways to one parameter of
' the block named in Mod_Enum_7100N or Mod_Enum_7200N (caption = parameter name there).
' Label16 holds the output number (1 to 6), set by HGM7200N.TreeViewEvents before the page shows.
Public Class Frm_Out_Delay_User
    ''' <summary>
    ''' Made in code with Visible = False, so it carries the number without showing it.
    ''' </summary>
    Friend WithEvents Label16 As New System.Windows.Forms.Label With {.Visible = False}

    Private Sub Frm_Out_Delay_User_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled = True Then
            If ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_Out_Delay_User_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Sub Frm_Out_Delay_User_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ReadValue()
    End Sub

    Private Sub ReadValue()
        Try
            ' Worked example: Label16 set to 3 gives 20 + 2*5 = 30, so EditConfig_1 to
            ' EditConfig_5 show entries 30 to 34; output 1 uses 20 to 24 and output 6 uses 45 to
            ' 49.
            EditConfig_1.CValue = BigConfig_3000.ConfigList(20 + (Val(Label16.Text) - 1) * 5 + 0).IndataValue
            EditConfig_2.CValue = BigConfig_3000.ConfigList(20 + (Val(Label16.Text) - 1) * 5 + 1).IndataValue
            EditConfig_3.CValue = BigConfig_3000.ConfigList(20 + (Val(Label16.Text) - 1) * 5 + 2).IndataValue
            EditConfig_4.CValue = BigConfig_3000.ConfigList(20 + (Val(Label16.Text) - 1) * 5 + 3).IndataValue
            EditConfig_5.CValue = BigConfig_3000.ConfigList(20 + (Val(Label16.Text) - 1) * 5 + 4).IndataValue
        Catch ex As Exception
            MsgBox(Text & " - " & "ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            BigConfig_3000.ConfigList(20 + (Val(Label16.Text) - 1) * 5 + 0).IndataValue = EditConfig_1.CValue
            BigConfig_3000.ConfigList(20 + (Val(Label16.Text) - 1) * 5 + 1).IndataValue = EditConfig_2.CValue
            BigConfig_3000.ConfigList(20 + (Val(Label16.Text) - 1) * 5 + 2).IndataValue = EditConfig_3.CValue
            BigConfig_3000.ConfigList(20 + (Val(Label16.Text) - 1) * 5 + 3).IndataValue = EditConfig_4.CValue
            BigConfig_3000.ConfigList(20 + (Val(Label16.Text) - 1) * 5 + 4).IndataValue = EditConfig_5.CValue
        Catch ex As Exception
            MsgBox(Text & " - " & "WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

End Class
