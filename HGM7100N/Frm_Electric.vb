Imports NorleNix.Common

''' <summary>
''' Electricity display: the mains, generator, current and power registers of the live data
''' (RealTimeData, filled by the polling loop while ReadMonitorData is set), named as in
''' Mod_Enum_7100N.Monitor and refreshed every half second.
''' </summary>
Public Class Frm_Electric
    Inherits System.Windows.Forms.Form

    Friend WithEvents ListView1 As New System.Windows.Forms.ListView
    Friend WithEvents Timer1 As New System.Windows.Forms.Timer

    Public Sub New()
        ListView1.Dock = DockStyle.Fill
        ListView1.View = View.Details
        ListView1.FullRowSelect = True
        ListView1.Columns.Add("", 200)
        ListView1.Columns.Add("", 120)
        Controls.Add(ListView1)
        ClientSize = New Size(760, 560)
        Timer1.Interval = 500
    End Sub

    Private Sub Frm_Electric_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        For i As Integer = Mod_Enum_7100N.Monitor.市电UAB To Mod_Enum_7100N.Monitor.历史功率高
            Dim n As String = [Enum].GetName(GetType(Mod_Enum_7100N.Monitor), i)
            If n Is Nothing OrElse n.StartsWith("保留") Then Continue For
            ListView1.Items.Add(New ListViewItem(New String() {n, ""}) With {.Tag = i})
        Next
        ComCmd.ReadMonitorData = True
        Timer1.Enabled = True
    End Sub

    Private Sub Frm_Electric_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Timer1.Enabled = False
        ComCmd.ReadMonitorData = False
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        For Each item As ListViewItem In ListView1.Items
            item.SubItems(1).Text = RealTimeData(CInt(item.Tag)).ToString
        Next
    End Sub
End Class
