''' <summary>
''' Calibration: the 22 words from Addr_Adjust_1084 that the polling loop reads
''' while ComCmd.ReadJZData is set (JZSJData); Write sends the chosen word through the loop's
''' calibration write (JZDataBuf, base register in ComCmd.WriteJZData; password checked there).
''' </summary>
Public Class Frm_Calibrate
    Inherits System.Windows.Forms.Form

    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer

    ''' <summary>
    ''' Controls are built in code here. ListView1 is added before Panel1, so the Fill list takes
    ''' only the space left below the Top panel instead of lying under it.
    ''' </summary>
    Public Sub New()
        ListView1 = New ListView With {.Dock = DockStyle.Fill, .View = View.Details, .FullRowSelect = True, .MultiSelect = False, .HideSelection = False}
        ListView1.Columns.Add("Addr", 80)
        ListView1.Columns.Add("Value", 100)
        Dim Panel1 As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 34}
        NumericUpDown1 = New NumericUpDown With {.Minimum = 0, .Maximum = 65535}
        ' English gets "Write", Chinese gets simplified text, and any other language falls through
        ' to the traditional caption.
        Button1 = New Button With {.Text = IIf(Language = _Language.English, "Write", IIf(Language = _Language.Chinese, "写入", "寫入"))}
        Panel1.Controls.Add(NumericUpDown1)
        Panel1.Controls.Add(Button1)
        Me.Controls.Add(ListView1)
        Me.Controls.Add(Panel1)
        Timer1 = New Timer With {.Interval = 1000}
        Me.ClientSize = New Size(640, 480)
    End Sub

    Private Sub Frm_Calibrate_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        For i As Integer = 0 To JZSJData.Length - 1
            ' Row i shows register Addr_Adjust_1084 + i, so a row index equals its JZSJData index;
            ' the tick, selection and write handlers all rely on this.
            ListView1.Items.Add(CStr(Addr_Adjust_1084 + i)).SubItems.Add("")
        Next
        ComCmd.ReadMonitorData = True
        ComCmd.ReadJZData = True
        Timer1.Enabled = True
        ' Called once directly so the values appear at once, not after the first one-second tick.
        Timer1_Tick(Nothing, Nothing)
    End Sub

    Private Sub Frm_Calibrate_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Timer1.Enabled = False
        ComCmd.ReadMonitorData = False
        ComCmd.ReadJZData = False
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        For i As Integer = 0 To JZSJData.Length - 1
            ' Only the value column is refreshed; the address column stays as Load wrote it.
            ListView1.Items(i).SubItems(1).Text = JZSJData(i)
        Next
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        If ListView1.SelectedIndices.Count = 0 Then Exit Sub
        NumericUpDown1.Value = JZSJData(ListView1.SelectedIndices(0))
    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        If ListView1.SelectedIndices.Count = 0 Then Exit Sub
        JZDataBuf = New Long() {CLng(NumericUpDown1.Value)}
        ' The value goes into JZDataBuf before the register is set. For example, row 3 targets
        ' Addr_Adjust_1084 + 3.
        ComCmd.WriteJZData = Addr_Adjust_1084 + ListView1.SelectedIndices(0)
    End Sub
End Class
