' Edits one block of the shared Define.IndataConfig table, picked by the form's caption: the
' general options (slots 77 to 85, 114, 115), the voltage limits (86 to 91, 98 to 105) or the
' frequency limits (92 to 97, 106 to 113). Load adapts the layout to the model in
' Define.InitValue(0) and the language in Define.InitValue(1), fills the combo box, then calls
' ReadValue to copy table values into the controls. WriteValue copies them back when the form
' closes, or on an EnabledChanged while Define.ReadWriteFlag is False. The voltage and frequency
' captions reuse the same check boxes and track bars for different slots, so ReadValue and
' WriteValue must keep identical control-to-slot pairs. The slider handlers keep the numeric boxes
' and labels in step with the sliders.
Partial Public Class Frm_Gens
    Inherits System.Windows.Forms.Form

    Friend WithEvents NumericUpDown17 As System.Windows.Forms.NumericUpDown

    ' True while the last ReadValue stopped partway, so the controls do not mirror the table.
    Private readFailed As Boolean

#Region "私有函数"
    ''' <summary>
    ''' EnabledChanged fires on both enabling and disabling, so the direction is set by
    ''' Define.ReadWriteFlag rather than by Enabled: True reloads the controls from the table, False
    ''' saves the controls into it.
    ''' </summary>
    Private Sub Frm_Gens_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Define.ReadWriteFlag = True Then
            ReadValue()
        Else
            WriteValue()
        End If
    End Sub

    ''' <summary>
    ''' Closing always tries to save; WriteValue does nothing if the last read failed.
    ''' </summary>
    Private Sub Frm_Gens_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Sub Frm_Gens_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' On HGM9580, Panel8 and the TrackBar12 row are hidden, GroupBox6 shrinks to 70 and
        ' GroupBox1 moves to 15 pixels below it. InitValue(1) values 0, 2 and 1 pick the
        ' simplified Chinese, traditional Chinese and English captions; any other value keeps the
        ' designer caption.
        If Define.InitValue(0) = "HGM9580" Then
            Panel8.Visible = False
            Label39.Visible = False
            NumericUpDown17.Visible = False

            TrackBar12.Visible = False
            Label68.Visible = False
            Label67.Visible = False
            GroupBox6.Height = 70
            GroupBox1.Top = GroupBox6.Top + GroupBox6.Height + 15

            If Define.InitValue(1) = 0 Then
                GroupBox6.Text = "母排选项"
            ElseIf Define.InitValue(1) = 2 Then
                GroupBox6.Text = "母排選項"
            ElseIf Define.InitValue(1) = 1 Then
                GroupBox6.Text = "Bus Options"
            End If
        End If

        ' On HGM9560, the rows of TrackBar3 and TrackBar5 and two check boxes are hidden, and the
        ' frequency row moves up into the space of the hidden voltage-percentage row, so no gap is
        ' left.
        If Define.InitValue(0) = "HGM9560" Then
            Label39.Visible = False
            NumericUpDown17.Visible = False
            TrackBar12.Visible = False
            Label68.Visible = False
            Label67.Visible = False
            Panel8.Top = 52
            Panel8.Height = 75
            GroupBox6.Height = 130
            GroupBox1.Top = GroupBox6.Top + GroupBox6.Height + 15

            If Define.InitValue(1) = 0 Then
                GroupBox6.Text = "母排选项"
                Label4.Text = "母排额定频率"
                Label2.Text = "母排额定电压"
            ElseIf Define.InitValue(1) = 2 Then
                GroupBox6.Text = "母排選項"
                Label4.Text = "母排額定頻率"
                Label2.Text = "母排額定電壓"
            ElseIf Define.InitValue(1) = 1 Then
                GroupBox6.Text = "Bus Options"
            End If
            CheckBox2.Visible = False
            CheckBox5.Visible = False
            Label4.Top = Label3.Top
            NumericUpDown3.Top = NumericUpDown2.Top
            Label53.Top = Label52.Top
            TrackBar4.Top = TrackBar3.Top
            Label23.Top = Label22.Top
            Label29.Top = Label28.Top

            ' Hiding is only visual: ReadValue still loads TrackBar3 and TrackBar5, and WriteValue
            ' still stores them in slots 80 and 82.
            Label3.Visible = False : NumericUpDown2.Visible = False : Label52.Visible = False : TrackBar3.Visible = False : Label22.Visible = False : Label28.Visible = False
            Label5.Visible = False : NumericUpDown4.Visible = False : Label54.Visible = False : TrackBar5.Visible = False : Label24.Visible = False : Label30.Visible = False
        End If

        ' The Text is set before any items exist. For HGM9120 the extra last item sits at index
        ' MainsType_C.Length, and ReadValue relies on that index. With an unknown language the
        ' list stays empty, so nothing is selected and slot 77 is never overwritten.
        ComboBox1.Items.Clear()
        If Define.InitValue(1) = 0 Then
            ComboBox1.Text = ParaSet.MainsType_C(0)
            ComboBox1.Items.AddRange(ParaSet.MainsType_C)
            If Define.InitValue(0) = "HGM9120" Then
                ComboBox1.Items.Add("无发电")
            End If
        ElseIf Define.InitValue(1) = 2 Then
            ComboBox1.Text = ParaSet.MainsType_TW(0)
            ComboBox1.Items.AddRange(ParaSet.MainsType_TW)
            If Define.InitValue(0) = "HGM9120" Then
                ComboBox1.Items.Add("無發電")
            End If
        ElseIf Define.InitValue(1) = 1 Then
            ComboBox1.Text = ParaSet.MainsType_E(0)
            ComboBox1.Items.AddRange(ParaSet.MainsType_E)
            If Define.InitValue(0) = "HGM9120" Then
                ComboBox1.Items.Add("Gen inactive")
            End If
        End If

        ' Must run after the combo box is filled, because ReadValue selects an item by index.
        ReadValue()

        ' CheckedChanged fires only when a value actually changes, so a loaded value that equals
        ' the designer default would leave its panel in the wrong state without these lines.
        Panel7.Enabled = CheckBox1.Checked
        Panel3.Enabled = Me.CheckBox3.Checked
        Panel4.Enabled = Me.CheckBox4.Checked
        Panel5.Enabled = Me.CheckBox7.Checked
        Panel6.Enabled = Me.CheckBox8.Checked

    End Sub

    ''' <summary>
    ''' Each check box enables its own panel; the same pairs serve both the voltage and the
    ''' frequency captions.
    ''' </summary>
    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        Panel3.Enabled = Me.CheckBox3.Checked
    End Sub
    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        Panel4.Enabled = Me.CheckBox4.Checked
    End Sub
    Private Sub CheckBox7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox7.CheckedChanged
        Panel5.Enabled = Me.CheckBox7.Checked
    End Sub
    Private Sub CheckBox8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox8.CheckedChanged
        Panel6.Enabled = Me.CheckBox8.Checked
    End Sub

