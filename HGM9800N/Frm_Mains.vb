''' <summary>
''' Moves the mains settings between this form's controls and the shared lists
''' Define_9800N.BigConfig_1000 (entries 0, 3, 4, 24 and 25) and BigConfig_4300 (entry 57). Load
''' fills the supply-system combo box, sets the labels for the current language, and then reads the
''' stored values into the controls. Each time the form becomes enabled again,
''' Define_9800N.ReadValueFlag decides whether the controls are refreshed from the lists or copied
''' back into them. Closing the form always writes the values back.
''' </summary>
Public Class Frm_Mains

    ''' <summary>
    ''' This handler fires on every Enabled change but does nothing when the form is being disabled.
    ''' </summary>
    Private Sub Frm_Mains_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If (Me.Enabled = True) Then
            If (Define_9800N.ReadValueFlag = True) Then
                ReadValue()
            Else
                WriteValue()  '界面隐藏时
            End If
        End If
    End Sub

    Private Sub Frm_Mains_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Sub Frm_Mains_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The items must exist before ReadValue assigns SelectedIndex, because an index past the
        ' item count throws.
        Common_9800N.AddComboItem(ComboBox1, ParaSet_9800N.MainsType_C, ParaSet_9800N.MainsType_TW, ParaSet_9800N.MainsType_E)
        Linguister()
        ReadValue()
    End Sub

    ''' <summary>
    ''' 读系统界面参数值
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ReadValue()
        Try
            ' The stored value is used directly as the item index. An out-of-range value throws,
            ' which skips every assignment after it.
            ComboBox1.SelectedIndex = Define_9800N.BigConfig_1000.ConfigList(0).IndataValue
            EditConfig_1.CValue = Define_9800N.BigConfig_1000.ConfigList(3).IndataValue
            EditConfig_2.CValue = Define_9800N.BigConfig_1000.ConfigList(4).IndataValue
            EditConfig_3.CValue = Define_9800N.BigConfig_4300.ConfigList(57).IndataValue
            ' Only a stored value of exactly 1 checks the box, so a value such as 2 shows as
            ' unchecked.
            CheckBox2.Checked = IIf(Define_9800N.BigConfig_1000.ConfigList(24).IndataValue = 1, True, False)
            CheckBox5.Checked = IIf(Define_9800N.BigConfig_1000.ConfigList(25).IndataValue = 1, True, False)
        Catch ex As Exception
            ' The error is reported but not rethrown, so the controls that were not reached keep
            ' their old values.
            MsgBox(Text & " - ReadValue() Error!", vbInformation + vbOKOnly, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' 写系统界面参数值
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub WriteValue()
        Try
            ' If no item is selected, -1 is stored.
            Define_9800N.BigConfig_1000.ConfigList(0).IndataValue = ComboBox1.SelectedIndex
            Define_9800N.BigConfig_1000.ConfigList(3).IndataValue = EditConfig_1.CValue
            Define_9800N.BigConfig_1000.ConfigList(4).IndataValue = EditConfig_2.CValue
            Define_9800N.BigConfig_4300.ConfigList(57).IndataValue = EditConfig_3.CValue
            ' Only 1 or 0 is written back, so a stored 2 becomes 0 after a read and write.
            Define_9800N.BigConfig_1000.ConfigList(24).IndataValue = IIf(CheckBox2.Checked = True, 1, 0)
            Define_9800N.BigConfig_1000.ConfigList(25).IndataValue = IIf(CheckBox5.Checked = True, 1, 0)
        Catch ex As Exception
            MsgBox(Text & " - WriteValue() Error!", vbInformation + vbOKOnly, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' 多语言
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Linguister()
        ' Any language other than CN or Trandition gets the English text.
        If NorleNix.Common.Language = NorleNix.Common._Language.CN Then
            '本控件使用多语言
            GroupBox6.Text = "市电"
            Label1.Text = "供电系统"
            EditConfig_1.CName = "正常延时"
            EditConfig_2.CName = "异常延时"
            EditConfig_3.CName = "稳定时间"
            CheckBox2.Text = "缺相"
            CheckBox5.Text = "逆相"
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.Trandition Then
            GroupBox6.Text = "市電"
            Label1.Text = "供電系統"
            EditConfig_1.CName = "正常延時"
            EditConfig_2.CName = "異常延時"
            EditConfig_3.CName = "穩定時間"
            CheckBox2.Text = "缺相"
            CheckBox5.Text = "逆相"
        Else 'English
            GroupBox6.Text = "Mains"
            Label1.Text = "AC System"
            EditConfig_1.CName = "Normal Delay"
            EditConfig_2.CName = "Abnormal Delay"
            EditConfig_3.CName = "Stability Time"
            CheckBox2.Text = "Loss Of Phase"
            CheckBox5.Text = "Reverse Phase"
        End If
    End Sub
End Class
