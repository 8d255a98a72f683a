' Refreshes the monitor form on each Timer1 tick from the shared controller data in
' Define_FPC2000M_D (RealTimeData, RealTimeByteData and the BigConfig_* tables), which this code
' only reads. When both ComData_Err and ComDataShow_Err are set, the listed readouts go to
' placeholder text and the input and output pictures to their idle images, and nothing else runs.
' Otherwise the strings MainConnContrType and ShowConnContrType decide what is written: the
' FPC2000D pressure, temperature and version block; the shared telemetry, status, input and output
' block; or just Linguister. The disconnect indicator, loadAlarm1000M and the date and time labels
' follow on every tick outside the error state.
Imports System.Windows.Forms
Imports NorleNix
Imports NorleNix.Common

Partial Public Class Frm_Monitor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads no device itself; every value shown comes from the shared arrays and config tables as
    ''' they stand at the moment the tick fires, so a later tick simply overwrites the earlier text.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick


        ' Both flags must be true for the reset, and And evaluates both operands. If either is
        ' false the update branch runs instead. While both stay true, the labels stay at
        ' placeholders and the alarm lists stay empty on every tick.
        If ComData_Err = True And ComDataShow_Err = True Then

            ''****************更新界面初始值**************
            ''遥测
            Label19.Text = ("---")
            ' Only the labels listed here are reset. The input and output name labels, Label16 to
            ' Label18, and the Visible state of Label133, Label137, Label50 and Label51 keep
            ' whatever the update branch last gave them.
            Label21.Text = ("---")
            Label23.Text = ("---")
            Label132.Text = ("---")
            Label133.Text = ("---")
            Label136.Text = ("---")
            Label105.Text = ("---")
            Label137.Text = ("---")
            Label134.Text = ("---")
            Label91.Text = ("---")
            Label92.Text = ("---")

            Label45.Text = ("---")
            Label48.Text = ("---")
            Label77.Text = ("---")
            Label29.Text = ("---")
            Label32.Text = ("---")
            Label42.Text = ("---")
            Label39.Text = ("---")
            Label49.Text = ("---")
            Label50.Text = ("---")
            Label55.Text = ("---")
            Label54.Text = ("---")
            Label52.Text = ("---")
            Label51.Text = ("---")
            Label36.Text = ("---")
            Label2.Text = ("---")
            Label1.Text = ("---")
            Label44.Text = ("---")
            Label5.Text = ("---")
            Label9.Text = ("---")
            Label10.Text = ("---")
            Label103.Text = ("---")
            Label31.Text = ("---")
            Label33.Text = ("---")
            Label34.Text = ("---")
            Label35.Text = ("---")

            ' Date and time fall back to the XX placeholders, the same text used when the display
            ' side is not FPC2000D.
            Label118.Text = ("XX-XX-XX")
            Label120.Text = ("XX:XX:XX")

            Label15.Text = ("---")
            Label20.Text = ("---")
            Label24.Text = ("---")

            ' The alarm lists are emptied here, while the update branch calls loadAlarm1000M
            ' instead, which this branch skips.
            ListBox1.Items.Clear()
            ListBox4.Items.Clear()
            ' The alarm headings are reset through GetStr with UseStr entries rather than literal
            ' text, and Linguister then runs on the reset form.
            Label46.Text = GetStr(UseStr.警告报警)
            Label43.Text = GetStr(UseStr.故障报警)


            Linguister()

            ''输入信号

            PictureBox1.Image = My.Resources.开关_断
            ' Each input picture gets My.Resources.开关_断. This is the same set of boxes the update
            ' branch drives through SetInput, including PictureBox39 and PictureBox40 of the
            ' second group.
            PictureBox2.Image = My.Resources.开关_断
            PictureBox3.Image = My.Resources.开关_断
            PictureBox4.Image = My.Resources.开关_断
            PictureBox5.Image = My.Resources.开关_断
            PictureBox6.Image = My.Resources.开关_断
            PictureBox7.Image = My.Resources.开关_断
            PictureBox8.Image = My.Resources.开关_断
            PictureBox9.Image = My.Resources.开关_断
            PictureBox10.Image = My.Resources.开关_断
            PictureBox12.Image = My.Resources.开关_断
            PictureBox14.Image = My.Resources.开关_断
            PictureBox15.Image = My.Resources.开关_断
            PictureBox16.Image = My.Resources.开关_断

            PictureBox17.Image = My.Resources.开关_断
            PictureBox19.Image = My.Resources.开关_断
            PictureBox20.Image = My.Resources.开关_断
            PictureBox21.Image = My.Resources.开关_断
            PictureBox22.Image = My.Resources.开关_断
            PictureBox39.Image = My.Resources.开关_断
            PictureBox40.Image = My.Resources.开关_断

            ''输出信号

            PictureBox23.Image = My.Resources.Green_Ulight
            ' Each output picture, including the three lamps PictureBox11, PictureBox13 and
            ' PictureBox18, is set to My.Resources.Green_Ulight.
            PictureBox24.Image = My.Resources.Green_Ulight
            PictureBox25.Image = My.Resources.Green_Ulight
            PictureBox26.Image = My.Resources.Green_Ulight
            PictureBox27.Image = My.Resources.Green_Ulight
            PictureBox28.Image = My.Resources.Green_Ulight
            PictureBox29.Image = My.Resources.Green_Ulight
            PictureBox30.Image = My.Resources.Green_Ulight
            PictureBox31.Image = My.Resources.Green_Ulight

            PictureBox32.Image = My.Resources.Green_Ulight
            PictureBox33.Image = My.Resources.Green_Ulight
            PictureBox34.Image = My.Resources.Green_Ulight
            PictureBox35.Image = My.Resources.Green_Ulight
            PictureBox36.Image = My.Resources.Green_Ulight
            PictureBox37.Image = My.Resources.Green_Ulight
            PictureBox38.Image = My.Resources.Green_Ulight

            PictureBox11.Image = My.Resources.Green_Ulight
            PictureBox13.Image = My.Resources.Green_Ulight
            PictureBox18.Image = My.Resources.Green_Ulight

        Else
            ' FPC2000D-only block. Two ReadConfigSensor calls bind BigConfig_3720 and
            ' BigConfig_3764 to label pairs, then Label103 gets the pressure text. Label103 can be
            ' written again further down this tick, and that later write decides what stays on
            ' screen.
            If ShowConnContrType = "FPC2000D" Then
                ''模拟量显示初始化
                ReadConfigSensor(Define_FPC2000M_D.BigConfig_3720, 0, 1, JianKong.JianKong22, Label7, Label9, 20)
                ReadConfigSensor(Define_FPC2000M_D.BigConfig_3764, 0, 1, JianKong.JianKong24, Label8, Label10, 20)
                If ShowConnContrType = "FPC2000D" Then
                    ' RealTimeData(56) picks the unit form: 3 selects the MPa form, and any other
                    ' value selects the kPa form. In either form, 32767 and 32766 replace the
                    ' digits with ++++ or #### placeholders.
                    If Define_FPC2000M_D.RealTimeData(56) = 3 Then
                        If Define_FPC2000M_D.RealTimeData(9) = 32767 Then
                            Label103.Text = "++++MPa,++++bar,++++psi"
                        ElseIf Define_FPC2000M_D.RealTimeData(9) = 32766 Then
                            Label103.Text = "####MPa,####bar,####psi"
                        Else
                            ' Example: a raw 25 gives 2.5MPa, 25bar and 25 * 14.503 = 362.575psi.
                            ' The psi part is not passed through Format, so it carries as many
                            ' decimals as the product has.
                            Label103.Text = Format(Define_FPC2000M_D.RealTimeData(9) / 10, "0.0") & "MPa," & CStr(Define_FPC2000M_D.RealTimeData(9)) & "bar," & Define_FPC2000M_D.RealTimeData(9) * 14.503 & "psi"
                        End If

                    Else
                        If Define_FPC2000M_D.RealTimeData(9) = 32767 Then
                            Label103.Text = "++++kPa,++++bar,++++psi"
                        ElseIf Define_FPC2000M_D.RealTimeData(9) = 32766 Then
                            Label103.Text = "####kPa,####bar,####psi"
                        Else
                            ' Example: a raw 250 gives 250kPa, 250 / 100 = 2.50bar and 250 * 0.145
                            ' = 36.25psi.
                            Label103.Text = CStr(Define_FPC2000M_D.RealTimeData(9)) & "kPa," & Format(Define_FPC2000M_D.RealTimeData(9) / 100, "0.00") & "bar," & Format(Define_FPC2000M_D.RealTimeData(9) * 0.145, "0.00") & "psi"
                        End If

                    End If
                End If
                ' &H7FFF and &H7FFE are 32767 and 32766, the same placeholder values used for the
                ' pressure text.
                If Define_FPC2000M_D.RealTimeData(44) = &H7FFF Then
                    Label77.Text = "++++"
                ElseIf Define_FPC2000M_D.RealTimeData(44) = &H7FFE Then
                    Label77.Text = "####"
                Else
                    ' The value is divided by 10 before display: if SharedFun.Cint16 yields 255,
                    ' this shows 25.5℃ and 32 + 25.5 * 1.8 = 77.9°F.
                    Label77.Text = Format(SharedFun.Cint16(Define_FPC2000M_D.RealTimeData(44)) / 10, "0.0") & "℃," & Format(32 + (SharedFun.Cint16(Define_FPC2000M_D.RealTimeData(44)) / 10 * 1.8), "0.0") & "°F"
                End If

                ' Version integers are divided by 10, so 12 shows V1.2. The (M) or (D) suffix
                ' tells which set of version variables was read, chosen by MainConnContrType.
                If MainConnContrType = "FPC2000M" Then
                    Label15.Text = "V" & Format(ContrMonitorSofVersionInt / 10, "0.0") & "(M)"
                    Label20.Text = "V" & Format(ContrMonitorHardVersionInt / 10, "0.0") & "(M)"
                    Label24.Text = ContrMonitorSofVersionDate & "(M)"
                Else
                    Label15.Text = "V" & Format(ContrMonitorSofVersionIntShow / 10, "0.0") & "(D)"
                    Label20.Text = "V" & Format(ContrMonitorHardVersionIntShow / 10, "0.0") & "(D)"
                    Label24.Text = ContrMonitorSofVersionDateShow & "(D)"
                End If
            End If
            ' The main telemetry block is entered when either controller type matches. When
            ' neither does, only Linguister runs and every value label keeps its previous text.
            If MainConnContrType = "FPC2000M" Or ShowConnContrType = "FPC2000D" Then
                Label19.Text = CStr(Define_FPC2000M_D.RealTimeData(7)) & "V"       '采集后转换
                ' Frequency is divided by 100, so 5000 shows 50.00Hz. The voltage and speed beside
                ' it are shown as the raw integer.
                Label21.Text = Format(Define_FPC2000M_D.RealTimeData(8) / 100, "0.00") & "Hz"
                Label23.Text = CStr(Define_FPC2000M_D.RealTimeData(45)) & "Rpm"

                ' RealTimeData(25) is a second count paired with the state in RealTimeData(24).
                ' Zero hides Label133, and any other value shows it with an s suffix. The state
                ' text comes from GetDisplayStr with the Status_* tables, indexed by the raw
                ' value.
                If Define_FPC2000M_D.RealTimeData(25) = 0 Then
                    Label132.Text = (GetDisplayStr(Status_C, Status_TW, Status_E, Define_FPC2000M_D.RealTimeData(24)))
                    Label133.Visible = False
                Else
                    Label133.Visible = True
                    If SharedFun.BitByteN(Define_FPC2000M_D.RealTimeData(25), 15) Then
                        Label132.Text = (GetDisplayStr(Status_C, Status_TW, Status_E, Define_FPC2000M_D.RealTimeData(24)))
                        Label133.Text = CStr(Define_FPC2000M_D.RealTimeData(25)) & "s"
                    Else
                        Label132.Text = (GetDisplayStr(Status_C, Status_TW, Status_E, Define_FPC2000M_D.RealTimeData(24)))
                        Label133.Text = CStr(Define_FPC2000M_D.RealTimeData(25)) & "s"
                    End If

                End If

                ' When RealTimeData(26) is 255, Label136 shows --- and its counter label is
                ' hidden. Otherwise the same count-and-visibility rule as the status above applies
                ' to RealTimeData(27).
                If Not Define_FPC2000M_D.RealTimeData(26) = 255 Then
                    If Define_FPC2000M_D.RealTimeData(27) = 0 Then
                        Label136.Text = (GetDisplayStr(Start_C, Start_TW, Start_E, Define_FPC2000M_D.RealTimeData(26)))
                        Label137.Visible = False
                    Else
                        Label137.Visible = True
                        If SharedFun.BitByteN(Define_FPC2000M_D.RealTimeData(27), 15) Then
                            Label136.Text = (GetDisplayStr(Start_C, Start_TW, Start_E, Define_FPC2000M_D.RealTimeData(26)))
                            Label137.Text = CStr(Define_FPC2000M_D.RealTimeData(27)) & "s"
                        Else
                            Label136.Text = (GetDisplayStr(Start_C, Start_TW, Start_E, Define_FPC2000M_D.RealTimeData(26)))
                            Label137.Text = CStr(Define_FPC2000M_D.RealTimeData(27)) & "s"
                        End If

                    End If
                Else
                    Label136.Text = "---"
                    Label137.Visible = False
                End If
                ' IIf evaluates both arms and returns Object. A value of 0 or 1 leaves Label105
                ' empty, and 2 or more shows the number.
                Label105.Text = IIf((Define_FPC2000M_D.RealTimeData(57) > 1), Define_FPC2000M_D.RealTimeData(57), "")
                Label134.Text = ((SharedFun.DisplayTime_sec(RealTimeData(28))))
                ' These two are raw second counts with an s suffix, while Label134 above goes
                ' through SharedFun.DisplayTime_sec.
                Label91.Text = CStr(Define_FPC2000M_D.RealTimeData(29)) & "s"
                Label92.Text = CStr(Define_FPC2000M_D.RealTimeData(30)) & "s"
                ' Bit 10 of RealTimeByteData(0) chooses the run or stop word, written in Chinese
                ' or English depending on Common.Language. Label48 shows the StartFunc text for
                ' RealTimeData(43) in both cases.
                If (Common_FPC2000M_D.BitState(Define_FPC2000M_D.RealTimeByteData(0), 10)) Then
                    If (Common.Language = Common._Language.简体中文) Then

                        Label45.Text = "运行"
                    Else
                        Label45.Text = "Run"
                    End If
                    Label48.Text = (GetDisplayStr(StartFunc_C, StartFunc_TW, StartFunc_E, Define_FPC2000M_D.RealTimeData(43)))
                    Label48.Visible = True
                Else
                    If (Common.Language = Common._Language.简体中文) Then
                        Label45.Text = "停机"
                    Else
                        Label45.Text = "Stop"
                    End If
                    Label48.Text = (GetDisplayStr(StartFunc_C, StartFunc_TW, StartFunc_E, Define_FPC2000M_D.RealTimeData(43)))
                    Label48.Visible = True
                End If
                ' These voltages are divided by 10, so a raw 275 shows 27.5V. The two currents
                ' first go through SharedFun.Cint16, as the temperature does, before the same
                ' division by 10.
                Label29.Text = Format(Define_FPC2000M_D.RealTimeData(46) / 10, "0.0") & "V"
                Label32.Text = Format(Define_FPC2000M_D.RealTimeData(47) / 10, "0.0") & "V"
                Label42.Text = Format(Define_FPC2000M_D.RealTimeData(50) / 10, "0.0") & "V"
                Label39.Text = Format(SharedFun.Cint16(Define_FPC2000M_D.RealTimeData(48)) / 10, "0.0") & "A"
                Label49.Text = (GetDisplayStr(CHState_C, CHState_TW, CHState_E, Define_FPC2000M_D.RealTimeData(52)))
                ' Each channel's state label is followed by a counter, and a zero count hides the
                ' counter label, as for Label50 here and Label51 below.
                If Define_FPC2000M_D.RealTimeData(53) = 0 Then
                    Label50.Visible = False
                Else
                    Label50.Visible = True
                    Label50.Text = CStr(Define_FPC2000M_D.RealTimeData(53)) & "s"
                End If

                Label55.Text = Format(Define_FPC2000M_D.RealTimeData(51) / 10, "0.0") & "V"
                Label54.Text = Format(SharedFun.Cint16(Define_FPC2000M_D.RealTimeData(49)) / 10, "0.0") & "A"
                ' The second channel mirrors the first: voltage from RealTimeData(51), current
                ' from (49), state from (54) and counter from (55).
                Label52.Text = (GetDisplayStr(CHState_C, CHState_TW, CHState_E, Define_FPC2000M_D.RealTimeData(54)))
                If Define_FPC2000M_D.RealTimeData(55) = 0 Then
                    Label51.Visible = False
                Else
                    Label51.Visible = True
                    Label51.Text = CStr(Define_FPC2000M_D.RealTimeData(55)) & "s"
                End If
                ''对时
                If MainConnContrType = "FPC2000M" Then
                    ' Same version text as in the FPC2000D block. Repeating it here keeps the
                    ' version labels current when only MainConnContrType is FPC2000M.
                    Label15.Text = "V" & Format(ContrMonitorSofVersionInt / 10, "0.0") & "(M)"
                    Label20.Text = "V" & Format(ContrMonitorHardVersionInt / 10, "0.0") & "(M)"
                    Label24.Text = ContrMonitorSofVersionDate & "(M)"
                Else
                    Label15.Text = "V" & Format(ContrMonitorSofVersionIntShow / 10, "0.0") & "(D)"
                    Label20.Text = "V" & Format(ContrMonitorHardVersionIntShow / 10, "0.0") & "(D)"
                    Label24.Text = ContrMonitorSofVersionDateShow & "(D)"
                End If
                ' These fields are joined with colons without zero padding, so 1, 5 and 9 read
                ' 1:5:9.
                Label31.Text = CStr(Define_FPC2000M_D.RealTimeData(31)) & ":" & CStr(Define_FPC2000M_D.RealTimeData(32)) & ":" & CStr(Define_FPC2000M_D.RealTimeData(33))
                Label33.Text = CStr(Define_FPC2000M_D.RealTimeData(34)) & ":" & CStr(Define_FPC2000M_D.RealTimeData(35)) & ":" & CStr(Define_FPC2000M_D.RealTimeData(36))
                ' The first field of Label34 and the whole of Label35 are built by
                ' SharedFun.CU16toUInt32 from two words each, with the higher index passed first.
                Label34.Text = CStr(SharedFun.CU16toUInt32(Define_FPC2000M_D.RealTimeData(38), Define_FPC2000M_D.RealTimeData(37))) & ":" & CStr(Define_FPC2000M_D.RealTimeData(39)) & ":" & CStr(Define_FPC2000M_D.RealTimeData(40))
                Label35.Text = CStr(SharedFun.CU16toUInt32(Define_FPC2000M_D.RealTimeData(42), Define_FPC2000M_D.RealTimeData(41)))

                ''模拟量显示初始化
                ReadConfigSensor(Define_FPC2000M_D.BigConfig_3500, 0, 1, JianKong.JianKong11, Label41, Label36, 20)
                ' Five sensor config tables are bound to their label pairs, each call passing 0, 1
                ' and 20 alongside a JianKong entry; the fourth call passes JianKong.总数.
                ReadConfigSensor(Define_FPC2000M_D.BigConfig_3544, 0, 1, JianKong.JianKong13, Label4, Label2, 20)
                ReadConfigSensor(Define_FPC2000M_D.BigConfig_3588, 0, 1, JianKong.JianKong15, Label3, Label1, 20)
                ReadConfigSensor(Define_FPC2000M_D.BigConfig_3632, 0, 1, JianKong.总数, Label47, Label44, 20)

                ReadConfigSensor(Define_FPC2000M_D.BigConfig_3676, 0, 1, JianKong.JianKong20, Label6, Label5, 20)
                If MainConnContrType = "FPC2000M" Then
                    ' In FPC2000M mode, the first entry of BigConfig_3764 picks which sensor table
                    ' feeds Label103, passed as both targets. Values 0 to 4 map in order to
                    ' BigConfig_3500, 3544, 3588, 3632 and 3676. Values 5 and 6 use getPepeValue
                    ' when the display side is FPC2000D and show --- otherwise. Any other value
                    ' leaves Label103 as it was.
                    If Define_FPC2000M_D.BigConfig_3764.ConfigList(0).ModValue = 0 Then
                        ReadConfigSensorPipe(Define_FPC2000M_D.BigConfig_3500, 0, 1, JianKong.JianKong9, Label103, Label103, 20)
                    ElseIf Define_FPC2000M_D.BigConfig_3764.ConfigList(0).ModValue = 1 Then
                        ReadConfigSensorPipe(Define_FPC2000M_D.BigConfig_3544, 0, 1, JianKong.JianKong9, Label103, Label103, 20)
                    ElseIf Define_FPC2000M_D.BigConfig_3764.ConfigList(0).ModValue = 2 Then
                        ReadConfigSensorPipe(Define_FPC2000M_D.BigConfig_3588, 0, 1, JianKong.JianKong9, Label103, Label103, 20)
                    ElseIf Define_FPC2000M_D.BigConfig_3764.ConfigList(0).ModValue = 3 Then
                        ReadConfigSensorPipe(Define_FPC2000M_D.BigConfig_3632, 0, 1, JianKong.JianKong9, Label103, Label103, 20)
                    ElseIf Define_FPC2000M_D.BigConfig_3764.ConfigList(0).ModValue = 4 Then
                        ReadConfigSensorPipe(Define_FPC2000M_D.BigConfig_3676, 0, 1, JianKong.JianKong9, Label103, Label103, 20)
                    ElseIf Define_FPC2000M_D.BigConfig_3764.ConfigList(0).ModValue = 5 Then
                        If ShowConnContrType = "FPC2000D" Then
                            getPepeValue()
                        Else
                            Label103.Text = "---"
                        End If
                    ElseIf Define_FPC2000M_D.BigConfig_3764.ConfigList(0).ModValue = 6 Then
                        If ShowConnContrType = "FPC2000D" Then
                            getPepeValue()
                        Else
                            Label103.Text = "---"
                        End If
                    End If
                Else
                    ' Outside FPC2000M mode, the pressure text is recomputed with the same unit
                    ' and placeholder rules as the FPC2000D block above.
                    If ShowConnContrType = "FPC2000D" Then
                        If Define_FPC2000M_D.RealTimeData(56) = 3 Then
                            If Define_FPC2000M_D.RealTimeData(9) = 32767 Then
                                Label103.Text = "++++MPa,++++bar,++++psi"
                            ElseIf Define_FPC2000M_D.RealTimeData(9) = 32766 Then
                                Label103.Text = "####MPa,####bar,####psi"
                            Else
                                Label103.Text = Format(Define_FPC2000M_D.RealTimeData(9) / 10, "0.0") & "MPa," & CStr(Define_FPC2000M_D.RealTimeData(9)) & "bar," & Define_FPC2000M_D.RealTimeData(9) * 14.503 & "psi"
                            End If

                        Else
                            If Define_FPC2000M_D.RealTimeData(9) = 32767 Then
                                Label103.Text = "++++kPa,++++bar,++++psi"
                            ElseIf Define_FPC2000M_D.RealTimeData(9) = 32766 Then
                                Label103.Text = "####kPa,####bar,####psi"
                            Else
                                Label103.Text = CStr(Define_FPC2000M_D.RealTimeData(9)) & "kPa," & Format(Define_FPC2000M_D.RealTimeData(9) / 100, "0.00") & "bar," & Format(Define_FPC2000M_D.RealTimeData(9) * 0.145, "0.00") & "psi"
                            End If

                        End If
                    End If
                End If
                ''开入
                ''1.
                Call SetInput(8, 0, PictureBox1)
                ''2.
                Call SetInput(8, 1, PictureBox2)
                ''3.
                Call SetInput(8, 2, PictureBox3)
                ''4.
                Call SetInput(8, 3, PictureBox4)
                ''5.
                Call SetInput(8, 4, PictureBox5)
                ''6.
                Call SetInput(8, 5, PictureBox6)
                ''7.
                Call SetInput(8, 6, PictureBox7)
                ''8.
                Call SetInput(8, 7, PictureBox8)
                ''9.
                Call SetInput(8, 8, PictureBox9)
                ''10.
                Call SetInput(8, 9, PictureBox10)
                ''11.
                Call SetInput(8, 10, PictureBox12)
                ''12.
                Call SetInput(8, 11, PictureBox14)
                ''13.
                Call SetInput(8, 12, PictureBox15)
                ''14.
                Call SetInput(8, 13, PictureBox16)

                ''B板##################################
                ''1.
                Call SetInput(7, 0, PictureBox17)
                ''2.
                Call SetInput(7, 1, PictureBox19)
                ''3.
                Call SetInput(7, 2, PictureBox20)
                ''4.
                Call SetInput(7, 3, PictureBox21)
                ''5.
                Call SetInput(7, 4, PictureBox22)

                ' The SetInput calls above pass 8 with positions 0 to 13 for the first fourteen
                ' boxes and 7 with positions 0 to 4 for the second group; PictureBox39 and
                ' PictureBox40 below use 7 with 14 and 15. The name labels read the even entries 0
                ' to 12 of BigConfig_3100 through the Input_10_* tables, one per second-group
                ' input.
                Label71.Text = (GetDisplayStr(Input_10_C, Input_10_TW, Input_10_E, Define_FPC2000M_D.BigConfig_3100.ConfigList(0).ModValue))
                Label72.Text = (GetDisplayStr(Input_10_C, Input_10_TW, Input_10_E, Define_FPC2000M_D.BigConfig_3100.ConfigList(2).ModValue))
                Label73.Text = (GetDisplayStr(Input_10_C, Input_10_TW, Input_10_E, Define_FPC2000M_D.BigConfig_3100.ConfigList(4).ModValue))
                Label74.Text = (GetDisplayStr(Input_10_C, Input_10_TW, Input_10_E, Define_FPC2000M_D.BigConfig_3100.ConfigList(6).ModValue))
                Label75.Text = (GetDisplayStr(Input_10_C, Input_10_TW, Input_10_E, Define_FPC2000M_D.BigConfig_3100.ConfigList(8).ModValue))
                ''6.
                Call SetInput(7, 14, PictureBox39)
                ''7.
                Call SetInput(7, 15, PictureBox40)
                Label98.Text = (GetDisplayStr(Input_10_C, Input_10_TW, Input_10_E, Define_FPC2000M_D.BigConfig_3100.ConfigList(10).ModValue))
                Label99.Text = (GetDisplayStr(Input_10_C, Input_10_TW, Input_10_E, Define_FPC2000M_D.BigConfig_3100.ConfigList(12).ModValue))

                ''开出
                ''1.
                Call SetLedOutPut(0, 0, 10, 0, PictureBox23, True)
                ''2.
                Call SetLedOutPut(0, 0, 10, 1, PictureBox24, True)
                ''3.
                Call SetLedOutPut(0, 0, 10, 2, PictureBox25, True)
                ''4.
                Call SetLedOutPut(0, 0, 10, 3, PictureBox26, True)
                ''5.
                Call SetLedOutPut(0, 0, 10, 4, PictureBox27, True)
                ''6.
                Call SetLedOutPut(0, 0, 10, 5, PictureBox28, True)
                ''7.
                Call SetLedOutPut(0, 0, 10, 6, PictureBox29, True)
                ''8.
                Call SetLedOutPut(0, 0, 10, 7, PictureBox30, True)
                ''9.
                Call SetLedOutPut(0, 0, 10, 8, PictureBox31, True)
                ''10.
                Call SetLedOutPut(0, 0, 10, 9, PictureBox32, True)

                ''B板##################################
                ''11.
                Call SetLedOutPut(0, 0, 9, 0, PictureBox33, True)
                ''12.
                Call SetLedOutPut(0, 0, 9, 1, PictureBox34, True)
                ''13.
                Call SetLedOutPut(0, 0, 9, 2, PictureBox35, True)
                ''14.
                Call SetLedOutPut(0, 0, 9, 3, PictureBox36, True)
                ''15.
                Call SetLedOutPut(0, 0, 9, 4, PictureBox37, True)
                ''16.
                Call SetLedOutPut(0, 0, 9, 5, PictureBox38, True)
                ' The SetLedOutPut calls above pass 0, 0, then 10 with positions 0 to 9 for
                ' outputs 1 to 10, and 9 with positions 0 to 5 for outputs 11 to 16. The output
                ' name labels read the odd entries 1 to 17 of BigConfig_3200 through the
                ' Output_10_* tables.
                Label87.Text = (GetDisplayStr(Output_10_C, Output_10_TW, Output_10_E, Define_FPC2000M_D.BigConfig_3200.ConfigList(1).ModValue))
                Label88.Text = (GetDisplayStr(Output_10_C, Output_10_TW, Output_10_E, Define_FPC2000M_D.BigConfig_3200.ConfigList(3).ModValue))
                Label89.Text = (GetDisplayStr(Output_10_C, Output_10_TW, Output_10_E, Define_FPC2000M_D.BigConfig_3200.ConfigList(5).ModValue))

                Label90.Text = (GetDisplayStr(Output_10_C, Output_10_TW, Output_10_E, Define_FPC2000M_D.BigConfig_3200.ConfigList(7).ModValue))
                Label95.Text = (GetDisplayStr(Output_10_C, Output_10_TW, Output_10_E, Define_FPC2000M_D.BigConfig_3200.ConfigList(9).ModValue))
                Label96.Text = (GetDisplayStr(Output_10_C, Output_10_TW, Output_10_E, Define_FPC2000M_D.BigConfig_3200.ConfigList(11).ModValue))

                ' Entries 13, 15 and 17 also name the three lamps below. Each lamp call passes
                ' that odd entry with the even entry just before it, plus 9 with positions 13, 14
                ' and 15, instead of the 0, 0 used for ordinary outputs.
                Label16.Text = (GetDisplayStr(Output_10_C, Output_10_TW, Output_10_E, Define_FPC2000M_D.BigConfig_3200.ConfigList(13).ModValue))
                Label17.Text = (GetDisplayStr(Output_10_C, Output_10_TW, Output_10_E, Define_FPC2000M_D.BigConfig_3200.ConfigList(15).ModValue))
                Label18.Text = (GetDisplayStr(Output_10_C, Output_10_TW, Output_10_E, Define_FPC2000M_D.BigConfig_3200.ConfigList(17).ModValue))

                '合闸灯
                Call SetLedOutPut(Define_FPC2000M_D.BigConfig_3200.ConfigList(13).ModValue, Define_FPC2000M_D.BigConfig_3200.ConfigList(12).ModValue, 9, 13, PictureBox11, True)
                '分闸灯
                Call SetLedOutPut(Define_FPC2000M_D.BigConfig_3200.ConfigList(15).ModValue, Define_FPC2000M_D.BigConfig_3200.ConfigList(14).ModValue, 9, 14, PictureBox13, True)
                '报警灯
                Call SetLedOutPut(Define_FPC2000M_D.BigConfig_3200.ConfigList(17).ModValue, Define_FPC2000M_D.BigConfig_3200.ConfigList(16).ModValue, 9, 15, PictureBox18, True)

            Else
                ' Neither controller type matched, so no value is written and only Linguister
                ' runs.
                Linguister()

            End If


            ''断开指示
            If Common_FPC2000M_D.BitState(Define_FPC2000M_D.RealTimeByteData(0), 5) Then
                ' Bits 5, 6 and 7 of RealTimeByteData(0) are tested in that order, and the first
                ' set bit shows exactly one of the three pictures. If none is set, the three keep
                ' the visibility they already had.
                PictureBox41.Visible = True
                PictureBox42.Visible = False
                PictureBox43.Visible = False
            ElseIf Common_FPC2000M_D.BitState(Define_FPC2000M_D.RealTimeByteData(0), 6) Then
                PictureBox41.Visible = False
                PictureBox42.Visible = True
                PictureBox43.Visible = False
            ElseIf Common_FPC2000M_D.BitState(Define_FPC2000M_D.RealTimeByteData(0), 7) Then
                PictureBox41.Visible = False
                PictureBox42.Visible = False
                PictureBox43.Visible = True
            End If

            ' Alarm loading happens on every tick outside the error state, whatever the controller
            ' type, while the error branch clears both alarm lists instead.
            Call loadAlarm1000M()

            If ShowConnContrType = "FPC2000D" Then
                ' The date uses RealTimeData(0) to (2) with "20" prefixed to the two-digit year,
                ' and the time uses (4) to (6), so (3) is not shown. Each field is padded to two
                ' digits: 9, 5 and 0 give 09:05:00.
                Label118.Text = "20" & Format(Define_FPC2000M_D.RealTimeData(0), "00") & "-" & Format(Define_FPC2000M_D.RealTimeData(1), "00") & "-" & Format(Define_FPC2000M_D.RealTimeData(2), "00")
                Label120.Text = Format(Define_FPC2000M_D.RealTimeData(4), "00") & ":" & Format(Define_FPC2000M_D.RealTimeData(5), "00") & ":" & Format(Define_FPC2000M_D.RealTimeData(6), "00")
            Else
                ' Same XX placeholders as the error branch.
                Label118.Text = ("XX-XX-XX")
                Label120.Text = ("XX:XX:XX")
            End If
        End If
    End Sub
End Class
