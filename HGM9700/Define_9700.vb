' Module-level shared state for the 9700 tool, with no methods. It holds communication flags,
' register buffers, text buffers, password state, event-record structures, sensor and curve
' selectors, and configuration-group holders. Any code in the project can read or reassign these
' public members directly, so values persist between calls until changed. Several enums end with a
' 总数 member whose value equals the count of entries before it, so it can serve as a length or loop
' bound.
Imports NorleNix

Public Module Define_9700

    '设置操作----->485是否可写
    Public ReadWriteFlag As Boolean


    '显示需要的数据数组
    Public InData() As UShort


    Public Tmr_Rxd_Flag As Boolean  '接收标志

    Public ReadModdataCount As Integer '读多个数据包数

    ''' <summary>
    ''' Declared without bounds, so this array is Nothing until it is ReDim'd or assigned. Indexing
    ''' it before then throws.
    ''' </summary>
    Public JZDataBuf() As Long  '校准数据

    '其它字符串数据
    Public OtherStrWord As String
    Public OtherStrAsc As String

    '标签字符串
    Public LabelStrWord As String

    '菜单字符串
    Public MenuString As String

    '字符串
    Public StrWord As String
    Public OtherStrWordUcode As String
    Public OtherStrAscUcode As String
    Public LabelStrWordUcode As String
    Public StrWordUcode As String

    Public WStrWordUcodeFlag As Boolean


    '串口通信
    Public ComCmd_Loc As Cmd_Loc

    ''' <summary>
    ''' Starts at 1 rather than 0, so one unit is assumed until something reassigns it.
    ''' </summary>
    Public WorkNum As Byte = 1  '机组数量，多机互联

    '读写汉字库标志
    Public WriteChinese, WriteOther As Boolean

    '命令模式
    Public RemoteContorlFlag As Byte = 1 '自动

    '返回控制
    Public ReturnFlag As Boolean = False

    '过程数据
    Public Config_string As _Config_string

    '设置模块密码
    Public IFWriteContrPassword As Boolean
    Public ModPassword As UShort
    Public TempContrPassword As String = ""
    Public InputPassword As Integer = -1


    '################实时数据，按位读取##################
    Public RealTimeByteData(154) As UShort
    Public RealTimeData(410) As UShort
    Public RealTimeDateExp(12) As UShort
    Public JZSJData(52) As UShort

#Region "事件记录相关定义"
    '事件记录
    Public Const EventAddr As UInt32 = 10000  '事件地址
    ''' <summary>
    ''' Unsized, like MoreEventRecord below. Both must be ReDim'd before any element is read or
    ''' written.
    ''' </summary>
    Public EventRecord() As _EventRecord
    Public selectID As Integer '所选择的记录ID

    Public MoreEventRecord() As _MoreEventRecord
    Public MoreEventRecord_SmallAddr As UInt32  '事件小地址

    Public Const MoreEventAddr As UInt32 = 30000

#End Region

#Region "异型变量定义"

#Region "传感器类型"
    Public SensorType As _SensorType
    '传感器类型
    Public Enum _SensorType

        ''' <summary>
        ''' NormalSensor is 0, so an unassigned SensorType reads as a normal sensor. EXPAIN24_1,
        ''' EXPAIN24_2 and EXPAIN8 follow as 1, 2 and 3.
        ''' </summary>
        NormalSensor = 0
        EXPAIN24_1
        EXPAIN24_2
        EXPAIN8
    End Enum

    Public FlexSensor_Num As _FlexibleSensor_Num

    ''' <summary>
    ''' Members run 0 to 9 for sensors 15 through 24, so 总数 equals 10.
    ''' </summary>
    Public Enum _FlexibleSensor_Num
        扩展AIN24可编程传感器15 = 0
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


    Public FlexSensor8 As _FlexibleSensor_Num8
    ''' <summary>
    ''' Members run 0 to 7 for sensors 1 through 8, so 总数 equals 8.
    ''' </summary>
    Public Enum _FlexibleSensor_Num8
        扩展AIN8可编程传感器1 = 0
        扩展AIN8可编程传感器2
        扩展AIN8可编程传感器3
        扩展AIN8可编程传感器4
        扩展AIN8可编程传感器5
        扩展AIN8可编程传感器6
        扩展AIN8可编程传感器7
        扩展AIN8可编程传感器8
        总数
    End Enum


#End Region

    ''' <summary>
    ''' Points inside this structure is Nothing until an array is assigned to it.
    ''' </summary>
    Public DisCurve As Curve

    Public CurveDefine As _CurveDefine

    '多机互联时，其他机组发电电压数据
    Public MultiGenSetData(0) As UShort

