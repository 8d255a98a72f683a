' Backs a maintenance settings form that copies three groups of fields between its controls and
' BigConfig_Maintenance.ConfigList. Each group starts at offset 0, 20 or 40: enable flag at +0,
' three time/action pairs at +1 to +6, reset flag at +8, and a ten-entry string at +10. ReadValue
' runs on Load and WriteValue on close, while an EnabledChanged toggle picks one of them through
' ReadValueFlag. The three text boxes show a gray prompt from Info when empty, and GetStr keeps
' that prompt out of the stored string.
Imports NorleNix

Public Class Frm_Maintenance
    ''' <summary>
    ''' Stays False until Load has filled the combo boxes and run ReadValue, so the text box
    ''' handlers ignore events fired during that first fill.
    ''' </summary>
    Private frmLoad As Boolean = False

    ''' <summary>
    ''' Each enable or disable of the form either reloads the controls or saves them, depending on
    ''' the shared ReadValueFlag.
    ''' </summary>
    Private Sub Frm_Maintenance_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If ReadValueFlag Then
            ReadValue()
        Else
            WriteValue()
        End If
    End Sub

    Private Sub Frm_Maintenance_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Sub Frm_Maintenance_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.SuspendLayout()
        ' Items must be added before ReadValue sets SelectedIndex, since an index past the item
        ' count throws; all nine action boxes get the same list for the current language.
        For Each tmpCmb As ComboBox In New ComboBox() {cboAction1, cboAction1A, cboAction1B, _
            cboAction2, cboAction2A, cboAction2B, cboAction3, cboAction3A, cboAction3B}
            If Common.Language = Common._Language.简体中文 Then
                tmpCmb.Items.AddRange(ParaSet_9700.Action_C)
            ElseIf Common.Language = Common._Language.繁體中文 Then
                tmpCmb.Items.AddRange(ParaSet_9700.Action_TW)
            Else
                tmpCmb.Items.AddRange(ParaSet_9700.Action_E)
            End If
        Next
        Me.ResumeLayout()
        ReadValue()
        frmLoad = True
    End Sub

    Private Sub ReadValue()
        ' Setting a NumericUpDown Value outside its Minimum and Maximum, or a SelectedIndex past
        ' the list, throws, and the Catch then leaves every later field unloaded.
        Try
            ' Only a stored 1 checks the box, so any other number reads as unchecked.
            chkWH1.Checked = IIf(BigConfig_Maintenance.ConfigList(0).IndataValue = 1, True, False)
            nudTime1.Value = CInt(BigConfig_Maintenance.ConfigList(1).IndataValue)
            cboAction1.SelectedIndex = BigConfig_Maintenance.ConfigList(2).IndataValue
            nudTime1A.Value = CInt(BigConfig_Maintenance.ConfigList(3).IndataValue)
            cboAction1A.SelectedIndex = BigConfig_Maintenance.ConfigList(4).IndataValue
            nudTime1B.Value = CInt(BigConfig_Maintenance.ConfigList(5).IndataValue)
            cboAction1B.SelectedIndex = BigConfig_Maintenance.ConfigList(6).IndataValue
            chkReset1.Checked = IIf(BigConfig_Maintenance.ConfigList(8).IndataValue = 1, True, False)

            ' Same layout shifted by 20, so for example group 2's reset flag is at 20 + 8 = 28.
            chkWH2.Checked = IIf(BigConfig_Maintenance.ConfigList(20).IndataValue = 1, True, False)
            nudTime2.Value = CInt(BigConfig_Maintenance.ConfigList(21).IndataValue)
            cboAction2.SelectedIndex = BigConfig_Maintenance.ConfigList(22).IndataValue
            nudTime2A.Value = CInt(BigConfig_Maintenance.ConfigList(23).IndataValue)
            cboAction2A.SelectedIndex = BigConfig_Maintenance.ConfigList(24).IndataValue
            nudTime2B.Value = CInt(BigConfig_Maintenance.ConfigList(25).IndataValue)
            cboAction2B.SelectedIndex = BigConfig_Maintenance.ConfigList(26).IndataValue
            chkReset2.Checked = IIf(BigConfig_Maintenance.ConfigList(28).IndataValue = 1, True, False)

            chkWH3.Checked = IIf(BigConfig_Maintenance.ConfigList(40).IndataValue = 1, True, False)
            nudTime3.Value = CInt(BigConfig_Maintenance.ConfigList(41).IndataValue)
            cboAction3.SelectedIndex = BigConfig_Maintenance.ConfigList(42).IndataValue
            nudTime3A.Value = CInt(BigConfig_Maintenance.ConfigList(43).IndataValue)
            cboAction3A.SelectedIndex = BigConfig_Maintenance.ConfigList(44).IndataValue
            nudTime3B.Value = CInt(BigConfig_Maintenance.ConfigList(45).IndataValue)
            cboAction3B.SelectedIndex = BigConfig_Maintenance.ConfigList(46).IndataValue
            chkReset3.Checked = IIf(BigConfig_Maintenance.ConfigList(48).IndataValue = 1, True, False)
            ' Each string spans ten entries at the group start plus 10, so 10, 30 and 50.
            txtBQ1.Text = stringFromConfig(BigConfig_Maintenance, 10, 10, False)
            txtBQ2.Text = stringFromConfig(BigConfig_Maintenance, 30, 10, False)
            txtBQ3.Text = stringFromConfig(BigConfig_Maintenance, 50, 10, False)
            For Each t As TextBox In New TextBox() {txtBQ1, txtBQ2, txtBQ3}
                ' A blank or all-space string shows the gray prompt instead, while real text is
                ' trimmed and drawn black.
                If Len(Trim(t.Text)) = 0 Then
                    t.Text = Info(info_Text.输入维护报警显示字符串)
                    t.ForeColor = Color.FromArgb(124, 124, 124)
                Else
                    t.Text = Trim(t.Text)
                    t.ForeColor = Color.Black
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message + vbCr + "Error:" + Me.Name + ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            ' Writes the same offsets ReadValue reads, so both lists must change together if the
            ' layout moves.
            BigConfig_Maintenance.ConfigList(0).IndataValue = IIf(chkWH1.Checked, 1, 0)
            BigConfig_Maintenance.ConfigList(1).IndataValue = nudTime1.Value
            ' With nothing selected SelectedIndex is -1, and that value is stored as is.
            BigConfig_Maintenance.ConfigList(2).IndataValue = cboAction1.SelectedIndex
            BigConfig_Maintenance.ConfigList(3).IndataValue = nudTime1A.Value
            BigConfig_Maintenance.ConfigList(4).IndataValue = cboAction1A.SelectedIndex
            BigConfig_Maintenance.ConfigList(5).IndataValue = nudTime1B.Value
            BigConfig_Maintenance.ConfigList(6).IndataValue = cboAction1B.SelectedIndex
            BigConfig_Maintenance.ConfigList(8).IndataValue = IIf(chkReset1.Checked, 1, 0)

            BigConfig_Maintenance.ConfigList(20).IndataValue = IIf(chkWH2.Checked, 1, 0)
            BigConfig_Maintenance.ConfigList(21).IndataValue = nudTime2.Value
            BigConfig_Maintenance.ConfigList(22).IndataValue = cboAction2.SelectedIndex
            BigConfig_Maintenance.ConfigList(23).IndataValue = nudTime2A.Value
            BigConfig_Maintenance.ConfigList(24).IndataValue = cboAction2A.SelectedIndex
            BigConfig_Maintenance.ConfigList(25).IndataValue = nudTime2B.Value
            BigConfig_Maintenance.ConfigList(26).IndataValue = cboAction2B.SelectedIndex
            BigConfig_Maintenance.ConfigList(28).IndataValue = IIf(chkReset2.Checked, 1, 0)

            BigConfig_Maintenance.ConfigList(40).IndataValue = IIf(chkWH3.Checked, 1, 0)
            BigConfig_Maintenance.ConfigList(41).IndataValue = nudTime3.Value
            BigConfig_Maintenance.ConfigList(42).IndataValue = cboAction3.SelectedIndex
            BigConfig_Maintenance.ConfigList(43).IndataValue = nudTime3A.Value
            BigConfig_Maintenance.ConfigList(44).IndataValue = cboAction3A.SelectedIndex
            BigConfig_Maintenance.ConfigList(45).IndataValue = nudTime3B.Value
            BigConfig_Maintenance.ConfigList(46).IndataValue = cboAction3B.SelectedIndex
            BigConfig_Maintenance.ConfigList(48).IndataValue = IIf(chkReset3.Checked, 1, 0)
            ' GetStr runs first so a text box still showing the prompt saves an empty string
            ' rather than the prompt.
            string2Config(GetStr(txtBQ1.Text), BigConfig_Maintenance, 10, 10)
            string2Config(GetStr(txtBQ2.Text), BigConfig_Maintenance, 30, 10)
            string2Config(GetStr(txtBQ3.Text), BigConfig_Maintenance, 50, 10)
        Catch ex As Exception
            MsgBox(ex.Message + vbCr + "Error:" + Me.Name + ".WriteValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Returns an empty string when the text equals entry k1 of any of the three info text tables,
    ''' so a match in any language is caught whatever the current language; all other text passes
    ''' through unchanged.
    ''' </summary>
    Private Function GetStr(ByVal tempStr As String) As String
        Const k1 As Integer = 55
        If tempStr = info_Text_C(k1) Or tempStr = info_Text_TW(k1) Or tempStr = info_Text_E(k1) Then
            Return ""
        Else
            Return tempStr
        End If
    End Function

    ''' <summary>
    ''' Shared by all three text boxes; leaving a box that is blank, all spaces, or already the
    ''' prompt puts the gray prompt back.
    ''' </summary>
    Private Sub txtBQ1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBQ1.LostFocus, txtBQ2.LostFocus, txtBQ3.LostFocus
        If Not frmLoad Then Exit Sub
        Dim t As TextBox
        t = CType(sender, TextBox)
        If Trim(t.Text) = "" Or t.Text = Info(info_Text.输入维护报警显示字符串) Then
            t.Text = Info(info_Text.输入维护报警显示字符串)
            t.ForeColor = Color.FromArgb(124, 124, 124)
        End If
    End Sub

    ''' <summary>
    ''' Only a mouse click clears the prompt; text the user typed stays untouched.
    ''' </summary>
    Private Sub txtBQ1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtBQ1.MouseClick, txtBQ2.MouseClick, txtBQ3.MouseClick
        If Not frmLoad Then Exit Sub
        Dim t As TextBox
        t = CType(sender, TextBox)
        If t.Text = Info(info_Text.输入维护报警显示字符串) Then
            t.Text = ""
            t.ForeColor = Color.Black
        End If
    End Sub

    ''' <summary>
    ''' The check is skipped while the prompt is shown, so the prompt text itself is never passed to
    ''' ChkTxtMaxByte.
    ''' </summary>
    Private Sub txtBQ1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBQ1.TextChanged, txtBQ2.TextChanged, txtBQ3.TextChanged
        If Not frmLoad Then Exit Sub
        Dim t As TextBox
        t = CType(sender, TextBox)
        If t.Text <> Info(info_Text.输入维护报警显示字符串) Then
            SharedFun.ChkTxtMaxByte(t, 20)
        End If
    End Sub

    ''' <summary>
    ''' Because ReadValue sets Checked, loading a flag that differs from the current state also
    ''' enables or disables the group's panel.
    ''' </summary>
    Private Sub chkWH1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkWH1.CheckedChanged
        Panel4.Enabled = chkWH1.Checked
    End Sub

    Private Sub chkWH2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkWH2.CheckedChanged
        Panel5.Enabled = chkWH2.Checked
    End Sub

    Private Sub chkWH3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkWH3.CheckedChanged
        Panel6.Enabled = chkWH3.Checked
    End Sub
End Class
