''' <summary>
''' The status page's refresh, captions and centring. Timer1_Tick shows the
''' monitor words as the sibling status pages do: word n is point n + 155 of Mod_Def_XY's tables
''' (and of Mod_HXZ: DC voltage 91, flexible sensor 3 110), so the firmware version that the loop
''' tests is word 169. It lists the active alarms (status words 1 to 154, bit n of word w is alarm
''' (w - 1) * 16 + n of AlarmStr) and shows them and their count with the shutdown caption while there are any, as HGM9800N does.
''' </summary>
Partial Public Class Frm_GenStatus

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim Active As New List(Of String)
        If Not Common.ComData_Err Then
            For w As Integer = 1 To Define_9400N.RealTimeByteData.Length - 1
                For b As Integer = 0 To 15
                    If NorleNix.SharedFun.BitUshortN(Define_9400N.RealTimeByteData(w), b) Then
                        Dim Name As String = Common_9400N.GetLanString((w - 1) * 16 + b, AlarmStr_C, AlarmStr_TW, AlarmStr_E)
                        Active.Add(If(Name = "", "Alarm " & ((w - 1) * 16 + b), Name))
                    End If
                Next
            Next
        End If
        If ListBox1.Items.Count <> Active.Count OrElse Not ListBox1.Items.Cast(Of Object).Select(Function(o) CStr(o)).SequenceEqual(Active) Then
            ListBox1.Items.Clear()
            ListBox1.Items.AddRange(Active.ToArray)
        End If
        Label43.Text = LabelShutdown & "(" & Active.Count & ")"
        Label43.Visible = Active.Count > 0
        ListBox1.Visible = Label43.Visible

        Label9.Text = GetMonitorValue(RealTimeData(92), -1, False) & "r/min"
        Label10.Text = GetMonitorValue(RealTimeData(93), 1, False) & "V"
        Label35.Text = GetMonitorValue(RealTimeData(94), 1, False) & "V"
        Label72.Text = GetMonitorValue(RealTimeData(91), 1, False) & "V"
        Label36.Text = GetTempValue(RealTimeData(100), 0)
        Label2.Text = GetPressValue(RealTimeData(102), 0, True)
        Label1.Text = GetLevelValue(RealTimeData(104))
        ' The flexible sensors' types sit 39 entries before their names (198, 247, 296), as on the
        ' HGM9700 sensor pages.
        SetSensorValue(Label47, Label44, BigConfig_Sensor.ConfigList(159).ModValue, RealTimeData(106))
        SetSensorValue(Label45, Label40, BigConfig_Sensor.ConfigList(208).ModValue, RealTimeData(108))
        SetSensorValue(Label74, Label75, BigConfig_Sensor.ConfigList(257).ModValue, RealTimeData(110))

        Label26.Text = GetLevelValue(RealTimeData(112))
        Label51.Text = GetLevelValue(RealTimeData(113))
        Label50.Text = GetTempValue(RealTimeData(114), 1)
        Label58.Text = GetPressValue(RealTimeData(115), 1, False)
        Label57.Text = GetPressValue(RealTimeData(116), 1, False)
        Label49.Text = GetTempValue(RealTimeData(117), 1)
        Label48.Text = GetTempValue(RealTimeData(118), 1)
        Label34.Text = GetTempValue(RealTimeData(119), 1)
        Label30.Text = GetPressValue(RealTimeData(120), 1, False)
        Label59.Text = GetMonitorValue(RealTimeData(121), 1, False) & " L/h"
        Label52.Text = CU16toInt32(RealTimeData(123), RealTimeData(122), False) & " L"

        ' Engine, switch, remote start and mains states with their delays; a delay shows only in
        ' the states that count one down (the switch states are those of HGM7200N's page).
        Label132.Text = GetLanString(RealTimeData(140), EngState_C, EngState_TW, EngState_E)
        Label133.Text = RealTimeData(141) & "s"
        Label133.Visible = Not (RealTimeData(141) = 0 Or RealTimeData(140) = 0 Or RealTimeData(140) = 2 Or RealTimeData(140) = 8 Or RealTimeData(140) = 9 Or RealTimeData(140) = 15)
        Label136.Text = GetLanString(RealTimeData(144), ATSState_C, ATSState_TW, ATSState_E)
        Label137.Text = RealTimeData(145) & "s"
        Label137.Visible = RealTimeData(145) <> 0 And RealTimeData(144) >= 3 And RealTimeData(144) <= 6
        Label134.Text = GetLanString(RealTimeData(142), RemoteState_C, RemoteState_TW, RemoteState_E)
        Label135.Text = RealTimeData(143) & "s"
        Label135.Visible = RealTimeData(142) <> 0
        ' HGM9410N/LT has no mains: Load hides its row.
        If Label123.Visible Then
            Label138.Text = GetLanString(RealTimeData(146), MainsState_C, MainsState_TW, MainsState_E)
            Label139.Text = RealTimeData(147) & "s"
            Label139.Visible = RealTimeData(146) = 1 Or RealTimeData(146) = 3
        End If

        Label91.Text = Format(RealTimeData(150), "######0:") & Format(RealTimeData(151), "00:") & Format(RealTimeData(152), "00")
        Label92.Text = RealTimeData(153)
        Label96.Text = Format(CU16toInt32(RealTimeData(155), RealTimeData(154), False) / 10, "0.0")
        Label97.Text = Format(CU16toInt32(RealTimeData(157), RealTimeData(156), False) / 10, "0.0")
        Label99.Text = Format(CU16toInt32(RealTimeData(159), RealTimeData(158), False) / 10, "0.0")

        Label118.Text = "20" & Format(Val(Strings.Right(RealTimeData(176), 2)), "00") & "-" & Format(Val(Strings.Right(RealTimeData(177), 2)), "00") & "-" & Format(Val(Strings.Right(RealTimeData(178), 2)), "00") & "(" & RealTimeData(179) & ")"
        Label120.Text = Format(RealTimeData(180), "00") & ":" & Format(RealTimeData(181), "00") & ":" & Format(RealTimeData(182), "00")
        Label15.Text = "V " & Format(RealTimeData(169) / 10, "0.0")
        Label20.Text = "V " & Format(RealTimeData(170) / 10, "0.0")
        Label24.Text = "20" & Format(RealTimeData(171), "00") & "-" & Format(RealTimeData(172), "00") & "-" & Format(RealTimeData(173), "00")
    End Sub

    ''' <summary>
    ''' A flexible sensor's value as its type (0 none, 1 temperature, 2 pressure, 3 level) shows it;
    ''' type 0 hides the caption and the value, any other type leaves them as they are.
    ''' </summary>
    Private Sub SetSensorValue(ByVal lblName As Label, ByVal lblValue As Label, ByVal SensorType As UShort, ByVal Data As UShort)
        Select Case SensorType
            Case 0 : lblName.Visible = False : lblValue.Visible = False : Return
            Case 1 : lblValue.Text = GetTempValue(Data, 0)
            Case 2 : lblValue.Text = GetPressValue(Data, 0, True)
            Case 3 : lblValue.Text = GetLevelValue(Data)
            Case Else : Return
        End Select
        lblName.Visible = True
        lblValue.Visible = True
    End Sub

    ''' <summary>The designer captions are Chinese; the page title follows the language.</summary>
    Private Sub Linguister()
        If Common.Language = Common._Language.简体中文 Then
            Me.Text = "发电机组状态"
        ElseIf Common.Language = Common._Language.繁体中文 Then
            Me.Text = "發電機組狀態"
        Else
            Me.Text = "Generator Status"
        End If
    End Sub

    ''' <summary>Centres the page's panel when the window is wider, as on the sibling status pages.</summary>
    Private Sub Frm_GenStatus_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        If Me.Width > Panel1.Width Then
            Panel1.Left = CInt((Me.Width - Panel1.Width) / 2)
        Else
            Panel1.Left = 10
        End If
    End Sub

End Class
