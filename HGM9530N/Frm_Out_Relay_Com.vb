' Edits one block of twelve entries in BigConfig_Output.ConfigList through twelve combo boxes,
' where each entry's IndataValue is a combo's SelectedIndex. ReadValue copies entries into the
' combos and WriteValue copies them back, both using the same offsets. Load fills the lists and
' then reads. Re-enabling the form reads or writes depending on ReadValueFlag, and closing always
' writes. baseIndex picks which block of 12 entries is used and which pair of numbers the labels
' show.
Imports NorleNix.Common

Public Class Frm_Out_Relay_Com
    ''' <summary>
    ''' Chooses the ConfigList block: block n starts 12 entries after block n-1. Linguister only
    ''' knows values 1 to 3.
    ''' </summary>
    Public baseIndex As Integer = 1
    ''' <summary>
    ''' Only the change to enabled acts; disabling does nothing. ReadValueFlag decides whether the
    ''' combos are refreshed from ConfigList or pushed into it.
    ''' </summary>
    Private Sub Frm_Out_Relay_Com_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If ReadValueFlag Then
                ReadValue(baseIndex)
            Else
                WriteValue(baseIndex)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Saves the current selections so edits are kept in ConfigList after the form is gone.
    ''' </summary>
    Private Sub Frm_Out_Relay_Com_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue(baseIndex)
    End Sub

    ''' <summary>
    ''' The combos must be filled before ReadValue, because a SelectedIndex beyond the item count
    ''' throws and ends up in ReadValue's Catch.
    ''' </summary>
    Private Sub Frm_Out_Relay_Com_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AddComboItem(ComboBox57, Output_10_C, Output_10_TW, Output_10_E)
        AddComboItem(ComboBox58, Output_10_C, Output_10_TW, Output_10_E)
        AddComboItem(ComboBox59, Output_10_C, Output_10_TW, Output_10_E)

        AddComboItem(ComboBox60, Output_10_C, Output_10_TW, Output_10_E)
        AddComboItem(ComboBox61, Output_10_C, Output_10_TW, Output_10_E)
        AddComboItem(ComboBox62, Output_10_C, Output_10_TW, Output_10_E)

        AddComboItem(ComboBox33, Av_C, Av_TW, Av_E)
        AddComboItem(ComboBox34, Av_C, Av_TW, Av_E)
        AddComboItem(ComboBox35, Av_C, Av_TW, Av_E)

        AddComboItem(ComboBox36, Av_C, Av_TW, Av_E)
        AddComboItem(ComboBox37, Av_C, Av_TW, Av_E)
        AddComboItem(ComboBox38, Av_C, Av_TW, Av_E)

        Linguister()
        ReadValue(baseIndex)
    End Sub
    Private Sub ReadValue(ByVal outputIndex As Integer)
        ' Any index below 1, including 0 or negative, is treated as 1, so the smallest base offset
        ' is &H32.
        outputIndex = IIf(outputIndex < 1, 1, outputIndex)
        Try
            ' Offsets alternate in pairs: even offsets (&H32, &H34…) go to the Av_ combos and odd
            ' ones (&H33, &H35…) to the Output_10_ combos. With outputIndex 2 the shift is 12, so
            ' this line reads &H3F.
            ComboBox57.SelectedIndex = BigConfig_Output.ConfigList(&H33 + (outputIndex - 1) * 12).IndataValue
            ComboBox58.SelectedIndex = BigConfig_Output.ConfigList(&H35 + (outputIndex - 1) * 12).IndataValue
            ComboBox59.SelectedIndex = BigConfig_Output.ConfigList(&H37 + (outputIndex - 1) * 12).IndataValue

            ComboBox33.SelectedIndex = BigConfig_Output.ConfigList(&H32 + (outputIndex - 1) * 12).IndataValue
            ComboBox34.SelectedIndex = BigConfig_Output.ConfigList(&H34 + (outputIndex - 1) * 12).IndataValue
            ComboBox35.SelectedIndex = BigConfig_Output.ConfigList(&H36 + (outputIndex - 1) * 12).IndataValue

            ComboBox60.SelectedIndex = BigConfig_Output.ConfigList(&H39 + (outputIndex - 1) * 12).IndataValue
            ComboBox61.SelectedIndex = BigConfig_Output.ConfigList(&H3B + (outputIndex - 1) * 12).IndataValue
            ComboBox62.SelectedIndex = BigConfig_Output.ConfigList(&H3D + (outputIndex - 1) * 12).IndataValue

            ComboBox36.SelectedIndex = BigConfig_Output.ConfigList(&H38 + (outputIndex - 1) * 12).IndataValue
            ComboBox37.SelectedIndex = BigConfig_Output.ConfigList(&H3A + (outputIndex - 1) * 12).IndataValue
            ComboBox38.SelectedIndex = BigConfig_Output.ConfigList(&H3C + (outputIndex - 1) * 12).IndataValue
        Catch ex As Exception
            MsgBox(Me.Text + " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    ''' <summary>
    ''' Mirror of ReadValue with the same offset-to-combo pairing, so a read followed by a write
    ''' leaves ConfigList unchanged.
    ''' </summary>
    Public Sub WriteValue(ByVal outputIndex As Integer)
        outputIndex = IIf(outputIndex < 1, 1, outputIndex)
        Try
            ' SelectedIndex is -1 when nothing is selected, and that -1 is stored as is.
            BigConfig_Output.ConfigList(&H33 + (outputIndex - 1) * 12).IndataValue = ComboBox57.SelectedIndex
            BigConfig_Output.ConfigList(&H35 + (outputIndex - 1) * 12).IndataValue = ComboBox58.SelectedIndex
            BigConfig_Output.ConfigList(&H37 + (outputIndex - 1) * 12).IndataValue = ComboBox59.SelectedIndex

            BigConfig_Output.ConfigList(&H32 + (outputIndex - 1) * 12).IndataValue = ComboBox33.SelectedIndex
            BigConfig_Output.ConfigList(&H34 + (outputIndex - 1) * 12).IndataValue = ComboBox34.SelectedIndex
            BigConfig_Output.ConfigList(&H36 + (outputIndex - 1) * 12).IndataValue = ComboBox35.SelectedIndex

            BigConfig_Output.ConfigList(&H39 + (outputIndex - 1) * 12).IndataValue = ComboBox60.SelectedIndex
            BigConfig_Output.ConfigList(&H3B + (outputIndex - 1) * 12).IndataValue = ComboBox61.SelectedIndex
            BigConfig_Output.ConfigList(&H3D + (outputIndex - 1) * 12).IndataValue = ComboBox62.SelectedIndex

            BigConfig_Output.ConfigList(&H38 + (outputIndex - 1) * 12).IndataValue = ComboBox36.SelectedIndex
            BigConfig_Output.ConfigList(&H3A + (outputIndex - 1) * 12).IndataValue = ComboBox37.SelectedIndex
            BigConfig_Output.ConfigList(&H3C + (outputIndex - 1) * 12).IndataValue = ComboBox38.SelectedIndex
        Catch ex As Exception
            MsgBox(Me.Text + " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
#Region "Language"
    Public Sub Linguister()
        If Language = _Language.Chinese Then
            Me.GroupBox3.Text = "自定义组合输出配置內容"
        ElseIf Language = _Language.Traditional_Chinese Then
            Me.GroupBox3.Text = "自定義組合輸出配置內容"
        Else
            Me.GroupBox3.Text = "UserDefined Combine Output Config"
        End If

        ' Block n is labelled with outputs 2n-1 and 2n, so baseIndex 3 shows 5 and 6. Any other
        ' value leaves the labels as they were.
        If baseIndex = 1 Then
            Label70.Text = "1"
            Label69.Text = "2"
        ElseIf baseIndex = 2 Then
            Label70.Text = "3"
            Label69.Text = "4"
        ElseIf baseIndex = 3 Then
            Label70.Text = "5"
            Label69.Text = "6"
        End If
    End Sub

#End Region
End Class
