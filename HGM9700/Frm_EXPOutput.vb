' Edits the expansion-output section of the shared BigConfig_EXPOutput.ConfigList through a check
' box, a combo box and sixteen pairs of type and output combo boxes. ConfigList holds 34 entries:
' entry 0 is the enable flag, entry 1 the communication-failure action, and channel n (1 to 16)
' keeps its type at index 2n and its output at index 2n+1. ReadValue copies the entries into the
' controls and WriteValue copies them back. Load fills the lists and reads the values, and closing
' the form writes them back. Re-enabling the form reads or writes depending on the external
' ReadValueFlag.
Imports NorleNix

Public Class Frm_EXPOutput
    Inherits System.Windows.Forms.Form


   
    ''' <summary>
    ''' EnabledChanged is raised both when the form is disabled and when it is enabled again, so the
    ''' outer If limits the work to re-enabling.
    ''' </summary>
    Private Sub Frm_EXPOutput_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled = True Then
            ' ReadValueFlag sets the direction of the sync. When it is True the controls are
            ' refreshed from ConfigList, which discards any unsaved edits. When it is False the
            ' current control values are pushed into ConfigList.
            If ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes the controls back when the form closes, so that edits reach ConfigList even if the
    ''' form is never re-enabled.
    ''' </summary>
    Private Sub Frm_EXPOutput_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    ''' <summary>
    ''' The combo boxes must be filled before ReadValue runs. A SelectedIndex of 0 or more on an
    ''' empty list throws, and ReadValue would then show its error box instead of loading the
    ''' values.
    ''' </summary>
    Private Sub Frm_EXPOutput_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Each AddComboItem call receives a Chinese, a Taiwan and an English variant of the same
        ' list. All sixteen type boxes share one list, and all sixteen output boxes share another.
        AddComboItem(Me.ComboBox1, Action_C, Action_TW, Action_E)

        AddComboItem(Me.cboType_1, OutputType_C, OutputType_TW, OutputType_E)
        AddComboItem(Me.cboType_2, OutputType_C, OutputType_TW, OutputType_E)
        AddComboItem(Me.cboType_3, OutputType_C, OutputType_TW, OutputType_E)
        AddComboItem(Me.cboType_4, OutputType_C, OutputType_TW, OutputType_E)
        AddComboItem(Me.cboType_5, OutputType_C, OutputType_TW, OutputType_E)
        AddComboItem(Me.cboType_6, OutputType_C, OutputType_TW, OutputType_E)
        AddComboItem(Me.cboType_7, OutputType_C, OutputType_TW, OutputType_E)
        AddComboItem(Me.cboType_8, OutputType_C, OutputType_TW, OutputType_E)
        AddComboItem(Me.cboType_9, OutputType_C, OutputType_TW, OutputType_E)
        AddComboItem(Me.cboType_10, OutputType_C, OutputType_TW, OutputType_E)
        AddComboItem(Me.cboType_11, OutputType_C, OutputType_TW, OutputType_E)
        AddComboItem(Me.cboType_12, OutputType_C, OutputType_TW, OutputType_E)
        AddComboItem(Me.cboType_13, OutputType_C, OutputType_TW, OutputType_E)
        AddComboItem(Me.cboType_14, OutputType_C, OutputType_TW, OutputType_E)
        AddComboItem(Me.cboType_15, OutputType_C, OutputType_TW, OutputType_E)
        AddComboItem(Me.cboType_16, OutputType_C, OutputType_TW, OutputType_E)
        '-------------------------------------------------------------
        AddComboItem(Me.cboOutput_1, Output_10_C, Output_10_TW, Output_10_E)
        AddComboItem(Me.cboOutput_2, Output_10_C, Output_10_TW, Output_10_E)
        AddComboItem(Me.cboOutput_3, Output_10_C, Output_10_TW, Output_10_E)
        AddComboItem(Me.cboOutput_4, Output_10_C, Output_10_TW, Output_10_E)
        AddComboItem(Me.cboOutput_5, Output_10_C, Output_10_TW, Output_10_E)
        AddComboItem(Me.cboOutput_6, Output_10_C, Output_10_TW, Output_10_E)
        AddComboItem(Me.cboOutput_7, Output_10_C, Output_10_TW, Output_10_E)
        AddComboItem(Me.cboOutput_8, Output_10_C, Output_10_TW, Output_10_E)
        AddComboItem(Me.cboOutput_9, Output_10_C, Output_10_TW, Output_10_E)
        AddComboItem(Me.cboOutput_10, Output_10_C, Output_10_TW, Output_10_E)
        AddComboItem(Me.cboOutput_11, Output_10_C, Output_10_TW, Output_10_E)
        AddComboItem(Me.cboOutput_12, Output_10_C, Output_10_TW, Output_10_E)
        AddComboItem(Me.cboOutput_13, Output_10_C, Output_10_TW, Output_10_E)
        AddComboItem(Me.cboOutput_14, Output_10_C, Output_10_TW, Output_10_E)
        AddComboItem(Me.cboOutput_15, Output_10_C, Output_10_TW, Output_10_E)
        AddComboItem(Me.cboOutput_16, Output_10_C, Output_10_TW, Output_10_E)

        ' Linguister only relabels CheckBox1 and Label33. Every other caption comes from
        ' elsewhere.
        Linguister()
        ReadValue()
    End Sub

    ''' <summary>
    ''' Fills every control from ConfigList. Each stored value is used directly as a list position,
    ''' so a stored 2 selects the third item.
    ''' </summary>
    Private Sub ReadValue()
        Try

            ' IIf returns an Object that is converted back to Boolean here. Only a stored 1 checks
            ' the box, and any other value, including 2, leaves it unchecked.
            CheckBox1.Checked = IIf(BigConfig_EXPOutput.ConfigList(0).IndataValue = 1, True, False)
            ' Setting Checked above may have raised CheckedChanged and so already enabled or
            ' disabled Panel1 to match the loaded flag.
            ComboBox1.SelectedIndex = BigConfig_EXPOutput.ConfigList(1).IndataValue


            ' The type boxes read even indices, starting at 2 and stepping by 2. For example,
            ' cboType_5 reads 2×5 = 10.
            cboType_1.SelectedIndex = BigConfig_EXPOutput.ConfigList(2).IndataValue
            cboType_2.SelectedIndex = BigConfig_EXPOutput.ConfigList(4).IndataValue
            cboType_3.SelectedIndex = BigConfig_EXPOutput.ConfigList(6).IndataValue
            cboType_4.SelectedIndex = BigConfig_EXPOutput.ConfigList(8).IndataValue

            cboType_5.SelectedIndex = BigConfig_EXPOutput.ConfigList(10).IndataValue
            cboType_6.SelectedIndex = BigConfig_EXPOutput.ConfigList(12).IndataValue
            cboType_7.SelectedIndex = BigConfig_EXPOutput.ConfigList(14).IndataValue
            cboType_8.SelectedIndex = BigConfig_EXPOutput.ConfigList(16).IndataValue

            cboType_9.SelectedIndex = BigConfig_EXPOutput.ConfigList(18).IndataValue
            cboType_10.SelectedIndex = BigConfig_EXPOutput.ConfigList(20).IndataValue
            cboType_11.SelectedIndex = BigConfig_EXPOutput.ConfigList(22).IndataValue
            cboType_12.SelectedIndex = BigConfig_EXPOutput.ConfigList(24).IndataValue

            cboType_13.SelectedIndex = BigConfig_EXPOutput.ConfigList(26).IndataValue
            cboType_14.SelectedIndex = BigConfig_EXPOutput.ConfigList(28).IndataValue
            cboType_15.SelectedIndex = BigConfig_EXPOutput.ConfigList(30).IndataValue
            cboType_16.SelectedIndex = BigConfig_EXPOutput.ConfigList(32).IndataValue

            '--------------------------------------------

            cboOutput_1.SelectedIndex = BigConfig_EXPOutput.ConfigList(3).IndataValue
            ' The output boxes read the odd index just after their channel's type. For example,
            ' cboOutput_2 reads 2×2+1 = 5.
            cboOutput_2.SelectedIndex = BigConfig_EXPOutput.ConfigList(5).IndataValue
            cboOutput_3.SelectedIndex = BigConfig_EXPOutput.ConfigList(7).IndataValue
            cboOutput_4.SelectedIndex = BigConfig_EXPOutput.ConfigList(9).IndataValue

            cboOutput_5.SelectedIndex = BigConfig_EXPOutput.ConfigList(11).IndataValue
            cboOutput_6.SelectedIndex = BigConfig_EXPOutput.ConfigList(13).IndataValue
            cboOutput_7.SelectedIndex = BigConfig_EXPOutput.ConfigList(15).IndataValue
            cboOutput_8.SelectedIndex = BigConfig_EXPOutput.ConfigList(17).IndataValue

            cboOutput_9.SelectedIndex = BigConfig_EXPOutput.ConfigList(19).IndataValue
            cboOutput_10.SelectedIndex = BigConfig_EXPOutput.ConfigList(21).IndataValue
            cboOutput_11.SelectedIndex = BigConfig_EXPOutput.ConfigList(23).IndataValue
            cboOutput_12.SelectedIndex = BigConfig_EXPOutput.ConfigList(25).IndataValue

            cboOutput_13.SelectedIndex = BigConfig_EXPOutput.ConfigList(27).IndataValue
            cboOutput_14.SelectedIndex = BigConfig_EXPOutput.ConfigList(29).IndataValue
            cboOutput_15.SelectedIndex = BigConfig_EXPOutput.ConfigList(31).IndataValue
            cboOutput_16.SelectedIndex = BigConfig_EXPOutput.ConfigList(33).IndataValue
        Catch ex As Exception
            ' A value outside a combo's item range throws here. The assignments after the failing
            ' line are skipped, so those controls keep their previous selections.
            MsgBox(Text + " - " + "ReadValue() Error!", vbInformation, "提示")
        End Try

    End Sub

    ''' <summary>
    ''' Reverses ReadValue with the same index layout, so any change to one method has to be
    ''' mirrored in the other. A combo with nothing selected stores -1.
    ''' </summary>
    Private Sub WriteValue()
        Try
            ' The check box is stored as 1 when checked and 0 when not, which matches the test
            ' ReadValue applies to entry 0.
            BigConfig_EXPOutput.ConfigList(0).IndataValue = IIf(CheckBox1.Checked = True, 1, 0)
            BigConfig_EXPOutput.ConfigList(1).IndataValue = ComboBox1.SelectedIndex

            ' The type values go back to the same even indices 2 to 32 that ReadValue reads them
            ' from.
            BigConfig_EXPOutput.ConfigList(2).IndataValue = cboType_1.SelectedIndex
            BigConfig_EXPOutput.ConfigList(4).IndataValue = cboType_2.SelectedIndex
            BigConfig_EXPOutput.ConfigList(6).IndataValue = cboType_3.SelectedIndex
            BigConfig_EXPOutput.ConfigList(8).IndataValue = cboType_4.SelectedIndex

            BigConfig_EXPOutput.ConfigList(10).IndataValue = cboType_5.SelectedIndex
            BigConfig_EXPOutput.ConfigList(12).IndataValue = cboType_6.SelectedIndex
            BigConfig_EXPOutput.ConfigList(14).IndataValue = cboType_7.SelectedIndex
            BigConfig_EXPOutput.ConfigList(16).IndataValue = cboType_8.SelectedIndex

            BigConfig_EXPOutput.ConfigList(18).IndataValue = cboType_9.SelectedIndex
            BigConfig_EXPOutput.ConfigList(20).IndataValue = cboType_10.SelectedIndex
            BigConfig_EXPOutput.ConfigList(22).IndataValue = cboType_11.SelectedIndex
            BigConfig_EXPOutput.ConfigList(24).IndataValue = cboType_12.SelectedIndex

            BigConfig_EXPOutput.ConfigList(26).IndataValue = cboType_13.SelectedIndex
            BigConfig_EXPOutput.ConfigList(28).IndataValue = cboType_14.SelectedIndex
            BigConfig_EXPOutput.ConfigList(30).IndataValue = cboType_15.SelectedIndex
            BigConfig_EXPOutput.ConfigList(32).IndataValue = cboType_16.SelectedIndex

            '-----------------------------------------------

            BigConfig_EXPOutput.ConfigList(3).IndataValue = cboOutput_1.SelectedIndex
            ' The output values go back to the odd indices 3 to 33, so channel n's output lands at
            ' 2n+1.
            BigConfig_EXPOutput.ConfigList(5).IndataValue = cboOutput_2.SelectedIndex
            BigConfig_EXPOutput.ConfigList(7).IndataValue = cboOutput_3.SelectedIndex
            BigConfig_EXPOutput.ConfigList(9).IndataValue = cboOutput_4.SelectedIndex

            BigConfig_EXPOutput.ConfigList(11).IndataValue = cboOutput_5.SelectedIndex
            BigConfig_EXPOutput.ConfigList(13).IndataValue = cboOutput_6.SelectedIndex
            BigConfig_EXPOutput.ConfigList(15).IndataValue = cboOutput_7.SelectedIndex
            BigConfig_EXPOutput.ConfigList(17).IndataValue = cboOutput_8.SelectedIndex

            BigConfig_EXPOutput.ConfigList(19).IndataValue = cboOutput_9.SelectedIndex
            BigConfig_EXPOutput.ConfigList(21).IndataValue = cboOutput_10.SelectedIndex
            BigConfig_EXPOutput.ConfigList(23).IndataValue = cboOutput_11.SelectedIndex
            BigConfig_EXPOutput.ConfigList(25).IndataValue = cboOutput_12.SelectedIndex

            BigConfig_EXPOutput.ConfigList(27).IndataValue = cboOutput_13.SelectedIndex
            BigConfig_EXPOutput.ConfigList(29).IndataValue = cboOutput_14.SelectedIndex
            BigConfig_EXPOutput.ConfigList(31).IndataValue = cboOutput_15.SelectedIndex
            BigConfig_EXPOutput.ConfigList(33).IndataValue = cboOutput_16.SelectedIndex

        Catch ex As Exception
            ' A failure part-way leaves ConfigList with the entries before the failing line
            ' updated and those after it unchanged.
            MsgBox(Text + " - " + "WriteValue() Error!", vbInformation, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Linguister is public, so it can be called from outside the form to relabel it after the
    ''' language is changed.
    ''' </summary>
    Public Sub Linguister()
        ' Common.Language picks the text. Chinese and Taiwan each get their own strings, and every
        ' other language value falls through to English.
        If (Common.Language = Common._Language.Chinese) Then
            Me.CheckBox1.Text = "扩展DOUT16(1-16)"
            Me.Label33.Text = "通信失败动作"
        ElseIf Common.Language = Common._Language.Taiwan Then
            Me.CheckBox1.Text = "擴展DOUT16(1-16)"
            Me.Label33.Text = "通信失敗動作"
        Else
            Me.CheckBox1.Text = "Expansion DOUT16(1-16)"
            Me.Label33.Text = "Com Fail"
        End If
    End Sub

    ''' <summary>
    ''' Panel1, which holds the channel settings, is usable only while the expansion is enabled. The
    ''' handler runs only when Checked actually changes, so assigning the value it already has does
    ''' not update Panel1.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Me.Panel1.Enabled = CheckBox1.Checked
    End Sub

    ''' <summary>
    ''' MouseEnter is raised when the pointer enters the form's own surface, not its child controls.
    ''' The handler then moves focus to CheckBox1, away from whichever control had it.
    ''' </summary>
    Private Sub Frm_EXPOutput_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseEnter
        CheckBox1.Focus()
    End Sub
End Class
