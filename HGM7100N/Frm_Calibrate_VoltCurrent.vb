' Runs a calibration screen for mains and generator voltages. A timer copies measured values from
' RealTimeData into RValue and the stored factors from JZSJData into RXishu, then shows them and
' rescales the reference inputs when the configured AC system changes. Each calibration button
' combines a reference typed into a NumericUpDown, the matching RXishu factor and the matching
' RValue reading, so at least one tick must run before a click gives a meaningful result. A result
' that passes the range check is left in the shared JZDataBuf, and the request is raised by
' setting ComCmd.WriteJZData to an address offset.
Imports System.IO.Ports
Imports NorleNix.Common

Partial Public Class Frm_Calibrate_VoltCurrent
    Inherits System.Windows.Forms.Form

#Region "定时器"
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        SetOilInitValue()
        SetParam1InitValue()
        ' Only the values 1 and 0 change GroupBox2; any other value in JZSJData(0) leaves it as it
        ' was.
        If JZSJData(0) = 1 Then
            GroupBox2.Enabled = False
        ElseIf JZSJData(0) = 0 Then
            GroupBox2.Enabled = True
        End If
        ' MainsACSystem caches the last seen setting, so the references are rescaled once per
        ' change to or from mode 0, not on every tick.
        If (MainsACSystem <> BigConfig_1000.ConfigList(0).IndataValue) Then
            ' Captured before the cache is overwritten so that leaving mode 0 can be told apart
            ' from a change between two non-zero modes; the second case leaves the inputs alone.
            Dim mainsWasZero As Boolean = (MainsACSystem = 0)
            MainsACSystem = BigConfig_1000.ConfigList(0).IndataValue
            If (MainsACSystem = 0) Then
                ' Example: 400 / 1.732 ≈ 230.9, and multiplying back gives about 399.9, so
                ' repeated toggles can drift slightly. A result outside a control's
                ' Minimum..Maximum makes the Value setter throw ArgumentOutOfRangeException inside
                ' this tick.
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
        ' Unlike the mains block, the direction here depends only on the new value: 0 divides, 1
        ' multiplies, and any other value just updates the cache.
        If (GensACSystem <> BigConfig_1300.ConfigList(0).IndataValue) Then
            GensACSystem = BigConfig_1300.ConfigList(0).IndataValue
            If (GensACSystem = 0) Then
                NumericUpDown6.Value = NumericUpDown6.Value / 1.732
                NumericUpDown5.Value = NumericUpDown5.Value / 1.732
                NumericUpDown4.Value = NumericUpDown4.Value / 1.732
                NumericUpDown21.Value = NumericUpDown21.Value / 1.732
                NumericUpDown22.Value = NumericUpDown22.Value / 1.732
                NumericUpDown23.Value = NumericUpDown23.Value / 1.732
            ElseIf (GensACSystem = 1) Then
                NumericUpDown6.Value = NumericUpDown6.Value * 1.732
                NumericUpDown5.Value = NumericUpDown5.Value * 1.732
                NumericUpDown4.Value = NumericUpDown4.Value * 1.732
                NumericUpDown21.Value = NumericUpDown21.Value * 1.732
                NumericUpDown22.Value = NumericUpDown22.Value * 1.732
                NumericUpDown23.Value = NumericUpDown23.Value * 1.732
            End If
        End If

        ' Slots 0–2 hold the values that the AB/BC/CA buttons calibrate, and slots 3–5 hold the
        ' per-phase values. The source indices are not in order (11–13, then 8–10), so the slot
        ' order here must stay in step with the buttons below.
        RValue.MainVolt(0) = RealTimeData(11) '主电压     
        RValue.MainVolt(1) = RealTimeData(12)
        RValue.MainVolt(2) = RealTimeData(13)
        RValue.MainVolt(3) = RealTimeData(8)
        RValue.MainVolt(4) = RealTimeData(9)
        RValue.MainVolt(5) = RealTimeData(10)

        RValue.GenVolt(0) = RealTimeData(31)                                '发电机电压
        RValue.GenVolt(1) = RealTimeData(32)
        RValue.GenVolt(2) = RealTimeData(33)
        RValue.GenVolt(3) = RealTimeData(28)
        RValue.GenVolt(4) = RealTimeData(29)
        RValue.GenVolt(5) = RealTimeData(30)

        RValue.PFM(0) = RealTimeData(80)
        RValue.PFM(1) = RealTimeData(81)
        RValue.PFM(2) = RealTimeData(82)

        ' Stored raw. The display below divides by 10.
        RValue.Current(0) = RealTimeData(48)     '发电机电流
        RValue.Current(1) = RealTimeData(49)
        RValue.Current(2) = RealTimeData(50)
        RValue.Current(3) = RealTimeData(51)


        RValue.SensorD(0) = RealTimeData(101)      '传感器
        RValue.SensorD(1) = RealTimeData(103)
        RValue.SensorD(2) = RealTimeData(105)
        RValue.SensorD(3) = RealTimeData(107)
        RValue.SensorD(4) = RealTimeData(109)

        RValue.SensorD(5) = RealTimeData(95)
        RValue.SensorD(6) = RealTimeData(96)

        ' Each RXishu index reads the same JZSJData index that its write offset targets. For
        ' example, MainVolt(0) comes from JZSJData(7), and Button1 writes at offset 7.
        RXishu.MainVolt(0) = JZSJData(7)
        RXishu.MainVolt(1) = JZSJData(8)
        RXishu.MainVolt(2) = JZSJData(9)
        RXishu.MainVolt(3) = JZSJData(1)
        RXishu.MainVolt(4) = JZSJData(2)
        RXishu.MainVolt(5) = JZSJData(3)

        ' Generator line factors come from JZSJData(10..12), which are the offsets used by
        ' Button6, Button5 and Button4. The phase factors come from 4..6, which are the slots
        ' Button20 fills with &HFFFF.
        RXishu.GenVolt(0) = JZSJData(10)        '发电机电压系数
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

        RXishu.Current(0) = JZSJData(13)     '发电机电流系数
        RXishu.Current(1) = JZSJData(14)
        RXishu.Current(2) = JZSJData(15)
        RXishu.Current(3) = JZSJData(16)

        RXishu.SensorD(0) = JZSJData(35)      '传感器系数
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

        Label2.Text = RValue.MainVolt(0)     '电压值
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

        ' A raw value of 1234 shows as "123.4". Because the text comes from a Double without a
        ' format, 1230 shows as "123".
        Label17.Text = RValue.Current(0) / 10.0  '电流
        Label15.Text = RValue.Current(1) / 10.0
        Label13.Text = RValue.Current(2) / 10.0
        Label63.Text = RValue.Current(3) / 10.0

        Label29.Text = RValue.SensorD(5) / 10.0
        Label37.Text = RValue.SensorD(6) / 10.0

        ' &H7FFF and &HFFFF are caught before any scaling and shown as fixed markers. Any other
        ' reading is divided by 10 with one decimal, so 253 shows "25.3".
        If (RValue.SensorD(0) = &H7FFF) Then
            Label47.Text = "+ + +"
        ElseIf (RValue.SensorD(0) = &HFFFF) Then
            Label47.Text = "x x x"
        Else
            Label47.Text = Format$(RValue.SensorD(0) / 10, "#0.0")
        End If
        If (RValue.SensorD(1) = &H7FFF) Then
            Label21.Text = "+ + +"
        ElseIf (RValue.SensorD(1) = &HFFFF) Then
            Label21.Text = "x x x"
        Else
            Label21.Text = Format$(RValue.SensorD(1) / 10, "#0.0")
        End If
        If (RValue.SensorD(2) = &H7FFF) Then
            Label19.Text = "+ + +"
        ElseIf (RValue.SensorD(2) = &HFFFF) Then
            Label19.Text = "x x x"
        Else
            Label19.Text = Format$(RValue.SensorD(2) / 10, "#0.0")
        End If
        If (RValue.SensorD(3) = &H7FFF) Then
            Label65.Text = "+ + +"
        ElseIf (RValue.SensorD(3) = &HFFFF) Then
            Label65.Text = "x x x"
        Else
            Label65.Text = Format$(RValue.SensorD(3) / 10, "#0.0")
        End If
        If (RValue.SensorD(4) = &H7FFF) Then
            Label68.Text = "+ + +"
        ElseIf (RValue.SensorD(4) = &HFFFF) Then
            Label68.Text = "x x x"
        Else
            Label68.Text = Format$(RValue.SensorD(4) / 10, "#0.0")
        End If


        ' The same button list appears in both branches, so a button added to one branch must be
        ' added to the other. The Enabled state is set again on every tick, which overrides any
        ' change made elsewhere between ticks.
        If (ComData_Err Or Com_Err) Then
            Button1.Enabled = False
            Button2.Enabled = False
            Button3.Enabled = False
            Button4.Enabled = False
            Button5.Enabled = False
            Button6.Enabled = False
            Button7.Enabled = False

            Button8.Enabled = False
            Button9.Enabled = False
            Button10.Enabled = False
            Button11.Enabled = False
            Button15.Enabled = False


            Button19.Enabled = False
            Button20.Enabled = False
            Button21.Enabled = False
            Button22.Enabled = False
            Button24.Enabled = False
            Button26.Enabled = False
            Button27.Enabled = False
            Button28.Enabled = False
            Button29.Enabled = False
            Button30.Enabled = False
            Button32.Enabled = False
            Button33.Enabled = False
            Button43.Enabled = False
            Button44.Enabled = False
            Button45.Enabled = False

            Button17.Enabled = False
            Button18.Enabled = False
            Button25.Enabled = False
            Button46.Enabled = False
            Button47.Enabled = False
            Button48.Enabled = False

            Button16.Enabled = False

        Else
            Button1.Enabled = True
            Button2.Enabled = True
            Button3.Enabled = True
            Button4.Enabled = True
            Button5.Enabled = True
            Button6.Enabled = True
            Button7.Enabled = True

            Button8.Enabled = True
            Button9.Enabled = True
            Button10.Enabled = True
            Button11.Enabled = True
            Button15.Enabled = True


            Button19.Enabled = True
            Button20.Enabled = True
            Button21.Enabled = True
            Button22.Enabled = True
            Button24.Enabled = True
            Button26.Enabled = True
            Button27.Enabled = True
            Button28.Enabled = True
            Button29.Enabled = True
            Button30.Enabled = True
            Button32.Enabled = True
            Button33.Enabled = True
            Button43.Enabled = True
            Button44.Enabled = True
            Button45.Enabled = True

            Button17.Enabled = True
            Button18.Enabled = True
            Button25.Enabled = True
            Button46.Enabled = True
            Button47.Enabled = True
            Button48.Enabled = True
            Button16.Enabled = True
        End If

    End Sub
