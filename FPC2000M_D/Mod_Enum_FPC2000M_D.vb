''' <summary>
''' Defines the address map of the FPC2000M_D controller as module-level data. UShort fields hold
''' block start numbers, and each enum names the words inside one block in order. Enum members count
''' up from 0 unless given a value, so a member serves as an offset within its block. The trailing
''' 总数 member equals the number of members before it, which lets it serve as a block length. The
''' bracketed numbers in the enum summaries match the values of the Addr_ fields, and each JianKong0
''' to JianKong16 enum lists exactly sixteen entries.
''' </summary>
Module Mod_Enum_FPC2000M_D


    ''' <summary>
    ''' These are Public fields, not Const, so they are not compile-time constants and any code in
    ''' the project can reassign them at run time.
    ''' </summary>
    Public Addr_Monitor As UShort = 1000
    ''' <summary>
    ''' Config_2000 has 总数 = 28, so taking its members as offsets from 2000 covers 2000 through
    ''' 2027.
    ''' </summary>
    Public Addr_2000 As UShort = 2000
    ''' <summary>
    ''' Config_2100 has 总数 = 77, so its offsets reach 2176, well below the next start at 2500.
    ''' </summary>
    Public Addr_2100 As UShort = 2100
    ''' <summary>
    ''' Config_2500 has 总数 = 8, counting its three reserved members.
    ''' </summary>
    Public Addr_2500 As UShort = 2500
    ''' <summary>
    ''' Config_2700 has 总数 = 14, from 启动延时 (0) to 双电池起动 (13).
    ''' </summary>
    Public Addr_2700 As UShort = 2700
    ''' <summary>
    ''' Config_2800 has 总数 = 21.
    ''' </summary>
    Public Addr_2800 As UShort = 2800
    ''' <summary>
    ''' Config_2900 has 总数 = 96, so 2900 plus 95 reaches 2995, short of 3100.
    ''' </summary>
    Public Addr_2900 As UShort = 2900
    ''' <summary>
    ''' Config_3100 has 总数 = 14, which includes the four extended-input members.
    ''' </summary>
    Public Addr_3100 As UShort = 3100
    ''' <summary>
    ''' Config_3200 has 总数 = 18: six output pairs plus three extended pairs.
    ''' </summary>
    Public Addr_3200 As UShort = 3200
    ''' <summary>
    ''' The starts from 3500 to 3808 step by 44 each time (3544 − 3500 = 44, 3808 − 3764 = 44),
    ''' giving eight equally spaced blocks.
    ''' </summary>
    Public Addr_3500 As UShort = 3500
    Public Addr_3544 As UShort = 3544
    Public Addr_3588 As UShort = 3588
    Public Addr_3632 As UShort = 3632
    Public Addr_3676 As UShort = 3676
    Public Addr_3720 As UShort = 3720
    Public Addr_3764 As UShort = 3764
    Public Addr_3808 As UShort = 3808
    ''' <summary>
    ''' 3811 lies 3 past Addr_3808, and 3 is also Config_press.总数.
    ''' </summary>
    Public Addr_3811 As UShort = 3811
    ''' <summary>
    ''' Declared out of ascending order; Config_3400 has 总数 = 12.
    ''' </summary>
    Public Addr_3400 As UShort = 3400
    ''' <summary>
    ''' Config_9000 has 总数 = 23, so its offsets span 9000 through 9022.
    ''' </summary>
    Public Addr_9000 As UShort = 9000
    ''' <summary>
    ''' Config_9200 has 总数 = 6.
    ''' </summary>
    Public Addr_9200 As UShort = 9200
    Public Addr_15000 As UShort = 15000
    ''' <summary>
    ''' Config_5000 has 总数 = 120, so it spans 5000 through 5119.
    ''' </summary>
    Public Addr_5000 As UShort = 5000
    ''' <summary>
    ''' Config_6000 has 总数 = 8.
    ''' </summary>
    Public Addr_6000 As UShort = 6000

    ''' <summary>
    ''' 交流220V功能配置,即【2000】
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
        电压过低延时值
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
        总数
    End Enum

    ''' <summary>
    ''' 充电器配置,即【2100】
    ''' </summary>
    Public Enum Config_2100
        充电器1参考电压
        充电器2参考电压
        电池1充电电压
        电池2充电电压
        保留4
        保留5
        电池1电压过低使能
        电池1电压过低设置值
        电池1电压过低返回值
        电池1电压过低延时值
        电池1电压过低报警类型
        电池1电压过低是否响铃
        电池2电压过低使能
        电池2电压过低设置值
        电池2电压过低返回值
        电池2电压过低延时值
        电池2电压过低报警类型
        电池2电压过低是否响铃
        电池1电压过高使能
        电池1电压过高设置值
        电池1电压过高返回值
        电池1电压过高延时值
        电池1电压过高报警类型
        电池1电压过高是否响铃
        电池2电压过高使能
        电池2电压过高设置值
        电池2电压过高返回值
        电池2电压过高延时值
        电池2电压过高报警类型
        电池2电压过高是否响铃
        充电器1电压过低使能
        充电器1电压过低设置值
        充电器1电压过低返回值
        充电器1电压过低延时值
        充电器1电压过低报警类型
        充电器1电压过低是否响铃
        充电器2电压过低使能
        充电器2电压过低设置值
        充电器2电压过低返回值
        充电器2电压过低延时值
        充电器2电压过低报警类型
        充电器2电压过低是否响铃
        充电器1电压过高使能
        充电器1电压过高设置值
        充电器1电压过高返回值
        充电器1电压过高延时值
        充电器1电压过高报警类型
        充电器1电压过高是否响铃
        充电器2电压过高使能
        充电器2电压过高设置值
        充电器2电压过高返回值
        充电器2电压过高延时值
        充电器2电压过高报警类型
        充电器2电压过高是否响铃
        充电器1电流过高使能
        充电器1电流过高设置值
        充电器1电流过高返回值
        充电器1电流过高延时值
        充电器1电流过高报警类型
        充电器1电流过高是否响铃
        充电器2电流过高使能
        充电器2电流过高设置值
        充电器2电流过高返回值
        充电器2电流过高延时值
        充电器2电流过高报警类型
        充电器2电流过高是否响铃
        电池测试间隔时间
        电池丢失检测使能
        电池丢失检测延时
        电池丢失报警类型
        电池丢失是否响铃
        ''' <summary>
        ''' The Boost group breaks the six-word pattern used from offset 6 to 65. It starts at 71
        ''' and has five members, and 充电器通讯使能 at 76 closes the block.
        ''' </summary>
        Boost健康监测使能
        充电器升压阈值
        Boost报警类型
        Boost报警是否响铃
        ''' <summary>
        ''' In the six-word groups the delay comes before the alarm fields, but here it follows
        ''' them, so its offset of 75 cannot be derived from the group layout.
        ''' </summary>
        Boost自动升压延时
        充电器通讯使能
        总数
    End Enum

    ''' <summary>
    ''' 定时开机时控制器配置,即【2500】
    ''' </summary>
    Public Enum Config_2500
        定时开机使能设置
        保留1
        保留2
        定时开机每周设置
        定时开机时间小时
        定时开机时间分钟
        定时开机运行时间
        保留
        总数
    End Enum

    ''' <summary>
    ''' 起动控制配置,即【2700】
    ''' </summary>
    Public Enum Config_2700
        启动延时
        自动停机
        自动停机延迟时间
        运行测试持续时间
        电磁阀输出时间
        保留5
        初试引导配置
        启动前燃油时间
        起动时间
        起动间隔时间
        起动次数
        停机失败延时
        起动方式
        双电池起动
        总数
    End Enum

    ''' <summary>
    ''' 发动机配置,即【2800】
    ''' </summary>
    Public Enum Config_2800
        发动机齿数
        额定转速
        转速检测使能
        转速过高使能
        转速过高设置值
        转速过高返回值
        转速过高延时值
        转速过高报警类型
        转速过高是否响铃
        转速过低使能
        转速过低设置值
        转速过低返回值
        转速过低延时值
        转速过低报警类型
        转速过低是否响铃
        失速使能
        失速使能设置值
        失速使能返回值
        失速使能延时值
        失速使能报警类型
        失速使能振铃
        总数
    End Enum

    ''' <summary>
    ''' Every alarm takes three consecutive members (warning, alarm type, ring), so alarm k (from 0)
    ''' starts at 3·k. The 32 alarms give 总数 = 96.
    ''' </summary>
    Public Enum Config_2900
        冷却液高温警告
        冷却液高温报警类型
        冷却液高温响铃
        冷却液低温警告
        冷却液低温报警类型
        冷却液低温响铃
        油压过低警告
        油压过低报警类型
        油压过低响铃
        起动失败警告
        起动失败报警类型
        起动失败响铃
        运行时故障警告
        运行时故障报警类型
        运行时故障响铃
        ''' <summary>
        ''' ECM处于备用位置 is the sixth triple, at offsets 15 to 17, and ECM故障 follows at 18 to 20.
        ''' </summary>
        ECM处于备用位置警告
        ECM处于备用位置报警类型
        ECM处于备用位置响铃
        ECM故障警告
        ECM故障报警类型
        ECM故障响铃
        燃油喷射故障警告
        燃油喷射故障报警类型
        燃油喷射故障响铃
        ''' <summary>
        ''' PLD吸入压力低 is the ninth triple, at offsets 24 to 26.
        ''' </summary>
        PLD吸入压力低警告
        PLD吸入压力低报警类型
        PLD吸入压力低响铃
        原水温度高警告
        原水温度高报警类型
        原水温度高响铃
        原水流量低警告
        原水流量低报警类型
        原水流量低响铃
        电池1故障警告
        电池1故障报警类型
        电池1故障响铃
        电池2故障警告
        电池2故障报警类型
        电池2故障响铃
        排水压力过高警告
        排水压力过高报警类型
        排水压力过高响铃
        排水压力过低警告
        排水压力过低报警类型
        排水压力过低响铃
        柴油机故障警告
        柴油机故障报警类型
        柴油机故障响铃
        燃油箱泄露警告
        燃油箱泄露报警类型
        燃油箱泄露响铃
        燃油液位低警告
        燃油液位低报警类型
        燃油液位低响铃
        燃油液位高警告
        燃油液位高报警类型
        燃油液位高响铃
        交流电压无警告
        交流电压无报警类型
        交流电压无响铃
        水槽水位低警告
        水槽水位低报警类型
        水槽水位低响铃
        水槽已空警告
        水槽已空报警类型
        水槽已空响铃
        吸入压力低警告
        吸入压力低报警类型
        吸入压力低响铃
        泵室故障警告
        泵室故障报警类型
        泵室故障响铃
        充电器1故障警告
        充电器1故障报警类型
        充电器1故障响铃
        充电器2故障警告
        充电器2故障报警类型
        充电器2故障响铃
        电磁阀故障警告
        电磁阀故障报警类型
        电磁阀故障响铃
        测试失败警告
        测试失败报警类型
        测试失败响铃
        控制柜故障警告
        控制柜故障报警类型
        控制柜故障响铃
        压力传感器警告
        压力传感器报警类型
        压力传感器响铃
        传感器警告
        传感器报警类型
        传感器响铃
        未达到切入值故障
        未达到切入值报警类型
        未达到切入值响铃
        总数
    End Enum

    ''' <summary>
    ''' 可编程输入输出配置,即【3100】 其中扩展可编程输入是预留，目前不修改配置
    ''' </summary>
    Public Enum Config_3100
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

        扩展可编程输入口1设置
        扩展输入口1有效类型
        扩展可编程输入口2设置
        扩展输入口2有效类型

        总数

    End Enum

    ''' <summary>
    ''' 可编程输入输出配置,即【3200】 其中扩展可编程输出是预留，目前不修改配置
    ''' </summary>
    Public Enum Config_3200
        输出口1有效类型
        输出口1设置
        输出口2有效类型
        输出口2设置
        输出口3有效类型
        输出口3设置
        输出口4有效类型
        输出口4设置
        输出口5有效类型
        输出口5设置
        输出口6有效类型
        输出口6设置

        扩展输出口1有效类型
        扩展输出口1设置
        扩展输出口2有效类型
        扩展输出口2设置
        扩展输出口3有效类型
        扩展输出口3设置

        总数

    End Enum

    ''' <summary>
    ''' 环境温度配置，即【3400】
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


    ''' <summary>
    ''' 通信配置  、扩展配置 ，即【5000】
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
        ' 以太网设置
        网络使能
        ''' <summary>
        ''' IP1 sits at offset 16, after the fifteen words from 语言选择 to 背光亮度 and 网络使能 at 15. The
        ''' names 保留27 to 保留29 match their own offsets, which gives a quick check on this block.
        ''' </summary>
        IP1
        IP2
        ''' <summary>
        ''' MAC1 to MAC3 take offsets 18 to 20.
        ''' </summary>
        MAC1
        MAC2
        MAC3
        子网掩码1
        子网掩码2
        网关1
        网关2
        DNS1
        ''' <summary>
        ''' DNS2 is offset 26. After three reserved words, 公司, 地址, 网址 and 电话 run 20 words each
        ''' (30–49, 50–69, 70–89, 90–109), and 产品名称 takes ten words (110–119).
        ''' </summary>
        DNS2
        保留27
        保留28
        保留29
        ' 厂商信息
        '英文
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
        '中文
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
  
    ''' <summary>
    ''' 充电器 ，即【6000】
    ''' RS485通信地址：用于远程参数配置时对控制器接收到来的信息进行判断。17V控制器的设置地址只能是 17
    ''' RS485通信波特率：通信波特率的设置，只能为：1200、2400、4800、9600、14400、19200
    ''' RS485通信停止位：中断远程监视时可视指令的数据位，见下：1---2位停止位；0---1位停止位
    ''' RS485通信校验位：中断远程监视时可视指令的数据位，见下：见上位通信软件的
    ''' RS485遥调遥控：保留，禁止修改 0：顺序起动  1：同时起动 2；优先起动 
    ''' 保留
    ''' 充电器1地址：和面板设置一一对应
    ''' 充电器2地址：和面板设置一一对应
    ''' </summary>
    Public Enum Config_6000
        ''' <summary>
        ''' The five RS485 members take offsets 0 to 4. 保留5 keeps 充电器1地址 at 6 and 充电器2地址 at 7,
        ''' giving 总数 = 8.
        ''' </summary>
        RS485通信地址
        RS485通信波特率
        RS485通信停止位
        RS485通信校验
        RS485遥调遥控
        保留5
        充电器1地址
        充电器2地址

        总数
    End Enum
 
 
    ''' <summary>
    ''' The sensor members come in groups of five, so Sensor k_mA is k, Sensor k_V is k + 5 and
    ''' Sensor k is k + 10. For example, Sensor3_V = 8 and Sensor3 = 13.
    ''' </summary>
    Public Enum Config_9000
        UA系数
        Sensor1_mA
        Sensor2_mA
        Sensor3_mA
        Sensor4_mA
        Sensor5_mA
        Sensor1_V
        Sensor2_V
        Sensor3_V
        Sensor4_V
        Sensor5_V
        Sensor1
        Sensor2
        Sensor3
        Sensor4
        Sensor5
        ''' <summary>
        ''' Vb1 through 转速 take offsets 16 to 22.
        ''' </summary>
        Vb1
        Vb2
        Charge1Current
        Charge2Current
        Charge1Volt
        Charge2Volt
        转速
        总数
    End Enum

    ''' <summary>
    ''' The member names repeat those of Config_9000 with different values, for example Sensor1_V is
    ''' 2 here and 6 there, so uses must name the enum.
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
    ''' 压力传感器,即【3500】
    ''' </summary>
    Public Enum Config_press
        压力信号源
        切出压力
        切入压力
        总数
    End Enum
    ''' <summary>
    ''' Holds one member, 传感器最大值 = 0, so 总数 = 1.
    ''' </summary>
    Public Enum Config_pressD
        传感器最大值
        总数
    End Enum


    ''' <summary>
    ''' 其他传感器配置,即【3811】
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

    ''' <summary>
    ''' Unlike the Config enums, it has no 总数 member; its 15 members run from 手动启动A = 0 to 首次配置起动B =
    ''' 14.
    ''' </summary>
    Public Enum Fun_05
        手动启动A
        手动停止短按
        手动起动B
        巡检启动
        测试启动
        报警测试
        报警复位
        报警静音
        手动停止长按
        恢复出厂值
        恢复标准值
        恢复累计值
        首次配置起动A
        首次配置停止
        首次配置起动B
    End Enum

    ''' <summary>
    ''' Members JianKong0 to JianKong16 take values 0 to 16, and 总数 is 17. A loop bounded by 总数
    ''' therefore never reaches the explicit values 20, 22 and 24. Inside this enum,
    ''' JianKong.JianKong3 is the integer 3, while JianKong3 on its own names the enum type declared
    ''' below.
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
        JianKong11
        JianKong12
        JianKong13
        JianKong14
        JianKong15
        JianKong16
        总数
        ' Live-data words of the sensors 5-7 that Frm_Monitor reads past 总数 (sensors 1-4 are 11, 13, 15, 17).
        JianKong20 = 20 : JianKong22 = 22 : JianKong24 = 24
    End Enum
    ''' <summary>
    ''' The only JianKong enum here without 总数. The modes sit at 5 to 7 and the four voltage entries
    ''' at 12 to 15.
    ''' </summary>
    Public Enum JianKong0

        公共报警
        公共警告报警
        公共故障报警
        保留3
        保留4
        手动模式
        停止模式
        自动模式

        保留8
        发动机起动
        发动机已起动
        保留11
        电压正常
        电压异常
        电压瞬时正常
        电压瞬时异常
    End Enum
    ''' <summary>
    ''' JianKong4 lists the same sixteen conditions in the same order as faults, so a condition has
    ''' the same position in both; for example, 起动失败 is 3 in each.
    ''' </summary>
    Public Enum JianKong1

        冷却液高温警告
        冷却液低温警告
        油压过低警告
        起动失败警告
        运行时故障警告
        发动机超速警告
        发动机欠速警告
        发动机失速警告
        ECM处于备用位置警告
        ECM故障警告
        燃油喷射故障警告
        PLD吸入压力低警告
        水温度高警告
        水温度低警告
        电池1故障警告
        电池2故障警告
        总数
    End Enum
    ''' <summary>
    ''' 充电器1充电输出 and 充电器2充电输出 are 8 and 9; the remaining six entries are reserved.
    ''' </summary>
    Public Enum JianKong10
        SV输出
        AB
        SOLENOID_ON
        SOLENOID_OFF
        CONTACTOR1
        CONTACTOR2
        BOOST1
        BOOST2
        充电器1充电输出
        充电器2充电输出
        保留10
        保留11
        保留12
        保留13
        保留14
        保留15
        总数
    End Enum

    ''' <summary>
    ''' Each sensor takes four entries, so sensor k's 开路 entry is 4·(k − 1); for example, 传感器3过低警告 =
    ''' 10.
    ''' </summary>
    Public Enum JianKong11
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
        总数
    End Enum

    ''' <summary>
    ''' Sensors 5 to 7 keep the four-entry stride, at 0, 4 and 8, and the four charger warnings fill
    ''' 12 to 15.
    ''' </summary>
    Public Enum JianKong12
        传感器5开路警告
        传感器5过高警告
        传感器5过低警告
        传感器5超范围警告
        传感器6开路警告
        传感器6过高警告
        传感器6过低警告
        传感器6超范围警告
        传感器7开路警告
        传感器7过高警告
        传感器7过低警告
        传感器7超范围警告
        充电器1过压警告
        充电器1欠压警告
        充电器2过压警告
        充电器2欠压警告
        总数
    End Enum
    ''' <summary>
    ''' Each sensor has three faults plus a reserved entry, which keeps the stride at four. The
    ''' positions match JianKong11, so 传感器2过高故障 and 传感器2过高警告 are both 5.
    ''' </summary>
    Public Enum JianKong13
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
        总数
    End Enum

    ''' <summary>
    ''' This enum follows JianKong12's layout, except that slot 11 holds 停机失败故障 where JianKong12 has
    ''' 传感器7超范围警告.
    ''' </summary>
    Public Enum JianKong14

        传感器5开路故障
        传感器5过高故障
        传感器5过低故障
        保留3
        传感器6开路故障
        传感器6过高故障
        传感器6过低故障
        保留7
        传感器7开路故障
        传感器7过高故障
        传感器7过低故障
        停机失败故障
        充电器1过压故障
        充电器1欠压故障
        充电器2过压故障
        充电器2欠压故障
        总数
    End Enum

    ''' <summary>
    ''' The digit suffixes on entries 0 to 8 are one more than their values. 按键测试起动9 is 8, while 保留9
    ''' is 9.
    ''' </summary>
    Public Enum JianKong15
        雨淋阀起动1
        远程手动起动2
        远程自动起动3
        流量区起动4
        每周巡检起动5
        按键起动6
        压力低起动7
        紧急启动8
        按键测试起动9
        保留9
        保留10
        保留11
        保留12
        保留13
        保留14
        保留15
        总数
    End Enum

    ''' <summary>
    ''' 停机失败故障 sits at 2 here but at 11 in JianKong14.
    ''' </summary>
    Public Enum JianKong16
        保留0
        保留1
        停机失败故障
        保留3
        充电器1电压过高故障
        充电器1电压过低故障
        充电器2电压过高故障
        充电器2电压过低故障
        充电器1BOOST故障
        充电器2BOOST故障
        充电器1BOOST警告
        充电器2BOOST警告
        充电器1电压过高警告
        充电器1电压过低警告
        充电器2电压过高警告
        充电器2电压过低警告
        总数
    End Enum

    ''' <summary>
    ''' This enum matches JianKong5 entry for entry except at 1 and 2: here they are 排水压力过高 and
    ''' 未达到切入值, and in JianKong5 they are 未达到切入值 and 排水压力过低.
    ''' </summary>
    Public Enum JianKong2
        直流故障警告
        排水压力过高警告
        未达到切入值警告
        发动机故障警告
        燃油箱泄露警告
        燃油液位低警告
        燃油液位高警告
        交流电压无警告
        环境温度高警告
        环境温度低警告
        水槽水位低警告
        水槽已空警告
        吸入压力低警告
        泵室故障警告
        充电器1故障警告
        充电器2故障警告
        总数
    End Enum
    ''' <summary>
    ''' This enum lines up with JianKong6 in every position except 7, where JianKong6 has 保留7
    ''' instead of CAN通信失败警告.
    ''' </summary>
    Public Enum JianKong3
        电磁阀故障警告
        测试失败警告
        控制柜故障警告
        电池1电压过高警告
        电池2电压过高警告
        电池1电压过低警告
        电池2电压过低警告
        CAN通信失败警告
        交流电压过高
        交流电压过低
        交流频率过高
        交流频率过低
        压力传感器警告
        充电器1过流警告
        充电器2过流警告
        保留
        总数
    End Enum
    Public Enum JianKong4

        冷却液高温故障
        冷却液低温故障
        油压过低故障
        起动失败故障
        运行时故障故障
        发动机超速故障
        发动机欠速故障
        发动机失速故障
        ECM处于备用位置故障
        ECM故障故障
        燃油喷射故障故障
        PLD吸入压力低故障
        水温度高故障
        水温度低故障
        电池1故障
        电池2故障
        总数
    End Enum
    Public Enum JianKong5
        直流故障
        未达到切入值故障
        排水压力过低故障
        发动机故障
        燃油箱泄露故障
        燃油液位低故障
        燃油液位高故障
        交流电压无故障
        环境温度高故障
        环境温度低故障
        水槽水位低故障
        水槽已空警故障
        吸入压力低故障
        泵室故障
        充电器1故障
        充电器2故障
        总数
    End Enum
    Public Enum JianKong6
        电磁阀故障
        测试失败故障
        控制柜故障
        电池1电压过高故障
        电池2电压过高故障
        电池1电压过低故障
        电池2电压过低故障
        保留7
        交流电压过高故障
        交流电压过低故障
        交流频率过高故障
        交流频率过低故障
        压力传感器故障
        充电器1过流故障
        充电器2过流故障
        保留
        总数
    End Enum

    ''' <summary>
    ''' Entries 0 to 4 cover the five programmable inputs and 14 to 15 the two extended inputs, the
    ''' same ports Config_3100 configures.
    ''' </summary>
    Public Enum JianKong7
        可编程输入口状态1
        可编程输入口状态2
        可编程输入口状态3
        可编程输入口状态4
        可编程输入口状态5
        保留5
        保留6
        保留7
        保留8
        保留9
        保留10
        保留11
        保留12
        保留13
        扩展输入口1
        扩展输入口2
        总数
    End Enum

    Public Enum JianKong8
        可编程输入口状态301
        可编程输入口状态302
        可编程输入口状态303
        可编程输入口状态304
        可编程输入口状态305
        可编程输入口状态310
        可编程输入口状态311
        可编程输入口状态312
        可编程输入口状态ENGINE_ON
        可编程输入口状态OCER_SPEED
        机油压力低输入
        发动机高温输入
        充电器1故障输入
        充电器2故障输入
        保留14
        保留15
        总数
    End Enum

    ''' <summary>
    ''' OUT1 to OUT6 take entries 0 to 5 and the three extended outputs take 13 to 15, matching the
    ''' ports in Config_3200.
    ''' </summary>
    Public Enum JianKong9
        可编程输出口OUT1
        可编程输出口OUT2
        可编程输出口OUT3
        可编程输出口OUT4
        可编程输出口OUT5
        可编程输出口OUT6
        保留6
        保留7
        保留8
        保留9
        保留10
        保留11
        保留12
        扩展输出口1
        扩展输出口2
        扩展输出口3
        总数
    End Enum

    ''' <summary>
    ''' The date and time take offsets 0 to 6, with 周 between 日 and 时, and 总数 is 58.
    ''' </summary>
    Public Enum Monitor
        年
        月
        日
        周

        时
        分
        秒
        ''' <summary>
        ''' UA is offset 7, 频率 is 8 and pipePress is 9.
        ''' </summary>
        UA
        频率
        pipePress
        ''' <summary>
        ''' Each sensor has a Res/Val pair, so SensorkResResult is 10 + 2·(k − 1); for example,
        ''' Sensor3ValResult = 15.
        ''' </summary>
        Sensor1ResResult
        Sensor1ValResult
        Sensor2ResResult
        Sensor2ValResult
        Sensor3ResResult
        Sensor3ValResult
        Sensor4ResResult
        Sensor4ValResult
        Sensor5ResResult
        Sensor5ValResult
        ExtSensor1ResResult
        ExtSensor1ValResult
        ExtSensor2ResResult
        ''' <summary>
        ''' The extension pairs take 20 to 23. Further on, counters are split into adjacent L and H
        ''' members: 总共累计运行时 at 37/38 and 累计开机次数 at 41/42.
        ''' </summary>
        ExtSensor2ValResult
        电压状态
        电压状态延时
        启动控制状态
        启动控制延时
        自动停机延时
        运行测试时间
        巡检持续时间
        本次累计运行时
        本次累计运行分
        本次累计运行秒
        上次累计运行时
        上次累计运行分
        上次累计运行秒
        总共累计运行时L
        总共累计运行时H
        总共累计运行分
        总共累计运行秒
        累计开机次数L
        累计开机次数H
        起动方式
        温度
        转速

        电池1电压
        电池2电压
        充电器1电流
        充电器2电流
        充电机1电压
        充电机2电压
        充电器1状态
        充电器1延时
        充电器2状态
        充电器2延时
        管网压力单位   '从地址107控制器内部计算得到 , 0: PSI, 1: KPa, 2: BAR, 3: MPa 
        起动次数
        总数
    End Enum
End Module
