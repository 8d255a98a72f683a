' Localises the captions of a voltage, current and sensor calibration form and builds calibration
' words for it. The Set, Default and Set All handlers share one protocol with the rest of the
' class. Each handler turns an operator's target value into new words using the present reading in
' RValue and the present coefficient in RXishu. It range-checks the words and stores them in the
' shared JZDataBuf array. Only then does it set Common.ComCmd.WriteJZData to a nonzero code, and
' no handler touches the buffer while that code is still nonzero.
Imports NorleNix

Partial Public Class Frm_Calibrate_VoltCurrent
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Layout for raw readings: one array per channel group, indexed by channel, plus a single Uab
    ''' reading. RValue is read through this layout in the handlers below.
    ''' </summary>
    Structure ReadValue '读取数据
        Public MainVolt() As UInt16
        Public GenVolt() As UInt16
        Public Current() As UInt16
        Public Sensor() As UInt16
        Public DCvoltage() As UInt16
        Public Uab As UInt16
    End Structure

    ''' <summary>
    ''' Layout for the coefficients currently in use. Sensors have three arrays, and the handlers
    ''' index all three by the same sensor number. SensorV is used in mode 3, SensorC in mode 2, and
    ''' SensorR (an offset) in any other mode.
    ''' </summary>
    Structure ReadXishu
        Public MainVolt() As UInt16
        Public GenVolt() As UInt16
        Public Current() As UInt16
        Public SensorV() As UInt16
        Public SensorR As UInt16()
        Public SensorC() As UInt16
        Public DCvoltage() As UInt16
        Public Uab As UInt16
    End Structure

    ''' <summary>
    ''' Rewrites every visible caption from Common.Language. 中文 and 繁体 get Simplified and
    ''' Traditional Chinese text, and any other value falls through to English. A control added to
    ''' the form needs a caption in all three branches.
    ''' </summary>
    Public Sub Linguister()
        ' The three branches assign the same set of controls in the same order, so a caption
        ' missing from one language keeps whatever text it had before.
        If Common.Language = Common._Language.中文 Then
            Me.GroupBox2.Text = "市电电压"
            Me.GroupBox3.Text = "发电电压"
            Me.GroupBox4.Text = "负载"
            Me.GroupBox7.Text = "传感器值系数"
            Me.GroupBox6.Text = "电池电压系数"
            Me.GroupBox1.Text = "模块信息"
            Me.GroupBox9.Text = "交流电母排"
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
            Me.Button16.Text = "设置"
            Me.Button19.Text = "设置"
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
            Me.Label48.Text = "温度"
            Me.Label22.Text = "压力"
            Me.Label20.Text = "液位"
            Me.Label64.Text = "可编程1"
            Me.Label67.Text = "可编程2"
            Me.Label30.Text = "电池电压"
            Me.Label38.Text = "D+电压"
            Me.RadioButton2.Text = "带市电检测模块"
            Me.RadioButton1.Text = "自起动模块"
            Me.Button12.Text = "设置"
            Me.Button43.Text = "设置"
            Me.Button13.Text = "设置"
            Me.Label25.Text = "电池组"
            Me.Label23.Text = "市电电流"
        ElseIf Common.Language = Common._Language.繁体 Then
            Me.GroupBox2.Text = "市電電壓"
            Me.GroupBox3.Text = "發電電壓"
            Me.GroupBox4.Text = "負載"
            Me.GroupBox7.Text = "傳感器值系數"
            Me.GroupBox6.Text = "電池電壓系數"
            Me.GroupBox1.Text = "模塊信息"
            Me.GroupBox9.Text = "交流電母排"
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
            Me.Button16.Text = "設置"
            Me.Button19.Text = "設置"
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
            Me.Label48.Text = "溫度"
            Me.Label22.Text = "壓力"
            Me.Label20.Text = "液位"
            Me.Label64.Text = "可編程1"
            Me.Label67.Text = "可編程2"
            Me.Label30.Text = "電池電壓"
            Me.Label38.Text = "D+電壓"
            Me.RadioButton2.Text = "帶市電檢測模塊"
            Me.RadioButton1.Text = "自起動模塊"
            Me.Button12.Text = "設置"
            Me.Button43.Text = "設置"
            Me.Button13.Text = "設置"
            Me.Label25.Text = "電池組"
            Me.Label23.Text = "市電電流"
        Else
            Me.GroupBox2.Text = "Mains volts"
            Me.GroupBox3.Text = "Gens volts"
            Me.GroupBox4.Text = "Load current"
            Me.GroupBox7.Text = "Sensor Value"
            Me.GroupBox6.Text = "Voltage"
            Me.GroupBox1.Text = "Module type"
            Me.GroupBox9.Text = "Bus"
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
            Me.Button16.Text = "Set"
            Me.Button19.Text = "Set"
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
            Me.Label48.Text = "Temp"
            Me.Label22.Text = "Oil press"
            Me.Label20.Text = "Level"
            Me.Label64.Text = "Program1"
            Me.Label67.Text = "Program2"
            Me.Label30.Text = "Bat volt"
            Me.Label38.Text = "D+ volt"
            Me.RadioButton2.Text = "AMF Module"
            Me.RadioButton1.Text = "Auto Start Module"
            Me.Button12.Text = "Set"
            Me.Button43.Text = "Set"
            Me.Button13.Text = "Set"
            Me.Label25.Text = "Batteries"
            Me.Label23.Text = "Mains current"
        End If
    End Sub

    ''' <summary>
    ''' Set button for the single Uab coefficient. It writes a one-word buffer under code 32 +
    ''' Addr_Adjust_9000.
    ''' </summary>
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        ' A nonzero WriteJZData means a write is still pending. Returning here keeps JZDataBuf
        ' from being replaced underneath it.
        If (Common.ComCmd.WriteJZData > 0) Then Return
        Try
            ReDim JZDataBuf(0)
            ' The new coefficient is target × current coefficient ÷ current reading. Math.Abs(r -
            ' 1) + 1 equals r for any reading of 1 or more and gives 2 for a zero reading, so it
            ' never divides by zero. For example, target 230, coefficient 1000 and reading 225
            ' give 1022.2, which Convert.ToInt64 rounds to 1022.
            JZDataBuf(0) = Convert.ToInt64(Me.NumericUpDown26.Value * RXishu.Uab / (Math.Abs(RValue.Uab - 1) + 1))
            ' Only coefficients from 700 to 1300 inclusive are queued. Anything outside that range
            ' shows the warning, and WriteJZData stays at zero.
            If (JZDataBuf(0) < 700) Or (JZDataBuf(0) > 1300) Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Return
            End If
            ' Setting the code is the last step, so the buffer is complete before anything can act
            ' on it.
            Common.ComCmd.WriteJZData = 32 + Addr_Adjust_9000
        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End Try
    End Sub

    ''' <summary>
    ''' Default button: queues the 18-word sensor block with no user input. Words 0–6 are set to 0
    ''' and words 7–17 to 1000.
    ''' </summary>
    Private Sub Button33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button33.Click
        If (Common.ComCmd.WriteJZData > 0) Then Return
        ' ReDim replaces the whole shared buffer with a fresh 18-word array. Any words left by an
        ' earlier click are discarded.
        ReDim JZDataBuf(17)
        JZDataBuf(0) = 0
        JZDataBuf(1) = 0
        JZDataBuf(2) = 0
        JZDataBuf(3) = 0
        JZDataBuf(4) = 0
        JZDataBuf(5) = 0
        JZDataBuf(6) = 0
        JZDataBuf(7) = 1000
        JZDataBuf(8) = 1000
        JZDataBuf(9) = 1000
        JZDataBuf(10) = 1000
        JZDataBuf(11) = 1000
        JZDataBuf(12) = 1000
        JZDataBuf(13) = 1000
        JZDataBuf(14) = 1000
        JZDataBuf(15) = 1000
        JZDataBuf(16) = 1000
        JZDataBuf(17) = 1000
        ' Code 35 + Addr_Adjust_9000 is the same code Button27 uses for this 18-word layout.
        Common.ComCmd.WriteJZData = 35 + Addr_Adjust_9000
    End Sub

    ''' <summary>
    ''' Set All button for the five sensors. It starts from the same defaults as Button33 and then
    ''' overwrites one word per sensor k, from 0 to 4. The word chosen depends on that sensor's
    ''' ModValue in BigConfig_2000.ConfigList. Mode 2 fills word 12+k, mode 3 fills word 6+k, and
    ''' any other mode fills offset word k. Words 5, 11 and 17 are never changed from their
    ''' defaults.
    ''' </summary>
    Private Sub Button27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button27.Click
        If (Common.ComCmd.WriteJZData > 0) Then Return
        ' Every word not computed below is sent with its default value. Queuing therefore also
        ' resets each sensor's coefficients for the modes it is not in.
        ReDim JZDataBuf(17)
        JZDataBuf(0) = 0
        JZDataBuf(1) = 0
        JZDataBuf(2) = 0
        JZDataBuf(3) = 0
        JZDataBuf(4) = 0
        JZDataBuf(5) = 0
        JZDataBuf(6) = 0
        JZDataBuf(7) = 1000
        JZDataBuf(8) = 1000
        JZDataBuf(9) = 1000
        JZDataBuf(10) = 1000
        JZDataBuf(11) = 1000
        JZDataBuf(12) = 1000
        JZDataBuf(13) = 1000
        JZDataBuf(14) = 1000
        JZDataBuf(15) = 1000
        JZDataBuf(16) = 1000
        JZDataBuf(17) = 1000

        Try
            ' Each sensor is checked in turn and the handler returns at the first rejected value.
            ' In that case the earlier words stay in JZDataBuf, but WriteJZData is never set, so
            ' nothing is queued.
            If (BigConfig_2000.ConfigList(1).ModValue = 2) Then '设置压力 DPI
                ' Ratio form, as in Button14. The on-screen value is multiplied by 10 before use.
                ' For example, target 5.0 gives 50; with coefficient 1000 and reading 48 the
                ' result is 50 × 1000 ÷ 48 = 1041.67, which rounds to 1042 and passes the 700–1300
                ' check.
                JZDataBuf(12) = Convert.ToInt64(NumericUpDown20.Value * 10 * RXishu.SensorC(0) / (Math.Abs(RValue.Sensor(0) - 1) + 1))
                If (JZDataBuf(12) < 700) Or (JZDataBuf(12) > 1300) Then
                    MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                    Return
                End If
            ElseIf (BigConfig_2000.ConfigList(1).ModValue = 3) Then
                ' Mode 3 uses the same ratio but scales SensorV and stores the result six words
                ' lower.
                JZDataBuf(6) = Convert.ToInt64(NumericUpDown20.Value * 10 * RXishu.SensorV(0) / (Math.Abs(RValue.Sensor(0) - 1) + 1))
                If (JZDataBuf(6) < 700) Or (JZDataBuf(6) > 1300) Then
                    MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                    Return
                End If
            Else
                ' Offset form: new offset = target × 10 − current reading + existing offset,
                ' computed in signed 16-bit terms through SharedFun. For example, target 80.0
                ' gives 800; with reading 795 and existing offset 3 the result is 8.
                JZDataBuf(0) = SharedFun.Cuint16(SharedFun.Cint16(Convert.ToUInt16(NumericUpDown20.Value * 10)) - SharedFun.Cint16(RValue.Sensor(0)) + SharedFun.Cint16(RXishu.SensorR(0)))
                ' Rejects only values strictly between 200 and 65336. Results of 0–200 and of
                ' 65336–65535 are accepted. A negative target makes Convert.ToUInt16 throw, and
                ' the Catch reports it.
                If (JZDataBuf(0) < 65336 And JZDataBuf(0) > 200) Then
                    MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                    Return
                End If
            End If
            ' Same three-way choice for sensor 1, driven by ConfigList(52) and NumericUpDown11.
            If (BigConfig_2000.ConfigList(52).ModValue = 2) Then '设置液位 DI
                JZDataBuf(13) = Convert.ToInt64(NumericUpDown11.Value * 10 * RXishu.SensorC(1) / (Math.Abs(RValue.Sensor(1) - 1) + 1))
                If (JZDataBuf(13) < 700) Or (JZDataBuf(13) > 1300) Then
                    MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                    Return
                End If
            ElseIf (BigConfig_2000.ConfigList(52).ModValue = 3) Then
                JZDataBuf(7) = Convert.ToInt64(NumericUpDown11.Value * 10 * RXishu.SensorV(1) / (Math.Abs(RValue.Sensor(1) - 1) + 1))
                If (JZDataBuf(7) < 700) Or (JZDataBuf(7) > 1300) Then
                    MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                    Return
                End If
            Else
                JZDataBuf(1) = SharedFun.Cuint16(SharedFun.Cint16(Convert.ToUInt16(NumericUpDown11.Value * 10)) - SharedFun.Cint16(RValue.Sensor(1)) + SharedFun.Cint16(RXishu.SensorR(1)))
                If (JZDataBuf(1) < 65336 And JZDataBuf(1) > 200) Then
                    MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                    Return
                End If
            End If
            ' Sensor 2 is driven by ConfigList(95) and NumericUpDown10, and fills word 14, 8 or 2.
            If (BigConfig_2000.ConfigList(95).ModValue = 2) Then '设置温度 TEMP
                JZDataBuf(14) = Convert.ToInt64(NumericUpDown10.Value * 10 * RXishu.SensorC(2) / (Math.Abs(RValue.Sensor(2) - 1) + 1))
                If (JZDataBuf(14) < 700) Or (JZDataBuf(14) > 1300) Then
                    MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                    Return
                End If
            ElseIf (BigConfig_2000.ConfigList(95).ModValue = 3) Then
                JZDataBuf(8) = Convert.ToInt64(NumericUpDown10.Value * 10 * RXishu.SensorV(2) / (Math.Abs(RValue.Sensor(2) - 1) + 1))
                If (JZDataBuf(8) < 700) Or (JZDataBuf(8) > 1300) Then
                    MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                    Return
                End If
            Else
                JZDataBuf(2) = SharedFun.Cuint16(SharedFun.Cint16(Convert.ToUInt16(NumericUpDown10.Value * 10)) - SharedFun.Cint16(RValue.Sensor(2)) + SharedFun.Cint16(RXishu.SensorR(2)))
                If (JZDataBuf(2) < 65336 And JZDataBuf(2) > 200) Then
                    MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                    Return
                End If
            End If
            ' Sensor 3 is driven by ConfigList(142) and NumericUpDown13, and fills word 15, 9 or
            ' 3.
            If (BigConfig_2000.ConfigList(142).ModValue = 2) Then '设置可编程1 AI1
                JZDataBuf(15) = Convert.ToInt64(NumericUpDown13.Value * 10 * RXishu.SensorC(3) / (Math.Abs(RValue.Sensor(3) - 1) + 1))
                If (JZDataBuf(15) < 700) Or (JZDataBuf(15) > 1300) Then
                    MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                    Return
                End If
            ElseIf (BigConfig_2000.ConfigList(142).ModValue = 3) Then
                JZDataBuf(9) = Convert.ToInt64(NumericUpDown13.Value * 10 * RXishu.SensorV(3) / (Math.Abs(RValue.Sensor(3) - 1) + 1))
                If (JZDataBuf(9) < 700) Or (JZDataBuf(9) > 1300) Then
                    MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                    Return
                End If
            Else
                JZDataBuf(3) = SharedFun.Cuint16(SharedFun.Cint16(Convert.ToUInt16(NumericUpDown13.Value * 10)) - SharedFun.Cint16(RValue.Sensor(3)) + SharedFun.Cint16(RXishu.SensorR(3)))
                If (JZDataBuf(3) < 65336 And JZDataBuf(3) > 200) Then '0~3000对应0~3000 如果填零 会被转表 所以0.0不能设置了
                    MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                    Return
                End If
            End If
            ' Sensor 4 is the last one checked and is driven by ConfigList(185) and
            ' NumericUpDown14. Only when it passes is the write queued.
            If (BigConfig_2000.ConfigList(185).ModValue = 2) Then '设置可编程2 AI2
                JZDataBuf(16) = Convert.ToInt64(NumericUpDown14.Value * 10 * RXishu.SensorC(4) / (Math.Abs(RValue.Sensor(4) - 1) + 1))
                If (JZDataBuf(16) < 700) Or (JZDataBuf(16) > 1300) Then
                    MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                    Return
                End If
            ElseIf (BigConfig_2000.ConfigList(185).ModValue = 3) Then
                JZDataBuf(10) = Convert.ToInt64(NumericUpDown14.Value * 10 * RXishu.SensorV(4) / (Math.Abs(RValue.Sensor(4) - 1) + 1))
                If (JZDataBuf(10) < 700) Or (JZDataBuf(10) > 1300) Then
                    MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                    Return
                End If
            Else
                JZDataBuf(4) = SharedFun.Cuint16(SharedFun.Cint16(Convert.ToUInt16(NumericUpDown14.Value * 10)) - SharedFun.Cint16(RValue.Sensor(4)) + SharedFun.Cint16(RXishu.SensorR(4)))
                If (JZDataBuf(4) < 65336 And JZDataBuf(4) > 200) Then
                    MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                    Return
                End If
            End If
            ' Reached only after all five sensors pass their checks. The whole 18-word block is
            ' then queued at once.
            Common.ComCmd.WriteJZData = 35 + Addr_Adjust_9000
        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End Try

    End Sub

End Class
