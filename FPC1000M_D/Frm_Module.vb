''' <summary>
''' Keeps a motor-control settings form in step with the shared BigConfig_2700.ConfigList entries 0
''' through 8. ReadValue copies list values into two combos, six edit controls and a checkbox.
''' WriteValue copies them back using the same index mapping, so the two methods must be changed
''' together. Load fills the combos, sets captions by language, then reads. Re-enabling the form
''' reads or writes depending on ReadValueFlag, and closing always writes.
''' </summary>
Public Class Frm_Module

    ''' <summary>
    ''' Acts only when the form becomes enabled; becoming disabled triggers no read or write.
    ''' </summary>
    Private Sub Frm_Module_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_Module_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        WriteValue()
    End Sub

    ''' <summary>
    ''' The combo items must be added before ReadValue sets SelectedIndex. An index beyond the items
    ''' leaves its combo as it is.
    ''' </summary>
    Private Sub Frm_Module_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call AddComboItem(ComboBox2, SDModule_C, SDModule_TW, SDModule_E)
        Call AddComboItem(ComboBox1, FirstConfig_C, FirstConfig_TW, FirstConfig_E)
        Linguister()
        ReadValue()
    End Sub

    Private Sub ReadValue()
        Try
            Common_FPC1000M_D.SetComboIndex(ComboBox2, BigConfig_2700.ConfigList(0).IndataValue)
            Common_FPC1000M_D.SetComboIndex(ComboBox1, BigConfig_2700.ConfigList(8).IndataValue)

            ' The list order is not the control order: entries 6, 5 and 4 feed EditConfig_3,
            ' EditConfig_4 and EditConfig_5.
            EditConfig_1.CValue = BigConfig_2700.ConfigList(1).IndataValue
            EditConfig_2.CValue = BigConfig_2700.ConfigList(2).IndataValue
            EditConfig_3.CValue = BigConfig_2700.ConfigList(6).IndataValue
            EditConfig_4.CValue = BigConfig_2700.ConfigList(5).IndataValue
            EditConfig_5.CValue = BigConfig_2700.ConfigList(4).IndataValue
            EditConfig_6.CValue = BigConfig_2700.ConfigList(7).IndataValue

            ' Only a stored 1 checks the box. Any other value, such as 2, reads as unchecked and
            ' is later written back as 0 by WriteValue.
            Me.CheckBox1.Checked = IIf(BigConfig_2700.ConfigList(3).IndataValue = 1, True, False)
        Catch ex As Exception
            ' Controls assigned before the failing line keep their new values.
            MsgBox(Me.Text + " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            ' SelectedIndex is stored as is, so a combo with no selection writes -1.
            BigConfig_2700.ConfigList(0).IndataValue = ComboBox2.SelectedIndex
            BigConfig_2700.ConfigList(8).IndataValue = ComboBox1.SelectedIndex

            BigConfig_2700.ConfigList(1).IndataValue = EditConfig_1.CValue
            BigConfig_2700.ConfigList(2).IndataValue = EditConfig_2.CValue
            BigConfig_2700.ConfigList(6).IndataValue = EditConfig_3.CValue
            BigConfig_2700.ConfigList(5).IndataValue = EditConfig_4.CValue
            BigConfig_2700.ConfigList(4).IndataValue = EditConfig_5.CValue

            BigConfig_2700.ConfigList(3).IndataValue = IIf(CheckBox1.Checked, 1, 0)
            BigConfig_2700.ConfigList(7).IndataValue = EditConfig_6.CValue
        Catch ex As Exception
            ' Entries written before the error keep their new values, and later ones keep their
            ' old values.
            MsgBox(Me.Text + " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub


    Private Sub Linguister()
        ' The TW branch is empty, so those captions keep their designer text; any other language
        ' gets English.
        If NorleNix.Common.Language = NorleNix.Common._Language.C Then
            GroupBox1.Text = "电机控制"
            Label2.Text = "星三角起动方式"
            Label1.Text = "初试引导配置"

            EditConfig_1.CName = "起动延时"
            EditConfig_2.CName = "延迟线圈延时"
            EditConfig_4.CName = "运行测试持续"
            EditConfig_6.CName = "起动失败延时"

            CheckBox1.Text = "自动停机"
            EditConfig_5.CName = "自动停机延时"

            EditConfig_3.CName = "电磁阀输出延时"
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.TW Then
        Else
            GroupBox1.Text = "Moto Control"
            Label2.Text = "Start Type"
            Label1.Text = "First Start Up"

            EditConfig_1.CName = "Start Delay"
            EditConfig_2.CName = "Delay Coil"
            EditConfig_4.CName = "Test Test Keep"
            EditConfig_6.CName = "Start Fail Delay"

            CheckBox1.Text = "Auto Stop"
            EditConfig_5.CName = "Auto Stop Delay"

            EditConfig_3.CName = "SV Output Delay"
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' This also runs when ReadValue changes Checked, so the panel follows the loaded value.
        Panel7.Enabled = CheckBox1.Checked
    End Sub
End Class
