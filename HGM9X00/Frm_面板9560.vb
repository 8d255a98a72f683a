''' <summary>
''' Shows a live indicator panel drawn over a background picture, and turns clicks on near-invisible
''' hotspot labels into remote control codes. Load moves the hotspot labels and the indicator
''' picture boxes into PictureBox1, sets the shared flags Define.ComCmd.RLCDDisPlay and RModeConfig,
''' and starts TmrDisplay. FormClosed clears RLCDDisPlay and stops the timer. On each tick the panel
''' is greyed out if a communication error flag is set. Otherwise the lights are refreshed through
''' Common.LedDisplayN, and status text is looked up in string tables using indices from
''' Define.RealTimeData. Define.InitValue(1) picks both the captions set in Load and which family of
''' tables (_C, _TW or _E) the tick reads.
''' </summary>
Public Class Frm_面板9560


    ''' <summary>
    ''' Undoes the two settings Load turned on, so no further ticks refresh a closed form.
    ''' </summary>
    Private Sub Frm_面板_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed

        Define.ComCmd.RLCDDisPlay = False
        TmrDisplay.Enabled = False

    End Sub

    Private Sub Frm_面板_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Only the value 1 replaces the designer captions with English text; any other value keeps
        ' the designer text.
        If Define.InitValue(1) = 1 Then
            Label141.Text = "Breaker Status"
            Label140.Text = "Remote Start"
            Label4.Text = "Mains Status"

            ' These three "Delay" captions are shown and hidden by the tick together with their
            ' value labels Label137, Label135 and Label139.
            Label103.Text = "Delay"
            Label142.Text = "Delay"
            Label131.Text = "Delay"
        End If


        ' Alpha 1 makes the labels almost, but not quite, transparent, and adding them as children
        ' of PictureBox1 draws them over its image. These twelve labels are exactly the ones wired
        ' to the hover and click handlers below.
        Dim ComLabel() As Label = {Label1, Label2, Label3, Label7, Label8, Label10, Label11, Label5, Label9, Label6, Label12, Label13}
        Dim ComLabeli As Label
        For Each ComLabeli In ComLabel
            ComLabeli.BackColor = Color.FromArgb(1, 0, 0, 0)
            Me.PictureBox1.Controls.Add(ComLabeli)
        Next

        ' Reparenting makes these picture boxes' positions relative to PictureBox1 and keeps them
        ' drawn on top of it.
        Me.PictureBox1.Controls.Add(Me.PictureBox7)
        Me.PictureBox1.Controls.Add(Me.PictureBox9)
        Me.PictureBox1.Controls.Add(Me.PictureBox8)
        Me.PictureBox1.Controls.Add(Me.PictureBox10)


        Me.PictureBox1.Controls.Add(Me.PictureBox2)
        Me.PictureBox1.Controls.Add(Me.PictureBox4)
        Me.PictureBox1.Controls.Add(Me.PictureBox3)
        Me.PictureBox1.Controls.Add(Me.PictureBox6)
        Me.PictureBox1.Controls.Add(Me.PictureBox5)
        Me.PictureBox1.Controls.Add(Me.PictureBox12)
        Me.PictureBox1.Controls.Add(Me.PictureBox11)
        ' The display flag and the timer are enabled only after every control is in place, so the
        ' first tick finds the layout complete.
        Define.ComCmd.RLCDDisPlay = True
        TmrDisplay.Enabled = True
        Define.ComCmd.RModeConfig = True

    End Sub

    ''' <summary>
    ''' Hover raises the label's alpha from 1 to 20 to show a faint highlight; MouseLeave drops it
    ''' back to 1.
    ''' </summary>
    Private Sub Multicontrols_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label10.MouseEnter, Label9.MouseEnter, Label8.MouseEnter, Label7.MouseEnter, Label6.MouseEnter, Label5.MouseEnter, Label3.MouseEnter, Label2.MouseEnter, Label13.MouseEnter, Label12.MouseEnter, Label11.MouseEnter, Label1.MouseEnter
        Dim msg As String = ""
        Dim alarmlb As Label
        alarmlb = CType(sender, Label)
        alarmlb.Cursor = Cursors.Hand
        alarmlb.BackColor = Color.FromArgb(20, 0, 0, 0)

    End Sub

    ''' <summary>
    ''' Restores the alpha of 1 set in Load, which also clears the darker alpha-40 shade left by a
    ''' click.
    ''' </summary>
    Private Sub Multicontrols_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label10.MouseLeave, Label9.MouseLeave, Label8.MouseLeave, Label7.MouseLeave, Label6.MouseLeave, Label5.MouseLeave, Label3.MouseLeave, Label2.MouseLeave, Label13.MouseLeave, Label12.MouseLeave, Label11.MouseLeave, Label1.MouseLeave
        Dim alarmlb As Label = CType(sender, Label)
        alarmlb.BackColor = Color.FromArgb(1, 0, 0, 0)
        alarmlb.Cursor = Cursors.Hand
    End Sub

    ''' <summary>
    ''' Maps the clicked label to a code by its Name string, so renaming a label in the designer
    ''' silently stops it sending anything. For example, clicking Label7 stores 2 in
    ''' Define.ComCmd.RemoteControl. A name that matches no case leaves the previous value in place.
    ''' </summary>
    Private Sub Multicontrols_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label10.Click, Label9.Click, Label8.Click, Label7.Click, Label6.Click, Label5.Click, Label3.Click, Label2.Click, Label13.Click, Label12.Click, Label11.Click, Label1.Click
        Dim alarmlb As Label
        Dim alarmname As String
        alarmlb = CType(sender, Label)
        alarmlb.Cursor = Cursors.Hand
        ' Alpha 40 marks the press and stays until the mouse leaves the label.
        alarmlb.BackColor = Color.FromArgb(40, 0, 0, 0)
        alarmname = alarmlb.Name
        Select Case alarmname
            Case Is = "Label1"
                Define.ComCmd.RemoteControl = 1
            Case Is = "Label2"
                Define.ComCmd.RemoteControl = 7
            Case Is = "Label3"
                Define.ComCmd.RemoteControl = 6
            Case Is = "Label9"
                Define.ComCmd.RemoteControl = 8
            Case Is = "Label13"
                Define.ComCmd.RemoteControl = 12
            Case Is = "Label12"
                Define.ComCmd.RemoteControl = 9
            Case Is = "Label5"
                Define.ComCmd.RemoteControl = 10
            Case Is = "Label6"
                Define.ComCmd.RemoteControl = 11
            Case Is = "Label14"

            Case Is = "Label7"
                Define.ComCmd.RemoteControl = 2
            Case Is = "Label8"
                Define.ComCmd.RemoteControl = 5
            Case Is = "Label10"
                Define.ComCmd.RemoteControl = 4
            Case Is = "Label11"

                Define.ComCmd.RemoteControl = 13
        End Select
    End Sub


    Private Sub TmrDisplay_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TmrDisplay.Tick
        ' If either error flag is set, all eleven lights get the Green_Ulight image, Panel1 is
        ' disabled and Panel3 is hidden. Exit Sub then skips every lookup, so the status labels
        ' keep whatever text the last healthy tick gave them.
        If NorleNix.Common.ComData_Err Or NorleNix.Common.Com_Err Then
            PictureBox2.Image = My.Resources.Green_Ulight
            PictureBox3.Image = My.Resources.Green_Ulight
            PictureBox7.Image = My.Resources.Green_Ulight
            PictureBox6.Image = My.Resources.Green_Ulight
            PictureBox4.Image = My.Resources.Green_Ulight
            PictureBox8.Image = My.Resources.Green_Ulight
            PictureBox9.Image = My.Resources.Green_Ulight
            PictureBox10.Image = My.Resources.Green_Ulight
            PictureBox5.Image = My.Resources.Green_Ulight
            PictureBox12.Image = My.Resources.Green_Ulight
            PictureBox11.Image = My.Resources.Green_Ulight

            Panel1.Enabled = False
            Panel3.Visible = False
            Exit Sub
        Else
            ' Re-enabled on every healthy tick, so the panel recovers on its own once both flags
            ' clear.
            Panel1.Enabled = True
            Panel3.Visible = True
        End If

        ' Runs on each healthy tick before any light or table is read.
        Common.Check_MonitoringControl()
        Dim Location As Integer

        ' PictureBox2, 3, 4, 5 and 12 are passed 0 as the second argument, while PictureBox6 to 11
        ' are passed 43. The third argument differs for each box.
        Call Common.LedDisplayN(Me.PictureBox2, 0, 11)
        Call Common.LedDisplayN(Me.PictureBox3, 0, 10)
        Call Common.LedDisplayN(Me.PictureBox4, 0, 9)

        Call Common.LedDisplayN(Me.PictureBox9, 43, 3)
        Call Common.LedDisplayN(Me.PictureBox7, 43, 2)
        Call Common.LedDisplayN(Me.PictureBox6, 43, 5)
        Call Common.LedDisplayN(Me.PictureBox8, 43, 1)
        Call Common.LedDisplayN(Me.PictureBox10, 43, 0)

        Call Common.LedDisplayN(Me.PictureBox5, 0, 0)
        Call Common.LedDisplayN(Me.PictureBox12, 0, 2)
        Call Common.LedDisplayN(Me.PictureBox11, 43, 4)

        ' 0 selects the _C tables, 2 selects _TW and 1 selects _E. Any other value updates no
        ' status labels at all.
        If Define.InitValue(1) = 0 Then

            ' Scanning 0 to UBound for a match is a bounds-checked lookup: an out-of-range
            ' RealTimeData(144) matches nothing and leaves the labels as they were. State 0 hides
            ' the delay. Any other state shows RealTimeData(145)/20, rounded by CLng to the
            ' nearest even whole number on a tie. For example, 300 gives "15s" and 310 gives 15.5,
            ' shown as "16s".
            For Location = 0 To UBound(ParaSet.RemoteStartState_C)
                If Location = Define.RealTimeData(144) Then
                    Label134.Text = ParaSet.RemoteStartState_C(Location)
                    If Location = 0 Then
                        Label142.Visible = False
                        Label135.Visible = False
                        Exit For
                    Else
                        Label135.Text = CLng(Define.RealTimeData(145) / 20) & "s"
                        Label142.Visible = True
                        Label135.Visible = True
                    End If
                    Exit For
                End If
            Next

            ' The ATS state index comes from RealTimeData(146). Its delay, RealTimeData(147), is
            ' shown as it is, not divided by 20 like the other two delays.
            For Location = 0 To UBound(Define.MonitoringControl.ATSState_C)
                If Location = Define.RealTimeData(146) Then
                    Label136.Text = Define.MonitoringControl.ATSState_C(Location)
                    ' When RealTimeData(170) as text starts with "95", the delay shows only for
                    ' states 1 and 5. Otherwise it is hidden for states 0, 1, 2, 7, 8, 9 and 10
                    ' and shown for the rest. For example, state 3 shows the delay in the second
                    ' rule but hides it in the first.
                    If Define.RealTimeData(170).ToString.StartsWith("95") Then
                        If Location = 1 Or Location = 5 Then
                            Label137.Text = CStr(Define.RealTimeData(147)) & "s"
                            Label103.Visible = True
                            Label137.Visible = True
                        Else
                            Label103.Visible = False
                            Label137.Visible = False
                        End If
                        Exit For
                    Else
                        If Location = 0 Or Location = 1 Or Location = 2 Or Location = 7 Or Location = 8 Or Location = 9 Or Location = 10 Then
                            Label103.Visible = False
                            Label137.Visible = False
                        Else
                            Label137.Text = CStr(Define.RealTimeData(147)) & "s"
                            Label103.Visible = True
                            Label137.Visible = True
                        End If
                        Exit For
                    End If

                End If
            Next

            ' The mains state index comes from RealTimeData(148). States 0 and 2 hide the delay;
            ' any other matched state shows RealTimeData(149)/20 with the same CLng rounding as
            ' the remote start delay.
            For Location = 0 To UBound(ParaSet.MainState_C)
                If Location = Define.RealTimeData(148) Then
                    Label138.Text = ParaSet.MainState_C(Location)
                    If Location = 0 Or Location = 2 Then
                        Label131.Visible = False
                        Label139.Visible = False
                    Else
                        Label139.Text = CLng(Define.RealTimeData(149) / 20) & "s"
                        Label131.Visible = True
                        Label139.Visible = True
                    End If
                    Exit For
                End If
            Next

        ElseIf Define.InitValue(1) = 2 Then

            ' Same logic as the InitValue(1) = 0 branch, reading the _TW tables. An edit to one
            ' branch's rules has to be repeated in all three branches.
            For Location = 0 To UBound(ParaSet.RemoteStartState_TW)
                If Location = Define.RealTimeData(144) Then
                    Label134.Text = ParaSet.RemoteStartState_TW(Location)
                    If Location = 0 Then
                        Label142.Visible = False
                        Label135.Visible = False
                        Exit For
                    Else
                        Label135.Text = CLng(Define.RealTimeData(145) / 20) & "s"
                        Label142.Visible = True
                        Label135.Visible = True
                    End If
                    Exit For
                End If
            Next

            For Location = 0 To UBound(Define.MonitoringControl.ATSState_TW)
                If Location = Define.RealTimeData(146) Then
                    Label136.Text = Define.MonitoringControl.ATSState_TW(Location)
                    If Define.RealTimeData(170).ToString.StartsWith("95") Then
                        If Location = 1 Or Location = 5 Then
                            Label137.Text = CStr(Define.RealTimeData(147)) & "s"
                            Label103.Visible = True
                            Label137.Visible = True
                        Else
                            Label103.Visible = False
                            Label137.Visible = False
                        End If
                        Exit For
                    Else
                        If Location = 0 Or Location = 1 Or Location = 2 Or Location = 7 Or Location = 8 Or Location = 9 Or Location = 10 Then
                            Label103.Visible = False
                            Label137.Visible = False
                        Else
                            Label137.Text = CStr(Define.RealTimeData(147)) & "s"
                            Label103.Visible = True
                            Label137.Visible = True
                        End If
                        Exit For
                    End If
                End If
            Next

            For Location = 0 To UBound(ParaSet.MainState_TW)
                If Location = Define.RealTimeData(148) Then
                    Label138.Text = ParaSet.MainState_TW(Location)
                    If Location = 0 Or Location = 2 Then
                        Label131.Visible = False
                        Label139.Visible = False
                    Else
                        Label139.Text = CLng(Define.RealTimeData(149) / 20) & "s"
                        Label131.Visible = True
                        Label139.Visible = True
                    End If
                    Exit For
                End If
            Next


        ElseIf Define.InitValue(1) = 1 Then

            ' Same logic again, reading the _E tables, which match the English captions Load sets
            ' for this value.
            For Location = 0 To UBound(ParaSet.RemoteStartState_E)
                If Location = Define.RealTimeData(144) Then
                    Label134.Text = ParaSet.RemoteStartState_E(Location)
                    If Location = 0 Then
                        Label142.Visible = False
                        Label135.Visible = False
                        Exit For
                    Else
                        Label135.Text = CLng(Define.RealTimeData(145) / 20) & "s"
                        Label142.Visible = True
                        Label135.Visible = True
                    End If
                    Exit For
                End If
            Next

            For Location = 0 To UBound(Define.MonitoringControl.ATSState_E)
                If Location = Define.RealTimeData(146) Then
                    Label136.Text = Define.MonitoringControl.ATSState_E(Location)
                    If Define.RealTimeData(170).ToString.StartsWith("95") Then
                        If Location = 1 Or Location = 5 Then
                            Label137.Text = CStr(Define.RealTimeData(147)) & "s"
                            Label103.Visible = True
                            Label137.Visible = True
                        Else
                            Label103.Visible = False
                            Label137.Visible = False
                        End If
                        Exit For
                    Else
                        If Location = 0 Or Location = 1 Or Location = 2 Or Location = 7 Or Location = 8 Or Location = 9 Or Location = 10 Then
                            Label103.Visible = False
                            Label137.Visible = False
                        Else
                            Label137.Text = CStr(Define.RealTimeData(147)) & "s"
                            Label103.Visible = True
                            Label137.Visible = True
                        End If
                        Exit For
                    End If
                End If
            Next

            For Location = 0 To UBound(ParaSet.MainState_E)
                If Location = Define.RealTimeData(148) Then
                    Label138.Text = ParaSet.MainState_E(Location)
                    If Location = 0 Or Location = 2 Then
                        Label131.Visible = False
                        Label139.Visible = False
                    Else
                        Label139.Text = CLng(Define.RealTimeData(149) / 20) & "s"
                        Label131.Visible = True
                        Label139.Visible = True
                    End If
                    Exit For
                End If
            Next

        End If


    End Sub

    ''' <summary>
    ''' Centres Panel1 horizontally while the form is wider than it. For example, a form width of
    ''' 1000 and a panel width of 800 give Left = 100, and a width of 1001 gives 100.5, which CInt
    ''' rounds to 100. Otherwise the panel is pinned 10 pixels from the left edge.
    ''' </summary>
    Private Sub Frm_面板_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        If Me.Width > Panel1.Width Then
            Panel1.Left = CInt((Me.Width - Panel1.Width) / 2)
        Else
            Panel1.Left = 10
        End If
    End Sub
End Class
