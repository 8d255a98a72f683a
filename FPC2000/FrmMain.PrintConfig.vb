Partial Public Class FrmMain
    ''' <summary>
    ''' 读取打印设置, called at Load: the print font that pd_PrintPage lays the pages out with
    ''' (printButton_Click sets the same).
    ''' </summary>
    Private Sub ReadPrintConfig()
        printFont = New Font("Arial", 10)
        PageNum = 0
    End Sub
End Class
