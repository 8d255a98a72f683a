''' <summary>
''' Calibration: the 22 words from Addr_Adjust_1084 that the polling loop reads
''' while ComCmd.ReadJZData is set (JZSJData); Write sends the chosen word through the loop's
''' calibration write (JZDataBuf, base register in ComCmd.WriteJZData; password checked there).
''' Over the cloud link the loop serves no calibration, so, as the sibling HGM7200N Frm_TimeAdjust does,
''' Write goes through Cloud_RWData_6100N.Write_JZData and Read through Cloud_ReadMonitorData.
''' </summary>
Public Class Frm_Calibrate
    Inherits System.Windows.Forms.Form

    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox

    Public Sub New()
        ListView1 = New ListView With {.Dock = DockStyle.Fill, .View = View.Details, .FullRowSelect = True, .MultiSelect = False, .HideSelection = False}
        ListView1.Columns.Add("Addr", 80)
        ListView1.Columns.Add("Value", 100)
        Dim Panel1 As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 34}
        NumericUpDown1 = New NumericUpDown With {.Minimum = 0, .Maximum = 65535}
        Button1 = New Button With {.Text = IIf(Language = _Language.English, "Write", IIf(Language = _Language.Chinese, "写入", "寫入"))}
        Button2 = New Button With {.Text = IIf(Language = _Language.English, "Read", IIf(Language = _Language.Chinese, "读取", "讀取")), .Visible = False}
        PictureBox1 = New PictureBox With {.Size = New Size(24, 24), .Visible = False}
        Panel1.Controls.Add(NumericUpDown1)
        Panel1.Controls.Add(Button1)
        Panel1.Controls.Add(Button2)
        Panel1.Controls.Add(PictureBox1)
        Me.Controls.Add(ListView1)
        Me.Controls.Add(Panel1)
        Timer1 = New Timer With {.Interval = 1000}
        Me.ClientSize = New Size(640, 480)
    End Sub

    ''' <summary>
    ''' One row is added per JZSJData word (22 of them), labelled with its register,
    ''' Addr_Adjust_1084 + i, so row i always stands for JZSJData(i); Timer1_Tick, the selection
    ''' handler and Button1_Click all rely on that mapping.
    ''' </summary>
    Private Sub Frm_Calibrate_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        For i As Integer = 0 To JZSJData.Length - 1
            ListView1.Items.Add(CStr(Addr_Adjust_1084 + i)).SubItems.Add("")
        Next
        ' The cloud module gets this hidden picture box as its loading indicator; Button2_Click
        ' shows it before a cloud read.
        Cloud_RWData_6100N.Cloud_Load_Pic = Me.PictureBox1
        If ComStyle = CommForm.ucCloud Then Button2.Visible = True
        ' Both read flags stay set while the page is open, and FormClosed clears them again.
        ComCmd.ReadMonitorData = True
        ComCmd.ReadJZData = True
        Timer1.Enabled = True
        ' An immediate tick fills the list at once rather than after the first one-second
        ' interval.
        Timer1_Tick(Nothing, Nothing)
    End Sub

    Private Sub Frm_Calibrate_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Timer1.Enabled = False
        ComCmd.ReadMonitorData = False
        ComCmd.ReadJZData = False
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        For i As Integer = 0 To JZSJData.Length - 1
            ' Each UShort is shown as its decimal text, read fresh from the shared array on every
            ' tick.
            ListView1.Items(i).SubItems(1).Text = JZSJData(i)
        Next
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        ' The event also fires when the selection is cleared, so an empty selection is ignored.
        If ListView1.SelectedIndices.Count = 0 Then Exit Sub
        ' Any UShort lies within the 0 to 65535 range of NumericUpDown1, so this assignment cannot
        ' fall outside it.
        NumericUpDown1.Value = JZSJData(ListView1.SelectedIndices(0))
    End Sub

    ''' <summary>
    ''' Nothing is written while no row is selected or a cloud read is running. The value goes into
    ''' JZDataBuf and the register into WriteJZData; for example, row 3 targets Addr_Adjust_1084 +
    ''' 3. Over the cloud link the write is then started here directly.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        If ListView1.SelectedIndices.Count = 0 Then Exit Sub
        If Cloud_RWData_6100N.Cloud_ReadMonitorData_Flag Then Exit Sub
        JZDataBuf = New Long() {CLng(NumericUpDown1.Value)}
        ComCmd.WriteJZData = Addr_Adjust_1084 + ListView1.SelectedIndices(0)
        If ComStyle = CommForm.ucCloud Then
            Cloud_RWData_6100N.Write_JZData()
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If Cloud_RWData_6100N.Cloud_ReadMonitorData_Flag Then Exit Sub
        ' A nonzero WriteJZData counts as a pending write, so a read is refused until it returns
        ' to zero.
        If ComCmd.WriteJZData > 0 Then Exit Sub
        Me.PictureBox1.Visible = True
        ' The flag is set before the read starts, so further Read or Write clicks are refused
        ' while it runs.
        Cloud_RWData_6100N.Cloud_ReadMonitorData_Flag = True
        Cloud_RWData_6100N.Cloud_ReadMonitorData(True)
    End Sub
End Class
