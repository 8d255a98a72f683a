' Drives a calibration form for mains and generator voltage and current coefficients. A timer tick
' rescales the entered reference voltages when the configured mains or generator AC system
' changes. It then copies live readings from RealTimeData into RValue and coefficients from
' JZSJData into RXishu, refreshes the labels, and enables the write buttons only while neither
' ComData_Err nor Com_Err is set. Each write button computes new coefficients from its entered
' reference, the coefficient and the reading the tick last copied. It stores them in the shared
' JZDataBuf and queues the write by setting ComCmd.WriteJZData to an offset added to
' Mod_Enum_9800N.Addr_Adjust_9000, refusing new requests while that field is still positive.
Imports NorleNix.Common

Partial Class Frm_Calibrate_VoltCurrent
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every Timer1 interval and is the only code here that fills RValue and RXishu, so the
    ''' buttons below always work from the values copied by the latest tick.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The stored system value is updated before scaling, so the entered references are
        ' converted once per change, not on every tick. Switching to 0 divides by 1.732 (about
        ' √3); switching from 0 to any other value multiplies.
        If MainsACSystem <> BigConfig_1000.ConfigList(0).IndataValue Then
            ' Captured before the stored value is overwritten, so the multiply branch fires only
            ' on a change away from 0; a change between two nonzero values stores the new value
            ' and leaves the references alone.
            Dim mainsWasZero As Boolean = (MainsACSystem = 0)
            MainsACSystem = BigConfig_1000.ConfigList(0).IndataValue
            If MainsACSystem = 0 Then
                ' Example: a reference of 400 becomes about 230.9 (400 / 1.732); switching back
                ' multiplies it to roughly 400 again.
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
        ' Unlike the mains block, this one does not look at the previous value: the generator
        ' references are divided when the new value is 0 and multiplied whenever it is 1, and any
        ' other new value is only stored.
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

        ' Slots 0–2 come from RealTimeData 11–13 and slots 3–5 from 8–10; the generator block
        ' below uses the same split shifted by 20 (31–33 and 28–30).
        RValue.MainVolt(0) = RealTimeData(11)
        RValue.MainVolt(1) = RealTimeData(12)
        RValue.MainVolt(2) = RealTimeData(13)
        RValue.MainVolt(3) = RealTimeData(8)
        RValue.MainVolt(4) = RealTimeData(9)
        RValue.MainVolt(5) = RealTimeData(10)

        RValue.GenVolt(0) = RealTimeData(31)
        RValue.GenVolt(1) = RealTimeData(32)
        RValue.GenVolt(2) = RealTimeData(33)
        RValue.GenVolt(3) = RealTimeData(28)
        RValue.GenVolt(4) = RealTimeData(29)
        RValue.GenVolt(5) = RealTimeData(30)

        ' Slot 4 comes from a separate index (87), not the run 48–51 used for slots 0–3.
        RValue.Current(0) = RealTimeData(48)
        RValue.Current(1) = RealTimeData(49)
        RValue.Current(2) = RealTimeData(50)
        RValue.Current(3) = RealTimeData(51)
        RValue.Current(4) = RealTimeData(87)

        ' Sensor readings are taken from every second index, 101 through 109.
        RValue.Sensor(0) = RealTimeData(101)
        RValue.Sensor(1) = RealTimeData(103)
        RValue.Sensor(2) = RealTimeData(105)
        RValue.Sensor(3) = RealTimeData(107)
        RValue.Sensor(4) = RealTimeData(109)

        RValue.DCvoltage(0) = RealTimeData(95)
        RValue.DCvoltage(1) = RealTimeData(96)
        RValue.DCvoltage(2) = RealTimeData(25)
        RValue.Uab = RealTimeData(26)

        ' Each coefficient's JZSJData index equals the register offset its write button adds to
        ' Addr_Adjust_9000 (MainVolt(0) at 7 pairs with Button1's 7, GenVolt(1) at 11 with
        ' Button5's 11), so this table and the buttons must be changed together.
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

        RXishu.Current(0) = JZSJData(13)
        RXishu.Current(1) = JZSJData(14)
        RXishu.Current(2) = JZSJData(15)
        RXishu.Current(3) = JZSJData(31)
        RXishu.Current(4) = JZSJData(16)

        ' SensorR, SensorV and SensorC are three consecutive blocks of six coefficients, indices
        ' 35–40, 41–46 and 47–52.
        RXishu.SensorR(0) = JZSJData(35)
        RXishu.SensorR(1) = JZSJData(36)
        RXishu.SensorR(2) = JZSJData(37)
        RXishu.SensorR(3) = JZSJData(38)
        RXishu.SensorR(4) = JZSJData(39)
        RXishu.SensorR(5) = JZSJData(40)
        RXishu.SensorV(0) = JZSJData(41)
        RXishu.SensorV(1) = JZSJData(42)
        RXishu.SensorV(2) = JZSJData(43)
        RXishu.SensorV(3) = JZSJData(44)
        RXishu.SensorV(4) = JZSJData(45)
        RXishu.SensorV(5) = JZSJData(46)
        RXishu.SensorC(0) = JZSJData(47)
        RXishu.SensorC(1) = JZSJData(48)
        RXishu.SensorC(2) = JZSJData(49)
        RXishu.SensorC(3) = JZSJData(50)
        RXishu.SensorC(4) = JZSJData(51)
        RXishu.SensorC(5) = JZSJData(52)

        RXishu.DCvoltage(0) = JZSJData(17)
        RXishu.DCvoltage(1) = JZSJData(18)
        RXishu.DCvoltage(2) = JZSJData(33)
        RXishu.Uab = JZSJData(32)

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

        ' Currents are divided by 10 for display, so a raw 1234 shows as 123.4; Label24 shows slot
        ' 4 and Label63 slot 3.
        Label17.Text = RValue.Current(0) / 10
        Label15.Text = RValue.Current(1) / 10
        Label13.Text = RValue.Current(2) / 10
        Label24.Text = RValue.Current(4) / 10
        Label63.Text = RValue.Current(3) / 10

        Label29.Text = RValue.DCvoltage(0) / 10
        Label37.Text = RValue.DCvoltage(1) / 10
        Label26.Text = RValue.DCvoltage(2) / 10
        ' Uab is shown as read, without the division applied to the three DC values above.
        Label27.Text = RValue.Uab

        ' Each sensor label shows "+ + +" for &H7FFF, "x x x" for &HFFFF, and otherwise the value
        ' divided by 10 with one decimal, e.g. 253 shows "25.3"; the third test excludes both
        ' sentinels so exactly one branch writes the label.
        If RValue.Sensor(0) = &H7FFF Then Label47.Text = "+ + +"
        If RValue.Sensor(0) = &HFFFF Then Label47.Text = "x x x"
        If RValue.Sensor(0) <> &H7FFF And RValue.Sensor(0) <> &HFFFF Then Label47.Text = Format(RValue.Sensor(0) / 10, "#0.0")
        If RValue.Sensor(1) = &H7FFF Then Label21.Text = "+ + +"
        If RValue.Sensor(1) = &HFFFF Then Label21.Text = "x x x"
        If RValue.Sensor(1) <> &H7FFF And RValue.Sensor(1) <> &HFFFF Then Label21.Text = Format(RValue.Sensor(1) / 10, "#0.0")
        If RValue.Sensor(2) = &H7FFF Then Label19.Text = "+ + +"
        If RValue.Sensor(2) = &HFFFF Then Label19.Text = "x x x"
        If RValue.Sensor(2) <> &H7FFF And RValue.Sensor(2) <> &HFFFF Then Label19.Text = Format(RValue.Sensor(2) / 10, "#0.0")
        If RValue.Sensor(3) = &H7FFF Then Label65.Text = "+ + +"
        If RValue.Sensor(3) = &HFFFF Then Label65.Text = "x x x"
        If RValue.Sensor(3) <> &H7FFF And RValue.Sensor(3) <> &HFFFF Then Label65.Text = Format(RValue.Sensor(3) / 10, "#0.0")
        If RValue.Sensor(4) = &H7FFF Then Label68.Text = "+ + +"
        If RValue.Sensor(4) = &HFFFF Then Label68.Text = "x x x"
        If RValue.Sensor(4) <> &H7FFF And RValue.Sensor(4) <> &HFFFF Then Label68.Text = Format(RValue.Sensor(4) / 10, "#0.0")

        ' While either error flag is set, every write button is disabled, so no coefficient write
        ' can be queued from this form.
        If ComData_Err Or Com_Err Then
            Button17.Enabled = False
            Button18.Enabled = False
            Button25.Enabled = False
            Button1.Enabled = False
            Button2.Enabled = False
            Button3.Enabled = False
            Button28.Enabled = False
            Button20.Enabled = False
            Button46.Enabled = False
            Button47.Enabled = False
            Button48.Enabled = False
            Button6.Enabled = False
            Button5.Enabled = False
            Button4.Enabled = False
            Button29.Enabled = False
            Button21.Enabled = False
            Button9.Enabled = False
            Button8.Enabled = False
            Button7.Enabled = False
            Button43.Enabled = False
            Button12.Enabled = False
            Button30.Enabled = False
            Button22.Enabled = False
            Button26.Enabled = False
            Button11.Enabled = False
            Button10.Enabled = False
            Button44.Enabled = False
            Button45.Enabled = False
            Button33.Enabled = False
            Button27.Enabled = False
            Button15.Enabled = False
            Button19.Enabled = False
            Button13.Enabled = False
            Button32.Enabled = False
            Button24.Enabled = False
            Button16.Enabled = False
        Else
            ' Must list the same buttons as the branch above, or a button disabled during an error
            ' would stay disabled after the error clears.
            Button17.Enabled = True
            Button18.Enabled = True
            Button25.Enabled = True
            Button1.Enabled = True
            Button2.Enabled = True
            Button3.Enabled = True
            Button28.Enabled = True
            Button20.Enabled = True
            Button46.Enabled = True
            Button47.Enabled = True
            Button48.Enabled = True
            Button6.Enabled = True
            Button5.Enabled = True
            Button4.Enabled = True
            Button29.Enabled = True
            Button21.Enabled = True
            Button9.Enabled = True
            Button8.Enabled = True
            Button7.Enabled = True
            Button43.Enabled = True
            Button12.Enabled = True
            Button30.Enabled = True
            Button22.Enabled = True
            Button26.Enabled = True
            Button11.Enabled = True
            Button10.Enabled = True
            Button44.Enabled = True
            Button45.Enabled = True
            Button33.Enabled = True
            Button27.Enabled = True
            Button15.Enabled = True
            Button19.Enabled = True
            Button13.Enabled = True
            Button32.Enabled = True
            Button24.Enabled = True
            Button16.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Recalibrates mains phase 0 from NumericUpDown1: new coefficient = reference × current
    ''' coefficient ÷ reading, queued for offset 7.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' A positive value means a write is still queued; returning here leaves JZDataBuf and the
        ' queued offset untouched.
        If ComCmd.WriteJZData > 0 Then Return
        Try
            ' ReDim without Preserve discards the previous contents; this request fills exactly
            ' one element.
            ReDim JZDataBuf(0)
            ' The divisor equals the reading for any reading of 1 or more and becomes 2 for a
            ' reading of 0, so it is never zero. Example: reference 230, coefficient 1000, reading
            ' 225 gives 230 × 1000 / 225 ≈ 1022.
            JZDataBuf(0) = (NumericUpDown1.Value * RXishu.MainVolt(0)) / (Math.Abs(RValue.MainVolt(0) - 1) + 1)
            ' Results outside 700–1300 are rejected with a message and nothing is queued; e.g.
            ' reference 230 against a reading of 150 with coefficient 1000 gives about 1533 and
            ' fails.
            If JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300 Then
                MsgBox(Info(ParaSet_9800N.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_9800N.info_Text.提示))
                Return
            End If
            ' Setting this field is the only step that queues the request; it happens only after
            ' the buffer is filled and checked.
            ComCmd.WriteJZData = 7 + Mod_Enum_9800N.Addr_Adjust_9000
        Catch ex As Exception
            MsgBox(Info(ParaSet_9800N.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_9800N.info_Text.提示))
        End Try
    End Sub

    ''' <summary>
    ''' Same steps as Button1_Click for mains phase 1 (NumericUpDown2, MainVolt(1)), queued for
    ''' offset 8.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        If ComCmd.WriteJZData > 0 Then Return
        Try
            ReDim JZDataBuf(0)
            JZDataBuf(0) = (NumericUpDown2.Value * RXishu.MainVolt(1)) / (Math.Abs(RValue.MainVolt(1) - 1) + 1)
            If JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300 Then
                MsgBox(Info(ParaSet_9800N.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_9800N.info_Text.提示))
                Return
            End If
            ComCmd.WriteJZData = 8 + Mod_Enum_9800N.Addr_Adjust_9000
        Catch ex As Exception
            MsgBox(Info(ParaSet_9800N.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_9800N.info_Text.提示))
        End Try
    End Sub

    ''' <summary>
    ''' Same computation and offset as Button2_Click, but the reference is taken from
    ''' NumericUpDown24.
    ''' </summary>
    Private Sub Button12_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If ComCmd.WriteJZData > 0 Then Return
        Try
            ReDim JZDataBuf(0)
            JZDataBuf(0) = (NumericUpDown24.Value * RXishu.MainVolt(1)) / (Math.Abs(RValue.MainVolt(1) - 1) + 1)
            If JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300 Then
                MsgBox(Info(ParaSet_9800N.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_9800N.info_Text.提示))
                Return
            End If
            ComCmd.WriteJZData = 8 + Mod_Enum_9800N.Addr_Adjust_9000
        Catch ex As Exception
            MsgBox(Info(ParaSet_9800N.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_9800N.info_Text.提示))
        End Try
    End Sub

    ''' <summary>
    ''' Same steps for mains phase 2 (NumericUpDown3, MainVolt(2)), queued for offset 9.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.Click
        If ComCmd.WriteJZData > 0 Then Return
        Try
            ReDim JZDataBuf(0)
            JZDataBuf(0) = (NumericUpDown3.Value * RXishu.MainVolt(2)) / (Math.Abs(RValue.MainVolt(2) - 1) + 1)
            If JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300 Then
                MsgBox(Info(ParaSet_9800N.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_9800N.info_Text.提示))
                Return
            End If
            ComCmd.WriteJZData = 9 + Mod_Enum_9800N.Addr_Adjust_9000
        Catch ex As Exception
            MsgBox(Info(ParaSet_9800N.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_9800N.info_Text.提示))
        End Try
    End Sub

    ''' <summary>
    ''' Recalibrates all six mains coefficients in one request starting at offset 1. Buffer
    ''' positions 0–8 line up with JZSJData indices 1–9 read by the tick: mains 3–5, then generator
    ''' 3–5, then mains 0–2.
    ''' </summary>
    Private Sub Button20_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button20.Click
        If ComCmd.WriteJZData > 0 Then Return
        Try
            ReDim JZDataBuf(8)
            JZDataBuf(0) = (NumericUpDown16.Value * RXishu.MainVolt(3)) / (Math.Abs(RValue.MainVolt(3) - 1) + 1)
            JZDataBuf(1) = (NumericUpDown17.Value * RXishu.MainVolt(4)) / (Math.Abs(RValue.MainVolt(4) - 1) + 1)
            JZDataBuf(2) = (NumericUpDown18.Value * RXishu.MainVolt(5)) / (Math.Abs(RValue.MainVolt(5) - 1) + 1)
            ' The three generator slots in the middle of this range get &HFFFF instead of a
            ' computed value.
            JZDataBuf(3) = &HFFFF
            JZDataBuf(4) = &HFFFF
            JZDataBuf(5) = &HFFFF
            JZDataBuf(6) = (NumericUpDown1.Value * RXishu.MainVolt(0)) / (Math.Abs(RValue.MainVolt(0) - 1) + 1)
            JZDataBuf(7) = (NumericUpDown2.Value * RXishu.MainVolt(1)) / (Math.Abs(RValue.MainVolt(1) - 1) + 1)
            JZDataBuf(8) = (NumericUpDown3.Value * RXishu.MainVolt(2)) / (Math.Abs(RValue.MainVolt(2) - 1) + 1)
            ' Only the six computed positions are range-checked; if any one fails, none of them is
            ' queued.
            If JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300 Or JZDataBuf(1) < 700 Or JZDataBuf(1) > 1300 Or JZDataBuf(2) < 700 Or JZDataBuf(2) > 1300 _
            Or JZDataBuf(6) < 700 Or JZDataBuf(6) > 1300 Or JZDataBuf(7) < 700 Or JZDataBuf(7) > 1300 Or JZDataBuf(8) < 700 Or JZDataBuf(8) > 1300 Then
                MsgBox(Info(ParaSet_9800N.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_9800N.info_Text.提示))
                Return
            End If
            ComCmd.WriteJZData = 1 + Mod_Enum_9800N.Addr_Adjust_9000
        Catch ex As Exception
            MsgBox(Info(ParaSet_9800N.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_9800N.info_Text.提示))
        End Try
    End Sub

    ''' <summary>
    ''' Queues 1000, the midpoint of the 700–1300 window the other buttons enforce, for all six
    ''' mains coefficients using the same nine-slot layout as Button20_Click. No range check or Try
    ''' is needed because the values are fixed.
    ''' </summary>
    Private Sub Button28_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button28.Click
        If ComCmd.WriteJZData > 0 Then Return
        ReDim JZDataBuf(8)
        JZDataBuf(0) = 1000
        JZDataBuf(1) = 1000
        JZDataBuf(2) = 1000
        JZDataBuf(3) = &HFFFF
        JZDataBuf(4) = &HFFFF
        JZDataBuf(5) = &HFFFF
        JZDataBuf(6) = 1000
        JZDataBuf(7) = 1000
        JZDataBuf(8) = 1000
        ComCmd.WriteJZData = 1 + Mod_Enum_9800N.Addr_Adjust_9000
    End Sub

    ''' <summary>
    ''' Same steps as the mains buttons for generator phase 0 (NumericUpDown6, GenVolt(0)), queued
    ''' for offset 10.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button6.Click
        If ComCmd.WriteJZData > 0 Then Return
        Try
            ReDim JZDataBuf(0)
            JZDataBuf(0) = (NumericUpDown6.Value * RXishu.GenVolt(0)) / (Math.Abs(RValue.GenVolt(0) - 1) + 1)
            If JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300 Then
                MsgBox(Info(ParaSet_9800N.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_9800N.info_Text.提示))
                Return
            End If
            ComCmd.WriteJZData = 10 + Mod_Enum_9800N.Addr_Adjust_9000
        Catch ex As Exception
            MsgBox(Info(ParaSet_9800N.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_9800N.info_Text.提示))
        End Try
    End Sub

    ''' <summary>
    ''' Same steps for generator phase 1 (NumericUpDown5, GenVolt(1)), queued for offset 11.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button5.Click
        If ComCmd.WriteJZData > 0 Then Return
        Try
            ReDim JZDataBuf(0)
            JZDataBuf(0) = (NumericUpDown5.Value * RXishu.GenVolt(1)) / (Math.Abs(RValue.GenVolt(1) - 1) + 1)
            If JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300 Then
                MsgBox(Info(ParaSet_9800N.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_9800N.info_Text.提示))
                Return
            End If
            ComCmd.WriteJZData = 11 + Mod_Enum_9800N.Addr_Adjust_9000
        Catch ex As Exception
            MsgBox(Info(ParaSet_9800N.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_9800N.info_Text.提示))
        End Try
    End Sub

End Class
