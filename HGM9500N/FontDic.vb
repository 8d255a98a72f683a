' Holds shared font state: a UInt16-keyed FontEntity map, two flags, and usage arrays.
Partial Module FontDic
    Public FontMap As Dictionary(Of UInt16, FontEntity)
    Private DicFlag As Boolean = False
    Private DicIsRun As Boolean = False
    Private UnicodeUsage() As UInt16

    Public FontUsage() As FontEntity
End Module
