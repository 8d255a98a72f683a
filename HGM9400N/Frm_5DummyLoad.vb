' Edits nine entries of the shared BigConfig_Sync.ConfigList, slots 18 through 26, through two
' checkboxes and seven EditConfig controls. On load the form sets its labels and then copies the
' list values into the controls. When the form is re-enabled, ReadValueFlag decides whether values
' flow from the list into the controls or the other way. Closing the form always writes control
' values back, and each checkbox enables or disables one panel.
Imports NorleNix.Common
Public Class Frm_5DummyLoad


    ''' <summary>
    ''' With ReadValueFlag set, re-enabling reloads the controls from the list and discards unsaved
    ''' edits; otherwise the current control values are pushed into the list.
    ''' </summary>
    Private Sub Frm_5DummyLoad_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If ReadValueFlag Then ReadValue() Else WriteValue()
        End If
    End Sub
    Private Sub Frm_5DummyLoad_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Saving on close lets edits reach the list even if the form is never re-enabled.
        WriteValue()
    End Sub
    Private Sub LoadShedding_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Linguister()
        ReadValue()
    End Sub
    ''' <summary>
    ''' Slot order does not follow control numbering: slot 26 feeds EditConfig_1, and slots 19 to 22
    ''' feed EditConfig_5, 2, 3 and 4. An exception, for example from a list with fewer than 27
    ''' entries, skips the remaining assignments and shows a message, while controls already set
    ''' keep their new values.
    ''' </summary>
    Private Sub ReadValue()
        Try
            Me.EditConfig_1.CValue = BigConfig_Sync.ConfigList(26).IndataValue
            ' Only a stored 1 checks the box; 0, 2 or any other value leaves it unchecked. A
            ' change in Checked raises CheckedChanged, so Panel5 follows the loaded value.
            Me.CheckBox1.Checked = IIf(BigConfig_Sync.ConfigList(18).IndataValue = 1, True, False)
            Me.EditConfig_5.CValue = BigConfig_Sync.ConfigList(19).IndataValue
            Me.EditConfig_2.CValue = BigConfig_Sync.ConfigList(20).IndataValue
            Me.EditConfig_3.CValue = BigConfig_Sync.ConfigList(21).IndataValue
            Me.EditConfig_4.CValue = BigConfig_Sync.ConfigList(22).IndataValue
            Me.CheckBox2.Checked = IIf(BigConfig_Sync.ConfigList(23).IndataValue = 1, True, False)
            Me.EditConfig_6.CValue = BigConfig_Sync.ConfigList(24).IndataValue
            Me.EditConfig_7.CValue = BigConfig_Sync.ConfigList(25).IndataValue
        Catch ex As Exception
            MsgBox(Me.Text + " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    ''' <summary>
    ''' Uses the same slot mapping as ReadValue, so the two must change together. Checkboxes are
    ''' stored as 1 or 0, so a slot holding 2 is read as unchecked and saved back as 0.
    ''' </summary>
    Private Sub WriteValue()
        Try
            BigConfig_Sync.ConfigList(26).IndataValue = Me.EditConfig_1.CValue
            BigConfig_Sync.ConfigList(18).IndataValue = IIf(Me.CheckBox1.Checked, 1, 0)
            BigConfig_Sync.ConfigList(19).IndataValue = Me.EditConfig_5.CValue
            BigConfig_Sync.ConfigList(20).IndataValue = Me.EditConfig_2.CValue
            BigConfig_Sync.ConfigList(21).IndataValue = Me.EditConfig_3.CValue
            BigConfig_Sync.ConfigList(22).IndataValue = Me.EditConfig_4.CValue
            BigConfig_Sync.ConfigList(23).IndataValue = IIf(Me.CheckBox2.Checked, 1, 0)
            BigConfig_Sync.ConfigList(24).IndataValue = Me.EditConfig_6.CValue
            BigConfig_Sync.ConfigList(25).IndataValue = Me.EditConfig_7.CValue

        Catch ex As Exception
            MsgBox(Me.Text + " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    ''' <summary>
    ''' CH and TW get their own label text, and any other Language value falls through to English.
    ''' </summary>
    Private Sub Linguister()
        If Language = _Language.CH Then
            Me.GroupBox1.Text = "虚假负载设置"

            Me.EditConfig_1.CName = "虚假负载个数"

            Me.CheckBox1.Text = "自动连接"
            Me.EditConfig_5.CName = "连接1设置值"
            Me.EditConfig_2.CName = "连接1延时值"
            Me.EditConfig_3.CName = "连接2设置值"
            Me.EditConfig_4.CName = "连接2延时值"

            Me.CheckBox2.Text = "自动跳闸"
            Me.EditConfig_6.CName = "设置值"
            Me.EditConfig_7.CName = "延时值"
        ElseIf Language = _Language.TW Then
            Me.GroupBox1.Text = "虛假負載設置"

            Me.EditConfig_1.CName = "虛假負載個數"

            Me.CheckBox1.Text = "自動連接"
            Me.EditConfig_5.CName = "連接1設置值"
            Me.EditConfig_2.CName = "連接1延時值"
            Me.EditConfig_3.CName = "連接2設置值"
            Me.EditConfig_4.CName = "連接2延時值"

            Me.CheckBox2.Text = "自動跳閘"
            Me.EditConfig_6.CName = "設置值"
            Me.EditConfig_7.CName = "延時值"
        Else
            Me.GroupBox1.Text = "Dummy Load"

            Me.EditConfig_1.CName = "Dummy Load Number"

            Me.CheckBox1.Text = "Auto Connect"
            Me.EditConfig_5.CName = "Connect 1 SetVal"
            Me.EditConfig_2.CName = "Connect 1 Delay"
            Me.EditConfig_3.CName = "Connect 2 SetVal"
            Me.EditConfig_4.CName = "Connect 2 Delay"

            Me.CheckBox2.Text = "Auto Trip"
            Me.EditConfig_6.CName = "SetVal"
            Me.EditConfig_7.CName = "Delay"
        End If
    End Sub
    ''' <summary>
    ''' Panel5 stays enabled only while CheckBox1 is checked.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Me.Panel5.Enabled = Me.CheckBox1.Checked
    End Sub

    ''' <summary>
    ''' Panel2 likewise tracks CheckBox2.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Me.Panel2.Enabled = Me.CheckBox2.Checked
    End Sub

    Private Sub EditConfig_6_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_6.Load

    End Sub
End Class
