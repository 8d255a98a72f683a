Imports System.Net.Sockets
Imports System.Threading
Imports System.Net

''' <summary>
''' Modbus TCP client over a single Socket. It handles one request at a time, because write_data,
''' the expected reply layout and the receive buffer are shared fields. Results are polled through
''' ReadSuccess and ReadData.
''' </summary>
Public Class ModbusTCP

#Region "私有变量"
    Private tcpAsyCl As Socket
    Private tcpSyncBuffer() As Byte
    Private _connected As Boolean = False
    Private _ip As String
    Private _port As UInt16 = 502
    Private write_data() As Byte
    Private tcpSyncClBuffer(256) As Byte
    Private ReadByteLen As UInt16 = 2
    Private StartByte As UInt16 = 9
    Private DataByteLen As UInt16 = 2
    Private Shared connectDone As New ManualResetEvent(False)
    ''错误信息回调

    ''' <summary>
    ''' 错误信息回调
    ''' </summary>
    ''' <param name="funNum"></param>
    ''' <param name="ErrorNum">0.连接成功，1.IP格式错误，2.连接超时，3.连接错误，4.发送错误，5.读取错误</param>
    ''' <remarks></remarks>
    Public Event OnRetrunInfo As RetrunInfo
#End Region

#Region "公有属性和变量"
    '只读属性Connected，指示是否连接成功
    Public ReadOnly Property Connected() As Boolean
        Get
            ' After DisConnect the socket is Nothing and this returns False.
            If tcpAsyCl IsNot Nothing Then
                Return tcpAsyCl.Connected
            Else
                Return False
            End If
        End Get
    End Property

    ''' <summary>
    ''' 超时时间
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared _timeout As UInt16 = 1000
    ''' <summary>
    ''' _timeout is Shared, so it applies to every instance. It is read only in Connect, so set it
    ''' beforehand. It limits synchronous Send and Receive only.
    ''' </summary>
    Public Property Timeout As UInt16
        Set(ByVal value As UInt16)
            _timeout = value
        End Set
        Get

            Return _timeout
        End Get
    End Property

#End Region


#Region "私有方法"
    ''' <summary>
    ''' 异步连接回调
    ''' </summary>
    ''' <param name="ar"></param>
    ''' <remarks></remarks>
    Private Sub ConnectCallback(ByVal ar As IAsyncResult)
        ' Runs on an I/O thread. A failed connect is reported with id 1 and code Err_ConErr.
        ' EndConnect rethrows the failure, hence the empty catch.
        AsynConnecting = False
        Dim s As Socket = CType(ar.AsyncState, Socket)
        If s.Connected Then
            Call CallReturnInfo(&HFF, &HFF, ModbusTCP.InfoNum.Ok_Connect)
            s.EndConnect(ar)
        Else
            Call CallReturnInfo(ModbusTCP.InfoNum.Err_IP, &HFF, ModbusTCP.InfoNum.Err_ConErr)
            Try
                If s IsNot Nothing Then s.EndConnect(ar)
            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' 调用信息通知委托
    ''' </summary>
    ''' <param name="id"></param>
    ''' <param name="funNum"></param>
    ''' <param name="ErrorNum"></param>
    ''' <remarks></remarks>
    Protected Overridable Sub CallReturnInfo(ByVal id As UInt16, ByVal funNum As Byte, ByVal InfoNum As Byte)
        RaiseEvent OnRetrunInfo(id, funNum, InfoNum)
    End Sub
    ''' <summary>
    ''' 创建Modbus包头
    ''' </summary>
    ''' <param name="id">从站ID</param>
    ''' <param name="startAddress">起始地址</param>
    ''' <param name="length">读取数据长度(或设置输出值)</param>
    ''' <param name="FunNum">功能码</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function CreateReadHeader(ByVal id As UInt16, ByVal startAddress As UInt64, ByVal length As UInt16, ByVal FunNum As Byte, Optional ByVal dataBuf() As Byte = Nothing) As Byte()
        ' Builds the 6-byte MBAP header: transaction id = id, protocol id 0, then the count of
        ' bytes that follow. With dataBuf, the RTU frame minus its trailing two CRC bytes is
        ' appended, so an 8-byte read frame becomes a 12-byte packet with count 6. The high count
        ' byte is fixed at 0, so dataBuf may hold at most 257 bytes.
        Dim DataByte() As Byte
        If dataBuf IsNot Nothing Then
            ReDim DataByte(0 To 6 + dataBuf.Length - 2 - 1)
            DataByte(0) = (id >> 8) '0 是低位 1是高位
            DataByte(1) = (id) And &HFF
            DataByte(2) = CInt((0) >> 8) '0 是低位 1是高位
            DataByte(3) = CInt((0) And &HFF)
            DataByte(4) = 0
            DataByte(5) = dataBuf.Length - 2 ''需要写入的byte的长度要减2，因为包括  修改标号和字节计数，

            For i = 0 To dataBuf.Length - 2 - 1
                DataByte(6 + i) = dataBuf(i)
            Next
        Else
            ' Without dataBuf the unit id is 0, and the 12-byte packet holds function, 16-bit
            ' address and 16-bit length. startAddress must be below 65536 or the byte conversion
            ' overflows.
            ReDim DataByte(0 To 11)
            DataByte(0) = (id >> 8) '0 是低位 1是高位
            DataByte(1) = (id) And &HFF
            DataByte(2) = CInt((0) >> 8) '0 是低位 1是高位
            DataByte(3) = CInt((0) And &HFF)
            DataByte(4) = 0
            DataByte(5) = 6 ''需要写入的byte的长度要减2，因为包括  修改标号和字节计数，
            DataByte(6) = 0
            DataByte(7) = FunNum
            DataByte(8) = CInt(startAddress >> 8) '0 是低位 1是高位
            DataByte(9) = CInt((startAddress) And &HFF)
            DataByte(10) = CInt(length >> 8) '0 是低位 1是高位
            DataByte(11) = CInt((length) And &HFF)
        End If
        Return DataByte

    End Function
