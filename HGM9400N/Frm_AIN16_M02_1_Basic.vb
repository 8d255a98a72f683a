''' <summary>
''' Edits two entries of BigConfig_AIN16_M02_1.ConfigList, a checkbox for entry 0 and a combo box
''' for entry 1. On load it sets localized text, fills the combo box, then copies the stored values
''' into the controls. Each time the form becomes enabled, the shared ReadValueFlag decides whether
''' values flow from the config into the controls or from the controls back into the config. Closing
''' the form always writes the control values back.
''' </summary>
Public Class Frm_AIN16_M02_1_Basic
    Dim chks() As CheckBox


    Private Sub Frm_AIN16_M02_1_Basic_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled = True Then
            If ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_AIN16_M02_1_Basic_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Sub Frm_AIN16_M02_1_Basic_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Call Linguister()
        ' The items must be added before ReadValue runs, because the stored value is used as a
        ' SelectedIndex and an index past the item count throws.
        Call AddComboItem(Me.ComboBox1, Action_C, Action_TW, Action_E)

        ReadValue()
    End Sub

    Private Sub ReadValue()
        ' Only a stored 1 checks the box; 0 or any other number leaves it unchecked.
        Me.CheckBox1.Checked = IIf(BigConfig_AIN16_M02_1.ConfigList(0).IndataValue = 1, True, False)
        ' The stored number is the list position itself, so a value of 2 selects the third action
        ' item.
        Me.ComboBox1.SelectedIndex = BigConfig_AIN16_M02_1.ConfigList(1).IndataValue

    End Sub

    Private Sub WriteValue()
        BigConfig_AIN16_M02_1.ConfigList(0).IndataValue = IIf(Me.CheckBox1.Checked, 1, 0)
        ' When no item is selected, SelectedIndex is -1 and that value is stored.
        BigConfig_AIN16_M02_1.ConfigList(1).IndataValue = Me.ComboBox1.SelectedIndex

    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' This also fires when ReadValue sets Checked, so the panel's enabled state follows the
        ' loaded config as well as user clicks.
        Panel3.Enabled = CheckBox1.Checked
    End Sub

    Sub Linguister()
        If Language = _Language.CH Then
            Me.CheckBox1.Text = "扩展AIN16-M02 1"
            Me.Label1.Text = "通信失败动作"
        ElseIf Language = _Language.TW Then
            Me.CheckBox1.Text = "擴展AIN16-M02 1"
            Me.Label1.Text = "通信失敗動作"
        Else
            Me.CheckBox1.Text = "Expansion AIN16-M02 1"
            Me.Label1.Text = "Com Fail"
        End If
    End Sub
End Class
