' Defines the register base addresses and the enums that name each position inside the
' controller's data blocks. A member's ordinal is its offset: Monitor indexes RealTimeData,
' Config_1000 and Config_1106 index the default tables, Adjust covers the 22-entry calibration
' block, and the JianKong groups name eight entries per status group. Reserved members (保留…) keep
' the numbering aligned, so removing or reordering any member shifts every later offset.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic
Imports System

Module Mod_Enum_1790N

    ''' <summary>
    ''' The JianKong and Monitor blocks both start at address 0.
    ''' </summary>
    Public Addr_JianKong As UInt16 = 0
    Public Addr_Monitor As UInt16 = 0
    ''' <summary>
    ''' The blocks are contiguous: Config_1000 spans 1000–1083 (84 entries), Adjust spans 1084–1105
    ''' (22 entries) and Config_1106 spans 1106–1153 (48 entries).
    ''' </summary>
    Public Addr_Config_1000 As UInt16 = 1000
    Public Addr_Config_1106 As UInt16 = 1106
    Public Addr_Adjust_1084 As UInt16 = 1084
    ''' <summary>
    ''' Addr_Config_2000 lies beyond the end of the 1106 block at 1153.
    ''' </summary>
    Public Addr_Config_2000 As UInt16 = 2000

    ''' <summary>
    ''' Ordinals follow the listed order, from 开机 = 0 through 手动 = 4.
    ''' </summary>
    Public Enum Fun_05
        开机
        停机
        自动
        试机
        手动
    End Enum

    ''' <summary>
    ''' Ten groups with ordinals 0 to 9, each matching one entry of RealTimeByteData; 总数 = 10 gives
    ''' the count.
    ''' </summary>
    Public Enum JianKong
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
    ''' Each group enum has eight positions before 总数, so 总数 = 8 in every group; unused positions
    ''' are named 保留 to keep the spacing.
    ''' </summary>
    Public Enum JianKong1
        公共报警
        公共警告报警
        公共停机报警
        保留
        保留1
        保留2
        保留3
        发电带负载
        总数
    End Enum
    Public Enum JianKong2
        紧急停机
        超速报警停机
        欠速报警停机
        保留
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
        保留
        输入口停机报警
        保留1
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
        维护时间到警告
        充电器充电失败警告
        过功率警告
        总数
    End Enum
    Public Enum JianKong6
        系统在测试模式
        系统在自动模式
        系统在手动模式
        系统在停机模式
        温度传感器器开路停机
        油压传感器开路停机
        维护时间到停机报警
        过功率停机报警
        总数
    End Enum
    Public Enum JianKong7
        紧急停机输入
        可编程输入口1
        保留0
        远端开机输入
        保留1
        保留2
        保留3
        保留4
        总数
    End Enum
    Public Enum JianKong8
        起动继电器输出
        燃油继电器输出
        可编程输出口3
        可编程输出口1
        可编程输出口2
        可编程输出口4
        保留3
        保留4
        总数
    End Enum
    Public Enum JianKong9
        市电故障
        市电正常
        市电过压
        市电欠压
        市电缺相
        保留1
        保留2
        保留3
        总数
    End Enum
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
    ''' Only one member besides 总数, so 总数 = 1.
    ''' </summary>
    Public Enum BigConfig '大项总数
        Config_1000
        总数
    End Enum

    ''' <summary>
    ''' Seven time fields, from year first to seconds last.
    ''' </summary>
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
    Public AddrAdjustDateTime As Integer = 72
    ''' <summary>
    ''' Twenty-two calibration positions (总数 = 22), matching JZSJData and the gap between
    ''' Addr_Adjust_1084 and Addr_Config_1106.
    ''' </summary>
    Public Enum Adjust
        保留1
        保留2
        保留3
        UA2系数
        保留4
        保留5
        IA系数
        保留6
        保留13
        水温电阻型系数
        油压电阻型系数
        液位电阻型系数
        电池电压系数
        保留14
        功率因数系数
        保留15
        保留7
        保留8
        保留9
        保留10
        保留11
        保留12
        总数
    End Enum
    ''' <summary>
    ''' The ordinal is the index into InitValue_Config_1000; for example, 开机延时 is 6, 口令 is 73 and
    ''' 液位类型 is 83, and 总数 = 84.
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
    ''' Eight X members and then eight Y members per sensor; 总数 = 48.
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
    ''' The ordinal is the index into RealTimeData, and 总数 = 65 matches its 65 entries; for example,
    ''' 发电UA is 7 and 转速 is 23.
    ''' </summary>
    Enum Monitor
        保留01
        保留02
        保留03
        保留04
        保留05
        保留06
        保留07
        发电UA
        保留001
        保留002
        保留003
        保留004
        保留005
        发电频率
        ''' <summary>
        ''' A相电流 is ordinal 14. Running hours and the start count come later as high/low pairs at
        ''' 42–43 and 46–47, with the high part at the lower index.
        ''' </summary>
        A相电流
        保留08
        保留09
        水温温度值
        水温电阻值
        油压值
        油压电阻值
        液位值
        液位电阻值
        转速
        电池电压
        保留10
        有功功率
        保留12
        保留13
        功率因数
        保留15
        保留16
        保留1
        保留2
        发电机状态
        发电机状态延时
        自动运行状态
        自动运行状态延时
        保留17
        保留18
        保留19
        保留20
        油机运行累计小时高位
        油机运行累计小时低位
        油机运行累计分钟
        油机运行累计秒种
        累计开机次数高位
        累计开机次数低位
        保留21
        保留22
        软件版本
        控制器硬件版本
        保留23
        保留24
        保留25
        负载输出百分比
        保留3
        保留4
        发布年
        发布月
        发布日
        保留6
        保留7
        保留8
        保留26
        总数
    End Enum
End Module
