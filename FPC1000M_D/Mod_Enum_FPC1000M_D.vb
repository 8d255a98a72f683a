''' <summary>
''' Fixes the numeric layout used across the FPC1000M_D code: a set of UInt16 base values named
''' Addr_* and enums whose member values are positions inside blocks or status words. Because this
''' is a Module, its Public members can be used anywhere in the project without naming the module.
''' Most enums take implicit values from 0 and end with 总数, whose value is therefore the count of
''' members before it; for example, Config_2800.总数 is 28. The 状态寄存器 enums have sixteen members, 0 to
''' 15, one per bit of a UInt16 when used as bit indexes. Monitor and Fun_05 write their values out
''' explicitly. There is no logic here, only shared numbers.
''' </summary>
Module Mod_Enum_FPC1000M_D
    ''' <summary>
    ''' These are Public fields, not Const, so any code can reassign them and every later reader
    ''' sees the new value. UInt16 keeps each one within 0–65535, and the largest here, 15000, fits.
    ''' </summary>
    Public Addr_JianKongT As UInt16 = 500
    Public Addr_Monitor As UInt16 = 1000
    Public Addr_MonitorT As UInt16 = 1100
    Public Addr_2000 As UInt16 = 2000
    Public Addr_2500 As UInt16 = 2500
    Public Addr_2700 As UInt16 = 2700
    Public Addr_2800 As UInt16 = 2800
    Public Addr_2900 As UInt16 = 2900
    Public Addr_3000 As UInt16 = 3000
    Public Addr_3200 As UInt16 = 3200
    Public Addr_3400 As UInt16 = 3400
    ''' <summary>
    ''' Addr_3500 through Addr_3764 step by 44, which gives seven evenly spaced values (3500 + 6 ×
    ''' 44 = 3764).
    ''' </summary>
    Public Addr_3500 As UInt16 = 3500
    Public Addr_3544 As UInt16 = 3544
    Public Addr_3588 As UInt16 = 3588
    Public Addr_3632 As UInt16 = 3632
    Public Addr_3676 As UInt16 = 3676
    Public Addr_3720 As UInt16 = 3720
    Public Addr_3764 As UInt16 = 3764
    ''' <summary>
    ''' Sits 7 past Addr_3764, and 7 is also the value of Config_press.总数.
    ''' </summary>
    Public Addr_3771 As UInt16 = 3771
    Public Addr_9000 As UInt16 = 9000
    Public Addr_9200 As UInt16 = 9200
    Public Addr_15000 As UInt16 = 15000
    Public Addr_5000 As UInt16 = 5000
    ''' <summary>
    ''' Addr_4000T, Addr_6000T and Addr_9100T carry the same numbers as the enums Config_4000T,
    ''' Config_6000T and Config_9100T.
    ''' </summary>
    Public Addr_4000T As UInt16 = 4000
    Public Addr_6000T As UInt16 = 6000
    Public Addr_9100T As UInt16 = 9100

    ''' <summary>
    ''' Values start at 0, so JianKongT.JianKong1 is 0 while JianKong.JianKong1 is 1. Using one
    ''' enum's value where the other is expected shifts the index by one. 总数 is 8.
    ''' </summary>
    Public Enum JianKongT
        JianKong1
        JianKong2
        JianKong3
        JianKong4
        JianKong5
        JianKong6
        JianKong7
        JianKong8
        总数
    End Enum

