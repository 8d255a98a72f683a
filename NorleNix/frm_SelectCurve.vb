Imports System.Windows.Forms
''' <summary>
''' The sensor-curve dialog the sensor pages open (Common.FrmSelectCurve.ShowDialog): eight points,
''' resistance X and value Y, are entered in the grid; OK copies them into Common.selectCurve, which
''' the page then writes into its configuration.
''' </summary>
Public Class frm_SelectCurve
    Inherits Form

    Public Class Curve
        Public PointXY(7) As Point
    End Class

    Friend WithEvents DataGridView1 As New DataGridView
    Friend WithEvents BtnOK As New Button
    Friend WithEvents BtnCancel As New Button

    Public Sub New()
        Text = "Curve"
        ClientSize = New Size(260, 300)
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        DataGridView1.SetBounds(8, 8, 244, 248)
        DataGridView1.AllowUserToAddRows = False
        DataGridView1.Columns.Add("X", "X")
        DataGridView1.Columns.Add("Y", "Y")
        DataGridView1.Rows.Add(8)
        BtnOK.SetBounds(96, 264, 75, 26) : BtnOK.Text = "OK" : BtnOK.DialogResult = DialogResult.OK
        BtnCancel.SetBounds(177, 264, 75, 26) : BtnCancel.Text = "Cancel" : BtnCancel.DialogResult = DialogResult.Cancel
        Controls.AddRange(New Control() {DataGridView1, BtnOK, BtnCancel})
        AcceptButton = BtnOK : CancelButton = BtnCancel
    End Sub

    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles BtnOK.Click
        For i As Integer = 0 To 7
            Common.selectCurve.PointXY(i) = New Point(Val(DataGridView1(0, i).Value), Val(DataGridView1(1, i).Value))
        Next
    End Sub
End Class
