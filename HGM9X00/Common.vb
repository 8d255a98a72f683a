' Shared module that holds the controller link and the helpers around it. OpenCom picks a serial,
' USB-report, Modbus TCP or cloud transport from InitValue(2) and records it in ComStyle.
' ReadWriteData frames each register request, waits for the reply while pumping UI events, checks
' the CRC and unpacks big-endian words into InData at the offset CalcPYAdr chooses. ReadModConfig
' chains these reads by model code and version, and ReadWriteZiKu pushes font data over USB.
' Com_Err, Com_Hold, CRCH/CRCL and the sequence counters are module-wide, so ReadInitValue must
' fill InitValue before OpenCom runs.
Imports NorleNix
Imports Microsoft.Win32

Module Common

    ''' <summary>
    ''' Members take the values 0, 1 and 2 in declaration order.
    ''' </summary>
    Enum _QXLX
        读配置
        写配置
        控制
    End Enum

    '打开通讯端口
    Public Function OpenCom() As Boolean
        Try
            ' USB mode opens nothing here. It closes the serial port, sets ComStyle 2 and marks
            ' USB in both the local Define flag and the NorleNix library flag. It also drops any
            ' TCP client, because later traffic goes through WriteReport/ReadReport.
            If (InitValue(2) = "USB") Then
                If (COM.IsOpen) Then COM.Close()

                ComStyle = 2
                Define.USB_Com = True
                NorleNix.Common.USB_Com = True          '通信接口使用USB 2010-10-12
                If TCPClient IsNot Nothing Then
                    If TCPClient.Connected Then
                        TCPClient.DisConnect()
                    End If
                    TCPClient = Nothing
                End If
            ElseIf (InitValue(2) = "TCP/IP") Then '开始准备使用TCP通讯
                ' TCP mode (ComStyle 3) closes the serial port and clears both USB flags before it
                ' looks at the existing client.
                If (COM.IsOpen) Then COM.Close()
                ComStyle = 3
                Define.USB_Com = False
                NorleNix.Common.USB_Com = False
                ' An existing client is reused when it is connected, with Com_Err cleared and True
                ' returned. While an asynchronous connect is still pending the call returns False,
                ' so the caller can try again later. Any other state tears the client down so that
                ' a fresh one is built below.
                If (TCPClient IsNot Nothing) Then
                    '长连接情况下,连接成功了就退出,否则关闭这个Tcp连接
                    If (TCPClient.Connected) Then
                        Com_Err = False
                        Return True
                    ElseIf (TCPClient.AsynConnecting) Then
                        Return False
                    Else
                        TCPClient.DisConnect()
                        TCPClient = Nothing
                    End If
                End If

                ' The new client targets the address in the main form's IP control on port 502,
                ' the standard Modbus TCP port. Connect may finish later, and ReadWriteData leaves
                ' its loop when Connected is still False.
                Dim IP As String = FrmMain.IpAddr1.IpAddress
                TCPClient = New NorleNix.ModbusTCP(IP, 502)
                TCPClient.Connect()
                '读写的时候判断
            ElseIf (InitValue(2) = "Cloud") Then
                ' Cloud mode (ComStyle 4) only closes the serial port and clears the USB flags.
                ' Requests go out later through Request_CloudData inside ReadWriteData.
                If (COM.IsOpen) Then COM.Close()
                ComStyle = 4
                Define.USB_Com = False
                NorleNix.Common.USB_Com = False
            Else
                '默认情况是使用串口的
                If TCPClient IsNot Nothing Then
                    If TCPClient.Connected Then
                        TCPClient.DisConnect()
                    End If
                    TCPClient = Nothing
                End If
                ' In serial mode InitValue(2) is taken as the port name itself. Any TCP client has
                ' already been dropped above.
                ComStyle = 1
                Define.USB_Com = False
                NorleNix.Common.USB_Com = False


                ' An open port with the same name is reused as it is. An open port with a
                ' different name is closed, and the code jumps to Reopen to switch ports.
                If (COM.IsOpen) Then
                    If COM.PortName <> InitValue(2) Then
                        COM.Close()
                        GoTo Reopen
                    End If
                    Com_Err = False
                    Return True
                End If
                ' After a failed open (Com_Err True) on this same port name, the call returns
                ' False at once, without another attempt or message box. Example: opening the
                ' configured port failed once, so each later call returns False until the name
                ' changes or another transport succeeds and clears Com_Err.
                If Com_Err = True And COM.PortName = InitValue(2) Then Return False  '链接时用
Reopen:
                ' Reached on first use, or through GoTo after closing a port with a different
                ' name; the port name can only be changed while the port is closed.
                COM.PortName = InitValue(2)
                COM.Open()
            End If
            ' USB, cloud and a newly started TCP client also reach this point, so True here does
            ' not mean a TCP link is already up.
            Com_Err = False
            Return (True)
        Catch ex As Exception
            Com_Err = True
            MsgBox(Err.Description, MsgBoxStyle.Exclamation)
            Return (False)
        End Try
    End Function

    '16位无符号数
    Public Function Cint16(ByVal Data As UInt16) As Int16
        ' Reinterprets the 16-bit pattern as two's complement. The subtraction runs in a wider
        ' signed type, so 40000 becomes 40000 − 65536 = −25536 and 65535 becomes −1.
        If Data >= 32768 Then
            Return Data - 65536
        Else
            Return Data
        End If
    End Function
    '16位有符号数
    Public Function Cuint16(ByVal Data As Int16) As UInt16
        ' Inverse of Cint16: −1 becomes 65536 − 1 = 65535 and −32768 becomes 32768. Non-negative
        ' values pass through unchanged.
        If Data < 0 Then
            Return 65536 + Data
        Else
            Return Data
        End If
    End Function
    '32位无符号数
    Public Function Cint32(ByVal Data As UInt32) As Int32
        ' Same reinterpretation for 32 bits, done in a 64-bit type: 4294967295 becomes −1 and
        ' 2147483648 becomes −2147483648.
        If Data >= 2147483648 Then
            Return Data - 4294967296
        Else
            Return Data
        End If
    End Function
    '两个16位转换成32位整数
    Public Function CU16toInt32(ByVal H16 As UInt16, ByVal L16 As UInt16) As Int32
        ' The high word is multiplied as UInt32 and the low word added, then the result is read as
        ' signed. Example: H16 = 1, L16 = 2 gives 65538; H16 = &HFFFF, L16 = &HFFFE gives
        ' 4294967294, which becomes −2.
        Return Cint32(H16 * Convert.ToUInt32(65536) + L16)
    End Function

    ''' <summary>
    ''' Reads the configuration block by block with function 3, into InData. Each ReadWriteData
    ''' failure exits with the preset False. When ComCmd.WConfig is False the progress bar shows
    ''' read percentages. When it is True, only some blocks move it, through small step values 1 to
    ''' 15. The set of blocks depends on the model code in RealTimeData(170), on minimum values of
    ''' RealTimeData(171) and, for one block, on the configured name in InitValue(0).
    ''' </summary>
    Public Function ReadModConfig() As Boolean
        ReadModConfig = False
        ' No transport means no read: if OpenCom fails, the function ends before any request is
        ' sent.
        If OpenCom() = False Then Exit Function
        '进度条10
        If ReadWriteData(ModAddr, 3, 1000, 26) = False Then '0;25
            Exit Function
        Else
            If ComCmd.WConfig = False Then
                FrmMain.ToolStripProgressBar1.Value = 10
            Else '写参数命令只显示最大值
                FrmMain.ToolStripProgressBar1.Value = 1

            End If
        End If
        '*********************************************************************************** 
        '进度条15     ENABLE.CONFIG,CrankWaitCfg.Success,Name,ScrLock.CAN,Module.ID      
        If ReadWriteData(ModAddr, 3, 1100, 13) = False Then ' 0;12
            Exit Function
        Else
            If ComCmd.WConfig = False Then
                FrmMain.ToolStripProgressBar1.Value = 15
            End If
        End If
        '***********************************************************************************
        '进度条20     DG.CONFIG,DOUTSpecial,ExciteTime,Reset.O.S IDCfig      
        If ReadWriteData(ModAddr, 3, 1200, 38) = False Then '0;37
            Exit Function
        Else
            If ComCmd.WConfig = False Then
                FrmMain.ToolStripProgressBar1.Value = 20
            End If
        End If
        '***********************************************************************************
        '进度条25     Mains Config ,1restore mains alarm        
        If ReadWriteData(ModAddr, 3, 1300, 39) = False Then '0;38
            Exit Function
        Else
            If ComCmd.WConfig = False Then
                FrmMain.ToolStripProgressBar1.Value = 25
            Else '写参数命令只显示最大值
                FrmMain.ToolStripProgressBar1.Value = 2
            End If

        End If
        '***********************************************************************************
        '进度条30    Output config       
        If ReadWriteData(ModAddr, 3, 1400, 19) = False Then '0;18
            Exit Function
        Else
            If ComCmd.WConfig = False Then
                FrmMain.ToolStripProgressBar1.Value = 30
            End If
        End If
        '***********************************************************************************
        '进度条35    Date and Time         
        If ReadWriteData(ModAddr, 3, 1500, 7) = False Then '0;6
            Exit Function
        Else
            If ComCmd.WConfig = False Then
                FrmMain.ToolStripProgressBar1.Value = 35
            Else '写参数命令只显示最大值
                FrmMain.ToolStripProgressBar1.Value = 3

            End If
        End If
        '***********************************************************************************
        '进度条40     Module Counters,Fault counters         
        If ReadWriteData(ModAddr, 3, 1600, 10) = False Then '0;9
            Exit Function
        Else
            If ComCmd.WConfig = False Then
                FrmMain.ToolStripProgressBar1.Value = 40
            End If
        End If
        '***********************************************************************************
        '进度条50    Accredit Config 
        If ReadWriteData(ModAddr, 3, 1700, 107) = False Then '0;106
            Exit Function
        Else
            If ComCmd.WConfig = False Then
                FrmMain.ToolStripProgressBar1.Value = 50
            Else '写参数命令只显示最大值
                FrmMain.ToolStripProgressBar1.Value = 4

            End If
        End If
        '***********************************************************************************
        '进度条55   Delay 1899起 
        If ReadWriteData(ModAddr, 3, 1900, 18) = False Then '0;17
            Exit Function
        Else
            If ComCmd.WConfig = False Then
                FrmMain.ToolStripProgressBar1.Value = 55
            End If

        End If


        '***********************************************************************************
        '进度条60    Load Shedding 
        If ReadWriteData(ModAddr, 3, 2000, 227) = False Then '0;226
            Exit Function
        Else
            If ComCmd.WConfig = False Then
                FrmMain.ToolStripProgressBar1.Value = 65
            Else '写参数命令只显示最大值
                FrmMain.ToolStripProgressBar1.Value = 5

            End If
        End If

        '2017 11 27 2500 开始
        Dim StartReadAdd As Int16 = 0
        ' Chooses how much of the block at 2500 to read. For the listed codes StartReadAdd is 60,
        ' giving 180 − 60 = 120 registers; other codes get 75, giving 105 registers.
        If RealTimeData(170) = 9510 Or RealTimeData(170) = 9520 Or RealTimeData(170) = 9610 Or RealTimeData(170) = 9620 Or RealTimeData(170) = 9560 Or RealTimeData(170) = 9311 Or RealTimeData(170) = 9321 Or RealTimeData(170) = 9530 Or RealTimeData(170) = 9540 Then
            StartReadAdd = 60
        Else
            StartReadAdd = 75
        End If

        '***********************************************************************************
        '进度条66   CT Ratio,adjust timer
        If ReadWriteData(ModAddr, 3, 2500, 180 - StartReadAdd) = False Then
            Exit Function
        Else
            If ComCmd.WConfig = False Then
                FrmMain.ToolStripProgressBar1.Value = 70
            Else '写参数命令只显示最大值
                FrmMain.ToolStripProgressBar1.Value = 6
            End If

        End If

        '***********************************************************************************
        '进度条70    Modbus config,Flexible Input/output  
        If ReadWriteData(ModAddr, 3, 3000, 186) = False Then '0;185
            Exit Function
        Else
            If ComCmd.WConfig = False Then
                FrmMain.ToolStripProgressBar1.Value = 75
            Else '写参数命令只显示最大值
                FrmMain.ToolStripProgressBar1.Value = 7
            End If

        End If


        '***********************************************************************************
        '进度条71   local relay      
        If ReadWriteData(ModAddr, 3, 4000, 10) = False Then
            Exit Function
        Else
            If ComCmd.WConfig = False Then
                FrmMain.ToolStripProgressBar1.Value = 76
            End If

        End If

        '***********************************************************************************
        '进度条72  local input      
        If ReadWriteData(ModAddr, 3, 4100, 10) = False Then
            Exit Function
        Else
            If ComCmd.WConfig = False Then
                FrmMain.ToolStripProgressBar1.Value = 77
            End If

        End If

        '***********************************************************************************
        '进度条73  remote relay      
        If ReadWriteData(ModAddr, 3, 4200, 10) = False Then
            Exit Function
        Else
            If ComCmd.WConfig = False Then
                FrmMain.ToolStripProgressBar1.Value = 78
            Else '写参数命令只显示最大值
                FrmMain.ToolStripProgressBar1.Value = 8

            End If
        End If

        If RealTimeData(170) = "9510" Or RealTimeData(170) = "9520" Or RealTimeData(170) = "9610" Or RealTimeData(170) = "9620" Or RealTimeData(170) = "9560" Or RealTimeData(170) = "9580" Or RealTimeData(170) = 9311 Or RealTimeData(170) = 9321 Or RealTimeData(170) = 9530 Or RealTimeData(170) = 9540 Then
            '***********************************************************************************
            '进度条75   GeneratorTelemetering / mains Telemetering  / Engine Telemetering / LogicRelay 4   
            If ReadWriteData(ModAddr, 3, 1026, 19) = False Then ' 1025;1043
                Exit Function
            Else
                If ComCmd.WConfig = False Then
                    FrmMain.ToolStripProgressBar1.Value = 80
                End If
            End If

            '***********************************************************************************
            '进度条80   Logic config       
            If ReadWriteData(ModAddr, 3, 1419, 15) = False Then ' 1418;1432
                Exit Function
            Else
                If ComCmd.WConfig = False Then
                    FrmMain.ToolStripProgressBar1.Value = 81
                Else '写参数命令只显示最大值
                    FrmMain.ToolStripProgressBar1.Value = 9

                End If

            End If


            '逻辑输入输出状态24个
            '***********************************************************************************
            '进度条81    Logic config,Under Speed DEF.CFG      
            If ReadWriteData(ModAddr, 3, 1610, 24) = False Then ' 1609;1632
                Exit Function
            Else
                If ComCmd.WConfig = False Then
                    FrmMain.ToolStripProgressBar1.Value = 82
                End If
            End If

            '***********************************************************************************
            '进度条84   Dc Screen Timer        
            If ReadWriteData(ModAddr, 3, 4300, 104) = False Then '0;103
                Exit Function
            Else
                If ComCmd.WConfig = False Then
                    FrmMain.ToolStripProgressBar1.Value = 84
                Else '写参数命令只显示最大值
                    FrmMain.ToolStripProgressBar1.Value = 10

                End If

            End If
        End If


        '9120 
        If RealTimeData(170) = 9120 Then

            'dc input
            '***********************************************************************************
            '进度条96  bat input       
            If ReadWriteData(ModAddr, 3, 1419, 6) = False Then
                Exit Function
            Else
                If ComCmd.WConfig = False Then
                    FrmMain.ToolStripProgressBar1.Value = 96

                End If
            End If

            'relay
            '***********************************************************************************
            '进度条99  relay output       
            If ReadWriteData(ModAddr, 3, 2227, 90) = False Then
                Exit Function
            Else
                If ComCmd.WConfig = False Then
                    FrmMain.ToolStripProgressBar1.Value = 99

                End If
            End If

        End If

        '9311/9321
        If RealTimeData(170) = 9311 Or RealTimeData(170) = 9321 Then

            '***********************************************************************************
            '进度条85   Hex Input (25)     Hex Output (39)     

            If ReadWriteData(ModAddr, 3, 1634, 25) = False Then '1633;1657
                Exit Function
            Else
                If ComCmd.WConfig = False Then
                    FrmMain.ToolStripProgressBar1.Value = 85
                Else '写参数命令只显示最大值
                    FrmMain.ToolStripProgressBar1.Value = 12
                End If

            End If

            'S Synchronization
            '***********************************************************************************
            '进度条86    S Synchronization   BHD20  
            If ReadWriteData(ModAddr, 3, 1918, 64) = False Then
                Exit Function
            Else
                If ComCmd.WConfig = False Then
                    FrmMain.ToolStripProgressBar1.Value = 86
                End If
            End If

            'Load Lead Lag 4600
            '***********************************************************************************
            '进度条87    Load Lead Lag  
            If ReadWriteData(ModAddr, 3, 4600, 60) = False Then
                Exit Function
            Else
                If ComCmd.WConfig = False Then
                    FrmMain.ToolStripProgressBar1.Value = 87
                End If
            End If

            If RealTimeData(171) >= 13 Then
                'HMI
                '***********************************************************************************
                '进度条88   HMI   bhd24 Frequency Converter  bhd26 MODBUS      BHD24 ID Ctrl 
                If ReadWriteData(ModAddr, 3, 5000, 242) = False Then ' '4999;5240
                    Exit Function
                Else
                    If ComCmd.WConfig = False Then
                        FrmMain.ToolStripProgressBar1.Value = 88
                    End If

                End If

                'Device/Custom part1
                '***********************************************************************************
                '进度条89  Device/Custom part1   
                If ReadWriteData(ModAddr, 3, 6000, 34) = False Then ' '5999;6032
                    Exit Function
                Else
                    If ComCmd.WConfig = False Then
                        FrmMain.ToolStripProgressBar1.Value = 89
                    End If

                End If

            End If


            If RealTimeData(171) >= 13 Then

                'Device/Custom part2
                '***********************************************************************************
                '进度条90  Device/Custom part2   
                If ReadWriteData(ModAddr, 3, 7000, 438) = False Then ' '6999;7436
                    Exit Function
                Else
                    If ComCmd.WConfig = False Then
                        FrmMain.ToolStripProgressBar1.Value = 90
                    End If
                    If ReadWriteData(ModAddr, 3, 7438, 438) = False Then
                        Exit Function
                    Else
                        If ComCmd.WConfig = False Then
                            FrmMain.ToolStripProgressBar1.Value = 91
                        Else '写参数命令只显示最大值
                            FrmMain.ToolStripProgressBar1.Value = 14
                        End If

                    End If
                End If


            End If
        End If

        ' The same 5000 and 6000 ranges are read for this model group as well, with their own
        ' progress values 93 and 95.
        If RealTimeData(170) = 9510 Or RealTimeData(170) = 9520 Or RealTimeData(170) = 9530 Or RealTimeData(170) = 9540 Then

            'Crank Disconnect Relay
            '***********************************************************************************
            '进度条93  Crank Disconnect Relay    
            If ReadWriteData(ModAddr, 3, 5000, 242) = False Then ' '4999;5240
                Exit Function
            Else
                If ComCmd.WConfig = False Then
                    FrmMain.ToolStripProgressBar1.Value = 93
                End If
            End If
        End If

        If RealTimeData(170) = 9510 Or RealTimeData(170) = 9520 Or RealTimeData(170) = 9530 Or RealTimeData(170) = 9540 Then

            'New Config 
            '***********************************************************************************
            '进度条95  New Config    
            If ReadWriteData(ModAddr, 3, 6000, 34) = False Then ' '5999;6032
                Exit Function
            Else
                If ComCmd.WConfig = False Then
                    FrmMain.ToolStripProgressBar1.Value = 95
                End If
            End If
        End If


        If RealTimeData(170) = 9530 Or RealTimeData(170) = 9540 Then

            'Device/Custom part2
            '***********************************************************************************
            '进度条96  Device/Custom part2   
            If ReadWriteData(ModAddr, 3, 7000, 438) = False Then
                Exit Function
            Else
                If ComCmd.WConfig = False Then
                    FrmMain.ToolStripProgressBar1.Value = 96
                End If

                If ReadWriteData(ModAddr, 3, 7438, 438) = False Then
                    Exit Function
                Else
                    If ComCmd.WConfig = False Then
                        FrmMain.ToolStripProgressBar1.Value = 98
                    Else '写参数命令只显示最大值
                        FrmMain.ToolStripProgressBar1.Value = 14
                    End If

                End If
            End If

        End If

        '模块为9510系列时，发送1113地址命令，读取芯片温度
        '2023-04-03
        If InitValue(0) = "HGM9510" Or InitValue(0) = "HGM9520" Or InitValue(0) = "HGM9530" Or InitValue(0) = "HGM9540" Then
            ' This check uses the configured name in InitValue(0), not the code read from the
            ' device. Return (False) has the same effect as the Exit Function used elsewhere.
            If RealTimeData(171) >= 34 Then
                ' Four registers from 1113, stored at HGM7200_PY28. The read only happens when
                ' RealTimeData(171) is at least 34.
                If ReadWriteData(ModAddr, 3, 1113, 4) = False Then ' 1113;1116
                    Return (False)
                End If
            End If
        End If

        '模块为9310MPU(CAN)/9320MPU(CAN)时，发送1113地址命令
        If InitValue(0) = "HGM9310MPU(CAN)" Or InitValue(0) = "HGM9320MPU(CAN)" Then
            ' Same 1113 read for the two MPU names, with a lower threshold of 25.
            If RealTimeData(171) >= 25 Then
                If ReadWriteData(ModAddr, 3, 1113, 4) = False Then ' 1113;1116
                    Return (False)
                End If
            End If
        End If

        '9311/9321
        If RealTimeData(170) = 9311 Or RealTimeData(170) = 9321 Then
            If RealTimeData(171) >= 41 Then

                'FlexLimit
                '***********************************************************************************
                '进度条91   Double mod pole cfg         
                If ReadWriteData(ModAddr, 3, 6800, 100) = False Then
                    Exit Function
                Else
                    If ComCmd.WConfig = False Then
                        FrmMain.ToolStripProgressBar1.Value = 91
                    End If
                End If

            End If
        End If

        '9510
        If RealTimeData(170) = 9510 Or RealTimeData(170) = 9520 Or RealTimeData(170) = 9530 Or RealTimeData(170) = 9540 Then
            If RealTimeData(171) >= 44 Then '不同版本

                'Double_mode_pole_cfg
                '***********************************************************************************
                If ReadWriteData(ModAddr, 3, 6800, 100) = False Then
                    Exit Function
                End If

            End If
        End If

        '9311/9321
        If RealTimeData(170) = 9311 Or RealTimeData(170) = 9321 Then
            If RealTimeData(171) >= 47 Then
                'FlexCANBase
                '***********************************************************************************
                '进度条97   
                If ReadWriteData(ModAddr, 3, 32768, 360) = False Then
                    Exit Function
                Else
                    If ComCmd.WConfig = False Then
                        FrmMain.ToolStripProgressBar1.Value = 97
                    Else '写参数命令只显示最大值
                        FrmMain.ToolStripProgressBar1.Value = 15
                    End If
                End If
            End If
        End If

        If RealTimeData(170) = 9530 Or RealTimeData(170) = 9540 Then
            If RealTimeData(171) >= 52 Then
                'FlexCANBase
                '***********************************************************************************
                '进度条97   
                If ReadWriteData(ModAddr, 3, 32768, 346) = False Then
                    Exit Function
                Else
                    If ComCmd.WConfig = False Then
                        FrmMain.ToolStripProgressBar1.Value = 97
                    Else '写参数命令只显示最大值
                        FrmMain.ToolStripProgressBar1.Value = 15
                    End If
                End If
            End If
        End If

        ' ReadPLCData runs only when the command is a configuration read, and only after every
        ' register block has succeeded.
        If ComCmd.RConfig = True Then
            If RealTimeData(170) = 9311 Or RealTimeData(170) = 9321 Then
                If RealTimeData(171) >= 12 Then
                    If ReadPLCData() = False Then
                        Exit Function
                    End If
                End If
            End If

            If RealTimeData(170) = 9510 Or RealTimeData(170) = 9520 Then
                If RealTimeData(171) >= 26 Then
                    If ReadPLCData() = False Then
                        Exit Function
                    End If
                End If
            End If

            If RealTimeData(170) = 9530 Or RealTimeData(170) = 9540 Then
                If RealTimeData(171) >= 26 Then
                    If ReadPLCData() = False Then
                        Exit Function
                    End If
                End If
            End If
        End If

        ' True is reached only when every block that applies to this model and version has been
        ' read without error.
        Return (True)
    End Function

    '读写数据,Addr,模块地址:01~EF
    '            FunNum 命令功能号 03  04 05 10
    '            StartAddr  起始地址,数据为16位
    '            DataLeng 数据长度地址数-------03
    '                     数据的个数04
    '            ByteNum  读取的字节数,包含帧头和校验字-----05返回字节数，05返回地址状态04
    '01 05 00AA FF01 XXXX 返回: 01 05 00AA FF01 XXXX(状态)
    '      数据地址        数据                  状态      0000为正常
    '                                                      0001指令地址有误
    '                                                      0002指令数据有误
    '                                                      0003写入不成功        ---写一个输出
    '01 04 00ZZ NNNN XXXX 返回: 详解：01 04 00ZZ NNNN XXXX 01 04 00ZZ NNNN XXXX (状态)
    '      数据地址   数据地址的个数 数据的校验值        数据状态0000为正常
    '                                                      0001指令地址有误
    '                                                      0002指令数据有误
    '                                                      0003写入不成功
    '                                                      0004读取不成功      ----读多个输出

    Public Function ReadWriteData(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInt16, ByVal DataLeng As UInt16, Optional ByVal ByteNum As UInt16 = 0) As Boolean
        ' SendBuf is an 8-byte RTU request: address, function, start address high/low, count
        ' high/low, then CRC low/high. TotalLoop gives three attempts shared by all segments of
        ' one call; it is not reset per segment.
        Dim SendBuf(7) As Byte, RecBuf() As Byte
        Dim ReadLen As UInt16 = 0
        Dim Length As UInt16
        Dim SendDataLen As UInt16
        Dim TotalLoop As Byte = 3
        Dim MaxLen As UInt16
        ' AddrOff is the number of registers already read. It moves both the request address and
        ' the InData position for each later segment.
        Dim AddrOff As UInt16 = 0 '分段读取时的地址偏移量
        Dim DataOff As UInt16 = 3
        Dim HGM7200_PY As UInt16 = 0

        ' Any runtime error in the body, such as an index past a short RecBuf or a port exception,
        ' jumps to L_RevErr. There ComData_Err is set from the current result and Com_Hold is
        ' cleared.
        On Error GoTo L_RevErr
        ' Com_Hold stays True while a transaction is in flight, so other code can see that the
        ' link is busy.
        Com_Hold = True
        Do '分段循环
            ' USB frames carry at most 93 registers. The address byte is replaced by a rolling
            ' sequence number, YzCode, counting 1 to 255 and then wrapping: 255 becomes 0 and is
            ' then incremented to 1. The caller's Addr is not used in this mode.
            If ComStyle = 2 Then
                MaxLen = 93
                If YzCode = 255 Then YzCode = 0
                YzCode = YzCode + 1
                Addr = YzCode
            ElseIf ComStyle = 4 Then '云猫
                ' Cloud requests need a non-empty YunMaoID, or the call fails straight away.
                ' TCPYzCode wraps after 250 and travels with the request to Request_CloudData.
                If YunMaoID = "" Then GoTo L_RevErr
                If TCPYzCode = 250 Then TCPYzCode = 0
                TCPYzCode = TCPYzCode + 1

                MaxLen = 93
            Else
                MaxLen = 120
            End If
            ' Only function 3 is split into segments. Example: 242 registers on serial first send
            ' 120, and the remainder is handled when the loop repeats.
            If FunNum = 3 And DataLeng > MaxLen Then
                SendDataLen = MaxLen
            Else
                SendDataLen = DataLeng

            End If
