''' <summary>
''' Defines register start addresses and the enumerations whose member ordinals index monitoring
''' values, alarm bits, calibration coefficients and setting tables. Each table enum ends in a 总数
''' member equal to its entry count, and Initvalue_400N passes that count to BigConfig alongside the
''' matching start address. Start addresses and counts fit together: a block starting at its Addr_
''' value and holding 总数 entries ends right before the next block. Adding, removing or reordering
''' members therefore shifts every later index and can push a block past the following start
''' address.
''' </summary>
Module Mod_Enum_400N
    ''' <summary>
    ''' Both blocks start at 0, so adding a JianKong or Monitor ordinal to this base gives the
    ''' ordinal itself.
    ''' </summary>
    Public Addr_JianKong As UInt16 = 0
    Public Addr_Monitor As UInt16 = 0

    ''' <summary>
    ''' The blocks chain without gaps. Config_1000 has 84 members, spanning 1000 to 1083. Adjust has
    ''' 17, spanning 1084 to 1100. Config_1101 has 69, spanning 1101 to 1169. Config_2000 has 50,
    ''' spanning 2000 to 2049. One more member in Config_1000 or Adjust would reach the next block's
    ''' start address.
    ''' </summary>
    Public Addr_Config_1000 As UInt16 = 1000
    Public Addr_Config_1101 As UInt16 = 1101
    Public Addr_Adjust_1084 As UInt16 = 1084
    Public Addr_Config_2000 As UInt16 = 2000

    ''1>监控参数
    '01H  寄存器为供控制器硬件上的输入输出使用，其他为虚拟量，天然气显示也是来自寄存器
    ''01H 寄存器及输入口
    Public Enum JianKong
        ''' <summary>
        ''' Ordinals 0 to 9 give 总数 = 10, one entry per group enum JianKong1 to JianKong10.
        ''' </summary>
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

    ''Bitvalue 0-7
    Public Enum JianKong1

        公共报警
        公共警告报警
        公共停机报警
        远程模式
        保留
        保留1
        市电带负载
        发电带负载
        总数
    End Enum
    ''' <summary>
    ''' Every group enum from JianKong1 to JianKong10 has exactly eight members. Ordinals 0 to 7
    ''' therefore serve as the bit positions named in the Bitvalue comment, and each 总数 is 8; a
    ''' ninth member would fall outside that range.
    ''' </summary>
    Public Enum JianKong2
        紧急停机
        超速报警停机
        欠速报警停机
        速度信号丢失停机
        过频报警停机
        欠频报警停机
        过压报警停机
        欠压报警停机
        总数
    End Enum

    Public Enum JianKong3
        发电过流停机
        起动失败
        水温高报警停机
        油压低报警停机
        频率丢失报警
        输入口停机报警
        燃油位低停机报警
        冷却液低停机报警
        总数
    End Enum

    Public Enum JianKong4
        水温高警告报警
        油压低警告报警
        发电过流警告报警
        停机失败警告报警
        油位低警告
        充电失败警告
        电池电压过低警告报警
        电池电压过高警告报警
        总数
    End Enum

    Public Enum JianKong5
        输入口警告报警
        速度信号丢失警告
        冷却液低警告
        温度传感器开路警告
        油压传感器开路警告
        燃油位传感器开路警告
        可编程传感器开路警告
        可编程传感器警告
        总数
    End Enum

    Public Enum JianKong6
        系统在测试模式
        系统在自动模式
        系统在手动模式
        系统在停机模式
        温度传感器器开路停机
        油压传感器开路停机
        燃油位传感器开路停机
        可编程传感器开路停机
        总数
    End Enum

    Public Enum JianKong7
        紧急停机输入
        可编程输入口1
        可编程输入口2
        可编程输入口3
        可编程输入口4
        过功率停机报警
        可编程传感器停机
        维护时间到停机报警
        总数
    End Enum

    Public Enum JianKong8
        起动继电器输出
        燃油继电器输出
        可编程输出口1
        可编程输出口2
        可编程输出口3
        可编程输出口4
        可编程输出口5
        维护时间到警告
        总数
    End Enum

    Public Enum JianKong9
        市电故障
        市电正常
        市电过压
        市电欠压
        市电缺相
        市电丢失
        充电器充电失败警告
        过功率警告
        总数
    End Enum

    ''' <summary>
    ''' 保留4 and 保留5 take bits 6 and 7, so this group still has eight members.
    ''' </summary>
    Public Enum JianKong10

        发电正常
        发电过压
        发电欠压
        发电过频
        发电欠频
        发电过流警告
        保留4
        保留5
        总数
    End Enum

    ''' <summary>
    ''' Ordinals run from 0 to 84, so 总数 is 85. Wide counters are split across adjacent members, and
    ''' each high member sits directly before its low member: 42/43, 46/47, 48/49 and 68/69.
    ''' </summary>
    Public Enum Monitor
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
        ''' <summary>
        ''' The phase currents sit at 14 to 16, right after the generator group at 7 to 13.
        ''' </summary>
        A相电流
        B相电流
        C相电流
        水温温度值
        水温电阻值
        油压值
        油压电阻值
        液位值
        液位电阻值
        转速
        电池电压
        D正电压
        有功功率
        无功功率
        视在功率
        功率因数
        可编程传感器值
        可编程传感器电阻值
        维护倒计时小时
        维护倒计时分
        发电机状态
        发电机状态延时
        自动运行状态
        自动运行状态延时
        ATS运行状态
        ATS运行状态延时
        市电状态
        市电状态延时
        油机运行累计小时高位
        油机运行累计小时低位
        油机运行累计分钟
        油机运行累计秒种
        累计开机次数高位
        累计开机次数低位
        累计电能高位
        累计电能低位
        软件版本
        控制器硬件版本

        ''2012/4/20 v2.4.2
        A相有功功率
        ''' <summary>
        ''' Members from A相有功功率 (52) onward come after the earlier set. Inserting anything above
        ''' 控制器时间年 moves it off 72 and breaks its match with AddrAdjustDateTime.
        ''' </summary>
        B相有功功率
        C相有功功率
        负载输出百分比
        保留3
        保留4
        冷却液位
        机油温度
        冷却液压力
        燃油压力
        燃油温度
        进气口温度
        排气口温度
        涡轮压力
        燃油消耗
        保留5
        累计燃油消耗高位
        累计燃油消耗低位
        单片机内部温度
        控制器型号
        控制器时间年
        控制器时间月
        控制器时间日
        控制器时间星期
        控制器时间时
        控制器时间分
        控制器时间秒
        发布年
        发布月
        发布日
        保留6
        保留7
        保留8
        总数
    End Enum


    '2>设置参数

    Public Enum Adjust
        ''' <summary>
        ''' Ordinals 0 to 5 are the six U…系数 entries and 6 to 8 the I…系数 entries. 控制器型号 at 15 and
        ''' 可编程传感器系数 at 16 close the list, giving 总数 = 17.
        ''' </summary>
        UA1系数
        UB1系数
        UC1系数
        UA2系数
        UB2系数
        UC2系数
        IA系数
        IB系数
        IC系数
        水温电阻型系数
        油压电阻型系数
        液位电阻型系数
        电池电压系数
        D正电压系数
        功率因数系数
        控制器型号
        可编程传感器系数
        总数
    End Enum

    ''时间
    Public Enum AdjustDateTime
        控制器时间年
        控制器时间月
        控制器时间日
        控制器时间星期
        控制器时间时
        控制器时间分
        控制器时间秒
        总数
    End Enum
    ''' <summary>
    ''' 72 equals the ordinal of Monitor.控制器时间年. The seven AdjustDateTime members line up one to one
    ''' with Monitor 72 to 78. For example, 72 + AdjustDateTime.控制器时间分 (5) = 77 = Monitor.控制器时间分.
    ''' </summary>
    Public AddrAdjustDateTime As Integer = 72

    ''' <summary>
    ''' Config_1000 is 0 and Config_2000 is 1, giving 总数 = 2.
    ''' </summary>
    Public Enum BigConfig
        Config_1000
        Config_2000
        总数
    End Enum


    '3>设置参数配置

    Public Enum Config_1000
        市电正常延时
        市电异常延时
        市电欠压阈值
        市电过压阈值
        开关转换延时
        可编程传感器过高或过低阈值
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
        合闸时间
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
        速度信号丢失延时
        燃油泵关阈值
        输入口1有效类型
        输入口2有效类型
        输入口3有效类型
        输入口4有效类型
        输入口5有效类型
        充电失败电压
        电池电压过高阈值
        电池电压过低阈值
        燃油泵开阈值
        温度传感器开路动作
        油压传感器开路动作
        液位开路动作类型
        电流互感器变比
        满载电流
        过流停机百分比
        过流延时
        可编程传感器开路动作类型
        可编程传感器曲线类型
        开关量输出口1设置
        开关量输出口2设置
        开关量输出口3设置
        开关量输出口4设置
        开关量输出口5设置
        燃油位禁止停机使能
        输入口1设置
        输入口1输入延时
        输入口2设置
        输入口2输入延时
        输入口3设置
        输入口3输入延时
        输入口4设置
        输入口4输入延时
        输入口5设置
        输入口5输入延时
        温度高禁止停机使能
        油压低禁止停机使能
        上电模式选择
        模块地址

        语言选择
        口令

        起动成功条件   '2012/4/20 v2.4.2
        起动成功时发动机转速
        起动成功时发电频率
        起动成功时油压

        可编程传感器禁止停机使能

        两个传感器类型

        交流制式
        水温类型
        油压类型
        液位类型
        总数
    End Enum

    ''' <summary>
    ''' 1101 formconfig_1101
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Config_1101

        冷却风机温度
        燃油位警告阈值

        维护时间设置
        维护时间到动作
        保留

        '' 水温、油压、液位传感器电阻型编程曲线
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

        可编程传感器第1个点X
        可编程传感器第2个点X
        可编程传感器第3个点X
        可编程传感器第4个点X
        可编程传感器第5个点X
        可编程传感器第6个点X
        可编程传感器第7个点X
        可编程传感器第8个点X

        可编程传感器第1个点Y
        可编程传感器第2个点Y
        可编程传感器第3个点Y
        可编程传感器第4个点Y
        可编程传感器第5个点Y
        可编程传感器第6个点Y
        可编程传感器第7个点Y
        可编程传感器第8个点Y
        总数
    End Enum
    ''' <summary>
    ''' 2000 formconfig_2000
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Config_2000

        发动机类型
        市电不检测选项
        发电不检测选项
        加热器打开阈值
        加热器关闭阈值
        最长加热时间
        定时开机使能设置
        定时开机帯载设置           '7
        定时开机循环选择
        定时开机日
        定时开机周
        定时开机时
        定时开机分
        定时开机运行时间

        不开机使能设置             '14
        不开机循环选择
        不开机日
        不开机周
        不开机时
        不开机分
        不开机持续时间

        维护类型                   '21
        维护到期年
        维护到期月
        维护到期日
        维护密码

        开机界面使能               '26
        开机界面延时

        ''2012/4/20 v2.4.2
        过功率动作
        过功率阈值
        过功率返回值
        过功率延时值

        油箱容积使能
        油箱容积

        温度高停机动作
        过流类型

        ''2012/6/1 v2.5.1             '36
        延时倍率

        ''2012/4/20 v2.4.2

        起动成功时油压延时

        过压警告阈值                    ''38
        过频警告阈值
        过流警告百分比
        欠压警告阈值
        欠频警告阈值
        保留1 '43

        高温警告阈值 '44
        低油压警告阈值
        保留2 '46

        可编程传感器警告阈值  ''47

        过压延时  '48
        欠压延时  '49
        总数
    End Enum

    ''' <summary>
    ''' Seven members, with ordinals from 0 (开机) to 6 (市电). Unlike the other enums here, it has no
    ''' 总数 member.
    ''' </summary>
    Public Enum Fun_05
        开机
        停机
        试机
        自动
        手动
        发电
        市电
    End Enum

End Module
