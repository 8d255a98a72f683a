' Shows a device front panel as a picture with clickable, nearly invisible labels laid over it,
' sends a remote-control code when a label is clicked, and refreshes indicator images on a timer.
' Loading moves the labels and six indicator PictureBoxes inside PictureBox1, sets flags in
' Define.ComCmd and starts TmrDisplay. Closing clears the display flag and stops the timer. Each
' tick first checks the communication error flags and either greys out the panel or updates the
' indicators.
Imports NorleNix.Circuit

Public Class Frm_面板9580

    Private Sub Frm_面板_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Stopping the timer here keeps ticks from updating the closed form.
        Define.ComCmd.RLCDDisPlay = False
        Me.TmrDisplay.Enabled = False
    End Sub

    Private Sub Frm_面板_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim l As Label
        For Each l In New Label() {Label2, Label3, Label7, Label8, Label10, Label11}
            ' Alpha 1 keeps each label almost invisible, and making PictureBox1 its parent lets
            ' the panel picture show through it.
            l.BackColor = Color.FromArgb(1, 0, 0, 0)
            Me.PictureBox1.Controls.Add(l)
        Next
        Me.PictureBox1.Controls.Add(Me.PictureBox7)
        Me.PictureBox1.Controls.Add(Me.PictureBox8)
        Me.PictureBox1.Controls.Add(Me.PictureBox10)
        Me.PictureBox1.Controls.Add(Me.PictureBox4)
        Me.PictureBox1.Controls.Add(Me.PictureBox3)
        Me.PictureBox1.Controls.Add(Me.PictureBox6)
        Define.ComCmd.RLCDDisPlay = True
        TmrDisplay.Enabled = True
        Define.ComCmd.RModeConfig = True
    End Sub

    Private Sub Multicontrols_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label8.MouseEnter, Label7.MouseEnter, Label3.MouseEnter, Label2.MouseEnter, Label11.MouseEnter, Label10.MouseEnter
        Dim strName As String = ""
        Dim L As Label
        L = CType(sender, Label)
        L.Cursor = System.Windows.Forms.Cursors.Hand
        ' Hover darkens the label to alpha 20, leaving restores alpha 1, and a click sets alpha
        ' 40, so the three states are told apart by shade alone.
        L.BackColor = Color.FromArgb(20, 0, 0, 0)

    End Sub

    Private Sub Multicontrols_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label8.MouseLeave, Label7.MouseLeave, Label2.MouseLeave, Label10.MouseLeave, Label3.MouseLeave, Label11.MouseLeave
        Dim L As Label
        L = CType(sender, Label)
        L.BackColor = Color.FromArgb(1, 0, 0, 0)
        L.Cursor = System.Windows.Forms.Cursors.Hand
    End Sub

    Private Sub Multicontrols_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label8.Click, Label7.Click, Label3.Click, Label2.Click, Label11.Click, Label10.Click
        Dim L As Label
        L = CType(sender, Label)
        L.Cursor = System.Windows.Forms.Cursors.Hand
        L.BackColor = Color.FromArgb(40, 0, 0, 0)
        ' The code is chosen by the label's Name, not its text; for example, clicking Label11
        ' stores 13 and clicking Label7 stores 2.
        Select Case L.Name
            Case "Label1"
                Define.ComCmd.RemoteControl = 1
            Case "Label2"
                Define.ComCmd.RemoteControl = 7
            Case "Label3"
                Define.ComCmd.RemoteControl = 6
            Case "Label9"
                Define.ComCmd.RemoteControl = 8
            Case "Label13"
                Define.ComCmd.RemoteControl = 12
            Case "Label12"
                Define.ComCmd.RemoteControl = 9
            Case "Label5"
                Define.ComCmd.RemoteControl = 10
            Case "Label6"
                Define.ComCmd.RemoteControl = 11
            Case "Label14"
            Case "Label7"
                Define.ComCmd.RemoteControl = 2
            Case "Label8"
                Define.ComCmd.RemoteControl = 5
            Case "Label10"
                Define.ComCmd.RemoteControl = 4
            Case "Label11"
                Define.ComCmd.RemoteControl = 13
        End Select
    End Sub

    Private Sub TmrDisplay_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TmrDisplay.Tick
        ' On either error flag, all six indicators get the same image and Panel1 stops taking
        ' input. Exit Sub then skips the LedDisplayN refresh, so the indicators keep that image
        ' until a tick with no error.
        If NorleNix.Common.ComData_Err = True Or NorleNix.Common.Com_Err = True Then
            PictureBox3.Image = My.Resources.Resources.Green_Ulight
            PictureBox7.Image = My.Resources.Resources.Green_Ulight
            PictureBox6.Image = My.Resources.Resources.Green_Ulight
            PictureBox4.Image = My.Resources.Resources.Green_Ulight
            PictureBox8.Image = My.Resources.Resources.Green_Ulight
            PictureBox10.Image = My.Resources.Resources.Green_Ulight
            Me.Panel1.Enabled = False
            Exit Sub
        Else
            Me.Panel1.Enabled = True
            Call Common.Check_MonitoringControl()
        End If

        LedDisplayN(Me.PictureBox3, 0, 10)
        LedDisplayN(Me.PictureBox4, 0, 9)
        LedDisplayN(Me.PictureBox7, 43, 2)
        LedDisplayN(Me.PictureBox6, 43, 5)
        LedDisplayN(Me.PictureBox8, 43, 1)
        LedDisplayN(Me.PictureBox10, 43, 0)
    End Sub

    Private Sub Frm_面板_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        If Me.Width > Panel1.Width Then
            ' This centres the panel. A width of 1000 and a panel width of 800 give Left 100. For
            ' 1001, the result is 100.5, which converts to the Integer 100 by round-half-to-even.
            Panel1.Left = (Me.Width - Panel1.Width) / 2
        Else
            Panel1.Left = 10
        End If
    End Sub

End Class
