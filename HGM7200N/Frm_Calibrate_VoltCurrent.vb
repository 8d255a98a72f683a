' Runs a calibration screen for the mains and generator voltage inputs, and also shows live
' current and sensor readings. Timer1_Tick polls shared arrays on every tick. It copies live
' readings from RealTimeData into RValue and stored coefficients from JZSJData into RXishu,
' refreshes the labels, and turns the write buttons on or off from the communication error flags.
' Each button handler works out new coefficients from a target value in a NumericUpDown, the
' current coefficient and the live reading. It puts them in the shared JZDataBuf and then sets
' ComCmd.WriteJZData to an address offset. Every handler returns at once while WriteJZData is
' above zero, so clicks made while a request is pending are ignored.
Imports NorleNix.Common

Partial Public Class Frm_Calibrate_VoltCurrent
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Refreshes the whole screen from the shared arrays on each timer tick, so displayed values
    ''' and button states lag the data by at most one interval. JZSJData(0) of 1 disables GroupBox2
    ''' and 0 enables it; any other value leaves it as it was.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If JZSJData(0) = 1 Then GroupBox2.Enabled = False Else If JZSJData(0) = 0 Then GroupBox2.Enabled = True

        ' When the mains AC system setting changes, the entered reference voltages are rescaled by
        ' 1.732 (√3). Changing to mode 0 divides and changing from mode 0 to any other mode
        ' multiplies, so 400 becomes about 230.9 and back. The first tick also rescales if the
        ' stored setting differs from the configured one.
        If MainsACSystem <> BigConfig_1000.ConfigList(0).IndataValue Then
            ' The old mode is captured before MainsACSystem is overwritten, because the multiply
            ' branch depends on whether the previous setting was 0.
            Dim mainsWasZero As Boolean = (MainsACSystem = 0)
            MainsACSystem = BigConfig_1000.ConfigList(0).IndataValue
            If MainsACSystem = 0 Then
                NumericUpDown1.Value = NumericUpDown1.Value / 1.732
                NumericUpDown2.Value = NumericUpDown2.Value / 1.732
                NumericUpDown3.Value = NumericUpDown3.Value / 1.732
                NumericUpDown16.Value = NumericUpDown16.Value / 1.732
                NumericUpDown17.Value = NumericUpDown17.Value / 1.732
                NumericUpDown18.Value = NumericUpDown18.Value / 1.732
            ElseIf mainsWasZero Then
                NumericUpDown1.Value = NumericUpDown1.Value * 1.732
                NumericUpDown2.Value = NumericUpDown2.Value * 1.732
                NumericUpDown3.Value = NumericUpDown3.Value * 1.732
                NumericUpDown16.Value = NumericUpDown16.Value * 1.732
                NumericUpDown17.Value = NumericUpDown17.Value * 1.732
                NumericUpDown18.Value = NumericUpDown18.Value * 1.732
            End If
        End If

        ' The generator rescale divides only when the new setting is 0 and multiplies only when it
        ' is 1. Any other new value updates GensACSystem without touching the generator reference
        ' voltages.
        If GensACSystem <> BigConfig_1300.ConfigList(0).IndataValue Then
            GensACSystem = BigConfig_1300.ConfigList(0).IndataValue
            If GensACSystem = 0 Then
                NumericUpDown6.Value = NumericUpDown6.Value / 1.732
                NumericUpDown5.Value = NumericUpDown5.Value / 1.732
                NumericUpDown4.Value = NumericUpDown4.Value / 1.732
                NumericUpDown21.Value = NumericUpDown21.Value / 1.732
                NumericUpDown22.Value = NumericUpDown22.Value / 1.732
                NumericUpDown23.Value = NumericUpDown23.Value / 1.732
            ElseIf GensACSystem = 1 Then
                NumericUpDown6.Value = NumericUpDown6.Value * 1.732
                NumericUpDown5.Value = NumericUpDown5.Value * 1.732
                NumericUpDown4.Value = NumericUpDown4.Value * 1.732
                NumericUpDown21.Value = NumericUpDown21.Value * 1.732
                NumericUpDown22.Value = NumericUpDown22.Value * 1.732
                NumericUpDown23.Value = NumericUpDown23.Value * 1.732

            End If
        End If

        ' Mains readings are reordered: MainVolt(0..2) take RealTimeData(11..13) and
        ' MainVolt(3..5) take RealTimeData(8..10). The labels and the write handlers pair each
        ' index with a fixed NumericUpDown, so changing this order changes which input gets
        ' calibrated.
        RValue.MainVolt(0) = RealTimeData(11)
        RValue.MainVolt(1) = RealTimeData(12)
        RValue.MainVolt(2) = RealTimeData(13)

        RValue.MainVolt(3) = RealTimeData(8)
        RValue.MainVolt(4) = RealTimeData(9)
        RValue.MainVolt(5) = RealTimeData(10)

        ' Generator readings use the same split: GenVolt(0..2) from RealTimeData(31..33) and
        ' GenVolt(3..5) from RealTimeData(28..30).
        RValue.GenVolt(0) = RealTimeData(31)
        RValue.GenVolt(1) = RealTimeData(32)
        RValue.GenVolt(2) = RealTimeData(33)

        RValue.GenVolt(3) = RealTimeData(28)
        RValue.GenVolt(4) = RealTimeData(29)
        RValue.GenVolt(5) = RealTimeData(30)


        RValue.PFM(0) = RealTimeData(80)
        RValue.PFM(1) = RealTimeData(81)
        RValue.PFM(2) = RealTimeData(82)

        ' Four current readings come from consecutive RealTimeData slots 48 to 51.
        RValue.Current(0) = RealTimeData(48)
        RValue.Current(1) = RealTimeData(49)
        RValue.Current(2) = RealTimeData(50)
        RValue.Current(3) = RealTimeData(51)

        ' SensorD(0..4) take every second slot from 101 to 109, and SensorD(5..6) take slots 95
        ' and 96.
        RValue.SensorD(0) = RealTimeData(101)
        RValue.SensorD(1) = RealTimeData(103)
        RValue.SensorD(2) = RealTimeData(105)
        RValue.SensorD(3) = RealTimeData(107)
        RValue.SensorD(4) = RealTimeData(109)

        RValue.SensorD(5) = RealTimeData(95)
        RValue.SensorD(6) = RealTimeData(96)


        ' Each coefficient's JZSJData index equals the write offset its handler later adds to
        ' Addr_Adjust_9000. MainVolt(0..2) map to 7..9, MainVolt(3..5) to 1..3 and GenVolt(0..2)
        ' to 10..12.
        RXishu.MainVolt(0) = JZSJData(7)
        RXishu.MainVolt(1) = JZSJData(8)
        RXishu.MainVolt(2) = JZSJData(9)

        RXishu.MainVolt(3) = JZSJData(1)
        RXishu.MainVolt(4) = JZSJData(2)
        RXishu.MainVolt(5) = JZSJData(3)

        RXishu.GenVolt(0) = JZSJData(10)
        RXishu.GenVolt(1) = JZSJData(11)
        RXishu.GenVolt(2) = JZSJData(12)

        RXishu.GenVolt(3) = JZSJData(4)
        RXishu.GenVolt(4) = JZSJData(5)
        RXishu.GenVolt(5) = JZSJData(6)

        RXishu.PFG(0) = JZSJData(28)
        RXishu.PFG(1) = JZSJData(29)
        RXishu.PFG(2) = JZSJData(30)

        RXishu.PFG(3) = JZSJData(25)
        RXishu.PFG(4) = JZSJData(26)
        RXishu.PFG(5) = JZSJData(27)

        RXishu.Current(0) = JZSJData(13)
        RXishu.Current(1) = JZSJData(14)
        RXishu.Current(2) = JZSJData(15)
        RXishu.Current(3) = JZSJData(16)

        RXishu.SensorD(0) = JZSJData(35)
        RXishu.SensorD(1) = JZSJData(36)
        RXishu.SensorD(2) = JZSJData(37)
        RXishu.SensorD(3) = JZSJData(38)
        RXishu.SensorD(4) = JZSJData(39)

        RXishu.SensorD(5) = JZSJData(17)
        RXishu.SensorD(6) = JZSJData(18)

        RXishu.SensorR(0) = JZSJData(41)
        RXishu.SensorR(1) = JZSJData(43)
        RXishu.SensorV(0) = JZSJData(42)
        RXishu.SensorV(1) = JZSJData(44)


        Label2.Text = RValue.MainVolt(0)
        Label3.Text = RValue.MainVolt(1)
        Label5.Text = RValue.MainVolt(2)
        Label33.Text = RValue.MainVolt(3)
        Label35.Text = RValue.MainVolt(4)
        Label39.Text = RValue.MainVolt(5)

        Label11.Text = RValue.GenVolt(0)
        Label9.Text = RValue.GenVolt(1)
        Label7.Text = RValue.GenVolt(2)
        Label41.Text = RValue.GenVolt(3)
        Label43.Text = RValue.GenVolt(4)
        Label50.Text = RValue.GenVolt(5)

        ' Currents are held in tenths, so a raw 123 is shown as 12.3.
        Label17.Text = RValue.Current(0) / 10
        Label15.Text = RValue.Current(1) / 10
        Label13.Text = RValue.Current(2) / 10
        Label63.Text = RValue.Current(3) / 10

        ' SensorD(5) and SensorD(6) are shown in tenths with no sentinel check, unlike
        ' SensorD(0..4) below.
        Label29.Text = RValue.SensorD(5) / 10.0
        Label37.Text = RValue.SensorD(6) / 10.0

        ' The sensor values &H7FFF and &HFFFF are shown as fixed markers instead of numbers. Only
        ' other values are scaled.
        If RValue.SensorD(0) = &H7FFF Then
            Label47.Text = "+ + +"
        ElseIf RValue.SensorD(0) = &HFFFF Then
            Label47.Text = "x x x"
        Else
            ' A raw 253 becomes 25.3; the "#0.0" format keeps one decimal and a leading zero, so 5
            ' shows as 0.5.
            Label47.Text = Format((RValue.SensorD(0) / 10.0), "#0.0")

        End If

        If RValue.SensorD(1) = &H7FFF Then
            Label21.Text = "+ + +"
        ElseIf RValue.SensorD(1) = &HFFFF Then
            Label21.Text = "x x x"
        Else
            Label21.Text = Format((RValue.SensorD(1) / 10.0), "#0.0")
        End If

        If RValue.SensorD(2) = &H7FFF Then
            Label19.Text = "+ + +"
        ElseIf RValue.SensorD(2) = &HFFFF Then
            Label19.Text = "x x x"
        Else
            Label19.Text = Format((RValue.SensorD(2) / 10.0), "#0.0")
        End If

        If RValue.SensorD(3) = &H7FFF Then
            Label65.Text = "+ + +"
        ElseIf RValue.SensorD(3) = &HFFFF Then
            Label65.Text = "x x x"
        Else
            Label65.Text = Format((RValue.SensorD(3) / 10.0), "#0.0")
        End If

        If RValue.SensorD(4) = &H7FFF Then
            Label68.Text = "+ + +"
        ElseIf RValue.SensorD(4) = &HFFFF Then
            Label68.Text = "x x x"
        Else
            Label68.Text = Format((RValue.SensorD(4) / 10.0), "#0.0")
        End If


        ' The radio button matching ConfigList(94).ModValue is drawn red and the others black: 1
        ' marks RadioButton4, 2 marks RadioButton5, and any other value marks RadioButton3.
        If BigConfig_2000.ConfigList(94).ModValue = 1 Then
            RadioButton3.ForeColor = Color.Black
            RadioButton4.ForeColor = Color.Red
            RadioButton5.ForeColor = Color.Black
        ElseIf BigConfig_2000.ConfigList(94).ModValue = 2 Then
            RadioButton3.ForeColor = Color.Black
            RadioButton4.ForeColor = Color.Black
            RadioButton5.ForeColor = Color.Red
        Else
            RadioButton3.ForeColor = Color.Red
            RadioButton4.ForeColor = Color.Black
            RadioButton5.ForeColor = Color.Black
        End If

        ' ConfigList(185) colours RadioButton7 to RadioButton9 the same way.
        If BigConfig_2000.ConfigList(185).ModValue = 1 Then
            RadioButton7.ForeColor = Color.Black
            RadioButton8.ForeColor = Color.Red
            RadioButton9.ForeColor = Color.Black
        ElseIf BigConfig_2000.ConfigList(185).ModValue = 2 Then
            RadioButton7.ForeColor = Color.Black
            RadioButton8.ForeColor = Color.Black
            RadioButton9.ForeColor = Color.Red
        Else
            RadioButton7.ForeColor = Color.Red
            RadioButton8.ForeColor = Color.Black
            RadioButton9.ForeColor = Color.Black
        End If

        ' While either communication error flag is set, every write button is disabled. The next
        ' tick without errors enables them again.
        If ComData_Err Or Com_Err Then
            Button1.Enabled = False : Button2.Enabled = False
            Button3.Enabled = False : Button4.Enabled = False
            Button5.Enabled = False : Button6.Enabled = False
            Button7.Enabled = False : Button8.Enabled = False
            Button9.Enabled = False : Button10.Enabled = False
            Button11.Enabled = False : Button15.Enabled = False
            Button19.Enabled = False : Button20.Enabled = False
            Button21.Enabled = False : Button22.Enabled = False
            Button24.Enabled = False : Button26.Enabled = False
            Button27.Enabled = False : Button28.Enabled = False
            Button29.Enabled = False : Button30.Enabled = False
            Button32.Enabled = False : Button33.Enabled = False
            Button43.Enabled = False : Button44.Enabled = False
            Button45.Enabled = False : Button17.Enabled = False
            Button18.Enabled = False : Button25.Enabled = False
            Button46.Enabled = False : Button47.Enabled = False
            Button48.Enabled = False : Button16.Enabled = False
            Button51.Enabled = False : Button12.Enabled = False
        Else
            Button1.Enabled = True : Button2.Enabled = True
            Button3.Enabled = True : Button4.Enabled = True
            Button5.Enabled = True : Button6.Enabled = True
            Button7.Enabled = True : Button8.Enabled = True
            Button9.Enabled = True : Button10.Enabled = True
            Button11.Enabled = True : Button15.Enabled = True
            Button19.Enabled = True : Button20.Enabled = True
            Button21.Enabled = True : Button22.Enabled = True
            Button24.Enabled = True : Button26.Enabled = True
            Button27.Enabled = True : Button28.Enabled = True
            Button29.Enabled = True : Button30.Enabled = True
            Button32.Enabled = True : Button33.Enabled = True
            Button43.Enabled = True : Button44.Enabled = True
            Button45.Enabled = True : Button17.Enabled = True
            Button18.Enabled = True : Button25.Enabled = True
            Button46.Enabled = True : Button47.Enabled = True
            Button48.Enabled = True : Button16.Enabled = True
            Button51.Enabled = True : Button12.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Requests a single-channel write of the MainVolt(0) coefficient, computed from the target in
    ''' NumericUpDown1.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub
        Try
            ReDim JZDataBuf(0)
            ' New coefficient = target × current coefficient / reading. The divisor |reading − 1|
            ' + 1 equals the reading when it is 1 or more, and 2 when the reading is 0, so it
            ' never divides by zero. Example: target 230, coefficient 1000, reading 225 gives
            ' about 1022.
            JZDataBuf(0) = NumericUpDown1.Value * RXishu.MainVolt(0) / (Math.Abs(RValue.MainVolt(0) - 1) + 1)
            ' Only results from 700 to 1300 are accepted. A zero reading with target 230 and
            ' coefficient 1000 gives 115000 and is refused before any write is requested.
            If JZDataBuf(0) < &H2BC Or JZDataBuf(0) > &H514 Then
                MsgBox(Info(ParaSet_7200N.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_7200N.info_Text.提示))
                Exit Sub
            End If
            ' The address is set last, after the buffer passes the check, so a refused value never
            ' leaves WriteJZData above zero.
            ComCmd.WriteJZData = 7 + Addr_Adjust_9000
        Catch ex As Exception
            ' Any exception while computing or storing the value shows the same message and leaves
            ' WriteJZData unchanged.
            MsgBox(Info(ParaSet_7200N.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_7200N.info_Text.提示))
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub
        Try
            ReDim JZDataBuf(0)
            ' Same formula for the MainVolt(1) channel; the offset 8 matches JZSJData(8).
            JZDataBuf(0) = NumericUpDown2.Value * RXishu.MainVolt(1) / (Math.Abs(RValue.MainVolt(1) - 1) + 1)
            If JZDataBuf(0) < &H2BC Or JZDataBuf(0) > &H514 Then
                MsgBox(Info(ParaSet_7200N.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_7200N.info_Text.提示))
                Exit Sub
            End If
            ComCmd.WriteJZData = 8 + Addr_Adjust_9000
        Catch ex As Exception
            MsgBox(Info(ParaSet_7200N.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_7200N.info_Text.提示))
        End Try
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub
        Try
            ReDim JZDataBuf(0)
            ' Same formula for the MainVolt(2) channel; the offset 9 matches JZSJData(9).
            JZDataBuf(0) = NumericUpDown3.Value * RXishu.MainVolt(2) / (Math.Abs(RValue.MainVolt(2) - 1) + 1)
            If JZDataBuf(0) < &H2BC Or JZDataBuf(0) > &H514 Then
                MsgBox(Info(ParaSet_7200N.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_7200N.info_Text.提示))
                Exit Sub
            End If
            ComCmd.WriteJZData = 9 + Addr_Adjust_9000
        Catch ex As Exception
            MsgBox(Info(ParaSet_7200N.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_7200N.info_Text.提示))
        End Try
    End Sub


    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub
        Try
            ' The nine slots follow JZSJData indices 1 to 9 from write offset 1. Slots 0–2 hold
            ' MainVolt(3..5), slots 3–5 fall on JZSJData(4..6), and slots 6–8 hold MainVolt(0..2).
            ReDim JZDataBuf(8)

            JZDataBuf(0) = NumericUpDown16.Value * RXishu.MainVolt(3) / (Math.Abs(RValue.MainVolt(3) - 1) + 1)
            JZDataBuf(1) = NumericUpDown17.Value * RXishu.MainVolt(4) / (Math.Abs(RValue.MainVolt(4) - 1) + 1)
            JZDataBuf(2) = NumericUpDown18.Value * RXishu.MainVolt(5) / (Math.Abs(RValue.MainVolt(5) - 1) + 1)

            ' Slots 3–5 get 65535 rather than computed values, so this block write does not
            ' calculate the coefficients held at JZSJData(4..6).
            JZDataBuf(3) = 65535
            JZDataBuf(4) = 65535
            JZDataBuf(5) = 65535

            JZDataBuf(6) = NumericUpDown1.Value * RXishu.MainVolt(0) / (Math.Abs(RValue.MainVolt(0) - 1) + 1)
            JZDataBuf(7) = NumericUpDown2.Value * RXishu.MainVolt(1) / (Math.Abs(RValue.MainVolt(1) - 1) + 1)
            JZDataBuf(8) = NumericUpDown3.Value * RXishu.MainVolt(2) / (Math.Abs(RValue.MainVolt(2) - 1) + 1)

            ' All six computed slots must lie from 700 to 1300. One value out of range rejects the
            ' whole block. The 65535 slots are not checked.
            If JZDataBuf(0) < &H2BC Or JZDataBuf(0) > &H514 Or JZDataBuf(1) < &H2BC Or JZDataBuf(1) > &H514 Or JZDataBuf(2) < &H2BC Or JZDataBuf(2) > &H514 Or JZDataBuf(6) < &H2BC Or JZDataBuf(6) > &H514 Or JZDataBuf(7) < &H2BC Or JZDataBuf(7) > &H514 Or JZDataBuf(8) < &H2BC Or JZDataBuf(8) > &H514 Then
                MsgBox(Info(ParaSet_7200N.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_7200N.info_Text.提示))
                Exit Sub
            End If

            ' Offset 1 starts the nine-value block at the first coefficient index.
            ComCmd.WriteJZData = 1 + Addr_Adjust_9000
        Catch ex As Exception
            MsgBox(Info(ParaSet_7200N.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_7200N.info_Text.提示))
        End Try
    End Sub

    Private Sub Button28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button28.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub

        ' Writes the same nine-slot layout as Button20 but sets all six mains coefficients to
        ' 1000. That value sits inside the accepted 700–1300 range, so no range check or Try block
        ' is used.
        ReDim JZDataBuf(8)

        JZDataBuf(0) = &H3E8
        JZDataBuf(1) = &H3E8
        JZDataBuf(2) = &H3E8

        JZDataBuf(3) = 65535
        JZDataBuf(4) = 65535
        JZDataBuf(5) = 65535

        JZDataBuf(6) = &H3E8
        JZDataBuf(7) = &H3E8
        JZDataBuf(8) = &H3E8

        ComCmd.WriteJZData = 1 + Addr_Adjust_9000

    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub
        Try
            ReDim JZDataBuf(0)
            ' Same formula for GenVolt(0), using the target from NumericUpDown6.
            JZDataBuf(0) = NumericUpDown6.Value * RXishu.GenVolt(0) / (Math.Abs(RValue.GenVolt(0) - 1) + 1)
            If JZDataBuf(0) < &H2BC Or JZDataBuf(0) > &H514 Then
                MsgBox(Info(ParaSet_7200N.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_7200N.info_Text.提示))
                Exit Sub
            End If
            ' Offset 10 matches JZSJData(10), where GenVolt(0) was read from.
            ComCmd.WriteJZData = 10 + Addr_Adjust_9000
        Catch ex As Exception
            MsgBox(Info(ParaSet_7200N.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_7200N.info_Text.提示))
        End Try
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub
        Try
            ReDim JZDataBuf(0)
            ' GenVolt(1) uses NumericUpDown5 and offset 11, matching JZSJData(11).
            JZDataBuf(0) = NumericUpDown5.Value * RXishu.GenVolt(1) / (Math.Abs(RValue.GenVolt(1) - 1) + 1)
            If JZDataBuf(0) < &H2BC Or JZDataBuf(0) > &H514 Then
                MsgBox(Info(ParaSet_7200N.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_7200N.info_Text.提示))
                Exit Sub
            End If
            ComCmd.WriteJZData = 11 + Addr_Adjust_9000
        Catch ex As Exception
            MsgBox(Info(ParaSet_7200N.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_7200N.info_Text.提示))
        End Try
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub
        Try
            ReDim JZDataBuf(0)
            ' GenVolt(2) uses NumericUpDown4 and offset 12, matching JZSJData(12).
            JZDataBuf(0) = NumericUpDown4.Value * RXishu.GenVolt(2) / (Math.Abs(RValue.GenVolt(2) - 1) + 1)
            If JZDataBuf(0) < &H2BC Or JZDataBuf(0) > &H514 Then
                MsgBox(Info(ParaSet_7200N.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_7200N.info_Text.提示))
                Exit Sub
            End If
            ComCmd.WriteJZData = 12 + Addr_Adjust_9000
        Catch ex As Exception
            MsgBox(Info(ParaSet_7200N.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_7200N.info_Text.提示))
        End Try
    End Sub

End Class
