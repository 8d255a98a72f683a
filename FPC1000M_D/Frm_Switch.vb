''' <summary>
''' Moves switch settings between this form's controls and entries 0, 1, 3 and 5 of
''' BigConfig_6000T.ConfigList. On load it fills the two combo boxes, sets captions for the current
''' language, then reads stored values into the controls. Closing the form writes them back. Each
''' time the form becomes enabled, ReadValueFlag decides whether to read or write.
''' </summary>
Public Class Frm_Switch

    Private Sub Frm_Switch_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled = True Then
            If ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_Switch_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Writes on every close, so edits are saved even if the form is never re-enabled.
        WriteValue()
    End Sub

    Private Sub Frm_Switch_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AddComboItem(ComboBox3, ParaSet_FPC1000M_D.ZTZU_C, ParaSet_FPC1000M_D.ZTZU_TW, ParaSet_FPC1000M_D.ZTZU_E)
        AddComboItem(ComboBox1, ParaSet_FPC1000M_D.Switch_C, ParaSet_FPC1000M_D.Switch_TW, ParaSet_FPC1000M_D.Switch_E)
        Linguister()
        ReadValue()
    End Sub

    Private Sub ReadValue()
        Try
            ' Any exception ends the read, and controls set before it keep their new values.
            EditConfig_1.CValue = BigConfig_6000T.ConfigList(0).IndataValue        '合闸时间
            EditConfig_2.CValue = BigConfig_6000T.ConfigList(1).IndataValue      '分闸时间
            Common_FPC1000M_D.SetComboIndex(ComboBox3, BigConfig_6000T.ConfigList(3).IndataValue)
            ' Only a stored 1 checks the box; any other value, such as 2, clears it.
            CheckBox6.Checked = IIf(BigConfig_6000T.ConfigList(5).IndataValue = 1, True, False)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub WriteValue()
        Try
            ' CUShort throws for values below 0 or above 65535, and the catch then skips the later
            ' entries. Fractions are rounded, so 2.5 becomes 2.
            BigConfig_6000T.ConfigList(0).IndataValue = CUShort(EditConfig_1.CValue)
            BigConfig_6000T.ConfigList(1).IndataValue = CUShort(EditConfig_2.CValue)
            BigConfig_6000T.ConfigList(3).IndataValue = ComboBox3.SelectedIndex
            BigConfig_6000T.ConfigList(5).IndataValue = IIf(CheckBox6.Checked = True, 1, 0)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Linguister()
        ' Chinese is used only for the Ch setting; every other language gets the English captions.
        If NorleNix.Common.Language = NorleNix.Common._Language.Ch Then
            GroupBox1.Text = "开关设置"
            EditConfig_1.CName = "合闸时间"
            EditConfig_2.CName = "分闸时间"
            EditConfig_3.CName = "开关转换间隔"
            Label3.Text = "自投自复设置"
            Label1.Text = "开关类型设置"
            CheckBox6.Text = "持续合闸使能"
        Else
            GroupBox1.Text = "Switch"
            EditConfig_1.CName = "Close Time"
            EditConfig_2.CName = "Open Time"
            EditConfig_3.CName = "Transfer Time"
            Label3.Text = "AutoTrans/Restore"
            Label1.Text = "ATS Power"
            CheckBox6.Text = "Continually Close"
        End If
    End Sub

End Class
