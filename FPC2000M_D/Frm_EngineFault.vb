' Edits engine fault alarm settings held in the shared BigConfig_2900.ConfigList, with one row per
' fault made of an enable check box, an action combo and a ring check box. On load the combos get
' their items, the captions are set for the current language, and ReadValue copies the stored
' values into the controls. WriteValue copies them back when the form closes. When the form is
' enabled again, ReadValueFlag decides whether it reads or writes. Each enable check box also
' switches a matching panel on or off through its CheckedChanged handler.
Imports NorleNix.Common

Public Class Frm_EngineFault
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the sixteen action combos in designer order so Load can fill them in one loop. It is
    ''' only assigned in Load, so it is Nothing until the form has loaded.
    ''' </summary>
    Dim combs As ComboBox()
#Region "Form events"
    ''' <summary>
    ''' Only the change back to enabled does anything; disabling is ignored. ReadValueFlag is read
    ''' at that moment, so whoever disables the form must set it before enabling it again. True
    ''' refreshes the controls from ConfigList, and False pushes the controls into it.
    ''' </summary>
    Private Sub Frm_AlarmSet_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If (Me.Enabled) Then
            If (ReadValueFlag) Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes on every close whatever the CloseReason, because e is never inspected. A failing
    ''' write shows a message box but does not stop the close.
    ''' </summary>
    Private Sub Frm_AlarmSet_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        WriteValue()
    End Sub

    Private Sub Frm_AlarmSet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The combo items must be filled before ReadValue runs, as an empty list takes no stored
        ' action.
        combs = New ComboBox() {ComboBox1, ComboBox2, ComboBox3, ComboBox4, ComboBox5, ComboBox6, ComboBox7, ComboBox8, _
                                ComboBox9, ComboBox10, ComboBox11, ComboBox12, ComboBox13, ComboBox14, ComboBox15, ComboBox16}

        ' Every combo receives the same three Action values, so an index stored in any row names
        ' the same action as that index in every other row.
        For i = 0 To combs.Count - 1
            Common_FPC2000M_D.AddComboItem(Me.combs(i), ParaSet_FPC2000M_D.Action_C, ParaSet_FPC2000M_D.Action_TW, ParaSet_FPC2000M_D.Action_E)
        Next
        ' Linguister only sets the Text of check boxes and labels, so its place relative to the
        ' item filling does not change what ReadValue finds.
        Linguister()
        ReadValue()
    End Sub
#End Region

#Region "Read write value"

    ''' <summary>
    ''' Copies ConfigList into the controls row by row. Each row uses three consecutive entries:
    ''' enable flag, action index and ring flag. For example, entries 45, 46 and 47 feed CheckBox2,
    ''' ComboBox1 and CheckBox1, and entries 0, 1 and 2 feed CheckBox4, ComboBox2 and CheckBox3.
    ''' WriteValue uses the same entry-to-control pairs; if only one method changes, a round trip
    ''' moves values between rows.
    ''' </summary>
    Private Sub ReadValue()
        Try
            ' Only a stored 1 checks the box, while 0, 2 or any other number leaves it unchecked,
            ' and the next WriteValue then stores 0. When Checked actually changes,
            ' CheckBox2_CheckedChanged fires and Panel2 follows the stored flag.
            CheckBox2.Checked = IIf(BigConfig_2900.ConfigList(45).IndataValue = 1, True, False)
            ' The stored number is used directly as the list position. A value outside the combo's
            ' item range leaves the combo as it is.
            Common_FPC2000M_D.SetComboIndex(ComboBox1, BigConfig_2900.ConfigList(46).IndataValue)
            CheckBox1.Checked = IIf(BigConfig_2900.ConfigList(47).IndataValue = 1, True, False)

            CheckBox4.Checked = IIf(BigConfig_2900.ConfigList(0).IndataValue = 1, True, False)
            Common_FPC2000M_D.SetComboIndex(ComboBox2, BigConfig_2900.ConfigList(1).IndataValue)
            CheckBox3.Checked = IIf(BigConfig_2900.ConfigList(2).IndataValue = 1, True, False)

            CheckBox6.Checked = IIf(BigConfig_2900.ConfigList(3).IndataValue = 1, True, False)
            Common_FPC2000M_D.SetComboIndex(ComboBox3, BigConfig_2900.ConfigList(4).IndataValue)
            CheckBox5.Checked = IIf(BigConfig_2900.ConfigList(5).IndataValue = 1, True, False)

            CheckBox8.Checked = IIf(BigConfig_2900.ConfigList(6).IndataValue = 1, True, False)
            Common_FPC2000M_D.SetComboIndex(ComboBox4, BigConfig_2900.ConfigList(7).IndataValue)
            CheckBox7.Checked = IIf(BigConfig_2900.ConfigList(8).IndataValue = 1, True, False)

            CheckBox10.Checked = IIf(BigConfig_2900.ConfigList(9).IndataValue = 1, True, False)
            Common_FPC2000M_D.SetComboIndex(ComboBox5, BigConfig_2900.ConfigList(10).IndataValue)
            CheckBox9.Checked = IIf(BigConfig_2900.ConfigList(11).IndataValue = 1, True, False)

            CheckBox12.Checked = IIf(BigConfig_2900.ConfigList(12).IndataValue = 1, True, False)
            Common_FPC2000M_D.SetComboIndex(ComboBox6, BigConfig_2900.ConfigList(13).IndataValue)
            CheckBox11.Checked = IIf(BigConfig_2900.ConfigList(14).IndataValue = 1, True, False)

            ' Entries 15, 16 and 17 go to the row of CheckBox18, ComboBox9 and CheckBox17. The
            ' next row starts at entry 21, not 18.
            CheckBox18.Checked = IIf(BigConfig_2900.ConfigList(15).IndataValue = 1, True, False)
            Common_FPC2000M_D.SetComboIndex(ComboBox9, BigConfig_2900.ConfigList(16).IndataValue)
            CheckBox17.Checked = IIf(BigConfig_2900.ConfigList(17).IndataValue = 1, True, False)

            CheckBox22.Checked = IIf(BigConfig_2900.ConfigList(21).IndataValue = 1, True, False)
            Common_FPC2000M_D.SetComboIndex(ComboBox11, BigConfig_2900.ConfigList(22).IndataValue)
            CheckBox21.Checked = IIf(BigConfig_2900.ConfigList(23).IndataValue = 1, True, False)

            CheckBox24.Checked = IIf(BigConfig_2900.ConfigList(24).IndataValue = 1, True, False)
            Common_FPC2000M_D.SetComboIndex(ComboBox12, BigConfig_2900.ConfigList(25).IndataValue)
            CheckBox23.Checked = IIf(BigConfig_2900.ConfigList(26).IndataValue = 1, True, False)

            CheckBox26.Checked = IIf(BigConfig_2900.ConfigList(27).IndataValue = 1, True, False)
            Common_FPC2000M_D.SetComboIndex(ComboBox13, BigConfig_2900.ConfigList(28).IndataValue)
            CheckBox25.Checked = IIf(BigConfig_2900.ConfigList(29).IndataValue = 1, True, False)

            CheckBox28.Checked = IIf(BigConfig_2900.ConfigList(30).IndataValue = 1, True, False)
            Common_FPC2000M_D.SetComboIndex(ComboBox14, BigConfig_2900.ConfigList(31).IndataValue)
            CheckBox27.Checked = IIf(BigConfig_2900.ConfigList(32).IndataValue = 1, True, False)

            CheckBox30.Checked = IIf(BigConfig_2900.ConfigList(33).IndataValue = 1, True, False)
            Common_FPC2000M_D.SetComboIndex(ComboBox15, BigConfig_2900.ConfigList(34).IndataValue)
            CheckBox29.Checked = IIf(BigConfig_2900.ConfigList(35).IndataValue = 1, True, False)

            CheckBox32.Checked = IIf(BigConfig_2900.ConfigList(36).IndataValue = 1, True, False)
            Common_FPC2000M_D.SetComboIndex(ComboBox16, BigConfig_2900.ConfigList(37).IndataValue)
            CheckBox31.Checked = IIf(BigConfig_2900.ConfigList(38).IndataValue = 1, True, False)

        Catch ex As Exception
            MsgBox(Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors ReadValue with the same entry-to-control pairs. Each check box becomes 1 or 0, and
    ''' each combo's SelectedIndex is stored unchanged. The values land in the shared list, which
    ''' other code reads.
    ''' </summary>
    Private Sub WriteValue()
        Try
            BigConfig_2900.ConfigList(45).IndataValue = IIf(CheckBox2.Checked, 1, 0)
            ' A combo with no selection has SelectedIndex -1, and -1 is what gets stored here; the
            ' same holds for every combo line below.
            BigConfig_2900.ConfigList(46).IndataValue = ComboBox1.SelectedIndex
            ' Checked = True gives the same 1 or 0 as the plain Checked test used in the other
            ' rows.
            BigConfig_2900.ConfigList(47).IndataValue = IIf(CheckBox1.Checked = True, 1, 0)

            BigConfig_2900.ConfigList(0).IndataValue = IIf(CheckBox4.Checked, 1, 0)
            BigConfig_2900.ConfigList(1).IndataValue = ComboBox2.SelectedIndex
            BigConfig_2900.ConfigList(2).IndataValue = IIf(CheckBox3.Checked, 1, 0)

            BigConfig_2900.ConfigList(3).IndataValue = IIf(CheckBox6.Checked, 1, 0)
            BigConfig_2900.ConfigList(4).IndataValue = ComboBox3.SelectedIndex
            BigConfig_2900.ConfigList(5).IndataValue = IIf(CheckBox5.Checked, 1, 0)

            BigConfig_2900.ConfigList(6).IndataValue = IIf(CheckBox8.Checked, 1, 0)
            BigConfig_2900.ConfigList(7).IndataValue = ComboBox4.SelectedIndex
            BigConfig_2900.ConfigList(8).IndataValue = IIf(CheckBox7.Checked, 1, 0)

            BigConfig_2900.ConfigList(9).IndataValue = IIf(CheckBox10.Checked, 1, 0)
            BigConfig_2900.ConfigList(10).IndataValue = ComboBox5.SelectedIndex
            BigConfig_2900.ConfigList(11).IndataValue = IIf(CheckBox9.Checked, 1, 0)

            BigConfig_2900.ConfigList(12).IndataValue = IIf(CheckBox12.Checked, 1, 0)
            BigConfig_2900.ConfigList(13).IndataValue = ComboBox6.SelectedIndex
            BigConfig_2900.ConfigList(14).IndataValue = IIf(CheckBox11.Checked, 1, 0)

            BigConfig_2900.ConfigList(15).IndataValue = IIf(CheckBox18.Checked, 1, 0)
            BigConfig_2900.ConfigList(16).IndataValue = ComboBox9.SelectedIndex
            BigConfig_2900.ConfigList(17).IndataValue = IIf(CheckBox17.Checked, 1, 0)

            BigConfig_2900.ConfigList(21).IndataValue = IIf(CheckBox22.Checked, 1, 0)
            BigConfig_2900.ConfigList(22).IndataValue = ComboBox11.SelectedIndex
            BigConfig_2900.ConfigList(23).IndataValue = IIf(CheckBox21.Checked, 1, 0)

            BigConfig_2900.ConfigList(24).IndataValue = IIf(CheckBox24.Checked, 1, 0)
            BigConfig_2900.ConfigList(25).IndataValue = ComboBox12.SelectedIndex
            BigConfig_2900.ConfigList(26).IndataValue = IIf(CheckBox23.Checked, 1, 0)

            BigConfig_2900.ConfigList(27).IndataValue = IIf(CheckBox26.Checked, 1, 0)
            BigConfig_2900.ConfigList(28).IndataValue = ComboBox13.SelectedIndex
            BigConfig_2900.ConfigList(29).IndataValue = IIf(CheckBox25.Checked, 1, 0)

            BigConfig_2900.ConfigList(30).IndataValue = IIf(CheckBox28.Checked, 1, 0)
            BigConfig_2900.ConfigList(31).IndataValue = ComboBox14.SelectedIndex
            BigConfig_2900.ConfigList(32).IndataValue = IIf(CheckBox27.Checked, 1, 0)

            BigConfig_2900.ConfigList(33).IndataValue = IIf(CheckBox30.Checked, 1, 0)
            BigConfig_2900.ConfigList(34).IndataValue = ComboBox15.SelectedIndex
            BigConfig_2900.ConfigList(35).IndataValue = IIf(CheckBox29.Checked, 1, 0)

            BigConfig_2900.ConfigList(36).IndataValue = IIf(CheckBox32.Checked, 1, 0)
            BigConfig_2900.ConfigList(37).IndataValue = ComboBox16.SelectedIndex
            BigConfig_2900.ConfigList(38).IndataValue = IIf(CheckBox31.Checked, 1, 0)

        Catch ex As Exception
            ' As in ReadValue, entries written before the failing line keep their new values and
            ' later ones keep their previous values. When this runs from FormClosing, the box
            ' appears while the form is closing.
            MsgBox(Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Chooses captions from the global Language. C gets the Chinese texts, T changes nothing so
    ''' the designer texts stay, and any other value falls through to the English texts. Both filled
    ''' branches set the same controls in the same order, so a caption added or renamed in one
    ''' branch should be matched in the other.
    ''' </summary>
    Private Sub Linguister()
        If (Language = _Language.C) Then
            '发动机故障报警
            Me.CheckBox2.Text = "发动机故障"
            Label1.Text = "报警类型"
            CheckBox1.Text = "振铃使能"

            Me.CheckBox4.Text = "发动机温度高"
            Label2.Text = "报警类型"
            CheckBox3.Text = "振铃使能"

            Me.CheckBox6.Text = "发动机温度低"
            Label3.Text = "报警类型"
            CheckBox5.Text = "振铃使能"

            Me.CheckBox8.Text = "机油压力低"
            Label4.Text = "报警类型"
            CheckBox7.Text = "振铃使能"

            Me.CheckBox10.Text = "起动失败"
            Label5.Text = "报警类型"
            CheckBox9.Text = "振铃使能"

            Me.CheckBox12.Text = "运行时故障"
            Label6.Text = "报警类型"
            CheckBox11.Text = "振铃使能"

            ' CheckBox14 and CheckBox16 get empty captions in both languages, so those rows show
            ' no fault name.
            Me.CheckBox14.Text = ""
            Label7.Text = "报警类型"
            CheckBox13.Text = "振铃使能"

            Me.CheckBox16.Text = ""
            Label8.Text = "报警类型"
            CheckBox15.Text = "振铃使能"

            Me.CheckBox18.Text = "ECM备用位置"
            Label9.Text = "报警类型"
            CheckBox17.Text = "振铃使能"

            Me.CheckBox20.Text = "ECM故障"
            Label10.Text = "报警类型"
            CheckBox19.Text = "振铃使能"

            Me.CheckBox22.Text = "燃油喷射故障"
            Label11.Text = "报警类型"
            CheckBox21.Text = "振铃使能"

            Me.CheckBox24.Text = "PLD吸入压力低"
            Label12.Text = "报警类型"
            CheckBox23.Text = "振铃使能"

            Me.CheckBox26.Text = "原水温度高"
            Label13.Text = "报警类型"
            CheckBox25.Text = "振铃使能"

            Me.CheckBox28.Text = "原水流量低"
            Label14.Text = "报警类型"
            CheckBox27.Text = "振铃使能"

            Me.CheckBox30.Text = "电池1故障"
            Label15.Text = "报警类型"
            CheckBox29.Text = "振铃使能"

            Me.CheckBox32.Text = "电池2故障"
            Label16.Text = "报警类型"
            CheckBox31.Text = "振铃使能"


        ElseIf (Language = _Language.T) Then

        Else
            '发动机故障报警
            Me.CheckBox2.Text = "Engine Fault"
            Label1.Text = "Action Type"
            CheckBox1.Text = "Ring Enable"

            Me.CheckBox4.Text = "High Engine Temp"
            Label2.Text = "Action Type"
            CheckBox3.Text = "Ring Enable"

            Me.CheckBox6.Text = "Low Engine Temp"
            Label3.Text = "Action Type"
            CheckBox5.Text = "Ring Enable"

            Me.CheckBox8.Text = "Low Oil Pess"
            Label4.Text = "Action Type"
            CheckBox7.Text = "Ring Enable"

            Me.CheckBox10.Text = "Start Fail"
            Label5.Text = "Action Type"
            CheckBox9.Text = "Ring Enable"

            Me.CheckBox12.Text = "Running Fault"
            Label6.Text = "Action Type"
            CheckBox11.Text = "Ring Enable"

            Me.CheckBox14.Text = ""
            Label7.Text = "Action Type"
            CheckBox13.Text = "Ring Enable"

            Me.CheckBox16.Text = ""
            Label8.Text = "Action Type"
            CheckBox15.Text = "Ring Enable"

            Me.CheckBox18.Text = "ECM in Alt.Position"
            Label9.Text = "Action Type"
            CheckBox17.Text = "Ring Enable"

            Me.CheckBox20.Text = "ECM Fault"
            Label10.Text = "Action Type"
            CheckBox19.Text = "Ring Enable"

            Me.CheckBox22.Text = "Fuel injection Fault"
            Label11.Text = "Action Type"
            CheckBox21.Text = "Ring Enable"

            Me.CheckBox24.Text = "PLD Low Suc. Press"
            Label12.Text = "Action Type"
            CheckBox23.Text = "Ring Enable"

            Me.CheckBox26.Text = "High Raw Water Temp."
            Label13.Text = "Action Type"
            CheckBox25.Text = "Ring Enable"

            Me.CheckBox28.Text = "Low Raw Water Flow"
            Label14.Text = "Action Type"
            CheckBox27.Text = "Ring Enable"

            Me.CheckBox30.Text = "Battery 1 Fault"
            Label15.Text = "Action Type"
            CheckBox29.Text = "Ring Enable"

            Me.CheckBox32.Text = "Battery 2 Fault"
            Label16.Text = "Action Type"
            CheckBox31.Text = "Ring Enable"

        End If
    End Sub
#End Region

    ''' <summary>
    ''' Each handler below ties one enable check box to one panel by the rule panel = n / 2 + 1 for
    ''' CheckBox n. For example, CheckBox2 goes to Panel2, CheckBox12 to Panel7 and CheckBox32 to
    ''' Panel17. The event only fires when Checked changes, so a box whose stored value equals its
    ''' designer state leaves its panel in the designer state.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Panel2.Enabled = CheckBox2.Checked
    End Sub

    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        Panel3.Enabled = CheckBox4.Checked
    End Sub

    Private Sub CheckBox6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox6.CheckedChanged
        Panel4.Enabled = CheckBox6.Checked
    End Sub

    Private Sub CheckBox8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox8.CheckedChanged
        Panel5.Enabled = CheckBox8.Checked
    End Sub

    Private Sub CheckBox10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox10.CheckedChanged
        Panel6.Enabled = CheckBox10.Checked
    End Sub

    Private Sub CheckBox12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox12.CheckedChanged
        Panel7.Enabled = CheckBox12.Checked
    End Sub

    ''' <summary>
    ''' CheckBox18 to Panel10 follows the same rule, 18 / 2 + 1 = 10. CheckBox14 and CheckBox16 have
    ''' no handler here.
    ''' </summary>
    Private Sub CheckBox18_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox18.CheckedChanged
        Panel10.Enabled = CheckBox18.Checked
    End Sub

    ''' <summary>
    ''' CheckBox20 drives Panel11 (20 / 2 + 1), though ReadValue and WriteValue never set or store
    ''' CheckBox20, so it changes only when the user clicks it.
    ''' </summary>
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

    ''' <summary>
    ''' The last row: CheckBox32 drives Panel17, and ReadValue sets this box from ConfigList entry
    ''' 36.
    ''' </summary>
    Private Sub CheckBox32_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox32.CheckedChanged
        Panel17.Enabled = CheckBox32.Checked
    End Sub

End Class
