' Edits the switch section of the shared Define_9500N.BigConfig_Switch configuration: three time
' values and one on/off flag. On load, the form hides the checkbox for the HGM9510N configuration,
' sets captions for the current language, and fills the controls from the configuration. Each time
' the form becomes enabled, Define_9500N.ReadValueFlag decides whether to reload the controls or
' store their values into the configuration. Closing the form always writes the values back.
Imports NorleNix

Public Class Frm_Switch

    ''' <summary>
    ''' Acts only when the form turns enabled, so the flag's value at that moment decides the
    ''' direction.
    ''' </summary>
    Private Sub Frm_Mains_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If Define_9500N.ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub
    Private Sub Frm_Mains_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub
    Private Sub Frm_Mains_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Hiding the checkbox does not stop WriteValue from storing its state in entry 7.
        If Common.ContrConfigName = "HGM9510N" Then
            CheckBox1.Visible = False
        Else
            CheckBox1.Visible = True
        End If
        Linguister()
        ReadValue()
    End Sub

    ''' <summary>
    ''' Entries 1–3 go to the edit controls. Entry 7 checks the box only when it equals exactly 1,
    ''' so a value of 2 leaves it unchecked.
    ''' </summary>
    Private Sub ReadValue()
        Try
            EditConfig_1.CValue = Define_9500N.BigConfig_Switch.ConfigList(1).IndataValue
            EditConfig_2.CValue = Define_9500N.BigConfig_Switch.ConfigList(2).IndataValue
            EditConfig_3.CValue = Define_9500N.BigConfig_Switch.ConfigList(3).IndataValue
            CheckBox1.Checked = IIf(Define_9500N.BigConfig_Switch.ConfigList(7).IndataValue = 1, True, False)
        Catch ex As Exception
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same indices as ReadValue and stores the checkbox as 1 or 0. An exception skips the
    ''' remaining assignments.
    ''' </summary>
    Private Sub WriteValue()
        Try
            Define_9500N.BigConfig_Switch.ConfigList(1).IndataValue = EditConfig_1.CValue
            Define_9500N.BigConfig_Switch.ConfigList(2).IndataValue = EditConfig_2.CValue
            Define_9500N.BigConfig_Switch.ConfigList(3).IndataValue = EditConfig_3.CValue
            Define_9500N.BigConfig_Switch.ConfigList(7).IndataValue = IIf(CheckBox1.Checked, 1, 0)
        Catch ex As Exception
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Any language other than the two Chinese ones falls back to English.
    ''' </summary>
    Sub Linguister()
        If Common.Language = Common._Language.简体中文 Then
            GroupBox6.Text = "开关设置"
            EditConfig_1.CName = "合闸时间"
            EditConfig_2.CName = "分闸时间"
            EditConfig_3.CName = "检测时间"
            CheckBox1.Text = "停机模式MB控制"
        ElseIf Common.Language = Common._Language.繁体中文 Then
            GroupBox6.Text = "開關設置"
            EditConfig_1.CName = "合閘時間"
            EditConfig_2.CName = "分閘時間"
            EditConfig_3.CName = "檢測時間"
            CheckBox1.Text = "停機模式MB控制"
        Else
            GroupBox6.Text = "Switch"
            EditConfig_1.CName = "Close Time"
            EditConfig_2.CName = "Open Time"
            EditConfig_3.CName = "Check Time"
            CheckBox1.Text = "MB at Stop Mode"
        End If
    End Sub
End Class
