' Calibrates the mains and generator voltage channels of a connected controller while showing its
' live readings. Load sizes the RValue and RXishu arrays, raises the read flags and starts Timer1.
' Each tick copies the latest RealTimeData words into RValue and the JZSJData factors into RXishu,
' then refreshes the labels. Each button handler turns the target values entered in NumericUpDown
' controls into new factors from those two arrays, puts them in JZDataBuf and queues the write by
' setting WriteJZData, which blocks further writes while it is above zero. Closing stops the
' timer, clears the read flags and calls SaveXSValue.
Imports System.Windows.Forms
Imports NorleNix

Partial Public Class Frm_Calibrate_VoltCurrent
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every Timer1 interval. On a communication or data error the panel is disabled and
    ''' nothing is read, so the labels keep their last values and no calibration button can be used
    ''' until the link recovers.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If Common.ComData_Err Or Common.Com_Err Then
            Panel1.Enabled = False
            Exit Sub
        Else
            Panel1.Enabled = True
        End If
        ' Each voltage joins two adjacent 16-bit words through SharedFun.CU16toUInt32, with the
        ' higher index passed first. MainVolt(0..2) come from words 6 to 11 and MainVolt(3..5)
        ' from words 0 to 5, so the array order differs from the word order.
        RValue.MainVolt(0) = SharedFun.CU16toUInt32(RealTimeData(7), RealTimeData(6))
        RValue.MainVolt(1) = SharedFun.CU16toUInt32(RealTimeData(9), RealTimeData(8))
        RValue.MainVolt(2) = SharedFun.CU16toUInt32(RealTimeData(11), RealTimeData(10))
        RValue.MainVolt(3) = SharedFun.CU16toUInt32(RealTimeData(1), RealTimeData(0))
        RValue.MainVolt(4) = SharedFun.CU16toUInt32(RealTimeData(3), RealTimeData(2))
        RValue.MainVolt(5) = SharedFun.CU16toUInt32(RealTimeData(5), RealTimeData(4))

        ' The same pairing applies to generator voltages: GenVolt(0..2) come from words 26 to 31
        ' and GenVolt(3..5) from words 20 to 25.
        RValue.GenVolt(0) = SharedFun.CU16toUInt32(RealTimeData(27), RealTimeData(26))
        RValue.GenVolt(1) = SharedFun.CU16toUInt32(RealTimeData(29), RealTimeData(28))
        RValue.GenVolt(2) = SharedFun.CU16toUInt32(RealTimeData(31), RealTimeData(30))
        RValue.GenVolt(3) = SharedFun.CU16toUInt32(RealTimeData(21), RealTimeData(20))
        RValue.GenVolt(4) = SharedFun.CU16toUInt32(RealTimeData(23), RealTimeData(22))
        RValue.GenVolt(5) = SharedFun.CU16toUInt32(RealTimeData(25), RealTimeData(24))

        ' Currents are single words, not word pairs like the voltages.
        RValue.Current(0) = RealTimeData(46) 'Ia
        RValue.Current(1) = RealTimeData(47) 'Ib
        RValue.Current(2) = RealTimeData(48) 'Ic
        RValue.Current(3) = RealTimeData(49) 'In

        ' Sensor readings sit on every second word from 99 to 107. The label code below treats
        ' 32767 and 65535 as markers rather than readings.
        RValue.Sensor(0) = RealTimeData(99) 'CU1
        RValue.Sensor(1) = RealTimeData(101) 'OIL
        RValue.Sensor(2) = RealTimeData(103) 'WATER
        RValue.Sensor(3) = RealTimeData(105) 'IG
        RValue.Sensor(4) = RealTimeData(107)


        RValue.DCvoltage(0) = RealTimeData(93)
        RValue.DCvoltage(1) = RealTimeData(94)

        ' The JZSJData index read into each voltage factor is the same number the button handlers
        ' add to Addr_Adjust_9000. For example, MainVolt(0) is index 7 and Button1 queues 7 +
        ' Addr_Adjust_9000. Indices 1 to 12 therefore run MainVolt(3..5), GenVolt(3..5),
        ' MainVolt(0..2), GenVolt(0..2).
        RXishu.MainVolt(0) = JZSJData(7)
        RXishu.MainVolt(1) = JZSJData(8)
        RXishu.MainVolt(2) = JZSJData(9)
        RXishu.MainVolt(3) = JZSJData(1)
        RXishu.MainVolt(4) = JZSJData(2)
        RXishu.MainVolt(5) = JZSJData(3)

        RXishu.GenVolt(0) = JZSJData(10)
        RXishu.GenVolt(1) = JZSJData(11)
        RXishu.GenVolt(2) = JZSJData(12)
        RXishu.GenVolt(3) = JZSJData(4)
        RXishu.GenVolt(4) = JZSJData(5)
        RXishu.GenVolt(5) = JZSJData(6)

        RXishu.Current(0) = JZSJData(13)
        RXishu.Current(1) = JZSJData(14)
        RXishu.Current(2) = JZSJData(15)
        RXishu.Current(3) = JZSJData(31)

        RXishu.SensorR(0) = JZSJData(35)
        RXishu.SensorR(1) = JZSJData(36)
        RXishu.SensorR(2) = JZSJData(37)
        RXishu.SensorR(3) = JZSJData(38)
        RXishu.SensorR(4) = JZSJData(39)
        RXishu.SensorV(0) = JZSJData(41)
        RXishu.SensorV(1) = JZSJData(42)
        RXishu.SensorV(2) = JZSJData(43)
        RXishu.SensorV(3) = JZSJData(44)
        RXishu.SensorV(4) = JZSJData(45)
        RXishu.SensorC(0) = JZSJData(47)
        RXishu.SensorC(1) = JZSJData(48)
        RXishu.SensorC(2) = JZSJData(49)
        RXishu.SensorC(3) = JZSJData(50)
        RXishu.SensorC(4) = JZSJData(51)

        RXishu.DCvoltage(0) = JZSJData(17)
        RXishu.DCvoltage(1) = JZSJData(18)

        ' Raw values are in tenths, so a raw 2254 shows as 225.4.
        Label2.Text = Format(RValue.MainVolt(0) / 10, "0.0")
        Label3.Text = Format(RValue.MainVolt(1) / 10, "0.0")
        Label5.Text = Format(RValue.MainVolt(2) / 10, "0.0")
        Label33.Text = Format(RValue.MainVolt(3) / 10, "0.0")
        Label35.Text = Format(RValue.MainVolt(4) / 10, "0.0")
        Label39.Text = Format(RValue.MainVolt(5) / 10, "0.0")

        Label11.Text = Format(RValue.GenVolt(0) / 10, "0.0")
        Label9.Text = Format(RValue.GenVolt(1) / 10, "0.0")
        Label7.Text = Format(RValue.GenVolt(2) / 10, "0.0")
        Label41.Text = Format(RValue.GenVolt(3) / 10, "0.0")
        Label43.Text = Format(RValue.GenVolt(4) / 10, "0.0")
        Label50.Text = Format(RValue.GenVolt(5) / 10, "0.0")

        Label17.Text = Format(RValue.Current(0) / 10, "0.0")
        Label15.Text = Format(RValue.Current(1) / 10, "0.0")
        Label13.Text = Format(RValue.Current(2) / 10, "0.0")
        Label63.Text = Format(RValue.Current(3) / 10, "0.0")

        Label29.Text = Format(RValue.DCvoltage(0) / 10, "0.0")
        Label37.Text = Format(RValue.DCvoltage(1) / 10, "0.0")

        ' 32767 shows as "+ + +" and 65535 as "x x x". Only other values are scaled and printed.
        If RValue.Sensor(0) = 32767 Then
            Label47.Text = "+ + +"
        ElseIf RValue.Sensor(0) = 65535 Then
            Label47.Text = "x x x"
        Else
            Label47.Text = Format(RValue.Sensor(0) / 10, "#0.0")
        End If

        If RValue.Sensor(1) = 32767 Then
            Label21.Text = "+ + +"
        ElseIf RValue.Sensor(1) = 65535 Then
            Label21.Text = "x x x"
        Else
            ' ConfigList(58).ModValue picks the decimal places for this sensor. A raw 1234 shows
            ' as 12.34 for 2, as 1.234 for 3, and as 123.4 for any other value.
            If BigConfig_Sensor.ConfigList(58).ModValue = 2 Then 'sp
                Label21.Text = Format(RValue.Sensor(1) / 100, "#0.00")
            ElseIf BigConfig_Sensor.ConfigList(58).ModValue = 3 Then
                Label21.Text = Format(RValue.Sensor(1) / 1000, "#0.000")
            Else
                Label21.Text = Format(RValue.Sensor(1) / 10, "#0.0")
            End If
        End If


        If RValue.Sensor(2) = 32767 Then
            Label19.Text = "+ + +"
        ElseIf RValue.Sensor(2) = 65535 Then
            Label19.Text = "x x x"
        Else
            Label19.Text = Format(RValue.Sensor(2) / 10, "#0.0")
        End If

        If RValue.Sensor(3) = 32767 Then
            Label65.Text = "+ + +"
        ElseIf RValue.Sensor(3) = 65535 Then
            Label65.Text = "x x x"
        Else
            ' Sensor(3) uses the same scaling choice, driven by ConfigList(160) instead.
            If BigConfig_Sensor.ConfigList(160).ModValue = 2 Then 'sp
                Label65.Text = Format(RValue.Sensor(3) / 100, "#0.00")
            ElseIf BigConfig_Sensor.ConfigList(160).ModValue = 3 Then
                Label65.Text = Format(RValue.Sensor(3) / 1000, "#0.000")
            Else
                Label65.Text = Format(RValue.Sensor(3) / 10, "#0.0")
            End If
        End If

        If RValue.Sensor(4) = 32767 Then
            Label68.Text = "+ + +"
        ElseIf RValue.Sensor(4) = 65535 Then
            Label68.Text = "x x x"
        Else
            Label68.Text = Format(RValue.Sensor(4) / 10, "#0.0")
        End If
        ' Colours red the radio button that matches ConfigList(58).ModValue. It uses the same 2, 3
        ' or other split as the Sensor(1) label, so the highlighted choice always agrees with the
        ' decimals shown.
        If BigConfig_Sensor.ConfigList(58).ModValue = 2 Then
            RadioButton3.ForeColor = Drawing.Color.Black
            RadioButton4.ForeColor = Drawing.Color.Red
            RadioButton5.ForeColor = Drawing.Color.Black
        ElseIf BigConfig_Sensor.ConfigList(58).ModValue = 3 Then
            RadioButton3.ForeColor = Drawing.Color.Black
            RadioButton4.ForeColor = Drawing.Color.Black
            RadioButton5.ForeColor = Drawing.Color.Red
        Else
            RadioButton3.ForeColor = Drawing.Color.Red
            RadioButton4.ForeColor = Drawing.Color.Black
            RadioButton5.ForeColor = Drawing.Color.Black
        End If

        ' RadioButton7 to 9 are highlighted the same way from ConfigList(160).
        If BigConfig_Sensor.ConfigList(160).ModValue = 2 Then
            RadioButton7.ForeColor = Drawing.Color.Black
            RadioButton8.ForeColor = Drawing.Color.Red
            RadioButton9.ForeColor = Drawing.Color.Black
        ElseIf BigConfig_Sensor.ConfigList(160).ModValue = 3 Then
            RadioButton7.ForeColor = Drawing.Color.Black
            RadioButton8.ForeColor = Drawing.Color.Black
            RadioButton9.ForeColor = Drawing.Color.Red
        Else
            RadioButton7.ForeColor = Drawing.Color.Red
            RadioButton8.ForeColor = Drawing.Color.Black
            RadioButton9.ForeColor = Drawing.Color.Black
        End If

    End Sub

    ''' <summary>
    ''' Queues a new factor for MainVolt(0) only. The guard returns while an earlier write is still
    ''' pending, that is while WriteJZData is above zero.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Common.ComCmd.WriteJZData > &H0 Then Exit Sub
        Try
            ReDim JZDataBuf(0)

            ' New factor = target × 10 × current factor / raw reading m. The denominator |m − 1| +
            ' 1 equals m for any m of 1 or more and is 2 for m = 0, so it never divides by zero.
            ' Example: target 230.0, factor 10000 and raw 2254 give 2300 × 10000 / 2254 ≈ 10204.1,
            ' which CLng rounds to 10204.
            JZDataBuf(0) = CLng((NumericUpDown1.Value * 10) * RXishu.MainVolt(0) / (Math.Abs(RValue.MainVolt(0) - 1) + 1))

            ' A factor outside 7000 to 13000 is refused and nothing is queued. With a current
            ' factor of 10000, that accepts targets from about 0.7 to 1.3 times the reading.
            If JZDataBuf(0) < 7000 Or JZDataBuf(0) > 13000 Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If
            ' WriteJZData is set last, so it is only raised once JZDataBuf holds a checked value.
            ' The 7 matches the JZSJData index of MainVolt(0).
            Common.ComCmd.WriteJZData = 7 + Addr_Adjust_9000
        Catch myerror As Exception
            ' Any failure while computing, such as CLng overflowing on a huge result, shows the
            ' same message and leaves WriteJZData unchanged.
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End Try
    End Sub

    ''' <summary>
    ''' Works like Button1_Click, but for MainVolt(1) with NumericUpDown2, queued as 8.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If Common.ComCmd.WriteJZData > &H0 Then Exit Sub
        Try
            ReDim JZDataBuf(0)

            JZDataBuf(0) = CLng((NumericUpDown2.Value * 10) * RXishu.MainVolt(1) / (Math.Abs(RValue.MainVolt(1) - 1) + 1))

            If JZDataBuf(0) < 7000 Or JZDataBuf(0) > 13000 Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If
            Common.ComCmd.WriteJZData = 8 + Addr_Adjust_9000
        Catch myerror As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End Try
    End Sub

    ''' <summary>
    ''' Works like Button1_Click, but for MainVolt(2) with NumericUpDown3, queued as 9.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If Common.ComCmd.WriteJZData > &H0 Then Exit Sub
        Try
            ReDim JZDataBuf(0)

            JZDataBuf(0) = CLng((NumericUpDown3.Value * 10) * RXishu.MainVolt(2) / (Math.Abs(RValue.MainVolt(2) - 1) + 1))

            If JZDataBuf(0) < 7000 Or JZDataBuf(0) > 13000 Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If
            Common.ComCmd.WriteJZData = 9 + Addr_Adjust_9000
        Catch myerror As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End Try
    End Sub

    ''' <summary>
    ''' Queues a nine-word block starting at factor index 1. Slots 0 to 2 carry MainVolt(3..5) from
    ''' NumericUpDown16 to 18, and slots 6 to 8 carry MainVolt(0..2) from NumericUpDown1 to 3. Slots
    ''' 3 to 5 line up with the GenVolt(3..5) indices 4 to 6 and are set to 65535 instead of a
    ''' computed factor.
    ''' </summary>
    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click
        If Common.ComCmd.WriteJZData > &H0 Then Exit Sub
        Try
            ReDim JZDataBuf(8)

            JZDataBuf(0) = CLng((NumericUpDown16.Value * 10) * RXishu.MainVolt(3) / (Math.Abs(RValue.MainVolt(3) - 1) + 1))
            JZDataBuf(1) = CLng((NumericUpDown17.Value * 10) * RXishu.MainVolt(4) / (Math.Abs(RValue.MainVolt(4) - 1) + 1))
            JZDataBuf(2) = CLng((NumericUpDown18.Value * 10) * RXishu.MainVolt(5) / (Math.Abs(RValue.MainVolt(5) - 1) + 1))

            JZDataBuf(3) = 65535 'ucCalibrateData_l[28]
            JZDataBuf(4) = 65535 'ucCalibrateData_l[29]
            JZDataBuf(5) = 65535
            JZDataBuf(6) = CLng((NumericUpDown1.Value * 10) * RXishu.MainVolt(0) / (Math.Abs(RValue.MainVolt(0) - 1) + 1))
            JZDataBuf(7) = CLng((NumericUpDown2.Value * 10) * RXishu.MainVolt(1) / (Math.Abs(RValue.MainVolt(1) - 1) + 1))
            JZDataBuf(8) = CLng((NumericUpDown3.Value * 10) * RXishu.MainVolt(2) / (Math.Abs(RValue.MainVolt(2) - 1) + 1))

            ' All six computed slots must lie within 7000 to 13000, or the whole block is refused.
            ' The 65535 slots are not checked.
            If JZDataBuf(0) < 7000 Or JZDataBuf(0) > 13000 Or _
               JZDataBuf(1) < 7000 Or JZDataBuf(1) > 13000 Or _
               JZDataBuf(2) < 7000 Or JZDataBuf(2) > 13000 Or _
               JZDataBuf(6) < 7000 Or JZDataBuf(6) > 13000 Or _
               JZDataBuf(7) < 7000 Or JZDataBuf(7) > 13000 Or _
               JZDataBuf(8) < 7000 Or JZDataBuf(8) > 13000 Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If
            ' The 1 is the first factor index the nine-word block covers.
            Common.ComCmd.WriteJZData = 1 + Addr_Adjust_9000
        Catch myerror As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End Try
    End Sub

    ''' <summary>
    ''' Queues the same nine-word block as Button20_Click, but with 10000 in every mains slot. It
    ''' reads no entered values, runs no range check and is not wrapped in a Try.
    ''' </summary>
    Private Sub Button28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button28.Click
        If Common.ComCmd.WriteJZData > &H0 Then Exit Sub
        ReDim JZDataBuf(8)
        JZDataBuf(0) = 10000
        JZDataBuf(1) = 10000
        JZDataBuf(2) = 10000
        JZDataBuf(3) = 65535 'ucCalibrateData_l[28]
        JZDataBuf(4) = 65535 'ucCalibrateData_l[29]
        JZDataBuf(5) = 65535
        JZDataBuf(6) = 10000
        JZDataBuf(7) = 10000
        JZDataBuf(8) = 10000
        Common.ComCmd.WriteJZData = 1 + Addr_Adjust_9000
    End Sub

    ''' <summary>
    ''' Works like Button1_Click, but for GenVolt(0) with NumericUpDown6, queued as 10.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        If Common.ComCmd.WriteJZData > &H0 Then Exit Sub
        Try
            ReDim JZDataBuf(0)

            JZDataBuf(0) = CLng((NumericUpDown6.Value * 10) * RXishu.GenVolt(0) / (Math.Abs(RValue.GenVolt(0) - 1) + 1))

            If JZDataBuf(0) < 7000 Or JZDataBuf(0) > 13000 Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If
            Common.ComCmd.WriteJZData = 10 + Addr_Adjust_9000
        Catch myerror As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End Try
    End Sub

    ''' <summary>
    ''' Works like Button1_Click, but for GenVolt(1) with NumericUpDown5, queued as 11.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        If Common.ComCmd.WriteJZData > &H0 Then Exit Sub
        Try
            ReDim JZDataBuf(0)

            JZDataBuf(0) = CLng((NumericUpDown5.Value * 10) * RXishu.GenVolt(1) / (Math.Abs(RValue.GenVolt(1) - 1) + 1))

            If JZDataBuf(0) < 7000 Or JZDataBuf(0) > 13000 Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If
            Common.ComCmd.WriteJZData = 11 + Addr_Adjust_9000
        Catch myerror As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End Try
    End Sub

    ''' <summary>
    ''' Works like Button1_Click, but for GenVolt(2) with NumericUpDown4, queued as 12.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If Common.ComCmd.WriteJZData > &H0 Then Exit Sub
        Try
            ReDim JZDataBuf(0)

            JZDataBuf(0) = CLng((NumericUpDown4.Value * 10) * RXishu.GenVolt(2) / (Math.Abs(RValue.GenVolt(2) - 1) + 1))

            If JZDataBuf(0) < 7000 Or JZDataBuf(0) > 13000 Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If
            Common.ComCmd.WriteJZData = 12 + Addr_Adjust_9000
        Catch myerror As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End Try
    End Sub

    ''' <summary>
    ''' Generator counterpart of Button20_Click, with the block starting at index 4. Slots 0 to 2
    ''' are GenVolt(3..5) from NumericUpDown21 to 23. Slots 3 to 5 hold 65535 where the
    ''' MainVolt(0..2) indices 7 to 9 fall. Slots 6 to 8 are GenVolt(0..2) from NumericUpDown6, 5
    ''' and 4.
    ''' </summary>
    Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button21.Click
        If Common.ComCmd.WriteJZData > &H0 Then Exit Sub
        Try
            ReDim JZDataBuf(8)

            JZDataBuf(0) = CLng((NumericUpDown21.Value * 10) * RXishu.GenVolt(3) / (Math.Abs(RValue.GenVolt(3) - 1) + 1))
            JZDataBuf(1) = CLng((NumericUpDown22.Value * 10) * RXishu.GenVolt(4) / (Math.Abs(RValue.GenVolt(4) - 1) + 1))
            JZDataBuf(2) = CLng((NumericUpDown23.Value * 10) * RXishu.GenVolt(5) / (Math.Abs(RValue.GenVolt(5) - 1) + 1))

            JZDataBuf(3) = 65535 'ucCalibrateData_l[28]
            JZDataBuf(4) = 65535 'ucCalibrateData_l[29]
            JZDataBuf(5) = 65535
            JZDataBuf(6) = CLng((NumericUpDown6.Value * 10) * RXishu.GenVolt(0) / (Math.Abs(RValue.GenVolt(0) - 1) + 1))
            JZDataBuf(7) = CLng((NumericUpDown5.Value * 10) * RXishu.GenVolt(1) / (Math.Abs(RValue.GenVolt(1) - 1) + 1))
            JZDataBuf(8) = CLng((NumericUpDown4.Value * 10) * RXishu.GenVolt(2) / (Math.Abs(RValue.GenVolt(2) - 1) + 1))

            ' The same rule as Button20_Click: any computed slot outside 7000 to 13000 refuses the
            ' whole block.
            If JZDataBuf(0) < 7000 Or JZDataBuf(0) > 13000 Or _
               JZDataBuf(1) < 7000 Or JZDataBuf(1) > 13000 Or _
               JZDataBuf(2) < 7000 Or JZDataBuf(2) > 13000 Or _
               JZDataBuf(6) < 7000 Or JZDataBuf(6) > 13000 Or _
               JZDataBuf(7) < 7000 Or JZDataBuf(7) > 13000 Or _
               JZDataBuf(8) < 7000 Or JZDataBuf(8) > 13000 Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If
            Common.ComCmd.WriteJZData = 4 + Addr_Adjust_9000
        Catch myerror As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End Try
    End Sub

    ''' <summary>
    ''' While the page is open the loop reads the monitor words and the calibration factors
    ''' (JZSJData) for Timer1_Tick; the entered values stay in the Shared fields between openings.
    ''' </summary>
    Private Sub Frm_Calibrate_VoltCurrent_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Linguister()
        ' Each array is sized to the highest index Timer1_Tick writes into it. ReDim without
        ' Preserve zeroes them on every opening, and this must happen before the timer starts,
        ' because the first tick writes into them.
        ReDim RValue.MainVolt(5)
        ReDim RValue.GenVolt(5)
        ReDim RValue.Current(3)
        ReDim RValue.Sensor(4)
        ReDim RValue.DCvoltage(1)
        ReDim RXishu.MainVolt(5)
        ReDim RXishu.GenVolt(5)
        ReDim RXishu.Current(3)
        ReDim RXishu.SensorV(4)
        ReDim RXishu.SensorR(4)
        ReDim RXishu.SensorC(4)
        ReDim RXishu.DCvoltage(1)
        LoadXSValue()
        ' The panel stays disabled until a tick finds no communication error. The read flags are
        ' raised before the timer is enabled.
        Panel1.Enabled = False
        Common.ComCmd.ReadMonitorData = True
        Common.ComCmd.ReadJZData = True
        Timer1.Enabled = True
    End Sub

    Private Sub Frm_Calibrate_VoltCurrent_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The timer is stopped first so that no tick runs after the read flags are cleared.
        ' SaveXSValue runs last.
        Timer1.Enabled = False
        Common.ComCmd.ReadMonitorData = False
        Common.ComCmd.ReadJZData = False
        SaveXSValue()
    End Sub
End Class
