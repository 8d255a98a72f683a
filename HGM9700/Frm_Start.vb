' Keeps the scheduled-start settings in BigConfig_Start.ConfigList in step with this form's
' controls, in both directions. Load fills the list controls and captions for the current
' language, then ReadValue copies ConfigList entries into the controls. WriteValue copies the
' controls back when the form closes, and enabling the form runs one or the other depending on
' ReadValueFlag. The cycle selector ComboBox002 drives the layout and rebuilds ComboBox003, so its
' index must be set before ComboBox003's. ConfigList is the shared state: entries 0–7 hold the
' main schedule, and entries 18–81 hold sixteen custom-weekly rows of four entries each.
Imports NorleNix

Public Class Frm_Start

    ''' <summary>
    ''' Reacts only when the form becomes enabled; disabling it does nothing. ReadValueFlag is a
    ''' global set elsewhere: when it is true the controls are refreshed from ConfigList, otherwise
    ''' whatever the controls show is pushed into ConfigList.
    ''' </summary>
    Private Sub Frm_Start_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then '进入时读取
            If ReadValueFlag Then '使用readVluae比如newStart.visible = True更好，但marend.Visible始终为true导致下面语句始终为Ture，浪费系统资源。所以类一旦调用，除非主动关掉。也不需要再判断了
                ReadValue() '读取配置数据
            Else
                WriteValue() '将数据写入文件
            End If
        End If
    End Sub

    ''' <summary>
    ''' Pushes the final control values into ConfigList so edits survive closing the form; a failure
    ''' is reported by WriteValue's own message box and does not stop the close.
    ''' </summary>
    Private Sub Frm_Start_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Sub Frm_Start_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' The lists must be filled before ReadValue runs, because assigning a SelectedIndex beyond
        ' the item count throws. Each call passes three parallel arrays, and the sixteen
        ' custom-weekly weekday selectors all share the week arrays. ComboBox003 is not filled
        ' here; the cycle handler fills it when ReadValue sets ComboBox002.
        AddComboItem(ComboBox001, DaiZai_C, DaiZai_TW, DaiZai_E)
        AddComboItem(ComboBox002, Cycle_C, Cycle_TW, Cycle_E)
        AddComboItem(ComboBox1, Week_C, Week_TW, Week_E)
        AddComboItem(ComboBox2, Week_C, Week_TW, Week_E)
        AddComboItem(ComboBox3, Week_C, Week_TW, Week_E)
        AddComboItem(ComboBox4, Week_C, Week_TW, Week_E)
        AddComboItem(ComboBox5, Week_C, Week_TW, Week_E)
        AddComboItem(ComboBox6, Week_C, Week_TW, Week_E)
        AddComboItem(ComboBox7, Week_C, Week_TW, Week_E)
        AddComboItem(ComboBox8, Week_C, Week_TW, Week_E)
        AddComboItem(ComboBox9, Week_C, Week_TW, Week_E)
        AddComboItem(ComboBox10, Week_C, Week_TW, Week_E)
        AddComboItem(ComboBox11, Week_C, Week_TW, Week_E)
        AddComboItem(ComboBox12, Week_C, Week_TW, Week_E)
        AddComboItem(ComboBox13, Week_C, Week_TW, Week_E)
        AddComboItem(ComboBox14, Week_C, Week_TW, Week_E)
        AddComboItem(ComboBox15, Week_C, Week_TW, Week_E)
        AddComboItem(ComboBox16, Week_C, Week_TW, Week_E)


        Linguister()

        Dim i As Integer
        ' The hour and minute lists are filled so that each item's index equals its value: index 8
        ' shows "8时" here, "8時" in the Taiwan branch and a plain 8 in English, and ReadValue and
        ' WriteValue store that index directly. If Common.Language matches none of the three
        ' branches, both lists stay empty.
        If Common.Language = Common._Language.eSimpChinese Then
            ' BeginUpdate and EndUpdate hold off redrawing while many items are added.
            ComboBox004.BeginUpdate()
            For i = 0 To 23  'XX时
                ComboBox004.Items.Add(CStr(i) & "时")
            Next
            ComboBox004.EndUpdate()
            ComboBox005.BeginUpdate()
            For i = 0 To 59  'XX分
                ComboBox005.Items.Add(CStr(i) & "分")
            Next
            ComboBox005.EndUpdate()
        ElseIf Common.Language = Common._Language.eTaiwan Then
            ComboBox004.BeginUpdate()
            For i = 0 To 23  'XX时
                ComboBox004.Items.Add(CStr(i) & "時")
            Next
            ComboBox004.EndUpdate()
            ComboBox005.BeginUpdate()
            For i = 0 To 59  'XX分
                ComboBox005.Items.Add(CStr(i) & "分")
            Next
            ComboBox005.EndUpdate()
        ElseIf Common.Language = Common._Language.eEnglish Then
            ComboBox004.BeginUpdate()
            For i = 0 To 23  'XX时
                ComboBox004.Items.Add(i)
            Next
            ComboBox004.EndUpdate()
            ComboBox005.BeginUpdate()
            For i = 0 To 59  'XX分
                ComboBox005.Items.Add(i)
            Next
            ComboBox005.EndUpdate()
        End If

        ' Runs last so that every list it indexes into already has its items.
        ReadValue()
    End Sub


    ''' <summary>
    ''' Copies ConfigList entries into the controls. All of it sits in one Try block: the first bad
    ''' value throws and shows a message box, and every control after it keeps what it held before.
    ''' A bad value is a SelectedIndex past the item count, an hour above 23, or a number outside a
    ''' NumericUpDown's range.
    ''' </summary>
    Private Sub ReadValue()
        Try
            ' Entry 0 is a flag: exactly 1 ticks the box, and any other value clears it.
            CheckBox1.Checked = IIf(BigConfig_Start.ConfigList(0).IndataValue = 1, True, False)
            ComboBox001.SelectedIndex = BigConfig_Start.ConfigList(1).IndataValue
            ' When the index changes, setting it fires ComboBox2_SelectedIndexChanged, which
            ' rebuilds ComboBox003 and resets it to item 0. That is why ComboBox003 is assigned
            ' only after this line.
            ComboBox002.SelectedIndex = BigConfig_Start.ConfigList(2).IndataValue
            ' The day-of-period value lives in two entries. Weekly mode (1) uses entry 4 as a
            ' 0-based index, and daily mode (0) uses entry 3 stored 1-based, so a stored 1 selects
            ' the first item. In modes 2 and 3 neither entry is read, and ComboBox003 keeps
            ' whatever the handler set.
            If ComboBox002.SelectedIndex = 1 Then
                ComboBox003.SelectedIndex = BigConfig_Start.ConfigList(4).IndataValue
            ElseIf ComboBox002.SelectedIndex = 0 Then
                ComboBox003.SelectedIndex = BigConfig_Start.ConfigList(3).IndataValue - 1
            End If

            ComboBox004.SelectedIndex = BigConfig_Start.ConfigList(5).IndataValue
            ComboBox005.SelectedIndex = BigConfig_Start.ConfigList(6).IndataValue
            EditConfig_1.CValue = BigConfig_Start.ConfigList(7).IndataValue
            FlowLayoutPanel1.Enabled = CheckBox1.Checked 'Disable the configs when its checkbox disabled
            FlowLayoutPanel1.Enabled = CheckBox1.Checked

            ' Each custom-weekly row takes four consecutive entries starting at 18: weekday index,
            ' hour, minute and duration. Row k (counting from 0) starts at 18 + 4k, so the
            ' sixteenth row uses entries 78–81. Entries 8–17 are neither read nor written by this
            ' form.
            ComboBox1.SelectedIndex = BigConfig_Start.ConfigList(18).IndataValue
            ComboBox2.SelectedIndex = BigConfig_Start.ConfigList(22).IndataValue
            ComboBox3.SelectedIndex = BigConfig_Start.ConfigList(26).IndataValue
            ComboBox4.SelectedIndex = BigConfig_Start.ConfigList(30).IndataValue
            ComboBox5.SelectedIndex = BigConfig_Start.ConfigList(34).IndataValue
            ComboBox6.SelectedIndex = BigConfig_Start.ConfigList(38).IndataValue
            ComboBox7.SelectedIndex = BigConfig_Start.ConfigList(42).IndataValue
            ComboBox8.SelectedIndex = BigConfig_Start.ConfigList(46).IndataValue
            ComboBox9.SelectedIndex = BigConfig_Start.ConfigList(50).IndataValue
            ComboBox10.SelectedIndex = BigConfig_Start.ConfigList(54).IndataValue
            ComboBox11.SelectedIndex = BigConfig_Start.ConfigList(58).IndataValue
            ComboBox12.SelectedIndex = BigConfig_Start.ConfigList(62).IndataValue
            ComboBox13.SelectedIndex = BigConfig_Start.ConfigList(66).IndataValue
            ComboBox14.SelectedIndex = BigConfig_Start.ConfigList(70).IndataValue
            ComboBox15.SelectedIndex = BigConfig_Start.ConfigList(74).IndataValue
            ComboBox16.SelectedIndex = BigConfig_Start.ConfigList(78).IndataValue

            Dim dt As New DateTime

            ' Only the hour and minute of each picker carry meaning, since WriteValue reads back
            ' just Hour and Minute; the date part and seconds passed here are not kept. An hour
            ' outside 0–23 or a minute outside 0–59 makes the DateTime constructor throw into the
            ' Catch.
            dt = New DateTime(2012, 6, 6, BigConfig_Start.ConfigList(19).IndataValue, BigConfig_Start.ConfigList(20).IndataValue, 0)
            DateTimePicker1.Value = dt

            dt = New DateTime(2012, 6, 6, BigConfig_Start.ConfigList(23).IndataValue, BigConfig_Start.ConfigList(24).IndataValue, 0)
            DateTimePicker2.Value = dt

            dt = New DateTime(2012, 6, 6, BigConfig_Start.ConfigList(27).IndataValue, BigConfig_Start.ConfigList(28).IndataValue, 0)
            DateTimePicker3.Value = dt

            dt = New DateTime(2012, 6, 6, BigConfig_Start.ConfigList(31).IndataValue, BigConfig_Start.ConfigList(32).IndataValue, 0)
            DateTimePicker4.Value = dt

            dt = New DateTime(2012, 6, 6, BigConfig_Start.ConfigList(35).IndataValue, BigConfig_Start.ConfigList(36).IndataValue, 1)
            DateTimePicker5.Value = dt

            dt = New DateTime(2012, 6, 6, BigConfig_Start.ConfigList(39).IndataValue, BigConfig_Start.ConfigList(40).IndataValue, 2)
            DateTimePicker6.Value = dt

            dt = New DateTime(2012, 6, 6, BigConfig_Start.ConfigList(43).IndataValue, BigConfig_Start.ConfigList(44).IndataValue, 3)
            DateTimePicker7.Value = dt

            dt = New DateTime(2012, 6, 6, BigConfig_Start.ConfigList(47).IndataValue, BigConfig_Start.ConfigList(48).IndataValue, 4)
            DateTimePicker8.Value = dt

            dt = New DateTime(2012, 6, 6, BigConfig_Start.ConfigList(51).IndataValue, BigConfig_Start.ConfigList(52).IndataValue, 5)
            DateTimePicker9.Value = dt

            dt = New DateTime(2012, 6, 6, BigConfig_Start.ConfigList(55).IndataValue, BigConfig_Start.ConfigList(56).IndataValue, 6)
            DateTimePicker10.Value = dt

            dt = New DateTime(2012, 6, 6, BigConfig_Start.ConfigList(59).IndataValue, BigConfig_Start.ConfigList(60).IndataValue, 7)
            DateTimePicker11.Value = dt

            dt = New DateTime(2012, 6, 6, BigConfig_Start.ConfigList(63).IndataValue, BigConfig_Start.ConfigList(64).IndataValue, 8)
            DateTimePicker12.Value = dt

            dt = New DateTime(2012, 6, 6, BigConfig_Start.ConfigList(67).IndataValue, BigConfig_Start.ConfigList(68).IndataValue, 9)
            DateTimePicker13.Value = dt

            dt = New DateTime(2012, 6, 6, BigConfig_Start.ConfigList(71).IndataValue, BigConfig_Start.ConfigList(72).IndataValue, 10)
            DateTimePicker14.Value = dt

            dt = New DateTime(2012, 6, 6, BigConfig_Start.ConfigList(75).IndataValue, BigConfig_Start.ConfigList(76).IndataValue, 11)
            DateTimePicker15.Value = dt

            dt = New DateTime(2012, 6, 6, BigConfig_Start.ConfigList(79).IndataValue, BigConfig_Start.ConfigList(80).IndataValue, 12)
            DateTimePicker16.Value = dt

            ' NumericUpDown.Value throws if the stored number lies outside the control's
            ' Minimum–Maximum range, which also lands in the Catch.
            NumericUpDown1.Value = BigConfig_Start.ConfigList(21).IndataValue
            NumericUpDown2.Value = BigConfig_Start.ConfigList(25).IndataValue
            NumericUpDown3.Value = BigConfig_Start.ConfigList(29).IndataValue
            NumericUpDown4.Value = BigConfig_Start.ConfigList(33).IndataValue
            NumericUpDown5.Value = BigConfig_Start.ConfigList(37).IndataValue
            NumericUpDown6.Value = BigConfig_Start.ConfigList(41).IndataValue
            NumericUpDown7.Value = BigConfig_Start.ConfigList(45).IndataValue
            NumericUpDown8.Value = BigConfig_Start.ConfigList(49).IndataValue
            NumericUpDown9.Value = BigConfig_Start.ConfigList(53).IndataValue
            NumericUpDown10.Value = BigConfig_Start.ConfigList(57).IndataValue
            NumericUpDown11.Value = BigConfig_Start.ConfigList(61).IndataValue
            NumericUpDown12.Value = BigConfig_Start.ConfigList(65).IndataValue
            NumericUpDown13.Value = BigConfig_Start.ConfigList(69).IndataValue
            NumericUpDown14.Value = BigConfig_Start.ConfigList(73).IndataValue
            NumericUpDown15.Value = BigConfig_Start.ConfigList(77).IndataValue
            NumericUpDown16.Value = BigConfig_Start.ConfigList(81).IndataValue
            ' Calls the handler directly to bring FlowLayoutPanel1 back in line with the checkbox,
            ' because setting Checked to its current value raises no CheckedChanged event.
            CheckBox1_CheckedChanged(New Object, New System.EventArgs)
        Catch ex As Exception
            ' The error is shown but not rethrown, so Load or EnabledChanged carries on with a
            ' partly loaded form.
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors ReadValue: each control is written to the same ConfigList entry that ReadValue reads
    ''' it from. A failure partway through leaves the earlier entries updated and the later ones
    ''' unchanged.
    ''' </summary>
    Private Sub WriteValue()
        Try
            ' Stores 1 when checked and 0 otherwise, matching ReadValue's test for exactly 1.
            BigConfig_Start.ConfigList(0).IndataValue = IIf(CheckBox1.Checked, 1, 0)
            BigConfig_Start.ConfigList(1).IndataValue = ComboBox001.SelectedIndex
            BigConfig_Start.ConfigList(2).IndataValue = ComboBox002.SelectedIndex
            ' Only the entry for the current cycle mode is updated, and the other keeps its old
            ' value; in modes 2 and 3 both keep theirs. The daily value is stored 1-based, so item
            ' index 0 becomes 1. With no selection (-1), weekly mode stores -1 and daily mode
            ' stores 0.
            If ComboBox002.SelectedIndex = 1 Then
                BigConfig_Start.ConfigList(4).IndataValue = ComboBox003.SelectedIndex
            ElseIf ComboBox002.SelectedIndex = 0 Then
                BigConfig_Start.ConfigList(3).IndataValue = ComboBox003.SelectedIndex + 1
            End If

            BigConfig_Start.ConfigList(5).IndataValue = ComboBox004.SelectedIndex
            BigConfig_Start.ConfigList(6).IndataValue = ComboBox005.SelectedIndex
            BigConfig_Start.ConfigList(7).IndataValue = EditConfig_1.CValue
            ' Weekday indices go to the first entry of each four-entry row (18, 22, … 78).
            BigConfig_Start.ConfigList(18).IndataValue = ComboBox1.SelectedIndex
            BigConfig_Start.ConfigList(22).IndataValue = ComboBox2.SelectedIndex
            BigConfig_Start.ConfigList(26).IndataValue = ComboBox3.SelectedIndex
            BigConfig_Start.ConfigList(30).IndataValue = ComboBox4.SelectedIndex
            BigConfig_Start.ConfigList(34).IndataValue = ComboBox5.SelectedIndex
            BigConfig_Start.ConfigList(38).IndataValue = ComboBox6.SelectedIndex
            BigConfig_Start.ConfigList(42).IndataValue = ComboBox7.SelectedIndex
            BigConfig_Start.ConfigList(46).IndataValue = ComboBox8.SelectedIndex
            BigConfig_Start.ConfigList(50).IndataValue = ComboBox9.SelectedIndex
            BigConfig_Start.ConfigList(54).IndataValue = ComboBox10.SelectedIndex
            BigConfig_Start.ConfigList(58).IndataValue = ComboBox11.SelectedIndex
            BigConfig_Start.ConfigList(62).IndataValue = ComboBox12.SelectedIndex
            BigConfig_Start.ConfigList(66).IndataValue = ComboBox13.SelectedIndex
            BigConfig_Start.ConfigList(70).IndataValue = ComboBox14.SelectedIndex
            BigConfig_Start.ConfigList(74).IndataValue = ComboBox15.SelectedIndex
            BigConfig_Start.ConfigList(78).IndataValue = ComboBox16.SelectedIndex

            ' Hour and minute are split across the second and third entries of each row; for
            ' example, a picker showing 07:30 writes 7 to entry 19 and 30 to entry 20.
            BigConfig_Start.ConfigList(19).IndataValue = DateTimePicker1.Value.Hour
            BigConfig_Start.ConfigList(20).IndataValue = DateTimePicker1.Value.Minute

            BigConfig_Start.ConfigList(23).IndataValue = DateTimePicker2.Value.Hour
            BigConfig_Start.ConfigList(24).IndataValue = DateTimePicker2.Value.Minute

            BigConfig_Start.ConfigList(27).IndataValue = DateTimePicker3.Value.Hour
            BigConfig_Start.ConfigList(28).IndataValue = DateTimePicker3.Value.Minute

            BigConfig_Start.ConfigList(31).IndataValue = DateTimePicker4.Value.Hour
            BigConfig_Start.ConfigList(32).IndataValue = DateTimePicker4.Value.Minute

            BigConfig_Start.ConfigList(35).IndataValue = DateTimePicker5.Value.Hour
            BigConfig_Start.ConfigList(36).IndataValue = DateTimePicker5.Value.Minute

            BigConfig_Start.ConfigList(39).IndataValue = DateTimePicker6.Value.Hour
            BigConfig_Start.ConfigList(40).IndataValue = DateTimePicker6.Value.Minute

            BigConfig_Start.ConfigList(43).IndataValue = DateTimePicker7.Value.Hour
            BigConfig_Start.ConfigList(44).IndataValue = DateTimePicker7.Value.Minute

            BigConfig_Start.ConfigList(47).IndataValue = DateTimePicker8.Value.Hour
            BigConfig_Start.ConfigList(48).IndataValue = DateTimePicker8.Value.Minute

            BigConfig_Start.ConfigList(51).IndataValue = DateTimePicker9.Value.Hour
            BigConfig_Start.ConfigList(52).IndataValue = DateTimePicker9.Value.Minute

            BigConfig_Start.ConfigList(55).IndataValue = DateTimePicker10.Value.Hour
            BigConfig_Start.ConfigList(56).IndataValue = DateTimePicker10.Value.Minute

            BigConfig_Start.ConfigList(59).IndataValue = DateTimePicker11.Value.Hour
            BigConfig_Start.ConfigList(60).IndataValue = DateTimePicker11.Value.Minute

            BigConfig_Start.ConfigList(63).IndataValue = DateTimePicker12.Value.Hour
            BigConfig_Start.ConfigList(64).IndataValue = DateTimePicker12.Value.Minute

            BigConfig_Start.ConfigList(67).IndataValue = DateTimePicker13.Value.Hour
            BigConfig_Start.ConfigList(68).IndataValue = DateTimePicker13.Value.Minute

            BigConfig_Start.ConfigList(71).IndataValue = DateTimePicker14.Value.Hour
            BigConfig_Start.ConfigList(72).IndataValue = DateTimePicker14.Value.Minute

            BigConfig_Start.ConfigList(75).IndataValue = DateTimePicker15.Value.Hour
            BigConfig_Start.ConfigList(76).IndataValue = DateTimePicker15.Value.Minute

            BigConfig_Start.ConfigList(79).IndataValue = DateTimePicker16.Value.Hour
            BigConfig_Start.ConfigList(80).IndataValue = DateTimePicker16.Value.Minute

            ' Durations fill the fourth entry of each row (21, 25, … 81). Label32's caption tells
            ' the user that a duration of 0 switches that row off.
            BigConfig_Start.ConfigList(21).IndataValue = NumericUpDown1.Value
            BigConfig_Start.ConfigList(25).IndataValue = NumericUpDown2.Value
            BigConfig_Start.ConfigList(29).IndataValue = NumericUpDown3.Value
            BigConfig_Start.ConfigList(33).IndataValue = NumericUpDown4.Value
            BigConfig_Start.ConfigList(37).IndataValue = NumericUpDown5.Value
            BigConfig_Start.ConfigList(41).IndataValue = NumericUpDown6.Value
            BigConfig_Start.ConfigList(45).IndataValue = NumericUpDown7.Value
            BigConfig_Start.ConfigList(49).IndataValue = NumericUpDown8.Value
            BigConfig_Start.ConfigList(53).IndataValue = NumericUpDown9.Value
            BigConfig_Start.ConfigList(57).IndataValue = NumericUpDown10.Value
            BigConfig_Start.ConfigList(61).IndataValue = NumericUpDown11.Value
            BigConfig_Start.ConfigList(65).IndataValue = NumericUpDown12.Value
            BigConfig_Start.ConfigList(69).IndataValue = NumericUpDown13.Value
            BigConfig_Start.ConfigList(73).IndataValue = NumericUpDown14.Value
            BigConfig_Start.ConfigList(77).IndataValue = NumericUpDown15.Value
            BigConfig_Start.ConfigList(81).IndataValue = NumericUpDown16.Value
        Catch ex As Exception
            ' Handled the same way as in ReadValue: report and return, so the close or the enable
            ' continues.
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
            Exit Sub
        End Try
    End Sub



    ''' <summary>
    ''' Despite its name, this handles ComboBox002, the cycle selector. Index 3 hides Panel6–Panel9,
    ''' shows GroupBox2, shrinks GroupBox1 to 76 pixels and places GroupBox2 at 100. Any other index
    ''' shows the panels again, hides GroupBox2 and sets GroupBox1 back to 200 pixels.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox002.SelectedIndexChanged

        If ComboBox002.SelectedIndex = 3 Then '自定义每周
            Panel6.Visible = False
            Panel7.Visible = False
            Panel8.Visible = False
            Panel9.Visible = False
            GroupBox2.Visible = True
            GroupBox1.Height = 76
            GroupBox2.Top = 100
        Else
            Panel6.Visible = True
            Panel7.Visible = True
            Panel8.Visible = True
            Panel9.Visible = True
            GroupBox2.Visible = False
            GroupBox1.Height = 200
        End If

        ' Rebuilds ComboBox003's items for the new mode and resets it to item 0, which discards
        ' any earlier choice; ReadValue relies on this running before it assigns ComboBox003. The
        ' Panel6 setting here overrides the block above, so in mode 2 Panel6 is hidden while
        ' Panel7–Panel9 stay visible. An index outside 0–3, such as -1, leaves ComboBox003
        ' untouched.
        If ComboBox002.SelectedIndex = 0 Then '按天，0指的是day
            ComboBox003.Items.Clear()
            AddComboItem(ComboBox003, Day_C, Day_TW, Day_E)
            ComboBox003.SelectedIndex = 0  '默认为day1
            Panel6.Visible = True
        ElseIf ComboBox002.SelectedIndex = 1 Then '按周
            ComboBox003.Items.Clear()
            AddComboItem(ComboBox003, Week_C, Week_TW, Week_E)
            ComboBox003.SelectedIndex = 0  '默认为周日
            Panel6.Visible = True
        ElseIf ComboBox002.SelectedIndex = 2 Or ComboBox002.SelectedIndex = 3 Then '按月和自定义每周，显示day1-31，0指定的是day
            ComboBox003.Items.Clear()
            AddComboItem(ComboBox003, Day_C, Day_TW, Day_E)
            ComboBox003.SelectedIndex = 0  '默认为1日
            Panel6.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Sets the captions for the current language, and any value other than the two Chinese
    ''' variants falls through to English. It changes only captions, not list items, so calling it
    ''' again later would not relabel items already added to the combo boxes.
    ''' </summary>
    Public Sub Linguister() '语言来确定表头
        If Common.Language = Common._Language.eSimpChinese Then
            Me.CheckBox1.Text = "定时开机"
            Me.Label1.Text = "带载设置"
            Me.Label2.Text = "循环选择"
            Me.Label3.Text = "开机时刻(日)"
            Me.Label5.Text = "开机时刻(时)"
            Me.Label6.Text = "开机时刻(分)"
            Me.EditConfig_1.CName = "持续运行时间"
            Me.GroupBox2.Text = "自定义每周"
            Me.Label26.Text = "开机时刻(日)"
            Me.Label27.Text = "开机时刻(时:分)"
            Me.Label28.Text = "持续时间(分)"
            Me.Label29.Text = "开机时刻(日)"
            Me.Label30.Text = "开机时刻(时:分)"
            Me.Label31.Text = "持续时间(分)"
            Me.Label32.Text = "注：持续时间为0时，该项设置不使能"
        ElseIf Common.Language = Common._Language.eTaiwan Then
            Me.CheckBox1.Text = "定時開機"
            Me.Label1.Text = "帶載設置"
            Me.Label2.Text = "循環選擇"
            Me.Label3.Text = "開機時刻(日)"
            Me.Label5.Text = "開機時刻(時)"
            Me.Label6.Text = "開機時刻(分)"
            Me.EditConfig_1.CName = "持續運行時間"
            Me.GroupBox2.Text = "自定義每週"
            Me.Label26.Text = "開機時刻(日)"
            Me.Label27.Text = "開機時刻(時:分)"
            Me.Label28.Text = "持續時間(分)"
            Me.Label29.Text = "開機時刻(日)"
            Me.Label30.Text = "開機時刻(時:分)"
            Me.Label31.Text = "持續時間(分)"
            Me.Label32.Text = "注：持續時間為0時，該項設置不使能"
        Else
            Me.CheckBox1.Text = "Scheduled Run"
            Me.Label1.Text = "Run Mode"
            Me.Label2.Text = "Schedule Period"
            Me.Label3.Text = "Time(Day)"
            Me.Label5.Text = "Time(Hour)"
            Me.Label6.Text = "Time(Minute)"
            Me.EditConfig_1.CName = "Duration"
            Me.GroupBox2.Text = "Custom Weekly"
            Me.Label26.Text = "Start Time   (weekly)"
            Me.Label27.Text = "Start Time   (hh:mm)"
            Me.Label28.Text = "Duration   (m)"
            Me.Label29.Text = "Start Time   (weekly)"
            Me.Label30.Text = "Start Time   (hh:mm)"
            Me.Label31.Text = "Duration   (m)"
            Me.Label32.Text = "Remark:The item is Disable when the Duration is 0."
        End If
    End Sub

    ''' <summary>
    ''' Enabling or disabling FlowLayoutPanel1 carries over to every control inside it. Clearing the
    ''' checkbox therefore greys out the whole schedule, while the values stay in place for
    ''' WriteValue to save.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        FlowLayoutPanel1.Enabled = CheckBox1.Checked
    End Sub


End Class
