''' <summary>
''' Edits the settings of one programmable sensor held in BigConfig_5000.ConfigList: type, curve and
''' open-circuit action at 224–226, four flag-and-value groups at 227–240, a name from 257, and
''' eight curve point pairs at 241–256. Load fills the combo lists, sets the captions and runs
''' ReadValue to copy config into the controls. WriteValue copies the controls back when the form
''' closes, and also when the form is re-enabled while ReadValueFlag is False. Picking a sensor type
''' in ComboBox0 reloads ComboBox1's curve list and the set-point units. The curve index then
''' decides whether Button1 can open the curve editor, which gets its context through the shared
''' CurveDefine fields.
''' </summary>
Public Class Frm_ExpProgrammable5

#Region "各程序窗体公共动作"
    ''' <summary>
    ''' Acts only when the form turns enabled again, so disabling it does nothing; the shared
    ''' ReadValueFlag picks the direction, either reloading every control from config or pushing the
    ''' current control values into config.
    ''' </summary>
    Private Sub Frm_Mains_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If

    End Sub
    ''' <summary>
    ''' Closing always writes back, so edits reach BigConfig_5000 even if the form is never
    ''' re-enabled.
    ''' </summary>
    Private Sub Frm_Mains_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        WriteValue()
    End Sub
    ''' <summary>
    ''' The combo lists must be filled before ReadValue sets SelectedIndex on them, otherwise every
    ''' index is out of range and ReadValue reports an error.
    ''' </summary>
    Private Sub Frm_Mains_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AddComboItem(Me.ComboBox0, Sensor_Type_C, Sensor_Type_TW, Sensor_Type_E)
        ' This temperature list is only a starting point; once ReadValue sets ComboBox0, its
        ' change handler loads the list for the stored sensor type.
        AddComboItem(Me.ComboBox1, Temperature_C, Temperature_TW, Temperature_E)
        AddComboItem(Me.ComboBox2, Sensor_Action_C, Sensor_Action_TW, Sensor_Action_E)
        Linguister()
        ReadValue()

    End Sub
    Private Sub ReadValue()
        Dim error_flag As Boolean = False
        Dim error_str As String = ""
        Try
            Try
                ' Setting SelectedIndex to a value at or beyond the item count throws
                ' ArgumentOutOfRangeException, which is caught just below.
                ComboBox0.SelectedIndex = BigConfig_5000.ConfigList(224).IndataValue   ' 传感器选择
            Catch ex As Exception
                error_flag = True
                error_str = ex.ToString
            End Try

            Try
                ComboBox1.SelectedIndex = BigConfig_5000.ConfigList(225).IndataValue   ' 曲线类型
            Catch ex As Exception
                error_flag = True
                error_str = ex.ToString
            End Try

            Try
                ComboBox2.SelectedIndex = BigConfig_5000.ConfigList(226).IndataValue   ' 开路动作
            Catch ex As Exception
                error_flag = True
                error_str = ex.ToString
            End Try

            ' Flags count as on only when stored as exactly 1; any other value reads as unchecked.
            ' Each flag index comes just before its own value entries: 227 then 228–229, 230 then
            ' 231–232, 233 then 234–236, 237 then 238–240. These lines are outside the inner Try
            ' blocks, so an exception here jumps straight to the outer Catch and skips the lines
            ' after it.
            CheckBox1.Checked = IIf(BigConfig_5000.ConfigList(227).IndataValue = 1, True, False)
            CheckBox2.Checked = IIf(BigConfig_5000.ConfigList(230).IndataValue = 1, True, False)
            CheckBox3.Checked = IIf(BigConfig_5000.ConfigList(233).IndataValue = 1, True, False)
            CheckBox4.Checked = IIf(BigConfig_5000.ConfigList(237).IndataValue = 1, True, False)

            EditConfig1.CValue = BigConfig_5000.ConfigList(228).IndataValue
            EditConfig2.CValue = BigConfig_5000.ConfigList(229).IndataValue
            EditConfig3.CValue = BigConfig_5000.ConfigList(231).IndataValue
            EditConfig4.CValue = BigConfig_5000.ConfigList(232).IndataValue
            EditConfig5.CValue = BigConfig_5000.ConfigList(234).IndataValue
            EditConfig6.CValue = BigConfig_5000.ConfigList(235).IndataValue
            EditConfig7.CValue = BigConfig_5000.ConfigList(236).IndataValue
            EditConfig8.CValue = BigConfig_5000.ConfigList(238).IndataValue
            EditConfig9.CValue = BigConfig_5000.ConfigList(239).IndataValue
            EditConfig10.CValue = BigConfig_5000.ConfigList(240).IndataValue

            ' Reads the name from index 257 with the argument 10, the same pair that string2Config
            ' receives in WriteValue.
            TextBox1.Text = HGM9800NMain_F.stringFromConfig(BigConfig_5000, 257, 10, False)   ' 自定义传感器名称 

            ' Panels are set directly because CheckedChanged fires only when the value actually
            ' changes; if a box already held the loaded state, its handler would not run and its
            ' panel could keep a stale state.
            Panel1.Enabled = CheckBox1.Checked
            Panel2.Enabled = CheckBox2.Checked
            Panel3.Enabled = CheckBox3.Checked
            Panel4.Enabled = CheckBox4.Checked

            ' Rethrowing turns any of the three caught combo errors into the outer message asking
            ' the user to read the config again.
            If error_flag = True Then
                Throw New Exception(error_str)
            End If
        Catch ex As Exception
            MsgBox(Me.Text & " - ReadValue() Error!Please Read Config Again.", MsgBoxStyle.Information, "提示")
        End Try

    End Sub
    ''' <summary>
    ''' A combo with nothing selected (index -1) leaves its stored entry unchanged, but check boxes
    ''' and editors always overwrite theirs. Check boxes store 1 or 0, which matches what ReadValue
    ''' tests for.
    ''' </summary>
    Private Sub WriteValue()
        Try
            Dim n As Integer

            If ComboBox0.SelectedIndex >= 0 Then
                BigConfig_5000.ConfigList(224).IndataValue = ComboBox0.SelectedIndex    ' 传感器选择
            End If

            If ComboBox1.SelectedIndex >= 0 Then
                BigConfig_5000.ConfigList(225).IndataValue = ComboBox1.SelectedIndex    ' 曲线类型
            End If

            If ComboBox2.SelectedIndex >= 0 Then
                BigConfig_5000.ConfigList(226).IndataValue = ComboBox2.SelectedIndex    ' 开路动作
            End If

            BigConfig_5000.ConfigList(227).IndataValue = IIf(CheckBox1.Checked, 1, 0)
            BigConfig_5000.ConfigList(230).IndataValue = IIf(CheckBox2.Checked, 1, 0)
            BigConfig_5000.ConfigList(233).IndataValue = IIf(CheckBox3.Checked, 1, 0)
            BigConfig_5000.ConfigList(237).IndataValue = IIf(CheckBox4.Checked, 1, 0)

            BigConfig_5000.ConfigList(228).IndataValue = EditConfig1.CValue
            BigConfig_5000.ConfigList(229).IndataValue = EditConfig2.CValue
            BigConfig_5000.ConfigList(231).IndataValue = EditConfig3.CValue
            BigConfig_5000.ConfigList(232).IndataValue = EditConfig4.CValue
            BigConfig_5000.ConfigList(234).IndataValue = EditConfig5.CValue
            BigConfig_5000.ConfigList(235).IndataValue = EditConfig6.CValue
            BigConfig_5000.ConfigList(236).IndataValue = EditConfig7.CValue
            BigConfig_5000.ConfigList(238).IndataValue = EditConfig8.CValue
            BigConfig_5000.ConfigList(239).IndataValue = EditConfig9.CValue
            BigConfig_5000.ConfigList(240).IndataValue = EditConfig10.CValue


            ' Uses the same start index 257 and argument 10 as ReadValue, so the name survives a
            ' write-then-read cycle.
            HGM9800NMain_F.string2Config(TextBox1.Text, BigConfig_5000, 257, 10)

            ' For a preset curve, eight point pairs are copied from the table for the sensor type
            ' into 241–248 and 249–256, the same bases Button1 hands to the curve editor. Indexes
            ' 1–3 are the user-defined curves edited through Button1, so they are not overwritten
            ' here. The upper limits 14, 5 and 12 match the limits in
            ' ComboBox1_SelectedIndexChanged. Case Else also covers sensor type 0 and no
            ' selection.
            Select Case ComboBox0.SelectedIndex
                ' Each table string holds eight fixed 5-character fields, and point n takes
                ' characters n*5+1 to n*5+5; for n = 2 that is Mid(s, 11, 5). Val skips blanks and
                ' returns 0 for an empty field.
                Case 2     '油压传感器
                    Select Case ComboBox1.SelectedIndex
                        Case 4 To 14
                            For n = 0 To 7
                                ' The first field of each pair is stored times ten and the second
                                ' as read; a first field of "  100" is stored as 1000.
                                BigConfig_5000.ConfigList(n + 241).IndataValue = Val(Mid(Edit_OilIn_Curve(0, ComboBox1.SelectedIndex), n * 5 + 1, 5)) * 10    '温度曲线测量点（C）
                                BigConfig_5000.ConfigList(n + 249).IndataValue = Val(Mid(Edit_OilIn_Curve(1, ComboBox1.SelectedIndex), n * 5 + 1, 5))    '温度曲线测量点（Ohm）
                            Next
                    End Select
                Case 3     '液位传感器
                    Select Case ComboBox1.SelectedIndex
                        Case 4 To 5
                            For n = 0 To 7
                                BigConfig_5000.ConfigList(n + 241).IndataValue = Val(Mid(Edit_FuelIn_Curve(0, ComboBox1.SelectedIndex), n * 5 + 1, 5)) * 10    '温度曲线测量点（C）
                                BigConfig_5000.ConfigList(n + 249).IndataValue = Val(Mid(Edit_FuelIn_Curve(1, ComboBox1.SelectedIndex), n * 5 + 1, 5))    '温度曲线测量点（Ohm）
                            Next
                    End Select
                Case Else     '其他
                    Select Case ComboBox1.SelectedIndex
                        Case 4 To 12
                            For n = 0 To 7
                                BigConfig_5000.ConfigList(n + 241).IndataValue = Val(Mid(Edit_TemIn_Curve(0, ComboBox1.SelectedIndex), n * 5 + 1, 5)) * 10    '温度曲线测量点（C）
                                BigConfig_5000.ConfigList(n + 249).IndataValue = Val(Mid(Edit_TemIn_Curve(1, ComboBox1.SelectedIndex), n * 5 + 1, 5))    '温度曲线测量点（Ohm）
                            Next
                    End Select
            End Select

        Catch ex As Exception
            ' Entries written before the failing step stay written, since nothing here rolls them
            ' back.
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    ''' <summary>
    ''' Chooses captions by NorleNix.Common.Language: simplified Chinese, traditional Chinese, and
    ''' English for any other value. The editor names mirror the config layout: two editors (set
    ''' value, delay) for each shutdown group, and three (set value, return, delay) for each warning
    ''' group.
    ''' </summary>
    Public Sub Linguister() ' 多语言设置
        If NorleNix.Common.Language = NorleNix.Common._Language.中文 Then
            Me.GroupBox1.Text = "可编程5传感器"
            Me.Label_1.Text = "传感器选择"
            Me.Label_2.Text = "自定义传感器名称"
            Me.Label_3.Text = "曲线类型"
            Me.Label_4.Text = "开路动作"
            Me.CheckBox1.Text = "过高停机"
            Me.CheckBox2.Text = "过低停机"
            Me.CheckBox3.Text = "过高警告"
            Me.CheckBox4.Text = "过低警告"
            Me.EditConfig1.CName = "设置值"
            Me.EditConfig2.CName = "延时值"
            Me.EditConfig3.CName = "设置值"
            Me.EditConfig4.CName = "延时值"
            Me.EditConfig5.CName = "设置值"
            Me.EditConfig6.CName = "返回值"
            Me.EditConfig7.CName = "延时值"
            Me.EditConfig8.CName = "设置值"
            Me.EditConfig9.CName = "返回值"
            Me.EditConfig10.CName = "延时值"
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.繁体中文 Then
            Me.GroupBox1.Text = "可編程5傳感器"
            Me.Label_1.Text = "傳感器選擇"
            Me.Label_2.Text = "自定義傳感器名稱"
            Me.Label_3.Text = "曲綫類型"
            Me.Label_4.Text = "開路動作"
            Me.CheckBox1.Text = "過高停機"
            Me.CheckBox2.Text = "過低停機"
            Me.CheckBox3.Text = "過高警告"
            Me.CheckBox4.Text = "過低警告"
            Me.EditConfig1.CName = "設置值"
            Me.EditConfig2.CName = "延時值"
            Me.EditConfig3.CName = "設置值"
            Me.EditConfig4.CName = "延時值"
            Me.EditConfig5.CName = "設置值"
            Me.EditConfig6.CName = "返回值"
            Me.EditConfig7.CName = "延時值"
            Me.EditConfig8.CName = "設置值"
            Me.EditConfig9.CName = "返回值"
            Me.EditConfig10.CName = "延時值"
        Else
            Me.GroupBox1.Text = "Config Sensor 5"
            Me.Label_1.Text = "Sensor Type"
            Me.Label_2.Text = "Sensor Name"
            Me.Label_3.Text = "Curve Type"
            Me.Label_4.Text = "Open ACT"
            Me.CheckBox1.Text = "Over Shutdown"
            Me.CheckBox2.Text = "Under Shutdown"
            Me.CheckBox3.Text = "Over Warn"
            Me.CheckBox4.Text = "Under Warn"
            Me.EditConfig1.CName = "SetVal"
            Me.EditConfig2.CName = "Delay"
            Me.EditConfig3.CName = "SetVal"
            Me.EditConfig4.CName = "Delay"
            Me.EditConfig5.CName = "SetVal"
            Me.EditConfig6.CName = "Return"
            Me.EditConfig7.CName = "Delay"
            Me.EditConfig8.CName = "SetVal"
            Me.EditConfig9.CName = "Return"
            Me.EditConfig10.CName = "Delay"
        End If
    End Sub
