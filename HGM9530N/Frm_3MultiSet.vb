' The form copies one block of entries in BigConfig_Sync.ConfigList onto its controls and back
' again. Combo boxes hold the stored value as SelectedIndex, check boxes hold it as 1 or 0, and
' EditConfig controls hold it in CValue. On load the form sets its captions, fills the combo items
' and reads the stored values. After that, each time the form is re-enabled, ReadValueFlag decides
' whether values are pulled from the list or pushed into it, and closing the form always pushes.
' The check box and ComboBox4 handlers enable dependent panels and fields, so they also run when
' ReadValue assigns values.
Imports NorleNix
Public Class Frm_3MultiSet
    ''' <summary>
    ''' EnabledChanged fires both when the form is disabled and when it is enabled again, but only
    ''' re-enabling does anything. ReadValueFlag is only read here; whatever sets it chooses between
    ''' refreshing the controls and saving them.
    ''' </summary>
    Private Sub Frm_MultiSet_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If ReadValueFlag = True Then
                Call ReadValue()
            Else
                Call Me.WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_MultiSet_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Without this write, edits made since the form was last enabled would never reach
        ' ConfigList.
        Call Me.WriteValue()
    End Sub

    Private Sub Frm_MultiSet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '语言
        Call Linguister()

        '通讯报警动作
        Call AddComboItem(ComboBox1, ParaSet_9530N.Action_C, ParaSet_9530N.Action_TW, ParaSet_9530N.Action_E)

        '通讯速率
        Call AddComboItem(ComboBox2, ParaSet_9530N.MSCBaudRate, ParaSet_9530N.MSCBaudRate, ParaSet_9530N.MSCBaudRate)

        '开机选项
        Call AddComboItem(ComboBox3, ParaSet_9530N.Action_StartOption_C, ParaSet_9530N.Action_StartOption_TW, ParaSet_9530N.Action_StartOption_E)

        '机组模式
        Call AddComboItem(ComboBox4, ParaSet_9530N.JZMode_C, ParaSet_9530N.JZMode_TW, ParaSet_9530N.JZMode_E)

        '接地开关合闸失败动作
        Call AddComboItem(ComboBox6, ParaSet_9530N.Action_C, ParaSet_9530N.Action_TW, ParaSet_9530N.Action_E)

        '接地开关分闸失败动作
        Call AddComboItem(ComboBox5, ParaSet_9530N.Action_C, ParaSet_9530N.Action_TW, ParaSet_9530N.Action_E)

        ' The combos must already hold their items at this point, because setting SelectedIndex
        ' past the last item throws.
        Call ReadValue()
    End Sub
    Private Sub ReadValue()
        ' One Try covers every assignment. The first one that throws skips all the later ones,
        ' while the controls set before it keep their new values.
        Try
            ' Each ConfigList index is a fixed slot, and WriteValue must use the same index for
            ' the same control or values would move between settings on the round trip.
            EditConfig_1.CValue = BigConfig_Sync.ConfigList(65).IndataValue '多机通讯数量
            ' The stored number is used directly as the item position. For example, a stored 3 in
            ' a combo with three items (0 to 2) throws, and the remaining fields stay unloaded.
            ComboBox1.SelectedIndex = BigConfig_Sync.ConfigList(66).IndataValue '多机通讯报警
            ComboBox2.SelectedIndex = BigConfig_Sync.ConfigList(71).IndataValue '通讯速率
            ComboBox3.SelectedIndex = BigConfig_Sync.ConfigList(59).IndataValue '开机选项
            EditConfig_3.CValue = BigConfig_Sync.ConfigList(159).IndataValue '全部开机时间
            EditConfig_6.CValue = BigConfig_Sync.ConfigList(81).IndataValue '在线机组数量
            ' Only exactly 1 counts as checked, so a stored 2 shows as unchecked and WriteValue
            ' would then save it back as 0. Setting Checked also runs CheckBox1_CheckedChanged,
            ' which updates Panel6.
            CheckBox1.Checked = IIf(BigConfig_Sync.ConfigList(53).IndataValue = 1, True, False)  '均衡运行使能
            EditConfig_2.CValue = BigConfig_Sync.ConfigList(54).IndataValue  '均衡运行时间
            ' If this changes the selection, ComboBox4_SelectedIndexChanged runs and switches
            ' which scheduling fields are editable.
            ComboBox4.SelectedIndex = BigConfig_Sync.ConfigList(60).IndataValue '调度机组模式
            EditConfig_4.CValue = BigConfig_Sync.ConfigList(61).IndataValue '调度开机负载百分比
            EditConfig_5.CValue = BigConfig_Sync.ConfigList(62).IndataValue '调度停机负载百分比
            EditConfig_10.CValue = BigConfig_Sync.ConfigList(63).IndataValue '调度开机剩余功率
            EditConfig_7.CValue = BigConfig_Sync.ConfigList(64).IndataValue '调度停机剩余功率

            ComboBox6.SelectedIndex = BigConfig_Sync.ConfigList(156).IndataValue '接地开关合闸失败动作
            ComboBox5.SelectedIndex = BigConfig_Sync.ConfigList(157).IndataValue '接地开关分闸失败动作
            EditConfig_13.CValue = BigConfig_Sync.ConfigList(158).IndataValue '静态并联延时

            EditConfig_8.CValue = BigConfig_Sync.ConfigList(95).IndataValue '频率系数
            EditConfig_9.CValue = BigConfig_Sync.ConfigList(96).IndataValue '电压系数

            CheckBox2.Checked = IIf(BigConfig_Sync.ConfigList(114).IndataValue = 1, True, False) 'GOV下垂使能
            EditConfig_11.CValue = BigConfig_Sync.ConfigList(115).IndataValue 'GOV下垂空载频率
            EditConfig_12.CValue = BigConfig_Sync.ConfigList(116).IndataValue 'GOV下垂满载频率
            CheckBox3.Checked = IIf(BigConfig_Sync.ConfigList(117).IndataValue = 1, True, False) 'AVR下垂使能
            EditConfig_15.CValue = BigConfig_Sync.ConfigList(118).IndataValue 'AVR下垂空载电压
            EditConfig_14.CValue = BigConfig_Sync.ConfigList(119).IndataValue 'AVR下垂满载电压

            ' Entry 160 is the economy-fuel enable, going by the captions Linguister gives
            ' CheckBox4. It is read with the same exact-1 rule.
            CheckBox4.Checked = IIf(BigConfig_Sync.ConfigList(160).IndataValue = 1, True, False)
            EditConfig_16.CValue = BigConfig_Sync.ConfigList(161).IndataValue '经济油耗百分比
            EditConfig_17.CValue = BigConfig_Sync.ConfigList(162).IndataValue '经济油耗交换功率
        Catch ex As Exception
            ' The error is only shown and not rethrown, so the form stays open with whatever was
            ' loaded before the failure.
            MsgBox(Me.Text + " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    ''' <summary>
    ''' WriteValue mirrors ReadValue index for index. A combo with no selection stores -1, and a
    ''' disabled control is still read.
    ''' </summary>
    Private Sub WriteValue()
        Try
            BigConfig_Sync.ConfigList(65).IndataValue = EditConfig_1.CValue  '多机通讯数量
            BigConfig_Sync.ConfigList(66).IndataValue = ComboBox1.SelectedIndex '多机通讯报警
            BigConfig_Sync.ConfigList(71).IndataValue = ComboBox2.SelectedIndex '通讯速率
            BigConfig_Sync.ConfigList(59).IndataValue = ComboBox3.SelectedIndex '开机选项
            BigConfig_Sync.ConfigList(159).IndataValue = EditConfig_3.CValue  '全部开机时间
            BigConfig_Sync.ConfigList(81).IndataValue = EditConfig_6.CValue  '在线机组数量
            ' Check boxes are stored as 1 for checked and 0 for unchecked, matching the exact-1
            ' test in ReadValue.
            BigConfig_Sync.ConfigList(53).IndataValue = IIf(CheckBox1.Checked = True, 1, 0)    '均衡运行使能
            BigConfig_Sync.ConfigList(54).IndataValue = EditConfig_2.CValue  '均衡运行时间
            BigConfig_Sync.ConfigList(60).IndataValue = ComboBox4.SelectedIndex '调度机组模式
            BigConfig_Sync.ConfigList(61).IndataValue = EditConfig_4.CValue  '调度开机负载百分比
            BigConfig_Sync.ConfigList(62).IndataValue = EditConfig_5.CValue  '调度停机负载百分比
            BigConfig_Sync.ConfigList(63).IndataValue = EditConfig_10.CValue  '调度开机剩余功率
            BigConfig_Sync.ConfigList(64).IndataValue = EditConfig_7.CValue  '调度停机剩余功率
            BigConfig_Sync.ConfigList(156).IndataValue = ComboBox6.SelectedIndex '接地开关合闸失败动作
            BigConfig_Sync.ConfigList(157).IndataValue = ComboBox5.SelectedIndex  '接地开关分闸失败动作
            BigConfig_Sync.ConfigList(158).IndataValue = EditConfig_13.CValue '静态并联延时

            BigConfig_Sync.ConfigList(95).IndataValue = EditConfig_8.CValue  '频率系数
            BigConfig_Sync.ConfigList(96).IndataValue = EditConfig_9.CValue  '电压系数

            BigConfig_Sync.ConfigList(114).IndataValue = IIf(CheckBox2.Checked = True, 1, 0)   'GOV下垂使能
            BigConfig_Sync.ConfigList(115).IndataValue = EditConfig_11.CValue 'GOV下垂空载频率
            BigConfig_Sync.ConfigList(116).IndataValue = EditConfig_12.CValue 'GOV下垂满载频率
            BigConfig_Sync.ConfigList(117).IndataValue = IIf(CheckBox3.Checked = True, 1, 0)  'AVR下垂使能
            BigConfig_Sync.ConfigList(118).IndataValue = EditConfig_15.CValue  'AVR下垂空载电压
            BigConfig_Sync.ConfigList(119).IndataValue = EditConfig_14.CValue  'AVR下垂满载电压

            BigConfig_Sync.ConfigList(160).IndataValue = IIf(CheckBox4.Checked = True, 1, 0)
            BigConfig_Sync.ConfigList(161).IndataValue = EditConfig_16.CValue '经济油耗百分比
            BigConfig_Sync.ConfigList(162).IndataValue = EditConfig_17.CValue '经济油耗交换功率

        Catch ex As Exception
            ' Entries assigned before the failing line are already changed in ConfigList, and
            ' nothing is rolled back.
            MsgBox(Me.Text + " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    ''' <summary>
    ''' Language 0 gives simplified Chinese captions, 2 gives traditional Chinese, and any other
    ''' value falls through to English. Group boxes, labels and check boxes take Text, while
    ''' EditConfig controls take CName.
    ''' </summary>
    Private Sub Linguister()
        If Common.Language = 0 Then
            Me.GroupBox1.Text = "多机通讯链路"
            EditConfig_1.CName = "多机通讯数量"
            Me.Label1.Text = "通讯报警动作"
            Me.Label2.Text = "通讯速率"
            Me.GroupBox2.Text = "运行时加载方案"
            Me.Label3.Text = "开机选项"
            EditConfig_3.CName = "全部开机时间"
            EditConfig_6.CName = "在线机组数量"
            CheckBox1.Text = "均衡运行使能"
            EditConfig_2.CName = "均衡运行时间"
            Me.GroupBox4.Text = "调度其他发电机组"
            Me.Label4.Text = "调度机组模式"
            EditConfig_4.CName = "调度开机负载百分比"
            EditConfig_5.CName = "调度停机负载百分比"
            EditConfig_10.CName = "调度开机可用功率"
            EditConfig_7.CName = "调度停机可用功率"
            Me.GroupBox5.Text = "其他"
            Me.Label6.Text = "接地开关合闸失败动作"
            Me.Label5.Text = "接地开关分闸失败动作"
            EditConfig_8.CName = "频率系数(%)"
            EditConfig_9.CName = "电压系数(%)"
            EditConfig_13.CName = "静态并联延时"

            Me.CheckBox2.Text = "GOV下垂使能"
            Me.EditConfig_11.CName = "GOV下垂空载频率"
            Me.EditConfig_12.CName = "GOV下垂满载频率"

            Me.CheckBox3.Text = "AVR下垂使能"
            Me.EditConfig_15.CName = "AVR下垂空载电压"
            Me.EditConfig_14.CName = "AVR下垂满载电压"
            '经济油耗
            Me.CheckBox4.Text = "经济油耗使能"
            Me.EditConfig_16.CName = "经济油耗百分比"
            Me.EditConfig_17.CName = "经济油耗交换功率"

        ElseIf Common.Language = 2 Then
            '繁体中文
            Me.GroupBox1.Text = "多機通訊鏈路"
            EditConfig_1.CName = "多機通訊數量"
            Me.Label1.Text = "通訊報警動作"
            Me.Label2.Text = "通訊速率"
            Me.GroupBox2.Text = "運行時加載方案"
            Me.Label3.Text = "開機選項"
            EditConfig_3.CName = "全部開機時間"
            EditConfig_6.CName = "在綫機組數量"
            CheckBox1.Text = "均衡運行使能"
            EditConfig_2.CName = "均衡運行時間"
            Me.GroupBox4.Text = "調度其他發電機組"
            Me.Label4.Text = "調度機組模式"
            EditConfig_4.CName = "調度開機負載百分比"
            EditConfig_5.CName = "調度停機負載百分比"
            EditConfig_10.CName = "調度開機可用功率"
            EditConfig_7.CName = "調度停機可用功率"
            Me.GroupBox5.Text = "其他"
            Me.Label6.Text = "接地開關合閘失敗動作"
            Me.Label5.Text = "接地開關分閘失敗動作"
            EditConfig_8.CName = "頻率係數(%)"
            EditConfig_9.CName = "電壓係數(%)"
            EditConfig_13.CName = "靜態幷聯延時"

            Me.CheckBox2.Text = "GOV下垂使能"
            Me.EditConfig_11.CName = "GOV下垂空載頻率"
            Me.EditConfig_12.CName = "GOV下垂滿載頻率"
            Me.CheckBox3.Text = "AVR下垂使能"

            Me.EditConfig_15.CName = "AVR下垂空載電壓"
            Me.EditConfig_14.CName = "AVR下垂滿載電壓"
            '經濟油耗
            Me.CheckBox4.Text = "經濟油耗使能"
            Me.EditConfig_16.CName = "經濟油耗百分比"
            Me.EditConfig_17.CName = "經濟油耗交換功率"

        Else
            ' Several captions in this branch are assigned more than once, and the last assignment
            ' wins. For example, EditConfig_4 goes "Hours", then "Calling for More Sets", and
            ' finally "Call MoreSets(%)".
            Me.GroupBox1.Text = "MSC Link"
            GroupBox2.Text = "Load Demand"
            CheckBox1.Text = "Balance Engine Hours"
            Me.Label1.Text = "Too Few Modules Action"
            Me.Label2.Text = "MSC Baud Rate"
            Me.Label3.Text = "Starting Options"
            EditConfig_1.CName = "MSC Number"
            EditConfig_4.CName = "Hours"
            EditConfig_4.CName = "Calling for More Sets"
            EditConfig_5.CName = "Calling for Less Sets"

            '多机
            GroupBox1.Text = "MSC Link"
            EditConfig_1.CName = "Num.On MSC Bus"
            Label1.Text = "MSC Fail Act"
            Label2.Text = "MSC Baud Rate"

            '开机控制
            GroupBox2.Text = "Load Demand"
            Label3.Text = "Starting Option"
            EditConfig_3.CName = "Start All Time"
            EditConfig_6.CName = "Sets on Bus"
            CheckBox1.Text = "Balance Enable"
            EditConfig_2.CName = "Balance Hours"

            '调度其他发电机组
            GroupBox4.Text = "Calling for More Sets"
            Label4.Text = "Call Sets Mode"
            EditConfig_4.CName = "Call MoreSets(%)"
            EditConfig_5.CName = "Call LessSets(%)"
            EditConfig_10.CName = "Call MoreSets(W)"
            EditConfig_7.CName = "Call LessSets(W)"

            '其他
            GroupBox5.Text = "Other"
            Label6.Text = "G. Relay C Fail"
            Label5.Text = "G. Relay O Fail"
            EditConfig_8.CName = "Freq Feedback(%)"
            EditConfig_9.CName = "Volt Feedback(%)"

            EditConfig_13.CName = "StaticPara.Delay"

            'GOV下垂
            CheckBox2.Text = "GOV Droop Enabled"
            EditConfig_11.CName = "Off-Load Frequency"
            EditConfig_12.CName = "Full-Load Frequency"

            'AVR下垂
            CheckBox3.Text = "AVR Droop Enabled"
            EditConfig_15.CName = "Off-Load Voltage"
            EditConfig_14.CName = "Full-Load Voltage"

            '经济油耗
            Me.CheckBox4.Text = "Economy Fuel Enabled"
            Me.EditConfig_16.CName = "Economy Fuel(%)"
            Me.EditConfig_17.CName = "Economy Sawp(W)"
        End If
    End Sub
    Private Sub Frm_3MultiSet_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.MouseEnter
        ' Moving the pointer onto the form pulls focus to CheckBox1, away from any field being
        ' edited.
        CheckBox1.Focus()
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Panel6's controls can be edited only while CheckBox1 is checked. Disabling the panel
        ' does not stop WriteValue from reading the controls it lists.
        Panel6.Enabled = CheckBox1.Checked
    End Sub

    Private Sub Panel13_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel13.MouseEnter
        ' Panel13 repeats the form's pointer-enter focus move.
        CheckBox1.Focus()
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        ' CheckBox2 gates Panel14 in the same way CheckBox1 gates Panel6.
        Panel14.Enabled = CheckBox2.Checked
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        ' CheckBox3 gates Panel15 in the same way.
        Panel15.Enabled = CheckBox3.Checked
    End Sub

    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        ' CheckBox4 gates Panel16 in the same way.
        Panel16.Enabled = CheckBox4.Checked
    End Sub

    Private Sub ComboBox4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox4.SelectedIndexChanged
        ' Index 0 makes the percentage thresholds (EditConfig_4 and 5) editable and locks the
        ' power thresholds (EditConfig_10 and 7). Any other index, including -1, does the reverse,
        ' and all four values are still written back.
        If ComboBox4.SelectedIndex = 0 Then
            EditConfig_4.Enabled = True
            EditConfig_5.Enabled = True
            EditConfig_10.Enabled = False
            EditConfig_7.Enabled = False
        Else
            EditConfig_4.Enabled = False
            EditConfig_5.Enabled = False
            EditConfig_10.Enabled = True
            EditConfig_7.Enabled = True
        End If
    End Sub
End Class
