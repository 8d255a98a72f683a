' STAND-IN for the controller device (a generator-set / fire-pump controller). It is no rebuild of
' the device: it answers the Modbus frames the program sends from a plain register store, so that
' reads return what writes stored. Function codes, as the program's Mod_ReadWriteData, ModbusTCP,
' Common.ReadWriteData and the parts' Common_* build them:
'   1 read coils, 3 read holding registers, 4 read input registers, 5 write coil, 6 write register,
'   16 write registers, and the program's own 9 (32-bit address + 16-bit length, answered with the
'   echo of the request) and &HA (32-bit address, a byte count and the bytes, kept in a byte store;
'   answered with the echo of the header, and over TCP with the whole request as ModbusTCP expects).
'   The bytes of the area that the last function 9 named also read back as holding registers from
'   40000, two bytes a register (the PLC program, which the program reads there), packed in the order
'   the emulated model's own code reads them: low byte first for HGM9530N and HGM9400N (both
'   unpack each word so), first byte high for the others.
'   The picture uploads' short forms of 9 and &HA (16-bit address) get the echo of the whole request.
' Input registers 0..15 hold the module information that model detection (ReadMoudleInfo) reads:
' words 0..9 the model name and 10..14 the version (two characters a word, low byte first) and
' word 15 the option number. A built-in HGM9X00 model name (HGM9210, HGM9310MPU ...) instead gets
' the exception reply to function 4 and its model code in holding register 270, as iGMP6 tells
' those models apart.
' It is reached over Modbus TCP (MBAP header, as ModbusTCP frames it), over a raw RTU byte stream
' with CRC (the USB-HID stand-in's TCP port, and a pseudo-terminal made by socat), all bound to
' 127.0.0.1, and over HTTP as the cloud server's stand-in (StartCloud). Whatever address byte a request carries is echoed (on USB it is the program's
' sequence number, which the replies must repeat).
Imports System.Collections.Generic
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Public Class ControllerDevice
    ''' <summary>Holding registers (functions 3, 6, 16).</summary>
    Public ReadOnly Holding(65535) As UInt16
    ''' <summary>Input registers (function 4); 0..15 are the module information.</summary>
    Public ReadOnly Input(65535) As UInt16
    ''' <summary>Coils (functions 1, 5).</summary>
    Public ReadOnly Coils(65535) As Boolean
    ''' <summary>Bytes written with function &amp;HA, by their 32-bit address.</summary>
    Public ReadOnly Bytes As New Dictionary(Of UInt32, Byte)
    ''' <summary>The 32-bit address of the last function 9 frame (the area being written).</summary>
    Private Area As UInt32 = UInt32.MaxValue

    Private ReadOnly Gate As New Object
    Private ReadOnly Listeners As New List(Of TcpListener)
    Private ReadOnly Streams As New List(Of Stream)
    Private Running As Boolean
    Private Cloud As HttpListener
    ''' <summary>
    ''' A built-in HGM9X00 model (HGM9120 ... HGM9620, HGM9310MPU ...): it reports no module
    ''' information - function 4 gets the exception reply - and its model code sits in the live
    ''' block, holding register 270 (JianKongAddr 100 + 170).
    ''' </summary>
    Private BuiltIn As Boolean
    ''' <summary>HGM9530N and HGM9400N: the program area's registers are packed low byte first.</summary>
    Private LowFirst As Boolean

    Public Sub New(Optional ByVal modelName As String = "", Optional ByVal optionNum As UInt16 = 0, Optional ByVal version As String = "")
        SetModuleInfo(modelName, optionNum, version)
    End Sub

    ''' <summary>Writes the module information into input registers 0..15.</summary>
    Public Sub SetModuleInfo(ByVal modelName As String, ByVal optionNum As UInt16, ByVal version As String)
        SyncLock Gate
            Dim m As Text.RegularExpressions.Match = Text.RegularExpressions.Regex.Match(If(modelName, ""), "^HGM(9[1-6][0-9]0)(MPU)?")
            BuiltIn = m.Success AndAlso m.Length = Len(modelName.Replace("(CAN)", ""))
            LowFirst = modelName = "HGM9530N" OrElse modelName = "HGM9400N"
            If BuiltIn Then Holding(270) = CUShort(CInt(m.Groups(1).Value) + If(m.Groups(2).Success, 1, 0))
            PutText(0, 10, modelName)
            PutText(10, 5, version)
            Input(15) = optionNum
        End SyncLock
    End Sub

    Private Sub PutText(ByVal first As Integer, ByVal words As Integer, ByVal text As String)
        Dim s As String = If(text, "").PadRight(words * 2)
        For i As Integer = 0 To words - 1
            Input(first + i) = CUShort((AscW(s(2 * i + 1)) And &HFF) << 8 Or (AscW(s(2 * i)) And &HFF))
        Next
    End Sub

#Region "Answering"
    ''' <summary>
    ''' Answers one request (address byte, function, ...; no CRC) with the reply (no CRC).
    ''' overTcp: a function &amp;HA reply carries the whole request back, as ModbusTCP waits for it.
    ''' </summary>
    Public Function Answer(ByVal req() As Byte, Optional ByVal overTcp As Boolean = False) As Byte()
        SyncLock Gate
            Dim fn As Byte = req(1)
            Dim addr As Integer = 0, count As Integer = 0
            If req.Length >= 6 Then
                addr = CInt(req(2)) << 8 Or req(3)
                count = CInt(req(4)) << 8 Or req(5)
            End If
            Dim r As New List(Of Byte) From {req(0), fn}
            Select Case fn
                Case 1
                    Dim n As Integer = (count + 7) \ 8
                    r.Add(CByte(n))
                    For b As Integer = 0 To n - 1
                        Dim v As Integer = 0
                        For k As Integer = 0 To 7
                            Dim a As Integer = addr + b * 8 + k
                            If b * 8 + k < count AndAlso a <= 65535 AndAlso Coils(a) Then v = v Or (1 << k)
                        Next
                        r.Add(CByte(v))
                    Next
                Case 3, 4
                    If fn = 4 AndAlso BuiltIn Then Return Fault(req, 1)
                    If count < 0 OrElse count > 125 OrElse addr + count > 65536 Then Return Fault(req, 3)
                    Dim regs() As UInt16 = If(fn = 3, Holding, Input)
                    r.Add(CByte(count * 2))
                    For i As Integer = 0 To count - 1
                        r.Add(CByte(regs(addr + i) >> 8))
                        r.Add(CByte(regs(addr + i) And &HFF))
                    Next
                Case 5
                    Coils(addr) = (count = &HFF00)
                    r.AddRange(Sub6(req, 2, 4))
                Case 6
                    Holding(addr) = CUShort(count)
                    r.AddRange(Sub6(req, 2, 4))
                Case 16
                    If addr + count > 65536 OrElse req.Length < 7 + count * 2 Then Return Fault(req, 3)
                    For i As Integer = 0 To count - 1
                        Holding(addr + i) = CUShort(CInt(req(7 + 2 * i)) << 8 Or req(8 + 2 * i))
                    Next
                    r.AddRange(Sub6(req, 2, 4))
                Case 9
                    Area = CUInt(req(2)) << 24 Or CUInt(req(3)) << 16 Or CUInt(req(4)) << 8 Or req(5)
                    r.AddRange(Sub6(req, 2, 6))
                Case &HA
                    Dim at As UInt32 = CUInt(req(2)) << 24 Or CUInt(req(3)) << 16 Or CUInt(req(4)) << 8 Or req(5)
                    Dim n As Integer = req(6)
                    For i As Integer = 0 To n - 1
                        If 7 + i < req.Length Then Bytes(CUInt(at + i)) = req(7 + i)
                        ' The area that function 9 opened reads back as holding registers from 40000, two bytes a register,
                        ' in the model's byte order (LowFirst).
                        Dim k As Long = CLng(at) + i - Area, w As Long = 40000 + k \ 2
                        If 7 + i < req.Length AndAlso k >= 0 AndAlso w <= 65535 Then
                            Holding(CInt(w)) = CUShort(If((k Mod 2 = 0) Xor LowFirst, Holding(CInt(w)) And &HFF Or CInt(req(7 + i)) << 8, Holding(CInt(w)) And &HFF00 Or req(7 + i)))
                        End If
                    Next
                    r.AddRange(Sub6(req, 2, If(overTcp, req.Length - 2, 5)))
                Case Else
                    Return Fault(req, 1)
            End Select
            Return r.ToArray()
        End SyncLock
    End Function

    Private Shared Function Sub6(ByVal a() As Byte, ByVal start As Integer, ByVal len As Integer) As Byte()
        Dim b(len - 1) As Byte
        Array.Copy(a, start, b, 0, Math.Min(len, a.Length - start))
        Return b
    End Function

    Private Shared Function Fault(ByVal req() As Byte, ByVal code As Byte) As Byte()
        Return New Byte() {req(0), CByte(req(1) Or &H80), code}
    End Function

    ''' <summary>Modbus CRC-16 (start &amp;HFFFF, polynomial &amp;HA001), appended low byte first.</summary>
    Public Shared Function WithCrc(ByVal frame() As Byte) As Byte()
        Dim crc As Integer = &HFFFF
        For Each b As Byte In frame
            crc = crc Xor b
            For i As Integer = 0 To 7
                If (crc And 1) <> 0 Then crc = (crc >> 1) Xor &HA001 Else crc >>= 1
            Next
        Next
        Dim r(frame.Length + 1) As Byte
        frame.CopyTo(r, 0)
        r(frame.Length) = CByte(crc And &HFF)
        r(frame.Length + 1) = CByte(crc >> 8)
        Return r
    End Function

    ''' <summary>Length of the RTU request that starts with these bytes (0 = not yet known).</summary>
    ''' <summary>
    ''' Length of a short function 9 (addr, 9, start16, count16, CRC) or &amp;HA (addr, &amp;HA,
    ''' offset16, n, n bytes, CRC) frame at the head of buf, told from the long forms by its CRC; 0 if none.
    ''' </summary>
    Private Shared Function ShortLength(ByVal buf As List(Of Byte)) As Integer
        If buf.Count < 5 Then Return 0
        Dim len As Integer = If(buf(1) = 9, 8, If(buf(1) = &HA, 7 + buf(4), 0))
        If len = 0 OrElse buf.Count < len Then Return 0
        Dim crc() As Byte = WithCrc(buf.GetRange(0, len - 2).ToArray())
        Return If(crc(len - 2) = buf(len - 2) AndAlso crc(len - 1) = buf(len - 1), len, 0)
    End Function

    Private Shared Function RtuLength(ByVal buf As List(Of Byte)) As Integer
        If buf.Count < 2 Then Return 0
        Select Case buf(1)
            Case 1 To 6 : Return 8
            Case 9 : Return 10
            Case &HA : Return If(buf.Count >= 7, 9 + buf(6), 0)
            Case 16 : Return If(buf.Count >= 7, 9 + buf(6), 0)
            Case Else : Return -1
        End Select
    End Function
#End Region

#Region "Links"
    ''' <summary>
    ''' Starts answering on 127.0.0.1: Modbus TCP on tcpPort (0 = none) and raw RTU frames - the
    ''' USB-HID stand-in's link - on rtuPort (0 = none).
    ''' </summary>
    Public Sub Start(ByVal tcpPort As Integer, Optional ByVal rtuPort As Integer = 0)
        Running = True
        If tcpPort > 0 Then Listen(tcpPort, True)
        If rtuPort > 0 Then Listen(rtuPort, False)
    End Sub

    ''' <summary>Listens on 127.0.0.1:port; mbap: Modbus TCP framing, else raw RTU frames with CRC.</summary>
    Private Sub Listen(ByVal port As Integer, ByVal mbap As Boolean)
        Dim l As New TcpListener(IPAddress.Loopback, port)
        l.Start()
        Listeners.Add(l)
        Dim t As New Thread(Sub()
                                Try
                                    While Running
                                        Dim c As TcpClient = l.AcceptTcpClient()
                                        Dim s As Stream = c.GetStream()
                                        SyncLock Streams : Streams.Add(s) : End SyncLock
                                        Dim w As New Thread(Sub() If mbap Then ServeTcp(s) Else ServeRtu(s))
                                        w.IsBackground = True
                                        w.Start()
                                    End While
                                Catch ex As Exception
                                End Try
                            End Sub)
        t.IsBackground = True
        t.Start()
    End Sub

    ''' <summary>Answers RTU frames from a serial line: the device end of a socat pseudo-terminal pair.</summary>
    Public Sub StartSerial(ByVal devicePath As String)
        Running = True
        Dim s As New FileStream(devicePath, FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite, 1)
        SyncLock Streams : Streams.Add(s) : End SyncLock
        Dim w As New Thread(Sub() ServeRtu(s))
        w.IsBackground = True
        w.Start()
    End Sub

    ''' <summary>
    ''' Stands in for the cloud server, which passes frames on to a controller: answers the form that
    ''' Mod_HTTP posts to http://127.0.0.1:port/ (hostid, yz, data = the RTU frame in hex) with the
    ''' reply frame in hex, or "error:crc".
    ''' </summary>
    Public Sub StartCloud(ByVal port As Integer)
        Running = True
        Cloud = New HttpListener()
        Cloud.Prefixes.Add("http://127.0.0.1:" & port & "/")
        Cloud.Start()
        Dim t As New Thread(Sub()
                                Try
                                    While Running
                                        Dim c As HttpListenerContext = Cloud.GetContext()
                                        Dim hex As String = ""
                                        For Each pair As String In New StreamReader(c.Request.InputStream).ReadToEnd().Split("&"c)
                                            If pair.StartsWith("data=") Then hex = pair.Substring(5)
                                        Next
                                        Dim frame(hex.Length \ 2 - 1) As Byte
                                        For i As Integer = 0 To frame.Length - 1
                                            frame(i) = Convert.ToByte(hex.Substring(i * 2, 2), 16)
                                        Next
                                        Dim reply As String = "error:crc"
                                        Dim body(Math.Max(frame.Length - 3, 0)) As Byte
                                        Array.Copy(frame, body, body.Length)
                                        If frame.Length > 3 AndAlso WithCrc(body)(frame.Length - 2) = frame(frame.Length - 2) AndAlso WithCrc(body)(frame.Length - 1) = frame(frame.Length - 1) Then
                                            reply = BitConverter.ToString(WithCrc(Answer(body))).Replace("-", "")
                                        End If
                                        Dim out() As Byte = Text.Encoding.ASCII.GetBytes(reply)
                                        c.Response.OutputStream.Write(out, 0, out.Length)
                                        c.Response.Close()
                                    End While
                                Catch ex As Exception
                                End Try
                            End Sub)
        t.IsBackground = True
        t.Start()
    End Sub

    Public Sub [Stop]()
        Running = False
        If Cloud IsNot Nothing Then Cloud.Stop()
        For Each l As TcpListener In Listeners
            l.Stop()
        Next
        Listeners.Clear()
        SyncLock Streams
            For Each s As Stream In Streams
                Try
                    s.Close()
                Catch ex As Exception
                End Try
            Next
            Streams.Clear()
        End SyncLock
    End Sub

    Private Sub ServeTcp(ByVal s As Stream)
        Try
            Dim head(5) As Byte
            While Running AndAlso ReadAll(s, head, 6)
                Dim len As Integer = CInt(head(4)) << 8 Or head(5)
                Dim pdu(len - 1) As Byte
                If Not ReadAll(s, pdu, len) Then Exit While
                Dim rep() As Byte = Answer(pdu, True)
                Dim out(5 + rep.Length) As Byte
                out(0) = head(0) : out(1) = head(1)
                out(4) = CByte(rep.Length >> 8) : out(5) = CByte(rep.Length And &HFF)
                rep.CopyTo(out, 6)
                s.Write(out, 0, out.Length)
                s.Flush()
            End While
        Catch ex As Exception
        End Try
        s.Close()
    End Sub

    Private Sub ServeRtu(ByVal s As Stream)
        Dim buf As New List(Of Byte)
        Dim one(255) As Byte
        Try
            While Running
                Dim n As Integer = s.Read(one, 0, one.Length)
                If n <= 0 Then Exit While
                For i As Integer = 0 To n - 1
                    buf.Add(one(i))
                Next
                Do
                    ' The picture upload's short forms (16-bit address) get the echo of the request.
                    Dim shortLen As Integer = ShortLength(buf)
                    If shortLen > 0 Then
                        Dim req() As Byte = buf.GetRange(0, shortLen - 2).ToArray()
                        buf.RemoveRange(0, shortLen)
                        SyncLock Gate
                            If req(1) = &HA Then
                                For i As Integer = 0 To req(4) - 1
                                    Bytes(CUInt((CInt(req(2)) << 8 Or req(3)) + i)) = req(5 + i)
                                Next
                            End If
                        End SyncLock
                        Dim echo() As Byte = WithCrc(req)
                        s.Write(echo, 0, echo.Length)
                        s.Flush()
                        Continue Do
                    End If
                    Dim need As Integer = RtuLength(buf)
                    If need < 0 Then buf.Clear() : Exit Do
                    If need = 0 OrElse buf.Count < need Then Exit Do
                    Dim frame() As Byte = buf.GetRange(0, need).ToArray()
                    buf.RemoveRange(0, need)
                    Dim body(need - 3) As Byte
                    Array.Copy(frame, body, need - 2)
                    ' A frame whose CRC does not fit gets no answer, as on a real line.
                    If WithCrc(body)(need - 2) <> frame(need - 2) OrElse WithCrc(body)(need - 1) <> frame(need - 1) Then Continue Do
                    Dim rep() As Byte = WithCrc(Answer(body))
                    s.Write(rep, 0, rep.Length)
                    s.Flush()
                Loop
            End While
        Catch ex As Exception
        End Try
        s.Close()
    End Sub

    Private Shared Function ReadAll(ByVal s As Stream, ByVal b() As Byte, ByVal n As Integer) As Boolean
        Dim got As Integer = 0
        While got < n
            Dim k As Integer = s.Read(b, got, n - got)
            If k <= 0 Then Return False
            got += k
        End While
        Return True
    End Function
#End Region
End Class
