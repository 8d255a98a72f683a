''' <summary>
''' A form for editing sync-check settings held in BigConfig_Sync.ConfigList: seven editor controls
''' map to entries 0 to 4, 57 and 93, and the combo box maps to entry 58. On load it fills the
''' combo, sets captions for the current language, then copies stored values into the controls.
''' ReadValue and WriteValue are the two directions of one mapping and must use the same indices.
''' When the form is re-enabled, ReadValueFlag chooses the direction, and closing always writes
''' back. Errors in either direction show a message box instead of propagating.
''' </summary>
Public Class Frm_2SyncCheck

    ''' <summary>
    ''' Re-enabling is used as a refresh point: ReadValueFlag decides whether the controls reload
    ''' from the shared list or push their current values into it.
    ''' </summary>
    Private Sub Frm_SyncCheck_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If (Me.Enabled = True) Then
            If ReadValueFlag Then ReadValue() Else WriteValue()
        End If
    End Sub

    ''' <summary>
    ''' Saving on close keeps edits made since the last enable without a separate save step.
    ''' </summary>
    Private Sub Frm_SyncCheck_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    ''' <summary>
    ''' The combo items must exist before ReadValue sets SelectedIndex; otherwise any stored value
    ''' would be out of range and fall into the catch.
    ''' </summary>
    Private Sub Frm_SyncCheck_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Common_9700.AddComboItem(Me.ComboBox1, ParaSet_9700.Action_AsyCheck_C, ParaSet_9700.Action_AsyCheck_TW, ParaSet_9700.Action_AsyCheck_E)
        Linguister()

        ReadValue()
    End Sub

    Private Sub ReadValue()
        ' The list positions are fixed and not contiguous, for example the sixth editor uses entry
        ' 57, so changing one position here means changing it in WriteValue too.
        Try
            Me.EditConfig_1.CValue = BigConfig_Sync.ConfigList(0).IndataValue
            Me.EditConfig_2.CValue = BigConfig_Sync.ConfigList(1).IndataValue
            Me.EditConfig_3.CValue = BigConfig_Sync.ConfigList(2).IndataValue
            Me.EditConfig_4.CValue = BigConfig_Sync.ConfigList(3).IndataValue
            Me.EditConfig_5.CValue = BigConfig_Sync.ConfigList(4).IndataValue
            Me.EditConfig_6.CValue = BigConfig_Sync.ConfigList(57).IndataValue
            Me.EditConfig_7.CValue = BigConfig_Sync.ConfigList(93).IndataValue
            ' The stored value is used directly as the list position, so the item order from
            ' AddComboItem must match the stored codes. An out-of-range value throws into the
            ' catch, leaving the fields above already loaded and no selection, so WriteValue keeps
            ' the stored value.
            Me.ComboBox1.SelectedIndex = -1
            Me.ComboBox1.SelectedIndex = BigConfig_Sync.ConfigList(58).IndataValue

        Catch ex As Exception
            MsgBox(Me.Text + " - ReadValue() Error!", vbInformation, "提示")
        End Try
    End Sub

    Private Sub WriteValue()
        ' A failure partway leaves the entries before it written and the later ones unchanged;
        ' only a message is shown.
        Try
            BigConfig_Sync.ConfigList(0).IndataValue = Me.EditConfig_1.CValue
            BigConfig_Sync.ConfigList(1).IndataValue = Me.EditConfig_2.CValue
            BigConfig_Sync.ConfigList(2).IndataValue = Me.EditConfig_3.CValue
            BigConfig_Sync.ConfigList(3).IndataValue = Me.EditConfig_4.CValue
            BigConfig_Sync.ConfigList(4).IndataValue = Me.EditConfig_5.CValue
            BigConfig_Sync.ConfigList(57).IndataValue = Me.EditConfig_6.CValue
            BigConfig_Sync.ConfigList(93).IndataValue = Me.EditConfig_7.CValue
            ' If nothing is selected, the stored value is kept.
            If Me.ComboBox1.SelectedIndex >= 0 Then
                BigConfig_Sync.ConfigList(58).IndataValue = Me.ComboBox1.SelectedIndex
            End If

        Catch ex As Exception

            MsgBox(Me.Text + " - WriteValue() Error!", vbInformation, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Only captions change, not values; any language other than the two Chinese variants gets the
    ''' English text.
    ''' </summary>
    Private Sub Linguister()
        If NorleNix.Common.Language = NorleNix.Common._Language.Chinese Then
            Me.EditConfig_1.CName = "不带电母排电压"
            Me.EditConfig_2.CName = "同步电压差"
            Me.EditConfig_3.CName = "同步正频差"
            Me.EditConfig_4.CName = "同步负频差"
            Me.EditConfig_5.CName = "同步相位差"
            Me.EditConfig_6.CName = "同步失败时间"
            Me.EditConfig_7.CName = "相位补偿"
            Me.GroupBox1.Text = "同步检测"
            Me.Label1.Text = "同步失败动作"

        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.TradityenChinese Then
            Me.EditConfig_1.CName = "不帶電母排電壓"
            Me.EditConfig_2.CName = "同步電壓差"
            Me.EditConfig_3.CName = "同步正頻差"
            Me.EditConfig_4.CName = "同步負頻差"
            Me.EditConfig_5.CName = "同步相位差"
            Me.EditConfig_6.CName = "同步失敗時間"
            Me.EditConfig_7.CName = "相位補償"
            Me.GroupBox1.Text = "同步檢測"
            Me.Label1.Text = "同步失敗動作"

        Else
            Me.EditConfig_1.CName = "Dead Bus Volt"
            Me.EditConfig_2.CName = "Voltage Difference"
            Me.EditConfig_3.CName = "Positive Freq Difference"
            Me.EditConfig_4.CName = "Negative Freq Difference"
            Me.EditConfig_5.CName = "Phase Angle Difference"
            Me.EditConfig_6.CName = "Fail to Sync Delay"
            Me.EditConfig_7.CName = "Phase Angle Offset"
            Me.GroupBox1.Text = "Check Sync"
            Me.Label1.Text = "Fail to Sync Action"
        End If
    End Sub
End Class
