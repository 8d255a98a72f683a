Friend Partial Module FontDic
    ''' <summary>
    ''' Shared module-wide and stays Nothing until assigned, so check before lookup.
    ''' </summary>
    Public Dic As Dictionary(Of UShort, FontEntity)
    Private UnicodeUsage() As UShort
    Public FontUsage() As FontEntity
    Private DicFlag As Boolean = False
    Private DicIsRun As Boolean = False

End Module
