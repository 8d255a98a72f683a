' Edits entries 267 to 276 of the shared IndataConfig array: one block switched by CheckBox2
' (cycle, day, hour, minute and a minutes value on TrackBar2) and one switched by CheckBox3 (an
' hours value on TrackBar3 and an action choice). Load hides one group box based on the main
' form's title, fills the lists in the language chosen by InitValue(1) and the model in
' InitValue(0), then calls ReadValue to copy the array into the controls. WriteValue copies the
' controls back when the form closes, or when it is disabled while ReadWriteFlag is false;
' enabling it while the flag is true rebuilds and rereads everything. Track bars and numeric boxes
' mirror each other in pairs, with a label beside each showing the value and its unit.
Option Strict Off
Option Explicit On
Public Class Frm_Stop
   

    ''' <summary>
    ''' Rebuilds the day picker to match the cycle. It first makes Label12 and ComboBox8 visible, so
    ''' leaving the third cycle brings back the picker that case hid.
    ''' </summary>
    Private Sub ComboBox7_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox7.SelectedIndexChanged
        Me.Label12.Visible = True
        Me.ComboBox8.Visible = True

        If InitValue(1) = 0 Then    '简体中文
            ' Each language has its own resting height for Panel6, here 52, then 65 for
            ' traditional and 51 for English.
            Me.Panel6.Location = New Point(2, 52)

            ' Index 0 is a day of the month (1 to 31), index 1 a day of the week taken from
            ' ParaSet, and index 2 has no day.
            Select Case ComboBox7.SelectedIndex
                Case 0
                    Me.Label12.Text = "不开机时刻(日)"
                    ComboBox8.Items.Clear()
                    For i As Integer = 1 To 31
                        ComboBox8.Items.Add(CStr(i) + "号")
                    Next
                    ComboBox8.SelectedIndex = 0
                Case 1
                    Me.Label12.Text = "不开机时刻(日)"
                    ComboBox8.Items.Clear()
                    ComboBox8.Items.AddRange(ParaSet.Week_C)
                    ComboBox8.SelectedIndex = 0
                Case 2
                    ' With no day to choose, the picker is hidden and Panel6 moves up to Label12's
                    ' top to close the gap.
                    Me.Label12.Visible = False
                    Me.ComboBox8.Visible = False
                    Me.Panel6.Top = Me.Label12.Top
            End Select

        ElseIf InitValue(1) = 2 Then   '繁体中文
            Me.Panel6.Location = New Point(2, 65)


            Select Case ComboBox7.SelectedIndex
                Case 0         '日
                    Me.Label12.Text = "不開機時刻(日)"
                    ComboBox8.Items.Clear()
                    For i As Integer = 1 To 31
                        ComboBox8.Items.Add(CStr(i) + "號")
                    Next
                    ComboBox8.SelectedIndex = 0
                Case 1  '一周时间
                    Me.Label12.Text = "不開機時刻(日)"
                    ComboBox8.Items.Clear()
                    ComboBox8.Items.AddRange(ParaSet.Week_TW)
                    ComboBox8.SelectedIndex = 0
                Case 2   '无
                    Me.Label12.Visible = False
                    Me.ComboBox8.Visible = False
                    Me.Panel6.Top = Me.Label12.Top
            End Select

        ElseIf InitValue(1) = 1 Then    'English
            Me.Panel6.Location = New Point(2, 51)

            Select Case ComboBox7.SelectedIndex
                Case 0
                    Me.Label12.Text = "Time(Day)"
                    ComboBox8.Items.Clear()
                    For i As Integer = 1 To 31
                        ' English items are plain integers, so the box shows 1 to 31 with no
                        ' suffix.
                        ComboBox8.Items.Add(i)
                    Next
                    ComboBox8.SelectedIndex = 0
                Case 1
                    Me.Label12.Text = "Time(Day)"
                    ComboBox8.Items.Clear()
                    ComboBox8.Items.AddRange(ParaSet.Week_E)
                    ComboBox8.SelectedIndex = 0
                Case 2
                    Me.Label12.Visible = False
                    Me.ComboBox8.Visible = False
                    Me.Panel6.Top = Me.Label12.Top
            End Select

        End If

    End Sub

    Private Sub ComboBox8_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox8.SelectedIndexChanged

    End Sub

    Private Sub ComboBox10_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox10.SelectedIndexChanged

    End Sub

    Private Sub ComboBox11_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox11.SelectedIndexChanged

    End Sub

    Private Sub ComboBox12_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox12.SelectedIndexChanged

    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        Panel5.Enabled = CheckBox3.Checked
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Panel3.Enabled = CheckBox2.Checked
    End Sub

    ''' <summary>
    ''' Serves both NumericUpDown2 and NumericUpDown3 and tells them apart by the sender's Name.
    ''' </summary>
    Private Sub NumericUpDown2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDown2.ValueChanged, NumericUpDown3.ValueChanged
        Dim obj As NumericUpDown = DirectCast(sender, NumericUpDown)
        Select Case obj.Name
            Case "NumericUpDown2"
                TrackBar2.Value = Convert.ToInt32(NumericUpDown2.Value)
            Case "NumericUpDown3"
                TrackBar3.Value = Convert.ToInt32(NumericUpDown3.Value)
        End Select

    End Sub

    Private Sub NumericUpDown3_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDown3.ValueChanged

    End Sub

    ''' <summary>
    ''' Loads the controls from IndataConfig. ReadField wraps each risky assignment so one bad
    ''' stored value only flags ReadFailed and the remaining fields are still read.
    ''' </summary>
    Private Sub ReadValue()

        ReadFailed = False
        Try

            ' Option Strict Off lets the stored integer convert to Boolean, with any nonzero value
            ' meaning checked. This line is outside ReadField, so a failure here jumps to the
            ' Catch and skips every later field.
            CheckBox2.Checked = IndataConfig(270)
            ' Setting the cycle raises ComboBox7_SelectedIndexChanged, which refills ComboBox8
            ' before the day index below is applied. If the stored cycle is out of range, the
            ' index stays -1, no case matches and the day is left alone.
            ReadField(Sub() ComboBox7.SelectedIndex = IndataConfig(271))
            Select Case ComboBox7.SelectedIndex
                Case 0
                    ' Entry 272 holds the day number itself, so a stored 5 selects index 4, which
                    ' is "5号" or 5.
                    ReadField(Sub() ComboBox8.SelectedIndex = IndataConfig(272) - 1)
                Case 1
                    ReadField(Sub() ComboBox8.SelectedIndex = IndataConfig(273))
                Case 2
                    Me.Label12.Visible = False
                    Me.ComboBox8.Visible = False

            End Select

            ' The hour list starts at 0 and the minute list at 0, so the stored value doubles as
            ' the list index. For example, 7 selects the eighth item, hour 7.
            ReadField(Sub() ComboBox10.SelectedIndex = IndataConfig(274))
            ReadField(Sub() ComboBox11.SelectedIndex = IndataConfig(275))
            ReadField(Sub() TrackBar2.Value = IndataConfig(276))

            CheckBox3.Checked = IndataConfig(267)
            ' TrackBar3 takes 0 to 5000 and TrackBar2 takes 0 to 30000. A stored value outside
            ' that range throws, and the next field is still read.
            ReadField(Sub() TrackBar3.Value = IndataConfig(268))
            ReadField(Sub() ComboBox12.SelectedIndex = IndataConfig(269))
            ' Reported once all fields are read: a box shown midway lets the page store its unread
            ' controls.
            If ReadFailed Then MsgBox(Me.Text & "   " + Info(ParaSet.info_Text.读取配置数据错误))
        Catch ex As Exception
            MsgBox(Me.Text & "   " + Info(ParaSet.info_Text.读取配置数据错误))

        End Try

    End Sub

    ''' <summary>
    ''' Cleared at the start of ReadValue and set by ReadField whenever a wrapped assignment throws.
    ''' </summary>
    Private ReadFailed As Boolean

    ''' <summary>
    ''' Runs one assignment and turns any exception into the ReadFailed flag instead of letting it
    ''' end ReadValue.
    ''' </summary>
    Private Sub ReadField(ByVal setter As System.Action)
        Try
            setter()
        Catch ex As Exception
            ReadFailed = True
        End Try
    End Sub

    ''' <summary>
    ''' Copies the controls back into IndataConfig, reversing the mappings used by ReadValue.
    ''' </summary>
    Private Sub WriteValue()
        IndataConfig(270) = IIf(CheckBox2.Checked, 1, 0)
        ' A list left without a selection by an out-of-range stored value keeps that value.
        If ComboBox7.SelectedIndex >= 0 Then IndataConfig(271) = ComboBox7.SelectedIndex
        ' Only the entry that belongs to the current cycle is written. The other day entry keeps
        ' its last value, and the third cycle writes neither.
        Select Case ComboBox7.SelectedIndex
            Case 0
                ' Index 4 becomes day 5, the inverse of the minus one in ReadValue.
                IndataConfig(272) = ComboBox8.SelectedIndex + 1
            Case 1
                IndataConfig(273) = ComboBox8.SelectedIndex
        End Select

        ' Val reads the leading digits of the item text, so "7时", "7時" and the English 7 all store
        ' 7, which equals the item's index.
        If ComboBox10.SelectedIndex >= 0 Then IndataConfig(274) = Val(ComboBox10.Text)
        If ComboBox11.SelectedIndex >= 0 Then IndataConfig(275) = Val(ComboBox11.Text)
        IndataConfig(276) = TrackBar2.Value

        IndataConfig(267) = IIf(CheckBox3.Checked, 1, 0)
        IndataConfig(268) = TrackBar3.Value
        If ComboBox12.SelectedIndex >= 0 Then IndataConfig(269) = ComboBox12.SelectedIndex
    End Sub

    ''' <summary>
    ''' Fires on both Scroll and ValueChanged. Setting NumericUpDown3 sets TrackBar3 back to the
    ''' same number, and since neither control raises ValueChanged for an unchanged value, the loop
    ''' stops after one round.
    ''' </summary>
    Private Sub TrackBar3_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar3.ValueChanged, TrackBar3.Scroll
        NumericUpDown3.Value = TrackBar3.Value
        Label18.Text = (TrackBar3.Value & "h")
    End Sub

    Private Sub TrackBar2_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar2.ValueChanged, TrackBar2.Scroll
        NumericUpDown2.Value = TrackBar2.Value
        Label17.Text = (TrackBar2.Value & "min")
    End Sub

    Private Sub Frm_Stop_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragOver

    End Sub

    ''' <summary>
    ''' ReadWriteFlag picks the direction when the form is enabled or disabled: true reruns Load
    ''' (rebuilding the lists and rereading), false saves the controls.
    ''' </summary>
    Private Sub Frm_Stop_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If ReadWriteFlag Then
            Call Frm_Stop_Load(sender, e)
        Else
            Call WriteValue()
        End If
    End Sub
    Private Sub Frm_Stop_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call WriteValue()    '保存数据
    End Sub

    ''' <summary>
    ''' Builds the lists, then reads the stored values. Lists must be filled before ReadValue,
    ''' because ReadValue selects items by index.
    ''' </summary>
    Private Sub Frm_Stop_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Matches the main form's title in any of its three languages. A scheduling title hides
        ' GroupBox3, a maintenance title hides GroupBox2, and any other title leaves both visible.
        Select Case FrmMain.Label1.Text
            Case "定时不开机设置", "定時不開機設置", "Scheduled Not Run"
                GroupBox3.Visible = False    '定时不开机设置

            Case "维护设置", "維護設置", "Maintenance"
                GroupBox2.Visible = False    '维护设置
        End Select

        ComboBox7.Items.Clear()
        ComboBox8.Items.Clear()

        ComboBox10.Items.Clear()
        ComboBox11.Items.Clear()

        ComboBox12.Items.Clear()
        ' Model HGM9560 takes its three action texts from the Action_9560 arrays, and every other
        ' model takes them from the Action arrays. The cycle list is the same for both.
        If InitValue(0) = "HGM9560" Then
            If InitValue(1) = 0 Then    '简体中文
                ComboBox7.Items.AddRange(ParaSet.Cycle_C)
                ComboBox12.Items.Add(ParaSet.Action_9560_C(0))  '停机后退出远程控制模式
                ComboBox12.Items.Add(ParaSet.Action_9560_C(1))  '停机后延时退出远程控制模式
                ComboBox12.Items.Add(ParaSet.Action_9560_C(2))  '停机后保持远程控制模式
            ElseIf InitValue(1) = 2 Then    '繁体中文
                ComboBox7.Items.AddRange(ParaSet.Cycle_TW)
                ComboBox12.Items.Add(ParaSet.Action_9560_TW(0))  '停机后退出远程控制模式
                ComboBox12.Items.Add(ParaSet.Action_9560_TW(1))  '停机后延时退出远程控制模式
                ComboBox12.Items.Add(ParaSet.Action_9560_TW(2))  '停机后保持远程控制模式
            ElseIf InitValue(1) = 1 Then    'English
                ComboBox7.Items.AddRange(ParaSet.Cycle_E)
                ComboBox12.Items.Add(ParaSet.Action_9560_E(0))  '停机后退出远程控制模式
                ComboBox12.Items.Add(ParaSet.Action_9560_E(1))  '停机后延时退出远程控制模式
                ComboBox12.Items.Add(ParaSet.Action_9560_E(2))  '停机后保持远程控制模式

            End If
        Else
            If InitValue(1) = 0 Then    '简体中文
                ComboBox7.Items.AddRange(ParaSet.Cycle_C)
                ComboBox12.Items.Add(ParaSet.Action_C(0))  '停机后退出远程控制模式
                ComboBox12.Items.Add(ParaSet.Action_C(1))  '停机后延时退出远程控制模式
                ComboBox12.Items.Add(ParaSet.Action_C(2))  '停机后保持远程控制模式
            ElseIf InitValue(1) = 2 Then    '繁体中文
                ComboBox7.Items.AddRange(ParaSet.Cycle_TW)
                ComboBox12.Items.Add(ParaSet.Action_TW(0))  '停机后退出远程控制模式
                ComboBox12.Items.Add(ParaSet.Action_TW(1))  '停机后延时退出远程控制模式
                ComboBox12.Items.Add(ParaSet.Action_TW(2))  '停机后保持远程控制模式
            ElseIf InitValue(1) = 1 Then    'English
                ComboBox7.Items.AddRange(ParaSet.Cycle_E)
                ComboBox12.Items.Add(ParaSet.Action_E(0))  '停机后退出远程控制模式
                ComboBox12.Items.Add(ParaSet.Action_E(1))  '停机后延时退出远程控制模式
                ComboBox12.Items.Add(ParaSet.Action_E(2))  '停机后保持远程控制模式
            End If
        End If

        ' Fills the day (1 to 31), hour (0 to 23) and minute (0 to 59) lists. Each list is filled
        ' by adding items one by one in order, so an item's index maps directly to its value as
        ' ReadValue and WriteValue expect.
        If InitValue(1) = 0 Then    '简体中文
            For i As Integer = 1 To 31
                ComboBox8.BeginUpdate()
                ComboBox8.Items.Add(CStr(i) + "号")
                ComboBox8.EndUpdate()
            Next
            For i As Integer = 0 To 23
                ComboBox10.BeginUpdate()
                ComboBox10.Items.Add(CStr(i) + "时")
                ComboBox10.EndUpdate()
            Next
            For i As Integer = 0 To 59
                ComboBox11.BeginUpdate()
                ComboBox11.Items.Add(CStr(i) + "分")
                ComboBox11.EndUpdate()
            Next

        ElseIf InitValue(1) = 2 Then    '繁体中文
            For i As Integer = 1 To 31
                ComboBox8.BeginUpdate()
                ComboBox8.Items.Add(CStr(i) + "號")
                ComboBox8.EndUpdate()
            Next

            For i As Integer = 0 To 23
                ComboBox10.BeginUpdate()
                ComboBox10.Items.Add(CStr(i) + "時")
                ComboBox10.EndUpdate()
            Next

            For i As Integer = 0 To 59
                ComboBox11.BeginUpdate()
                ComboBox11.Items.Add(CStr(i) + "分")
                ComboBox11.EndUpdate()
            Next
        ElseIf InitValue(1) = 1 Then    'English
            For i As Integer = 1 To 31
                ComboBox8.BeginUpdate()
                ComboBox8.Items.Add(i)
                ComboBox8.EndUpdate()
            Next

            For i As Integer = 0 To 23
                ComboBox10.BeginUpdate()
                ComboBox10.Items.Add(i)
                ComboBox10.EndUpdate()
            Next

            For i As Integer = 0 To 59
                ComboBox11.BeginUpdate()
                ComboBox11.Items.Add(i)
                ComboBox11.EndUpdate()
            Next

        End If


        Call ReadValue()
        ' Set directly, because CheckedChanged fires only when ReadValue actually changes the box.
        Panel3.Enabled = CheckBox2.Checked
        Panel5.Enabled = CheckBox3.Checked

        ' Likewise, a track bar whose stored value equals its current one raises no ValueChanged,
        ' so these labels are filled here.
        Label17.Text = (TrackBar2.Value & "min")
        Label18.Text = (TrackBar3.Value & "h")
        Label2.Text = TrackBar1.Value & "h"
        Label6.Text = TrackBar4.Value & "h"

    End Sub

    ''' <summary>
    ''' TrackBar1 and NumericUpDown1 mirror each other the same way as the other pairs, and the
    ''' label shows hours.
    ''' </summary>
    Private Sub TrackBar1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar1.ValueChanged
        NumericUpDown1.Value = TrackBar1.Value
        Label2.Text = TrackBar1.Value & "h"
    End Sub

    Private Sub TrackBar4_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar4.ValueChanged
        NumericUpDown4.Value = TrackBar4.Value
        Label6.Text = TrackBar4.Value & "h"
    End Sub

    Private Sub NumericUpDown1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged
        TrackBar1.Value = Convert.ToInt32(NumericUpDown1.Value)
    End Sub

    Private Sub NumericUpDown4_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDown4.ValueChanged
        TrackBar4.Value = Convert.ToInt32(NumericUpDown4.Value)
    End Sub

    ''' <summary>
    ''' The prompt shown when the box is empty is cleared on the first click if it matches the
    ''' Chinese or English text in entry 55, and the text turns black for typing.
    ''' </summary>
    Private Sub TextBox1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox1.MouseClick
        If TextBox1.Text = ParaSet.info_Text_C(55) Or TextBox1.Text = ParaSet.info_Text_E(55) Then
            TextBox1.Text = ""
            TextBox1.ForeColor = Color.Black
        End If
    End Sub

    ''' <summary>
    ''' An empty or blank box gets the grey prompt back when it loses focus.
    ''' </summary>
    Private Sub TextBox1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.LostFocus
        If Len(Trim(TextBox1.Text)) = 0 Then
            TextBox1.Text = Info(ParaSet.info_Text.输入维护报警显示字符串)
            TextBox1.ForeColor = Color.FromArgb(124, 124, 124)
        End If

    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' Setting the prompt also raises TextChanged, so the prompt is recognised here and left
        ' grey and unchecked.
        If TextBox1.Text = ParaSet.info_Text_C(55) Or TextBox1.Text = ParaSet.info_Text_E(55) Then Exit Sub

        TextBox1.ForeColor = Color.Black
        ' Real input turns black and is passed to ChkTxtMaxByte with a limit of 20.
        Call ChkTxtMaxByte(TextBox1, 20)

    End Sub
End Class
