''' <summary>
''' About dialog whose caption, labels and button text are filled in one of three languages, chosen
''' by InitValue(1) when the form loads. Closing the dialog by either path sets FrmMain.Enabled back
''' to True: the OK button and the FormClosing handler both do it, so the main window is usable
''' again however the dialog goes away.
''' </summary>
Public Class Frm_About
    Private Sub Frm_About_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        FrmMain.Enabled = True
    End Sub

    Private Sub Frm_About_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ApplicationTitle As String
        If Len(My.Application.Info.Title) <> 0 Then
            ApplicationTitle = My.Application.Info.Title
        Else
            ApplicationTitle = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        ' InitValue(1) picks the language: 0 is Simplified Chinese, 1 is English and 2 is
        ' Traditional Chinese. Any other value leaves the designer's text in place.
        If InitValue(1) = 0 Then
            Me.Text = String.Format("关于 {0}", "FPC2000")
            Me.LabelVersion.Text = String.Format("版    本：{0}", Application.ProductVersion)
            Me.LabelProductName.Text = "产品名称：" & "FPC2000"
            Me.LabelCopyright.Text = My.Application.Info.Copyright
            Me.LabelCompanyName.Text = "公司名称：" & My.Application.Info.CompanyName

            Me.GroupBox1.Text = "关于"
            Me.Button1.Text = "确定"

        ElseIf InitValue(1) = 1 Then
            Me.Text = String.Format("About {0}", "FPC2000")
            Me.LabelVersion.Text = String.Format("Version {0}", Application.ProductVersion)
            Me.LabelProductName.Text = "ProductName:" & "FPC2000"
            Me.LabelCopyright.Text = "CopyRight Reserve"
            Me.LabelCompanyName.Text = "CompanyName:Example Power Systems"


            Me.GroupBox1.Text = "About"
            Me.Button1.Text = "OK"

        ElseIf InitValue(1) = 2 Then
            Me.Text = String.Format("關於 {0}", "FPC2000")
            Me.LabelVersion.Text = String.Format("版    本： {0}", Application.ProductVersion)
            Me.LabelProductName.Text = "產品名稱：" & "FPC2000"
            Me.LabelCopyright.Text = My.Application.Info.Copyright
            Me.LabelCompanyName.Text = "公司名稱：" & "示例動力系統"
            Me.GroupBox1.Text = "關於"
            Me.Button1.Text = "確定"
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
        ' FrmMain is re-enabled here as well as in FormClosing, so the main window comes back
        ' whichever way the dialog is closed.
        FrmMain.Enabled = True
    End Sub
End Class
