''' <summary>
''' Maps four numeric EditConfig controls and four checkboxes onto entries 0 to 7 of
''' BigConfig_Switch.ConfigList. The mapping does not follow control order: EditConfig_4 holds entry
''' 0, EditConfig_1 to 3 hold entries 1 to 3, and CheckBox2, CheckBox3, CheckBox4 and CheckBox1 hold
''' entries 4, 5, 6 and 7. ReadValue and WriteValue use the same mapping, so a change to one must be
''' made in the other. Load hides one option for the HGM9410N/LT controller, sets localized text and
''' reads the config. Re-enabling the form reads or writes according to ReadValueFlag, and closing
''' always writes back.
''' </summary>
Public Class Frm_Switch


    ''' <summary>
    ''' Despite the Mains names, Handles Me binds these handlers to this form's own events. Nothing
    ''' happens when the form is disabled; only the change to enabled triggers a read or a write.
    ''' </summary>
    Private Sub Frm_Mains_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled = True Then
            If ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_Mains_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Closing always pushes the control values into the config, so edits are kept even if the
        ' form is never re-enabled.
        WriteValue()
    End Sub

    Private Sub Frm_Mains_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' CheckBox4 is only hidden, not skipped, so its Checked state still round-trips entry 6
        ' through ReadValue and WriteValue.
        If ContrConfigName = "HGM9410N/LT" Then
            Me.CheckBox4.Visible = False
        End If
        Call Linguister()
        ReadValue()
    End Sub

    Private Sub ReadValue()
        ' An exception, for example from a ConfigList with fewer than eight entries, stops the
        ' remaining assignments and shows a message. Controls set before the failure keep their
        ' new values.
        Try
            Me.EditConfig_1.CValue = BigConfig_Switch.ConfigList(1).IndataValue
            Me.EditConfig_2.CValue = BigConfig_Switch.ConfigList(2).IndataValue
            Me.EditConfig_3.CValue = BigConfig_Switch.ConfigList(3).IndataValue
            ' Entry 0 goes to EditConfig_4, not EditConfig_1.
            Me.EditConfig_4.CValue = BigConfig_Switch.ConfigList(0).IndataValue
            ' Entries 5 and 4 are swapped relative to the checkbox numbers: entry 5 drives
            ' CheckBox3 and entry 4 drives CheckBox2.
            Me.CheckBox3.Checked = IIf(BigConfig_Switch.ConfigList(5).IndataValue = 1, True, False)
            Me.CheckBox2.Checked = IIf(BigConfig_Switch.ConfigList(4).IndataValue = 1, True, False)
            Me.CheckBox4.Checked = IIf(BigConfig_Switch.ConfigList(6).IndataValue = 1, True, False)
            Me.CheckBox1.Checked = IIf(BigConfig_Switch.ConfigList(7).IndataValue = 1, True, False)

        Catch ex As Exception
            MsgBox(Me.Text + " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub WriteValue()
        ' As in ReadValue, a failure part way through leaves the earlier entries already
        ' overwritten and the later ones unchanged.
        Try
            BigConfig_Switch.ConfigList(1).IndataValue = Me.EditConfig_1.CValue
            BigConfig_Switch.ConfigList(2).IndataValue = Me.EditConfig_2.CValue
            BigConfig_Switch.ConfigList(3).IndataValue = Me.EditConfig_3.CValue
            BigConfig_Switch.ConfigList(0).IndataValue = Me.EditConfig_4.CValue
            ' A checked box is stored as 1 and an unchecked one as 0, which matches the equals-1
            ' test ReadValue uses to restore it.
            BigConfig_Switch.ConfigList(5).IndataValue = IIf(Me.CheckBox3.Checked, 1, 0)
            BigConfig_Switch.ConfigList(4).IndataValue = IIf(Me.CheckBox2.Checked, 1, 0)
            BigConfig_Switch.ConfigList(6).IndataValue = IIf(Me.CheckBox4.Checked, 1, 0)
            BigConfig_Switch.ConfigList(7).IndataValue = IIf(Me.CheckBox1.Checked, 1, 0)

        Catch ex As Exception
            MsgBox(Me.Text + " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Sub Linguister()
        ' CH and TW get Chinese text; any other Language value falls through to English.
        If Language = _Language.CH Then
            Me.GroupBox6.Text = "开关设置"
            Me.EditConfig_1.CName = "合闸时间"
            Me.EditConfig_2.CName = "分闸时间"
            Me.EditConfig_3.CName = "检测时间"
            Me.EditConfig_4.CName = "转换时间"
            Me.CheckBox3.Text = "分闸检测"
            Me.CheckBox2.Text = "转换失败警告"
            Me.CheckBox4.Text = "市电失败立即跳闸"
            Me.CheckBox1.Text = "停机模式MB控制"
        ElseIf Language = _Language.TW Then
            Me.GroupBox6.Text = "開關設置"
            Me.EditConfig_1.CName = "合閘時間"
            Me.EditConfig_2.CName = "分閘時間"
            Me.EditConfig_3.CName = "檢測時間"
            Me.EditConfig_4.CName = "轉換時間"
            Me.CheckBox3.Text = "分閘檢測"
            Me.CheckBox2.Text = "轉換失敗警告"
            Me.CheckBox4.Text = "市電失敗立即跳閘"
            Me.CheckBox1.Text = "停機模式MB控制"
        Else
            Me.GroupBox6.Text = "Switch"
            Me.EditConfig_1.CName = "Close Time"
            Me.EditConfig_2.CName = "Open Time"
            Me.EditConfig_3.CName = "Check Time"
            Me.EditConfig_4.CName = "Transfer Time"
            Me.CheckBox3.Text = "Open Check"
            Me.CheckBox2.Text = "Check Fail Warn"
            Me.CheckBox4.Text = "Immediate Mains Dropout"
            Me.CheckBox1.Text = "MB at Stop Mode"
        End If
    End Sub

    Private Sub EditConfig_4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_4.Load

    End Sub


End Class
