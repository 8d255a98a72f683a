' Edits one programmable sensor's settings, which live in a 39-slot block of the shared
' BigConfig_Sensor.ConfigList starting at (CurveDefine.ProgramSensorID - 1) * 39, plus that
' sensor's name string in IndataValue_Strings. Load fills the drop-downs, sets captions through
' Linguister, then ReadValue copies the block into the controls. WriteValue copies the controls
' back into the block when the form closes, and also when the form is re-enabled while
' ReadValueFlag is False. Picking a sensor type rebuilds the curve-type list and sets units and
' limits on the threshold editors. The curve button passes this sensor's curve addresses through
' CurveDefine to Frm_curve.
Imports NorleNix


''' <summary>
''' Holds no fields of its own, so CurveDefine.ProgramSensorID must not change while the form is
''' open: ReadValue, WriteValue, Linguister and Button1_Click each recompute the block base from it
''' on every call.
''' </summary>
Public Class Frm_Programmable1

#Region "mdi刷新"
    ''' <summary>
    ''' Runs only on the transition to enabled; being disabled does nothing. ReadValueFlag chooses
    ''' the direction. True reloads every control from ConfigList, discarding unsaved edits. False
    ''' pushes the current control values into ConfigList.
    ''' </summary>
    Private Sub Frm_Programmable1_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If ReadValueFlag Then
                Call ReadValue()
            Else
                Call WriteValue()
            End If
        End If

    End Sub
#End Region

#Region "窗体退出前，自动保存数据"
    ''' <summary>
    ''' Saves on close so edits reach ConfigList without an explicit save step; the values land in
    ''' whichever sensor block ProgramSensorID points to at this moment.
    ''' </summary>
    Private Sub Frm_Programmable1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Call WriteValue()
    End Sub
#End Region

#Region "窗体装入"
    ''' <summary>
    ''' Order matters here: the lists must be filled before ReadValue assigns SelectedIndex values,
    ''' and Linguister runs first so captions are set before the data appears.
    ''' </summary>
    Private Sub Frm_Programmable1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' ComboBox1 starts with the temperature list; ReadValue later replaces it through
        ' ComboBox0_SelectedIndexChanged when it sets the sensor type.
        AddComboItem(Me.ComboBox0, Sensor_Type_C, Sensor_Type_TW, Sensor_Type_E)
        AddComboItem(Me.ComboBox1, Temperature_C, Temperature_TW, Temperature_E)
        AddComboItem(Me.ComboBox2, Action_C, Action_TW, Action_E)

        ' ComboBox4 is the action for high alarm 1 (slot 7) and ComboBox3 the action for high
        ' alarm 2 (slot 12), so the numbering of these boxes does not follow the alarm order.
        AddComboItem(Me.ComboBox4, Action_C, Action_TW, Action_E)
        AddComboItem(Me.ComboBox3, Action_C, Action_TW, Action_E)
        AddComboItem(Me.ComboBox5, Action_C, Action_TW, Action_E)
        AddComboItem(Me.ComboBox6, Action_C, Action_TW, Action_E)
        Call Linguister()
        Call ReadValue()
    End Sub
#End Region

