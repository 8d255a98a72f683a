' Click handlers that turn values typed into NumericUpDown boxes into calibration words and queue
' them for writing. Each handler refuses to run while ComCmd.WriteJZData is above zero, then
' resizes the shared JZDataBuf, fills it, and sets ComCmd.WriteJZData to a register offset plus
' Addr_Adjust_9000 as its last step, which marks a write as pending. Ratio channels scale the
' entered value, multiply it by a stored RXishu coefficient, divide by the live RValue reading and
' accept only results from 700 to 1300. Offset channels combine the entered value, the reading and
' a stored RXishu offset, and accept only results within 200 of either end of the 16-bit range. A
' few buttons skip the input and write fixed values instead.
Imports NorleNix
Imports NorleNix.Common

Partial Public Class Frm_Calibrate_VoltCurrent
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes nine fixed words starting at offset 4 without any range check: 1000 in the first
    ''' three and last three slots and 65535 in the middle three.
    ''' </summary>
    Private Sub Button29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button29.Click
        ' A nonzero WriteJZData means an earlier request is still pending, so leaving here keeps
        ' its buffer from being resized and overwritten.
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
    ''' Calibrates the channel at index 0 of the Current arrays and writes one word at offset 13.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click      'B相电压
        If (ComCmd.WriteJZData > 0) Then Exit Sub

        Dim d As Decimal

        Try

            ReDim JZDataBuf(0)
            ' The entered value is scaled by 10 and multiplied by the stored coefficient, then
            ' divided by the reading. Example: entry 22.0 gives 220, coefficient 1000 gives
            ' 220000, and a reading of 220 gives a divisor of 220, so the new word is 1000.
            d = NumericUpDown9.Value * 10
            d = d * RXishu.Current(3 - 3)
            ' Abs(x - 1) + 1 is never below 1, so a zero reading cannot divide by zero; for
            ' readings of 1 or more the divisor is the reading itself, while 0 gives 2.
            d = d / (Math.Abs(RValue.Current(3 - 3) - 1) + 1)
            JZDataBuf(0) = d

            ' Both ends are inclusive: 700 and 1300 pass, anything outside shows the error and
            ' leaves WriteJZData at zero, so no write is queued.
            If (JZDataBuf(0) < 700) Or (JZDataBuf(0) > 1300) Then
                MsgBox(Info(info_Text.误差太大_不能写入), vbInformation, Info(info_Text.提示))
                Exit Sub
            End If

            ' Set only after the buffer is filled and checked, so a failed check or exception
            ' never leaves a request pointing at incomplete data.
            ComCmd.WriteJZData = 13 + Addr_Adjust_9000
        Catch ex As Exception
            ' Any exception in the calculation, such as an overflow in the multiplication, shows
            ' the same error as an out-of-range result and queues nothing.
            MsgBox(Info(info_Text.误差太大_不能写入), vbInformation, Info(info_Text.提示))
        End Try
    End Sub

    ''' <summary>
    ''' Same calculation as Button9 for index 1 of the Current arrays, written at offset 14.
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
    ''' Same calculation for index 2 of the Current arrays, written at offset 15.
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
    ''' Same calculation for index 3 of the Current arrays, written at offset 16, but the range
    ''' check sits outside the Try.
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
            ' Unlike the other handlers, this shows the raw exception text and then falls through
            ' to the range check.
            MsgBox(ex.Message)
        End Try

        If (JZDataBuf(0) < 700) Or (JZDataBuf(0) > 1300) Then
            MsgBox(Info(info_Text.误差太大_不能写入), vbInformation, Info(info_Text.提示))
            Exit Sub
        End If
        ComCmd.WriteJZData = 16 + Addr_Adjust_9000
    End Sub

    '主电压交流电流
    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button22.Click
        ' Computes the three channels of Button9, Button8 and Button7 together and writes them as
        ' one block of three words from offset 13.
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

            ' All three words must pass; a single value outside 700 to 1300 rejects the whole
            ' block and nothing is written.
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
    ''' Writes 1000 to the same three words that Button22 computes, at offset 13, without any check.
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
    ''' Uses index 0 of the DCvoltage arrays and writes one word at offset 17.
    ''' </summary>
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click '无源交流电压
        If (ComCmd.WriteJZData > 0) Then Exit Sub

        Dim d As Decimal

        Try
            ReDim JZDataBuf(0)
            d = NumericUpDown15.Value * 10
            d = d * RXishu.DCvoltage(1 - 1)
            d = d / (Math.Abs(RValue.DCvoltage(1 - 1) - 1) + 1)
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
    '发电机直流电流
    Private Sub Button32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button32.Click  '发电机电压、发电机电流
        ' Writes 1000 to two words starting at offset 17, the first of which is the word Button15
        ' computes.
        If (ComCmd.WriteJZData > 0) Then Exit Sub

        ReDim JZDataBuf(1)
        JZDataBuf(0) = 1000
        JZDataBuf(1) = 1000
        ComCmd.WriteJZData = 17 + Addr_Adjust_9000
    End Sub

    ''' <summary>
    ''' Offset-style calibration for index 0 of the Sensor readings, written at offset 35.
    ''' </summary>
    Private Sub Button26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button26.Click '电流电压通道
        '计算并写入cpu值
        If (ComCmd.WriteJZData > 0) Then Exit Sub
        Try

            ReDim JZDataBuf(0)
            ' The result is the entered value ×10 minus the reading plus the stored SensorR value.
            ' Example: entry 12.0 gives 120, reading 118 and stored 5 give 120 − 118 + 5 = 7.
            JZDataBuf(0) = SharedFun.Cuint16(SharedFun.Cint16(NumericUpDown20.Value * 10) - SharedFun.Cint16(RValue.Sensor(1 - 1)) + SharedFun.Cint16(RXishu.SensorR(1 - 1)))
            ' Rejects only values strictly between 200 and 65336, so small results such as 7 pass,
            ' as do values at or above 65336, the top end of the 16-bit range.
            If ((JZDataBuf(0) < 65536 - 200) And (JZDataBuf(0) > 200)) Then
                MsgBox(Info(info_Text.误差太大_不能写入), vbInformation, Info(info_Text.提示))
                Exit Sub
            End If

            ComCmd.WriteJZData = 35 + Addr_Adjust_9000
        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), vbInformation, Info(info_Text.提示))
        End Try
    End Sub
    ''' <summary>
    ''' The mode is read from entry 40 of BigConfig_Sensor.ConfigList and picks one of three
    ''' calibrations for index 1 of the Sensor readings, each with its own target offset.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click        'A相 Ub
        If (ComCmd.WriteJZData > 0) Then Exit Sub

        Dim d As Decimal

        Try
            ReDim JZDataBuf(0)

            ' Mode 2 scales the entry by 100, uses the SensorC coefficient and writes at offset
            ' 41.
            If BigConfig_Sensor.ConfigList(41 - 1).ModValue = 2 Then
                d = NumericUpDown11.Value * 100
                d = d * RXishu.SensorC(2 - 1)
                d = d / (Math.Abs(RValue.Sensor(2 - 1) - 1) + 1)
                JZDataBuf(0) = d

                If (JZDataBuf(0) < 700) Or (JZDataBuf(0) > 1300) Then
                    MsgBox(Info(info_Text.误差太大_不能写入), vbInformation, Info(info_Text.提示))
                    Exit Sub
                End If
                ComCmd.WriteJZData = 41 + Addr_Adjust_9000

            ElseIf BigConfig_Sensor.ConfigList(41 - 1).ModValue = 3 Then
                d = NumericUpDown11.Value * 1000
                d = d * RXishu.SensorV(2 - 1)
                d = d / (Math.Abs(RValue.Sensor(2 - 1) - 1) + 1)
                JZDataBuf(0) = d
                If (JZDataBuf(0) < 700) Or (JZDataBuf(0) > 1300) Then
                    MsgBox(Info(info_Text.误差太大_不能写入), vbInformation, Info(info_Text.提示))
                    Exit Sub
                End If
                ComCmd.WriteJZData = 42 + Addr_Adjust_9000

            Else
                d = NumericUpDown11.Value * 10
                JZDataBuf(0) = SharedFun.Cuint16(SharedFun.Cint16(d) - SharedFun.Cint16(RValue.Sensor(2 - 1)) + SharedFun.Cint16(RXishu.SensorR(2 - 1)))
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
    ''' Offset calibration for index 2 of the Sensor readings, written at offset 37; it has no mode
    ''' switch.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click         'B相Ub
        If (ComCmd.WriteJZData > 0) Then Exit Sub
        Try
            ReDim JZDataBuf(0)
            JZDataBuf(0) = SharedFun.Cuint16(SharedFun.Cint16(NumericUpDown10.Value * 10) - SharedFun.Cint16(RValue.Sensor(3 - 1)) + SharedFun.Cint16(RXishu.SensorR(3 - 1)))
            If ((JZDataBuf(0) < 65536 - 200) And (JZDataBuf(0) > 200)) Then
                MsgBox(Info(info_Text.误差太大_不能写入), vbInformation, Info(info_Text.提示))
                Exit Sub
            End If

            ComCmd.WriteJZData = 37 + Addr_Adjust_9000
        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), vbInformation, Info(info_Text.提示))
        End Try
    End Sub


    ''' <summary>
    ''' Mirrors Button11 for index 3 of the Sensor readings, with the mode taken from entry 118 of
    ''' ConfigList and targets 43, 44 or 38.
    ''' </summary>
    Private Sub Button44_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button44.Click     'C相Ub
        If (ComCmd.WriteJZData > 0) Then Exit Sub
        Dim d As Decimal

        Try
            ReDim JZDataBuf(0)
            If BigConfig_Sensor.ConfigList(119 - 1).ModValue = 2 Then
                d = NumericUpDown13.Value * 100
                d = d * RXishu.SensorC(4 - 1)
                d = d / (Math.Abs(RValue.Sensor(4 - 1) - 1) + 1)
                JZDataBuf(0) = d

                If (JZDataBuf(0) < 700) Or (JZDataBuf(0) > 1300) Then
                    MsgBox(Info(info_Text.误差太大_不能写入), vbInformation, Info(info_Text.提示))
                    Exit Sub
                End If

                ComCmd.WriteJZData = 43 + Addr_Adjust_9000

            ElseIf BigConfig_Sensor.ConfigList(119 - 1).ModValue = 3 Then
                d = NumericUpDown13.Value * 1000
                d = d * RXishu.SensorV(4 - 1)
                d = d / (Math.Abs(RValue.Sensor(4 - 1) - 1) + 1)
                JZDataBuf(0) = d

                If (JZDataBuf(0) < 700) Or (JZDataBuf(0) > 1300) Then
                    MsgBox(Info(info_Text.误差太大_不能写入), vbInformation, Info(info_Text.提示))
                    Exit Sub
                End If

                ComCmd.WriteJZData = 44 + Addr_Adjust_9000
            Else
                d = NumericUpDown13.Value * 10
                JZDataBuf(0) = SharedFun.Cuint16(SharedFun.Cint16(d) - SharedFun.Cint16(RValue.Sensor(4 - 1)) + SharedFun.Cint16(RXishu.SensorR(4 - 1)))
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
    ''' Offset calibration for index 4 of the Sensor readings, written at offset 39.
    ''' </summary>
    Private Sub Button45_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button45.Click    '电网Ub
        If (ComCmd.WriteJZData > 0) Then Exit Sub
        Try
            ReDim JZDataBuf(0)
            JZDataBuf(0) = SharedFun.Cuint16(SharedFun.Cint16(NumericUpDown14.Value * 10) - SharedFun.Cint16(RValue.Sensor(5 - 1)) + SharedFun.Cint16(RXishu.SensorR(5 - 1)))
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
    ''' Ratio calibration on index 3 of the MainVolt arrays, written at offset 1.
    ''' </summary>
    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click       'A相 主Uab
        If (ComCmd.WriteJZData > 0) Then Exit Sub
        Dim d As Decimal

        Try
            ReDim JZDataBuf(0)
            ' No ×10 factor here, so the entry must already be in the reading's units. Example:
            ' entry 380 with coefficient 1000 and reading 400 gives 380000 / 400 = 950, which
            ' passes.
            d = NumericUpDown16.Value
            d = d * RXishu.MainVolt(4 - 1)
            d = d / (Math.Abs(RValue.MainVolt(4 - 1) - 1) + 1)
            JZDataBuf(0) = d

            If (JZDataBuf(0) < 700) Or (JZDataBuf(0) > 1300) Then
                MsgBox(Info(info_Text.误差太大_不能写入), vbInformation, Info(info_Text.提示))
                Exit Sub
            End If
            ComCmd.WriteJZData = 1 + Addr_Adjust_9000

        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), vbInformation, Info(info_Text.提示))
        End Try
    End Sub

    ''' <summary>
    ''' Same as Button17 for index 4 of the MainVolt arrays, written at offset 2.
    ''' </summary>
    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click       'B相 主Uab
        If (ComCmd.WriteJZData > 0) Then Exit Sub
        Dim d As Decimal

        Try

            ReDim JZDataBuf(0)
            d = NumericUpDown17.Value
            d = d * RXishu.MainVolt(5 - 1)
            d = d / (Math.Abs(RValue.MainVolt(5 - 1) - 1) + 1)
            JZDataBuf(0) = d
            If (JZDataBuf(0) < 700) Or (JZDataBuf(0) > 1300) Then
                MsgBox(Info(info_Text.误差太大_不能写入), vbInformation, Info(info_Text.提示))
                Exit Sub
            End If
            ComCmd.WriteJZData = 2 + Addr_Adjust_9000

        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), vbInformation, Info(info_Text.提示))
        End Try

    End Sub
End Class
