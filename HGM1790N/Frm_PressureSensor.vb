' Binds a pressure-sensor settings panel to shared configuration entries: entry 30 holds the
' low-pressure shutdown value edited in EditConfig_1, and entry 82 holds the curve selection shown
' in ComboBox1. Values are read on Load, and when the form is re-enabled they are read or written
' depending on ReadValueFlag. Closing the form writes them back. The combo selection decides
' whether the curve buttons and the shutdown editor are usable. The buttons either pass curve
' details to Frm_curve through the shared CurveDefine or copy eight chosen points into
' BigConfig_1106.
Imports NorleNix

Public Class Frm_PressureSensor

    Private Sub Frm_Mains_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' Runs only when the form becomes enabled. ReadValueFlag picks the direction: True reloads
        ' controls from config, False pushes control values into config.
        If Me.Enabled Then
            If ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub


    Private Sub Frm_Mains_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Sub Frm_Mains_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The combo must be filled before ReadValue, because setting SelectedIndex from entry 82
        ' throws if no item has that index, which ends in the ReadValue error box.
        Common_1790N.AddComboItem(Me.ComboBox1, _
                    ParaSet_1790N.Pressure_C, _
                    ParaSet_1790N.Pressure_TW, _
                    ParaSet_1790N.Pressure_E _
                    )

        Linguister()
        ReadValue()
    End Sub
    Private Sub ReadValue()
        Try
            EditConfig_1.CValue = CInt(BigConfig_1000.ConfigList(30).IndataValue)
            ComboBox1.SelectedIndex = BigConfig_1000.ConfigList(82).IndataValue
        Catch ex As Exception
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    Private Sub WriteValue()
        Try
            ' A -1 index (nothing selected) is not stored, so entry 82 keeps its earlier value,
            ' while entry 30 is written either way.
            If ComboBox1.SelectedIndex >= 0 Then BigConfig_1000.ConfigList(82).IndataValue = ComboBox1.SelectedIndex
            BigConfig_1000.ConfigList(30).IndataValue = EditConfig_1.CValue
        Catch ex As Exception
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    Public Sub Linguister()
        Select Case Common.Language
            Case Common._Language.简体中文
                Me.GroupBox1.Text = "压力传感器"
                Me.Label1.Text = "曲线类型"
                Me.Label2.Text = "开路动作"
                Me.CheckBox1.Text = "油压低禁止停机使能"
                EditConfig_1.CName = "油压过低停机值"
            Case Common._Language.繁体中文
                Me.GroupBox1.Text = "壓力傳感器"
                Me.Label1.Text = "曲綫類型"
                Me.Label2.Text = "開路動作"
                Me.CheckBox1.Text = "油壓低禁止停機使能"
                EditConfig_1.CName = "油壓過低停機值"
            Case Else
                Me.GroupBox1.Text = "Pressure Sensor"
                Me.Label1.Text = "Curve Type"
                Me.Label2.Text = "Open Circuit Action"
                Me.CheckBox1.Text = "Low Oil Pressure Stop Inhibit"
                EditConfig_1.CName = "Low OP Shutdown"
        End Select
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        With CurveDefine
            .Curve_Caption = Me.GroupBox1.Text
            ' The index is read back from CurveDefine after the dialog closes, so the curve form
            ' can change the selection.
            .Curve_Index = Me.ComboBox1.SelectedIndex
            .Curve_Name = Me.ComboBox1.Text
            .Curve_Type = _Curve_Type.油压
            Select Case Me.ComboBox1.SelectedIndex
                ' Only this case sets Curve_DefineName; other indexes leave whatever value
                ' CurveDefine already held.
                Case 3                       '自定义传感器
                    .Curve_User = True
                    .Curve_DefineName = _Curve_DefineName.自定义电阻曲线
                Case Else
                    .Curve_User = False
            End Select
        End With

        Dim FrmCurve As New Frm_curve    '实例化对象
        FrmCurve.ShowDialog()              '显示窗体
        Me.ComboBox1.SelectedIndex = CurveDefine.Curve_Index
        FrmCurve.Close()
        FrmCurve.Dispose()
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Indexes 0, 1 and 2 disable both buttons and the editor; any other index, including 3 or
        ' -1, enables them.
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
        If Common.FrmSelectCurve.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Choosing a stored curve switches the combo to index 3, which also enables the
            ' buttons and editor.
            If Me.ComboBox1.SelectedIndex <> 3 Then Me.ComboBox1.SelectedIndex = 3
            ' Copies X values into entries 16–23 and Y values into entries 24–31; for example, i =
            ' 2 writes X to entry 18 and Y to entry 26.
            For i As Byte = 0 To 7
                BigConfig_1106.ConfigList(16 + i).IndataValue = Common.selectCurve.PointXY(i).X
                BigConfig_1106.ConfigList(24 + i).IndataValue = Common.selectCurve.PointXY(i).Y
            Next
        End If
    End Sub

    
    Private Sub EditConfig_1_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_1.CValueChange
        ' Shows kPa with psi and bar equivalents, e.g. CValue 300 gives "300kPa(43.50psi,3.00bar)"
        ' since 300 × 0.145 = 43.5 and 300 / 100 = 3.
        EditConfig_1.CView = EditConfig_1.CValue & "kPa(" & Format(EditConfig_1.CValue * 0.145, "0.00") & "psi," & Format(EditConfig_1.CValue / 100, "0.00") & "bar)"
    End Sub
End Class
