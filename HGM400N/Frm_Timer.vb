' Edits twelve timer settings held in the shared BigConfig_1000.ConfigList, one editor control per
' list entry, split into a start group and a stop group. On load the captions are localised first
' and the controls are then filled from the list. When the form becomes enabled again,
' ReadValueFlag decides whether the list refreshes the controls or the controls are copied back
' into the list. Closing the form always copies the controls back.
Imports NorleNix

Public Class Frm_Timer
#Region "Event"
    ''' <summary>
    ''' Disabling the form does nothing; only the switch back to enabled triggers a sync.
    ''' </summary>
    Private Sub Frm_Mains_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Not Me.Enabled Then Exit Sub

        ' The flag picks the direction of the sync: true pulls list values into the controls,
        ' false pushes control values into the list.
        If ReadValueFlag Then
            ReadValue()
        Else
            WriteValue()
        End If
    End Sub
    Private Sub Frm_Mains_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub
    ''' <summary>
    ''' Captions are set before values are loaded, so a failed read still leaves the labels
    ''' localised.
    ''' </summary>
    Private Sub Frm_Mains_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Linguister()
        ReadValue()
    End Sub
#End Region

    ''' <summary>
    ''' Copies each list entry's IndataValue into its control's CValue, in the same index-to-control
    ''' mapping that WriteValue uses.
    ''' </summary>
    Private Sub ReadValue()
        Try
            Me.EditConfig_1.CValue = BigConfig_1000.ConfigList(6).IndataValue
            Me.EditConfig_2.CValue = BigConfig_1000.ConfigList(9).IndataValue
            Me.EditConfig_3.CValue = BigConfig_1000.ConfigList(10).IndataValue
            Me.EditConfig_4.CValue = BigConfig_1000.ConfigList(11).IndataValue
            Me.EditConfig_5.CValue = BigConfig_1000.ConfigList(12).IndataValue
            Me.EditConfig_6.CValue = BigConfig_1000.ConfigList(13).IndataValue
            Me.EditConfig_7.CValue = BigConfig_1000.ConfigList(14).IndataValue

            ' Control numbers do not follow list order: EditConfig_8 pairs with entry 7, which
            ' sits between entry 6 and entry 9.
            Me.EditConfig_8.CValue = BigConfig_1000.ConfigList(7).IndataValue
            Me.EditConfig_9.CValue = BigConfig_1000.ConfigList(15).IndataValue
            Me.EditConfig_10.CValue = BigConfig_1000.ConfigList(16).IndataValue
            Me.EditConfig_11.CValue = BigConfig_1000.ConfigList(17).IndataValue
            Me.EditConfig_12.CValue = BigConfig_1000.ConfigList(18).IndataValue
        Catch ex As Exception
            MsgBox(Me.Text + " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    ''' <summary>
    ''' Converts each control value to an unsigned 16-bit number before storing it, so each value
    ''' must be between 0 and 65535.
    ''' </summary>
    Private Sub WriteValue()
        Try
            ' CUShort rounds fractional values to the nearest integer (2.5 becomes 2, 3.5 becomes
            ' 4) and throws on out-of-range or non-numeric input.
            BigConfig_1000.ConfigList(6).IndataValue = CUShort(Me.EditConfig_1.CValue)
            BigConfig_1000.ConfigList(9).IndataValue = CUShort(Me.EditConfig_2.CValue)
            BigConfig_1000.ConfigList(10).IndataValue = CUShort(Me.EditConfig_3.CValue)
            BigConfig_1000.ConfigList(11).IndataValue = CUShort(Me.EditConfig_4.CValue)
            BigConfig_1000.ConfigList(12).IndataValue = CUShort(Me.EditConfig_5.CValue)
            BigConfig_1000.ConfigList(13).IndataValue = CUShort(Me.EditConfig_6.CValue)
            BigConfig_1000.ConfigList(14).IndataValue = CUShort(Me.EditConfig_7.CValue)

            BigConfig_1000.ConfigList(7).IndataValue = CUShort(Me.EditConfig_8.CValue)
            BigConfig_1000.ConfigList(15).IndataValue = CUShort(Me.EditConfig_9.CValue)
            BigConfig_1000.ConfigList(16).IndataValue = CUShort(Me.EditConfig_10.CValue)
            BigConfig_1000.ConfigList(17).IndataValue = CUShort(Me.EditConfig_11.CValue)
            BigConfig_1000.ConfigList(18).IndataValue = CUShort(Me.EditConfig_12.CValue)
        Catch ex As Exception
            MsgBox(Me.Text + " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    ''' <summary>
    ''' Sets the group titles and field captions for the current Common.Language.
    ''' </summary>
    Public Sub Linguister()
        If Common.Language = Common._Language.简体中文 Then
            Me.GroupBox6.Text = "开机定时器"
            Me.EditConfig_1.CName = "开机延时"
            Me.EditConfig_2.CName = "预热时间"
            Me.EditConfig_3.CName = "起动时间"
            Me.EditConfig_4.CName = "起动间隔时间"
            Me.EditConfig_5.CName = "安全运行时间"
            Me.EditConfig_6.CName = "开机怠速时间"
            Me.EditConfig_7.CName = "高速暖机时间"

            Me.GroupBox1.Text = "停机定时器"
            Me.EditConfig_8.CName = "停机延时"
            Me.EditConfig_9.CName = "高速散热时间"
            Me.EditConfig_10.CName = "停机怠速时间"
            Me.EditConfig_11.CName = "得电停机时间"
            Me.EditConfig_12.CName = "等待停稳时间"
        ElseIf Common.Language = Common._Language.繁體中文 Then
            Me.GroupBox6.Text = "開機定時器"
            Me.EditConfig_1.CName = "開機延時"
            Me.EditConfig_2.CName = "預熱時間"
            Me.EditConfig_3.CName = "起動時間"
            Me.EditConfig_4.CName = "起動間隔時間"
            Me.EditConfig_5.CName = "安全運行時間"
            Me.EditConfig_6.CName = "開機怠速時間"
            Me.EditConfig_7.CName = "高速暖機時間"

            Me.GroupBox1.Text = "停機定時器"
            Me.EditConfig_8.CName = "停機延時"
            Me.EditConfig_9.CName = "高速散熱時間"
            Me.EditConfig_10.CName = "停機怠速時間"
            Me.EditConfig_11.CName = "得電停機時間"
            Me.EditConfig_12.CName = "等待停穩時間"
        Else
            Me.GroupBox6.Text = "Start Timers"
            Me.EditConfig_1.CName = "Start Delay"
            Me.EditConfig_2.CName = "Pre-heat Delay"
            Me.EditConfig_3.CName = "Cranking Time"
            Me.EditConfig_4.CName = "Crank Rest Time"
            Me.EditConfig_5.CName = "Safety On Delay"
            Me.EditConfig_6.CName = "Start Idle Time"
            Me.EditConfig_7.CName = "Warming Up Time"

            Me.GroupBox1.Text = "Stopping Timers"
            Me.EditConfig_8.CName = "Stop Delay"
            Me.EditConfig_9.CName = "Cooling Time"
            Me.EditConfig_10.CName = "Stop Idle Time"
            Me.EditConfig_11.CName = "ETS Solenoid Hold"
            Me.EditConfig_12.CName = "Fail to Stop Delay"
        End If
    End Sub

End Class
