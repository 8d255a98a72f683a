''' <summary>
''' Edits the mains power settings stored in entries 74 to 78 and 163 of the shared
''' BigConfig_Sync.ConfigList, using four edit controls and two combo boxes. Loading fills the combo
''' lists, sets captions for the current language and copies the stored values into the controls.
''' Closing copies them back. Each time the form is enabled again, ReadValueFlag picks the
''' direction: True refreshes the controls from the list, and False pushes the controls into it.
''' Read and write each stop at the first exception and report it in a message box.
''' </summary>
Public Class Frm_Mains_Current

    ''' <summary>
    ''' This fires on disabling as well, but only the change to enabled does anything, so disabling
    ''' neither reads nor writes.
    ''' </summary>
    Private Sub Frm_Mains_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled = True Then
            If ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_Mains_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Writing on close means edits reach the list even when the form is never re-enabled.
        WriteValue()
    End Sub

    Private Sub Frm_Mains_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AddComboItem(ComboBox1, ParaSet_9700.ActionType_C, ParaSet_9700.ActionType_TW, ParaSet_9700.ActionType_E)
        ' Items must be filled before ReadValue, which sets ComboBox2.SelectedIndex from the
        ' stored value; on an empty list nothing would be selected.
        AddComboItem(ComboBox2, ParaSet_9700.CT_C, ParaSet_9700.CT_TW, ParaSet_9700.CT_E)
        Linguister()
        ReadValue()
    End Sub

    ''' <summary>
    ''' 界面的值来至于寄存器的值ReadValue()
    ''' </summary>
    Private Sub ReadValue()
        Try
            ' Entries 74 to 78 and 163 must match those in WriteValue. An index a list lacks leaves
            ' no selection, so the other fields still load and WriteValue keeps the stored value.
            Me.EditConfig_0.CValue = BigConfig_Sync.ConfigList(74).IndataValue
            Me.EditConfig_1.CValue = BigConfig_Sync.ConfigList(75).IndataValue
            Me.EditConfig_2.CValue = BigConfig_Sync.ConfigList(76).IndataValue
            Me.EditConfig_3.CValue = BigConfig_Sync.ConfigList(77).IndataValue
            ' For example, a stored 2 with three items selects index 2, while a stored 5 gives -1
            ' and clears the selection.
            Me.ComboBox1.SelectedIndex = IIf(BigConfig_Sync.ConfigList(78).IndataValue < Me.ComboBox1.Items.Count, BigConfig_Sync.ConfigList(78).IndataValue, -1)
            Me.ComboBox2.SelectedIndex = IIf(BigConfig_Sync.ConfigList(163).IndataValue < Me.ComboBox2.Items.Count, BigConfig_Sync.ConfigList(163).IndataValue, -1)
        Catch ex As Exception
            ' Controls assigned before the failure keep their new values, and the rest keep what
            ' they showed before.
            MsgBox(Me.Text + " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            ' Entries are written in order, so an exception partway leaves earlier entries updated
            ' and later ones with their old values.
            BigConfig_Sync.ConfigList(74).IndataValue = Me.EditConfig_0.CValue
            BigConfig_Sync.ConfigList(75).IndataValue = Me.EditConfig_1.CValue
            BigConfig_Sync.ConfigList(76).IndataValue = Me.EditConfig_2.CValue
            BigConfig_Sync.ConfigList(77).IndataValue = Me.EditConfig_3.CValue
            If Me.ComboBox1.SelectedIndex >= 0 Then BigConfig_Sync.ConfigList(78).IndataValue = Me.ComboBox1.SelectedIndex
            If Me.ComboBox2.SelectedIndex >= 0 Then BigConfig_Sync.ConfigList(163).IndataValue = Me.ComboBox2.SelectedIndex
        Catch ex As Exception
            MsgBox(Me.Text + " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    Public Sub Linguister()
        ' Any language other than CN or TW falls back to the English captions.
        If NorleNix.Common.Language = NorleNix.Common._Language.CN Then
            Me.GroupBox1.Text = "市电功率"
            Me.EditConfig_0.CName = "电流互感器变比"
            Me.EditConfig_1.CName = "额定有功功率"
            Me.EditConfig_2.CName = "额定无功功率"
            Me.GroupBox2.Text = "市电功率输出报警限制"
            Me.EditConfig_3.CName = "限制值"

            Me.Label1.Text = "动作"
            Me.Label2.Text = "市电CT相位"
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.TW Then
            Me.GroupBox1.Text = "市電功率"
            Me.EditConfig_0.CName = "電流互感器變比"
            Me.EditConfig_1.CName = "額定有功功率"
            Me.EditConfig_2.CName = "額定無功功率"
            Me.GroupBox2.Text = "市電功率輸出報警限制"
            Me.EditConfig_3.CName = "限制值"

            Me.Label1.Text = "動作"
            Me.Label2.Text = "市電CT相位"
        Else
            Me.GroupBox1.Text = "Mains Power"
            Me.EditConfig_0.CName = "CT"
            Me.EditConfig_1.CName = "Rated Power(W)"
            Me.EditConfig_2.CName = "Rated Power(var)"
            Me.GroupBox2.Text = "Output Power Limit"
            Me.EditConfig_3.CName = "Trip"

            Me.Label1.Text = "Action"
            Me.Label2.Text = "CT Phase of Mains"
        End If
    End Sub
End Class
