' Edits the pressure sensor settings stored in the shared BigConfig_2000.ConfigList through two
' combo boxes, two check boxes that each gate a panel, and five numeric edit controls. Load fills
' the combos, sets captions for the current language, then copies stored values into the controls
' with ReadValue. WriteValue copies the controls back into the list when the form closes, and when
' the form is re-enabled while ReadValueFlag is false. Button1 passes the chosen curve to
' Frm_curve through the shared CurveDefine object and takes back whatever index the dialog leaves
' there.
Imports NorleNix.Common
Public Class Frm_PressureSensor
    ''' <summary>
    ''' Acts only when the form turns enabled. ReadValueFlag, set outside this form, chooses the
    ''' direction: True reloads the controls from ConfigList, and False stores the current control
    ''' values into it.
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
    ''' Saving on close keeps the edits in ConfigList even if the form is never enabled again.
    ''' </summary>
    Private Sub Frm_Mains_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    ''' <summary>
    ''' The combos must be filled before ReadValue sets SelectedIndex, because an index outside the
    ''' item count would throw.
    ''' </summary>
    Private Sub Frm_Mains_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        AddComboItem(ComboBox1, Pressure_C, Pressure_TW, Pressure_E)
        AddComboItem(ComboBox2, Sensor_Action_C, Sensor_Action_TW, Sensor_Action_E)
        Linguister()
        ReadValue()
    End Sub

    ''' <summary>
    ''' Each combo assignment has its own Try, so a stored index that the combo cannot show does not
    ''' stop the remaining controls from loading. Only the last error text is kept in Ms. It is
    ''' rethrown at the end, so the user sees one message after everything else has loaded.
    ''' </summary>
    Private Sub ReadValue()
        Dim Fg As Boolean = False
        Dim Ms As String = ""
        Try
            Try
                ComboBox1.SelectedIndex = BigConfig_2000.ConfigList(52).IndataValue
            Catch ex As Exception
                Fg = True
                Ms = ex.ToString
            End Try
            Try
                ComboBox2.SelectedIndex = BigConfig_2000.ConfigList(53).IndataValue
            Catch ex As Exception
                Fg = True
                Ms = ex.ToString
            End Try
            ' A stored 1 checks the box, and any other value leaves it unchecked.
            CheckBox1.Checked = IIf(BigConfig_2000.ConfigList(57).IndataValue = 1, True, False)
            CheckBox2.Checked = IIf(BigConfig_2000.ConfigList(64).IndataValue = 1, True, False)
            EditConfig1.CValue = BigConfig_2000.ConfigList(58).IndataValue
            EditConfig2.CValue = BigConfig_2000.ConfigList(59).IndataValue
            EditConfig3.CValue = BigConfig_2000.ConfigList(65).IndataValue
            EditConfig4.CValue = BigConfig_2000.ConfigList(66).IndataValue
            EditConfig5.CValue = BigConfig_2000.ConfigList(67).IndataValue
            ' The panels are set here because assigning Checked its current value raises no
            ' CheckedChanged, so the handlers below would not run.
            Panel_2.Enabled = CheckBox2.Checked
            Panel_1.Enabled = CheckBox1.Checked
            If Fg Then Throw New Exception(Ms)
        Catch ex As Exception
            MsgBox(Me.Text + " - ReadValue() Error!Please Read Config Again.", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same list indices as ReadValue, and stores each check box as 1 or 0.
    ''' </summary>
    Private Sub WriteValue()
        Try
            Dim m As Integer

            ' SelectedIndex -1 means nothing is selected, so the stored value is left unchanged.
            If ComboBox1.SelectedIndex >= 0 Then BigConfig_2000.ConfigList(52).IndataValue = ComboBox1.SelectedIndex
            If ComboBox2.SelectedIndex >= 0 Then BigConfig_2000.ConfigList(53).IndataValue = ComboBox2.SelectedIndex
            BigConfig_2000.ConfigList(57).IndataValue = IIf(CheckBox1.Checked, 1, 0)
            BigConfig_2000.ConfigList(64).IndataValue = IIf(CheckBox2.Checked, 1, 0)
            BigConfig_2000.ConfigList(58).IndataValue = EditConfig1.CValue
            BigConfig_2000.ConfigList(59).IndataValue = EditConfig2.CValue
            BigConfig_2000.ConfigList(65).IndataValue = EditConfig3.CValue
            BigConfig_2000.ConfigList(66).IndataValue = EditConfig4.CValue
            BigConfig_2000.ConfigList(67).IndataValue = EditConfig5.CValue

            ' For curve types 4 to 14, Edit_OilIn_Curve holds two strings. Each string is read as
            ' eight 5-character fields, where field m starts at character m*5+1; for example, m=2
            ' takes characters 11 to 15. Row 0 fills entries 68 to 75, and row 1 fills entries 76
            ' to 83. Other indices leave these entries untouched.
            Select Case ComboBox1.SelectedIndex
                Case 4 To 14
                    For m = 0 To 7
                        BigConfig_2000.ConfigList(68 + m).IndataValue = Val(Mid$(Edit_OilIn_Curve(0, ComboBox1.SelectedIndex), m * 5 + 1, 5))
                        BigConfig_2000.ConfigList(76 + m).IndataValue = Val(Mid$(Edit_OilIn_Curve(1, ComboBox1.SelectedIndex), m * 5 + 1, 5))
                    Next
            End Select
        Catch ex As Exception
            MsgBox(Me.Text + " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Sets the captions according to the global Language. Any value other than the two Chinese
    ''' options falls through to the English texts.
    ''' </summary>
    Public Sub Linguister()
        If Language = _Language.简体中文 Then
            GroupBox1.Text = "压力传感器"
            Label1.Text = "曲线类型"
            Label2.Text = "开路动作"
            CheckBox1.Text = "过低停机"
            CheckBox2.Text = "过低警告"
            EditConfig1.CName = "设置值"
            EditConfig3.CName = "设置值"
            EditConfig2.CName = "延时值"
            EditConfig5.CName = "延时值"
            EditConfig4.CName = "返回值"
        ElseIf Language = _Language.繁体中文 Then
            GroupBox1.Text = "壓力傳感器"
            Label1.Text = "曲綫類型"
            Label2.Text = "開路動作"
            CheckBox1.Text = "過低停機"
            CheckBox2.Text = "過低警告"
            EditConfig1.CName = "設置值"
            EditConfig3.CName = "設置值"
            EditConfig2.CName = "延時值"
            EditConfig5.CName = "延時值"
            EditConfig4.CName = "返回值"
        Else
            GroupBox1.Text = "Pressure Sensor "
            Label1.Text = "Curve Type"
            Label2.Text = "Open ACT "
            EditConfig5.CName = "Low OP Shutdown"
            GroupBox1.Text = "Pressure Sensor"
            Label1.Text = "Curve Type"
            Label2.Text = "Open ACT"
            CheckBox1.Text = "Under Shutdown"
            CheckBox2.Text = "Under Warn"
            EditConfig1.CName = "SetVal"
            EditConfig3.CName = "SetVal"
            EditConfig2.CName = "Delay"
            EditConfig5.CName = "Delay"
            EditConfig4.CName = "Return"
        End If
    End Sub

    ''' <summary>
    ''' Frm_curve reads the shared CurveDefine, so CurveDefine is filled before the modal dialog
    ''' opens. Indices 1 to 3 set Curve_User with their own kind, and every other index clears
    ''' Curve_User.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        CurveDefine.Curve_Caption = GroupBox1.Text
        CurveDefine.Curve_Index = ComboBox1.SelectedIndex
        CurveDefine.Curve_Name = ComboBox1.Text
        CurveDefine.Curve_Type = _Curve_Type.油压
        Select Case ComboBox1.SelectedIndex
            Case 1
                CurveDefine.Curve_User = True
                CurveDefine.Curve_Pro = False
                CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电阻曲线
            Case 2
                CurveDefine.Curve_User = True
                CurveDefine.Curve_Pro = False
                CurveDefine.Curve_DefineName = _Curve_DefineName.自定义4_20mA
            Case 3
                CurveDefine.Curve_User = True
                CurveDefine.Curve_Pro = False
                CurveDefine.Curve_DefineName = _Curve_DefineName.自定义0_5V
            Case Else
                CurveDefine.Curve_User = False
                CurveDefine.Curve_Pro = False
                CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电阻曲线
        End Select
        Dim sss As New Frm_curve()
        sss.ShowDialog()
        ' The dialog may have changed Curve_Index, so it is copied back here. This fires
        ' SelectedIndexChanged, which updates Button1.
        ComboBox1.SelectedIndex = CurveDefine.Curve_Index
        sss.Close()
        sss.Dispose()
    End Sub

    ''' <summary>
    ''' Index 0 and any index above 14 disable the curve button. Every other index enables it,
    ''' including -1 when nothing is selected.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        If ComboBox1.SelectedIndex = 0 Or ComboBox1.SelectedIndex > 14 Then
            Button1.Enabled = False
        Else
            Button1.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Shows the kPa value with its psi and bar equivalents. For example, 200 kPa becomes 29.00 psi
    ''' (200*0.145) and 2.00 bar (200/100).
    ''' </summary>
    Private Sub EditConfig1_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig1.CValueChange
        EditConfig1.CView = EditConfig1.CValue & "kPa(" & Format((EditConfig1.CValue * 0.145), "0.00") & "psi," & Format((EditConfig1.CValue / 100), "0.00") & "bar)"
    End Sub
    Private Sub EditConfig3_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig3.CValueChange
        EditConfig3.CView = EditConfig3.CValue & "kPa(" & Format((EditConfig3.CValue * 0.145), "0.00") & "psi," & Format((EditConfig3.CValue / 100), "0.00") & "bar)"
    End Sub
    Private Sub EditConfig4_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig4.CValueChange
        EditConfig4.CView = EditConfig4.CValue & "kPa(" & Format((EditConfig4.CValue * 0.145), "0.00") & "psi," & Format((EditConfig4.CValue / 100), "0.00") & "bar)"
    End Sub

    ''' <summary>
    ''' Each check box enables or disables the panel that holds its related settings.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Panel_1.Enabled = CheckBox1.Checked
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Panel_2.Enabled = CheckBox2.Checked
    End Sub
End Class
