Partial Module ParaSet_9800N

End Module
