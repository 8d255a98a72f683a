Partial Module ParaSet_7200N











End Module
