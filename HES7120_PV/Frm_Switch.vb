''' <summary>
''' Edits switch settings held in entries 1, 2 and 5 of BigConfig_Switch.ConfigList through two edit
''' controls and a checkbox. On load it sets captions for the current language, then copies the
''' config values into the controls, and on closing it copies them back. When re-enabled,
''' ReadValueFlag decides which way values flow.
''' </summary>
Public Class Frm_Switch

    ''' <summary>
    ''' Acts only when the form becomes enabled; disabling does nothing.
    ''' </summary>
    Private Sub Frm_Mains_EnabledChanged(sender As Object, e As EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_Mains_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Sub Frm_Mains_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Linguister()
        ReadValue()
    End Sub

    Private Sub ReadValue()
        Try
            EditConfig_1.CValue = BigConfig_Switch.ConfigList(1).IndataValue
            EditConfig_2.CValue = BigConfig_Switch.ConfigList(2).IndataValue
            ' Only a stored value of exactly 1 checks the box; 0, 2 or any other value leaves it
            ' unchecked.
            CheckBox3.Checked = IIf(BigConfig_Switch.ConfigList(5).IndataValue = 1, True, False)
        Catch ex As Exception
            ' Controls assigned before the failing line keep their new values.
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            BigConfig_Switch.ConfigList(1).IndataValue = EditConfig_1.CValue
            BigConfig_Switch.ConfigList(2).IndataValue = EditConfig_2.CValue
            ' Stores 1 when checked and 0 otherwise, the reverse of ReadValue's mapping.
            BigConfig_Switch.ConfigList(5).IndataValue = IIf(CheckBox3.Checked = True, 1, 0)
        Catch ex As Exception
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Public Sub Linguister()
        ' Any language other than Simplified or Traditional Chinese falls back to English.
        If NorleNix.Common.Language = NorleNix.Common._Language.Sc Then
            Me.GroupBox6.Text = "开关设置"
            EditConfig_1.CName = "合闸时间"
            EditConfig_2.CName = "分闸时间"
            CheckBox3.Text = "分闸检测"
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.Tc Then
            Me.GroupBox6.Text = "開關設置"
            EditConfig_1.CName = "合閘時間"
            EditConfig_2.CName = "分閘時間"
            CheckBox3.Text = "分閘檢測"
        Else
            Me.GroupBox6.Text = "Switch"
            EditConfig_1.CName = "Close Time"
            EditConfig_2.CName = "Open Time"
            CheckBox3.Text = "Open Detection"
        End If
    End Sub

    Private Sub EditConfig_4_Load(sender As Object, e As EventArgs)

    End Sub
End Class
