' Holds the shared state for picture handling: bitmaps, fonts, warning-form flags and the byte
' buffers of the picture. All are Shared fields, so every form uses the same copy.
Imports System.Drawing
Imports System.Windows.Forms

Public Class PicDefine

    Public Shared isLoadPicture As Boolean

    Public Shared selectPic As Bitmap '选中显示的图片
    Public Shared Font1 As Font
    Public Shared Font2 As Font
    Public Shared Font3 As Font
    Public Shared Font4 As Font
    Public Shared Font5 As Font

    Public Shared warnFrmShow As Boolean
    Public Shared warnFrm As Form


    '图片所有字节
    '132*64像素点,每8个点,1个字节
    Public Const picWidth As Integer = 132
    Public Const picHeight As Integer = 64
    ''' <summary>
    ''' With picHeight 64, the first index runs from 0 to 64 \ 8 - 1 = 7, giving 8 rows of 132
    ''' bytes, or 1056 bytes in all.
    ''' </summary>
    Public Shared PicData(0 To picHeight \ 8 - 1, 0 To picWidth - 1) As Byte
    ''' <summary>The 240 x 128 picture of the larger displays, filled by Frm_DownLoadPic95.</summary>
    Public Shared PicData95(0 To 15, 0 To 239) As Byte
    Public Shared userPagePic As Bitmap
    Public Shared ListPicDataStr As New List(Of UInteger)()

    Public Shared warnFrmShow7200 As Boolean
    Public Shared warnFrm7200 As Form


End Class
