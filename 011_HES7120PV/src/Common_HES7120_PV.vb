Imports NorleNix
Imports NorleNix.Common

''' <summary>
''' Shared helpers of the HES7120-PV pages (messages and combo-box texts in the chosen language),
''' as the sibling models' Common_X modules hold them.
''' </summary>
Module Common_HES7120_PV
    Public Function Info(ByVal inftxt As ParaSet_HES7120_PV.info_Text) As String
        If Language = _Language.Chinese_S Then
            Return ParaSet_HES7120_PV.info_Text_C(inftxt)
        ElseIf Language = _Language.Chinese_F Then
            Return ParaSet_HES7120_PV.info_Text_TW(inftxt)
        Else
            Return ParaSet_HES7120_PV.info_Text_E(inftxt)
        End If
    End Function

    Public Sub AddComboItem(ByRef Combo As ComboBox, ByVal Str_C() As String, ByVal Str_TW() As String, ByVal Str_E() As String)
        Combo.Items.Clear()
        If Language = _Language.Chinese_S Then
            Combo.Items.AddRange(Str_C)
        ElseIf Language = _Language.Chinese_F Then
            Combo.Items.AddRange(Str_TW)
        Else
            Combo.Items.AddRange(Str_E)
        End If
    End Sub
End Module
