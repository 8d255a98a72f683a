' Refreshes the generator status form on every Timer1 tick from the shared RealTimeData word
' array, the RealTimeByteData bit bytes and the BigConfig_* parameter tables. When ComData_Err is
' set, the handler fills every readout with placeholders, shows the off images, hides the output
' buttons and alarm lists, and returns early. Otherwise it fills the engine, mains and state
' readouts, the controller clock and version fields, the input and output names and lamp images,
' the output button pairs and the maintenance timers. It then rebuilds the five alarm lists. The
' custom input names it writes into the ShutDown_user, Trip_user, Alarm0_user, Brake_user and
' Reminder_user arrays are read back by GetAlarmStr2 later in the same tick.
Imports System.Drawing.Drawing2D
Imports NorleNix
Imports NorleNix.SharedFun
Imports NorleNix.Common
Imports HGM9800N.Define_9800N
Imports HGM9800N.ParaSet_9800N

Partial Public Class Frm_GenStatus
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' 定时器
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' templist is reused as scratch text for every composed value; i, j, k, l and m are the
        ' loop counters for the five alarm list comparisons near the end.
        Dim templist As String
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim l As Integer
        Dim m As Integer
        ' With a communication error none of the live arrays are read, so every field below gets a
        ' fixed placeholder instead of stale values.
        If ComData_Err Then
            ' The two configurable sensor captions fall back to the built-in Sensor names here,
            ' because the custom names come from BigConfig_2000, which is only read on the normal
            ' path.
            Label47.Text = Sensor(0)
            Label45.Text = Sensor(1)


            ' Each measured or state readout gets the same dash placeholder, so the user can tell
            ' that no value was received.
            Label9.Text = "- - -"
            Label36.Text = "- - -"
            Label2.Text = "- - -"
            Label1.Text = "- - -"
            Label44.Text = "- - -"
            Label40.Text = "- - -"
            Label10.Text = "- - -"
            Label65.Text = "- - -"
            Label72.Text = "- - -"
            Label35.Text = "- - -"
            Label132.Text = "- - -"
            Label134.Text = "- - -"
            Label136.Text = "- - -"
            Label138.Text = "- - -"
            Label26.Text = "- - -"
            Label133.Text = "- - -"
            Label137.Text = "- - -"
            Label135.Text = "- - -"
            Label139.Text = "- - -"
            Label25.Text = "- - -"
            ' The date and time fields use letter masks in place of digits, keeping the separators
            ' of the normal format.
            Label118.Text = "XX-XX-XX"
            Label120.Text = "XX:XX:XX"
            Label15.Text = "- - -"
            Label20.Text = "- - -"
            Label24.Text = "- - -"

            ' The input captions revert to the fixed InputStr names, and the custom names from
            ' BigConfig_2500 are skipped.
            Label56.Text = InputStr(0)
            Label66.Text = InputStr(1)
            Label55.Text = InputStr(2)
            Label54.Text = InputStr(3)
            Label53.Text = InputStr(4)
            Label11.Text = InputStr(5)
            Label37.Text = InputStr(6)
            Label32.Text = InputStr(7)
            ' Every input indicator and the emergency stop image are forced to the open state,
            ' whatever bits were last received.
            PictureBox1.Image = My.Resources.开关_断
            PictureBox2.Image = My.Resources.开关_断
            PictureBox3.Image = My.Resources.开关_断
            PictureBox4.Image = My.Resources.开关_断
            PictureBox5.Image = My.Resources.开关_断
            PictureBox41.Image = My.Resources.开关_断
            PictureBox42.Image = My.Resources.开关_断
            PictureBox6.Image = My.Resources.开关_断
            PictureBox13.Image = My.Resources.急停_断
            Label42.Text = OutputStr(0)
            Label21.Text = OutputStr(1)
            Label22.Text = OutputStr(2)
            Label23.Text = OutputStr(3)
            Label38.Text = OutputStr(4)
            Label39.Text = OutputStr(5)
            Label67.Text = OutputStr(6)
            Label68.Text = OutputStr(7)
            Label69.Text = OutputStr(8)
            Label70.Text = OutputStr(9)

            ' Every output lamp is shown unlit; the normal path sets them through SetOutputPic
            ' from RealTimeByteData(37).
            PictureBox14.Image = My.Resources.Green_Ulight
            PictureBox15.Image = My.Resources.Green_Ulight
            PictureBox16.Image = My.Resources.Green_Ulight
            PictureBox17.Image = My.Resources.Green_Ulight
            PictureBox43.Image = My.Resources.Green_Ulight
            PictureBox44.Image = My.Resources.Green_Ulight
            PictureBox8.Image = My.Resources.Green_Ulight
            PictureBox9.Image = My.Resources.Green_Ulight
            PictureBox10.Image = My.Resources.Green_Ulight
            PictureBox11.Image = My.Resources.Green_Ulight
            ' All twenty output control buttons are hidden, so the form offers no output control
            ' while data is invalid.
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
            Button15.Visible = False
            Button16.Visible = False
            Button17.Visible = False
            Button18.Visible = False
            Button19.Visible = False
            Button20.Visible = False
            Label96.Text = "- - -"
            Label97.Text = "- - -"
            Label99.Text = "- - -"
            Label91.Text = "- - -"
            Label92.Text = "- - -"
            Label90.Text = "- - -"

            PictureBox30.Image = My.Resources.Green_Ulight
            PictureBox31.Image = My.Resources.Green_Ulight
            PictureBox7.Image = My.Resources.Green_Ulight
            PictureBox45.Image = My.Resources.Green_Ulight
            PictureBox46.Image = My.Resources.Green_Ulight
            PictureBox47.Image = My.Resources.Green_Ulight
            PictureBox48.Image = My.Resources.Green_Ulight
            PictureBox49.Image = My.Resources.Green_Ulight
            PictureBox50.Image = My.Resources.Green_Ulight
            PictureBox51.Image = My.Resources.Green_Ulight
            ' The alarm headers and their list boxes are hidden, so no old alarm stays on screen
            ' during a comms fault.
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

            ' The early return skips everything below, including the writes to the *_user name
            ' arrays and the alarm list rebuild.
            Return
        End If
        ' Panel8 and Panel10 are hidden only when RealTimeData(170) equals 9810, and are shown for
        ' any other value, so this word selects the model-specific layout.
        If RealTimeData(170) = 9810 Then
            'groupbox1
            Panel8.Visible = False
            'groupbox4
            Panel10.Visible = False
        Else
            Panel8.Visible = True
            Panel10.Visible = True
        End If
        '==groupbox2 发动机==保留小数点后不明显示
        templist = GetMonitorValue(RealTimeData(94), -1, False) & "r/min"
        ' When BigConfig_1200 item 39 is 1, a second speed from RealTimeData(93) is appended after
        ' the first one, separated by a space, each with its own r/min unit.
        If BigConfig_1200.ConfigList(39).ModValue = 1 Then
            templist = templist & " " & GetMonitorValue(RealTimeData(93), -1, False) & "r/min"
        End If
        Label9.Text = templist
        ' Temperature, pressure and level go through GetTempValue, GetPressValue and
        ' GetLevelValue, so the formatting and units come from those helpers and not from this
        ' form.
        Label36.Text = GetTempValue(RealTimeData(102), 0)
        Label2.Text = GetPressValue(RealTimeData(104), 0, True)
        Label1.Text = GetLevelValue(RealTimeData(106))
        ' A custom caption for each configurable sensor is read from BigConfig_2000, starting at
        ' item 174 or item 217; an empty result falls back to the built-in Sensor(0) or Sensor(1)
        ' name.
        templist = stringFromConfig(BigConfig_2000, 174, 10, False)
        Label47.Text = IIf(templist = "", Sensor(0), templist)
        templist = stringFromConfig(BigConfig_2000, 217, 10, False)
        Label45.Text = IIf(templist = "", Sensor(1), templist)
        ' Item 141 selects the type of the first configurable sensor: 0 hides it, 1 reads
        ' RealTimeData(108) as a temperature, 2 as a pressure and 3 as a level; any other value
        ' leaves the labels as they were on the last tick.
        If BigConfig_2000.ConfigList(141).ModValue = 0 Then
            Label47.Visible = False : Label44.Visible = False
        ElseIf BigConfig_2000.ConfigList(141).ModValue = 1 Then
            Label47.Visible = True : Label44.Visible = True
            Label44.Text = GetTempValue(RealTimeData(108), 0)
        ElseIf BigConfig_2000.ConfigList(141).ModValue = 2 Then
            Label47.Visible = True : Label44.Visible = True
            Label44.Text = GetPressValue(RealTimeData(108), 0, True)
        ElseIf BigConfig_2000.ConfigList(141).ModValue = 3 Then
            Label47.Visible = True : Label44.Visible = True
            Label44.Text = GetLevelValue(RealTimeData(108))
        End If
        ' Same selection for the second sensor: item 184 chooses the formatter for
        ' RealTimeData(110), and 0 hides both of its labels.
        If BigConfig_2000.ConfigList(184).ModValue = 0 Then
            Label45.Visible = False : Label40.Visible = False
        ElseIf BigConfig_2000.ConfigList(184).ModValue = 1 Then
            Label45.Visible = True : Label40.Visible = True
            Label40.Text = GetTempValue(RealTimeData(110), 0)
        ElseIf BigConfig_2000.ConfigList(184).ModValue = 2 Then
            Label45.Visible = True : Label40.Visible = True
            Label40.Text = GetPressValue(RealTimeData(110), 0, True)
        ElseIf BigConfig_2000.ConfigList(184).ModValue = 3 Then
            Label45.Visible = True : Label40.Visible = True
            Label40.Text = GetLevelValue(RealTimeData(110))
        End If

        ' The trailing argument 1 passed to GetMonitorValue here, and -1 for the speed and the
        ' second voltage, are used by that helper for the decimals shown.
        Label10.Text = GetMonitorValue(RealTimeData(95), 1, False) & "V"
        '==groupbox3 市电==保留小数点后一位保存
        Label65.Text = GetMonitorValue(RealTimeData(25), 1, False) & "V"
        ' The extra voltage readout (Label71 and Label72) is shown only when RealTimeData(170)
        ' equals 9820; its text is still updated on every tick.
        If RealTimeData(170) = 9820 Then
            Label71.Visible = True
            Label72.Visible = True
        Else
            Label71.Visible = False
            Label72.Visible = False
        End If
        Label72.Text = GetMonitorValue(RealTimeData(26), -1, False) & "V"
        Label35.Text = GetMonitorValue(RealTimeData(96), 1, False) & "V"
        Label132.Text = GetLanString(RealTimeData(142), EngState7100_C, EngState7100_TW, EngState7100_E)
        ' The state countdown is hidden when the remaining seconds in RealTimeData(143) are zero,
        ' or when the state in RealTimeData(142) is 0, 2, 8, 9 or 15; any other state with a
        ' non-zero count shows it.
        If RealTimeData(143) = 0 Or RealTimeData(142) = 0 Or RealTimeData(142) = 2 Or RealTimeData(142) = 8 Or RealTimeData(142) = 9 Or RealTimeData(142) = 15 Then
            Label126.Visible = False
            Label133.Visible = False
        Else
            ' The countdown word is shown as it is, with a seconds suffix; for example 12 becomes
            ' "12s".
            Label133.Text = (RealTimeData(143)) & "s"
            Label126.Visible = True
            Label133.Visible = True

        End If
        Label136.Text = GetLanString(RealTimeData(146), ATSState7100_C, ATSState7100_TW, ATSState7100_E)
        ' The switch countdown appears only when RealTimeData(147) is non-zero and the switch
        ' state in RealTimeData(146) is 1 or 5; the integer division by 1 drops any fraction
        ' before the "s" suffix.
        If (RealTimeData(147)) <> 0 And (RealTimeData(146) = 1 Or RealTimeData(146) = 5) Then
            Label137.Text = RealTimeData(147) \ 1 & "s"
            Label103.Visible = True
            Label137.Visible = True
        Else
            Label103.Visible = False
            Label137.Visible = False
        End If
        ' The remote state caption always updates, but its timer in RealTimeData(145) is hidden
        ' whenever the state word RealTimeData(144) is 0.
        Label134.Text = GetLanString(RealTimeData(144), RemoteState7100_C, RemoteState7100_TW, RemoteState7100_E)
        If RealTimeData(144) = 0 Then
            Label142.Visible = False
            Label135.Visible = False
        Else
            Label135.Text = (RealTimeData(145)) & "s"
            Label142.Visible = True
            Label135.Visible = True
        End If
        ' For value 9810 the mains state row and the second switch row are hidden, and their timer
        ' labels too; other values only re-show the caption and state labels, and the timer labels
        ' stay under the checks below.
        If RealTimeData(170) = 9810 Then
            Label123.Visible = False
            Label138.Visible = False
            Label131.Visible = False
            Label139.Visible = False
        Else
            Label123.Visible = True
            Label138.Visible = True
        End If

        If RealTimeData(170) = 9810 Then
            Label62.Visible = False
            Label26.Visible = False
            Label63.Visible = False
            Label25.Visible = False
        Else
            Label62.Visible = True
            Label26.Visible = True
        End If

        '==市电保留小数点后一位保存
        If Label123.Visible Then

            ' Label123.Visible, set just above, serves as the model flag, so this block runs only
            ' when the layout that shows the mains state is active.
            Label138.Text = GetLanString(RealTimeData(148), MainsState7100_C, MainsState7100_TW, MainsState7100_E)
            Label138.Visible = True
            ' The mains timer is shown only in mains states 1 and 3; Format with "0" rounds
            ' RealTimeData(149) to a whole number of seconds.
            If (RealTimeData(148) = 1 Or RealTimeData(148) = 3) Then
                Label139.Text = Format(RealTimeData(149) / 1, "0") & "s"
                Label139.Visible = True
            Else
                Label139.Visible = False
            End If
        End If
        ' The same flag pattern is used for the second switch: Label62.Visible, set above from
        ' RealTimeData(170), decides whether its state and countdown are refreshed.
        If Label62.Visible Then

            Label26.Text = GetLanString(RealTimeData(150), ATSState7100_C, ATSState7100_TW, ATSState7100_E)
            Label26.Visible = True
            ' Same rule as the first switch: a non-zero count in RealTimeData(151) and a state of
            ' 1 or 5 in RealTimeData(150).
            If (RealTimeData(151)) <> 0 And (RealTimeData(150) = 1 Or RealTimeData(150) = 5) Then
                Label25.Text = Format(RealTimeData(151) / 1, "0") & "s"
                Label25.Visible = True
            Else
                Label25.Visible = False
            End If

        End If

        ' Year, month and day come from RealTimeData(178) to RealTimeData(180): only the last two
        ' characters of each are kept, then padded to two digits. For example 123 gives "23" and 7
        ' gives "07". The year gets a "20" prefix and RealTimeData(181) is appended in brackets.
        Label118.Text = "20" & Format(Val(Microsoft.VisualBasic.Right(RealTimeData(178), 2)), "00") & "-" & Format(Val(Microsoft.VisualBasic.Right(RealTimeData(179), 2)), "00") & "-" & Format(Val(Microsoft.VisualBasic.Right(RealTimeData(180), 2)), "00") & "(" & RealTimeData(181) & ")"
        ' Hours, minutes and seconds from RealTimeData(182) to RealTimeData(184) are each padded
        ' to two digits, so 9, 5 and 0 show as "09:05:00".
        Label120.Text = Format(RealTimeData(182), "00") & ":" & Format(RealTimeData(183), "00") & ":" & Format(RealTimeData(184), "00")

        ' The two version words are stored in tenths; for example 123 shows as "V 12.3".
        Label15.Text = "V " & Format(RealTimeData(171) / 10, "0.0")
        Label20.Text = "V " & Format(RealTimeData(172) / 10, "0.0")
        ' Unlike the clock above, these three date words are formatted directly without trimming,
        ' so a value above 99 prints all of its digits.
        Label24.Text = "20" & Format(RealTimeData(173), "00") & "-" & Format(RealTimeData(174), "00") & "-" & Format(RealTimeData(175), "00")

        ' When BigConfig_1200 item 0 is 0, the extended engine group is disabled and
        ' SetInitEngineStrongInfo resets its fields instead of reading the live words.
        If BigConfig_1200.ConfigList(0).ModValue = 0 Then
            GroupBox11.Enabled = False
            SetInitEngineStrongInfo()
        Else
            GroupBox11.Enabled = True
            Label58.Text = GetPressValue(RealTimeData(117), 1, False)
            Label57.Text = GetPressValue(RealTimeData(118), 1, False)
            Label30.Text = GetPressValue(RealTimeData(122), 1, False)

            Label49.Text = GetTempValue(RealTimeData(119), 1)
            Label48.Text = GetTempValue(RealTimeData(120), 1)
            Label34.Text = GetTempValue(RealTimeData(121), 1)

            Label51.Text = GetLevelValue(RealTimeData(115))
            Label50.Text = GetTempValue(RealTimeData(116), 1)

            Label59.Text = GetMonitorValue(RealTimeData(123), 1, False) & " L/h"
            ' The total is built by CU16toInt32 from the register pair 124/125, with the higher
            ' index passed first, then shown with a litre suffix.
            Label52.Text = CU16toInt32(RealTimeData(125), RealTimeData(124), False) & " L"
        End If
        If BigConfig_2500.ConfigList(0).ModValue = 0 Then
            ' When input 1's function in BigConfig_2500 item 0 is 0, the input has a user-defined
            ' name, read from item 5. That name is stored in the matching slot of all five *_user
            ' arrays so GetAlarmStr2 can show it, and the label falls back to the language string
            ' only if the name is empty.
            templist = stringFromConfig(BigConfig_2500, 5, 10, True)
            ShutDown_user(112) = templist
            Trip_user(4) = templist
            Alarm0_user(144) = templist
            Brake_user(4) = templist
            Reminder_user(32) = templist
            '------ 表格里面的自定义名称 
            templist = IIf(Len(templist) < 1, GetLanString(BigConfig_2500.ConfigList(0).ModValue, Input_20_C, Input_20_TW, Input_20_E), templist)
        Else
            ' For any other function, the label shows the translated function name and the *_user
            ' slots are cleared, so alarms for this input use the built-in texts.
            templist = GetLanString(BigConfig_2500.ConfigList(0).ModValue, Input_20_C, Input_20_TW, Input_20_E)
            ShutDown_user(112) = ""
            Trip_user(4) = ""
            Alarm0_user(144) = ""
            Brake_user(4) = ""
            Reminder_user(32) = ""

        End If
        Label56.Text = templist
        ' Inputs 2 to 8 repeat the pattern with a stride of 15 items: function at 15, 30, ... 105
        ' and name five items later. For example input 3 uses item 30, name item 35,
        ' ShutDown_user(114), Trip_user(6), Alarm0_user(146), Brake_user(6) and Reminder_user(34).
        If BigConfig_2500.ConfigList(15).ModValue = 0 Then
            templist = stringFromConfig(BigConfig_2500, 20, 10, True)
            ShutDown_user(113) = templist
            Trip_user(5) = templist
            Alarm0_user(145) = templist
            Brake_user(5) = templist
            Reminder_user(33) = templist
            templist = IIf(Len(templist) < 1, GetLanString(BigConfig_2500.ConfigList(15).ModValue, Input_20_C, Input_20_TW, Input_20_E), templist)
        Else
            templist = GetLanString(BigConfig_2500.ConfigList(15).ModValue, Input_20_C, Input_20_TW, Input_20_E)
            ShutDown_user(113) = ""
            Trip_user(5) = ""
            Alarm0_user(145) = ""
            Brake_user(5) = ""
            Reminder_user(33) = ""
        End If
        Label66.Text = templist
        If BigConfig_2500.ConfigList(30).ModValue = 0 Then
            templist = stringFromConfig(BigConfig_2500, 35, 10, True)
            ShutDown_user(114) = templist
            Trip_user(6) = templist
            Alarm0_user(146) = templist
            Brake_user(6) = templist
            Reminder_user(34) = templist
            templist = IIf(Len(templist) < 1, GetLanString(BigConfig_2500.ConfigList(30).ModValue, Input_20_C, Input_20_TW, Input_20_E), templist)
        Else
            templist = GetLanString(BigConfig_2500.ConfigList(30).ModValue, Input_20_C, Input_20_TW, Input_20_E)
            ShutDown_user(114) = ""
            Trip_user(6) = ""
            Alarm0_user(146) = ""
            Brake_user(6) = ""
            Reminder_user(34) = ""
        End If
        Label55.Text = templist
        If BigConfig_2500.ConfigList(45).ModValue = 0 Then
            templist = stringFromConfig(BigConfig_2500, 50, 10, True)
            ShutDown_user(115) = templist
            Trip_user(7) = templist
            Alarm0_user(147) = templist
            Brake_user(7) = templist
            Reminder_user(35) = templist
            templist = IIf(Len(templist) < 1, GetLanString(BigConfig_2500.ConfigList(45).ModValue, Input_20_C, Input_20_TW, Input_20_E), templist)

        Else
            templist = GetLanString(BigConfig_2500.ConfigList(45).ModValue, Input_20_C, Input_20_TW, Input_20_E)
            ShutDown_user(115) = ""
            Trip_user(7) = ""
            Alarm0_user(147) = ""
            Brake_user(7) = ""
            Reminder_user(35) = ""
        End If
        Label54.Text = templist
        If BigConfig_2500.ConfigList(60).ModValue = 0 Then
            templist = stringFromConfig(BigConfig_2500, 65, 10, True)
            ShutDown_user(116) = templist
            Trip_user(8) = templist
            Alarm0_user(148) = templist
            Brake_user(8) = templist
            Reminder_user(36) = templist
            templist = IIf(Len(templist) < 1, GetLanString(BigConfig_2500.ConfigList(60).ModValue, Input_20_C, Input_20_TW, Input_20_E), templist)
        Else
            templist = GetLanString(BigConfig_2500.ConfigList(60).ModValue, Input_20_C, Input_20_TW, Input_20_E)
            ShutDown_user(116) = ""
            Trip_user(8) = ""
            Alarm0_user(148) = ""
            Brake_user(8) = ""
            Reminder_user(36) = ""
        End If
        Label53.Text = templist
        If BigConfig_2500.ConfigList(75).ModValue = 0 Then
            templist = stringFromConfig(BigConfig_2500, 80, 10, True)
            ShutDown_user(117) = templist
            Trip_user(9) = templist
            Alarm0_user(149) = templist
            Brake_user(9) = templist
            Reminder_user(37) = templist
            templist = IIf(Len(templist) < 1, GetLanString(BigConfig_2500.ConfigList(75).ModValue, Input_20_C, Input_20_TW, Input_20_E), templist)
        Else
            templist = GetLanString(BigConfig_2500.ConfigList(75).ModValue, Input_20_C, Input_20_TW, Input_20_E)
            ShutDown_user(117) = ""
            Trip_user(9) = ""
            Alarm0_user(149) = ""
            Brake_user(9) = ""
            Reminder_user(37) = ""
        End If
        Label11.Text = templist
        If BigConfig_2500.ConfigList(90).ModValue = 0 Then
            templist = stringFromConfig(BigConfig_2500, 95, 10, True)
            ShutDown_user(118) = templist
            Trip_user(10) = templist
            Alarm0_user(150) = templist
            Brake_user(10) = templist
            Reminder_user(38) = templist
            templist = IIf(Len(templist) < 1, GetLanString(BigConfig_2500.ConfigList(90).ModValue, Input_20_C, Input_20_TW, Input_20_E), templist)
        Else
            templist = GetLanString(BigConfig_2500.ConfigList(90).ModValue, Input_20_C, Input_20_TW, Input_20_E)
            ShutDown_user(118) = ""
            Trip_user(10) = ""
            Alarm0_user(150) = ""
            Brake_user(10) = ""
            Reminder_user(38) = ""
        End If
        Label37.Text = templist
        If BigConfig_2500.ConfigList(105).ModValue = 0 Then
            templist = stringFromConfig(BigConfig_2500, 110, 10, True)
            ShutDown_user(119) = templist
            Trip_user(11) = templist
            Alarm0_user(151) = templist
            Brake_user(11) = templist
            Reminder_user(39) = templist
            templist = IIf(Len(templist) < 1, GetLanString(BigConfig_2500.ConfigList(105).ModValue, Input_20_C, Input_20_TW, Input_20_E), templist)
        Else
            templist = GetLanString(BigConfig_2500.ConfigList(105).ModValue, Input_20_C, Input_20_TW, Input_20_E)
            ShutDown_user(119) = ""
            Trip_user(11) = ""
            Alarm0_user(151) = ""
            Brake_user(11) = ""
            Reminder_user(39) = ""
        End If
        Label32.Text = templist
        ' Another eight inputs from BigConfig_5000, with functions at items 2, 17, ... 107 and
        ' names five items later, only fill the *_user arrays. They set no label on this form, and
        ' their Alarm0_user slots 115 to 122 are not in order with the other arrays.
        If BigConfig_5000.ConfigList(2).ModValue = 0 Then ' 验证不了，表格显示的这里
            templist = stringFromConfig(BigConfig_5000, 7, 10, True)
            ShutDown_user(148) = templist
            Trip_user(38) = templist
            Alarm0_user(115) = templist
            Brake_user(38) = templist
            Reminder_user(48) = templist
        Else
            ShutDown_user(148) = ""
            Trip_user(38) = ""
            Alarm0_user(115) = ""
            Brake_user(38) = ""
            Reminder_user(48) = ""
        End If
        If BigConfig_5000.ConfigList(17).ModValue = 0 Then
            templist = stringFromConfig(BigConfig_5000, 22, 10, True)
            ShutDown_user(149) = templist
            Trip_user(39) = templist
            Alarm0_user(116) = templist
            Brake_user(39) = templist
            Reminder_user(49) = templist
        Else
            ShutDown_user(149) = ""
            Trip_user(39) = ""
            Alarm0_user(116) = ""
            Brake_user(39) = ""
            Reminder_user(49) = ""
        End If
        If BigConfig_5000.ConfigList(32).ModValue = 0 Then
            templist = stringFromConfig(BigConfig_5000, 37, 10, True)
            ShutDown_user(150) = templist
            Trip_user(40) = templist
            Alarm0_user(117) = templist
            Brake_user(40) = templist
            Reminder_user(50) = templist
        Else
            ShutDown_user(150) = ""
            Trip_user(40) = ""
            Alarm0_user(117) = ""
            Brake_user(40) = ""
            Reminder_user(50) = ""
        End If
        If BigConfig_5000.ConfigList(47).ModValue = 0 Then
            templist = stringFromConfig(BigConfig_5000, 52, 10, True)
            ShutDown_user(151) = templist
            Trip_user(41) = templist
            Alarm0_user(118) = templist
            Brake_user(41) = templist
            Reminder_user(51) = templist
        Else
            ShutDown_user(151) = ""
            Trip_user(41) = ""
            Alarm0_user(118) = ""
            Brake_user(41) = ""
            Reminder_user(51) = ""
        End If
        If BigConfig_5000.ConfigList(62).ModValue = 0 Then
            templist = stringFromConfig(BigConfig_5000, 67, 10, True)
            ShutDown_user(152) = templist
            Trip_user(42) = templist
            Alarm0_user(119) = templist
            Brake_user(42) = templist
            Reminder_user(52) = templist
        Else
            ShutDown_user(152) = ""
            Trip_user(42) = ""
            Alarm0_user(119) = ""
            Brake_user(42) = ""
            Reminder_user(52) = ""
        End If
        If BigConfig_5000.ConfigList(77).ModValue = 0 Then
            templist = stringFromConfig(BigConfig_5000, 82, 10, True)
            ShutDown_user(153) = templist
            Trip_user(43) = templist
            Alarm0_user(120) = templist
            Brake_user(43) = templist
            Reminder_user(53) = templist
        Else
            ShutDown_user(153) = ""
            Trip_user(43) = ""
            Alarm0_user(120) = ""
            Brake_user(43) = ""
            Reminder_user(53) = ""
        End If
        If BigConfig_5000.ConfigList(92).ModValue = 0 Then
            templist = stringFromConfig(BigConfig_5000, 97, 10, True)
            ShutDown_user(154) = templist
            Trip_user(44) = templist
            Alarm0_user(121) = templist
            Brake_user(44) = templist
            Reminder_user(54) = templist
        Else
            ShutDown_user(154) = ""
            Trip_user(44) = ""
            Alarm0_user(121) = ""
            Brake_user(44) = ""
            Reminder_user(54) = ""
        End If
        If BigConfig_5000.ConfigList(107).ModValue = 0 Then
            templist = stringFromConfig(BigConfig_5000, 112, 10, True)
            ShutDown_user(155) = templist
            Trip_user(45) = templist
            Alarm0_user(122) = templist
            Brake_user(45) = templist
            Reminder_user(55) = templist
        Else
            ShutDown_user(155) = ""
            Trip_user(45) = ""
            Alarm0_user(122) = ""
            Brake_user(45) = ""
            Reminder_user(55) = ""
        End If
        ' Bits 1 to 8 of RealTimeByteData(35) drive the eight input images, in the same order as
        ' the input captions above.
        SetInputPic(RealTimeByteData(35), 1, PictureBox1)
        SetInputPic(RealTimeByteData(35), 2, PictureBox2)
        SetInputPic(RealTimeByteData(35), 3, PictureBox3)
        SetInputPic(RealTimeByteData(35), 4, PictureBox4)
        SetInputPic(RealTimeByteData(35), 5, PictureBox5)
        SetInputPic(RealTimeByteData(35), 6, PictureBox41)
        SetInputPic(RealTimeByteData(35), 7, PictureBox42)
        SetInputPic(RealTimeByteData(35), 8, PictureBox6)
        ' Bit 0 of the same byte drives the emergency stop image, which has its own closed and
        ' open pictures.
        If BitUshortN(RealTimeByteData(35), 0) = True Then
            PictureBox13.Image = My.Resources.急停_合
        Else
            PictureBox13.Image = My.Resources.急停_断
        End If
        ' Output captions come from the odd items 1 to 19 of BigConfig_3000, one per output, each
        ' translated through the Output_20 tables.
        Label42.Text = GetLanString(BigConfig_3000.ConfigList(1).ModValue, Output_20_C, Output_20_TW, Output_20_E)
        Label21.Text = GetLanString(BigConfig_3000.ConfigList(3).ModValue, Output_20_C, Output_20_TW, Output_20_E)
        Label22.Text = GetLanString(BigConfig_3000.ConfigList(5).ModValue, Output_20_C, Output_20_TW, Output_20_E)
        Label23.Text = GetLanString(BigConfig_3000.ConfigList(7).ModValue, Output_20_C, Output_20_TW, Output_20_E)
        Label38.Text = GetLanString(BigConfig_3000.ConfigList(9).ModValue, Output_20_C, Output_20_TW, Output_20_E)
        Label39.Text = GetLanString(BigConfig_3000.ConfigList(11).ModValue, Output_20_C, Output_20_TW, Output_20_E)
        Label67.Text = GetLanString(BigConfig_3000.ConfigList(13).ModValue, Output_20_C, Output_20_TW, Output_20_E)
        Label68.Text = GetLanString(BigConfig_3000.ConfigList(15).ModValue, Output_20_C, Output_20_TW, Output_20_E)
        Label69.Text = GetLanString(BigConfig_3000.ConfigList(17).ModValue, Output_20_C, Output_20_TW, Output_20_E)
        Label70.Text = GetLanString(BigConfig_3000.ConfigList(19).ModValue, Output_20_C, Output_20_TW, Output_20_E)
        ' Bits 0 to 9 of RealTimeByteData(37) light the ten output lamps, in the same order as the
        ' captions.
        SetOutputPic(RealTimeByteData(37), 0, PictureBox14)
        SetOutputPic(RealTimeByteData(37), 1, PictureBox15)
        SetOutputPic(RealTimeByteData(37), 2, PictureBox16)
        SetOutputPic(RealTimeByteData(37), 3, PictureBox17)
        SetOutputPic(RealTimeByteData(37), 4, PictureBox43)
        SetOutputPic(RealTimeByteData(37), 5, PictureBox44)
        SetOutputPic(RealTimeByteData(37), 6, PictureBox8)
        SetOutputPic(RealTimeByteData(37), 7, PictureBox9)
        SetOutputPic(RealTimeByteData(37), 8, PictureBox10)
        SetOutputPic(RealTimeByteData(37), 9, PictureBox11)
        ' Each output whose function value is 26 shows a pair of buttons; the pairs follow outputs
        ' 1 to 10 in order, but the last four pair Button13 to Button16 with Button17 to Button20.
        If BigConfig_3000.ConfigList(1).ModValue = 26 Then
            Button1.Visible = True
            Button2.Visible = True
        Else
            Button1.Visible = False
            Button2.Visible = False
        End If
        If BigConfig_3000.ConfigList(3).ModValue = 26 Then
            Button3.Visible = True
            Button4.Visible = True
        Else
            Button3.Visible = False
            Button4.Visible = False
        End If
        If BigConfig_3000.ConfigList(5).ModValue = 26 Then
            Button5.Visible = True
            Button6.Visible = True
        Else
            Button5.Visible = False
            Button6.Visible = False
        End If
        If BigConfig_3000.ConfigList(7).ModValue = 26 Then
            Button7.Visible = True
            Button8.Visible = True
        Else
            Button7.Visible = False
            Button8.Visible = False
        End If
        If BigConfig_3000.ConfigList(9).ModValue = 26 Then
            Button9.Visible = True
            Button10.Visible = True
        Else
            Button9.Visible = False
            Button10.Visible = False
        End If
        If BigConfig_3000.ConfigList(11).ModValue = 26 Then
            Button11.Visible = True
            Button12.Visible = True
        Else
            Button11.Visible = False
            Button12.Visible = False
        End If
        If BigConfig_3000.ConfigList(13).ModValue = 26 Then
            Button13.Visible = True
            Button17.Visible = True
        Else
            Button13.Visible = False
            Button17.Visible = False
        End If
        If BigConfig_3000.ConfigList(15).ModValue = 26 Then
            Button14.Visible = True
            Button18.Visible = True
        Else
            Button14.Visible = False
            Button18.Visible = False
        End If
        If BigConfig_3000.ConfigList(17).ModValue = 26 Then
            Button15.Visible = True
            Button19.Visible = True
        Else
            Button15.Visible = False
            Button19.Visible = False
        End If
        If BigConfig_3000.ConfigList(19).ModValue = 26 Then
            Button16.Visible = True
            Button20.Visible = True
        Else
            Button16.Visible = False
            Button20.Visible = False
        End If

        '-------最大工作时间
        Label91.Text = Format(RealTimeData(152), "######0:") & Format(RealTimeData(153), "00:") & Format(RealTimeData(154), "00")   '------最大工作时间 
        ' The first time field joins three words as unpadded, two-digit and two-digit parts, so 5,
        ' 7 and 9 give "5:07:09"; RealTimeData(155) is shown as a plain number.
        Label92.Text = RealTimeData(155)

        '------限定工作时间：
        Label96.Text = Format(CU16toInt32(RealTimeData(157), RealTimeData(156), False) / 10, "0.0")
        ' Each limit value is built by CU16toInt32 from two registers and shown in tenths, so a
        ' combined 1234 shows as "123.4".
        Label97.Text = Format(CU16toInt32(RealTimeData(159), RealTimeData(158), False) / 10, "0.0")
        Label99.Text = Format(CU16toInt32(RealTimeData(161), RealTimeData(160), False) / 10, "0.0")

        Label90.Text = Format(RealTimeData(164), "######0:") & Format(RealTimeData(165), "00:") & Format(RealTimeData(166), "00")


        ' GroupBox3 and Label90 are shown only when BigConfig_1900 item 8 is 1; Label90's text is
        ' refreshed on every tick anyway.
        GroupBox3.Visible = IIf(BigConfig_1900.ConfigList(8).ModValue = 1, True, False)
        Label90.Visible = GroupBox3.Visible

        ' These lamps read bits 8 to 11 and bit 0 of RealTimeByteData(0) and bits 0 to 3 of
        ' RealTimeByteData(43), so their bit numbers do not follow the picture order.
        SetOutputPic(RealTimeByteData(0), 11, PictureBox30)
        SetOutputPic(RealTimeByteData(0), 10, PictureBox31)
        SetOutputPic(RealTimeByteData(0), 8, PictureBox7)
        SetOutputPic(RealTimeByteData(0), 9, PictureBox45)
        SetOutputPic(RealTimeByteData(43), 0, PictureBox46)
        SetOutputPic(RealTimeByteData(43), 1, PictureBox47)
        SetOutputPic(RealTimeByteData(43), 2, PictureBox48)
        SetOutputPic(RealTimeByteData(43), 3, PictureBox49)
        SetOutputPic(RealTimeByteData(0), 0, PictureBox50)

        '-------------------字符串显示
        '列出所有报警
        List停机报警.Clear() '停机报警
        ' All five lists are emptied before refilling, because GetAlarmStr2 adds to the list it is
        ' given; without the Clear, alarms would pile up on every tick.
        List跳闸停机.Clear()
        List警告.Clear()
        List跳闸不停机.Clear()
        List指示.Clear()
        ' Each call scans its own inclusive range of RealTimeByteData (1–11, 12–15, 20–30, 16–19
        ' and 31–34) and uses the Chinese, traditional, English and user text arrays. The *_user
        ' arrays must be filled above before these calls, or alarms would show the names from the
        ' previous tick.
        GetAlarmStr2(List停机报警, RealTimeByteData, 1, 11, ShutDown_C, ShutDown_TW, ShutDown_E, ShutDown_user)
        GetAlarmStr2(List跳闸停机, RealTimeByteData, 12, 15, Trip_C, Trip_TW, Trip_E, Trip_user)
        GetAlarmStr2(List警告, RealTimeByteData, 20, 30, Alarm0_C, Alarm0_TW, Alarm0_E, Alarm0_user)
        GetAlarmStr2(List跳闸不停机, RealTimeByteData, 16, 19, Brake_C, Brake_TW, Brake_E, Brake_user)
        GetAlarmStr2(List指示, RealTimeByteData, 31, 34, Reminder_C, Reminder_TW, Reminder_E, Reminder_user)
        '如果没有报警信息
        If List停机报警.Count = 0 Then
            Label43.Visible = False
            ListBox1.Visible = False
        Else
            Label43.Visible = True
            ListBox1.Visible = True
            ' The list box is rebuilt only when the alarm count changes or an item's text differs,
            ' so an unchanged alarm list is not cleared and refilled on every tick.
            If List停机报警.Count <> ListBox1.Items.Count Then
                ListBox1.Items.Clear()
                ListBox1.Items.AddRange(List停机报警.ToArray)
            Else
                ' When the counts match, any item whose text differs replaces the whole list box
                ' contents with the new list.
                For i = 0 To List停机报警.Count - 1
                    If List停机报警.Item(i) <> ListBox1.Items.Item(i).ToString Then
                        ListBox1.Items.Clear()
                        ListBox1.Items.AddRange(List停机报警.ToArray)
                    End If
                Next
            End If

            ' The header shows the alarm count in brackets, for example the shutdown caption
            ' followed by "(3)".
            Label43.Text = LabelShutdown + "(" & List停机报警.Count & ")"
            ' The header colours swap on every tick while alarms exist, so it blinks red and white
            ' at the timer interval.
            If Label43.BackColor = Color.Red Then
                Label43.BackColor = Color.White
                Label43.ForeColor = Color.Red
            Else
                Label43.BackColor = Color.Red
                Label43.ForeColor = Color.White
            End If
        End If

        '跳闸停机报警
        If List跳闸停机.Count = 0 Then
            Label29.Visible = False
            ListBox2.Visible = False
        Else
            Label29.Visible = True
            ListBox2.Visible = True
            ' Same rebuild rule for the trip alarm list, using counter j.
            If List跳闸停机.Count <> ListBox2.Items.Count Then
                ListBox2.Items.Clear()
                ListBox2.Items.AddRange(List跳闸停机.ToArray)
            Else
                For j = 0 To List跳闸停机.Count - 1
                    If List跳闸停机.Item(j) <> ListBox2.Items.Item(j).ToString Then
                        ListBox2.Items.Clear()
                        ListBox2.Items.AddRange(List跳闸停机.ToArray)
                    End If
                Next
            End If

            Label29.Text = LabelTrip + "(" & List跳闸停机.Count & ")"
            ' The trip header blinks between purple and white in the same way.
            If Label29.BackColor = Color.Purple Then

                Label29.BackColor = Color.White
                Label29.ForeColor = Color.Purple
            Else
                Label29.BackColor = Color.Purple
                Label29.ForeColor = Color.White

            End If
        End If

        '市电跳闸不停机报警
        If List跳闸不停机.Count = 0 Then
            Label27.Visible = False
            ListBox3.Visible = False
        Else
            Label27.Visible = True
            ListBox3.Visible = True
            ' Same rebuild rule for the trip-without-stop list, using counter k.
            If List跳闸不停机.Count <> ListBox3.Items.Count Then
                ListBox3.Items.Clear()
                ListBox3.Items.AddRange(List跳闸不停机.ToArray)
            Else
                For k = 0 To List跳闸不停机.Count - 1
                    If List跳闸不停机.Item(k) <> ListBox3.Items.Item(k).ToString Then
                        ListBox3.Items.Clear()
                        ListBox3.Items.AddRange(List跳闸不停机.ToArray)
                    End If
                Next
            End If

            Label27.Text = LabelClosemains + "(" & List跳闸不停机.Count & ")"
            ' This header blinks between olive and white on alternate ticks.
            If Label27.BackColor = Color.Olive Then
                Label27.BackColor = Color.White
                Label27.ForeColor = Color.Olive
            Else
                Label27.BackColor = Color.Olive
                Label27.ForeColor = Color.White
            End If
        End If

        '警告
        If List警告.Count = 0 Then
            Label46.Visible = False
            ListBox4.Visible = False
        Else
            Label46.Visible = True
            ListBox4.Visible = True
            ' Same rebuild rule for the warning list, using counter m.
            If List警告.Count <> ListBox4.Items.Count Then
                ListBox4.Items.Clear()
                ListBox4.Items.AddRange(List警告.ToArray)
            Else
                For m = 0 To List警告.Count - 1
                    If List警告.Item(m) <> ListBox4.Items.Item(m).ToString Then
                        ListBox4.Items.Clear()
                        ListBox4.Items.AddRange(List警告.ToArray)
                    End If
                Next
            End If

            Label46.Text = LabelAlarm + "(" & List警告.Count & ")"
            ' The warning header alternates only its background between yellow and white and keeps
            ' black text, since white text on yellow would be hard to read.
            If Label46.BackColor = Color.Yellow Then
                Label46.BackColor = Color.White
                Label46.ForeColor = Color.Black
            Else
                Label46.BackColor = Color.Yellow
                Label46.ForeColor = Color.Black
            End If
        End If
        If List指示.Count = 0 Then
            Label28.Visible = False
            ListBox5.Visible = False
        Else
            Label28.Visible = True
            ListBox5.Visible = True
            ' Same rebuild rule for the indication list, using counter l.
            If List指示.Count <> ListBox5.Items.Count Then
                ListBox5.Items.Clear()
                ListBox5.Items.AddRange(List指示.ToArray)
            Else
                For l = 0 To List指示.Count - 1
                    If List指示.Item(l) <> ListBox5.Items.Item(l).ToString Then
                        ListBox5.Items.Clear()
                        ListBox5.Items.AddRange(List指示.ToArray)
                    End If
                Next
            End If

            Label28.Text = LabelIndication + "(" & List指示.Count & ")"
            ' The indication header blinks between lime green and white like the other alarm
            ' headers.
            If Label28.BackColor = Color.LimeGreen Then
                Label28.BackColor = Color.White
                Label28.ForeColor = Color.LimeGreen
            Else
                Label28.BackColor = Color.LimeGreen
                Label28.ForeColor = Color.White
            End If
        End If
    End Sub
   
End Class
