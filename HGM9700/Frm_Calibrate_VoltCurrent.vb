' Calibrates the mains and generator voltage readings of a connected controller from a form. A
' timer handler copies live register values from RealTimeData into RValue and calibration
' coefficients from JZSJData into RXishu, then shows scaled readings, sensor values and the
' selected temperature-sensor scale. Each button handler builds new coefficients from the target
' typed into a NumericUpDown, the coefficient in force and the reading captured at the last tick.
' It checks them against a 7000–13000 window, fills the shared JZDataBuf and sets
' ComCmd.WriteJZData to request the write. While ComCmd.WriteJZData is above zero, every handler
' returns at once, so a new request is refused while an earlier one is still marked pending.
Imports NorleNix
Imports NorleNix.Language
Imports NorleNix.SharedFun

Imports System.Windows.Forms


Partial Public Class Frm_Calibrate_VoltCurrent
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Raw readings captured by the last Timer1_Tick; the button handlers use them, so a
    ''' calibration works from the reading shown at the last tick, not one taken at click time.
    ''' </summary>
    Dim RValue As ReadValue
    ''' <summary>
    ''' Coefficients read back on each tick; the calibration formula scales the coefficient in
    ''' force, so each new value builds on the current one rather than on a fixed base.
    ''' </summary>
    Dim RXishu As ReadXishu

    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents NumericUpDown3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown18 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown17 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown16 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton9 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton

    ''' <summary>
    ''' Refreshes the readings and coefficients shared with the button handlers and redraws every
    ''' value on the form.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' On either communication error flag the panel is disabled and RValue and RXishu keep
        ' their previous contents, so no stale tick overwrites them.
        If ComData_Err = True Or Com_Err = True Then
            Panel1.Enabled = False
            Exit Sub
        End If

        Panel1.Enabled = True
        ' Each voltage is a 32-bit value built from two adjacent 16-bit registers, the higher
        ' index passed first; phases 0–2 come from registers 6–11 and phases 3–5 from registers
        ' 0–5, out of register order.
        RValue.MainVolt(0) = CU16toUInt32(RealTimeData(7), RealTimeData(6))
        RValue.MainVolt(1) = CU16toUInt32(RealTimeData(9), RealTimeData(8))
        RValue.MainVolt(2) = CU16toUInt32(RealTimeData(11), RealTimeData(10))

        RValue.MainVolt(3) = CU16toUInt32(RealTimeData(1), RealTimeData(0))
        RValue.MainVolt(4) = CU16toUInt32(RealTimeData(3), RealTimeData(2))
        RValue.MainVolt(5) = CU16toUInt32(RealTimeData(5), RealTimeData(4))

        ' Generator voltages follow the same pairing, phases 0–2 from registers 26–31 and phases
        ' 3–5 from 20–25.
        RValue.GenVolt(0) = CU16toUInt32(RealTimeData(27), RealTimeData(26))
        RValue.GenVolt(1) = CU16toUInt32(RealTimeData(29), RealTimeData(28))
        RValue.GenVolt(2) = CU16toUInt32(RealTimeData(31), RealTimeData(30))

        RValue.GenVolt(3) = CU16toUInt32(RealTimeData(21), RealTimeData(20))
        RValue.GenVolt(4) = CU16toUInt32(RealTimeData(23), RealTimeData(22))
        RValue.GenVolt(5) = CU16toUInt32(RealTimeData(25), RealTimeData(24))

        ' Currents, sensors and DC voltages each occupy a single register, with no pairing.
        RValue.Current(0) = RealTimeData(46)
        RValue.Current(1) = RealTimeData(47)
        RValue.Current(2) = RealTimeData(48)
        RValue.Current(3) = RealTimeData(49)


        ' Sensor readings sit in every second register from 99 to 107.
        RValue.Sensor(0) = RealTimeData(99)
        RValue.Sensor(1) = RealTimeData(101)
        RValue.Sensor(2) = RealTimeData(103)
        RValue.Sensor(3) = RealTimeData(105)
        RValue.Sensor(4) = RealTimeData(107)


        RValue.DCvoltage(0) = RealTimeData(93)
        RValue.DCvoltage(1) = RealTimeData(94)


        ' The JZSJData index read into each slot is the number a button handler adds to
        ' Addr_Adjust_9000. For example, MainVolt(0) comes from JZSJData(7) and Button1 writes
        ' with 7. Slots 1–9 are laid out as MainVolt 3–5, GenVolt 3–5, MainVolt 0–2, which is why
        ' Button20 fills its buffer in that order.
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

        ' The fourth current coefficient is at JZSJData(31), apart from the first three at 13–15.
        RXishu.Current(0) = JZSJData(13)
        RXishu.Current(1) = JZSJData(14)
        RXishu.Current(2) = JZSJData(15)
        RXishu.Current(3) = JZSJData(31)

        ' Three banks of five sensor coefficients, at 35–39, 41–45 and 47–51.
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

        '校准
        Label2.Text = Format(RValue.MainVolt(0) / 10, "0.0")
        ' Like Label2, each reading is held in tenths of a unit, so a raw 2305 shows as "230.5".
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

        ' 32767 shows "+ + +" and 65535 shows "x x x". Any other value is shown in tenths, and
        ' "#0.0" keeps a leading zero, so a raw 5 shows as "0.5".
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
            ' The scale of Sensor(1) follows the ModValue of temperature sensor 1. With 2 it is
            ' hundredths, so 1234 shows "12.34". With 3 it is thousandths, so 1234 shows "1.234".
            ' Any other value falls back to tenths.
            If BigConfig_Sensor.ConfigList(SensorConfig.传感器配置.温度传感器1_标识).ModValue = 2 Then
                Label21.Text = Format(RValue.Sensor(1) / 100, "#0.00")
            ElseIf BigConfig_Sensor.ConfigList(SensorConfig.传感器配置.温度传感器1_标识).ModValue = 3 Then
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
            ' Same scaling rule as Sensor(1), driven by the ModValue of temperature sensor 2.
            If BigConfig_Sensor.ConfigList(SensorConfig.传感器配置.温度传感器2_标识).ModValue = 2 Then
                Label65.Text = Format(RValue.Sensor(3) / 100, "#0.00")
            ElseIf BigConfig_Sensor.ConfigList(SensorConfig.传感器配置.温度传感器2_标识).ModValue = 3 Then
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

        ' Paints red the radio button matching the scale in use: RadioButton3 for the tenths
        ' default, RadioButton4 for ModValue 2 and RadioButton5 for 3. The other two are reset to
        ' black, so only one stays red.
        If BigConfig_Sensor.ConfigList(SensorConfig.传感器配置.温度传感器1_标识).ModValue = 2 Then
            RadioButton3.ForeColor = Color.Black
            RadioButton4.ForeColor = Color.Red
            RadioButton5.ForeColor = Color.Black
        ElseIf BigConfig_Sensor.ConfigList(SensorConfig.传感器配置.温度传感器1_标识).ModValue = 3 Then
            RadioButton3.ForeColor = Color.Black
            RadioButton4.ForeColor = Color.Black
            RadioButton5.ForeColor = Color.Red
        Else
            RadioButton3.ForeColor = Color.Red
            RadioButton4.ForeColor = Color.Black
            RadioButton5.ForeColor = Color.Black
        End If

        ' Same highlighting for temperature sensor 2 with RadioButton7, 8 and 9.
        If BigConfig_Sensor.ConfigList(SensorConfig.传感器配置.温度传感器2_标识).ModValue = 2 Then
            RadioButton7.ForeColor = Color.Black
            RadioButton8.ForeColor = Color.Red
            RadioButton9.ForeColor = Color.Black
        ElseIf BigConfig_Sensor.ConfigList(SensorConfig.传感器配置.温度传感器2_标识).ModValue = 3 Then
            RadioButton7.ForeColor = Color.Black
            RadioButton8.ForeColor = Color.Black
            RadioButton9.ForeColor = Color.Red
        Else
            RadioButton7.ForeColor = Color.Red
            RadioButton8.ForeColor = Color.Black
            RadioButton9.ForeColor = Color.Black
        End If

    End Sub

#Region "电流电压校准"


    ''' <summary>
    ''' Calibrates mains voltage phase 0 against the target in NumericUpDown1.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' A value above zero marks a write still pending; the click is dropped rather than
        ' overwriting JZDataBuf under it.
        If ComCmd.WriteJZData > 0 Then
            Exit Sub
        End If

        Try


            ' ReDim discards the previous buffer contents; the single element carries only the
            ' MainVolt(0) coefficient.
            ReDim JZDataBuf(0)


            ' New coefficient = target × 10 × old coefficient / reading. Abs(m − 1) + 1 equals m
            ' for any m of 1 or more and 2 for a zero reading, so the divisor is never zero.
            ' Example: target 230.0, coefficient 10000, raw reading 2000 gives 2300 × 10000 / 2000
            ' = 11500.
            JZDataBuf(0) = NumericUpDown1.Value * 10 * RXishu.MainVolt(0) / (Math.Abs(RValue.MainVolt(0) - 1) + 1)

            ' Accepts only 7000–13000. In the example 11500 passes, while a raw reading of 1500
            ' would give about 15333 and be rejected with nothing written.
            If JZDataBuf(0) < 7000 Or JZDataBuf(0) > 13000 Then
                MsgBox(Info(ParaSet_9700.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_9700.info_Text.提示))
                Exit Sub
            End If

            ' Setting a non-zero code both requests the write and blocks every handler here until
            ' it drops back. The 7 matches the JZSJData(7) slot read for MainVolt(0).
            ComCmd.WriteJZData = 7 + Addr_Adjust_9000
        Catch ex As Exception

            ' Any exception in the calculation shows the same message as a range rejection, and
            ' WriteJZData is left unchanged, so no write is requested.
            MsgBox(Info(ParaSet_9700.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_9700.info_Text.提示))
        End Try
    End Sub

    ''' <summary>
    ''' Calibrates mains voltage phase 1 from NumericUpDown2, with the same formula, window and
    ''' guard as Button1, writing with code 8.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If ComCmd.WriteJZData > 0 Then
            Exit Sub
        End If
        Try
            ReDim JZDataBuf(0)


            JZDataBuf(0) = NumericUpDown2.Value * 10 * RXishu.MainVolt(1) / (Math.Abs(RValue.MainVolt(1) - 1) + 1)

            If JZDataBuf(0) < 7000 Or JZDataBuf(0) > 13000 Then
                MsgBox(Info(ParaSet_9700.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_9700.info_Text.提示))
                Exit Sub
            End If

            ComCmd.WriteJZData = 8 + Addr_Adjust_9000
        Catch ex As Exception

            MsgBox(Info(ParaSet_9700.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_9700.info_Text.提示))
        End Try
    End Sub
    ''' <summary>
    ''' Calibrates mains voltage phase 2 from NumericUpDown3, writing with code 9.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If ComCmd.WriteJZData > 0 Then
            Exit Sub
        End If

        Try
            ReDim JZDataBuf(0)

            JZDataBuf(0) = NumericUpDown3.Value * 10 * RXishu.MainVolt(2) / (Math.Abs(RValue.MainVolt(2) - 1) + 1)

            If JZDataBuf(0) < 7000 Or JZDataBuf(0) > 13000 Then
                MsgBox(Info(ParaSet_9700.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_9700.info_Text.提示))
                Exit Sub
            End If

            ComCmd.WriteJZData = 9 + Addr_Adjust_9000
        Catch ex As Exception

            MsgBox(Info(ParaSet_9700.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_9700.info_Text.提示))
        End Try
    End Sub

    ''' <summary>
    ''' Calibrates all six mains voltage coefficients in one nine-slot request starting at code 1.
    ''' </summary>
    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If ComCmd.WriteJZData > 0 Then
            Exit Sub
        End If

        Try
            ' Slot k of the buffer lines up with JZSJData(k + 1), so the order here follows the
            ' register layout, not the phase numbering.
            ReDim JZDataBuf(8)


            JZDataBuf(0) = NumericUpDown16.Value * 10 * RXishu.MainVolt(3) / (Math.Abs(RValue.MainVolt(3) - 1) + 1)
            JZDataBuf(1) = NumericUpDown17.Value * 10 * RXishu.MainVolt(4) / (Math.Abs(RValue.MainVolt(4) - 1) + 1)
            JZDataBuf(2) = NumericUpDown18.Value * 10 * RXishu.MainVolt(5) / (Math.Abs(RValue.MainVolt(5) - 1) + 1)

            ' Slots 3–5 fall where JZSJData 4–6 hold GenVolt 3–5. They are set to 65535 and left
            ' out of the range check below.
            JZDataBuf(3) = 65535
            JZDataBuf(4) = 65535
            JZDataBuf(5) = 65535

            JZDataBuf(6) = NumericUpDown1.Value * 10 * RXishu.MainVolt(0) / (Math.Abs(RValue.MainVolt(0) - 1) + 1)
            JZDataBuf(7) = NumericUpDown2.Value * 10 * RXishu.MainVolt(1) / (Math.Abs(RValue.MainVolt(1) - 1) + 1)
            JZDataBuf(8) = NumericUpDown3.Value * 10 * RXishu.MainVolt(2) / (Math.Abs(RValue.MainVolt(2) - 1) + 1)


            ' If any one of the six computed coefficients is outside 7000–13000, the whole request
            ' is rejected, so a partial set is never written.
            If JZDataBuf(0) < 7000 Or JZDataBuf(0) > 13000 Or JZDataBuf(1) < 7000 Or JZDataBuf(1) > 13000 Or JZDataBuf(2) < 7000 Or JZDataBuf(2) > 13000 _
            Or JZDataBuf(6) < 7000 Or JZDataBuf(6) > 13000 Or JZDataBuf(7) < 7000 Or JZDataBuf(7) > 13000 Or JZDataBuf(8) < 7000 Or JZDataBuf(8) > 13000 Then
                MsgBox(Info(ParaSet_9700.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_9700.info_Text.提示))
                Exit Sub
            End If


            ComCmd.WriteJZData = 1 + Addr_Adjust_9000
        Catch ex As Exception
            MsgBox(Info(ParaSet_9700.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_9700.info_Text.提示))
        End Try

    End Sub

    ''' <summary>
    ''' Writes 10000 to all six mains coefficient slots, using the same nine-slot layout and 65535
    ''' filler as Button20. The values are fixed, so there is no Try block or range check.
    ''' </summary>
    Private Sub Button28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If ComCmd.WriteJZData > 0 Then
            Exit Sub
        End If
        ReDim JZDataBuf(8)
        JZDataBuf(0) = 10000
        JZDataBuf(1) = 10000
        JZDataBuf(2) = 10000

        JZDataBuf(3) = 65535
        JZDataBuf(4) = 65535
        JZDataBuf(5) = 65535

        JZDataBuf(6) = 10000
        JZDataBuf(7) = 10000
        JZDataBuf(8) = 10000


        ComCmd.WriteJZData = 1 + Addr_Adjust_9000
    End Sub

    ''' <summary>
    ''' Calibrates generator voltage phase 0 from NumericUpDown6, using the GenVolt reading and
    ''' coefficient in the same formula as the mains handlers.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If ComCmd.WriteJZData > 0 Then
            Exit Sub
        End If


        Try
            ReDim JZDataBuf(0)

            JZDataBuf(0) = NumericUpDown6.Value * 10 * RXishu.GenVolt(0) / (Math.Abs(RValue.GenVolt(0) - 1) + 1)

            If JZDataBuf(0) < 7000 Or JZDataBuf(0) > 13000 Then
                MsgBox(Info(ParaSet_9700.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_9700.info_Text.提示))
                Exit Sub
            End If

            ' Code 10 matches the JZSJData(10) slot read for GenVolt(0).
            ComCmd.WriteJZData = 10 + Addr_Adjust_9000
        Catch ex As Exception
            MsgBox(Info(ParaSet_9700.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_9700.info_Text.提示))

        End Try
    End Sub

    ''' <summary>
    ''' Calibrates generator voltage phase 1 from NumericUpDown5, writing with code 11 to match
    ''' JZSJData(11).
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If ComCmd.WriteJZData > 0 Then
            Exit Sub
        End If

        Try
            ReDim JZDataBuf(0)

            JZDataBuf(0) = NumericUpDown5.Value * 10 * RXishu.GenVolt(1) / (Math.Abs(RValue.GenVolt(1) - 1) + 1)

            If JZDataBuf(0) < 7000 Or JZDataBuf(0) > 13000 Then
                MsgBox(Info(ParaSet_9700.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_9700.info_Text.提示))
                Exit Sub
            End If

            ComCmd.WriteJZData = 11 + Addr_Adjust_9000
        Catch ex As Exception

            MsgBox(Info(ParaSet_9700.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_9700.info_Text.提示))
        End Try
    End Sub

    ''' <summary>
    ''' Calibrates generator voltage phase 2 from NumericUpDown4, writing with code 12 to match
    ''' JZSJData(12).
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If ComCmd.WriteJZData > 0 Then
            Exit Sub
        End If
        Try
            ReDim JZDataBuf(0)

            JZDataBuf(0) = NumericUpDown4.Value * 10 * RXishu.GenVolt(2) / (Math.Abs(RValue.GenVolt(2) - 1) + 1)

            If JZDataBuf(0) < 7000 Or JZDataBuf(0) > 13000 Then
                MsgBox(Info(ParaSet_9700.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_9700.info_Text.提示))
                Exit Sub
            End If

            ComCmd.WriteJZData = 12 + Addr_Adjust_9000
        Catch ex As Exception

            MsgBox(Info(ParaSet_9700.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_9700.info_Text.提示))
        End Try
    End Sub

#End Region

End Class
