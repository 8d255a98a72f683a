''' <summary>
''' Edits a block of over-volt and under-volt warning and shutdown settings that live in
''' BigConfig_1300.ConfigList, through four check boxes and ten EditConfig controls. ReadValue
''' copies list entries into the controls and WriteValue copies them back. Load sets the labels and
''' then reads. Closing the form writes, and each time the form becomes enabled it either reads or
''' writes depending on Define_9800N.ReadValueFlag. Each check box enables or disables its own panel
''' of settings, and six of the editors show their value as a percentage plus volts computed from
''' ConfigList(2).
''' </summary>
Public Class Frm_Gens_V

    ''' <summary>
    ''' Acts only when the form turns enabled; turning it disabled does nothing. With ReadValueFlag
    ''' True the controls are refreshed from the list, otherwise the current control values are
    ''' pushed into the list.
    ''' </summary>
    Private Sub Frm_Mains_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If Define_9800N.ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Any edits still in the controls are stored into the list when the form closes.
    ''' </summary>
    Private Sub Frm_Mains_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub


    ''' <summary>
    ''' Labels are set before the values are loaded, so the text is in place when the controls are
    ''' filled.
    ''' </summary>
    Private Sub Frm_Mains_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Linguister()

        ReadValue()
    End Sub
    ''' <summary>
    ''' A check box is ticked only when its entry is exactly 1; 0 or any other value leaves it
    ''' unticked.
    ''' </summary>
    Private Sub ReadValue()
        Try
            CheckBox_gyjg.Checked = IIf(BigConfig_1300.ConfigList(21).IndataValue = 1, True, False)      '过压警告
            CheckBox_qyjg.Checked = IIf(BigConfig_1300.ConfigList(25).IndataValue = 1, True, False)      '欠压警告
            CheckBox1.Checked = IIf(BigConfig_1300.ConfigList(9).IndataValue = 1, True, False)            '高压停机
            CheckBox2.Checked = IIf(BigConfig_1300.ConfigList(12).IndataValue = 1, True, False)          '低压停机

            EditConfig_1.CValue = BigConfig_1300.ConfigList(22).IndataValue      '过压设置
            EditConfig_2.CValue = BigConfig_1300.ConfigList(23).IndataValue       '过压回差
            EditConfig_3.CValue = BigConfig_1300.ConfigList(24).IndataValue       '过压延时  

            EditConfig_4.CValue = BigConfig_1300.ConfigList(26).IndataValue      '欠压设置
            EditConfig_5.CValue = BigConfig_1300.ConfigList(27).IndataValue      '欠压回差 
            EditConfig_6.CValue = BigConfig_1300.ConfigList(28).IndataValue      '欠压延时

            EditConfig_7.CValue = BigConfig_1300.ConfigList(10).IndataValue      '过压设置 
            EditConfig_8.CValue = BigConfig_1300.ConfigList(11).IndataValue      '过压延时

            EditConfig_9.CValue = BigConfig_1300.ConfigList(13).IndataValue      '欠压设置
            EditConfig_10.CValue = BigConfig_1300.ConfigList(14).IndataValue      '欠压延时

            ' Setting Checked raises CheckedChanged only when the state actually changes, so an
            ' unchanged box would leave its panel in a stale state. These explicit calls make
            ' Panel2 to Panel5 match the loaded boxes in every case.
            CheckBox_1_CheckedChanged(New Object, New EventArgs)
            CheckBox_2_CheckedChanged(New Object, New EventArgs)
            CheckBox_3_CheckedChanged(New Object, New EventArgs)
            CheckBox_4_CheckedChanged(New Object, New EventArgs)
        Catch ex As Exception
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    ''' <summary>
    ''' Mirror of ReadValue with the same index-to-control pairing. A ticked box is stored as 1 and
    ''' an unticked box as 0; editor values are copied as they are.
    ''' </summary>
    Private Sub WriteValue()
        Try
            BigConfig_1300.ConfigList(21).IndataValue = IIf(CheckBox_gyjg.Checked, 1, 0)          '过压警告
            BigConfig_1300.ConfigList(25).IndataValue = IIf(CheckBox_qyjg.Checked, 1, 0)          '欠压警告
            BigConfig_1300.ConfigList(9).IndataValue = IIf(CheckBox1.Checked, 1, 0)              '高压停机
            BigConfig_1300.ConfigList(12).IndataValue = IIf(CheckBox2.Checked, 1, 0)             '低压停机


            BigConfig_1300.ConfigList(22).IndataValue = EditConfig_1.CValue    '过压设置
            BigConfig_1300.ConfigList(23).IndataValue = EditConfig_2.CValue    '过压回差
            BigConfig_1300.ConfigList(24).IndataValue = EditConfig_3.CValue    '过压延时

            BigConfig_1300.ConfigList(26).IndataValue = EditConfig_4.CValue    '欠压设置
            BigConfig_1300.ConfigList(27).IndataValue = EditConfig_5.CValue
            BigConfig_1300.ConfigList(28).IndataValue = EditConfig_6.CValue

            BigConfig_1300.ConfigList(10).IndataValue = EditConfig_7.CValue     '过压设置
            BigConfig_1300.ConfigList(11).IndataValue = EditConfig_8.CValue     '过压延时

            BigConfig_1300.ConfigList(13).IndataValue = EditConfig_9.CValue     '欠压设置
            BigConfig_1300.ConfigList(14).IndataValue = EditConfig_10.CValue

        Catch ex As Exception
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    ''' <summary>
    ''' Public, so it can be called again to relabel the form after the language changes. Any
    ''' language other than the two Chinese variants gets the English text.
    ''' </summary>
    Public Sub Linguister()
        If NorleNix.Common.Language = NorleNix.Common._Language.Chinese Then
            CheckBox_gyjg.Text = "发电过压警告"
            CheckBox_qyjg.Text = "发电欠压警告"

            CheckBox1.Text = "发电过压停机"
            CheckBox2.Text = "发电欠压停机"

            EditConfig_1.CName = "设置值"
            EditConfig_2.CName = "返回值"
            EditConfig_3.CName = "延时值"
            EditConfig_4.CName = "设置值"
            EditConfig_5.CName = "返回值"
            EditConfig_6.CName = "延时值"

            EditConfig_7.CName = "设置值"
            EditConfig_8.CName = "延时值"  '过压停机

            EditConfig_9.CName = "设置值"
            EditConfig_10.CName = "延时值"   '欠压停机
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.TraditionalChinese Then
            CheckBox_gyjg.Text = "發電過壓警告"
            CheckBox_qyjg.Text = "發電欠壓警告"

            CheckBox1.Text = "發電過壓停機"
            CheckBox2.Text = "發電欠壓停機"

            EditConfig_1.CName = "設置值"
            EditConfig_2.CName = "返回值"
            EditConfig_3.CName = "延時值"
            EditConfig_4.CName = "設置值"
            EditConfig_5.CName = "返回值"
            EditConfig_6.CName = "延時值"

            EditConfig_7.CName = "設置值"
            EditConfig_8.CName = "延時值"  '過壓停機

            EditConfig_9.CName = "設置值"
            EditConfig_10.CName = "延時值"   '欠壓停機
        Else
            CheckBox_gyjg.Text = "Over Volt Warn"
            CheckBox_qyjg.Text = "Under Volt Warn"

            CheckBox1.Text = "Over Volt Shutdown"
            CheckBox2.Text = "Under Volt Shutdown"

            EditConfig_1.CName = "SetVal"
            EditConfig_2.CName = "Return"
            EditConfig_3.CName = "Delay"
            EditConfig_4.CName = "SetVal"
            EditConfig_5.CName = "Return"
            EditConfig_6.CName = "Delay"

            EditConfig_7.CName = "SetVal"
            EditConfig_8.CName = "Delay"  '过压停机

            EditConfig_9.CName = "SetVal"
            EditConfig_10.CName = "Delay"   '欠压停机
        End If
    End Sub

    ''' <summary>
    ''' CValue is in tenths of a percent of the reference held in ConfigList(2). For example, with
    ''' CValue 1100 and a reference of 400, the view reads "110.0%(440V)", because 400*1100 = 440000
    ''' and 440000 \ 1000 = 440. The volts use integer division, so they are truncated: a reference
    ''' of 231 with CValue 1105 gives 255V. CLng makes the product a Long.
    ''' </summary>
    Private Sub EditConfig_1_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_1.CValueChange
        EditConfig_1.CView = Format(EditConfig_1.CValue / 10, "0.0") & "%(" & CLng(BigConfig_1300.ConfigList(2).IndataValue) * EditConfig_1.CValue \ 1000 & "V)"
    End Sub

    ''' <summary>
    ''' Same percent/volt view, applied to the second editor in the Panel2 group.
    ''' </summary>
    Private Sub EditConfig_2_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_2.CValueChange
        EditConfig_2.CView = Format(EditConfig_2.CValue / 10, "0.0") & "%(" & CLng(BigConfig_1300.ConfigList(2).IndataValue) * EditConfig_2.CValue \ 1000 & "V)"
    End Sub

    ''' <summary>
    ''' Same conversion for the first editor in the Panel3 group.
    ''' </summary>
    Private Sub EditConfig_4_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_4.CValueChange
        EditConfig_4.CView = Format(EditConfig_4.CValue / 10, "0.0") & "%(" & CLng(BigConfig_1300.ConfigList(2).IndataValue) * EditConfig_4.CValue \ 1000 & "V)"
    End Sub

    Private Sub EditConfig_5_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_5.CValueChange
        EditConfig_5.CView = Format(EditConfig_5.CValue / 10, "0.0") & "%(" & CLng(BigConfig_1300.ConfigList(2).IndataValue) * EditConfig_5.CValue \ 1000 & "V)"
    End Sub

  
    ''' <summary>
    ''' Editors 3, 6, 8 and 10 have no handler in this class, so they get no percent/volt view.
    ''' </summary>
    Private Sub EditConfig_7_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_7.CValueChange
        EditConfig_7.CView = Format(EditConfig_7.CValue / 10, "0.0") & "%(" & CLng(BigConfig_1300.ConfigList(2).IndataValue) * EditConfig_7.CValue \ 1000 & "V)"
    End Sub

    Private Sub EditConfig_9_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_9.CValueChange
        EditConfig_9.CView = Format(EditConfig_9.CValue / 10, "0.0") & "%(" & CLng(BigConfig_1300.ConfigList(2).IndataValue) * EditConfig_9.CValue \ 1000 & "V)"
    End Sub

    ''' <summary>
    ''' The handler names do not follow the check box names. CheckBox_gyjg drives Panel2 and
    ''' CheckBox_qyjg drives Panel3, while CheckBox1 and CheckBox2 drive Panel4 and Panel5.
    ''' </summary>
    Private Sub CheckBox_3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox_gyjg.CheckedChanged
        Panel2.Enabled = CheckBox_gyjg.Checked
    End Sub

    Private Sub CheckBox_4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox_qyjg.CheckedChanged
        Panel3.Enabled = CheckBox_qyjg.Checked
    End Sub

    Private Sub CheckBox_1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Panel4.Enabled = CheckBox1.Checked
    End Sub

    ''' <summary>
    ''' Unticking only disables the panel. The editor values stay and are still saved by WriteValue.
    ''' </summary>
    Private Sub CheckBox_2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Panel5.Enabled = CheckBox2.Checked
    End Sub

 
End Class
