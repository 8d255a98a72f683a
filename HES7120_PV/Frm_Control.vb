Imports NorleNix.Common

''' <summary>
''' Remote control, as on the sibling models' control page: each button queues
''' one remote command (ComCmd.RemoteControl, coil number + 1), which WorkMain_HES7120_PV sends
''' on its next pass. Start 1, Stop 2, Auto 4, Manual 5, Close 6, Open 7, as on the sibling page.
''' </summary>
Public Class Frm_Control
    Inherits System.Windows.Forms.Form

    Friend WithEvents FlowLayoutPanel1 As New System.Windows.Forms.FlowLayoutPanel
    Private ReadOnly Commands() As Byte = {1, 2, 4, 5, 6, 7}
    Private ReadOnly Text_C() As String = {"开机", "停机", "自动", "手动", "合闸", "分闸"}
    Private ReadOnly Text_TW() As String = {"開機", "停機", "自動", "手動", "合閘", "分閘"}
    Private ReadOnly Text_E() As String = {"Start", "Stop", "Auto", "Manual", "Close", "Open"}

    Public Sub New()
        FlowLayoutPanel1.Dock = DockStyle.Fill
        Controls.Add(FlowLayoutPanel1)
        ClientSize = New Size(760, 560)
        For i As Integer = 0 To Commands.Length - 1
            Dim b As New System.Windows.Forms.Button
            b.Name = "Button" & (i + 1)
            b.Size = New Size(100, 40)
            b.Tag = Commands(i)
            b.Text = GetLanString(i, Text_C, Text_TW, Text_E)
            AddHandler b.Click, AddressOf Button_Click
            FlowLayoutPanel1.Controls.Add(b)
        Next
    End Sub

    Private Sub Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ComCmd.RemoteControl = CType(sender, System.Windows.Forms.Button).Tag
    End Sub
End Class
