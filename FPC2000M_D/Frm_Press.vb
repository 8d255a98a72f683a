' A form for editing the pressure signal source and three pressure settings (stop, start and
' maximum), kept in the BigConfig_3808 and BigConfig_3811 config lists. ReadValue copies config
' into the controls, and WriteValue copies the controls back into config. The combo selection
' reads a per-source config block to decide between MPa and kPa display, then reshapes each edit
' control to match. The shared isMPa field also steers the value-change handlers that rebuild each
' control's display text.
Imports NorleNix.Common

Public Class Frm_Press
    ''' <summary>
    ''' Declared as Object but only ever given Boolean values; it starts False, so kPa formatting
    ''' applies until a source is selected.
    ''' </summary>
    Private isMPa As Object = False

    ''' <summary>
    ''' ReadValueFlag, set outside this form, decides the direction when the form is re-enabled:
    ''' reload the controls from config, or push the edited values into config. Disabling the form
    ''' does nothing.
    ''' </summary>
    Private Sub Frm_Press_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If ReadValueFlag Then
                Call ReadValue()
            Else
                Call WriteValue()
            End If
        End If
    End Sub
    Private Sub Frm_Press_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Call WriteValue()
    End Sub
    Private Sub Frm_Press_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The items must exist before ReadValue, because ReadValue selects an item by the stored
        ' index.
        AddComboItem(ComboBox1, ParaSet_FPC2000M_D.Sensor_Type_C, ParaSet_FPC2000M_D.Sensor_Type_TW, ParaSet_FPC2000M_D.Sensor_Type_E)
        '初始化值
        Call ReadValue()

        '控件语言设定
        Call Linguister()

    End Sub
    Private Sub ReadValue()
        ' Any exception silently ends the remaining assignments, so a failure at an early entry
        ' leaves the later controls showing their previous values.
        Try
            ' The stored entries map as follows: 3808 entry 0 is the source index, entry 1 is
            ' EditConfig_6, entry 2 is EditConfig_2, and 3811 entry 0 is EditConfig_4.
            Common_FPC2000M_D.SetComboIndex(ComboBox1, BigConfig_3808.ConfigList(0).IndataValue)
            EditConfig_6.CValue = BigConfig_3808.ConfigList(1).IndataValue
            EditConfig_2.CValue = BigConfig_3808.ConfigList(2).IndataValue

            EditConfig_4.CValue = BigConfig_3811.ConfigList(0).IndataValue
        Catch ex As Exception
        End Try
    End Sub
    Private Sub WriteValue()
        Try
            ' SelectedIndex is stored as is, so it is -1 when nothing is selected.
            BigConfig_3808.ConfigList(0).IndataValue = ComboBox1.SelectedIndex
            BigConfig_3808.ConfigList(1).IndataValue = EditConfig_6.CValue
            BigConfig_3808.ConfigList(2).IndataValue = EditConfig_2.CValue

            BigConfig_3811.ConfigList(0).IndataValue = EditConfig_4.CValue
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Linguister()
        If Language = _Language.CHN Then
            Label1.Text = "压力信号源"
            Me.EditConfig_6.CName = "切出压力"
            Me.EditConfig_2.CName = "切入压力"
            Me.EditConfig_4.CName = "压力最大值"
        ElseIf Language = _Language.TWN Then
            ' Traditional Chinese keeps the designer's existing captions.
            Exit Sub
        Else
            Label1.Text = "Press Signal Source"
            Me.EditConfig_6.CName = "Stop Press"
            Me.EditConfig_2.CName = "Start Press"
            Me.EditConfig_4.CName = "Max Press"
        End If
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged

    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged

    End Sub

    Private Sub EditConfig_6_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_6.CValueChange
        ' In MPa mode the raw value counts as bar: 50 shows "5.0MPa(725.0psi,50bar)". In kPa mode,
        ' 250 shows "250kPa(36.25psi,2.50bar)".
        If isMPa Then
            EditConfig_6.CView = Format(EditConfig_6.CValue / 10, "0.0") + "MPa(" + Format(EditConfig_6.CValue * 14.5, "0.0") + "psi," + Format(EditConfig_6.CValue, "0") + "bar)"
        Else
            EditConfig_6.CView = CStr(EditConfig_6.CValue) + "kPa(" + Format(EditConfig_6.CValue * 0.145, "0.00") + "psi," + Format(EditConfig_6.CValue / 100, "0.00") + "bar)"
        End If
    End Sub

    Private Sub EditConfig_2_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_2.CValueChange
        If isMPa Then
            EditConfig_2.CView = Format(EditConfig_2.CValue / 10, "0.0") + "MPa(" + Format(EditConfig_2.CValue * 14.5, "0.0") + "psi," + Format(EditConfig_2.CValue, "0") + "bar)"
        Else
            EditConfig_2.CView = CStr(EditConfig_2.CValue) + "kPa(" + Format(EditConfig_2.CValue * 0.145, "0.00") + "psi," + Format(EditConfig_2.CValue / 100, "0.00") + "bar)"
        End If
    End Sub

    Private Sub EditConfig_4_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_4.CValueChange
        If isMPa Then
            EditConfig_4.CView = Format(EditConfig_4.CValue / 10, "0.0") + "MPa(" + Format(EditConfig_4.CValue * 14.5, "0.0") + "psi," + Format(EditConfig_4.CValue, "0") + "bar)"
        Else
            EditConfig_4.CView = CStr(EditConfig_4.CValue) + "kPa(" + Format(EditConfig_4.CValue * 0.145, "0.00") + "psi," + Format(EditConfig_4.CValue / 100, "0.00") + "bar)"
        End If
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Each source index reads entry 20 of its own config block, and a value of 3 there means
        ' MPa. Any index outside 0 to 5, such as -1, leaves isMPa unchanged.
        Select Case ComboBox1.SelectedIndex
            Case 0
                If BigConfig_3500.ConfigList(20).IndataValue = 3 Then
                    isMPa = True
                Else
                    isMPa = False
                End If
            Case 1
                If BigConfig_3544.ConfigList(20).IndataValue = 3 Then
                    isMPa = True
                Else
                    isMPa = False
                End If

            Case 2
                If BigConfig_3588.ConfigList(20).IndataValue = 3 Then
                    isMPa = True
                Else
                    isMPa = False
                End If

            Case 3
                If BigConfig_3632.ConfigList(20).IndataValue = 3 Then
                    isMPa = True
                Else
                    isMPa = False
                End If
            Case 4
                If BigConfig_3676.ConfigList(20).IndataValue = 3 Then
                    isMPa = True
                Else
                    isMPa = False
                End If
            Case 5
                If BigConfig_3720.ConfigList(20).IndataValue = 3 Then
                    isMPa = True
                Else
                    isMPa = False
                End If
        End Select
        ' The current values are passed back in so that limits, units and text follow the newly
        ' chosen unit.
        setEditConfig(EditConfig_6, EditConfig_6.CValue)
        setEditConfig(EditConfig_4, EditConfig_4.CValue)
        setEditConfig(EditConfig_2, EditConfig_2.CValue)
    End Sub

    ''' <summary>
    ''' MPa mode sets CNTScale to 10 with one decimal place and a maximum of 900. kPa mode uses
    ''' whole numbers up to 9000.
    ''' </summary>
    Private Sub setEditConfig(ByVal _ed As UserControl.EditConfig_, ByVal value As Int32)
        If isMPa Then
            _ed.CNTScale = 10
            _ed.CNumIncrement = 0.1
            _ed.CNumMax = 900
            _ed.CNumMin = 0
            _ed.CNumPoint = 1
            _ed.CRange = "(0-900.0)MPa"
            _ed.CUnit = "MPa"
            _ed.CView = Format(value / 10, "0.0") + "MPa(" + Format(value * 14.5, "0.0") + "psi," + Format(value, "0") + "bar)"
            ' The value is formatted with one decimal, but because the parameter is Int32, any
            ' fraction was already lost when the caller passed CValue.
            _ed.CValue = Format(value, "0.0")
        Else
            _ed.CNTScale = 1
            _ed.CNumIncrement = 1
            _ed.CNumMax = 9000
            _ed.CNumMin = 0
            _ed.CNumPoint = 0
            _ed.CRange = "(0-9000)kPa"
            _ed.CUnit = "kPa"
            _ed.CView = CStr(value) + "kPa(" + Format(value * 0.145, "0.00") + "psi," + Format(value / 100, "0.00") + "bar)"
            ' In kPa mode the integer is assigned unchanged.
            _ed.CValue = value
        End If
    End Sub
End Class
