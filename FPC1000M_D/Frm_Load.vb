''' <summary>
''' Mirrors entries 0 to 19 of BigConfig_2800.ConfigList into this form's edit controls, check boxes
''' and action combos, and writes them back. On load the combos are filled, the captions are set by
''' Linguister, and then ReadValue fills the controls. Whenever the form becomes enabled or its
''' visibility changes, the shared ReadValueFlag decides whether the list is read into the controls
''' or the controls are written into the list. Closing the form always writes. Check boxes switch
''' their panels on and off, and value-change handlers show each percentage setting with its amp
''' equivalent based on the rated current.
''' </summary>
Public Class Frm_Load
    Dim InitName As String

    ''' <summary>
    ''' Acts only when Enabled has just become True; disabling does nothing. ReadValueFlag is set
    ''' elsewhere: True pulls the list into the controls, False pushes the controls into the list.
    ''' </summary>
    Private Sub Frm_Load_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled = True Then
            If ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If


    End Sub

    Private Sub Frm_Load_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Writes unconditionally, so on-screen edits reach ConfigList even if the last enable pass
        ' was a read.
        WriteValue()
    End Sub

    ''' <summary>
    ''' Linguister runs before ReadValue, so the captions are in place before any values are shown.
    ''' </summary>
    Private Sub Frm_Load_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The action combos must be filled before ReadValue, because an index past the item
        ' count is not set.
        Common_FPC1000M_D.AddComboItem(ComboBox1, ParaSet_FPC1000M_D.Action_C, ParaSet_FPC1000M_D.Action_TW, ParaSet_FPC1000M_D.Action_E)
        Common_FPC1000M_D.AddComboItem(ComboBox4, ParaSet_FPC1000M_D.Action_C, ParaSet_FPC1000M_D.Action_TW, ParaSet_FPC1000M_D.Action_E)
        Common_FPC1000M_D.AddComboItem(ComboBox3, ParaSet_FPC1000M_D.Action_C, ParaSet_FPC1000M_D.Action_TW, ParaSet_FPC1000M_D.Action_E)
        Common_FPC1000M_D.AddComboItem(ComboBox2, ParaSet_FPC1000M_D.Action_C, ParaSet_FPC1000M_D.Action_TW, ParaSet_FPC1000M_D.Action_E)
        Linguister()
        ReadValue()
    End Sub
    ' '读取数值
    Private Sub ReadValue()
        ' The whole mapping runs in one Try. If reading entry k throws, the controls for entries
        ' before k are already updated, the later ones keep their old values, and the only sign is
        ' the message box.
        Try


            EditConfig_1.CValue = BigConfig_2800.ConfigList(0).IndataValue          'CT Primary
            EditConfig_2.CValue = BigConfig_2800.ConfigList(1).IndataValue          'Rated Current
            ' Only a stored value of exactly 1 checks the box; 0, 2 or any other value leaves it
            ' unchecked.
            CheckBox2.Checked = IIf(BigConfig_2800.ConfigList(2).IndataValue = 1, True, False)  'Over Current Enable
            EditConfig_6.CValue = BigConfig_2800.ConfigList(3).IndataValue          'Over Current Set Value
            EditConfig_3.CValue = BigConfig_2800.ConfigList(4).IndataValue          'Over Current Return
            EditConfig_11.CValue = BigConfig_2800.ConfigList(5).IndataValue         'Over Current Delay
            ' The raw stored value is passed through as the combo index; its position in the
            ' Action_C, Action_TW, Action_E item order is what identifies the action.
            Common_FPC1000M_D.SetComboIndex(ComboBox1, BigConfig_2800.ConfigList(6).IndataValue)      'Over Current Action
            CheckBox3.Checked = IIf(BigConfig_2800.ConfigList(7).IndataValue = 1, True, False)  'Over Current Ring Enable
            CheckBox5.Checked = IIf(BigConfig_2800.ConfigList(8).IndataValue = 1, True, False)  'Under Current Enable
            EditConfig_5.CValue = BigConfig_2800.ConfigList(9).IndataValue          'Under Current Set Value
            EditConfig_4.CValue = BigConfig_2800.ConfigList(10).IndataValue         'Under Current Return
            EditConfig_10.CValue = BigConfig_2800.ConfigList(11).IndataValue        'Under Current Delay
            Common_FPC1000M_D.SetComboIndex(ComboBox4, BigConfig_2800.ConfigList(12).IndataValue)     'Under Current Action
            CheckBox4.Checked = IIf(BigConfig_2800.ConfigList(13).IndataValue = 1, True, False) 'Under Current Ring Enable
            CheckBox9.Checked = IIf(BigConfig_2800.ConfigList(14).IndataValue = 1, True, False) 'Earth Fault Enable
            EditConfig_8.CValue = BigConfig_2800.ConfigList(15).IndataValue         'Earth Fault Set Value
            EditConfig_7.CValue = BigConfig_2800.ConfigList(16).IndataValue         'Earth Fault Return
            EditConfig_9.CValue = BigConfig_2800.ConfigList(17).IndataValue         'Earth Fault Delay
            Common_FPC1000M_D.SetComboIndex(ComboBox2, BigConfig_2800.ConfigList(18).IndataValue)     'Earth Fault Action
            CheckBox8.Checked = IIf(BigConfig_2800.ConfigList(19).IndataValue = 1, True, False) 'Earth Fault Ring Enable
        Catch ex As Exception
            ' Text is the form's own caption, so the message names the page that failed.
            MsgBox(Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try

    End Sub
    ' '写入数值
    Private Sub WriteValue()
        ' Mirror of ReadValue with the same index-to-control mapping. Any conversion failure stops
        ' the loop part way: entries before the failing one are already written and later ones
        ' keep their old values.
        Try
            ' CUShort accepts 0 to 65535 only; a value outside that range throws
            ' OverflowException. A fractional value is rounded to the nearest integer with ties to
            ' even, e.g. 12.5 becomes 12.
            BigConfig_2800.ConfigList(0).IndataValue = CUShort(EditConfig_1.CValue)                               'CT Primary
            BigConfig_2800.ConfigList(1).IndataValue = CUShort(EditConfig_2.CValue)                               'Rated Current
            ' The check boxes are stored as 1 when checked and 0 otherwise.
            BigConfig_2800.ConfigList(2).IndataValue = IIf(CheckBox2.Checked = True, 1, 0)                        'Over Current Enable
            BigConfig_2800.ConfigList(3).IndataValue = CUShort(EditConfig_6.CValue)                               'Over Current Set Value
            BigConfig_2800.ConfigList(4).IndataValue = CUShort(EditConfig_3.CValue)                               'Over Current Return
            BigConfig_2800.ConfigList(5).IndataValue = CUShort(EditConfig_11.CValue)                              'Over Current Delay
            ' SelectedIndex is -1 when no item is selected. CUShort(-1) throws, so entries 6 to 19
            ' are then left unwritten.
            BigConfig_2800.ConfigList(6).IndataValue = CUShort(ComboBox1.SelectedIndex)                           'Over Current Action
            BigConfig_2800.ConfigList(7).IndataValue = IIf(CheckBox3.Checked = True, 1, 0)                        'Over Current Ring Enable
            BigConfig_2800.ConfigList(8).IndataValue = IIf(CheckBox5.Checked = True, 1, 0)                        'Under Current Enable
            BigConfig_2800.ConfigList(9).IndataValue = CUShort(EditConfig_5.CValue)                               'Under Current Set Value
            BigConfig_2800.ConfigList(10).IndataValue = CUShort(EditConfig_4.CValue)                              'Under Current Return
            BigConfig_2800.ConfigList(11).IndataValue = CUShort(EditConfig_10.CValue)                             'Under Current Delay
            BigConfig_2800.ConfigList(12).IndataValue = CUShort(ComboBox4.SelectedIndex)                          'Under Current Action
            BigConfig_2800.ConfigList(13).IndataValue = IIf(CheckBox4.Checked = True, 1, 0)                       'Under Current Ring Enable
            BigConfig_2800.ConfigList(14).IndataValue = IIf(CheckBox9.Checked = True, 1, 0)                       'Earth Fault Enable
            BigConfig_2800.ConfigList(15).IndataValue = CUShort(EditConfig_8.CValue)                              'Earth Fault Set Value
            BigConfig_2800.ConfigList(16).IndataValue = CUShort(EditConfig_7.CValue)                              'Earth Fault Return
            BigConfig_2800.ConfigList(17).IndataValue = CUShort(EditConfig_9.CValue)                              'Earth Fault Delay
            BigConfig_2800.ConfigList(18).IndataValue = CUShort(ComboBox2.SelectedIndex)                          'Earth Fault Action
            BigConfig_2800.ConfigList(19).IndataValue = IIf(CheckBox8.Checked = True, 1, 0)                       'Earth Fault Ring Enable
        Catch ex As Exception
            MsgBox(Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try


    End Sub


    ''' <summary>
    ''' CheckedChanged fires only on an actual change. Setting Checked in ReadValue therefore also
    ''' brings Panel4 in line, but only when the value differs from the box's current state.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Panel4.Enabled = Me.CheckBox2.Checked
    End Sub
    ' ' 语言
    Private Sub Linguister()
        ' The Chinese branch sets Chinese captions, and the Other branch leaves the designer text
        ' untouched. Every remaining language value gets the English captions.
        If NorleNix.Common.Language = NorleNix.Common._Language.Chinese Then
            GroupBox1.Text = "电流检测"

            EditConfig_1.CName = "电流互感器变比"
            EditConfig_2.CName = "额定电流"

            CheckBox2.Text = "过流使能"
            EditConfig_6.CName = "设置值"
            EditConfig_3.CName = "返回值"
            EditConfig_11.CName = "延时值"
            Label1.Text = "报警类型"
            CheckBox3.Text = "振铃使能"

            CheckBox5.Text = "欠流使能"
            EditConfig_5.CName = "设置值"
            EditConfig_4.CName = "返回值"
            EditConfig_10.CName = "延时值"
            Label4.Text = "报警类型"
            CheckBox4.Text = "振铃使能"

            CheckBox9.Text = "接地故障"
            EditConfig_8.CName = "设置值"
            EditConfig_7.CName = "返回值"
            EditConfig_9.CName = "延时值"
            Label2.Text = "报警类型"
            CheckBox8.Text = "振铃使能"

            ' CheckBox7, Label3 and CheckBox6 are captioned here but have no ConfigList entry in
            ' ReadValue or WriteValue.
            CheckBox7.Text = "堵转电流"
            Label3.Text = "报警类型"
            CheckBox6.Text = "振铃使能"

        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.Other Then

        Else
            GroupBox1.Text = "Load Set"

            EditConfig_1.CName = "CT Primary"
            EditConfig_2.CName = "Rated Current"

            CheckBox2.Text = "Over Current"
            EditConfig_6.CName = "Set Value"
            EditConfig_3.CName = "Return"
            EditConfig_11.CName = "Delay"
            Label1.Text = "Action"
            CheckBox3.Text = "Ring Enable"

            CheckBox5.Text = "Under Current"
            EditConfig_5.CName = "Set Value"
            EditConfig_4.CName = "Return"
            EditConfig_10.CName = "Delay"
            Label4.Text = "Action"
            CheckBox4.Text = "Ring Enable"

            CheckBox9.Text = "Earth Fault"
            EditConfig_8.CName = "Set Value"
            EditConfig_7.CName = "Return"
            EditConfig_9.CName = "Delay"
            Label2.Text = "Action"
            CheckBox8.Text = "Ring Enable"

            CheckBox7.Text = "Locked rotor"
            Label3.Text = "Action"
            CheckBox6.Text = "Ring Enable"
        End If

    End Sub

    Private Sub EditConfig_3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_3.Load

    End Sub

    Private Sub EditConfig_9_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_9.Load

    End Sub

    ''' <summary>
    ''' Same dispatch as the EnabledChanged handler, but it tests Enabled, not Visible. Hiding an
    ''' enabled form therefore also triggers a read or a write, depending on ReadValueFlag.
    ''' </summary>
    Private Sub Frm_Load_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Enabled = True Then
            If ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If

    End Sub

    Private Sub CheckBox5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged
        Panel3.Enabled = Me.CheckBox5.Checked
    End Sub

    ''' <summary>
    ''' CheckBox7 is never set by ReadValue, so Panel5 follows only what the user ticks on screen.
    ''' </summary>
    Private Sub CheckBox7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox7.CheckedChanged
        Panel5.Enabled = Me.CheckBox7.Checked
    End Sub

    Private Sub CheckBox9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox9.CheckedChanged
        Panel6.Enabled = Me.CheckBox9.Checked
    End Sub
    ' '显示电流百分比值
    Private Sub EditConfig_2_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_2.CValueChange
        ' A change to the rated current changes the amp value behind every percentage setting, so
        ' all six displays are rebuilt here. Each display is the percent times the rated current
        ' divided by 100. For example, a set value of 110 with a rated current of 5 gives 110 × 5
        ' / 100 = 5.5, shown as "110%(5.5A)". The "0.#" format drops a zero decimal, so 120 with a
        ' rated current of 50 shows "120%(60A)".
        EditConfig_6.CView = EditConfig_6.CValue & "%" & "(" & Format(EditConfig_6.CValue * EditConfig_2.CValue / 100, "0.#") & "A)"
        EditConfig_3.CView = EditConfig_3.CValue & "%" & "(" & Format(EditConfig_3.CValue * EditConfig_2.CValue / 100, "0.#") & "A)"

        EditConfig_5.CView = EditConfig_5.CValue & "%" & "(" & Format(EditConfig_5.CValue * EditConfig_2.CValue / 100, "0.#") & "A)"
        EditConfig_4.CView = EditConfig_4.CValue & "%" & "(" & Format(EditConfig_4.CValue * EditConfig_2.CValue / 100, "0.#") & "A)"

        EditConfig_8.CView = EditConfig_8.CValue & "%" & "(" & Format(EditConfig_8.CValue * EditConfig_2.CValue / 100, "0.#") & "A)"
        EditConfig_7.CView = EditConfig_7.CValue & "%" & "(" & Format(EditConfig_7.CValue * EditConfig_2.CValue / 100, "0.#") & "A)"
    End Sub
    Private Sub EditConfig_6_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_6.CValueChange, EditConfig_3.CValueChange, EditConfig_5.CValueChange, EditConfig_4.CValueChange, EditConfig_8.CValueChange, EditConfig_7.CValueChange
        ' One handler serves all six percentage controls, so sender is cast to find which one
        ' changed. Only that control's display is rebuilt, against the current EditConfig_2 value.
        Dim Ec As UserControl.EditConfig_ = sender
        ' The "0.0" format always keeps one decimal, so 120 with a rated current of 50 shows
        ' "120%(60.0A)" here. After a rated-current change, the "0.#" format above shows the same
        ' value as "120%(60A)".
        Ec.CView = Ec.CValue & "%" & "(" & Format(Ec.CValue * EditConfig_2.CValue / 100, "0.0") & "A)"
    End Sub
End Class
