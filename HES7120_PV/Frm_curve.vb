''' <summary>
''' Curve editor: the eight X/Y points that the caller names in CurveDefine (CurBigConfig, with X
''' values from Curve_Pro_BaseX and Y values from Curve_Pro_BaseY), edited in a grid, drawn as a line
''' and written back to that block when the dialog closes.
''' </summary>
Public Class Frm_curve
    Inherits System.Windows.Forms.Form

    Friend WithEvents DataGridView1 As New System.Windows.Forms.DataGridView
    Friend WithEvents PictureBox1 As New System.Windows.Forms.PictureBox

    ''' <summary>
    ''' The grid is added to Controls after the picture box, so it docks first and takes the left
    ''' 260 pixels, and the picture fills the rest. With user-added rows turned off, the grid keeps
    ''' exactly the eight rows that Load creates.
    ''' </summary>
    Public Sub New()
        DataGridView1.Dock = DockStyle.Left
        DataGridView1.Width = 260
        DataGridView1.AllowUserToAddRows = False
        DataGridView1.Columns.Add("X", "X")
        DataGridView1.Columns.Add("Y", "Y")
        PictureBox1.Dock = DockStyle.Fill
        PictureBox1.BackColor = Color.White
        Controls.Add(PictureBox1)
        Controls.Add(DataGridView1)
        ClientSize = New Size(640, 300)
        StartPosition = FormStartPosition.CenterParent
    End Sub

    Private Sub Frm_curve_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Text = CurveDefine.Curve_Caption
        ' Row k shows the X value at Curve_Pro_BaseX + k and the Y value at Curve_Pro_BaseY + k.
        For k As Integer = 0 To 7
            DataGridView1.Rows.Add(CurveDefine.CurBigConfig.ConfigList(CurveDefine.Curve_Pro_BaseX + k).IndataValue, CurveDefine.CurBigConfig.ConfigList(CurveDefine.Curve_Pro_BaseY + k).IndataValue)
        Next
    End Sub

    Private Sub Frm_curve_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ' This runs on every close, so edits are always written back. Val turns an empty or
        ' non-numeric cell into 0.
        For k As Integer = 0 To 7
            CurveDefine.CurBigConfig.ConfigList(CurveDefine.Curve_Pro_BaseX + k).IndataValue = Val(DataGridView1(0, k).Value)
            CurveDefine.CurBigConfig.ConfigList(CurveDefine.Curve_Pro_BaseY + k).IndataValue = Val(DataGridView1(1, k).Value)
        Next
    End Sub

    Private Sub DataGridView1_CellEndEdit(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DataGridView1.CellEndEdit
        PictureBox1.Invalidate()
    End Sub

    Private Sub PictureBox1_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles PictureBox1.Paint
        ' Paint can run before Load has added the rows, so nothing is drawn until all eight exist.
        If DataGridView1.Rows.Count < 8 Then Exit Sub
        Dim pts(7) As PointF
        ' Both maxima start at 1, so the scaling below never divides by zero.
        Dim maxX As Single = 1, maxY As Single = 1
        For k As Integer = 0 To 7
            pts(k) = New PointF(Val(DataGridView1(0, k).Value), Val(DataGridView1(1, k).Value))
            maxX = Math.Max(maxX, pts(k).X) : maxY = Math.Max(maxY, pts(k).Y)
        Next
        Dim w As Single = PictureBox1.Width - 20, h As Single = PictureBox1.Height - 20
        For k As Integer = 0 To 7
            ' The Y axis is flipped so that larger Y values plot higher. For example, with w = 360
            ' and maxX = 50, X = 25 maps to 10 + 180 = 190.
            pts(k) = New PointF(10 + pts(k).X / maxX * w, 10 + h - pts(k).Y / maxY * h)
        Next
        e.Graphics.DrawLines(Pens.Blue, pts)
    End Sub
End Class
