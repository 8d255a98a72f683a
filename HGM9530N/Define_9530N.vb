''' <summary>
''' Holds the 9530N pages' shared state as module-level fields: communication flags, raw register
''' buffers, text fields for languages, configuration blocks and their list, and event-record
''' arrays. The JZDataBuf, ReadValueFlag and ModPassword properties store nothing themselves. Each
''' get and set forwards to HGM9700.Define_9700, so pages for both models see a single value. Module
''' fields are shared for the application's lifetime and start at their declared defaults, so the
''' code that fills a buffer has to run before the code that reads it.
''' </summary>
Module Define_9530N
    Public WorkNum As Byte = 1
    Public RemoteContorlFlag As Byte = 1
    Public ReadWriteFlag As Boolean
    ''' <summary>
    ''' Declared without a size, so it is Nothing until some code assigns an array, and indexing it
    ''' before then throws.
    ''' </summary>
    Public InData() As UShort
    Public Tmr_Rxd_Flag As Boolean
    Public ReadModdataCount As Integer
    ''' <summary>
    ''' VB array bounds are inclusive: this holds 120 elements (0–119), RealTimeData holds 383,
    ''' RealTimeDateExp 13 and JZSJData 53.
    ''' </summary>
    Public RealTimeByteData(119) As UShort
    Public RealTimeData(382) As UShort
    Public RealTimeDateExp(12) As UShort
    Public ByteNum As String = ""
    Public JZSJData(52) As UShort
    ''' <summary>
    ''' One buffer with HGM9700's pages (Frm_4LoadLevels), which fill HGM9700.Define_9700's.
    ''' </summary>
    Public Property JZDataBuf() As Long()
        Get
            ' Returns the same array reference, so element writes made through either module's
            ' name land in one array.
            Return HGM9700.Define_9700.JZDataBuf
        End Get
        Set(ByVal value As Long())
            ' Assigning swaps the array object for both modules, while any caller still holding
            ' the old reference keeps reading the old array.
            HGM9700.Define_9700.JZDataBuf = value
        End Set
    End Property
    Public OtherStrWord As String
    Public OtherStrAsc As String
    Public LabelStrWord As String
    Public MenuString As String
    Public StrWord As String
    Public OtherStrWordUcode As String
    Public OtherStrAscUcode As String
    Public LabelStrWordUcode As String
    Public StrWordUcode As String
    Public WStrWordUcodeFlag As Boolean
    Public WriteChinese As Boolean
    Public WriteOther As Boolean
    Public ReturnFlag As Boolean
    Public NowWriteZK As Boolean = False
    ''' <summary>
    ''' One flag with HGM9700's pages, which read HGM9700.Define_9700's.
    ''' </summary>
    Public Property ReadValueFlag As Boolean
        Get
            Return HGM9700.Define_9700.ReadValueFlag
        End Get
        Set(ByVal value As Boolean)
            HGM9700.Define_9700.ReadValueFlag = value
        End Set
    End Property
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

    ''' <summary>
    ''' Created at module start-up, so the list is empty rather than Nothing before anything is
    ''' added.
    ''' </summary>
    Public BigConfigList As New List(Of BigConfig)
    Public ComCmd_Loc As Cmd_Loc
    Public Config_string As _Config_string


    Public DisCurve As Curve

    ''' <summary>
    ''' Starts at -1, which lies outside the 0–65535 range of the UShort ModPassword.
    ''' </summary>
    Public InputPassword As Integer = -1
    ' CurveDefine (the curve the curve editor Frm_curve shows) is HGM9700.Define_9700's: the editor
    ' is HGM9700's and reads it there.


    Public TempContrPassword As String = ""
    Public IFWriteContrPassword As Boolean

    ''' <summary>
    ''' One value with the password dialog InPW (HGM9700), which checks HGM9700.Define_9700's.
    ''' </summary>
    Public Property ModPassword As UShort
        Get
            Return HGM9700.Define_9700.ModPassword
        End Get
        Set(ByVal value As UShort)
            HGM9700.Define_9700.ModPassword = value
        End Set
    End Property

    ''' <summary>
    ''' A structure, so ComCmd_Loc is a value: its four flags start False, and changes made to a
    ''' copied local never reach the module field.
    ''' </summary>
    Structure Cmd_Loc

        Public ReadExpConfig As Boolean

        Public ReadAIN8Config As Boolean

        Public ReadAIN24Config As Boolean

        Public EditPLC As Boolean

    End Structure

    ''' <summary>
    ''' The String field has no initializer, so Config_string.传感器1字符串 starts as Nothing.
    ''' </summary>
    Structure _Config_string

        Public 传感器1字符串 As String

    End Structure

    ''' <summary>
    ''' DisCurve.Points is Nothing until an array of points is assigned.
    ''' </summary>
    Structure Curve

        '曲线点
        Public Points() As System.Drawing.Point

    End Structure

    Structure _CurveDefine

        Public Curve_Pro As Boolean
        Public Curve_Pro_BaseX As Integer
        Public Curve_Pro_BaseY As Integer


        Public Curve_Type As _Curve_Type
        Public Curve_User As Boolean '是否用户自定义曲线
        Public Curve_DefineName As _Curve_DefineName     '自定义曲线名称
        ''' <summary>
        ''' The Byte type permits 0–255; the 0–11 range noted beside it is not enforced in this
        ''' structure.
        ''' </summary>
        Public Curve_Index As Byte    '自定义曲线序号0-11
        Public Curve_Name As String
        Public Curve_Caption As String '自定义曲线名称
    End Structure


    ''' <summary>
    ''' Members take implicit values from 0, so 自定义电阻曲线 = 0 and 无功输出曲线kvar = 5.
    ''' </summary>
    Public Enum _Curve_DefineName As Integer
        自定义电阻曲线
        自定义4_20mA
        自定义0_5V
        自定义电流电压曲线
        有功输出曲线kW
        无功输出曲线kvar
    End Enum

    ''' <summary>
    ''' Implicit values: 温度 = 0, 油压 = 1, 液位 = 2.
    ''' </summary>
    Public Enum _Curve_Type As Integer


        温度

        油压

        液位

    End Enum


    Public Const EventAddr As UInteger = 10000
    ''' <summary>
    ''' Nothing until sized; each element's MoreEvent_SmallAddr pairs an event with its detail
    ''' record.
    ''' </summary>
    Public EventRecord() As _EventRecord
    Public selectID As Integer
    Public Structure _EventRecord

        Public EventType As String

        Public EventItem As String

        Public EventDate As String

        Public EventTime As String

        Public MoreEvent_SmallAddr As UInteger

        Public Remark As String

    End Structure

    Public MoreEventRecord_SmallAddr As UInteger
    Public Const MoreEventAddr As UInteger = 30000      '更多事件记录

    Public MoreEventRecord() As _MoreEventRecord

    ''' <summary>
    ''' Holds 24 string fields, against 30 word entries in enum_MoreEventRecord_Small: active and
    ''' reactive power each take two entries (L and H) but one field here, and the four 保留 entries
    ''' have no field.
    ''' </summary>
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
    ''' Values run 0–5, so 总数 = 6 equals the count of the entries before it.
    ''' </summary>
    Public Enum enum_MoreEventRecord_Big As Integer


        历史记录数目

        最新记录标号

        事件

        年月

        日时

        分秒


        总数

    End Enum


    ''' <summary>
    ''' Counting from 0: 市电 entries occupy 0–6, 发电 entries 7–13, currents 14–16, then 水温温度值 17
    ''' through 电池电压 21, 有功功率L/H 22–23, 无功功率L/H 24–25, 保留1–4 26–29, and 总数 = 30.
    ''' </summary>
    Public Enum enum_MoreEventRecord_Small As Integer


        市电UA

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

    ' SensorType, FlexSensor_Num and FlexSensor8 (which sensor block the curve editor works on) are
    ' HGM9700.Define_9700's, for the same reason.

    Public Enum _SensorType

        ''' <summary>
        ''' Implicit values: NormalSensor 0, EXPAIN24_1 1, EXPAIN24_2 2, EXPAIN8 3.
        ''' </summary>
        NormalSensor

        EXPAIN24_1

        EXPAIN24_2

        EXPAIN8

    End Enum
    ''' <summary>
    ''' Values start at 0 for sensor 15, so a value plus 15 gives the sensor number (9 → 24), and 总数
    ''' = 10.
    ''' </summary>
    Public Enum _FlexibleSensor_Num As Integer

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
    ''' Sensor 1 is 0, so a value plus 1 gives its number, and 总数 = 8.
    ''' </summary>
    Public Enum _FlexibleSensor_Num8 As Integer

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


End Module
