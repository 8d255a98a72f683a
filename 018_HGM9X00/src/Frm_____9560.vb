Option Strict Off
Option Explicit On

Partial Public Class Frm_电量显示9560
    Inherits System.Windows.Forms.Form

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox

    Private Sub GBPaint(ByVal gb As GroupBox, ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim Graphic As Graphics = e.Graphics
        ' Clearing first means this frame and title replace the default group box drawing.
        Graphic.Clear(gb.BackColor)
        Graphic.DrawString(gb.Text, gb.Font, Brushes.Blue, 10, 1)
        Graphic.DrawLine(Pens.Olive, 1, 7, 8, 7) '左边一部分
        ' Only values 0, 1 and 2 draw the top line right of the title; any other value leaves that
        ' gap open. The line starts at 50 plus a per-character width, e.g. a 6-character title on
        ' GroupBox1 with 0 starts at 50 + 6*7 = 92.
        If InitValue(1) = 0 Then
            Select Case gb.Name
                Case "GroupBox3", "GroupBox4", "GroupBox5"
                    Graphic.DrawLine(Pens.Olive, 50 + Len(gb.Text) * 4, 7, gb.Width - 2, 7)
                Case "GroupBox6", "GroupBox1", "GroupBox9", "GroupBox7", "GroupBox8"
                    Graphic.DrawLine(Pens.Olive, 50 + Len(gb.Text) * 7, 7, gb.Width - 2, 7)
            End Select
        End If
        If InitValue(1) = 2 Then
            Select Case gb.Name
                Case "GroupBox3", "GroupBox4", "GroupBox5"
                    Graphic.DrawLine(Pens.Olive, 50 + Len(gb.Text) * 4, 7, gb.Width - 2, 7)
                Case "GroupBox6", "GroupBox1", "GroupBox9", "GroupBox7", "GroupBox8"
                    Graphic.DrawLine(Pens.Olive, 50 + Len(gb.Text) * 7, 7, gb.Width - 2, 7)
            End Select
        End If
        If InitValue(1) = 1 Then
            Select Case gb.Name
                Case "GroupBox3", "GroupBox4", "GroupBox5"
                    Graphic.DrawLine(Pens.Olive, 50 + Len(gb.Text) * 4, 7, gb.Width - 2, 7)
                Case "GroupBox6", "GroupBox1", "GroupBox9", "GroupBox7", "GroupBox8"
                    Graphic.DrawLine(Pens.Olive, 50 + Len(gb.Text) * 6, 7, gb.Width - 2, 7)
            End Select
        End If

        Graphic.DrawLine(Pens.Olive, 1, 7, 1, gb.Height - 2)        '左边一部分
        Graphic.DrawLine(Pens.Olive, gb.Width - 2, 7, gb.Width - 2, gb.Height - 2)

        Graphic.DrawLine(Pens.Olive, 1, gb.Height - 2, gb.Width - 2, gb.Height - 2)


        Graphic = Nothing
    End Sub


    '窗体改变时的坐标变化
    Private Sub Frm_实时_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        If Not (Me.Width > Panel1.Width) Then
            ' When the form is not wider than the panel, it is pinned 10 pixels from the left.
            Panel1.Left = (10)
        Else
            ' Centres the panel, e.g. form 1000 wide and panel 800 gives Left 100; the division
            ' gives a Double, rounded to Integer.
            Panel1.Left = (0 + (Me.Width - Panel1.Width) / 2)
        End If
    End Sub

    ' GBPaint draws these group boxes' frames and titles.
    Private Sub GroupBox_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles GroupBox2.Paint, GroupBox3.Paint
        GBPaint(CType(sender, GroupBox), e)
    End Sub

End Class
