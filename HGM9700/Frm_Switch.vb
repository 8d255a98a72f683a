' Binds three value editors and one checkbox to entries 1, 2, 3 and 7 of the shared
' Define_9700.BigConfig_Switch.ConfigList, with labels set by Linguister. Loading sets the labels
' and then copies the list into the controls; closing copies the controls back. Re-enabling the
' form moves data in the direction chosen by Define_9700.ReadValueFlag.
Imports NorleNix

Public Class Frm_Switch
    Private Sub Frm_Mains_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' Only the transition to enabled acts; disabling the form neither reads nor writes.
        If Me.Enabled Then
            ' True refreshes the controls from the shared list; false pushes the current control
            ' values into it.
            If Define_9700.ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub


    Private Sub Frm_Mains_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Every close writes back, so edits reach the shared list even without a later re-enable.
        WriteValue()
    End Sub





    Private Sub Frm_Mains_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Linguister()
        ReadValue()
    End Sub
    Private Sub ReadValue()
        Try

            EditConfig_1.CValue = Define_9700.BigConfig_Switch.ConfigList(1).IndataValue
            EditConfig_2.CValue = Define_9700.BigConfig_Switch.ConfigList(2).IndataValue
            EditConfig_3.CValue = Define_9700.BigConfig_Switch.ConfigList(3).IndataValue
            ' Only a stored value of exactly 1 checks the box; 0, 2 or any other value clears it.
            CheckBox1.Checked = IIf(Define_9700.BigConfig_Switch.ConfigList(7).IndataValue = 1, True, False)

        Catch ex As Exception
            ' Controls assigned before the failing entry keep their new values; the rest stay
            ' unchanged.
            MsgBox(Me.Text & " - ReadValue() Error!", vbInformation, "提示")
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            Define_9700.BigConfig_Switch.ConfigList(1).IndataValue = EditConfig_1.CValue
            Define_9700.BigConfig_Switch.ConfigList(2).IndataValue = EditConfig_2.CValue
            Define_9700.BigConfig_Switch.ConfigList(3).IndataValue = EditConfig_3.CValue
            ' Always stores 1 or 0, so a stored 2 read in as unchecked is written back as 0.
            Define_9700.BigConfig_Switch.ConfigList(7).IndataValue = IIf(CheckBox1.Checked = True, 1, 0)
        Catch ex As Exception
            MsgBox(Me.Text & " - WriteValue() Error!", vbInformation, "提示")
        End Try
    End Sub
    Public Sub Linguister()
        ' Any language other than CHN or TWN falls through to the English labels.
        If NorleNix.Common.Language = Common._Language.CHN Then
            Me.GroupBox6.Text = "开关设置"
            Me.EditConfig_1.CName = "合闸时间"
            Me.EditConfig_2.CName = "分闸时间"
            Me.EditConfig_3.CName = "检测时间"
            Me.CheckBox1.Text = "停机模式MB控制"
        ElseIf NorleNix.Common.Language = Common._Language.TWN Then
            Me.GroupBox6.Text = "開關設置"
            Me.EditConfig_1.CName = "合閘時間"
            Me.EditConfig_2.CName = "分閘時間"
            Me.EditConfig_3.CName = "檢測時間"
            Me.CheckBox1.Text = "停機模式MB控制"
        Else
            Me.GroupBox6.Text = "Switch"
            Me.EditConfig_1.CName = "Close Time"
            Me.EditConfig_2.CName = "Open Time"
            Me.EditConfig_3.CName = "Check Time"
            Me.CheckBox1.Text = "MB at Stop Mode"
        End If
    End Sub
End Class
