Imports NorleNix

''' <summary>
''' The HGM1790N's own link helpers: its link and helper routines are the 6100 family's (HGM6100N
''' Common_6100N, built here; this part's files name it Common_1790N).
''' </summary>
Partial Module Common_6100N
    ''' <summary>
    ''' Sensor readings as the status page shows them (the library's formatting).
    ''' </summary>
    Public Function GetTempValue(ByVal Data As UInt16, Optional ByVal Point As Integer = 0) As String
        Return SharedFun.GetTempValue(Data, Point)
    End Function
    Public Function GetPressValue(ByVal Data As UInt16, Optional ByVal Point As Integer = 0) As String
        Return SharedFun.GetPressValue(Data, Point)
    End Function
    Public Function GetLevelValue(ByVal Data As UInt16) As String
        Return SharedFun.GetLevelValue(Data)
    End Function
End Module
