' Binds the settings of ten output channels to the shared configuration object
' Define_9800N.BigConfig_3000. Each channel has a type combo, a second option combo and a text
' combo. ReadValue copies config into the controls and WriteValue copies the controls back, using
' the same index and offset layout. Load fills the combo items before the first ReadValue.
' Re-enabling the form reads or writes depending on Define_9800N.ReadValueFlag, and closing always
' writes back.
Imports NorleNix

Public Class Frm_Output
    ''' <summary>
    ''' Runs only when the form becomes enabled; disabling it does nothing. The shared ReadValueFlag
    ''' sets the direction: True refreshes the controls from the configuration, and False saves the
    ''' current control state into it.
    ''' </summary>
    Private Sub Frm_Output_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled = True Then
            If Define_9800N.ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes back on close, so edits made since the last enable are stored in the shared
    ''' configuration even if nothing else triggers a write.
    ''' </summary>
    Private Sub Frm_Moudle_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()

    End Sub
    ''' <summary>
    ''' Items must be added before ReadValue runs. Setting SelectedIndex to a value at or beyond the
    ''' item count throws, and ReadValue would then show its error message.
    ''' </summary>
    Private Sub Frm_Moudle_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' These combos (2, 4, … 121) all get the same Output_20 item set. In ReadValue and
        ' WriteValue they map to the odd ConfigList indices 1, 3, … 19.
        Common_9800N.AddComboItem(Me.ComboBox2, ParaSet_9800N.Output_20_C, ParaSet_9800N.Output_20_TW, ParaSet_9800N.Output_20_E)
        Common_9800N.AddComboItem(Me.ComboBox4, ParaSet_9800N.Output_20_C, ParaSet_9800N.Output_20_TW, ParaSet_9800N.Output_20_E)
        Common_9800N.AddComboItem(Me.ComboBox6, ParaSet_9800N.Output_20_C, ParaSet_9800N.Output_20_TW, ParaSet_9800N.Output_20_E)
        Common_9800N.AddComboItem(Me.ComboBox8, ParaSet_9800N.Output_20_C, ParaSet_9800N.Output_20_TW, ParaSet_9800N.Output_20_E)
        Common_9800N.AddComboItem(Me.ComboBox10, ParaSet_9800N.Output_20_C, ParaSet_9800N.Output_20_TW, ParaSet_9800N.Output_20_E)
        Common_9800N.AddComboItem(Me.ComboBox12, ParaSet_9800N.Output_20_C, ParaSet_9800N.Output_20_TW, ParaSet_9800N.Output_20_E)
        Common_9800N.AddComboItem(Me.ComboBox112, ParaSet_9800N.Output_20_C, ParaSet_9800N.Output_20_TW, ParaSet_9800N.Output_20_E)
        Common_9800N.AddComboItem(Me.ComboBox115, ParaSet_9800N.Output_20_C, ParaSet_9800N.Output_20_TW, ParaSet_9800N.Output_20_E)
        Common_9800N.AddComboItem(Me.ComboBox118, ParaSet_9800N.Output_20_C, ParaSet_9800N.Output_20_TW, ParaSet_9800N.Output_20_E)
        Common_9800N.AddComboItem(Me.ComboBox121, ParaSet_9800N.Output_20_C, ParaSet_9800N.Output_20_TW, ParaSet_9800N.Output_20_E)

        ' These combos (1, 3, … 120) get the OutputType item set and map to the even ConfigList
        ' indices 0, 2, … 18.
        Common_9800N.AddComboItem(Me.ComboBox1, ParaSet_9800N.OutputType_C, ParaSet_9800N.OutputType_TW, ParaSet_9800N.OutputType_E)
        Common_9800N.AddComboItem(Me.ComboBox3, ParaSet_9800N.OutputType_C, ParaSet_9800N.OutputType_TW, ParaSet_9800N.OutputType_E)
        Common_9800N.AddComboItem(Me.ComboBox5, ParaSet_9800N.OutputType_C, ParaSet_9800N.OutputType_TW, ParaSet_9800N.OutputType_E)
        Common_9800N.AddComboItem(Me.ComboBox7, ParaSet_9800N.OutputType_C, ParaSet_9800N.OutputType_TW, ParaSet_9800N.OutputType_E)
        Common_9800N.AddComboItem(Me.ComboBox9, ParaSet_9800N.OutputType_C, ParaSet_9800N.OutputType_TW, ParaSet_9800N.OutputType_E)
        Common_9800N.AddComboItem(Me.ComboBox11, ParaSet_9800N.OutputType_C, ParaSet_9800N.OutputType_TW, ParaSet_9800N.OutputType_E)
        Common_9800N.AddComboItem(Me.ComboBox111, ParaSet_9800N.OutputType_C, ParaSet_9800N.OutputType_TW, ParaSet_9800N.OutputType_E)
        Common_9800N.AddComboItem(Me.ComboBox114, ParaSet_9800N.OutputType_C, ParaSet_9800N.OutputType_TW, ParaSet_9800N.OutputType_E)
        Common_9800N.AddComboItem(Me.ComboBox117, ParaSet_9800N.OutputType_C, ParaSet_9800N.OutputType_TW, ParaSet_9800N.OutputType_E)
        Common_9800N.AddComboItem(Me.ComboBox120, ParaSet_9800N.OutputType_C, ParaSet_9800N.OutputType_TW, ParaSet_9800N.OutputType_E)

        Linguister()
        ReadValue()
    End Sub
    Private Sub Frm_Moudle_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged

    End Sub
    ''' <summary>
    ''' For channel n (0 to 9), the type is at ConfigList(2n), the second option at
    ''' ConfigList(2n+1), and the text is 10 units at offset &amp;H56 + 10n. For example, channel 3
    ''' uses ComboBox7 and ComboBox8 with indices 6 and 7, and its text is at &amp;H56 + 30 =
    ''' &amp;H74, which is read into ComboBox16.
    ''' </summary>
    Private Sub ReadValue()
        Try
            ' The stored value is used directly as the selected item index, so it must be less
            ' than the combo's item count. One Try covers every assignment. The first failure
            ' stops the rest, and controls already set keep their new values.
            Me.ComboBox1.SelectedIndex = Define_9800N.BigConfig_3000.ConfigList(0).IndataValue
            Me.ComboBox3.SelectedIndex = Define_9800N.BigConfig_3000.ConfigList(2).IndataValue
            Me.ComboBox5.SelectedIndex = Define_9800N.BigConfig_3000.ConfigList(4).IndataValue
            Me.ComboBox7.SelectedIndex = Define_9800N.BigConfig_3000.ConfigList(6).IndataValue
            Me.ComboBox9.SelectedIndex = Define_9800N.BigConfig_3000.ConfigList(8).IndataValue
            Me.ComboBox11.SelectedIndex = Define_9800N.BigConfig_3000.ConfigList(10).IndataValue
            Me.ComboBox111.SelectedIndex = Define_9800N.BigConfig_3000.ConfigList(12).IndataValue
            Me.ComboBox114.SelectedIndex = Define_9800N.BigConfig_3000.ConfigList(14).IndataValue
            Me.ComboBox117.SelectedIndex = Define_9800N.BigConfig_3000.ConfigList(16).IndataValue
            Me.ComboBox120.SelectedIndex = Define_9800N.BigConfig_3000.ConfigList(18).IndataValue
            Me.ComboBox2.SelectedIndex = Define_9800N.BigConfig_3000.ConfigList(1).IndataValue
            Me.ComboBox4.SelectedIndex = Define_9800N.BigConfig_3000.ConfigList(3).IndataValue
            Me.ComboBox6.SelectedIndex = Define_9800N.BigConfig_3000.ConfigList(5).IndataValue
            Me.ComboBox8.SelectedIndex = Define_9800N.BigConfig_3000.ConfigList(7).IndataValue
            Me.ComboBox10.SelectedIndex = Define_9800N.BigConfig_3000.ConfigList(9).IndataValue
            Me.ComboBox12.SelectedIndex = Define_9800N.BigConfig_3000.ConfigList(11).IndataValue
            Me.ComboBox112.SelectedIndex = Define_9800N.BigConfig_3000.ConfigList(13).IndataValue
            Me.ComboBox115.SelectedIndex = Define_9800N.BigConfig_3000.ConfigList(15).IndataValue
            Me.ComboBox118.SelectedIndex = Define_9800N.BigConfig_3000.ConfigList(17).IndataValue
            Me.ComboBox121.SelectedIndex = Define_9800N.BigConfig_3000.ConfigList(19).IndataValue
            ' Text is assigned rather than SelectedIndex, so these combos can show any string.
            ' Consecutive offsets step by exactly 10, the same length that is read, so the fields
            ' sit back to back.
            Me.ComboBox13.Text = HGM9800NMain_F.stringFromConfig(Define_9800N.BigConfig_3000, &H56, 10, False)
            Me.ComboBox14.Text = HGM9800NMain_F.stringFromConfig(Define_9800N.BigConfig_3000, &H60, 10, False)
            Me.ComboBox15.Text = HGM9800NMain_F.stringFromConfig(Define_9800N.BigConfig_3000, &H6A, 10, False)
            Me.ComboBox16.Text = HGM9800NMain_F.stringFromConfig(Define_9800N.BigConfig_3000, &H74, 10, False)
            Me.ComboBox17.Text = HGM9800NMain_F.stringFromConfig(Define_9800N.BigConfig_3000, &H7E, 10, False)
            Me.ComboBox18.Text = HGM9800NMain_F.stringFromConfig(Define_9800N.BigConfig_3000, &H88, 10, False)
            Me.ComboBox113.Text = HGM9800NMain_F.stringFromConfig(Define_9800N.BigConfig_3000, &H92, 10, False)
            Me.ComboBox116.Text = HGM9800NMain_F.stringFromConfig(Define_9800N.BigConfig_3000, &H9C, 10, False)
            Me.ComboBox119.Text = HGM9800NMain_F.stringFromConfig(Define_9800N.BigConfig_3000, &HA6, 10, False)
            Me.ComboBox122.Text = HGM9800NMain_F.stringFromConfig(Define_9800N.BigConfig_3000, &HB0, 10, False)
        Catch ex As Exception
            ' Every failure in the block ends up here with the same message, which includes the
            ' form caption; the exception details are not shown.
            MsgBox(Me.Text & " - ReadValue() Error!", vbInformation, "提示")
        End Try

    End Sub
    ''' <summary>
    ''' Mirrors ReadValue's layout exactly. A change to an index or offset in one method has to be
    ''' made in the other, or values will move between channels on each read and write cycle.
    ''' </summary>
    Private Sub WriteValue()
        Try
            ' When a combo has no selection, SelectedIndex is -1. Under default overflow checking,
            ' CUShort(-1) throws, so every later write in this block is skipped while earlier ones
            ' stay applied.
            Define_9800N.BigConfig_3000.ConfigList(0).IndataValue = CUShort(Me.ComboBox1.SelectedIndex)
            Define_9800N.BigConfig_3000.ConfigList(2).IndataValue = CUShort(Me.ComboBox3.SelectedIndex)
            Define_9800N.BigConfig_3000.ConfigList(4).IndataValue = CUShort(Me.ComboBox5.SelectedIndex)
            Define_9800N.BigConfig_3000.ConfigList(6).IndataValue = CUShort(Me.ComboBox7.SelectedIndex)
            Define_9800N.BigConfig_3000.ConfigList(8).IndataValue = CUShort(Me.ComboBox9.SelectedIndex)
            Define_9800N.BigConfig_3000.ConfigList(10).IndataValue = CUShort(Me.ComboBox11.SelectedIndex)
            Define_9800N.BigConfig_3000.ConfigList(12).IndataValue = CUShort(Me.ComboBox111.SelectedIndex)
            Define_9800N.BigConfig_3000.ConfigList(14).IndataValue = CUShort(Me.ComboBox114.SelectedIndex)
            Define_9800N.BigConfig_3000.ConfigList(16).IndataValue = CUShort(Me.ComboBox117.SelectedIndex)
            Define_9800N.BigConfig_3000.ConfigList(18).IndataValue = CUShort(Me.ComboBox120.SelectedIndex)
            Define_9800N.BigConfig_3000.ConfigList(1).IndataValue = CUShort(Me.ComboBox2.SelectedIndex)
            Define_9800N.BigConfig_3000.ConfigList(3).IndataValue = CUShort(Me.ComboBox4.SelectedIndex)
            Define_9800N.BigConfig_3000.ConfigList(5).IndataValue = CUShort(Me.ComboBox6.SelectedIndex)
            Define_9800N.BigConfig_3000.ConfigList(7).IndataValue = CUShort(Me.ComboBox8.SelectedIndex)
            Define_9800N.BigConfig_3000.ConfigList(9).IndataValue = CUShort(Me.ComboBox10.SelectedIndex)
            Define_9800N.BigConfig_3000.ConfigList(11).IndataValue = CUShort(Me.ComboBox12.SelectedIndex)
            Define_9800N.BigConfig_3000.ConfigList(13).IndataValue = CUShort(Me.ComboBox112.SelectedIndex)
            Define_9800N.BigConfig_3000.ConfigList(15).IndataValue = CUShort(Me.ComboBox115.SelectedIndex)
            Define_9800N.BigConfig_3000.ConfigList(17).IndataValue = CUShort(Me.ComboBox118.SelectedIndex)
            Define_9800N.BigConfig_3000.ConfigList(19).IndataValue = CUShort(Me.ComboBox121.SelectedIndex)
            ' Writes each text into the same 10-unit slot that ReadValue reads, from &H56 for
            ' ComboBox13 through &HB0 for ComboBox122.
            HGM9800NMain_F.string2Config(Me.ComboBox13.Text, Define_9800N.BigConfig_3000, &H56, 10)
            HGM9800NMain_F.string2Config(Me.ComboBox14.Text, Define_9800N.BigConfig_3000, &H60, 10)
            HGM9800NMain_F.string2Config(Me.ComboBox15.Text, Define_9800N.BigConfig_3000, &H6A, 10)
            HGM9800NMain_F.string2Config(Me.ComboBox16.Text, Define_9800N.BigConfig_3000, &H74, 10)
            HGM9800NMain_F.string2Config(Me.ComboBox17.Text, Define_9800N.BigConfig_3000, &H7E, 10)
            HGM9800NMain_F.string2Config(Me.ComboBox18.Text, Define_9800N.BigConfig_3000, &H88, 10)
            HGM9800NMain_F.string2Config(Me.ComboBox113.Text, Define_9800N.BigConfig_3000, &H92, 10)
            HGM9800NMain_F.string2Config(Me.ComboBox116.Text, Define_9800N.BigConfig_3000, &H9C, 10)
            HGM9800NMain_F.string2Config(Me.ComboBox119.Text, Define_9800N.BigConfig_3000, &HA6, 10)
            HGM9800NMain_F.string2Config(Me.ComboBox122.Text, Define_9800N.BigConfig_3000, &HB0, 10)
        Catch ex As Exception
            MsgBox(Me.Text & " - WriteValue() Error!", vbInformation, "提示")
        End Try

    End Sub



    ''' <summary>
    ''' Only the GroupBox1 caption is localized here. Any language other than the two Chinese
    ''' variants falls through to the English caption.
    ''' </summary>
    Public Sub Linguister()
        If Common.Language = Common._Language.简体中文 Then
            Me.GroupBox1.Text = "开关量输出口设置内容"
        ElseIf Common.Language = Common._Language.繁体中文 Then
            Me.GroupBox1.Text = "開關量輸出口設置內容"
        Else
            Me.GroupBox1.Text = "Outputs Options"
        End If
    End Sub

End Class
