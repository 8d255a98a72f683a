''' <summary>
''' Edits one programmable sensor's block of entries in BigConfig_2000.ConfigList: the sensor type,
''' curve type and open-circuit action at 184–186, four enable flags each followed by its set,
''' return or delay values at 187–200, curve points at 201–216 and a name stored from 217. ReadValue
''' copies the list into the controls when the form loads, and again whenever the form is re-enabled
''' while ReadValueFlag is set. WriteValue copies the controls back when the form is re-enabled with
''' the flag cleared, and when the form closes. Changing the sensor type refills the curve list and
''' sets units and ranges. The curve choice decides whether the curve-edit button is usable; that
''' button fills the shared CurveDefine and opens Frm_curve modally.
''' </summary>
Public Class Frm_Programmable2
#Region "窗体 - 常规 - 窗体初始加载,窗体离开时的处理"


    ''' <summary>
    ''' Acts only when Enabled turns True, and does nothing when it turns False. ReadValueFlag, a
    ''' value shared outside this form, picks the direction: reload the controls from the config
    ''' list, or push the current control values into it.
    ''' </summary>
    Private Sub Frm_Mains_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.EnabledChanged
        If Me.Enabled Then
            If ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If

    End Sub

    ''' <summary>
    ''' 窗体FormClosed事件，保存信息到Config
    ''' </summary>
    Private Sub Frm_Mains_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Writing on close stores edits made since the last WriteValue, even if the form is never
        ' re-enabled.
        WriteValue()
    End Sub

    ''' <summary>
    ''' 窗体加载处理，初始化控件
    ''' </summary>
    Private Sub Frm_Mains_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The combos must hold their items before ReadValue assigns SelectedIndex; an index beyond
        ' the item count throws and is recorded as a read error.
        AddComboItem(ComboBox0, Sensor_Type_C, Sensor_Type_TW, Sensor_Type_E)
        AddComboItem(ComboBox1, Temperature_C, Temperature_TW, Temperature_E)
        AddComboItem(ComboBox2, Sensor_Action_C, Sensor_Action_TW, Sensor_Action_E)

        ' Captions are set before the values are loaded. ReadValue then assigns ComboBox0 before
        ' ComboBox1, so the type handler has already refilled ComboBox1 with the matching list
        ' when entry 185 is applied.
        Linguister()
        ReadValue()

    End Sub

    ''' <summary>
    ''' Each combo is set inside its own Try, so one bad stored index does not stop the other fields
    ''' from loading. flag and msg keep only the last failure, and a single exception is raised at
    ''' the end so that one message box appears. The checkbox and EditConfig reads have no
    ''' individual guard: a failure there skips every remaining assignment, including the panel
    ''' updates.
    ''' </summary>
    Private Sub ReadValue()
        Dim flag As Boolean = False
        Dim msg As String = ""
        Try
            Try
                ' Setting ComboBox0 here fires ComboBox0_SelectedIndexChanged, which rebuilds
                ' ComboBox1's items and sets its units. For example, a stored value of 7 with four
                ' items in the list throws here, and loading continues with the next combo.
                ComboBox0.SelectedIndex = BigConfig_2000.ConfigList(184).IndataValue
            Catch ex As Exception
                flag = True
                msg = ex.ToString()
            End Try

            Try
                ComboBox1.SelectedIndex = BigConfig_2000.ConfigList(185).IndataValue
            Catch ex As Exception
                flag = True
                msg = ex.ToString()
            End Try

            Try
                ComboBox2.SelectedIndex = BigConfig_2000.ConfigList(186).IndataValue
            Catch ex As Exception
                flag = True
                msg = ex.ToString()
            End Try

            ' Only a stored 1 checks a box; 0 and any other value such as 2 leave it unchecked.
            ' Each flag sits just before its own values: 187 before 188–189, 190 before 191–192,
            ' 193 before 194–196, and 197 before 198–200.
            CheckBox1.Checked = IIf(BigConfig_2000.ConfigList(187).IndataValue = 1, True, False)
            CheckBox2.Checked = IIf(BigConfig_2000.ConfigList(190).IndataValue = 1, True, False)
            CheckBox3.Checked = IIf(BigConfig_2000.ConfigList(193).IndataValue = 1, True, False)
            CheckBox4.Checked = IIf(BigConfig_2000.ConfigList(197).IndataValue = 1, True, False)

            ' Each EditConfig control maps to a fixed entry, and WriteValue uses exactly the same
            ' mapping in reverse. Changing an index in one method without the other would move
            ' data between fields.
            EditConfig1.CValue = BigConfig_2000.ConfigList(188).IndataValue
            EditConfig2.CValue = BigConfig_2000.ConfigList(189).IndataValue
            EditConfig3.CValue = BigConfig_2000.ConfigList(191).IndataValue
            EditConfig4.CValue = BigConfig_2000.ConfigList(192).IndataValue
            EditConfig5.CValue = BigConfig_2000.ConfigList(194).IndataValue
            EditConfig6.CValue = BigConfig_2000.ConfigList(195).IndataValue
            EditConfig7.CValue = BigConfig_2000.ConfigList(196).IndataValue
            EditConfig8.CValue = BigConfig_2000.ConfigList(198).IndataValue
            EditConfig9.CValue = BigConfig_2000.ConfigList(199).IndataValue
            EditConfig10.CValue = BigConfig_2000.ConfigList(200).IndataValue


            ' The sensor name is read from the config starting at entry 217, using ten entries.
            TextBox1.Text = HGM9800NMain_F.stringFromConfig(BigConfig_2000, 217, 10, False)


            ' Assigning Checked its current value raises no CheckedChanged event, so the panels
            ' are synced explicitly here instead of relying on the checkbox handlers.
            Panel1.Enabled = CheckBox1.Checked
            Panel2.Enabled = CheckBox2.Checked
            Panel3.Enabled = CheckBox3.Checked
            Panel4.Enabled = CheckBox4.Checked

            ' Rethrowing sends control to the outer Catch; the collected message itself is not
            ' shown to the user.
            If flag Then
                Throw New Exception(msg)
            End If
        Catch ex As Exception
            MsgBox(Me.Text & " - ReadValue() Error!Please Read Config Again.", MsgBoxStyle.Information, "提示")
        End Try
    End Sub


    ''' <summary>
    ''' Mirrors ReadValue: it writes the combos, flags, values and name back to the same entries. It
    ''' then overwrites the curve points with a built-in table row when a built-in curve is
    ''' selected.
    ''' </summary>
    Private Sub WriteValue()
        Try
            ' SelectedIndex -1 means nothing is selected; the stored value is then left unchanged
            ' rather than overwritten with -1.
            If ComboBox0.SelectedIndex >= 0 Then BigConfig_2000.ConfigList(184).IndataValue = ComboBox0.SelectedIndex
            If ComboBox1.SelectedIndex >= 0 Then BigConfig_2000.ConfigList(185).IndataValue = ComboBox1.SelectedIndex
            If ComboBox2.SelectedIndex >= 0 Then BigConfig_2000.ConfigList(186).IndataValue = ComboBox2.SelectedIndex


            ' Checked stores 1 and unchecked stores 0, which matches the ReadValue test for 1.
            BigConfig_2000.ConfigList(187).IndataValue = IIf(CheckBox1.Checked, 1, 0)
            BigConfig_2000.ConfigList(190).IndataValue = IIf(CheckBox2.Checked, 1, 0)
            BigConfig_2000.ConfigList(193).IndataValue = IIf(CheckBox3.Checked, 1, 0)
            BigConfig_2000.ConfigList(197).IndataValue = IIf(CheckBox4.Checked, 1, 0)

            BigConfig_2000.ConfigList(188).IndataValue = EditConfig1.CValue
            BigConfig_2000.ConfigList(189).IndataValue = EditConfig2.CValue
            BigConfig_2000.ConfigList(191).IndataValue = EditConfig3.CValue
            BigConfig_2000.ConfigList(192).IndataValue = EditConfig4.CValue
            BigConfig_2000.ConfigList(194).IndataValue = EditConfig5.CValue
            BigConfig_2000.ConfigList(195).IndataValue = EditConfig6.CValue
            BigConfig_2000.ConfigList(196).IndataValue = EditConfig7.CValue
            BigConfig_2000.ConfigList(198).IndataValue = EditConfig8.CValue
            BigConfig_2000.ConfigList(199).IndataValue = EditConfig9.CValue
            BigConfig_2000.ConfigList(200).IndataValue = EditConfig10.CValue


            ' Writes the text box back into the same ten-entry name area, starting at entry 217,
            ' that ReadValue reads from.
            HGM9800NMain_F.string2Config(TextBox1.Text, BigConfig_2000, 217, 10)


            ' The sensor type picks the curve table: 2 uses Edit_OilIn_Curve, 3 uses
            ' Edit_FuelIn_Curve, and every other value, including 0, 1 and -1, uses
            ' Edit_TemIn_Curve. Curve indices outside the listed ranges, such as the user curves
            ' 1–3 edited through Button1, leave entries 201–216 as they are.
            Select Case ComboBox0.SelectedIndex

                Case 2
                    '曲线点修改
                    Dim Script(,) As String = Edit_OilIn_Curve
                    Dim counti As Integer

                    Select Case ComboBox1.SelectedIndex
                        ' Row 0 of the chosen table column fills the X entries 201–208, and row 1
                        ' fills the Y entries 209–216. These are the same bases that Button1
                        ' passes to the curve editor.
                        Case 4 To 14
                            For counti = 0 To 7
                                ' Each cell is a fixed-width string of eight 5-character fields,
                                ' and Mid is 1-based. For counti = 3 the field is characters
                                ' 16–20; Val reads the number in it, yielding 0 if none is found,
                                ' and Math.Round turns it into a whole value.
                                BigConfig_2000.ConfigList(201 + counti).IndataValue = Math.Round(Val(Mid(Script(0, ComboBox1.SelectedIndex), counti * 5 + 1, 5)))
                                BigConfig_2000.ConfigList(209 + counti).IndataValue = Math.Round(Val(Mid(Script(1, ComboBox1.SelectedIndex), counti * 5 + 1, 5)))
                            Next
                    End Select


                Case 3
                    '曲线点修改
                    Dim Script(,) As String = Edit_FuelIn_Curve
                    Dim countn As Integer
                    Select Case ComboBox1.SelectedIndex
                        ' For sensor type 3, only curve indices 4 and 5 have table data.
                        Case 4, 5
                            For countn = 0 To 7
                                BigConfig_2000.ConfigList(201 + countn).IndataValue = Math.Round(Val(Mid(Script(0, ComboBox1.SelectedIndex), countn * 5 + 1, 5)))
                                BigConfig_2000.ConfigList(209 + countn).IndataValue = Math.Round(Val(Mid(Script(1, ComboBox1.SelectedIndex), countn * 5 + 1, 5)))
                            Next
                    End Select


                Case Else
                    '曲线点修改
                    Dim Script(,) As String = Edit_TemIn_Curve
                    Dim countk As Integer

                    Select Case ComboBox1.SelectedIndex
                        ' Sensor types 0 and 1 share the temperature table, which covers curve
                        ' indices 4 through 12.
                        Case 4 To 12
                            For countk = 0 To 7
                                BigConfig_2000.ConfigList(201 + countk).IndataValue = Math.Round(Val(Mid(Script(0, ComboBox1.SelectedIndex), countk * 5 + 1, 5)))
                                BigConfig_2000.ConfigList(209 + countk).IndataValue = Math.Round(Val(Mid(Script(1, ComboBox1.SelectedIndex), countk * 5 + 1, 5)))
                            Next
                    End Select


            End Select
        Catch ex As Exception
            ' Any exception abandons the remaining writes, and entries already written before the
            ' failure keep their new values.
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try


    End Sub

    ''' <summary>
    ''' 语言切换
    ''' </summary>
    Sub Linguister()
        ' Simplified Chinese and Traditional Chinese get their own captions; any other language
        ' setting falls through to English.
        If NorleNix.Common.Language = NorleNix.Common._Language.简体中文 Then
            GroupBox1.Text = "可编程2传感器"
            Label_1.Text = "传感器选择"
            Label_2.Text = "自定义传感器名称"
            Label_3.Text = "曲线类型"
            Label_4.Text = "开路动作"
            CheckBox1.Text = "过高停机"
            CheckBox2.Text = "过低停机"
            CheckBox3.Text = "过高警告"
            CheckBox4.Text = "过低警告"
            ' The captions follow the value layout: panels 1 and 2 each have a set value and a
            ' delay, while panels 3 and 4 add a return value between them.
            EditConfig1.CName = "设置值"
            EditConfig2.CName = "延时值"
            EditConfig3.CName = "设置值"
            EditConfig4.CName = "延时值"
            EditConfig5.CName = "设置值"
            EditConfig6.CName = "返回值"
            EditConfig7.CName = "延时值"
            EditConfig8.CName = "设置值"
            EditConfig9.CName = "返回值"
            EditConfig10.CName = "延时值"
        Else
            If NorleNix.Common.Language = NorleNix.Common._Language.繁体中文 Then
                GroupBox1.Text = "可編程2傳感器"
                Label_1.Text = "傳感器選擇"
                Label_2.Text = "自定義傳感器名稱"
                Label_3.Text = "曲綫類型"
                Label_4.Text = "開路動作"
                CheckBox1.Text = "過高停機"
                CheckBox2.Text = "過低停機"
                CheckBox3.Text = "過高警告"
                CheckBox4.Text = "過低警告"
                EditConfig1.CName = "設置值"
                EditConfig2.CName = "延時值"
                EditConfig3.CName = "設置值"
                EditConfig4.CName = "延時值"
                EditConfig5.CName = "設置值"
                EditConfig6.CName = "返回值"
                EditConfig7.CName = "延時值"
                EditConfig8.CName = "設置值"
                EditConfig9.CName = "返回值"
                EditConfig10.CName = "延時值"
            Else
                GroupBox1.Text = "Config Sensor 2"
                Label_1.Text = "Sensor Type"
                Label_2.Text = "Sensor Name"
                Label_3.Text = "Curve Type"
                Label_4.Text = "Open ACT"
                CheckBox1.Text = "Over Shutdown"
                CheckBox2.Text = "Under Shutdown"
                CheckBox3.Text = "Over Warn"
                CheckBox4.Text = "Under Warn"
                EditConfig1.CName = "SetVal"
                EditConfig2.CName = "Delay"
                EditConfig3.CName = "SetVal"
                EditConfig4.CName = "Delay"
                EditConfig5.CName = "SetVal"
                EditConfig6.CName = "Return"
                EditConfig7.CName = "Delay"
                EditConfig8.CName = "SetVal"
                EditConfig9.CName = "Return"
                EditConfig10.CName = "Delay"
            End If
        End If
    End Sub
