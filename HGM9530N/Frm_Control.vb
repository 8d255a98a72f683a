' Shows a mains/generator control panel. On load it sets ComCmd.ReadMonitorData, nests small
' button pictures inside larger background pictures and starts Timer1. Each tick redraws breaker
' and indicator images from RealTimeByteData, or greys everything out while ComData_Err is set.
' Clicking a button picture stores a numeric code in ComCmd.RemoteControl. Shared mouse handlers
' tint the hovered button and show a tooltip in the current Language, and closing the form clears
' ReadMonitorData again.
Imports NorleNix

Public Class Frm_Control

    ''' <summary>
    ''' Drops the monitor-data flag raised in Load, so the two handlers bracket the form's lifetime.
    ''' </summary>
    Private Sub Frm_GenStatus_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ComCmd.ReadMonitorData = False
    End Sub

    Private Sub Frm_GenStatus_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Set before the timer starts so the flag is already on when the first tick reads
        ' RealTimeByteData.
        ComCmd.ReadMonitorData = True

        ' Each button picture becomes a child of its background picture, so a transparent
        ' BackColor shows the parent's image rather than the form. The Add calls must come before
        ' the Location assignments below, because a child's Location is measured from its new
        ' parent's top-left corner.
        PictureBox11.Controls.Add(PictureBox23)
        PictureBox12.Controls.Add(PictureBox24)
        PictureBox6.Controls.Add(PictureBox25)
        PictureBox7.Controls.Add(PictureBox27)
        PictureBox8.Controls.Add(PictureBox26)
        PictureBox9.Controls.Add(PictureBox28)
        PictureBox5.Controls.Add(PictureBox13)


        ' These are offsets inside the parent. For example, PictureBox24 sits 75 px right and 13
        ' px down from PictureBox12's corner, while PictureBox23 sits at y 3 inside PictureBox11.
        PictureBox23.Location = New Point(75, 3)
        PictureBox24.Location = New Point(75, 13)
        PictureBox25.Location = New Point(2, 2)
        PictureBox27.Location = New Point(2, 2)
        PictureBox26.Location = New Point(2, 2)
        PictureBox28.Location = New Point(2, 2)
        PictureBox13.Location = New Point(2, 2)

        ' The breaker pictures get the same nesting, with each child inset 3 px from its parent's
        ' corner.
        PictureBox37.Controls.Add(PictureBox33)
        PictureBox38.Controls.Add(PictureBox40)
        PictureBox36.Controls.Add(PictureBox29)

        PictureBox33.Location = New Point(3, 3)
        PictureBox29.Location = New Point(3, 3)
        PictureBox40.Location = New Point(3, 3)

        ' Calling the tick handler directly paints the current state at once instead of after the
        ' first Interval. Passing Nothing works because the handler never reads sender or e.
        Timer1.Enabled = True
        Timer1_Tick(Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' Runs on every tick, driven by the shared ComData_Err flag and RealTimeByteData array. On a
    ''' communication error, Panel2 and the controls inside it are disabled and every picture gets a
    ''' grey or neutral image. Otherwise only PictureBox38, PictureBox34 and the four LEDs are
    ''' recomputed, and the remaining pictures keep the image they were last given.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If ComData_Err = True Then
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

            ' The mode button backgrounds get their normal images even in the error state; only
            ' Panel2's Enabled flag blocks input.
            PictureBox6.Image = My.Resources._auto
            PictureBox7.Image = My.Resources.start
            PictureBox8.Image = My.Resources.manual
            PictureBox9.Image = My.Resources._stop

            PictureBox20.Image = My.Resources.Led_Q_gray
            PictureBox21.Image = My.Resources.Led_Q_gray
            PictureBox22.Image = My.Resources.Led_Q_gray
            PictureBox4.Image = My.Resources.Led_Q_gray
            PictureBox1.Image = My.Resources.Led_Q_gray

        Else
            Panel2.Enabled = True

            ' Each image follows one bit. Word 114 bit 3 sets the load picture green, bit 2 the
            ' generator picture, and bit 5 the mute LED. Word 0 bits 9, 10 and 11 drive the three
            ' mode LEDs, and a false bit always restores the grey image.
            If BitUshortN(RealTimeByteData(114), 3) = True Then '市电负载输出断路器辅助触点
                PictureBox38.Image = My.Resources.Load_6110_Green
            Else
                PictureBox38.Image = My.Resources.Load_6110_Gray
            End If
            If BitUshortN(RealTimeByteData(114), 2) = True Then  '发电负载输出断路器辅助触点
                PictureBox34.Image = My.Resources.gen_green
            Else
                PictureBox34.Image = My.Resources.gen_gray
            End If

            If BitUshortN(RealTimeByteData(0), 9) = True Then  '自动指示
                PictureBox20.Image = My.Resources.Led_Q_red
            Else
                PictureBox20.Image = My.Resources.Led_Q_gray
            End If
            If BitUshortN(RealTimeByteData(0), 10) = True Then   '手动指示
                PictureBox21.Image = My.Resources.Led_Q_red
            Else
                PictureBox21.Image = My.Resources.Led_Q_gray
            End If
            If BitUshortN(RealTimeByteData(0), 11) = True Then  '停止指示
                PictureBox22.Image = My.Resources.Led_Q_red
            Else
                PictureBox22.Image = My.Resources.Led_Q_gray
            End If
            If BitUshortN(RealTimeByteData(114), 5) = True Then  '报警Mute状态指示
                PictureBox4.Image = My.Resources.Led_Q_red
            Else
                PictureBox4.Image = My.Resources.Led_Q_gray
            End If

        End If

    End Sub


    ''' <summary>
    ''' A click only assigns a command code and nothing is transmitted from this form. PictureBox33
    ''' and PictureBox23 both write 6, and PictureBox29 and PictureBox24 both write 7, so the
    ''' Close/Open buttons issue the same codes as the Mains and Gen Open/Close buttons.
    ''' </summary>
    Private Sub PictureBox13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox13.Click  '消警
        ComCmd.RemoteControl = 13

    End Sub

    Private Sub PictureBox25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox25.Click   '自动
        ComCmd.RemoteControl = 4

    End Sub


    Private Sub PictureBox23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox23.Click
        ComCmd.RemoteControl = 6

    End Sub

    Private Sub PictureBox27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox27.Click
        ComCmd.RemoteControl = 1

    End Sub



    Private Sub PictureBox26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox26.Click  '手动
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

    ''' <summary>
    ''' Picks one of three texts by the global Language. Any value other than zh_CN or zh_TW falls
    ''' back to the English string.
    ''' </summary>
    Private Sub SetTip(ByRef pic As PictureBox, ByVal str_C As String, ByVal str_TW As String, ByVal str_E As String)
        If Language = _Language.zh_CN Then
            ToolTip1.SetToolTip(pic, str_C)
        ElseIf Language = _Language.zh_TW Then
            ToolTip1.SetToolTip(pic, str_TW)
        Else
            ToolTip1.SetToolTip(pic, str_E)
        End If

    End Sub

    ''' <summary>
    ''' One handler serves all nine clickable pictures, so a new button must be added both to this
    ''' Handles list and to the Select below.
    ''' </summary>
    Private Sub PictureBox23_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
                                                       PictureBox27.MouseEnter, _
                                                       PictureBox28.MouseEnter, _
                                                       PictureBox25.MouseEnter, _
                                                       PictureBox26.MouseEnter, _
                                                       PictureBox23.MouseEnter, _
                                                       PictureBox24.MouseEnter, PictureBox33.MouseEnter, _
                                                       PictureBox29.MouseEnter, _
                                                       PictureBox13.MouseEnter
        Dim obj As PictureBox = CType(sender, PictureBox)

        ' An alpha of 50 out of 255 keeps the purple tint mostly see-through, so the button image
        ' stays readable under it.
        obj.BackColor = Color.FromArgb(50, 172, 0, 247)
        obj.Cursor = Cursors.Hand

        ' The tooltip is reassigned on every hover, so a Language change shows up the next time
        ' the pointer enters. A sender not matched here keeps its tint but gets no new tooltip.
        Select Case obj.Name
            Case PictureBox27.Name
                SetTip(obj, "开机", "開機", "Start")
            Case PictureBox28.Name
                SetTip(obj, "停机", "停機", "Stop")
            Case PictureBox25.Name
                SetTip(obj, "自动", "自動", "Auto")
            Case PictureBox26.Name
                SetTip(obj, "手动", "手動", "Manual")
            Case PictureBox23.Name
                SetTip(obj, "市电合/分闸", "市電合/分閘", "Mains Open/Close")
            Case PictureBox24.Name
                SetTip(obj, "发电合/分闸", "發電合/分閘", "Gen Open/Close")
            Case PictureBox33.Name
                SetTip(obj, "合闸", "合閘", "Close")
            Case PictureBox29.Name
                SetTip(obj, "分闸", "分閘", "Open")
            Case PictureBox13.Name
                SetTip(obj, "消音", "消音", "Muffle")


        End Select
    End Sub

    Private Sub PictureBox23_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
                                                     PictureBox27.MouseLeave, _
                                                     PictureBox28.MouseLeave, _
                                                     PictureBox25.MouseLeave, _
                                                     PictureBox26.MouseLeave, _
                                                     PictureBox23.MouseLeave, _
                                                     PictureBox24.MouseLeave, PictureBox33.MouseLeave, _
                                                     PictureBox29.MouseLeave, _
                                                     PictureBox13.MouseLeave

        ' Only the tint is cleared; Cursor stays Hand, which shows only while the pointer is over
        ' this control.
        Dim obj As PictureBox = CType(sender, PictureBox)
        obj.BackColor = Color.Transparent
    End Sub

    Private Sub PictureBox23_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _
                                                           PictureBox27.MouseUp, _
                                                           PictureBox28.MouseUp, _
                                                           PictureBox25.MouseUp, _
                                                           PictureBox26.MouseUp, _
                                                           PictureBox23.MouseUp, _
                                                           PictureBox24.MouseUp, PictureBox33.MouseUp, _
                                                           PictureBox29.MouseUp, _
                                                           PictureBox13.MouseUp

        ' Reapplies the hover tint when the mouse button is released, while the pointer is still
        ' over the picture.
        Dim obj As PictureBox = CType(sender, PictureBox)
        obj.BackColor = Color.FromArgb(50, 172, 0, 247)
    End Sub


    ''' <summary>
    ''' Shows the closed or open switch image, depending on whether BitByteN reports bit N of Bit as
    ''' set.
    ''' </summary>
    Private Sub SetInputPic(ByVal Bit As Byte, ByVal N As Byte, ByVal Pbox As PictureBox)
        If BitByteN(Bit, N) = True Then
            Pbox.Image = My.Resources.开关_合
        Else
            Pbox.Image = My.Resources.开关_断

        End If

    End Sub

    ''' <summary>
    ''' Works like SetInputPic but chooses between the lit LED image and the unlit green one.
    ''' </summary>
    Private Sub SetOutputPic(ByVal Bit As Byte, ByVal N As Byte, ByVal Pbox As PictureBox)
        If BitByteN(Bit, N) = True Then
            Pbox.Image = My.Resources.LED亮
        Else
            Pbox.Image = My.Resources.Green_Ulight
        End If
    End Sub

    ''' <summary>
    ''' These status pictures get a tooltip only, with no tint or hand cursor, and have no click
    ''' handler here.
    ''' </summary>
    Private Sub PictureBox18_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
                                                         PictureBox18.MouseEnter, _
                                                         PictureBox19.MouseEnter, _
                                                         PictureBox10.MouseEnter
        Dim obj As PictureBox = CType(sender, PictureBox)

        Select Case obj.Name
            Case PictureBox18.Name
                SetTip(obj, "市电", "市電", "Mains")
            Case PictureBox19.Name
                SetTip(obj, "发电", "發電", "Gen")
            Case PictureBox10.Name
                SetTip(obj, "负载", "負載", "Load")
        End Select
    End Sub

    ''' <summary>
    ''' Gives the generator breaker picture the same tooltip as PictureBox19.
    ''' </summary>
    Private Sub PictureBox34_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
                                                         PictureBox34.MouseEnter
        SetTip(PictureBox34, "发电", "發電", "Gen")
    End Sub
    ''' <summary>
    ''' PictureBox40 sits inside PictureBox38 and shares the load tooltip of PictureBox10, but it
    ''' has no click handler.
    ''' </summary>
    Private Sub PictureBox40_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
                                                         PictureBox40.MouseEnter
        SetTip(PictureBox40, "负载", "負載", "Load")
    End Sub


End Class
