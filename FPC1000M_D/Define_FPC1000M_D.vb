' Shared global state for the FPC1000M_D code, kept as public module members so all code in the
' project reads and writes the same values. It holds curve settings and definitions, communication
' buffers and flags, label text, the BigConfig set, password flags, a picture buffer, event-record
' layouts, sensor and unit selections, and real-time data arrays. Nothing here runs on its own.
' Arrays declared without a size stay Nothing until they are assigned, and the enums fix the
' integer positions used for curves, records and sensors.
Imports NorleNix
Module Define_FPC1000M_D
#Region "驱动器----REG-C121FA4C"
    Public index As String
#End Region
#Region "曲线控件属性----REG-2A9347F3"
    ''' <summary>
    ''' Points has no size, so it is Nothing until an array is assigned to it; DisCurve holds one of
    ''' these.
    ''' </summary>
    Public Structure Curve
        Public Points() As Point
    End Structure

    ''' <summary>
    ''' Each English name is an alias with the same value as a Chinese name, for example Flow =
    ''' 流量曲线_常规 = 3. For these duplicated values, ToString may return either name, so compare by
    ''' value.
    ''' </summary>
    Public Enum CurveType
        温度曲线 = 0
        油压曲线 = 1
        液位曲线 = 2
        流量曲线_常规 = 3
        MPa曲线 = 4
        水压曲线 = 5
        流量曲线_出水压力 = 6
        ' The names Frm_curve uses for the same curves.
        Temperature = 0 : kPa = 1 : Fuel = 2 : Flow = 3 : MPa = 4 : Pressure = 5 : FLT = 6
    End Enum
    Public Curve_MPa As Boolean  '=true为MPa 单位
    Public Curve_Type As Byte   '  0 for 电阻值  1 FOR ma   2 FOR V
    Public Curve_Sensor As Byte '  0 for 可编程传感器1  1  for  可编程传感器2 ...
    Public Curve_Caption As String
    ''' <summary>
    ''' This holds a reference to one shared ComboBox, so it points to whichever control was
    ''' assigned to it last.
    ''' </summary>
    Public Curve_CommBox As ComboBox
    Public FlowUnit As Integer  '流量单位

    Public ConfigFlowUnit As Integer
#End Region
#Region "类型定义----REG-72A78C99"
    Public ReadWriteFlag As Boolean
    ''' <summary>
    ''' This array has no size until it is assigned or ReDim'd; JZDataBuf and EventRecord behave the
    ''' same way.
    ''' </summary>
    Public InData() As UInt16
    Public Tmr_Rxd_Flag As Boolean
    Public AlarmTypeT As NorleNix.Common._AlarmType   ' FPC1000T alarm state, combined into AlarmType by WorkMain
    Public AdjustD As Boolean                          ' calibration goes through the display link
    Public sendCount As Integer                        ' registers written in the current write
    Public ReadModdataCount As Integer
    Public JZDataBuf() As Long
#End Region

#Region "标签定义----REG-58E04359"
    ''' <summary>
    ''' In VB.NET, all five names in this declaration are typed as String, not only the last one.
    ''' </summary>
    Public OtherStrWord, OtherStrAsc, LabelStrWord, MenuString, StrWord As String  '标签定义
#End Region
#Region "标签定义--unicode码----REG-58E04359"
    Public OtherStrWordUcode As String       '其它字符串是要显示的汉字 Unicode编码
    Public OtherStrAscUcode As String        '其它字符串是ASC码
    Public LabelStrWordUcode As String       '标签的主要显示的语言的汉字 的Unicode 码
    Public StrWordUcode As String            '是要发送的数据包数据 Unicode编码
    Public WStrWordUcodeFlag As Boolean      '向低层发送数据的含汉字的字符串的Unicode编码

    Public WriteChinese, WriteOther As Boolean   '用户选择的语言是汉字时，置“写汉字”标志
    Public ReturnFlag As Boolean
