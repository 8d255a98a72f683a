' Edits temperature-sensor settings held in the shared config lists BigConfig_1000, BigConfig_2000
' and BigConfig_1101. Values are copied into combo boxes, a check box and EditConfig controls, and
' later copied back. On load the form fills the combos, sets its captions for the current language
' and reads the values. When the form is enabled again it reads or writes depending on
' ReadValueFlag, and closing always writes. Both buttons work from the curve type chosen in
' ComboBox1, and temperature fields show a Fahrenheit equivalent.
Imports NorleNix.Common

Public Class Frm_TemperatureSensor

    ''' <summary>
    ''' Acts only when the form becomes enabled. ReadValueFlag picks the direction: True reloads the
    ''' controls from the config lists, False pushes the control values into them.
    ''' </summary>
    Private Sub Frm_Mains_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled = True Then
            If ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_Mains_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Closing always writes back, so edits reach the shared lists without any separate save
        ' step.
        WriteValue()
    End Sub

    Private Sub Frm_Mains_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The combos are filled before ReadValue runs, because setting SelectedIndex past the item
        ' count throws, which would end ReadValue in its catch block.
        Common_400N.AddComboItem(Me.ComboBox1, ParaSet_400N.Temperature_C, ParaSet_400N.Temperature_TW, ParaSet_400N.Temperature_E)
        Common_400N.AddComboItem(Me.ComboBox2, ParaSet_400N.Sensor_Action_C, ParaSet_400N.Sensor_Action_TW, ParaSet_400N.Sensor_Action_E)
        Common_400N.AddComboItem(Me.ComboBox3, ParaSet_400N.HighTempShutdown_Action_C, ParaSet_400N.HighTempShutdown_Action_TW, ParaSet_400N.HighTempShutdown_Action_E)
        Linguister()
        ReadValue()
    End Sub

    ''' <summary>
    ''' Copies config entries into the controls in a fixed order. The first exception stops all
    ''' later assignments and shows a single message box, so the remaining controls keep their old
    ''' values.
    ''' </summary>
    Private Sub ReadValue()
        Try
            Me.ComboBox1.SelectedIndex = BigConfig_1000.ConfigList(81).IndataValue
            Me.ComboBox2.SelectedIndex = BigConfig_1000.ConfigList(43).IndataValue
            Me.ComboBox3.SelectedIndex = BigConfig_2000.ConfigList(34).IndataValue
            Me.EditConfig_1.CValue = BigConfig_1000.ConfigList(29).IndataValue
            Me.EditConfig_7.CValue = BigConfig_2000.ConfigList(44).IndataValue
            Me.EditConfig_2.CValue = BigConfig_2000.ConfigList(3).IndataValue
            Me.EditConfig_3.CValue = BigConfig_2000.ConfigList(4).IndataValue
            Me.EditConfig_4.CValue = BigConfig_2000.ConfigList(5).IndataValue
            ' One BigConfig_1101 entry packs two bytes: the high byte goes to EditConfig_6 and the
            ' low byte to EditConfig_5. For example, 23080 (0x5A28) gives 90 and 40.
            Me.EditConfig_6.CValue = BigConfig_1101.ConfigList(0).IndataValue >> 8
            Me.EditConfig_5.CValue = BigConfig_1101.ConfigList(0).IndataValue And &HFF
            ' Only a stored value of exactly 1 checks the box; any other value leaves it
            ' unchecked.
            Me.CheckBox1.Checked = IIf(BigConfig_1000.ConfigList(68).IndataValue = 1, True, False)
        Catch ex As Exception
            MsgBox(Me.Text + " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors ReadValue entry for entry. As there, the first exception skips every later write and
    ''' shows one message box.
    ''' </summary>
    Private Sub WriteValue()
        Try
            BigConfig_1000.ConfigList(81).IndataValue = Me.ComboBox1.SelectedIndex
            BigConfig_1000.ConfigList(43).IndataValue = Me.ComboBox2.SelectedIndex
            BigConfig_2000.ConfigList(34).IndataValue = Me.ComboBox3.SelectedIndex
            BigConfig_1000.ConfigList(29).IndataValue = Me.EditConfig_1.CValue
            BigConfig_2000.ConfigList(44).IndataValue = Me.EditConfig_7.CValue
            BigConfig_2000.ConfigList(3).IndataValue = Me.EditConfig_2.CValue
            BigConfig_2000.ConfigList(4).IndataValue = Me.EditConfig_3.CValue
            BigConfig_2000.ConfigList(5).IndataValue = Me.EditConfig_4.CValue
            ' Rebuilds the packed entry split in ReadValue: 90 * 256 + 40 = 23080.
            BigConfig_1101.ConfigList(0).IndataValue = Me.EditConfig_6.CValue * 256 + Me.EditConfig_5.CValue
            BigConfig_1000.ConfigList(68).IndataValue = IIf(Me.CheckBox1.Checked, 1, 0)
        Catch ex As Exception
            MsgBox(Me.Text + " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Sets simplified Chinese or traditional Chinese captions, and English for any other Language
    ''' value. EditConfig_1 always gets the shutdown wording here, whatever the check box state.
    ''' </summary>
    Public Sub Linguister()
        If Language = _Language.简体中文 Then
            GroupBox1.Text = "温度传感器"
            Label1.Text = "曲线类型"
            Label2.Text = "开路动作"
            Label3.Text = "温度高停机动作"
            CheckBox1.Text = "温度高禁止停机使能"
            EditConfig_1.CName = "水温过高阈值(停机)"
            EditConfig_7.CName = "水温高警告阈值"
            EditConfig_2.CName = "加热器打开阈值"
            EditConfig_3.CName = "加热器关闭阈值"
            EditConfig_4.CName = "最长加热时间"
            EditConfig_6.CName = "冷却风机开阈值"
            EditConfig_5.CName = "冷却风机关阈值"
        ElseIf Language = _Language.繁体中文 Then
            GroupBox1.Text = "溫度傳感器"
            Label1.Text = "曲綫類型"
            Label2.Text = "開路動作"
            Label3.Text = "溫度高停機動作"
            CheckBox1.Text = "溫度高禁止停機使能"
            EditConfig_1.CName = "水溫過高閾值(停機)"
            EditConfig_7.CName = "水溫高警告閾值"
            EditConfig_2.CName = "加熱器打開閾值"
            EditConfig_3.CName = "加熱器關閉閾值"
            EditConfig_4.CName = "最長加熱時間"
            EditConfig_6.CName = "冷却風機開閾值"
            EditConfig_5.CName = "冷却風機關閾值"
        Else
            GroupBox1.Text = "Temperature Sensor"
            Label1.Text = "Curve Type"
            Label2.Text = "Open Circuit Action"
            Label3.Text = "High Temp. Action"
            CheckBox1.Text = "High Temperature Stop Inhibit"
            EditConfig_1.CName = "High Temp.(Shutdown)"
            EditConfig_7.CName = "High Temp. Warning"
            EditConfig_2.CName = "Heater On SetValue"
            EditConfig_3.CName = "Heater Off SetValue"
            EditConfig_4.CName = "Max Time"
            EditConfig_6.CName = "Cooler On SetValue"
            EditConfig_5.CName = "Cooler Off SetValue"
        End If
    End Sub

    ''' <summary>
    ''' Loads the shared CurveDefine with the current curve choice, then shows Frm_curve modally.
    ''' Indexes 1, 9 and 10 are flagged as user curves, each with its custom definition name; all
    ''' other indexes are flagged as not user curves.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        CurveDefine.Curve_Caption = Me.GroupBox1.Text
        CurveDefine.Curve_Index = Me.ComboBox1.SelectedIndex
        CurveDefine.Curve_Name = Me.ComboBox1.Text
        CurveDefine.Sensor_Type = _Sensor_Type.温度
        Select Case ComboBox1.SelectedIndex
            Case 1
                CurveDefine.Curve_User = True
                CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电阻曲线
            Case 9
                CurveDefine.Curve_User = True
                CurveDefine.Curve_DefineName = _Curve_DefineName.自定义4_20mA
            Case 10
                CurveDefine.Curve_User = True
                CurveDefine.Curve_DefineName = _Curve_DefineName.自定义0_5V
            Case Else
                CurveDefine.Curve_User = False
        End Select
        Dim FrmCurve As New Frm_curve
        FrmCurve.ShowDialog()
        ' Takes Curve_Index back after the dialog closes, so any change the dialog made to it
        ' becomes the combo selection.
        Me.ComboBox1.SelectedIndex = CurveDefine.Curve_Index
        FrmCurve.Dispose()
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Indexes 0, 11 and 12 disable both curve buttons; every other index enables them.
        If Me.ComboBox1.SelectedIndex = 0 Or Me.ComboBox1.SelectedIndex = 11 Or Me.ComboBox1.SelectedIndex = 12 Then
            Me.Button1.Enabled = False
            Me.Button2.Enabled = False
        Else
            Me.Button1.Enabled = True
            Me.Button2.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Switches EditConfig_1's caption between the warning and shutdown wording in the current
    ''' language. Checking the inhibit box makes the threshold read as a warning.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If Language = _Language.简体中文 Then
            If Me.CheckBox1.Checked = True Then
                Me.EditConfig_1.CName = "水温过高阈值(警告)"
            Else
                Me.EditConfig_1.CName = "水温过高阈值(停机)"
            End If
        ElseIf Language = _Language.繁体中文 Then
            If Me.CheckBox1.Checked = True Then
                Me.EditConfig_1.CName = "水溫過高閾值(警告)"
            Else
                Me.EditConfig_1.CName = "水溫過高閾值(停機)"
            End If
        Else
            If Me.CheckBox1.Checked = True Then
                Me.EditConfig_1.CName = "High Temp.(Warning)"
            Else
                Me.EditConfig_1.CName = "High Temp.(Shutdown)"
            End If
        End If
    End Sub

    ''' <summary>
    ''' After OK, any index above 1 is reset to 1 before the points are stored.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If FrmSelectCurve.ShowDialog = DialogResult.OK Then
            If Me.ComboBox1.SelectedIndex > 1 Then
                Me.ComboBox1.SelectedIndex = 1
            End If
            ' Writes eight points of selectCurve: X times ten into entries 5 to 12 and Y into
            ' entries 13 to 20. For example, an X of 2.5 is stored as 25.
            For i As Byte = 0 To 7
                BigConfig_1101.ConfigList(5 + i).IndataValue = selectCurve.PointXY(i).X * 10
                BigConfig_1101.ConfigList(13 + i).IndataValue = selectCurve.PointXY(i).Y
            Next
        End If
    End Sub

    ''' <summary>
    ''' Handles six of the EditConfig controls; EditConfig_4, the heating-time field, is not
    ''' included. The sender is cast so that one handler serves all six.
    ''' </summary>
    Private Sub EditConfig_5_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
EditConfig_7.CValueChange, EditConfig_6.CValueChange, EditConfig_5.CValueChange, EditConfig_3.CValueChange, EditConfig_2.CValueChange, EditConfig_1.CValueChange
        Dim editConfig As UserControl.EditConfig_
        editConfig = CType(sender, UserControl.EditConfig_)
        ' Fahrenheit is 32 + C * 1.8, and the "###" format drops the decimals. For example, 100
        ' displays as "100°C(212°F)".
        editConfig.CView = editConfig.CValue & "°C" & "(" & Format(32 + editConfig.CValue * 1.8, "###") & "°F)"
    End Sub
End Class
