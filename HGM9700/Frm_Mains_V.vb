' Edits the mains-voltage settings stored in BigConfig_Mains.ConfigList, using check boxes and
' EditConfig controls. On load the form copies list entries into the controls, and on close it
' copies them back. When the form is re-enabled, ReadValueFlag decides which way the copy goes.
' ReadValue and WriteValue use the same index-to-control mapping, so a change to one must be
' mirrored in the other. Each check box enables one panel, and the four percentage fields show a
' voltage derived from the rated voltage held in EditConfig_0.
Imports NorleNix.SharedFun
Imports NorleNix.Common
Imports NorleNix.ComDeal

Public Class Frm_Mains_V

    ''' <summary>
    ''' Only the transition to enabled does anything. A true ReadValueFlag discards control contents
    ''' in favour of the list, while a false one commits the controls into the list.
    ''' </summary>
    Private Sub Frm_Mains_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If ReadValueFlag Then
                ReadValue()
            Else
                Call WriteValue()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Closing always commits the current control values to the shared list, so edits persist
    ''' without any separate save step.
    ''' </summary>
    Private Sub Frm_Mains_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Call WriteValue()
    End Sub
    ''' <summary>
    ''' Captions are set first, then the stored values are loaded into the controls.
    ''' </summary>
    Private Sub Frm_Mains_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Linguister()
        Call ReadValue()
    End Sub

    ''' <summary>
    ''' Indices 8, 12 and 5 hold flags, and any stored value other than 1 leaves the box unchecked.
    ''' Indices 0 and 2 to 4 are never read here.
    ''' </summary>
    Private Sub ReadValue()
        Try
            CheckBox1.Checked = IIf(BigConfig_Mains.ConfigList(8).IndataValue = 1, True, False)
            CheckBox2.Checked = IIf(BigConfig_Mains.ConfigList(12).IndataValue = 1, True, False)
            EditConfig_0.CValue = BigConfig_Mains.ConfigList(1).IndataValue
            CheckBox3.Checked = IIf(BigConfig_Mains.ConfigList(5).IndataValue = 1, True, False)
            EditConfig_8.CValue = BigConfig_Mains.ConfigList(6).IndataValue
            EditConfig_7.CValue = BigConfig_Mains.ConfigList(7).IndataValue
            EditConfig_1.CValue = BigConfig_Mains.ConfigList(9).IndataValue
            EditConfig_2.CValue = BigConfig_Mains.ConfigList(10).IndataValue
            EditConfig_3.CValue = BigConfig_Mains.ConfigList(11).IndataValue
            EditConfig_4.CValue = BigConfig_Mains.ConfigList(13).IndataValue
            EditConfig_5.CValue = BigConfig_Mains.ConfigList(14).IndataValue
            EditConfig_6.CValue = BigConfig_Mains.ConfigList(15).IndataValue
            ' The handlers are called directly because setting Checked to the value it already has
            ' raises no CheckedChanged event, which would leave the panels out of step with the
            ' boxes.
            CheckBox1_CheckedChanged(New Object, New System.EventArgs)
            CheckBox2_CheckedChanged(New Object, New System.EventArgs)
            CheckBox3_CheckedChanged(New Object, New System.EventArgs)
        Catch ex As Exception
            ' An exception, such as a list with fewer than 16 entries, stops the remaining
            ' assignments, and controls already filled keep their new values.
            MsgBox(Text & " - " & "ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    ''' <summary>
    ''' This is the exact inverse of ReadValue's mapping. Each check box is stored as 1 or 0, so
    ''' reading it back yields the same state.
    ''' </summary>
    Private Sub WriteValue()
        Try
            BigConfig_Mains.ConfigList(8).IndataValue = IIf(CheckBox1.Checked, 1, 0)
            BigConfig_Mains.ConfigList(12).IndataValue = IIf(CheckBox2.Checked, 1, 0)
            BigConfig_Mains.ConfigList(1).IndataValue = EditConfig_0.CValue
            BigConfig_Mains.ConfigList(5).IndataValue = IIf(CheckBox3.Checked, 1, 0)
            BigConfig_Mains.ConfigList(6).IndataValue = EditConfig_8.CValue
            BigConfig_Mains.ConfigList(7).IndataValue = EditConfig_7.CValue
            BigConfig_Mains.ConfigList(9).IndataValue = EditConfig_1.CValue
            BigConfig_Mains.ConfigList(10).IndataValue = EditConfig_2.CValue
            BigConfig_Mains.ConfigList(11).IndataValue = EditConfig_3.CValue
            BigConfig_Mains.ConfigList(13).IndataValue = EditConfig_4.CValue
            BigConfig_Mains.ConfigList(14).IndataValue = EditConfig_5.CValue
            BigConfig_Mains.ConfigList(15).IndataValue = EditConfig_6.CValue
        Catch ex As Exception
            MsgBox(Text & " - " & "WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    ''' <summary>
    ''' Any language value other than the two Chinese variants falls through to English. The
    ''' captions SetVal/Return/Delay repeat for the two triplets EditConfig_1 to 3 and EditConfig_4
    ''' to 6.
    ''' </summary>
    Public Sub Linguister()
        If Language = _Language.简体中文 Then
            GroupBox3.Text = "市电电压"
            CheckBox1.Text = "市电过压"
            CheckBox2.Text = "市电欠压"
            EditConfig_0.CName = "额定电压"
            CheckBox3.Text = "电压互感器"
            EditConfig_8.CName = "初级电压"
            EditConfig_7.CName = "次级电压"
            EditConfig_1.CName = "设置值"
            EditConfig_2.CName = "返回值"
            EditConfig_3.CName = "延时值"
            EditConfig_4.CName = "设置值"
            EditConfig_5.CName = "返回值"
            EditConfig_6.CName = "延时值"
        ElseIf Language = _Language.繁体中文 Then
            GroupBox3.Text = "市電電壓"
            CheckBox1.Text = "市電過壓"
            CheckBox2.Text = "市電欠壓"
            EditConfig_0.CName = "額定電壓"
            CheckBox3.Text = "電壓互感器"
            EditConfig_8.CName = "初級電壓"
            EditConfig_7.CName = "次級電壓"
            EditConfig_1.CName = "設置值"
            EditConfig_2.CName = "返回值"
            EditConfig_3.CName = "延時值"
            EditConfig_4.CName = "設置值"
            EditConfig_5.CName = "返回值"
            EditConfig_6.CName = "延時值"
        Else
            GroupBox3.Text = "Voltage"
            CheckBox1.Text = "Over Voltage"
            CheckBox2.Text = "Under Voltage"
            EditConfig_0.CName = "Rated Voltage"
            CheckBox3.Text = "Voltage Transform(PT)"
            EditConfig_8.CName = "PT Primary"
            EditConfig_7.CName = "PT Secondary"
            EditConfig_1.CName = "SetVal"
            EditConfig_2.CName = "Return"
            EditConfig_3.CName = "Delay"
            EditConfig_4.CName = "SetVal"
            EditConfig_5.CName = "Return"
            EditConfig_6.CName = "Delay"
        End If
    End Sub
    ''' <summary>
    ''' A new rated voltage changes the absolute voltage of every percentage field, so all four
    ''' views are rebuilt here. The delay fields 3 and 6 are excluded. Raw values are in tenths of a
    ''' percent: rated 230 and raw 1100 give "110.0%" and a voltage part computed from 230*1100/1000
    ''' = 253, which is passed to GetDoubleNum with 1 and Add_Cut.Add.
    ''' </summary>
    Private Sub EditConfig_0_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_0.CValueChange
        EditConfig_1.CView = Format(EditConfig_1.CValue / 10, "0.0") & "%" & "(" & GetDoubleNum(EditConfig_0.CValue * EditConfig_1.CValue / 1000, 1, Add_Cut.Add) & "V)"
        EditConfig_2.CView = Format(EditConfig_2.CValue / 10, "0.0") & "%" & "(" & GetDoubleNum(EditConfig_0.CValue * EditConfig_2.CValue / 1000, 1, Add_Cut.Add) & "V)"
        EditConfig_4.CView = Format(EditConfig_4.CValue / 10, "0.0") & "%" & "(" & GetDoubleNum(EditConfig_0.CValue * EditConfig_4.CValue / 1000, 1, Add_Cut.Add) & "V)"
        EditConfig_5.CView = Format(EditConfig_5.CValue / 10, "0.0") & "%" & "(" & GetDoubleNum(EditConfig_0.CValue * EditConfig_5.CValue / 1000, 1, Add_Cut.Add) & "V)"
    End Sub
    ''' <summary>
    ''' Only this field's own view changes, and it uses the same formula as the rated-voltage
    ''' handler. Fields 2, 4 and 5 follow the same pattern.
    ''' </summary>
    Private Sub EditConfig_1_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_1.CValueChange
        EditConfig_1.CView = Format(EditConfig_1.CValue / 10, "0.0") & "%" & "(" & GetDoubleNum(EditConfig_0.CValue * EditConfig_1.CValue / 1000, 1, Add_Cut.Add) & "V)"
    End Sub
    Private Sub EditConfig_2_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_2.CValueChange
        EditConfig_2.CView = Format(EditConfig_2.CValue / 10, "0.0") & "%" & "(" & GetDoubleNum(EditConfig_0.CValue * EditConfig_2.CValue / 1000, 1, Add_Cut.Add) & "V)"
    End Sub
    Private Sub EditConfig_4_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_4.CValueChange
        EditConfig_4.CView = Format(EditConfig_4.CValue / 10, "0.0") & "%" & "(" & GetDoubleNum(EditConfig_0.CValue * EditConfig_4.CValue / 1000, 1, Add_Cut.Add) & "V)"
    End Sub
    Private Sub EditConfig_5_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_5.CValueChange
        EditConfig_5.CView = Format(EditConfig_5.CValue / 10, "0.0") & "%" & "(" & GetDoubleNum(EditConfig_0.CValue * EditConfig_5.CValue / 1000, 1, Add_Cut.Add) & "V)"
    End Sub

    ''' <summary>
    ''' The panel follows the box, so its settings can be edited only while the feature is checked.
    ''' Its values are still written back when it is disabled.
    ''' </summary>
    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        Panel2.Enabled = CheckBox3.Checked
    End Sub
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Panel3.Enabled = CheckBox1.Checked
    End Sub
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Panel4.Enabled = CheckBox2.Checked
    End Sub

End Class
