' A settings form that mirrors sixteen slots of BigConfig_1500.ConfigList (indices 0 to 15) onto
' check boxes, edit controls and one combo box. ReadValue copies slot values into the controls,
' and WriteValue copies them back using the same index-to-control mapping. On load the form fills
' the combo, sets captions through Linguister, then reads. Afterwards, each time the form becomes
' enabled it reads or writes according to ReadValueFlag, and closing always writes. Check boxes
' are stored as 1 or 0, and the combo's SelectedIndex is stored directly.
Imports System.Runtime.InteropServices.Marshal

Imports NorleNix.Common
Imports HGM7200N.Define_7200N
Public Class Frm_Switch

    ''' <summary>
    ''' Only the change to enabled does anything; becoming disabled is ignored. When ReadValueFlag
    ''' is set, the controls are refreshed from the list; otherwise the current control values are
    ''' pushed into it.
    ''' </summary>
    Private Sub Frm_Mains_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If (Me.Enabled) Then
            If ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Writing on close keeps any edits made since the last write.
    ''' </summary>
    Private Sub Frm_Mains_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub
    Private Sub Frm_Mains_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' This is an exact string comparison, so GroupBox1 appears only for that one configuration
        ' name.
        If (ContrConfigName = "HGM7220S") Then
            GroupBox1.Visible = True
        Else
            GroupBox1.Visible = False
        End If

        ' The combo must be filled before ReadValue sets SelectedIndex; on an empty combo any
        ' index of 0 or more throws.
        AddComboItem(ComboBox1, _
                     ActionType1_C, _
                     ActionType1_TW, _
                     ActionType1_E)

        Linguister()
        ReadValue()
    End Sub
    ''' <summary>
    ''' Slots are not read in control order; for example, CheckBox1 takes slot 5 and CheckBox2 takes
    ''' slot 4. Any slot value other than 1 unchecks a box, so a stored 2 reads as unchecked and is
    ''' written back as 0.
    ''' </summary>
    Private Sub ReadValue()
        Try

            CheckBox1.Checked = IIf(1 = BigConfig_1500.ConfigList(5).IndataValue, True, False)
            CheckBox2.Checked = IIf(1 = BigConfig_1500.ConfigList(4).IndataValue, True, False)
            CheckBox3.Checked = IIf(1 = BigConfig_1500.ConfigList(6).IndataValue, True, False)

            EditConfig_1.CValue = BigConfig_1500.ConfigList(0).IndataValue
            EditConfig_2.CValue = BigConfig_1500.ConfigList(1).IndataValue
            EditConfig_3.CValue = BigConfig_1500.ConfigList(2).IndataValue
            EditConfig_4.CValue = BigConfig_1500.ConfigList(3).IndataValue

            CheckBox9.Checked = IIf(BigConfig_1500.ConfigList(7).IndataValue = 1, True, False)
            CheckBox10.Checked = IIf(BigConfig_1500.ConfigList(8).IndataValue = 1, True, False)


            EditConfig_8.CValue = BigConfig_1500.ConfigList(9).IndataValue
            EditConfig_7.CValue = BigConfig_1500.ConfigList(10).IndataValue
            EditConfig_6.CValue = BigConfig_1500.ConfigList(11).IndataValue

            EditConfig_5.CValue = BigConfig_1500.ConfigList(14).IndataValue
            EditConfig_9.CValue = BigConfig_1500.ConfigList(15).IndataValue
            ComboBox1.SelectedIndex = BigConfig_1500.ConfigList(12).IndataValue
            CheckBox4.Checked = IIf(BigConfig_1500.ConfigList(13).IndataValue = 1, True, False)
        Catch ex As Exception
            ' The exception is swallowed after the message. Controls assigned before the failing
            ' line keep their new values, and those after it keep their old values.
            MsgBox(Me.Text + " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try

    End Sub
    ''' <summary>
    ''' This must use exactly the same slot for each control as ReadValue does, or a read followed
    ''' by a write would move values between slots.
    ''' </summary>
    Private Sub WriteValue()
        Try
            BigConfig_1500.ConfigList(5).IndataValue = IIf(CheckBox1.Checked, 1, 0)
            BigConfig_1500.ConfigList(4).IndataValue = IIf(CheckBox2.Checked, 1, 0)
            BigConfig_1500.ConfigList(6).IndataValue = IIf(CheckBox3.Checked, 1, 0)

            BigConfig_1500.ConfigList(0).IndataValue = EditConfig_1.CValue
            BigConfig_1500.ConfigList(1).IndataValue = EditConfig_2.CValue
            BigConfig_1500.ConfigList(2).IndataValue = EditConfig_3.CValue
            BigConfig_1500.ConfigList(3).IndataValue = EditConfig_4.CValue

            BigConfig_1500.ConfigList(7).IndataValue = IIf(CheckBox9.Checked, 1, 0)
            BigConfig_1500.ConfigList(8).IndataValue = IIf(CheckBox10.Checked, 1, 0)

            BigConfig_1500.ConfigList(9).IndataValue = EditConfig_8.CValue
            BigConfig_1500.ConfigList(10).IndataValue = EditConfig_7.CValue
            BigConfig_1500.ConfigList(11).IndataValue = EditConfig_6.CValue

            BigConfig_1500.ConfigList(14).IndataValue = EditConfig_5.CValue
            BigConfig_1500.ConfigList(15).IndataValue = EditConfig_9.CValue
            ' With nothing selected, SelectedIndex is -1, and that value is stored as it is.
            BigConfig_1500.ConfigList(12).IndataValue = ComboBox1.SelectedIndex
            BigConfig_1500.ConfigList(13).IndataValue = IIf(CheckBox4.Checked, 1, 0)
        Catch ex As Exception
            MsgBox(Me.Text + " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try

    End Sub
    ''' <summary>
    ''' Public, so it can be called from outside the form to retranslate the captions. Any language
    ''' other than the two Chinese values falls through to the English captions.
    ''' </summary>
    Public Sub Linguister()
        If Language = NorleNix.Common._Language.Chinese Then
            GroupBox6.Text = "开关设置"
            CheckBox1.Text = "分闸检测"
            CheckBox2.Text = "转换失败警告"
            CheckBox3.Text = "市电异常立即跳闸"
            EditConfig_1.CName = "转换时间"
            EditConfig_2.CName = "合闸时间"
            EditConfig_3.CName = "分闸时间"
            EditConfig_4.CName = "检测时间"

            CheckBox9.Text = "同步切换使能"
            CheckBox10.Text = "同步电压差使能"
            EditConfig_8.CName = "同步电压差"
            EditConfig_7.CName = "同步频率差"
            EditConfig_6.CName = "同步相角差"
            EditConfig_5.CName = "同步失败延时"
            EditConfig_9.CName = "同步合分闸检测时间"
            Label1.Text = "同步失败报警动作"
            CheckBox4.Text = "同步失败强制转换"

        ElseIf Language = NorleNix.Common._Language.TraditionalChinese Then
            GroupBox6.Text = "開關設置"
            CheckBox1.Text = "分閘檢測"
            CheckBox2.Text = "轉換失敗警告"
            CheckBox3.Text = "市電異常立即跳閘"
            EditConfig_1.CName = "轉換時間"
            EditConfig_2.CName = "合閘時間"
            EditConfig_3.CName = "分閘時間"
            EditConfig_4.CName = "檢測時間"

 
            CheckBox9.Text = "同步切換使能"
            CheckBox10.Text = "同步電壓差使能"
            EditConfig_8.CName = "同步電壓差"
            EditConfig_7.CName = "同步頻率差"
            EditConfig_6.CName = "同步相角差"
            EditConfig_5.CName = "同步失敗延時"
            EditConfig_9.CName = "同步合分閘檢測時間"
            Label1.Text = "同步失敗報警動作"
            CheckBox4.Text = "同步失敗强制轉換"

        Else
            GroupBox6.Text = "Switch Settings"
            CheckBox1.Text = "Open Check"
            CheckBox2.Text = "Transfer Fail Warning"
            CheckBox3.Text = "Immediate Mains Dropout"
            EditConfig_1.CName = "Transfer Time"
            EditConfig_2.CName = "Close Time"
            EditConfig_3.CName = "Open Time"
            EditConfig_4.CName = "Check"
        
            CheckBox9.Text = "Sync Enable "
            CheckBox10.Text = "Check Volt"
            EditConfig_8.CName = "Voltage Difference"
            EditConfig_7.CName = "Slip Freq"
            EditConfig_6.CName = "Check Phase Ang"
            EditConfig_5.CName = "Fail to Sync Delay"
            EditConfig_9.CName = "Sync Close/Open Check Time"
            Label1.Text = "Fail to Sync Action"
            CheckBox4.Text = "Transfer in Sync Fail"
        End If

    End Sub

    ''' <summary>
    ''' CheckedChanged fires only on an actual change. If ReadValue leaves CheckBox9 at its current
    ''' state, Panel3 keeps whatever enabled state it already had.
    ''' </summary>
    Private Sub CheckBox9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox9.CheckedChanged
        Panel3.Enabled = CheckBox9.Checked

    End Sub

    ''' <summary>
    ''' Panel4 follows CheckBox10 in the same way, including the case where the check state does not
    ''' change.
    ''' </summary>
    Private Sub CheckBox10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox10.CheckedChanged
        Panel4.Enabled = CheckBox10.Checked

    End Sub
End Class
