' STAND-IN for ReadLog.exe, an outside program that is not part of iGMP6 and exists nowhere here.
' iGMP6 starts it beside iGMP6.exe from File > Open .dat (HGM9610/HGM9620) with its language as the
' only argument (0 Simplified Chinese, 1 English, 2 Traditional Chinese). This stand-in only shows a
' plain window in that language; it reads no .dat file.

Public Module Program
    Public Sub Main(ByVal args() As String)
        Application.EnableVisualStyles()
        Application.Run(New ReadLogWindow(If(args.Length > 0, args(0), "0")))
    End Sub
End Module

Public Class ReadLogWindow
    Inherits Form

    Public Sub New(ByVal language As String)
        Dim label As New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter}
        Select Case language
            Case "1"
                Text = "ReadLog" : label.Text = "ReadLog stand-in: the .dat log viewer is not part of iGMP6."
            Case "2"
                Text = "ReadLog" : label.Text = "ReadLog 替身: .dat 記錄查看程式不屬於 iGMP6。"
            Case Else
                Text = "ReadLog" : label.Text = "ReadLog 替身: .dat 记录查看程序不属于 iGMP6。"
        End Select
        ClientSize = New Size(420, 120)
        Controls.Add(label)
    End Sub
End Class
