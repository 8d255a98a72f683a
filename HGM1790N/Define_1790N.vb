' Declares the program-wide state shared by the 1790N modules: the module address and controller
' password, receive buffers for live and calibration data, curve and event record types, and
' display fonts. The buffer sizes line up with the enum counts in Mod_Enum_1790N.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic
Imports System
Module Define_1790N

    ''' <summary>
    ''' Defaults to 1, the same value stored at index 71 (模块地址) of InitValue_Config_1000.
    ''' </summary>
    Public WorkNum As Byte = &H1 '机子号

    ''' <summary>
    ''' Ten entries, one for each JianKong group.
    ''' </summary>
    Public RealTimeByteData(9) As Byte
    ''' <summary>
    ''' Sixty-five entries, one per Monitor member before 总数.
    ''' </summary>
    Public RealTimeData(64) As UInt16
    Public InData() As UInt16 '输入口状态
    ''' <summary>
    ''' Twenty-two entries, matching the Adjust enum count.
    ''' </summary>
    Public JZSJData(21) As UInt16

    Public ReadValueFlag As Boolean = False
    Public Tmr_Rxd_Flag As Boolean

    Public ReadModdataCount As Integer

    Public JZDataBuf() As Int64 '校准电阻数据数组


    Public isLoadPicture As Boolean

    ''' <summary>
    ''' Matches the default at index 73 (口令) of InitValue_Config_1000.
    ''' </summary>
    Public ContrPassword As UInt16 = 318 '控制器密码
    '大项结构
    Public BigConfig_1000 As BigConfig
    Public BigConfig_1106 As BigConfig

    '曲线结构
    Public Structure Curve
        Dim Points() As System.Drawing.Point
    End Structure

    '自定义曲线结构体
    Public Structure _CurveDefine
        Dim Curve_Type As _Curve_Type
        Dim Curve_User As Boolean
        Dim Curve_DefineName As _Curve_DefineName
        Dim Curve_Index As Byte
        Dim Curve_Name As String
        Dim Curve_Caption As String
    End Structure

    '曲线定义
    Public Enum _Curve_Type
        温度
        油压
        液位
    End Enum
    Public Enum _Curve_DefineName
        自定义电阻曲线
        自定义4_20mA
        自定义0_5V
    End Enum
    Public DisCurve As Curve '显示曲线
    Public CurveDefine As _CurveDefine '自定义曲线

    '是否写控制器密码
    Public IFWriteContrPassword As Boolean
    Public ModPassword As UInt16

    '事件记录定义
    Public Structure _EventRecord
        Dim EventType As String
        Dim EventItem As String
        Dim EventDate As String
        Dim EventTime As String
    End Structure
    Public Const EventAddr As UInt32 = 10000 '首个地址
    Public Const EventCount As UInt16 = 398 '事件数
    Public EventRecord() As _EventRecord

    '选择图片用
    Public selectPic As System.Drawing.Bitmap

    '字体定义
    Public Font1 As Drawing.Font
    Public Font2 As Drawing.Font
    Public Font3 As Drawing.Font
    Public Font4 As Drawing.Font
    Public Font5 As Drawing.Font

End Module
