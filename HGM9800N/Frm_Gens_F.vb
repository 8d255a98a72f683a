' Binds a block of entries in BigConfig_1300.ConfigList to four check boxes and ten EditConfig
' fields on one form. ReadValue copies entries into the controls and WriteValue copies the
' controls back. Load, FormClosed and EnabledChanged decide when each copy runs. Each check box
' enables or disables the panel holding its related fields. Six of the fields display their raw
' value as a percentage and as Hz, scaled by ConfigList(4).
Imports NorleNix

Public Class Frm_Gens_F

#Region " Windows 窗体设计器生成的代码 "

    ''' <summary>
    ''' Holds a weak reference to each form created, so this list never keeps a closed form alive;
    ''' the SyncLock guards it against instances built on different threads.
    ''' </summary>
    Private Shared __ENCList As New System.Collections.Generic.List(Of WeakReference)
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()

        ' Registration happens before InitializeComponent, so the form is listed even if control
        ' setup throws.
        SyncLock __ENCList
            __ENCList.Add(New WeakReference(Me))
        End SyncLock

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()
    End Sub

#End Region

    ''' <summary>
    ''' When the form is enabled again, ReadValueFlag decides the direction: True reloads the
    ''' controls from ConfigList, and anything else pushes the controls back into it. Disabling the
    ''' form does nothing.
    ''' </summary>
    Private Sub Frm_Mains_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled = True Then
            If ReadValueFlag = True Then
                ReadValue()
            Else
                Call WriteValue()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Closing always saves, so edits reach ConfigList without any explicit save step.
    ''' </summary>
    Private Sub Frm_Mains_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call WriteValue()
    End Sub

    ''' <summary>
    ''' Captions are set before values are loaded.
    ''' </summary>
    Private Sub Frm_Mains_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Call Linguister()
        Call ReadValue()
    End Sub

#Region " 读取配置 "
    ''' <summary>
    ''' Indexes are zero-based and not contiguous: check boxes use 29, 33, 15 and 18; fields 1 to 3
    ''' use 30 to 32, fields 4 to 6 use 34 to 36, fields 7 and 8 use 16 and 17, and fields 9 and 10
    ''' use 19 and 20. WriteValue must keep exactly the same pairing.
    ''' </summary>
    Private Sub ReadValue()
        Try
            ' Only a stored 1 checks a box; 0 or any other value leaves it unchecked, so
            ' WriteValue will later save that entry as 0.
            CheckBox_1.Checked = IIf(BigConfig_1300.ConfigList(29).IndataValue = 1, True, False)          '发电过频告警      '30
            CheckBox_2.Checked = IIf(BigConfig_1300.ConfigList(33).IndataValue = 1, True, False)          '发电欠频告警      '34
            CheckBox_3.Checked = IIf(BigConfig_1300.ConfigList(15).IndataValue = 1, True, False)          '发电过频停机      '16
            CheckBox_4.Checked = IIf(BigConfig_1300.ConfigList(18).IndataValue = 1, True, False)          '发电欠频停机
            EditConfig_1.CValue = BigConfig_1300.ConfigList(30).IndataValue
            EditConfig_2.CValue = BigConfig_1300.ConfigList(31).IndataValue
            EditConfig_3.CValue = BigConfig_1300.ConfigList(32).IndataValue
            EditConfig_4.CValue = BigConfig_1300.ConfigList(34).IndataValue
            EditConfig_5.CValue = BigConfig_1300.ConfigList(35).IndataValue
            EditConfig_6.CValue = BigConfig_1300.ConfigList(36).IndataValue
            EditConfig_7.CValue = BigConfig_1300.ConfigList(16).IndataValue
            EditConfig_8.CValue = BigConfig_1300.ConfigList(17).IndataValue
            EditConfig_9.CValue = BigConfig_1300.ConfigList(19).IndataValue
            EditConfig_10.CValue = BigConfig_1300.ConfigList(20).IndataValue
            ' These handlers are called directly because CheckedChanged fires only when the state
            ' actually changes. If a loaded value matches the box's current state, its panel's
            ' Enabled state would otherwise stay stale.
            Call CheckBox_1_CheckedChanged(New Object, New System.EventArgs)
            Call CheckBox_2_CheckedChanged(New Object, New System.EventArgs)
            Call CheckBox_3_CheckedChanged(New Object, New System.EventArgs)
            Call CheckBox_4_CheckedChanged(New Object, New System.EventArgs)
        Catch ex As Exception
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
#End Region

