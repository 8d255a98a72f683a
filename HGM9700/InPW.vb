''' <summary>
''' Password dialog that ReadModulePassword shows (Common_9700, and HGM9530N's Common_9530N): OK only when
''' the typed number is the controller's password (ModPassword, just read from the module block);
''' a wrong entry keeps the dialog open, Cancel closes it.
''' </summary>
Public Class InPW
    Inherits System.Windows.Forms.Form

    Friend WithEvents PasswordLabel As New Label With {.Location = New Point(12, 15), .AutoSize = True}
    ''' <summary>
    ''' PasswordChar masks the typed characters with "*".
    ''' </summary>
    Friend WithEvents PasswordTextBox As New TextBox With {.Location = New Point(12, 36), .Size = New Size(200, 21), .PasswordChar = "*"c}
    Friend WithEvents OK As New Button With {.Location = New Point(30, 70), .Size = New Size(80, 26)}
    Friend WithEvents Cancel As New Button With {.Location = New Point(125, 70), .Size = New Size(80, 26)}

    Public Sub New()
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.StartPosition = FormStartPosition.CenterParent
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ClientSize = New Size(230, 110)
        Me.Controls.AddRange(New Control() {PasswordLabel, PasswordTextBox, OK, Cancel})
        ' Enter runs the password check in OK_Click, and Escape closes through Cancel_Click.
        Me.AcceptButton = OK
        Me.CancelButton = Cancel
    End Sub

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        ' Val compares the two values as numbers, so "0123x" matches a password of 123.
        If Val(ModPassword) <> Val(PasswordTextBox.Text) Then
            MsgBox(Common_9700.Info(ParaSet_9700.info_Text.密码错误或无权操作), MsgBoxStyle.Information, Common_9700.Info(ParaSet_9700.info_Text.提示))
            ' On a wrong entry the text is selected for retyping, and Exit Sub leaves the dialog
            ' open with no DialogResult set.
            PasswordTextBox.Focus()
            PasswordTextBox.SelectAll()
            Exit Sub
        End If
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        ' Cancel gives the caller DialogResult.Cancel without checking the password.
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub InPW_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Captions are chosen at load time, and any language other than CN or TW gets English.
        If NorleNix.Common.Language = NorleNix.Common._Language.CN Then
            PasswordLabel.Text = "输入密码"
            OK.Text = "确定(&O)"
            Cancel.Text = "取消(&C)"
            Me.Text = "输入密码"
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.TW Then
            PasswordLabel.Text = "輸入密碼"
            OK.Text = "確定(&O)"
            Cancel.Text = "取消(&C)"
            Me.Text = "輸入密碼"
        Else
            PasswordLabel.Text = "Input Password"
            OK.Text = "Ok(&O)"
            Cancel.Text = "Cancel(&C)"
            Me.Text = "Input Password"
        End If
        ' The box is cleared on each load, so showing the same instance again starts empty.
        PasswordTextBox.Text = ""
    End Sub
End Class
