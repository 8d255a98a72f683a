''' <summary>
''' Edits bus frequency protection settings held in BigConfig_Bus.ConfigList: a rated frequency plus
''' an over-frequency and an under-frequency stage, each with an enable flag, an action, a setpoint,
''' a return value and a delay. On load it sets captions for the current language, fills both action
''' combos, then copies the config entries into the controls through ReadValue. WriteValue copies
''' them back when the form closes, and when the form is re-enabled while ReadValueFlag is false.
''' The CValueChange handlers make the setpoint and return fields show both a percentage and its Hz
''' equivalent based on the rated frequency.
''' </summary>
Public Class Frm_Bus_F

    ''' <summary>
    ''' Acts only when the form becomes enabled, not when it is disabled. ReadValueFlag is set
    ''' outside this form and picks the direction: true reloads the controls from ConfigList, false
    ''' pushes the control values into it.
    ''' </summary>
    Private Sub Frm_Mains_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.EnabledChanged
        If Me.Enabled Then
            If ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_Mains_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Closing always writes back, so edits are kept without a separate save step. A failure
        ' only shows a message and does not stop the close.
        WriteValue()
    End Sub

    Private Sub Frm_Mains_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The combos must be filled before ReadValue runs. Otherwise assigning SelectedIndex would
        ' throw, and the catch would skip every field after it.
        Linguister()

        AddComboItem(ComboBox1, Action_C, Action_TW, Action_E)
        AddComboItem(ComboBox2, Action_C, Action_TW, Action_E)

        ReadValue()
    End Sub

    Private Sub ReadValue()
        Try
            ' A flag counts as enabled only when it is exactly 1. Setting Checked raises
            ' CheckedChanged, which enables or disables the matching settings panel.
            CheckBox1.Checked = IIf(BigConfig_Bus.ConfigList(18).IndataValue = 1, True, False)
            CheckBox2.Checked = IIf(BigConfig_Bus.ConfigList(23).IndataValue = 1, True, False)

            ' The rated frequency is loaded first so that later field-change handlers, when they
            ' run, compute Hz from the new rated value.
            EditConfig_0.CValue = BigConfig_Bus.ConfigList(02).IndataValue

            ' The stored value is used directly as the item index. A value outside the list's
            ' range throws, and the remaining fields stay unloaded.
            ComboBox1.SelectedIndex = BigConfig_Bus.ConfigList(22).IndataValue
            EditConfig_1.CValue = BigConfig_Bus.ConfigList(19).IndataValue
            EditConfig_2.CValue = BigConfig_Bus.ConfigList(20).IndataValue
            EditConfig_3.CValue = BigConfig_Bus.ConfigList(21).IndataValue

            ComboBox2.SelectedIndex = BigConfig_Bus.ConfigList(27).IndataValue
            EditConfig_4.CValue = BigConfig_Bus.ConfigList(24).IndataValue
            EditConfig_5.CValue = BigConfig_Bus.ConfigList(25).IndataValue
            EditConfig_6.CValue = BigConfig_Bus.ConfigList(26).IndataValue
        Catch ex As Exception
            ' Any single failure aborts the rest of the load, so later controls may keep stale
            ' values.
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            ' The ConfigList indices here must mirror ReadValue exactly. Over-frequency uses 18,
            ' 22, 19, 20 and 21; under-frequency uses 23, 27, 24, 25 and 26.
            BigConfig_Bus.ConfigList(18).IndataValue = IIf(CheckBox1.Checked, 1, 0)
            BigConfig_Bus.ConfigList(23).IndataValue = IIf(CheckBox2.Checked, 1, 0)

            BigConfig_Bus.ConfigList(02).IndataValue = EditConfig_0.CValue

            ' SelectedIndex is -1 when no item is selected, and that value is stored as-is.
            BigConfig_Bus.ConfigList(22).IndataValue = ComboBox1.SelectedIndex
            BigConfig_Bus.ConfigList(19).IndataValue = EditConfig_1.CValue
            BigConfig_Bus.ConfigList(20).IndataValue = EditConfig_2.CValue
            BigConfig_Bus.ConfigList(21).IndataValue = EditConfig_3.CValue

            BigConfig_Bus.ConfigList(27).IndataValue = ComboBox2.SelectedIndex
            BigConfig_Bus.ConfigList(24).IndataValue = EditConfig_4.CValue
            BigConfig_Bus.ConfigList(25).IndataValue = EditConfig_5.CValue
            BigConfig_Bus.ConfigList(26).IndataValue = EditConfig_6.CValue
        Catch ex As Exception
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Sub Linguister()
        ' Any language other than simplified or traditional Chinese falls through to the English
        ' captions.
        If NorleNix.Common.Language = NorleNix.Common._Language.Language_C Then
            GroupBox3.Text = "母排频率"

            CheckBox1.Text = "母排过频"
            CheckBox2.Text = "母排欠频"

            EditConfig_0.CName = "额定频率"

            Label3.Text = "动作"
            EditConfig_1.CName = "设置值"
            EditConfig_2.CName = "返回值"
            EditConfig_3.CName = "延时值"

            Label1.Text = "动作"
            EditConfig_4.CName = "设置值"
            EditConfig_5.CName = "返回值"
            EditConfig_6.CName = "延时值"
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.Language_TW Then
            GroupBox3.Text = "母排頻率"

            CheckBox1.Text = "母排過頻"
            CheckBox2.Text = "母排欠頻"

            EditConfig_0.CName = "額定頻率"

            Label3.Text = "動作"
            EditConfig_1.CName = "設置值"
            EditConfig_2.CName = "返回值"
            EditConfig_3.CName = "延時值"

            Label1.Text = "動作"
            EditConfig_4.CName = "設置值"
            EditConfig_5.CName = "返回值"
            EditConfig_6.CName = "延時值"
        Else
            GroupBox3.Text = "Frequency"

            CheckBox1.Text = "Over Freq"
            CheckBox2.Text = "Under Freq"

            EditConfig_0.CName = "Rated Frequency"

            Label3.Text = "Action"
            EditConfig_1.CName = "SetVal"
            EditConfig_2.CName = "Return"
            EditConfig_3.CName = "Delay"

            Label1.Text = "Action"
            EditConfig_4.CName = "SetVal"
            EditConfig_5.CName = "Return"
            EditConfig_6.CName = "Delay"
        End If
    End Sub

    ''' <summary>
    ''' A change of rated frequency refreshes all four frequency-based displays. The delay fields
    ''' are not derived from frequency, so they are left alone. For example, a rated value of 500
    ''' and a setpoint of 1050 display "105.0%(52.5Hz)": 1050/10 gives 105.0, and 500*1050/10000
    ''' gives 52.5, rounded to two decimals.
    ''' </summary>
    Private Sub EditConfig_0_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_0.CValueChange
        EditConfig_1.CView = Format(EditConfig_1.CValue / 10, "0.0") & "%" & "(" & NorleNix.SharedFun.GetDoubleNum(EditConfig_0.CValue * EditConfig_1.CValue / 10000, 2, NorleNix.SharedFun.Add_Cut.Round) & "Hz" & ")"
        EditConfig_2.CView = Format(EditConfig_2.CValue / 10, "0.0") & "%" & "(" & NorleNix.SharedFun.GetDoubleNum(EditConfig_0.CValue * EditConfig_2.CValue / 10000, 2, NorleNix.SharedFun.Add_Cut.Round) & "Hz" & ")"

        EditConfig_4.CView = Format(EditConfig_4.CValue / 10, "0.0") & "%" & "(" & NorleNix.SharedFun.GetDoubleNum(EditConfig_0.CValue * EditConfig_4.CValue / 10000, 2, NorleNix.SharedFun.Add_Cut.Round) & "Hz" & ")"
        EditConfig_5.CView = Format(EditConfig_5.CValue / 10, "0.0") & "%" & "(" & NorleNix.SharedFun.GetDoubleNum(EditConfig_0.CValue * EditConfig_5.CValue / 10000, 2, NorleNix.SharedFun.Add_Cut.Round) & "Hz" & ")"
    End Sub

    Private Sub EditConfig_sdgp_yz_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_1.CValueChange
        ' Uses the same formula as the rated-frequency handler. Any change to the display format
        ' must be made in both places to keep them consistent.
        EditConfig_1.CView = Format(EditConfig_1.CValue / 10, "0.0") & "%" & "(" & NorleNix.SharedFun.GetDoubleNum(EditConfig_0.CValue * EditConfig_1.CValue / 10000, 2, NorleNix.SharedFun.Add_Cut.Round) & "Hz" & ")"
    End Sub

    Private Sub EditConfig_sdgp_fhz_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_2.CValueChange
        EditConfig_2.CView = Format(EditConfig_2.CValue / 10, "0.0") & "%" & "(" & NorleNix.SharedFun.GetDoubleNum(EditConfig_0.CValue * EditConfig_2.CValue / 10000, 2, NorleNix.SharedFun.Add_Cut.Round) & "Hz" & ")"
    End Sub

    Private Sub EditConfig_sqgy_yz_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_4.CValueChange
        EditConfig_4.CView = Format(EditConfig_4.CValue / 10, "0.0") & "%" & "(" & NorleNix.SharedFun.GetDoubleNum(EditConfig_0.CValue * EditConfig_4.CValue / 10000, 2, NorleNix.SharedFun.Add_Cut.Round) & "Hz" & ")"
    End Sub

    Private Sub EditConfig_sqgy_fhz_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_5.CValueChange
        EditConfig_5.CView = Format(EditConfig_5.CValue / 10, "0.0") & "%" & "(" & NorleNix.SharedFun.GetDoubleNum(EditConfig_0.CValue * EditConfig_5.CValue / 10000, 2, NorleNix.SharedFun.Add_Cut.Round) & "Hz" & ")"
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Disabling the panel disables every control inside it, so the stage's settings cannot be
        ' edited while the stage is off.
        Panel2.Enabled = CheckBox1.Checked
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Panel3.Enabled = CheckBox2.Checked
    End Sub
End Class