#Region "读数据"
    ''' <summary>
    ''' Each slot is base + offset, with base = (ProgramSensorID - 1) * 39; for sensor 3 the base is
    ''' 78, so sensor type is slot 78, curve type 79 and open action 80. Each of the four alarms
    ''' uses five consecutive slots (enable, set, return, delay, action), starting at offsets 3, 8,
    ''' 13 and 18. Any exception stops the remaining assignments, so controls before the failing
    ''' line keep their new values and the rest keep their old ones.
    ''' </summary>
    Private Sub ReadValue()
        Try
            Me.ComboBox0.SelectedIndex = BigConfig_Sensor.ConfigList(0 + (CurveDefine.ProgramSensorID - 1) * 39).IndataValue          '传感器选择
            Me.ComboBox1.SelectedIndex = BigConfig_Sensor.ConfigList(1 + (CurveDefine.ProgramSensorID - 1) * 39).IndataValue          '曲线类型
            Me.ComboBox2.SelectedIndex = BigConfig_Sensor.ConfigList(2 + (CurveDefine.ProgramSensorID - 1) * 39).IndataValue          '开路动作

            '过高报警1
            Me.CheckBox1.Checked = IIf(BigConfig_Sensor.ConfigList(3 + (CurveDefine.ProgramSensorID - 1) * 39).IndataValue = 1, True, False)   '使能项
            ' Setting the CheckBox on the line above fires its CheckedChanged handler, so the
            ' alarm's panel enable state follows the loaded value. The action is stored at offset
            ' 7, after the set, return and delay slots.
            Me.ComboBox4.SelectedIndex = BigConfig_Sensor.ConfigList(7 + (CurveDefine.ProgramSensorID - 1) * 39).IndataValue          '动作
            ' Set and return values pass through Cint16, while the delay at offset 6 is copied
            ' unconverted; WriteValue reverses this with Cuint16(CShort(...)), so any change to
            ' one side must be matched on the other.
            Me.EditConfig1.CValue = Cint16(BigConfig_Sensor.ConfigList(4 + (CurveDefine.ProgramSensorID - 1) * 39).IndataValue)               '设置值
            Me.EditConfig_1.CValue = Cint16(BigConfig_Sensor.ConfigList(5 + (CurveDefine.ProgramSensorID - 1) * 39).IndataValue)            '返回值
            Me.EditConfig2.CValue = BigConfig_Sensor.ConfigList(6 + (CurveDefine.ProgramSensorID - 1) * 39).IndataValue              '延时值

            '过高报警2
            Me.CheckBox2.Checked = IIf(BigConfig_Sensor.ConfigList(8 + (CurveDefine.ProgramSensorID - 1) * 39).IndataValue = 1, True, False)         '使能项
            ' Same layout as high alarm 1, shifted by 5: enable 8, set 9, return 10, delay 11,
            ' action 12.
            Me.ComboBox3.SelectedIndex = BigConfig_Sensor.ConfigList(12 + (CurveDefine.ProgramSensorID - 1) * 39).IndataValue               '动作
            Me.EditConfig3.CValue = Cint16(BigConfig_Sensor.ConfigList(9 + (CurveDefine.ProgramSensorID - 1) * 39).IndataValue)          '设置值
            Me.EditConfig_2.CValue = Cint16(BigConfig_Sensor.ConfigList(10 + (CurveDefine.ProgramSensorID - 1) * 39).IndataValue)          '返回值
            Me.EditConfig4.CValue = BigConfig_Sensor.ConfigList(11 + (CurveDefine.ProgramSensorID - 1) * 39).IndataValue          '延时值

            '过低报警1
            Me.CheckBox3.Checked = IIf(BigConfig_Sensor.ConfigList(13 + (CurveDefine.ProgramSensorID - 1) * 39).IndataValue = 1, True, False)      '使能项
            ' Low alarm 1 uses offsets 13 to 17, with the action at 17.
            Me.ComboBox5.SelectedIndex = BigConfig_Sensor.ConfigList(17 + (CurveDefine.ProgramSensorID - 1) * 39).IndataValue               '动作
            Me.EditConfig5.CValue = Cint16(BigConfig_Sensor.ConfigList(14 + (CurveDefine.ProgramSensorID - 1) * 39).IndataValue)            '设置值
            Me.EditConfig6.CValue = Cint16(BigConfig_Sensor.ConfigList(15 + (CurveDefine.ProgramSensorID - 1) * 39).IndataValue)             '返回值
            Me.EditConfig7.CValue = BigConfig_Sensor.ConfigList(16 + (CurveDefine.ProgramSensorID - 1) * 39).IndataValue         '延时值


            '过低报警2
            Me.CheckBox4.Checked = IIf(BigConfig_Sensor.ConfigList(18 + (CurveDefine.ProgramSensorID - 1) * 39).IndataValue = 1, True, False)       '使能项
            ' Low alarm 2 uses offsets 18 to 22, which ends the alarm area of the block; curve
            ' data begins at offset 23 (see Button1_Click).
            Me.ComboBox6.SelectedIndex = BigConfig_Sensor.ConfigList(22 + (CurveDefine.ProgramSensorID - 1) * 39).IndataValue          '动作
            Me.EditConfig8.CValue = Cint16(BigConfig_Sensor.ConfigList(19 + (CurveDefine.ProgramSensorID - 1) * 39).IndataValue)          '设置值
            Me.EditConfig9.CValue = Cint16(BigConfig_Sensor.ConfigList(20 + (CurveDefine.ProgramSensorID - 1) * 39).IndataValue)          '返回值
            Me.EditConfig10.CValue = BigConfig_Sensor.ConfigList(21 + (CurveDefine.ProgramSensorID - 1) * 39).IndataValue         '延时值

            ' Names are stored per sensor in separate fields rather than in ConfigList. For an ID
            ' outside 1 to 5 no case matches and TextBox1 keeps its previous text.
            Select Case CurveDefine.ProgramSensorID
                Case 1
                    Me.TextBox1.Text = Trim(IndataValue_Strings.传感器1字符串)          '字符串
                Case 2
                    Me.TextBox1.Text = Trim(IndataValue_Strings.传感器2字符串)          '字符串
                Case 3
                    Me.TextBox1.Text = Trim(IndataValue_Strings.传感器3字符串)          '字符串
                Case 4
                    Me.TextBox1.Text = Trim(IndataValue_Strings.传感器4字符串)          '字符串
                Case 5

                    Me.TextBox1.Text = Trim(IndataValue_Strings.传感器5字符串)          '字符串
            End Select
        Catch ex As Exception
            ' The message is always English, whatever Common.Language is set to.
            MsgBox(Me.Text + " - ReadValue() Error!Please Read Config Again.", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

#End Region

#Region "写数据到设备"
    ''' <summary>
    ''' Mirrors ReadValue slot for slot. A combo with no selection writes -1 into its slot. A
    ''' failure part-way leaves the slots before it updated and the rest unchanged.
    ''' </summary>
    Private Sub WriteValue()
        Try
            '--------传感器所用到的设置
            BigConfig_Sensor.ConfigList(0 + (CurveDefine.ProgramSensorID - 1) * 39).IndataValue = Me.ComboBox0.SelectedIndex              '传感器选择
            BigConfig_Sensor.ConfigList(1 + (CurveDefine.ProgramSensorID - 1) * 39).IndataValue = Me.ComboBox1.SelectedIndex              '曲线类型
            BigConfig_Sensor.ConfigList(2 + (CurveDefine.ProgramSensorID - 1) * 39).IndataValue = Me.ComboBox2.SelectedIndex              '开路动作

            '过高报警1
            BigConfig_Sensor.ConfigList(3 + (CurveDefine.ProgramSensorID - 1) * 39).IndataValue = IIf(Me.CheckBox1.Checked, 1, 0)          '使能项
            BigConfig_Sensor.ConfigList(7 + (CurveDefine.ProgramSensorID - 1) * 39).IndataValue = Me.ComboBox4.SelectedIndex          '动作
            ' CShort throws if CValue is outside the Short range (-32768 to 32767). That jumps to
            ' the Catch and leaves every later slot unwritten.
            BigConfig_Sensor.ConfigList(4 + (CurveDefine.ProgramSensorID - 1) * 39).IndataValue = Cuint16(CShort(Me.EditConfig1.CValue))          '设置值
            BigConfig_Sensor.ConfigList(5 + (CurveDefine.ProgramSensorID - 1) * 39).IndataValue = Cuint16(CShort(Me.EditConfig_1.CValue))          '返回值
            ' The delay is written without conversion, matching ReadValue's plain read of offset
            ' 6.
            BigConfig_Sensor.ConfigList(6 + (CurveDefine.ProgramSensorID - 1) * 39).IndataValue = Me.EditConfig2.CValue          '延时值

            '过高报警2
            BigConfig_Sensor.ConfigList(8 + (CurveDefine.ProgramSensorID - 1) * 39).IndataValue = IIf(Me.CheckBox2.Checked, 1, 0)          '使能项
            BigConfig_Sensor.ConfigList(12 + (CurveDefine.ProgramSensorID - 1) * 39).IndataValue = Me.ComboBox3.SelectedIndex          '报警作用
            BigConfig_Sensor.ConfigList(9 + (CurveDefine.ProgramSensorID - 1) * 39).IndataValue = Cuint16(CShort(Me.EditConfig3.CValue))         '设置值
            BigConfig_Sensor.ConfigList(10 + (CurveDefine.ProgramSensorID - 1) * 39).IndataValue = Cuint16(CShort(Me.EditConfig_2.CValue))          '返回值
            BigConfig_Sensor.ConfigList(11 + (CurveDefine.ProgramSensorID - 1) * 39).IndataValue = Me.EditConfig4.CValue          '延时值


            '过低报警1
            BigConfig_Sensor.ConfigList(13 + (CurveDefine.ProgramSensorID - 1) * 39).IndataValue = IIf(Me.CheckBox3.Checked, 1, 0)          '使能项
            BigConfig_Sensor.ConfigList(17 + (CurveDefine.ProgramSensorID - 1) * 39).IndataValue = Me.ComboBox5.SelectedIndex          '动作
            BigConfig_Sensor.ConfigList(14 + (CurveDefine.ProgramSensorID - 1) * 39).IndataValue = Cuint16(CShort(Me.EditConfig5.CValue))         '设置值
            BigConfig_Sensor.ConfigList(15 + (CurveDefine.ProgramSensorID - 1) * 39).IndataValue = Cuint16(CShort(Me.EditConfig6.CValue))           '返回值
            BigConfig_Sensor.ConfigList(16 + (CurveDefine.ProgramSensorID - 1) * 39).IndataValue = Me.EditConfig7.CValue          '延时值

            '过低报警2
            BigConfig_Sensor.ConfigList(18 + (CurveDefine.ProgramSensorID - 1) * 39).IndataValue = IIf(Me.CheckBox4.Checked, 1, 0)          '使能项
            BigConfig_Sensor.ConfigList(22 + (CurveDefine.ProgramSensorID - 1) * 39).IndataValue = Me.ComboBox6.SelectedIndex          '报警作用
            BigConfig_Sensor.ConfigList(19 + (CurveDefine.ProgramSensorID - 1) * 39).IndataValue = Cuint16(CShort(Me.EditConfig8.CValue))          '设置值
            BigConfig_Sensor.ConfigList(20 + (CurveDefine.ProgramSensorID - 1) * 39).IndataValue = Cuint16(CShort(Me.EditConfig9.CValue))          '返回值
            BigConfig_Sensor.ConfigList(21 + (CurveDefine.ProgramSensorID - 1) * 39).IndataValue = Me.EditConfig10.CValue          '延时值

            ' The name is trimmed before storing; its length is already capped at 20 bytes by
            ' TextBox1_TextChanged.
            Select Case CurveDefine.ProgramSensorID
                Case 1
                    IndataValue_Strings.传感器1字符串 = Trim(Me.TextBox1.Text)          '字符串
                Case 2
                    IndataValue_Strings.传感器2字符串 = Trim(Me.TextBox1.Text)          '字符串
                Case 3
                    IndataValue_Strings.传感器3字符串 = Trim(Me.TextBox1.Text)          '字符串
                Case 4
                    IndataValue_Strings.传感器4字符串 = Trim(Me.TextBox1.Text)          '字符串

                Case 5
                    IndataValue_Strings.传感器5字符串 = Trim(Me.TextBox1.Text)          '字符串
            End Select
        Catch ex As Exception
            ' Shown instead of rethrowing, so the caller (close or enable) always completes.
            MsgBox(Me.Text + " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
#End Region

#Region "Linguister()"
    ''' <summary>
    ''' Public, so it can be called again after a language change; it sets only captions and editor
    ''' names. Combo item texts are not rebuilt here; they come from AddComboItem.
    ''' </summary>
    Public Sub Linguister()
        If Common.Language = Common._Language.Chinese Then
            ' The group title carries the sensor number, and Button1_Click passes this text to
            ' Frm_curve as its caption.
            Me.GroupBox1.Text = "可编程传感器" + CStr(CurveDefine.ProgramSensorID)
            Me.Label_1.Text = "传感器选择"
            Me.Label_2.Text = "自定义传感器名称"
            Me.Label_3.Text = "曲线类型"
            Me.Label_4.Text = "开路动作"

            Me.CheckBox1.Text = "过高报警1"
            Me.Label4.Text = "动作"
            Me.EditConfig1.CName = "设置值"
            Me.EditConfig_1.CName = "返回值"
            Me.EditConfig2.CName = "延时值"

            Me.CheckBox2.Text = "过高报警2"
            Me.Label1.Text = "动作"
            Me.EditConfig3.CName = "设置值"
            Me.EditConfig_2.CName = "返回值"
            Me.EditConfig4.CName = "延时值"

            Me.CheckBox3.Text = "过低报警1"
            Me.Label2.Text = "动作"
            Me.EditConfig5.CName = "设置值"
            Me.EditConfig6.CName = "返回值"
            Me.EditConfig7.CName = "延时值"

            Me.CheckBox4.Text = "过低报警2"
            Me.Label3.Text = "动作"
            Me.EditConfig8.CName = "设置值"
            Me.EditConfig9.CName = "返回值"
            Me.EditConfig10.CName = "延时值"
        ElseIf Common.Language = Common._Language.Taiwan Then
            Me.GroupBox1.Text = "可編程傳感器" + CStr(CurveDefine.ProgramSensorID)
            Me.Label_1.Text = "傳感器選擇"
            Me.Label_2.Text = "自定義傳感器名稱"
            Me.Label_3.Text = "曲綫類型"
            Me.Label_4.Text = "開路動作"

            Me.CheckBox1.Text = "過高報警1"
            Me.Label4.Text = "動作"
            Me.EditConfig1.CName = "設置值"
            Me.EditConfig_1.CName = "返回值"
            Me.EditConfig2.CName = "延時值"

            Me.CheckBox2.Text = "過高報警2"
            Me.Label1.Text = "動作"
            Me.EditConfig3.CName = "設置值"
            Me.EditConfig_2.CName = "返回值"
            Me.EditConfig4.CName = "延時值"

            Me.CheckBox3.Text = "過低報警1"
            Me.Label2.Text = "動作"
            Me.EditConfig5.CName = "設置值"
            Me.EditConfig6.CName = "返回值"
            Me.EditConfig7.CName = "延時值"

            Me.CheckBox4.Text = "過低報警2"
            Me.Label3.Text = "動作"
            Me.EditConfig8.CName = "設置值"
            Me.EditConfig9.CName = "返回值"
            Me.EditConfig10.CName = "延時值"
        Else
            Me.GroupBox1.Text = "Flex. Sensor " + CStr(CurveDefine.ProgramSensorID)
            Me.Label_1.Text = "Sensor Select"
            Me.Label_2.Text = "Sensor Name"
            Me.Label_3.Text = "Curve Type"
            Me.Label_4.Text = "Open Action"

            Me.CheckBox1.Text = "Over Alarm 1"
            Me.Label4.Text = "Action"
            Me.EditConfig1.CName = "SetVal"
            Me.EditConfig_1.CName = "Return"
            Me.EditConfig2.CName = "Delay"

            Me.CheckBox2.Text = "Over Alarm 2"
            Me.Label1.Text = "Action"
            Me.EditConfig3.CName = "SetVal"
            Me.EditConfig_2.CName = "Return"
            Me.EditConfig4.CName = "Delay"

            Me.CheckBox3.Text = "Under Alarm 1"
            Me.Label2.Text = "Action"
            Me.EditConfig5.CName = "SetVal"
            Me.EditConfig6.CName = "Return"
            Me.EditConfig7.CName = "Delay"

            Me.CheckBox4.Text = "Under Alarm 2"
            Me.Label3.Text = "Action"
            Me.EditConfig8.CName = "SetVal"
            Me.EditConfig9.CName = "Return"
            Me.EditConfig10.CName = "Delay"
        End If
    End Sub
#End Region

#Region "传感器选择改变之后，曲线类型及单位会联动发生变化"
    ''' <summary>
    ''' Tmp preserves the current curve-type index across the list rebuild; no selection (-1) is
    ''' treated as 0. Every case applies the same -100 to 1000 limits to the eight set and return
    ''' editors and changes only the unit text. The delay editors (2, 4, 7, 10) are never touched. A
    ''' type index outside 0 to 5 changes nothing.
    ''' </summary>
    Private Sub ComboBox0_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox0.SelectedIndexChanged
        Dim Tmp As Integer
        Tmp = Me.ComboBox1.SelectedIndex
        If Tmp = -1 Then Tmp = 0
        Select Case Me.ComboBox0.SelectedIndex

            Case 0
                ' Type 0 disables Panel0 and Panel5 but still loads the temperature list and °C
                ' limits.
                Me.Panel0.Enabled = False
                Me.Panel5.Enabled = False
                '所有可编程传感器
                AddComboItem(Me.ComboBox1, Temperature_C, Temperature_TW, Temperature_E)
                ' Keeps the old curve index when it fits the new list, otherwise falls back to 0.
                ' For example, Tmp = 3 with a two-item list gives index 0, while Tmp = 1 keeps
                ' index 1.
                If Tmp >= ComboBox1.Items.Count Then
                    Me.ComboBox1.SelectedIndex = 0
                Else
                    Me.ComboBox1.SelectedIndex = Tmp
                End If


                ' CTrackMin and CTrackMax repeat the bounds written in the CRange text; change
                ' both together.
                Me.EditConfig1.CRange = "((-100)-1000)°C"
                Me.EditConfig1.CUnit = "°C"
                Me.EditConfig1.CTrackMax = 1000
                Me.EditConfig1.CTrackMin = -100
                Me.EditConfig_1.CRange = "((-100)-1000)°C"
                Me.EditConfig_1.CUnit = "°C"
                Me.EditConfig_1.CTrackMax = 1000
                Me.EditConfig_1.CTrackMin = -100
                Me.EditConfig3.CRange = "((-100)-1000)°C"
                Me.EditConfig3.CUnit = "°C"
                Me.EditConfig3.CTrackMax = 1000
                Me.EditConfig3.CTrackMin = -100
                Me.EditConfig_2.CRange = "((-100)-1000)°C"
                Me.EditConfig_2.CUnit = "°C"
                Me.EditConfig_2.CTrackMax = 1000
                Me.EditConfig_2.CTrackMin = -100
                Me.EditConfig5.CRange = "((-100)-1000)°C"
                Me.EditConfig5.CUnit = "°C"
                Me.EditConfig5.CTrackMax = 1000
                Me.EditConfig5.CTrackMin = -100
                Me.EditConfig6.CRange = "((-100)-1000)°C"
                Me.EditConfig6.CUnit = "°C"
                Me.EditConfig6.CTrackMax = 1000
                Me.EditConfig6.CTrackMin = -100
                Me.EditConfig8.CRange = "((-100)-1000)°C"
                Me.EditConfig8.CUnit = "°C"
                Me.EditConfig8.CTrackMax = 1000
                Me.EditConfig8.CTrackMin = -100
                Me.EditConfig9.CRange = "((-100)-1000)°C"
                Me.EditConfig9.CUnit = "°C"
                Me.EditConfig9.CTrackMax = 1000
                Me.EditConfig9.CTrackMin = -100
            ' Type 1 has the same list and limits as type 0 but enables both panels.
            Case 1
                Me.Panel0.Enabled = True
                Me.Panel5.Enabled = True
                AddComboItem(Me.ComboBox1, Temperature_C, Temperature_TW, Temperature_E)
                If Tmp >= ComboBox1.Items.Count Then
                    Me.ComboBox1.SelectedIndex = 0
                Else
                    Me.ComboBox1.SelectedIndex = Tmp
                End If

                Me.EditConfig1.CRange = "((-100)-1000)°C"
                Me.EditConfig1.CUnit = "°C"
                Me.EditConfig1.CTrackMax = 1000
                Me.EditConfig1.CTrackMin = -100
                Me.EditConfig_1.CRange = "((-100)-1000)°C"
                Me.EditConfig_1.CUnit = "°C"
                Me.EditConfig_1.CTrackMax = 1000
                Me.EditConfig_1.CTrackMin = -100
                Me.EditConfig3.CRange = "((-100)-1000)°C"
                Me.EditConfig3.CUnit = "°C"
                Me.EditConfig3.CTrackMax = 1000
                Me.EditConfig3.CTrackMin = -100
                Me.EditConfig_2.CRange = "((-100)-1000)°C"
                Me.EditConfig_2.CUnit = "°C"
                Me.EditConfig_2.CTrackMax = 1000
                Me.EditConfig_2.CTrackMin = -100
                Me.EditConfig5.CRange = "((-100)-1000)°C"
                Me.EditConfig5.CUnit = "°C"
                Me.EditConfig5.CTrackMax = 1000
                Me.EditConfig5.CTrackMin = -100
                Me.EditConfig6.CRange = "((-100)-1000)°C"
                Me.EditConfig6.CUnit = "°C"
                Me.EditConfig6.CTrackMax = 1000
                Me.EditConfig6.CTrackMin = -100
                Me.EditConfig8.CRange = "((-100)-1000)°C"
                Me.EditConfig8.CUnit = "°C"
                Me.EditConfig8.CTrackMax = 1000
                Me.EditConfig8.CTrackMin = -100
                Me.EditConfig9.CRange = "((-100)-1000)°C"
                Me.EditConfig9.CUnit = "°C"
                Me.EditConfig9.CTrackMax = 1000
                Me.EditConfig9.CTrackMin = -100
            Case 2
                Me.Panel0.Enabled = True
                Me.Panel5.Enabled = True
                ' Type 2 switches the curve list to the pressure items and the unit to kPa.
                AddComboItem(Me.ComboBox1, Pressure_C, Pressure_TW, Pressure_E)
                If Tmp >= ComboBox1.Items.Count Then
                    Me.ComboBox1.SelectedIndex = 0
                Else
                    Me.ComboBox1.SelectedIndex = Tmp
                End If
                Me.EditConfig1.CRange = "((-100)-1000)kPa"
                Me.EditConfig1.CUnit = "kPa"
                Me.EditConfig1.CTrackMax = 1000
                Me.EditConfig1.CTrackMin = -100
                Me.EditConfig_1.CRange = "((-100)-1000)kPa"
                Me.EditConfig_1.CUnit = "kPa"
                Me.EditConfig_1.CTrackMax = 1000
                Me.EditConfig_1.CTrackMin = -100
                Me.EditConfig3.CRange = "((-100)-1000)kPa"
                Me.EditConfig3.CUnit = "kPa"
                Me.EditConfig3.CTrackMax = 1000
                Me.EditConfig3.CTrackMin = -100
                Me.EditConfig_2.CRange = "((-100)-1000)kPa"
                Me.EditConfig_2.CUnit = "kPa"
                Me.EditConfig_2.CTrackMax = 1000
                Me.EditConfig_2.CTrackMin = -100
                Me.EditConfig5.CRange = "((-100)-1000)kPa"
                Me.EditConfig5.CUnit = "kPa"
                Me.EditConfig5.CTrackMax = 1000
                Me.EditConfig5.CTrackMin = -100
                Me.EditConfig6.CRange = "((-100)-1000)kPa"
                Me.EditConfig6.CUnit = "kPa"
                Me.EditConfig6.CTrackMax = 1000
                Me.EditConfig6.CTrackMin = -100
                Me.EditConfig8.CRange = "((-100)-1000)kPa"
                Me.EditConfig8.CUnit = "kPa"
                Me.EditConfig8.CTrackMax = 1000
                Me.EditConfig8.CTrackMin = -100
                Me.EditConfig9.CRange = "((-100)-1000)kPa"
                Me.EditConfig9.CUnit = "kPa"
                Me.EditConfig9.CTrackMax = 1000
                Me.EditConfig9.CTrackMin = -100
            Case 3
                Me.Panel0.Enabled = True
                Me.Panel5.Enabled = True
                ' Type 3 uses the level items and a % unit.
                AddComboItem(Me.ComboBox1, Level_C, Level_TW, Level_E)
                If Tmp >= ComboBox1.Items.Count Then
                    Me.ComboBox1.SelectedIndex = 0
                Else
                    Me.ComboBox1.SelectedIndex = Tmp
                End If
                Me.EditConfig1.CRange = "((-100)-1000)%"
                Me.EditConfig1.CUnit = "%"
                Me.EditConfig1.CTrackMax = 1000
                Me.EditConfig1.CTrackMin = -100
                Me.EditConfig_1.CRange = "((-100)-1000)%"
                Me.EditConfig_1.CUnit = "%"
                Me.EditConfig_1.CTrackMax = 1000
                Me.EditConfig_1.CTrackMin = -100
                Me.EditConfig3.CRange = "((-100)-1000)%"
                Me.EditConfig3.CUnit = "%"
                Me.EditConfig3.CTrackMax = 1000
                Me.EditConfig3.CTrackMin = -100
                Me.EditConfig_2.CRange = "((-100)-1000)%"
                Me.EditConfig_2.CUnit = "%"
                Me.EditConfig_2.CTrackMax = 1000
                Me.EditConfig_2.CTrackMin = -100
                Me.EditConfig5.CRange = "((-100)-1000)%"
                Me.EditConfig5.CUnit = "%"
                Me.EditConfig5.CTrackMax = 1000
                Me.EditConfig5.CTrackMin = -100
                Me.EditConfig6.CRange = "((-100)-1000)%"
                Me.EditConfig6.CUnit = "%"
                Me.EditConfig6.CTrackMax = 1000
                Me.EditConfig6.CTrackMin = -100
                Me.EditConfig8.CRange = "((-100)-1000)%"
                Me.EditConfig8.CUnit = "%"
                Me.EditConfig8.CTrackMax = 1000
                Me.EditConfig8.CTrackMin = -100
                Me.EditConfig9.CRange = "((-100)-1000)%"
                Me.EditConfig9.CUnit = "%"
                Me.EditConfig9.CTrackMax = 1000
                Me.EditConfig9.CTrackMin = -100
            Case 4            '功率变送器
                Me.Panel0.Enabled = True
                Me.Panel5.Enabled = True
                ' Type 4 uses the GLBSQ items with a % unit.
                AddComboItem(Me.ComboBox1, GLBSQ_C, GLBSQ_TW, GLBSQ_E)
                If Tmp >= ComboBox1.Items.Count Then
                    Me.ComboBox1.SelectedIndex = 0
                Else
                    Me.ComboBox1.SelectedIndex = Tmp
                End If

                Me.EditConfig1.CRange = "((-100)-1000)%"
                Me.EditConfig1.CUnit = "%"
                Me.EditConfig1.CTrackMax = 1000
                Me.EditConfig1.CTrackMin = -100
                Me.EditConfig_1.CRange = "((-100)-1000)%"
                Me.EditConfig_1.CUnit = "%"
                Me.EditConfig_1.CTrackMax = 1000
                Me.EditConfig_1.CTrackMin = -100
                Me.EditConfig3.CRange = "((-100)-1000)%"
                Me.EditConfig3.CUnit = "%"
                Me.EditConfig3.CTrackMax = 1000
                Me.EditConfig3.CTrackMin = -100
                Me.EditConfig_2.CRange = "((-100)-1000)%"
                Me.EditConfig_2.CUnit = "%"
                Me.EditConfig_2.CTrackMax = 1000
                Me.EditConfig_2.CTrackMin = -100
                Me.EditConfig5.CRange = "((-100)-1000)%"
                Me.EditConfig5.CUnit = "%"
                Me.EditConfig5.CTrackMax = 1000
                Me.EditConfig5.CTrackMin = -100
                Me.EditConfig6.CRange = "((-100)-1000)%"
                Me.EditConfig6.CUnit = "%"
                Me.EditConfig6.CTrackMax = 1000
                Me.EditConfig6.CTrackMin = -100
                Me.EditConfig8.CRange = "((-100)-1000)%"
                Me.EditConfig8.CUnit = "%"
                Me.EditConfig8.CTrackMax = 1000
                Me.EditConfig8.CTrackMin = -100
                Me.EditConfig9.CRange = "((-100)-1000)%"
                Me.EditConfig9.CUnit = "%"
                Me.EditConfig9.CTrackMax = 1000
                Me.EditConfig9.CTrackMin = -100
            Case 5                    '角度
                Me.Panel0.Enabled = True
                Me.Panel5.Enabled = True
                ' Type 5 uses the JD items with a W/m2 unit.
                AddComboItem(Me.ComboBox1, JD_C, JD_TW, JD_E)
                If Tmp >= ComboBox1.Items.Count Then
                    Me.ComboBox1.SelectedIndex = 0
                Else
                    Me.ComboBox1.SelectedIndex = Tmp
                End If

                Me.EditConfig1.CRange = "((-100)-1000)W/m2"
                Me.EditConfig1.CUnit = "W/m2"
                Me.EditConfig1.CTrackMax = 1000
                Me.EditConfig1.CTrackMin = -100
                Me.EditConfig_1.CRange = "((-100)-1000)W/m2"
                Me.EditConfig_1.CUnit = "W/m2"
                Me.EditConfig_1.CTrackMax = 1000
                Me.EditConfig_1.CTrackMin = -100
                Me.EditConfig3.CRange = "((-100)-1000)W/m2"
                Me.EditConfig3.CUnit = "W/m2"
                Me.EditConfig3.CTrackMax = 1000
                Me.EditConfig3.CTrackMin = -100
                Me.EditConfig_2.CRange = "((-100)-1000)W/m2"
                Me.EditConfig_2.CUnit = "W/m2"
                Me.EditConfig_2.CTrackMax = 1000
                Me.EditConfig_2.CTrackMin = -100
                Me.EditConfig5.CRange = "((-100)-1000)W/m2"
                Me.EditConfig5.CUnit = "W/m2"
                Me.EditConfig5.CTrackMax = 1000
                Me.EditConfig5.CTrackMin = -100
                Me.EditConfig6.CRange = "((-100)-1000)W/m2"
                Me.EditConfig6.CUnit = "W/m2"
                Me.EditConfig6.CTrackMax = 1000
                Me.EditConfig6.CTrackMin = -100
                Me.EditConfig8.CRange = "((-100)-1000)W/m2"
                Me.EditConfig8.CUnit = "W/m2"
                Me.EditConfig8.CTrackMax = 1000
                Me.EditConfig8.CTrackMin = -100
                Me.EditConfig9.CRange = "((-100)-1000)W/m2"
                Me.EditConfig9.CUnit = "W/m2"
                Me.EditConfig9.CTrackMax = 1000
                Me.EditConfig9.CTrackMin = -100
        End Select
    End Sub
#End Region

#Region "如果是液位,油压那么曲线按钮要使能，否则要禁止"
    ''' <summary>
    ''' For sensor types 1, 2 and 3, the curve button is disabled only when curve index 0 is chosen;
    ''' any other index, including -1, enables it. For other sensor types Button1 keeps whatever
    ''' state it already had.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Select Case Me.ComboBox0.SelectedIndex
            Case 1
                If Me.ComboBox1.SelectedIndex = 0 Then
                    Me.Button1.Enabled = False
                Else
                    Me.Button1.Enabled = True
                End If
            Case 2
                If Me.ComboBox1.SelectedIndex = 0 Then
                    Me.Button1.Enabled = False
                Else
                    Me.Button1.Enabled = True
                End If
            Case 3
                If Me.ComboBox1.SelectedIndex = 0 Then
                    Me.Button1.Enabled = False
                Else
                    Me.Button1.Enabled = True
                End If
        End Select

    End Sub
#End Region

#Region "4组的过大小告警判断"
    ''' <summary>
    ''' Each alarm checkbox enables its own panel. Panel1 to Panel4 follow CheckBox1 to CheckBox4,
    ''' and the handlers also run when ReadValue sets Checked.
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

