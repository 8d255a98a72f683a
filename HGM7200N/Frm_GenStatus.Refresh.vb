' Refreshes the status form from the latest controller data on each timer tick. The data comes
' from shared arrays (RealTimeData, RealTimeByteData) and configuration lists (BigConfig_*), and
' the text comes from language tables passed to GetLanString. If ComData_Err is set, every reading
' becomes a placeholder and every indicator is reset. Otherwise the tick formats the readings,
' timers, clock, barcode, input and output states and alarm lists. Several branches depend on the
' ContrConfigName value and on configuration values that decide which readings are shown and how
' they are read.
Imports System.Drawing.Imaging
Imports NorleNix

Partial Public Class Frm_GenStatus
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The only routine here. Each tick fully repaints the form from the current contents of the
    ''' shared arrays, so the screen lags the data by at most one timer interval. Fields left
    ''' untouched by a branch keep whatever the previous tick wrote.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        ' Moves focus to TextBox2 once, on the first tick after the form starts, and ifFirst then
        ' stops it repeating. Later ticks leave focus wherever the user put it.
        If ifFirst = False Then
            Me.TextBox2.Focus()
            ifFirst = True
        End If

        ' On a communication error, numeric readings show "- - -" and the clock shows "XX"
        ' placeholders, so stale values are never left on screen as if they were current.
        If ComData_Err Then
            Label9.Text = "- - -"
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

            Label118.Text = "XX-XX-XX"
            Label120.Text = "XX:XX:XX"
            Label15.Text = "- - -"
            Label20.Text = "- - -"
            Label24.Text = "- - -"

            ' Clearing the barcode and disabling printing here pairs with the normal branch, which
            ' refills TextBox1 and re-enables Btn_print. Printing is only possible while data is
            ' arriving.
            TextBox1.Text = ""
            Btn_print.Enabled = False
            ' The input and output name labels fall back to the fixed InputStr and OutputStr
            ' entries, not configured function names, because the configuration-driven names are
            ' only filled in the normal branch.
            Label56.Text = InputStr(0)
            Label66.Text = InputStr(1)
            Label55.Text = InputStr(2)
            Label54.Text = InputStr(3)
            Label53.Text = InputStr(4)
            Label11.Text = InputStr(5)
            Label37.Text = InputStr(6)

            ' Every input picture is reset to its open image and every output lamp to
            ' Green_Ulight. This way no state from the last good tick survives a link failure.
            PictureBox1.Image = My.Resources.开关_断
            PictureBox2.Image = My.Resources.开关_断
            PictureBox3.Image = My.Resources.开关_断
            PictureBox4.Image = My.Resources.开关_断
            PictureBox5.Image = My.Resources.开关_断
            PictureBox41.Image = My.Resources.开关_断
            PictureBox42.Image = My.Resources.开关_断
            PictureBox13.Image = My.Resources.急停_断

            Label42.Text = OutputStr(0)
            Label21.Text = OutputStr(1)
            Label22.Text = OutputStr(2)
            Label23.Text = OutputStr(3)
            Label38.Text = OutputStr(4)
            Label39.Text = OutputStr(5)

            PictureBox14.Image = My.Resources.Green_Ulight
            PictureBox15.Image = My.Resources.Green_Ulight
            PictureBox16.Image = My.Resources.Green_Ulight
            PictureBox17.Image = My.Resources.Green_Ulight
            PictureBox43.Image = My.Resources.Green_Ulight
            PictureBox44.Image = My.Resources.Green_Ulight
            PictureBox35.Image = My.Resources.Green_Ulight
            PictureBox39.Image = My.Resources.Green_Ulight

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

            Label96.Text = "- - -"
            Label97.Text = "- - -"
            Label99.Text = "- - -"
            Label91.Text = "- - -"
            Label92.Text = "- - -"
            Label90.Text = "- - -"

            PictureBox30.Image = My.Resources.Green_Ulight
            PictureBox31.Image = My.Resources.Green_Ulight
            PictureBox45.Image = My.Resources.Green_Ulight
            PictureBox46.Image = My.Resources.Green_Ulight
            PictureBox47.Image = My.Resources.Green_Ulight
            PictureBox48.Image = My.Resources.Green_Ulight
            PictureBox49.Image = My.Resources.Green_Ulight
            PictureBox50.Image = My.Resources.Green_Ulight

            ' All five alarm headers and their list boxes are hidden. The alarm lists are only
            ' rebuilt when data is valid.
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

            '既有发电机组机型，也有电池组机型
            If BigConfig_1200.ConfigList(0).ModValue = 0 Then
                ' GroupBox11 is enabled only when ConfigList(0) of BigConfig_1200 is non-zero. The
                ' same test in the normal branch decides whether the Lbl_D readings are filled.
                GroupBox11.Enabled = False
            Else
                GroupBox11.Enabled = True
            End If

            ' The ten Lbl_D readings are blanked whether or not GroupBox11 is enabled, so a later
            ' switch of that setting never reveals old values.
            Lbl_D_01.Text = "- - -"
            Lbl_D_02.Text = "- - -"
            Lbl_D_03.Text = "- - -"
            Lbl_D_04.Text = "- - -"
            Lbl_D_05.Text = "- - -"
            Lbl_D_06.Text = "- - -"
            Lbl_D_07.Text = "- - -"
            Lbl_D_08.Text = "- - -"
            Lbl_D_09.Text = "- - -"
            Lbl_D_10.Text = "- - -"
        Else
            '---------------------发电机组--------------------------------
            Label9.Text = GetMonitorValue(RealTimeData(94), -1, False) & " r/min"
            ' Engine speed, temperature, pressure and level come from registers 94, 102, 104 and
            ' 106. The formatting helpers take the second argument 0 here, while the Lbl_D
            ' readings below pass 1.
            Label36.Text = GetTempValue(RealTimeData(102), 0)
            Label2.Text = GetPressValue(RealTimeData(104), 0, False)
            Label1.Text = GetLevelValue(RealTimeData(106))

            '既有发电机组机型，也有电池组机型
            If BigConfig_1200.ConfigList(0).ModValue = 0 Then
                ' With ConfigList(0) equal to 0, the group is disabled and SetInitEngineStrongInfo
                ' is called instead of reading registers 115 to 125. Otherwise the ten Lbl_D
                ' labels are filled directly.
                GroupBox11.Enabled = False
                SetInitEngineStrongInfo()
            Else
                GroupBox11.Enabled = True
                Lbl_D_01.Text = GetTempValue(RealTimeData(119), 1)
                Lbl_D_02.Text = GetTempValue(RealTimeData(116), 1)
                Lbl_D_03.Text = GetTempValue(RealTimeData(120), 1)
                Lbl_D_04.Text = GetTempValue(RealTimeData(121), 1)
                Lbl_D_05.Text = GetPressValue(RealTimeData(117), 1, False)
                Lbl_D_06.Text = GetPressValue(RealTimeData(118), 1, False)
                Lbl_D_07.Text = GetPressValue(RealTimeData(122), 1, False)
                Lbl_D_08.Text = GetLevelValue(RealTimeData(115))
                Lbl_D_09.Text = GetMonitorValue(RealTimeData(123), 1, False) & " L/h"
                ' CU16toInt32 is given register 125 before 124, the higher index first, the same
                ' order used for the voltages at 402. The combined value is shown with a " L"
                ' suffix.
                Lbl_D_10.Text = CU16toInt32(RealTimeData(125), RealTimeData(124), False) & " L"
            End If

            '=========p33-34单元温度设置=========================
            If BigConfig_2000.ConfigList(142).ModValue = 0 Then
                ' ConfigList(142) decides how register 108 is read: 0 hides the label pair, 1
                ' formats it as temperature, 2 as pressure, 3 as level. Any other value matches no
                ' branch and leaves both labels as they were.
                Label47.Visible = False
                Label44.Visible = False
            ElseIf BigConfig_2000.ConfigList(142).ModValue = 1 Then
                Label47.Visible = True
                Label44.Visible = True
                Label44.Text = GetTempValue(RealTimeData(108), 0)
            ElseIf BigConfig_2000.ConfigList(142).ModValue = 2 Then
                Label47.Visible = True
                Label44.Visible = True
                Label44.Text = GetPressValue(RealTimeData(108), 0, False)
            ElseIf BigConfig_2000.ConfigList(142).ModValue = 3 Then
                Label47.Visible = True
                Label44.Visible = True
                Label44.Text = GetLevelValue(RealTimeData(108))
            End If

            ' The same four-way choice applies to register 110, driven by ConfigList(186), with
            ' Label45 and Label40 as the pair.
            If BigConfig_2000.ConfigList(186).ModValue = 0 Then
                Label45.Visible = False
                Label40.Visible = False
            ElseIf BigConfig_2000.ConfigList(186).ModValue = 1 Then
                Label45.Visible = True
                Label40.Visible = True
                Label40.Text = GetTempValue(RealTimeData(110), 0)
            ElseIf BigConfig_2000.ConfigList(186).ModValue = 2 Then
                Label45.Visible = True
                Label40.Visible = True
                Label40.Text = GetPressValue(RealTimeData(110), 0, False)
            ElseIf BigConfig_2000.ConfigList(186).ModValue = 3 Then
                Label45.Visible = True
                Label40.Visible = True
                Label40.Text = GetLevelValue(RealTimeData(110))
            End If

            ' Two voltages from registers 95 and 96 are formatted with GetMonitorValue using
            ' argument 1, then suffixed with "V".
            Label10.Text = GetMonitorValue(RealTimeData(95), 1, False) & "V"
            Label35.Text = GetMonitorValue(RealTimeData(96), 1, False) & "V"

            '----------------------旁路状态----------------------
            Label132.Text = GetLanString(RealTimeData(142), EngState7100_C, EngState7100_TW, EngState7100_E)
            ' The timer in register 143 is hidden when it is zero, or when the state in register
            ' 142 is 0, 2, 8, 9 or 14. For example, state 3 with a timer of 12 shows "12s", while
            ' state 8 with the same timer hides it.
            If RealTimeData(143) = 0 Or _
               RealTimeData(142) = 0 Or _
               RealTimeData(142) = 2 Or _
               RealTimeData(142) = 8 Or _
               RealTimeData(142) = 9 Or _
               RealTimeData(142) = 14 Then

                Label133.Visible = False
            Else
                Label133.Text = RealTimeData(143) & "s"
                Label133.Visible = True
            End If


            ' The HGM7220S controller uses its own state text tables and shows the countdown in
            ' states 2, 5, 9, 12 and 14. Other controllers show it only in states 3 to 6. In both
            ' cases a zero timer hides the label.
            If ContrConfigName = "HGM7220S" Then
                Label136.Text = GetLanString(RealTimeData(146), ATSState7220S_C, ATSState7220S_TW, ATSState7220S_E)
                If RealTimeData(147) <> 0 And _
                    (RealTimeData(146) = 2 Or _
                     RealTimeData(146) = 5 Or _
                     RealTimeData(146) = 9 Or _
                     RealTimeData(146) = 12 Or _
                     RealTimeData(146) = 14) Then
                    Label137.Text = RealTimeData(147) & "s"
                    Label137.Visible = True
                Else
                    Label137.Visible = False
                End If
            Else
                Label136.Text = GetLanString(RealTimeData(146), ATSState7100_C, ATSState7100_TW, ATSState7100_E)
                If RealTimeData(147) <> 0 And (RealTimeData(146) = 3 Or RealTimeData(146) = 4 Or RealTimeData(146) = 5 Or RealTimeData(146) = 6) Then
                    Label137.Text = RealTimeData(147) & "s"
                    Label137.Visible = True
                Else
                    Label137.Visible = False
                End If
            End If

            ' The timer in register 145 is divided with integer division, by 20 for HGM7220S and
            ' by 10 otherwise. For example, a raw value of 250 shows "12s" on HGM7220S, because
            ' 250\20 truncates 12.5, and "25s" on other controllers.
            If ContrConfigName = "HGM7220S" Then
                Label134.Text = GetLanString(RealTimeData(144), RemoteState7100_C, RemoteState7100_TW, RemoteState7100_E)
                If RealTimeData(144) = 0 Then
                    Label135.Visible = False
                Else
                    Label135.Text = RealTimeData(145) \ 20 & "s"
                    Label135.Visible = True
                End If
            Else
                Label134.Text = GetLanString(RealTimeData(144), RemoteState7100_C, RemoteState7100_TW, RemoteState7100_E)
                If RealTimeData(144) = 0 Then
                    Label135.Visible = False
                Else
                    Label135.Text = RealTimeData(145) \ 10 & "s"
                    Label135.Visible = True
                End If
            End If


            ' The third state and its timer are updated only while Label123 is visible. When it is
            ' hidden, Label138 and Label139 keep their previous contents. The timer is shown only
            ' for states 1 and 3 and uses the same 20-or-10 divisor as above.
            If ContrConfigName = "HGM7220S" Then
                If Label123.Visible Then
                    Label138.Text = GetLanString(RealTimeData(148), MainsState7100_C, MainsState7100_TW, MainsState7100_E)
                    Label138.Visible = True
                    If RealTimeData(148) = 1 Or RealTimeData(148) = 3 Then
                        Label139.Text = RealTimeData(149) \ 20 & "s"
                        Label139.Visible = True
                    Else
                        Label139.Visible = False
                    End If
                End If
            Else
                If Label123.Visible Then
                    Label138.Text = GetLanString(RealTimeData(148), MainsState7100_C, MainsState7100_TW, MainsState7100_E)
                    Label138.Visible = True
                    If RealTimeData(148) = 1 Or RealTimeData(148) = 3 Then
                        Label139.Text = RealTimeData(149) \ 10 & "s"
                        Label139.Visible = True
                    Else
                        Label139.Visible = False
                    End If
                End If
            End If

            ' Each date part keeps only the last two characters of its register, then Val and
            ' Format "00" pad it. A value of 7 becomes "07" and 1234 becomes "34". Register 181 is
            ' appended in parentheses unformatted.
            Label118.Text = "20" & Format(Val(Strings.Right(RealTimeData(178), 2)), "00") _
                    & "-" & Format(Val(Strings.Right(RealTimeData(179), 2)), "00") _
                    & "-" & Format(Val(Strings.Right(RealTimeData(180), 2)), "00") _
                    & "(" & RealTimeData(181) & ")"
            ' Hours, minutes and seconds from registers 182 to 184 are each padded to two digits.
            Label120.Text = Format(RealTimeData(182), "00") & ":" & Format(RealTimeData(183), "00") & ":" & Format(RealTimeData(184), "00")
            ' Registers 171 and 172 hold tenths, so a raw 123 displays as "V 12.3".
            Label15.Text = "V " & Format(RealTimeData(171) / 10, "0.0")
            Label20.Text = "V " & Format(RealTimeData(172) / 10, "0.0")

            ' Unlike Label118, this date pads registers 173 to 175 to at least two digits without
            ' truncating them first, so a value above 99 prints in full.
            Label24.Text = "20" & Format(RealTimeData(173), "00") _
                & "-" & Format(RealTimeData(174), "00") _
                & "-" & Format(RealTimeData(175), "00")

            Dim BarCode_Str1 As String
            Dim BarCode_Str2 As String
            Dim BarCode_Str3 As String

            ' Each register is turned to hex and left-padded to four digits, with the
            ' higher-indexed register of each pair placed first. For example, 224 = 26 and 223 =
            ' 4660 give "001A1234". Three pairs make a 24-character code.
            BarCode_Str1 = Strings.Right("0000" & Hex(RealTimeData(224)), 4) & Strings.Right("0000" & Hex(RealTimeData(223)), 4)
            BarCode_Str2 = Strings.Right("0000" & Hex(RealTimeData(226)), 4) & Strings.Right("0000" & Hex(RealTimeData(225)), 4)
            BarCode_Str3 = Strings.Right("0000" & Hex(RealTimeData(228)), 4) & Strings.Right("0000" & Hex(RealTimeData(227)), 4)

            TextBox1.Text = BarCode_Str1 & BarCode_Str2 & BarCode_Str3
            ' The code is also stored in BarCode, the value used when printing, and printing is
            ' allowed again only now that a code exists.
            BarCode = TextBox1.Text
            Btn_print.Enabled = True

            '--------------------- 开关量输入-------------------------------
            Label56.Text = GetLanString(BigConfig_2500.ConfigList(0).ModValue, Input_20_C, Input_20_TW, Input_20_E)
            ' Input function names come from every fifteenth entry of BigConfig_2500 (0, 15, up to
            ' 90), one entry for each of the seven inputs.
            Label66.Text = GetLanString(BigConfig_2500.ConfigList(15).ModValue, Input_20_C, Input_20_TW, Input_20_E)
            Label55.Text = GetLanString(BigConfig_2500.ConfigList(30).ModValue, Input_20_C, Input_20_TW, Input_20_E)
            Label54.Text = GetLanString(BigConfig_2500.ConfigList(45).ModValue, Input_20_C, Input_20_TW, Input_20_E)
            Label53.Text = GetLanString(BigConfig_2500.ConfigList(60).ModValue, Input_20_C, Input_20_TW, Input_20_E)
            Label11.Text = GetLanString(BigConfig_2500.ConfigList(75).ModValue, Input_20_C, Input_20_TW, Input_20_E)
            Label37.Text = GetLanString(BigConfig_2500.ConfigList(90).ModValue, Input_20_C, Input_20_TW, Input_20_E)


            ' Bits 1 to 7 of byte 35 drive the seven input pictures in order. Bit 0 of the same
            ' byte is handled separately below and selects the image for PictureBox13.
            SetInputPic(RealTimeByteData(35), 1, PictureBox1)
            SetInputPic(RealTimeByteData(35), 2, PictureBox2)
            SetInputPic(RealTimeByteData(35), 3, PictureBox3)
            SetInputPic(RealTimeByteData(35), 4, PictureBox4)
            SetInputPic(RealTimeByteData(35), 5, PictureBox5)
            SetInputPic(RealTimeByteData(35), 6, PictureBox41)
            SetInputPic(RealTimeByteData(35), 7, PictureBox42)

            If BitUshortN(RealTimeByteData(35), 0) Then
                PictureBox13.Image = My.Resources.急停_合
            Else
                PictureBox13.Image = My.Resources.急停_断
            End If


            '-------------------- 开关量输出-------------------------------
            If ContrConfigName = "HGM7220S" Then
                ' Output names come from the odd entries 1 to 11 of BigConfig_3000. The name table
                ' is chosen by controller type, so the same configured number can read differently
                ' on HGM7220S.
                Label42.Text = GetLanString(BigConfig_3000.ConfigList(1).ModValue, Output_S_C, Output_S_TW, Output_S_E)
                Label21.Text = GetLanString(BigConfig_3000.ConfigList(3).ModValue, Output_S_C, Output_S_TW, Output_S_E)
                Label22.Text = GetLanString(BigConfig_3000.ConfigList(5).ModValue, Output_S_C, Output_S_TW, Output_S_E)
                Label23.Text = GetLanString(BigConfig_3000.ConfigList(7).ModValue, Output_S_C, Output_S_TW, Output_S_E)
                Label38.Text = GetLanString(BigConfig_3000.ConfigList(9).ModValue, Output_S_C, Output_S_TW, Output_S_E)
                Label39.Text = GetLanString(BigConfig_3000.ConfigList(11).ModValue, Output_S_C, Output_S_TW, Output_S_E)
            Else
                Label42.Text = GetLanString(BigConfig_3000.ConfigList(1).ModValue, Output_N_C, Output_N_TW, Output_N_E)
                Label21.Text = GetLanString(BigConfig_3000.ConfigList(3).ModValue, Output_N_C, Output_N_TW, Output_N_E)
                Label22.Text = GetLanString(BigConfig_3000.ConfigList(5).ModValue, Output_N_C, Output_N_TW, Output_N_E)
                Label23.Text = GetLanString(BigConfig_3000.ConfigList(7).ModValue, Output_N_C, Output_N_TW, Output_N_E)
                Label38.Text = GetLanString(BigConfig_3000.ConfigList(9).ModValue, Output_N_C, Output_N_TW, Output_N_E)
                Label39.Text = GetLanString(BigConfig_3000.ConfigList(11).ModValue, Output_N_C, Output_N_TW, Output_N_E)
            End If

            ' Output lamps read byte 37. Bits 2 to 7 map to the first six pictures, then bits 0
            ' and 1 to PictureBox35 and PictureBox39.
            SetOutputPic(RealTimeByteData(37), 2, PictureBox14)
            SetOutputPic(RealTimeByteData(37), 3, PictureBox15)
            SetOutputPic(RealTimeByteData(37), 4, PictureBox16)
            SetOutputPic(RealTimeByteData(37), 5, PictureBox17)
            SetOutputPic(RealTimeByteData(37), 6, PictureBox43)
            SetOutputPic(RealTimeByteData(37), 7, PictureBox44)
            SetOutputPic(RealTimeByteData(37), 0, PictureBox35)
            SetOutputPic(RealTimeByteData(37), 1, PictureBox39)

            ' An output configured with value 26 shows its pair of buttons. Each pair is tied to
            ' the same ConfigList index as the output label above, for example entry 1 to Button1
            ' and Button2.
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

            '------------------------------电网BYQ------------------------------------
            Label91.Text = Format(RealTimeData(152), "######0:") + Format(RealTimeData(153), "00:") + Format(RealTimeData(154), "00")
            ' The line above formats registers 152 to 154 with "######0:", so hours are unpadded
            ' while minutes and seconds get two digits. For example, 125, 5 and 9 show
            ' "125:05:09". Register 155 is shown raw.
            Label92.Text = RealTimeData(155)
            ' Each phase value joins two registers with the higher index first, then divides by 10
            ' for one decimal place. A combined 2305 shows "230.5".
            Label96.Text = Format(CDbl(CU16toInt32(RealTimeData(157), RealTimeData(156), False)) / 10, "0.0")         '电网相电压Ua
            Label97.Text = Format(CDbl(CU16toInt32(RealTimeData(159), RealTimeData(158), False)) / 10, "0.0")
            Label99.Text = Format(CDbl(CU16toInt32(RealTimeData(161), RealTimeData(160), False)) / 10, "0.0")
            ' Registers 164 to 166 use the same hour, minute and second layout as Label91.
            Label90.Text = Format(RealTimeData(164), "######0:") + Format(RealTimeData(165), "00:") + Format(RealTimeData(166), "00")


            'Group配置，非总线同步需要将其隐藏
            GroupBox3.Visible = IIf(BigConfig_1900.ConfigList(8).ModValue = 1, True, False)

            ' GroupBox3 is shown only when ConfigList(8) of BigConfig_1900 equals 1, and Label90
            ' follows its visibility.
            Label90.Visible = GroupBox3.Visible

            '继电器输出
            SetOutputPic(RealTimeByteData(0), 11, PictureBox30) '燃油输出
            SetOutputPic(RealTimeByteData(0), 10, PictureBox31) '启动电池

            ' The relay lamps mix two sources: the first, second, third and last use bits 11, 10,
            ' 9 and 0 of word 0, and the middle four use bits 0 to 3 of word 43.
            SetOutputPic(RealTimeByteData(0), 9, PictureBox45)    '自定义1
            SetOutputPic(RealTimeByteData(43), 0, PictureBox46)   '自定义2
            SetOutputPic(RealTimeByteData(43), 1, PictureBox47)   '自定义3
            SetOutputPic(RealTimeByteData(43), 2, PictureBox48)   '自定义4
            SetOutputPic(RealTimeByteData(43), 3, PictureBox49)    '自定义5
            SetOutputPic(RealTimeByteData(0), 0, PictureBox50)    '自定义6

            '==================================================================================
            '==================== 报警显示
            '==================================================================================
            List停机报警.Clear()
            ' All five alarm lists are emptied before being refilled, so an alarm that cleared
            ' since the last tick drops out instead of lingering.
            List跳闸停机.Clear()
            List警告.Clear()
            List跳闸不停机.Clear()
            List指示.Clear()

            ' Each category reads its own range of RealTimeByteData, with the bounds given as the
            ' third and fourth arguments: 0–11, 12–15, 20–30, 16–19 and 31–34. Each category has
            ' its own language tables.
            GetAlarmStr2(List停机报警, RealTimeByteData, 0, 11, ShutDown0_C, ShutDown0_TW, ShutDown0_E)
            GetAlarmStr2(List跳闸停机, RealTimeByteData, 12, 15, Trip_C, Trip_TW, Trip_E)
            GetAlarmStr2(List警告, RealTimeByteData, 20, 30, Alarm0_C, Alarm0_TW, Alarm0_E)
            GetAlarmStr2(List跳闸不停机, RealTimeByteData, 16, 19, Brake_C, Brake_TW, Brake_E)
            GetAlarmStr2(List指示, RealTimeByteData, 31, 34, Reminder_C, Reminder_TW, Reminder_E)

            ' An empty category hides its header and list box. Otherwise the list box is refilled
            ' only when the count differs or an item text differs, so an unchanged list is left as
            ' it is between ticks.
            If List停机报警.Count = 0 Then
                Label43.Visible = False
                ListBox1.Visible = False
            Else
                Label43.Visible = True
                ListBox1.Visible = True
                If List停机报警.Count <> ListBox1.Items.Count Then
                    ListBox1.Items.Clear()
                    ListBox1.Items.AddRange(List停机报警.ToArray())
                Else
                    For i As Integer = 0 To List停机报警.Count - 1
                        If List停机报警(i) <> ListBox1.Items(i).ToString() Then
                            ListBox1.Items.Clear()
                            ListBox1.Items.AddRange(List停机报警.ToArray())
                        End If
                    Next
                End If
                Label43.Text = LabelShutdown & "(" & List停机报警.Count & ")"
                ' The header swaps its background and text colours every tick, so an active
                ' category blinks at the timer rate. The count appears in parentheses after the
                ' category name.
                If Label43.BackColor = Color.Red Then
                    Label43.BackColor = Color.White
                    Label43.ForeColor = Color.Red
                Else
                    Label43.BackColor = Color.Red
                    Label43.ForeColor = Color.White
                End If
            End If

            If List跳闸停机.Count = 0 Then
                Label29.Visible = False
                ListBox2.Visible = False
            Else
                Label29.Visible = True
                ListBox2.Visible = True
                If List跳闸停机.Count <> ListBox2.Items.Count Then
                    ListBox2.Items.Clear()
                    ListBox2.Items.AddRange(List跳闸停机.ToArray())
                Else
                    For i As Integer = 0 To List跳闸停机.Count - 1
                        If List跳闸停机(i) <> ListBox2.Items(i).ToString() Then
                            ListBox2.Items.Clear()
                            ListBox2.Items.AddRange(List跳闸停机.ToArray())
                        End If
                    Next
                End If
                ' Same blink and refresh pattern, in purple, for the second category.
                Label29.Text = LabelTrip & "(" & List跳闸停机.Count & ")"
                If Label29.BackColor = Color.Purple Then
                    Label29.BackColor = Color.White
                    Label29.ForeColor = Color.Purple
                Else
                    Label29.BackColor = Color.Purple
                    Label29.ForeColor = Color.White
                End If
            End If

            If List跳闸不停机.Count = 0 Then
                Label27.Visible = False
                ListBox3.Visible = False
            Else
                Label27.Visible = True
                ListBox3.Visible = True
                If List跳闸不停机.Count <> ListBox3.Items.Count Then
                    ListBox3.Items.Clear()
                    ListBox3.Items.AddRange(List跳闸不停机.ToArray())
                Else
                    For i As Integer = 0 To List跳闸不停机.Count - 1
                        If List跳闸不停机(i) <> ListBox3.Items(i).ToString() Then
                            ListBox3.Items.Clear()
                            ListBox3.Items.AddRange(List跳闸不停机.ToArray())
                        End If
                    Next
                End If
                ' Same pattern, in olive, for the category filled from bytes 16 to 19.
                Label27.Text = LabelClosemains & "(" & List跳闸不停机.Count & ")"
                If Label27.BackColor = Color.Olive Then
                    Label27.BackColor = Color.White
                    Label27.ForeColor = Color.Olive
                Else
                    Label27.BackColor = Color.Olive
                    Label27.ForeColor = Color.White
                End If
            End If

            If List警告.Count = 0 Then
                Label46.Visible = False
                ListBox4.Visible = False
            Else
                Label46.Visible = True
                ListBox4.Visible = True
                If List警告.Count <> ListBox4.Items.Count Then
                    ListBox4.Items.Clear()
                    ListBox4.Items.AddRange(List警告.ToArray())
                Else
                    For i As Integer = 0 To List警告.Count - 1
                        If List警告(i) <> ListBox4.Items(i).ToString() Then
                            ListBox4.Items.Clear()
                            ListBox4.Items.AddRange(List警告.ToArray())
                        End If
                    Next
                End If
                ' The yellow header keeps black text in both phases, so only its background
                ' flashes between yellow and white.
                Label46.Text = LabelAlarm & "(" & List警告.Count & ")"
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
                If List指示.Count <> ListBox5.Items.Count Then
                    ListBox5.Items.Clear()
                    ListBox5.Items.AddRange(List指示.ToArray())
                Else
                    For i As Integer = 0 To List指示.Count - 1
                        If List指示(i) <> ListBox5.Items(i).ToString() Then
                            ListBox5.Items.Clear()
                            ListBox5.Items.AddRange(List指示.ToArray())
                        End If
                    Next
                End If
                ' The last category blinks in lime green, following the same refresh rule as the
                ' others.
                Label28.Text = LabelIndication & "(" & List指示.Count & ")"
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
