''' <summary>
''' Sets the operator passwords (技术员1, 技术员2, 工程师 = OperatePW(0,0), (0,1), (1,0)) after InPW
''' has granted a level: the engineer (OperatePower 1) sets all three, a technician only his own.
''' Common.SaveConfig keeps them in the settings.
''' </summary>
Public Class OperateSet
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Labels and Boxes are parallel by index: entry i of each is the caption and password box of
    ''' one row, placed 30 pixels below row i-1.
    ''' </summary>
    Private Labels(2) As Label
    Private Boxes(2) As TextBox
    Friend WithEvents OK As New Button
    Friend WithEvents Cancel As New Button

    Public Sub New()
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        MaximizeBox = False : MinimizeBox = False
        ClientSize = New Size(300, 150)
        For i As Integer = 0 To 2
            Labels(i) = New Label : Labels(i).SetBounds(12, 14 + i * 30, 100, 20)
            Boxes(i) = New TextBox : Boxes(i).SetBounds(116, 12 + i * 30, 172, 21) : Boxes(i).PasswordChar = "*"c
            Controls.Add(Labels(i)) : Controls.Add(Boxes(i))
        Next
        OK.SetBounds(116, 112, 80, 26)
        Cancel.SetBounds(208, 112, 80, 26)
        ' Only Cancel has a preset DialogResult, so it closes without copying anything; OK, also
        ' the AcceptButton for Enter, sets its result in OK_Click after copying the boxes back.
        Cancel.DialogResult = DialogResult.Cancel
        Controls.AddRange(New Control() {OK, Cancel})
        AcceptButton = OK : CancelButton = Cancel
    End Sub

    Private Sub OperateSet_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim names() As String
        ' Define.InitValue(1) picks the language of the captions: 0 gives simplified Chinese, 2
        ' traditional Chinese, and any other value English.
        If Define.InitValue(1) = 0 Then
            Text = "操作权限" : names = {"技术员1", "技术员2", "工程师"} : OK.Text = "确定(&O)" : Cancel.Text = "取消(&C)"
        ElseIf Define.InitValue(1) = 2 Then
            Text = "操作權限" : names = {"技術員1", "技術員2", "工程師"} : OK.Text = "確定(&O)" : Cancel.Text = "取消(&C)"
        Else
            Text = "Permission" : names = {"Technician 1", "Technician 2", "Engineer"} : OK.Text = "OK(&O)" : Cancel.Text = "Cancel(&C)"
        End If
        ' The boxes are filled before they are enabled or disabled, so a disabled box still holds
        ' the stored password and OK writes it back unchanged.
        Boxes(0).Text = Define.OperatePW(0, 0)
        Boxes(1).Text = Define.OperatePW(0, 1)
        Boxes(2).Text = Define.OperatePW(1, 0)
        For i As Integer = 0 To 2
            Labels(i).Text = names(i)
        Next
        ' For example, OperatePower 2 enables only box 0 and 3 only box 1. A value other than 1, 2
        ' or 3 disables all three.
        Boxes(0).Enabled = (Define.OperatePower = 1 Or Define.OperatePower = 2)
        Boxes(1).Enabled = (Define.OperatePower = 1 Or Define.OperatePower = 3)
        Boxes(2).Enabled = (Define.OperatePower = 1)
    End Sub

    Private Sub OK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OK.Click
        ' No check is made on length, content or confirmation; whatever each box holds replaces
        ' the stored value. Only Define.OperatePW changes here.
        Define.OperatePW(0, 0) = Boxes(0).Text
        Define.OperatePW(0, 1) = Boxes(1).Text
        Define.OperatePW(1, 0) = Boxes(2).Text
        DialogResult = DialogResult.OK
        Close()
    End Sub
End Class
