' Turns sensor readings typed by the user into calibration words and hands them off by putting
' them in JZDataBuf and setting WriteJZData to a target address. Button27 combines each typed
' reading with the latest measured reading in RValue and the current coefficient in RXishu,
' range-checks the result, and fills the buffer. The type buttons and the two confirm buttons hand
' off single words in the same way. Every hand-off handler returns at once while WriteJZData is
' above zero, so no second write can be queued until it drops back. InitXSValue, SaveXSValue and
' LoadXSValue move entry values between shared fields and the controls, and the radio-button click
' handlers set the format of the pressure and flexible entries.
Option Explicit On 
Imports NorleNix.SharedFun
Imports NorleNix.Common.ComCmd
Partial Public Class Frm_Calibrate_VoltCurrent
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' NumericUpDown14 holds the second flexible sensor reading, which Button27 turns into slot 4
    ''' and SaveXSValue keeps in Sensor_Flexible2. NumericUpDown13 holds the first, and its format
    ''' follows RadioButton7 to 9.
    ''' </summary>
    Friend WithEvents NumericUpDown14 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown13 As System.Windows.Forms.NumericUpDown

#Region "Variables"
    ''' <summary>
    ''' These are the latest readings. Button27 compares each typed reading with Sensor(0) to
    ''' Sensor(4). The arrays have no size here and must hold at least five Sensor entries before
    ''' Button27 runs; otherwise the exception is caught there and reported as the error-too-large
    ''' message.
    ''' </summary>
    Public Structure ReadValue
        Dim MainVolt() As UInt32
        Dim GenVolt() As UInt32
        Dim Current() As UInt16
        Dim Sensor() As UInt16
        Dim DCvoltage() As UInt16
        Dim Uab As UInt16
    End Structure

    ''' <summary>
    ''' These are the coefficients in use. Button27 adds SensorR in the offset formula and scales
    ''' SensorC (mode 2) or SensorV (mode 3) in the gain formula for sensors 1 and 3.
    ''' </summary>
    Public Structure ReadXishu
        Dim MainVolt() As UInt16
        Dim GenVolt() As UInt16
        Dim Current() As UInt16
        Dim SensorV() As UInt16
        Dim SensorR() As UInt16
        Dim SensorC() As UInt16
        Dim DCvoltage() As UInt16
        Dim Uab As UInt16
    End Structure

    ''' <summary>
    ''' The fields are Shared, so entered values outlive a single form instance. SaveXSValue fills
    ''' them from the controls, InitXSValue resets them, and LoadXSValue puts them back.
    ''' </summary>
    Private Shared Mains_U12 As UInt16
    Private Shared Mains_U23 As UInt16
    Private Shared Mains_U31 As UInt16
    Private Shared Mains_U1 As UInt16
    Private Shared Mains_U2 As UInt16
    Private Shared Mains_U3 As UInt16
    Private Shared Gen_U12 As UInt16
    Private Shared Gen_U23 As UInt16
    Private Shared Gen_U31 As UInt16
    Private Shared Gen_U1 As UInt16
    Private Shared Gen_U2 As UInt16
    Private Shared Gen_U3 As UInt16
    Private Shared Load_I1 As Double
    Private Shared Load_I2 As Double
    Private Shared Load_I3 As Double
    Private Shared Load_IN As Double
    Private Shared Sensor_Temp As Double
    Private Shared Sensor_Pressure As Double
    Private Shared Sensor_Level As Double
    Private Shared Sensor_Flexible1 As Double
    Private Shared Sensor_Flexible2 As Double
    Private Shared Voltage_B As Double
    Private Shared Voltage_D As Double
    ''' <summary>
    ''' Values 0, 1 and 2 stand for RadioButton3, 4 or 5 being checked. FlexSensorType does the same
    ''' for RadioButton7, 8 and 9. Any other value leaves the radio buttons untouched when loading.
    ''' </summary>
    Private Shared PressSensorType As Int16
    Private Shared FlexSensorType As Int16
#End Region

#Region "Interface"
    ''' <summary>
    ''' Computes calibration words for five sensors and hands them off at Addr_Adjust_9000 + 35.
    ''' Each failed check exits before WriteJZData is set, so nothing is handed off unless every
    ''' sensor passes.
    ''' </summary>
    Private Sub Button27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If WriteJZData > 0 Then Exit Sub
        ' Sets up eighteen words. Slots that are not computed below are sent as &HFFFF: 5, 6, 8,
        ' 10 to 12, 14, 16, 17, and the branch slots that sensors 1 and 3 did not take.
        ReDim JZDataBuf(17)
        JZDataBuf(0) = &HFFFF
        JZDataBuf(1) = &HFFFF
        JZDataBuf(2) = &HFFFF
        JZDataBuf(3) = &HFFFF
        JZDataBuf(4) = &HFFFF
        JZDataBuf(5) = &HFFFF
        JZDataBuf(6) = &HFFFF
        JZDataBuf(7) = &HFFFF
        JZDataBuf(8) = &HFFFF
        JZDataBuf(9) = &HFFFF
        JZDataBuf(10) = &HFFFF
        JZDataBuf(11) = &HFFFF
        JZDataBuf(12) = &HFFFF
        JZDataBuf(13) = &HFFFF
        JZDataBuf(14) = &HFFFF
        JZDataBuf(15) = &HFFFF
        JZDataBuf(16) = &HFFFF
        JZDataBuf(17) = &HFFFF

        Try

            ' Offset correction is the typed reading in tenths, minus the measured reading, plus
            ' the current offset coefficient. For example, 30.0 typed gives 300, and with a
            ' measured 295 and a coefficient of 10 the result is 300 - 295 + 10 = 15.
            JZDataBuf(0) = Cuint16(Cint16(Convert.ToUInt16(NumericUpDown20.Value * 10)) - Cint16(RValue.Sensor(0)) + Cint16(RXishu.SensorR(0)))
            ' &HFF38 is the 16-bit pattern of -200, so only words from 0 to 200 or from &HFF38
            ' upward pass. A word of 15 passes, while 250 is refused.
            If JZDataBuf(0) < &HFF38 And JZDataBuf(0) > 200 Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If

            ' The sensor's stored mode picks the formula: 2 or 3 use a gain ratio, and anything
            ' else uses the offset formula. The scale of 100 or 1000 matches the two or three
            ' decimal places that RadioButton4 or RadioButton5 give NumericUpDown11.
            If BigConfig_Sensor.ConfigList(58).ModValue = 2 Then
                ' Gain is the typed reading times the current coefficient, divided by the measured
                ' reading. The divisor equals the reading when that is 1 or more and is 2 for a
                ' reading of 0, so it is never zero. For example, 12.00 typed gives 1200, and with
                ' a coefficient of 1000 and a reading of 1200 the result is 1000.
                JZDataBuf(13) = (NumericUpDown11.Value * 100 * RXishu.SensorC(1)) / (Math.Abs(RValue.Sensor(1) - 1) + 1)
                ' Only 700 to 1300 is accepted. With a coefficient of 1000, that means the typed
                ' reading must lie between 0.7 and 1.3 times the measured one.
                If (JZDataBuf(13) < 700) Or (JZDataBuf(13) > 1300) Then
                    MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If
            ElseIf BigConfig_Sensor.ConfigList(58).ModValue = 3 Then
                ' Same ratio at three decimals. For example, 4.500 typed gives 4500, and with a
                ' coefficient of 1000 and a reading of 4500 the result is 1000.
                JZDataBuf(7) = (NumericUpDown11.Value * 1000 * RXishu.SensorV(1)) / (Math.Abs(RValue.Sensor(1) - 1) + 1)
                If (JZDataBuf(7) < 700) Or (JZDataBuf(7) > 1300) Then
                    MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If
            Else
                JZDataBuf(1) = Cuint16(Cint16(Convert.ToUInt16(NumericUpDown11.Value * 10)) - Cint16(RValue.Sensor(1)) + Cint16(RXishu.SensorR(1)))
                If JZDataBuf(1) < &HFF38 And JZDataBuf(1) > 200 Then
                    MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If
            End If

            ' Sensor 2 always uses the offset formula and slot 2.
            JZDataBuf(2) = Cuint16(Cint16(Convert.ToUInt16(NumericUpDown10.Value * 10)) - Cint16(RValue.Sensor(2)) + Cint16(RXishu.SensorR(2)))
            If JZDataBuf(2) < &HFF38 And JZDataBuf(2) > 200 Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If

            ' Sensor 3 follows the same three-way choice as sensor 1, but takes its mode from
            ' ConfigList(160) and uses slots 15, 9 and 3. Its scale matches the decimals that
            ' RadioButton8 or RadioButton9 set on NumericUpDown13.
            If BigConfig_Sensor.ConfigList(160).ModValue = 2 Then
                JZDataBuf(15) = (NumericUpDown13.Value * 100 * RXishu.SensorC(3)) / (Math.Abs(RValue.Sensor(3) - 1) + 1)
                If (JZDataBuf(15) < 700) Or (JZDataBuf(15) > 1300) Then
                    MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If
            ElseIf BigConfig_Sensor.ConfigList(160).ModValue = 3 Then
                JZDataBuf(9) = (NumericUpDown13.Value * 1000 * RXishu.SensorV(3)) / (Math.Abs(RValue.Sensor(3) - 1) + 1)
                If (JZDataBuf(9) < 700) Or (JZDataBuf(9) > 1300) Then
                    MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If
            Else
                JZDataBuf(3) = Cuint16(Cint16(Convert.ToUInt16(NumericUpDown13.Value * 10)) - Cint16(RValue.Sensor(3)) + Cint16(RXishu.SensorR(3)))
                If JZDataBuf(3) < &HFF38 And JZDataBuf(3) > 200 Then
                    MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If
            End If

            ' Sensor 4 always uses the offset formula and slot 4.
            JZDataBuf(4) = Cuint16(Cint16(Convert.ToUInt16(NumericUpDown14.Value * 10)) - Cint16(RValue.Sensor(4)) + Cint16(RXishu.SensorR(4)))
            If JZDataBuf(4) < &HFF38 And JZDataBuf(4) > 200 Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If

            ' Setting a positive address is the hand-off. Every handler here returns at once while
            ' WriteJZData stays above zero.
            WriteJZData = Addr_Adjust_9000 + 35
        Catch ex As Exception
            ' Any exception gets the same message and hands off nothing. Examples are
            ' Convert.ToUInt16 overflowing on a negative typed value, or an unsized reading array.
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End Try
    End Sub

    ''' <summary>
    ''' Each shared value must lie within its control's Minimum and Maximum, or setting Value throws
    ''' ArgumentOutOfRangeException and the remaining controls are not loaded.
    ''' </summary>
    Private Sub LoadXSValue()
        NumericUpDown16.Value = Mains_U12    '主电压校验系数系数
        NumericUpDown17.Value = Mains_U23
        NumericUpDown18.Value = Mains_U31
        NumericUpDown1.Value = Mains_U1
        NumericUpDown2.Value = Mains_U2
        NumericUpDown3.Value = Mains_U3  '主电压校验系数系数
        NumericUpDown21.Value = Gen_U12
        NumericUpDown22.Value = Gen_U23
        NumericUpDown23.Value = Gen_U31
        NumericUpDown6.Value = Gen_U1
        NumericUpDown5.Value = Gen_U2
        NumericUpDown4.Value = Gen_U3
        NumericUpDown9.Value = Load_I1   'A相电流系数  
        NumericUpDown8.Value = Load_I2
        NumericUpDown7.Value = Load_I3
        NumericUpDown12.Value = Load_IN
        NumericUpDown20.Value = Sensor_Temp   '传感器系数-水温
        NumericUpDown11.Value = Sensor_Pressure   '传感器系数-压力
        NumericUpDown10.Value = Sensor_Level   '传感器系数-液位
        NumericUpDown13.Value = Sensor_Flexible1  '传感器系数-温度
        NumericUpDown14.Value = Sensor_Flexible2 '传感器系数-温度
        NumericUpDown15.Value = Voltage_B  '传感器系数-电压
        NumericUpDown19.Value = Voltage_D
        ' The click handler applies this type's DecimalPlaces and Increment, and also its default
        ' reading, so the stored reading is set again afterwards. A type outside 0..2
        ' changes neither.
        If PressSensorType = 0 Then
            RadioButton3.Checked = True
            Call RadioButton3_Click(Nothing, Nothing)
        ElseIf PressSensorType = 1 Then
            RadioButton4.Checked = True
            Call RadioButton4_Click(Nothing, Nothing)
        ElseIf PressSensorType = 2 Then
            RadioButton5.Checked = True
            Call RadioButton5_Click(Nothing, Nothing)
        End If
        NumericUpDown11.Value = Sensor_Pressure

        ' The flexible sensor follows the same sequence on NumericUpDown13, using RadioButton7 to
        ' 9.
        If FlexSensorType = 0 Then
            RadioButton7.Checked = True
            Call RadioButton7_Click(Nothing, Nothing)
        ElseIf FlexSensorType = 1 Then
            RadioButton8.Checked = True
            Call RadioButton8_Click(Nothing, Nothing)
        ElseIf FlexSensorType = 2 Then
            RadioButton9.Checked = True
            Call RadioButton9_Click(Nothing, Nothing)
        End If
        NumericUpDown13.Value = Sensor_Flexible1
    End Sub

    ''' <summary>
    ''' Voltage fields are UInt16, so Convert.ToUInt16 rounds to the nearest whole number with ties
    ''' to even; for example, 380.5 becomes 380. Currents, sensors and DC voltages keep their
    ''' decimals as Double.
    ''' </summary>
    Private Sub SaveXSValue()
        Mains_U12 = Convert.ToUInt16(NumericUpDown16.Value)
        Mains_U23 = Convert.ToUInt16(NumericUpDown17.Value)
        Mains_U31 = Convert.ToUInt16(NumericUpDown18.Value)
        Mains_U1 = Convert.ToUInt16(NumericUpDown1.Value)
        Mains_U2 = Convert.ToUInt16(NumericUpDown2.Value)
        Mains_U3 = Convert.ToUInt16(NumericUpDown3.Value)
        Gen_U12 = Convert.ToUInt16(NumericUpDown21.Value)
        Gen_U23 = Convert.ToUInt16(NumericUpDown22.Value)
        Gen_U31 = Convert.ToUInt16(NumericUpDown23.Value)
        Gen_U1 = Convert.ToUInt16(NumericUpDown6.Value)
        Gen_U2 = Convert.ToUInt16(NumericUpDown5.Value)
        Gen_U3 = Convert.ToUInt16(NumericUpDown4.Value)
        Load_I1 = Convert.ToDouble(NumericUpDown9.Value)
        Load_I2 = Convert.ToDouble(NumericUpDown8.Value)
        Load_I3 = Convert.ToDouble(NumericUpDown7.Value)
        Load_IN = Convert.ToDouble(NumericUpDown12.Value)
        Sensor_Temp = Convert.ToDouble(NumericUpDown20.Value)
        Sensor_Pressure = Convert.ToDouble(NumericUpDown11.Value)
        Sensor_Level = Convert.ToDouble(NumericUpDown10.Value)
        Sensor_Flexible1 = Convert.ToDouble(NumericUpDown13.Value)
        Sensor_Flexible2 = Convert.ToDouble(NumericUpDown14.Value)
        Voltage_B = Convert.ToDouble(NumericUpDown15.Value)
        Voltage_D = Convert.ToDouble(NumericUpDown19.Value)

        ' If no radio button is checked, the stored type keeps its earlier value.
        If RadioButton3.Checked = True Then
            PressSensorType = 0
        ElseIf RadioButton4.Checked = True Then
            PressSensorType = 1
        ElseIf RadioButton5.Checked = True Then
            PressSensorType = 2
        End If
        If RadioButton7.Checked = True Then
            FlexSensorType = 0
        ElseIf RadioButton8.Checked = True Then
            FlexSensorType = 1
        ElseIf RadioButton9.Checked = True Then
            FlexSensorType = 2
        End If
    End Sub

    ''' <summary>
    ''' Sets default values. The pressure and flexible-1 defaults are not fixed: the checked type's
    ''' click handler writes its default into the control, and that value is read back. For example,
    ''' with RadioButton4 checked, Sensor_Pressure becomes 12. These calls change the visible
    ''' controls immediately. If no radio button is checked, the control's current value is taken
    ''' and the type is unchanged.
    ''' </summary>
    Private Sub InitXSValue()
        Mains_U12 = 380
        Mains_U23 = 380
        Mains_U31 = 380
        Mains_U1 = 220
        Mains_U2 = 220
        Mains_U3 = 220
        Gen_U12 = 380
        Gen_U23 = 380
        Gen_U31 = 380
        Gen_U1 = 220
        Gen_U2 = 220
        Gen_U3 = 220
        Load_I1 = 500
        Load_I2 = 500
        Load_I3 = 500
        Load_IN = 500
        Sensor_Temp = 300
        Sensor_Level = 300
        Sensor_Flexible1 = 300
        Sensor_Flexible2 = 300
        Voltage_B = 27.6
        Voltage_D = 27.6

        If RadioButton3.Checked = True Then
            Call RadioButton3_Click(Nothing, Nothing)
            PressSensorType = 0
        ElseIf RadioButton4.Checked = True Then
            Call RadioButton4_Click(Nothing, Nothing)
            PressSensorType = 1
        ElseIf RadioButton5.Checked = True Then
            Call RadioButton5_Click(Nothing, Nothing)
            PressSensorType = 2
        End If
        Sensor_Pressure = Convert.ToDouble(NumericUpDown11.Value)

        If RadioButton7.Checked = True Then
            Call RadioButton7_Click(Nothing, Nothing)
            FlexSensorType = 0
        ElseIf RadioButton8.Checked = True Then
            Call RadioButton8_Click(Nothing, Nothing)
            FlexSensorType = 1
        ElseIf RadioButton9.Checked = True Then
            Call RadioButton9_Click(Nothing, Nothing)
            FlexSensorType = 2
        End If
        Sensor_Flexible1 = Convert.ToDouble(NumericUpDown13.Value)
    End Sub

    ''' <summary>
    ''' Resets the values and then shows them, so the pressure and flexible entries end at the
    ''' checked type's default.
    ''' </summary>
    Private Sub Button50_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        InitXSValue()
        LoadXSValue()
    End Sub

    ''' <summary>
    ''' Hands off the pressure sensor type as one word to config entry 58, which is the entry whose
    ''' ModValue Button27 reads. The word is 2 for RadioButton4, 3 for RadioButton5, and the entry's
    ''' InitValue otherwise.
    ''' </summary>
    Private Sub Button51_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(0)
        If RadioButton4.Checked = True Then
            JZDataBuf(0) = 2
        ElseIf RadioButton5.Checked = True Then
            JZDataBuf(0) = 3
        Else
            JZDataBuf(0) = BigConfig_Sensor.ConfigList(58).InitValue
        End If
        WriteJZData = Addr_Config_Sensor + 58
    End Sub

    ''' <summary>
    ''' Same as Button51 but for the flexible sensor: entry 160, with 2 for RadioButton8 and 3 for
    ''' RadioButton9.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(0)
        If RadioButton8.Checked = True Then
            JZDataBuf(0) = 2
        ElseIf RadioButton9.Checked = True Then
            JZDataBuf(0) = 3
        Else
            JZDataBuf(0) = BigConfig_Sensor.ConfigList(160).InitValue
        End If
        WriteJZData = Addr_Config_Sensor + 160
    End Sub


    ''' <summary>
    ''' Value is set before DecimalPlaces, so each default must lie within the control's Minimum and
    ''' Maximum. One decimal place lets Button27's ×10 offset formula work in whole tenths.
    ''' </summary>
    Private Sub RadioButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        NumericUpDown11.Value = 300
        NumericUpDown11.DecimalPlaces = 1
        NumericUpDown11.Increment = 0.1D
    End Sub

    ''' <summary>
    ''' Two decimal places match the ×100 scaling of mode 2 in Button27.
    ''' </summary>
    Private Sub RadioButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        NumericUpDown11.Value = 12
        NumericUpDown11.DecimalPlaces = 2
        NumericUpDown11.Increment = 0.01D
    End Sub


    ''' <summary>
    ''' Three decimal places match the ×1000 scaling of mode 3 in Button27.
    ''' </summary>
    Private Sub RadioButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        NumericUpDown11.Value = 4.5D
        NumericUpDown11.DecimalPlaces = 3
        NumericUpDown11.Increment = 0.001D
    End Sub

    ''' <summary>
    ''' Flexible counterparts of RadioButton3 to 5 on NumericUpDown13. They match the scaling
    ''' Button27 applies under ConfigList(160).
    ''' </summary>
    Private Sub RadioButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        NumericUpDown13.Value = 300
        NumericUpDown13.DecimalPlaces = 1
        NumericUpDown13.Increment = 0.1D
    End Sub

    Private Sub RadioButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        NumericUpDown13.Value = 12
        NumericUpDown13.DecimalPlaces = 2
        NumericUpDown13.Increment = 0.01D
    End Sub


    Private Sub RadioButton9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        NumericUpDown13.Value = 4.5D
        NumericUpDown13.DecimalPlaces = 3
        NumericUpDown13.Increment = 0.001D
    End Sub

    ''' <summary>
    ''' Asks for confirmation, then hands off &amp;H55AA to address 9100. The pending check comes
    ''' after the dialog, so a confirmed click is dropped without notice if a write is still
    ''' pending.
    ''' </summary>
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If MsgBox(Info(info_Text.确定这样操作), MsgBoxStyle.OkCancel + MsgBoxStyle.Exclamation, Info(info_Text.警告)) = MsgBoxResult.Ok Then
            If WriteJZData > 0 Then Exit Sub
            ReDim JZDataBuf(0)
            JZDataBuf(0) = &H55AA
            WriteJZData = 9100
        End If
    End Sub

    ''' <summary>
    ''' Same confirmation and word as Button14, but sent to address 9101.
    ''' </summary>
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If MsgBox(Info(info_Text.确定这样操作), MsgBoxStyle.OkCancel + MsgBoxStyle.Exclamation, Info(info_Text.警告)) = MsgBoxResult.Ok Then
            If WriteJZData > 0 Then Exit Sub
            ReDim JZDataBuf(0)
            JZDataBuf(0) = &H55AA
            WriteJZData = 9101
        End If
    End Sub

#End Region

End Class
