' Shows and edits the generator's load-shedding settings, which live in the shared list
' Define_9400N.BigConfig_Sync.ConfigList at entries 9 to 17. On load, captions are set for the
' current language and the stored values are copied into the controls. When the form is enabled
' again, ReadValueFlag decides whether values are pulled from the list or pushed into it. Closing
' the form always pushes them back. The two checkboxes turn their panels of trip and reconnect
' fields on or off.
Imports NorleNix.Common

Public Class Frm_4LoadShedding

    ''' <summary>
    ''' Runs only when the form becomes enabled; disabling it does nothing. A true flag refreshes
    ''' the controls from the shared list, and a false flag stores the controls' values into it.
    ''' </summary>
    Private Sub LoadShedding_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If Define_9400N.ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Saves edits on close, so they reach the shared list even if the form is never re-enabled.
    ''' </summary>
    Private Sub LoadShedding_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Sub LoadShedding_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Linguister()
        ReadValue()
    End Sub

    ''' <summary>
    ''' List entries do not follow control numbering: entry 17 feeds EditConfig_1 and entry 10 feeds
    ''' EditConfig_5. A checkbox is ticked only when its entry equals exactly 1, so a stored 2 shows
    ''' as unticked. If any step throws, the controls set before it keep their new values and the
    ''' rest are left unchanged.
    ''' </summary>
    Private Sub ReadValue()
        Try
            EditConfig_1.CValue = Define_9400N.BigConfig_Sync.ConfigList(17).IndataValue
            CheckBox1.Checked = IIf(Define_9400N.BigConfig_Sync.ConfigList(9).IndataValue = 1, True, False)
            EditConfig_5.CValue = Define_9400N.BigConfig_Sync.ConfigList(10).IndataValue
            EditConfig_2.CValue = Define_9400N.BigConfig_Sync.ConfigList(11).IndataValue
            EditConfig_3.CValue = Define_9400N.BigConfig_Sync.ConfigList(12).IndataValue
            EditConfig_4.CValue = Define_9400N.BigConfig_Sync.ConfigList(13).IndataValue
            CheckBox2.Checked = IIf(Define_9400N.BigConfig_Sync.ConfigList(14).IndataValue = 1, True, False)
            EditConfig_6.CValue = Define_9400N.BigConfig_Sync.ConfigList(15).IndataValue
            EditConfig_7.CValue = Define_9400N.BigConfig_Sync.ConfigList(16).IndataValue
        Catch ex As Exception
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Must use the same index-to-control mapping as ReadValue. Checkboxes are stored as 1 or 0, so
    ''' a stored 2 that was read as unticked is written back as 0.
    ''' </summary>
    Private Sub WriteValue()
        Try
            Define_9400N.BigConfig_Sync.ConfigList(17).IndataValue = EditConfig_1.CValue
            Define_9400N.BigConfig_Sync.ConfigList(9).IndataValue = IIf(CheckBox1.Checked, 1, 0)
            Define_9400N.BigConfig_Sync.ConfigList(10).IndataValue = EditConfig_5.CValue
            Define_9400N.BigConfig_Sync.ConfigList(11).IndataValue = EditConfig_2.CValue
            Define_9400N.BigConfig_Sync.ConfigList(12).IndataValue = EditConfig_3.CValue
            Define_9400N.BigConfig_Sync.ConfigList(13).IndataValue = EditConfig_4.CValue
            Define_9400N.BigConfig_Sync.ConfigList(14).IndataValue = IIf(CheckBox2.Checked, 1, 0)
            Define_9400N.BigConfig_Sync.ConfigList(15).IndataValue = EditConfig_6.CValue
            Define_9400N.BigConfig_Sync.ConfigList(16).IndataValue = EditConfig_7.CValue
        Catch ex As Exception
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub Linguister()
        ' Any language other than simplified or traditional Chinese falls back to English.
        If Language = _Language.CH Then
            GroupBox1.Text = "非重要负载设置"
            EditConfig_1.CName = "非重要负载数量"
            CheckBox1.Text = "自动跳闸"
            EditConfig_5.CName = "跳闸1设置值"
            EditConfig_2.CName = "跳闸1延时值"
            EditConfig_3.CName = "跳闸2设置值"
            EditConfig_4.CName = "跳闸2延时值"
            CheckBox2.Text = "自动重连"
            EditConfig_6.CName = "设置值"
            EditConfig_7.CName = "延时值"
        ElseIf Language = _Language.CHT Then
            GroupBox1.Text = "非重要負載設置"
            EditConfig_1.CName = "非重要負載數量"
            CheckBox1.Text = "自動跳閘"
            EditConfig_5.CName = "跳閘1設置值"
            EditConfig_2.CName = "跳閘1延時值"
            EditConfig_3.CName = "跳閘2設置值"
            EditConfig_4.CName = "跳閘2延時值"
            CheckBox2.Text = "自動重連"
            EditConfig_6.CName = "設置值"
            EditConfig_7.CName = "延時值"
        Else
            GroupBox1.Text = "Load Shedding Control"
            EditConfig_1.CName = "Load Shedding Number"
            CheckBox1.Text = "Auto Trip"
            EditConfig_5.CName = "Trip 1 SetVal"
            EditConfig_2.CName = "Trip 1 Delay"
            EditConfig_3.CName = "Trip 2 SetVal"
            EditConfig_4.CName = "Trip 2 Delay"
            CheckBox2.Text = "Auto Reconnect"
            EditConfig_6.CName = "SetVal"
            EditConfig_7.CName = "Delay"
        End If
    End Sub

    ''' <summary>
    ''' Also fires when ReadValue sets the checkbox, but only if its state actually changes.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Panel5.Enabled = CheckBox1.Checked
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Panel2.Enabled = CheckBox2.Checked
    End Sub

    Private Sub EditConfig_6_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_6.Load

    End Sub
End Class
