' Holds the program-wide state that the other code shares through module-level fields:
' configuration and real-time word arrays, one serial port, LCD and font bitmaps, language and
' font strings, the request flags in the Cmd structure, and the enums and constants used to index
' that data. Nothing here runs except field initialisers. Arrays declared without a size stay
' Nothing until other code assigns them, while sized arrays and New objects exist as soon as the
' module is first touched. GSM.ReadValueDes and GSM.WriteValueDes index IndataConfig directly, so
' it must be filled before they run.
Imports System.Windows.Forms
Imports System.Threading
Imports NorleNix
Imports System.IO.Ports
Public Module Define
    ''' <summary>
    ''' Declared without New, so it is Nothing until assigned, unlike CurrentMonitorContr below,
    ''' which gets an instance when the module initialises.
    ''' </summary>
    Public CurrentContr As NorleNix.Common

    Public CurrentMonitorContr As New NorleNix.Common
    ''' <summary>
    ''' These five arrays have no bounds here and stay Nothing until ReDim'd or assigned, so
    ''' indexing one first raises NullReferenceException.
    ''' </summary>
    Public InitConfig() As UInt16
    ''' <summary>
    ''' GSM reads word 144, and GSM.WriteValueDes writes word 208 onward; its clearing path always
    ''' reaches index 227, so this array needs at least 228 words before that call.
    ''' </summary>
    Public IndataConfig() As UInt16
    Public ModConfig() As UInt16
    Public RealTimeData() As UInt16
    Public BitData() As UInt16

    ''' <summary>
    ''' VB bounds are upper indices, so this array has 104 words (0–103), and RealTimeData_AIN8
    ''' below has 8.
    ''' </summary>
    Public RealTimeSync(103) As UInt16
    Public ReadSyncFlag As Boolean = False
    Public RealTimeData_AIN8(7) As UInt16

    Public Curve_Type As Byte
    Public Curve_Caption As String
    Public Curve_CommBox As ComboBox

    Public ReadWriteFlag As Boolean
    Public Tmr_Rxd_Flag As Boolean

    Public CRCL, CRCH As Byte
    Public InData() As UInt16

    Public ModAddr As Byte
    Public ModAddr1 As Byte

    ''' <summary>
    ''' A single SerialPort created when the module initialises; it stays closed until some caller
    ''' opens it, and every user of Define shares this one instance.
    ''' </summary>
    Public COM As New SerialPort

    ''' <summary>
    ''' Sizes are upper bounds plus one: 88 bytes here, and the tables below are 1024×24 (Hzk),
    ''' 246×12 (Ezk), 512×24 (Tzk) and 512×12 (Qzk) bytes, so their rows are 24 or 12 bytes wide.
    ''' </summary>
    Public LCD_Buffer(87) As Byte
    Public Hzk(1023, 23) As Byte
    Public Ezk(245, 11) As Byte

    Public Tzk(511, 23) As Byte
    Public Qzk(511, 11) As Byte

    Public OtherStrWord As String '不需要转unicode的英文字库字符串
    Public OtherStrAsc As String 'ASICII
    Public LabelStrWord As String '温度、转速单位ASICII字库字符串
    Public MenuString As String
    Public OtherStrWordUcode As String '不需要转unicode的英文字库字符串 unicode
    Public OtherStrAscUcode As String 'ASICII unicode
    Public LabelStrWordUcode As String '温度、转速单位ASICII字库字符串 unicode
    Public StrWordUcode As String

    ''' <summary>
    ''' 272 rows of 60 bytes, 16320 bytes in all.
    ''' </summary>
    Public PicData(271, 59) As Byte

    Public StrWord As String
    Public WorkNum As Byte
    Public DelayDisplayTime As Byte
    Public ReadWriteOneOnly As Boolean = False
    ''' <summary>
    ''' WithEvents lets the Handles clause on fr_MouseEnter attach to this Form, which is created
    ''' when the module initialises.
    ''' </summary>
    Public WithEvents fr As New Form
    Public InputFlag As Boolean = True
    Public ZK_Num_HZ As Integer 'unicode 中文字库数量
    Public ZK_Num_OHZ As Integer '其他非中文字库数量
    Public ZK_Num_OASC As Integer '其他非ASICII字库数量
    Public ZK_Num_Label As Integer '温度转速标签字库数量
    
    Public EventLog(,) As String
    Public GetName() As String
    Public GetActionName() As String
    Public GetValue() As String
    ''' <summary>
    ''' Cmd is a Structure, so this field starts with every member False or 0; members must be set
    ''' through ComCmd itself, because copying it into a local gives an independent copy.
    ''' </summary>
    Public ComCmd As Cmd
    ''' <summary>
    ''' The last three members repeat the first three values explicitly, so Language.Eng and
    ''' Language.英文 are both 1 and compare equal.
    ''' </summary>
    Public Enum Language
        简体中文
        英文
        繁体中文
        Sim_Chinese = 0 : Eng = 1 : Trad_Chinese = 2   ' the names FrmMain.Ports and Common use
    End Enum
    ''' <summary>
    ''' Stored as Byte. The members count 0–4 in order, and 总数 falls at 5, the number of actions
    ''' before it.
    ''' </summary>
    Public Enum Action As Byte
        报警停机
        跳闸停机
        不停机
        警告
        指示
        总数
    End Enum

    ''' <summary>
    ''' Members count from 0: module 1 sensors 15–24 are 0–9 and module 2 sensors 15–24 are 10–19.
    ''' For example, 扩展AIN24模块2可编程传感器17 is 10 + (17 − 15) = 12, and 总数 is 20.
    ''' </summary>
    Public Enum FlexibleSensor_Num
        扩展AIN24模块1可编程传感器15
        扩展AIN24模块1可编程传感器16
        扩展AIN24模块1可编程传感器17
        扩展AIN24模块1可编程传感器18
        扩展AIN24模块1可编程传感器19
        扩展AIN24模块1可编程传感器20
        扩展AIN24模块1可编程传感器21
        扩展AIN24模块1可编程传感器22
        扩展AIN24模块1可编程传感器23
        扩展AIN24模块1可编程传感器24

        扩展AIN24模块2可编程传感器15
        扩展AIN24模块2可编程传感器16
        扩展AIN24模块2可编程传感器17
        扩展AIN24模块2可编程传感器18
        扩展AIN24模块2可编程传感器19
        扩展AIN24模块2可编程传感器20
        扩展AIN24模块2可编程传感器21
        扩展AIN24模块2可编程传感器22
        扩展AIN24模块2可编程传感器23
        扩展AIN24模块2可编程传感器24

        总数

    End Enum
    ''' <summary>
    ''' Sensors 1–8 take values 0–7, so sensor n maps to n − 1, and 总数 is 8.
    ''' </summary>
    Public Enum FlexibleSensor_Num8
        扩展AIN8模块可编程传感器1
        扩展AIN8模块可编程传感器2
        扩展AIN8模块可编程传感器3
        扩展AIN8模块可编程传感器4
        扩展AIN8模块可编程传感器5
        扩展AIN8模块可编程传感器6
        扩展AIN8模块可编程传感器7
        扩展AIN8模块可编程传感器8
        总数
    End Enum
    ''' <summary>
    ''' The values ascend from 26 to 3306, and PY_SUM below repeats the last one, HGM7200_PY32.
    ''' </summary>
    Public Const HGM7200_PY1 = 26 '传感器1
    Public Const HGM7200_PY2 = 39 '传感器2
    Public Const HGM7200_PY3 = 77 '开关量处理
    Public Const HGM7200_PY4 = 116 '输出口调节
    Public Const HGM7200_PY5 = 135 '告警动作
    Public Const HGM7200_PY6 = 142 '模拟量输入
    Public Const HGM7200_PY7 = 152 '其他参数
    Public Const HGM7200_PY8 = 259 '编程告警及其他参数
    Public Const HGM7200_PY9 = 277 '编程告警
    Public Const HGM7200_PY10 = 504 '显示页面
    Public Const HGM7200_PY11 = 699 '通讯口
    Public Const HGM7200_PY12 = 885 '运行选项
    Public Const HGM7200_PY13 = 895 '以太网
    Public Const HGM7200_PY14 = 905 '节能
    Public Const HGM7200_PY15 = 915 '自动排放
    Public Const HGM7200_PY16 = 934 '蓄电池
    Public Const HGM7200_PY17 = 949 '燃油校正
    Public Const HGM7200_PY18 = 973 '模拟量输出口
    Public Const HGM7200_PY19 = 1077 '报警动作设定
    Public Const HGM7200_PY20 = 1083 '预警动作设定
    Public Const HGM7200_PY21 = 1173 '功能选择
    Public Const HGM7200_PY22 = 1198 '红外遥控设置
    Public Const HGM7200_PY23 = 1262 '电网配置
    Public Const HGM7200_PY24 = 1343 '时间设定
    Public Const HGM7200_PY25 = 1585 '逻辑功能块
    Public Const HGM7200_PY26 = 1619 'RTC Timer
    Public Const HGM7200_PY27 = 2057 '扩展CANBUS设置
    Public Const HGM7200_PY28 = 2495 '图形拷贝
    Public Const HGM7200_PY29 = 2500 '图形位置
    Public Const HGM7200_PY30 = 2600 '配置编辑
    Public Const HGM7200_PY31 = 2960 'GSM设置
    Public Const HGM7200_PY32 = 3306 '扩展AIN8模块

    Public Const PY_SUM = 3306

    ''' <summary>
    ''' Seven keys, paired by index with the seven InitValue slots declared next, since InitValue(6)
    ''' has bounds 0–6.
    ''' </summary>
    Public InitStr() As String = {"模块", "语言", "端口", "技术员1", "技术员2", "工程师", "Update"}
    Public InitValue(6) As String
    ''' <summary>The InitValue slots by name, in InitStr's order (模块, 语言, 端口).</summary>
    Public Enum EnumIni
        Contr = 0
        language = 1
        ComRecord = 2
    End Enum
    ''' <summary>BitData word of the common alarms (bit 1 shutdown, 2 warning, 3 trip and stop, 4 trip).</summary>
    Public Enum _DemoDataINI
        IniAlarm = 0
    End Enum
    ''' <summary>RealTimeData words: 170 the controller's model code (non-zero once synchronised), 171 its software version.</summary>
    Public Enum _realtime
        ConfigNum = 170
        SoftVer = 171
    End Enum
    Public PortShowSelectItemStr As String = ""
    Public OperatePW(1, 1) As String
    Public OperatePower As Byte
    Public CloseForm As String
    Public USB_Com As Boolean
    Public KeyName As String
    ''' <summary>
    ''' Both flags start at 1 rather than the Byte default of 0.
    ''' </summary>
    Public RemoteContorlFlag As Byte = 1
    Public CancelFlag As Byte = 1
    Public ContorlType As UInt16
    Public SpeedFlag As Boolean = True
    Public ActionType() As String
    Public ControlTypeFlag As Boolean = False
    Public SensorIndex As Byte
    Public InputIndex As Byte
    Public ByteNum As String = ""
    Public Wi As Int16 = 0
    Public Si As Int16 = 0
    Public Oi As Int16 = 0
    Public Qi As Int16 = 0
    Public ReturnFlag As Boolean

    ''' <summary>
    ''' Groups request flags into one value type. Members are Boolean except RemoteControl and
    ''' RData, which are Byte, and WriteJZData, which is UInt32.
    ''' </summary>
    Public Structure Cmd
        Public RConfig As Boolean
        Public WConfig As Boolean
        Public RemoteControl As Byte
        Public RData As Byte
        Public RModeConfig As Boolean
        Public RLCDDisPlay As Boolean
        Public ClrEventLog As Boolean
        Public ReadEventLog As Boolean
        Public ReadJZData As Boolean
        Public WriteJZData As UInt32
        Public WriteFlag As Boolean
        Public WriteChars As Boolean
        Public WriteLangString As Boolean
        Public ReadUcode As Boolean
        Public WritePLC As Boolean
        Public ReadPLC As Boolean
        Public ReadPLCDebugData As Boolean
        Public WritePicture As Boolean

    End Structure
    Public JZSJData() As UInt16
    ''' <summary>
    ''' Both brushes are created once and shared, so changing their Color changes every later fill
    ''' that uses them.
    ''' </summary>
    Public LcdBackColor As New System.Drawing.SolidBrush(Color.GreenYellow)
    Public LcdFontColor As New System.Drawing.SolidBrush(Color.Black)
    Public JZDataBuf() As UInt32
    ''' <summary>
    ''' Every field is a String, so each is Nothing until set. The groups are 传感器 1–5, 开关量输入口 1–13,
    ''' 维护 1–3, 扩展输入口 1–16, AIN24 module 1 and 2 sensors 15–24 in FlexibleSensor_Num order, 函数 1–20,
    ''' one GSM field, AIN8 sensors 1–8 in FlexibleSensor_Num8 order, and eight EXP_AIN8_Normal
    ''' entries.
    ''' </summary>
    Public Structure _Config_string
        Public 传感器1字符串 As String
        Public 传感器2字符串 As String
        Public 传感器3字符串 As String
        Public 传感器4字符串 As String
        Public 传感器5字符串 As String
        Public 开关量输入口1显示字符串 As String
        Public 开关量输入口2显示字符串 As String
        Public 开关量输入口3显示字符串 As String
        Public 开关量输入口4显示字符串 As String
        Public 开关量输入口5显示字符串 As String
        Public 开关量输入口6显示字符串 As String
        Public 开关量输入口7显示字符串 As String
        Public 开关量输入口8显示字符串 As String
        Public 开关量输入口9显示字符串 As String
        Public 开关量输入口10显示字符串 As String
        Public 开关量输入口11显示字符串 As String
        Public 开关量输入口12显示字符串 As String
        Public 开关量输入口13显示字符串 As String
        Public 维护1报警显示字符串 As String
        Public 维护2报警显示字符串 As String
        Public 维护3报警显示字符串 As String
        Public 扩展输入口1显示字符串 As String
        Public 扩展输入口2显示字符串 As String
        Public 扩展输入口3显示字符串 As String
        Public 扩展输入口4显示字符串 As String
        Public 扩展输入口5显示字符串 As String
        Public 扩展输入口6显示字符串 As String
        Public 扩展输入口7显示字符串 As String
        Public 扩展输入口8显示字符串 As String
        Public 扩展输入口9显示字符串 As String
        Public 扩展输入口10显示字符串 As String
        Public 扩展输入口11显示字符串 As String
        Public 扩展输入口12显示字符串 As String
        Public 扩展输入口13显示字符串 As String
        Public 扩展输入口14显示字符串 As String
        Public 扩展输入口15显示字符串 As String
        Public 扩展输入口16显示字符串 As String

        Public 扩展AIN24模块1可编程传感器15显示字符串 As String
        Public 扩展AIN24模块1可编程传感器16显示字符串 As String
        Public 扩展AIN24模块1可编程传感器17显示字符串 As String
        Public 扩展AIN24模块1可编程传感器18显示字符串 As String
        Public 扩展AIN24模块1可编程传感器19显示字符串 As String
        Public 扩展AIN24模块1可编程传感器20显示字符串 As String
        Public 扩展AIN24模块1可编程传感器21显示字符串 As String
        Public 扩展AIN24模块1可编程传感器22显示字符串 As String
        Public 扩展AIN24模块1可编程传感器23显示字符串 As String
        Public 扩展AIN24模块1可编程传感器24显示字符串 As String

        Public 扩展AIN24模块2可编程传感器15显示字符串 As String
        Public 扩展AIN24模块2可编程传感器16显示字符串 As String
        Public 扩展AIN24模块2可编程传感器17显示字符串 As String
        Public 扩展AIN24模块2可编程传感器18显示字符串 As String
        Public 扩展AIN24模块2可编程传感器19显示字符串 As String
        Public 扩展AIN24模块2可编程传感器20显示字符串 As String
        Public 扩展AIN24模块2可编程传感器21显示字符串 As String
        Public 扩展AIN24模块2可编程传感器22显示字符串 As String
        Public 扩展AIN24模块2可编程传感器23显示字符串 As String
        Public 扩展AIN24模块2可编程传感器24显示字符串 As String

        Public 函数1显示字符串 As String
        Public 函数2显示字符串 As String
        Public 函数3显示字符串 As String
        Public 函数4显示字符串 As String
        Public 函数5显示字符串 As String
        Public 函数6显示字符串 As String
        Public 函数7显示字符串 As String
        Public 函数8显示字符串 As String
        Public 函数9显示字符串 As String
        Public 函数10显示字符串 As String
        Public 函数11显示字符串 As String
        Public 函数12显示字符串 As String
        Public 函数13显示字符串 As String
        Public 函数14显示字符串 As String
        Public 函数15显示字符串 As String
        Public 函数16显示字符串 As String
        Public 函数17显示字符串 As String
        Public 函数18显示字符串 As String
        Public 函数19显示字符串 As String
        Public 函数20显示字符串 As String
        Public GSM站点信息 As String

        Public 扩展AIN8模块可编程传感器1显示字符串 As String
        Public 扩展AIN8模块可编程传感器2显示字符串 As String
        Public 扩展AIN8模块可编程传感器3显示字符串 As String
        Public 扩展AIN8模块可编程传感器4显示字符串 As String

        Public 扩展AIN8模块可编程传感器5显示字符串 As String
        Public 扩展AIN8模块可编程传感器6显示字符串 As String
        Public 扩展AIN8模块可编程传感器7显示字符串 As String
        Public 扩展AIN8模块可编程传感器8显示字符串 As String

        Public EXP_AIN8_Normal_1 As String
        Public EXP_AIN8_Normal_2 As String
        Public EXP_AIN8_Normal_3 As String
        Public EXP_AIN8_Normal_4 As String
        Public EXP_AIN8_Normal_5 As String
        Public EXP_AIN8_Normal_6 As String
        Public EXP_AIN8_Normal_7 As String
        Public EXP_AIN8_Normal_8 As String


    End Structure

    Public Config_string As _Config_string
    Public WStrWordUcodeFlag As Boolean
    Public IfWriteConfig As Boolean
    Public FirstConnect As Boolean
    Public WriteSync As Boolean = False
    Public WriteFlashZK_OK As Boolean
    Public isLoadPicture As Boolean
    ''' <summary>
    ''' ConfigControl is created at module initialisation, while MonitoringControl, declared without
    ''' New, stays Nothing until assigned.
    ''' </summary>
    Public ConfigControl As New Controller
    Public MonitoringControl As Controller
    Public NowWriteZK As Boolean = False
    Public Click_OnLineUpdate As Boolean = False
    ''' <summary>
    ''' Both start at value 0, the first member of their enum.
    ''' </summary>
    Public FlexSensor As FlexibleSensor_Num
    Public FlexSensor8 As FlexibleSensor_Num8

    Public Sub fr_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles fr.MouseEnter

    End Sub
   
