' Edits the synchronisation-check settings held in BigConfig_Sync.ConfigList, entries 0 to 8,
' through two check boxes, six EditConfig controls and a combo box. Load fills the combo, sets the
' labels for the current language, then copies the stored values into the controls. The shared
' ReadValueFlag decides the direction each time the form is re-enabled: it either reloads the
' controls from the list or pushes the controls into it. Closing the form always writes the
' controls back. Check boxes are stored as 1 or 0.
Imports NorleNix
Public Class Frm_2SyncCheck

    ''' <summary>
    ''' Only the change to enabled does anything; disabling the form neither reads nor writes.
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

    Private Sub Frm_SyncCheck_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Writing on close keeps any edits in the list even if the form is closed without any
        ' other save step.
        WriteValue()
    End Sub

    Private Sub Frm_SyncCheck_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The items must exist before ReadValue runs, because it selects the stored action by its
        ' item index.
        Call Common_9400N.AddComboItem(ComboBox1, ParaSet_9400N.Action_C, ParaSet_9400N.Action_TW, ParaSet_9400N.Action_E)

        Call Linguister()

        ReadValue()
    End Sub

    Private Sub ReadValue()
        Try
            ' Only a stored 1 shows as checked. Any other value, for example 2, shows as unchecked
            ' and is written back as 0.
            Me.CheckBox1.Checked = IIf(Global.HGM9400N.BigConfig_Sync.ConfigList(0).IndataValue = 1, True, False)

            Me.EditConfig_2.CValue = BigConfig_Sync.ConfigList(1).IndataValue
            Me.EditConfig_3.CValue = BigConfig_Sync.ConfigList(2).IndataValue
            Me.EditConfig_4.CValue = BigConfig_Sync.ConfigList(3).IndataValue
            Me.EditConfig_5.CValue = BigConfig_Sync.ConfigList(4).IndataValue

            ' The list indices do not follow the control order: 7 and 8 feed EditConfig_6 and
            ' EditConfig_7, 5 feeds the combo and 6 feeds CheckBox2.
            Me.EditConfig_6.CValue = BigConfig_Sync.ConfigList(7).IndataValue
            Me.EditConfig_7.CValue = BigConfig_Sync.ConfigList(8).IndataValue
            Me.CheckBox2.Checked = IIf(BigConfig_Sync.ConfigList(6).IndataValue = 1, True, False)
            ' The stored value is used directly as the item index. An out-of-range value throws
            ' and leaves the combo with no selection, so the stored value is kept on write.
            Me.ComboBox1.SelectedIndex = -1
            Me.ComboBox1.SelectedIndex = BigConfig_Sync.ConfigList(5).IndataValue
          
        Catch ex As Exception
            ' An exception stops the copy partway. Controls set before the error keep their new
            ' values, and the later ones keep their old values.
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    Private Sub WriteValue()
        Try

            BigConfig_Sync.ConfigList(0).IndataValue = IIf(Me.CheckBox1.Checked, 1, 0)

            BigConfig_Sync.ConfigList(1).IndataValue = Me.EditConfig_2.CValue
            BigConfig_Sync.ConfigList(2).IndataValue = Me.EditConfig_3.CValue
            BigConfig_Sync.ConfigList(3).IndataValue = Me.EditConfig_4.CValue
            BigConfig_Sync.ConfigList(4).IndataValue = Me.EditConfig_5.CValue

            BigConfig_Sync.ConfigList(7).IndataValue = Me.EditConfig_6.CValue
            BigConfig_Sync.ConfigList(8).IndataValue = Me.EditConfig_7.CValue
            ' An index of -1 means nothing is selected. Skipping the write in that case leaves the
            ' stored action as it was.
            If Me.ComboBox1.SelectedIndex >= 0 Then
                BigConfig_Sync.ConfigList(5).IndataValue = Me.ComboBox1.SelectedIndex
            End If
            BigConfig_Sync.ConfigList(6).IndataValue = IIf(Me.CheckBox2.Checked, 1, 0)
        Catch ex As Exception
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub Linguister()
        ' Any language other than the two Chinese variants gets the English labels.
        If Common.Language = Common._Language.简体中文 Then
            Me.CheckBox1.Text = "检测使能设置"
            Me.EditConfig_2.CName = "同步电压差"
            Me.EditConfig_3.CName = "同步正频差"
            Me.EditConfig_4.CName = "同步负频差"
            Me.EditConfig_5.CName = "同步相角差"
            Me.EditConfig_6.CName = "同步失败延时"
            Me.EditConfig_7.CName = "合分闸检测时间"
            Me.Label1.Text = "同步失败动作"
            Me.CheckBox2.Text = "同步失败转换"
        ElseIf Common.Language = Common._Language.繁体中文 Then
            Me.CheckBox1.Text = "檢測使能設置"
            Me.EditConfig_2.CName = "同步電壓差"
            Me.EditConfig_3.CName = "同步正頻差"
            Me.EditConfig_4.CName = "同步負頻差"
            Me.EditConfig_5.CName = "同步相角差"
            Me.EditConfig_6.CName = "同步失敗延時"
            Me.EditConfig_7.CName = "合分閘檢測時間"
            Me.Label1.Text = "同步失敗動作"
            Me.CheckBox2.Text = "同步失敗轉換"
        Else
            Me.CheckBox1.Text = "Check Enable"
            Me.EditConfig_2.CName = "Voltage Difference"
            Me.EditConfig_3.CName = "Positive Freq Difference"
            Me.EditConfig_4.CName = "Negative Freq Difference"
            Me.EditConfig_5.CName = "Phase Angle Difference"
            Me.EditConfig_6.CName = "Fail Sync Delay"
            Me.EditConfig_7.CName = "Fail Transl. Time"
            Me.Label1.Text = "Fail to Sync Action"
            Me.CheckBox2.Text = "Fail Close Enable"
        End If

    End Sub

End Class
