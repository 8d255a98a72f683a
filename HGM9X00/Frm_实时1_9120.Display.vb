''' <summary>
''' The display timer of the HGM9120 generator status page: like the other
''' status page's TmrDisplay_Tick (Frm_实时1.Display.vb, whose controls this page shares) it asks for the
''' extended parameters and refreshes the page from the live data - alarms, inputs and outputs with
''' their lamps, the control-type indicators, the flexible sensor names, the GSM signal, 增强信息, and
''' the readings, totals, clock and states; with the link down it shows "- - -" and resets the lamps.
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

        ' 增强信息 (发动机参数): enabled while an ECU engine type is set (ModConfig(39) <> 0) and filled
        ' from registers 215-225; "- - -" while it is not or the link is down, as on HGM9210's page.
        Dim linkDown As Boolean = NorleNix.Common.ComData_Err = True Or NorleNix.Common.Com_Err = True
        GroupBox11.Enabled = ModConfig(39) <> 0
        If ModConfig(39) = 0 Or linkDown Then
            For Each lb As Label In New Label() {Label1, Label2, Label3, Label4, Label5, Label6, Label7, Label8, Label38, Label40} : lb.Text = "- - -" : Next
        Else
            ShowReading(Label104, Label1, 1, RealTimeData(117), 2)      '燃油压力
            ShowReading(Label105, Label2, 1, RealTimeData(118), 2)      '润滑油压力
            ShowReading(Label106, Label3, 1, RealTimeData(119), 1)      '冷却液温度
            ShowReading(Label109, Label4, 1, RealTimeData(120), 1)      '进气歧管温度
            ShowReading(Label108, Label5, 1, RealTimeData(121), 1)      '燃油温度
            ShowReading(Label107, Label6, 1, RealTimeData(122), 2)      '增压压力
            ShowReading(Label112, Label7, 1, RealTimeData(123), 4)      '燃油流量
            ShowReading(Label37, Label38, 1, RealTimeData(115), 3)      '油门位置
            ShowReading(Label39, Label40, 1, RealTimeData(116), 5)      '进气温度
            Dim fuel As UInt32 = (CUInt(RealTimeData(125)) << 16) + RealTimeData(124)
            Label8.Text = IIf(fuel = &H7FFFFFFF, "++++", IIf(fuel = &H7FFFFFFE, "####", CStr(fuel))) & " L"         '燃油累计
        End If

        If linkDown Then
            Label9.Text = "- - -"            '转速
            Label10.Text = "- - -"           '电池电压
            Label11.Text = "- - -"           '充电机电压,V
            Label132.Text = "- - -"          '引擎状态
            Label134.Text = "- - -"          '远程状态
            Label136.Text = "- - -"          'ATS状态
            Label138.Text = "- - -"          '市电状态
            Label118.Text = "XX-XX-XX"      '日期
            Label120.Text = "XX:XX:XX"      '时间
            Label12.Text = "- - -"           '信号强度
            Label32.Text = "- - -" : Label33.Text = "- - -" : Label34.Text = "- - -" : Label35.Text = "- - -" : Label36.Text = "- - -"
            Label133.Text = "- - -" : Label135.Text = "- - -" : Label137.Text = "- - -" : Label139.Text = "- - -"
            For Each pb As PictureBox In New PictureBox() {PictureBox24, PictureBox25, PictureBox26, PictureBox27, PictureBox29, PictureBox30, PictureBox31, PictureBox32, PictureBox33, PictureBox34, PictureBox35} : pb.Image = My.Resources.ULight : Next
            PictureBox13.Image = My.Resources.急停_合
            For Each pb As PictureBox In Panel2.Controls : pb.Image = My.Resources.开关_断 : Next
            For Each pb As PictureBox In Panel3.Controls : pb.Image = My.Resources.ULight : Next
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

        ' GSM signal (register 97: 0 or 32 and above none, 24-31 strong, 9-23 medium, 1-8 weak) and
        ' the engine readings, each shown while its configuration flag is set, as on HGM9210's page.
        Label115.Visible = ModConfig(152) = 1 : Label12.Visible = ModConfig(152) = 1      '使用GSM信号显示
        Dim q As Integer = IIf(RealTimeData(97) = 0 Or RealTimeData(97) >= 32, 1, IIf(RealTimeData(97) >= 24, 2, IIf(RealTimeData(97) > 8, 3, 4)))
        If ModConfig(152) = 1 And InitValue(1) = 0 Then Label12.Text = Choose(q, "无信号", "强", "中", "弱")
        If ModConfig(152) = 1 And InitValue(1) = 2 Then Label12.Text = Choose(q, "無信號", "强", "中", "弱")
        If ModConfig(152) = 1 And InitValue(1) = 1 Then Label12.Text = Choose(q, "No Signal", "Strong", "Medium", "Weak")
        ShowReading(Label27, Label32, ModConfig(278), RealTimeData(102), 1)
        ShowReading(Label28, Label33, ModConfig(329), RealTimeData(104), 2)       '显示输入压力
        ShowReading(Label29, Label34, ModConfig(372), RealTimeData(106), 3)       '显示输入液位
        ShowReading(Label30, Label35, ModConfig(419), RealTimeData(108), ModConfig(418))      '显示可编程传感器1
        ShowReading(Label31, Label36, ModConfig(462), RealTimeData(110), ModConfig(461))      '显示可编程传感器2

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
        ' Panel2's lamp m shows input m + 1 (word 35), Panel3's lamp m output m + 1 (word 37).
        For m As Integer = 0 To Panel2.Controls.Count - 1
            DigitalDisplayN(CType(Panel2.Controls.Item(m), PictureBox), 35, CInt(System.Enum.Parse(GetType(JianKong36), "输入口" & CStr(m + 1) & "状态")))
        Next
        For m As Integer = 0 To Panel3.Controls.Count - 1
            LedDisplayN1(CType(Panel3.Controls.Item(m), PictureBox), 37, CInt(System.Enum.Parse(GetType(JianKong38), "可编程输出口" & CStr(m + 1) & "状态")))
        Next
        LedDisplayN1(PictureBox24, 37, 0)
        LedDisplayN1(PictureBox25, 37, 1)
        If BitDataN(35, 0) Then
            PictureBox13.Image = My.Resources.急停_合
        Else
            PictureBox13.Image = My.Resources.急停_断
        End If
    End Sub

    ' One reading with its caption: hidden while its flag is 0; else the value as a temperature (1),
    ' pressure (2), percent (3), flow in tenths of L/h (4) or °C alone (5), "++++" for &H7FFF and
    ' "####" for &H7FFE. Another unit leaves the text.
    Private Sub ShowReading(ByVal caption As Label, ByVal value As Label, ByVal flag As UInt16, ByVal v As UInt16, ByVal unit As UInt16)
        caption.Visible = flag <> 0
        value.Visible = flag <> 0
        If flag = 0 Then Exit Sub
        Dim x As String = IIf(v = &H7FFF, "++++", IIf(v = &H7FFE, "####", ""))
        Select Case unit
            Case 1
                value.Text = IIf(x = "", Cint16(v) & "°C," & Format(32 + Cint16(v) * 1.8, "0") & "°F", x & "°C," & x & "°F")
            Case 2
                value.Text = IIf(x = "", v & "kPa," & Format(v / 100, "0.00") & "bar," & Format(v * 0.145, "0.00") & "psi", x & "kPa," & x & "bar," & x & "psi")
            Case 3
                value.Text = IIf(x = "", v & "%", x & "%")
            Case 4
                value.Text = IIf(x = "", Format(v / 10, "#######0.0"), x) & " L/h"
            Case 5
                value.Text = IIf(x = "", CStr(Cint16(v)), x) & "°C"
        End Select
    End Sub
End Class
