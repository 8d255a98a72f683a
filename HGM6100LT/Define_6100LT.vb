''' <summary>
''' Declares shared module-level state and no methods: byte and word buffers, six BigConfig slots,
''' the curve selection types, password words and the layout of an event record. Apart from the
''' initializers on WorkNum, ContrPassword and ReadValueFlag, every field starts at its type
''' default. Arrays declared without bounds, such as InData, JZDataBuf and EventRecord, and every
''' String field, including those inside the structures, stay Nothing until other code assigns them.
''' SetInitvalue assigns BigConfig_1000, BigConfig_1106, BigConfig_2000 and BigConfig_3000.
''' </summary>
Module Define_6100LT
    Public WorkNum As Byte = 1
    ''' <summary>
    ''' The bound is the upper index, so this array holds 11 bytes and RealTimeData below holds 85
    ''' words.
    ''' </summary>
    Public RealTimeByteData(10) As Byte
    Public RealTimeData(84) As UShort
    Public InData() As UShort

    Public JZSJData(21) As UShort

    Public Tmr_Rxd_Flag As Boolean

    Public ReadModdataCount As Integer

    Public JZDataBuf() As Long
    Public Module_ID(5) As UShort

    Public BigConfig_1000 As BigConfig
    Public BigConfig_1106 As BigConfig
    Public BigConfig_2000 As BigConfig
    Public BigConfig_3000 As BigConfig
    Public BigConfig_4000 As BigConfig
    Public BigConfig_4700 As BigConfig

    Public ReadValueFlag As Boolean = False

    Public DisCurve As Curve
    Public CurveDefine As _CurveDefine
    Public Enum _Curve_Type
        温度 = 0
        油压 = 1
        液位 = 2
    End Enum
    Public Enum _Curve_DefineName
        自定义电阻曲线 = 0
        自定义4_20mA = 1
        自定义0_5V = 2
    End Enum

    Public Structure _CurveDefine
        Public Curve_Type As _Curve_Type    '曲线类别
        Public Curve_User As Boolean       '自定义
        Public Curve_DefineName As _Curve_DefineName   '自定义名称
        Public Curve_Index As Byte           '自定义序号
        Public Curve_Name As String          '曲线名称
        Public Curve_Caption As String       '显示名称
    End Structure

    Public Structure Curve
        Dim Points() As System.Drawing.Point
    End Structure

    Public IFWriteContrPassword As Boolean
    Public ContrPassword As UShort = &H13E
    Public ModPassword As UShort

    ''' <summary>
    ''' &amp;H2710 is 10000, and EventCount's &amp;H18E is 398.
    ''' </summary>
    Public Const EventAddr As UInteger = &H2710
    Public Const EventCount As UShort = &H18E
    Public EventRecord() As _EventRecord
    Public Structure _EventRecord
        Public EventType As String
        Public EventItem As String
        Public EventDate As String
        Public EventTime As String
        Public 市电UAB As String
        Public 市电UBC As String
        Public 市电UCA As String
        Public 市电频率 As String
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
    End Structure

End Module
