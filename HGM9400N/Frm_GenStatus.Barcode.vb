' Stores TextBox1's text in Mod_QRcode.BarCode and opens Frm_Printer modally, then compares
' TextBox2 against TextBox1. Both text-change handlers share one rule: with both boxes filled, a
' match shows PictureBox22 and keeps TextBox2 white, and a mismatch hides it and turns TextBox2
' red. Either box empty resets both. Only TextBox2's handler selects its text, and warns on a
' mismatch, once it reaches 24 characters.
Partial Public Class Frm_GenStatus
    Inherits System.Windows.Forms.Form

    Friend WithEvents PictureBox22 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox

    Private Sub Btn_printSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_printSet.Click
        ' The barcode is stored before the dialog is created, so it is already set while the modal
        ' form runs.
        NorleNix.Mod_QRcode.BarCode = Me.TextBox1.Text
        Dim Frm_Printer As New NorleNix.Frm_Printer
        Frm_Printer.ShowDialog()
        ' ShowDialog returns only after the dialog is dismissed, so Close runs afterwards.
        Frm_Printer.Close()

        '        打印条码 
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        '        验证条码
        If TextBox1.Text <> "" And TextBox2.Text <> "" Then
            If TextBox1.Text = TextBox2.Text Then
                TextBox2.BackColor = Color.White
                PictureBox22.Visible = True
            Else
                PictureBox22.Visible = False
                TextBox2.BackColor = Color.Red
            End If
        Else
            PictureBox22.Visible = False
            TextBox2.BackColor = Color.White
        End If
    End Sub

    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged
        '        验证条码
        If TextBox2.Text.Length >= 24 Then '如果条码达到24位，则全选条码
            ' With all text selected, the next input replaces the whole entry instead of being
            ' appended.
            TextBox2.SelectAll()
        End If
        If TextBox1.Text <> "" And TextBox2.Text <> "" Then
            If TextBox1.Text = TextBox2.Text Then
                TextBox2.BackColor = Color.White
                PictureBox22.Visible = True
            Else
                PictureBox22.Visible = False
                TextBox2.BackColor = Color.Red
                ' A 24-character mismatch raises the warning, but a 10-character partial entry
                ' only turns red.
                If TextBox2.Text.Length >= 24 Then

                    MsgBox(Common_9400N.Info(ParaSet_9400N.info_Text.检验失败), MsgBoxStyle.Critical, Common_9400N.Info(ParaSet_9400N.info_Text.警告))

                End If
            End If
        Else
            PictureBox22.Visible = False
            TextBox2.BackColor = Color.White
        End If

    End Sub

    Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button21.Click
    End Sub

End Class