#End Region

#Region "私有过程"
    ''' <summary>
    ''' Loads only the block that matches the caption; a caption that matches no case loads nothing
    ''' but still refreshes the time labels.
    ''' </summary>
    Private Sub ReadValue()
        Try
            ' Cleared first, so a later successful read allows WriteValue again.
            readFailed = False
            Select Case Text
                Case "发电机设置", "发电机选项", "發電機設置", "發電機選項", "Generator", "Gen Options", "母排设置", "母排选项", "母排設置", "母排選項", "Bus", "Bus Options"
                    ' HGM9120 skips the reset because its extra item makes index
                    ' MainsType_C.Length valid. An index the list lacks leaves no selection, so the
                    ' other fields still load and WriteValue keeps the stored value.
                    If Define.InitValue(0) = "HGM9120" Then
                    ElseIf Define.IndataConfig(77) >= ParaSet.MainsType_C.Length Then
                        Define.IndataConfig(77) = 0
                    End If

                    ComboBox1.SelectedIndex = -1
                    If Define.IndataConfig(77) < ComboBox1.Items.Count Then ComboBox1.SelectedIndex = Define.IndataConfig(77)

                    ' Setting a TrackBar value outside Minimum to Maximum throws. The Catch then
                    ' marks the read as failed, and every control after the bad one keeps its old
                    ' value.
                    TrackBar12.Value = Define.IndataConfig(78)

                    ' Each assignment raises ValueChanged, so the slider handlers below also run
                    ' here and update the numeric boxes. An out-of-range numeric box throws inside
                    ' this Try as well.
                    TrackBar2.Value = Define.IndataConfig(79)
                    TrackBar3.Value = Define.IndataConfig(80)
                    TrackBar4.Value = Define.IndataConfig(81)
                    TrackBar5.Value = Define.IndataConfig(82)

                    ' Any non-zero slot value becomes Checked; zero leaves it unchecked.
                    CheckBox2.Checked = Define.IndataConfig(114)
                    CheckBox5.Checked = Define.IndataConfig(115)
                    CheckBox1.Checked = Define.IndataConfig(83)

                    TrackBar6.Value = Define.IndataConfig(84)
                    TrackBar7.Value = Define.IndataConfig(85)

                    Label21.Text = CStr(TrackBar2.Value) & "V"
                    ' Slot 79 holds the rated voltage. For example, 230 with TrackBar3 at 80 gives
                    ' 230*80/100=184, shown as "80%(184V)"; CLng rounds halves to even.
                    Label22.Text = CStr(TrackBar3.Value) & "%" & "(" & CStr(CLng(Define.IndataConfig(79) * TrackBar3.Value / 100)) & "V)"
                    ' Frequency is stored in tenths of a hertz: 500 is shown as "50.0Hz".
                    Label23.Text = Format(TrackBar4.Value / 10, "0.0") & "Hz"
                    ' Slot 81 is in tenths, so dividing by 1000 applies both the percent and the
                    ' tenths: 500*90/1000=45, shown as "90%(45.0Hz)".
                    Label24.Text = CStr(TrackBar5.Value) & "%" & "(" & Format(Define.IndataConfig(81) * TrackBar5.Value / 1000, "0.0") & "Hz)"
                    Label25.Text = CStr(TrackBar6.Value) & "V"
                    Label26.Text = CStr(TrackBar7.Value) & "V"

                    Label68.Text = CStr(TrackBar12.Value)
                ' The percentages here are of the rated voltage in slot 79, which only the options
                ' caption edits, so these labels show whatever the table holds for it. For
                ' example, 230 at 110% is "110%(253V)".
                Case "发电机电压", "發電機電壓", "Gen Voltage", "母排电压", "母排電壓", "Bus Voltage"
                    CheckBox3.Checked = Define.IndataConfig(98)
                    CheckBox4.Checked = Define.IndataConfig(102)
                    CheckBox7.Checked = Define.IndataConfig(86)
                    CheckBox8.Checked = Define.IndataConfig(89)

                    TrackBar14.Value = Define.IndataConfig(99)
                    TrackBar15.Value = Define.IndataConfig(100)
                    TrackBar16.Value = Define.IndataConfig(101)

                    TrackBar9.Value = Define.IndataConfig(103)
                    TrackBar8.Value = Define.IndataConfig(104)
                    TrackBar1.Value = Define.IndataConfig(105)

                    TrackBar23.Value = Define.IndataConfig(87)
                    TrackBar20.Value = Define.IndataConfig(88)
                    TrackBar10.Value = Define.IndataConfig(90)
                    TrackBar11.Value = Define.IndataConfig(91)

                    ' TrackBar16, TrackBar1, TrackBar20 and TrackBar11 are times, not percentages;
                    ' they are shown after the Try.
                    Label33.Text = CStr(TrackBar14.Value) & "%" & "(" & CStr(CLng(Define.IndataConfig(79) * TrackBar14.Value / 100)) & "V)"
                    Label34.Text = CStr(TrackBar15.Value) & "%" & "(" & CStr(CLng(Define.IndataConfig(79) * TrackBar15.Value / 100)) & "V)"
                    Label9.Text = CStr(TrackBar9.Value) & "%" & "(" & CStr(CLng(Define.IndataConfig(79) * TrackBar9.Value / 100)) & "V)"
                    Label8.Text = CStr(TrackBar8.Value) & "%" & "(" & CStr(CLng(Define.IndataConfig(79) * TrackBar8.Value / 100)) & "V)"
                    Label43.Text = CStr(TrackBar23.Value) & "%" & "(" & CStr(CLng(Define.IndataConfig(79) * TrackBar23.Value / 100)) & "V)"
                    Label17.Text = CStr(TrackBar10.Value) & "%" & "(" & CStr(CLng(Define.IndataConfig(79) * TrackBar10.Value / 100)) & "V)"
                ' The same controls map to the frequency slots, with percentages of slot 81 in
                ' tenths of a hertz: 500 at 95% gives 500*95/1000=47.5, shown as "95%(47.5Hz)".
                Case "发电机频率", "發電機頻率", "Gen Frequency", "母排频率", "母排頻率", "Bus Frequency"
                    CheckBox3.Checked = Define.IndataConfig(106)
                    CheckBox4.Checked = Define.IndataConfig(110)
                    CheckBox7.Checked = Define.IndataConfig(92)
                    CheckBox8.Checked = Define.IndataConfig(95)
                    TrackBar14.Value = Define.IndataConfig(107)
                    TrackBar15.Value = Define.IndataConfig(108)
                    TrackBar16.Value = Define.IndataConfig(109)

                    TrackBar9.Value = Define.IndataConfig(111)
                    TrackBar8.Value = Define.IndataConfig(112)
                    TrackBar1.Value = Define.IndataConfig(113)
                    TrackBar23.Value = Define.IndataConfig(93)
                    TrackBar20.Value = Define.IndataConfig(94)
                    TrackBar10.Value = Define.IndataConfig(96)
                    TrackBar11.Value = Define.IndataConfig(97)

                    Label33.Text = CStr(TrackBar14.Value) & "%" & "(" & Format(Define.IndataConfig(81) * TrackBar14.Value / 1000, "0.0") & "Hz)"
                    Label34.Text = CStr(TrackBar15.Value) & "%" & "(" & Format(Define.IndataConfig(81) * TrackBar15.Value / 1000, "0.0") & "Hz)"
                    Label9.Text = CStr(TrackBar9.Value) & "%" & "(" & Format(Define.IndataConfig(81) * TrackBar9.Value / 1000, "0.0") & "Hz)"
                    Label8.Text = CStr(TrackBar8.Value) & "%" & "(" & Format(Define.IndataConfig(81) * TrackBar8.Value / 1000, "0.0") & "Hz)"
                    Label43.Text = CStr(TrackBar23.Value) & "%" & "(" & Format(Define.IndataConfig(81) * TrackBar23.Value / 1000, "0.0") & "Hz)"
                    Label17.Text = CStr(TrackBar10.Value) & "%" & "(" & Format(Define.IndataConfig(81) * TrackBar10.Value / 1000, "0.0") & "Hz)"
            End Select
        Catch ex As Exception
            ' Any exception in the Try leaves the controls partly loaded, so readFailed blocks
            ' WriteValue from saving them. The message names the caption, and the Return skips the
            ' time labels.
            readFailed = True
            MsgBox(Me.Text & "   " & Common.Info(ParaSet.info_Text.读取配置数据错误))
            Return
        End Try
        '---------------------------------------------------------- 

        Label35.Text = Common.DisTime(TrackBar16.Value, 1)
        ' Reached only after a successful read. The time labels are refreshed for every caption,
        ' including the options caption, which does not load these sliders.
        Label10.Text = Common.DisTime(TrackBar1.Value, 1)
        Label40.Text = Common.DisTime(TrackBar20.Value, 1)
        Label18.Text = Common.DisTime(TrackBar11.Value, 1)

    End Sub

    Private Sub WriteValue()
        ' Skipping the save keeps stale or half-loaded controls from overwriting the table.
        If readFailed Then Return
        Select Case Text
            Case "发电机设置", "发电机选项", "發電機設置", "發電機選項", "Generator", "Gen Options", "母排设置", "母排选项", "母排設置", "母排選項", "Bus", "Bus Options"
                ' With no selection (an index the list lacked, or an empty list), the stored slot
                ' 77 is left as it was.
                If ComboBox1.SelectedIndex >= 0 Then Define.IndataConfig(77) = ComboBox1.SelectedIndex
                Define.IndataConfig(78) = TrackBar12.Value
                Define.IndataConfig(79) = TrackBar2.Value
                Define.IndataConfig(80) = TrackBar3.Value
                Define.IndataConfig(81) = TrackBar4.Value
                Define.IndataConfig(82) = TrackBar5.Value
                ' IIf returns Object, so CInt turns it into 1 or 0. ReadValue accepts any non-zero
                ' value as checked, but a save always normalises it to 1.
                Define.IndataConfig(114) = CInt(IIf(CheckBox2.Checked, 1, 0))
                Define.IndataConfig(115) = CInt(IIf(CheckBox5.Checked, 1, 0))
                Define.IndataConfig(83) = CInt(IIf(CheckBox1.Checked, 1, 0))
                Define.IndataConfig(84) = TrackBar6.Value
                Define.IndataConfig(85) = TrackBar7.Value

            ' Must pair the same controls with the same slots as the voltage case of ReadValue, or
            ' values would move between slots on each open and close.
            Case "发电机电压", "發電機電壓", "Gen Voltage", "母排电压", "母排電壓", "Bus Voltage"
                Define.IndataConfig(98) = CInt(IIf(CheckBox3.Checked, 1, 0))
                Define.IndataConfig(102) = CInt(IIf(CheckBox4.Checked, 1, 0))
                Define.IndataConfig(86) = CInt(IIf(CheckBox7.Checked, 1, 0))
                Define.IndataConfig(89) = CInt(IIf(CheckBox8.Checked, 1, 0))

                Define.IndataConfig(99) = TrackBar14.Value
                Define.IndataConfig(100) = TrackBar15.Value
                Define.IndataConfig(101) = TrackBar16.Value
                Define.IndataConfig(103) = TrackBar9.Value
                Define.IndataConfig(104) = TrackBar8.Value
                Define.IndataConfig(105) = TrackBar1.Value
                Define.IndataConfig(87) = TrackBar23.Value
                Define.IndataConfig(88) = TrackBar20.Value
                Define.IndataConfig(90) = TrackBar10.Value
                Define.IndataConfig(91) = TrackBar11.Value
            ' Mirrors the frequency case of ReadValue; the same controls as the voltage case are
            ' written to different slots.
            Case "发电机频率", "發電機頻率", "Gen Frequency", "母排频率", "母排頻率", "Bus Frequency"
                Define.IndataConfig(106) = CInt(IIf(CheckBox3.Checked, 1, 0))
                Define.IndataConfig(110) = CInt(IIf(CheckBox4.Checked, 1, 0))
                Define.IndataConfig(92) = CInt(IIf(CheckBox7.Checked, 1, 0))
                Define.IndataConfig(95) = CInt(IIf(CheckBox8.Checked, 1, 0))
                Define.IndataConfig(107) = TrackBar14.Value
                Define.IndataConfig(108) = TrackBar15.Value
                Define.IndataConfig(109) = TrackBar16.Value
                Define.IndataConfig(111) = TrackBar9.Value
                Define.IndataConfig(112) = TrackBar8.Value
                Define.IndataConfig(113) = TrackBar1.Value
                Define.IndataConfig(93) = TrackBar23.Value
                Define.IndataConfig(94) = TrackBar20.Value
                Define.IndataConfig(96) = TrackBar10.Value
                Define.IndataConfig(97) = TrackBar11.Value
        End Select
    End Sub

    ''' <summary>
    ''' Handles ValueChanged as well as Scroll, so assignments made in ReadValue also update the
    ''' numeric box and labels. Assigning a NumericUpDown value outside its range throws back into
    ''' the caller.
    ''' </summary>
    Private Sub TrackBar2_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar2.Scroll, TrackBar2.ValueChanged
        NumericUpDown1.Value = TrackBar2.Value
        Label21.Text = CStr(TrackBar2.Value) & "V"
        ' Rebuilt from both sliders so it stays right whichever one moves. For example, 400 at 90%
        ' gives 400*90/100=360, shown as "90%(360V)".
        Label22.Text = CStr(TrackBar3.Value) & "%" & "(" & CStr(CLng(TrackBar2.Value * TrackBar3.Value / 100)) & "V)"
    End Sub
    Private Sub TrackBar3_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar3.Scroll, TrackBar3.ValueChanged
        NumericUpDown2.Value = TrackBar3.Value
        Label22.Text = CStr(TrackBar3.Value) & "%" & "(" & CStr(CLng(TrackBar2.Value * TrackBar3.Value / 100)) & "V)"
    End Sub

    Private Sub TrackBar4_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar4.Scroll, TrackBar4.ValueChanged
        ' Format yields a string such as "50.0" for 500, which is converted to the Decimal value
        ' of the numeric box.
        NumericUpDown3.Value = Format(TrackBar4.Value / 10, "0.0")
        Label23.Text = Format(TrackBar4.Value / 10, "0.0") & "Hz"
        ' Both the TrackBar4 and the TrackBar5 handlers rebuild Label24, so the hertz shown
        ' follows a change in either the rated frequency or the percentage.
        Label24.Text = CStr(TrackBar5.Value) & "%" & "(" & Format(TrackBar4.Value * TrackBar5.Value / 1000, "0.0") & "Hz)"
    End Sub
    Private Sub TrackBar5_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar5.Scroll, TrackBar5.ValueChanged
        NumericUpDown4.Value = TrackBar5.Value
        Label24.Text = CStr(TrackBar5.Value) & "%" & "(" & Format(TrackBar4.Value * TrackBar5.Value / 1000, "0.0") & "Hz)"
    End Sub
    ''' <summary>
    ''' TrackBar6 and TrackBar7 are plain voltages shown without scaling; each one mirrors into its
    ''' own numeric box and label.
    ''' </summary>
    Private Sub TrackBar6_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar6.Scroll, TrackBar6.ValueChanged
        NumericUpDown5.Value = TrackBar6.Value
        Label25.Text = CStr(TrackBar6.Value) & "V"
    End Sub
    Private Sub TrackBar7_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar7.Scroll, TrackBar7.ValueChanged
        NumericUpDown6.Value = TrackBar7.Value
        Label26.Text = CStr(TrackBar7.Value) & "V"
    End Sub

#End Region

End Class
