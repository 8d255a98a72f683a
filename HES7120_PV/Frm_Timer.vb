''' <summary>
''' A settings form for eight start and stop timer values kept in the shared
''' Define_HES7120_PV.BigConfig_Timer.ConfigList, each shown in its own editor control. On load it
''' sets captions for the current language and then fills the editors from the list. When the form
''' is enabled again, ReadValueFlag decides whether the editors are refreshed from the list or their
''' values are pushed into it. Closing always writes the editor values back, so the shared list
''' keeps the edits after the form is gone.
''' </summary>
Public Class Frm_Timer

#Region "Windows 窗体设计器生成的代码"

    ''' <summary>
    ''' Only the transition to enabled acts: True reloads the editors, False saves them, and
    ''' disabling the form changes nothing.
    ''' </summary>
    Private Sub Frm_Mains_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled = True Then
            If Define_HES7120_PV.ReadValueFlag = True Then
                Call ReadValue()
            Else
                Call WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_Mains_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call WriteValue()
    End Sub

    Private Sub Frm_Mains_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Linguister()
        Call ReadValue()
    End Sub

#End Region

    ''' <summary>
    ''' Editors do not map to list entries in order: EditConfig_8 holds entry 1 and EditConfig_5
    ''' holds entry 11, and entries 4, 6, 7 and 9 are not shown here. WriteValue uses the same
    ''' pairing in reverse, so the two must change together.
    ''' </summary>
    Private Sub ReadValue()
        Try
            EditConfig_1.CValue = Define_HES7120_PV.BigConfig_Timer.ConfigList(0).IndataValue
            EditConfig_2.CValue = Define_HES7120_PV.BigConfig_Timer.ConfigList(2).IndataValue
            EditConfig_3.CValue = Define_HES7120_PV.BigConfig_Timer.ConfigList(3).IndataValue
            EditConfig_4.CValue = Define_HES7120_PV.BigConfig_Timer.ConfigList(5).IndataValue
            EditConfig_8.CValue = Define_HES7120_PV.BigConfig_Timer.ConfigList(1).IndataValue
            EditConfig_9.CValue = Define_HES7120_PV.BigConfig_Timer.ConfigList(8).IndataValue
            EditConfig_11.CValue = Define_HES7120_PV.BigConfig_Timer.ConfigList(10).IndataValue
            EditConfig_5.CValue = Define_HES7120_PV.BigConfig_Timer.ConfigList(11).IndataValue
        Catch ex As Exception
            MsgBox(Me.Text & " - ReadValue() Error!", vbInformation, "提示")
        End Try
    End Sub
    Private Sub WriteValue()
        Try
            Define_HES7120_PV.BigConfig_Timer.ConfigList(0).IndataValue = EditConfig_1.CValue
            Define_HES7120_PV.BigConfig_Timer.ConfigList(2).IndataValue = EditConfig_2.CValue
            Define_HES7120_PV.BigConfig_Timer.ConfigList(3).IndataValue = EditConfig_3.CValue
            Define_HES7120_PV.BigConfig_Timer.ConfigList(5).IndataValue = EditConfig_4.CValue
            Define_HES7120_PV.BigConfig_Timer.ConfigList(1).IndataValue = EditConfig_8.CValue
            Define_HES7120_PV.BigConfig_Timer.ConfigList(8).IndataValue = EditConfig_9.CValue
            Define_HES7120_PV.BigConfig_Timer.ConfigList(10).IndataValue = EditConfig_11.CValue
            Define_HES7120_PV.BigConfig_Timer.ConfigList(11).IndataValue = EditConfig_5.CValue
        Catch ex As Exception
            MsgBox(Me.Text & " - WriteValue() Error!", vbInformation, "提示")
        End Try
    End Sub
    ''' <summary>
    ''' Traditional Chinese gets its own captions, and any language other than the two Chinese
    ''' settings falls back to English.
    ''' </summary>
    Public Sub Linguister()
        If NorleNix.Common.Language = NorleNix.Common._Language.Chinese Then
            Me.GroupBox6.Text = "开机定时器"
            Me.EditConfig_1.CName = "开机延时"
            Me.EditConfig_2.CName = "预热时间"
            Me.EditConfig_3.CName = "开机时间"
            Me.EditConfig_4.CName = "开机等待时间"

            Me.GroupBox1.Text = "停机定时器"
            Me.EditConfig_8.CName = "停机延时"
            Me.EditConfig_9.CName = "散热时间"
            Me.EditConfig_11.CName = "停机时间"
            Me.EditConfig_5.CName = "等待停机时间"
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.TWChinese Then
            Me.GroupBox6.Text = "開機定時器"
            Me.EditConfig_1.CName = "開機延時"
            Me.EditConfig_2.CName = "預熱時間"
            Me.EditConfig_3.CName = "開機時間"
            Me.EditConfig_4.CName = "開機等待時間"

            Me.GroupBox1.Text = "停機定時器"
            Me.EditConfig_8.CName = "停機延時"
            Me.EditConfig_9.CName = "散熱時間"
            Me.EditConfig_11.CName = "停機時間"
            Me.EditConfig_5.CName = "等待停機時間"
        Else
            Me.GroupBox6.Text = "Start Timers"
            Me.EditConfig_1.CName = "Start Delay"
            Me.EditConfig_2.CName = "Preheat Delay"
            Me.EditConfig_3.CName = "Starting Time"
            Me.EditConfig_4.CName = "Wait For Start Time"

            Me.GroupBox1.Text = "Stopping Timers"
            Me.EditConfig_8.CName = "Return Delay"
            Me.EditConfig_9.CName = "Cooling Time"
            Me.EditConfig_11.CName = "Stopping Time"
            Me.EditConfig_5.CName = "Wait Stop Time"
        End If

    End Sub
End Class
