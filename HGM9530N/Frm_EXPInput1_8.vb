' Edits expansion inputs 1 to 8 and two page-wide settings held in BigConfig_EXPInput.ConfigList,
' with one row of controls per input. ReadValue copies the table into the controls and WriteValue
' copies them back. Load fills the lists and then reads, closing writes, and each re-enable either
' reads or writes depending on the shared ReadValueFlag. Each input owns 15 consecutive entries
' starting at 2 + 15 × (n − 1), holding its cboInput, cboInputAv, cboInputRanage and cboAction
' indexes, its delay and ten text entries; entries 0 and 1 hold the check box and ComboBox1.
' Changing a cboInput list runs JC_ITEM, which rejects a nonzero choice already used by another
' input on this page or stored for inputs 9 to 16, and then shows or hides that row's other
' controls.
Partial Class Frm_EXPInput1_8

    ''' <summary>
    ''' Holds the eight text combo boxes in input order so ReadValue can apply the prompt text and
    ''' colour to all of them in one loop; it is filled in Load, so it is Nothing until the form has
    ''' loaded.
    ''' </summary>
    Private combs1() As ComboBox
    ' True when the last ReadValue stopped early; WriteValue then keeps the stored values.
    Private readValueFailed As Boolean

    ''' <summary>
    ''' Acts only when the form becomes enabled: with the shared ReadValueFlag set it reloads the
    ''' controls from the table, otherwise it commits the controls to the table. Disabling does
    ''' nothing, so edits stay only in the controls until this runs or the form closes.
    ''' </summary>
    Private Sub Frm_Mains_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_Mains_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Closing commits the page to the table unless the last load stopped early.
        WriteValue()
    End Sub

    Private Sub Frm_Mains_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The array must exist before ReadValue runs at the end of Load, because ReadValue loops
        ' over it; the lists below must also be filled first, because setting SelectedIndex beyond
        ' a list's item count throws and stops ReadValue early.
        combs1 = New ComboBox() {cboStr_1, cboStr_2, cboStr_3, cboStr_4, cboStr_5, cboStr_6, cboStr_7, cboStr_8}

        ' ComboBox1 gets the same item set as the per-input action lists; its index is kept in
        ' entry 1 of the table.
        AddComboItem(ComboBox1, Action_C, Action_TW, Action_E)
        AddComboItem(cboInput_1, Input_10_C, Input_10_TW, Input_10_E)
        AddComboItem(cboInput_2, Input_10_C, Input_10_TW, Input_10_E)
        AddComboItem(cboInput_3, Input_10_C, Input_10_TW, Input_10_E)
        AddComboItem(cboInput_4, Input_10_C, Input_10_TW, Input_10_E)
        AddComboItem(cboInput_5, Input_10_C, Input_10_TW, Input_10_E)
        AddComboItem(cboInput_6, Input_10_C, Input_10_TW, Input_10_E)
        AddComboItem(cboInput_7, Input_10_C, Input_10_TW, Input_10_E)
        AddComboItem(cboInput_8, Input_10_C, Input_10_TW, Input_10_E)
        AddComboItem(cboInputAv_1, InputAv_C, InputAv_TW, InputAv_E)
        AddComboItem(cboInputAv_2, InputAv_C, InputAv_TW, InputAv_E)
        AddComboItem(cboInputAv_3, InputAv_C, InputAv_TW, InputAv_E)
        AddComboItem(cboInputAv_4, InputAv_C, InputAv_TW, InputAv_E)
        AddComboItem(cboInputAv_5, InputAv_C, InputAv_TW, InputAv_E)
        AddComboItem(cboInputAv_6, InputAv_C, InputAv_TW, InputAv_E)
        AddComboItem(cboInputAv_7, InputAv_C, InputAv_TW, InputAv_E)
        AddComboItem(cboInputAv_8, InputAv_C, InputAv_TW, InputAv_E)
        AddComboItem(cboAction_1, Action_C, Action_TW, Action_E)
        AddComboItem(cboAction_2, Action_C, Action_TW, Action_E)
        AddComboItem(cboAction_3, Action_C, Action_TW, Action_E)
        AddComboItem(cboAction_4, Action_C, Action_TW, Action_E)
        AddComboItem(cboAction_5, Action_C, Action_TW, Action_E)
        AddComboItem(cboAction_6, Action_C, Action_TW, Action_E)
        AddComboItem(cboAction_7, Action_C, Action_TW, Action_E)
        AddComboItem(cboAction_8, Action_C, Action_TW, Action_E)
        AddComboItem(cboInputRanage_1, InputRanage_C, InputRanage_TW, InputRanage_E)
        AddComboItem(cboInputRanage_2, InputRanage_C, InputRanage_TW, InputRanage_E)
        AddComboItem(cboInputRanage_3, InputRanage_C, InputRanage_TW, InputRanage_E)
        AddComboItem(cboInputRanage_4, InputRanage_C, InputRanage_TW, InputRanage_E)
        AddComboItem(cboInputRanage_5, InputRanage_C, InputRanage_TW, InputRanage_E)
        AddComboItem(cboInputRanage_6, InputRanage_C, InputRanage_TW, InputRanage_E)
        AddComboItem(cboInputRanage_7, InputRanage_C, InputRanage_TW, InputRanage_E)
        AddComboItem(cboInputRanage_8, InputRanage_C, InputRanage_TW, InputRanage_E)
        ' Captions are set before the values are loaded, and ReadValue runs last so every list it
        ' indexes already has its items.
        Linguister()
        ReadValue()
    End Sub

    ''' <summary>
    ''' Copies table entries into the controls in a fixed order. Any exception, such as an index or
    ''' track bar value outside a control's range, stops at that point and leaves the remaining
    ''' controls as they were.
    ''' </summary>
    Private Sub ReadValue()
        readValueFailed = False
        Try


            ' Only a stored 1 checks the box; 0 or any other value leaves it unchecked, and a
            ' change to Checked raises CheckedChanged, which enables or disables Panel1 to match.
            Me.CheckBox1.Checked = IIf(BigConfig_EXPInput.ConfigList(0).IndataValue = 1, True, False)
            Me.ComboBox1.SelectedIndex = BigConfig_EXPInput.ConfigList(1).IndataValue

            ' Each delay sits at offset 4 of its 15-entry block, so input n reads entry 6 + 15 ×
            ' (n − 1): input 8 gives 6 + 105 = 111. A changed Value raises ValueChanged, which
            ' refreshes the matching seconds label.
            Me.TrackBar1.Value = BigConfig_EXPInput.ConfigList(6).IndataValue
            Me.TrackBar2.Value = BigConfig_EXPInput.ConfigList(21).IndataValue
            Me.TrackBar3.Value = BigConfig_EXPInput.ConfigList(36).IndataValue
            Me.TrackBar4.Value = BigConfig_EXPInput.ConfigList(51).IndataValue
            Me.TrackBar5.Value = BigConfig_EXPInput.ConfigList(66).IndataValue
            Me.TrackBar6.Value = BigConfig_EXPInput.ConfigList(81).IndataValue
            Me.TrackBar7.Value = BigConfig_EXPInput.ConfigList(96).IndataValue
            Me.TrackBar8.Value = BigConfig_EXPInput.ConfigList(111).IndataValue

            ' Setting SelectedIndex raises SelectedIndexChanged, so each assignment runs the
            ' duplicate check against the other seven lists as they stand at that moment. Lists
            ' not yet reloaded are cleared to -1 first, so they never clash. A clash found here is
            ' reset, and the reset value is what WriteValue later stores.
            Me.cboInput_1.SelectedIndex = -1
            Me.cboInput_2.SelectedIndex = -1
            Me.cboInput_3.SelectedIndex = -1
            Me.cboInput_4.SelectedIndex = -1
            Me.cboInput_5.SelectedIndex = -1
            Me.cboInput_6.SelectedIndex = -1
            Me.cboInput_7.SelectedIndex = -1
            Me.cboInput_8.SelectedIndex = -1
            ' Example: if entries 2 and 17 both hold 3, input 1 accepts 3 and stores it in its
            ' Tag, then input 2's handler finds the clash with input 1, shows the warning naming
            ' input 1 and puts input 2 back to the index in its own Tag. An accepted index above 0
            ' also hides that row's delay, text, range and action controls.
            Me.cboInput_1.SelectedIndex = BigConfig_EXPInput.ConfigList(2).IndataValue
            Me.cboInput_2.SelectedIndex = BigConfig_EXPInput.ConfigList(17).IndataValue
            Me.cboInput_3.SelectedIndex = BigConfig_EXPInput.ConfigList(32).IndataValue
            Me.cboInput_4.SelectedIndex = BigConfig_EXPInput.ConfigList(47).IndataValue
            Me.cboInput_5.SelectedIndex = BigConfig_EXPInput.ConfigList(62).IndataValue
            Me.cboInput_6.SelectedIndex = BigConfig_EXPInput.ConfigList(77).IndataValue
            Me.cboInput_7.SelectedIndex = BigConfig_EXPInput.ConfigList(92).IndataValue
            Me.cboInput_8.SelectedIndex = BigConfig_EXPInput.ConfigList(107).IndataValue

            ' Offset 1 of each block holds the cboInputAv index: entry 3 for input 1, 18 for input
            ' 2, and so on in steps of 15 up to 108.
            Me.cboInputAv_1.SelectedIndex = BigConfig_EXPInput.ConfigList(3).IndataValue
            Me.cboInputAv_2.SelectedIndex = BigConfig_EXPInput.ConfigList(18).IndataValue
            Me.cboInputAv_3.SelectedIndex = BigConfig_EXPInput.ConfigList(33).IndataValue
            Me.cboInputAv_4.SelectedIndex = BigConfig_EXPInput.ConfigList(48).IndataValue
            Me.cboInputAv_5.SelectedIndex = BigConfig_EXPInput.ConfigList(63).IndataValue
            Me.cboInputAv_6.SelectedIndex = BigConfig_EXPInput.ConfigList(78).IndataValue
            Me.cboInputAv_7.SelectedIndex = BigConfig_EXPInput.ConfigList(93).IndataValue
            Me.cboInputAv_8.SelectedIndex = BigConfig_EXPInput.ConfigList(108).IndataValue

            ' Actions sit at offset 3 of each block (5, 20, ... 110) and ranges, below, at offset
            ' 2 (4, 19, ... 109); each control maps to its own entry, so the order of these groups
            ' does not change what is stored.
            Me.cboAction_1.SelectedIndex = BigConfig_EXPInput.ConfigList(5).IndataValue
            Me.cboAction_2.SelectedIndex = BigConfig_EXPInput.ConfigList(20).IndataValue
            Me.cboAction_3.SelectedIndex = BigConfig_EXPInput.ConfigList(35).IndataValue
            Me.cboAction_4.SelectedIndex = BigConfig_EXPInput.ConfigList(50).IndataValue
            Me.cboAction_5.SelectedIndex = BigConfig_EXPInput.ConfigList(65).IndataValue
            Me.cboAction_6.SelectedIndex = BigConfig_EXPInput.ConfigList(80).IndataValue
            Me.cboAction_7.SelectedIndex = BigConfig_EXPInput.ConfigList(95).IndataValue
            Me.cboAction_8.SelectedIndex = BigConfig_EXPInput.ConfigList(110).IndataValue

            Me.cboInputRanage_1.SelectedIndex = BigConfig_EXPInput.ConfigList(4).IndataValue
            Me.cboInputRanage_2.SelectedIndex = BigConfig_EXPInput.ConfigList(19).IndataValue
            Me.cboInputRanage_3.SelectedIndex = BigConfig_EXPInput.ConfigList(34).IndataValue
            Me.cboInputRanage_4.SelectedIndex = BigConfig_EXPInput.ConfigList(49).IndataValue
            Me.cboInputRanage_5.SelectedIndex = BigConfig_EXPInput.ConfigList(64).IndataValue
            Me.cboInputRanage_6.SelectedIndex = BigConfig_EXPInput.ConfigList(79).IndataValue
            Me.cboInputRanage_7.SelectedIndex = BigConfig_EXPInput.ConfigList(94).IndataValue
            Me.cboInputRanage_8.SelectedIndex = BigConfig_EXPInput.ConfigList(109).IndataValue

            ' Each input's text uses the ten entries from offset 5 of its block, so input 1 uses 7
            ' to 16 and input 8 uses 112 to 121, just below entry 122 where JC_ITEM's table check
            ' begins.
            Me.cboStr_1.Text = stringFromConfig(BigConfig_EXPInput, 7, 10, False)
            Me.cboStr_2.Text = stringFromConfig(BigConfig_EXPInput, 22, 10, False)
            Me.cboStr_3.Text = stringFromConfig(BigConfig_EXPInput, 37, 10, False)
            Me.cboStr_4.Text = stringFromConfig(BigConfig_EXPInput, 52, 10, False)
            Me.cboStr_5.Text = stringFromConfig(BigConfig_EXPInput, 67, 10, False)
            Me.cboStr_6.Text = stringFromConfig(BigConfig_EXPInput, 82, 10, False)
            Me.cboStr_7.Text = stringFromConfig(BigConfig_EXPInput, 97, 10, False)
            Me.cboStr_8.Text = stringFromConfig(BigConfig_EXPInput, 112, 10, False)
            ' Blank or whitespace-only text is replaced by the prompt in grey (124, 124, 124),
            ' anything else is shown in black; LostFocus applies the same rule, so a box looks the
            ' same after a reload as after the user leaves it.
            Dim tmpcbStr As ComboBox
            For Each tmpcbStr In combs1
                If Len(Trim(tmpcbStr.Text)) = 0 Then
                    tmpcbStr.Text = Info(info_Text.输入显示内容)
                    tmpcbStr.ForeColor = Color.FromArgb(124, 124, 124)
                Else
                    tmpcbStr.ForeColor = Color.Black
                End If
            Next
        Catch ex As Exception
            readValueFailed = True
            ' Text is the form's caption, so the message names the page that failed to load.
            MsgBox(Text + " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors ReadValue entry for entry, writing each control's current state into the slot it was
    ''' read from; a list with no selection stores −1. An exception partway through leaves the
    ''' entries already written changed and the rest untouched.
    ''' </summary>
    Private Sub WriteValue()
        If readValueFailed Then Exit Sub
        Try
            ' Stores only 1 or 0, matching the test in ReadValue.
            BigConfig_EXPInput.ConfigList(0).IndataValue = IIf(Me.CheckBox1.Checked, 1, 0)
            BigConfig_EXPInput.ConfigList(1).IndataValue = Me.ComboBox1.SelectedIndex

            ' Track bar values are stored raw, in tenths of a second: a value of 25 is shown as
            ' 2.5s and stored as 25.
            BigConfig_EXPInput.ConfigList(6).IndataValue = Me.TrackBar1.Value
            BigConfig_EXPInput.ConfigList(21).IndataValue = Me.TrackBar2.Value
            BigConfig_EXPInput.ConfigList(36).IndataValue = Me.TrackBar3.Value
            BigConfig_EXPInput.ConfigList(51).IndataValue = Me.TrackBar4.Value
            BigConfig_EXPInput.ConfigList(66).IndataValue = Me.TrackBar5.Value
            BigConfig_EXPInput.ConfigList(81).IndataValue = Me.TrackBar6.Value
            BigConfig_EXPInput.ConfigList(96).IndataValue = Me.TrackBar7.Value
            BigConfig_EXPInput.ConfigList(111).IndataValue = Me.TrackBar8.Value

            ' The stored index is whatever JC_ITEM left in place, so a duplicate rejected on load
            ' or by the user is stored as the reverted index, not the clashing one.
            BigConfig_EXPInput.ConfigList(2).IndataValue = Me.cboInput_1.SelectedIndex
            BigConfig_EXPInput.ConfigList(17).IndataValue = Me.cboInput_2.SelectedIndex
            BigConfig_EXPInput.ConfigList(32).IndataValue = Me.cboInput_3.SelectedIndex
            BigConfig_EXPInput.ConfigList(47).IndataValue = Me.cboInput_4.SelectedIndex
            BigConfig_EXPInput.ConfigList(62).IndataValue = Me.cboInput_5.SelectedIndex
            BigConfig_EXPInput.ConfigList(77).IndataValue = Me.cboInput_6.SelectedIndex
            BigConfig_EXPInput.ConfigList(92).IndataValue = Me.cboInput_7.SelectedIndex
            BigConfig_EXPInput.ConfigList(107).IndataValue = Me.cboInput_8.SelectedIndex

            BigConfig_EXPInput.ConfigList(3).IndataValue = Me.cboInputAv_1.SelectedIndex
            BigConfig_EXPInput.ConfigList(18).IndataValue = Me.cboInputAv_2.SelectedIndex
            BigConfig_EXPInput.ConfigList(33).IndataValue = Me.cboInputAv_3.SelectedIndex
            BigConfig_EXPInput.ConfigList(48).IndataValue = Me.cboInputAv_4.SelectedIndex
            BigConfig_EXPInput.ConfigList(63).IndataValue = Me.cboInputAv_5.SelectedIndex
            BigConfig_EXPInput.ConfigList(78).IndataValue = Me.cboInputAv_6.SelectedIndex
            BigConfig_EXPInput.ConfigList(93).IndataValue = Me.cboInputAv_7.SelectedIndex
            BigConfig_EXPInput.ConfigList(108).IndataValue = Me.cboInputAv_8.SelectedIndex

            BigConfig_EXPInput.ConfigList(5).IndataValue = Me.cboAction_1.SelectedIndex
            BigConfig_EXPInput.ConfigList(20).IndataValue = Me.cboAction_2.SelectedIndex
            BigConfig_EXPInput.ConfigList(35).IndataValue = Me.cboAction_3.SelectedIndex
            BigConfig_EXPInput.ConfigList(50).IndataValue = Me.cboAction_4.SelectedIndex
            BigConfig_EXPInput.ConfigList(65).IndataValue = Me.cboAction_5.SelectedIndex
            BigConfig_EXPInput.ConfigList(80).IndataValue = Me.cboAction_6.SelectedIndex
            BigConfig_EXPInput.ConfigList(95).IndataValue = Me.cboAction_7.SelectedIndex
            BigConfig_EXPInput.ConfigList(110).IndataValue = Me.cboAction_8.SelectedIndex

            BigConfig_EXPInput.ConfigList(4).IndataValue = Me.cboInputRanage_1.SelectedIndex
            BigConfig_EXPInput.ConfigList(19).IndataValue = Me.cboInputRanage_2.SelectedIndex
            BigConfig_EXPInput.ConfigList(34).IndataValue = Me.cboInputRanage_3.SelectedIndex
            BigConfig_EXPInput.ConfigList(49).IndataValue = Me.cboInputRanage_4.SelectedIndex
            BigConfig_EXPInput.ConfigList(64).IndataValue = Me.cboInputRanage_5.SelectedIndex
            BigConfig_EXPInput.ConfigList(79).IndataValue = Me.cboInputRanage_6.SelectedIndex
            BigConfig_EXPInput.ConfigList(94).IndataValue = Me.cboInputRanage_7.SelectedIndex
            BigConfig_EXPInput.ConfigList(109).IndataValue = Me.cboInputRanage_8.SelectedIndex

            ' GetStr maps certain text to an empty string before string2Config spreads it over the
            ' ten entries from 7 + 15 × (n − 1), the same ranges ReadValue reads.
            string2Config(GetStr(Me.cboStr_1.Text), BigConfig_EXPInput, 7, 10)
            string2Config(GetStr(Me.cboStr_2.Text), BigConfig_EXPInput, 22, 10)
            string2Config(GetStr(Me.cboStr_3.Text), BigConfig_EXPInput, 37, 10)
            string2Config(GetStr(Me.cboStr_4.Text), BigConfig_EXPInput, 52, 10)
            string2Config(GetStr(Me.cboStr_5.Text), BigConfig_EXPInput, 67, 10)
            string2Config(GetStr(Me.cboStr_6.Text), BigConfig_EXPInput, 82, 10)
            string2Config(GetStr(Me.cboStr_7.Text), BigConfig_EXPInput, 97, 10)
            string2Config(GetStr(Me.cboStr_8.Text), BigConfig_EXPInput, 112, 10)
        Catch ex As Exception
            MsgBox(Text + " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Returns an empty string when the text equals entry 47 of any of info_Text_C, info_Text_TW or
    ''' info_Text_E, so the match holds whichever language was active when the text was set; any
    ''' other text comes back unchanged.
    ''' </summary>
    Private Function GetStr(ByVal tempStr As String) As String
        If tempStr = info_Text_C(47) Or tempStr = info_Text_TW(47) Or tempStr = info_Text_E(47) Then
            Return ""
        End If
        Return tempStr
    End Function

    ''' <summary>
    ''' Sets only the check box, Label1 and the eight delay captions; list items come from the three
    ''' language arrays passed to AddComboItem. Any language other than the two Chinese settings
    ''' falls through to English.
    ''' </summary>
    Public Sub Linguister()
        If NorleNix.Common.Language = NorleNix.Common._Language.中文简体 Then '简体
            Me.CheckBox1.Text = "扩展DIN16(1-8)"
            Me.Label1.Text = "通信失败动作"
            Me.lblDelay_1.Text = "延时"
            Me.lblDelay_2.Text = "延时"
            Me.lblDelay_3.Text = "延时"
            Me.lblDelay_4.Text = "延时"
            Me.lblDelay_5.Text = "延时"
            Me.lblDelay_6.Text = "延时"
            Me.lblDelay_7.Text = "延时"
            Me.lblDelay_8.Text = "延时"
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.中文繁体 Then '繁体
            Me.CheckBox1.Text = "擴展DIN16(1-8)"
            Me.Label1.Text = "通信失敗動作"
            Me.lblDelay_1.Text = "延時"
            Me.lblDelay_2.Text = "延時"
            Me.lblDelay_3.Text = "延時"
            Me.lblDelay_4.Text = "延時"
            Me.lblDelay_5.Text = "延時"
            Me.lblDelay_6.Text = "延時"
            Me.lblDelay_7.Text = "延時"
            Me.lblDelay_8.Text = "延時"
        Else
            Me.CheckBox1.Text = "Expansion DIN16(1-8)"
            Me.Label1.Text = "Com Fail"
            Me.lblDelay_1.Text = "Delay"
            Me.lblDelay_2.Text = "Delay"
            Me.lblDelay_3.Text = "Delay"
            Me.lblDelay_4.Text = "Delay"
            Me.lblDelay_5.Text = "Delay"
            Me.lblDelay_6.Text = "Delay"
            Me.lblDelay_7.Text = "Delay"
            Me.lblDelay_8.Text = "Delay"
        End If
    End Sub

#Region "输入与可用性"

    ''' <summary>
    ''' The eight cboInput handlers differ only in which row they touch. JC_ITEM runs first and may
    ''' set SelectedIndex back, which raises this event again, so the visibility below is applied
    ''' once more and the last pass reflects the index that stayed. Above 0 hides the row; 0 or no
    ''' selection (−1) shows it.
    ''' </summary>
    Private Sub cboInput_1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboInput_1.SelectedIndexChanged
        JC_ITEM(cboInput_1)
        If cboInput_1.SelectedIndex > 0 Then
            Me.lblDelay_1.Visible = False
            ' Label19 is the seconds label written by TrackBar1, so it hides and shows with the
            ' track bar.
            Me.Label19.Visible = False
            Me.TrackBar1.Visible = False
            Me.cboStr_1.Visible = False
            Me.cboInputRanage_1.Visible = False
            Me.cboAction_1.Visible = False
            Me.Label18.Visible = False
        Else
            Me.lblDelay_1.Visible = True
            Me.Label19.Visible = True
            Me.TrackBar1.Visible = True
            Me.cboStr_1.Visible = True
            Me.cboInputRanage_1.Visible = True
            Me.cboAction_1.Visible = True
            Me.Label18.Visible = True
        End If
    End Sub

    Private Sub cboInput_2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboInput_2.SelectedIndexChanged
        JC_ITEM(cboInput_2)
        If cboInput_2.SelectedIndex > 0 Then
            Me.lblDelay_2.Visible = False
            ' Label3 is TrackBar2's seconds label; the row otherwise follows the same pattern as
            ' input 1.
            Me.Label3.Visible = False
            Me.TrackBar2.Visible = False
            Me.cboStr_2.Visible = False
            Me.cboInputRanage_2.Visible = False
            Me.cboAction_2.Visible = False
            Me.Label20.Visible = False
        Else
            Me.lblDelay_2.Visible = True
            Me.Label3.Visible = True
            Me.TrackBar2.Visible = True
            Me.cboStr_2.Visible = True
            Me.cboInputRanage_2.Visible = True
            Me.cboAction_2.Visible = True
            Me.Label20.Visible = True
        End If
    End Sub

    Private Sub cboInput_3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboInput_3.SelectedIndexChanged
        JC_ITEM(cboInput_3)
        If cboInput_3.SelectedIndex > 0 Then
            Me.lblDelay_3.Visible = False
            Me.Label5.Visible = False
            Me.TrackBar3.Visible = False
            Me.cboStr_3.Visible = False
            Me.cboInputRanage_3.Visible = False
            Me.cboAction_3.Visible = False
            Me.Label21.Visible = False
        Else
            Me.lblDelay_3.Visible = True
            Me.Label5.Visible = True
            Me.TrackBar3.Visible = True
            Me.cboStr_3.Visible = True
            Me.cboInputRanage_3.Visible = True
            Me.cboAction_3.Visible = True
            Me.Label21.Visible = True
        End If
    End Sub

    Private Sub cboInput_4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboInput_4.SelectedIndexChanged
        JC_ITEM(cboInput_4)
        If cboInput_4.SelectedIndex > 0 Then
            Me.lblDelay_4.Visible = False
            Me.Label7.Visible = False
            Me.TrackBar4.Visible = False
            Me.cboStr_4.Visible = False
            Me.cboInputRanage_4.Visible = False
            Me.cboAction_4.Visible = False
            Me.Label22.Visible = False
        Else
            Me.lblDelay_4.Visible = True
            Me.Label7.Visible = True
            Me.TrackBar4.Visible = True
            Me.cboStr_4.Visible = True
            Me.cboInputRanage_4.Visible = True
            Me.cboAction_4.Visible = True
            Me.Label22.Visible = True
        End If
    End Sub

    Private Sub cboInput_5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboInput_5.SelectedIndexChanged
        JC_ITEM(cboInput_5)
        If cboInput_5.SelectedIndex > 0 Then
            Me.lblDelay_5.Visible = False
            Me.Label9.Visible = False
            Me.TrackBar5.Visible = False
            Me.cboStr_5.Visible = False
            Me.cboInputRanage_5.Visible = False
            Me.cboAction_5.Visible = False
            Me.Label23.Visible = False
        Else
            Me.lblDelay_5.Visible = True
            Me.Label9.Visible = True
            Me.TrackBar5.Visible = True
            Me.cboStr_5.Visible = True
            Me.cboInputRanage_5.Visible = True
            Me.cboAction_5.Visible = True
            Me.Label23.Visible = True
        End If
    End Sub

    Private Sub cboInput_6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboInput_6.SelectedIndexChanged
        JC_ITEM(cboInput_6)
        If cboInput_6.SelectedIndex > 0 Then
            Me.lblDelay_6.Visible = False
            Me.Label11.Visible = False
            Me.TrackBar6.Visible = False
            Me.cboStr_6.Visible = False
            Me.cboInputRanage_6.Visible = False
            Me.cboAction_6.Visible = False
            Me.Label24.Visible = False
        Else
            Me.lblDelay_6.Visible = True
            Me.Label11.Visible = True
            Me.TrackBar6.Visible = True
            Me.cboStr_6.Visible = True
            Me.cboInputRanage_6.Visible = True
            Me.cboAction_6.Visible = True
            Me.Label24.Visible = True
        End If
    End Sub

    Private Sub cboInput_7_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboInput_7.SelectedIndexChanged
        JC_ITEM(cboInput_7)
        If cboInput_7.SelectedIndex > 0 Then
            Me.lblDelay_7.Visible = False
            ' Label27 is TrackBar7's seconds label.
            Me.Label27.Visible = False
            Me.TrackBar7.Visible = False
            Me.cboStr_7.Visible = False
            Me.cboInputRanage_7.Visible = False
            Me.cboAction_7.Visible = False
            Me.Label26.Visible = False
        Else
            Me.lblDelay_7.Visible = True
            Me.Label27.Visible = True
            Me.TrackBar7.Visible = True
            Me.cboStr_7.Visible = True
            Me.cboInputRanage_7.Visible = True
            Me.cboAction_7.Visible = True
            Me.Label26.Visible = True
        End If
    End Sub

    Private Sub cboInput_8_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboInput_8.SelectedIndexChanged
        JC_ITEM(cboInput_8)
        If cboInput_8.SelectedIndex > 0 Then
            Me.lblDelay_8.Visible = False
            ' Label31 is TrackBar8's seconds label.
            Me.Label31.Visible = False
            Me.TrackBar8.Visible = False
            Me.cboStr_8.Visible = False
            Me.cboInputRanage_8.Visible = False
            Me.cboAction_8.Visible = False
            Me.Label30.Visible = False
        Else
            Me.lblDelay_8.Visible = True
            Me.Label31.Visible = True
            Me.TrackBar8.Visible = True
            Me.cboStr_8.Visible = True
            Me.cboInputRanage_8.Visible = True
            Me.cboAction_8.Visible = True
            Me.Label30.Visible = True
        End If
    End Sub

    '输入检查
    Private Sub JC_ITEM(ByVal ComBox1 As System.Windows.Forms.ComboBox)
        ' Compares a cboInput choice with the other seven lists on this form, then with the stored
        ' inputs 9 to 16. Index 0 never counts as a clash, so any number of inputs may share it.
        ' On the first clash it warns, restores the index saved in Tag and stops; Tag is updated
        ' only when no clash is found.
        Dim Targ_Combol() As ComboBox = New ComboBox() {Me.cboInput_1, Me.cboInput_2, Me.cboInput_3, Me.cboInput_4, Me.cboInput_5, Me.cboInput_6, Me.cboInput_7, Me.cboInput_8}
        Dim tc As Byte
        '分离的8路内部相互比较
        For tc = 0 To Targ_Combol.Length - 1
            ' Compares by reference to skip the list being checked; without this every nonzero
            ' choice would clash with itself.
            If ComBox1 Is Targ_Combol(tc) Then
                Continue For
            End If
            ' A list with no selection holds −1, which can never equal a choice above 0, so lists
            ' cleared by ReadValue cannot clash.
            If ComBox1.SelectedIndex = Targ_Combol(tc).SelectedIndex And ComBox1.SelectedIndex > 0 Then
                MsgBox(Info(info_Text.同样的设置已经存在输入口) + " " + (tc + 1).ToString, MsgBoxStyle.Exclamation, Info(info_Text.警告))
                ' Tag holds the last accepted index, or Nothing if none was accepted yet, which
                ' converts to 0. Assigning SelectedIndex raises SelectedIndexChanged again, so
                ' JC_ITEM runs once more on the restored value.
                ComBox1.SelectedIndex = ComBox1.Tag
                Exit Sub
            End If
        Next
        '分离的输入与数字源的比较
        For tc = 0 To 7
            ' Entry 122 + 15 × tc is offset 0 of block 8 + tc, the slot the cboInput values use on
            ' this page, so tc = 0 reads entry 122 and tc = 7 reads entry 227. The warning numbers
            ' them 9 to 16, and they are read as stored in the table, not from any control.
            If ComBox1.SelectedIndex = BigConfig_EXPInput.ConfigList(122 + tc * 15).IndataValue And ComBox1.SelectedIndex > 0 Then
                MsgBox(Info(info_Text.同样的设置已经存在输入口) + " " + (tc + 9).ToString, MsgBoxStyle.Exclamation, Info(info_Text.警告))
                ComBox1.SelectedIndex = ComBox1.Tag
                Exit Sub
            End If
        Next
        ' Reached only when no clash is found, including for 0 and −1, which is how Tag keeps the
        ' last accepted value for the revert above.
        ComBox1.Tag = ComBox1.SelectedIndex
    End Sub

    Private Sub TrackBar1_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll, TrackBar1.ValueChanged
        ' Handles both Scroll and ValueChanged so the label also updates when ReadValue sets
        ' Value. The value is in tenths: 37 becomes 3.7 and shows as 3.7s, and 0 shows 0.0s.
        Label19.Text = Format(TrackBar1.Value / 10, "0.0") & "s"
    End Sub

    Private Sub TrackBar2_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar2.Scroll, TrackBar2.ValueChanged
        Me.Label3.Text = Format(TrackBar2.Value / 10, "0.0") & "s"
    End Sub

    Private Sub TrackBar3_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar3.Scroll, TrackBar3.ValueChanged
        Me.Label5.Text = Format(TrackBar3.Value / 10, "0.0") & "s"
    End Sub

    Private Sub TrackBar4_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar4.Scroll, TrackBar4.ValueChanged
        Me.Label7.Text = Format(TrackBar4.Value / 10, "0.0") & "s"
    End Sub

    Private Sub TrackBar5_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar5.Scroll, TrackBar5.ValueChanged
        Me.Label9.Text = Format(TrackBar5.Value / 10, "0.0") & "s"
    End Sub

    Private Sub TrackBar6_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar6.Scroll, TrackBar6.ValueChanged
        Me.Label11.Text = Format(TrackBar6.Value / 10, "0.0") & "s"
    End Sub

    Private Sub TrackBar7_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar7.Scroll, TrackBar7.ValueChanged
        Me.Label27.Text = Format(TrackBar7.Value / 10, "0.0") & "s"
    End Sub

    Private Sub TrackBar8_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar8.Scroll, TrackBar8.ValueChanged
        Me.Label31.Text = Format(TrackBar8.Value / 10, "0.0") & "s"
    End Sub

#End Region

#Region "文字替换"

    Private Sub cboStr_1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cboStr_1.MouseClick, cboStr_2.MouseClick, _
cboStr_3.MouseClick, cboStr_4.MouseClick, cboStr_5.MouseClick, cboStr_6.MouseClick, cboStr_7.MouseClick, cboStr_8.MouseClick
        ' Clears the box only while it shows the prompt and switches to black so typed text is not
        ' grey; clicking on real text does nothing.
        Dim tmpObj As ComboBox = DirectCast(sender, ComboBox)
        If tmpObj.Text <> Info(info_Text.输入显示内容) Then
            Exit Sub
        End If
        tmpObj.Text = ""
        tmpObj.ForeColor = Color.Black
    End Sub

    Private Sub cboStr_1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboStr_1.TextChanged, cboStr_2.TextChanged, _
cboStr_3.TextChanged, cboStr_4.TextChanged, cboStr_5.TextChanged, cboStr_6.TextChanged, cboStr_7.TextChanged, cboStr_8.TextChanged
        Dim tmpObj As ComboBox = DirectCast(sender, ComboBox)
        ' The prompt is skipped so its length is never checked; any other text, including text set
        ' by ReadValue, goes to ChkTxtMaxByte_UTF8 with a limit of 20.
        If tmpObj.Text = Info(info_Text.输入显示内容) Then
            Exit Sub
        End If
        ChkTxtMaxByte_UTF8(sender, 20)
    End Sub

#End Region
    Private Sub Frm_Input_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseEnter
        ' Moves focus to the check box whenever the pointer enters the form itself, taking it from
        ' any text box that had it; that raises LostFocus there, which restores the prompt if the
        ' box was left blank.
        Me.CheckBox1.Focus()
    End Sub

    Protected Overrides Function ScrollToControl(ByVal activeControl As System.Windows.Forms.Control) As System.Drawing.Point
        ' Returning the current position means the form does not scroll when a control receives
        ' focus, so moving focus to CheckBox1 on MouseEnter does not shift the view.
        Return Me.AutoScrollPosition
    End Function

    Private Sub cboStr_1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboStr_1.LostFocus, cboStr_2.LostFocus, _
cboStr_3.LostFocus, cboStr_4.LostFocus, cboStr_5.LostFocus, cboStr_6.LostFocus, cboStr_7.LostFocus, cboStr_8.LostFocus
        Dim tmpObj As ComboBox = DirectCast(sender, ComboBox)
        ' Whitespace-only text counts as blank, matching the rule ReadValue applies after a load.
        If Len(Trim(tmpObj.Text)) = 0 Then
            tmpObj.Text = Info(info_Text.输入显示内容)
            tmpObj.ForeColor = Color.FromArgb(124, 124, 124)
        Else
            tmpObj.ForeColor = Color.Black
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Panel1 is enabled only while the box is ticked; this also runs when ReadValue changes
        ' Checked.
        Panel1.Enabled = CheckBox1.Checked
    End Sub

    Private Sub cboStr_1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboStr_1.SelectedIndexChanged

    End Sub

End Class
