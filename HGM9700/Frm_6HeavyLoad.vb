''' <summary>
''' A form that edits eight heavy-load settings, split into two groups of four, each tied to a fixed
''' entry of the shared Define_9700.BigConfig_Sync.ConfigList. ReadValue copies those entries into
''' the EditConfig controls, and WriteValue copies the control values back as UInt16, using the same
''' index mapping. On load, the form sets its labels and then reads. When the form is re-enabled,
''' Define_9700.ReadValueFlag decides the direction of the copy, and closing always writes back.
''' </summary>
Public Class Frm_6HeavyLoad
    ''' <summary>
    ''' Acts only when the form becomes enabled: with ReadValueFlag set, the shared list overwrites
    ''' the controls, otherwise the controls overwrite the list.
    ''' </summary>
    Private Sub Frm_6HeavyLoad_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If Define_9700.ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub
    Private Sub Frm_6HeavyLoad_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Closing always pushes the control values into the shared list, so edits are kept without
        ' a separate save step.
        WriteValue()
    End Sub
    Private Sub LoadShedding_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Labels come first, then values, so the form opens showing the list as it stands at load
        ' time.
        Linguister()
        ReadValue()
    End Sub
    ''' <summary>
    ''' Group 1 uses entries 106–109 and group 2 uses 110–113, with the same layout offset by 4:
    ''' 01→108, 02→109, 03→107, 04→106, and 05→112 is 108+4. WriteValue must keep this exact
    ''' mapping.
    ''' </summary>
    Private Sub ReadValue()
        Try
            Me.EditConfig_01.CValue = Define_9700.BigConfig_Sync.ConfigList(108).IndataValue
            Me.EditConfig_02.CValue = Define_9700.BigConfig_Sync.ConfigList(109).IndataValue
            Me.EditConfig_03.CValue = Define_9700.BigConfig_Sync.ConfigList(107).IndataValue
            Me.EditConfig_04.CValue = Define_9700.BigConfig_Sync.ConfigList(106).IndataValue
            Me.EditConfig_05.CValue = Define_9700.BigConfig_Sync.ConfigList(112).IndataValue
            Me.EditConfig_06.CValue = Define_9700.BigConfig_Sync.ConfigList(113).IndataValue
            Me.EditConfig_07.CValue = Define_9700.BigConfig_Sync.ConfigList(111).IndataValue
            Me.EditConfig_08.CValue = Define_9700.BigConfig_Sync.ConfigList(110).IndataValue
        Catch ex As Exception
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    ''' <summary>
    ''' Each value goes through CType to UInt16, so a value outside 0–65535, such as 70000, raises
    ''' an exception instead of being truncated.
    ''' </summary>
    Private Sub WriteValue()
        Try
            Define_9700.BigConfig_Sync.ConfigList(108).IndataValue = CType(Me.EditConfig_01.CValue, UInt16)
            Define_9700.BigConfig_Sync.ConfigList(109).IndataValue = CType(Me.EditConfig_02.CValue, UInt16)
            Define_9700.BigConfig_Sync.ConfigList(107).IndataValue = CType(Me.EditConfig_03.CValue, UInt16)
            Define_9700.BigConfig_Sync.ConfigList(106).IndataValue = CType(Me.EditConfig_04.CValue, UInt16)
            Define_9700.BigConfig_Sync.ConfigList(112).IndataValue = CType(Me.EditConfig_05.CValue, UInt16)
            Define_9700.BigConfig_Sync.ConfigList(113).IndataValue = CType(Me.EditConfig_06.CValue, UInt16)
            Define_9700.BigConfig_Sync.ConfigList(111).IndataValue = CType(Me.EditConfig_07.CValue, UInt16)
            Define_9700.BigConfig_Sync.ConfigList(110).IndataValue = CType(Me.EditConfig_08.CValue, UInt16)
        Catch ex As Exception
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

#Region "语言设置"
    ''' <summary>
    ''' Any language other than the two Chinese variants falls through to English. Both groups get
    ''' identical field names, and only the group titles differ.
    ''' </summary>
    Private Sub Linguister()
        If NorleNix.Common.Language = NorleNix.Common._Language.simple_Chinese Then
            Me.GroupBox1.Text = "重载设置"
            Me.GroupBox2.Text = "重载1设置"
            Me.EditConfig_01.CName = "询问功率"
            Me.EditConfig_02.CName = "额定功率"
            Me.EditConfig_03.CName = "稳定延时"
            Me.EditConfig_04.CName = "应答延时"

            Me.GroupBox3.Text = "重载2设置"
            Me.EditConfig_05.CName = "询问功率"
            Me.EditConfig_06.CName = "额定功率"
            Me.EditConfig_07.CName = "稳定延时"
            Me.EditConfig_08.CName = "应答延时"
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.tradition_Chinese Then
            Me.GroupBox1.Text = "重載設置"
            Me.GroupBox2.Text = "重載1設置"
            Me.EditConfig_01.CName = "詢問功率"
            Me.EditConfig_02.CName = "額定功率"
            Me.EditConfig_03.CName = "穩定延時"
            Me.EditConfig_04.CName = "應答延時"

            Me.GroupBox3.Text = "重載2設置"
            Me.EditConfig_05.CName = "詢問功率"
            Me.EditConfig_06.CName = "額定功率"
            Me.EditConfig_07.CName = "穩定延時"
            Me.EditConfig_08.CName = "應答延時"
        Else
            Me.GroupBox1.Text = "Heavy Load"
            Me.GroupBox2.Text = "Heavy Load 1"
            Me.EditConfig_01.CName = "Request Power"
            Me.EditConfig_02.CName = "Rated Power"
            Me.EditConfig_03.CName = "Stable Delay"
            Me.EditConfig_04.CName = "ACK Delay"

            Me.GroupBox3.Text = "Heavy Load 2"
            Me.EditConfig_05.CName = "Request Power"
            Me.EditConfig_06.CName = "Rated Power"
            Me.EditConfig_07.CName = "Stable Delay"
            Me.EditConfig_08.CName = "ACK Delay"
        End If
    End Sub
#End Region
End Class
