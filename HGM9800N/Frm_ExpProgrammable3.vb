' Edits the settings of the third programmable sensor by moving values between the form's controls
' and entries 138 to 171 of the shared BigConfig_5000.ConfigList. ReadValue fills the controls on
' load, and again when the form is re-enabled while ReadValueFlag is set. WriteValue commits them
' back when the form is re-enabled with the flag clear, and when the form closes. The sensor-type
' selection in ComboBox0 decides which curve list ComboBox1 offers and the units of the setpoint
' editors. The curve list in turn decides whether Button1 can open the curve editor. That editor
' receives its parameters through the shared CurveDefine object.
Option Explicit On

Imports NorleNix.Common

Public Class Frm_ExpProgrammable3

    ''' <summary>
    ''' Runs when the form becomes enabled again. ReadValueFlag is set outside this class and
    ''' chooses the direction: reload the controls from the config list, or commit the controls into
    ''' it.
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
    ''' Committing on close means edits reach BigConfig_5000 even if the form is never re-enabled
    ''' after the user changes something.
    ''' </summary>
    Private Sub Frm_Mains_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Sub Frm_Mains_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' ComboBox0 is filled before ReadValue sets its index. The three ParaSet_9800N arrays
        ' supply the item texts for the languages Linguister handles.
        AddComboItem(Me.ComboBox0, ParaSet_9800N.Sensor_Type_C, ParaSet_9800N.Sensor_Type_TW, ParaSet_9800N.Sensor_Type_E)
        AddComboItem(Me.ComboBox1, ParaSet_9800N.Temperature_C, ParaSet_9800N.Temperature_TW, ParaSet_9800N.Temperature_E)
        AddComboItem(Me.ComboBox2, ParaSet_9800N.Sensor_Action_C, ParaSet_9800N.Sensor_Action_TW, ParaSet_9800N.Sensor_Action_E)

        ' Captions are set before ReadValue runs, so the first values shown already carry their
        ' labels.
        Linguister()
        ReadValue()

    End Sub

    ''' <summary>
    ''' Copies config entries into the controls. The order matters: ComboBox0 is set first, and its
    ''' SelectedIndexChanged handler rebuilds ComboBox1's item list. Only then is ComboBox1 given
    ''' its stored index, so that index is checked against the list that matches the sensor type.
    ''' </summary>
    Private Sub ReadValue()
        Const FunctionName As String = " - ReadValue() "
        Dim Isfind As Boolean = False
        Dim msgstr As String = ""
        Try
            ' Each combo assignment has its own Try, so a stored index the list cannot take does
            ' not stop the remaining controls from loading. The last error text is kept in msgstr
            ' and reported once at the end.
            Try : Me.ComboBox0.SelectedIndex = BigConfig_5000.ConfigList(138).IndataValue : Catch ex As Exception : Isfind = True : msgstr = ex.ToString : End Try
            Try : Me.ComboBox1.SelectedIndex = BigConfig_5000.ConfigList(139).IndataValue : Catch ex As Exception : Isfind = True : msgstr = ex.ToString : End Try
            Try : Me.ComboBox2.SelectedIndex = BigConfig_5000.ConfigList(140).IndataValue : Catch ex As Exception : Isfind = True : msgstr = ex.ToString : End Try
            ' A stored 1 checks the box; any other value, including 0, leaves it clear. An
            ' exception from these lines goes straight to the outer Catch and skips the rest of
            ' the load.
            Me.CheckBox1.Checked = IIf(BigConfig_5000.ConfigList(141).IndataValue = 1, True, False)
            Me.CheckBox2.Checked = IIf(BigConfig_5000.ConfigList(144).IndataValue = 1, True, False)
            Me.CheckBox3.Checked = IIf(BigConfig_5000.ConfigList(147).IndataValue = 1, True, False)
            Me.CheckBox4.Checked = IIf(BigConfig_5000.ConfigList(151).IndataValue = 1, True, False)
            Me.EditConfig1.CValue = BigConfig_5000.ConfigList(142).IndataValue
            Me.EditConfig2.CValue = BigConfig_5000.ConfigList(143).IndataValue
            Me.EditConfig3.CValue = BigConfig_5000.ConfigList(145).IndataValue
            Me.EditConfig4.CValue = BigConfig_5000.ConfigList(146).IndataValue
            Me.EditConfig5.CValue = BigConfig_5000.ConfigList(148).IndataValue
            Me.EditConfig6.CValue = BigConfig_5000.ConfigList(149).IndataValue
            Me.EditConfig7.CValue = BigConfig_5000.ConfigList(150).IndataValue
            Me.EditConfig8.CValue = BigConfig_5000.ConfigList(152).IndataValue
            Me.EditConfig9.CValue = BigConfig_5000.ConfigList(153).IndataValue
            Me.EditConfig10.CValue = BigConfig_5000.ConfigList(154).IndataValue

            ' Reads the custom sensor name from the config list, starting at entry 171, with 10 as
            ' the length argument. WriteValue stores the name back with the same two numbers.
            Me.TextBox1.Text = HGM9800NMain_F.stringFromConfig(BigConfig_5000, 171, 10, False)

            ' The panels are synced here as well as in the CheckBox handlers. Setting Checked to
            ' its current value does not raise CheckedChanged, so a panel could otherwise stay out
            ' of step with its box.
            Me.Panel1.Enabled = Me.CheckBox1.Checked
            Me.Panel2.Enabled = Me.CheckBox2.Checked
            Me.Panel3.Enabled = Me.CheckBox3.Checked
            Me.Panel4.Enabled = Me.CheckBox4.Checked

            ' Rethrowing the saved text sends any combo failure to the single message box below,
            ' which asks the user to read the config again.
            If Len(msgstr) > 0 Then Throw New Exception(msgstr)
        Catch ex As Exception
            MsgBox(Me.Text & FunctionName & "Error!" & "Please Read Config Again.", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Copies the controls back into the same entries ReadValue reads. It then refreshes the 16
    ''' curve entries, 155 to 170, from the built-in table chosen by the sensor type and curve
    ''' selection.
    ''' </summary>
    Private Sub WriteValue()
        Const FunctionName As String = " - WriteValue() "
        Try

            ' An index of -1 means nothing is selected. In that case the stored value is left
            ' unchanged rather than overwritten with -1.
            If Me.ComboBox0.SelectedIndex >= 0 Then BigConfig_5000.ConfigList(138).IndataValue = Me.ComboBox0.SelectedIndex
            If Me.ComboBox1.SelectedIndex >= 0 Then BigConfig_5000.ConfigList(139).IndataValue = Me.ComboBox1.SelectedIndex
            If Me.ComboBox2.SelectedIndex >= 0 Then BigConfig_5000.ConfigList(140).IndataValue = Me.ComboBox2.SelectedIndex

            ' Checkboxes are stored as 1 or 0, the same encoding ReadValue tests for.
            BigConfig_5000.ConfigList(141).IndataValue = IIf(Me.CheckBox1.Checked, 1, 0)
            BigConfig_5000.ConfigList(144).IndataValue = IIf(Me.CheckBox2.Checked, 1, 0)
            BigConfig_5000.ConfigList(147).IndataValue = IIf(Me.CheckBox3.Checked, 1, 0)
            BigConfig_5000.ConfigList(151).IndataValue = IIf(Me.CheckBox4.Checked, 1, 0)
            BigConfig_5000.ConfigList(142).IndataValue = Me.EditConfig1.CValue
            BigConfig_5000.ConfigList(143).IndataValue = Me.EditConfig2.CValue
            BigConfig_5000.ConfigList(145).IndataValue = Me.EditConfig3.CValue
            BigConfig_5000.ConfigList(146).IndataValue = Me.EditConfig4.CValue
            BigConfig_5000.ConfigList(148).IndataValue = Me.EditConfig5.CValue
            BigConfig_5000.ConfigList(149).IndataValue = Me.EditConfig6.CValue
            BigConfig_5000.ConfigList(150).IndataValue = Me.EditConfig7.CValue
            BigConfig_5000.ConfigList(152).IndataValue = Me.EditConfig8.CValue
            BigConfig_5000.ConfigList(153).IndataValue = Me.EditConfig9.CValue
            BigConfig_5000.ConfigList(154).IndataValue = Me.EditConfig10.CValue


            HGM9800NMain_F.string2Config(Me.TextBox1.Text, BigConfig_5000, 171, 10)

            ' The sensor-type index is shifted by 2. Type 2 gives case 0, type 3 gives case 1, and
            ' types 0 and 1 fall to Case Else. So does -1, when nothing is selected, which gives
            ' -3.
            Dim index = ComboBox0.SelectedIndex - 2

            Select Case index
                Case 0

                    ' Only the selected column of the oil-pressure table is used, and only for
                    ' curve indices 4 through 14. Any other curve selection leaves entries 155 to
                    ' 170 as they were.
                    Dim tempCURVE_INFO As String(,)
                    tempCURVE_INFO = Edit_OilIn_Curve

                    Dim col = ComboBox1.SelectedIndex
                    If col >= 4 AndAlso col <= 14 Then
                        For Index3 As Integer = 0 To 7
                            ' Each table cell is a string of eight fixed 5-character fields. Point
                            ' n is read from characters n*5+1 to n*5+5; for example, point 2 comes
                            ' from characters 11 to 15. Val parses the field, so " 12.5" becomes
                            ' 12.5. Row 0 is then scaled by 10 (giving 125) into entries 155 to
                            ' 162, and row 1 goes unscaled into 163 to 170. Text that does not
                            ' parse as a number becomes 0.
                            BigConfig_5000.ConfigList(155 + Index3).IndataValue = Val(Mid(tempCURVE_INFO(0, ComboBox1.SelectedIndex), Index3 * 5 + 1, 5)) * 10
                            BigConfig_5000.ConfigList(163 + Index3).IndataValue = Val(Mid(tempCURVE_INFO(1, ComboBox1.SelectedIndex), Index3 * 5 + 1, 5))
                        Next
                    End If

                Case 1

                    Dim tempCURVE_INFO As String(,)
                    tempCURVE_INFO = Edit_FuelIn_Curve

                    ' For the fuel-level table, only curve indices 4 and 5 copy a column.
                    Select Case ComboBox1.SelectedIndex
                        Case 4 To 4 + 1
                            For Index3 As Integer = 0 To 7
                                BigConfig_5000.ConfigList(155 + Index3).IndataValue = Val(Mid(tempCURVE_INFO(0, ComboBox1.SelectedIndex), Index3 * 5 + 1, 5)) * 10
                                BigConfig_5000.ConfigList(163 + Index3).IndataValue = Val(Mid(tempCURVE_INFO(1, ComboBox1.SelectedIndex), Index3 * 5 + 1, 5))
                            Next
                    End Select
                Case Else

                    Dim tempCURVE_INFO As String(,)
                    ' Types 0 and 1, and no selection at all, use the temperature table, for curve
                    ' indices 4 through 12.
                    tempCURVE_INFO = Edit_TemIn_Curve

                    Dim col = ComboBox1.SelectedIndex
                    If col >= 4 AndAlso col <= 4 + 8 Then
                        For Index3 As Integer = 0 To 7
                            BigConfig_5000.ConfigList(155 + Index3).IndataValue = Val(Mid(tempCURVE_INFO(0, ComboBox1.SelectedIndex), Index3 * 5 + 1, 5)) * 10
                            BigConfig_5000.ConfigList(163 + Index3).IndataValue = Val(Mid(tempCURVE_INFO(1, ComboBox1.SelectedIndex), Index3 * 5 + 1, 5))
                        Next
                    End If
            End Select
        Catch ex As Exception
            MsgBox(Me.Text & FunctionName & "Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Sets the group, label, checkbox and editor captions for the current Language. _Language.C
    ''' and _Language.TR get the two Chinese text sets, and every other value gets English.
    ''' </summary>
    Sub Linguister()
        If Language = _Language.C Then
            Me.GroupBox1.Text = "可编程3传感器"
            Me.Label_1.Text = "传感器选择"
            Me.Label_2.Text = "自定义传感器名称"
            Me.Label_3.Text = "曲线类型"
            Me.Label_4.Text = "开路动作"
            Me.CheckBox1.Text = "过高停机"
            Me.CheckBox2.Text = "过低停机"
            Me.CheckBox3.Text = "过高警告"
            Me.CheckBox4.Text = "过低警告"

            ' Editors 1-2, 3-4, 5-7 and 8-10 belong to the four alarm panels in the order of
            ' CheckBox1 to CheckBox4. Only the two warning groups have a return value.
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
        ElseIf Language = _Language.TR Then
            Me.GroupBox1.Text = "可編程3傳感器"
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
            Me.GroupBox1.Text = "Config Sensor 3"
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

    ''' <summary>
    ''' Rebuilds ComboBox1's list for the chosen sensor type and applies matching units and 0-1000
    ''' limits to the setpoint and return editors (1, 3, 5, 6, 8, 9). The delay editors are not
    ''' changed. A type index outside 0 to 3 changes nothing.
    ''' </summary>
    Private Sub ComboBox0_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox0.SelectedIndexChanged
        Dim index = 0
        ' The curve selection is captured before the list is rebuilt so it can be restored
        ' afterwards. A missing selection (-1) is treated as 0.
        index = Me.ComboBox1.SelectedIndex
        If index = -1 Then index = 0
        Select Case ComboBox0.SelectedIndex
            Case 0
                ' Type 0 disables Panel0 but otherwise gets the same temperature list and °C
                ' limits as type 1.
                Me.Panel0.Enabled = False
                AddComboItem(Me.ComboBox1, ParaSet_9800N.Temperature_C, ParaSet_9800N.Temperature_TW, ParaSet_9800N.Temperature_E)
                ' If the kept index does not exist in the new list, selection falls back to the
                ' first item. Setting SelectedIndex can also raise ComboBox1_SelectedIndexChanged,
                ' which updates Button1.
                If index >= ComboBox1.Items.Count Then
                    ComboBox1.SelectedIndex = 0
                Else
                    ComboBox1.SelectedIndex = index
                End If
                '刷新范围、单位、最大、最小等定义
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
                Me.Panel0.Enabled = True
                AddComboItem(Me.ComboBox1, ParaSet_9800N.Temperature_C, ParaSet_9800N.Temperature_TW, ParaSet_9800N.Temperature_E)

                If index >= ComboBox1.Items.Count Then
                    ComboBox1.SelectedIndex = 0
                Else
                    ComboBox1.SelectedIndex = index
                End If

                '刷新范围、单位、最大、最小等定义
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
                Me.Panel0.Enabled = True
                ' Type 2 switches ComboBox1 to the pressure curve list and the editors to kPa.
                AddComboItem(Me.ComboBox1, ParaSet_9800N.Pressure_C, ParaSet_9800N.Pressure_TW, ParaSet_9800N.Pressure_E)

                If index >= ComboBox1.Items.Count Then
                    ComboBox1.SelectedIndex = 0
                Else
                    ComboBox1.SelectedIndex = index
                End If

                '刷新范围、单位、最大、最小等定义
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
                Me.Panel0.Enabled = True
                ' Type 3 switches ComboBox1 to the level curve list and the editors to percent.
                AddComboItem(Me.ComboBox1, ParaSet_9800N.Level_C, ParaSet_9800N.Level_TW, ParaSet_9800N.Level_E)

                If index >= ComboBox1.Items.Count Then
                    ComboBox1.SelectedIndex = 0
                Else
                    ComboBox1.SelectedIndex = index
                End If

                '刷新范围、单位、最大、最小等定义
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
    ''' Enables Button1 only when a curve index above 0 is selected, and not above a limit that
    ''' depends on the sensor type. Here the type index is shifted by 1, not by 2 as in WriteValue
    ''' and Button1_Click. So type 1 allows 1 to 12, type 2 allows 1 to 14, and type 3 allows 1 to
    ''' 5. For type 0 or no selection, Button1 keeps its current state.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Const tempSen = 1

        Select Case ComboBox0.SelectedIndex - tempSen
            Case 0
                If (Me.ComboBox1.SelectedIndex = 0) Or (Me.ComboBox1.SelectedIndex > 12) Then          '电阻4(0-12)
                    Me.Button1.Enabled = False
                Else
                    Me.Button1.Enabled = True
                End If
            Case 1
                If (Me.ComboBox1.SelectedIndex = 0) Or (Me.ComboBox1.SelectedIndex > 14) Then          '电阻4(0-14)
                    Me.Button1.Enabled = False
                Else
                    Me.Button1.Enabled = True
                End If
            Case 2
                If (Me.ComboBox1.SelectedIndex = 0) Or (Me.ComboBox1.SelectedIndex > 5) Then
                    Me.Button1.Enabled = False
                Else
                    Me.Button1.Enabled = True
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Each alarm checkbox enables or disables the panel holding its setpoint and delay editors.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Me.Panel1.Enabled = Me.CheckBox1.Checked
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Me.Panel2.Enabled = Me.CheckBox2.Checked
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        Me.Panel3.Enabled = Me.CheckBox3.Checked
    End Sub

    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        Me.Panel4.Enabled = Me.CheckBox4.Checked
    End Sub

    ''' <summary>
    ''' Fills the shared CurveDefine object and then opens Frm_Expcurve modally to edit the curve.
    ''' Curve_Pro_BaseX and Curve_Pro_BaseY name entries 155 and 163, the same X and Y blocks that
    ''' WriteValue fills.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        CurveDefine.Curve_Caption = Me.GroupBox1.Text
        CurveDefine.Curve_Index = Me.ComboBox1.SelectedIndex
        CurveDefine.Curve_Name = Me.ComboBox1.Text
        CurveDefine.Curve_Pro = True
        CurveDefine.Curve_Pro_BaseX = 155
        CurveDefine.Curve_Pro_BaseY = 163

        ' The type mapping matches WriteValue: sensor type 2 gives _Curve_Type.油压, type 3 gives
        ' _Curve_Type.液位, and everything else gives _Curve_Type.温度.
        Select Case ComboBox0.SelectedIndex - 2
            Case 0
                CurveDefine.Curve_Type = _Curve_Type.油压
                ' Curve indices 1, 2 and 3 mark the curve as user-defined and choose the
                ' resistance, 4-20mA or 0-5V definition name. Any other index sets Curve_User to
                ' False and keeps the resistance name.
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
            Case 1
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


        ' ShowDialog blocks until the editor closes. Afterwards ComboBox1 takes whatever
        ' Curve_Index then holds, which raises its change handler if the value differs.
        Dim frmChild As New Frm_Expcurve
        frmChild.ShowDialog()
        Me.ComboBox1.SelectedIndex = CurveDefine.Curve_Index
        ' A form shown with ShowDialog is not disposed when it closes, so Dispose is called here
        ' to release it.
        frmChild.Close()
        frmChild.Dispose()

    End Sub
End Class
