' Turns values typed into the calibration form into correction words in the shared buffer
' JZDataBuf, and sets the shared code WriteJZData so that the write is flagged for the device.
' Each handler first checks that no earlier write is pending, fills the buffer, and rejects any
' result outside its allowed band before it sets WriteJZData. The line-voltage handlers each send
' one word. The sensor handlers build an 18-word block whose layout matches the default block.
' LoadXSValue fills the spinners from stored readings, and Linguister relabels the controls for
' the current language.
Imports NorleNix.Common
Imports NorleNix.Common.ComCmd
Imports NorleNix.SharedFun

Partial Public Class Frm_Calibrate_VoltCurrent
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Mains line-voltage correction for the first line pair: a one-word buffer checked against a
    ''' band of 7000 to 13000, flagged with code 1 plus Addr_Adjust_9000.
    ''' </summary>
    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        ' While WriteJZData is above zero, every handler in this file returns at once, so a second
        ' click cannot overwrite a buffer that is still waiting to be sent.
        If WriteJZData > 0 Then Exit Sub
        Try
            ' Leaves exactly one element, because these handlers send a single calibration word.
            ReDim JZDataBuf(0)
            ' Gives the coefficient scaled by how far the wanted value is from the present
            ' reading. The divisor Abs(r-1)+1 equals r when r is 1 or more and 2-r below that, so
            ' it is never zero. For example, 400.0 entered with coefficient 10000 and reading 4000
            ' gives 400*10*10000/4000 = 10000.
            JZDataBuf(0) = NumericUpDown16.Value * 10 * RXishu.MainVolt(3) / (Math.Abs(RValue.MainVolt(3) - 1) + 1)
            ' Accepts only results within 30% of 10000. Rejecting here leaves WriteJZData as it
            ' was, so nothing is flagged.
            If JZDataBuf(0) < 7000 Or JZDataBuf(0) > 13000 Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.OkOnly + MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If
            ' The code sent with the write tells which word is meant: here 1, then 2 and 3 for the
            ' other mains pairs and 4 to 6 for the generator pairs, each offset by
            ' Addr_Adjust_9000.
            WriteJZData = 1 + Addr_Adjust_9000
        Catch ex As Exception
            ' Any exception from the arithmetic or from storing the result shows the same "error
            ' too large" message, and nothing is flagged.
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.OkOnly + MsgBoxStyle.Information, Info(info_Text.提示))
        End Try

    End Sub

    ''' <summary>
    ''' Same steps as Button17, using mains index 4, NumericUpDown17 and code 2.
    ''' </summary>
    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        If WriteJZData > 0 Then Exit Sub
        Try
            ReDim JZDataBuf(0)
            JZDataBuf(0) = NumericUpDown17.Value * 10 * RXishu.MainVolt(4) / (Math.Abs(RValue.MainVolt(4) - 1) + 1)
            If JZDataBuf(0) < 7000 Or JZDataBuf(0) > 13000 Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.OkOnly + MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If
            WriteJZData = 2 + Addr_Adjust_9000
        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.OkOnly + MsgBoxStyle.Information, Info(info_Text.提示))
        End Try
    End Sub

    ''' <summary>
    ''' Same steps as Button17, using mains index 5, NumericUpDown18 and code 3.
    ''' </summary>
    Private Sub Button25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button25.Click
        If WriteJZData > 0 Then Exit Sub
        Try
            ReDim JZDataBuf(0)
            JZDataBuf(0) = NumericUpDown18.Value * 10 * RXishu.MainVolt(5) / (Math.Abs(RValue.MainVolt(5) - 1) + 1)
            If JZDataBuf(0) < 7000 Or JZDataBuf(0) > 13000 Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.OkOnly + MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If
            WriteJZData = 3 + Addr_Adjust_9000
        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.OkOnly + MsgBoxStyle.Information, Info(info_Text.提示))
        End Try
    End Sub

    ''' <summary>
    ''' Generator-voltage version of Button17: GenVolt index 3, NumericUpDown21, code 4.
    ''' </summary>
    Private Sub Button46_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button46.Click
        If WriteJZData > 0 Then Exit Sub
        Try
            ReDim JZDataBuf(0)

            JZDataBuf(0) = NumericUpDown21.Value * 10 * RXishu.GenVolt(3) / (Math.Abs(RValue.GenVolt(3) - 1) + 1)
            If JZDataBuf(0) < 7000 Or JZDataBuf(0) > 13000 Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.OkOnly + MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If
            WriteJZData = 4 + Addr_Adjust_9000
        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.OkOnly + MsgBoxStyle.Information, Info(info_Text.提示))
        End Try
    End Sub

    ''' <summary>
    ''' Generator index 4, NumericUpDown22, code 5, with the same formula and band as above.
    ''' </summary>
    Private Sub Button47_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button47.Click
        If WriteJZData > 0 Then Exit Sub
        Try
            ReDim JZDataBuf(0)
            JZDataBuf(0) = NumericUpDown22.Value * 10 * RXishu.GenVolt(4) / (Math.Abs(RValue.GenVolt(4) - 1) + 1)
            If JZDataBuf(0) < 7000 Or JZDataBuf(0) > 13000 Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.OkOnly + MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If
            WriteJZData = 5 + Addr_Adjust_9000
        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.OkOnly + MsgBoxStyle.Information, Info(info_Text.提示))
        End Try
    End Sub

    ''' <summary>
    ''' Generator index 5, NumericUpDown23, code 6, with the same formula and band as above.
    ''' </summary>
    Private Sub Button48_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button48.Click
        If WriteJZData > 0 Then Exit Sub
        Try
            ReDim JZDataBuf(0)

            JZDataBuf(0) = NumericUpDown23.Value * 10 * RXishu.GenVolt(5) / (Math.Abs(RValue.GenVolt(5) - 1) + 1)
            If JZDataBuf(0) < 7000 Or JZDataBuf(0) > 13000 Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.OkOnly + MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If
            WriteJZData = 6 + Addr_Adjust_9000
        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.OkOnly + MsgBoxStyle.Information, Info(info_Text.提示))
        End Try
    End Sub

    ''' <summary>
    ''' Sets the captions of group boxes, buttons, labels and radio buttons for Simplified Chinese
    ''' or Traditional Chinese. Any other Language value falls through to English.
    ''' </summary>
    Public Sub Linguister()
        If Language = _Language.Chinese Then
            GroupBox2.Text = "市电电压" : GroupBox3.Text = "发电电压" : GroupBox4.Text = "负载" : GroupBox7.Text = "传感器值系数" : GroupBox6.Text = "电池电压系数"
            Button17.Text = "设置" : Button18.Text = "设置" : Button25.Text = "设置" : Button1.Text = "设置" : Button2.Text = "设置" : Button3.Text = "设置" : Button46.Text = "设置" : Button47.Text = "设置" : Button48.Text = "设置" : Button4.Text = "设置"
            Button5.Text = "设置" : Button6.Text = "设置" : Button7.Text = "设置" : Button8.Text = "设置" : Button9.Text = "设置" : Button43.Text = "设置" : Button26.Text = "设置" : Button11.Text = "设置" : Button10.Text = "设置"
            Button44.Text = "设置" : Button45.Text = "设置" : Button15.Text = "设置" : Button19.Text = "设置"

            Button28.Text = "默认值" : Button29.Text = "默认值" : Button30.Text = "默认值" : Button33.Text = "默认值" : Button32.Text = "默认值"

            Button20.Text = "设置全部" : Button21.Text = "设置全部" : Button22.Text = "设置全部" : Button27.Text = "设置全部" : Button24.Text = "设置全部"

            Label48.Text = "温度" : Label22.Text = "压力" : Label20.Text = "液位" : Label64.Text = "可编程1" : Label67.Text = "可编程2"
            Label30.Text = "电池电压" : Label38.Text = "D+电压"

            Button43.Text = "设置"
            GroupBox9.Text = "设置压力传感器类型" : RadioButton3.Text = "电阻型"
            Button51.Text = "设置"
            GroupBox1.Text = "设置可编程1传感器类型" : RadioButton7.Text = "电阻型"
            Button12.Text = "设置"

            Button50.Text = "恢复默认校准值" : Button13.Text = "恢复标准值" : Button14.Text = "恢复出厂值"
        ElseIf Language = _Language.TraditionalChinese Then
            GroupBox2.Text = "市電電壓" : GroupBox3.Text = "發電電壓" : GroupBox4.Text = "負載" : GroupBox7.Text = "傳感器值系數" : GroupBox6.Text = "電池電壓系數"
            Button17.Text = "設置" : Button18.Text = "設置" : Button25.Text = "設置" : Button1.Text = "設置" : Button2.Text = "設置" : Button3.Text = "設置" : Button46.Text = "設置" : Button47.Text = "設置" : Button48.Text = "設置" : Button4.Text = "設置"
            Button5.Text = "設置" : Button6.Text = "設置" : Button7.Text = "設置" : Button8.Text = "設置" : Button9.Text = "設置" : Button43.Text = "設置" : Button26.Text = "設置" : Button11.Text = "設置" : Button10.Text = "設置"
            Button44.Text = "設置" : Button45.Text = "設置" : Button15.Text = "設置" : Button19.Text = "設置"

            Button28.Text = "默認值" : Button29.Text = "默認值" : Button30.Text = "默認值" : Button33.Text = "默認值" : Button32.Text = "默認值"

            Button20.Text = "設置全部" : Button21.Text = "設置全部" : Button22.Text = "設置全部" : Button27.Text = "設置全部" : Button24.Text = "設置全部"

            Label48.Text = "溫度" : Label22.Text = "壓力" : Label20.Text = "液位" : Label64.Text = "可編程1" : Label67.Text = "可編程2"
            Label30.Text = "電池電壓" : Label38.Text = "D+電壓"

            Button43.Text = "設置"
            GroupBox9.Text = "設置壓力傳感器類型" : RadioButton3.Text = "電阻型"
            Button51.Text = "設置"
            GroupBox1.Text = "設置可編程1傳感器類型" : RadioButton7.Text = "電阻型"
            Button12.Text = "設置"

            Button50.Text = "恢復默認校準值" : Button13.Text = "恢復標準值" : Button14.Text = "恢復出廠值"
        Else
            GroupBox2.Text = "Mains Voltage" : GroupBox3.Text = "Gens Voltage" : GroupBox4.Text = "Load Current" : GroupBox7.Text = "Sensor Value" : GroupBox6.Text = "Voltage"
            Button17.Text = "Set" : Button18.Text = "Set" : Button25.Text = "Set" : Button1.Text = "Set" : Button2.Text = "Set" : Button3.Text = "Set" : Button46.Text = "Set" : Button47.Text = "Set" : Button48.Text = "Set" : Button4.Text = "Set"
            Button5.Text = "Set" : Button6.Text = "Set" : Button7.Text = "Set" : Button8.Text = "Set" : Button9.Text = "Set" : Button43.Text = "Set" : Button26.Text = "Set" : Button11.Text = "Set" : Button10.Text = "Set"
            Button44.Text = "Set" : Button45.Text = "Set" : Button15.Text = "Set" : Button19.Text = "Set"

            Button28.Text = "Default" : Button29.Text = "Default" : Button30.Text = "Default" : Button33.Text = "Default" : Button32.Text = "Default"

            Button20.Text = "Set All" : Button21.Text = "Set All" : Button22.Text = "Set All" : Button27.Text = "Set All" : Button24.Text = "Set All"

            Label48.Text = "Temp" : Label22.Text = "Oil press" : Label20.Text = "Level" : Label64.Text = "Flex. 1" : Label67.Text = "Flex. 2"
            Label30.Text = "Bat volt" : Label38.Text = "D+ volt"

            Button43.Text = "Set"
            GroupBox9.Text = "Set the pressure sensor type" : RadioButton3.Text = "Resistance"
            Button51.Text = "Set"
            GroupBox1.Text = "Set the Flex. 1 sensor type" : RadioButton7.Text = "Resistance"
            Button12.Text = "Set"

            Button50.Text = "Restore default calibration" : Button13.Text = "Restore Standard" : Button14.Text = "Restore Config"
        End If
    End Sub

    ''' <summary>
    ''' Loads the fixed default sensor block under the same code, 35, that Button27 uses, so both
    ''' handlers fill the same 18-word layout.
    ''' </summary>
    Private Sub Button33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button33.Click
        If WriteJZData > 0 Then Exit Sub
        ' Holds 18 words, indexes 0 to 17, as Button27 also expects.
        ReDim JZDataBuf(17)
        ' Slots 0 to 4 are the offset words of the five sensors and are reset to zero here.
        JZDataBuf(0) = 0
        JZDataBuf(1) = 0
        JZDataBuf(2) = 0
        JZDataBuf(3) = 0
        JZDataBuf(4) = 0
        JZDataBuf(5) = 65535
        JZDataBuf(6) = 65535
        ' Slots 7, 9, 13 and 15 are the scale words that Button27 fills for sensors 1 and 3 in
        ' modes 3 and 2. Their default is 1000, the middle of Button27's band of 700 to 1300.
        JZDataBuf(7) = 1000
        JZDataBuf(8) = 65535
        JZDataBuf(9) = 1000
        JZDataBuf(10) = 65535
        JZDataBuf(11) = 65535
        JZDataBuf(12) = 65535
        JZDataBuf(13) = 1000
        JZDataBuf(14) = 65535
        JZDataBuf(15) = 1000
        JZDataBuf(16) = 65535
        JZDataBuf(17) = 65535
        WriteJZData = 35 + Addr_Adjust_9000
    End Sub
    ''' <summary>
    ''' Builds the whole sensor block in one pass: it starts every slot at 65535, overwrites only
    ''' the slots that the current sensor modes use, and flags code 35 only if every computed word
    ''' passes its check.
    ''' </summary>
    Private Sub Button27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button27.Click
        If WriteJZData > 0 Then Exit Sub
        ' Same 18-word layout as the default block in Button33.
        ReDim JZDataBuf(17)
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
        JZDataBuf(10) = 65535
        JZDataBuf(11) = 65535
        JZDataBuf(12) = 65535
        JZDataBuf(13) = 65535
        JZDataBuf(14) = 65535
        JZDataBuf(15) = 65535
        JZDataBuf(16) = 65535
        JZDataBuf(17) = 65535

        Try
            ' Offset word for sensor 0: the wanted value times 10, minus the reading, plus the
            ' stored SensorR offset. For example, 25.0 entered with reading 240 and offset 0 gives
            ' 250-240+0 = 10.
            JZDataBuf(0) = Cuint16(Cint16(CUShort(NumericUpDown20.Value * 10)) - Cint16((RValue.Sensor(0))) + Cint16(RXishu.SensorR(0)))
            ' Rejects values from 201 to 65335. Only 0 to 200 or 65336 to 65535 are accepted, and
            ' the upper band is where a small negative 16-bit result lands: a net of -10 appears
            ' as 65526.
            If JZDataBuf(0) < 65336 And JZDataBuf(0) > 200 Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.OkOnly + MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If

            ' The ModValue of ConfigList(58) chooses how sensor 1 is calibrated: 2 writes a
            ' SensorC scale to slot 13, 3 writes a SensorV scale to slot 7, and any other value
            ' writes an offset to slot 1.
            If BigConfig_Sensor.ConfigList(58).ModValue = 2 Then
                ' Mode 2 uses the same ratio formula as the voltage handlers, scaled by 100 and
                ' kept within 700 to 1300. For example, 5.00 entered with SensorC 1000 and reading
                ' 500 gives 5*100*1000/500 = 1000.
                JZDataBuf(13) = NumericUpDown11.Value * 100 * RXishu.SensorC(1) / (Math.Abs(RValue.Sensor(1) - 1) + 1)
                If JZDataBuf(13) < 700 Or JZDataBuf(13) > 1300 Then
                    MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.OkOnly + MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If
            ElseIf BigConfig_Sensor.ConfigList(58).ModValue = 3 Then
                ' Mode 3 scales by 1000 instead. For example, 2.5 entered with SensorV 1000 and
                ' reading 2500 gives 1000.
                JZDataBuf(7) = NumericUpDown11.Value * 1000 * RXishu.SensorV(1) / (Math.Abs(RValue.Sensor(1) - 1) + 1)
                If JZDataBuf(7) < 700 Or JZDataBuf(7) > 1300 Then
                    MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.OkOnly + MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If
            Else
                ' In any other mode, the same offset rule as sensor 0 fills slot 1.
                JZDataBuf(1) = Cuint16(Cint16(CUShort(NumericUpDown11.Value * 10)) - Cint16((RValue.Sensor(1))) + Cint16(RXishu.SensorR(1)))
                If JZDataBuf(1) < 65336 And JZDataBuf(1) > 200 Then
                    MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.OkOnly + MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If
            End If

            ' Sensor 2 always uses the offset rule, with no mode choice.
            JZDataBuf(2) = Cuint16(Cint16(CUShort(NumericUpDown10.Value * 10)) - Cint16((RValue.Sensor(2))) + Cint16(RXishu.SensorR(2)))
            If JZDataBuf(2) < 65336 And JZDataBuf(2) > 200 Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.OkOnly + MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If

            ' The ModValue of ConfigList(160) makes the same three-way choice for sensor 3
            ' (NumericUpDown13), filling slot 15, 9 or 3.
            If BigConfig_Sensor.ConfigList(160).ModValue = 2 Then
                JZDataBuf(15) = NumericUpDown13.Value * 100 * RXishu.SensorC(3) / (Math.Abs(RValue.Sensor(3) - 1) + 1)
                If JZDataBuf(15) < 700 Or JZDataBuf(15) > 1300 Then
                    MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.OkOnly + MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If
            ElseIf BigConfig_Sensor.ConfigList(160).ModValue = 3 Then
                JZDataBuf(9) = NumericUpDown13.Value * 1000 * RXishu.SensorV(3) / (Math.Abs(RValue.Sensor(3) - 1) + 1)
                If JZDataBuf(9) < 700 Or JZDataBuf(9) > 1300 Then
                    MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.OkOnly + MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If
            Else
                JZDataBuf(3) = Cuint16(Cint16(CUShort(NumericUpDown13.Value * 10)) - Cint16((RValue.Sensor(3))) + Cint16(RXishu.SensorR(3)))
                If JZDataBuf(3) < 65336 And JZDataBuf(3) > 200 Then
                    MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.OkOnly + MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If
            End If

            ' Sensor 4 is the last offset word. Any check that fails earlier exits before this
            ' point, and the whole block is then left unflagged.
            JZDataBuf(4) = Cuint16(Cint16(CUShort(NumericUpDown14.Value * 10)) - Cint16((RValue.Sensor(4))) + Cint16(RXishu.SensorR(4)))
            If JZDataBuf(4) < 65336 And JZDataBuf(4) > 200 Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.OkOnly + MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If
            ' Reached only when every computed word has passed. Slots that were not computed still
            ' hold 65535.
            WriteJZData = 35 + Addr_Adjust_9000
        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.OkOnly + MsgBoxStyle.Information, Info(info_Text.提示))
        End Try

    End Sub

    ''' <summary>
    ''' Copies stored readings into the spinners, then restores the selected sensor type of both
    ''' groups. It has no Try block, so a value outside a spinner's Minimum or Maximum throws
    ''' ArgumentOutOfRangeException to the caller.
    ''' </summary>
    Private Sub LoadXSValue()
        NumericUpDown16.Value = Mains_U12
        NumericUpDown17.Value = Mains_U23
        NumericUpDown18.Value = Mains_U31

        NumericUpDown1.Value = Mains_U1
        NumericUpDown2.Value = Mains_U2
        NumericUpDown3.Value = Mains_U3

        NumericUpDown21.Value = Gen_U12
        NumericUpDown22.Value = Gen_U23
        NumericUpDown23.Value = Gen_U31

        NumericUpDown6.Value = Gen_U1
        NumericUpDown5.Value = Gen_U2
        NumericUpDown4.Value = Gen_U3

        NumericUpDown9.Value = Load_I1
        NumericUpDown8.Value = Load_I2
        NumericUpDown7.Value = Load_I3
        NumericUpDown12.Value = Load_IN

        NumericUpDown20.Value = Sensor_Temp
        NumericUpDown11.Value = Sensor_Pressure
        NumericUpDown10.Value = Sensor_Level
        NumericUpDown13.Value = Sensor_Flexible1
        NumericUpDown14.Value = Sensor_Flexible2

        NumericUpDown15.Value = Voltage_B
        NumericUpDown19.Value = Voltage_D

        '设置传感器值类型
        If PressSensorType = 0 Then
            ' Setting Checked in code does not raise Click, so each branch calls the click handler
            ' directly to apply that handler's effects. A type other than 0, 1 or 2 leaves the
            ' radio buttons as they are.
            RadioButton3.Checked = True
            RadioButton3_Click(Nothing, Nothing)
        ElseIf PressSensorType = 1 Then
            RadioButton4.Checked = True
            RadioButton4_Click(Nothing, Nothing)
        ElseIf PressSensorType = 2 Then
            RadioButton5.Checked = True
            RadioButton5_Click(Nothing, Nothing)
        End If

        ' Same restore step for the Flex. 1 sensor type group, with the same handling of types
        ' other than 0, 1 or 2.
        If FlexSensorType = 0 Then
            RadioButton7.Checked = True
            RadioButton7_Click(Nothing, Nothing)
        ElseIf FlexSensorType = 1 Then
            RadioButton8.Checked = True
            RadioButton8_Click(Nothing, Nothing)
        ElseIf FlexSensorType = 2 Then
            RadioButton9.Checked = True
            RadioButton9_Click(Nothing, Nothing)
        End If

    End Sub

End Class
