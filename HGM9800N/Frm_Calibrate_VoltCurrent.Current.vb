' Turns operator-entered reference values for AC voltages, currents, DC voltages and one sensor
' input into correction coefficients and queues them for writing. Each guarded handler returns at
' once while ComCmd.WriteJZData is nonzero. Otherwise it fills the shared JZDataBuf, range-checks
' the result, and only then assigns the start register (Mod_Enum_9800N.Addr_Adjust_9000 plus an
' offset) to WriteJZData. The buffer slots map to consecutive offsets from that start.
' Single-channel buttons write one offset, the all-at-once buttons write a contiguous block over
' the same offsets, and the reset buttons write 1000 into those blocks.
Imports NorleNix
Imports NorleNix.Common

Partial Public Class Frm_Calibrate_VoltCurrent
    Inherits System.Windows.Forms.Form

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' A nonzero WriteJZData means a write address is already set, so returning here leaves
        ' JZDataBuf untouched until that value drops back to zero or below.
        If ComCmd.WriteJZData > 0 Then

            Exit Sub
        End If

        Try
            ReDim JZDataBuf(0)    ' 0 1000 => Mod_Enum_9800N.Addr_Adjust_9000 + 12 Ua2
            ' Coefficient = entered value × stored coefficient ÷ (|reading − 1| + 1). The divisor
            ' is never below 1, and for readings of 1 or more it equals the reading. Example: 230
            ' entered, RXishu 1000 and a reading of 240 give 230×1000/240 ≈ 958, which passes the
            ' check.
            JZDataBuf(0) = (NumericUpDown4.Value * CType(RXishu.GenVolt(2), Decimal)) / (Math.Abs((RValue.GenVolt(2)) - 1) + 1)
            ' Only results from 700 to 1300 are queued, which is within 30% of the 1000 that the
            ' reset buttons write. Any other result shows the rejection message and leaves
            ' WriteJZData unchanged.
            If (JZDataBuf(0) < 700) Or (JZDataBuf(0) > 1300) Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If

            ' Offset 12 is where slot 8 (Uc) of Button21's nine-word block lands, so both buttons
            ' update the same register.
            ComCmd.WriteJZData = Mod_Enum_9800N.Addr_Adjust_9000 + 12
        Catch ex As Exception
            ' Any exception in the calculation or conversion ends here, for example a result too
            ' large for JZDataBuf's element type. The address assignment is the last statement in
            ' the Try, so nothing is queued.
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End Try
    End Sub

    ' 一次性校准  4 5 6  7 21 22 23
    Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button21.Click
        If ComCmd.WriteJZData > 0 Then

            Exit Sub
        End If

        Try
            ' Nine slots written from offset 4 cover offsets 4–12. Slots 0–2 hold GenVolt(3..5),
            ' slots 3–5 fall on offsets 7–9, and slots 6–8 hold GenVolt(0..2) on offsets 10–12.
            ReDim JZDataBuf(8)
            JZDataBuf(0) = (NumericUpDown21.Value * CType(RXishu.GenVolt(3), Decimal)) / (Math.Abs((RValue.GenVolt(3)) - 1) + 1) ' 5   Mod_Enum_9800N.Addr_Adjust_9000+4
            JZDataBuf(1) = (NumericUpDown22.Value * CType(RXishu.GenVolt(4), Decimal)) / (Math.Abs((RValue.GenVolt(4)) - 1) + 1) ' 6   Mod_Enum_9800N.Addr_Adjust_9000+5
            JZDataBuf(2) = (NumericUpDown23.Value * CType(RXishu.GenVolt(5), Decimal)) / (Math.Abs((RValue.GenVolt(5)) - 1) + 1) ' 7   Mod_Enum_9800N.Addr_Adjust_9000+6
            JZDataBuf(3) = 65535   ' 不校正新电流系数值
            JZDataBuf(4) = 65535
            JZDataBuf(5) = 65535

            JZDataBuf(6) = (NumericUpDown6.Value * CType(RXishu.GenVolt(0), Decimal)) / (Math.Abs((RValue.GenVolt(0)) - 1) + 1) ' 21  Ua
            JZDataBuf(7) = (NumericUpDown5.Value * CType(RXishu.GenVolt(1), Decimal)) / (Math.Abs((RValue.GenVolt(1)) - 1) + 1) ' 22  Ub
            JZDataBuf(8) = (NumericUpDown4.Value * CType(RXishu.GenVolt(2), Decimal)) / (Math.Abs((RValue.GenVolt(2)) - 1) + 1) ' 23  Uc

            ' All six computed slots must pass. One out-of-range value rejects the whole block, so
            ' a partial set is never written.
            If (JZDataBuf(0) < 700) Or (JZDataBuf(0) > 1300) Or (JZDataBuf(1) < 700) Or (JZDataBuf(1) > 1300) Or (JZDataBuf(2) < 700) Or (JZDataBuf(2) > 1300) Or (JZDataBuf(6) < 700) Or (JZDataBuf(6) > 1300) Or (JZDataBuf(7) < 700) Or (JZDataBuf(7) > 1300) Or (JZDataBuf(8) < 700) Or (JZDataBuf(8) > 1300) Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If
            ComCmd.WriteJZData = Mod_Enum_9800N.Addr_Adjust_9000 + 4
        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End Try
    End Sub

    Private Sub Button29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button29.Click
        If ComCmd.WriteJZData > 0 Then

            Exit Sub
        End If
        ' Writes 1000 into the six voltage slots of the same offset 4–12 block, with 65535 kept in
        ' slots 3–5 as Button21 does.
        ReDim JZDataBuf(8)
        JZDataBuf(0) = 1000
        JZDataBuf(1) = 1000
        JZDataBuf(2) = 1000
        JZDataBuf(3) = 65535
        JZDataBuf(4) = 65535
        JZDataBuf(5) = 65535
        JZDataBuf(6) = 1000
        JZDataBuf(7) = 1000
        JZDataBuf(8) = 1000

        ComCmd.WriteJZData = Mod_Enum_9800N.Addr_Adjust_9000 + 4
    End Sub

    ' 50 51 52 53 54电流校正
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        If ComCmd.WriteJZData > 0 Then

            Exit Sub
        End If
        Try
            ReDim JZDataBuf(0)
            ' Current entries are multiplied by 10 before scaling. For example, 5.0 entered with
            ' RXishu 1000 and a reading of 50 gives 50×1000/50 = 1000.
            JZDataBuf(0) = (NumericUpDown9.Value * 10 * CType(RXishu.Current(0), Decimal)) / (Math.Abs((RValue.Current(0)) - 1) + 1)
            If (JZDataBuf(0) < 700) Or (JZDataBuf(0) > 1300) Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If
            ' Offsets 13–15 hold Current(0..2) and offset 16 holds Current(4), matching the
            ' four-slot block that Button22 writes from offset 13.
            ComCmd.WriteJZData = Mod_Enum_9800N.Addr_Adjust_9000 + 13
        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End Try


    End Sub
    ' 51
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        If ComCmd.WriteJZData > 0 Then

            Exit Sub
        End If
        Try
            ReDim JZDataBuf(0)
            JZDataBuf(0) = (NumericUpDown8.Value * 10 * CType(RXishu.Current(1), Decimal)) / (Math.Abs((RValue.Current(1)) - 1) + 1)
            If (JZDataBuf(0) < 700) Or (JZDataBuf(0) > 1300) Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If
            ComCmd.WriteJZData = Mod_Enum_9800N.Addr_Adjust_9000 + 14
        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End Try
    End Sub
    ' 52
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        If ComCmd.WriteJZData > 0 Then

            Exit Sub
        End If
        Try
            ReDim JZDataBuf(0)
            JZDataBuf(0) = (NumericUpDown7.Value * 10 * CType(RXishu.Current(2), Decimal)) / (Math.Abs((RValue.Current(2)) - 1) + 1)
            If (JZDataBuf(0) < 700) Or (JZDataBuf(0) > 1300) Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If
            ComCmd.WriteJZData = Mod_Enum_9800N.Addr_Adjust_9000 + 15
        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End Try
    End Sub

    Private Sub Button43_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button43.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(0)
        ' Only the calculation is inside Try. After an exception, its message is shown and
        ' execution falls through to the range check. At that point JZDataBuf(0) still holds the
        ' default that ReDim gave it; for a numeric buffer that is 0, which is rejected.
        Try
            JZDataBuf(0) = (NumericUpDown12.Value * 10 * CType(RXishu.Current(3), Decimal)) / (Math.Abs((RValue.Current(3)) - 1) + 1)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        If (JZDataBuf(0) < 700) Or (JZDataBuf(0) > 1300) Then
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
            Exit Sub
        End If
        ' Current(3) uses offset 31, outside the 13–16 block, so Button22 and Button30 never touch
        ' it.
        ComCmd.WriteJZData = Mod_Enum_9800N.Addr_Adjust_9000 + 31
    End Sub
    ' 7 A  100 0000
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub

        ReDim JZDataBuf(0)
        ' Follows the same pattern as Button43: a failed calculation is reported and then stopped
        ' by the range check. Current(4) goes to offset 16, the last slot of the Button22 block.
        Try
            JZDataBuf(0) = (NumericUpDown24.Value * 10 * CType(RXishu.Current(4), Decimal)) / (Math.Abs((RValue.Current(4)) - 1) + 1)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        If (JZDataBuf(0) < 700) Or (JZDataBuf(0) > 1300) Then
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
            Exit Sub
        End If
        ComCmd.WriteJZData = Mod_Enum_9800N.Addr_Adjust_9000 + 16

    End Sub

    '一次性校50 51 52 31 7A  电流
    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button22.Click
        If ComCmd.WriteJZData > 0 Then

            Exit Sub
        End If
        Try
            ' Four slots from offset 13 cover offsets 13–16. Current(3) is left out because its
            ' register at offset 31 is not adjacent.
            ReDim JZDataBuf(3)
            JZDataBuf(0) = (NumericUpDown9.Value * 10 * CType(RXishu.Current(0), Decimal)) / (Math.Abs((RValue.Current(0)) - 1) + 1)
            JZDataBuf(1) = (NumericUpDown8.Value * 10 * CType(RXishu.Current(1), Decimal)) / (Math.Abs((RValue.Current(1)) - 1) + 1)
            JZDataBuf(2) = (NumericUpDown7.Value * 10 * CType(RXishu.Current(2), Decimal)) / (Math.Abs((RValue.Current(2)) - 1) + 1)
            JZDataBuf(3) = (NumericUpDown24.Value * 10 * CType(RXishu.Current(4), Decimal)) / (Math.Abs((RValue.Current(4)) - 1) + 1)
            ' Any one of the four values out of 700–1300 rejects all four.
            If (JZDataBuf(0) < 700) Or (JZDataBuf(0) > 1300) Or (JZDataBuf(1) < 700) Or (JZDataBuf(1) > 1300) Or (JZDataBuf(2) < 700) Or (JZDataBuf(2) > 1300 Or (JZDataBuf(3) < 700 Or JZDataBuf(3) > 1300)) Then

                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))

                Exit Sub
            End If
            ComCmd.WriteJZData = Mod_Enum_9800N.Addr_Adjust_9000 + 13
        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End Try
    End Sub


    Private Sub Button30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button30.Click
        If ComCmd.WriteJZData > 0 Then

            Exit Sub
        End If
        ReDim JZDataBuf(3)  ' Mod_Enum_9800N.Addr_Adjust_9000+13 7 新电流系数
        ' Resets offsets 13–16 to 1000 and leaves offset 31 (Current(3)) unchanged.
        JZDataBuf(0) = 1000
        JZDataBuf(1) = 1000
        JZDataBuf(2) = 1000
        JZDataBuf(3) = 1000


        ComCmd.WriteJZData = Mod_Enum_9800N.Addr_Adjust_9000 + 13
    End Sub


    '61--65直流电流
    Private Sub Button42_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Does not test WriteJZData first. It writes three 1000s starting at offset 28 when
        ' GensACSystem is 1, and at offset 25 otherwise.
        ReDim JZDataBuf(2)
        JZDataBuf(0) = 1000
        JZDataBuf(1) = 1000
        JZDataBuf(2) = 1000
        If GensACSystem = 1 Then
            ComCmd.WriteJZData = Mod_Enum_9800N.Addr_Adjust_9000 + 28
        Else
            ComCmd.WriteJZData = Mod_Enum_9800N.Addr_Adjust_9000 + 25
        End If


    End Sub

    '63 64   Mod_Enum_9800N.Addr_Adjust_9000+17 64.DCV.02
    '        Mod_Enum_9800N.Addr_Adjust_9000+18 63.DCV.01

    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        If ComCmd.WriteJZData > 0 Then

            Exit Sub
        End If

        Try
            ReDim JZDataBuf(0)
            ' DC voltage entries are also scaled by 10. DCvoltage(0) and DCvoltage(1) go to
            ' offsets 17 and 18, the pair that Button24 writes together.
            JZDataBuf(0) = (NumericUpDown15.Value * 10 * CType(RXishu.DCvoltage(0), Decimal)) / (Math.Abs((RValue.DCvoltage((0))) - 1) + 1)
            If (JZDataBuf(0) < 700) Or (JZDataBuf(0) > 1300) Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If

            ComCmd.WriteJZData = Mod_Enum_9800N.Addr_Adjust_9000 + 17

        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End Try
    End Sub
    '64
    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click
        If ComCmd.WriteJZData > 0 Then

            Exit Sub
        End If

        Try
            ReDim JZDataBuf(0)
            JZDataBuf(0) = (NumericUpDown19.Value * 10 * CType(RXishu.DCvoltage(1), Decimal)) / (Math.Abs((RValue.DCvoltage((1))) - 1) + 1)
            If (JZDataBuf(0) < 700) Or (JZDataBuf(0) > 1300) Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If
            ComCmd.WriteJZData = Mod_Enum_9800N.Addr_Adjust_9000 + 18
        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End Try
    End Sub

    'Mod_Enum_9800N.Addr_Adjust_9000+33
    '35
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        If ComCmd.WriteJZData > 0 Then

            Exit Sub
        End If
        Try
            ReDim JZDataBuf(0)
            JZDataBuf(0) = (NumericUpDown25.Value * 10 * CType(RXishu.DCvoltage(2), Decimal)) / (Math.Abs((RValue.DCvoltage((2))) - 1) + 1)
            If (JZDataBuf(0) < 700) Or (JZDataBuf(0) > 1300) Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If
            ' DCvoltage(2) goes to offset 33, outside the 17–18 pair, so the combined and reset
            ' buttons leave it alone.
            ComCmd.WriteJZData = Mod_Enum_9800N.Addr_Adjust_9000 + 33
        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End Try
    End Sub

    '62 63 64
    Private Sub Button24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button24.Click
        If ComCmd.WriteJZData > 0 Then

            Exit Sub
        End If

        Try
            ' Two slots from offset 17 cover offsets 17–18, and both must pass before either is
            ' written.
            ReDim JZDataBuf(1)
            JZDataBuf(0) = (NumericUpDown15.Value * 10 * CType(RXishu.DCvoltage(0), Decimal)) / (Math.Abs((RValue.DCvoltage((0))) - 1) + 1)
            JZDataBuf(1) = (NumericUpDown19.Value * 10 * CType(RXishu.DCvoltage(1), Decimal)) / (Math.Abs((RValue.DCvoltage((1))) - 1) + 1)

            If (JZDataBuf(0) < 700) Or (JZDataBuf(0) > 1300) Or (JZDataBuf(1) < 700) Or (JZDataBuf(1) > 1300) Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If

            ComCmd.WriteJZData = Mod_Enum_9800N.Addr_Adjust_9000 + 17

        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End Try
    End Sub


    Private Sub Button32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button32.Click
        If ComCmd.WriteJZData > 0 Then

            Exit Sub
        End If
        ' Resets only offsets 17–18.
        ReDim JZDataBuf(1)
        JZDataBuf(0) = 1000
        JZDataBuf(1) = 1000



        ComCmd.WriteJZData = Mod_Enum_9800N.Addr_Adjust_9000 + 17

    End Sub


    '66 Sensor
    Private Sub Button26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button26.Click
        If ComCmd.WriteJZData > 0 Then

            Exit Sub
        End If
        Try
            ReDim JZDataBuf(0)
            ' ConfigList(1).ModValue selects the method. Value 2 scales with SensorC and writes to
            ' offset 47. Value 3 scales with SensorV and writes to offset 41. Any other value uses
            ' the additive correction below and writes to offset 35. All three use the same
            ' RValue.Sensor(0) reading.
            If BigConfig_2000.ConfigList(1).ModValue = 2 Then
                JZDataBuf(0) = (NumericUpDown20.Value * 10 * CType(RXishu.SensorC(0), Decimal)) / (Math.Abs((RValue.Sensor(0)) - 1) + 1)
                If (JZDataBuf(0) < 700) Or (JZDataBuf(0) > 1300) Then
                    MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If
                ComCmd.WriteJZData = Mod_Enum_9800N.Addr_Adjust_9000 + 47
            ElseIf BigConfig_2000.ConfigList(1).ModValue = 3 Then
                JZDataBuf(0) = (NumericUpDown20.Value * 10 * CType(RXishu.SensorV(0), Decimal)) / (Math.Abs((RValue.Sensor(0)) - 1) + 1)
                If (JZDataBuf(0) < 700) Or (JZDataBuf(0) > 1300) Then
                    MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If
                ComCmd.WriteJZData = Mod_Enum_9800N.Addr_Adjust_9000 + 41
            Else
                ' Additive correction in signed 16-bit terms: entered×10 − reading + previous
                ' SensorR. Example: 50.0 entered (500), a reading of 495 and a previous value of 3
                ' give 8. CUShort throws OverflowException for a negative entry or one above
                ' 6553.5, and the Catch below handles it.
                JZDataBuf(0) = SharedFun.Cuint16(SharedFun.Cint16(CUShort(NumericUpDown20.Value * 10)) - SharedFun.Cint16(RValue.Sensor(0)) + SharedFun.Cint16(RXishu.SensorR(0)))
                ' Rejects values strictly between 200 and 65336, so 0–200 and 65336–65535 are
                ' accepted. As a 16-bit pattern 65336 is −200, so corrections of up to about ±200
                ' pass.
                If JZDataBuf(0) < 65336 And JZDataBuf(0) > 200 Then
                    MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If
                ComCmd.WriteJZData = Mod_Enum_9800N.Addr_Adjust_9000 + 35
            End If
        Catch ex As Exception
            ' Catches failures in any of the three branches with the same rejection message. Each
            ' branch assigns the address last, so nothing is queued after an exception.
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End Try

    End Sub

End Class