#End Region

#Region "油压,液位曲线画图按钮"
    ''' <summary>
    ''' Hands all curve parameters to Frm_curve through the shared CurveDefine object rather than
    ''' through arguments, so every field must be set before the form is shown.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        CurveDefine.Curve_Caption = GroupBox1.Text                                    '窗体标题
        CurveDefine.Curve_Index = ComboBox1.SelectedIndex                         '下拉菜单的索引
        CurveDefine.Curve_Name = ComboBox1.Text                                      '下拉菜单的名称
        CurveDefine.Curve_Pro = True                                                         '可编程传感器
        ' Passes BigConfig_Sensor itself, so the curve form works on this sensor's block of the
        ' list.
        CurveDefine.CurBigConfig = BigConfig_Sensor

        ' Curve X data starts at offset 23 and Y data at offset 31 of the block. For sensor 2
        ' these give BaseX = 23 + 39 = 62 and BaseY = 31 + 39 = 70.
        CurveDefine.Curve_Pro_BaseX = 23 + (CurveDefine.ProgramSensorID - 1) * 39          '基本地址
        CurveDefine.Curve_Pro_BaseY = 31 + (CurveDefine.ProgramSensorID - 1) * 39          '基本地址

        ' The sensor type picks Curve_Type. Within each type, curve index 1, 2 or 3 sets
        ' Curve_User to True with 自定义电阻曲线, 自定义4_20mA or 自定义0_5V respectively. Any other index sets
        ' Curve_User to False with a placeholder name.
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
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电阻曲线       '其他情况没有意义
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
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电阻曲线       '其他情况没有意义
                End If
            Case 4
                CurveDefine.Curve_Type = _Curve_Type.功率变送器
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
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电阻曲线       '其他情况没有意义
                End If
            Case 5
                CurveDefine.Curve_Type = _Curve_Type.角度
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
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电阻曲线       '其他情况没有意义
                End If
            ' Covers sensor types 0 and 1 and no selection, all of which are treated as 温度.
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
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电阻曲线       '其他情况没有意义
                End If
        End Select

        ' ShowDialog blocks until the curve form closes. The curve index is then read back from
        ' CurveDefine, so a change made there is reflected in ComboBox1 and re-runs its
        ' SelectedIndexChanged handler if it differs. The form is disposed only after that read.
        Dim from As New Frm_curve
        from.ShowDialog()
        Me.ComboBox1.SelectedIndex = CurveDefine.Curve_Index
        from.Dispose()
    End Sub
#End Region

#Region "字符串限制"
    ''' <summary>
    ''' Rechecks on every edit, passing 20 as the byte limit for the sensor name that WriteValue
    ''' stores.
    ''' </summary>
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ChkTxtMaxByte(Me.TextBox1, 20)
    End Sub
#End Region

#Region "跳出"
    ''' <summary>
    ''' Entering Panel_0 or the form itself moves focus to Panel_0, taking it away from any editor
    ''' that held it.
    ''' </summary>
    Private Sub Panel_0_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_0.MouseEnter, Me.MouseEnter
        Me.Panel_0.Focus()
    End Sub

    ''' <summary>
    ''' Returning the current AutoScrollPosition stops the form from scrolling to a control when it
    ''' gains focus, so the view stays where the user left it.
    ''' </summary>
    Protected Overrides Function ScrollToControl(ByVal activeControl As System.Windows.Forms.Control) As System.Drawing.Point
        Return Me.AutoScrollPosition
    End Function
#End Region

End Class
