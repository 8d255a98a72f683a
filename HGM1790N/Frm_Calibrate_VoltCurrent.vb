Imports NorleNix
Imports NorleNix.Common
''' <summary>
''' Calibration page for generator voltage, load current, three sensors and battery voltage. Timer1
''' copies live words (RealTimeData) and calibration words (JZSJData) into RValue and RXishu, then
''' colours each reading against its standard. Each Set button turns that pair into a new
''' calibration word in JZDataBuf and queues it by setting ComCmd.WriteJZData to an offset plus
''' Addr_Adjust_1084.
''' </summary>
Public Class Frm_Calibrate_VoltCurrent


    ''' <summary>
    ''' Latest live readings. Timer1 fills only index 0 of GenVolt, Current and DCVolt, and indexes
    ''' 0-2 of SensorD; the Set buttons read them back.
    ''' </summary>
    Private RValue As ReadValue
    ''' <summary>
    ''' Calibration words read at the same tick as RValue, so a Set click pairs a reading with the
    ''' coefficient that produced it.
    ''' </summary>
    Private RXishu As ReadXishu

    Structure ReadValue
        Dim MainVolt() As UShort
        Dim GenVolt() As UShort
        Dim Current() As UShort
        Dim DCVolt() As UShort
        Dim PFG() As UShort
        Dim SensorR() As UShort
        Dim SensorD() As UShort
    End Structure
    Structure ReadXishu
        Dim MainVolt() As UShort
        Dim GenVolt() As UShort
        Dim Current() As UShort
        Dim DCVolt() As UShort
        Dim PFG() As UShort
        Dim SensorR() As UShort
        Dim SensorD() As UShort
    End Structure


    Private TempCureType, OilCureType, LevelCureType As UShort
   
    ''' <summary>
    ''' Stops the monitor and calibration polling that Load started. Also stores the four tolerance
    ''' boxes so Load can restore them next time.
    ''' </summary>
    Private Sub Frm_Calibrate_VoltCurrent_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        NorleNix.Common.ComCmd.ReadMonitorData = False
        NorleNix.Common.ComCmd.ReadJZData = False

        My.Settings.GenVolts = NumericUpDown16.Value
        My.Settings.LoadVolts = NumericUpDown13.Value
        My.Settings.SensorVolts = NumericUpDown14.Value
        My.Settings.BatVolts = NumericUpDown17.Value
    End Sub
    ''' <summary>
    ''' Any language other than the two Chinese ones falls through to the English captions.
    ''' </summary>
    Sub Linguister()
        If Language = _Language.中文 Then
            GroupBox3.Text = "发电电压"
            Button6.Text = "设置"
            Button29.Text = "默认值"
            GroupBox4.Text = "负载"
            Button9.Text = "设置"
            Button30.Text = "默认值"
            GroupBox7.Text = "传感器值系数"
            Button26.Text = "设置"
            Button11.Text = "设置"
            Button10.Text = "设置"
            Button33.Text = "默认值"
            Button27.Text = "设置全部"

            Label48.Text = "温度"
            Label22.Text = "压力"
            Label20.Text = "液位"


            GroupBox6.Text = "电池电压系数"
            Button15.Text = "设置"
            Button32.Text = "默认值"
            Label30.Text = "电池电压"
        ElseIf Language = _Language.繁體中文 Then
            GroupBox3.Text = "發電電壓"
            Button6.Text = "設置"
            Button29.Text = "默認值"
            GroupBox4.Text = "負載"
            Button9.Text = "設置"
            Button30.Text = "默認值"
            GroupBox7.Text = "傳感器值係數"
            Button26.Text = "設置"
            Button11.Text = "設置"
            Button10.Text = "設置"
            Button33.Text = "默認值"
            Button27.Text = "設置全部"

            Label48.Text = "溫度"
            Label22.Text = "壓力"
            Label20.Text = "液位"


            GroupBox6.Text = "電池電壓係數"
            Button15.Text = "設置"
            Button32.Text = "默認值"
            Label30.Text = "電池電壓"
        Else
            GroupBox3.Text = "Gen Voltage"
            Button6.Text = "Set"
            Button29.Text = "Default"
            GroupBox4.Text = "Load Current"
            Button9.Text = "Set"
            Button30.Text = "Default"
            GroupBox7.Text = "Sensor Value"
            Button26.Text = "Set"
            Button11.Text = "Set"
            Button10.Text = "Set"
            Button33.Text = "Default"
            Button27.Text = "Set All"
            Label48.Text = "Temp"
            Label22.Text = "Pressure"
            Label20.Text = "Level"
            GroupBox6.Text = "Voltage"
            Button15.Text = "Set"
            Button32.Text = "Default"
            Label30.Text = "Bat Volt"
        End If
    End Sub

    ''' <summary>
    ''' Panel1 starts disabled, and only a tick without a communication error enables it, so no Set
    ''' button can act before readings arrive.
    ''' </summary>
    Private Sub Frm_Calibrate_VoltCurrent_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Linguister()
        Timer1.Enabled = True

        Panel1.Enabled = False

        ' The arrays must be sized before the first tick, because Timer1 writes into them by
        ' index.
        ReDim RValue.MainVolt(2)
        ReDim RValue.GenVolt(2)
        ReDim RValue.Current(2)
        ReDim RValue.DCVolt(1)
        ReDim RValue.PFG(5)
        ReDim RValue.SensorR(2)
        ReDim RValue.SensorD(2)

        ReDim RXishu.MainVolt(2)
        ReDim RXishu.GenVolt(2)
        ReDim RXishu.Current(2)
        ReDim RXishu.DCVolt(1)
        ReDim RXishu.PFG(5)
        ReDim RXishu.SensorR(2)
        ReDim RXishu.SensorD(2)


        ' These flags start the background reads that fill RealTimeData and JZSJData; FormClosed
        ' clears them.
        NorleNix.Common.ComCmd.ReadMonitorData = True
        NorleNix.Common.ComCmd.ReadJZData = True

        ReadModdataCount = 6
        Timer1.Enabled = True

        ' NumericUpDown.Value throws if a saved setting falls outside the control's
        ' Minimum-Maximum range.
        NumericUpDown16.Value = My.Settings.GenVolts
        NumericUpDown13.Value = My.Settings.LoadVolts
        NumericUpDown14.Value = My.Settings.SensorVolts
        NumericUpDown17.Value = My.Settings.BatVolts

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' On a link error the labels keep their last text and the buttons are locked until a good
        ' tick.
        If ComData_Err = True Then
            Panel1.Enabled = False
            Exit Sub
        End If

        Panel1.Enabled = True

        ''发电电压校准
        Label11.Text = RealTimeData(Analogname_1790N.Volt_Gen_BC)

        ' The raw generator word is compared with standard NumericUpDown6 using tolerance
        ' NumericUpDown16.
        DisplayText(Label11, NumericUpDown16.Value, NumericUpDown6.Value, RealTimeData(Analogname_1790N.Volt_Gen_BC))


        RValue.GenVolt(0) = RealTimeData(Analogname_1790N.Volt_Gen_BC)
        ' Word 3 is also the offset Button6 and Button29 write, so this is the coefficient those
        ' buttons replace.
        RXishu.GenVolt(0) = JZSJData(3)

        ''负载电流校准
        Label17.Text = Format((RealTimeData(Analogname_1790N.Current_Load_A) / 10), "0.0")
        ' The current word is in tenths, so 125 shows as 12.5 and is compared in amps with
        ' NumericUpDown9.
        DisplayText(Label17, NumericUpDown13.Value, NumericUpDown9.Value, Val(Label17.Text))
        RValue.Current(0) = RealTimeData(Analogname_1790N.Current_Load_A)
        ' Offset 6 matches Button9 and Button30.
        RXishu.Current(0) = JZSJData(6)


        ''传感器值校准
        RValue.SensorD(0) = RealTimeData(Analogname_1790N.Sensor1)
        RValue.SensorD(1) = RealTimeData(Analogname_1790N.Sensor2)
        RValue.SensorD(2) = RealTimeData(Analogname_1790N.Sensor3)

        ' The Adjustname_1790N values index JZSJData directly, just as Analogname_1790N indexes
        ' RealTimeData.
        RXishu.SensorD(0) = JZSJData(Adjustname_1790N.Sensor1D)
        RXishu.SensorD(1) = JZSJData(Adjustname_1790N.Sensor2D)
        RXishu.SensorD(2) = JZSJData(Adjustname_1790N.Sensor3D)

        ''传感器值
        If RValue.SensorD(0) = &H7FFF Then
            Label47.Text = "+ + +"
        ElseIf RValue.SensorD(0) = &HFFFF Then
            Label47.Text = "x x x"
        ElseIf RValue.SensorD(0) = &H8000 Then
            Label47.Text = "LLL"
        ElseIf RValue.SensorD(0) = &H8001 Then
            Label47.Text = "HHH"
        ElseIf RValue.SensorD(0) = &H8002 Then
            Label47.Text = "---"
        ElseIf RValue.SensorD(0) = &H8003 Then
            Label47.Text = "==="
        Else
            Label47.Text = Format((RValue.SensorD(0) / 10), "#0.0")
            ' All three sensors share tolerance NumericUpDown14. Each has its own standard:
            ' NumericUpDown20, 11 and 10.
            DisplayText(Label47, NumericUpDown14.Value, NumericUpDown20.Value, Val(Label47.Text))
        End If

        If RValue.SensorD(1) = &H7FFF Then
            Label21.Text = "+ + +"
        ElseIf RValue.SensorD(1) = &HFFFF Then
            Label21.Text = "x x x"
        ElseIf RValue.SensorD(1) = &H8000 Then
            Label21.Text = "LLL"
        ElseIf RValue.SensorD(1) = &H8001 Then
            Label21.Text = "HHH"
        ElseIf RValue.SensorD(1) = &H8002 Then
            Label21.Text = "---"
        ElseIf RValue.SensorD(1) = &H8003 Then
            Label21.Text = "==="
        Else
            Label21.Text = Format((RValue.SensorD(1) / 10), "#0.0")
            DisplayText(Label21, NumericUpDown14.Value, NumericUpDown11.Value, Val(Label21.Text))
        End If


        If RValue.SensorD(2) = &H7FFF Then
            Label19.Text = "+ + +"
        ElseIf RValue.SensorD(2) = &HFFFF Then
            Label19.Text = "x x x"
        ElseIf RValue.SensorD(2) = &H8000 Then
            Label19.Text = "LLL"
        ElseIf RValue.SensorD(2) = &H8001 Then
            Label19.Text = "HHH"
        ElseIf RValue.SensorD(2) = &H8002 Then
            Label19.Text = "---"
        ElseIf RValue.SensorD(2) = &H8003 Then
            Label19.Text = "==="
        Else
            Label19.Text = Format((RValue.SensorD(2) / 10), "#0.0")
            DisplayText(Label19, NumericUpDown14.Value, NumericUpDown10.Value, Val(Label19.Text))
        End If


        RValue.DCVolt(0) = RealTimeData(Analogname_1790N.BatVolt)
        RXishu.DCVolt(0) = JZSJData(Adjustname_1790N.DCVolt)


        ' The battery word is in tenths, so 245 shows as 24.5 V and is checked against
        ' NumericUpDown15 with tolerance NumericUpDown17.
        Label29.Text = Format((RValue.DCVolt(0)) / 10, "#0.0")
        DisplayText(Label29, NumericUpDown17.Value, NumericUpDown15.Value, Val(Label29.Text))

    End Sub

    ''' <summary>
    ''' Writes three words of 1000 starting at offset 0. It is refused while an earlier write is
    ''' still pending.
    ''' </summary>
    Private Sub Button28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Every handler uses this guard: a non-zero WriteJZData means a write has been queued and
        ' not yet finished, so a second click is ignored.
        If NorleNix.Common.ComCmd.WriteJZData > 0 Then Exit Sub

        ReDim JZDataBuf(2)

        JZDataBuf(0) = 1000
        JZDataBuf(1) = 1000
        JZDataBuf(2) = 1000


        ' The buffer is filled before WriteJZData is set, because the non-zero address is what
        ' marks the write as pending.
        NorleNix.Common.ComCmd.WriteJZData = 0 + Addr_Adjust_1084
        ErrorProvider1.Clear()

    End Sub


    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        If NorleNix.Common.ComCmd.WriteJZData > 0 Then Exit Sub

        ReDim JZDataBuf(0)


        Try
            ' New coefficient = standard × old coefficient ÷ reading. The denominator equals the
            ' reading for any reading of 1 or more, and becomes 2 for a zero reading, which avoids
            ' dividing by zero. Example: standard 230, coefficient 1000, reading 220 gives
            ' 230000/220 = 1045.45, which CLng rounds to 1045.
            JZDataBuf(0) = CLng(NumericUpDown6.Value * CInt(RXishu.GenVolt(0)) / (Math.Abs(RValue.GenVolt(0) - 1) + 1))


            ' Results outside 600-1300 are refused with a message and nothing is written. Errors
            ' in the arithmetic exit silently.
            If (JZDataBuf(0) < 600) Or (JZDataBuf(0) > 1300) Then
                MsgBox(Common_1790N.Info(ParaSet_1790N.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_1790N.Info(ParaSet_1790N.info_Text.提示))
                Exit Sub
            End If
        Catch ex As Exception
            Exit Sub
        End Try

        NorleNix.Common.ComCmd.WriteJZData = 3 + Addr_Adjust_1084
        ErrorProvider1.SetError(NumericUpDown6, "")


    End Sub

    Private Sub Button29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button29.Click
        If NorleNix.Common.ComCmd.WriteJZData > 0 Then Exit Sub

        ReDim JZDataBuf(0)

        ' Restores the default coefficient 1000 at offset 3, the same word Button6 writes.
        JZDataBuf(0) = 1000

        NorleNix.Common.ComCmd.WriteJZData = 3 + Addr_Adjust_1084
        ErrorProvider1.Clear()

    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        If NorleNix.Common.ComCmd.WriteJZData > 0 Then Exit Sub

        ReDim JZDataBuf(0)

        Try
            ' The standard is in amps and the reading is in tenths, so the standard is scaled by
            ' 10. Example: 50.0 A with coefficient 1000 and reading 480 gives 500000/480 =
            ' 1041.67, which rounds to 1042.
            JZDataBuf(0) = CLng(NumericUpDown9.Value * 10 * CInt(RXishu.Current(0)) / (Math.Abs(RValue.Current(0) - 1) + 1))

            If (JZDataBuf(0) < 600) Or (JZDataBuf(0) > 1300) Then
                MsgBox(Common_1790N.Info(ParaSet_1790N.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_1790N.Info(ParaSet_1790N.info_Text.提示))
                Exit Sub
            End If
        Catch ex As Exception
            Exit Sub
        End Try


        NorleNix.Common.ComCmd.WriteJZData = 6 + Addr_Adjust_1084
        ErrorProvider1.SetError(NumericUpDown9, "")


    End Sub


    Private Sub Button30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button30.Click
        If NorleNix.Common.ComCmd.WriteJZData > 0 Then Exit Sub

        ReDim JZDataBuf(0)

        ' Default 1000 for the current coefficient at offset 6.
        JZDataBuf(0) = 1000

        NorleNix.Common.ComCmd.WriteJZData = 6 + Addr_Adjust_1084
        ErrorProvider1.Clear()
    End Sub

    Private Sub Button26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button26.Click
        If NorleNix.Common.ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(0)

        Try
            ' Sensor calibration is an offset, not a ratio: new offset = standard×10 − reading +
            ' old offset, in signed 16-bit terms. Example: standard 30.0 → 300, reading 312, old
            ' offset 5 gives −7. A negative standard makes CUShort throw, and the click then exits
            ' silently.
            JZDataBuf(0) = Cuint16(Cint16(CUShort(NumericUpDown20.Value * 10)) - Cint16(RValue.SensorD(0)) + Cint16(RXishu.SensorD(0)))

            ' The stored word is read back as signed, so the ±200 limit applies to the offset
            ' itself.
            If (Cint16(JZDataBuf(0)) > 200) Or (Cint16(JZDataBuf(0)) < -200) Then
                MsgBox(Common_1790N.Info(ParaSet_1790N.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_1790N.Info(ParaSet_1790N.info_Text.提示))
                Exit Sub
            End If
        Catch ex As Exception
            Exit Sub
        End Try


        ' Temperature offset at 9. Oil and level use 10 and 11, so the three are adjacent words.
        NorleNix.Common.ComCmd.WriteJZData = 9 + Addr_Adjust_1084
        ErrorProvider1.SetError(NumericUpDown20, "")
    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        If NorleNix.Common.ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(0)

        Try
            ' Same offset formula for the second sensor, with standard NumericUpDown11.
            JZDataBuf(0) = Cuint16(Cint16(CUShort(NumericUpDown11.Value * 10)) - Cint16(RValue.SensorD(1)) + Cint16(RXishu.SensorD(1)))

            If (Cint16(JZDataBuf(0)) > 200) Or (Cint16(JZDataBuf(0)) < -200) Then
                MsgBox(Common_1790N.Info(ParaSet_1790N.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_1790N.Info(ParaSet_1790N.info_Text.提示))
                Exit Sub
            End If
        Catch ex As Exception
            Exit Sub
        End Try


        NorleNix.Common.ComCmd.WriteJZData = 10 + Addr_Adjust_1084
        ErrorProvider1.SetError(NumericUpDown11, "")
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        If NorleNix.Common.ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(0)

        Try
            ' Same offset formula for the third sensor, with standard NumericUpDown10.
            JZDataBuf(0) = Cuint16(Cint16(CUShort(NumericUpDown10.Value * 10)) - Cint16(RValue.SensorD(2)) + Cint16(RXishu.SensorD(2)))

            If (Cint16(JZDataBuf(0)) > 200) Or (Cint16(JZDataBuf(0)) < -200) Then
                MsgBox(Common_1790N.Info(ParaSet_1790N.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_1790N.Info(ParaSet_1790N.info_Text.提示))
                Exit Sub
            End If
        Catch ex As Exception
            Exit Sub
        End Try

        NorleNix.Common.ComCmd.WriteJZData = 11 + Addr_Adjust_1084
        ErrorProvider1.SetError(NumericUpDown10, "")
    End Sub

    Private Sub Button33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button33.Click
        If NorleNix.Common.ComCmd.WriteJZData > 0 Then Exit Sub
        ' Three zeros written from offset 9 clear all three sensor offsets in one write.
        ReDim JZDataBuf(2)

        JZDataBuf(0) = 0
        JZDataBuf(1) = 0
        JZDataBuf(2) = 0

        NorleNix.Common.ComCmd.WriteJZData = 9 + Addr_Adjust_1084
        ErrorProvider1.Clear()
    End Sub

    Private Sub Button27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button27.Click
        If NorleNix.Common.ComCmd.WriteJZData > 0 Then Exit Sub
        ' Writes all three sensor offsets as one block from offset 9. There is no Try and no
        ' message box: an offset beyond ±200 is replaced by &HFFFF and flagged at its control,
        ' while the others still go into the same write.
        ReDim JZDataBuf(2)

        JZDataBuf(0) = Cuint16(Cint16(CUShort(NumericUpDown20.Value * 10)) - Cint16(RValue.SensorD(0)) + Cint16(RXishu.SensorD(0)))

        If (Cint16(JZDataBuf(0)) > 200) Or (Cint16(JZDataBuf(0)) < -200) Then
            JZDataBuf(0) = &HFFFF
            ErrorProvider1.SetIconAlignment(NumericUpDown20, System.Windows.Forms.ErrorIconAlignment.MiddleLeft) '图标的位置
            ErrorProvider1.SetError(NumericUpDown20, Common_1790N.Info(ParaSet_1790N.info_Text.误差太大_不能写入))
        End If


        JZDataBuf(1) = Cuint16(Cint16(CUShort(NumericUpDown11.Value * 10)) - Cint16(RValue.SensorD(1)) + Cint16(RXishu.SensorD(1)))
        If (Cint16(JZDataBuf(1)) > 200) Or (Cint16(JZDataBuf(1)) < -200) Then
            JZDataBuf(1) = &HFFFF

            ErrorProvider1.SetIconAlignment(NumericUpDown11, System.Windows.Forms.ErrorIconAlignment.MiddleLeft) '图标的位置
            ErrorProvider1.SetError(NumericUpDown11, Common_1790N.Info(ParaSet_1790N.info_Text.误差太大_不能写入))
        End If


        JZDataBuf(2) = Cuint16(Cint16(CUShort(NumericUpDown10.Value * 10)) - Cint16(RValue.SensorD(2)) + Cint16(RXishu.SensorD(2)))
        If (Cint16(JZDataBuf(2)) > 200) Or (Cint16(JZDataBuf(2)) < -200) Then
            JZDataBuf(2) = &HFFFF
            ErrorProvider1.SetIconAlignment(NumericUpDown10, System.Windows.Forms.ErrorIconAlignment.MiddleLeft) '图标的位置
            ErrorProvider1.SetError(NumericUpDown10, Common_1790N.Info(ParaSet_1790N.info_Text.误差太大_不能写入))
        End If

        NorleNix.Common.ComCmd.WriteJZData = 9 + Addr_Adjust_1084
    End Sub

    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        If NorleNix.Common.ComCmd.WriteJZData > 0 Then Exit Sub

        ReDim JZDataBuf(0)


        Try
            ' Battery uses the same ratio as the current, with the standard in volts scaled by 10.
            ' Example: 24.0 V with coefficient 1000 and reading 235 gives 240000/235 = 1021.
            JZDataBuf(0) = CLng(NumericUpDown15.Value * 10 * CInt(RXishu.DCVolt(0)) / (Math.Abs(RValue.DCVolt(0) - 1) + 1))

            ' The lower limit here is 700, while the voltage and current ratios allow 600.
            If (JZDataBuf(0) < 700) Or (JZDataBuf(0) > 1300) Then
                MsgBox(Common_1790N.Info(ParaSet_1790N.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_1790N.Info(ParaSet_1790N.info_Text.提示))
                Exit Sub
            End If
        Catch ex As Exception
            Exit Sub
        End Try

        NorleNix.Common.ComCmd.WriteJZData = 12 + Addr_Adjust_1084
        ErrorProvider1.SetError(NumericUpDown15, "")
    End Sub

    Private Sub Button32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button32.Click
        If NorleNix.Common.ComCmd.WriteJZData > 0 Then Exit Sub

        ReDim JZDataBuf(0)
        JZDataBuf(0) = 1000

        ' Default 1000 for the battery coefficient at offset 12.
        NorleNix.Common.ComCmd.WriteJZData = 12 + Addr_Adjust_1084
        ErrorProvider1.Clear()
    End Sub

    ''' <summary>
    ''' Sets the temperature standard to 300. Oil and level below do the same for their own boxes.
    ''' </summary>
    Private Sub SetTempInitValue()
        NumericUpDown20.Value = 300
    End Sub
    Private Sub SetOilInitValue()
        NumericUpDown11.Value = 300
    End Sub
    Private Sub SetLevelInitValue()
        NumericUpDown10.Value = 300
    End Sub

    ''' <summary>
    ''' Red when the reading differs from the standard by more than Range, purple otherwise. A
    ''' difference exactly equal to Range counts as within: reading 232, standard 230 and Range 2
    ''' give purple.
    ''' </summary>
    Private Sub DisplayText(ByRef txt As Label, ByVal Range As Double, ByVal BZvalue As Double, ByVal XSvalue As Double)

        If Math.Abs(XSvalue - BZvalue) > Range Then
            txt.ForeColor = Color.Red
        Else
            txt.ForeColor = Color.Purple
        End If

    End Sub

    Private Sub NumericUpDown17_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown17.ValueChanged

    End Sub
End Class
