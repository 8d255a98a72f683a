Imports System.Net
Imports System.Net.Sockets
Imports NorleNix
Imports Xunit

Public Class NorleNixTests
    Private Shared Function FreePort() As Integer
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start()
        Dim port As Integer = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
        Return port
    End Function

    Private Shared Sub ConnectTcp(ByVal port As Integer)
        Common.ComStyleShow = Common._ComType.TCP_IP
        Common.TCPClientShow = New ModbusTCP("127.0.0.1", port)
        Common.TCPClientShow.Connect()
        Dim t0 As Date = Now
        While Not Common.TCPClientShow.Connected AndAlso (Now - t0).TotalSeconds < 5
            Windows.Forms.Application.DoEvents()
        End While
    End Sub

    <Fact>
    Public Sub ReadWriteDataShow_ReadsAndWritesTheControllersRegisters()
        Dim port As Integer = FreePort()
        Dim dev As New StandIn.ControllerDevice("HGM9530N")
        dev.Start(port)
        Try
            ConnectTcp(port)
            ' 130 registers take two requests (at most 120 each).
            dev.Holding(1000) = 1500 : dev.Holding(1129) = 7
            Assert.True(Mod_ReadWriteData.ReadWriteDataShow(1, 3, 1000, 130))
            Assert.Equal(1500US, Common.InDataShow(0))
            Assert.Equal(7US, Common.InDataShow(129))
            Assert.True(Mod_ReadWriteData.ReadWriteDataShow(1, 6, 1001, 42))
            Assert.Equal(42US, dev.Holding(1001))
            Assert.False(Common.ComDataShow_Err)
        Finally
            dev.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub ReadWriteDataShow_NoController_SetsErrorAndFails()
        ' Nothing listens on this port: the link never connects.
        ConnectTcp(FreePort())
        Common.ComDataShow_Err = False
        Assert.False(Mod_ReadWriteData.ReadWriteDataShow(1, 3, 0, 10))
        Assert.True(Common.ComDataShow_Err)
    End Sub
End Class
