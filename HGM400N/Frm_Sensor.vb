' Edits the settings of one programmable sensor input, which are held in shared configuration
' lists: BigConfig_1000 entries 5, 50, 51, 78 and 79, and BigConfig_2000 entry 47. Load fills the
' three combo boxes, applies the language captions and then calls ReadValue to copy the stored
' values into the controls. WriteValue copies them back when the form closes, and when the form is
' re-enabled ReadValueFlag chooses which direction to copy. ComboBox3 (input type) decides which
' curve list ComboBox1 shows, plus the threshold captions, units and slider limits, while
' CheckBox2 switches the first threshold caption between warning and shutdown wording. Button1
' passes the curve choice to Frm_curve through the shared CurveDefine object, and Button2 writes
' eight points of a chosen curve straight into BigConfig_1101.
Partial Public Class Frm_Sensor

    ''' <summary>
    ''' Runs on every change of Enabled, but only the change to enabled does anything. ReadValueFlag
    ''' then decides whether the controls are reloaded from the lists or the lists are updated from
    ''' the controls.
    ''' </summary>
    Private Sub Frm_Mains_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Not Me.Enabled Then Exit Sub
        '读取参数
        If ReadValueFlag Then
            ReadValue()
        Else
            WriteValue()
        End If
    End Sub

    Private Sub Frm_Mains_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Closing always pushes the current control values into the lists, so edits are kept
        ' without any separate save step on this form.
        WriteValue()
    End Sub

    Private Sub Frm_Mains_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The combo boxes must be filled before ReadValue runs, because assigning a SelectedIndex
        ' that is past the item count throws ArgumentOutOfRangeException.
        AddComboItem(Me.ComboBox1, Temperature_C, Temperature_TW, Temperature_E)
        AddComboItem(Me.ComboBox2, Sensor_Action_C, Sensor_Action_TW, Sensor_Action_E)
        AddComboItem(Me.ComboBox3, SensorInputType_C, SensorInputType_TW, SensorInputType_E)
        ' The threshold names set by Linguister are overwritten as soon as ReadValue changes
        ' ComboBox3 or CheckBox2, because their change handlers pick the names again.
        Linguister()
        ReadValue()
    End Sub

    Private Sub ReadValue()
        ' Entry 79 keeps the input type in its low byte, and the mask drops the high byte. For
        ' example, a stored &H0102 selects index 2, the pressure list. ComboBox3 is set first
        ' because its handler reloads ComboBox1's items for that type, so the next line is checked
        ' against the right list.
        Me.ComboBox3.SelectedIndex = BigConfig_1000.ConfigList(79).IndataValue And &HFF
        Me.ComboBox1.SelectedIndex = BigConfig_1000.ConfigList(51).IndataValue
        Me.ComboBox2.SelectedIndex = BigConfig_1000.ConfigList(50).IndataValue
        ' Entry 5 feeds the first threshold and BigConfig_2000 entry 47 feeds the second. Their
        ' allowed ranges were already set by the ComboBox3 handler above.
        Me.EditConfig_1.CValue = BigConfig_1000.ConfigList(5).IndataValue
        Me.EditConfig_2.CValue = BigConfig_2000.ConfigList(47).IndataValue
        ' Only a stored value of exactly 1 checks the box; any other value leaves it unchecked.
        ' CheckBox2 is set last, so its CheckedChanged handler fixes the caption chosen earlier
        ' from the old checkbox state.
        Me.CheckBox2.Checked = IIf(BigConfig_1000.ConfigList(78).IndataValue = 1, True, False)
    End Sub

    Private Sub WriteValue()
        ' Any exception stops the copy and shows a message that names the form. Entries written
        ' before the failing line keep their new values, and the entries after it are left
        ' unchanged.
        Try
            ' Keeps the high byte of entry 79 and replaces the low byte with the input type index.
            ' For example, a stored &H0305 with index 2 becomes &H0300 + 2 = &H0302. Addition
            ' gives the same result as Or here because the low byte is cleared first.
            BigConfig_1000.ConfigList(79).IndataValue = (BigConfig_1000.ConfigList(79).IndataValue And &HFF00) + Me.ComboBox3.SelectedIndex
            BigConfig_1000.ConfigList(51).IndataValue = Me.ComboBox1.SelectedIndex
            BigConfig_1000.ConfigList(50).IndataValue = Me.ComboBox2.SelectedIndex
            BigConfig_1000.ConfigList(5).IndataValue = Me.EditConfig_1.CValue
            BigConfig_2000.ConfigList(47).IndataValue = Me.EditConfig_2.CValue
            ' Writes 1 or 0, which matches ReadValue's test for exactly 1.
            BigConfig_1000.ConfigList(78).IndataValue = IIf(Me.CheckBox2.Checked, 1, 0)
        Catch e As Exception
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Sets fixed captions for the current NorleNix.Common.Language. Any value other than the two
    ''' Chinese settings falls through to English. The threshold names set here always use the
    ''' warning wording; the ComboBox3 and CheckBox2 handlers later replace them based on the input
    ''' type and the checkbox.
    ''' </summary>
    Public Sub Linguister()
        If NorleNix.Common.Language = NorleNix.Common._Language.中文 Then
            GroupBox1.Text = "可编程传感器(与开关量输入口4共用一个输入口)"
            Label3.Text = "输入类型"
            Label1.Text = "曲线类型"
            Label2.Text = "开路动作"
            EditConfig_1.CName = "温度过高阈值(警告)"
            EditConfig_2.CName = "温度高报警阈值"
            CheckBox2.Text = "禁止停机使能"
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.繁体 Then
            GroupBox1.Text = "可編程傳感器(與開關量輸入口4共用一個輸入口)"
            Label3.Text = "輸入類型"
            Label1.Text = "曲綫類型"
            Label2.Text = "開路動作"
            EditConfig_1.CName = "溫度過高閾值(警告)"
            EditConfig_2.CName = "溫度高報警閾值"
            CheckBox2.Text = "禁止停機使能"
        Else
            GroupBox1.Text = "Flexible Sensor(or Digital input 4)"
            Label3.Text = "Input Type"
            Label1.Text = "Curve Type"
            Label2.Text = "Open Circuit Action"
            EditConfig_1.CName = "High Temp.(Warning)"
            EditConfig_2.CName = "High Warning Value"
            CheckBox2.Text = "Stop Inhibit"
        End If
    End Sub

    ''' <summary>
    ''' CurveDefine is shared state: it is filled here before the dialog opens, and its Curve_Index
    ''' is read back afterward to become ComboBox1's selection.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        CurveDefine.Curve_Caption = NorleNix.Common.TopLable.Text
        CurveDefine.Curve_Index = Me.ComboBox1.SelectedIndex
        CurveDefine.Curve_Name = Me.ComboBox1.Text
        CurveDefine.Sensor_Type = _Sensor_Type.可编程
        ' Curve_User, Curve_DefineName and Sensor_Type_Specific are assigned only for input types
        ' 1 to 3. For type 0 they keep whatever values the last use of CurveDefine left behind.
        Select Case ComboBox3.SelectedIndex
            Case 1, 2
                ' In the temperature and pressure lists, indices 1, 9 and 10 mark user-defined
                ' curves. For example, index 9 sets Curve_User to True and selects the 自定义4_20mA
                ' name, while index 3 only sets Curve_User to False.
                Select Case ComboBox1.SelectedIndex
                    Case 1
                        CurveDefine.Curve_User = True
                        CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电阻曲线
                    Case 9
                        CurveDefine.Curve_User = True
                        CurveDefine.Curve_DefineName = _Curve_DefineName.自定义4_20mA
                    Case 10
                        CurveDefine.Curve_User = True
                        CurveDefine.Curve_DefineName = _Curve_DefineName.自定义0_5V
                    Case Else
                        CurveDefine.Curve_User = False
                End Select

                ' Both types share the curve mapping above and differ only here: type 1 is tagged
                ' 温度 and type 2 is tagged 油压.
                If ComboBox3.SelectedIndex = 1 Then
                    CurveDefine.Sensor_Type_Specific = _Sensor_Type.温度
                Else
                    CurveDefine.Sensor_Type_Specific = _Sensor_Type.油压
                End If

            Case 3
                CurveDefine.Sensor_Type_Specific = _Sensor_Type.液位
                ' The level list uses different positions for the same three user-defined curves:
                ' 1, 4 and 5 instead of 1, 9 and 10.
                Select Case ComboBox1.SelectedIndex
                    Case 1
                        CurveDefine.Curve_User = True
                        CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电阻曲线
                    Case 4
                        CurveDefine.Curve_User = True
                        CurveDefine.Curve_DefineName = _Curve_DefineName.自定义4_20mA
                    Case 5
                        CurveDefine.Curve_User = True
                        CurveDefine.Curve_DefineName = _Curve_DefineName.自定义0_5V
                    Case Else
                        CurveDefine.Curve_User = False
                End Select
        End Select

        Dim FormCurve As New Frm_curve
        FormCurve.ShowDialog()
        ' If the index changes, this assignment raises ComboBox1_SelectedIndexChanged, which
        ' enables or disables the buttons again. The dialog is disposed explicitly because a form
        ' shown with ShowDialog is not disposed when it closes.
        Me.ComboBox1.SelectedIndex = CurveDefine.Curve_Index
        FormCurve.Dispose()
    End Sub

    ''' <summary>
    ''' Disables both curve buttons for curve index 0 and for two further fixed positions: 11 and 12
    ''' in the temperature and pressure lists, 6 and 7 in the level list. For input type 0, or no
    ''' selection, the buttons keep their current state.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Select Case ComboBox3.SelectedIndex
            Case 1, 2
                If ComboBox1.SelectedIndex = 0 Or ComboBox1.SelectedIndex = 11 Or ComboBox1.SelectedIndex = 12 Then
                    Button1.Enabled = False
                    Button2.Enabled = False
                Else
                    Button1.Enabled = True
                    Button2.Enabled = True
                End If
            Case 3
                If ComboBox1.SelectedIndex = 0 Or ComboBox1.SelectedIndex = 6 Or ComboBox1.SelectedIndex = 7 Then
                    Button1.Enabled = False
                    Button2.Enabled = False
                Else
                    Button1.Enabled = True
                    Button2.Enabled = True
                End If
        End Select
    End Sub

    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged
        ' The current curve index is saved before ComboBox1 is refilled, so it can be restored
        ' afterward. A missing selection (-1) is treated as 0.
        Dim idx As Integer
        idx = ComboBox1.SelectedIndex
        If idx = -1 Then idx = 0

        Select Case ComboBox3.SelectedIndex
            Case 0
                ' Panel2 is disabled only for type 0. Apart from that, cases 0 and 1 do exactly
                ' the same thing.
                Panel2.Enabled = False
                AddComboItem(ComboBox1, Temperature_C, Temperature_TW, Temperature_E)
                ' Restores the saved index if it exists in the new list and otherwise falls back
                ' to 0. For example, if the new list had 8 items, a saved index of 10 would become
                ' 0. The assignment raises ComboBox1_SelectedIndexChanged, which updates the
                ' buttons.
                If idx >= ComboBox1.Items.Count Then
                    ComboBox1.SelectedIndex = 0
                Else
                    ComboBox1.SelectedIndex = idx
                End If
                ' The caption depends on both the language and the checkbox: checked gives the
                ' warning wording and unchecked gives the shutdown wording. The second threshold's
                ' caption is the same either way. The same choice is repeated in
                ' CheckBox2_CheckedChanged, so the two handlers must be changed together.
                If NorleNix.Common.Language = NorleNix.Common._Language.中文 Then
                    If CheckBox2.Checked Then
                        EditConfig_1.CName = "温度过高阈值(警告)"
                        EditConfig_2.CName = "温度高报警阈值"
                    Else
                        EditConfig_1.CName = "温度过高阈值(停机)"
                        EditConfig_2.CName = "温度高报警阈值"
                    End If
                ElseIf NorleNix.Common.Language = NorleNix.Common._Language.繁体 Then
                    If CheckBox2.Checked Then
                        EditConfig_1.CName = "溫度過高閾值(警告)"
                        EditConfig_2.CName = "溫度高報警閾值"
                    Else
                        EditConfig_1.CName = "溫度過高閾值(停機)"
                        EditConfig_2.CName = "溫度高報警閾值"
                    End If
                Else
                    If CheckBox2.Checked Then
                        EditConfig_1.CName = "High Temp.(Warning)"
                        EditConfig_2.CName = "High Warning Value"
                    Else
                        EditConfig_1.CName = "High Temp.(Shutdown)"
                        EditConfig_2.CName = "High Warning Value"
                    End If
                End If
                ' Temperature thresholds allow 80 to 300 °C. The caption text and the track limits
                ' are set separately, so changing one of them needs the other changed too.
                EditConfig_1.CRange = "(80-300)°C"
                EditConfig_1.CUnit = "°C"
                EditConfig_1.CTrackMax = 300
                EditConfig_1.CTrackMin = 80
                EditConfig_2.CRange = "(80-300)°C"
                EditConfig_2.CUnit = "°C"
                EditConfig_2.CTrackMax = 300
                EditConfig_2.CTrackMin = 80
            Case 1
                Panel2.Enabled = True
                AddComboItem(ComboBox1, Temperature_C, Temperature_TW, Temperature_E)
                If idx >= ComboBox1.Items.Count Then
                    ComboBox1.SelectedIndex = 0
                Else
                    ComboBox1.SelectedIndex = idx
                End If
                If NorleNix.Common.Language = NorleNix.Common._Language.中文 Then
                    If CheckBox2.Checked Then
                        EditConfig_1.CName = "温度过高阈值(警告)"
                        EditConfig_2.CName = "温度高报警阈值"
                    Else
                        EditConfig_1.CName = "温度过高阈值(停机)"
                        EditConfig_2.CName = "温度高报警阈值"
                    End If
                ElseIf NorleNix.Common.Language = NorleNix.Common._Language.繁体 Then
                    If CheckBox2.Checked Then
                        EditConfig_1.CName = "溫度過高閾值(警告)"
                        EditConfig_2.CName = "溫度高報警閾值"
                    Else
                        EditConfig_1.CName = "溫度過高閾值(停機)"
                        EditConfig_2.CName = "溫度高報警閾值"
                    End If
                Else
                    If CheckBox2.Checked Then
                        EditConfig_1.CName = "High Temp.(Warning)"
                        EditConfig_2.CName = "High Warning Value"
                    Else
                        EditConfig_1.CName = "High Temp.(Shutdown)"
                        EditConfig_2.CName = "High Warning Value"
                    End If
                End If
                EditConfig_1.CRange = "(80-300)°C"
                EditConfig_1.CUnit = "°C"
                EditConfig_1.CTrackMax = 300
                EditConfig_1.CTrackMin = 80
                EditConfig_2.CRange = "(80-300)°C"
                EditConfig_2.CUnit = "°C"
                EditConfig_2.CTrackMax = 300
                EditConfig_2.CTrackMin = 80
            ' For pressure, the first threshold becomes a low-pressure limit rather than a
            ' high-temperature limit, so its captions use the low wording.
            Case 2
                Panel2.Enabled = True
                AddComboItem(ComboBox1, Pressure_C, Pressure_TW, Pressure_E)
                If idx >= ComboBox1.Items.Count Then
                    ComboBox1.SelectedIndex = 0
                Else
                    ComboBox1.SelectedIndex = idx
                End If
                If NorleNix.Common.Language = NorleNix.Common._Language.中文 Then
                    If CheckBox2.Checked Then
                        EditConfig_1.CName = "油压过低阈值(警告)"
                        EditConfig_2.CName = "油压低警告阈值"
                    Else
                        EditConfig_1.CName = "油压过低阈值(停机)"
                        EditConfig_2.CName = "油压低警告阈值"
                    End If
                ElseIf NorleNix.Common.Language = NorleNix.Common._Language.繁体 Then
                    If CheckBox2.Checked Then
                        EditConfig_1.CName = "油壓過低閾值(警告)"
                        EditConfig_2.CName = "油壓低警告閾值"
                    Else
                        EditConfig_1.CName = "油壓過低閾值(停機)"
                        EditConfig_2.CName = "油壓低警告閾值"
                    End If
                Else
                    If CheckBox2.Checked Then
                        EditConfig_1.CName = "Low OP(Warning)"
                        EditConfig_2.CName = "Low Warning Value"
                    Else
                        EditConfig_1.CName = "Low OP(Shutdown)"
                        EditConfig_2.CName = "Low Warning Value"
                    End If
                End If
                ' Pressure thresholds allow 0 to 400 kPa, on both editors.
                EditConfig_1.CRange = "(0-400)kPa"
                EditConfig_1.CUnit = "kPa"
                EditConfig_1.CTrackMax = 400
                EditConfig_1.CTrackMin = 0
                EditConfig_2.CRange = "(0-400)kPa"
                EditConfig_2.CUnit = "kPa"
                EditConfig_2.CTrackMax = 400
                EditConfig_2.CTrackMin = 0
            Case 3
                Panel2.Enabled = True
                ' The level curves come from their own list. A saved temperature or pressure index
                ' that is past the end of this list falls back to 0.
                AddComboItem(ComboBox1, Level_C, Level_TW, Level_E)
                If idx >= ComboBox1.Items.Count Then
                    ComboBox1.SelectedIndex = 0
                Else
                    ComboBox1.SelectedIndex = idx
                End If
                If NorleNix.Common.Language = NorleNix.Common._Language.中文 Then
                    If CheckBox2.Checked Then
                        EditConfig_1.CName = "液位过低阈值(警告)"
                        EditConfig_2.CName = "液位低警告阈值"
                    Else
                        EditConfig_1.CName = "液位过低阈值(停机)"
                        EditConfig_2.CName = "液位低警告阈值"
                    End If
                ElseIf NorleNix.Common.Language = NorleNix.Common._Language.繁体 Then
                    If CheckBox2.Checked Then
                        EditConfig_1.CName = "液位過低閾值(警告)"
                        EditConfig_2.CName = "液位低警告閾值"
                    Else
                        EditConfig_1.CName = "液位過低閾值(停機)"
                        EditConfig_2.CName = "液位低警告閾值"
                    End If
                Else
                    If CheckBox2.Checked Then
                        EditConfig_1.CName = "Low Level(Warning)"
                        EditConfig_2.CName = "Low Warning Value"
                    Else
                        EditConfig_1.CName = "Low Level(Shutdown)"
                        EditConfig_2.CName = "Low Warning Value"
                    End If
                End If
                ' Level thresholds are percentages from 0 to 100. The Double literal sets the
                ' maximum as 100.0.
                EditConfig_1.CRange = "(0-100)%"
                EditConfig_1.CUnit = "%"
                EditConfig_1.CTrackMax = 100.0R
                EditConfig_1.CTrackMin = 0
                EditConfig_2.CRange = "(0-100)%"
                EditConfig_2.CUnit = "%"
                EditConfig_2.CTrackMax = 100.0R
                EditConfig_2.CTrackMin = 0
        End Select
    End Sub

    ''' <summary>
    ''' Re-selects only the threshold captions when the checkbox changes. The item lists, ranges and
    ''' units set by the ComboBox3 handler are left as they are.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Select Case ComboBox3.SelectedIndex
            Case 0
                If NorleNix.Common.Language = NorleNix.Common._Language.中文 Then
                    If CheckBox2.Checked Then
                        EditConfig_1.CName = "温度过高阈值(警告)"
                        EditConfig_2.CName = "温度高报警阈值"
                    Else
                        EditConfig_1.CName = "温度过高阈值(停机)"
                        EditConfig_2.CName = "温度高报警阈值"
                    End If
                ElseIf NorleNix.Common.Language = NorleNix.Common._Language.繁体 Then
                    If CheckBox2.Checked Then
                        EditConfig_1.CName = "溫度過高閾值(警告)"
                        EditConfig_2.CName = "溫度高報警閾值"
                    Else
                        EditConfig_1.CName = "溫度過高閾值(停機)"
                        EditConfig_2.CName = "溫度高報警閾值"
                    End If
                Else
                    If CheckBox2.Checked Then
                        EditConfig_1.CName = "High Temp.(Warning)"
                        EditConfig_2.CName = "High Warning Value"
                    Else
                        EditConfig_1.CName = "High Temp.(Shutdown)"
                        EditConfig_2.CName = "High Warning Value"
                    End If
                End If
            Case 1
                If NorleNix.Common.Language = NorleNix.Common._Language.中文 Then
                    If CheckBox2.Checked Then
                        EditConfig_1.CName = "温度过高阈值(警告)"
                        EditConfig_2.CName = "温度高报警阈值"
                    Else
                        EditConfig_1.CName = "温度过高阈值(停机)"
                        EditConfig_2.CName = "温度高报警阈值"
                    End If
                ElseIf NorleNix.Common.Language = NorleNix.Common._Language.繁体 Then
                    If CheckBox2.Checked Then
                        EditConfig_1.CName = "溫度過高閾值(警告)"
                        EditConfig_2.CName = "溫度高報警閾值"
                    Else
                        EditConfig_1.CName = "溫度過高閾值(停機)"
                        EditConfig_2.CName = "溫度高報警閾值"
                    End If
                Else
                    If CheckBox2.Checked Then
                        EditConfig_1.CName = "High Temp.(Warning)"
                        EditConfig_2.CName = "High Warning Value"
                    Else
                        EditConfig_1.CName = "High Temp.(Shutdown)"
                        EditConfig_2.CName = "High Warning Value"
                    End If
                End If
            Case 2
                If NorleNix.Common.Language = NorleNix.Common._Language.中文 Then
                    If CheckBox2.Checked Then
                        EditConfig_1.CName = "油压过低阈值(警告)"
                        EditConfig_2.CName = "油压低警告阈值"
                    Else
                        EditConfig_1.CName = "油压过低阈值(停机)"
                        EditConfig_2.CName = "油压低警告阈值"
                    End If
                ElseIf NorleNix.Common.Language = NorleNix.Common._Language.繁体 Then
                    If CheckBox2.Checked Then
                        EditConfig_1.CName = "油壓過低閾值(警告)"
                        EditConfig_2.CName = "油壓低警告閾值"
                    Else
                        EditConfig_1.CName = "油壓過低閾值(停機)"
                        EditConfig_2.CName = "油壓低警告閾值"
                    End If
                Else
                    If CheckBox2.Checked Then
                        EditConfig_1.CName = "Low OP(Warning)"
                        EditConfig_2.CName = "Low Warning Value"
                    Else
                        EditConfig_1.CName = "Low OP(Shutdown)"
                        EditConfig_2.CName = "Low Warning Value"
                    End If
                End If
            Case 3
                If NorleNix.Common.Language = NorleNix.Common._Language.中文 Then
                    If CheckBox2.Checked Then
                        EditConfig_1.CName = "液位过低阈值(警告)"
                        EditConfig_2.CName = "液位低警告阈值"
                    Else
                        EditConfig_1.CName = "液位过低阈值(停机)"
                        EditConfig_2.CName = "液位低警告阈值"
                    End If
                ElseIf NorleNix.Common.Language = NorleNix.Common._Language.繁体 Then
                    If CheckBox2.Checked Then
                        EditConfig_1.CName = "液位過低閾值(警告)"
                        EditConfig_2.CName = "液位低警告閾值"
                    Else
                        EditConfig_1.CName = "液位過低閾值(停機)"
                        EditConfig_2.CName = "液位低警告閾值"
                    End If
                Else
                    If CheckBox2.Checked Then
                        EditConfig_1.CName = "Low Level(Warning)"
                        EditConfig_2.CName = "Low Warning Value"
                    Else
                        EditConfig_1.CName = "Low Level(Shutdown)"
                        EditConfig_2.CName = "Low Warning Value"
                    End If
                End If
        End Select
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Nothing changes unless the user confirms the shared selection dialog with OK.
        If NorleNix.Common.FrmSelectCurve.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub

        ' Any curve index above 1 is reduced to 1, which Button1 maps to the 自定义电阻曲线 user curve
        ' for input types 1 to 3. Index 0 is left as it is. The assignment also raises
        ' ComboBox1_SelectedIndexChanged.
        If Me.ComboBox1.SelectedIndex > 1 Then
            Me.ComboBox1.SelectedIndex = 1
        End If
        ' The loop copies eight points: X values go to BigConfig_1101 entries 53 to 60, scaled by
        ' 10 (X of 12 becomes 120), and Y values go unscaled to entries 61 to 68. ReadValue and
        ' WriteValue never touch BigConfig_1101, so these writes take effect immediately and are
        ' not copied again when the form closes.
        Dim i As Byte
        For i = 0 To 7
            BigConfig_1101.ConfigList(53 + i).IndataValue = NorleNix.Common.selectCurve.PointXY(i).X * 10
            BigConfig_1101.ConfigList(61 + i).IndataValue = NorleNix.Common.selectCurve.PointXY(i).Y
        Next
    End Sub

End Class
