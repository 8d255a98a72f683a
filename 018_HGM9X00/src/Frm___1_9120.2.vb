''' <summary>
''' The display timer of the HGM9120 generator status page, which nothing joined: like the other
''' status page's TmrDisplay_Tick (frm___1.2.vb, whose controls this page shares) it asks for the
''' extended parameters and refreshes the page from the live data - alarms, inputs and outputs, the
''' control-type indicators, the flexible sensor names, and the readings, totals, clock and states.
''' </summary>
Partial Class Frm_实时1_9120
    Inherits System.Windows.Forms.Form

    Private Sub TmrDisplay_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles TmrDisplay.Tick
        ComCmd.RModeConfig = True     '表示开始设置扩展参数
        Call AlarmsDisplay()
        Call InputOutput()
        Call ControlTypeVisible()
        SensorName("可编程传感器1")
        SensorName("可编程传感器2")

        If NorleNix.Common.ComData_Err = True Or NorleNix.Common.Com_Err = True Then
            Label9.Text = "- - -"            '转速
            Label10.Text = "- - -"           '电池电压
            Label11.Text = "- - -"           '充电机电压,V
            Label132.Text = "- - -"          '引擎状态
            Label134.Text = "- - -"          '远程状态
            Label136.Text = "- - -"          'ATS状态
            Label138.Text = "- - -"          '市电状态
            Label118.Text = "XX-XX-XX"      '日期
            Label120.Text = "XX:XX:XX"      '时间
            Exit Sub
        End If

        If RealTimeData(94) = &H7FFF Then
            Label9.Text = "++++ r/min "
        ElseIf RealTimeData(94) = &H7FFE Then
            Label9.Text = "#### r/min "
        Else
            Label9.Text = CStr(RealTimeData(94)) & " r/min "                    '转速
        End If
        If RealTimeData(95) = &H7FFF Then
            Label10.Text = "++++ V"
        ElseIf RealTimeData(95) = &H7FFE Then
            Label10.Text = "#### V"
        Else
            Label10.Text = Format(RealTimeData(95) / 10, "###0.0") & " V"           '电池电压
        End If
        If RealTimeData(96) = &H7FFF Then
            Label11.Text = "++++ V"
        ElseIf RealTimeData(96) = &H7FFE Then
            Label11.Text = "#### V"
        Else
            Label11.Text = Format(RealTimeData(96) / 10, "###0.0") & " V "           '充电机电压,V
        End If

        Label90.Text = Format(RealTimeData(164), "######0:") & Format(RealTimeData(165), "00:") & Format(RealTimeData(166), "00")
        Label91.Text = Format(RealTimeData(152), "######0:") & Format(RealTimeData(153), "00:") & Format(RealTimeData(154), "00")
        Label92.Text = CStr(RealTimeData(155))
        Label96.Text = Format((CU16toInt32(RealTimeData(157), RealTimeData(156))) / 10, "0.0")
        Label97.Text = Format((CU16toInt32(RealTimeData(159), RealTimeData(158))) / 10, "0.0")
        Label99.Text = Format((CU16toInt32(RealTimeData(161), RealTimeData(160))) / 10, "0.0")

        Label118.Text = "20" & Strings.Right(Format(RealTimeData(178), "00"), 2) & "-" & Strings.Right(Format(RealTimeData(179), "00"), 2) & "-" & Format(RealTimeData(180), "00")        '日期
        Label120.Text = Format(RealTimeData(182), "00") & ":" & Format(RealTimeData(183), "00") & ":" & Format(RealTimeData(184), "00")        '时间

        If InitValue(1) = 0 Then              '简体
            Label132.Text = ParaSet.EngState_C(RealTimeData(142))
            Label134.Text = ParaSet.RemoteStartState_C(RealTimeData(144))
            Label136.Text = MonitoringControl.ATSState_C(RealTimeData(146))
            Label138.Text = ParaSet.MainState_C(RealTimeData(148))
        ElseIf InitValue(1) = 2 Then         '繁体
            Label132.Text = ParaSet.EngState_TW(RealTimeData(142))
            Label134.Text = ParaSet.RemoteStartState_TW(RealTimeData(144))
            Label136.Text = MonitoringControl.ATSState_TW(RealTimeData(146))
            Label138.Text = ParaSet.MainState_TW(RealTimeData(148))
        ElseIf InitValue(1) = 1 Then              'English
            Label132.Text = ParaSet.EngState_E(RealTimeData(142))
            Label134.Text = ParaSet.RemoteStartState_E(RealTimeData(144))
            Label136.Text = MonitoringControl.ATSState_E(RealTimeData(146))
            Label138.Text = ParaSet.MainState_E(RealTimeData(148))
        End If
        ' The countdowns, shown while they run (in tenths of a second for the remote start and mains).
        Label133.Text = CStr(RealTimeData(143)) & "s" : Label126.Visible = RealTimeData(143) <> 0 : Label133.Visible = Label126.Visible
        Label135.Text = CStr(CLng(RealTimeData(145) / 10)) & "s" : Label142.Visible = RealTimeData(145) <> 0 : Label135.Visible = Label142.Visible
        Label137.Text = CStr(RealTimeData(147)) & "s" : Label103.Visible = RealTimeData(147) <> 0 : Label137.Visible = Label103.Visible
        Label139.Text = CStr(CLng(RealTimeData(149) / 10)) & "s" : Label131.Visible = RealTimeData(149) <> 0 : Label139.Visible = Label131.Visible

        LedDisplayN1(PictureBox26, 0, 11)
        LedDisplayN1(PictureBox27, 0, 10)
        LedDisplayN1(PictureBox29, 0, 9)
        LedDisplayN1(PictureBox30, 43, 0)
        LedDisplayN1(PictureBox31, 43, 1)
        LedDisplayN1(PictureBox32, 43, 2)
        LedDisplayN1(PictureBox33, 43, 3)
        LedDisplayN1(PictureBox34, 0, 0)                  '故障灯指示
        LedDisplayN1(PictureBox35, 43, 4)
        LedDisplayN1(PictureBox24, 37, 0)
        LedDisplayN1(PictureBox25, 37, 1)
        If BitDataN(35, 0) Then
            PictureBox13.Image = My.Resources.急停_合
        Else
            PictureBox13.Image = My.Resources.急停_断
        End If
    End Sub
End Class
