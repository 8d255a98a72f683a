' Edits one programmable sensor's settings held in the shared BigConfig_Sensor.ConfigList.
' ReadValue copies entries 208 to 230, plus a 10-entry name block starting at 247, into combo
' boxes, check boxes and EditConfig fields, and WriteValue copies them back. Load fills the lists,
' applies the language texts and reads the values; after that, each time the form becomes enabled
' the shared ReadValueFlag picks reading or writing, and closing the form writes. The sensor-type
' combo decides which list the curve combo shows and sets the units and limits of the set and
' return fields, while the two curve buttons open dialogs that exchange data through the shared
' CurveDefine and selectCurve objects.
Imports NorleNix

Public Class Frm_Programmable2
    ''' <summary>
    ''' Acts only when the form becomes enabled, not when it is disabled; the shared ReadValueFlag
    ''' decides whether the controls are refreshed from the configuration or the configuration is
    ''' updated from the controls.
    ''' </summary>
    Private Sub Frm_Programmable2_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.EnabledChanged
        If Me.Enabled Then
            If ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_Programmable2_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Closing always stores the controls into the configuration list, so edits made since the
        ' last read are kept even if the form is never re-enabled.
        WriteValue()
    End Sub

    Private Sub Frm_Programmable2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The lists must be filled before ReadValue runs, because setting SelectedIndex beyond a
        ' combo box's item count throws and would end ReadValue through its Catch.
        AddComboItem(ComboBox0, Sensor_Type_C, Sensor_Type_TW, Sensor_Type_E)
        AddComboItem(ComboBox1, Temperature_C, Temperature_TW, Temperature_E)
        AddComboItem(ComboBox2, Action_C, Action_TW, Action_E)
        AddComboItem(ComboBox4, Action_C, Action_TW, Action_E)
        AddComboItem(ComboBox3, Action_C, Action_TW, Action_E)
        AddComboItem(ComboBox5, Action_C, Action_TW, Action_E)
        AddComboItem(ComboBox6, Action_C, Action_TW, Action_E)

        ' Linguister runs after AddComboItem and appends one extra language-specific entry to
        ' ComboBox0, so that entry sits after the Sensor_Type items.
        Linguister()
        ' Values are read only once the lists and texts are in place; later refreshes come through
        ' the EnabledChanged handler.
        ReadValue()
    End Sub 'Form load

    Private Sub ReadValue()
        Try
            ' ComboBox0 is set before ComboBox1 because, for indices 0 to 3, its change handler
            ' refills ComboBox1, sets its index and sets the EditConfig units and limits; the
            ' stored curve index from entry 209 is then applied on top.
            ComboBox0.SelectedIndex = BigConfig_Sensor.ConfigList(208).IndataValue

            ComboBox1.SelectedIndex = BigConfig_Sensor.ConfigList(209).IndataValue
            ComboBox2.SelectedIndex = BigConfig_Sensor.ConfigList(210).IndataValue
            ' Check boxes are stored as 1 or 0, and any stored value other than 1 reads as
            ' unchecked; when the state changes, the CheckedChanged handlers enable or disable the
            ' matching panel.
            CheckBox1.Checked = IIf(BigConfig_Sensor.ConfigList(211).IndataValue = 1, True, False)

            ' Each alarm block keeps its action combo in the entry after its three values: 215
            ' follows values 212 to 214, and the same pattern gives 220, 225 and 230.
            ComboBox4.SelectedIndex = BigConfig_Sensor.ConfigList(215).IndataValue
            ' These values are assigned after the ComboBox0 handler has set the units and track
            ' limits of the fields.
            EditConfig1.CValue = BigConfig_Sensor.ConfigList(212).IndataValue
            EditConfig_1.CValue = BigConfig_Sensor.ConfigList(213).IndataValue
            EditConfig2.CValue = BigConfig_Sensor.ConfigList(214).IndataValue

            CheckBox2.Checked = IIf(BigConfig_Sensor.ConfigList(216).IndataValue = 1, True, False)

            ComboBox3.SelectedIndex = BigConfig_Sensor.ConfigList(220).IndataValue
            EditConfig3.CValue = BigConfig_Sensor.ConfigList(217).IndataValue
            EditConfig_2.CValue = BigConfig_Sensor.ConfigList(218).IndataValue
            EditConfig4.CValue = BigConfig_Sensor.ConfigList(219).IndataValue

            CheckBox3.Checked = IIf(BigConfig_Sensor.ConfigList(221).IndataValue = 1, True, False)

            ComboBox5.SelectedIndex = BigConfig_Sensor.ConfigList(225).IndataValue
            EditConfig5.CValue = BigConfig_Sensor.ConfigList(222).IndataValue
            EditConfig6.CValue = BigConfig_Sensor.ConfigList(223).IndataValue
            EditConfig7.CValue = BigConfig_Sensor.ConfigList(224).IndataValue

            CheckBox4.Checked = IIf(BigConfig_Sensor.ConfigList(226).IndataValue = 1, True, False)

            ComboBox6.SelectedIndex = BigConfig_Sensor.ConfigList(230).IndataValue
            EditConfig8.CValue = BigConfig_Sensor.ConfigList(227).IndataValue
            EditConfig9.CValue = BigConfig_Sensor.ConfigList(228).IndataValue
            EditConfig10.CValue = BigConfig_Sensor.ConfigList(229).IndataValue
            ' Uses the same start, 247, and length, 10, as string2Config in WriteValue, so the
            ' name goes to and comes from the same entries.
            TextBox1.Text = stringFromConfig(BigConfig_Sensor, 247, 10, False)
        Catch ex As Exception
            ' Any failure, such as a stored index outside a combo box's range, skips the remaining
            ' assignments while those already made stay in place; the user is then asked to read
            ' the configuration again.
            MsgBox(Me.Text & " - ReadValue() Error!Please Read Config Again.", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            ' A combo box with no selection has SelectedIndex -1, and that -1 is written into the
            ' entry unchanged.
            BigConfig_Sensor.ConfigList(208).IndataValue = ComboBox0.SelectedIndex
            BigConfig_Sensor.ConfigList(209).IndataValue = ComboBox1.SelectedIndex
            BigConfig_Sensor.ConfigList(210).IndataValue = ComboBox2.SelectedIndex

            ' The reverse of ReadValue's check-box mapping: checked stores 1 and unchecked stores
            ' 0.
            BigConfig_Sensor.ConfigList(211).IndataValue = IIf(CheckBox1.Checked = True, 1, 0)


            BigConfig_Sensor.ConfigList(215).IndataValue = ComboBox4.SelectedIndex

            BigConfig_Sensor.ConfigList(212).IndataValue = EditConfig1.CValue
            BigConfig_Sensor.ConfigList(213).IndataValue = EditConfig_1.CValue
            BigConfig_Sensor.ConfigList(214).IndataValue = EditConfig2.CValue

            BigConfig_Sensor.ConfigList(216).IndataValue = IIf(CheckBox2.Checked = True, 1, 0)


            BigConfig_Sensor.ConfigList(220).IndataValue = ComboBox3.SelectedIndex
            BigConfig_Sensor.ConfigList(217).IndataValue = EditConfig3.CValue
            BigConfig_Sensor.ConfigList(218).IndataValue = EditConfig_2.CValue
            BigConfig_Sensor.ConfigList(219).IndataValue = EditConfig4.CValue

            BigConfig_Sensor.ConfigList(221).IndataValue = IIf(CheckBox3.Checked = True, 1, 0)


            BigConfig_Sensor.ConfigList(225).IndataValue = ComboBox5.SelectedIndex
            BigConfig_Sensor.ConfigList(222).IndataValue = EditConfig5.CValue
            BigConfig_Sensor.ConfigList(223).IndataValue = EditConfig6.CValue
            BigConfig_Sensor.ConfigList(224).IndataValue = EditConfig7.CValue

            BigConfig_Sensor.ConfigList(226).IndataValue = IIf(CheckBox4.Checked = True, 1, 0)


            BigConfig_Sensor.ConfigList(230).IndataValue = ComboBox6.SelectedIndex
            BigConfig_Sensor.ConfigList(227).IndataValue = EditConfig8.CValue
            BigConfig_Sensor.ConfigList(228).IndataValue = EditConfig9.CValue
            BigConfig_Sensor.ConfigList(229).IndataValue = EditConfig10.CValue
            ' Writes the name text into the same 10 entries from 247 that ReadValue reads;
            ' TextBox1 is held to 20 bytes by its TextChanged handler.
            string2Config(TextBox1.Text, BigConfig_Sensor, 247, 10)
        Catch ex As Exception
            ' A failure stops the remaining writes, so earlier entries are updated while later
            ' ones keep their previous values.
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Sub Linguister()
        ' Texts are chosen by Common.Language; any language other than the two Chinese ones gets
        ' the English texts.
        If Common.Language = Common._Language.SimpChinese Then
            GroupBox1.Text = "可编程传感器2"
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
            ComboBox0.Items.Add("可编程输入口15")
        ElseIf Common.Language = Common._Language.TradChinese Then
            GroupBox1.Text = "可編程傳感器2"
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
            ComboBox0.Items.Add("可編程輸入口15")
        Else
            GroupBox1.Text = "Flex. Sensor 2"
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
            ComboBox0.Items.Add("Digital Input 15")
        End If

    End Sub

    Private Sub ComboBox0_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles ComboBox0.SelectedIndexChanged
        ' ofo keeps the curve selection from before the list is rebuilt, so it can be restored; -1
        ' (nothing selected) is treated as 0.
        Dim ofo As Integer = ComboBox1.SelectedIndex
        If ofo = -1 Then ofo = 0
        ' Indices 0 and 1 use the temperature list and °C, 2 uses the pressure list and kPa, and 3
        ' uses the level list and %. Every case gives the set and return fields of all four alarm
        ' blocks a 0 to 1000 range, while the delay fields are left unchanged. Index 0 differs
        ' from index 1 only in disabling Panel0 and Panel5.
        Select Case ComboBox0.SelectedIndex
            Case 0
                Panel0.Enabled = False
                Panel5.Enabled = False
                AddComboItem(ComboBox1, Temperature_C, Temperature_TW, Temperature_E)
                ' The old index is kept only if the new list is long enough: for example, with ofo
                ' = 3 and a new list of 3 items, 3 >= 3, so item 0 is selected instead. Setting
                ' the index here also runs ComboBox1_SelectedIndexChanged when the index changes.
                If ofo >= ComboBox1.Items.Count Then
                    ComboBox1.SelectedIndex = 0
                Else
                    ComboBox1.SelectedIndex = ofo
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


            Case 1
                Panel0.Enabled = True
                Panel5.Enabled = True
                AddComboItem(ComboBox1, Temperature_C, Temperature_TW, Temperature_E)
                If ofo >= ComboBox1.Items.Count Then
                    ComboBox1.SelectedIndex = 0
                Else
                    ComboBox1.SelectedIndex = ofo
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

            Case 2
                Panel0.Enabled = True
                Panel5.Enabled = True
                AddComboItem(ComboBox1, Pressure_C, Pressure_TW, Pressure_E)
                If ofo >= ComboBox1.Items.Count Then
                    ComboBox1.SelectedIndex = 0
                Else
                    ComboBox1.SelectedIndex = ofo
                End If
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
            Case 3
                Panel0.Enabled = True
                Panel5.Enabled = True
                AddComboItem(ComboBox1, Level_C, Level_TW, Level_E)
                If ofo >= ComboBox1.Items.Count Then
                    ComboBox1.SelectedIndex = 0
                Else
                    ComboBox1.SelectedIndex = ofo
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


        ' Index 4 matches no case above, so ComboBox1 and the field limits stay as they were, and
        ' Panel5 and the alarm group boxes are disabled; any other index, including -1, enables
        ' them.
        If ComboBox0.SelectedIndex = 4 Then
            Panel5.Enabled = False

            GroupBox2.Enabled = False
            GroupBox5.Enabled = False
            GroupBox6.Enabled = False
            GroupBox3.Enabled = False

        Else
            Panel5.Enabled = True

            GroupBox3.Enabled = True
            GroupBox5.Enabled = True
            GroupBox6.Enabled = True
            GroupBox2.Enabled = True
        End If
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles ComboBox1.SelectedIndexChanged
        ' Subtracting 1 maps ComboBox0 indices 1, 2 and 3 onto the cases. For indices 0 or 4, or
        ' no selection, Button1 and Button2 keep whatever state they had. In the matched cases,
        ' curve item 0 disables both buttons and any other item enables them.
        Select Case ComboBox0.SelectedIndex - 1
            Case 0
                If ComboBox1.SelectedIndex = 0 Then
                    Button1.Enabled = False
                    Button2.Enabled = False
                Else
                    Button1.Enabled = True
                    Button2.Enabled = True
                End If
            Case 1
                If ComboBox1.SelectedIndex = 0 Then
                    Button1.Enabled = False
                    Button2.Enabled = False
                Else
                    Button1.Enabled = True
                    Button2.Enabled = True
                End If
            Case 2
                If ComboBox1.SelectedIndex = 0 Then
                    Button1.Enabled = False
                    Button2.Enabled = False
                Else
                    Button1.Enabled = True
                    Button2.Enabled = True
                End If
        End Select
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles CheckBox1.CheckedChanged
        ' An alarm's value panel can be edited only while that alarm is checked; the other three
        ' check boxes below follow the same rule.
        Panel1.Enabled = CheckBox1.Checked
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles CheckBox2.CheckedChanged
        Panel2.Enabled = CheckBox2.Checked
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles CheckBox3.CheckedChanged
        Panel3.Enabled = CheckBox3.Checked
    End Sub

    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles CheckBox4.CheckedChanged
        Panel4.Enabled = CheckBox4.Checked
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Button1 passes its request to Frm_curve through the shared CurveDefine fields, so all of
        ' them must be set before ShowDialog.
        CurveDefine.Curve_Caption = GroupBox1.Text
        CurveDefine.Curve_Index = ComboBox1.SelectedIndex
        CurveDefine.Curve_Name = ComboBox1.Text
        CurveDefine.Curve_Pro = True
        ' 231 and 239 are the first configuration entries of the eight X and eight Y curve points,
        ' the same bases that Button2 writes to.
        CurveDefine.Curve_Pro_BaseX = 231
        CurveDefine.Curve_Pro_BaseY = 239
        ' Subtracting 2 maps ComboBox0 index 2 to 油压 and index 3 to 液位; every other index,
        ' including the temperature ones, falls to Case Else and uses 温度.
        Select Case ComboBox0.SelectedIndex - 2
            Case 0
                CurveDefine.Curve_Type = _Curve_Type.油压
                ' Curve items 1, 2 and 3 select a user-defined curve with the matching define
                ' name; any other item clears Curve_User and leaves 自定义电阻曲线 as the name.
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
            Case 1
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
        Dim frm As New Frm_curve
        frm.ShowDialog()
        ' After the modal dialog returns, the curve index it left in CurveDefine becomes the
        ' selection, which reruns the button enabling when the index changes.
        ComboBox1.SelectedIndex = CurveDefine.Curve_Index
        frm.Close()
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles TextBox1.TextChanged
        ' Runs on every edit, so the name text is held to the 20-byte limit that ChkTxtMaxByte
        ' applies.
        ChkTxtMaxByte(TextBox1, 20)
    End Sub

    Private Sub Panel_0_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Panel_0.MouseEnter, MyBase.MouseEnter
        ' Moving the mouse over Panel_0 or over the form itself gives Panel_0 the focus.
        Panel_0.Focus()
    End Sub

    Protected Overrides Function ScrollToControl(ByVal activeControl As System.Windows.Forms.Control) _
        As System.Drawing.Point
        ' Returning the current AutoScrollPosition stops the form from scrolling to a child
        ' control when that control gets focus, so focusing Panel_0 or a field does not move the
        ' view.
        Return Me.AutoScrollPosition
    End Function

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim j As Byte
        ' Nothing changes unless the dialog returns OK; the curve points come from the shared
        ' Common.selectCurve.
        If Common.FrmSelectCurve.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Indices above 1 are pulled back to 1 (for example, 3 becomes 1), which in Button1's
            ' mapping is the 自定义电阻曲线 user curve.
            If ComboBox1.SelectedIndex > 1 Then ComboBox1.SelectedIndex = 1
            ' Eight points are copied: j from 0 to 7 fills X into entries 231 to 238 and Y into
            ' 239 to 246, ending just before the name block at 247. These writes go straight into
            ' the configuration rather than through WriteValue.
            For j = 0 To 7
                BigConfig_Sensor.ConfigList(231 + j).IndataValue = Common.selectCurve.PointXY(j).X
                BigConfig_Sensor.ConfigList(239 + j).IndataValue = Common.selectCurve.PointXY(j).Y
            Next
        End If
    End Sub

End Class
