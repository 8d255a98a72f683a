Imports System.Windows.Forms
Imports System.IO.Ports

''' <summary>
''' The program's shared state and the base class of every controller model. The models inherit it
''' and override LoadTree, TreeViewEvents, SaveFile, LoadFile, Main_Cycle and ConvertConfigFile;
''' everything else is Shared, so FrmMain and all the parts see one connection, one language and one
''' current page. It inherits PicDefine, so warnFrm, warnFrmShow and isLoadPicture are one copy.
''' </summary>
Public Class Common
    Inherits PicDefine

#Region "通讯"
    Public Shared COM As New SerialPort
    Public Shared COMShow As New SerialPort
    Public Shared TCPClient As ModbusTCP
    Public Shared TCPClientShow As ModbusTCP
    ''' <summary>1 serial, 2 USB, 3 TCP/IP, 4 cloud (as HGM9X00's OpenCom sets it).</summary>
    Public Shared ComStyle As Integer
    Public Shared ComStyleShow As Integer
    Public Shared USB_Com As Boolean
    Public Shared ModAddr As Byte = 1
    Public Shared ModAddrShow As Byte = 1
    ''' <summary>USB check byte, kept in 1..255 by the callers.</summary>
    Public Shared YzCode As Byte
    Public Shared CRCH As Byte, CRCL As Byte
    Public Shared InDataShow() As UInt16
    Public Shared RealTimeByteData(10) As Byte
    Public Shared ComData_Err As Boolean
    Public Shared ComDataShow_Err As Boolean
    Public Shared Com_Err As Boolean
    Public Shared Com_ErrShow As Boolean
    Public Shared Com_Hold As Boolean
    Public Shared Com_Refresh As Boolean
    Public Shared ReadContrName As Boolean
    Public Shared CancelFlag As Boolean
    Public Shared MainIP As String = ""
    Public Shared ShowIP As String = ""
    ''' <summary>The cloud server's permission link (PDQX).</summary>
    Public Shared TCPCloudClient As TCPCloud

    Public Shared Property Tmr_Rxd_Flag As Boolean
        Get
            Return Mod_ReadWriteData.Tmr_Rxd_Flag
        End Get
        Set(value As Boolean)
            Mod_ReadWriteData.Tmr_Rxd_Flag = value
        End Set
    End Property

    ''' <summary>Values of ComStyle, as the parts name them.</summary>
    Public Enum _ComType
        NoSel = 0
        None = 0
        COM = 1
        USB = 2
        TCP_IP = 3
        TCPIP = 3
        TCP = 3
        Cloud = 4
        AdHoc = 5
    End Enum
    Public Enum _ComStyle
        Com = 1
        Usb = 2
        USB_HID = 2
        TcpClient = 3
        Ethernet = 3
        Net_GPRS = 3
    End Enum
    Public Enum Enum_ComStyle
        COM = 1
        USB_HID = 2
        Net_GPRS = 3
    End Enum
    Public Enum ComTypeEnum
        IP = 3
    End Enum
    Public Enum ComType
        RT_Com = 1
        RT_USB_Hid = 2
        RT_Ethnernet = 3
        TcpClient = 3
        RT_CloudServer = 4
    End Enum
    Public Enum CommForm
        ucCloud = 4
    End Enum

    ''' <summary>
    ''' Pending commands for the polling loops: a flag is set by a page or a menu and cleared by the
    ''' loop once the job is done.
    ''' </summary>
    Public Class ComCmd
        Public Shared WriteJZData As UInteger
        Public Shared RemoteControl As Byte
        Public Shared RData As Byte
        Public Shared WConfig, RConfig, ClrEventLog, ReadEventLog, RModeConfig, ReadMonitorData As Boolean
        Public Shared ReadUnicode, ReadMoreEventLog_Small, ReadMoreEventLog_Big, ClrMoreEventLog As Boolean
        Public Shared WritePicture, WriteLangString, ReadJZData, ReadSyncConfig, ReadUcode, WritePLC As Boolean
        Public Shared RLCDDisPlay, WriteFlag, WriteChars, ReadEventLogRecord, ShowAdjustTime As Boolean
        Public Shared ReadPLCDebugData, WriteZiKuFlag, WriteMAC, ReadPLC, ReadExpJZData As Boolean
    End Class

    ''' <summary>Modbus CRC-16 (polynomial &amp;HA001), one byte at a time into CRCH/CRCL, which the caller presets to &amp;HFF.</summary>
    Public Shared Sub Calc_CRC(ByVal Va As Byte)
        Dim crc As UInt16 = (CUShort(CRCH) << 8) Or CRCL
        crc = crc Xor Va
        For i As Integer = 0 To 7
            If (crc And 1) <> 0 Then
                crc = (crc >> 1) Xor &HA001US
            Else
                crc = crc >> 1
            End If
        Next
        CRCH = crc >> 8
        CRCL = crc And &HFF
    End Sub

    ''' <summary>Waits num milliseconds while the window keeps handling its messages.</summary>
    Public Shared Sub DelayTime(ByVal num As Long)
        Dim f1 As Date = Date.Now
        Do
            Application.DoEvents()
        Loop Until Date.Now.Ticks - f1.Ticks >= num * 10000
    End Sub
