' Edits one block of 43 settings in the shared BigConfig_2000.ConfigList (entries 0 to 42) through
' edit fields, checkboxes and combo boxes on this form. Load sets the captions, fills the combo
' boxes and then copies the stored values into the controls. ReadValue and WriteValue must pair
' each list index with the same control. Re-enabling the form either reloads the controls or
' stores them back, as ReadValueFlag decides, and closing always stores them back. Change handlers
' show each percentage setting alongside an absolute value in volts or hertz, worked out from the
' rated-voltage or rated-frequency field.
Imports NorleNix

Public Class Frm_Volt_1



#Region "Form"

    ''' <summary>
    ''' Acts only when the form becomes enabled; becoming disabled does nothing. The shared
    ''' ReadValueFlag picks the direction: True refreshes the controls from the config list, False
    ''' stores the controls into it.
    ''' </summary>
    Private Sub Frm_Mains_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled = True Then
            If ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If

    End Sub
    '=================================================================
    Private Sub Frm_Mains_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Stores the controls on close, so edits reach the config list even if the form is never
        ' re-enabled.
        WriteValue()
    End Sub
    '================================================================
    Private Sub Frm_Mains_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Captions come first, then the combo items, then the values. Assigning SelectedIndex in
        ' ReadValue needs the items to exist already, or the assignment throws and the rest of the
        ' load is skipped.
        Linguister()

        ' All eight combo boxes get the same three action entries in the same argument order. A
        ' stored index therefore means the same action in every box.
        AddComboItem(ComboBox1, Action_C, Action_TW, Action_E)
        AddComboItem(ComboBox2, Action_C, Action_TW, Action_E)
        AddComboItem(ComboBox3, Action_C, Action_TW, Action_E)
        AddComboItem(ComboBox4, Action_C, Action_TW, Action_E)
        AddComboItem(ComboBox5, Action_C, Action_TW, Action_E)
        AddComboItem(ComboBox6, Action_C, Action_TW, Action_E)
        AddComboItem(ComboBox7, Action_C, Action_TW, Action_E)
        AddComboItem(ComboBox8, Action_C, Action_TW, Action_E)

        ReadValue()
    End Sub
    '=================================================================

    Private Sub ReadValue()
        ' Fills the controls from the config list in index order. The groups are: 0 to 2 are the
        ' two delays and the rated voltage; 3 to 8 and 9 to 14 are each an enable flag, set,
        ' return, delay, action and ring flag; 15 is the rated frequency; 16 to 21, 22 to 27 and
        ' 28 to 33 follow the same six-field pattern; 34 to 36, 37 to 39 and 40 to 42 are each an
        ' enable flag, action and ring flag. Control numbers do not follow index order; for
        ' example, index 10 goes to EditConfig_7 and index 11 to EditConfig_6.
        Try

            EditConfig_1.CValue = BigConfig_2000.ConfigList(0).IndataValue
            EditConfig_2.CValue = BigConfig_2000.ConfigList(1).IndataValue
            EditConfig_3.CValue = BigConfig_2000.ConfigList(2).IndataValue
            ' Only a stored 1 shows as checked. Zero or any other number leaves the box unchecked.
            CheckBox1.Checked = IIf(BigConfig_2000.ConfigList(3).IndataValue = 1, True, False)
            EditConfig_4.CValue = BigConfig_2000.ConfigList(4).IndataValue
            EditConfig_5.CValue = BigConfig_2000.ConfigList(5).IndataValue
            EditConfig_13.CValue = BigConfig_2000.ConfigList(6).IndataValue
            ' The stored number is used directly as the combo item position. A value outside the
            ' item range throws, which jumps to the Catch and leaves every later control
            ' unchanged.
            ComboBox1.SelectedIndex = BigConfig_2000.ConfigList(7).IndataValue
            CheckBox2.Checked = IIf(BigConfig_2000.ConfigList(8).IndataValue = 1, True, False)
            CheckBox3.Checked = IIf(BigConfig_2000.ConfigList(9).IndataValue = 1, True, False)
            EditConfig_7.CValue = BigConfig_2000.ConfigList(10).IndataValue
            EditConfig_6.CValue = BigConfig_2000.ConfigList(11).IndataValue
            EditConfig_14.CValue = BigConfig_2000.ConfigList(12).IndataValue
            ComboBox2.SelectedIndex = BigConfig_2000.ConfigList(13).IndataValue
            CheckBox4.Checked = IIf(BigConfig_2000.ConfigList(14).IndataValue = 1, True, False)
            EditConfig_12.CValue = BigConfig_2000.ConfigList(15).IndataValue
            CheckBox5.Checked = IIf(BigConfig_2000.ConfigList(16).IndataValue = 1, True, False)
            EditConfig_9.CValue = BigConfig_2000.ConfigList(17).IndataValue
            EditConfig_8.CValue = BigConfig_2000.ConfigList(18).IndataValue
            EditConfig_15.CValue = BigConfig_2000.ConfigList(19).IndataValue
            ComboBox3.SelectedIndex = BigConfig_2000.ConfigList(20).IndataValue
            CheckBox6.Checked = IIf(BigConfig_2000.ConfigList(21).IndataValue = 1, True, False)
            CheckBox7.Checked = IIf(BigConfig_2000.ConfigList(22).IndataValue = 1, True, False)
            EditConfig_11.CValue = BigConfig_2000.ConfigList(23).IndataValue
            EditConfig_10.CValue = BigConfig_2000.ConfigList(24).IndataValue
            EditConfig_16.CValue = BigConfig_2000.ConfigList(25).IndataValue
            ComboBox4.SelectedIndex = BigConfig_2000.ConfigList(26).IndataValue
            CheckBox8.Checked = IIf(BigConfig_2000.ConfigList(27).IndataValue = 1, True, False)
            CheckBox13.Checked = IIf(BigConfig_2000.ConfigList(28).IndataValue = 1, True, False)
            EditConfig_19.CValue = BigConfig_2000.ConfigList(29).IndataValue
            EditConfig_18.CValue = BigConfig_2000.ConfigList(30).IndataValue
            EditConfig_17.CValue = BigConfig_2000.ConfigList(31).IndataValue
            ComboBox7.SelectedIndex = BigConfig_2000.ConfigList(32).IndataValue
            CheckBox14.Checked = IIf(BigConfig_2000.ConfigList(33).IndataValue = 1, True, False)
            CheckBox9.Checked = IIf(BigConfig_2000.ConfigList(34).IndataValue = 1, True, False)
            ComboBox5.SelectedIndex = BigConfig_2000.ConfigList(35).IndataValue
            CheckBox10.Checked = IIf(BigConfig_2000.ConfigList(36).IndataValue = 1, True, False)
            CheckBox11.Checked = IIf(BigConfig_2000.ConfigList(37).IndataValue = 1, True, False)
            ComboBox6.SelectedIndex = BigConfig_2000.ConfigList(38).IndataValue
            CheckBox12.Checked = IIf(BigConfig_2000.ConfigList(39).IndataValue = 1, True, False)
            CheckBox15.Checked = IIf(BigConfig_2000.ConfigList(40).IndataValue = 1, True, False)
            ComboBox8.SelectedIndex = BigConfig_2000.ConfigList(41).IndataValue
            CheckBox16.Checked = IIf(BigConfig_2000.ConfigList(42).IndataValue = 1, True, False)

        Catch ex As Exception
            ' A failure is reported by a message box and not rethrown. Controls set before the
            ' failing entry keep their new values, and the remaining ones keep their old values.
            MsgBox(Me.Text + " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    '=================================================================

    Private Sub WriteValue()
        ' Stores the controls back, using the same index-to-control pairing as ReadValue. Each
        ' value is narrowed to UShort, so a number below 0 or above 65535 raises
        ' OverflowException. When that happens, entries already written keep their new values and
        ' later entries keep their old ones.
        Try
            BigConfig_2000.ConfigList(0).IndataValue = CUShort(EditConfig_1.CValue)
            BigConfig_2000.ConfigList(1).IndataValue = CUShort(EditConfig_2.CValue)
            BigConfig_2000.ConfigList(2).IndataValue = CUShort(EditConfig_3.CValue)
            ' IIf yields 1 or 0 as an Object, and CUShort converts that to the stored flag. This
            ' mirrors the read side's test for 1.
            BigConfig_2000.ConfigList(3).IndataValue = CUShort(IIf(CheckBox1.Checked, 1, 0))
            BigConfig_2000.ConfigList(4).IndataValue = CUShort(EditConfig_4.CValue)
            BigConfig_2000.ConfigList(5).IndataValue = CUShort(EditConfig_5.CValue)
            BigConfig_2000.ConfigList(6).IndataValue = CUShort(EditConfig_13.CValue)
            ' SelectedIndex is -1 when no item is selected. CUShort(-1) throws, which stops the
            ' write at this entry.
            BigConfig_2000.ConfigList(7).IndataValue = CUShort(ComboBox1.SelectedIndex)
            BigConfig_2000.ConfigList(8).IndataValue = CUShort(IIf(CheckBox2.Checked, 1, 0))
            BigConfig_2000.ConfigList(9).IndataValue = CUShort(IIf(CheckBox3.Checked, 1, 0))
            BigConfig_2000.ConfigList(10).IndataValue = CUShort(EditConfig_7.CValue)
            BigConfig_2000.ConfigList(11).IndataValue = CUShort(EditConfig_6.CValue)
            BigConfig_2000.ConfigList(12).IndataValue = CUShort(EditConfig_14.CValue)
            BigConfig_2000.ConfigList(13).IndataValue = CUShort(ComboBox2.SelectedIndex)
            BigConfig_2000.ConfigList(14).IndataValue = CUShort(IIf(CheckBox4.Checked, 1, 0))
            BigConfig_2000.ConfigList(15).IndataValue = CUShort(EditConfig_12.CValue)
            BigConfig_2000.ConfigList(16).IndataValue = CUShort(IIf(CheckBox5.Checked, 1, 0))
            BigConfig_2000.ConfigList(17).IndataValue = CUShort(EditConfig_9.CValue)
            BigConfig_2000.ConfigList(18).IndataValue = CUShort(EditConfig_8.CValue)
            BigConfig_2000.ConfigList(19).IndataValue = CUShort(EditConfig_15.CValue)
            BigConfig_2000.ConfigList(20).IndataValue = CUShort(ComboBox3.SelectedIndex)
            BigConfig_2000.ConfigList(21).IndataValue = CUShort(IIf(CheckBox6.Checked, 1, 0))
            BigConfig_2000.ConfigList(22).IndataValue = CUShort(IIf(CheckBox7.Checked, 1, 0))
            BigConfig_2000.ConfigList(23).IndataValue = CUShort(EditConfig_11.CValue)
            BigConfig_2000.ConfigList(24).IndataValue = CUShort(EditConfig_10.CValue)
            BigConfig_2000.ConfigList(25).IndataValue = CUShort(EditConfig_16.CValue)
            BigConfig_2000.ConfigList(26).IndataValue = CUShort(ComboBox4.SelectedIndex)
            BigConfig_2000.ConfigList(27).IndataValue = CUShort(IIf(CheckBox8.Checked, 1, 0))
            BigConfig_2000.ConfigList(28).IndataValue = CUShort(IIf(CheckBox13.Checked, 1, 0))
            BigConfig_2000.ConfigList(29).IndataValue = CUShort(EditConfig_19.CValue)
            BigConfig_2000.ConfigList(30).IndataValue = CUShort(EditConfig_18.CValue)
            BigConfig_2000.ConfigList(31).IndataValue = CUShort(EditConfig_17.CValue)
            BigConfig_2000.ConfigList(32).IndataValue = CUShort(ComboBox7.SelectedIndex)
            BigConfig_2000.ConfigList(33).IndataValue = CUShort(IIf(CheckBox14.Checked, 1, 0))
            BigConfig_2000.ConfigList(34).IndataValue = CUShort(IIf(CheckBox9.Checked, 1, 0))
            BigConfig_2000.ConfigList(35).IndataValue = CUShort(ComboBox5.SelectedIndex)
            BigConfig_2000.ConfigList(36).IndataValue = CUShort(IIf(CheckBox10.Checked, 1, 0))
            BigConfig_2000.ConfigList(37).IndataValue = CUShort(IIf(CheckBox11.Checked, 1, 0))
            BigConfig_2000.ConfigList(38).IndataValue = CUShort(ComboBox6.SelectedIndex)
            BigConfig_2000.ConfigList(39).IndataValue = CUShort(IIf(CheckBox12.Checked, 1, 0))
            BigConfig_2000.ConfigList(40).IndataValue = CUShort(IIf(CheckBox15.Checked, 1, 0))
            BigConfig_2000.ConfigList(41).IndataValue = CUShort(ComboBox8.SelectedIndex)
            BigConfig_2000.ConfigList(42).IndataValue = CUShort(IIf(CheckBox16.Checked, 1, 0))
        Catch ex As Exception
            MsgBox(Me.Text + " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    '=================================================================

#End Region

#Region "Language_Time"

    ''' <summary>
    ''' Sets captions by Common.Language. Simplified Chinese gets Chinese text, and any language
    ''' other than the two Chinese ones gets English. The Traditional Chinese branch is empty, so
    ''' the captions already on the controls remain. The method is public, so it can be called again
    ''' to relabel an open form.
    ''' </summary>
    Public Sub Linguister()
        If Common.Language = Common._Language.SimpChinese Then
            ' The Chinese captions follow the same control order as the English branch below, one
            ' caption per control in each branch.
            GroupBox6.Text = "交流电压"

            EditConfig_1.CName = "正常延时"
            EditConfig_2.CName = "异常延时"
            EditConfig_3.CName = "额定电压"
            CheckBox1.Text = "电压过高"
            EditConfig_4.CName = "设置值"
            EditConfig_5.CName = "返回值"
            EditConfig_13.CName = "延时值"
            Label1.Text = "报警类型"
            CheckBox2.Text = "振铃使能"
            CheckBox3.Text = "电压过低"
            EditConfig_7.CName = "设置值"
            EditConfig_6.CName = "返回值"
            EditConfig_14.CName = "延时值"
            Label2.Text = "报警类型"
            CheckBox4.Text = "振铃使能"
            EditConfig_12.CName = "额定频率"
            CheckBox5.Text = "频率过高"
            EditConfig_9.CName = "设置值"
            EditConfig_8.CName = "返回值"
            EditConfig_15.CName = "延时值"
            Label3.Text = "报警类型"
            CheckBox6.Text = "振铃使能"
            CheckBox7.Text = "频率过低"
            EditConfig_11.CName = "设置值"
            EditConfig_10.CName = "返回值"
            EditConfig_16.CName = "延时值"
            Label4.Text = "报警类型"
            CheckBox8.Text = "振铃使能"
            CheckBox13.Text = "电压不平衡"
            EditConfig_19.CName = "设置值"
            EditConfig_18.CName = "返回值"
            EditConfig_17.CName = "延时值"
            Label7.Text = "报警类型"
            CheckBox14.Text = "振铃使能"
            CheckBox9.Text = "逆相序"
            Label5.Text = "报警类型"
            CheckBox10.Text = "振铃使能"
            CheckBox11.Text = "断电检测"
            Label6.Text = "报警类型"
            CheckBox12.Text = "振铃使能"

            ' CheckBox15 and CheckBox16 belong to the group stored at indices 40 to 42. Label8
            ' captions that group's combo box, ComboBox8.
            CheckBox15.Text = "缺相"
            Label8.Text = "报警类型"
            CheckBox16.Text = "振铃使能"

        ElseIf Common.Language = Common._Language.TradChinese Then

        Else
            ' English captions for the same controls, in the same order as the Chinese branch
            ' above.
            GroupBox6.Text = "AC"

            EditConfig_1.CName = "Available Delay"
            EditConfig_2.CName = "UnavailableDelay"
            EditConfig_3.CName = "Rated Voltage"
            CheckBox1.Text = "Over Volt"
            EditConfig_4.CName = "Set Value"
            EditConfig_5.CName = "Return"
            EditConfig_13.CName = "Delay"
            Label1.Text = "Action"
            CheckBox2.Text = "Ring Enable"
            CheckBox3.Text = "Under Volt"
            EditConfig_7.CName = "Set Value"
            EditConfig_6.CName = "Return"
            EditConfig_14.CName = "Delay"
            Label2.Text = "Action"
            CheckBox4.Text = "Ring Enable"
            EditConfig_12.CName = "Freq Rate"
            CheckBox5.Text = "Over Freq"
            EditConfig_9.CName = "Set Value"
            EditConfig_8.CName = "Return"
            EditConfig_15.CName = "Delay"
            Label3.Text = "Action"
            CheckBox6.Text = "Ring Enable"
            CheckBox7.Text = "Under Freq"
            EditConfig_11.CName = "Set Value"
            EditConfig_10.CName = "Return"
            EditConfig_16.CName = "Delay"
            Label4.Text = "Action"
            CheckBox8.Text = "Ring Enable"
            ' CheckBox13 heads the group at indices 28 to 33, whose fields are shown as
            ' percentages of the rated voltage.
            CheckBox13.Text = "Unbanlance"
            EditConfig_19.CName = "Set Value"
            EditConfig_18.CName = "Return"
            EditConfig_17.CName = "Delay"
            Label7.Text = "Action"
            CheckBox14.Text = "Ring Enable"
            CheckBox9.Text = "Reversed of Phase"
            Label5.Text = "Action"
            CheckBox10.Text = "Ring Enable"
            CheckBox11.Text = "No Volt"
            Label6.Text = "Action"
            CheckBox12.Text = "Ring Enable"

            CheckBox15.Text = "Phase Loss"
            Label8.Text = "Action"
            CheckBox16.Text = "Ring Enable"

        End If
    End Sub
    '=================================================================

#End Region

    ''' <summary>
    ''' Ties each enable checkbox to its panel: the panel, and everything inside it, can be used
    ''' only while the box is checked. The same pattern repeats below with CheckBox3, 5, 7, 9, 11,
    ''' 13 and 15 and Panel4 to Panel10.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Panel3.Enabled = CheckBox1.Checked
    End Sub

    ''' <summary>
    ''' Panel4 follows CheckBox3, the enable flag stored at index 9.
    ''' </summary>
    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Panel4.Enabled = CheckBox3.Checked
    End Sub

    ''' <summary>
    ''' Panel5 follows CheckBox5, the enable flag stored at index 16.
    ''' </summary>
    Private Sub CheckBox5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Panel5.Enabled = CheckBox5.Checked
    End Sub

    ''' <summary>
    ''' Panel6 follows CheckBox7, the enable flag stored at index 22.
    ''' </summary>
    Private Sub CheckBox7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Panel6.Enabled = CheckBox7.Checked
    End Sub

    ''' <summary>
    ''' Panel7 follows CheckBox9, the enable flag stored at index 34.
    ''' </summary>
    Private Sub CheckBox9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Panel7.Enabled = CheckBox9.Checked
    End Sub

    ''' <summary>
    ''' Panel8 follows CheckBox11, the enable flag stored at index 37.
    ''' </summary>
    Private Sub CheckBox11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Panel8.Enabled = CheckBox11.Checked
    End Sub

    ''' <summary>
    ''' EditConfig_3 holds the rated voltage, and the other voltage fields hold percentages of it. A
    ''' change here refreshes all seven of those displays, because each one depends on it. The volts
    ''' figure is rated times percent over 100, rounded by CLng. For example, rated 230 and set 110
    ''' gives 253, shown as "110%(253V)". With 105, the result is 241.5, which CLng rounds to the
    ''' even 242.
    ''' </summary>
    Private Sub EditConfig_3_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs)
        EditConfig_4.CView = EditConfig_4.CValue & "%" & "(" & CLng(EditConfig_3.CValue * EditConfig_4.CValue / 100) & "V" & ")"
        EditConfig_5.CView = EditConfig_5.CValue & "%" & "(" & CLng(EditConfig_3.CValue * EditConfig_5.CValue / 100) & "V" & ")"

        EditConfig_6.CView = EditConfig_6.CValue & "%" & "(" & CLng(EditConfig_3.CValue * EditConfig_6.CValue / 100) & "V" & ")"
        EditConfig_7.CView = EditConfig_7.CValue & "%" & "(" & CLng(EditConfig_3.CValue * EditConfig_7.CValue / 100) & "V" & ")"


        EditConfig_19.CView = EditConfig_19.CValue & "%" & "(" & CLng(EditConfig_3.CValue * EditConfig_19.CValue / 100) & "V" & ")"
        EditConfig_18.CView = EditConfig_18.CValue & "%" & "(" & CLng(EditConfig_3.CValue * EditConfig_18.CValue / 100) & "V" & ")"
        EditConfig_17.CView = EditConfig_17.CValue & "%" & "(" & CLng(EditConfig_3.CValue * EditConfig_17.CValue / 100) & "V" & ")"

    End Sub

    ''' <summary>
    ''' Refreshes only this field's display, still reading the rated voltage from EditConfig_3. The
    ''' other voltage displays change only through their own handlers or the rated-voltage handler.
    ''' </summary>
    Private Sub EditConfig_4_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs)
        EditConfig_4.CView = EditConfig_4.CValue & "%" & "(" & CLng(EditConfig_3.CValue * EditConfig_4.CValue / 100) & "V" & ")"
    End Sub
    ''' <summary>
    ''' Same percent-to-volts display for EditConfig_5, the return value stored at index 5.
    ''' </summary>
    Private Sub EditConfig_5_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs)
        EditConfig_5.CView = EditConfig_5.CValue & "%" & "(" & CLng(EditConfig_3.CValue * EditConfig_5.CValue / 100) & "V" & ")"
    End Sub

    ''' <summary>
    ''' Same display for EditConfig_7, the set value stored at index 10.
    ''' </summary>
    Private Sub EditConfig_7_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs)
        EditConfig_7.CView = EditConfig_7.CValue & "%" & "(" & CLng(EditConfig_3.CValue * EditConfig_7.CValue / 100) & "V" & ")"
    End Sub

  
    ''' <summary>
    ''' Same display for EditConfig_6, the return value stored at index 11.
    ''' </summary>
    Private Sub EditConfig_6_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs)
        EditConfig_6.CView = EditConfig_6.CValue & "%" & "(" & CLng(EditConfig_3.CValue * EditConfig_6.CValue / 100) & "V" & ")"

    End Sub

    ''' <summary>
    ''' EditConfig_12 holds the rated frequency. The extra division by 10 treats it as tenths of a
    ''' hertz. For example, 500 with a set value of 110 gives 500*110/10/100 = 55, shown as
    ''' "110%(55Hz)". A value of 95 gives 47.5, and "0.#" keeps at most one decimal, so the display
    ''' reads "47.5Hz". A change here refreshes all four frequency fields.
    ''' </summary>
    Private Sub EditConfig_12_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs)
        EditConfig_8.CView = EditConfig_8.CValue & "%" & "(" & Format(EditConfig_12.CValue * EditConfig_8.CValue / 10 / 100, "0.#") & "Hz" & ")"
        EditConfig_9.CView = EditConfig_9.CValue & "%" & "(" & Format(EditConfig_12.CValue * EditConfig_9.CValue / 10 / 100, "0.#") & "Hz" & ")"

        EditConfig_10.CView = EditConfig_10.CValue & "%" & "(" & Format(EditConfig_12.CValue * EditConfig_10.CValue / 10 / 100, "0.#") & "Hz" & ")"
        EditConfig_11.CView = EditConfig_11.CValue & "%" & "(" & Format(EditConfig_12.CValue * EditConfig_11.CValue / 10 / 100, "0.#") & "Hz" & ")"


    End Sub

    ''' <summary>
    ''' Refreshes only EditConfig_9's display, using the current rated frequency in EditConfig_12.
    ''' </summary>
    Private Sub EditConfig_9_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs)
        EditConfig_9.CView = EditConfig_9.CValue & "%" & "(" & Format(EditConfig_12.CValue * EditConfig_9.CValue / 10 / 100, "0.#") & "Hz" & ")"
    End Sub
    ''' <summary>
    ''' Same display for EditConfig_8, the return value stored at index 18.
    ''' </summary>
    Private Sub EditConfig_8_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs)
        EditConfig_8.CView = EditConfig_8.CValue & "%" & "(" & Format(EditConfig_12.CValue * EditConfig_8.CValue / 10 / 100, "0.#") & "Hz" & ")"

    End Sub
   
    ''' <summary>
    ''' Same display for EditConfig_11, the set value stored at index 23.
    ''' </summary>
    Private Sub EditConfig_11_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs)
        EditConfig_11.CView = EditConfig_11.CValue & "%" & "(" & Format(EditConfig_12.CValue * EditConfig_11.CValue / 10 / 100, "0.#") & "Hz" & ")"
    End Sub
    ''' <summary>
    ''' Same display for EditConfig_10, the return value stored at index 24.
    ''' </summary>
    Private Sub EditConfig_10_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs)
        EditConfig_10.CView = EditConfig_10.CValue & "%" & "(" & Format(EditConfig_12.CValue * EditConfig_10.CValue / 10 / 100, "0.#") & "Hz" & ")"
    End Sub
    ''' <summary>
    ''' Panel9 follows CheckBox13, the enable flag stored at index 28.
    ''' </summary>
    Private Sub CheckBox13_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Panel9.Enabled = CheckBox13.Checked
    End Sub

    ''' <summary>
    ''' Panel10 follows CheckBox15, the enable flag stored at index 40.
    ''' </summary>
    Private Sub CheckBox15_CheckedChanged(sender As Object, e As EventArgs)
        Panel10.Enabled = CheckBox15.Checked
    End Sub

    ''' <summary>
    ''' The fields at indices 29 to 31 are also percentages of the rated voltage in EditConfig_3.
    ''' They use the same rounding as the other voltage displays: for example, rated 400 and 5 gives
    ''' 20, shown as "5%(20V)".
    ''' </summary>
    Private Sub EditConfig_19_CValueChange(sender As Object, e As EventArgs)
        EditConfig_19.CView = EditConfig_19.CValue & "%" & "(" & CLng(EditConfig_3.CValue * EditConfig_19.CValue / 100) & "V" & ")"

    End Sub

    ''' <summary>
    ''' Same display for EditConfig_18, the return value stored at index 30.
    ''' </summary>
    Private Sub EditConfig_18_CValueChange(sender As Object, e As EventArgs)
        EditConfig_18.CView = EditConfig_18.CValue & "%" & "(" & CLng(EditConfig_3.CValue * EditConfig_18.CValue / 100) & "V" & ")"

    End Sub

    ''' <summary>
    ''' Same display for EditConfig_17, the delay value stored at index 31. Its text shows a volts
    ''' figure because it uses the same formula as the other voltage fields.
    ''' </summary>
    Private Sub EditConfig_17_CValueChange(sender As Object, e As EventArgs)
        EditConfig_17.CView = EditConfig_17.CValue & "%" & "(" & CLng(EditConfig_3.CValue * EditConfig_17.CValue / 100) & "V" & ")"
    End Sub

End Class
