' Holds the program-wide state of the 7200N tool as module fields: font-library strings and glyph
' tables, mode and command flags, data buffers, one BigConfig block per parameter area, and the
' structures for event records and sensor curves. None of it runs logic. Other code reads and
' writes these fields directly, so a value set on one form is seen by every other. The calibration
' page, for example, resizes and fills JZDataBuf and only then sets ComCmd.WriteJZData, so the
' buffer must be complete before that field is set.
Imports System.Math
Module Define_7200N
    '作为后期锁定文件使用
    Public OtherStrWord As String          '控制器使用字库
    Public OtherStrAsc As String          '控制器使用Asc码字库
    Public LabelStrWord As String          '标签使用字库
    Public MenuString As String       '参数菜单使用字库（中英文语言使用）
    Public StrWord As String          '字库（中英文语言使用）
    Public OtherStrWordUcode As String          '控制器使用字库（对应的Unicode码）
    Public OtherStrAscUcode As String          '控制器使用Asc码字库（对应的Unicode码）
    Public LabelStrWordUcode As String          '标签使用字库（对应的Unicode码）
    Public StrWordUcode As String          '字库（中英文语言使用）（对应的Unicode码）

    Public WorkNum As Byte = 0     ' 0 设置模式 1 控制模式
    Public RemoteContorlFlag As Byte = 1

    Public ReadValueFlag As Boolean = False
    ' Local command flags of this controller (the shared ones are in NorleNix.Common.ComCmd).
    Structure Cmd_Loc
        Dim RestoreCharacterDB As Boolean
        Dim WritePicture As Boolean
    End Structure
    Public ComCmd_Loc As Cmd_Loc
    Public TempContrPassword As String = "" '临时密码
    Public ConstHZ_Str As String          '控制器固有汉字
    Public NewHZ_Str As String            '新增汉字
    Public Flag_WriteNewWord As Boolean   '是否写入新增汉字
    ''' <summary>
    ''' Declared without bounds, so it is Nothing until some code ReDims it, and indexing it before
    ''' then throws.
    ''' </summary>
    Public InData() As UInt16
    Public Tmr_Rxd_Flag As Boolean           ' 开始累计CAN机DAD数据通信接收超时
    Public ReadModdataCount As Integer        '读模块次数
    ''' <summary>
    ''' Holds the calibration words waiting to be written. Each button on the calibration page
    ''' ReDims it to the number of words it sends from its start address: one for a single
    ''' coefficient, three for the block 13..15, and nine for the block 4..12. The handler fills it
    ''' before setting ComCmd.WriteJZData. Long holds both the 700..1300 ratio words and the
    ''' 0..65535 offset words.
    ''' </summary>
    Public JZDataBuf() As Long 'A~C 市电三相电压 发电三相电压和电流  
    Public WStrWordUcodeFlag As Boolean           '确定正确的Unicode码是否取得

    Public WriteChinese As Boolean           '是否正在写入中文字库
    Public WriteOther As Boolean           '是否正在写入其他文字字库
    Public ReturnFlag As Boolean '非连接界面上是否点了返回按钮
    '语言相关
    Public LanguageNameStr As String      '语言名称
    Public LanguagePath As String
    Public NowWriteZK As Boolean = False          '是否正在写入字库标志

    Public ModPassword As UInt16           '保存密码
    Public ContrPassword As UInt16 = 318   '设置密码
    Public IFWriteContrPassword As Boolean           '是否写入过默认密码
    Public ZK_Num_HZ As Integer           '汉字数目
    Public ZK_Num_OHZ As Integer           '其他汉字数目 
    Public ZK_Num_OASC As Integer          '其他Asc码数目
    Public ZK_Num_Label As Integer           '标签数目 
    ''' <summary>
    ''' Bounds are inclusive and the row is the first index. So Hzk and Tzk are 1024 rows of 24
    ''' bytes, Ezk is 246 rows of 12, and Qzk is 512 rows of 12.
    ''' </summary>
    Public Hzk(1023, 23) As Byte       '汉字字库
    Public Ezk(245, 11) As Byte       'ASC码 
    Public Tzk(511, 23) As Byte       '其他汉字
    Public Qzk(511, 11) As Byte       '其他ASC码
    ''' <summary>
    ''' Inclusive bounds again, giving 47, 229 and 57 elements.
    ''' </summary>
    Public RealTimeByteData(46) As UInt16 'sng
    Public RealTimeData(228) As UInt16 'A~D
    Public JZSJData(56) As UInt16 'MNOPQ
    Public ByteNum As String = ""
    Public Wi As Short = 0               '变量
    Public Si As Short = 0                '变量
    Public Oi As Short = 0               '变量
    Public Qi As Short = 0               '变量

    ''' <summary>
    ''' These blocks are declared but not created here, so each is Nothing until assigned. On the
    ''' calibration page, ConfigList(94) and ConfigList(185) of BigConfig_2000 pick the method for
    ''' two of the sensor channels.
    ''' </summary>
    Public BigConfig_1000 As BigConfig '35   XY参数设置
    Public BigConfig_1100 As BigConfig '30~36   采集参数设置
    Public BigConfig_1200 As BigConfig '1~20   模块型式配置
    Public BigConfig_1300 As BigConfig '1~220   功能配置
    Public BigConfig_1400 As BigConfig '1~26 部分1-26 输出口功能预设置
    Public BigConfig_1500 As BigConfig '    输出口2功能设置
    Public BigConfig_1600 As BigConfig '    定时启动停止时间设置表  (共三个)
    Public BigConfig_GSM_1700 As BigConfig '  SGE02-4G (GSM)
    ' The 7200N's own addresses (the register map shared with the 7100N is HGM7100N's Mod_Enum_7100N).
    Public Addr_Config_GSM_1700 As UInt16 = &H6A4
    Public Const StartPic_Addr As UInt32 = &H81A0000 '开机画面地址
    Public BigConfig_1900 As BigConfig '    报警定义参数设置
    Public BigConfig_2000 As BigConfig '    传感器曲线设置
    Public BigConfig_2500 As BigConfig '    开关量输入口显示字符串设置
    Public BigConfig_3000 As BigConfig '  1~13  串口通讯参数
    Public BigConfig_4000 As BigConfig ' 1~9点参数     校表
    Public BigConfig_4100 As BigConfig '   校表
    Public BigConfig_4200 As BigConfig '   校表
    Public BigConfig_4500 As BigConfig '  密码
    Public BigConfig_4600 As BigConfig '  7100d特有的程控阀时间设置
    Public BigConfig_4700 As BigConfig '  
    Public Structure _Config_string
        Dim 传感器1字符串 As String
        Dim 传感器2字符串 As String
        Dim 传感器3字符串 As String
        Dim 传感器4字符串 As String
        Dim 传感器5字符串 As String
        Dim 开关量输入口1显示字符串 As String
        Dim 开关量输入口2显示字符串 As String
        Dim 开关量输入口3显示字符串 As String
        Dim 开关量输入口4显示字符串 As String
        Dim 开关量输入口5显示字符串 As String
        Dim 开关量输入口6显示字符串 As String
        Dim 开关量输入口7显示字符串 As String
        Dim 维护警告字符串 As String
        Dim 云服务站点名 As String
        Dim 云服务域名地址 As String
        Dim 云服务密码 As String
        Dim GSM站点信息 As String

    End Structure
    Public Config_string As _Config_string

    '定义记录事件结构体                                                                                                                                                           
    Public Structure _EventRecord
        Dim EventType As String '类型
        Dim EventItem As String '项目
        Dim EventDate As String '日期
        Dim EventTime As String '时间
        Dim MoreEvent_SmallAddr As UInt32 '小地址
    End Structure
    Public Const EventAddr As UInteger = 10000
    Public Const EventCount As UInt16 = 398
    Public EventRecord() As _EventRecord

    '定义记录更多事件结构体
    '高4byte
    Public Enum enum_MoreEventRecord_Big '高4byte type
        历史记录数目 = 0
        最新记录标号
        事件
        年月
        日时
        分秒
        总数
    End Enum
    '低2byte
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
        有功功率
        保留1
        保留2
        总数
    End Enum
    ''' <summary>
    ''' Fields follow enum_MoreEventRecord_Small in the same order, so enum value n names field n,
    ''' from 市电UA = 0 to 保留2 = 24. 总数 = 25 is the field count, not a field.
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
        Dim 保留1 As String
        Dim 保留2 As String
    End Structure
    Public Const MoreEventAddr As UInteger = 30000
    ''' <summary>
    ''' Both record arrays are declared without bounds and stay Nothing until resized.
    ''' </summary>
    Public MoreEventRecord() As _MoreEventRecord
    Public MoreEventRecord_SmallAddr As UInt32
    Public selectID As Integer

    '定义曲线结构体
    Public Structure Curve
        ''' <summary>
        ''' Unbounded, so a new Curve has Points = Nothing until an array is assigned.
        ''' </summary>
        Dim Points() As Point                    '曲线每一点的横纵坐标
    End Structure
    'Chr(251)  不是特殊字符串 取点  划曲线使用
    'Chr(250)  不是特殊字符串 取点  划曲线使用
    '定义开关量显示字符串的曲线定义=====================
    Public Enum _Curve_Type
        温度
        油压
        液位
    End Enum
    ''' <summary>
    ''' Implicit values run 0 to 3 in the order listed, and Curve_DefineName in _CurveDefine stores
    ''' one of them.
    ''' </summary>
    Public Enum _Curve_DefineName
        自定义电阻曲线
        自定义4_20mA
        自定义0_5V
        自定义电流电压曲线
    End Enum
    Public Structure _CurveDefine
        Dim Curve_Pro As Boolean                              '是否是显示的
        Dim Curve_Pro_BaseX As Integer                        '曲线起始位置
        Dim Curve_Pro_BaseY As Integer                        '曲线起始位置
        ''' <summary>
        ''' _Curve_Type has implicit values 0, 1 and 2 in declaration order, which the numbers in
        ''' the trailing comment rely on.
        ''' </summary>
        Dim Curve_Type As _Curve_Type                         '曲线用于哪种类型 =0温度 =1油压 =2液位
        Dim Curve_User As Boolean                             '该自定义曲线是否已经被使用过  TRUE已经使用 FALSE未使用
        Dim Curve_DefineName As _Curve_DefineName              '自定义曲线的枚举
        Dim Curve_Index As Byte                               '自定义曲线Groups中的标号
        Dim Curve_Name As String                              '自定义曲线名称 不同曲线定义存在使用时同样字符串，Curve_Name对曲线定义字符串同样的曲线只用其中一条
        Dim Curve_Caption As String                           '用于设置或定义时界面显示的曲线名字
    End Structure
    ''' <summary>
    ''' There is one shared instance of each. As structures they are values, so copying one to a
    ''' local and editing the copy leaves these fields unchanged.
    ''' </summary>
    Public DisCurve As Curve
    Public CurveDefine As _CurveDefine

End Module