#End Region
#Region "大类定义----REG-939C8B13"
    ''' <summary>
    ''' Several numbers in the trailing comments are skipped (14 is followed by 18, then 25), and
    ''' the 4000T and 6000T entries have no number.
    ''' </summary>
    Public BigConfig_2000 As BigConfig  '0
    Public BigConfig_2500 As BigConfig  '1
    Public BigConfig_2700 As BigConfig  '2
    Public BigConfig_2800 As BigConfig  '3
    Public BigConfig_3000 As BigConfig  '4
    Public BigConfig_3200 As BigConfig  '5
    Public BigConfig_5000 As BigConfig  '6
    Public BigConfig_3500 As BigConfig  '7
    Public BigConfig_3544 As BigConfig  '8
    Public BigConfig_3588 As BigConfig  '9
    Public BigConfig_3632 As BigConfig  '10
    Public BigConfig_3676 As BigConfig  '11
    Public BigConfig_3720 As BigConfig  '12
    Public BigConfig_3764 As BigConfig  '13
    Public BigConfig_3771 As BigConfig  '14
    Public BigConfig_2900 As BigConfig  '18 
    Public BigConfig_3400 As BigConfig  '25 
    Public BigConfig_4000T As BigConfig '4000T
    Public BigConfig_6000T As BigConfig '6000T

    ''' <summary>
    ''' The list starts empty, and nothing in this module adds the BigConfig fields above to it.
    ''' </summary>
    Public BigConfigList As New List(Of BigConfig)

#End Region
    ''' <summary>
    ''' This starts at -1 rather than 0.
    ''' </summary>
    Public InputPassword As Integer = -1

    Public TempContrPassword As String = ""

#Region "GPM GSM---REG-180A438B"

    Public Structure _Config_string '0-9
        Public 传感器1字符串 As String
    End Structure

    Public Config_string As _Config_string
#End Region

#Region "曲线文件编号定义---REG-716EB951"
    Public Enum _Curve_Type
        温度
        油压
        液位
        油耗
    End Enum
    Public Enum _Curve_DefineName
        自定义电阻曲线
        自定义4_20mA
        自定义0_5V
        自定义电流电压曲线
        有功输出曲线kW
        无功输出曲线kvar
        油耗曲线
    End Enum
    Public Structure _CurveDefine
        Public Curve_Pro As Boolean
        Public Curve_Pro_BaseX As Integer
        Public Curve_Pro_BaseY As Integer
        ''' <summary>
        ''' Inside the structure, this field is a _Curve_Type, not the module-level Curve_Type Byte
        ''' declared earlier.
        ''' </summary>
        Public Curve_Type As _Curve_Type
        Public Curve_User As Boolean
        Public Curve_DefineName As _Curve_DefineName
        Public Curve_Index As Byte
        Public Curve_Name As String
        Public Curve_Caption As String
    End Structure
    Public DisCurve As Curve
    Public CurveDefine As _CurveDefine
#End Region
#Region "控制屏暂停菜单密码----REG-0CE64B5F"
    Public IFWriteContrPassword As Boolean
    Public IFWriteContrPassword1 As Boolean
    Public ModPassword As UInt16
#End Region
#Region "用户图片定义 2015-03-11"
    ''' <summary>
    ''' These constants have no As clause, so they are Integer. PicData spans 272 rows by 480
    ''' columns, which is 130,560 UInt16 values, indexed as (row, column).
    ''' </summary>
    Public Const pic_W = 480
    Public Const pic_H = 272
    Public Const StartPic_Addr As UInt32 = &H81A0000
    Public Const StartPic1_Addr As UInt32 = &H81C0000
    Public PicData(pic_H - 1, pic_W - 1) As UInt16   '点阵数据

    Public ListPicDataStr As New List(Of UInt32)

