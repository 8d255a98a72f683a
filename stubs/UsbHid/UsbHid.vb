' STAND-IN: the vendor's USB-HID wrapper sits on a Windows DLL that cannot be had here. This class
' keeps its two calls and hands each report to the controller stand-in (stubs/Controller) over its
' raw RTU port: WriteReport sends the request frame, ReadReport gives back the reply once as many
' bytes as the caller's buffer holds have arrived. The port is the setting IGMP6_USB (host:port,
' default 127.0.0.1:5020).
Imports System.Collections.Generic
Imports System.Net.Sockets

Public Class USB_HID_HPM6
    Private Shared Client As TcpClient
    Private Shared ClientSetting As String
    Private Shared ReadOnly Pending As New List(Of Byte)

    Private Shared Function Stream() As NetworkStream
        Dim setting As String = Environment.GetEnvironmentVariable("IGMP6_USB")
        If String.IsNullOrEmpty(setting) Then setting = "127.0.0.1:5020"
        If Client Is Nothing OrElse Not Client.Connected OrElse setting <> ClientSetting Then
            If Client IsNot Nothing Then Client.Close()
            ClientSetting = setting
            Dim part() As String = setting.Split(":"c)
            Client = New TcpClient()
            Client.Connect(part(0), CInt(part(1)))
            Pending.Clear()
        End If
        Return Client.GetStream()
    End Function

    ''' <summary>Sends one report; the number of bytes sent, 0 when the device is not there.</summary>
    Public Shared Function WriteReport(ByVal data() As Byte) As Integer
        Try
            Dim s As NetworkStream = Stream()
            While s.DataAvailable
                s.ReadByte()
            End While
            Pending.Clear()
            s.Write(data, 0, data.Length)
            Return data.Length
        Catch ex As Exception
            Client = Nothing
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' True once a whole reply has arrived - data.Length bytes, or the 5-byte exception frame (function
    ''' byte with &amp;H80 set), since a report carries one whole frame - and it is copied into data.
    ''' </summary>
    Public Shared Function ReadReport(ByRef data() As Byte) As Boolean
        Try
            Dim s As NetworkStream = Stream()
            While s.DataAvailable
                Pending.Add(CByte(s.ReadByte()))
            End While
            Dim n As Integer = data.Length
            If Pending.Count >= 5 AndAlso (Pending(1) And &H80) <> 0 Then n = Math.Min(5, n)
            If Pending.Count < n Then Return False
            Pending.CopyTo(0, data, 0, n)
            Pending.RemoveRange(0, n)
            Return True
        Catch ex As Exception
            Client = Nothing
            Return False
        End Try
    End Function
End Class

' The per-model names of the same wrapper.
Public Class USB_HID : Inherits USB_HID_HPM6 : End Class
Public Class USB_HID_400N : Inherits USB_HID_HPM6 : End Class
Public Class USB_HID_9530N : Inherits USB_HID_HPM6 : End Class
Public Class USB_HID_FPC2000M_D : Inherits USB_HID_HPM6 : End Class
Public Class USB_HID_HES7120_PV : Inherits USB_HID_HPM6 : End Class
Public Class USB_HID_7100N : Inherits USB_HID_HPM6 : End Class
Public Class USB_HID_7200N : Inherits USB_HID_HPM6 : End Class
Public Class USB_HID_9700 : Inherits USB_HID_HPM6 : End Class
Public Class USB_HID_9800N : Inherits USB_HID_HPM6 : End Class

' The same two calls without a wrapper name, as FPC2000, HGM9800N and HGM9X00 write them.
Public Module USB_HID_Report
    Public Function WriteReport(ByVal data() As Byte) As Integer
        Return USB_HID_HPM6.WriteReport(data)
    End Function

    Public Function ReadReport(ByRef data() As Byte) As Boolean
        Return USB_HID_HPM6.ReadReport(data)
    End Function
End Module
