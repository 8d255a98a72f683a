' 数据校准 and the HGM9560 model, as their callers use them (WorkMain steps
' 10/11, FrmMain.Menus, Common.SetCurrentControl).

''' <summary>
''' 数据校准: the factory calibration data of the controller. Opening the page and 读取 ask WorkMain
''' (step 10) to read the 57 values from CompanyJZAddr into JZSJData, shown once they have arrived;
''' RadioButton1/RadioButton2 show the control type (JZSJData(0) = 1 / 0). Write queues in JZDataBuf
''' the values changed since that read (65535 for the others) for step 11, which asks for the
''' password and writes them to the controller; the page then reads them back, so the next Write compares with what the controller holds.
''' </summary>
Public Class Frm_Calibrate_VoltCurrent
    Inherits System.Windows.Forms.Form
    Friend WithEvents RadioButton1 As New RadioButton
    Friend WithEvents RadioButton2 As New RadioButton
    Friend WithEvents Button1 As New Button
    Friend WithEvents Button2 As New Button
    Friend WithEvents DataGridView1 As New DataGridView
    Friend WithEvents TmrDisplay As New Timer
    Private Shown() As UInt16   'the read shown in the grid

    Public Sub New()
        RadioButton1.Name = "RadioButton1" : RadioButton1.Text = "1" : RadioButton1.Location = New Point(10, 8) : RadioButton1.Size = New Size(60, 20)
        RadioButton2.Name = "RadioButton2" : RadioButton2.Text = "0" : RadioButton2.Location = New Point(80, 8) : RadioButton2.Size = New Size(60, 20)
        Button1.Name = "Button1" : Button1.Location = New Point(160, 4) : Button1.Size = New Size(90, 24)
        Button2.Name = "Button2" : Button2.Location = New Point(260, 4) : Button2.Size = New Size(90, 24)
        DataGridView1.Name = "DataGridView1"
        DataGridView1.Location = New Point(10, 36)
        DataGridView1.Size = New Size(420, 500)
        DataGridView1.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left
        DataGridView1.AllowUserToAddRows = False
        DataGridView1.RowHeadersVisible = False
        DataGridView1.Columns.Add("No", "No.")
        DataGridView1.Columns.Add("Value", "Value")
        DataGridView1.Columns(0).ReadOnly = True
        Controls.AddRange(New Control() {RadioButton1, RadioButton2, Button1, Button2, DataGridView1})
        ClientSize = New Size(450, 550)
        TmrDisplay.Interval = 500
    End Sub

    Private Sub Frm_Calibrate_VoltCurrent_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        If InitValue(1) = 0 Then
            Button1.Text = "读取" : Button2.Text = "写入"
        ElseIf InitValue(1) = 2 Then
            Button1.Text = "讀取" : Button2.Text = "寫入"
        Else
            Button1.Text = "Read" : Button2.Text = "Write"
        End If
        DataGridView1.Rows.Clear()
        For i As Integer = 0 To 56
            DataGridView1.Rows.Add(i, "")
        Next
        Button1_Click(Nothing, Nothing)
    End Sub

    Private Sub Frm_Calibrate_VoltCurrent_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        TmrDisplay.Enabled = False
        ComCmd.ReadJZData = False
    End Sub

    '显示读到的校准数据: once, when step 10 has put a new read in JZSJData
    Private Sub TmrDisplay_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles TmrDisplay.Tick
        If JZSJData Is Nothing OrElse JZSJData Is Shown Then Exit Sub
        TmrDisplay.Enabled = False
        ComCmd.ReadJZData = False
        Shown = JZSJData
        DataGridView1.EndEdit()
        For i As Integer = 0 To Math.Min(56, Shown.Length - 1)
            DataGridView1.Rows(i).Cells(1).Value = Shown(i)
        Next
    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        If Shown Is Nothing Then Shown = JZSJData
        ComCmd.ReadJZData = True
        TmrDisplay.Enabled = True
    End Sub

    Private Sub RadioButton1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RadioButton1.Click, RadioButton2.Click
        ' A choice being made is not reverted by the next read (WorkMain step 10).
        ControlTypeFlag = True
    End Sub

    '写入: only the values changed since the read shown are sent; blank and unchanged ones are not (65535)
    Private Sub Button2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button2.Click
        ReDim JZDataBuf(56)
        For i As Integer = 0 To 56
            Dim v As Object = DataGridView1.Rows(i).Cells(1).Value
            If v Is Nothing OrElse CStr(v).Trim = "" OrElse (Shown IsNot Nothing AndAlso Val(CStr(v)) = Shown(i)) Then
                JZDataBuf(i) = 65535
            Else
                JZDataBuf(i) = CUInt(Val(CStr(v))) And &HFFFFUI
            End If
        Next
        If RadioButton1.Checked AndAlso (Shown Is Nothing OrElse Shown(0) <> 1) Then
            JZDataBuf(0) = 1
        ElseIf RadioButton2.Checked AndAlso (Shown Is Nothing OrElse Shown(0) <> 0) Then
            JZDataBuf(0) = 0
        End If
        ComCmd.WriteJZData = (CUInt(ModAddr) << 16) + CompanyJZAddr
        Button1_Click(Nothing, Nothing)   'then read: the values the controller holds after the write (step 11 runs before step 10) are the next baseline
    End Sub
End Class

'数据校准(HGM9120)
Public Class Frm_Calibrate_VoltCurrent_9120
    Inherits Frm_Calibrate_VoltCurrent
End Class

''' <summary>
''' HGM9560: the tables of the HGM95XX family it belongs to (SetCurrentControl, SetMonitoringControl);
''' it prints its configuration like its sibling bus controller HGM9580 (FrmMain.Menus Print).
''' </summary>
Public Class HGM9560
    Inherits HGM95XX
    Public Sub New(ByVal strName As String)
        MyBase.New(strName)
    End Sub
    Public Shared Sub PrintConfig()
        HGM9580.PrintConfig()
    End Sub
End Class