#End Region
    Public EventRecord() As _EventRecord
    Public Structure _EventRecord
        Public EventType As String
        Public EventItem As String
        Public EventDate As String
        Public EventTime As String
        Public MoreEvent_SmallAddr As UInt32
        Public Remark As String
        Public EventStartPress As String
        Public EventStopPress As String
        Public EventCurrentPress As String
        Public EventVAB As String
        Public EventVBC As String
        Public EventVCA As String
        Public EventIA As String
        Public EventIB As String
        Public EventIC As String
        Public EventMotoStart As String
    End Structure
    Public selectID As Integer
    ''' <summary>
    ''' EventAddr can change at run time, while MoreEventAddr is a constant.
    ''' </summary>
    Public EventAddr As UInt32 = 10000

    Public Const MoreEventAddr As UInt32 = 30000
    Public MoreEventRecord() As _MoreEventRecord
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
    Public MoreEventRecord_SmallAddr As UInt32
    ''' <summary>
    ''' 总数 equals 6, which is the count of the members before it.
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
    ''' The power values take two slots each (L and H), and four reserved slots follow them, so 总数
    ''' ends at 30. _MoreEventRecord has 24 fields, so positions from 有功功率L onward do not match its
    ''' field order.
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

    Public SensorIndex As UInt16 = 0  '设置传感器索引号 begin=0
#Region "传感器种类"
    Public Enum _SensorType
        NormalSensor
        EXPAIN24_1
        EXPAIN24_2
        EXPAIN8
    End Enum
    Public SensorType As _SensorType
#End Region


    ''' <summary>
    ''' The values are 0 to 3 and are stored as a Byte; PressureUnit starts at kPa (0).
    ''' </summary>
    Public Enum Pressure_Unit As Byte
        kPa
        bar
        psi
        MPa
    End Enum

    Public PressureUnit As Pressure_Unit = Pressure_Unit.kPa

    Public SelectSensorID As Integer

#Region "多机组 设置并机组数"
    Public WorkNum As Byte = 1

    ''' <summary>
    ''' This is declared with upper bound 0, so it has exactly one element until it is resized.
    ''' </summary>
    Public MultiGenSetData(0) As UInt16
#End Region
    Public RemoteContorlFlag As Byte = 1
    ''' <summary>
    ''' Sensor 15 maps to 0 and sensor 24 maps to 9; 总数 = 10 is set explicitly to match that count.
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
        总数 = 10
    End Enum
    ''' <summary>
    ''' Sensor 1 maps to 0 and sensor 8 maps to 7, so 总数 = 8 equals the member count.
    ''' </summary>
    Public Enum _FlexibleSensor_Num8
        扩展AIN8可编程传感器1
        扩展AIN8可编程传感器2
        扩展AIN8可编程传感器3
        扩展AIN8可编程传感器4
        扩展AIN8可编程传感器5
        扩展AIN8可编程传感器6
        扩展AIN8可编程传感器7
        扩展AIN8可编程传感器8
        总数 = 8
    End Enum
    Public FlexSensor_Num As _FlexibleSensor_Num
    Public FlexSensor8 As _FlexibleSensor_Num8

    Public ReadValueFlag As Boolean = False

#Region "实时数据定义---REG-92EC25D K 数据"
    ''' <summary>
    ''' VB bounds are upper indexes, so these arrays hold 11, 62, 62, 32 and 6 elements.
    ''' RealTimeData and RealTimeDataShow are the same length.
    ''' </summary>
    Public RealTimeByteData(10) As UInt16
    Public RealTimeData(61) As UInt16
    Public RealTimeDataShow(61) As UInt16
    Public JZSJData(31) As UInt16
    Public JZSJDataShow(5) As UInt16

    ''' <summary>
    ''' These hold 8, 35 and 16 elements.
    ''' </summary>
    Public RealTimeByteDataT(7) As UInt16
    Public RealTimeDataT(34) As UInt16
    Public JZSJDataT(15) As UInt16

#End Region
#Region "实时数据载入 快显数据 2013-07-23"
    ''' <summary>
    ''' This starts as an empty string rather than Nothing.
    ''' </summary>
    Public ByteNum As String = ""
#End Region

    Public NowWriteZK As Boolean = False

End Module
