' Module-wide shared font state: a dictionary keyed by UInt16, two flags starting False, and two
' arrays, all Nothing until assigned.
Partial Module FontDic
#Region "字体图形索引偏移"
    Public FontDictionary As Dictionary(Of UInt16, FontEntity)
    Private DicFlag As Boolean = False
    Private DicIsRun As Boolean = False
    Private UnicodeUsage() As UInt16
    ''' <summary>
    ''' 根据字体ID获取图形索引偏移
    ''' </summary>
    ''' <remarks></remarks>
    Public FontUsage() As FontEntity

#End Region

End Module
