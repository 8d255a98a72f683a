' Shows live phase voltages, currents, DC voltage and sensor readings on each timer tick, and
' turns target values entered by the operator into new calibration coefficients that are queued
' for writing. The tick copies raw readings from RealTimeData into RValue and stored coefficients
' from JZSJData into RXishu. The button handlers read both to compute each new coefficient. Each
' handler fills JZDataBuf and then sets ComCmd.WriteJZData to an offset added to Addr_Adjust_9000.
' While WriteJZData is nonzero every handler returns at once, so a queued request is not replaced
' by another click.
Option Strict Off
Option Explicit On

Imports NorleNix
Imports NorleNix.Common

Partial Public Class Frm_Calibrate_VoltCurrent
    Inherits Form

    ''' <summary>
    ''' Refreshes every displayed value from the shared buffers on each call and keeps no state of
    ''' its own between ticks.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' On a communication or data error the panel is disabled and the sub returns before any
        ' copy, so the labels keep the last values they showed.
        If ComData_Err = True Or Com_Err = True Then
            Me.Panel1.Enabled = False
            Exit Sub
        Else
            Me.Panel1.Enabled = True
        End If

        ' The first three MainVolt entries come from RealTimeData 3–5 and the last three from 0–2.
        ' GenVolt follows the same swap (23–25, then 20–22), so the index order here differs from
        ' the raw order.
        RValue.MainVolt(0) = RealTimeData(3)
        RValue.MainVolt(1) = RealTimeData(4)
        RValue.MainVolt(2) = RealTimeData(5)
        RValue.MainVolt(3) = RealTimeData(0)
        RValue.MainVolt(4) = RealTimeData(1)
        RValue.MainVolt(5) = RealTimeData(2)
        RValue.GenVolt(0) = RealTimeData(23)
        RValue.GenVolt(1) = RealTimeData(24)
        RValue.GenVolt(2) = RealTimeData(25)
        RValue.GenVolt(3) = RealTimeData(20)
        RValue.GenVolt(4) = RealTimeData(21)
        RValue.GenVolt(5) = RealTimeData(22)
        RValue.Current(0) = RealTimeData(60)
        RValue.Current(1) = RealTimeData(61)
        RValue.Current(2) = RealTimeData(62)
        RValue.Current(3) = RealTimeData(63)
        RValue.Sensor(0) = RealTimeData(114)
        RValue.Sensor(1) = RealTimeData(116)
        RValue.Sensor(2) = RealTimeData(118)
        RValue.Sensor(3) = RealTimeData(120)
        RValue.Sensor(4) = RealTimeData(122)
        RValue.Sensor(5) = RealTimeData(124)
        RValue.DCvoltage(0) = RealTimeData(108)

        ' Each index is written as an integer division by 24, so 168 \ 24 gives 7 and 24 \ 24
        ' gives 1. MainVolt(0..2) therefore read JZSJData 7–9 and MainVolt(3..5) read 1–3. GenVolt
        ' uses indices 10–12 and 4–6, Current uses 13–16 and DCvoltage uses 17–18.
        RXishu.MainVolt(0) = JZSJData(168 \ 24)
        RXishu.MainVolt(1) = JZSJData(192 \ 24)
        RXishu.MainVolt(2) = JZSJData(216 \ 24)
        RXishu.MainVolt(3) = JZSJData(24 \ 24)
        RXishu.MainVolt(4) = JZSJData(48 \ 24)
        RXishu.MainVolt(5) = JZSJData(72 \ 24)
        RXishu.GenVolt(0) = JZSJData(240 \ 24)
        RXishu.GenVolt(1) = JZSJData(264 \ 24)
        RXishu.GenVolt(2) = JZSJData(288 \ 24)
        RXishu.GenVolt(3) = JZSJData(96 \ 24)
        RXishu.GenVolt(4) = JZSJData(120 \ 24)
        RXishu.GenVolt(5) = JZSJData(144 \ 24)
        RXishu.Current(0) = JZSJData(312 \ 24)
        RXishu.Current(1) = JZSJData(336 \ 24)
        RXishu.Current(2) = JZSJData(360 \ 24)
        RXishu.Current(3) = JZSJData(384 \ 24)
        RXishu.SensorR(0) = JZSJData(840 \ 24)
        RXishu.SensorR(1) = JZSJData(864 \ 24)
        RXishu.SensorR(2) = JZSJData(888 \ 24)
        RXishu.SensorR(3) = JZSJData(912 \ 24)
        RXishu.SensorR(4) = JZSJData(936 \ 24)
        RXishu.SensorR(5) = JZSJData(960 \ 24)
        RXishu.SensorV(1) = JZSJData(1008 \ 24)
        RXishu.SensorV(3) = JZSJData(1056 \ 24)
        RXishu.SensorC(1) = JZSJData(984 \ 24)
        RXishu.SensorC(3) = JZSJData(1032 \ 24)
        RXishu.DCvoltage(0) = JZSJData(408 \ 24)
        RXishu.DCvoltage(1) = JZSJData(432 \ 24)


        ' Voltages are shown unscaled, and Option Strict Off lets each number be converted to
        ' label text implicitly.
        Me.Label2.Text = RValue.MainVolt(0)
        Me.Label3.Text = RValue.MainVolt(1)
        Me.Label5.Text = RValue.MainVolt(2)
        Me.Label33.Text = RValue.MainVolt(3)
        Me.Label35.Text = RValue.MainVolt(4)
        Me.Label39.Text = RValue.MainVolt(5)
        Me.Label11.Text = RValue.GenVolt(0)
        Me.Label9.Text = RValue.GenVolt(1)
        Me.Label7.Text = RValue.GenVolt(2)
        Me.Label41.Text = RValue.GenVolt(3)
        Me.Label43.Text = RValue.GenVolt(4)
        Me.Label50.Text = RValue.GenVolt(5)
        ' Currents and DC voltage are held as raw tenths, so a raw 123 is shown as 12.3.
        Me.Label17.Text = Format(RValue.Current(0) / 10, "0.0")
        Me.Label15.Text = Format(RValue.Current(1) / 10, "0.0")
        Me.Label13.Text = Format(RValue.Current(2) / 10, "0.0")
        Me.Label63.Text = Format(RValue.Current(3) / 10, "0.0")
        Me.Label29.Text = Format(RValue.DCvoltage(0) / 10, "0.0")

        ' The marker values are checked before any scaling: a raw 32767 shows "+ + +" and 65535
        ' shows "x x x". Every other value is divided by 10.
        If RValue.Sensor(0) = 32767 Then
            Me.Label47.Text = "+ + +"
        ElseIf RValue.Sensor(0) = 65535 Then
            Me.Label47.Text = "x x x"
        Else
            Me.Label47.Text = Format(RValue.Sensor(0) / 10, "#0.0")
        End If

        ' ConfigList(40).ModValue chooses both the scale for Sensor(1) and which of three radio
        ' buttons is drawn in red. A value of 2 divides by 100, 3 divides by 1000, and anything
        ' else divides by 10, so a raw 1234 shows as 12.34, 1.234 or 123.4.
        If BigConfig_Sensor.ConfigList(40).ModValue = 2 Then
            Me.RadioButton3.ForeColor = Color.Black
            Me.RadioButton4.ForeColor = Color.Red
            Me.RadioButton5.ForeColor = Color.Black
            If RValue.Sensor(1) = 32767 Then
                Me.Label21.Text = "+ + +"
            ElseIf RValue.Sensor(1) = 65535 Then
                Me.Label21.Text = "x x x"
            Else
                Me.Label21.Text = Format(RValue.Sensor(1) / 100, "#0.00")
            End If
        ElseIf BigConfig_Sensor.ConfigList(40).ModValue = 3 Then
            Me.RadioButton3.ForeColor = Color.Black
            Me.RadioButton4.ForeColor = Color.Black
            Me.RadioButton5.ForeColor = Color.Red
            If RValue.Sensor(1) = 32767 Then
                Me.Label21.Text = "+ + +"
            ElseIf RValue.Sensor(1) = 65535 Then
                Me.Label21.Text = "x x x"
            Else
                Me.Label21.Text = Format(RValue.Sensor(1) / 1000, "#0.000")
            End If
        Else
            Me.RadioButton3.ForeColor = Color.Red
            Me.RadioButton4.ForeColor = Color.Black
            Me.RadioButton5.ForeColor = Color.Black
            If RValue.Sensor(1) = 32767 Then
                Me.Label21.Text = "+ + +"
            ElseIf RValue.Sensor(1) = 65535 Then
                Me.Label21.Text = "x x x"
            Else
                Me.Label21.Text = Format(RValue.Sensor(1) / 10, "#0.0")
            End If
        End If


        ' Sensor(2) uses a fixed divide-by-10 scale and the same two marker values.
        If RValue.Sensor(2) = 32767 Then
            Me.Label19.Text = "+ + +"
        ElseIf RValue.Sensor(2) = 65535 Then
            Me.Label19.Text = "x x x"
        Else
            Me.Label19.Text = Format(RValue.Sensor(2) / 10, "#0.0")
        End If

        ' Makes the same three-way choice as for Sensor(1), keyed on ConfigList(118).ModValue,
        ' with the result shown in Label65 and the red highlight on RadioButton6, 11 or 10.
        If BigConfig_Sensor.ConfigList(118).ModValue = 2 Then
            Me.RadioButton6.ForeColor = Color.Black
            Me.RadioButton11.ForeColor = Color.Red
            Me.RadioButton10.ForeColor = Color.Black
            If RValue.Sensor(3) = 32767 Then
                Me.Label65.Text = "+ + +"
            ElseIf RValue.Sensor(3) = 65535 Then
                Me.Label65.Text = "x x x"
            Else
                Me.Label65.Text = Format(RValue.Sensor(3) / 100, "#0.00")
            End If
        ElseIf BigConfig_Sensor.ConfigList(118).ModValue = 3 Then
            Me.RadioButton6.ForeColor = Color.Black
            Me.RadioButton11.ForeColor = Color.Black
            Me.RadioButton10.ForeColor = Color.Red
            If RValue.Sensor(3) = 32767 Then
                Me.Label65.Text = "+ + +"
            ElseIf RValue.Sensor(3) = 65535 Then
                Me.Label65.Text = "x x x"
            Else
                Me.Label65.Text = Format(RValue.Sensor(3) / 1000, "#0.000")
            End If
        Else
            Me.RadioButton6.ForeColor = Color.Red
            Me.RadioButton11.ForeColor = Color.Black
            Me.RadioButton10.ForeColor = Color.Black
            If RValue.Sensor(3) = 32767 Then
                Me.Label65.Text = "+ + +"
            ElseIf RValue.Sensor(3) = 65535 Then
                Me.Label65.Text = "x x x"
            Else
                Me.Label65.Text = Format(RValue.Sensor(3) / 10, "#0.0")
            End If
        End If

        ' Sensor(4) is always shown with one decimal, after the usual marker checks.
        If RValue.Sensor(4) = 32767 Then
            Me.Label68.Text = "+ + +"
        ElseIf RValue.Sensor(4) = 65535 Then
            Me.Label68.Text = "x x x"
        Else
            Me.Label68.Text = Format(RValue.Sensor(4) / 10, "#0.0")
        End If


    End Sub

    ''' <summary>
    ''' Calibrates MainVolt(0) alone from the target in NumericUpDown1 and queues a one-value write.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' While WriteJZData is nonzero the click does nothing and leaves both JZDataBuf and the
        ' queued offset untouched.
        If ComCmd.WriteJZData > 0 Then Exit Sub

        Try
            ReDim JZDataBuf(0)
            ' The new coefficient is target × current coefficient ÷ (|reading − 1| + 1). For a
            ' reading of 1 or more the divisor equals the reading, and it is never below 1, so a
            ' reading of 0 gives a divisor of 2 and no division by zero can occur. Example: target
            ' 220, coefficient 1000 and reading 200 give 1100.
            JZDataBuf(0) = NumericUpDown1.Value * RXishu.MainVolt(0) / (Math.Abs(RValue.MainVolt(0) - 1) + 1)

            ' Coefficients outside 700–1300 are refused. With target 220, coefficient 1000 and
            ' reading 150 the result is about 1467, so the message is shown and WriteJZData is not
            ' set. JZDataBuf has still been replaced by the one-element array.
            If JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300 Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If
            ' Offset 7 is the same number as the JZSJData index the tick reads MainVolt(0)'s
            ' coefficient from (168 \ 24). Setting this last means the buffer is complete before
            ' WriteJZData becomes nonzero.
            ComCmd.WriteJZData = 7 + Mod_Enum_HES7120_PV.Addr_Adjust_9000

        Catch ex As Exception
            ' Any exception during the calculation or conversion, such as an overflow, produces
            ' the same out-of-range message, and no write is queued.
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End Try

    End Sub


    ''' <summary>
    ''' Follows the same steps as Button1 for MainVolt(1), using NumericUpDown2 and offset 8, which
    ''' matches JZSJData index 192 \ 24.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub

        Try

            ReDim JZDataBuf(0)
            JZDataBuf(0) = NumericUpDown2.Value * RXishu.MainVolt(1) / (Math.Abs(RValue.MainVolt(1) - 1) + 1)

            If JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300 Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If
            ComCmd.WriteJZData = 8 + Mod_Enum_HES7120_PV.Addr_Adjust_9000
        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End Try
    End Sub


    ''' <summary>
    ''' Follows the same steps for MainVolt(2), using NumericUpDown3 and offset 9 (216 \ 24).
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub

        Try

            ReDim JZDataBuf(0)
            JZDataBuf(0) = NumericUpDown3.Value * RXishu.MainVolt(2) / (Math.Abs(RValue.MainVolt(2) - 1) + 1)

            If JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300 Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If

            ComCmd.WriteJZData = 9 + Mod_Enum_HES7120_PV.Addr_Adjust_9000
        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End Try
    End Sub


    ''' <summary>
    ''' Calibrates all six MainVolt channels in one nine-value write starting at offset 1.
    ''' </summary>
    Private Sub Button20_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button20.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub
        Try
            ' Buffer slot k lines up with JZSJData index 1 + k as read by the tick. Slots 0–2 hold
            ' MainVolt(3..5) (indices 1–3) and slots 6–8 hold MainVolt(0..2) (indices 7–9).
            ReDim JZDataBuf(8)
            JZDataBuf(0) = NumericUpDown16.Value * RXishu.MainVolt(3) / (Math.Abs(RValue.MainVolt(3) - 1) + 1)
            JZDataBuf(1) = NumericUpDown17.Value * RXishu.MainVolt(4) / (Math.Abs(RValue.MainVolt(4) - 1) + 1)
            JZDataBuf(2) = NumericUpDown18.Value * RXishu.MainVolt(5) / (Math.Abs(RValue.MainVolt(5) - 1) + 1)
            ' Slots 3–5 fall where the tick reads the GenVolt(3..5) coefficients (indices 4–6),
            ' and they are filled with &HFFFF instead of computed values.
            JZDataBuf(3) = &HFFFF
            JZDataBuf(4) = &HFFFF
            JZDataBuf(5) = &HFFFF
            JZDataBuf(6) = NumericUpDown1.Value * RXishu.MainVolt(0) / (Math.Abs(RValue.MainVolt(0) - 1) + 1)
            JZDataBuf(7) = NumericUpDown2.Value * RXishu.MainVolt(1) / (Math.Abs(RValue.MainVolt(1) - 1) + 1)
            JZDataBuf(8) = NumericUpDown3.Value * RXishu.MainVolt(2) / (Math.Abs(RValue.MainVolt(2) - 1) + 1)

            ' A single value outside 700–1300 rejects the whole group, so none of the six channels
            ' is queued.
            If JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300 Or JZDataBuf(1) < 700 Or JZDataBuf(1) > 1300 Or JZDataBuf(2) < 700 Or JZDataBuf(2) > 1300 Or JZDataBuf(6) < 700 Or JZDataBuf(6) > 1300 Or JZDataBuf(7) < 700 Or JZDataBuf(7) > 1300 Or JZDataBuf(8) < 700 Or JZDataBuf(8) > 1300 Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If

            ' Offset 1 is the start of the nine-slot block laid out above.
            ComCmd.WriteJZData = 1 + Mod_Enum_HES7120_PV.Addr_Adjust_9000
        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End Try
    End Sub


    ''' <summary>
    ''' Resets the six MainVolt coefficients to 1000, using the same slot layout, &amp;HFFFF filler
    ''' and offset as Button20. No range check or Try is used because every value is fixed.
    ''' </summary>
    Private Sub Button28_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button28.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(8)
        JZDataBuf(0) = 1000
        JZDataBuf(1) = 1000
        JZDataBuf(2) = 1000
        JZDataBuf(3) = &HFFFF
        JZDataBuf(4) = &HFFFF
        JZDataBuf(5) = &HFFFF
        JZDataBuf(6) = 1000
        JZDataBuf(7) = 1000
        JZDataBuf(8) = 1000
        ComCmd.WriteJZData = 1 + Mod_Enum_HES7120_PV.Addr_Adjust_9000
    End Sub

    ''' <summary>
    ''' Calibrates GenVolt(0) from NumericUpDown6 with the same formula and 700–1300 range as
    ''' Button1. Offset 10 matches JZSJData index 240 \ 24.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button6.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub

        Try

            ReDim JZDataBuf(0)
            JZDataBuf(0) = NumericUpDown6.Value * RXishu.GenVolt(0) / (Math.Abs(RValue.GenVolt(0) - 1) + 1)

            If JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300 Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If

            ComCmd.WriteJZData = 10 + Mod_Enum_HES7120_PV.Addr_Adjust_9000
        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End Try
    End Sub

    ''' <summary>
    ''' Calibrates GenVolt(1) from NumericUpDown5 at offset 11 (264 \ 24).
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button5.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub

        Try

            ReDim JZDataBuf(0)
            JZDataBuf(0) = NumericUpDown5.Value * RXishu.GenVolt(1) / (Math.Abs(RValue.GenVolt(1) - 1) + 1)

            If JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300 Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If

            ComCmd.WriteJZData = 11 + Mod_Enum_HES7120_PV.Addr_Adjust_9000
        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End Try
    End Sub

    ''' <summary>
    ''' Calibrates GenVolt(2) from NumericUpDown4 at offset 12 (288 \ 24). The up-down controls are
    ''' numbered in the reverse order of the channels they feed.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button4.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub

        Try

            ReDim JZDataBuf(0)
            JZDataBuf(0) = NumericUpDown4.Value * RXishu.GenVolt(2) / (Math.Abs(RValue.GenVolt(2) - 1) + 1)

            If JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300 Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If

            ComCmd.WriteJZData = 12 + Mod_Enum_HES7120_PV.Addr_Adjust_9000
        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End Try
    End Sub

    ''' <summary>
    ''' Queues a group write for all six GenVolt channels starting at offset 4, so slot k lines up
    ''' with JZSJData index 4 + k.
    ''' </summary>
    Private Sub Button21_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button21.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub
        Try
            ReDim JZDataBuf(8)
            JZDataBuf(0) = NumericUpDown21.Value * RXishu.GenVolt(3) / (Math.Abs(RValue.GenVolt(3) - 1) + 1)
            JZDataBuf(1) = NumericUpDown22.Value * RXishu.GenVolt(4) / (Math.Abs(RValue.GenVolt(4) - 1) + 1)
            JZDataBuf(2) = NumericUpDown23.Value * RXishu.GenVolt(5) / (Math.Abs(RValue.GenVolt(5) - 1) + 1)
            ' Slots 3–5 land on indices 7–9, the MainVolt(0..2) coefficients, and get &HFFFF.
            ' Slots 0–2 carry GenVolt(3..5) (indices 4–6) and slots 6–8 carry GenVolt(0..2)
            ' (indices 10–12).
            JZDataBuf(3) = &HFFFF
            JZDataBuf(4) = &HFFFF
            JZDataBuf(5) = &HFFFF
            JZDataBuf(6) = NumericUpDown6.Value * RXishu.GenVolt(0) / (Math.Abs(RValue.GenVolt(0) - 1) + 1)
            JZDataBuf(7) = NumericUpDown5.Value * RXishu.GenVolt(1) / (Math.Abs(RValue.GenVolt(1) - 1) + 1)
            JZDataBuf(8) = NumericUpDown4.Value * RXishu.GenVolt(2) / (Math.Abs(RValue.GenVolt(2) - 1) + 1)


            ' As in Button20, one out-of-range value blocks the write for all six channels.
            If JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300 Or JZDataBuf(1) < 700 Or JZDataBuf(1) > 1300 Or JZDataBuf(2) < 700 Or JZDataBuf(2) > 1300 Or JZDataBuf(6) < 700 Or JZDataBuf(6) > 1300 Or JZDataBuf(7) < 700 Or JZDataBuf(7) > 1300 Or JZDataBuf(8) < 700 Or JZDataBuf(8) > 1300 Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If
            ComCmd.WriteJZData = 4 + Mod_Enum_HES7120_PV.Addr_Adjust_9000

        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End Try
    End Sub


End Class
