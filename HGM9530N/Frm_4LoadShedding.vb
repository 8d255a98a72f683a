''' <summary>
''' Edits nine entries of Define_9530N.BigConfig_Sync.ConfigList, indexes 82 through 90, through two
''' check boxes and seven EditConfig controls. On load it sets the captions for the current
''' language, then copies the entries into the controls. On close it copies the controls back. When
''' the form becomes enabled again, Define_9530N.ReadValueFlag chooses the direction: a refresh from
''' the list when set, otherwise a write of the current control values. Each check box enables or
''' disables its own panel, so the panels follow whatever state is loaded.
''' </summary>
Public Class Frm_4LoadShedding

    ''' <summary>
    ''' Only the change to enabled does anything. Disabling the form leaves the list untouched.
    ''' </summary>
    Private Sub LoadShedding_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If Define_9530N.ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Closing always writes the control values, so edits made since the last load or enable reach
    ''' the shared list.
    ''' </summary>
    Private Sub LoadShedding_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Sub LoadShedding_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Linguister()
        ReadValue()
    End Sub

    Private Sub ReadValue()
        Try
            ' Entry 90 goes to EditConfig_1 before the two blocks, 82–86 and 87–89. Each block
            ' starts with its check box flag.
            EditConfig_1.CValue = Define_9530N.BigConfig_Sync.ConfigList(90).IndataValue

            ' Only a stored value of exactly 1 checks the box; 0, 2 or any other number leaves it
            ' unchecked. Setting Checked raises CheckBox1_CheckedChanged, which brings Panel5 into
            ' line.
            CheckBox1.Checked = IIf(Define_9530N.BigConfig_Sync.ConfigList(82).IndataValue = 1, True, False)
            EditConfig_5.CValue = Define_9530N.BigConfig_Sync.ConfigList(83).IndataValue
            EditConfig_2.CValue = Define_9530N.BigConfig_Sync.ConfigList(84).IndataValue
            EditConfig_3.CValue = Define_9530N.BigConfig_Sync.ConfigList(85).IndataValue
            EditConfig_4.CValue = Define_9530N.BigConfig_Sync.ConfigList(86).IndataValue

            CheckBox2.Checked = IIf(Define_9530N.BigConfig_Sync.ConfigList(87).IndataValue = 1, True, False)
            EditConfig_6.CValue = Define_9530N.BigConfig_Sync.ConfigList(88).IndataValue
            EditConfig_7.CValue = Define_9530N.BigConfig_Sync.ConfigList(89).IndataValue

        Catch ex As Exception
            ' An exception stops the remaining assignments. Controls filled before the failing
            ' entry keep their new values, and the rest keep their old ones.
            MsgBox(Me.Text + " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            Define_9530N.BigConfig_Sync.ConfigList(90).IndataValue = EditConfig_1.CValue

            ' Check boxes are stored back as 1 or 0, the same encoding ReadValue tests for.
            Define_9530N.BigConfig_Sync.ConfigList(82).IndataValue = IIf(CheckBox1.Checked, 1, 0)
            Define_9530N.BigConfig_Sync.ConfigList(83).IndataValue = EditConfig_5.CValue
            Define_9530N.BigConfig_Sync.ConfigList(84).IndataValue = EditConfig_2.CValue
            Define_9530N.BigConfig_Sync.ConfigList(85).IndataValue = EditConfig_3.CValue
            Define_9530N.BigConfig_Sync.ConfigList(86).IndataValue = EditConfig_4.CValue

            Define_9530N.BigConfig_Sync.ConfigList(87).IndataValue = IIf(CheckBox2.Checked, 1, 0)
            Define_9530N.BigConfig_Sync.ConfigList(88).IndataValue = EditConfig_6.CValue
            Define_9530N.BigConfig_Sync.ConfigList(89).IndataValue = EditConfig_7.CValue

        Catch ex As Exception
            ' As in ReadValue, entries written before the failure stay changed.
            MsgBox(Me.Text + " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub Linguister()
        ' The captions are in simplified Chinese, traditional Chinese, or English for any other
        ' language. Only captions change here, never values.
        If NorleNix.Common.Language = NorleNix.Common._Language.Chinese Then
            Me.GroupBox1.Text = "非重要负载设置"
            Me.EditConfig_1.CName = "非重要负载数量"
            Me.CheckBox1.Text = "自动跳闸"
            Me.EditConfig_5.CName = "跳闸1设置值"
            Me.EditConfig_2.CName = "跳闸1延时值"
            Me.EditConfig_3.CName = "跳闸2设置值"
            Me.EditConfig_4.CName = "跳闸2延时值"
            Me.CheckBox2.Text = "自动重连"
            Me.EditConfig_6.CName = "设置值"
            Me.EditConfig_7.CName = "延时值"
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.ChineseFanTi Then
            Me.GroupBox1.Text = "非重要負載設置"
            Me.EditConfig_1.CName = "非重要負載數量"
            Me.CheckBox1.Text = "自動跳閘"
            Me.EditConfig_5.CName = "跳閘1設置值"
            Me.EditConfig_2.CName = "跳閘1延時值"
            Me.EditConfig_3.CName = "跳閘2設置值"
            Me.EditConfig_4.CName = "跳閘2延時值"
            Me.CheckBox2.Text = "自動重連"
            Me.EditConfig_6.CName = "設置值"
            Me.EditConfig_7.CName = "延時值"
        Else
            Me.GroupBox1.Text = "Load Shedding Control"
            Me.EditConfig_1.CName = "Load Shedding Number"
            Me.CheckBox1.Text = "Auto Trip"
            Me.EditConfig_5.CName = "Trip 1 SetVal"
            Me.EditConfig_2.CName = "Trip 1 Delay"
            Me.EditConfig_3.CName = "Trip 2 SetVal"
            Me.EditConfig_4.CName = "Trip 2 Delay"
            Me.CheckBox2.Text = "Auto Reconnect"
            Me.EditConfig_6.CName = "SetVal"
            Me.EditConfig_7.CName = "Delay"
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Panel5 is enabled only while CheckBox1 is ticked. This runs for user clicks and for
        ' ReadValue alike.
        Me.Panel5.Enabled = Me.CheckBox1.Checked
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        ' The same rule applies to Panel2 and CheckBox2.
        Me.Panel2.Enabled = Me.CheckBox2.Checked
    End Sub

    Private Sub EditConfig_6_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_6.Load

    End Sub
End Class
