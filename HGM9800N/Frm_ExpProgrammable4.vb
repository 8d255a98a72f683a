''' <summary>
''' Edits one programmable sensor's settings held in the shared BigConfig_5000.ConfigList: the
''' sensor kind, the curve, the open-circuit action, four protection switches with their set, return
''' and delay values, a custom name and the curve points. ReadValue copies list entries into the
''' controls, and WriteValue copies them back. Load fills the combo boxes and captions and then
''' reads. Closing the form writes, and re-enabling it reads or writes according to the global
''' ReadValueFlag. Choosing a sensor kind reloads the curve list and the units and limits of the
''' threshold editors. Choosing a curve decides whether Button1 can open Frm_Expcurve, which is
''' prepared through the shared CurveDefine.
''' </summary>
Public Class Frm_ExpProgrammable4

    ''' <summary>
    ''' Acts only when the form becomes enabled again; becoming disabled does nothing.
    ''' ReadValueFlag, set elsewhere, chooses between reloading the controls from the config list
    ''' and storing the controls into it.
    ''' </summary>
    Private Sub Frm_Mains_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If (Me.Enabled = True) Then
            If (ReadValueFlag = True) Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Closing always stores the current control values, so edits reach BigConfig_5000 without a
    ''' separate save step.
    ''' </summary>
    Private Sub Frm_Mains_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        WriteValue()
    End Sub

    Private Sub Frm_Mains_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The combo boxes are filled before ReadValue runs, because setting SelectedIndex to 0 or
        ' more on an empty list throws. ComboBox1 starts with the temperature list, and
        ' ComboBox0_SelectedIndexChanged replaces it later.
        AddComboItem(ComboBox0, Sensor_Type_C, Sensor_Type_TW, Sensor_Type_E)
        AddComboItem(ComboBox1, Temperature_C, Temperature_TW, Temperature_E)
        AddComboItem(ComboBox2, Sensor_Action_C, Sensor_Action_TW, Sensor_Action_E)

        Call Linguister()

        ReadValue()

    End Sub

    Private Sub ReadValue()
        ' flagerror and errstr let each combo assignment fail on its own without skipping the
        ' others; only the text of the last failure is kept.
        Dim flagerror As Boolean = False
        Dim errstr As String = ""

        Try
            Try
                ' ComboBox0 must be set first: this fires ComboBox0_SelectedIndexChanged, which
                ' loads the curve list for the sensor kind, so the index from entry 182 is applied
                ' to the matching list. An index outside a list raises
                ' ArgumentOutOfRangeException, which is caught locally.
                ComboBox0.SelectedIndex = BigConfig_5000.ConfigList(181).IndataValue
            Catch ex As System.Exception
                flagerror = True
                errstr = ex.ToString
            End Try

            Try
                ComboBox1.SelectedIndex = BigConfig_5000.ConfigList(182).IndataValue
            Catch ex As System.Exception
                flagerror = True
                errstr = ex.ToString
            End Try

            Try
                ComboBox2.SelectedIndex = BigConfig_5000.ConfigList(183).IndataValue
            Catch ex As System.Exception
                flagerror = True
                errstr = ex.ToString
            End Try

            ' Only a stored 1 counts as checked; 0, 2 or any other value unchecks the box.
            ' Changing Checked also raises the CheckedChanged handlers that enable the panels.
            CheckBox1.Checked = IIf(BigConfig_5000.ConfigList(184).IndataValue = 1, True, False)   '过高停机
            CheckBox2.Checked = IIf(BigConfig_5000.ConfigList(187).IndataValue = 1, True, False)   '过低停机
            CheckBox3.Checked = IIf(BigConfig_5000.ConfigList(190).IndataValue = 1, True, False)   '过高警告
            CheckBox4.Checked = IIf(BigConfig_5000.ConfigList(194).IndataValue = 1, True, False)   '过低警告

            ' The units and track limits of these editors were already set by ComboBox0's handler,
            ' which ran during the first assignment above.
            EditConfig1.CValue = BigConfig_5000.ConfigList(185).IndataValue         '过高停机设置值
            EditConfig2.CValue = BigConfig_5000.ConfigList(186).IndataValue         '过高停机延时
            EditConfig3.CValue = BigConfig_5000.ConfigList(188).IndataValue         '过低停机设置值
            EditConfig4.CValue = BigConfig_5000.ConfigList(189).IndataValue         '过低停机延时
            EditConfig5.CValue = BigConfig_5000.ConfigList(191).IndataValue         '过高警告设置值
            EditConfig6.CValue = BigConfig_5000.ConfigList(192).IndataValue         '过高警告返回
            EditConfig7.CValue = BigConfig_5000.ConfigList(193).IndataValue         '过高警告延时
            EditConfig8.CValue = BigConfig_5000.ConfigList(195).IndataValue         '过低警告设置值
            EditConfig9.CValue = BigConfig_5000.ConfigList(196).IndataValue         '过低警告返回
            EditConfig10.CValue = BigConfig_5000.ConfigList(197).IndataValue        '过低警告延时


            ' The custom name is built by HGM9800NMain_F.stringFromConfig with start 214 and
            ' length argument 10. WriteValue passes the same 214 and 10 to string2Config, so the
            ' two calls must change together.
            TextBox1.Text = HGM9800NMain_F.stringFromConfig(BigConfig_5000, 214, 10, False)

            ' The panels are set here as well as in the CheckedChanged handlers, because those
            ' handlers fire only when Checked actually changes. If a box already held the loaded
            ' value, its panel would otherwise keep its old state.
            Panel1.Enabled = CheckBox1.Checked
            Panel2.Enabled = CheckBox2.Checked
            Panel3.Enabled = CheckBox3.Checked
            Panel4.Enabled = CheckBox4.Checked


            ' The error is thrown only after every field has been tried, so the controls hold as
            ' much of the config as could be loaded before the message appears.
            If (flagerror = True) Then
                Throw New System.Exception(errstr)
            End If

        Catch ex As System.Exception
            ' Any failure ends with this one message, including a missing entry in the unguarded
            ' lines; the exception text itself is not shown.
            MsgBox(Me.Text & " - ReadValue() Error!" & "Please Read Config Again.", MsgBoxStyle.Information, "提示")
        End Try

    End Sub

    Private Sub WriteValue()
        Dim I, J, Z As Integer
        Dim CurveReg(,) As String

        Try
            ' A SelectedIndex of -1 means nothing is chosen. Skipping it keeps the stored value
            ' instead of writing -1.
            If (ComboBox0.SelectedIndex >= 0) Then
                BigConfig_5000.ConfigList(181).IndataValue = ComboBox0.SelectedIndex
            End If

            If (ComboBox1.SelectedIndex >= 0) Then
                BigConfig_5000.ConfigList(182).IndataValue = ComboBox1.SelectedIndex
            End If

            If (ComboBox2.SelectedIndex >= 0) Then
                BigConfig_5000.ConfigList(183).IndataValue = ComboBox2.SelectedIndex
            End If

            ' Check boxes are stored as 1 or 0, the same encoding that ReadValue tests with = 1.
            BigConfig_5000.ConfigList(184).IndataValue = IIf(CheckBox1.Checked = True, 1, 0) '过高停机
            BigConfig_5000.ConfigList(187).IndataValue = IIf(CheckBox2.Checked = True, 1, 0) '过低停机
            BigConfig_5000.ConfigList(190).IndataValue = IIf(CheckBox3.Checked = True, 1, 0) '过高警告
            BigConfig_5000.ConfigList(194).IndataValue = IIf(CheckBox4.Checked = True, 1, 0) '过低警告

            BigConfig_5000.ConfigList(185).IndataValue = EditConfig1.CValue         '过高停机设置值
            BigConfig_5000.ConfigList(186).IndataValue = EditConfig2.CValue         '过高停机延时
            BigConfig_5000.ConfigList(188).IndataValue = EditConfig3.CValue         '过低停机设置值
            BigConfig_5000.ConfigList(189).IndataValue = EditConfig4.CValue         '过低停机延时
            BigConfig_5000.ConfigList(191).IndataValue = EditConfig5.CValue         '过高警告设置值
            BigConfig_5000.ConfigList(192).IndataValue = EditConfig6.CValue         '过高警告返回
            BigConfig_5000.ConfigList(193).IndataValue = EditConfig7.CValue         '过高警告延时
            BigConfig_5000.ConfigList(195).IndataValue = EditConfig8.CValue         '过低警告设置值
            BigConfig_5000.ConfigList(196).IndataValue = EditConfig9.CValue         '过低警告返回
            BigConfig_5000.ConfigList(197).IndataValue = EditConfig10.CValue        '过低警告延时

            ' Writes the name back over the same entries that ReadValue read it from.
            HGM9800NMain_F.string2Config(TextBox1.Text, BigConfig_5000, 214, 10)

            ' For a built-in curve, eight points are copied from the current sensor kind's table
            ' into entries 198-205 (X) and 206-213 (Y). Those are the same bases that Button1
            ' gives CurveDefine. Curve indices outside each branch's range, such as 0 to 3 or -1,
            ' leave these entries as they were.
            Select Case (ComboBox0.SelectedIndex)
                Case 2  '油压传感器 曲线

                    ' Each table is indexed by row 0 for X strings and row 1 for Y strings, with
                    ' one string per curve index. Each string is read as eight consecutive
                    ' 5-character fields.
                    CurveReg = Edit_OilIn_Curve

                    Select Case ComboBox1.SelectedIndex
                        Case 4 To 14
                            For I = 0 To 7
                                BigConfig_5000.ConfigList(198 + I).IndataValue = CInt(Val(Mid(CurveReg(0, ComboBox1.SelectedIndex), I * 5 + 1, 5)) * 10)
                                BigConfig_5000.ConfigList(206 + I).IndataValue = CInt(Val(Mid(CurveReg(1, ComboBox1.SelectedIndex), I * 5 + 1, 5)))
                            Next
                    End Select
                Case 3  '液位传感器 曲线

                    CurveReg = Edit_FuelIn_Curve

                    Select Case ComboBox1.SelectedIndex
                        ' Only curve indices 4 and 5 have built-in level points in this branch.
                        Case 4 To 5
                            For J = 0 To 7
                                BigConfig_5000.ConfigList(198 + J).IndataValue = CInt(Val(Mid(CurveReg(0, ComboBox1.SelectedIndex), J * 5 + 1, 5)) * 10)
                                BigConfig_5000.ConfigList(206 + J).IndataValue = CInt(Val(Mid(CurveReg(1, ComboBox1.SelectedIndex), J * 5 + 1, 5)))
                            Next
                    End Select

                ' Sensor indices 0 and 1 land here, and so does -1 when nothing is selected. They
                ' use the temperature table, with built-in curve indices 4 to 12.
                Case Else '温度传感器 曲线

                    CurveReg = Edit_TemIn_Curve

                    Select Case ComboBox1.SelectedIndex
                        Case 4 To 12
                            For Z = 0 To 7
                                BigConfig_5000.ConfigList(198 + Z).IndataValue = CInt(Val(Mid(CurveReg(0, ComboBox1.SelectedIndex), Z * 5 + 1, 5)) * 10)
                                BigConfig_5000.ConfigList(206 + Z).IndataValue = CInt(Val(Mid(CurveReg(1, ComboBox1.SelectedIndex), Z * 5 + 1, 5)))
                            Next
                    End Select

            End Select

        Catch ex As System.Exception
            ' Entries written before the failure stay changed, since nothing is rolled back. The
            ' user sees only the form title and a generic message.
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try

    End Sub

    ''' <summary>
    ''' Public, so other code can relabel the form. Any language other than CH or TW falls back to
    ''' English. Only captions change; values and combo contents do not.
    ''' </summary>
    Public Sub Linguister()

        If (NorleNix.Common.Language = NorleNix.Common._Language.CH) Then
            GroupBox1.Text = "可编程4传感器"
            Label_1.Text = "传感器选择"
            Label_2.Text = "自定义传感器名称"
            Label_3.Text = "曲线类型"
            Label_4.Text = "开路动作"
            CheckBox1.Text = "过高停机"
            CheckBox2.Text = "过低停机"
            CheckBox3.Text = "过高警告"
            CheckBox4.Text = "过低警告"
            EditConfig1.CName = "设置值"
            EditConfig2.CName = "延时值"
            EditConfig3.CName = "设置值"
            EditConfig4.CName = "延时值"
            EditConfig5.CName = "设置值"
            EditConfig6.CName = "返回值"
            EditConfig7.CName = "延时值"
            EditConfig8.CName = "设置值"
            EditConfig9.CName = "返回值"
            EditConfig10.CName = "延时值"

        ElseIf (NorleNix.Common.Language = NorleNix.Common._Language.TW) Then
            GroupBox1.Text = "可編程4傳感器"
            Label_1.Text = "傳感器選擇"
            Label_2.Text = "自定義傳感器名稱"
            Label_3.Text = "曲綫類型"
            Label_4.Text = "開路動作"
            CheckBox1.Text = "過高停機"
            CheckBox2.Text = "過低停機"
            CheckBox3.Text = "過高警告"
            CheckBox4.Text = "過低警告"
            EditConfig1.CName = "設置值"
            EditConfig2.CName = "延時值"
            EditConfig3.CName = "設置值"
            EditConfig4.CName = "延時值"
            EditConfig5.CName = "設置值"
            EditConfig6.CName = "返回值"
            EditConfig7.CName = "延時值"
            EditConfig8.CName = "設置值"
            EditConfig9.CName = "返回值"
            EditConfig10.CName = "延時值"
        Else
            GroupBox1.Text = "Config Sensor 4"
            Label_1.Text = "Sensor Type"
            Label_2.Text = "Sensor Name"
            Label_3.Text = "Curve Type"
            Label_4.Text = "Open ACT"
            CheckBox1.Text = "Over Shutdown"
            CheckBox2.Text = "Under Shutdown"
            CheckBox3.Text = "Over Warn"
            CheckBox4.Text = "Under Warn"
            EditConfig1.CName = "SetVal"
            EditConfig2.CName = "Delay"
            EditConfig3.CName = "SetVal"
            EditConfig4.CName = "Delay"
            EditConfig5.CName = "SetVal"
            EditConfig6.CName = "Return"
            EditConfig7.CName = "Delay"
            EditConfig8.CName = "SetVal"
            EditConfig9.CName = "Return"
            EditConfig10.CName = "Delay"
        End If

    End Sub

    Private Sub ComboBox0_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox0.SelectedIndexChanged
        ' The previous curve index is remembered, so switching the sensor kind keeps the same
        ' curve position when the new list is long enough. A -1 becomes 0.
        Dim tempIndex As Integer = ComboBox1.SelectedIndex

        If (tempIndex = -1) Then
            tempIndex = 0
        End If

        ' Index 0 disables Panel0 and indices 1 to 3 enable it; 0 and 1 both use the temperature
        ' list and °C. Only editors 1, 3, 5, 6, 8 and 9 get a unit and a 0-1000 track range; delay
        ' editors 2, 4, 7 and 10 are left unchanged. Any other index, including -1, changes
        ' nothing.
        Select Case (ComboBox0.SelectedIndex())
            Case 0
                Panel0.Enabled = False
                AddComboItem(ComboBox1, Temperature_C, Temperature_TW, Temperature_E)
                ' Example: a previous index of 9 with a new list of 6 items gives 9 >= 6, so 0 is
                ' selected; a previous index of 4 stays 4. Setting SelectedIndex here can raise
                ' ComboBox1_SelectedIndexChanged, which updates Button1.
                If (tempIndex >= ComboBox1.Items.Count) Then
                    ComboBox1.SelectedIndex = 0
                Else
                    ComboBox1.SelectedIndex = tempIndex
                End If

                EditConfig1.CRange = "(0-1000)°C"
                EditConfig1.CUnit = "°C"
                EditConfig1.CTrackMax = 1000
                EditConfig1.CTrackMin = 0

                EditConfig3.CRange = "(0-1000)°C"
                EditConfig3.CUnit = "°C"
                EditConfig3.CTrackMax = 1000
                EditConfig3.CTrackMin = 0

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
                Panel0.Enabled = True
                AddComboItem(ComboBox1, Temperature_C, Temperature_TW, Temperature_E)
                If (tempIndex >= ComboBox1.Items.Count) Then
                    ComboBox1.SelectedIndex = 0
                Else
                    ComboBox1.SelectedIndex = tempIndex
                End If

                EditConfig1.CRange = "(0-1000)°C"
                EditConfig1.CUnit = "°C"
                EditConfig1.CTrackMax = 1000
                EditConfig1.CTrackMin = 0

                EditConfig3.CRange = "(0-1000)°C"
                EditConfig3.CUnit = "°C"
                EditConfig3.CTrackMax = 1000
                EditConfig3.CTrackMin = 0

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
                Panel0.Enabled = True
                AddComboItem(ComboBox1, Pressure_C, Pressure_TW, Pressure_E)
                If (tempIndex >= ComboBox1.Items.Count) Then
                    ComboBox1.SelectedIndex = 0
                Else
                    ComboBox1.SelectedIndex = tempIndex
                End If

                EditConfig1.CRange = "(0-1000)kPa"
                EditConfig1.CUnit = "kPa"
                EditConfig1.CTrackMax = 1000
                EditConfig1.CTrackMin = 0

                EditConfig3.CRange = "(0-1000)kPa"
                EditConfig3.CUnit = "kPa"
                EditConfig3.CTrackMax = 1000
                EditConfig3.CTrackMin = 0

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
                Panel0.Enabled = True
                AddComboItem(ComboBox1, Level_C, Level_TW, Level_E)
                If (tempIndex >= ComboBox1.Items.Count) Then
                    ComboBox1.SelectedIndex = 0
                Else
                    ComboBox1.SelectedIndex = tempIndex
                End If

                EditConfig1.CRange = "(0-1000)%"
                EditConfig1.CUnit = "%"
                EditConfig1.CTrackMax = 1000
                EditConfig1.CTrackMin = 0

                EditConfig3.CRange = "(0-1000)%"
                EditConfig3.CUnit = "%"
                EditConfig3.CTrackMax = 1000
                EditConfig3.CTrackMin = 0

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
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Subtracting 1 maps sensor index 1 to case 0, index 2 to case 1 and index 3 to case 2.
        ' Index 0 gives -1, and an unselected box gives -2; neither matches a case, so Button1
        ' keeps its state. Button1 is enabled for curve indices from 1 up to 12, 14 or 5
        ' respectively. For example, sensor 3 with curve 6 gives 6 > 5, so Button1 is disabled.
        Select Case (ComboBox0.SelectedIndex() - 1)
            Case 0
                If (ComboBox1.SelectedIndex = 0) Or (ComboBox1.SelectedIndex > 12) Then
                    Button1.Enabled = False
                Else
                    Button1.Enabled = True
                End If

            Case 1
                If (ComboBox1.SelectedIndex = 0) Or (ComboBox1.SelectedIndex > 14) Then
                    Button1.Enabled = False
                Else
                    Button1.Enabled = True
                End If

            Case 2
                If (ComboBox1.SelectedIndex = 0) Or (ComboBox1.SelectedIndex > 5) Then
                    Button1.Enabled = False
                Else
                    Button1.Enabled = True
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Each protection check box gates its matching panel. The editor values stay stored and are
    ''' still written by WriteValue while the panel is disabled.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Panel1.Enabled = CheckBox1.Checked
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Panel2.Enabled = CheckBox2.Checked
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        Panel3.Enabled = CheckBox3.Checked
    End Sub

    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        Panel4.Enabled = CheckBox4.Checked
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' CurveDefine is shared state set here before the dialog is shown, and Curve_Index is read
        ' back after it closes. CByte needs a value from 0 to 255; ComboBox1's handler enables
        ' Button1 only for indices of 1 or more.
        CurveDefine.Curve_Caption = GroupBox1.Text
        CurveDefine.Curve_Index = CByte(ComboBox1.SelectedIndex)
        CurveDefine.Curve_Name = ComboBox1.Text
        CurveDefine.Curve_Pro = True
        CurveDefine.Curve_Pro_BaseX = 198
        CurveDefine.Curve_Pro_BaseY = 206

        ' Subtracting 2 maps sensor index 2 to case 0 and index 3 to case 1; indices 0 and 1 fall
        ' to the temperature case. In every case, curve indices 1, 2 and 3 are flagged as user
        ' curves with the three _Curve_DefineName values in that order. Any other index is a
        ' non-user curve with the first name as its default.
        Select Case (ComboBox0.SelectedIndex() - 2)
            Case 0  '油压
                CurveDefine.Curve_Type = _Curve_Type.油压
                If (ComboBox1.SelectedIndex = 1) Then
                    CurveDefine.Curve_User = True
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电阻曲线
                ElseIf (ComboBox1.SelectedIndex = 2) Then
                    CurveDefine.Curve_User = True
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义4_20mA
                ElseIf (ComboBox1.SelectedIndex = 3) Then
                    CurveDefine.Curve_User = True
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义0_5V
                Else
                    CurveDefine.Curve_User = False
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电阻曲线
                End If

            Case 1  '液位
                CurveDefine.Curve_Type = _Curve_Type.液位
                If (ComboBox1.SelectedIndex = 1) Then
                    CurveDefine.Curve_User = True
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电阻曲线
                ElseIf (ComboBox1.SelectedIndex = 2) Then
                    CurveDefine.Curve_User = True
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义4_20mA
                ElseIf (ComboBox1.SelectedIndex = 3) Then
                    CurveDefine.Curve_User = True
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义0_5V
                Else
                    CurveDefine.Curve_User = False
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电阻曲线
                End If

            Case Else '温度
                CurveDefine.Curve_Type = _Curve_Type.温度
                If (ComboBox1.SelectedIndex = 1) Then
                    CurveDefine.Curve_User = True
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电阻曲线
                ElseIf (ComboBox1.SelectedIndex = 2) Then
                    CurveDefine.Curve_User = True
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义4_20mA
                ElseIf (ComboBox1.SelectedIndex = 3) Then
                    CurveDefine.Curve_User = True
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义0_5V
                Else
                    CurveDefine.Curve_User = False
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电阻曲线
                End If

        End Select

        ' ShowDialog blocks until the curve form closes. The curve index is then copied back from
        ' CurveDefine before the form is disposed, which re-runs ComboBox1's handler if the index
        ' changed.
        Dim frm As Frm_Expcurve = New Frm_Expcurve
        frm.ShowDialog()
        ComboBox1.SelectedIndex = CurveDefine.Curve_Index
        frm.Dispose()

    End Sub
End Class
