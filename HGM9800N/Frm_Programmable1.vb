''' <summary>
''' Edits one programmable sensor's settings held in Define_9800N.BigConfig_2000. The settings are
''' the sensor type, curve type and open action, four alarm enables with their set, return and delay
''' values, and a sensor name. ReadValue copies ConfigList entries into the controls and WriteValue
''' copies them back. They run on load, on close, and each time the form becomes enabled again,
''' where Define_9800N.ReadValueFlag picks the direction. The sensor-type combo decides the
''' curve-type list, the unit and 0–1000 limits of the set and return editors, and which built-in
''' table WriteValue copies into ConfigList 158–173. Button1 passes the current curve to a modal
''' Frm_curve through the shared Define_9800N.CurveDefine and takes back the chosen curve index.
''' </summary>
Public Class Frm_Programmable1
    ''' <summary>
    ''' Only the change to Enabled = True acts, so disabling the form does nothing. On re-enable,
    ''' the direction of the copy depends only on the shared Define_9800N.ReadValueFlag, which
    ''' nothing in this form sets.
    ''' </summary>
    Private Sub Frm_Mains_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled = True Then
            If Define_9800N.ReadValueFlag Then
                Call ReadValue() 'Read Config Value
            Else
                Call WriteValue() 'Write Config Value
            End If
        End If
    End Sub

    ''' <summary>
    ''' Closing always pushes the controls back into BigConfig_2000, so edits are kept even when the
    ''' form is never re-enabled.
    ''' </summary>
    Private Sub Frm_Mains_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call WriteValue() 'Write Config Value
    End Sub

    ''' <summary>
    ''' The combo lists are filled before ReadValue runs. Setting a SelectedIndex at or past the
    ''' item count raises ArgumentOutOfRangeException. Linguister runs before ReadValue, so the
    ''' captions are in place when the values appear.
    ''' </summary>
    Private Sub Frm_Mains_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Common_9800N.AddComboItem(ComboBox0, ParaSet_9800N.Sensor_Type_C, ParaSet_9800N.Sensor_Type_TW, ParaSet_9800N.Sensor_Type_E)

        Call Common_9800N.AddComboItem(ComboBox1, ParaSet_9800N.Temperature_C, ParaSet_9800N.Temperature_TW, ParaSet_9800N.Temperature_E)

        Call Common_9800N.AddComboItem(ComboBox2, ParaSet_9800N.Sensor_Action_C, ParaSet_9800N.Sensor_Action_TW, ParaSet_9800N.Sensor_Action_E)

        Linguister()
        ReadValue()  'Read Config Value
    End Sub

