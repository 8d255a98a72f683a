' Edits one block of level-sensor settings held in the shared IndataConfig array. On load,
' InitForm fills the combo boxes with text chosen by InitValue(1) and by whether InitValue(0) is
' "HGM9120"; then ReadValue copies array slots into the controls. WriteValue copies the controls
' back when the form closes, and also on EnabledChanged while ReadWriteFlag is false; while it is
' true, that event re-reads instead. Each track bar and its numeric up/down keep each other in
' step through paired handlers, and labels echo the values. Slots 1154–1157 and GroupBox2 are used
' only for "HGM9120".
Imports system.Windows.Forms
Public Class Frm_Sensor_Level
    Private flagcombobox1 As Boolean

    Private Sub Frm_Sensor_Level_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' ReadWriteFlag sets the direction of the sync. True pulls values from IndataConfig into
        ' the controls; false pushes the controls into IndataConfig.
        If ReadWriteFlag = True Then

            ReadValue()
            If ComboBox2.SelectedIndex = 0 Then
                Button1.Enabled = False

            Else
                Button1.Enabled = True
            End If
        Else
            WriteValue()
        End If
    End Sub

    Private Sub Frm_Sensor_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ' Writing back on close keeps edits in IndataConfig with no separate save step.
        WriteValue()
    End Sub

    Private Sub Frm_Sensor_FormLoad(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' InitForm must run before ReadValue. ReadValue sets SelectedIndex on the combo boxes, and
        ' that only works once their item lists are filled.
        InitForm()
        flagcombobox1 = True
        ReadValue()

        ' This check is repeated here because assigning an unchanged SelectedIndex raises no
        ' SelectedIndexChanged, so the handler's own check may not run.
        If ComboBox2.SelectedIndex = 0 Then
            Button1.Enabled = False

        Else
            Button1.Enabled = True
        End If

    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Panel4.Enabled = CheckBox1.Checked
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The curve dialog gets its caption, type 2 and the source combo box through shared
        ' variables, so these must be set before ShowDialog.
        Curve_Caption = Me.Text
        Curve_Type = 2
        Curve_CommBox = ComboBox2
        Frm_curve.ShowDialog()
        Frm_curve.Close()
    End Sub

    Private Sub InitForm()
        ComboBox2.Items.Clear()
        ComboBox3.Items.Clear()
        ' InitValue(1) picks the language: 0 adds simplified-Chinese items, 2 traditional-Chinese
        ' and 1 English. Any other value leaves both lists empty, and the SelectedIndex = 0 below
        ' would then fail.
        If InitValue(1) = 0 Then
            ComboBox2.Items.AddRange(ParaSet.Percentage_C)

            If InitValue(0) = "HGM9120" Then
                ' Item 2 is removed and a reserved entry inserted at the same position, so every
                ' other item keeps its index and stored indices still point to the same entries.
                ComboBox2.Items.RemoveAt(2)
                ComboBox2.Items.Insert(2, "02 保留")
            End If

            ComboBox2.SelectedIndex = 0

            ComboBox3.Items.Add(ParaSet.Action_C(0))
            ComboBox3.Items.Add(ParaSet.Action_C(1))
            ' The third action is always the appended no-action text, so a stored action index of
            ' 2 means no action.
            ComboBox3.Items.Add("无动作")

        ElseIf InitValue(1) = 2 Then
            ComboBox2.Items.AddRange(ParaSet.Percentage_TW)
            If InitValue(0) = "HGM9120" Then
                ComboBox2.Items.RemoveAt(2)
                ComboBox2.Items.Insert(2, "02 保留")
            End If
            ComboBox2.SelectedIndex = 0

            ComboBox3.Items.Add(ParaSet.Action_TW(0))
            ComboBox3.Items.Add(ParaSet.Action_TW(1))
            ComboBox3.Items.Add("無動作")
        ElseIf InitValue(1) = 1 Then
            ComboBox2.Items.AddRange(ParaSet.Percentage_E)
            If InitValue(0) = "HGM9120" Then
                ComboBox2.Items.RemoveAt(2)
                ComboBox2.Items.Insert(2, "02 Reserved")
            End If
            ComboBox2.SelectedIndex = 0

            ComboBox3.Items.Add(ParaSet.Action_E(0))
            ComboBox3.Items.Add(ParaSet.Action_E(1))
            ComboBox3.Items.Add("None")

        End If

        ComboBox3.SelectedIndex = 0
        ' The extra group and its combo box are filled only for "HGM9120"; ReadValue and
        ' WriteValue apply the same test before touching slots 1154–1157.
        If InitValue(0) = "HGM9120" Then
            GroupBox2.Visible = True

            If InitValue(1) = 0 Then
                ComboBox1.Items.Add(ParaSet.Action_C(0))
                ComboBox1.Items.Add(ParaSet.Action_C(1))
                ComboBox1.Items.Add("无动作")

                CheckBox2.Text = "燃油泄漏使能"
                Label15.Text = "动作"

                MyControl1.CName = "运行燃油率"
                MyControl2.CName = "停机燃油率"
            ElseIf InitValue(1) = 2 Then
                ComboBox1.Items.Add(ParaSet.Action_TW(0))
                ComboBox1.Items.Add(ParaSet.Action_TW(1))
                ComboBox1.Items.Add("無動作")

                CheckBox2.Text = "燃油洩漏使能"
                Label15.Text = "動作"

                MyControl1.CName = "運行燃油率"
                MyControl2.CName = "停機燃油率"
            ElseIf InitValue(1) = 1 Then
                ComboBox1.Items.Add(ParaSet.Action_E(0))
                ComboBox1.Items.Add(ParaSet.Action_E(1))
                ComboBox1.Items.Add("None")

                CheckBox2.Text = "Fuel Usage Set"
                Label15.Text = "Action"

                MyControl1.CName = "Run Rate"
                MyControl2.CName = "Stop Rate"
            End If
            ComboBox1.SelectedIndex = 0
        Else
            GroupBox2.Visible = False
        End If
    End Sub

    Private Sub ReadValue()

        Try
            ' Slots used: 372 is the ComboBox2 index, 373 the ComboBox3 index, 384 an enable flag,
            ' 385–387 three track bars, and 414–417 a second flag with three track bars. A value
            ' outside a control's range throws. Assignments made before the failure stay applied,
            ' and the label refresh after the Try is skipped.
            ComboBox2.SelectedIndex = IndataConfig(372)
            ComboBox3.SelectedIndex = IndataConfig(373)
            ' Any non-zero word counts as checked, matching the 1/0 that WriteValue stores.
            CheckBox1.Checked = IndataConfig(384) <> 0


            ' Setting Value raises ValueChanged, which updates the paired NumericUpDown. Its
            ' handler then sets the same value back, which raises no further event.
            TrackBar3.Value = IndataConfig(385)
            TrackBar2.Value = IndataConfig(386)
            TrackBar1.Value = IndataConfig(387)

            CheckBox6.Checked = IndataConfig(414) <> 0
            TrackBar10.Value = IndataConfig(415)
            TrackBar9.Value = IndataConfig(416)
            TrackBar8.Value = IndataConfig(417)

            If InitValue(0) = "HGM9120" Then
                CheckBox2.Checked = IndataConfig(1154) <> 0
                ComboBox1.SelectedIndex = IndataConfig(1155)

                MyControl1.CTrackValue = IndataConfig(1156)
                MyControl2.CTrackValue = IndataConfig(1157)
            End If

        Catch ex As Exception
            MsgBox(Text + "   " + Info(info_Text.读取配置数据错误))
            Exit Sub
        End Try

        ' CheckedChanged fires only on a real change, so the panel states are set directly here.
        Panel4.Enabled = CheckBox1.Checked

        Label24.Text = CStr(TrackBar10.Value) + "%"
        Label18.Text = CStr(TrackBar9.Value) + "%"
        ' The two time-based track bars (8 and 1) show their label through DisTime instead of a
        ' percent suffix.
        Label19.Text = DisTime(CUInt(TrackBar8.Value), 1)

        Panel6.Enabled = CheckBox6.Checked

        Label7.Text = CStr(TrackBar3.Value) + "%"
        Label6.Text = DisTime(CUInt(TrackBar1.Value), 1)
        Label5.Text = CStr(TrackBar2.Value) + "%"

    End Sub

    Private Sub WriteValue()
        IndataConfig(372) = CUShort(ComboBox2.SelectedIndex)
        IndataConfig(373) = CUShort(ComboBox3.SelectedIndex)
        ' IIf yields 1 or 0, which the "<> 0" test in ReadValue turns back into the checkbox
        ' state.
        IndataConfig(384) = IIf(CheckBox1.Checked, 1, 0)

        IndataConfig(385) = CUShort(TrackBar3.Value)
        IndataConfig(386) = CUShort(TrackBar2.Value)
        IndataConfig(387) = CUShort(TrackBar1.Value)

        IndataConfig(414) = IIf(CheckBox6.Checked, 1, 0)
        IndataConfig(415) = CUShort(TrackBar10.Value)
        IndataConfig(416) = CUShort(TrackBar9.Value)
        IndataConfig(417) = CUShort(TrackBar8.Value)

        ' For other models, slots 1154–1157 are left as they were.
        If InitValue(0) = "HGM9120" Then
            IndataConfig(1154) = IIf(CheckBox2.Checked, 1, 0)
            IndataConfig(1155) = CUShort(ComboBox1.SelectedIndex)

            IndataConfig(1156) = CUShort(MyControl1.CTrackValue)
            IndataConfig(1157) = CUShort(MyControl2.CTrackValue)
        End If
    End Sub

    ''' <summary>
    ''' Handling ValueChanged as well as Scroll means values set from code, as in ReadValue, also
    ''' update the paired control and label.
    ''' </summary>
    Private Sub TrackBar10_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar10.Scroll, TrackBar10.ValueChanged
        NumericUpDown4.Value = TrackBar10.Value
        Label24.Text = CStr(TrackBar10.Value) + "%"
    End Sub

    Private Sub TrackBar9_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar9.Scroll, TrackBar9.ValueChanged
        NumericUpDown5.Value = TrackBar9.Value
        Label18.Text = CStr(TrackBar9.Value) + "%"
    End Sub

    Private Sub TrackBar8_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar8.Scroll, TrackBar8.ValueChanged
        NumericUpDown6.Value = TrackBar8.Value
        Label19.Text = DisTime(CUInt(TrackBar8.Value), 1)
    End Sub

    Private Sub CheckBox6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox6.CheckedChanged
        Panel6.Enabled = CheckBox6.Checked
    End Sub

    Private Sub TrackBar3_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar3.Scroll, TrackBar3.ValueChanged
        NumericUpDown1.Value = TrackBar3.Value
        Label7.Text = CStr(TrackBar3.Value) + "%"
    End Sub

    Private Sub TrackBar2_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar2.Scroll, TrackBar2.ValueChanged
        NumericUpDown2.Value = TrackBar2.Value
        Label5.Text = CStr(TrackBar2.Value) + "%"
    End Sub

    Private Sub TrackBar1_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll, TrackBar1.ValueChanged
        NumericUpDown3.Value = TrackBar1.Value
        Label6.Text = DisTime(CUInt(TrackBar1.Value), 1)
    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        ' Index 0 disables both curve buttons; any other index enables them.
        If ComboBox2.SelectedIndex = 0 Then
            Button1.Enabled = False
            Button2.Enabled = False

        Else
            Button1.Enabled = True
            Button2.Enabled = True
        End If

    End Sub

    Private Sub MultiNumericUpDown_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged, NumericUpDown2.ValueChanged, NumericUpDown3.ValueChanged, NumericUpDown4.ValueChanged, NumericUpDown5.ValueChanged, NumericUpDown6.ValueChanged
        ' The sender is identified by its Name, and the matching track bar is set.
        ' NumericUpDown.Value is a Decimal and is converted implicitly to Integer.
        Dim sourceTrackBar As NumericUpDown = CType(sender, NumericUpDown)
        Dim strName As String
        strName = sourceTrackBar.Name

        Select Case strName
            Case "NumericUpDown1"
                TrackBar3.Value = NumericUpDown1.Value
            Case "NumericUpDown2"
                TrackBar2.Value = NumericUpDown2.Value
            Case "NumericUpDown3"
                TrackBar1.Value = NumericUpDown3.Value

            Case "NumericUpDown4"
                TrackBar10.Value = NumericUpDown4.Value
            Case "NumericUpDown5"
                TrackBar9.Value = NumericUpDown5.Value
            Case "NumericUpDown6"
                TrackBar8.Value = NumericUpDown6.Value
        End Select
    End Sub
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Panel2.Enabled = CheckBox2.Checked
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' On OK, the eight selected points go straight into IndataConfig: X into 388–395 and Y
        ' into 396–403 (for example, point 3 goes to 391 and 399). WriteValue never touches
        ' 388–403, so these values are not overwritten later.
        If NorleNix.Common.FrmSelectCurve.ShowDialog = System.Windows.Forms.DialogResult.OK Then

            ' A selection index above 2 is reset to 1 before the points are stored.
            If ComboBox2.SelectedIndex > 2 Then
                ComboBox2.SelectedIndex = 1
            End If
            For index As Byte = 0 To 7
                IndataConfig(388 + index) = NorleNix.Common.selectCurve.PointXY(index).X
                IndataConfig(396 + index) = NorleNix.Common.selectCurve.PointXY(index).Y
            Next index

        End If
    End Sub
End Class
