' Edits eight digital outputs held in BigConfig_Output, each with a type list, a function list and
' a free-text note. Load fills the lists, sets the group title through Linguister and then calls
' ReadValue to copy the config into the controls. WriteValue copies the controls back; it runs on
' close, and whenever the form is re-enabled with ReadValueFlag False, while a True flag reloads
' instead. Output k uses ConfigList(2k-2) for its type, ConfigList(2k-1) for its function and a
' ten-unit note starting at offset 86+10(k-1), so output 3 maps to entries 4 and 5 and offset 106.
' Empty notes show a grey hint.
Imports NorleNix.Common
Public Class Frm_Output

    ''' <summary>
    ''' Holds the note boxes cboStr_1 to cboStr_8 in output order; it is filled in Load, and
    ''' ReadValue loops over it, so it must be set before ReadValue runs.
    ''' </summary>
    Private combs1() As ComboBox

    Private Sub Frm_Output_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' Only the re-enable edge acts; disabling does nothing. ReadValueFlag picks the direction:
        ' True refreshes the controls from BigConfig_Output, False saves the controls into it.
        If Me.Enabled Then
            If ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_Moudle_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Saving on close means edits reach BigConfig_Output without a separate save step; any
        ' failure is reported by WriteValue's own message box.
        WriteValue()
    End Sub

    Private Sub Frm_Moudle_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Order matters: the lists must hold their items before ReadValue assigns SelectedIndex,
        ' or the stored indexes would be out of range.
        combs1 = New ComboBox() {cboStr_1, cboStr_2, cboStr_3, cboStr_4, cboStr_5, cboStr_6, cboStr_7, cboStr_8}
        '---------------------------------------------------------
        If ContrConfigName = "HGM9510N" Then
            AddComboItem(ComboBox2, Output_10_C, Output_10_TW, Output_10_E)
            AddComboItem(ComboBox4, Output_10_C, Output_10_TW, Output_10_E)
            AddComboItem(ComboBox6, Output_10_C, Output_10_TW, Output_10_E)
            AddComboItem(ComboBox8, Output_10_C, Output_10_TW, Output_10_E)
            AddComboItem(ComboBox10, Output_10_C, Output_10_TW, Output_10_E)
            AddComboItem(ComboBox12, Output_10_C, Output_10_TW, Output_10_E)
            AddComboItem(ComboBox112, Output_10_C, Output_10_TW, Output_10_E)
            AddComboItem(ComboBox115, Output_10_C, Output_10_TW, Output_10_E)
        Else

            AddComboItem(ComboBox2, Output_20_C, Output_20_TW, Output_20_E)
            AddComboItem(ComboBox4, Output_20_C, Output_20_TW, Output_20_E)
            AddComboItem(ComboBox6, Output_20_C, Output_20_TW, Output_20_E)
            AddComboItem(ComboBox8, Output_20_C, Output_20_TW, Output_20_E)
            AddComboItem(ComboBox10, Output_20_C, Output_20_TW, Output_20_E)
            AddComboItem(ComboBox12, Output_20_C, Output_20_TW, Output_20_E)
            AddComboItem(ComboBox112, Output_20_C, Output_20_TW, Output_20_E)
            AddComboItem(ComboBox115, Output_20_C, Output_20_TW, Output_20_E)
        End If


        ' The type lists use one item set whatever the controller.
        AddComboItem(ComboBox1, OutputType_C, OutputType_TW, OutputType_E)
        AddComboItem(ComboBox3, OutputType_C, OutputType_TW, OutputType_E)
        AddComboItem(ComboBox5, OutputType_C, OutputType_TW, OutputType_E)
        AddComboItem(ComboBox7, OutputType_C, OutputType_TW, OutputType_E)
        AddComboItem(ComboBox9, OutputType_C, OutputType_TW, OutputType_E)
        AddComboItem(ComboBox11, OutputType_C, OutputType_TW, OutputType_E)
        AddComboItem(ComboBox111, OutputType_C, OutputType_TW, OutputType_E)
        AddComboItem(ComboBox114, OutputType_C, OutputType_TW, OutputType_E)
        '---------------------------------------------------------
        Call Linguister()
        Call ReadValue()
    End Sub

    Private Sub ReadValue()
        Try
            ' Each SelectedIndex assignment throws if the stored value is past the list end or
            ' below -1. The Catch then skips every later line, so controls after the bad entry
            ' keep their old contents.
            ComboBox1.SelectedIndex = BigConfig_Output.ConfigList(0).IndataValue
            ComboBox3.SelectedIndex = BigConfig_Output.ConfigList(2).IndataValue
            ComboBox5.SelectedIndex = BigConfig_Output.ConfigList(4).IndataValue
            ComboBox7.SelectedIndex = BigConfig_Output.ConfigList(6).IndataValue
            ComboBox9.SelectedIndex = BigConfig_Output.ConfigList(8).IndataValue
            ComboBox11.SelectedIndex = BigConfig_Output.ConfigList(10).IndataValue
            ComboBox111.SelectedIndex = BigConfig_Output.ConfigList(12).IndataValue
            ComboBox114.SelectedIndex = BigConfig_Output.ConfigList(14).IndataValue

            ComboBox2.SelectedIndex = BigConfig_Output.ConfigList(1).IndataValue
            ComboBox4.SelectedIndex = BigConfig_Output.ConfigList(3).IndataValue
            ComboBox6.SelectedIndex = BigConfig_Output.ConfigList(5).IndataValue
            ComboBox8.SelectedIndex = BigConfig_Output.ConfigList(7).IndataValue
            ComboBox10.SelectedIndex = BigConfig_Output.ConfigList(9).IndataValue
            ComboBox12.SelectedIndex = BigConfig_Output.ConfigList(11).IndataValue
            ComboBox112.SelectedIndex = BigConfig_Output.ConfigList(13).IndataValue
            ComboBox115.SelectedIndex = BigConfig_Output.ConfigList(15).IndataValue


            ' Each note is read as ten units from its offset, with offsets stepping by ten from
            ' 86.
            cboStr_1.Text = stringFromConfig(BigConfig_Output, 86, 10, False)
            cboStr_2.Text = stringFromConfig(BigConfig_Output, 96, 10, False)
            cboStr_3.Text = stringFromConfig(BigConfig_Output, 106, 10, False)
            cboStr_4.Text = stringFromConfig(BigConfig_Output, 116, 10, False)
            cboStr_5.Text = stringFromConfig(BigConfig_Output, 126, 10, False)
            cboStr_6.Text = stringFromConfig(BigConfig_Output, 136, 10, False)
            cboStr_7.Text = stringFromConfig(BigConfig_Output, 146, 10, False)
            cboStr_8.Text = stringFromConfig(BigConfig_Output, 156, 10, False)

            Dim c1 As ComboBox
            For Each c1 In combs1
                ' Blank or whitespace-only notes get the grey hint text. Anything else is shown in
                ' black, which resets a grey colour left from an earlier hint.
                If Len(Trim(c1.Text)) = 0 Then
                    c1.Text = Info(info_Text.输出口备注显示字符串)
                    c1.ForeColor = Color.FromArgb(124, 124, 124)
                Else
                    c1.ForeColor = Color.Black
                End If
            Next

        Catch ex As Exception
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            ' Mirrors ReadValue index for index; a list with nothing selected writes -1 into its
            ' entry.
            BigConfig_Output.ConfigList(0).IndataValue = ComboBox1.SelectedIndex
            BigConfig_Output.ConfigList(2).IndataValue = ComboBox3.SelectedIndex
            BigConfig_Output.ConfigList(4).IndataValue = ComboBox5.SelectedIndex
            BigConfig_Output.ConfigList(6).IndataValue = ComboBox7.SelectedIndex
            BigConfig_Output.ConfigList(8).IndataValue = ComboBox9.SelectedIndex
            BigConfig_Output.ConfigList(10).IndataValue = ComboBox11.SelectedIndex
            BigConfig_Output.ConfigList(12).IndataValue = ComboBox111.SelectedIndex
            BigConfig_Output.ConfigList(14).IndataValue = ComboBox114.SelectedIndex

            BigConfig_Output.ConfigList(1).IndataValue = ComboBox2.SelectedIndex
            BigConfig_Output.ConfigList(3).IndataValue = ComboBox4.SelectedIndex
            BigConfig_Output.ConfigList(5).IndataValue = ComboBox6.SelectedIndex
            BigConfig_Output.ConfigList(7).IndataValue = ComboBox8.SelectedIndex
            BigConfig_Output.ConfigList(9).IndataValue = ComboBox10.SelectedIndex
            BigConfig_Output.ConfigList(11).IndataValue = ComboBox12.SelectedIndex
            BigConfig_Output.ConfigList(13).IndataValue = ComboBox112.SelectedIndex
            BigConfig_Output.ConfigList(15).IndataValue = ComboBox115.SelectedIndex


            ' Each note passes through GetStr first, so text equal to entry 56 of any language
            ' table is stored as an empty note.
            string2Config(GetStr(cboStr_1.Text), BigConfig_Output, 86, 10)
            string2Config(GetStr(cboStr_2.Text), BigConfig_Output, 96, 10)
            string2Config(GetStr(cboStr_3.Text), BigConfig_Output, 106, 10)
            string2Config(GetStr(cboStr_4.Text), BigConfig_Output, 116, 10)
            string2Config(GetStr(cboStr_5.Text), BigConfig_Output, 126, 10)
            string2Config(GetStr(cboStr_6.Text), BigConfig_Output, 136, 10)
            string2Config(GetStr(cboStr_7.Text), BigConfig_Output, 146, 10)
            string2Config(GetStr(cboStr_8.Text), BigConfig_Output, 156, 10)

        Catch ex As Exception
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Function GetStr(ByVal tempStr As String) As String
        ' All three language tables are checked, so a matching text is blanked whatever language
        ' was active when it was shown. Any other text, blanks included, is returned as is.
        If tempStr = info_Text_C(56) Or tempStr = info_Text_TW(56) Or tempStr = info_Text_E(56) Then
            Return ""
        End If
        Return tempStr
    End Function

    Public Sub Linguister()
        ' Only the group title is localised here; any language other than C or T falls back to
        ' English.
        If Language = _Language.C Then
            GroupBox1.Text = "开关量输出口设置"
        ElseIf Language = _Language.T Then
            GroupBox1.Text = "開關量輸出口設置"
        Else
            GroupBox1.Text = "Digital Output"
        End If
    End Sub

    Private Sub cboStr_1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cboStr_9.MouseClick, cboStr_8.MouseClick, cboStr_7.MouseClick, cboStr_6.MouseClick, cboStr_5.MouseClick, cboStr_4.MouseClick, cboStr_3.MouseClick, cboStr_2.MouseClick, cboStr_10.MouseClick, cboStr_1.MouseClick
        Dim c1 As ComboBox = sender
        ' Clicking a box that shows the hint clears it and switches to black, so typing starts
        ' from an empty note; real notes are left untouched.
        If c1.Text = Info(info_Text.输出口备注显示字符串) Then
            c1.Text = "" : c1.ForeColor = Color.Black
        End If
    End Sub

    Private Sub cboStr_1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboStr_9.TextChanged, cboStr_8.TextChanged, cboStr_7.TextChanged, cboStr_6.TextChanged, cboStr_5.TextChanged, cboStr_4.TextChanged, cboStr_3.TextChanged, cboStr_2.TextChanged, cboStr_10.TextChanged, cboStr_1.TextChanged
        Dim c1 As ComboBox = sender
        ' The hint text is exempt from the check. Any other text is passed to ChkTxtMaxByte_UTF8
        ' with a limit of 20.
        If c1.Text <> Info(info_Text.输出口备注显示字符串) Then

            Call ChkTxtMaxByte_UTF8(sender, 20)

        End If
    End Sub

    Private Sub cboStr_1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboStr_9.LostFocus, cboStr_8.LostFocus, cboStr_7.LostFocus, cboStr_6.LostFocus, cboStr_5.LostFocus, cboStr_4.LostFocus, cboStr_3.LostFocus, cboStr_2.LostFocus, cboStr_10.LostFocus, cboStr_1.LostFocus
        Dim c1 As ComboBox = sender
        ' Restores the grey hint when the box is left blank or whitespace-only, using the same
        ' rule as ReadValue.
        If Len(Trim(c1.Text)) = 0 Then
            c1.Text = Info(info_Text.输出口备注显示字符串)
            c1.ForeColor = Color.FromArgb(124, 124, 124)
        Else
            c1.ForeColor = Color.Black
        End If
    End Sub

End Class