#End Region
#Region "校准--电压 多字节写"
    '校准-电压AB
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' A non-zero WriteJZData means an earlier request is still pending. Returning here keeps a
        ' new click from overwriting JZDataBuf and the offset before that request is handled.
        If (ComCmd.WriteJZData > 0) Then
            Exit Sub
        End If
        Try
            ' ReDim without Preserve replaces the shared buffer with a single empty slot,
            ' discarding any earlier payload.
            ReDim JZDataBuf(0)
            ' New factor = reference × current factor ÷ (|measured − 1| + 1). For readings of 1 or
            ' more the divisor is simply the reading, and a zero reading gives a divisor of 2
            ' instead of dividing by zero. Example: 400 × 1000 ÷ 390 ≈ 1025.6.
            JZDataBuf(0) = NumericUpDown1.Value * RXishu.MainVolt(0) / (Math.Abs(RValue.MainVolt(0) - 1) + 1)
            ' Results outside 700..1300 are rejected. For example, a reading of 200 with the
            ' values above gives 2000. JZDataBuf then keeps the rejected value, but WriteJZData
            ' stays zero, so nothing is requested.
            If (JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300) Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            Else
                ' Offset 7 is the JZSJData index that the timer reads RXishu.MainVolt(0) from.
                ComCmd.WriteJZData = 7 + ADDR_ADJUST_9000
            End If
        Catch ex As Exception
            ' Any exception during the calculation, such as a failed conversion into the buffer,
            ' is reported with the same message as a range failure.
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End Try
    End Sub

    '校准--电压BC
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If (ComCmd.WriteJZData > 0) Then
            Exit Sub
        End If

        Try
            ReDim JZDataBuf(0)
            ' Same calculation as Button1, using slot 1 of both RXishu and RValue.
            JZDataBuf(0) = NumericUpDown2.Value * RXishu.MainVolt(1) / (Math.Abs(RValue.MainVolt(1) - 1) + 1)
            If (JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300) Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            Else
                ' Offset 8 matches JZSJData(8), the source of RXishu.MainVolt(1).
                ComCmd.WriteJZData = 8 + ADDR_ADJUST_9000
            End If
        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End Try

    End Sub

    '校准--电压CA
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If (ComCmd.WriteJZData > 0) Then
            Exit Sub
        End If
        Try
            ReDim JZDataBuf(0)
            ' Same calculation, using slot 2.
            JZDataBuf(0) = NumericUpDown3.Value * RXishu.MainVolt(2) / (Math.Abs(RValue.MainVolt(2) - 1) + 1)
            If (JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300) Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            Else
                ' Offset 9 matches JZSJData(9), the source of RXishu.MainVolt(2).
                ComCmd.WriteJZData = 9 + ADDR_ADJUST_9000
            End If
        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End Try
    End Sub


    '校准--电压相
    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click
        If (ComCmd.WriteJZData > 0) Then
            Exit Sub
        End If
        Try
            ' Nine entries written from offset 1. Buffer slot n lines up with JZSJData(n + 1):
            ' phase factors in slots 0–2, generator phase slots 3–5, and line factors in slots
            ' 6–8.
            ReDim JZDataBuf(8)
            ' Phase factors use NumericUpDown16–18 with RValue/RXishu slots 3–5.
            JZDataBuf(0) = NumericUpDown16.Value * RXishu.MainVolt(3) / (Math.Abs(RValue.MainVolt(3) - 1) + 1)
            JZDataBuf(1) = NumericUpDown17.Value * RXishu.MainVolt(4) / (Math.Abs(RValue.MainVolt(4) - 1) + 1)
            JZDataBuf(2) = NumericUpDown18.Value * RXishu.MainVolt(5) / (Math.Abs(RValue.MainVolt(5) - 1) + 1)
            ' The three slots that line up with the generator phase factors are filled with &HFFFF
            ' rather than calculated values, and the range check below skips them.
            JZDataBuf(3) = &HFFFF
            JZDataBuf(4) = &HFFFF
            JZDataBuf(5) = &HFFFF
            ' The line factors are recalculated here as well, so this button needs valid
            ' references in NumericUpDown1–3 too.
            JZDataBuf(6) = NumericUpDown1.Value * RXishu.MainVolt(0) / (Math.Abs(RValue.MainVolt(0) - 1) + 1)
            JZDataBuf(7) = NumericUpDown2.Value * RXishu.MainVolt(1) / (Math.Abs(RValue.MainVolt(1) - 1) + 1)
            JZDataBuf(8) = NumericUpDown3.Value * RXishu.MainVolt(2) / (Math.Abs(RValue.MainVolt(2) - 1) + 1)
            ' All six calculated entries must be within 700..1300. If any one fails, the whole
            ' nine-entry block is rejected.
            If (JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300 Or _
                JZDataBuf(1) < 700 Or JZDataBuf(1) > 1300 Or _
                JZDataBuf(2) < 700 Or JZDataBuf(2) > 1300 Or _
                JZDataBuf(6) < 700 Or JZDataBuf(6) > 1300 Or _
                JZDataBuf(7) < 700 Or JZDataBuf(7) > 1300 Or _
                JZDataBuf(8) < 700 Or JZDataBuf(8) > 1300) Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            Else
                ' Offset 1 is the start of the block laid out above.
                ComCmd.WriteJZData = 1 + ADDR_ADJUST_9000
            End If
        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))

        End Try

    End Sub

    '电压相裁切
    Private Sub Button28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button28.Click
        If (ComCmd.WriteJZData > 0) Then
            Exit Sub
        End If

        ' There is no Try and no range check, because every value is a fixed constant.
        ReDim JZDataBuf(8)
        ' The six mains slots are set to 1000, in the same layout that Button20 uses. The
        ' generator phase slots are again &HFFFF.
        JZDataBuf(0) = 1000
        JZDataBuf(1) = 1000
        JZDataBuf(2) = 1000
        JZDataBuf(3) = &HFFFF
        JZDataBuf(4) = &HFFFF
        JZDataBuf(5) = &HFFFF
        JZDataBuf(6) = 1000
        JZDataBuf(7) = 1000
        JZDataBuf(8) = 1000
        ComCmd.WriteJZData = 1 + ADDR_ADJUST_9000
    End Sub

