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
        ' The loop pumps the message queue for at most 5 s and returns even if still unconnected,
        ' which the no-controller test relies on.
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
            ' Function 3 fills InDataShow from register 1000 onward, so index 129 holds register
            ' 1129.
            Assert.True(Mod_ReadWriteData.ReadWriteDataShow(1, 3, 1000, 130))
            Assert.Equal(1500US, Common.InDataShow(0))
            Assert.Equal(7US, Common.InDataShow(129))
            ' Function 6 writes the single register 1001.
            Assert.True(Mod_ReadWriteData.ReadWriteDataShow(1, 6, 1001, 42))
            Assert.Equal(42US, dev.Holding(1001))
            Assert.False(Common.ComDataShow_Err)
        Finally
            dev.Stop()
        End Try

        ' A controller that sends its first reply in two segments, leaves the next request
        ' unanswered and answers it when sent again, sends the fourth reply in two segments again,
        ' then closes the link on the fifth request.
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start()
        Dim t As New Threading.Thread(
            Sub()
                Try
                    Using c As TcpClient = l.AcceptTcpClient(), s As NetworkStream = c.GetStream()
                        ' The five requests are: the two-register read, the first async write
                        ' (unanswered), its resend, the sync write, and the last async write,
                        ' after which Using closes the link.
                        For k As Integer = 0 To 4
                            Dim req(11) As Byte
                            For i As Integer = 0 To 11 : req(i) = CByte(s.ReadByte()) : Next
                            ' The transaction id is copied from request bytes 0 and 1 so the
                            ' client can match the reply; the four data bytes carry the two
                            ' registers asserted below.
                            Dim rep() As Byte = {req(0), req(1), 0, 0, 0, 7, 1, 3, 4, 5, &HDC, 0, 7}
                            ' The first 7 bytes are the header, so the client must join a split
                            ' frame after a 300 ms pause.
                            If k = 0 OrElse k = 3 Then s.Write(rep, 0, 7) : s.Flush() : Threading.Thread.Sleep(300) : s.Write(rep, 7, 6)
                            If k = 2 Then s.Write(rep, 0, rep.Length)
                        Next
                    End Using
                Catch ex As Exception
                End Try
            End Sub) With {.IsBackground = True}
        t.Start()
        Dim waitRead As Action = Sub()
                                     Dim t0 As Date = Now
                                     While Not Common.TCPClientShow.ReadSuccess AndAlso (Now - t0).TotalSeconds < 2
                                         Windows.Forms.Application.DoEvents()
                                     End While
                                 End Sub
        ConnectTcp(CType(l.LocalEndpoint, IPEndPoint).Port)
        Assert.True(Mod_ReadWriteData.ReadWriteDataShow(1, 3, 1000, 2))
        Assert.Equal(1500US, Common.InDataShow(0))
        Assert.Equal(7US, Common.InDataShow(1))
        ' The poll of the first request times out and the request is sent again.
        Common.TCPClientShow.WriteAsyncData(1000, 2, 3)
        ' The resend is request k = 2, which gets the whole reply at once.
        Common.TCPClientShow.WriteAsyncData(1000, 2, 3)
        waitRead()
        Assert.True(Common.TCPClientShow.ReadSuccess)
        Assert.Equal(New Byte() {5, &HDC, 0, 7}, Common.TCPClientShow.ReadData)
        Dim inData() As Byte = Nothing
        Assert.True(Common.TCPClientShow.WriteSyncData(1000, 2, 3))
        Assert.True(Common.TCPClientShow.ReadSyncData(inData))
        Assert.Equal(New Byte() {5, &HDC, 0, 7}, inData)
        Common.TCPClientShow.WriteAsyncData(1000, 2, 3)
        waitRead()
        ' The listener closed the link without replying, so ReadSuccess stays false through
        ' waitRead's 2 s.
        Assert.False(Common.TCPClientShow.ReadSuccess)
        l.Stop()
    End Sub

    <Fact>
    Public Sub ReadWriteDataShow_NoController_SetsErrorAndFails()
        ' Nothing listens on this port: the link never connects.
        ConnectTcp(FreePort())
        ' Clearing the flag first shows that this call is what sets it.
        Common.ComDataShow_Err = False
        Assert.False(Mod_ReadWriteData.ReadWriteDataShow(1, 3, 0, 10))
        Assert.True(Common.ComDataShow_Err)
    End Sub
End Class
