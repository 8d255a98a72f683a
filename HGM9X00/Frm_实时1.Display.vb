' Refreshes the real-time monitoring page on each timer tick, reading the shared arrays
' RealTimeData, ModConfig and InitValue but never writing them. Each tick first raises the
' extended-parameter flag on ComCmd, then calls AlarmsDisplay and InputOutput. Next it checks the
' two communication-error flags. If either is set, it blanks every reading with placeholders and
' resets every light image. Otherwise it calls ControlTypeVisible and formats each reading: fixed
' sentinels are caught first, ModConfig entries decide which caption-and-value pairs are shown,
' and InitValue(1) picks which language's state text tables are used.
Imports NorleNix.Common


Partial Public Class Frm_实时1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The whole page is rebuilt on every tick, so a label shows its last written text whenever a
    ''' branch below skips it, for example an unlisted sensor type or language index.
    ''' </summary>
    Private Sub TmrDisplay_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles TmrDisplay.Tick
        ' The one Byte index is reused by both panel loops in each branch, and its range is taken
        ' from the panel's Controls.Count.
        Dim m As Byte

        ' This is set on every tick before the error check, so it is raised even while the link is
        ' reported as failed.
        ComCmd.RModeConfig = True     '表示开始设置扩展参数

        ' The alarm and input/output refreshes run ahead of the error check, so they run on every
        ' tick whatever the link state.
        Call AlarmsDisplay()

        Call InputOutput()

        m = 0

        ' Either flag alone is enough to replace all readings with placeholders; the live branch
        ' runs only when both are False.
        If NorleNix.Common.ComData_Err = True Or NorleNix.Common.Com_Err = True Then

            ' Both halves write the same placeholder texts and differ only in whether GroupBox11
            ' and GroupBox4 are enabled, so a label added to one half must also be added to the
            ' other.
            If ModConfig(39) = 0 Then
                GroupBox11.Enabled = False

                Label1.Text = "- - -"            '燃油压力,Kpa
                Label2.Text = "- - -"            '润滑油压力,Kpa
                Label3.Text = "- - -"            '冷却液温度,°C
                Label4.Text = "- - -"            '进气歧管温度,°C
                Label5.Text = "- - -"            '燃油温度,°C
                Label6.Text = "- - -"            '增压压力,Kpa
                Label7.Text = "- - -"            '燃油流量
                Label8.Text = "- - -"            '燃油累计
                '发动机参数
                GroupBox4.Enabled = False
                ' These labels sit in GroupBox4, which is disabled along with GroupBox11 when
                ' ModConfig(39) is 0.
                Label63.Text = "- - -"           '油箱液位
                Label48.Text = "- - -"           '启动电池1
                Label58.Text = "- - -"           '机油压力
                Label60.Text = "- - -"           '油箱液位%
                Label67.Text = "- - -"
                Label68.Text = "- - -"           '油箱液位值%
                Label70.Text = "- - -"
                Label72.Text = "- - -"           '冷却液温度,°C

            Else
                GroupBox11.Enabled = True

                Label1.Text = "- - -"            '燃油压力,Kpa
                Label2.Text = "- - -"            '润滑油压力,Kpa
                Label3.Text = "- - -"            '冷却液温度,°C
                Label4.Text = "- - -"            '进气歧管温度,°C
                Label5.Text = "- - -"            '燃油温度,°C
                Label6.Text = "- - -"            '增压压力,Kpa
                Label7.Text = "- - -"            '燃油流量
                Label8.Text = "- - -"            '燃油累计

                GroupBox4.Enabled = True
                Label63.Text = "- - -"           '油箱液位
                Label48.Text = "- - -"           '启动电池1
                Label58.Text = "- - -"           '机油压力
                Label60.Text = "- - -"           '油箱液位%
                Label67.Text = "- - -"
                Label68.Text = "- - -"           '油箱液位值%
                Label70.Text = "- - -"
                Label72.Text = "- - -"           '冷却液温度,°C

            End If
            '通用模块
            Label9.Text = "- - -"            '转速
            Label10.Text = "- - -"           '电池电压
            Label11.Text = "- - -"           '充电机电压,V
            Label12.Text = "- - -"           '信号强度
            Label12.Text = "- - -"
            Label32.Text = "- - -"
            Label33.Text = "- - -"
            Label34.Text = "- - -"           '输入液位,%
            Label36.Text = "- - -"
            Label35.Text = "- - -"
            '发动机参数
            Label38.Text = "- - -"           '油门位置
            Label40.Text = "- - -"           '进气温度
            Label90.Text = "- - -"           'ECU累计运行时间
            Label91.Text = "- - -"           'ECU累计运行时间2
            Label92.Text = "- - -"           'ECU累计换缸次数
            Label96.Text = "- - -"           '冷却液液位
            Label97.Text = "- - -"           '机油液位
            Label99.Text = "- - -"           '排气温度

            Label133.Text = "- - -"
            Label135.Text = "- - -"
            Label137.Text = "- - -"
            Label139.Text = "- - -"
            Label132.Text = "- - -"          '引擎状态
            Label134.Text = "- - -"          '远程状态
            Label136.Text = "- - -"          'ATS状态
            Label138.Text = "- - -"          '市电状态

            ' The placeholder patterns match the live date and time formats built later in this
            ' method, so the field width stays about the same when the link drops.
            Label118.Text = "XX-XX-XX"      '日期
            Label120.Text = "XX:XX:XX"      '时间

            ' Every output light is reset to the ULight image so that no stale on/off state
            ' remains visible while readings are unavailable.
            PictureBox26.Image = My.Resources.ULight
            PictureBox27.Image = My.Resources.ULight
            PictureBox28.Image = My.Resources.ULight
            PictureBox29.Image = My.Resources.ULight
            PictureBox30.Image = My.Resources.ULight
            PictureBox31.Image = My.Resources.ULight
            PictureBox32.Image = My.Resources.ULight
            PictureBox33.Image = My.Resources.ULight
            PictureBox34.Image = My.Resources.ULight
            PictureBox35.Image = My.Resources.ULight

            ' This method only ever makes these four boxes visible and never hides them.
            PictureBox6.Visible = True       '假负载恒定
            PictureBox7.Visible = True       '假负载不恒定
            PictureBox18.Visible = True      '故障灭
            PictureBox19.Visible = True      '故障亮

            ' Every control in Panel2 must be a PictureBox, or CType throws InvalidCastException;
            ' all of them get the 开关_断 image regardless of their last state.
            For m = 0 To Panel2.Controls.Count - 1
                CType(Panel2.Controls.Item(m), PictureBox).Image = My.Resources.开关_断
            Next

            For m = 0 To Panel3.Controls.Count - 1
                CType(Panel3.Controls.Item(m), PictureBox).Image = My.Resources.ULight
            Next

            PictureBox24.Image = My.Resources.ULight
            PictureBox25.Image = My.Resources.ULight

            ' While the link is down the emergency-stop box shows 急停_合, the same image the live
            ' branch uses when BitDataN(35, 0) is true.
            PictureBox13.Image = My.Resources.急停_合

        Else                                      '不判定接收到第一桢
            ' ControlTypeVisible is called only on a healthy link and before any reading is
            ' formatted.
            Call ControlTypeVisible()

            '发动机参数
            If ModConfig(39) = 0 Then                  '显示发电机状态
                ' When ModConfig(39) is 0, the engine groups are disabled and blanked even though
                ' data is arriving; any other value enables them further down and fills them.
                GroupBox11.Enabled = False

                Label1.Text = "- - -"            '燃油压力,Kpa
                Label2.Text = "- - -"            '润滑油压力,Kpa
                Label3.Text = "- - -"            '冷却液温度,°C
                Label4.Text = "- - -"            '进气歧管温度,°C
                Label5.Text = "- - -"            '燃油温度,°C
                Label6.Text = "- - -"            '增压压力,Kpa
                Label7.Text = "- - -"            '燃油流量
                Label8.Text = "- - -"            '燃油累计

                GroupBox4.Enabled = False
                Label63.Text = "- - -"           '油箱液位
                Label48.Text = "- - -"           '启动电池1
                Label58.Text = "- - -"           '机油压力
                Label60.Text = "- - -"           '油箱液位%
                Label67.Text = "- - -"
                Label68.Text = "- - -"           '油箱液位值%
                Label70.Text = "- - -"
                Label72.Text = "- - -"           '冷却液温度,°C
            Else
                ' Every reading follows the same three-way pattern: &H7FFF shows "++++", &H7FFE
                ' shows "####", and only other values are converted. The placeholder keeps the
                ' same unit suffixes as the normal text.
                If RealTimeData(117) = &H7FFF Then
                    Label1.Text = "++++kPa,++++bar,++++psi"
                ElseIf RealTimeData(117) = &H7FFE Then
                    Label1.Text = "####kPa,####bar,####psi"
                Else
                    ' The raw value is kPa, bar is kPa divided by 100, and psi is kPa times 0.145.
                    ' For example, 250 shows "250kPa,2.50bar,36.25psi".
                    Label1.Text = CStr(RealTimeData(117)) & "kPa," & Format(RealTimeData(117) / 100, "0.00") & "bar," & Format(RealTimeData(117) * 0.145, "0.00") & "psi"            '燃油压力,Kpa
                End If


                If RealTimeData(118) = &H7FFF Then
                    Label2.Text = "++++kPa,++++bar,++++psi"
                ElseIf RealTimeData(118) = &H7FFE Then
                    Label2.Text = "####kPa,####bar,####psi"
                Else
                    Label2.Text = CStr(RealTimeData(118)) & "kPa," & Format(RealTimeData(118) / 100, "0.00") & "bar," & Format(RealTimeData(118) * 0.145, "0.00") & "psi"            '润滑油压力,Kpa
                End If

                If RealTimeData(119) = &H7FFF Then
                    Label3.Text = "++++°C,++++°F"
                ElseIf RealTimeData(119) = &H7FFE Then
                    Label3.Text = "####°C,####°F"
                Else
                    ' Temperatures pass through Cint16 before display, and Fahrenheit is 32 + C ×
                    ' 1.8 rounded with the "0" format. For example, 90 shows "90°C,194°F".
                    Label3.Text = CStr(Cint16(RealTimeData(119))) & "°C," & Format(32 + Cint16(RealTimeData(119)) * 1.8, "0") & "°F"            '冷却液温度,°C
                End If


                If RealTimeData(120) = &H7FFF Then
                    Label4.Text = "++++°C,++++°F"
                ElseIf RealTimeData(120) = &H7FFE Then
                    Label4.Text = "####°C,####°F"
                Else
                    Label4.Text = CStr(Common.Cint16(RealTimeData(120))) & "°C," & Format(32 + Cint16(RealTimeData(120)) * 1.8, "0") & "°F"          '进气歧管温度,°C
                End If

                If RealTimeData(121) = &H7FFF Then
                    Label5.Text = "++++°C,++++°F"
                ElseIf RealTimeData(121) = &H7FFE Then
                    Label5.Text = "####°C,####°F"
                Else
                    Label5.Text = CStr(Cint16(RealTimeData(121))) & "°C," & Format(32 + Cint16(RealTimeData(121)) * 1.8, "0") & "°F"            '燃油温度,°C
                End If

                If RealTimeData(122) = &H7FFF Then
                    Label6.Text = "++++kPa,++++bar,++++psi"
                ElseIf RealTimeData(122) = &H7FFE Then
                    Label6.Text = "####kPa,####bar,####psi"
                Else
                    Label6.Text = CStr(RealTimeData(122)) & "kPa," & Format(RealTimeData(122) / 100, "0.00") & "bar," & Format(RealTimeData(122) * 0.145, "0.00") & "psi"           '增压压力,Kpa
                End If

                If RealTimeData(123) = &H7FFF Then
                    Label7.Text = "++++ L/h"
                ElseIf RealTimeData(123) = &H7FFE Then
                    Label7.Text = "#### L/h"
                Else
                    ' The register holds tenths of a litre per hour: 123 shows "12.3 L/h". The
                    ' "#######0.0" format keeps at least one integer digit, so 5 shows "0.5 L/h".
                    Label7.Text = Format(RealTimeData(123) / 10, "#######0.0") & " L/h"           '燃油流量
                End If

                If RealTimeData(115) = &H7FFF Then
                    Label38.Text = "++++%"
                ElseIf RealTimeData(115) = &H7FFE Then
                    Label38.Text = "####%"
                Else
                    ' Throttle position is shown as the raw register value with a percent sign and
                    ' no scaling.
                    Label38.Text = CStr(RealTimeData(115)) & "%"          '油门位置
                End If

                If RealTimeData(116) = &H7FFF Then
                    Label40.Text = "++++°C"
                ElseIf RealTimeData(116) = &H7FFE Then
                    Label40.Text = "####°C"
                Else
                    ' Intake temperature also goes through Cint16, but only the Celsius form is
                    ' shown.
                    Label40.Text = CStr(Cint16(RealTimeData(116))) & "°C"           '进气温度
                End If

                ' The 32-bit total takes register 125 as the high word and 124 as the low word,
                ' and it is compared against 32-bit sentinels. Widening to UInteger before the
                ' shift keeps the high word, because a 16-bit shift by 16 would move nothing.
                ' Example: high 1 and low 500 give 66036 L.
                If ((CUInt(RealTimeData(125)) << 16) + RealTimeData(124)) = &H7FFFFFFF Then
                    Label8.Text = "++++ L"
                ElseIf ((CUInt(RealTimeData(125)) << 16) + RealTimeData(124)) = &H7FFFFFFE Then
                    Label8.Text = "#### L"
                Else
                    Label8.Text = CStr((CUInt(RealTimeData(125)) << 16) + RealTimeData(124)) & " L"         '燃油累计
                End If

                ' Both engine groups are enabled again on every tick in this branch, undoing the
                ' disable from the ModConfig(39) = 0 path or the error path.
                GroupBox11.Enabled = True
                GroupBox4.Enabled = True
                If RealTimeData(126) = &H7FFF Then
                    Label63.Text = "++++%"
                ElseIf RealTimeData(126) = &H7FFE Then
                    Label63.Text = "####%"
                Else
                    ' Tank level is in tenths of a percent: 875 shows "87.5%".
                    Label63.Text = Format(RealTimeData(126) / 10, "0.0") & "%"          '油箱液位
                End If

                If RealTimeData(131) = &H7FFF Then
                    Label48.Text = "++++V"
                ElseIf RealTimeData(131) = &H7FFE Then
                    Label48.Text = "####V"
                Else
                    ' Battery voltage is in tenths of a volt: 245 shows "24.5V".
                    Label48.Text = Format(RealTimeData(131) / 10, "0.0") & "V"           '启动电池1电压
                End If

                If RealTimeData(132) = &H7FFF Then
                    Label58.Text = "++++kPa"
                ElseIf RealTimeData(132) = &H7FFE Then
                    Label58.Text = "####kPa"
                Else
                    Label58.Text = CStr(RealTimeData(132)) & "kPa"           '机油压力
                End If

                ' This reads the same register 119 as Label3, but a normal value shows only
                ' Celsius, even though the sentinel texts include °F.
                If RealTimeData(119) = &H7FFF Then
                    Label72.Text = "++++°C,++++°F"
                ElseIf RealTimeData(119) = &H7FFE Then
                    Label72.Text = "####°C,####°F"
                Else
                    Label72.Text = CStr(Cint16(RealTimeData(119))) & "°C"           '冷却液温度
                End If

                If RealTimeData(211) = &H7FFF Then
                    Label60.Text = "++++%"
                ElseIf RealTimeData(211) = &H7FFE Then
                    Label60.Text = "####%"
                Else
                    ' This register is in hundredths, unlike Label63 and Label68, which use
                    ' tenths: 5025 shows "50.25%".
                    Label60.Text = Format(RealTimeData(211) / 100, "0.00") & "%"          '油箱液位%
                End If

                If RealTimeData(212) = &H7FFF Then
                    Label67.Text = "++++°C"
                ElseIf RealTimeData(212) = &H7FFE Then
                    Label67.Text = "####°C"
                Else
                    ' This value goes through Cint16 like the other temperatures and shows Celsius
                    ' only.
                    Label67.Text = CStr(Cint16(RealTimeData(212))) & "°C"
                End If

                If RealTimeData(213) = &H7FFF Then
                    Label68.Text = "++++%"
                ElseIf RealTimeData(213) = &H7FFE Then
                    Label68.Text = "####%"
                Else
                    Label68.Text = Format(RealTimeData(213) / 10, "0.0") & "%"           '油箱液位值%
                End If

                If RealTimeData(129) = &H7FFF Then
                    Label70.Text = "++++kPa"
                ElseIf RealTimeData(129) = &H7FFE Then
                    Label70.Text = "####kPa"
                Else
                    ' The value is shown as raw kPa, with no bar or psi conversion.
                    Label70.Text = CStr(RealTimeData(129)) & "kPa"
                End If

            End If
            '通用模块
            If RealTimeData(94) = &H7FFF Then
                Label9.Text = "++++ r/min "                    '转速  39
            ElseIf RealTimeData(94) = &H7FFE Then
                Label9.Text = "#### r/min "                    '转速  39
            Else
                ' Speed is shown as the raw register value with no scaling.
                Label9.Text = CStr(RealTimeData(94)) & " r/min "                    '转速  39
            End If


            If RealTimeData(95) = &H7FFF Then
                Label10.Text = "++++ V"           '电池电压
            ElseIf RealTimeData(95) = &H7FFE Then
                Label10.Text = "#### V"           '电池电压
            Else
                ' Battery voltage is in tenths of a volt with at least one integer digit: 276
                ' shows "27.6 V".
                Label10.Text = Format(RealTimeData(95) / 10, "###0.0") & " V"           '电池电压
            End If

            If RealTimeData(96) = &H7FFF Then
                Label11.Text = "++++ V"           '充电机电压,V
            ElseIf RealTimeData(96) = &H7FFE Then
                Label11.Text = "#### V"           '充电机电压,V
            Else
                Label11.Text = Format(RealTimeData(96) / 10, "###0.0") & " V "           '充电机电压,V
            End If

            If ModConfig(152) = 1 Then            '使用GSM信号显示
                ' The caption Label115 and the value Label12 appear only when ModConfig(152) is
                ' exactly 1; any other value hides both.
                Label115.Visible = True
                Label12.Visible = True
                '信号强度
                If InitValue(1) = 0 Then
                    ' The signal bands are the same in all three languages: 0 or 32 and above
                    ' means no signal, 24–31 is strong, 9–23 is medium, and 1–8 is weak. For
                    ' example, 12 gives medium. If InitValue(1) is not 0, 1 or 2, Label12 keeps
                    ' its previous text.
                    If RealTimeData(97) = 0 Or RealTimeData(97) >= 32 Then
                        Label12.Text = "无信号"
                    ElseIf RealTimeData(97) >= 24 And RealTimeData(97) < 32 Then
                        Label12.Text = "强"           '信号强度
                    ElseIf RealTimeData(97) > 8 And RealTimeData(97) < 24 Then
                        Label12.Text = "中"           '信号强度
                    Else
                        Label12.Text = "弱"           '信号强度
                    End If
                ElseIf InitValue(1) = 2 Then
                    If RealTimeData(97) = 0 Or RealTimeData(97) >= 32 Then
                        Label12.Text = "無信號"           '信号强度
                    ElseIf RealTimeData(97) >= 24 And RealTimeData(97) < 32 Then
                        Label12.Text = "强"           '信号强度
                    ElseIf RealTimeData(97) > 8 And RealTimeData(97) < 24 Then
                        Label12.Text = "中"           '信号强度
                    Else
                        Label12.Text = "弱"           '信号强度
                    End If
                ElseIf InitValue(1) = 1 Then
                    If RealTimeData(97) = 0 Or RealTimeData(97) >= 32 Then
                        Label12.Text = "No Signal"           '信号强度
                    ElseIf RealTimeData(97) >= 24 And RealTimeData(97) < 32 Then
                        Label12.Text = "Strong"           '信号强度
                    ElseIf RealTimeData(97) > 8 And RealTimeData(97) < 24 Then
                        Label12.Text = "Medium"           '信号强度
                    Else
                        Label12.Text = "Weak"           '信号强度
                    End If

                End If

            Else
                Label115.Visible = False
                Label12.Visible = False
            End If

            If ModConfig(278) = 0 Then
                ' A zero config entry hides both the caption and the value; any nonzero value
                ' refreshes the value and shows both. The same shape repeats for each optional
                ' input below.
                Label27.Visible = False
                Label32.Visible = False
            Else

                If RealTimeData(102) = &H7FFF Then
                    Label32.Text = "++++°C,++++°F"
                ElseIf RealTimeData(102) = &H7FFE Then
                    Label32.Text = "####°C,####°F"
                Else
                    Label32.Text = CStr(Cint16(RealTimeData(102))) & "°C," & Format(32 + Cint16(RealTimeData(102)) * 1.8, "0") & "°F"
                End If

                Label27.Visible = True
                Label32.Visible = True
            End If

            If ModConfig(329) = 0 Then            '显示输入压力
                Label28.Visible = False
                Label33.Visible = False
            Else

                If RealTimeData(104) = &H7FFF Then
                    Label33.Text = "++++kPa,++++bar,++++psi"
                ElseIf RealTimeData(104) = &H7FFE Then
                    Label33.Text = "####kPa,####bar,####psi"
                Else
                    ' This uses the same kPa, bar and psi conversion as the fixed pressure
                    ' readings.
                    Label33.Text = CStr(RealTimeData(104)) & "kPa," & Format(RealTimeData(104) / 100, "0.00") & "bar," & Format(RealTimeData(104) * 0.145, "0.00") & "psi"
                End If

                Label28.Visible = True
                Label33.Visible = True
            End If

            If ModConfig(372) = 0 Then            '显示输入液位
                Label29.Visible = False
                Label34.Visible = False
            Else

                If RealTimeData(106) = &H7FFF Then
                    Label34.Text = "++++%"
                ElseIf RealTimeData(106) = &H7FFE Then
                    Label34.Text = "####%"
                Else
                    ' The input level is shown as a raw percent with no scaling.
                    Label34.Text = CStr(RealTimeData(106)) & "%"           '输入液位,%
                End If

                Label29.Visible = True
                Label34.Visible = True
            End If

            If ModConfig(419) = 0 Then            '显示可编程传感器1
                Label30.Visible = False
                Label35.Visible = False
            Else

                ' SensorName runs before the value is filled. ModConfig(418) chooses the unit: 1
                ' for temperature, 2 for pressure, 3 for percent. Any other value leaves Label35's
                ' old text but still makes the pair visible.
                SensorName("可编程传感器1")

                Select Case (ModConfig(418))
                    Case 1
                        If RealTimeData(108) = &H7FFF Then
                            Label35.Text = "++++°C,++++°F"
                        ElseIf RealTimeData(108) = &H7FFE Then
                            Label35.Text = "####°C,####°F"
                        Else
                            ' This is the same conversion as the fixed temperatures: Cint16, then
                            ' 32 + C × 1.8.
                            Label35.Text = CStr(Cint16(RealTimeData(108))) & "°C," & Format(32 + Cint16(RealTimeData(108)) * 1.8, "0") & "°F"
                        End If

                    Case 2

                        If RealTimeData(108) = &H7FFF Then
                            Label35.Text = "++++kPa,++++bar,++++psi"
                        ElseIf RealTimeData(108) = &H7FFE Then
                            Label35.Text = "####kPa,####bar,####psi"
                        Else
                            Label35.Text = CStr(RealTimeData(108)) & "kPa," & Format(RealTimeData(108) / 100, "0.00") & "bar," & Format(RealTimeData(108) * 0.145, "0.00") & "psi"
                        End If

                    Case 3

                        If RealTimeData(108) = &H7FFF Then
                            Label35.Text = "++++%"
                        ElseIf RealTimeData(108) = &H7FFE Then
                            Label35.Text = "####%"
                        Else
                            Label35.Text = CStr(RealTimeData(108)) & "%"
                        End If

                End Select

                Label30.Visible = True
                Label35.Visible = True
            End If

            If ModConfig(462) = 0 Then            '显示可编程传感器2
                Label31.Visible = False
                Label36.Visible = False
            Else

                ' The second programmable sensor mirrors the first, using ModConfig(461) for its
                ' unit and RealTimeData(110) for its value.
                SensorName("可编程传感器2")

                Select Case (ModConfig(461))
                    Case 1
                        If RealTimeData(110) = &H7FFF Then
                            Label36.Text = "++++°C,++++°F"
                        ElseIf RealTimeData(110) = &H7FFE Then
                            Label36.Text = "####°C,####°F"
                        Else
                            Label36.Text = CStr(Cint16(RealTimeData(110))) & "°C," & Format(32 + Cint16(RealTimeData(110)) * 1.8, "0") & "°F"
                        End If

                    Case 2

                        If RealTimeData(110) = &H7FFF Then
                            Label36.Text = "++++kPa,++++bar,++++psi"
                        ElseIf RealTimeData(110) = &H7FFE Then
                            Label36.Text = "####kPa,####bar,####psi"
                        Else
                            Label36.Text = CStr(RealTimeData(110)) & "kPa," & Format(RealTimeData(110) / 100, "0.00") & "bar," & Format(RealTimeData(110) * 0.145, "0.00") & "psi"
                        End If

                    Case 3

                        If RealTimeData(110) = &H7FFF Then
                            Label36.Text = "++++%"
                        ElseIf RealTimeData(110) = &H7FFE Then
                            Label36.Text = "####%"
                        Else
                            Label36.Text = CStr(RealTimeData(110)) & "%"
                        End If

                End Select

                Label31.Visible = True
                Label36.Visible = True
            End If

            ' Only a value of exactly 1 shows the group, and Label90's visibility copies it. The
            ' texts below are still written on every tick while the group is hidden.
            GroupBox3.Visible = IIf(ModConfig(267) = 1, True, False)
            Label90.Visible = GroupBox3.Visible

            ' Three registers are joined with colons, and the last two are padded to two digits.
            Label90.Text = Format(RealTimeData(164), "######0:") & Format(RealTimeData(165), "00:") & Format(RealTimeData(166), "00")              'ECU累计运行时间
            Label91.Text = Format(RealTimeData(152), "######0:") & Format(RealTimeData(153), "00:") & Format(RealTimeData(154), "00")             'ECU累计运行时间2
            ' The count is shown as the raw register with no sentinel check.
            Label92.Text = CStr(RealTimeData(155))               'ECU累计换缸次数
            ' CU16toInt32 receives the higher-numbered register first, and the result is shown in
            ' tenths. A combined value of 1234 shows "123.4".
            Label96.Text = Format((CU16toInt32(RealTimeData(157), RealTimeData(156))) / 10, "0.0")               '冷却液液位
            Label97.Text = Format((CU16toInt32(RealTimeData(159), RealTimeData(158))) / 10, "0.0")              '机油液位
            Label99.Text = Format((CU16toInt32(RealTimeData(161), RealTimeData(160))) / 10, "0.0")               '排气温度


            ' The year is "20" followed by the last two digits of its register. Month and day are
            ' padded to two digits, and the month is also trimmed by Right. Example: 24, 5, 7
            ' gives "2024-05-07".
            Label118.Text = "20" & Strings.Right(Format(RealTimeData(178), "00"), 2) & "-" & Strings.Right(Format(RealTimeData(179), "00"), 2) & "-" & Format(RealTimeData(180), "00")        '日期
            ' Hours, minutes and seconds are each padded to two digits, so 9, 5, 0 shows
            ' "09:05:00".
            Label120.Text = Format(RealTimeData(182), "00") & ":" & Format(RealTimeData(183), "00") & ":" & Format(RealTimeData(184), "00")        '时间


            If InitValue(1) = 0 Then              '简体
                ' The three language branches are identical except for the table suffix (_C, _TW,
                ' _E) and must be kept in step. If InitValue(1) is not 0, 1 or 2, every state
                ' label keeps its previous text.
                Label132.Text = ParaSet.EngState_C(RealTimeData(142))       '引擎状态
                ' A zero timer hides the caption Label126 and the value Label133; a nonzero value
                ' is shown as raw seconds.
                If RealTimeData(143) = 0 Then
                    Label126.Visible = False
                    Label133.Visible = False
                Else
                    Label133.Text = CStr(RealTimeData(143)) & "s"        '共用显示为启机计时,加载前计时,降速计时
                    Label126.Visible = True
                    Label133.Visible = True
                End If

                Label134.Text = ParaSet.RemoteStartState_C(RealTimeData(144))       '远程状态

                If RealTimeData(145) = 0 Then
                    Label142.Visible = False
                    Label135.Visible = False
                Else
                    If MonitoringControl.ConName = "HGM9510" Or MonitoringControl.ConName = "HGM9520" Or MonitoringControl.ConName = "HGM9560" Or MonitoringControl.ConName = "HGM9530" Or MonitoringControl.ConName = "HGM9540" Then
                        ' For the five listed controller names the register is divided by 20, and
                        ' for all others by 10. CLng then rounds to the nearest whole number, with
                        ' halves going to even. So 300 shows "15s" or "30s", and 25 over 10 shows
                        ' "2s".
                        Label135.Text = CStr(CLng(RealTimeData(145) / 20)) & "s"        '共用显示为远程开机延时,远程关机延时

                    Else
                        Label135.Text = CStr(CLng(RealTimeData(145) / 10)) & "s"        '共用显示为远程开机延时,远程关机延时
                    End If


                    Label142.Visible = True
                    Label135.Visible = True
                End If

                ' The ATS state text comes from MonitoringControl's table, while the engine,
                ' remote and mains texts come from ParaSet.
                Label136.Text = MonitoringControl.ATSState_C(RealTimeData(146))       'ATS状态
                If RealTimeData(147) = 0 Then
                    Label103.Visible = False
                    Label137.Visible = False
                Else
                    ' This timer is shown as raw seconds with no division, unlike the remote and
                    ' mains delays.
                    Label137.Text = CStr(RealTimeData(147)) & "s"        '共用为开关输出,闭合计时,转移延时
                    Label103.Visible = True
                    Label137.Visible = True
                End If

                Label138.Text = ParaSet.MainState_C(RealTimeData(148))       '市电状态
                If RealTimeData(149) = 0 Then
                    Label131.Visible = False
                    Label139.Visible = False
                Else
                    If MonitoringControl.ConName = "HGM9510" Or MonitoringControl.ConName = "HGM9520" Or MonitoringControl.ConName = "HGM9560" Or MonitoringControl.ConName = "HGM9530" Or MonitoringControl.ConName = "HGM9540" Then
                        ' The same divisor rule as the remote delay applies: 20 for the five
                        ' listed names and 10 otherwise, rounded by CLng.
                        Label139.Text = CStr(CLng(RealTimeData(149) / 20)) & "s"        '共用显示为主开关输出闭合,主合分延时,正常
                    Else
                        Label139.Text = CStr(CLng(RealTimeData(149) / 10)) & "s"        '共用显示为主开关输出闭合,主合分延时,正常
                    End If

                    Label131.Visible = True
                    Label139.Visible = True
                End If
            ElseIf InitValue(1) = 2 Then         '繁体
                ' In the Traditional Chinese branch only the _TW table names change; the
                ' visibility and divisor logic is a copy of the first branch.
                Label132.Text = ParaSet.EngState_TW(RealTimeData(142))       '引擎状态
                If RealTimeData(143) = 0 Then
                    Label126.Visible = False
                    Label133.Visible = False
                Else
                    Label133.Text = CStr(RealTimeData(143)) & "s"        '共用显示为启机计时,加载前计时,降速计时
                    Label126.Visible = True
                    Label133.Visible = True
                End If

                Label134.Text = ParaSet.RemoteStartState_TW(RealTimeData(144))       '远程状态

                If RealTimeData(145) = 0 Then
                    Label142.Visible = False
                    Label135.Visible = False
                Else
                    If MonitoringControl.ConName = "HGM9510" Or MonitoringControl.ConName = "HGM9520" Or MonitoringControl.ConName = "HGM9560" Or MonitoringControl.ConName = "HGM9530" Or MonitoringControl.ConName = "HGM9540" Then
                        Label135.Text = CStr(CLng(RealTimeData(145) / 20)) & "s"        '共用显示为远程开机延时,远程关机延时
                    Else
                        Label135.Text = CStr(CLng(RealTimeData(145) / 10)) & "s"        '共用显示为远程开机延时,远程关机延时
                    End If


                    Label142.Visible = True
                    Label135.Visible = True
                End If

                Label136.Text = MonitoringControl.ATSState_TW(RealTimeData(146))       'ATS状态
                If RealTimeData(147) = 0 Then
                    Label103.Visible = False
                    Label137.Visible = False
                Else
                    Label137.Text = CStr(RealTimeData(147)) & "s"        '共用为开关输出,闭合计时,转移延时
                    Label103.Visible = True
                    Label137.Visible = True
                End If

                Label138.Text = ParaSet.MainState_TW(RealTimeData(148))       '市电状态
                If RealTimeData(149) = 0 Then
                    Label131.Visible = False
                    Label139.Visible = False
                Else
                    If MonitoringControl.ConName = "HGM9510" Or MonitoringControl.ConName = "HGM9520" Or MonitoringControl.ConName = "HGM9560" Or MonitoringControl.ConName = "HGM9530" Or MonitoringControl.ConName = "HGM9540" Then
                        Label139.Text = CStr(CLng(RealTimeData(149) / 20)) & "s"        '共用显示为主开关输出闭合,主合分延时,正常
                    Else
                        Label139.Text = CStr(CLng(RealTimeData(149) / 10)) & "s"       '共用显示为主开关输出闭合,主合分延时,正常
                    End If

                    Label131.Visible = True
                    Label139.Visible = True
                End If
            ElseIf InitValue(1) = 1 Then              'English
                ' In the English branch only the _E table names change; a fix made to one branch
                ' has to be repeated in the other two.
                Label132.Text = ParaSet.EngState_E(RealTimeData(142))       '引擎状态
                If RealTimeData(143) = 0 Then
                    Label126.Visible = False
                    Label133.Visible = False
                Else
                    Label133.Text = CStr(RealTimeData(143)) & "s"        '共用显示为启机计时,加载前计时,降速计时
                    Label126.Visible = True
                    Label133.Visible = True
                End If

                Label134.Text = ParaSet.RemoteStartState_E(RealTimeData(144))       '远程状态

                If RealTimeData(145) = 0 Then
                    Label142.Visible = False
                    Label135.Visible = False
                Else
                    If MonitoringControl.ConName = "HGM9510" Or MonitoringControl.ConName = "HGM9520" Or MonitoringControl.ConName = "HGM9560" Or MonitoringControl.ConName = "HGM9530" Or MonitoringControl.ConName = "HGM9540" Then
                        Label135.Text = CStr(CLng(RealTimeData(145) / 20)) & "s"       '共用显示为远程开机延时,远程关机延时
                    Else
                        Label135.Text = CStr(CLng(RealTimeData(145) / 10)) & "s"         '共用显示为远程开机延时,远程关机延时
                    End If


                    Label142.Visible = True
                    Label135.Visible = True
                End If

                Label136.Text = MonitoringControl.ATSState_E(RealTimeData(146))       'ATS状态
                If RealTimeData(147) = 0 Then
                    Label103.Visible = False
                    Label137.Visible = False
                Else
                    Label137.Text = CStr(RealTimeData(147)) & "s"        '共用为开关输出,闭合计时,转移延时
                    Label103.Visible = True
                    Label137.Visible = True
                End If

                Label138.Text = ParaSet.MainState_E(RealTimeData(148))       '市电状态
                If RealTimeData(149) = 0 Then
                    Label131.Visible = False
                    Label139.Visible = False
                Else
                    If MonitoringControl.ConName = "HGM9510" Or MonitoringControl.ConName = "HGM9520" Or MonitoringControl.ConName = "HGM9560" Or MonitoringControl.ConName = "HGM9530" Or MonitoringControl.ConName = "HGM9540" Then
                        Label139.Text = CStr(CLng(RealTimeData(149) / 20)) & "s"         '共用显示为主开关输出闭合,主合分延时,正常
                    Else
                        Label139.Text = CStr(CLng(RealTimeData(149) / 10)) & "s"         '共用显示为主开关输出闭合,主合分延时,正常
                    End If


                    Label131.Visible = True
                    Label139.Visible = True
                End If

            End If


            ' Each fixed light pairs a picture box with a constant number pair read by
            ' LedDisplayN1. The first four outputs use 11, 10, 8 and 9 in that order, so moving a
            ' state to another light means editing these numbers, not the boxes.
            LedDisplayN1(PictureBox26, 0, 11)                 '输出口1状态           0
            LedDisplayN1(PictureBox27, 0, 10)                 '输出口2状态           0
            LedDisplayN1(PictureBox28, 0, 8)                 '输出口3状态           0
            LedDisplayN1(PictureBox29, 0, 9)                 '输出口4状态           0
            LedDisplayN1(PictureBox30, 43, 0)
            LedDisplayN1(PictureBox31, 43, 1)
            LedDisplayN1(PictureBox32, 43, 2)
            LedDisplayN1(PictureBox33, 43, 3)
            LedDisplayN1(PictureBox34, 0, 0)                  '故障灯指示      36
            LedDisplayN1(PictureBox35, 43, 4)

            For m = 0 To Panel2.Controls.Count - 1
                ' The m-th control in Panel2's Controls collection is bound by name to the
                ' JianKong36 member "输入口{m+1}状态", so m = 0 uses "输入口1状态". Collection order
                ' therefore decides the mapping, and a missing member makes Enum.Parse throw
                ' ArgumentException.
                DigitalDisplayN(CType(Panel2.Controls.Item(m), PictureBox), 35, CInt(System.Enum.Parse(GetType(JianKong36), "输入口" & CStr(m + 1) & "状态"))) '36
            Next

            For m = 0 To Panel3.Controls.Count - 1
                ' Panel3 works the same way, using JianKong38 members named "可编程输出口{m+1}状态". Every
                ' control must be a PictureBox, and every index needs a matching member.
                LedDisplayN1(CType(Panel3.Controls.Item(m), PictureBox), 37, CInt(System.Enum.Parse(GetType(JianKong38), "可编程输出口" & CStr(m + 1) & "状态")))
            Next

            ' These two lights use the same first number as the Panel3 loop but with fixed second
            ' numbers 0 and 1.
            LedDisplayN1(PictureBox24, 37, 0)   '38.0
            LedDisplayN1(PictureBox25, 37, 1)   '39.1
            ' A true bit shows 急停_合, the same image shown while the link is down, and a false bit
            ' shows 急停_断.
            If BitDataN(35, 0) Then
                PictureBox13.Image = My.Resources.急停_合
            Else
                PictureBox13.Image = My.Resources.急停_断
            End If


        End If


    End Sub


End Class
