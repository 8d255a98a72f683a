''' <summary>
''' Shows a live front-panel view of a controller: a background picture with clickable button
''' labels, indicator pictures, and text labels for engine, remote-start, transfer and mains states
''' with countdowns. Load lays the labels and indicators over PictureBox1, sets the shared ComCmd
''' flags RLCDDisPlay and RModeConfig, and starts TmrDisplay; FormClosed clears RLCDDisPlay and
''' stops the timer. Each tick reads the shared RealTimeData array, ContorlType and the InitValue(1)
''' language setting to redraw the indicators and state texts, or, while a communication error flag
''' is set, resets every indicator to one image and disables Panel1. Clicking a button label writes
''' a command number to ComCmd.RemoteControl, and hovering shows a tooltip in the selected language.
''' </summary>
Public Class Frm_面板
    Private LCDDisEnd As Boolean
    Private Sub Frm_面板_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Undoes the display flag set in Load; stopping the timer keeps further ticks from
        ' updating the closed form's controls.
        ComCmd.RLCDDisPlay = False
        TmrDisplay.Enabled = False
    End Sub
    Private Sub Frm_面板_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The seven button labels get an almost transparent black background (alpha 1 of 255) and
        ' are re-parented into PictureBox1, so their transparency is drawn over the panel image
        ' rather than the form; the hover and click handlers later darken the same colour to alpha
        ' 20 and 40.
        Dim C() As Label = {Label1, Label2, Label3, Label7, Label8, Label10, Label11}
        Dim L As Label
        For Each L In C
            L.BackColor = System.Drawing.Color.FromArgb(1, 0, 0, 0)
            PictureBox1.Controls.Add(L)
        Next L
        ' The indicator pictures are re-parented the same way so they sit on top of the background
        ' image that the timer switches between xx10 and xx20.
        PictureBox1.Controls.Add(PictureBox7)
        PictureBox1.Controls.Add(PictureBox8)
        PictureBox1.Controls.Add(PictureBox9)
        PictureBox1.Controls.Add(PictureBox10)
        PictureBox1.Controls.Add(PictureBox2)
        PictureBox1.Controls.Add(PictureBox4)
        PictureBox1.Controls.Add(PictureBox3)
        PictureBox1.Controls.Add(PictureBox6)
        ' The shared flags are set before the timer is enabled; FormClosed resets RLCDDisPlay and
        ' the timer but leaves RModeConfig as set here.
        ComCmd.RLCDDisPlay = True
        LCDDisEnd = True
        TmrDisplay.Enabled = True
        ComCmd.RModeConfig = True
    End Sub
    Private Sub Multicontrols_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label8.MouseEnter, Label7.MouseEnter, Label2.MouseEnter, _
