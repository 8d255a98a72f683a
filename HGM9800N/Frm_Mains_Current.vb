' Edits five mains current and power settings held in BigConfig_4300.ConfigList entries 63 to 67,
' shown through one combo box and four EditConfig controls. Load fills the combo, sets the
' captions for the current language, then copies the stored values into the controls. WriteValue
' copies the controls back into the same entries. The shared ReadValueFlag decides which way
' values move when the form is re-enabled, and closing the form always writes back.
Imports NorleNix.Common

Public Class Frm_Mains_Current
    ''' <summary>
    ''' Runs only when the form becomes enabled, not when it is disabled, so each re-enable either
    ''' refreshes the controls from the config or saves them into it.
    ''' </summary>
    Private Sub Frm_Mains_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled = True Then                   '可视状态时，从界面值显示到控件上
            If ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Saves the values on close, so edits are kept even if the form is never re-enabled.
    ''' </summary>
    Private Sub Frm_Mains_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Sub Frm_Mains_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The combo must be filled before ReadValue, because setting SelectedIndex needs existing
        ' items.
        Call Common_9800N.AddComboItem(Me.ComboBox1, ParaSet_9800N.ActionType_C, ParaSet_9800N.ActionType_TW, ParaSet_9800N.ActionType_E)

        '========框体语言==============================================
        Call Linguister()

        ReadValue()
    End Sub

    Private Sub ReadValue()
        Try
            ' A stored action value outside the combo list leaves no selection, so the four values
            ' below still load and WriteValue keeps the stored action.
            Me.ComboBox1.SelectedIndex = IIf(BigConfig_4300.ConfigList(67).IndataValue < Me.ComboBox1.Items.Count, BigConfig_4300.ConfigList(67).IndataValue, -1) '动作选择 
            Me.EditConfig_1.CValue = BigConfig_4300.ConfigList(64).IndataValue '满载有功功率
            Me.EditConfig_2.CValue = BigConfig_4300.ConfigList(65).IndataValue '满载无功功率
            Me.EditConfig_3.CValue = BigConfig_4300.ConfigList(66).IndataValue '限制值
            Me.EditConfig_0.CValue = BigConfig_4300.ConfigList(63).IndataValue 'CT初级电流
        Catch ex As Exception
            ' Any exception skips the remaining assignments, so those controls keep their earlier
            ' values.
            MsgBox(Me.Text + " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            ' Skipping the write when there is no selection (-1) leaves entry 67 unchanged instead
            ' of storing -1.
            If Me.ComboBox1.SelectedIndex >= 0 Then BigConfig_4300.ConfigList(67).IndataValue = Me.ComboBox1.SelectedIndex '动作选择
            BigConfig_4300.ConfigList(64).IndataValue = Me.EditConfig_1.CValue '满载有功功率
            BigConfig_4300.ConfigList(65).IndataValue = Me.EditConfig_2.CValue '满载无功功率
            BigConfig_4300.ConfigList(66).IndataValue = Me.EditConfig_3.CValue '限制值
            BigConfig_4300.ConfigList(63).IndataValue = Me.EditConfig_0.CValue 'CT初级电流
        Catch ex As Exception
            MsgBox(Me.Text + " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    ''' <summary>
    ''' Linguister - 汉化字符显示
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Linguister()
        ' Any language other than Ch_ or TW_ falls through to the English captions.
        If Language = _Language.Ch_ Then
            Me.GroupBox1.Text = "市电电流/功率"
            Me.GroupBox2.Text = "市电功率输出报警限制"
            Me.EditConfig_0.CName = "CT初级电流"
            Me.EditConfig_1.CName = "满载有功功率"
            Me.EditConfig_2.CName = "满载无功功率"
            Me.EditConfig_3.CName = "限制值"
            Me.Label1.Text = "动作"
        ElseIf Language = _Language.TW_ Then
            Me.GroupBox1.Text = "市電電流/功率"
            Me.GroupBox2.Text = "市電功率輸出報警限制"
            Me.EditConfig_0.CName = "CT初級電流"
            Me.EditConfig_1.CName = "滿載有功功率"
            Me.EditConfig_2.CName = "滿載無功功率"
            Me.EditConfig_3.CName = "限制值"
            Me.Label1.Text = "動作"
        Else
            Me.GroupBox1.Text = "Mains Current/Power"
            Me.GroupBox2.Text = "Output Power Limit"
            Me.EditConfig_0.CName = "CTPrimary(L1)"
            Me.EditConfig_1.CName = "Full kW Rating"
            Me.EditConfig_2.CName = "Full kvar Rating"
            Me.EditConfig_3.CName = "Trip"
            Me.Label1.Text = "Action"
        End If
    End Sub
End Class
