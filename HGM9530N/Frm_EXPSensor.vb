' Lets the user edit one sensor channel's settings: sensor type, curve, open action, four alarm
' groups and a custom name. All of these live in one of three shared configuration lists, chosen
' by the global SensorType. Load fills the combo boxes, sets the captions for the current language
' and then calls ReadValue. WriteValue copies the controls back when the form closes, and also
' when it is re-enabled while Define_9530N.ReadValueFlag is False. Each channel owns a 49-entry
' block that starts at its channel number times 49: FlexSensor_Num indexes both EXPAIN24 lists and
' FlexSensor8 indexes the EXPAIN8 list. The type combo's handler swaps the curve list and units,
' and Button1 passes the channel's curve offsets to a curve dialog through the shared CurveDefine
' object.
Imports NorleNix.Common
Public Class Frm_EXPSensor

    ''' <summary>
    ''' Only the change to enabled does anything; becoming disabled is ignored. The shared
    ''' ReadValueFlag picks the direction of the copy, so the same event can either refresh the
    ''' controls from the list or push the controls into it.
    ''' </summary>
    Private Sub Frm_EXPSensor_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled = True Then
            ' True reloads the controls from the current list contents and discards any unsaved
            ' edits in the controls.
            If Define_9530N.ReadValueFlag = True Then
                Me.ReadValue()
            Else
                ' False stores the controls into the list instead, the same copy that FormClosed
                ' performs.
                Me.WriteValue()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Closing always saves, whatever ReadValueFlag holds. WriteValue catches its own errors, so a
    ''' failed save shows a message and the close still completes.
    ''' </summary>
    Private Sub Frm_EXPSensor_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.WriteValue()
    End Sub

    ''' <summary>
    ''' Order matters here. Every combo box must hold its items before ReadValue assigns
    ''' SelectedIndex, because an index at or beyond the item count throws. ReadValue's catch would
    ''' then skip every field after the failing one.
    ''' </summary>
    Private Sub Frm_EXPSensor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '初始化
        GroupBox1.Text = TopLable.Text

        ' ComboBox0 holds the sensor types. Its index, 0 to 3, chooses the curve list and units in
        ' ComboBox0_SelectedIndexChanged.
        Common_9530N.AddComboItem(ComboBox0, ParaSet_9530N.Sensor_Type_C, ParaSet_9530N.Sensor_Type_TW, ParaSet_9530N.Sensor_Type_E)
        ' This is only the starting list. Once a type is selected, ComboBox1 is refilled from the
        ' temperature, pressure or level list.
        Common_9530N.AddComboItem(ComboBox1, ParaSet_9530N.Temperature_C, ParaSet_9530N.Temperature_TW, ParaSet_9530N.Temperature_E)
        ' ComboBox2 is the open action. The four combos below get the same action list and serve
        ' high alarm 1, high alarm 2, low alarm 1 and low alarm 2 in the order ComboBox4,
        ' ComboBox3, ComboBox5, ComboBox6, as ReadValue and WriteValue pair them.
        Common_9530N.AddComboItem(ComboBox2, ParaSet_9530N.Action_C, ParaSet_9530N.Action_TW, ParaSet_9530N.Action_E)

        Common_9530N.AddComboItem(ComboBox4, ParaSet_9530N.Action_C, ParaSet_9530N.Action_TW, ParaSet_9530N.Action_E)
        Common_9530N.AddComboItem(ComboBox3, ParaSet_9530N.Action_C, ParaSet_9530N.Action_TW, ParaSet_9530N.Action_E)
        Common_9530N.AddComboItem(ComboBox5, ParaSet_9530N.Action_C, ParaSet_9530N.Action_TW, ParaSet_9530N.Action_E)
        Common_9530N.AddComboItem(ComboBox6, ParaSet_9530N.Action_C, ParaSet_9530N.Action_TW, ParaSet_9530N.Action_E)

        ' Linguister only sets Text and CName. Calling it before the read therefore leaves every
        ' selection that ReadValue makes untouched.
        Call Linguister()

        ' If SensorType matches none of the three handled lists, ReadValue changes nothing and the
        ' controls keep their designer defaults.
        Me.ReadValue()

    End Sub

    ''' <summary>
    ''' Copies one sensor's entries into the controls. ComboBox0 is assigned first because its
    ''' change handler refills ComboBox1 and sets units, and the stored curve index must land in the
    ''' refilled list. Each alarm group is stored as enable, set, return, delay, action, although
    ''' the form shows the action first. An enable entry checks its box only when it is exactly 1;
    ''' any other value unchecks it. A stored type the list lacks leaves ComboBox0 without a
    ''' selection, so the other fields still load and WriteValue keeps the stored type.
    ''' </summary>
    Private Sub ReadValue()
        ' One Try covers the whole copy. The first exception, such as a stored curve or action
        ' index beyond its combo's items, ends the load, and every control after it keeps its
        ' previous value.
        Try

            ' In both EXPAIN24 branches the channel's fields begin at offset 8 of its block.
            ' Example: FlexSensor_Num = 2 gives base 98, so the type is entry 106, the curve 107,
            ' the open action 108, and high alarm 1 runs from 109 (enable) to 113 (action).
            If SensorType = _SensorType.EXPAIN24_1 Then   '24
                '等选择
                If BigConfig_EXPAIN24_1.ConfigList(FlexSensor_Num * 49 + 8).IndataValue < ComboBox0.Items.Count Then ComboBox0.SelectedIndex = BigConfig_EXPAIN24_1.ConfigList(FlexSensor_Num * 49 + 8).IndataValue
                '曲线
                ComboBox1.SelectedIndex = BigConfig_EXPAIN24_1.ConfigList(FlexSensor_Num * 49 + 9).IndataValue
                '动作
                ComboBox2.SelectedIndex = BigConfig_EXPAIN24_1.ConfigList(FlexSensor_Num * 49 + 10).IndataValue
                '过高报警
                CheckBox1.Checked = IIf(BigConfig_EXPAIN24_1.ConfigList(FlexSensor_Num * 49 + 11).IndataValue = 1, True, False)
                '动作
                ComboBox4.SelectedIndex = BigConfig_EXPAIN24_1.ConfigList(FlexSensor_Num * 49 + 15).IndataValue
                '设置
                EditConfig1.CValue = BigConfig_EXPAIN24_1.ConfigList(FlexSensor_Num * 49 + 12).IndataValue
                '返回
                EditConfig_1.CValue = BigConfig_EXPAIN24_1.ConfigList(FlexSensor_Num * 49 + 13).IndataValue
                '延时
                EditConfig2.CValue = BigConfig_EXPAIN24_1.ConfigList(FlexSensor_Num * 49 + 14).IndataValue
                '过高报警2
                CheckBox2.Checked = IIf(BigConfig_EXPAIN24_1.ConfigList(FlexSensor_Num * 49 + 16).IndataValue = 1, True, False)
                '动作
                ComboBox3.SelectedIndex = BigConfig_EXPAIN24_1.ConfigList(FlexSensor_Num * 49 + 20).IndataValue
                '设置
                EditConfig3.CValue = BigConfig_EXPAIN24_1.ConfigList(FlexSensor_Num * 49 + 17).IndataValue
                '返回
                EditConfig_2.CValue = BigConfig_EXPAIN24_1.ConfigList(FlexSensor_Num * 49 + 18).IndataValue
                '延时
                EditConfig4.CValue = BigConfig_EXPAIN24_1.ConfigList(FlexSensor_Num * 49 + 19).IndataValue
                '过低报警1
                CheckBox3.Checked = IIf(BigConfig_EXPAIN24_1.ConfigList(FlexSensor_Num * 49 + 21).IndataValue = 1, True, False)
                '动作
                ComboBox5.SelectedIndex = BigConfig_EXPAIN24_1.ConfigList(FlexSensor_Num * 49 + 25).IndataValue
                '设置
                EditConfig5.CValue = BigConfig_EXPAIN24_1.ConfigList(FlexSensor_Num * 49 + 22).IndataValue
                '返回
                EditConfig6.CValue = BigConfig_EXPAIN24_1.ConfigList(FlexSensor_Num * 49 + 23).IndataValue
                '延时
                EditConfig7.CValue = BigConfig_EXPAIN24_1.ConfigList(FlexSensor_Num * 49 + 24).IndataValue
                '过低报警2
                CheckBox4.Checked = IIf(BigConfig_EXPAIN24_1.ConfigList(FlexSensor_Num * 49 + 26).IndataValue = 1, True, False)
                '动作
                ComboBox6.SelectedIndex = BigConfig_EXPAIN24_1.ConfigList(FlexSensor_Num * 49 + 30).IndataValue
                '设置
                EditConfig8.CValue = BigConfig_EXPAIN24_1.ConfigList(FlexSensor_Num * 49 + 27).IndataValue
                '返回
                EditConfig9.CValue = BigConfig_EXPAIN24_1.ConfigList(FlexSensor_Num * 49 + 28).IndataValue
                '延时
                EditConfig10.CValue = BigConfig_EXPAIN24_1.ConfigList(FlexSensor_Num * 49 + 29).IndataValue

                ' The name is read from 10 entries starting at block offset 47; with
                ' FlexSensor_Num = 2 it starts at entry 145. WriteValue stores it back at the same
                ' place with string2Config.
                TextBox1.Text = stringFromConfig(BigConfig_EXPAIN24_1, FlexSensor_Num * 49 + 47, 10, False)
            ElseIf SensorType = _SensorType.EXPAIN24_2 Then   '24
                '等选择
                If BigConfig_EXPAIN24_2.ConfigList(FlexSensor_Num * 49 + 8).IndataValue < ComboBox0.Items.Count Then ComboBox0.SelectedIndex = BigConfig_EXPAIN24_2.ConfigList(FlexSensor_Num * 49 + 8).IndataValue
                '曲线
                ComboBox1.SelectedIndex = BigConfig_EXPAIN24_2.ConfigList(FlexSensor_Num * 49 + 9).IndataValue
                '动作
                ComboBox2.SelectedIndex = BigConfig_EXPAIN24_2.ConfigList(FlexSensor_Num * 49 + 10).IndataValue
                '过高报警
                CheckBox1.Checked = IIf(BigConfig_EXPAIN24_2.ConfigList(FlexSensor_Num * 49 + 11).IndataValue = 1, True, False)
                '动作
                ComboBox4.SelectedIndex = BigConfig_EXPAIN24_2.ConfigList(FlexSensor_Num * 49 + 15).IndataValue
                '设置
                EditConfig1.CValue = BigConfig_EXPAIN24_2.ConfigList(FlexSensor_Num * 49 + 12).IndataValue
                '返回
                EditConfig_1.CValue = BigConfig_EXPAIN24_2.ConfigList(FlexSensor_Num * 49 + 13).IndataValue
                '延时
                EditConfig2.CValue = BigConfig_EXPAIN24_2.ConfigList(FlexSensor_Num * 49 + 14).IndataValue
                '过高报警2
                CheckBox2.Checked = IIf(BigConfig_EXPAIN24_2.ConfigList(FlexSensor_Num * 49 + 16).IndataValue = 1, True, False)
                '动作
                ComboBox3.SelectedIndex = BigConfig_EXPAIN24_2.ConfigList(FlexSensor_Num * 49 + 20).IndataValue
                '设置
                EditConfig3.CValue = BigConfig_EXPAIN24_2.ConfigList(FlexSensor_Num * 49 + 17).IndataValue
                '返回
                EditConfig_2.CValue = BigConfig_EXPAIN24_2.ConfigList(FlexSensor_Num * 49 + 18).IndataValue
                '延时
                EditConfig4.CValue = BigConfig_EXPAIN24_2.ConfigList(FlexSensor_Num * 49 + 19).IndataValue
                '过低报警1
                CheckBox3.Checked = IIf(BigConfig_EXPAIN24_2.ConfigList(FlexSensor_Num * 49 + 21).IndataValue = 1, True, False)
                '动作
                ComboBox5.SelectedIndex = BigConfig_EXPAIN24_2.ConfigList(FlexSensor_Num * 49 + 25).IndataValue
                '设置
                EditConfig5.CValue = BigConfig_EXPAIN24_2.ConfigList(FlexSensor_Num * 49 + 22).IndataValue
                '返回
                EditConfig6.CValue = BigConfig_EXPAIN24_2.ConfigList(FlexSensor_Num * 49 + 23).IndataValue
                '延时
                EditConfig7.CValue = BigConfig_EXPAIN24_2.ConfigList(FlexSensor_Num * 49 + 24).IndataValue
                '过低报警2
                CheckBox4.Checked = IIf(BigConfig_EXPAIN24_2.ConfigList(FlexSensor_Num * 49 + 26).IndataValue = 1, True, False)
                '动作
                ComboBox6.SelectedIndex = BigConfig_EXPAIN24_2.ConfigList(FlexSensor_Num * 49 + 30).IndataValue
                '设置
                EditConfig8.CValue = BigConfig_EXPAIN24_2.ConfigList(FlexSensor_Num * 49 + 27).IndataValue
                '返回
                EditConfig9.CValue = BigConfig_EXPAIN24_2.ConfigList(FlexSensor_Num * 49 + 28).IndataValue
                '延时
                EditConfig10.CValue = BigConfig_EXPAIN24_2.ConfigList(FlexSensor_Num * 49 + 29).IndataValue

                ' The second EXPAIN24 list uses exactly the same offsets and the same
                ' FlexSensor_Num index as the first, so only the list object differs between these
                ' two branches.
                TextBox1.Text = stringFromConfig(BigConfig_EXPAIN24_2, FlexSensor_Num * 49 + 47, 10, False)
            ElseIf SensorType = _SensorType.EXPAIN8 Then   'Expain8
                '等选择
                If BigConfig_EXPAIN8.ConfigList(FlexSensor8 * 49 + 2).IndataValue < ComboBox0.Items.Count Then ComboBox0.SelectedIndex = BigConfig_EXPAIN8.ConfigList(FlexSensor8 * 49 + 2).IndataValue
                '曲线
                ComboBox1.SelectedIndex = BigConfig_EXPAIN8.ConfigList(FlexSensor8 * 49 + 3).IndataValue
                '动作
                ComboBox2.SelectedIndex = BigConfig_EXPAIN8.ConfigList(FlexSensor8 * 49 + 4).IndataValue
                '过高报警
                CheckBox1.Checked = IIf(BigConfig_EXPAIN8.ConfigList(FlexSensor8 * 49 + 5).IndataValue = 1, True, False)
                '动作
                ComboBox4.SelectedIndex = BigConfig_EXPAIN8.ConfigList(FlexSensor8 * 49 + 9).IndataValue
                '设置
                EditConfig1.CValue = BigConfig_EXPAIN8.ConfigList(FlexSensor8 * 49 + 6).IndataValue
                '返回
                EditConfig_1.CValue = BigConfig_EXPAIN8.ConfigList(FlexSensor8 * 49 + 7).IndataValue
                '延时
                EditConfig2.CValue = BigConfig_EXPAIN8.ConfigList(FlexSensor8 * 49 + 8).IndataValue
                '过高报警2
                CheckBox2.Checked = IIf(BigConfig_EXPAIN8.ConfigList(FlexSensor8 * 49 + 10).IndataValue = 1, True, False)
                '动作
                ComboBox3.SelectedIndex = BigConfig_EXPAIN8.ConfigList(FlexSensor8 * 49 + 14).IndataValue
                '设置
                EditConfig3.CValue = BigConfig_EXPAIN8.ConfigList(FlexSensor8 * 49 + 11).IndataValue
                '返回
                EditConfig_2.CValue = BigConfig_EXPAIN8.ConfigList(FlexSensor8 * 49 + 12).IndataValue
                '延时
                EditConfig4.CValue = BigConfig_EXPAIN8.ConfigList(FlexSensor8 * 49 + 13).IndataValue
                '过低报警1
                CheckBox3.Checked = IIf(BigConfig_EXPAIN8.ConfigList(FlexSensor8 * 49 + 15).IndataValue = 1, True, False)
                '动作
                ComboBox5.SelectedIndex = BigConfig_EXPAIN8.ConfigList(FlexSensor8 * 49 + 19).IndataValue
                '设置
                EditConfig5.CValue = BigConfig_EXPAIN8.ConfigList(FlexSensor8 * 49 + 16).IndataValue
                '返回
                EditConfig6.CValue = BigConfig_EXPAIN8.ConfigList(FlexSensor8 * 49 + 17).IndataValue
                '延时
                EditConfig7.CValue = BigConfig_EXPAIN8.ConfigList(FlexSensor8 * 49 + 18).IndataValue
                '过低报警2
                CheckBox4.Checked = IIf(BigConfig_EXPAIN8.ConfigList(FlexSensor8 * 49 + 20).IndataValue = 1, True, False)
                '动作
                ComboBox6.SelectedIndex = BigConfig_EXPAIN8.ConfigList(FlexSensor8 * 49 + 24).IndataValue
                '设置
                EditConfig8.CValue = BigConfig_EXPAIN8.ConfigList(FlexSensor8 * 49 + 21).IndataValue
                '返回
                EditConfig9.CValue = BigConfig_EXPAIN8.ConfigList(FlexSensor8 * 49 + 22).IndataValue
                '延时
                EditConfig10.CValue = BigConfig_EXPAIN8.ConfigList(FlexSensor8 * 49 + 23).IndataValue

                ' Every EXPAIN8 field sits 6 entries earlier than in the EXPAIN24 lists: the type
                ' is at offset 2, the alarms at 5 to 24 and the name at 41. Example: FlexSensor8 =
                ' 1 gives base 49, so the type is entry 51 and the name starts at entry 90.
                TextBox1.Text = stringFromConfig(BigConfig_EXPAIN8, FlexSensor8 * 49 + 41, 10, False)
            End If
        Catch ex As Exception
            ' The exception's details are dropped. The message shows only the form's Text and the
            ' method name, and the controls may be partly loaded when it appears.
            MsgBox(Me.Text + " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors ReadValue entry for entry, writing to the list chosen by SensorType. Combo indexes
    ''' are stored as they are, so a curve or action combo with no selection writes -1. Only the
    ''' type index is guarded, and it is skipped when nothing is selected. Check boxes are stored as
    ''' 1 or 0, and each editor's CValue is stored directly.
    ''' </summary>
    Private Sub WriteValue()
        ' An exception stops the copy partway. Entries written before the failing line are already
        ' updated, and later ones keep their old values.
        Try

            ' For high alarm 1 the writes go to offsets 11, 15, 12, 13 and 14 in that order. The
            ' other three groups repeat the pattern in steps of 5: 16 to 20, 21 to 25 and 26 to
            ' 30.
            If SensorType = _SensorType.EXPAIN24_1 Then  '24
                '等选择
                If ComboBox0.SelectedIndex >= 0 Then BigConfig_EXPAIN24_1.ConfigList(FlexSensor_Num * 49 + 8).IndataValue = ComboBox0.SelectedIndex
                '曲线
                BigConfig_EXPAIN24_1.ConfigList(FlexSensor_Num * 49 + 9).IndataValue = ComboBox1.SelectedIndex
                '动作
                BigConfig_EXPAIN24_1.ConfigList(FlexSensor_Num * 49 + 10).IndataValue = ComboBox2.SelectedIndex
                '过高报警
                BigConfig_EXPAIN24_1.ConfigList(FlexSensor_Num * 49 + 11).IndataValue = IIf(CheckBox1.Checked = True, 1, 0)
                '动作
                BigConfig_EXPAIN24_1.ConfigList(FlexSensor_Num * 49 + 15).IndataValue = ComboBox4.SelectedIndex
                '设置
                BigConfig_EXPAIN24_1.ConfigList(FlexSensor_Num * 49 + 12).IndataValue = EditConfig1.CValue
                '返回
                BigConfig_EXPAIN24_1.ConfigList(FlexSensor_Num * 49 + 13).IndataValue = EditConfig_1.CValue
                '延时
                BigConfig_EXPAIN24_1.ConfigList(FlexSensor_Num * 49 + 14).IndataValue = EditConfig2.CValue
                '过高报警2
                BigConfig_EXPAIN24_1.ConfigList(FlexSensor_Num * 49 + 16).IndataValue = IIf(CheckBox2.Checked = True, 1, 0)
                '动作
                BigConfig_EXPAIN24_1.ConfigList(FlexSensor_Num * 49 + 20).IndataValue = ComboBox3.SelectedIndex
                '设置
                BigConfig_EXPAIN24_1.ConfigList(FlexSensor_Num * 49 + 17).IndataValue = EditConfig3.CValue
                '返回
                BigConfig_EXPAIN24_1.ConfigList(FlexSensor_Num * 49 + 18).IndataValue = EditConfig_2.CValue
                '延时
                BigConfig_EXPAIN24_1.ConfigList(FlexSensor_Num * 49 + 19).IndataValue = EditConfig4.CValue
                '过低报警1
                BigConfig_EXPAIN24_1.ConfigList(FlexSensor_Num * 49 + 21).IndataValue = IIf(CheckBox3.Checked = True, 1, 0)
                '动作
                BigConfig_EXPAIN24_1.ConfigList(FlexSensor_Num * 49 + 25).IndataValue = ComboBox5.SelectedIndex
                '设置
                BigConfig_EXPAIN24_1.ConfigList(FlexSensor_Num * 49 + 22).IndataValue = EditConfig5.CValue
                '返回
                BigConfig_EXPAIN24_1.ConfigList(FlexSensor_Num * 49 + 23).IndataValue = EditConfig6.CValue
                '延时
                BigConfig_EXPAIN24_1.ConfigList(FlexSensor_Num * 49 + 24).IndataValue = EditConfig7.CValue
                '过低报警2
                BigConfig_EXPAIN24_1.ConfigList(FlexSensor_Num * 49 + 26).IndataValue = IIf(CheckBox4.Checked = True, 1, 0)
                '动作
                BigConfig_EXPAIN24_1.ConfigList(FlexSensor_Num * 49 + 30).IndataValue = ComboBox6.SelectedIndex
                '设置
                BigConfig_EXPAIN24_1.ConfigList(FlexSensor_Num * 49 + 27).IndataValue = EditConfig8.CValue
                '返回
                BigConfig_EXPAIN24_1.ConfigList(FlexSensor_Num * 49 + 28).IndataValue = EditConfig9.CValue
                '延时
                BigConfig_EXPAIN24_1.ConfigList(FlexSensor_Num * 49 + 29).IndataValue = EditConfig10.CValue

                ' The text goes into the 10 entries at block offset 47, the same range ReadValue
                ' decodes with stringFromConfig, so the name round-trips through one range.
                string2Config(TextBox1.Text, BigConfig_EXPAIN24_1, FlexSensor_Num * 49 + 47, 10)
            ElseIf SensorType = _SensorType.EXPAIN24_2 Then   '24
                '等选择
                If ComboBox0.SelectedIndex >= 0 Then BigConfig_EXPAIN24_2.ConfigList(FlexSensor_Num * 49 + 8).IndataValue = ComboBox0.SelectedIndex
                '曲线
                BigConfig_EXPAIN24_2.ConfigList(FlexSensor_Num * 49 + 9).IndataValue = ComboBox1.SelectedIndex
                '动作
                BigConfig_EXPAIN24_2.ConfigList(FlexSensor_Num * 49 + 10).IndataValue = ComboBox2.SelectedIndex
                '过高报警
                BigConfig_EXPAIN24_2.ConfigList(FlexSensor_Num * 49 + 11).IndataValue = IIf(CheckBox1.Checked = True, 1, 0)
                '动作
                BigConfig_EXPAIN24_2.ConfigList(FlexSensor_Num * 49 + 15).IndataValue = ComboBox4.SelectedIndex
                '设置
                BigConfig_EXPAIN24_2.ConfigList(FlexSensor_Num * 49 + 12).IndataValue = EditConfig1.CValue
                '返回
                BigConfig_EXPAIN24_2.ConfigList(FlexSensor_Num * 49 + 13).IndataValue = EditConfig_1.CValue
                '延时
                BigConfig_EXPAIN24_2.ConfigList(FlexSensor_Num * 49 + 14).IndataValue = EditConfig2.CValue
                '过高报警2
                BigConfig_EXPAIN24_2.ConfigList(FlexSensor_Num * 49 + 16).IndataValue = IIf(CheckBox2.Checked = True, 1, 0)
                '动作
                BigConfig_EXPAIN24_2.ConfigList(FlexSensor_Num * 49 + 20).IndataValue = ComboBox3.SelectedIndex
                '设置
                BigConfig_EXPAIN24_2.ConfigList(FlexSensor_Num * 49 + 17).IndataValue = EditConfig3.CValue
                '返回
                BigConfig_EXPAIN24_2.ConfigList(FlexSensor_Num * 49 + 18).IndataValue = EditConfig_2.CValue
                '延时
                BigConfig_EXPAIN24_2.ConfigList(FlexSensor_Num * 49 + 19).IndataValue = EditConfig4.CValue
                '过低报警1
                BigConfig_EXPAIN24_2.ConfigList(FlexSensor_Num * 49 + 21).IndataValue = IIf(CheckBox3.Checked = True, 1, 0)
                '动作
                BigConfig_EXPAIN24_2.ConfigList(FlexSensor_Num * 49 + 25).IndataValue = ComboBox5.SelectedIndex
                '设置
                BigConfig_EXPAIN24_2.ConfigList(FlexSensor_Num * 49 + 22).IndataValue = EditConfig5.CValue
                '返回
                BigConfig_EXPAIN24_2.ConfigList(FlexSensor_Num * 49 + 23).IndataValue = EditConfig6.CValue
                '延时
                BigConfig_EXPAIN24_2.ConfigList(FlexSensor_Num * 49 + 24).IndataValue = EditConfig7.CValue
                '过低报警2
                BigConfig_EXPAIN24_2.ConfigList(FlexSensor_Num * 49 + 26).IndataValue = IIf(CheckBox4.Checked = True, 1, 0)
                '动作
                BigConfig_EXPAIN24_2.ConfigList(FlexSensor_Num * 49 + 30).IndataValue = ComboBox6.SelectedIndex
                '设置
                BigConfig_EXPAIN24_2.ConfigList(FlexSensor_Num * 49 + 27).IndataValue = EditConfig8.CValue
                '返回
                BigConfig_EXPAIN24_2.ConfigList(FlexSensor_Num * 49 + 28).IndataValue = EditConfig9.CValue
                '延时
                BigConfig_EXPAIN24_2.ConfigList(FlexSensor_Num * 49 + 29).IndataValue = EditConfig10.CValue

                ' Same offsets as the first EXPAIN24 list, written to BigConfig_EXPAIN24_2 and
                ' still indexed by FlexSensor_Num.
                string2Config(TextBox1.Text, BigConfig_EXPAIN24_2, FlexSensor_Num * 49 + 47, 10)
            ElseIf SensorType = _SensorType.EXPAIN8 Then   'Expain8
                '等选择
                If ComboBox0.SelectedIndex >= 0 Then BigConfig_EXPAIN8.ConfigList(FlexSensor8 * 49 + 2).IndataValue = ComboBox0.SelectedIndex
                '曲线
                BigConfig_EXPAIN8.ConfigList(FlexSensor8 * 49 + 3).IndataValue = ComboBox1.SelectedIndex
                '动作
                BigConfig_EXPAIN8.ConfigList(FlexSensor8 * 49 + 4).IndataValue = ComboBox2.SelectedIndex
                '过高报警
                BigConfig_EXPAIN8.ConfigList(FlexSensor8 * 49 + 5).IndataValue = IIf(CheckBox1.Checked = True, 1, 0)
                '动作
                BigConfig_EXPAIN8.ConfigList(FlexSensor8 * 49 + 9).IndataValue = ComboBox4.SelectedIndex
                '设置
                BigConfig_EXPAIN8.ConfigList(FlexSensor8 * 49 + 6).IndataValue = EditConfig1.CValue
                '返回
                BigConfig_EXPAIN8.ConfigList(FlexSensor8 * 49 + 7).IndataValue = EditConfig_1.CValue
                '延时
                BigConfig_EXPAIN8.ConfigList(FlexSensor8 * 49 + 8).IndataValue = EditConfig2.CValue
                '过高报警2
                BigConfig_EXPAIN8.ConfigList(FlexSensor8 * 49 + 10).IndataValue = IIf(CheckBox2.Checked = True, 1, 0)
                '动作
                BigConfig_EXPAIN8.ConfigList(FlexSensor8 * 49 + 14).IndataValue = ComboBox3.SelectedIndex
                '设置
                BigConfig_EXPAIN8.ConfigList(FlexSensor8 * 49 + 11).IndataValue = EditConfig3.CValue
                '返回
                BigConfig_EXPAIN8.ConfigList(FlexSensor8 * 49 + 12).IndataValue = EditConfig_2.CValue
                '延时
                BigConfig_EXPAIN8.ConfigList(FlexSensor8 * 49 + 13).IndataValue = EditConfig4.CValue
                '过低报警1
                BigConfig_EXPAIN8.ConfigList(FlexSensor8 * 49 + 15).IndataValue = IIf(CheckBox3.Checked = True, 1, 0)
                '动作
                BigConfig_EXPAIN8.ConfigList(FlexSensor8 * 49 + 19).IndataValue = ComboBox5.SelectedIndex
                '设置
                BigConfig_EXPAIN8.ConfigList(FlexSensor8 * 49 + 16).IndataValue = EditConfig5.CValue
                '返回
                BigConfig_EXPAIN8.ConfigList(FlexSensor8 * 49 + 17).IndataValue = EditConfig6.CValue
                '延时
                BigConfig_EXPAIN8.ConfigList(FlexSensor8 * 49 + 18).IndataValue = EditConfig7.CValue
                '过低报警2
                BigConfig_EXPAIN8.ConfigList(FlexSensor8 * 49 + 20).IndataValue = IIf(CheckBox4.Checked = True, 1, 0)
                '动作
                BigConfig_EXPAIN8.ConfigList(FlexSensor8 * 49 + 24).IndataValue = ComboBox6.SelectedIndex
                '设置
                BigConfig_EXPAIN8.ConfigList(FlexSensor8 * 49 + 21).IndataValue = EditConfig8.CValue
                '返回
                BigConfig_EXPAIN8.ConfigList(FlexSensor8 * 49 + 22).IndataValue = EditConfig9.CValue
                '延时
                BigConfig_EXPAIN8.ConfigList(FlexSensor8 * 49 + 23).IndataValue = EditConfig10.CValue

                ' The EXPAIN8 name goes to block offset 41, matching ReadValue's read for this
                ' list. With FlexSensor8 = 0 that is entries 41 to 50.
                string2Config(TextBox1.Text, BigConfig_EXPAIN8, FlexSensor8 * 49 + 41, 10)
            End If
        Catch ex As Exception
            ' The save is reported only by this message. Closing or re-enabling the form carries
            ' on after it.
            MsgBox(Me.Text + " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Sets the captions for the current Language. The two Chinese values each have their own
    ''' branch, and combo items are not refilled here, so only labels, check boxes and editor names
    ''' change.
    ''' </summary>
    Public Sub Linguister()
        ' Each alarm block has its check box, an action label, then the set, return and delay
        ' editors. High alarm 1 pairs Label4 with EditConfig1, EditConfig_1 and EditConfig2; high
        ' alarm 2 pairs Label1 with EditConfig3, EditConfig_2 and EditConfig4.
        If Language = _Language.简体中文 Then
            Label_1.Text = "传感器选择"
            Label_2.Text = "自定义传感器名称"
            Label_3.Text = "曲线类型"
            Label_4.Text = "开路动作"

            CheckBox1.Text = "过高报警1"
            Label4.Text = "动作"
            EditConfig1.CName = "设置值"
            EditConfig_1.CName = "返回值"
            EditConfig2.CName = "延时值"

            CheckBox2.Text = "过高报警2"
            Label1.Text = "动作"
            EditConfig3.CName = "设置值"
            EditConfig_2.CName = "返回值"
            EditConfig4.CName = "延时值"

            ' Low alarm 1 uses Label2 with EditConfig5 to EditConfig7; low alarm 2 uses Label3
            ' with EditConfig8 to EditConfig10. The traditional and English branches follow the
            ' same pairing.
            CheckBox3.Text = "过低报警1"
            Label2.Text = "动作"
            EditConfig5.CName = "设置值"
            EditConfig6.CName = "返回值"
            EditConfig7.CName = "延时值"

            CheckBox4.Text = "过低报警2"
            Label3.Text = "动作"
            EditConfig8.CName = "设置值"
            EditConfig9.CName = "返回值"
            EditConfig10.CName = "延时值"
        ElseIf Language = _Language.繁体中文 Then
            Label_1.Text = "傳感器選擇"
            Label_2.Text = "自定義傳感器名稱"
            Label_3.Text = "曲綫類型"
            Label_4.Text = "開路動作"

            CheckBox1.Text = "過高報警1"
            Label4.Text = "動作"
            EditConfig1.CName = "設置值"
            EditConfig_1.CName = "返回值"
            EditConfig2.CName = "延時值"

            CheckBox2.Text = "過高報警2"
            Label1.Text = "動作"
            EditConfig3.CName = "設置值"
            EditConfig_2.CName = "返回值"
            EditConfig4.CName = "延時值"

            CheckBox3.Text = "過低報警1"
            Label2.Text = "動作"
            EditConfig5.CName = "設置值"
            EditConfig6.CName = "返回值"
            EditConfig7.CName = "延時值"

            CheckBox4.Text = "過低報警2"
            Label3.Text = "動作"
            EditConfig8.CName = "設置值"
            EditConfig9.CName = "返回值"
            EditConfig10.CName = "延時值"
        Else
            Label_1.Text = "Sensor Select"
            Label_2.Text = "Sensor Name"
            Label_3.Text = "Curve Type"
            Label_4.Text = "Open Action"

            CheckBox1.Text = "Over Alarm 1"
            Label4.Text = "Action"
            EditConfig1.CName = "SetVal"
            EditConfig_1.CName = "Return"
            EditConfig2.CName = "Delay"

            CheckBox2.Text = "Over Alarm 2"
            Label1.Text = "Action"
            EditConfig3.CName = "SetVal"
            EditConfig_2.CName = "Return"
            EditConfig4.CName = "Delay"

            CheckBox3.Text = "Under Alarm 1"
            Label2.Text = "Action"
            EditConfig5.CName = "SetVal"
            EditConfig6.CName = "Return"
            EditConfig7.CName = "Delay"

            CheckBox4.Text = "Under Alarm 2"
            Label3.Text = "Action"
            EditConfig8.CName = "SetVal"
            EditConfig9.CName = "Return"
            EditConfig10.CName = "Delay"
        End If
    End Sub

    ''' <summary>
    ''' Runs on every type change, including the assignment made in ReadValue. It keeps the current
    ''' curve index, refills ComboBox1 from the list for the new type and restores that index when
    ''' the new list is long enough. Types 0 and 1 share the temperature list and °C, type 2 uses
    ''' the pressure list and kPa, and type 3 uses the level list and %.
    ''' </summary>
    Private Sub ComboBox0_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox0.SelectedIndexChanged
        Dim ComboBox1SelectedIndex As Integer

        ' The index is read before AddComboItem runs, so the choice made before the refill is the
        ' one that gets restored.
        ComboBox1SelectedIndex = ComboBox1.SelectedIndex
        ' No selection (-1) becomes 0, so the first curve is selected after the refill.
        If ComboBox1SelectedIndex = -1 Then
            ComboBox1SelectedIndex = 0
        End If

        ' Only indexes 0 to 3 are handled. A value of -1 or anything higher leaves the panels, the
        ' curve list and the units as they were.
        Select Case ComboBox0.SelectedIndex
            Case 0
                ' Type 0 disables Panel0 and Panel5, and every other handled type enables them
                ' again. Switching from 0 to 1 therefore brings both panels back.
                Panel0.Enabled = False
                Panel5.Enabled = False

                ' Type 0 still refills ComboBox1, so a curve chosen under type 0 is kept when
                ' switching to type 1, which uses the same list.
                Common_9530N.AddComboItem(ComboBox1, ParaSet_9530N.Temperature_C, ParaSet_9530N.Temperature_TW, ParaSet_9530N.Temperature_E)

                ' Example: a saved index of 5 against a refilled list of 4 items gives 5 >= 4, so
                ' the first curve is selected instead.
                If ComboBox1SelectedIndex >= ComboBox1.Items.Count Then
                    ComboBox1.SelectedIndex = 0
                Else
                    ComboBox1.SelectedIndex = ComboBox1SelectedIndex
                End If

                ' Only the set and return editors of each alarm get a unit and a 0 to 1000 track
                ' range; the delay editors EditConfig2, 4, 7 and 10 keep the range they already
                ' have. CRange is a string that repeats the numeric bounds, so changing a bound
                ' means editing both.
                EditConfig1.CRange = "(0-1000)°C"
                EditConfig1.CUnit = "°C"
                EditConfig1.CTrackMax = 1000
                EditConfig1.CTrackMin = 0

                EditConfig_1.CRange = "(0-1000)°C"
                EditConfig_1.CUnit = "°C"
                EditConfig_1.CTrackMax = 1000
                EditConfig_1.CTrackMin = 0

                EditConfig3.CRange = "(0-1000)°C"
                EditConfig3.CUnit = "°C"
                EditConfig3.CTrackMax = 1000
                EditConfig3.CTrackMin = 0

                EditConfig_2.CRange = "(0-1000)°C"
                EditConfig_2.CUnit = "°C"
                EditConfig_2.CTrackMax = 1000
                EditConfig_2.CTrackMin = 0

                EditConfig5.CRange = "(0-1000)°C"
                EditConfig5.CUnit = "°C"
                EditConfig5.CTrackMax = 1000
                EditConfig5.CTrackMin = 0

                EditConfig6.CRange = "(0-1000)°C"
                EditConfig6.CUnit = "°C"
                EditConfig6.CTrackMax = 1000
                EditConfig6.CTrackMin = 0

                EditConfig8.CRange = "(0-1000)°C"
                EditConfig8.CUnit = "°C"
                EditConfig8.CTrackMax = 1000
                EditConfig8.CTrackMin = 0

                EditConfig9.CRange = "(0-1000)°C"
                EditConfig9.CUnit = "°C"
                EditConfig9.CTrackMax = 1000
                EditConfig9.CTrackMin = 0
            ' Type 1 uses the same temperature list and °C units as type 0 but enables the panels.
            ' It is also one of the types for which ComboBox1's handler controls Button1.
            Case 1
                Panel0.Enabled = True
                Panel5.Enabled = True

                Common_9530N.AddComboItem(ComboBox1, ParaSet_9530N.Temperature_C, ParaSet_9530N.Temperature_TW, ParaSet_9530N.Temperature_E)

                If ComboBox1SelectedIndex >= ComboBox1.Items.Count Then
                    ComboBox1.SelectedIndex = 0
                Else
                    ComboBox1.SelectedIndex = ComboBox1SelectedIndex
                End If


                EditConfig1.CRange = "(0-1000)°C"
                EditConfig1.CUnit = "°C"
                EditConfig1.CTrackMax = 1000
                EditConfig1.CTrackMin = 0

                EditConfig_1.CRange = "(0-1000)°C"
                EditConfig_1.CUnit = "°C"
                EditConfig_1.CTrackMax = 1000
                EditConfig_1.CTrackMin = 0

                EditConfig3.CRange = "(0-1000)°C"
                EditConfig3.CUnit = "°C"
                EditConfig3.CTrackMax = 1000
                EditConfig3.CTrackMin = 0

                EditConfig_2.CRange = "(0-1000)°C"
                EditConfig_2.CUnit = "°C"
                EditConfig_2.CTrackMax = 1000
                EditConfig_2.CTrackMin = 0

                EditConfig5.CRange = "(0-1000)°C"
                EditConfig5.CUnit = "°C"
                EditConfig5.CTrackMax = 1000
                EditConfig5.CTrackMin = 0

                EditConfig6.CRange = "(0-1000)°C"
                EditConfig6.CUnit = "°C"
                EditConfig6.CTrackMax = 1000
                EditConfig6.CTrackMin = 0

                EditConfig8.CRange = "(0-1000)°C"
                EditConfig8.CUnit = "°C"
                EditConfig8.CTrackMax = 1000
                EditConfig8.CTrackMin = 0

                EditConfig9.CRange = "(0-1000)°C"
                EditConfig9.CUnit = "°C"
                EditConfig9.CTrackMax = 1000
                EditConfig9.CTrackMin = 0
            ' From here on only the list and unit differ between cases. The 0 to 1000 bounds are
            ' the same for every type.
            Case 2
                Panel0.Enabled = True
                Panel5.Enabled = True

                ' The saved curve index carries over when it is in range. For example, curve 2
                ' under temperature stays index 2 after switching to pressure, but now names the
                ' entry at index 2 of the pressure list.
                Common_9530N.AddComboItem(ComboBox1, ParaSet_9530N.Pressure_C, ParaSet_9530N.Pressure_TW, ParaSet_9530N.Pressure_E)

                If ComboBox1SelectedIndex >= ComboBox1.Items.Count Then
                    ComboBox1.SelectedIndex = 0
                Else
                    ComboBox1.SelectedIndex = ComboBox1SelectedIndex
                End If

                ' Pressure set and return editors show kPa with the same 0 to 1000 bounds as the
                ' other types.
                EditConfig1.CRange = "(0-1000)kPa"
                EditConfig1.CUnit = "kPa"
                EditConfig1.CTrackMax = 1000
                EditConfig1.CTrackMin = 0

                EditConfig_1.CRange = "(0-1000)kPa"
                EditConfig_1.CUnit = "kPa"
                EditConfig_1.CTrackMax = 1000
                EditConfig_1.CTrackMin = 0

                EditConfig3.CRange = "(0-1000)kPa"
                EditConfig3.CUnit = "kPa"
                EditConfig3.CTrackMax = 1000
                EditConfig3.CTrackMin = 0

                EditConfig_2.CRange = "(0-1000)kPa"
                EditConfig_2.CUnit = "kPa"
                EditConfig_2.CTrackMax = 1000
                EditConfig_2.CTrackMin = 0

                EditConfig5.CRange = "(0-1000)kPa"
                EditConfig5.CUnit = "kPa"
                EditConfig5.CTrackMax = 1000
                EditConfig5.CTrackMin = 0

                EditConfig6.CRange = "(0-1000)kPa"
                EditConfig6.CUnit = "kPa"
                EditConfig6.CTrackMax = 1000
                EditConfig6.CTrackMin = 0

                EditConfig8.CRange = "(0-1000)kPa"
                EditConfig8.CUnit = "kPa"
                EditConfig8.CTrackMax = 1000
                EditConfig8.CTrackMin = 0

                EditConfig9.CRange = "(0-1000)kPa"
                EditConfig9.CUnit = "kPa"
                EditConfig9.CTrackMax = 1000
                EditConfig9.CTrackMin = 0
            ' Type 3 uses the level list and % units, still bounded 0 to 1000.
            Case 3
                Panel0.Enabled = True
                Panel5.Enabled = True

                Common_9530N.AddComboItem(ComboBox1, ParaSet_9530N.Level_C, ParaSet_9530N.Level_TW, ParaSet_9530N.Level_E)

                If ComboBox1SelectedIndex >= ComboBox1.Items.Count Then
                    ComboBox1.SelectedIndex = 0
                Else
                    ComboBox1.SelectedIndex = ComboBox1SelectedIndex
                End If

                EditConfig1.CRange = "(0-1000)%"
                EditConfig1.CUnit = "%"
                EditConfig1.CTrackMax = 1000
                EditConfig1.CTrackMin = 0

                EditConfig_1.CRange = "(0-1000)%"
                EditConfig_1.CUnit = "%"
                EditConfig_1.CTrackMax = 1000
                EditConfig_1.CTrackMin = 0

                EditConfig3.CRange = "(0-1000)%"
                EditConfig3.CUnit = "%"
                EditConfig3.CTrackMax = 1000
                EditConfig3.CTrackMin = 0

                EditConfig_2.CRange = "(0-1000)%"
                EditConfig_2.CUnit = "%"
                EditConfig_2.CTrackMax = 1000
                EditConfig_2.CTrackMin = 0

                EditConfig5.CRange = "(0-1000)%"
                EditConfig5.CUnit = "%"
                EditConfig5.CTrackMax = 1000
                EditConfig5.CTrackMin = 0

                EditConfig6.CRange = "(0-1000)%"
                EditConfig6.CUnit = "%"
                EditConfig6.CTrackMax = 1000
                EditConfig6.CTrackMin = 0

                EditConfig8.CRange = "(0-1000)%"
                EditConfig8.CUnit = "%"
                EditConfig8.CTrackMax = 1000
                EditConfig8.CTrackMin = 0

                EditConfig9.CRange = "(0-1000)%"
                EditConfig9.CUnit = "%"
                EditConfig9.CTrackMax = 1000
                EditConfig9.CTrackMin = 0
        End Select
    End Sub

    ''' <summary>
    ''' Enables Button1 only for types 1 to 3 with a curve other than index 0. For type 0, or when
    ''' the type has no selection, Button1 keeps whatever state it had.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Select Case ComboBox0.SelectedIndex
            ' The three handled cases are identical: curve index 0 disables the curve button, and
            ' any other index enables it.
            Case 1
                If ComboBox1.SelectedIndex = 0 Then
                    Button1.Enabled = False
                Else
                    Button1.Enabled = True
                End If
            Case 2
                If ComboBox1.SelectedIndex = 0 Then
                    Button1.Enabled = False
                Else
                    Button1.Enabled = True
                End If
            Case 3
                If ComboBox1.SelectedIndex = 0 Then
                    Button1.Enabled = False
                Else
                    Button1.Enabled = True
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Each alarm's check box enables only its own panel, Panel1 through Panel4 for CheckBox1
    ''' through CheckBox4. Because ReadValue sets Checked from the stored enable entry, a disabled
    ''' alarm loads with its panel greyed out.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Assigning Checked the value it already has raises no CheckedChanged, so in that case the
        ' panel keeps its designer state.
        Panel1.Enabled = CheckBox1.Checked
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Panel2.Enabled = CheckBox2.Checked
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        Panel3.Enabled = CheckBox3.Checked
    End Sub

    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        Panel4.Enabled = CheckBox4.Checked
    End Sub

    ''' <summary>
    ''' Fills the shared CurveDefine object before opening the curve dialog: the caption, the
    ''' current curve index and name, the user-curve flag and the entry offsets of this channel's
    ''' curve X and Y data. Curve_Type follows the sensor type: 2 is 油压, 3 is 液位, and anything else
    ''' is 温度.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        CurveDefine.Curve_Caption = GroupBox1.Text
        CurveDefine.Curve_Index = ComboBox1.SelectedIndex
        CurveDefine.Curve_Name = ComboBox1.Text
        ' Curve_Pro is set on every call from this form, before the offsets below are chosen.
        CurveDefine.Curve_Pro = True

        If SensorType = _SensorType.EXPAIN24_1 Then
            ' X points start at block offset 31, right after the alarm fields that end at 30, and
            ' Y points start 8 entries later at 39. Example: FlexSensor_Num = 2 gives X base 129
            ' and Y base 137.
            CurveDefine.Curve_Pro_BaseX = 31 + FlexSensor_Num * 49 '曲线相对寄存器的偏移地址，最后计算得到绝对地址
            CurveDefine.Curve_Pro_BaseY = 39 + FlexSensor_Num * 49

        ElseIf SensorType = _SensorType.EXPAIN24_2 Then
            CurveDefine.Curve_Pro_BaseX = 31 + FlexSensor_Num * 49 '曲线相对寄存器的偏移地址，最后计算得到绝对地址
            CurveDefine.Curve_Pro_BaseY = 39 + FlexSensor_Num * 49

        ElseIf SensorType = _SensorType.EXPAIN8 Then
            ' The EXPAIN8 bases are again 6 lower than in the EXPAIN24 lists. FlexSensor8 = 1
            ' gives X base 74 and Y base 82.
            CurveDefine.Curve_Pro_BaseX = 25 + FlexSensor8 * 49  '曲线相对寄存器的偏移地址，最后计算得到绝对地址
            CurveDefine.Curve_Pro_BaseY = 33 + FlexSensor8 * 49

        End If

        ' Curve indexes 1, 2 and 3 map to 自定义电阻曲线, 自定义4_20mA and 自定义0_5V, with Curve_User set to
        ' True, for every type.
        Select Case ComboBox0.SelectedIndex
            Case 2
                CurveDefine.Curve_Type = _Curve_Type.油压
                If ComboBox1.SelectedIndex = 1 Then
                    CurveDefine.Curve_User = True
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电阻曲线
                ElseIf ComboBox1.SelectedIndex = 2 Then
                    CurveDefine.Curve_User = True
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义4_20mA
                ElseIf ComboBox1.SelectedIndex = 3 Then
                    CurveDefine.Curve_User = True
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义0_5V
                Else
                    ' Index 0, or any index above 3, clears Curve_User. The define name is still
                    ' assigned, so this call does not leave a value from an earlier call in the
                    ' field.
                    CurveDefine.Curve_User = False
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电阻曲线
                End If
            Case 3
                CurveDefine.Curve_Type = _Curve_Type.液位
                If ComboBox1.SelectedIndex = 1 Then
                    CurveDefine.Curve_User = True
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电阻曲线
                ElseIf ComboBox1.SelectedIndex = 2 Then
                    CurveDefine.Curve_User = True
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义4_20mA
                ElseIf ComboBox1.SelectedIndex = 3 Then
                    CurveDefine.Curve_User = True
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义0_5V
                Else
                    CurveDefine.Curve_User = False
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电阻曲线
                End If
            ' Case Else covers types 0 and 1 and also no selection, all treated as temperature
            ' curves.
            Case Else
                CurveDefine.Curve_Type = _Curve_Type.温度
                If ComboBox1.SelectedIndex = 1 Then
                    CurveDefine.Curve_User = True
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电阻曲线
                ElseIf ComboBox1.SelectedIndex = 2 Then
                    CurveDefine.Curve_User = True
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义4_20mA
                ElseIf ComboBox1.SelectedIndex = 3 Then
                    CurveDefine.Curve_User = True
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义0_5V
                Else
                    CurveDefine.Curve_User = False
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电阻曲线
                End If
        End Select

        ' ShowDialog blocks until the curve dialog closes. Whatever Curve_Index holds then is
        ' copied back into ComboBox1, which can re-run ComboBox1_SelectedIndexChanged and update
        ' Button1.
        Dim CurveWindow As New Frm_curve
        CurveWindow.ShowDialog()
        ComboBox1.SelectedIndex = CurveDefine.Curve_Index
        CurveWindow.Close()

    End Sub

    ''' <summary>
    ''' Every change, including the one ReadValue makes when loading the name, passes TextBox1 to
    ''' ChkTxtMaxByte_UTF8 with a limit of 20.
    ''' </summary>
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        Common_9530N.ChkTxtMaxByte_UTF8(TextBox1, 20)
    End Sub

    ''' <summary>
    ''' Moving the pointer onto Panel_0 or onto the form's own surface gives focus to CheckBox1,
    ''' taking it from whichever control had it.
    ''' </summary>
    Private Sub Panel_0_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel_0.MouseEnter, Me.MouseEnter
        CheckBox1.Focus()
    End Sub

    ''' <summary>
    ''' Returning the current AutoScrollPosition instead of the base result keeps a scrolled form
    ''' still when a child control gains focus, including the CheckBox1.Focus call above. Without
    ''' this override, WinForms scrolls the focused control into view.
    ''' </summary>
    Protected Overrides Function ScrollToControl(ByVal activeControl As System.Windows.Forms.Control) As System.Drawing.Point
        '禁止自动滚动
        Return AutoScrollPosition
    End Function

End Class