Label11.MouseEnter, Label10.MouseEnter, Label1.MouseEnter, _
Label3.MouseEnter

        ' Starts empty, so a label name without a case, or an InitValue(1) other than 0, 1 or 2,
        ' gives an empty tooltip.
        Dim GetString As String = ""
        Dim AAA As Label
        AAA = sender
        ' With ContorlType 0 every label gets the hand cursor on entry; otherwise Label2 keeps its
        ' current cursor here, though MouseLeave and Click set the hand cursor on it anyway.
        If ContorlType = 0 Then
            AAA.Cursor = Cursors.Hand
        ElseIf AAA IsNot Label2 Then
            AAA.Cursor = Cursors.Hand
        End If
        AAA.BackColor = System.Drawing.Color.FromArgb(20, 0, 0, 0)
        ' InitValue(1) picks the tooltip language: 0 simplified Chinese, 2 traditional Chinese, 1
        ' English. When ContorlType isn't 0, Label2 and Label3 describe generator close and
        ' generator open separately instead of the generator and mains open/close toggles.
        If InitValue(1) = 0 Then
            Select Case AAA.Name
                Case "Label1"
                    GetString = "开机"
                Case "Label2"
                    GetString = IIf(ContorlType = 0, "发电合/分闸", "发电合闸")
                Case "Label3"
                    GetString = IIf(ContorlType = 0, "市电合/分闸", "发电分闸")
                Case "Label4"
                    GetString = "上翻"
                Case "Label5"
                    GetString = "确定"
                Case "Label6"
                    GetString = "下翻"
                Case "Label7"
                    GetString = "停机"
                Case "Label8"
                    GetString = "手动"
                Case "Label9"
                    GetString = IIf(ContorlType = 0, "手动试机", "")
                Case "Label10"
                    GetString = "自动"
                Case "Label11"
                    GetString = "消音"
                Case "Label12"
                    GetString = "公共报警"
                Case "Label13"
                    GetString = "机组运行"
            End Select
        ElseIf InitValue(1) = 2 Then
            Select Case AAA.Name
                Case "Label1"
                    GetString = "開機"
                Case "Label2"
                    GetString = IIf(ContorlType = 0, "發電合/分閘", "發電合閘")
                Case "Label3"
                    GetString = IIf(ContorlType = 0, "市電合/分閘", "發電分閘")
                Case "Label4"
                    GetString = "上翻"
                Case "Label5"
                    GetString = "確定"
                Case "Label6"
                    GetString = "下翻"
                Case "Label7"
                    GetString = "停機"
                Case "Label8"
                    GetString = "手動"
                Case "Label9"
                    GetString = IIf(ContorlType = 0, "手動試機", "")
                Case "Label10"
                    GetString = "自動"
                Case "Label11"
                    GetString = "消音"
                Case "Label12"
                    GetString = "公共報警"
                Case "Label13"
                    GetString = "機組運行"
            End Select
        ElseIf InitValue(1) = 1 Then
            Select Case AAA.Name
                Case "Label1"
                    GetString = "Start"
                Case "Label2"
                    GetString = IIf(ContorlType = 0, "Gen Open/Close", "Gen Close")
                Case "Label3"
                    GetString = IIf(ContorlType = 0, "Mains Open/Close", "Gen Open")
                Case "Label4"
                    GetString = "PageUp"
                Case "Label5"
                    GetString = "Confirm"
                Case "Label6"
                    GetString = "PageDown"
                Case "Label7"
                    GetString = "Stop"
                Case "Label8"
                    GetString = "Manual"
                Case "Label9"
                    GetString = IIf(ContorlType = 0, "Manual Test", "")
                Case "Label10"
                    GetString = "Auto"
                Case "Label11"
                    GetString = "Muffle"
                Case "Label12"
                    GetString = "Common warn"
                Case "Label13"
                    GetString = "Run"
            End Select
        End If
        ' The text is set again on every entry, so a change of language or ContorlType shows the
        ' next time the pointer enters a label.
        ToolTip1.SetToolTip(AAA, GetString)
    End Sub
    Private Sub Multicontrols_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label8.MouseLeave, Label7.MouseLeave, Label2.MouseLeave, _
Label11.MouseLeave, Label10.MouseLeave, Label1.MouseLeave, Label3.MouseLeave
        Dim AAA As Label
        AAA = sender
        ' Restores the alpha 1 shade from Load, undoing the hover (20) or pressed (40) shade; Hide
        ' removes a tooltip that may still be showing.
        AAA.BackColor = System.Drawing.Color.FromArgb(1, 0, 0, 0)
        AAA.Cursor = Cursors.Hand
        ToolTip1.Hide(AAA)
    End Sub
    Private Sub Multicontrols_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label8.Click, Label7.Click, Label2.Click, Label11.Click, Label10.Click, Label1.Click, _
