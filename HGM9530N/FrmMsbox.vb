' Shows a non-modal, topmost message window with a caller-given title and text, and keeps MainMenu
' and MainTool disabled from its Load until it closes.
Imports NorleNix.Common

Public Class FrmMsbox
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


        Me.Close()

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub FrmWarning_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        MainMenu.Enabled = False
        MainTool.Enabled = False

    End Sub

    Private Sub FrmWarningCustom9800_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.Enabled = True
        MainTool.Enabled = True
    End Sub

    ''' <summary>
    ''' Placement and text are set before MyBase.Show so they apply on first display; this returns
    ''' at once without waiting for the user.
    ''' </summary>
    Overloads Sub Show(ByVal title As String, ByVal msg As String)

        Me.StartPosition = FormStartPosition.CenterScreen
        Me.TopMost = True

        Label1.Text = msg
        Me.Text = title

        MyBase.Show()
    End Sub
End Class
