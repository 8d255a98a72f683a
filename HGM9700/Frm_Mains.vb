''' <summary>
''' Shows and edits three mains settings kept in BigConfig_Mains.ConfigList: entry 0 is the combo
''' box index, and entries 3 and 4 go to the two edit controls. Loading fills the combo, sets
''' captions and reads values; re-enabling reads or writes by ReadValueFlag, and closing writes
''' back.
''' </summary>
Public Class Frm_Mains

    Private Sub Frm_Mains_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' Acts only when the form turns enabled; turning it disabled does nothing.
        If Me.Enabled Then
            If ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_Mains_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Sub Frm_Mains_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Items must exist before ReadValue sets SelectedIndex, since an index past the item count
        ' throws and ends in the error message.
        AddComboItem(Me.ComboBox1, MainsType_C, MainsType_TW, MainsType_E)

        Linguister()
        ReadValue()
    End Sub

    Private Sub ReadValue()
        Try
            ' The stored value is used directly as the item index.
            Me.ComboBox1.SelectedIndex = BigConfig_Mains.ConfigList(0).IndataValue
            Me.EditConfig_1.CValue = BigConfig_Mains.ConfigList(3).IndataValue
            Me.EditConfig_2.CValue = BigConfig_Mains.ConfigList(4).IndataValue
        Catch ex As Exception
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try

    End Sub

    Private Sub WriteValue()
        Try
            'write from formview to default or view 
            BigConfig_Mains.ConfigList(0).IndataValue = Me.ComboBox1.SelectedIndex
            BigConfig_Mains.ConfigList(3).IndataValue = Me.EditConfig_1.CValue
            BigConfig_Mains.ConfigList(4).IndataValue = Me.EditConfig_2.CValue
        Catch ex As Exception
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try

    End Sub

    Public Sub Linguister()
        If (NorleNix.Common.Language = NorleNix.Common._Language.Chinese) Then
            Me.GroupBox6.Text = "市电"
            Me.Label1.Text = "供电系统"
            Me.EditConfig_1.CName = "正常延时"
            Me.EditConfig_2.CName = "异常延时"
        ElseIf (NorleNix.Common.Language = NorleNix.Common._Language.Taiwan) Then
            Me.GroupBox6.Text = "市電"
            Me.Label1.Text = "供電系統"
            Me.EditConfig_1.CName = "正常延時"
            Me.EditConfig_2.CName = "異常延時"
        Else
            Me.GroupBox6.Text = "Mains"
            Me.Label1.Text = "AC System"
            Me.EditConfig_1.CName = "Normal Delay"
            Me.EditConfig_2.CName = "Abnormal Delay"
        End If
    End Sub

End Class
