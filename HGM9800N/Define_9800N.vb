' Declares the data shapes for curve settings and event records: a curve definition structure with
' its type and custom-curve enums, a plain event record, and, for the grid waveform records, two
' index enums and a string structure. The Big enum indexes record header fields and the Small enum
' indexes the measurements.
Imports NorleNix.Language

Partial Module Define_9800N

    Public Structure _CurveDefine
        Dim Curve_Pro As Boolean
        Dim Curve_Pro_BaseX As Integer
        Dim Curve_Pro_BaseY As Integer
        Dim Curve_Type As _Curve_Type
        Dim Curve_User As Boolean
        Dim Curve_DefineName As _Curve_DefineName
        Dim Curve_Index As Byte
        Dim Curve_Name As String
        Dim Curve_Caption As String
    End Structure
    Public Enum _Curve_Type
        温度
        油压
        液位
    End Enum
    ''' <summary>
    ''' Values are explicit, so each custom curve kind keeps a fixed code from 0 to 3.
    ''' </summary>
    Public Enum _Curve_DefineName
        自定义电阻曲线 = 0
        自定义4_20mA = 1
        自定义0_5V = 2
        自定义电流电压曲线 = 3
    End Enum

    Public Structure _EventRecord
        Dim EventType As String '事件类型
        Dim EventItem As String '事件项目
        Dim EventDate As String '日期
        Dim EventTime As String '时间

        Dim MoreEvent_SmallAddr As UInt32
    End Structure

#Region "电网录波"

    ''' <summary>
    ''' 总数 comes out as 6, the count of header entries before it.
    ''' </summary>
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
	''' 总数 comes out as 25, the count of measurement slots, including the two reserved ones.
	''' </summary>
	Public Enum enum_MoreEventRecord_Small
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
		有功功率
		保留1
		保留2
		总数
	End Enum


	Public MoreEventRecord_SmallAddr As UInt32

	''' <summary>
	''' Fields follow the first 23 entries of enum_MoreEventRecord_Small in the same order; the two
	''' reserved slots have no field here.
	''' </summary>
	Public Structure _MoreEventRecord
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
	End Structure

#End Region

End Module
