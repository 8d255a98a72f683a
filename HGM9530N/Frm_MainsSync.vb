' Binds one page of mains decoupling settings to the shared BigConfig_Mains.ConfigList entries 26
' to 44, which hold an alarm action, then six protections. Each protection has an on/off flag
' followed by two numbers: the flags are at 27, 30, 33, 36, 39 and 42, and the two numbers sit at
' the next two indices. ReadValue copies the list into the controls, and WriteValue copies the
' controls back into the list. Load, re-enabling and closing decide which of the two runs. The
' CheckedChanged handlers keep each group box editable only while its flag is ticked.
Option Strict On
Public Class Frm_MainsSync

    ''' <summary>
    ''' When the form is re-enabled, the global ReadValueFlag picks the direction. If it is set, the
    ''' controls are refreshed from the list, for example after the list has been reloaded
    ''' elsewhere. Otherwise the current control values are pushed into the list.
    ''' </summary>
    Private Sub Frm_Mains_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If ReadValueFlag Then ReadValue() Else WriteValue()
        End If
    End Sub

    Private Sub Frm_Mains_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Closing always saves the controls into the list, so edits survive even if the form was
        ' never disabled.
        WriteValue()
    End Sub

    Private Sub Frm_Mains_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The combo box must be filled before ReadValue sets SelectedIndex. An index beyond the
        ' item count would throw and end ReadValue at its first step.
        AddComboItem(ComboBox1, AlarmAction_C, AlarmAction_TW, AlarmAction_E)
        Linguister()

        ReadValue()
    End Sub

    ''' <summary>
    ''' Any exception stops the copy at that point: earlier controls keep their new values and later
    ''' ones keep their old ones, and a single message box reports the failure.
    ''' </summary>
    Private Sub ReadValue()
        Try
            ComboBox1.SelectedIndex = CType(BigConfig_Mains.ConfigList(26).IndataValue, Integer)
            ' A stored 1 ticks the box, and any other value leaves it clear.
            CheckBox1.Checked = CType(IIf(BigConfig_Mains.ConfigList(27).IndataValue = 1, True, False), Boolean)
            CheckBox2.Checked = CType(IIf(BigConfig_Mains.ConfigList(30).IndataValue = 1, True, False), Boolean)
            CheckBox3.Checked = CType(IIf(BigConfig_Mains.ConfigList(33).IndataValue = 1, True, False), Boolean)
            CheckBox4.Checked = CType(IIf(BigConfig_Mains.ConfigList(36).IndataValue = 1, True, False), Boolean)
            CheckBox5.Checked = CType(IIf(BigConfig_Mains.ConfigList(39).IndataValue = 1, True, False), Boolean)
            CheckBox6.Checked = CType(IIf(BigConfig_Mains.ConfigList(42).IndataValue = 1, True, False), Boolean)

            EditConfig_1.CValue = CType(BigConfig_Mains.ConfigList(28).IndataValue, Long)
            EditConfig_2.CValue = CType(BigConfig_Mains.ConfigList(29).IndataValue, Long)
            EditConfig_3.CValue = CType(BigConfig_Mains.ConfigList(31).IndataValue, Long)
            EditConfig_4.CValue = CType(BigConfig_Mains.ConfigList(32).IndataValue, Long)
            EditConfig_5.CValue = CType(BigConfig_Mains.ConfigList(34).IndataValue, Long)
            EditConfig_6.CValue = CType(BigConfig_Mains.ConfigList(35).IndataValue, Long)
            EditConfig_7.CValue = CType(BigConfig_Mains.ConfigList(37).IndataValue, Long)
            EditConfig_8.CValue = CType(BigConfig_Mains.ConfigList(38).IndataValue, Long)
            EditConfig_9.CValue = CType(BigConfig_Mains.ConfigList(40).IndataValue, Long)
            EditConfig_10.CValue = CType(BigConfig_Mains.ConfigList(41).IndataValue, Long)
            EditConfig_11.CValue = CType(BigConfig_Mains.ConfigList(43).IndataValue, Long)
            EditConfig_12.CValue = CType(BigConfig_Mains.ConfigList(44).IndataValue, Long)

            ' These are set explicitly because CheckedChanged fires only when Checked actually
            ' changes. If a box already held the loaded state, its group box would otherwise not
            ' be brought into line.
            GroupBox1.Enabled = CheckBox1.Checked
            GroupBox2.Enabled = CheckBox2.Checked
            GroupBox3.Enabled = CheckBox3.Checked
            GroupBox4.Enabled = CheckBox4.Checked
            GroupBox5.Enabled = CheckBox5.Checked
            GroupBox6.Enabled = CheckBox6.Checked
        Catch ex As Exception
            MsgBox(Text & " - ReadValue() Error!", MsgBoxStyle.OkOnly Or MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Each value is converted to UShort before it is stored. With VB's default overflow checking,
    ''' a value outside 0 to 65535 throws. This includes a SelectedIndex of -1 when no alarm action
    ''' is chosen. The Catch then shows the error, and every entry after the failing one stays
    ''' unwritten.
    ''' </summary>
    Private Sub WriteValue()
        Try
            BigConfig_Mains.ConfigList(26).IndataValue = CType(ComboBox1.SelectedIndex, UShort)
            ' Flags are stored as 1 for ticked and 0 for clear, matching the test in ReadValue.
            BigConfig_Mains.ConfigList(27).IndataValue = CType(IIf(CheckBox1.Checked, 1, 0), UShort)
            BigConfig_Mains.ConfigList(30).IndataValue = CType(IIf(CheckBox2.Checked, 1, 0), UShort)
            BigConfig_Mains.ConfigList(33).IndataValue = CType(IIf(CheckBox3.Checked, 1, 0), UShort)
            BigConfig_Mains.ConfigList(36).IndataValue = CType(IIf(CheckBox4.Checked, 1, 0), UShort)
            BigConfig_Mains.ConfigList(39).IndataValue = CType(IIf(CheckBox5.Checked, 1, 0), UShort)
            BigConfig_Mains.ConfigList(42).IndataValue = CType(IIf(CheckBox6.Checked, 1, 0), UShort)

            ' The editors are written in their list order 28, 29, 31, 32 and so on. Each pair sits
            ' between the flags at 27, 30, 33, 36, 39 and 42.
            BigConfig_Mains.ConfigList(28).IndataValue = CType(EditConfig_1.CValue, UShort)
            BigConfig_Mains.ConfigList(29).IndataValue = CType(EditConfig_2.CValue, UShort)
            BigConfig_Mains.ConfigList(31).IndataValue = CType(EditConfig_3.CValue, UShort)
            BigConfig_Mains.ConfigList(32).IndataValue = CType(EditConfig_4.CValue, UShort)
            BigConfig_Mains.ConfigList(34).IndataValue = CType(EditConfig_5.CValue, UShort)
            BigConfig_Mains.ConfigList(35).IndataValue = CType(EditConfig_6.CValue, UShort)
            BigConfig_Mains.ConfigList(37).IndataValue = CType(EditConfig_7.CValue, UShort)
            BigConfig_Mains.ConfigList(38).IndataValue = CType(EditConfig_8.CValue, UShort)
            BigConfig_Mains.ConfigList(40).IndataValue = CType(EditConfig_9.CValue, UShort)
            BigConfig_Mains.ConfigList(41).IndataValue = CType(EditConfig_10.CValue, UShort)
            BigConfig_Mains.ConfigList(43).IndataValue = CType(EditConfig_11.CValue, UShort)
            BigConfig_Mains.ConfigList(44).IndataValue = CType(EditConfig_12.CValue, UShort)
        Catch ex As Exception
            MsgBox(Text & " - WriteValue() Error!", MsgBoxStyle.OkOnly Or MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Sets the captions from the language in NorleNix.Common.Language. The simplified and
    ''' traditional Chinese branches are tested first, and every other language falls through to
    ''' English. Odd-numbered editors are captioned as set values and even-numbered ones as delays,
    ''' matching the pairs stored after each flag.
    ''' </summary>
    Sub Linguister()
        If NorleNix.Common.Language = NorleNix.Common._Language.zh_CN Then '简体
            Me.GroupBox0.Text = "市电解列设置"
            Me.Label1.Text = "报警动作"
            Me.CheckBox1.Text = "频率变化率"
            Me.CheckBox2.Text = "矢量漂移"
            Me.CheckBox3.Text = "市电欠压"
            Me.CheckBox4.Text = "市电过压"
            Me.CheckBox5.Text = "市电欠频"
            Me.CheckBox6.Text = "市电过频"
            Me.EditConfig_1.CName = "设置值"
            Me.EditConfig_2.CName = "延时值"
            Me.EditConfig_3.CName = "设置值"
            Me.EditConfig_4.CName = "延时值"
            Me.EditConfig_5.CName = "设置值"
            Me.EditConfig_6.CName = "延时值"
            Me.EditConfig_7.CName = "设置值"
            Me.EditConfig_8.CName = "延时值"
            Me.EditConfig_9.CName = "设置值"
            Me.EditConfig_10.CName = "延时值"
            Me.EditConfig_11.CName = "设置值"
            Me.EditConfig_12.CName = "延时值"
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.zh_TW Then '繁体
            Me.GroupBox0.Text = "市電解列設置"
            Me.Label1.Text = "報警動作"
            Me.CheckBox1.Text = "頻率變化率"
            Me.CheckBox2.Text = "矢量漂移"
            Me.CheckBox3.Text = "市電欠壓"
            Me.CheckBox4.Text = "市電過壓"
            Me.CheckBox5.Text = "市電欠頻"
            Me.CheckBox6.Text = "市電過頻"
            Me.EditConfig_1.CName = "設置值"
            Me.EditConfig_2.CName = "延時值"
            Me.EditConfig_3.CName = "設置值"
            Me.EditConfig_4.CName = "延時值"
            Me.EditConfig_5.CName = "設置值"
            Me.EditConfig_6.CName = "延時值"
            Me.EditConfig_7.CName = "設置值"
            Me.EditConfig_8.CName = "延時值"
            Me.EditConfig_9.CName = "設置值"
            Me.EditConfig_10.CName = "延時值"
            Me.EditConfig_11.CName = "設置值"
            Me.EditConfig_12.CName = "延時值"
        Else  '英语
            Me.GroupBox0.Text = "Mains Decoupling"
            Me.Label1.Text = "Alarm Action"
            Me.CheckBox1.Text = "R.O.C.O.F."
            Me.CheckBox2.Text = "Vector Shift"
            Me.CheckBox3.Text = "Mains Under Voltage"
            Me.CheckBox4.Text = "Mains Over Voltage"
            Me.CheckBox5.Text = "Mains Under Frequency"
            Me.CheckBox6.Text = "Mains Over Frequency"
            Me.EditConfig_1.CName = "Set Value"
            Me.EditConfig_2.CName = "Delay"
            Me.EditConfig_3.CName = "Set Value"
            Me.EditConfig_4.CName = "Delay"
            Me.EditConfig_5.CName = "Set Value"
            Me.EditConfig_6.CName = "Delay"
            Me.EditConfig_7.CName = "Set Value"
            Me.EditConfig_8.CName = "Delay"
            Me.EditConfig_9.CName = "Set Value"
            Me.EditConfig_10.CName = "Delay"
            Me.EditConfig_11.CName = "Set Value"
            Me.EditConfig_12.CName = "Delay"
        End If
    End Sub

    ''' <summary>
    ''' Unticking a protection disables its group box, so its set value and delay cannot be edited.
    ''' The values themselves are still written back by WriteValue.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        GroupBox1.Enabled = CheckBox1.Checked
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        GroupBox2.Enabled = CheckBox2.Checked
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        GroupBox3.Enabled = CheckBox3.Checked
    End Sub

    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        GroupBox4.Enabled = CheckBox4.Checked
    End Sub

    Private Sub CheckBox5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged
        GroupBox5.Enabled = CheckBox5.Checked
    End Sub

    Private Sub CheckBox6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox6.CheckedChanged
        GroupBox6.Enabled = CheckBox6.Checked
    End Sub

    ''' <summary>
    ''' The editor's raw value is in tenths of a percent. The text shows that percentage and, in
    ''' brackets, a voltage: ConfigList(1) times the raw value, divided by 1000, formatted by
    ''' GetDoubleNum with one decimal. For example, ConfigList(1) = 230 and CValue = 800 give
    ''' "80.0%" and 230 × 800 / 1000 = 184 before formatting.
    ''' </summary>
    Private Sub EditConfig_5_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_5.CValueChange
        EditConfig_5.CView = Format(EditConfig_5.CValue / 10.0, "0.0") & "%(" & NorleNix.SharedFun.GetDoubleNum((CType(BigConfig_Mains.ConfigList(1).IndataValue, Long) * EditConfig_5.CValue) / 1000.0, 1, NorleNix.SharedFun.Add_Cut.Add) & "V)"
    End Sub

    ''' <summary>
    ''' Uses the same conversion as the under-voltage editor, applied to the over-voltage set value,
    ''' and also scales against ConfigList(1).
    ''' </summary>
    Private Sub EditConfig_7_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_7.CValueChange
        EditConfig_7.CView = Format(EditConfig_7.CValue / 10.0, "0.0") & "%(" & NorleNix.SharedFun.GetDoubleNum((CType(BigConfig_Mains.ConfigList(1).IndataValue, Long) * EditConfig_7.CValue) / 1000.0, 1, NorleNix.SharedFun.Add_Cut.Add) & "V)"
    End Sub

    ''' <summary>
    ''' The frequency form divides by 10000 and formats with two decimals, scaling against
    ''' ConfigList(2). For example, ConfigList(2) = 500 and CValue = 900 give "90.0%" and 500 × 900
    ''' / 10000 = 45.
    ''' </summary>
    Private Sub EditConfig_9_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_9.CValueChange
        EditConfig_9.CView = Format(EditConfig_9.CValue / 10.0, "0.0") & "%(" & NorleNix.SharedFun.GetDoubleNum((CType(BigConfig_Mains.ConfigList(2).IndataValue, Long) * EditConfig_9.CValue) / 10000.0, 2, NorleNix.SharedFun.Add_Cut.Add) & "Hz)"
    End Sub

    ''' <summary>
    ''' Uses the same conversion as the under-frequency editor, applied to the over-frequency set
    ''' value, and also scales against ConfigList(2).
    ''' </summary>
    Private Sub EditConfig_11_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_11.CValueChange
        EditConfig_11.CView = Format(EditConfig_11.CValue / 10.0, "0.0") & "%(" & NorleNix.SharedFun.GetDoubleNum((CType(BigConfig_Mains.ConfigList(2).IndataValue, Long) * EditConfig_11.CValue) / 10000.0, 2, NorleNix.SharedFun.Add_Cut.Add) & "Hz)"
    End Sub
End Class
