''' <summary>The HGM7100N's language pack folders (beside the program and under StandardLang).</summary>
Partial Public Class Frm_Translate
    Private Sub SetLangDirs()
        FileDir = "\HGM7100Nlanguage"
        StandardDir = "\StandardLang\HGM7100Nlanguage"
    End Sub
End Class
