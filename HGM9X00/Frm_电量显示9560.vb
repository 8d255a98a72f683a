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

    ' The page refreshes from the live block (RealTimeData, read by WorkMain step 2 while connected)
    ' as its siblings Frm_面板9560/Frm_面板9580 do: timer on while the page is open.
    Private Sub Frm_电量显示9560_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TmrDisplay.Enabled = True
        TmrDisplay_Tick(Nothing, Nothing)
    End Sub

    Private Sub Frm_电量显示9560_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        TmrDisplay.Enabled = False
    End Sub

    ''' <summary>
    ''' Shows the live quantities. The indices are those of the built-in family's live block (the same
    ''' words Frm_实时1 reads at 94.., 142.., 164.., 178..): 8..10 mains UL-L, 11..13 UL-N, 14..16 phase,
    ''' 17 frequency (0.01 Hz); 28..37 the same for the bus; 48..50 currents L1..L3 (0.1 A); 56..79 active,
    ''' reactive and apparent power L1, L2, L3, total (32 bits, low word first, 0.1); 80..83 power factor
    ''' L1, L2, L3, average (0.01). The value labels follow their sibling layouts (label32..41 and
    ''' Label75/77/88 as in HES7120-PV's and FPC1000's electricity pages, Label27..73 as FPC1000's second
    ''' set); Label147..Label179 take the 16 power words in order. The other value labels have no known
    ''' quantity and are left as they are.
    ''' </summary>
    Private Sub TmrDisplay_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TmrDisplay.Tick
        Dim volts() As Label = {label35, label36, label37, label32, label33, label34, label38, label39, label40}
        Dim busVolts() As Label = {Label48, Label59, Label61, Label27, Label29, Label30, Label63, Label65, Label71}
        Dim amps() As Label = {Label75, Label77, Label88}
        Dim powers() As Label = {Label147, Label149, Label151, Label153, Label155, Label158, Label160, Label162, Label164, Label167, Label169, Label171}
        Dim pfs() As Label = {Label173, Label175, Label177, Label179}
        Dim i As Integer
        If NorleNix.Common.ComData_Err Or NorleNix.Common.Com_Err Then
            For Each l As Label In volts.Concat(busVolts).Concat(amps).Concat(powers).Concat(pfs)
                l.Text = "- - -"
            Next
            label41.Text = "- - -"
            Label73.Text = "- - -"
            Exit Sub
        End If
        For i = 0 To 8
            volts(i).Text = CStr(Common.Cint16(RealTimeData(8 + i)))
            busVolts(i).Text = CStr(Common.Cint16(RealTimeData(28 + i)))
        Next
        label41.Text = Format(RealTimeData(17) / 100, "0.00")
        Label73.Text = Format(RealTimeData(37) / 100, "0.00")
        For i = 0 To 2
            amps(i).Text = Format(RealTimeData(48 + i) / 10, "0.0")
        Next
        For i = 0 To 11
            powers(i).Text = Format(Common.CU16toInt32(RealTimeData(57 + 2 * i), RealTimeData(56 + 2 * i)) / 10, "0.0")
        Next
        For i = 0 To 3
            pfs(i).Text = Format(Common.Cint16(RealTimeData(80 + i)) / 100, "0.00")
        Next
    End Sub

    ' GBPaint draws these group boxes' frames and titles.
    Private Sub GroupBox_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles GroupBox2.Paint, GroupBox3.Paint
        GBPaint(CType(sender, GroupBox), e)
    End Sub

End Class