' Retries come back here with the same segment. ByteNum keeps its value from the first pass, so
' the later branches of the length check decide ReadLen and DataOff.
TryAgainRead:
            '发送的报文长度等于接收的报文长度
            ReadWriteData = False '是否通讯成功
            '*****************用于判断通讯是否连接******************
            If Com_Err Then Exit Do
            ' Over TCP the call leaves the loop with False while the client exists but is not
            ' connected. This also happens when a failed open has set Com_Err.
            If (ComStyle = 3) Then '使用了TCP
                If TCPClient IsNot Nothing Then
                    If TCPClient.Connected = False Then Exit Do
                End If
            ElseIf ComStyle = 4 Then
                '云猫协议
            End If

            ' Expected reply length for reads is address + function + byte count + 2n data bytes +
            ' 2 CRC bytes = 2n + 5, with data starting at offset 3. Example: 26 registers expect
            ' 57 bytes, of which 52 are data. Single writes with function 5 or 6 expect an 8-byte
            ' echo, with two data bytes at offset 4 or 3.
            If ByteNum = 0 Then
                If FunNum = 3 Or FunNum = 4 Then
                    '连续读
                    ByteNum = SendDataLen * 2 + 5
                    ReadLen = ByteNum - 5
                    DataOff = 3
                ElseIf FunNum = 5 Then
                    '连续写
                    ByteNum = 8
                    ReadLen = ByteNum - 6
                    DataOff = 4
                ElseIf FunNum = 6 Then
                    '连续写
                    ByteNum = 8
                    ReadLen = ByteNum - 6
                    DataOff = 3
                End If
            ElseIf FunNum = 12 Then
                '14 H
                ReadLen = ByteNum - 4
                DataOff = 2
            Else
                '单个写
                ReadLen = ByteNum - 5
                DataOff = 3
            End If
            If ComStyle <> 3 Then
                '不是用的TCP
                ReDim SendBuf(7)
                SendBuf(0) = Addr
                SendBuf(1) = FunNum
                ' The address includes AddrOff, so each segment continues where the last one
                ' stopped. Example: the second serial segment of a read from 5000 asks for 5120,
                ' sent as bytes &H14 and &H00.
                SendBuf(2) = (StartAddr + AddrOff) >> 8
                SendBuf(3) = (StartAddr + AddrOff) And &HFF
                SendBuf(4) = (SendDataLen) >> 8
                SendBuf(5) = (SendDataLen) And &HFF
                ' The CRC register starts at &HFFFF and is run over the first six bytes. It is
                ' appended low byte first, as RTU framing requires.
                CRCH = 255
                CRCL = 255
                Calc_CRC(SendBuf(0))
                Calc_CRC(SendBuf(1))
                Calc_CRC(SendBuf(2))
                Calc_CRC(SendBuf(3))
                Calc_CRC(SendBuf(4))
                Calc_CRC(SendBuf(5))
                SendBuf(6) = CRCL
                SendBuf(7) = CRCH
            End If
            If ComStyle = 2 Then
                ' WriteReport returns 0 when the report was not sent. The code allows one more try
                ' after 5 ms and then gives up with False.
                If WriteReport(SendBuf) = 0 Then
                    Threading.Thread.Sleep(5)
                    '若未发出指令，则5ms后再次尝试
                    If WriteReport(SendBuf) = 0 Then Exit Do
                End If
            ElseIf ComStyle = 1 Then
                '串口发送
                COM.WriteTimeout = 1000
                ' Both buffers are emptied before sending, so leftover bytes cannot make
                ' BytesToRead match the expected reply length by accident.
                COM.ReadTimeout = 1000
                COM.DiscardOutBuffer()
                COM.DiscardInBuffer()
                COM.Write(SendBuf, 0, 8)
            End If

            ' ByteNum 0 means no reply is expected. The function returns the False value set
            ' above.
            If ByteNum = 0 Then
                Exit Function
            Else
                Dim SendBuf1() As Byte = SendBuf
                ' RecBuf is sized to exactly the expected reply. A missing reply leaves zeros,
                ' which fail the CRC check below and cause a retry.
                ReDim RecBuf(ByteNum - 1)
                ' Tmr_Rxd is a Windows Forms timer, so its Tick only fires while messages are
                ' pumped. That is why every wait loop below calls DoEvents until the tick sets
                ' Tmr_Rxd_Flag.
                Tmr_Rxd_Flag = False
                '开始记时
                If ComStyle = 4 Then
                    Tmr_Rxd.Interval = CloudRequstTimeOut
                Else
                    Tmr_Rxd.Interval = 2000
                End If

                Tmr_Rxd.Enabled = True
                If ComStyle = 2 Then
                    ' The USB wait ends on the first report read or on the timeout. A timeout is
                    ' not treated as an error here; the CRC check below catches it.
                    While (Tmr_Rxd_Flag = False)
                        If (ReadReport(RecBuf)) Then
                            Exit While '接收成功退出
                        Else
                            Application.DoEvents()

                        End If
                    End While
                    Tmr_Rxd.Enabled = False
                ElseIf ComStyle = 3 Then
                    '判断是否可以使用TCP 通讯
                    If TCPClient Is Nothing Then Exit Do '窗体关闭或TCP通讯中断后不再写入数据
                    '5秒的通讯等待时间
                    Tmr_Rxd.Interval = 5000
                    ' The library sends the Modbus TCP request and later exposes the data bytes,
                    ' without address or function header, through ReadData.
                    TCPClient.WriteAsyncData(StartAddr + AddrOff, SendDataLen, FunNum, Nothing)
                    While (Tmr_Rxd_Flag = False)
                        '判断是否读成功
                        If TCPClient IsNot Nothing Then
                            If TCPClient.ReadSuccess Then
                                '可以取数
                                RecBuf = TCPClient.ReadData
                                Exit While '接收成功退出
                            End If
                        End If
                        Application.DoEvents()
                    End While
                    ' A TCP timeout uses up one of the shared attempts and resends the same
                    ' segment.
                    If Tmr_Rxd_Flag Then
                        '设置的接收时间都到了,未成功
                        TotalLoop = TotalLoop - 1
                        If TotalLoop <= 0 Then Exit Do
                        GoTo TryAgainRead
                    End If
                    Tmr_Rxd.Enabled = False
                ElseIf ComStyle = 1 Then
                    While (Tmr_Rxd_Flag = False)
                        ' The serial wait ends only when exactly ByteNum bytes are buffered. A
                        ' longer or shorter reply keeps waiting until the timer fires, and
                        ' whatever has arrived is then read and checked.
                        If COM.BytesToRead = ByteNum Then
                            Exit While '接收成功退出
                        Else
                            Application.DoEvents()
                        End If
                    End While
                    Tmr_Rxd.Enabled = False
                    ' Read takes up to ByteNum bytes if any are waiting. The rest of the input
                    ' buffer is then discarded.
                    If COM.BytesToRead Then COM.Read(RecBuf, 0, ByteNum)
                    COM.DiscardInBuffer()
                ElseIf ComStyle = 4 Then
                    ' The same RTU frame and sequence number go to the cloud service. The two
                    ' reply flags are then cleared, and the loop below waits for them to be set
                    ' again.
                    Request_CloudData(SendBuf1, TCPYzCode)
                    Cloud_RetrunData.ReadData_SuccessFlag = False '在HTTP函数中赋值为True
                    Cloud_RetrunData.Retrun_SuccessFlag = False '命令发送成功
                    While (Tmr_Rxd_Flag = False)
                        If Cloud_RetrunData.Retrun_SuccessFlag Then
                            ' A finished request without data leaves RecBuf all zero, so the CRC
                            ' check fails and a retry follows. A short data reply is padded with
                            ' zeros up to ByteNum so the indexing below stays in range.
                            If Cloud_RetrunData.ReadData_SuccessFlag = False Then
                                Exit While
                            Else
                                '如果数据够长则复制数据，不够长则补零
                                RecBuf = Cloud_RetrunData.ReadDataBuf
                                If RecBuf.Length < ByteNum Then

                                    ReDim Preserve RecBuf(ByteNum - 1)
                                End If
                            End If
                            Exit While
                        Else

                            Application.DoEvents()

                        End If
                    End While
                    Tmr_Rxd.Enabled = False

                End If
                ' For function 4, a reply whose function byte is &H84 (the function code with the
                ' high bit set, which is the Modbus exception form) returns True with
                ' ErrorFunNumFlag set. Callers must therefore check that flag as well as the
                ' result, as ReadMoudleInfo does. These returns skip L_RevErr, so ComData_Err
                ' keeps its earlier value.
                If FunNum = 4 Then
                    ErrorFunNumFlag = False
                    If ComStyle <> 3 AndAlso RecBuf(1) = &H84 Then
                        ErrorFunNumFlag = True
                        Com_Hold = False
                        Return True

                    ElseIf ComStyle <> 3 AndAlso RecBuf(1) = 0 Then '20130522
                        ' A zero function byte is retried while OtherContr is set and attempts
                        ' remain. Otherwise it is reported the same way, through ErrorFunNumFlag.
                        If OtherContr Then
                            TotalLoop = TotalLoop - 1
                            If TotalLoop <= 0 Then
                                ErrorFunNumFlag = True
                                Com_Hold = False
                                Return True

                            End If
                            GoTo TryAgainRead
                        Else
                            ErrorFunNumFlag = True
                            Com_Hold = False
                            Return True
                        End If

                    End If
                End If

                '计算检验值,字节数减三个,不包含帧头
                If ComStyle <> 3 Then
                    ' The CRC is recomputed over every reply byte except the last two, which hold
                    ' the received CRC with the low byte first.
                    CRCH = 255
                    CRCL = 255
                    For Length = 0 To ByteNum - 3
                        Calc_CRC(RecBuf(Length))
                    Next Length
                End If

                HGM7200_PY = 0
                ' InData is grown to 3269 words, keeping its contents. Every block's offset plus
                ' its length must stay below this size.
                ReDim Preserve InData(3268)

                ' TCP data bytes start at index 0 because the library has already removed the
                ' header. Each pair forms a big-endian word: bytes &H12, &H34 become &H1234.
                If ComStyle = 3 Then
                    ' CalcPYAdr is given the original StartAddr, not StartAddr + AddrOff. A
                    ' segment's words therefore land at offset + AddrOff + index. Example: word k
                    ' of the second serial segment from 5000 goes to InData(PY24 + 120 + k).
                    CalcPYAdr(StartAddr, HGM7200_PY)
                    For Length = 0 To ReadLen - 1 Step 2
                        InData(HGM7200_PY + Length \ 2 + AddrOff) = RecBuf(Length)
                        InData(HGM7200_PY + Length \ 2 + AddrOff) = (InData(HGM7200_PY + Length \ 2 + AddrOff) << 8) + RecBuf(Length + 1)
                    Next Length
                    ReadWriteData = True
                ElseIf RecBuf(ByteNum - 2) = CRCL And RecBuf(ByteNum - 1) = CRCH Then
                    CalcPYAdr(StartAddr, HGM7200_PY)
                    For Length = 0 To ReadLen - 1 Step 2
                        InData(HGM7200_PY + Length \ 2 + AddrOff) = RecBuf(Length + DataOff)
                        InData(HGM7200_PY + Length \ 2 + AddrOff) = (InData(HGM7200_PY + Length \ 2 + AddrOff) << 8) + RecBuf(Length + DataOff + 1)
                    Next Length
                    ReadWriteData = True
                End If
                ' Each failure uses up one of the three shared attempts and repeats the current
                ' segment. On the third failure the loop ends with False.
                If ReadWriteData = False Then
                    TotalLoop = TotalLoop - 1
                    If TotalLoop <= 0 Then Exit Do
                    GoTo TryAgainRead
                End If
            End If
            ' When more registers remain, the next segment begins MaxLen registers further on.
            ' ByteNum is reset so the reply length is worked out again for the smaller count.
            ' Example on serial: 242 → 122 → 2 registers, with AddrOff 0, 120 and 240.
            If DataLeng > MaxLen And FunNum <> 1 And FunNum <> 5 And FunNum <> 6 Then
                AddrOff = AddrOff + MaxLen
                DataLeng = DataLeng - MaxLen
                ByteNum = 0
            Else
                Exit Do
            End If
        Loop
