' Edits the PV voltage settings stored in the shared
' Define_HES7120_PV.BigConfig_PVGenAC.ConfigList by copying entries into the form's controls and
' back. Loading fills the five action combo boxes, sets captions for the current language, then
' calls ReadValue. Closing calls WriteValue, and each re-enable copies in the direction chosen by
' the shared ReadValueFlag. ReadValue and WriteValue must pair each ConfigList index with the same
' control, so an index changed in one must be changed in the other. Check boxes are stored as 1/0
' and enable their panels, and the threshold editors show their value as a percentage of the rated
' voltage plus the matching volts.
Imports NorleNix
Imports NorleNix.SharedFun

Public Class Frm_PV_V

    ''' <summary>
    ''' Only the change to enabled does anything; becoming disabled is ignored. ReadValueFlag True
    ''' pulls ConfigList into the controls, False pushes the controls into ConfigList.
    ''' </summary>
    Private Sub Frm_Mains_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If Define_HES7120_PV.ReadValueFlag Then
                Call ReadValue()
            Else
                Call WriteValue()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Whatever is on screen at close overwrites the matching ConfigList entries, even if the form
    ''' was never re-enabled after editing.
    ''' </summary>
    Private Sub Frm_Mains_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call WriteValue()
    End Sub

    Private Sub Frm_Mains_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The combos must be filled before ReadValue runs, because ReadValue sets SelectedIndex
        ' straight from stored numbers; an index at or beyond the item count throws and ends up in
        ' ReadValue's catch.
        Call Common_HES7120_PV.AddComboItem(Me.ComboBox1, ParaSet_HES7120_PV.Action_C, ParaSet_HES7120_PV.Action_TW, ParaSet_HES7120_PV.Action_E)
        Call Common_HES7120_PV.AddComboItem(Me.ComboBox2, ParaSet_HES7120_PV.Action_C, ParaSet_HES7120_PV.Action_TW, ParaSet_HES7120_PV.Action_E)
        Call Common_HES7120_PV.AddComboItem(Me.ComboBox3, ParaSet_HES7120_PV.Action_C, ParaSet_HES7120_PV.Action_TW, ParaSet_HES7120_PV.Action_E)
        Call Common_HES7120_PV.AddComboItem(Me.ComboBox4, ParaSet_HES7120_PV.Action_C, ParaSet_HES7120_PV.Action_TW, ParaSet_HES7120_PV.Action_E)
        Call Common_HES7120_PV.AddComboItem(Me.ComboBox5, ParaSet_HES7120_PV.Action_C, ParaSet_HES7120_PV.Action_TW, ParaSet_HES7120_PV.Action_E)
        Call Linguister()
        Call ReadValue()
    End Sub

    ''' <summary>
    ''' Copies ConfigList into the controls. A check box is checked only when its entry equals
    ''' exactly 1, so 0, 2 or -1 all uncheck it. A combo's stored value is used directly as its
    ''' zero-based item position. Setting Checked raises CheckedChanged only when the state actually
    ''' changes, and that handler then enables or disables the matching panel.
    ''' </summary>
    Private Sub ReadValue()
        ' One Try covers every assignment, so an exception stops the copy part way: controls after
        ' the failing line keep their previous values, and the exception details are dropped.
        Try
            ' Index layout: 7 is the rated voltage; 11, 12 and 13 are the PT switch, EditConfig_17
            ' and EditConfig_16. Each alarm group then uses an enable entry, three values and an
            ' action entry: 14/15-17/18, 34/35-37/38, 19/20-22/23, 39/40-42/43 and 54/55-57/58.
            Me.EditConfig_0.CValue = Define_HES7120_PV.BigConfig_PVGenAC.ConfigList(7).IndataValue
            Me.CheckBox6.Checked = CType(IIf(Define_HES7120_PV.BigConfig_PVGenAC.ConfigList(11).IndataValue = 1, True, False), Boolean)
            Me.EditConfig_17.CValue = Define_HES7120_PV.BigConfig_PVGenAC.ConfigList(12).IndataValue
            Me.EditConfig_16.CValue = Define_HES7120_PV.BigConfig_PVGenAC.ConfigList(13).IndataValue
            ' Over Voltage 1 block; the combo's entry (18) comes after its three values (15-17) in
            ' ConfigList, though it is read first here.
            Me.CheckBox1.Checked = CType(IIf(Define_HES7120_PV.BigConfig_PVGenAC.ConfigList(14).IndataValue = 1, True, False), Boolean)
            Me.ComboBox1.SelectedIndex = Define_HES7120_PV.BigConfig_PVGenAC.ConfigList(18).IndataValue
            Me.EditConfig_1.CValue = Define_HES7120_PV.BigConfig_PVGenAC.ConfigList(15).IndataValue
            Me.EditConfig_2.CValue = Define_HES7120_PV.BigConfig_PVGenAC.ConfigList(16).IndataValue
            Me.EditConfig_3.CValue = Define_HES7120_PV.BigConfig_PVGenAC.ConfigList(17).IndataValue
            Me.CheckBox2.Checked = CType(IIf(Define_HES7120_PV.BigConfig_PVGenAC.ConfigList(34).IndataValue = 1, True, False), Boolean)
            Me.ComboBox2.SelectedIndex = Define_HES7120_PV.BigConfig_PVGenAC.ConfigList(38).IndataValue
            Me.EditConfig_4.CValue = Define_HES7120_PV.BigConfig_PVGenAC.ConfigList(35).IndataValue
            Me.EditConfig_5.CValue = Define_HES7120_PV.BigConfig_PVGenAC.ConfigList(36).IndataValue
            Me.EditConfig_6.CValue = Define_HES7120_PV.BigConfig_PVGenAC.ConfigList(37).IndataValue
            ' Under Voltage 1 uses indexes 19-23, which sit between the two over-voltage blocks in
            ' ConfigList even though it is the third block on the form.
            Me.CheckBox3.Checked = CType(IIf(Define_HES7120_PV.BigConfig_PVGenAC.ConfigList(19).IndataValue = 1, True, False), Boolean)
            Me.ComboBox3.SelectedIndex = Define_HES7120_PV.BigConfig_PVGenAC.ConfigList(23).IndataValue
            Me.EditConfig_7.CValue = Define_HES7120_PV.BigConfig_PVGenAC.ConfigList(20).IndataValue
            Me.EditConfig_8.CValue = Define_HES7120_PV.BigConfig_PVGenAC.ConfigList(21).IndataValue
            Me.EditConfig_9.CValue = Define_HES7120_PV.BigConfig_PVGenAC.ConfigList(22).IndataValue
            Me.CheckBox4.Checked = CType(IIf(Define_HES7120_PV.BigConfig_PVGenAC.ConfigList(39).IndataValue = 1, True, False), Boolean)
            Me.ComboBox4.SelectedIndex = Define_HES7120_PV.BigConfig_PVGenAC.ConfigList(43).IndataValue
            Me.EditConfig_10.CValue = Define_HES7120_PV.BigConfig_PVGenAC.ConfigList(40).IndataValue
            Me.EditConfig_11.CValue = Define_HES7120_PV.BigConfig_PVGenAC.ConfigList(41).IndataValue
            Me.EditConfig_12.CValue = Define_HES7120_PV.BigConfig_PVGenAC.ConfigList(42).IndataValue

            '===不平衡电压===
            Me.CheckBox5.Checked = CType(IIf(Define_HES7120_PV.BigConfig_PVGenAC.ConfigList(54).IndataValue = 1, True, False), Boolean)
            ' The unbalance values (13-15) are not listed in either percentage-view handler, so
            ' their display is not reformatted by rated-voltage changes.
            Me.ComboBox5.SelectedIndex = Define_HES7120_PV.BigConfig_PVGenAC.ConfigList(58).IndataValue
            Me.EditConfig_13.CValue = Define_HES7120_PV.BigConfig_PVGenAC.ConfigList(55).IndataValue
            Me.EditConfig_14.CValue = Define_HES7120_PV.BigConfig_PVGenAC.ConfigList(56).IndataValue
            Me.EditConfig_15.CValue = Define_HES7120_PV.BigConfig_PVGenAC.ConfigList(57).IndataValue

        Catch ex As Exception
            ' The message names only the form caption and the method; the caught exception is not
            ' shown.
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors ReadValue index for index. Check boxes are written as 1 or 0, so a stored 2 read
    ''' earlier comes back as 0. A combo with no selection has SelectedIndex -1, and that -1 is what
    ''' gets stored.
    ''' </summary>
    Private Sub WriteValue()
        Try
            ' Controls inside a disabled panel keep their values and are still written, so
            ' unchecking an alarm does not clear its thresholds in ConfigList.
            Define_HES7120_PV.BigConfig_PVGenAC.ConfigList(7).IndataValue = Me.EditConfig_0.CValue
            Define_HES7120_PV.BigConfig_PVGenAC.ConfigList(11).IndataValue = IIf(Me.CheckBox6.Checked, 1, 0)
            Define_HES7120_PV.BigConfig_PVGenAC.ConfigList(12).IndataValue = Me.EditConfig_17.CValue
            Define_HES7120_PV.BigConfig_PVGenAC.ConfigList(13).IndataValue = Me.EditConfig_16.CValue
            Define_HES7120_PV.BigConfig_PVGenAC.ConfigList(14).IndataValue = IIf(Me.CheckBox1.Checked, 1, 0)
            Define_HES7120_PV.BigConfig_PVGenAC.ConfigList(18).IndataValue = Me.ComboBox1.SelectedIndex
            Define_HES7120_PV.BigConfig_PVGenAC.ConfigList(15).IndataValue = Me.EditConfig_1.CValue
            Define_HES7120_PV.BigConfig_PVGenAC.ConfigList(16).IndataValue = Me.EditConfig_2.CValue
            Define_HES7120_PV.BigConfig_PVGenAC.ConfigList(17).IndataValue = Me.EditConfig_3.CValue
            Define_HES7120_PV.BigConfig_PVGenAC.ConfigList(34).IndataValue = IIf(Me.CheckBox2.Checked, 1, 0)
            Define_HES7120_PV.BigConfig_PVGenAC.ConfigList(38).IndataValue = Me.ComboBox2.SelectedIndex
            Define_HES7120_PV.BigConfig_PVGenAC.ConfigList(35).IndataValue = Me.EditConfig_4.CValue
            Define_HES7120_PV.BigConfig_PVGenAC.ConfigList(36).IndataValue = Me.EditConfig_5.CValue
            Define_HES7120_PV.BigConfig_PVGenAC.ConfigList(37).IndataValue = Me.EditConfig_6.CValue
            Define_HES7120_PV.BigConfig_PVGenAC.ConfigList(19).IndataValue = IIf(Me.CheckBox3.Checked, 1, 0)
            Define_HES7120_PV.BigConfig_PVGenAC.ConfigList(23).IndataValue = Me.ComboBox3.SelectedIndex
            Define_HES7120_PV.BigConfig_PVGenAC.ConfigList(20).IndataValue = Me.EditConfig_7.CValue
            Define_HES7120_PV.BigConfig_PVGenAC.ConfigList(21).IndataValue = Me.EditConfig_8.CValue
            Define_HES7120_PV.BigConfig_PVGenAC.ConfigList(22).IndataValue = Me.EditConfig_9.CValue
            Define_HES7120_PV.BigConfig_PVGenAC.ConfigList(39).IndataValue = IIf(Me.CheckBox4.Checked, 1, 0)
            Define_HES7120_PV.BigConfig_PVGenAC.ConfigList(43).IndataValue = Me.ComboBox4.SelectedIndex
            Define_HES7120_PV.BigConfig_PVGenAC.ConfigList(40).IndataValue = Me.EditConfig_10.CValue
            Define_HES7120_PV.BigConfig_PVGenAC.ConfigList(41).IndataValue = Me.EditConfig_11.CValue
            Define_HES7120_PV.BigConfig_PVGenAC.ConfigList(42).IndataValue = Me.EditConfig_12.CValue

            '===不平衡电压===
            Define_HES7120_PV.BigConfig_PVGenAC.ConfigList(54).IndataValue = IIf(Me.CheckBox5.Checked, 1, 0)
            Define_HES7120_PV.BigConfig_PVGenAC.ConfigList(58).IndataValue = Me.ComboBox5.SelectedIndex
            Define_HES7120_PV.BigConfig_PVGenAC.ConfigList(55).IndataValue = Me.EditConfig_13.CValue
            Define_HES7120_PV.BigConfig_PVGenAC.ConfigList(56).IndataValue = Me.EditConfig_14.CValue
            Define_HES7120_PV.BigConfig_PVGenAC.ConfigList(57).IndataValue = Me.EditConfig_15.CValue

        Catch ex As Exception
            ' As in ReadValue, a failure leaves the entries before the failing line already
            ' updated and the later ones unchanged.
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Sets captions only and leaves every value untouched. Chinese and TradChinese get their own
    ''' text, and any other language value falls through to English. The three threshold editors in
    ''' each alarm group share the same captions.
    ''' </summary>
    Sub Linguister()

        If Common.Language = Common._Language.Chinese Then
            Me.GroupBox0.Text = "PV电压"
            Me.EditConfig_0.CName = "额定电压"

            Me.CheckBox6.Text = "电压互感器"
            Me.EditConfig_17.CName = "初级电压"
            Me.EditConfig_16.CName = "次级电压"

            Me.CheckBox1.Text = "过压报警1"
            Me.Label1.Text = "动作"
            Me.EditConfig_1.CName = "设置值"
            Me.EditConfig_2.CName = "返回值"
            Me.EditConfig_3.CName = "延时值"

            Me.CheckBox2.Text = "过压报警2"
            Me.Label2.Text = "动作"
            Me.EditConfig_4.CName = "设置值"
            Me.EditConfig_5.CName = "返回值"
            Me.EditConfig_6.CName = "延时值"

            Me.CheckBox3.Text = "欠压报警1"
            Me.Label3.Text = "动作"
            Me.EditConfig_7.CName = "设置值"
            Me.EditConfig_8.CName = "返回值"
            Me.EditConfig_9.CName = "延时值"

            Me.CheckBox4.Text = "欠压报警2"
            Me.Label4.Text = "动作"
            Me.EditConfig_10.CName = "设置值"
            Me.EditConfig_11.CName = "返回值"
            Me.EditConfig_12.CName = "延时值"

            Me.CheckBox5.Text = "电压不平衡"
            Me.Label5.Text = "动作"
            Me.EditConfig_13.CName = "设置值"
            Me.EditConfig_14.CName = "返回值"
            Me.EditConfig_15.CName = "延时值"
        ElseIf Common.Language = Common._Language.TradChinese Then
            Me.GroupBox0.Text = "PV電壓"
            Me.EditConfig_0.CName = "額定電壓"

            Me.CheckBox6.Text = "電壓互感器"
            Me.EditConfig_17.CName = "初級電壓"
            Me.EditConfig_16.CName = "次級電壓"

            Me.CheckBox1.Text = "過壓報警1"
            Me.Label1.Text = "動作"
            Me.EditConfig_1.CName = "設置值"
            Me.EditConfig_2.CName = "返回值"
            Me.EditConfig_3.CName = "延時值"

            Me.CheckBox2.Text = "過壓報警2"
            Me.Label2.Text = "動作"
            Me.EditConfig_4.CName = "設置值"
            Me.EditConfig_5.CName = "返回值"
            Me.EditConfig_6.CName = "延時值"

            Me.CheckBox3.Text = "欠壓報警1"
            Me.Label3.Text = "動作"
            Me.EditConfig_7.CName = "設置值"
            Me.EditConfig_8.CName = "返回值"
            Me.EditConfig_9.CName = "延時值"

            Me.CheckBox4.Text = "欠壓報警2"
            Me.Label4.Text = "動作"
            Me.EditConfig_10.CName = "設置值"
            Me.EditConfig_11.CName = "返回值"
            Me.EditConfig_12.CName = "延時值"

            Me.CheckBox5.Text = "電壓不平衡"
            Me.Label5.Text = "動作"
            Me.EditConfig_13.CName = "設置值"
            Me.EditConfig_14.CName = "返回值"
            Me.EditConfig_15.CName = "延時值"
        Else
            Me.GroupBox0.Text = "PV Voltage"
            Me.EditConfig_0.CName = "Rated Voltage"

            Me.CheckBox6.Text = "Voltage Transform(PT)"
            Me.EditConfig_17.CName = "PT Primary"
            Me.EditConfig_16.CName = "PT Secondary"

            Me.CheckBox1.Text = "Over Voltage 1"
            Me.Label1.Text = "Action"
            Me.EditConfig_1.CName = "SetVal"
            Me.EditConfig_2.CName = "Return"
            Me.EditConfig_3.CName = "Delay"

            Me.CheckBox2.Text = "Over Voltage 2"
            Me.Label2.Text = "Action"
            Me.EditConfig_4.CName = "SetVal"
            Me.EditConfig_5.CName = "Return"
            Me.EditConfig_6.CName = "Delay"

            Me.CheckBox3.Text = "Under Voltage 1"
            Me.Label3.Text = "Action"
            Me.EditConfig_7.CName = "SetVal"
            Me.EditConfig_8.CName = "Return"
            Me.EditConfig_9.CName = "Delay"

            Me.CheckBox4.Text = "Under Voltage 2"
            Me.Label4.Text = "Action"
            Me.EditConfig_10.CName = "SetVal"
            Me.EditConfig_11.CName = "Return"
            Me.EditConfig_12.CName = "Delay"

            Me.CheckBox5.Text = "Volt Unbalance"
            Me.Label5.Text = "Action"
            Me.EditConfig_13.CName = "SetVal"
            Me.EditConfig_14.CName = "Return"
            Me.EditConfig_15.CName = "Delay"
        End If

    End Sub

    ''' <summary>
    ''' The handler's name does not match its wiring: the Handles clause ties CheckBox2 to Panel2,
    ''' and only that panel is toggled.
    ''' </summary>
    Private Sub CheckBox_3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Me.Panel2.Enabled = Me.CheckBox2.Checked
    End Sub

    ''' <summary>
    ''' CheckBox4 toggles only Panel4, the Under Voltage 2 block.
    ''' </summary>
    Private Sub CheckBox_4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        Me.Panel4.Enabled = Me.CheckBox4.Checked
    End Sub

    Private Sub CheckBox_1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Me.Panel1.Enabled = Me.CheckBox1.Checked
    End Sub

    ''' <summary>
    ''' Despite its name, this handler is wired to CheckBox3 and toggles Panel3, the Under Voltage 1
    ''' block.
    ''' </summary>
    Private Sub CheckBox_2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        Me.Panel3.Enabled = Me.CheckBox3.Checked
    End Sub

    ''' <summary>
    ''' A rated-voltage change recomputes the view of all eight set/return editors, because each
    ''' view's volts depend on EditConfig_0. The delay editors are left alone. Example: rated 400
    ''' and setting 1100 gives 1100/10 = "110.0%", and 400*1100/1000 = 440 is passed to GetDoubleNum
    ''' for the volts part. VB's / is floating division, so 1000L does not truncate.
    ''' </summary>
    Private Sub EditConfig_0_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_0.CValueChange
        ' The formula must stay identical to the one in the shared handler below, or a view would
        ' change format depending on which value changed last.
        Me.EditConfig_1.CView = Format(Me.EditConfig_1.CValue / 10.0, "0.0") & "%(" & GetDoubleNum(Me.EditConfig_0.CValue * Me.EditConfig_1.CValue / 1000L, 1, Add_Cut.Cut) & "V)"
        Me.EditConfig_2.CView = Format(Me.EditConfig_2.CValue / 10.0, "0.0") & "%(" & GetDoubleNum(Me.EditConfig_0.CValue * Me.EditConfig_2.CValue / 1000L, 1, Add_Cut.Cut) & "V)"
        Me.EditConfig_4.CView = Format(Me.EditConfig_4.CValue / 10.0, "0.0") & "%(" & GetDoubleNum(Me.EditConfig_0.CValue * Me.EditConfig_4.CValue / 1000L, 1, Add_Cut.Cut) & "V)"
        Me.EditConfig_5.CView = Format(Me.EditConfig_5.CValue / 10.0, "0.0") & "%(" & GetDoubleNum(Me.EditConfig_0.CValue * Me.EditConfig_5.CValue / 1000L, 1, Add_Cut.Cut) & "V)"
        Me.EditConfig_7.CView = Format(Me.EditConfig_7.CValue / 10.0, "0.0") & "%(" & GetDoubleNum(Me.EditConfig_0.CValue * Me.EditConfig_7.CValue / 1000L, 1, Add_Cut.Cut) & "V)"
        Me.EditConfig_8.CView = Format(Me.EditConfig_8.CValue / 10.0, "0.0") & "%(" & GetDoubleNum(Me.EditConfig_0.CValue * Me.EditConfig_8.CValue / 1000L, 1, Add_Cut.Cut) & "V)"
        Me.EditConfig_10.CView = Format(Me.EditConfig_10.CValue / 10.0, "0.0") & "%(" & GetDoubleNum(Me.EditConfig_0.CValue * Me.EditConfig_10.CValue / 1000L, 1, Add_Cut.Cut) & "V)"
        Me.EditConfig_11.CView = Format(Me.EditConfig_11.CValue / 10.0, "0.0") & "%(" & GetDoubleNum(Me.EditConfig_0.CValue * Me.EditConfig_11.CValue / 1000L, 1, Add_Cut.Cut) & "V)"
    End Sub

    ''' <summary>
    ''' One handler serves all eight set/return editors and recomputes only the one that changed,
    ''' using the current rated voltage. EditConfig_3, 6, 9, 12 and 13-15 are not in the Handles
    ''' list, so they are not reformatted here.
    ''' </summary>
    Private Sub EditConfig_1_CValueChange_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_1.CValueChange, EditConfig_2.CValueChange, EditConfig_4.CValueChange, EditConfig_5.CValueChange, EditConfig_7.CValueChange, EditConfig_8.CValueChange, EditConfig_10.CValueChange, EditConfig_11.CValueChange
        ' The cast throws if a sender of another type is ever added to the Handles list.
        Dim EditConfig As UserControl.EditConfig_ = CType(sender, UserControl.EditConfig_)
        EditConfig.CView = Format(EditConfig.CValue / 10.0, "0.0") & "%(" & GetDoubleNum(Me.EditConfig_0.CValue * EditConfig.CValue / 1000L, 1, Add_Cut.Cut) & "V)"
    End Sub

    ''' <summary>
    ''' Enables Panel5, the voltage-unbalance block, to match CheckBox5.
    ''' </summary>
    Private Sub CheckBox5_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged
        Me.Panel5.Enabled = Me.CheckBox5.Checked
    End Sub

    ''' <summary>
    ''' Moving the mouse over the form, Panel0 or GroupBox0 moves focus to Panel0, taking it from
    ''' whichever control had it.
    ''' </summary>
    Private Sub Frm_Gens_V_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseEnter, Panel0.MouseEnter, GroupBox0.MouseEnter
        Me.Panel0.Focus()
    End Sub

    ''' <summary>
    ''' Returning the current AutoScrollPosition keeps the scroll offset unchanged when a control
    ''' gains focus, for example when the mouse-enter handler focuses Panel0. Without it, the base
    ''' class would scroll to bring the focused control into view.
    ''' </summary>
    Protected Overrides Function ScrollToControl(ByVal activeControl As System.Windows.Forms.Control) As System.Drawing.Point
        Return Me.AutoScrollPosition
    End Function

    ''' <summary>
    ''' Enables Panel6, which holds the PT primary and secondary editors, to match the PT check box.
    ''' </summary>
    Private Sub CheckBox6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox6.CheckedChanged
        Me.Panel6.Enabled = Me.CheckBox6.Checked
    End Sub
End Class
