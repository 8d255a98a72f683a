' Keeps a live status page for an engine and generator controller up to date. On every Timer1 tick
' it reads word values from Define_1790N.RealTimeData, flag bytes from
' Define_1790N.RealTimeByteData and entries from BigConfig_1000.ConfigList, and turns them into
' label text, switch and LED images and two alarm lists. While Common.ComData_Err is set, the tick
' blanks the page instead and skips everything else. Three picture buttons write a command code
' into Common.ComCmd.RemoteControl and give hover and press feedback with tooltips. Linguister
' sets the static captions in Chinese, Taiwanese or English, but the tick rewrites several of
' those captions on each pass.
Imports NorleNix.Com.Win
Imports NorleNix
Imports NorleNix.Frm_CanBus
Imports NorleNix.Classdt
Imports NorleNix.Frm_Information

Partial Public Class Frm_GenStatus
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once per timer interval and rebuilds the whole page from the shared arrays, so the
    ''' arrays must be filled before the first tick. The display always shows the latest data, and
    ''' the blinking alarm headers flash at the timer rate.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        ' On a communication error every value is replaced with placeholders and the tick exits
        ' early. Panel2 and the hidden labels are switched back on only by a later tick that runs
        ' without the error. PictureBox13, PictureBox30, PictureBox31, PictureBox32, PictureBox10,
        ' PictureBox8 and Label6 are not reset here, so they keep their last images or text.
        If Common.ComData_Err Then
            Label9.Text = "- - -"
            Label10.Text = "- - -"
            Label11.Text = "- - -"
            Label32.Text = "- - -"
            Label33.Text = "- - -"
            Label34.Text = "- - -"
            ' Restores the input and output captions from the InputStr and OutputStr arrays,
            ' because a good tick replaces them with configured names.
            Label56.Text = InputStr(0)
            PictureBox1.Image = My.Resources.开关_断
            PictureBox2.Image = My.Resources.开关_断
            PictureBox3.Image = My.Resources.开关_断
            PictureBox4.Image = My.Resources.开关_断
            PictureBox5.Image = My.Resources.开关_断
            Label42.Text = OutputStr(0)
            Label22.Text = OutputStr(1)
            Label23.Text = OutputStr(2)
            PictureBox14.Image = My.Resources.Green_Ulight
            PictureBox15.Image = My.Resources.Green_Ulight
            PictureBox16.Image = My.Resources.Green_Ulight
            PictureBox17.Image = My.Resources.Green_Ulight
            PictureBox35.Image = My.Resources.Green_Ulight
            PictureBox39.Image = My.Resources.Green_Ulight
            Label91.Text = "- - -"
            Label92.Text = "- - -"
            Label118.Text = "XX-XX-XX"
            Label120.Text = "XX:XX:XX"
            Label15.Text = "- - -"
            Label20.Text = "- - -"
            Label24.Text = "- - -"
            Label31.Visible = False
            label41.Visible = False
            Label50.Visible = False
            Label35.Visible = False
            Label7.Visible = False
            Label43.Visible = False
            ListBox1.Visible = False
            Label46.Visible = False
            ListBox4.Visible = False
            Panel2.Enabled = False
            PictureBox6.Image = My.Resources._auto
            PictureBox7.Image = My.Resources.start
            PictureBox9.Image = My.Resources._stop
            PictureBox20.Image = My.Resources.Led_Q_gray
            PictureBox22.Image = My.Resources.Led_Q_gray
            PictureBox12.Image = My.Resources.Led_Q_gray
            Label132.Text = "- - -"
            Label134.Text = "- - -"
            Exit Sub
        End If

        ' Engine speed is shown as the raw value. Battery voltage is stored in tenths, so a raw
        ' 245 becomes "24.5 V".
        Label9.Text = Define_1790N.RealTimeData(23) & " r/min"
        Label10.Text = Format((Define_1790N.RealTimeData(24)) / 10, "0.0") & " V"

        ' When configuration entry 58 equals 8, the fuel-level caption and value are enabled and
        ' the input 1 caption and switch image are greyed out. Any other value does the reverse.
        ' Label29 is assigned again by the &H8000 check further down, and that later assignment is
        ' the one that stays after the tick.
        If Define_1790N.BigConfig_1000.ConfigList(58).ModValue = 8 Then
            Label29.Enabled = True
            Label34.Enabled = True
            Label56.Enabled = False
            PictureBox1.Enabled = False
        Else
            Label29.Enabled = False
            Label34.Enabled = False
            Label56.Enabled = True
            PictureBox1.Enabled = True
        End If

        ' Each sensor value goes through its Common_1790N formatter. A raw value of exactly &H8000
        ' greys out the matching caption, while the formatted text is still shown.
        Label32.Text = Common_1790N.GetTempValue(Define_1790N.RealTimeData(17), 0)
        If Define_1790N.RealTimeData(17) = &H8000 Then
            Label27.Enabled = False
        Else
            Label27.Enabled = True
        End If
        Label33.Text = Common_1790N.GetPressValue(Define_1790N.RealTimeData(19), 0)
        If Define_1790N.RealTimeData(19) = &H8000 Then
            Label28.Enabled = False
        Else
            Label28.Enabled = True
        End If
        Label34.Text = Common_1790N.GetLevelValue(Define_1790N.RealTimeData(21))
        If Define_1790N.RealTimeData(21) = &H8000 Then
            Label29.Enabled = False
        Else
            Label29.Enabled = True
        End If
        ' Picks the caption for input 1 from the language-specific Input arrays, using the value
        ' of configuration entry 58 as the index.
        Label56.Text = SharedFun.GetLanString(Define_1790N.BigConfig_1000.ConfigList(58).ModValue, ParaSet_1790N.Input_C, ParaSet_1790N.Input_TW, ParaSet_1790N.Input_E)

        ' Inputs come from flag byte 6. Index 1 drives PictureBox1 and index 3 drives PictureBox2.
        SetInputPic(Define_1790N.RealTimeByteData(6), 1, PictureBox1)
        SetInputPic(Define_1790N.RealTimeByteData(6), 3, PictureBox2)
        ' Index 0 of byte 6 selects 急停_断 when true and 急停_合 when false, which is the opposite
        ' order to SetInputPic's choice.
        If SharedFun.BitByteN(Define_1790N.RealTimeByteData(6), 0) Then
            PictureBox13.Image = My.Resources.急停_断
        Else
            PictureBox13.Image = My.Resources.急停_合
        End If

        ' The three output captions come from configuration entries 53, 54 and 52, in that order,
        ' for Label42, Label22 and Label23. All three use the Output_10 name tables.
        Label42.Text = SharedFun.GetLanString(Define_1790N.BigConfig_1000.ConfigList(53).ModValue, ParaSet_1790N.Output_10_C, ParaSet_1790N.Output_10_TW, ParaSet_1790N.Output_10_E)
        Label22.Text = SharedFun.GetLanString(Define_1790N.BigConfig_1000.ConfigList(54).ModValue, ParaSet_1790N.Output_10_C, ParaSet_1790N.Output_10_TW, ParaSet_1790N.Output_10_E)
        Label23.Text = SharedFun.GetLanString(Define_1790N.BigConfig_1000.ConfigList(52).ModValue, ParaSet_1790N.Output_10_C, ParaSet_1790N.Output_10_TW, ParaSet_1790N.Output_10_E)
        ' Output LEDs read byte 7 at indices 3, 4, 2, 1 and 0. PictureBox15 is set only in the
        ' error branch.
        SetOutputPic(Define_1790N.RealTimeByteData(7), 3, PictureBox14)
        SetOutputPic(Define_1790N.RealTimeByteData(7), 4, PictureBox16)
        SetOutputPic(Define_1790N.RealTimeByteData(7), 2, PictureBox17)
        SetOutputPic(Define_1790N.RealTimeByteData(7), 1, PictureBox35)
        SetOutputPic(Define_1790N.RealTimeByteData(7), 0, PictureBox39)

        ' In VB, & binds more loosely than + and *, so the arithmetic runs first. Words 42 and 43
        ' are joined as high and low parts with a factor of 10000, so 1 and 2345 give 12345. With
        ' 12 and 30 after it, the text reads "12345:12:30".
        Label91.Text = Define_1790N.RealTimeData(42) * 10000 + Define_1790N.RealTimeData(43) & ":" & Define_1790N.RealTimeData(44) & ":" & Define_1790N.RealTimeData(45)

        ' The start count uses the same scheme with words 46 and 47, so 2 and 15 display as 20015.
        Label92.Text = Define_1790N.RealTimeData(46) * 10000 + Define_1790N.RealTimeData(47)

        Label15.Text = "V " & Format((Define_1790N.RealTimeData(50)) / 10, "0.0")
        Label20.Text = "V " & Format((Define_1790N.RealTimeData(51)) / 10, "0.0")

        ' The date takes the last two characters of each of words 58 to 60, pads them to two
        ' digits and adds the prefix "20". For example, 123 contributes "23" and 7 contributes
        ' "07".
        Label24.Text = "20" & Format(Val(Microsoft.VisualBasic.Right(Define_1790N.RealTimeData(58), 2)), "00") & "-" & Format(Val(Microsoft.VisualBasic.Right(Define_1790N.RealTimeData(59), 2)), "00") & "-" & Format(Val(Microsoft.VisualBasic.Right(Define_1790N.RealTimeData(60), 2)), "00")

        ' Flag byte 9 at indices 1 to 5 drives the five status LEDs in the generator status group.
        SetOutputPic(Define_1790N.RealTimeByteData(9), 1, PictureBox30)
        SetOutputPic(Define_1790N.RealTimeByteData(9), 2, PictureBox31)
        SetOutputPic(Define_1790N.RealTimeByteData(9), 3, PictureBox32)
        SetOutputPic(Define_1790N.RealTimeByteData(9), 4, PictureBox10)
        SetOutputPic(Define_1790N.RealTimeByteData(9), 5, PictureBox8)

        ' These labels are hidden in the error branch, so they are made visible again once real
        ' values are written.
        Label31.Text = Define_1790N.RealTimeData(7)
        label41.Text = Format((Define_1790N.RealTimeData(13)) / 10, "0.0")
        Label31.Visible = True
        label41.Visible = True
        ' Configuration entry 80 chooses the voltage caption. A value of 2 gives "UL-N", and 0, 1
        ' and 3 give "UL-L". Any other value leaves Label6 with its previous text.
        Select Case Define_1790N.BigConfig_1000.ConfigList(80).ModValue
            Case 0
                Label6.Text = "UL-L"
            Case 1
                Label6.Text = "UL-L"
            Case 2
                Label6.Text = "UL-N"
            Case 3
                Label6.Text = "UL-L"
        End Select
        Label50.Text = Format((Define_1790N.RealTimeData(14)) / 10, "0.0")
        ' Word 26 is passed through SharedFun.Cint16 before being scaled by a tenth. The other
        ' scaled values are divided directly.
        Label35.Text = Format((SharedFun.Cint16(Define_1790N.RealTimeData(26))) / 10, "0.0")
        Label7.Text = Format((Define_1790N.RealTimeData(55)) / 10, "0.0")
        Label50.Visible = True
        Label35.Visible = True
        Label7.Visible = True

        ' Both lists are emptied and rebuilt on every tick. Shutdown texts come from bytes 1 and
        ' 2, and warning texts from bytes 3 and 4, each checked at indices 0 to 7.
        ShutDownList.Clear()
        AlarmList.Clear()
        GetAlarmStr(ShutDownList, Define_1790N.RealTimeByteData(1), 0, 7, ParaSet_1790N.ShutDown1_C, ParaSet_1790N.ShutDown1_TW, ParaSet_1790N.ShutDown1_E)
        GetAlarmStr(ShutDownList, Define_1790N.RealTimeByteData(2), 0, 7, ParaSet_1790N.ShutDown2_C, ParaSet_1790N.ShutDown2_TW, ParaSet_1790N.ShutDown2_E)
        GetAlarmStr(AlarmList, Define_1790N.RealTimeByteData(3), 0, 7, ParaSet_1790N.Alarm1_C, ParaSet_1790N.Alarm1_TW, ParaSet_1790N.Alarm1_E)
        GetAlarmStr(AlarmList, Define_1790N.RealTimeByteData(4), 0, 7, ParaSet_1790N.Alarm2_C, ParaSet_1790N.Alarm2_TW, ParaSet_1790N.Alarm2_E)

        If ShutDownList.Count = 0 Then
            Label43.Visible = False
            ListBox1.Visible = False
        Else
            Label43.Visible = True
            ListBox1.Visible = True

            ' ListBox1 is refilled only when the count or some entry differs, so an unchanged list
            ' is not cleared on every tick. After a refill, the remaining comparisons in the loop
            ' match, so each tick rebuilds the list at most once.
            If ShutDownList.Count <> ListBox1.Items.Count Then
                ListBox1.Items.Clear()
                ListBox1.Items.AddRange(ShutDownList.ToArray)
            Else
                For I As Integer = 0 To ShutDownList.Count - 1
                    If ShutDownList(I) <> ListBox1.Items(I).ToString Then
                        ListBox1.Items.Clear()
                        ListBox1.Items.AddRange(ShutDownList.ToArray)
                    End If
                Next
            End If

            Label43.Text = LabelShutdown & "(" & ShutDownList.Count & ")"

            ' Swaps the red and white colours on each tick so the shutdown header blinks while any
            ' shutdown flag is set.
            If Label43.BackColor = Color.Red Then
                Label43.BackColor = Color.White
                Label43.ForeColor = Color.Red
            Else
                Label43.BackColor = Color.Red
                Label43.ForeColor = Color.White
            End If
        End If

        If AlarmList.Count = 0 Then
            Label46.Visible = False
            ListBox4.Visible = False
        Else
            Label46.Visible = True
            ListBox4.Visible = True

            ' Uses the same change check as the shutdown list, so ListBox4 is repainted only when
            ' its content actually changes.
            If AlarmList.Count <> ListBox4.Items.Count Then
                ListBox4.Items.Clear()
                ListBox4.Items.AddRange(AlarmList.ToArray)
            Else
                For D As Integer = 0 To AlarmList.Count - 1
                    If AlarmList(D) <> ListBox4.Items(D).ToString Then
                        ListBox4.Items.Clear()
                        ListBox4.Items.AddRange(AlarmList.ToArray)
                    End If
                Next
            End If

            Label46.Text = LabelAlarm & "(" & AlarmList.Count & ")"
            ' Alternates between a yellow and a white background with black text, which makes the
            ' warning header blink at the timer rate.
            If Label46.BackColor = Color.Yellow Then
                Label46.BackColor = Color.White
                Label46.ForeColor = Color.Black
            Else
                Label46.BackColor = Color.Yellow
                Label46.ForeColor = Color.Black
            End If
        End If
        Panel2.Enabled = True

        ' Indices 1, 3 and 2 of flag byte 5 light the red LEDs in PictureBox20, PictureBox22 and
        ' PictureBox12. A false flag shows the grey LED.
        If SharedFun.BitByteN(Define_1790N.RealTimeByteData(5), 1) Then
            PictureBox20.Image = My.Resources.Led_Q_red
        Else
            PictureBox20.Image = My.Resources.Led_Q_gray
        End If

        If SharedFun.BitByteN(Define_1790N.RealTimeByteData(5), 3) Then
            PictureBox22.Image = My.Resources.Led_Q_red
        Else
            PictureBox22.Image = My.Resources.Led_Q_gray
        End If

        If SharedFun.BitByteN(Define_1790N.RealTimeByteData(5), 2) Then
            PictureBox12.Image = My.Resources.Led_Q_red
        Else
            PictureBox12.Image = My.Resources.Led_Q_gray
        End If
        Label132.Visible = True
        ' For status values 0, 2, 8, 9 and 14, only the status text is shown. For any other value,
        ' a nonzero delay in word 35 is added after it. For example, status 3 with 12 gives the
        ' text followed by "   12s".
        Select Case Define_1790N.RealTimeData(34)
            Case 0, 2, 8, 9, 14
                Label132.Text = SharedFun.GetLanString(Define_1790N.RealTimeData(34), ParaSet_1790N.GensStatus_C, ParaSet_1790N.GensStatus_TW, ParaSet_1790N.GensStatus_E)
            Case Else
                If (Define_1790N.RealTimeData(35)) = 0 Then
                    Label132.Text = SharedFun.GetLanString(Define_1790N.RealTimeData(34), ParaSet_1790N.GensStatus_C, ParaSet_1790N.GensStatus_TW, ParaSet_1790N.GensStatus_E)
                Else
                    Label132.Text = SharedFun.GetLanString(Define_1790N.RealTimeData(34), ParaSet_1790N.GensStatus_C, ParaSet_1790N.GensStatus_TW, ParaSet_1790N.GensStatus_E) & "   " & Define_1790N.RealTimeData(35) & "s"
                End If
        End Select

        ' The remote-start text is shown only when word 36 is 0 or 1, and the seconds from word 37
        ' are always added, even when they are 0. Any other value hides the label.
        Select Case (Define_1790N.RealTimeData(36))
            Case 0 To 1
                Label134.Visible = True
                Label134.Text = SharedFun.GetLanString(Define_1790N.RealTimeData(36), ParaSet_1790N.RemoteStartState_C, ParaSet_1790N.RemoteStartState_TW, ParaSet_1790N.RemoteStartState_E) & "   " & Define_1790N.RealTimeData(37) & "s"
            Case Else
                Label134.Visible = False
        End Select

    End Sub

    ''' <summary>
    ''' Adds one text per true flag of DataB, checking indices startID to endID in order, so each
    ''' list ends up in index order. The flag index is also the index into the text arrays, so each
    ''' array needs at least endID + 1 entries. Any language other than Chinese or Taiwanese falls
    ''' back to the English array.
    ''' </summary>
    Private Sub GetAlarmStr(ByRef StrList As List(Of String), ByVal DataB As Byte, ByVal startID As Byte, ByVal endID As Byte, ByVal Str_C() As String, ByVal Str_TW() As String, ByVal Str_E() As String)
        For k As Byte = startID To endID
            If SharedFun.BitByteN(DataB, k) Then
                If Common.Language = Common._Language.CHINESE Then
                    StrList.Add(Str_C(k))
                ElseIf Common.Language = Common._Language.TAIWAN Then
                    StrList.Add(Str_TW(k))
                Else
                    StrList.Add(Str_E(k))
                End If
            End If
        Next
    End Sub

    Private Sub SetInitEngineStrongInfo()
    End Sub

    ''' <summary>
    ''' One handler serves all three command buttons. Pressing one tints it with alpha 100, and the
    ''' enter and release handlers use alpha 50, which gives a darker shade only while the button is
    ''' held.
    ''' </summary>
    Private Sub PictureBox23_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PictureBox25.MouseDown, PictureBox28.MouseDown, PictureBox27.MouseDown
        Dim tmp As PictureBox = DirectCast(sender, PictureBox)
        tmp.BackColor = Color.FromArgb(100, 172, 0, 247)
    End Sub

    ''' <summary>
    ''' On hover, each button gets a hand cursor and a tooltip in the current language, matched by
    ''' control name: Start for PictureBox27, Stop for PictureBox28 and Auto for PictureBox25.
    ''' </summary>
    Private Sub PictureBox23_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox25.MouseEnter, PictureBox28.MouseEnter, PictureBox27.MouseEnter
        Dim tmp As PictureBox = DirectCast(sender, PictureBox)
        tmp.BackColor = Color.FromArgb(50, 172, 0, 247)
        tmp.Cursor = Cursors.Hand
        Select Case tmp.Name
            Case PictureBox27.Name
                SetTip(tmp, "开机", "開機", "Start")
            Case PictureBox28.Name
                SetTip(tmp, "停机", "停機", "Stop")
            Case PictureBox25.Name
                SetTip(tmp, "自动", "自動", "Auto")
        End Select
    End Sub

    ''' <summary>
    ''' Removes the hover tint by making the background transparent again.
    ''' </summary>
    Private Sub PictureBox23_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox25.MouseLeave, PictureBox28.MouseLeave, PictureBox27.MouseLeave
        Dim tmp As PictureBox = DirectCast(sender, PictureBox)
        tmp.BackColor = Color.Transparent
    End Sub

    Private Sub PictureBox23_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PictureBox25.MouseUp, PictureBox28.MouseUp, PictureBox27.MouseUp
        Dim tmp As PictureBox = DirectCast(sender, PictureBox)
        tmp.BackColor = Color.FromArgb(50, 172, 0, 247)
    End Sub

    ''' <summary>
    ''' Shows 开关_合 when SharedFun.BitByteN is true for index N of the byte, and 开关_断 when it is
    ''' false.
    ''' </summary>
    Private Sub SetInputPic(ByVal Bit As Byte, ByVal N As Byte, ByVal Pbox As PictureBox)
        If SharedFun.BitByteN(Bit, N) Then
            Pbox.Image = My.Resources.开关_合
        Else
            Pbox.Image = My.Resources.开关_断
        End If
    End Sub

    ''' <summary>
    ''' Shows LED亮 for a true flag and Green_Ulight for a false one. Green_Ulight is also the image
    ''' the error branch uses to reset the outputs.
    ''' </summary>
    Private Sub SetOutputPic(ByVal Bit As Byte, ByVal N As Byte, ByVal Pbox As PictureBox)
        If SharedFun.BitByteN(Bit, N) Then
            Pbox.Image = My.Resources.LED亮
        Else
            Pbox.Image = My.Resources.Green_Ulight
        End If
    End Sub

    ''' <summary>
    ''' Writes command code 3 to Common.ComCmd.RemoteControl. The tooltip for this button reads
    ''' Auto.
    ''' </summary>
    Private Sub PictureBox25_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox25.Click
        Common.ComCmd.RemoteControl = 3
    End Sub

    ''' <summary>
    ''' Writes command code 1 to Common.ComCmd.RemoteControl. The tooltip for this button reads
    ''' Start.
    ''' </summary>
    Private Sub PictureBox27_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox27.Click
        Common.ComCmd.RemoteControl = 1
    End Sub

    ''' <summary>
    ''' Writes command code 2 to Common.ComCmd.RemoteControl. The tooltip for this button reads
    ''' Stop.
    ''' </summary>
    Private Sub PictureBox28_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox28.Click
        Common.ComCmd.RemoteControl = 2
    End Sub

    ''' <summary>
    ''' Sets every static caption for the current language. Label43, Label46, Label56, Label42,
    ''' Label22 and Label23 are replaced by the next tick that runs without an error, so these
    ''' values only last until then.
    ''' </summary>
    Private Sub Linguister()
        If Common.Language = Common._Language.CHINESE Then
            GroupBox2.Text = "发动机信息"
            Label110.Text = "发动机转速"
            Label113.Text = "电池电压"
            Label114.Text = "D+电压"

            GroupBox1.Text = "传感器信息"
            Label27.Text = "发动机温度"
            Label28.Text = "机油压力"
            Label29.Text = "燃油位"

            GroupBox13.Text = "报警"
            Label43.Text = "停机报警"
            Label46.Text = "警告"


            GroupBox17.Text = "输入口"
            Label56.Text = "输入口 1"
            Label66.Text = "远端开机输入"
            Label19.Text = "紧急停机"

            GroupBox9.Text = "模块信息"
            Label117.Text = "模块日期"
            Label119.Text = "模块时间"
            Label12.Text = "软件版本"
            Label13.Text = "硬件版本"
            Label14.Text = "发布日期"

            GroupBox16.Text = "输出口"
            Label42.Text = "输出口 1"
            Label22.Text = "输出口 2"
            Label23.Text = "输出口 3"
            Label25.Text = "燃油继电器输出"
            Label26.Text = "起动继电器输出"

            GroupBox8.Text = "累计开机"
            Label93.Text = "时间"
            Label94.Text = "次数"

            GroupBox4.Text = "状态及延时"
            Label122.Text = "发电机组状态"
            Label140.Text = "远程开机状态"

            GroupBox3.Text = "发电"
            GroupBox5.Text = "负载"
            Label80.Text = "负载输出百分比"

            GroupBox7.Text = "发电状态"
            Label18.Text = "过压"
            Label17.Text = "欠压"
            Label16.Text = "过频"
            Label48.Text = "欠频"
            Label49.Text = "过流"
        ElseIf Common.Language = Common._Language.TAIWAN Then
            GroupBox2.Text = "發動機信息"
            Label110.Text = "發動機轉速"
            Label113.Text = "電池電壓"
            Label114.Text = "D+電壓"

            GroupBox1.Text = "傳感器信息"
            Label27.Text = "發動機溫度"
            Label28.Text = "機油壓力"
            Label29.Text = "燃油位"

            GroupBox13.Text = "報警"
            Label43.Text = "停機報警"
            Label46.Text = "警告"

            GroupBox17.Text = "輸入口"
            Label56.Text = "輸入口 1"
            Label66.Text = "遠端開機輸入"
            Label19.Text = "緊急停機"

            GroupBox9.Text = "模塊信息"
            Label117.Text = "模塊日期"
            Label119.Text = "模塊時間"
            Label12.Text = "軟件版本"
            Label13.Text = "硬件版本"
            Label14.Text = "發布日期"

            GroupBox16.Text = "輸出口"
            Label42.Text = "輸出口 1"
            Label22.Text = "輸出口 2"
            Label23.Text = "輸出口 3"
            Label25.Text = "燃油繼電器輸出"
            Label26.Text = "起動繼電器輸出"

            GroupBox8.Text = "累計開機"
            Label93.Text = "時間"
            Label94.Text = "次數"

            GroupBox4.Text = "狀態及延時"
            Label122.Text = "發電機組狀態"
            Label140.Text = "遠程開機狀態"

            GroupBox3.Text = "發電"
            GroupBox5.Text = "負載"
            Label80.Text = "負載輸出百分比"

            GroupBox7.Text = "發電狀態"
            Label18.Text = "過壓"
            Label17.Text = "欠壓"
            Label16.Text = "過頻"
            Label48.Text = "欠頻"
            Label49.Text = "過流"
        Else
            GroupBox2.Text = "Engine Info"
            Label110.Text = "Engine Speed"
            Label113.Text = "Battery Voltage"
            Label114.Text = "D+ Voltage"

            GroupBox1.Text = "Sensor Info"
            Label27.Text = "Engine Temp"
            Label28.Text = "Oil Pressure"
            Label29.Text = "Fuel Level"

            GroupBox13.Text = "Alarms"
            Label43.Text = "Shutdown"
            Label46.Text = "Warn"

            GroupBox17.Text = "Digital Inputs"
            Label56.Text = "Input 1"
            Label66.Text = "Remote Start"
            Label19.Text = "Emergency Stop"

            GroupBox9.Text = "Module Info"
            Label117.Text = "Date"
            Label119.Text = "Time"
            Label12.Text = "Software"
            Label13.Text = "Hardware"
            Label14.Text = "Issue Date"

            GroupBox16.Text = "Output"
            Label42.Text = "Output 1"
            Label22.Text = "Output 2"
            Label23.Text = "Output 3"
            Label25.Text = "Fuel Relay"
            Label26.Text = "Start Relay"

            GroupBox8.Text = "Accumulation Run"
            Label93.Text = "Time"
            Label94.Text = "Starts"

            GroupBox4.Text = "Status and Delay"
            Label122.Text = "Gen Status"
            Label140.Text = "Remote Start"

            GroupBox3.Text = "Gens"
            GroupBox5.Text = "Load"
            Label80.Text = "Load Output Percent"

            GroupBox7.Text = "Gens Status"
            Label18.Text = "Over Volt"
            Label17.Text = "Under Volt"
            Label16.Text = "Over Frequency"
            Label48.Text = "Under Frequency"
            Label49.Text = "Over Current"
        End If
    End Sub

    ''' <summary>
    ''' Chooses one of the three strings by Common.Language, using the same fallback to English as
    ''' GetAlarmStr, and attaches it to the picture through ToolTip1.
    ''' </summary>
    Private Sub SetTip(ByRef pic As PictureBox, ByVal str_C As String, ByVal str_TW As String, ByVal str_E As String)
        If Common.Language = Common._Language.CHINESE Then
            Me.ToolTip1.SetToolTip(pic, str_C)
        ElseIf Common.Language = Common._Language.TAIWAN Then
            Me.ToolTip1.SetToolTip(pic, str_TW)
        Else
            Me.ToolTip1.SetToolTip(pic, str_E)
        End If
    End Sub

    Private Sub PictureBox18_MouseEnter(ByVal sender As Object, ByVal e As EventArgs)

    End Sub

    Private Sub PictureBox34_MouseEnter(ByVal sender As Object, ByVal e As EventArgs)

    End Sub

    Private Sub PictureBox40_MouseEnter(ByVal sender As Object, ByVal e As EventArgs)

    End Sub

    ''' <summary>
    ''' Centres Panel1 when the form is wider than the panel and otherwise pins it 10 pixels from
    ''' the left edge. CInt rounds half to even, so a width of 1001 against an 800-pixel panel gives
    ''' 100.5, which becomes 100.
    ''' </summary>
    Private Sub Frm_GenStatus_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Resize
        If Me.Width > Panel1.Width Then
            Panel1.Left = CInt((Me.Width - Panel1.Width) / 2)
        Else
            Panel1.Left = 10
        End If
    End Sub

End Class