' Reached after the loop ends normally as well. ComData_Err always reflects the final result of
' this path.
L_RevErr:
        If ReadWriteData = False Then
            ComData_Err = True
        Else
            ComData_Err = False
        End If
        Com_Hold = False
    End Function

    '计算数据实际地址
    Public Sub CalcPYAdr(ByRef StartAddr As UInt16, ByRef HGM7200_PY As UInt16)

        ' Offsets are applied only during configuration, mode-configuration, synchronisation or
        ' analog-input reads. In every other case HGM7200_PY keeps the 0 the caller set, so data
        ' lands from InData(0). A start address not listed below also keeps 0. StartAddr is passed
        ' ByRef but is never changed.
        If ComCmd.RConfig Or ComCmd.RModeConfig Or ReadSyncFlag Or _
            ReadAIN24Flag Or ReadAIN24Flag Or ReadAIN8Flag Then
            Select Case StartAddr
                ' Register 0, the monitoring start JianKongAddr and 1000 all map to the start of
                ' InData. This is why ReadMoudleInfo can read its words from index 0.
                Case 0, JianKongAddr, 1000
                    '1000到1025不连续，12 ,INDRequestH,INDRequestL,LogicalKey,SWITCH.INF,DigitalVoltageInput,MainVoltage
                    '1000到1020,11个byte
                    HGM7200_PY = 0
                Case 1100
                    '1100到1112,13个byte
                    HGM7200_PY = HGM7200_PY1
                Case 1200
                    '1200到1237 38 个byte
                    HGM7200_PY = HGM7200_PY2
                Case 1300
                    '1300到1337 38 个byte
                    HGM7200_PY = HGM7200_PY3
                Case 1400
                    '1400到1418 19 个byte
                    HGM7200_PY = HGM7200_PY4
                Case 1500
                    '1500到1506 7 个byte
                    HGM7200_PY = HGM7200_PY5
                Case 1600
                    '1600到1609 10个byte
                    HGM7200_PY = HGM7200_PY6
                Case 1700
                    '1700到1806 107 个byte
                    HGM7200_PY = HGM7200_PY7
                Case 1900
                    HGM7200_PY = HGM7200_PY8
                Case 2000
                    '2000到2225 226 个byte
                    HGM7200_PY = HGM7200_PY9
                Case 2500
                    HGM7200_PY = HGM7200_PY10
                Case 3000
                    HGM7200_PY = HGM7200_PY11
                Case 4000
                    '4000到4009 10 个byte
                    HGM7200_PY = HGM7200_PY12
                Case 4100
                    '4100到4109 10 个byte
                    HGM7200_PY = HGM7200_PY13
                Case 4200
                    '4200到4209 10 个byte
                    HGM7200_PY = HGM7200_PY14
                Case 1026
                    '1026到1044 19 个byte
                    HGM7200_PY = HGM7200_PY15
                ' Start 1419 is read as different blocks by model, so code 9120 gets its own base
                ' PY19 and every other code uses PY16.
                Case 1419, 1419
                    '1418到1432 15 个byte
                    If RealTimeData(170) = 9120 Then
                        HGM7200_PY = HGM7200_PY19
                    Else
                        HGM7200_PY = HGM7200_PY16
                    End If

                Case 1610
                    '1609到1632 24 个bit
                    HGM7200_PY = HGM7200_PY17
                Case 4300
                    HGM7200_PY = HGM7200_PY18
                Case 2227
                    '20130511
                    HGM7200_PY = HGM7200_PY20
                Case 1634
                    HGM7200_PY = HGM7200_PY21
                Case 1918
                    HGM7200_PY = HGM7200_PY22
                Case 4600
                    '4600到4659  60 byte
                    HGM7200_PY = HGM7200_PY23
                Case 5000
                    '5000开始
                    HGM7200_PY = HGM7200_PY24
                Case 6000
                    '6000到6033
                    HGM7200_PY = HGM7200_PY25
                Case 7000
                    '7000  base address 
                    HGM7200_PY = HGM7200_PY26
                Case 7438
                    HGM7200_PY = HGM7200_PY27
                Case 1113
                    ' 2023-03-30 芯片温度
                    HGM7200_PY = HGM7200_PY28
                Case 6800
                    HGM7200_PY = HGM7200_PY29
                ' The 32768 range differs in length between the model groups (360 or 346
                ' registers), so each group has its own base offset.
                Case 32768
                    If RealTimeData(170) = 9530 Or RealTimeData(170) = 9540 Then
                        HGM7200_PY = HGM7200_PY31
                    Else
                        HGM7200_PY = HGM7200_PY30
                    End If

            End Select
        End If
    End Sub

    '读写资库的数据,Addr,模块地址:01~EF
    '                FunNum 命令功能号 03  04 05 10
    '                StartAddr  起始地址,数据为32位
    '                DataLeng 数据长度地址数-------03
    '                         数据的个数04
    '                ByteNum  读取的字节数,包含帧头和校验字-----05返回字节数，05返回地址状态04
    Public Function ReadWriteZiKu(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInt64, ByVal DataLeng As Integer, Optional ByVal ByteNum As String = "0") As Boolean
        ' Sends font or image data to the device over USB only. Function 9 announces a 32-bit
        ' start address and length. Function 10 sends the data, taken as pairs of hex characters
        ' from the string ByteNum. DataLeng and MaxLen count hex characters, so each segment
        ' carries up to 104 / 2 = 52 bytes.
        Dim SendBuf(0) As Byte
        Dim ReadLen As UInt16 = 0
        Dim Length As UInt16
        Dim SendDataLen As UInt16
        Dim MaxLen As UInt16
        Dim TotalLoop As Byte = 3
        Dim DataOff As Byte = 3
        Dim len1 As UInt16 = 0
        Dim UInt32Len As UInt32 = 0
        Dim DatalengTemp As Integer = DataLeng
        ' Without a USB link the call returns False at once, and ComData_Err is left unchanged.
        If Not USB_Com Then Exit Function '没有连接上下载固件
        On Error GoTo L_RevErr
        Com_Hold = True
        Do '分段循环

            ' While a picture is being written, the progress bar only cycles from 2 up to 97 and
            ' back, as a sign of activity.
            If ComCmd.WritePicture = True Then
                If FrmMain.ToolStripProgressBar1.Value < 97 Then
                    FrmMain.ToolStripProgressBar1.Value = FrmMain.ToolStripProgressBar1.Value + 1
                Else
                    FrmMain.ToolStripProgressBar1.Value = 2
                End If
            End If
            ' As in ReadWriteData, the address byte carries the rolling YzCode sequence number
            ' instead of the caller's Addr.
            If YzCode = 255 Then YzCode = 0
            YzCode = YzCode + 1
            Addr = YzCode
            MaxLen = 104
            If DataLeng > MaxLen Then
                SendDataLen = MaxLen
            Else
                SendDataLen = DataLeng
            End If

            '发送的报文长度等于接收的报文长度
            ReadWriteZiKu = False '是否通讯成功
            '*****************用于判断通讯是否连接******************
            If Com_Err Then GoTo L_RevErr
            ' Function 9 frame of 10 bytes: address, function, 4-byte start address high byte
            ' first, 2-byte length, then CRC low/high.
            If FunNum = 9 Then
                '写字库地址
                ReDim SendBuf(9)
                SendBuf(0) = Addr
                SendBuf(1) = FunNum
                SendBuf(2) = StartAddr >> 24
                SendBuf(3) = (StartAddr >> 16) And &HFF
                SendBuf(4) = (StartAddr >> 8) And &HFF
                SendBuf(5) = StartAddr And &HFF
                SendBuf(6) = SendDataLen >> 8
                SendBuf(7) = SendDataLen And &HFF

                CRCH = 255 : CRCL = 255
                For Length = 0 To 7
                    Calc_CRC(SendBuf(Length))
                Next Length
                SendBuf(8) = CRCL
                SendBuf(9) = CRCH
            ElseIf FunNum = 10 Then
                '写字库内容
                ReDim SendBuf(7 + SendDataLen / 2 + 1)
                ' Function 10 frame: address, function, 4-byte address, byte count, n data bytes
                ' and two CRC bytes, 7 + n + 2 bytes in all. The address moves on by UInt32Len / 2
                ' bytes per segment. Example: 300 hex characters go out as 52, 52 and 46 bytes at
                ' StartAddr, +52 and +104.
                SendBuf(0) = Addr

                SendBuf(1) = FunNum
                SendBuf(2) = (StartAddr + UInt32Len / 2) >> 24
                SendBuf(3) = ((StartAddr + UInt32Len / 2) >> 16) And &HFF
                SendBuf(4) = ((StartAddr + UInt32Len / 2) >> 8) And &HFF
                SendBuf(5) = (StartAddr + UInt32Len / 2) And &HFF
                SendBuf(6) = SendDataLen / 2
                If SendDataLen = 0 Then
                    SendBuf(7) = "&h" & ByteNum.Substring(2 * UInt32Len, 2)
                ElseIf SendDataLen / 2 >= 1 Then
                    For Length = 0 To (SendDataLen / 2 - 1)
                        ' Each "&h" plus two hex characters is converted implicitly to one byte.
                        ' Example: "3F" becomes &H3F. Offsets 2 × Length + UInt32Len walk through
                        ' the string in character positions.
                        SendBuf(7 + Length) = "&h" & ByteNum.Substring(2 * Length + UInt32Len, 2)
                    Next Length
                End If
                CRCH = 255 : CRCL = 255
                ' The CRC covers bytes 0 to 6 + n and goes into the two slots after the data, low
                ' byte first.
                For Length = 0 To (6 + SendDataLen / 2)
                    Calc_CRC(SendBuf(Length))
                Next Length
                SendBuf(7 + SendDataLen / 2) = CRCL
                SendBuf(8 + SendDataLen / 2) = CRCH
            End If

            ' A report that cannot be written ends the call with False through L_RevErr.
            If USB_Com Then
                If WriteReport(SendBuf) = 0 Then
                    GoTo L_RevErr
                End If
            End If

            ' The send buffer is reused as the receive buffer: 10 bytes, or 7 + SendDataLen + 2
            ' for function 10. The reply content is not checked, and a 300 ms timeout does not
            ' fail the call either; the next segment simply follows.
            ReDim SendBuf(9)
            '新系统固件UpDate增加10H，reply：7+2n+2=14+数据长度 20160504
            If FunNum = 10 Then ReDim SendBuf(7 + SendDataLen + 1)

            Tmr_Rxd_Flag = False
            Tmr_Rxd.Interval = 300 '20200108
            Tmr_Rxd.Enabled = True
            While (Tmr_Rxd_Flag = False)
                If ReadReport(SendBuf) Then
                    Exit While '接收成功退出
                End If
                If Tmr_Rxd_Flag Then
                    Exit While '如果超过指定时间则退出
                End If
                Application.DoEvents()
            End While
            Tmr_Rxd.Enabled = False

            ''更新写新系统资库的进度条
            If NowWriteZK = True Then
                ' Maps segment progress onto 30 to 100. Example: DatalengTemp = 1040 gives 10
                ' segments; the first shows 30, and the last, with DataLeng = 104, shows 30 + 9 ×
                ' 70 / 10 = 93. Math.Max prevents division by zero when the data fits in one
                ' segment.
                FrmMain.ToolStripProgressBar1.Value = 30 + ((DatalengTemp \ MaxLen) - (DataLeng \ MaxLen)) * 70 / Math.Max(1, DatalengTemp \ MaxLen)
            End If

            ' The last segment exits here. Earlier ones move the character offset and the
            ' remaining length on by MaxLen.
            If DataLeng <= MaxLen Then Exit Do '复制图片时,只上载部分数据
            UInt32Len = UInt32Len + MaxLen
            DataLeng = DataLeng - MaxLen

        Loop

        ' True only when every segment has been sent. A failed write skips this line by going
        ' straight to L_RevErr.
        ReadWriteZiKu = True

