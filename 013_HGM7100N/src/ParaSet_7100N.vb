Imports NorleNix.My.Resources
Imports NorleNix.My
Partial Module ParaSet_7100N

#Region "string arry define"

    '-----------------------------------------------------------------------------------------------
    ' these arrays can change size to add more language,can not change the order of the language  
    ' the elements' order in the array "Language_C ,Language_E" should be same;
    ' Language_C: 中文; Language_TW: HongKong; Language_E: English;
    '-----------------------------------------------------------------------------------------------









    '20090926

    '20100316


#End Region 'string arry define

End Module
