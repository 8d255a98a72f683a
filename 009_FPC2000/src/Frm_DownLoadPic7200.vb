''' <summary>
''' The picture-download window of the 7200-type displays (PicDefine.warnFrm7200, FrmMain Load):
''' NorleNix's Frm_DownLoadPic, as its Frm_DownLoadPic95 is. (Until NorleNix holds this name too.)
''' </summary>
Public Class Frm_DownLoadPic7200
    Inherits NorleNix.Frm_DownLoadPic
End Class
