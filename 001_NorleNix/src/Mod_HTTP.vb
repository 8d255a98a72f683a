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
