' Calibration form: a timer refreshes live readings from the shared RealTimeData array and enables
' or disables the Set buttons according to the communication error flags and the controller type.
' The Set handlers compute a new coefficient from a value the user enters and the live reading.
' Each one stages the result in JZDataBuf and then sets ComCmd.WriteJZData to a target address. A
' nonzero WriteJZData marks a write still pending, so the Button3, ButtonDefault1 and Button11
' handlers return early until it is cleared. The timer also keeps each sensor's NumericUpDown
' format in step with its configured mode, which Button11_Click later reads to choose its formula,
' and closing the form stops ComCmd.ReadJZData.
Imports NorleNix.Common
Imports NorleNix.SharedFun

Partial Public Class frm_Adjust
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each tick has three outcomes: on a full communication error everything is blanked and
    ''' disabled; otherwise the extended-sensor block is refreshed unless a display error flag is
    ''' set; then the main readings and buttons are refreshed or blanked according to controller
    ''' type.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim CommErr As Boolean
        ' Full blanking needs both a data or comm error and a display error flag; a data error
        ' alone falls through to the later checks.
        CommErr = (NorleNix.Common.ComData_Err Or NorleNix.Common.Com_Err) And (NorleNix.Common.ComDataShow_Err Or NorleNix.Common.Com_ErrShow)

        ' Blank every reading and disable every calibration button, then leave the method, so
        ' nothing below runs on this tick.
        If CommErr Then
            LabelUA1.Text = "---"
            LabelUB1.Text = "---"
            LabelUC1.Text = "---"
            Label6.Text = "---"
            Label12.Text = "---"
            Label41.Text = "---"
            Label26.Text = "---"
            Label14.Text = "---"
            Label16.Text = "---"
            Label18.Text = "---"
            Label77.Text = "---"
            Label30.Text = "---"
            Label28.Text = "---"
            Label23.Text = "---"
            Label31.Text = "---"
            Label33.Text = "---"
            Label38.Text = "---"

            ButtonA1.Enabled = False
            ButtonB1.Enabled = False
            ButtonC1.Enabled = False
            Button3.Enabled = False
            Button4.Enabled = False
            Button5.Enabled = False
            Button6.Enabled = False
            Button38.Enabled = False
            ButtonDefault1.Enabled = False
            Button7.Enabled = False
            Button8.Enabled = False
            Button11.Enabled = False
            Button15.Enabled = False
            Button14.Enabled = False
            Button10.Enabled = False
            Button9.Enabled = False
            Button18.Enabled = False
            Button17.Enabled = False
            Button16.Enabled = False
            Button20.Enabled = False
            Button19.Enabled = False
            Button21.Enabled = False
            Button23.Enabled = False
            Button22.Enabled = False
            Button25.Enabled = False
            Button24.Enabled = False
            Button21.Enabled = False
            Exit Sub
        End If

        ' The extended sensors depend only on the display error flags, independently of the
        ' controller-type check further down.
        If ComDataShow_Err Or Com_ErrShow Then
            Label30.Text = "---"
            Label28.Text = "---"
            Button15.Enabled = False
            Button14.Enabled = False
            Button10.Enabled = False
            Button9.Enabled = False

        Else
            Button15.Enabled = True
            Button14.Enabled = True
            Button10.Enabled = True
            Button9.Enabled = True
            ' ModValue 2 and 3 of the config entry map to ExtRSensorType 1 and 2, and any other
            ' value maps to 0. The NumericUpDown is reset only when the type changes, so a value
            ' the user has typed survives later ticks.
            If BigConfig_3720.ConfigList(1).ModValue = 2 Then
                If ExtRSensorType <> 1 Then
                    NumericUpDown11.Value = 12
                    NumericUpDown11.DecimalPlaces = 2
                    NumericUpDown11.Increment = 0.01
                    ExtRSensorType = 1
                End If
            ElseIf BigConfig_3720.ConfigList(1).ModValue = 3 Then
                If ExtRSensorType <> 2 Then
                    NumericUpDown11.Value = 5
                    NumericUpDown11.DecimalPlaces = 2
                    NumericUpDown11.Increment = 0.01
                    ExtRSensorType = 2
                End If
            Else
                If ExtRSensorType <> 0 Then
                    ' Type 0 defaults to 300 with one decimal; types 1 and 2 default to 12 and 5
                    ' with two decimals.
                    NumericUpDown11.Value = 300
                    NumericUpDown11.DecimalPlaces = 1
                    NumericUpDown11.Increment = 0.1
                    ExtRSensorType = 0
                End If
            End If

            ' Two status codes in the odd index replace the reading: 32767 shows "+ + +" and 65535
            ' shows "x x x". Otherwise the raw value in the index before it is scaled and shown.
            If RealTimeData(21) = 32767 Then
                Label30.Text = "+ + +"
            ElseIf RealTimeData(21) = 65535 Then
                Label30.Text = "x x x"
            Else
                ' Types 1 and 2 show two decimals and type 0 shows one, so a raw 1234 appears as
                ' 12.34 or as 123.4, matching the DecimalPlaces set above.
                If ExtRSensorType = 1 Or ExtRSensorType = 2 Then '0~5V
                    Label30.Text = Format(RealTimeData(20) / 100, "#0.00")
                Else '0~2.5k
                    Label30.Text = Format(RealTimeData(20) / 10, "#0.0")
                End If
            End If

            ' Same mapping as for the first extended sensor, using its own config entry, tracked
            ' type and the RealTimeData pair 22/23.
            If BigConfig_3764.ConfigList(1).ModValue = 2 Then
                If ExtRSensorType2 <> 1 Then
                    NumericUpDown10.Value = 12
                    NumericUpDown10.DecimalPlaces = 2
                    NumericUpDown10.Increment = 0.01
                    ExtRSensorType2 = 1
                End If
            ElseIf BigConfig_3764.ConfigList(1).ModValue = 3 Then
                If ExtRSensorType2 <> 2 Then
                    NumericUpDown10.Value = 5
                    NumericUpDown10.DecimalPlaces = 2
                    NumericUpDown10.Increment = 0.01
                    ExtRSensorType2 = 2
                End If
            Else
                If ExtRSensorType2 <> 0 Then
                    NumericUpDown10.Value = 300
                    NumericUpDown10.DecimalPlaces = 1
                    NumericUpDown10.Increment = 0.1
                    ExtRSensorType2 = 0
                End If
            End If
            If RealTimeData(23) = 32767 Then
                Label28.Text = "+ + +"
            ElseIf RealTimeData(23) = 65535 Then
                Label28.Text = "x x x"
            Else
                If ExtRSensorType2 = 1 Or ExtRSensorType2 = 2 Then '0~5V
                    Label28.Text = Format(RealTimeData(22) / 100, "#0.00")
                Else '0~2.5k
                    Label28.Text = Format(RealTimeData(22) / 10, "#0.0")
                End If
            End If
        End If

        ' And binds tighter than Or, so the bit 7 test on RealTimeByteData(3) applies only to the
        ' ShowConnContrType comparison; a match on MainConnContrType alone enables the buttons.
        If MainConnContrType = "FPC2000M" Or ShowConnContrType = "FPC2000D" And Not BitState(RealTimeByteData(3), 7) Then
            ButtonA1.Enabled = True
            ButtonB1.Enabled = True
            ButtonC1.Enabled = True
            Button3.Enabled = True
            ButtonDefault1.Enabled = True
            Button11.Enabled = True
            Button4.Enabled = True
            Button5.Enabled = True
            Button6.Enabled = True
            Button7.Enabled = True
            Button8.Enabled = True
            Button38.Enabled = True

            Button18.Enabled = True
            Button17.Enabled = True
            Button16.Enabled = True
            Button20.Enabled = True
            Button19.Enabled = True

            Button23.Enabled = True
            Button22.Enabled = True
            Button25.Enabled = True
            Button24.Enabled = True
            Button21.Enabled = True

            ' RealTimeData(7) is also the divisor in Button3_Click, which refuses to calibrate
            ' while it is 0.
            Label6.Text = CUInt(RealTimeData(7))
            ' These readings are stored in tenths: a raw 2305 shows as 230.5.
            Label12.Text = Format(RealTimeData(46) / 10, "0.0")
            Label41.Text = Format(RealTimeData(47) / 10, "0.0")

            Label23.Text = Format(RealTimeData(50) / 10, "0.0")
            Label31.Text = Format(RealTimeData(48) / 10, "0.0")
            Label33.Text = Format(RealTimeData(51) / 10, "0.0")
            Label38.Text = Format(RealTimeData(49) / 10, "0.0")

            '传感器1,0~5V和4~20TA
            If BigConfig_3500.ConfigList(1).ModValue = 2 Then
                ' RSensorType is read by Button11_Click to choose the coefficient formula and
                ' write address, so it must follow the config mode before that button is used.
                If RSensorType <> 1 Then
                    ' For types 1 and 0, Maximum is raised before Value is assigned.
                    ' Changing Maximum also clamps Value to the new range.
                    NumericUpDown7.Maximum = 1000
                    NumericUpDown7.Value = 12
                    NumericUpDown7.DecimalPlaces = 2
                    NumericUpDown7.Increment = 0.01
                    RSensorType = 1
                End If
            ElseIf BigConfig_3500.ConfigList(1).ModValue = 3 Then
                ' For type 2, Value is set first and Maximum is lowered to 5.99 afterwards, so the
                ' default of 5 already lies inside the narrowed range.
                If RSensorType <> 2 Then
                    NumericUpDown7.Value = 5
                    NumericUpDown7.DecimalPlaces = 2
                    NumericUpDown7.Increment = 0.01
                    RSensorType = 2
                    NumericUpDown7.Maximum = 5.99
                End If
            Else
                If RSensorType <> 0 Then
                    NumericUpDown7.Maximum = 1000
                    NumericUpDown7.Value = 300
                    NumericUpDown7.DecimalPlaces = 1
                    NumericUpDown7.Increment = 0.1
                    RSensorType = 0
                End If
            End If

            ' Same status-code handling as the extended sensors, here on the pair 10/11.
            If RealTimeData(11) = 32767 Then
                Label26.Text = "+ + +"
            ElseIf RealTimeData(11) = 65535 Then
                Label26.Text = "x x x"
            Else
                If RSensorType = 1 Or RSensorType = 2 Then '0~5V  -0.01 
                    Label26.Text = Format(RealTimeData(10) / 100, "#0.00")
                Else '300
                    Label26.Text = Format(RealTimeData(10) / 10, "#0.0")
                End If
            End If
            '传感器2,0~5V和4~20TA
            If BigConfig_3544.ConfigList(1).ModValue = 2 Then
                ' Sensors 2 to 5 repeat sensor 1's mapping, each with its own config entry,
                ' NumericUpDown, type variable and RealTimeData pair (12/13, 14/15, 16/17, 18/19).
                If RSensorType2 <> 1 Then
                    NumericUpDown4.Maximum = 1000
                    NumericUpDown4.Value = 12
                    NumericUpDown4.DecimalPlaces = 2
                    NumericUpDown4.Increment = 0.01
                    RSensorType2 = 1
                End If
            ElseIf BigConfig_3544.ConfigList(1).ModValue = 3 Then
                If RSensorType2 <> 2 Then
                    NumericUpDown4.Value = 5
                    NumericUpDown4.DecimalPlaces = 2
                    NumericUpDown4.Increment = 0.01
                    RSensorType2 = 2
                    NumericUpDown4.Maximum = 5.99
                End If
            Else
                If RSensorType2 <> 0 Then
                    NumericUpDown4.Maximum = 1000
                    NumericUpDown4.Value = 300
                    NumericUpDown4.DecimalPlaces = 1
                    NumericUpDown4.Increment = 0.1
                    RSensorType2 = 0
                End If
            End If

            If RealTimeData(13) = 32767 Then
                Label14.Text = "+ + +"
            ElseIf RealTimeData(13) = 65535 Then
                Label14.Text = "x x x"
            Else
                If RSensorType2 = 1 Or RSensorType2 = 2 Then '0~5V
                    Label14.Text = Format(RealTimeData(12) / 100, "#0.00")
                Else '0~2.5k
                    Label14.Text = Format(RealTimeData(12) / 10, "#0.0")
                End If
            End If
            '传感器3,0~5V和4~20TA
            If BigConfig_3588.ConfigList(1).ModValue = 2 Then
                If RSensorType3 <> 1 Then
                    NumericUpDown5.Maximum = 1000
                    NumericUpDown5.Value = 12
                    NumericUpDown5.DecimalPlaces = 2
                    NumericUpDown5.Increment = 0.01
                    RSensorType3 = 1
                End If
            ElseIf BigConfig_3588.ConfigList(1).ModValue = 3 Then
                If RSensorType3 <> 2 Then
                    NumericUpDown5.Value = 5
                    NumericUpDown5.DecimalPlaces = 2
                    NumericUpDown5.Increment = 0.01
                    RSensorType3 = 2
                    NumericUpDown5.Maximum = 5.99
                End If
            Else
                If RSensorType3 <> 0 Then
                    NumericUpDown5.Maximum = 1000
                    NumericUpDown5.Value = 300
                    NumericUpDown5.DecimalPlaces = 1
                    NumericUpDown5.Increment = 0.1
                    RSensorType3 = 0
                End If
            End If

            If RealTimeData(15) = 32767 Then
                Label16.Text = "+ + +"
            ElseIf RealTimeData(15) = 65535 Then
                Label16.Text = "x x x"
            Else
                If RSensorType3 = 1 Or RSensorType3 = 2 Then '0~5V
                    Label16.Text = Format(RealTimeData(14) / 100, "#0.00")
                Else '0~2.5k
                    Label16.Text = Format(RealTimeData(14) / 10, "#0.0")
                End If
            End If
            '传感器4,0~5V和4~20TA
            If BigConfig_3632.ConfigList(1).ModValue = 2 Then
                If RSensorType4 <> 1 Then
                    NumericUpDown6.Maximum = 1000
                    NumericUpDown6.Value = 12
                    NumericUpDown6.DecimalPlaces = 2
                    NumericUpDown6.Increment = 0.01
                    RSensorType4 = 1
                End If
            ElseIf BigConfig_3632.ConfigList(1).ModValue = 3 Then
                If RSensorType4 <> 2 Then
                    NumericUpDown6.Value = 5
                    NumericUpDown6.DecimalPlaces = 2
                    NumericUpDown6.Increment = 0.01
                    RSensorType4 = 2
                    NumericUpDown6.Maximum = 5.99
                End If
            Else
                If RSensorType4 <> 0 Then
                    NumericUpDown6.Maximum = 1000
                    NumericUpDown6.Value = 300
                    NumericUpDown6.DecimalPlaces = 1
                    NumericUpDown6.Increment = 0.1
                    RSensorType4 = 0
                End If
            End If

            If RealTimeData(17) = 32767 Then
                Label18.Text = "+ + +"
            ElseIf RealTimeData(17) = 65535 Then
                Label18.Text = "x x x"
            Else
                If RSensorType4 = 1 Or RSensorType4 = 2 Then '0~5V
                    Label18.Text = Format(RealTimeData(16) / 100, "#0.00")
                Else '0~2.5k
                    Label18.Text = Format(RealTimeData(16) / 10, "#0.0")
                End If
            End If
            '传感器5,0~5V和4~20TA
            If BigConfig_3676.ConfigList(1).ModValue = 2 Then
                If RSensorType5 <> 1 Then
                    NumericUpDown26.Maximum = 1000
                    NumericUpDown26.Value = 12
                    NumericUpDown26.DecimalPlaces = 2
                    NumericUpDown26.Increment = 0.01
                    RSensorType5 = 1
                End If
            ElseIf BigConfig_3676.ConfigList(1).ModValue = 3 Then
                If RSensorType5 <> 2 Then
                    NumericUpDown26.Value = 5
                    NumericUpDown26.DecimalPlaces = 2
                    NumericUpDown26.Increment = 0.01
                    RSensorType5 = 2
                    NumericUpDown26.Maximum = 5.99
                End If
            Else
                If RSensorType5 <> 0 Then
                    NumericUpDown26.Maximum = 1000
                    NumericUpDown26.Value = 300
                    NumericUpDown26.DecimalPlaces = 1
                    NumericUpDown26.Increment = 0.1
                    RSensorType5 = 0
                End If
            End If

            If RealTimeData(19) = 32767 Then
                Label77.Text = "+ + +"
            ElseIf RealTimeData(19) = 65535 Then
                Label77.Text = "x x x"
            Else
                If RSensorType5 = 1 Or RSensorType5 = 2 Then '0~5V
                    Label77.Text = Format(RealTimeData(18) / 100, "#0.00")
                Else '0~2.5k
                    Label77.Text = Format(RealTimeData(18) / 10, "#0.0")
                End If
            End If
        Else
            ' When the controller-type condition is not met, the calibration buttons are disabled
            ' and the main readings blanked, leaving the extended-sensor block as it was set
            ' above.
            ButtonA1.Enabled = False
            ButtonB1.Enabled = False
            ButtonC1.Enabled = False
            Button3.Enabled = False
            ButtonDefault1.Enabled = False
            Button11.Enabled = False
            Button4.Enabled = False
            Button5.Enabled = False
            Button6.Enabled = False
            Button7.Enabled = False
            Button8.Enabled = False
            Button38.Enabled = False

            Button18.Enabled = False
            Button17.Enabled = False
            Button16.Enabled = False
            Button20.Enabled = False
            Button19.Enabled = False

            Button21.Enabled = False

            Button23.Enabled = False
            Button22.Enabled = False
            Button25.Enabled = False
            Button24.Enabled = False

            LabelUA1.Text = "---"
            LabelUB1.Text = "---"
            LabelUC1.Text = "---"
            Label23.Text = "---"
            Label31.Text = "---"
            Label33.Text = "---"
            Label38.Text = "---"
            Label26.Text = "---"
            Label14.Text = "---"
            Label16.Text = "---"
            Label18.Text = "---"
            Label77.Text = "---"
        End If
    End Sub

    ''' <summary>
    ''' Handles FormClosing, so both steps run whenever the form is closed.
    ''' </summary>
    Private Sub frmAdjust_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        '  时间到或取消,j检测按键立即停止发送数据包
        ComCmd.ReadJZData = False
        '保存校准值

        SaveXSValue()
    End Sub

    ''' <summary>
    ''' Sets captions from the global Language: Simplified Chinese, Traditional Chinese, and English
    ''' for any other value. Controls a branch does not touch keep their designer text.
    ''' </summary>
    Private Sub Linguister()
        If Language = _Language.Simplified_Chinese Then
            Me.GroupBox1.Text = "数据校准"
            Me.GroupBox2.Text = "电压"
            Me.GroupBox3.Text = "传感器"
            Me.Label24.Text = "传感器1"
            Me.Label13.Text = "传感器2"
            Me.Label15.Text = "传感器3"
            Me.Label17.Text = "传感器4"
            Me.Label76.Text = "传感器5"

            Me.ButtonA1.Text = "设置"
            Me.ButtonB1.Text = "设置"
            Me.ButtonC1.Text = "设置"
            Me.Button3.Text = "设置"
            Me.Button4.Text = "设置"
            Me.Button5.Text = "设置"
            Me.Button6.Text = "设置"
            Me.Button11.Text = "设置"
            Me.ButtonDefault1.Text = "恢复默认"

            Me.Button7.Text = "一键设置"
            Me.Button8.Text = "恢复默认"

            Me.GroupBox4.Text = "扩展传感器"
            Me.Label29.Text = "传感器1"
            Me.Label27.Text = "传感器2"
            Me.Button15.Text = "设置"
            Me.Button14.Text = "设置"
            Me.Button10.Text = "恢复默认"

            Me.Button9.Text = "一键设置"
            Me.Button12.Text = "恢复出厂"

            Me.GroupBox5.Text = "充电器"
            Me.Label19.Text = "充电器1"
            Me.Label34.Text = "充电器1"
            Me.Label35.Text = "充电器2"
            Me.Label39.Text = "充电器2"
            Me.Button18.Text = "设置"
            Me.Button17.Text = "设置"
            Me.Button16.Text = "设置"
            Me.Button21.Text = "设置"
            Me.Button20.Text = "恢复默认"
            Me.Button19.Text = "一键设置"

            Me.GroupBox6.Text = "电池"
            Me.Label10.Text = "电池1"
            Me.Label44.Text = "电池2"
            Me.Button23.Text = "设置"
            Me.Button22.Text = "设置"
            Me.Button25.Text = "恢复默认"
            Me.Button24.Text = "一键设置"
        ElseIf Language = _Language.Traditional_Chinese Then
            Me.GroupBox1.Text = "數據校準"
            Me.GroupBox2.Text = "电压"
            Me.GroupBox3.Text = "传感器"
            Me.Label24.Text = "传感器1"
            Me.Label13.Text = "传感器2"
            Me.Label15.Text = "传感器3"
            Me.Label17.Text = "传感器4"

            Me.ButtonA1.Text = "設置"
            Me.ButtonB1.Text = "設置"
            Me.ButtonC1.Text = "設置"
            Me.Button3.Text = "設置"
            Me.Button4.Text = "設置"
            Me.Button5.Text = "設置"
            Me.Button6.Text = "設置"
            Me.Button11.Text = "設置"
            Me.ButtonDefault1.Text = "恢復默認"

            Me.Button7.Text = "一鍵設置"
            Me.Button8.Text = "恢復默認"

            Me.GroupBox4.Text = "扩展传感器"
            Me.Label29.Text = "传感器1"
            Me.Label27.Text = "传感器2"
            Me.Button15.Text = "设置"
            Me.Button14.Text = "设置"
            Me.Button10.Text = "恢复默认"

            Me.Button9.Text = "一键设置"
            Me.Button12.Text = "恢复出厂"
            Me.Button13.Text = "恢复标准"
            Me.GroupBox5.Text = "电流"

            Me.Button18.Text = "设置"
            Me.Button17.Text = "设置"
            Me.Button16.Text = "设置"
            Me.Button21.Text = "设置"
            Me.Button20.Text = "恢复默认"
            Me.Button19.Text = "一键设置"
        Else
            Me.GroupBox1.Text = "Data Adjust"
            Me.GroupBox2.Text = "Volt"
            Me.GroupBox3.Text = "Sensor"
            Me.Label24.Text = "Sensor 1"
            Me.Label13.Text = "Sensor 2"
            Me.Label15.Text = "Sensor 3"
            Me.Label17.Text = "Sensor 4"
            Me.Label76.Text = "Sensor 5"

            Me.ButtonA1.Text = "Set"
            Me.ButtonB1.Text = "Set"
            Me.ButtonC1.Text = "Set"
            Me.Button3.Text = "Set"
            Me.Button4.Text = "Set"
            Me.Button5.Text = "Set"
            Me.Button6.Text = "Set"
            Me.Button11.Text = "Set"
            Me.ButtonDefault1.Text = "Default"

            Me.Button7.Text = "Set All"
            Me.Button8.Text = "Default"

            Me.GroupBox4.Text = "Extend Sensor"
            Me.Label29.Text = "Sensor 1"
            Me.Label27.Text = "Sensor 2"
            Me.Button15.Text = "Set"
            Me.Button14.Text = "Set"
            Me.Button10.Text = "Default"

            Me.Button9.Text = "Set All"
            Me.Button12.Text = "Restore Factory"
            Me.Button13.Text = "Restore Standard"

            Me.GroupBox5.Text = "Charger"
            Me.Label19.Text = "Charger1"
            Me.Label34.Text = "Charger1"
            Me.Label35.Text = "Charger2"
            Me.Label39.Text = "Charger2"
            Me.Button18.Text = "Set"
            Me.Button17.Text = "Set"
            Me.Button16.Text = "Set"
            Me.Button21.Text = "Set"
            Me.Button20.Text = "Default"
            Me.Button19.Text = "Set All"

            Me.GroupBox6.Text = "Bat"
            Me.Label10.Text = "Bat1"
            Me.Label44.Text = "Bat2"
            Me.Button23.Text = "Set"
            Me.Button22.Text = "Set"
            Me.Button25.Text = "Default"
            Me.Button24.Text = "Set All"

        End If
    End Sub

    Private Sub LoadXSValue()

    End Sub
    Private Sub SaveXSValue()

    End Sub


    Private Sub InitXSValue()

    End Sub

    ''' <summary>
    ''' Resets and then reloads the coefficient values, in that order; Button50_Click_1 does the
    ''' same.
    ''' </summary>
    Private Sub Button50_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        InitXSValue()
        LoadXSValue()
    End Sub

    Private Sub Button50_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        InitXSValue()
        LoadXSValue()
    End Sub

    ''' <summary>
    ''' Requests remote command 10 by raising RemoteContorlFlag together with the code in
    ''' ComCmd.RemoteControl; Button13 differs only in sending 11.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        RemoteContorlFlag = 1
        ComCmd.RemoteControl = 10
    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        RemoteContorlFlag = 1
        ComCmd.RemoteControl = 11
    End Sub

    ''' <summary>
    ''' Calibrates the voltage: new coefficient = reference × current coefficient ÷ reading. With a
    ''' reference of 220.0, a coefficient of 1000 and a reading of 200, the result is 1100, inside
    ''' 700–1300, so it is written; a result of 1500 would be refused with a message.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' A nonzero WriteJZData means the previous write has not been taken yet; staging a new
        ' buffer now would overwrite the pending data.
        If ComCmd.WriteJZData <> 0 Then Exit Sub

        ' Guards the division below against a zero reading.
        If RealTimeData(7) = 0 Then Exit Sub

        ' JZDataBuf is recreated with a single element, which the write at address offset 0 sends.
        ReDim JZDataBuf(0)
        JZDataBuf(0) = NumericUpDown1.Value * JZSJData(0) / RealTimeData(7)
        If (JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300) Then
            ComCmd.WriteJZData = Addr_9000 + 0
            ' SetError with an empty string removes any error marker shown beside NumericUpDown1.
            Err.SetError(NumericUpDown1, "")
        Else
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End If
    End Sub

    ''' <summary>
    ''' Restores the voltage coefficient to Default_NorV at the same address Button3 writes, with no
    ''' range check; Err.Clear then removes all error markers.
    ''' </summary>
    Private Sub ButtonDefault1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDefault1.Click
        If ComCmd.WriteJZData <> 0 Then Exit Sub
        ReDim JZDataBuf(0)
        JZDataBuf(0) = Default_NorV
        ComCmd.WriteJZData = Addr_9000 + 0
        Err.Clear()
    End Sub


    ''' <summary>
    ''' Calibrates sensor 1 with the formula chosen by RSensorType, which Timer1_Tick keeps up to
    ''' date. For each type, the JZSJData index read matches the address offset written: 1, 6 or 11.
    ''' </summary>
    Private Sub Button11_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        If ComCmd.WriteJZData <> 0 Then Exit Sub
        ' A zero reading would divide by zero in the ratio formulas, and the status codes 32767
        ' and 65535 mean there is no usable reading.
        If RealTimeData(10) = 0 Then Exit Sub
        If RealTimeData(11) = 32767 Or RealTimeData(11) = 65535 Then Exit Sub
        ReDim JZDataBuf(0)
        If RSensorType = 1 Then 'NTC1,有扩展传感器(0~5V)
            ' The reading is in hundredths, so the reference is scaled by 100. A reference of
            ' 2.50, a coefficient of 1000 and a reading of 250 give 2.50×100×1000/250 = 1000,
            ' which is accepted.
            JZDataBuf(0) = (NumericUpDown7.Value * 100 * JZSJData(1)) / RealTimeData(10)
            ' Ratio results outside 700–1300 are refused before WriteJZData is set, so nothing is
            ' written.
            If JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300 Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If
            ComCmd.WriteJZData = Addr_9000 + 1 '0~5V
        ElseIf RSensorType = 2 Then 'NTC1,有扩展传感器1(0~5V)
            JZDataBuf(0) = (NumericUpDown7.Value * 100 * JZSJData(6)) / RealTimeData(10)
            If JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300 Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If
            ComCmd.WriteJZData = Addr_9000 + 6 '0~10 4~20TA
        Else
            ' Type 0 uses an additive offset in tenths instead of a ratio. A reference of 300.0
            ' gives 3000; minus a reading of 2980 and plus a current offset of 5, that gives 25.
            ' The signed sum is stored through CUInt16 and read back through CInt16 for the ±200
            ' check.
            JZDataBuf(0) = CUInt16(CInt16(NumericUpDown7.Value * 10) - CInt16(RealTimeData(10)) + CInt16(JZSJData(11)))
            If CInt16(JZDataBuf(0)) > 200 Or CInt16(JZDataBuf(0)) < -200 Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If
            ComCmd.WriteJZData = Addr_9000 + 11  '300
        End If
    End Sub

End Class
