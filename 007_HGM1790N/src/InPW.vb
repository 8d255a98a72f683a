''' <summary>
''' Password prompt of ReadModulePassword, the same as 010's InPW in code-only form: OK only when
''' the typed password equals the one read from the module (ModPassword).
''' </summary>
Public Class InPW
    Inherits System.Windows.Forms.Form

    Friend WithEvents PasswordLabel As System.Windows.Forms.Label
    Friend WithEvents PasswordTextBox As System.Windows.Forms.TextBox
    Friend WithEvents OK As System.Windows.Forms.Button
    Friend WithEvents Cancel As System.Windows.Forms.Button

    Public Sub New()
        PasswordLabel = New Label With {.Location = New Point(12, 15), .AutoSize = True}
        PasswordTextBox = New TextBox With {.Location = New Point(12, 38), .Width = 220, .PasswordChar = "*"c}
        OK = New Button With {.Location = New Point(40, 72)}
        Cancel = New Button With {.Location = New Point(140, 72)}
        Me.Controls.AddRange(New Control() {PasswordLabel, PasswordTextBox, OK, Cancel})
        Me.AcceptButton = OK
        Me.CancelButton = Cancel
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.StartPosition = FormStartPosition.CenterParent
        Me.MaximizeBox = False : Me.MinimizeBox = False
        Me.ClientSize = New Size(250, 110)
    End Sub

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        ' Compared as numbers through Val, so input "0123" matches a stored password of 123.
        If Val(ModPassword) <> Val(PasswordTextBox.Text) Then
            MsgBox(Info(info_Text.密码错误或无权操作), MsgBoxStyle.Information, Info(info_Text.提示))
            PasswordTextBox.Focus()
            PasswordTextBox.SelectAll()
            Exit Sub
        End If
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub InPW_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Language = _Language.Chinese Then
            PasswordLabel.Text = "输入密码" : OK.Text = "确定(&O)" : Cancel.Text = "取消(&C)" : Me.Text = "输入密码"
        ElseIf Language = _Language.Taiwan Then
            PasswordLabel.Text = "輸入密碼" : OK.Text = "確定(&O)" : Cancel.Text = "取消(&C)" : Me.Text = "輸入密碼"
        Else
            PasswordLabel.Text = "Input Password" : OK.Text = "Ok(&O)" : Cancel.Text = "Cancel(&C)" : Me.Text = "Input Password"
        End If
        PasswordTextBox.Text = ""
    End Sub
End Class
