' Binds entries 16 to 23 of BigConfig_1000.ConfigList to this page. Entries 16 and 20 go to check
' boxes, ticked only for a stored 1 and written back as 1 or 0. The rest go in order to
' EditConfig_1 to EditConfig_6. ReadValue fills the controls on Load and WriteValue stores them on
' close; when the page becomes enabled, ReadValueFlag chooses which of the two runs. A failure
' part-way leaves earlier entries copied and is reported only through a message box naming the
' page's Text.
Imports NorleNix.Common

' Plain page of the HGM7100N and HGM7200N trees (HGM7200N builds this file): each control is bound both ways to one parameter of
' the block named in Mod_Enum_7100N or Mod_Enum_7200N (caption = parameter name there).
Public Class Frm_Mains_F

    Private Sub Frm_Mains_F_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled = True Then
            If ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_Mains_F_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Sub Frm_Mains_F_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ReadValue()
    End Sub

    Private Sub ReadValue()
        Try
            ' Entries 16 to 23 lie directly after the 8 to 15 used by Frm_Mains_V, in the same
            ' layout of one check box and then three values, twice over.
            CheckBox1.Checked = IIf(BigConfig_1000.ConfigList(16).IndataValue = 1, True, False)
            EditConfig_1.CValue = BigConfig_1000.ConfigList(17).IndataValue
            EditConfig_2.CValue = BigConfig_1000.ConfigList(18).IndataValue
            EditConfig_3.CValue = BigConfig_1000.ConfigList(19).IndataValue
            CheckBox2.Checked = IIf(BigConfig_1000.ConfigList(20).IndataValue = 1, True, False)
            EditConfig_4.CValue = BigConfig_1000.ConfigList(21).IndataValue
            EditConfig_5.CValue = BigConfig_1000.ConfigList(22).IndataValue
            EditConfig_6.CValue = BigConfig_1000.ConfigList(23).IndataValue
        Catch ex As Exception
            MsgBox(Text & " - " & "ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            BigConfig_1000.ConfigList(16).IndataValue = IIf(CheckBox1.Checked = True, 1, 0)
            BigConfig_1000.ConfigList(17).IndataValue = EditConfig_1.CValue
            BigConfig_1000.ConfigList(18).IndataValue = EditConfig_2.CValue
            BigConfig_1000.ConfigList(19).IndataValue = EditConfig_3.CValue
            BigConfig_1000.ConfigList(20).IndataValue = IIf(CheckBox2.Checked = True, 1, 0)
            BigConfig_1000.ConfigList(21).IndataValue = EditConfig_4.CValue
            BigConfig_1000.ConfigList(22).IndataValue = EditConfig_5.CValue
            BigConfig_1000.ConfigList(23).IndataValue = EditConfig_6.CValue
        Catch ex As Exception
            MsgBox(Text & " - " & "WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

End Class
