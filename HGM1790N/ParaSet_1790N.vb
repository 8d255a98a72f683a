''' <summary>
''' Holds the fixed display text of a controller parameter-setting interface as public string
''' arrays, most in trios whose _C member is Simplified Chinese, whose _TW member is Traditional
''' Chinese and whose _E member is English. Within each trio the arrays have the same length and the
''' same order, so one index picks the same option or message in whichever language is chosen. The
''' info_Text enum names the message slots, and its default member values 0 to 71 line up with the
''' 72 entries of each info_Text array. There are no methods. Every field is set by its initialiser,
''' and because the arrays are public and mutable, assigning an element changes that text for all
''' later readers.
''' </summary>
Module ParaSet_1790N
#Region "--------模板界面项--------"
    ''' <summary>
    ''' Members take the default values 0 to 71 in declaration order. The info_Text_C, info_Text_TW
    ''' and info_Text_E arrays list their messages in the same order, so CInt(info_Text.提示) is 5 and
    ''' selects "提示", "提示" and "Info". Inserting, removing or reordering a member shifts every later
    ''' value. The three arrays must then be edited at the same position, or names start pointing at
    ''' the wrong message. A name only labels a slot, and the stored text can read differently: 未连接
    ''' is 10, and its entries are "通讯故障" and "COM Err".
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
    End Enum
#End Region

    ''' <summary>
    ''' The three operating modes by index: 0 is stop, 1 is manual and 2 is auto. The _TW and _E
    ''' arrays below keep this order.
    ''' </summary>
    Public SDModule_C() As String = {"停机模式", "手动模式", "自动模式"}
    Public SDModule_TW() As String = {"停機模式", "手動模式", "自動模式"}
    Public SDModule_E() As String = {"Stop Mode", "Manual Mode", "Auto Mode"}

    ''' <summary>
    ''' Eight language names with English at index 0 and Chinese at 1, through French at 7. Each
    ''' version spells the names in its own language, but the index is what matches across the three
    ''' arrays. This module itself supplies interface text only in the three _C, _TW and _E
    ''' versions.
    ''' </summary>
    Public Language_C() As String = {"英文", "简体中文", "西班牙文", "俄文", "葡萄牙", "土耳其", "波兰语", "法语"}
    Public Language_TW() As String = {"英文", "簡體中文", "西班牙文", "俄文", "葡萄牙", "土耳其", "波蘭語", "法語"}
    Public Language_E() As String = {"English", "Chinese", "Spanish", "Russian", "Portuguese", "Turkish", "Polish", "French"}

    ''' <summary>
    ''' Four mains wiring types, with 3P4W at index 0, 2P3W at 1, 1P2W at 2 and 3P3W at 3. The order
    ''' is not by phase or wire count, so an index cannot be worked out from those counts. 3P3W sits
    ''' last, after the single-phase entry.
    ''' </summary>
    Public MainsType_C() As String = {"三相四线(3P4W)", "两相三线(2P3W)", "单相二线(1P2W)", "三相三线(3P3W)"}
    Public MainsType_TW() As String = {"三相四綫(3P4W)", "兩相三綫(2P3W)", "單相二綫(1P2W)", "三相三綫(3P3W)"}
    Public MainsType_E() As String = {"3 Phase,4 Wire(3P4W)", "2 Phase,3 Wire(2P3W)", "Single Phase,2 Wire(1P2W)", "3 Phase,3 Wire(3P3W)"}

    ''' <summary>
    ''' Two entries: index 0 is the AMF choice, and index 1 only displays mains values.
    ''' </summary>
    Public MainsOption_C() As String = {"AMF", "仅显示"}
    Public MainsOption_TW() As String = {"AMF", "僅顯示"}
    Public MainsOption_E() As String = {"AMF", "Display only"}

    ''' <summary>
    ''' Index 0 checks the generator and index 1 does not. The words are the same in all three
    ''' versions apart from language.
    ''' </summary>
    Public GensOption_C() As String = {"检测", "不检测"}
    Public GensOption_TW() As String = {"檢測", "不檢測"}
    Public GensOption_E() As String = {"Check", "No Check"}

    ''' <summary>
    ''' Index 0 is a definite-time delay and index 1 is an inverse-time (IDMT) delay. Only the
    ''' English version spells out the IDMT abbreviation.
    ''' </summary>
    Public DelayType_C() As String = {"定时限延时", "反时限延时"}
    Public DelayType_TW() As String = {"定時限延時", "反時限延時"}
    Public DelayType_E() As String = {"Definite Time", "IDMT(Inverse Definite Minimum Time)"}

    ''' <summary>
    ''' Two remote-start delay choices: index 0 is the start delay and index 1 is the stop delay.
    ''' </summary>
    Public RemoteStartState_C() As String = {"开机延时", "停机延时"}
    Public RemoteStartState_TW() As String = {"開機延時", "停機延時"}
    Public RemoteStartState_E() As String = {"Start Delay", "Stop Delay"}

    ''' <summary>
    ''' Forty engine types. Each string begins with its own index as two digits, so the entry at
    ''' index 34 starts with "34" and the last entry, at 39, starts with "39". Slots marked 保留
    ''' (Reserved in the English array) hold their positions so that later indexes stay fixed. A new
    ''' type therefore goes into a reserved slot in all three arrays, because inserting one would
    ''' renumber everything after it.
    ''' </summary>
    Public EngineType_C() As String = {"00 非电喷机组", "01 通用电喷机组", "02 Cummins ISB", "03 Cummins-CM850", _
                                       "04 Cummins-QSK - Modbus", "05 Cummins-QST - Modbus", "06 Cummins-QSX - Modbus", "07 Cummins-QSX15 - CM570", _
                                       "08 Cummins-CM850 - PCC13XX", "09 保留", "10 Perkins", "11 Perkins-1100", _
                                       "12 保留", "13 保留", "14 Volvo", "15 Volvo-EMS2", _
                                       "16 Volvo-EMS2b", "17 VolvoEDC4", "18 保留", "19 保留", _
                                       "20 Scania", "21 Scania-kw2000", "22 Scania-kw2k-coo", "23 保留", _
                                       "24 保留", "25 John Deere", "26 mtu-ADEC", "27 mtu-ADEC-SAM", _
                                       "28 mtu-MDEC-303", "29 mtu-MDEC-304", "30 保留", "31 保留", _
                                       "32 BOSCH", "33 保留", "34 GTSC1", "35 保留", _
                                       "36 保留", "37 保留", "38 保留", "39 保留"}
    ''' <summary>
    ''' Same forty slots as the Simplified Chinese list. Small spelling differences inside a label,
    ''' such as at index 07, do not change any index.
    ''' </summary>
    Public EngineType_TW() As String = {"00 非電噴機組", "01 通用電噴機組", "02 Cummins ISB", "03 Cummins-CM850", _
                                       "04 Cummins-QSK - Modbus", "05 Cummins-QST - Modbus", "06 Cummins-QSX - Modbus", "07 Cummins QSX15 - CM570", _
                                       "08 Cummins-CM850 - PCC13XX", "09 保留", "10 Perkins", "11 Perkins-1100", _
                                       "12 保留", "13 保留", "14 Volvo", "15 Volvo-EMS2", _
                                       "16 Volvo-EMS2b", "17 VolvoEDC4", "18 保留", "19 保留", _
                                       "20 Scania", "21 Scania-kw2000", "22 Scania-kw2k-coo", "23 保留", _
                                       "24 保留", "25 John Deere", "26 mtu-ADEC", "27 mtu-ADEC-SAM", _
                                       "28 mtu-MDEC-303", "29 mtu-MDEC-304", "30 保留", "31 保留", _
                                       "32 BOSCH", "33 保留", "34 GTSC1", "35 保留", _
                                       "36 保留", "37 保留", "38 保留", "39 保留"}
    Public EngineType_E() As String = {"00 Conventional Engine", "01 General J1939", "02 Cummins ISB", "03 Cummins-CM850", _
                                       "04 Cummins-QSK-Modbus", "05 Cummins-QST-Modbus", "06 Cummins-QSX-Modbus", "07 Cummins QSX15-CM570", _
                                       "08 Cummins-CM850-PCC13XX", "09 Reserved", "10 Perkins", "11 Perkins-1100", _
                                       "12 Reserved", "13 Reserved", "14 Volvo", "15 Volvo-EMS2", _
                                       "16 Volvo-EMS2b", "17 VolvoEDC4", "18 Reserved", "19 Reserved", _
                                       "20 Scania", "21 Scania-kw2000", "22 Scania-kw2k-coo", "23 Reserved", _
                                       "24 Reserved", "25 John Deere", "26 mtu-ADEC", "27 mtu-ADEC-SAM", _
                                       "28 mtu-MDEC-303", "29 mtu-MDEC-304", "30 Reserved", "31 Reserved", _
                                       "32 BOSCH", "33 Reserved", "34 GTSC1", "35 Reserved", _
                                       "36 Reserved", "37 Reserved", "38 Reserved", "39 Reserved"}
    ''' <summary>
    ''' Eleven temperature sensor choices, each prefixed with its index 00 to 10. Index 00 is not
    ''' used, 01 and 02 read the input as a digital level, 03 uses a user resistance curve, and 04
    ''' to 10 are named curves. The English 01 "Digital Closed" and 02 "Digital Open" stand at the
    ''' same positions as the Chinese low-active and high-active labels.
    ''' </summary>
    Public Temperature_C() As String = {"00 不使用", "01 数字输入低有效", "02 数字输入高有效", "03 自定义电阻曲线", _
                "04 VDO", "05 SGH", "06 SGD", "07 CURTIS", "08 DATCON", "09 VOLVO-EC", "10 SGX120 Degree"}
    Public Temperature_TW() As String = {"00 不使用", "01 數字輸入低有效", "02 數字輸入高有效", "03 自定義電阻曲綫", _
                "04 VDO", "05 SGH", "06 SGD", "07 CURTIS", "08 DATCON", "09 VOLVO-EC", "10 SGX120 Degree"}
    Public Temperature_E() As String = {"00 Not Used", "01 Digital Closed", "02 Digital Open", "03 User Configured(Resistance)", _
                "04 VDO", "05 SGH", "06 SGD", "07 CURTIS", "08 DATCON", "09 VOLVO-EC", "10 SGX120 Degree"}

    ''' <summary>
    ''' Uses the same eleven-slot layout as the temperature list, with 00 to 03 identical. Some
    ''' labels differ, and 04, 08 and 10 add a 10 bar range, but every index keeps the same
    ''' position.
    ''' </summary>
    Public Pressure_C() As String = {"00 不使用", "01 数字输入低有效", "02 数字输入高有效", "03 自定义电阻曲线", _
                "04 VDO 10Bar", "05 SGH", "06 SGD", "07 CURTIS", "08 DATCON 10Bar", "09 VOLVO-EC", "10 SGX 10bar"}
    Public Pressure_TW() As String = {"00 不使用", "01 數字輸入低有效", "02 數字輸入高有效", "03 自定義電阻曲綫", _
                "04 VDO 10Bar", "05 SGH", "06 SGD", "07 CURTIS", "08 DATCON 10Bar", "09 VOLVO-EC", "10 SGX 10bar"}
    Public Pressure_E() As String = {"00 Not Used", "01 Digital Closed", "02 Digital Open", "03 User Configured(Resistance)", _
                "04 VDO 10Bar", "05 SGH", "06 SGD", "07 CURTIS", "08 DATCON 10Bar", "09 VOLVO-EC", "10 SGX 10bar"}

    ''' <summary>
    ''' Eight level sensor choices that share 00 to 03 with the temperature and pressure lists. The
    ''' named curves start one slot earlier here, so the curve labelled at index 04 in this list
    ''' sits at index 05 in the temperature list. 06 and 07 are reserved.
    ''' </summary>
    Public Level_C() As String = {"00 不使用", "01 数字输入低有效", "02 数字输入高有效", "03 自定义电阻曲线", _
                        "04 SGH", "05 SGD", "06 保留", "07 保留"}
    Public Level_TW() As String = {"00 不使用", "01 數字輸入低有效", "02 數字輸入高有效", "03 自定義電阻曲綫", _
                        "04 SGH", "05 SGD", "06 保留", "07 保留"}
    Public Level_E() As String = {"00 Not Used", "01 Digital Closed", "02 Digital Open", "03 User Configured(Resistance)", _
                        "04 SGH", "05 SGD", "06 Reserved", "07 Reserved"}

    ''' <summary>
    ''' Sensor alarm action: 0 is not used, 1 is warn and 2 is shut down. Maintenance_Action holds
    ''' the same three texts in separate arrays, so editing one list leaves the other unchanged.
    ''' </summary>
    Public Sensor_Action_C() As String = {"无效", "警告", "停机"}
    Public Sensor_Action_TW() As String = {"無效", "警告", "停機"}
    Public Sensor_Action_E() As String = {"Not used", "Warn", "Shutdown"}

    ''' <summary>
    ''' Input polarity: index 0 activates when the contact closes and index 1 when it opens.
    ''' </summary>
    Public InputAv_C() As String = {"闭合有效", "断开有效"}
    Public InputAv_TW() As String = {"閉合有效", "斷開有效"}
    Public InputAv_E() As String = {"Close to Activate", "Open to Activate"}

    ''' <summary>
    ''' High-temperature shutdown action: index 0 stops at once, and index 1 stops after a
    ''' cooling-down run.
    ''' </summary>
    Public HighTempSD_Action_C() As String = {"立即停机", "散热停机"}
    Public HighTempSD_Action_TW() As String = {"立即停機", "散熱停機"}
    Public HighTempSD_Action_E() As String = {"Immediate Stop", "Cooling Down"}

    ''' <summary>
    ''' Over-current action with three entries, where 0 is warn, 1 is shut down and 2 is a
    ''' cooling-down stop. Unlike Sensor_Action, index 0 here is an active warning rather than "not
    ''' used", so the same index means different things in the two lists.
    ''' </summary>
    Public OverCurrentAction_C() As String = {"警告", "停机", "散热停机"}
    Public OverCurrentAction_TW() As String = {"警告", "停機", "散熱停機"}
    Public OverCurrentAction_E() As String = {"Warn", "Shutdown", "Cooling Down"}


    ''' <summary>
    ''' Nine programmable input functions, prefixed 00 to 08. Index 00 is unused, 03, 06 and 07 are
    ''' reserved, and 08 reuses the input as a level sensor.
    ''' </summary>
    Public Input_C() As String = {"00 未使用", "01 温度高报警输入", "02 油压低报警输入", "03 保留", "04 外部停机报警输入", _
                                  "05 温度过高时散热停机", "06 保留", "07 保留", "08 复用为液位传感器"}
    Public Input_TW() As String = {"00 未使用", "01 溫度高報警輸入", "02 油壓低報警輸入", "03 保留", "04 外部停機報警輸入", _
                                  "05 溫度過高時散熱停機", "06 保留", "07 保留", "08 複用爲液位傳感器"}
    Public Input_E() As String = {"00 Not Used", "01 High Temperature Warning", "02 Low Oil Pressure Warning", "03 Reserved", "04 Shutdown Input", _
                                  "05 WTH STOP by Cool", "06 Reserved", "07 Reserved", "08 Multiplexed as Level Sensor"}


    ''' <summary>
    ''' Ten output functions, prefixed 00 to 09. Indexes 00 to 05 carry the same functions as
    ''' Output_20. From 06 the lists part: 06 is a high-speed output here but closes mains in
    ''' Output_20, and 07 to 09 are reserved.
    ''' </summary>
    Public Output_10_C() As String = {"00 未使用", "01 公共报警输出", "02 得电停机控制", "03 怠速控制", _
                    "04 预热控制", "05 发电合闸输出", "06 高速输出", "07 保留", "08 保留", "09 保留"}
    Public Output_10_TW() As String = {"00 未使用", "01 公共報警輸出", "02 得電停機控制", "03 怠速控制", _
                    "04 預熱控制", "05 發電合閘輸出", "06 高速輸出", "07 保留", "08 保留", "09 保留"}
    Public Output_10_E() As String = {"00 Not Used", "01 Common Alarm", "02 Energise to Stop", "03 Idle Control", _
                    "04 Preheat Control", "05 Gen Close Output", "06 High Speed Output", "07 Reserved", "08 Reserved", "09 Reserved"}

    ''' <summary>
    ''' Twenty-four output functions, prefixed 00 to 23. Indexes 19 to 23 cover the ECU stop, the
    ''' ECU power supply, ECU warning and shutdown alarms, and ECU communication failure. Because
    ''' the prefixes equal the positions, a new function has to be appended at 24 in all three
    ''' arrays to keep existing indexes.
    ''' </summary>
    Public Output_20_C() As String = {"00 未使用", "01 公共报警输出", "02 得电停机控制", "03 怠速控制", "04 预热控制", _
                "05 发电合闸", "06 市电合闸", "07 分闸", "08 升速控制", "09 降速控制", _
                "10 机组运行输出", "11 燃油泵输出", "12 高速控制", "13 系统在自动模式", _
                "14 停机报警输出", "15 音响报警", "16 冷却液加热控制", "17 燃油输出", _
                "18 起动输出", "19 ECU停机", "20 ECU电源", "21 ECU警告报警", "22 ECU停机报警", "23 ECU通信失败"}
    Public Output_20_TW() As String = {"00 未使用", "01 公共報警輸出", "02 得電停機控制", "03 怠速控制", "04 預熱控制", _
                "05 發電合閘", "06 市電合閘", "07 分閘", "08 升速控制", "09 降速控制", _
                "10 機組運行輸出", "11 燃油泵輸出", "12 高速控制", "13 系統在自動模式", _
                "14 停機報警輸出", "15 音響報警", "16 冷却液加熱控制", "17 燃油輸出", _
                "18 起動輸出", "19 ECU停機", "20 ECU電源", "21 ECU警告報警", "22 ECU停機報警", "23 ECU通信失敗"}
    Public Output_20_E() As String = {"00 Not Used", "01 Common Alarm", "02 Energise to Stop", "03 Idle Control", "04 Preheat Control", _
                "05 Close Gen Output", "06 Close Mains Output", "07 Open", "08 Speed Raise Relay", "09 Speed Drop Relay", _
                "10 Run Output", "11 Fuel Pump Control", "12 High Speed Control", "13 Auto Mode", _
                "14 Trip and Stop", "15 Audible Alarm", "16 Heater Control", "17 Fuel On", _
                "18 Start Output", "19 ECU Stop", "20 ECU Power Supply", "21 ECU Warning", "22 ECU Shutdown", "23 ECU Communication Failure"}


    ''' <summary>
    ''' Load state: index 0 runs off load and index 1 on load. StartEvent uses the same pair in its
    ''' remote and scheduled start entries.
    ''' </summary>
    Public DaiZai_C() As String = {"不带载", "带载"}
    Public DaiZai_TW() As String = {"不帶載", "帶載"}
    Public DaiZai_E() As String = {"Off Load", "On Load"}

    ''' <summary>
    ''' Repeat period for a schedule: 0 is monthly, 1 is weekly and 2 is daily.
    ''' </summary>
    Public Cycle_C() As String = {"每月", "每周", "每天"}
    Public Cycle_TW() As String = {"每月", "每周", "每天"}
    Public Cycle_E() As String = {"Monthly", "Weekly", "Daily"}

    ''' <summary>
    ''' Seven weekdays starting with Sunday at 0 and ending with Saturday at 6. This matches the
    ''' numbering of the .NET DayOfWeek enumeration, so CInt(DayOfWeek.Monday), which is 1, selects
    ''' Monday here.
    ''' </summary>
    Public Week_C() As String = {"星期日", "星期一", "星期二", "星期三", "星期四", "星期五", "星期六"}
    Public Week_TW() As String = {"星期日", "星期一", "星期二", "星期三", "星期四", "星期五", "星期六"}
    Public Week_E() As String = {"Sunday", "Monday", "Tuesday", "Wednesday", "Thursday", "Friday", "Saturday"}

    ''' <summary>
    ''' Thirty-one days of the month, where the index is the day number minus one. For example, day
    ''' 21 is index 20, which is "21号" in Chinese and "21st" in English. The English list picks its
    ''' suffixes by hand for 1, 2, 3, 21, 22, 23 and 31.
    ''' </summary>
    Public Day_C() As String = {"1号", "2号", "3号", "4号", "5号", "6号", "7号", "8号", "9号", "10号", _
                                "11号", "12号", "13号", "14号", "15号", "16号", "17号", "18号", "19号", "20号", _
                                "21号", "22号", "23号", "24号", "25号", "26号", "27号", "28号", "29号", "30号", "31号"}
    Public Day_TW() As String = {"1號", "2號", "3號", "4號", "5號", "6號", "7號", "8號", "9號", "10號", _
                               "11號", "12號", "13號", "14號", "15號", "16號", "17號", "18號", "19號", "20號", _
                               "21號", "22號", "23號", "24號", "25號", "26號", "27號", "28號", "29號", "30號", "31號"}
    Public Day_E() As String = {"1st", "2nd", "3rd", "4th", "5th", "6th", "7th", "8th", "9th", "10th", _
                                "11th", "12th", "13th", "14th", "15th", "16th", "17th", "18th", "19th", "20th", _
                                "21st", "22nd", "23rd", "24th", "25th", "26th", "27th", "28th", "29th", "30th", "31st"}

    ''' <summary>
    ''' Twelve month names, where the index is the month number minus one, so month 10 is index 9.
    ''' This trio is declared in a different order (C, E, TW), which has no effect on lookups.
    ''' </summary>
    Public Str_Month_C() As String = {"1月", "2月", "3月", "4月", "5月", "6月", "7月", "8月", "9月", "10月", "11月", "12月"}
    Public Str_Month_E() As String = {"January", "February", "March", "April", "May", "June", "July", "August", "September", "October", "November", "December"}
    Public Str_Month_TW() As String = {"1月", "2月", "3月", "4月", "5月", "6月", "7月", "8月", "9月", "10月", "11月", "12月"}

    ''' <summary>
    ''' Two ways of measuring a maintenance interval: index 0 counts running time and index 1 uses a
    ''' calendar date.
    ''' </summary>
    Public TimeType_C() As String = {"运行时间", "日期"}
    Public TimeType_E() As String = {"Running Time", "Date"}
    Public TimeType_TW() As String = {"運行時間", "日期"}

    ''' <summary>
    ''' Maintenance-due action with the same meaning per index as Sensor_Action: 0 is not used, 1 is
    ''' warn and 2 is shut down.
    ''' </summary>
    Public Maintenance_Action_C() As String = {"无效", "警告", "停机"}
    Public Maintenance_Action_TW() As String = {"無效", "警告", "停機"}
    Public Maintenance_Action_E() As String = {"Not used", "Warn", "Shutdown"}

    ''' <summary>
    ''' Seventy-two messages, in the order of the info_Text enum, so index n is the text for the
    ''' member with value n. An entry that contains vbCrLf breaks into two lines wherever it is
    ''' shown, as at index 12. Entries 15 to 17 surround spaced-out characters with extra spaces,
    ''' and those spaces are part of the stored value.
    ''' </summary>
    Public info_Text_C() As String = {"通讯失败!", _
                                      "读取数据失败!", _
                                      "写入数据失败!", _
                                      "文件类型错误!", _
                                      "打开文件时出错!", _
                                      "提示", _
                                      "警告", _
                                      "错误", _
                                      "读取配置完成!", _
                                      "模块配置写入完成!", _
                                      "通讯故障", _
                                      "已连接", _
                                      "此次操作将会从模块中彻底删除所" & vbCrLf & "有的事件日志,你确信这样做吗?", _
                                      "字符不存在,请选用其它字符!", _
                                       "误差太大,不能写入!", _
                                      " 警 告 报 警 ", _
                                      " 停 机 报 警 ", _
                                      " 跳 闸 报 警 ", _
                                      "关于", _
                                      "同样的设置已经存在输入口", _
                                      "确认将配置写入模块?非专业人员请勿操作!", _
                                      "清除历史记录失败", _
                                      "清除历史记录成功", _
                                      "读取配置数据错误", _
                                      "初始化配置文件不存在,请与厂家联系!", _
                                      "修改", _
                                      "的默认配置后再重新起动!", _
                                      "初始化错误", _
                                      "保存", _
                                      "文件保存成功!", _
                                      "文件不存在", _
                                      "缺少字库文件,请与厂家联系!", _
                                      "保存历史记录成功", _
                                      "没有要保存的内容", _
                                      "此次操作将新建模块,你确信这样做吗?", _
                                      "密码输入不一致!", _
                                      "密码错误,请重新输入!", _
                                      "跳闸不停机", _
                                      "字库不正确,请与厂家联系!", _
                                      "确定要取消?", _
                                      "读历史记录成功", _
                                      "读历史记录失败", _
                                      "开停机事件", _
                                      "停机报警", _
                                      "跳闸停机报警", _
                                      "网络检测失败!", _
                                      "跳闸不停机报警", _
                                      "输入显示内容,如：温度高警告", _
                                      "输入站点信息,如：北城区2号机组.", _
                                      "你确信退出iGMP6吗?", _
                                      "输入传感器名称,如：温度传感器2", _
                                      "已经打开此程序!", _
                                      "打印完毕!", _
                                      "打印发生错误!", _
                                      "用户自定标签中存在以下新的字符,您可以通过USB连接后写入，或者您选择其它字符代替", _
                                      "输入显示内容,如：维护时间到", _
                                      "输入输出备注,如：预热控制", _
                                      "请选择正确的控制器型号", _
                                      "确定传感器公共端是否已接地!", _
                                      "文件错误,请与厂家联系", _
                                      "该型号控制器的测试软件尚未上传,请通知厂商添加!", _
                                       "网络连接超时!", _
                                       "输入显示内容,如：母排合闸失败", _
                                       "跳闸报警", _
                                       "模块状态", _
                                      "输入控制器描述", _
                                      "确定删除该曲线吗?", _
                                      "请输入曲线名称", _
                                      "该点的X坐标值不能小于前一个坐标点", _
                                      "确定删除吗?", _
                                      "图片只能通过USB连接后写入", _
                                      "通讯已连接，是否读取配置?"}
    ''' <summary>
    ''' Traditional Chinese versions of the same 72 messages at the same positions as info_Text_C
    ''' and the enum. A message added to one array must go to the same index here.
    ''' </summary>
    Public info_Text_TW() As String = {"通訊失敗!", _
                                      "讀取數據失敗!", _
                                      "寫入數據失敗!", _
                                      "文件類型錯誤!", _
                                      "打開文件時出錯!", _
                                      "提示", _
                                      "警告", _
                                      "錯誤", _
                                      "讀取配置完成!", _
                                      "模塊配置寫入完成!", _
                                      "通訊故障", _
                                      "已連接", _
                                      "此次操作將會從模塊中徹底删除所" & vbCrLf & "有的事件日志,你確信這樣做嗎?", _
                                      "字符不存在,請選用其它字符!", _
                                       "誤差太大,不能寫入!", _
                                      " 警 告 報 警 ", _
                                      " 停 機 報 警 ", _
                                      " 跳 閘 報 警 ", _
                                      "關于", _
                                      "同樣的設置已經存在輸入口", _
                                      "確認將配置寫入模塊?非專業人員請勿操作!", _
                                      "清除歷史記錄失敗", _
                                      "清除歷史記錄成功", _
                                      "讀取配置數據錯誤", _
                                      "初始化配置文件不存在,請與廠家聯繫!", _
                                      "修改", _
                                      "的默認配置後再重新起動!", _
                                      "初始化錯誤", _
                                      "保存", _
                                      "文件保存成功!", _
                                      "文件不存在", _
                                      "缺少字庫文件,請與廠家聯繫!", _
                                      "保存歷史記錄成功", _
                                      "沒有要保存的內容", _
                                      "此次操作將新建模塊,你確信這樣做嗎?", _
                                      "密碼輸入不一致!", _
                                      "密碼錯誤,請重新輸入!", _
                                      "跳閘不停機", _
                                      "字庫不正確,請與廠家聯繫!", _
                                      "確定要取消?", _
                                      "讀歷史記錄成功", _
                                      "讀歷史記錄失敗", _
                                      "開停機事件", _
                                      "停機報警", _
                                      "跳閘停機報警", _
                                      "網絡檢測失敗!", _
                                      "跳閘不停機報警", _
                                      "輸入顯示內容,如：溫度高警告", _
                                      "輸入站點信息,如：北城區2號機組.", _
                                      "你確信退出iGMP6嗎?", _
                                      "輸入傳感器名稱,如：溫度傳感器2", _
                                      "已經打開此程序!", _
                                      "打印完畢!", _
                                      "打印發生錯誤!", _
                                      "用戶自定標簽中存在以下新的字符,您可以通過USB連接後寫入，或者您選擇其它字符代替", _
                                      "輸入顯示內容,如：維護時間到", _
                                      "輸入輸出備注,如：預熱控制", _
                                      "請選擇正確的控制器型號", _
                                      "確定傳感器公共端是否已接地!", _
                                      "文件錯誤,請聯繫廠家", _
                                      "該型號控制器的測試軟件尚未上傳,請通知廠商添加!", _
                                       "網絡連接超時!", _
                                       "輸入顯示內容,如：母排合閘失敗", _
                                       "跳閘報警", _
                                       "模塊狀態", _
                                       "輸入控制器描述", _
                                       "確定刪除該曲綫嗎?", _
                                       "請輸入曲綫名稱", _
                                       "該點的X座標值不能小於前一個座標點", _
                                       "確定刪除嗎?", _
                                       "圖片只能通過USB連接後寫入", _
                                       "通訊已連接，是否讀取配置?"}
    ''' <summary>
    ''' English versions at the same 72 positions. For example, info_Text.警告报警 has value 15 and
    ''' selects " WARNING ". Some English messages carry more vbCrLf breaks than the Chinese ones,
    ''' such as the three-line text at index 12, so the line count of a message depends on the
    ''' language.
    ''' </summary>
    Public info_Text_E() As String = {"The communication failure!", _
                                      "Read data failure!", _
                                      "The download data failure!", _
                                      "Document type mistake!", _
                                      "An error occurs as the document is opened!", _
                                      "Info", _
                                      "Warn", _
                                      "Error", _
                                      "Read configuration completed!", _
                                      "Write configuration completed!", _
                                      "COM Err", _
                                      "COM OK", _
                                      "This time operation will from delete all " & vbCrLf & "clearance logs thoroughly in the module, " & vbCrLf & "do you make sure to do like this?", _
                                      "Character does not exist, please choose other characters!", _
                                      "The error is too big so it can not write!", _
                                      " WARNING ", _
                                       " SHUTDOWN ", _
                                      " ELECTRICAL TRIP ", _
                                      "About", _
                                      "The options of the same hases already exist to input.", _
                                      "Are you sure to write the configuration in the module? " & vbCrLf & "Please don't operate if you are unprofessional!", _
                                      "Clear eventLog failure!", _
                                      "Clear eventLog complete!", _
                                      "Read config data failure!", _
                                      "The config docunment doesn't exist,please contact the manufacturer!", _
                                      "After Modify", _
                                      "Default config restart!", _
                                      "Initialize err", _
                                      "Save", _
                                      "Save complete!", _
                                      "The document doesn't exist", _
                                      "The GB document doesn't exist,please contact the manufacturer!", _
                                      "Save eventLog complete", _
                                      "Nothing to save!", _
                                      "This operation will make new module,do you make sure to do like this?", _
                                      "Two input anticoincidence!", _
                                      "The password wrong,please enter again!", _
                                      "Trip not Stop", _
                                      "The fonts err,please contact the manufacturer!", _
                                      "Are you make sure to cancel?", _
                                      "Read event log complete!", _
                                      "Read event log failure!", _
                                      "Start Stop", _
                                      "Shutdown", _
                                      "Trip and Stop", _
                                      "Network detect is failed!", _
                                      " ELECTRICAL TRIP NOT SHUTDOWN", _
                                      "Enter remarks(e.g. High Temperature Warn).", _
                                      "Input description as:North Urban Area Generator Set Two.", _
                                      "Do you make sure to exit the iGMP6?", _
                                      "Enter the sensor name(e.g. Temperature Sensor 2).", _
                                      "A previous instance of this application is already opened!", _
                                      "Print Success!", _
                                      "Print Error!", _
                                      "User defined labels of the following new characters, you can write " & vbCrLf & "through USB connection, or you choose another character instead of.", _
                                      "Input display string as:Maintenance Time.", _
                                      "Input output remark,as:Preheat", _
                                      "Please select the suitable model", _
                                      "Ensure sensor COM was soundly grounded!", _
                                      "File error,please contact the manufacturer", _
                                      "The module's test software has not been upload yet.", _
                                       "Network Timeout", _
                                       "Enter remarks(e.g. Bus Closed Failure).", _
                                       "Trip Alarm", _
                                       "Module Status", _
                                        "Input display string", _
                                        "Confirmed to delete?", _
                                      "Please input curve name", _
                                      "X coordinate value of the point is not less than the previous", _
                                      "Confirmed to delete?", _
                                      "Picture only can be written in via USB connection.", _
                                      "Communication has been connected." & vbCrLf & "Read the configuration or not?"}

    ''' <summary>
    ''' Twenty shutdown alarm events. The texts repeat, in the same order, those split across
    ''' ShutDown1, ShutDown2 and the last four slots of ShutDown3. Some entries end in a trailing
    ''' space, such as index 5 and 6 in Chinese and 1, 3 and 8 in English, so a text comparison
    ''' against them must include that space.
    ''' </summary>
    Public EventShutDown_C() As String = {"紧急停机报警", "超速报警停机", "欠速报警停机", "速度信号丢失报警停机", "发电过频报警停机", "发电欠频报警停机 ", _
        "发电过压报警停机 ", "发电欠压报警停机", "发电过流报警停机", "起动失败报警停机", "高温报警停机", "低油压报警停机", "无发电报警停机", "输入口报警停机", _
         "低燃油位报警停机", "低冷却液位报警停机", _
         "温度传感器开路停机", "油压传感器开路停机", _
         "维护时间到停机", "过功率停机报警"}
    Public EventShutDown_TW() As String = {"緊急停機報警", "超速報警停機", "欠速報警停機", "速度信號丟失報警停機", "發電過頻報警停機", "發電欠頻報警停機 ", _
        "發電過壓報警停機 ", "發電欠壓報警停機", "發電過流報警停機", "起動失敗報警停機", "高溫報警停機", "低油壓報警停機", "無發電報警停機", "輸入口報警停機", _
         "低燃油位報警停機", "低冷却液位報警停機", _
         "溫度傳感器開路停機", "油壓傳感器開路停機", _
         "維護時間到停機", "過功率停機報警"}
    Public EventShutDown_E() As String = {"Emergency Stop Alarm", _
                                             "Over Speed Alarm ", "Under Speed Alarm", "Lost Speed Alarm ", "Gens Over Freq Alarm", "Gens Under Freq Alarm", _
                                             "Gens Over Volt Alarm", "Gens Under Volt Alarm", "Gens Over Current Alarm ", "Failed to Start Alarm", "High Temp Alarm", _
                                             "Low Pressure Alarm", "No Gens Freq Alarm", "Input Shutdown Alarm", "Fuel Level Alarm", "Coolant Level Alarm", "TempSensor Open Alarm", _
                                             "Oil Sensor Open Alarm", "Maintenance Shutdown", "Over Power Shutdown"}

    ''' <summary>
    ''' Nine start and stop events: 0 and 1 are manual start and stop, 2 is an automatic stop, 3 and
    ''' 4 are remote starts off and on load, 5 and 6 are mains-related starts, and 7 and 8 are
    ''' scheduled starts off and on load.
    ''' </summary>
    Public StartEvent_C() As String = {"手动开机", "手动停机", "自动停机", "远端不带载开机", _
                                       "远端带载开机", "模拟市电异常开机", "市电异常开机", "调度不带载开机", "调度带载开机"}
    Public StartEvent_TW() As String = {"手動開機", "手動停機", "自動停機", "遠端不帶載開機", _
                                       "遠端帶載開機", "模擬市電异常開機", "市電异常開機", "調度不帶載開機", "調度帶載開機"}
    Public StartEvent_E() As String = {"Manual Start", "Manual Stop", "Auto Stop", "Remote Start Off Load", _
                                       "Remote Start On Load", "Aux Mains Abnormal", "Mains Fail Start", "Scheduled Run Off Load", "Scheduled Run On Load"}

    ''' <summary>
    ''' Entries 0 to 7 of EventShutDown in the same order, while ShutDown2 holds entries 8 to 15.
    ''' EventShutDown index i is therefore ShutDown1(i) for i below 8 and ShutDown2(i - 8) from 8 to
    ''' 15. For example, 10, high temperature, is ShutDown2(2).
    ''' </summary>
    Public ShutDown1_C() As String = {"紧急停机报警", "超速报警停机", "欠速报警停机", "速度信号丢失报警停机", "发电过频报警停机", "发电欠频报警停机 ", _
        "发电过压报警停机 ", "发电欠压报警停机"}
    Public ShutDown1_TW() As String = {"緊急停機報警", "超速報警停機", "欠速報警停機", "速度信號丟失報警停機", "發電過頻報警停機", "發電欠頻報警停機 ", _
        "發電過壓報警停機 ", "發電欠壓報警停機"}
    Public ShutDown1_E() As String = {"Emergency Stop Alarm", "Over Speed Alarm ", "Under Speed Alarm", "Lost Speed Alarm ", "Gens Over Freq Alarm", "Gens Under Freq Alarm", _
                                             "Gens Over Volt Alarm", "Gens Under Volt Alarm"}
    Public ShutDown2_C() As String = {"发电过流报警停机", "起动失败报警停机", "高温报警停机", "低油压报警停机", "无发电报警停机", "输入口报警停机", _
                                       "低燃油位报警停机", "低冷却液位报警停机"}
    Public ShutDown2_TW() As String = {"發電過流報警停機", "起動失敗報警停機", "高溫報警停機", "低油壓報警停機", "無發電報警停機", "輸入口報警停機", _
                                       "低燃油位報警停機", "低冷却液位報警停機"}
    Public ShutDown2_E() As String = {"Gens Over Current Alarm ", "Failed to Start Alarm", "High Temp Alarm", "Low Pressure Alarm", "No Gens Freq Alarm", "Input Shutdown Alarm", _
                                       "Fuel Level Alarm", "Coolant Level Alarm"}


    ''' <summary>
    ''' The first four slots hold mode states (test, auto, manual, stop) and the last four repeat
    ''' EventShutDown entries 16 to 19. For i from 16 to 19, EventShutDown(i) equals ShutDown3(i -
    ''' 12), so 18, maintenance due, is ShutDown3(6).
    ''' </summary>
    Public ShutDown3_C() As String = {"系统在测试模式", "系统在自动模式", "系统在手动模式", "系统在停机模式", _
         "温度传感器开路停机", "油压传感器开路停机", "维护时间到停机", "过功率停机报警"}
    Public ShutDown3_TW() As String = {"系統在測試模式", "系統在自動模式", "系統在手動模式", "系統在停機模式", _
         "溫度傳感器開路停機", "油壓傳感器開路停機", "維護時間到停機", "過功率停機報警"}
    Public ShutDown3_E() As String = {"Test Mode", "Auto Mode", "Manual Mode", "Stop Mode", _
         "TempSensor Open Alarm", "Oil Sensor Open Alarm", "Maintenance Shutdown", "Over Power Shutdown"}

#Region "-------警告报警事件-------"

    ''' <summary>
    ''' First group of eight warning alarms, from high temperature at index 0 to battery
    ''' over-voltage at index 7.
    ''' </summary>
    Public Alarm1_C() As String = {"高温警告", "低油压警告", "发电过流警告", "停机失败警告", "燃油位低警告", _
                                   "充电失败警告", "电池欠压警告", "电池过压警告"}
    Public Alarm1_TW() As String = {"高溫警告", "低油壓警告", "發電過流警告", "停機失敗警告", "燃油位低警告", _
                                   "充電失敗警告", "電池欠壓警告", "電池過壓警告"}
    Public Alarm1_E() As String = {"High Temperature Warn", "Low Pressure Warn", "Gens Over Current Warn", "Failed to Stop Warn", "Fuel Level Warn", _
                               "Failed to Charge Warn", "Under Battery Warn", "Over Battery Warn"}

    ''' <summary>
    ''' Second group of eight warning alarms. Index 6 is the charger input failure, which is a
    ''' separate alarm from the charge failure at Alarm1 index 5, as the English "Failed to Charge
    ''' IN" shows.
    ''' </summary>
    Public Alarm2_C() As String = {"输入口警告", "速度信号丢失警告", "低冷却液位警告", "温度传感器开路警告", "油压传感器开路警告", _
                            "维护时间到警告", "充电器充电失败警告", "过功率警告"}
    Public Alarm2_TW() As String = {"輸入口警告", "速度信號丟失警告", "低冷却液位警告", "溫度傳感器開路警告", "油壓傳感器開路警告", _
                            "維護時間到警告", "充電器充電失敗警告", "過功率警告"}
    Public Alarm2_E() As String = {"Input Warn", "Lost Speed Warn", "Coolant Level Warn", "Temp Sensor Open Warn", "Oil Sensor  Open Warn", _
                            "Maintenance Warn", "Failed to Charge IN", "Over Power Warn"}
#End Region

    ''' <summary>
    ''' Fifteen generator states in running order. Index 0 is at rest, 1 to 7 step through the start
    ''' sequence (preheat, fuel, cranking, crank rest, safety delay, idle, warm-up), 8 waits for
    ''' load and 9 is normal running. Indexes 10 to 13 step through stopping, and 14 is failure to
    ''' stop.
    ''' </summary>
    Public GensStatus_C() As String = {"待机", "开机预热延时", "燃油输出", "正在起动", "起动间隔延时", "安全运行延时", _
         "开机怠速延时", "开机暖机延时", "机组等待带载", "机组正常运行", "停机散热延时", "停机怠速延时", _
     "得电停机延时", "等待机组停稳", "机组停机失败"}
    Public GensStatus_TW() As String = {"待機", "開機預熱延時", "燃油輸出", "正在起動", "起動間隔延時", "安全運行延時", _
         "開機怠速延時", "開機暖機延時", "機組等待帶載", "機組正常運行", "停機散熱延時", "停機怠速延時", _
     "得電停機延時", "等待機組停穩", "機組停機失敗"}
    Public GensStatus_E() As String = {"At Rest", "Preheat Time", "Fuel Output", "Cranking", "Crank Rest", "Safe Time", _
"Start Idle", "Start Warm Up", "Gens Waiting Load", "Gens Normal Running", "Cooling Time", "Stop Idle", _
     "ETS Hold Time", "Wait Stop", "Failed to Stop"}

End Module
