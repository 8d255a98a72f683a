''' <summary>
''' A settings form that copies seven sync-check values and one failure-action choice between its
''' edit controls and fixed entries of the shared BigConfig_Sync.ConfigList. Load fills the combo
''' and captions, then reads the stored values. Re-enabling the form either reloads or writes back,
''' depending on the global ReadValueFlag, and closing always writes back. ReadValue and WriteValue
''' must use the same index pairs (0–4, 57, 93 and 58) so that a read followed by a write keeps
''' every value.
''' </summary>
Public Class Frm_2SyncCheck

    ''' <summary>
    ''' This runs on both disabling and enabling, but only enabling acts. ReadValueFlag is set
    ''' outside this form: true pulls stored values into the controls, false pushes the controls'
    ''' values into the list.
    ''' </summary>
    Private Sub Frm_SyncCheck_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Because of this write, edits reach ConfigList without a separate save step, and a failure is
    ''' only reported in a message box.
    ''' </summary>
    Private Sub Frm_SyncCheck_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub
    Private Sub Frm_SyncCheck_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The items must exist before ReadValue sets SelectedIndex. With an empty list, any index
        ' of 0 or more would throw.
        AddComboItem(ComboBox1, Action_AsyCheck_C, Action_AsyCheck_TW, Action_AsyCheck_E)

        Linguister()
        ReadValue()

    End Sub
    Private Sub ReadValue()
        Try
            ' Entries 0–4 are contiguous, and the rest sit at 57, 93 and 58. These indices must
            ' match WriteValue's one for one.
            EditConfig_1.CValue = BigConfig_Sync.ConfigList(0).IndataValue
            EditConfig_2.CValue = BigConfig_Sync.ConfigList(1).IndataValue
            EditConfig_3.CValue = BigConfig_Sync.ConfigList(2).IndataValue
            EditConfig_4.CValue = BigConfig_Sync.ConfigList(3).IndataValue
            EditConfig_5.CValue = BigConfig_Sync.ConfigList(4).IndataValue


            EditConfig_6.CValue = BigConfig_Sync.ConfigList(57).IndataValue

            EditConfig_7.CValue = BigConfig_Sync.ConfigList(93).IndataValue

            ' An out-of-range value throws and leaves no selection, so WriteValue keeps the stored
            ' value.
            ComboBox1.SelectedIndex = -1
            ' The stored number is the item position, so 0, 1 and 2 select the three items in the
            ' order Load added them.
            ComboBox1.SelectedIndex = BigConfig_Sync.ConfigList(58).IndataValue


        Catch ex As Exception
            ' One failing entry skips every later assignment in the Try, so the remaining controls
            ' keep their previous values.
            MsgBox(Me.Text + " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            BigConfig_Sync.ConfigList(0).IndataValue = EditConfig_1.CValue
            BigConfig_Sync.ConfigList(1).IndataValue = EditConfig_2.CValue
            BigConfig_Sync.ConfigList(2).IndataValue = EditConfig_3.CValue
            BigConfig_Sync.ConfigList(3).IndataValue = EditConfig_4.CValue
            BigConfig_Sync.ConfigList(4).IndataValue = EditConfig_5.CValue


            BigConfig_Sync.ConfigList(57).IndataValue = EditConfig_6.CValue

            BigConfig_Sync.ConfigList(93).IndataValue = EditConfig_7.CValue

            ' An index of -1 means nothing is selected, for example after a failed read. In that
            ' case entry 58 keeps its old value rather than storing -1.
            If ComboBox1.SelectedIndex >= 0 Then
                BigConfig_Sync.ConfigList(58).IndataValue = ComboBox1.SelectedIndex
            End If

        Catch ex As Exception
            MsgBox(Me.Text + " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try

    End Sub

    Private Sub Linguister()
        ' Both Chinese branches set the same captions, one in simplified and one in traditional
        ' script. Any other language falls back to English, and only labels change here.
        If NorleNix.Common.Language = NorleNix.Common._Language.Chinese Then

            EditConfig_1.CName = "不带电母排电压"
            EditConfig_2.CName = "同步电压差"
            EditConfig_3.CName = "同步正频差"
            EditConfig_4.CName = "同步负频差"
            EditConfig_5.CName = "同步相位差"

            EditConfig_6.CName = "同步失败时间"
            EditConfig_7.CName = "相位补偿"
            GroupBox1.Text = "同步检测"
            Label1.Text = "同步失败动作"
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.FanTi Then
            EditConfig_1.CName = "不帶電母排電壓"
            EditConfig_2.CName = "同步電壓差"
            EditConfig_3.CName = "同步正頻差"
            EditConfig_4.CName = "同步負頻差"
            EditConfig_5.CName = "同步相位差"
            EditConfig_6.CName = "同步失敗時間"
            EditConfig_7.CName = "相位補償"

            GroupBox1.Text = "同步檢測"
            Label1.Text = "同步失敗動作"
        Else
            EditConfig_1.CName = "Dead Bus Volt"
            EditConfig_2.CName = "Voltage Difference"
            EditConfig_3.CName = "Positive Freq Difference"
            EditConfig_4.CName = "Negative Freq Difference"
            EditConfig_5.CName = "Phase Angle Difference"

            EditConfig_6.CName = "Fail to Sync Delay"
            EditConfig_7.CName = "Phase Angle Offset"
            GroupBox1.Text = "Check Sync"
            Label1.Text = "Fail to Sync Action"

        End If

    End Sub

End Class
