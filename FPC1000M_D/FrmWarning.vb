''' <summary>
''' The confirmation before this model's configuration is written (FPC2000 FrmMain.Menus shows it): NorleNix's
''' FrmWarning with this part's own text.
''' </summary>
Public Class FrmWarning
    Inherits NorleNix.FrmWarning

    Private Sub FrmWarning_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Text = Common_FPC1000M_D.Info(ParaSet_FPC1000M_D.info_Text.警告)
        Label1.Text = Common_FPC1000M_D.Info(ParaSet_FPC1000M_D.info_Text.确认将配置写入模块_非专业人员请勿操作)
    End Sub
End Class
