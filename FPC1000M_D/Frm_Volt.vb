' Holds the controls and event wiring of a settings form built from EditConfig_ editors, group
' boxes with check boxes, panels, labels and combo boxes spread over tab pages. On load it calls
' Linguister, fills ComboBox1 to ComboBox8 with the Action item sets and ComboBox9 with the
' MainUse sets, runs ReadValue and then selects the tab that matches the main controller type.
' Each time the form becomes enabled again, the shared ReadValueFlag decides whether ReadValue or
' WriteValue runs. Closing the form always calls WriteValue.
Partial Public Class Frm_Volt
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets Handles clauses in this class subscribe to these controls' events without
    ''' explicit AddHandler calls.
    ''' </summary>
    Friend WithEvents EditConfig_5 As UserControl.EditConfig_
    Friend WithEvents EditConfig_4 As UserControl.EditConfig_
    Friend WithEvents EditConfig_3 As UserControl.EditConfig_
    Friend WithEvents EditConfig_2 As UserControl.EditConfig_
    Friend WithEvents EditConfig_1 As UserControl.EditConfig_
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox18 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox31 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    Friend WithEvents EditConfig_34 As UserControl.EditConfig_
    Friend WithEvents EditConfig_35 As UserControl.EditConfig_
    Friend WithEvents EditConfig_36 As UserControl.EditConfig_
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox18 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents EditConfig_24 As UserControl.EditConfig_
    Friend WithEvents EditConfig_25 As UserControl.EditConfig_
    Friend WithEvents EditConfig_26 As UserControl.EditConfig_
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox17 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox9 As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents EditConfig_23 As UserControl.EditConfig_
    Friend WithEvents EditConfig_22 As UserControl.EditConfig_
    Friend WithEvents EditConfig_20 As UserControl.EditConfig_
    Friend WithEvents EditConfig_21 As UserControl.EditConfig_
    Friend WithEvents EditConfig_37 As UserControl.EditConfig_
    Friend WithEvents EditConfig_38 As UserControl.EditConfig_
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox20 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents EditConfig_27 As UserControl.EditConfig_
    Friend WithEvents EditConfig_30 As UserControl.EditConfig_
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox19 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents EditConfig_28 As UserControl.EditConfig_
    Friend WithEvents EditConfig_29 As UserControl.EditConfig_

#Region " "
    ''' <summary>
    ''' EnabledChanged fires both when the form is enabled and when it is disabled. The Me.Enabled
    ''' test limits the work to the moment the form becomes usable again.
    ''' </summary>
    Private Sub Frm_Mains_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            ' The shared flag sets the direction: True runs ReadValue and False runs WriteValue.
            ' The flag is read on every re-enable, so whatever code sets it before enabling the
            ' form decides which of the two happens.
            If Define_FPC1000M_D.ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    ''' <summary>
    ''' WriteValue runs on every close regardless of ReadValueFlag, so the controls' contents go
    ''' through WriteValue one last time before the form goes away.
    ''' </summary>
    Private Sub Frm_Mains_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Sub Frm_Mains_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Linguister()
        ' The eight action combos all receive the same three Action item sets (_C, _TW, _E).
        ' ComboBox9 alone gets the MainUse sets.
        Common_FPC1000M_D.AddComboItem(Me.ComboBox1, ParaSet_FPC1000M_D.Action_C, ParaSet_FPC1000M_D.Action_TW, ParaSet_FPC1000M_D.Action_E)
        Common_FPC1000M_D.AddComboItem(Me.ComboBox2, ParaSet_FPC1000M_D.Action_C, ParaSet_FPC1000M_D.Action_TW, ParaSet_FPC1000M_D.Action_E)
        Common_FPC1000M_D.AddComboItem(Me.ComboBox3, ParaSet_FPC1000M_D.Action_C, ParaSet_FPC1000M_D.Action_TW, ParaSet_FPC1000M_D.Action_E)
        Common_FPC1000M_D.AddComboItem(Me.ComboBox4, ParaSet_FPC1000M_D.Action_C, ParaSet_FPC1000M_D.Action_TW, ParaSet_FPC1000M_D.Action_E)
        Common_FPC1000M_D.AddComboItem(Me.ComboBox5, ParaSet_FPC1000M_D.Action_C, ParaSet_FPC1000M_D.Action_TW, ParaSet_FPC1000M_D.Action_E)
        Common_FPC1000M_D.AddComboItem(Me.ComboBox6, ParaSet_FPC1000M_D.Action_C, ParaSet_FPC1000M_D.Action_TW, ParaSet_FPC1000M_D.Action_E)
        Common_FPC1000M_D.AddComboItem(Me.ComboBox7, ParaSet_FPC1000M_D.Action_C, ParaSet_FPC1000M_D.Action_TW, ParaSet_FPC1000M_D.Action_E)
        Common_FPC1000M_D.AddComboItem(Me.ComboBox8, ParaSet_FPC1000M_D.Action_C, ParaSet_FPC1000M_D.Action_TW, ParaSet_FPC1000M_D.Action_E)
        Common_FPC1000M_D.AddComboItem(Me.ComboBox9, ParaSet_FPC1000M_D.MainUse_C, ParaSet_FPC1000M_D.MainUse_TW, ParaSet_FPC1000M_D.MainUse_E)
        ' ReadValue runs only after every combo list has been filled, so the item lists are
        ' already in place when it executes.
        ReadValue()
        ' Only the exact strings FPC1000M and FPC1000T change the tab, selecting index 0 or 1. Any
        ' other controller type leaves SelectedIndex unchanged.
        If NorleNix.Common.MainConnContrType = "FPC1000M" Then
            Me.TabControl1.SelectedIndex = 0
        ElseIf NorleNix.Common.MainConnContrType = "FPC1000T" Then
            Me.TabControl1.SelectedIndex = 1
        End If
    End Sub
#End Region

End Class
