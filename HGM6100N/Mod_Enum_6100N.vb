''' <summary>
''' Register map of the HGM6100N, and of the HGM6100LT, which builds this file too (its network tables'
''' addresses are in HGM6100LT Mod_Enum_6100LT.vb). The blocks follow the polling loop
''' (WorkMain_6100N: 1000, calibration at 1084, 1106, 2000, 3000 on CAN) and the entry names are
''' those of its siblings, which use the same 84-word and 48-word layouts (71 module address, 73
''' password): HGM400N's and HGM1790N's for Config_1000, HGM1790N's for Config_1106.
''' </summary>
Partial Module Mod_Enum_6100N
    Public Addr_Config_1000 As UInt16 = 1000
    Public Addr_Adjust_1084 As UInt16 = 1084
    Public Addr_Config_1106 As UInt16 = 1106
    Public Addr_Config_2000 As UInt16 = 2000
    Public Addr_Config_3000 As UInt16 = 3000

    Public Enum Fun_05
        开机
        停机
        自动
        试机
        手动
    End Enum

    ''' <summary>
    ''' A member's value is its index in InitValue_Config_1000 and its distance from
    ''' Addr_Config_1000. The family shares this 84-word layout; the names are HGM400N's
    ''' (HGM400N Mod_Enum_400N: mains, timers, engine, sensors, inputs, module) except 50-57, where
    ''' HGM1790N's follow this model's defaults.
    ''' </summary>
    Enum Config_1000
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
        起动成功条件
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
    ''' <summary>
    ''' The live words from address 0 (RealTimeData, 85 words), named as HGM400N names the same
    ''' layout (HGM400N Mod_Enum_400N): 50 software version and 79-81 release date, as the polling loop
    ''' reads them.
    ''' </summary>
    Enum Monitor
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
        A相有功功率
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
End Module
