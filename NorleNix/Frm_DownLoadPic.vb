Imports System.Windows.Forms

''' <summary>
''' Shown while a picture is sent to the controller; the polling loop sends it and closes this window
''' when done (PicDefine.warnFrm / Common.warnFrm95).
''' </summary>
Public Class Frm_DownLoadPic
    Inherits Form

    Public WithEvents Label1 As New Label

    Public Sub New()
        Text = "Download"
        ClientSize = New Size(300, 80)
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        ControlBox = False
        Label1.SetBounds(12, 12, 276, 56)
        Label1.Text = "Downloading picture..."
        Controls.Add(Label1)
    End Sub
End Class

Public Class Frm_DownLoadPic95
    Inherits Frm_DownLoadPic
End Class

Public Class Frm_DownLoadPic7200
    Inherits Frm_DownLoadPic
End Class
