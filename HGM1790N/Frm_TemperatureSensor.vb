''' <summary>
''' Edits temperature-sensor settings held in the shared config tables: entry 29 of BigConfig_1000
''' backs EditConfig_1 and entry 81 backs the curve combo box. ReadValue loads them on open, and
''' WriteValue stores them on close. When the form is re-enabled, ReadValueFlag decides between the
''' two. The combo index gates the curve buttons and EditConfig_1. Button1 passes the selection to
''' Frm_curve through CurveDefine and reads the chosen index back. Button2 copies an eight-point
''' curve from FrmSelectCurve into BigConfig_1106.
''' </summary>
Public Class Frm_TemperatureSensor
    '-------------------------------------------------------------------------------
    Private Sub Frm_Mains_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' Only the change to enabled acts; being disabled leaves the config tables untouched.
        If Me.Enabled = True Then
            If ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub
    '-------------------------------------------------------------------------------
    Private Sub Frm_Mains_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Closing always saves the controls, so edits persist without a separate save step.
        WriteValue()
    End Sub
    Private Sub Frm_Mains_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The list is filled before ReadValue assigns an index into it.
        AddComboItem(Me.ComboBox1, Temperature_C, Temperature_TW, Temperature_E)
        Linguister()
        ReadValue()
    End Sub
    Private Sub ReadValue()
        Try
            Me.EditConfig_1.CValue = BigConfig_1000.ConfigList(29).IndataValue
            ' Setting SelectedIndex raises SelectedIndexChanged, so the buttons and shutdown value
            ' are enabled to match.
            Me.ComboBox1.SelectedIndex = BigConfig_1000.ConfigList(81).IndataValue
        Catch ex As Exception
            ' Any failure, such as a stored index beyond the combo's items, only shows this
            ' message; controls keep whatever was set before it.
            MsgBox(Me.Text + " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    Private Sub WriteValue()
        Try
            ' If nothing is selected, -1 is not written.
            If Me.ComboBox1.SelectedIndex >= 0 Then BigConfig_1000.ConfigList(81).IndataValue = Me.ComboBox1.SelectedIndex
            BigConfig_1000.ConfigList(29).IndataValue = Me.EditConfig_1.CValue
        Catch ex As Exception
            MsgBox(Me.Text + " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    Sub Linguister()
        ' 0 gives simplified Chinese, 2 traditional Chinese, and any other value English.
        Select Case Language
            Case 0
                Me.GroupBox1.Text = "温度传感器"
                Me.Label1.Text = "曲线类型"
                Me.Label2.Text = "开路动作"
                Me.CheckBox1.Text = "温度高禁止停机使能"
                Me.EditConfig_1.CName = "水温过高停机值"
                Me.EditConfig_2.CName = "加热器打开阈值"
                Me.EditConfig_3.CName = "加热器关闭阈值"
                Me.EditConfig_4.CName = "最长加热时间"
                Me.Label3.Text = "温度高停机动作"
            Case 2
                Me.GroupBox1.Text = "溫度傳感器"
                Me.Label1.Text = "曲綫類型"
                Me.Label2.Text = "開路動作"
                Me.CheckBox1.Text = "溫度高禁止停機使能"
                Me.EditConfig_1.CName = "水溫過高停機值"
                Me.EditConfig_2.CName = "加熱器打開閾值"
                Me.EditConfig_3.CName = "加熱器關閉閾值"
                Me.EditConfig_4.CName = "最長加熱時間"
                Me.Label3.Text = "溫度高停機動作"
            Case Else
                Me.GroupBox1.Text = "Temperature Sensor"
                Me.Label1.Text = "Curve Type"
                Me.Label2.Text = "Open Circuit Action"
                Me.CheckBox1.Text = "High Temperature Stop Inhibit"
                Me.EditConfig_1.CName = "High Temp. Stop"
                Me.EditConfig_2.CName = "Heater On SetValue"
                Me.EditConfig_3.CName = "Heater Off SetValue"
                Me.EditConfig_4.CName = "Max Time"
                Me.Label3.Text = "High Temp. Shutdown"
        End Select
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' CurveDefine is the shared channel into Frm_curve, so every field must be set before
        ' ShowDialog.
        CurveDefine.Curve_Caption = Me.GroupBox1.Text
        CurveDefine.Curve_Index = Me.ComboBox1.SelectedIndex
        CurveDefine.Curve_Name = Me.ComboBox1.Text
        CurveDefine.Curve_Type = _Curve_Type.温度
        Select Case Me.ComboBox1.SelectedIndex
            ' Index 3 is the user-defined resistance curve. Other indexes leave Curve_DefineName
            ' at its earlier value.
            Case 3
                CurveDefine.Curve_User = True
                CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电阻曲线
            Case Else
                CurveDefine.Curve_User = False
        End Select
        Dim frm As New Frm_curve
        frm.ShowDialog()
        ' The dialog may change Curve_Index. Assigning it back raises SelectedIndexChanged, which
        ' re-gates the buttons.
        Me.ComboBox1.SelectedIndex = CurveDefine.Curve_Index
        frm.Close()
        frm.Dispose()
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Indexes 0–2 disable the buttons and the stop value. Every other index, including -1 for
        ' no selection, enables them.
        If Me.ComboBox1.SelectedIndex = 0 Then
            Me.Button1.Enabled = False
            Me.Button2.Enabled = False
            Me.EditConfig_1.Enabled = False
        ElseIf Me.ComboBox1.SelectedIndex = 1 Or Me.ComboBox1.SelectedIndex = 2 Then
            Me.Button1.Enabled = False
            Me.Button2.Enabled = False
            Me.EditConfig_1.Enabled = False
        Else
            Me.Button1.Enabled = True
            Me.Button2.Enabled = True
            Me.EditConfig_1.Enabled = True
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If FrmSelectCurve.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            ' A curve taken from file selects the user-defined index 3.
            If Me.ComboBox1.SelectedIndex <> 3 Then Me.ComboBox1.SelectedIndex = 3
            ' X goes to entries 0–7 and Y to entries 8–15. For example, point i=2 stores X in
            ' entry 2 and Y in entry 10.
            For i As Byte = 0 To 7
                BigConfig_1106.ConfigList(0 + i).IndataValue = selectCurve.PointXY(i).X
                BigConfig_1106.ConfigList(8 + i).IndataValue = selectCurve.PointXY(i).Y
            Next i
        End If
    End Sub

    Private Sub EditConfig_1_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_1.CValueChange
        ' Fahrenheit is 32 + C × 1.8, rounded to whole degrees by "###". For example, 100 shows
        ' "100°C(212°F)", and 37 gives 98.6, shown as "37°C(99°F)".
        EditConfig_1.CView = CStr(EditConfig_1.CValue) + "°C(" + Format(32 + EditConfig_1.CValue * 1.8, "###") + "°F)"
    End Sub
End Class
