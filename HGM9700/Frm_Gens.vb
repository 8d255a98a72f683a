' Binds a generator settings page to the shared generator configuration list,
' Define_9700.BigConfig_Gen.ConfigList. ReadValue copies entries into the controls and WriteValue
' copies the controls back. Load fills the supply-type combo box, sets the captions and reads the
' values. Each time the form is re-enabled it either reads or writes, depending on
' Define_9700.ReadValueFlag, and closing the form always writes. Value-change handlers keep the
' even-number rule and the percent-to-absolute previews in step.
Imports NorleNix

Public Class Frm_Gens

    ''' <summary>
    ''' This only acts when the form becomes enabled. The shared flag decides the direction: True
    ''' reloads the controls from the configuration, and False stores the controls into it.
    ''' </summary>
    Private Sub Frm_Mains_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.EnabledChanged
        If Me.Enabled = True Then
            If Define_9700.ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Closing writes the current edits back, so they are kept after the form is gone.
    ''' </summary>
    Private Sub Frm_Mains_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    ''' <summary>
    ''' The combo items must be added before ReadValue sets SelectedIndex. If they were not, the
    ''' index would be out of range, and the catch would show the error message.
    ''' </summary>
    Private Sub Frm_Mains_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Common_9700.AddComboItem(ComboBox0, ParaSet_9700.MainsType_C, ParaSet_9700.MainsType_TW, ParaSet_9700.MainsType_E)
        Linguister()
        ReadValue()
    End Sub

    ''' <summary>
    ''' Each control maps to a fixed list index. The harmonic display setting sits at index 51, out
    ''' of sequence with indexes 0 to 8. An exception skips every assignment after it, so those
    ''' controls keep their old values.
    ''' </summary>
    Private Sub ReadValue()
        Try
            Me.ComboBox0.SelectedIndex = Define_9700.BigConfig_Gen.ConfigList(0).IndataValue   '1 供电系统
            EditConfig_1.CValue = Define_9700.BigConfig_Gen.ConfigList(1).IndataValue '2 发电机极数
            EditConfig_3.CValue = Define_9700.BigConfig_Gen.ConfigList(2).IndataValue '3 额定电压
            EditConfig_sfdjxx_dzeddy.CValue = Define_9700.BigConfig_Gen.ConfigList(3).IndataValue '4 带载电压
            EditConfig_6.CValue = Define_9700.BigConfig_Gen.ConfigList(4).IndataValue '5 额定频率
            EditConfig_2.CValue = Define_9700.BigConfig_Gen.ConfigList(5).IndataValue  '6 带载频率
            ' The box is ticked only when the stored value is exactly 1. Any other value leaves it
            ' clear.
            CheckBox2.Checked = IIf(Define_9700.BigConfig_Gen.ConfigList(51).IndataValue = 1, True, False) '7 谐波显示开关
            CheckBox1.Checked = IIf(Define_9700.BigConfig_Gen.ConfigList(6).IndataValue = 1, True, False) '8 电压互感器开关
            EditConfig_4.CValue = Define_9700.BigConfig_Gen.ConfigList(7).IndataValue '9 初级电压
            EditConfig_5.CValue = Define_9700.BigConfig_Gen.ConfigList(8).IndataValue '10 次级电压

        Catch ex As Exception
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    ''' <summary>
    ''' This mirrors ReadValue, storing each check box as 1 or 0. If an exception occurs, the
    ''' entries written before it stay changed.
    ''' </summary>
    Private Sub WriteValue()
        Try
            Define_9700.BigConfig_Gen.ConfigList(0).IndataValue = Me.ComboBox0.SelectedIndex '1 供电系统
            Define_9700.BigConfig_Gen.ConfigList(1).IndataValue = EditConfig_1.CValue '2 发电机极数
            Define_9700.BigConfig_Gen.ConfigList(2).IndataValue = EditConfig_3.CValue '3 额定电压
            Define_9700.BigConfig_Gen.ConfigList(3).IndataValue = EditConfig_sfdjxx_dzeddy.CValue '4 带载电压
            Define_9700.BigConfig_Gen.ConfigList(4).IndataValue = EditConfig_6.CValue  '5 额定频率
            Define_9700.BigConfig_Gen.ConfigList(5).IndataValue = EditConfig_2.CValue  '6 带载频率
            Define_9700.BigConfig_Gen.ConfigList(51).IndataValue = IIf(CheckBox2.Checked, 1, 0) '7 谐波显示开关
            Define_9700.BigConfig_Gen.ConfigList(6).IndataValue = IIf(CheckBox1.Checked, 1, 0)   '8 电压互感器开关
            Define_9700.BigConfig_Gen.ConfigList(7).IndataValue = EditConfig_4.CValue '9 初级电压
            Define_9700.BigConfig_Gen.ConfigList(8).IndataValue = EditConfig_5.CValue '10 次级电压

        Catch ex As Exception
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    ''' <summary>
    ''' Any language other than Chinese or Taiwan falls through to the English captions.
    ''' </summary>
    Public Sub Linguister()
        If Common.Language = Common._Language.Chinese Then
            GroupBox6.Text = "发电机选项"
            Label0.Text = "供电系统"
            EditConfig_1.CName = "发电机极数"
            EditConfig_3.CName = "额定电压"
            EditConfig_sfdjxx_dzeddy.CName = "带载电压"
            EditConfig_6.CName = "额定频率"
            EditConfig_2.CName = "带载频率"
            CheckBox2.Text = "谐波显示"
            CheckBox1.Text = "电压互感器"
            EditConfig_4.CName = "初级电压"
            EditConfig_5.CName = "次级电压"

        ElseIf Common.Language = Common._Language.Taiwan Then
            GroupBox6.Text = "發電機選項"
            Label0.Text = "供電系統"
            EditConfig_1.CName = "發電機極數"
            EditConfig_3.CName = "額定電壓"
            EditConfig_sfdjxx_dzeddy.CName = "帶載電壓"
            EditConfig_6.CName = "額定頻率"
            EditConfig_2.CName = "帶載頻率"
            CheckBox2.Text = "諧波顯示"
            CheckBox1.Text = "電壓互感器"
            EditConfig_4.CName = "初級電壓"
            EditConfig_5.CName = "次級電壓"

        Else 'English
            GroupBox6.Text = "Generator"
            Label0.Text = "AC System"
            EditConfig_1.CName = "Poles"
            EditConfig_3.CName = "Rated Voltage"
            EditConfig_sfdjxx_dzeddy.CName = "Loading Voltage"
            EditConfig_6.CName = "Rated Frequency"
            EditConfig_2.CName = "Loading Freq"
            CheckBox2.Text = "Harmonic Display"
            CheckBox1.Text = "PT Fitted"
            EditConfig_4.CName = "PT Primary"
            EditConfig_5.CName = "PT Secondary"
        End If
    End Sub

    ''' <summary>
    ''' This keeps the pole count even: an odd value such as 5 becomes 6. If that assignment raises
    ''' this event again, the even value causes no further change.
    ''' </summary>
    Private Sub EditConfig_1_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_1.CValueChange
        If EditConfig_1.CValue Mod 2 <> 0 Then
            EditConfig_1.CValue += 1
        End If

    End Sub

    ''' <summary>
    ''' The loading voltage is held in tenths of a percent of the rated voltage. For example, rated
    ''' 230 and loading 950 display "95.0%" with 230*950/1000 = 218.5, which GetDoubleNum turns into
    ''' one decimal in its cut mode, followed by "V". The same expression sits in both handlers, so
    ''' the preview updates whichever value changes.
    ''' </summary>
    Private Sub EditConfig_3_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_3.CValueChange
        EditConfig_sfdjxx_dzeddy.CView = Format(EditConfig_sfdjxx_dzeddy.CValue / 10, "0.0") & "%(" & SharedFun.GetDoubleNum(EditConfig_3.CValue * EditConfig_sfdjxx_dzeddy.CValue / 1000, 1, SharedFun.Add_Cut.cut) & "V)"
    End Sub

    Private Sub EditConfig_sfdjxx_dzeddy_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_sfdjxx_dzeddy.CValueChange
        EditConfig_sfdjxx_dzeddy.CView = Format(EditConfig_sfdjxx_dzeddy.CValue / 10, "0.0") & "%(" & SharedFun.GetDoubleNum(EditConfig_3.CValue * EditConfig_sfdjxx_dzeddy.CValue / 1000, 1, SharedFun.Add_Cut.cut) & "V)"
    End Sub

    ''' <summary>
    ''' The frequency preview divides by 10000 instead of 1000. For example, rated 500 and loading
    ''' 900 give "90.0%" and 500*900/10000 = 45, which GetDoubleNum turns into two decimals before
    ''' "Hz".
    ''' </summary>
    Private Sub EditConfig_6_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_6.CValueChange
        EditConfig_2.CView = Format(EditConfig_2.CValue / 10, "0.0") & "%(" & SharedFun.GetDoubleNum(EditConfig_6.CValue * EditConfig_2.CValue / 10000, 2, SharedFun.Add_Cut.cut) & "Hz)"
    End Sub

    Private Sub EditConfig_2_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_2.CValueChange
        EditConfig_2.CView = Format(EditConfig_2.CValue / 10, "0.0") & "%(" & SharedFun.GetDoubleNum(EditConfig_6.CValue * EditConfig_2.CValue / 10000, 2, SharedFun.Add_Cut.cut) & "Hz)"
    End Sub

    ''' <summary>
    ''' The voltage transformer ratio fields in Panel7 can be edited only while this box is ticked.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Panel7.Enabled = CheckBox1.Checked
    End Sub

End Class