#End Region


#Region "窗体 - 可编程传感器2"

    ''' <summary>
    ''' The current curve index is saved before ComboBox1 is refilled, so the selection survives a
    ''' type change when it still fits the new list. After that, only the set-value and return-value
    ''' editors (1, 3, 5, 6, 8, 9) get new units and range text; the delay editors are left alone.
    ''' </summary>
    Private Sub ComboBox0_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox0.SelectedIndexChanged

        Dim CurIndex As Integer = ComboBox1.SelectedIndex
        ' -1 means no curve is selected yet, for example on first load, and is treated as index 0.
        If CurIndex = -1 Then
            CurIndex = 0
        End If

        Select Case ComboBox0.SelectedIndex
            Case 0
                ' Type 0 disables Panel0 but fills the same temperature list and ranges as type 1.
                Panel0.Enabled = False

                AddComboItem(ComboBox1, Temperature_C, Temperature_TW, Temperature_E)

                ' Example: with index 10 selected, switching to a list of six items falls back to
                ' index 0. Assigning SelectedIndex fires ComboBox1_SelectedIndexChanged, which
                ' updates Button1.
                If CurIndex >= ComboBox1.Items.Count Then
                    ComboBox1.SelectedIndex = 0
                Else
                    ComboBox1.SelectedIndex = CurIndex
                End If

                ' All four sensor types use the same 0–1000 track bounds; only the unit text
                ' differs (°C, kPa or %).
                EditConfig1.CRange = "(0-1000)°C"
                EditConfig1.CUnit = "°C"
                EditConfig1.CTrackMax = 1000
                EditConfig1.CTrackMin = 0
                EditConfig3.CRange = "(0-1000)°C"
                EditConfig3.CUnit = "°C"
                EditConfig3.CTrackMax = 1000
                EditConfig3.CTrackMin = 0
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
            Case 1
                Panel0.Enabled = True
                AddComboItem(ComboBox1, Temperature_C, Temperature_TW, Temperature_E)
                If CurIndex >= ComboBox1.Items.Count Then
                    ComboBox1.SelectedIndex = 0
                Else
                    ComboBox1.SelectedIndex = CurIndex
                End If

                EditConfig1.CRange = "(0-1000)°C"
                EditConfig1.CUnit = "°C"
                EditConfig1.CTrackMax = 1000
                EditConfig1.CTrackMin = 0
                EditConfig3.CRange = "(0-1000)°C"
                EditConfig3.CUnit = "°C"
                EditConfig3.CTrackMax = 1000
                EditConfig3.CTrackMin = 0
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
            Case 2
                Panel0.Enabled = True
                AddComboItem(ComboBox1, Pressure_C, Pressure_TW, Pressure_E)
                If CurIndex >= ComboBox1.Items.Count Then
                    ComboBox1.SelectedIndex = 0
                Else
                    ComboBox1.SelectedIndex = CurIndex
                End If

                EditConfig1.CRange = "(0-1000)kPa"
                EditConfig1.CUnit = "kPa"
                EditConfig1.CTrackMax = 1000
                EditConfig1.CTrackMin = 0
                EditConfig3.CRange = "(0-1000)kPa"
                EditConfig3.CUnit = "kPa"
                EditConfig3.CTrackMax = 1000
                EditConfig3.CTrackMin = 0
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
            Case 3
                Panel0.Enabled = True
                AddComboItem(ComboBox1, Level_C, Level_TW, Level_E)
                If CurIndex >= ComboBox1.Items.Count Then
                    ComboBox1.SelectedIndex = 0
                Else
                    ComboBox1.SelectedIndex = CurIndex
                End If

                EditConfig1.CRange = "(0-1000)%"
                EditConfig1.CUnit = "%"
                EditConfig1.CTrackMax = 1000
                EditConfig1.CTrackMin = 0
                EditConfig3.CRange = "(0-1000)%"
                EditConfig3.CUnit = "%"
                EditConfig3.CTrackMax = 1000
                EditConfig3.CTrackMin = 0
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
    ''' Button1 is enabled for curve indices 1 up to a per-type limit: 12 for type 1, 14 for type 2
    ''' and 5 for type 3. Index 0 disables it. For example, type 2 with index 14 enables it, while
    ''' index 15 disables it. With type 0 or no selection, Button1 keeps its previous state.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Select Case ComboBox0.SelectedIndex
            Case 1
                If ComboBox1.SelectedIndex = 0 Or ComboBox1.SelectedIndex > 12 Then
                    Button1.Enabled = False
                Else
                    Button1.Enabled = True
                End If
            Case 2
                If ComboBox1.SelectedIndex = 0 Or ComboBox1.SelectedIndex > 14 Then
                    Button1.Enabled = False
                Else
                    Button1.Enabled = True
                End If
            Case 3
                If ComboBox1.SelectedIndex = 0 Or ComboBox1.SelectedIndex > 5 Then
                    Button1.Enabled = False
                Else
                    Button1.Enabled = True
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Each checkbox enables only its own panel of values; the values themselves are still stored
    ''' by WriteValue whether the box is checked or not.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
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
    ''' 曲线编辑
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' CurveDefine is shared state read by Frm_curve. The X and Y bases 201 and 209 point to
        ' the same entries that WriteValue fills from the built-in tables.
        CurveDefine.Curve_Caption = GroupBox1.Text
        CurveDefine.Curve_Index = ComboBox1.SelectedIndex
        CurveDefine.Curve_Name = ComboBox1.Text
        CurveDefine.Curve_Pro = True
        CurveDefine.Curve_Pro_BaseX = 201
        CurveDefine.Curve_Pro_BaseY = 209


        ' The sensor type picks Curve_Type, with the same 2, 3 and else split that WriteValue
        ' uses. Curve indices 1, 2 and 3 mark a user-defined resistance, 4–20 mA or 0–5 V curve.
        ' Any other index is treated as built-in, with Curve_User False and the resistance name as
        ' a default.
        Select Case ComboBox0.SelectedIndex
            Case 2
                CurveDefine.Curve_Type = _Curve_Type.油压
                If ComboBox1.SelectedIndex = 0 + 1 Then
                    CurveDefine.Curve_User = True
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电阻曲线
                ElseIf ComboBox1.SelectedIndex = 1 + 1 Then
                    CurveDefine.Curve_User = True
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义4_20mA
                ElseIf ComboBox1.SelectedIndex = 2 + 1 Then
                    CurveDefine.Curve_User = True
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义0_5V
                Else
                    CurveDefine.Curve_User = False
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电阻曲线
                End If
            Case 3
                CurveDefine.Curve_Type = _Curve_Type.液位
                If ComboBox1.SelectedIndex = 0 + 1 Then
                    CurveDefine.Curve_User = True
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电阻曲线
                ElseIf ComboBox1.SelectedIndex = 1 + 1 Then
                    CurveDefine.Curve_User = True
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义4_20mA
                ElseIf ComboBox1.SelectedIndex = 2 + 1 Then
                    CurveDefine.Curve_User = True
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义0_5V
                Else
                    CurveDefine.Curve_User = False
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电阻曲线
                End If

            Case Else
                CurveDefine.Curve_Type = _Curve_Type.温度
                If ComboBox1.SelectedIndex = 0 + 1 Then
                    CurveDefine.Curve_User = True
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电阻曲线
                ElseIf ComboBox1.SelectedIndex = 1 + 1 Then
                    CurveDefine.Curve_User = True
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义4_20mA
                ElseIf ComboBox1.SelectedIndex = 2 + 1 Then
                    CurveDefine.Curve_User = True
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义0_5V
                Else
                    CurveDefine.Curve_User = False
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电阻曲线
                End If


        End Select


        ' ShowDialog blocks until the curve form closes. The dialog may change
        ' CurveDefine.Curve_Index, and it is copied back into ComboBox1, which refires its change
        ' handler.
        Dim Frmc As New Frm_curve
        Frmc.ShowDialog()

        ComboBox1.SelectedIndex = CurveDefine.Curve_Index

        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed
        ' explicitly here.
        Frmc.Close()
        Frmc.Dispose()

    End Sub
#End Region
End Class