L_RevErr:
        If ReadWriteZiKu = False Then
            ComData_Err = True
            ComData_Err = True
        Else
            ComData_Err = False
            ComData_Err = False
        End If
        Com_Hold = False
        ' NowWriteZK is cleared on every exit, so the progress formula above applies only to the
        ' call made after a caller set it.
        NowWriteZK = False
    End Function


    ''' <summary>
    ''' A Windows Forms timer raises Tick on the UI thread through the message loop. The receive
    ''' waits therefore call DoEvents so that the tick can arrive.
    ''' </summary>
    Public WithEvents Tmr_Rxd As New Timer

    ''' <summary>
    ''' One-shot: the first tick sets the timeout flag and stops the timer. Each request re-enables
    ''' it before waiting.
    ''' </summary>
    Public Sub Tmr_Rxd_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tmr_Rxd.Tick
        Tmr_Rxd_Flag = True
        Tmr_Rxd.Enabled = False
    End Sub

    ''' <summary>
    ''' One byte step of the standard Modbus RTU CRC-16. The byte is XORed into the low half of the
    ''' CRCH:CRCL register, which is then shifted right eight times. Whenever the bit shifted out is
    ''' 1, the register is XORed with the constant split across the two halves. Callers must set
    ''' both halves to 255 before the first byte.
    ''' </summary>
    Public Sub Calc_CRC(ByVal Va As Byte) 'CRC校验   0802/2010
        CRCL = CRCL Xor Va
        For Test4 As Integer = 0 To 7
            If CRCL And 1 Then
                ShiftR(CRCH, CRCL)
                CRCH = CRCH Xor &HA0
                CRCL = CRCL Xor 1
            Else
                ShiftR(CRCH, CRCL)
            End If
        Next Test4
    End Sub
    ''' <summary>
    ''' Shifts the 16-bit value VH:VL right by one bit across the byte boundary. VH's low bit moves
    ''' into VL's top bit, so VH = &amp;H01, VL = &amp;H00 becomes VH = &amp;H00, VL = &amp;H80.
    ''' </summary>
    Public Sub ShiftR(ByRef VH As Byte, ByRef VL As Byte)
        VL = VL \ 2
        If VH And 1 Then VL = VL Or &H80
        VH = VH \ 2
    End Sub

    ''' <summary>
    ''' Text lookup by the language value in InitValue(1): 0 uses the simplified-Chinese table, 2
    ''' the traditional-Chinese table, and any other value the English table.
    ''' </summary>
    Public Function Info(ByVal inftxt As ParaSet.info_Text) As String
        If InitValue(1) = 0 Then
            Return ParaSet.info_Text_C(inftxt)
        ElseIf InitValue(1) = 2 Then
            Return ParaSet.info_Text_TW(inftxt)
        Else
            Return ParaSet.info_Text_E(inftxt)
        End If
    End Function

    '1个16位数据转换
    Public Function ValueSet(ByVal a As UInt16, ByVal b As UInt16, ByVal c As UInt16) As UInt16
        ' andNum is NOT &HF = &HFFF0. After shifting right by c, the low 4 bits are cleared, b is
        ' added in their place, the value is shifted back and the bits below c are restored.
        ' Example: a = &H1234, b = 5, c = 4 gives &H120 + 5 = &H125, then &H1250 + 4 = &H1254. b
        ' should fit in 4 bits and c is meant for 0 to 15.
        Dim andNum As UInt16
        andNum = &HF
        andNum = Not andNum
        ValueSet = ((((a >> (c And &HF)) And andNum) + b) << (c And &HF)) + a Mod 2 ^ c
    End Function
    '位数据转换,checked:修改的复选框的状态
    '               a    要转换的16的数据
    '               b     要转换的16进制位地址
    '

    Public Function BitSet(ByVal Checked As Boolean, ByVal a As UInt16, ByVal b As UInt16) As UInt16
        ' Sets or clears one bit, with the position masked to 0 to 15. Example: a = &H0001, b = 3,
        ' Checked gives &H0009; unchecked with b = 0 gives &H0000. IIf evaluates both results
        ' before choosing one.
        Return IIf(Checked, a Or CInt(1 << (b And &HF)), a And CInt(Not CInt(1 << (b And &HF))))
    End Function

    '数码管显示
    Public Sub DigitalDisplayN(ByRef Pbox As PictureBox, ByVal Bit As UInt16, ByVal bit1 As UInt16)

        ' Shows the closed-switch image when bit bit1 of word BitData(Bit) is set, and the
        ' open-switch image otherwise.
        If BitDataN(Bit, bit1) Then
            Pbox.Image = My.Resources.开关_合
        Else
            Pbox.Image = My.Resources.开关_断
        End If
    End Sub
    '指示灯显示
    Public Sub LedDisplay(ByRef Pbox As PictureBox, ByVal Bit As UInt16)

        ' Bit indexes count across the whole BitData array, not inside one word; the swap is done
        ' in BitState.
        If BitState(Bit) Then
            Pbox.Image = My.Resources.LED亮
        Else
            Pbox.Image = My.Resources.ULight
        End If
    End Sub
    '查询位数据中各个的值
    Public Function BitState(ByVal D As UInt16) As Boolean

        ' Bit numbering swaps the two bytes of each word, following the big-endian order the words
        ' arrive in. Indexes 0 to 7 of a word read bits 8 to 15, and 8 to 15 read bits 0 to 7.
        ' Example: D = 3 reads bit 11 of BitData(0); D = 18 reads bit 10 of BitData(1); D = 13
        ' reads bit 5 of BitData(0).
        If D Mod 16 < 8 Then
            Return IIf((BitData(D \ 16) >> ((D Mod 16) + 8) And 1) = 1, True, False)

        Else
            Return IIf((BitData(D \ 16) >> ((D Mod 16) - 8) And 1) = 1, True, False)

        End If

    End Function
    '指示灯显示
    Public Sub LedDisplayN(ByRef Pbox As PictureBox, ByVal Bit As UInt16, ByVal bit1 As UInt16)
        ' Same lookup as DigitalDisplayN, but a cleared bit shows the green unlit image.
        If BitDataN(Bit, bit1) Then
            Pbox.Image = My.Resources.LED亮
        Else
            Pbox.Image = My.Resources.Green_Ulight
        End If
    End Sub

    '指示灯显示  （特殊黑色指示灯）
    Public Sub LedDisplayN2(ByRef Pbox As PictureBox, ByVal Bit As UInt16, ByVal bit1 As UInt16)
        ' Same bit lookup with the black lamp images for both states.
        If BitDataN(Bit, bit1) Then
            Pbox.Image = My.Resources.BlackL
        Else
            Pbox.Image = My.Resources.ULightBlack
        End If
    End Sub

    '指示灯显示N1
    Public Sub LedDisplayN1(ByRef Pbox As PictureBox, ByVal Bit As UInt16, ByVal bit1 As UInt16)
        If BitDataN(Bit, bit1) Then
            Pbox.Image = My.Resources.LED亮
        Else
            Pbox.Image = My.Resources.ULight
        End If
    End Sub
    '查询位数据中各个的值
    Public Function BitDataN(ByVal D As UInt16, ByVal d1 As UInt16) As Boolean
        ' Unlike BitState, the word and bit are given separately, and the bit number is used as it
        ' is after masking to 0 to 15.
        Return IIf((BitData(D) >> (d1 And &HF) And 1) = 1, True, False)
    End Function


    Public Function EventLogName(ByVal num As Byte, ByVal Num1 As Byte) As String
        Dim strTemp As String = ""
        ' num selects the event kind. For kind 0 the text comes from the built-in tables for
        ' languages 0, 2 and 1. Codes outside 0 to 10 and 20 to 22, or any other language value,
        ' give an empty string. Kinds 1 to 3 map Num1 to an action-name index. Any other kind
        ' returns a single space.
        Select Case num
            Case 0 '启动
                If InitValue(1) = 0 Then '中文
                    Select Case Num1
                        Case 0
                            strTemp = "手动开机"
                        Case 1
                            strTemp = "手动停机"
                        Case 2
                            strTemp = "自动停机"
                        Case 3
                            strTemp = "远端不带载开机"
                        Case 4
                            strTemp = "远端带载开机"
                        Case 5
                            strTemp = "输入口市电异常开机"
                        Case 6
                            strTemp = "市电异常开机"
                        Case 7
                            strTemp = "调度不带载开机"
                        Case 8
                            strTemp = "调度带载开机"
                        Case 9
                            strTemp = "需求开机"
                        Case 10
                            strTemp = "孤岛开机"
                        Case 20
                            strTemp = "母排合闸"
                        Case 21
                            strTemp = "母排分闸"
                        Case 22
                            strTemp = "模块上电"
                        Case Else
                    End Select
                ElseIf InitValue(1) = 2 Then
                    Select Case Num1
                        Case 0
                            strTemp = "手動開機"
                        Case 1
                            strTemp = "手動停機"
                        Case 2
                            strTemp = "自動停機"
                        Case 3
                            strTemp = "遠端不帶載開機"
                        Case 4
                            strTemp = "遠端帶載開機"
                        Case 5
                            strTemp = "輸入口市電异常開機"
                        Case 6
                            strTemp = "市電异常開機"
                        Case 7
                            strTemp = "調度不帶載開機"
                        Case 8
                            strTemp = "調度帶載開機"
                        Case 9
                            strTemp = "需求開機"
                        Case 10
                            strTemp = "孤島開機"
                        Case 20
                            strTemp = "母排合閘"
                        Case 21
                            strTemp = "母排分閘"
                        Case 22
                            strTemp = "模塊上電"
                        Case Else
                    End Select
                ElseIf InitValue(1) = 1 Then
                    Select Case Num1
                        Case 0
                            strTemp = "Manual Start"
                        Case 1
                            strTemp = "Manual Stop"
                        Case 2
                            strTemp = "Auto Stop"
                        Case 3
                            strTemp = "Remote Start(Off Load)"
                        Case 4
                            strTemp = "Remote Start(On Load)"
                        Case 5
                            strTemp = "Aux Mains Fail Start"
                        Case 6
                            strTemp = "Mains Fail Start"
                        Case 7
                            strTemp = "Scheduled Run Off Load"
                        Case 8
                            strTemp = "Scheduled Run On Load"
                        Case 9
                            strTemp = "Demand Start"
                        Case 10
                            strTemp = "Island Start"
                        Case 20
                            strTemp = "Bus on Load"
                        Case 21
                            strTemp = "Bus off Load"
                        Case 22
                            strTemp = "Module Power Up"
                        Case Else
                    End Select
                End If
                Return strTemp
            Case 1 '报警
                ' Alarm codes of 200 and above move to a second range: Num1 = 205 gives 800 + 5 =
                ' 805, while Num1 = 5 gives 16 + 5 = 21.
                If (Num1 >= 200) Then
                    Return GetActionName(800 + Num1 - 200)
                Else
                    Return GetActionName(16 + Num1)
                End If

            Case 2 '动作
                ' Kind 2 indexes from 192 and kind 3 from 256, so Num1 = 4 gives 196 or 260.
                Return GetActionName(192 + Num1)

            Case 3 '关机
                Return GetActionName(256 + Num1)

            Case Else
                Return " "
        End Select

    End Function

    Public Sub ReadWords()
        Dim FontFile As String
        Dim Filenum As Short
        Dim i As Short = 0
        Dim Index3 As Byte
        Dim strTemp As String = ""
        Dim FileOk As Boolean = False '中文字库读取正常标志
        Dim ReadBoxitems(12) As String '读入字库的一行
        Dim ZyFlag As Boolean '文件头读取完成标志
        Dim DimIndex As Byte '当前读取的字库区

        '文件放在运行目录
        Try
            '        > 读汉字库文件
            FontFile = Application.StartupPath & "\fonts.h"
            Filenum = FreeFile()
            FileOpen(Filenum, FontFile, OpenMode.Input)
            StrWord = ""
            While Not EOF(Filenum)
                My.Application.DoEvents()
                Input(Filenum, strTemp)
                If Not ZyFlag Then
                    If (InStr(strTemp, "/*", CompareMethod.Binary) > 0) Then

                        FileOk = True
                    ElseIf FileOk = True Then
                        If (InStr(strTemp, "*/", CompareMethod.Binary) > 0) Then
                            FileOk = False
                            ZyFlag = True
                            For i = 1 To Len(StrWord)
                                ' Each character's code is appended in hex without padding, so
                                ' character codes below &H1000 add fewer than four digits.
                                StrWordUcode = StrWordUcode + Hex(AscW(Mid(StrWord, i, 1)))
                            Next i
                        Else
                            StrWord = StrWord + Trim(strTemp)
                        End If

                    End If
                Else

                    '  > 首先找字符串的定位符
                    If InStr(strTemp, "//" & LTrim(Str(Wi))) > 0 Then
                        ' A line containing "//" followed by the current Wi opens Chinese glyph
                        ' row Wi. Wi is advanced immediately, so its bytes are stored at row Wi −
                        ' 1.
                        DimIndex = 0
                        FileOk = True
                        Wi = Wi + 1
                        Index3 = 0
                        ' > 正在读取汉字库区
                    ElseIf (FileOk = True) And (DimIndex = 0) Then
                        strTemp = LTrim(strTemp)

                        If strTemp.Length > 3 Then
                            ' Characters 3 to 4 of each trimmed field are read as one hex byte,
                            ' after the two-character prefix. Example: "0x3F" gives &H3F.
                            ' Collection stops after 24 bytes per Chinese glyph.
                            Hzk(Wi - 1, Index3) = CByte("&h" + Mid(strTemp, 3, 2))
                            Index3 = Index3 + 1
                        End If
                        If (Index3 >= 24) Then
                            FileOk = False
                        End If
                    ElseIf InStr(strTemp, "--" & Hex(Si \ 16) & Hex(Si Mod 16) & "H") > 0 Then

                        ' The English marker is "--", two uppercase hex digits of Si and "H".
                        ' Example: Si = 10 looks for "--0AH". Each English glyph takes 12 bytes.
                        DimIndex = 1
                        FileOk = True
                        Si = Si + 1
                        Index3 = 0
                        ' > 正在读取英文字库区
                    ElseIf (FileOk = True) And (DimIndex = 1) Then
                        strTemp = LTrim(strTemp)

                        If strTemp.Length > 3 Then
                            Ezk(Si - 1, Index3) = CByte("&h" + Mid(strTemp, 3, 2))
                            Index3 = Index3 + 1
                        End If

                        If (Index3 >= 12) Then
                            FileOk = False
                        End If
                    ElseIf InStr(strTemp, "Tzk") > 0 Then
                        ' > 等于“Tzk”那么正在读取图字库库区
                        DimIndex = 2
                    ElseIf (DimIndex = 2) And (InStr(strTemp, "//")) > 0 Then
                        ' After the "Tzk" line, every "//" line starts the next picture glyph row
                        ' Oi − 1 with 24 bytes.
                        FileOk = True
                        Oi = Oi + 1
                        Index3 = 0
                    ElseIf (FileOk = True) And (DimIndex = 2) Then

                        strTemp = LTrim(strTemp)
                        If strTemp.Length > 3 Then
                            Tzk(Oi - 1, Index3) = CByte("&h" + Mid(strTemp, 3, 2))
                            '  > 一个字的内容搞完了，放下一个字
                            Index3 = Index3 + 1
                        End If
                        If (Index3 >= 24) Then
                            FileOk = False
                        End If
                    End If
                End If

            End While


            Dim F(0) As Int32
            F(0) = Filenum
            FileClose(F)

        Catch ex As Exception
            ' On any read or parse error the font-file error text is shown and the file handle is
            ' closed. The data already stored in the tables is kept.
            i = CShort(Err.LastDllError)
            MsgBox(Info(ParaSet.info_Text.字库不正确_请与厂家联系), MsgBoxStyle.Critical)

            Dim F(0) As Int32
            F(0) = Filenum
            FileClose(F)

        End Try

    End Sub

    ''' <summary>
    ''' Returns byte Num of a byte sequence packed into IndataConfig words starting at the enum
    ''' offset. Even numbers take the high byte and odd numbers the low byte. Example: Num = 3 gives
    ''' the low byte of word InDataStart + 1.
    ''' </summary>
    Public Function ByteData(ByVal InDataStart As Mod_ComProtocol.HGM7200_Config_GSM, ByVal Num As Byte) As Byte
        If Num Mod 2 = 0 Then
            Return IndataConfig(InDataStart + Num \ 2) >> 8
        Else
            Return IndataConfig(InDataStart + Num \ 2) And &HFF
        End If
    End Function

    ''' <summary>
    ''' Same walk with the byte order swapped: even Num takes the low byte.
    ''' </summary>
    Public Function ByteDataG(ByVal InDataStart As Mod_ComProtocol.HGM7200_Config_GSM, ByVal Num As Byte) As Byte
        If Num Mod 2 = 0 Then
            Return IndataConfig(InDataStart + Num \ 2) And &HFF
        Else
            Return IndataConfig(InDataStart + Num \ 2) >> 8
        End If
    End Function

    ''' <summary>
    ''' Same byte order as ByteData, for the sensor configuration offsets.
    ''' </summary>
    Public Function ByteDataN(ByVal InDataStart As Mod_ComProtocol.HGM7200_Config_Sensor, ByVal Num As Byte) As Byte
        If Num Mod 2 = 0 Then
            Return IndataConfig(InDataStart + Num \ 2) >> 8
        Else
            Return IndataConfig(InDataStart + Num \ 2) And &HFF
        End If
    End Function

    ''' <summary>
    ''' The first four characters of each output name are dropped.
    ''' </summary>
    Public Function OutItemStr(ByVal data As UInt16) As String
        If InitValue(1) = 0 Then
            Return (MonitoringControl.Output_C(data)).Substring(4)
        ElseIf (InitValue(1) = 2) Then
            Return (MonitoringControl.Output_TW(data)).Substring(4)
        Else
            Return (MonitoringControl.Output_E(data)).Substring(4)
        End If
    End Function

    ''' <summary>
    ''' Input names drop their first three characters. Any failure, such as an index outside the
    ''' table, falls back to entry 0 of the same language.
    ''' </summary>
    Public Function DInItemStr(ByVal data As UInt16) As String
        Try
            If InitValue(1) = 0 Then
                Return (MonitoringControl.Input_C(data)).Substring(3)
            ElseIf (InitValue(1) = 2) Then
                Return (MonitoringControl.Input_TW(data)).Substring(3)
            Else
                Return (MonitoringControl.Input_E(data)).Substring(3)
            End If
        Catch ex As Exception
            If InitValue(1) = 0 Then
                Return (MonitoringControl.Input_C(0)).Substring(3)
            ElseIf (InitValue(1) = 2) Then
                Return (MonitoringControl.Input_TW(0)).Substring(3)
            Else
                Return (MonitoringControl.Input_E(0)).Substring(3)
            End If
        End Try

    End Function
    ''' <summary>
    ''' Seconds times multiple are shown in the largest units that apply. Zero parts are dropped
    ''' below one day: 59 → "59s", 125 → "2min 5s", 3605 → "1h 5s", 3660 → "1h 1min ". From one day
    ''' up all four parts appear, so 86400 gives "1d 0h 0min 0s".
    ''' </summary>
    Public Function DisTime(ByVal Sec As UInteger, Optional ByVal multiple As Decimal = 1) As String
        '删除中间的数字为0的情况，比如不显示 1d 0h 23min 27s 
        '显示成1d 23min 27s,如果数据为0就不显示，比如1d 23min 0s 显示为1d 23min
        Dim s As Decimal
        s = CDec(Sec) * multiple
        If s < 60 Then Return s & "s"
        If s < 3600 Then
            If s Mod 60 = 0 Then
                Return CLng(Int(s)) \ 60 & "min "
            Else
                Return CLng(Int(s)) \ 60 & "min " & s Mod 60 & "s"
            End If
        End If
        If s < 86400 Then
            If CLng(Int(s Mod 3600)) \ 60 = 0 Then
                If (s Mod 3600) Mod 60 = 0 Then
                    Return CLng(Int(s)) \ 3600 & "h "
                Else
                    Return CLng(Int(s)) \ 3600 & "h " & (s Mod 3600) Mod 60 & "s"
                End If
            Else
                If (s Mod 3600) Mod 60 = 0 Then
                    Return CLng(Int(s)) \ 3600 & "h " & CLng(Int(s Mod 3600)) \ 60 & "min "
                Else
                    Return CLng(Int(s)) \ 3600 & "h " & CLng(Int(s Mod 3600)) \ 60 & "min " & (s Mod 3600) Mod 60 & "s"

                End If

            End If
        End If

        Return CLng(Int(s)) \ 86400 & "d " & CLng(Int(s Mod 86400)) \ 3600 & "h " & CLng(Int((s Mod 86400) Mod 3600)) \ 60 & "min " & (s Mod 86400) Mod 3600 Mod 60 & "s"

    End Function

    ''' <summary>
    ''' Applies the language to the given form and then to each MDI child. Any error is passed on to
    ''' the caller.
    ''' </summary>
    Public Sub changeLanguage(ByVal languageName As String, ByVal frm As Form)
        Try
            '设置主窗体语言
            LanguageHelper.SetLanguage(languageName, frm)
            '设置子窗体语言
            Dim Childfrm As Form
            For Each Childfrm In frm.MdiChildren
                LanguageHelper.SetLanguage(languageName, Childfrm)
            Next
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' InitValue slots: 0 model name, 1 language, 2 port or transport, 3 to 5 passwords, 6 update
    ''' flag. Empty settings get defaults, so a first run uses USB. The passwords are copied into
    ''' OperatePW, and SaveConfig copies them back.
    ''' </summary>
    Public Sub ReadInitValue()
        InitValue(0) = My.Settings.ModName
        InitValue(1) = My.Settings.Languange
        InitValue(2) = My.Settings.COM
        InitValue(3) = My.Settings.Technician1
        InitValue(4) = My.Settings.Technician2
        InitValue(5) = My.Settings.Engineer
        InitValue(6) = My.Settings.Update
        '为空则设置默认值
        InitValue(0) = IIf(InitValue(0) = "", "HGM9210", InitValue(0))
        InitValue(1) = IIf(InitValue(1) = "", "0", InitValue(1))
        InitValue(2) = IIf(InitValue(2) = "", "USB", InitValue(2))
        InitValue(6) = IIf(InitValue(6) = "", "0", InitValue(6))
        OperatePW(0, 0) = InitValue(3)
        OperatePW(0, 1) = InitValue(4)
        OperatePW(1, 0) = InitValue(5)
        FrmMain.IpAddr1.IpAddress = IIf(My.Settings.IpAddress = "", "192.168.0.144", My.Settings.IpAddress)


        '初始化控制器
        Select Case InitValue(0)
            ' Only names in this list build a controller object. Any other stored name leaves
            ' ConfigControl unchanged.
            Case "HGM9120", "HGM9210", "HGM9220", "HGM9310", "HGM9320", "HGM9310MPU(CAN)", "HGM9320MPU(CAN)", _
               "HGM9410", "HGM9420", "HGM9510", "HGM9520", "HGM9560", "HGM9580", "HGM9610", "HGM9620", "HGM9530", "HGM9540"
                SetCurrentControl()
        End Select
    End Sub

    ''' <summary>
    ''' OperatePW is copied back into InitValue first, so password changes made during the session
    ''' are saved. My.Settings.Save then persists everything, including the current IP address.
    ''' </summary>
    Public Sub SaveConfig()
        InitValue(3) = OperatePW(0, 0)
        InitValue(4) = OperatePW(0, 1)
        InitValue(5) = OperatePW(1, 0)
        If (InitValue(6) = "") Then InitValue(6) = "0"
        My.Settings.ModName = InitValue(0)
        My.Settings.Languange = InitValue(1)
        My.Settings.COM = InitValue(2)
        '设置密码
        My.Settings.Technician1 = InitValue(3)
        My.Settings.Technician2 = InitValue(4)
        My.Settings.Engineer = InitValue(5)
        My.Settings.Update = InitValue(6)
        My.Settings.IpAddress = FrmMain.IpAddr1.IpAddress
        My.Settings.Save()
    End Sub


    ''' <summary>
    ''' Encodes a 22-position label into MenuString as hex codes. Text past the end of the string is
    ''' padded with spaces. Non-ASCII characters take two positions. A character missing from both
    ''' StrWord and OtherStrWord is appended to OtherStrWord, or to LabelStrWord in label mode,
    ''' together with its four-digit code, ByteNum and a counter increment.
    ''' </summary>
    Public Sub WriteZiKu(ByVal DataGridstr As String, Optional ByVal LabelStr As Boolean = False)
        Dim chinese As String
        Dim i As Integer = 1
        Dim WordNum As Integer = 1
        Do
            If Len(DataGridstr) < i Then
                chinese = " "
            Else
                chinese = Mid(DataGridstr, i, 1)
                i = i + 1
            End If
            If Asc(chinese) < 0 Or AscW(chinese) >= 128 Then
                ' Characters with Asc equal to 128 or AscW below 247 skip the dictionary step and
                ' go straight to encoding.
                If (Asc(chinese) = 128) Or AscW(chinese) < 247 Then GoTo AddMenu
                ' With only one position left at slot 22, the double-width character is replaced
                ' by a space.
                If WordNum = 22 Then chinese = " "
                WordNum = WordNum + 1
                '若英文字库和标签字库都无该汉字,则加入英文字库中
                If (InStr(StrWord, chinese, CompareMethod.Binary) = 0 And InStr(OtherStrWord, chinese, CompareMethod.Binary) = 0) Then
                    If Not LabelStr Then
                        OtherStrWord = OtherStrWord + chinese
                        ' Adding &H10000 before Hex and cutting four characters from position 2
                        ' gives a zero-padded code. Example: &H4E2D becomes "14E2D", which becomes
                        ' "4E2D".
                        OtherStrWordUcode = OtherStrWordUcode + Mid(Hex(AscW(chinese) + &H10000), 2, 4)
                        ByteNum = ByteNum + chinese
                        ZK_Num_OHZ = ZK_Num_OHZ + 1
                        Wi = Wi + 1
                        '如果不在标签字库中的则加入标签字库中
                    ElseIf InStr(LabelStrWord, chinese, CompareMethod.Binary) = 0 Then
                        LabelStrWord = LabelStrWord + chinese
                        LabelStrWordUcode = LabelStrWordUcode + Mid(Hex(AscW(chinese) + &H10000), 2, 4)
                        ByteNum = ByteNum + chinese
                        ZK_Num_Label = ZK_Num_Label + 1
                        Wi = Wi + 1
                    End If

                End If
                WriteChinese = True
            End If
