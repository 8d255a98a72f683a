''' <summary>
''' Module holding program-wide shared state as fields that any code in the project can read or
''' overwrite at any time, plus the enums, structures and constants that give those fields their
''' shape. Arrays declared with a bound are allocated when the module loads; arrays declared without
''' one stay Nothing until code elsewhere allocates them. Several enums end in a 总数 member whose
''' value equals the count of the members before it, so it can be used as a length.
''' </summary>
Module Define_FPC2000M_D
    ''' <summary>
    ''' Stored as a Byte, with members numbered 0 to 3 in order, so the default PressureUnit of kPa
    ''' is 0.
    ''' </summary>
    Enum Pressure_Unit As Byte
        kPa
        bar
        psi
        MPa
    End Enum


    Enum _SensorType
        NormalSensor
        EXPAIN24_1
        EXPAIN24_2
        EXPAIN8
    End Enum
    Public PressureUnit As Pressure_Unit = Pressure_Unit.kPa
    Public SensorIndex As UInt16 = 0
    Public WorkNum As Byte = 1
    ''' <summary>
    ''' VB bounds are upper indexes, so this one-element array holds only index 0.
    ''' </summary>
    Public MultiGenSetData(0) As UInt16

    Public RemoteContorlFlag As Byte = 1
    ''' <summary>
    ''' Holds 17 elements (0 to 16), while RealTimeData and RealTimeDataShow hold 58 each (0 to 57);
    ''' because the last two match, they can be copied index by index.
    ''' </summary>
    Public RealTimeByteData(16) As UInt16
    Public RealTimeData(57) As UInt16
    Public RealTimeDataShow(57) As UInt16
    ''' <summary>
    ''' Holds 23 elements (0 to 22), but JZSJDataShow holds only 6 (0 to 5), so the two are not
    ''' parallel.
    ''' </summary>
    Public JZSJData(22) As UInt16
    Public JZSJDataShow(5) As UInt16
    Public ByteNum As String = ""
    ''' <summary>
    ''' Points is not allocated by the declaration, so DisCurve.Points is Nothing until assigned.
    ''' </summary>
    Public Structure Curve
        Public Points() As Point
    End Structure
    Public DisCurve As Curve

    ''' <summary>
    ''' The second group reuses values 0 to 6, so each English name equals the member in the same
    ''' position above, for example Fuel = 2 = 液位曲线; Enum.ToString on such a value may return either
    ''' name.
    ''' </summary>
    Public Enum CurveType
        温度曲线 = 0
        油压曲线
        液位曲线
        流量曲线_常规
        MPa曲线
        水压曲线
        流量曲线_出水压力
        ' The names Frm_curve uses for the same curves.
        Temperature = 0 : kPa = 1 : Fuel = 2 : Flow = 3 : MPa = 4 : Pressure = 5 : FLT = 6
    End Enum

    Public Enum _Curve_Type
        温度 = 0
        油压
        液位
        油耗
    End Enum
    ''' <summary>
    ''' Members run 0 to 6 in order.
    ''' </summary>
    Enum _Curve_DefineName
        自定义电阻曲线 = 0
        自定义4_20mA
        自定义0_5V
        自定义电流电压曲线
        有功输出曲线kW
        无功输出曲线kvar
        油耗曲线
    End Enum
    ''' <summary>
    ''' A value type, so assigning CurveDefine to another variable copies every field rather than
    ''' sharing them.
    ''' </summary>
    Structure _CurveDefine
        Dim Curve_Pro As Boolean
        Dim Curve_Pro_BaseX As Integer
        Dim Curve_Pro_BaseY As Integer
        Dim Curve_Type As _Curve_Type '温度，油压，液位
        Dim Curve_User As Boolean
        Dim Curve_DefineName As _Curve_DefineName
        Dim Curve_Index As Byte
        Dim Curve_Name As String
        Dim Curve_Caption As String
    End Structure
    Public CurveDefine As _CurveDefine

    ''' <summary>
    ''' Members are numbered from 0, so the one named 15 has value 0, the one named 24 has value 9,
    ''' and 总数 is 10.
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
    ''' Counted from 0, so 扩展AIN8可编程传感器1 is 0 and 总数 is 8.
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
    ''' <summary>
    ''' Six members, 0 to 5, so 总数 is 6.
    ''' </summary>
    Enum enum_MoreEventRecord_Big
        历史记录数目
        最新记录标号
        事件
        年月
        日时
        分秒
        总数
    End Enum

    ''' <summary>
    ''' Thirty members, 0 to 29, so 总数 is 30; 有功功率 and 无功功率 each take two positions (L and H) plus
    ''' four 保留 entries, so these indexes do not line up with the 24 fields of _MoreEventRecord.
    ''' </summary>
    Enum enum_MoreEventRecord_Small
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

    ''' <summary>
    ''' Every field is a String, and 有功功率 and 无功功率 have one field each.
    ''' </summary>
    Structure _MoreEventRecord
        Dim 市电UA As String
        Dim 市电UB As String
        Dim 市电UC As String
        Dim 市电UAB As String
        Dim 市电UBC As String
        Dim 市电UCA As String
        Dim 市电频率 As String
        Dim 发电UA As String
        Dim 发电UB As String
        Dim 发电UC As String
        Dim 发电UAB As String
        Dim 发电UBC As String
        Dim 发电UCA As String
        Dim 发电频率 As String
        Dim A相电流 As String
        Dim B相电流 As String
        Dim C相电流 As String
        Dim 水温温度值 As String
        Dim 油压值 As String
        Dim 液位值 As String
        Dim 转速 As String
        Dim 电池电压 As String
        Dim 有功功率 As String
        Dim 无功功率 As String
    End Structure
    Structure _Config_string
        Dim 传感器1字符串 As String
    End Structure
    Public Config_string As _Config_string

    Public BigConfigList As New List(Of BigConfig)
    Public InputPassword As Integer = -1
    Public TempContrPassword As String = ""

    ''' <summary>
    ''' Sized 272 by 480, matching pic_H and pic_W below; the bounds are literals, so changing
    ''' either constant does not resize this array.
    ''' </summary>
    Public PicData(271, 479) As UInt16
    Public index As String
    Public Curve_MPa As Boolean
    Public Curve_Type As Byte
    Public Curve_Sensor As Byte
    Public Curve_Caption As String
    ''' <summary>
    ''' Holds a reference to a Windows Forms ComboBox and is Nothing until some code assigns one.
    ''' </summary>
    Public Curve_CommBox As ComboBox

    Public FlowUnit As Integer
    Public ConfigFlowUnit As Integer

    Public ReadWriteFlag As Boolean
    ''' <summary>
    ''' Not allocated here; must be ReDim'd or assigned before indexing, as must JZDataBuf,
    ''' EventRecord and MoreEventRecord.
    ''' </summary>
    Public InData() As UInt16


    Public Tmr_Rxd_Flag As Boolean
    Public AdjustD As Boolean      ' calibration goes through the display link (frm_Adjust sets it, WorkMain clears it)
    Public sendCount As Integer    ' registers written in the current write
    Public ReadModdataCount As Integer

    Public JZDataBuf() As Long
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
    Public ReadValueFlag As Boolean = False

    Public BigConfig_2000 As BigConfig
    Public BigConfig_2100 As BigConfig
    Public BigConfig_2500 As BigConfig
    Public BigConfig_2700 As BigConfig
    Public BigConfig_2800 As BigConfig
    Public BigConfig_3100 As BigConfig
    Public BigConfig_3200 As BigConfig
    Public BigConfig_5000 As BigConfig
    Public BigConfig_3500 As BigConfig
    Public BigConfig_3544 As BigConfig
    Public BigConfig_3588 As BigConfig
    Public BigConfig_3632 As BigConfig
    Public BigConfig_3676 As BigConfig
    Public BigConfig_3720 As BigConfig
    Public BigConfig_3764 As BigConfig
    Public BigConfig_3808 As BigConfig
    Public BigConfig_2900 As BigConfig
    Public BigConfig_3811 As BigConfig
    Public BigConfig_3400 As BigConfig
    Public BigConfig_6000 As BigConfig
    Public ModPassword As UInt16
    Public IFWriteContrPassword As Boolean
    Public IFWriteContrPassword1 As Boolean
    '////////////////////////////////////////////////////
    Public Const pic_W As Integer = 480
    Public Const pic_H As Integer = 272
    ''' <summary>
    ''' The two picture addresses differ by &amp;H20000 (131072).
    ''' </summary>
    Public Const StartPic_Addr As UInt32 = &H81A0000
    Public Const StartPic1_Addr As UInt32 = &H81C0000

    '////////////////////////////////////////////////////////
    Public EventRecord() As _EventRecord
    Public selectID As Integer
    ''' <summary>
    ''' &amp;H7530 is 30000 decimal and fixed, whereas EventAddr (&amp;H2710, 10000) is a field that
    ''' code can change.
    ''' </summary>
    Public Const MoreEventAddr As UInt32 = &H7530
    Public MoreEventRecord_SmallAddr As UInt32
    Public EventAddr As UInt32 = &H2710
    Public MoreEventRecord() As _MoreEventRecord
    ''' <summary>
    ''' A value type; reading an element of EventRecord into a local gives a copy, so changes must
    ''' be written back to the array.
    ''' </summary>
    Public Structure _EventRecord
        Dim EventType As String
        Dim EventItem As String
        Dim EventDate As String
        Dim EventTime As String
        ''' <summary>
        ''' Same UInt32 type as the module-level MoreEventRecord_SmallAddr, so the two can be
        ''' assigned to each other without conversion.
        ''' </summary>
        Dim MoreEvent_SmallAddr As UInt32
        Dim Remark As String
        Dim EventStartPress As String
        Dim EventStopPress As String
        Dim EventCurrentPress As String
        Dim EventVAB As String
        Dim EventVBC As String
        Dim EventVCA As String
        Dim EventIA As String
        Dim EventIB As String
        Dim EventIC As String
        Dim EventMotoStart As String
        Dim ACVolt As String
        Dim Charge1Volt As String
        Dim Charge2Volt As String
        Dim Bat1Volt As String
        Dim Bat2Volt As String
        Dim Charge1Cur As String
        Dim Charge2Cur As String
    End Structure

    Public SelectSensorID As Integer
    Public SensorType As _SensorType
    Public FlexSensor_Num As _FlexibleSensor_Num
    Public FlexSensor8 As _FlexibleSensor_Num8
    ''' <summary>
    ''' Created empty when the module loads and holds UInt32 values.
    ''' </summary>
    Public ListPicDataStr As New List(Of UInt32)

End Module
