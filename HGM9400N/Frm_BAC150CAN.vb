''' <summary>
''' Edits two config entries: entry 76 as a 1/0 enable checkbox and entry 77 as the combo's selected
''' index. Loading sets the captions, fills the combo, then reads the stored values. Re-enabling
''' reads or writes depending on ReadValueFlag, and closing writes the values back.
''' </summary>
Public Class Frm_BAC150CAN

    Private Sub Frm_BAC150CAN_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_BAC150CAN_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub
    ''' <summary>
    ''' The combo is filled before ReadValue so the stored index has items to select.
    ''' </summary>
    Private Sub Frm_BAC150CAN_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Linguister()
        Common_9400N.AddComboItem(ComboBox17, Action_C, Action_TW, Action_E)
        ReadValue()
    End Sub


    Private Sub ReadValue()
        ' Only a stored 1 checks the box; any other value leaves it unchecked.
        CheckBox5.Checked = IIf(BigConfig_Module.ConfigList(76).IndataValue = 1, True, False)
        ' The stored value is used as the index directly, so it must fall within the combo's item
        ' range.
        ComboBox17.SelectedIndex = BigConfig_Module.ConfigList(77).IndataValue
    End Sub

    Private Sub WriteValue()
        BigConfig_Module.ConfigList(76).IndataValue = IIf(CheckBox5.Checked, 1, 0)
        BigConfig_Module.ConfigList(77).IndataValue = ComboBox17.SelectedIndex
    End Sub

    Public Sub Linguister()
        If NorleNix.Common.Language = NorleNix.Common._Language.简体中文 Then
            CheckBox5.Text = "BAC150CAN使能"
            Label25.Text = "通信失败动作"
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.繁体中文 Then
            CheckBox5.Text = "BAC150CAN使能"
            Label25.Text = "通信失敗動作"
        Else
            CheckBox5.Text = "BAC150CAN"
            Label25.Text = "Com Fail"
        End If
    End Sub

    Private Sub CheckBox5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged
        ' Unchecking disables everything inside Panel5.
        Panel5.Enabled = CheckBox5.Checked
    End Sub

End Class
