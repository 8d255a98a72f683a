''' <summary>
''' Register map of the HGM6100LT. The part shipped none; the blocks follow its polling loop
''' (Define_6100LT and Initvalue_6100LT: 1000, calibration at 1084, 1106, 2000, 3000, network 4000, 4700) and the entry names of
''' Config_1000/Config_1106 are those of its sibling HGM1790N (007 Mod_Enum_1790N), which uses the
''' same 84-word and 48-word layouts (71 module address, 73 password).
''' </summary>
Module Mod_Enum_6100LT
    Public Addr_Config_1000 As UInt16 = 1000
    Public Addr_Adjust_1084 As UInt16 = 1084
    Public Addr_Config_1106 As UInt16 = 1106
    Public Addr_Config_2000 As UInt16 = 2000
    Public Addr_Config_3000 As UInt16 = 3000
    Public Addr_Config_4000 As UInt16 = 4000
    Public Addr_Config_4700 As UInt16 = 4700

    Public Enum Fun_05
        开机
        停机
        自动
        试机
        手动
    End Enum

    ''' <summary>
    ''' A member's value is its index in InitValue_Config_1000 and its distance from
    ''' Addr_Config_1000. Reserved members hold the places of unused words, so removing one shifts
    ''' every later setting.
    ''' </summary>
    Enum Config_1000
        保留01
        保留02
        保留03
        保留04
        保留05
        保留06
        开机延时
        停机延时
        起动次数
        预热时间
        起动时间
        起动间隔时间
        安全运行时间
        开机怠速时间
        高速暖机时间
        高速散热时间
        停机怠速时间
        得电停机时间
        等待停稳时间
        保留07
        发动机齿数
        发电机极数
        发电异常延时
        发电过压停机阈值
        发电欠压停机阈值
        欠速停机阈值
        超速停机阈值
        欠频停机阈值
        过频停机阈值
        水温过高停机值
        油压过低停机值
        液位过低警告值
        保留08
        保留09
        保留10
        保留11
        保留12
        保留13
        保留14
        保留15
        电池电压过高阈值
        电池电压过低阈值
        保留16
        保留17
        保留18
        保留19
        电流互感器变比
        满载电流
        过流百分比
        过流延时
        过流动作
        保留20
        开关量输出口3设置
        开关量输出口1设置
        开关量输出口2设置
        开关量输出口4设置
        保留21
        保留22
        输入口1设置
        输入口1输入延时
        保留23
        保留24
        保留25
        保留26
        保留27
        保留28
        保留29
        保留30
        保留31
        保留32
        上电模式选择
        模块地址
        保留33
        口令
        起动成功条件
        起动成功时发动机转速
        起动成功时发电频率
        起动成功时油压
        起动成功时油压延时
        保留6
        交流制式
        水温类型
        油压类型
        液位类型
        总数
    End Enum

    ''' <summary>
    ''' Each sensor takes 16 words, X values first: water temperature at 0, oil pressure at 16,
    ''' level at 32.
    ''' </summary>
    Enum Config_1106
        水温第1个点X
        水温第2个点X
        水温第3个点X
        水温第4个点X
        水温第5个点X
        水温第6个点X
        水温第7个点X
        水温第8个点X
        水温第1个点Y
        水温第2个点Y
        水温第3个点Y
        水温第4个点Y
        水温第5个点Y
        水温第6个点Y
        水温第7个点Y
        水温第8个点Y
        油压第1个点X
        油压第2个点X
        油压第3个点X
        油压第4个点X
        油压第5个点X
        油压第6个点X
        油压第7个点X
        油压第8个点X
        油压第1个点Y
        油压第2个点Y
        油压第3个点Y
        油压第4个点Y
        油压第5个点Y
        油压第6个点Y
        油压第7个点Y
        油压第8个点Y
        液位第1个点X
        液位第2个点X
        液位第3个点X
        液位第4个点X
        液位第5个点X
        液位第6个点X
        液位第7个点X
        液位第8个点X
        液位第1个点Y
        液位第2个点Y
        液位第3个点Y
        液位第4个点Y
        液位第5个点Y
        液位第6个点Y
        液位第7个点Y
        液位第8个点Y
        总数
    End Enum
End Module