#Region " 写入配置 "
    Private Sub WriteValue()
        Try
            ' Check boxes are stored as 1 or 0, never any other value.
            BigConfig_1300.ConfigList(29).IndataValue = IIf(CheckBox_1.Checked = True, 1, 0)                   '发电过频告警      '30
            BigConfig_1300.ConfigList(33).IndataValue = IIf(CheckBox_2.Checked = True, 1, 0)                   '发电欠频告警      '34
            BigConfig_1300.ConfigList(15).IndataValue = IIf(CheckBox_3.Checked = True, 1, 0)                   '发电过频停机      '16
            BigConfig_1300.ConfigList(18).IndataValue = IIf(CheckBox_4.Checked = True, 1, 0)                   '发电欠频停机
            BigConfig_1300.ConfigList(30).IndataValue = EditConfig_1.CValue
            BigConfig_1300.ConfigList(31).IndataValue = EditConfig_2.CValue
            BigConfig_1300.ConfigList(32).IndataValue = EditConfig_3.CValue
            BigConfig_1300.ConfigList(34).IndataValue = EditConfig_4.CValue
            BigConfig_1300.ConfigList(35).IndataValue = EditConfig_5.CValue
            BigConfig_1300.ConfigList(36).IndataValue = EditConfig_6.CValue
            BigConfig_1300.ConfigList(16).IndataValue = EditConfig_7.CValue
            BigConfig_1300.ConfigList(17).IndataValue = EditConfig_8.CValue
            BigConfig_1300.ConfigList(19).IndataValue = EditConfig_9.CValue
            BigConfig_1300.ConfigList(20).IndataValue = EditConfig_10.CValue
        Catch ex As Exception
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Common.Language selects the caption set, and any value other than the two Chinese options
    ''' falls back to English. Only captions change here, so the stored values are unaffected.
    ''' </summary>
    Public Sub Linguister()
        If Common.Language = Common._Language._0_chinese Then
            CheckBox_1.Text = "发电过频警告"
            CheckBox_2.Text = "发电欠频警告"
            CheckBox_3.Text = "发电过频停机"
            CheckBox_4.Text = "发电欠频停机"
            EditConfig_1.CName = "设置值"
            EditConfig_2.CName = "返回值"
            EditConfig_3.CName = "延时值"
            EditConfig_4.CName = "设置值"
            EditConfig_5.CName = "返回值"
            EditConfig_6.CName = "延时值"
            EditConfig_7.CName = "设置值"
            EditConfig_8.CName = "延时值"
            EditConfig_9.CName = "设置值"
            EditConfig_10.CName = "延时值"
        ElseIf Common.Language = Common._Language._2_traditional Then
            CheckBox_1.Text = "發電過頻警告"
            CheckBox_2.Text = "發電欠頻警告"
            CheckBox_3.Text = "發電過頻停機"
            CheckBox_4.Text = "發電欠頻停機"
            EditConfig_1.CName = "設置值"
            EditConfig_2.CName = "返回值"
            EditConfig_3.CName = "延時值"
            EditConfig_4.CName = "設置值"
            EditConfig_5.CName = "返回值"
            EditConfig_6.CName = "延時值"
            EditConfig_7.CName = "設置值"
            EditConfig_8.CName = "延時值"
            EditConfig_9.CName = "設置值"
            EditConfig_10.CName = "延時值"
        Else
            CheckBox_1.Text = "Over Freq Warn"
            CheckBox_2.Text = "Under Freq Warn"
            CheckBox_3.Text = "Over Freq Shutdown"
            CheckBox_4.Text = "Under Fre Shutdown"
            EditConfig_1.CName = "SetVal"
            EditConfig_2.CName = "Return"
            EditConfig_3.CName = "Delay"
            EditConfig_4.CName = "SetVal"
            EditConfig_5.CName = "Return"
            EditConfig_6.CName = "Delay"
            EditConfig_7.CName = "SetVal"
            EditConfig_8.CName = "Delay"
            EditConfig_9.CName = "SetVal"
            EditConfig_10.CName = "Delay"
        End If
    End Sub