AddMenu:
            ' Codes from StrWord start at &HFA00 and codes from OtherStrWord follow on after
            ' StrWord. Example: the third character of StrWord gives "FA02". Plain ASCII is
            ' written as its own code: "A" gives "41". Label mode writes nothing to MenuString.
            If Not LabelStr Then
                If (InStr(StrWord, chinese, CompareMethod.Binary) > 0) Then
                    '  > 将少字指令恢复
                    MenuString = MenuString & Hex(InStr(StrWord, chinese, CompareMethod.Binary) + &HFA00 - 1)
                ElseIf (InStr(OtherStrWord, chinese, CompareMethod.Binary) > 0) Then
                    '  > 加入英文字库
                    MenuString = MenuString & Hex(InStr(OtherStrWord, chinese, CompareMethod.Binary) + &HFA00 + Len(StrWord) - 1)

                Else
                    MenuString = MenuString & Hex(Asc(chinese))

                End If

            End If
            WordNum = WordNum + 1
        Loop Until (WordNum > 22)
    End Sub

    ''' <summary>
    ''' Cuts Text so that its byte count in the system default ANSI encoding is at most MaxByte,
    ''' without splitting a double-byte character. The search starts at MaxByte / 2 characters.
    ''' Example: with 20 bytes of double-byte characters, 10 characters are kept. The caret moves to
    ''' the end only when nothing was cut.
    ''' </summary>
    Public Sub ChkTxtMaxByte(ByVal sender As Object, Optional ByVal MaxByte As Integer = 20)
        Dim MidLen As Integer
        Dim ByteLen As Integer
        Dim byte1 = System.Text.Encoding.Default.GetBytes(sender.Text)
        If byte1.Length > MaxByte Then
            MidLen = Int(MaxByte / 2)
            For i = MidLen To MaxByte
                ByteLen = CInt(System.Text.Encoding.Default.GetBytes(Left(sender.Text, i)).Length())
                If ByteLen = MaxByte Then
                    sender.Text = Left(sender.Text, i)
                    Exit Sub
                ElseIf ByteLen > MaxByte Then
                    sender.Text = Left(sender.Text, i - 1)
                    Exit Sub
                End If

            Next
        End If
        sender.SelectionStart = sender.Text.Length()
    End Sub
    Public Sub Mains_display_on()
        ' Adds the Mains subtree at index 0 of the first tree node unless it is already there,
        ' checking its text in all three languages. The key is always the same simplified-Chinese
        ' name, so Mains_display_off can remove it by key in any language.
        If FrmMain.TreeView1.Nodes(0).Nodes(0).Text = "市电设置" Or FrmMain.TreeView1.Nodes(0).Nodes(0).Text = "市電設置" Or FrmMain.TreeView1.Nodes(0).Nodes(0).Text = "Mains" Then
        Else
            If (InitValue(1) = 0) Then
                FrmMain.TreeView1.Nodes(0).Nodes.Insert(0, "市电设置", "市电设置")
                FrmMain.TreeView1.Nodes(0).Nodes(0).Nodes.Insert(0, "市电选项", "市电选项")
                FrmMain.TreeView1.Nodes(0).Nodes(0).Nodes.Insert(1, "市电电压", "市电电压")
                FrmMain.TreeView1.Nodes(0).Nodes(0).Nodes.Insert(2, "市电频率", "市电频率")
                FrmMain.TreeView1.Nodes(0).Nodes(0).Nodes.Insert(3, "电流/功率", "电流/功率")
                FrmMain.TreeView1.Nodes(0).Nodes(0).Nodes.Insert(4, "市电解列", "市电解列")
            ElseIf (InitValue(1) = 2) Then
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
    Public Sub Mains_display_off()
        If FrmMain.TreeView1.Nodes(0).Nodes(0).Text = "市电设置" Or FrmMain.TreeView1.Nodes(0).Nodes(0).Text = "市電設置" Or FrmMain.TreeView1.Nodes(0).Nodes(0).Text = "Mains" Then
            FrmMain.TreeView1.Nodes(0).Nodes("市电设置").Remove()
        End If
    End Sub
    Public Sub Mains_display_on1()
        If InitValue(0) = "HGM9510" Or InitValue(0) = "HGM9530" Then
            ' For the two listed models, the Mains pages are shown when any of the seven
            ' IndataConfig entries, spaced 15 apart from 504, holds 43. Otherwise they are
            ' removed.
            If IndataConfig(504) = 43 Or IndataConfig(519) = 43 Or IndataConfig(534) = 43 Or IndataConfig(549) = 43 Or IndataConfig(564) = 43 Or IndataConfig(579) = 43 Or IndataConfig(594) = 43 Then
                Call Mains_display_on()
            Else
                Call Mains_display_off()
            End If
        End If
    End Sub
    '设置全局控制器参数
    Public Sub SetCurrentControl()
        ' Builds the configuration object for the configured model name. An unknown name shows a
        ' message and leaves ConfigControl unchanged, but InitPLCAlarmStr still runs.
        Select Case InitValue(0)
            Case "HGM9210", "HGM9220", "HGM9310", "HGM9320", "HGM9410", "HGM9420"
                ConfigControl = New HGM94XX(InitValue(0))
            Case "HGM9510", "HGM9520"
                ConfigControl = New HGM95XX(InitValue(0))
            Case "HGM9610", "HGM9620"
                ConfigControl = New HGM96XX(InitValue(0))
            Case "HGM9560"
                ConfigControl = New HGM9560(InitValue(0))
            Case "HGM9580"
                ConfigControl = New HGM9580(InitValue(0))
            Case "HGM9310MPU(CAN)", "HGM9320MPU(CAN)"
                ConfigControl = New HGM93XXMPU(InitValue(0))
            Case "HGM9120"
                ConfigControl = New HGM91XX(InitValue(0))
            Case "HGM9530", "HGM9540"
                ConfigControl = New HGM9530_40(InitValue(0))
            Case Else
                MsgBox("InitValue(0) Error")
        End Select
        '逻辑输出名称
        InitPLCAlarmStr()
    End Sub
    '设置全局控制器参数
    Public Sub SetMonitoringControl()
        Dim type As String
        ' Below 9000 the configured name is used, and an unknown name leaves MonitoringControl
        ' unchanged. From 9000 up, the name is built from the device code: "HGM" & 9510 gives
        ' "HGM9510", 9311/9321 map to the MPU names, and unknown codes fall back to HGM94XX.
        If RealTimeData(170) < 9000 Then
            Select Case InitValue(0)
                Case "HGM9210", "HGM9220", "HGM9310", "HGM9320", "HGM9410", "HGM9420"
                    MonitoringControl = New HGM94XX(InitValue(0))
                Case "HGM9510", "HGM9520"
                    MonitoringControl = New HGM95XX(InitValue(0))
                Case "HGM9610", "HGM9620"
                    MonitoringControl = New HGM96XX(InitValue(0))
                Case "HGM9560"
                    MonitoringControl = New HGM9560(InitValue(0))
                Case "HGM9580"
                    MonitoringControl = New HGM9580(InitValue(0))
                Case "HGM9310MPU(CAN)", "HGM9320MPU(CAN)"
                    MonitoringControl = New HGM93XXMPU(InitValue(0))
                Case "HGM9120"
                    MonitoringControl = New HGM91XX(InitValue(0))
                Case "HGM9530", "HGM9540"
                    MonitoringControl = New HGM9530_40(InitValue(0))
            End Select
        Else
            If RealTimeData(170) = 9311 Then
                type = "HGM9310MPU(CAN)"
            ElseIf RealTimeData(170) = 9321 Then
                type = "HGM9320MPU(CAN)"
            Else
                type = "HGM" & CStr(RealTimeData(170))
            End If

            Select Case type
                Case "HGM9210", "HGM9220", "HGM9310", "HGM9320", "HGM9410", "HGM9420"
                    MonitoringControl = New HGM94XX(type)
                Case "HGM9510", "HGM9520"
                    MonitoringControl = New HGM95XX(type)
                Case "HGM9610", "HGM9620"
                    MonitoringControl = New HGM96XX(type)
                Case "HGM9560"
                    MonitoringControl = New HGM9560(type)
                Case "HGM9580"
                    MonitoringControl = New HGM9580(type)
                Case "HGM9310MPU(CAN)", "HGM9320MPU(CAN)"
                    MonitoringControl = New HGM93XXMPU(type)
                Case "HGM9120"
                    MonitoringControl = New HGM91XX(type)
                Case "HGM9530", "HGM9540"
                    MonitoringControl = New HGM9530_40(type)
                Case Else
                    MonitoringControl = New HGM94XX(type)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' 自动调整下拉框的宽度
    ''' </summary>
    ''' <param name="Com"></param>
    ''' <remarks></remarks>
    Public Sub SetCombobox_DroplistWidth(ByVal Com As ComboBox)
        ' Widens the drop-down to the widest item, adding the scroll-bar width when there are more
        ' items than MaxDropDownItems. It never narrows the list. A failure during measuring, such
        ' as a non-string item, keeps the widest value found so far.
        Dim SetItemLen As Short
        Dim width As Short = Com.DropDownWidth   '获取原来的下拉列表宽度
        Dim myGraphics As Graphics = Com.CreateGraphics()   '获取控件的Graphics实例
        Dim setVerticalScrollBarWidth As Integer '滚动条的宽度
        Dim Newfont1 As Font = Com.Font
        SetItemLen = 0
        setVerticalScrollBarWidth = IIf(Com.Items.Count > Com.MaxDropDownItems, System.Windows.Forms.SystemInformation.VerticalScrollBarWidth, 0)
        Try
            For Each str As String In Com.Items
                If str IsNot Nothing Then
                    SetItemLen = myGraphics.MeasureString(str.ToString().Trim(), Newfont1).Width + setVerticalScrollBarWidth
                    If width < SetItemLen Then
                        width = SetItemLen
                    End If
                End If
            Next

            Com.DropDownWidth = width
        Catch ex As Exception
            Com.DropDownWidth = width
        Finally
            myGraphics.Dispose()
        End Try

    End Sub
    '检查当前的控制器类型和配置文件中的控制器类型是否相同
    Public Sub Check_MonitoringControl()
        ' Without a monitoring object, a base Controller is created first and then replaced.
        ' Otherwise the object is rebuilt only when its ConName differs from the name expected for
        ' the code in RealTimeData(170).
        If MonitoringControl Is Nothing Then
            MonitoringControl = New Controller
            SetMonitoringControl()
        Else
            If RealTimeData(170) = 9311 Then
                If MonitoringControl.ConName <> "HGM9310" Then
                    SetMonitoringControl()
                End If
            ElseIf RealTimeData(170) = 9321 Then
                If MonitoringControl.ConName <> "HGM9320MPU(CAN)" Then
                    SetMonitoringControl()
                End If
            Else

                If MonitoringControl.ConName <> "HGM" & RealTimeData(170) Then
                    SetMonitoringControl()
                End If
            End If
        End If
    End Sub
    '延时子程序,ms为单位
    Public Sub DelayTime(ByVal num As Long)
        ' Busy-waits num milliseconds while pumping events. Date ticks are 100 ns, so 50 ms waits
        ' until 500000 ticks have passed.
        Dim f1 As Date
        Dim F As Date
        f1 = Date.Now
        Do
            My.Application.DoEvents()
            F = Date.Now
        Loop Until F.Ticks - f1.Ticks >= num * 10000
    End Sub
    '自动检测控制器型号
    Public Function ReadMoudleInfo() As Boolean
        Dim i As Integer
        Dim strTemp As String = "", OptionNum As UInt16

        ' Reads 16 input registers from 0 into InData(0..15). A Modbus exception reply returns
        ' True from ReadWriteData with ErrorFunNumFlag set, so that flag is checked as well.
        If ReadWriteData(ModAddr, 4, &H0, &H10) = False Then
            Return False
        End If
        If ErrorFunNumFlag Then Return False
        '读名称
        i = 0 : strTemp = ""
        Do
            ' Words 0 to 9 hold a 20-character name with the low byte first, the opposite of the
            ' numeric word order.
            strTemp = strTemp & Chr(InData(i) And &HFF)
            strTemp = strTemp & Chr(InData(i) >> 8)
            i = i + 1
        Loop Until i > 9
        ' Word 15 is an option number. For some family names it chooses which of two display names
        ' is shown, and unknown names are shown as read.
        OptionNum = InData(15)
        strTemp = Trim(strTemp)
        CurrentDiffName = strTemp
        Select Case Trim(strTemp)
            Case "HGM9500N"
                If OptionNum = 20 Then
                    CurrentMonitorModuleName = "HGM9520N"
                Else
                    CurrentMonitorModuleName = "HGM9510N"
                End If
            Case "HGM9400N"
                If OptionNum = 0 Then
                    CurrentMonitorModuleName = "HGM9420N/LT"
                Else
                    CurrentMonitorModuleName = "HGM9410N/LT"
                End If
            Case "HGM9530N/HMB9700", "HGM9530N"
                CurrentMonitorModuleName = "HGM9530N/HMB9700"
            Case "HPC9800"
                CurrentMonitorModuleName = "HPC9800"
            Case "HGM7110N"
                CurrentMonitorModuleName = "HGM7110N"
            Case "HGM7120N"
                CurrentMonitorModuleName = "HGM7120N"
            Case "HGM6100N", "HGM6100CAN"
                If OptionNum = 10 Then
                    CurrentMonitorModuleName = "HGM6120N/NC/CAN"
                Else
                    CurrentMonitorModuleName = "HGM6110N/NC/CAN"
                End If

            Case "HGM6100LT"

                If OptionNum = 10 Then
                    CurrentMonitorModuleName = "HGM6120LT"
                Else
                    CurrentMonitorModuleName = "HGM6110LT"
                End If
            Case "HGM400N"
                If OptionNum = 20 Then
                    CurrentMonitorModuleName = "HGM420N"
                Else
                    CurrentMonitorModuleName = "HGM410N"
                End If
            Case "HGM1790N"
                CurrentMonitorModuleName = "HGM1790N"
            Case "HGM4000N"
                If OptionNum = 20 Then
                    CurrentMonitorModuleName = "HGM4020N/NC/CAN"
                Else
                    CurrentMonitorModuleName = "HGM4010N/NC/CAN"
                End If
            Case "HGM4100LT"
                CurrentMonitorModuleName = "HGM4100LT"
            Case "HGM7220S"
                CurrentMonitorModuleName = "HGM7220S"
            Case "HGM7220N"
                CurrentMonitorModuleName = "HGM7220N"
            Case Else

                CurrentMonitorModuleName = strTemp
        End Select
        '读出版本
        i = 10 : strTemp = ""
        ' Words 10 to 14 hold the version as 10 characters, again low byte first.
        Do
            strTemp = strTemp & Chr(InData(i) And &HFF)
            strTemp = strTemp & Chr(InData(i) >> 8)
            i = i + 1
        Loop Until i > 14
        CurrentMonitorModuleVer = Trim(strTemp)
        Return True
    End Function

    ''' <summary>
    ''' Sends &amp;HFE followed by QXLX over the cloud TCP client and polls for up to 5 × 10^7 ticks
    ''' (5 s) for a reply starting with &amp;HFE. A second byte of 1 means the request succeeded.
    ''' When ReadData is Nothing before polling, the function returns False without waiting.
    ''' </summary>
    Public Function PDQX(ByVal QXLX As Byte) As Boolean
        Dim bd() As Byte
        Dim onstart As Boolean = False
        Dim TmrSend As Long
        ReDim bd(1)
        bd(0) = &HFE
        bd(1) = QXLX
        TCPCloudClient.WriteAsyncData(bd)
        TmrSend = Now.Ticks
        If ((TCPCloudClient IsNot Nothing) And (TCPCloudClient.ReadData IsNot Nothing)) Then
            Do
                If ((TCPCloudClient.ReadSuccess) And (TCPCloudClient.ReadData(0) = &HFE)) Then
                    onstart = True
                    Exit Do
                ElseIf Now.Ticks - TmrSend > 5 * 10000000 Then
                    Exit Do
                Else
                    Application.DoEvents()
                End If
            Loop
        End If

        If onstart = False Then
            Return False
        Else
            If TCPCloudClient.ReadData(1) = &H1 Then
                '成功
                Return True
            Else
                '失败
                Return False
            End If

        End If
    End Function

    ''' <summary>
    ''' Registers a custom URL protocol under HKEY_CLASSES_ROOT that starts this executable, with
    ''' its icon and an open command of the form "exe" "%1". An existing key has its values
    ''' corrected, while a missing subkey leads to a full rebuild. CloudSet is saved only after
    ''' success. Writing to this hive may need elevated rights, which gives the permission message.
    ''' </summary>
    Public Sub QueryRegistry(Optional ByVal TipError As Boolean = True)
        Try
            Dim SoftPath As String = Process.GetCurrentProcess.MainModule.FileName
            Dim reg As RegistryKey
            reg = Registry.ClassesRoot.OpenSubKey("CloudStartiGMP6", True)
            If reg IsNot Nothing Then
                '判断图标
                reg.Close()
                reg = Registry.ClassesRoot.OpenSubKey("CloudStartiGMP6\DefaultIcon", True)
                If reg Is Nothing Then
                    '内容设置不完整，重新设置
                    GoTo SetValue
                Else
                    If reg.GetValue("") <> SoftPath Then
                        reg.SetValue("", SoftPath)
                    End If
                    reg.Close()
                End If
                '判断打开的内容
                reg = Registry.ClassesRoot.OpenSubKey("CloudStartiGMP6\shell\open\command", True)
                If reg Is Nothing Then
                    '内容设置不完整，重新设置
                    GoTo SetValue
                Else
                    If reg.GetValue("") <> ("""" & SoftPath & """" & " ""%1""") Then
                        reg.SetValue("", ("""" & SoftPath & """" & " ""%1"""))
                    End If
                    reg.Close()
                End If
            Else
