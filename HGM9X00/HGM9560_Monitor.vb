' Shows a live status page for a controller. On load, and then on every TmrDisplay tick, it
' rebuilds the alarm lists, the input and output captions, the layout for the connected type, and
' the readings, timers and indicator images, all from the shared arrays ModConfig and RealTimeData
' and the bit helper BitDataN. Whenever NorleNix.Common.ComData_Err or Com_Err is set, each part
' falls back to placeholders, default captions and neutral images instead of reading those arrays.
' InitValue(1) picks the text language everywhere: 0 for simplified Chinese, 2 for traditional
' Chinese, 1 for English. ActionStr keeps the previous alarm snapshot so lists are rebuilt only on
' change, and the sixteen output buttons write a code into ComCmd.RemoteControl.
Imports Mod_HGM9X00.Mod_ComProtocol

Public Class HGM9560_Monitor
    ''' <summary>
    ''' Previous alarm snapshot, one row per severity with names in order of alarm number.
    ''' AlarmsDisplay compares its new snapshot against this and then replaces it with its own
    ''' array. After the first online pass it therefore has AlarmsDisplay's bounds (6 rows by 544
    ''' slots), not the ones declared here.
    ''' </summary>
    Public ActionStr(4, 50) As String


    ''' <summary>
    ''' The timer is enabled first, but its Tick cannot run until this handler returns on the UI
    ''' thread. So Type_Display, HGM_Action_Init, AlarmName(False) and InputOutput always finish, in
    ''' that order, before the first refresh.
    ''' </summary>
    Private Sub HGM9560_Monitor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ComCmd.RModeConfig = True
        TmrDisplay.Enabled = True


        Type_Display() 'panel类控件及按钮可见性设置

        HGM_Action_Init()
        AlarmName(False) '报警描述

        InputOutput()

    End Sub
    ''' <summary>
    ''' Fills the eight input and eight output captions and sets the command buttons. With a
    ''' communication error it writes numbered defaults in the chosen language and hides all sixteen
    ''' buttons. An InitValue(1) outside 0, 1 and 2 leaves the captions as they were. Otherwise each
    ''' port is labelled with its number and its configured function name. It runs at load and on
    ''' every tick, so ModConfig changes reach the captions on the next refresh.
    ''' </summary>
    Private Sub InputOutput()
        Check_MonitoringControl()
        ' The output-settings group and Label90 are shown only when ModConfig(267) equals 1; the
        ' tick sets the same visibility again while online.
        GroupBox3.Visible = IIf(ModConfig(267) = 1, True, False)  ' 开出设置
        Label90.Visible = GroupBox3.Visible
        If NorleNix.Common.ComData_Err Or NorleNix.Common.Com_Err Then
            If InitValue(1) = 0 Then
                Label56.Text = "输入口 1"
                Label66.Text = "输入口 2"
                Label55.Text = "输入口 3"
                Label54.Text = "输入口 4"
                Label53.Text = "输入口 5"
                Label52.Text = "输入口 6"
                Label51.Text = "输入口 7"
                Label50.Text = "输入口 8"

                Label42.Text = "输出口 1"
                Label21.Text = "输出口 2"
                Label22.Text = "输出口 3"
                Label23.Text = "输出口 4"
                Label24.Text = "输出口 5"
                Label82.Text = "输出口 6"
                Label81.Text = "输出口 7"
                Label80.Text = "输出口 8"

            ElseIf InitValue(1) = 2 Then
                Label56.Text = "輸入口 1"
                Label66.Text = "輸入口 2"
                Label55.Text = "輸入口 3"
                Label54.Text = "輸入口 4"
                Label53.Text = "輸入口 5"
                Label53.Text = "輸入口 5"
                Label52.Text = "輸入口 6"
                Label51.Text = "輸入口 7"
                Label50.Text = "輸入口 8"

                Label42.Text = "輸出口 1"
                Label21.Text = "輸出口 2"
                Label22.Text = "輸出口 3"
                Label23.Text = "輸出口 4"
                Label24.Text = "輸出口 5"
                Label82.Text = "輸出口 6"
                Label81.Text = "輸出口 7"
                Label80.Text = "輸出口 8"

            ElseIf InitValue(1) = 1 Then
                Label56.Text = "Input 1"
                Label66.Text = "Input 2"
                Label55.Text = "Input 3"
                Label54.Text = "Input 4"
                Label53.Text = "Input 5"
                Label52.Text = "Input 6"
                Label51.Text = "Input 7"
                Label50.Text = "Input 8"

                Label42.Text = "Output 1"
                Label21.Text = "Output 2"
                Label22.Text = "Output 3"
                Label23.Text = "Output 4"
                Label24.Text = "Output 5"
                Label82.Text = "Output 6"
                Label81.Text = "Output 7"
                Label80.Text = "Output 8"
            End If
            ' All sixteen buttons are hidden while offline, so none of them can be clicked to send
            ' a remote-control code.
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


        Else
            ' Input n reads its configured function from ModConfig(504 + 15 × (n − 1)); input 3,
            ' for example, uses 504 + 30 = 534, and DInItemStr turns that value into the name.
            Label56.Text = "1  " & DInItemStr(ModConfig(504))
            Label66.Text = "2  " & DInItemStr(ModConfig(519))
            Label55.Text = "3  " & DInItemStr(ModConfig(534))
            Label54.Text = "4  " & DInItemStr(ModConfig(549))
            Label53.Text = "5  " & DInItemStr(ModConfig(564))
            Label52.Text = "6  " & DInItemStr(ModConfig(579))
            Label51.Text = "7  " & DInItemStr(ModConfig(594))

            Label50.Text = "8  " & DInItemStr(ModConfig(609))

            ' Output n reads ModConfig(685 + 2 × (n − 1)), so output 5 uses 685 + 8 = 693, and
            ' OutItemStr supplies the name. Below, output n owns Button(2n − 1) and Button(2n).
            ' That pair is shown only when the same ModConfig entry equals 26.
            Label42.Text = "1  " & OutItemStr(ModConfig(685))
            Label21.Text = "2  " & OutItemStr(ModConfig(687))
            Label22.Text = "3  " & OutItemStr(ModConfig(689))
            Label23.Text = "4  " & OutItemStr(ModConfig(691))
            Label24.Text = "5  " & OutItemStr(ModConfig(693))
            Label82.Text = "6  " & OutItemStr(ModConfig(695))
            Label81.Text = "7  " & OutItemStr(ModConfig(697))
            Label80.Text = "8  " & OutItemStr(ModConfig(699))
            '==========================================================
            If ModConfig(685) = 26 Then
                Button1.Visible = True
                Button2.Visible = True
            Else
                Button1.Visible = False
                Button2.Visible = False
            End If
            If ModConfig(687) = 26 Then
                Button3.Visible = True
                Button4.Visible = True
            Else
                Button3.Visible = False
                Button4.Visible = False
            End If
            If ModConfig(689) = 26 Then
                Button5.Visible = True
                Button6.Visible = True
            Else
                Button5.Visible = False
                Button6.Visible = False
            End If
            If ModConfig(691) = 26 Then
                Button7.Visible = True
                Button8.Visible = True
            Else
                Button7.Visible = False
                Button8.Visible = False
            End If
            If ModConfig(693) = 26 Then
                Button9.Visible = True
                Button10.Visible = True
            Else
                Button9.Visible = False
                Button10.Visible = False
            End If
            If ModConfig(695) = 26 Then
                Button11.Visible = True
                Button12.Visible = True
            Else
                Button11.Visible = False
                Button12.Visible = False
            End If
            If ModConfig(697) = 26 Then
                Button13.Visible = True
                Button14.Visible = True
            Else
                Button13.Visible = False
                Button14.Visible = False
            End If
            If ModConfig(699) = 26 Then
                Button15.Visible = True
                Button16.Visible = True
            Else
                Button15.Visible = False
                Button16.Visible = False
            End If

        End If

    End Sub
    ''' <summary>
    ''' Rebuilds the five alarm lists from the 544 alarm bits and updates their flashing headers.
    ''' Each call makes fresh local arrays and sorts every set bit into a row by ActionType. A
    ''' ListBox is refilled only when its row differs from the snapshot in ActionStr, and then the
    ''' new snapshot is stored. Each list and header is then shown or hidden by its item count.
    ''' </summary>
    Public Sub AlarmsDisplay()


        ' Six rows by 544 slots. Slots left unfilled stay Nothing, which compares equal to an
        ' empty or Nothing entry in the old snapshot, so they never trigger a rebuild on their
        ' own.
        Dim ActionStr1(5, 543) As String
        Dim j(5) As Byte
        Dim ActionInfo(543) As String


        ' Offline, the lists and headers are only hidden. Their items and ActionStr are kept, so
        ' when the link returns the comparison still runs against the last online snapshot.
        If NorleNix.Common.ComData_Err Or NorleNix.Common.Com_Err Then
            '停机报警
            ListBox1.Visible = False
            ListBox2.Visible = False
            ListBox3.Visible = False
            ListBox4.Visible = False
            ListBox5.Visible = False

            Label43.Visible = False
            Label44.Visible = False
            Label45.Visible = False
            Label46.Visible = False
            Label47.Visible = False
        Else
            Dim i, k, iData, iBit As UInt16
            ' Names for all 544 alarms are fetched on every call, with GetActionName indexed 16
            ' higher than the alarm number, so alarm 0 uses name 16.
            For i = 0 To UBound(ActionInfo)
                ActionInfo(i) = GetActionName(16 + i) '修改：初段注释掉，从第16开始。
            Next i

            For i = 0 To 543
                ' Alarm i is bit i Mod 16 of status word (i \ 16) + 1, so the 544 alarms fill
                ' words 1 to 34; alarm 37, for example, is word 3, bit 5.
                iData = (i \ &H10) + 1
                iBit = (i Mod &H10)
                If BitDataN(iData, iBit) Then
                    ' ActionType(i) picks the severity row (0 to 5), and j of that row is the next
                    ' free slot in it. Rows 0 to 4 feed ListBox1 to ListBox5. Row 5 is filled but
                    ' never shown. The second bound (543) holds all 544 alarms in one row.
                    ActionStr1(ActionType(i), j(ActionType(i))) = ActionInfo(i)
                    j(ActionType(i)) = j(ActionType(i)) + 1
                End If
            Next i
            ' Every slot of the previous snapshot is compared, and a difference in any of them
            ' rebuilds the list on this tick.
            For k = 0 To UBound(ActionStr, 2)

                If ActionStr(0, k) <> ActionStr1(0, k) Then
                    ListBox1.Items.Clear()

                    ' Items are added in ascending alarm number because the row was filled in that
                    ' order. A row with j = 0 leaves the list empty after Clear.
                    For i = 1 To j(0)
                        ListBox1.Items.Add(ActionStr1(0, i - 1)) '停机报警
                    Next i

                    Exit For
                End If
            Next
            ' Rows 1 to 4 repeat the same comparison for ListBox2 to ListBox5. Each loop stops at
            ' the first differing slot, so a list is rebuilt at most once per call.
            For k = 0 To UBound(ActionStr, 2)
                If ActionStr(1, k) <> ActionStr1(1, k) Then
                    ListBox2.Items.Clear()
                    For i = 1 To j(1)


                        ListBox2.Items.Add(ActionStr1(1, i - 1)) '跳闸停机
                    Next i
                    Exit For
                End If
            Next
            For k = 0 To UBound(ActionStr, 2)
                If ActionStr(2, k) <> ActionStr1(2, k) Then
                    ListBox3.Items.Clear()
                    For i = 1 To j(2)
                        ListBox3.Items.Add(ActionStr1(2, i - 1)) '分闸报警
                    Next i
                    Exit For
                End If
            Next
            For k = 0 To UBound(ActionStr, 2)
                If ActionStr(3, k) <> ActionStr1(3, k) Then
                    ListBox4.Items.Clear()
                    For i = 1 To j(3)
                        ListBox4.Items.Add(ActionStr1(3, i - 1)) '警告
                    Next i
                    Exit For
                End If
            Next
            For k = 0 To UBound(ActionStr, 2)
                If ActionStr(4, k) <> ActionStr1(4, k) Then
                    ListBox5.Items.Clear()
                    For i = 1 To j(4)
                        ListBox5.Items.Add(ActionStr1(4, i - 1)) '指示
                    Next i
                    Exit For
                End If
            Next

            ' Arrays are reference types, so this keeps the new array itself. Nothing writes to it
            ' afterwards because the next call declares a new ActionStr1. The visibility checks
            ' below read each list's item count, which stays as last built when no change was
            ' found.
            ActionStr = ActionStr1

            '#######################停机报警
            If ListBox1.Items.Count = 0 Then
                ' Hiding the header when its list is empty also stops its flashing. When alarms
                ' return, the blink resumes from whatever BackColor the header last had.
                Label43.Visible = False
                ListBox1.Visible = False
            Else

                ' The Chinese headers carry the alarm count in brackets; the English ones show
                ' only the category name.
                If InitValue(1) = 0 Then
                    Label43.Text = "停机报警 (" & ListBox1.Items.Count & ")"
                ElseIf InitValue(1) = 2 Then
                    Label43.Text = "停機報警 (" & ListBox1.Items.Count & ")"
                ElseIf InitValue(1) = 1 Then
                    Label43.Text = "Shutdown"
                End If

                Label43.Visible = True


                ' Swapping the colours on every call makes the header flash once per timer tick
                ' while any alarm of this row is active. The other four headers follow the same
                ' pattern, each with its own colour.
                If Label43.BackColor = System.Drawing.Color.Red Then
                    Label43.BackColor = System.Drawing.Color.White
                    Label43.ForeColor = System.Drawing.Color.Red

                Else
                    Label43.BackColor = System.Drawing.Color.Red
                    Label43.ForeColor = System.Drawing.Color.White
                End If

                ListBox1.Visible = True

            End If

            '==============================跳闸停机
            If ListBox2.Items.Count = 0 Then
                Label44.Visible = False
                ListBox2.Visible = False
            Else

                If InitValue(1) = 0 Then
                    Label44.Text = "跳闸停机 (" & ListBox2.Items.Count & ")"
                ElseIf InitValue(1) = 2 Then
                    Label44.Text = "跳閘停機 (" & ListBox2.Items.Count & ")"

                ElseIf InitValue(1) = 1 Then
                    Label44.Text = "Trip and Stop"
                End If
                Label44.Visible = True


                If Label44.BackColor = System.Drawing.Color.Purple Then
                    Label44.BackColor = System.Drawing.Color.White
                    Label44.ForeColor = System.Drawing.Color.Purple

                Else
                    Label44.BackColor = System.Drawing.Color.Purple
                    Label44.ForeColor = System.Drawing.Color.White

                End If

                ListBox2.Visible = True
            End If
            '==============================分闸报警
            If ListBox3.Items.Count = 0 Then
                Label45.Visible = False
                ListBox3.Visible = False
            Else


                If InitValue(1) = 0 Then
                    Label45.Text = "分闸报警 (" & ListBox3.Items.Count & ")"
                ElseIf InitValue(1) = 2 Then
                    Label45.Text = "分閘報警 (" & ListBox3.Items.Count & ")"
                ElseIf InitValue(1) = 1 Then
                    Label45.Text = "Trip"
                End If

                Label45.Visible = True


                If Label45.BackColor = System.Drawing.Color.Olive Then
                    Label45.BackColor = System.Drawing.Color.White
                    Label45.ForeColor = System.Drawing.Color.Olive

                Else
                    Label45.BackColor = System.Drawing.Color.Olive
                    Label45.ForeColor = System.Drawing.Color.White

                End If

                ListBox3.Visible = True
            End If
            '==============================警告
            If ListBox4.Items.Count = 0 Then

                Label46.Visible = False
                ListBox4.Visible = False
            Else

                If InitValue(1) = 0 Then
                    Label46.Text = "警告 (" & ListBox4.Items.Count & ")"
                ElseIf InitValue(1) = 2 Then
                    Label46.Text = "警告 (" & ListBox4.Items.Count & ")"
                ElseIf InitValue(1) = 1 Then
                    Label46.Text = "Warn"
                End If

                Label46.Visible = True


                ' For warnings only the background alternates between yellow and white; the text
                ' stays black in both states.
                If Label46.BackColor = System.Drawing.Color.Yellow Then
                    Label46.BackColor = System.Drawing.Color.White
                    Label46.ForeColor = System.Drawing.Color.Black

                Else
                    Label46.BackColor = System.Drawing.Color.Yellow
                    Label46.ForeColor = System.Drawing.Color.Black

                End If

                ListBox4.Visible = True
            End If
            '==============================指示
            If ListBox5.Items.Count = 0 Then

                Label47.Visible = False
                ListBox5.Visible = False
            Else

                If InitValue(1) = 0 Then
                    Label47.Text = "指示 (" & ListBox5.Items.Count & ")"
                ElseIf InitValue(1) = 2 Then
                    Label47.Text = "指示 (" & ListBox5.Items.Count & ")"
                ElseIf InitValue(1) = 1 Then
                    Label47.Text = "Indication"
                End If
                Label47.Visible = True


                If Label47.BackColor = System.Drawing.Color.LimeGreen Then
                    Label47.BackColor = System.Drawing.Color.White
                    Label47.ForeColor = System.Drawing.Color.LimeGreen

                Else
                    Label47.BackColor = System.Drawing.Color.LimeGreen
                    Label47.ForeColor = System.Drawing.Color.White

                End If

                ListBox5.Visible = True
            End If

        End If


    End Sub

    ''' <summary>
    ''' Each refresh sets RModeConfig, then rebuilds alarms, captions and layout in that order.
    ''' After that it either writes placeholders (offline) or fills the readings, state texts,
    ''' countdowns, indicator images and counters from RealTimeData.
    ''' </summary>
    Private Sub TmrDisplay_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TmrDisplay.Tick
        ComCmd.RModeConfig = True
        AlarmsDisplay() '报警

        InputOutput() 'input output
        Type_Display()

        '========================================================
        Dim Cyc As Byte = 0
        Dim i As Byte


        ' The offline branch resets every label and picture box that the online branch sets, so no
        ' stale reading stays on screen after the link drops. The seven indicators reset here are
        ' the same seven driven by LedDisplayN1 below.
        If NorleNix.Common.ComData_Err Or NorleNix.Common.Com_Err Then
            Label90.Text = "- - -"
            Label135.Text = "- - -"
            Label137.Text = "- - -"
            Label139.Text = "- - -"
            Label134.Text = "- - -"
            Label136.Text = "- - -"
            Label138.Text = "- - -"
            Label10.Text = "- - -"
            Label2.Text = "- - -"
            Label4.Text = "- - -"
            Label6.Text = "- - -"
            Label9.Text = "- - -"
            Label11.Text = "- - -"

            Label62.Text = "- - -"
            Label61.Text = "- - -"
            Label60.Text = "- - -"
            Label25.Text = "- - -"
            Label16.Text = "- - -"
            Label15.Text = "- - -"

            Label118.Text = "XX-XX-XX"
            Label120.Text = "XX:XX:XX"

            PictureBox26.Image = My.Resources.ULight
            PictureBox27.Image = My.Resources.ULight
            PictureBox29.Image = My.Resources.ULight
            PictureBox30.Image = My.Resources.ULight
            PictureBox31.Image = My.Resources.ULight
            PictureBox34.Image = My.Resources.ULight
            PictureBox35.Image = My.Resources.ULight

            ' Every control in Panel2 and Panel3 is cast to PictureBox, so those panels may
            ' contain only picture boxes.
            For Cyc = 0 To Panel2.Controls.Count - 1 'The first is 0

                CType(Panel2.Controls(Cyc), PictureBox).Image = My.Resources.开关_断
            Next

            For Cyc = 0 To Panel3.Controls.Count - 1

                CType(Panel3.Controls(Cyc), PictureBox).Image = My.Resources.ULight
            Next
            PictureBox13.Image = My.Resources.急停_合
        Else

            ' RealTimeData(95) is shown in tenths of a volt, so 2415 becomes "241.5 V". The values
            ' 32767 and 32766 are shown as "++++" and "####" instead.
            If RealTimeData(95) = 32767 Then
                Label10.Text = "++++ V"
            ElseIf RealTimeData(95) = 32766 Then
                Label10.Text = "#### V"

            Else
                Label10.Text = Format((RealTimeData(95) / 10), "###0.0") & " V"
            End If

            Label2.Text = RealTimeData(185)
            Label4.Text = RealTimeData(186)
            Label6.Text = RealTimeData(187)

            GroupBox3.Visible = IIf(ModConfig(267) = 1, True, False)  ' 开出设置
            Label90.Visible = GroupBox3.Visible
            ' Running time in hours, minutes and seconds from RealTimeData(164) to (166). Values
            ' 12, 5 and 9 give "12:05:09"; the hours part has no fixed width.
            Label90.Text = Format(RealTimeData(164), "######0:") & Format(RealTimeData(165), "00:") & Format(RealTimeData(166), "00")
            ' Year and month are formatted to two digits and then cut to their last two, so a
            ' value of 123 contributes only 23; the day is padded but not cut.
            Label118.Text = "20" & Strings.Right((Format(RealTimeData(178), "00")), 2) & "-" & Strings.Right((Format(RealTimeData(179), "00")), 2) & "-" & Format(RealTimeData(180), "00")


            ' Clock time from RealTimeData(182) to (184), each part padded to two digits.
            Label120.Text = Format(RealTimeData(182), "00") & ":" & Format(RealTimeData(183), "00") & ":" & Format(RealTimeData(184), "00")

            ' Each state lookup scans its language table for the index held in RealTimeData. An
            ' index beyond the table matches nothing and leaves the previous text and visibility
            ' unchanged.
            If InitValue(1) = 0 Then


                ' Remote-start state comes from RealTimeData(144). State 0 hides the countdown;
                ' any other state shows RealTimeData(145) divided by 20 and rounded by CLng, which
                ' rounds halves to even, so 100 gives 5s and 50 gives 2s.
                For i = 0 To UBound(ParaSet.RemoteStartState_C)
                    If i = RealTimeData(144) Then
                        Label134.Text = ParaSet.RemoteStartState_C(i)
                        If i = 0 Then
                            Label142.Visible = False
                            Label135.Visible = False

                        Else
                            Label135.Text = CLng(RealTimeData(145) / 20) & "s"
                            Label142.Visible = True
                            Label135.Visible = True

                        End If
                        Exit For
                    End If
                Next

                For i = 0 To UBound(MonitoringControl.ATSState_C)
                    If i = RealTimeData(146) Then
                        Label136.Text = MonitoringControl.ATSState_C(i)
                        ' ATS states 0, 1, 2 and 7 to 10 hide the countdown. Other states show
                        ' RealTimeData(147) as seconds without the division by 20 used by the
                        ' other two countdowns.
                        If i = 0 Or i = 1 Or i = 2 Or i = 7 Or i = 8 Or i = 9 Or i = 10 Then
                            Label103.Visible = False
                            Label137.Visible = False

                        Else
                            Label137.Text = RealTimeData(147) & "s"
                            Label103.Visible = True
                            Label137.Visible = True

                        End If
                        Exit For
                    End If
                Next

                For i = 0 To UBound(ParaSet.MainState_C)
                    If i = RealTimeData(148) Then
                        Label138.Text = ParaSet.MainState_C(i)

                        ' The main state comes from RealTimeData(148). States 0 and 2 hide the
                        ' countdown; others show RealTimeData(149) divided by 20 and rounded by
                        ' CLng.
                        If i = 0 Or i = 2 Then
                            Label131.Visible = False
                            Label139.Visible = False

                        Else
                            Label139.Text = CLng(RealTimeData(149) / 20) & "s"
                            Label131.Visible = True
                            Label139.Visible = True

                        End If
                        Exit For
                    End If
                Next

            ElseIf InitValue(1) = 2 Then
                ' The same three lookups as above, with the traditional Chinese tables.
                For i = 0 To UBound(ParaSet.RemoteStartState_TW)
                    If i = RealTimeData(144) Then
                        Label134.Text = ParaSet.RemoteStartState_TW(i)
                        If i = 0 Then
                            Label142.Visible = False
                            Label135.Visible = False

                        Else
                            Label135.Text = CLng(RealTimeData(145) / 20) & "s"
                            Label142.Visible = True
                            Label135.Visible = True

                        End If
                        Exit For
                    End If
                Next


                For i = 0 To UBound(MonitoringControl.ATSState_TW)
                    If i = RealTimeData(146) Then
                        Label136.Text = MonitoringControl.ATSState_TW(i)
                        If i = 0 Or i = 1 Or i = 2 Or i = 7 Or i = 8 Or i = 9 Or i = 10 Then
                            Label103.Visible = False
                            Label137.Visible = False

                        Else
                            Label137.Text = RealTimeData(147) & "s"
                            Label103.Visible = True
                            Label137.Visible = True

                        End If
                        Exit For
                    End If
                Next

                For i = 0 To UBound(ParaSet.MainState_TW)
                    If i = RealTimeData(148) Then
                        Label138.Text = ParaSet.MainState_TW(i)

                        If i = 0 Or i = 2 Then
                            Label131.Visible = False
                            Label139.Visible = False

                        Else
                            Label139.Text = CLng(RealTimeData(149) / 20) & "s"
                            Label131.Visible = True
                            Label139.Visible = True

                        End If
                        Exit For
                    End If
                Next

            ElseIf InitValue(1) = 1 Then
                ' The same three lookups, with the English tables.
                For i = 0 To UBound(ParaSet.RemoteStartState_E)
                    If i = RealTimeData(144) Then
                        Label134.Text = ParaSet.RemoteStartState_E(i)
                        If i = 0 Then
                            Label142.Visible = False
                            Label135.Visible = False

                        Else
                            Label135.Text = CLng(RealTimeData(145) / 20) & "s"
                            Label142.Visible = True
                            Label135.Visible = True

                        End If
                        Exit For
                    End If
                Next


                For i = 0 To UBound(MonitoringControl.ATSState_E)
                    If i = RealTimeData(146) Then
                        Label136.Text = MonitoringControl.ATSState_E(i)
                        If i = 0 Or i = 1 Or i = 2 Or i = 7 Or i = 8 Or i = 9 Or i = 10 Then
                            Label103.Visible = False
                            Label137.Visible = False

                        Else
                            Label137.Text = RealTimeData(147) & "s"
                            Label103.Visible = True
                            Label137.Visible = True

                        End If
                        Exit For
                    End If
                Next

                For i = 0 To UBound(ParaSet.MainState_E)
                    If i = RealTimeData(148) Then
                        Label138.Text = ParaSet.MainState_E(i)

                        If i = 0 Or i = 2 Then
                            Label131.Visible = False
                            Label139.Visible = False

                        Else
                            Label139.Text = CLng(RealTimeData(149) / 20) & "s"
                            Label131.Visible = True
                            Label139.Visible = True

                        End If
                        Exit For
                    End If
                Next

            End If

            ' Unlike the scans above, this indexes the table directly, so RealTimeData(150) must
            ' lie within the table's bounds. Any InitValue(1) other than 0 or 2 gets the English
            ' table here.
            If InitValue(1) = 0 Then
                Label9.Text = MonitoringControl.ATSState_C(RealTimeData(150))
            ElseIf InitValue(1) = 2 Then
                Label9.Text = MonitoringControl.ATSState_TW(RealTimeData(150))
            Else
                Label9.Text = MonitoringControl.ATSState_E(RealTimeData(150))
            End If


            ' A zero in RealTimeData(151) hides the countdown and its caption; any other value is
            ' shown as seconds, unscaled.
            If RealTimeData(151) = 0 Then
                Label8.Visible = False
                Label11.Visible = False

            Else
                Label8.Visible = True
                Label11.Visible = True

                Label11.Text = RealTimeData(151) & "s"
            End If


            ' These seven picture boxes are the ones reset to ULight in the offline branch, so an
            ' indicator added here needs a matching reset there.
            LedDisplayN1(PictureBox26, 0, 11) '热机指示
            LedDisplayN1(PictureBox27, 0, 10) '冷机指示
            LedDisplayN1(PictureBox29, 0, 9) '低速冷机指示
            LedDisplayN1(PictureBox30, 43, 0) '合电指示
            LedDisplayN1(PictureBox31, 43, 1) '分电指示
            LedDisplayN1(PictureBox34, 0, 0) '过速报警灯
            LedDisplayN1(PictureBox35, 43, 4) '远程启动

            '==========================================================================================显示开入口状态
            For Cyc = 0 To Panel2.Controls.Count - 1   'The first is 0
                ' The nth picture box in Panel2 shows the JianKong36 member named "输入口n状态", so
                ' control order in the panel decides which input a box shows. A panel with more
                ' boxes than enum members makes Enum.Parse throw ArgumentException.
                DigitalDisplayN(CType(Panel2.Controls(Cyc), PictureBox), MONParseIndex.输入口状态, CInt([Enum].Parse(GetType(JianKong36), "输入口" & (Cyc + 1) & "状态")))
            Next

            For Cyc = 0 To Panel3.Controls.Count - 1
                ' Output lights follow the same scheme, using JianKong38 members named
                ' "可编程输出口n状态".
                LedDisplayN1(CType(Panel3.Controls(Cyc), PictureBox), MONParseIndex.可编程输出口状态, CInt([Enum].Parse(GetType(JianKong38), "可编程输出口" & (Cyc + 1) & "状态")))
            Next
            ' Bit 0 of word 35, one word past the alarm bits, chooses between the two
            ' emergency-stop images. Offline, the image used when this bit is set is always shown.
            If BitDataN(35, 0) Then
                PictureBox13.Image = My.Resources.急停_合
            Else
                PictureBox13.Image = My.Resources.急停_断
            End If

            ' Two counter groups come from RealTimeData(223) to (228) and (229) to (234). In each
            ' group the first three values are joined with colons without padding, and the fourth
            ' is shown as is. The energy figure is the 32-bit value CU16toInt32 builds from the
            ' last two registers (higher index passed first), divided by 10, so 12345 shows as
            ' "1234.5kWh".
            Label62.Text = RealTimeData(223) & ":" & RealTimeData(224) & ":" & RealTimeData(225)
            Label61.Text = RealTimeData(226)
            Label60.Text = Format((CU16toInt32(RealTimeData(228), RealTimeData(227)) / 10), "0.0") & "kWh"

            Label25.Text = RealTimeData(229) & ":" & RealTimeData(230) & ":" & RealTimeData(231)
            Label16.Text = RealTimeData(232)
            Label15.Text = Format((CU16toInt32(RealTimeData(234), RealTimeData(233)) / 10), "0.0") & "kWh"

        End If
    End Sub

    ''' <summary>
    ''' One handler serves all sixteen output buttons and dispatches on the control's Name, so a
    ''' renamed button matches no case and sends nothing. Both buttons of a pair send the same code:
    ''' &amp;H15 for Button1 and Button2, rising by one per pair to &amp;H1C for Button15 and
    ''' Button16. Button7 is in pair 4, so it sends &amp;H18. The even-numbered button clears
    ''' RemoteContorlFlag first.
    ''' </summary>
    Private Sub Multicontrols_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click, Button14.Click, Button12.Click, Button10.Click, Button8.Click, Button6.Click, Button4.Click, Button2.Click, Button15.Click, Button13.Click, Button11.Click, Button9.Click, Button7.Click, Button5.Click, Button3.Click, Button1.Click
        Dim SendCmd As Button
        SendCmd = CType(sender, Button)

        ' The hand cursor is set on the clicked button at click time and is not reset here.
        SendCmd.Cursor = Cursors.Hand
        Select Case SendCmd.Name
            Case "Button1"
                ComCmd.RemoteControl = &H15
            Case "Button2"
                RemoteContorlFlag = 0
                ComCmd.RemoteControl = &H15
            Case "Button3"
                ComCmd.RemoteControl = &H16
            Case "Button4"
                RemoteContorlFlag = 0
                ComCmd.RemoteControl = &H16
            Case "Button5"
                ComCmd.RemoteControl = &H17
            Case "Button6"
                RemoteContorlFlag = 0
                ComCmd.RemoteControl = &H17
            Case "Button7"
                ComCmd.RemoteControl = &H18
            Case "Button8"
                RemoteContorlFlag = 0
                ComCmd.RemoteControl = &H18
            Case "Button9"
                ComCmd.RemoteControl = &H19
            Case "Button10"
                RemoteContorlFlag = 0
                ComCmd.RemoteControl = &H19
            Case "Button11"
                ComCmd.RemoteControl = &H1A
            Case "Button12"
                RemoteContorlFlag = 0
                ComCmd.RemoteControl = &H1A
            Case "Button13"
                ComCmd.RemoteControl = &H1B
            Case "Button14"
                RemoteContorlFlag = 0
                ComCmd.RemoteControl = &H1B
            Case "Button15"
                ComCmd.RemoteControl = &H1C
            Case "Button16"
                RemoteContorlFlag = 0
                ComCmd.RemoteControl = &H1C
        End Select
    End Sub

    ''' <summary>
    ''' Centres Panel1 horizontally while the form is wider than it; otherwise the panel is pinned
    ''' 10 pixels from the left. A 1000-wide form with an 800-wide panel gives Left = 100.
    ''' </summary>
    Private Sub HGM9560_Monitor_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        If Me.Width > Panel1.Width Then
            Panel1.Left = (Me.Width - Panel1.Width) / 2
        Else
            Panel1.Left = 10
        End If

    End Sub
    ''' <summary>
    ''' Switches the page between two layouts by the value of MonitoringControl.ConName, read after
    ''' Check_MonitoringControl. The first branch hides both analog groups, Label5, Label6, Label50,
    ''' PictureBox8 and four indicator panels, and shrinks GroupBox1, GroupBox7 and GroupBox2. The
    ''' other branch sets the same properties back, so a change of ConName takes effect on the next
    ''' tick. A property added to one branch must also be set in the other.
    ''' </summary>
    Private Sub Type_Display()
        Check_MonitoringControl()
        If MonitoringControl.ConName = "HGM9580" Then
            '隐藏指示灯

            GroupBox4.Visible = False ' 实时模拟量
            GroupBox5.Visible = False ' 历史模拟量

            '开入状态
            Label5.Visible = False '备机
            Label6.Visible = False '公共
            GroupBox1.Height = 51
            GroupBox1.Top = 77
            Label50.Visible = False '公共
            PictureBox8.Visible = False ' 公共


            Panel7.Visible = False '热机
            Panel8.Visible = False '合电
            Panel9.Visible = False '分电
            Panel11.Visible = False '远程起动

            GroupBox7.Height = 128

            Label3.Visible = False
            Label4.Visible = False

            GroupBox2.Height = 51
        Else
            GroupBox4.Visible = True
            GroupBox5.Visible = True

            Label5.Visible = True
            Label6.Visible = True
            GroupBox1.Height = 131
            GroupBox1.Top = 97

            Label50.Visible = True
            PictureBox8.Visible = True

            Panel7.Visible = True
            Panel8.Visible = True
            Panel9.Visible = True
            Panel11.Visible = True

            GroupBox7.Height = 184
            Label3.Visible = True
            Label4.Visible = True
            GroupBox2.Height = 76
        End If

    End Sub
End Class