#Region "多功能传感器显示"
   
    Public ReadAIN24Flag As Boolean = False '读24模块标志位
    Public ReadAIN8Flag As Boolean = False '读8路小板AI标志位
    ''' <summary>
    ''' Upper bounds again: 27 and 31 UInt32 entries here, then 9 and 6 UInt16 entries in the E01
    ''' arrays.
    ''' </summary>
    Public AIN24_RValue(26) As UInt32 '实时值原始信息
    Public AIN24_RXishu(30) As UInt32 '系数原始信息
    Public E01_RValue(8) As UInt16 '实时值原始信息
    Public E01_RXishu(5) As UInt16 '系数原始信息

    Public CurrentMonitorModuleName As String '现场装置模块名
    Public CurrentMonitorModuleVer As String '现场装置版本号
    Public ErrorFunNumFlag As Boolean = False

#End Region
#Region "语言选择"
    Public LanguageNameStr As String
    Public LanguagePath As String
    Public WriteChinese As Boolean
    Public WriteOther As Boolean

#End Region
    Public ConfigIndex As Byte
    ' Picture upload progress: phase, offset and count (ComCheck starts them again).
    Public photoUpPhase As Integer
    Public PhotoUpO As Integer
    Public PhotoUpNum As Integer
    Public AIN24_15_19(9) As UInt16

    Public OtherContr As Boolean
   


End Module