#End Region
#Region "校准--发电机 多字节写"
    '校准-发电机AB电压
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        If (ComCmd.WriteJZData > 0) Then
            Exit Sub
        End If
        Try
            ReDim JZDataBuf(0)
            ' Same formula as the mains buttons, using generator slot 0 and NumericUpDown6.
            JZDataBuf(0) = NumericUpDown6.Value * RXishu.GenVolt(0) / (Math.Abs(RValue.GenVolt(0) - 1) + 1)
            If (JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300) Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            Else
                ' Offset 10 matches JZSJData(10), the source of RXishu.GenVolt(0).
                ComCmd.WriteJZData = 10 + ADDR_ADJUST_9000
            End If
        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End Try
    End Sub

    '校准-发电机BC电压
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        If (ComCmd.WriteJZData > 0) Then
            Exit Sub
        End If
        Try
            ReDim JZDataBuf(0)
            ' Generator slot 1, with its reference taken from NumericUpDown5.
            JZDataBuf(0) = NumericUpDown5.Value * RXishu.GenVolt(1) / (Math.Abs(RValue.GenVolt(1) - 1) + 1)
            If (JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300) Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            Else
                ' Offset 11 matches JZSJData(11), the source of RXishu.GenVolt(1).
                ComCmd.WriteJZData = 11 + ADDR_ADJUST_9000
            End If
        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End Try
    End Sub

    '校准-发电机CA电压
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If (ComCmd.WriteJZData > 0) Then
            Exit Sub
        End If
        Try
            ReDim JZDataBuf(0)
            ' Generator slot 2, with its reference taken from NumericUpDown4.
            JZDataBuf(0) = NumericUpDown4.Value * RXishu.GenVolt(2) / (Math.Abs(RValue.GenVolt(2) - 1) + 1)
            If (JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300) Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            Else
                ' Offset 12 matches JZSJData(12), the source of RXishu.GenVolt(2).
                ComCmd.WriteJZData = 12 + ADDR_ADJUST_9000
            End If
        Catch ex As Exception
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End Try

    End Sub

#End Region

End Class
