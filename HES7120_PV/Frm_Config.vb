' Binds this page's controls both ways to one of three BigConfig blocks, picked through Blk by
' indexInt. ReadValue copies the block's IndataValue entries into the controls when the form
' loads. WriteValue copies them back when the form closes. When the form becomes enabled again,
' ReadValueFlag decides which of the two runs. Entry 0 is shown as CheckBox1, and entries 1 to 12
' as EditConfig_1 to EditConfig_12.
Imports NorleNix.Common

' Plain page of the HES7120-PV tree: each control is bound both ways to one parameter of
' the block named in Mod_Enum_HES7120_PV (caption = parameter name there).
' indexInt (0 to 2, set by HES7120_PV.TreeViewEvents) picks the optional block Content1 to Content3.
Public Class Frm_Config
    ''' <summary>
    ''' Blk adds 1 to this value for Choose, so 0 selects BigConfig_Content1 and 2 selects
    ''' BigConfig_Content3.
    ''' </summary>
    Public indexInt As Integer = 0

    Private Sub Frm_Config_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' Only becoming enabled triggers a copy; being disabled leaves both the controls and the
        ' block as they are.
        If Me.Enabled = True Then
            If ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_Config_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Sub Frm_Config_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ReadValue()
    End Sub

    Private Sub ReadValue()
        Try
            ' Any value other than 1 leaves the box unchecked. A list with fewer than 13 entries
            ' throws partway through, which leaves the later controls unchanged and shows the
            ' message below.
            CheckBox1.Checked = IIf(Blk.ConfigList(0).IndataValue = 1, True, False)
            EditConfig_1.CValue = Blk.ConfigList(1).IndataValue
            EditConfig_2.CValue = Blk.ConfigList(2).IndataValue
            EditConfig_3.CValue = Blk.ConfigList(3).IndataValue
            EditConfig_4.CValue = Blk.ConfigList(4).IndataValue
            EditConfig_5.CValue = Blk.ConfigList(5).IndataValue
            EditConfig_6.CValue = Blk.ConfigList(6).IndataValue
            EditConfig_7.CValue = Blk.ConfigList(7).IndataValue
            EditConfig_8.CValue = Blk.ConfigList(8).IndataValue
            EditConfig_9.CValue = Blk.ConfigList(9).IndataValue
            EditConfig_10.CValue = Blk.ConfigList(10).IndataValue
            EditConfig_11.CValue = Blk.ConfigList(11).IndataValue
            EditConfig_12.CValue = Blk.ConfigList(12).IndataValue
        Catch ex As Exception
            MsgBox(Text & " - " & "ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            ' Only IndataValue is set, so an edited value now differs from ModValue and
            ' WriteConfig will send it.
            Blk.ConfigList(0).IndataValue = IIf(CheckBox1.Checked = True, 1, 0)
            Blk.ConfigList(1).IndataValue = EditConfig_1.CValue
            Blk.ConfigList(2).IndataValue = EditConfig_2.CValue
            Blk.ConfigList(3).IndataValue = EditConfig_3.CValue
            Blk.ConfigList(4).IndataValue = EditConfig_4.CValue
            Blk.ConfigList(5).IndataValue = EditConfig_5.CValue
            Blk.ConfigList(6).IndataValue = EditConfig_6.CValue
            Blk.ConfigList(7).IndataValue = EditConfig_7.CValue
            Blk.ConfigList(8).IndataValue = EditConfig_8.CValue
            Blk.ConfigList(9).IndataValue = EditConfig_9.CValue
            Blk.ConfigList(10).IndataValue = EditConfig_10.CValue
            Blk.ConfigList(11).IndataValue = EditConfig_11.CValue
            Blk.ConfigList(12).IndataValue = EditConfig_12.CValue
        Catch ex As Exception
            MsgBox(Text & " - " & "WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private ReadOnly Property Blk() As BigConfig
        Get
            ' Choose returns Nothing for an index outside 1 to 3, so an indexInt outside 0 to 2
            ' sends both ReadValue and WriteValue into their error messages.
            Return Choose(indexInt + 1, BigConfig_Content1, BigConfig_Content2, BigConfig_Content3)
        End Get
    End Property

End Class
