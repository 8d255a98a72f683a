' Shows a modal password prompt. OK closes it with DialogResult.OK only when the entered text
' matches ModPassword, and Cancel closes it with DialogResult.Cancel. A picture box switches
' whether the typed text is masked, and the captions are localized on load from Language.
Imports NorleNix.Common
Public Class InPW
    ''' <summary>
    ''' This records whether the password is shown unmasked; PictureBox1_Click flips it.
    ''' </summary>
    Dim isOpen As Boolean = False
    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        ' Val compares both strings as numbers, so "0123" matches "123", and text with no leading
        ' digits counts as 0. On a mismatch the dialog stays open with the text selected for
        ' retyping.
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
        '密码
        Call Linguister()
        PasswordTextBox.Text = ""
    End Sub
    Private Sub Linguister()
        ' Chinese and Taiwan get simplified and traditional captions, and every other language
        ' falls back to English.
        If Language = _Language.Chinese Then
            PasswordLabel.Text = "输入密码"
            OK.Text = "确定(&O)"
            Cancel.Text = "取消(&C)"
            Me.Text = "输入密码"
        Else
            If Language = _Language.Taiwan Then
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
        End If

    End Sub

    ''' <summary>
    ''' Each click switches the eye image and the mask character together, so the icon always shows
    ''' the current state.
    ''' </summary>
    Private Sub PictureBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        If isOpen = True Then
            isOpen = False
            PictureBox1.Image = My.Resources.闭眼
            PasswordTextBox.PasswordChar = "*"
        Else
            isOpen = True
            PictureBox1.Image = My.Resources.睁眼
            PasswordTextBox.PasswordChar = ""
        End If
    End Sub
    Private Sub PictureBox1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseEnter
        ' An alpha of 10 gives a faint hover tint; MouseLeave restores the text box's back color.
        PictureBox1.BackColor = Color.FromArgb(10, 249, 207, 148)
    End Sub
    Private Sub PictureBox1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseLeave
        PictureBox1.BackColor = PasswordTextBox.BackColor
    End Sub
End Class