#End Region

#Region "界面"
    Public Shared Frm_MDI As Form
    ''' <summary>The page open in the main window.</summary>
    Public Shared fr As New Form
    Public Shared ProgressBar As New ToolStripProgressBar
    Public Shared ProgressBarFont As New ToolStripProgressBar
    Public Shared TopLable As New Label
    Public Shared MainTool As ToolStrip
    Public Shared MainMenu As MenuStrip
    Public Shared ToolStripStatusLabel4 As New ToolStripStatusLabel
    Public Shared BtnCancel As ToolStripItem
    Public Shared warnFrm95 As Form
    Public Shared FrmSelectCurve As frm_SelectCurve
    ''' <summary>The curve chosen in FrmSelectCurve.</summary>
    Public Shared selectCurve As New frm_SelectCurve.Curve
#End Region

#Region "控制器"
    Public Shared ContrConfigName As String = ""
    Public Shared ContrMonitorName As String = ""
    Public Shared CurrentDiffName As String = ""
    Public Shared MainConnContrType As String = ""
    Public Shared ShowConnContrType As String = ""
    Public Shared ContrMonitorSofVersionInt, ContrMonitorHardVersionInt As UInt16
    Public Shared ContrMonitorSofVersionIntShow, ContrMonitorHardVersionIntShow As UInt16
    Public Shared ContrMonitorSofVersionDate As String = ""
    Public Shared ContrMonitorSofVersionDateShow As String = ""
    Public Shared ContrMonitorHardVersionDate As String = ""
    Public Shared ContrMonitorHardVersionDateShow As String = ""

    ''' <summary>
    ''' The model name for the type code a fire-pump controller reports (register 9915 main, 9916
    ''' display). The numbering is this program's own: 1 FPC1000M, 2 FPC1000T, 3 FPC2000M, 4 FPC1000D,
    ''' 5 FPC2000D; any other code gives "".
    ''' </summary>
    Public Shared Function getContrType(ByVal Code As UInt16) As String
        Dim names() As String = {"", "FPC1000M", "FPC1000T", "FPC2000M", "FPC1000D", "FPC2000D"}
        If Code < names.Length Then Return names(Code)
        Return ""
    End Function
    Public Shared PicDataFPC1000D() As Byte = New Byte() {}
    Public Shared AlarmType As _AlarmType
    ''' <summary>The alarm state the polling loops show; each family names the states its own way.</summary>
    Public Enum _AlarmType
        Off = 0 : O = 0 : None = 0 : null = 0 : No_Alarm = 0 : 正常 = 0 : 无报警 = 0 : wujinggao = 0 : [Continue] = 0
        Warning = 1 : Alarm = 1 : 警告 = 1 : 报警 = 1 : gaojing = 1 : 故障报警 = 1
        Shutdown = 2 : [Stop] = 2 : Sd = 2 : 紧急停机 = 2 : 停机报警 = 2 : 关机故障 = 2 : tingji = 2 : shengao = 2
        Trip = 3 : TripStop = 3 : 跳闸停机 = 3 : 分闸 = 3 : 跳闸 = 3 : tiaozha = 3
        TrpNoSdAlm = 3 : 减载 = 4 : 卸载 = 5 : 锁定跳闸 = 6 : SafetyShutdown = 7 : CommTrip = 7 : SafetyTrip = 8 : CommTripNoSdAlm = 8 : Block = 9 : CommBlock = 9
    End Enum
#End Region

#Region "语言"
    Public Shared Language As _Language
    ''' <summary>Simplified Chinese 0, English 1, Traditional Chinese 2 (as FrmMain stores it in InitValue(1)); the parts spell the members in many ways.</summary>
    Public Enum _Language
        Chinese = 0 : 简体中文 = 0 : 中文 = 0 : C = 0 : CN = 0 : zh_CN = 0 : CH = 0 : SimpleChinese = 0 : SimpChinese = 0 : _CN = 0 : CHN = 0
        Language_Chinese = 0 : Chinese_S = 0 : L_SChinese = 0 : C_CN = 0 : _中文简体 = 0 : Str_Language_C = 0 : Chs = 0 : CHINESES = 0 : eSimpChinese = 0
        SC = 0 : Chi = 0 : Simplified_Chinese = 0 : _CH = 0 : _0_chinese = 0 : SimplifiedChinese = 0 : ChineseSimpleLanguage = 0 : Chinese_Simple = 0
        SIMPLIFIED = 0 : Sim_Chinese = 0 : Chinese_Simp = 0 : 语言_中文 = 0 : simple_Chinese = 0 : CH_s = 0 : Chinese_ = 0 : Dialect_C = 0 : Language_C = 0
        S_Chinese = 0 : Language_CHN = 0 : Simpilified = 0 : 中文简体 = 0 : SimpChin = 0 : H_Chinese = 0 : Ch_ = 0
        English = 1 : 英文 = 1 : eEnglish = 1
        TW = 2 : 繁体中文 = 2 : TraditionalChinese = 2 : Taiwan = 2 : 繁体 = 2 : zh_TW = 2 : TradChinese = 2 : _TW = 2 : 繁體中文 = 2 : Taiwanese = 2
        Language_Taiwan = 2 : L_TChinese = 2 : T_Chinese = 2 : Traditional_Chinese = 2 : Chinese_Tr = 2 : CHT = 2 : Chinese_F = 2 : _繁體中文 = 2
        Language_TW = 2 : Str_Language_TW = 2 : TWN = 2 : T = 2 : Traditional = 2 : Tradition_Chinese = 2 : eTaiwan = 2 : TC = 2 : TraditionalC = 2
        FanTi = 2 : Chinese_T = 2 : Tra = 2 : ChineseTW = 2 : Other = 2 : zh_hk = 2 : Trandition = 2 : _2_traditional = 2 : TR = 2
        ChineseComplexLanguage = 2 : Chinese_Tradition = 2 : CHFT = 2 : Tra_Chinese = 2 : HongKong = 2 : TradChainese = 2 : TW_ = 2 : TAIYU = 2
        Chinese_Trad = 2 : 语言_繁体 = 2 : TraChinese = 2 : TChinese = 2 : TradityenChinese = 2 : Tradition = 2 : CH_T = 2 : Taiwanese_ = 2
        Dialect_T = 2 : TWChinese = 2 : Chinese_fan = 2 : ChineseT = 2 : ChineseFanTi = 2 : 中文繁体 = 2 : TradChin = 2 : TransChinese = 2
        TradionalChinese = 2 : TRCHINESE = 2 : Chinese_TW = 2 : F_Chinese = 2 : Chinese_Fantizi = 2
    End Enum
#End Region

#Region "控制器模型"
    Public Sub New()
    End Sub

    ''' <summary>Fills the main window's tree with this model's pages.</summary>
    Public Overridable Sub LoadTree(ByRef TV As TreeView)
    End Sub
    ''' <summary>One step of this model's polling loop, run by the main window's timer.</summary>
    Public Overridable Sub Main_Cycle()
    End Sub
    ''' <summary>Opens the page of the selected tree node.</summary>
    Public Overridable Sub TreeViewEvents(ByVal e As TreeViewEventArgs)
    End Sub
    Public Overridable Function SaveFile(ByVal FileName As String) As Boolean
        Return False
    End Function
    Public Overridable Function LoadFile(ByVal FileName As String) As Boolean
        Return False
    End Function
    ''' <summary>Converts a configuration file of an older model into this one.</summary>
    Public Overridable Function ConvertConfigFile(ByVal Filename As String, ByVal tempStr As String) As Boolean
        Return False
    End Function
#End Region

End Class
