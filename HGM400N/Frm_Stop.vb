''' <summary>
''' Lets the user edit an auto-start inhibit schedule kept in entries 14 to 20 of
''' Define_400N.BigConfig_2000.ConfigList. On load the form fills its drop-downs, copies the stored
''' values into the controls and sets its captions. Each time the form becomes enabled,
''' Define_400N.ReadValueFlag decides whether the controls are reloaded from the list or written
''' back to it, and closing the form always writes them back.
''' </summary>
Public Class Frm_Stop

    ''' <summary>
    ''' Acts only on the switch to enabled; when the form is disabled nothing is read or written.
    ''' </summary>
    Private Sub Frm_Start_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If Define_400N.ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_Start_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' WriteValue has no Try block, so an error while saving on close is not caught here.
        WriteValue()
    End Sub

    Private Sub Frm_Start_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' 填充“循环选择”的下拉框
        Common_400N.AddComboItem(ComboBox2, ParaSet_400N.Cycle_C, ParaSet_400N.Cycle_TW, ParaSet_400N.Cycle_E)

        ' 填充“不开机时刻”（时、分）的下拉框
        If NorleNix.Common.Language = NorleNix.Common._Language.SimpChinese Then
            ' Hours are added as 0 to 23 and minutes as 0 to 59, so each item's index equals its
            ' value; ReadValue and WriteValue rely on this when they use SelectedIndex as the
            ' stored hour or minute.
            ComboBox5.BeginUpdate()
            For i As Integer = 0 To 23 Step 1
                ComboBox5.Items.Add(CStr(i) & "时")
            Next
            ComboBox5.EndUpdate()

            ComboBox6.BeginUpdate()
            For i As Integer = 0 To 59 Step 1
                ComboBox6.Items.Add(CStr(i) & "分")
            Next
            ComboBox6.EndUpdate()
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.TradChinese Then
            ComboBox5.BeginUpdate()
            For i As Integer = 0 To 23 Step 1
                ComboBox5.Items.Add(CStr(i) & "時")
            Next
            ComboBox5.EndUpdate()

            ComboBox6.BeginUpdate()
            For i As Integer = 0 To 59 Step 1
                ComboBox6.Items.Add(CStr(i) & "分")
            Next
            ComboBox6.EndUpdate()
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.English Then
            ComboBox5.BeginUpdate()
            For i As Integer = 0 To 23 Step 1
                ' English lists hold plain integers, but the index still equals the value.
                ComboBox5.Items.Add(i)
            Next
            ComboBox5.EndUpdate()

            ComboBox6.BeginUpdate()
            For i As Integer = 0 To 59 Step 1
                ComboBox6.Items.Add(i)
            Next
            ComboBox6.EndUpdate()
        End If

        ' Must run after the drop-downs are filled, or the SelectedIndex assignments in ReadValue
        ' would be out of range.
        ReadValue()

        Me.Linguister()
    End Sub

    Private Sub ReadValue()
        Try
            ' Any nonzero stored value ticks the box.
            Me.CheckBox1.Checked = IIf(Define_400N.BigConfig_2000.ConfigList(14).IndataValue, True, False)
            ' Changing this index raises ComboBox2_SelectedIndexChanged, which refills ComboBox3
            ' and selects item 0, so ComboBox3 has to be set after this line.
            Me.ComboBox2.SelectedIndex = Define_400N.BigConfig_2000.ConfigList(15).IndataValue
            ' ComboBox3的显示
            If ComboBox2.SelectedIndex = 1 Then ' 每周
                ' The weekly value in entry 17 is zero-based, while the day in entry 16 is
                ' one-based; for example, a stored day of 15 selects index 14.
                ComboBox3.SelectedIndex = Define_400N.BigConfig_2000.ConfigList(17).IndataValue
            Else ' 0-每天，2-日历
                ComboBox3.SelectedIndex = Define_400N.BigConfig_2000.ConfigList(16).IndataValue - 1
            End If

            Me.ComboBox5.SelectedIndex = Define_400N.BigConfig_2000.ConfigList(18).IndataValue
            Me.ComboBox6.SelectedIndex = Define_400N.BigConfig_2000.ConfigList(19).IndataValue
            Me.EditConfig_1.CValue = Define_400N.BigConfig_2000.ConfigList(20).IndataValue
        Catch ex As Exception
            ' An out-of-range value stops the assignments at that point, and the controls after it
            ' keep their previous contents.
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' The schedule controls can be edited only while inhibit is ticked.
        Me.FlowLayoutPanel1.Enabled = Me.CheckBox1.Checked
    End Sub

    Private Sub WriteValue()
        Define_400N.BigConfig_2000.ConfigList(14).IndataValue = IIf(Me.CheckBox1.Checked, 1, 0)
        Define_400N.BigConfig_2000.ConfigList(15).IndataValue = Me.ComboBox2.SelectedIndex

        ' Only one of entries 16 and 17 is written, and the other keeps its last value.
        If ComboBox2.SelectedIndex = 1 Then ' 每周
            Define_400N.BigConfig_2000.ConfigList(17).IndataValue = Me.ComboBox3.SelectedIndex
        Else ' 0-每天，2-日历
            ' Converts back to one-based, so index 0 is stored as day 1.
            Define_400N.BigConfig_2000.ConfigList(16).IndataValue = Me.ComboBox3.SelectedIndex + 1
        End If

        Define_400N.BigConfig_2000.ConfigList(18).IndataValue = Me.ComboBox5.SelectedIndex
        Define_400N.BigConfig_2000.ConfigList(19).IndataValue = Me.ComboBox6.SelectedIndex
        Define_400N.BigConfig_2000.ConfigList(20).IndataValue = Me.EditConfig_1.CValue
    End Sub

    ''' <summary>
    ''' Both daily and calendar use the day list. Each change of period clears ComboBox3 and resets
    ''' it to its first item, so a previously chosen day or weekday is lost.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        ' 0-每天，1-每周，2-日历
        If ComboBox2.SelectedIndex = 0 Then
            ComboBox3.Items.Clear()
            Common_400N.AddComboItem(ComboBox3, ParaSet_400N.Day_C, ParaSet_400N.Day_TW, ParaSet_400N.Day_E)
            ComboBox3.SelectedIndex = 0
            Panel6.Visible = True
        ElseIf ComboBox2.SelectedIndex = 1 Then
            ComboBox3.Items.Clear()
            Common_400N.AddComboItem(ComboBox3, ParaSet_400N.Week_C, ParaSet_400N.Week_TW, ParaSet_400N.Week_E)
            ComboBox3.SelectedIndex = 0
            Panel6.Visible = True
        ElseIf ComboBox2.SelectedIndex = 2 Then
            ComboBox3.Items.Clear()
            Common_400N.AddComboItem(ComboBox3, ParaSet_400N.Day_C, ParaSet_400N.Day_TW, ParaSet_400N.Day_E)
            ComboBox3.SelectedIndex = 0
            ' Panel6 is hidden only for the calendar period.
            Panel6.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Any language other than the two Chinese ones gets the English captions.
    ''' </summary>
    Public Sub Linguister()
        If NorleNix.Common.Language = NorleNix.Common._Language.SimpChinese Then
            Me.CheckBox1.Text = "自动开机禁止"
            Me.Label2.Text = "循环选择"
            Me.Label3.Text = "不开机时刻(日)"
            Me.Label5.Text = "不开机时刻(时)"
            Me.Label6.Text = "不开机时刻(分)"
            Me.EditConfig_1.CName = "持续时间"
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.TradChinese Then
            Me.CheckBox1.Text = "自動開機禁止"
            Me.Label2.Text = "循環選擇"
            Me.Label3.Text = "不開機時刻(日)"
            Me.Label5.Text = "不開機時刻(時)"
            Me.Label6.Text = "不開機時刻(分)"
            Me.EditConfig_1.CName = "持續時間"
        Else
            Me.CheckBox1.Text = "Auto Start Inhibit"
            Me.Label2.Text = "Schedule Period"
            Me.Label3.Text = "Time(Day)"
            Me.Label5.Text = "Time(Hour)"
            Me.Label6.Text = "Time(Minute)"
            Me.EditConfig_1.CName = "Duration"
        End If
    End Sub


End Class
