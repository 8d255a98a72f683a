''' <summary>
''' State of the HGM9400N model that its pages and its polling loop (WorkMain_9400N) share.
''' </summary>
Module Define_9400N
    Public WorkNum As Byte = 0
    Public RemoteContorlFlag As Byte = 1
    Public ReadValueFlag As Boolean = False
    Public ReadModdataCount As Integer
    Public InData() As UInt16
    ''' <summary>Status words 0 to 154 (bit data), the monitor words (to 503) and the extra block at Addr_Monitor_1.</summary>
    Public RealTimeByteData(154) As UInt16
    Public RealTimeData(503) As UInt16
    Public RealTimeData_1(32) As UInt16
    Public JZSJData(53) As UInt16
    Public JZDataBuf() As Long
    Public IFWriteContrPassword As Boolean
    Public TempContrPassword As String = ""
    Public ModPassword As UInt16
    Public ContrPassword As UInt16 = &H13E
    ''' <summary>The language pack open in Frm_Translate: its name and file.</summary>
    Public LanguageNameStr As String
    Public LanguagePath As String

    Public BigConfig_Mains As BigConfig
    Public BigConfig_Timer As BigConfig
    Public BigConfig_Engine As BigConfig
    Public BigConfig_Gen As BigConfig
    Public BigConfig_Load As BigConfig
    Public BigConfig_Switch As BigConfig
    Public BigConfig_Module As BigConfig
    Public BigConfig_SGE02_4G_1700 As BigConfig
    Public BigConfig_Network As BigConfig
    Public BigConfig_Start As BigConfig
    Public BigConfig_Sensor As BigConfig
    Public BigConfig_Input As BigConfig
    Public BigConfig_Output As BigConfig
    Public BigConfig_Content1 As BigConfig
    Public BigConfig_Content2 As BigConfig
    Public BigConfig_Content3 As BigConfig
    Public BigConfig_Sync As BigConfig
    Public BigConfig_MasterSlaver As BigConfig
    Public BigConfig_Maintenance As BigConfig
    Public BigConfig_DefXY As BigConfig
    Public BigConfig_EXPInput As BigConfig
    Public BigConfig_EXPOutput As BigConfig
    Public BigConfig_EXPAIN24_1 As BigConfig
    Public BigConfig_EXPAIN24_2 As BigConfig
    Public BigConfig_AIN16_M02_1 As BigConfig
    Public BigConfig_AIN16_M02_2 As BigConfig
    Public BigConfig_AIN8 As BigConfig
    Public BigConfig_8600 As BigConfig

    Public Structure _EventRecord
        Dim EventType As String
        Dim EventItem As String
        Dim EventDate As String
        Dim EventTime As String
        Dim Remark As String
    End Structure
    Public EventRecord() As _EventRecord

    ''' <summary>One hardware fault record: its interrupt code, the readings at the fault and the MSP/PSP addresses.</summary>
    Public Structure _HardwareFault
        Dim 硬件故障中断码 As String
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
        Dim MSP地址 As String
        Dim PSP地址 As String
    End Structure
    Public HardwareFault() As _HardwareFault = New _HardwareFault() {}

    ''' <summary>Texts of the configuration that are kept outside the blocks.</summary>
    Public Structure _Config_string
        Dim GSM站点信息 As String
    End Structure
    Public Config_string As _Config_string

    ''' <summary>Commands of this model's polling loop besides the shared ComCmd ones.</summary>
    Public Class ComCmd_Loc
        Public Shared RestoreStandardCharDB, RestoreCharacterDB, ReadHardwareFault As Boolean
        Public Shared ReadAIN8Config, ReadAIN16_M02Config, ReadAIN24Config, ReadExpConfig, EditPLC As Boolean
    End Class

    Public MoreEventRecord_SmallAddr As UInt32
    ''' <summary>The header (6 words) and the latest detail (25 words) of the recorded mains events.</summary>
    Public MoreEventRecord_Big(5) As UInt16
    Public MoreEventRecord_Small(24) As UInt16

    ''' <summary>Entries of the mains block the mains page names (the number is the entry).</summary>
    Public Const C000_MainsType As Integer = 0
    Public Const C003_MainsAmendOnDelay As Integer = 3
    Public Const C004_MainsAmendOffDelay As Integer = 4
    Public Const C024_MainsLossOfPhaseEnable As Integer = 24
    Public Const C025_MainsPhaseSeqWrongEnable As Integer = 25
    Public Const C045_MainsOption As Integer = 45

    ''' <summary>
    ''' Module 1's trip and rate-of-change settings of the AIN24 modules, kept in the second AIN24
    ''' block just before module 2's (508 to 517, the same order).
    ''' </summary>
    Public Const IDX_E_AIN_USE_FLAG As Integer = 498
    Public Const IDX_E_AIN_TRAMP_VALUE As Integer = 499
    Public Const IDX_E_AIN_TRAMP_RETURN As Integer = 500
    Public Const IDX_E_AIN_TRAMP_DELAY As Integer = 501
    Public Const IDX_E_AIN_TRAMP_ACTION As Integer = 502
    Public Const IDX_E_AIN_TDVALDIF_FLAG As Integer = 503
    Public Const IDX_E_AIN_TDVALDIF_VALUE As Integer = 504
    Public Const IDX_E_AIN_TDVALDIF_RETURN As Integer = 505
    Public Const IDX_E_AIN_TDVALDIF_DELAY As Integer = 506
    Public Const IDX_E_AIN_TDVALDIF_ACTION As Integer = 507

#Region "传感器页面"
    Public Enum _SensorType
        NormalSensor
        EXPAIN24_1
        EXPAIN24_2
        EXPAIN16_M02_1
        EXPAIN16_M02_2
        EXPAIN8
    End Enum
    Public SensorType As _SensorType

    Public Enum _FlexibleSensor_Num
        扩展AIN24可编程传感器15 = 14
        扩展AIN24可编程传感器16
        扩展AIN24可编程传感器17
        扩展AIN24可编程传感器18
        扩展AIN24可编程传感器19
        扩展AIN24可编程传感器20
        扩展AIN24可编程传感器21
        扩展AIN24可编程传感器22
        扩展AIN24可编程传感器23
        扩展AIN24可编程传感器24
    End Enum
    Public FlexSensor_Num As _FlexibleSensor_Num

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
    End Enum
    Public FlexSensor_AIN16_M02_Num As _FlexSensor_AIN16_M02_Num

    Public Enum _FlexSensor_AIN8_Num
        扩展AIN8可编程传感器1
        扩展AIN8可编程传感器2
        扩展AIN8可编程传感器3
        扩展AIN8可编程传感器4
        扩展AIN8可编程传感器5
        扩展AIN8可编程传感器6
        扩展AIN8可编程传感器7
        扩展AIN8可编程传感器8
    End Enum
    Public FlexSensor_AIN8_Num As _FlexSensor_AIN8_Num

    Public Enum _AIN16_M02_4_20mA_Num
        AIN16_M02_4_20mA输出1
        AIN16_M02_4_20mA输出2
        AIN16_M02_4_20mA输出3
    End Enum
    Public AIN16_M02_4_20mA_Num As _AIN16_M02_4_20mA_Num
#End Region
End Module
