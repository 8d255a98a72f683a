' Turns a value typed into one of the form's numeric boxes into a single calibration word and
' queues it by filling JZDataBuf and then setting ComCmd.WriteJZData to Addr_Adjust_9000 plus a
' per-item offset. Every handler first returns if WriteJZData is already nonzero, so at most one
' request is pending, and a handler that refuses its value leaves WriteJZData untouched. The four
' sensor handlers pick one of three formulas from a ConfigList mode value, while the main and
' generator voltage handlers use one ratio formula. Out-of-range results and exceptions end in the
' same refusal message. The offsets used are 0 to 6 and the sensor bands 36–39, 42–45 and 48–51.
Imports System.Drawing
Imports System.Windows.Forms
Imports NorleNix.Common
Imports NorleNix.SharedFun
Partial Public Class Frm_Calibrate_VoltCurrent
    Inherits System.Windows.Forms.Form


#Region "写操作"
    ''' <summary>
    ''' Queues the calibration for sensor channel 1. ConfigList(52).ModValue picks both formula and
    ''' offset: mode 2 goes to 48 using SensorC(1), mode 3 goes to 42 using SensorV(1), and any
    ''' other mode goes to 36 using SensorR(1).
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        ' A nonzero WriteJZData marks a request already queued; returning here keeps this click
        ' from replacing JZDataBuf underneath it.
        If ComCmd.WriteJZData > 0 Then Exit Sub
        Try
            ' ReDim without Preserve reallocates a one-element buffer, discarding whatever the
            ' previous request left there.
            ReDim JZDataBuf(0 To 0)
            If (BigConfig_2000.ConfigList(52).ModValue = 2) Then ' //52电压校准第1路
                ' Scales the entry by 10, multiplies by the stored coefficient and divides by the
                ' live reading. 1 + Abs(x − 1) equals x for readings of 1 or more and is never
                ' below 1, so a zero reading cannot divide by zero. Example: entry 5.0,
                ' coefficient 1000 and reading 51 give 5 × 10 × 1000 / 51 ≈ 980, inside the
                ' window.
                JZDataBuf(0) = (NumericUpDown11.Value * 10 * RXishu.SensorC(1)) / (1 + Math.Abs(RValue.Sensor(1) - 1))
                ' Only results from 700 to 1300 pass, a window centred on 1000 within 30 percent
                ' either side. A result of 650 or 1350 shows the refusal message and nothing is
                ' queued.
                If ((JZDataBuf(0) < 700) Or (JZDataBuf(0) > 1300)) Then
                    MsgBox(Common_9800N.Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_9800N.Info(info_Text.提示))
                    Exit Sub
                End If
                ' Set last, after the buffer holds an accepted value, so a nonzero WriteJZData
                ' never goes with a rejected or unfilled buffer.
                ComCmd.WriteJZData = 48 + Addr_Adjust_9000

            ElseIf (BigConfig_2000.ConfigList(52).ModValue = 3) Then
                JZDataBuf(0) = (NumericUpDown11.Value * 10 * RXishu.SensorV(1)) / (1 + Math.Abs(RValue.Sensor(1) - 1))
                If ((JZDataBuf(0) < 700) Or (JZDataBuf(0) > 1300)) Then
                    MsgBox(Common_9800N.Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_9800N.Info(info_Text.提示))
                    Exit Sub
                End If
                ComCmd.WriteJZData = 42 + Addr_Adjust_9000

            Else
                ' Other modes use an additive offset instead of a ratio: the entry times 10, minus
                ' the live reading, plus the stored SensorR(1). The result is passed through
                ' Cint16 and Cuint16.
                JZDataBuf(0) = Cuint16(Cint16(NumericUpDown11.Value * 10) - Cint16(RValue.Sensor(1)) + Cint16(RXishu.SensorR(1)))
                ' Refuses values strictly between 200 and 65336, so only results of 200 or less,
                ' or of 65336 and above, are queued. For example, 150 passes while 1000 is
                ' refused.
                If ((JZDataBuf(0) < 65336) And (JZDataBuf(0) > 200)) Then
                    MsgBox(Common_9800N.Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_9800N.Info(info_Text.提示))
                    Exit Sub
                End If
                ComCmd.WriteJZData = 36 + Addr_Adjust_9000
            End If
        Catch ex As Exception
            MsgBox(Common_9800N.Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_9800N.Info(info_Text.提示))
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Channel 2 counterpart of the channel 1 handler, reading NumericUpDown10 and index 2 of
    ''' SensorC, SensorV, SensorR and Sensor.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub
        Try
            ReDim JZDataBuf(0 To 0)
            ' Same three modes as channel 1, selected by ConfigList(95), writing offsets 49, 43
            ' and 37.
            If (BigConfig_2000.ConfigList(95).ModValue = 2) Then
                JZDataBuf(0) = (NumericUpDown10.Value * 10 * RXishu.SensorC(2)) / (1 + Math.Abs(RValue.Sensor(2) - 1))
                If ((JZDataBuf(0) < 700) Or (JZDataBuf(0) > 1300)) Then
                    MsgBox(Common_9800N.Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_9800N.Info(info_Text.提示))
                    Exit Sub
                End If
                ComCmd.WriteJZData = 49 + Addr_Adjust_9000

            ElseIf (BigConfig_2000.ConfigList(95).ModValue = 3) Then
                JZDataBuf(0) = (NumericUpDown10.Value * 10 * RXishu.SensorV(2)) / (1 + Math.Abs(RValue.Sensor(2) - 1))
                If ((JZDataBuf(0) < 700) Or (JZDataBuf(0) > 1300)) Then
                    MsgBox(Common_9800N.Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_9800N.Info(info_Text.提示))
                    Exit Sub
                End If
                ComCmd.WriteJZData = 43 + Addr_Adjust_9000

            Else
                ' The additive formula here uses SensorR(2) and Sensor(2) and is followed by the
                ' same 200/65336 test.
                JZDataBuf(0) = Cuint16(Cint16(NumericUpDown10.Value * 10) - Cint16(RValue.Sensor(2)) + Cint16(RXishu.SensorR(2)))
                If ((JZDataBuf(0) < 65336) And (JZDataBuf(0) > 200)) Then
                    MsgBox(Common_9800N.Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_9800N.Info(info_Text.提示))
                    Exit Sub
                End If
                ComCmd.WriteJZData = 37 + Addr_Adjust_9000
            End If
        Catch ex As Exception
            MsgBox(Common_9800N.Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_9800N.Info(info_Text.提示))
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Channel 3 counterpart, driven by ConfigList(142) and NumericUpDown13. It writes to offset
    ''' 50, 44 or 38 for mode 2, mode 3 and any other mode.
    ''' </summary>
    Private Sub Button44_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button44.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub
        Try
            ReDim JZDataBuf(0 To 0)
            If (BigConfig_2000.ConfigList(142).ModValue = 2) Then
                JZDataBuf(0) = (NumericUpDown13.Value * 10 * RXishu.SensorC(3)) / (1 + Math.Abs(RValue.Sensor(3) - 1))
                If ((JZDataBuf(0) < 700) Or (JZDataBuf(0) > 1300)) Then
                    MsgBox(Common_9800N.Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_9800N.Info(info_Text.提示))
                    Exit Sub
                End If
                ComCmd.WriteJZData = 50 + Addr_Adjust_9000

            ElseIf (BigConfig_2000.ConfigList(142).ModValue = 3) Then
                JZDataBuf(0) = (NumericUpDown13.Value * 10 * RXishu.SensorV(3)) / (1 + Math.Abs(RValue.Sensor(3) - 1))
                If ((JZDataBuf(0) < 700) Or (JZDataBuf(0) > 1300)) Then
                    MsgBox(Common_9800N.Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_9800N.Info(info_Text.提示))
                    Exit Sub
                End If
                ComCmd.WriteJZData = 44 + Addr_Adjust_9000

            Else
                ' Additive branch for channel 3, using index 3 of Sensor and SensorR.
                JZDataBuf(0) = Cuint16(Cint16(NumericUpDown13.Value * 10) - Cint16(RValue.Sensor(3)) + Cint16(RXishu.SensorR(3)))
                If ((JZDataBuf(0) < 65336) And (JZDataBuf(0) > 200)) Then
                    MsgBox(Common_9800N.Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_9800N.Info(info_Text.提示))
                    Exit Sub
                End If
                ComCmd.WriteJZData = 38 + Addr_Adjust_9000
            End If
        Catch ex As Exception
            MsgBox(Common_9800N.Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_9800N.Info(info_Text.提示))
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Channel 4 counterpart, driven by ConfigList(185) and NumericUpDown14. It writes to offset
    ''' 51, 45 or 39.
    ''' </summary>
    Private Sub Button45_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button45.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub
        Try
            ReDim JZDataBuf(0 To 0)
            If (BigConfig_2000.ConfigList(185).ModValue = 2) Then
                JZDataBuf(0) = (NumericUpDown14.Value * 10 * RXishu.SensorC(4)) / (1 + Math.Abs(RValue.Sensor(4) - 1))
                If ((JZDataBuf(0) < 700) Or (JZDataBuf(0) > 1300)) Then
                    MsgBox(Common_9800N.Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_9800N.Info(info_Text.提示))
                    Exit Sub
                End If
                ComCmd.WriteJZData = 51 + Addr_Adjust_9000

            ElseIf (BigConfig_2000.ConfigList(185).ModValue = 3) Then
                JZDataBuf(0) = (NumericUpDown14.Value * 10 * RXishu.SensorV(4)) / (1 + Math.Abs(RValue.Sensor(4) - 1))
                If ((JZDataBuf(0) < 700) Or (JZDataBuf(0) > 1300)) Then
                    MsgBox(Common_9800N.Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_9800N.Info(info_Text.提示))
                    Exit Sub
                End If
                ComCmd.WriteJZData = 45 + Addr_Adjust_9000

            Else
                ' Additive branch for channel 4; with the other three channels it fills offsets 36
                ' to 39.
                JZDataBuf(0) = Cuint16(Cint16(NumericUpDown14.Value * 10) - Cint16(RValue.Sensor(4)) + Cint16(RXishu.SensorR(4)))
                If ((JZDataBuf(0) < 65336) And (JZDataBuf(0) > 200)) Then
                    MsgBox(Common_9800N.Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_9800N.Info(info_Text.提示))
                    Exit Sub
                End If
                ComCmd.WriteJZData = 39 + Addr_Adjust_9000
            End If
        Catch ex As Exception
            MsgBox(Common_9800N.Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_9800N.Info(info_Text.提示))
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Queues a single on/off word at offset 0: 1 when RadioButton1 is checked, 0 when RadioButton2
    ''' is.
    ''' </summary>
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub
        If ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(0 To 0)
        ' If neither radio button is checked, JZDataBuf(0) keeps the default it got from the ReDim
        ' and that value is still queued. There is no range test or Try block here.
        If (RadioButton1.Checked = True) Then
            JZDataBuf(0) = 1
        ElseIf (RadioButton2.Checked = True) Then
            JZDataBuf(0) = 0
        End If
        ComCmd.WriteJZData = 0 + Addr_Adjust_9000

    End Sub

    ''' <summary>
    ''' Main voltage calibration at offset 1, from NumericUpDown16 and index 3 of RXishu.MainVolt
    ''' and RValue.MainVolt.
    ''' </summary>
    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub
        Try
            ReDim JZDataBuf(0 To 0)
            ' Unlike the sensor handlers, the entry is not multiplied by 10, so an entry equal to
            ' the reading returns the coefficient unchanged. For example, entry 230, coefficient
            ' 1000 and reading 230 give 230 × 1000 / 230 = 1000.
            JZDataBuf(0) = NumericUpDown16.Value * RXishu.MainVolt(3) / (1 + Math.Abs(RValue.MainVolt(3) - 1))
            If ((JZDataBuf(0) < 700) Or (JZDataBuf(0) > 1300)) Then
                MsgBox(Common_9800N.Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_9800N.Info(info_Text.提示))
                Exit Sub
            End If
            ComCmd.WriteJZData = 1 + Addr_Adjust_9000
        Catch ex As Exception
            MsgBox(Common_9800N.Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_9800N.Info(info_Text.提示))
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Same ratio and 700–1300 window as Button17, for MainVolt index 4 and offset 2.
    ''' </summary>
    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub
        Try
            ReDim JZDataBuf(0 To 0)
            JZDataBuf(0) = NumericUpDown17.Value * RXishu.MainVolt(4) / (1 + Math.Abs(RValue.MainVolt(4) - 1))
            If ((JZDataBuf(0) < 700) Or (JZDataBuf(0) > 1300)) Then
                MsgBox(Common_9800N.Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_9800N.Info(info_Text.提示))
                Exit Sub
            End If
            ComCmd.WriteJZData = 2 + Addr_Adjust_9000
        Catch ex As Exception
            MsgBox(Common_9800N.Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_9800N.Info(info_Text.提示))
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Same again for MainVolt index 5, queued at offset 3.
    ''' </summary>
    Private Sub Button25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button25.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub
        Try
            ReDim JZDataBuf(0 To 0)
            JZDataBuf(0) = NumericUpDown18.Value * RXishu.MainVolt(5) / (1 + Math.Abs(RValue.MainVolt(5) - 1))
            If ((JZDataBuf(0) < 700) Or (JZDataBuf(0) > 1300)) Then
                MsgBox(Common_9800N.Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_9800N.Info(info_Text.提示))
                Exit Sub
            End If
            ComCmd.WriteJZData = 3 + Addr_Adjust_9000
        Catch ex As Exception
            MsgBox(Common_9800N.Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_9800N.Info(info_Text.提示))
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Generator voltage counterpart of the main voltage handlers: NumericUpDown21 with GenVolt
    ''' index 3, offset 4.
    ''' </summary>
    Private Sub Button46_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button46.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub
        Try
            ReDim JZDataBuf(0 To 0)
            ' Example: entry 220, coefficient 1100 and reading 242 give 220 × 1100 / 242 = 1000,
            ' which is accepted. A reading of 0 makes the divisor 2 rather than raising an error.
            JZDataBuf(0) = NumericUpDown21.Value * RXishu.GenVolt(3) / (1 + Math.Abs(RValue.GenVolt(3) - 1))
            If ((JZDataBuf(0) < 700) Or (JZDataBuf(0) > 1300)) Then
                MsgBox(Common_9800N.Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_9800N.Info(info_Text.提示))
                Exit Sub
            End If
            ComCmd.WriteJZData = 4 + Addr_Adjust_9000
        Catch ex As Exception
            MsgBox(Common_9800N.Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_9800N.Info(info_Text.提示))
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' GenVolt index 4 from NumericUpDown22, queued at offset 5.
    ''' </summary>
    Private Sub Button47_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button47.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub
        Try
            ReDim JZDataBuf(0 To 0)
            JZDataBuf(0) = NumericUpDown22.Value * RXishu.GenVolt(4) / (1 + Math.Abs(RValue.GenVolt(4) - 1))
            If ((JZDataBuf(0) < 700) Or (JZDataBuf(0) > 1300)) Then
                MsgBox(Common_9800N.Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_9800N.Info(info_Text.提示))
                Exit Sub
            End If
            ComCmd.WriteJZData = 5 + Addr_Adjust_9000
        Catch ex As Exception
            MsgBox(Common_9800N.Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_9800N.Info(info_Text.提示))
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' GenVolt index 5 from NumericUpDown23, offset 6. With Button46 and Button47 this covers
    ''' offsets 4 to 6, after the main voltage's 1 to 3.
    ''' </summary>
    Private Sub Button48_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button48.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub
        Try
            ReDim JZDataBuf(0 To 0)
            JZDataBuf(0) = NumericUpDown23.Value * RXishu.GenVolt(5) / (1 + Math.Abs(RValue.GenVolt(5) - 1))
            If ((JZDataBuf(0) < 700) Or (JZDataBuf(0) > 1300)) Then
                MsgBox(Common_9800N.Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_9800N.Info(info_Text.提示))
                Exit Sub
            End If
            ComCmd.WriteJZData = 6 + Addr_Adjust_9000
        Catch ex As Exception
            MsgBox(Common_9800N.Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_9800N.Info(info_Text.提示))
            Exit Sub
        End Try
    End Sub


#End Region

End Class
