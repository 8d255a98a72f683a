''' <summary>
''' 在线更新 (online update): the update service is an outside server that cannot be had here, so
''' this plain stand-in shows the program's version and says that no update server is reachable.
''' Click_OnLineUpdate is cleared when it closes.
''' </summary>
Public Class Frm_UpDate
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label1 As New Label
    Friend WithEvents Button1 As New Button

    Public Sub New()
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        MaximizeBox = False : MinimizeBox = False
        ClientSize = New Size(320, 110)
        Label1.SetBounds(12, 12, 296, 56)
        Button1.SetBounds(228, 76, 80, 26)
        Button1.DialogResult = DialogResult.OK
        Controls.AddRange(New Control() {Label1, Button1})
        AcceptButton = Button1
    End Sub

    Private Sub Frm_UpDate_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If Define.InitValue(1) = 0 Then
            Text = "在线更新" : Button1.Text = "确定"
            Label1.Text = "当前版本: V" & Application.ProductVersion & vbCrLf & "无法连接更新服务器。"
        ElseIf Define.InitValue(1) = 2 Then
            Text = "在線更新" : Button1.Text = "確定"
            Label1.Text = "當前版本: V" & Application.ProductVersion & vbCrLf & "無法連接更新服務器。"
        Else
            Text = "Online Update" : Button1.Text = "OK"
            Label1.Text = "Version: V" & Application.ProductVersion & vbCrLf & "The update server cannot be reached."
        End If
    End Sub

    Private Sub Frm_UpDate_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        Define.Click_OnLineUpdate = False
    End Sub
End Class
