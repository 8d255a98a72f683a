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
End Class
