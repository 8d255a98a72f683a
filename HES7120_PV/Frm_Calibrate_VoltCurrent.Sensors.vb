' Lets the operator calibrate the controller's voltage readings and flexible sensor inputs, and
' set the type of flexible sensors 2 and 4. Each write handler returns at once if
' ComCmd.WriteJZData is above zero, fills the shared JZDataBuf with the words to send, and assigns
' a target address to ComCmd.WriteJZData as its last step. The voltage and sensor handlers
' range-check every derived word before that assignment. New coefficients come from the entered
' true value, the current coefficient in RXishu and the live reading in RValue; sensor offsets
' come from the difference between entered and read values. LoadXSValue, SaveXSValue and
' InitXSValue move reference values between module fields and the form's numeric boxes, and
' Linguister sets captions for the chosen language.
Imports NorleNix
Imports NorleNix.Common

Partial Public Class Frm_Calibrate_VoltCurrent
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Derives a new coefficient for mains voltage channel 5 from the true value typed in
    ''' NumericUpDown18 and stages it at Addr_Adjust_9000 + 3.
    ''' </summary>
    Private Sub Button25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button25.Click

        ' A positive WriteJZData means a write is already staged; returning keeps JZDataBuf from
        ' being replaced under it.
        If ComCmd.WriteJZData > 0 Then Exit Sub

        Try

            ReDim JZDataBuf(0)

            ' New coefficient = entered value × current coefficient ÷ reading. Abs(R − 1) + 1
            ' equals R for readings of 1 or more and never drops below 1, so a zero reading
            ' divides by 2 instead of zero. Example: 380 entered, coefficient 1000, reading 390
            ' gives 380 × 1000 / 390 = 974.4, rounded to 974.
            JZDataBuf(0) = Convert.ToInt64(NumericUpDown18.Value * RXishu.MainVolt(5) / (Math.Abs(RValue.MainVolt(5) - 1) + 1))

            ' Only coefficients from 700 to 1300 are accepted. Example: a reading of 600 with 380
            ' entered and coefficient 1000 gives 633, which is refused.
            If JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300 Then
                MsgBox(Info(ParaSet_HES7120_PV.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_HES7120_PV.info_Text.提示))
                Exit Sub
            End If

            ' Assigned only after the range check, so a refused value leaves WriteJZData
            ' unchanged. The mains channel 5 coefficient goes to offset 3.
            ComCmd.WriteJZData = 3 + Addr_Adjust_9000

        Catch ex As Exception
            ' Any failure, such as Convert.ToInt64 overflowing on a huge result, shows the same
            ' message as an out-of-range value, and nothing is staged.
            MsgBox(Info(ParaSet_HES7120_PV.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_HES7120_PV.info_Text.提示))
        End Try


    End Sub

    ''' <summary>
    ''' Same calculation and 700–1300 check as Button25, for generator channel 3 from
    ''' NumericUpDown21, staged at offset 4.
    ''' </summary>
    Private Sub Button46_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button46.Click

        If ComCmd.WriteJZData > 0 Then Exit Sub

        Try

            ReDim JZDataBuf(0)

            JZDataBuf(0) = Convert.ToInt64(NumericUpDown21.Value * RXishu.GenVolt(3) / (Math.Abs(RValue.GenVolt(3) - 1) + 1))

            If JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300 Then
                MsgBox(Info(ParaSet_HES7120_PV.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_HES7120_PV.info_Text.提示))
                Exit Sub
            End If


            ComCmd.WriteJZData = 4 + Addr_Adjust_9000

        Catch ex As Exception
            MsgBox(Info(ParaSet_HES7120_PV.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_HES7120_PV.info_Text.提示))
        End Try


    End Sub

    ''' <summary>
    ''' Generator channel 4 from NumericUpDown22, staged at offset 5, with the same formula and
    ''' limits.
    ''' </summary>
    Private Sub Button47_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button47.Click

        If ComCmd.WriteJZData > 0 Then Exit Sub

        Try

            ReDim JZDataBuf(0)

            JZDataBuf(0) = Convert.ToInt64(NumericUpDown22.Value * RXishu.GenVolt(4) / (Math.Abs(RValue.GenVolt(4) - 1) + 1))

            If JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300 Then
                MsgBox(Info(ParaSet_HES7120_PV.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_HES7120_PV.info_Text.提示))
                Exit Sub
            End If


            ComCmd.WriteJZData = 5 + Addr_Adjust_9000

        Catch ex As Exception
            MsgBox(Info(ParaSet_HES7120_PV.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_HES7120_PV.info_Text.提示))
        End Try


    End Sub

    ''' <summary>
    ''' Generator channel 5 from NumericUpDown23, staged at offset 6, with the same formula and
    ''' limits.
    ''' </summary>
    Private Sub Button48_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button48.Click

        If ComCmd.WriteJZData > 0 Then Exit Sub

        Try

            ReDim JZDataBuf(0)

            JZDataBuf(0) = Convert.ToInt64(NumericUpDown23.Value * RXishu.GenVolt(5) / (Math.Abs(RValue.GenVolt(5) - 1) + 1))

            If JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300 Then
                MsgBox(Info(ParaSet_HES7120_PV.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_HES7120_PV.info_Text.提示))
                Exit Sub
            End If


            ComCmd.WriteJZData = 6 + Addr_Adjust_9000

        Catch ex As Exception
            MsgBox(Info(ParaSet_HES7120_PV.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_HES7120_PV.info_Text.提示))
        End Try


    End Sub



    ''' <summary>
    ''' Sets captions in simplified Chinese, traditional Chinese or, for any other Language value,
    ''' English. Each branch sets the same controls, so a control added to one branch needs the
    ''' other two as well; controls not listed keep their designer text.
    ''' </summary>
    Public Sub Linguister()

        If Language = _Language.CH_s Then


            Me.GroupBox2.Text = "母排电压"
            Me.GroupBox3.Text = "PV电压"
            Me.GroupBox4.Text = "母排电流"
            Me.GroupBox7.Text = "传感器值系数"
            Me.GroupBox6.Text = "电池电压系数"

            Me.Button17.Text = "设置"
            Me.Button18.Text = "设置"
            Me.Button25.Text = "设置"
            Me.Button1.Text = "设置"
            Me.Button2.Text = "设置"
            Me.Button3.Text = "设置"
            Me.Button46.Text = "设置"
            Me.Button47.Text = "设置"
            Me.Button48.Text = "设置"
            Me.Button4.Text = "设置"
            Me.Button5.Text = "设置"
            Me.Button6.Text = "设置"
            Me.Button7.Text = "设置"
            Me.Button8.Text = "设置"
            Me.Button9.Text = "设置"
            Me.Button43.Text = "设置"
            Me.Button26.Text = "设置"
            Me.Button11.Text = "设置"
            Me.Button10.Text = "设置"
            Me.Button44.Text = "设置"
            Me.Button45.Text = "设置"
            Me.Button15.Text = "设置"
            Me.Button28.Text = "默认值"
            Me.Button29.Text = "默认值"
            Me.Button30.Text = "默认值"
            Me.Button33.Text = "默认值"
            Me.Button32.Text = "默认值"
            Me.Button20.Text = "设置全部"
            Me.Button21.Text = "设置全部"
            Me.Button22.Text = "设置全部"
            Me.Button27.Text = "设置全部"
            Me.Button24.Text = "设置全部"

            Me.Label48.Text = "可编程1"
            Me.Label22.Text = "可编程2"
            Me.Label20.Text = "可编程3"
            Me.Label64.Text = "可编程4"
            Me.Label67.Text = "可编程5"
            Me.Label30.Text = "电池电压"
            Me.Button43.Text = "设置"

            Me.GroupBox9.Text = "设置可编程2传感器类型"
            Me.RadioButton3.Text = "电阻型"

            Me.Button51.Text = "设置"
            Me.GroupBox8.Text = "设置可编程4传感器类型"
            Me.RadioButton6.Text = "电阻型"
            Me.Button23.Text = "设置"

            Me.Button50.Text = "恢复默认校准值"

        ElseIf Language = _Language.CH_T Then


            Me.GroupBox2.Text = "母排電壓"
            Me.GroupBox3.Text = "PV電壓"
            Me.GroupBox4.Text = "母排電流"
            Me.GroupBox7.Text = "傳感器值係數"
            Me.GroupBox6.Text = "電池電壓係數"

            Me.Button17.Text = "設置"
            Me.Button18.Text = "設置"
            Me.Button25.Text = "設置"
            Me.Button1.Text = "設置"
            Me.Button2.Text = "設置"
            Me.Button3.Text = "設置"
            Me.Button46.Text = "設置"
            Me.Button47.Text = "設置"
            Me.Button48.Text = "設置"
            Me.Button4.Text = "設置"
            Me.Button5.Text = "設置"
            Me.Button6.Text = "設置"
            Me.Button7.Text = "設置"
            Me.Button8.Text = "設置"
            Me.Button9.Text = "設置"
            Me.Button43.Text = "設置"
            Me.Button26.Text = "設置"
            Me.Button11.Text = "設置"
            Me.Button10.Text = "設置"
            Me.Button44.Text = "設置"
            Me.Button45.Text = "設置"
            Me.Button15.Text = "設置"
            Me.Button28.Text = "默認值"
            Me.Button29.Text = "默認值"
            Me.Button30.Text = "默認值"
            Me.Button33.Text = "默認值"
            Me.Button32.Text = "默認值"
            Me.Button20.Text = "設置全部"
            Me.Button21.Text = "設置全部"
            Me.Button22.Text = "設置全部"
            Me.Button27.Text = "設置全部"
            Me.Button24.Text = "設置全部"

            Me.Label48.Text = "可編程1"
            Me.Label22.Text = "可編程2"
            Me.Label20.Text = "可編程3"
            Me.Label64.Text = "可編程4"
            Me.Label67.Text = "可編程5"
            Me.Label30.Text = "電池電壓"
            Me.Button43.Text = "設置"

            Me.GroupBox9.Text = "設置可編程2傳感器類型"
            Me.RadioButton3.Text = "電阻型"

            Me.Button51.Text = "設置"
            Me.GroupBox8.Text = "設置可編程4傳感器類型"
            Me.RadioButton6.Text = "電阻型"
            Me.Button23.Text = "設置"

            Me.Button50.Text = "恢復默認校準值"

        Else


            Me.GroupBox2.Text = "Mains Voltage"
            Me.GroupBox3.Text = "Gens Voltage"
            Me.GroupBox4.Text = "Load Current"
            Me.GroupBox7.Text = "Sensor Value"
            Me.GroupBox6.Text = "Voltage"

            Me.Button17.Text = "Set"
            Me.Button18.Text = "Set"
            Me.Button25.Text = "Set"
            Me.Button1.Text = "Set"
            Me.Button2.Text = "Set"
            Me.Button3.Text = "Set"
            Me.Button46.Text = "Set"
            Me.Button47.Text = "Set"
            Me.Button48.Text = "Set"
            Me.Button4.Text = "Set"
            Me.Button5.Text = "Set"
            Me.Button6.Text = "Set"
            Me.Button7.Text = "Set"
            Me.Button8.Text = "Set"
            Me.Button9.Text = "Set"
            Me.Button43.Text = "Set"
            Me.Button26.Text = "Set"
            Me.Button11.Text = "Set"
            Me.Button10.Text = "Set"
            Me.Button44.Text = "Set"
            Me.Button45.Text = "Set"
            Me.Button15.Text = "Set"
            Me.Button28.Text = "Default"
            Me.Button29.Text = "Default"
            Me.Button30.Text = "Default"
            Me.Button33.Text = "Default"
            Me.Button32.Text = "Default"
            Me.Button20.Text = "Set All"
            Me.Button21.Text = "Set All"
            Me.Button22.Text = "Set All"
            Me.Button27.Text = "Set All"
            Me.Button24.Text = "Set All"

            Me.Label48.Text = "Flex. 1"
            Me.Label22.Text = "Flex. 2"
            Me.Label20.Text = "Flex. 3"
            Me.Label64.Text = "Flex. 4"
            Me.Label67.Text = "Flex. 5"
            Me.Label30.Text = "Bat volt"
            Me.Button43.Text = "Set"

            Me.GroupBox9.Text = "Set the Flex. 2 sensor type"
            Me.RadioButton3.Text = "Resistance"

            Me.Button51.Text = "Set"
            Me.GroupBox8.Text = "Set the Flex. 4 sensor type"
            Me.RadioButton6.Text = "Resistance"
            Me.Button23.Text = "Set"

            Me.Button50.Text = "Restore default calibration"

        End If

    End Sub

    ''' <summary>
    ''' Writes defaults to the 10-word sensor block at Addr_Adjust_9000 + 35 (2 × 16 + 3), the same
    ''' block Button27 writes: zero for offset words 0–4, 65535 for word 5 and 1000 for coefficient
    ''' words 6–9. No value is checked and there is no Try.
    ''' </summary>
    Private Sub Button33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button33.Click

        If ComCmd.WriteJZData > 0 Then Exit Sub

        ReDim JZDataBuf(9)
        JZDataBuf(0) = 0
        JZDataBuf(1) = 0
        JZDataBuf(2) = 0
        JZDataBuf(3) = 0
        JZDataBuf(4) = 0
        ' Word 5 is 65535 here and in Button27, which never computes it.
        JZDataBuf(5) = 65535

        JZDataBuf(6) = 1000
        JZDataBuf(7) = 1000
        JZDataBuf(8) = 1000
        JZDataBuf(9) = 1000

        ComCmd.WriteJZData = 2 * 16 + 3 + Addr_Adjust_9000

    End Sub

    ''' <summary>
    ''' Computes the whole 10-word sensor block from the five flexible sensor boxes and stages it at
    ''' the address Button33 uses.
    ''' </summary>
    Private Sub Button27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button27.Click

        If ComCmd.WriteJZData > 0 Then Exit Sub

        ' Every word starts at 65535; for sensors 2 and 4 only one of the offset word and the two
        ' coefficient words is computed, and the other two keep this value.
        ReDim JZDataBuf(9)
        JZDataBuf(0) = 65535
        JZDataBuf(1) = 65535
        JZDataBuf(2) = 65535
        JZDataBuf(3) = 65535
        JZDataBuf(4) = 65535
        JZDataBuf(5) = 65535

        JZDataBuf(6) = 65535
        JZDataBuf(7) = 65535
        JZDataBuf(8) = 65535
        JZDataBuf(9) = 65535

        Try

            ' Offset word = entered value in tenths − reading + stored offset, kept as a 16-bit
            ' pattern. Example: 300.0 entered gives 3000; with reading 2980 and offset 0 the word
            ' is 20. Convert.ToUInt16 throws for a negative entry or one above 6553.5, which lands
            ' in the Catch.
            JZDataBuf(0) = SharedFun.Cuint16(SharedFun.Cint16(Convert.ToUInt16(NumericUpDown20.Value * 10)) - SharedFun.Cint16(RValue.Sensor(0)) + SharedFun.Cint16(RXishu.SensorR(0)))
            ' Accepts 0–200 or 65336–65535, the 16-bit patterns of −200 to +200. Example: reading
            ' 3300 with 300.0 entered gives −300, pattern 65236, which is refused.
            If JZDataBuf(0) < 65336 And JZDataBuf(0) > 200 Then
                MsgBox(Info(ParaSet_HES7120_PV.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_HES7120_PV.info_Text.提示))
                ' Returning here leaves JZDataBuf partly filled but WriteJZData unset; the next
                ' write handler re-creates the buffer with ReDim.
                Exit Sub
            End If

            ' The mode comes from ModValue of ConfigList entry 40, the entry Button51 writes (2
            ' for RadioButton4, 3 for RadioButton5), and not from which radio button is checked
            ' now.
            If BigConfig_Sensor.ConfigList(1 * 40).ModValue = 2 Then

                ' Mode 2 scales the entry by 100, matching NumericUpDown11's two decimals, and
                ' forms a coefficient with SensorC(1) as the voltage handlers do. Example: 12.00
                ' gives 1200; coefficient 1000 and reading 1180 give 1017.
                JZDataBuf(6) = Convert.ToInt64(NumericUpDown11.Value * 100 * RXishu.SensorC(1) / (Math.Abs(RValue.Sensor(1) - 1) + 1))

                If JZDataBuf(6) < 700 Or JZDataBuf(6) > 1300 Then
                    MsgBox(Info(ParaSet_HES7120_PV.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_HES7120_PV.info_Text.提示))
                    Exit Sub
                End If

            ElseIf BigConfig_Sensor.ConfigList(1 * 40).ModValue = 3 Then

                ' Mode 3 scales by 1000 and uses SensorV(1), filling word 7. Example: 5.000 gives
                ' 5000; coefficient 1000 and reading 5100 give 980.
                JZDataBuf(7) = Convert.ToInt64(NumericUpDown11.Value * 1000 * RXishu.SensorV(1) / (Math.Abs(RValue.Sensor(1) - 1) + 1))

                If JZDataBuf(7) < 700 Or JZDataBuf(7) > 1300 Then
                    MsgBox(Info(ParaSet_HES7120_PV.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_HES7120_PV.info_Text.提示))
                    Exit Sub
                End If

            Else
                ' Any other mode uses the offset formula into word 1.
                JZDataBuf(1) = SharedFun.Cuint16(SharedFun.Cint16(Convert.ToUInt16(NumericUpDown11.Value * 10)) - SharedFun.Cint16(RValue.Sensor(1)) + SharedFun.Cint16(RXishu.SensorR(1)))

                If JZDataBuf(1) < 65336 And JZDataBuf(1) > 200 Then
                    MsgBox(Info(ParaSet_HES7120_PV.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_HES7120_PV.info_Text.提示))
                    Exit Sub
                End If
            End If

            ' Sensor 3 has no mode choice and always takes the offset path into word 2.
            JZDataBuf(2) = SharedFun.Cuint16(SharedFun.Cint16(Convert.ToUInt16(NumericUpDown10.Value * 10)) - SharedFun.Cint16(RValue.Sensor(2)) + SharedFun.Cint16(RXishu.SensorR(2)))

            If JZDataBuf(2) < 65336 And JZDataBuf(2) > 200 Then
                MsgBox(Info(ParaSet_HES7120_PV.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_HES7120_PV.info_Text.提示))
                Exit Sub
            End If

            ' Sensor 4 reads its mode from ConfigList entry 118 (3 × 40 − 2), the entry Button23
            ' writes, and fills word 8, 9 or 3 in the same way.
            If BigConfig_Sensor.ConfigList(3 * 40 - 2).ModValue = 2 Then

                JZDataBuf(8) = Convert.ToInt64(NumericUpDown13.Value * 100 * RXishu.SensorC(3) / (Math.Abs(RValue.Sensor(3) - 1) + 1))

                If JZDataBuf(8) < 700 Or JZDataBuf(8) > 1300 Then
                    MsgBox(Info(ParaSet_HES7120_PV.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_HES7120_PV.info_Text.提示))
                    Exit Sub
                End If
            ElseIf BigConfig_Sensor.ConfigList(3 * 40 - 2).ModValue = 3 Then
                JZDataBuf(9) = Convert.ToInt64(NumericUpDown13.Value * 1000 * RXishu.SensorV(3) / (Math.Abs(RValue.Sensor(3) - 1) + 1))

                If JZDataBuf(9) < 700 Or JZDataBuf(9) > 1300 Then
                    MsgBox(Info(ParaSet_HES7120_PV.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_HES7120_PV.info_Text.提示))
                    Exit Sub
                End If

            Else

                JZDataBuf(3) = SharedFun.Cuint16(SharedFun.Cint16(Convert.ToUInt16(NumericUpDown13.Value * 10)) - SharedFun.Cint16(RValue.Sensor(3)) + SharedFun.Cint16(RXishu.SensorR(3)))

                If JZDataBuf(3) < 65336 And JZDataBuf(3) > 200 Then
                    MsgBox(Info(ParaSet_HES7120_PV.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_HES7120_PV.info_Text.提示))
                    Exit Sub
                End If

            End If

            ' Sensor 5 always takes the offset path into word 4.
            JZDataBuf(4) = SharedFun.Cuint16(SharedFun.Cint16(Convert.ToUInt16(NumericUpDown14.Value * 10)) - SharedFun.Cint16(RValue.Sensor(4)) + SharedFun.Cint16(RXishu.SensorR(4)))

            If JZDataBuf(4) < 65336 And JZDataBuf(4) > 200 Then
                MsgBox(Info(ParaSet_HES7120_PV.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_HES7120_PV.info_Text.提示))
                Exit Sub
            End If


            ' Staged only after every check has passed, at the same address as Button33.
            ComCmd.WriteJZData = 2 * 16 + 3 + Addr_Adjust_9000


        Catch ex As Exception
            ' Also catches overflow from Convert.ToUInt16 or Convert.ToInt64 on extreme entries.
            MsgBox(Info(ParaSet_HES7120_PV.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_HES7120_PV.info_Text.提示))
        End Try

    End Sub

    ''' <summary>
    ''' Copies the stored reference values into the numeric boxes. A stored value outside a box's
    ''' Minimum–Maximum makes the Value setter throw ArgumentOutOfRangeException, which nothing here
    ''' catches.
    ''' </summary>
    Private Sub LoadXSValue()

        Me.NumericUpDown16.Value = Mains_U12
        Me.NumericUpDown17.Value = Mains_U23
        Me.NumericUpDown18.Value = Mains_U31
        Me.NumericUpDown1.Value = Mains_U1
        Me.NumericUpDown2.Value = Mains_U2
        Me.NumericUpDown3.Value = Mains_U3

        Me.NumericUpDown21.Value = Gen_U12
        Me.NumericUpDown22.Value = Gen_U23
        Me.NumericUpDown23.Value = Gen_U31
        Me.NumericUpDown6.Value = Gen_U1
        Me.NumericUpDown5.Value = Gen_U2
        Me.NumericUpDown4.Value = Gen_U3

        Me.NumericUpDown9.Value = Load_I1
        Me.NumericUpDown8.Value = Load_I2
        Me.NumericUpDown7.Value = Load_I3
        Me.NumericUpDown12.Value = Load_IN

        Me.NumericUpDown20.Value = Sensor_Flexible1
        Me.NumericUpDown11.Value = Sensor_Flexible2
        Me.NumericUpDown10.Value = Sensor_Flexible3
        Me.NumericUpDown13.Value = Sensor_Flexible4
        Me.NumericUpDown14.Value = Sensor_Flexible5

        Me.NumericUpDown15.Value = CDec(Voltage_B)

        ' Calling the click handler sets NumericUpDown11's precision and increment for the stored
        ' type; the stored value is put back after it. A type other than 0, 1 or 2 leaves the
        ' radio buttons as they are.
        If FlexSensor2Type = 0 Then
            RadioButton3.Checked = True
            RadioButton3_Click(Nothing, Nothing)
        ElseIf FlexSensor2Type = 1 Then
            RadioButton4.Checked = True
            RadioButton4_Click(Nothing, Nothing)
        ElseIf FlexSensor2Type = 2 Then
            RadioButton5.Checked = True
            RadioButton5_Click(Nothing, Nothing)
        End If
        Me.NumericUpDown11.Value = Sensor_Flexible2

        ' Sensor 4's type restores NumericUpDown13 the same way, using RadioButton6, RadioButton11
        ' and RadioButton10 for types 0, 1 and 2.
        If FlexSensor4Type = 0 Then
            RadioButton6.Checked = True
            RadioButton6_Click(Nothing, Nothing)
        ElseIf FlexSensor4Type = 1 Then
            RadioButton11.Checked = True
            RadioButton11_Click(Nothing, Nothing)
        ElseIf FlexSensor4Type = 2 Then
            RadioButton10.Checked = True
            RadioButton10_Click(Nothing, Nothing)
        End If
        Me.NumericUpDown13.Value = Sensor_Flexible4

    End Sub

    ''' <summary>
    ''' Copies the boxes back into the stored fields and records which type radio is checked.
    ''' CUShort rounds each voltage to a whole number and throws OverflowException outside 0–65535.
    ''' </summary>
    Private Sub SaveXSValue()

        Mains_U12 = CUShort(Me.NumericUpDown16.Value)
        Mains_U23 = CUShort(Me.NumericUpDown17.Value)
        Mains_U31 = CUShort(Me.NumericUpDown18.Value)
        Mains_U1 = CUShort(Me.NumericUpDown1.Value)
        Mains_U2 = CUShort(Me.NumericUpDown2.Value)
        Mains_U3 = CUShort(Me.NumericUpDown3.Value)

        Gen_U12 = CUShort(Me.NumericUpDown21.Value)
        Gen_U23 = CUShort(Me.NumericUpDown22.Value)
        Gen_U31 = CUShort(Me.NumericUpDown23.Value)
        Gen_U1 = CUShort(Me.NumericUpDown6.Value)
        Gen_U2 = CUShort(Me.NumericUpDown5.Value)
        Gen_U3 = CUShort(Me.NumericUpDown4.Value)

        Load_I1 = Me.NumericUpDown9.Value
        Load_I2 = Me.NumericUpDown8.Value
        Load_I3 = Me.NumericUpDown7.Value
        Load_IN = Me.NumericUpDown12.Value

        Sensor_Flexible1 = Me.NumericUpDown20.Value
        Sensor_Flexible2 = Me.NumericUpDown11.Value
        Sensor_Flexible3 = Me.NumericUpDown10.Value
        Sensor_Flexible4 = Me.NumericUpDown13.Value
        Sensor_Flexible5 = Me.NumericUpDown14.Value

        Voltage_B = Me.NumericUpDown15.Value

        ' With none of the three checked, FlexSensor2Type keeps its earlier value; the same holds
        ' for FlexSensor4Type below.
        If RadioButton3.Checked = True Then
            FlexSensor2Type = 0
        ElseIf RadioButton4.Checked = True Then
            FlexSensor2Type = 1
        ElseIf RadioButton5.Checked = True Then
            FlexSensor2Type = 2
        End If

        If RadioButton6.Checked = True Then
            FlexSensor4Type = 0
        ElseIf RadioButton11.Checked = True Then
            FlexSensor4Type = 1
        ElseIf RadioButton10.Checked = True Then
            FlexSensor4Type = 2
        End If

    End Sub

    ''' <summary>
    ''' Resets the stored reference values to fixed defaults. The only boxes it changes are
    ''' NumericUpDown11 and NumericUpDown13, through the radio handlers; Button50 calls LoadXSValue
    ''' afterwards to show the rest.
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

        Sensor_Flexible1 = 300
        Sensor_Flexible2 = 300
        Sensor_Flexible3 = 300
        Sensor_Flexible4 = 300
        Sensor_Flexible5 = 300

        Voltage_B = 27.6
        Voltage_D = 27.6

        ' The checked radio's handler puts that type's default (300, 12 or 5) into
        ' NumericUpDown11, replacing the 300 set above, so the stored default follows the selected
        ' type. With none checked, Sensor_Flexible2 stays 300 and FlexSensor2Type is unchanged.
        If RadioButton3.Checked = True Then
            RadioButton3_Click(Nothing, Nothing)
            Sensor_Flexible2 = Me.NumericUpDown11.Value
            FlexSensor2Type = 0
        ElseIf RadioButton4.Checked = True Then
            RadioButton4_Click(Nothing, Nothing)
            Sensor_Flexible2 = Me.NumericUpDown11.Value
            FlexSensor2Type = 1
        ElseIf RadioButton5.Checked = True Then
            RadioButton5_Click(Nothing, Nothing)
            Sensor_Flexible2 = Me.NumericUpDown11.Value
            FlexSensor2Type = 2
        End If

        ' Same for sensor 4 through NumericUpDown13.
        If RadioButton6.Checked = True Then
            RadioButton6_Click(Nothing, Nothing)
            Sensor_Flexible4 = Me.NumericUpDown13.Value
            FlexSensor4Type = 0
        ElseIf RadioButton11.Checked = True Then
            RadioButton11_Click(Nothing, Nothing)
            Sensor_Flexible4 = Me.NumericUpDown13.Value
            FlexSensor4Type = 1
        ElseIf RadioButton10.Checked = True Then
            RadioButton10_Click(Nothing, Nothing)
            Sensor_Flexible4 = Me.NumericUpDown13.Value
            FlexSensor4Type = 2
        End If

    End Sub

    ''' <summary>
    ''' LoadXSValue reads the fields InitXSValue has just set, so the order matters. WriteJZData is
    ''' not touched, so nothing is staged.
    ''' </summary>
    Private Sub Button50_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button50.Click

        InitXSValue()

        LoadXSValue()

    End Sub

    ''' <summary>
    ''' Stages flexible sensor 2's type as one word at Addr_Config_Sensor + 40, the ConfigList entry
    ''' whose ModValue Button27 reads: 2 for RadioButton4, 3 for RadioButton5.
    ''' </summary>
    Private Sub Button51_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button51.Click

        If ComCmd.WriteJZData > 0 Then Exit Sub

        ReDim JZDataBuf(0)

        If RadioButton4.Checked Then
            JZDataBuf(0) = 2
        ElseIf RadioButton5.Checked Then
            JZDataBuf(0) = 3
        Else
            ' RadioButton3, or no choice at all, sends that entry's InitValue instead of a fixed
            ' code.
            JZDataBuf(0) = BigConfig_Sensor.ConfigList(1 * 40).InitValue
        End If

        ComCmd.WriteJZData = 1 * 40 + Addr_Config_Sensor

    End Sub

    ''' <summary>
    ''' Selecting the resistance type replaces the entry with 300 and gives it one decimal, matching
    ''' the ×10 in Button27's offset formula.
    ''' </summary>
    Private Sub RadioButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.Click

        Me.NumericUpDown11.Value = 300
        Me.NumericUpDown11.DecimalPlaces = 1
        Me.NumericUpDown11.Increment = 0.1D

    End Sub

    ''' <summary>
    ''' Two decimals match the factor of 100 used by the ModValue 2 path in Button27; whatever was
    ''' typed before is replaced by 12.
    ''' </summary>
    Private Sub RadioButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton4.Click

        Me.NumericUpDown11.Value = 12
        Me.NumericUpDown11.DecimalPlaces = 2
        Me.NumericUpDown11.Increment = 0.01D

    End Sub

    Private Sub RadioButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton5.Click

        ' Three decimals match the factor of 1000 used by the ModValue 3 path in Button27.
        Me.NumericUpDown11.Value = 5
        Me.NumericUpDown11.DecimalPlaces = 3
        Me.NumericUpDown11.Increment = 0.001D

    End Sub

    ' Flexible sensor 4 (GroupBox8): RadioButton6, RadioButton11 and RadioButton10 set NumericUpDown13
    ' as RadioButton3, RadioButton4 and RadioButton5 set NumericUpDown11 for sensor 2.
    Private Sub RadioButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton6.Click

        Me.NumericUpDown13.Value = 300
        Me.NumericUpDown13.DecimalPlaces = 1
        Me.NumericUpDown13.Increment = 0.1D

    End Sub

    Private Sub RadioButton11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton11.Click

        Me.NumericUpDown13.Value = 12
        Me.NumericUpDown13.DecimalPlaces = 2
        Me.NumericUpDown13.Increment = 0.01D

    End Sub

    Private Sub RadioButton10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton10.Click

        Me.NumericUpDown13.Value = 5
        Me.NumericUpDown13.DecimalPlaces = 3
        Me.NumericUpDown13.Increment = 0.001D

    End Sub

    Private Sub Button23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button23.Click

        If ComCmd.WriteJZData > 0 Then Exit Sub

        ReDim JZDataBuf(0)

        ' Sensor 4's type, as Button51 writes sensor 2's: the entry Button27 reads it from.
        If RadioButton11.Checked Then
            JZDataBuf(0) = 2
        ElseIf RadioButton10.Checked Then
            JZDataBuf(0) = 3
        Else
            ' RadioButton6, or no choice, sends InitValue of entry 118.
            JZDataBuf(0) = BigConfig_Sensor.ConfigList(3 * 40 - 2).InitValue
        End If

        ComCmd.WriteJZData = 3 * 40 - 2 + Addr_Config_Sensor

    End Sub

End Class