#Region "监控"
    ''' <summary>
    ''' JianKong0 to JianKong10 get 0 to 10, so 总数 is 11.
    ''' </summary>
    Public Enum JianKong
        JianKong0
        JianKong1
        JianKong2
        JianKong3
        JianKong4
        JianKong5
        JianKong6
        JianKong7
        JianKong8
        JianKong9
        JianKong10
        总数
    End Enum

    ''' <summary>
    ''' Has sixteen members valued 0–15 and no 总数. The 保留N placeholders keep their slots, so later
    ''' members stay in place; for example, 电压正常 stays at 11.
    ''' </summary>
    Public Enum JianKong0
        '----------- 状态寄存器1  ---------
        公共报警
        公共警告报警
        公共故障报警
        保留3
        按键停止短按
        保留5
        锁定输入
        保留7
        报警测试
        电机起动
        按键停机长按
        电压正常                            '电压状态   低,1  : 正常9
        电压异常                            '           0,1  :  欠压 
        电压瞬时正常
        电压瞬时异常
        保留15
    End Enum

    ''' <summary>
    ''' Uses the warning layout that JianKong3 repeats for 故障. The same name stem has the same value
    ''' in both; for example, 缺相L1 is 7 in each. 总数 is 16.
    ''' </summary>
    Public Enum JianKong1
        '------------- 状态寄存器2 --------------
        电压无警告
        电压过高警告
        电压过低警告
        频率过高警告
        频率过低警告
        电流过高警告
        电流过低警告
        缺相L1警告
        缺相L2警告
        缺相L3警告
        逆相序警告
        相位不平衡警告
        电动机警告
        泵室警告
        传感器警告
        保留15
        总数
    End Enum


    ''' <summary>
    ''' Matches JianKong4 slot for slot, with 警告 here where JianKong4 has 故障. For example, CAN通信失败
    ''' is 3 in both. 总数 is 16.
    ''' </summary>
    Public Enum JianKong2
        '------------- 状态寄存器3 --------------
        测试电磁阀电磁阀警告
        启动失败警告
        保留2
        CAN通信失败警告
        接地警告
        锁定转子电流警告
        保留6                              ' 保留6
        测试失败警告
        环境温度高警告
        环境温度低警告
        保留10                             ' 保留10
        保留11                             ' 保留11
        保留12
        保留13
        保留14
        保留15
        总数
    End Enum

    Public Enum JianKong3
        '------------- 状态寄存器4 ------------------
        电压无故障
        电压过高故障
        电压过低故障
        频率过高故障
        频率过低故障
        电流过高故障
        电流过低故障
        缺相L1故障
        缺相L2故障
        缺相L3故障
        逆相序故障
        相位不平衡故障
        电动机故障
        泵室故障
        传感器故障
        保留15
        总数
    End Enum

    ''' <summary>
    ''' Unlike JianKong2, this enum defines no 总数, so its size of 16 is not available as a member.
    ''' </summary>
    Public Enum JianKong4
        '------------ 状态寄存器5 -----------------
        测试电磁阀电磁阀故障
        启动失败故障
        保留2
        CAN通信失败故障
        接地故障
        锁定转子电流故障
        保留6
        测试失败故障
        环境温度高故障
        环境温度低故障
        保留10
        保留11
        保留12
        保留13
        保留14
        保留15
    End Enum


    ''' <summary>
    ''' Names count inputs from 1 but values start at 0, so 输入口状态9 is 8. 扩展输出4 takes the last slot,
    ''' 15.
    ''' </summary>
    Public Enum JianKong5
        '------------ 状态寄存器6 输入口 -----------------
        输入口状态1
        输入口状态2
        输入口状态3
        输入口状态4
        输入口状态5
        输入口状态6
        输入口状态7
        输入口状态8
        输入口状态9
        扩展1输入口状态
        扩展2输入口状态
        保留11
        保留12
        保留13
        保留14
        扩展输出4
    End Enum

    ''' <summary>
    ''' The listed outputs fill all sixteen slots. ST继电器输出状态, SV电磁阀输出状态 and AB警铃输出状态 are 10, 11 and
    ''' 12.
    ''' </summary>
    Public Enum JianKong6
        '------------ 状态寄存器6 输出口 -----------------
        电动机运行输出状态
        电源可用输出状态
        相位反转输出状态
        泵室报警输出状态
        电动机故障输出状态
        可编程输出口1状态
        可编程输出口2状态
        可编程输出口3状态
        延迟线圈输出状态
        主线圈电源输出状态
        ST继电器输出状态
        SV电磁阀输出状态
        AB警铃输出状态
        扩展输出1
        扩展输出2
        扩展输出3
    End Enum

    ''' <summary>
    ''' Gives four members to each sensor, so sensor n's 开路警告 is at 4 × (n − 1). For example,
    ''' 传感器3开路警告 is 8 and 传感器3超范围警告 is 11.
    ''' </summary>
    Public Enum JianKong7
        '-------------- 状态寄存器7 传感器报警 --------------
        传感器1开路警告
        传感器1过高警告
        传感器1过低警告
        传感器1超范围警告
        传感器2开路警告
        传感器2过高警告
        传感器2过低警告
        传感器2超范围警告
        传感器3开路警告
        传感器3过高警告
        传感器3过低警告
        传感器3超范围警告
        传感器4开路警告
        传感器4过高警告
        传感器4过低警告
        传感器4超范围警告
    End Enum


    ''' <summary>
    ''' Uses the same four-per-sensor grouping as JianKong7. The fourth slot of each group (3, 7, 11
    ''' and 15) is 保留 here, where JianKong7 has 超范围.
    ''' </summary>
    Public Enum JianKong8
        '-------------- 状态寄存器8 传感器故障 --------------
        传感器1开路故障
        传感器1过高故障
        传感器1过低故障
        保留3
        传感器2开路故障
        传感器2过高故障
        传感器2过低故障
        保留7
        传感器3开路故障
        传感器3过高故障
        传感器3过低故障
        保留11
        传感器4开路故障
        传感器4过高故障
        传感器4过低故障
        保留15
    End Enum


    ''' <summary>
    ''' Named 起动源 values fill 0–8, with 紧急启动 at 7 and 按键测试起动 at 8. Slots 9–15 are reserved.
    ''' </summary>
    Public Enum JianKong9
        '--- 起动源 ----
        雨淋阀起动
        远程手动起动
        远程自动起动
        流量区起动
        每周巡检起动
        按键起动
        压力低起动
        紧急启动
        按键测试起动
        保留9
        保留10
        保留11
        保留12
        保留13
        保留14
        保留15
    End Enum

    ''' <summary>
    ''' Only sensors 1 and 2 appear. 传感器1开路警告 and 传感器1超范围警告 keep JianKong7's values 0 and 3, and the
    ''' two 开路故障 members sit at 8 and 12. The last member is named 保留7, but its value is 15.
    ''' </summary>
    Public Enum JianKong10
        传感器1开路警告
        保留1
        保留2
        传感器1超范围警告
        传感器2开路警告
        保留5
        保留6
        传感器2超范围警告
        传感器1开路故障
        保留9
        保留10
        保留11
        传感器2开路故障
        保留13
        保留14
        保留7
    End Enum

#End Region

#Region "监控T"
    ''' <summary>
    ''' Its first three slots match JianKong0 (公共报警, 公共警告报警 and 公共故障报警 at 0–2). S1主用 and S2主用 are 10
    ''' and 11, and AST跳闸输出 is 14.
    ''' </summary>
    Public Enum JianKong1T
        '----------- 状态寄存器1  ---------
        公共报警
        公共警告报警
        公共故障报警
        CAN通讯失败
        保留4
        保留5
        保留6
        保留7
        自动模式
        保留9
        S1主用
        S2主用
        保留12
        保留13
        AST跳闸输出
        发电机组开机输出
    End Enum

    ''' <summary>
    ''' JianKong3T repeats this layout for S2, so an S1 member and its S2 counterpart share a value;
    ''' for example, 缺相 is 13 in both. Here 瞬时异常 (2) comes before 瞬时正常 (3), the reverse of the order
    ''' in JianKong0.
    ''' </summary>
    Public Enum JianKong2T
        '------------- 状态寄存器2 --------------
        S1电压正常
        S1电压异常
        S1电压瞬时异常
        S1电压瞬时正常
        保留4
        保留5
        保留6
        保留7
        S1电压无
        S1电压过高
        S1电压过低
        S1频率过高
        S1频率过低
        S1缺相
        S1逆相序
        保留15
    End Enum

    Public Enum JianKong3T
        S2电压正常
        S2电压异常
        S2电压瞬时异常
        S2电压瞬时正常
        保留4
        保留5
        保留6
        保留7
        S2电压无
        S2电压过高
        S2电压过低
        S2频率过高
        S2频率过低
        S2缺相
        S2逆相序
        保留15
    End Enum

    ''' <summary>
    ''' The S1 合闸失败 and 分闸失败 members are 1 and 2, the S2 ones are 4 and 5, and AST跳闸报警 is 10.
    ''' </summary>
    Public Enum JianKong4T
        开关转换失败
        S1合闸失败
        S1分闸失败
        保留3
        S2合闸失败
        S2分闸失败
        保留6
        保留7
        保留8
        保留9
        AST跳闸报警
        保留11
        保留12
        保留13
        保留14
        保留15
    End Enum

    ''' <summary>
    ''' Only values 3 and 4 carry names; every other slot is 保留.
    ''' </summary>
    Public Enum JianKong5T
        保留0
        保留1
        保留2
        S2隔离开关报警
        S2断路器报警
        保留5
        保留6
        保留7
        保留8
        保留9
        保留10
        保留11
        保留12
        保留13
        保留14
        保留15
    End Enum

    ''' <summary>
    ''' Only the first four slots, for inputs 1–4, are named.
    ''' </summary>
    Public Enum JianKong6T
        '------------ 输入口 -----------------
        可编程输入口1状态                'N0
        可编程输入口2状态                 'NC
        可编程输入口3状态                'N0
        可编程输入口4状态                 'NC
        保留4
        保留5
        保留6
        保留7
        保留8
        保留9
        保留10
        保留11
        保留12
        保留13
        保留14
        保留15
    End Enum

    ''' <summary>
    ''' All sixteen slots are 保留 placeholders.
    ''' </summary>
    Public Enum JianKong7T
        保留0
        保留1
        保留2
        保留3
        保留4
        保留5
        保留6
        保留7
        保留8
        保留9
        保留10
        保留11
        保留12
        保留13
        保留14
        保留15
    End Enum

    ''' <summary>
    ''' Control outputs occupy 0–3, and the two switch-closed states are 4 and 5.
    ''' </summary>
    Public Enum JianKong8T
        S1合闸控制输出                         'N0
        S1分闸控制输出                          'NC
        S2合闸控制输出                         'N0
        S2分闸控制输出                         'NC
        S1开关合闸状态                         'N0
        S2开关合闸状态                         'NC
        保留6
        保留7
        保留8
        保留9
        保留10
        保留11
        保留12
        保留13
        保留14
        保留15
    End Enum

#End Region

#Region "2000 参数设置1"
    ''' <summary>
    ''' Each monitored quantity mostly takes six consecutive slots in this order: 使能, 阈值, 返回阈值, 延时值,
    ''' 报警类型, 振铃使能. 电压过低 has 保留12 in its fourth slot instead. 逆相序, 断电检测 and 缺相 take three slots
    ''' each. 总数 is 49.
    ''' </summary>
    Public Enum Config_2000
        电压正常延时时间
        电压异常延时时间
        额定电压
        电压过高使能
        电压过高阈值
        电压过高返回阈值
        电压过高延时值
        电压过高报警类型
        电压过高振铃使能
        电压过低使能
        电压过低阈值
        电压过低返回阈值
        保留12
        电压过低报警类型
        电压过低振铃使能
        额定频率
        过频使能
        过频阈值
        过频返回阈值
        过频延时值
        过频报警类型
        过频振铃使能
        欠频使能
        欠频阈值
        欠频返回阈值
        欠频延时值
        欠频报警类型
        欠频振铃使能
        相间不均衡使能
        相间不均衡阈值
        相间不均衡返回阈值
        相间不均衡延时值
        相间不均衡报警类型
        相间不均衡振铃使能
        逆相序监测使能
        逆相序报警类型
        逆相序振铃使能
        断电检测使能
        断电检测报警类型
        断电检测振铃使能
        缺相使能
        缺相报警类型
        缺相振铃使能
        保留43
        保留44
        保留45
        保留46
        保留47
        保留48
        总数
    End Enum
#End Region

#Region "2500 参数设置2"
    ''' <summary>
    ''' The last slot, 保留, is 7, so 总数 is 8.
    ''' </summary>
    Public Enum Config_2500
        定时开机使能设置
        月周日
        定时开机每月日设置
        定时开机每周设置
        定时开机时间小时
        定时开机时间分钟
        定时开机运行时间
        保留
        总数
    End Enum
#End Region

#Region "2700 参数设置3"
    ''' <summary>
    ''' Members run 0–9, so 总数 is 10.
    ''' </summary>
    Public Enum Config_2700
        星三角启动方式
        启动延时
        延迟线圈延时动作时间
        自动停机
        自动停机延迟时间
        运行测试持续时间
        电磁阀输出时间
        起动失败延时
        初试引导配置
        保留9
        总数
    End Enum
#End Region

#Region "2800 参数设置4'电流"
    ''' <summary>
    ''' Two leading entries come first. Then 过流, 欠流 and 接地故障 each follow the six-slot pattern of
    ''' Config_2000, and 堵转电流 takes three slots at 20–22. 总数 is 28.
    ''' </summary>
    Public Enum Config_2800
        电流互感器变比
        额定电流
        过流使能
        过流阈值
        过流返回值
        过流延时值
        过流报警类型
        过流振铃使能
        欠流使能
        欠流阈值
        欠流返回值
        欠流延时值
        欠流报警类型
        欠流振铃使能
        接地故障使能
        接地故障阈值
        接地故障返回值
        接地故障延时值
        接地故障报警类型
        接地故障振铃使能
        堵转电流
        堵转电流报警类型
        堵转电流振铃使能
        保留23
        保留24
        保留25
        保留26
        保留27
        总数
    End Enum
#End Region

#Region "2900 参数设置5'故障"
    ''' <summary>
    ''' Lists ten faults with three slots each, so fault k (counting from 0) starts at 3k. For
    ''' example, 锁定转子故障 (k = 7) is 21. 总数 is 30.
    ''' </summary>
    Public Enum Config_2900
        电机故障
        电机故障报警类型
        电机故障振铃使能
        泵室故障
        泵室故障报警类型
        泵室故障振铃使能
        启动失败
        启动失败报警类型
        启动失败振铃使能
        通信失败
        通信失败报警类型
        通信失败振铃使能
        停机失败
        停机失败报警类型
        停机失败振铃使能
        传感器故障
        传感器故障报警类型
        传感器故障振铃使能
        测试电磁阀故障
        测试电磁阀故障报警类型
        测试电磁阀故障振铃使能
        锁定转子故障
        锁定转子故障报警类型
        锁定转子故障振铃使能
        自动转换开关故障
        自动转换开关故障报警类型
        自动转换开关故障振铃使能
        测试失败故障
        测试失败故障报警类型
        测试失败故障振铃使能
        总数
    End Enum
#End Region

#Region "3000 输入口控制"
    ''' <summary>
    ''' Each input has 设置 followed by 有效类型, so input n's 设置 is at 2(n − 1); for example, 可编程输入口5设置
    ''' is 8. The two 拓展 inputs use 18–21, and 总数 is 22.
    ''' </summary>
    Public Enum Config_3000
        可编程输入口1设置
        输入口1有效类型
        可编程输入口2设置
        输入口2有效类型
        可编程输入口3设置
        输入口3有效类型
        可编程输入口4设置
        输入口4有效类型
        可编程输入口5设置
        输入口5有效类型
        可编程输入口6设置
        输入口6有效类型
        可编程输入口7设置
        输入口7有效类型
        可编程输入口8设置
        输入口8有效类型
        可编程输入口9设置
        输入口9有效类型
        拓展输入口1设置
        拓展输入口1有效类型
        拓展输入口2设置
        拓展输入口2有效类型
        总数
    End Enum
#End Region

#Region "3200 输出口控制 "
    ''' <summary>
    ''' The pair order is the reverse of Config_3000: 有效类型 comes first, then 设置. Numbering starts at
    ''' output 6, so 输出口6有效类型 is 0. 总数 is 14.
    ''' </summary>
    Public Enum Config_3200
        输出口6有效类型
        输出口6设置
        输出口7有效类型
        输出口7设置
        输出口8有效类型
        输出口8设置
        扩展输出口1有效类型
        扩展输出口1设置
        扩展输出口2有效类型
        扩展输出口2设置
        扩展输出口3有效类型
        扩展输出口3设置
        扩展输出口4有效类型
        扩展输出口4设置
        总数
    End Enum
#End Region

#Region "1 3400 环境温度"
    ''' <summary>
    ''' High and low temperature each use the six-slot pattern, with the low group starting at 6. 总数
    ''' is 12.
    ''' </summary>
    Public Enum Config_3400
        环境温度高报警使能
        环境温度高阈值
        环境温度高返回值
        环境温度高延时值
        环境温度高报警类型
        环境温度高振铃使能
        环境温度低报警使能
        环境温度低阈值
        环境温度低返回值
        环境温度低延时值
        环境温度低报警类型
        环境温度低振铃使能
        总数
    End Enum
#End Region

#Region "4000T"
    ''' <summary>
    ''' Slots 0–6 hold the delay entries and 主用设置. 逆相序监测使能 is 7 and 额定电压 is 8. Each limit after that
    ''' keeps only 使能, 阈值 and 返回阈值, followed by one 保留. 总数 is 35.
    ''' </summary>
    Public Enum Config_4000T
        S1电压正常延时时间
        S1电压异常延时时间
        S2电压正常延时时间
        S2电压异常延时时间
        发电机组开机延时时间
        发电机组停止延时时间
        主用设置

        逆相序监测使能
        额定电压
        电压过高使能
        电压过高阈值
        电压过高返回阈值
        保留12
        电压过低使能
        电压过低阈值
        电压过低返回阈值
        保留16
        额定频率
        过频使能
        过频阈值
        过频返回阈值
        保留21
        欠频使能
        欠频阈值
        欠频返回阈值
        保留25
        保留26
        保留27
        保留28
        保留29
        保留30
        保留31
        保留32
        保留33
        保留34
        总数
    End Enum
#End Region

#Region "5000"
    ''' <summary>
    ''' Multi-part entries sit in adjacent slots: 密码1L and 密码1H at 1–2, IP1 and IP2 at 16–17, and
    ''' MAC1 to MAC3 at 18–20. 公司, 地址, 网址 and 电话 each take 20 slots, starting at 30, 50, 70 and 90,
    ''' and 产品名称 takes 10 slots from 110. 总数 is therefore 120.
    ''' </summary>
    Public Enum Config_5000
        语言选择
        密码1L
        密码1H
        密码2L
        密码2H
        背光延时
        通信地址
        波特率
        停止位
        校验位
        波特率2
        停止位2
        校验位2
        历史记录延时
        背光亮度
        网络使能
        IP1
        IP2
        MAC1
        MAC2
        MAC3
        子网掩码1
        子网掩码2
        网关1
        网关2
        DNS1
        DNS2
        T使能
        保留2
        保留3
        公司_1
        公司_2
        公司_3
        公司_4
        公司_5
        公司_6
        公司_7
        公司_8
        公司_9
        公司_10
        公司_11
        公司_12
        公司_13
        公司_14
        公司_15
        公司_16
        公司_17
        公司_18
        公司_19
        公司_20
        地址_1
        地址_2
        地址_3
        地址_4
        地址_5
        地址_6
        地址_7
        地址_8
        地址_9
        地址_10
        地址_11
        地址_12
        地址_13
        地址_14
        地址_15
        地址_16
        地址_17
        地址_18
        地址_19
        地址_20
        网址_1
        网址_2
        网址_3
        网址_4
        网址_5
        网址_6
        网址_7
        网址_8
        网址_9
        网址_10
        网址_11
        网址_12
        网址_13
        网址_14
        网址_15
        网址_16
        网址_17
        网址_18
        网址_19
        网址_20
        电话_1
        电话_2
        电话_3
        电话_4
        电话_5
        电话_6
        电话_7
        电话_8
        电话_9
        电话_10
        电话_11
        电话_12
        电话_13
        电话_14
        电话_15
        电话_16
        电话_17
        电话_18
        电话_19
        电话_20
        产品名称_1
        产品名称_2
        产品名称_3
        产品名称_4
        产品名称_5
        产品名称_6
        产品名称_7
        产品名称_8
        产品名称_9
        产品名称_10
        总数
    End Enum
#End Region

#Region "6000T"
    ''' <summary>
    ''' Six named entries are followed by five 保留, so 总数 is 11.
    ''' </summary>
    Public Enum Config_6000T
        合闸时间
        分闸时间
        开关转换间隔
        自投自复设置
        开关类型设置
        持续合闸使能
        保留6
        保留7
        保留8
        保留9
        保留10
        总数
    End Enum
#End Region

#Region "9000"
    ''' <summary>
    ''' The ten 系数 entries fill 0–9. The _mA, _V and plain sensor entries follow at 10–13, 14–17 and
    ''' 18–21. The first reserved member, 保留23, is therefore 22, and 保留32 is 31, so 总数 is 32.
    ''' </summary>
    Public Enum Config_9000
        UAB系数
        UBC系数
        UCA系数
        UA系数
        UB系数
        UC系数
        IA系数
        IB系数
        IC系数
        IN系数

        Sensor1_mA
        Sensor2_mA
        Sensor3_mA
        Sensor4_mA
        Sensor1_V
        Sensor2_V
        Sensor3_V
        Sensor4_V
        Sensor1
        Sensor2
        Sensor3     '压力
        Sensor4     '温度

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
        总数
    End Enum
    ''' <summary>
    ''' Holds its own values, 0–5, for two sensors. Sensor1_mA is 0 here but 10 in Config_9000, so
    ''' the two enums cannot be swapped.
    ''' </summary>
    Public Enum Config_9200
        Sensor1_mA
        Sensor2_mA
        Sensor1_V
        Sensor2_V
        Sensor1
        Sensor2
        总数
    End Enum
    ''' <summary>
    ''' The six entries ending in 1 fill 0–5, and the six ending in 2 repeat the same order at 6–11.
    ''' Each 2 entry is therefore its 1 entry plus 6. 总数 is 16.
    ''' </summary>
    Public Enum Config_9100T
        UAB1系数
        UBC1系数
        UCA1系数
        UA1系数
        UB1系数
        UC1系数

        UAB2系数
        UBC2系数
        UCA2系数
        UA2系数
        UB2系数
        UC2系数

        保留12
        保留13
        保留14
        保留15
        总数
    End Enum
#End Region

#Region "监控"
    ''' <summary>
    ''' Values are written out, so reordering the lines leaves each index unchanged. 总数 follows 环境温度
    ''' = 61 and is 62. Each L and H pair sits in adjacent slots with L first, at 49–50 and 53–54.
    ''' </summary>
    Public Enum Monitor
        UAB = 0
        UBC = 1
        UCA = 2
        UA = 3
        UB = 4
        UC = 5
        UA相位 = 6
        UB相位 = 7
        UC相位 = 8
        频率 = 9
        pipePress = 10
        Sensor1ResResult = 11
        Sensor1ValResult = 12
        Sensor2ResResult = 13
        Sensor2ValResult = 14
        Sensor3ResResult = 15
        Sensor3ValResult = 16
        Sensor4ResResult = 17
        Sensor4ValResult = 18
        电压状态 = 19
        电压状态延时 = 20
        启动控制状态 = 21
        启动控制延时 = 22
        自动停机延时 = 23
        运行测试时间 = 24

        年 = 25
        月 = 26
        日 = 27
        周 = 28
        时 = 29
        分 = 30
        秒 = 31
        启动持续时间 = 32

        IA = 33
        IB = 34
        IC = 35
        IM = 36
        A相电流相位 = 37
        B相电流相位 = 38
        C相电流相位 = 39
        m相电流相位 = 40
        零相电流 = 41
        零序电流占额定百分比 = 42

        本次累计运行时 = 43
        本次累计运行分 = 44
        本次累计运行秒 = 45
        上次累计运行时 = 46
        上次累计运行分 = 47
        上次累计运行秒 = 48
        总共累计运行时L = 49
        总共累计运行时H = 50
        总共累计运行分 = 51
        总共累计运行秒 = 52
        累计开机次数L = 53
        累计开机次数H = 54
        起动方式 = 55

        ExtSensor1ResResult = 56
        ExtSensor1ValResult = 57
        ExtSensor2ResResult = 58
        ExtSensor2ValResult = 59
        管网压力单位 = 60
        环境温度 = 61
        总数
    End Enum
#End Region

#Region "监控T"
    ''' <summary>
    ''' The ten entries ending in 1 fill 0–9, and the ten ending in 2 repeat the same order at
    ''' 10–19, so each 2 entry is its 1 entry plus 10. The S1, S2, 发电机组 and ATS state and delay
    ''' pairs fill 22–29. 自投自复设置 is 33, and 总数 is 35.
    ''' </summary>
    Public Enum MonitorT
        UAB1
        UBC1
        UCA1
        UA1
        UB1
        UC1
        UA1相位
        UB1相位
        UC1相位
        频率1

        UAB2
        UBC2
        UCA2
        UA2
        UB2
        UC2
        UA2相位
        UB2相位
        UC2相位
        频率2
        保留20
        保留21

        S1电压状态
        S1电压状态延时
        S2电压状态
        S2电压状态延时
        发电机组状态
        发电机组状态延时
        ATS状态
        ATS状态延时
        保留30
        保留31
        保留32

        自投自复设置
        保留34
        总数
    End Enum
#End Region

#Region "PressSensor"
    ''' <summary>
    ''' Members run 0–6, so 总数 is 7.
    ''' </summary>
    Public Enum Config_press
        压力信号源
        开机返回使能
        切出压力
        开机返回延时
        过低开机使能
        切入压力
        过低开机延时
        总数
    End Enum
    ''' <summary>
    ''' Has a single member, so 总数 is 1.
    ''' </summary>
    Public Enum Config_pressD
        传感器最大值
        总数
    End Enum
#End Region

#Region "传感器"
    ''' <summary>
    ''' Four settings come first, then eight X points and eight Y points. Point k's X is at 3 + k
    ''' and its Y at 11 + k; for example, the fifth point's Y is 16. 总数 is 22.
    ''' </summary>
    Public Enum Config_sensor
        传感器1类型
        传感器1曲线类型
        传感器1开路动作
        传感器1响铃
        传感器1第1个点X电阻
        传感器1第2个点X电阻
        传感器1第3个点X电阻
        传感器1第4个点X电阻
        传感器1第5个点X电阻
        传感器1第6个点X电阻
        传感器1第7个点X电阻
        传感器1第8个点X电阻
        传感器1第1个点Y值
        传感器1第2个点Y值
        传感器1第3个点Y值
        传感器1第4个点Y值
        传感器1第5个点Y值
        传感器1第6个点Y值
        传感器1第7个点Y值
        传感器1第8个点Y值
        传感器1显示单位
        传感器修正值
        总数
    End Enum

#End Region

#Region "FUN"
    ''' <summary>
    ''' Values are explicit, 0–13, and there is no 总数. 保留3 holds 3 so that 测试启动 stays at 4.
    ''' </summary>
    Public Enum Fun_05
        手动启动 = 0
        手动停止短按 = 1
        巡检启动 = 2
        保留3 = 3
        测试启动 = 4
        报警测试 = 5
        报警复位 = 6
        报警静音 = 7
        手动停止长按 = 8
        恢复出厂值 = 9
        恢复标准值 = 10
        首次配置起动 = 11
        恢复累计值 = 12
        报警复位T = 13
    End Enum
#End Region
End Module
