' Binds the cloud-service page to entries 60 to 66 of BigConfig_4700 and to three strings of
' Config_string. Values are copied into the controls on Load and when the page is re-enabled with
' ReadValueFlag set. They are copied back on close, or when it is re-enabled with the flag clear.
Imports NorleNix.Common

' Plain page of the HGM7100N and HGM7200N trees (HGM7200N builds this file): each control is bound both ways to one parameter of
' the block named in Mod_Enum_7100N or Mod_Enum_7200N (caption = parameter name there).
Public Class Frm_Cloud

    Private Sub Frm_Cloud_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled = True Then
            ' When the flag is clear, the page saves its controls into the block instead of
            ' reloading, so edits made before it was disabled are kept.
            If ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_Cloud_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Sub Frm_Cloud_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ReadValue()
    End Sub

    Private Sub ReadValue()
        Try
            ' EditConfig_n maps to entry 59 + n, so EditConfig_1 is entry 60 and EditConfig_7 is
            ' entry 66. WriteValue must keep the same pairing.
            EditConfig_1.CValue = BigConfig_4700.ConfigList(60).IndataValue
            EditConfig_2.CValue = BigConfig_4700.ConfigList(61).IndataValue
            EditConfig_3.CValue = BigConfig_4700.ConfigList(62).IndataValue
            EditConfig_4.CValue = BigConfig_4700.ConfigList(63).IndataValue
            EditConfig_5.CValue = BigConfig_4700.ConfigList(64).IndataValue
            EditConfig_6.CValue = BigConfig_4700.ConfigList(65).IndataValue
            EditConfig_7.CValue = BigConfig_4700.ConfigList(66).IndataValue
            ' Concatenating with "" turns a Nothing string into empty text for the box.
            TextBox1.Text = "" & Config_string.云服务站点名
            TextBox2.Text = "" & Config_string.云服务域名地址
            TextBox3.Text = "" & Config_string.云服务密码
        Catch ex As Exception
            MsgBox(Text & " - " & "ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            ' Only IndataValue changes here. The controller is updated later, when WriteConfig
            ' sends the entries that differ from ModValue.
            BigConfig_4700.ConfigList(60).IndataValue = EditConfig_1.CValue
            BigConfig_4700.ConfigList(61).IndataValue = EditConfig_2.CValue
            BigConfig_4700.ConfigList(62).IndataValue = EditConfig_3.CValue
            BigConfig_4700.ConfigList(63).IndataValue = EditConfig_4.CValue
            BigConfig_4700.ConfigList(64).IndataValue = EditConfig_5.CValue
            BigConfig_4700.ConfigList(65).IndataValue = EditConfig_6.CValue
            BigConfig_4700.ConfigList(66).IndataValue = EditConfig_7.CValue
            Config_string.云服务站点名 = TextBox1.Text
            Config_string.云服务域名地址 = TextBox2.Text
            Config_string.云服务密码 = TextBox3.Text
        Catch ex As Exception
            MsgBox(Text & " - " & "WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

End Class
