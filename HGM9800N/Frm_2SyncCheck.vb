''' <summary>
''' Edits nine numeric settings and one choice that live in fixed entries of
''' BigConfig_4300.ConfigList. On load, the form fills the combo box with three items, sets captions
''' for the current language, and then copies the stored values into the controls through ReadValue.
''' WriteValue copies the same values back the other way. When the form is re-enabled, the shared
''' ReadValueFlag decides which direction runs, and closing the form always writes back. Both
''' methods use the same index pairs (0 to 4, 44, 82, 84 and 85 for the editors, and 45 for the
''' combo), so a new field has to be added to both in the same way.
''' </summary>
Public Class Frm_2SyncCheck

    ''' <summary>
    ''' This runs only when the form becomes enabled; disabling it does nothing. ReadValueFlag set
    ''' to True refreshes the controls from ConfigList, and False pushes the current control values
    ''' into it.
    ''' </summary>
    Private Sub Frm_SyncCheck_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled = True Then
            If (ReadValueFlag = True) Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The write-back here is unconditional, so edits reach ConfigList even when no enable change
    ''' follows them.
    ''' </summary>
    Private Sub Frm_SyncCheck_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    ''' <summary>
    ''' The order matters because ReadValue selects a combo item by index, so the items must be
    ''' added first.
    ''' </summary>
    Private Sub Frm_SyncCheck_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AddComboItem(Me.ComboBox1, Action_AsyCheck_C, Action_AsyCheck_TW, Action_AsyCheck_E)
        Linguister()
        ReadValue()
    End Sub

    ''' <summary>
    ''' An exception at any index skips every assignment after it, while the editors already filled
    ''' keep their new values. A single message box then names the form.
    ''' </summary>
    Private Sub ReadValue()
        Try
            EditConfig_1.CValue = BigConfig_4300.ConfigList(0).IndataValue
            EditConfig_2.CValue = BigConfig_4300.ConfigList(1).IndataValue
            EditConfig_3.CValue = BigConfig_4300.ConfigList(2).IndataValue
            EditConfig_4.CValue = BigConfig_4300.ConfigList(3).IndataValue
            EditConfig_5.CValue = BigConfig_4300.ConfigList(4).IndataValue
            EditConfig_6.CValue = BigConfig_4300.ConfigList(44).IndataValue
            EditConfig_7.CValue = BigConfig_4300.ConfigList(82).IndataValue
            EditConfig_8.CValue = BigConfig_4300.ConfigList(84).IndataValue
            EditConfig_9.CValue = BigConfig_4300.ConfigList(85).IndataValue
            ' The stored value becomes the list index directly, so the items added in Load must
            ' already exist. An out-of-range value throws into the Catch and leaves no selection,
            ' so WriteValue keeps the stored value; it is set last, so the fields above are loaded.
            ComboBox1.SelectedIndex = -1
            ComboBox1.SelectedIndex = BigConfig_4300.ConfigList(45).IndataValue
        Catch ex As Exception
            MsgBox(Me.Text + " - " + "ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' A failure part way through leaves the earlier ConfigList entries written and the later ones
    ''' unchanged.
    ''' </summary>
    Private Sub WriteValue()
        Try
            BigConfig_4300.ConfigList(0).IndataValue = EditConfig_1.CValue
            BigConfig_4300.ConfigList(1).IndataValue = EditConfig_2.CValue
            BigConfig_4300.ConfigList(2).IndataValue = EditConfig_3.CValue
            BigConfig_4300.ConfigList(3).IndataValue = EditConfig_4.CValue
            BigConfig_4300.ConfigList(4).IndataValue = EditConfig_5.CValue
            BigConfig_4300.ConfigList(44).IndataValue = EditConfig_6.CValue
            BigConfig_4300.ConfigList(82).IndataValue = EditConfig_7.CValue
            BigConfig_4300.ConfigList(84).IndataValue = EditConfig_8.CValue
            BigConfig_4300.ConfigList(85).IndataValue = EditConfig_9.CValue
            ' With no selection, SelectedIndex is -1, and entry 45 keeps its old value instead of
            ' receiving -1.
            If ComboBox1.SelectedIndex >= 0 Then
                BigConfig_4300.ConfigList(45).IndataValue = ComboBox1.SelectedIndex
            End If
        Catch ex As Exception
            MsgBox(Me.Text + " - " + "WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Any language value other than the two Chinese ones falls through to the English captions.
    ''' Only the captions change here; the stored values are left alone.
    ''' </summary>
    Private Sub Linguister()

        If (NorleNix.Common.Language = NorleNix.Common._Language.ZH_CN) Then
            Me.EditConfig_1.CName = "不带电母排电压"
            Me.EditConfig_2.CName = "同步电压差"
            Me.EditConfig_3.CName = "同步正频差"
            Me.EditConfig_4.CName = "同步负频差"
            Me.EditConfig_5.CName = "同步相角差"
            Me.EditConfig_6.CName = "同步失败时间"
            Me.EditConfig_7.CName = "相位补偿"
            Me.EditConfig_8.CName = "频率反馈系数"
            Me.EditConfig_9.CName = "电压反馈系数"

            Me.GroupBox1.Text = "同步检测"
            Me.Label1.Text = "同步失败动作"

        ElseIf (NorleNix.Common.Language = NorleNix.Common._Language.ZH_TW) Then
            Me.EditConfig_1.CName = "不帶電母排電壓"
            Me.EditConfig_2.CName = "同步電壓差"
            Me.EditConfig_3.CName = "同步正頻差"
            Me.EditConfig_4.CName = "同步負頻差"
            Me.EditConfig_5.CName = "同步相角差"
            Me.EditConfig_6.CName = "同步失敗時間"
            Me.EditConfig_7.CName = "相位補償"
            Me.EditConfig_8.CName = "頻率反饋係數"
            Me.EditConfig_9.CName = "電壓反饋係數"

            Me.GroupBox1.Text = "同步檢測"
            Me.Label1.Text = "同步失敗動作"
        Else
            Me.EditConfig_1.CName = "Dead Bus"
            Me.EditConfig_2.CName = "Voltage Difference"
            Me.EditConfig_3.CName = "Positive Freq Difference"
            Me.EditConfig_4.CName = "Negative Freq Difference"
            Me.EditConfig_5.CName = "Phase Angle Difference"
            Me.EditConfig_6.CName = "Fail to Sync Delay"
            Me.EditConfig_7.CName = "Phase Angle Offset"
            Me.EditConfig_8.CName = "Freq Feedback"
            Me.EditConfig_9.CName = "Voltage Feedback"

            Me.GroupBox1.Text = "Check Sync"
            Me.Label1.Text = "Fail to Sync Action"
        End If
    End Sub
End Class
