' Refreshes the status form on every timer tick from shared buffers: RealTimeData holds word
' values and RealTimeByteData holds bit-packed flag bytes, while BigConfig_1000, BigConfig_2000
' and BigConfig_1101 supply configured codes and modes. When ComData_Err is set, readings become
' placeholders, indicators go gray, and the lists and status labels are hidden. Otherwise each
' control is rebuilt from the buffers. The handler only reads those shared values and writes
' controls, so the buffers must already be filled when a tick fires. The shutdown and alarm lists
' are rebuilt on each tick, and their header labels swap colors so they flash while entries exist.
Imports NorleNix.Common
Imports NorleNix.SharedFun

Partial Public Class Frm_GenStatus
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Picks the offline or the live display once per tick. The only state that carries from one
    ''' tick to the next is held in the controls, such as list box items and the header label colors
    ''' used for flashing.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' ComData_Err selects the offline view. Every value is replaced by a placeholder so that
        ' readings from before the error do not stay on screen.
        If ComData_Err Then
            Label9.Text = "- - -"
            Label10.Text = "- - -"
            Label11.Text = "- - -"

            Label32.Text = "- - -"
            Label33.Text = "- - -"
            Label34.Text = "- - -"
            Label35.Text = "- - -"

            ' In the offline view the input and output captions come from InputStr and OutputStr,
            ' not from the configured codes used by the live branch.
            Label56.Text = InputStr(0)
            Label66.Text = InputStr(1)
            Label55.Text = InputStr(2)
            Label54.Text = InputStr(3)
            PictureBox1.Image = My.Resources.开关_断
            PictureBox2.Image = My.Resources.开关_断
            PictureBox3.Image = My.Resources.开关_断
            PictureBox4.Image = My.Resources.开关_断
            PictureBox5.Image = My.Resources.开关_断

            Label42.Text = OutputStr(0)
            Label21.Text = OutputStr(1)
            Label22.Text = OutputStr(2)
            Label23.Text = OutputStr(3)
            Label49.Text = OutputStr(4)

            PictureBox14.Image = My.Resources.Green_Ulight
            PictureBox15.Image = My.Resources.Green_Ulight
            PictureBox16.Image = My.Resources.Green_Ulight
            PictureBox17.Image = My.Resources.Green_Ulight
            PictureBox5.Image = My.Resources.Green_Ulight

            Label91.Text = "- - -"
            Label92.Text = "- - -"
            Label90.Text = "- - -"
            PictureBox30.Image = My.Resources.Green_Ulight
            PictureBox31.Image = My.Resources.Green_Ulight
            PictureBox32.Image = My.Resources.Green_Ulight

            Label118.Text = "XX-XX-XX"
            Label120.Text = "XX:XX:XX"

            Label15.Text = "- - -"
            Label20.Text = "- - -"

            Label24.Text = "- - -"

            ' Hiding the lists leaves their items in place. When communication returns, the live
            ' branch compares against those items before rebuilding them.
            Label43.Visible = False : ListBox1.Visible = False
            Label46.Visible = False : ListBox4.Visible = False

            ' Panel2 stays disabled until the live branch enables it again.
            Panel2.Enabled = False

            PictureBox10.Image = My.Resources.load_gray
            PictureBox11.Image = My.Resources.mains_CO_gray
            PictureBox12.Image = My.Resources.gem_CO_gray

            PictureBox18.Image = My.Resources.main_gray
            PictureBox19.Image = My.Resources.gen_gray

            PictureBox38.Image = My.Resources.Load_6110_Gray
            PictureBox37.Image = My.Resources.Close
            PictureBox36.Image = My.Resources.Open
            PictureBox34.Image = My.Resources.gen_gray

            PictureBox6.Image = My.Resources._auto
            PictureBox7.Image = My.Resources.start
            PictureBox8.Image = My.Resources.manual
            PictureBox9.Image = My.Resources._stop

            PictureBox20.Image = My.Resources.Led_Q_gray
            PictureBox21.Image = My.Resources.Led_Q_gray
            PictureBox22.Image = My.Resources.Led_Q_gray

            ' These status labels are shown again only by the live branch, and there Label45 and
            ' Label48 also depend on their status codes.
            Label36.Visible = False
            Label30.Visible = False
            Label48.Visible = False
            Label45.Visible = False

        Else

            ' Speed is shown as received. Voltages arrive in tenths, so 2305 shows as 230.5 V.
            Label9.Text = CStr(RealTimeData(23)) & " r/min"
            Label10.Text = Format(RealTimeData(24) / 10, "0.0") & " V"                     '三相电压
            Label11.Text = Format(RealTimeData(25) / 10, "0.0") & " V"


            ' Conversion and units for these readings are left to GetTempValue and GetPressValue.
            Label32.Text = GetTempValue(RealTimeData(17), 0)
            Label33.Text = GetPressValue(RealTimeData(19), 0, False)
            ' ConfigList(79) packs two sensor selections into one value. When the high byte is
            ' nonzero, the level reading is shown and its input (Label55, PictureBox3) is
            ' disabled; when it is 0, the reverse holds. For &H0102 the high byte is 1, so the
            ' level reading appears.
            If (BigConfig_1000.ConfigList(79).ModValue >> 8) = 0 Then
                Label29.Enabled = False
                Label34.Enabled = False
                Label34.Text = "- - -"
                Label55.Enabled = True
                PictureBox3.Enabled = True
            Else
                Label29.Enabled = True
                Label34.Enabled = True
                Label34.Text = GetLevelValue(RealTimeData(21))
                Label55.Enabled = False
                PictureBox3.Enabled = False
            End If

            ' The low byte decides how RealTimeData(30) is shown. A value of 0 hides the reading
            ' and frees the fourth input. Values 1, 2 and 3 pass it through GetTempValue,
            ' GetPressValue and GetLevelValue respectively. Any other value keeps the label
            ' enabled but shows a placeholder. For &H0102 the low byte is 2, so the pressure path
            ' is used.
            Select Case BigConfig_1000.ConfigList(79).ModValue And &HFF
                Case 0
                    Label31.Enabled = False
                    Label35.Enabled = False
                    Label35.Text = "- - -"
                    Label54.Enabled = True
                    PictureBox4.Enabled = True
                Case 1
                    Label31.Enabled = True
                    Label35.Enabled = True
                    Label35.Text = GetTempValue(RealTimeData(30), 0)
                    Label54.Enabled = False
                    PictureBox4.Enabled = False
                Case 2
                    Label31.Enabled = True
                    Label35.Enabled = True
                    Label35.Text = GetPressValue(RealTimeData(30), 0, False)
                    Label54.Enabled = False
                    PictureBox4.Enabled = False
                Case 3
                    Label31.Enabled = True
                    Label35.Enabled = True
                    Label35.Text = GetLevelValue(RealTimeData(30))
                    Label54.Enabled = False
                    PictureBox4.Enabled = False
                Case Else
                    Label31.Enabled = True
                    Label35.Enabled = True
                    Label35.Text = "- - -"
                    Label54.Enabled = False
                    PictureBox4.Enabled = False
            End Select



            ' Both branches read the same configured codes from ConfigList 58, 60, 62 and 64. They
            ' differ only in which caption tables turn those codes into text.
            If ContrConfigName = "HGM410N" Then
                Label56.Text = GetLanString(BigConfig_1000.ConfigList(58).ModValue, Input_10_C, Input_10_TW, Input_10_E)
                Label66.Text = GetLanString(BigConfig_1000.ConfigList(60).ModValue, Input_10_C, Input_10_TW, Input_10_E)
                Label55.Text = GetLanString(BigConfig_1000.ConfigList(62).ModValue, Input_10_C, Input_10_TW, Input_10_E)
                Label54.Text = GetLanString(BigConfig_1000.ConfigList(64).ModValue, Input_10_C, Input_10_TW, Input_10_E)
            Else
                Label56.Text = GetLanString(BigConfig_1000.ConfigList(58).ModValue, Input_20_C, Input_20_TW, Input_20_E)
                Label66.Text = GetLanString(BigConfig_1000.ConfigList(60).ModValue, Input_20_C, Input_20_TW, Input_20_E)
                Label55.Text = GetLanString(BigConfig_1000.ConfigList(62).ModValue, Input_20_C, Input_20_TW, Input_20_E)
                Label54.Text = GetLanString(BigConfig_1000.ConfigList(64).ModValue, Input_20_C, Input_20_TW, Input_20_E)
            End If


            ' Bits 1 to 4 of RealTimeByteData(6) drive the four input pictures and bit 0 drives
            ' the picture below. Bits 5 to 7 of the same byte are read again later as shutdown
            ' entries.
            SetInputPic(RealTimeByteData(6), 1, PictureBox1)
            SetInputPic(RealTimeByteData(6), 2, PictureBox2)
            SetInputPic(RealTimeByteData(6), 3, PictureBox3)
            SetInputPic(RealTimeByteData(6), 4, PictureBox4)

            ' A set bit 0 selects the 急停_断 image and a clear bit selects 急停_合.
            If BitByteN(RealTimeByteData(6), &H0) Then
                PictureBox13.Image = My.Resources.急停_断
            Else
                PictureBox13.Image = My.Resources.急停_合
            End If
            ' Output captions come from the configured codes in ConfigList 52 to 56, using the
            ' same table choice as the inputs.
            If ContrConfigName = "HGM410N" Then
                Label42.Text = GetLanString(BigConfig_1000.ConfigList(52).ModValue, Output_10_C, Output_10_TW, Output_10_E)
                Label21.Text = GetLanString(BigConfig_1000.ConfigList(53).ModValue, Output_10_C, Output_10_TW, Output_10_E)
                Label22.Text = GetLanString(BigConfig_1000.ConfigList(54).ModValue, Output_10_C, Output_10_TW, Output_10_E)
                Label23.Text = GetLanString(BigConfig_1000.ConfigList(55).ModValue, Output_10_C, Output_10_TW, Output_10_E)
                Label49.Text = GetLanString(BigConfig_1000.ConfigList(56).ModValue, Output_10_C, Output_10_TW, Output_10_E)
            Else
                Label42.Text = GetLanString(BigConfig_1000.ConfigList(52).ModValue, Output_20_C, Output_20_TW, Output_20_E)
                Label21.Text = GetLanString(BigConfig_1000.ConfigList(53).ModValue, Output_20_C, Output_20_TW, Output_20_E)
                Label22.Text = GetLanString(BigConfig_1000.ConfigList(54).ModValue, Output_20_C, Output_20_TW, Output_20_E)
                Label23.Text = GetLanString(BigConfig_1000.ConfigList(55).ModValue, Output_20_C, Output_20_TW, Output_20_E)
                Label49.Text = GetLanString(BigConfig_1000.ConfigList(56).ModValue, Output_20_C, Output_20_TW, Output_20_E)
            End If

            ' Bits 2 to 6 of byte 7 map in order onto the five output pictures, and bits 1 and 0
            ' go to two more pictures. Bit 7 of this byte is read later as an alarm.
            SetOutputPic(RealTimeByteData(7), 2, PictureBox14)
            SetOutputPic(RealTimeByteData(7), 3, PictureBox15)
            SetOutputPic(RealTimeByteData(7), 4, PictureBox16)
            SetOutputPic(RealTimeByteData(7), 5, PictureBox17)
            SetOutputPic(RealTimeByteData(7), 6, PictureBox5)


            SetOutputPic(RealTimeByteData(7), 1, PictureBox35)
            SetOutputPic(RealTimeByteData(7), 0, PictureBox39)


            ' Multiplication and addition bind tighter than &, so the two words combine before
            ' concatenation: 1 and 2345 give 12345, followed by the values from 44 and 45
            ' separated by colons.
            Label91.Text = RealTimeData(42) * 10000 + RealTimeData(43) & ":" & RealTimeData(44) & ":" & RealTimeData(45)
            ' The count uses the same high*10000 + low combination, so 3 and 17 give 30017.
            Label92.Text = RealTimeData(46) * 10000 + RealTimeData(47)

            ' When ConfigList(21) is 0, the label shows hours and minutes from RealTimeData 32 and
            ' 33. Otherwise it shows a configured date from ConfigList 22 to 24: 2000 is added to
            ' the year value, and month and day are padded to two digits, so 3 becomes 03.
            If BigConfig_2000.ConfigList(21).ModValue = 0 Then
                Label90.Text = RealTimeData(32) & " h " & RealTimeData(33) & " min"
            Else
                Label90.Text = BigConfig_2000.ConfigList(22).ModValue + 2000 & " - " & Format(BigConfig_2000.ConfigList(23).ModValue, "00") & " - " & Format(BigConfig_2000.ConfigList(24).ModValue, "00")
            End If



            If BigConfig_1101.ConfigList(3).ModValue = 0 Then
            Else
            End If

            ' Bits 2 to 4 of byte 8 drive three more output pictures. Bit 1 and bits 6 to 7 of
            ' this byte are used further down.
            SetOutputPic(RealTimeByteData(8), 2, PictureBox30)
            SetOutputPic(RealTimeByteData(8), 3, PictureBox31)
            SetOutputPic(RealTimeByteData(8), 4, PictureBox32)

            ' Status code 0 is shown alone. Code 1 always has the seconds from RealTimeData(41)
            ' appended, even when that value is 0. Any other code hides the label.
            Select Case RealTimeData(40)
                Case 0, 1
                    Label45.Visible = True
                    If RealTimeData(40) = 0 Then
                        Label45.Text = GetLanString(RealTimeData(40), MainStatus_C, MainStatus_TW, MainStatus_E)
                    Else
                        Label45.Text = GetLanString(RealTimeData(40), MainStatus_C, MainStatus_TW, MainStatus_E) & "   " & RealTimeData(41) & "s"
                    End If
                Case Else
                    Label45.Visible = False
            End Select

            ' Each field keeps only the last two characters of its value's text and is then padded
            ' back to two digits, so 123 gives 23 and 5 gives 05. The year gets a leading 20, and
            ' RealTimeData(75) is appended in brackets unchanged.
            Label118.Text = "20" & Format(Val(Strings.Right(RealTimeData(72), 2)), "00") & "-" & Format(Val(Strings.Right(RealTimeData(73), 2)), "00") & "-" & Format(Val(Strings.Right(RealTimeData(74), 2)), "00") & "(" & RealTimeData(75) & ")"
            Label120.Text = Format(Val(Strings.Right(RealTimeData(76), 2)), "00") & ":" & Format(Val(Strings.Right(RealTimeData(77), 2)), "00") & ":" & Format(Val(Strings.Right(RealTimeData(78), 2)), "00")
            ' Both values arrive in tenths, so 125 shows as V 12.5.
            Label15.Text = "V " & Format(RealTimeData(50) / 10, "0.0")
            Label20.Text = "V " & Format(RealTimeData(51) / 10, "0.0")

            ' Uses the same two-character trimming and padding as the clock date above.
            Label24.Text = "20" & Format(Val(Strings.Right(RealTimeData(79), 2)), "00") & "-" & Format(Val(Strings.Right(RealTimeData(80), 2)), "00") & "-" & Format(Val(Strings.Right(RealTimeData(81), 2)), "00")

            ' Both lists are emptied before the scans, so an entry disappears on the first tick
            ' after its bit clears.
            ShutDownList.Clear()
            AlarmList.Clear()

            ' Each call passes one status byte with a first and last bit to GetAlarmStr, which
            ' fills the given list using the matching caption tables. Bytes 1 to 4 are scanned in
            ' full. From the other bytes only some bits are scanned: bits 4 to 7 of byte 5, bits 5
            ' to 7 of byte 6, bit 7 of byte 7, bits 6 to 7 of byte 8, and bits 1 to 5 of byte 9.
            GetAlarmStr(ShutDownList, RealTimeByteData(1), 0, 7, ShutDown1_C, ShutDown1_TW, ShutDown1_E, -1)
            GetAlarmStr(ShutDownList, RealTimeByteData(2), 0, 7, ShutDown2_C, ShutDown2_TW, ShutDown2_E, -1)
            GetAlarmStr(ShutDownList, RealTimeByteData(5), 4, 7, ShutDown3_C, ShutDown3_TW, ShutDown3_E, 5)
            GetAlarmStr(ShutDownList, RealTimeByteData(6), 5, 7, ShutDown4_C, ShutDown4_TW, ShutDown4_E, 6)
            GetAlarmStr(AlarmList, RealTimeByteData(3), 0, 7, Alarm1_C, Alarm1_TW, Alarm1_E, -1)
            GetAlarmStr(AlarmList, RealTimeByteData(4), 0, 7, Alarm2_C, Alarm2_TW, Alarm2_E, 4)
            GetAlarmStr(AlarmList, RealTimeByteData(7), 7, 7, Alarm3_C, Alarm3_TW, Alarm3_E, -1)
            GetAlarmStr(AlarmList, RealTimeByteData(8), 6, 7, Alarm4_C, Alarm4_TW, Alarm4_E, -1)
            GetAlarmStr(AlarmList, RealTimeByteData(9), 1, 5, Alarm5_C, Alarm5_TW, Alarm5_E, -1)

            ' With no shutdowns, both the header and the list are hidden. Their old items stay in
            ' the list box until the next rebuild.
            If ShutDownList.Count = 0 Then
                Label43.Visible = False : ListBox1.Visible = False
            Else
                Label43.Visible = True : ListBox1.Visible = True

                ' The list box is rebuilt only when the count or any entry's text differs, so an
                ' unchanged list is left as it is between ticks.
                If ShutDownList.Count <> ListBox1.Items.Count Then
                    ListBox1.Items.Clear()
                    ListBox1.Items.AddRange(ShutDownList.ToArray)
                Else  '若和报警个数一样，再判断内容是否相同
                    For kk As Integer = 0 To ShutDownList.Count - 1
                        If ShutDownList(kk) <> ListBox1.Items(kk).ToString Then
                            ListBox1.Items.Clear()
                            ListBox1.Items.AddRange(ShutDownList.ToArray)
                        End If
                    Next kk
                End If
                ' The header shows the shutdown caption followed by the current count in brackets.
                Label43.Text = LabelShutdown & "(" & ShutDownList.Count & ")"

                ' Red and white are swapped on each tick, so the header flashes at the timer
                ' interval for as long as any shutdown is present.
                If Label43.BackColor = Color.Red Then
                    Label43.BackColor = Color.White : Label43.ForeColor = Color.Red
                Else
                    Label43.BackColor = Color.Red : Label43.ForeColor = Color.White
                End If
            End If

            ' Alarms follow the same show, compare and rebuild pattern as shutdowns, using
            ' ListBox4 and Label46.
            If AlarmList.Count = 0 Then
                Label46.Visible = False : ListBox4.Visible = False
            Else
                Label46.Visible = True : ListBox4.Visible = True
                If AlarmList.Count <> ListBox4.Items.Count Then
                    ListBox4.Items.Clear()
                    ListBox4.Items.AddRange(AlarmList.ToArray)
                Else
                    For kk As Integer = 0 To AlarmList.Count - 1
                        If AlarmList(kk) <> ListBox4.Items(kk).ToString Then
                            ListBox4.Items.Clear()
                            ListBox4.Items.AddRange(AlarmList.ToArray)
                        End If
                    Next kk
                End If

                Label46.Text = LabelAlarm & "(" & AlarmList.Count & ")"
                ' The alarm header alternates between a yellow and a white background while the
                ' text stays black, giving a slower-looking warning flash than the shutdown
                ' header.
                If Label46.BackColor = Color.Yellow Then
                    Label46.BackColor = Color.White : Label46.ForeColor = Color.Black
                Else
                    Label46.BackColor = Color.Yellow : Label46.ForeColor = Color.Black
                End If
            End If

            '处理信号指示灯
            Panel2.Enabled = True
            ' Bits 6 and 7 of byte 0 each light their own changeover picture and the shared load
            ' picture. Neither else branch grays the load picture, so the check after them grays
            ' it only when both bits are clear.
            If BitByteN(RealTimeByteData(0), 6) Then
                PictureBox11.Image = My.Resources.mains_CO_green
                PictureBox10.Image = My.Resources.load_green
            Else
                PictureBox11.Image = My.Resources.mains_CO_gray
            End If
            If BitByteN(RealTimeByteData(0), 7) Then
                PictureBox12.Image = My.Resources.gen_CO_green
                PictureBox10.Image = My.Resources.load_green
                PictureBox38.Image = My.Resources.Load_6110_Green
            Else
                PictureBox38.Image = My.Resources.Load_6110_Gray
                PictureBox12.Image = My.Resources.gem_CO_gray
            End If
            If Not BitByteN(RealTimeByteData(0), 6) And Not BitByteN(RealTimeByteData(0), 7) Then
                PictureBox10.Image = My.Resources.load_gray
            End If

            ' Bit 1 of byte 8 drives one picture. Bit 0 of byte 9 then drives two pictures
            ' together, PictureBox19 and PictureBox34.
            If BitByteN(RealTimeByteData(8), 1) Then
                PictureBox18.Image = My.Resources.mains_green
            Else
                PictureBox18.Image = My.Resources.main_gray
            End If

            If BitByteN(RealTimeByteData(9), 0) Then
                PictureBox19.Image = My.Resources.gen_green
                PictureBox34.Image = My.Resources.gen_green
            Else
                PictureBox19.Image = My.Resources.gen_gray
                PictureBox34.Image = My.Resources.gen_gray
            End If


            ' Bits 1 to 3 of byte 5 each turn one LED picture red when set and gray when clear.
            If BitByteN(RealTimeByteData(5), 1) Then
                PictureBox20.Image = My.Resources.Led_Q_red
            Else
                PictureBox20.Image = My.Resources.Led_Q_gray
            End If

            If BitByteN(RealTimeByteData(5), 2) Then
                PictureBox21.Image = My.Resources.Led_Q_red
            Else
                PictureBox21.Image = My.Resources.Led_Q_gray
            End If

            If BitByteN(RealTimeByteData(5), 3) Then
                PictureBox22.Image = My.Resources.Led_Q_red
            Else
                PictureBox22.Image = My.Resources.Led_Q_gray
            End If

            Label36.Visible = True

            ' Code 0 is shown without a timer. Any other code gets the seconds from
            ' RealTimeData(39) appended, but only when that value is nonzero.
            Select Case RealTimeData(38)
                Case 0
                    Label36.Text = GetLanString(RealTimeData(38), ATSStatus_C, ATSStatus_TW, ATSStatus_E)
                Case Else
                    If RealTimeData(39) = 0 Then
                        Label36.Text = GetLanString(RealTimeData(38), ATSStatus_C, ATSStatus_TW, ATSStatus_E)
                    Else
                        Label36.Text = GetLanString(RealTimeData(38), ATSStatus_C, ATSStatus_TW, ATSStatus_E) & "   " & RealTimeData(39) & "s"
                    End If
            End Select

            Label30.Visible = True


            ' Codes 0, 2, 8, 9 and 14 never show seconds. Every other code has RealTimeData(35)
            ' appended in seconds when it is nonzero.
            Select Case RealTimeData(34)
                Case 0, 2, 8, 9, 14
                    Label30.Text = GetLanString(RealTimeData(34), GensStatus_C, GensStatus_TW, GensStatus_E)
                Case Else
                    If RealTimeData(35) <> 0 Then
                        Label30.Text = GetLanString(RealTimeData(34), GensStatus_C, GensStatus_TW, GensStatus_E) & "   " & RealTimeData(35) & "s"
                    Else
                        Label30.Text = GetLanString(RealTimeData(34), GensStatus_C, GensStatus_TW, GensStatus_E)
                    End If
            End Select


            ' Only codes 0 and 1 make the label visible, and the seconds from RealTimeData(37) are
            ' appended when nonzero. Any other code hides it.
            Select Case RealTimeData(36)
                Case 0, 1
                    Label48.Visible = True
                    If RealTimeData(37) = 0 Then
                        Label48.Text = GetLanString(RealTimeData(36), RemoteStartStatus_C, RemoteStartStatus_TW, RemoteStartStatus_E)
                    Else
                        Label48.Text = GetLanString(RealTimeData(36), RemoteStartStatus_C, RemoteStartStatus_TW, RemoteStartStatus_E) & "   " & RealTimeData(37) & "s"
                    End If
                Case Else
                    Label48.Visible = False
            End Select
        End If


    End Sub

End Class
