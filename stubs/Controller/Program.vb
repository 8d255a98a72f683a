' STAND-IN for the controller device: the console start of ControllerDevice (see there).
'   mono ControllerStandIn.exe [model name] [--option N] [--version TEXT] [--port 502] [--usb-port 5020]
'                              [--pty /dev/ttyUSB7] [--cloud-port 8080] [--set ADDR=VALUE ...]
' --port: Modbus TCP on 127.0.0.1 (the program connects to port 502 at the IP of its settings).
' --usb-port: raw RTU frames, the link of the USB-HID stand-in (its setting IGMP6_USB, default 127.0.0.1:5020).
' --pty NAME: starts socat with a pseudo-terminal pair, NAME (e.g. /dev/ttyUSB7) for the program's serial
'             port list and /tmp/igmp6-NAME answered here (Mono's SerialPort.Open refuses a pseudo-terminal).
' --cloud-port: the cloud server's stand-in, http://127.0.0.1:PORT/ (iGMP6's cloud start names it as url=).
' --set: a holding register's start value, e.g. --set 1000=50.
Imports System.Diagnostics
Imports System.IO
Imports System.Threading

Public Module Program
    Public Function Main(ByVal args() As String) As Integer
        Dim model As String = "", opt As UInt16 = 0, ver As String = ""
        Dim port As Integer = 502, usbPort As Integer = 5020, pty As String = "", cloudPort As Integer = 0
        Dim sets As New Collections.Generic.List(Of String)
        Dim i As Integer = 0
        While i < args.Length
            Select Case args(i)
                Case "--option" : i += 1 : opt = CUShort(args(i))
                Case "--version" : i += 1 : ver = args(i)
                Case "--port" : i += 1 : port = CInt(args(i))
                Case "--usb-port" : i += 1 : usbPort = CInt(args(i))
                Case "--pty" : i += 1 : pty = args(i)
                Case "--cloud-port" : i += 1 : cloudPort = CInt(args(i))
                Case "--set" : i += 1 : sets.Add(args(i))
                Case Else : model = args(i)
            End Select
            i += 1
        End While

        Dim dev As New ControllerDevice(model, opt, ver)
        For Each s As String In sets
            Dim kv() As String = s.Split("="c)
            dev.Holding(CInt(kv(0))) = CUShort(kv(1))
        Next
        dev.Start(port, usbPort)
        Console.WriteLine("controller stand-in '" & model & "': Modbus TCP 127.0.0.1:" & port & ", USB link 127.0.0.1:" & usbPort)
        If cloudPort > 0 Then
            dev.StartCloud(cloudPort)
            Console.WriteLine("cloud: http://127.0.0.1:" & cloudPort & "/")
        End If

        Dim socat As Process = Nothing
        If pty <> "" Then
            ' The device end lies outside /dev, so that only NAME is listed as a serial port.
            Dim devEnd As String = Path.Combine(Path.GetTempPath(), "igmp6-" & Path.GetFileName(pty))
            socat = Process.Start("socat", "pty,link=" & pty & ",raw,echo=0 pty,link=" & devEnd & ",raw,echo=0")
            Dim tries As Integer = 0
            While Not File.Exists(devEnd) AndAlso tries < 50
                Thread.Sleep(100) : tries += 1
            End While
            dev.StartSerial(devEnd)
            Console.WriteLine("serial: " & pty)
        End If

        ' Runs until it is stopped; Ctrl+C (SIGINT) also ends the socat it started.
        AddHandler Console.CancelKeyPress, Sub()
                                               If socat IsNot Nothing AndAlso Not socat.HasExited Then socat.Kill()
                                           End Sub
        Thread.Sleep(Timeout.Infinite)
        Return 0
    End Function
End Module
