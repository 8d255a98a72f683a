' Edits the oil-pressure-sensor settings held in the shared BigConfig_2000.ConfigList through
' combo boxes, check boxes and EditConfig fields. On load the combo lists are filled, captions are
' set for the current language, and ReadValue copies config entries into the controls. WriteValue
' copies them back when the form closes, or when the form is re-enabled while ReadValueFlag is
' False. Button1 passes the selected curve through the shared Define_7200N.CurveDefine to a modal
' Frm_curve and then takes back the curve index it leaves there.
Imports NorleNix.Common


Public Class Frm_PressureSensor
    ''' <summary>
    ''' Acts only when the form becomes enabled again. The shared ReadValueFlag chooses the
    ''' direction: refresh the controls from config, or push the control values into config.
    ''' </summary>
    Private Sub Frm_Mains_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If (Me.Enabled = True) Then
            If ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_Mains_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Saving on close keeps edits made since the last write.
        WriteValue()
    End Sub

    Private Sub Frm_Mains_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The items must exist before ReadValue sets SelectedIndex, because an index past the item
        ' count raises an exception.
        Common_7200N.AddComboItem(Me.ComboBox1, ParaSet_7200N.Pressure_C, ParaSet_7200N.Pressure_TW, ParaSet_7200N.Pressure_E)
        Common_7200N.AddComboItem(Me.ComboBox2, ParaSet_7200N.Sensor_Action_C, ParaSet_7200N.Sensor_Action_TW, ParaSet_7200N.Sensor_Action_E)
        Common_7200N.AddComboItem(Me.ComboBox3, ParaSet_7200N.Sensor_Out_Type_C, ParaSet_7200N.Sensor_Out_Type_TW, ParaSet_7200N.Sensor_Out_Type_E)

        Linguister()
        ReadValue()
    End Sub

    Private Sub ReadValue()
        ' Each combo box gets its own Try, so one bad stored index does not stop the other
        ' controls from loading. The flag and the last error text are kept and rethrown at the
        ' end, so the user sees a single message.
        Dim bShowErrInfo As Boolean = False
        Dim sErrInfo As String = ""
        Try
            Try
                ' Config entry 52 stores the curve type directly as a combo position, so a value
                ' outside the item list throws here.
                Me.ComboBox1.SelectedIndex = BigConfig_2000.ConfigList(52).IndataValue
            Catch ex As Exception
                bShowErrInfo = True
                sErrInfo = ex.ToString()
            End Try
            Try
                Me.ComboBox2.SelectedIndex = BigConfig_2000.ConfigList(53).IndataValue
            Catch ex As Exception
                bShowErrInfo = True
                sErrInfo = ex.ToString()

            End Try
            Try
                Me.ComboBox3.SelectedIndex = BigConfig_2000.ConfigList(94).IndataValue
            Catch ex As Exception
                bShowErrInfo = True
                sErrInfo = ex.ToString()

            End Try

            ' Only a stored 1 checks the box; any other value leaves it unchecked.
            CheckBox1.Checked = IIf(BigConfig_2000.ConfigList(57).IndataValue = 1, True, False)
            CheckBox2.Checked = IIf(BigConfig_2000.ConfigList(64).IndataValue = 1, True, False)
            EditConfig1.CValue = BigConfig_2000.ConfigList(58).IndataValue
            EditConfig2.CValue = BigConfig_2000.ConfigList(59).IndataValue
            EditConfig3.CValue = BigConfig_2000.ConfigList(65).IndataValue
            EditConfig4.CValue = BigConfig_2000.ConfigList(66).IndataValue
            EditConfig5.CValue = BigConfig_2000.ConfigList(67).IndataValue

            ' Setting Checked to its current value raises no CheckedChanged event, so the panels
            ' are synced here explicitly.
            Panel_2.Enabled = CheckBox2.Checked
            Panel_1.Enabled = CheckBox1.Checked
            If bShowErrInfo Then
                Throw New Exception(sErrInfo)
            End If
        Catch ex As Exception
            ' This also catches the rethrown combo error. An exception in the check box or edit
            ' lines skips every assignment after it.
            MsgBox(Me.Text & " - ReadValue() Error!Please Read Config Again.", vbOKOnly + vbInformation, "提示")
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            ' SelectedIndex is -1 when nothing is selected. Skipping that case leaves the stored
            ' value unchanged instead of converting -1 to UInt16.
            If (Me.ComboBox1.SelectedIndex >= 0) Then
                BigConfig_2000.ConfigList(52).IndataValue = CType(ComboBox1.SelectedIndex, UInt16)
            End If
            If (Me.ComboBox2.SelectedIndex >= 0) Then
                BigConfig_2000.ConfigList(53).IndataValue = CType(ComboBox2.SelectedIndex, UInt16)
            End If
            If (Me.ComboBox3.SelectedIndex >= 0) Then
                BigConfig_2000.ConfigList(94).IndataValue = CType(ComboBox3.SelectedIndex, UInt16)
            End If
            ' Writes 1 or 0, the same encoding ReadValue tests for.
            BigConfig_2000.ConfigList(57).IndataValue = CType(IIf(CheckBox1.Checked, 1, 0), UInt16)
            BigConfig_2000.ConfigList(64).IndataValue = CType(IIf(CheckBox2.Checked, 1, 0), UInt16)

            BigConfig_2000.ConfigList(58).IndataValue = EditConfig1.CValue
            BigConfig_2000.ConfigList(59).IndataValue = EditConfig2.CValue
            BigConfig_2000.ConfigList(65).IndataValue = EditConfig3.CValue
            BigConfig_2000.ConfigList(66).IndataValue = EditConfig4.CValue
            BigConfig_2000.ConfigList(67).IndataValue = EditConfig5.CValue

            '-----------------------------------------------------
            Select Case Me.ComboBox1.SelectedIndex
                ' Curve indices 3 through 13 copy eight points from each row of Edit_OilIn_Curve
                ' into config. Other indices leave entries 68-83 untouched.
                Case 3 To 13
                    ' 油压曲线设定值 
                    Dim ii As Integer
                    For ii = 0 To 7
                        ' Each row is a string of fixed 5-character fields, and point ii is
                        ' characters ii*5+1 to ii*5+5; for ii = 2 that is characters 11-15. Val
                        ' returns 0 for a field with no leading number. Row 0 fills entries 68-75
                        ' and row 1 fills 76-83.
                        BigConfig_2000.ConfigList(68 + ii).IndataValue = Val(Mid(Edit_OilIn_Curve(0, ComboBox1.SelectedIndex), ii * 5 + 1, 5))
                        BigConfig_2000.ConfigList(76 + ii).IndataValue = Val(Mid(Edit_OilIn_Curve(1, ComboBox1.SelectedIndex), ii * 5 + 1, 5))
                    Next
            End Select
        Catch ex As Exception
            ' Entries written before the failure stay written.
            MsgBox(Me.Text & " - WriteValue() Error!", vbOKOnly + vbInformation, "提示")
        End Try
    End Sub

    '----------------------------------------------------------------------
    Sub Linguister()
        ' Any Language value other than the two Chinese options falls through to the English
        ' captions.
        If Language = _Language.简体中文 Then
            GroupBox1.Text = "油压传感器"
            Label1.Text = "曲线类型"
            Label2.Text = "开路动作"
            Label3.Text = "传感器类型"

            CheckBox1.Text = "过低停机"
            CheckBox2.Text = "过低警告"
            EditConfig1.CName = "设置值"
            EditConfig3.CName = "设置值"

            EditConfig2.CName = "延时值"
            EditConfig5.CName = "延时值"

            EditConfig4.CName = "返回值"

        ElseIf Language = _Language.繁体中文 Then
            GroupBox1.Text = "油壓傳感器"
            Label1.Text = "曲綫類型"
            Label2.Text = "開路動作"
            Label3.Text = "傳感器類型"

            CheckBox1.Text = "過低停機"
            CheckBox2.Text = "過低警告"
            EditConfig1.CName = "設置值"
            EditConfig3.CName = "設置值"

            EditConfig2.CName = "延時值"
            EditConfig5.CName = "延時值"

            EditConfig4.CName = "返回值"

        Else
            GroupBox1.Text = "Pressure Sensor"
            Label1.Text = "Curve Type"
            Label2.Text = "Open ACT"
            Label3.Text = "Sensor Output Type"
            CheckBox1.Text = "Under Shutdown"
            CheckBox2.Text = "Under Warn"
            EditConfig1.CName = "SetVal"
            EditConfig3.CName = "SetVal"

            EditConfig2.CName = "Delay"
            EditConfig5.CName = "Delay"
            EditConfig4.CName = "Return"
        End If

    End Sub

    '----------------------------------------------------------------------
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Frm_curve gets its context only through these shared CurveDefine fields, so they must be
        ' set before the dialog opens.
        Define_7200N.CurveDefine.Curve_Caption = GroupBox1.Text '标题
        Define_7200N.CurveDefine.Curve_Index = CByte(ComboBox1.SelectedIndex)
        Define_7200N.CurveDefine.Curve_Name = ComboBox1.Text
        Define_7200N.CurveDefine.Curve_Type = _Curve_Type.油压

        ' Only indices 1 and 2 set Curve_User True. Indices 12 and 13 get their own define names,
        ' and every other index uses the resistance-curve name with Curve_User False.
        Select Case ComboBox1.SelectedIndex
            Case 1  '1:自定义电阻曲线
                Define_7200N.CurveDefine.Curve_User = True
                Define_7200N.CurveDefine.Curve_Pro = False
                Define_7200N.CurveDefine.Curve_DefineName = Define_7200N._Curve_DefineName.自定义电阻曲线
            Case 2  '2:自定义电流电压曲线
                Define_7200N.CurveDefine.Curve_User = True
                Define_7200N.CurveDefine.Curve_Pro = False
                Define_7200N.CurveDefine.Curve_DefineName = Define_7200N._Curve_DefineName.自定义电流电压曲线
            Case 12  '自定义4-20mA曲线
                Define_7200N.CurveDefine.Curve_User = False
                Define_7200N.CurveDefine.Curve_Pro = False
                Define_7200N.CurveDefine.Curve_DefineName = Define_7200N._Curve_DefineName.自定义4_20mA
            Case 13  '自定义0-5V曲线
                Define_7200N.CurveDefine.Curve_User = False
                Define_7200N.CurveDefine.Curve_Pro = False
                Define_7200N.CurveDefine.Curve_DefineName = Define_7200N._Curve_DefineName.自定义0_5V
            Case Else
                Define_7200N.CurveDefine.Curve_User = False
                Define_7200N.CurveDefine.Curve_Pro = False
                Define_7200N.CurveDefine.Curve_DefineName = Define_7200N._Curve_DefineName.自定义电阻曲线
        End Select

        Dim bumpcurveform As New Frm_curve

        ' ShowDialog blocks until the dialog closes. Reading Curve_Index back afterwards applies
        ' any change made in the dialog, and that raises SelectedIndexChanged, which updates
        ' Button1.
        bumpcurveform.ShowDialog()
        Me.ComboBox1.SelectedIndex = CType(Define_7200N.CurveDefine.Curve_Index, Integer)
        bumpcurveform.Close()
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here.
        bumpcurveform.Dispose()

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' The curve button is enabled only for indices 1 to 13. Index 0 and anything above 13
        ' disable it.
        If Me.ComboBox1.SelectedIndex = 0 Or Me.ComboBox1.SelectedIndex > 13 Then
            Me.Button1.Enabled = False
        Else
            Me.Button1.Enabled = True
        End If

    End Sub

    Private Sub EditConfig1_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig1.CValueChange
        ' Shows the kPa value together with psi (times 0.145) and bar (divided by 100). For
        ' example, 300 becomes "300kPa(43.50psi,3.00bar)".
        EditConfig1.CView = EditConfig1.CValue & "kPa(" & Format((EditConfig1.CValue * 0.145), "0.00") & "psi," & Format(EditConfig1.CValue / 100, "0.00") & "bar)"
    End Sub

    Private Sub EditConfig3_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig3.CValueChange
        ' Uses the same display formula as EditConfig1. The delay fields EditConfig2 and
        ' EditConfig5 get no unit conversion.
        EditConfig3.CView = EditConfig3.CValue & "kPa(" & Format((EditConfig3.CValue * 0.145), "0.00") & "psi," & Format(EditConfig3.CValue / 100, "0.00") & "bar)"
    End Sub

    Private Sub EditConfig4_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig4.CValueChange
        ' The return value is shown in the same kPa/psi/bar form.
        EditConfig4.CView = EditConfig4.CValue & "kPa(" & Format((EditConfig4.CValue * 0.145), "0.00") & "psi," & Format(EditConfig4.CValue / 100, "0.00") & "bar)"
    End Sub


    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Disabling the panel only blocks editing; WriteValue still saves the values inside it.
        Panel_1.Enabled = CheckBox1.Checked
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        ' Follows the warning check box in the same way that Panel_1 follows the shutdown check
        ' box.
        Panel_2.Enabled = CheckBox2.Checked
    End Sub

End Class
