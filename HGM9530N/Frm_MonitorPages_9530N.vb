' Monitor pages of the HGM9530N/HMB9700 tree:
' the monitor words the polling loop reads into RealTimeData (WorkMain_9530N ReadMonitorData), as
' register and value, refreshed once a second while the page is open.

''' <summary>
''' Lists RealTimeData(First) .. RealTimeData(First + Count - 1), registers Addr_Monitor + index.
''' While open it asks the loop for the monitor data (ComCmd.ReadMonitorData, as Frm_Control does).
''' </summary>
Public Class Frm_RealTimeList
    Inherits System.Windows.Forms.Form

    Protected First As Integer
    Protected Count As Integer
    Friend WithEvents DataGridView1 As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .RowHeadersVisible = False}
    Friend WithEvents Timer1 As New Timer With {.Interval = 1000}

    Public Sub New()
        Me.New(0, RealTimeData.Length)
    End Sub

    Public Sub New(ByVal First As Integer, ByVal Count As Integer)
        Me.First = First
        Me.Count = Count
        Me.ClientSize = New Size(420, 480)
        DataGridView1.Columns.Add("Register", "Register")
        DataGridView1.Columns.Add("Value", "Value")
        Me.Controls.Add(DataGridView1)
    End Sub

    Protected Overridable Sub StartReading(ByVal Reading As Boolean)
        ComCmd.ReadMonitorData = Reading
    End Sub

    Private Sub Frm_RealTimeList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DataGridView1.RowCount = Count
        For i As Integer = 0 To Count - 1
            DataGridView1.Item(0, i).Value = Addr_Monitor + First + i
        Next
        ShowValues()
        StartReading(True)
        Timer1.Enabled = True
    End Sub

    Private Sub Frm_RealTimeList_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        Timer1.Enabled = False
        StartReading(False)
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ShowValues()
    End Sub

    Private Sub ShowValues()
        For i As Integer = 0 To Count - 1
            DataGridView1.Item(1, i).Value = RealTimeData(First + i)
        Next
    End Sub
End Class

''' <summary>Data display 1: the first half of the monitor words.</summary>
Public Class Frm_Monitor1
    Inherits Frm_RealTimeList
    Public Sub New()
        MyBase.New(0, 192)
    End Sub
End Class

''' <summary>Data display 2: the second half of the monitor words.</summary>
Public Class Frm_Monitor2
    Inherits Frm_RealTimeList
    Public Sub New()
        MyBase.New(192, RealTimeData.Length - 192)
    End Sub
End Class

''' <summary>
''' Expansion AIN24 monitor: the monitor words, read while the loop also refreshes both AIN24
''' blocks (ComCmd_Loc.ReadAIN24Config, as Frm_AIN8_Monitor does for AIN8).
''' </summary>
Public Class Frm_AIN24_Monitor
    Inherits Frm_RealTimeList
    Public Sub New()
        MyBase.New(0, RealTimeData.Length)
    End Sub

    Protected Overrides Sub StartReading(ByVal Reading As Boolean)
        ComCmd_Loc.ReadAIN24Config = Reading
    End Sub
End Class
