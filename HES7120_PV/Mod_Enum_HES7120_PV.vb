''' <summary>
''' Describes a controller's register map as pairs of an Addr_ base value and an enum that numbers
''' that block's entries from 0. The blocks cover status words, whose companion enums name single
''' bits, and measured values. They also cover a series of configuration areas, an expansion area,
''' remote-command numbers and calibration entries. Most enums end with 总数; because it is assigned
''' implicitly, it equals the number of entries before it and so gives the block's length. Reserved
''' names (保留) hold positions open, so deleting or reordering any member moves every later offset.
''' </summary>
Module Mod_Enum_HES7120_PV

#Region "遥信"
    ''' <summary>
    ''' Base of the status-word block. The JianKong enum holds 57 entries, and 0 plus 57 stays below
    ''' Addr_Monitor at 66.
    ''' </summary>
    Public Addr_JianKong As UShort = 0
    ''' <summary>
    ''' One member per status word. Members named like a bit enum below, such as JianKong0 or
    ''' JianKong55, share that name with the enum that lists the bits of that word.
    ''' </summary>
    Public Enum JianKong
        ''' <summary>
        ''' The explicit 0 fixes the start, and each later member is one more than the one before,
        ''' so inserting a member renumbers every member after it.
        ''' </summary>
        JianKong0 = 0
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
        JianKong17
        JianKong18
        JianKong19
        JianKong20
        JianKong21
        JianKong22
        JianKong23
        JianKong24
        JianKong25
        JianKong26
        JianKong27
        JianKong28
        JianKong29
        JianKong30
        JianKong31
        JianKong32
        JianKong33
        JianKong34
        JianKong35
        JianKong36
        JianKong37
        JianKong38
        JianKong39
        JianKong40
        JianKong41
        JianKong42
        JianKong43
        JianKong44
        JianKong45
        JianKong46
        JianKong47
        JianKong48
        JianKong49
        JianKong50
        JianKong51
        JianKong52
        JianKong53
        JianKong54
        JianKong55
        ''' <summary>
        ''' Last word, valued 56, which makes 总数 equal 57.
        ''' </summary>
        JianKong56
        总数
    End Enum

    ''' <summary>
    ''' Sixteen members valued 0 to 15, so each can index one bit of a 16-bit word, and 总数 is 16.
    ''' Bits 6–8 and 12–15 are reserved, while 9–11 name the automatic, manual and stop modes.
    ''' </summary>
    Public Enum JianKong0
        公共报警 = 0
        公共停机报警
        公共警告报警
        公共跳闸停机报警
        公共跳闸报警
        公共指示
        保留1
        保留2
        保留3
        系统在自动模式
        系统在手动模式
        系统在停机模式
        保留4
        保留5
        保留6
        保留7
        总数
    End Enum

    ''' <summary>
    ''' Only bit 0 has a name. Bits 1–15 are still listed as reserved so that 总数 stays 16.
    ''' </summary>
    Public Enum JianKong1
        逆变器公共报警 = 0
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
        总数
    End Enum

    ''' <summary>
    ''' Bit 0 is reserved, so input port n sits at bit n for n from 1 to 7. Bits 8–15 are reserved.
    ''' </summary>
    Public Enum JianKong52
        保留1 = 0
        输入口1状态
        输入口2状态
        输入口3状态
        输入口4状态
        输入口5状态
        输入口6状态
        输入口7状态
        保留2
        保留3
        保留4
        保留5
        保留6
        保留7
        保留8
        保留9
        总数
    End Enum

    ''' <summary>
    ''' Unlike JianKong52, the outputs start at bit 0, so output port n is bit n − 1, from 0 to 7.
    ''' </summary>
    Public Enum JianKong53
        可编程输出口1状态 = 0
        可编程输出口2状态
        可编程输出口3状态
        可编程输出口4状态
        可编程输出口5状态
        可编程输出口6状态
        可编程输出口7状态
        可编程输出口8状态
        保留1
        保留2
        保留3
        保留4
        保留5
        保留6
        保留7
        保留8
        总数
    End Enum

    Public Enum JianKong54
        母排正常 = 0
        保留1
        ''' <summary>
        ''' PV正常 is bit 2 because 保留1 holds bit 1 between it and 母排正常.
        ''' </summary>
        PV正常
        ''' <summary>
        ''' PV合闸 is bit 3, and the two LED states follow at bits 4 and 5.
        ''' </summary>
        PV合闸
        可编程LED1状态
        可编程LED2状态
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
        总数
    End Enum

    ''' <summary>
    ''' Bit 0 is the general bus fault and bits 1–11 are the individual ones, for example 母排逆相序 at
    ''' bit 6 and 母排逆功率 at bit 11. Bits 12–15 are reserved.
    ''' </summary>
    Public Enum JianKong55
        母排异常 = 0
        母排过压
        母排欠压
        母排过频
        母排欠频
        母排缺相
        母排逆相序
        母排无
        母排电压不平衡
        母排过流
        母排过功率
        母排逆功率
        保留1
        保留2
        保留3
        保留4
        总数
    End Enum

    ''' <summary>
    ''' Inputs 1–8 sit at bits 0–7, one lower than in JianKong52, where input n is bit n.
    ''' </summary>
    Public Enum JianKong56
        输入口1有效 = 0
        输入口2有效
        输入口3有效
        输入口4有效
        输入口5有效
        输入口6有效
        输入口7有效
        输入口8有效
        保留1
        保留2
        保留3
        保留4
        保留5
        保留6
        保留7
        保留8
        总数
    End Enum
#End Region

#Region "遥测"
    ''' <summary>
    ''' Base of the measurement block. Monitor has 217 entries (总数 = 217), which ends well below
    ''' Addr_Monitor_Exp at 500.
    ''' </summary>
    Public Addr_Monitor As UShort = 66
    ''' <summary>
    ''' Entries run as bus voltages (0–19), inverter-side values (20–59), bus currents and powers,
    ''' counters, controller identity and clock, and power percentages. Reserved names fill the gaps
    ''' so that later offsets stay fixed.
    ''' </summary>
    Public Enum Monitor
        母排UAB = 0
        母排UBC
        母排UCA
        母排UA
        母排UB
        母排UC
        母排UA相位
        母排UB相位
        母排UC相位
        母排频率
        保留01
        保留02
        母排电压不平衡百分比
        保留1
        保留2
        保留3
        保留4
        保留5
        保留6
        保留7

        ''' <summary>
        ''' PV_UAB has offset 20. Before it come ten bus voltage, phase and frequency entries, two
        ''' reserved entries, the imbalance entry and seven more reserved entries.
        ''' </summary>
        PV_UAB
        PV_UBC
        PV_UCA
        PV_UA
        PV_UB
        PV_UC
        PV_UA相位
        PV_UB相位
        PV_UC相位
        PV_频率
        PV电压不平衡百分比
        PV输入1电压
        PV输入1电流
        PV输入1功率
        PV输入2电压
        PV输入2电流
        PV输入2功率
        PV输入3电压
        PV输入3电流
        PV输入3功率
        PV输入4电压
        PV输入4电流
        PV输入4功率
        ''' <summary>
        ''' Values wider than one word are split into a _L and a _H member at adjacent offsets, low
        ''' word first, here 43 and 44.
        ''' </summary>
        PV输出有功功率_L
        PV输出有功功率_H
        PV输出无功功率_L
        PV输出无功功率_H
        PV输出频率
        PV_A相电压
        PV_A相电流
        PV_B相电压
        PV_B相电流
        PV_C相电压
        PV_C相电流
        ''' <summary>
        ''' The three PV totals at 54–59 follow the same low-then-high layout.
        ''' </summary>
        PV累计发电_L
        PV累计发电_H
        PV累计发电时间_L
        PV累计发电时间_H
        PV本次累计发电_L
        PV本次累计发电_H
        母排A相电流
        母排B相电流
        母排C相电流
        母排N线电流
        母排A相电流相位
        母排B相电流相位
        母排C相电流相位
        母排N线电流相位
        保留10
        保留11
        保留12
        保留13
        保留14
        保留15
        母排总有功功率_L
        母排总有功功率_H
        保留16
        保留17
        保留18
        保留19
        保留20
        保留21
        母排总无功功率_L
        母排总无功功率_H
        保留22
        保留23
        保留24
        保留25
        保留26
        保留27
        母排总视在功率_L
        母排总视在功率_H
        保留027
        保留29
        保留30
        母排平均功率因数
        本次运行时间
        本次运行时间分
        本次运行时间秒
        保留31
        本次电能_L
        本次电能_H
        平均功率_L
        平均功率_H
        历史功率_L
        历史功率_H
        保留32
        保留33
        电池电压
        保留34
        保留35
        保留36
        保留37
        保留38
        传感器1电阻值
        传感器1数值
        传感器2电阻值
        传感器2数值
        传感器3电阻值
        传感器3数值
        传感器4电阻值
        传感器4数值
        传感器5电阻值
        传感器5数值
        传感器6电阻值
        传感器6数值
        ''' <summary>
        ''' PV output apparent power takes 126/127, after the six sensor resistance/value pairs at
        ''' 114–125 rather than next to the other PV power pairs at 43–46.
        ''' </summary>
        PV输出视在功率_L
        PV输出视在功率_H
        ''' <summary>
        ''' From here to 135, entries pair a state with its delay value: PV at 128/129, remote start
        ''' at 130/131, ATS at 132/133 and bus at 134/135.
        ''' </summary>
        PV工作状态
        PV工作延时值
        远程开机状态
        远程开机延时值
        ATS状态
        ATS转换延时值
        母排状态
        母排延时值
        保留41
        保留42

        累计运行小时
        累计运行分钟
        累计运行秒种
        累计开机次数

        累计电能Kwh_L
        累计电能Kwh_H
        累计电能Kvarh_L
        累计电能Kvarh_H
        累计电能KVAh_L
        累计电能KVAh_H
        累计电能NKwh_L
        累计电能NKwh_H
        用户累计运行小时A
        用户累计运行分钟A
        用户累计运行秒A
        用户累计开机次数A

        用户累计电能A_kWh_L
        用户累计电能A_kWh_H
        用户累计运行小时B
        用户累计运行分钟B
        用户累计运行秒B
        用户累计开机次数B
        用户累计电能B_kWh_L
        用户累计电能B_kWh_H

        保留43
        保留44
        保留45
        保留46
        保留47
        控制器型号
        控制器软件版本
        控制器硬件版本
        发布年
        发布月
        发布日
        保留48
        保留49
        控制器时间年
        控制器时间月
        控制器时间日
        控制器时间星期
        控制器时间时
        控制器时间分
        控制器时间秒
        保留50
        保留51
        ''' <summary>
        ''' The MCU identifier takes six words at 184–189, as three low/high pairs named H1, H2 and
        ''' L.
        ''' </summary>
        MCUID_H1_L
        MCUID_H1_H
        MCUID_H2_L
        MCUID_H2_H
        MCUID_L_L
        MCUID_L_H
        保留54
        保留55
        有功功率输出百分比
        有功功率目标百分比
        无功功率输出百分比
        无功功率目标百分比
        保留56
        母排有功百分比
        母排无功百分比
        保留57
        保留58
        保留59
        保留60
        保留61
        保留62
        保留63
        保留64
        保留65
        保留66
        保留67
        保留68
        保留69
        保留70
        保留71
        保留72
        保留73
        保留74

        总数
    End Enum
#End Region

    ''' <summary>
    ''' Base of the expansion block, separate from Monitor. Monitor_Exp has 13 entries.
    ''' </summary>
    Public Addr_Monitor_Exp As UShort = 500
    ''' <summary>
    ''' Offsets 2 and 3 carry port states, and the two enums after this one name their bits.
    ''' </summary>
    Public Enum Monitor_Exp
        软件版本 = 0
        硬件版本
        输入口9_16状态
        输出口11_18状态
        保留5
        保留6
        保留7
        保留8
        传感器1数值
        传感器2数值
        传感器3数值
        传感器4数值
        输出电流值
        总数
    End Enum

    ''' <summary>
    ''' Bits of Monitor_Exp.输入口9_16状态: input 9 is bit 0 and input 16 is bit 7. Bits 8–15 are
    ''' reserved, so 总数 is 16.
    ''' </summary>
    Public Enum Monitor_Exp_输入口9_16状态
        输入口9状态 = 0
        输入口10状态
        输入口11状态
        输入口12状态
        输入口13状态
        输入口14状态
        输入口15状态
        输入口16状态
        保留9
        保留10
        保留11
        保留12
        保留13
        保留14
        保留15
        保留16
        总数
    End Enum

    ''' <summary>
    ''' Same layout for outputs: output 11 is bit 0 and output 18 is bit 7.
    ''' </summary>
    Public Enum Monitor_Exp_输出口11_18状态
        输出口11状态 = 0
        输出口12状态
        输出口13状态
        输出口14状态
        输出口15状态
        输出口16状态
        输出口17状态
        输出口18状态
        保留9
        保留10
        保留11
        保留12
        保留13
        保留14
        保留15
        保留16
        总数
    End Enum
