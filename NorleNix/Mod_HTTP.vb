Imports System.Net

''' <summary>
''' The cloud link: a model's frame is posted to the cloud server named on the command line
''' (CloudServer_URL, with the device YunMaoID), which passes it to the controller and answers with
''' the reply frame. The answer lands in Cloud_RetrunData for the model's wait loop.
''' </summary>
Public Module Mod_HTTP
    Public YunMaoID As String = ""
    Public CloudServer_URL As String = ""
    Public TCPYzCode As Byte
    Public CloudRequstTimeOut As Integer = 10000
    Public Cloud_ContrName As String = ""
    Public ReadConfig_OK_Flag As Boolean
    Public StartTicks As Long

    Public Class CloudReturn
        Public errorMsg As String = ""
        Public Retrun_SuccessFlag As Boolean
        Public ReadData_SuccessFlag As Boolean
        Public ReadDataBuf() As Byte
    End Class
    Public Cloud_RetrunData As New CloudReturn

    Private Locked As Boolean

    ''' <summary>Posts the frame; the reply (hex text, or "error:code") arrives later in Cloud_RetrunData.</summary>
    Public Sub Request_CloudData(ByVal Buf() As Byte, ByVal YzCode As Byte)
        Locked = True
        Dim client As New WebClient()
        AddHandler client.UploadValuesCompleted, AddressOf CloudAnswered
        Dim form As New Specialized.NameValueCollection From {
            {"hostid", YunMaoID}, {"yz", YzCode.ToString()}, {"data", BitConverter.ToString(Buf).Replace("-", "")}}
        Try
            client.UploadValuesAsync(New Uri(CloudServer_URL), form)
        Catch ex As Exception
            Cloud_RetrunData.errorMsg = ex.Message
        End Try
    End Sub

    Private Sub CloudAnswered(ByVal sender As Object, ByVal e As UploadValuesCompletedEventArgs)
        If e.Error IsNot Nothing Then
            Cloud_RetrunData.errorMsg = e.Error.Message
            Cloud_RetrunData.Retrun_SuccessFlag = True
            Return
        End If
        Dim reply As String = System.Text.Encoding.UTF8.GetString(e.Result).Trim()
        If reply.StartsWith("error:") Then
            Cloud_RetrunData.errorMsg = GetErrorStr(reply.Substring(6))
        Else
            Dim buf(reply.Length \ 2 - 1) As Byte
            For i As Integer = 0 To buf.Length - 1
                buf(i) = Convert.ToByte(reply.Substring(i * 2, 2), 16)
            Next
            Cloud_RetrunData.ReadDataBuf = buf
            Cloud_RetrunData.ReadData_SuccessFlag = True
        End If
        Cloud_RetrunData.Retrun_SuccessFlag = True
    End Sub

    ''' <summary>The message shown for a cloud server's error code.</summary>
    Public Function GetErrorStr(ByVal Code As String) As String
        Return Code
    End Function

    ''' <summary>Releases the controller that the last request held on the cloud server.</summary>
    Public Sub Unlock_Cloud()
        Locked = False
    End Sub
End Module

''' <summary>
''' The cloud server's permission link: raw frames over one TCP connection; the last reply is in
''' ReadData once ReadSuccess is set.
''' </summary>
Public Class TCPCloud
    Private ReadOnly Client As New Net.Sockets.TcpClient
    Public ReadData() As Byte
    Public ReadSuccess As Boolean

    Public Sub New(ByVal Host As String, ByVal Port As Integer)
        Client.Connect(Host, Port)
    End Sub

    Public Sub WriteAsyncData(ByVal Buffer() As Byte)
        ReadSuccess = False
        Dim s As Net.Sockets.NetworkStream = Client.GetStream()
        s.Write(Buffer, 0, Buffer.Length)
        Dim reply(255) As Byte
        s.BeginRead(reply, 0, reply.Length, Sub(ar)
                                                Dim n As Integer = s.EndRead(ar)
                                                ReDim Preserve reply(Math.Max(n, 1) - 1)
                                                ReadData = reply
                                                ReadSuccess = n > 0
                                            End Sub, Nothing)
    End Sub
End Class
