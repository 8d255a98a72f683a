''' <summary>
''' Edits eight expansion input rows, which its warnings number 9 to 16, and keeps them in the
''' shared BigConfig_EXPInput.ConfigList. Each row uses six entries of a 15-entry block starting at
''' 122. Load fills the combo boxes, sets captions and calls ReadValue, which copies the list into
''' the controls. WriteValue copies the controls back when the form closes, or when the form is
''' re-enabled with Define_9530N.ReadValueFlag False; a re-enable with the flag True reloads
''' instead. Picking a function in any row runs JC_ITEM, which rejects a nonzero choice already used
''' by another row here or by entries 2, 17, …, 107, and then shows or hides the rest of that row.
''' The readValueFailed flag links the two directions, because a load that stops partway blocks the
''' next save.
''' </summary>
Friend Class Frm_EXPInput9_16
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' The eight custom-text boxes in row order, built in Load. ReadValue walks this array to put
    ''' the grey hint into each empty box, so it must exist before ReadValue runs.
    ''' </summary>
    Dim combs1() As ComboBox
    ''' <summary>
    ''' True while the controls hold only part of the config list because the last ReadValue
    ''' stopped early. WriteValue then leaves the stored values as they are.
    ''' </summary>
    Dim readValueFailed As Boolean

#Region "WIN FROM Control"

    ''' <summary>
    ''' Runs on both enabling and disabling, but acts only on enabling. With
    ''' Define_9530N.ReadValueFlag True the controls are reloaded from the list; otherwise the
    ''' current control values are saved into it. Disabling the form does nothing here.
    ''' </summary>
    Private Sub Frm_Mains_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled = True Then
            If Define_9530N.ReadValueFlag = True Then
                ReadValue()
                ' Entry 0 equal to 1 enables the whole group; any other value greys it out. It is
                ' checked again on each reload so the group follows the list's current entry 0.
                Me.GroupBox0.Enabled = IIf(BigConfig_EXPInput.ConfigList(0).IndataValue = 1, True, False)
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_Mains_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Closing the form saves unless the last load stopped early, so edits are kept even when
        ' the form is not disabled first.
        WriteValue()
    End Sub

    Private Sub Frm_Mains_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Same rule as on reload: the group is enabled only when entry 0 holds 1.
        Me.GroupBox0.Enabled = IIf(BigConfig_EXPInput.ConfigList(0).IndataValue = 1, True, False)
        ' Built before ReadValue at the end of Load, because ReadValue's hint loop walks this
        ' array.
        combs1 = New ComboBox() {cboStr_1, cboStr_2, cboStr_3, cboStr_4, cboStr_5, cboStr_6, cboStr_7, cboStr_8}

        ' Items must be added before ReadValue assigns SelectedIndex, because an index past the
        ' item count throws and ReadValue stops at that point. Each call passes the three
        ' per-language lists for the function column.
        AddComboItem(cboInput_1, ParaSet_9530N.Input_10_C, ParaSet_9530N.Input_10_TW, ParaSet_9530N.Input_10_E)
        AddComboItem(cboInput_2, ParaSet_9530N.Input_10_C, ParaSet_9530N.Input_10_TW, ParaSet_9530N.Input_10_E)
        AddComboItem(cboInput_3, ParaSet_9530N.Input_10_C, ParaSet_9530N.Input_10_TW, ParaSet_9530N.Input_10_E)
        AddComboItem(cboInput_4, ParaSet_9530N.Input_10_C, ParaSet_9530N.Input_10_TW, ParaSet_9530N.Input_10_E)
        AddComboItem(cboInput_5, ParaSet_9530N.Input_10_C, ParaSet_9530N.Input_10_TW, ParaSet_9530N.Input_10_E)
        AddComboItem(cboInput_6, ParaSet_9530N.Input_10_C, ParaSet_9530N.Input_10_TW, ParaSet_9530N.Input_10_E)
        AddComboItem(cboInput_7, ParaSet_9530N.Input_10_C, ParaSet_9530N.Input_10_TW, ParaSet_9530N.Input_10_E)
        AddComboItem(cboInput_8, ParaSet_9530N.Input_10_C, ParaSet_9530N.Input_10_TW, ParaSet_9530N.Input_10_E)

        ' Second column of each row. ReadValue takes its index from entry base+1, where base is
        ' 122 + 15 × (row − 1).
        AddComboItem(cboInputAv_1, ParaSet_9530N.InputAv_C, ParaSet_9530N.InputAv_TW, ParaSet_9530N.InputAv_E)
        AddComboItem(cboInputAv_2, ParaSet_9530N.InputAv_C, ParaSet_9530N.InputAv_TW, ParaSet_9530N.InputAv_E)
        AddComboItem(cboInputAv_3, ParaSet_9530N.InputAv_C, ParaSet_9530N.InputAv_TW, ParaSet_9530N.InputAv_E)
        AddComboItem(cboInputAv_4, ParaSet_9530N.InputAv_C, ParaSet_9530N.InputAv_TW, ParaSet_9530N.InputAv_E)
        AddComboItem(cboInputAv_5, ParaSet_9530N.InputAv_C, ParaSet_9530N.InputAv_TW, ParaSet_9530N.InputAv_E)
        AddComboItem(cboInputAv_6, ParaSet_9530N.InputAv_C, ParaSet_9530N.InputAv_TW, ParaSet_9530N.InputAv_E)
        AddComboItem(cboInputAv_7, ParaSet_9530N.InputAv_C, ParaSet_9530N.InputAv_TW, ParaSet_9530N.InputAv_E)
        AddComboItem(cboInputAv_8, ParaSet_9530N.InputAv_C, ParaSet_9530N.InputAv_TW, ParaSet_9530N.InputAv_E)

        ' Action column, read from and written to entry base+3 of each row.
        AddComboItem(cboAction_1, ParaSet_9530N.Action_C, ParaSet_9530N.Action_TW, ParaSet_9530N.Action_E)
        AddComboItem(cboAction_2, ParaSet_9530N.Action_C, ParaSet_9530N.Action_TW, ParaSet_9530N.Action_E)
        AddComboItem(cboAction_3, ParaSet_9530N.Action_C, ParaSet_9530N.Action_TW, ParaSet_9530N.Action_E)
        AddComboItem(cboAction_4, ParaSet_9530N.Action_C, ParaSet_9530N.Action_TW, ParaSet_9530N.Action_E)
        AddComboItem(cboAction_5, ParaSet_9530N.Action_C, ParaSet_9530N.Action_TW, ParaSet_9530N.Action_E)
        AddComboItem(cboAction_6, ParaSet_9530N.Action_C, ParaSet_9530N.Action_TW, ParaSet_9530N.Action_E)
        AddComboItem(cboAction_7, ParaSet_9530N.Action_C, ParaSet_9530N.Action_TW, ParaSet_9530N.Action_E)
        AddComboItem(cboAction_8, ParaSet_9530N.Action_C, ParaSet_9530N.Action_TW, ParaSet_9530N.Action_E)

        ' Range column, read from and written to entry base+2 of each row.
        AddComboItem(cboInputRanage_1, ParaSet_9530N.InputRanage_C, ParaSet_9530N.InputRanage_TW, ParaSet_9530N.InputRanage_E)
        AddComboItem(cboInputRanage_2, ParaSet_9530N.InputRanage_C, ParaSet_9530N.InputRanage_TW, ParaSet_9530N.InputRanage_E)
        AddComboItem(cboInputRanage_3, ParaSet_9530N.InputRanage_C, ParaSet_9530N.InputRanage_TW, ParaSet_9530N.InputRanage_E)
        AddComboItem(cboInputRanage_4, ParaSet_9530N.InputRanage_C, ParaSet_9530N.InputRanage_TW, ParaSet_9530N.InputRanage_E)
        AddComboItem(cboInputRanage_5, ParaSet_9530N.InputRanage_C, ParaSet_9530N.InputRanage_TW, ParaSet_9530N.InputRanage_E)
        AddComboItem(cboInputRanage_6, ParaSet_9530N.InputRanage_C, ParaSet_9530N.InputRanage_TW, ParaSet_9530N.InputRanage_E)
        AddComboItem(cboInputRanage_7, ParaSet_9530N.InputRanage_C, ParaSet_9530N.InputRanage_TW, ParaSet_9530N.InputRanage_E)
        AddComboItem(cboInputRanage_8, ParaSet_9530N.InputRanage_C, ParaSet_9530N.InputRanage_TW, ParaSet_9530N.InputRanage_E)

        ' Captions are set before loading. Linguister only touches the group title and the eight
        ' delay labels, so the combo items above keep whatever text AddComboItem gave them.
        Linguister()
        ' Runs last, once every combo box has its items and combs1 exists.
        ReadValue()
    End Sub

    ''' <summary>
    ''' Copies six values per row into the controls. Row k uses base = 122 + 15 × (k − 1): function
    ''' at base, second box at base+1, range at base+2, action at base+3, delay at base+4, and a
    ''' 10-entry text at base+5. For example, row 8 has base 122 + 105 = 227, with its text at 232.
    ''' The first exception skips every later assignment, so controls after it keep their previous
    ''' contents.
    ''' </summary>
    Private Sub ReadValue()
        ' Cleared first so that a successful reload lifts the save block left by an earlier failed
        ' one.
        readValueFailed = False
        Try
            ' A stored value outside a track bar's Minimum to Maximum range throws here. Setting
            ' Value raises ValueChanged, which rewrites the matching seconds label.
            TrackBar1.Value = BigConfig_EXPInput.ConfigList(126).IndataValue
            TrackBar2.Value = BigConfig_EXPInput.ConfigList(141).IndataValue
            TrackBar3.Value = BigConfig_EXPInput.ConfigList(156).IndataValue
            TrackBar4.Value = BigConfig_EXPInput.ConfigList(171).IndataValue
            TrackBar5.Value = BigConfig_EXPInput.ConfigList(186).IndataValue
            TrackBar6.Value = BigConfig_EXPInput.ConfigList(201).IndataValue
            TrackBar7.Value = BigConfig_EXPInput.ConfigList(216).IndataValue
            TrackBar8.Value = BigConfig_EXPInput.ConfigList(231).IndataValue

            ' Each assignment raises SelectedIndexChanged. JC_ITEM therefore runs while loading,
            ' against whatever the other boxes hold at that moment; boxes not yet reloaded are
            ' cleared to -1 first, so they never clash. It may warn and revert a stored value.
            cboInput_1.SelectedIndex = -1
            cboInput_2.SelectedIndex = -1
            cboInput_3.SelectedIndex = -1
            cboInput_4.SelectedIndex = -1
            cboInput_5.SelectedIndex = -1
            cboInput_6.SelectedIndex = -1
            cboInput_7.SelectedIndex = -1
            cboInput_8.SelectedIndex = -1
            ' Each line runs JC_ITEM and the row's show/hide step. When JC_ITEM accepts the index
            ' it stores it in Tag, so the loaded value becomes the one restored after a later
            ' rejected pick.
            cboInput_1.SelectedIndex = BigConfig_EXPInput.ConfigList(122).IndataValue
            cboInput_2.SelectedIndex = BigConfig_EXPInput.ConfigList(137).IndataValue
            cboInput_3.SelectedIndex = BigConfig_EXPInput.ConfigList(152).IndataValue
            cboInput_4.SelectedIndex = BigConfig_EXPInput.ConfigList(167).IndataValue
            cboInput_5.SelectedIndex = BigConfig_EXPInput.ConfigList(182).IndataValue
            cboInput_6.SelectedIndex = BigConfig_EXPInput.ConfigList(197).IndataValue
            cboInput_7.SelectedIndex = BigConfig_EXPInput.ConfigList(212).IndataValue
            cboInput_8.SelectedIndex = BigConfig_EXPInput.ConfigList(227).IndataValue

            ' An index of −1 clears a box. Any index below −1, or at or past the item count,
            ' throws and ends the load.
            cboInputAv_1.SelectedIndex = BigConfig_EXPInput.ConfigList(123).IndataValue
            cboInputAv_2.SelectedIndex = BigConfig_EXPInput.ConfigList(138).IndataValue
            cboInputAv_3.SelectedIndex = BigConfig_EXPInput.ConfigList(153).IndataValue
            cboInputAv_4.SelectedIndex = BigConfig_EXPInput.ConfigList(168).IndataValue
            cboInputAv_5.SelectedIndex = BigConfig_EXPInput.ConfigList(183).IndataValue
            cboInputAv_6.SelectedIndex = BigConfig_EXPInput.ConfigList(198).IndataValue
            cboInputAv_7.SelectedIndex = BigConfig_EXPInput.ConfigList(213).IndataValue
            cboInputAv_8.SelectedIndex = BigConfig_EXPInput.ConfigList(228).IndataValue

            cboAction_1.SelectedIndex = BigConfig_EXPInput.ConfigList(125).IndataValue
            cboAction_2.SelectedIndex = BigConfig_EXPInput.ConfigList(140).IndataValue
            cboAction_3.SelectedIndex = BigConfig_EXPInput.ConfigList(155).IndataValue
            cboAction_4.SelectedIndex = BigConfig_EXPInput.ConfigList(170).IndataValue
            cboAction_5.SelectedIndex = BigConfig_EXPInput.ConfigList(185).IndataValue
            cboAction_6.SelectedIndex = BigConfig_EXPInput.ConfigList(200).IndataValue
            cboAction_7.SelectedIndex = BigConfig_EXPInput.ConfigList(215).IndataValue
            cboAction_8.SelectedIndex = BigConfig_EXPInput.ConfigList(230).IndataValue

            cboInputRanage_1.SelectedIndex = BigConfig_EXPInput.ConfigList(124).IndataValue
            cboInputRanage_2.SelectedIndex = BigConfig_EXPInput.ConfigList(139).IndataValue
            cboInputRanage_3.SelectedIndex = BigConfig_EXPInput.ConfigList(154).IndataValue
            cboInputRanage_4.SelectedIndex = BigConfig_EXPInput.ConfigList(169).IndataValue
            cboInputRanage_5.SelectedIndex = BigConfig_EXPInput.ConfigList(184).IndataValue
            cboInputRanage_6.SelectedIndex = BigConfig_EXPInput.ConfigList(199).IndataValue
            cboInputRanage_7.SelectedIndex = BigConfig_EXPInput.ConfigList(214).IndataValue
            cboInputRanage_8.SelectedIndex = BigConfig_EXPInput.ConfigList(229).IndataValue

            ' Reads the same start and 10-entry span that WriteValue later passes to
            ' string2Config, so a text survives a save-and-reload unchanged.
            cboStr_1.Text = stringFromConfig(BigConfig_EXPInput, 127, 10, False)   '输入自定义的内容为字符串  
            cboStr_2.Text = stringFromConfig(BigConfig_EXPInput, 142, 10, False)  '输入自定义的内容为字符串  
            cboStr_3.Text = stringFromConfig(BigConfig_EXPInput, 157, 10, False)  '输入自定义的内容为字符串  
            cboStr_4.Text = stringFromConfig(BigConfig_EXPInput, 172, 10, False)  '输入自定义的内容为字符串  
            cboStr_5.Text = stringFromConfig(BigConfig_EXPInput, 187, 10, False)  '输入自定义的内容为字符串
            cboStr_6.Text = stringFromConfig(BigConfig_EXPInput, 202, 10, False)  '输入自定义的内容为字符串  
            cboStr_7.Text = stringFromConfig(BigConfig_EXPInput, 217, 10, False)   '输入自定义的内容为字符串  
            cboStr_8.Text = stringFromConfig(BigConfig_EXPInput, 232, 10, False)  '输入自定义的内容为字符串  
            Dim comb As ComboBox
            ' Blank or all-space texts get the localised hint in grey (124, 124, 124) and others
            ' are drawn black, the same rule the LostFocus handler applies after editing.
            For Each comb In combs1
                If Len(Trim(comb.Text)) = 0 Then
                    comb.Text = Info(info_Text.输入显示内容)
                    comb.ForeColor = Color.FromArgb(124, 124, 124)
                Else
                    comb.ForeColor = Color.Black
                End If
            Next

        Catch ex As Exception
            ' Marks the controls as partly loaded so WriteValue will not store them. The flag
            ' stays set until the next ReadValue clears it.
            readValueFailed = True
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try

    End Sub

    ''' <summary>
    ''' Mirror of ReadValue using the same entry layout; an empty box's SelectedIndex of −1 is
    ''' stored as −1. Assignments run in order, so an exception leaves the entries before it already
    ''' written and the entries after it unchanged.
    ''' </summary>
    Private Sub WriteValue()
        ' Skips the whole save after a partial load, so entries the controls never received are
        ' not overwritten with stale control contents.
        If readValueFailed Then Exit Sub
        Try
            ' Track bar values are stored raw, in the tenths of a second the labels display: 25 is
            ' saved as 25 and shown as 2.5 s.
            BigConfig_EXPInput.ConfigList(126).IndataValue = TrackBar1.Value
            BigConfig_EXPInput.ConfigList(141).IndataValue = TrackBar2.Value
            BigConfig_EXPInput.ConfigList(156).IndataValue = TrackBar3.Value
            BigConfig_EXPInput.ConfigList(171).IndataValue = TrackBar4.Value
            BigConfig_EXPInput.ConfigList(186).IndataValue = TrackBar5.Value
            BigConfig_EXPInput.ConfigList(201).IndataValue = TrackBar6.Value
            BigConfig_EXPInput.ConfigList(216).IndataValue = TrackBar7.Value
            BigConfig_EXPInput.ConfigList(231).IndataValue = TrackBar8.Value

            ' Function indices go back to each row's base, 122 through 227 in steps of 15.
            BigConfig_EXPInput.ConfigList(122).IndataValue = cboInput_1.SelectedIndex
            BigConfig_EXPInput.ConfigList(137).IndataValue = cboInput_2.SelectedIndex
            BigConfig_EXPInput.ConfigList(152).IndataValue = cboInput_3.SelectedIndex
            BigConfig_EXPInput.ConfigList(167).IndataValue = cboInput_4.SelectedIndex
            BigConfig_EXPInput.ConfigList(182).IndataValue = cboInput_5.SelectedIndex
            BigConfig_EXPInput.ConfigList(197).IndataValue = cboInput_6.SelectedIndex
            BigConfig_EXPInput.ConfigList(212).IndataValue = cboInput_7.SelectedIndex
            BigConfig_EXPInput.ConfigList(227).IndataValue = cboInput_8.SelectedIndex

            BigConfig_EXPInput.ConfigList(123).IndataValue = cboInputAv_1.SelectedIndex
            BigConfig_EXPInput.ConfigList(138).IndataValue = cboInputAv_2.SelectedIndex
            BigConfig_EXPInput.ConfigList(153).IndataValue = cboInputAv_3.SelectedIndex
            BigConfig_EXPInput.ConfigList(168).IndataValue = cboInputAv_4.SelectedIndex
            BigConfig_EXPInput.ConfigList(183).IndataValue = cboInputAv_5.SelectedIndex
            BigConfig_EXPInput.ConfigList(198).IndataValue = cboInputAv_6.SelectedIndex
            BigConfig_EXPInput.ConfigList(213).IndataValue = cboInputAv_7.SelectedIndex
            BigConfig_EXPInput.ConfigList(228).IndataValue = cboInputAv_8.SelectedIndex

            BigConfig_EXPInput.ConfigList(125).IndataValue = cboAction_1.SelectedIndex
            BigConfig_EXPInput.ConfigList(140).IndataValue = cboAction_2.SelectedIndex
            BigConfig_EXPInput.ConfigList(155).IndataValue = cboAction_3.SelectedIndex
            BigConfig_EXPInput.ConfigList(170).IndataValue = cboAction_4.SelectedIndex
            BigConfig_EXPInput.ConfigList(185).IndataValue = cboAction_5.SelectedIndex
            BigConfig_EXPInput.ConfigList(200).IndataValue = cboAction_6.SelectedIndex
            BigConfig_EXPInput.ConfigList(215).IndataValue = cboAction_7.SelectedIndex
            BigConfig_EXPInput.ConfigList(230).IndataValue = cboAction_8.SelectedIndex

            BigConfig_EXPInput.ConfigList(124).IndataValue = cboInputRanage_1.SelectedIndex
            BigConfig_EXPInput.ConfigList(139).IndataValue = cboInputRanage_2.SelectedIndex
            BigConfig_EXPInput.ConfigList(154).IndataValue = cboInputRanage_3.SelectedIndex
            BigConfig_EXPInput.ConfigList(169).IndataValue = cboInputRanage_4.SelectedIndex
            BigConfig_EXPInput.ConfigList(184).IndataValue = cboInputRanage_5.SelectedIndex
            BigConfig_EXPInput.ConfigList(199).IndataValue = cboInputRanage_6.SelectedIndex
            BigConfig_EXPInput.ConfigList(214).IndataValue = cboInputRanage_7.SelectedIndex
            BigConfig_EXPInput.ConfigList(229).IndataValue = cboInputRanage_8.SelectedIndex

            '自定义字符串
            '--------------------------------------------------------------------------------------------------
            string2Config(GetStr(cboStr_1.Text), BigConfig_EXPInput, 127, 10)
            ' Each call stores one row's text over 10 entries from base+5, the span ReadValue
            ' reads back. GetStr runs first, so a box that still shows the fixed text saves no
            ' text.
            string2Config(GetStr(cboStr_2.Text), BigConfig_EXPInput, 142, 10)
            string2Config(GetStr(cboStr_3.Text), BigConfig_EXPInput, 157, 10)
            string2Config(GetStr(cboStr_4.Text), BigConfig_EXPInput, 172, 10)
            string2Config(GetStr(cboStr_5.Text), BigConfig_EXPInput, 187, 10)
            string2Config(GetStr(cboStr_6.Text), BigConfig_EXPInput, 202, 10)
            string2Config(GetStr(cboStr_7.Text), BigConfig_EXPInput, 217, 10)
            string2Config(GetStr(cboStr_8.Text), BigConfig_EXPInput, 232, 10)

        Catch ex As Exception
            ' The message names the form, and nothing already written is rolled back.
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try

    End Sub
    ''' <summary>
    ''' Text equal to entry 47 of any of the three per-language tables returns empty, so that text
    ''' matches whichever language was active when it was set. Any other text, including blanks or
    ''' spaces, is returned unchanged.
    ''' </summary>
    Private Function GetStr(ByVal tempStr As String) As String
        If tempStr = ParaSet_9530N.info_Text_C(47) Or tempStr = ParaSet_9530N.info_Text_TW(47) Or tempStr = ParaSet_9530N.info_Text_E(47) Then
            Return ""
        Else
            Return tempStr
        End If
    End Function
    ''' <summary>
    ''' Only the group title and the eight delay labels change here. Any language other than the two
    ''' Chinese settings falls back to English.
    ''' </summary>
    Public Sub Linguister()
        If NorleNix.Common.Language = NorleNix.Common._Language.Chinese_S Then
            Me.GroupBox0.Text = "扩展DIN16(9-16)"
            Me.lblDelay_1.Text = "延时"
            Me.lblDelay_2.Text = "延时"
            Me.lblDelay_3.Text = "延时"
            Me.lblDelay_4.Text = "延时"
            Me.lblDelay_5.Text = "延时"
            Me.lblDelay_6.Text = "延时"
            Me.lblDelay_7.Text = "延时"
            Me.lblDelay_8.Text = "延时"

        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.Chinese_T Then
            Me.GroupBox0.Text = "擴展DIN16(9-16)"
            Me.lblDelay_1.Text = "延時"
            Me.lblDelay_2.Text = "延時"
            Me.lblDelay_3.Text = "延時"
            Me.lblDelay_4.Text = "延時"
            Me.lblDelay_5.Text = "延時"
            Me.lblDelay_6.Text = "延時"
            Me.lblDelay_7.Text = "延時"
            Me.lblDelay_8.Text = "延時"
        Else
            Me.GroupBox0.Text = "Expansion DIN16(9-16)"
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

#End Region

#Region "CtrlList"
    ''' <summary>
    ''' Runs on every index change, including those made by ReadValue while loading and the one
    ''' JC_ITEM makes when reverting. JC_ITEM comes first so the show/hide step below sees the
    ''' final, possibly reverted, index.
    ''' </summary>
    Private Sub cboInput_1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboInput_1.SelectedIndexChanged
        JC_ITEM(cboInput_1)

        ' A function above 0 hides this row's delay, text, range and action controls; 0 or −1
        ' shows them. The second-column box stays visible either way. For example, picking index 3
        ' hides TrackBar1 and cboStr_1, but WriteValue still saves their values.
        If cboInput_1.SelectedIndex > 0 Then
            lblDelay_1.Visible = False
            Label19.Visible = False
            TrackBar1.Visible = False
            cboStr_1.Visible = False
            cboInputRanage_1.Visible = False
            cboAction_1.Visible = False
            Label18.Visible = False
        Else
            lblDelay_1.Visible = True
            Label19.Visible = True
            TrackBar1.Visible = True
            cboStr_1.Visible = True
            cboInputRanage_1.Visible = True
            cboAction_1.Visible = True
            Label18.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as row 1, with Label3 as TrackBar2's seconds readout.
    ''' </summary>
    Private Sub cboInput_2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboInput_2.SelectedIndexChanged
        JC_ITEM(cboInput_2)
        If cboInput_2.SelectedIndex > 0 Then
            lblDelay_2.Visible = False
            Label3.Visible = False
            TrackBar2.Visible = False
            cboStr_2.Visible = False
            cboInputRanage_2.Visible = False
            cboAction_2.Visible = False
            Label20.Visible = False
        Else
            lblDelay_2.Visible = True
            Label3.Visible = True
            TrackBar2.Visible = True
            cboStr_2.Visible = True
            cboInputRanage_2.Visible = True
            cboAction_2.Visible = True
            Label20.Visible = True
        End If
    End Sub

    Private Sub cboInput_3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboInput_3.SelectedIndexChanged
        JC_ITEM(cboInput_3)
        If cboInput_3.SelectedIndex > 0 Then
            lblDelay_3.Visible = False
            Label5.Visible = False
            TrackBar3.Visible = False
            cboStr_3.Visible = False
            cboInputRanage_3.Visible = False
            cboAction_3.Visible = False
            Label21.Visible = False
        Else
            lblDelay_3.Visible = True
            Label5.Visible = True
            TrackBar3.Visible = True
            cboStr_3.Visible = True
            cboInputRanage_3.Visible = True
            cboAction_3.Visible = True
            Label21.Visible = True
        End If
    End Sub

    Private Sub cboInput_4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboInput_4.SelectedIndexChanged
        JC_ITEM(cboInput_4)
        If cboInput_4.SelectedIndex > 0 Then
            lblDelay_4.Visible = False
            Label7.Visible = False
            TrackBar4.Visible = False
            cboStr_4.Visible = False
            cboInputRanage_4.Visible = False
            cboAction_4.Visible = False
            Label22.Visible = False
        Else
            lblDelay_4.Visible = True
            Label7.Visible = True
            TrackBar4.Visible = True
            cboStr_4.Visible = True
            cboInputRanage_4.Visible = True
            cboAction_4.Visible = True
            Label22.Visible = True
        End If
    End Sub

    Private Sub cboInput_5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboInput_5.SelectedIndexChanged
        JC_ITEM(cboInput_5)
        If cboInput_5.SelectedIndex > 0 Then
            lblDelay_5.Visible = False
            Label9.Visible = False
            TrackBar5.Visible = False
            cboStr_5.Visible = False
            cboInputRanage_5.Visible = False
            cboAction_5.Visible = False
            Label23.Visible = False
        Else
            lblDelay_5.Visible = True
            Label9.Visible = True
            TrackBar5.Visible = True
            cboStr_5.Visible = True
            cboInputRanage_5.Visible = True
            cboAction_5.Visible = True
            Label23.Visible = True
        End If
    End Sub

    Private Sub cboInput_6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboInput_6.SelectedIndexChanged
        JC_ITEM(cboInput_6)
        If cboInput_6.SelectedIndex > 0 Then
            lblDelay_6.Visible = False
            Label11.Visible = False
            TrackBar6.Visible = False
            cboStr_6.Visible = False
            cboInputRanage_6.Visible = False
            cboAction_6.Visible = False
            Label24.Visible = False
        Else
            lblDelay_6.Visible = True
            Label11.Visible = True
            TrackBar6.Visible = True
            cboStr_6.Visible = True
            cboInputRanage_6.Visible = True
            cboAction_6.Visible = True
            Label24.Visible = True
        End If
    End Sub
    Private Sub cboInput_7_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboInput_7.SelectedIndexChanged
        JC_ITEM(cboInput_7)
        If cboInput_7.SelectedIndex > 0 Then
            lblDelay_7.Visible = False
            Label27.Visible = False
            TrackBar7.Visible = False
            cboStr_7.Visible = False
            cboInputRanage_7.Visible = False
            cboAction_7.Visible = False
            Label26.Visible = False
        Else
            lblDelay_7.Visible = True
            Label27.Visible = True
            TrackBar7.Visible = True
            cboStr_7.Visible = True
            cboInputRanage_7.Visible = True
            cboAction_7.Visible = True
            Label26.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Row 8 mirrors row 1, with Label31 as TrackBar8's readout and Label30 hidden along with the
    ''' row.
    ''' </summary>
    Private Sub cboInput_8_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboInput_8.SelectedIndexChanged
        JC_ITEM(cboInput_8)
        If cboInput_8.SelectedIndex > 0 Then
            lblDelay_8.Visible = False
            Label31.Visible = False
            TrackBar8.Visible = False
            cboStr_8.Visible = False
            cboInputRanage_8.Visible = False
            cboAction_8.Visible = False
            Label30.Visible = False
        Else
            lblDelay_8.Visible = True
            Label31.Visible = True
            TrackBar8.Visible = True
            cboStr_8.Visible = True
            cboInputRanage_8.Visible = True
            cboAction_8.Visible = True
            Label30.Visible = True
        End If
    End Sub


    ''' <summary>
    ''' Validates one row's function choice. Indices 0 and −1 never clash, so any number of rows may
    ''' hold them. An index above 0 must be unique among the eight boxes here and among list entries
    ''' 2, 17, …, 107. On a clash it warns, restores the index held in Tag and returns; otherwise it
    ''' records the new index in Tag.
    ''' </summary>
    Private Sub JC_ITEM(ByVal ComBox1 As System.Windows.Forms.ComboBox)
        Dim i As Byte
        Dim cboArry() As System.Windows.Forms.ComboBox

        ' Rebuilt on each call. Position i maps to input number i + 9 in the warning.
        cboArry = New ComboBox() {cboInput_1, cboInput_2, cboInput_3, cboInput_4, cboInput_5, cboInput_6, cboInput_7, cboInput_8}
        For i = 0 To cboArry.Length - 1
            ' The reference comparison skips the box being checked, which would otherwise always
            ' match itself.
            If ComBox1 Is cboArry(i) Then
                Continue For
            End If
            If ComBox1.SelectedIndex = cboArry(i).SelectedIndex Then
                If ComBox1.SelectedIndex > 0 Then
                    ' Example: if cboInput_3 picks an index already held by cboInput_5, then i is
                    ' 4 and the warning names input 13.
                    MsgBox(Info(info_Text.同样的设置已经存在输入口) + " " + (i + 9).ToString(), MsgBoxStyle.Exclamation, Info(info_Text.警告))
                    ' Tag holds the last accepted index; before any index is accepted it is
                    ' Nothing, which converts to 0. This assignment raises SelectedIndexChanged
                    ' again, and that nested run re-checks the restored index, sets Tag and
                    ' updates visibility before this call exits.
                    ComBox1.SelectedIndex = ComBox1.Tag
                    Exit Sub
                End If
            End If
        Next
        ' Entries 2 + 15 × i for i = 0 to 7 are 2, 17, 32, …, 107. A match reports input i + 1, so
        ' a clash with entry 32 names input 3.
        For i = 0 To 7
            ' Compares with values stored in the list rather than with any control, so this check
            ' sees the list as it was last written.
            If ComBox1.SelectedIndex = BigConfig_EXPInput.ConfigList(2 + i * 15).IndataValue Then
                If ComBox1.SelectedIndex > 0 Then
                    MsgBox(Info(info_Text.同样的设置已经存在输入口) + " " + (i + 1).ToString(), MsgBoxStyle.Exclamation, Info(info_Text.警告))
                    ComBox1.SelectedIndex = ComBox1.Tag
                    Exit Sub
                End If
            End If
        Next
        ' Reached only when there is no clash. This value becomes the one restored on the next
        ' rejected pick.
        ComBox1.Tag = ComBox1.SelectedIndex

    End Sub


    ''' <summary>
    ''' Handles both Scroll and ValueChanged, so the readout also follows values set by ReadValue,
    ''' not just dragging.
    ''' </summary>
    Private Sub TrackBar1_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll, TrackBar1.ValueChanged
        ' Value is in tenths of a second: 25 gives "2.5s" and 0 gives "0.0s".
        Label19.Text = Format(TrackBar1.Value / 10, "0.0") & "s"
    End Sub
    Private Sub TrackBar2_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar2.Scroll, TrackBar2.ValueChanged
        Label3.Text = Format(TrackBar2.Value / 10, "0.0") & "s"
    End Sub
    Private Sub TrackBar3_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar3.Scroll, TrackBar3.ValueChanged
        Label5.Text = Format(TrackBar3.Value / 10, "0.0") & "s"
    End Sub
    Private Sub TrackBar4_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar4.Scroll, TrackBar4.ValueChanged
        Label7.Text = Format(TrackBar4.Value / 10, "0.0") & "s"
    End Sub
    Private Sub TrackBar5_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar5.Scroll, TrackBar5.ValueChanged
        Label9.Text = Format(TrackBar5.Value / 10, "0.0") & "s"
    End Sub
    Private Sub TrackBar6_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar6.Scroll, TrackBar6.ValueChanged
        Label11.Text = Format(TrackBar6.Value / 10, "0.0") & "s"
    End Sub
    Private Sub TrackBar7_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar7.Scroll, TrackBar7.ValueChanged
        Label27.Text = Format(TrackBar7.Value / 10, "0.0") & "s"
    End Sub
    Private Sub TrackBar8_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar8.Scroll, TrackBar8.ValueChanged
        Label31.Text = Format(TrackBar8.Value / 10, "0.0") & "s"
    End Sub

    ''' <summary>
    ''' Shared by the eight text boxes. Clicking a box that shows the hint empties it and turns the
    ''' text black, so typing starts from no text.
    ''' </summary>
    Private Sub cboStr_1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cboStr_1.MouseClick, cboStr_2.MouseClick, cboStr_3.MouseClick, cboStr_4.MouseClick, cboStr_5.MouseClick, cboStr_6.MouseClick, cboStr_7.MouseClick, cboStr_8.MouseClick
        Dim cbo As ComboBox = sender
        If cbo.Text = Info(info_Text.输入显示内容) Then
            cbo.Text = ""
            cbo.ForeColor = Color.Black
        End If
    End Sub

    ''' <summary>
    ''' The hint itself skips the length check; any other text goes to ChkTxtMaxByte_UTF8 with a
    ''' limit of 20.
    ''' </summary>
    Private Sub cboStr_1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboStr_1.TextChanged, cboStr_2.TextChanged, cboStr_3.TextChanged, cboStr_4.TextChanged, cboStr_5.TextChanged, cboStr_6.TextChanged, cboStr_7.TextChanged, cboStr_8.TextChanged
        Dim cbo As ComboBox = sender

        If cbo.Text <> Info(info_Text.输入显示内容) Then
            ChkTxtMaxByte_UTF8(sender, 20)
        End If
    End Sub

    ''' <summary>
    ''' Restores the grey hint when a box is left blank or all spaces, the same rule ReadValue uses
    ''' after loading.
    ''' </summary>
    Private Sub cboStr_1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboStr_1.LostFocus, cboStr_2.LostFocus, cboStr_3.LostFocus, cboStr_4.LostFocus, cboStr_5.LostFocus, cboStr_6.LostFocus, cboStr_7.LostFocus, cboStr_8.LostFocus
        Dim cbo As ComboBox = sender
        If Len(Trim(cbo.Text)) = 0 Then
            cbo.Text = Info(info_Text.输入显示内容)
            cbo.ForeColor = Color.FromArgb(124, 124, 124)
        Else
            cbo.ForeColor = Color.Black
        End If
    End Sub

    ''' <summary>
    ''' Fires when the pointer enters Panel1 or the form itself and moves focus to CheckBox1. A text
    ''' box that loses focus this way runs its LostFocus handler and may get its hint back.
    ''' </summary>
    Private Sub Panel1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel1.MouseEnter, Me.MouseEnter
        CheckBox1.Focus()
    End Sub
    ''' <summary>
    ''' Returning the current AutoScrollPosition keeps the scroll offset unchanged when a child
    ''' control gets focus, rather than scrolling that control into view. This also covers the focus
    ''' moves made by the MouseEnter handler.
    ''' </summary>
    Protected Overrides Function ScrollToControl(ByVal activeControl As System.Windows.Forms.Control) As System.Drawing.Point

        Return Me.AutoScrollPosition
    End Function
#End Region

End Class
