' Refreshes a generator status screen from shared controller data on every Timer1 tick. The
' handler reads Define_7100N.RealTimeData registers, RealTimeByteData status words and the
' BigConfig parameter tables. It formats them through NorleNix.SharedFun helpers and the form's
' SetInputPic, SetOutputPic and GetAlarmStr2, then writes labels, pictures, button visibility and
' alarm lists. NorleNix.Common.ComData_Err decides between a placeholder reset and the live
' refresh. ContrConfigName picks the text tables and whether the mains fields apply. Five alarm
' List fields are rebuilt on each tick and copied into their ListBoxes only when the contents
' differ.
Partial Public Class Frm_GenStatus
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every Timer1 tick. While NorleNix.Common.ComData_Err is set, every field is reset to
    ''' a placeholder or its off state. Otherwise each field is refreshed from
    ''' Define_7100N.RealTimeData, RealTimeByteData and the BigConfig tables. Nothing is carried
    ''' over between ticks except control state and the alarm ListBox contents.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The flag is tested again on every tick, so the screen switches between placeholders and
        ' live values as soon as the flag changes, with no extra state. Controls this branch
        ' leaves alone, such as Label47, Label45, Label126, Label103, Label142 and GroupBox3, keep
        ' whatever visibility or colour the last live tick gave them.
        If NorleNix.Common.ComData_Err Then
            '以下是本地更新，需要放在NorleNix.Common.ComData_Err的条件判断
            Label9.Text = "- - -"

            ' Dashes replace each measured value so that stale numbers from the last good read are
            ' not left showing while communication has failed.
            Label36.Text = "- - -"
            Label2.Text = "- - -"
            Label1.Text = "- - -"
            Label44.Text = "- - -"
            Label40.Text = "- - -"

            Label10.Text = "- - -"
            Label35.Text = "- - -"
            Label132.Text = "- - -"
            Label134.Text = "- - -"
            Label136.Text = "- - -"
            Label138.Text = "- - -"
            Label133.Text = "- - -"
            Label137.Text = "- - -"
            Label135.Text = "- - -"
            Label139.Text = "- - -"
            ' The date and time placeholders keep the same shape as the live yyyy-mm-dd and
            ' hh:mm:ss text, so the layout does not jump when communication returns.
            Label118.Text = "XX-XX-XX"
            Label120.Text = "XX:XX:XX"
            Label15.Text = "- - -"
            Label20.Text = "- - -"
            Label24.Text = "- - -"
            Me.TextBox1.Text = "- - -"

            ' Without live configuration, the seven input captions fall back to entries 0 to 6 of
            ' the form's InputStr array. The live branch instead looks each caption up from
            ' BigConfig_2500.
            Label56.Text = InputStr(0)
            Label66.Text = InputStr(1)
            Label55.Text = InputStr(2)
            Label54.Text = InputStr(3)
            Label53.Text = InputStr(4)
            Label11.Text = InputStr(5)
            Label37.Text = InputStr(6)
            ' Every digital input picture is forced to the open-switch image, so no input appears
            ' active while the data is unknown.
            Me.PictureBox1.Image = My.Resources.开关_断
            Me.PictureBox2.Image = My.Resources.开关_断
            Me.PictureBox3.Image = My.Resources.开关_断
            Me.PictureBox4.Image = My.Resources.开关_断
            Me.PictureBox5.Image = My.Resources.开关_断
            Me.PictureBox41.Image = My.Resources.开关_断
            Me.PictureBox42.Image = My.Resources.开关_断
            ' The emergency-stop picture gets the same image that the live branch shows when bit 0
            ' of the input status word is set.
            Me.PictureBox13.Image = My.Resources.急停_断
            ' Output captions fall back to OutputStr entries 0 to 5 in the same way the input
            ' captions use InputStr.
            Label42.Text = OutputStr(0)
            Label21.Text = OutputStr(1)
            Label22.Text = OutputStr(2)
            Label23.Text = OutputStr(3)
            Label38.Text = OutputStr(4)
            Label39.Text = OutputStr(5)
            ' Each output and status lamp gets the Green_Ulight image, which the live branch
            ' replaces through SetOutputPic.
            Me.PictureBox14.Image = My.Resources.Green_Ulight
            Me.PictureBox15.Image = My.Resources.Green_Ulight
            Me.PictureBox16.Image = My.Resources.Green_Ulight
            Me.PictureBox17.Image = My.Resources.Green_Ulight
            Me.PictureBox43.Image = My.Resources.Green_Ulight
            Me.PictureBox44.Image = My.Resources.Green_Ulight
            Me.PictureBox35.Image = My.Resources.Green_Ulight
            Me.PictureBox39.Image = My.Resources.Green_Ulight

            ' All twelve output buttons are hidden, because their visibility otherwise depends on
            ' output function values that cannot be trusted without data.
            Me.Button1.Visible = False
            Me.Button2.Visible = False
            Me.Button3.Visible = False
            Me.Button4.Visible = False
            Me.Button5.Visible = False
            Me.Button6.Visible = False
            Me.Button7.Visible = False
            Me.Button8.Visible = False
            Me.Button9.Visible = False
            Me.Button10.Visible = False
            Me.Button11.Visible = False
            Me.Button12.Visible = False

            Label96.Text = "- - -"
            Label97.Text = "- - -"
            Label99.Text = "- - -"

            Label91.Text = "- - -"
            Label92.Text = "- - -"
            Label90.Text = "- - -"

            Me.PictureBox30.Image = My.Resources.Green_Ulight
            Me.PictureBox31.Image = My.Resources.Green_Ulight
            Me.PictureBox45.Image = My.Resources.Green_Ulight
            Me.PictureBox46.Image = My.Resources.Green_Ulight
            Me.PictureBox47.Image = My.Resources.Green_Ulight
            Me.PictureBox48.Image = My.Resources.Green_Ulight
            Me.PictureBox49.Image = My.Resources.Green_Ulight
            Me.PictureBox50.Image = My.Resources.Green_Ulight
            Me.PictureBox51.Image = My.Resources.Green_Ulight
            ' The alarm headers and ListBoxes are hidden but their items are not cleared. When
            ' data returns, the count and item comparison below decides whether each ListBox needs
            ' rebuilding.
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
            '--------------------------以上是本地更新，需要放在NorleNix.Common.ComData_Err的条件判断
        Else

            ' Speed passes the raw register and -1 to GetMonitorValue and appends the unit. The
            ' oil values below use the temperature, pressure and level helpers with their own
            ' arguments.
            Label9.Text = NorleNix.SharedFun.GetMonitorValue(Define_7100N.RealTimeData(Define_7100N.RTONO.SPEED), -1) & " r/min"

            Label36.Text = NorleNix.SharedFun.GetTempValue(Define_7100N.RealTimeData(Define_7100N.RTONO.OilT), 0)
            Label2.Text = NorleNix.SharedFun.GetPressValue(Define_7100N.RealTimeData(Define_7100N.RTONO.OilP), 0, False)
            Label1.Text = NorleNix.SharedFun.GetLevelValue(Define_7100N.RealTimeData(Define_7100N.RTONO.OilLev))

            ' The ParaOne1 setting chooses how register 108 is shown. 0 hides the caption and
            ' value, 1 formats it as a temperature, 2 as a pressure and 3 as a level. Any other
            ' value matches no branch, so both labels keep their visibility and text from the
            ' previous tick.
            If Define_7100N.BigConfig_2000.ConfigList(Define_7100N.ParaO.ParaOne1).ModValue = 0 Then
                Label47.Visible = False
                Label44.Visible = False
            ElseIf Define_7100N.BigConfig_2000.ConfigList(Define_7100N.ParaO.ParaOne1).ModValue = 1 Then
                Label47.Visible = True
                Label44.Visible = True
                Label44.Text = NorleNix.SharedFun.GetTempValue(Define_7100N.RealTimeData(108), 0)
            ElseIf Define_7100N.BigConfig_2000.ConfigList(Define_7100N.ParaO.ParaOne1).ModValue = 2 Then
                Label47.Visible = True
                Label44.Visible = True
                Label44.Text = NorleNix.SharedFun.GetPressValue(Define_7100N.RealTimeData(108), 0, False)
            ElseIf Define_7100N.BigConfig_2000.ConfigList(Define_7100N.ParaO.ParaOne1).ModValue = 3 Then
                Label47.Visible = True
                Label44.Visible = True
                Label44.Text = NorleNix.SharedFun.GetLevelValue(Define_7100N.RealTimeData(108))
            End If

            ' ParaTwo1 does the same for register 110 on Label45 and Label40: 0 hides them, 1 to 3
            ' pick temperature, pressure or level, and other values leave them unchanged.
            If Define_7100N.BigConfig_2000.ConfigList(Define_7100N.ParaO.ParaTwo1).ModValue = 0 Then
                Label45.Visible = False
                Label40.Visible = False
            ElseIf Define_7100N.BigConfig_2000.ConfigList(Define_7100N.ParaO.ParaTwo1).ModValue = 1 Then
                Label45.Visible = True
                Label40.Visible = True
                Label40.Text = NorleNix.SharedFun.GetTempValue(Define_7100N.RealTimeData(110), 0)
            ElseIf Define_7100N.BigConfig_2000.ConfigList(Define_7100N.ParaO.ParaTwo1).ModValue = 2 Then
                Label45.Visible = True
                Label40.Visible = True
                Label40.Text = NorleNix.SharedFun.GetPressValue(Define_7100N.RealTimeData(110), 0, False)
            ElseIf Define_7100N.BigConfig_2000.ConfigList(Define_7100N.ParaO.ParaTwo1).ModValue = 3 Then
                Label45.Visible = True
                Label40.Visible = True
                Label40.Text = NorleNix.SharedFun.GetLevelValue(Define_7100N.RealTimeData(110))
            End If

            ' Battery and mains voltage pass 1 as the second GetMonitorValue argument and append
            ' "V" with no space, unlike the speed text.
            Label10.Text = NorleNix.SharedFun.GetMonitorValue(Define_7100N.RealTimeData(Define_7100N.RTONO.Ubatt), 1) & "V"

            Label35.Text = NorleNix.SharedFun.GetMonitorValue(Define_7100N.RealTimeData(Define_7100N.RTONO.MainVoltAN), 1) & "V"

            ' GetLanString receives the raw status code and three parallel text tables. The same
            ' call pattern turns the ATS, remote and mains status codes into text further down.
            Label132.Text = NorleNix.SharedFun.GetLanString(Define_7100N.RealTimeData(Define_7100N.RTONO.Genstatus), ParaSet_7100N.EngState7100_C, ParaSet_7100N.EngState7100_TW, ParaSet_7100N.EngState7100_E)


            ' The countdown is hidden when SDtime is zero or the status code is 0, 2, 8, 9 or 14.
            ' VB's Or evaluates every comparison, which is harmless here because each one only
            ' reads an array. For example, SDtime 15 with status 3 shows "15s".
            If Define_7100N.RealTimeData(Define_7100N.RTONO.SDtime) = 0 Or Define_7100N.RealTimeData(Define_7100N.RTONO.Genstatus) = 0 Or Define_7100N.RealTimeData(Define_7100N.RTONO.Genstatus) = 2 Or Define_7100N.RealTimeData(Define_7100N.RTONO.Genstatus) = 8 Or Define_7100N.RealTimeData(Define_7100N.RTONO.Genstatus) = 9 Or Define_7100N.RealTimeData(Define_7100N.RTONO.Genstatus) = 14 Then
                Label126.Visible = False
                Label133.Visible = False
            Else
                ' SDtime is shown as stored, with no scaling. The remote and mains timers below
                ' are divided by ten first.
                Label133.Text = CStr(Define_7100N.RealTimeData(Define_7100N.RTONO.SDtime)) & "s"
                Label126.Visible = True
                Label133.Visible = True
            End If

            Label136.Text = NorleNix.SharedFun.GetLanString(Define_7100N.RealTimeData(Define_7100N.RTONO.ATSStatus), ParaSet_7100N.ATSState7100_C, ParaSet_7100N.ATSState7100_TW, ParaSet_7100N.ATSState7100_E)

            ' The ATS timer is shown only when it is nonzero and the ATS status is 3, 4, 5 or 6.
            ' For example, timer 20 with status 4 shows "20s", and timer 20 with status 2 hides
            ' both labels.
            If Not (Define_7100N.RealTimeData(Define_7100N.RTONO.Timer_ATS) = 0) And (Define_7100N.RealTimeData(Define_7100N.RTONO.ATSStatus) = 3 Or Define_7100N.RealTimeData(Define_7100N.RTONO.ATSStatus) = 4 Or Define_7100N.RealTimeData(Define_7100N.RTONO.ATSStatus) = 5 Or Define_7100N.RealTimeData(Define_7100N.RTONO.ATSStatus) = 6) Then
                Label137.Text = CStr(Define_7100N.RealTimeData(Define_7100N.RTONO.Timer_ATS)) & "s"
                Label103.Visible = True
                Label137.Visible = True
            Else
                Label103.Visible = False
                Label137.Visible = False
            End If

            Label134.Text = NorleNix.SharedFun.GetLanString(Define_7100N.RealTimeData(Define_7100N.RTONO.RemoteStatus), ParaSet_7100N.RemoteState7100_C, ParaSet_7100N.RemoteState7100_TW, ParaSet_7100N.RemoteState7100_E)

            ' A nonzero remote status shows the remote timer. Integer division by ten drops the
            ' remainder, so a raw 125 shows "12s" and a raw 9 shows "0s".
            If Define_7100N.RealTimeData(Define_7100N.RTONO.RemoteStatus) = 0 Then
                Label142.Visible = False
                Label135.Visible = False
            Else
                Label135.Text = CStr(Define_7100N.RealTimeData(Define_7100N.RTONO.Timer_Remote) \ 10) & "s"
                Label142.Visible = True
                Label135.Visible = True
            End If

            ' For the named configuration, both pairs of mains labels are hidden. Otherwise only
            ' Label123 and Label138 are switched on here, and Label139's visibility is decided in
            ' the block that follows.
            If NorleNix.Common.ContrConfigName = "HGM7110N" Then
                Label123.Visible = False
                Label138.Visible = False

                Label131.Visible = False
                Label139.Visible = False
            Else
                Label123.Visible = True
                Label138.Visible = True
            End If

            ' The branch reads Visible back instead of repeating the name test. A WinForms control
            ' reports Visible as True only when it and all its parents are shown.
            If Label123.Visible = True Then
                Label138.Text = NorleNix.SharedFun.GetLanString(Define_7100N.RealTimeData(Define_7100N.RTONO.MainStatus), ParaSet_7100N.MainsState7100_C, ParaSet_7100N.MainsState7100_TW, ParaSet_7100N.MainsState7100_E)
                Label138.Visible = True
                ' The mains timer is shown only for mains status 1 or 3, again in tenths truncated
                ' to whole seconds. For example, a raw 47 shows "4s".
                If Define_7100N.RealTimeData(Define_7100N.RTONO.MainStatus) = 1 Or Define_7100N.RealTimeData(Define_7100N.RTONO.MainStatus) = 3 Then
                    Label139.Text = CStr(Define_7100N.RealTimeData(Define_7100N.RTONO.MainsVoltTime) \ 10) & "s"
                    Label139.Visible = True
                Else
                    Label139.Visible = False
                End If
            End If


            ' The year, month and day are each reduced to their last two digits before padding. A
            ' stored year of 2023 becomes "23", and a stored 5 becomes "05", giving "2023" or
            ' "2005". The weekday register is appended raw in parentheses.
            Label118.Text = "20" & Format(Val(Microsoft.VisualBasic.Strings.Right(CStr(Define_7100N.RealTimeData(Define_7100N.RTONO.RTCYe)), 2)), "00") & "-" & Format(Val(Microsoft.VisualBasic.Strings.Right(CStr(Define_7100N.RealTimeData(Define_7100N.RTONO.RTCMo)), 2)), "00") & "-" & Format(Val(Microsoft.VisualBasic.Strings.Right(CStr(Define_7100N.RealTimeData(Define_7100N.RTONO.RTCDa)), 2)), "00") & "(" & CStr(Define_7100N.RealTimeData(Define_7100N.RTONO.RTCWe)) & ")"
            ' Each time part is padded to two digits. Hour 7, minute 3 and second 9 give
            ' "07:03:09".
            Label120.Text = Format(Define_7100N.RealTimeData(Define_7100N.RTONO.RTCH), "00") & ":" & Format(Define_7100N.RealTimeData(Define_7100N.RTONO.RTCM), "00") & ":" & Format(Define_7100N.RealTimeData(Define_7100N.RTONO.RTCS), "00")

            ' The DC voltage registers hold tenths. A raw 245 shows "V 24.5", and a raw 0 shows "V
            ' 0.0".
            Label15.Text = "V " & Format(Define_7100N.RealTimeData(Define_7100N.RTONO.DCVoltage1) / 10, "0.0")

            Label20.Text = "V " & Format(Define_7100N.RealTimeData(Define_7100N.RTONO.DCVoltage2) / 10, "0.0")

            ' Unlike the RTC date, these parts are not cut to two digits first. They need to be
            ' below 100 for the text to read as 20yy-mm-dd.
            Label24.Text = "20" & Format(Define_7100N.RealTimeData(Define_7100N.RTONO.DTCYe), "00") & "-" & Format(Define_7100N.RealTimeData(Define_7100N.RTONO.DTCMo), "00") & "-" & Format(Define_7100N.RealTimeData(Define_7100N.RTONO.DTCDa), "00")

            Dim Hex12a, Hex12b, Hex34a, Hex34b, Hex56a, Hex56b As String

            ' Hex gives uppercase hexadecimal text with no prefix. A register value of 0 gives
            ' "0", and 419 gives "1A3".
            Hex12a = Hex(Define_7100N.RealTimeData(Define_7100N.RTONO.an_ChangeTripInputHigh_a))
            Hex12b = Hex(Define_7100N.RealTimeData(Define_7100N.RTONO.an_ChangeTripInputLow_a))
            Hex34a = Hex(Define_7100N.RealTimeData(Define_7100N.RTONO.an_ChangeShutdownInputHigh_a))
            Hex34b = Hex(Define_7100N.RealTimeData(Define_7100N.RTONO.an_ChangeShutdownInputLow_a))
            Hex56a = Hex(Define_7100N.RealTimeData(Define_7100N.RTONO.an_ChangeWarnInputHigh_a))
            Hex56b = Hex(Define_7100N.RealTimeData(Define_7100N.RTONO.an_ChangeWarnInputLow_a))

            ' Zeros are prepended until the text is four characters long: 1A3 becomes
            ' 01A3. Pieces are then joined with no separator.
            Hex12a = Hex12a.PadLeft(4, "0"c)
            ' PadLeft only lengthens text, so a piece longer than four characters is kept whole
            ' and shifts every later piece. With all six values fitting in four digits, the
            ' TextBox shows 24 characters in the order trip, shutdown and warn, each high word
            ' before its low word.
            Hex12b = Hex12b.PadLeft(4, "0"c)
            Hex34a = Hex34a.PadLeft(4, "0"c)
            Hex34b = Hex34b.PadLeft(4, "0"c)
            Hex56a = Hex56a.PadLeft(4, "0"c)
            Hex56b = Hex56b.PadLeft(4, "0"c)
            Me.TextBox1.Text = Hex12a & Hex12b & Hex34a & Hex34b & Hex56a & Hex56b

            ' Both branches read the same BigConfig_2500 function values. Only the text tables
            ' differ, Input_10 for the named configuration and Input_20 otherwise.
            If NorleNix.Common.ContrConfigName = "HGM7110N" Then
                Label56.Text = NorleNix.SharedFun.GetLanString(Define_7100N.BigConfig_2500.ConfigList(Define_7100N.Parade_2500.U10Function_Input1).ModValue, ParaSet_7100N.Input_10_C, ParaSet_7100N.Input_10_TW, ParaSet_7100N.Input_10_E)
                Label66.Text = NorleNix.SharedFun.GetLanString(Define_7100N.BigConfig_2500.ConfigList(Define_7100N.Parade_2500.U10Function_Input2).ModValue, ParaSet_7100N.Input_10_C, ParaSet_7100N.Input_10_TW, ParaSet_7100N.Input_10_E)
                Label55.Text = NorleNix.SharedFun.GetLanString(Define_7100N.BigConfig_2500.ConfigList(Define_7100N.Parade_2500.U10Function_Input3).ModValue, ParaSet_7100N.Input_10_C, ParaSet_7100N.Input_10_TW, ParaSet_7100N.Input_10_E)
                Label54.Text = NorleNix.SharedFun.GetLanString(Define_7100N.BigConfig_2500.ConfigList(Define_7100N.Parade_2500.U10Function_Input4).ModValue, ParaSet_7100N.Input_10_C, ParaSet_7100N.Input_10_TW, ParaSet_7100N.Input_10_E)
                Label53.Text = NorleNix.SharedFun.GetLanString(Define_7100N.BigConfig_2500.ConfigList(Define_7100N.Parade_2500.U10Function_Input5).ModValue, ParaSet_7100N.Input_10_C, ParaSet_7100N.Input_10_TW, ParaSet_7100N.Input_10_E)
                Label11.Text = NorleNix.SharedFun.GetLanString(Define_7100N.BigConfig_2500.ConfigList(Define_7100N.Parade_2500.U10Function_Input6).ModValue, ParaSet_7100N.Input_10_C, ParaSet_7100N.Input_10_TW, ParaSet_7100N.Input_10_E)
                Label37.Text = NorleNix.SharedFun.GetLanString(Define_7100N.BigConfig_2500.ConfigList(Define_7100N.Parade_2500.U10Function_Input7).ModValue, ParaSet_7100N.Input_10_C, ParaSet_7100N.Input_10_TW, ParaSet_7100N.Input_10_E)
            Else
                Label56.Text = NorleNix.SharedFun.GetLanString(Define_7100N.BigConfig_2500.ConfigList(Define_7100N.Parade_2500.U10Function_Input1).ModValue, ParaSet_7100N.Input_20_C, ParaSet_7100N.Input_20_TW, ParaSet_7100N.Input_20_E)
                Label66.Text = NorleNix.SharedFun.GetLanString(Define_7100N.BigConfig_2500.ConfigList(Define_7100N.Parade_2500.U10Function_Input2).ModValue, ParaSet_7100N.Input_20_C, ParaSet_7100N.Input_20_TW, ParaSet_7100N.Input_20_E)
                Label55.Text = NorleNix.SharedFun.GetLanString(Define_7100N.BigConfig_2500.ConfigList(Define_7100N.Parade_2500.U10Function_Input3).ModValue, ParaSet_7100N.Input_20_C, ParaSet_7100N.Input_20_TW, ParaSet_7100N.Input_20_E)
                Label54.Text = NorleNix.SharedFun.GetLanString(Define_7100N.BigConfig_2500.ConfigList(Define_7100N.Parade_2500.U10Function_Input4).ModValue, ParaSet_7100N.Input_20_C, ParaSet_7100N.Input_20_TW, ParaSet_7100N.Input_20_E)
                Label53.Text = NorleNix.SharedFun.GetLanString(Define_7100N.BigConfig_2500.ConfigList(Define_7100N.Parade_2500.U10Function_Input5).ModValue, ParaSet_7100N.Input_20_C, ParaSet_7100N.Input_20_TW, ParaSet_7100N.Input_20_E)
                Label11.Text = NorleNix.SharedFun.GetLanString(Define_7100N.BigConfig_2500.ConfigList(Define_7100N.Parade_2500.U10Function_Input6).ModValue, ParaSet_7100N.Input_20_C, ParaSet_7100N.Input_20_TW, ParaSet_7100N.Input_20_E)
                Label37.Text = NorleNix.SharedFun.GetLanString(Define_7100N.BigConfig_2500.ConfigList(Define_7100N.Parade_2500.U10Function_Input7).ModValue, ParaSet_7100N.Input_20_C, ParaSet_7100N.Input_20_TW, ParaSet_7100N.Input_20_E)
            End If

            ' Bits 1 to 7 of the input status word go to the seven input pictures in order. Bit 0
            ' is kept for the emergency-stop picture below.
            SetInputPic(Define_7100N.RealTimeByteData(Define_7100N.BTONO.InputStatus), 1, Me.PictureBox1)

            SetInputPic(Define_7100N.RealTimeByteData(Define_7100N.BTONO.InputStatus), 2, Me.PictureBox2)

            SetInputPic(Define_7100N.RealTimeByteData(Define_7100N.BTONO.InputStatus), 3, Me.PictureBox3)

            SetInputPic(Define_7100N.RealTimeByteData(Define_7100N.BTONO.InputStatus), 4, Me.PictureBox4)

            SetInputPic(Define_7100N.RealTimeByteData(Define_7100N.BTONO.InputStatus), 5, Me.PictureBox5)

            SetInputPic(Define_7100N.RealTimeByteData(Define_7100N.BTONO.InputStatus), 6, Me.PictureBox41)
            SetInputPic(Define_7100N.RealTimeByteData(Define_7100N.BTONO.InputStatus), 7, Me.PictureBox42)

            ' A set bit 0 shows the 急停_断 image and a clear bit shows 急停_合. The communication-error
            ' branch also uses the 急停_断 image.
            If NorleNix.SharedFun.BitUshortN(Define_7100N.RealTimeByteData(Define_7100N.BTONO.InputStatus), 0) = True Then
                Me.PictureBox13.Image = My.Resources.急停_断
            Else
                Me.PictureBox13.Image = My.Resources.急停_合
            End If


            ' Output captions come from the BigConfig_3000 function values, using the Output_10 or
            ' Output_20 tables chosen by the same name test as the inputs.
            If NorleNix.Common.ContrConfigName = "HGM7110N" Then
                Label42.Text = NorleNix.SharedFun.GetLanString(Define_7100N.BigConfig_3000.ConfigList(Define_7100N.Parade_3000.U10Function_Output1).ModValue, ParaSet_7100N.Output_10_C, ParaSet_7100N.Output_10_TW, ParaSet_7100N.Output_10_E)
                Label21.Text = NorleNix.SharedFun.GetLanString(Define_7100N.BigConfig_3000.ConfigList(Define_7100N.Parade_3000.U10Function_Output2).ModValue, ParaSet_7100N.Output_10_C, ParaSet_7100N.Output_10_TW, ParaSet_7100N.Output_10_E)
                Label22.Text = NorleNix.SharedFun.GetLanString(Define_7100N.BigConfig_3000.ConfigList(Define_7100N.Parade_3000.U10Function_Output3).ModValue, ParaSet_7100N.Output_10_C, ParaSet_7100N.Output_10_TW, ParaSet_7100N.Output_10_E)
                Label23.Text = NorleNix.SharedFun.GetLanString(Define_7100N.BigConfig_3000.ConfigList(Define_7100N.Parade_3000.U10Function_Output4).ModValue, ParaSet_7100N.Output_10_C, ParaSet_7100N.Output_10_TW, ParaSet_7100N.Output_10_E)
                Label38.Text = NorleNix.SharedFun.GetLanString(Define_7100N.BigConfig_3000.ConfigList(Define_7100N.Parade_3000.U10Function_Output5).ModValue, ParaSet_7100N.Output_10_C, ParaSet_7100N.Output_10_TW, ParaSet_7100N.Output_10_E)
                Label39.Text = NorleNix.SharedFun.GetLanString(Define_7100N.BigConfig_3000.ConfigList(Define_7100N.Parade_3000.U10Function_Output6).ModValue, ParaSet_7100N.Output_10_C, ParaSet_7100N.Output_10_TW, ParaSet_7100N.Output_10_E)
            Else
                Label42.Text = NorleNix.SharedFun.GetLanString(Define_7100N.BigConfig_3000.ConfigList(Define_7100N.Parade_3000.U10Function_Output1).ModValue, ParaSet_7100N.Output_20_C, ParaSet_7100N.Output_20_TW, ParaSet_7100N.Output_20_E)
                Label21.Text = NorleNix.SharedFun.GetLanString(Define_7100N.BigConfig_3000.ConfigList(Define_7100N.Parade_3000.U10Function_Output2).ModValue, ParaSet_7100N.Output_20_C, ParaSet_7100N.Output_20_TW, ParaSet_7100N.Output_20_E)
                Label22.Text = NorleNix.SharedFun.GetLanString(Define_7100N.BigConfig_3000.ConfigList(Define_7100N.Parade_3000.U10Function_Output3).ModValue, ParaSet_7100N.Output_20_C, ParaSet_7100N.Output_20_TW, ParaSet_7100N.Output_20_E)
                Label23.Text = NorleNix.SharedFun.GetLanString(Define_7100N.BigConfig_3000.ConfigList(Define_7100N.Parade_3000.U10Function_Output4).ModValue, ParaSet_7100N.Output_20_C, ParaSet_7100N.Output_20_TW, ParaSet_7100N.Output_20_E)
                Label38.Text = NorleNix.SharedFun.GetLanString(Define_7100N.BigConfig_3000.ConfigList(Define_7100N.Parade_3000.U10Function_Output5).ModValue, ParaSet_7100N.Output_20_C, ParaSet_7100N.Output_20_TW, ParaSet_7100N.Output_20_E)
                Label39.Text = NorleNix.SharedFun.GetLanString(Define_7100N.BigConfig_3000.ConfigList(Define_7100N.Parade_3000.U10Function_Output6).ModValue, ParaSet_7100N.Output_20_C, ParaSet_7100N.Output_20_TW, ParaSet_7100N.Output_20_E)
            End If

            ' Bits 2 to 7 of Out1toout8 drive the six output lamps in order, and bits 0 and 1
            ' drive the last two lamps.
            SetOutputPic(Define_7100N.RealTimeByteData(Define_7100N.BTONO.Out1toout8), 2, Me.PictureBox14)

            SetOutputPic(Define_7100N.RealTimeByteData(Define_7100N.BTONO.Out1toout8), 3, Me.PictureBox15)

            SetOutputPic(Define_7100N.RealTimeByteData(Define_7100N.BTONO.Out1toout8), 4, Me.PictureBox16)

            SetOutputPic(Define_7100N.RealTimeByteData(Define_7100N.BTONO.Out1toout8), 5, Me.PictureBox17)

            SetOutputPic(Define_7100N.RealTimeByteData(Define_7100N.BTONO.Out1toout8), 6, Me.PictureBox43)

            SetOutputPic(Define_7100N.RealTimeByteData(Define_7100N.BTONO.Out1toout8), 7, Me.PictureBox44)

            SetOutputPic(Define_7100N.RealTimeByteData(Define_7100N.BTONO.Out1toout8), 0, Me.PictureBox35) '输出9
            SetOutputPic(Define_7100N.RealTimeByteData(Define_7100N.BTONO.Out1toout8), 1, Me.PictureBox39) '输出10

            ' Each configured output gets a pair of buttons, shown only when that output's
            ' function value is 26. This is the same BigConfig_3000 value that picked its caption
            ' above.
            If Define_7100N.BigConfig_3000.ConfigList(Define_7100N.Parade_3000.U10Function_Output1).ModValue = 26 Then 'RS232控制
                Me.Button1.Visible = True
                Me.Button2.Visible = True
            Else
                Me.Button1.Visible = False
                Me.Button2.Visible = False
            End If

            If Define_7100N.BigConfig_3000.ConfigList(Define_7100N.Parade_3000.U10Function_Output2).ModValue = 26 Then
                Me.Button3.Visible = True
                Me.Button4.Visible = True
            Else
                Me.Button3.Visible = False
                Me.Button4.Visible = False
            End If

            If Define_7100N.BigConfig_3000.ConfigList(Define_7100N.Parade_3000.U10Function_Output3).ModValue = 26 Then
                Me.Button5.Visible = True
                Me.Button6.Visible = True
            Else
                Me.Button5.Visible = False
                Me.Button6.Visible = False
            End If

            If Define_7100N.BigConfig_3000.ConfigList(Define_7100N.Parade_3000.U10Function_Output4).ModValue = 26 Then
                Me.Button7.Visible = True
                Me.Button8.Visible = True
            Else
                Me.Button7.Visible = False
                Me.Button8.Visible = False
            End If

            If Define_7100N.BigConfig_3000.ConfigList(Define_7100N.Parade_3000.U10Function_Output5).ModValue = 26 Then
                Me.Button9.Visible = True
                Me.Button10.Visible = True
            Else
                Me.Button9.Visible = False
                Me.Button10.Visible = False
            End If

            If Define_7100N.BigConfig_3000.ConfigList(Define_7100N.Parade_3000.U10Function_Output6).ModValue = 26 Then
                Me.Button11.Visible = True
                Me.Button12.Visible = True
            Else
                Me.Button11.Visible = False
                Me.Button12.Visible = False
            End If

            ' Hours use "######0:", so they are never padded and show at least one digit, while
            ' minutes and seconds are padded to two. Hours 1234, minutes 5 and seconds 9 show
            ' "1234:05:09", and all zeros show "0:00:00".
            Label91.Text = Format(Define_7100N.RealTimeData(Define_7100N.RTONO.RmainsHh), "######0:") & Format(Define_7100N.RealTimeData(Define_7100N.RTONO.RmainsMh), "00:") & Format(Define_7100N.RealTimeData(Define_7100N.RTONO.RmainsSh), "00")
            Label92.Text = CStr(Define_7100N.RealTimeData(Define_7100N.RTONO.SysportV))

            '--------------------------------------------
            '100%油门水门

            Label96.Text = Format(NorleNix.SharedFun.CU16toInt32(Define_7100N.RealTimeData(Define_7100N.RTONO.MotoroilmIh), Define_7100N.RealTimeData(Define_7100N.RTONO.MotoroilmIl), False) / 10, "0.0")
            ' This pair is passed in the same high-then-low order as its neighbours: 159 first,
            ' then 158.
            Label97.Text = Format(NorleNix.SharedFun.CU16toInt32(Define_7100N.RealTimeData(159), Define_7100N.RealTimeData(158), False) / 10, "0.0")
            Label99.Text = Format(NorleNix.SharedFun.CU16toInt32(Define_7100N.RealTimeData(Define_7100N.RTONO.MotorfuelmIh), Define_7100N.RealTimeData(Define_7100N.RTONO.MotorfuelmIl), False) / 10, "0.0")
            Label90.Text = Format(Define_7100N.RealTimeData(Define_7100N.RTONO.Motor100ch), "######0:") & Format(Define_7100N.RealTimeData(Define_7100N.RTONO.Motor100cm), "00:") & Format(Define_7100N.RealTimeData(Define_7100N.RTONO.Motor100cs), "00")
            '--------------------------------------------
            GroupBox3.Visible = CBool(IIf(Define_7100N.BigConfig_1900.ConfigList(Define_7100N.Parade_1900.IsFuelOilConsume).ModValue = 1, True, False))
            Label90.Visible = GroupBox3.Visible
            ' These lamps test bits 11, 10, 9 and 0 of word 0, and bits 0 to 3 of word 43, through
            ' the same SetOutputPic used for the outputs.
            SetOutputPic(Define_7100N.RealTimeByteData(0), 11, Me.PictureBox30)
            SetOutputPic(Define_7100N.RealTimeByteData(0), 10, Me.PictureBox31)
            SetOutputPic(Define_7100N.RealTimeByteData(0), 9, Me.PictureBox45)

            SetOutputPic(Define_7100N.RealTimeByteData(43), 0, Me.PictureBox46)
            SetOutputPic(Define_7100N.RealTimeByteData(43), 1, Me.PictureBox47)
            SetOutputPic(Define_7100N.RealTimeByteData(43), 2, Me.PictureBox48)
            SetOutputPic(Define_7100N.RealTimeByteData(43), 3, Me.PictureBox49)

            SetOutputPic(Define_7100N.RealTimeByteData(0), 0, Me.PictureBox50)

            '****************报警***************
            List停机报警.Clear()
            List跳闸停机.Clear()
            List警告.Clear()
            List跳闸不停机.Clear()
            List指示.Clear()

            ' Each call receives its target list, the whole byte status array, a start and end
            ' index and three text tables. Shutdown, trip, warning, brake and reminder each use
            ' their own start, end and tables.
            GetAlarmStr2(List停机报警, Define_7100N.RealTimeByteData, Define_7100N.AlarmStartRTB.ShutDown0_Start, Define_7100N.AlarmEndRTB.ShutDown0_End, ParaSet_7100N.ShutDown0_C, ParaSet_7100N.ShutDown0_TW, ParaSet_7100N.ShutDown0_E)
            GetAlarmStr2(List跳闸停机, Define_7100N.RealTimeByteData, Define_7100N.AlarmStartRTB.Trip_Start, Define_7100N.AlarmEndRTB.Trip_End, ParaSet_7100N.Trip_C, ParaSet_7100N.Trip_TW, ParaSet_7100N.Trip_E)
            GetAlarmStr2(List警告, Define_7100N.RealTimeByteData, Define_7100N.AlarmStartRTB.Alarm0_Start, Define_7100N.AlarmEndRTB.Alarm0_End, ParaSet_7100N.Alarm0_C, ParaSet_7100N.Alarm0_TW, ParaSet_7100N.Alarm0_E)
            GetAlarmStr2(List跳闸不停机, Define_7100N.RealTimeByteData, Define_7100N.AlarmStartRTB.Brake_Start, Define_7100N.AlarmEndRTB.Brake_End, ParaSet_7100N.Brake_C, ParaSet_7100N.Brake_TW, ParaSet_7100N.Brake_E)
            GetAlarmStr2(List指示, Define_7100N.RealTimeByteData, Define_7100N.AlarmStartRTB.Reminder_Start, Define_7100N.AlarmEndRTB.Reminder_End, ParaSet_7100N.Reminder_C, ParaSet_7100N.Reminder_TW, ParaSet_7100N.Reminder_E)
            '------------------------------------------------------------------------------------------------------
            If List停机报警.Count = 0 Then
                Label43.Visible = False
                ListBox1.Visible = False
            Else


                Label43.Visible = True
                ListBox1.Visible = True
                ' The items are replaced only when they differ, so an unchanged list keeps its
                ' selection and scroll position from tick to tick. A different count triggers an
                ' immediate rebuild.
                If List停机报警.Count <> ListBox1.Items.Count Then
                    ListBox1.Items.Clear()
                    ListBox1.Items.AddRange(List停机报警.ToArray)
                Else
                    ' With equal counts, items are compared one by one. On the first mismatch the
                    ' whole ListBox is rebuilt. Later comparisons then read the new contents,
                    ' which match, so the rebuild happens at most once per tick.
                    For i = 0 To List停机报警.Count - 1
                        If List停机报警(i) <> ListBox1.Items(i).ToString Then
                            ListBox1.Items.Clear()
                            ListBox1.Items.AddRange(List停机报警.ToArray)
                        End If
                    Next
                End If
                ' The header shows the caption text followed by the item count. Three active
                ' shutdown alarms give the caption with "(3)" appended.
                Label43.Text = LabelShutdown & "(" & List停机报警.Count & ")"

                ' The header swaps between red-on-white and white-on-red on each tick, so it
                ' blinks with a period of two ticks. If it starts in any other colour, the first
                ' visible tick turns it red.
                If Label43.BackColor = Color.Red Then
                    Label43.BackColor = Color.White
                    Label43.ForeColor = Color.Red
                Else
                    Label43.BackColor = Color.Red
                    Label43.ForeColor = Color.White
                End If
            End If

            '------------------------------------------------------------------------------------------------------
            If List跳闸停机.Count = 0 Then
                Label29.Visible = False
                Me.ListBox2.Visible = False
            Else


                Label29.Visible = True
                ListBox2.Visible = True
                ' The trip list is synchronised with ListBox2 in the same way, replacing the items
                ' only when the count or any item text differs.
                If List跳闸停机.Count <> ListBox2.Items.Count Then
                    ListBox2.Items.Clear()
                    ListBox2.Items.AddRange(List跳闸停机.ToArray)
                Else
                    For i = 0 To List跳闸停机.Count - 1
                        If List跳闸停机(i) <> ListBox2.Items(i).ToString Then
                            ListBox2.Items.Clear()
                            ListBox2.Items.AddRange(List跳闸停机.ToArray)
                        End If
                    Next
                End If
                Label29.Text = LabelTrip & "(" & List跳闸停机.Count & ")"

                ' This blink uses purple in place of red, but follows the same two-tick toggle.
                If Label29.BackColor = Color.Purple Then
                    Me.Label29.BackColor = Color.White
                    Me.Label29.ForeColor = Color.Purple
                Else
                    Me.Label29.BackColor = Color.Purple
                    Me.Label29.ForeColor = Color.White
                End If
            End If

            '------------------------------------------------------------------------------------------------------------
            If List跳闸不停机.Count = 0 Then
                Label27.Visible = False
                ListBox3.Visible = False
            Else

                Label27.Visible = True
                ListBox3.Visible = True
                ' The brake list is kept in ListBox3 using the same count check followed by an
                ' item-by-item check.
                If List跳闸不停机.Count <> ListBox3.Items.Count Then
                    ListBox3.Items.Clear()
                    ListBox3.Items.AddRange(List跳闸不停机.ToArray)
                Else
                    For i = 0 To List跳闸不停机.Count - 1
                        If List跳闸不停机(i) <> ListBox3.Items(i).ToString Then
                            ListBox3.Items.Clear()
                            ListBox3.Items.AddRange(List跳闸不停机.ToArray)
                        End If
                    Next
                End If
                Label27.Text = LabelClosemains & "(" & List跳闸不停机.Count & ")"

                ' This blink uses olive, and both states are swapped on each tick.
                If Label27.BackColor = Color.Olive Then
                    Label27.BackColor = Color.White
                    Label27.ForeColor = Color.Olive
                Else
                    Label27.BackColor = Color.Olive
                    Label27.ForeColor = Color.White
                End If
            End If
            '-----------------------------------------------------------------------
            If List警告.Count = 0 Then
                Label46.Visible = False
                ListBox4.Visible = False
            Else

                Label46.Visible = True
                ListBox4.Visible = True
                ' The warning list is kept in ListBox4 using the same steps.
                If List警告.Count <> ListBox4.Items.Count Then
                    ListBox4.Items.Clear()
                    ListBox4.Items.AddRange(List警告.ToArray)
                Else
                    For i = 0 To List警告.Count - 1
                        If List警告(i) <> ListBox4.Items(i).ToString Then
                            ListBox4.Items.Clear()
                            ListBox4.Items.AddRange(List警告.ToArray)
                        End If
                    Next
                End If
                Label46.Text = LabelAlarm & "(" & List警告.Count & ")"

                ' Only the background alternates between yellow and white. The text stays black in
                ' both states so it remains readable on yellow.
                If Label46.BackColor = Color.Yellow Then
                    Label46.BackColor = Color.White
                    Label46.ForeColor = Color.Black
                Else
                    Label46.BackColor = Color.Yellow
                    Label46.ForeColor = Color.Black
                End If
            End If

            '---------------------------------------------------------------------------
            If List指示.Count = 0 Then
                Label28.Visible = False
                ListBox5.Visible = False
            Else

                Label28.Visible = True
                ListBox5.Visible = True
                ' The reminder list is kept in ListBox5 using the same steps.
                If List指示.Count <> ListBox5.Items.Count Then
                    ListBox5.Items.Clear()
                    ListBox5.Items.AddRange(List指示.ToArray)
                Else
                    For i = 0 To List指示.Count - 1
                        If List指示(i) <> ListBox5.Items(i).ToString Then
                            ListBox5.Items.Clear()
                            ListBox5.Items.AddRange(List指示.ToArray)
                        End If
                    Next
                End If
                Label28.Text = LabelIndication & "(" & List指示.Count & ")"

                ' This blink uses lime green and white, following the same two-tick toggle as the
                ' other headers.
                If Label28.BackColor = Color.LimeGreen Then
                    Label28.BackColor = Color.White
                    Label28.ForeColor = Color.LimeGreen
                Else
                    Label28.BackColor = Color.LimeGreen
                    Label28.ForeColor = Color.White
                End If
            End If
        End If

    End Sub

End Class
