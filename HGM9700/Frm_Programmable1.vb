' Edits one programmable sensor's settings, kept in BigConfig_Sensor.ConfigList: entries 159–181
' hold the sensor kind, curve, open action and four alarm groups; 198 onward holds the custom
' name; 182–197 hold curve points. Load fills the lists, applies the language texts, then
' ReadValue copies the config into the controls. WriteValue copies the controls back when the form
' closes, and also when it is re-enabled while ReadValueFlag is false. The sensor choice drives
' the curve list, units and ranges; the curve choice enables the curve buttons. Button1 passes the
' curve context to Frm_curve through the shared CurveDefine object, and Button2 writes eight
' chosen points straight into the config.
Imports System.Windows.Forms
Imports NorleNix

''' <summary>
''' The form holds no fields of its own: every value lives in BigConfig_Sensor, so other forms that
''' touch the same entries see its edits only after WriteValue runs.
''' </summary>
Public Class Frm_Programmable1

    ''' <summary>
    ''' Runs only when the form becomes enabled; disabling it does nothing. ReadValueFlag picks the
    ''' direction: when set, the controls are refreshed from the config, otherwise the config takes
    ''' the current control values.
    ''' </summary>
    Private Sub Frm_Programmable1_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.EnabledChanged
        If Enabled Then
            If ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Writes the controls back on close, so edits made since the last enable change are not lost.
    ''' </summary>
    Private Sub Frm_Programmable1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub
    ''' <summary>
    ''' Lists must be filled before ReadValue assigns SelectedIndex values, or those assignments
    ''' throw and ReadValue reports an error.
    ''' </summary>
    Private Sub Frm_Programmable1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AddComboItem(ComboBox0, Sensor_Type_C, Sensor_Type_TW, Sensor_Type_E)
        AddComboItem(ComboBox1, Temperature_C, Temperature_TW, Temperature_E)
        AddComboItem(ComboBox2, Action_C, Action_TW, Action_E)

        ' ComboBox3 through ComboBox6 take the same action list as ComboBox2, so a stored action
        ' index has the same meaning in every alarm group.
        AddComboItem(ComboBox4, Action_C, Action_TW, Action_E)
        AddComboItem(ComboBox3, Action_C, Action_TW, Action_E)
        AddComboItem(ComboBox5, Action_C, Action_TW, Action_E)
        AddComboItem(ComboBox6, Action_C, Action_TW, Action_E)
        ' Runs after ComboBox0 is filled, so the sensor entry it appends comes after the items
        ' added at the start of Load.
        Linguister()
        ' Loads the stored values only once every list and caption is in place.
        ReadValue()
    End Sub
    ''' <summary>
    ''' The alarm groups follow one layout of five entries: enable flag, set value, return value,
    ''' delay, then action. Group one uses 162–166, and the next groups start at 167, 172 and 177.
    ''' The sensor kind must be assigned before the curve, because ComboBox0_SelectedIndexChanged
    ''' rebuilds ComboBox1 and picks its own curve index. Any exception stops the copy at that line,
    ''' leaving the later controls with their old values.
    ''' </summary>
    Private Sub ReadValue()
        Try
            ' Setting the sensor index fires ComboBox0_SelectedIndexChanged, which sets units,
            ' ranges and panel states before the curve and alarm values arrive.
            ComboBox0.SelectedIndex = BigConfig_Sensor.ConfigList(159).IndataValue
            ' Overwrites the curve index that the sensor handler chose while rebuilding the list.
            ' A stored value at or beyond the item count throws here.
            ComboBox1.SelectedIndex = BigConfig_Sensor.ConfigList(160).IndataValue
            ComboBox2.SelectedIndex = BigConfig_Sensor.ConfigList(161).IndataValue
            ' Only a stored 1 checks the box; 0 or any other value leaves it unchecked. The change
            ' fires CheckBox1_CheckedChanged, which enables Panel1 to match.
            CheckBox1.Checked = IIf(BigConfig_Sensor.ConfigList(162).IndataValue = 1, True, False)
            ComboBox4.SelectedIndex = BigConfig_Sensor.ConfigList(166).IndataValue
            EditConfig1.CValue = BigConfig_Sensor.ConfigList(163).IndataValue
            EditConfig_1.CValue = BigConfig_Sensor.ConfigList(164).IndataValue
            EditConfig2.CValue = BigConfig_Sensor.ConfigList(165).IndataValue

            CheckBox2.Checked = IIf(BigConfig_Sensor.ConfigList(167).IndataValue = 1, True, False)
            ComboBox3.SelectedIndex = BigConfig_Sensor.ConfigList(171).IndataValue
            EditConfig3.CValue = BigConfig_Sensor.ConfigList(168).IndataValue
            EditConfig_2.CValue = BigConfig_Sensor.ConfigList(169).IndataValue
            EditConfig4.CValue = BigConfig_Sensor.ConfigList(170).IndataValue

            CheckBox3.Checked = IIf(BigConfig_Sensor.ConfigList(172).IndataValue = 1, True, False)
            ComboBox5.SelectedIndex = BigConfig_Sensor.ConfigList(176).IndataValue
            EditConfig5.CValue = BigConfig_Sensor.ConfigList(173).IndataValue
            EditConfig6.CValue = BigConfig_Sensor.ConfigList(174).IndataValue
            EditConfig7.CValue = BigConfig_Sensor.ConfigList(175).IndataValue

            CheckBox4.Checked = IIf(BigConfig_Sensor.ConfigList(177).IndataValue = 1, True, False)
            ComboBox6.SelectedIndex = BigConfig_Sensor.ConfigList(181).IndataValue
            EditConfig8.CValue = BigConfig_Sensor.ConfigList(178).IndataValue
            EditConfig9.CValue = BigConfig_Sensor.ConfigList(179).IndataValue
            EditConfig10.CValue = BigConfig_Sensor.ConfigList(180).IndataValue
            ' Uses the same start entry 198 and count 10 as string2Config in WriteValue; the two
            ' calls must stay in step.
            TextBox1.Text = stringFromConfig(BigConfig_Sensor, 198, 10, False)
        Catch ex As Exception
            ' One message covers every failure in the block, whatever line raised it.
            MsgBox(Text + " - ReadValue() Error!Please Read Config Again.", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    ''' <summary>
    ''' Mirrors ReadValue entry for entry. A list with nothing selected stores -1, and an unchecked
    ''' box stores 0.
    ''' </summary>
    Private Sub WriteValue()
        Try
            BigConfig_Sensor.ConfigList(159).IndataValue = ComboBox0.SelectedIndex
            BigConfig_Sensor.ConfigList(160).IndataValue = ComboBox1.SelectedIndex
            BigConfig_Sensor.ConfigList(161).IndataValue = ComboBox2.SelectedIndex
            ' A checked box stores exactly 1, the only value ReadValue treats as checked.
            BigConfig_Sensor.ConfigList(162).IndataValue = IIf(CheckBox1.Checked, 1, 0)
            BigConfig_Sensor.ConfigList(166).IndataValue = ComboBox4.SelectedIndex
            BigConfig_Sensor.ConfigList(163).IndataValue = EditConfig1.CValue
            BigConfig_Sensor.ConfigList(164).IndataValue = EditConfig_1.CValue
            BigConfig_Sensor.ConfigList(165).IndataValue = EditConfig2.CValue

            BigConfig_Sensor.ConfigList(167).IndataValue = IIf(CheckBox2.Checked, 1, 0)
            BigConfig_Sensor.ConfigList(171).IndataValue = ComboBox3.SelectedIndex
            BigConfig_Sensor.ConfigList(168).IndataValue = EditConfig3.CValue
            BigConfig_Sensor.ConfigList(169).IndataValue = EditConfig_2.CValue
            BigConfig_Sensor.ConfigList(170).IndataValue = EditConfig4.CValue

            BigConfig_Sensor.ConfigList(172).IndataValue = IIf(CheckBox3.Checked, 1, 0)
            BigConfig_Sensor.ConfigList(176).IndataValue = ComboBox5.SelectedIndex
            BigConfig_Sensor.ConfigList(173).IndataValue = EditConfig5.CValue
            BigConfig_Sensor.ConfigList(174).IndataValue = EditConfig6.CValue
            BigConfig_Sensor.ConfigList(175).IndataValue = EditConfig7.CValue

            BigConfig_Sensor.ConfigList(177).IndataValue = IIf(CheckBox4.Checked, 1, 0)
            BigConfig_Sensor.ConfigList(181).IndataValue = ComboBox6.SelectedIndex
            BigConfig_Sensor.ConfigList(178).IndataValue = EditConfig8.CValue
            BigConfig_Sensor.ConfigList(179).IndataValue = EditConfig9.CValue
            BigConfig_Sensor.ConfigList(180).IndataValue = EditConfig10.CValue
            ' Packs the name text back into the entries from 198 that ReadValue reads it from.
            string2Config(TextBox1.Text, BigConfig_Sensor, 198, 10)
        Catch ex As Exception
            MsgBox(Text + " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

#Region "语言加载"
    ''' <summary>
    ''' Common.Language selects the simplified Chinese texts, the traditional Chinese texts, or the
    ''' English texts for any other value. Each branch also appends one entry to ComboBox0, so every
    ''' call adds one more item; Load calls it once, after the shared list is in place.
    ''' </summary>
    Public Sub Linguister()
        If Common.Language = Common._Language.CH Then
            GroupBox1.Text = "可编程传感器1"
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
            '传感器选项
            ComboBox0.Items.Add("可编程输入口14")
        ElseIf Common.Language = Common._Language.TW Then
            GroupBox1.Text = "可編程傳感器1"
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
            '傳感器選項
            ComboBox0.Items.Add("可編程輸入口14")
        Else
            ' The English branch sets the same controls as the two Chinese branches, so a caption
            ' added to one branch needs adding to all three.
            GroupBox1.Text = "Flex. Sensor 1"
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
            '传感器选项
            ComboBox0.Items.Add("Digital Input 14")
        End If
    End Sub
