' Edits the digital-input settings for ten inputs, moving them between the form's controls and the
' shared BigConfig_Input.ConfigList, where each input owns a block of 15 entries starting at 15
' times its zero-based number. Load fills the combo boxes, sets captions through Linguister and
' calls ReadValue. WriteValue copies everything back when the form closes, and EnabledChanged uses
' ReadValueFlag to pick a direction each time the form is re-enabled. Each cboInput change passes
' through JC_ITEM, which rejects a nonzero choice already held by another of the ten inputs or by
' inputs 11 to 15, and then shows or hides the rest of that input's row. The ten cboStr boxes show
' a grey placeholder when empty, kept in step by their click, text and focus handlers.
Imports NorleNix.Common

Partial Public Class Frm_Input
    ''' <summary>
    ''' The ten cboStr boxes in input order. Load fills them so that ReadValue can loop over them to
    ''' set placeholder text and colour.
    ''' </summary>
    Private combs1() As ComboBox

    ''' <summary>
    ''' Acts only when the form becomes enabled, not when it is disabled. ReadValueFlag is set
    ''' outside this form and decides the direction: refresh the controls from ConfigList, or push
    ''' the current control values into it.
    ''' </summary>
    Private Sub Frm_Mains_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled = True Then
            '显示窗体，将值显示到窗体指定位置.
            If (ReadValueFlag = True) Then
                Call ReadValue()
            Else
                Call WriteValue()
            End If
        End If
    End Sub

	''' <summary>
	''' Closing always saves, so edits reach ConfigList even if the form is never re-enabled.
	''' Failures are reported by WriteValue's own message box.
	''' </summary>
	Private Sub Frm_Mains_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		Call WriteValue() '窗体关闭，将窗体上的值重新写入内存.
	End Sub

    Private Sub Frm_Mains_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        '初始化combs数组
        ReDim combs1(9)
        combs1(0) = cboStr_1
        combs1(1) = cboStr_2
        combs1(2) = cboStr_3
        combs1(3) = cboStr_4
        combs1(4) = cboStr_5
        combs1(5) = cboStr_6
        combs1(6) = cboStr_7
        combs1(7) = cboStr_8
        combs1(8) = cboStr_9
        combs1(9) = cboStr_10

		'添加item
		AddComboItem(cboInput_1, Input_10_C, Input_10_TW, Input_10_E)
		AddComboItem(cboInput_2, Input_10_C, Input_10_TW, Input_10_E)
		AddComboItem(cboInput_3, Input_10_C, Input_10_TW, Input_10_E)
		AddComboItem(cboInput_4, Input_10_C, Input_10_TW, Input_10_E)
		AddComboItem(cboInput_5, Input_10_C, Input_10_TW, Input_10_E)
		AddComboItem(cboInput_6, Input_10_C, Input_10_TW, Input_10_E)
		AddComboItem(cboInput_7, Input_10_C, Input_10_TW, Input_10_E)
		AddComboItem(cboInput_8, Input_10_C, Input_10_TW, Input_10_E)
		AddComboItem(cboInput_9, Input_10_C, Input_10_TW, Input_10_E)
		AddComboItem(cboInput_10, Input_10_C, Input_10_TW, Input_10_E)

		' Every box in a column gets the same trio of lists. Only SelectedIndex is stored in
		' ConfigList, so item positions must line up across the three lists.
		AddComboItem(cboInputAv_1, InputAv_C, InputAv_TW, InputAv_E)
		AddComboItem(cboInputAv_2, InputAv_C, InputAv_TW, InputAv_E)
		AddComboItem(cboInputAv_3, InputAv_C, InputAv_TW, InputAv_E)
		AddComboItem(cboInputAv_4, InputAv_C, InputAv_TW, InputAv_E)
		AddComboItem(cboInputAv_5, InputAv_C, InputAv_TW, InputAv_E)
		AddComboItem(cboInputAv_6, InputAv_C, InputAv_TW, InputAv_E)
		AddComboItem(cboInputAv_7, InputAv_C, InputAv_TW, InputAv_E)
        AddComboItem(cboInputAv_8, InputAv_C, InputAv_TW, InputAv_E)
        AddComboItem(cboInputAv_9, InputAv_C, InputAv_TW, InputAv_E)
        AddComboItem(cboInputAv_10, InputAv_C, InputAv_TW, InputAv_E)


		AddComboItem(cboAction_1, Action_C, Action_TW, Action_E)
		AddComboItem(cboAction_2, Action_C, Action_TW, Action_E)
		AddComboItem(cboAction_3, Action_C, Action_TW, Action_E)
		AddComboItem(cboAction_4, Action_C, Action_TW, Action_E)
		AddComboItem(cboAction_5, Action_C, Action_TW, Action_E)
		AddComboItem(cboAction_6, Action_C, Action_TW, Action_E)
		AddComboItem(cboAction_7, Action_C, Action_TW, Action_E)
        AddComboItem(cboAction_8, Action_C, Action_TW, Action_E)
        AddComboItem(cboAction_9, Action_C, Action_TW, Action_E)
        AddComboItem(cboAction_10, Action_C, Action_TW, Action_E)


		AddComboItem(cboInputRanage_1, InputRanage_C, InputRanage_TW, InputRanage_E)
        AddComboItem(cboInputRanage_2, InputRanage_C, InputRanage_TW, InputRanage_E)
		AddComboItem(cboInputRanage_3, InputRanage_C, InputRanage_TW, InputRanage_E)
		AddComboItem(cboInputRanage_4, InputRanage_C, InputRanage_TW, InputRanage_E)
		AddComboItem(cboInputRanage_5, InputRanage_C, InputRanage_TW, InputRanage_E)
		AddComboItem(cboInputRanage_6, InputRanage_C, InputRanage_TW, InputRanage_E)
		AddComboItem(cboInputRanage_7, InputRanage_C, InputRanage_TW, InputRanage_E)
        AddComboItem(cboInputRanage_8, InputRanage_C, InputRanage_TW, InputRanage_E)
        AddComboItem(cboInputRanage_9, InputRanage_C, InputRanage_TW, InputRanage_E)
        AddComboItem(cboInputRanage_10, InputRanage_C, InputRanage_TW, InputRanage_E)


		' Linguister and ReadValue come last because ReadValue needs the items added above.
		' Setting SelectedIndex past the last item throws, and ReadValue's Try would then stop at
		' that control and show its error box.
		Call Linguister()
        Call ReadValue() '读取内存中的配置参数，显示于窗体上.
    End Sub

    '/ <summary>
    '/读取内存中的配置参数，显示于窗体上.
    '/ </summary>
    Private Sub ReadValue()
        ' Block layout for input n (0 to 9), with base 15n: +0 cboInput, +1 cboInputAv, +2
        ' cboInputRanage, +3 cboAction, +4 delay TrackBar, +5 to +14 the cboStr text. For example,
        ' input 7 uses entries 90 to 104. A single Try covers everything, so an out-of-range
        ' stored value stops the load at that control. That can be a TrackBar value outside
        ' Minimum..Maximum or an index past the items, and the controls after it keep their
        ' earlier values.
        Try

            ' Setting Value raises ValueChanged, so the TrackBar handlers refresh the delay
            ' readout labels as a side effect.
            TrackBar1.Value = BigConfig_Input.ConfigList(4).IndataValue
            TrackBar2.Value = BigConfig_Input.ConfigList(19).IndataValue
            TrackBar3.Value = BigConfig_Input.ConfigList(34).IndataValue
            TrackBar4.Value = BigConfig_Input.ConfigList(49).IndataValue
            TrackBar5.Value = BigConfig_Input.ConfigList(64).IndataValue
            TrackBar6.Value = BigConfig_Input.ConfigList(79).IndataValue
            TrackBar7.Value = BigConfig_Input.ConfigList(94).IndataValue
            TrackBar8.Value = BigConfig_Input.ConfigList(109).IndataValue
            TrackBar9.Value = BigConfig_Input.ConfigList(124).IndataValue
            TrackBar10.Value = BigConfig_Input.ConfigList(139).IndataValue


            ' Each assignment raises SelectedIndexChanged. JC_ITEM then checks the value against
            ' the other nine boxes as they stand at that moment, and against inputs 11 to 15.
            ' Boxes not yet reloaded are cleared to -1 first, so they never clash. The handler
            ' then shows or hides the rest of that input's controls.
            cboInput_1.SelectedIndex = -1
            cboInput_2.SelectedIndex = -1
            cboInput_3.SelectedIndex = -1
            cboInput_4.SelectedIndex = -1
            cboInput_5.SelectedIndex = -1
            cboInput_6.SelectedIndex = -1
            cboInput_7.SelectedIndex = -1
            cboInput_8.SelectedIndex = -1
            cboInput_9.SelectedIndex = -1
            cboInput_10.SelectedIndex = -1
            cboInput_1.SelectedIndex = BigConfig_Input.ConfigList(0).IndataValue
            cboInput_2.SelectedIndex = BigConfig_Input.ConfigList(15).IndataValue
            cboInput_3.SelectedIndex = BigConfig_Input.ConfigList(30).IndataValue
            cboInput_4.SelectedIndex = BigConfig_Input.ConfigList(45).IndataValue
            cboInput_5.SelectedIndex = BigConfig_Input.ConfigList(60).IndataValue
            cboInput_6.SelectedIndex = BigConfig_Input.ConfigList(75).IndataValue
            cboInput_7.SelectedIndex = BigConfig_Input.ConfigList(90).IndataValue
            cboInput_8.SelectedIndex = BigConfig_Input.ConfigList(105).IndataValue
            cboInput_9.SelectedIndex = BigConfig_Input.ConfigList(120).IndataValue
            cboInput_10.SelectedIndex = BigConfig_Input.ConfigList(135).IndataValue


            ' These columns load after cboInput, so their values are still set even when the
            ' cboInput handler has just hidden them.
            cboInputAv_1.SelectedIndex = BigConfig_Input.ConfigList(1).IndataValue
            cboInputAv_2.SelectedIndex = BigConfig_Input.ConfigList(16).IndataValue
            cboInputAv_3.SelectedIndex = BigConfig_Input.ConfigList(31).IndataValue
            cboInputAv_4.SelectedIndex = BigConfig_Input.ConfigList(46).IndataValue
            cboInputAv_5.SelectedIndex = BigConfig_Input.ConfigList(61).IndataValue
            cboInputAv_6.SelectedIndex = BigConfig_Input.ConfigList(76).IndataValue
            cboInputAv_7.SelectedIndex = BigConfig_Input.ConfigList(91).IndataValue
            cboInputAv_8.SelectedIndex = BigConfig_Input.ConfigList(106).IndataValue
            cboInputAv_9.SelectedIndex = BigConfig_Input.ConfigList(121).IndataValue
            cboInputAv_10.SelectedIndex = BigConfig_Input.ConfigList(136).IndataValue

            cboAction_1.SelectedIndex = BigConfig_Input.ConfigList(3).IndataValue
            cboAction_2.SelectedIndex = BigConfig_Input.ConfigList(18).IndataValue
            cboAction_3.SelectedIndex = BigConfig_Input.ConfigList(33).IndataValue
            cboAction_4.SelectedIndex = BigConfig_Input.ConfigList(48).IndataValue
            cboAction_5.SelectedIndex = BigConfig_Input.ConfigList(63).IndataValue
            cboAction_6.SelectedIndex = BigConfig_Input.ConfigList(78).IndataValue
            cboAction_7.SelectedIndex = BigConfig_Input.ConfigList(93).IndataValue
            cboAction_8.SelectedIndex = BigConfig_Input.ConfigList(108).IndataValue
            cboAction_9.SelectedIndex = BigConfig_Input.ConfigList(123).IndataValue
            cboAction_10.SelectedIndex = BigConfig_Input.ConfigList(138).IndataValue

            cboInputRanage_1.SelectedIndex = BigConfig_Input.ConfigList(2).IndataValue
            cboInputRanage_2.SelectedIndex = BigConfig_Input.ConfigList(17).IndataValue
            cboInputRanage_3.SelectedIndex = BigConfig_Input.ConfigList(32).IndataValue
            cboInputRanage_4.SelectedIndex = BigConfig_Input.ConfigList(47).IndataValue
            cboInputRanage_5.SelectedIndex = BigConfig_Input.ConfigList(62).IndataValue
            cboInputRanage_6.SelectedIndex = BigConfig_Input.ConfigList(77).IndataValue
            cboInputRanage_7.SelectedIndex = BigConfig_Input.ConfigList(92).IndataValue
            cboInputRanage_8.SelectedIndex = BigConfig_Input.ConfigList(107).IndataValue
            cboInputRanage_9.SelectedIndex = BigConfig_Input.ConfigList(122).IndataValue
            cboInputRanage_10.SelectedIndex = BigConfig_Input.ConfigList(137).IndataValue


            ' stringFromConfig is given the block's start entry (base + 5) and a count of 10.
            ' Input 3, for example, starts at 35.
            cboStr_1.Text = stringFromConfig(BigConfig_Input, 5, 10, False)
            cboStr_2.Text = stringFromConfig(BigConfig_Input, 20, 10, False)
            cboStr_3.Text = stringFromConfig(BigConfig_Input, 35, 10, False)
            cboStr_4.Text = stringFromConfig(BigConfig_Input, 50, 10, False)
            cboStr_5.Text = stringFromConfig(BigConfig_Input, 65, 10, False)
            cboStr_6.Text = stringFromConfig(BigConfig_Input, 80, 10, False)
            cboStr_7.Text = stringFromConfig(BigConfig_Input, 95, 10, False)
            cboStr_8.Text = stringFromConfig(BigConfig_Input, 110, 10, False)
            cboStr_9.Text = stringFromConfig(BigConfig_Input, 125, 10, False)
            cboStr_10.Text = stringFromConfig(BigConfig_Input, 140, 10, False)

            '初始化显示字符串颜色
			For Each temp As ComboBox In combs1
				' Text that is empty or only spaces is replaced by the placeholder in grey
				' (124,124,124), and any other text is shown in black. The LostFocus handler
				' applies the same rule.
				If Len(Trim(temp.Text)) = 0 Then
					temp.Text = Info(info_Text.输入显示内容)
					temp.ForeColor = Color.FromArgb(124, 124, 124)
				Else
					temp.ForeColor = Color.Black
				End If
			Next
        Catch ex As Exception
            ' Only the form title and the method name are shown; the exception's details are not
            ' displayed.
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try

    End Sub

    '/ <summary>
    '/ 写入窗体上的值至内存.
    '/ </summary>
    Private Sub WriteValue()
        ' Inverse of ReadValue with the same offsets, so a change to one mapping has to be made in
        ' both. A combo box with nothing selected stores -1. One Try covers all writes, so a
        ' failure leaves the entries before it updated and those after it unchanged.
        Try
            '输入Tab页

            BigConfig_Input.ConfigList(4).IndataValue = TrackBar1.Value
            BigConfig_Input.ConfigList(19).IndataValue = TrackBar2.Value
            BigConfig_Input.ConfigList(34).IndataValue = TrackBar3.Value
            BigConfig_Input.ConfigList(49).IndataValue = TrackBar4.Value
            BigConfig_Input.ConfigList(64).IndataValue = TrackBar5.Value
            BigConfig_Input.ConfigList(79).IndataValue = TrackBar6.Value
            BigConfig_Input.ConfigList(94).IndataValue = TrackBar7.Value
            BigConfig_Input.ConfigList(109).IndataValue = TrackBar8.Value
            BigConfig_Input.ConfigList(124).IndataValue = TrackBar9.Value
            BigConfig_Input.ConfigList(139).IndataValue = TrackBar10.Value

            ' A -1 stored here round-trips, since ReadValue clears the boxes to -1 before
            ' restoring, and -1 is a valid SelectedIndex.
            BigConfig_Input.ConfigList(0).IndataValue = cboInput_1.SelectedIndex
            BigConfig_Input.ConfigList(15).IndataValue = cboInput_2.SelectedIndex
            BigConfig_Input.ConfigList(30).IndataValue = cboInput_3.SelectedIndex
            BigConfig_Input.ConfigList(45).IndataValue = cboInput_4.SelectedIndex
            BigConfig_Input.ConfigList(60).IndataValue = cboInput_5.SelectedIndex
            BigConfig_Input.ConfigList(75).IndataValue = cboInput_6.SelectedIndex
            BigConfig_Input.ConfigList(90).IndataValue = cboInput_7.SelectedIndex
            BigConfig_Input.ConfigList(105).IndataValue = cboInput_8.SelectedIndex
            BigConfig_Input.ConfigList(120).IndataValue = cboInput_9.SelectedIndex
            BigConfig_Input.ConfigList(135).IndataValue = cboInput_10.SelectedIndex

            BigConfig_Input.ConfigList(1).IndataValue = cboInputAv_1.SelectedIndex
            BigConfig_Input.ConfigList(16).IndataValue = cboInputAv_2.SelectedIndex
            BigConfig_Input.ConfigList(31).IndataValue = cboInputAv_3.SelectedIndex
            BigConfig_Input.ConfigList(46).IndataValue = cboInputAv_4.SelectedIndex
            BigConfig_Input.ConfigList(61).IndataValue = cboInputAv_5.SelectedIndex
            BigConfig_Input.ConfigList(76).IndataValue = cboInputAv_6.SelectedIndex
            BigConfig_Input.ConfigList(91).IndataValue = cboInputAv_7.SelectedIndex
            BigConfig_Input.ConfigList(106).IndataValue = cboInputAv_8.SelectedIndex
            BigConfig_Input.ConfigList(121).IndataValue = cboInputAv_9.SelectedIndex
            BigConfig_Input.ConfigList(136).IndataValue = cboInputAv_10.SelectedIndex

            BigConfig_Input.ConfigList(3).IndataValue = cboAction_1.SelectedIndex
            BigConfig_Input.ConfigList(18).IndataValue = cboAction_2.SelectedIndex
            BigConfig_Input.ConfigList(33).IndataValue = cboAction_3.SelectedIndex
            BigConfig_Input.ConfigList(48).IndataValue = cboAction_4.SelectedIndex
            BigConfig_Input.ConfigList(63).IndataValue = cboAction_5.SelectedIndex
            BigConfig_Input.ConfigList(78).IndataValue = cboAction_6.SelectedIndex
            BigConfig_Input.ConfigList(93).IndataValue = cboAction_7.SelectedIndex
            BigConfig_Input.ConfigList(108).IndataValue = cboAction_8.SelectedIndex
            BigConfig_Input.ConfigList(123).IndataValue = cboAction_9.SelectedIndex
            BigConfig_Input.ConfigList(138).IndataValue = cboAction_10.SelectedIndex


            BigConfig_Input.ConfigList(2).IndataValue = cboInputRanage_1.SelectedIndex
            BigConfig_Input.ConfigList(17).IndataValue = cboInputRanage_2.SelectedIndex
            BigConfig_Input.ConfigList(32).IndataValue = cboInputRanage_3.SelectedIndex
            BigConfig_Input.ConfigList(47).IndataValue = cboInputRanage_4.SelectedIndex
            BigConfig_Input.ConfigList(62).IndataValue = cboInputRanage_5.SelectedIndex
            BigConfig_Input.ConfigList(77).IndataValue = cboInputRanage_6.SelectedIndex
            BigConfig_Input.ConfigList(92).IndataValue = cboInputRanage_7.SelectedIndex
            BigConfig_Input.ConfigList(107).IndataValue = cboInputRanage_8.SelectedIndex
            BigConfig_Input.ConfigList(122).IndataValue = cboInputRanage_9.SelectedIndex
            BigConfig_Input.ConfigList(137).IndataValue = cboInputRanage_10.SelectedIndex
            ' Each text goes through GetStr first, so a value equal to entry 47 of any of the
            ' three info_Text tables is saved as an empty string. The result fills the ten entries
            ' starting at base + 5.
            string2Config(GetStr(cboStr_1.Text), BigConfig_Input, 5, 10)
            string2Config(GetStr(cboStr_2.Text), BigConfig_Input, 20, 10)
            string2Config(GetStr(cboStr_3.Text), BigConfig_Input, 35, 10)
            string2Config(GetStr(cboStr_4.Text), BigConfig_Input, 50, 10)
            string2Config(GetStr(cboStr_5.Text), BigConfig_Input, 65, 10)
            string2Config(GetStr(cboStr_6.Text), BigConfig_Input, 80, 10)
            string2Config(GetStr(cboStr_7.Text), BigConfig_Input, 95, 10)
            string2Config(GetStr(cboStr_8.Text), BigConfig_Input, 110, 10)
            string2Config(GetStr(cboStr_9.Text), BigConfig_Input, 125, 10)
            string2Config(GetStr(cboStr_10.Text), BigConfig_Input, 140, 10)

        Catch ex As Exception
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try

    End Sub

	''' <summary>
	''' Compares against all three language tables rather than only the current one, so matching
	''' text is emptied whatever the current Language is. Any other text, including an empty string,
	''' is returned unchanged.
	''' </summary>
	Private Function GetStr(ByVal tempStr As String) As String
		If ((tempStr = info_Text_C(47)) Or (tempStr = info_Text_TW(47)) Or (tempStr = info_Text_E(47))) Then
			Return ("")
		Else
			Return (tempStr)
		End If
	End Function

    ''' <summary>
    ''' Any Language value other than zh_CN or zh_TW falls through to the English captions. Only the
    ''' frame caption and the ten delay labels are set here; the combo items come from the lists
    ''' given to AddComboItem.
    ''' </summary>
    Public Sub Linguister()
        If Language = _Language.zh_CN Then
            _Frame2_16.Text = "开关量输入口设置"
            lblDelay_1.Text = "延时"
            lblDelay_2.Text = "延时"
            lblDelay_3.Text = "延时"
            lblDelay_4.Text = "延时"
            lblDelay_5.Text = "延时"
            lblDelay_6.Text = "延时"
            lblDelay_7.Text = "延时"
            lblDelay_8.Text = "延时"
            lblDelay_9.Text = "延时"
            lblDelay_10.Text = "延时"


        ElseIf Language = _Language.zh_TW Then
            _Frame2_16.Text = "開關量輸入口設置"
            lblDelay_1.Text = "延時"
            lblDelay_2.Text = "延時"
            lblDelay_3.Text = "延時"
            lblDelay_4.Text = "延時"
            lblDelay_5.Text = "延時"
            lblDelay_6.Text = "延時"
            lblDelay_7.Text = "延時"
            lblDelay_8.Text = "延時"
            lblDelay_9.Text = "延時"
            lblDelay_10.Text = "延時"

        Else
            _Frame2_16.Text = "Digital Input"
            lblDelay_1.Text = "Delay"
            lblDelay_2.Text = "Delay"
            lblDelay_3.Text = "Delay"
            lblDelay_4.Text = "Delay"
            lblDelay_5.Text = "Delay"
            lblDelay_6.Text = "Delay"
            lblDelay_7.Text = "Delay"
            lblDelay_8.Text = "Delay"
            lblDelay_9.Text = "Delay"
            lblDelay_10.Text = "Delay"

        End If
    End Sub

    ''' <summary>
    ''' JC_ITEM runs first and may reset the selection to its previous value. That reset re-enters
    ''' this handler, so when the outer call reaches the visibility test, SelectedIndex already
    ''' holds the accepted value. Any index above 0 hides row 1's delay, readout, string, range and
    ''' action controls; 0 or -1 shows them. Label19 is the readout written by TrackBar1's handler.
    ''' </summary>
    Private Sub cboInput_1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboInput_1.SelectedIndexChanged
        Call JC_ITEM(cboInput_1)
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
    ''' Same pattern for input 2; Label3 is the readout written by TrackBar2's handler.
    ''' </summary>
    Private Sub cboInput_2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboInput_2.SelectedIndexChanged
        Call JC_ITEM(cboInput_2)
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
    ''' <summary>
    ''' Same pattern for input 3; Label5 is TrackBar3's readout.
    ''' </summary>
    Private Sub cboInput_3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboInput_3.SelectedIndexChanged
        Call JC_ITEM(cboInput_3)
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

    ''' <summary>
    ''' Same pattern for input 4; Label7 is TrackBar4's readout.
    ''' </summary>
    Private Sub cboInput_4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboInput_4.SelectedIndexChanged
        Call JC_ITEM(cboInput_4)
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
    ''' <summary>
    ''' Same pattern for input 5; Label9 is TrackBar5's readout.
    ''' </summary>
    Private Sub cboInput_5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboInput_5.SelectedIndexChanged
        Call JC_ITEM(cboInput_5)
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

    ''' <summary>
    ''' Same pattern for input 6; Label11 is TrackBar6's readout.
    ''' </summary>
    Private Sub cboInput_6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboInput_6.SelectedIndexChanged
        Call JC_ITEM(cboInput_6)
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

    ''' <summary>
    ''' Same pattern for input 7; Label27 is TrackBar7's readout.
    ''' </summary>
    Private Sub cboInput_7_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboInput_7.SelectedIndexChanged
        Call JC_ITEM(cboInput_7)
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
    ''' Same pattern for input 8; Label31 is TrackBar8's readout.
    ''' </summary>
    Private Sub cboInput_8_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboInput_8.SelectedIndexChanged
        Call JC_ITEM(cboInput_8)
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
    ''' Same pattern for input 9; Label35 is TrackBar9's readout.
    ''' </summary>
    Private Sub cboInput_9_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboInput_9.SelectedIndexChanged
        Call JC_ITEM(cboInput_9)
        If cboInput_9.SelectedIndex > 0 Then
            lblDelay_9.Visible = False
            Label35.Visible = False
            TrackBar9.Visible = False
            cboStr_9.Visible = False
            cboInputRanage_9.Visible = False
            cboAction_9.Visible = False
            Label34.Visible = False
        Else
            lblDelay_9.Visible = True
            Label35.Visible = True
            TrackBar9.Visible = True
            cboStr_9.Visible = True
            cboInputRanage_9.Visible = True
            cboAction_9.Visible = True
            Label34.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Same pattern for input 10; Label39 is TrackBar10's readout.
    ''' </summary>
    Private Sub cboInput_10_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboInput_10.SelectedIndexChanged
        Call JC_ITEM(cboInput_10)
        If cboInput_10.SelectedIndex > 0 Then
            lblDelay_10.Visible = False
            Label39.Visible = False
            TrackBar10.Visible = False
            cboStr_10.Visible = False
            cboInputRanage_10.Visible = False
            cboAction_10.Visible = False
            Label38.Visible = False
        Else
            lblDelay_10.Visible = True
            Label39.Visible = True
            TrackBar10.Visible = True
            cboStr_10.Visible = True
            cboInputRanage_10.Visible = True
            cboAction_10.Visible = True
            Label38.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Accepts or rejects the current selection of one of the ten cboInput boxes, using Tag to
    ''' remember the last accepted index. Only indexes above 0 can clash, so any number of boxes may
    ''' sit at 0 or -1. On a clash it warns with the other input's number, restores Tag and returns
    ''' without changing Tag. Restoring Tag re-raises SelectedIndexChanged, which re-runs this check
    ''' on the old value.
    ''' </summary>
    Private Sub JC_ITEM(ByVal ComBox1 As ComboBox)
        '将开关量输入口进行检测
        Dim combs(9) As ComboBox
        Dim i As Byte
        combs(0) = cboInput_1
        combs(1) = cboInput_2
        combs(2) = cboInput_3
        combs(3) = cboInput_4
        combs(4) = cboInput_5
        combs(5) = cboInput_6
        combs(6) = cboInput_7
        combs(7) = cboInput_8
        combs(8) = cboInput_9
        combs(9) = cboInput_10

        Dim Not_USED_Input(4) As Integer

        Dim K As Integer
        For K = 0 To 4
            ' Inputs 11 to 15 have no box on this form, so their function entries are read from
            ' blocks 10 to 14, that is entries 150, 165, 180, 195 and 210.
            Not_USED_Input(K) = BigConfig_Input.ConfigList(150 + 15 * K).IndataValue
        Next

        Dim TempIndex As Byte
        ' Finds the box's own position by reference so the duplicate loop below does not compare
        ' it with itself. If nothing matches, TempIndex ends at 10 and no box is skipped.
        For TempIndex = 0 To combs.Length - 1
            If (ComBox1 Is combs(TempIndex)) Then
                Exit For
            End If
        Next

        Dim N As Integer
        For N = 0 To 4
            If ComBox1.SelectedIndex = Not_USED_Input(N) Then
                If (ComBox1.SelectedIndex > 0) Then
                    ' The number shown is N + 11, so a clash with entry 165 (N = 1) reports input
                    ' 12.
                    MsgBox(Info(info_Text.同样的设置已经存在输入口) + " " + (N + 11).ToString, MsgBoxStyle.Exclamation, Info(info_Text.警告))
                    ' Example: box 3 had 2 accepted (Tag = 2) and the user picks 4, already held
                    ' at entry 165. The box goes back to 2, the nested call accepts 2 again, and
                    ' Tag stays 2. If Tag was never set it is Nothing, which converts to 0.
                    ComBox1.SelectedIndex = ComBox1.Tag
                    Exit Sub
                End If
            End If
        Next

        For i = 0 To combs.Length - 1
            If (TempIndex <> i) Then
                ' Compares against the other boxes' live selections rather than ConfigList, so
                ' choices not yet written back also count as taken.
                If ComBox1.SelectedIndex = combs(i).SelectedIndex Then
                    If (ComBox1.SelectedIndex > 0) Then
                        ' i + 1 is the one-based number of the clashing input among the ten on
                        ' this form.
                        MsgBox(Info(info_Text.同样的设置已经存在输入口) + " " + (i + 1).ToString, MsgBoxStyle.Exclamation, Info(info_Text.警告))
                        ComBox1.SelectedIndex = ComBox1.Tag
                        Exit Sub
                    End If
                End If
            End If
        Next
        ' Reached only when no clash was found; this covers -1 and 0 as well as unique nonzero
        ' choices.
        ComBox1.Tag = ComBox1.SelectedIndex

    End Sub

    ''' <summary>
    ''' Handles both ValueChanged and Scroll, so the readout also updates when ReadValue sets Value
    ''' in code. The value is in tenths: 25 becomes 2.5, shown as 2.5s. The nine handlers below
    ''' follow the same rule for their own labels.
    ''' </summary>
    Private Sub TrackBar1_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar1.ValueChanged, TrackBar1.Scroll
        Label19.Text = Format((TrackBar1.Value) / 10, "0.0") + "s"
    End Sub

    Private Sub TrackBar2_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar2.ValueChanged, TrackBar2.Scroll
        Label3.Text = Format((TrackBar2.Value) / 10, "0.0") + "s"
    End Sub

    Private Sub TrackBar3_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar3.ValueChanged, TrackBar3.Scroll
        Label5.Text = Format((TrackBar3.Value) / 10, "0.0") + "s"
    End Sub

    Private Sub TrackBar4_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar4.ValueChanged, TrackBar4.Scroll
        Label7.Text = Format((TrackBar4.Value) / 10, "0.0") + "s"
    End Sub

    Private Sub TrackBar5_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar5.ValueChanged, TrackBar5.Scroll
        Label9.Text = Format((TrackBar5.Value) / 10, "0.0") + "s"
    End Sub

    Private Sub TrackBar6_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar6.ValueChanged, TrackBar6.Scroll
        Label11.Text = Format((TrackBar6.Value) / 10, "0.0") + "s"
    End Sub

    Private Sub TrackBar7_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar7.ValueChanged, TrackBar7.Scroll
        Label27.Text = Format((TrackBar7.Value) / 10, "0.0") + "s"
    End Sub

    Private Sub TrackBar8_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar8.ValueChanged, TrackBar8.Scroll
        Label31.Text = Format((TrackBar8.Value) / 10, "0.0") + "s"
    End Sub

    Private Sub TrackBar9_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar9.ValueChanged, TrackBar9.Scroll
        Label35.Text = Format((TrackBar9.Value) / 10, "0.0") + "s"
    End Sub
    Private Sub TrackBar10_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar10.ValueChanged, TrackBar10.Scroll
        Label39.Text = Format((TrackBar10.Value) / 10, "0.0") + "s"
    End Sub
    ''' <summary>
    ''' Shared by all ten cboStr boxes. A mouse click clears the placeholder and switches the text
    ''' to black, while entering the box by keyboard leaves the placeholder in place. Clearing the
    ''' text raises TextChanged, which then passes an empty string to the length check.
    ''' </summary>
    Private Sub cboStr_1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cboStr_1.MouseClick, cboStr_9.MouseClick, cboStr_8.MouseClick, cboStr_7.MouseClick, cboStr_6.MouseClick, cboStr_5.MouseClick, cboStr_4.MouseClick, cboStr_3.MouseClick, cboStr_2.MouseClick, cboStr_10.MouseClick
        Dim tempText As ComboBox
        tempText = sender

		If tempText.Text = Info(info_Text.输入显示内容) Then  '未输入字符
            tempText.Text = ""
            tempText.ForeColor = Color.Black
        End If
    End Sub

    ''' <summary>
    ''' Skips the placeholder, so only user text goes to ChkTxtMaxByte with a limit of 20. Setting
    ''' the placeholder itself, in ReadValue or LostFocus, also raises this event and is ignored
    ''' here.
    ''' </summary>
    Private Sub cboStr_1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboStr_1.TextChanged, cboStr_9.TextChanged, cboStr_8.TextChanged, cboStr_7.TextChanged, cboStr_6.TextChanged, cboStr_5.TextChanged, cboStr_4.TextChanged, cboStr_3.TextChanged, cboStr_2.TextChanged, cboStr_10.TextChanged
        Dim tempText As ComboBox
        tempText = sender

		If tempText.Text <> Info(info_Text.输入显示内容) Then  '字符已存在,检查字符是否超长
            ChkTxtMaxByte(sender, 20)
        End If
    End Sub
    Private Sub Frm_Input_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseEnter
        ' Whenever the pointer enters the form's own surface, focus moves to CheckBox1. A cboStr
        ' box losing focus this way gets its placeholder back through the LostFocus handler.
        CheckBox1.Focus()
    End Sub
    ''' <summary>
    ''' WinForms calls ScrollToControl when a child gains focus in a scrolling container. Returning
    ''' the current AutoScrollPosition keeps the view where it is, so focus changes such as the one
    ''' in MouseEnter do not make the form jump.
    ''' </summary>
    Protected Overloads Overrides Function ScrollToControl(ByVal activeControl As System.Windows.Forms.Control) As System.Drawing.Point
        Return MyBase.AutoScrollPosition
    End Function

    Private Sub cboStr_1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboStr_1.LostFocus, cboStr_9.LostFocus, cboStr_8.LostFocus, cboStr_7.LostFocus, cboStr_6.LostFocus, cboStr_5.LostFocus, cboStr_4.LostFocus, cboStr_3.LostFocus, cboStr_2.LostFocus, cboStr_10.LostFocus
        Dim tempText As ComboBox
        tempText = sender
        ' Mirrors the colour loop in ReadValue, so a box left empty or holding only spaces shows
        ' the grey placeholder once focus leaves.
        If Len(Trim(tempText.Text)) = 0 Then
			tempText.Text = Info(info_Text.输入显示内容)
            tempText.ForeColor = Color.FromArgb(124, 124, 124)
        Else
            tempText.ForeColor = Color.Black
        End If
    End Sub

    Private Sub cboStr_1_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboStr_1.SelectedIndexChanged
    End Sub
End Class
