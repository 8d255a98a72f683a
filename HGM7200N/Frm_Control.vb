' Drives a remote-control panel that shows live switch and status icons and sends operator
' commands through the shared ComCmd object. Load turns on monitor reads, nests the clickable
' button images inside their icons, and starts Timer1. Each tick repaints the icons from
' RealTimeByteData, or greys them all out while ComData_Err is set. Button clicks only store a
' command code in ComCmd.RemoteControl. Closing the form turns monitor reads off again, so
' ReadMonitorData is True only while the form is open.
Imports NorleNix
Imports NorleNix.Common

Public Class Frm_Control

    ''' <summary>
    ''' Undoes the ReadMonitorData = True set in Load, so closing the form stops the monitor reads
    ''' it started.
    ''' </summary>
    Private Sub Frm_GenStatus_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ComCmd.ReadMonitorData = False
    End Sub

    Private Sub Frm_GenStatus_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Captions are set first, before the timer's first repaint.
        Call Linguister()

        ComCmd.ReadMonitorData = True

        ' Making each button image a child of its icon means its Location below is measured from
        ' the parent's corner, not the form's. Its Transparent BackColor then shows the parent's
        ' image instead of the form behind it.
        PictureBox11.Controls.Add(PictureBox23)
        PictureBox12.Controls.Add(PictureBox24)
        PictureBox6.Controls.Add(PictureBox25)
        PictureBox7.Controls.Add(PictureBox27)
        PictureBox8.Controls.Add(PictureBox26)
        PictureBox9.Controls.Add(PictureBox28)
        PictureBox1.Controls.Add(PictureBox2)
        PictureBox3.Controls.Add(PictureBox4)

        PictureBox23.Location = New Point(75, 3)
        PictureBox24.Location = New Point(75, 13)
        PictureBox25.Location = New Point(3, 2)
        PictureBox27.Location = New Point(5, 2)
        PictureBox26.Location = New Point(3, 2)
        PictureBox28.Location = New Point(4, 2)
        PictureBox2.Location = New Point(4, 2)
        PictureBox4.Location = New Point(4, 2)

        PictureBox37.Controls.Add(PictureBox33)
        PictureBox38.Controls.Add(PictureBox40)
        PictureBox36.Controls.Add(PictureBox29)
        PictureBox33.Location = New Point(3, 3)
        PictureBox29.Location = New Point(3, 3)
        PictureBox40.Location = New Point(3, 3)

        ' Calling the handler directly paints the icons at once instead of after the first timer
        ' interval; Timer1_Tick does not read sender or e, so Nothing is fine.
        Timer1.Enabled = True
        Timer1_Tick(Nothing, Nothing)
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' While the communication error flag is set, Panel2 is disabled and every status icon is
        ' forced to its grey or default image, so no stale state is shown.
        If ComData_Err Then
            Panel2.Enabled = False
            PictureBox10.Image = My.Resources.load_gray
            PictureBox11.Image = My.Resources.mains_CO_gray
            PictureBox12.Image = My.Resources.gem_CO_gray
            PictureBox18.Image = My.Resources.main_gray
            PictureBox19.Image = My.Resources.gen_gray
            PictureBox38.Image = My.Resources.Load_6110_Gray
            PictureBox37.Image = My.Resources.Close
            PictureBox36.Image = My.Resources.Open
            PictureBox34.Image = My.Resources.gen_gray
            PictureBox6.Image = My.Resources._auto
            PictureBox7.Image = My.Resources.start
            PictureBox8.Image = My.Resources.manual
            PictureBox9.Image = My.Resources._stop
            PictureBox20.Image = My.Resources.Led_Q_gray
            PictureBox21.Image = My.Resources.Led_Q_gray
            PictureBox22.Image = My.Resources.Led_Q_gray
        Else
            Panel2.Enabled = True
            ' Bits 4 and 5 of element 34 select the mains and generator switch images. The load
            ' icon is green when either bit is set and grey only when both are clear. For example,
            ' bit 4 set and bit 5 clear gives a green mains switch, a grey generator switch and a
            ' green load.
            If BitUshortN(RealTimeByteData(34), 4) Then
                PictureBox11.Image = My.Resources.mains_CO_green
                PictureBox10.Image = My.Resources.load_green
            Else
                PictureBox11.Image = My.Resources.mains_CO_gray
            End If

            If BitUshortN(RealTimeByteData(34), 5) Then
                PictureBox12.Image = My.Resources.gen_CO_green
                PictureBox10.Image = My.Resources.load_green
                PictureBox38.Image = My.Resources.Load_6110_Green
            Else
                PictureBox38.Image = My.Resources.Load_6110_Gray
                PictureBox12.Image = My.Resources.gem_CO_gray
            End If
            ' This check is needed because neither branch above sets the load icon to grey, and
            ' the image would otherwise keep its last green.
            If (Not BitUshortN(RealTimeByteData(34), 4)) And (Not BitUshortN(RealTimeByteData(34), 5)) Then
                PictureBox10.Image = My.Resources.load_gray
            End If

            ' Bit 0 of the same element drives the mains icon. Bit 2 drives both generator icons
            ' together, so they always match.
            If BitUshortN(RealTimeByteData(34), 0) Then
                PictureBox18.Image = My.Resources.mains_green
            Else
                PictureBox18.Image = My.Resources.main_gray
            End If
            If BitUshortN(RealTimeByteData(34), 2) Then
                PictureBox19.Image = My.Resources.gen_green
                PictureBox34.Image = My.Resources.gen_green
            Else
                PictureBox19.Image = My.Resources.gen_gray
                PictureBox34.Image = My.Resources.gen_gray
            End If

            ' Bits 9, 10 and 11 of element 0 each light one indicator red when set.
            If BitUshortN(RealTimeByteData(0), 9) Then
                PictureBox20.Image = My.Resources.Led_Q_red
            Else
                PictureBox20.Image = My.Resources.Led_Q_gray
            End If
            If BitUshortN(RealTimeByteData(0), 10) Then
                PictureBox21.Image = My.Resources.Led_Q_red
            Else
                PictureBox21.Image = My.Resources.Led_Q_gray
            End If
            If BitUshortN(RealTimeByteData(0), 11) Then
                PictureBox22.Image = My.Resources.Led_Q_red
            Else
                PictureBox22.Image = My.Resources.Led_Q_gray
            End If

        End If
    End Sub

    ''' <summary>
    ''' Each button click only writes a command code; the code is sent by whatever reads
    ''' ComCmd.RemoteControl. PictureBox23 and PictureBox33 both write 6, and PictureBox24 and
    ''' PictureBox29 both write 7, so those pairs issue the same command.
    ''' </summary>
    Private Sub PictureBox25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox25.Click
        ComCmd.RemoteControl = 4
    End Sub

    Private Sub PictureBox23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox23.Click
        ComCmd.RemoteControl = 6
    End Sub

    Private Sub PictureBox27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox27.Click
        ComCmd.RemoteControl = 1
    End Sub

    Private Sub PictureBox26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox26.Click
        ComCmd.RemoteControl = 5
    End Sub

    Private Sub PictureBox28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox28.Click
        ComCmd.RemoteControl = 2
    End Sub

    Private Sub PictureBox24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox24.Click
        ComCmd.RemoteControl = 7
    End Sub

    Private Sub PictureBox33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox33.Click
        ComCmd.RemoteControl = 6
    End Sub

    Private Sub PictureBox29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox29.Click
        ComCmd.RemoteControl = 7
    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        ' Lock and unlock both send code 31; RemoteContorlFlag, set before the code, is what tells
        ' them apart (1 for lock, 0 for unlock).
        RemoteContorlFlag = 1
        ComCmd.RemoteControl = 31
    End Sub

    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click
        RemoteContorlFlag = 0
        ComCmd.RemoteControl = 31
    End Sub
    ''' <summary>
    ''' Picks the tooltip text for the current Language. Any value other than Chinese or
    ''' TraditionalChinese falls through to the English string.
    ''' </summary>
    Private Sub SetTip(ByRef pic As PictureBox, ByVal str_C As String, ByVal str_TW As String, ByVal str_E As String)
        If Language = _Language.Chinese Then
            ToolTip1.SetToolTip(pic, str_C)
        ElseIf Language = _Language.TraditionalChinese Then
            ToolTip1.SetToolTip(pic, str_TW)
        Else
            ToolTip1.SetToolTip(pic, str_E)
        End If
    End Sub

    ''' <summary>
    ''' One handler serves all ten clickable buttons. It gives the hovered button a translucent tint
    ''' (alpha 50) and a hand cursor, then matches the sender's Name to choose its tooltip.
    ''' </summary>
    Private Sub PictureBox23_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox27.MouseEnter, PictureBox28.MouseEnter, PictureBox23.MouseEnter, PictureBox24.MouseEnter, PictureBox26.MouseEnter, PictureBox25.MouseEnter, PictureBox33.MouseEnter, PictureBox29.MouseEnter, PictureBox2.MouseEnter, PictureBox4.MouseEnter
        Dim pic As PictureBox
        pic = CType(sender, PictureBox)
        pic.BackColor = Color.FromArgb(50, 172, 0, 247)
        pic.Cursor = Cursors.Hand
        Select Case pic.Name
            Case PictureBox27.Name
                SetTip(pic, "开机", "開機", "Start")
            Case PictureBox28.Name
                SetTip(pic, "停机", "停機", "Stop")
            Case PictureBox25.Name
                SetTip(pic, "自动", "自動", "Auto")
            Case PictureBox26.Name
                SetTip(pic, "手动", "手動", "Manual")
            Case PictureBox23.Name
                SetTip(pic, "市电合/分闸", "市電合/分閘", "Mains Open/Close")
            Case PictureBox24.Name
                SetTip(pic, "发电合/分闸", "發電合/分閘", "Gen Open/Close")
            Case PictureBox33.Name
                SetTip(pic, "合闸", "合閘", "Close")
            Case PictureBox29.Name
                SetTip(pic, "分闸", "分閘", "Open")
            Case PictureBox2.Name
                SetTip(pic, "锁机", "鎖機", "Lock")
            Case PictureBox4.Name
                SetTip(pic, "解锁", "解鎖", "Unlock")
        End Select
    End Sub
    ''' <summary>
    ''' Clears the hover tint so the parent icon shows through unchanged.
    ''' </summary>
    Private Sub PictureBox23_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox27.MouseLeave, PictureBox28.MouseLeave, PictureBox23.MouseLeave, PictureBox24.MouseLeave, PictureBox26.MouseLeave, PictureBox25.MouseLeave, PictureBox33.MouseLeave, PictureBox29.MouseLeave, PictureBox4.MouseLeave, PictureBox2.MouseLeave
        Dim pic As PictureBox
        pic = CType(sender, PictureBox)
        pic.BackColor = Color.Transparent
    End Sub

    ''' <summary>
    ''' Puts the hover tint back after a mouse button is released, while the pointer is still over
    ''' the control.
    ''' </summary>
    Private Sub PictureBox23_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox27.MouseUp, PictureBox28.MouseUp, PictureBox23.MouseUp, PictureBox24.MouseUp, PictureBox26.MouseUp, PictureBox25.MouseUp, PictureBox33.MouseUp, PictureBox29.MouseUp, PictureBox2.MouseUp, PictureBox4.MouseUp
        Dim pic As PictureBox
        pic = CType(sender, PictureBox)
        pic.BackColor = Color.FromArgb(50, 172, 0, 247)
    End Sub

    ''' <summary>
    ''' Shows a closed-switch image when bit N of Bit is set and an open-switch image otherwise.
    ''' </summary>
    Private Sub SetInputPic(ByVal Bit As Byte, ByVal N As Byte, ByVal Pbox As PictureBox)
        If BitByteN(Bit, N) Then
            Pbox.Image = My.Resources.开关_合
        Else
            Pbox.Image = My.Resources.开关_断
        End If
    End Sub

    ''' <summary>
    ''' Shows a lit LED image when bit N of Bit is set and an unlit one otherwise.
    ''' </summary>
    Private Sub SetOutputPic(ByVal Bit As Byte, ByVal N As Byte, ByVal Pbox As PictureBox)
        If BitByteN(Bit, N) Then
            Pbox.Image = My.Resources.LED亮
        Else
            Pbox.Image = My.Resources.Green_Ulight
        End If
    End Sub

    ''' <summary>
    ''' Status icons get tooltips only; unlike the buttons, they get no tint and no cursor change.
    ''' </summary>
    Private Sub PictureBox18_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox18.MouseEnter, PictureBox10.MouseEnter, PictureBox19.MouseEnter
        Dim pic As PictureBox
        pic = CType(sender, PictureBox)
        Select Case pic.Name
            Case PictureBox18.Name
                SetTip(pic, "市电", "市電", "Mains")
            Case PictureBox19.Name
                SetTip(pic, "发电", "發電", "Gen")
            Case PictureBox10.Name
                SetTip(pic, "负载", "負載", "Load")
        End Select
    End Sub

    Private Sub PictureBox34_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox34.MouseEnter
        SetTip(PictureBox34, "发电", "發電", "Gen")
    End Sub

    Private Sub PictureBox40_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox40.MouseEnter
        SetTip(PictureBox40, "负载", "負載", "Load")
    End Sub

    ''' <summary>
    ''' Sets the two group captions for the current Language, with English for any other value.
    ''' </summary>
    Private Sub Linguister()
        If Language = _Language.Chinese Then
            GroupBox1.Text = "控制"
            GroupBox2.Text = "锁机"
        ElseIf Language = _Language.TraditionalChinese Then
            GroupBox1.Text = "控制"
            GroupBox2.Text = "鎖机"
        Else
            GroupBox1.Text = "Control"
            GroupBox2.Text = "Lock"
        End If
    End Sub
End Class
