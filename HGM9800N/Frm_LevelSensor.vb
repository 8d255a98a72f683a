' Binds the level-sensor settings held in BigConfig_2000.ConfigList to this form's combo boxes,
' check boxes and EditConfig fields, and copies edits back. ReadValue fills the controls from the
' list and WriteValue stores them again. Load, closing and re-enabling the form decide which of
' the two runs. Button1 opens Frm_curve through the shared CurveDefine fields and takes back the
' curve index it leaves there.
Imports System.Configuration.ConfigurationSettings
Imports NorleNix.Vb
Imports NorleNix.Log
Public Class Frm_LevelSensor
    ''' <summary>
    ''' When the form becomes enabled again, the external ReadValueFlag picks the direction: reload
    ''' the controls from the config list, or push the current control values into it.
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
    Private Sub Frm_Mains_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Closing always writes back, so edits made since the last write reach the config list.
        WriteValue()
    End Sub
    Private Sub Frm_Mains_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The combos are filled before ReadValue, so the stored indexes have items to select.
        ' Linguister also runs first so the captions are set before values appear.
        Common_9800N.AddComboItem(Me.ComboBox1, Level_C, Level_TW, Level_E)
        Common_9800N.AddComboItem(Me.ComboBox2, Sensor_Action_C, Sensor_Action_TW, Sensor_Action_E)
        Linguister()
        ReadValue()
    End Sub
    Private Sub ReadValue()
        Dim Flag As Boolean = False
        Dim strException As String = ""
        ' The two combo assignments have their own handlers so a bad stored index does not stop
        ' the rest of the fields from loading. The error is rethrown at the end to show a single
        ' message. Only the last captured exception text is kept.
        Try
            Try
                Me.ComboBox1.SelectedIndex = BigConfig_2000.ConfigList(95).IndataValue
            Catch ex As Exception
                Flag = True
                strException = ex.ToString
            End Try
            Try
                Me.ComboBox2.SelectedIndex = BigConfig_2000.ConfigList(96).IndataValue
            Catch ex As Exception
                Flag = True
                strException = ex.ToString
            End Try
            ' A stored 1 means checked, and any other value means unchecked. An exception from
            ' here on jumps straight to the outer handler and skips the remaining assignments.
            Me.CheckBox1.Checked = IIf(BigConfig_2000.ConfigList(100).IndataValue = 1, True, False)
            Me.CheckBox2.Checked = IIf(BigConfig_2000.ConfigList(107).IndataValue = 1, True, False)
            Me.CheckBox3.Checked = IIf(BigConfig_2000.ConfigList(137).IndataValue = 1, True, False)
            Me.EditConfig1.CValue = BigConfig_2000.ConfigList(101).IndataValue
            Me.EditConfig2.CValue = BigConfig_2000.ConfigList(102).IndataValue
            Me.EditConfig3.CValue = BigConfig_2000.ConfigList(108).IndataValue
            Me.EditConfig4.CValue = BigConfig_2000.ConfigList(109).IndataValue
            Me.EditConfig5.CValue = BigConfig_2000.ConfigList(110).IndataValue
            Me.EditConfig6.CValue = BigConfig_2000.ConfigList(138).IndataValue
            Me.EditConfig7.CValue = BigConfig_2000.ConfigList(139).IndataValue
            Me.EditConfig8.CValue = BigConfig_2000.ConfigList(140).IndataValue
            ' Setting Checked raises CheckedChanged only when the value actually changes, so the
            ' panels are synced explicitly here as well.
            Me.Panel01.Enabled = Me.CheckBox1.Checked
            Me.Panel02.Enabled = Me.CheckBox2.Checked
            Me.Panel03.Enabled = Me.CheckBox3.Checked
            If Flag Then
                Throw New Exception(strException)
            End If
        Catch ex As Exception
            MsgBox(Me.Text & " - ReadValue() Error!Please Read Config Again.", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    Private Sub WriteValue()
        Dim i As Integer
        Try
            ' A SelectedIndex of -1 (nothing selected) is skipped, so the stored value is kept
            ' rather than overwritten with -1.
            If Me.ComboBox1.SelectedIndex >= 0 Then
                BigConfig_2000.ConfigList(95).IndataValue = Me.ComboBox1.SelectedIndex
            End If
            If Me.ComboBox2.SelectedIndex >= 0 Then
                BigConfig_2000.ConfigList(96).IndataValue = Me.ComboBox2.SelectedIndex
            End If
            BigConfig_2000.ConfigList(100).IndataValue = IIf(Me.CheckBox1.Checked, 1, 0)
            BigConfig_2000.ConfigList(107).IndataValue = IIf(Me.CheckBox2.Checked, 1, 0)
            BigConfig_2000.ConfigList(137).IndataValue = IIf(Me.CheckBox3.Checked, 1, 0)

            BigConfig_2000.ConfigList(101).IndataValue = Me.EditConfig1.CValue
            BigConfig_2000.ConfigList(102).IndataValue = Me.EditConfig2.CValue
            BigConfig_2000.ConfigList(108).IndataValue = Me.EditConfig3.CValue
            BigConfig_2000.ConfigList(109).IndataValue = Me.EditConfig4.CValue
            BigConfig_2000.ConfigList(110).IndataValue = Me.EditConfig5.CValue
            BigConfig_2000.ConfigList(138).IndataValue = Me.EditConfig6.CValue
            BigConfig_2000.ConfigList(139).IndataValue = Me.EditConfig7.CValue
            BigConfig_2000.ConfigList(140).IndataValue = Me.EditConfig8.CValue
            ' For curve types 4 and 5, two fixed curve strings are unpacked into 16 entries. Row 0
            ' goes to indexes 111–118 and row 1 goes to 119–126.
            Select Case Me.ComboBox1.SelectedIndex
                Case 4, 5
                    For i = 0 To 7
                        ' Each string holds eight 5-character fields read with Val. For example, i
                        ' = 2 takes characters 11–15 into ConfigList(113) from row 0, and into
                        ' ConfigList(121) from row 1.
                        BigConfig_2000.ConfigList(111 + i).IndataValue = Val(Mid(Edit_FuelIn_Curve(0, Me.ComboBox1.SelectedIndex), i * 5 + 1, 5))
                        BigConfig_2000.ConfigList(119 + i).IndataValue = Val(Mid(Edit_FuelIn_Curve(1, Me.ComboBox1.SelectedIndex), i * 5 + 1, 5))
                    Next
            End Select
        Catch ex As Exception
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    Public Sub Linguister()
        ' Any language setting other than the two Chinese choices falls through to the English
        ' captions.
        If NorleNix.Common.Language = NorleNix.Common._Language.中文 Then
            Me.GroupBox1.Text = "液位传感器"
            Me.Label1.Text = "曲线类型"
            Me.Label2.Text = "开路动作"
            Me.CheckBox1.Text = "过低停机"
            Me.CheckBox2.Text = "过低警告"
            Me.CheckBox3.Text = "燃油泵输出"
            Me.EditConfig1.CName = "设置值"
            Me.EditConfig2.CName = "延时值"
            Me.EditConfig3.CName = "设置值"
            Me.EditConfig4.CName = "返回值"
            Me.EditConfig5.CName = "延时值"
            Me.EditConfig6.CName = "设置值"
            Me.EditConfig7.CName = "返回值"
            Me.EditConfig8.CName = "延时值"
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.繁体 Then
            Me.GroupBox1.Text = "液位傳感器"
            Me.Label1.Text = "曲綫類型"
            Me.Label2.Text = "開路動作"
            Me.CheckBox1.Text = "過低停機"
            Me.CheckBox2.Text = "過低警告"
            Me.CheckBox3.Text = "燃油泵輸出"
            Me.EditConfig1.CName = "設置值"
            Me.EditConfig2.CName = "延時值"
            Me.EditConfig3.CName = "設置值"
            Me.EditConfig4.CName = "返回值"
            Me.EditConfig5.CName = "延時值"
            Me.EditConfig6.CName = "設置值"
            Me.EditConfig7.CName = "返回值"
            Me.EditConfig8.CName = "延時值"
        Else
            Me.GroupBox1.Text = "Level Sensor"
            Me.Label1.Text = "Curve Type"
            Me.Label2.Text = "Open ACT"
            Me.CheckBox1.Text = "Under Shutdown"
            Me.CheckBox2.Text = "Under Warn"
            Me.CheckBox3.Text = "Fuel pump control"
            Me.EditConfig1.CName = "SetVal"
            Me.EditConfig2.CName = "Delay"
            Me.EditConfig3.CName = "SetVal"
            Me.EditConfig4.CName = "Return"
            Me.EditConfig5.CName = "Delay"
            Me.EditConfig6.CName = "SetVal"
            Me.EditConfig7.CName = "Return"
            Me.EditConfig8.CName = "Delay"
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' CurveDefine carries the request to Frm_curve, so every field is set before the dialog is
        ' created.
        CurveDefine.Curve_Caption = Me.GroupBox1.Text
        CurveDefine.Curve_Index = Me.ComboBox1.SelectedIndex
        CurveDefine.Curve_Name = Me.ComboBox1.Text
        CurveDefine.Curve_Type = _Curve_Type.液位
        ' The switch is offset by one: SelectedIndex 1, 2 and 3 map to cases 0, 1 and 2. Indexes 4
        ' and 5, and -1, fall to Case Else with Curve_User False.
        Select Case (Me.ComboBox1.SelectedIndex - 1)
            Case 0
                CurveDefine.Curve_User = True
                CurveDefine.Curve_Pro = False
                CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电阻曲线
            Case 1
                CurveDefine.Curve_User = True
                CurveDefine.Curve_Pro = False
                CurveDefine.Curve_DefineName = _Curve_DefineName.自定义4_20mA
            Case 2
                CurveDefine.Curve_User = True
                CurveDefine.Curve_Pro = False
                CurveDefine.Curve_DefineName = _Curve_DefineName.自定义0_5V
            Case Else
                CurveDefine.Curve_User = False
                CurveDefine.Curve_Pro = False
                CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电阻曲线
        End Select
        Dim frm As New Frm_curve
        frm.ShowDialog()
        ' The dialog may change Curve_Index, and the result is applied back to the combo. That
        ' assignment fires ComboBox1_SelectedIndexChanged, which updates Button1.
        Me.ComboBox1.SelectedIndex = CurveDefine.Curve_Index
        frm.Close()
        frm.Dispose()
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' The curve button is enabled only for indexes 1 through 5. Because -1 is neither 0 nor
        ' above 5, it also leaves the button enabled.
        If Me.ComboBox1.SelectedIndex = 0 Or Me.ComboBox1.SelectedIndex > 5 Then
            Me.Button1.Enabled = False
        Else
            Me.Button1.Enabled = True
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Each check box enables the panel that holds its related EditConfig fields.
        Panel01.Enabled = CheckBox1.Checked
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Panel02.Enabled = CheckBox2.Checked
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        Panel03.Enabled = CheckBox3.Checked
    End Sub
End Class
