''' <summary>
''' Supplies the fixed vocabularies the program shows for this controller. Three enums name alarm
''' positions, alarm responses and message keys. Many string arrays turn a numeric setting or status
''' code into display text. Almost every list is a trio sharing one stem, with _C holding simplified
''' Chinese, _TW traditional Chinese and _E English, so a caller picks the array for the current
''' language and indexes it with the same number. A value, whether an enum member, a code from the
''' device or a list position, is used as a zero-based index. Because every member is a Public field
''' of a Module, all callers share the same array instances, and each number's meaning rests only on
''' element order, so moving or inserting an entry shifts every later meaning and the three arrays
''' of a trio must change together.
''' </summary>
Module ParaSet_HES7120_PV
    ''' <summary>
    ''' Each alarm gets an Integer starting at 0 and rising by one per member, so a value is its
    ''' place in the list, reserved fillers included. The 保留 members only hold those places. Groups
    ''' sit at fixed offsets: bus 0-15, PV 16-31, programmable sensors 32-56, supply and switching
    ''' 57-63, inputs 64-75, reserved 76-79, inverter 80-83, panel totals 84-95, single panels
    ''' 96-111, reserved 112-159. AlarmStr_C, AlarmStr_TW and AlarmStr_E hold one text per member in
    ''' this same order, so adding a member means adding a text at the same position in all three.
    ''' </summary>
    Public Enum AlarmEnum
        母排过压 = 0
        母排欠压
        母排过频
        母排欠频
        母排过流
        母排逆功率
        母排过功率
        母排逆相序
        母排缺相
        母排电压不平衡
        保留1
        保留2
        保留3
        保留4
        保留5
        保留6

        ''' <summary>
        ''' The PV group starts at 16 because six reserved members pad the bus group to sixteen. So
        ''' PV过压1 is 16, and AlarmStr_E(16) reads PV Over Voltage 1.
        ''' </summary>
        PV过压1
        PV欠压1
        ''' <summary>
        ''' PV过频1 comes out as 18, two after PV过压1, and its text in AlarmStr_C at index 18 is PV过频1.
        ''' </summary>
        PV过频1
        PV欠频1
        ''' <summary>
        ''' PV电压不平衡 is 20. Voltage unbalance is placed before the current alarms rather than after
        ''' the frequency pair, so PV order here differs from the bus group, where unbalance is last
        ''' at 9.
        ''' </summary>
        PV电压不平衡
        ''' <summary>
        ''' PV过流 is 21, and PV电流不平衡 right after it is 22.
        ''' </summary>
        PV过流
        PV电流不平衡
        PV逆相序
        PV缺相
        ''' <summary>
        ''' PV逆功率 is 25 and PV过功率 26, the same relative order as the bus reverse and over power pair
        ''' at 5 and 6.
        ''' </summary>
        PV逆功率
        PV过功率
        ''' <summary>
        ''' Level 2 limits come after all the single PV alarms, not beside their level 1 partners.
        ''' PV过压1 is 16 but PV过压2 is 27, so adding 1 to a level 1 value does not give its level 2
        ''' alarm; the offset between the pairs is 11.
        ''' </summary>
        PV过压2
        PV欠压2
        PV过频2
        ''' <summary>
        ''' PV欠频2 is 30. One reserved member follows, so the programmable sensor group opens at 32
        ''' with 可编程传感器1开路.
        ''' </summary>
        PV欠频2
        保留7

        可编程传感器1开路
        可编程1高1报警
        可编程1低1报警
        可编程1高2报警

        可编程传感器2开路
        可编程2高1报警
        可编程2低1报警
        可编程2高2报警

        可编程传感器3开路
        可编程3高1报警
        可编程3低1报警
        可编程3高2报警

        可编程传感器4开路
        可编程4高1报警
        可编程4低1报警
        可编程4高2报警

        可编程传感器5开路
        可编程5高1报警
        可编程5低1报警
        可编程5高2报警

        可编程1低2报警
        可编程2低2报警
        可编程3低2报警
        可编程4低2报警
        可编程5低2报警

        电源过压
        电源欠压
        开关故障
        停机失败
        开机失败
        卸载失败
        保留8

        输入口1报警
        输入口2报警
        输入口3报警
        输入口4报警
        输入口5报警
        输入口6报警
        输入口7报警
        输入口8报警
        输入口9报警
        输入口10报警
        输入口11报警
        输入口12报警

        保留9
        保留10
        保留11
        保留12

        逆变器通信失败
        逆变器报警
        保留13
        保留14

        太阳能板欠压
        太阳能板过压
        ''' <summary>
        ''' Panel totals begin at 84 with 太阳能板欠压 and 太阳能板过压. These four current alarms then take 86
        ''' to 89, and six reserved members fill up to 95.
        ''' </summary>
        PV输入电流不平衡
        ''' <summary>
        ''' PV输出电流不平衡 is 87; AlarmStr_E shows it as PV OUT Curr_Unbalance.
        ''' </summary>
        PV输出电流不平衡
        ''' <summary>
        ''' Input and output over-current are 88 and 89; the English texts at those indices are PV
        ''' IN Over Current and PV OUT Over Current.
        ''' </summary>
        PV输入过流
        ''' <summary>
        ''' PV输出过流 is 89, the last named alarm before the six reserved members that end the group at
        ''' 95.
        ''' </summary>
        PV输出过流
        保留15
        保留16
        保留17
        保留18
        保留19
        保留20

        ''' <summary>
        ''' Single-panel alarms start at 96. First come the voltage pairs, over then under, for
        ''' panels 1 to 4 at 96-103. Panel n over-voltage is 96 + 2(n-1), so T3号太阳能板过压 is 100 and
        ''' its under-voltage partner is 101.
        ''' </summary>
        T1号太阳能板过压
        ''' <summary>
        ''' T1号太阳能板欠压 is 97; in AlarmStr_C the same slot reads 1#太阳能板欠压, since the texts use 1#
        ''' where the member names use T1.
        ''' </summary>
        T1号太阳能板欠压
        T2号太阳能板过压
        T2号太阳能板欠压
        ''' <summary>
        ''' T3号太阳能板过压 works out to 96 + 2×2 = 100, which matches the formula above.
        ''' </summary>
        T3号太阳能板过压
        T3号太阳能板欠压
        T4号太阳能板过压
        T4号太阳能板欠压
        ''' <summary>
        ''' Current pairs follow all four voltage pairs rather than sitting beside them. Panel n
        ''' over-current is 104 + 2(n-1), so T3号太阳能板过流 is 108 and T3号太阳能板逆流 is 109.
        ''' </summary>
        T1号太阳能板过流
        T1号太阳能板逆流
        T2号太阳能板过流
        T2号太阳能板逆流
        ''' <summary>
        ''' T3号太阳能板过流 is 108; AlarmStr_E(108) reads 3# Over Current.
        ''' </summary>
        T3号太阳能板过流
        T3号太阳能板逆流
        T4号太阳能板过流
        ''' <summary>
        ''' T4号太阳能板逆流 is 111, the last named alarm. The 48 reserved members after it bring 总数 to
        ''' 160, which equals the element count of each AlarmStr array.
        ''' </summary>
        T4号太阳能板逆流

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
        保留40
        保留41
        保留42
        保留43
        保留44
        保留45
        保留46
        保留47
        保留48
        保留49
        保留50
        保留51
        保留52
        保留53
        保留54
        保留55
        保留56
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


        总数 '用于统计个数
    End Enum
    ''' <summary>
    ''' Five alarm responses numbered 0 to 4. Action_* and ActionStr_* hold one label per value in
    ''' this order. Maintenance_Action_*, Load_Action_* and ActionType_* list only the first three,
    ''' four or two values, so a code from those shorter lists also indexes the full lists
    ''' correctly. Sensor_Action_* breaks this pattern at index 2.
    ''' </summary>
    Public Enum _Action
        警告报警 = 0
        停机报警
        跳闸停机
        跳闸不停机
        指示
    End Enum
    ''' <summary>
    ''' Keys for message texts. Each member's value, 0 to 79, is the index of its text in
    ''' info_Text_C, info_Text_TW and info_Text_E. The member name only marks the slot; the text
    ''' shown is whatever the array holds there. For example 未连接 (10) shows 通讯故障 or COM Err, and 新建
    ''' (34) shows a question about making a new module.
    ''' </summary>
    Public Enum info_Text
        通讯失败 = 0
        读取数据失败
        写入数据失败
        文件类型错误
        打开文件时出错
        提示
        警告
        错误
        读取配置完成
        模块配置写入完成
        未连接
        已连接
        清除历史记录提示
        字符不存在_请选用其它字符
        误差太大_不能写入
        警告报警
        停机报警
        跳闸报警
        关于
        同样的设置已经存在输入口
        确认将配置写入模块_非专业人员请勿操作
        清除历史记录失败
        清除历史记录成功
        读取配置数据错误
        初始化配置文件不存在_请与厂家联系
        修改
        的默认配置后再重新起动
        初始化错误
        保存
        文件保存成功
        文件不存在
        缺少字库文件_请与厂家联系
        保存历史记录成功
        没有要保存的内容
        新建
        密码输入不一致
        密码错误或无权操作
        跳闸不停机
        字库不正确_请与厂家联系
        确定要取消
        读历史记录成功
        读历史记录失败
        开停机事件
        停机报警事件
        跳闸停机报警
        网络检测失败
        跳闸不停机报警
        输入显示内容
        输入站点信息
        退出
        输入传感器名称
        是否打开此应用程序
        打印完毕
        打印发生错误
        用户自定标签中存在以下新的字符_您可以通过USB连接后写入_或者您选择其它字符代替
        输入维护报警显示字符串
        输出口备注显示字符串
        请选择正确的控制器型号
        传感器公共端是否已接地
        文件错误请与厂家联系
        该型号控制器的测试软件尚未上传
        网络连接超时
        输入显示内容9560
        跳闸报警2
        模块状态事件
        输入控制器描述
        确定删除该曲线吗
        请输入曲线名称
        该点的坐标不能小于前一个坐标点
        确定删除吗
        只能通过USB连接后写入
        通讯已连接是否读取配置
        只能放置半行
        确定这样操作
        恢复成功
        检验失败
        请选择打印机
        最多选择3项
        是否恢复字库
        是否恢复到标准字库
    End Enum


    ''' <summary>
    ''' Short labels for each _Action value: Action_C(2) is 跳闸停机 and Action_E(2) is Trip and Stop.
    ''' Compared with ActionStr_*, the Chinese texts differ only at indices 0 and 1, and the English
    ''' arrays are identical.
    ''' </summary>
    Public Action_C() As String = {"警告", "报警停机", "跳闸停机", "跳闸不停机", "指示"}
    Public Action_TW() As String = {"警告", "報警停機", "跳閘停機", "跳閘不停機", "指示"}
    Public Action_E() As String = {"Warn", "Shutdown", "Trip and Stop", "Trip", "Indication"}

    ''' <summary>
    ''' Second wording for the same five _Action values. 报警 is added to the warn and shutdown labels
    ''' at 0 and 1, and indices 2 to 4 match Action_*.
    ''' </summary>
    Public ActionStr_C() As String = {"警告报警", "停机报警", "跳闸停机", "跳闸不停机", "指示"}
    Public ActionStr_TW() As String = {"警告报警", "停機報警", "跳閘停機", "跳閘不停機", "指示"}
    Public ActionStr_E() As String = {"Warn", "Shutdown", "Trip and Stop", "Trip", "Indication"}


    ''' <summary>
    ''' Index 0 turns the source off, 1 to 5 name programmable sensors 1 to 5, and 6 selects
    ''' communication. A sensor number n is therefore stored as n itself, for example sensor 4 as 4.
    ''' </summary>
    Public PV_Sensor_Select_C() As String = {"不使用", "传感器1", "传感器2", "传感器3", "传感器4", "传感器5", "通讯"}
    Public PV_Sensor_Select_TW() As String = {"不使用", "傳感器1", "傳感器2", "傳感器3", "傳感器4", "傳感器5", "通訊"}
    Public PV_Sensor_Select_E() As String = {"Not Used", "Sensor 1", "Sensor 2", "Sensor 3", "Sensor 4", "Sensor 5", "Communication"}

    ''' <summary>
    ''' kW control order: 0 fixed, 1 bus-controlled, 2 inverter. The kvar list inserts power factor
    ''' control at 2, so inverter control is 2 here but 3 in PV_kvar_ControlType_*. A code must not
    ''' be carried unchanged from one list to the other.
    ''' </summary>
    Public PV_kW_ControlType_C() As String = {"固定功率", "母排控制功率", "逆变器控制"}
    Public PV_kW_ControlType_TW() As String = {"固定功率", "母排控制功率", "逆變器控制"}
    Public PV_kW_ControlType_E() As String = {"Fix Power", "Bus Power Control", "Inverter Control"}

    ''' <summary>
    ''' Four kvar modes: 0 fixed, 1 bus-controlled, 2 power factor, 3 inverter. The first two match
    ''' the kW list by index.
    ''' </summary>
    Public PV_kvar_ControlType_C() As String = {"固定功率", "母排控制功率", "功率因数控制", "逆变器控制"}
    Public PV_kvar_ControlType_TW() As String = {"固定功率", "母排控制功率", "功率因數控制", "逆變器控制"}
    Public PV_kvar_ControlType_E() As String = {"Fix Power", "Bus Power Control", "Power Factor Control", "Inverter Control"}

    ''' <summary>
    ''' Sensors 1 to 5 and communication keep the same 1 to 6 positions as PV_Sensor_Select_*. Index
    ''' 0, though, is the current transformer source rather than an off setting, and this list has
    ''' no entry that disables the input.
    ''' </summary>
    Public BusPower_Input_C() As String = {"电流互感器", "传感器1", "传感器2", "传感器3", "传感器4", "传感器5", "通信"}
    Public BusPower_Input_TW() As String = {"電流互感器", "傳感器1", "傳感器2", "傳感器3", "傳感器4", "傳感器5", "通信"}
    Public BusPower_Input_E() As String = {"CT", "Sensor 1", "Sensor 2", "Sensor 3", "Sensor 4", "Sensor 5", "Communication"}

    ''' <summary>
    ''' Fifty inverter type labels whose two-digit prefix equals the array index, 00 to 49. Only
    ''' index 0 is named; the other 49 are reserved placeholders that still give any type code up to
    ''' 49 a text to show.
    ''' </summary>
    Public NBQType_C() As String = {"00 首航", "01 保留", "02 保留", "03 保留", "04 保留", "05 保留", "06 保留", "07 保留", "08 保留", "09 保留", "10 保留", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留", "16 保留", "17 保留", "18 保留", "19 保留", "20 保留", "21 保留", "22 保留", "23 保留", "24 保留", "25 保留", "26 保留", "27 保留", "28 保留", "29 保留", "30 保留", "31 保留", "32 保留", "33 保留", "34 保留", "35 保留", "36 保留", "37 保留", "38 保留", "39 保留", "40 保留", "41 保留", "42 保留", "43 保留", "44 保留", "45 保留", "46 保留", "47 保留", "48 保留", "49 保留"}
    Public NBQType_TW() As String = {"00 首航", "01 保留", "02 保留", "03 保留", "04 保留", "05 保留", "06 保留", "07 保留", "08 保留", "09 保留", "10 保留", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留", "16 保留", "17 保留", "18 保留", "19 保留", "20 保留", "21 保留", "22 保留", "23 保留", "24 保留", "25 保留", "26 保留", "27 保留", "28 保留", "29 保留", "30 保留", "31 保留", "32 保留", "33 保留", "34 保留", "35 保留", "36 保留", "37 保留", "38 保留", "39 保留", "40 保留", "41 保留", "42 保留", "43 保留", "44 保留", "45 保留", "46 保留", "47 保留", "48 保留", "49 保留"}
    Public NBQType_E() As String = {"00 Sofarsolar", "01 Reserved", "02 Reserved", "03 Reserved", "04 Reserved", "05 Reserved", "06 Reserved", "07 Reserved", "08 Reserved", "09 Reserved", "10 Reserved", "11 Reserved", "12 Reserved", "13 Reserved", "14 Reserved", "15 Reserved", "16 Reserved", "17 Reserved", "18 Reserved", "19 Reserved", "20 Reserved", "21 Reserved", "22 Reserved", "23 Reserved", "24 Reserved", "25 Reserved", "26 Reserved", "27 Reserved", "28 Reserved", "29 Reserved", "30 Reserved", "31 Reserved", "32 Reserved", "33 Reserved", "34 Reserved", "35 Reserved", "36 Reserved", "37 Reserved", "38 Reserved", "39 Reserved", "40 Reserved", "41 Reserved", "42 Reserved", "43 Reserved", "44 Reserved", "45 Reserved", "46 Reserved", "47 Reserved", "48 Reserved", "49 Reserved"}

    ''' <summary>
    ''' Index 0 gives four parameters per page and 1 gives eight.
    ''' </summary>
    Public PageDisplay_C() As String = {"4参数", "8参数"}
    Public PageDisplay_TW() As String = {"4参数", "8参数"}
    Public PageDisplay_E() As String = {"4 Parameter", "8 Parameter"}

    ''' <summary>
    ''' Four labels, each one more than its index, so a stored 0 shows as 1 and 3 shows as 4. All
    ''' three languages hold the same digits but stay separate arrays to fit the per-language
    ''' lookup.
    ''' </summary>
    Public NBQZLTD_C() As String = {"1", "2", "3", "4"}
    Public NBQZLTD_TW() As String = {"1", "2", "3", "4"}
    Public NBQZLTD_E() As String = {"1", "2", "3", "4"}

    ''' <summary>
    ''' Operating modes in order 0 stop, 1 manual, 2 auto.
    ''' </summary>
    Public SDModule_C() As String = {"停机模式", "手动模式", "自动模式"}
    Public SDModule_TW() As String = {"停機模式", "手動模式", "自動模式"}
    Public SDModule_E() As String = {"Stop Mode", "Manual Mode", "Auto Mode"}

    ''' <summary>
    ''' Two positions: 0 load side, 1 generator side.
    ''' </summary>
    Public HGQWZ_C() As String = {"负载", "发电"}
    Public HGQWZ_TW() As String = {"負載", "發電"}
    Public HGQWZ_E() As String = {"Load", "Generator"}

    ''' <summary>
    ''' Three choices; index 2 is labelled as other.
    ''' </summary>
    Public Language_C() As String = {"简体中文", "英文", "其他"}
    Public Language_TW() As String = {"簡體中文", "英文", "其他"}
    Public Language_E() As String = {"Chinese", "English", "Other"}

    ''' <summary>
    ''' Wiring codes 0 to 3, from three-phase four-wire down to single phase two-wire. Every label
    ''' also gives the bracketed abbreviation, such as 3P4W at 0 and 1P2W at 3.
    ''' </summary>
    Public MainsType_C() As String = {"3相4线(3P4W)", "3相3线(3P3W)", "2相3线(2P3W)", "单相(1P2W)"}
    Public MainsType_TW() As String = {"3相4綫(3P4W)", "3相3綫(3P3W)", "2相3綫(2P3W)", "單相(1P2W)"}
    Public MainsType_E() As String = {"3 Phase,4 Wire(3P4W)", "3 Phase,3 Wire(3P3W)", "2 Phase,3 Wire(2P3W)", "Single Phase,2 Wire(1P2W)"}

    ''' <summary>
    ''' 0 disables, 1 selects AMF, 2 only displays.
    ''' </summary>
    Public MainsOption_C() As String = {"不使能", "AMF", "仅显示"}
    Public MainsOption_TW() As String = {"不使能", "AMF", "僅顯示"}
    Public MainsOption_E() As String = {"Disable", "AMF", "Display only"}

    ''' <summary>
    ''' Here index 0 is the active choice (check) and 1 switches it off, the reverse of Enable_*,
    ''' where 1 means on. A 0/1 flag must be read with this list's own sense.
    ''' </summary>
    Public GensOption_C() As String = {"检测", "不检测"}
    Public GensOption_TW() As String = {"檢測", "不檢測"}
    Public GensOption_E() As String = {"Check", "No Check"}

    ''' <summary>
    ''' 0 is a definite time delay; 1 is an inverse definite minimum time delay, where the time
    ''' depends on how far the limit is exceeded.
    ''' </summary>
    Public DelayType_C() As String = {"定时限延时", "反时限延时"}
    Public DelayType_TW() As String = {"定時限延時", "反時限延時"}
    Public DelayType_E() As String = {"Definite Time", "IDMT(Inverse Definite Minimum Time)"}

    ''' <summary>
    ''' Three display themes: 0 default, 1 OEM plant, 2 end user.
    ''' </summary>
    Public UserPageSelect_C() As String = {"默认主题", "OEM工厂主题", "终端用户主题"}
    Public UserPageSelect_TW() As String = {"默認主題", "OEM工廠主題", "終端用戶主題"}
    Public UserPageSelect_E() As String = {"Default Theme", "OEM Plant Theme", "Terminal Users Theme"}

    ''' <summary>
    ''' Two-value subset that matches _Action values 0 (warn) and 1 (shutdown), so its codes index
    ''' Action_* directly.
    ''' </summary>
    Public ActionType_C() As String = {"警告", "报警停机"}
    Public ActionType_TW() As String = {"警告", "報警停機"}
    Public ActionType_E() As String = {"Warn", "Shutdown"}

    ''' <summary>
    ''' 0 temperature sensor, 1 and 2 programmable sensors 1 and 2.
    ''' </summary>
    Public AssociatedSensor_C() As String = {"温度传感器", "可编程传感器1", "可编程传感器2"}
    Public AssociatedSensor_TW() As String = {"溫度傳感器", "可編程傳感器1", "可編程傳感器2"}
    Public AssociatedSensor_E() As String = {"Temperature Sensor", "Flexible Sensor 1", "Flexible Sensor 2"}

    ''' <summary>
    ''' Sixteen run-state labels, with the state code as index from 0 at rest to 15 after-stop
    ''' delay. GensStatus_* is a separate fifteen-entry list that names a different state at indices
    ''' 5, 6 and 12, so a code from one list must not be shown through the other.
    ''' </summary>
    Public PVState_C() As String = {"待机", "预热延时", "燃油输出", "正在开机", "开机间隔", "开机等待", "开机失败", "高速暖机", "准备带载", "正常运行", "停机散热", "停机怠速", "正在停机", "停机等待", "停机失败", "停稳后延时"}
    Public PVState_TW() As String = {"待機", "預熱延時", "燃油輸出", "正在開機", "開機間隔", "開機等待", "開機失敗", "高速暖機", "準備帶載", "正常運行", "停機散熱", "停機怠速", "正在停機", "停機等待", "停機失敗", "停穩後延時"}
    Public PVState_E() As String = {"At Rest", "Pre-heating", "Fuel On", "Starting", "Start Rest", "Wait For Start", "Failed To Start", "Warming Up", "Waiting For Load", "Normal Running", "Cooling Down", "Stop Idle", "Stoping", "Wait For Stop", "Failed To Stop", "After Stop"}

    ''' <summary>
    ''' Thirteen breaker states 0 to 12: 0 PV open, 1 bus closed, 2 PV closed, 3 to 6 the opening,
    ''' transfer and closing delays, 7 to 9 waits, 10 switch OK, 11 before closing, 12 ramp unload.
    ''' </summary>
    Public ATSState_C() As String = {"PV分闸", "母排合闸", "PV合闸", "分闸延时", "开关转换延时", "母排合闸延时", "PV合闸延时", "等待分闸", "等待PV合闸", "等待母排合闸", "合/分闸正常", "合闸准备", "软卸载"}
    Public ATSState_TW() As String = {"PV分閘", "母排合閘", "PV合閘", "分閘延時", "開關轉換延時", "母排合閘延時", "PV合閘延時", "等待分閘", "等待PV合閘", "等待母排合閘", "合/分閘正常", "合閘準備", "軟卸載"}
    Public ATSState_E() As String = {"PV Breaker Opened", "Bus Breaker Closed ", "PV Breaker Closed", "Breaker Opening", "Transfer Rest", "Bus Closing ", "PV Closing", "Wait For Breaker Open", "Wait PV Close", "Wait Bus Close", "Switch OK", "Before Closing", "Ramp Unload"}

    ''' <summary>
    ''' 0 nothing pending, 1 start delay running, 2 return delay running.
    ''' </summary>
    Public RemoteState_C() As String = {"无", "开机延时", "停机延时"}
    Public RemoteState_TW() As String = {"無", "開機延時", "停機延時"}
    Public RemoteState_E() As String = {"Invalid", "Start Delay", "Return Delay"}


    ''' <summary>
    ''' Four bus states. Even indices are settled states (0 normal, 2 abnormal), and each odd index
    ''' after one is the delay state carrying the same label.
    ''' </summary>
    Public BusState_C() As String = {"母排正常", "母排正常延时", "母排异常", "母排异常延时"}
    Public BusState_TW() As String = {"母排正常", "母排正常延時", "母排異常", "母排異常延時"}
    Public BusState_E() As String = {"Bus OK", "Normal Delay", "Bus Abnormal", "Abnormal Delay"}

    ''' <summary>
    ''' The leading digit equals the index: 0 resistance, 1 current, 2 voltage. In order they match
    ''' the user curve codes 01 to 03 of the curve lists, which are one higher; a current output (1)
    ''' lines up with curve 02, the 4-20 mA entry.
    ''' </summary>
    Public Sensor_Out_Type_C() As String = {"0 电阻型", "1 电流型", "2 电压型"}
    Public Sensor_Out_Type_TW() As String = {"0 電阻型", "1 電流型", "2 電壓型"}
    Public Sensor_Out_Type_E() As String = {"0 Resistance", "1 Current", "2 Voltage"}

    ''' <summary>
    ''' 0 none, then five sensor kinds at 1 to 5, the last being irradiance.
    ''' </summary>
    Public Sensor_Type_C() As String = {"不使用", "温度传感器", "压力传感器", "液位传感器", "功率变送器", "辐射照度传感器"}
    Public Sensor_Type_TW() As String = {"不使用", "溫度傳感器", "壓力傳感器", "液位傳感器", "功率變送器", "輻射照度傳感器"}
    Public Sensor_Type_E() As String = {"None", "Temperature Sensor", "Pressure Sensor", "Level Sensor", "Power Sensor", "Irradiance Sensor"}

    ''' <summary>
    ''' Matches _Action at 0 and 1, but index 2 means no action rather than trip and stop. A value
    ''' from this list must not be shown through Action_*.
    ''' </summary>
    Public Sensor_Action_C() As String = {"警告", "报警停机", "无"}
    Public Sensor_Action_TW() As String = {"警告", "報警停機", "無"}
    Public Sensor_Action_E() As String = {"Warn", "Shutdown", "None"}

    ''' <summary>
    ''' 0 activates on contact close, 1 on contact open.
    ''' </summary>
    Public InputAv_C() As String = {"闭合有效", "断开有效"}
    Public InputAv_TW() As String = {"閉合有效", "斷開有效"}
    Public InputAv_E() As String = {"Close to Activate", "Open to Activate"}

    ''' <summary>
    ''' When an input is watched: 0 from normal running, 1 from start, 2 always, 3 never.
    ''' </summary>
    Public InputRanage_C() As String = {"正常运行开始", "开机开始", "一直", "无效"}
    Public InputRanage_TW() As String = {"正常運行開始", "開機開始", "一直", "無效"}
    Public InputRanage_E() As String = {"From Running", "From Start", "Always", "Never"}

    ''' <summary>
    ''' Response to high temperature shutdown: 0 stops at once, 1 stops after cooling down.
    ''' </summary>
    Public HighTempSD_Action_C() As String = {"立即停机", "散热停机"}
    Public HighTempSD_Action_TW() As String = {"立即停機", "散熱停機"}
    Public HighTempSD_Action_E() As String = {"Immediate Stop", "Cooling Down"}

    ''' <summary>
    ''' 0 normally open, 1 normally closed. The English texts are only Open and Close.
    ''' </summary>
    Public OutputType_C() As String = {"常开输出", "常闭输出"}
    Public OutputType_TW() As String = {"常開輸出", "常閉輸出"}
    Public OutputType_E() As String = {"Open", "Close"}

    ''' <summary>
    ''' The Chinese texts name the relay condition, closing when inactive at 0 or active at 1. The
    ''' English gives only Invalid and Valid, in the same index order.
    ''' </summary>
    Public Av_C() As String = {"无效时闭合", "有效时闭合"}
    Public Av_TW() As String = {"無效時閉合", "有效時閉合"}
    Public Av_E() As String = {"Invalid", "Valid"}

    ''' <summary>
    ''' 0 off load, 1 on load, so a 0/1 load flag indexes it directly.
    ''' </summary>
    Public DaiZai_C() As String = {"不带载", "带载"}
    Public DaiZai_TW() As String = {"不帶載", "帶載"}
    Public DaiZai_E() As String = {"Off Load", "On Load"}

    ''' <summary>
    ''' Declared in C, E, TW order, unlike the other trios. This has no effect because each array is
    ''' reached by its own name.
    ''' </summary>
    Public TimeType_C() As String = {"运行时间", "日期"}
    Public TimeType_E() As String = {"Running Time", "Date"}
    Public TimeType_TW() As String = {"運行時間", "日期"}

    ''' <summary>
    ''' First three _Action values only: 0 warn, 1 shutdown, 2 trip and stop.
    ''' </summary>
    Public Maintenance_Action_C() As String = {"警告", "报警停机", "跳闸停机"}
    Public Maintenance_Action_TW() As String = {"警告", "報警停機", "跳閘停機"}
    Public Maintenance_Action_E() As String = {"Warn", "Shutdown", "Trip And Stop"}

    ''' <summary>
    ''' First four _Action values. The English text at 2 reads ELE Trip where Action_E says Trip and
    ''' Stop, but the code is the same 2.
    ''' </summary>
    Public Load_Action_C() As String = {"警告", "报警停机", "跳闸停机", "跳闸不停机"}
    Public Load_Action_TW() As String = {"警告", "報警停機", "跳閘停機", "跳閘不停機"}
    Public Load_Action_E() As String = {"Warn", "Shutdown", "ELE Trip", "Trip"}

    ''' <summary>
    ''' 0 standby unit, 1 master unit.
    ''' </summary>
    Public Master_Obey_C() As String = {"备机", "主机"}
    Public Master_Obey_TW() As String = {"備機", "主機"}
    Public Master_Obey_E() As String = {"Obey", "Master"}

    ''' <summary>
    ''' The same port names in all three languages because they are not translated. 0 is CAN and 1
    ''' is RS485.
    ''' </summary>
    Public Master_Com_C() As String = {"CAN(2)", "RS485(2)"}
    Public Master_Com_TW() As String = {"CAN(2)", "RS485(2)"}
    Public Master_Com_E() As String = {"CAN(2)", "RS485(2)"}

    ''' <summary>
    ''' Two steps: 0 no action, 1 warn.
    ''' </summary>
    Public Action_AsyCheck_C() As String = {"无", "警告"}
    Public Action_AsyCheck_TW() As String = {"無", "警告"}
    Public Action_AsyCheck_E() As String = {"None", "Warn"}

    ''' <summary>
    ''' Three steps: 0 none, 1 warn, 2 trip. These are not _Action codes, where 0 already means
    ''' warn.
    ''' </summary>
    Public Action_ModelLess_C() As String = {"无", "警告", "跳闸不停机"}
    Public Action_ModelLess_TW() As String = {"無", "警告", "跳闸不停机"}
    Public Action_ModelLess_E() As String = {"None", "Warn", "Trip"}

    ''' <summary>
    ''' 0 starts all sets, 1 starts sets as the load needs.
    ''' </summary>
    Public Action_StartOption_C() As String = {"全部开机", "按需求开机"}
    Public Action_StartOption_TW() As String = {"全部開機", "按需求開機"}
    Public Action_StartOption_E() As String = {"Start All Sets ", "Start Sets as Load "}

    ''' <summary>
    ''' The only list here without _C, _TW and _E variants, so any lookup that switches by language
    ''' has to treat it on its own. Rates fall as the index rises, from 0 at 500 kBit/s to 3 at 50
    ''' kBit/s.
    ''' </summary>
    Public MSCBaudRate() As String = {"500 kBit/s", "250 kBit/s", "125 kBit/s", "50 kBit/s"}

    ''' <summary>
    ''' 0 is set power in percent, 1 is available power.
    ''' </summary>
    Public JZMode_C() As String = {"机组功率(%)", "可用功率"}
    Public JZMode_TW() As String = {"機組功率(%)", "可用功率"}
    Public JZMode_E() As String = {"Gen Power(%)", "Available Power"}

    ''' <summary>
    ''' Four load modes: 0 generation control, 1 mains control, 2 takeover, 3 load control.
    ''' </summary>
    Public LoadMode_C() As String = {"发电控制模式", "市电控制模式", "负载接收模式", "负载控制模式"}
    Public LoadMode_TW() As String = {"發電控制模式", "市電控制模式", "負載接收模式", "負載控制模式"}
    Public LoadMode_E() As String = {"Gen", "Mains", "Takeover", "Load Control"}

    ''' <summary>
    ''' Active power output: 0 fixed export, 1 frequency-power curve.
    ''' </summary>
    Public PowerOutputMode_C() As String = {"恒功率", "频率-功率"}
    Public PowerOutputMode_TW() As String = {"恒功率", "頻率-功率"}
    Public PowerOutputMode_E() As String = {"Fixed Export", "Freq-Power"}

    ''' <summary>
    ''' Reactive power output: 0 fixed export, 1 voltage-power curve.
    ''' </summary>
    Public varOutputMode_C() As String = {"恒功率", "电压-功率"}
    Public varOutputMode_TW() As String = {"恒功率", "電壓-功率"}
    Public varOutputMode_E() As String = {"Fixed Export", "Voltage-Power"}

    ''' <summary>
    ''' 0 off, 1 on, so a Boolean stored as 0 or 1 indexes it directly.
    ''' </summary>
    Public Enable_C() As String = {"不使能", "使能"}
    Public Enable_TW() As String = {"不使能", "使能"}
    Public Enable_E() As String = {"Disable", "Enable"}

    ''' <summary>
    ''' Forty engine types whose two-digit prefix equals the index, 00 to 39. Apart from 00, 01 and
    ''' the reserved slots, the entries hold the same product text in all three languages.
    ''' </summary>
    Public EngineType_C() As String = {"00 非电喷机组", "01 通用电喷机组", "02 Cummins ISB", "03 Cummins-CM850", "04 Cummins-QSK-Modbus", "05 Cummins-QST-Modbus", "06 Cummins-QSX-Modbus", "07 Cummins QSX15-CM570", "08 Cummins-CM850-PCC13X", "09 Cummins-QSZ13", "10 Perkins", "11 Perkins-1100", "12 保留", "13 保留", "14 Volvo", "15 Volvo-EMS2", "16 保留", "17 VolvoEDC4", "18 保留", "19 保留", "20 Scania", "21 Scania-kw2000", "22 Scania-kw2k-coo", "23 保留", "24 保留", "25 John Deere", "26 mtu-ADEC", "27 mtu-ADEC-SAM", "28 保留", "29 保留", "30 保留", "31 保留", "32 BOSCH", "33 Kingband", "34 GTSC1", "35 NTSC1", "36 YuChai", "37 WeiChai", "38 保留", "39 保留"}
    Public EngineType_TW() As String = {"00 非電噴機組", "01 通用電噴機組", "02 Cummins ISB", "03 Cummins-CM850", "04 Cummins-QSK-Modbus", "05 Cummins-QST-Modbus", "06 Cummins-QSX-Modbus", "07 Cummins QSX15-CM570", "08 Cummins-CM850-PCC13X", "09 Cummins-QSZ13", "10 Perkins", "11 Perkins-1100", "12 保留", "13 保留", "14 Volvo", "15 Volvo-EMS2", "16 保留", "17 VolvoEDC4", "18 保留", "19 保留", "20 Scania", "21 Scania-kw2000", "22 Scania-kw2k-coo", "23 保留", "24 保留", "25 John Deere", "26 mtu-ADEC", "27 mtu-ADEC-SAM", "28 保留", "29 保留", "30 保留", "31 保留", "32 BOSCH", "33 Kingband", "34 GTSC1", "35 NTSC1", "36 YuChai", "37 WeiChai", "38 保留", "39 保留"}
    Public EngineType_E() As String = {"00 Conventional Engine", "01 Generic J1939", "02 Cummins ISB", "03 Cummins-CM850", "04 Cummins-QSK-Modbus", "05 Cummins-QST-Modbus", "06 Cummins-QSX-Modbus", "07 Cummins QSX15-CM570", "08 Cummins-CM850-PCC13X", "09 Cummins-QSZ13", "10 Perkins", "11 Perkins-1100", "12 Reserved", "13 Reserved", "14 Volvo", "15 Volvo-EMS2", "16 Reserved", "17 VolvoEDC4", "18 Reserved", "19 Reserved", "20 Scania", "21 Scania-kw2000", "22 Scania-kw2k-coo", "23 Reserved", "24 Reserved", "25 John Deere", "26 mtu-ADEC", "27 mtu-ADEC-SAM", "28 Reserved", "29 Reserved", "30 Reserved", "31 Reserved", "32 BOSCH", "33 Kingband", "34 GTSC1", "35 NTSC1", "36 YuChai", "37 WeiChai", "38 Reserved", "39 Reserved"}

    ''' <summary>
    ''' Sixteen curve codes 00 to 15. Code 00 means not used, and 01 to 03 are user curves for
    ''' resistance, 4-20 mA and 0-5 V input, the same in all five curve lists. Codes from 04 up name
    ''' built-in curves that differ from list to list, so the same code can mean a different curve
    ''' here than in Pressure_* or Level_*.
    ''' </summary>
    Public Temperature_C() As String = {"00 不使用", "01 自定义电阻曲线", "02 自定义4-20mA曲线", "03 自定义0-5V曲线", "04 VDO", "05 CURTIS", "06 VOLVO-EC", "07 DATCON", "08 SGX", "09 SGD", "10 SGH", "11 PT100", "12 SUSUKI", "13 保留", "14 保留", "15 保留"}
    Public Temperature_TW() As String = {"00 不使用", "01 自定義電阻曲綫", "02 自定義4-20mA曲綫", "03 自定義0-5V曲綫", "04 VDO", "05 CURTIS", "06 VOLVO-EC", "07 DATCON", "08 SGX", "09 SGD", "10 SGH", "11 PT100", "12 SUSUKI", "13 保留", "14 保留", "15 保留"}
    Public Temperature_E() As String = {"00 Not Used", "01 User Config(Res)", "02 User Config(4-20mA)", "03 User Config(0-5V)", "04 VDO", "05 CURTIS", "06 VOLVO-EC", "07 DATCON", "08 SGX", "09 SGD", "10 SGH", "11 PT100", "12 SUSUKI", "13 Reserved", "14 Reserved", "15 Reserved"}

    ''' <summary>
    ''' Codes 13 and 14 are fixed 10 bar curves for 4-20 mA and 0-5 V input. The user-drawn curves
    ''' for the same signal kinds are at 02 and 03.
    ''' </summary>
    Public Pressure_C() As String = {"00 不使用", "01 自定义电阻曲线", "02 自定义4-20mA曲线", "03 自定义0-5V曲线", "04 VDO 10Bar", "05 CURTIS", "06 VDO 5Bar", "07 DATCON 10Bar", "08 SGX", "09 SGD", "10 SGH", "11 VOLVO-EC", "12 SUZUKI", "13 4-20mA 10Bar", "14 0-5V 10Bar", "15 保留"}
    Public Pressure_TW() As String = {"00 不使用", "01 自定義電阻曲綫", "02 自定義4-20mA曲綫", "03 自定義0-5V曲綫", "04 VDO 10Bar", "05 CURTIS", "06 VDO 5Bar", "07 DATCON 10Bar", "08 SGX", "09 SGD", "10 SGH", "11 VOLVO-EC", "12 SUZUKI", "13 4-20mA 10Bar", "14 0-5V 10Bar", "15 保留"}
    Public Pressure_E() As String = {"00 Not used", "01 User Config(Res)", "02 User Config(4-20mA)", "03 User Config(0-5V)", "04 VDO 10Bar", "05 CURTIS", "06 VDO 5Bar", "07 DATCON 10Bar", "08 SGX", "09 SGD", "10 SGH", "11 VOLVO-EC", "12 SUZUKI", "13 4-20mA 10Bar", "14 0-5V 10Bar", "15 Reserved"}

    ''' <summary>
    ''' Only codes 04 to 06 name built-in level curves; 07 to 15 are reserved and keep the list at
    ''' sixteen entries.
    ''' </summary>
    Public Level_C() As String = {"00 不使用", "01 自定义电阻曲线", "02 自定义4-20mA曲线", "03 自定义0-5V曲线", "04 SGD", "05 SGH", "06 SUZUKI", "07 保留", "08 保留", "09 保留", "10 保留", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留"}
    Public Level_TW() As String = {"00 不使用", "01 自定義電阻曲綫", "02 自定義4-20mA曲綫", "03 自定義0-5V曲綫", "04 SGD", "05 SGH", "06 SUZUKI", "07 保留", "08 保留", "09 保留", "10 保留", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留"}
    Public Level_E() As String = {"00 Not used", "01 User Config(Res)", "02 User Config(4-20mA)", "03 User Config(0-5V)", "04 SGD", "05 SGH", "06 SUZUKI", "07 Reserved", "08 Reserved", "09 Reserved", "10 Reserved", "11 Reserved", "12 Reserved", "13 Reserved", "14 Reserved", "15 Reserved"}


    ''' <summary>
    ''' Only codes 00 to 03 are defined. 04 to 15 are reserved placeholders, so every curve list
    ''' still has sixteen entries.
    ''' </summary>
    Public GLBSQ_C() As String = {"00 不使用", "01 自定义电阻曲线", "02 自定义4-20mA曲线", "03 自定义0-5V曲线", "04 保留", "05 保留", "06 保留", "07 保留", "08 保留", "09 保留", "10 保留", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留"}
    Public GLBSQ_TW() As String = {"00 不使用", "01 自定義電阻曲綫", "02 自定義4-20mA曲綫", "03 自定義0-5V曲綫", "04 保留", "05 保留", "06 保留", "07 保留", "08 保留", "09 保留", "10 保留", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留"}
    Public GLBSQ_E() As String = {"00 Not used", "01 User Config(Res)", "02 User Config(4-20mA)", "03 User Config(0-5V)", "04 Reserved", "05 Reserved", "06 Reserved", "07 Reserved", "08 Reserved", "09 Reserved", "10 Reserved", "11 Reserved", "12 Reserved", "13 Reserved", "14 Reserved", "15 Reserved"}

    ''' <summary>
    ''' Same layout as GLBSQ_*: off, three user curves, then twelve reserved codes.
    ''' </summary>
    Public JD_C() As String = {"00 不使用", "01 自定义电阻曲线", "02 自定义4-20mA曲线", "03 自定义0-5V曲线", "04 保留", "05 保留", "06 保留", "07 保留", "08 保留", "09 保留", "10 保留", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留"}
    Public JD_TW() As String = {"00 不使用", "01 自定義電阻曲綫", "02 自定義4-20mA曲綫", "03 自定義0-5V曲綫", "04 保留", "05 保留", "06 保留", "07 保留", "08 保留", "09 保留", "10 保留", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留"}
    Public JD_E() As String = {"00 Not used", "01 User Config(Res)", "02 User Config(4-20mA)", "03 User Config(0-5V)", "04 Reserved", "05 Reserved", "06 Reserved", "07 Reserved", "08 Reserved", "09 Reserved", "10 Reserved", "11 Reserved", "12 Reserved", "13 Reserved", "14 Reserved", "15 Reserved"}

    ''' <summary>
    ''' Fifty-one input functions with the prefix equal to the index, 00 to 50. Index 00 is user
    ''' configured. The bus power inputs take 43 to 48, so share n is at 42 + n; share 3 is 45.
    ''' </summary>
    Public Input_C() As String = {"00 用户自定义", "01 保留", "02 报警静音", "03 报警复位", "04 保留", "05 灯测试", "06 面板按键禁止", "07 保留", "08 保留", "09 自动停机禁止", "10 自动开机禁止", "11 保留", "12 保留", "13 PV合闸状态输入", "14 PV带载禁止", "15 保留", "16 保留", "17 自动模式输入", "18 自动模式失效", "19 保留", "20 保留", "21 禁止报警停机", "22 仪表模式", "23 保留", "24 保留", "25 保留", "26 保留", "27 保留", "28 远程开机", "29 保留", "30 手动开机输入", "31 保留", "32 保留", "33 模拟停机按键", "34 模拟手动按键", "35 保留", "36 模拟自动按键", "37 模拟起动按键", "38 模拟PV合闸按键", "39 模拟PV分闸按键", "40 模拟母排正常", "41 模拟母排异常", "42 保留", "43 母排分1功率输入", "44 母排分2功率输入", "45 母排分3功率输入", "46 母排分4功率输入", "47 母排分5功率输入", "48 母排分6功率输入", "49 保留", "50 保留"}
    Public Input_TW() As String = {"00 用戶自定義", "01 保留", "02 報警靜音", "03 報警複位", "04 保留", "05 燈測試", "06 面板按鍵禁止", "07 保留", "08 保留", "09 自動停機禁止", "10 自動開機禁止", "11 保留", "12 保留", "13 PV合閘狀態輸入", "14 PV帶載禁止", "15 保留", "16 保留", "17 自動模式輸入", "18 自動模式失效", "19 保留", "20 保留", "21 禁止報警停機", "22 儀錶模式", "23 保留", "24 保留", "25 保留", "26 保留", "27 保留", "28 遠程開機", "29 保留", "30 手動開機輸入", "31 保留", "32 保留", "33 模擬停機按鍵", "34 模擬手動按鍵", "35 保留", "36 模擬自動按鍵", "37 模擬起動按鍵", "38 模擬PV合閘按鍵", "39 模擬PV分閘按鍵", "40 模擬母排正常", "41 模擬母排异常", "42 保留", "43 母排分1功率輸入", "44 母排分2功率輸入", "45 母排分3功率輸入", "46 母排分4功率輸入", "47 母排分5功率輸入", "48 母排分6功率輸入", "49 保留", "50 保留"}
    Public Input_E() As String = {"00 User Configured", "01 Reserved", "02 Alarm Mute", "03 Reset Alarm", "04 Reserved", "05 Lamp Test", "06 Panel Lock", "07 Reserved ", "08 Reserved", "09 Inhibit Auto Stop", "10 Inhibit Auto Start", "11 Reserved", "12 Reserved", "13 Aux PV Closed", "14 Inhibit PV Load", "15 Reserved", "16 Reserved", "17 Auto Mode Lock", "18 Auto Mode Invalid.", "19 Reserved", "20 Reserved", "21 Inhibit Alarm Stop", "22 Aux Instrument Mode", "23 Reserved", "24 Reserved", "25 Reserved", "26 Reserved", "27 Reserved", "28 Remote Start", "29 Reserved", "30 Aux Manual Start", "31 Reserved", "32 Reserved", "33 Simulate Stop key", "34 Simulate Manual key", "35 Reserved", "36 Simulate Auto key", "37 Simulate Start key", "38 Simulate Close key", "39 Simulate Open Key", "40 Aux Bus OK", "41 Aux Bus Fail", "42 Reserved", "43 Bus Add 1 Power", "44 Bus Add 2 Power", "45 Bus Add 3 Power", "46 Bus Add 4 Power", "47 Bus Add 5 Power", "48 Bus Add 6 Power", "49 Reserved", "50 Reserved"}

    ''' <summary>
    ''' 240 output functions, 000 to 239, with the three-digit prefix equal to the index. Sensor
    ''' alarms come in blocks of five per sensor from 099, in the order high 1, low 1, high 2, low
    ''' 2, open, so sensor n starts at 99 + 5(n-1) and sensor 2 covers 104 to 108. That order
    ''' differs from AlarmEnum and JoinStr_*, so an alarm number cannot be turned into an output
    ''' number by a fixed offset.
    ''' </summary>
    Public Output_C() As String = {"000 未使用", "001 保留", "002 保留", "003 保留", "004 保留", "005 保留", "006 保留", "007 自定义输出组合输出1", "008 自定义输出组合输出2", "009 自定义输出组合输出3", "010 自定义输出组合输出4", "011 自定义输出组合输出5", "012 自定义输出组合输出6", "013 禁止母排电源ATS转换", "014 保留", "015 音响报警", "016 远程通信控制", "017 PV合闸输出", "018 分闸输出", "019 开机成功输出", "020 PV发电正常输出", "021 PV发电有效", "022 母排正常输出", "023 保留", "024 公共报警", "025 公共跳闸停机报警", "026 公共停机报警", "027 公共跳闸不停机报警", "028 公共警告报警", "029 保留", "030 电源电压过高", "031 电源电压过低", "032 保留", "033 保留", "034 保留", "035 输入口1有效", "036 输入口2有效", "037 输入口3有效", "038 输入口4有效", "039 输入口5有效", "040 输入口6有效", "041 输入口7有效", "042 保留", "043 保留", "044 保留", "045 保留", "046 保留", "047 保留", "048 保留", "049 保留", "050 保留", "051 保留", "052 保留", "053 保留", "054 保留", "055 保留", "056 保留", "057 保留", "058 保留", "059 保留", "060 保留", "061 保留", "062 保留", "063 保留", "064 保留", "065 保留", "066 开机失败", "067 停机失败", "068 PV过频1", "069 PV过频2", "070 PV过压1", "071 PV过压2", "072 PV欠频1", "073 PV欠频2", "074 PV欠压1", "075 PV欠压2", "076 PV缺相", "077 PV逆相序", "078 PV电压不平衡", "079 保留", "080 保留", "081 保留", "082 保留", "083 PV过流", "084 保留", "085 母排无电", "086 母排过频", "087 母排过压", "088 母排欠频", "089 母排欠压", "090 母排相序错误", "091 母排缺相", "092 母排过流", "093 母排逆功率", "094 母排过功率", "095 母排电压不平衡", "096 保留", "097 保留", "098 保留", "099 传感器1高1报警", "100 传感器1低1报警", "101 传感器1高2报警", "102 传感器1低2报警", "103 传感器1开路报警", "104 传感器2高1报警", "105 传感器2低1报警", "106 传感器2高2报警", "107 传感器2低2报警", "108 传感器2开路报警", "109 传感器3高1报警", "110 传感器3低1报警", "111 传感器3高2报警", "112 传感器3低2报警", "113 传感器3开路报警", "114 传感器4高1报警", "115 传感器4低1报警", "116 传感器4高2报警", "117 传感器4低2报警", "118 传感器4开路报警", "119 传感器5高1报警", "120 传感器5低1报警", "121 传感器5高2报警", "122 传感器5低2报警", "123 传感器5开路报警", "124 保留", "125 保留", "126 保留", "127 保留", "128 系统在停机模式", "129 系统在手动模式", "130 保留", "131 系统在自动模式", "132 PV带载指示", "133 保留", "134 保留", "135 保留", "136 保留", "137 保留", "138 保留", "139 保留", "140 保留", "141 保留", "142 保留", "143 保留", "144 保留", "145 保留", "146 保留", "147 保留", "148 保留", "149 保留", "150 保留", "151 保留", "152 保留", "153 保留", "154 保留", "155 保留", "156 保留", "157 保留", "158 保留", "159 保留", "160 保留", "161 保留", "162 保留", "163 保留", "164 保留", "165 保留", "166 保留", "167 保留", "168 保留", "169 保留", "170 保留", "171 保留", "172 保留", "173 保留", "174 保留", "175 保留", "176 保留", "177 保留", "178 保留", "179 保留", "180 保留", "181 保留", "182 保留", "183 保留", "184 保留", "185 保留", "186 保留", "187 保留", "188 保留", "189 保留", "190 保留", "191 保留", "192 保留", "193 保留", "194 保留", "195 保留", "196 保留", "197 保留", "198 保留", "199 保留", "200 保留", "201 保留", "202 保留", "203 保留", "204 保留", "205 保留", "206 保留", "207 保留", "208 保留", "209 保留", "210 保留", "211 保留", "212 保留", "213 保留", "214 保留", "215 保留", "216 保留", "217 保留", "218 保留", "219 保留", "220 保留", "221 保留", "222 保留", "223 保留", "224 保留", "225 保留", "226 保留", "227 保留", "228 保留", "229 保留", "230 保留", "231 保留", "232 保留", "233 保留", "234 保留", "235 保留", "236 保留", "237 保留", "238 保留", "239 保留"}
    ''' <summary>
    ''' Input active outputs exist only for inputs 1 to 7, at 035 to 041; input n is 34 + n.
    ''' </summary>
    Public Output_TW() As String = {"000 未使用", "001 保留", "002 保留", "003 保留", "004 保留", "005 保留", "006 保留", "007 自定義輸出組合輸出1", "008 自定義輸出組合輸出2", "009 自定義輸出組合輸出3", "010 自定義輸出組合輸出4", "011 自定義輸出組合輸出5", "012 自定義輸出組合輸出6", "013 禁止母排電源ATS轉換", "014 保留", "015 音響報警", "016 遠程通信控制", "017 PV合閘輸出", "018 分閘輸出", "019 開機成功輸出", "020 PV發電正常輸出", "021 PV發電有效", "022 母排正常輸出", "023 保留", "024 公共報警", "025 公共跳閘停機報警", "026 公共停機報警", "027 公共跳閘不停機報警", "028 公共警告報警", "029 保留", "030 電源電壓過高", "031 電源電壓過低", "032 保留", "033 保留", "034 保留", "035 輸入口1有效", "036 輸入口2有效", "037 輸入口3有效", "038 輸入口4有效", "039 輸入口5有效", "040 輸入口6有效", "041 輸入口7有效", "042 保留", "043 保留", "044 保留", "045 保留", "046 保留", "047 保留", "048 保留", "049 保留", "050 保留", "051 保留", "052 保留", "053 保留", "054 保留", "055 保留", "056 保留", "057 保留", "058 保留", "059 保留", "060 保留", "061 保留", "062 保留", "063 保留", "064 保留", "065 保留", "066 開機失敗", "067 停機失敗", "068 PV過頻1", "069 PV過頻2", "070 PV過壓1", "071 PV過壓2", "072 PV欠頻1", "073 PV欠頻2", "074 PV欠壓1", "075 PV欠壓2", "076 PV缺相", "077 PV逆相序", "078 PV電壓不平衡", "079 保留", "080 保留", "081 保留", "082 保留", "083 PV過流", "084 保留", "085 母排無電", "086 母排過頻", "087 母排過壓", "088 母排欠頻", "089 母排欠壓", "090 母排相序錯誤", "091 母排缺相", "092 母排過流", "093 母排逆功率", "094 母排過功率", "095 母排電壓不平衡", "096 保留", "097 保留", "098 保留", "099 傳感器1高1報警", "100 傳感器1低1報警", "101 傳感器1高2報警", "102 傳感器1低2報警", "103 傳感器1開路報警", "104 傳感器2高1報警", "105 傳感器2低1報警", "106 傳感器2高2報警", "107 傳感器2低2報警", "108 傳感器2開路報警", "109 傳感器3高1報警", "110 傳感器3低1報警", "111 傳感器3高2報警", "112 傳感器3低2報警", "113 傳感器3開路報警", "114 傳感器4高1報警", "115 傳感器4低1報警", "116 傳感器4高2報警", "117 傳感器4低2報警", "118 傳感器4開路報警", "119 傳感器5高1報警", "120 傳感器5低1報警", "121 傳感器5高2報警", "122 傳感器5低2報警", "123 傳感器5開路報警", "124 保留", "125 保留", "126 保留", "127 保留", "128 系統在停機模式", "129 系統在手動模式", "130 保留", "131 系統在自動模式", "132 PV帶載指示", "133 保留", "134 保留", "135 保留", "136 保留", "137 保留", "138 保留", "139 保留", "140 保留", "141 保留", "142 保留", "143 保留", "144 保留", "145 保留", "146 保留", "147 保留", "148 保留", "149 保留", "150 保留", "151 保留", "152 保留", "153 保留", "154 保留", "155 保留", "156 保留", "157 保留", "158 保留", "159 保留", "160 保留", "161 保留", "162 保留", "163 保留", "164 保留", "165 保留", "166 保留", "167 保留", "168 保留", "169 保留", "170 保留", "171 保留", "172 保留", "173 保留", "174 保留", "175 保留", "176 保留", "177 保留", "178 保留", "179 保留", "180 保留", "181 保留", "182 保留", "183 保留", "184 保留", "185 保留", "186 保留", "187 保留", "188 保留", "189 保留", "190 保留", "191 保留", "192 保留", "193 保留", "194 保留", "195 保留", "196 保留", "197 保留", "198 保留", "199 保留", "200 保留", "201 保留", "202 保留", "203 保留", "204 保留", "205 保留", "206 保留", "207 保留", "208 保留", "209 保留", "210 保留", "211 保留", "212 保留", "213 保留", "214 保留", "215 保留", "216 保留", "217 保留", "218 保留", "219 保留", "220 保留", "221 保留", "222 保留", "223 保留", "224 保留", "225 保留", "226 保留", "227 保留", "228 保留", "229 保留", "230 保留", "231 保留", "232 保留", "233 保留", "234 保留", "235 保留", "236 保留", "237 保留", "238 保留", "239 保留"}
    ''' <summary>
    ''' The English labels are short forms: OF, OV, LF and LV at 068 to 075 stand for over and under
    ''' frequency and voltage, levels 1 and 2.
    ''' </summary>
    Public Output_E() As String = {"000 Not Used", "001 Reserved", "002 Reserved", "003 Reserved", "004 Reserved", "005 Reserved", "006 Reserved", "007 Custom Combined 1", "008 Custom Combined 2", "009 Custom Combined 3", "010 Custom Combined 4", "011 Custom Combined 5", "012 Custom Combined 6", "013 Inhibit Bus ATS Act", "014 Reserved", "015 Audible Alarm", "016 Remote PC Output", "017 Close PV Breaker", "018 Open Breaker", "019 Start Success", "020 Generator OK", "021 Generator Available", "022 Bus OK", "023 Reserved", "024 Common Alarm", "025 Common Ele Trip ", "026 Common Shutdown ", "027 Common Trip Alarm", "028 Common Warn Alarm", "029 Reserved", "030 Supply High Volts", "031 Supply Low Volts", "032 Reserved", "033 Reserved", "034 Reserved", "035 Aux Input 1 Active", "036 Aux Input 2 Active", "037 Aux Input 3 Active", "038 Aux Input 4 Active", "039 Aux Input 5 Active", "040 Aux Input 6 Active", "041 Aux Input 7 Active", "042 Reserved", "043 Reserved", "044 Reserved", "045 Reserved", "046 Reserved", "047 Reserved", "048 Reserved", "049 Reserved", "050 Reserved", "051 Reserved", "052 Reserved", "053 Reserved", "054 Reserved", "055 Reserved", "056 Reserved", "057 Reserved", "058 Reserved", "059 Reserved", "060 Reserved", "061 Reserved", "062 Reserved", "063 Reserved", "064 Reserved", "065 Reserved", "066 Failed To Start", "067 Failed To Stop", "068 PV OF 1", "069 PV OF 2", "070 PV OV 1", "071 PV OV 2", "072 PV LF 1", "073 PV LF 2", "074 PV LV 1", "075 PV LV 2", "076 PV Loss Of Phase", "077 PV Reverse Phase", "078 PV Volt Unbalance", "079 Reserved", "080 Reserved", "081 Reserved", "082 Reserved", "083 PV Over Current", "084 Reserved", "085 Bus Inactive", "086 Bus Over Freq", "087 Bus Over Volt", "088 Bus Under Freq", "089 Bus Under Volt", "090 Bus Reverse Phase", "091 Bus Loss Phase", "092 Bus Over Current", "093 Bus Reverse Power", "094 Bus Over Power", "095 Bus Volt Unbalance", "096 Reserved", "097 Reserved", "098 Reserved", "099 Sensor1 High 1", "100 Sensor1 Low 1", "101 Sensor1 High 2", "102 Sensor1 Low 2", "103 Sensor1 Open", "104 Sensor2 High 1", "105 Sensor2 Low 1", "106 Sensor2 High 2", "107 Sensor2 Low 2", "108 Sensor2 Open", "109 Sensor3 High 1", "110 Sensor3 Low 1", "111 Sensor3 High 2", "112 Sensor3 Low 2", "113 Sensor3 Open", "114 Sensor4 High 1", "115 Sensor4 Low 1", "116 Sensor4 High 2", "117 Sensor4 Low 2", "118 Sensor4 Open", "119 Sensor5 High 1", "120 Sensor5 Low 1", "121 Sensor5 High 2", "122 Sensor5 Low 2", "123 Sensor5 Open", "124 Reserved", "125 Reserved", "126 Reserved", "127 Reserved", "128 In Stop Mode", "129 In Manual Mode", "130 Reserved", "131 In Auto Mode", "132 PV On Load", "133 Reserved", "134 Reserved", "135 Reserved", "136 Reserved", "137 Reserved", "138 Reserved", "139 Reserved", "140 Reserved", "141 Reserved", "142 Reserved", "143 Reserved", "144 Reserved", "145 Reserved", "146 Reserved", "147 Reserved", "148 Reserved", "149 Reserved", "150 Reserved", "151 Reserved", "152 Reserved", "153 Reserved", "154 Reserved", "155 Reserved", "156 Reserved", "157 Reserved", "158 Reserved", "159 Reserved", "160 Reserved", "161 Reserved", "162 Reserved", "163 Reserved", "164 Reserved", "165 Reserved", "166 Reserved", "167 Reserved", "168 Reserved", "169 Reserved", "170 Reserved", "171 Reserved", "172 Reserved", "173 Reserved", "174 Reserved", "175 Reserved", "176 Reserved", "177 Reserved", "178 Reserved", "179 Reserved", "180 Reserved", "181 Reserved", "182 Reserved", "183 Reserved", "184 Reserved", "185 Reserved", "186 Reserved", "187 Reserved", "188 Reserved", "189 Reserved", "190 Reserved", "191 Reserved", "192 Reserved", "193 Reserved", "194 Reserved", "195 Reserved", "196 Reserved", "197 Reserved", "198 Reserved", "199 Reserved", "200 Reserved", "201 Reserved", "202 Reserved", "203 Reserved", "204 Reserved", "205 Reserved", "206 Reserved", "207 Reserved", "208 Reserved", "209 Reserved", "210 Reserved", "211 Reserved", "212 Reserved", "213 Reserved", "214 Reserved", "215 Reserved", "216 Reserved", "217 Reserved", "218 Reserved", "219 Reserved", "220 Reserved", "221 Reserved", "222 Reserved", "223 Reserved", "224 Reserved", "225 Reserved", "226 Reserved", "227 Reserved", "228 Reserved", "229 Reserved", "230 Reserved", "231 Reserved", "232 Reserved", "233 Reserved", "234 Reserved", "235 Reserved", "236 Reserved", "237 Reserved", "238 Reserved", "239 Reserved"}

    ''' <summary>
    ''' 0 monthly, 1 weekly, 2 daily.
    ''' </summary>
    Public Cycle_C() As String = {"每月", "每周", "每天"}
    Public Cycle_TW() As String = {"每月", "每周", "每天"}
    Public Cycle_E() As String = {"Monthly", "Weekly", "Daily"}

    ''' <summary>
    ''' Same content and order as Cycle_*, held in its own arrays.
    ''' </summary>
    Public Cycle_Stop_C() As String = {"每月", "每周", "每天"}
    Public Cycle_Stop_TW() As String = {"每月", "每周", "每天"}
    Public Cycle_Stop_E() As String = {"Monthly", "Weekly", "Daily"}

    ''' <summary>
    ''' Sunday at 0 through Saturday at 6, the same numbering as System.DayOfWeek, so
    ''' CInt(d.DayOfWeek) indexes it directly.
    ''' </summary>
    Public Week_C() As String = {"星期日", "星期一", "星期二", "星期三", "星期四", "星期五", "星期六"}
    Public Week_TW() As String = {"星期日", "星期一", "星期二", "星期三", "星期四", "星期五", "星期六"}
    Public Week_E() As String = {"Sunday", "Monday", "Tuesday", "Wednesday", "Thursday", "Friday", "Saturday"}

    ''' <summary>
    ''' Each index is one less than its month: index 0 shows 1 and index 11 shows 12, so calendar
    ''' month m needs m - 1.
    ''' </summary>
    Public Month_C() As String = {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12"}
    Public Month_TW() As String = {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12"}
    Public Month_E() As String = {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12"}

    ''' <summary>
    ''' Week of the month: 0 to 3 for the first to fourth week, 4 for the last.
    ''' </summary>
    Public WeekNum_C() As String = {"第一", "第二", "第三", "第四", "最后一个"}
    Public WeekNum_TW() As String = {"第一", "第二", "第三", "第四", "最後一個"}
    Public WeekNum_E() As String = {"1st", "2nd", "3rd", "4th", "Last"}

    ''' <summary>
    ''' The index equals the hour, 0 to 23. The English array leaves out the unit sign.
    ''' </summary>
    Public Hour_C() As String = {"0时", "1时", "2时", "3时", "4时", "5时", "6时", "7时", "8时", "9时", "10时", "11时", "12时", "13时", "14时", "15时", "16时", "17时", "18时", "19时", "20时", "21时", "22时", "23时"}
    Public Hour_TW() As String = {"0時", "1時", "2時", "3時", "4時", "5時", "6時", "7時", "8時", "9時", "10時", "11時", "12時", "13時", "14時", "15時", "16時", "17時", "18時", "19時", "20時", "21時", "22時", "23時"}
    Public Hour_E() As String = {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23"}

    ''' <summary>
    ''' Index 0 is day 1 and 30 is day 31, so day d needs d - 1. The English ordinals switch suffix
    ''' at 21st, 22nd, 23rd and 31st.
    ''' </summary>
    Public Day_C() As String = {"1号", "2号", "3号", "4号", "5号", "6号", "7号", "8号", "9号", "10号", "11号", "12号", "13号", "14号", "15号", "16号", "17号", "18号", "19号", "20号", "21号", "22号", "23号", "24号", "25号", "26号", "27号", "28号", "29号", "30号", "31号"}
    Public Day_TW() As String = {"1號", "2號", "3號", "4號", "5號", "6號", "7號", "8號", "9號", "10號", "11號", "12號", "13號", "14號", "15號", "16號", "17號", "18號", "19號", "20號", "21號", "22號", "23號", "24號", "25號", "26號", "27號", "28號", "29號", "30號", "31號"}
    Public Day_E() As String = {"1st", "2nd", "3rd", "4th", "5th", "6th", "7th", "8th", "9th", "10th", "11th", "12th", "13th", "14th", "15th", "16th", "17th", "18th", "19th", "20th", "21st", "22nd", "23rd", "24th", "25th", "26th", "27th", "28th", "29th", "30th", "31st"}

    ''' <summary>
    ''' Seven keys, 0 to 6. At 5 and 6 this list has separate close and open keys, while
    ''' FnFunction_20_* puts combined mains and generator load keys there; indices 0 to 4 match.
    ''' </summary>
    Public FnFunction_10_C() As String = {"Fn按键", "停机按键", "开机按键", "手动按键", "自动按键", "合闸按键", "分闸按键"}
    Public FnFunction_10_TW() As String = {"Fn按鍵", "停機按鍵", "開機按鍵", "手動按鍵", "自動按鍵", "合閘按鍵", "分閘按鍵"}
    Public FnFunction_10_E() As String = {"Fn Button", "Stop Button", "Start Button", "Manual Button", "Auto Button", "Close Button", "Open Button"}

    Public FnFunction_20_C() As String = {"Fn按键", "停机按键", "开机按键", "手动按键", "自动按键", "市电合分闸按键", "发电合分闸按键"}
    Public FnFunction_20_TW() As String = {"Fn按鍵", "停機按鍵", "開機按鍵", "手動按鍵", "自動按鍵", "市電合分閘按鍵", "發電合分閘按鍵"}
    Public FnFunction_20_E() As String = {"Fn Button", "Stop Button", "Start Button", "Manual Button", "Auto Button", "Mains Load Btn", "Gen Load Btn"}

    ''' <summary>
    ''' 0 single controller, 1 main controller, 2 redundant controller.
    ''' </summary>
    Public Main_Redundant_C() As String = {"单控制器", "主控控制器", "冗余控制器"}
    Public Main_Redundant_TW() As String = {"單控制器", "主控控制器", "冗餘控制器"}
    Public Main_Redundant_E() As String = {"Sole Module", "Main Module", "Redundant Module"}

    ''' <summary>
    ''' Eighty texts in info_Text order. Element 12 covers two lines because vbCrLf is concatenated
    ''' into the literal, and elements 15 to 17 keep a space between characters.
    ''' </summary>
    Public info_Text_C() As String = {"通讯失败!", "读取数据失败!", "写入数据失败!", "文件类型错误!", "打开文件时出错!", "提示", "警告", "错误", "读取配置完成!", "模块配置写入完成!", "通讯故障", "已连接", "此次操作将会从模块中彻底删除所" & vbCrLf & "有的事件日志,你确信这样做吗?", "字符不存在,请选用其它字符!", "误差太大,不能写入!", " 警 告 报 警 ", " 停 机 报 警 ", " 跳 闸 报 警 ", "关于", "同样的设置已经存在输入口", "确认将配置写入模块?非专业人员请勿操作!", "清除历史记录失败", "清除历史记录成功", "读取配置数据错误", "初始化配置文件不存在,请与厂家联系!", "修改", "的默认配置后再重新起动!", "初始化错误", "保存", "文件保存成功!", "文件不存在", "缺少字库文件,请与厂家联系!", "保存历史记录成功", "没有要保存的内容", "此次操作将新建模块,你确信这样做吗?", "密码输入不一致!", "密码错误,请重新输入!", "跳闸不停机", "字库不正确,请与厂家联系!", "确定要取消?", "读历史记录成功", "读历史记录失败", "开停机事件", "停机报警", "跳闸停机报警", "网络检测失败!", "跳闸不停机报警", "输入显示内容,如：温度高警告", "输入站点信息,如：北城区2号机组.", "你确信退出iGMP6吗?", "输入传感器名称,如：温度传感器2", "已经打开此程序!", "打印完毕!", "打印发生错误!", "用户自定标签中存在以下新的字符,您可以通过USB连接后写入，或者您选择其它字符代替", "输入显示内容,如：维护时间到", "输入输出备注,如：预热控制", "请选择正确的控制器型号", "确定传感器公共端是否已接地!", "文件错误,请与厂家联系", "该型号控制器的测试软件尚未上传,请通知厂商添加!", "网络连接超时!", "输入显示内容,如：母排合闸失败", "跳闸报警", "模块状态", "输入控制器描述", "确定删除该曲线吗?", "请输入曲线名称", "该点的X坐标值不能小于前一个坐标点", "确定删除吗?", "图片只能通过USB连接后写入", "通讯已连接，是否读取配置?", "只能放置半行", "确定这样操作?", "恢复成功!", "检验失败", "请选择打印机", "最多选择3项", "是否恢复字库?", "是否恢复到标准字库? 将删除新增加的字!"}
    Public info_Text_TW() As String = {"通訊失敗!", "讀取數據失敗!", "寫入數據失敗!", "文件類型錯誤!", "打開文件時出錯!", "提示", "警告", "錯誤", "讀取配置完成!", "模塊配置寫入完成!", "通訊故障", "已連接", "此次操作將會從模塊中徹底删除所" & vbCrLf & "有的事件日志,你確信這樣做嗎?", "字符不存在,請選用其它字符!", "誤差太大,不能寫入!", " 警 告 報 警 ", " 停 機 報 警 ", " 跳 閘 報 警 ", "關于", "同樣的設置已經存在輸入口", "確認將配置寫入模塊?非專業人員請勿操作!", "清除歷史記錄失敗", "清除歷史記錄成功", "讀取配置數據錯誤", "初始化配置文件不存在,請與廠家聯繫!", "修改", "的默認配置後再重新起動!", "初始化錯誤", "保存", "文件保存成功!", "文件不存在", "缺少字庫文件,請與廠家聯繫!", "保存歷史記錄成功", "沒有要保存的內容", "此次操作將新建模塊,你確信這樣做嗎?", "密碼輸入不一致!", "密碼錯誤,請重新輸入!", "跳閘不停機", "字庫不正確,請與廠家聯繫!", "確定要取消?", "讀歷史記錄成功", "讀歷史記錄失敗", "開停機事件", "停機報警", "跳閘停機報警", "網絡檢測失敗!", "跳閘不停機報警", "輸入顯示內容,如：溫度高警告", "輸入站點信息,如：北城區2號機組.", "你確信退出iGMP6嗎?", "輸入傳感器名稱,如：溫度傳感器2", "已經打開此程序!", "打印完畢!", "打印發生錯誤!", "用戶自定標簽中存在以下新的字符,您可以通過USB連接後寫入，或者您選擇其它字符代替", "輸入顯示內容,如：維護時間到", "輸入輸出備注,如：預熱控制", "請選擇正確的控制器型號", "確定傳感器公共端是否已接地!", "文件錯誤,請聯繫廠家", "該型號控制器的測試軟件尚未上傳,請通知廠商添加!", "網絡連接超時!", "輸入顯示內容,如：母排合閘失敗", "跳閘報警", "模塊狀態", "輸入控制器描述", "確定刪除該曲綫嗎?", "請輸入曲綫名稱", "該點的X座標值不能小於前一個座標點", "確定刪除嗎?", "圖片只能通過USB連接後寫入", "通訊已連接，是否讀取配置?", "只能放置半行", "确定这样操作?", "恢復成功", "檢驗失敗", "請選擇打印機", "最多選擇3項", "是否恢復字庫?", "是否恢復到標準字庫? 將删除新增加的字!"}
    ''' <summary>
    ''' Entries 12, 20, 54 and 71 contain vbCrLf, so a message box shows them on more than one line;
    ''' 12 has two breaks and so three lines.
    ''' </summary>
    Public info_Text_E() As String = {"The communication failure!", "Read data failure!", "The download data failure!", "Document type mistake!", "An error occurs as the document is opened!", "Info", "Warn", "Error", "Read configuration completed!", "Write configuration completed!", "COM Err", "COM OK", "This time operation will from delete all " & vbCrLf & "clearance logs thoroughly in the module, " & vbCrLf & "do you make sure to do like this?", "Character does not exist, please choose other characters!", "The error is too big so it can not write!", " WARNING ", " SHUTDOWN ", " ELECTRICAL TRIP ", "About", "The options of the same hases already exist to input.", "Are you sure to write the configuration in the module? " & vbCrLf & "Please don't operate if you are unprofessional!", "Clear eventLog failure!", "Clear eventLog complete!", "Read config data failure!", "The config docunment doesn't exist,please contact the manufacturer!", "After Modify", "Default config restart!", "Initialize err", "Save", "Save complete!", "The document doesn't exist", "The GB document doesn't exist,please contact the manufacturer!", "Save eventLog complete", "Nothing to save!", "This operation will make new module,do you make sure to do like this?", "Two input anticoincidence!", "The password wrong,please enter again!", "Trip not Stop", "The fonts err,please contact the manufacturer!", "Are you make sure to cancel?", "Read event log complete!", "Read event log failure!", "Start Stop", "Shutdown", "Trip and Stop", "Network detect is failed!", " ELECTRICAL TRIP NOT SHUTDOWN", "Enter remarks(e.g. High Temp. Warn)", "Input description as:North Urban Area Generator Set Two.", "Do you make sure to exit the iGMP6?", "Enter the sensor name(e.g. Temperature Sensor 2).", "A previous instance of this application is already opened!", "Print Success!", "Print Error!", "User defined labels of the following new characters, you can write " & vbCrLf & "through USB connection, or you choose another character instead of.", "Input display string as:Maintenance Time.", "Input output remark,as:Preheat", "Please select the suitable model", "Ensure sensor COM was soundly grounded!", "File error,please contact the manufacturer", "The module's test software has not been upload yet.", "Network Timeout", "Enter remarks(e.g. Bus Closed Failure).", "Trip Alarm", "Module Status", "Input display string", "Confirmed to delete?", "Please input curve name", "X coordinate value of the point is not less than the previous", "Confirmed to delete?", "Picture only can be written in via USB connection.", "Communication has been connected." & vbCrLf & "Read the configuration or not?", "Only half line text can be placed!", "Sure?", "Success!", "Check Failure", "Please select printer", "Choose no more than 3 options", "Restore the character database or not?", "Restore the standard character database or not? New character will be removed!"}

    ''' <summary>
    ''' Seven start and stop event types, 0 to 6, with index 3 reserved. Index 5 is a start from the
    ''' input-signalled bus normal state, and 6 is a start from bus normal.
    ''' </summary>
    Public StartEvent_C() As String = {"手动开机", "手动停机", "自动停机", "保留", "远程开机", "输入口母排正常开机", "母排正常开机"}
    Public StartEvent_TW() As String = {"手動開機", "手動停機", "自動停機", "保留", "遠程開機", "模擬母排正常開機", "母排正常開機"}
    Public StartEvent_E() As String = {"Manual Start", "Manual Stop", "Auto Stop", "Reserved", "Remote Start", "Aux Bus Normal Start", "Bus Normal Start"}

    ''' <summary>
    ''' One text per AlarmEnum member, 160 in all: 0 to 111 on the first line, then the 48 reserved
    ''' 112 to 159 in rows of eight. Sensor texts come in fours per sensor (open, high 1, low 1,
    ''' high 2), so sensor n open is at 32 + 4(n-1), 40 for sensor 3. Each low 2 text is grouped at
    ''' 51 + n, 54 for sensor 3.
    ''' </summary>
    Public AlarmStr_C() As String = {"母排过压", "母排欠压", "母排过频", "母排欠频", "母排过流", "母排逆功率", "母排过功率", "母排逆相序", "母排缺相", "母排电压不平衡", "保留", "保留", "保留", "保留", "保留", "保留", "PV过压1", "PV欠压1", "PV过频1", "PV欠频1", "PV电压不平衡", "PV过流", "PV电流不平衡", "PV逆相序", "PV缺相", "PV逆功率", "PV过功率", "PV过压2", "PV欠压2", "PV过频2", "PV欠频2", "保留", "可编程传感器1开路", "可编程1高1报警", "可编程1低1报警", "可编程1高2报警", "可编程传感器2开路", "可编程2高1报警", "可编程2低1报警", "可编程2高2报警", "可编程传感器3开路", "可编程3高1报警", "可编程3低1报警", "可编程3高2报警", "可编程传感器4开路", "可编程4高1报警", "可编程4低1报警", "可编程4高2报警", "可编程传感器5开路", "可编程5高1报警", "可编程5低1报警", "可编程5高2报警", "可编程1低2报警", "可编程2低2报警", "可编程3低2报警", "可编程4低2报警", "可编程5低2报警", "电源过压", "电源欠压", "开关故障", "停机失败", "开机失败", "卸载失败", "保留", "输入口1报警", "输入口2报警", "输入口3报警", "输入口4报警", "输入口5报警", "输入口6报警", "输入口7报警", "输入口8报警", "输入口9报警", "输入口10报警", "输入口11报警", "输入口12报警", "保留", "保留", "保留", "保留", "逆变器通信失败", "逆变器报警", "保留", "保留", "太阳能板欠压", "太阳能板过压", "PV输入电流不平衡", "PV输出电流不平衡", "PV输入过流", "PV输出过流", "保留", "保留", "保留", "保留", "保留", "保留", "1#太阳能板过压", "1#太阳能板欠压", "2#太阳能板过压", "2#太阳能板欠压", "3#太阳能板过压", "3#太阳能板欠压", "4#太阳能板过压", "4#太阳能板欠压", "1#太阳能板过流", "1#太阳能板逆流", "2#太阳能板过流", "2#太阳能板逆流", "3#太阳能板过流", "3#太阳能板逆流", "4#太阳能板过流", "4#太阳能板逆流",
        "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留",
        "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留",
        "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留",
        "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留",
        "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留",
        "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留"}
    ''' <summary>
    ''' The same 160 positions as AlarmStr_C in traditional characters. The panel texts at 96 to 111
    ''' use 1# to 4#.
    ''' </summary>
    Public AlarmStr_TW() As String = {"母排過壓", "母排欠壓", "母排過頻", "母排欠頻", "母排過流", "母排逆功率", "母排過功率", "母排逆相序", "母排缺相", "母排電壓不平衡", "保留", "保留", "保留", "保留", "保留", "保留", "PV過壓1", "PV欠壓1", "PV過頻1", "PV欠頻1", "PV電壓不平衡", "PV過流", "PV電流不平衡", "PV逆相序", "PV缺相", "PV逆功率", "PV過功率", "PV過壓2", "PV欠壓2", "PV過頻2", "PV欠頻2", "保留", "可編程傳感器1開路", "可編程1高1報警", "可編程1低1報警", "可編程1高2報警", "可編程傳感器2開路", "可編程2高1報警", "可編程2低1報警", "可編程2高2報警", "可編程傳感器3開路", "可編程3高1報警", "可編程3低1報警", "可編程3高2報警", "可編程傳感器4開路", "可編程4高1報警", "可編程4低1報警", "可編程4高2報警", "可編程傳感器5開路", "可編程5高1報警", "可編程5低1報警", "可編程5高2報警", "可編程1低2報警", "可編程2低2報警", "可編程3低2報警", "可編程4低2報警", "可編程5低2報警", "電源過壓", "電源欠壓", "開關故障", "停機失敗", "開機失敗", "卸載失敗", "保留", "輸入口1報警", "輸入口2報警", "輸入口3報警", "輸入口4報警", "輸入口5報警", "輸入口6報警", "輸入口7報警", "輸入口8報警", "輸入口9報警", "輸入口10報警", "輸入口11報警", "輸入口12報警", "保留", "保留", "保留", "保留", "逆變器通信失敗", "逆變器報警", "保留", "保留", "太陽能板欠壓", "太陽能板過壓", "PV輸入電流不平衡", "PV輸出電流不平衡", "PV輸入過流", "PV輸出過流", "保留", "保留", "保留", "保留", "保留", "保留", "1#太陽能板過壓", "1#太陽能板欠壓", "2#太陽能板過壓", "2#太陽能板欠壓", "3#太陽能板過壓", "3#太陽能板欠壓", "4#太陽能板過壓", "4#太陽能板欠壓", "1#太陽能板過流", "1#太陽能板逆流", "2#太陽能板過流", "2#太陽能板逆流", "3#太陽能板過流", "3#太陽能板逆流", "4#太陽能板過流", "4#太陽能板逆流",
        "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留",
        "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留",
        "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留",
        "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留",
        "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留",
        "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留"}
    ''' <summary>
    ''' Input n alarm is at 63 + n, so Aux Input 12 Alarm is 75. Inverter COM Fail at 80 and
    ''' Inverter Alarm at 81 follow the four reserved slots 76 to 79.
    ''' </summary>
    Public AlarmStr_E() As String = {"Bus Over Voltage", "Bus Under Voltage", "Bus Over Frequency", "Bus Under Frequency", "Bus Over Current", "Bus Reverse Power", "Bus Over Power", "Bus Reverse Phase", "Bus Loss Of Phase", "Bus Volt Unbalance", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "PV Over Voltage 1", "PV Under Voltage 1", "PV Over Frequency 1", "PV Under Frequency 1", "PV Volt Unbalance", "PV Over Current", "PV Current Unbalance", "PV Reverse Phase", "PV Loss Of Phase", "PV Reverse Power", "PV Over Power", "PV Over Voltage 2", "PV Under Voltage 2", "PV Over Frequency 2", "PV Under Frequency 2", "Reserved", "Config Sensor 1 Open", "Config Sensor 1 High 1", "Config Sensor 1 Low 1", "Config Sensor 1 High 2", "Config Sensor 2 Open", "Config Sensor 2 High 1", "Config Sensor 2 Low 1", "Config Sensor 2 High 2", "Config Sensor 3 Open", "Config Sensor 3 High 1", "Config Sensor 3 Low 1", "Config Sensor 3 High 2", "Config Sensor 4 Open", "Config Sensor 4 High 1", "Config Sensor 4 Low 1", "Config Sensor 4 High 2", "Config Sensor 5 Open", "Config Sensor 5 High 1", "Config Sensor 5 Low 1", "Config Sensor 5 High 2", "Config Sensor 1 Low 2", "Config Sensor 2 Low 2", "Config Sensor 3 Low 2", "Config Sensor 4 Low 2", "Config Sensor 5 Low 2", "Power Over Volt", "Power Under Volt", "Breaker Fail", "Stop Fail", "Start Fail", "Unload Fail", "Reserved", "Aux Input 1 Alarm", "Aux Input 2 Alarm", "Aux Input 3 Alarm", "Aux Input 4 Alarm", "Aux Input 5 Alarm", "Aux Input 6 Alarm", "Aux Input 7 Alarm", "Aux Input 8 Alarm", "Aux Input 9 Alarm", "Aux Input 10 Alarm", "Aux Input 11 Alarm", "Aux Input 12 Alarm", "Reserved", "Reserved", "Reserved", "Reserved", "Inverter COM Fail", "Inverter Alarm", "Reserved", "Reserved", "PV IN Under Volt", "PV IN Over Volt", "PV IN Curr_Unbalance", "PV OUT Curr_Unbalance", "PV IN Over Current", "PV OUT Over Current", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "1# Over Volt", "1# Under Volt", "2# Over Volt", "2# Under Volt", "3# Over Volt", "3# Under Volt", "4# Over Volt", "4# Under Volt", "1# Over Current", "1# Reverse Current", "2# Over Current", "2# Reverse Current", "3# Over Current", "3# Reverse Current", "4# Over Current", "4# Reverse Current",
        "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved",
        "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved",
        "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved",
        "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved",
        "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved",
        "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved"}

    ''' <summary>
    ''' Fifteen generator states, 0 at rest to 14 failed to stop. Only the first five, 0 to 4, mean
    ''' the same step as in PVState_*.
    ''' </summary>
    Public GensStatus_C() As String = {"待机", "开机预热延时", "燃油输出延时", "正在起动", "起动间隔延时", "安全运行延时", "开机怠速延时", "开机暖机延时", "机组等待带载", "机组正常运行", "停机散热延时", "停机怠速延时", "得电停机延时", "等待机组停稳", "机组停机失败"}
    Public GensStatus_TW() As String = {"待機", "開機預熱延時", "燃油輸出延時", "正在起動", "起動間隔延時", "安全運行延時", "開機怠速延時", "開機暖機延時", "機組等待帶載", "機組正常運行", "停機散熱延時", "停機怠速延時", "得電停機延時", "等待機組停穩", "機組停機失敗"}
    Public GensStatus_E() As String = {"At Rest", "Preheat Time", "Fuel Output", "Cranking", "Crank Rest", "Safe Time", "Start Idle", "Start Warm Up", "Gens Waiting Load", "Gens Normal Running", "Cooling Time", "Stop Idle", "ETS Hold Time", "Wait Stop", "Failed to Stop"}

    ''' <summary>
    ''' Thirty measurements, 0 to 29: bus voltages and frequency 0 to 6, PV voltages and frequency 7
    ''' to 13, PV currents 14 to 16, sensors 1 to 5 at 17 to 21, supply voltage 22, PV kW and kvar
    ''' 23 and 24, bus kW and kvar 25 and 26, bus currents 27 to 29. Sensor n is at 16 + n.
    ''' </summary>
    Public Display_Item_C() As String = {"母排UA", "母排UB", "母排UC", "母排UAB", "母排UBC", "母排UCA", "母排频率", "PV_UA", "PV_UB", "PV_UC", "PV_UAB", "PV_UBC", "PV_UCA", "PV_频率", "PV_A相电流", "PV_B相电流", "PV_C相电流", "传感器1", "传感器2", "传感器3", "传感器4", "传感器5", "电源电压", "PV_有功功率", "PV_无功功率", "母排有功功率", "母排无功功率", "母排A相电流", "母排B相电流", "母排C相电流"}
    Public Display_Item_TW() As String = {"母排UA", "母排UB", "母排UC", "母排UAB", "母排UBC", "母排UCA", "母排頻率", "PV_UA", "PV_UB", "PV_UC", "PV_UAB", "PV_UBC", "PV_UCA", "PV_頻率", "PV_A相電流", "PV_B相電流", "PV_C相電流", "傳感器1", "傳感器2", "傳感器3", "傳感器4", "傳感器5", "電源電壓", "PV_有功功率", "PV_無功功率", "母排有功功率", "母排無功功率", "母排A相電流", "母排B相電流", "母排C相電流"}
    Public Display_Item_E() As String = {"Bus UA", "Bus UB", "Bus UC", "Bus UAB", "Bus UBC", "Bus UCA", "Bus Frequency", "PV UA", "PV UB", "PV UC", "PV UAB", "PV UBC", "PV UCA", "PV Frequency", "PV IA", "PV IB", "PV IC", "Sensor 1", "Sensor 2", "Sensor 3", "Sensor 4", "Sensor 5", "Power Volt.", "PV kW", "PV kvar", "Bus kW", "Bus kvar", "Bus IA", "Bus IB", "Bus IC"}

    ''' <summary>
    ''' 0 never mutes, 1 mutes only on key press, 2 mutes.
    ''' </summary>
    Public Mute_Item_C() As String = {"不静音", "仅按键静音", "静音"}
    Public Mute_Item_TW() As String = {"不靜音", "僅按鍵靜音", "靜音"}
    Public Mute_Item_E() As String = {"No Mute", "Just Mute Press Key", "Mute"}

    ''' <summary>
    ''' 0 trip and stop, 1 auxiliary mains fail.
    ''' </summary>
    Public AlarmAction_C() As String = {"跳闸停机", "辅助市电失败"}
    Public AlarmAction_TW() As String = {"跳閘停機", "輔助市電失敗"}
    Public AlarmAction_E() As String = {"Trip and Stop", "Auxiliary mains fail"}

    ''' <summary>
    ''' Two governor outputs: 0 relays, 1 analogue. AvrOut_* adds None at 0, so internal relays are
    ''' 0 here but 1 there.
    ''' </summary>
    Public GovOut_C() As String = {"内部继电器", "内部模拟量"}
    Public GovOut_TW() As String = {"內部繼電器", "內部模擬量"}
    Public GovOut_E() As String = {"Internal Relays", "Internal Analogue"}

    ''' <summary>
    ''' 0 none, 1 internal relays, 2 internal analogue.
    ''' </summary>
    Public AvrOut_C() As String = {"无", "内部继电器", "内部模拟量"}
    Public AvrOut_TW() As String = {"無", "內部繼電器", "內部模擬量"}
    Public AvrOut_E() As String = {"None", "Internal Relays", "Internal Analogue"}

    ''' <summary>
    ''' 0 none, 1 adjust to rated frequency, 2 adjust to centre point; AVR_* uses the same positions
    ''' for voltage.
    ''' </summary>
    Public GOV_C() As String = {"无", "调整额定频率", "调整中心点"}
    Public GOV_TW() As String = {"無", "調整額定頻率", "調整中心點"}
    Public GOV_E() As String = {"None", "Adjust to Rated Frequency", "Adjust to Center Point"}

    ''' <summary>
    ''' Same three positions as GOV_*, with voltage in place of frequency at 1.
    ''' </summary>
    Public AVR_C() As String = {"无", "调整额定电压", "调整中心点"}
    Public AVR_TW() As String = {"無", "調整額定電壓", "調整中心點"}
    Public AVR_E() As String = {"None", "Adjust to Rated Voltage", "Adjust to Center Point"}

    ''' <summary>
    ''' Thirteen functions whose leading number equals the index, 0 to 12; 0 is not used.
    ''' </summary>
    Public Function_C() As String = {"0 未使用", "1 发动机转速", "2 发动机温度", "3 机油压力", "4 燃油位", "5 可编程传感器1", "6 可编程传感器2", "7 电池电压", "8 充电机电压", "9 总有功功率", "10 总无功功率", "11 总视在功率", "12 PLC变量X1"}
    Public Function_TW() As String = {"0 未使用", "1 發動機轉速", "2 發動機溫度", "3 機油壓力", "4 燃油位", "5 可編程傳感器1", "6 可編程傳感器2", "7 電池電壓", "8 充電機電壓", "9 總有功功率", "10 總無功功率", "11 總視在功率", "12 PLC變量X1"}
    Public Function_E() As String = {"0 Not Used ", "1 Engine Speed", "2 Engine Temperature", "3 Engine Oil Pressure", "4 Fuel Level", "5 Flexible Sensor 1", "6 Flexible Senser 2", "7 Battery Voltage", "8 Charger Voltage", "9 Active Power", "10 Reactive Power", "11 Apparent Power", "12 PLC Variable X1"}

    ''' <summary>
    ''' Twenty-one items, 0 to 20, from work mode at 0 to alarm state at 20.
    ''' </summary>
    Public GSMBack_C() As String = {"工作模式", "市电电压", "发电电压", "负载电流", "市电频率", "发电频率", "有功功率", "视在功率", "功率因数", "电池电压", "D+电压", "水温", "油压", "液位", "转速", "累计运行时间", "油机状态", "电池组电压", "机房温度", "ATS状态", "报警状态"}
    Public GSMBack_TW() As String = {"工作模式", "市電電壓", "發電電壓", "負載電流", "市電頻率", "發電頻率", "有功功率", "視在功率", "功率因數", "電池電壓", "D+電壓", "水溫", "油壓", "液位", "轉速", "累計運行時間", "油機狀態", "電池組電壓", "機房溫度", "ATS狀態", "報警狀態"}
    Public GSMBack_E() As String = {"Works Mode", "Mains Volt", "Gen Volt", "Load Current", "Mains Freq", "Gen Freq", "Load kW", "Load kVA", "Load PF", "Battery Volt", "Charge Volt(D+)", "Water Temperature", "Oil Press(OP)", "Fuel Level", "Speed", "Total Hour", "Engine State", "Pile Volt", "Room Temperature", "ATS State", "Alarm State"}
    ' Suffixes the status page joins to a user-named sensor alarm (Frm_PVStatus.GetUserDefineStr), in
    ' the order of its JoinStr enum: open circuit, high 1, low 1, high 2, low 2.
    Public JoinStr_C() As String = {"开路", "过高1", "过低1", "过高2", "过低2"}
    ''' <summary>
    ''' The same five suffixes in traditional characters. Like the simplified set, they carry no
    ''' leading space, since Chinese text is joined without one.
    ''' </summary>
    Public JoinStr_TW() As String = {"開路", "過高1", "過低1", "過高2", "過低2"}
    ''' <summary>
    ''' Each English suffix begins with a space so that joining makes readable text: a sensor named
    ''' Oil Temp with index 1 becomes Oil Temp High 1.
    ''' </summary>
    Public JoinStr_E() As String = {" Open", " High 1", " Low 1", " High 2", " Low 2"}

End Module
