''' <summary>
''' Edits the generator current settings held in the shared IndataConfig array, adapting the layout
''' to the model in InitValue(0) and the captions and lists to the language in InitValue(1). Load
''' fills the lists and then calls ReadValue, which copies IndataConfig into the controls.
''' WriteValue copies them back on close, or whenever Enabled changes while ReadWriteFlag is false.
''' Each TrackBar is mirrored by a NumericUpDown, and the TrackBar2 value is the base for every amp
''' figure shown beside a percentage. TrackBar4 serves two delay types kept in separate slots, and
''' DelayTypeShown records which slot its value belongs to.
''' </summary>
Public Class Frm_GensCurrent

    ' Delay type whose value TrackBar4 currently holds, or -1 when none.
    Private DelayTypeShown As Integer = -1

    ''' <summary>
    ''' Toggling Enabled is the sync signal here: with ReadWriteFlag set, the controls are reloaded
    ''' from IndataConfig; otherwise the current control values are stored into it.
    ''' </summary>
    Private Sub Frm_LoadSync_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If ReadWriteFlag Then
            ReadValue()
        Else
            WriteValue()
        End If
    End Sub

    ''' <summary>
    ''' Stores the edits on close so they stay in IndataConfig after the form is gone.
    ''' </summary>
    Private Sub Frm_LoadSync_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Sub Frm_LoadSync_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The HGM9560 hides three groups, shows CheckBox3 and raises the TrackBar1 limit to 12000.
        ' For this model ReadValue and WriteValue keep the TrackBar1 value at index 1021 instead
        ' of 116.
        If InitValue(0) = "HGM9560" Then
            Me.GroupBox1.Visible = False
            Me.GroupBox2.Visible = False
            Me.GroupBox5.Visible = False
            Me.CheckBox3.Visible = True
            Me.GroupBox4.Text = ""
            Me.GroupBox4.Height = 55
            Me.NumericUpDown1.Maximum = 12000
            TrackBar1.Maximum = 12000
            Me.Label29.Text = "(5-12000)/5"
        Else
            Me.CheckBox3.Visible = False
        End If

        ' The lists are filled before ReadValue runs, because setting SelectedIndex beyond the
        ' items throws. ComboBox4 gets only the first four actions, so IndataConfig(121) must lie
        ' in 0 to 3. A language value other than 0, 1 or 2 leaves all four lists empty.
        ComboBox4.Items.Clear()
        ComboBox5.Items.Clear()
        If InitValue(1) = 0 Then    '汉语
            ComboBox1.Items.AddRange(Action_C)
            ComboBox2.Items.AddRange(Action_C)

            For i As Integer = 0 To 3
                ComboBox4.Items.Add(Action_C(i))
            Next
            ComboBox5.Items.AddRange(DelayType_C)
        ElseIf InitValue(1) = 2 Then    '台语
            ComboBox1.Items.AddRange(Action_TW)
            ComboBox2.Items.AddRange(Action_TW)
            For i As Integer = 0 To 3
                ComboBox4.Items.Add(Action_TW(i))
            Next
            ComboBox5.Items.AddRange(DelayType_TW)
        ElseIf InitValue(1) = 1 Then    '英文
            ComboBox1.Items.AddRange(Action_E)
            ComboBox2.Items.AddRange(Action_E)
            For i As Integer = 0 To 3
                ComboBox4.Items.Add(Action_E(i))
            Next
            ComboBox5.Items.AddRange(DelayType_E)
        End If

        Linguister()
        ' The panels are synced here as well as in the CheckedChanged handlers, because ReadValue
        ' raises those handlers only when it actually changes a checkbox state.
        Panel2.Enabled = CheckBox1.Checked
        Panel3.Enabled = CheckBox2.Checked
        Panel5.Enabled = CheckBox4.Checked
        ReadValue()

    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Panel2.Enabled = CheckBox1.Checked
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Panel3.Enabled = CheckBox2.Checked
    End Sub

    ''' <summary>
    ''' Loads every control from IndataConfig. TrackBar assignments raise ValueChanged, and those
    ''' handlers refresh the mirrored NumericUpDowns and labels.
    ''' </summary>
    Private Sub ReadValue()
        If InitValue(0) = "HGM9560" Then
            TrackBar1.Value = IndataConfig(1021)
            CheckBox3.Checked = IIf(IndataConfig(1061) = 1, True, False)
        Else
            TrackBar1.Value = IndataConfig(116)
        End If
        TrackBar2.Value = IndataConfig(117)
        Label17.Text = TrackBar1.Value & "/5"
        Label18.Text = TrackBar2.Value & "A"
        CheckBox4.Checked = IIf(IndataConfig(119) = 1, True, False)
        TrackBar6.Value = IndataConfig(120)
        ComboBox4.SelectedIndex = IndataConfig(121)
        ' DelayTypeShown is cleared so that the ComboBox5 handler, raised by the next line, does
        ' not save a stale TrackBar4 value into slot 123 or 124. It is set afterwards for the case
        ' where the index is unchanged and the handler never runs.
        DelayTypeShown = -1
        ComboBox5.SelectedIndex = IndataConfig(122)
        DelayTypeShown = ComboBox5.SelectedIndex
        ' Slot 123 holds the type 0 delay and slot 124 the type 1 multiplier. When the index
        ' changed, the ComboBox5 handler has already given TrackBar4 the matching range.
        If IndataConfig(122) = 0 Then
            TrackBar4.Value = IndataConfig(123)
        ElseIf IndataConfig(122) = 1 Then
            TrackBar4.Value = IndataConfig(124)
        End If
        If IndataConfig(122) = 0 Then
            Label20.Text = DisTime(TrackBar4.Value, 1)
        ElseIf IndataConfig(122) = 1 Then
            Label20.Text = TrackBar4.Value
        End If
        ' Here the amps are shown to one decimal through "0.#", as in the scroll handlers.
        Label22.Text = TrackBar6.Value & "%(" & Format((IndataConfig(117) * TrackBar6.Value) / 100, "0.#") & "A)"

        ComboBox1.SelectedIndex = IndataConfig(923)
        ' Checked is assigned straight from the stored numbers, so any nonzero value reads as
        ' True, while WriteValue stores 1 or 0.
        CheckBox1.Checked = IndataConfig(919)
        MyControl1.CTrackValue = IndataConfig(920)
        MyControl2.CTrackValue = IndataConfig(921)
        MyControl3.CTrackValue = IndataConfig(922)

        ' Only this group is guarded. On a failure a read error message is shown, and the controls
        ' not yet reached keep their previous state.
        Try
            CheckBox2.Checked = IndataConfig(924)
            MyControl4.CTrackValue = IndataConfig(925)
            MyControl5.CTrackValue = IndataConfig(926)
            MyControl6.CTrackValue = IndataConfig(927)
            ' An action the list lacks leaves no selection, so WriteValue keeps the stored value.
            ComboBox2.SelectedIndex = -1
            ComboBox2.SelectedIndex = IndataConfig(928)
        Catch ex As Exception
            MsgBox(Me.Text + "   " + Info(info_Text.读取配置数据错误))
        End Try

    End Sub

    ''' <summary>
    ''' Mirrors ReadValue index for index. Checkboxes are stored as 1 or 0 and selections as their
    ''' list index.
    ''' </summary>
    Public Sub WriteValue()

        If InitValue(0) = "HGM9560" Then
            IndataConfig(1021) = TrackBar1.Value
            IndataConfig(1061) = IIf(CheckBox3.Checked, 1, 0)
        Else
            IndataConfig(116) = TrackBar1.Value
        End If
        IndataConfig(117) = TrackBar2.Value
        IndataConfig(119) = IIf(CheckBox4.Checked, 1, 0)
        IndataConfig(120) = TrackBar6.Value
        IndataConfig(121) = ComboBox4.SelectedIndex
        IndataConfig(122) = ComboBox5.SelectedIndex
        ' Only the slot of the selected delay type gets the TrackBar4 value; the other slot keeps
        ' what the ComboBox5 handler saved at the last switch. With no selection (-1), neither
        ' slot changes, although 122 still becomes -1.
        If ComboBox5.SelectedIndex = 0 Then
            IndataConfig(123) = TrackBar4.Value
        ElseIf ComboBox5.SelectedIndex = 1 Then
            IndataConfig(124) = TrackBar4.Value
        End If

        IndataConfig(923) = ComboBox1.SelectedIndex
        IndataConfig(919) = IIf(CheckBox1.Checked, 1, 0)
        IndataConfig(920) = MyControl1.CTrackValue
        IndataConfig(921) = MyControl2.CTrackValue
        IndataConfig(922) = MyControl3.CTrackValue
        If ComboBox2.SelectedIndex >= 0 Then IndataConfig(928) = ComboBox2.SelectedIndex
        IndataConfig(924) = IIf(CheckBox2.Checked, 1, 0)
        IndataConfig(925) = MyControl4.CTrackValue
        IndataConfig(926) = MyControl5.CTrackValue
        IndataConfig(927) = MyControl6.CTrackValue

    End Sub

    ''' <summary>
    ''' Copies a NumericUpDown edit into its TrackBar, and the TrackBar handlers copy it back.
    ''' Assigning an equal value raises no ValueChanged, so the exchange stops after one round. The
    ''' sender is matched by control name, so renaming a control breaks the mapping.
    ''' </summary>
    Private Sub MultiNumericUpDown_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged, NumericUpDown2.ValueChanged, NumericUpDown4.ValueChanged, NumericUpDown5.ValueChanged
        Dim obj As NumericUpDown = sender
        Dim name As String = obj.Name
        Select Case name
            Case "NumericUpDown1"
                TrackBar1.Value = NumericUpDown1.Value
            Case "NumericUpDown2"
                TrackBar2.Value = NumericUpDown2.Value
            Case "NumericUpDown4"
                TrackBar6.Value = NumericUpDown4.Value
            Case "NumericUpDown5"
                TrackBar4.Value = NumericUpDown5.Value
        End Select
    End Sub

    ''' <summary>
    ''' Handling ValueChanged as well as Scroll makes values set in code, such as by ReadValue,
    ''' refresh the label too.
    ''' </summary>
    Private Sub TrackBar1_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll, TrackBar1.ValueChanged
        NumericUpDown1.Value = Me.TrackBar1.Value
        Me.Label17.Text = Me.TrackBar1.Value & "/5"
    End Sub

    Private Sub TrackBar2_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar2.Scroll, TrackBar2.ValueChanged
        NumericUpDown2.Value = Me.TrackBar2.Value
        Me.Label18.Text = Me.TrackBar2.Value & "A"
        ' The TrackBar2 value is the base for the amp figures: at 500 and 110% Label22 shows
        ' 110%(550A), and at 55 it shows 110%(60.5A). Only these four MyControls get an amp
        ' figure.
        Label22.Text = TrackBar6.Value & "%(" & Format((TrackBar2.Value * TrackBar6.Value) / 100, "0.#") & "A)"
        MyControl1.CView = MyControl1.CTrackValue & "%(" & Format((TrackBar2.Value * MyControl1.CTrackValue) / 100, "0.#") & "A)"
        MyControl2.CView = MyControl2.CTrackValue & "%(" & Format((TrackBar2.Value * MyControl2.CTrackValue) / 100, "0.#") & "A)"
        MyControl4.CView = MyControl4.CTrackValue & "%(" & Format((TrackBar2.Value * MyControl4.CTrackValue) / 100, "0.#") & "A)"
        MyControl5.CView = MyControl5.CTrackValue & "%(" & Format((TrackBar2.Value * MyControl5.CTrackValue) / 100, "0.#") & "A)"
    End Sub

    ''' <summary>
    ''' Type 0 values are shown through DisTime and type 1 values as a bare number. With no type
    ''' selected, the label keeps its text.
    ''' </summary>
    Private Sub TrackBar4_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar4.Scroll, TrackBar4.ValueChanged
        If ComboBox5.SelectedIndex = 0 Then
            Label20.Text = DisTime(TrackBar4.Value, 1)
        ElseIf ComboBox5.SelectedIndex = 1 Then
            Label20.Text = TrackBar4.Value
        End If
        NumericUpDown5.Value = TrackBar4.Value
    End Sub

    ''' <summary>
    ''' Uses the same formula as TrackBar2_Scroll, so a change to either slider keeps the amp figure
    ''' current.
    ''' </summary>
    Private Sub TrackBar6_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar6.Scroll, TrackBar6.ValueChanged
        NumericUpDown4.Value = Me.TrackBar6.Value
        Label22.Text = TrackBar6.Value & "%(" & Format((TrackBar2.Value * TrackBar6.Value) / 100, "0.#") & "A)"
    End Sub


    ''' <summary>
    ''' First saves TrackBar4 into the slot of the type it was showing. For example, switching from
    ''' type 0 at 120 s to type 1 stores 120 in slot 123, and switching back restores 120 instead of
    ''' losing it.
    ''' </summary>
    Private Sub ComboBox5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox5.SelectedIndexChanged
        If DelayTypeShown = 0 Then
            IndataConfig(123) = TrackBar4.Value
        ElseIf DelayTypeShown = 1 Then
            IndataConfig(124) = TrackBar4.Value
        End If
        DelayTypeShown = ComboBox5.SelectedIndex
        ' Type 0 is a delay of 0-3600 s and type 1 a multiplier of 1-36. NumericUpDown5 gets its
        ' range before TrackBar4.Value is set, because the TrackBar4 handler copies the value into
        ' it and a value outside the range throws.
        If ComboBox5.SelectedIndex = 0 Then
            Me.Label32.Text = "(0-3600)s"
            TrackBar4.Minimum = 0
            TrackBar4.Maximum = 3600
            Me.NumericUpDown5.Minimum = 0
            Me.NumericUpDown5.Maximum = 3600
            TrackBar4.Value = IndataConfig(123)
            Label20.Text = DisTime(TrackBar4.Value, 1)
            Label42.Text = "s"
        ElseIf ComboBox5.SelectedIndex = 1 Then
            Me.Label32.Text = "(1-36)"
            TrackBar4.Minimum = 1
            TrackBar4.Maximum = 36
            Me.NumericUpDown5.Minimum = 1
            Me.NumericUpDown5.Maximum = 36
            TrackBar4.Value = IndataConfig(124)
            Label20.Text = TrackBar4.Value
            Label42.Text = ""
        End If
        ' Label7 names what TrackBar4 holds for the chosen type. Since ReadValue runs after
        ' Linguister, this text replaces the fixed Label7 caption Linguister sets.
        If InitValue(1) = 0 Then    '汉语
            If ComboBox5.SelectedIndex = 0 Then
                Me.Label7.Text = "延时值"
            ElseIf ComboBox5.SelectedIndex = 1 Then
                Me.Label7.Text = "延时倍率"
            End If
        ElseIf InitValue(1) = 2 Then    '台语
            If ComboBox5.SelectedIndex = 0 Then
                Me.Label7.Text = "延時值"
            ElseIf ComboBox5.SelectedIndex = 1 Then
                Me.Label7.Text = "延時倍率"
            End If
        ElseIf InitValue(1) = 1 Then    '英文
            If ComboBox5.SelectedIndex = 0 Then
                Me.Label7.Text = "Delay"
            ElseIf ComboBox5.SelectedIndex = 1 Then
                Me.Label7.Text = "Multiply"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets captions for languages 1 and 2; for 0 the designer texts stay. On the HGM9560 the
    ''' GroupBox4 caption is emptied, as in Load.
    ''' </summary>
    Private Sub Linguister()
        If InitValue(1) = 1 Then    '英文
            If InitValue(0) = "HGM9560" Then
                GroupBox4.Text = ""
            Else
                GroupBox4.Text = "Generator Current"
            End If
            Label5.Text = "CT Primary"
            Label4.Text = "Full Load Rating"
            CheckBox4.Text = "Generator Current Alarms"
            Label3.Text = "Over Current"
            Label9.Text = "Action"
            Label10.Text = "Type"
            Label7.Text = "Delay"
            CheckBox1.Text = "Negative Sequence Current"
            MyControl1.CName = "Set Value"
            MyControl2.CName = "Return"
            MyControl3.CName = "Delay"
            Label6.Text = "Action"
            CheckBox2.Text = "Earth Fault"
            MyControl4.CName = "Set Value"
            MyControl5.CName = "Return"
            MyControl6.CName = "Delay"
            Label1.Text = "Action"
            CheckBox3.Text = "Bus CT Enable"
        ElseIf InitValue(1) = 2 Then    '台语
            If InitValue(0) = "HGM9560" Then
                GroupBox4.Text = ""
            Else
                GroupBox4.Text = "發電電流"
            End If
            Label5.Text = "CT互感器初級電流"
            Label4.Text = "滿載額定電流"
            CheckBox4.Text = "電流保護"
            Label3.Text = "過載電流"
            Label9.Text = "過流保護動作"
            Label10.Text = "過流延時類型選擇"
            Label7.Text = "固定延時"
            CheckBox1.Text = "電流不平衡"
            MyControl1.CName = "閾值"
            MyControl2.CName = "返回值"
            MyControl3.CName = "延時值"
            Label6.Text = "動作"
            CheckBox2.Text = "接地故障保護"
            MyControl4.CName = "閾值"
            MyControl5.CName = "返回值"
            MyControl6.CName = "延時值"
            Label1.Text = "動作"
            CheckBox3.Text = "母排CT使能"
        End If

    End Sub

    ''' <summary>
    ''' The Panel5 controls can be edited only while CheckBox4 is checked.
    ''' </summary>
    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        Me.Panel5.Enabled = CheckBox4.Checked
    End Sub

    ''' <summary>
    ''' Recomputes this control's amp figure from its own percentage and the TrackBar2 value. Sender
    ''' is read late-bound, so it must expose CTrackValue.
    ''' </summary>
    Private Sub MyControl1_myTrackBar1_ValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyControl1.myTrackBar1_ValueChange
        MyControl1.CView = MyControl1.CTrackValue & "%(" & Format((TrackBar2.Value * sender.CTrackValue) / 100, "0.#") & "A)"
    End Sub

    Private Sub MyControl2_myTrackBar1_ValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyControl2.myTrackBar1_ValueChange
        MyControl2.CView = MyControl2.CTrackValue & "%(" & Format((TrackBar2.Value * sender.CTrackValue) / 100, "0.#") & "A)"
    End Sub

    Private Sub MyControl4_myTrackBar1_ValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyControl4.myTrackBar1_ValueChange
        MyControl4.CView = MyControl4.CTrackValue & "%(" & Format((TrackBar2.Value * sender.CTrackValue) / 100, "0.#") & "A)"
    End Sub

    Private Sub MyControl5_myTrackBar1_ValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyControl5.myTrackBar1_ValueChange
        MyControl5.CView = MyControl5.CTrackValue & "%(" & Format((TrackBar2.Value * sender.CTrackValue) / 100, "0.#") & "A)"
    End Sub

    ''' <summary>
    ''' Panel4 follows CheckBox3, which is visible only on the HGM9560.
    ''' </summary>
    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        Panel4.Enabled = CheckBox3.Checked
    End Sub
End Class
