' Shows and edits the pressure sensor settings kept in the shared tables BigConfig_1000,
' BigConfig_2000 and BigConfig_1101: the curve type, the open-circuit action, two pressure
' thresholds and an enable flag. On load the form fills the combo boxes, sets its captions for the
' current language and copies the stored values into the controls with ReadValue. WriteValue
' copies them back when the form closes, or when it is re-enabled with ReadValueFlag false. Two
' buttons hand the selected curve to the curve editor or copy eight points from the curve selector
' into BigConfig_1101.
Imports NorleNix.Common

Public Class Frm_PressureSensor

    ''' <summary>
    ''' The form is re-enabled when a modal child closes, and the shared ReadValueFlag picks the
    ''' direction: reload the controls from the tables, or save the controls into them.
    ''' </summary>
    Private Sub Frm_Mains_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled = True Then
            If ReadValueFlag = True Then
                Call ReadValue()
            Else
                Call WriteValue()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Closing always writes back, so edits persist without a separate save step.
    ''' </summary>
    Private Sub Frm_Mains_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call WriteValue()
    End Sub
    Private Sub Frm_Mains_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call AddComboItem(ComboBox1, Pressure_C, Pressure_TW, Pressure_E)
        Call AddComboItem(ComboBox2, Sensor_Action_C, Sensor_Action_TW, Sensor_Action_E)
        ' Linguister must run before ReadValue, because loading CheckBox1 fires CheckedChanged,
        ' which relabels EditConfig_1; in the other order Linguister would reset that caption to
        ' the shutdown text even when the box is checked.
        Call Linguister() : Call ReadValue()
    End Sub

    Private Sub ReadValue()
        Try
            ' A stored value outside the item range throws, and the Catch then skips every later
            ' assignment. Setting the index also fires SelectedIndexChanged, which enables or
            ' disables the curve buttons.
            ComboBox1.SelectedIndex = (BigConfig_1000.ConfigList(82).IndataValue)
            ComboBox2.SelectedIndex = (BigConfig_1000.ConfigList(44).IndataValue)
            EditConfig_1.CValue = (BigConfig_1000.ConfigList(30).IndataValue)
            EditConfig_2.CValue = (BigConfig_2000.ConfigList(45).IndataValue)
            ' Only a stored 1 checks the box; any other value leaves it unchecked.
            CheckBox1.Checked = IIf(BigConfig_1000.ConfigList(69).IndataValue = 1, True, False)
        Catch ex As Exception
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    Private Sub WriteValue()
        Try
            BigConfig_1000.ConfigList(82).IndataValue = ComboBox1.SelectedIndex
            BigConfig_1000.ConfigList(44).IndataValue = ComboBox2.SelectedIndex
            BigConfig_1000.ConfigList(30).IndataValue = EditConfig_1.CValue
            BigConfig_2000.ConfigList(45).IndataValue = EditConfig_2.CValue
            ' The flag is stored as UInt16 1 or 0, matching the test in ReadValue.
            BigConfig_1000.ConfigList(69).IndataValue = CType(IIf(CheckBox1.Checked = True, 1, 0), UInt16)
        Catch ex As Exception
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Public Sub Linguister()
        If Language = _Language.中文 Then
            GroupBox1.Text = "压力传感器"
            Label1.Text = "曲线类型"
            Label2.Text = "开路动作"

            CheckBox1.Text = "油压低禁止停机使能"
            EditConfig_1.CName = "油压过低阈值(停机)"
            EditConfig_2.CName = "油压低警告阈值"

        ElseIf Language = _Language.繁體中文 Then
            GroupBox1.Text = "壓力傳感器"
            Label1.Text = "曲綫類型"
            Label2.Text = "開路動作"

            CheckBox1.Text = "油壓低禁止停機使能"
            EditConfig_1.CName = "油壓過低閾值(停機)"
            EditConfig_2.CName = "油壓低警告閾值"
        Else
            GroupBox1.Text = "Pressure Sensor"
            Label1.Text = "Curve Type"
            Label2.Text = "Open Circuit Action"

            CheckBox1.Text = "Low Oil Pressure Stop Inhibit"
            EditConfig_1.CName = "Low OP(Shutdown)"
            EditConfig_2.CName = "Low OP Warning"
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The editor reads the curve's context from the shared CurveDefine object.
        CurveDefine.Curve_Caption = GroupBox1.Text
        CurveDefine.Curve_Index = ComboBox1.SelectedIndex
        CurveDefine.Curve_Name = ComboBox1.Text
        CurveDefine.Sensor_Type = _Sensor_Type.油压

        ' Only indices 1, 9 and 10 mark the curve as user-defined and choose its define name;
        ' every other index leaves Curve_DefineName as it was.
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
        Dim frm As New Frm_curve
        frm.ShowDialog()
        ' The editor may change Curve_Index, so the combo is updated from it after the dialog
        ' closes.
        ComboBox1.SelectedIndex = CurveDefine.Curve_Index : frm.Dispose()
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Indices 0, 11 and 12 have no editable curve, so both curve buttons are disabled.
        If ComboBox1.SelectedIndex = 0 Or ComboBox1.SelectedIndex = 11 Or ComboBox1.SelectedIndex = 12 Then
            Button1.Enabled = False : Button2.Enabled = False
        Else
            Button1.Enabled = True : Button2.Enabled = True
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If Language = _Language.中文 Then
            ' When checked, the low-pressure threshold is labelled as a warning rather than a
            ' shutdown.
            If CheckBox1.Checked = True Then
                EditConfig_1.CName = "油压过低阈值(警告)"
            Else
                EditConfig_1.CName = "油压过低阈值(停机)"
            End If
        ElseIf Language = _Language.繁體中文 Then
            If CheckBox1.Checked = True Then
                EditConfig_1.CName = "油壓過低閾值(警告)"
            Else
                EditConfig_1.CName = "油壓過低閾值(停機)"
            End If
        Else
            If CheckBox1.Checked = True Then
                EditConfig_1.CName = "Low OP(Warning)"
            Else
                EditConfig_1.CName = "Low OP(Shutdown)"
            End If
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If FrmSelectCurve.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Any index above 1 is forced to 1, the user resistance curve, since the copied points
            ' replace the stored curve.
            If ComboBox1.SelectedIndex > 1 Then
                ComboBox1.SelectedIndex = 1
            End If
            For i As Byte = 0 To 7
                ' Points 0–7 go to entries 21–28 (X scaled by 10) and 29–36 (Y). For example, X =
                ' 2.5 is stored as 25.
                BigConfig_1101.ConfigList(21 + i).IndataValue = CType(selectCurve.PointXY(i).X * 10, UInt16)
                BigConfig_1101.ConfigList(29 + i).IndataValue = CType(selectCurve.PointXY(i).Y, UInt16)
            Next
        End If
    End Sub

    Private Sub EditConfig_1_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_2.CValueChange, EditConfig_1.CValueChange
        ' One handler serves both threshold controls, so it works on whichever control raised the
        ' event.
        Dim obj As UserControl.EditConfig_ = DirectCast(sender, UserControl.EditConfig_)

        ' The kPa value is shown with psi and bar conversions. For example, 200 gives
        ' "200kPa(29.00psi,2.00bar)".
        obj.CView = obj.CValue & "kPa(" & Format(obj.CValue * 0.145, "0.00") & "psi," & Format(obj.CValue / 100, "0.00") & "bar)"

    End Sub
End Class
