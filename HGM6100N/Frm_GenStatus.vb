''' <summary>
''' Live status: the alarm state and the words the polling loop reads from
''' address 0 (RealTimeData, by the Monitor names), refreshed once a second, and the module's remote-control keys
''' (Mod_Enum_6100N.Fun_05: RemoteControl holds the coil number plus one).
''' </summary>
Public Class Frm_GenStatus
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents Panel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer

    Public Sub New()
        Label1 = New Label With {.Dock = DockStyle.Top, .Height = 24}
        Panel1 = New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 34}
        ListView1 = New ListView With {.Dock = DockStyle.Fill, .View = View.Details, .FullRowSelect = True}
        ListView1.Columns.Add("", 200)
        ListView1.Columns.Add("", 100)
        For Each Fun As Fun_05 In [Enum].GetValues(GetType(Fun_05))
            Dim Btn As New Button With {.Text = Fun.ToString, .Tag = Fun}
            AddHandler Btn.Click, AddressOf RemoteButton_Click
            Panel1.Controls.Add(Btn)
        Next
        Me.Controls.Add(ListView1)
        Me.Controls.Add(Panel1)
        Me.Controls.Add(Label1)
        Timer1 = New Timer With {.Interval = 1000}
        Me.ClientSize = New Size(640, 480)
    End Sub

    Private Sub Frm_GenStatus_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        For i As Integer = 0 To RealTimeData.Length - 1
            ListView1.Items.Add(CStr(i) & " " & [Enum].GetName(GetType(Monitor), i)).SubItems.Add("")
        Next
        ' Live reading is switched on while the page is open, as on the siblings' status pages.
        ComCmd.ReadMonitorData = True
        Timer1.Enabled = True
        Timer1_Tick(Nothing, Nothing)
    End Sub

    Private Sub Frm_GenStatus_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Timer1.Enabled = False
        ComCmd.ReadMonitorData = False
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Label1.Text = ContrMonitorName & "  " & AlarmType.ToString & IIf(Com_Err, "  COM Err", "")
        For i As Integer = 0 To RealTimeData.Length - 1
            ListView1.Items(i).SubItems(1).Text = RealTimeData(i)
        Next
    End Sub

    Private Sub RemoteButton_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ComCmd.RemoteControl = CByte(CType(sender, Button).Tag) + 1
    End Sub
End Class
