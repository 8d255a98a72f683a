' Edits one programmable sensor's settings held in the shared BigConfig_5000.ConfigList. ReadValue
' copies slots 267–283 and the name text into the combo boxes, check boxes, EditConfig controls
' and TextBox1, and WriteValue copies them back. Load fills the lists, sets captions and reads;
' after that the form reads or writes whenever it becomes enabled, following ReadValueFlag, and
' writes when it closes. Choosing a sensor type in ComboBox0 reloads the curve list in ComboBox1
' and sets units and 0–1000 limits. The curve choice decides whether Button1 can open the curve
' editor, and WriteValue fills curve points 284–299 from a built-in table for preset curves.
Imports NorleNix.Common
Imports UserControl

Public Class Frm_ExpProgrammable6

    ''' <summary>
    ''' Acts only when the form turns enabled; disabling it does nothing. The global ReadValueFlag
    ''' picks the direction: True reloads the controls from BigConfig_5000, False stores the
    ''' controls into it.
    ''' </summary>
    Private Sub Frm_Mains_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Stores the edits on close, so they reach BigConfig_5000 without the form having to be
    ''' enabled again first.
    ''' </summary>
    Private Sub Frm_Mains_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub
    Private Sub Frm_Mains_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The lists must be filled before ReadValue sets SelectedIndex, or the index would be out
        ' of range. ComboBox1 starts with the temperature list. Once ReadValue sets ComboBox0, its
        ' change handler swaps in the list for the stored sensor type.
        AddComboItem(ComboBox0, Sensor_Type_C, Sensor_Type_TW, Sensor_Type_E)

        AddComboItem(ComboBox1, Temperature_C, Temperature_TW, Temperature_E)

        AddComboItem(ComboBox2, Sensor_Action_C, Sensor_Action_TW, Sensor_Action_E)

        Linguister()

        ReadValue()
    End Sub
    ''' <summary>
    ''' Loads every control from BigConfig_5000. Any failure ends in one information message that
    ''' asks the user to read the configuration again; nothing is rethrown to the caller.
    ''' </summary>
    Private Sub ReadValue()

        Dim f As Boolean = False
        Dim s As String = ""

        Try

            ' Each combo box gets its own Try because SelectedIndex throws for a stored index
            ' outside the list. A bad value then skips only that box, and its error text is kept
            ' in s so the message is still shown after the other controls are loaded.
            Try
                ' Setting ComboBox0 first runs ComboBox0_SelectedIndexChanged, which loads the
                ' matching curve list into ComboBox1. Slot 268 must therefore be applied
                ' afterwards, or it would index the wrong list.
                ComboBox0.SelectedIndex = BigConfig_5000.ConfigList(267).IndataValue
            Catch ex As Exception
                f = True
                s = ex.ToString
            End Try

            Try
                ComboBox1.SelectedIndex = BigConfig_5000.ConfigList(268).IndataValue
            Catch ex As Exception
                f = True
                s = ex.ToString
            End Try

            Try
                ComboBox2.SelectedIndex = BigConfig_5000.ConfigList(269).IndataValue
            Catch ex As Exception
                f = True
                s = ex.ToString
            End Try


            ' Only a stored 1 checks a box; 0 or any other value clears it. An exception from here
            ' on skips all remaining assignments, including the panel updates below.
            CheckBox1.Checked = IIf(BigConfig_5000.ConfigList(270).IndataValue = 1, True, False)
            CheckBox2.Checked = IIf(BigConfig_5000.ConfigList(273).IndataValue = 1, True, False)
            CheckBox3.Checked = IIf(BigConfig_5000.ConfigList(276).IndataValue = 1, True, False)
            CheckBox4.Checked = IIf(BigConfig_5000.ConfigList(280).IndataValue = 1, True, False)

            EditConfig1.CValue = BigConfig_5000.ConfigList(271).IndataValue
            EditConfig2.CValue = BigConfig_5000.ConfigList(272).IndataValue
            EditConfig3.CValue = BigConfig_5000.ConfigList(274).IndataValue
            EditConfig4.CValue = BigConfig_5000.ConfigList(275).IndataValue
            EditConfig5.CValue = BigConfig_5000.ConfigList(277).IndataValue
            EditConfig6.CValue = BigConfig_5000.ConfigList(278).IndataValue
            EditConfig7.CValue = BigConfig_5000.ConfigList(279).IndataValue
            EditConfig8.CValue = BigConfig_5000.ConfigList(281).IndataValue
            EditConfig9.CValue = BigConfig_5000.ConfigList(282).IndataValue
            EditConfig10.CValue = BigConfig_5000.ConfigList(283).IndataValue
            ' Uses the same 300 and 10 as the string2Config call in WriteValue, so the custom name
            ' text round-trips through the same config slots.
            TextBox1.Text = HGM9800NMain_F.stringFromConfig(BigConfig_5000, 300, 10, False)


            ' Set explicitly because CheckedChanged does not fire when Checked keeps its current
            ' value. Without this, a panel could disagree with its box after loading.
            Panel1.Enabled = CheckBox1.Checked
            Panel2.Enabled = CheckBox2.Checked
            Panel3.Enabled = CheckBox3.Checked
            Panel4.Enabled = CheckBox4.Checked

            ' Only the last combo-box error survives in s. A non-empty s forces the message below,
            ' but only after all the controls are filled.
            If s <> "" Then
                Throw New Exception(s)
            End If

        Catch ex As Exception
            MsgBox(Me.Text + " - ReadValue() Error!Please Read Config Again.", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    ''' <summary>
    ''' Copies the controls back into BigConfig_5000, then overwrites the curve point slots when a
    ''' preset curve is chosen. Any exception stops the remaining writes, so earlier slots keep
    ''' their new values while later ones keep their old ones.
    ''' </summary>
    Private Sub WriteValue()

        Try
            ' -1 means nothing is selected. The stored slot is then left as it was rather than
            ' being overwritten with -1.
            If ComboBox0.SelectedIndex >= 0 Then
                BigConfig_5000.ConfigList(267).IndataValue = ComboBox0.SelectedIndex
            End If
            If ComboBox1.SelectedIndex >= 0 Then
                BigConfig_5000.ConfigList(268).IndataValue = ComboBox1.SelectedIndex
            End If
            If ComboBox2.SelectedIndex >= 0 Then
                BigConfig_5000.ConfigList(269).IndataValue = ComboBox2.SelectedIndex
            End If


            ' Each check box is stored as 1 or 0, the same encoding ReadValue tests for.
            BigConfig_5000.ConfigList(270).IndataValue = IIf(CheckBox1.Checked, 1, 0)
            BigConfig_5000.ConfigList(273).IndataValue = IIf(CheckBox2.Checked, 1, 0)
            BigConfig_5000.ConfigList(276).IndataValue = IIf(CheckBox3.Checked, 1, 0)
            BigConfig_5000.ConfigList(280).IndataValue = IIf(CheckBox4.Checked, 1, 0)
            BigConfig_5000.ConfigList(271).IndataValue = EditConfig1.CValue
            BigConfig_5000.ConfigList(272).IndataValue = EditConfig2.CValue
            BigConfig_5000.ConfigList(274).IndataValue = EditConfig3.CValue
            BigConfig_5000.ConfigList(275).IndataValue = EditConfig4.CValue
            BigConfig_5000.ConfigList(277).IndataValue = EditConfig5.CValue
            BigConfig_5000.ConfigList(278).IndataValue = EditConfig6.CValue
            BigConfig_5000.ConfigList(279).IndataValue = EditConfig7.CValue
            BigConfig_5000.ConfigList(281).IndataValue = EditConfig8.CValue
            BigConfig_5000.ConfigList(282).IndataValue = EditConfig9.CValue
            BigConfig_5000.ConfigList(283).IndataValue = EditConfig10.CValue

            HGM9800NMain_F.string2Config(TextBox1.Text, BigConfig_5000, 300, 10)

            ' Preset curves only. The chosen ComboBox1 index selects a column of a built-in table
            ' whose row 0 holds eight X values and row 1 holds eight Y values, each in a
            ' 5-character field. Sensor type 2 uses the oil table for indices 4–14, type 3 uses
            ' the fuel table for 4–5, and every other type, including -1, uses the temperature
            ' table for 4–12. Any index outside those ranges leaves slots 284–299 untouched, which
            ' keeps points set through the curve dialog; Button1 passes 284 and 292 as its bases.
            Select Case ComboBox0.SelectedIndex
                Case 2
                    Dim k As Integer, s(,) As String
                    s = Mod_SersorPoint.Edit_OilIn_Curve

                    Select Case ComboBox1.SelectedIndex
                        Case 4 To 14
                            For k = 0 To 7
                                ' Field k starts at character k*5+1. For k = 3, Mid reads
                                ' characters 16–20 into slot 287, and the matching Y field goes
                                ' into slot 295. Val skips leading spaces, and X is scaled by 10,
                                ' so a field of "  1.5" is stored as 15 while a blank field stores
                                ' 0. Y values are stored unscaled.
                                BigConfig_5000.ConfigList(284 + k).IndataValue = Val(Mid(s(0, ComboBox1.SelectedIndex), k * 5 + 1, 5)) * 10
                                BigConfig_5000.ConfigList(292 + k).IndataValue = Val(Mid(s(1, ComboBox1.SelectedIndex), k * 5 + 1, 5))
                            Next
                    End Select

                Case 3
                    Dim k As Integer, s(,) As String
                    s = Mod_SersorPoint.Edit_FuelIn_Curve

                    Select Case ComboBox1.SelectedIndex
                        Case 4 To 5
                            For k = 0 To 7
                                BigConfig_5000.ConfigList(284 + k).IndataValue = Val(Mid(s(0, ComboBox1.SelectedIndex), k * 5 + 1, 5)) * 10
                                BigConfig_5000.ConfigList(292 + k).IndataValue = Val(Mid(s(1, ComboBox1.SelectedIndex), k * 5 + 1, 5))
                            Next
                    End Select
                Case Else
                    Dim k As Integer, s(,) As String
                    s = Mod_SersorPoint.Edit_TemIn_Curve

                    Select Case ComboBox1.SelectedIndex
                        Case 4 To 12
                            For k = 0 To 7
                                BigConfig_5000.ConfigList(284 + k).IndataValue = Val(Mid(s(0, ComboBox1.SelectedIndex), k * 5 + 1, 5)) * 10
                                BigConfig_5000.ConfigList(292 + k).IndataValue = Val(Mid(s(1, ComboBox1.SelectedIndex), k * 5 + 1, 5))
                            Next
                    End Select
            End Select

        Catch ex As Exception
            MsgBox(Me.Text + " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try

    End Sub
    ''' <summary>
    ''' Sets the group, label, check box and EditConfig captions from the global Language. Any value
    ''' other than the two Chinese entries falls to English. The unit and range of the value fields
    ''' are set separately in ComboBox0_SelectedIndexChanged.
    ''' </summary>
    Sub Linguister()

        Select Case Language
            Case Is = _Language.SimpChinese
                GroupBox1.Text = "可编程6传感器"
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

            Case Is = _Language.TradChainese
                GroupBox1.Text = "可編程6傳感器"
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
            Case Else
                GroupBox1.Text = "Config Sensor 6"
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
        End Select
    End Sub

    ''' <summary>
    ''' Reloads ComboBox1 with the curve list for the chosen sensor type. It also sets the unit, the
    ''' range text and the 0–1000 track limits on the six value fields EditConfig1, 3, 5, 6, 8 and
    ''' 9; the delay fields keep their settings. Types 0 and 1 use the temperature list in °C, type
    ''' 2 the pressure list in kPa, and type 3 the level list in %. An index of -1 or above 3
    ''' changes nothing.
    ''' </summary>
    Private Sub ComboBox0_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox0.SelectedIndexChanged
        ' Keeps the current curve choice across the list swap when it still exists in the new
        ' list. For example, with a new list of 6 items, i = 9 falls back to 0 while i = 3 stays
        ' 3; -1 (nothing selected yet) is treated as 0. Setting SelectedIndex runs
        ' ComboBox1_SelectedIndexChanged, which refreshes Button1.
        Dim i As Integer = ComboBox1.SelectedIndex
        If i = -1 Then i = 0

        Select Case ComboBox0.SelectedIndex
            Case 0
                ' Only type 0 disables Panel0; types 1 to 3 enable it.
                Panel0.Enabled = False
                AddComboItem(ComboBox1, Temperature_C, Temperature_TW, Temperature_E)
                If i >= ComboBox1.Items.Count Then
                    ComboBox1.SelectedIndex = 0
                Else
                    ComboBox1.SelectedIndex = i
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


            Case 1

                Panel0.Enabled = True

                AddComboItem(ComboBox1, Temperature_C, Temperature_TW, Temperature_E)
                If i >= ComboBox1.Items.Count Then
                    ComboBox1.SelectedIndex = 0
                Else
                    ComboBox1.SelectedIndex = i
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
                If i >= ComboBox1.Items.Count Then
                    ComboBox1.SelectedIndex = 0
                Else
                    ComboBox1.SelectedIndex = i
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
                If i >= ComboBox1.Items.Count Then
                    ComboBox1.SelectedIndex = 0
                Else
                    ComboBox1.SelectedIndex = i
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
    ''' Enables the curve editor button only for real curve choices. Index 0 always disables it, and
    ''' the upper limits 12, 14 and 5 for types 1, 2 and 3 match the preset ranges used in
    ''' WriteValue. For type 0 or no type, no case matches and Button1 keeps its previous state.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Select Case ComboBox0.SelectedIndex - 1
            Case 0
                If (ComboBox1.SelectedIndex = 0) Or (ComboBox1.SelectedIndex > 12) Then
                    Button1.Enabled = False
                Else
                    Button1.Enabled = True
                End If
            Case 1
                If (ComboBox1.SelectedIndex = 0) Or (ComboBox1.SelectedIndex > 14) Then
                    Button1.Enabled = False
                Else
                    Button1.Enabled = True
                End If

            Case 2
                If (ComboBox1.SelectedIndex = 0) Or (ComboBox1.SelectedIndex > 5) Then
                    Button1.Enabled = False
                Else
                    Button1.Enabled = True
                End If

        End Select
    End Sub
    ''' <summary>
    ''' Each check box enables its own panel as soon as it is toggled.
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
    ''' Passes the current sensor and curve to Frm_Expcurve through the shared CurveDefine and opens
    ''' it modally. The X and Y bases 284 and 292 are the same slots WriteValue fills for preset
    ''' curves.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        CurveDefine.Curve_Caption = GroupBox1.Text
        CurveDefine.Curve_Index = ComboBox1.SelectedIndex
        CurveDefine.Curve_Name = ComboBox1.Text
        CurveDefine.Curve_Pro = True
        CurveDefine.Curve_Pro_BaseX = 284
        CurveDefine.Curve_Pro_BaseY = 292
        ' Offset by 2, so sensor type 2 maps to case 0 and type 3 to case 1, while types 0, 1 and
        ' -1 take the Case Else curve type. Curve indices 1, 2 and 3 are flagged as user-defined,
        ' each with its own DefineName. Every other index is flagged as not user-defined and gets
        ' the same DefineName as index 1.
        Select Case ComboBox0.SelectedIndex - 2
            Case 0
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

        Dim f As New Frm_Expcurve
        f.ShowDialog()
        ' The dialog may change Curve_Index, so it is copied back; assigning it runs
        ' ComboBox1_SelectedIndexChanged and refreshes Button1. A form shown with ShowDialog is
        ' not disposed when it closes, hence the explicit Dispose.
        ComboBox1.SelectedIndex = CurveDefine.Curve_Index
        f.Close()
        f.Dispose()


    End Sub

End Class
