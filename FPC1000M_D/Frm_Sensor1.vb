' Edits the settings of one sensor, chosen by SensorIndex from six config blocks, and writes them
' back into that block. Load fills the controls from the block. Closing the form, or re-enabling
' it while ReadValueFlag is False, copies them back. ComboBox3 switches the correction field
' between a kPa scale and an MPa scale. The isMPa flag tracks which scale the field's value is
' currently in, so the value is converted only once per switch. Button1 passes the current
' selections to Frm_curve through shared Curve_ variables and is disabled while curve type index 0
' is selected.
Imports NorleNix.Common
Imports NorleNix.SharedFun
Imports System.Windows.Forms

Public Class Frm_Sensor1
    Private indexTag As UInt16
    Private BigConfig_Sensor() As BigConfig
    Private mBigConfig As BigConfig

    Dim isMPa = False

    Private Sub Frm_Sensor1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Positions 0 to 3 are labelled programmable sensors 1 to 4 and positions 4 and 5 extended
        ' sensors 1 and 2; a SensorIndex above 5 throws here, outside any Try.
        BigConfig_Sensor = {BigConfig_3500, BigConfig_3544, BigConfig_3588, BigConfig_3632, BigConfig_3676, BigConfig_3720}
        indexTag = SensorIndex
        mBigConfig = BigConfig_Sensor(indexTag)

        InitForm()
        ReadValue()

        Linguister()
    End Sub

    Private Sub Frm_Sensor1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        WriteValue()
    End Sub

    ''' <summary>
    ''' When the form is re-enabled, ReadValueFlag decides the direction: True reloads the controls
    ''' from the block, False commits the controls into it.
    ''' </summary>
    Private Sub Frm_Sensor1_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.EnabledChanged
        If Me.Enabled = True Then
            If ReadValueFlag = True Then
                ReadValue()
                If ComboBox1.SelectedIndex = 0 Then
                    Button1.Enabled = False
                Else
                    Button1.Enabled = True
                End If
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub InitForm()
        AddComboItem(ComboBox1, Pressure_C, Pressure_TW, Pressure_E)
        AddComboItem(ComboBox2, ActionSensor_C, ActionSensor_TW, ActionSensor_E)
        AddComboItem(ComboBox3, PressureUnit_C, PressureUnit_TW, PressureUnit_E)
    End Sub

    ''' <summary>
    ''' Any exception is swallowed, so a failure partway leaves the controls set before it
    ''' unchanged.
    ''' </summary>
    Private Sub ReadValue()
        Try
            Common_FPC1000M_D.SetComboIndex(ComboBox1, mBigConfig.ConfigList.Item(1).IndataValue)
            Common_FPC1000M_D.SetComboIndex(ComboBox2, mBigConfig.ConfigList.Item(2).IndataValue)
            Common_FPC1000M_D.SetComboIndex(ComboBox3, mBigConfig.ConfigList.Item(20).IndataValue)

            CheckBox1.Checked = IIf(mBigConfig.ConfigList.Item(3).IndataValue = 1, True, False)
            EditConfig_1.CValue = Cint16(mBigConfig.ConfigList.Item(21).IndataValue)
            ' Records that the loaded correction value is already in the MPa scale, so the unit
            ' handler does not divide it again.
            isMPa = IIf(ComboBox3.SelectedIndex = 3, True, False)

            If ComboBox1.SelectedIndex = 0 Then
                Button1.Enabled = False
            Else
                Button1.Enabled = True
            End If

        Catch ex As System.Exception
        End Try
    End Sub

    ''' <summary>
    ''' A combo with no selection (index -1) is skipped, so the stored value stays as it was; the
    ''' ring checkbox is stored as 1 or 0.
    ''' </summary>
    Private Sub WriteValue()
        Try
            If ComboBox1.SelectedIndex >= 0 Then mBigConfig.ConfigList.Item(1).IndataValue = ComboBox1.SelectedIndex
            If ComboBox2.SelectedIndex >= 0 Then mBigConfig.ConfigList.Item(2).IndataValue = ComboBox2.SelectedIndex
            If ComboBox3.SelectedIndex >= 0 Then mBigConfig.ConfigList.Item(20).IndataValue = ComboBox3.SelectedIndex

            mBigConfig.ConfigList.Item(3).IndataValue = IIf(CheckBox1.Checked = True, 1, 0)
            mBigConfig.ConfigList.Item(21).IndataValue = Cuint16(EditConfig_1.CValue)
        Catch ex As System.Exception
        End Try
    End Sub

    Private Sub Linguister()
        If Language = _Language.zh_CN Then
            '简体中文
            Label1.Text = "曲线类型"
            Label2.Text = "开路动作"
            Label3.Text = "显示单位"
            CheckBox1.Text = "振铃使能"

            ' The sensor number shown is 1-based: index 2 shows 3, and index 5 shows extended 2.
            If indexTag < 4 Then
                Me.GroupBox1.Text = "可编程传感器" & indexTag + 1
            Else
                Me.GroupBox1.Text = "扩展传感器" & indexTag - 3
            End If
            EditConfig_1.CName = "修正值"
        Else
            '不作选择默认为英语
            Label1.Text = "Curve Type"
            Label2.Text = "Open Action"
            Label3.Text = "Display Unit"
            CheckBox1.Text = "Ring"

            If indexTag < 4 Then
                Me.GroupBox1.Text = "Flex1ible Sensor " & indexTag + 1
            Else
                Me.GroupBox1.Text = "Extend Sensor " & indexTag - 3
            End If
            EditConfig_1.CName = "Correct"
        End If
    End Sub

    ''' <summary>
    ''' Unit index 3 sends curve type 4 with MPa set, and any other unit sends type 1; the sensor
    ''' number is passed 1-based before the modal dialog opens.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If ComboBox3.SelectedIndex = 3 Then
            Curve_Type = 4
            Curve_MPa = True
        Else
            Curve_Type = 1
            Curve_MPa = False
        End If
        Curve_Caption = Me.Text & "--" & ComboBox1.Text
        Curve_CommBox = ComboBox1
        Curve_Sensor = CType(indexTag + 1, Byte)
        Frm_curve.ShowDialog()
        Frm_curve.Close()
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        If ComboBox1.SelectedIndex = 0 Then
            Button1.Enabled = False
        Else
            Button1.Enabled = True
        End If
    End Sub

    Private Sub EditConfig_1_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_1.CValueChange
        If ComboBox3.SelectedIndex = 3 Then
            ' For example, in MPa mode a value of 25 shows "2.5MPa(362.5psi,25bar)", and in kPa
            ' mode 100 shows "100kPa(14.50psi,1.00bar)".
            EditConfig_1.CView = Format(EditConfig_1.CValue / 10, "0.0") & "MPa(" & Format(EditConfig_1.CValue * 14.5, "0.0") & "psi," & Format(EditConfig_1.CValue, "0") & "bar)"
        Else
            EditConfig_1.CView = EditConfig_1.CValue & "kPa(" & Format(EditConfig_1.CValue * 0.145, "0.00") & "psi," & Format(EditConfig_1.CValue / 100, "0.00") & "bar)"
        End If
    End Sub

    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged
        ' The value is captured before the range and scale properties change, so the conversion
        ' below starts from the value as it stood in the previous unit.
        Dim RawValue = EditConfig_1.CValue

        If ComboBox3.SelectedIndex = 3 Then
            EditConfig_1.CNTScale = 10
            EditConfig_1.CNumIncrement = 0.1
            EditConfig_1.CNumMax = 327.6
            EditConfig_1.CNumMin = -327.6
            EditConfig_1.CNumPoint = 1
            EditConfig_1.CRange = "(-327.6-327.6)MPa"
            EditConfig_1.CUnit = "MPa"
            ' The value converts only on a real change into MPa: a kPa value of 250 becomes 2.5,
            ' and choosing MPa again leaves it alone.
            If isMPa = False Then
                RawValue = RawValue / 100
                EditConfig_1.CValue = Format(RawValue, "0.0")
                isMPa = True
            End If
            EditConfig_1.CView = Format(RawValue / 10, "0.0") & "MPa(" & Format(RawValue * 14.5, "0.0") & "psi," & Format(RawValue, "0") & "bar)"
        Else
            EditConfig_1.CNTScale = 1
            EditConfig_1.CNumIncrement = 1
            EditConfig_1.CNumMax = 3276.0
            EditConfig_1.CNumMin = -3276.0
            EditConfig_1.CNumPoint = 0
            EditConfig_1.CRange = "(-3276-3276)kPa"
            EditConfig_1.CUnit = "kPa"
            ' Switching back multiplies by 100, so 2.5 returns to 250; moving between two non-MPa
            ' units does no scaling.
            If isMPa = True Then
                RawValue = RawValue * 100
                EditConfig_1.CValue = RawValue
                isMPa = False
            End If
            EditConfig_1.CView = RawValue & "kPa(" & Format(RawValue * 0.145, "0.00") & "psi," & Format(RawValue / 100, "0.00") & "bar)"
        End If
    End Sub

End Class
