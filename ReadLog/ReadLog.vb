' ReadLog.exe: File > Open .dat (HGM9X00 FrmMain.Controls.vb, FPC2000 FrmMain.PrintPage.vb) starts it beside iGMP6.exe with the
' language code InitValue(1) (0 Simplified Chinese, 1 English, 2 Traditional Chinese) as its only argument.
' It runs HGM9700's .dat log viewer Frm_ReadLog in that language.
Module Program
    Sub Main(ByVal args() As String)
        If args.Length > 0 Then NorleNix.Common.Language = CInt(args(0))
        Application.EnableVisualStyles()
        Application.Run(New HGM9700.Frm_ReadLog)
    End Sub
End Module