#End Region

#Region "公有方法"
    ''' <summary>
    '''创建TCPClient
    ''' </summary>
    ''' <param name="ip"></param>
    ''' <param name="port"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal ip As String, ByVal port As UInt16)
        _ip = ip
        _port = port
    End Sub
    ''' <summary>
    ''' 异步连接函数
    ''' </summary> 
    ''' <remarks></remarks>
    Public Function Connect() As Boolean
        Try
            Dim ipAddress As IPAddress = Nothing
            ' An invalid IP reports code 1 (Err_IP) and returns False without creating a socket.
            If IPAddress.TryParse(_ip, ipAddress) = False Then
                Call CallReturnInfo(&HFF, &HFF, 1)
                Return False
            End If

            tcpAsyCl = New Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.Tcp)
            tcpAsyCl.SetSocketOption(SocketOptionLevel.Socket, SocketOptionName.SendTimeout, _timeout)
            tcpAsyCl.SetSocketOption(SocketOptionLevel.Socket, SocketOptionName.ReceiveTimeout, _timeout)

            Dim ipep As IPEndPoint = New IPEndPoint(ipAddress, _port)
            AsynConnecting = True
            tcpAsyCl.BeginConnect(ipep, AddressOf ConnectCallback, tcpAsyCl)
        Catch ex As Exception
            _connected = False
            Return False
        End Try
    End Function
    Public AsynConnecting As Boolean = False

    ''' <summary>
    ''' Modbus TCP 同步写
    ''' </summary>
    ''' <param name="startAddress"></param>
    ''' <param name="length"></param>
    ''' <param name="FunNum"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function WriteSyncData(ByVal startAddress As UInt16, ByVal length As UInt16, ByVal FunNum As Byte) As Boolean
        If tcpAsyCl IsNot Nothing AndAlso tcpAsyCl.Connected Then
            ' FunNum doubles as the transaction id.
            write_data = CreateReadHeader(FunNum, startAddress, length, FunNum)
            Try
                tcpAsyCl.Send(write_data, write_data.Length, SocketFlags.None)
                Return True
            Catch ex As Exception
                CallReturnInfo(FunNum, FunNum, 4)
                Return False
            End Try
        Else
            _connected = False
            CallReturnInfo(2, FunNum, 3)
            Return False
        End If
    End Function

    ''' <summary>
    ''' 同步读取返回数据
    ''' </summary>
    ''' <param name="inData">返回数据</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ReadSyncData(ByRef inData() As Byte) As Boolean
        ' Works out the reply size from the last request built: write_data(7) is the function code
        ' and write_data(11) the low count byte. A read of 10 registers expects 7 + 2 + 20 = 29
        ' bytes with data from index 9. Functions 5 and 6 expect a 12-byte echo with the value at
        ' index 10.
        Select Case write_data(7)
            Case 3
                ReadByteLen = write_data(11) * 2 + 9
                StartByte = 9
                DataByteLen = write_data(11) * 2
            Case 6
                ReadByteLen = 12
                StartByte = 10
                DataByteLen = 2
            Case 5
                ReadByteLen = 12
                StartByte = 10
                DataByteLen = 2
            Case Else
                ReadByteLen = write_data(11) * 2 + 9
                StartByte = 9
                DataByteLen = write_data(11) * 2
        End Select
        If tcpAsyCl IsNot Nothing AndAlso tcpAsyCl.Connected Then
            Try
                ReDim tcpSyncClBuffer(0 To ReadByteLen - 1)
                Dim got As Integer = 0
                Do
                    Dim n As Integer = tcpAsyCl.Receive(tcpSyncClBuffer, got, tcpSyncClBuffer.Length - got, SocketFlags.None)
                    ' 0 bytes: the peer closed the connection.
                    If n = 0 Then Throw New SocketException(CInt(SocketError.ConnectionReset))
                    got += n
                Loop Until ReplyWhole(got)
                ReDim inData(0 To DataByteLen - 1)
                Array.Copy(tcpSyncClBuffer, StartByte, inData, 0, inData.Length)
                Return True
            Catch ex As Exception
                CallReturnInfo(write_data(7), write_data(7), 5)
                Return False
            End Try
        Else
            _connected = False
            CallReturnInfo(33, write_data(7), 3)
            Return False
        End If
    End Function

    Public ReadData() As Byte
    Public ReadSuccess As Boolean = False
    ''' <summary>Whether the reply that ReadSuccess announced is a normal answer, not an exception.</summary>
    Public DataSuccess As Boolean = False
    ''' <summary>
    ''' Mobus TCP 异步写
    ''' </summary>
    ''' <param name="startAddress"></param>
    ''' <param name="length"></param>
    ''' <param name="FunNum"></param>
    ''' <param name="dataBuf"></param>
    ''' <remarks></remarks>
    Public Sub WriteAsyncData(ByVal startAddress As UInt64, ByVal length As UInt16, ByVal FunNum As Byte, Optional ByVal dataBuf() As Byte = Nothing)
        ' Cleared first so the caller's poll cannot pick up the previous reply.
        ReadSuccess = False
        If tcpAsyCl IsNot Nothing AndAlso tcpAsyCl.Connected Then
            write_data = CreateReadHeader(FunNum, startAddress, length, FunNum, dataBuf)
            Try
                ' Drains anything still pending so a late reply to an earlier request is not taken
                ' for this one.
                Do While tcpAsyCl.Available
                    Dim cou As Integer = tcpAsyCl.Available
                    Dim buf() As Byte = New Byte(0 To cou - 1) {}
                    tcpAsyCl.Receive(buf)
                Loop

                ' OnReceive reads these fields, so they must be set before BeginSend below: a receive
                ' still pending from an earlier request takes the reply as soon as it comes.
                Select Case write_data(7)
                    Case 3, 4
                        ReadByteLen = write_data(11) * 2 + 9
                        StartByte = 9
                        DataByteLen = write_data(11) * 2
                    Case 5, 6
                        ReadByteLen = 12
                        StartByte = 10
                        DataByteLen = 2
                    Case &H9
                        ' Function 9 expects a 14-byte reply. ReadData gets its last 8 bytes,
                        ' starting at the unit id.
                        ReadByteLen = 14
                        StartByte = 6
                        DataByteLen = 8
                    Case &HA
                        ' write_data(12) is the byte count from the RTU frame. ReadData starts at
                        ' the unit id (index 6), so ReadWriteDataShow's checks of elements 0, 1, 4
                        ' and 5 see unit id, function and address bytes.
                        ReadByteLen = write_data(12) + 13
                        StartByte = 6
                        DataByteLen = write_data(12) + 7

                    Case Else
                        ReadByteLen = write_data(11) * 2 + 9
                        StartByte = 9
                        DataByteLen = write_data(11) * 2
                End Select
                ReDim tcpSyncClBuffer(0 To ReadByteLen - 1)
                For i = 0 To ReadByteLen - 1
                    tcpSyncClBuffer(i) = 0 '防止线程冲突，全部赋值0 ，因为收到0值数据后，  EndUpdate();主程序退出，触发下次数据请求指令，此时子线程还没完全退出，引发数据错乱
                Next
                RecTimes = 0
                RecCount = 0
                tcpAsyCl.BeginSend(write_data, 0, write_data.Length, SocketFlags.None, AddressOf OnSend, Nothing)
                ' Only one receive is pending at a time; one left from an earlier request hands
                ' what it gets on to this buffer.
                If Not Receiving Then
                    Receiving = True
                    tcpAsyCl.BeginReceive(tcpSyncClBuffer, 0, tcpSyncClBuffer.Length, SocketFlags.None, AddressOf Me.OnReceive, tcpSyncClBuffer)
                End If
            Catch ex As Exception
                ' A dropped connection triggers a reconnect. The caller's poll then times out and
                ' retries.
                If tcpAsyCl.Connected = False Then
                    Connect()
                End If
            End Try
        End If
    End Sub

    Private Sub OnSend(ByVal result As IAsyncResult)
        If (Not result.IsCompleted) Then
            CallReturnInfo(&HFF, &HFF, 4)
            Return
        End If
    End Sub
    Public RecTimes As Byte = 0
    Private RecCount As Integer = 0
    Private Receiving As Boolean = False
    ''' <summary>
    ''' True once the first count bytes of tcpSyncClBuffer hold the whole reply, as the count in its
    ''' 6-byte MBAP header tells, or fill the buffer.
    ''' </summary>
    Private Function ReplyWhole(ByVal count As Integer) As Boolean
        Return count >= 6 AndAlso count >= Math.Min(tcpSyncClBuffer.Length, 6 + tcpSyncClBuffer(4) * 256 + tcpSyncClBuffer(5))
    End Function
    ''' <summary>
    ''' Runs on an I/O thread. Each receive fills its state buffer from index 0; the bytes go on to
    ''' tcpSyncClBuffer after the RecCount already there, until the reply is whole as its MBAP
    ''' count tells (at most ReadByteLen bytes). ReadData is assigned before ReadSuccess is raised,
    ''' and ReadSuccess is the flag ReadWriteDataShow polls.
    ''' </summary>
    Private Sub OnReceive(ByVal result As IAsyncResult)
        Dim buf() As Byte = CType(result.AsyncState, Byte())
        Dim n As Integer = 0
        Try
            n = tcpAsyCl.EndReceive(result)
        Catch ex As Exception
        End Try
        Receiving = False
        ' 0 bytes: the peer closed the connection or the receive failed.
        If n = 0 Then
            ReadSuccess = False
            CallReturnInfo(&HFF, &HFF, 5)
            Return
        End If
        n = Math.Min(n, tcpSyncClBuffer.Length - RecCount)
        Array.Copy(buf, 0, tcpSyncClBuffer, RecCount, n)
        RecCount += n
        If Not ReplyWhole(RecCount) Then
            Dim rest(0 To tcpSyncClBuffer.Length - RecCount - 1) As Byte
            Receiving = True
            Try
                tcpAsyCl.BeginReceive(rest, 0, rest.Length, SocketFlags.None, AddressOf Me.OnReceive, rest)
            Catch ex As Exception
                Receiving = False
            End Try
            Return
        End If

        ReDim ReadData(0 To DataByteLen - 1)
        Array.Copy(tcpSyncClBuffer, StartByte, ReadData, 0, ReadData.Length)
        ' A function code with its high bit set is the controller's exception reply.
        DataSuccess = (tcpSyncClBuffer(7) And &H80) = 0
        ReadSuccess = True

    End Sub

    ''' <summary>
    ''' Shutdown is skipped on an unconnected socket. Close always runs and the field is cleared, so
    ''' later writes do nothing until Connect.
    ''' </summary>
    Public Sub DisConnect()
        Dispose()
    End Sub
    ''' <summary>
    ''' TCP 连接关闭函数
    ''' </summary>
    ''' <remarks></remarks>
    Protected Sub Dispose()
        If tcpAsyCl IsNot Nothing Then
            If tcpAsyCl.Connected Then
                Try
                    tcpAsyCl.Shutdown(SocketShutdown.Both)
                Catch ex As Exception

                End Try
            End If
            tcpAsyCl.Close()
            tcpAsyCl = Nothing
        End If
    End Sub

    ''' <summary>
    ''' These codes match the literal numbers passed to CallReturnInfo: 1, 3, 4 and 5.
    ''' </summary>
    Public Enum InfoNum
        ''' <summary>
        ''' 0.连接成功，
        ''' </summary>
        ''' <remarks></remarks>
        Ok_Connect = 0

        ''' <summary>
        ''' 1、IP格式错误
        ''' </summary>
        ''' <remarks></remarks>
        Err_IP = 1

        ''' <summary>
        ''' 2、连接超时
        ''' </summary>
        ''' <remarks></remarks>
        Err_ConTimeout = 2

        ''' <summary>
        ''' 3、连接错误
        ''' </summary>
        ''' <remarks></remarks>
        Err_ConErr = 3

        ''' <summary>
        ''' 4.发送错误
        ''' </summary>
        ''' <remarks></remarks>
        Err_SendFail = 4

        ''' <summary>
        ''' 5.读取错误
        ''' </summary>
        ''' <remarks></remarks>
        Err_ReadFail = 5


    End Enum

    ''' <summary>
    ''' Handlers receive the id, the function and one of the InfoNum codes.
    ''' </summary>
    Public Delegate Sub RetrunInfo(ByVal id As UInt16, ByVal funNum As Byte, ByVal ErrorNum As Byte)

#End Region
End Class
