''' <summary>
''' Write button of the language pack page as the HGM7100N/7200N and HES7120-PV write it (USB only,
''' the pack as MenuString for the polling loop); the page itself is Frm_Translate.vb.
''' </summary>
Partial Public Class Frm_Translate

    ''' <summary>
    ''' Sets WriteLangString and ReturnFlag before the encoding starts, so a second click while
    ''' WriteLangString is still true leaves at the first check. A link error or a port other than
    ''' USB returns with neither flag set.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If NorleNix.Common.ComCmd.WriteLangString = True Then Exit Sub
        If NorleNix.Common.ComData_Err Or NorleNix.Common.Com_Err Then
            MsgBox(Common_7200N.Info(ParaSet_7200N.info_Text.未连接), MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Common_7200N.Info(ParaSet_7200N.info_Text.提示))
            Exit Sub
        End If
        If NorleNix.Common.ComStyle <> 2 Then
            If NorleNix.Common.Language = NorleNix.Common._Language.Chinese Then
                MsgBox("仅当端口通过USB连接时可用!")
            ElseIf (NorleNix.Common.Language = NorleNix.Common._Language.TraditionalChinese) Then
                MsgBox("僅當端口通過USB連接時可用!")
            Else
                MsgBox("This function is available,only when the ports via the USB connection!")
            End If
            Exit Sub
        Else
            NorleNix.Common.ComCmd.WriteLangString = True
            ReturnFlag = True
        End If
        ' Cleared here because the loop only appends: all rows go into one MenuString, one row
        ' after another.
        MenuString = ""
        Flag_WriteNewWord = False
        For i = 0 To DataGridView1.RowCount - 1
            Dim strParaItem As String
            If DataGridView1(2, i).Value Is Nothing Then
                strParaItem = ""
            Else
                strParaItem = DataGridView1(2, i).Value.ToString
            End If
            strParaItem = NorleNix.SharedFun.GetStrByByteNum(strParaItem, 22, True)
            Mod_RWZiku_7200N.WriteZiKu(strParaItem)
            Dim ItemName As String
            For j As Int32 = 0 To strParaItem.Length - 1
                ItemName = strParaItem.Chars(j)
                ' Characters below 256 append their code in hex with no padding, so "A" adds 41.
                If AscW(ItemName) < 256 Then
                    MenuString = MenuString + Hex(Asc(ItemName))
                ElseIf (InStr(ConstHZ_Str, ItemName) > 0) Then
                    ' Characters found in ConstHZ_Str map upward from 64000: the first one gives
                    ' 64000, which is hex FA00.
                    MenuString = MenuString + Hex(InStr(ConstHZ_Str, ItemName) + 64000 - 1)
                ElseIf (InStr(NewHZ_Str, ItemName) > 0) Then
                    ' NewHZ_Str codes follow on from ConstHZ_Str's codes. With 100 characters in
                    ' ConstHZ_Str, the first NewHZ_Str character gives 64100, which is hex FA64.
                    MenuString = MenuString + Hex(InStr(NewHZ_Str, ItemName) + 64000 + Len(ConstHZ_Str) - 1)
                Else
                    ' Any other character is sent as hex 20.
                    MenuString = MenuString + Hex(32)
                End If
            Next
        Next
    End Sub
End Class
