' Turns the values typed on the calibration page into calibration words and hands them over
' through JZDataBuf and ComCmd.WriteJZData. Each handler returns at once while ComCmd.WriteJZData
' is non-zero. It then ReDims JZDataBuf to the words it sends, fills and range-checks them, and
' only then sets ComCmd.WriteJZData to Addr_Adjust_9000 plus the start offset, so a rejected entry
' never sets it. Ratio words are the typed value times the present factor over the reading and
' must lie in 700..1300. Offset words are 16-bit and must lie within 200 of zero either way. Reset
' buttons write fixed words without a check.
Imports NorleNix
Imports NorleNix.Common

' The calibration buttons of this page. The same page of HES7120_PV (HES7120-PV) holds them for the same
' coefficient addresses (Addr_Adjust_9000 + n); here they use this page's names for the readings
' and coefficients (Timer1_Tick: SensorD(0..4) are the sensor offsets 35-39, SensorR/SensorV(0..1)
' the factors 41-44, SensorD(5)/(6) the DC voltages 17/18). Button19 and Button24 are this page's
' own: the second DC voltage, and both at once.
Partial Public Class Frm_Calibrate_VoltCurrent

    ''' <summary>
    ''' Resets the whole block from offset 4 in one write of nine words. It puts 1000, the middle of
    ''' the accepted ratio range, at offsets 4..6 and 10..12, and 65535 at 7..9. The layout matches
    ''' Button21, which computes the same nine positions.
    ''' </summary>
    Private Sub Button29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button29.Click
        If (ComCmd.WriteJZData > 0) Then Exit Sub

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
        ComCmd.WriteJZData = 4 + Addr_Adjust_9000
    End Sub

    ''' <summary>
    ''' Ratio method for one coefficient: the typed value ×10, times the present factor Current(0),
    ''' divided by |reading − 1| + 1. That divisor equals the reading for any reading of 1 or more
    ''' and never drops below 1, so a zero reading cannot divide by zero. Example: 230.0 typed gives
    ''' 2300. With factor 1000 and reading 2200, 2300 × 1000 / 2200 ≈ 1045.45, stored as 1045, which
    ''' is inside 700..1300, so offset 13 is queued.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click      'B相电压
        If (ComCmd.WriteJZData > 0) Then Exit Sub

        Dim d As Decimal

        Try

            ReDim JZDataBuf(0)
            d = NumericUpDown9.Value * 10
            ' The index is written as page number minus 3: Button9 uses 0, Button8 1, Button7 2
            ' and Button43 3.
            d = d * RXishu.Current(3 - 3)
            d = d / (Math.Abs(RValue.Current(3 - 3) - 1) + 1)
            ' Assigning the Decimal to the Long element rounds to the nearest whole number with
            ' halves to even, so 1045.5 becomes 1046 and 1044.5 becomes 1044.
            JZDataBuf(0) = d

            ' A typed value far from the reading pushes the word out of range. For example, 2300
            ' over a reading of 1500 with factor 1000 gives about 1533, which is refused.
            If (JZDataBuf(0) < 700) Or (JZDataBuf(0) > 1300) Then
                MsgBox(Info(info_Text.误差太大_不能写入), vbInformation, Info(info_Text.提示))
                Exit Sub
            End If

            ComCmd.WriteJZData = 13 + Addr_Adjust_9000
        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), vbInformation, Info(info_Text.提示))
        End Try
    End Sub

    ''' <summary>
    ''' Same as Button9, with Current(1), queued at offset 14.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click      'c相电压
        If (ComCmd.WriteJZData > 0) Then Exit Sub

        Dim d As Decimal

        Try
            ReDim JZDataBuf(0)
            d = NumericUpDown8.Value * 10
            d = d * RXishu.Current(4 - 3)
            d = d / (Math.Abs(RValue.Current(4 - 3) - 1) + 1)
            JZDataBuf(0) = d

            If (JZDataBuf(0) < 700) Or (JZDataBuf(0) > 1300) Then
                MsgBox(Info(info_Text.误差太大_不能写入), vbInformation, Info(info_Text.提示))
                Exit Sub
            End If

            ComCmd.WriteJZData = 14 + Addr_Adjust_9000
        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), vbInformation, Info(info_Text.提示))
        End Try
    End Sub

    ''' <summary>
    ''' Same again, with Current(2), queued at offset 15.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click         'N相电压
        If (ComCmd.WriteJZData > 0) Then Exit Sub

        Dim d As Decimal

        Try

            ReDim JZDataBuf(0)
            d = NumericUpDown7.Value * 10
            d = d * RXishu.Current(5 - 3)
            d = d / (Math.Abs(RValue.Current(5 - 3) - 1) + 1)
            JZDataBuf(0) = d
            If (JZDataBuf(0) < 700) Or (JZDataBuf(0) > 1300) Then
                MsgBox(Info(info_Text.误差太大_不能写入), vbInformation, Info(info_Text.提示))
                Exit Sub
            End If
            ComCmd.WriteJZData = 15 + Addr_Adjust_9000
        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), vbInformation, Info(info_Text.提示))
        End Try
    End Sub

    ''' <summary>
    ''' Ratio method on Current(3), queued at offset 16. Here the range check sits outside the Try.
    ''' </summary>
    Private Sub Button43_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button43.Click '无源电压
        If (ComCmd.WriteJZData > 0) Then Exit Sub

        Dim d As Decimal

        ' This handler leaves while a write is pending. If the calculation throws, JZDataBuf(0)
        ' keeps the 0 left by ReDim, so the range check below refuses it after the exception
        ' message.
        ReDim JZDataBuf(0)
        Try
            d = NumericUpDown12.Value * 10
            d = d * RXishu.Current(6 - 3)
            d = d / (Math.Abs(RValue.Current(6 - 3) - 1) + 1)
            JZDataBuf(0) = d
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        If (JZDataBuf(0) < 700) Or (JZDataBuf(0) > 1300) Then
            MsgBox(Info(info_Text.误差太大_不能写入), vbInformation, Info(info_Text.提示))
            Exit Sub
        End If
        ComCmd.WriteJZData = 16 + Addr_Adjust_9000
    End Sub

    ''' <summary>
    ''' Recomputes the words of Button9, Button8 and Button7 and sends them as one block from 13, so
    ''' 13, 14 and 15 are written together. If any one is out of range, none is sent.
    ''' </summary>
    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button22.Click
        If (ComCmd.WriteJZData > 0) Then Exit Sub

        Dim d As Decimal

        Try

            ReDim JZDataBuf(2)
            d = NumericUpDown9.Value * 10
            d = d * RXishu.Current(3 - 3)
            d = d / (Math.Abs(RValue.Current(3 - 3) - 1) + 1)
            JZDataBuf(0) = d

            d = NumericUpDown8.Value * 10
            d = d * RXishu.Current(4 - 3)
            d = d / (Math.Abs(RValue.Current(4 - 3) - 1) + 1)
            JZDataBuf(1) = d

            d = NumericUpDown7.Value * 10
            d = d * RXishu.Current(5 - 3)
            d = d / (Math.Abs(RValue.Current(5 - 3) - 1) + 1)
            JZDataBuf(2) = d

            If (JZDataBuf(0) < 700) Or (JZDataBuf(0) > 1300) _
                Or (JZDataBuf(1) < 700) Or (JZDataBuf(1) > 1300) _
                Or (JZDataBuf(2) < 700) Or (JZDataBuf(2) > 1300) Then
                MsgBox(Info(info_Text.误差太大_不能写入), vbInformation, Info(info_Text.提示))
                Exit Sub
            End If
            ComCmd.WriteJZData = 13 + Addr_Adjust_9000
        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), vbInformation, Info(info_Text.提示))
        End Try
    End Sub

    ''' <summary>
    ''' Writes 1000 to offsets 13..15 without a range check; 1000 is the middle of the range the
    ''' ratio buttons accept.
    ''' </summary>
    Private Sub Button30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button30.Click  '电压电流归0
        If (ComCmd.WriteJZData > 0) Then Exit Sub

        ReDim JZDataBuf(2)
        JZDataBuf(0) = 1000
        JZDataBuf(1) = 1000
        JZDataBuf(2) = 1000
        ComCmd.WriteJZData = 13 + Addr_Adjust_9000
    End Sub

    ''' <summary>
    ''' Offset 17 takes this single word. Button24 writes it together with offset 18.
    ''' </summary>
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click '无源交流电压
        If (ComCmd.WriteJZData > 0) Then Exit Sub

        Dim d As Decimal

        Try
            ReDim JZDataBuf(0)
            d = NumericUpDown15.Value * 10
            ' Same ratio method as the phase voltages, but with the SensorD(5) factor and reading
            ' at index 0, written to address 17.
            d = d * RXishu.SensorD(5)
            d = d / (Math.Abs(RValue.SensorD(5) - 1) + 1)
            JZDataBuf(0) = d

            If (JZDataBuf(0) < 700) Or (JZDataBuf(0) > 1300) Then
                MsgBox(Info(info_Text.误差太大_不能写入), vbInformation, Info(info_Text.提示))
                Exit Sub
            End If
            ComCmd.WriteJZData = 17 + Addr_Adjust_9000
        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), vbInformation, Info(info_Text.提示))
        End Try
    End Sub

    ''' <summary>
    ''' Puts 1000 at 17 and 18, the two words Button15 and Button19 compute, in one unchecked write.
    ''' </summary>
    Private Sub Button32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button32.Click  '发电机电压、发电机电流
        If (ComCmd.WriteJZData > 0) Then Exit Sub

        ReDim JZDataBuf(1)
        JZDataBuf(0) = 1000
        JZDataBuf(1) = 1000
        ComCmd.WriteJZData = 17 + Addr_Adjust_9000
    End Sub

    ''' <summary>
    ''' Offset method: new word = typed value ×10 − reading + present offset, each taken as a 16-bit
    ''' signed value, then turned into the 16-bit unsigned word for the buffer. Example: 25.0 typed
    ''' gives 250, and with reading 245 and offset 3 the word is 8. The check refuses 201..65335 and
    ''' accepts 0..200 and 65336..65535, the latter being −200..−1 in 16-bit two's complement. So
    ''' only a correction of at most 200 either way is written, to offset 35.
    ''' </summary>
    Private Sub Button26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button26.Click '电流电压通道
        '计算并写入cpu值
        If (ComCmd.WriteJZData > 0) Then Exit Sub
        Try

            ReDim JZDataBuf(0)
            JZDataBuf(0) = SharedFun.Cuint16(SharedFun.Cint16(NumericUpDown20.Value * 10) - SharedFun.Cint16(RValue.SensorD(1 - 1)) + SharedFun.Cint16(RXishu.SensorD(1 - 1)))
            If ((JZDataBuf(0) < 65536 - 200) And (JZDataBuf(0) > 200)) Then
                MsgBox(Info(info_Text.误差太大_不能写入), vbInformation, Info(info_Text.提示))
                Exit Sub
            End If

            ComCmd.WriteJZData = 35 + Addr_Adjust_9000
        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), vbInformation, Info(info_Text.提示))
        End Try
    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click        'A相 Ub
        If (ComCmd.WriteJZData > 0) Then Exit Sub

        Dim d As Decimal

        Try
            ReDim JZDataBuf(0)

            ' The mode in ConfigList(94) selects the method and the target address. Mode 2 uses
            ' SensorR with scale 100 and writes 41. Mode 3 uses SensorV with scale 1000 and writes
            ' 42. Any other mode applies the offset method and writes 36.
            If BigConfig_2000.ConfigList(94).ModValue = 2 Then
                ' In both the mode 2 and mode 3 branches the divisor takes the reading from
                ' RValue.SensorD(1); only the scale and the factor change.
                d = NumericUpDown11.Value * 100
                d = d * RXishu.SensorR(0)
                d = d / (Math.Abs(RValue.SensorD(2 - 1) - 1) + 1)
                JZDataBuf(0) = d

                If (JZDataBuf(0) < 700) Or (JZDataBuf(0) > 1300) Then
                    MsgBox(Info(info_Text.误差太大_不能写入), vbInformation, Info(info_Text.提示))
                    Exit Sub
                End If
                ComCmd.WriteJZData = 41 + Addr_Adjust_9000

            ElseIf BigConfig_2000.ConfigList(94).ModValue = 3 Then
                d = NumericUpDown11.Value * 1000
                d = d * RXishu.SensorV(0)
                d = d / (Math.Abs(RValue.SensorD(2 - 1) - 1) + 1)
                JZDataBuf(0) = d
                If (JZDataBuf(0) < 700) Or (JZDataBuf(0) > 1300) Then
                    MsgBox(Info(info_Text.误差太大_不能写入), vbInformation, Info(info_Text.提示))
                    Exit Sub
                End If
                ComCmd.WriteJZData = 42 + Addr_Adjust_9000

            Else
                ' The fallback is the offset method of Button26, applied to SensorD(1).
                d = NumericUpDown11.Value * 10
                JZDataBuf(0) = SharedFun.Cuint16(SharedFun.Cint16(d) - SharedFun.Cint16(RValue.SensorD(2 - 1)) + SharedFun.Cint16(RXishu.SensorD(2 - 1)))
                If ((JZDataBuf(0) < 65536 - 200) And (JZDataBuf(0) > 200)) Then
                    MsgBox(Info(info_Text.误差太大_不能写入), vbInformation, Info(info_Text.提示))
                    Exit Sub
                End If


                ComCmd.WriteJZData = 36 + Addr_Adjust_9000
            End If
        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), vbInformation, Info(info_Text.提示))
        End Try
    End Sub

    ''' <summary>
    ''' Offset method as in Button26, on SensorD(2), queued at 37.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click         'B相Ub
        If (ComCmd.WriteJZData > 0) Then Exit Sub
        Try
            ReDim JZDataBuf(0)
            JZDataBuf(0) = SharedFun.Cuint16(SharedFun.Cint16(NumericUpDown10.Value * 10) - SharedFun.Cint16(RValue.SensorD(3 - 1)) + SharedFun.Cint16(RXishu.SensorD(3 - 1)))
            If ((JZDataBuf(0) < 65536 - 200) And (JZDataBuf(0) > 200)) Then
                MsgBox(Info(info_Text.误差太大_不能写入), vbInformation, Info(info_Text.提示))
                Exit Sub
            End If

            ComCmd.WriteJZData = 37 + Addr_Adjust_9000
        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), vbInformation, Info(info_Text.提示))
        End Try
    End Sub

    Private Sub Button44_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button44.Click     'C相Ub
        If (ComCmd.WriteJZData > 0) Then Exit Sub
        Dim d As Decimal

        Try
            ReDim JZDataBuf(0)
            ' Same selection as Button11, using ConfigList(185). The targets here are 43, 44 or
            ' 38.
            If BigConfig_2000.ConfigList(185).ModValue = 2 Then
                ' Mode 2 scales by 100 with SensorR(1), and mode 3 by 1000 with SensorV(1). Both
                ' divide by the reading in RValue.SensorD(3). Example for mode 2: 1.20 typed gives
                ' 120, and with factor 1000 and reading 118, 120 × 1000 / 118 ≈ 1016.9, stored as
                ' 1017.
                d = NumericUpDown13.Value * 100
                d = d * RXishu.SensorR(1)
                d = d / (Math.Abs(RValue.SensorD(4 - 1) - 1) + 1)
                JZDataBuf(0) = d

                If (JZDataBuf(0) < 700) Or (JZDataBuf(0) > 1300) Then
                    MsgBox(Info(info_Text.误差太大_不能写入), vbInformation, Info(info_Text.提示))
                    Exit Sub
                End If

                ComCmd.WriteJZData = 43 + Addr_Adjust_9000

            ElseIf BigConfig_2000.ConfigList(185).ModValue = 3 Then
                d = NumericUpDown13.Value * 1000
                d = d * RXishu.SensorV(1)
                d = d / (Math.Abs(RValue.SensorD(4 - 1) - 1) + 1)
                JZDataBuf(0) = d

                If (JZDataBuf(0) < 700) Or (JZDataBuf(0) > 1300) Then
                    MsgBox(Info(info_Text.误差太大_不能写入), vbInformation, Info(info_Text.提示))
                    Exit Sub
                End If

                ComCmd.WriteJZData = 44 + Addr_Adjust_9000
            Else
                ' Otherwise the offset method on SensorD(3) is used, as in Button26.
                d = NumericUpDown13.Value * 10
                JZDataBuf(0) = SharedFun.Cuint16(SharedFun.Cint16(d) - SharedFun.Cint16(RValue.SensorD(4 - 1)) + SharedFun.Cint16(RXishu.SensorD(4 - 1)))
                If ((JZDataBuf(0) < 65536 - 200) And (JZDataBuf(0) > 200)) Then
                    MsgBox(Info(info_Text.误差太大_不能写入), vbInformation, Info(info_Text.提示))
                    Exit Sub
                End If

                ComCmd.WriteJZData = 38 + Addr_Adjust_9000
            End If
        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), vbInformation, Info(info_Text.提示))
        End Try
    End Sub

    ''' <summary>
    ''' Offset method on SensorD(4), queued at 39. Together with Button26, Button11, Button10 and
    ''' Button44 it covers offsets 35..39.
    ''' </summary>
    Private Sub Button45_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button45.Click    '电网Ub
        If (ComCmd.WriteJZData > 0) Then Exit Sub
        Try
            ReDim JZDataBuf(0)
            JZDataBuf(0) = SharedFun.Cuint16(SharedFun.Cint16(NumericUpDown14.Value * 10) - SharedFun.Cint16(RValue.SensorD(5 - 1)) + SharedFun.Cint16(RXishu.SensorD(5 - 1)))
            If ((JZDataBuf(0) < 65536 - 200) And (JZDataBuf(0) > 200)) Then
                MsgBox(Info(info_Text.误差太大_不能写入), vbInformation, Info(info_Text.提示))
                Exit Sub
            End If
            ComCmd.WriteJZData = 39 + Addr_Adjust_9000
        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), vbInformation, Info(info_Text.提示))
        End Try
    End Sub

    ''' <summary>
    ''' Ratio method without the ×10 scale, on GenVolt(3), queued at 4. Convert.ToInt64 rounds
    ''' halves to even and throws on overflow, which the Catch reports. Example: 1000 typed, factor
    ''' 1000 and reading 980 give about 1020.4, stored as 1020.
    ''' </summary>
    Private Sub Button46_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button46.Click

        If ComCmd.WriteJZData > 0 Then Exit Sub

        Try

            ReDim JZDataBuf(0)

            JZDataBuf(0) = Convert.ToInt64(NumericUpDown21.Value * RXishu.GenVolt(3) / (Math.Abs(RValue.GenVolt(3) - 1) + 1))

            If JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300 Then
                MsgBox(Info(ParaSet_7200N.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_7200N.info_Text.提示))
                Exit Sub
            End If


            ComCmd.WriteJZData = 4 + Addr_Adjust_9000

        Catch ex As Exception
            MsgBox(Info(ParaSet_7200N.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_7200N.info_Text.提示))
        End Try


    End Sub

    ''' <summary>
    ''' As Button46, with GenVolt(4), queued at 5.
    ''' </summary>
    Private Sub Button47_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button47.Click

        If ComCmd.WriteJZData > 0 Then Exit Sub

        Try

            ReDim JZDataBuf(0)

            JZDataBuf(0) = Convert.ToInt64(NumericUpDown22.Value * RXishu.GenVolt(4) / (Math.Abs(RValue.GenVolt(4) - 1) + 1))

            If JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300 Then
                MsgBox(Info(ParaSet_7200N.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_7200N.info_Text.提示))
                Exit Sub
            End If


            ComCmd.WriteJZData = 5 + Addr_Adjust_9000

        Catch ex As Exception
            MsgBox(Info(ParaSet_7200N.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_7200N.info_Text.提示))
        End Try


    End Sub

    ''' <summary>
    ''' As Button46, with GenVolt(5), queued at 6.
    ''' </summary>
    Private Sub Button48_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button48.Click

        If ComCmd.WriteJZData > 0 Then Exit Sub

        Try

            ReDim JZDataBuf(0)

            JZDataBuf(0) = Convert.ToInt64(NumericUpDown23.Value * RXishu.GenVolt(5) / (Math.Abs(RValue.GenVolt(5) - 1) + 1))

            If JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300 Then
                MsgBox(Info(ParaSet_7200N.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_7200N.info_Text.提示))
                Exit Sub
            End If


            ComCmd.WriteJZData = 6 + Addr_Adjust_9000

        Catch ex As Exception
            MsgBox(Info(ParaSet_7200N.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_7200N.info_Text.提示))
        End Try


    End Sub

    ''' <summary>
    ''' Computes the nine-word block of Button29 from the typed values. Positions 0..2 are computed
    ''' as in Button46..48 (GenVolt(3..5)), and positions 6..8 from NumericUpDown6, 5 and 4 on
    ''' GenVolt(0..2). All six computed words must lie in 700..1300, and the words at 3..5 are left
    ''' out of the check.
    ''' </summary>
    Private Sub Button21_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button21.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub
        Try
            ReDim JZDataBuf(8)
            ' These lines store the Decimal by implicit conversion, which also rounds halves to
            ' even, so the words match what the single buttons would send.
            JZDataBuf(0) = NumericUpDown21.Value * RXishu.GenVolt(3) / (Math.Abs(RValue.GenVolt(3) - 1) + 1)
            JZDataBuf(1) = NumericUpDown22.Value * RXishu.GenVolt(4) / (Math.Abs(RValue.GenVolt(4) - 1) + 1)
            JZDataBuf(2) = NumericUpDown23.Value * RXishu.GenVolt(5) / (Math.Abs(RValue.GenVolt(5) - 1) + 1)
            ' Each element is a Long, so &HFFFF here is the value 65535, the same word Button29
            ' puts at these positions.
            JZDataBuf(3) = &HFFFF
            JZDataBuf(4) = &HFFFF
            JZDataBuf(5) = &HFFFF
            JZDataBuf(6) = NumericUpDown6.Value * RXishu.GenVolt(0) / (Math.Abs(RValue.GenVolt(0) - 1) + 1)
            JZDataBuf(7) = NumericUpDown5.Value * RXishu.GenVolt(1) / (Math.Abs(RValue.GenVolt(1) - 1) + 1)
            JZDataBuf(8) = NumericUpDown4.Value * RXishu.GenVolt(2) / (Math.Abs(RValue.GenVolt(2) - 1) + 1)


            If JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300 Or JZDataBuf(1) < 700 Or JZDataBuf(1) > 1300 Or JZDataBuf(2) < 700 Or JZDataBuf(2) > 1300 Or JZDataBuf(6) < 700 Or JZDataBuf(6) > 1300 Or JZDataBuf(7) < 700 Or JZDataBuf(7) > 1300 Or JZDataBuf(8) < 700 Or JZDataBuf(8) > 1300 Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If
            ComCmd.WriteJZData = 4 + Mod_Enum_7200N.Addr_Adjust_9000

        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End Try
    End Sub

    ''' <summary>
    ''' Same as Button15, but on SensorD(6) and NumericUpDown19, queued at 18.
    ''' </summary>
    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click
        If (ComCmd.WriteJZData > 0) Then Exit Sub

        Dim d As Decimal

        Try
            ReDim JZDataBuf(0)
            d = NumericUpDown19.Value * 10
            d = d * RXishu.SensorD(6)
            d = d / (Math.Abs(RValue.SensorD(6) - 1) + 1)
            JZDataBuf(0) = d

            If (JZDataBuf(0) < 700) Or (JZDataBuf(0) > 1300) Then
                MsgBox(Info(info_Text.误差太大_不能写入), vbInformation, Info(info_Text.提示))
                Exit Sub
            End If
            ComCmd.WriteJZData = 18 + Addr_Adjust_9000
        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), vbInformation, Info(info_Text.提示))
        End Try
    End Sub

    Private Sub Button24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button24.Click
        If (ComCmd.WriteJZData > 0) Then Exit Sub

        Dim d As Decimal

        Try
            ' Both DC voltages, checked together and written as one block from address 17, as
            ' Button22 does for the currents.
            ReDim JZDataBuf(1)
            d = NumericUpDown15.Value * 10
            d = d * RXishu.SensorD(5)
            d = d / (Math.Abs(RValue.SensorD(5) - 1) + 1)
            JZDataBuf(0) = d

            d = NumericUpDown19.Value * 10
            d = d * RXishu.SensorD(6)
            d = d / (Math.Abs(RValue.SensorD(6) - 1) + 1)
            JZDataBuf(1) = d

            If (JZDataBuf(0) < 700) Or (JZDataBuf(0) > 1300) Or (JZDataBuf(1) < 700) Or (JZDataBuf(1) > 1300) Then
                MsgBox(Info(info_Text.误差太大_不能写入), vbInformation, Info(info_Text.提示))
                Exit Sub
            End If
            ComCmd.WriteJZData = 17 + Addr_Adjust_9000
        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), vbInformation, Info(info_Text.提示))
        End Try
    End Sub

End Class
