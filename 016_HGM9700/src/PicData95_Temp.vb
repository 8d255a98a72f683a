' Until NorleNix holds the 95-style picture (requested in notes/requests.md): the 240x128 picture WritePicture uploads.
Module PicData95_Temp
    Public PicData95(0 To 15, 0 To 239) As Byte
End Module
