' Shows and sets a controller's clock, run time, run count and three accumulated energy values. A
' timer repaints the labels from the shared RealTimeData register array on each tick. While
' ComData_Err or Com_Err is raised, it blanks them and disables the set buttons instead. Each set
' button fills JZDataBuf with register values and then assigns a start address to
' ComCmd.WriteJZData, so the buffer is complete before that assignment. Loading starts the timer,
' and closing stops it and clears ComCmd.ReadJZData.
Imports NorleNix.Common

Public Class Frm_Calibrate_DateTime

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Either error flag replaces every value with placeholders and disables all eight set
        ' buttons, so no write can be issued while the link reports an error.
        If ComData_Err = True Or Com_Err = True Then
            Date_Label.Text = "XX-XX-XX"
            Time_Label.Text = "XX:XX:XX"
            _Run_Label_0.Text = "XX:XX:XX"
            _Run_Label_1.Text = "---"
            _Run_Label_2.Text = "---"

            Label6.Text = "---"
            Label4.Text = "---"

            TimeSet_Command.Enabled = False
            PCTime_Command.Enabled = False
            RuntimeSet_Command.Enabled = False
            RunNumSet_Command.Enabled = False
            RunEnergySet_Command.Enabled = False
            Button3.Enabled = False
            Button2.Enabled = False
            Button1.Enabled = False
            Label16.Text = "---"
            Label10.Text = "---"
            Label14.Text = "---"
            Label15.Text = "---"
            Label7.Text = "---"
            Label13.Text = "---"
        Else
            Dim Temp_str As String
            ' Register 178 holds a two-digit year, 179 the month and 180 the day; for example 24,
            ' 5, 7 gives 2024-05-07. Register 181, which the time buttons write as day of week, is
            ' not shown.
            Temp_str = Microsoft.VisualBasic.Right(Format$(RealTimeData(178), "00"), 2)
            Temp_str = Temp_str & "-" + Microsoft.VisualBasic.Right(Format$(RealTimeData(179), "00"), 2)
            Temp_str = Temp_str & "-" + Format$(RealTimeData(180), "00")
            Date_Label.Text = "20" + Temp_str

            Temp_str = Format$(RealTimeData(182), "00")
            Temp_str = Temp_str & ":" + Format$(RealTimeData(183), "00")
            Temp_str = Temp_str & ":" + Format$(RealTimeData(184), "00")
            Time_Label.Text = Temp_str

            ' Hours use "#0" rather than "00", so they are not padded and may run past two digits,
            ' matching the 0 to 65535 range RuntimeSet writes.
            Temp_str = Format$(RealTimeData(152), "#0")
            Temp_str = Temp_str & ":" + Format$(RealTimeData(153), "00")
            Temp_str = Temp_str & ":" + Format$(RealTimeData(154), "00")
            _Run_Label_0.Text = Temp_str

            _Run_Label_1.Text = RealTimeData(155)

            ' Each energy value spans two registers with the high word at the odd index; for
            ' example 157=1 and 156=34464 gives 65536+34464=100000, shown as 10000.0 after
            ' dividing by 10.
            _Run_Label_2.Text = Format$(((CUInt(RealTimeData(157)) << 16) + RealTimeData(156)) / 10, "0.0")
            Label6.Text = Format$(((CUInt(RealTimeData(159)) << 16) + RealTimeData(158)) / 10, "0.0")
            Label4.Text = Format$(((CUInt(RealTimeData(161)) << 16) + RealTimeData(160)) / 10, "0.0")

            TimeSet_Command.Enabled = True
            PCTime_Command.Enabled = True
            RuntimeSet_Command.Enabled = True
            RunNumSet_Command.Enabled = True
            RunEnergySet_Command.Enabled = True
            Button3.Enabled = True
            Button2.Enabled = True
            Button1.Enabled = True

            ' Registers 223 to 234 are shown only when register 170 is above 9500 or equals one of
            ' the two listed values; otherwise the group is hidden and its labels keep their last
            ' text.
            If RealTimeData(170) > 9500 Or RealTimeData(170) = 9311 Or RealTimeData(170) = 9321 Then
                GroupBox6.Visible = True
                Label16.Text = RealTimeData(223) & ":" & RealTimeData(224) & ":" & RealTimeData(225)
                Label10.Text = RealTimeData(226)
                Label14.Text = Format$(((CUInt(RealTimeData(228)) << 16) + RealTimeData(227)) / 10, "0.0") + "kWh"
                Label15.Text = RealTimeData(229) & ":" & RealTimeData(230) & ":" & RealTimeData(231)
                Label7.Text = RealTimeData(232)
                Label13.Text = Format$(((CUInt(RealTimeData(234)) << 16) + RealTimeData(233)) / 10, "0.0") + "kWh"
            Else
                GroupBox6.Visible = False
            End If
        End If

    End Sub

    Private Sub Frm_Calibrate_DateTime_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Timer1.Enabled = False
        ComCmd.ReadJZData = False
    End Sub

    Private Sub Frm_Calibrate_DateTime_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadData()
    End Sub

    Private Sub LoadData()
        DateTimePicker1.Value = Now
        DateTimePicker2.Value = Now

        Timer1.Enabled = True
        ' Two model strings in InitValue(0) hide Groupbox3: the first moves Groupbox4 up into its
        ' place, and the second hides Groupbox4 as well.
        If InitValue(0) = "HGM9560" Then
            Groupbox3.Visible = False
            Groupbox4.Top = Groupbox3.Top
        End If
        If InitValue(0) = "HGM9580" Then
            Groupbox3.Visible = False
            Groupbox4.Visible = False
        End If
    End Sub

    Private Sub TimeSet_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimeSet_Command.Click
        ' Seven registers from 178: the two-digit year (2024 gives "24", then 24), month, day, day
        ' of week (Sunday is 0), then hour, minute and second from the second picker. The address
        ' carries ModAddr in its upper 16 bits.
        ReDim JZDataBuf(6)
        JZDataBuf(0) = Val(DateTimePicker1.Value.Year.ToString.Substring(2)) 'Year
        JZDataBuf(1) = DateTimePicker1.Value.Month
        JZDataBuf(2) = DateTimePicker1.Value.Day
        JZDataBuf(3) = DateTimePicker1.Value.DayOfWeek
        JZDataBuf(4) = DateTimePicker2.Value.Hour
        JZDataBuf(5) = DateTimePicker2.Value.Minute
        JZDataBuf(6) = DateTimePicker2.Value.Second
        ComCmd.WriteJZData = (CUInt(ModAddr) << 16) + JianKongAddr + 178
    End Sub

    Private Sub PCTime_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PCTime_Command.Click
        ' Same layout as TimeSet_Command_Click, filled from the PC clock instead of the pickers.
        ReDim JZDataBuf(6)
        JZDataBuf(0) = Val(Now.Year.ToString.Substring(2))   'Year
        JZDataBuf(1) = Now.Month
        JZDataBuf(2) = Now.Day
        JZDataBuf(3) = Now.DayOfWeek
        JZDataBuf(4) = Now.Hour
        JZDataBuf(5) = Now.Minute
        JZDataBuf(6) = Now.Second
        ComCmd.WriteJZData = (CUInt(ModAddr) << 16) + JianKongAddr + 178
    End Sub

    Private Sub RuntimeSet_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RuntimeSet_Command.Click
        ReDim JZDataBuf(2)
        ' Hours wrap at 65536 and minutes at 60, and seconds are reset to 0; these go to registers
        ' 152 to 154, which the timer shows as run time.
        JZDataBuf(0) = NumericUpDown5.Value Mod 65536
        JZDataBuf(1) = NumericUpDown6.Value Mod 60
        JZDataBuf(2) = 0
        ComCmd.WriteJZData = 152 + JianKongAddr
    End Sub

    Private Sub RunNumSet_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RunNumSet_Command.Click
        ReDim JZDataBuf(0)
        ' One register, 155; the count wraps at 65536.
        JZDataBuf(0) = NumericUpDown1.Value Mod 65536
        ComCmd.WriteJZData = 155 + JianKongAddr
    End Sub

    Private Sub RunEnergySet_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RunEnergySet_Command.Click
        ReDim JZDataBuf(1)
        ' The value times ten is split into a low word then a high word, mirroring how the timer
        ' reads it; for example 12345.6 gives 123456, low 57920 and high 1, written to 156 and
        ' 157.
        JZDataBuf(0) = NumericUpDown2.Value * 10 And 65535
        JZDataBuf(1) = NumericUpDown2.Value * 10 >> 16
        ComCmd.WriteJZData = 156 + JianKongAddr
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ReDim JZDataBuf(1)
        ' Same split as RunEnergySet, written to registers 158 and 159.
        JZDataBuf(0) = NumericUpDown3.Value * 10 And 65535
        JZDataBuf(1) = NumericUpDown3.Value * 10 >> 16
        ComCmd.WriteJZData = 158 + JianKongAddr
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ReDim JZDataBuf(1)
        ' Same split, written to registers 160 and 161.
        JZDataBuf(0) = NumericUpDown4.Value * 10 And 65535
        JZDataBuf(1) = NumericUpDown4.Value * 10 >> 16
        ComCmd.WriteJZData = 160 + JianKongAddr
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Writes zeros to the twelve registers 223 to 234, clearing every value shown in
        ' GroupBox6.
        ReDim JZDataBuf(11)
        For i As Integer = 0 To 11
            JZDataBuf(i) = 0
        Next
        ComCmd.WriteJZData = 223 + JianKongAddr
    End Sub

End Class
