''' <summary>The HES7120-PV's language pack folders (beside the program and under StandardLang).</summary>
Partial Public Class Frm_Translate
    Private Sub SetLangDirs()
        FileDir = "\HES7120PVlanguage"
        StandardDir = "\StandardLang\HES7120PVlanguage"
    End Sub
End Class