#End Region


#Region "ComboBox1"
    ''' <summary>
    ''' Keeps ComboBox1's current curve index if the newly loaded list still has that many items,
    ''' otherwise falls back to 0; no selection (-1) is treated as 0. For example, index 13 with a
    ''' 12-item list gives 13 &gt;= 12, so 0 is chosen. Only the set-point and return editors (1, 3,
    ''' 5, 6, 8, 9) get a unit, and every type uses the same 0–1000 range, so only the unit text
    ''' differs. Delay editors are left untouched. A type index outside 0–3 changes nothing.
    ''' </summary>
    Private Sub ComboBox0_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox0.SelectedIndexChanged
        Dim index As Integer
        index = Me.ComboBox1.SelectedIndex
        If index = -1 Then index = 0
        Select Case Me.ComboBox0.SelectedIndex
            ' Type 0 disables Panel0 while the other types enable it, but it shares the
            ' temperature list and °C units with type 1.
            Case 0
                Me.Panel0.Enabled = False

                AddComboItem(Me.ComboBox1, Temperature_C, Temperature_TW, Temperature_E)
                If index >= Me.ComboBox1.Items.Count Then
                    Me.ComboBox1.SelectedIndex = 0
                Else
                    Me.ComboBox1.SelectedIndex = index
                End If
                Me.EditConfig1.CRange = "(0-1000)°C"
                Me.EditConfig1.CUnit = "°C"
                Me.EditConfig1.CTrackMax = 1000
                Me.EditConfig1.CTrackMin = 0

                Me.EditConfig3.CRange = "(0-1000)°C"
                Me.EditConfig3.CUnit = "°C"
                Me.EditConfig3.CTrackMax = 1000
                Me.EditConfig3.CTrackMin = 0

                Me.EditConfig5.CRange = "(0-1000)°C"
                Me.EditConfig5.CUnit = "°C"
                Me.EditConfig5.CTrackMax = 1000
                Me.EditConfig5.CTrackMin = 0

                Me.EditConfig6.CRange = "(0-1000)°C"
                Me.EditConfig6.CUnit = "°C"
                Me.EditConfig6.CTrackMax = 1000
                Me.EditConfig6.CTrackMin = 0

                Me.EditConfig8.CRange = "(0-1000)°C"
                Me.EditConfig8.CUnit = "°C"
                Me.EditConfig8.CTrackMax = 1000
                Me.EditConfig8.CTrackMin = 0

                Me.EditConfig9.CRange = "(0-1000)°C"
                Me.EditConfig9.CUnit = "°C"
                Me.EditConfig9.CTrackMax = 1000
                Me.EditConfig9.CTrackMin = 0
            Case 1
                Me.Panel0.Enabled = True
                AddComboItem(Me.ComboBox1, Temperature_C, Temperature_TW, Temperature_E)
                If index >= Me.ComboBox1.Items.Count Then
                    Me.ComboBox1.SelectedIndex = 0
                Else
                    Me.ComboBox1.SelectedIndex = index
                End If
                Me.EditConfig1.CRange = "(0-1000)°C"
                Me.EditConfig1.CUnit = "°C"
                Me.EditConfig1.CTrackMax = 1000
                Me.EditConfig1.CTrackMin = 0

                Me.EditConfig3.CRange = "(0-1000)°C"
                Me.EditConfig3.CUnit = "°C"
                Me.EditConfig3.CTrackMax = 1000
                Me.EditConfig3.CTrackMin = 0

                Me.EditConfig5.CRange = "(0-1000)°C"
                Me.EditConfig5.CUnit = "°C"
                Me.EditConfig5.CTrackMax = 1000
                Me.EditConfig5.CTrackMin = 0

                Me.EditConfig6.CRange = "(0-1000)°C"
                Me.EditConfig6.CUnit = "°C"
                Me.EditConfig6.CTrackMax = 1000
                Me.EditConfig6.CTrackMin = 0

                Me.EditConfig8.CRange = "(0-1000)°C"
                Me.EditConfig8.CUnit = "°C"
                Me.EditConfig8.CTrackMax = 1000
                Me.EditConfig8.CTrackMin = 0

                Me.EditConfig9.CRange = "(0-1000)°C"
                Me.EditConfig9.CUnit = "°C"
                Me.EditConfig9.CTrackMax = 1000
                Me.EditConfig9.CTrackMin = 0
            Case 2
                Me.Panel0.Enabled = True
                AddComboItem(Me.ComboBox1, Pressure_C, Pressure_TW, Pressure_E)
                If index >= Me.ComboBox1.Items.Count Then
                    Me.ComboBox1.SelectedIndex = 0
                Else
                    Me.ComboBox1.SelectedIndex = index
                End If
                Me.EditConfig1.CRange = "(0-1000)kPa"
                Me.EditConfig1.CUnit = "kPa"
                Me.EditConfig1.CTrackMax = 1000
                Me.EditConfig1.CTrackMin = 0

                Me.EditConfig3.CRange = "(0-1000)kPa"
                Me.EditConfig3.CUnit = "kPa"
                Me.EditConfig3.CTrackMax = 1000
                Me.EditConfig3.CTrackMin = 0

                Me.EditConfig5.CRange = "(0-1000)kPa"
                Me.EditConfig5.CUnit = "kPa"
                Me.EditConfig5.CTrackMax = 1000
                Me.EditConfig5.CTrackMin = 0

                Me.EditConfig6.CRange = "(0-1000)kPa"
                Me.EditConfig6.CUnit = "kPa"
                Me.EditConfig6.CTrackMax = 1000
                Me.EditConfig6.CTrackMin = 0

                Me.EditConfig8.CRange = "(0-1000)kPa"
                Me.EditConfig8.CUnit = "kPa"
                Me.EditConfig8.CTrackMax = 1000
                Me.EditConfig8.CTrackMin = 0

                Me.EditConfig9.CRange = "(0-1000)kPa"
                Me.EditConfig9.CUnit = "kPa"
                Me.EditConfig9.CTrackMax = 1000
                Me.EditConfig9.CTrackMin = 0
            Case 3
                Me.Panel0.Enabled = True
                AddComboItem(Me.ComboBox1, Level_C, Level_TW, Level_E)
                If index >= Me.ComboBox1.Items.Count Then
                    Me.ComboBox1.SelectedIndex = 0
                Else
                    Me.ComboBox1.SelectedIndex = index
                End If
                Me.EditConfig1.CRange = "(0-1000)%"
                Me.EditConfig1.CUnit = "%"
                Me.EditConfig1.CTrackMax = 1000
                Me.EditConfig1.CTrackMin = 0

                Me.EditConfig3.CRange = "(0-1000)%"
                Me.EditConfig3.CUnit = "%"
                Me.EditConfig3.CTrackMax = 1000
                Me.EditConfig3.CTrackMin = 0

                Me.EditConfig5.CRange = "(0-1000)%"
                Me.EditConfig5.CUnit = "%"
                Me.EditConfig5.CTrackMax = 1000
                Me.EditConfig5.CTrackMin = 0

                Me.EditConfig6.CRange = "(0-1000)%"
                Me.EditConfig6.CUnit = "%"
                Me.EditConfig6.CTrackMax = 1000
                Me.EditConfig6.CTrackMin = 0

                Me.EditConfig8.CRange = "(0-1000)%"
                Me.EditConfig8.CUnit = "%"
                Me.EditConfig8.CTrackMax = 1000
                Me.EditConfig8.CTrackMin = 0

                Me.EditConfig9.CRange = "(0-1000)%"
                Me.EditConfig9.CUnit = "%"
                Me.EditConfig9.CTrackMax = 1000
                Me.EditConfig9.CTrackMin = 0
        End Select
    End Sub
    ''' <summary>
    ''' Button1, which opens the curve editor, is enabled for curve indexes from 1 up to a limit
    ''' that depends on the sensor type: 12 for type 1, 14 for type 2 and 5 for type 3. Index 0 or
    ''' anything above the limit disables it. For example, type 2 with index 14 enables it and index
    ''' 15 disables it. For type 0 or no type, Button1 keeps whatever state it had.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Select Case Me.ComboBox0.SelectedIndex
            Case 1
                If ComboBox1.SelectedIndex = 0 Or ComboBox1.SelectedIndex > 12 Then
                    Me.Button1.Enabled = False
                Else
                    Me.Button1.Enabled = True
                End If
            Case 2
                If ComboBox1.SelectedIndex = 0 Or ComboBox1.SelectedIndex > 14 Then
                    Me.Button1.Enabled = False
                Else
                    Me.Button1.Enabled = True
                End If
            Case 3
                If ComboBox1.SelectedIndex = 0 Or ComboBox1.SelectedIndex > 5 Then
                    Me.Button1.Enabled = False
                Else
                    Me.Button1.Enabled = True
                End If
        End Select
    End Sub
#End Region

#Region "CheckBox1-4"
    ''' <summary>
    ''' Each check box enables its own panel of settings while the user toggles it, and ReadValue
    ''' applies the same mapping after loading.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Panel1.Enabled = Me.CheckBox1.Checked
    End Sub
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Panel2.Enabled = Me.CheckBox2.Checked
    End Sub
    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        Panel3.Enabled = Me.CheckBox3.Checked
    End Sub
    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        Panel4.Enabled = Me.CheckBox4.Checked
    End Sub
#End Region

#Region "曲线动作"
    ''' <summary>
    ''' The curve editor takes all of its input from the shared CurveDefine fields, so they must be
    ''' filled before it opens. The bases 241 and 249 are the first config indexes of the two point
    ''' rows that WriteValue fills for preset curves.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim frm_Curve As Frm_Expcurve

        CurveDefine.Curve_Caption = Me.GroupBox1.Text
        CurveDefine.Curve_Index = Me.ComboBox1.SelectedIndex
        CurveDefine.Curve_Name = Me.ComboBox1.Text
        CurveDefine.Curve_Pro = True
        CurveDefine.Curve_Pro_BaseX = 241
        CurveDefine.Curve_Pro_BaseY = 249

        ' Only the sensor type changes Curve_Type; the curve index maps the same way for every
        ' type. Indexes 1, 2 and 3 mark a user curve of resistance, 4–20 mA or 0–5 V kind. Any
        ' other index is treated as a preset, with the resistance kind set as the name.
        Select Case Me.ComboBox0.SelectedIndex
            Case 2
                CurveDefine.Curve_Type = _Curve_Type.油压
                If Me.ComboBox1.SelectedIndex = 1 Then
                    CurveDefine.Curve_User = True
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电阻曲线
                ElseIf Me.ComboBox1.SelectedIndex = 2 Then
                    CurveDefine.Curve_User = True
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义4_20mA
                ElseIf Me.ComboBox1.SelectedIndex = 3 Then
                    CurveDefine.Curve_User = True
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义0_5V
                Else
                    CurveDefine.Curve_User = False
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电阻曲线
                End If
            Case 3
                CurveDefine.Curve_Type = _Curve_Type.液位
                If Me.ComboBox1.SelectedIndex = 1 Then
                    CurveDefine.Curve_User = True
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电阻曲线
                ElseIf Me.ComboBox1.SelectedIndex = 2 Then
                    CurveDefine.Curve_User = True
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义4_20mA
                ElseIf Me.ComboBox1.SelectedIndex = 3 Then
                    CurveDefine.Curve_User = True
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义0_5V
                Else
                    CurveDefine.Curve_User = False
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电阻曲线
                End If
            Case Else
                CurveDefine.Curve_Type = _Curve_Type.温度
                If Me.ComboBox1.SelectedIndex = 1 Then
                    CurveDefine.Curve_User = True
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电阻曲线
                ElseIf Me.ComboBox1.SelectedIndex = 2 Then
                    CurveDefine.Curve_User = True
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义4_20mA
                ElseIf Me.ComboBox1.SelectedIndex = 3 Then
                    CurveDefine.Curve_User = True
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义0_5V
                Else
                    CurveDefine.Curve_User = False
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电阻曲线
                End If
        End Select


        ' ShowDialog blocks until the editor closes; the curve index is then read back from
        ' CurveDefine.Curve_Index, so any change made there shows in ComboBox1 and its change
        ' handler re-checks Button1.
        frm_Curve = New Frm_Expcurve
        frm_Curve.ShowDialog()
        Me.ComboBox1.SelectedIndex = CurveDefine.Curve_Index
        ' A form shown with ShowDialog is only hidden when it closes, so it is disposed explicitly
        ' here.
        frm_Curve.Close()
        frm_Curve.Dispose()

    End Sub
#End Region


End Class