#End Region

#Region "传感器选择改变"
    ''' <summary>
    ''' Keeps the current curve index while ComboBox1 is rebuilt, treating no selection (-1) as 0.
    ''' For sensor indexes 0–3 it reloads the curve list for that kind and restores the old index
    ''' only if it still fits. For example, a saved index of 5 in a new list of 3 items falls back
    ''' to 0. It then sets the unit, range text and track limits 0–1000 on the set and return
    ''' editors; the delay editors are left alone.
    ''' </summary>
    Private Sub ComboBox0_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox0.SelectedIndexChanged
        Dim tmpcurve As Integer = ComboBox1.SelectedIndex
        If tmpcurve = -1 Then
            tmpcurve = 0
        End If
        ' Indexes 0 and 1 both use the temperature list and °C, 2 uses pressure and kPa, and 3
        ' uses level and %. Any other index, including 4 and -1, skips this block and keeps the
        ' previous list and units.
        Select Case ComboBox0.SelectedIndex
            Case 0
                ' Index 0 disables Panel0 and Panel5, but the block after the Select re-enables
                ' Panel5 for every index except 4. Only Panel0 stays disabled for index 0.
                Me.Panel0.Enabled = False
                Me.Panel5.Enabled = False
                AddComboItem(ComboBox1, Temperature_C, Temperature_TW, Temperature_E)
                ' Items.Count is checked after the list is reloaded, so the kept index is tested
                ' against the new list's size.
                If tmpcurve >= ComboBox1.Items.Count Then
                    ComboBox1.SelectedIndex = 0
                Else
                    ComboBox1.SelectedIndex = tmpcurve
                End If

                ' The track limits bound the editor's value, and the range text and unit only
                ' label it. Change all three together.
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
                ' Index 1 has the same list and limits as index 0 but leaves Panel0 enabled.
                Me.Panel0.Enabled = True
                Me.Panel5.Enabled = True
                AddComboItem(ComboBox1, Temperature_C, Temperature_TW, Temperature_E)
                If tmpcurve >= ComboBox1.Items.Count Then
                    ComboBox1.SelectedIndex = 0
                Else
                    ComboBox1.SelectedIndex = tmpcurve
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
                Me.Panel0.Enabled = True
                Me.Panel5.Enabled = True
                ' The pressure curve list replaces the temperature one, so an index valid for
                ' temperature can fall back to 0 here.
                AddComboItem(ComboBox1, Pressure_C, Pressure_TW, Pressure_E)
                If tmpcurve >= ComboBox1.Items.Count Then
                    ComboBox1.SelectedIndex = 0
                Else
                    ComboBox1.SelectedIndex = tmpcurve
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

                Me.Panel0.Enabled = True
                Me.Panel5.Enabled = True
                ' The level list is used with a percent unit and the same 0–1000 limits as the
                ' other kinds.
                AddComboItem(ComboBox1, Level_C, Level_TW, Level_E)
                If tmpcurve >= ComboBox1.Items.Count Then
                    ComboBox1.SelectedIndex = 0
                Else
                    ComboBox1.SelectedIndex = tmpcurve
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
        ' Index 4 disables Panel5 and GroupBox2, GroupBox3, GroupBox5 and GroupBox6. Every other
        ' index, including -1, enables them, overriding the Panel5 setting from case 0.
        If ComboBox0.SelectedIndex = 4 Then
            Me.Panel5.Enabled = False
            Me.GroupBox2.Enabled = False
            Me.GroupBox5.Enabled = False
            Me.GroupBox6.Enabled = False
            Me.GroupBox3.Enabled = False
        Else
            Me.Panel5.Enabled = True
            Me.GroupBox3.Enabled = True
            Me.GroupBox5.Enabled = True
            Me.GroupBox6.Enabled = True
            Me.GroupBox2.Enabled = True
        End If
    End Sub
#End Region

#Region "曲线选择"
    ''' <summary>
    ''' Subtracting 1 maps sensor indexes 1, 2 and 3 to cases 0, 1 and 2; for example, sensor 2
    ''' lands in case 1. All three cases disable Button1 and Button2 for curve index 0 and enable
    ''' them for any other curve. Sensor 0, 4 or no selection leaves the buttons as they were.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Select Case ComboBox0.SelectedIndex - 1
            Case 0
                If ComboBox1.SelectedIndex = 0 Then
                    Me.Button1.Enabled = False
                    Me.Button2.Enabled = False
                Else
                    Me.Button1.Enabled = True
                    Me.Button2.Enabled = True
                End If
            Case 1

                If ComboBox1.SelectedIndex = 0 Then
                    Me.Button1.Enabled = False
                    Me.Button2.Enabled = False
                Else
                    Me.Button1.Enabled = True
                    Me.Button2.Enabled = True
                End If
            Case 2

                If ComboBox1.SelectedIndex = 0 Then
                    Me.Button1.Enabled = False
                    Me.Button2.Enabled = False
                Else
                    Me.Button1.Enabled = True
                    Me.Button2.Enabled = True
                End If
        End Select
    End Sub
#End Region

#Region "CheckBox改变"
    ''' <summary>
    ''' Each alarm checkbox enables its own panel of set, return, delay and action controls. The
    ''' handler fires only when Checked actually changes, including when ReadValue loads the stored
    ''' flag.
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

#Region "曲线定义"
    ''' <summary>
    ''' Fills the shared CurveDefine object before opening the modal Frm_curve, which reads it.
    ''' Curve_Pro_BaseX 182 and Curve_Pro_BaseY 190 are the first config entries of the eight X and
    ''' eight Y points, the same entries Button2 writes.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        CurveDefine.Curve_Caption = Me.GroupBox1.Text
        CurveDefine.Curve_Index = ComboBox1.SelectedIndex
        CurveDefine.Curve_Name = ComboBox1.Text
        CurveDefine.Curve_Pro = True
        CurveDefine.Curve_Pro_BaseX = 182
        CurveDefine.Curve_Pro_BaseY = 190
        ' Subtracting 2 maps sensor 2 to case 0 and sensor 3 to case 1. Every other sensor index,
        ' including 0 and 1, falls to the temperature type.
        Select Case ComboBox0.SelectedIndex - 2
            Case 0
                CurveDefine.Curve_Type = Define_9700._Curve_Type.油压
                ' Curve indexes 1, 2 and 3 pick the user resistance, 4_20mA and 0_5V definitions
                ' and set Curve_User. Any other index clears Curve_User and defaults the
                ' definition to the resistance curve. The same mapping repeats in each case.
                If ComboBox1.SelectedIndex = 1 Then
                    CurveDefine.Curve_User = True
                    CurveDefine.Curve_DefineName = Define_9700._Curve_DefineName.自定义电阻曲线
                ElseIf ComboBox1.SelectedIndex = 2 Then
                    CurveDefine.Curve_User = True
                    CurveDefine.Curve_DefineName = Define_9700._Curve_DefineName.自定义4_20mA
                ElseIf ComboBox1.SelectedIndex = 3 Then
                    CurveDefine.Curve_User = True
                    CurveDefine.Curve_DefineName = Define_9700._Curve_DefineName.自定义0_5V
                Else
                    CurveDefine.Curve_User = False
                    CurveDefine.Curve_DefineName = Define_9700._Curve_DefineName.自定义电阻曲线
                End If
            Case 1
                CurveDefine.Curve_Type = Define_9700._Curve_Type.液位
                If ComboBox1.SelectedIndex = 1 Then
                    CurveDefine.Curve_User = True
                    CurveDefine.Curve_DefineName = Define_9700._Curve_DefineName.自定义电阻曲线
                ElseIf ComboBox1.SelectedIndex = 2 Then
                    CurveDefine.Curve_User = True
                    CurveDefine.Curve_DefineName = Define_9700._Curve_DefineName.自定义4_20mA
                ElseIf ComboBox1.SelectedIndex = 3 Then
                    CurveDefine.Curve_User = True
                    CurveDefine.Curve_DefineName = Define_9700._Curve_DefineName.自定义0_5V
                Else
                    CurveDefine.Curve_User = False
                    CurveDefine.Curve_DefineName = Define_9700._Curve_DefineName.自定义电阻曲线
                End If

            Case Else
                CurveDefine.Curve_Type = Define_9700._Curve_Type.温度
                If ComboBox1.SelectedIndex = 1 Then
                    CurveDefine.Curve_User = True
                    CurveDefine.Curve_DefineName = Define_9700._Curve_DefineName.自定义电阻曲线
                ElseIf ComboBox1.SelectedIndex = 2 Then
                    CurveDefine.Curve_User = True
                    CurveDefine.Curve_DefineName = Define_9700._Curve_DefineName.自定义4_20mA
                ElseIf ComboBox1.SelectedIndex = 3 Then
                    CurveDefine.Curve_User = True
                    CurveDefine.Curve_DefineName = Define_9700._Curve_DefineName.自定义0_5V
                Else
                    CurveDefine.Curve_User = False
                    CurveDefine.Curve_DefineName = Define_9700._Curve_DefineName.自定义电阻曲线
                End If
        End Select
        ' ShowDialog blocks until Frm_curve closes, so CurveDefine is read back only after the
        ' user is done.
        Dim myfrm As New Frm_curve
        myfrm.ShowDialog()
        ' Takes back whatever curve index Frm_curve left in CurveDefine. This fires
        ' ComboBox1_SelectedIndexChanged, which updates the button states.
        ComboBox1.SelectedIndex = CurveDefine.Curve_Index
        myfrm.Close()
    End Sub
#End Region

#Region "自定义传感器名称改变"
    ''' <summary>
    ''' Checks the name against a 20-unit limit on every edit, so the text that WriteValue packs
    ''' into the entries from 198 is already bounded.
    ''' </summary>
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ChkTxtMaxByte(TextBox1, 20)
    End Sub
#End Region
    ''' <summary>
    ''' Also handles the form's own MouseEnter, so moving the pointer over either gives Panel_0 the
    ''' focus and its wheel input.
    ''' </summary>
    Private Sub Panel_0_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel_0.MouseEnter, Me.MouseEnter
        Me.Panel_0.Focus()
    End Sub

    ''' <summary>
    ''' Returning the current AutoScrollPosition stops the form from jumping to a child control when
    ''' that control takes focus.
    ''' </summary>
    Protected Overrides Function ScrollToControl(ByVal activeControl As System.Windows.Forms.Control) As System.Drawing.Point
        Return Me.AutoScrollPosition
    End Function

    ''' <summary>
    ''' On OK from the shared FrmSelectCurve, a curve index above 1 is lowered to 1, which Button1
    ''' maps to the user resistance curve. The eight X and Y points of Common.selectCurve then go
    ''' directly into entries 182–189 and 190–197. WriteValue never touches these entries, so
    ''' closing the form keeps the copied points.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If Common.FrmSelectCurve.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            If ComboBox1.SelectedIndex > 1 Then
                ComboBox1.SelectedIndex = 1
            End If
            ' A Byte counter is enough for eight points. The X and Y blocks start eight entries
            ' apart, matching the bases given to CurveDefine in Button1_Click.
            For i As Byte = 0 To 7
                BigConfig_Sensor.ConfigList(182 + i).IndataValue = Common.selectCurve.PointXY(i).X
                BigConfig_Sensor.ConfigList(190 + i).IndataValue = Common.selectCurve.PointXY(i).Y
            Next
        End If
    End Sub
End Class
