''' <summary>
''' Edits one output's settings, which are held in a five-entry block of
''' BigConfig_Output.ConfigList. The output number comes from Label16.Text, and block n starts at
''' index 20 + (n - 1) * 5. ReadValue copies the block into two combo boxes, two track bars and
''' sixteen check boxes, and WriteValue copies them back, packing the check boxes into one 16-bit
''' mask. Load fills the combo boxes and sets the captions before the first read, closing writes,
''' and re-enabling reads or writes according to ReadValueFlag. Paired ValueChanged handlers keep
''' each track bar in step with its numeric box and label.
''' </summary>
Public Class Frm_Out_Delay_User

    ''' <summary>
    ''' When the form becomes enabled again, the shared ReadValueFlag chooses the direction: refresh
    ''' the controls from ConfigList, or store the current controls into it. Disabling the form does
    ''' nothing.
    ''' </summary>
    Private Sub Frm_Out_Delay_User_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If ReadValueFlag Then
                ReadValue(Val(Label16.Text))
                ' These replace the label texts set during ReadValue with the raw track bar value
                ' plus "s", so a value of 5 shows as "5s".
                Label77.Text = TrackBar1.Value & "s"
                Label95.Text = TrackBar2.Value & "s"
            Else
                WriteValue(Val(Label16.Text))
            End If


        End If
    End Sub

    Private Sub Frm_Out_Delay_Com_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Saves the controls into ConfigList on every close, so edits are kept without a separate
        ' save step.
        WriteValue(Val(Label16.Text))
    End Sub

    ''' <summary>
    ''' Combo items must exist before ReadValue sets SelectedIndex, because an index past the item
    ''' count throws and ends the read at the Catch message.
    ''' </summary>
    Private Sub Frm_Out_Delay_Com_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The first combo box gets a different item list when the configured controller name
        ' equals "HGM9510N".
        If NorleNix.Common.ContrConfigName = "HGM9510N" Then
            AddComboItem(ComboBox51, Output_10_C, Output_10_TW, Output_10_E)
        Else
            AddComboItem(ComboBox51, Output_20_C, Output_20_TW, Output_20_E)
        End If
        AddComboItem(ComboBox22, Av_C, Av_TW, Av_E)

        Linguister()
        ReadValue(Val(Label16.Text))
    End Sub

    ''' <summary>
    ''' Reads the block for output outputIndex: offset 0 is the period mask, 1 and 2 are the two
    ''' track bars, 3 is ComboBox22 and 4 is ComboBox51. For output 3 that is entries 30 to 34. Val
    ''' of non-numeric label text gives 0, which the clamp turns into output 1.
    ''' </summary>
    Private Sub ReadValue(ByVal outputIndex As Integer)
        outputIndex = IIf(outputIndex < 1, 1, outputIndex)
        Try
            ' The mask is taken first but applied after the track bars, so a value outside a track
            ' bar's range throws before any check box is updated.
            Dim t As UShort = BigConfig_Output.ConfigList(20 + (outputIndex - 1) * 5).IndataValue
            ComboBox51.SelectedIndex = BigConfig_Output.ConfigList(24 + (outputIndex - 1) * 5).IndataValue
            ComboBox22.SelectedIndex = BigConfig_Output.ConfigList(23 + (outputIndex - 1) * 5).IndataValue
            TrackBar1.Value = BigConfig_Output.ConfigList(21 + (outputIndex - 1) * 5).IndataValue
            TrackBar2.Value = BigConfig_Output.ConfigList(22 + (outputIndex - 1) * 5).IndataValue

            ' Each line tests one bit by shifting it to the bottom and checking whether the result
            ' is odd. A mask of 5 (binary 101) checks CheckBox1 and CheckBox3 and clears the rest.
            CheckBox1.Checked = ((t >> 0) Mod 2 <> 0)
            CheckBox2.Checked = ((t >> 1) Mod 2 <> 0)
            CheckBox3.Checked = ((t >> 2) Mod 2 <> 0)
            CheckBox4.Checked = ((t >> 3) Mod 2 <> 0)
            CheckBox5.Checked = ((t >> 4) Mod 2 <> 0)
            CheckBox6.Checked = ((t >> 5) Mod 2 <> 0)
            CheckBox7.Checked = ((t >> 6) Mod 2 <> 0)
            CheckBox8.Checked = ((t >> 7) Mod 2 <> 0)
            CheckBox9.Checked = ((t >> 8) Mod 2 <> 0)
            CheckBox10.Checked = ((t >> 9) Mod 2 <> 0)
            CheckBox11.Checked = ((t >> 10) Mod 2 <> 0)
            CheckBox12.Checked = ((t >> 11) Mod 2 <> 0)
            CheckBox13.Checked = ((t >> 12) Mod 2 <> 0)
            CheckBox14.Checked = ((t >> 13) Mod 2 <> 0)
            CheckBox15.Checked = ((t >> 14) Mod 2 <> 0)
            CheckBox16.Checked = ((t >> 15) Mod 2 <> 0)

            ' Setting the track bars above already raises their ValueChanged handlers when the
            ' value changes. These lines also cover the case where the value was unchanged and no
            ' event fired.
            NumericUpDown1.Value = TrackBar1.Value
            Label77.Text = DisTime(TrackBar1.Value, 1D)

            NumericUpDown2.Value = TrackBar2.Value
            Label95.Text = DisTime(TrackBar2.Value, 1D)



        Catch ex As Exception
            MsgBox(Me.Text & " - ReadValue() Error!", vbInformation, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Public so other code can save this form's controls into ConfigList. It uses the same
    ''' five-entry layout as ReadValue, so both must change together.
    ''' </summary>
    Public Sub WriteValue(ByVal outputIndex As Integer)
        ' Any number below 1 is written as output 1, matching ReadValue.
        outputIndex = IIf(outputIndex < 1, 1, outputIndex)
        Try

            BigConfig_Output.ConfigList(24 + (outputIndex - 1) * 5).IndataValue = ComboBox51.SelectedIndex
            BigConfig_Output.ConfigList(23 + (outputIndex - 1) * 5).IndataValue = ComboBox22.SelectedIndex
            BigConfig_Output.ConfigList(21 + (outputIndex - 1) * 5).IndataValue = TrackBar1.Value
            BigConfig_Output.ConfigList(22 + (outputIndex - 1) * 5).IndataValue = TrackBar2.Value

            ' Starts from zero and builds the mask bit by bit: a checked box ORs in 2^k, and an
            ' unchecked one ANDs with all bits except 2^k. With only CheckBox1 and CheckBox3
            ' checked, the result is 1 Or 4 = 5.
            Dim TempValue As UShort = 0
            ' Math.Pow returns a Double, hence the UShort conversion. IIf evaluates both branches
            ' every time, and neither branch has side effects.
            TempValue = IIf(CheckBox1.Checked, TempValue Or CType(Math.Pow(2, 0), UShort), TempValue And UShort.MaxValue - CType(Math.Pow(2, 0), UShort))
            TempValue = IIf(CheckBox2.Checked, TempValue Or CType(Math.Pow(2, 1), UShort), TempValue And UShort.MaxValue - CType(Math.Pow(2, 1), UShort))
            TempValue = IIf(CheckBox3.Checked, TempValue Or CType(Math.Pow(2, 2), UShort), TempValue And UShort.MaxValue - CType(Math.Pow(2, 2), UShort))
            TempValue = IIf(CheckBox4.Checked, TempValue Or CType(Math.Pow(2, 3), UShort), TempValue And UShort.MaxValue - CType(Math.Pow(2, 3), UShort))
            TempValue = IIf(CheckBox5.Checked, TempValue Or CType(Math.Pow(2, 4), UShort), TempValue And UShort.MaxValue - CType(Math.Pow(2, 4), UShort))
            TempValue = IIf(CheckBox6.Checked, TempValue Or CType(Math.Pow(2, 5), UShort), TempValue And UShort.MaxValue - CType(Math.Pow(2, 5), UShort))
            TempValue = IIf(CheckBox7.Checked, TempValue Or CType(Math.Pow(2, 6), UShort), TempValue And UShort.MaxValue - CType(Math.Pow(2, 6), UShort))

            TempValue = IIf(CheckBox8.Checked, TempValue Or CType(Math.Pow(2, 7), UShort), TempValue And UShort.MaxValue - CType(Math.Pow(2, 7), UShort))
            TempValue = IIf(CheckBox9.Checked, TempValue Or CType(Math.Pow(2, 8), UShort), TempValue And UShort.MaxValue - CType(Math.Pow(2, 8), UShort))
            TempValue = IIf(CheckBox10.Checked, TempValue Or CType(Math.Pow(2, 9), UShort), TempValue And UShort.MaxValue - CType(Math.Pow(2, 9), UShort))
            TempValue = IIf(CheckBox11.Checked, TempValue Or CType(Math.Pow(2, 10), UShort), TempValue And UShort.MaxValue - CType(Math.Pow(2, 10), UShort))
            TempValue = IIf(CheckBox12.Checked, TempValue Or CType(Math.Pow(2, 11), UShort), TempValue And UShort.MaxValue - CType(Math.Pow(2, 11), UShort))
            TempValue = IIf(CheckBox13.Checked, TempValue Or CType(Math.Pow(2, 12), UShort), TempValue And UShort.MaxValue - CType(Math.Pow(2, 12), UShort))
            TempValue = IIf(CheckBox14.Checked, TempValue Or CType(Math.Pow(2, 13), UShort), TempValue And UShort.MaxValue - CType(Math.Pow(2, 13), UShort))
            TempValue = IIf(CheckBox15.Checked, TempValue Or CType(Math.Pow(2, 14), UShort), TempValue And UShort.MaxValue - CType(Math.Pow(2, 14), UShort))
            TempValue = IIf(CheckBox16.Checked, TempValue Or CType(Math.Pow(2, 15), UShort), TempValue And UShort.MaxValue - CType(Math.Pow(2, 15), UShort))

            ' The mask is stored last, so an exception from the earlier assignments leaves the old
            ' mask in place.
            BigConfig_Output.ConfigList(20 + (outputIndex - 1) * 5).IndataValue = TempValue
        Catch ex As Exception
            MsgBox(Me.Text & " - WriteValue() Error!", vbInformation, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Handles both Scroll and ValueChanged, so typed, dragged and programmatic changes all refresh
    ''' the numeric box and the time label.
    ''' </summary>
    Private Sub TrackBar1_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar1.ValueChanged, TrackBar1.Scroll
        ' Setting a NumericUpDown to its current value raises no event, so the round trip with
        ' NumericUpDown1_ValueChanged stops after one pass. A value outside its Minimum to Maximum
        ' range throws.
        NumericUpDown1.Value = TrackBar1.Value
        Label77.Text = DisTime(TrackBar1.Value, 1D)
    End Sub

    Private Sub TrackBar2_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar2.ValueChanged, TrackBar2.Scroll
        NumericUpDown2.Value = TrackBar2.Value
        Label95.Text = DisTime(TrackBar2.Value, 1D)
    End Sub

    ''' <summary>
    ''' Sets captions in simplified Chinese, traditional Chinese, or English for any other language.
    ''' The number in check box k's caption matches bit k - 1 of the mask packed by WriteValue.
    ''' </summary>
    Public Sub Linguister()
        If NorleNix.Common.Language = NorleNix.Common._Language.简体中文 Then
            GroupBox2.Text = "自定义时间段配置内容"
            GroupBox1.Text = "S2"
            GroupBox3.Text = "S1"
            Label24.Text = "延时输出时间"
            Label25.Text = "输出时间"
            GroupBox4.Text = "有效时间段"
            CheckBox1.Text = "1 待机"
            CheckBox2.Text = "2 预热"
            CheckBox3.Text = "3 燃油输出"
            CheckBox4.Text = "4 起动"
            CheckBox5.Text = "5 起动间隔"
            CheckBox6.Text = "6 安全延时"
            CheckBox7.Text = "7 开机怠速"
            CheckBox8.Text = "8 高速暖机"
            CheckBox9.Text = "9 准备带载"
            CheckBox10.Text = "10 正常运行"
            CheckBox11.Text = "11 高速散热"
            CheckBox12.Text = "12 停机怠速"
            CheckBox13.Text = "13 得电停机"
            CheckBox14.Text = "14 等待停稳"
            CheckBox15.Text = "15 停机失败"
            CheckBox16.Text = "16 停稳后"
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.繁體中文 Then
            GroupBox2.Text = "自定義時間段配置內容"
            GroupBox1.Text = "S2"
            GroupBox3.Text = "S1"
            Label24.Text = "延時輸出時間"
            Label25.Text = "輸出時間"
            GroupBox4.Text = "有效時間段"
            CheckBox1.Text = "1 待機"
            CheckBox2.Text = "2 預熱"
            CheckBox3.Text = "3 燃油輸出"
            CheckBox4.Text = "4 啟動"
            CheckBox5.Text = "5 啟動間隔"
            CheckBox6.Text = "6 安全延時"
            CheckBox7.Text = "7 開機怠速"
            CheckBox8.Text = "8 高速暖機"
            CheckBox9.Text = "9 準備帶載"
            CheckBox10.Text = "10 正常運行"
            CheckBox11.Text = "11 高速散熱"
            CheckBox12.Text = "12 停機怠速"
            CheckBox13.Text = "13 得電停機"
            CheckBox14.Text = "14 等待停穩"
            CheckBox15.Text = "15 停機失敗"
            CheckBox16.Text = "16 停穩後"
        Else
            GroupBox2.Text = "UserDefined Time Config"
            GroupBox1.Text = "S2"
            GroupBox3.Text = "S1"
            Label24.Text = "Output Delay"
            Label25.Text = "Output Time"
            GroupBox4.Text = "Valid Time"
            CheckBox1.Text = "1 Standby"
            CheckBox2.Text = "2 Pre-heat"
            CheckBox3.Text = "3 Fuel On"
            CheckBox4.Text = "4 Crank"
            CheckBox5.Text = "5 Crank Rest"
            CheckBox6.Text = "6 Safety On"
            CheckBox7.Text = "7 Start Idle"
            CheckBox8.Text = "8 Warm Up"
            CheckBox9.Text = "9 Wait For Load"
            CheckBox10.Text = "10 Working Order"
            CheckBox11.Text = "11 Cooling"
            CheckBox12.Text = "12 Stop Idle"
            CheckBox13.Text = "13 ETS Hold"
            CheckBox14.Text = "14 Wait For Stop"
            CheckBox15.Text = "15 Stop Failure"
            CheckBox16.Text = "16 After Stop"
        End If
    End Sub

    Private Sub NumericUpDown1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged
        ' Pushes the typed value back to the track bar. The Decimal is converted to the Integer
        ' track bar value, and a value outside the track bar's range throws.
        TrackBar1.Value = NumericUpDown1.Value
    End Sub

    Private Sub NumericUpDown2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown2.ValueChanged
        ' Works the same way for the second pair, after which TrackBar2_Scroll refreshes Label95.
        TrackBar2.Value = NumericUpDown2.Value
    End Sub
End Class
