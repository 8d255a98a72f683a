Imports NorleNix.My.Resources
Imports System.IO.Ports
Imports NorleNix.Common
Imports clsDataBase9X00
Imports clsDataAnalyse9X00
Imports cls9X00Contr.clsUserComm

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    Private Sub ExitToolsStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

#Region "树型菜单"

    Private Sub TreeView1_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect

        ' Only the model name in InitValue(0) is compared, so a model absent from this list takes
        ' the Case Else path.
        Select Case Define.InitValue(0)
            Case "HGM9120", "HGM9210", "HGM9220", "HGM9310", "HGM9320", "HGM9310MPU(CAN)", "HGM9320MPU(CAN)", "HGM9410", "HGM9420", "HGM9510", _
                "HGM9520", "HGM9560", "HGM9580", "HGM9610", "HGM9620", "HGM9530", "HGM9540"
                If Not NorleNix.Common.fr Is Nothing Then
                    NorleNix.Common.fr.Close()
                End If
                Define.fr.Close()

                ' Each section matches one of three label spellings; other nodes leave expansion
                ' unchanged. Indexes 0 to 2 need three root nodes.
                Select Case e.Node.Text
                    Case "模块配置", "模塊配置", "Module"
                        TreeView1.Nodes(0).Expand()
                        TreeView1.Nodes(1).Collapse()
                        TreeView1.Nodes(2).Collapse()
                    Case "模块监控", "模塊監控", "Module Monitoring"
                        TreeView1.Nodes(0).Collapse()
                        TreeView1.Nodes(1).Expand()
                        TreeView1.Nodes(2).Collapse()
                    Case "模块校准", "模塊校準", "Module Calibrate"
                        TreeView1.Nodes(0).Collapse()
                        TreeView1.Nodes(1).Collapse()
                        TreeView1.Nodes(2).Expand()
                End Select

                TreeViewEvents(e)

            Case Else
                ' The system tools page (Define.fr) closes as the built-ins' pages do.
                Define.fr.Close()
                Define.CurrentContr.TreeViewEvents(e)

        End Select
    End Sub

#End Region

End Class
