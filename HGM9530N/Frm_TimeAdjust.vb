' Displays a connected module's clock, accumulated run time, start count and energy totals, plus
' the same kinds of totals for the user counters A and B, and lets the operator write a new value
' to any of them. Load sets the captions for the current language, sets the shared ReadJZData flag
' (FormClosed clears it) and starts Timer1, whose ticks copy entries of the shared RealTimeData
' array into labels. Each Set handler fills the shared JZDataBuf with register words and then puts
' a target address into the shared WriteJZData. The RealTimeData index a label reads equals the
' offset past Addr_Monitor that the matching handler writes to.
Imports NorleNix.Common
Imports NorleNix.Common.ComCmd
Imports NorleNix.SharedFun

Public Class Frm_TimeAdjust

    ''' <summary>
    ''' Undoes the True that Load puts into ReadJZData when this form closes.
    ''' </summary>
    Private Sub Frm_TimeAdjust_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ReadJZData = False
    End Sub

    Private Sub Frm_TimeAdjust_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Linguister()
        ' ReadJZData is set before Timer1 starts, so it is already True when the first tick reads
        ' RealTimeData.
        ReadJZData = True
        Timer1.Enabled = True
        ' Both pickers start at the current moment, so pressing TimeSet_Command without editing
        ' sends the PC's date and time as they were when the form opened.
        DateTimePicker1.Value = Now()
        DateTimePicker2.Value = Now()
    End Sub

    ''' <summary>
    ''' Sets every caption from the shared Language setting; the three branches set the same
    ''' controls, so a control added to the form needs a caption in each branch.
    ''' </summary>
    Sub Linguister()
        If Language = _Language.Language_Chinese Then
            Groupbox2.Text = ("日期/时间")
            _Frame2_88.Text = ("设置模块日期/时间")
            _Label68_0.Text = ("日期")
            _Label68_1.Text = ("时间")
            TimeSet_Command.Text = ("设置")
            PCTime_Command.Text = ("与电脑时间同步")
            _Frame2_90.Text = ("当前模块")
            _Label68_2.Text = ("模块日期(yyyy-mm-dd)")
            _Label68_4.Text = ("模块时间(hh:mm:ss)")
            Groupbox3.Text = ("累计运行")
            GroupBox1.Text = ("时间")
            Label1.Text = ("小时")
            Label2.Text = ("分钟")
            RuntimeSet_Command.Text = ("设置")
            Label8.Text = ("开机次数")
            RunNumSet_Command.Text = ("设置")
            _Frame2_94.Text = ("当前模块")
            _Label66_7.Text = ("累计运行时间")
            _Label66_8.Text = ("累计开机次数")
            Groupbox4.Text = ("累计电能")
            Label9.Text = ("有功电能")
            RunEnergySet_Command.Text = ("设置")
            GroupBox5.Text = ("当前模块")
            _Label66_10.Text = ("有功电能")
            Button2.Text = ("设置")
            Button3.Text = ("设置")
            Label11.Text = ("无功电能")
            Label4.Text = ("无功电能")
            Label10.Text = ("视在电能")
            Label6.Text = ("视在电能")

            GroupBox7.Text = ("用户累计A")
            GroupBox9.Text = ("时间")
            Label18.Text = ("小时")
            Label19.Text = ("分钟")
            Button8.Text = ("设置")
            Label17.Text = ("开机次数")
            Button7.Text = ("设置")
            Label20.Text = ("有功电能")
            Button9.Text = ("设置")

            Label22.Text = ("累计运行时间")
            Label21.Text = ("累计开机次数")
            Label23.Text = ("有功电能")

            GroupBox6.Text = ("用户累计B")
            GroupBox11.Text = ("时间")
            Label32.Text = ("小时")
            Label33.Text = ("分钟")
            Button10.Text = ("设置")
            Label25.Text = ("开机次数")
            Button5.Text = ("设置")
            Label24.Text = ("有功电能")
            Button4.Text = ("设置")

            Label28.Text = ("累计运行时间")
            Label29.Text = ("累计开机次数")
            Label30.Text = ("有功电能")
        ElseIf Language = _Language.Language_Taiwan Then
            Groupbox2.Text = ("日期/時間")
            _Frame2_88.Text = ("設置模塊日期/時間")
            _Label68_0.Text = ("日期")
            _Label68_1.Text = ("時間")
            TimeSet_Command.Text = ("設置")
            PCTime_Command.Text = ("與電腦時間同步")
            _Frame2_90.Text = ("當前模塊")
            _Label68_2.Text = ("模塊日期(yyyy-mm-dd)")
            _Label68_4.Text = ("模塊時間(hh:mm:ss)")
            Groupbox3.Text = ("累計運行")
            GroupBox1.Text = ("時間")
            Label1.Text = ("小時")
            Label2.Text = ("分鐘")
            RuntimeSet_Command.Text = ("設置")
            Label8.Text = ("開機次數")
            RunNumSet_Command.Text = ("設置")
            _Frame2_94.Text = ("當前模塊")
            _Label66_7.Text = ("累計運行時間")
            _Label66_8.Text = ("累計開機次數")
            Groupbox4.Text = ("累計電能")
            Label9.Text = ("有功電能")
            RunEnergySet_Command.Text = ("設置")
            GroupBox5.Text = ("當前模塊")
            _Label66_10.Text = ("有功電能")
            Button2.Text = ("設置")
            Button3.Text = ("設置")
            Label11.Text = ("無功電能")
            Label4.Text = ("無功電能")
            Label10.Text = ("視在電能")
            Label6.Text = ("視在電能")

            GroupBox7.Text = ("用戶累計A")
            GroupBox9.Text = ("時間")
            Label18.Text = ("小時")
            Label19.Text = ("分鐘")
            Button8.Text = ("設置")
            Label17.Text = ("開機次數")
            Button7.Text = ("設置")
            Label20.Text = ("有功電能")
            Button9.Text = ("設置")

            Label22.Text = ("累計運行時間")
            Label21.Text = ("累計開機次數")
            Label23.Text = ("有功電能")

            GroupBox6.Text = ("用戶累計B")
            GroupBox11.Text = ("時間")
            Label32.Text = ("小時")
            Label33.Text = ("分鐘")
            Button10.Text = ("設置")
            Label25.Text = ("開機次數")
            Button5.Text = ("設置")
            Label24.Text = ("有功電能")
            Button4.Text = ("設置")

            Label28.Text = ("累計運行時間")
            Label29.Text = ("累計開機次數")
            Label30.Text = ("有功電能")
        Else
            Groupbox2.Text = ("Date/Time")
            _Frame2_88.Text = ("Set Value")
            _Label68_0.Text = ("Date")
            _Label68_1.Text = ("Time")
            TimeSet_Command.Text = ("Set")
            PCTime_Command.Text = ("Use PC Time")
            _Frame2_90.Text = ("Current Module")
            _Label68_2.Text = ("Date(yyyy-mm-dd)")
            _Label68_4.Text = ("Time(hh:mm:ss)")
            Groupbox3.Text = ("Engine Run")
            GroupBox1.Text = ("Time")
            Label1.Text = ("hours")
            Label2.Text = ("mins")
            RuntimeSet_Command.Text = ("Set")
            Label8.Text = ("Start Times")
            RunNumSet_Command.Text = ("Set")
            _Frame2_94.Text = ("Current Module")
            _Label66_7.Text = ("Total Run Time")
            _Label66_8.Text = ("Total Start Times")
            Groupbox4.Text = ("Total Energy")
            Label9.Text = ("kWh")
            RunEnergySet_Command.Text = ("Set")
            GroupBox5.Text = ("Current Module")
            _Label66_10.Text = ("kWh")
            Button2.Text = ("Set")
            Button3.Text = ("Set")
            Label11.Text = ("kvarh")
            Label4.Text = ("kvarh")
            Label10.Text = ("kVAh")
            Label6.Text = ("kVAh")

            GroupBox7.Text = ("Total A")
            GroupBox9.Text = ("Time")
            Label18.Text = ("hours")
            Label19.Text = ("mins")
            Button8.Text = ("Set")
            Label17.Text = ("Start Times")
            Button7.Text = ("Set")
            Label20.Text = ("kWh")
            Button9.Text = ("Set")

            Label22.Text = ("Total Run Time")
            Label21.Text = ("Total Start Times")
            Label23.Text = ("kWh")

            GroupBox6.Text = ("Total B")
            GroupBox11.Text = ("Time")
            Label32.Text = ("hours")
            Label33.Text = ("mins")
            Button10.Text = ("Set")
            Label25.Text = ("Start Times")
            Button5.Text = ("Set")
            Label24.Text = ("kWh")
            Button4.Text = ("Set")

            Label28.Text = ("Total Run Time")
            Label29.Text = ("Total Start Times")
            Label30.Text = ("kWh")
        End If
    End Sub

    ''' <summary>
    ''' Runs on every Timer1 tick and only formats values already in RealTimeData; it sends nothing
    ''' to the module itself.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' While the communication error flag is set, every reading label is overwritten with a
        ' placeholder so that values from before the error are not left on screen.
        If ComData_Err Then
            Date_Label.Text = "XXXX-XX-XX"
            Time_Label.Text = "XX:XX:XX"
            _Run_Label_0.Text = "XX:XX:XX"
            _Run_Label_1.Text = "---"
            _Run_Label_2.Text = "---"
            _Run_Label_3.Text = "---"
            _Run_Label_4.Text = "---"
            Label16.Text = "XX:XX:XX"
            Label3.Text = "---"
            Label14.Text = "---"
            Label15.Text = "XX:XX:XX"
            Label7.Text = "---"
            Label13.Text = "---"
        Else
            ' Each date part keeps only its last two characters, padded to two digits, e.g.
            ' entries 24, 3, 7 and weekday 4 give "2024-03-07(4)". An empty entry gives Val 0 and
            ' shows as "00". The weekday is appended as stored.
            Date_Label.Text = ("20") & Format(Val(Strings.Right(RealTimeData(176), 2)), "00") & _
                       ("-") & Format(Val(Strings.Right(RealTimeData(177), 2)), "00") & _
                       ("-") & Format(Val(Strings.Right(RealTimeData(178), 2)), "00") & _
                         "(" & RealTimeData(179) & ")"

            ' Hours, minutes and seconds use the same last-two-characters and "00" padding as the
            ' date, so 9, 5, 0 shows as "09:05:00".
            Time_Label.Text = Format(Val(Strings.Right(RealTimeData(180), 2)), "00") & _
                       (":") & Format(Val(Strings.Right(RealTimeData(181), 2)), "00") & _
                       (":") & Format(Val(Strings.Right(RealTimeData(182), 2)), "00")

            ' Run-time parts are joined without padding, so entries 12, 5 and 0 show as "12:5:0".
            _Run_Label_0.Text = RealTimeData(150) & (":") & RealTimeData(151) & (":") & RealTimeData(152)
            _Run_Label_1.Text = RealTimeData(153)
            ' Each energy total spans two entries, and the higher index is passed first. The Set
            ' handlers store the low 16 bits at the lower index. The combined count is in tenths,
            ' so 12345 shows as "1234.5".
            _Run_Label_2.Text = Format(CU16toInt32(RealTimeData(155), RealTimeData(154), False) / 10, "0.0")
            _Run_Label_3.Text = Format(CU16toInt32(RealTimeData(157), RealTimeData(156), False) / 10, "0.0")
            _Run_Label_4.Text = Format(CU16toInt32(RealTimeData(159), RealTimeData(158), False) / 10, "0.0")

            ' User total A occupies entries 221–226: hours, minutes and seconds, then the start
            ' count, then energy words with the low word at 225.
            Label16.Text = RealTimeData(221) & (":") & RealTimeData(222) & (":") & RealTimeData(223)
            Label3.Text = RealTimeData(224)
            Label14.Text = Format(CU16toInt32(RealTimeData(226), RealTimeData(225), False) / 10, "0.0")

            ' User total B uses the same layout six entries later, at 227–232.
            Label15.Text = RealTimeData(227) & (":") & RealTimeData(228) & (":") & RealTimeData(229)
            Label7.Text = RealTimeData(230)
            Label13.Text = Format(CU16toInt32(RealTimeData(232), RealTimeData(231), False) / 10, "0.0")

        End If
    End Sub

    ''' <summary>
    ''' Sends the date from DateTimePicker1 and the time from DateTimePicker2 as seven words,
    ''' starting at offset 176.
    ''' </summary>
    Private Sub TimeSet_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimeSet_Command.Click
        ' While WriteJZData is still above zero, a write is pending, and the click is dropped
        ' rather than overwriting JZDataBuf.
        If WriteJZData > 0 Then Exit Sub
        JZDataBuf = New Int64((7) - 1) {}
        ' Only the last two year digits are sent, e.g. 2024 gives "24" and then 24, matching the
        ' two-digit year the timer prefixes with "20".
        JZDataBuf(0) = Val(DateTimePicker1.Value.Year.ToString.Substring(2))
        JZDataBuf(1) = DateTimePicker1.Value.Month
        JZDataBuf(2) = DateTimePicker1.Value.Day
        ' DayOfWeek converts to 0 for Sunday through 6 for Saturday.
        JZDataBuf(3) = DateTimePicker1.Value.DayOfWeek
        JZDataBuf(4) = DateTimePicker2.Value.Hour
        JZDataBuf(5) = DateTimePicker2.Value.Minute
        JZDataBuf(6) = DateTimePicker2.Value.Second
        ' The module address goes in the upper 16 bits and the register address in the lower bits;
        ' e.g. ModAddr 1 gives 65536 + Addr_Monitor + 176. JZDataBuf is filled completely before
        ' this assignment.
        WriteJZData = CUInt((ModAddr << 16) + Mod_Enum_9530N.Addr_Monitor + 176)
    End Sub

    ''' <summary>
    ''' Same seven-word layout and offset as TimeSet_Command, but every field comes from Now at the
    ''' moment of the click. The pickers are ignored.
    ''' </summary>
    Private Sub PCTime_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PCTime_Command.Click
        If WriteJZData > 0 Then Exit Sub
        JZDataBuf = New Int64((7) - 1) {}
        JZDataBuf(0) = Val(Now.Year.ToString.Substring(2))
        JZDataBuf(1) = Now.Month
        JZDataBuf(2) = Now.Day
        JZDataBuf(3) = Now.DayOfWeek
        JZDataBuf(4) = Now.Hour
        JZDataBuf(5) = Now.Minute
        JZDataBuf(6) = Now.Second
        WriteJZData = CUInt((ModAddr << 16) + Mod_Enum_9530N.Addr_Monitor + 176)
    End Sub

    ''' <summary>
    ''' Writes hours, minutes and seconds to offsets 150–152; seconds are always sent as 0.
    ''' </summary>
    Private Sub RuntimeSet_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RuntimeSet_Command.Click
        If WriteJZData > 0 Then Exit Sub
        JZDataBuf = New Int64((3) - 1) {}
        JZDataBuf(0) = Convert.ToInt64(NumericUpDown5.Value)
        ' Minutes are reduced modulo 60 without carrying into the hours, e.g. 75 sends 15 and the
        ' hour stays as entered.
        JZDataBuf(1) = Convert.ToInt64(NumericUpDown6.Value Mod 60)
        JZDataBuf(2) = 0
        WriteJZData = CUInt((ModAddr << 16) + Mod_Enum_9530N.Addr_Monitor + 150)
    End Sub

    ''' <summary>
    ''' Writes the start count as a single word at offset 153.
    ''' </summary>
    Private Sub RunNumSet_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RunNumSet_Command.Click
        If WriteJZData > 0 Then Exit Sub
        JZDataBuf = New Int64((1) - 1) {}
        JZDataBuf(0) = Convert.ToInt64(NumericUpDown1.Value)
        WriteJZData = CUInt((ModAddr << 16) + Mod_Enum_9530N.Addr_Monitor + 153)
    End Sub

    ''' <summary>
    ''' Writes a 32-bit energy value, entered in units and sent in tenths, to offsets 154–155.
    ''' </summary>
    Private Sub RunEnergySet_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RunEnergySet_Command.Click
        If WriteJZData > 0 Then Exit Sub
        JZDataBuf = New Int64((2) - 1) {}
        ' The tenths value is split into a low and a high word, e.g. 10000.0 gives 100000, the low
        ' word 34464 and the high word 1, since 65536 + 34464 = 100000.
        JZDataBuf(0) = Convert.ToInt64(NumericUpDown2.Value * 10) And &HFFFF
        JZDataBuf(1) = Convert.ToInt64(NumericUpDown2.Value * 10) >> 16
        WriteJZData = CUInt((ModAddr << 16) + Mod_Enum_9530N.Addr_Monitor + 154)
    End Sub

    ''' <summary>
    ''' Same tenths and two-word split as RunEnergySet_Command, for offsets 156–157.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If WriteJZData > 0 Then Exit Sub
        JZDataBuf = New Int64((2) - 1) {}
        JZDataBuf(0) = Convert.ToInt64(NumericUpDown7.Value * 10) And &HFFFF
        JZDataBuf(1) = Convert.ToInt64(NumericUpDown7.Value * 10) >> 16
        WriteJZData = CUInt((ModAddr << 16) + Mod_Enum_9530N.Addr_Monitor + 156)
    End Sub

    ''' <summary>
    ''' Same tenths and two-word split, for offsets 158–159.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If WriteJZData > 0 Then Exit Sub
        JZDataBuf = New Int64((2) - 1) {}
        JZDataBuf(0) = Convert.ToInt64(NumericUpDown4.Value * 10) And &HFFFF
        JZDataBuf(1) = Convert.ToInt64(NumericUpDown4.Value * 10) >> 16
        WriteJZData = CUInt((ModAddr << 16) + Mod_Enum_9530N.Addr_Monitor + 158)
    End Sub

    ''' <summary>
    ''' Writes user total A's run time to offsets 221–223, with seconds always 0 and minutes passed
    ''' as entered.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        If WriteJZData > 0 Then Exit Sub
        JZDataBuf = New Int64((3) - 1) {}
        JZDataBuf(0) = Convert.ToInt64(NumericUpDown8.Value)
        JZDataBuf(1) = Convert.ToInt64(NumericUpDown9.Value)
        JZDataBuf(2) = 0
        WriteJZData = CUInt((ModAddr << 16) + Mod_Enum_9530N.Addr_Monitor + 221)
    End Sub

    ''' <summary>
    ''' Writes user total A's start count to offset 224.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        If WriteJZData > 0 Then Exit Sub
        JZDataBuf = New Int64((1) - 1) {}
        JZDataBuf(0) = Convert.ToInt64(NumericUpDown3.Value)
        WriteJZData = CUInt((ModAddr << 16) + Mod_Enum_9530N.Addr_Monitor + 224)
    End Sub

    ''' <summary>
    ''' Writes user total A's energy in tenths as low and high words to offsets 225–226.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        If WriteJZData > 0 Then Exit Sub
        JZDataBuf = New Int64((2) - 1) {}
        JZDataBuf(0) = Convert.ToInt64(NumericUpDown10.Value * 10) And &HFFFF
        JZDataBuf(1) = Convert.ToInt64(NumericUpDown10.Value * 10) >> 16
        WriteJZData = CUInt((ModAddr << 16) + Mod_Enum_9530N.Addr_Monitor + 225)
    End Sub

    ''' <summary>
    ''' Writes user total B's run time to offsets 227–229, with seconds always 0 and minutes passed
    ''' as entered.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        If WriteJZData > 0 Then Exit Sub
        JZDataBuf = New Int64((3) - 1) {}
        JZDataBuf(0) = Convert.ToInt64(NumericUpDown13.Value)
        JZDataBuf(1) = Convert.ToInt64(NumericUpDown14.Value)
        JZDataBuf(2) = 0
        WriteJZData = CUInt((ModAddr << 16) + Mod_Enum_9530N.Addr_Monitor + 227)
    End Sub

    ''' <summary>
    ''' Writes user total B's start count to offset 230.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        If WriteJZData > 0 Then Exit Sub
        JZDataBuf = New Int64((1) - 1) {}
        JZDataBuf(0) = Convert.ToInt64(NumericUpDown12.Value)
        WriteJZData = CUInt((ModAddr << 16) + Mod_Enum_9530N.Addr_Monitor + 230)
    End Sub

    ''' <summary>
    ''' Writes user total B's energy in tenths as low and high words to offsets 231–232.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If WriteJZData > 0 Then Exit Sub
        JZDataBuf = New Int64((2) - 1) {}
        JZDataBuf(0) = Convert.ToInt64(NumericUpDown11.Value * 10) And &HFFFF
        JZDataBuf(1) = Convert.ToInt64(NumericUpDown11.Value * 10) >> 16
        WriteJZData = CUInt((ModAddr << 16) + Mod_Enum_9530N.Addr_Monitor + 231)
    End Sub
End Class
