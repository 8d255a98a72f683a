' Shared communication and helper routines for the configuration tool. OpenCom and OpenComShow
' pick a transport (USB, serial port, Modbus TCP or cloud) from saved settings, and ReadWriteData
' sends Modbus-style register requests over whichever link is active, checks the CRC and unpacks
' replies into the shared InData array at offsets from CalcPYAdr. ReadModConfig calls
' ReadWriteData block by block, choosing the blocks from the model and version words in
' RealTimeData, while ReadWriteZiKu streams font data over USB. The Tmr_Rxd timer and its Tick
' handler set Tmr_Rxd_Flag to end the reply-wait loops, and Com_Hold, Com_Err and ComData_Err are
' global flags these routines leave for callers. The remaining routines convert values, bits,
' event codes and durations for display, and load or save settings, fonts and a registry protocol
' entry.
Imports FPC2000.ParaSet
Imports NorleNix.Common
Imports NorleNix.Mod_HTTP
Imports NorleNix.Mod_ReadWriteData

Module Common
    ''' <summary>
    ''' Explicit values 0, 1 and 2 fix each member's numeric value regardless of declaration order.
    ''' </summary>
    Public Enum _QXLX
        读配置 = 0
        写配置 = 1
        控制 = 2
    End Enum

    ''' <summary>
    ''' Makes the main link match InitValue(2): USB, TCP/IP, TCP/IP/ID, Cloud, or otherwise a serial
    ''' port name, closing whichever of the serial port and TCP client the chosen mode does not use.
    ''' Returns True when the link is usable or being set up. Returns False while a TCP connect is
    ''' still pending, or when an earlier open of the same serial port failed. On any exception it
    ''' sets Com_Err, shows the error text and returns False.
    ''' </summary>
    Function OpenCom() As Boolean
        Dim mName As String
        Try
            If InitValue(2) = "USB" Then
                ' The copy of USB_Com in NorleNix.Common is kept in step with this one.
                If COM.IsOpen Then COM.Close()
                ComStyle = _ComType.USB
                USB_Com = True
                NorleNix.Common.USB_Com = USB_Com
                ' A USB link leaves no TCP client behind, so a later TCP/IP selection starts from
                ' a new client.
                If TCPClient IsNot Nothing Then
                    If TCPClient.Connected Then
                        TCPClient.DisConnect()
                    End If
                    TCPClient = Nothing
                End If
            ElseIf InitValue(2) = "TCP/IP" Or InitValue(2) = "TCP/IP/ID" Then
                If COM.IsOpen Then COM.Close()
                ComStyle = _ComType.TCPIP
                USB_Com = False
                NorleNix.Common.USB_Com = USB_Com
                ' An existing client is reused if it is already connected. If its asynchronous
                ' connect is still running, the call reports False without touching it. Only a
                ' client that is neither connected nor connecting is dropped and rebuilt.
                If TCPClient IsNot Nothing Then
                    If TCPClient.Connected Then
                        Com_Err = False
                        Return True
                    ElseIf TCPClient.AsynConnecting Then
                        Return False
                    Else
                        TCPClient.DisConnect()
                        TCPClient = Nothing
                    End If
                End If
                ' TCP/IP/ID takes the host from MainIP, plain TCP/IP from the address typed into
                ' IpAddr1; either way the client targets port 502, the standard Modbus TCP port.
                If InitValue(2) = "TCP/IP/ID" Then
                    mName = MainIP
                Else
                    mName = FrmMain.IpAddr1.IpAddress
                End If
                TCPClient = New NorleNix.ModbusTCP(mName, 502)

                ' Connected is not checked after Connect; the function falls through and returns
                ' True, and the next call sees the client's Connected or AsynConnecting state.
                TCPClient.Connect()
            ElseIf InitValue(2) = "Cloud" Then
                ' Cloud mode only closes the serial port and records the mode; any existing TCP
                ' client is left as it is, and the cloud request itself is made per read in
                ' ReadWriteData.
                If COM.IsOpen Then COM.Close()
                ComStyle = _ComType.Cloud
                USB_Com = False
                NorleNix.Common.USB_Com = USB_Com
            Else
                ' Any other InitValue(2) is taken as a serial port name. Index 0 of PortCboMain
                ' forces NoSel, which closes both the serial port and the TCP client; a NoSel
                ' stored from an earlier call also lands in that branch.
                If FrmMain.PortCboMain.SelectedIndex = 0 Then ComStyle = _ComType.NoSel
                If ComStyle = _ComType.NoSel Then
                    If COM.IsOpen Then COM.Close()
                    If TCPClient IsNot Nothing Then
                        If TCPClient.Connected Then
                            TCPClient.DisConnect()
                        End If
                        TCPClient = Nothing
                    End If
                Else
                    If TCPClient IsNot Nothing Then
                        If TCPClient.Connected Then
                            TCPClient.DisConnect()
                        End If
                        TCPClient = Nothing
                    End If
                    ComStyle = _ComType.Com
                    USB_Com = False
                    NorleNix.Common.USB_Com = USB_Com
                    ' An open port with the same name is reused, and one with a different name is
                    ' closed and reopened under the new name. A closed port whose last open
                    ' attempt on this same name set Com_Err is not retried, so the error dialog
                    ' does not repeat until the name changes or Com_Err is cleared.
                    If COM.IsOpen Then
                        If COM.PortName <> InitValue(2) Then
                            COM.Close()
                        Else
                            Com_Err = False
                            Return True
                        End If
                    Else
                        If Com_Err And COM.PortName = InitValue(2) Then Return False
                    End If

                    COM.PortName = InitValue(2)

                    ' If Open throws, the Catch sets Com_Err, which the check above then uses to
                    ' skip further attempts on this name.
                    COM.Open()
                End If

            End If

            Com_Err = False
            Return True
        Catch ex As Exception
            Com_Err = True
            MsgBox(Err.Description, MsgBoxStyle.Exclamation)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Same selection logic as OpenCom for the second, display-side link, driven by
    ''' PortShowSelectItemStr and using COMShow, TCPClientShow, ComStyleShow, ShowIP or IpAddr2, and
    ''' Com_ErrShow. It has no Cloud branch and does not mirror USB_Com. NoSel here depends only on
    ''' ComStyleShow already being NoSel, not on a combo box index.
    ''' </summary>
    Function OpenComShow() As Boolean
        Dim mName As String
        Try
            If PortShowSelectItemStr = "USB" Then
                If COMShow.IsOpen Then COMShow.Close()
                ComStyleShow = _ComType.USB
                If TCPClientShow IsNot Nothing Then
                    If TCPClientShow.Connected Then
                        TCPClientShow.DisConnect()
                    End If
                    TCPClientShow = Nothing
                End If

            ElseIf PortShowSelectItemStr = "TCP/IP" Or PortShowSelectItemStr = "TCP/IP/ID" Then
                If COMShow.IsOpen Then COMShow.Close()
                ComStyleShow = _ComType.TCPIP
                If TCPClientShow IsNot Nothing Then
                    If TCPClientShow.Connected Then
                        Com_ErrShow = False
                        Return True
                    ElseIf TCPClientShow.AsynConnecting Then
                        Return False
                    Else
                        TCPClientShow.DisConnect()
                        TCPClientShow = Nothing
                    End If
                End If
                If PortShowSelectItemStr = "TCP/IP/ID" Then
                    mName = ShowIP
                Else
                    mName = FrmMain.IpAddr2.IpAddress
                End If
                TCPClientShow = New NorleNix.ModbusTCP(mName, 502)
                TCPClientShow.Connect()
            Else
                If ComStyleShow = _ComType.NoSel Then
                    If COMShow.IsOpen Then COMShow.Close()
                    If TCPClientShow IsNot Nothing Then
                        If TCPClientShow.Connected Then
                            TCPClientShow.DisConnect()
                        End If
                        TCPClientShow = Nothing
                    End If
                Else
                    If TCPClientShow IsNot Nothing Then
                        If TCPClientShow.Connected Then
                            TCPClientShow.DisConnect()
                        End If
                        TCPClientShow = Nothing
                    End If
                    ComStyleShow = _ComType.Com
                    If COMShow.IsOpen Then
                        If COMShow.PortName <> PortShowSelectItemStr Then
                            COMShow.Close()
                        Else
                            Com_ErrShow = False
                            Return True
                        End If
                    Else
                        If Com_ErrShow And COMShow.PortName = PortShowSelectItemStr Then Return False
                    End If

                    COMShow.PortName = PortShowSelectItemStr

                    COMShow.Open()
                End If

            End If
            Com_ErrShow = False
            Return True
        Catch ex As Exception
            Com_ErrShow = True
            MsgBox(Err.Description, MsgBoxStyle.Exclamation)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Reinterprets the 16 bits as a two's-complement signed value: values below 8000h are
    ''' unchanged, others have 10000h subtracted. For example, FFFEh becomes -2 and 8000h becomes
    ''' -32768.
    ''' </summary>
    Function Cint16(ByVal Data As UInt16) As Int16
        If Data < &H8000 Then
            Return CShort(Data)
        Else
            Return CShort(Data - &H10000)
        End If
    End Function
    ''' <summary>
    ''' Inverse of Cint16: negative values are offset by 10000h, so -2 becomes FFFEh, while
    ''' non-negative values pass through.
    ''' </summary>
    Function Cuint16(ByVal Data As Int16) As UInt16
        If Data < 0 Then
            Return CUShort(&H10000 + Data)
        Else
            Return CUShort(Data)
        End If
    End Function
    ''' <summary>
    ''' 32-bit form of Cint16, so FFFFFFFFh becomes -1. The subtraction is done in Long because the
    ''' constant does not fit in 32 bits.
    ''' </summary>
    Function Cint32(ByVal Data As UInt32) As Int32
        If Data < &H80000000L Then
            Return CInt(Data)
        Else
            Return CInt(Data - &H100000000)
        End If
    End Function
    ''' <summary>
    ''' Joins a high and a low register into one signed 32-bit value: H16 times 10000h plus L16,
    ''' then Cint32. For example, H16 = 1 and L16 = 2 give 65538, and H16 = FFFFh with L16 = FFFEh
    ''' gives -2.
    ''' </summary>
    Function CU16toInt32(ByVal H16 As UInt16, ByVal L16 As UInt16) As Int32
        Return Cint32(H16 * Convert.ToUInt32(&H10000) + L16)

    End Function

    ''' <summary>
    ''' Reads the controller configuration into InData as a fixed series of holding-register blocks
    ''' (function 3). It stops at the first failed block and returns False, or returns True once
    ''' every applicable block is read. RealTimeData(170) and RealTimeData(171) must already be
    ''' filled, since they choose the extra blocks and some lengths, and InitValue(0) selects the
    ''' 1113 block. The progress bar runs 10 to 99 on a plain read and takes small values from 1 to
    ''' 15 when ComCmd.WConfig is set.
    ''' </summary>
    Function ReadModConfig() As Boolean
        Dim Tmp As Boolean = False
        ' If the link cannot be opened the function exits before any request, with its default
        ' result False.
        If Not OpenCom() Then Exit Function

        ' Blocks are read in this order so that, with CalcPYAdr's offsets, their data lands back
        ' to back in InData: 1000 goes to offset 0 and 1100 to offset 26, the length of this first
        ' block.
        If ReadWriteData(ModAddr, CByte(3), CUShort(1000), CUShort(26)) = True Then  '区域的配置参数
            If Not ComCmd.WConfig Then FrmMain.ToolStripProgressBar1.Value = 10 Else FrmMain.ToolStripProgressBar1.Value = 1
        Else
            Tmp = False
            Exit Function
        End If

        If ReadWriteData(ModAddr, CByte(3), CUShort(1100), CUShort(13)) = True Then  '区域的配置参数
            If Not ComCmd.WConfig Then FrmMain.ToolStripProgressBar1.Value = 15
        Else
            Tmp = False
            Exit Function
        End If

        If ReadWriteData(ModAddr, CByte(3), CUShort(1200), CUShort(38)) = True Then  '区域的配置参数
            If Not ComCmd.WConfig Then FrmMain.ToolStripProgressBar1.Value = 20
        Else
            Tmp = False
            Exit Function
        End If

        If ReadWriteData(ModAddr, CByte(3), CUShort(1300), CUShort(39)) = True Then                            '进入系统时读用户配置
            If Not ComCmd.WConfig Then FrmMain.ToolStripProgressBar1.Value = 25 Else FrmMain.ToolStripProgressBar1.Value = 2
        Else
            Tmp = False
            Exit Function
        End If

        If ReadWriteData(ModAddr, CByte(3), CUShort(1400), CUShort(19)) = True Then                            '进入系统读用户配置
            If Not ComCmd.WConfig Then FrmMain.ToolStripProgressBar1.Value = 30
        Else
            Tmp = False
            Exit Function
        End If

        If ReadWriteData(ModAddr, CByte(3), CUShort(1500), CUShort(7)) = True Then                            '进入系统读区域的配置参数
            If Not ComCmd.WConfig Then FrmMain.ToolStripProgressBar1.Value = 35 Else FrmMain.ToolStripProgressBar1.Value = 3
        Else
            Tmp = False
            Exit Function
        End If

        If ReadWriteData(ModAddr, CByte(3), CUShort(1600), CUShort(10)) = True Then                            '进入系统读用户配置
            If Not ComCmd.WConfig Then FrmMain.ToolStripProgressBar1.Value = 40
        Else
            Tmp = False
            Exit Function
        End If
        If ReadWriteData(ModAddr, CByte(3), CUShort(1700), CUShort(107)) = True Then
            If Not ComCmd.WConfig Then FrmMain.ToolStripProgressBar1.Value = 50 Else FrmMain.ToolStripProgressBar1.Value = 4
        Else
            Tmp = False
            Exit Function
        End If

        If ReadWriteData(ModAddr, CByte(3), CUShort(1900), CUShort(18)) = True Then                            '进入系统读伸缩盒
            If Not ComCmd.WConfig Then FrmMain.ToolStripProgressBar1.Value = 55
        Else
            Tmp = False
            Exit Function
        End If

        If ReadWriteData(ModAddr, CByte(3), CUShort(2000), CUShort(227)) = True Then
            If Not ComCmd.WConfig Then FrmMain.ToolStripProgressBar1.Value = 65 Else FrmMain.ToolStripProgressBar1.Value = 5
        Else
            Tmp = False
            Exit Function
        End If


        ' The 2500 block is 195 registers minus redemondLen. For example, RealTimeData(170) = 9510
        ' with RealTimeData(171) = 40 gives 90, so 105 registers are read; with RealTimeData(171)
        ' = 0 or above 63, all 195 are read. CalcPYAdr still reserves 195 slots here, placing the
        ' 3000 block at 504 + 195 = 699.
        Dim redemondLen As Short = 0
        If RealTimeData(170) = 9610 Or RealTimeData(170) = 9620 Or RealTimeData(170) = 9560 Or RealTimeData(170) = 9311 Or RealTimeData(170) = 9321 Or RealTimeData(170) = 9530 Or RealTimeData(170) = 9540 Then
            redemondLen = 75
        ElseIf RealTimeData(170) = 9510 Then
            If RealTimeData(171) > 63 Or RealTimeData(171) = 0 Then
                redemondLen = 0
            Else
                redemondLen = 90
            End If
        ElseIf RealTimeData(170) = 9520 Then
            If RealTimeData(171) > 63 Or RealTimeData(171) = 0 Then
                redemondLen = 0
            Else
                redemondLen = 75
            End If
        Else
            redemondLen = 90
        End If

        If ReadWriteData(ModAddr, CByte(3), CUShort(2500), CUShort(195 - redemondLen)) = True Then
            If Not ComCmd.WConfig Then FrmMain.ToolStripProgressBar1.Value = 70 Else FrmMain.ToolStripProgressBar1.Value = 6
        Else
            Tmp = False
            Exit Function
        End If


        If ReadWriteData(ModAddr, CByte(3), CUShort(3000), CUShort(186)) = True Then
            If Not ComCmd.WConfig Then FrmMain.ToolStripProgressBar1.Value = 75 Else FrmMain.ToolStripProgressBar1.Value = 7
        Else
            Tmp = False
            Exit Function
        End If
        If ReadWriteData(ModAddr, CByte(3), CUShort(4000), CUShort(10)) = True Then
            If Not ComCmd.WConfig Then FrmMain.ToolStripProgressBar1.Value = 76
        Else
            Tmp = False
            Exit Function
        End If
        If ReadWriteData(ModAddr, CByte(3), CUShort(4100), CUShort(10)) = True Then
            If Not ComCmd.WConfig Then FrmMain.ToolStripProgressBar1.Value = 77
        Else
            Tmp = False
            Exit Function
        End If
        If ReadWriteData(ModAddr, CByte(3), CUShort(4200), CUShort(10)) = True Then
            If Not ComCmd.WConfig Then FrmMain.ToolStripProgressBar1.Value = 78 Else FrmMain.ToolStripProgressBar1.Value = 8
        Else
            Tmp = False
            Exit Function
        End If
        ' For these model values four more blocks follow, continuing the layout in CalcPYAdr: 1026
        ' at 915, 1419 at 934 = 915 + 19, 1610 at 949 = 934 + 15, and 4300 at 973 = 949 + 24.
        If RealTimeData(170) = "9510" Or RealTimeData(170) = "9520" Or RealTimeData(170) = "9610" Or RealTimeData(170) = "9620" Or RealTimeData(170) = "9560" Or RealTimeData(170) = "9580" Or RealTimeData(170) = 9311 Or RealTimeData(170) = 9321 Or RealTimeData(170) = 9530 Or RealTimeData(170) = 9540 Then
            If ReadWriteData(ModAddr, CByte(3), CUShort(1026), CUShort(19)) = True Then
                If Not ComCmd.WConfig Then FrmMain.ToolStripProgressBar1.Value = 80
            Else
                Tmp = False
                Exit Function
            End If

            If ReadWriteData(ModAddr, CByte(3), CUShort(1419), CUShort(15)) = True Then
                If Not ComCmd.WConfig Then FrmMain.ToolStripProgressBar1.Value = 81 Else FrmMain.ToolStripProgressBar1.Value = 9
            Else
                Tmp = False
                Exit Function
            End If

            If ReadWriteData(ModAddr, CByte(3), CUShort(1610), CUShort(24)) = True Then
                If Not ComCmd.WConfig Then FrmMain.ToolStripProgressBar1.Value = 82
            Else
                Tmp = False
                Exit Function
            End If

            If ReadWriteData(ModAddr, CByte(3), CUShort(4300), CUShort(104)) = True Then
                If Not ComCmd.WConfig Then FrmMain.ToolStripProgressBar1.Value = 84 Else FrmMain.ToolStripProgressBar1.Value = 10
            Else
                Tmp = False
                Exit Function
            End If
        End If
        ' For 9120 the 1419 block is only 6 registers, and CalcPYAdr gives it offset 1077 instead
        ' of 934, with the 2227 block right after at 1083.
        If RealTimeData(170) = 9120 Then  '壁挂式
            If ReadWriteData(ModAddr, CByte(3), CUShort(1419), CUShort(6)) = True Then                            '进入系统读用户配置
                If Not ComCmd.WConfig Then FrmMain.ToolStripProgressBar1.Value = 96
            Else
                Tmp = False
                Exit Function
            End If

            If ReadWriteData(ModAddr, CByte(3), CUShort(2227), CUShort(90)) = True Then
                If Not ComCmd.WConfig Then FrmMain.ToolStripProgressBar1.Value = 99
            Else
                Tmp = False
                Exit Function
            End If
        End If
        ' For 9311 and 9321, the version word RealTimeData(171) sets some lengths: the 4600 block
        ' is 81 registers from 75 upward and 60 below, and the 5000, 6000, 7000 and 7438 blocks
        ' need 13 or more.
        If RealTimeData(170) = 9311 Or RealTimeData(170) = 9321 Then
            If ReadWriteData(ModAddr, CByte(3), CUShort(1634), CUShort(25)) = True Then
                If Not ComCmd.WConfig Then FrmMain.ToolStripProgressBar1.Value = 85 Else FrmMain.ToolStripProgressBar1.Value = 12
            Else
                Tmp = False
                Exit Function
            End If
            If ReadWriteData(ModAddr, CByte(3), CUShort(1918), CUShort(64)) = True Then
                If Not ComCmd.WConfig Then FrmMain.ToolStripProgressBar1.Value = 86
            Else
                Tmp = False
                Exit Function
            End If


            If RealTimeData(171) >= 75 Then  '发动机版本信息
                If ReadWriteData(ModAddr, CByte(3), CUShort(4600), CUShort(81)) = True Then
                    If Not ComCmd.WConfig Then FrmMain.ToolStripProgressBar1.Value = 87
                Else
                    Tmp = False
                    Exit Function
                End If
            Else
                If ReadWriteData(ModAddr, CByte(3), CUShort(4600), CUShort(60)) = True Then
                    If Not ComCmd.WConfig Then FrmMain.ToolStripProgressBar1.Value = 87
                Else
                    Tmp = False
                    Exit Function
                End If
            End If
            If RealTimeData(171) >= 13 Then
                If ReadWriteData(ModAddr, CByte(3), CUShort(5000), CUShort(242)) = True Then '硬件输入口
                    If Not ComCmd.WConfig Then FrmMain.ToolStripProgressBar1.Value = 88
                Else
                    Tmp = False
                    Exit Function
                End If

                If ReadWriteData(ModAddr, CByte(3), CUShort(6000), CUShort(34)) = True Then
                    If Not ComCmd.WConfig Then FrmMain.ToolStripProgressBar1.Value = 89
                Else
                    Tmp = False
                    Exit Function
                End If
            End If
            If RealTimeData(171) >= 13 Then
                ' The 7000 and 7438 blocks are read as two 438-register requests, and
                ' ReadWriteData splits each further into chunks. A failure here still returns
                ' False, like the other blocks.
                If ReadWriteData(ModAddr, CByte(3), CUShort(7000), CUShort(438)) = True Then
                    If Not ComCmd.WConfig Then FrmMain.ToolStripProgressBar1.Value = 90
                Else
                    Exit Function
                End If
                If ReadWriteData(ModAddr, CByte(3), CUShort(7438), CUShort(438)) = True Then
                    If Not ComCmd.WConfig Then FrmMain.ToolStripProgressBar1.Value = 91 Else FrmMain.ToolStripProgressBar1.Value = 14
                Else
                    Exit Function
                End If
            End If

        End If

        ' 9560 from version 25 also reads the 1918 block, into the same offset 1198 that CalcPYAdr
        ' gives it for every model.
        If RealTimeData(170) = 9560 And RealTimeData(171) >= 25 Then
            If ReadWriteData(ModAddr, CByte(3), CUShort(1918), CUShort(64)) = True Then
                If Not ComCmd.WConfig Then FrmMain.ToolStripProgressBar1.Value = 86
            Else
                Tmp = False
                Exit Function
            End If
        End If

        ' 9510, 9520, 9530 and 9540 read the 5000 and 6000 blocks at any version, unlike 9311 and
        ' 9321 above.
        If RealTimeData(170) = 9510 Or RealTimeData(170) = 9520 Or RealTimeData(170) = 9530 Or RealTimeData(170) = 9540 Then
            If ReadWriteData(ModAddr, CByte(3), CUShort(5000), CUShort(242)) = True Then '硬件输入口
                If Not ComCmd.WConfig Then FrmMain.ToolStripProgressBar1.Value = 93
            Else
                Tmp = False
                Exit Function
            End If
        End If
        If RealTimeData(170) = 9510 Or RealTimeData(170) = 9520 Or RealTimeData(170) = 9530 Or RealTimeData(170) = 9540 Then
            If ReadWriteData(ModAddr, CByte(3), CUShort(6000), CUShort(34)) = True Then
                If Not ComCmd.WConfig Then FrmMain.ToolStripProgressBar1.Value = 95
            Else
                Tmp = False
                Exit Function
            End If
        End If
        If RealTimeData(170) = 9530 Or RealTimeData(170) = 9540 Then
            If ReadWriteData(ModAddr, CByte(3), CUShort(7000), CUShort(438)) = True Then
                If Not ComCmd.WConfig Then FrmMain.ToolStripProgressBar1.Value = 96
            Else
                Exit Function
            End If
            If ReadWriteData(ModAddr, CByte(3), CUShort(7438), CUShort(438)) = True Then
                If Not ComCmd.WConfig Then FrmMain.ToolStripProgressBar1.Value = 98 Else FrmMain.ToolStripProgressBar1.Value = 14
            Else
                Exit Function
            End If
        End If

        ' The 1113 block is chosen by the model name in InitValue(0) rather than
        ' RealTimeData(170), and no progress is shown for it. For example, HGM9510 with
        ' RealTimeData(171) = 40 reads 4 registers, with 80 reads 5, and with 20 reads none.
        If InitValue(0) = "HGM9510" Or InitValue(0) = "HGM9520" Or InitValue(0) = "HGM9530" Or InitValue(0) = "HGM9540" Then
            If RealTimeData(171) >= 75 Then
                If ReadWriteData(ModAddr, CByte(3), CUShort(1113), CUShort(5)) = True Then
                Else
                    Tmp = False
                    Exit Function
                End If
            ElseIf RealTimeData(171) >= 34 Then
                If ReadWriteData(ModAddr, CByte(3), CUShort(1113), CUShort(4)) = True Then
                Else
                    Tmp = False
                    Exit Function
                End If
            End If
        End If
        If InitValue(0) = "HGM9310MPU(CAN)" Or InitValue(0) = "HGM9320MPU(CAN)" Then
            If RealTimeData(171) >= 73 Then
                If ReadWriteData(ModAddr, CByte(3), CUShort(1113), CUShort(5)) = True Then
                Else
                    Tmp = False
                    Exit Function
                End If
            ElseIf RealTimeData(171) >= 25 Then
                If ReadWriteData(ModAddr, CByte(3), CUShort(1113), CUShort(4)) = True Then
                Else
                    Tmp = False
                    Exit Function
                End If
            End If
        End If


        ' The 100-register 6800 block needs version 41 or higher on 9311/9321, and 44 or higher on
        ' 9510, 9520, 9530 and 9540. "Not x < n" is the same as x >= n.
        If RealTimeData(170) = 9311 Or RealTimeData(170) = 9321 Then
            If Not RealTimeData(171) < 41 Then
                If ReadWriteData(ModAddr, CByte(3), CUShort(6800), CUShort(100)) = True Then
                    If Not ComCmd.WConfig Then FrmMain.ToolStripProgressBar1.Value = 91
                Else
                    Tmp = False
                    Exit Function
                End If
            End If
        End If
        If RealTimeData(170) = 9510 Or RealTimeData(170) = 9520 Or RealTimeData(170) = 9530 Or RealTimeData(170) = 9540 Then
            If Not RealTimeData(171) < 44 Then
                If ReadWriteData(ModAddr, CByte(3), CUShort(6800), CUShort(100)) = True Then
                Else
                    Tmp = False
                    Exit Function
                End If
            End If
        End If

        ' CalcPYAdr puts 8000h at 2600 for 9311/9321 (360 registers) and at 2960 for 9530/9540
        ' (346 registers). 2960 + 346 = 3306, the size ReadWriteData gives InData.
        If RealTimeData(170) = 9311 Or RealTimeData(170) = 9321 Then
            If Not RealTimeData(171) < 47 Then
                If ReadWriteData(ModAddr, CByte(3), CUShort(&H8000), CUShort(360)) = True Then       '32768--33127

                    If Not ComCmd.WConfig Then FrmMain.ToolStripProgressBar1.Value = 97 Else FrmMain.ToolStripProgressBar1.Value = 15
                Else
                    Exit Function
                End If
            End If
        End If
        If RealTimeData(170) = 9530 Or RealTimeData(170) = 9540 Then
            If Not RealTimeData(171) < 52 Then
                If ReadWriteData(ModAddr, CByte(3), CUShort(&H8000), CUShort(346)) = True Then

                    If Not ComCmd.WConfig Then FrmMain.ToolStripProgressBar1.Value = 97 Else FrmMain.ToolStripProgressBar1.Value = 15
                Else
                    Exit Function
                End If
            End If
        End If
        Return True
    End Function
    ''' <summary>
    ''' Performs one Modbus-style request on the link chosen by ComStyle: a function 3 or 4 read, a
    ''' function 5 or 6 single write, or a caller-given reply length. It waits for the reply with
    ''' Tmr_Rxd, checks the CRC, and stores each returned 16-bit register, high byte first, into
    ''' InData at the offset CalcPYAdr gives for StartAddr. Long reads are split into chunks stored
    ''' back to back. On success it returns True and clears ComData_Err; on failure it returns False
    ''' and sets ComData_Err. For functions 5 and 6, DataLeng travels in the count field, so it is
    ''' the value written.
    ''' </summary>
    Function ReadWriteData(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInt16, ByVal DataLeng As UInt16, Optional ByVal ByteNum As UInt16 = 0) As Boolean
        Dim ZB_Num As UInt16
        Dim Buffer(7) As Byte
        Dim Buffer1() As Byte
        Dim NowAddr As UInt16 = 0
        Dim JJ As UInt16 = 0

        ReadWriteData = False
        ZB_Num = 0
        ' Cnt is the retry budget for the whole call. Each timeout or bad CRC decrements it and
        ' jumps back to Tmp2, so at most three attempts are made in total, and it is not reset
        ' between chunks.
        Dim Cnt As Byte = 3
        Dim InCnt As Byte = 3
        Dim LenCollectInData As UInt16
        ' Any runtime error jumps to L1 with the result still False, so ComData_Err is set and
        ' Com_Hold is released.
        On Error GoTo L1
        Com_Hold = True
' Tmp1 starts each chunk. Hdata is the chunk size in registers: 93 over USB and cloud, 120 over
' serial and TCP. Over USB the address byte is replaced by a rolling counter from 1 to 255, and
' over cloud TCPYzCode rolls from 1 to 250, so consecutive requests carry different values.
Tmp1:
        Dim Hdata As UInt16
        If ComStyle = _ComType.USB Then
            Hdata = 93
            If YzCode = 255 Then YzCode = 0
            YzCode += CByte(1)
            Addr = YzCode
        ElseIf ComStyle = _ComType.Cloud Then
            ' Cloud mode without a YunMaoID fails at once.
            If YunMaoID = "" Then GoTo L1
            Hdata = 93
            If TCPYzCode = 250 Then TCPYzCode = 0
            TCPYzCode += CByte(1)
        Else
            Hdata = 120
        End If
        ' Only function 3 reads are capped at Hdata. For example, over serial, 227 registers from
        ' 2000 go out as 120 from 2000, then 107 from 2120 once NowAddr becomes 120; over USB the
        ' same read is 93, 93 and 41.
        If DataLeng > Hdata And FunNum = 3 Then
            LenCollectInData = Hdata
        Else
            LenCollectInData = DataLeng
        End If
' Tmp2 is the retry point: the same chunk is sent again with the same sequence value.
Tmp2:
        ReadWriteData = False


        If Com_Err Then GoTo L1
        If ComStyle = _ComType.TCPIP Then
            If TCPClient IsNot Nothing AndAlso Not TCPClient.Connected Then
                GoTo L1
            End If
        ElseIf ComStyle = _ComType.Cloud Then

        End If

        ' Expected reply length: a read returns address, function, byte count, two bytes per
        ' register and a two-byte CRC. So 10 registers give 25 bytes, with ZB_Num = 20 data bytes
        ' starting at index InCnt = 3. Functions 5 and 6 echo an 8-byte frame whose value starts
        ' at index 4 or 3. A caller-given ByteNum uses 4 bytes of overhead for function 0Ch and 5
        ' otherwise.
        If ByteNum = 0 Then
            If FunNum = 3 Or FunNum = 4 Then
                ByteNum = LenCollectInData * 2UI + 5US
                ZB_Num = ByteNum - 5US
                InCnt = 3
            ElseIf FunNum = 5 Then
                ByteNum = 8
                ZB_Num = ByteNum - 6US
                InCnt = 4
            ElseIf FunNum = 6 Then
                ByteNum = 8
                ZB_Num = ByteNum - 6US
                InCnt = 3
            End If
        Else
            If FunNum = &HC Then
                ZB_Num = ByteNum - 4US
                InCnt = 2
            Else
                ZB_Num = ByteNum - 5US
                InCnt = 3
            End If

        End If


        ' Serial, USB and cloud share one RTU frame: address, function, start register (StartAddr
        ' + NowAddr) high then low, count high then low, then the CRC low byte first. TCP builds
        ' its own request in WriteAsyncData, so no frame is made for it.
        If ComStyle <> _ComType.TCPIP Then
            ReDim Buffer(7)
            Buffer(0) = Addr
            Buffer(1) = FunNum
            Buffer(2) = (StartAddr + NowAddr) >> 8US
            Buffer(3) = StartAddr + NowAddr And &HFFUS
            Buffer(4) = LenCollectInData >> 8US And &HFFUS
            Buffer(5) = LenCollectInData And &HFFUS
            ' CRCH and CRCL are reset to FFh before every CRC, because Calc_CRC accumulates into
            ' them.
            CRCH = &HFFUS
            CRCL = &HFFUS
            Calc_CRC(Buffer(0))
            Calc_CRC(Buffer(1))
            Calc_CRC(Buffer(2))
            Calc_CRC(Buffer(3))
            Calc_CRC(Buffer(4))
            Calc_CRC(Buffer(5))
            Buffer(6) = CRCL
            Buffer(7) = CRCH
        End If

        ' The USB write is tried twice, 5 ms apart, and a zero result counts as a failed write.
        ' Serial clears both buffers first so stale bytes from an earlier exchange are not taken
        ' as this reply. Cloud sends nothing here; its request goes out in the receive step.
        Select Case ComStyle
            Case _ComType.USB
                If WriteReport(Buffer) = 0 Then
                    System.Threading.Thread.Sleep(5)
                    If WriteReport(Buffer) = 0 Then
                        GoTo L1
                    End If
                End If
            Case _ComType.Com
                COM.WriteTimeout = 1000
                COM.ReadTimeout = 1000
                COM.DiscardOutBuffer()
                COM.DiscardInBuffer()
                COM.Write(Buffer, 0, 8)
        End Select

        ' With no expected length (a function code other than 3 to 6 and no ByteNum), the request
        ' is only sent. The function returns False without waiting and without passing through L1.
        If ByteNum = 0 Then
            Exit Function
        End If
        ' Buffer1 keeps the request frame for the cloud call, while Buffer is replaced by a zeroed
        ' receive buffer of ByteNum bytes.
        Buffer1 = Buffer
        ReDim Buffer(ByteNum - 1)

        ' Tmr_Rxd is one-shot: its Tick sets Tmr_Rxd_Flag and disables it. As a form timer it only
        ' ticks while messages are pumped, which is why every wait loop below calls
        ' Application.DoEvents. The timeout is 2 s, 5 s for TCP, and CloudRequstTimeOut for cloud.
        Tmr_Rxd_Flag = False
        If ComStyle = _ComType.Cloud Then
            Tmr_Rxd.Interval = CloudRequstTimeOut
        Else
            Tmr_Rxd.Interval = 2000
        End If

        Tmr_Rxd.Enabled = True
        Select Case ComStyle
            Case _ComType.USB
                Do While Not Tmr_Rxd_Flag
                    If ReadReport(Buffer) Then
                        Exit Do
                    Else
                        Application.DoEvents()
                    End If
                Loop
                Tmr_Rxd.Enabled = False
            ' TCP sends through the client and copies ReadData once ReadSuccess is set. A timeout
            ' costs one attempt and re-sends from Tmp2, and the call fails after the third.
            Case _ComType.TCPIP
                If TCPClient IsNot Nothing Then
                    Tmr_Rxd.Interval = 5000
                    TCPClient.WriteAsyncData(StartAddr + NowAddr, LenCollectInData, FunNum, Nothing)
                    Do While Not Tmr_Rxd_Flag
                        If TCPClient IsNot Nothing Then
                            If TCPClient.ReadSuccess Then
                                Buffer = TCPClient.ReadData
                                Exit Do
                            End If
                        End If
                        Application.DoEvents()
                    Loop
                    If Tmr_Rxd_Flag Then
                        Cnt -= CByte(1)
                        If Cnt > 0 Then GoTo Tmp2
                        GoTo L1
                    End If
                Else
                    GoTo L1
                End If
                Tmr_Rxd.Enabled = False
            Case _ComType.Com
                ' Serial waits until exactly ByteNum bytes are buffered or the timer fires. On
                ' timeout it reads whatever partial data is present, leaving the rest of Buffer
                ' zero for the CRC check below, and the input buffer is then discarded.
                Do While Not Tmr_Rxd_Flag
                    If COM.BytesToRead = ByteNum Then Exit Do
                    Application.DoEvents()
                Loop
                Tmr_Rxd.Enabled = False
                If COM.BytesToRead = 0 Then
                Else
                    COM.Read(Buffer, 0, CInt(ByteNum))
                End If


                COM.DiscardInBuffer()
            ' Cloud posts the saved request frame with TCPYzCode and waits for Retrun_SuccessFlag.
            ' A returned buffer shorter than ByteNum is padded with zeros. A reply whose
            ' ReadData_SuccessFlag is False leaves the zeroed buffer for the CRC check.
            Case _ComType.Cloud
                Request_CloudData(Buffer1, TCPYzCode)
                Cloud_RetrunData.ReadData_SuccessFlag = False
                Cloud_RetrunData.Retrun_SuccessFlag = False
                Do While Not Tmr_Rxd_Flag
                    If Cloud_RetrunData.Retrun_SuccessFlag Then
                        If Cloud_RetrunData.ReadData_SuccessFlag Then

                            Buffer = Cloud_RetrunData.ReadDataBuf
                            If Buffer.Length < ByteNum Then
                                ReDim Preserve Buffer(ByteNum - 1)
                            End If
                        End If
                        Exit Do
                    Else
                        Application.DoEvents()
                    End If
                Loop

                Tmr_Rxd.Enabled = False

        End Select

        ' For function 4, an exception reply (function byte 132, i.e. 84h, the request code with
        ' its high bit set) returns True with ErrorFunNumFlag set. So does an empty reply, where
        ' the zeroed buffer still holds 0 at index 1. Callers must check that flag as well as the
        ' result. These returns skip L1, leaving ComData_Err unchanged. An empty reply is retried
        ' first only when OtherContr is set.
        If FunNum = 4 Then
            ErrorFunNumFlag = False
            If ComStyle <> _ComType.TCPIP AndAlso Buffer(1) = 132 Then
                ErrorFunNumFlag = True
                Com_Hold = False
                Return True
            ElseIf ComStyle <> _ComType.TCPIP AndAlso Buffer(1) = 0 Then
                If OtherContr Then
                    Cnt -= CByte(1)
                    If Cnt > 0 Then GoTo Tmp2
                    ErrorFunNumFlag = True
                    Com_Hold = False
                    Return True
                Else
                    ErrorFunNumFlag = True
                    Com_Hold = False
                    Return True
                End If

            End If
        End If

        ' The CRC is recomputed over all but the last two bytes, then compared below with the
        ' received low and high bytes.
        If ComStyle <> _ComType.TCPIP Then
            CRCH = &HFFUS
            CRCL = &HFFUS
            Dim tmp3 As UInt16
            For tmp3 = 0 To ByteNum - 3US
                Calc_CRC(Buffer(tmp3))
            Next

        End If
        JJ = 0

        ' InData is resized to 3306 registers (indices 0 to 3305), keeping its contents. This
        ' covers the highest CalcPYAdr offset, 2960, plus the 346-register block stored there.
        ReDim Preserve InData(3305US)
        ' TCP replies hold only register bytes, starting at index 0. Each register is built high
        ' byte first, so bytes 12h and 34h become 1234h, stored at InData(JJ + NowAddr + register
        ' index).
        If ComStyle = _ComType.TCPIP Then
            CalcPYAdr(StartAddr, JJ)
            Dim JJJ As UInt16
            For JJJ = 0 To ZB_Num - 1US Step 2US
                InData(JJ + JJJ \ 2US + NowAddr) = Buffer(JJJ)
                InData(JJ + JJJ \ 2US + NowAddr) = CUShort(InData(JJ + JJJ \ 2US + NowAddr) << 8US) + Buffer(JJJ + 1)
            Next
            ReadWriteData = True
        Else

            ' Serial, USB and cloud data start at InCnt and are stored only if the CRC matches.
            ' Otherwise an attempt is used up and the same chunk is requested again from Tmp2.
            If Buffer(ByteNum - 2) = CRCL And Buffer(ByteNum - 1) = CRCH Then
                CalcPYAdr(StartAddr, JJ)
                Dim JJJ As UInt16
                For JJJ = 0 To ZB_Num - 1US Step 2US
                    InData(JJ + JJJ \ 2US + NowAddr) = Buffer(JJJ + InCnt)
                    InData(JJ + JJJ \ 2US + NowAddr) = CUShort(InData(JJ + JJJ \ 2US + NowAddr) << 8US) + Buffer(JJJ + InCnt + 1)
                Next
                ReadWriteData = True
            End If
            If ReadWriteData = False Then
                Cnt -= CByte(1)
                If Cnt > 0 Then
                    GoTo Tmp2
                Else
                    GoTo L1
                End If
            End If

        End If

        ' After a good chunk of a longer read, NowAddr advances both the device start address and
        ' the InData position by Hdata. The loop then restarts at Tmp1 with ByteNum cleared, so
        ' the next chunk's reply length is recomputed.
        If (DataLeng > Hdata And Not FunNum = 1 And Not FunNum = 5 And Not FunNum = 6) Then
            NowAddr += Hdata
            DataLeng -= Hdata
            ByteNum = 0
            GoTo Tmp1
        End If

' L1 is the common exit: ComData_Err mirrors the result and Com_Hold is released.
L1:
        If Not ReadWriteData Then
            ComData_Err = True
        Else
            ComData_Err = False
        End If

        Com_Hold = False
    End Function
    ''' <summary>
    ''' Writes into HGM7200_PY the InData offset for a block start address; addresses not listed
    ''' leave it unchanged, which is 0 as ReadWriteData passes it. Offsets apply only while
    ''' ComCmd.RConfig, ComCmd.RModeConfig, ReadSyncFlag, ReadAIN24Flag or ReadAIN8Flag is set;
    ''' otherwise every read lands from InData(0). Each offset is the previous one plus the register
    ''' count ReadModConfig reads there, e.g. 1200 at 39 = 26 + 13 and 2000 at 277 = 259 + 18, so
    ''' the blocks pack back to back.
    ''' </summary>
    Sub CalcPYAdr(ByRef StartAddr As UInt16, ByRef HGM7200_PY As UInt16)
        If ComCmd.RConfig Or ComCmd.RModeConfig Or ReadSyncFlag Or ReadAIN24Flag Or ReadAIN24Flag Or ReadAIN8Flag Then
            Select Case StartAddr
                Case 0US, Mod_ComProtocol.JianKongAddr
                    HGM7200_PY = 0
                Case 1000
                    HGM7200_PY = 0
                Case 1100
                    HGM7200_PY = 26
                Case 1200
                    HGM7200_PY = 39
                Case 1300
                    HGM7200_PY = 77
                Case 1400
                    HGM7200_PY = 116
                Case 1500
                    HGM7200_PY = &H87
                Case 1600
                    HGM7200_PY = &H8E
                Case 1700
                    HGM7200_PY = &H98
                Case 1900
                    HGM7200_PY = &H103
                Case 2000US
                    HGM7200_PY = &H115
                ' 2500 sits at 504 = 277 + 227, just past the 227-register 2000 block.
                Case 2500US
                    HGM7200_PY = &H1F8US
                Case 3000US
                    HGM7200_PY = &H2BBUS
                Case 4000US
                    HGM7200_PY = &H375US
                Case 4100US
                    HGM7200_PY = &H37FUS
                Case 4200US
                    HGM7200_PY = &H389US
                Case 1026US
                    HGM7200_PY = &H393
                ' 1419 depends on the model value: 9120 gets 1077, the end of the 4300 block's
                ' span (973 + 104), and every other value gets 934.
                Case 1419US, 1419US
                    If RealTimeData(170) = 9120 Then
                        HGM7200_PY = &H435
                    Else
                        HGM7200_PY = &H3A6US
                    End If
                Case 1610US
                    HGM7200_PY = &H3B5
                Case 4300US
                    HGM7200_PY = &H3CD
                Case 2227US
                    HGM7200_PY = &H43B
                Case 1634US
                    HGM7200_PY = &H495
                Case 1918US
                    HGM7200_PY = &H4AE
                Case 4600US
                    HGM7200_PY = &H4EEUS
                Case 5000US
                    HGM7200_PY = &H53FUS
                Case 6000US
                    HGM7200_PY = &H631US
                Case 7000US
                    HGM7200_PY = &H653US
                Case 7438US
                    HGM7200_PY = &H809US
                Case 1113US
                    HGM7200_PY = &H9BFUS
                Case 6800US
                    HGM7200_PY = &H9C4US
                ' 8000h goes to 2600 (2500 plus the 100-register 6800 block) in general. For
                ' 9530/9540 it goes to 2960, just past the 360 registers that 9311/9321 read
                ' there.
                Case &H8000US
                    If RealTimeData(170) = 9530 Or RealTimeData(170) = 9540 Then
                        HGM7200_PY = &HB90
                    Else
                        HGM7200_PY = &HA28US
                    End If
            End Select


        End If

    End Sub
    ''' <summary>
    ''' Sends font frames over USB only, in chunks of up to 104 units of DataLeng, and returns True
    ''' when no reply carries function byte 8Ah. Function 09h sends a 32-bit start address and the
    ''' chunk length. Function 0Ah sends the bytes themselves, parsed as hex-digit pairs from the
    ''' ByteNum string, so DataLeng counts hex characters. It shares the rolling YzCode address,
    ''' Com_Hold and ComData_Err with ReadWriteData, uses Tmr_Rxd for a 300 ms reply wait, and
    ''' clears NowWriteZK at L1.
    ''' </summary>
    Function ReadWriteZiKu(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInt64, ByVal DataLeng As Integer, Optional ByVal ByteNum As String = "0") As Boolean
        Dim Buffer(0) As Byte
        Dim NowAddr As UInt32 = 0
        Dim tmp2 As UInt16
        Dim Tmp3 As UInt16
        Dim jj As UInt16 = 0
        Dim i As UInt32 = 0
        Dim Cnt As Byte = 3
        Dim InCnt As Byte = 3
        Dim LenData As Integer = DataLeng
        Dim LenCollectInData As UInt16 = 0

        ' Returns False at once unless the USB link is active, without touching Com_Hold or
        ' ComData_Err.
        If Not USB_Com Then Exit Function
        On Error GoTo L1
        Com_Hold = True
Tmp:
        ' While ComCmd.WritePicture is set, the bar simply steps by one per chunk and wraps back
        ' to 2 after 97.
        If ComCmd.WritePicture Then
            If FrmMain.ToolStripProgressBar1.Value < 97 Then
                FrmMain.ToolStripProgressBar1.Value += 1
            Else
                FrmMain.ToolStripProgressBar1.Value = 2
            End If
        End If

        If YzCode = 255 Then YzCode = 0
        YzCode += CByte(1)
        Addr = YzCode
        Tmp3 = 104
        ' tmp2 is this chunk's length: DataLeng capped at 104. For example, 250 hex characters go
        ' out as 104, 104 and 42, which is 52, 52 and 21 bytes.
        If DataLeng > Tmp3 Then
            tmp2 = Tmp3
        Else
            tmp2 = CUShort(DataLeng)
        End If
        ReadWriteZiKu = False
        If Com_Err Then GoTo L1

        If FunNum = &H9 Then
            ReDim Buffer(9)
            Buffer(0) = Addr
            Buffer(1) = FunNum
            Buffer(2) = CByte(StartAddr >> 24)
            Buffer(3) = CByte(StartAddr >> 16 And &HFF)
            Buffer(4) = CByte(StartAddr >> 8 And &HFF)
            Buffer(5) = CByte(StartAddr And &HFF)
            Buffer(6) = tmp2 >> 8 And &HFF
            Buffer(7) = (tmp2 And &HFF)
            CRCH = &HFF
            CRCL = &HFF
            For jj = 0 To 7


                Calc_CRC(Buffer(jj))

            Next
            Buffer(8) = CRCL
            Buffer(9) = CRCH

        ElseIf FunNum = &HA Then
            ReDim Buffer(7 + CInt(tmp2 / 2) + 1)
            Buffer(0) = Addr
            Buffer(1) = FunNum
            ' Each chunk's device address is StartAddr plus the bytes already sent (NowAddr / 2),
            ' split big-endian over four bytes. Buffer(6) holds the byte count tmp2 / 2, followed
            ' by the data and then the CRC, low byte first.
            Buffer(2) = CByte(StartAddr + NowAddr / 2 >> 24)
            Buffer(3) = CByte((StartAddr + NowAddr / 2 >> 16 And &HFF))
            Buffer(4) = CByte((StartAddr + NowAddr / 2 >> 8 And &HFF))
            Buffer(5) = CByte((StartAddr + NowAddr / 2) And &HFF)
            Buffer(6) = CByte(tmp2 / 2)
            If tmp2 = 0 Then
                Buffer(7) = CByte("&h" & ByteNum.Substring(2 * NowAddr, 2))
            ElseIf tmp2 / 2 >= 1 Then
                Dim JJJ As UInt16
                For JJJ = 0US To CUShort(tmp2 / 2 - 1)
                    ' Data bytes come from ByteNum two hex digits at a time, offset by NowAddr
                    ' characters. So the first byte of the second 104-character chunk is parsed
                    ' from characters 104 and 105.
                    Buffer(7US + JJJ) = CByte("&h" + ByteNum.Substring(2 * JJJ + NowAddr, 2))
                Next
            End If
            CRCH = &HFFUS
            CRCL = &HFFUS
            Dim tmp1 As UInt16
            For tmp1 = 0 To 6US + CInt(tmp2 / 2)
                Calc_CRC(Buffer(tmp1))
            Next
            Buffer(CInt(7 + tmp2 / 2)) = CRCL
            Buffer(CInt(8 + tmp2 / 2)) = CRCH

        End If


        If USB_Com Then
            If WriteReport(Buffer) = 0 Then GoTo L1
        Else

        End If
        ' The reply buffer has 10 elements, or tmp2 + 10 for function 0Ah.
        ReDim Buffer(9)
        If (FunNum = &HA) Then
            ReDim Buffer(7 + tmp2 + 1 + 1)
        End If

        Tmr_Rxd_Flag = False
        Tmr_Rxd.Interval = 300
        Tmr_Rxd.Enabled = True
        Do While Not Tmr_Rxd_Flag
            If ReadReport(Buffer) Then
                Exit Do
            End If
            If Tmr_Rxd_Flag Then
                Exit Do
            End If
            Application.DoEvents()
        Loop
        Tmr_Rxd.Enabled = False
        ' There is no retry: an 8Ah function byte fails the whole call, while a timeout leaves
        ' Buffer(1) at 0 and the transfer goes on. During a font write (NowWriteZK) the bar moves
        ' from 30 toward 100 by whole chunks: 520 characters, five chunks, show 30, 44, 58, 72 and
        ' 86.
        If Buffer(1) = &H8A Then
            GoTo L1
        Else
            If NowWriteZK And LenData \ Tmp3 > 0 Then
                FrmMain.ToolStripProgressBar1.Value = CInt(30 + (LenData \ Tmp3 - DataLeng \ Tmp3) * 70 / (LenData \ Tmp3))
            End If
        End If


        If DataLeng > Tmp3 Then
            NowAddr += Tmp3
            DataLeng -= Tmp3
            GoTo Tmp
        End If
        ReadWriteZiKu = True

L1:
        If Not ReadWriteZiKu Then
            ComData_Err = True
            ComData_Err = True
        Else
            ComData_Err = False
            ComData_Err = False
        End If

        Com_Hold = False

        NowWriteZK = False
    End Function
    ''' <summary>
    ''' Shared one-shot reply timer for ReadWriteData and ReadWriteZiKu. Callers clear Tmr_Rxd_Flag,
    ''' set Interval and enable it before each wait.
    ''' </summary>
    Public WithEvents Tmr_Rxd As New Timer
    ''' <summary>
    ''' Marks the timeout and stops the timer, so each enable produces at most one tick.
    ''' </summary>
    Sub Tmr_Rxd_Tick(sender As Object, e As EventArgs) Handles Tmr_Rxd.Tick
        Tmr_Rxd_Flag = True
        Tmr_Rxd.Enabled = False
    End Sub

    ''' <summary>
    ''' Feeds one byte into the Modbus CRC-16 held as CRCH:CRCL. The byte is XORed into the low
    ''' byte, then the register is shifted right eight times across both bytes, XORing in A001h
    ''' after each shift that drops a 1 bit. Callers set both bytes to FFh first and send CRCL
    ''' before CRCH.
    ''' </summary>
    Sub Calc_CRC(ByVal Va As Byte)
        Dim i As Integer
        CRCL = CRCL Xor Va
        For i = 0 To 7
            If (CRCL And &H1) = 1 Then
                ShiftR(CRCH, CRCL)
                CRCH = CRCH Xor &HA0US
                CRCL = CRCL Xor &H1US
            Else
                ShiftR(CRCH, CRCL)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Shifts the 16-bit value VH:VL right by one, with VH's low bit moving into VL's top bit; VH =
    ''' 01h, VL = 00h becomes 00h, 80h. VL is shifted first so that the carried bit is VH's old low
    ''' bit.
    ''' </summary>
    Sub ShiftR(ByRef VH As Byte, ByRef VL As Byte)
        VL = VL \ 2UI
        If VH And &H1 Then
            VL = VL Or &H80US
        End If
        VH = VH \ 2US
    End Sub

    ''' <summary>
    ''' Looks up a message in the table for the language in InitValue(1): 0 gives info_Text_C, 2
    ''' gives info_Text_TW, and any other value gives info_Text_E. OutItemStr and DInItemStr use the
    ''' same choice.
    ''' </summary>
    Function Info(ByVal inftxt As info_Text) As String
        If InitValue(1) = 0 Then
            Return info_Text_C(CInt(inftxt))
        ElseIf InitValue(1) = 2 Then
            Return info_Text_TW(CInt(inftxt))
        Else
            Return info_Text_E(CInt(inftxt))
        End If
    End Function
    ''' <summary>
    ''' Replaces the 4-bit field at bit c of a with b. Bits above the field are kept, b is added
    ''' into the cleared field, and bits below c are kept through a Mod 2^c. For example, a = 1234h,
    ''' b = 5, c = 4 gives 1254h; a b above Fh spills into the higher bits.
    ''' </summary>
    Function ValueSet(ByVal a As UInt16, ByVal b As UInt16, ByVal c As UInt16) As UInt16
        Dim d As UInt16 = &HF
        d = Not d
        Return CUShort((((a >> (c And &HF) And d) + b) << (c And &HF)) + a Mod (2 ^ c))
    End Function
    ''' <summary>
    ''' Returns a with bit (b And Fh) set when Checked and cleared otherwise. For example, a = 1 and
    ''' b = 3 give 9 when checked, and a = 9 with b = 3 gives 1 when not.
    ''' </summary>
    Function BitSet(ByVal Checked As Boolean, ByVal a As UInt16, ByVal b As UInt16) As UInt16
        Return CUShort(IIf(Checked, a Or CUShort(1 << (b And &HF)), a And Not CUShort(1 << (b And &HF))))
    End Function

    ''' <summary>
    ''' Shows the closed or open switch image for bit bit1 of word BitData(Bit).
    ''' </summary>
    Sub DigitalDisplayN(ByRef Pbox As PictureBox, ByVal Bit As UInt16, ByVal bit1 As UInt16)
        If BitDataN(Bit, bit1) Then
            Pbox.Image = My.Resources.开关_合
        Else
            Pbox.Image = My.Resources.开关_断
        End If
    End Sub
    ''' <summary>
    ''' Uses BitState's byte-swapped flag numbering, unlike the N variants, which read bit bit1 of
    ''' word Bit directly.
    ''' </summary>
    Sub LedDisplay(ByRef Pbox As PictureBox, ByVal Bit As UInt16)
        If BitState(Bit) Then
            Pbox.Image = My.Resources.LED亮
        Else
            Pbox.Image = My.Resources.ULight
        End If
    End Sub

    ''' <summary>
    ''' Reads flag D from BitData, 16 flags per word, with the bytes of each word swapped: flags 0
    ''' to 7 are bits 8 to 15, and flags 8 to 15 are bits 0 to 7. For example, D = 18 is bit 10 of
    ''' BitData(1), and D = 27 is bit 3 of BitData(1).
    ''' </summary>
    Function BitState(ByVal D As UInt16) As Boolean
        If D Mod 16 < 8 Then
            Return CBool(IIf((BitData(D \ 16) >> (D Mod 16 + 8) And 1) = 1, True, False))
        Else
            Return CBool(IIf((BitData(D \ 16) >> (D Mod 16 - 8) And 1) = 1, True, False))
        End If
    End Function

    ''' <summary>
    ''' Same test as LedDisplayN1, but a clear bit shows the green unlit image.
    ''' </summary>
    Sub LedDisplayN(ByRef Pbox As PictureBox, ByVal Bit As UInt16, ByVal bit1 As UInt16)
        If BitDataN(Bit, bit1) Then
            Pbox.Image = My.Resources.LED亮
        Else
            Pbox.Image = My.Resources.Green_Ulight
        End If
    End Sub

    ''' <summary>
    ''' Same test with the black lit and unlit images.
    ''' </summary>
    Sub LedDisplayN2(ByRef Pbox As PictureBox, ByVal Bit As UInt16, ByVal bit1 As UInt16)
        If BitDataN(Bit, bit1) Then
            Pbox.Image = My.Resources.BlackL
        Else
            Pbox.Image = My.Resources.ULightBlack
        End If
    End Sub

    Sub LedDisplayN1(ByRef Pbox As PictureBox, ByVal Bit As UInt16, ByVal bit1 As UInt16)
        If BitDataN(Bit, bit1) Then
            Pbox.Image = My.Resources.LED亮
        Else
            Pbox.Image = My.Resources.ULight
        End If
    End Sub
    ''' <summary>
    ''' Returns bit (d1 And Fh) of BitData(D), counted from the least significant bit with no byte
    ''' swap; BitData(2) = 0010h with d1 = 4 gives True.
    ''' </summary>
    Function BitDataN(ByVal D As UInt16, ByVal d1 As UInt16) As Boolean
        Return CBool(IIf((BitData(D) >> (d1 And &HF) And 1) = 1, True, False))

    End Function
    '事件N
    Function EventLogName(ByVal num As Byte, ByVal Num1 As Byte) As String

        ' num selects the event group. Group 0 names start, stop and bus events in the language
        ' from InitValue(1) (0, 2 or 1); other language values and unlisted codes give an empty
        ' string. Groups 1 to 3 map Num1 into GetActionName's numbering. Group 1 adds 16, or maps
        ' 200 and above to 800 onward (205 gives 805). Group 2 adds 192 and group 3 adds 256. Any
        ' other group gives a single space.
        Dim EventStr As String = ""
        Dim z0 As Byte
        Dim z1 As Byte
        Dim z2 As Byte
        Dim z3 As Byte
        Select Case num
            Case 0
                If InitValue(1) = 0 Then
                    Select Case Num1
                        Case 0
                            EventStr = "手动开机"
                        Case 1
                            EventStr = "手动停机"
                        Case 2
                            EventStr = "自动停机"
                        Case 3
                            EventStr = "远端不带载开机"
                        Case 4
                            EventStr = "远端带载开机"
                        Case 5
                            EventStr = "输入口市电异常开机"
                        Case 6
                            EventStr = "市电异常开机"
                        Case 7
                            EventStr = "调度不带载开机"
                        Case 8
                            EventStr = "调度带载开机"
                        Case 9
                            EventStr = "需求开机"
                        Case 10
                            EventStr = "孤岛开机"
                        Case 20
                            EventStr = "母排合闸"
                        Case 21
                            EventStr = "母排分闸"
                        Case 22
                            EventStr = "模块上电"
                    End Select
                ElseIf InitValue(1) = 2 Then
                    Select Case Num1
                        Case 0
                            EventStr = "手動開機"
                        Case 1
                            EventStr = "手動停機"
                        Case 2
                            EventStr = "自動停機"
                        Case 3
                            EventStr = "遠端不帶載開機"
                        Case 4
                            EventStr = "遠端帶載開機"
                        Case 5
                            EventStr = "輸入口市電异常開機"
                        Case 6
                            EventStr = "市電异常開機"
                        Case 7
                            EventStr = "調度不帶載開機"
                        Case 8
                            EventStr = "調度帶載開機"
                        Case 9
                            EventStr = "需求開機"
                        Case 10
                            EventStr = "孤島開機"
                        Case 20
                            EventStr = "母排合閘"
                        Case 21
                            EventStr = "母排分閘"
                        Case 22
                            EventStr = "模塊上電"
                    End Select
                ElseIf InitValue(1) = 1 Then
                    Select Case Num1
                        Case 0
                            EventStr = "Manual Start"
                        Case 1
                            EventStr = "Manual Stop"
                        Case 2
                            EventStr = "Auto Stop"
                        Case 3
                            EventStr = "Remote Start(Off Load)"
                        Case 4
                            EventStr = "Remote Start(On Load)"
                        Case 5
                            EventStr = "Aux Mains Fail Start"
                        Case 6
                            EventStr = "Mains Fail Start"
                        Case 7
                            EventStr = "Scheduled Run Off Load"
                        Case 8
                            EventStr = "Scheduled Run On Load"
                        Case 9
                            EventStr = "Demand Start"
                        Case 10
                            EventStr = "Island Start"
                        Case 20
                            EventStr = "Bus on Load"
                        Case 21
                            EventStr = "Bus off Load"
                        Case 22
                            EventStr = "Module Power Up"
                    End Select
                End If
                Return EventStr

            Case 1
                If Num1 >= 200 Then
                    Return GetActionName(800 + (Num1 - 200))
                Else
                    Return GetActionName(&H10 + Num1)
                End If

            Case 2
                Return GetActionName(192 + Num1)
            Case 3
                Return GetActionName(&H100 + Num1)
            Case Else : Return " "
        End Select

    End Function
    '事件名称Main
    Function EventMainName(ByVal Num1 As Byte) As String

        ' Names mains events 0 to 11 in the language chosen by InitValue(1) (0, 2 or 1); any other
        ' code or language value returns an empty string.
        Dim EventStr As String = ""
        Dim z0 As Byte
        Dim z1 As Byte
        Dim z2 As Byte
        If InitValue(1) = 0 Then
            Select Case Num1
                Case 0
                    EventStr = "市电正常"
                Case 1
                    EventStr = "市电异常"
                Case 2
                    EventStr = "市电过频"
                Case 3
                    EventStr = "市电过压"
                Case 4
                    EventStr = "市电过流"
                Case 5
                    EventStr = "市电欠频"
                Case 6
                    EventStr = "市电欠压"
                Case 7
                    EventStr = "市电相序错误"
                Case 8
                    EventStr = "市电缺相"
                Case 9
                    EventStr = "市电过功率"
                Case 10
                    EventStr = "市电频率变化"
                Case 11
                    EventStr = "市电矢量漂移"

            End Select
        ElseIf InitValue(1) = 2 Then
            Select Case Num1
                Case 0
                    EventStr = "市電正常"
                Case 1
                    EventStr = "市電异常"
                Case 2
                    EventStr = "市電過頻"
                Case 3
                    EventStr = "市電過壓"
                Case 4
                    EventStr = "市電過流"
                Case 5
                    EventStr = "市電欠頻"
                Case 6
                    EventStr = "市電欠壓"
                Case 7
                    EventStr = "市電相序錯誤"
                Case 8
                    EventStr = "市電缺相"
                Case 9
                    EventStr = "市電過功率"
                Case 10
                    EventStr = "市電頻率變化"
                Case 11
                    EventStr = "市電矢量漂移"

            End Select
        ElseIf InitValue(1) = 1 Then
            Select Case Num1
                Case 0
                    EventStr = "Mains OK"
                Case 1
                    EventStr = "Mains Abnormal"
                Case 2
                    EventStr = "Mains Over Freq"
                Case 3
                    EventStr = "Mains Over Voltage"
                Case 4
                    EventStr = "Mains Over Current"
                Case 5
                    EventStr = "Mains Under Freq"
                Case 6
                    EventStr = "Mains Under Voltage"
                Case 7
                    EventStr = "Mains Phase Seq Wrong"
                Case 8
                    EventStr = "Mains Loss of Phase"
                Case 9
                    EventStr = "Mains Over Power "
                Case 10
                    EventStr = "Mains ROCOF"
                Case 11
                    EventStr = "Mains Vector Shift"
            End Select
        End If
        Return EventStr

    End Function
    '读取汉字库
    'Hzk(2632,23)
    'Ezk(2632,11)
    Sub ReadWords()
        Dim mFileNum As Short
        Dim MyStr As String
        Dim nRow As Short
        Dim Byte1 As Byte
        Dim Flag As Boolean
        Dim Flag1 As Byte
        Dim mStr As String = ""
        Dim i As Short = 0
        Dim FlagNotes As Boolean = False
        Dim StrArray(12) As String
        Try
            MyStr = System.Windows.Forms.Application.StartupPath + "\fonts.h"
            mFileNum = FreeFile()
            FileOpen(mFileNum, MyStr, OpenMode.Input)
            StrWord = ""
            Do While Not EOF(mFileNum)
                My.Application.DoEvents()
                ' Input reads one comma- or line-delimited field at a time, so each glyph byte
                ' arrives as its own field.
                Input(mFileNum, mStr)
                If Not Flag Then
                    If InStr(mStr, "/*") > 0 Then
                        FlagNotes = True
                    Else
                        If FlagNotes Then
                            If InStr(mStr, "*/") > 0 Then
                                FlagNotes = False
                                Flag = True
                                For i = 1 To Len(StrWord)
                                    StrWordUcode += Hex(AscW(Mid(StrWord, i, 1)))
                                Next
                            Else
                                StrWord += Trim(mStr)
                            End If
                        End If
                    End If
                Else
                    ' A glyph header must carry the next expected number: //Wi for Hzk, and --
                    ' plus Si as two hex digits plus H for Ezk, so Si = 26 matches --1AH. Wi, Si
                    ' and Oi are global counters that are not reset here, so they must hold their
                    ' starting values before the call. Each header bumps its counter, and the
                    ' glyph's bytes go into row counter - 1.
                    If InStr(mStr, "//" + LTrim(Str(Wi))) > 0 Then
                        Flag1 = 0
                        FlagNotes = True
                        Wi += CShort(1)
                        Byte1 = 0
                    ElseIf FlagNotes And Flag1 = 0 Then

                        mStr = LTrim(mStr)
                        If mStr.Length > 3 Then
                            ' Each data field is left-trimmed and its third and fourth characters
                            ' are parsed as a hex byte, so 0x3F yields 3Fh. Fields of three
                            ' characters or fewer are skipped.
                            Hzk(Wi - 1US, Byte1) = CByte("&h" + Mid(mStr, 3, 2))
                            Byte1 += CByte(1)
                        End If

                        If Byte1 >= 24 Then
                            FlagNotes = False
                        End If
                    ElseIf InStr(mStr, "--" + Hex(Si \ 16) + Hex(Si Mod 16) + "H") > 0 Then
                        Flag1 = 1
                        FlagNotes = True
                        Si += CShort(1)
                        Byte1 = 0
                    ElseIf FlagNotes And Flag1 = 1 Then
                        mStr = LTrim(mStr)
                        If mStr.Length > 3 Then
                            Ezk(Si - 1US, Byte1) = CByte("&h" + Mid(mStr, 3, 2))
                            Byte1 += CByte(1)
                        End If

                        If Byte1 >= 12 Then
                            FlagNotes = False
                        End If
                    ElseIf InStr(mStr, "Tzk") > 0 Then
                        Flag1 = 2
                    ElseIf Flag1 = 2 And InStr(mStr, "//") > 0 Then
                        FlagNotes = True
                        Oi += CShort(1)
                        Byte1 = 0
                    ElseIf FlagNotes And Flag1 = 2 Then
                        mStr = LTrim(mStr)
                        If mStr.Length > 3 Then
                            Tzk(Oi - 1US, Byte1) = CByte("&h" + Mid(mStr, 3, 2))
                            Byte1 += CByte(1)
                        End If

                        If Byte1 >= 24 Then
                            FlagNotes = False
                        End If
                    End If
                End If
            Loop
            FileClose(mFileNum)
        Catch ex As Exception
            ' Any read or parse error shows the font-library message and closes the file; glyphs
            ' already read stay in the arrays.
            nRow = Err.LastDllError
            MsgBox(Info(info_Text.字库不正确_请与厂家联系), MsgBoxStyle.Critical)
            FileClose(mFileNum)
        End Try
    End Sub


    ''' <summary>
    ''' Returns byte Num of the IndataConfig region starting at InDataStart, two bytes per word,
    ''' high byte first; Num = 3 is the low byte of word InDataStart + 1.
    ''' </summary>
    Function ByteData(ByVal InDataStart As HGM7200_Config_GSM, ByVal Num As Byte) As Byte
        If Num Mod 2 = 0 Then
            Return CByte(IndataConfig(InDataStart + Num \ 2) >> 8)
        Else
            Return CByte(IndataConfig(InDataStart + Num \ 2) And &HFF)
        End If
    End Function
    ''' <summary>
    ''' Same indexing with the low byte first, so Num = 3 is the high byte of word InDataStart + 1.
    ''' </summary>
    Function ByteDataG(ByVal InDataStart As HGM7200_Config_GSM, ByVal Num As Byte) As Byte
        If Num Mod 2 = 0 Then
            Return CByte(IndataConfig(InDataStart + Num \ 2) And &HFF)
        Else
            Return CByte(IndataConfig(InDataStart + Num \ 2) >> 8)
        End If
    End Function
    ''' <summary>
    ''' ByteData indexing for a region that starts at a HGM7200_Config_Sensor value.
    ''' </summary>
    Function ByteDataN(ByVal InDataStart As HGM7200_Config_Sensor, ByVal Num As Byte) As Byte
        If Num Mod 2 = 0 Then
            Return CByte(IndataConfig(InDataStart + Num \ 2) >> 8)
        Else
            Return CByte(IndataConfig(InDataStart + Num \ 2) And &HFF)
        End If
    End Function

    ''' <summary>
    ''' Returns the localized output name with its first four characters dropped; an index outside
    ''' the table throws to the caller.
    ''' </summary>
    Function OutItemStr(ByVal data As UInt16) As String
        If InitValue(1) = 0 Then
            Return MonitoringControl.Output_C(CInt(data)).Substring(4)
        ElseIf InitValue(1) = 2 Then
            Return MonitoringControl.Output_TW(CInt(data)).Substring(4)
        Else
            Return MonitoringControl.Output_E(CInt(data)).Substring(4)
        End If

    End Function
    ''' <summary>
    ''' Input names drop their first three characters. Any exception, such as an index outside the
    ''' table, falls back to entry 0.
    ''' </summary>
    Function DInItemStr(ByVal data As UInt16) As String
        Try

            If InitValue(1) = 0 Then
                Return MonitoringControl.Input_C(CInt(data)).Substring(3)
            ElseIf InitValue(1) = 2 Then
                Return MonitoringControl.Input_TW(CInt(data)).Substring(3)
            Else
                Return MonitoringControl.Input_E(CInt(data)).Substring(3)
            End If

        Catch ex As Exception

            If InitValue(1) = 0 Then
                Return MonitoringControl.Input_C(0).Substring(3)
            ElseIf InitValue(1) = 2 Then
                Return MonitoringControl.Input_TW(0).Substring(3)
            Else
                Return MonitoringControl.Input_E(0).Substring(3)
            End If
        End Try
    End Function

    ''' <summary>
    ''' Formats Sec × multiple as text, omitting zero minutes or seconds below one day. 45 gives
    ''' "45s", 125 gives "2min 5s", 3605 gives "1h 5s" and 7260 gives "2h 1min ". From one day up
    ''' all four units appear, so 90061 gives "1d 1h 1min 1s". Fractions from multiple survive only
    ''' in the seconds, e.g. Sec = 5 and multiple = 0.1 give "0.5s".
    ''' </summary>
    Function DisTime(ByVal Sec As UInt32, Optional ByVal multiple As Decimal = 1) As String
        Dim FS As Decimal
        FS = multiple * Sec
        If FS < 60D Then
            Return CStr(FS) + "s"
        ElseIf FS < 60D * 60D Then
            If FS Mod 60D = 0 Then
                Return Convert.ToInt64(Int(FS)) \ 60D & "min "
            Else
                Return Convert.ToInt64(Int(FS)) \ 60D & "min " & CStr(FS Mod 60D) + "s"
            End If
        ElseIf FS < 24D * 60D * 60D Then
            If Convert.ToInt64(Int(FS Mod (60D * 60D))) \ 60D = 0 Then
                If FS Mod (60D * 60D) Mod 60D = 0 Then
                    Return Convert.ToInt64(Int(FS)) \ (60D * 60D) & "h "
                Else
                    Return Convert.ToInt64(Int(FS)) \ (60D * 60D) & "h " & CStr(FS Mod (60D * 60D) Mod 60D) + "s"
                End If
            Else
                If FS Mod (60D * 60D) Mod 60D = 0 Then
                    Return Convert.ToInt64(Int(FS)) \ (60D * 60D) & "h " & Convert.ToInt64(Int(FS Mod (60D * 60D))) \ 60D & "min "

                Else
                    Return Convert.ToInt64(Int(FS)) \ (60D * 60D) & "h " & Convert.ToInt64(Int(FS Mod (60D * 60D))) \ 60D & "min " & CStr(FS Mod (60D * 60D) Mod 60D) + "s"
                End If
            End If
        Else
            Return Convert.ToInt64(Int(FS)) \ (24D * 60D * 60D) & "d " & Convert.ToInt64(Int(FS Mod (24D * 60D * 60D))) \ (60D * 60D) & "h " & Convert.ToInt64(Int(FS Mod (24D * 60D * 60D) Mod (60D * 60D))) \ 60D & "min " & CStr(FS Mod (24D * 60D * 60D) Mod (60D * 60D) Mod 60D) + "s"
        End If

    End Function

    ''' <summary>
    ''' Applies the language to the form, then to each MDI child; any exception is rethrown to the
    ''' caller.
    ''' </summary>
    Sub changeLanguage(ByVal languageName As String, ByVal frm As Form) '切换语言的代码
        Dim mdiFrm As Form
        Try
            LanguageHelper.SetLanguage(languageName, frm)
            For Each mdiFrm In frm.MdiChildren
                LanguageHelper.SetLanguage(languageName, mdiFrm)
            Next
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Loads saved settings into InitValue slots 0 to 6, filling an empty model, language, port or
    ''' Update value with a default, such as USB for the port. It then copies slots 3 to 5 into
    ''' OperatePW and sets IpAddr1 from the saved address or a fixed default. OpenCom, Info and the
    ''' event-name functions read these slots.
    ''' </summary>
    Sub ReadInitValue()
        InitValue(0) = My.Settings.ModName
        InitValue(1) = My.Settings.Languange
        InitValue(2) = My.Settings.COM
        InitValue(3) = My.Settings.Technician1
        InitValue(4) = My.Settings.Technician2
        InitValue(5) = My.Settings.Engineer
        InitValue(6) = My.Settings.Update
        InitValue(0) = CStr(IIf(InitValue(0) = "", "FPC1000", InitValue(0)))
        InitValue(1) = CStr(IIf(InitValue(1) = "", "0", InitValue(1)))
        InitValue(2) = CStr(IIf(InitValue(2) = "", "USB", InitValue(2)))
        InitValue(6) = CStr(IIf(InitValue(6) = "", "0", InitValue(6)))
        OperatePW(0, 0) = InitValue(3)
        OperatePW(0, 1) = InitValue(4)
        OperatePW(1, 0) = InitValue(5)
        FrmMain.IpAddr1.IpAddress = CStr(IIf(My.Settings.IpAddress = "", "192.168.0.144", My.Settings.IpAddress))

    End Sub
    ''' <summary>
    ''' Copies OperatePW back into InitValue first so changes made there are saved. It defaults an
    ''' empty slot 6 to "0", writes every slot and IpAddr1's address to My.Settings, and saves.
    ''' </summary>
    Sub SaveConfig()
        InitValue(3) = OperatePW(0, 0)
        InitValue(4) = OperatePW(0, 1)
        InitValue(5) = OperatePW(1, 0)
        If InitValue(6) = "" Then InitValue(6) = "0"
        My.Settings.ModName = InitValue(0)
        My.Settings.Languange = InitValue(1)
        My.Settings.COM = InitValue(2)
        My.Settings.Technician1 = InitValue(3)
        My.Settings.Technician2 = InitValue(4)
        My.Settings.Engineer = InitValue(5)
        My.Settings.Update = InitValue(6)
        My.Settings.IpAddress = FrmMain.IpAddr1.IpAddress
        My.Settings.Save()

    End Sub

    ''' <summary>
    ''' Encodes DataGridstr as 22 display cells; unless LabelStr is set, it appends their codes as
    ''' hex text to MenuString. ASCII characters, and wide ones whose AscW is below 247, take one
    ''' cell; other wide characters take two. A two-cell character that would start in the last cell
    ''' becomes a space. New two-cell characters go to OtherStrWord, or LabelStrWord with LabelStr,
    ''' with their code in the matching Ucode string. The character is also appended to ByteNum and
    ''' counted in Wi and ZK_Num_OHZ or ZK_Num_Label. Short strings are padded with spaces.
    ''' </summary>
    Sub WriteZiKu(ByVal DataGridstr As String, Optional LabelStr As Boolean = False)

        Dim i As Integer = 1
        Dim j As Integer = 0
        Dim ByteS As Integer = 1
        Dim mStr As String

        For ByteS = 1 To 22
            If Len(DataGridstr) < i Then mStr = " " Else mStr = Mid(DataGridstr, i, 1) : i += 1
            If j >= 22 Then
                Exit For
            End If
            If Asc(mStr) < 0 Or AscW(mStr) >= 128 Then '中文
                If Asc(mStr) = 128 Or AscW(mStr) < 247 Then
                    j += 1

                Else

                    ByteS += 1
                    If j = 42 \ 2 Then
                        mStr = " "
                        j += 1
                    Else
                        j += 2

                        If InStr(StrWord, mStr) = 0 And InStr(OtherStrWord, mStr) = 0 Then
                            If Not LabelStr Then
                                OtherStrWord += mStr
                                ' Adding 65536 before Hex forces five digits, and Mid drops the
                                ' leading 1, so the code is always four digits: 4E2Dh gives 4E2D
                                ' and 41h gives 0041.
                                OtherStrWordUcode += Mid(Hex(AscW(mStr) + 65536), 2, 4)
                                ByteNum += mStr
                                ZK_Num_OHZ += 1
                                Wi += CShort(1)
                            Else
                                If InStr(LabelStrWord, mStr) = 0 Then
                                    LabelStrWord += mStr
                                    LabelStrWordUcode += Mid(Hex(AscW(mStr) + 65536), 2, 4)
                                    ByteNum += mStr
                                    ZK_Num_Label += 1
                                    Wi += CShort(1)
                                End If
                            End If

                        End If
                        WriteChinese = True

                    End If
                End If
            Else
                j += 1
            End If
            ' A character found in StrWord is written as FA00h + position - 1. One found in
            ' OtherStrWord is numbered after all of StrWord, so with a 100-character StrWord the
            ' first OtherStrWord character is FA64h. Anything else, including padding, is written
            ' as Hex(Asc), e.g. 20 for a space.
            If Not LabelStr Then
                If InStr(StrWord, mStr) > 0 Then
                    MenuString += Hex(InStr(StrWord, mStr) + &HFA00 - 1)
                Else
                    If InStr(OtherStrWord, mStr) > 0 Then
                        MenuString += Hex(InStr(OtherStrWord, mStr) + &HFA00 + Len(StrWord) - 1)
                    Else
                        MenuString += Hex(Asc(mStr))
                    End If
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Trims sender's Text so it encodes to at most MaxByte bytes in the system default encoding;
    ''' sender is used late-bound and needs Text and SelectionStart. It tries prefixes from MaxByte
    ''' / 2 characters upward and keeps the first one of exactly MaxByte bytes, or drops the
    ''' character that makes it overshoot. For example, with MaxByte = 20, a 10-character prefix
    ''' that encodes to 20 bytes is kept. The caret moves to the end only when nothing was trimmed.
    ''' </summary>
    Sub ChkTxtMaxByte(ByVal sender As Object, Optional ByVal MaxByte As Integer = 20)
        Dim TxtLen, TxtLen1 As Integer
        Dim mTxt As Object
        mTxt = sender
        If System.Text.Encoding.Default.GetBytes(mTxt.Text).Length > MaxByte Then
            For TxtLen = Int(MaxByte / 2) To MaxByte
                TxtLen1 = System.Text.Encoding.Default.GetBytes(Left(sender.Text, TxtLen)).Length
                If TxtLen1 = MaxByte Then
                    sender.Text = Left(sender.Text, TxtLen)
                    Exit Sub
                ElseIf TxtLen1 > MaxByte Then
                    sender.Text = Left(sender.Text, TxtLen - 1)
                    Exit Sub
                End If
            Next
        End If
        sender.SelectionStart = sender.Text.Length
    End Sub

    ''' <summary>
    ''' Inserts the mains settings node first among the first tree node's children, with five
    ''' sub-nodes whose keys stay Chinese and whose text follows InitValue(1). It does nothing if
    ''' the first child already shows the mains title in any of the three languages, so repeated
    ''' calls add it only once.
    ''' </summary>
    Sub Mains_display_on()
        If FrmMain.TreeView1.Nodes(0).Nodes(0).Text = "市电设置" Or FrmMain.TreeView1.Nodes(0).Nodes(0).Text = "市電設置" Or FrmMain.TreeView1.Nodes(0).Nodes(0).Text = "Mains" Then
            Exit Sub
        Else
            If InitValue(1) = 0 Then
                FrmMain.TreeView1.Nodes(0).Nodes.Insert(0, "市电设置", "市电设置")
                FrmMain.TreeView1.Nodes(0).Nodes(0).Nodes.Insert(0, "市电选项", "市电选项")
                FrmMain.TreeView1.Nodes(0).Nodes(0).Nodes.Insert(1, "市电电压", "市电电压")
                FrmMain.TreeView1.Nodes(0).Nodes(0).Nodes.Insert(2, "市电频率", "市电频率")
                FrmMain.TreeView1.Nodes(0).Nodes(0).Nodes.Insert(3, "电流/功率", "电流/功率")
                FrmMain.TreeView1.Nodes(0).Nodes(0).Nodes.Insert(4, "市电解列", "市电解列")
            ElseIf InitValue(1) = 2 Then
                FrmMain.TreeView1.Nodes(0).Nodes.Insert(0, "市电设置", "市電設置")
                FrmMain.TreeView1.Nodes(0).Nodes(0).Nodes.Insert(0, "市电选项", "市電選項")
                FrmMain.TreeView1.Nodes(0).Nodes(0).Nodes.Insert(1, "市电电压", "市電電壓")
                FrmMain.TreeView1.Nodes(0).Nodes(0).Nodes.Insert(2, "市电频率", "市電頻率")
                FrmMain.TreeView1.Nodes(0).Nodes(0).Nodes.Insert(3, "电流/功率", "電流/功率")
                FrmMain.TreeView1.Nodes(0).Nodes(0).Nodes.Insert(4, "市电解列", "市電解列")
            Else
                FrmMain.TreeView1.Nodes(0).Nodes.Insert(0, "市电设置", "Mains")
                FrmMain.TreeView1.Nodes(0).Nodes(0).Nodes.Insert(0, "市电选项", "Mains Options")
                FrmMain.TreeView1.Nodes(0).Nodes(0).Nodes.Insert(1, "市电电压", "Mains Voltage")
                FrmMain.TreeView1.Nodes(0).Nodes(0).Nodes.Insert(2, "市电频率", "Mains Frequency")
                FrmMain.TreeView1.Nodes(0).Nodes(0).Nodes.Insert(3, "电流/功率", "Current/Power")
                FrmMain.TreeView1.Nodes(0).Nodes(0).Nodes.Insert(4, "市电解列", "Mains Decoupling")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Removes the node by its fixed key, so the language of its text does not matter; it acts only
    ''' when the first child shows a mains title.
    ''' </summary>
    Sub Mains_display_off()
        If FrmMain.TreeView1.Nodes(0).Nodes(0).Text = "市电设置" Or FrmMain.TreeView1.Nodes(0).Nodes(0).Text = "市電設置" Or FrmMain.TreeView1.Nodes(0).Nodes(0).Text = "Mains" Then
            FrmMain.TreeView1.Nodes(0).Nodes.Item("市电设置").Remove()
        End If
    End Sub
    ''' <summary>
    ''' Applies only to HGM9510 and HGM9530. It shows the mains node when any of seven IndataConfig
    ''' entries, 15 apart from 504 to 594, holds 43, and hides it otherwise; other models leave the
    ''' tree as is.
    ''' </summary>
    Sub Mains_display_on1()

        If InitValue(0) = "HGM9510" Or InitValue(0) = "HGM9530" Then
            If IndataConfig(504) = 43 Or IndataConfig(519) = 43 Or IndataConfig(534) = 43 _
                Or IndataConfig(549) = 43 Or IndataConfig(564) = 43 Or IndataConfig(579) = 43 _
                Or IndataConfig(594) = 43 Then
                Mains_display_on()
            Else
                Mains_display_off()
            End If
        End If

    End Sub
    Sub SetCurrentControl()

    End Sub
    ''' <summary>
    ''' Widens the drop-down to fit the widest item, adding the scroll bar width when there are more
    ''' items than MaxDropDownItems; it never narrows it. Items are iterated as String, so a
    ''' non-string item throws and the width found so far is kept. The Graphics object is disposed
    ''' in every case.
    ''' </summary>
    Sub SetCombobox_DroplistWidth(ByVal Com As ComboBox)
        Dim ccurrentWidth As Short = CShort(Com.DropDownWidth)
        Dim MaxWidth As Short = 0
        Dim Hfont As Font = Com.Font
        Dim g As Graphics = Com.CreateGraphics()
        Dim verticalScrollBarWidth As Integer = IIf((Com.Items.Count > Com.MaxDropDownItems), SystemInformation.VerticalScrollBarWidth, 0)
        Try
            For Each item As String In Com.Items
                If Not item Is Nothing Then
                    Dim itemSize As SizeF = g.MeasureString(item.ToString().Trim(), Hfont)
                    MaxWidth = CShort(itemSize.Width + verticalScrollBarWidth)
                    If ccurrentWidth < MaxWidth Then ccurrentWidth = MaxWidth

                End If
            Next
            Com.DropDownWidth = CShort(ccurrentWidth)
        Catch ex As Exception
            Com.DropDownWidth = CShort(ccurrentWidth)
        Finally
            g.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Busy-waits num milliseconds (DateTime ticks are 100 ns, so num × 10000 ticks) while pumping
    ''' messages, so timers and other event handlers can run during the wait.
    ''' </summary>
    Sub DelayTime(ByVal num As Long)
        Dim nowTime As DateTime = Now
        Dim nowTime1 As DateTime
        Do
            My.Application.DoEvents()
            nowTime1 = Now
        Loop While (nowTime1.Ticks - nowTime.Ticks) < (num * 10000)

    End Sub


    ''' <summary>
    ''' Reads 19 registers from 9900 on the main link and identifies the controller. CalcPYAdr gives
    ''' 9900 offset 0, so the registers land at InData(0) to InData(18), and each 9900 - n
    ''' expression is just an index into them, with the name at InData(15). Only FPC1000M, FPC1000T
    ''' and FPC2000M set MainConnContrType. Any other name sets ComData_Err but still returns True
    ''' with the version fields filled. A failed read, or a set ErrorFunNumFlag, returns False with
    ''' MainConnContrType cleared.
    ''' </summary>
    Function ReadMoudleInfo() As Boolean
        Dim contrModuleName As String
        If ComStyle = _ComType.NoSel Then
            ComData_Err = True
            MainConnContrType = ""
            Return False
        Else
            If Not ReadWriteData(ModAddr, 3, 9900, 19) Then
                MainConnContrType = ""
                Return False
            Else

                If ErrorFunNumFlag Then
                    MainConnContrType = ""
                    Return False
                End If

            End If
        End If
        contrModuleName = ""

        contrModuleName = getContrType(InData(9900 - 9885))
        contrModuleName = Trim(contrModuleName)
        CurrentDiffName = contrModuleName
        Dim tmp As String = Trim(contrModuleName)
        If tmp = "FPC1000M" Then
            CurrentMonitorModuleName = Trim(contrModuleName)
            MainConnContrType = "FPC1000M"
        ElseIf tmp = "FPC1000T" Then
            CurrentMonitorModuleName = Trim(contrModuleName)
            MainConnContrType = "FPC1000T"
        ElseIf tmp = "FPC2000M" Then
            CurrentMonitorModuleName = Trim(contrModuleName)
            MainConnContrType = "FPC2000M"
        Else
            CurrentMonitorModuleName = contrModuleName
            ComData_Err = True
        End If
        CurrentMonitorModuleVer = CStr(InData(9905 - 9900))
        ContrMonitorSofVersionInt = InData(9905 - 9900)
        ContrMonitorHardVersionInt = InData(9910 - 9900)

        ' Each date is three registers formatted as two-digit fields, so 1, 2 and 3 give 01-02-03.
        ContrMonitorSofVersionDate = Format(InData(9907 - 9900), "00") + "-" + Format(InData(9908 - 9900), "00") + "-" + Format(InData(9909 - 9900), "00")
        ContrMonitorHardVersionDate = Format(InData(9912 - 9900), "00") + "-" + Format(InData(9913 - 9900), "00") + "-" + Format(InData(9914 - 9900), "00")
        Return True

    End Function

    ''' <summary>
    ''' Display-link counterpart of ReadMoudleInfo, using ReadWriteDataShow and taking the name from
    ''' InDataShow(16). It accepts FPC1000D and FPC2000D. For any other name it stores the name
    ''' itself in ShowConnContrType and sets ComDataShow_Err, while still returning True.
    ''' </summary>
    Function ReadMoudleInfoShow() As Boolean
        Dim contrModuleName As String
        Dim tmp As String
        If ComStyleShow = _ComType.NoSel Then
            ShowConnContrType = ""
            ComDataShow_Err = True
            Return False
        Else
            If Not ReadWriteDataShow(ModAddrShow, 3, 9900, 19, Nothing, -1, -1) Then
                ShowConnContrType = ""
                Return False
            End If
        End If
        contrModuleName = ""

        contrModuleName = getContrType(InDataShow(9900 - 9884))
        contrModuleName = Trim(contrModuleName)
        CurrentDiffName = contrModuleName
        tmp = Trim(contrModuleName)
        If tmp = "FPC1000D" Then
            ShowConnContrType = "FPC1000D"
        ElseIf tmp = "FPC2000D" Then
            ShowConnContrType = "FPC2000D"
        Else
            ShowConnContrType = contrModuleName
            ComDataShow_Err = True
        End If

        ContrMonitorSofVersionIntShow = InDataShow(9905 - 9900)
        ContrMonitorHardVersionIntShow = InDataShow(9910 - 9900)

        ContrMonitorSofVersionDateShow = Format(InDataShow(9907 - 9900), "00") + "-" + Format(InDataShow(9908 - 9900), "00") + "-" + Format(InDataShow(9909 - 9900), "00")
        ContrMonitorHardVersionDateShow = Format(InDataShow(9912 - 9900), "00") + "-" + Format(InDataShow(9913 - 9900), "00") + "-" + Format(InDataShow(9914 - 9900), "00")
        Return True

    End Function
    ''' <summary>
    ''' Sends the two-byte query FEh, QXLX over the cloud TCP client and polls up to 5 s (5000 ×
    ''' 10000 ticks) for a reply whose first byte is FEh. It returns True only if the reply's second
    ''' byte is 1. If ReadData is Nothing once the request has gone out, no waiting is done and the
    ''' result is False.
    ''' </summary>
    Function PDQX(ByVal QXLX As Byte) As Boolean
        Dim Buffer(1) As Byte
        Dim nowTime, nowTime1 As Long
        Dim TmpBool As Boolean = False

        Buffer(0) = &HFE
        Buffer(1) = QXLX
        TCPCloudClient.WriteAsyncData(Buffer)

        nowTime = Now.Ticks
        If Not TCPCloudClient Is Nothing And TCPCloudClient.ReadData IsNot Nothing Then
            Do
                If TCPCloudClient.ReadSuccess And TCPCloudClient.ReadData(0) = &HFE Then
                    TmpBool = True
                    Exit Do
                End If
                nowTime1 = Now.Ticks
                If nowTime1 - nowTime > 5000 * 10000 Then
                    Exit Do

                End If
                Application.DoEvents()
            Loop
        End If
        If Not TmpBool Then
            Return False
        Else
            If TCPCloudClient.ReadData(1) = 1 Then
                Return True
            Else
                Return False
            End If
        End If

    End Function

    ''' <summary>
    ''' Registers a URL protocol under HKEY_CLASSES_ROOT whose open command runs this executable
    ''' with the URL passed as %1, then sets and saves My.Settings.CloudSet. If the protocol key
    ''' exists, the icon and command values are rewritten only when they differ from the current
    ''' executable path. If the root key or its DefaultIcon subkey is missing, RegInfo ends up
    ''' Nothing and the whole key set is created. Security exceptions show the no-permission message
    ''' when TipError is set, and CloudSet is saved only when no exception occurs.
    ''' </summary>
    Sub QueryRegistry(Optional TipError As Boolean = True)
        Dim InstallPath As String
        Dim RegInfo As Microsoft.Win32.RegistryKey
        Try
            InstallPath = Diagnostics.Process.GetCurrentProcess().MainModule.FileName
            RegInfo = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey("CloudStartiGMP6", True)
            If RegInfo IsNot Nothing Then '如果存在read键值
                RegInfo.Close()
                RegInfo = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey("CloudStartiGMP6\DefaultIcon", True)
                If RegInfo IsNot Nothing Then
                    If RegInfo.GetValue("") <> InstallPath Then RegInfo.SetValue("", InstallPath)
                    RegInfo.Close()
                    RegInfo = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey("CloudStartiGMP6\shell\open\command", True)
                    If Not RegInfo Is Nothing Then
                        If RegInfo.GetValue("") <> """" & InstallPath & """" & " ""%1""" Then RegInfo.SetValue("", """" & InstallPath & """" & " ""%1""")
                        RegInfo.Close()
                    End If
                End If
            End If
            '如果没有，就创建并写入
            If RegInfo Is Nothing Then
                ' The subkeys are created before SetClassesRootValue runs, because it opens each
                ' key with OpenSubKey and needs it to exist. Creating the deepest keys also
                ' creates the root and shell keys above them.
                Microsoft.Win32.Registry.ClassesRoot.CreateSubKey("CloudStartiGMP6\DefaultIcon").Close()
                Microsoft.Win32.Registry.ClassesRoot.CreateSubKey("CloudStartiGMP6\shell\open\command").Close()
                SetClassesRootValue("CloudStartiGMP6", "", "CloudStartiGMP6 Protocol")
                SetClassesRootValue("CloudStartiGMP6", "URL Protocol", "")
                SetClassesRootValue("CloudStartiGMP6\DefaultIcon", "", InstallPath)
                SetClassesRootValue("CloudStartiGMP6\shell", "", "")
                SetClassesRootValue("CloudStartiGMP6\shell\open", "", "")
                SetClassesRootValue("CloudStartiGMP6\shell\open\command", "", """" & InstallPath & """" & " ""%1""")
            End If
            My.Settings.CloudSet = True
            My.Settings.Save()
            '已设置云猫协议
        Catch ex As System.Security.SecurityException
            If TipError Then MsgBox(Info(info_Text.没有权限_请以管理员身份运行), MsgBoxStyle.Information, Info(info_Text.提示))
        Catch ex As System.Security.HostProtectionException
            If TipError Then MsgBox(Info(info_Text.没有权限_请以管理员身份运行), MsgBoxStyle.Information, Info(info_Text.提示))
        Catch ex As Exception
            If TipError Then MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens an existing HKEY_CLASSES_ROOT subkey for writing and sets one value, where an empty
    ''' name sets the key's default value; Using closes the key afterwards.
    ''' </summary>
    Private Sub SetClassesRootValue(ByVal subKey As String, ByVal name As String, ByVal value As String)
        Using key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey(subKey, True)
            key.SetValue(name, value)
        End Using
    End Sub
End Module