#Region "配置"
    ''' <summary>
    ''' Bus configuration base. Config_Bus has 50 entries, far short of Addr_Config_Timer at 1100.
    ''' </summary>
    Public Addr_Config_Bus As UShort = 1000
    ''' <summary>
    ''' Each protection takes five consecutive entries in the order 使能, 阈值, 返回值, 延时, 动作.
    ''' Over-voltage is at 8–12, under-voltage 13–17, over-frequency 18–22, under-frequency 23–27,
    ''' reverse power 35–39, over-power 40–44 and voltage imbalance 45–49.
    ''' </summary>
    Public Enum Config_Bus
        母排供电系统 = 0
        母排额定电压
        母排额定频率
        母排正常延时
        母排异常延时
        电压互感器使能
        电压互感器初级电压
        电压互感器次级电压
        母排过压使能
        母排过压阈值
        母排过压返回值
        母排过压延时
        母排过压动作
        母排欠压使能
        母排欠压阈值
        母排欠压返回值
        母排欠压延时
        母排欠压动作
        母排过频使能
        母排过频阈值
        母排过频返回值
        母排过频延时
        母排过频动作
        母排欠频使能
        母排欠频阈值
        母排欠频返回值
        母排欠频延时
        母排欠频动作
        缺相监测使能
        逆相序监测使能
        电流互感器变比
        母排有功功率输入选择
        母排无功功率输入选择
        母排额定有功功率
        母排额定无功功率
        逆功率使能
        逆功率阈值
        逆功率返回值
        逆功率延时
        逆功率动作
        过功率使能
        过功率阈值
        过功率返回值
        过功率延时
        过功率动作
        电压不平衡使能
        电压不平衡阈值
        电压不平衡返回值
        电压不平衡延时
        电压不平衡动作
        总数
    End Enum

    ''' <summary>
    ''' Timer configuration base. Config_Timer has 13 entries.
    ''' </summary>
    Public Addr_Config_Timer As UShort = 1100
    ''' <summary>
    ''' The reserved names run 保留1, 3, 4, 5, 7. Only position counts, so 开机等待时间 is 5 and 停机等待时间 is
    ''' 11.
    ''' </summary>
    Public Enum Config_Timer
        开机延时 = 0
        停机延时
        预热时间
        开机时间
        保留1
        开机等待时间
        保留3
        保留4
        散热时间
        保留5
        停机时间
        停机等待时间
        保留7
        总数
    End Enum

    ''' <summary>
    ''' Config_PVDC lists only 总数 = 0, so this block has no entries.
    ''' </summary>
    Public Addr_Config_PVDC As UShort = 1300
    Public Enum Config_PVDC
        总数 = 0
    End Enum

    ''' <summary>
    ''' Inverter AC configuration base. Config_PVGenAC has exactly 100 entries, so it runs up to
    ''' Addr_Config_PVLoad at 1400 with no gap.
    ''' </summary>
    Public Addr_Config_PVGenAC As UShort = 1300
    ''' <summary>
    ''' Two sets of five-entry protection groups (使能, 阈值, 返回值, 延时值, 动作) follow in the order
    ''' over-voltage, under-voltage, over-frequency, under-frequency. Set 1 is at 14–33 and set 2 at
    ''' 34–53. Imbalance takes 54–58, and 39 reserved entries at 61–99 pad the block to 100.
    ''' </summary>
    Public Enum Config_PVGenAC
        逆变器型号 = 0
        逆变器通信地址
        逆变器通信失败延时
        逆变器通信失败动作
        逆变器直流通道
        保留1
        保留2
        额定电压
        保留3
        额定频率
        保留4
        电压互感器使能
        电压互感器初级电压
        电压互感器次级电压

        过压1使能
        过压1阈值
        过压1返回值
        过压1延时值
        过压1动作
        欠压1使能
        欠压1阈值
        欠压1返回值
        欠压1延时值
        欠压1动作
        超频1使能
        超频1阈值
        超频1返回值
        超频1延时值
        超频1动作
        欠频1使能
        欠频1阈值
        欠频1返回值
        欠频1延时值
        欠频1动作

        过压2使能
        过压2阈值
        过压2返回值
        过压2延时值
        过压2动作
        欠压2使能
        欠压2阈值
        欠压2返回值
        欠压2延时值
        欠压2动作
        超频2使能
        超频2阈值
        超频2返回值
        超频2延时值
        超频2动作
        欠频2使能
        欠频2阈值
        欠频2返回值
        欠频2延时值
        欠频2动作

        电压不平衡使能
        电压不平衡阈值
        电压不平衡返回值
        电压不平衡延时值
        电压不平衡动作

        缺相监测使能
        逆相序监测使能

        保留01
        保留02
        保留03
        保留04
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
        保留16
        保留17
        保留18
        保留19
        保留20
        保留21
        保留22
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
        保留33
        保留34
        保留35
        保留36
        保留37
        保留38
        保留39
        总数
    End Enum

    ''' <summary>
    ''' Generation-side protection base. Config_PVLoad has 75 entries.
    ''' </summary>
    Public Addr_Config_PVLoad As UShort = 1400
    ''' <summary>
    ''' After the four rating entries (0–3), seven alarm kinds each take two five-entry levels.
    ''' Over-current is at 4–13, current imbalance 14–23, earth current 24–33, reverse power 34–43,
    ''' over-power 44–53, loss of excitation 54–63 and low power factor 64–73. 电流互感器位置 is 74.
    ''' </summary>
    Public Enum Config_PVLoad
        发电电流互感器变比 = 0
        发电额定电流
        发电额定有功功率
        发电额定无功功率

        发电过流报警1使能
        发电过流报警1阈值
        发电过流报警1返回值
        发电过流报警1延时值
        发电过流报警1动作
        发电过流报警2使能
        发电过流报警2阈值
        发电过流报警2返回值
        发电过流报警2延时值
        发电过流报警2动作

        电流不平衡报警1使能
        电流不平衡报警1阈值
        电流不平衡报警1返回值
        电流不平衡报警1延时值
        电流不平衡报警1动作
        电流不平衡报警2使能
        电流不平衡报警2阈值
        电流不平衡报警2返回值
        电流不平衡报警2延时值
        电流不平衡报警2动作

        接地电流报警1使能
        接地电流报警1阈值
        接地电流报警1返回值
        接地电流报警1延时值
        接地电流报警1动作
        接地电流报警2使能
        接地电流报警2阈值
        接地电流报警2返回值
        接地电流报警2延时值
        接地电流报警2动作

        发电逆功率报警1使能
        发电逆功率报警1阈值
        发电逆功率报警1返回值
        发电逆功率报警1延时值
        发电逆功率报警1动作
        发电逆功率报警2使能
        发电逆功率报警2阈值
        发电逆功率报警2返回值
        发电逆功率报警2延时值
        发电逆功率报警2动作

        发电过功率报警1使能
        发电过功率报警1阈值
        发电过功率报警1返回值
        发电过功率报警1延时值
        发电过功率报警1动作
        发电过功率报警2使能
        发电过功率报警2阈值
        发电过功率报警2返回值
        发电过功率报警2延时值
        发电过功率报警2动作

        发电失磁报警1使能
        发电失磁报警1阈值
        发电失磁报警1返回值
        发电失磁报警1延时值
        发电失磁报警1动作
        发电失磁报警2使能
        发电失磁报警2阈值
        发电失磁报警2返回值
        发电失磁报警2延时值
        发电失磁报警2动作

        功率因数低1使能
        功率因数低1阈值
        功率因数低1返回值
        功率因数低1延时值
        功率因数低1动作
        功率因数低2使能
        功率因数低2阈值
        功率因数低2返回值
        功率因数低2延时值
        功率因数低2动作

        电流互感器位置

        总数
    End Enum

    ''' <summary>
    ''' Power-control base. Config_PVPower has 134 entries, ending below Addr_Config_Switch at 1700.
    ''' </summary>
    Public Addr_Config_PVPower As UShort = 1500
    ''' <summary>
    ''' The six input selections (18–23) are followed by six curves of 16 entries each, with all
    ''' eight X points before the eight Y points. Temperature curve 1 has X1 at 24 and Y1 at 32,
    ''' temperature curve 2 starts at 40, and the last angle curve ends at 119. The six 占比 entries
    ''' at 120–125 keep the same sensor order.
    ''' </summary>
    Public Enum Config_PVPower
        额定有功功率 = 0
        额定无功功率
        有功控制模式
        无功控制模式
        固定有功功率百分比
        固定无功功率百分比
        固定功率因数
        母排最小带载功率
        母排分1功率
        母排分2功率
        母排分3功率
        母排分4功率
        母排分5功率
        母排分6功率
        加载斜率
        加载斜率延时点
        加载斜率延时
        卸载斜率

        太阳能板温度1输入选择
        太阳能板温度2输入选择
        太阳能板温度3输入选择
        光照角度1输入选择
        光照角度2输入选择
        光照角度3输入选择

        太阳能板温度1功率曲线X1
        太阳能板温度1功率曲线X2
        太阳能板温度1功率曲线X3
        太阳能板温度1功率曲线X4
        太阳能板温度1功率曲线X5
        太阳能板温度1功率曲线X6
        太阳能板温度1功率曲线X7
        太阳能板温度1功率曲线X8
        太阳能板温度1功率曲线Y1
        太阳能板温度1功率曲线Y2
        太阳能板温度1功率曲线Y3
        太阳能板温度1功率曲线Y4
        太阳能板温度1功率曲线Y5
        太阳能板温度1功率曲线Y6
        太阳能板温度1功率曲线Y7
        太阳能板温度1功率曲线Y8

        太阳能板温度2功率曲线X1
        太阳能板温度2功率曲线X2
        太阳能板温度2功率曲线X3
        太阳能板温度2功率曲线X4
        太阳能板温度2功率曲线X5
        太阳能板温度2功率曲线X6
        太阳能板温度2功率曲线X7
        太阳能板温度2功率曲线X8
        太阳能板温度2功率曲线Y1
        太阳能板温度2功率曲线Y2
        太阳能板温度2功率曲线Y3
        太阳能板温度2功率曲线Y4
        太阳能板温度2功率曲线Y5
        太阳能板温度2功率曲线Y6
        太阳能板温度2功率曲线Y7
        太阳能板温度2功率曲线Y8

        太阳能板温度3功率曲线X1
        太阳能板温度3功率曲线X2
        太阳能板温度3功率曲线X3
        太阳能板温度3功率曲线X4
        太阳能板温度3功率曲线X5
        太阳能板温度3功率曲线X6
        太阳能板温度3功率曲线X7
        太阳能板温度3功率曲线X8
        太阳能板温度3功率曲线Y1
        太阳能板温度3功率曲线Y2
        太阳能板温度3功率曲线Y3
        太阳能板温度3功率曲线Y4
        太阳能板温度3功率曲线Y5
        太阳能板温度3功率曲线Y6
        太阳能板温度3功率曲线Y7
        太阳能板温度3功率曲线Y8

        光照角度1功率曲线X1
        光照角度1功率曲线X2
        光照角度1功率曲线X3
        光照角度1功率曲线X4
        光照角度1功率曲线X5
        光照角度1功率曲线X6
        光照角度1功率曲线X7
        光照角度1功率曲线X8
        光照角度1功率曲线Y1
        光照角度1功率曲线Y2
        光照角度1功率曲线Y3
        光照角度1功率曲线Y4
        光照角度1功率曲线Y5
        光照角度1功率曲线Y6
        光照角度1功率曲线Y7
        光照角度1功率曲线Y8

        光照角度2功率曲线X1
        光照角度2功率曲线X2
        光照角度2功率曲线X3
        光照角度2功率曲线X4
        光照角度2功率曲线X5
        光照角度2功率曲线X6
        光照角度2功率曲线X7
        光照角度2功率曲线X8
        光照角度2功率曲线Y1
        光照角度2功率曲线Y2
        光照角度2功率曲线Y3
        光照角度2功率曲线Y4
        光照角度2功率曲线Y5
        光照角度2功率曲线Y6
        光照角度2功率曲线Y7
        光照角度2功率曲线Y8

        光照角度3功率曲线X1
        光照角度3功率曲线X2
        光照角度3功率曲线X3
        光照角度3功率曲线X4
        光照角度3功率曲线X5
        光照角度3功率曲线X6
        光照角度3功率曲线X7
        光照角度3功率曲线X8
        光照角度3功率曲线Y1
        光照角度3功率曲线Y2
        光照角度3功率曲线Y3
        光照角度3功率曲线Y4
        光照角度3功率曲线Y5
        光照角度3功率曲线Y6
        光照角度3功率曲线Y7
        光照角度3功率曲线Y8

        太阳能板温度1功率占比
        太阳能板温度2功率占比
        太阳能板温度3功率占比
        光照角度1功率占比
        光照角度2功率占比
        光照角度3功率占比

        有功调节限制百分比
        无功调节限制百分比

        ''' <summary>
        ''' The unloading-trip trio takes 128–130, after the two regulation limits at 126–127.
        ''' </summary>
        PV卸载分闸使能
        PV卸载分闸有功百分比
        PV卸载延时值

        保留1
        保留2
        保留3
        总数
    End Enum

    ''' <summary>
    ''' Sensor configuration base. Config_Sensor has 195 entries, five sensors of 39 each.
    ''' </summary>
    Public Addr_Config_Sensor As UShort = 2200
    ''' <summary>
    ''' Each sensor has type, curve type and open-circuit action, then four five-entry alarms (high
    ''' 1, high 2, low 1, low 2), then eight X resistance points and eight Y values. Sensor n starts
    ''' at 39 × (n − 1), for example sensor 3 at 78.
    ''' </summary>
    Public Enum Config_Sensor
        传感器1类型 = 0
        传感器1曲线类型
        传感器1开路动作
        传感器1过高报警1使能
        传感器1过高报警1阈值
        传感器1过高报警1返回值
        传感器1过高报警1延时值
        传感器1过高报警1动作
        传感器1过高报警2使能
        传感器1过高报警2阈值
        传感器1过高报警2返回值
        传感器1过高报警2延时值
        传感器1过高报警2动作
        传感器1过低报警1使能
        传感器1过低报警1阈值
        传感器1过低报警1返回值
        传感器1过低报警1延时值
        传感器1过低报警1动作
        传感器1过低报警2使能
        传感器1过低报警2阈值
        传感器1过低报警2返回值
        传感器1过低报警2延时值
        传感器1过低报警2动作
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

        传感器2类型
        传感器2曲线类型
        传感器2开路动作
        传感器2过高报警1使能
        传感器2过高报警1阈值
        传感器2过高报警1返回值
        传感器2过高报警1延时值
        传感器2过高报警1动作
        传感器2过高报警2使能
        传感器2过高报警2阈值
        传感器2过高报警2返回值
        传感器2过高报警2延时值
        传感器2过高报警2动作
        传感器2过低报警1使能
        传感器2过低报警1阈值
        传感器2过低报警1返回值
        传感器2过低报警1延时值
        传感器2过低报警1动作
        传感器2过低报警2使能
        传感器2过低报警2阈值
        传感器2过低报警2返回值
        传感器2过低报警2延时值
        传感器2过低报警2动作
        传感器2第1个点X电阻
        传感器2第2个点X电阻
        传感器2第3个点X电阻
        传感器2第4个点X电阻
        传感器2第5个点X电阻
        传感器2第6个点X电阻
        传感器2第7个点X电阻
        传感器2第8个点X电阻
        传感器2第1个点Y值
        传感器2第2个点Y值
        传感器2第3个点Y值
        传感器2第4个点Y值
        传感器2第5个点Y值
        传感器2第6个点Y值
        传感器2第7个点Y值
        传感器2第8个点Y值

        传感器3类型
        传感器3曲线类型
        传感器3开路动作
        传感器3过高报警1使能
        传感器3过高报警1阈值
        传感器3过高报警1返回值
        传感器3过高报警1延时值
        传感器3过高报警1动作
        传感器3过高报警2使能
        传感器3过高报警2阈值
        传感器3过高报警2返回值
        传感器3过高报警2延时值
        传感器3过高报警2动作
        传感器3过低报警1使能
        传感器3过低报警1阈值
        传感器3过低报警1返回值
        传感器3过低报警1延时值
        传感器3过低报警1动作
        传感器3过低报警2使能
        传感器3过低报警2阈值
        传感器3过低报警2返回值
        传感器3过低报警2延时值
        传感器3过低报警2动作
        传感器3第1个点X电阻
        传感器3第2个点X电阻
        传感器3第3个点X电阻
        传感器3第4个点X电阻
        传感器3第5个点X电阻
        传感器3第6个点X电阻
        传感器3第7个点X电阻
        传感器3第8个点X电阻
        传感器3第1个点Y值
        传感器3第2个点Y值
        传感器3第3个点Y值
        传感器3第4个点Y值
        传感器3第5个点Y值
        传感器3第6个点Y值
        传感器3第7个点Y值
        传感器3第8个点Y值

        传感器4类型
        传感器4曲线类型
        传感器4开路动作
        传感器4过高报警1使能
        传感器4过高报警1阈值
        传感器4过高报警1返回值
        传感器4过高报警1延时值
        传感器4过高报警1动作
        传感器4过高报警2使能
        传感器4过高报警2阈值
        传感器4过高报警2返回值
        传感器4过高报警2延时值
        传感器4过高报警2动作
        传感器4过低报警1使能
        传感器4过低报警1阈值
        传感器4过低报警1返回值
        传感器4过低报警1延时值
        传感器4过低报警1动作
        传感器4过低报警2使能
        传感器4过低报警2阈值
        传感器4过低报警2返回值
        传感器4过低报警2延时值
        传感器4过低报警2动作
        传感器4第1个点X电阻
        传感器4第2个点X电阻
        传感器4第3个点X电阻
        传感器4第4个点X电阻
        传感器4第5个点X电阻
        传感器4第6个点X电阻
        传感器4第7个点X电阻
        传感器4第8个点X电阻
        传感器4第1个点Y值
        传感器4第2个点Y值
        传感器4第3个点Y值
        传感器4第4个点Y值
        传感器4第5个点Y值
        传感器4第6个点Y值
        传感器4第7个点Y值
        传感器4第8个点Y值

        传感器5类型
        传感器5曲线类型
        传感器5开路动作
        传感器5过高报警1使能
        传感器5过高报警1阈值
        传感器5过高报警1返回值
        传感器5过高报警1延时值
        传感器5过高报警1动作
        传感器5过高报警2使能
        传感器5过高报警2阈值
        传感器5过高报警2返回值
        传感器5过高报警2延时值
        传感器5过高报警2动作
        传感器5过低报警1使能
        传感器5过低报警1阈值
        传感器5过低报警1返回值
        传感器5过低报警1延时值
        传感器5过低报警1动作
        传感器5过低报警2使能
        传感器5过低报警2阈值
        传感器5过低报警2返回值
        传感器5过低报警2延时值
        传感器5过低报警2动作
        传感器5第1个点X电阻
        传感器5第2个点X电阻
        传感器5第3个点X电阻
        传感器5第4个点X电阻
        传感器5第5个点X电阻
        传感器5第6个点X电阻
        传感器5第7个点X电阻
        传感器5第8个点X电阻
        传感器5第1个点Y值
        传感器5第2个点Y值
        传感器5第3个点Y值
        传感器5第4个点Y值
        传感器5第5个点Y值
        传感器5第6个点Y值
        传感器5第7个点Y值
        传感器5第8个点Y值
        总数
        ' The names the status page (Frm_PVStatus) reads the sensor and curve types by.
        AIN_VDO1 = 传感器1类型
        ''' <summary>
        ''' Each alias is assigned explicitly and follows 总数, so it adds no entry and 总数 stays 195.
        ''' For example, AIN_VDO1_TYPE is 1 and AIN_VDO2 is 39.
        ''' </summary>
        AIN_VDO1_TYPE = 传感器1曲线类型
        AIN_VDO2 = 传感器2类型
        AIN_VDO2_TYPE = 传感器2曲线类型
        AIN_VDO3 = 传感器3类型
        AIN_VDO3_TYPE = 传感器3曲线类型
        AIN_VDO4 = 传感器4类型
        AIN_VDO4_TYPE = 传感器4曲线类型
        AIN_VDO5 = 传感器5类型
        ''' <summary>
        ''' A member added after this line without a value would take 157 + 1 = 158, the same value
        ''' as 传感器5开路动作, since VB numbers an unassigned member one above the member before it.
        ''' </summary>
        AIN_VDO5_TYPE = 传感器5曲线类型
    End Enum

    ''' <summary>
    ''' Digital input configuration base. Config_Input has 35 entries.
    ''' </summary>
    Public Addr_Config_Input As UShort = 2500
    ''' <summary>
    ''' Seven inputs of five entries each, with input n starting at 5 × (n − 1), for example input 7
    ''' at 30.
    ''' </summary>
    Public Enum Config_Input
        开关量输入口1设置 = 0
        开关量输入口1有效类型
        开关量输入口1有效范围
        开关量输入口1有效动作
        开关量输入口1输入延时
        开关量输入口2设置
        开关量输入口2有效类型
        开关量输入口2有效范围
        开关量输入口2有效动作
        开关量输入口2输入延时
        开关量输入口3设置
        开关量输入口3有效类型
        开关量输入口3有效范围
        开关量输入口3有效动作
        开关量输入口3输入延时
        开关量输入口4设置
        开关量输入口4有效类型
        开关量输入口4有效范围
        开关量输入口4有效动作
        开关量输入口4输入延时
        开关量输入口5设置
        开关量输入口5有效类型
        开关量输入口5有效范围
        开关量输入口5有效动作
        开关量输入口5输入延时
        开关量输入口6设置
        开关量输入口6有效类型
        开关量输入口6有效范围
        开关量输入口6有效动作
        开关量输入口6输入延时

        开关量输入口7设置
        开关量输入口7有效类型
        开关量输入口7有效范围
        开关量输入口7有效动作
        开关量输入口7输入延时
        总数
    End Enum

    ''' <summary>
    ''' Output configuration base. Config_Output has 86 entries.
    ''' </summary>
    Public Addr_Config_Output As UShort = 2700
    ''' <summary>
    ''' Outputs 1–10 each take two entries, with 有效类型 before 设置, the reverse of Config_Input's
    ''' order. Six time-slot groups of five follow at 20–49, and six combination groups of six at
    ''' 50–85.
    ''' </summary>
    Public Enum Config_Output
        开关量输出口1有效类型 = 0
        开关量输出口1设置
        开关量输出口2有效类型
        开关量输出口2设置
        开关量输出口3有效类型
        开关量输出口3设置
        开关量输出口4有效类型
        开关量输出口4设置
        开关量输出口5有效类型
        开关量输出口5设置
        开关量输出口6有效类型
        开关量输出口6设置
        开关量输出口7有效类型
        开关量输出口7设置
        开关量输出口8有效类型
        开关量输出口8设置
        开关量输出口9有效类型
        开关量输出口9设置
        开关量输出口10有效类型
        开关量输出口10设置


        自定义时间段配置内容1有效时间段
        自定义时间段配置内容1延时输出时间
        自定义时间段配置内容1输出时间
        自定义时间段配置内容1与输出有效类型
        自定义时间段配置内容1与输出内容

        自定义时间段配置内容2有效时间段
        自定义时间段配置内容2延时输出时间
        自定义时间段配置内容2输出时间
        自定义时间段配置内容2与输出有效类型
        自定义时间段配置内容2与输出内容

        自定义时间段配置内容3有效时间段
        自定义时间段配置内容3延时输出时间
        自定义时间段配置内容3输出时间
        自定义时间段配置内容3与输出有效类型
        自定义时间段配置内容3与输出内容

        自定义时间段配置内容4有效时间段
        自定义时间段配置内容4延时输出时间
        自定义时间段配置内容4输出时间
        自定义时间段配置内容4与输出有效类型
        自定义时间段配置内容4与输出内容

        自定义时间段配置内容5有效时间段
        自定义时间段配置内容5延时输出时间
        自定义时间段配置内容5输出时间
        自定义时间段配置内容5与输出有效类型
        自定义时间段配置内容5与输出内容

        自定义时间段配置内容6有效时间段
        自定义时间段配置内容6延时输出时间
        自定义时间段配置内容6输出时间
        自定义时间段配置内容6与输出有效类型
        自定义时间段配置内容6与输出内容


        自定义组合输出配置内容1或输出1有效类型
        自定义组合输出配置内容1或输出1内容
        自定义组合输出配置内容1或输出2有效类型
        自定义组合输出配置内容1或输出2内容
        自定义组合输出配置内容1与输出有效类型
        自定义组合输出配置内容1与输出内容

        自定义组合输出配置内容2或输出1有效类型
        自定义组合输出配置内容2或输出1内容
        自定义组合输出配置内容2或输出2有效类型
        自定义组合输出配置内容2或输出2内容
        自定义组合输出配置内容2与输出有效类型
        自定义组合输出配置内容2与输出内容

        自定义组合输出配置内容3或输出1有效类型
        自定义组合输出配置内容3或输出1内容
        自定义组合输出配置内容3或输出2有效类型
        自定义组合输出配置内容3或输出2内容
        自定义组合输出配置内容3与输出有效类型
        自定义组合输出配置内容3与输出内容

        自定义组合输出配置内容4或输出1有效类型
        自定义组合输出配置内容4或输出1内容
        自定义组合输出配置内容4或输出2有效类型
        自定义组合输出配置内容4或输出2内容
        自定义组合输出配置内容4与输出有效类型
        自定义组合输出配置内容4与输出内容

        自定义组合输出配置内容5或输出1有效类型
        自定义组合输出配置内容5或输出1内容
        自定义组合输出配置内容5或输出2有效类型
        自定义组合输出配置内容5或输出2内容
        自定义组合输出配置内容5与输出有效类型
        自定义组合输出配置内容5与输出内容

        自定义组合输出配置内容6或输出1有效类型
        自定义组合输出配置内容6或输出1内容
        自定义组合输出配置内容6或输出2有效类型
        自定义组合输出配置内容6或输出2内容
        自定义组合输出配置内容6与输出有效类型
        自定义组合输出配置内容6与输出内容

        总数
    End Enum
    ''' <summary>
    ''' Module settings base. Config_Module has 50 entries, 25 of them reserved at 25–49.
    ''' </summary>
    Public Addr_Config_Module As UShort = 1800
    ''' <summary>
    ''' The supply-voltage warnings take 14–23 as two five-entry groups, high then low, and 压力单位选择
    ''' is 24.
    ''' </summary>
    Public Enum Config_Module
        模块上电模式 = 0
        模块地址
        语言选择
        口令设置
        保留01
        保留02
        主页显示选择
        开机界面使能
        开机界面延时
        通信波特率
        通信停止位设置
        背光亮时间

        报警数据记录间隔
        电源额定电压

        电源电压过高警告使能
        电源电压过高警告阈值
        电源电压过高警告返回值
        电源电压过高警告延时值
        电源电压过高警告动作
        电源电压过低警告使能
        电源电压过低警告阈值
        电源电压过低警告返回值
        电源电压过低警告延时值
        电源电压过低警告动作

        压力单位选择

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
        保留16
        保留17
        保留18
        保留19
        保留20
        保留21
        保留22
        保留23
        保留24
        保留25
        保留26
        保留27
        总数
    End Enum

    ''' <summary>
    ''' Scheduled-start base. Config_Start has 18 entries.
    ''' </summary>
    Public Addr_Config_Start As UShort = 1900
    ''' <summary>
    ''' Timed start and maintenance take 0–10, and the no-start window takes 11–17.
    ''' </summary>
    Public Enum Config_Start
        定时开机使能设置 = 0
        定时开机帯载设置
        定时开机循环选择
        定时开机每月的日设置
        定时开机每周周几设置
        定时开机时间小时
        定时开机时间分钟
        定时开机运行时间
        维护使能设置
        维护时间设置
        维护时间到动作类型

        不开机使能设置
        不开机循环选择
        不开机每月的日设置
        不开机每周的周几设置
        不开机时间小时
        不开机时间分钟
        不开机持续时间分钟
        总数
    End Enum

    ''' <summary>
    ''' Switch timing base with 7 entries. It lies below Addr_Config_Module at 1800 although
    ''' declared after it, so the bases are not in address order in this file.
    ''' </summary>
    Public Addr_Config_Switch As UShort = 1700
    ''' <summary>
    ''' Only 合闸时间 (1), 分闸时间 (2) and 分闸检测使能 (5) carry names.
    ''' </summary>
    Public Enum Config_Switch
        保留1 = 0
        合闸时间
        分闸时间
        保留2
        保留3
        分闸检测使能
        保留4
        总数
    End Enum

    ''' <summary>
    ''' Network interface base. Config_IP has 64 entries.
    ''' </summary>
    Public Addr_Config_IP As UShort = 4000
    Public Enum Config_IP
        网络通信使能 = 0
        DHPC使能
        ''' <summary>
        ''' Each address spans consecutive entries: IP at 2–5, MAC at 6–11, subnet mask at 12–15,
        ''' gateway at 16–19 and DNS at 20–23.
        ''' </summary>
        IP地址1
        IP地址2
        IP地址3
        IP地址4
        MAC地址1
        MAC地址2
        MAC地址3
        MAC地址4
        MAC地址5
        MAC地址6
        子网掩码1
        子网掩码2
        子网掩码3
        子网掩码4
        网关IP1
        网关IP2
        网关IP3
        网关IP4
        DNS地址1
        DNS地址2
        DNS地址3
        DNS地址4

        ''' <summary>
        ''' TCPMODBUS通信使能 is 24 and 云监控通信使能 is 25, and 38 reserved entries bring the total to 64.
        ''' </summary>
        TCPMODBUS通信使能
        云监控通信使能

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
        保留16
        保留17
        保留18
        保留19
        保留20
        保留21
        保留22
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
        保留33
        保留34
        保留35
        保留36
        保留37
        保留38
        总数
    End Enum


    ''' <summary>
    ''' Remote-service settings base. Config_Network has 76 entries.
    ''' </summary>
    Public Addr_Config_Network As UShort = 4100
    ''' <summary>
    ''' Text fields span several entries: site name 0–19, URL 20–39, user name 40–49 and module
    ''' password 50–57. Longitude, latitude and altitude take two entries each at 59–64.
    ''' </summary>
    Public Enum Config_Network
        站点名称1 = 0
        站点名称2
        站点名称3
        站点名称4
        站点名称5
        站点名称6
        站点名称7
        站点名称8
        站点名称9
        站点名称10
        站点名称11
        站点名称12
        站点名称13
        站点名称14
        站点名称15
        站点名称16
        站点名称17
        站点名称18
        站点名称19
        站点名称20

        URL1
        URL2
        URL3
        URL4
        URL5
        URL6
        URL7
        URL8
        URL9
        URL10
        URL11
        URL12
        URL13
        URL14
        URL15
        URL16
        URL17
        URL18
        URL19
        URL20

        注册用户名1
        注册用户名2
        注册用户名3
        注册用户名4
        注册用户名5
        注册用户名6
        注册用户名7
        注册用户名8
        注册用户名9
        注册用户名10

        模块密码1
        模块密码2
        模块密码3
        模块密码4
        模块密码5
        模块密码6
        模块密码7
        模块密码8

        服务器端口号
        经度1
        经度2
        纬度1
        纬度2
        海拔1
        海拔2

        历史数据间隔
        实时数据上传间隔

        保留1
        保留2
        保留3
        保留4
        保留5
        保留6
        保留7
        保留8
        保留9
        总数
    End Enum

    ''' <summary>
    ''' Master/standby settings base. Config_MasterSlaver has 7 entries.
    ''' </summary>
    Public Addr_Config_MasterSlaver As UShort = 3500
    Public Enum Config_MasterSlaver
        主备循环开机使能 = 0
        主备机选择
        循环运行时间分
        循环停机时间分
        主备通信端口设置
        保留1
        保留2
        总数
    End Enum

    ''' <summary>
    ''' Content blocks 1–3 share one 16-entry layout at bases 3000, 3100 and 3200.
    ''' </summary>
    Public Addr_Config_Content1 As UShort = 3000
    ''' <summary>
    ''' Entries 1–6 pair mains (市电) and generation (发电) values for wiring, rated voltage and rated
    ''' frequency. GOV_SW1 is 11 and AVR_SW1 is 12.
    ''' </summary>
    Public Enum Config_Content1
        使能设置 = 0
        交流线制市电
        交流线制发电
        额定电压市电
        额定电压发电
        额定频率市电
        额定频率发电
        额定转速
        额定电流
        额定功率
        额定无功功率

        GOV_SW1
        AVR_SW1
        保留1
        保留2
        保留3
        总数
    End Enum

    ''' <summary>
    ''' Same 16-entry layout as Config_Content1, with a base 100 higher.
    ''' </summary>
    Public Addr_Config_Content2 As UShort = 3100
    Public Enum Config_Content2
        使能设置 = 0
        交流线制市电
        交流线制发电
        额定电压市电
        额定电压发电
        额定频率市电
        额定频率发电
        额定转速
        额定电流
        额定功率
        额定无功功率
        GOV_SW1
        AVR_SW1
        保留1
        保留2
        保留3
        总数

    End Enum

    ''' <summary>
    ''' Third copy of the layout. The three enums are separate types, so each must be edited on its
    ''' own to keep their offsets alike.
    ''' </summary>
    Public Addr_Config_Content3 As UShort = 3200
    Public Enum Config_Content3
        使能设置 = 0
        交流线制市电
        交流线制发电
        额定电压市电
        额定电压发电
        额定频率市电
        额定频率发电
        额定转速
        额定电流
        额定功率
        额定无功功率

        GOV_SW1
        AVR_SW1
        保留1
        保留2
        保留3
        总数
    End Enum
    ''' <summary>
    ''' Declared Const, as are Addr_Config_Maintenance and Addr_Adjust_9100, so it can appear in
    ''' constant expressions. The other Addr_ values are module-level variables that any code may
    ''' reassign.
    ''' </summary>
    Public Const Addr_Config_Strings As UShort = 6000
    ''' <summary>
    ''' Values are set explicitly in steps of 10, so each name owns a span of 10 positions. Here 总数
    ''' = 120 = 12 × 10 is a span length, not a member count as in the implicitly numbered enums.
    ''' </summary>
    Public Enum Config_Strings
        传感器1 = 0
        传感器2 = 10
        传感器3 = 20
        传感器4 = 30
        传感器5 = 40
        开关量输入口1 = 50
        开关量输入口2 = 60
        开关量输入口3 = 70
        开关量输入口4 = 80
        开关量输入口5 = 90
        开关量输入口6 = 100
        开关量输入口7 = 110
        总数 = 120
    End Enum
    '*********************维护*******************
    Public Const Addr_Config_Maintenance As UShort = 4600
    ''' <summary>
    ''' Three maintenance items of 20 entries each, with item n starting at 20 × (n − 1). Entries
    ''' 10–19 of each item are its ten 字符串 slots, and 总数 is 60.
    ''' </summary>
    Public Enum Config_Maintenance
        维护1使能 = 0
        维护1维护时间
        维护1时间到动作类型
        维护1预警A时间
        维护1预警A动作
        维护1预警B时间
        维护1预警B动作
        维护1计时方式
        维护1重置维护时间
        维护1保留1
        维护1字符串1
        维护1字符串2
        维护1字符串3
        维护1字符串4
        维护1字符串5
        维护1字符串6
        维护1字符串7
        维护1字符串8
        维护1字符串9
        维护1字符串10

        维护2使能
        维护2维护时间
        维护2时间到动作类型
        维护2预警A时间
        维护2预警A动作
        维护2预警B时间
        维护2预警B动作
        维护2计时方式
        维护2重置维护时间
        维护2保留1
        维护2字符串1
        维护2字符串2
        维护2字符串3
        维护2字符串4
        维护2字符串5
        维护2字符串6
        维护2字符串7
        维护2字符串8
        维护2字符串9
        维护2字符串10

        维护3使能
        维护3维护时间
        维护3时间到动作类型
        维护3预警A时间
        维护3预警A动作
        维护3预警B时间
        维护3预警B动作
        维护3计时方式
        维护3重置维护时间
        维护3保留1
        维护3字符串1
        维护3字符串2
        维护3字符串3
        维护3字符串4
        维护3字符串5
        维护3字符串6
        维护3字符串7
        维护3字符串8
        维护3字符串9
        维护3字符串10

        总数
    End Enum
#End Region

    ''' <summary>
    ''' Command numbers with no base address here. The five mode keys are 0–4, navigation and mute
    ''' 7–12, output ports 1–10 at 20–29, and 锁机 at 30, which gives 总数 = 31.
    ''' </summary>
    Public Enum Fun_05
        遥控开机按键 = 0 '[开关量]-标题1                  功控01
        遥控停机按键     '[开关量]-标题2                  功控02
        遥控试机按键     '[开关量]-标题3                  功控03
        遥控自动按键     '[开关量]-标题4                  功控05
        遥控手动按键     '[开关量]-标题5                  功控06

        遥控市电合分闸按键
        遥控发电合分闸按键
        遥控上翻按键 'Up
        遥控下翻按键 'Down
        遥控向左按键 'Left
        遥控向右按键 'Right
        遥控确定按键翻页按键 'Enter
        遥控消音按键  'Mute

        保留1
        保留2

        遥控油机快速停机
        遥控油机紧急报警停机

        保留3
        保留4
        保留5
        遥控输出口1输出
        遥控输出口2输出
        遥控输出口3输出
        遥控输出口4输出
        遥控输出口5输出
        遥控输出口6输出
        遥控输出口7输出
        遥控输出口8输出
        遥控输出口9输出
        遥控输出口10输出

        锁机    '[按键锁]-标题3

        总数
    End Enum

    ''' <summary>
    ''' Calibration entries numbered 0–44, so 总数 = 45. Entry 0 is the controller model, the voltage
    ''' coefficients take 1–12 in groups of three, and the currents take 13–16.
    ''' </summary>
    Public Enum Adjust
        控制器型号 = 0
        UAB1系数
        UBC1系数
        UCA1系数

        UAB2系数
        UBC2系数
        UCA2系数

        UA1系数
        UB1系数
        UC1系数

        UA2系数
        UB2系数
        UC2系数

        IA系数
        IB系数
        IC系数
        IN系数
        电池电压系数
        ''' <summary>
        ''' The power-factor coefficients follow at 19–30, mains then generation, each split into
        ''' three 3P4L and three 3P3L phases.
        ''' </summary>
        D电压系数

        市电A相功率因数系数3P4L
        市电B相功率因数系数3P4L
        市电C相功率因数系数3P4L
        市电A相功率因数系数3P3L
        市电B相功率因数系数3P3L
        市电C相功率因数系数3P3L

        发电A相功率因数系数3P4L
        发电B相功率因数系数3P4L
        发电C相功率因数系数3P4L
        发电A相功率因数系数3P3L
        发电B相功率因数系数3P3L
        发电C相功率因数系数3P3L

        保留1
        保留01
        保留2
        保留3

        传感器1出厂系数电阻型
        传感器2出厂系数电阻型
        传感器3出厂系数电阻型
        传感器4出厂系数电阻型
        传感器5出厂系数电阻型
        传感器6出厂系数电阻型
        传感器2出厂系数电流型
        传感器2出厂系数电压型
        传感器4出厂系数电流型
        传感器4出厂系数电压型
        总数
    End Enum
    ''' <summary>
    ''' Two values, 0 and 1, and unlike most enums here no 总数 member.
    ''' </summary>
    Public Enum Adjust1
        恢复标准值 = 0
        恢复出厂值
    End Enum
    ''' <summary>
    ''' A variable like most bases, while Addr_Adjust_9100 below is Const. The two bases are 100
    ''' apart.
    ''' </summary>
    Public Addr_Adjust_9000 As UShort = 9000
    Public Const Addr_Adjust_9100 As UShort = 9100
End Module