#Region "控件事件"
    ''' <summary>
    ''' CView shows CValue in tenths of a percent, followed by that percentage applied to
    ''' ConfigList(4). For example, CValue 1100 with ConfigList(4) at 500 gives 110.0 and
    ''' 500*1100/10000 = 55.0, so the field shows 110.0%(55.0Hz).
    ''' </summary>
    Private Sub EditConfig_1_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_1.CValueChange
        ' ConfigList(4) is read only when this value changes, so a later change to entry 4 does
        ' not refresh the text already shown.
        EditConfig_1.CView = Format(EditConfig_1.CValue / 10, "0.0") & "%(" & Format((BigConfig_1300.ConfigList(4).IndataValue * EditConfig_1.CValue) / 10000, "0.0") & "Hz)"
    End Sub

    ''' <summary>
    ''' Same display rule as field 1, applied to this field's own value. Fields 3, 6, 8 and 10 have
    ''' no handler here, so this form never sets their CView.
    ''' </summary>
    Private Sub EditConfig_2_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_2.CValueChange
        EditConfig_2.CView = Format(EditConfig_2.CValue / 10, "0.0") & "%(" & Format((BigConfig_1300.ConfigList(4).IndataValue * EditConfig_2.CValue) / 10000, "0.0") & "Hz)"
    End Sub

    Private Sub EditConfig_4_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_4.CValueChange
        EditConfig_4.CView = Format(EditConfig_4.CValue / 10, "0.0") & "%(" & Format((BigConfig_1300.ConfigList(4).IndataValue * EditConfig_4.CValue) / 10000, "0.0") & "Hz)"
    End Sub

    Private Sub EditConfig_5_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_5.CValueChange
        EditConfig_5.CView = Format(EditConfig_5.CValue / 10, "0.0") & "%(" & Format((BigConfig_1300.ConfigList(4).IndataValue * EditConfig_5.CValue) / 10000, "0.0") & "Hz)"
    End Sub

    Private Sub EditConfig_7_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_7.CValueChange
        EditConfig_7.CView = Format(EditConfig_7.CValue / 10, "0.0") & "%(" & Format((BigConfig_1300.ConfigList(4).IndataValue * EditConfig_7.CValue) / 10000, "0.0") & "Hz)"
    End Sub

    Private Sub EditConfig_9_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_9.CValueChange
        EditConfig_9.CView = Format(EditConfig_9.CValue / 10, "0.0") & "%(" & Format((BigConfig_1300.ConfigList(4).IndataValue * EditConfig_9.CValue) / 10000, "0.0") & "Hz)"
    End Sub

    ''' <summary>
    ''' Panel2 holds the fields tied to this check box. When it is disabled those fields cannot be
    ''' edited, but their values are still written by WriteValue.
    ''' </summary>
    Private Sub CheckBox_1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox_1.CheckedChanged
        Panel2.Enabled = CheckBox_1.Checked
    End Sub

    ''' <summary>
    ''' Panel3 follows CheckBox_2 in the same way.
    ''' </summary>
    Private Sub CheckBox_2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox_2.CheckedChanged
        Panel3.Enabled = CheckBox_2.Checked
    End Sub

    ''' <summary>
    ''' Panel4 follows CheckBox_3 in the same way.
    ''' </summary>
    Private Sub CheckBox_3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox_3.CheckedChanged
        Panel4.Enabled = CheckBox_3.Checked
    End Sub

    ''' <summary>
    ''' Panel5 follows CheckBox_4 in the same way.
    ''' </summary>
    Private Sub CheckBox_4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox_4.CheckedChanged
        Panel5.Enabled = CheckBox_4.Checked
    End Sub
#End Region


End Class
