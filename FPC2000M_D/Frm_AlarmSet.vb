' Edits alarm settings kept in BigConfig_2900.ConfigList, where each of up to sixteen rows is
' three consecutive entries: the chk2 box flag, the combo index and the chk1 box flag. Load wires
' the controls into parallel arrays, fills every combo, takes the row block from SensorIndex and
' calls ReadValue to copy the list into the controls. WriteValue copies the controls back on
' closing. Whenever the form becomes enabled again, ReadValueFlag picks the direction of the copy.
' The even-numbered check boxes also switch their row's panel on or off.
Imports NorleNix.Common

Public Class Frm_AlarmSet
    ''' <summary>
    ''' Parallel arrays where position i in combs, chk1, chk2 and lbl is one row. They stay Nothing
    ''' until Load fills them, so ReadValue or WriteValue called earlier ends in their error
    ''' message.
    ''' </summary>
    Private combs() As System.Windows.Forms.ComboBox
    Private chk1() As CheckBox
    Private chk2() As CheckBox
    Private lbl() As Label
    ''' <summary>
    ''' Copy of SensorIndex taken in Load. A value of 0 selects the first block of 16 rows; any
    ''' other value selects 15 rows starting at entry 48.
    ''' </summary>
    Private index As UShort = 0

    ''' <summary>
    ''' Only the change to enabled acts. The shared ReadValueFlag decides between reloading the
    ''' controls from ConfigList and saving them into it.
    ''' </summary>
    Private Sub Frm_AlarmSet_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If ReadValueFlag Then ReadValue() Else WriteValue()
        End If
    End Sub


    ''' <summary>
    ''' Saves on every close. Nothing cancels the close, and a failed write only shows the message.
    ''' </summary>
    Private Sub Frm_AlarmSet_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        WriteValue()
    End Sub

    Private Sub Frm_AlarmSet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Built in row order: combo k pairs with CheckBox(2k-1) in chk1 and CheckBox(2k) in chk2.
        combs = New System.Windows.Forms.ComboBox() {ComboBox1, ComboBox2, ComboBox3, ComboBox4, ComboBox5, ComboBox6, ComboBox7, ComboBox8, ComboBox9, ComboBox10, ComboBox11, ComboBox12, ComboBox13, ComboBox14, ComboBox15, ComboBox16}
        chk1 = New CheckBox() {CheckBox1, CheckBox3, CheckBox5, CheckBox7, CheckBox9, CheckBox11, CheckBox13, CheckBox15, CheckBox17, CheckBox19, CheckBox21, CheckBox23, CheckBox25, CheckBox27, CheckBox29, CheckBox31}
        chk2 = New CheckBox() {CheckBox2, CheckBox4, CheckBox6, CheckBox8, CheckBox10, CheckBox12, CheckBox14, CheckBox16, CheckBox18, CheckBox20, CheckBox22, CheckBox24, CheckBox26, CheckBox28, CheckBox30, CheckBox32}
        lbl = New Label() {Label1, Label2, Label3, Label4, Label5, Label6, Label7, Label8, Label9, Label10, Label11, Label12, Label13, Label14, Label15, Label16}

        ' Every combo gets the same three action items, which must exist before ReadValue sets an
        ' index.
        For i As Integer = 0 To combs.Count - 1
            AddComboItem(combs(i), Action_C, Action_TW, Action_E)
        Next

        index = SensorIndex
        ' With index 0 all 16 rows are in use and GroupBox16 stays visible. Otherwise it is
        ' hidden, and the loops skip the last row.
        If index = 0 Then
            GroupBox16.Visible = True
        Else
            GroupBox16.Visible = False
        End If

        Linguister()
        ' Runs last so that the arrays, the combo items and index are all set first.
        ReadValue()


    End Sub

    ''' <summary>
    ''' Row r uses entries 3r, 3r+1 and 3r+2, where r is i in the first block and i+16 otherwise.
    ''' For example, i = 2 reads entries 6, 7 and 8 when index is 0, and entries 54, 55 and 56
    ''' otherwise.
    ''' </summary>
    Private Sub ReadValue()
        Try
            If index = 0 Then
                For i As Integer = 0 To combs.Count - 1
                    ' Only the value 1 checks the box; 0 or any other number clears it. Setting a
                    ' chk2 box to a different value raises its CheckedChanged handler, so the row
                    ' panel's Enabled follows the loaded flag.
                    chk2(i).Checked = IIf(BigConfig_2900.ConfigList(0 + i * 3).IndataValue = 1, True, False)
                    ' The combo must already hold its items. An index past the item count leaves
                    ' the combo as it is.
                    Common_FPC2000M_D.SetComboIndex(combs(i), BigConfig_2900.ConfigList(1 + i * 3).IndataValue)
                    chk1(i).Checked = IIf(BigConfig_2900.ConfigList(2 + i * 3).IndataValue = 1, True, False)
                Next
            Else
                ' Covers rows 0 to 14 only, ending at entries 90 to 92 for i = 14.
                For i As Integer = 0 To combs.Count - 2
                    chk2(i).Checked = IIf(BigConfig_2900.ConfigList(0 + (i + 16) * 3).IndataValue = 1, True, False)
                    Common_FPC2000M_D.SetComboIndex(combs(i), BigConfig_2900.ConfigList(1 + (i + 16) * 3).IndataValue)
                    chk1(i).Checked = IIf(BigConfig_2900.ConfigList(2 + (i + 16) * 3).IndataValue = 1, True, False)
                Next
            End If

        Catch ex As Exception
            ' An exception, such as a list shorter than the highest entry used, stops the loop.
            ' Rows before it keep their new values, and the rest stay unchanged.
            MsgBox(Me.Text + " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors ReadValue with the same entry numbers, so any change to the layout must be made in
    ''' both.
    ''' </summary>
    Private Sub WriteValue()
        Try
            If index = 0 Then
                For i As Integer = 0 To combs.Count - 1
                    ' A checked box is stored as 1 and a cleared one as 0.
                    BigConfig_2900.ConfigList(0 + i * 3).IndataValue = IIf(chk2(i).Checked, 1, 0)
                    ' SelectedIndex is stored as it is, so a combo with no selection gives -1.
                    BigConfig_2900.ConfigList(1 + i * 3).IndataValue = combs(i).SelectedIndex
                    BigConfig_2900.ConfigList(2 + i * 3).IndataValue = IIf(chk1(i).Checked, 1, 0)
                Next
            Else
                For i As Integer = 0 To combs.Count - 2
                    BigConfig_2900.ConfigList(0 + (i + 16) * 3).IndataValue = IIf(chk2(i).Checked, 1, 0)
                    BigConfig_2900.ConfigList(1 + (i + 16) * 3).IndataValue = combs(i).SelectedIndex
                    BigConfig_2900.ConfigList(2 + (i + 16) * 3).IndataValue = IIf(chk1(i).Checked, 1, 0)
                Next
            End If
        Catch ex As Exception
            MsgBox(Me.Text + " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub Linguister()
        If Language = _Language.Chinese Then
            Exit Sub
        End If
        If Language = _Language.English Then
            Exit Sub
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Panel5.Enabled = CheckBox2.Checked
    End Sub

    ''' <summary>
    ''' Each even-numbered box enables or disables its row's panel. CheckBox4 through CheckBox32
    ''' drive Panel2 through Panel17 in turn, skipping Panel5.
    ''' </summary>
    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        Panel2.Enabled = CheckBox4.Checked
    End Sub

    Private Sub CheckBox6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox6.CheckedChanged
        Panel3.Enabled = CheckBox6.Checked
    End Sub

    Private Sub CheckBox8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox8.CheckedChanged
        Panel4.Enabled = CheckBox8.Checked
    End Sub

    Private Sub CheckBox10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox10.CheckedChanged
        Panel6.Enabled = CheckBox10.Checked
    End Sub

    Private Sub CheckBox12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox12.CheckedChanged
        Panel7.Enabled = CheckBox12.Checked
    End Sub

    Private Sub CheckBox14_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox14.CheckedChanged
        Panel8.Enabled = CheckBox14.Checked
    End Sub

    Private Sub CheckBox16_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox16.CheckedChanged
        Panel9.Enabled = CheckBox16.Checked
    End Sub

    Private Sub CheckBox18_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox18.CheckedChanged
        Panel10.Enabled = CheckBox18.Checked
    End Sub

    Private Sub CheckBox20_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox20.CheckedChanged
        Panel11.Enabled = CheckBox20.Checked
    End Sub

    Private Sub CheckBox22_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox22.CheckedChanged
        Panel12.Enabled = CheckBox22.Checked
    End Sub

    Private Sub CheckBox24_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox24.CheckedChanged
        Panel13.Enabled = CheckBox24.Checked
    End Sub

    Private Sub CheckBox26_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox26.CheckedChanged
        Panel14.Enabled = CheckBox26.Checked
    End Sub

    Private Sub CheckBox28_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox28.CheckedChanged
        Panel15.Enabled = CheckBox28.Checked
    End Sub

    Private Sub CheckBox30_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox30.CheckedChanged
        Panel16.Enabled = CheckBox30.Checked
    End Sub

    Private Sub CheckBox32_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox32.CheckedChanged
        Panel17.Enabled = CheckBox32.Checked
    End Sub

    ''' <summary>
    ''' Handles the first row by pairing CheckBox2 with Panel5.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Panel5.Enabled = CheckBox2.Checked
    End Sub
End Class
