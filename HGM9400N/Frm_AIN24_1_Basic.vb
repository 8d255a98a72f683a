' Edits the configuration of two analog expansion modules by copying entries of two configuration
' tables into checkboxes, combo boxes and EditConfig controls, and copying them back. Load sets
' the captions, builds the channel checkbox array, fills the action combos and then reads the
' tables. Each time the form becomes enabled, the shared ReadValueFlag decides the direction: pull
' from the tables or push the controls back. Closing the form always pushes. The second table is
' read through IDX_E_AIN_ constants but written through literal indices 498 to 507, so a change on
' one side must be matched on the other.
Imports NorleNix
Public Class Frm_AIN24_1_Basic

    ''' <summary>
    ''' EnabledChanged fires on both enabling and disabling, but only the transition to enabled
    ''' triggers a transfer.
    ''' </summary>
    Private Sub Frm_AIN24_1_Basic_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Enabled = True Then
            If Define_9400N.ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Writing on close keeps the user's edits in the tables even if the form is never re-enabled
    ''' afterwards.
    ''' </summary>
    Private Sub Frm_AIN24_1_Basic_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Sub Frm_AIN24_1_Basic_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Linguister()
        ' Must run before ReadValue, which indexes this array. CheckBox(13) gives 14 slots (0 to
        ' 13). Slot i stands for bit i of ConfigList(2), so CheckBox3 is bit 0 and CheckBox16 is
        ' bit 13.
        chks = New CheckBox(13) {CheckBox3, CheckBox4, CheckBox5, CheckBox6, CheckBox7, _
                                 CheckBox8, CheckBox9, CheckBox10, CheckBox11, CheckBox12, CheckBox13, CheckBox14, _
                                 CheckBox15, CheckBox16}
        ' The combos are filled before ReadValue because stored values are assigned directly to
        ' SelectedIndex. A value outside the range of items these calls add would make that
        ' assignment throw.
        AddComboItem(ComboBox1, Action_C, Action_TW, Action_E)
        AddComboItem(ComboBox2, Action_C, Action_TW, Action_E)
        AddComboItem(ComboBox3, Action_C, Action_TW, Action_E)
        AddComboItem(ComboBox4, Action_C, Action_TW, Action_E)
        ReadValue()
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        ' Setting Checked in ReadValue raises this handler whenever the value actually changes, so
        ' the panel's enabled state follows the loaded flag.
        Panel_0.Enabled = CheckBox2.Checked
    End Sub

    ''' <summary>
    ''' Order matters: the array position is the bit position used by both ReadValue and WriteValue.
    ''' </summary>
    Dim chks() As CheckBox
    Private Sub ReadValue()
        ' Only the value 1 counts as checked; 0 or any other stored value leaves the box
        ' unchecked.
        CheckBox1.Checked = IIf(BigConfig_EXPAIN24_1.ConfigList(0).IndataValue = 1, True, False)
        ComboBox1.SelectedIndex = BigConfig_EXPAIN24_1.ConfigList(1).IndataValue

        ' The first table's entries are not in control order: 3 is the flag, 7 the action, and 4,
        ' 5 and 6 the set, return and delay values.
        CheckBox2.Checked = IIf(BigConfig_EXPAIN24_1.ConfigList(3).IndataValue = 1, True, False)
        ComboBox2.SelectedIndex = BigConfig_EXPAIN24_1.ConfigList(7).IndataValue

        EditConfig_6.CValue = BigConfig_EXPAIN24_1.ConfigList(4).IndataValue
        EditConfig_15.CValue = BigConfig_EXPAIN24_1.ConfigList(5).IndataValue
        EditConfig_5.CValue = BigConfig_EXPAIN24_1.ConfigList(6).IndataValue

        '2号
        CheckBox17.Checked = IIf(BigConfig_EXPAIN24_2.ConfigList(IDX_E_AIN_USE_FLAG).IndataValue = 1, True, False)
        ComboBox3.SelectedIndex = BigConfig_EXPAIN24_2.ConfigList(IDX_E_AIN_TRAMP_ACTION).IndataValue

        EditConfig_3.CValue = BigConfig_EXPAIN24_2.ConfigList(IDX_E_AIN_TRAMP_VALUE).IndataValue
        EditConfig_1.CValue = BigConfig_EXPAIN24_2.ConfigList(IDX_E_AIN_TRAMP_RETURN).IndataValue
        EditConfig_2.CValue = BigConfig_EXPAIN24_2.ConfigList(IDX_E_AIN_TRAMP_DELAY).IndataValue

        CheckBox18.Checked = IIf(BigConfig_EXPAIN24_2.ConfigList(IDX_E_AIN_TDVALDIF_FLAG).IndataValue = 1, True, False)
        ComboBox4.SelectedIndex = BigConfig_EXPAIN24_2.ConfigList(IDX_E_AIN_TDVALDIF_ACTION).IndataValue

        EditConfig_8.CValue = BigConfig_EXPAIN24_2.ConfigList(IDX_E_AIN_TDVALDIF_VALUE).IndataValue
        EditConfig_4.CValue = BigConfig_EXPAIN24_2.ConfigList(IDX_E_AIN_TDVALDIF_RETURN).IndataValue
        EditConfig_7.CValue = BigConfig_EXPAIN24_2.ConfigList(IDX_E_AIN_TDVALDIF_DELAY).IndataValue

        ' Unpacks the channel bitmask. For example, a stored value of 5 (binary 101) checks
        ' CheckBox3 and CheckBox5 and clears the other twelve.
        For i0 As Byte = 0 To 13
            ' &HFS is a Short 15, so the shift count is masked to 0 to 15. For i0 from 0 to 13 the
            ' mask changes nothing.
            If ((BigConfig_EXPAIN24_1.ConfigList(2).IndataValue >> (i0 And &HFS)) And 1) = 1 Then
                chks(i0).Checked = True
            Else
                chks(i0).Checked = False
            End If
        Next
    End Sub

    ''' <summary>
    ''' Mirror of ReadValue. Every control is written back to the same entry it was read from, so
    ''' the two methods must be edited together.
    ''' </summary>
    Private Sub WriteValue()
        BigConfig_EXPAIN24_1.ConfigList(0).IndataValue = IIf(CheckBox1.Checked = True, 1, 0)
        ' If no item is selected, SelectedIndex is -1, and that value is stored as is.
        BigConfig_EXPAIN24_1.ConfigList(1).IndataValue = ComboBox1.SelectedIndex
        BigConfig_EXPAIN24_1.ConfigList(3).IndataValue = IIf(CheckBox2.Checked = True, 1, 0)
        BigConfig_EXPAIN24_1.ConfigList(7).IndataValue = ComboBox2.SelectedIndex

        BigConfig_EXPAIN24_1.ConfigList(4).IndataValue = EditConfig_6.CValue
        BigConfig_EXPAIN24_1.ConfigList(5).IndataValue = EditConfig_15.CValue
        BigConfig_EXPAIN24_1.ConfigList(6).IndataValue = EditConfig_5.CValue

        '2号
        BigConfig_EXPAIN24_2.ConfigList(498).IndataValue = IIf(CheckBox17.Checked = True, 1, 0)
        BigConfig_EXPAIN24_2.ConfigList(502).IndataValue = ComboBox3.SelectedIndex

        BigConfig_EXPAIN24_2.ConfigList(499).IndataValue = EditConfig_3.CValue
        BigConfig_EXPAIN24_2.ConfigList(500).IndataValue = EditConfig_1.CValue
        BigConfig_EXPAIN24_2.ConfigList(501).IndataValue = EditConfig_2.CValue

        BigConfig_EXPAIN24_2.ConfigList(503).IndataValue = IIf(CheckBox18.Checked = True, 1, 0)
        BigConfig_EXPAIN24_2.ConfigList(507).IndataValue = ComboBox4.SelectedIndex

        BigConfig_EXPAIN24_2.ConfigList(504).IndataValue = EditConfig_8.CValue
        BigConfig_EXPAIN24_2.ConfigList(505).IndataValue = EditConfig_4.CValue
        BigConfig_EXPAIN24_2.ConfigList(506).IndataValue = EditConfig_7.CValue

        ' Each pass feeds the current mask into BitSet along with the checkbox state and bit index
        ' i0, then stores the result. The next pass therefore starts from the previous one, and
        ' all 14 channel bits are applied in turn.
        For i0 As Byte = 0 To 13
            BigConfig_EXPAIN24_1.ConfigList(2).IndataValue = SharedFun.BitSet(chks(i0).Checked, BigConfig_EXPAIN24_1.ConfigList(2).IndataValue, i0)
        Next
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Disabling the panel blocks editing of this module's controls, but WriteValue still
        ' copies their values out.
        Panel3.Enabled = CheckBox1.Checked
    End Sub

    Private Sub CheckBox17_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox17.CheckedChanged
        ' Same pattern for the exhaust alarm group: the flag checkbox gates its panel.
        Panel2.Enabled = CheckBox17.Checked
    End Sub
    Private Sub CheckBox18_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox18.CheckedChanged
        ' Same pattern for the temperature-difference alarm group.
        Panel4.Enabled = CheckBox18.Checked
    End Sub

    Sub Linguister()
        ' Any language value other than the two Chinese variants falls through to the English
        ' captions.
        If Common.Language = Common._Language.Chinese Then
            Me.CheckBox1.Text = "扩展AIN24 1"
            Me.Label1.Text = "通信失败动作"
            Me.CheckBox2.Text = "缸温报警设置"
            Me.Label3.Text = "动作"
            Me.EditConfig_6.CName = "设置值"
            Me.EditConfig_15.CName = "返回值"
            Me.EditConfig_5.CName = "延时值"

            Me.CheckBox17.Text = "排温报警设置"
            Me.Label2.Text = "动作"
            Me.EditConfig_3.CName = "设置值"
            Me.EditConfig_1.CName = "返回值"
            Me.EditConfig_2.CName = "延时值"

            Me.CheckBox18.Text = "缸温差大报警"
            Me.Label4.Text = "动作"
            Me.EditConfig_8.CName = "设置值"
            Me.EditConfig_4.CName = "返回值"
            Me.EditConfig_7.CName = "延时值"

            ' The caption order mirrors the bitmask: CheckBox3 to CheckBox14 are cylinders 1 to 12
            ' (bits 0 to 11), and CheckBox15 and CheckBox16 are exhaust ports 1 and 2 (bits 12 and
            ' 13).
            Me.GroupBox3.Text = "K分度通道设置"
            Me.CheckBox3.Text = "缸温1"
            Me.CheckBox4.Text = "缸温2"
            Me.CheckBox5.Text = "缸温3"
            Me.CheckBox6.Text = "缸温4"
            Me.CheckBox7.Text = "缸温5"
            Me.CheckBox8.Text = "缸温6"
            Me.CheckBox9.Text = "缸温7"
            Me.CheckBox10.Text = "缸温8"
            Me.CheckBox11.Text = "缸温9"
            Me.CheckBox12.Text = "缸温10"
            Me.CheckBox13.Text = "缸温11"
            Me.CheckBox14.Text = "缸温12"
            Me.CheckBox15.Text = "排气口温度1"
            Me.CheckBox16.Text = "排气口温度2"
        ElseIf Common.Language = Common._Language.TW Then
            ' Traditional-script branch. It sets the same controls as the simplified branch, so a
            ' control added there needs a caption here too.
            Me.CheckBox1.Text = "擴展AIN24 1"
            Me.Label1.Text = "通信失敗動作"
            Me.CheckBox2.Text = "缸溫報警設置"
            Me.Label3.Text = "動作"
            Me.EditConfig_6.CName = "設置值"
            Me.EditConfig_15.CName = "返回值"
            Me.EditConfig_5.CName = "延時值"

            Me.CheckBox17.Text = "排溫報警設置"
            Me.Label2.Text = "動作"
            Me.EditConfig_3.CName = "設置值"
            Me.EditConfig_1.CName = "返回值"
            Me.EditConfig_2.CName = "延時值"

            Me.CheckBox18.Text = "缸溫差大報警"
            Me.Label4.Text = "動作"
            Me.EditConfig_8.CName = "設置值"
            Me.EditConfig_4.CName = "返回值"
            Me.EditConfig_7.CName = "延時值"


            Me.GroupBox3.Text = "K分度通道設置"
            Me.CheckBox3.Text = "缸溫1"
            Me.CheckBox4.Text = "缸溫2"
            Me.CheckBox5.Text = "缸溫3"
            Me.CheckBox6.Text = "缸溫4"
            Me.CheckBox7.Text = "缸溫5"
            Me.CheckBox8.Text = "缸溫6"
            Me.CheckBox9.Text = "缸溫7"
            Me.CheckBox10.Text = "缸溫8"
            Me.CheckBox11.Text = "缸溫9"
            Me.CheckBox12.Text = "缸溫10"
            Me.CheckBox13.Text = "缸溫11"
            Me.CheckBox14.Text = "缸溫12"
            Me.CheckBox15.Text = "排氣口溫度1"
            Me.CheckBox16.Text = "排氣口溫度2"

        Else
            ' English fallback. It covers the same controls as the two Chinese branches.
            Me.CheckBox1.Text = "Expansion AIN24 1"
            Me.Label1.Text = "Com Fail"
            Me.CheckBox2.Text = "Cyl Temp Alarm"
            Me.Label3.Text = "Action"
            Me.EditConfig_6.CName = "SetVal"
            Me.EditConfig_15.CName = "Return"
            Me.EditConfig_5.CName = "Delay"
            Me.CheckBox17.Text = "Exhaust Alarm"
            Me.Label2.Text = "Action"
            Me.EditConfig_3.CName = "SetVal"
            Me.EditConfig_1.CName = "Return"
            Me.EditConfig_2.CName = "Delay"

            Me.CheckBox18.Text = "Cyl Temp Diff"
            Me.Label4.Text = "Action"
            Me.EditConfig_8.CName = "SetVal"
            Me.EditConfig_4.CName = "Return"
            Me.EditConfig_7.CName = "Delay"

            Me.GroupBox3.Text = "K Channel"
            Me.CheckBox3.Text = "Cylinder Temperature 1"
            Me.CheckBox4.Text = "Cylinder Temperature 2"
            Me.CheckBox5.Text = "Cylinder Temperature 3"
            Me.CheckBox6.Text = "Cylinder Temperature 4"
            Me.CheckBox7.Text = "Cylinder Temperature 5"
            Me.CheckBox8.Text = "Cylinder Temperature 6"
            Me.CheckBox9.Text = "Cylinder Temperature 7"
            Me.CheckBox10.Text = "Cylinder Temperature 8"
            Me.CheckBox11.Text = "Cylinder Temperature 9"
            Me.CheckBox12.Text = "Cylinder Temperature 10"
            Me.CheckBox13.Text = "Cylinder Temperature 11"
            Me.CheckBox14.Text = "Cylinder Temperature 12"
            Me.CheckBox15.Text = "Exhaust Temperature 1"
            Me.CheckBox16.Text = "Exhaust Temperature 2"

        End If
    End Sub
End Class
