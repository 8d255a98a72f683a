Imports NorleNix.MainDeclare
Imports NorleNix.Language
Imports NorleNix.Common

Module Define_9800N
    ''' <summary>
    ''' ClrFlashZK sets this to 0 whenever a ReadWriteZiKu call fails, just before it returns early.
    ''' </summary>
    Public WorkNum As Byte = 0
    Public RemoteContorlFlag As Byte = 1
    Public ReadWriteFlag As Boolean
    ''' <summary>
    ''' VB array bounds are upper indexes, so these hold 47, 238, 13 and 53 elements.
    ''' </summary>
    Public RealTimeByteData(46) As UInt16
    Public RealTimeData(237) As UInt16
    Public RealTimeDateExp(12) As UInt16
    Public InData() As UInt16
    Public JZSJData(52) As UInt16 '精准时间设置
    Public Tmr_Rxd_Flag As Boolean
    Public ReadModdataCount As Integer
    ''' <summary>
    ''' Config_string_Conversion_A resets this to an empty string before it writes any labels.
    ''' </summary>
    Public ByteNum As String = ""
    Public NowWriteZK As Boolean = False
    Public JZDataBuf() As Long
    ''' <summary>
    ''' StrWord, OtherStrWord and LabelStrWord form one index space in that order. Changing their
    ''' contents or lengths changes the words stored for existing labels.
    ''' </summary>
    Public OtherStrWord As String
    Public OtherStrAsc As String
    ''' <summary>
    ''' string_Conversion_B turns any joined index at or beyond the three lengths added together
    ''' into two spaces. Shortening this string therefore makes stored labels that used its tail
    ''' read back blank.
    ''' </summary>
    Public LabelStrWord As String
    Public MenuString As String
    ''' <summary>
    ''' Characters found here take joined indexes starting at 0, so the first character of StrWord
    ''' is stored as the byte pair 250 and 0. The lead byte stays within one byte only for joined
    ''' indexes up to 1535, since 250 + 1535 \ 256 = 255.
    ''' </summary>
    Public StrWord As String   '读汉字库资料
    Public OtherStrWordUcode As String
    Public OtherStrAscUcode As String
    Public LabelStrWordUcode As String
    Public StrWordUcode As String
    Public WStrWordUcodeFlag As Boolean
    ''' <summary>
    ''' When True, ClrFlashZK clears the two Chinese blocks and never looks at WriteOther. If both
    ''' flags are True, only the Chinese area is cleared.
    ''' </summary>
    Public WriteChinese As Boolean
    ''' <summary>
    ''' ClrFlashZK reads this only while WriteChinese is False. It then clears the block at
    ''' Other_Addr, first with argument 0 and then with 1.
    ''' </summary>
    Public WriteOther As Boolean
    Public ReturnFlag As Boolean
    Public ZK_Num_HZ As Integer
    Public ZK_Num_OHZ As Integer
    Public ZK_Num_OASC As Integer
    Public ZK_Num_Label As Integer

    Public ReadValueFlag As Boolean = False

    ''' <summary>
    ''' Bounds are inclusive: Hzk holds 1024 glyphs of 24 bytes, Ezk 246 of 12, Tzk 512 of 24 and
    ''' Qzk 512 of 12.
    ''' </summary>
    Public Hzk(&H3FF, &H17) As Byte     'gb2312一级汉字 = 3755，每字用24个byte表示方块点阵字模
    Public Ezk(&HF5, &HB) As Byte       'At HCU
    Public Tzk(&H1FF, &H17) As Byte
    Public Qzk(&H1FF, &HB) As Byte
    Public Wi, Si, Oi, Qi As Short

    Public BigConfig_1000 As BigConfig
    Public BigConfig_1100 As BigConfig
    Public BigConfig_1200 As BigConfig
    Public BigConfig_1300 As BigConfig
    Public BigConfig_1400 As BigConfig
    Public BigConfig_1500 As BigConfig
    Public BigConfig_1600 As BigConfig
    Public BigConfig_1900 As BigConfig
    ''' <summary>
    ''' Sensor 4 and 5 labels are converted at offsets 174 and 217 here, and input labels 1 to 7 in
    ''' BigConfig_2500.
    ''' </summary>
    Public BigConfig_2000 As BigConfig
    ''' <summary>
    ''' Input label n starts at word 5 + 15 * (n - 1). For example, label 7 starts at &amp;H5F,
    ''' which is 95, and its 10 words run to 104.
    ''' </summary>
    Public BigConfig_2500 As BigConfig
    Public BigConfig_3000 As BigConfig
    Public BigConfig_4000 As BigConfig
    Public BigConfig_4100 As BigConfig
    Public BigConfig_4200 As BigConfig
    Public BigConfig_4300 As BigConfig
    Public BigConfig_5000 As BigConfig  '用户定义

    ''' <summary>
    ''' Config_string_Conversion_A and Config_string_Conversion_B handle only sensor 4 and 5 and
    ''' input labels 1 to 7 of these fields. They leave the other fields unchanged.
    ''' </summary>
    Public Structure _Config_string
        Public 传感器1字符串 As String
        Public 传感器2字符串 As String
        Public 传感器3字符串 As String
        Public 传感器4字符串 As String
        Public 传感器5字符串 As String
        Public 扩展模块传感器3字符串 As String
        Public 扩展模块传感器4字符串 As String
        Public 扩展模块传感器5字符串 As String
        Public 扩展模块传感器6字符串 As String
        Public 开关量输入口1显示字符串 As String
        Public 开关量输入口2显示字符串 As String
        Public 开关量输入口3显示字符串 As String
        Public 开关量输入口4显示字符串 As String
        Public 开关量输入口5显示字符串 As String
        Public 开关量输入口6显示字符串 As String
        Public 开关量输入口7显示字符串 As String
        Public 开关量输入口8显示字符串 As String
        Public 输出口1显示字符串 As String
        Public 输出口2显示字符串 As String
        Public 输出口3显示字符串 As String
        Public 输出口4显示字符串 As String
        Public 输出口5显示字符串 As String
        Public 输出口6显示字符串 As String
        Public 输出口7显示字符串 As String
        Public 输出口8显示字符串 As String
        Public 输出口9显示字符串 As String
        Public 输出口10显示字符串 As String
        Public 扩展输入口9显示字符串 As String
        Public 扩展输入口10显示字符串 As String
        Public 扩展输入口11显示字符串 As String
        Public 扩展输入口12显示字符串 As String
        Public 扩展输入口13显示字符串 As String
        Public 扩展输入口14显示字符串 As String
        Public 扩展输入口15显示字符串 As String
        Public 扩展输入口16显示字符串 As String
        Public 维护警告字符串 As String
        Public 云服务站点名 As String
        Public 云服务域名地址 As String
        Public 云服务密码 As String
        Public 模块描述1 As String
        Public 模块描述2 As String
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
    End Structure

#Region "用户曲线存储"
    Public Structure Curve
        Public Points() As Point
    End Structure
#End Region

    ''' <summary>
    ''' Config_string_Conversion_B overwrites the converted fields with trimmed decoded text. A
    ''' label that lost characters to the word limit when encoded therefore comes back shorter.
    ''' </summary>
    Public Config_string As _Config_string

    Public DisCurve As Curve

    Public CurveDefine As _CurveDefine
    Public IFWriteContrPassword As Boolean
    Public ModPassword As UInt16

    Public selectID As Integer    '选中的索引

#Region "事件记录信息"

    ''' <summary>
    ''' &amp;H2710 is 10000 in decimal.
    ''' </summary>
    Public Const EventAddr As UInt32 = &H2710
    Public Const EventCount As UShort = 398
    Public EventRecord() As _EventRecord

#End Region

#Region "更多历史记录定义"

    ''' <summary>
    ''' &amp;H7530 is 30000 in decimal.
    ''' </summary>
    Public Const MoreEventAddr As UInt32 = &H7530
    Public MoreEventRecord() As _MoreEventRecord

#End Region

#Region "空间分配"
    ''' <summary>
    ''' addUnicode never adds to TmpUnicode a code unit already listed here, and it does not change
    ''' this list.
    ''' </summary>
    Public AllUnicode As New List(Of UInt16)

    ''' <summary>
    ''' addUnicode only appends code units above 255 that are absent from both this list and
    ''' AllUnicode.
    ''' </summary>
    Public TmpUnicode As New List(Of UInt16)

    Public ContrPassword As UInt16 = &H13E

#End Region

End Module
#Region "USB串口公用代码"

#End Region
