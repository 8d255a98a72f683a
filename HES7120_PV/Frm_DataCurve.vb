''' <summary>
''' Alarm-data curve: Frm_Data hands its samples over in Tag as Double(series, sample), one series
''' per column of its grid (names as in enum_MoreEventRecord_Small); the chosen series is drawn.
''' </summary>
Public Class Frm_DataCurve
    Inherits System.Windows.Forms.Form

    Friend WithEvents ListBox1 As New System.Windows.Forms.ListBox
    Friend WithEvents PictureBox1 As New System.Windows.Forms.PictureBox

    Public Sub New()
        ListBox1.Dock = DockStyle.Left
        ListBox1.Width = 160
        PictureBox1.Dock = DockStyle.Fill
        PictureBox1.BackColor = Color.White
        Controls.Add(PictureBox1)
        Controls.Add(ListBox1)
        ClientSize = New Size(760, 400)
        StartPosition = FormStartPosition.CenterParent
    End Sub

    Private Sub Frm_DataCurve_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Tag carries the (series, sample) array; without it the list stays empty and Paint draws
        ' nothing.
        Dim pts(,) As Double = Tag
        If pts Is Nothing Then Exit Sub
        For s As Integer = 0 To pts.GetLength(0) - 1
            ListBox1.Items.Add(CType(s, enum_MoreEventRecord_Small).ToString)
        Next
        ' Selecting the first series raises SelectedIndexChanged, which triggers the first paint.
        ListBox1.SelectedIndex = 0
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        PictureBox1.Invalidate()
    End Sub

    Private Sub PictureBox1_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles PictureBox1.Paint
        Dim pts(,) As Double = Tag
        ' At least two samples are needed, since the x step divides by n - 1.
        If pts Is Nothing OrElse ListBox1.SelectedIndex < 0 OrElse pts.GetLength(1) < 2 Then Exit Sub
        Dim s As Integer = ListBox1.SelectedIndex, n As Integer = pts.GetLength(1)
        Dim minY As Double = pts(s, 0), maxY As Double = pts(s, 0)
        For k As Integer = 0 To n - 1
            minY = Math.Min(minY, pts(s, k)) : maxY = Math.Max(maxY, pts(s, k))
        Next
        ' A flat series would divide by zero below, so widening the range by 1 draws it along the
        ' bottom edge instead.
        If maxY = minY Then maxY = minY + 1
        Dim w As Single = PictureBox1.Width - 20, h As Single = PictureBox1.Height - 20
        Dim line(n - 1) As PointF
        For k As Integer = 0 To n - 1
            ' Y is inverted because screen y grows downward, so maxY maps to 10 and minY to 10 +
            ' h. For example, with n = 5 and w = 600, samples sit 150 pixels apart.
            line(k) = New PointF(10 + k * w / (n - 1), CSng(10 + h - (pts(s, k) - minY) / (maxY - minY) * h))
        Next
        e.Graphics.DrawLines(Pens.Blue, line)
        ' The top-left label shows the plotted range as max / min.
        e.Graphics.DrawString(Format(maxY, "0.##") & " / " & Format(minY, "0.##"), Font, Brushes.Black, 10, 0)
    End Sub
End Class
