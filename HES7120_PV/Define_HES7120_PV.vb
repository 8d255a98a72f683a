' Holds the program's shared definitions and global state. Enums number curve kinds, event-record
' fields and expansion-module sensor channels, structures group curve, string and record data, and
' public fields can be read and written directly by any code in the project. The module has no
' methods, so nothing here enforces an order of use, and whichever code sets a field first decides
' what later readers see. Arrays declared without a size, such as InData, JZDataBuf and
' EventRecord, stay Nothing until some code allocates them, and indexing them before that throws.
Imports System.Drawing
Module Define_HES7120_PV
    ''' <summary>
    ''' Members take implicit values from 0, so 温度 is 0 and 功率曲线 is 5; stored numbers follow this
    ''' order, so inserting a member shifts every later value.
    ''' </summary>
    Enum _Curve_Type
        温度
        油压
        液位
        功率变送器
        角度
        功率曲线
    End Enum

    ''' <summary>
    ''' Numbered the same way, 0 for 自定义电阻曲线 up to 5 for 功率曲线光辐射照度.
    ''' </summary>
    Enum _Curve_DefineName
        自定义电阻曲线
        自定义4_20mA
        自定义0_5V
        自定义电流电压曲线
        功率曲线温度
        功率曲线光辐射照度

    End Enum

    ''' <summary>
    ''' A value type, so assigning CurveDefine to another variable copies its fields, and changing
    ''' the copy leaves the module-level CurveDefine unchanged; Curve_Index is a Byte and holds only
    ''' 0 to 255.
    ''' </summary>
    Structure _CurveDefine
        Dim CurBigConfig As BigConfig
        Dim Curve_Pro As Boolean '/////////曲线属性////////
        Dim Curve_Pro_BaseX As Integer '/////////曲线起始点H//////////
        Dim Curve_Pro_BaseY As Integer '/////////曲线起始点L/////////
        Dim Curve_Type As _Curve_Type '/////曲线类型////////
        Dim Curve_User As Boolean '/////////自定义////////////
        Dim Curve_DefineName As _Curve_DefineName '//////曲线功能类型//////
        Dim Curve_Index As Byte '/////////////曲线序号//////////
        Dim Curve_Name As String '////////曲线名称///////////
        Dim Curve_Caption As String    '/////曲线描述//////
        Dim ProgramSensorID As Integer '/////////对应可编程传感器的通道号////////
    End Structure
    ''' <summary>
    ''' Holds twelve separate strings, five for sensors and seven for inputs; IndataValue_Strings
    ''' and ModValue_Strings are two independent instances, and each string is Nothing until
    ''' assigned.
    ''' </summary>
    Structure _Config_string
        Public 传感器1字符串 As String
        Public 传感器2字符串 As String
        Public 传感器3字符串 As String
        Public 传感器4字符串 As String
        Public 传感器5字符串 As String
        Public 输入口1显示字符串 As String
        Public 输入口2显示字符串 As String
        Public 输入口3显示字符串 As String
        Public 输入口4显示字符串 As String
        Public 输入口5显示字符串 As String
        Public 输入口6显示字符串 As String
        Public 输入口7显示字符串 As String
    End Structure
    ''' <summary>
    ''' Every flag in ComCmd_Loc starts False, because a structure of Booleans is zero-initialized.
    ''' </summary>
    Structure Cmd_Loc
        Dim ReadExpConfig As Boolean
        Dim ReadAIN24Config As Boolean      '110924
        Dim EditPLC As Boolean
        Dim ReadAIN16_M02Config As Boolean '20150818
        Dim ReadAIN8Config As Boolean    '20180914
        '20161028
        Dim RestoreCharacterDB As Boolean
        '20171103
        Dim RestoreStandardCharDB As Boolean
    End Structure

    ''' <summary>
    ''' WorkNum and RemoteContorlFlag are Bytes preset to 1, so they can only hold 0 to 255.
    ''' </summary>
    Public WorkNum As Byte = 1 '/////////////////工作模式号///////////////
    Public RemoteContorlFlag As Byte = 1
    Public ReadWriteFlag As Boolean
    Public InData() As UShort
    Public Tmr_Rxd_Flag As Boolean
    Public ReadModdataCount As Integer
    Public ComCmd_Loc As Cmd_Loc
    ''' <summary>
    ''' A VB array bound is the highest index, so RealTimeByteData has 57 elements (0 to 56),
    ''' RealTimeData 217, RealTimeDateExp 13 and JZSJData 45.
    ''' </summary>
    Public RealTimeByteData(56) As UShort '///////////实时状态数据//////////
    Public RealTimeData(216) As UShort
    Public RealTimeDateExp(12) As UShort
    Public JZSJData(44) As UShort '///////////基准数据///////////////
    ''' <summary>
    ''' ByteNum starts as an empty string, while string fields below declared without an initializer
    ''' start as Nothing, so calling string methods on those needs a Nothing check first.
    ''' </summary>
    Public ByteNum As String = ""

    Public NowWriteZK As Boolean = False '正在写字库
    Public ReadValueFlag As Boolean = False

    Public LanguageNameStr As String
    Public LanguagePath As String
    Public JZDataBuf() As Long

    Public IndataValue_Strings As _Config_string
    Public ModValue_Strings As _Config_string

    Structure Curve
        ''' <summary>
        ''' System.Drawing.Point stores X and Y as Integers, so curve coordinates hold whole numbers
        ''' only; Points is Nothing until assigned.
        ''' </summary>
        Dim Points() As Point '顺序排列，y为纵坐标（温度（压力）值），x为横坐标（电阻（电流）值）
        '温度曲线
    End Structure

    Public DisCurve As Curve


    Public CurveDefine As _CurveDefine
    ''' <summary>
    ''' The list is created when the module initializes, so it is empty rather than Nothing at first
    ''' use; the BigConfig_ fields below hold their type's default until assigned.
    ''' </summary>
    Public BigConfigList As New List(Of BigConfig) '/////////////大类配置列表/////////////
    Public OtherStrWord, OtherStrAsc, LabelStrWord, MenuString As String '//////////////字符串/////////////
    Public StrWord As String '//////////临时字符串//////
    Public OtherStrWordUcode, OtherStrAscUcode, LabelStrWordUcode, StrWordUcode As String '//////////////字符串/////////////
    Public WStrWordUcodeFlag As Boolean '//////////长度超四位的汉字字符串//////////
    Public WriteChinese As Boolean
    Public WriteOther As Boolean
    Public ReturnFlag As Boolean
    ''' <summary>
    ''' Starts at -1, a value no UShort such as ModPassword can hold, since a UShort ranges from 0
    ''' to 65535.
    ''' </summary>
    Public InputPassword As Integer = -1 '/////////输入密码/////
    Public TempContrPassword As String = "" '////临时密码////
    Public IFWriteContrPassword As Boolean '///////////提示是否写入密码/////////////
    Public ModPassword As UShort '///////////配置密码//////////
    Public ConstHZ_Str As String
    Public NewHZ_Str As String
    Public Flag_WriteNewWord As Boolean

#Region "大类"

    Public BigConfig_Bus As BigConfig
    Public BigConfig_Timer As BigConfig
    Public BigConfig_PVGenAC As BigConfig
    Public BigConfig_PVPower As BigConfig

    Public BigConfig_Switch As BigConfig
    Public BigConfig_Module As BigConfig
    Public BigConfig_Sensor As BigConfig

    Public BigConfig_Input As BigConfig
    Public BigConfig_Output As BigConfig
    Public BigConfig_IP As BigConfig
    Public BigConfig_Network As BigConfig

    Public BigConfig_Strings As BigConfig
    Public BigConfig_PVDC As BigConfig
    Public BigConfig_PVLoad As BigConfig
    Public BigConfig_Start As BigConfig
    Public BigConfig_Content1 As BigConfig
    Public BigConfig_Content2 As BigConfig
    Public BigConfig_Content3 As BigConfig
    Public BigConfig_Sync As BigConfig
    Public BigConfig_MasterSlaver As BigConfig
    '20120404 维护
    Public BigConfig_Maintenance As BigConfig
#End Region

#Region "事件序列"
    Public Const EventAddr As UInteger = 10000 '/////////////事件记录起始地址/////////
    Public Structure _EventRecord
        Dim EventType As String '//////事件类型/////
        Dim EventItem As String    '///////////事件描述///////
        Dim EventDate As String    '/////发生日期///////
        Dim EventTime As String '/////发生时间///////
        Dim MoreEvent_SmallAddr As UInteger '//////0xFFFF/3000///////
        Dim Remark As String '////////////备注//////////
    End Structure

    Public selectID As Integer
    Public EventRecord() As _EventRecord '///////////////事件记录////////////

    '----------------------------------------------------------
    Public Enum enum_MoreEventRecord_Big
        历史记录数目
        最新记录标号
        事件
        年月
        日时
        分秒
        总数
    End Enum

    ''' <summary>
    ''' Members run 0 to 29 in the same order as the thirty fields of _MoreEventRecord, so 总数 is 30;
    ''' for example PV_UA is 7 and 传感器1 is 17. In the enum above, 总数 is 6 by the same rule. Adding
    ''' an entry to only one of the two shifts their correspondence.
    ''' </summary>
    Public Enum enum_MoreEventRecord_Small
        母排UA
        母排UB
        母排UC
        母排UAB
        母排UBC
        母排UCA
        母排频率
        PV_UA
        PV_UB
        PV_UC
        PV_UAB
        PV_UBC
        PV_UCA
        PV_频率
        PV_A相电流
        PV_B相电流
        PV_C相电流
        传感器1
        传感器2
        传感器3
        传感器4
        传感器5
        电源电压
        PV_有功功率
        PV_无功功率
        母排有功功率
        母排无功功率
        母排A相电流
        母排B相电流
        母排C相电流
        总数
    End Enum

    Public Const MoreEventAddr As UInteger = 30000 '/////////////事件记录起始地址/////////
    Public Structure _MoreEventRecord
        Dim 母排UA As String
        Dim 母排UB As String
        Dim 母排UC As String
        Dim 母排UAB As String
        Dim 母排UBC As String
        Dim 母排UCA As String
        Dim 母排频率 As String
        Dim PV_UA As String
        Dim PV_UB As String
        Dim PV_UC As String
        Dim PV_UAB As String
        Dim PV_UBC As String
        Dim PV_UCA As String
        Dim PV_频率 As String
        Dim PV_A相电流 As String
        Dim PV_B相电流 As String
        Dim PV_C相电流 As String
        Dim 传感器1 As String
        Dim 传感器2 As String
        Dim 传感器3 As String
        Dim 传感器4 As String
        Dim 传感器5 As String
        Dim 电源电压 As String
        Dim PV_有功功率 As String
        Dim PV_无功功率 As String
        Dim 母排有功功率 As String
        Dim 母排无功功率 As String
        Dim 母排A相电流 As String
        Dim 母排B相电流 As String
        Dim 母排C相电流 As String
    End Structure

    ''' <summary>
    ''' Each entry carries the same thirty String fields, each Nothing until filled.
    ''' </summary>
    Public MoreEventRecord() As _MoreEventRecord '///////////////事件记录增加参数////////////
    Public MoreEventRecord_SmallAddr As UInteger
#End Region

#Region "模块可编程传感器"

    ''' <summary>
    ''' The final 总数 member equals the number of channels before it: 10 here, 12 for AIN16_M02, 3
    ''' for the 4_20mA outputs and 8 for AIN8, so a loop from 0 to 总数 - 1 visits each channel once.
    ''' Values start at 0 regardless of the digits in the names, so 扩展AIN24可编程传感器15 has value 0 and
    ''' 扩展AIN24可编程传感器24 has value 9.
    ''' </summary>
    Public Enum _FlexibleSensor_Num
        扩展AIN24可编程传感器15
        扩展AIN24可编程传感器16
        扩展AIN24可编程传感器17
        扩展AIN24可编程传感器18
        扩展AIN24可编程传感器19
        扩展AIN24可编程传感器20
        扩展AIN24可编程传感器21
        扩展AIN24可编程传感器22
        扩展AIN24可编程传感器23
        扩展AIN24可编程传感器24
        总数
    End Enum

    ''' <summary>
    ''' An enum field defaults to 0, which is the first member, 扩展AIN24可编程传感器15.
    ''' </summary>
    Public FlexSensor_Num As _FlexibleSensor_Num


    '/////////////////////////////////20150818 试验对象硬件改版//////////////////////////////////////////////////////////////////////////

    Public Enum _FlexSensor_AIN16_M02_Num
        扩展AIN16_M02可编程传感器1
        扩展AIN16_M02可编程传感器2
        扩展AIN16_M02可编程传感器3
        扩展AIN16_M02可编程传感器4
        扩展AIN16_M02可编程传感器5
        扩展AIN16_M02可编程传感器6
        扩展AIN16_M02可编程传感器7
        扩展AIN16_M02可编程传感器8
        扩展AIN16_M02可编程传感器9
        扩展AIN16_M02可编程传感器10
        扩展AIN16_M02_K分度传感器1
        扩展AIN16_M02_K分度传感器2
        总数
    End Enum

    ''' <summary>
    ''' Starts at 0, the first member, 扩展AIN16_M02可编程传感器1.
    ''' </summary>
    Public FlexSensor_AIN16_M02_Num As _FlexSensor_AIN16_M02_Num

    Public Enum _AIN16_M02_4_20mA_Num
        AIN16_M02_4_20mA输出1
        AIN16_M02_4_20mA输出2
        AIN16_M02_4_20mA输出3
        总数
    End Enum

    ''' <summary>
    ''' Starts at 0, AIN16_M02_4_20mA输出1; valid channel values are 0 to 2.
    ''' </summary>
    Public AIN16_M02_4_20mA_Num As _AIN16_M02_4_20mA_Num

    '/////////////////////////////////20180914 试验对象硬件改版 扩展AIN8 //////////////////////////////////////////////////////////////////////////
    Public Enum _FlexSensor_AIN8_Num

        扩展AIN8可编程传感器1
        扩展AIN8可编程传感器2
        扩展AIN8可编程传感器3
        扩展AIN8可编程传感器4
        扩展AIN8可编程传感器5
        扩展AIN8可编程传感器6
        扩展AIN8可编程传感器7
        扩展AIN8可编程传感器8
        总数
    End Enum

    ''' <summary>
    ''' Starts at 0, 扩展AIN8可编程传感器1; valid channel values are 0 to 7.
    ''' </summary>
    Public FlexSensor_AIN8_Num As _FlexSensor_AIN8_Num

#End Region

#Region "参数密码"
    '0xFFFD 参数密码是否正确 1为正确，0为不正确
    '0xFFFE 输入参数密码
    '0xFFFF 配置参数密码
#End Region

End Module
