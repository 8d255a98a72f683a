' Edits one programmable sensor channel, chosen by Define.FlexSensor, on either of two expansion
' modules. It copies a 43-word block of the shared Define.IndataConfig array, plus a name string
' in Define.Config_string, into combo boxes, check boxes and sliders, and later copies them back.
' On load, InitForm fills the language-specific lists, flagcombobox1 is raised, and ReadValue
' pulls in the stored values. WriteValue pushes them back when the form closes or when
' EnabledChanged fires with Define.ReadWriteFlag cleared; with the flag set, EnabledChanged
' re-reads instead. Each slider is mirrored by a NumericUpDown, and its readout is formatted as
' °C/°F, kPa/psi/bar or % according to the type in ComboBox1.
Imports NorleNix.Common
Imports NorleNix

''' <summary>
''' The sensor being edited is not held by the form; every read and write is keyed on
''' Define.FlexSensor at the moment of the call, so it must not change between ReadValue and the
''' matching WriteValue.
''' </summary>
Public Class Frm_EXPSensor

    ''' <summary>
    ''' While False, ComboBox1_SelectedIndexChanged returns at once. InitForm clears it and Load
    ''' sets it True just before ReadValue, so stored type changes rebuild the dependent lists from
    ''' then on.
    ''' </summary>
    Private flagcombobox1 As Boolean

    ''' <summary>
    ''' One handler serves both directions: Define.ReadWriteFlag set means refresh the controls from
    ''' Define, cleared means save the controls into Define.
    ''' </summary>
    Private Sub Frm_Sensor1_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Define.ReadWriteFlag Then
            ReadValue()
            ' Repeated here because ReadValue raises ComboBox2's change event only when the index
            ' actually changes; an unchanged index would leave Button1 in its old state.
            If ComboBox2.SelectedIndex = 0 Then
                Button1.Enabled = False
            Else
                Button1.Enabled = True
            End If
            ' ReadValue sets the placeholder itself only when it reaches its end, so this also
            ' covers its error return. The grey colour is what marks the text as the placeholder
            ' to the user.
            If Len(Trim(TextBox1.Text)) = 0 Then
                TextBox1.Text = Common.Info(ParaSet.info_Text.输入传感器名称)
                TextBox1.ForeColor = Color.FromArgb(124, 124, 124)
            End If
        Else
            ' Saving here keeps Define current whenever the form is disabled with the flag
            ' cleared, without a separate save button.
            WriteValue()
        End If
    End Sub

    Private Sub Frm_Sensor1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Closing always saves, so edits made on this form persist without any explicit confirm
        ' step.
        WriteValue()
    End Sub

    Private Sub Frm_Sensor1_FormLoad(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The group caption is copied from the main form's label each time the form loads.
        GroupBox1.Text = My.Forms.FrmMain.Label1.Text
        ' Order matters: lists first, then raise the flag, then load values. Otherwise the stored
        ' type would land before its dependent lists exist, or would not rebuild them.
        InitForm()
        flagcombobox1 = True
        ReadValue()
        ' Same reason as in EnabledChanged: ComboBox2's handler may not have fired during
        ' ReadValue.
        If ComboBox2.SelectedIndex = 0 Then
            Button1.Enabled = False
        Else
            Button1.Enabled = True
        End If
        ' ReadValue's slider assignments only refresh a readout when the value changes, and
        ' ComboBox1's handler only runs when the type changes, so this block covers the case where
        ' neither fired. Indices 0 and 1 both use the temperature format, 2 pressure and 3
        ' percentage; any other index leaves the labels untouched.
        Select Case ComboBox1.SelectedIndex
            Case 0, 1
                ' Fahrenheit is 32 + C × 1.8 rounded to whole degrees by "###". For example, 37
                ' gives 98.6, shown as "37°C(99°F)", and 100 gives "100°C(212°F)".
                Label21.Text = CStr(TrackBar7.Value) & "°C(" & Format(32 + TrackBar7.Value * 1.8, "###") & "°F)"
                Label33.Text = CStr(TrackBar16.Value) & "°C(" & Format(32 + TrackBar16.Value * 1.8, "###") & "°F)"
                Label4.Text = CStr(TrackBar15.Value) & "°C(" & Format(32 + TrackBar15.Value * 1.8, "###") & "°F)"
                Label12.Text = CStr(TrackBar5.Value) & "°C(" & Format(32 + TrackBar5.Value * 1.8, "###") & "°F)"
                Label7.Text = CStr(TrackBar3.Value) & "°C(" & Format(32 + TrackBar3.Value * 1.8, "###") & "°F)"
                Label5.Text = CStr(TrackBar2.Value) & "°C(" & Format(32 + TrackBar2.Value * 1.8, "###") & "°F)"
                ' The range captions are fixed text; they do not follow the sliders' actual
                ' Minimum or Maximum.
                Label44.Text = "(0-1000)°C"
                Label46.Text = "(0-1000)°C"
                Label48.Text = "(0-1000)°C"
                Label39.Text = "(0-1000)°C"
                Label36.Text = "(0-1000)°C"
                Label38.Text = "(0-1000)°C"
                ' Unit captions beside each input change with the sensor type, so every type
                ' branch must set all six.
                Label19.Text = "°C"
                Label25.Text = "°C"
                Label27.Text = "°C"
                Label28.Text = "°C"
                Label30.Text = "°C"
                Label31.Text = "°C"
            Case 2
                ' psi is kPa × 0.145 and bar is kPa / 100, both to two decimals. For example, 200
                ' gives "200kPa(29.00psi,2.00bar)".
                Label21.Text = CStr(TrackBar7.Value) & "kPa(" & Format(TrackBar7.Value * 0.145, "0.00") & "psi," & Format(TrackBar7.Value / 100, "0.00") & "bar)"
                Label33.Text = CStr(TrackBar16.Value) & "kPa(" & Format(TrackBar16.Value * 0.145, "0.00") & "psi," & Format(TrackBar16.Value / 100, "0.00") & "bar)"
                Label4.Text = CStr(TrackBar15.Value) & "kPa(" & Format(TrackBar15.Value * 0.145, "0.00") & "psi," & Format(TrackBar15.Value / 100, "0.00") & "bar)"
                Label12.Text = CStr(TrackBar5.Value) & "kPa(" & Format(TrackBar5.Value * 0.145, "0.00") & "psi," & Format(TrackBar5.Value / 100, "0.00") & "bar)"
                Label7.Text = CStr(TrackBar3.Value) & "kPa(" & Format(TrackBar3.Value * 0.145, "0.00") & "psi," & Format(TrackBar3.Value / 100, "0.00") & "bar)"
                Label5.Text = CStr(TrackBar2.Value) & "kPa(" & Format(TrackBar2.Value * 0.145, "0.00") & "psi," & Format(TrackBar2.Value / 100, "0.00") & "bar)"
                Label44.Text = "(0-1000)kPa"
                Label46.Text = "(0-1000)kPa"
                Label48.Text = "(0-1000)kPa"
                Label39.Text = "(0-1000)kPa"
                Label36.Text = "(0-1000)kPa"
                Label38.Text = "(0-1000)kPa"
                Label19.Text = "kPa"
                Label25.Text = "kPa"
                Label27.Text = "kPa"
                Label28.Text = "kPa"
                Label30.Text = "kPa"
                Label31.Text = "kPa"
            Case 3
                ' Percentage readouts show the raw slider value with no conversion.
                Label21.Text = CStr(TrackBar7.Value) & "%"
                Label33.Text = CStr(TrackBar16.Value) & "%"
                Label4.Text = CStr(TrackBar15.Value) & "%"
                Label12.Text = CStr(TrackBar5.Value) & "%"
                Label7.Text = CStr(TrackBar3.Value) & "%"
                Label5.Text = CStr(TrackBar2.Value) & "%"
                Label44.Text = "(0-1000)%"
                Label46.Text = "(0-1000)%"
                Label48.Text = "(0-1000)%"
                Label39.Text = "(0-1000)%"
                Label36.Text = "(0-1000)%"
                Label38.Text = "(0-1000)%"
                Label19.Text = "%"
                Label25.Text = "%"
                Label27.Text = "%"
                Label28.Text = "%"
                Label30.Text = "%"
                Label31.Text = "%"
        End Select
        ' Type index 0 disables these two panels. Other types leave them as InitForm or the
        ' ComboBox1 handler last set them, which is enabled.
        If ComboBox1.SelectedIndex = 0 Then
            Panel6.Enabled = False
            Panel9.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Each alarm check box gates its panel. CheckBox4 maps to block offset 3, CheckBox2 to 6,
    ''' CheckBox3 to 9 and CheckBox1 to 13.
    ''' </summary>
    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        Panel5.Enabled = CheckBox4.Checked
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Panel2.Enabled = CheckBox2.Checked
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        Panel3.Enabled = CheckBox3.Checked
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Panel4.Enabled = CheckBox1.Checked
    End Sub

    ''' <summary>
    ''' Button1 is enabled only while ComboBox2's index is not 0, so the curve editor is reached
    ''' only for a non-default curve choice.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Matches the visible type label in all three languages (Simplified, Traditional and
        ' English) and maps it to 0, 1 or 2. A label that matches none of them leaves
        ' Define.Curve_Type at whatever it held before.
        Select Case ComboBox1.Text
            Case "温度传感器", "溫度傳感器", "Temperature Sensor"
                Define.Curve_Type = 0
            Case "压力传感器", "壓力傳感器", "Pressure Sensor"
                Define.Curve_Type = 1
            Case "液位传感器", "液位傳感器", "Fuel Level Sensor"
                Define.Curve_Type = 2
        End Select
        ' The editor's caption is built from this form's own Text, "--" and the type label.
        Define.Curve_Caption = Text & "--" & ComboBox1.Text
        ' The ComboBox2 control itself is handed over through Define, not just its index.
        Define.Curve_CommBox = ComboBox2
        ' Modal, so execution resumes here only after the curve editor is dismissed.
        Frm_EXPcurve.ShowDialog()
        Frm_EXPcurve.Close()

    End Sub

    ''' <summary>
    ''' Rebuilds all three lists for the language in Define.InitValue(1). Following the code's own
    ''' comments, 0 is Chinese and 1 is English, while 2 uses the _TW tables. Before any type is
    ''' chosen, ComboBox2 always starts with the temperature list.
    ''' </summary>
    Private Sub InitForm()
        ComboBox1.Items.Clear()
        ComboBox2.Items.Clear()
        ComboBox3.Items.Clear()
        ' The Chinese and _TW branches limit the name to 10 characters and English to 20. Each
        ' branch adds two actions from its table plus a literal third "no action" entry, so
        ' ComboBox3 indices 0, 1 and 2 mean the same thing in every language.
        If Define.InitValue(1) = 0 Then  '语言设置中文
            TextBox1.MaxLength = 10
            flagcombobox1 = False
            ComboBox1.Items.AddRange(ParaSet.SensorType_C)
            Panel6.Enabled = True
            Panel9.Enabled = True
            ComboBox2.Items.AddRange(Define.ConfigControl.Temperature_C)
            ComboBox2.SelectedIndex = 0
            ComboBox3.Items.Add(ParaSet.Action_C(0))
            ComboBox3.Items.Add(ParaSet.Action_C(1))
            ComboBox3.Items.Add("无动作")
        ElseIf Define.InitValue(1) = 2 Then
            TextBox1.MaxLength = 10
            flagcombobox1 = False
            ComboBox1.Items.AddRange(ParaSet.SensorType_TW)
            Panel6.Enabled = True
            Panel9.Enabled = True
            ComboBox2.Items.AddRange(Define.ConfigControl.Temperature_TW)
            ComboBox2.SelectedIndex = 0
            ComboBox3.Items.Add(ParaSet.Action_TW(0))
            ComboBox3.Items.Add(ParaSet.Action_TW(1))
            ComboBox3.Items.Add("無動作")
        ElseIf Define.InitValue(1) = 1 Then '语言设置英文   
            TextBox1.MaxLength = 20
            flagcombobox1 = False
            ComboBox1.Items.AddRange(ParaSet.SensorType_E)
            Panel6.Enabled = True
            Panel9.Enabled = True
            ComboBox2.Items.AddRange(Define.ConfigControl.Temperature_E)
            ComboBox2.SelectedIndex = 0
            ComboBox3.Items.Add(ParaSet.Action_E(0))
            ComboBox3.Items.Add(ParaSet.Action_E(1))
            ComboBox3.Items.Add("None")
        End If
        ' Leaves a default action selected so that WriteValue has a valid index even before
        ' ReadValue runs.
        ComboBox3.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Loads the controls from Define for the current FlexSensor. Any exception (an out-of-range
    ''' stored index or slider value) is reported and ends the method early, so everything after the
    ''' failing line, including the name and the panel sync, is skipped.
    ''' </summary>
    Private Sub ReadValue()
        Dim i As Byte
        Dim j As UShort
        Dim m As UShort
        Dim str As String
        Dim k As UShort

        str = ""
        k = 0
        Try
            ' Two groups of ten sensor IDs are handled, one per expansion module, each with its
            ' own base address. A FlexSensor outside both groups leaves the controls as they are.
            Select Case Define.FlexSensor
                Case Define.FlexibleSensor_Num.扩展AIN24模块1可编程传感器15, _
                Define.FlexibleSensor_Num.扩展AIN24模块1可编程传感器16, _
                Define.FlexibleSensor_Num.扩展AIN24模块1可编程传感器17, _
                Define.FlexibleSensor_Num.扩展AIN24模块1可编程传感器18, _
                Define.FlexibleSensor_Num.扩展AIN24模块1可编程传感器19, _
                Define.FlexibleSensor_Num.扩展AIN24模块1可编程传感器20, _
                Define.FlexibleSensor_Num.扩展AIN24模块1可编程传感器21, _
                Define.FlexibleSensor_Num.扩展AIN24模块1可编程传感器22, _
                Define.FlexibleSensor_Num.扩展AIN24模块1可编程传感器23, _
                Define.FlexibleSensor_Num.扩展AIN24模块1可编程传感器24
                    ' ComboBox1 must be set before ComboBox2 and ComboBox3. flagcombobox1 is True
                    ' by now, so its change handler rebuilds both lists and resets them to index
                    ' 0, which would wipe any value set before it. Each sensor's data starts at
                    ' 1591 + FlexSensor * 43. For example, a FlexSensor of 5 puts the type word at
                    ' 1591 + 215 = 1806. A stored type the list lacks leaves no selection, so the
                    ' other fields still load and WriteValue keeps the stored type.
                    If Define.IndataConfig(1591 + Define.FlexSensor * 43) < ComboBox1.Items.Count Then ComboBox1.SelectedIndex = CInt(Define.IndataConfig(1591 + Define.FlexSensor * 43))
                    ComboBox2.SelectedIndex = CInt(Define.IndataConfig(1592 + Define.FlexSensor * 43))
                    ComboBox3.SelectedIndex = CInt(Define.IndataConfig(1593 + Define.FlexSensor * 43))
                    ' Any nonzero flag word counts as checked; WriteValue stores it back as
                    ' exactly 1 or 0.
                    CheckBox4.Checked = (Define.IndataConfig(1594 + Define.FlexSensor * 43) <> 0)
                    ' Setting a slider raises its ValueChanged, which also refreshes its readout
                    ' label and its NumericUpDown. A stored value outside the slider's
                    ' Minimum..Maximum throws ArgumentOutOfRangeException and lands in the Catch
                    ' below.
                    TrackBar7.Value = CInt(Define.IndataConfig(1595 + Define.FlexSensor * 43))
                    TrackBar6.Value = CInt(Define.IndataConfig(1596 + Define.FlexSensor * 43))
                    CheckBox3.Checked = (Define.IndataConfig(1600 + Define.FlexSensor * 43) <> 0)
                    TrackBar16.Value = CInt(Define.IndataConfig(1601 + Define.FlexSensor * 43))
                    TrackBar15.Value = CInt(Define.IndataConfig(1602 + Define.FlexSensor * 43))
                    TrackBar14.Value = CInt(Define.IndataConfig(1603 + Define.FlexSensor * 43))
                    CheckBox2.Checked = (Define.IndataConfig(1597 + Define.FlexSensor * 43) <> 0)
                    TrackBar5.Value = CInt(Define.IndataConfig(1598 + Define.FlexSensor * 43))
                    TrackBar4.Value = CInt(Define.IndataConfig(1599 + Define.FlexSensor * 43))
                    CheckBox1.Checked = (Define.IndataConfig(1604 + Define.FlexSensor * 43) <> 0)
                    TrackBar3.Value = CInt(Define.IndataConfig(1605 + Define.FlexSensor * 43))
                    TrackBar2.Value = CInt(Define.IndataConfig(1606 + Define.FlexSensor * 43))
                    TrackBar1.Value = CInt(Define.IndataConfig(1607 + Define.FlexSensor * 43))
                ' Module 2 uses the same 43-word layout as module 1, but counts from base 2029
                ' with the sensor index taken as FlexSensor − 10.
                Case Define.FlexibleSensor_Num.扩展AIN24模块2可编程传感器15, _
                Define.FlexibleSensor_Num.扩展AIN24模块2可编程传感器16, _
                Define.FlexibleSensor_Num.扩展AIN24模块2可编程传感器17, _
                Define.FlexibleSensor_Num.扩展AIN24模块2可编程传感器18, _
                Define.FlexibleSensor_Num.扩展AIN24模块2可编程传感器19, _
                Define.FlexibleSensor_Num.扩展AIN24模块2可编程传感器20, _
                Define.FlexibleSensor_Num.扩展AIN24模块2可编程传感器21, _
                Define.FlexibleSensor_Num.扩展AIN24模块2可编程传感器22, _
                Define.FlexibleSensor_Num.扩展AIN24模块2可编程传感器23, _
                Define.FlexibleSensor_Num.扩展AIN24模块2可编程传感器24
                    ' For example, a FlexSensor of 12 would give (12 − 10) × 43 = 86, putting the
                    ' type word at 2115 and the first flag, at offset 3, at 2118.
                    If Define.IndataConfig(2029 + (Define.FlexSensor - 10) * 43) < ComboBox1.Items.Count Then ComboBox1.SelectedIndex = CInt(Define.IndataConfig(2029 + (Define.FlexSensor - 10) * 43))
                    ComboBox2.SelectedIndex = CInt(Define.IndataConfig(2030 + (Define.FlexSensor - 10) * 43))
                    ComboBox3.SelectedIndex = CInt(Define.IndataConfig(2031 + (Define.FlexSensor - 10) * 43))
                    CheckBox4.Checked = (Define.IndataConfig(2032 + (Define.FlexSensor - 10) * 43) <> 0)
                    TrackBar7.Value = CInt(Define.IndataConfig(2033 + (Define.FlexSensor - 10) * 43))
                    TrackBar6.Value = CInt(Define.IndataConfig(2034 + (Define.FlexSensor - 10) * 43))
                    CheckBox3.Checked = (Define.IndataConfig(2038 + (Define.FlexSensor - 10) * 43) <> 0)
                    TrackBar16.Value = CInt(Define.IndataConfig(2039 + (Define.FlexSensor - 10) * 43))
                    TrackBar15.Value = CInt(Define.IndataConfig(2040 + (Define.FlexSensor - 10) * 43))
                    TrackBar14.Value = CInt(Define.IndataConfig(2041 + (Define.FlexSensor - 10) * 43))
                    CheckBox2.Checked = (Define.IndataConfig(2035 + (Define.FlexSensor - 10) * 43) <> 0)
                    TrackBar5.Value = CInt(Define.IndataConfig(2036 + (Define.FlexSensor - 10) * 43))
                    TrackBar4.Value = CInt(Define.IndataConfig(2037 + (Define.FlexSensor - 10) * 43))
                    CheckBox1.Checked = (Define.IndataConfig(2042 + (Define.FlexSensor - 10) * 43) <> 0)
                    TrackBar3.Value = CInt(Define.IndataConfig(2043 + (Define.FlexSensor - 10) * 43))
                    TrackBar2.Value = CInt(Define.IndataConfig(2044 + (Define.FlexSensor - 10) * 43))
                    TrackBar1.Value = CInt(Define.IndataConfig(2045 + (Define.FlexSensor - 10) * 43))
            End Select

            ' Each sensor keeps its name in its own Config_string field. A FlexSensor outside the
            ' twenty cases leaves str empty, so the placeholder is shown.
            Select Case Define.FlexSensor
                Case Define.FlexibleSensor_Num.扩展AIN24模块1可编程传感器15
                    str = Define.Config_string.扩展AIN24模块1可编程传感器15显示字符串
                Case Define.FlexibleSensor_Num.扩展AIN24模块1可编程传感器16
                    str = Define.Config_string.扩展AIN24模块1可编程传感器16显示字符串
                Case Define.FlexibleSensor_Num.扩展AIN24模块1可编程传感器17
                    str = Define.Config_string.扩展AIN24模块1可编程传感器17显示字符串
                Case Define.FlexibleSensor_Num.扩展AIN24模块1可编程传感器18
                    str = Define.Config_string.扩展AIN24模块1可编程传感器18显示字符串
                Case Define.FlexibleSensor_Num.扩展AIN24模块1可编程传感器19
                    str = Define.Config_string.扩展AIN24模块1可编程传感器19显示字符串
                Case Define.FlexibleSensor_Num.扩展AIN24模块1可编程传感器20
                    str = Define.Config_string.扩展AIN24模块1可编程传感器20显示字符串
                Case Define.FlexibleSensor_Num.扩展AIN24模块1可编程传感器21
                    str = Define.Config_string.扩展AIN24模块1可编程传感器21显示字符串
                Case Define.FlexibleSensor_Num.扩展AIN24模块1可编程传感器22
                    str = Define.Config_string.扩展AIN24模块1可编程传感器22显示字符串
                Case Define.FlexibleSensor_Num.扩展AIN24模块1可编程传感器23
                    str = Define.Config_string.扩展AIN24模块1可编程传感器23显示字符串
                Case Define.FlexibleSensor_Num.扩展AIN24模块1可编程传感器24
                    str = Define.Config_string.扩展AIN24模块1可编程传感器24显示字符串
                Case Define.FlexibleSensor_Num.扩展AIN24模块2可编程传感器15
                    str = Define.Config_string.扩展AIN24模块2可编程传感器15显示字符串
                Case Define.FlexibleSensor_Num.扩展AIN24模块2可编程传感器16
                    str = Define.Config_string.扩展AIN24模块2可编程传感器16显示字符串
                Case Define.FlexibleSensor_Num.扩展AIN24模块2可编程传感器17
                    str = Define.Config_string.扩展AIN24模块2可编程传感器17显示字符串
                Case Define.FlexibleSensor_Num.扩展AIN24模块2可编程传感器18
                    str = Define.Config_string.扩展AIN24模块2可编程传感器18显示字符串
                Case Define.FlexibleSensor_Num.扩展AIN24模块2可编程传感器19
                    str = Define.Config_string.扩展AIN24模块2可编程传感器19显示字符串
                Case Define.FlexibleSensor_Num.扩展AIN24模块2可编程传感器20
                    str = Define.Config_string.扩展AIN24模块2可编程传感器20显示字符串
                Case Define.FlexibleSensor_Num.扩展AIN24模块2可编程传感器21
                    str = Define.Config_string.扩展AIN24模块2可编程传感器21显示字符串
                Case Define.FlexibleSensor_Num.扩展AIN24模块2可编程传感器22
                    str = Define.Config_string.扩展AIN24模块2可编程传感器22显示字符串
                Case Define.FlexibleSensor_Num.扩展AIN24模块2可编程传感器23
                    str = Define.Config_string.扩展AIN24模块2可编程传感器23显示字符串
                Case Define.FlexibleSensor_Num.扩展AIN24模块2可编程传感器24
                    str = Define.Config_string.扩展AIN24模块2可编程传感器24显示字符串
            End Select

            ' Trims both ends on read, whereas WriteValue trims only the left, so trailing spaces
            ' in a saved name disappear the next time it is loaded.
            TextBox1.Text = Trim(str)
            If Len(Trim(TextBox1.Text)) = 0 Then
                TextBox1.Text = Common.Info(ParaSet.info_Text.输入传感器名称)
                TextBox1.ForeColor = Color.FromArgb(124, 124, 124)
            End If
        Catch ex As System.Exception
            MsgBox(Me.Text & "   " & Common.Info(ParaSet.info_Text.读取配置数据错误))
            Return
        End Try
      
        ' Needed because CheckedChanged fires only on a real change. A stored flag that equals the
        ' check box's current state would otherwise leave its panel out of sync.
        Panel5.Enabled = CheckBox4.Checked
        Panel2.Enabled = CheckBox2.Checked
        Panel3.Enabled = CheckBox3.Checked
        Panel4.Enabled = CheckBox1.Checked
    End Sub

    ' 关闭窗体或其他窗体时写数值
    Public Sub WriteValue()
        Dim i As UShort
        Dim str1 As String = ""
        Dim str2 As String = ""
        Dim str As String
        Dim k As UShort
        Dim j1 As UShort = &H1FF
        Dim j2 As UShort = &H1FF
        Dim t1 As UShort = &H1FF


        k = 0
        i = 0
        str = ""


        ' Mirror of ReadValue: same sensor groups, same base addresses and same offsets. Within
        ' each block this form touches words 0 to 16 here and words 17 to 32 in Button2_Click.
        Select Case Define.FlexSensor
            Case Define.FlexibleSensor_Num.扩展AIN24模块1可编程传感器15, _
             Define.FlexibleSensor_Num.扩展AIN24模块1可编程传感器16, _
             Define.FlexibleSensor_Num.扩展AIN24模块1可编程传感器17, _
             Define.FlexibleSensor_Num.扩展AIN24模块1可编程传感器18, _
             Define.FlexibleSensor_Num.扩展AIN24模块1可编程传感器19, _
             Define.FlexibleSensor_Num.扩展AIN24模块1可编程传感器20, _
             Define.FlexibleSensor_Num.扩展AIN24模块1可编程传感器21, _
             Define.FlexibleSensor_Num.扩展AIN24模块1可编程传感器22, _
             Define.FlexibleSensor_Num.扩展AIN24模块1可编程传感器23, _
             Define.FlexibleSensor_Num.扩展AIN24模块1可编程传感器24
                ' A type list left without a selection by an out-of-range stored index keeps that
                ' index.
                If ComboBox1.SelectedIndex >= 0 Then Define.IndataConfig(1591 + Define.FlexSensor * 43) = CUShort(ComboBox1.SelectedIndex)
                ' Unlike the type, the curve and action indices are written without a check.
                Define.IndataConfig(1592 + Define.FlexSensor * 43) = CUShort(ComboBox2.SelectedIndex)
                Define.IndataConfig(1593 + Define.FlexSensor * 43) = CUShort(ComboBox3.SelectedIndex)
                ' IIf returns an Object of 1 or 0, which is converted to UShort on assignment.
                Define.IndataConfig(1594 + Define.FlexSensor * 43) = IIf(CheckBox4.Checked, 1, 0)
                Define.IndataConfig(1595 + Define.FlexSensor * 43) = CUShort(TrackBar7.Value)
                Define.IndataConfig(1596 + Define.FlexSensor * 43) = CUShort(TrackBar6.Value)
                Define.IndataConfig(1600 + Define.FlexSensor * 43) = IIf(CheckBox3.Checked, 1, 0)
                Define.IndataConfig(1601 + Define.FlexSensor * 43) = CUShort(TrackBar16.Value)
                Define.IndataConfig(1602 + Define.FlexSensor * 43) = CUShort(TrackBar15.Value)
                Define.IndataConfig(1603 + Define.FlexSensor * 43) = CUShort(TrackBar14.Value)
                Define.IndataConfig(1597 + Define.FlexSensor * 43) = IIf(CheckBox2.Checked, 1, 0)
                Define.IndataConfig(1598 + Define.FlexSensor * 43) = CUShort(TrackBar5.Value)
                Define.IndataConfig(1599 + Define.FlexSensor * 43) = CUShort(TrackBar4.Value)
                Define.IndataConfig(1604 + Define.FlexSensor * 43) = IIf(CheckBox1.Checked, 1, 0)
                Define.IndataConfig(1605 + Define.FlexSensor * 43) = CUShort(TrackBar3.Value)
                Define.IndataConfig(1606 + Define.FlexSensor * 43) = CUShort(TrackBar2.Value)
                Define.IndataConfig(1607 + Define.FlexSensor * 43) = CUShort(TrackBar1.Value)
            Case Define.FlexibleSensor_Num.扩展AIN24模块2可编程传感器15, _
             Define.FlexibleSensor_Num.扩展AIN24模块2可编程传感器16, _
             Define.FlexibleSensor_Num.扩展AIN24模块2可编程传感器17, _
             Define.FlexibleSensor_Num.扩展AIN24模块2可编程传感器18, _
             Define.FlexibleSensor_Num.扩展AIN24模块2可编程传感器19, _
             Define.FlexibleSensor_Num.扩展AIN24模块2可编程传感器20, _
             Define.FlexibleSensor_Num.扩展AIN24模块2可编程传感器21, _
             Define.FlexibleSensor_Num.扩展AIN24模块2可编程传感器22, _
             Define.FlexibleSensor_Num.扩展AIN24模块2可编程传感器23, _
             Define.FlexibleSensor_Num.扩展AIN24模块2可编程传感器24
                ' Module 2 counterpart of the writes above, at base 2029 and index FlexSensor −
                ' 10; keep both lists in step when adding fields.
                If ComboBox1.SelectedIndex >= 0 Then Define.IndataConfig(2029 + (Define.FlexSensor - 10) * 43) = CUShort(ComboBox1.SelectedIndex)
                Define.IndataConfig(2030 + (Define.FlexSensor - 10) * 43) = CUShort(ComboBox2.SelectedIndex)
                Define.IndataConfig(2031 + (Define.FlexSensor - 10) * 43) = CUShort(ComboBox3.SelectedIndex)
                Define.IndataConfig(2032 + (Define.FlexSensor - 10) * 43) = IIf(CheckBox4.Checked, 1, 0)
                Define.IndataConfig(2033 + (Define.FlexSensor - 10) * 43) = CUShort(TrackBar7.Value)
                Define.IndataConfig(2034 + (Define.FlexSensor - 10) * 43) = CUShort(TrackBar6.Value)
                Define.IndataConfig(2038 + (Define.FlexSensor - 10) * 43) = IIf(CheckBox3.Checked, 1, 0)
                Define.IndataConfig(2039 + (Define.FlexSensor - 10) * 43) = CUShort(TrackBar16.Value)
                Define.IndataConfig(2040 + (Define.FlexSensor - 10) * 43) = CUShort(TrackBar15.Value)
                Define.IndataConfig(2041 + (Define.FlexSensor - 10) * 43) = CUShort(TrackBar14.Value)
                Define.IndataConfig(2035 + (Define.FlexSensor - 10) * 43) = IIf(CheckBox2.Checked, 1, 0)
                Define.IndataConfig(2036 + (Define.FlexSensor - 10) * 43) = CUShort(TrackBar5.Value)
                Define.IndataConfig(2037 + (Define.FlexSensor - 10) * 43) = CUShort(TrackBar4.Value)
                Define.IndataConfig(2042 + (Define.FlexSensor - 10) * 43) = IIf(CheckBox1.Checked, 1, 0)
                Define.IndataConfig(2043 + (Define.FlexSensor - 10) * 43) = CUShort(TrackBar3.Value)
                Define.IndataConfig(2044 + (Define.FlexSensor - 10) * 43) = CUShort(TrackBar2.Value)
                Define.IndataConfig(2045 + (Define.FlexSensor - 10) * 43) = CUShort(TrackBar1.Value)
        End Select
        ' Text equal to entry 50 of any of the three language tables counts as the placeholder and
        ' is saved as an empty name, so switching language does not store a stale prompt. A real
        ' name is left-trimmed, and the trimmed text is shown back in the box.
        If TextBox1.Text <> ParaSet.info_Text_C(50) And TextBox1.Text <> ParaSet.info_Text_TW(50) And TextBox1.Text <> ParaSet.info_Text_E(50) Then
            str1 = LTrim(TextBox1.Text)
            TextBox1.Text = str1
        Else
            str1 = ""
        End If

        ' Writes the name only to the Config_string field of the current sensor; a FlexSensor
        ' outside these cases saves no name.
        Select Case Define.FlexSensor
            Case Define.FlexibleSensor_Num.扩展AIN24模块1可编程传感器15
                Define.Config_string.扩展AIN24模块1可编程传感器15显示字符串 = str1
            Case Define.FlexibleSensor_Num.扩展AIN24模块1可编程传感器16
                Define.Config_string.扩展AIN24模块1可编程传感器16显示字符串 = str1
            Case Define.FlexibleSensor_Num.扩展AIN24模块1可编程传感器17
                Define.Config_string.扩展AIN24模块1可编程传感器17显示字符串 = str1
            Case Define.FlexibleSensor_Num.扩展AIN24模块1可编程传感器18
                Define.Config_string.扩展AIN24模块1可编程传感器18显示字符串 = str1
            Case Define.FlexibleSensor_Num.扩展AIN24模块1可编程传感器19
                Define.Config_string.扩展AIN24模块1可编程传感器19显示字符串 = str1
            Case Define.FlexibleSensor_Num.扩展AIN24模块1可编程传感器20
                Define.Config_string.扩展AIN24模块1可编程传感器20显示字符串 = str1
            Case Define.FlexibleSensor_Num.扩展AIN24模块1可编程传感器21
                Define.Config_string.扩展AIN24模块1可编程传感器21显示字符串 = str1
            Case Define.FlexibleSensor_Num.扩展AIN24模块1可编程传感器22
                Define.Config_string.扩展AIN24模块1可编程传感器22显示字符串 = str1
            Case Define.FlexibleSensor_Num.扩展AIN24模块1可编程传感器23
                Define.Config_string.扩展AIN24模块1可编程传感器23显示字符串 = str1
            Case Define.FlexibleSensor_Num.扩展AIN24模块1可编程传感器24
                Define.Config_string.扩展AIN24模块1可编程传感器24显示字符串 = str1
            Case Define.FlexibleSensor_Num.扩展AIN24模块2可编程传感器15
                Define.Config_string.扩展AIN24模块2可编程传感器15显示字符串 = str1
            Case Define.FlexibleSensor_Num.扩展AIN24模块2可编程传感器16
                Define.Config_string.扩展AIN24模块2可编程传感器16显示字符串 = str1
            Case Define.FlexibleSensor_Num.扩展AIN24模块2可编程传感器17
                Define.Config_string.扩展AIN24模块2可编程传感器17显示字符串 = str1
            Case Define.FlexibleSensor_Num.扩展AIN24模块2可编程传感器18
                Define.Config_string.扩展AIN24模块2可编程传感器18显示字符串 = str1
            Case Define.FlexibleSensor_Num.扩展AIN24模块2可编程传感器19
                Define.Config_string.扩展AIN24模块2可编程传感器19显示字符串 = str1
            Case Define.FlexibleSensor_Num.扩展AIN24模块2可编程传感器20
                Define.Config_string.扩展AIN24模块2可编程传感器20显示字符串 = str1
            Case Define.FlexibleSensor_Num.扩展AIN24模块2可编程传感器21
                Define.Config_string.扩展AIN24模块2可编程传感器21显示字符串 = str1
            Case Define.FlexibleSensor_Num.扩展AIN24模块2可编程传感器22
                Define.Config_string.扩展AIN24模块2可编程传感器22显示字符串 = str1
            Case Define.FlexibleSensor_Num.扩展AIN24模块2可编程传感器23
                Define.Config_string.扩展AIN24模块2可编程传感器23显示字符串 = str1
            Case Define.FlexibleSensor_Num.扩展AIN24模块2可编程传感器24
                Define.Config_string.扩展AIN24模块2可编程传感器24显示字符串 = str1
        End Select
    End Sub

    ''' <summary>
    ''' Runs when the user or ReadValue changes the sensor type. It rebuilds the curve list for that
    ''' type and resets both ComboBox2 and ComboBox3 to index 0, then refreshes the panels and every
    ''' readout and unit caption.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        If flagcombobox1 = False Then Return
        ' Re-enables the whole group whenever a type is picked.
        GroupBox1.Enabled = True
        ComboBox2.Items.Clear()
        ComboBox3.Items.Clear()
        If Define.InitValue(1) = 0 Then '语言设置中文
            ' Types 0 and 1 share the temperature curve list, 2 uses pressure and 3 uses
            ' percentage. Only indices 0 to 3 add any items.
            Select Case ComboBox1.SelectedIndex
                Case 0
                    ComboBox2.Items.AddRange(Define.ConfigControl.Temperature_C)
                Case 1
                    ComboBox2.Items.AddRange(Define.ConfigControl.Temperature_C)

                Case 2
                    ComboBox2.Items.AddRange(Define.ConfigControl.Pressure_C)
                Case 3
                    ComboBox2.Items.AddRange(ParaSet.Percentage_C)
            End Select
            ' The type change always discards the previous curve choice. This index change raises
            ' ComboBox2's handler, which turns Button1 and Button2 off for index 0.
            ComboBox2.SelectedIndex = 0
            ComboBox3.Items.Add(ParaSet.Action_C(0))
            ComboBox3.Items.Add(ParaSet.Action_C(1))
            ComboBox3.Items.Add("无动作")
        ElseIf Define.InitValue(1) = 2 Then
            Select Case ComboBox1.SelectedIndex
                Case 0
                    ComboBox2.Items.AddRange(Define.ConfigControl.Temperature_TW)
                Case 1
                    ComboBox2.Items.AddRange(Define.ConfigControl.Temperature_TW)

                Case 2
                    ComboBox2.Items.AddRange(Define.ConfigControl.Pressure_TW)
                Case 3
                    ComboBox2.Items.AddRange(ParaSet.Percentage_TW)
            End Select
            ComboBox2.SelectedIndex = 0
            ComboBox3.Items.Add(ParaSet.Action_TW(0))
            ComboBox3.Items.Add(ParaSet.Action_TW(1))
            ComboBox3.Items.Add("無動作")
        ElseIf Define.InitValue(1) = 1 Then '语言设置英文
            Select Case ComboBox1.SelectedIndex
                Case 0
                    ComboBox2.Items.AddRange(Define.ConfigControl.Temperature_E)
                Case 1
                    ComboBox2.Items.AddRange(Define.ConfigControl.Temperature_E)

                Case 2
                    ComboBox2.Items.AddRange(Define.ConfigControl.Pressure_E)
                Case 3
                    ComboBox2.Items.AddRange(ParaSet.Percentage_E)
            End Select
            ComboBox2.SelectedIndex = 0
            ComboBox3.Items.Add(ParaSet.Action_E(0))
            ComboBox3.Items.Add(ParaSet.Action_E(1))
            ComboBox3.Items.Add("None")
        End If
        ComboBox3.SelectedIndex = 0
        ' Same rule as at load: only type 0 disables Panel6 and Panel9, and every other type
        ' enables them.
        If ComboBox1.SelectedIndex = 0 Then
            Panel6.Enabled = False
            Panel9.Enabled = False
        ElseIf ComboBox1.SelectedIndex <> 0 Then
            Panel6.Enabled = True
            Panel9.Enabled = True
        End If
        ' The readouts are rebuilt here because the unit depends on the new type, while the slider
        ' values themselves are kept.
        Select Case ComboBox1.SelectedIndex
            Case 0, 1
                Label21.Text = CStr(TrackBar7.Value) & "°C(" & Format(32 + TrackBar7.Value * 1.8, "###") & "°F)"
                Label33.Text = CStr(TrackBar16.Value) & "°C(" & Format(32 + TrackBar16.Value * 1.8, "###") & "°F)"
                Label4.Text = CStr(TrackBar15.Value) & "°C(" & Format(32 + TrackBar15.Value * 1.8, "###") & "°F)"
                Label12.Text = CStr(TrackBar5.Value) & "°C(" & Format(32 + TrackBar5.Value * 1.8, "###") & "°F)"
                Label7.Text = CStr(TrackBar3.Value) & "°C(" & Format(32 + TrackBar3.Value * 1.8, "###") & "°F)"
                Label5.Text = CStr(TrackBar2.Value) & "°C(" & Format(32 + TrackBar2.Value * 1.8, "###") & "°F)"
                Label44.Text = "(0-1000)°C"
                Label46.Text = "(0-1000)°C"
                Label48.Text = "(0-1000)°C"
                Label39.Text = "(0-1000)°C"
                Label36.Text = "(0-1000)°C"
                Label38.Text = "(0-1000)°C"
                Label19.Text = "°C"
                Label25.Text = "°C"
                Label27.Text = "°C"
                Label28.Text = "°C"
                Label30.Text = "°C"
                Label31.Text = "°C"
            Case 2
                Label21.Text = CStr(TrackBar7.Value) & "kPa(" & Format(TrackBar7.Value * 0.145, "0.00") & "psi," & Format(TrackBar7.Value / 100, "0.00") & "bar)"
                Label33.Text = CStr(TrackBar16.Value) & "kPa(" & Format(TrackBar16.Value * 0.145, "0.00") & "psi," & Format(TrackBar16.Value / 100, "0.00") & "bar)"
                Label4.Text = CStr(TrackBar15.Value) & "kPa(" & Format(TrackBar15.Value * 0.145, "0.00") & "psi," & Format(TrackBar15.Value / 100, "0.00") & "bar)"
                Label12.Text = CStr(TrackBar5.Value) & "kPa(" & Format(TrackBar5.Value * 0.145, "0.00") & "psi," & Format(TrackBar5.Value / 100, "0.00") & "bar)"
                Label7.Text = CStr(TrackBar3.Value) & "kPa(" & Format(TrackBar3.Value * 0.145, "0.00") & "psi," & Format(TrackBar3.Value / 100, "0.00") & "bar)"
                Label5.Text = CStr(TrackBar2.Value) & "kPa(" & Format(TrackBar2.Value * 0.145, "0.00") & "psi," & Format(TrackBar2.Value / 100, "0.00") & "bar)"
                Label44.Text = "(0-1000)kPa"
                Label46.Text = "(0-1000)kPa"
                Label48.Text = "(0-1000)kPa"
                Label39.Text = "(0-1000)kPa"
                Label36.Text = "(0-1000)kPa"
                Label38.Text = "(0-1000)kPa"
                Label19.Text = "kPa"
                Label25.Text = "kPa"
                Label27.Text = "kPa"
                Label28.Text = "kPa"
                Label30.Text = "kPa"
                Label31.Text = "kPa"
            Case 3
                Label21.Text = CStr(TrackBar7.Value) & "%"
                Label33.Text = CStr(TrackBar16.Value) & "%"
                Label4.Text = CStr(TrackBar15.Value) & "%"
                Label12.Text = CStr(TrackBar5.Value) & "%"
                Label7.Text = CStr(TrackBar3.Value) & "%"
                Label5.Text = CStr(TrackBar2.Value) & "%"
                Label44.Text = "(0-1000)%"
                Label46.Text = "(0-1000)%"
                Label48.Text = "(0-1000)%"
                Label39.Text = "(0-1000)%"
                Label36.Text = "(0-1000)%"
                Label38.Text = "(0-1000)%"
                Label19.Text = "%"
                Label25.Text = "%"
                Label27.Text = "%"
                Label28.Text = "%"
                Label30.Text = "%"
                Label31.Text = "%"
        End Select
    End Sub

    ''' <summary>
    ''' Handles both Scroll and ValueChanged, so a drag runs it twice; each run is idempotent.
    ''' Pushing the value into NumericUpDown1 raises that control's handler, which sets this slider
    ''' to the same value. No further event follows, so the two controls stay linked without
    ''' looping. The NumericUpDown's range must cover the slider's, or the assignment throws.
    ''' </summary>
    Private Sub TrackBar7_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar7.ValueChanged, TrackBar7.Scroll
        Select Case ComboBox1.SelectedIndex
            Case 0, 1
                Label21.Text = CStr(TrackBar7.Value) & "°C(" & Format(32 + TrackBar7.Value * 1.8, "###") & "°F)"
            Case 2
                Label21.Text = CStr(TrackBar7.Value) & "kPa(" & Format(TrackBar7.Value * 0.145, "0.00") & "psi," & Format(TrackBar7.Value / 100, "0.00") & "bar)"
            Case 3
                Label21.Text = CStr(TrackBar7.Value) & "%"
        End Select
        NumericUpDown1.Value = CDec(TrackBar7.Value)

    End Sub

    ''' <summary>
    ''' Time sliders (6, 14, 4 and 1) have no unit switch. Their label text comes from DisTime with
    ''' a second argument of 1.
    ''' </summary>
    Private Sub TrackBar6_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar6.ValueChanged, TrackBar6.Scroll
        NumericUpDown2.Value = TrackBar6.Value
        Label20.Text = DisTime(CUInt(TrackBar6.Value), 1D)
    End Sub

    ''' <summary>
    ''' Same pattern as TrackBar7, feeding Label33 and NumericUpDown5.
    ''' </summary>
    Private Sub TrackBar16_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar16.ValueChanged, TrackBar16.Scroll
        Select Case ComboBox1.SelectedIndex
            Case 0, 1
                Label33.Text = CStr(TrackBar16.Value) & "°C(" & Format(32 + TrackBar16.Value * 1.8, "###") & "°F)"
            Case 2
                Label33.Text = CStr(TrackBar16.Value) & "kPa(" & Format(TrackBar16.Value * 0.145, "0.00") & "psi," & Format(TrackBar16.Value / 100, "0.00") & "bar)"
            Case 3
                Label33.Text = CStr(TrackBar16.Value) & "%"
        End Select
        NumericUpDown5.Value = CDec(TrackBar16.Value)
    End Sub
    ''' <summary>
    ''' Same pattern, feeding Label4 and NumericUpDown6.
    ''' </summary>
    Private Sub TrackBar15_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar15.ValueChanged, TrackBar15.Scroll
        Select Case ComboBox1.SelectedIndex
            Case 0, 1
                Label4.Text = CStr(TrackBar15.Value) & "°C(" & Format(32 + TrackBar15.Value * 1.8, "###") & "°F)"
            Case 2
                Label4.Text = CStr(TrackBar15.Value) & "kPa(" & Format(TrackBar15.Value * 0.145, "0.00") & "psi," & Format(TrackBar15.Value / 100, "0.00") & "bar)"
            Case 3
                Label4.Text = CStr(TrackBar15.Value) & "%"
        End Select
        NumericUpDown6.Value = CDec(TrackBar15.Value)
    End Sub

    ''' <summary>
    ''' Time slider paired with NumericUpDown7 and Label35.
    ''' </summary>
    Private Sub TrackBar14_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar14.ValueChanged, TrackBar14.Scroll
        NumericUpDown7.Value = TrackBar14.Value
        Label35.Text = DisTime(CUInt(TrackBar14.Value), 1D)
    End Sub

    ''' <summary>
    ''' Same pattern, feeding Label12 and NumericUpDown3.
    ''' </summary>
    Private Sub TrackBar5_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar5.ValueChanged, TrackBar5.Scroll
        Select Case ComboBox1.SelectedIndex
            Case 0, 1
                Label12.Text = CStr(TrackBar5.Value) & "°C(" & Format(32 + TrackBar5.Value * 1.8, "###") & "°F)"
            Case 2
                Label12.Text = CStr(TrackBar5.Value) & "kPa(" & Format(TrackBar5.Value * 0.145, "0.00") & "psi," & Format(TrackBar5.Value / 100, "0.00") & "bar)"
            Case 3
                Label12.Text = CStr(TrackBar5.Value) & "%"
        End Select
        NumericUpDown3.Value = CDec(TrackBar5.Value)
    End Sub

    ''' <summary>
    ''' Time slider paired with NumericUpDown4 and Label11.
    ''' </summary>
    Private Sub TrackBar4_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar4.ValueChanged, TrackBar4.Scroll
        NumericUpDown4.Value = TrackBar4.Value
        Label11.Text = DisTime(CUInt(TrackBar4.Value), 1D)
    End Sub

    ''' <summary>
    ''' Same pattern, feeding Label7 and NumericUpDown8.
    ''' </summary>
    Private Sub TrackBar3_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar3.ValueChanged, TrackBar3.Scroll
        Select Case ComboBox1.SelectedIndex
            Case 0, 1
                Label7.Text = CStr(TrackBar3.Value) & "°C(" & Format(32 + TrackBar3.Value * 1.8, "###") & "°F)"
            Case 2
                Label7.Text = CStr(TrackBar3.Value) & "kPa(" & Format(TrackBar3.Value * 0.145, "0.00") & "psi," & Format(TrackBar3.Value / 100, "0.00") & "bar)"
            Case 3
                Label7.Text = CStr(TrackBar3.Value) & "%"
        End Select
        NumericUpDown8.Value = CDec(TrackBar3.Value)
    End Sub

    ''' <summary>
    ''' Same pattern, feeding Label5 and NumericUpDown9.
    ''' </summary>
    Private Sub TrackBar2_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar2.ValueChanged, TrackBar2.Scroll
        Select Case ComboBox1.SelectedIndex
            Case 0, 1
                Label5.Text = CStr(TrackBar2.Value) & "°C(" & Format(32 + TrackBar2.Value * 1.8, "###") & "°F)"
            Case 2
                Label5.Text = CStr(TrackBar2.Value) & "kPa(" & Format(TrackBar2.Value * 0.145, "0.00") & "psi," & Format(TrackBar2.Value / 100, "0.00") & "bar)"
            Case 3
                Label5.Text = CStr(TrackBar2.Value) & "%"
        End Select
        NumericUpDown9.Value = CDec(TrackBar2.Value)
    End Sub

    ''' <summary>
    ''' Time slider paired with NumericUpDown10 and Label6.
    ''' </summary>
    Private Sub TrackBar1_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar1.ValueChanged, TrackBar1.Scroll
        NumericUpDown10.Value = TrackBar1.Value
        Label6.Text = DisTime(CUInt(TrackBar1.Value), 1D)
    End Sub


    ''' <summary>
    ''' Index 0 is the one choice that disables both the curve editor and the curve picker buttons.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        If ComboBox2.SelectedIndex = 0 Then
            Button1.Enabled = False
            Button2.Enabled = False
        Else
            Button1.Enabled = True
            Button2.Enabled = True

        End If
    End Sub

    ''' <summary>
    ''' One handler for all ten spin boxes, dispatched by control Name, so renaming one in the
    ''' designer silently breaks its link. The pairing is not in numeric order; for example, 1 goes
    ''' to TrackBar7, 3 to TrackBar5 and 5 to TrackBar16.
    ''' </summary>
    Private Sub MultiNumericUpDown_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDown10.ValueChanged, NumericUpDown9.ValueChanged, NumericUpDown8.ValueChanged, NumericUpDown7.ValueChanged, _
    NumericUpDown6.ValueChanged, NumericUpDown5.ValueChanged, NumericUpDown4.ValueChanged, NumericUpDown3.ValueChanged, _
    NumericUpDown2.ValueChanged, NumericUpDown1.ValueChanged
        Dim nu As NumericUpDown = CType(sender, NumericUpDown)
        Select Case nu.Name
            Case "NumericUpDown1"
                ' Convert.ToInt32 rounds half to even, so if the spin box allows decimals, 2.5
                ' becomes 2 and 3.5 becomes 4.
                TrackBar7.Value = Convert.ToInt32(NumericUpDown1.Value)
            Case "NumericUpDown2"
                TrackBar6.Value = Convert.ToInt32(NumericUpDown2.Value)
            Case "NumericUpDown3"
                TrackBar5.Value = Convert.ToInt32(NumericUpDown3.Value)
            Case "NumericUpDown4"
                TrackBar4.Value = Convert.ToInt32(NumericUpDown4.Value)
            Case "NumericUpDown5"
                TrackBar16.Value = Convert.ToInt32(NumericUpDown5.Value)
            Case "NumericUpDown6"
                TrackBar15.Value = Convert.ToInt32(NumericUpDown6.Value)
            Case "NumericUpDown7"
                TrackBar14.Value = Convert.ToInt32(NumericUpDown7.Value)
            Case "NumericUpDown8"
                TrackBar3.Value = Convert.ToInt32(NumericUpDown8.Value)
            Case "NumericUpDown9"
                TrackBar2.Value = Convert.ToInt32(NumericUpDown9.Value)
            Case "NumericUpDown10"
                TrackBar1.Value = Convert.ToInt32(NumericUpDown10.Value)

        End Select
    End Sub

    ''' <summary>
    ''' Restores the grey prompt whenever the user leaves the name box blank or all spaces.
    ''' </summary>
    Private Sub TextBox1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.LostFocus
        If Len(Trim(TextBox1.Text)) = 0 Then
            TextBox1.Text = Common.Info(ParaSet.info_Text.输入传感器名称)
            TextBox1.ForeColor = Color.FromArgb(124, 124, 124)

        End If
    End Sub

    ''' <summary>
    ''' Clears the box only when it holds the prompt in one of the three languages; a real name is
    ''' left intact so that clicking can place the caret.
    ''' </summary>
    Private Sub TextBox1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox1.MouseClick
        If TextBox1.Text <> ParaSet.info_Text_C(50) And TextBox1.Text <> ParaSet.info_Text_E(50) And TextBox1.Text <> ParaSet.info_Text_TW(50) Then
            Return
        End If
        TextBox1.Text = ""
        TextBox1.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' After OK in the curve picker, eight X/Y points are copied straight into the sensor's block;
    ''' Cancel changes nothing.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim m As Byte

        If NorleNix.Common.FrmSelectCurve.ShowDialog = DialogResult.OK Then
            ' Any curve index above 2 is moved to 1 before the points are stored.
            If ComboBox2.SelectedIndex > 2 Then
                ComboBox2.SelectedIndex = 1
            End If
            Select Case Define.FlexSensor
                Case Define.FlexibleSensor_Num.扩展AIN24模块1可编程传感器15, _
             Define.FlexibleSensor_Num.扩展AIN24模块1可编程传感器16, _
             Define.FlexibleSensor_Num.扩展AIN24模块1可编程传感器17, _
             Define.FlexibleSensor_Num.扩展AIN24模块1可编程传感器18, _
             Define.FlexibleSensor_Num.扩展AIN24模块1可编程传感器19, _
             Define.FlexibleSensor_Num.扩展AIN24模块1可编程传感器20, _
             Define.FlexibleSensor_Num.扩展AIN24模块1可编程传感器21, _
             Define.FlexibleSensor_Num.扩展AIN24模块1可编程传感器22, _
             Define.FlexibleSensor_Num.扩展AIN24模块1可编程传感器23, _
             Define.FlexibleSensor_Num.扩展AIN24模块1可编程传感器24
                    ' X values go to offsets 17 to 24 and Y values to offsets 25 to 32 of the
                    ' block. For a module 1 FlexSensor of 5, point 0 lands at 1823 for X and 1831
                    ' for Y.
                    For m = 0 To 7 Step 1
                        Define.IndataConfig(1608 + Define.FlexSensor * 43 + m) = CUShort(selectCurve.PointXY(m).X)
                        Define.IndataConfig(1616 + Define.FlexSensor * 43 + m) = CUShort(selectCurve.PointXY(m).Y)
                    Next
                Case Define.FlexibleSensor_Num.扩展AIN24模块2可编程传感器15, _
             Define.FlexibleSensor_Num.扩展AIN24模块2可编程传感器16, _
             Define.FlexibleSensor_Num.扩展AIN24模块2可编程传感器17, _
             Define.FlexibleSensor_Num.扩展AIN24模块2可编程传感器18, _
             Define.FlexibleSensor_Num.扩展AIN24模块2可编程传感器19, _
             Define.FlexibleSensor_Num.扩展AIN24模块2可编程传感器20, _
             Define.FlexibleSensor_Num.扩展AIN24模块2可编程传感器21, _
             Define.FlexibleSensor_Num.扩展AIN24模块2可编程传感器22, _
             Define.FlexibleSensor_Num.扩展AIN24模块2可编程传感器23, _
             Define.FlexibleSensor_Num.扩展AIN24模块2可编程传感器24
                    ' Same layout for module 2, with X at 2046 and Y at 2054 counted from the
                    ' module's own base.
                    For m = 0 To 7 Step 1
                        Define.IndataConfig(2046 + (Define.FlexSensor - 10) * 43 + m) = CUShort(selectCurve.PointXY(m).X)
                        Define.IndataConfig(2054 + (Define.FlexSensor - 10) * 43 + m) = CUShort(selectCurve.PointXY(m).Y)
                    Next
            End Select


        End If
    End Sub

End Class
