''' <summary>
''' The sensor curve dialog that the three sensor pages open (FPC1000M_D's
''' and HGM9X00's are bound to their own tables and chart control): the eight
''' points of the curve CurveDefine names, from table 1106 (16 words per sensor, X values first),
''' drawn as a line; a user-defined curve can be edited and OK stores it back.
''' </summary>
Public Class Frm_curve
    Inherits System.Windows.Forms.Form

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents OK As System.Windows.Forms.Button
    Friend WithEvents Cancel As System.Windows.Forms.Button
    ''' <summary>
    ''' Each curve point has one X box and one Y box, eight points in all. Index i of both arrays is
    ''' the same point.
    ''' </summary>
    Private ReadOnly XNums(7) As NumericUpDown, YNums(7) As NumericUpDown

    ''' <summary>
    ''' Each box accepts 0 to 65535. Every change in any box rebuilds and redraws the curve through
    ''' Point_ValueChanged.
    ''' </summary>
    Public Sub New()
        For i As Integer = 0 To 7
            XNums(i) = New NumericUpDown With {.Location = New Point(12, 12 + i * 28), .Width = 80, .Maximum = 65535}
            YNums(i) = New NumericUpDown With {.Location = New Point(100, 12 + i * 28), .Width = 80, .Maximum = 65535}
            AddHandler XNums(i).ValueChanged, AddressOf Point_ValueChanged
            AddHandler YNums(i).ValueChanged, AddressOf Point_ValueChanged
            Me.Controls.Add(XNums(i))
            Me.Controls.Add(YNums(i))
        Next
        Panel1 = New Panel With {.Location = New Point(200, 12), .Size = New Size(300, 220), .BorderStyle = BorderStyle.FixedSingle, .BackColor = Color.White}
        OK = New Button With {.Location = New Point(320, 245), .Text = "OK"}
        Cancel = New Button With {.Location = New Point(410, 245), .Text = "Cancel"}
        Me.Controls.AddRange(New Control() {Panel1, OK, Cancel})
        Me.AcceptButton = OK
        Me.CancelButton = Cancel
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ClientSize = New Size(512, 280)
    End Sub

    ''' <summary>First entry of the chosen sensor's curve in table 1106.</summary>
    Private ReadOnly Property Offset As Integer
        Get
            ' For example, a Curve_Type value of 1 gives 16, so X is read from entries 16 to 23
            ' and Y from entries 24 to 31.
            Return CInt(CurveDefine.Curve_Type) * 16
        End Get
    End Property

    Private Sub Frm_curve_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Text = CurveDefine.Curve_Caption & " - " & CurveDefine.Curve_Name
        ' Points gets its eight slots before the boxes are filled, so each Value change during the
        ' loop already rebuilds and redraws the curve.
        ReDim DisCurve.Points(7)
        For i As Integer = 0 To 7
            XNums(i).Value = BigConfig_1106.ConfigList(Offset + i).IndataValue
            YNums(i).Value = BigConfig_1106.ConfigList(Offset + 8 + i).IndataValue
            ' Only the user-defined curve is edited here.
            XNums(i).Enabled = CurveDefine.Curve_User
            YNums(i).Enabled = CurveDefine.Curve_User
        Next
        OK.Enabled = CurveDefine.Curve_User
    End Sub

    Private Sub Point_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' Until Points holds an array there is nowhere to store the points, so changes are
        ' ignored.
        If DisCurve.Points Is Nothing Then Exit Sub
        For i As Integer = 0 To 7
            DisCurve.Points(i) = New Point(XNums(i).Value, YNums(i).Value)
        Next
        Panel1.Invalidate()
    End Sub

    Private Sub Panel1_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles Panel1.Paint
        If DisCurve.Points Is Nothing Then Exit Sub
        ' The largest X and the largest Y set the full width and height. The floor of 1 avoids a
        ' division by zero when all points are 0.
        Dim Xmax As Integer = Math.Max(1, DisCurve.Points.Max(Function(p) p.X))
        Dim Ymax As Integer = Math.Max(1, DisCurve.Points.Max(Function(p) p.Y))
        Dim w As Integer = Panel1.ClientSize.Width - 10, h As Integer = Panel1.ClientSize.Height - 10
        ' Scales each point into the panel with a 5-pixel margin and flips Y so larger values sit
        ' higher. For example, with w = 290 and Xmax = 1000, X = 500 maps to 5 + 145 = 150.
        Dim Pts() As Point = DisCurve.Points.Select(Function(p) New Point(5 + p.X * w \ Xmax, 5 + h - p.Y * h \ Ymax)).ToArray
        e.Graphics.DrawLines(Pens.Blue, Pts)
    End Sub

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        ' Writes to the same entries Load read from. This runs only for a user-defined curve,
        ' since OK is disabled otherwise.
        For i As Integer = 0 To 7
            BigConfig_1106.ConfigList(Offset + i).IndataValue = XNums(i).Value
            BigConfig_1106.ConfigList(Offset + 8 + i).IndataValue = YNums(i).Value
        Next
        ' Setting DialogResult closes the modal dialog and makes ShowDialog return OK.
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        ' Nothing is written on Cancel, so the table keeps its values even if the boxes and Points
        ' have changed.
        Me.DialogResult = DialogResult.Cancel
    End Sub
End Class