#Region "Read And Write Parameter"
    ''' <summary>
    ''' Each combo assignment has its own Try, so one bad stored index does not stop the rest from
    ''' loading. For example, a stored 7 fails when the list holds fewer than 8 items. The error
    ''' text is kept and rethrown at the end so the user sees a single message, and only the text of
    ''' the last failure survives.
    ''' </summary>
    Private Sub ReadValue() 'Read Config Value
        Dim CheckFlag As Boolean = False
        Dim ErrInfo As String = ""

        Try
            Try
                ' Setting ComboBox0 raises ComboBox0_SelectedIndexChanged, which loads ComboBox1
                ' with the list for that sensor type, picks an index, and reloads the editors.
                ' ComboBox1 is set after this so that its stored index wins over the one the
                ' handler picked.
                ComboBox0.SelectedIndex = Define_9800N.BigConfig_2000.ConfigList(141).IndataValue
            Catch ex As Exception
                CheckFlag = True
                ErrInfo = ex.ToString
            End Try
            Try
                ComboBox1.SelectedIndex = Define_9800N.BigConfig_2000.ConfigList(142).IndataValue
            Catch ex As Exception
                CheckFlag = True
                ErrInfo = ex.ToString
            End Try
            Try
                ComboBox2.SelectedIndex = Define_9800N.BigConfig_2000.ConfigList(143).IndataValue
            Catch ex As Exception
                CheckFlag = True
                ErrInfo = ex.ToString
            End Try

            'CheckBox
            CheckBox1.Checked = IIf(Define_9800N.BigConfig_2000.ConfigList(144).IndataValue = 1, True, False)
            ' As with CheckBox1, only a stored 1 checks the box; 0 or any other value leaves it
            ' clear.
            CheckBox2.Checked = IIf(Define_9800N.BigConfig_2000.ConfigList(147).IndataValue = 1, True, False)
            CheckBox3.Checked = IIf(Define_9800N.BigConfig_2000.ConfigList(150).IndataValue = 1, True, False)
            CheckBox4.Checked = IIf(Define_9800N.BigConfig_2000.ConfigList(154).IndataValue = 1, True, False)

            ' The ten editors map to ConfigList 145–157, skipping 147, 150 and 154, which are the
            ' flags read just above. WriteValue and ComboBox0_SelectedIndexChanged use the same
            ' mapping, so any change here must be made there too.
            EditConfig1.CValue = Define_9800N.BigConfig_2000.ConfigList(145).IndataValue
            EditConfig2.CValue = Define_9800N.BigConfig_2000.ConfigList(146).IndataValue
            EditConfig3.CValue = Define_9800N.BigConfig_2000.ConfigList(148).IndataValue
            EditConfig4.CValue = Define_9800N.BigConfig_2000.ConfigList(149).IndataValue
            EditConfig5.CValue = Define_9800N.BigConfig_2000.ConfigList(151).IndataValue
            EditConfig6.CValue = Define_9800N.BigConfig_2000.ConfigList(152).IndataValue
            EditConfig7.CValue = Define_9800N.BigConfig_2000.ConfigList(153).IndataValue
            EditConfig8.CValue = Define_9800N.BigConfig_2000.ConfigList(155).IndataValue
            EditConfig9.CValue = Define_9800N.BigConfig_2000.ConfigList(156).IndataValue
            EditConfig10.CValue = Define_9800N.BigConfig_2000.ConfigList(157).IndataValue

            'TextBox
            TextBox1.Text = HGM9800NMain_F.stringFromConfig(Define_9800N.BigConfig_2000, 174, 10, False)

            ' The panels are synced here because CheckedChanged fires only when Checked actually
            ' changes. Without this, a box that already matched its stored state would leave its
            ' panel as it was.
            Panel1.Enabled = CheckBox1.Checked
            Panel2.Enabled = CheckBox2.Checked
            Panel3.Enabled = CheckBox3.Checked
            Panel4.Enabled = CheckBox4.Checked

            ' Rethrowing lands in the outer Catch, so combo errors end in the same message as any
            ' other failure in this method.
            If ErrInfo <> "" Then
                Throw New System.Exception(ErrInfo)
            End If
        Catch ex As Exception
            MsgBox(Me.Text & " - ReadValue() Error!Please Read Config Again.", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Reverse of ReadValue: copies the controls into ConfigList, then overwrites the curve points
    ''' 158–173 from a built-in table when the curve index has a table row. An exception stops the
    ''' copy partway, and entries already assigned keep their new values.
    ''' </summary>
    Private Sub WriteValue() 'Write Config Value
        Dim loop1 As Integer
        Try
            'comboBox('0' is non-modified item)
            If ComboBox0.SelectedIndex >= 0 Then Define_9800N.BigConfig_2000.ConfigList(141).IndataValue = ComboBox0.SelectedIndex
            If ComboBox1.SelectedIndex >= 0 Then Define_9800N.BigConfig_2000.ConfigList(142).IndataValue = ComboBox1.SelectedIndex
            If ComboBox2.SelectedIndex >= 0 Then Define_9800N.BigConfig_2000.ConfigList(143).IndataValue = ComboBox2.SelectedIndex

            'CheckBox
            Define_9800N.BigConfig_2000.ConfigList(144).IndataValue = IIf(CheckBox1.Checked, 1, 0)
            ' Checked becomes 1 and unchecked becomes 0, which matches ReadValue's test of 1
            ' against anything else.
            Define_9800N.BigConfig_2000.ConfigList(147).IndataValue = IIf(CheckBox2.Checked, 1, 0)
            Define_9800N.BigConfig_2000.ConfigList(150).IndataValue = IIf(CheckBox3.Checked, 1, 0)
            Define_9800N.BigConfig_2000.ConfigList(154).IndataValue = IIf(CheckBox4.Checked, 1, 0)

            Define_9800N.BigConfig_2000.ConfigList(145).IndataValue = EditConfig1.CValue
            Define_9800N.BigConfig_2000.ConfigList(146).IndataValue = EditConfig2.CValue
            Define_9800N.BigConfig_2000.ConfigList(148).IndataValue = EditConfig3.CValue
            Define_9800N.BigConfig_2000.ConfigList(149).IndataValue = EditConfig4.CValue
            Define_9800N.BigConfig_2000.ConfigList(151).IndataValue = EditConfig5.CValue
            Define_9800N.BigConfig_2000.ConfigList(152).IndataValue = EditConfig6.CValue
            Define_9800N.BigConfig_2000.ConfigList(153).IndataValue = EditConfig7.CValue
            Define_9800N.BigConfig_2000.ConfigList(155).IndataValue = EditConfig8.CValue
            Define_9800N.BigConfig_2000.ConfigList(156).IndataValue = EditConfig9.CValue
            Define_9800N.BigConfig_2000.ConfigList(157).IndataValue = EditConfig10.CValue

            ' Uses the same start of 174 and length of 10 that ReadValue passes to
            ' stringFromConfig, so the two calls must change together.
            HGM9800NMain_F.string2Config(TextBox1.Text, Define_9800N.BigConfig_2000, 174, 10)
            Dim TypeIndex As Integer
            ' ComboBox0 index 2 maps to 0 and index 3 maps to 1. Indexes 0 and 1, and -1 when
            ' nothing is selected, all fall to Case Else and use the temperature table.
            TypeIndex = ComboBox0.SelectedIndex - 2 'let 0 is OilIn,1 is FuelIn, other is TemperatureIn
            Select Case TypeIndex
                Case 0 'OilIn
                    Dim AcSt As String(,)
                    AcSt = Mod_SersorPoint.Edit_OilIn_Curve
                    Select Case ComboBox1.SelectedIndex
                        ' Only curve indexes 4–14 have a table row here. Index 0 and indexes 1–3,
                        ' which Button1_Click marks Curve_User True, leave ConfigList 158–173
                        ' untouched.
                        Case 4 To 14
                            For loop1 = 0 To 7
                                ' Each table cell is a string of eight five-character fields. For
                                ' loop1 = 3, Mid takes characters 16–20, and Val turns that slice
                                ' into a number, or 0 if it has no leading digits. Row 0 fills
                                ' 158–165 and row 1 fills 166–173, the two bases Button1_Click
                                ' hands to Frm_curve.
                                Define_9800N.BigConfig_2000.ConfigList(158 + loop1).IndataValue = Val(Mid(AcSt(0, ComboBox1.SelectedIndex), loop1 * 5 + 1, 5))
                                Define_9800N.BigConfig_2000.ConfigList(166 + loop1).IndataValue = Val(Mid(AcSt(1, ComboBox1.SelectedIndex), loop1 * 5 + 1, 5))
                            Next
                    End Select
                Case 1 'FuelIn
                    Dim AcSt As String(,)
                    AcSt = Mod_SersorPoint.Edit_FuelIn_Curve
                    Select Case ComboBox1.SelectedIndex
                        ' The fuel table is used only for curve indexes 4 and 5. The upper bound
                        ' of 5 is the same one ComboBox1_SelectedIndexChanged applies to this
                        ' sensor type.
                        Case 4, 5
                            For loop1 = 0 To 7
                                Define_9800N.BigConfig_2000.ConfigList(158 + loop1).IndataValue = Val(Mid(AcSt(0, ComboBox1.SelectedIndex), loop1 * 5 + 1, 5))
                                Define_9800N.BigConfig_2000.ConfigList(166 + loop1).IndataValue = Val(Mid(AcSt(1, ComboBox1.SelectedIndex), loop1 * 5 + 1, 5))
                            Next
                    End Select
                Case Else 'TemperatureIn
                    Dim AcSt As String(,)
                    AcSt = Mod_SersorPoint.Edit_TemIn_Curve
                    Dim SelIndex As Integer
                    SelIndex = ComboBox1.SelectedIndex
                    Select Case SelIndex
                        ' The temperature rows cover 4–12, the same upper bound that enables
                        ' Button1 for temperature. SelIndex here is just a copy of
                        ' ComboBox1.SelectedIndex.
                        Case 4 To 12
                            For loop1 = 0 To 7
                                Define_9800N.BigConfig_2000.ConfigList(158 + loop1).IndataValue = Val(Mid(AcSt(0, ComboBox1.SelectedIndex), loop1 * 5 + 1, 5))
                                Define_9800N.BigConfig_2000.ConfigList(166 + loop1).IndataValue = Val(Mid(AcSt(1, ComboBox1.SelectedIndex), loop1 * 5 + 1, 5))
                            Next
                    End Select
            End Select

        Catch ex As Exception
            ' The message does not say which entry failed, and entries assigned before the
            ' exception are not rolled back.
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Picks the caption texts from NorleNix.Common.Language, and any value other than CH or TW
    ''' falls through to English. EditConfig2, 4, 7 and 10 get delay captions; these are the editors
    ''' that ComboBox0_SelectedIndexChanged never gives a unit or range.
    ''' </summary>
    Public Sub Linguister()
        If NorleNix.Common.Language = NorleNix.Common._Language.CH Then
            '' "CH"
            GroupBox1.Text = "可编程1传感器"
            Label_1.Text = "传感器选择"
            Label_2.Text = "自定义传感器名称"
            Label_3.Text = "曲线类型"
            Label_4.Text = "开路动作"
            CheckBox1.Text = "过高停机"
            CheckBox2.Text = "过低停机"
            CheckBox3.Text = "过高警告"
            CheckBox4.Text = "过低警告"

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

        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.TW Then
            '' "TW"
            GroupBox1.Text = "可編程1傳感器"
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
            '' Default "EN"
            GroupBox1.Text = "Config Sensor 1"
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
    End Sub

    ''' <summary>
    ''' Adapts ComboBox1 and the editors to the new sensor type. The current ComboBox1 index carries
    ''' over, counting as 0 when nothing is selected, and is kept if the new list is long enough.
    ''' For example, an index of 12 becomes 0 when the new list has 12 or fewer items.
    ''' </summary>
    Private Sub ComboBox0_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox0.SelectedIndexChanged
        Dim SelIndex As Integer
        SelIndex = ComboBox1.SelectedIndex
        If SelIndex = -1 Then SelIndex = 0
        Select Case ComboBox0.SelectedIndex
            ' Index 0 gets the same temperature list and limits as index 1 but disables Panel0.
            Case 0 'not select
                Panel0.Enabled = False

                Common_9800N.AddComboItem(ComboBox1, ParaSet_9800N.Temperature_C, ParaSet_9800N.Temperature_TW, ParaSet_9800N.Temperature_E)
                If SelIndex >= ComboBox1.Items.Count Then
                    ComboBox1.SelectedIndex = 0
                Else
                    ComboBox1.SelectedIndex = SelIndex
                End If
                ' Only the set and return editors (1, 3, 5, 6, 8 and 9) receive a unit, a range
                ' text and a 0–1000 track range. Each later branch repeats this with its own unit:
                ' °C, kPa for index 2, and % for index 3.
                EditConfig1.CRange = "(0-1000)°C"
                EditConfig1.CUnit = "°C"
                EditConfig1.CTrackMax = 1000.0
                EditConfig1.CTrackMin = 0
                EditConfig3.CRange = "(0-1000)°C"
                EditConfig3.CUnit = "°C"
                EditConfig3.CTrackMax = 1000.0
                EditConfig3.CTrackMin = 0
                EditConfig5.CRange = "(0-1000)°C"
                EditConfig5.CUnit = "°C"
                EditConfig5.CTrackMax = 1000.0
                EditConfig5.CTrackMin = 0
                EditConfig6.CRange = "(0-1000)°C"
                EditConfig6.CUnit = "°C"
                EditConfig6.CTrackMax = 1000.0
                EditConfig6.CTrackMin = 0
                EditConfig8.CRange = "(0-1000)°C"
                EditConfig8.CUnit = "°C"
                EditConfig8.CTrackMax = 1000.0
                EditConfig8.CTrackMin = 0
                EditConfig9.CRange = "(0-1000)°C"
                EditConfig9.CUnit = "°C"
                EditConfig9.CTrackMax = 1000.0
                EditConfig9.CTrackMin = 0
            Case 1 'temperature
                Panel0.Enabled = True

                Common_9800N.AddComboItem(ComboBox1, ParaSet_9800N.Temperature_C, ParaSet_9800N.Temperature_TW, ParaSet_9800N.Temperature_E)
                If SelIndex >= ComboBox1.Items.Count Then
                    ComboBox1.SelectedIndex = 0
                Else
                    ComboBox1.SelectedIndex = SelIndex
                End If
                EditConfig1.CRange = "(0-1000)°C"
                EditConfig1.CUnit = "°C"
                EditConfig1.CTrackMax = 1000.0
                EditConfig1.CTrackMin = 0
                EditConfig3.CRange = "(0-1000)°C"
                EditConfig3.CUnit = "°C"
                EditConfig3.CTrackMax = 1000.0
                EditConfig3.CTrackMin = 0
                EditConfig5.CRange = "(0-1000)°C"
                EditConfig5.CUnit = "°C"
                EditConfig5.CTrackMax = 1000.0
                EditConfig5.CTrackMin = 0
                EditConfig6.CRange = "(0-1000)°C"
                EditConfig6.CUnit = "°C"
                EditConfig6.CTrackMax = 1000.0
                EditConfig6.CTrackMin = 0
                EditConfig8.CRange = "(0-1000)°C"
                EditConfig8.CUnit = "°C"
                EditConfig8.CTrackMax = 1000.0
                EditConfig8.CTrackMin = 0
                EditConfig9.CRange = "(0-1000)°C"
                EditConfig9.CUnit = "°C"
                EditConfig9.CTrackMax = 1000.0
                EditConfig9.CTrackMin = 0
            Case 2
                Panel0.Enabled = True

                ' Sensor type 2 swaps in the pressure list. The same carry-over rule for
                ' ComboBox1's index applies.
                Common_9800N.AddComboItem(ComboBox1, ParaSet_9800N.Pressure_C, ParaSet_9800N.Pressure_TW, ParaSet_9800N.Pressure_E)
                If SelIndex >= ComboBox1.Items.Count Then
                    ComboBox1.SelectedIndex = 0
                Else
                    ComboBox1.SelectedIndex = SelIndex
                End If
                EditConfig1.CRange = "(0-1000)kPa"
                EditConfig1.CUnit = "kPa"
                EditConfig1.CTrackMax = 1000.0
                EditConfig1.CTrackMin = 0
                EditConfig3.CRange = "(0-1000)kPa"
                EditConfig3.CUnit = "kPa"
                EditConfig3.CTrackMax = 1000.0
                EditConfig3.CTrackMin = 0
                EditConfig5.CRange = "(0-1000)kPa"
                EditConfig5.CUnit = "kPa"
                EditConfig5.CTrackMax = 1000.0
                EditConfig5.CTrackMin = 0
                EditConfig6.CRange = "(0-1000)kPa"
                EditConfig6.CUnit = "kPa"
                EditConfig6.CTrackMax = 1000.0
                EditConfig6.CTrackMin = 0
                EditConfig8.CRange = "(0-1000)kPa"
                EditConfig8.CUnit = "kPa"
                EditConfig8.CTrackMax = 1000.0
                EditConfig8.CTrackMin = 0
                EditConfig9.CRange = "(0-1000)kPa"
                EditConfig9.CUnit = "kPa"
                EditConfig9.CTrackMax = 1000.0
                EditConfig9.CTrackMin = 0
            Case 3
                Panel0.Enabled = True

                ' Sensor type 3 swaps in the level list, whose curve indexes only go up to 5 in
                ' ComboBox1_SelectedIndexChanged.
                Common_9800N.AddComboItem(ComboBox1, ParaSet_9800N.Level_C, ParaSet_9800N.Level_TW, ParaSet_9800N.Level_E)
                If SelIndex >= ComboBox1.Items.Count Then
                    ComboBox1.SelectedIndex = 0
                Else
                    ComboBox1.SelectedIndex = SelIndex
                End If
                EditConfig1.CRange = "(0-1000)%"
                EditConfig1.CUnit = "%"
                EditConfig1.CTrackMax = 1000.0
                EditConfig1.CTrackMin = 0
                EditConfig3.CRange = "(0-1000)%"
                EditConfig3.CUnit = "%"
                EditConfig3.CTrackMax = 1000.0
                EditConfig3.CTrackMin = 0
                EditConfig5.CRange = "(0-1000)%"
                EditConfig5.CUnit = "%"
                EditConfig5.CTrackMax = 1000.0
                EditConfig5.CTrackMin = 0
                EditConfig6.CRange = "(0-1000)%"
                EditConfig6.CUnit = "%"
                EditConfig6.CTrackMax = 1000.0
                EditConfig6.CTrackMin = 0
                EditConfig8.CRange = "(0-1000)%"
                EditConfig8.CUnit = "%"
                EditConfig8.CTrackMax = 1000.0
                EditConfig8.CTrackMin = 0
                EditConfig9.CRange = "(0-1000)%"
                EditConfig9.CUnit = "%"
                EditConfig9.CTrackMax = 1000.0
                EditConfig9.CTrackMin = 0
        End Select

        ' After the limits change, every editor is reloaded from ConfigList rather than keeping
        ' what it showed. Values typed since the last WriteValue are therefore replaced when the
        ' sensor type changes.
        EditConfig1.CValue = Define_9800N.BigConfig_2000.ConfigList(145).IndataValue
        EditConfig2.CValue = Define_9800N.BigConfig_2000.ConfigList(146).IndataValue
        EditConfig3.CValue = Define_9800N.BigConfig_2000.ConfigList(148).IndataValue
        EditConfig4.CValue = Define_9800N.BigConfig_2000.ConfigList(149).IndataValue
        EditConfig5.CValue = Define_9800N.BigConfig_2000.ConfigList(151).IndataValue
        EditConfig6.CValue = Define_9800N.BigConfig_2000.ConfigList(152).IndataValue
        EditConfig7.CValue = Define_9800N.BigConfig_2000.ConfigList(153).IndataValue
        EditConfig8.CValue = Define_9800N.BigConfig_2000.ConfigList(155).IndataValue
        EditConfig9.CValue = Define_9800N.BigConfig_2000.ConfigList(156).IndataValue
        EditConfig10.CValue = Define_9800N.BigConfig_2000.ConfigList(157).IndataValue
    End Sub

    ''' <summary>
    ''' Button1 is enabled only for a curve index from 1 up to a per-type maximum: 12 for
    ''' temperature (ComboBox0 = 1), 14 for pressure (2) and 5 for level (3). When ComboBox0 is 0 or
    ''' has no selection, no case matches, so Button1 keeps its previous state.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Select Case ComboBox0.SelectedIndex - 1
            Case 0 'temperature
                If ComboBox1.SelectedIndex = 0 Or ComboBox1.SelectedIndex > 12 Then
                    Button1.Enabled = False
                Else
                    Button1.Enabled = True
                End If
            Case 1
                If ComboBox1.SelectedIndex = 0 Or ComboBox1.SelectedIndex > 14 Then
                    Button1.Enabled = False
                Else
                    Button1.Enabled = True
                End If
            Case 2
                If ComboBox1.SelectedIndex = 0 Or ComboBox1.SelectedIndex > 5 Then
                    Button1.Enabled = False
                Else
                    Button1.Enabled = True
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Each checkbox gates its own panel. ReadValue repeats these assignments because loading an
    ''' unchanged value raises no event.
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
    ''' Frm_curve is created without arguments, so all input reaches it through the shared
    ''' Define_9800N.CurveDefine. BaseX 158 and BaseY 166 are the same ConfigList starts that
    ''' WriteValue fills from the tables.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Define_9800N.CurveDefine.Curve_Caption = GroupBox1.Text
        Define_9800N.CurveDefine.Curve_Index = ComboBox1.SelectedIndex
        Define_9800N.CurveDefine.Curve_Name = ComboBox1.Text
        Define_9800N.CurveDefine.Curve_Pro = True
        Define_9800N.CurveDefine.Curve_Pro_BaseX = 158
        Define_9800N.CurveDefine.Curve_Pro_BaseY = 166
        Dim TypeIndex As Integer
        TypeIndex = ComboBox0.SelectedIndex - 2 'let 0 is OilIn,1 is FuelIn, other is TemperatureIn
        ' Uses the same mapping as WriteValue: ComboBox0 2 gives 油压, 3 gives 液位, and all others
        ' give 温度. In every branch, curve indexes 1, 2 and 3 set Curve_User True with 自定义电阻曲线,
        ' 自定义4_20mA and 自定义0_5V in turn. Any other index sets Curve_User False with 自定义电阻曲线.
        Select Case TypeIndex
            Case 0
                Define_9800N.CurveDefine.Curve_Type = Define_9800N._Curve_Type.油压
                If ComboBox1.SelectedIndex = 1 Then
                    Define_9800N.CurveDefine.Curve_User = True
                    Define_9800N.CurveDefine.Curve_DefineName = Define_9800N._Curve_DefineName.自定义电阻曲线
                ElseIf ComboBox1.SelectedIndex = 2 Then
                    Define_9800N.CurveDefine.Curve_User = True
                    Define_9800N.CurveDefine.Curve_DefineName = Define_9800N._Curve_DefineName.自定义4_20mA
                ElseIf ComboBox1.SelectedIndex = 3 Then
                    Define_9800N.CurveDefine.Curve_User = True
                    Define_9800N.CurveDefine.Curve_DefineName = Define_9800N._Curve_DefineName.自定义0_5V
                Else
                    Define_9800N.CurveDefine.Curve_User = False
                    Define_9800N.CurveDefine.Curve_DefineName = Define_9800N._Curve_DefineName.自定义电阻曲线
                End If
            Case 1
                Define_9800N.CurveDefine.Curve_Type = Define_9800N._Curve_Type.液位
                If ComboBox1.SelectedIndex = 1 Then
                    Define_9800N.CurveDefine.Curve_User = True
                    Define_9800N.CurveDefine.Curve_DefineName = Define_9800N._Curve_DefineName.自定义电阻曲线
                ElseIf ComboBox1.SelectedIndex = 2 Then
                    Define_9800N.CurveDefine.Curve_User = True
                    Define_9800N.CurveDefine.Curve_DefineName = Define_9800N._Curve_DefineName.自定义4_20mA
                ElseIf ComboBox1.SelectedIndex = 3 Then
                    Define_9800N.CurveDefine.Curve_User = True
                    Define_9800N.CurveDefine.Curve_DefineName = Define_9800N._Curve_DefineName.自定义0_5V
                Else
                    Define_9800N.CurveDefine.Curve_User = False
                    Define_9800N.CurveDefine.Curve_DefineName = Define_9800N._Curve_DefineName.自定义电阻曲线
                End If
            Case Else
                Define_9800N.CurveDefine.Curve_Type = Define_9800N._Curve_Type.温度
                If ComboBox1.SelectedIndex = 1 Then
                    Define_9800N.CurveDefine.Curve_User = True
                    Define_9800N.CurveDefine.Curve_DefineName = Define_9800N._Curve_DefineName.自定义电阻曲线
                ElseIf ComboBox1.SelectedIndex = 2 Then
                    Define_9800N.CurveDefine.Curve_User = True
                    Define_9800N.CurveDefine.Curve_DefineName = Define_9800N._Curve_DefineName.自定义4_20mA
                ElseIf ComboBox1.SelectedIndex = 3 Then
                    Define_9800N.CurveDefine.Curve_User = True
                    Define_9800N.CurveDefine.Curve_DefineName = Define_9800N._Curve_DefineName.自定义0_5V
                Else
                    Define_9800N.CurveDefine.Curve_User = False
                    Define_9800N.CurveDefine.Curve_DefineName = Define_9800N._Curve_DefineName.自定义电阻曲线
                End If
        End Select

        ' ShowDialog blocks until the dialog closes, then Curve_Index is read back. Whatever
        ' Frm_curve leaves there becomes the ComboBox1 selection, which raises
        ' ComboBox1_SelectedIndexChanged if it differs. An index outside the list raises
        ' ArgumentOutOfRangeException.
        Dim f As New Frm_curve
        f.ShowDialog()
        ComboBox1.SelectedIndex = Define_9800N.CurveDefine.Curve_Index
        f.Close()
        f.Dispose()
    End Sub
End Class
