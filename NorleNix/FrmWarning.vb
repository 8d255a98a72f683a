Imports System.Windows.Forms

''' <summary>
''' The confirmation shown before a configuration is written to the controller: OK goes on, Cancel
''' stops. Models derive their own with their own text.
''' </summary>
Public Class FrmWarning
    Inherits Form

    Public WithEvents Label1 As New Label
    Public WithEvents BtnOK As New Button
    Public WithEvents BtnCancel As New Button

    Public Sub New()
        Text = "Warning"
        ClientSize = New Size(320, 120)
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        MaximizeBox = False : MinimizeBox = False
        Label1.SetBounds(12, 12, 296, 60)
        BtnOK.SetBounds(152, 84, 75, 26) : BtnOK.Text = "OK" : BtnOK.DialogResult = DialogResult.OK
        BtnCancel.SetBounds(233, 84, 75, 26) : BtnCancel.Text = "Cancel" : BtnCancel.DialogResult = DialogResult.Cancel
        Controls.AddRange(New Control() {Label1, BtnOK, BtnCancel})
        AcceptButton = BtnOK : CancelButton = BtnCancel
    End Sub

    ''' <summary>Its text in the program's language (FPC2000 ParaSet's 确认将配置写入模块_非专业人员请勿操作); a model's own form sets its own after this.</summary>
    Private Sub FrmWarning_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Label1.Text = Choose(Common.Language + 1, "确认将配置写入模块?非专业人员请勿操作!", "Are you sure to write the configuration in the module? " & vbCrLf & "Please don't operate if you are unprofessional!", "確認將配置寫入模塊?非專業人員請勿操作!")
    End Sub
End Class
