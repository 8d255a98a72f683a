''' <summary>
''' Edits the master/standby cycle settings held in BigConfig_MasterSlaver.ConfigList: entry 0 maps
''' to a check box, entries 1 and 4 to combo box indexes, and entries 2 and 3 to the two EditConfig
''' values. On load, captions are set by language, the combo boxes are filled, and the list is
''' copied into the controls. Closing the form copies the controls back to the list.
''' </summary>
Public Class Frm_MasterAndSlaver

    ''' <summary>
    ''' Acts only when the form becomes enabled. ReadValueFlag chooses the direction: list to
    ''' controls, or controls to list.
    ''' </summary>
    Private Sub Frm_Maintenance_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub
    Private Sub Frm_Maintenance_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub
    Private Sub Frm_Maintenance_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Linguister()
        ' The combo items must exist before ReadValue sets SelectedIndex, or an out-of-range index
        ' throws and the error box appears.
        AddComboItem(ComboBox1, Master_Obey_C, Master_Obey_TW, Master_Obey_E)
        AddComboItem(ComboBox2, Master_Com_C, Master_Com_TW, Master_Com_E)
        ReadValue()
    End Sub
    Private Sub ReadValue()
        Try
            ' Only the value 1 checks the box. Zero or any other value clears it.
            CheckBox1.Checked = IIf(BigConfig_MasterSlaver.ConfigList(0).IndataValue = 1, True, False)
            ComboBox1.SelectedIndex = BigConfig_MasterSlaver.ConfigList(1).IndataValue
            ComboBox2.SelectedIndex = BigConfig_MasterSlaver.ConfigList(4).IndataValue
            EditConfig_1.CValue = BigConfig_MasterSlaver.ConfigList(2).IndataValue
            EditConfig_2.CValue = BigConfig_MasterSlaver.ConfigList(3).IndataValue
            ' Called directly because assigning Checked its current value raises no
            ' CheckedChanged, which would leave Panel2 unsynced.
            CheckBox1_CheckedChanged(New Object, New EventArgs)
        Catch ex As Exception
            ' A failure stops the copy midway, and controls already set keep their new values.
            MsgBox(Me.Text + " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    Private Sub WriteValue()
        Try
            BigConfig_MasterSlaver.ConfigList(0).IndataValue = IIf(CheckBox1.Checked, 1, 0)
            BigConfig_MasterSlaver.ConfigList(1).IndataValue = ComboBox1.SelectedIndex
            ' SelectedIndex is -1 when nothing is selected, and that -1 is stored unchanged.
            BigConfig_MasterSlaver.ConfigList(4).IndataValue = ComboBox2.SelectedIndex
            BigConfig_MasterSlaver.ConfigList(2).IndataValue = EditConfig_1.CValue
            BigConfig_MasterSlaver.ConfigList(3).IndataValue = EditConfig_2.CValue
        Catch ex As Exception
            MsgBox(Me.Text + " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    ''' <summary>
    ''' Any language other than Chinese or TransChinese gets the English captions.
    ''' </summary>
    Public Sub Linguister()
        If NorleNix.Common.Language = NorleNix.Common._Language.Chinese Then
            CheckBox1.Text = "主备循环开机使能"
            Label1.Text = "主备机选择"
            Label2.Text = "主备通信端口设置"
            EditConfig_1.CName = "主机运行时间"
            EditConfig_2.CName = "备机运行时间"
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.TransChinese Then
            CheckBox1.Text = "主備循環開機使能"
            Label1.Text = "主備機選擇"
            Label2.Text = "主備通信端口設置"
            EditConfig_1.CName = "主機運行時間"
            EditConfig_2.CName = "備機停機時間"
        Else
            CheckBox1.Text = "Cycle Start Enable"
            Label1.Text = "Cycle Start"
            Label2.Text = "Cycle Com Port"
            EditConfig_1.CName = "Master Running"
            EditConfig_2.CName = "Obey Running"
        End If
    End Sub
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Panel2.Enabled = CheckBox1.Checked
    End Sub
End Class
