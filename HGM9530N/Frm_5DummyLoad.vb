' This form edits nine entries of the shared BigConfig_Sync.ConfigList, indexes 97 to 105, through
' edit controls and two check boxes. On load it sets the labels for the current language and then
' copies the list values into the controls. Closing the form copies the controls back into the
' list. When the form is re-enabled, ReadValueFlag picks the direction: true reloads the list
' values into the controls, false pushes the controls' values into the list. Each check box is
' stored as 1 or 0 and turns a panel of related controls on or off.
Imports System.Math

Public Class Frm_5DummyLoad

    Private Sub Frm_5DummyLoad_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            ' Only the change to enabled does anything; a change to disabled leaves the list and
            ' the controls untouched.
            If ReadValueFlag = True Then ReadValue() Else WriteValue()
        End If
    End Sub

    Private Sub Frm_5DummyLoad_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The write-back runs on every close, so edits reach the list even if the form is never
        ' re-enabled.
        WriteValue()
    End Sub

    Private Sub LoadShedding_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Linguister()

        ReadValue()
    End Sub

    Private Sub ReadValue()
        Try
            ' The index order does not follow the control numbering: 105 feeds EditConfig_1, 98
            ' feeds EditConfig_5 and 99 feeds EditConfig_2. WriteValue must keep exactly the same
            ' pairing.
            EditConfig_1.CValue = BigConfig_Sync.ConfigList(105).IndataValue
            ' Only a stored 1 checks the box. A stored 2 shows as unchecked and is later written
            ' back as 0.
            CheckBox1.Checked = IIf(BigConfig_Sync.ConfigList(97).IndataValue = 1, True, False)
            EditConfig_5.CValue = BigConfig_Sync.ConfigList(98).IndataValue
            EditConfig_2.CValue = BigConfig_Sync.ConfigList(99).IndataValue
            EditConfig_3.CValue = BigConfig_Sync.ConfigList(100).IndataValue
            EditConfig_4.CValue = BigConfig_Sync.ConfigList(101).IndataValue
            CheckBox2.Checked = IIf(BigConfig_Sync.ConfigList(102).IndataValue = 1, True, False)
            EditConfig_6.CValue = BigConfig_Sync.ConfigList(103).IndataValue
            EditConfig_7.CValue = BigConfig_Sync.ConfigList(104).IndataValue
        Catch ex As Exception
            ' An exception stops the copy at the failing index, so controls filled before it show
            ' the new values and the rest keep their old ones.
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            BigConfig_Sync.ConfigList(105).IndataValue = EditConfig_1.CValue
            ' Checked state is flattened to 1 or 0, the same encoding ReadValue tests for.
            BigConfig_Sync.ConfigList(97).IndataValue = IIf(CheckBox1.Checked, 1, 0)
            BigConfig_Sync.ConfigList(98).IndataValue = EditConfig_5.CValue
            BigConfig_Sync.ConfigList(99).IndataValue = EditConfig_2.CValue
            BigConfig_Sync.ConfigList(100).IndataValue = EditConfig_3.CValue
            BigConfig_Sync.ConfigList(101).IndataValue = EditConfig_4.CValue
            BigConfig_Sync.ConfigList(102).IndataValue = IIf(CheckBox2.Checked, 1, 0)
            BigConfig_Sync.ConfigList(103).IndataValue = EditConfig_6.CValue
            BigConfig_Sync.ConfigList(104).IndataValue = EditConfig_7.CValue
        Catch ex As Exception
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub Linguister()
        ' Any language other than zh_CN or zh_TW falls through to the English labels.
        If NorleNix.Common.Language = NorleNix.Common._Language.zh_CN Then
            GroupBox1.Text = "虚假负载设置"
            EditConfig_1.CName = "虚假负载个数"
            CheckBox1.Text = "自动连接"
            EditConfig_5.CName = "连接1设置值"
            EditConfig_2.CName = "连接1延时值"

            EditConfig_3.CName = "连接2设置值"
            EditConfig_4.CName = "连接2延时值"
            CheckBox2.Text = "自动跳闸"
            EditConfig_6.CName = "设置值"
            EditConfig_7.CName = "延时值"

        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.zh_TW Then
            GroupBox1.Text = "虛假負載設置"
            EditConfig_1.CName = "虛假負載個數"
            CheckBox1.Text = "自動連接"
            EditConfig_5.CName = "連接1設置值"
            EditConfig_2.CName = "連接1延時值"

            EditConfig_3.CName = "連接2設置值"
            EditConfig_4.CName = "連接2延時值"
            CheckBox2.Text = "自動跳閘"
            EditConfig_6.CName = "設置值"
            EditConfig_7.CName = "延時值"

        Else
            GroupBox1.Text = "Dummy Load"
            EditConfig_1.CName = "Dummy Load Number"
            CheckBox1.Text = "Auto Connect"
            EditConfig_5.CName = "Connect 1 SetVal"
            EditConfig_2.CName = "Connect 1 Delay"

            EditConfig_3.CName = "Connect 2 SetVal"
            EditConfig_4.CName = "Connect 2 Delay"
            CheckBox2.Text = "Auto Trip"
            EditConfig_6.CName = "SetVal"
            EditConfig_7.CName = "Delay"
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' When ReadValue changes Checked, this handler also fires, so the panel follows the stored
        ' flag after loading.
        Panel5.Enabled = CheckBox1.Checked
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Panel2.Enabled = CheckBox2.Checked
    End Sub

    Private Sub EditConfig_6_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_6.Load

    End Sub

End Class
