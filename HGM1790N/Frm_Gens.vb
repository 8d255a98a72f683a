''' <summary>
''' Keeps six generator settings in BigConfig_1000.ConfigList in step with the EditConfig controls
''' on this form. On load, Linguister sets the captions and ReadValue copies the stored values into
''' the controls. When the form becomes enabled again, ReadValueFlag decides whether values are
''' pulled from the list or pushed back to it. Closing the form always pushes them back. ReadValue
''' and WriteValue use the same index-to-control pairs, so they must be changed together.
''' </summary>
Public Class Frm_Gens

    Private Sub Frm_Mains_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' Only the change to enabled does any work; disabling the form leaves both the controls
        ' and the list untouched.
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
        Linguister()
        ReadValue()
    End Sub

    Private Sub ReadValue()
        ' Read Value From BigConfig_1000

        Try
            ' Controls 5 and 6 map to entries 27 and 28, and entries 25 and 26 are not used here.
            ' If an exception occurs partway through, the assignments already made stay in place
            ' and the rest are skipped.
            EditConfig_1.CValue = BigConfig_1000.ConfigList(21).IndataValue
            EditConfig_2.CValue = BigConfig_1000.ConfigList(22).IndataValue
            EditConfig_3.CValue = BigConfig_1000.ConfigList(23).IndataValue
            EditConfig_4.CValue = BigConfig_1000.ConfigList(24).IndataValue
            EditConfig_6.CValue = BigConfig_1000.ConfigList(28).IndataValue
            EditConfig_5.CValue = BigConfig_1000.ConfigList(27).IndataValue
        Catch ex As Exception
            MsgBox(Me.Text + " - ReadValue() Error!", MsgBoxStyle.Information, Title:="提示")
        End Try

    End Sub

    Private Sub WriteValue()
        ' Write Value
        Try
            ' This mirrors the mapping in ReadValue, and a failure likewise leaves the entries
            ' written so far in place.
            BigConfig_1000.ConfigList(21).IndataValue = EditConfig_1.CValue
            BigConfig_1000.ConfigList(22).IndataValue = EditConfig_2.CValue
            BigConfig_1000.ConfigList(23).IndataValue = EditConfig_3.CValue
            BigConfig_1000.ConfigList(24).IndataValue = EditConfig_4.CValue
            BigConfig_1000.ConfigList(28).IndataValue = EditConfig_6.CValue
            BigConfig_1000.ConfigList(27).IndataValue = EditConfig_5.CValue
        Catch ex As Exception
            MsgBox(Me.Text + " - WriteValue() Error!", MsgBoxStyle.Information, Title:="提示")
        End Try

    End Sub

    Public Sub Linguister()

        ' Any language other than Chinese or Taiwan gets the English captions.
        If NorleNix.Common.Language = NorleNix.Common._Language.Chinese Then
            Me.GroupBox6.Text = "发电"
            Me.Label1.Text = "发电选项"
            EditConfig_1.CName = "发电机极数"
            EditConfig_2.CName = "发电异常延时"
            EditConfig_3.CName = "过压停机阈值"
            EditConfig_4.CName = "欠压停机阈值"
            EditConfig_6.CName = "过频停机阈值"
            EditConfig_5.CName = "欠频停机阈值"
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.Taiwan Then
            Me.GroupBox6.Text = "發電"
            Me.Label1.Text = "發電選項"
            EditConfig_1.CName = "發電機極數"
            EditConfig_2.CName = "發電异常延時"
            EditConfig_3.CName = "過壓停機閾值"
            EditConfig_4.CName = "欠壓停機閾值"
            EditConfig_6.CName = "超頻停機閾值"
            EditConfig_5.CName = "欠頻停機閾值"
        Else
            Me.GroupBox6.Text = "Generator"
            Me.Label1.Text = "Generator Options"
            EditConfig_1.CName = "Generator Poles"
            EditConfig_2.CName = "Abnormal Delay"
            EditConfig_3.CName = "Over Volt Shutdown"
            EditConfig_4.CName = "Under Volt Shutdown"
            EditConfig_6.CName = "Over Freq Shutdown"
            EditConfig_5.CName = "Under Freq Shutdown"

        End If

    End Sub

    Private Sub EditConfig_1_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_1.CValueChange
        ' An odd pole count is moved up to the next even number, so 3 becomes 4. A negative odd
        ' value such as -3 gives Mod -1 and becomes -2.
        If EditConfig_1.CValue Mod 2 <> 0 Then
            EditConfig_1.CValue = EditConfig_1.CValue + 1
        End If
    End Sub
End Class
