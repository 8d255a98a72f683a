' A settings form for one of seven sensor configurations, chosen by the global SensorIndex. It
' shows that sensor's type, curve, open action, display unit, ring flag and correction value, and
' writes them back when the form closes or is re-enabled. Load builds the sensor array, then fills
' the lists, reads the values and sets the captions, in that order. The type and unit handlers
' reconfigure the EditConfig_1 editor and rescale its value, using isMPa to track the current
' unit. The curve button hands this sensor's details to Frm_curve through shared globals.
Imports NorleNix

Public Class Frm_Sensor1

    ''' <summary>
    ''' Position 0–6 in BigConfig_Sensor; it also sets the group caption number and the 1-based
    ''' Curve_Sensor.
    ''' </summary>
    Dim indexTag As UShort 'Frm_Sensor1索引
    Dim BigConfig_Sensor() As BigConfig '传感器结构数组
    Dim mBigConfig As BigConfig '传感器结构

    ''' <summary>
    ''' True while EditConfig_1 holds an MPa-mode value. The ComboBox3 handler compares against it
    ''' so that a switch between MPa and kPa rescales the value only once.
    ''' </summary>
    Private isMPa = False

    '加载Sensors
    Private Sub Frm_Sensor1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '传感器初始化
        BigConfig_Sensor = New BigConfig(6) {}
        BigConfig_Sensor(0) = BigConfig_3500
        BigConfig_Sensor(1) = BigConfig_3544
        BigConfig_Sensor(2) = BigConfig_3588
        BigConfig_Sensor(3) = BigConfig_3632
        BigConfig_Sensor(4) = BigConfig_3676
        BigConfig_Sensor(5) = BigConfig_3720
        BigConfig_Sensor(6) = BigConfig_3764

        indexTag = SensorIndex 'Frm_Sensor1索引
        mBigConfig = BigConfig_Sensor(indexTag) 'Frm_Sensor1结构

        ' The lists must be filled before ReadValue, because ReadValue checks each stored index
        ' against Items.Count.
        InitForm() '窗体初始化
        ReadValue() '传感器1的值显示
        Linguister() '语言判断与显示
    End Sub

    Private Sub Frm_Sensor1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        WriteValue() '传感器1的值保存
    End Sub

    ''' <summary>
    ''' Runs only when the form becomes enabled again; ReadValueFlag decides whether the controls
    ''' are refreshed from mBigConfig or saved into it.
    ''' </summary>
    Private Sub Frm_Sensor1_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    '窗体初始化
    Private Sub InitForm()
        '传感器类型，压力单位，动作规范下拉列表
        AddComboItem(ComboBox4, Sensor_C, Sensor_TW, Sensor_E)
        AddComboItem(ComboBox1, Pressure_C, Pressure_TW, Pressure_E)
        AddComboItem(ComboBox2, ActionSensor_C, ActionSensor_TW, ActionSensor_E)
        AddComboItem(ComboBox3, PressureUnit_C, PressureUnit_TW, PressureUnit_E)
    End Sub

    '传感器1的值显示
    Private Sub ReadValue()
        ' A stored index outside its list leaves no selection, so the later fields still load and
        ' WriteValue keeps the stored index.
        Try
            '传感器类型，压力单位，动作规范，显示单位，响铃，修正值
            ComboBox4.SelectedIndex = IIf(mBigConfig.ConfigList(0).IndataValue < ComboBox4.Items.Count, mBigConfig.ConfigList(0).IndataValue, -1)
            ComboBox1.SelectedIndex = IIf(mBigConfig.ConfigList(1).IndataValue < ComboBox1.Items.Count, mBigConfig.ConfigList(1).IndataValue, -1)
            ComboBox2.SelectedIndex = IIf(mBigConfig.ConfigList(2).IndataValue < ComboBox2.Items.Count, mBigConfig.ConfigList(2).IndataValue, -1)
            ComboBox3.SelectedIndex = IIf(mBigConfig.ConfigList(20).IndataValue < ComboBox3.Items.Count, mBigConfig.ConfigList(20).IndataValue, -1)
            ' Only a stored 1 checks the box; any other value leaves it unchecked.
            CheckBox1.Checked = IIf(mBigConfig.ConfigList(3).IndataValue = 1, True, False)
            ' The correction is loaded after both unit boxes are set. Setting those boxes can fire
            ' their handlers, which rescale EditConfig_1, and loading the value last overwrites
            ' that result. isMPa is then set to match the stored unit.
            EditConfig_1.CValue = SharedFun.Cint16(mBigConfig.ConfigList(21).IndataValue)

            isMPa = IIf(ComboBox3.SelectedIndex = 3, True, False)

            '无压无曲线
            If ComboBox1.SelectedIndex = 0 Then
                Button1.Enabled = False
            Else
                Button1.Enabled = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    '传感器1的值保存
    Private Sub WriteValue()
        ' Any exception silently skips the remaining fields, and the ones already written stay
        ' changed.
        Try
            '传感器类型，压力单位，动作规范，显示单位，响铃，修正值
            If ComboBox4.SelectedIndex >= 0 Then mBigConfig.ConfigList(0).IndataValue = ComboBox4.SelectedIndex
            ' A box with no selection (-1) leaves the stored value as it was, matching the -1 that
            ' ReadValue sets for an out-of-range index.
            If ComboBox1.SelectedIndex >= 0 Then mBigConfig.ConfigList(1).IndataValue = ComboBox1.SelectedIndex
            If ComboBox2.SelectedIndex >= 0 Then mBigConfig.ConfigList(2).IndataValue = ComboBox2.SelectedIndex
            If ComboBox3.SelectedIndex >= 0 Then mBigConfig.ConfigList(20).IndataValue = ComboBox3.SelectedIndex
            mBigConfig.ConfigList(3).IndataValue = IIf(CheckBox1.Checked, 1, 0)
            ' The correction is narrowed to Short and then passed through SharedFun.Cuint16 for
            ' storage; ReadValue reads it back through SharedFun.Cint16.
            mBigConfig.ConfigList(21).IndataValue = SharedFun.Cuint16(CShort(EditConfig_1.CValue))
        Catch ex As Exception
        End Try
    End Sub

    '语言判断与显示
    Private Sub Linguister()
        If Common.Language = Common._Language.Chinese Then '中文界面
            Label4.Text = "传感器类型"
            Label1.Text = "曲线类型"
            Label2.Text = "开路动作"
            Label3.Text = "显示单位"
            CheckBox1.Text = "振铃使能"
            ' Indices 0–4 are captioned as sensors 1–5; indices 5 and 6 become extended sensors 1
            ' and 2.
            If indexTag < 5 Then
                GroupBox1.Text = "可编程传感器" & indexTag + 1
            Else
                GroupBox1.Text = "扩展传感器" & indexTag - 4
            End If
            EditConfig_1.CName = "修正值"
        Else '英文界面
            Label4.Text = "Sensor Type"
            Label1.Text = "Curve Type"
            Label2.Text = "Open Action"
            Label3.Text = "Display Unit"
            CheckBox1.Text = "Ring"
            If indexTag < 5 Then
                GroupBox1.Text = "Flex1ible Sensor " & indexTag + 1
            Else
                GroupBox1.Text = "Extend Sensor " & indexTag - 4
            End If
            EditConfig_1.CName = "Correct"
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' Sensor types 1, 2 and 3 map to cases 0, 1 and 2. Type 0 gives -1, which matches no case,
        ' so Curve_Type keeps its earlier value.
        Select Case ComboBox4.SelectedIndex - 1
            Case 0
                Curve_Type = 0

            Case 1
                ' A pressure sensor in MPa uses curve type 4 and sets Curve_MPa.
                If ComboBox3.SelectedIndex = 3 Then '单位MPa
                    Curve_Type = 4
                    Curve_MPa = True
                Else
                    Curve_Type = 1
                    Curve_MPa = False
                End If

            Case 2
                Curve_Type = 2

        End Select
        Curve_Caption = Me.Text & "--" & Me.ComboBox4.Text
        ' The combo box itself is passed, not its index, so Frm_curve works with the live control.
        Curve_CommBox = Me.ComboBox1
        Curve_Sensor = indexTag + 1
        ' The dialog is modal, so Close runs only after the user dismisses it.
        Frm_curve.ShowDialog()
        Frm_curve.Close()

    End Sub

    ''' <summary>
    ''' Same rule as ReadValue: curve choice 0 has no curve to edit.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        '没有选择水压不产生曲线
        If ComboBox1.SelectedIndex = 0 Then
            Button1.Enabled = False
        Else
            Button1.Enabled = True
        End If
    End Sub

    Private Sub EditConfig_1_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_1.CValueChange
        ' Examples: in MPa mode a value of 10 shows "1.0MPa(145.0psi,10bar)". In kPa mode, 100
        ' shows "100kPa(14.5psi,1.0bar)". For temperature, 20 shows "20°C,68°F".
        If ComboBox4.SelectedIndex = 2 Then '压力
            If ComboBox3.SelectedIndex = 3 Then '单位MPa
                EditConfig_1.CView = Format(EditConfig_1.CValue / 10, "0.0") & "MPa(" & Format(EditConfig_1.CValue * 14.5, "0.0") & "psi," & Format(EditConfig_1.CValue, "0") & "bar)"
            Else
                EditConfig_1.CView = EditConfig_1.CValue & "kPa(" & Format(EditConfig_1.CValue * 0.145, "0.0") & "psi," & Format(EditConfig_1.CValue / 100, "0.0") & "bar)"
            End If
        ElseIf ComboBox4.SelectedIndex = 0 Then '温度
            EditConfig_1.CView = EditConfig_1.CValue & "°C," & Format(32 + EditConfig_1.CValue * 1.8, "0") & "°F"
        ElseIf ComboBox4.SelectedIndex = 1 Then 'Modbus
            EditConfig_1.CView = EditConfig_1.CValue & "℃"
        ElseIf ComboBox4.SelectedIndex = 3 Then '液位
            EditConfig_1.CView = EditConfig_1.CValue & "%"
        End If
    End Sub

    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged
        ' Captures the value before any rescaling, so the display below uses the converted number.
        Dim pressure = EditConfig_1.CValue
        If ComboBox4.SelectedIndex = 2 Then '压力 
            If ComboBox3.SelectedIndex = 3 Then   '单位MPa
                ' MPa mode shows one decimal with a scale of 10, limited to ±327.6.
                EditConfig_1.CNTScale = 10L
                EditConfig_1.CNumIncrement = 0.1
                EditConfig_1.CNumMax = 327.6
                EditConfig_1.CNumMin = -327.6
                EditConfig_1.CNumPoint = 1
                EditConfig_1.CRange = "(-327.6-327.6)MPa"
                EditConfig_1.CUnit = "MPa"
                If isMPa = False Then
                    ' Example: 1000 kPa becomes 10, which is displayed as 1.0 MPa and 10 bar.
                    pressure = pressure / 100
                    EditConfig_1.CValue = Format(pressure, "0.0")
                    isMPa = True
                End If
                EditConfig_1.CView = Format(pressure / 10, "0.0") & "MPa(" & Format(pressure * 14.5, "0.0") & "psi," & Format(pressure, "0") & "bar)"
            Else '单位kPa
                EditConfig_1.CNTScale = 1L
                EditConfig_1.CNumIncrement = 1
                EditConfig_1.CNumMax = 3276
                EditConfig_1.CNumMin = -3276
                EditConfig_1.CNumPoint = 0
                EditConfig_1.CRange = "(-3276-3276)kPa"
                EditConfig_1.CUnit = "kPa"
                If isMPa = True Then
                    ' Reverse conversion: an MPa-mode value of 10 becomes 1000 kPa.
                    pressure = pressure * 100
                    EditConfig_1.CValue = pressure
                    isMPa = False
                End If
                EditConfig_1.CView = pressure & "kPa(" & Format(pressure * 0.145, "0.0") & "psi," & Format(pressure / 100, "0.0") & "bar)"
            End If
        ElseIf ComboBox4.SelectedIndex = 1 Or ComboBox4.SelectedIndex = 0 Then '温度
            EditConfig_1.CNTScale = 1L
            EditConfig_1.CNumIncrement = 1
            EditConfig_1.CNumMax = 3276
            EditConfig_1.CNumMin = -3276
            EditConfig_1.CNumPoint = 0
            EditConfig_1.CRange = "(-3276-3276)℃"
            EditConfig_1.CUnit = "℃"
            EditConfig_1.CView = pressure & "℃"
        Else '液位
            EditConfig_1.CNTScale = 1L
            EditConfig_1.CNumIncrement = 1
            EditConfig_1.CNumMax = 3276
            EditConfig_1.CNumMin = -3276
            EditConfig_1.CNumPoint = 0
            EditConfig_1.CRange = "(-3276-3276)%"
            EditConfig_1.CUnit = "%"
            EditConfig_1.CView = pressure & "%"
        End If
    End Sub

    Private Sub ComboBox4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox4.SelectedIndexChanged
        Select Case ComboBox4.SelectedIndex
            Case 0 ''温度
                ' Clearing the list first keeps units of the old type from staying in the list.
                ComboBox3.Items.Clear()
                AddComboItem(ComboBox3, TempUnit_C, TempUnit_C, TempUnit_C)
                ' The correction panel is disabled only for the temperature type.
                Panel1.Enabled = False
            Case 1 'Modbus
                ComboBox3.Items.Clear()
                AddComboItem(ComboBox3, TempUnit_C, TempUnit_C, TempUnit_C)
                Panel1.Enabled = True
            Case 2 '压力
                ComboBox3.Items.Clear()
                AddComboItem(ComboBox3, PressureUnit_C, PressureUnit_TW, PressureUnit_E)
                Panel1.Enabled = True
            Case 3 '液位
                ComboBox3.Items.Clear()
                AddComboItem(ComboBox3, LevelUnit_C, LevelUnit_C, LevelUnit_C)
                Panel1.Enabled = True
        End Select
        ' Resetting to the first unit runs the ComboBox3 handler. That handler reconfigures
        ' EditConfig_1 and, for a pressure sensor left in MPa, converts the value back to kPa.
        ComboBox3.SelectedIndex = 0 '压力单位
    End Sub

End Class
