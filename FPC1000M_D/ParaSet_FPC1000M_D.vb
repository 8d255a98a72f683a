''' <summary>
''' Holds the display text for settings, states and events as public module-level string arrays. The
''' arrays come in triples whose suffix _C, _TW or _E gives Simplified Chinese, Traditional Chinese
''' or English wording. The arrays of a triple are parallel, so one numeric value picks the same
''' meaning by index in whichever language is chosen. The info_Text enum names the positions in the
''' info_Text_C, info_Text_TW and info_Text_E message arrays, so a message is read as an element
''' indexed by an enum member. Module members are shared and these arrays are public, so each array
''' is built once and an assignment to any element is seen by every reader.
''' </summary>
Public Module ParaSet_FPC1000M_D

    ''' <summary>
    ''' Members take the default values 0 to 77 in declaration order, and each value indexes one of
    ''' the 78 entries of info_Text_C, info_Text_TW and info_Text_E. For example, 提示 is 5, and
    ''' info_Text_E(5) is "Info"; 文件不存在 is 30, and info_Text_E(30) is "The document doesn't exist".
    ''' The text at an index can differ from the member's name: 未连接 (10) reads "通讯故障" and "COM Err".
    ''' Inserting, removing or reordering a member shifts every later value, so all three arrays
    ''' must change in step with it.
    ''' </summary>
    Public Enum info_Text
        通讯失败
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
        单位
        最多选择3项
        读字库失败
    End Enum

    ''' <summary>
    ''' The 19 entries split into two recognition states (0–1), voltage normal (2), warnings (3–10)
    ''' and faults (11–18). Each fault sits 8 places after the matching warning, so over-voltage
    ''' warning 4 pairs with over-voltage fault 12.
    ''' </summary>
    Public Status_C() As String = New String() {"正常鉴别", "异常鉴别", "电压正常", "电压无警告", "电压过高警告", "电压过低警告", "频率过高警告", "频率过低警告", "缺相警告", "逆相序警告", "电压不平衡警告", "电压无故障", "电压过高故障", "电压过低故障", "频率过高故障", "频率过低故障", "缺相故障", "逆相序故障", "电压不平衡故障"}
    Public Status_TW() As String = New String() {"正常鉴别", "异常鉴别", "电压正常", "电压无警告", "电压过高警告", "电压过低警告", "频率过高警告", "频率过低警告", "缺相警告", "逆相序警告", "电压不平衡警告", "电压无故障", "电压过高故障", "电压过低故障", "频率过高故障", "频率过低故障", "缺相故障", "逆相序故障", "电压不平衡故障"}
    Public Status_E() As String = New String() {"Available Differential", "Unavailable Differential", "Available", "No Voltage Warn", "Over Voltage Warn", "Under Voltage Warn", "Over Freq Warn", "Under Freq Warn", "Loss Warn", "Reversed Warn", "Unbanlance Warn", "No Voltage Fault", "Over Voltage Fault", "Under Voltage Fault", "Over Freq Fault", "Under Freq Fault", "Loss Fault", "Reversed Fault", "Unbanlance Fault"}
    ''' <summary>
    ''' Seven entries: index 6 repeats the standby text of index 0, so the values 0 and 6 display
    ''' the same word.
    ''' </summary>
    Public Start_C() As String = New String() {"待机", "起动延时", "延迟线圈动作延时", "起动失败延时", "起动失败", "起动成功", "待机"}
    Public Start_TW() As String = New String() {"待机", "起动延时", "延迟线圈动作延时", "起动失败延时", "起动失败", "起动成功", "待机"}
    Public Start_E() As String = New String() {"Standby", "Start Delay", "Delay Coil", "Start Fail Delay", "Start Fail", "Start Success", "Standby"}
    ''' <summary>
    ''' Index 0 is an empty string, so a value of 0 shows a blank label, and the start sources take
    ''' 1 through 9.
    ''' </summary>
    Public StartFunc_C() As String = New String() {"", "雨淋阀起动", "远程手动起动", "远程自动起动", "流量/分区起动", "定时巡检起动", "按键起动", "压力低起动", "紧急起动", "按键测试起动"}
    Public StartFunc_TW() As String = New String() {"", "雨淋阀起动", "远程手动起动", "远程自动起动", "流量/分区起动", "定时巡检起动", "按键起动", "压力低起动", "紧急起动", "按键测试起动"}
    Public StartFunc_E() As String = New String() {"", "Deluge Valve Start", "Remote Manu Start", "Remote Auto Start", "Flow/Zone Start", "Timing Start", "Button Start", "Low Press Start", "Urgent Start", "Test Start"}
    ''' <summary>
    ''' Two-entry lists like this one map 0 and 1 straight to a choice, here 0 for warning and 1 for
    ''' fault.
    ''' </summary>
    Public Action_C() As String = New String() {"警告", "故障"}
    Public Action_TW() As String = New String() {"警告", "故障"}
    Public Action_E() As String = New String() {"Warning", "Fault"}
    ''' <summary>
    ''' Index 0 makes S1 the main supply and index 1 makes S2 the main supply.
    ''' </summary>
    Public MainUse_C() As String = New String() {"S1主用", "S2主用"}
    Public MainUse_TW() As String = New String() {"S1主用", "S2主用"}
    Public MainUse_E() As String = New String() {"S1 Master", "S2 Master"}
    ''' <summary>
    ''' In English, index 0 reads "Non-Restore" and index 1 reads "Restore".
    ''' </summary>
    Public ZTZU_C() As String = New String() {"自投不自复", "自投自复"}
    Public ZTZU_TW() As String = New String() {"自投不自复", "自投自复"}
    Public ZTZU_E() As String = New String() {"Non-Restore", "Restore"}
    ''' <summary>
    ''' Index 0 is two breaking positions, 1 is one and 2 is none.
    ''' </summary>
    Public Switch_C() As String = New String() {"两个分断位", "一个分断位", "无分断位"}
    Public Switch_TW() As String = New String() {"两个分断位", "一个分断位", "无分断位"}
    Public Switch_E() As String = New String() {"Two Breaking", "One Breaking", "No Breaking"}
    ''' <summary>
    ''' The digit at the start of each entry equals its index: 0 none, 1 odd, 2 even parity. The
    ''' Traditional array is the first triple here whose text differs from the Simplified one.
    ''' </summary>
    Public Partial_C() As String = New String() {"0 无校验", "1 奇校验", "2 偶校验"}
    Public Partial_TW() As String = New String() {"0 無校驗", "1 奇校驗", "2 偶校驗"}
    Public Partial_E() As String = New String() {"0 None Parity", "1 Odd Parity", "2 Even Parity"}
    ''' <summary>
    ''' Three start modes, indexed 0 to 2: direct, soft and star-delta.
    ''' </summary>
    Public SDModule_C() As String = New String() {"直起", "软起", "星三角"}
    Public SDModule_TW() As String = New String() {"直起", "软起", "星三角"}
    Public SDModule_E() As String = New String() {"Straight Start", "Soft Start", "Star-tri"}
    ''' <summary>
    ''' 0 means the first configuration is unfinished and 1 means it is finished.
    ''' </summary>
    Public FirstConfig_C() As String = New String() {"未完成", "完成"}
    Public FirstConfig_TW() As String = New String() {"未完成", "完成"}
    Public FirstConfig_E() As String = New String() {"UnFinish", "Finish"}
    ''' <summary>
    ''' Three choices; only the wording of the labels changes across the triple, not their order.
    ''' </summary>
    Public Language_C() As String = New String() {"简体中文", "英文", "其他"}
    Public Language_TW() As String = New String() {"簡體中文", "英文", "其他"}
    Public Language_E() As String = New String() {"Chinese", "English", "Other"}
    ''' <summary>
    ''' Four wiring types indexed 0 to 3, from three-phase four-wire down to single phase, each
    ''' label carrying its short code in brackets.
    ''' </summary>
    Public MainsType_C() As String = New String() {"3相4线(3P4W)", "3相3线(3P3W)", "2相3线(2P3W)", "单相(1P2W)"}
    Public MainsType_TW() As String = New String() {"3相4綫(3P4W)", "3相3綫(3P3W)", "2相3綫(2P3W)", "單相(1P2W)"}
    Public MainsType_E() As String = New String() {"3 Phase,4 Wire(3P4W)", "3 Phase,3 Wire(3P3W)", "2 Phase,3 Wire(2P3W)", "Single Phase,2 Wire(1P2W)"}
    ''' <summary>
    ''' Index 0 is definite-time delay and index 1 is inverse-time (IDMT) delay.
    ''' </summary>
    Public DelayType_C() As String = New String() {"定时限延时", "反时限延时"}
    Public DelayType_TW() As String = New String() {"定時限延時", "反時限延時"}
    Public DelayType_E() As String = New String() {"Definite Time", "IDMT(Inverse Definite Minimum Time)"}
    ''' <summary>
    ''' Like Action_*, but index 1 here means alarm and shutdown instead of fault.
    ''' </summary>
    Public ActionType_C() As String = New String() {"警告", "报警停机"}
    Public ActionType_TW() As String = New String() {"警告", "報警停機"}
    Public ActionType_E() As String = New String() {"Warning", "Shutdown"}
    ''' <summary>
    ''' Adds a third value, 2, for no action after warning (0) and fault (1).
    ''' </summary>
    Public ActionSensor_C() As String = New String() {"警告", "故障", "无动作"}
    Public ActionSensor_TW() As String = New String() {"警告", "故障", "无动作"}
    Public ActionSensor_E() As String = New String() {"Warn", "Fault", "No Active"}
    ''' <summary>
    ''' Six sensor slots: indexes 0–3 are the programmable sensors 1–4 and indexes 4–5 are extended
    ''' sensors 1–2. The same order sets the sensor blocks in EventWarn_* and EventErr_*.
    ''' </summary>
    Public Sensor_Type_C() As String = New String() {"可编程传感器1", "可编程传感器2", "可编程传感器3", "可编程传感器4", "扩展传感器1", "扩展传感器2"}
    Public Sensor_Type_TW() As String = New String() {"可编程传感器1", "可编程传感器2", "可编程传感器3", "可编程传感器4", "扩展传感器1", "扩展传感器2"}
    Public Sensor_Type_E() As String = New String() {"Sensor 1", "Sensor 2", "Sensor 3", "Sensor 4", "Extend Sensor 1", "Extend Sensor 2"}
    ''' <summary>
    ''' Index 0 switches the input off; 1 to 3 choose temperature, pressure or level.
    ''' </summary>
    Public Sensor_C() As String = New String() {"不使用", "温度传感器", "压力传感器", "液位传感器"}
    Public Sensor_TW() As String = New String() {"不使用", "溫度傳感器", "壓力傳感器", "液位傳感器"}
    Public Sensor_E() As String = New String() {"None", "Temperature Sensor", "Pressure Sensor", "Level Sensor"}
    ''' <summary>
    ''' 0 is off load and 1 is on load.
    ''' </summary>
    Public DaiZai_C() As String = New String() {"不带载", "带载"}
    Public DaiZai_TW() As String = New String() {"不帶載", "帶載"}
    Public DaiZai_E() As String = New String() {"Off Load", "On Load"}

    ''' <summary>
    ''' 0 is disabled and 1 is enabled.
    ''' </summary>
    Public Enable_C() As String = New String() {"不使能", "使能"}
    Public Enable_TW() As String = New String() {"不使能", "使能"}
    Public Enable_E() As String = New String() {"Disable", "Enable"}
    ''' <summary>
    ''' 0 makes an input active when closed and 1 makes it active when open.
    ''' </summary>
    Public Input_Type_C() As String = New String() {"闭合有效", "断开有效"}
    Public Input_Type_TW() As String = New String() {"閉合有效", "斷開有效"}
    Public Input_Type_E() As String = New String() {"Close to Activate", "Open to Activate"}
    ''' <summary>
    ''' 0 selects a normally open output and 1 a normally closed output.
    ''' </summary>
    Public OutputAv_C() As String = New String() {"常开输出", "常闭输出"}
    Public OutputAv_TW() As String = New String() {"常開輸出", "常閉輸出"}
    Public OutputAv_E() As String = New String() {"Output(NO)", "Output(NC)"}
    ''' <summary>
    ''' 0 closes the contact while the output is inactive and 1 closes it while the output is
    ''' active.
    ''' </summary>
    Public OutputAndAV_C() As String = New String() {"无效时闭合", "有效时闭合"}
    Public OutputAndAV_TW() As String = New String() {"無效時閉合", "有效時閉合"}
    Public OutputAndAV_E() As String = New String() {"Deactivated", "Active"}

    '单位
    Public TempUnit_C() As String = New String() {"℃", "℉"}
    ''' <summary>
    ''' The unit symbols are the same in all three languages; index 0 is Celsius and 1 is
    ''' Fahrenheit.
    ''' </summary>
    Public TempUnit_TW() As String = New String() {"℃", "℉"}
    Public TempUnit_E() As String = New String() {"℃", "℉"}
    ''' <summary>
    ''' Index 0 is percent and index 1 is litres.
    ''' </summary>
    Public LevelUnit_C() As String = New String() {"%", "L"}
    Public LevelUnit_TW() As String = New String() {"%", "L"}
    Public LevelUnit_E() As String = New String() {"%", "L"}
    ''' <summary>
    ''' Four pressure units indexed 0 to 3: kPa, bar, psi, MPa.
    ''' </summary>
    Public PressureUnit_C() As String = New String() {"kPa", "bar", "psi", "MPa"}
    Public PressureUnit_TW() As String = New String() {"kPa", "bar", "psi", "MPa"}
    Public PressureUnit_E() As String = New String() {"kPa", "bar", "psi", "MPa"}

    ''' <summary>
    ''' Sixteen entries whose two-digit prefix equals the index, so value 10 reads "10 PT100".
    ''' Indexes 1–3 are user-defined curves, and 13–15 are reserved.
    ''' </summary>
    Public Temperature_C() As String = New String() {"00 不使用", "01 自定义电阻曲线", "02 自定义4-20mA曲线", "03 自定义0-5V曲线", "04 VDO", "05 CURTIS", "06 DATCON",
                                "07 SGX", "08 SGD", "09 SGH", "10 PT100", "11 SUZUKI", "12 PRO", "13 保留", "14 保留", "15 保留"}
    Public Temperature_TW() As String = New String() {"00 不使用", "01 自定義電阻曲綫", "02 自定義4-20mA曲綫", "03 自定義0-5V曲綫", "04 VDO", "05 CURTIS", "06 DATCON",
                                "07 SGX", "08 SGD", "09 SGH", "10 PT100", "11 SUZUKI", "12 PRO", "13 保留", "14 保留", "15 保留"}
    Public Temperature_E() As String = New String() {"00 Not Used", "01 User Config(Res)", "02 User Config(4-20mA)", "03 User Config(0-5V)", "04 VDO", "05 CURTIS", "06 DATCON",
                                "07 SGX", "08 SGD", "09 SGH", "10 PT100", "11 SUZUKI", "12 PRO", "13 Reserved", "14 Reserved", "15 Reserved"}
    ''' <summary>
    ''' Only the first four curve types exist here, the same as the first four of Temperature_* and
    ''' Level_*, so valid values run from 0 to 3.
    ''' </summary>
    Public Pressure_C() As String = New String() {"00 不使用", "01 自定义电阻曲线", "02 自定义4-20mA曲线", "03 自定义0-5V曲线"}
    Public Pressure_TW() As String = New String() {"00 不使用", "01 自定義電阻曲綫", "02 自定義4-20mA曲綫", "03 自定義0-5V曲綫"}
    Public Pressure_E() As String = New String() {"00 Not used", "01 User Config(Res)", "02 User Config(4-20mA)", "03 User Config(0-5V)"}
    ''' <summary>
    ''' Sixteen entries with prefix equal to index: 0–3 match Pressure_*, 4–5 are named curves, 6–15
    ''' are reserved.
    ''' </summary>
    Public Level_C() As String = New String() {"00 不使用", "01 自定义电阻曲线", "02 自定义4-20mA曲线", "03 自定义0-5V曲线",
                                "04 SGD", "05 SGH", "06 保留", "07 保留", "08 保留", "09 保留", "10 保留", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留"}
    Public Level_TW() As String = New String() {"00 不使用", "01 自定義電阻曲綫", "02 自定義4-20mA曲綫", "03 自定義0-5V曲綫",
                                "04 SGD", "05 SGH", "06 保留", "07 保留", "08 保留", "09 保留", "10 保留", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留"}
    Public Level_E() As String = New String() {"00 Not used", "01 User Config(Res)", "02 User Config(4-20mA)", "03 User Config(0-5V)",
                                "04 SGD", "05 SGH", "06 Reserved", "07 Reserved", "08 Reserved", "09 Reserved", "10 Reserved", "11 Reserved", "12 Reserved", "13 Reserved", "14 Reserved", "15 Reserved"}

    ''' <summary>
    ''' Seven input functions, 0 to 6, with the two-digit prefix equal to the index; 0 leaves the
    ''' input unused.
    ''' </summary>
    Public Input_10_C() As String = New String() {"00 未使用", "01 远程手动起动输入", "02 锁定输入", "03 远程自动起动输入", "04 雨淋阀起动", "05 流量/分区起动", "06 紧急起动输入"}
    Public Input_10_TW() As String = New String() {"00 未使用", "01 遠程手動啟動輸入", "02 鎖定輸入", "03 遠程自動啟動輸入", "04 雨淋阀起动", "05 流量/分區啟動", "06 紧急起动输入"}
    Public Input_10_E() As String = New String() {"00 Not Use", "01 Remote manu  Start", "02 Locked", "03 Remote Auto Start", "04 Deluge Valve Start", "05 Flow/Zone Start", "06 Emergency Start"}
    ''' <summary>
    ''' Thirteen output functions whose three-digit prefix equals the index, from 000 (unused) to
    ''' 012 (common fault).
    ''' </summary>
    Public Output_10_C() As String = New String() {"000 未使用", "001 电动机运行输出", "002 电源可用输出", "003 相位反转输出", "004 泵室报警输出", "005 电动机故障输出", "006 AB输出", "007 SV输出", "008 ST输出", "009 主线圈电源继电器输出", "010 延迟线圈电源继电器输出",
                               "011 公共报警输出", "012 公共故障报警"}
    Public Output_10_TW() As String = New String() {"000 未使用", "001 電動機運行輸出", "002 電源可用輸出", "003 相位反轉輸出", "004 泵室報警輸出", "005 電動機故障輸出", "006 AB輸出", "007 SV輸出", "008 ST輸出", "009 主線圈電源繼電器輸出", "010 延遲線圈電源繼電器輸出",
                                "011 公共報警輸出", "012 公共故障報警"}
    Public Output_10_E() As String = New String() {"000 Not Use", "001 Moto Run", "002 Power Normal", "003 Inverse Phase", "004 Pump Room Alarm", "005 Moto Fault", "006 AB Out", "007 SV Out", "008 ST Out", "009 Main Coil", "010 Delay Coil",
                               "011 Common Alarm", "012 Common Fault"}

    ''' <summary>
    ''' Monthly, weekly and daily map to 0, 1 and 2.
    ''' </summary>
    Public Cycle_C() As String = New String() {"每月", "每周", "每天"}
    Public Cycle_TW() As String = New String() {"每月", "每周", "每天"}
    Public Cycle_E() As String = New String() {"Monthly", "Weekly", "Daily"}
    ''' <summary>
    ''' Same text as Cycle_*, but a separate array instance, so changing an element of one does not
    ''' change the other.
    ''' </summary>
    Public Cycle_Stop_C() As String = New String() {"每月", "每周", "每天"}
    Public Cycle_Stop_TW() As String = New String() {"每月", "每周", "每天"}
    Public Cycle_Stop_E() As String = New String() {"Monthly", "Weekly", "Daily"}
    ''' <summary>
    ''' Sunday is index 0, the same order as System.DayOfWeek, so a DayOfWeek value converted to
    ''' Integer indexes it directly.
    ''' </summary>
    Public Week_C() As String = New String() {"星期日", "星期一", "星期二", "星期三", "星期四", "星期五", "星期六"}
    Public Week_TW() As String = New String() {"星期日", "星期一", "星期二", "星期三", "星期四", "星期五", "星期六"}
    Public Week_E() As String = New String() {"Sunday", "Monday", "Tuesday", "Wednesday", "Thursday", "Friday", "Saturday"}
    ''' <summary>
    ''' Index is month minus one: index 0 shows "1" and index 11 shows "12".
    ''' </summary>
    Public Month_C() As String = New String() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12"}
    Public Month_TW() As String = New String() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12"}
    Public Month_E() As String = New String() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12"}
    ''' <summary>
    ''' Five entries: 0–3 are the first to fourth occurrence in a month and 4 is the last one.
    ''' </summary>
    Public WeekNum_C() As String = New String() {"第一", "第二", "第三", "第四", "最后一个"}
    Public WeekNum_TW() As String = New String() {"第一", "第二", "第三", "第四", "最後一個"}
    Public WeekNum_E() As String = New String() {"1st", "2nd", "3rd", "4th", "Last"}
    ''' <summary>
    ''' The index equals the hour, 0 to 23; only the English entries drop the hour suffix.
    ''' </summary>
    Public Hour_C() As String = New String() {"0时", "1时", "2时", "3时", "4时", "5时", "6时", "7时", "8时", "9时", "10时", "11时", "12时", "13时", "14时", "15时", "16时", "17时", "18时", "19时", "20时", "21时", "22时", "23时"}
    Public Hour_TW() As String = New String() {"0時", "1時", "2時", "3時", "4時", "5時", "6時", "7時", "8時", "9時", "10時", "11時", "12時", "13時", "14時", "15時", "16時", "17時", "18時", "19時", "20時", "21時", "22時", "23時"}
    Public Hour_E() As String = New String() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23"}
    ''' <summary>
    ''' 31 entries where index is day minus one, so index 20 shows the 21st.
    ''' </summary>
    Public Day_C() As String = New String() {"1号", "2号", "3号", "4号", "5号", "6号", "7号", "8号", "9号", "10号", "11号", "12号", "13号", "14号", "15号", "16号", "17号", "18号", "19号", "20号", "21号", "22号", _
                                "23号", "24号", "25号", "26号", "27号", "28号", "29号", "30号", "31号"}
    Public Day_TW() As String = New String() {"1號", "2號", "3號", "4號", "5號", "6號", "7號", "8號", "9號", "10號", "11號", "12號", "13號", "14號", "15號", "16號", "17號", "18號", "19號", "20號", "21號", "22號", _
                                "23號", "24號", "25號", "26號", "27號", "28號", "29號", "30號", "31號"}
    Public Day_E() As String = New String() {"1st", "2nd", "3rd", "4th", "5th", "6th", "7th", "8th", "9th", "10th", "11th", "12th", "13th", "14th", "15th", "16th", "17th", "18th", "19th", "20th", "21st", "22nd", _
                                 "23rd", "24th", "25th", "26th", "27th", "28th", "29th", "30th", "31st"}
    ''' <summary>
    ''' Each entry sits at the value of the info_Text member with the same meaning. Index 12 holds
    ''' an embedded vbCrLf, so that message spans two lines, and indexes 15–17 keep spaces between
    ''' the characters, which changes their width and any text comparison against them.
    ''' </summary>
    Public info_Text_C() As String = New String() {"通讯失败!", "读取数据失败!", "写入数据失败!", "文件类型错误!", "打开文件时出错!", "提示", "警告", "错误", "读取配置完成!", "模块配置写入完成!", "通讯故障", "已连接", _
                                                   "此次操作将会从模块中彻底删除所" & vbCrLf & "有的事件日志,你确信这样做吗?", "字符不存在,请选用其它字符!", "误差太大,不能写入!", " 警 告 报 警 ", " 停 机 报 警 ", " 跳 闸 报 警 ", "关于", _
                                                   "同样的设置已经存在输入口", "确认将配置写入模块?非专业人员请勿操作!", "清除记录失败", "清除记录成功", "读取配置数据错误", "初始化配置文件不存在,请与厂家联系!", "修改", "的默认配置后再重新起动!", _
                                                   "初始化错误", "保存", "文件保存成功!", "文件不存在", "缺少字库文件,请与厂家联系!", "保存记录成功", "没有要保存的内容", "此次操作将新建模块,你确信这样做吗?", "密码输入不一致!", "密码错误,请重新输入!", "跳闸不停机", _
                                                   "字库不正确,请与厂家联系!", "确定要取消?", "读记录成功", "读记录失败", "开停机事件", "停机报警", "跳闸停机报警", "网络检测失败!", "跳闸不停机报警", "输入显示内容,如：温度高警告", "输入站点信息,如：北城区2号机组.", "你确信退出iGMP6吗?", _
                                                   "输入传感器名称,如：温度传感器2", "已经打开此程序!", "打印完毕!", "打印发生错误!", "用户自定标签中存在以下新的字符,您可以通过USB连接后写入，或者您选择其它字符代替", "输入显示内容,如：维护时间到", "输入输出备注,如：预热控制", _
                                                   "请选择正确的控制器型号", "确定传感器公共端是否已接地!", "文件错误,请与厂家联系", "该型号控制器的测试软件尚未上传,请通知厂商添加!", "网络连接超时!", "输入显示内容,如：母排合闸失败", "跳闸报警", "模块状态", "输入控制器描述", "确定删除该曲线吗?", _
                                                    "请输入曲线名称", "该点的X坐标值不能小于前一个坐标点", "确定删除吗?", "图片只能通过USB连接后写入", "通讯已连接，是否读取配置?", "只能放置半行", "确定这样操作?", "恢复成功!", "单位", "最多选择3项", "读字库失败"}
    ''' <summary>
    ''' The Traditional wording must keep the same 78 positions as info_Text_C, because the same
    ''' enum value indexes both arrays.
    ''' </summary>
    Public info_Text_TW() As String = New String() {"通訊失敗!", "讀取數據失敗!", "寫入數據失敗!", "文件類型錯誤!", "打開文件時出錯!", "提示", "警告", "錯誤", "讀取配置完成!", "模塊配置寫入完成!", "通訊故障", "已連接", _
                                                   "此次操作將會從模塊中徹底删除所" & vbCrLf & "有的事件日志,你確信這樣做嗎?", "字符不存在,請選用其它字符!", "誤差太大,不能寫入!", " 警 告 報 警 ", " 停 機 報 警 ", " 跳 閘 報 警 ", "關于", _
                                                   "同樣的設置已經存在輸入口", "確認將配置寫入模塊?非專業人員請勿操作!", "清除歷史記錄失敗", "清除歷史記錄成功", "讀取配置數據錯誤", "初始化配置文件不存在,請與廠家聯繫!", "修改", "的默認配置後再重新起動!", _
                                                   "初始化錯誤", "保存", "文件保存成功!", "文件不存在", "缺少字庫文件,請與廠家聯繫!", "保存歷史記錄成功", "沒有要保存的內容", "此次操作將新建模塊,你確信這樣做嗎?", "密碼輸入不一致!", "密碼錯誤,請重新輸入!", "跳閘不停機", _
                                                   "字庫不正確,請與廠家聯繫!", "確定要取消?", "讀歷史記錄成功", "讀歷史記錄失敗", "開停機事件", "停機報警", "跳閘停機報警", "網絡檢測失敗!", "跳閘不停機報警", "輸入顯示內容,如：溫度高警告", "輸入站點信息,如：北城區2號機組.", "你確信退出iGMP6嗎?", _
                                                    "輸入傳感器名稱,如：溫度傳感器2", "已經打開此程序!", "打印完畢!", "打印發生錯誤!", "用戶自定標簽中存在以下新的字符,您可以通過USB連接後寫入，或者您選擇其它字符代替", "輸入顯示內容,如：維護時間到", "輸入輸出備注,如：預熱控制", _
                                                   "請選擇正確的控制器型號", "確定傳感器公共端是否已接地!", "文件錯誤,請聯繫廠家", "該型號控制器的測試軟件尚未上傳,請通知廠商添加!", "網絡連接超時!", "輸入顯示內容,如：母排合閘失敗", "跳閘報警", "模塊狀態", "輸入控制器描述", "確定刪除該曲綫嗎?", _
                                                    "請輸入曲綫名稱", "該點的X座標值不能小於前一個座標點", "確定刪除嗎?", "圖片只能通過USB連接後寫入", "通訊已連接，是否讀取配置?", "只能放置半行", "确定这样操作?", "恢復成功", "單位", "最多選擇3項", "讀字庫失敗"}
    ''' <summary>
    ''' The English messages keep the same order, with extra vbCrLf breaks inside indexes 12, 20, 54
    ''' and 71 that lengthen those messages when shown.
    ''' </summary>
    Public info_Text_E() As String = New String() {"The communication failure!", "Read data failure!", "The download data failure!", "Document type mistake!", "An error occurs as the document is opened!", "Info", "Warn", "Error", _
                                                    "Read configuration completed!", "Write configuration completed!", "COM Err", "COM OK", "This time operation will from delete all " & vbCrLf & "clearance logs thoroughly in the module, " & vbCrLf & "do you make sure to do like this?", _
                                                    "Character does not exist, please choose other characters!", "The error is too big so it can not write!", " WARNING ", " SHUTDOWN ", " ELECTRICAL TRIP ", "About", _
                                                    "The options of the same hases already exist to input.", "Are you sure to write the configuration in the module? " & vbCrLf & "Please don't operate if you are unprofessional!", "Clear Log failure!", "Clear Log complete!", "Read config data failure!", _
                                                    "The config docunment doesn't exist,please contact the manufacturer!", "After Modify", "Default config restart!", "Initialize err", _
                                                    "Save", "Save complete!", "The document doesn't exist", "The GB document doesn't exist,please contact the manufacturer!", "Save Log complete", "Nothing to save!", "This operation will make new module,do you make sure to do like this?", _
                                                     "Two input anticoincidence!", "The password wrong,please enter again!", "Trip not Stop", "The fonts err,please contact the manufacturer!", "Are you make sure to cancel?", "Read log complete!", _
                                                      "Read log failure!", "Start Stop", "Shutdown", "Trip and Stop", "Network detect is failed!", " ELECTRICAL TRIP NOT SHUTDOWN", "Enter remarks(e.g. High Temp. Warn)", _
                                                      "Input description as:North Urban Area Generator Set Two.", "Do you make sure to exit the iGMP6?", "Enter the sensor name(e.g. Temperature Sensor 2).", "A previous instance of this application is already opened!", "Print Success!", _
                                                       "Print Error!", "User defined labels of the following new characters, you can write " & vbCrLf & "through USB connection, or you choose another character instead of.", "Input display string as:Maintenance Time.", "Input output remark,as:Preheat", _
                                                       "Please select the suitable model", "Ensure sensor COM was soundly grounded!", "File error,please contact the manufacturer", "The module's test software has not been upload yet.", "Network Timeout", "Enter remarks(e.g. Bus Closed Failure).", _
                                                       "Trip Alarm", "Module Status", "Input display string", "Confirmed to delete?", "Please input curve name", "X coordinate value of the point is not less than the previous", "Confirmed to delete?", _
                                                       "Picture only can be written in via USB connection.", "Communication has been connected." & vbCrLf & "Read the configuration or not?", "Only half line text can be placed!", "Sure?", "Success!", "Unit", "Choose no more than 3 options", "Read Unicode failure"}

    ''' <summary>
    ''' Six event kinds, 0 to 5: none, timed record, fault, warning, error type and unknown.
    ''' </summary>
    Public StartEvent_C() As String = New String() {"无报警", "定时记录", "故障报警", "警告报警", "错误类型", "未知报警"}
    Public StartEvent_TW() As String = New String() {"无报警", "定时记录", "故障报警", "警告报警", "错误类型", "未知报警"}
    Public StartEvent_E() As String = New String() {"None", "Timed Recording", "Fault Alarm", "Warn Alarm", "Error Type", "Unkonwn Alarm"}

    ''' <summary>
    ''' 51 entries, 0 to 50. Index 22 is reserved. From index 24, each sensor slot of Sensor_Type_*
    ''' takes four entries (open, high, low, over limit), so slot s starts at 24 + 4 × s; extended
    ''' sensor 1 is slot 4, and index 40 reads its open warning. Indexes 48–50 follow the last
    ''' sensor block.
    ''' </summary>
    Public EventWarn_C() As String = New String() {"电压无警告", "电压过高警告", "电压过低警告", "频率过高警告", "频率过低警告", "电流过高警告", "电流过低警告", "缺相警告", "L2缺相警告", "L3缺相警告", _
                                                          "逆相序警告", "电压不平衡警告", "电机故障警告", "泵室报警警告", "传感器警告", "自动巡检警告", "测试电磁阀警告", "起动失败警告", "停机失败警告", "1000M通信失败警告", _
                                                          "接地警告", "堵转警告", "保留", "测试失败警告", "传感器1开路警告", "传感器1过高警告", "传感器1过低警告", "传感器1超限警告", "传感器2开路警告", "传感器2过高警告", _
                                                          "传感器2过低警告", "传感器2超限警告", "传感器3开路警告", "传感器3过高警告", "传感器3过低警告", "传感器3超限警告", "传感器4开路警告", "传感器4过高警告", "传感器4过低警告", "传感器4超限警告", "扩展传感器1开路警告", "扩展传感器1过高警告", _
                                                          "扩展传感器1过低警告", "扩展传感器1超限警告", "扩展传感器2开路警告", "扩展传感器2过高警告", "扩展传感器2过低警告", "扩展传感器2超限警告", "温度过高警告", "温度过低警告", "1000T通信失败警告"}
    ''' <summary>
    ''' Same 51 positions as EventWarn_C; a few labels differ, such as L1 at index 7 and Ext1 or
    ''' Ext2 in the extended sensor blocks.
    ''' </summary>
    Public EventWarn_TW() As String = New String() {"电压无警告", "电压过高警告", "电压过低警告", "频率过高警告", "频率过低警告", "电流过高警告", "电流过低警告", "L1缺相警告", "L2缺相警告", "L3缺相警告", _
                                                         "逆相序警告", "电压不平衡警告", "电机故障警告", "泵室报警警告", "传感器警告", "自动巡检警告", "测试电磁阀警告", "起动失败警告", "停机失败警告", "1000M通信失败警告", _
                                                         "接地警告", "堵转警告", "保留", "测试失败警告", "传感器1开路警告", "传感器1过高警告", "传感器1过低警告", "传感器1超限警告", "传感器2开路警告", "传感器2过高警告", _
                                                         "传感器2过低警告", "传感器2超限警告", "传感器3开路警告", "传感器3过高警告", "传感器3过低警告", "传感器3超限警告", "传感器4开路警告", "传感器4过高警告", "传感器4过低警告", "传感器4超限警告", "传感器Ext1开路警告", "传感器Ext1过高警告", _
                                                         "传感器Ext1过低警告", "传感器Ext1超限警告", "传感器Ext2开路警告", "传感器Ext2过高警告", "传感器Ext2过低警告", "传感器Ext2超限警告", "温度过高警告", "温度过低警告", "1000T通信失败警告"}
    ''' <summary>
    ''' Index 22 is an empty string in English where the Chinese arrays show the reserved word, so
    ''' that value prints blank.
    ''' </summary>
    Public EventWarn_E() As String = New String() {"No Voltage Warn", "Over Voltage Warn", "Under Voltage Warn", "Over Freq Warn", "Under Freq Warn", "Over Current Warn", "Under Current Warn", "Loss Warn", "L2 Loss Warn", "L3 Loss Warn", _
                                                         "Reversed Warn", "Unbanlance Warn", "Motor Fault Warn", "Pump Room Warn", "Sensor Warn", "Timing Start Warn", "Test Valve Warn", "Start Fail Warn", "Stop Fail Warn", "1000M Comm Fail Warn", _
                                                         "Earth Fault Warn", "Locked Rotor Warn", "", "Test Faild Warn", "Sensor1 Open Warn", "Sensor1 Over Warn", "Sensor1 Under Warn", "Sensor1 Over Warn", "Sensor2 Open Warn", "Sensor2 Over Warn", _
                                                         "Sensor2 Under Warn", "Sensor2 Over Warn", "Sensor3 Open Warn", "Sensor3 Over Warn", "Sensor3 Under Warn", "Sensor3 Over Warn", "Sensor4 Open Warn", "Sensor4 Over Warn", "Sensor4 Under Warn", "Sensor4 Over Warn", "ExtSensor1 Open Warn", "ExtSensor1 Over Warn", _
                                                         "ExtSensor1 Under Warn", "ExtSensor1 Over Warn", "ExtSensor2 Open Warn", "ExtSensor2 Over Warn", "ExtSensor2 Under Warn", "ExtSensor2 Over Warn", "Temperature High Alarm", "Temperature Low Alarm", "1000T  Comm Fail Warn"}
    ''' <summary>
    ''' The first 51 positions line up with EventWarn_C, with fault wording, so one index gives a
    ''' warning and its matching fault. Indexes 51–55 exist only here and cover switch closing
    ''' failures, AST trip and the S2 switch faults, giving 56 entries in all.
    ''' </summary>
    Public EventErr_C() As String = New String() {"电压无故障", "电压过高故障", "电压过低故障", "频率过高故障", "频率过低故障", "电流过高故障", "电流过低故障", "缺相故障", "L2缺相故障", "L3缺相故障", _
                                                          "逆相序故障", "电压不平衡故障", "电机故障故障", "泵室报警故障", "传感器故障", "自动巡检故障", "测试电磁阀故障", "起动失败故障", "停机失败故障", "1000M通信失败故障", _
                                                          "接地故障", "堵转故障", "保留", "测试失败故障", "传感器1开路故障", "传感器1过高故障", "传感器1过低故障", "传感器1超限故障", "传感器2开路故障", "传感器2过高故障", _
                                                          "传感器2过低故障", "传感器2超限故障", "传感器3开路故障", "传感器3过高故障", "传感器3过低故障", "传感器3超限故障", "传感器4开路故障", "传感器4过高故障", "传感器4过低故障", "传感器4超限故障", "扩展传感器1开路故障", "扩展传感器1过高故障", _
                                                          "扩展传感器1过低故障", "扩展传感器1超限故障", "扩展传感器2开路故障", "扩展传感器2过高故障", "扩展传感器2过低故障", "扩展传感器2超限故障", "温度过高故障", "温度过低故障", "1000T通信失败故障", _
                                                                "S1合闸失败", "S2合闸失败", "AST跳闸故障", "S2隔离开关故障", "S2断路器故障"}
    Public EventErr_TW() As String = New String() {"电压无故障", "电压过高故障", "电压过低故障", "频率过高故障", "频率过低故障", "电流过高故障", "电流过低故障", "缺相故障", "L2缺相故障", "L3缺相故障", _
                                                          "逆相序故障", "电压不平衡故障", "电机故障故障", "泵室报警故障", "传感器故障", "自动巡检故障", "测试电磁阀故障", "起动失败故障", "停机失败故障", "1000M通信失败故障", _
                                                          "接地故障", "堵转故障", "保留", "测试失败故障", "传感器1开路故障", "传感器1过高故障", "传感器1过低故障", "传感器1超限故障", "传感器2开路故障", "传感器2过高故障", _
                                                          "传感器2过低故障", "传感器2超限故障", "传感器3开路故障", "传感器3过高故障", "传感器3过低故障", "传感器3超限故障", "传感器4开路故障", "传感器4过高故障", "传感器4过低故障", "传感器4超限故障", "传感器Ext1开路故障", "传感器Ext1过高故障", _
                                                          "传感器Ext1过低故障", "传感器Ext1超限故障", "传感器Ext2开路故障", "传感器Ext2过高故障", "传感器Ext2过低故障", "传感器Ext2超限故障", "温度过高故障", "温度过低故障", "1000T通信失败故障", _
                                                                "S1合闸失败", "S2合闸失败", "AST跳闸故障", "S2隔离开关故障", "S2断路器故障"}
    ''' <summary>
    ''' Index 22 is empty here as well, and the five extra entries keep positions 51–55.
    ''' </summary>
    Public EventErr_E() As String = New String() {"No Valtage Fault", "Over Voltage Fault", "Under Voltage Fault", "Over Freq Fault", "Under Freq Fault", "Over Current Fault", "Under Current Fault", "Loss Fault", "L2 Loss Fault", "L3 Loss Fault", _
                                                          "Reversed Fault", "Unbanlance Fault", "Motor Fault", "Pump Room Fault", "Sensor Fault", "Timing Start Fault", "Test Valve Fault", "Start Fail Fault", "Stop Fail Fault", "1000M Comm Fail Fault", _
                                                          "Earth Fault", "Locked Rotor Fault", "", "Test Faild Fault", "Sensor1 Open Fault", "Sensor1 Over Fault", "Sensor1 Under Fault", "Sensor1 Over Fault", "Sensor2 Open Fault", "Sensor2 Over Fault", _
                                                          "Sensor2 Under Fault", "Sensor2 Over Fault", "Sensor3 Open Fault", "Sensor3 Over Fault", "Sensor3 Under Fault", "Sensor3 Over Fault", "Sensor4 Open Fault", "Sensor4 Over Fault", "Sensor4 Under Fault", "Sensor4 Over Fault", "ExtSensor1 Open Fault", "ExtSensor1 Over Fault", _
                                                          "ExtSensor1 Under Fault", "ExtSensor1 Over Fault", "ExtSensor2 Open Fault", "ExtSensor2 Over Fault", "ExtSensor2 Under Fault", "ExtSensor2 Over Fault", "Temperature High Fault", "Temperature Low Fault", "1000T Comm Fail Fault", _
                                                                "S1 Failed to Close", "S2 Failed to Close", "AST Trip Fault", "S2 Disconnector Fault", "S2 Breaker Fault"}

    ''' <summary>
    ''' Ten S1 states indexed 0 to 9; only these labels carry the S1 prefix.
    ''' </summary>
    Public Status_S1_C() As String = New String() {"S1正常鉴别", "S1异常鉴别", "S1电压正常", "S1电压无", "S1电压过高", "S1电压过低", "S1频率过高", "S1频率过低", "S1缺相", "S1逆相序"}
    Public Status_S1_TW() As String = New String() {"S1正常鑒別", "S1異常鑒別", "S1電壓正常", "S1電壓無", "S1過壓", "S1欠壓", "S1過頻", "S1欠頻", "S1缺相", "S1逆相序"}
    Public Status_S1_E() As String = New String() {"S1 Available", "S1 Unavailable", "S1 Available", "S1 Blackout", "S1 Over Volt", "S1 Under Volt", "S1 Over Freq ", "S1 Under Freq", "S1 Loss of Phase", "S1 Phase Sequence Wrong"}
    ''' <summary>
    ''' Same ten positions as Status_S1_*, with S2 in place of S1, so one index gives the same state
    ''' for either source.
    ''' </summary>
    Public Status_S2_C() As String = New String() {"S2正常鉴别", "S2异常鉴别", "S2电压正常", "S2电压无", "S2电压过高", "S2电压过低", "S2频率过高", "S2频率过低", "S2缺相", "S2逆相序"}
    Public Status_S2_TW() As String = New String() {"S2正常鑒別", "S2異常鑒別", "S2電壓正常", "S2電壓無", "S2過壓", "S2欠壓", "S2過頻", "S2欠頻", "S2缺相", "S2逆相序"}
    Public Status_S2_E() As String = New String() {"S2 Available", "S2 Unavailable", "S2 Available", "S2 Blackout", "S2 Over Volt", "S2 Under Volt", "S2 Over Freq ", "S2 Under Freq", "S2 Loss of Phase", "S2 Phase Sequence Wrong"}
    ''' <summary>
    ''' Four states of the generating set: start delay, stop delay, running and standby. Some
    ''' entries, such as index 2 in Chinese and index 1 in English, keep a trailing space that any
    ''' text comparison has to include.
    ''' </summary>
    Public Status_Gen_C() As String = New String() {"开机延时", "停机延时", "发电机组开机 ", "发电机组待机"}
    Public Status_Gen_TW() As String = New String() {"起動延時", "停機延時", "发电机组开机", "发电机组待机"}
    Public Status_Gen_E() As String = New String() {"Genset StartDelay", "GensetReturnDelay ", "Genset Working", "Genset Standby"}
    ''' <summary>
    ''' 27 entries: indexes 0–12 name the transfer steps and load states, and 13–26 are reserved.
    ''' Index 5 in Chinese keeps a trailing space.
    ''' </summary>
    Public Status_ATS_C() As String = New String() {"准备转换", "QS1正在合闸", "QS1正在分闸", "QS2正在合闸", "QS2正在分闸", "转换间隔 ", "QS1再扣合闸", "QS1再扣分闸", "QS2再扣合闸", "QS2再扣分闸", "S1带载供电", "S2带载供电", "负载断开", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留"}
    Public Status_ATS_TW() As String = New String() {"準備切換", "QS1正在投入", "QS1正在切離", "QS2正在投入", "QS2正在切離", "切換間隔", "QS1再次投入", "QS1再次切離", "QS2再次投入", "QS2再次切離", "S1有載供電", "S2有載供電", "負載斷開", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留"}
    ''' <summary>
    ''' Index 12 reads "Offload", and indexes 13 to 26 all read "Reserved" in the same positions as
    ''' the Chinese arrays.
    ''' </summary>
    Public Status_ATS_E() As String = New String() {"Ready to Transfer", "Closing QS1", "Opening QS1", "Closing QS2", "Opening QS2", "Transfer Rest", "Closing QS1 Again", "Opening QS1 Again", "Closing QS2 Again", "Opening QS2 Again", "S1 On Load", "S2 On Load", "Offload", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved"}

End Module
