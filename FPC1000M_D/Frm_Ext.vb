Imports NorleNix

Public Class Frm_Ext

    ''' <summary>
    ''' Combo_Input holds the two input-selection combos and Combo_Type their matching type combos,
    ''' in the same order, so JC_ITEM can compare them by position. Both arrays stay Nothing until
    ''' initUI runs on Load.
    ''' </summary>
    Dim Combo_Input() As ComboBox
    Dim Combo_Type() As ComboBox

    ''' <summary>
    ''' Re-enabling the form syncs it with the shared config lists. ReadValueFlag sets the
    ''' direction: True loads the stored values into the combos, False saves the current selections
    ''' back. Disabling the form does nothing.
    ''' </summary>
    Private Sub Frm_Input_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If (Me.Enabled = True) Then
            If (ReadValueFlag = True) Then
                Call ReadValue()
            Else
                Call WriteValue()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Closing always saves, whatever ReadValueFlag says.
    ''' </summary>
    Private Sub Frm_Input_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call WriteValue()
    End Sub

    ''' <summary>
    ''' initUI must run first, so the combos have items to select and the arrays exist before
    ''' ReadValue's index changes reach JC_ITEM.
    ''' </summary>
    Private Sub Frm_Input_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Call initUI()
        Call ReadValue()
    End Sub

    Private Sub initUI()
        Me.Combo_Input = New ComboBox() {Me.ComboBox1, Me.ComboBox5}
        Me.Combo_Type = New ComboBox() {Me.ComboBox2, Me.ComboBox6}

        ' Only the group captions depend on the language here. Any value other than the two
        ' Chinese options falls back to English.
        If (Common.Language = Common._Language.CHN) Then
            Me.GroupBox1.Text = "扩展输入口"
            Me.GroupBox4.Text = "扩展输出"
        ElseIf (Common.Language = Common._Language.TW) Then
            Me.GroupBox1.Text = "扩展輸入口"
            Me.GroupBox4.Text = "扩展输出"
        Else
            Me.GroupBox1.Text = "Extend Inputs"
            Me.GroupBox4.Text = "Extend Outputs"
        End If
        ' Each AddComboItem call gets three item lists, matching the three language branches
        ' above. SharedFun.SetCombobox_DroplistWidth is called only after the combo's items are
        ' added.
        Call AddComboItem(Me.ComboBox1, Input_10_C, Input_10_TW, Input_10_E)
        Call SharedFun.SetCombobox_DroplistWidth(Me.ComboBox1)

        Call AddComboItem(Me.ComboBox5, Input_10_C, Input_10_TW, Input_10_E)
        Call SharedFun.SetCombobox_DroplistWidth(Me.ComboBox5)

        Call AddComboItem(Me.ComboBox2, Input_Type_C, Input_Type_TW, Input_Type_E)
        Call SharedFun.SetCombobox_DroplistWidth(Me.ComboBox2)

        Call AddComboItem(Me.ComboBox6, Input_Type_C, Input_Type_TW, Input_Type_E)
        Call SharedFun.SetCombobox_DroplistWidth(Me.ComboBox6)

        Call AddComboItem(Me.ComboBox11, OutputAv_C, OutputAv_TW, OutputAv_E)
        Call AddComboItem(Me.ComboBox13, OutputAv_C, OutputAv_TW, OutputAv_E)
        Call AddComboItem(Me.ComboBox15, OutputAv_C, OutputAv_TW, OutputAv_E)
        Call AddComboItem(Me.ComboBox17, OutputAv_C, OutputAv_TW, OutputAv_E)

        Call AddComboItem(Me.ComboBox12, Output_10_C, Output_10_TW, Output_10_E)
        Call AddComboItem(Me.ComboBox14, Output_10_C, Output_10_TW, Output_10_E)
        Call AddComboItem(Me.ComboBox16, Output_10_C, Output_10_TW, Output_10_E)
        Call AddComboItem(Me.ComboBox18, Output_10_C, Output_10_TW, Output_10_E)


        Call SharedFun.SetCombobox_DroplistWidth(Me.ComboBox11)
        Call SharedFun.SetCombobox_DroplistWidth(Me.ComboBox12)
        Call SharedFun.SetCombobox_DroplistWidth(Me.ComboBox13)
        Call SharedFun.SetCombobox_DroplistWidth(Me.ComboBox14)
        Call SharedFun.SetCombobox_DroplistWidth(Me.ComboBox15)
        Call SharedFun.SetCombobox_DroplistWidth(Me.ComboBox16)
        Call SharedFun.SetCombobox_DroplistWidth(Me.ComboBox17)
        Call SharedFun.SetCombobox_DroplistWidth(Me.ComboBox18)


    End Sub

    ''' <summary>
    ''' An out-of-range stored value leaves its combo with its old selection.
    ''' Row 4 (ComboBox17/18) is neither loaded nor saved.
    ''' </summary>
    Private Sub ReadValue()
        Try
            ' The stored value is used directly as the selected index. ComboBox1/2 map to entries
            ' 18/19 and ComboBox5/6 to entries 20/21. WriteValue uses the same indices, so a
            ' change here must be mirrored there. Setting ComboBox1 or ComboBox5 fires JC_ITEM,
            ' which checks against the other input combo's current selection.
            Common_FPC1000M_D.SetComboIndex(Me.ComboBox1, BigConfig_3000.ConfigList(18).IndataValue)
            Common_FPC1000M_D.SetComboIndex(Me.ComboBox5, BigConfig_3000.ConfigList(20).IndataValue)
            Common_FPC1000M_D.SetComboIndex(Me.ComboBox2, BigConfig_3000.ConfigList(19).IndataValue)
            Common_FPC1000M_D.SetComboIndex(Me.ComboBox6, BigConfig_3000.ConfigList(21).IndataValue)

            ' Output rows use BigConfig_3200: ComboBox11/13/15 map to entries 6/8/10, and
            ' ComboBox12/14/16 map to entries 7/9/11.
            Common_FPC1000M_D.SetComboIndex(Me.ComboBox11, BigConfig_3200.ConfigList(6).IndataValue)
            Common_FPC1000M_D.SetComboIndex(Me.ComboBox13, BigConfig_3200.ConfigList(8).IndataValue)
            Common_FPC1000M_D.SetComboIndex(Me.ComboBox15, BigConfig_3200.ConfigList(10).IndataValue)

            Common_FPC1000M_D.SetComboIndex(Me.ComboBox12, BigConfig_3200.ConfigList(7).IndataValue)
            Common_FPC1000M_D.SetComboIndex(Me.ComboBox14, BigConfig_3200.ConfigList(9).IndataValue)
            Common_FPC1000M_D.SetComboIndex(Me.ComboBox16, BigConfig_3200.ConfigList(11).IndataValue)
        Catch ex As Exception
            ' Any exception stops the remaining assignments, so later combos keep their previous
            ' selections. Only a message is shown.
            MsgBox(Me.Text + " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub


    Private Sub WriteValue()
        Try
            ' SelectedIndex is stored as is, so a combo with nothing selected writes -1.
            BigConfig_3000.ConfigList(18).IndataValue = Me.ComboBox1.SelectedIndex
            BigConfig_3000.ConfigList(20).IndataValue = Me.ComboBox5.SelectedIndex
            BigConfig_3000.ConfigList(19).IndataValue = Me.ComboBox2.SelectedIndex
            BigConfig_3000.ConfigList(21).IndataValue = Me.ComboBox6.SelectedIndex

            BigConfig_3200.ConfigList(6).IndataValue = Me.ComboBox11.SelectedIndex
            BigConfig_3200.ConfigList(8).IndataValue = Me.ComboBox13.SelectedIndex
            BigConfig_3200.ConfigList(10).IndataValue = Me.ComboBox15.SelectedIndex

            BigConfig_3200.ConfigList(7).IndataValue = Me.ComboBox12.SelectedIndex
            BigConfig_3200.ConfigList(9).IndataValue = Me.ComboBox14.SelectedIndex
            BigConfig_3200.ConfigList(11).IndataValue = Me.ComboBox16.SelectedIndex
        Catch ex As Exception
            MsgBox(Me.Text + " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub


    ''' <summary>
    ''' Stops both input combos from holding the same non-zero entry. The first loop finds the
    ''' combo's position i in Combo_Input; if it is not found, i ends at 2 and both entries are
    ''' checked. For example, ComboBox5 (i=1) set to 3 while ComboBox1 is already 3 warns about
    ''' input 1 (j+1) and restores ComboBox5's previous index. Index 0 may be shared freely.
    ''' </summary>
    Private Sub JC_ITEM(ByVal ComBox1 As ComboBox)

        Dim i As Byte = 0
        For i = 0 To 1
            If ComBox1 Is Combo_Input(i) Then
                Exit For
            End If
        Next
        For j As Byte = 0 To 1
            If i <> j Then
                If ComBox1.SelectedIndex = Combo_Input(j).SelectedIndex Then
                    If ComBox1.SelectedIndex > 0 Then
                        MsgBox(Info(info_Text.同样的设置已经存在输入口) + " " + CStr(j + 1), MsgBoxStyle.Exclamation, Info(info_Text.警告))
                        ' Tag holds the last accepted index. Before any change has been accepted,
                        ' Tag is Nothing and CInt gives 0. Restoring the index raises
                        ' SelectedIndexChanged again, which re-enters JC_ITEM with the restored
                        ' value.
                        ComBox1.SelectedIndex = CInt(ComBox1.Tag)
                        Exit Sub
                    End If
                End If
            End If
        Next
        ErrorProvider1.Clear()
        ' Records the accepted index, so the next rejected choice reverts to it.
        ComBox1.Tag = ComBox1.SelectedIndex
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        JC_ITEM(Me.ComboBox1)
    End Sub

    Private Sub ComboBox5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox5.SelectedIndexChanged
        JC_ITEM(Me.ComboBox5)
    End Sub

    ''' <summary>
    ''' Mirrors the EnabledChanged handler, so showing or hiding an enabled form syncs in the
    ''' direction given by ReadValueFlag.
    ''' </summary>
    Private Sub Frm_Input_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If (Me.Enabled = True) Then
            If (ReadValueFlag = True) Then
                Call ReadValue()
            Else
                Call WriteValue()
            End If
        End If
    End Sub

End Class
