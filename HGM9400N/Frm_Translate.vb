''' <summary>
''' The language pack page of the system tools menu (HGM9410N/LT, HGM9420N/LT), as on the sibling
''' HGM7200N: a pack file beside the standard texts, edited, saved and written to the controller.
''' The page is HGM7200N's Frm_Translate.vb (one copy); this part's pack folders and Write button are here.
''' </summary>
Partial Public Class Frm_Translate
    Private Sub SetLangDirs()
        FileDir = "\HGM9400Nlanguage"
        StandardDir = "\StandardLang\HGM9400Nlanguage"
    End Sub

    ''' <summary>
    ''' Hands the pack texts (22 bytes at most each) to the polling loop, which writes them as the
    ''' controller's language strings (WriteLangString, Mod_WriteFont.WriteZiKu).
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If NorleNix.Common.ComCmd.WriteLangString = True Then Exit Sub
        If NorleNix.Common.ComData_Err Or NorleNix.Common.Com_Err Then
            MsgBox(Common_9400N.Info(ParaSet_9400N.info_Text.未连接), MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Common_9400N.Info(ParaSet_9400N.info_Text.提示))
            Exit Sub
        End If
        ZiKu_StrList.Clear()
        For i = 0 To DataGridView1.RowCount - 1
            Dim strParaItem As String = If(DataGridView1(2, i).Value Is Nothing, "", DataGridView1(2, i).Value.ToString)
            ZiKu_StrList.Add(NorleNix.SharedFun.GetStrByByteNum(strParaItem, 22, True))
        Next
        NorleNix.Common.ComCmd.WriteLangString = True
    End Sub
End Class
