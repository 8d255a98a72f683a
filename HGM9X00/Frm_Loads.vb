' Edits a block of settings held in the shared IndataConfig array, showing each value on a
' TrackBar, a paired NumericUpDown and a text label. ReadValue copies array entries into the
' controls and WriteValue copies them back. The form reads on load, reads or writes on
' EnabledChanged depending on ReadWriteFlag, and always writes on close. Scroll and ValueChanged
' handlers keep each TrackBar and NumericUpDown in step and refresh labels that turn percentages
' into A or kW using TrackBar2 and TrackBar3. ComboBox2 switches TrackBar4 between two delay modes
' stored in separate slots (123 and 124), and ComboBox3 and ComboBox4 hide a row and move the
' delay row up.
Imports System.Windows.Forms
Public Class Frm_Loads

    ' Delay type whose value TrackBar4 currently holds, or -1 when none.
    Private DelayTypeShown As Integer = -1
    ''' <summary>
    ''' EnabledChanged fires both when the form is enabled and when it is disabled, so every toggle
    ''' moves data once: a true ReadWriteFlag reloads the controls from IndataConfig, and a false
    ''' one stores the controls into it.
    ''' </summary>
    Private Sub Frm_Loads_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If ReadWriteFlag Then
            Call ReadValue()
        Else
            Call WriteValue()
        End If
    End Sub

    ''' <summary>
    ''' Writing on close keeps edits in IndataConfig even if the form is closed without first being
    ''' disabled.
    ''' </summary>
    Private Sub Frm_Loads_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call WriteValue()
    End Sub
    Private Sub Frm_Loads_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer = 0
        ComboBox1.Items.Clear()
        ComboBox3.Items.Clear()
        ComboBox4.Items.Clear()
        ' The InitValue(1) value 0, 2 or 1 picks the text arrays for the lists; each branch adds
        ' entries 0 to 3, so the stored action codes are positions in these lists and the arrays
        ' must keep that order.
        If InitValue(1) = 0 Then
            For i = 0 To 3
                ComboBox1.Items.Add(Action_C(i))
                ComboBox3.Items.Add(Action_C(i))
                ComboBox4.Items.Add(Action_C(i))
                ComboBox5.Items.Add(Action_C(i))
            Next i
            ComboBox2.Items.AddRange(DelayType_C)
        ElseIf InitValue(1) = 2 Then
            For i = 0 To 3
                ComboBox1.Items.Add(Action_TW(i))
                ComboBox3.Items.Add(Action_TW(i))
                ComboBox4.Items.Add(Action_TW(i))
                ComboBox5.Items.Add(Action_TW(i))
            Next i
            ComboBox2.Items.AddRange(DelayType_TW)
        ElseIf InitValue(1) = 1 Then
            For i = 0 To 3
                ComboBox1.Items.Add(Action_E(i))
                ComboBox3.Items.Add(Action_E(i))
                ComboBox4.Items.Add(Action_E(i))
                ComboBox5.Items.Add(Action_E(i))
            Next i
            ComboBox2.Items.AddRange(DelayType_E)
        End If
        Call SetCombobox_DroplistWidth(ComboBox2)
        ' Only model names starting with HGM96 or the two named CAN models show GroupBox5;
        ' ReadValue and WriteValue still transfer entries 924 to 928 when it is hidden.
        If InitValue(0).StartsWith("HGM96") Or InitValue(0) = "HGM9310MPU(CAN)" Or InitValue(0) = "HGM9320MPU(CAN)" Then
            GroupBox5.Visible = True
            ' When InitValue(1) is 0, the designer captions stay; only the branch with English
            ' captions also sets CNumRightMove.
            If InitValue(1) = 1 Then
                CheckBox4.Text = "Earth Fault"
                MyControl4.CName = "Set Value"
                MyControl5.CName = "Return"
                MyControl6.CName = "Delay"
                Label49.Text = "Action"
                MyControl4.CNumRightMove = -55
                MyControl5.CNumRightMove = -55
                MyControl6.CNumRightMove = -55
            ElseIf InitValue(1) = 2 Then
                CheckBox4.Text = "接地故障保護"
                MyControl4.CName = "閾值"
                MyControl5.CName = "返回值"
                MyControl6.CName = "延時值"
                Label49.Text = "動作"
            End If
        End If
        ' ReadValue must run after the lists are filled, because setting SelectedIndex needs the
        ' items to be present. The panels are synced afterwards because CheckedChanged does not
        ' fire when a stored 0 leaves an unchecked box unchanged.
        Call ReadValue()
        Panel2.Enabled = CheckBox1.Checked
        Panel4.Enabled = CheckBox2.Checked
        Panel3.Enabled = CheckBox3.Checked
        Panel5.Enabled = CheckBox4.Checked

    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Panel2.Enabled = CheckBox1.Checked
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Panel4.Enabled = CheckBox2.Checked
    End Sub


    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        Panel3.Enabled = CheckBox3.Checked
    End Sub
    ''' <summary>
    ''' Each TrackBar assignment fires its ValueChanged handler, which updates the paired
    ''' NumericUpDown and label. Those handlers use whatever TrackBar2 and TrackBar3 hold at that
    ''' moment, so the labels are rebuilt after the Try once all values are loaded.
    ''' </summary>
    Private Sub ReadValue()
        ' A TrackBar value outside its Minimum to Maximum range, or a SelectedIndex outside the
        ' list, throws. The message box then appears and Exit Sub skips the label refresh and the
        ' earth-fault block, while the controls already assigned keep their new values.
        Try
            TrackBar1.Value = IndataConfig(116)   '额定电流倍率
            TrackBar2.Value = IndataConfig(117)   '额定电流
            TrackBar3.Value = IndataConfig(118)   '额定功率

            TrackBar6.Value = IndataConfig(120)    '告警阀值
            TrackBar7.Value = IndataConfig(126)    '预告警阀值 %
            TrackBar8.Value = IndataConfig(127)    '跳闸
            TrackBar9.Value = IndataConfig(128)     '动作延时

            TrackBar10.Value = IndataConfig(131)  '预告警阈值  %
            TrackBar11.Value = IndataConfig(132) ' 跳闸
            TrackBar12.Value = IndataConfig(133)    '动作延时


            ComboBox1.SelectedIndex = IndataConfig(121)
            ' Clearing the shown type first means the SelectedIndexChanged handler fired by the
            ' next line has no previous mode to save, so the stored 123 and 124 values survive.
            ' The handler then sets the matching range and value.
            DelayTypeShown = -1
            ComboBox2.SelectedIndex = IndataConfig(122)
            ' SelectedIndexChanged does not fire when the index is unchanged, so the shown type is
            ' set here as well, and the slot is copied into TrackBar4 again below.
            DelayTypeShown = ComboBox2.SelectedIndex
            If IndataConfig(122) = 0 Then
                TrackBar4.Value = IndataConfig(123)
            ElseIf IndataConfig(122) = 1 Then
                TrackBar4.Value = IndataConfig(124)
            End If
            ComboBox3.SelectedIndex = IndataConfig(129)

            ComboBox4.SelectedIndex = IndataConfig(134)

            ' IIf returns an Object, so any nonzero stored value counts as checked. Setting
            ' Checked fires CheckedChanged, which enables or disables the matching panel.
            CheckBox1.Checked = IIf(IndataConfig(119) = 0, False, True)
            CheckBox2.Checked = IIf(IndataConfig(125) = 0, False, True)
            CheckBox3.Checked = IIf(IndataConfig(130) = 0, False, True)
        Catch ex As Exception
            MsgBox(Me.Text + "   " + Info(info_Text.读取配置数据错误))
            Exit Sub
        End Try
        Label17.Text = TrackBar1.Value & "/5"
        Label18.Text = TrackBar2.Value & "A"
        Label19.Text = TrackBar3.Value & "kW"

        ' Mode 0 shows the delay as time through DisTime, and mode 1 shows the raw multiplier; any
        ' other stored type leaves Label20 unchanged.
        If IndataConfig(122) = 0 Then
            Label20.Text = DisTime(TrackBar4.Value, 1)
        ElseIf IndataConfig(122) = 1 Then
            Label20.Text = TrackBar4.Value
        End If
        ' CLng rounds halves to even. With 5 kW at 50%, 2.5 gives "50%(2kW)", while 7 kW at 50%
        ' gives 3.5, shown as "50%(4kW)". Entry 117 equals TrackBar2 here because it was just
        ' loaded into it.
        Label22.Text = TrackBar6.Value & "%(" & CLng(IndataConfig(117) * TrackBar6.Value / 100) & "A)"
        Label23.Text = TrackBar7.Value & "%(" & CLng(IndataConfig(118) * TrackBar7.Value / 100) & "kW)"
        Label24.Text = TrackBar8.Value & "%(" & CLng(IndataConfig(118) * TrackBar8.Value / 100) & "kW)"
        Label25.Text = DisTime(TrackBar9.Value, 1)

        Label26.Text = TrackBar10.Value & "%(" & CLng(IndataConfig(118) * TrackBar10.Value / 100) & "kW)"
        Label27.Text = TrackBar11.Value & "%(" & CLng(IndataConfig(118) * TrackBar11.Value / 100) & "kW)"
        Label28.Text = DisTime(TrackBar12.Value, 1)


        ' This is a separate Try, so a bad entry in 924 to 928 shows the message without undoing
        ' the block above.
        Try
            CheckBox4.Checked = IIf(IndataConfig(924) = 0, False, True)
            MyControl4.CTrackValue = IndataConfig(925)
            MyControl5.CTrackValue = IndataConfig(926)
            MyControl6.CTrackValue = IndataConfig(927)
            ' An action the list lacks leaves no selection, so WriteValue keeps the stored value.
            ComboBox5.SelectedIndex = -1
            ComboBox5.SelectedIndex = IndataConfig(928)
        Catch ex As Exception
            MsgBox(Me.Text + "   " + Info(info_Text.读取配置数据错误))
        End Try
    End Sub
    ''' <summary>
    ''' A combo with no selection is stored as -1, except ComboBox5, which keeps the stored value.
    ''' </summary>
    Private Sub WriteValue()
        IndataConfig(116) = TrackBar1.Value
        IndataConfig(117) = TrackBar2.Value
        IndataConfig(118) = TrackBar3.Value


        IndataConfig(120) = TrackBar6.Value
        IndataConfig(126) = TrackBar7.Value
        IndataConfig(127) = TrackBar8.Value
        IndataConfig(128) = TrackBar9.Value

        IndataConfig(131) = TrackBar10.Value
        IndataConfig(132) = TrackBar11.Value
        IndataConfig(133) = TrackBar12.Value

        IndataConfig(121) = ComboBox1.SelectedIndex
        IndataConfig(122) = ComboBox2.SelectedIndex
        ' Only the slot of the active mode is overwritten; the other slot keeps what the ComboBox2
        ' handler saved when the mode was last switched.
        If ComboBox2.SelectedIndex = 0 Then
            IndataConfig(123) = TrackBar4.Value
        ElseIf ComboBox2.SelectedIndex = 1 Then
            IndataConfig(124) = TrackBar4.Value
        End If

        IndataConfig(129) = ComboBox3.SelectedIndex

        IndataConfig(134) = ComboBox4.SelectedIndex

        ' Check states are stored as 1 or 0, matching the nonzero test in ReadValue.
        IndataConfig(119) = IIf(CheckBox1.Checked = True, 1, 0)
        IndataConfig(125) = IIf(CheckBox2.Checked = True, 1, 0)
        IndataConfig(130) = IIf(CheckBox3.Checked = True, 1, 0)

        If ComboBox5.SelectedIndex >= 0 Then IndataConfig(928) = ComboBox5.SelectedIndex
        IndataConfig(924) = IIf(CheckBox4.Checked = True, 1, 0)
        IndataConfig(925) = MyControl4.CTrackValue
        IndataConfig(926) = MyControl5.CTrackValue
        IndataConfig(927) = MyControl6.CTrackValue
    End Sub

    ''' <summary>
    ''' Setting the NumericUpDown fires its ValueChanged, which writes the same value back to the
    ''' TrackBar. A TrackBar does not raise ValueChanged for an unchanged value, so the round trip
    ''' stops there. The NumericUpDown range must cover the TrackBar range, or the assignment
    ''' throws.
    ''' </summary>
    Private Sub TrackBar1_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll, TrackBar1.ValueChanged
        NumericUpDown1.Value = TrackBar1.Value
        Label17.Text = TrackBar1.Value & "/5"
    End Sub

    ''' <summary>
    ''' Label22 shows TrackBar6 as a percentage of this value, so it is rebuilt here too.
    ''' </summary>
    Private Sub TrackBar2_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar2.Scroll, TrackBar2.ValueChanged
        NumericUpDown2.Value = TrackBar2.Value

        Label18.Text = TrackBar2.Value & "A"
        Label22.Text = TrackBar6.Value & "%(" & CLng(TrackBar2.Value * TrackBar6.Value / 100) & "A)"
    End Sub

    ''' <summary>
    ''' All four kW labels scale with TrackBar3, so a change here refreshes each of them.
    ''' </summary>
    Private Sub TrackBar3_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar3.Scroll, TrackBar3.ValueChanged
        NumericUpDown3.Value = TrackBar3.Value
        Label19.Text = TrackBar3.Value & "kW"
        Label23.Text = TrackBar7.Value & "%(" & CLng(TrackBar3.Value * TrackBar7.Value / 100) & "kW)"
        Label24.Text = TrackBar8.Value & "%(" & CLng(TrackBar3.Value * TrackBar8.Value / 100) & "kW)"

        Label26.Text = TrackBar10.Value & "%(" & CLng(TrackBar3.Value * TrackBar10.Value / 100) & "kW)"
        Label27.Text = TrackBar11.Value & "%(" & CLng(TrackBar3.Value * TrackBar11.Value / 100) & "kW)"
    End Sub

    ''' <summary>
    ''' With no ComboBox2 selection (-1), the label keeps its old text, but the NumericUpDown is
    ''' still synced.
    ''' </summary>
    Private Sub TrackBar4_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar4.Scroll, TrackBar4.ValueChanged
        If ComboBox2.SelectedIndex = 0 Then
            Label20.Text = DisTime(TrackBar4.Value, 1)
        ElseIf ComboBox2.SelectedIndex = 1 Then
            Label20.Text = TrackBar4.Value
        End If
        NumericUpDown5.Value = TrackBar4.Value
    End Sub

    Private Sub TrackBar6_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar6.Scroll, TrackBar6.ValueChanged
        NumericUpDown4.Value = TrackBar6.Value
        Label22.Text = TrackBar6.Value & "%(" & CLng(TrackBar2.Value * TrackBar6.Value / 100) & "A)"
    End Sub

    Private Sub TrackBar7_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar7.Scroll, TrackBar7.ValueChanged
        NumericUpDown6.Value = TrackBar7.Value
        Label23.Text = TrackBar7.Value & "%(" & CLng(TrackBar3.Value * TrackBar7.Value / 100) & "kW)"
    End Sub

    Private Sub TrackBar8_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar8.Scroll, TrackBar8.ValueChanged
        NumericUpDown7.Value = TrackBar8.Value
        Label24.Text = TrackBar8.Value & "%(" & CLng(TrackBar3.Value * TrackBar8.Value / 100) & "kW)"
    End Sub

    Private Sub TrackBar9_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar9.Scroll, TrackBar9.ValueChanged
        NumericUpDown8.Value = TrackBar9.Value
        Label25.Text = DisTime(TrackBar9.Value, 1)
    End Sub

    Private Sub TrackBar10_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar10.Scroll, TrackBar10.ValueChanged
        NumericUpDown9.Value = TrackBar10.Value
        Label26.Text = TrackBar10.Value & "%(" & CLng(TrackBar3.Value * TrackBar10.Value / 100) & "kW)"
    End Sub

    Private Sub TrackBar11_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar11.Scroll, TrackBar11.ValueChanged
        NumericUpDown10.Value = TrackBar11.Value
        Label27.Text = TrackBar11.Value & "%(" & CLng(TrackBar3.Value * TrackBar11.Value / 100) & "kW)"
    End Sub

    Private Sub TrackBar12_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar12.Scroll, TrackBar12.ValueChanged
        NumericUpDown11.Value = TrackBar12.Value
        Label28.Text = DisTime(TrackBar12.Value, 1)
    End Sub

    ''' <summary>
    ''' Before the switch, the value on TrackBar4 is saved into the slot of the previously shown
    ''' mode, so moving back and forth loses no edit. For example, at mode 0 with 120 shown,
    ''' switching to mode 1 stores 120 in entry 123 and then loads entry 124.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        If DelayTypeShown = 0 Then
            IndataConfig(123) = TrackBar4.Value
        ElseIf DelayTypeShown = 1 Then
            IndataConfig(124) = TrackBar4.Value
        End If
        DelayTypeShown = ComboBox2.SelectedIndex
        If ComboBox2.SelectedIndex = 0 Then
            Label32.Text = "(0-3600s)"
            ' Minimum and Maximum are set before Value because the value from the other mode may
            ' not fit the new range. A TrackBar or NumericUpDown clamps its current value when the
            ' range shrinks, which fires the ValueChanged handlers with the new mode already
            ' selected.
            TrackBar4.Minimum = 0
            TrackBar4.Maximum = 3600
            NumericUpDown5.Minimum = 0
            NumericUpDown5.Maximum = 3600
            TrackBar4.Value = IndataConfig(123)
            Label20.Text = DisTime(TrackBar4.Value, 1)
            Label42.Text = "s"
        ElseIf ComboBox2.SelectedIndex = 1 Then
            Label32.Text = "(1-36)"
            TrackBar4.Minimum = 1
            TrackBar4.Maximum = 36
            NumericUpDown5.Minimum = 1
            NumericUpDown5.Maximum = 36
            TrackBar4.Value = IndataConfig(124)
            Label20.Text = TrackBar4.Value
            Label42.Text = ""
        End If
        ' Label7 is captioned for both the language in InitValue(1) and the delay mode, as delay
        ' value or multiplier.
        If InitValue(1) = 0 Then
            If ComboBox2.SelectedIndex = 0 Then
                Label7.Text = "延时值"
            ElseIf ComboBox2.SelectedIndex = 1 Then
                Label7.Text = "延时倍率"
            End If
        ElseIf InitValue(1) = 2 Then
            If ComboBox2.SelectedIndex = 0 Then
                Label7.Text = "延時值"
            ElseIf ComboBox2.SelectedIndex = 1 Then
                Label7.Text = "延時倍率"
            End If
        ElseIf InitValue(1) = 1 Then
            If ComboBox2.SelectedIndex = 0 Then
                Label7.Text = "Delay"
            ElseIf ComboBox2.SelectedIndex = 1 Then
                Label7.Text = "Multiply"
            End If
        End If
    End Sub

    ''' <summary>
    ''' The delay row is first reset to fixed positions, so repeated changes do not pile up offsets.
    ''' Any selection other than 0, including -1, hides the TrackBar8 row and moves the TrackBar9
    ''' row into its place. Hidden values are still written by WriteValue.
    ''' </summary>
    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged
        Label11.Top = 85
        NumericUpDown8.Top = 81
        Label45.Top = 84
        TrackBar9.Top = 79
        Label25.Top = 84
        Label37.Top = 84
        If ComboBox3.SelectedIndex <> 0 Then
            Label10.Visible = False
            NumericUpDown7.Visible = False
            Label44.Visible = False
            TrackBar8.Visible = False
            Label24.Visible = False
            Label36.Visible = False
            Label11.Top = Label10.Top
            NumericUpDown8.Top = NumericUpDown7.Top
            Label45.Top = Label44.Top
            TrackBar9.Top = TrackBar8.Top
            Label25.Top = Label24.Top
            Label37.Top = Label36.Top
        ElseIf ComboBox3.SelectedIndex = 0 Then
            Label10.Visible = True
            NumericUpDown7.Visible = True
            Label44.Visible = True
            TrackBar8.Visible = True
            Label24.Visible = True
            Label36.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' This works like the ComboBox3 handler: reset to fixed positions, then for any selection
    ''' other than 0, hide the TrackBar11 row and move the TrackBar12 row up.
    ''' </summary>
    Private Sub ComboBox4_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox4.SelectedIndexChanged
        Label15.Top = 82
        NumericUpDown11.Top = 77
        Label48.Top = 80
        TrackBar12.Top = 77
        Label28.Top = 81
        Label40.Top = 81
        If ComboBox4.SelectedIndex <> 0 Then
            Label14.Visible = False
            NumericUpDown10.Visible = False
            Label47.Visible = False
            TrackBar11.Visible = False
            Label27.Visible = False
            Label39.Visible = False
            Label15.Top = Label14.Top
            NumericUpDown11.Top = NumericUpDown10.Top
            Label48.Top = Label47.Top
            TrackBar12.Top = TrackBar11.Top
            Label28.Top = Label27.Top

            Label40.Top = Label39.Top
        ElseIf ComboBox4.SelectedIndex = 0 Then
            Label14.Visible = True
            NumericUpDown10.Visible = True
            Label47.Visible = True
            TrackBar11.Visible = True
            Label27.Visible = True

            Label39.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' One handler serves all eleven NumericUpDowns and dispatches on the control Name, so renaming
    ''' a control silently breaks its sync. The numbers do not line up, for example NumericUpDown4
    ''' drives TrackBar6 and NumericUpDown5 drives TrackBar4.
    ''' </summary>
    Private Sub MultiNumericUpDown_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged, NumericUpDown2.ValueChanged, NumericUpDown3.ValueChanged, NumericUpDown4.ValueChanged, NumericUpDown6.ValueChanged, NumericUpDown7.ValueChanged, NumericUpDown8.ValueChanged, NumericUpDown9.ValueChanged, NumericUpDown10.ValueChanged, NumericUpDown11.ValueChanged, NumericUpDown5.ValueChanged
        ' The assignment relies on sender being a NumericUpDown, which holds for every event
        ' listed in Handles.
        Dim nud As NumericUpDown = sender
        Select Case nud.Name
            Case "NumericUpDown1"
                TrackBar1.Value = NumericUpDown1.Value
            Case "NumericUpDown2"
                TrackBar2.Value = NumericUpDown2.Value
            Case "NumericUpDown3"
                TrackBar3.Value = NumericUpDown3.Value
            Case "NumericUpDown4"
                TrackBar6.Value = NumericUpDown4.Value
            Case "NumericUpDown5"
                TrackBar4.Value = NumericUpDown5.Value
            Case "NumericUpDown6"
                TrackBar7.Value = NumericUpDown6.Value
            Case "NumericUpDown7"
                TrackBar8.Value = NumericUpDown7.Value
            Case "NumericUpDown8"
                TrackBar9.Value = NumericUpDown8.Value
            Case "NumericUpDown9"
                TrackBar10.Value = NumericUpDown9.Value
            Case "NumericUpDown10"
                TrackBar11.Value = NumericUpDown10.Value
            Case "NumericUpDown11"
                TrackBar12.Value = NumericUpDown11.Value
        End Select
    End Sub

    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        Panel5.Enabled = CheckBox4.Checked
    End Sub
End Class