SetValue:
                Registry.ClassesRoot.CreateSubKey("CloudStartiGMP6\DefaultIcon").Close()
                Registry.ClassesRoot.CreateSubKey("CloudStartiGMP6\shell\open\command").Close()
                SetClassesRootValue("CloudStartiGMP6", "", "CloudStartiGMP6 Protocol")
                ' An empty "URL Protocol" value is the Windows marker for a URL protocol handler.
                SetClassesRootValue("CloudStartiGMP6", "URL Protocol", "")
                SetClassesRootValue("CloudStartiGMP6\DefaultIcon", "", SoftPath)
                SetClassesRootValue("CloudStartiGMP6\shell", "", "")
                SetClassesRootValue("CloudStartiGMP6\shell\open", "", "")
                SetClassesRootValue("CloudStartiGMP6\shell\open\command", "", """" & SoftPath & """" & " ""%1""")
            End If
            My.Settings.CloudSet = True
            My.Settings.Save()

        Catch ex1 As Security.SecurityException
            If TipError = True Then MsgBox(Info(ParaSet.info_Text.没有权限_请以管理员身份运行), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
        Catch ex2 As System.Security.HostProtectionException
            If TipError = True Then MsgBox(Info(ParaSet.info_Text.没有权限_请以管理员身份运行), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
        Catch ex As Exception
            If TipError = True Then MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' OpenSubKey returns Nothing for a missing key. QueryRegistry creates the needed subkeys
    ''' first, and any failure here reaches QueryRegistry's general Catch.
    ''' </summary>
    Private Sub SetClassesRootValue(ByVal subKey As String, ByVal name As String, ByVal value As String)
        Using key As RegistryKey = Registry.ClassesRoot.OpenSubKey(subKey, True)
            key.SetValue(name, value)
        End Using
    End Sub

End Module
