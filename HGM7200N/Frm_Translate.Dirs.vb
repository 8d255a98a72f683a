''' <summary>The HGM7200N's language pack folders (beside the program and under StandardLang).</summary>
Partial Public Class Frm_Translate
    Private Sub SetLangDirs()
        FileDir = "\HGM7200Nlanguage"
        StandardDir = "\StandardLang\HGM7200Nlanguage"
    End Sub
End Class
