Imports NorleNix.Common

' Plain page of the HES7120-PV tree: each control is bound both ways to one parameter of
' the block named in Mod_Enum_HES7120_PV (caption = parameter name there).
Public Class Frm_Input

    ''' <summary>
    ''' Runs each time the form is re-enabled. ReadValueFlag picks the direction: reload the
    ''' controls from the shared table, or push the controls into it.
    ''' </summary>
    Private Sub Frm_Input_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' Only the change to enabled does anything; disabling the form does nothing, so the
        ' direction is decided by whatever value ReadValueFlag holds at the moment the form is
        ' enabled again.
        If Me.Enabled = True Then
            If ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_Input_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Closing always writes, whatever ReadValueFlag holds, so edits made since the last enable
        ' still reach ConfigList and IndataValue_Strings.
        WriteValue()
    End Sub

    Private Sub Frm_Input_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Load fills the controls before the form is first shown; without it they would show
        ' designer defaults until the first enable.
        ReadValue()
    End Sub

    Private Sub ReadValue()
        ' All reads share one Try, so the first failure stops the rest. For example, if ConfigList
        ' has fewer than 35 entries, the later editors and all seven text boxes keep what they
        ' showed before.
        Try
            ' The mapping is by position with no gaps: EditConfig_n shows ConfigList(n-1), for
            ' entries 0 through 34. Any change to the order must be made in ReadValue and
            ' WriteValue alike, or values will be stored in the wrong slot.
            EditConfig_1.CValue = BigConfig_Input.ConfigList(0).IndataValue
            EditConfig_2.CValue = BigConfig_Input.ConfigList(1).IndataValue
            EditConfig_3.CValue = BigConfig_Input.ConfigList(2).IndataValue
            EditConfig_4.CValue = BigConfig_Input.ConfigList(3).IndataValue
            EditConfig_5.CValue = BigConfig_Input.ConfigList(4).IndataValue
            EditConfig_6.CValue = BigConfig_Input.ConfigList(5).IndataValue
            EditConfig_7.CValue = BigConfig_Input.ConfigList(6).IndataValue
            EditConfig_8.CValue = BigConfig_Input.ConfigList(7).IndataValue
            EditConfig_9.CValue = BigConfig_Input.ConfigList(8).IndataValue
            EditConfig_10.CValue = BigConfig_Input.ConfigList(9).IndataValue
            EditConfig_11.CValue = BigConfig_Input.ConfigList(10).IndataValue
            EditConfig_12.CValue = BigConfig_Input.ConfigList(11).IndataValue
            EditConfig_13.CValue = BigConfig_Input.ConfigList(12).IndataValue
            EditConfig_14.CValue = BigConfig_Input.ConfigList(13).IndataValue
            EditConfig_15.CValue = BigConfig_Input.ConfigList(14).IndataValue
            EditConfig_16.CValue = BigConfig_Input.ConfigList(15).IndataValue
            EditConfig_17.CValue = BigConfig_Input.ConfigList(16).IndataValue
            EditConfig_18.CValue = BigConfig_Input.ConfigList(17).IndataValue
            EditConfig_19.CValue = BigConfig_Input.ConfigList(18).IndataValue
            EditConfig_20.CValue = BigConfig_Input.ConfigList(19).IndataValue
            EditConfig_21.CValue = BigConfig_Input.ConfigList(20).IndataValue
            EditConfig_22.CValue = BigConfig_Input.ConfigList(21).IndataValue
            EditConfig_23.CValue = BigConfig_Input.ConfigList(22).IndataValue
            EditConfig_24.CValue = BigConfig_Input.ConfigList(23).IndataValue
            EditConfig_25.CValue = BigConfig_Input.ConfigList(24).IndataValue
            EditConfig_26.CValue = BigConfig_Input.ConfigList(25).IndataValue
            EditConfig_27.CValue = BigConfig_Input.ConfigList(26).IndataValue
            EditConfig_28.CValue = BigConfig_Input.ConfigList(27).IndataValue
            EditConfig_29.CValue = BigConfig_Input.ConfigList(28).IndataValue
            EditConfig_30.CValue = BigConfig_Input.ConfigList(29).IndataValue
            EditConfig_31.CValue = BigConfig_Input.ConfigList(30).IndataValue
            EditConfig_32.CValue = BigConfig_Input.ConfigList(31).IndataValue
            EditConfig_33.CValue = BigConfig_Input.ConfigList(32).IndataValue
            EditConfig_34.CValue = BigConfig_Input.ConfigList(33).IndataValue
            EditConfig_35.CValue = BigConfig_Input.ConfigList(34).IndataValue
            ' Joining with "" turns a Nothing string into an empty string, so the text box is
            ' given "" instead of Nothing. TextBox1 through TextBox7 pair in order with the seven
            ' IndataValue_Strings members.
            TextBox1.Text = "" & IndataValue_Strings.输入口1显示字符串
            TextBox2.Text = "" & IndataValue_Strings.输入口2显示字符串
            TextBox3.Text = "" & IndataValue_Strings.输入口3显示字符串
            TextBox4.Text = "" & IndataValue_Strings.输入口4显示字符串
            TextBox5.Text = "" & IndataValue_Strings.输入口5显示字符串
            TextBox6.Text = "" & IndataValue_Strings.输入口6显示字符串
            TextBox7.Text = "" & IndataValue_Strings.输入口7显示字符串
        Catch ex As Exception
            ' The error is only reported, not rethrown. The form's Text in the message tells which
            ' page failed.
            MsgBox(Text & " - " & "ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub WriteValue()
        ' Writes run in the same order as in ReadValue. A failure part way through leaves the
        ' entries before it updated and those after it unchanged, so the table can end up partly
        ' written.
        Try
            ' Same pairing as in ReadValue, reversed: EditConfig_n goes back into ConfigList(n-1).
            BigConfig_Input.ConfigList(0).IndataValue = EditConfig_1.CValue
            BigConfig_Input.ConfigList(1).IndataValue = EditConfig_2.CValue
            BigConfig_Input.ConfigList(2).IndataValue = EditConfig_3.CValue
            BigConfig_Input.ConfigList(3).IndataValue = EditConfig_4.CValue
            BigConfig_Input.ConfigList(4).IndataValue = EditConfig_5.CValue
            BigConfig_Input.ConfigList(5).IndataValue = EditConfig_6.CValue
            BigConfig_Input.ConfigList(6).IndataValue = EditConfig_7.CValue
            BigConfig_Input.ConfigList(7).IndataValue = EditConfig_8.CValue
            BigConfig_Input.ConfigList(8).IndataValue = EditConfig_9.CValue
            BigConfig_Input.ConfigList(9).IndataValue = EditConfig_10.CValue
            BigConfig_Input.ConfigList(10).IndataValue = EditConfig_11.CValue
            BigConfig_Input.ConfigList(11).IndataValue = EditConfig_12.CValue
            BigConfig_Input.ConfigList(12).IndataValue = EditConfig_13.CValue
            BigConfig_Input.ConfigList(13).IndataValue = EditConfig_14.CValue
            BigConfig_Input.ConfigList(14).IndataValue = EditConfig_15.CValue
            BigConfig_Input.ConfigList(15).IndataValue = EditConfig_16.CValue
            BigConfig_Input.ConfigList(16).IndataValue = EditConfig_17.CValue
            BigConfig_Input.ConfigList(17).IndataValue = EditConfig_18.CValue
            BigConfig_Input.ConfigList(18).IndataValue = EditConfig_19.CValue
            BigConfig_Input.ConfigList(19).IndataValue = EditConfig_20.CValue
            BigConfig_Input.ConfigList(20).IndataValue = EditConfig_21.CValue
            BigConfig_Input.ConfigList(21).IndataValue = EditConfig_22.CValue
            BigConfig_Input.ConfigList(22).IndataValue = EditConfig_23.CValue
            BigConfig_Input.ConfigList(23).IndataValue = EditConfig_24.CValue
            BigConfig_Input.ConfigList(24).IndataValue = EditConfig_25.CValue
            BigConfig_Input.ConfigList(25).IndataValue = EditConfig_26.CValue
            BigConfig_Input.ConfigList(26).IndataValue = EditConfig_27.CValue
            BigConfig_Input.ConfigList(27).IndataValue = EditConfig_28.CValue
            BigConfig_Input.ConfigList(28).IndataValue = EditConfig_29.CValue
            BigConfig_Input.ConfigList(29).IndataValue = EditConfig_30.CValue
            BigConfig_Input.ConfigList(30).IndataValue = EditConfig_31.CValue
            BigConfig_Input.ConfigList(31).IndataValue = EditConfig_32.CValue
            BigConfig_Input.ConfigList(32).IndataValue = EditConfig_33.CValue
            BigConfig_Input.ConfigList(33).IndataValue = EditConfig_34.CValue
            BigConfig_Input.ConfigList(34).IndataValue = EditConfig_35.CValue
            ' The text is stored as typed. The "" join used when reading is not needed here, since
            ' a text box gives back an empty string, not Nothing.
            IndataValue_Strings.输入口1显示字符串 = TextBox1.Text
            IndataValue_Strings.输入口2显示字符串 = TextBox2.Text
            IndataValue_Strings.输入口3显示字符串 = TextBox3.Text
            IndataValue_Strings.输入口4显示字符串 = TextBox4.Text
            IndataValue_Strings.输入口5显示字符串 = TextBox5.Text
            IndataValue_Strings.输入口6显示字符串 = TextBox6.Text
            IndataValue_Strings.输入口7显示字符串 = TextBox7.Text
        Catch ex As Exception
            ' As in ReadValue, the message names the form, and nothing is rethrown to the caller.
            MsgBox(Text & " - " & "WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

End Class
