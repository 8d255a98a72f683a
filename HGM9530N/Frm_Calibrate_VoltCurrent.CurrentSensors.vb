' Turns reference values entered in NumericUpDown controls into calibration words for AC phases,
' DC and battery voltage, and analog sensors, and posts them through two shared slots: the array
' Define_9530N.JZDataBuf and the request code NorleNix.Common.ComCmd.WriteJZData. Every handler
' returns at once if WriteJZData is above zero, otherwise builds a fresh buffer, computes each
' word from the entered value, a coefficient in RXishu and a reading in RValue, and range-checks
' it. WriteJZData is assigned an offset plus Mod_Enum_9530N.Addr_Adjust_9000 only after the buffer
' is complete and accepted. Reset buttons write fixed baseline words with no checks.
Partial Public Class Frm_Calibrate_VoltCurrent
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Source of the per-channel values (Current, DCvoltage, Sensor) that each gain formula divides
    ''' by and each resistance formula subtracts; these handlers only read it.
    ''' </summary>
    Dim RValue As ReadValue
    ''' <summary>
    ''' Source of the coefficients (Current, DCvoltage, SensorR, SensorC, SensorV) that each new
    ''' word is scaled from or offset against; these handlers only read it.
    ''' </summary>
    Dim RXishu As ReadXishu

    ''' <summary>
    ''' Resets all nine entries: 10000 at indices 0–2 and 6–8, 65535 at 3–5, sent with offset 4; no
    ''' range check because every value is fixed.
    ''' </summary>
    Private Sub Button29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button29.Click
        ' Guard shared by every handler: while WriteJZData is above zero the click does nothing,
        ' so the buffer tied to that code is not replaced.
        If NorleNix.Common.ComCmd.WriteJZData > 0 Then Return

        ' New Long(8) gives nine elements, indices 0 to 8.
        Define_9530N.JZDataBuf = New Long(8) {}

        Define_9530N.JZDataBuf(0) = 10000 '下发交流电压 微调系数
        Define_9530N.JZDataBuf(1) = 10000
        Define_9530N.JZDataBuf(2) = 10000
        Define_9530N.JZDataBuf(3) = 65535
        Define_9530N.JZDataBuf(4) = 65535
        Define_9530N.JZDataBuf(5) = 65535
        Define_9530N.JZDataBuf(6) = 10000
        Define_9530N.JZDataBuf(7) = 10000
        Define_9530N.JZDataBuf(8) = 10000
        ' Assigned only after all nine entries are filled.
        NorleNix.Common.ComCmd.WriteJZData = 4 + Mod_Enum_9530N.Addr_Adjust_9000
    End Sub

    ''' <summary>
    ''' Phase A gain: new word = entered value × 10 × coefficient ÷ (|reading − 1| + 1).
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        If NorleNix.Common.ComCmd.WriteJZData > 0 Then Return

        Try
            ' A single-element buffer; the request offset is what says which channel it belongs
            ' to.
            Define_9530N.JZDataBuf = New Long(0) {}
            ' The denominator equals the reading when it is 1 or more and 2 minus the reading
            ' below 1, so it is never under 1 and never zero. Example: entered 220, coefficient
            ' 10000, reading 2300 gives 220×10×10000/2300 ≈ 9565.
            Define_9530N.JZDataBuf(0) = NumericUpDown9.Value * 10 * RXishu.Current(0) / (Math.Abs(RValue.Current(0) - 1) + 1) '下发电压值 UC系数
            ' Accepts only 7000 to 13000, within 30 percent of the 10000 baseline the reset button
            ' writes; 9565 passes, while a reading of 1500 with the same inputs gives about 14667
            ' and is refused.
            If (Define_9530N.JZDataBuf(0) < 7000) Or (Define_9530N.JZDataBuf(0) > 13000) Then
                MsgBox(Common_9530N.Info(ParaSet_9530N.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_9530N.Info(ParaSet_9530N.info_Text.提示))
                Exit Sub
            End If
            ' Offset 13 with one entry; the all-phase button uses the same offset with a 19-entry
            ' buffer.
            NorleNix.Common.ComCmd.WriteJZData = 13 + Mod_Enum_9530N.Addr_Adjust_9000  '下发A相 UC调整
        Catch ex As Exception
            MsgBox(Common_9530N.Info(ParaSet_9530N.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_9530N.Info(ParaSet_9530N.info_Text.提示))
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Phase B counterpart of Button9_Click, using index 1, NumericUpDown8 and offset 14.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        If NorleNix.Common.ComCmd.WriteJZData > 0 Then Return

        Try
            Define_9530N.JZDataBuf = New Long(0) {}
            Define_9530N.JZDataBuf(0) = NumericUpDown8.Value * 10 * RXishu.Current(1) / (Math.Abs(RValue.Current(1) - 1) + 1) '下发电压值 UC系数
            If (Define_9530N.JZDataBuf(0) < 7000) Or (Define_9530N.JZDataBuf(0) > 13000) Then
                MsgBox(Common_9530N.Info(ParaSet_9530N.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_9530N.Info(ParaSet_9530N.info_Text.提示))
                Exit Sub
            End If
            NorleNix.Common.ComCmd.WriteJZData = 14 + Mod_Enum_9530N.Addr_Adjust_9000  '下发B相 UC调整
        Catch ex As Exception
            MsgBox(Common_9530N.Info(ParaSet_9530N.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_9530N.Info(ParaSet_9530N.info_Text.提示))
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Phase C counterpart, using index 2, NumericUpDown7 and offset 15.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        If NorleNix.Common.ComCmd.WriteJZData > 0 Then Return

        Try

            Define_9530N.JZDataBuf = New Long(0) {}
            Define_9530N.JZDataBuf(0) = NumericUpDown7.Value * 10 * RXishu.Current(2) / (Math.Abs(RValue.Current(2) - 1) + 1) '下发电压值 UC系数
            If (Define_9530N.JZDataBuf(0) < 7000) Or (Define_9530N.JZDataBuf(0) > 13000) Then
                MsgBox(Common_9530N.Info(ParaSet_9530N.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_9530N.Info(ParaSet_9530N.info_Text.提示))
                Exit Sub
            End If
            NorleNix.Common.ComCmd.WriteJZData = 15 + Mod_Enum_9530N.Addr_Adjust_9000  '下发C相 UC调整
        Catch ex As Exception
            MsgBox(Common_9530N.Info(ParaSet_9530N.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_9530N.Info(ParaSet_9530N.info_Text.提示))
            Exit Sub

        End Try
    End Sub

    ''' <summary>
    ''' Same gain formula for index 3 and NumericUpDown12, sent with offset 31.
    ''' </summary>
    Private Sub Button43_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button43.Click
        If NorleNix.Common.ComCmd.WriteJZData > 0 Then Return

        ' The buffer is created before the Try, so it exists even if the calculation throws.
        Define_9530N.JZDataBuf = New Long(0) {}
        Try
            Define_9530N.JZDataBuf(0) = NumericUpDown12.Value * 10 * RXishu.Current(3) / (Math.Abs(RValue.Current(3) - 1) + 1) '下发电压值 UC系数

        Catch ex As Exception
            ' Unlike the other handlers, an exception here shows its own text and execution
            ' continues to the range check.
            MsgBox(ex.Message)
        End Try

        ' After a failed calculation entry 0 still holds the Long default 0, which is below 7000,
        ' so this check refuses it and no request is set.
        If (Define_9530N.JZDataBuf(0) < 7000) Or (Define_9530N.JZDataBuf(0) > 13000) Then
            MsgBox(Common_9530N.Info(ParaSet_9530N.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_9530N.Info(ParaSet_9530N.info_Text.提示))
            Exit Sub
        End If
        NorleNix.Common.ComCmd.WriteJZData = 31 + Mod_Enum_9530N.Addr_Adjust_9000  '下发ABC相 UC调整

    End Sub

    ''' <summary>
    ''' Sends the four computed gains in one 19-entry buffer: indices 0–2 from NumericUpDown9, 8 and
    ''' 7, index 18 from NumericUpDown12.
    ''' </summary>
    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button22.Click
        If NorleNix.Common.ComCmd.WriteJZData > 0 Then Return

        Try

            Define_9530N.JZDataBuf = New Long(18) {}

            Define_9530N.JZDataBuf(0) = NumericUpDown9.Value * 10 * RXishu.Current(0) / (Math.Abs(RValue.Current(0) - 1) + 1) '下发A相 UC系数

            Define_9530N.JZDataBuf(1) = NumericUpDown8.Value * 10 * RXishu.Current(1) / (Math.Abs(RValue.Current(1) - 1) + 1) '下发B相 UC系数

            Define_9530N.JZDataBuf(2) = NumericUpDown7.Value * 10 * RXishu.Current(2) / (Math.Abs(RValue.Current(2) - 1) + 1) '下发C相 UC系数
            ' Entries 3 through 17 are fixed at 65535 and are not range-checked.
            For i As Integer = 3 To 17
                Define_9530N.JZDataBuf(i) = 65535
            Next
            Define_9530N.JZDataBuf(18) = NumericUpDown12.Value * 10 * RXishu.Current(3) / (Math.Abs(RValue.Current(3) - 1) + 1) '下发ABC相 UC系数
            ' One gain outside 7000–13000 refuses the whole buffer; none is sent partially.
            If (Define_9530N.JZDataBuf(0) < 7000) Or (Define_9530N.JZDataBuf(0) > 13000) Or (Define_9530N.JZDataBuf(1) < 7000) Or (Define_9530N.JZDataBuf(1) > 13000) Or (Define_9530N.JZDataBuf(2) < 7000) Or (Define_9530N.JZDataBuf(2) > 13000) Or (Define_9530N.JZDataBuf(18) < 7000) Or (Define_9530N.JZDataBuf(18) > 13000) Then
                MsgBox(Common_9530N.Info(ParaSet_9530N.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_9530N.Info(ParaSet_9530N.info_Text.提示))
                Exit Sub
            End If
            ' Same offset 13 as the phase A button; only the buffer length differs between the two
            ' requests.
            NorleNix.Common.ComCmd.WriteJZData = 13 + Mod_Enum_9530N.Addr_Adjust_9000  '下发UC和电压校准

        Catch ex As Exception
            MsgBox(Common_9530N.Info(ParaSet_9530N.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_9530N.Info(ParaSet_9530N.info_Text.提示))
            Exit Sub

        End Try
    End Sub

    ''' <summary>
    ''' Baseline reset of the 19-entry layout: 10000 in the four gain slots, 65535 in entries 3–17,
    ''' with no checks.
    ''' </summary>
    Private Sub Button30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button30.Click
        If NorleNix.Common.ComCmd.WriteJZData > 0 Then Return

        Define_9530N.JZDataBuf = New Long(18) {}

        Define_9530N.JZDataBuf(0) = 10000 '下发UC系数
        Define_9530N.JZDataBuf(1) = 10000
        Define_9530N.JZDataBuf(2) = 10000
        For i As Integer = 3 To 17
            Define_9530N.JZDataBuf(i) = 65535
        Next
        Define_9530N.JZDataBuf(18) = 10000
        NorleNix.Common.ComCmd.WriteJZData = 13 + Mod_Enum_9530N.Addr_Adjust_9000  '下发UC和电压校准
    End Sub

    ''' <summary>
    ''' DC gain for index 0, same formula as the AC buttons but around a baseline of 1000, so the
    ''' accepted window is 700 to 1300.
    ''' </summary>
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        If NorleNix.Common.ComCmd.WriteJZData > 0 Then Return

        Try
            Define_9530N.JZDataBuf = New Long(0) {}
            ' Example: entered 24, coefficient 1000, reading 250 gives 24×10×1000/250 = 960,
            ' inside the window.
            Define_9530N.JZDataBuf(0) = NumericUpDown15.Value * 10 * RXishu.DCvoltage(0) / (Math.Abs(RValue.DCvoltage(0) - 1) + 1) '下发电压值 UC系数
            If (Define_9530N.JZDataBuf(0) < 700) Or (Define_9530N.JZDataBuf(0) > 1300) Then
                MsgBox(Common_9530N.Info(ParaSet_9530N.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_9530N.Info(ParaSet_9530N.info_Text.提示))
                Exit Sub
            End If
            ' Offset 17 with one entry; the combined DC button uses 17 with two entries.
            NorleNix.Common.ComCmd.WriteJZData = 17 + Mod_Enum_9530N.Addr_Adjust_9000  '下发A相 UC调整
        Catch ex As Exception
            MsgBox(Common_9530N.Info(ParaSet_9530N.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_9530N.Info(ParaSet_9530N.info_Text.提示))
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Battery counterpart using DCvoltage index 1, NumericUpDown19 and offset 18.
    ''' </summary>
    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click
        If NorleNix.Common.ComCmd.WriteJZData > 0 Then Return

        Try
            Define_9530N.JZDataBuf = New Long(0) {}
            Define_9530N.JZDataBuf(0) = NumericUpDown19.Value * 10 * RXishu.DCvoltage(1) / (Math.Abs(RValue.DCvoltage(1) - 1) + 1) '下发电池电压值 UC系数
            If (Define_9530N.JZDataBuf(0) < 700) Or (Define_9530N.JZDataBuf(0) > 1300) Then
                MsgBox(Common_9530N.Info(ParaSet_9530N.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_9530N.Info(ParaSet_9530N.info_Text.提示))
                Exit Sub
            End If
            NorleNix.Common.ComCmd.WriteJZData = 18 + Mod_Enum_9530N.Addr_Adjust_9000  '下发电池电压 UC调整
        Catch ex As Exception
            MsgBox(Common_9530N.Info(ParaSet_9530N.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_9530N.Info(ParaSet_9530N.info_Text.提示))
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Sends both DC gains together in a two-entry buffer with offset 17; either one outside
    ''' 700–1300 refuses both.
    ''' </summary>
    Private Sub Button24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button24.Click
        If NorleNix.Common.ComCmd.WriteJZData > 0 Then Return

        Try
            Define_9530N.JZDataBuf = New Long(1) {}
            Define_9530N.JZDataBuf(0) = NumericUpDown15.Value * 10 * RXishu.DCvoltage(0) / (Math.Abs(RValue.DCvoltage(0) - 1) + 1) '下发电压值和电池电压UC系数
            Define_9530N.JZDataBuf(1) = NumericUpDown19.Value * 10 * RXishu.DCvoltage(1) / (Math.Abs(RValue.DCvoltage(1) - 1) + 1) '下发电压值和电池电压UC系数
            If (Define_9530N.JZDataBuf(0) < 700 Or Define_9530N.JZDataBuf(0) > 1300) Or (Define_9530N.JZDataBuf(1) < 700 Or Define_9530N.JZDataBuf(1) > 1300) Then
                MsgBox(Common_9530N.Info(ParaSet_9530N.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_9530N.Info(ParaSet_9530N.info_Text.提示))
                Exit Sub
            End If
            NorleNix.Common.ComCmd.WriteJZData = 17 + Mod_Enum_9530N.Addr_Adjust_9000  '下发电池电压和A相电压UC调整
        Catch ex As Exception
            MsgBox(Common_9530N.Info(ParaSet_9530N.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_9530N.Info(ParaSet_9530N.info_Text.提示))
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Resets both DC gains to the 1000 baseline without checks.
    ''' </summary>
    Private Sub Button32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button32.Click
        If NorleNix.Common.ComCmd.WriteJZData > 0 Then Return

        Define_9530N.JZDataBuf = New Long(1) {}

        Define_9530N.JZDataBuf(0) = 1000 '下发电压UC系数
        Define_9530N.JZDataBuf(1) = 1000 '下发电池电压UC系数
        NorleNix.Common.ComCmd.WriteJZData = 17 + Mod_Enum_9530N.Addr_Adjust_9000 '下发电池电压和A相电压UC调整
    End Sub

    ''' <summary>
    ''' Resistance sensor index 0 is calibrated by an additive offset, not a ratio: new word =
    ''' entered value × 10 − reading + SensorR, each operand passed through Cint16.
    ''' </summary>
    Private Sub Button26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button26.Click
        If NorleNix.Common.ComCmd.WriteJZData > 0 Then Return

        Try
            Define_9530N.JZDataBuf = New Long(0) {}
            ' Convert.ToUInt16 throws OverflowException for a negative or too-large entry, which
            ' lands in the Catch. Example: entered 12.3 gives 123; with reading 130 and SensorR 5
            ' the sum is −2.
            Define_9530N.JZDataBuf(0) = NorleNix.SharedFun.Cuint16(NorleNix.SharedFun.Cint16(Convert.ToUInt16(NumericUpDown20.Value * 10)) - NorleNix.SharedFun.Cint16(RValue.Sensor(0)) + NorleNix.SharedFun.Cint16(RXishu.SensorR(0)))
            ' Refuses 201 through 65335, so only 0–200 or 65336 upward pass, which as a signed
            ' 16-bit word is −200 to +200; −2 as an unsigned 16-bit word is 65534 and passes.
            If (Define_9530N.JZDataBuf(0) < 65336) And (Define_9530N.JZDataBuf(0) > 200) Then
                MsgBox(Common_9530N.Info(ParaSet_9530N.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_9530N.Info(ParaSet_9530N.info_Text.提示))
                Exit Sub
            End If
            ' Resistance offsets run 35 to 39 for sensor indices 0 to 4 across these handlers.
            NorleNix.Common.ComCmd.WriteJZData = 35 + Mod_Enum_9530N.Addr_Adjust_9000  '下发传感器1电阻标准值 
        Catch ex As Exception
            MsgBox(Common_9530N.Info(ParaSet_9530N.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_9530N.Info(ParaSet_9530N.info_Text.提示))
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Sensor index 1 picks its formula from ConfigList(58).ModValue: a ratio with ×100 and
    ''' SensorC, a ratio with ×1000 and SensorV, or otherwise the additive resistance offset.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        If NorleNix.Common.ComCmd.WriteJZData > 0 Then Return
        Try
            ' Created before the branch, so whichever branch runs fills the same single entry.
            Define_9530N.JZDataBuf = New Long(0) {}
            If (Define_9530N.BigConfig_Sensor.ConfigList(58).ModValue = ParaSet_9530N.tag_AIN_Type.电容式) Then
                ' Both ratio branches divide by the same Sensor reading and share the 700–1300
                ' window; only the scale and the coefficient array differ.
                Define_9530N.JZDataBuf(0) = NumericUpDown11.Value * 100 * RXishu.SensorC(1) / (Math.Abs(RValue.Sensor(1) - 1) + 1)
                If (Define_9530N.JZDataBuf(0) < 700) Or (Define_9530N.JZDataBuf(0) > 1300) Then
                    MsgBox(Common_9530N.Info(ParaSet_9530N.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_9530N.Info(ParaSet_9530N.info_Text.提示))
                    Exit Sub
                End If
                ' Each branch sends its own offset (48, 42, 36), so the request matches the
                ' formula that filled the buffer.
                NorleNix.Common.ComCmd.WriteJZData = 48 + Mod_Enum_9530N.Addr_Adjust_9000  '下发传感器2电阻标准值
            ElseIf (Define_9530N.BigConfig_Sensor.ConfigList(58).ModValue = ParaSet_9530N.tag_AIN_Type.电压输入) Then
                Define_9530N.JZDataBuf(0) = NumericUpDown11.Value * 1000 * RXishu.SensorV(1) / (Math.Abs(RValue.Sensor(1) - 1) + 1)
                If (Define_9530N.JZDataBuf(0) < 700) Or (Define_9530N.JZDataBuf(0) > 1300) Then
                    MsgBox(Common_9530N.Info(ParaSet_9530N.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_9530N.Info(ParaSet_9530N.info_Text.提示))
                    Exit Sub
                End If
                NorleNix.Common.ComCmd.WriteJZData = 42 + Mod_Enum_9530N.Addr_Adjust_9000  '下发传感器2电阻标准值
            Else
                ' Any ModValue other than the two compared types ends up here.
                Define_9530N.JZDataBuf(0) = NorleNix.SharedFun.Cuint16(NorleNix.SharedFun.Cint16(Convert.ToUInt16(NumericUpDown11.Value * 10)) - NorleNix.SharedFun.Cint16(RValue.Sensor(1)) + NorleNix.SharedFun.Cint16(RXishu.SensorR(1)))
                If (Define_9530N.JZDataBuf(0) < 65336) And (Define_9530N.JZDataBuf(0) > 200) Then
                    MsgBox(Common_9530N.Info(ParaSet_9530N.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_9530N.Info(ParaSet_9530N.info_Text.提示))
                    Exit Sub
                End If
                NorleNix.Common.ComCmd.WriteJZData = 36 + Mod_Enum_9530N.Addr_Adjust_9000  '下发传感器2电阻标准值

            End If
        Catch ex As Exception
            MsgBox(Common_9530N.Info(ParaSet_9530N.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_9530N.Info(ParaSet_9530N.info_Text.提示))
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Sensor index 2 has only the resistance formula, sent with offset 37.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        If NorleNix.Common.ComCmd.WriteJZData > 0 Then Return

        Try
            Define_9530N.JZDataBuf = New Long(0) {}
            Define_9530N.JZDataBuf(0) = NorleNix.SharedFun.Cuint16(NorleNix.SharedFun.Cint16(Convert.ToUInt16(NumericUpDown10.Value * 10)) - NorleNix.SharedFun.Cint16(RValue.Sensor(2)) + NorleNix.SharedFun.Cint16(RXishu.SensorR(2)))
            If (Define_9530N.JZDataBuf(0) < 65336) And (Define_9530N.JZDataBuf(0) > 200) Then
                MsgBox(Common_9530N.Info(ParaSet_9530N.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_9530N.Info(ParaSet_9530N.info_Text.提示))
                Exit Sub
            End If
            NorleNix.Common.ComCmd.WriteJZData = 37 + Mod_Enum_9530N.Addr_Adjust_9000  '下发传感器3电阻标准值

        Catch ex As Exception
            MsgBox(Common_9530N.Info(ParaSet_9530N.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_9530N.Info(ParaSet_9530N.info_Text.提示))
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Same three-way choice as Button11_Click, for index 3 keyed on ConfigList(160), with offsets
    ''' 50, 44 and 38.
    ''' </summary>
    Private Sub Button44_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button44.Click
        If NorleNix.Common.ComCmd.WriteJZData > 0 Then Return

        Try
            Define_9530N.JZDataBuf = New Long(0) {}
            If (Define_9530N.BigConfig_Sensor.ConfigList(160).ModValue = ParaSet_9530N.tag_AIN_Type.电容式) Then
                Define_9530N.JZDataBuf(0) = NumericUpDown13.Value * 100 * RXishu.SensorC(3) / (Math.Abs(RValue.Sensor(3) - 1) + 1)
                If (Define_9530N.JZDataBuf(0) < 700) Or (Define_9530N.JZDataBuf(0) > 1300) Then
                    MsgBox(Common_9530N.Info(ParaSet_9530N.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_9530N.Info(ParaSet_9530N.info_Text.提示))
                    Exit Sub
                End If
                NorleNix.Common.ComCmd.WriteJZData = 50 + Mod_Enum_9530N.Addr_Adjust_9000  '下发传感器4电阻标准值
            ElseIf (Define_9530N.BigConfig_Sensor.ConfigList(160).ModValue = ParaSet_9530N.tag_AIN_Type.电压输入) Then
                Define_9530N.JZDataBuf(0) = NumericUpDown13.Value * 1000 * RXishu.SensorV(3) / (Math.Abs(RValue.Sensor(3) - 1) + 1)
                If (Define_9530N.JZDataBuf(0) < 700) Or (Define_9530N.JZDataBuf(0) > 1300) Then
                    MsgBox(Common_9530N.Info(ParaSet_9530N.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_9530N.Info(ParaSet_9530N.info_Text.提示))
                    Exit Sub
                End If
                NorleNix.Common.ComCmd.WriteJZData = 44 + Mod_Enum_9530N.Addr_Adjust_9000  '下发传感器4电阻标准值
            Else
                Define_9530N.JZDataBuf(0) = NorleNix.SharedFun.Cuint16(NorleNix.SharedFun.Cint16(Convert.ToUInt16(NumericUpDown13.Value * 10)) - NorleNix.SharedFun.Cint16(RValue.Sensor(3)) + NorleNix.SharedFun.Cint16(RXishu.SensorR(3)))
                If (Define_9530N.JZDataBuf(0) < 65336) And (Define_9530N.JZDataBuf(0) > 200) Then
                    MsgBox(Common_9530N.Info(ParaSet_9530N.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_9530N.Info(ParaSet_9530N.info_Text.提示))
                    Exit Sub
                End If
                NorleNix.Common.ComCmd.WriteJZData = 38 + Mod_Enum_9530N.Addr_Adjust_9000  '下发传感器4电阻标准值

            End If
        Catch ex As Exception
            MsgBox(Common_9530N.Info(ParaSet_9530N.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_9530N.Info(ParaSet_9530N.info_Text.提示))
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Sensor index 4, resistance formula only, sent with offset 39.
    ''' </summary>
    Private Sub Button45_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button45.Click
        If NorleNix.Common.ComCmd.WriteJZData > 0 Then Return

        Try
            Define_9530N.JZDataBuf = New Long(0) {}
            Define_9530N.JZDataBuf(0) = NorleNix.SharedFun.Cuint16(NorleNix.SharedFun.Cint16(Convert.ToUInt16(NumericUpDown14.Value * 10)) - NorleNix.SharedFun.Cint16(RValue.Sensor(4)) + NorleNix.SharedFun.Cint16(RXishu.SensorR(4)))
            If (Define_9530N.JZDataBuf(0) < 65336) And (Define_9530N.JZDataBuf(0) > 200) Then
                MsgBox(Common_9530N.Info(ParaSet_9530N.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_9530N.Info(ParaSet_9530N.info_Text.提示))
                Exit Sub
            End If
            NorleNix.Common.ComCmd.WriteJZData = 39 + Mod_Enum_9530N.Addr_Adjust_9000  '下发传感器5电阻标准值
        Catch ex As Exception
            MsgBox(Common_9530N.Info(ParaSet_9530N.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_9530N.Info(ParaSet_9530N.info_Text.提示))
            Exit Sub
        End Try
    End Sub
End Class
