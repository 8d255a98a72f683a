''' <summary>
''' The sensor curve dialog that the 400N sensor pages open. It
''' takes its inputs from CurveDefine and edits the eight points of that sensor's curve in
''' BigConfig_1101: X (stored ×10) at base+0..7 and Y at base+8..15, with base 5 temperature, 21
''' pressure, 37 level and 53 flexible sensor (as the pages' curve import writes them). Points are
''' editable for the user-defined curves (CurveDefine.Curve_User); OK writes them back.
''' </summary>
Public Class Frm_curve
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Index i of both arrays is curve point i, so XNums(i) and YNums(i) always move together when
    ''' the points are loaded, drawn and saved.
    ''' </summary>
    Private XNums(7) As NumericUpDown
    Private YNums(7) As NumericUpDown
    Private PanelCurve As Panel
    Private WithEvents ButtonOK As Button
    Private WithEvents ButtonCancel As Button

    ''' <summary>
    ''' Controls are built in code here. The button captions are left for Load, because they depend
    ''' on Language. Column i sits at 50 + i * 62, which puts point 7 at x = 484.
    ''' </summary>
    Sub New()
        Me.ClientSize = New Size(560, 420)
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.StartPosition = FormStartPosition.CenterParent
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        PanelCurve = New Panel With {.Location = New Point(10, 10), .Size = New Size(540, 250), .BackColor = Color.White, .BorderStyle = BorderStyle.FixedSingle}
        AddHandler PanelCurve.Paint, AddressOf PanelCurve_Paint
        Me.Controls.Add(PanelCurve)
        Dim lx As New Label With {.Text = "X", .Location = New Point(10, 274), .Size = New Size(40, 20)}
        Dim ly As New Label With {.Text = "Y", .Location = New Point(10, 304), .Size = New Size(40, 20)}
        Me.Controls.Add(lx)
        Me.Controls.Add(ly)
        For i As Integer = 0 To 7
            ' One decimal place with a maximum of 6553.5 means the ×10 write-back on OK reaches at
            ' most 65535, which still fits CUShort.
            XNums(i) = New NumericUpDown With {.Location = New Point(50 + i * 62, 270), .Size = New Size(58, 21), .DecimalPlaces = 1, .Maximum = 6553.5D, .Minimum = 0}
            YNums(i) = New NumericUpDown With {.Location = New Point(50 + i * 62, 300), .Size = New Size(58, 21), .Maximum = 65535, .Minimum = 0}
            AddHandler XNums(i).ValueChanged, AddressOf Num_ValueChanged
            AddHandler YNums(i).ValueChanged, AddressOf Num_ValueChanged
            Me.Controls.Add(XNums(i))
            Me.Controls.Add(YNums(i))
        Next
        ButtonOK = New Button With {.Location = New Point(370, 380), .Size = New Size(80, 26)}
        ButtonCancel = New Button With {.Location = New Point(460, 380), .Size = New Size(80, 26)}
        Me.Controls.Add(ButtonOK)
        Me.Controls.Add(ButtonCancel)
    End Sub

    ''' <summary>First entry of the curve's X points in BigConfig_1101.</summary>
    Private Function CurveBase() As Integer
        ' Any sensor type other than the first three falls to Case Else, so it edits the last
        ' block.
        Dim t As _Sensor_Type = CurveDefine.Sensor_Type
        Select Case t
            Case _Sensor_Type.温度 : Return Config_1101.水温第1个点X
            Case _Sensor_Type.油压 : Return Config_1101.油压第1个点X
            Case _Sensor_Type.液位 : Return Config_1101.液位第1个点X
            Case Else : Return Config_1101.可编程传感器第1个点X
        End Select
    End Function

    Private Sub Frm_curve_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = CurveDefine.Curve_Caption & " - " & CurveDefine.Curve_Name
        If Language = _Language.中文 Then
            ButtonOK.Text = "确定" : ButtonCancel.Text = "取消"
        ElseIf Language = _Language.繁體中文 Then
            ButtonOK.Text = "確定" : ButtonCancel.Text = "取消"
        Else
            ButtonOK.Text = "OK" : ButtonCancel.Text = "Cancel"
        End If
        Dim b As Integer = CurveBase()
        For i As Integer = 0 To 7
            ' Assigning a Value outside Minimum..Maximum throws, so X is clamped. A stored 1200
            ' shows as 120.0, and anything above 65535 shows as 6553.5. Each assignment also
            ' raises ValueChanged, which repaints the panel.
            XNums(i).Value = Math.Min(BigConfig_1101.ConfigList(b + i).IndataValue / 10D, XNums(i).Maximum)
            YNums(i).Value = BigConfig_1101.ConfigList(b + 8 + i).IndataValue
            ' Fixed curves are shown read-only. With OK disabled as well, only Cancel or closing
            ' the window can end the dialog, and the table is left unchanged.
            XNums(i).Enabled = CurveDefine.Curve_User
            YNums(i).Enabled = CurveDefine.Curve_User
        Next
        ButtonOK.Enabled = CurveDefine.Curve_User
    End Sub

    ''' <summary>
    ''' Any change to a point repaints the preview.
    ''' </summary>
    Private Sub Num_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        PanelCurve.Invalidate()
    End Sub

    Private Sub PanelCurve_Paint(ByVal sender As Object, ByVal e As PaintEventArgs)
        ' Both maxima start at 1 so the divisions below never divide by zero when every point is
        ' 0. Otherwise the curve is scaled to its largest X and Y.
        Dim maxX As Decimal = 1, maxY As Decimal = 1
        For i As Integer = 0 To 7
            maxX = Math.Max(maxX, XNums(i).Value)
            maxY = Math.Max(maxY, YNums(i).Value)
        Next
        ' This leaves a 10-pixel margin on every side.
        Dim w As Single = PanelCurve.ClientSize.Width - 20, h As Single = PanelCurve.ClientSize.Height - 20
        Dim pts(7) As PointF
        For i As Integer = 0 To 7
            ' Screen Y grows downward, so Y is flipped. Y = maxY lands at the top (10) and Y = 0
            ' at the bottom (10 + h). For example, with maxX 100, an X of 50 lands at 10 + 0.5 *
            ' w.
            pts(i) = New PointF(10 + CSng(XNums(i).Value / maxX) * w, 10 + h - CSng(YNums(i).Value / maxY) * h)
        Next
        ' The points are joined in index order, not sorted by X, so an out-of-order point draws a
        ' backward segment.
        e.Graphics.DrawLines(Pens.Blue, pts)
        For Each p As PointF In pts
            e.Graphics.FillEllipse(Brushes.Red, p.X - 3, p.Y - 3, 6, 6)
        Next
    End Sub

    Private Sub ButtonOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        Dim b As Integer = CurveBase()
        For i As Integer = 0 To 7
            ' X is stored ×10, so 12.5 becomes 125. With one decimal place the product is always a
            ' whole number.
            BigConfig_1101.ConfigList(b + i).IndataValue = CUShort(XNums(i).Value * 10)
            BigConfig_1101.ConfigList(b + 8 + i).IndataValue = CUShort(YNums(i).Value)
        Next
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' The table is never written here, so any edits made in the spin boxes are discarded.
    ''' </summary>
    Private Sub ButtonCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

End Class
