' Refreshes the PV status form on each timer tick from the shared word array RealTimeData and byte
' array RealTimeByteData. If ComData_Err is set, every field is reset to a placeholder, the print
' button is disabled and the handler returns early. Otherwise it fills sensor rows through
' SetSensorInfo, state texts through GetLanString, 32-bit totals built from register pairs, a hex
' barcode kept in BarCode, input and output names through GetInputStr and GetOutputStr, and lamp
' images through SetInputPic and SetOutputPic. Last, the five alarm lists are emptied, refilled by
' GetAlarmStr and shown by DisplayAlarm.
Imports System.Windows.Forms
Imports System.Drawing
Imports NorleNix

Partial Public Class Frm_PVStatus
    Inherits System.Windows.Forms.Form

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick


        ' While communication has failed, no register is read. Name labels fall back to the
        ' sensor, InputStr and OutputStr entries, values show "- - -", lamps are reset, and the
        ' Exit Sub at the end skips the whole live update below.
        If ComData_Err = True Then
            Label47.Text = sensor(0)
            Label45.Text = sensor(1)
            Label74.Text = sensor(2)
            Label1.Text = sensor(3)
            Label2.Text = sensor(4)
            Label44.Text = "- - -"
            Label40.Text = "- - -"
            Label75.Text = "- - -"
            Label3.Text = "- - -"
            Label4.Text = "- - -"
            Label90.Text = "- - -"
            Label132.Text = "- - -"
            Label133.Visible = False

            Label9.Text = "- - -"
            Label31.Visible = False
            Label134.Text = "- - -"
            Label135.Visible = False
            Label138.Text = "- - -"
            Label139.Visible = False

            Label49.Text = "- - -"


            Label52.Text = "- - -"

            Label58.Text = "- - -"


            Label57.Text = "- - -"

            ' The barcode text is cleared and Btn_print is disabled so nothing can be printed
            ' while data is invalid. Both are set again only on the live path, after BarCode is
            ' assigned.
            TextBox1.Text = ""

            PictureBox6.Visible = False

            Btn_print.Enabled = False


            Label56.Text = InputStr(0)
            Label66.Text = InputStr(1)
            Label55.Text = InputStr(2)
            Label54.Text = InputStr(3)
            Label53.Text = InputStr(4)
            Label11.Text = InputStr(5)
            Label37.Text = InputStr(6)
            PictureBox1.Image = My.Resources.开关_断
            PictureBox2.Image = My.Resources.开关_断
            PictureBox3.Image = My.Resources.开关_断
            PictureBox4.Image = My.Resources.开关_断
            PictureBox5.Image = My.Resources.开关_断
            PictureBox41.Image = My.Resources.开关_断
            PictureBox42.Image = My.Resources.开关_断

            PictureBox30.Image = My.Resources.Green_Ulight
            PictureBox31.Image = My.Resources.Green_Ulight
            PictureBox45.Image = My.Resources.Green_Ulight
            PictureBox7.Image = My.Resources.Green_Ulight
            PictureBox19.Image = My.Resources.Green_Ulight
            PictureBox48.Image = My.Resources.Green_Ulight
            PictureBox49.Image = My.Resources.Green_Ulight
            PictureBox50.Image = My.Resources.Green_Ulight
            PictureBox51.Image = My.Resources.Green_Ulight

            Label118.Text = "XX-XX-XX"
            Label120.Text = "XX:XX:XX"
            Label15.Text = "- - -"
            Label20.Text = "- - -"
            Label24.Text = "- - -"

            Label42.Text = OutputStr(0)
            Label21.Text = OutputStr(1)
            Label22.Text = OutputStr(2)
            Label23.Text = OutputStr(3)
            Label38.Text = OutputStr(4)
            Label39.Text = OutputStr(5)
            Label67.Text = OutputStr(6)
            Label68.Text = OutputStr(7)

            PictureBox14.Image = My.Resources.Green_Ulight
            PictureBox15.Image = My.Resources.Green_Ulight
            PictureBox16.Image = My.Resources.Green_Ulight
            PictureBox17.Image = My.Resources.Green_Ulight
            PictureBox43.Image = My.Resources.Green_Ulight
            PictureBox44.Image = My.Resources.Green_Ulight
            PictureBox8.Image = My.Resources.Green_Ulight
            PictureBox9.Image = My.Resources.Green_Ulight

            Button1.Visible = False
            Button2.Visible = False
            Button3.Visible = False
            Button4.Visible = False
            Button5.Visible = False
            Button6.Visible = False
            Button7.Visible = False
            Button8.Visible = False
            Button9.Visible = False
            Button10.Visible = False
            Button11.Visible = False
            Button12.Visible = False
            Button13.Visible = False
            Button14.Visible = False
            Button17.Visible = False
            Button18.Visible = False

            Label30.Text = "- - -"
            Label61.Text = "- - -"
            Label60.Text = "- - -"

            Label26.Text = "- - -"
            Label25.Text = "- - -"
            Label19.Text = "- - -"
            Label96.Text = "- - -"
            Label97.Text = "- - -"
            Label99.Text = "- - -"
            Label91.Text = "- - -"
            Label92.Text = "- - -"

            Label43.Visible = False
            ListBox1.Visible = False

            Label29.Visible = False
            ListBox2.Visible = False

            Label27.Visible = False
            ListBox3.Visible = False

            Label46.Visible = False
            ListBox4.Visible = False

            Label28.Visible = False
            ListBox5.Visible = False

            Label17.Visible = False
            ListBox6.Visible = False

            Label18.Visible = False
            ListBox7.Visible = False

            Exit Sub
        End If

        ' Each sensor row passes its kind entry, its curve-type entry and its own register. The
        ' registers step by two, from 115 to 123.
        SetSensorInfo(Config_Sensor.AIN_VDO1, Config_Sensor.AIN_VDO1_TYPE, RealTimeData(115), Label47, Label44, ModValue_Strings.传感器1字符串)
        SetSensorInfo(Config_Sensor.AIN_VDO2, Config_Sensor.AIN_VDO2_TYPE, RealTimeData(117), Label45, Label40, ModValue_Strings.传感器2字符串)
        SetSensorInfo(Config_Sensor.AIN_VDO3, Config_Sensor.AIN_VDO3_TYPE, RealTimeData(119), Label74, Label75, ModValue_Strings.传感器3字符串)
        SetSensorInfo(Config_Sensor.AIN_VDO4, Config_Sensor.AIN_VDO4_TYPE, RealTimeData(121), Label1, Label3, ModValue_Strings.传感器4字符串)
        SetSensorInfo(Config_Sensor.AIN_VDO5, Config_Sensor.AIN_VDO5_TYPE, RealTimeData(123), Label2, Label4, ModValue_Strings.传感器5字符串)
        Label90.Text = GetMonitorValue(RealTimeData(108), 1, True) + "V"
        Label132.Text = GetLanString(RealTimeData(128), PVState_C, PVState_TW, PVState_E)

        ' A zero counter hides the seconds label. Any other value is shown with an "s" suffix, so
        ' 30 becomes "30s". The same pattern repeats for the bus, remote and ATS states below.
        If RealTimeData(129) = 0 Then
            Label133.Visible = False
        Else
            Label133.Text = RealTimeData(129) & "s"
            Label133.Visible = True
        End If

        Label9.Text = GetLanString(RealTimeData(134), BusState_C, BusState_TW, BusState_E)
        If RealTimeData(135) = 0 Then
            Label31.Visible = False
        Else
            Label31.Text = RealTimeData(135) & "s"
            Label31.Visible = True
        End If

        Label134.Text = GetLanString(RealTimeData(130), RemoteState_C, RemoteState_TW, RemoteState_E)
        If RealTimeData(131) = 0 Then
            Label135.Visible = False
        Else
            Label135.Text = RealTimeData(131) & "s"
            Label135.Visible = True
        End If

        Label138.Text = GetLanString(RealTimeData(132), ATSState_C, ATSState_TW, ATSState_E)
        If RealTimeData(133) = 0 Then
            Label139.Visible = False
        Else
            Label139.Text = RealTimeData(133) & "s"
            Label139.Visible = True
        End If

        ' The three registers are joined with colons and no zero padding, so 12, 5 and 7 show as
        ' "12:5:7".
        Label49.Text = RealTimeData(96) & ":" & RealTimeData(97) & ":" & RealTimeData(98)
        ' Each total passes the higher-index register of the pair first to CU16toInt32, then
        ' divides by 10 and keeps one decimal. A combined value of 12345 shows as "1234.5kWh".
        Label52.Text = Format(CU16toInt32(RealTimeData(101), RealTimeData(100), False) / 10, "0.0") & "kWh"
        Label58.Text = Format(CU16toInt32(RealTimeData(103), RealTimeData(102), False) / 10, "0.0") & "kW"  '有功功率
        Label57.Text = Format(CU16toInt32(RealTimeData(105), RealTimeData(104), False) / 10, "0.0") & "kW"  '视在功率

        Dim u1, u2, u3 As String
        ' Each part converts two registers to hex, pads each to four digits with Right("0000" &
        ' ...), and puts the higher index first. For example, 0x1A and 0xBEEF give "001ABEEF". A
        ' 16-bit value never has more than four hex digits, so Right never cuts real digits, and
        ' the three parts always total 24 characters.
        u1 = Microsoft.VisualBasic.Right("0000" & (Hex(RealTimeData(185))), 4) & Microsoft.VisualBasic.Right("0000" & (Hex(RealTimeData(184))), 4)
        u2 = Microsoft.VisualBasic.Right("0000" & (Hex(RealTimeData(187))), 4) & Microsoft.VisualBasic.Right("0000" & (Hex(RealTimeData(186))), 4)
        u3 = Microsoft.VisualBasic.Right("0000" & (Hex(RealTimeData(189))), 4) & Microsoft.VisualBasic.Right("0000" & (Hex(RealTimeData(188))), 4)
        TextBox1.Text = u1 & u2 & u3
        ' BarCode is copied from the text box before Btn_print is enabled, so the print button
        ' only becomes available once a barcode has been set.
        BarCode = TextBox1.Text

        Btn_print.Enabled = True

        ' The config index advances by five per input (0, 5, ... 30), while the displayed number
        ' advances by one.
        Label56.Text = GetInputStr(1, 0, ModValue_Strings.输入口1显示字符串)
        Label66.Text = GetInputStr(2, 5, ModValue_Strings.输入口2显示字符串)
        Label55.Text = GetInputStr(3, 10, ModValue_Strings.输入口3显示字符串)
        Label54.Text = GetInputStr(4, 15, ModValue_Strings.输入口4显示字符串)
        Label53.Text = GetInputStr(5, 20, ModValue_Strings.输入口5显示字符串)
        Label11.Text = GetInputStr(6, 25, ModValue_Strings.输入口6显示字符串)
        Label37.Text = GetInputStr(7, 30, ModValue_Strings.输入口7显示字符串)

        ' All seven input lamps read bits 1 to 7 of the same byte, RealTimeByteData(52).
        SetInputPic(RealTimeByteData(52), 1, PictureBox1)
        SetInputPic(RealTimeByteData(52), 2, PictureBox2)
        SetInputPic(RealTimeByteData(52), 3, PictureBox3)
        SetInputPic(RealTimeByteData(52), 4, PictureBox4)
        SetInputPic(RealTimeByteData(52), 5, PictureBox5)
        SetInputPic(RealTimeByteData(52), 6, PictureBox41)
        SetInputPic(RealTimeByteData(52), 7, PictureBox42)


        ' These lamps mix bits from bytes 0, 54 and 55. Byte 0 is asked for bit numbers as high as
        ' 11, so SetOutputPic receives bit positions above 7 here.
        SetOutputPic(RealTimeByteData(0), 11, PictureBox30)
        SetOutputPic(RealTimeByteData(0), 10, PictureBox31)
        SetOutputPic(RealTimeByteData(0), 9, PictureBox45)
        SetOutputPic(RealTimeByteData(54), 0, PictureBox7)
        SetOutputPic(RealTimeByteData(55), 7, PictureBox19)
        SetOutputPic(RealTimeByteData(54), 2, PictureBox48)
        SetOutputPic(RealTimeByteData(54), 3, PictureBox49)
        SetOutputPic(RealTimeByteData(0), 0, PictureBox50)
        SetOutputPic(RealTimeByteData(54), 5, PictureBox51)


        ' Each part keeps only the last two characters of the value's text, then Val and "00" pad
        ' it. Values 2024, 3, 9 and 6 give "2024-03-09(6)". Register 178 is appended unformatted
        ' inside the brackets.
        Label118.Text = "20" & Format(Val(Microsoft.VisualBasic.Right((RealTimeData(175)), 2)), "00") & "-" & Format(Val(Microsoft.VisualBasic.Right((RealTimeData(176)), 2)), "00") & "-" & Format(Val(Microsoft.VisualBasic.Right((RealTimeData(177)), 2)), "00") & "(" & RealTimeData(178) & ")"
        ' Format with "00" pads each field, so 7, 5 and 3 show as "07:05:03".
        Label120.Text = Format(RealTimeData(179), "00") & ":" & Format(RealTimeData(180), "00") & ":" & Format(RealTimeData(181), "00")  '时间
        Label15.Text = "V " & Format(RealTimeData(168) / 10, "0.0")  '直流电压
        Label20.Text = "V " & Format(RealTimeData(169) / 10, "0.0")  '母线电压

        ' Unlike the date above, this date is not trimmed with Right. A value of 100 or more would
        ' print all its digits after the "20" prefix.
        Label24.Text = "20" & (Format((RealTimeData(170)), "00")) & "-" & Format((RealTimeData(171)), "00") & "-" & Format(RealTimeData(172), "00") '日期

        ' Every call passes an empty string, so each output name always comes from the language
        ' table. The config indices are the odd numbers 1 to 15.
        Label42.Text = GetOutputStr(1, 1, "")
        Label21.Text = GetOutputStr(2, 3, "")
        Label22.Text = GetOutputStr(3, 5, "")
        Label23.Text = GetOutputStr(4, 7, "")
        Label38.Text = GetOutputStr(5, 9, "")
        Label39.Text = GetOutputStr(6, 11, "")
        Label67.Text = GetOutputStr(7, 13, "")
        Label68.Text = GetOutputStr(8, 15, "")

        SetOutputPic(RealTimeByteData(53), 0, PictureBox14)
        SetOutputPic(RealTimeByteData(53), 1, PictureBox15)
        SetOutputPic(RealTimeByteData(53), 2, PictureBox16)
        SetOutputPic(RealTimeByteData(53), 3, PictureBox17)
        SetOutputPic(RealTimeByteData(53), 4, PictureBox43)
        SetOutputPic(RealTimeByteData(53), 5, PictureBox44)
        SetOutputPic(RealTimeByteData(53), 6, PictureBox8)
        SetOutputPic(RealTimeByteData(53), 7, PictureBox9)

        ' The start-count registers are joined with colons, unpadded, in the same way as the
        ' registers at 96 to 98.
        Label30.Text = RealTimeData(150) & ":" & RealTimeData(151) & ":" & RealTimeData(152)   '发电启动次数
        Label61.Text = RealTimeData(153)  '发电运行次数
        Label60.Text = Format(CU16toInt32(RealTimeData(155), RealTimeData(154), False) / 10, "0.0") & "kWh"  '发电运行时间

        Label26.Text = RealTimeData(156) & ":" & RealTimeData(157) & ":" & RealTimeData(158)  '市电上电次数
        Label25.Text = RealTimeData(159)  '市电工作次数
        Label19.Text = Format(CU16toInt32(RealTimeData(161), RealTimeData(160), False) / 10, "0.0") & "kWh" '市电运行时间

        ' These three values pair registers higher index first and scale by 10, like the energy
        ' totals, but no unit is appended.
        Label96.Text = Format(CU16toInt32(RealTimeData(143), RealTimeData(142), False) / 10, "0.0")  '直流母线正绝缘电阻
        Label97.Text = Format(CU16toInt32(RealTimeData(145), RealTimeData(144), False) / 10, "0.0")  '直流母线负绝缘电阻
        Label99.Text = Format(CU16toInt32(RealTimeData(147), RealTimeData(146), False) / 10, "0.0")  '交流母线绝缘电阻

        ' The first field has no padding and the other two are padded to two digits. Values 5, 3
        ' and 9 give "5:03:09".
        Label91.Text = Format(RealTimeData(138), "######0:") & Format(RealTimeData(139), "00:") & Format(RealTimeData(140), "00") '电池预热剩余时间
        Label92.Text = RealTimeData(141)  '电池预热SOC值



        '停机，警告，跳闸停机，跳闸，指示
        ListShutdown.Clear()
        ' All lists are emptied first, so alarms from the previous tick do not remain when
        ' GetAlarmStr refills them.
        ListWarning.Clear()
        ListTripAndStop.Clear()
        ListTrip.Clear()
        ListIndication.Clear()

        ' Each category reads its own ten-wide index range: 2–11, 12–21, 22–31, 32–41 and 42–51.
        GetAlarmStr(ListShutdown, 2, 11)
        GetAlarmStr(ListTripAndStop, 12, 21)
        GetAlarmStr(ListTrip, 22, 31)
        GetAlarmStr(ListWarning, 32, 41)
        GetAlarmStr(ListIndication, 42, 51)
        ' Each list is shown with its own header label, list box, category label and colour.
        DisplayAlarm(ListShutdown, Label43, ListBox1, LabelShutdown, Color.Red)
        DisplayAlarm(ListTripAndStop, Label29, ListBox2, LabelTripAndStop, Color.Purple)
        DisplayAlarm(ListTrip, Label27, ListBox3, LabelTrip, Color.Olive)
        DisplayAlarm(ListWarning, Label46, ListBox4, LabelWarning, Color.Yellow)
        DisplayAlarm(ListIndication, Label18, ListBox7, LabelIndication, Color.LimeGreen)
    End Sub


    '设置传感器选项
    Private Sub SetSensorInfo(ByVal SensorType As Config_Sensor, ByVal CureType As Config_Sensor, ByVal SensorValue As UInt16, ByRef lblStr As System.Windows.Forms.Label, ByRef lblValue As System.Windows.Forms.Label, ByVal displayStr As String)
        ' A zero curve-type entry means the sensor is unused, and that check takes priority over
        ' the kind. Otherwise the kind value selects the display: 0 shows a placeholder and 1 to 5
        ' format the reading through the matching helper. Any other kind value changes neither
        ' label's Enabled state nor its text, so the previous tick's value stays on screen.
        If BigConfig_Sensor.ConfigList(CureType).ModValue = 0 Then    '不使用
            lblStr.Enabled = False
            lblValue.Text = "- - -"
            lblValue.Enabled = False
        ElseIf (BigConfig_Sensor.ConfigList(SensorType).ModValue = 0) Then   '开关量
            lblStr.Enabled = True
            lblValue.Text = "- - -"
            lblValue.Enabled = False
        ElseIf (BigConfig_Sensor.ConfigList(SensorType).ModValue = 1) Then   '温度
            lblStr.Enabled = True
            lblValue.Enabled = True
            lblValue.Text = GetTempValue(SensorValue, 0)
        ElseIf (BigConfig_Sensor.ConfigList(SensorType).ModValue = 2) Then   '压力
            lblStr.Enabled = True
            lblValue.Enabled = True
            lblValue.Text = GetPressValue(SensorValue, 0, False)
        ElseIf (BigConfig_Sensor.ConfigList(SensorType).ModValue = 3) Then  ' 液位
            lblStr.Enabled = True
            lblValue.Enabled = True
            lblValue.Text = GetLevelValue(SensorValue)
        ElseIf (BigConfig_Sensor.ConfigList(SensorType).ModValue = 4) Then  ' 百分比
            lblStr.Enabled = True
            lblValue.Enabled = True
            lblValue.Text = GetMonitorValue(SensorValue, 1, False) + "%"
        ElseIf (BigConfig_Sensor.ConfigList(SensorType).ModValue = 5) Then  ' 电阻
            lblStr.Enabled = True
            lblValue.Enabled = True
            lblValue.Text = GetMonitorValue(SensorValue, 1, False) + "°"
        End If

        ' An empty display string keeps whatever name the label already shows.
        If displayStr <> "" Then
            lblStr.Text = displayStr
        End If
    End Sub

    ''' <summary>
    ''' A custom name is used only when the input's config value is 0 and the name is not empty. In
    ''' every other case the language-table entry for that config value is used, with its first
    ''' three characters dropped by Mid. A 10-character entry therefore yields its last 7. Index 3
    ''' with the name "Start" returns "03 Start". Inside this function, the parameter InputStr hides
    ''' any member with the same name.
    ''' </summary>
    Private Function GetInputStr(ByVal Index As Integer, ByVal SetIndex As UInt16, ByVal InputStr As String) As String
        Dim tempStr As String = ""
        If BigConfig_Input.ConfigList(SetIndex).ModValue = 0 Then
            tempStr = InputStr
        End If

        If tempStr = "" Or Len(tempStr) = 0 Then
            tempStr = GetLanString(BigConfig_Input.ConfigList(SetIndex).ModValue, Input_C, Input_TW, Input_E)
            ' The entry needs at least three characters, because a shorter one gives Mid a
            ' negative length, which it rejects.
            tempStr = Mid(tempStr, 4, Len(tempStr) - 3)
        End If
        Return Format(Index, "00") & " " & tempStr
    End Function

    ''' <summary>
    ''' Unlike GetInputStr, a non-empty name passed in is used regardless of the config value. The
    ''' table fallback drops four leading characters instead of three, so the entry needs at least
    ''' four.
    ''' </summary>
    Private Function GetOutputStr(ByVal Index As Integer, ByVal SetIndex As UInt16, Optional ByVal OutputStr As String = "") As String
        Dim tempStr As String = ""

        tempStr = OutputStr


        If tempStr = "" Or Len(tempStr) = 0 Then
            tempStr = GetLanString(BigConfig_Output.ConfigList(SetIndex).ModValue, Output_C, Output_TW, Output_E)
            tempStr = Mid(tempStr, 5, Len(tempStr) - 4)

        End If
        Return Format(Index, "00") & " " & tempStr
    End Function
    ''' <summary>
    ''' An empty name stays empty, so no join text is ever appended on its own. Otherwise the join
    ''' text chosen by index for the current language follows the name.
    ''' </summary>
    Private Function GetUserDefineStr(ByVal index As Byte, ByVal tempStr As String) As String
        If tempStr = "" Then
            Return ""
        Else
            Return tempStr & GetLanString(index, JoinStr_C, JoinStr_TW, JoinStr_E)
        End If
    End Function


End Class