#End Region

    Public NowWriteZK As Boolean = False

    Public ReadValueFlag As Boolean = False

    Public ByteNum As String = ""

    ''' <summary>
    ''' All five flags start False because ComCmd_Loc is a value-type field that nothing in this
    ''' module initialises.
    ''' </summary>
    Public Structure Cmd_Loc
        Public ReadExpConfig As Boolean
        Public ReadAIN8Config As Boolean
        Public ReadAIN24Config As Boolean
        Public EditPLC As Boolean
        Public ReadMultiGenSet As Boolean
    End Structure

    Public Structure _Config_string
        Public 传感器1字符串 As String
    End Structure

    Public Structure Curve
        Public Points() As Point
    End Structure

    Public Structure _CurveDefine
        Public Curve_Pro As Boolean
        Public Curve_Pro_BaseX As Integer
        Public Curve_Pro_BaseY As Integer
        Public Curve_Type As _Curve_Type
        Public Curve_User As Boolean
        ''' <summary>
        ''' An unassigned _CurveDefine has Curve_DefineName 自定义电阻曲线 (0), Curve_Type 温度 (0), and
        ''' empty Name and Caption references.
        ''' </summary>
        Public Curve_DefineName As _Curve_DefineName
        Public Curve_Index As Byte
        Public Curve_Name As String
        Public Curve_Caption As String
    End Structure

    Public Enum _Curve_DefineName
        自定义电阻曲线 = 0
        自定义4_20mA
        自定义0_5V
        自定义电流电压曲线
        有功输出曲线kW
        无功输出曲线kvar
        油耗曲线
    End Enum

    Public Enum _Curve_Type
        温度 = 0
        油压
        液位
        油耗
    End Enum

    Public Structure _EventRecord
        Public EventType As String
        Public EventItem As String
        Public EventDate As String
        Public EventTime As String

        ''' <summary>
        ''' This is the only numeric field in the record. The other fields are preformatted text.
        ''' </summary>
        Public MoreEvent_SmallAddr As UInt32

        Public Remark As String

    End Structure

    Public Structure _MoreEventRecord
        Public 市电UA As String
        Public 市电UB As String
        Public 市电UC As String
        Public 市电UAB As String
        Public 市电UBC As String
        Public 市电UCA As String
        Public 市电频率 As String

        Public 发电UA As String
        Public 发电UB As String
        Public 发电UC As String
        Public 发电UAB As String
        Public 发电UBC As String
        Public 发电UCA As String
        Public 发电频率 As String

        Public A相电流 As String
        Public B相电流 As String
        Public C相电流 As String

        Public 水温温度值 As String
        Public 油压值 As String
        Public 液位值 As String

        Public 转速 As String
        Public 电池电压 As String

        Public 有功功率 As String
        Public 无功功率 As String
    End Structure

    ''' <summary>
    ''' Index layout: mains 0–6, generator 7–13, phase currents 14–16, water temperature, oil
    ''' pressure and level 17–19, speed 20, battery 21. Active and reactive power each take a low
    ''' and a high entry at 22–25, and reserved slots take 26–29, so 总数 equals 30. _MoreEventRecord
    ''' keeps a single string per power value.
    ''' </summary>
    Public Enum enum_MoreEventRecord_Small

        市电UA = 0
        市电UB
        市电UC
        市电UAB
        市电UBC
        市电UCA
        市电频率

        发电UA
        发电UB
        发电UC
        发电UAB
        发电UBC
        发电UCA
        发电频率

        A相电流
        B相电流
        C相电流

        水温温度值
        油压值
        液位值

        转速
        电池电压

        有功功率L
        有功功率H
        无功功率L
        无功功率H

        保留1
        保留2
        保留3
        保留4


        总数
    End Enum

    ''' <summary>
    ''' 历史记录数目 is 0 and 分秒 is 5, so 总数 equals 6.
    ''' </summary>
    Public Enum enum_MoreEventRecord_Big

        历史记录数目 = 0
        最新记录标号
        事件
        年月
        日时
        分秒
        总数
    End Enum

    ''' <summary>
    ''' Created empty when the module loads. The BigConfig fields that follow keep their default
    ''' values and are not added to this list by this code.
    ''' </summary>
    Public BigConfigList As New List(Of BigConfig)

    '大数据结构
    Public BigConfig_Mains As BigConfig
    Public BigConfig_Timer As BigConfig
    Public BigConfig_Engine As BigConfig
    Public BigConfig_Gen As BigConfig
    Public BigConfig_Load As BigConfig
    Public BigConfig_Switch As BigConfig
    Public BigConfig_Module As BigConfig
    Public BigConfig_Start As BigConfig
    Public BigConfig_Sensor As BigConfig
    Public BigConfig_Input As BigConfig
    Public BigConfig_Output As BigConfig
    Public BigConfig_Content1 As BigConfig
    Public BigConfig_Content2 As BigConfig
    Public BigConfig_Content3 As BigConfig
    Public BigConfig_Sync As BigConfig
    Public BigConfig_EXPInput As BigConfig
    Public BigConfig_EXPOutput As BigConfig

    Public BigConfig_EXPAIN8 As BigConfig
    Public BigConfig_EXPAIN24_1 As BigConfig
    Public BigConfig_EXPAIN24_2 As BigConfig

    Public BigConfig_Maintenance As BigConfig
    Public BigConfig_DefineXY As BigConfig
    Public BigConfig_DefineBus As BigConfig


End Module
