Imports NorleNix
Imports Xunit

Public Class NorleNixTests
    <Fact>
    Public Sub ReadWriteDataShow_NoController_SetsErrorAndFails()
        ' Nothing listens on this port: the link never connects.
        Common.ComStyleShow = Common._ComType.TCP_IP
        Common.TCPClientShow = New ModbusTCP("127.0.0.1", 1)
        Common.TCPClientShow.Connect()
        Common.ComDataShow_Err = False
        Assert.False(Mod_ReadWriteData.ReadWriteDataShow(1, 3, 0, 10))
        Assert.True(Common.ComDataShow_Err)
    End Sub
End Class
