''' <summary>
''' Accumulation page ("TimeAdjust": run time and start count): shows the live
''' words Monitor.油机运行累计小时高位 .. 累计开机次数低位 and writes new values through the polling
''' loop's calibration write (JZDataBuf, first register in the low word of ComCmd.WriteJZData), as
''' the sibling HGM7200N Frm_TimeAdjust does.
''' </summary>
Public Class Frm_TimeAdjust
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Label1 shows hours:minutes:seconds and Label2 shows the start count. Timer1 refreshes both
    ''' once a second.
    ''' </summary>
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents RuntimeSet_Command As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer

    ''' <summary>
    ''' Builds the controls in code: NumericUpDown1 to 4 hold hours, minutes, seconds and starts.
    ''' The 99999999 maximum on hours and starts equals the largest high-word times 10000 plus
    ''' low-word value when each word carries 0 to 9999.
    ''' </summary>
    Public Sub New()
        Label1 = New Label With {.Location = New Point(12, 12), .AutoSize = True}
        Label2 = New Label With {.Location = New Point(12, 40), .AutoSize = True}
        NumericUpDown1 = New NumericUpDown With {.Location = New Point(12, 70), .Maximum = 99999999, .Width = 100}
        NumericUpDown2 = New NumericUpDown With {.Location = New Point(120, 70), .Maximum = 59, .Width = 50}
        NumericUpDown3 = New NumericUpDown With {.Location = New Point(178, 70), .Maximum = 59, .Width = 50}
        NumericUpDown4 = New NumericUpDown With {.Location = New Point(236, 70), .Maximum = 99999999, .Width = 100}
        RuntimeSet_Command = New Button With {.Location = New Point(344, 68), .AutoSize = True}
        Me.Controls.AddRange(New Control() {Label1, Label2, NumericUpDown1, NumericUpDown2, NumericUpDown3, NumericUpDown4, RuntimeSet_Command})
        ' Timer1 is a component, not a control, so it is not added to Controls. It starts only in
        ' Load.
        Timer1 = New Timer With {.Interval = 1000}
        Me.ClientSize = New Size(640, 200)
    End Sub

    Private Sub Frm_TimeAdjust_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Language = _Language.Chinese Then
            RuntimeSet_Command.Text = "设置"
        ElseIf Language = _Language.Chinese_Fantizi Then
            RuntimeSet_Command.Text = "設置"
        Else
            RuntimeSet_Command.Text = "Set"
        End If
        ComCmd.ReadMonitorData = True
        Timer1.Enabled = True
        ' Calling the tick handler once fills the labels at once, instead of after the first 1000
        ' ms interval.
        Timer1_Tick(Nothing, Nothing)
        ' The boxes start from the module's values (hours, minutes, seconds, starts).
        NumericUpDown1.Value = RealTimeData(Monitor.油机运行累计小时高位) * 10000 + RealTimeData(Monitor.油机运行累计小时低位)
        ' A NumericUpDown throws when Value exceeds Maximum, so minutes and seconds are capped at
        ' 59 before they are assigned.
        NumericUpDown2.Value = Math.Min(RealTimeData(Monitor.油机运行累计分钟), 59)
        NumericUpDown3.Value = Math.Min(RealTimeData(Monitor.油机运行累计秒种), 59)
        NumericUpDown4.Value = RealTimeData(Monitor.累计开机次数高位) * 10000 + RealTimeData(Monitor.累计开机次数低位)
    End Sub

    Private Sub Frm_TimeAdjust_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Timer1.Enabled = False
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The same words and layout as the status page (Label91/Label92 there): high word x 10000.
        Label1.Text = RealTimeData(Monitor.油机运行累计小时高位) * 10000 + RealTimeData(Monitor.油机运行累计小时低位) & ":" & RealTimeData(Monitor.油机运行累计分钟) & ":" & RealTimeData(Monitor.油机运行累计秒种)
        ' The sum is worked out before the string conversion. For example, words 1 and 2345 show
        ' as 12345.
        Label2.Text = RealTimeData(Monitor.累计开机次数高位) * 10000 + RealTimeData(Monitor.累计开机次数低位)
    End Sub

    Private Sub RuntimeSet_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RuntimeSet_Command.Click
        ' A nonzero WriteJZData marks a write still pending.
        If ComCmd.WriteJZData > 0 Then Exit Sub
        ' The six words are split the same way the display joins them. For example, 123456 hours
        ' becomes 12 and 3456, and 42 starts becomes 0 and 42.
        ReDim JZDataBuf(5)
        JZDataBuf(0) = NumericUpDown1.Value \ 10000
        JZDataBuf(1) = NumericUpDown1.Value Mod 10000
        JZDataBuf(2) = NumericUpDown2.Value
        JZDataBuf(3) = NumericUpDown3.Value
        JZDataBuf(4) = NumericUpDown4.Value \ 10000
        JZDataBuf(5) = NumericUpDown4.Value Mod 10000
        ' Setting WriteJZData is the last step, after the buffer is full. Its high 16 bits carry
        ' ModAddr and its low 16 bits carry the register of the hours high word.
        ComCmd.WriteJZData = (CUInt(ModAddr) << 16) + Monitor.油机运行累计小时高位
    End Sub
End Class