Label3.Click
        Dim AAA As Label
        AAA = sender
        AAA.Cursor = Cursors.Hand
        ' The pressed shade stays until the pointer leaves, since only MouseLeave resets the
        ' colour.
        AAA.BackColor = System.Drawing.Color.FromArgb(40, 0, 0, 0)
        ' Maps the clicked label to a command number in ComCmd.RemoteControl; for example Label1
        ' writes 1 and Label7 writes 2. Each click overwrites the previous number rather than
        ' queuing it, and Label9 would write 0 when ContorlType isn't 0.
        Select Case AAA.Name
            Case "Label1"
                ComCmd.RemoteControl = 1
            Case "Label2"
                ComCmd.RemoteControl = 7
            Case "Label3"
                ComCmd.RemoteControl = 6
            Case "Label4"
                ComCmd.RemoteControl = 8
            Case "Label5"
                ComCmd.RemoteControl = 12
            Case "Label6"
                ComCmd.RemoteControl = 9
            Case "Label7"
                ComCmd.RemoteControl = 2

            Case "Label8"
                ComCmd.RemoteControl = 5
            Case "Label9"
                ComCmd.RemoteControl = IIf(ContorlType = 0, 3, 0)
            Case "Label10"
                ComCmd.RemoteControl = 4
            Case "Label11"
                ComCmd.RemoteControl = 13
        End Select
    End Sub
    Private Sub TmrDisplay_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TmrDisplay.Tick
        Dim iiii, ij, jj, kk, ll, mm, nn, pp, Ipp, qq, lq, mq As Integer
        ' With ComStyle 4 the tick returns at once, leaving the panel exactly as last drawn and
        ' skipping even the error handling below.
        If NorleNix.Common.ComStyle = 4 Then Exit Sub
        ' While either error flag is set, every indicator gets the Green_Ulight image and Panel1
        ' with its contents is disabled; the first tick with both flags clear enables Panel1
        ' again.
        If NorleNix.Common.ComData_Err = True Or NorleNix.Common.Com_Err = True Then
            PictureBox2.Image = My.Resources.Green_Ulight
            PictureBox3.Image = My.Resources.Green_Ulight
            PictureBox7.Image = My.Resources.Green_Ulight
            PictureBox6.Image = My.Resources.Green_Ulight
            PictureBox4.Image = My.Resources.Green_Ulight
            PictureBox8.Image = My.Resources.Green_Ulight
            PictureBox9.Image = My.Resources.Green_Ulight
            PictureBox10.Image = My.Resources.Green_Ulight
            Panel1.Enabled = False
            Exit Sub
        End If


        Panel1.Enabled = True

        Common.Check_MonitoringControl()

        ' Label138 and Label131/Label139 carry the mains state and its countdown and are shown
        ' only when ContorlType is 0; the mains lookup further down sets Label131/Label139
        ' visibility again with the same ContorlType test.
        If ContorlType = 0 Then
            Label4.Visible = True
            Label138.Visible = True
            Label131.Visible = True
            Label139.Visible = True

        Else
            Label4.Visible = False
            Label138.Visible = False
            Label131.Visible = False
            Label139.Visible = False

        End If
        ' Indicators common to both layouts are updated on every tick; the layout-specific ones
        ' follow.
        Common.LedDisplayN(PictureBox2, 0, 11)
        Common.LedDisplayN(PictureBox3, 0, 10)
        Common.LedDisplayN(PictureBox4, 0, 9)
        Common.LedDisplayN(PictureBox9, 43, 3)
        Common.LedDisplayN(PictureBox7, 43, 2)
        Common.LedDisplayN(PictureBox6, 43, 5)

        ' ContorlType 1 shows the xx10 background and hides PictureBox8 and PictureBox10;
        ' ContorlType 0 shows xx20, updates both and makes them visible, and passes PictureBox9 to
        ' LedDisplayN a second time with 1 instead of 3, after the shared call above. Any other
        ' ContorlType value leaves the background and these pictures as they were.
        If ContorlType = 1 Then
            PictureBox1.Image = My.Resources.xx10
            PictureBox8.Visible = False
            PictureBox10.Visible = False
        ElseIf ContorlType = 0 Then
            PictureBox1.Image = My.Resources.xx20
            Common.LedDisplayN(PictureBox9, 43, 1)
            Common.LedDisplayN(PictureBox8, 43, 3)
            Common.LedDisplayN(PictureBox10, 43, 0)
            PictureBox8.Visible = True
            PictureBox10.Visible = True

        End If


        ' Each language branch runs the same four lookups against its own string arrays (_C, _TW,
        ' _E). A loop looks for the entry whose index equals the RealTimeData code; a negative
        ' code or one past the array's end matches nothing, and the labels keep their text and
        ' visibility from the last tick.
        If InitValue(1) = 0 Then
            For iiii = 0 To UBound(ParaSet.EngState_C)
                If iiii = RealTimeData(142) Then
                    Label132.Text = ParaSet.EngState_C(iiii)
                    ' Engine states 0, 2, 8, 9 and 14 hide the countdown; any other state shows
                    ' RealTimeData(143) followed by "s", so 30 gives "30s".
                    If iiii = 0 Or iiii = 2 Or iiii = 8 Or iiii = 9 Or iiii = 14 Then
                        Label126.Visible = False
                        Label133.Visible = False
                    Else
                        Label133.Text = CStr(RealTimeData(143)) & "s"
                        Label126.Visible = True
                        Label133.Visible = True
                    End If
                    Exit For
                End If
            Next

            For ij = 0 To UBound(ParaSet.RemoteStartState_C)
                If ij = RealTimeData(144) Then
                    ' Remote-start code 0 hides its countdown; any other code shows
                    ' RealTimeData(145) scaled as below.
                    Label134.Text = ParaSet.RemoteStartState_C(ij)
                    If ij = 0 Then
                        Label142.Visible = False
                        Label135.Visible = False
                    Else
                        ' For the five listed controller names the raw value is divided by 20,
                        ' otherwise by 10. CLng rounds halves to even: a raw 250 gives 12.5 and so
                        ' "12s" for the listed names, and "25s" for any other name.
                        If MonitoringControl.ConName = "HGM9510" Or MonitoringControl.ConName = "HGM9520" Or MonitoringControl.ConName = "HGM9560" Or MonitoringControl.ConName = "HGM9530" Or MonitoringControl.ConName = "HGM9540" Then
                            Label135.Text = CStr(CLng(RealTimeData(145) / 20)) & "s"
                        Else
                            Label135.Text = CStr(CLng(RealTimeData(145) / 10)) & "s"
                        End If
                        Label142.Visible = True
                        Label135.Visible = True
                    End If
                    Exit For
                End If
            Next


            For jj = 0 To UBound(MonitoringControl.ATSState_C)
                If jj = RealTimeData(146) Then
                    Label136.Text = MonitoringControl.ATSState_C(jj)
                    ' When the text of RealTimeData(170) begins with "95", the countdown shows
                    ' only for transfer states 1 and 5. Otherwise it is hidden for 0, 1, 2, 7, 8,
                    ' 9 and 10 and shown for the rest; state 3, for example, shows
                    ' RealTimeData(147) followed by "s". State 1 therefore shows a countdown only
                    ' in the first case.
                    If RealTimeData(170).ToString.StartsWith("95") Then
                        If jj = 1 Or jj = 5 Then
                            Label137.Text = CStr(RealTimeData(147)) & "s"
                            Label103.Visible = True
                            Label137.Visible = True
                        Else
                            Label103.Visible = False
                            Label137.Visible = False
                        End If
                    ElseIf jj = 0 Or jj = 1 Or jj = 2 Or jj = 7 Or jj = 8 Or jj = 9 Or jj = 10 Then
                        Label103.Visible = False
                        Label137.Visible = False
                    Else
                        Label137.Text = CStr(RealTimeData(147)) & "s"
                        Label103.Visible = True
                        Label137.Visible = True
                    End If
                    Exit For
                End If
            Next

            For kk = 0 To UBound(ParaSet.MainState_C)
                If kk = RealTimeData(148) Then
                    Label138.Text = ParaSet.MainState_C(kk)
                    ' Mains states 0 and 2 hide the countdown. Any other state builds the text
                    ' with the same divide-by-20 or divide-by-10 rule as the remote-start timer,
                    ' but the labels appear only when ContorlType is 0, matching the visibility
                    ' set near the top of the tick.
                    If kk = 0 Or kk = 2 Then
                        Label131.Visible = False
                        Label139.Visible = False
                    Else
                        If MonitoringControl.ConName = "HGM9510" Or MonitoringControl.ConName = "HGM9520" Or MonitoringControl.ConName = "HGM9560" Or MonitoringControl.ConName = "HGM9530" Or MonitoringControl.ConName = "HGM9540" Then
                            Label139.Text = CStr(CLng(RealTimeData(149) / 20)) & "s"
                        Else
                            Label139.Text = CStr(CLng(RealTimeData(149) / 10)) & "s"
                        End If
                        If ContorlType = 0 Then
                            Label131.Visible = True
                            Label139.Visible = True
                        Else
                            Label131.Visible = False
                            Label139.Visible = False
                        End If
                    End If
                    Exit For
                End If
            Next
        ElseIf InitValue(1) = 2 Then
            ' The traditional Chinese branch has the same logic as the branch above with only the
            ' arrays changed, so a change to one branch has to be copied to the other two.
            For ll = 0 To UBound(ParaSet.EngState_TW)
                If ll = RealTimeData(142) Then
                    Label132.Text = ParaSet.EngState_TW(ll)
                    If ll = 0 Or ll = 2 Or ll = 8 Or ll = 9 Or ll = 14 Then
                        Label126.Visible = False
                        Label133.Visible = False
                    Else
                        Label133.Text = CStr(RealTimeData(143)) & "s"
                        Label126.Visible = True
                        Label133.Visible = True
                    End If
                    Exit For
                End If
            Next

            For mm = 0 To UBound(ParaSet.RemoteStartState_TW)
                If mm = RealTimeData(144) Then
                    Label134.Text = ParaSet.RemoteStartState_TW(mm)
                    If mm = 0 Then
                        Label142.Visible = False
                        Label135.Visible = False
                    Else
                        If MonitoringControl.ConName = "HGM9510" Or MonitoringControl.ConName = "HGM9520" Or MonitoringControl.ConName = "HGM9560" Or MonitoringControl.ConName = "HGM9530" Or MonitoringControl.ConName = "HGM9540" Then
                            Label135.Text = CStr(CLng(RealTimeData(145) / 20)) & "s"
                        Else
                            Label135.Text = CStr(CLng(RealTimeData(145) / 10)) & "s"
                        End If
                        Label142.Visible = True
                        Label135.Visible = True
                    End If
                    Exit For
                End If
            Next

            For nn = 0 To UBound(MonitoringControl.ATSState_TW)
                If nn = RealTimeData(146) Then
                    Label136.Text = MonitoringControl.ATSState_TW(nn)
                    If RealTimeData(170).ToString.StartsWith("95") Then
                        If nn = 1 Or nn = 5 Then
                            Label137.Text = CStr(RealTimeData(147)) & "s"
                            Label103.Visible = True
                            Label137.Visible = True
                        Else
                            Label103.Visible = False
                            Label137.Visible = False
                        End If
                    ElseIf nn = 0 Or nn = 1 Or nn = 2 Or nn = 7 Or nn = 8 Or nn = 9 Or nn = 10 Then
                        Label103.Visible = False
                        Label137.Visible = False
                    Else
                        Label137.Text = CStr(RealTimeData(147)) & "s"
                        Label103.Visible = True
                        Label137.Visible = True
                    End If
                    Exit For
                End If
            Next

            For pp = 0 To UBound(ParaSet.MainState_TW)
                If pp = RealTimeData(148) Then
                    Label138.Text = ParaSet.MainState_TW(pp)
                    If pp = 0 Or pp = 2 Then
                        Label131.Visible = False
                        Label139.Visible = False
                    Else
                        If MonitoringControl.ConName = "HGM9510" Or MonitoringControl.ConName = "HGM9520" Or MonitoringControl.ConName = "HGM9560" Or MonitoringControl.ConName = "HGM9530" Or MonitoringControl.ConName = "HGM9540" Then
                            Label139.Text = CStr(CLng(RealTimeData(149) / 20)) & "s"
                        Else
                            Label139.Text = CStr(CLng(RealTimeData(149) / 10)) & "s"
                        End If
                        If ContorlType = 0 Then
                            Label131.Visible = True
                            Label139.Visible = True
                        Else
                            Label131.Visible = False
                            Label139.Visible = False
                        End If
                    End If
                    Exit For
                End If
            Next
        ElseIf InitValue(1) = 1 Then
            ' The English branch repeats the same logic again with the _E arrays.
            For Ipp = 0 To UBound(ParaSet.EngState_E)
                If Ipp = RealTimeData(142) Then
                    Label132.Text = ParaSet.EngState_E(Ipp)
                    If Ipp = 0 Or Ipp = 2 Or Ipp = 8 Or Ipp = 9 Or Ipp = 14 Then
                        Label126.Visible = False
                        Label133.Visible = False
                    Else
                        Label133.Text = CStr(RealTimeData(143)) & "s"
                        Label126.Visible = True
                        Label133.Visible = True
                    End If
                    Exit For
                End If
            Next

            For qq = 0 To UBound(ParaSet.RemoteStartState_E)
                If qq = RealTimeData(144) Then
                    Label134.Text = ParaSet.RemoteStartState_E(qq)
                    If qq = 0 Then
                        Label142.Visible = False
                        Label135.Visible = False
                    Else
                        If MonitoringControl.ConName = "HGM9510" Or MonitoringControl.ConName = "HGM9520" Or MonitoringControl.ConName = "HGM9560" Or MonitoringControl.ConName = "HGM9530" Or MonitoringControl.ConName = "HGM9540" Then
                            Label135.Text = CStr(CLng(RealTimeData(145) / 20)) & "s"
                        Else
                            Label135.Text = CStr(CLng(RealTimeData(145) / 10)) & "s"
                        End If
                        Label142.Visible = True
                        Label135.Visible = True
                    End If
                    Exit For
                End If
            Next


            ' In English the same "95" check on RealTimeData(170) applies as in the Chinese
            ' branches.
            For lq = 0 To UBound(MonitoringControl.ATSState_E)
                If lq = RealTimeData(146) Then
                    Label136.Text = MonitoringControl.ATSState_E(lq)
                    If RealTimeData(170).ToString.StartsWith("95") Then
                        If lq = 1 Or lq = 5 Then
                            Label137.Text = CStr(RealTimeData(147)) & "s"
                            Label103.Visible = True
                            Label137.Visible = True
                        Else
                            Label103.Visible = False
                            Label137.Visible = False
                        End If
                    ElseIf lq = 0 Or lq = 1 Or lq = 2 Or lq = 7 Or lq = 8 Or lq = 9 Or lq = 10 Then
                        Label103.Visible = False
                        Label137.Visible = False
                    Else
                        Label137.Text = CStr(RealTimeData(147)) & "s"
                        Label103.Visible = True
                        Label137.Visible = True
                    End If
                    Exit For
                End If
            Next

            For mq = 0 To UBound(ParaSet.MainState_E)
                If mq = RealTimeData(148) Then
                    Label138.Text = ParaSet.MainState_E(mq)
                    If mq = 0 Or mq = 2 Then
                        Label131.Visible = False
                        Label139.Visible = False
                    Else
                        If MonitoringControl.ConName = "HGM9510" Or MonitoringControl.ConName = "HGM9520" Or MonitoringControl.ConName = "HGM9560" Or MonitoringControl.ConName = "HGM9530" Or MonitoringControl.ConName = "HGM9540" Then
                            Label139.Text = CStr(CLng(RealTimeData(149) / 20)) & "s"
                        Else
                            Label139.Text = CStr(CLng(RealTimeData(149) / 10)) & "s"
                        End If
                        If ContorlType = 0 Then
                            Label131.Visible = True
                            Label139.Visible = True
                        Else
                            Label131.Visible = False
                            Label139.Visible = False
                        End If
                    End If
                    Exit For
                End If
            Next

        End If


    End Sub
    ''' <summary>
    ''' Has no body, so a click on the background picture itself sends no command.
    ''' </summary>
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click

    End Sub
    ''' <summary>
    ''' Centres Panel1 horizontally when the form is wider than the panel: a 1000-wide form and an
    ''' 800-wide panel give Left 100. Otherwise the panel is placed 10 pixels from the left and may
    ''' be cut off on the right. CInt also rounds halves to even, so a 1001-wide form gives 100.5
    ''' and then 100.
    ''' </summary>
    Private Sub Frm_面板_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        If Me.Width > Panel1.Width Then
            Panel1.Left = CInt((Me.Width - Panel1.Width) / 2)
        Else
            Panel1.Left = 10
        End If
    End Sub

    Private Sub Panel3_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel3.Paint

    End Sub

End Class
