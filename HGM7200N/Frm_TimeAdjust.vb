' Shows a module's clock, accumulated run time, start count and three energy totals, taken from
' slots of the shared RealTimeData array, and lets the user write new values back to the module.
' Load raises Common.ComCmd.ReadMonitorData and starts Timer1, and each tick reformats the array
' slots into labels. Each set handler fills JZDataBuf and then puts a command word into
' Common.ComCmd.WriteJZData: the module address in the upper 16 bits plus a register number. In
' cloud mode the handler also calls Cloud_RWData_7200N.Write_JZData at once. A nonzero WriteJZData
' or a raised Cloud_ReadMonitorData_Flag makes every handler return without doing anything.
Imports System.Math
Imports System.Convert

#Region "Imports Files"
Imports NorleNix
Imports NorleNix.Common
#End Region


Public Class Frm_TimeAdjust

    Private Sub Frm_TimeAdjust_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ' Lowers the flag that Load raised, so the request ends when the form closes.
        Common.ComCmd.ReadMonitorData = False
    End Sub

    Private Sub Frm_TimeAdjust_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '加载自定义控件
        Cloud_RWData_7200N.Cloud_Load_Pic = Me.PictureBox1

        ' The Read Data button is shown only when the connection style is the cloud one.
        If Common.ComStyle = CommForm.ucCloud Then
            Me.Button4.Visible = True
        End If

        Linguister()

        Common.ComCmd.ReadMonitorData = True
        ReadModdataCount = 10

        Timer1.Enabled = True
        ' The set-time handler takes the date from DateTimePicker1 and the time from
        ' DateTimePicker2, so both start at the current moment.
        Me.DateTimePicker1.Value = Now
        Me.DateTimePicker2.Value = Now
    End Sub

    Public Sub Linguister()

        ' Any language other than CHINESE or TAIYU falls through to the English captions.
        If Language = _Language.CHINESE Then
            Groupbox2.Text = "日期/时间"
            _Frame2_88.Text = "设置模块日期/时间"
            _Label68_0.Text = "日期"
            _Label68_1.Text = "时间"
            TimeSet_Command.Text = "设置"
            PCTime_Command.Text = "与电脑时间同步"
            _Frame2_90.Text = "当前模块"
            _Label68_2.Text = "模块日期(yyyy-mm-dd)"
            _Label68_4.Text = "模块时间(hh:mm:ss)"

            Groupbox3.Text = "累计运行"
            GroupBox1.Text = "时间"
            Label1.Text = "小时"
            Label2.Text = "分钟"
            RuntimeSet_Command.Text = "设置"
            Label8.Text = "开机次数"
            RunNumSet_Command.Text = "设置"
            _Frame2_94.Text = "当前模块"
            _Label66_7.Text = "累计运行时间"
            _Label66_8.Text = "累计开机次数"

            Groupbox4.Text = "累计电能"
            Label9.Text = "有功电能"
            RunEnergySet_Command.Text = "设置"
            GroupBox5.Text = "当前模块"
            _Label66_10.Text = "有功电能"
            Button2.Text = "设置"
            Button3.Text = "设置"
            Label11.Text = "无功电能"
            Label4.Text = "无功电能"
            Label10.Text = "视在电能"
            Label6.Text = "视在电能"
            Button4.Text = "读数据"
        ElseIf Language = _Language.TAIYU Then
            Groupbox2.Text = "日期/時間"
            _Frame2_88.Text = "設置模塊日期/時間"
            _Label68_0.Text = "日期"
            _Label68_1.Text = "時間"
            TimeSet_Command.Text = "設置"
            PCTime_Command.Text = "與電腦時間同步"
            _Frame2_90.Text = "當前模塊"
            _Label68_2.Text = "模塊日期(yyyy-mm-dd)"
            _Label68_4.Text = "模塊時間(hh:mm:ss)"

            Groupbox3.Text = "累計運行"
            GroupBox1.Text = "時間"
            Label1.Text = "小時"
            Label2.Text = "分鐘"
            RuntimeSet_Command.Text = "設置"
            Label8.Text = "開機次數"
            RunNumSet_Command.Text = "設置"
            _Frame2_94.Text = "當前模塊"
            _Label66_7.Text = "累計運行時間"
            _Label66_8.Text = "累計開機次數"

            Groupbox4.Text = "累計電能"
            Label9.Text = "有功電能"
            RunEnergySet_Command.Text = "設置"
            GroupBox5.Text = "當前模塊"
            _Label66_10.Text = "有功電能"
            Button2.Text = "設置"
            Button3.Text = "設置"
            Label11.Text = "無功電能"
            Label4.Text = "無功電能"
            Label10.Text = "視在電能"
            Label6.Text = "視在電能"
            Button4.Text = "讀數據"
        Else
            Groupbox2.Text = "Date/Time"
            _Frame2_88.Text = "Set Value"
            _Label68_0.Text = "Date"
            _Label68_1.Text = "Time"
            TimeSet_Command.Text = "Set"
            PCTime_Command.Text = "Use PC Time"
            _Frame2_90.Text = "Current Module"
            _Label68_2.Text = "Date(yyyy-mm-dd)"
            _Label68_4.Text = "Time(hh:mm:ss)"

            Groupbox3.Text = "Engine Run"
            GroupBox1.Text = "Time"
            Label1.Text = "hours"
            Label2.Text = "mins"
            RuntimeSet_Command.Text = "Set"
            Label8.Text = "Start Times"
            RunNumSet_Command.Text = "Set"
            _Frame2_94.Text = "Current Module"
            _Label66_7.Text = "Total Run Time"
            _Label66_8.Text = "Total Start Times"

            Groupbox4.Text = "Total Electric Energy"
            Label9.Text = "kWh"
            RunEnergySet_Command.Text = "Set"
            GroupBox5.Text = "Current Module"
            _Label66_10.Text = "kWh"
            Button2.Text = "Set"
            Button3.Text = "Set"
            Label11.Text = "kvarh"
            Label4.Text = "kvarh"
            Label10.Text = "kVAh"
            Label6.Text = "kVAh"
            Button4.Text = "Read Data"
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' While ComData_Err is set, placeholders replace every reading, so no stale values stay on
        ' screen.
        If ComData_Err = True Then
            Date_Label.Text = "XXXX-XX-XX"
            Time_Label.Text = "XX:XX:XX"
            _Run_Label_0.Text = "XX:XX:XX"
            _Run_Label_1.Text = "---"
            _Run_Label_2.Text = "---"
            _Run_Label_3.Text = "---"
            _Run_Label_4.Text = "---"
        Else
            ' Each slot is cast to UInt32, cut to its last two digits, and padded to two places.
            ' For example, slots 178 to 181 holding 24, 5, 7 and 2 give "2024-05-07(2)". The
            ' weekday in brackets is not padded.
            Date_Label.Text = "20" + Format(Val(Strings.Right(CType(RealTimeData(178), UInt32), 2)), "00") + "-" + Format(Val(Strings.Right(CType(RealTimeData(179), UInt32), 2)), "00") + "-" + Format(Val(Strings.Right(CType(RealTimeData(180), UInt32), 2)), "00") + "(" + CType(RealTimeData(181), UInt32).ToString + ")"
            Time_Label.Text = Format(Val(Strings.Right(CType(RealTimeData(182), UInt32), 2)), "00") + ":" + Format(Val(Strings.Right(CType(RealTimeData(183), UInt32), 2)), "00") + ":" + Format(Val(Strings.Right(CType(RealTimeData(184), UInt32), 2)), "00")

            ' Hours, minutes and seconds are shown without padding, so 120, 5 and 9 appear as
            ' "120:5:9".
            _Run_Label_0.Text = CType(RealTimeData(152), UInt32).ToString + ":" + CType(RealTimeData(153), UInt32).ToString + ":" + CType(RealTimeData(154), UInt32).ToString
            _Run_Label_1.Text = CType(RealTimeData(155), UInt32).ToString
            ' Two 16-bit slots are joined by SharedFun.CU16toInt32, with slot 157 passed first and
            ' slot 156 second. The result is in tenths, so a joined value of 12345 shows as
            ' 1234.5. The two lines below follow the same pattern.
            _Run_Label_2.Text = Format((SharedFun.CU16toInt32(RealTimeData(157), RealTimeData(156), False) / 10), "0.0") '有功电能
            _Run_Label_3.Text = Format((SharedFun.CU16toInt32(RealTimeData(159), RealTimeData(158), False) / 10), "0.0") '无功电能
            _Run_Label_4.Text = Format((SharedFun.CU16toInt32(RealTimeData(161), RealTimeData(160), False) / 10), "0.0") '视在电能
        End If
    End Sub

    Private Sub TimeSet_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimeSet_Command.Click
        ' Nothing is written while a cloud read is in progress or an earlier write command is
        ' still pending.
        If Cloud_ReadMonitorData_Flag = True Then Exit Sub
        If Common.ComCmd.WriteJZData > 0 Then Exit Sub
        ' ReDim makes seven elements, 0 to 6: year, month, day, weekday, hour, minute and second.
        ReDim JZDataBuf(6)

        ' Only the last two digits of the year are sent: "2024".Substring(2) gives 24. DayOfWeek
        ' sends Sunday as 0 through Saturday as 6.
        JZDataBuf(0) = Val(Me.DateTimePicker1.Value.Year.ToString.Substring(2))
        JZDataBuf(1) = CType(Me.DateTimePicker1.Value.Month, UInt32)
        JZDataBuf(2) = CType(Me.DateTimePicker1.Value.Day, UInt32)
        JZDataBuf(3) = CType(Me.DateTimePicker1.Value.DayOfWeek, UInt32)
        JZDataBuf(4) = CType(Me.DateTimePicker2.Value.Hour, UInt32)
        JZDataBuf(5) = CType(Me.DateTimePicker2.Value.Minute, UInt32)
        JZDataBuf(6) = CType(Me.DateTimePicker2.Value.Second, UInt32)

        ' With ModAddr 1 the word is 65536 plus the AddrAdjustDateTime register. While this word
        ' stays nonzero, the guard at the top of each set handler refuses new writes.
        Common.ComCmd.WriteJZData = (CUInt(ModAddr) << 16) + Mod_Enum_7200N.AddrAdjustDateTime
        ' On the cloud path the buffer is written immediately, instead of only being left in the
        ' command word.
        If Common.ComStyle = CommForm.ucCloud Then
            Cloud_RWData_7200N.Write_JZData()
        End If

    End Sub

    Private Sub PCTime_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PCTime_Command.Click
        If Cloud_ReadMonitorData_Flag = True Then Exit Sub
        If Common.ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(6)

        ' Same layout as the manual time set, but every field comes from the PC clock at the
        ' moment of the click.
        JZDataBuf(0) = Val(Now.Year.ToString.Substring(2))
        JZDataBuf(1) = CType(Now.Month, UInt32)
        JZDataBuf(2) = CType(Now.Day, UInt32)
        JZDataBuf(3) = CType(Now.DayOfWeek, UInt32)
        JZDataBuf(4) = CType(Now.Hour, UInt32)
        JZDataBuf(5) = CType(Now.Minute, UInt32)
        JZDataBuf(6) = CType(Now.Second, UInt32)

        Common.ComCmd.WriteJZData = (CUInt(ModAddr) << 16) + Mod_Enum_7200N.AddrAdjustDateTime
        If Common.ComStyle = CommForm.ucCloud Then
            Cloud_RWData_7200N.Write_JZData()
        End If

    End Sub

    Private Sub RuntimeSet_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RuntimeSet_Command.Click
        If Cloud_ReadMonitorData_Flag = True Then Exit Sub
        If Common.ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(2)

        ' Hours go out as entered. Minutes are reduced modulo 60, so 75 becomes 15. Seconds are
        ' always 0. The target register is 199.
        JZDataBuf(0) = NumericUpDown5.Value
        JZDataBuf(1) = NumericUpDown6.Value Mod 60
        JZDataBuf(2) = 0

        Common.ComCmd.WriteJZData = (CUInt(ModAddr) << 16) + 199
        If Common.ComStyle = CommForm.ucCloud Then
            Cloud_RWData_7200N.Write_JZData()
        End If


    End Sub

    Private Sub RunNumSet_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RunNumSet_Command.Click
        If Cloud_ReadMonitorData_Flag = True Then Exit Sub
        If Common.ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(0)

        ' The start count is sent as one value to register 202.
        JZDataBuf(0) = NumericUpDown1.Value

        Common.ComCmd.WriteJZData = (CUInt(ModAddr) << 16) + 202
        If Common.ComStyle = CommForm.ucCloud Then
            Cloud_RWData_7200N.Write_JZData()
        End If

    End Sub

    Private Sub RunEnergySet_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RunEnergySet_Command.Click
        If Cloud_ReadMonitorData_Flag = True Then Exit Sub
        If Common.ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(1)

        ' The entry is scaled to tenths and split into a low 16-bit word and the bits above it.
        ' For example, 10000.0 becomes 100000, which gives a low word of 34464 and a high word of
        ' 1. The target register is 203.
        JZDataBuf(0) = NumericUpDown2.Value * 10 And &HFFFF
        JZDataBuf(1) = NumericUpDown2.Value * 10 >> 16

        Common.ComCmd.WriteJZData = (CUInt(ModAddr) << 16) + 203
        If Common.ComStyle = CommForm.ucCloud Then
            Cloud_RWData_7200N.Write_JZData()
        End If


    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If Cloud_ReadMonitorData_Flag = True Then Exit Sub
        If Common.ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(1)

        ' Same tenths scaling and word split as the active-energy handler, using NumericUpDown7
        ' and register 205.
        JZDataBuf(0) = NumericUpDown7.Value * 10 And &HFFFF
        JZDataBuf(1) = NumericUpDown7.Value * 10 >> 16

        Common.ComCmd.WriteJZData = (CUInt(ModAddr) << 16) + 205
        If Common.ComStyle = CommForm.ucCloud Then
            Cloud_RWData_7200N.Write_JZData()
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If Cloud_ReadMonitorData_Flag = True Then Exit Sub
        If Common.ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(1)

        ' Same tenths scaling and word split again, using NumericUpDown4 and register 207.
        JZDataBuf(0) = NumericUpDown4.Value * 10 And &HFFFF
        JZDataBuf(1) = NumericUpDown4.Value * 10 >> 16

        Common.ComCmd.WriteJZData = (CUInt(ModAddr) << 16) + 207
        If Common.ComStyle = CommForm.ucCloud Then
            Cloud_RWData_7200N.Write_JZData()
        End If

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If Cloud_ReadMonitorData_Flag = True Then Exit Sub
        If Common.ComCmd.WriteJZData > 0 Then Exit Sub

        ' The picture box handed to the cloud helper in Load is shown while the read runs.
        Me.PictureBox1.Visible = True

        ' The flag is raised before the read starts. Until it is cleared, it blocks every set
        ' handler and this button itself.
        Cloud_ReadMonitorData_Flag = True
        Cloud_ReadMonitorData(True)
    End Sub
End Class
