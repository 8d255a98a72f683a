' Loads thirty numbered entries of BigConfig_Timer.ConfigList into the edit controls, check boxes
' and combo boxes of a timer settings form, and copies them back out again. Load sets the captions
' for the current Language, fills both combo boxes, then calls ReadValue. Closing the form calls
' WriteValue, and re-enabling it calls one or the other depending on ReadValueFlag. ReadValue and
' WriteValue share one fixed control-to-index map that is not in index order, so both must be
' changed together. Each check box also switches a matching panel on or off.
Imports NorleNix.Common

Public Class Frm_Timer

    ''' <summary>
    ''' Only the change to enabled does anything; becoming disabled is ignored. ReadValueFlag
    ''' chooses the direction: True refreshes the controls from ConfigList, False pushes the current
    ''' control values into it.
    ''' </summary>
    Private Sub Frm_Mains_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Closing saves the form's values into ConfigList, so edits are kept even when the form is not
    ''' re-enabled afterwards.
    ''' </summary>
    Private Sub Frm_Mains_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Call WriteValue()
    End Sub

    ''' <summary>
    ''' Order matters: the combo boxes must hold their items before ReadValue sets SelectedIndex, or
    ''' that assignment throws and ReadValue stops at that point.
    ''' </summary>
    Private Sub Frm_Mains_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Linguister()
        ' Both combo boxes receive the same ParaSet_9700 entries, and the values stored at entries
        ' 18 and 21 are used directly as indices into this list.
        Common_9700.AddComboItem(ComboBox1, ParaSet_9700.AssociatedSensor_C, ParaSet_9700.AssociatedSensor_TW, ParaSet_9700.AssociatedSensor_E)
        Common_9700.AddComboItem(ComboBox2, ParaSet_9700.AssociatedSensor_C, ParaSet_9700.AssociatedSensor_TW, ParaSet_9700.AssociatedSensor_E)

        Call ReadValue()

    End Sub

    ''' <summary>
    ''' Copies ConfigList values into the controls. The assignments run in order inside one Try, so
    ''' a failure, such as a combo index outside the item range, leaves the earlier controls updated
    ''' and the later ones untouched, then shows a message instead of propagating.
    ''' </summary>
    Private Sub ReadValue()
        Try
            ' Only a stored 1 checks the box; 0, 2 or any other value clears it, and
            ' CheckBox1_CheckedChanged then updates Panel4.
            CheckBox1.Checked = IIf(BigConfig_Timer.ConfigList(13).IndataValue = 1, True, False)
            EditConfig_1.CValue = BigConfig_Timer.ConfigList(0).IndataValue
            EditConfig_2.CValue = BigConfig_Timer.ConfigList(2).IndataValue
            EditConfig_3.CValue = BigConfig_Timer.ConfigList(3).IndataValue
            EditConfig_4.CValue = BigConfig_Timer.ConfigList(4).IndataValue
            EditConfig_5.CValue = BigConfig_Timer.ConfigList(5).IndataValue
            EditConfig_6.CValue = BigConfig_Timer.ConfigList(6).IndataValue
            EditConfig_7.CValue = BigConfig_Timer.ConfigList(7).IndataValue

            ' EditConfig_8 is bound to entry 1, not 8; entries 8 to 12 go to EditConfig_9 through
            ' EditConfig_13, and WriteValue uses the same pairing.
            EditConfig_8.CValue = BigConfig_Timer.ConfigList(1).IndataValue
            EditConfig_9.CValue = BigConfig_Timer.ConfigList(8).IndataValue
            EditConfig_10.CValue = BigConfig_Timer.ConfigList(9).IndataValue
            EditConfig_11.CValue = BigConfig_Timer.ConfigList(10).IndataValue
            EditConfig_12.CValue = BigConfig_Timer.ConfigList(11).IndataValue
            EditConfig_13.CValue = BigConfig_Timer.ConfigList(12).IndataValue

            EditConfig_14.CValue = BigConfig_Timer.ConfigList(14).IndataValue
            EditConfig_15.CValue = BigConfig_Timer.ConfigList(15).IndataValue
            EditConfig_16.CValue = BigConfig_Timer.ConfigList(16).IndataValue

            CheckBox2.Checked = IIf(BigConfig_Timer.ConfigList(17).IndataValue = 1, True, False)
            ' SelectedIndex takes the raw stored number: a value of 1 selects the second item,
            ' while a value past the last item raises an exception that is caught below.
            ComboBox1.SelectedIndex = BigConfig_Timer.ConfigList(18).IndataValue
            EditConfig_18.CValue = BigConfig_Timer.ConfigList(19).IndataValue
            CheckBox3.Checked = IIf(BigConfig_Timer.ConfigList(20).IndataValue = 1, True, False)
            ComboBox2.SelectedIndex = BigConfig_Timer.ConfigList(21).IndataValue
            ' EditConfig_17 pairs with entry 22 and EditConfig_18 with entry 19, so the numbering
            ' of these two controls is crossed relative to their entries.
            EditConfig_17.CValue = BigConfig_Timer.ConfigList(22).IndataValue
            EditConfig_19.CValue = BigConfig_Timer.ConfigList(23).IndataValue

            ' Even and odd entries interleave here: EditConfig_20 to EditConfig_23 map to entries
            ' 25, 27, 24 and 26 respectively.
            EditConfig_20.CValue = BigConfig_Timer.ConfigList(25).IndataValue
            EditConfig_21.CValue = BigConfig_Timer.ConfigList(27).IndataValue
            EditConfig_22.CValue = BigConfig_Timer.ConfigList(24).IndataValue
            EditConfig_23.CValue = BigConfig_Timer.ConfigList(26).IndataValue

            EditConfig_24.CValue = BigConfig_Timer.ConfigList(28).IndataValue
            EditConfig_25.CValue = BigConfig_Timer.ConfigList(29).IndataValue

        Catch ex As Exception
            ' The message names only the form's title and the method; the details in ex are not
            ' shown.
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of ReadValue, writing each control back to the same entry it was read from; keep both
    ''' methods in step when adding or moving a field.
    ''' </summary>
    Private Sub WriteValue()
        Try
            ' Check boxes are stored as 1 or 0 only, so a stored 2 that ReadValue showed as
            ' unchecked comes back as 0 after a save.
            BigConfig_Timer.ConfigList(13).IndataValue = IIf(CheckBox1.Checked = True, 1, 0)
            BigConfig_Timer.ConfigList(0).IndataValue = EditConfig_1.CValue
            BigConfig_Timer.ConfigList(2).IndataValue = EditConfig_2.CValue
            BigConfig_Timer.ConfigList(3).IndataValue = EditConfig_3.CValue
            BigConfig_Timer.ConfigList(4).IndataValue = EditConfig_4.CValue
            BigConfig_Timer.ConfigList(5).IndataValue = EditConfig_5.CValue
            BigConfig_Timer.ConfigList(6).IndataValue = EditConfig_6.CValue
            BigConfig_Timer.ConfigList(7).IndataValue = EditConfig_7.CValue

            BigConfig_Timer.ConfigList(1).IndataValue = EditConfig_8.CValue
            BigConfig_Timer.ConfigList(8).IndataValue = EditConfig_9.CValue
            BigConfig_Timer.ConfigList(9).IndataValue = EditConfig_10.CValue
            BigConfig_Timer.ConfigList(10).IndataValue = EditConfig_11.CValue
            BigConfig_Timer.ConfigList(11).IndataValue = EditConfig_12.CValue
            BigConfig_Timer.ConfigList(12).IndataValue = EditConfig_13.CValue

            BigConfig_Timer.ConfigList(14).IndataValue = EditConfig_14.CValue
            BigConfig_Timer.ConfigList(15).IndataValue = EditConfig_15.CValue
            BigConfig_Timer.ConfigList(16).IndataValue = EditConfig_16.CValue

            BigConfig_Timer.ConfigList(17).IndataValue = IIf(CheckBox2.Checked = True, 1, 0)
            ' SelectedIndex is saved as is, so a combo box with no selection stores -1.
            BigConfig_Timer.ConfigList(18).IndataValue = ComboBox1.SelectedIndex
            BigConfig_Timer.ConfigList(19).IndataValue = EditConfig_18.CValue
            BigConfig_Timer.ConfigList(20).IndataValue = IIf(CheckBox3.Checked = True, 1, 0)
            BigConfig_Timer.ConfigList(21).IndataValue = ComboBox2.SelectedIndex
            BigConfig_Timer.ConfigList(22).IndataValue = EditConfig_17.CValue
            BigConfig_Timer.ConfigList(23).IndataValue = EditConfig_19.CValue

            BigConfig_Timer.ConfigList(25).IndataValue = EditConfig_20.CValue
            BigConfig_Timer.ConfigList(27).IndataValue = EditConfig_21.CValue
            BigConfig_Timer.ConfigList(24).IndataValue = EditConfig_22.CValue
            BigConfig_Timer.ConfigList(26).IndataValue = EditConfig_23.CValue

            BigConfig_Timer.ConfigList(28).IndataValue = EditConfig_24.CValue
            BigConfig_Timer.ConfigList(29).IndataValue = EditConfig_25.CValue

        Catch ex As Exception
            ' As in ReadValue, a failure part way through leaves the earlier entries already
            ' overwritten.
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Sets only captions and names, never values. Chinese and TraditionalChinese get their own
    ''' text, and every other Language value falls back to English.
    ''' </summary>
    Public Sub Linguister()
        If Language = _Language.Chinese Then
            GroupBox6.Text = "开机定时器"
            EditConfig_1.CName = "开机延时"
            EditConfig_2.CName = "预热时间"
            EditConfig_3.CName = "起动时间"
            EditConfig_4.CName = "起动间隔时间"
            EditConfig_5.CName = "安全运行时间"
            EditConfig_6.CName = "开机怠速时间"
            EditConfig_7.CName = "高速暖机时间"

            GroupBox1.Text = "停机定时器"
            EditConfig_8.CName = "停机延时"
            EditConfig_9.CName = "高速散热时间"
            EditConfig_10.CName = "停机怠速时间"
            EditConfig_11.CName = "得电停机时间"
            EditConfig_12.CName = "等待停稳时间"
            EditConfig_13.CName = "停稳后时间"

            CheckBox1.Text = "燃气定时器"
            EditConfig_14.CName = "燃气加浓时间"
            EditConfig_15.CName = "燃气打开延时"
            EditConfig_16.CName = "点火关闭延时"

            CheckBox2.Text = "智能预热时间"
            Label1.Text = "传感器选择"
            EditConfig_18.CName = "设置值"
            CheckBox3.Text = "智能开机怠速时间"
            Label2.Text = "传感器选择"
            EditConfig_17.CName = "设置值"
        ElseIf Language = _Language.TraditionalChinese Then
            GroupBox6.Text = "開機定時器"
            EditConfig_1.CName = "開機延時"
            EditConfig_2.CName = "預熱時間"
            EditConfig_3.CName = "起動時間"
            EditConfig_4.CName = "起動間隔時間"
            EditConfig_5.CName = "安全運行時間"
            EditConfig_6.CName = "開機怠速時間"
            EditConfig_7.CName = "高速暖機時間"

            GroupBox1.Text = "停機定時器"
            EditConfig_8.CName = "停機延時"
            EditConfig_9.CName = "高速散熱時間"
            EditConfig_10.CName = "停機怠速時間"
            EditConfig_11.CName = "得電停機時間"
            EditConfig_12.CName = "等待停穩時間"
            EditConfig_13.CName = "停穩后时间"

            CheckBox1.Text = "燃氣定時器"
            EditConfig_14.CName = "燃氣加濃時間"
            EditConfig_15.CName = "燃氣打開延時"
            EditConfig_16.CName = "點火關閉延時"

            CheckBox2.Text = "智能預熱時間"
            Label1.Text = "傳感器選擇"
            EditConfig_18.CName = "設置值"
            CheckBox3.Text = "智能開機怠速時間"
            Label2.Text = "傳感器選擇"
            EditConfig_17.CName = "設置值"
        Else
            GroupBox6.Text = "Start Timers"
            EditConfig_1.CName = "Start Delay"
            EditConfig_2.CName = "Pre-heat Delay"
            EditConfig_3.CName = "Cranking Time"
            EditConfig_4.CName = "Crank Rest Time"
            EditConfig_5.CName = "Safety On Delay"
            EditConfig_6.CName = "Start Idle Time"
            EditConfig_7.CName = "Warming Up Time"

            GroupBox1.Text = "Stopping Timers"
            EditConfig_8.CName = "Stop Delay"
            EditConfig_9.CName = "Cooling Time"
            EditConfig_10.CName = "Stop Idle Time"
            EditConfig_11.CName = "ETS Hold Time"
            EditConfig_12.CName = "Fail to Stop Delay"
            EditConfig_13.CName = "After Stop Time"

            CheckBox1.Text = "Gas Engine Time"
            EditConfig_14.CName = "Choke On Time"
            EditConfig_15.CName = "Gas On Delay"
            EditConfig_16.CName = "Ignition Off"

            CheckBox2.Text = "Smart Pre-heat "
            Label1.Text = "Sensor Type"
            EditConfig_18.CName = "SetVal"
            CheckBox3.Text = "Smart StartIdle "
            Label2.Text = "Sensor Type"
            EditConfig_17.CName = "SetVal"
        End If
    End Sub

    ''' <summary>
    ''' Panel4 follows CheckBox1 whenever its state changes, including changes made by ReadValue;
    ''' CheckedChanged is raised only on an actual change, so loading the same state again leaves
    ''' the panel as it is.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Panel4.Enabled = CheckBox1.Checked
    End Sub

    ''' <summary>
    ''' Same pattern: Panel5 follows CheckBox2 here and Panel6 follows CheckBox3 below.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Panel5.Enabled = CheckBox2.Checked
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        Panel6.Enabled = CheckBox3.Checked
    End Sub

End Class
