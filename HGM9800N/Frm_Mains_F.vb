' Edits the mains frequency protection settings held in BigConfig_1000.ConfigList: over- and
' under-frequency on/off flags at entries 16 and 20, rated frequency at 2, and set, return and
' delay values at 17–19 and 21–23. Load sets captions for the current language, then copies the
' list into the controls through ReadValue. WriteValue copies the controls back on close, and
' whenever the form is re-enabled while ReadValueFlag is false. The checkboxes gate two panels,
' and each threshold shows its percent alongside the Hz it works out to from the rated frequency.
Imports NorleNix.Common

Public Class Frm_Mains_F

    Private Sub Frm_Mains_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            ' ReadValueFlag picks the direction of the sync each time the form becomes enabled
            ' again: true reloads the controls from the list, and false pushes the control values
            ' into it. Nothing happens when the form is disabled.
            If ReadValueFlag Then ReadValue() Else WriteValue()
        End If
    End Sub

    Private Sub Frm_Mains_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Saves edits on close, so changes are kept even if the form is never re-enabled
        ' afterwards.
        Me.WriteValue()
    End Sub

    Private Sub Frm_Mains_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Linguister()
        ' Captions are set before the values are loaded.
        Me.ReadValue()
    End Sub

    Private Sub ReadValue()
        Try
            ' Only a stored 1 checks a box; any other value, not just 0, leaves it unchecked.
            CheckBox1.Checked = IIf(BigConfig_1000.ConfigList(16).IndataValue = 1, True, False)     '市电过频
            CheckBox2.Checked = IIf(BigConfig_1000.ConfigList(20).IndataValue = 1, True, False)     '市电欠频

            EditConfig_0.CValue = BigConfig_1000.ConfigList(2).IndataValue      '额定频率
            EditConfig_1.CValue = BigConfig_1000.ConfigList(17).IndataValue     '过频设定值
            EditConfig_2.CValue = BigConfig_1000.ConfigList(18).IndataValue     '过频返回值
            EditConfig_3.CValue = BigConfig_1000.ConfigList(19).IndataValue     '过频延时
            EditConfig_4.CValue = BigConfig_1000.ConfigList(21).IndataValue     '欠频设定值
            EditConfig_5.CValue = BigConfig_1000.ConfigList(22).IndataValue     '欠频返回值
            EditConfig_6.CValue = BigConfig_1000.ConfigList(23).IndataValue     '欠频延时

            '更新控件
            Me.CheckBox1_CheckedChanged(New Object, New EventArgs)
            ' The handlers are called directly because setting Checked to the value it already has
            ' raises no CheckedChanged event. Without these calls the panels could keep stale
            ' enabled states.
            Me.CheckBox2_CheckedChanged(New Object, New EventArgs)

        Catch ex As Exception
            ' An exception stops the copy part-way, so controls filled before the failing entry
            ' already hold new values and the rest keep their old ones.
            MsgBox(Me.Text + " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            ' Flags are written back as 1 or 0, which ReadValue reads as checked or unchecked.
            BigConfig_1000.ConfigList(16).IndataValue = IIf(CheckBox1.Checked, 1, 0)    '市电过频
            BigConfig_1000.ConfigList(20).IndataValue = IIf(CheckBox2.Checked, 1, 0)    '市电欠频

            BigConfig_1000.ConfigList(2).IndataValue = EditConfig_0.CValue      '额定频率
            BigConfig_1000.ConfigList(17).IndataValue = EditConfig_1.CValue     '过频设定值
            BigConfig_1000.ConfigList(18).IndataValue = EditConfig_2.CValue     '过频返回值
            BigConfig_1000.ConfigList(19).IndataValue = EditConfig_3.CValue     '过频延时
            BigConfig_1000.ConfigList(21).IndataValue = EditConfig_4.CValue     '欠频设定值
            BigConfig_1000.ConfigList(22).IndataValue = EditConfig_5.CValue     '欠频返回值
            BigConfig_1000.ConfigList(23).IndataValue = EditConfig_6.CValue     '欠频延时

        Catch ex As Exception
            MsgBox(Me.Text + " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Public Sub Linguister()
        ' Any language other than the two Chinese variants falls back to the English captions.
        If Language = _Language.Sim_Chinese Then
            Me.GroupBox3.Text = "频率"
            Me.CheckBox1.Text = "过频"
            Me.CheckBox2.Text = "欠频"

            Me.EditConfig_0.CName = "额定频率"
            Me.EditConfig_1.CName = "设置值"
            Me.EditConfig_2.CName = "返回值"
            Me.EditConfig_3.CName = "延时值"
            Me.EditConfig_4.CName = "设置值"
            Me.EditConfig_5.CName = "返回值"
            Me.EditConfig_6.CName = "延时值"

        ElseIf Language = _Language.Tra_Chinese Then
            Me.GroupBox3.Text = "頻率"
            Me.CheckBox1.Text = "過頻"
            Me.CheckBox2.Text = "欠頻"

            Me.EditConfig_0.CName = "額定頻率"
            Me.EditConfig_1.CName = "設置值"
            Me.EditConfig_2.CName = "返回值"
            Me.EditConfig_3.CName = "延時值"
            Me.EditConfig_4.CName = "設置值"
            Me.EditConfig_5.CName = "返回值"
            Me.EditConfig_6.CName = "延時值"

        Else
            Me.GroupBox3.Text = "Frequency"
            Me.CheckBox1.Text = "Over Freq"
            Me.CheckBox2.Text = "Under Freq"

            Me.EditConfig_0.CName = "Rated Frequency"
            Me.EditConfig_1.CName = "SetVal"
            Me.EditConfig_2.CName = "Return"
            Me.EditConfig_3.CName = "Delay"
            Me.EditConfig_4.CName = "SetVal"
            Me.EditConfig_5.CName = "Return"
            Me.EditConfig_6.CName = "Delay"

        End If
    End Sub

    Private Sub EditConfig_0_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_0.CValueChange
        ' CValue is shown as tenths of a percent of the rated value. With EditConfig_0 at 500 and
        ' EditConfig_1 at 1100, 1100/10 gives "110.0" and 500*1100/10000 gives "55.00", so the
        ' view reads "110.0%(55.00Hz)". All four thresholds depend on the rated value, so all of
        ' them are recomputed here. The delays have no computed view.
        EditConfig_1.CView = Format(EditConfig_1.CValue / 10, "0.0") + "%(" + Format((EditConfig_0.CValue * EditConfig_1.CValue) / 10000, "0.00") + "Hz)"
        EditConfig_2.CView = Format(EditConfig_2.CValue / 10, "0.0") + "%(" + Format((EditConfig_0.CValue * EditConfig_2.CValue) / 10000, "0.00") + "Hz)"
        EditConfig_4.CView = Format(EditConfig_4.CValue / 10, "0.0") + "%(" + Format((EditConfig_0.CValue * EditConfig_4.CValue) / 10000, "0.00") + "Hz)"
        EditConfig_5.CView = Format(EditConfig_5.CValue / 10, "0.0") + "%(" + Format((EditConfig_0.CValue * EditConfig_5.CValue) / 10000, "0.00") + "Hz)"
    End Sub

    Private Sub EditConfig_sdgp_yz_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_1.CValueChange
        ' Uses the same formula as the rated-frequency handler but refreshes only this threshold.
        ' The three handlers below do the same for their own controls.
        EditConfig_1.CView = Format(EditConfig_1.CValue / 10, "0.0") + "%(" + Format((EditConfig_0.CValue * EditConfig_1.CValue) / 10000, "0.00") + "Hz)"
    End Sub

    Private Sub EditConfig_sdgp_fhz_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_2.CValueChange
        EditConfig_2.CView = Format(EditConfig_2.CValue / 10, "0.0") + "%(" + Format((EditConfig_0.CValue * EditConfig_2.CValue) / 10000, "0.00") + "Hz)"
    End Sub

    Private Sub EditConfig_sqgy_yz_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_4.CValueChange
        EditConfig_4.CView = Format(EditConfig_4.CValue / 10, "0.0") + "%(" + Format((EditConfig_0.CValue * EditConfig_4.CValue) / 10000, "0.00") + "Hz)"
    End Sub

    Private Sub EditConfig_sqgy_fhz_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_5.CValueChange
        EditConfig_5.CView = Format(EditConfig_5.CValue / 10, "0.0") + "%(" + Format((EditConfig_0.CValue * EditConfig_5.CValue) / 10000, "0.00") + "Hz)"
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Unchecking disables Panel2 and every control inside it. WriteValue still copies all the
        ' values back regardless of the flag.
        Me.Panel2.Enabled = CheckBox1.Checked
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        ' Gates Panel3 the same way for the under-frequency flag.
        Me.Panel3.Enabled = CheckBox2.Checked
    End Sub
End Class
