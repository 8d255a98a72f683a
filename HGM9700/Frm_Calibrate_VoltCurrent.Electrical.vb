' Calibration handlers for the GenVolt, Current, DCvoltage and Sensor channels. Each button reads
' reference values from NumericUpDown boxes and combines them with per-channel entries of RXishu
' and RValue into integer words in the shared JZDataBuf array, then range-checks every computed
' word. Only when all checks pass does a handler store an offset plus Addr_Adjust_9000 in
' ComCmd.WriteJZData. Every handler first returns if that field is already above zero, so a new
' buffer is never built while a previous one is still flagged. Button29, Button30 and Button32
' skip the calculation and load the centre of the accepted window, and a failed range check leaves
' WriteJZData unchanged.
Imports NorleNix
Imports NorleNix.Common

Partial Public Class Frm_Calibrate_VoltCurrent
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reference boxes read by the handlers below, each tied to a fixed channel index.
    ''' NumericUpDown9, 8 and 7 feed Current(0), (1) and (2), and NumericUpDown20, 11 and 10 feed
    ''' sensors 0, 1 and 2.
    ''' </summary>
    Friend WithEvents NumericUpDown8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown9 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown19 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown15 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown12 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown21 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown22 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown23 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown10 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown11 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown20 As System.Windows.Forms.NumericUpDown


    Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Every handler in this class treats a nonzero WriteJZData as busy, and checking it before
        ' ReDim keeps a flagged buffer from being replaced.
        If ComCmd.WriteJZData > 0 Then Exit Sub
        Try
            ReDim JZDataBuf(8)
            ' Each word is reference ×10 × RXishu ÷ (|RValue − 1| + 1), so the divisor is never
            ' below 1: it equals RValue when RValue ≥ 1 and is 2 when RValue is 0. Example: box
            ' 230, RXishu.GenVolt(3) 10000 and RValue.GenVolt(3) 2300 give 230×10×10000÷2300 =
            ' 10000. CLng rounds halves to even and throws on overflow, which the Catch turns into
            ' the rejection message.
            JZDataBuf(0) = CLng(NumericUpDown21.Value * 10 * RXishu.GenVolt(3) / (Math.Abs(RValue.GenVolt(3) - 1) + 1))
            JZDataBuf(1) = CLng(NumericUpDown22.Value * 10 * RXishu.GenVolt(4) / (Math.Abs(RValue.GenVolt(4) - 1) + 1))
            JZDataBuf(2) = CLng(NumericUpDown23.Value * 10 * RXishu.GenVolt(5) / (Math.Abs(RValue.GenVolt(5) - 1) + 1))
            ' Slots 3 to 5 get &HFFFF (65535) instead of a computed word and are left out of the
            ' range check below.
            JZDataBuf(3) = &HFFFF
            JZDataBuf(4) = &HFFFF
            JZDataBuf(5) = &HFFFF
            JZDataBuf(6) = CLng(NumericUpDown6.Value * 10 * RXishu.GenVolt(0) / (Math.Abs(RValue.GenVolt(0) - 1) + 1))
            JZDataBuf(7) = CLng(NumericUpDown5.Value * 10 * RXishu.GenVolt(1) / (Math.Abs(RValue.GenVolt(1) - 1) + 1))
            JZDataBuf(8) = CLng(NumericUpDown4.Value * 10 * RXishu.GenVolt(2) / (Math.Abs(RValue.GenVolt(2) - 1) + 1))

            ' 7000–13000 is ±30% around 10000, the value Button29 writes. One out-of-range channel
            ' rejects the whole block, so no partial set is ever flagged.
            If JZDataBuf(0) < 7000 Or JZDataBuf(0) > 13000 _
                Or JZDataBuf(1) < 7000 Or JZDataBuf(1) > 13000 _
                Or JZDataBuf(2) < 7000 Or JZDataBuf(2) > 13000 _
                Or JZDataBuf(6) < 7000 Or JZDataBuf(6) > 13000 _
                Or JZDataBuf(7) < 7000 Or JZDataBuf(7) > 13000 _
                Or JZDataBuf(8) < 7000 Or JZDataBuf(8) > 13000 Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If
            ' Setting the field last means the buffer is complete before it is flagged; 4 is the
            ' offset used for this nine-word block.
            ComCmd.WriteJZData = 4 + Addr_Adjust_9000
        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End Try
    End Sub

    Private Sub Button29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(8)
        ' Writes 10000, the centre of the 7000–13000 window, to every computed slot without
        ' reading any box. It keeps the same &HFFFF slots and the same offset 4 as Button21.
        JZDataBuf(0) = 10000
        JZDataBuf(1) = 10000
        JZDataBuf(2) = 10000
        JZDataBuf(3) = &HFFFF
        JZDataBuf(4) = &HFFFF
        JZDataBuf(5) = &HFFFF
        JZDataBuf(6) = 10000
        JZDataBuf(7) = 10000
        JZDataBuf(8) = 10000

        ComCmd.WriteJZData = 4 + Addr_Adjust_9000
    End Sub


    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If ComCmd.WriteJZData > 0 Then Exit Sub
        Try
            ReDim JZDataBuf(0)
            ' Single-channel form of the Current formula, with the same 7000–13000 window.
            ' Button22 builds this word at its index 0 and also flags offset 13.
            JZDataBuf(0) = CLng(NumericUpDown9.Value * 10 * RXishu.Current(0) / (Math.Abs(RValue.Current(0) - 1) + 1))
            If JZDataBuf(0) < 7000 Or JZDataBuf(0) > 13000 Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If

            ComCmd.WriteJZData = 13 + Addr_Adjust_9000
        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End Try
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If ComCmd.WriteJZData > 0 Then Exit Sub
        Try
            ReDim JZDataBuf(0)
            ' Current(1) uses offset 14, one above Button9's 13, which matches its index 1 in
            ' Button22's block; Button7 follows with Current(2) at 15.
            JZDataBuf(0) = CLng(NumericUpDown8.Value * 10 * RXishu.Current(1) / (Math.Abs(RValue.Current(1) - 1) + 1))
            If JZDataBuf(0) < 7000 Or JZDataBuf(0) > 13000 Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If

            ComCmd.WriteJZData = 14 + Addr_Adjust_9000
        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End Try
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If ComCmd.WriteJZData > 0 Then Exit Sub
        Try
            ReDim JZDataBuf(0)
            JZDataBuf(0) = CLng(NumericUpDown7.Value * 10 * RXishu.Current(2) / (Math.Abs(RValue.Current(2) - 1) + 1))
            If JZDataBuf(0) < 7000 Or JZDataBuf(0) > 13000 Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If

            ComCmd.WriteJZData = 15 + Addr_Adjust_9000
        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End Try
    End Sub

    Private Sub Button43_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(0)
        ' Only the calculation is inside Try. On an exception the user sees ex.Message, and
        ' JZDataBuf(0) keeps its ReDim value of 0. That value then fails the check below, so the
        ' rejection message follows.
        Try
            JZDataBuf(0) = CLng(NumericUpDown12.Value * 10 * RXishu.Current(3) / (Math.Abs(RValue.Current(3) - 1) + 1))
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        If JZDataBuf(0) < 7000 Or JZDataBuf(0) > 13000 Then
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
            Exit Sub
        End If
        ' 31 equals 13 + 18, the position JZDataBuf(18) holds in Button22's block.
        ComCmd.WriteJZData = 31 + Addr_Adjust_9000
    End Sub

    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If ComCmd.WriteJZData > 0 Then Exit Sub
        Try
            ReDim JZDataBuf(18)
            JZDataBuf(0) = CLng(NumericUpDown9.Value * 10 * RXishu.Current(0) / (Math.Abs(RValue.Current(0) - 1) + 1))
            JZDataBuf(1) = CLng(NumericUpDown8.Value * 10 * RXishu.Current(1) / (Math.Abs(RValue.Current(1) - 1) + 1))
            JZDataBuf(2) = CLng(NumericUpDown7.Value * 10 * RXishu.Current(2) / (Math.Abs(RValue.Current(2) - 1) + 1))
            Dim i As Integer
            ' Indices 3 to 17 are &HFFFF fillers, so this 19-word block carries computed words
            ' only at 0, 1, 2 and 18.
            For i = 3 To 17
                JZDataBuf(i) = &HFFFF
            Next
            JZDataBuf(18) = CLng(NumericUpDown12.Value * 10 * RXishu.Current(3) / (Math.Abs(RValue.Current(3) - 1) + 1))

            If JZDataBuf(0) < 7000 Or JZDataBuf(0) > 13000 _
                Or JZDataBuf(1) < 7000 Or JZDataBuf(1) > 13000 _
                Or JZDataBuf(2) < 7000 Or JZDataBuf(2) > 13000 _
                Or JZDataBuf(18) < 7000 Or JZDataBuf(18) > 13000 Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If
            ComCmd.WriteJZData = 13 + Addr_Adjust_9000
        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End Try
    End Sub

    Private Sub Button30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(18)
        ' Same 19-word layout and offset as Button22, with 10000 in each computed slot.
        JZDataBuf(0) = 10000
        JZDataBuf(1) = 10000
        JZDataBuf(2) = 10000
        Dim i As Integer
        For i = 3 To 17
            JZDataBuf(i) = &HFFFF
        Next
        JZDataBuf(18) = 10000
        ComCmd.WriteJZData = 13 + Addr_Adjust_9000
    End Sub

    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If ComCmd.WriteJZData > 0 Then Exit Sub
        Try
            ReDim JZDataBuf(0)
            JZDataBuf(0) = CLng(NumericUpDown15.Value * 10 * RXishu.DCvoltage(0) / (Math.Abs(RValue.DCvoltage(0) - 1) + 1))
            ' DC voltage words use a 700–1300 window, ±30% around 1000, which is the value
            ' Button32 writes.
            If JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300 Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If

            ComCmd.WriteJZData = 17 + Addr_Adjust_9000
        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End Try
    End Sub

    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If ComCmd.WriteJZData > 0 Then Exit Sub
        Try
            ReDim JZDataBuf(0)
            JZDataBuf(0) = CLng(NumericUpDown19.Value * 10 * RXishu.DCvoltage(1) / (Math.Abs(RValue.DCvoltage(1) - 1) + 1))
            If JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300 Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If

            ' Offset 18 is one above Button15's 17, matching index 1 of Button24's two-word block.
            ComCmd.WriteJZData = 18 + Addr_Adjust_9000
        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End Try
    End Sub

    Private Sub Button24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If ComCmd.WriteJZData > 0 Then Exit Sub
        Try
            ReDim JZDataBuf(1)
            ' Both DCvoltage words are computed and checked together, so a single bad channel
            ' blocks the pair.
            JZDataBuf(0) = CLng(NumericUpDown15.Value * 10 * RXishu.DCvoltage(0) / (Math.Abs(RValue.DCvoltage(0) - 1) + 1))
            JZDataBuf(1) = CLng(NumericUpDown19.Value * 10 * RXishu.DCvoltage(1) / (Math.Abs(RValue.DCvoltage(1) - 1) + 1))
            If JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300 _
                Or JZDataBuf(1) < 700 Or JZDataBuf(1) > 1300 Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If

            ComCmd.WriteJZData = 17 + Addr_Adjust_9000
        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End Try
    End Sub


    Private Sub Button32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(1)
        ' Both words get 1000, the centre of the DC window, and are flagged at offset 17 like
        ' Button24.
        JZDataBuf(0) = 1000
        JZDataBuf(1) = 1000
        ComCmd.WriteJZData = 17 + Addr_Adjust_9000
    End Sub


    Private Sub Button26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If ComCmd.WriteJZData > 0 Then Exit Sub
        Try
            ReDim JZDataBuf(0)
            ' Here the word is an additive correction rather than a ratio. It takes the reference
            ' ×10 as a signed 16-bit value, subtracts RValue.Sensor(0), adds RXishu.SensorR(0),
            ' and stores the result back as unsigned 16 bits. Example: box 100.0 gives 1000; with
            ' a reading of 990 and a coefficient of 5 the word is 15. CUShort throws when the ×10
            ' value falls outside 0 to 65535, which lands in the Catch.
            JZDataBuf(0) = SharedFun.Cuint16(SharedFun.Cint16(CUShort(NumericUpDown20.Value * 10)) - SharedFun.Cint16(RValue.Sensor(0)) + SharedFun.Cint16(RXishu.SensorR(0)))
            ' Rejects 201 through 65335, so accepted words are 0–200 or 65336–65535. Since 65336
            ' is 65536 − 200, the band reads as ±200 when a negative correction is held as its
            ' 16-bit pattern.
            If JZDataBuf(0) < 65336 And JZDataBuf(0) > 200 Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If

            ComCmd.WriteJZData = 35 + Addr_Adjust_9000
        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End Try
    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If ComCmd.WriteJZData > 0 Then Exit Sub
        Try
            ReDim JZDataBuf(0)
            ' ConfigList(58).ModValue picks the formula and offset. A value of 2 uses ×100 with
            ' SensorC(1) at offset 48, 3 uses ×1000 with SensorV(1) at offset 42, and anything
            ' else takes the additive form at offset 36. All three paths read RValue.Sensor(1).
            If BigConfig_Sensor.ConfigList(58).ModValue = 2 Then
                ' Example: box 4.00, SensorC(1) 1000 and RValue.Sensor(1) 400 give 4×100×1000÷400
                ' = 1000, the centre of the 700–1300 window.
                JZDataBuf(0) = CLng(NumericUpDown11.Value * 100 * RXishu.SensorC(1) / (Math.Abs(RValue.Sensor(1) - 1) + 1))
                If JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300 Then
                    MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If

                ComCmd.WriteJZData = 48 + Addr_Adjust_9000

            ElseIf BigConfig_Sensor.ConfigList(58).ModValue = 3 Then
                ' Example: box 1.000, SensorV(1) 1000 and RValue.Sensor(1) 1000 give
                ' 1000×1000÷1000 = 1000, which passes the same 700–1300 check.
                JZDataBuf(0) = CLng(NumericUpDown11.Value * 1000 * RXishu.SensorV(1) / (Math.Abs(RValue.Sensor(1) - 1) + 1))
                If JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300 Then
                    MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If

                ComCmd.WriteJZData = 42 + Addr_Adjust_9000
            Else
                ' Same additive correction and ±200 band as Button26, for sensor 1. Offset 36 sits
                ' between 35 and 37, which are used for sensors 0 and 2.
                JZDataBuf(0) = SharedFun.Cuint16(SharedFun.Cint16(CUShort(NumericUpDown11.Value * 10)) - SharedFun.Cint16(RValue.Sensor(1)) + SharedFun.Cint16(RXishu.SensorR(1)))
                If JZDataBuf(0) < 65336 And JZDataBuf(0) > 200 Then
                    MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If

                ComCmd.WriteJZData = 36 + Addr_Adjust_9000
            End If
        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End Try
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If ComCmd.WriteJZData > 0 Then Exit Sub
        Try
            ReDim JZDataBuf(0)
            ' Sensor 2 form of the additive correction, reading RValue.Sensor(2) and
            ' RXishu.SensorR(2), with the same acceptance band. It is flagged at offset 37.
            JZDataBuf(0) = SharedFun.Cuint16(SharedFun.Cint16(CUShort(NumericUpDown10.Value * 10)) - SharedFun.Cint16(RValue.Sensor(2)) + SharedFun.Cint16(RXishu.SensorR(2)))
            If JZDataBuf(0) < 65336 And JZDataBuf(0) > 200 Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If


            ComCmd.WriteJZData = 37 + Addr_Adjust_9000
        Catch ex As Exception

            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))

        End Try
    End Sub


End Class
