''' <summary>
''' The operator password dialog of the main window (操作权限, and WorkMain before a write): the
''' password typed is matched with the saved ones in OperatePW and sets OperatePower, the level the
''' main window and WorkMain test: 1 engineer (all), 2 technician 1 (configuration), 3 technician 2
''' (calibration).
''' </summary>
Public Class InPW
    Inherits System.Windows.Forms.Form

    Friend WithEvents PasswordLabel As New Label
    Friend WithEvents PasswordTextBox As New TextBox
    Friend WithEvents OK As New Button
    Friend WithEvents Cancel As New Button

    Public Sub New()
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        MaximizeBox = False : MinimizeBox = False
        ClientSize = New Size(300, 100)
        PasswordLabel.SetBounds(12, 14, 276, 20)
        PasswordTextBox.SetBounds(12, 36, 276, 21)
        PasswordTextBox.PasswordChar = "*"c
        OK.SetBounds(116, 66, 80, 26)
        Cancel.SetBounds(208, 66, 80, 26)
        Cancel.DialogResult = DialogResult.Cancel
        Controls.AddRange(New Control() {PasswordLabel, PasswordTextBox, OK, Cancel})
        AcceptButton = OK : CancelButton = Cancel
    End Sub

    Private Sub InPW_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        PasswordTextBox.Text = ""
        If Define.InitValue(1) = 0 Then
            Text = "操作权限" : PasswordLabel.Text = "输入密码" : OK.Text = "确定(&O)" : Cancel.Text = "取消(&C)"
        ElseIf Define.InitValue(1) = 2 Then
            Text = "操作權限" : PasswordLabel.Text = "輸入密碼" : OK.Text = "確定(&O)" : Cancel.Text = "取消(&C)"
        Else
            Text = "Permission" : PasswordLabel.Text = "Input Password" : OK.Text = "OK(&O)" : Cancel.Text = "Cancel(&C)"
        End If
    End Sub

    Private Sub OK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OK.Click
        If PasswordTextBox.Text = Define.OperatePW(1, 0) Then          '工程师
            Define.OperatePower = 1
        ElseIf PasswordTextBox.Text = Define.OperatePW(0, 0) Then      '技术员1
            Define.OperatePower = 2
        ElseIf PasswordTextBox.Text = Define.OperatePW(0, 1) Then      '技术员2
            Define.OperatePower = 3
        Else
            MsgBox(Common.Info(ParaSet.info_Text.密码错误或无权操作), MsgBoxStyle.Information, Common.Info(ParaSet.info_Text.提示))
            PasswordTextBox.Focus()
            PasswordTextBox.SelectAll()
            Exit Sub
        End If
        DialogResult = DialogResult.OK
        Close()
    End Sub
End Class
