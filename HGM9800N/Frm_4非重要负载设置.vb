''' <summary>
''' Edits nine entries of the shared BigConfig_4300.ConfigList (indices 71 to 79) through two check
''' boxes and seven value editors. On load it sets captions for the current language, then copies
''' the list into the controls, and closing the form copies the controls back. When the form is
''' re-enabled, the global ReadValueFlag picks the direction: if set, the controls reload from the
''' list; if clear, the controls are pushed into it. Each check box enables one panel, and ReadValue
''' and the CheckedChanged handlers keep that panel's state matched to its box.
''' </summary>
Public Class Frm_4非重要负载设置

    Private Sub 非重要负载设置_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' Acts only when the form becomes enabled; becoming disabled does nothing.
        If Me.Enabled Then
            If ReadValueFlag Then
                Call ReadValue()
            Else
                Call WriteValue()
            End If
        End If
    End Sub

    Private Sub 非重要负载设置_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call WriteValue()
    End Sub

    Private Sub 非重要负载设置_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Linguister()
        Call ReadValue()
    End Sub

    Private Sub ReadValue()
        Try
            ' An entry value of 1 means checked; any other value, including 0, leaves the box
            ' clear.
            Me.CheckBox1.Checked = IIf(BigConfig_4300.ConfigList(71).IndataValue = 1, True, False)
            Me.CheckBox2.Checked = IIf(BigConfig_4300.ConfigList(76).IndataValue = 1, True, False)
            ' If Checked did not change, no CheckedChanged event fires, so the panels are set here
            ' directly.
            Me.Panel5.Enabled = IIf(BigConfig_4300.ConfigList(71).IndataValue = 1, True, False)
            Me.Panel2.Enabled = IIf(BigConfig_4300.ConfigList(76).IndataValue = 1, True, False)

            ' Editors do not map to entries in name order: editor 1 is entry 79, editor 5 is 72,
            ' editors 2 to 4 are 73 to 75, and editors 6 and 7 are 77 and 78. WriteValue must keep
            ' the same mapping.
            Me.EditConfig_1.CValue = BigConfig_4300.ConfigList(79).IndataValue

            Me.EditConfig_5.CValue = BigConfig_4300.ConfigList(72).IndataValue
            Me.EditConfig_2.CValue = BigConfig_4300.ConfigList(73).IndataValue
            Me.EditConfig_3.CValue = BigConfig_4300.ConfigList(74).IndataValue
            Me.EditConfig_4.CValue = BigConfig_4300.ConfigList(75).IndataValue

            Me.EditConfig_6.CValue = BigConfig_4300.ConfigList(77).IndataValue
            Me.EditConfig_7.CValue = BigConfig_4300.ConfigList(78).IndataValue

            ' Reapplied after the editors are filled, so the panels end up tied to the boxes'
            ' final state.
            Me.Panel5.Enabled = CheckBox1.Checked
            Me.Panel2.Enabled = CheckBox2.Checked
        Catch ex As Exception
            ' Any failure stops the remaining assignments and only shows a message; controls
            ' already set keep their new values.
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            ' Checked is stored as 1 and unchecked as 0, which matches ReadValue's test for 1.
            BigConfig_4300.ConfigList(71).IndataValue = IIf(CheckBox1.Checked, 1, 0)
            BigConfig_4300.ConfigList(76).IndataValue = IIf(CheckBox2.Checked, 1, 0)

            BigConfig_4300.ConfigList(79).IndataValue = Me.EditConfig_1.CValue

            BigConfig_4300.ConfigList(72).IndataValue = Me.EditConfig_5.CValue
            BigConfig_4300.ConfigList(73).IndataValue = Me.EditConfig_2.CValue
            BigConfig_4300.ConfigList(74).IndataValue = Me.EditConfig_3.CValue
            BigConfig_4300.ConfigList(75).IndataValue = Me.EditConfig_4.CValue

            BigConfig_4300.ConfigList(77).IndataValue = Me.EditConfig_6.CValue
            BigConfig_4300.ConfigList(78).IndataValue = Me.EditConfig_7.CValue
        Catch ex As Exception
            ' A failure partway through leaves the earlier entries already written.
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub Linguister()
        ' Any language other than the two Chinese settings falls through to the English captions.
        If NorleNix.Common.Language = NorleNix.Common._Language.ChineseSimpleLanguage Then
            Me.GroupBox1.Text = "非重要负载设置"
            Me.EditConfig_1.CName = "非重要负载数量"

            Me.CheckBox1.Text = "自动跳闸"
            Me.EditConfig_5.CName = "跳闸1阈值"
            Me.EditConfig_2.CName = "跳闸1延时值"
            Me.EditConfig_3.CName = "跳闸2阈值"
            Me.EditConfig_4.CName = "跳闸2延时值"

            Me.CheckBox2.Text = "自动重连"
            Me.EditConfig_6.CName = "阈值"
            Me.EditConfig_7.CName = "延时值"
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.ChineseComplexLanguage Then
            Me.GroupBox1.Text = "非重要負載設置"
            Me.EditConfig_1.CName = "非重要負載數量"

            Me.CheckBox1.Text = "自動跳閘"
            Me.EditConfig_5.CName = "跳閘1閾值"
            Me.EditConfig_2.CName = "跳閘1延時值"
            Me.EditConfig_3.CName = "跳閘2閾值"
            Me.EditConfig_4.CName = "跳閘2延時值"

            Me.CheckBox2.Text = "自動重連"
            Me.EditConfig_6.CName = "閾值"
            Me.EditConfig_7.CName = "延時值"
        Else
            Me.GroupBox1.Text = "Load Shedding Control"
            Me.EditConfig_1.CName = "Load Shedding Number"

            Me.CheckBox1.Text = "Auto Trip"
            Me.EditConfig_5.CName = "Trip 1 Set Value"
            Me.EditConfig_2.CName = "Trip 1 Delay"
            Me.EditConfig_3.CName = "Trip 2 Set Value"
            Me.EditConfig_4.CName = "Trip 2 Delay"

            Me.CheckBox2.Text = "Auto Reconnection"
            Me.EditConfig_6.CName = "Set Value"
            Me.EditConfig_7.CName = "Delay"
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Disabling the panel turns off its editors but keeps their values, which WriteValue still
        ' stores.
        Me.Panel5.Enabled = Me.CheckBox1.Checked
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Me.Panel2.Enabled = Me.CheckBox2.Checked
    End Sub

End Class
