''' <summary>
''' Holds the display text for a generator controller's settings, states, events and alarms. Most
''' lists appear three times as parallel String arrays: _C in simplified Chinese, _TW in traditional
''' Chinese and _E in English. A few unsuffixed lists, such as the baud rates, serve all three
''' languages. A setting, state or event code is a zero-based index, so one integer means the same
''' thing in whichever language variant is read. The enums _Action, info_Text and AlarmEnum name
''' those indexes for the Action, info_Text and AlarmStr lists. Every member is a Public field of a
''' Module, so there is one shared, writable copy per process, set up before first use, and there
''' are no methods or call order to keep.
''' </summary>
Module ParaSet_9400N

#Region "控制器名称"
    ''' <summary>
    ''' Names the six protection responses by code. 无=0, 警告=1, 闭锁=2, 跳闸=3, 跳闸停机=4 and 报警停机=5,
    ''' counting up by one from zero because no member after the first sets a value. These codes are
    ''' positions in Action_C, Action_TW and Action_E. For example, _Action.跳闸停机 converted to
    ''' Integer gives 4, and Action_E(4) reads "Trip and Stop".
    ''' </summary>
    Public Enum _Action
        无
        警告
        闭锁
        跳闸
        跳闸停机
        报警停机
    End Enum

    ''' <summary>
    ''' Short labels for the six responses in _Action order: none, warning, block, trip, trip and
    ''' stop, shutdown. Index with the response code 0 to 5. Any other value used as an index raises
    ''' IndexOutOfRangeException, so a code read from a device must be within 0..5 before lookup.
    ''' </summary>
    Public Action_C() As String = {"无", "警告", "闭锁", "跳闸", "跳闸停机", "报警停机"}
    ''' <summary>
    ''' Traditional-Chinese counterpart of Action_C; the same index gives the same response, e.g.
    ''' (2) is the block response in both.
    ''' </summary>
    Public Action_TW() As String = {"無", "警告", "閉鎖", "跳閘", "跳閘停機", "報警停機"}
    ''' <summary>
    ''' English counterpart; at any code 0 to 5 the three arrays name the same response, so the
    ''' chosen language never changes which response a code means.
    ''' </summary>
    Public Action_E() As String = {"None", "Warning", "Block", "Trip", "Trip and Stop", "Shutdown"}

    ''' <summary>
    ''' A second, wordier set for the same six codes. From index 3 onward the Chinese texts add 报警
    ''' (alarm), so index 4 reads 跳闸停机报警 here but 跳闸停机 in Action_C. Text taken from this set
    ''' therefore reads as an alarm name rather than a setting value.
    ''' </summary>
    Public ActionStr_C() As String = {"无", "警告", "闭锁", "跳闸报警", "跳闸停机报警", "停机报警"}
    Public ActionStr_TW() As String = {"無", "警告", "閉鎖", "跳閘報警", "跳閘停機報警", "停機報警"}
    ''' <summary>
    ''' The English entries are word for word the same as Action_E; only the two Chinese sets differ
    ''' between Action and ActionStr.
    ''' </summary>
    Public ActionStr_E() As String = {"None", "Warning", "Block", "Trip", "Trip and Stop", "Shutdown"}

    ''' <summary>
    ''' Two-choice response list whose indexes 0 (none) and 1 (warning) carry the same meanings as
    ''' _Action codes 0 and 1. A value picked here is therefore also a valid _Action code.
    ''' </summary>
    Public ActionType_C() As String = {"无", "警告"}
    Public ActionType_TW() As String = {"無", "警告"}
    Public ActionType_E() As String = {"None", "Warning"}

    ''' <summary>
    ''' Two sources by index: 0 is the controller itself, 1 is the ECU. The ECU text is identical in
    ''' all three languages.
    ''' </summary>
    Public ChargerSelect_C() As String = {"控制器", "ECU"}
    Public ChargerSelect_TW() As String = {"控制器", "ECU"}
    Public ChargerSelect_E() As String = {"Controller", "ECU"}

    ''' <summary>
    ''' Three modes by index: 0 stop, 1 manual, 2 auto. The same stop, manual and auto wording
    ''' returns in State_Change and in Output codes 230, 231 and 233.
    ''' </summary>
    Public SDModule_C() As String = {"停机模式", "手动模式", "自动模式"}
    Public SDModule_TW() As String = {"停機模式", "手動模式", "自動模式"}
    Public SDModule_E() As String = {"Stop Mode", "Manual Mode", "Auto Mode"}

    ''' <summary>
    ''' Two positions by index: 0 the load side, 1 the generator side.
    ''' </summary>
    Public HGQWZ_C() As String = {"负载", "发电"}
    Public HGQWZ_TW() As String = {"負載", "發電"}
    Public HGQWZ_E() As String = {"Load", "Generator"}

    ''' <summary>
    ''' Display-language choices: 0 simplified Chinese, 1 English, 2 other. Even the
    ''' traditional-Chinese set names simplified Chinese at index 0, because each entry names an
    ''' option rather than the language currently on screen.
    ''' </summary>
    Public Language_C() As String = {"简体中文", "英文", "其他"}
    Public Language_TW() As String = {"簡體中文", "英文", "其他"}
    Public Language_E() As String = {"Chinese", "English", "Other"}

    ''' <summary>
    ''' Wiring systems by index: 0 three-phase four-wire, 1 three-phase three-wire, 2 two-phase
    ''' three-wire, 3 single-phase. The bracketed wiring code, such as 3P4W, is carried unchanged in
    ''' every language.
    ''' </summary>
    Public MainsType_C() As String = {"3相4线(3P4W)", "3相3线(3P3W)", "2相3线(2P3W)", "单相(1P2W)"}
    Public MainsType_TW() As String = {"3相4綫(3P4W)", "3相3綫(3P3W)", "2相3綫(2P3W)", "單相(1P2W)"}
    Public MainsType_E() As String = {"3 Phase,4 Wire(3P4W)", "3 Phase,3 Wire(3P3W)", "2 Phase,3 Wire(2P3W)", "Single Phase,2 Wire(1P2W)"}

    ''' <summary>
    ''' Mains handling by index: 0 disabled, 1 AMF, 2 display only. AMF stays untranslated in both
    ''' Chinese sets.
    ''' </summary>
    Public MainsOption_C() As String = {"不使能", "AMF", "仅显示"}
    Public MainsOption_TW() As String = {"不使能", "AMF", "僅顯示"}
    Public MainsOption_E() As String = {"Disable", "AMF", "Display only"}

    ''' <summary>
    ''' Index 0 means check and 1 means no check. This is the reverse of Enable_C, where 0 is
    ''' disabled and 1 enabled, so the two lists cannot be swapped for the same stored value.
    ''' </summary>
    Public GensOption_C() As String = {"检测", "不检测"}
    Public GensOption_TW() As String = {"檢測", "不檢測"}
    Public GensOption_E() As String = {"Check", "No Check"}

    ''' <summary>
    ''' Delay curve by index: 0 definite (fixed) time, 1 inverse definite minimum time, where the
    ''' delay shortens as the fault grows. Only the English entry spells out the IDMT abbreviation.
    ''' </summary>
    Public DelayType_C() As String = {"定时限延时", "反时限延时"}
    Public DelayType_TW() As String = {"定時限延時", "反時限延時"}
    Public DelayType_E() As String = {"Definite Time", "IDMT(Inverse Definite Minimum Time)"}

    ''' <summary>
    ''' Screen theme choices by index: 0 default, 1 OEM plant, 2 terminal user.
    ''' </summary>
    Public UserPageSelect_C() As String = {"默认主题", "OEM工厂主题", "终端用户主题"}
    Public UserPageSelect_TW() As String = {"默認主題", "OEM工廠主題", "終端用戶主題"}
    Public UserPageSelect_E() As String = {"Default Theme", "OEM Plant Theme", "Terminal Users Theme"}

    ''' <summary>
    ''' Indexed 0 temperature sensor, 1 flexible sensor 1, 2 flexible sensor 2; the English set
    ''' calls the programmable sensors "Flexible".
    ''' </summary>
    Public AssociatedSensor_C() As String = {"温度传感器", "可编程传感器1", "可编程传感器2"}                    '油机号码对应的传感器名称
    Public AssociatedSensor_TW() As String = {"溫度傳感器", "可編程傳感器1", "可編程傳感器2"}
    Public AssociatedSensor_E() As String = {"Temperature Sensor", "Flexible Sensor 1", "Flexible Sensor 2"}

    ''' <summary>
    ''' Server choices by index: 0 and 1 are two preset platforms named in the text, and 2 is a
    ''' user-configured server.
    ''' </summary>
    Public ServerSet_C() As String = {"特云数智", "智云平台", "自定义"}
    Public ServerSet_TW() As String = {"特云數智", "智云平台", "自定義"}
    Public ServerSet_E() As String = {"TEYUN", "NorleNix Cloud", "User Configured"}


    ''' <summary>
    ''' Sixteen engine sequence states, 0 to 15, in the order a start and stop runs. They are: at
    ''' rest, pre-heat, fuel on, cranking, crank rest, safety on, start idle, warming up, waiting
    ''' for load, normal running (9), cooling down, stop idle, energise-to-stop hold, wait for stop,
    ''' fail to stop, and the after-stop delay (15).
    ''' </summary>
    Public EngState_C() As String = {"待机", "预热延时", "燃油输出", "起动延时", "起动间隔", "安全延时", "开机怠速", "高速暖机", "准备带载", "正常运行", "高速散热", "停机怠速", "得电停机", "等待停稳", "停机失败", "停稳后延时"}
    Public EngState_TW() As String = {"待機", "預熱延時", "燃油輸出", "起動延時", "起動間隔", "安全延時", "開機怠速", "高速暖機", "準備帶載", "正常運行", "高速散熱", "停機怠速", "得電停機", "等待停穩", "停機失敗", "停穩後延時"}
    ''' <summary>
    ''' GensStatus_E lists the first fifteen of these states in the same order with longer wording.
    ''' Only this set has the after-stop entry at index 15.
    ''' </summary>
    Public EngState_E() As String = {"At Rest", "Pre-heating", "Fuel On", "Cranking", "Crank Rest", "Safety On", "Start Idle", "Warming Up", "Waiting for Load", "Normal Running", "Cooling Down", "Stop Idle", "ETS Hold", "Wait For Stop", "Failed To Stop", "After Stop"}

    ''' <summary>
    ''' Transfer-switch states for the synchronising case, 0 to 14. The order is: load off, the
    ''' generator synchronise/close/open path (1–6), a parallel delay (7), the mains path (8–13) and
    ''' a transfer rest (14).
    ''' </summary>
    Public ATSStateSync_C() As String = {"负载断开", "发电正在同步", "发电合闸延时", "等待发电合闸", "发电带载", "发电分闸延时", "等待发电分闸", "并联延时", "市电正在同步", "市电合闸延时", "等待市电合闸", "市电带载", "市电分闸延时", "等待市电分闸", "开关转换延时"}
    Public ATSStateSync_TW() As String = {"負載斷開", "發電正在同步", "發電合閘延時", "等待發電合閘", "發電帶載", "發電分閘延時", "等待發電分閘", "幷聯延時", "市電正在同步", "市電合閘延時", "等待市電合閘", "市電帶載", "市電分閘延時", "等待市電分閘", "開關轉換延時"}
    Public ATSStateSync_E() As String = {"Load Off", "Gen Synchronizing", "Gens Closing", "Wait Gens Close", "Gen Closed", "Opening Gen", "Wait for Gen Opened", "Parallel Delay", "Mains Synchronizing", "Mains Closing", "Wait Mains Close", "Mains Closed", "Opening Mains", "Wait for Mains Opened", "Transfer Rest"}

    ''' <summary>
    ''' Transfer-switch states without synchronising, 0 to 10, ordered differently from
    ''' ATSStateSync: here 1 is mains closed, 2 generator closed and 10 OK. A code from one list
    ''' does not name the same state in the other. For example, 4 is 开关转换延时 (transfer rest) here but
    ''' 发电带载 (generator closed) in ATSStateSync_C.
    ''' </summary>
    Public ATSState_C() As String = {"负载断开", "市电合闸", "发电合闸", "分闸延时", "开关转换延时", "市电合闸延时", "发电合闸延时", "等待分闸", "等待发电合闸", "等待市电合闸", "正常"}
    Public ATSState_TW() As String = {"負載斷開", "市電合閘", "發電合閘", "分閘延時", "開關轉換延時", "市電合閘延時", "發電合閘延時", "等待分閘", "等待發電合閘", "等待市電合閘", "正常"}
    Public ATSState_E() As String = {"Load Off", "Mains Closed ", "Gen Closed", "Opening", "Transfer Rest", "Closing Mains", "Closing Gen", "Wait for Opened", "Wait for Gen Closed", "Wait for Mains Closed", "OK"}

    ''' <summary>
    ''' Remote start/stop timer state by index: 0 none, 1 start delay running, 2 return (stop) delay
    ''' running. The English word for index 0 is "Invalid" rather than "None".
    ''' </summary>
    Public RemoteState_C() As String = {"无", "开机延时", "停机延时"}
    Public RemoteState_TW() As String = {"無", "開機延時", "停機延時"}
    Public RemoteState_E() As String = {"Invalid", "Start Delay", "Return Delay"}

    ''' <summary>
    ''' Mains supervision states by index: 0 mains OK, 1 normal delay, 2 abnormal, 3 abnormal delay.
    ''' Even indexes are settled states, and each odd index is the delay that precedes the settled
    ''' state just before it.
    ''' </summary>
    Public MainsState_C() As String = {"市电正常", "市电正常延时", "市电异常", "市电异常延时"}
    Public MainsState_TW() As String = {"市電正常", "市電正常延時", "市電異常", "市電異常延時"}
    Public MainsState_E() As String = {"Mains OK", "Normal Delay", "Mains Abnormal", "Abnormal Delay"}

    ''' <summary>
    ''' The digit at the start of each entry equals its index (0 resistance, 1 current, 2 voltage),
    ''' so the stored code can be read straight off the text.
    ''' </summary>
    Public Sensor_Out_Type_C() As String = {"0 电阻型", "1 电流型", "2 电压型"}          '输出口的类型
    Public Sensor_Out_Type_TW() As String = {"0 電阻型", "1 電流型", "2 電壓型"}
    Public Sensor_Out_Type_E() As String = {"0 Resistance", "1 Current", "2 Voltage"}

    ''' <summary>
    ''' Index 0 means the input is not used; 1 is temperature, 2 pressure and 3 level.
    ''' </summary>
    Public Sensor_Type_C() As String = {"不使用", "温度传感器", "压力传感器", "液位传感器"}                                        '传感器的类型
    Public Sensor_Type_TW() As String = {"不使用", "溫度傳感器", "壓力傳感器", "液位傳感器"}
    Public Sensor_Type_E() As String = {"None", "Temperature Sensor", "Pressure Sensor", "Level Sensor"}

    ''' <summary>
    ''' Unlike _Action, warning comes first here: 0 warning, 1 shutdown, 2 none. Reading an _Action
    ''' code against this list shifts its meaning; for example, _Action.无 (0) would read as warning.
    ''' </summary>
    Public Sensor_Action_C() As String = {"警告", "报警停机", "无"}
    Public Sensor_Action_TW() As String = {"警告", "報警停機", "無"}
    Public Sensor_Action_E() As String = {"Warning", "Shutdown", "None"}

    ''' <summary>
    ''' Input polarity by index: 0 means the input is active when its contact closes, 1 when it
    ''' opens.
    ''' </summary>
    Public InputAv_C() As String = {"闭合有效", "断开有效"}
    Public InputAv_TW() As String = {"閉合有效", "斷開有效"}
    Public InputAv_E() As String = {"Close to Activate", "Open to Activate"}
    ''' <summary>
    ''' When an input is evaluated, by index: 0 from the end of the safety-on delay, 1 from the
    ''' start of cranking, 2 at all times, 3 never.
    ''' </summary>
    Public InputRanage_C() As String = {"安全延时后有效", "起动开始有效", "一直有效", "无效"}
    Public InputRanage_TW() As String = {"安全延時後有效", "起動開始有效", "一直有效", "無效"}
    Public InputRanage_E() As String = {"From Safety On", "From Starting", "Always", "Never"}
    ''' <summary>
    ''' Response to a high-temperature shutdown by index: 0 stop at once, 1 stop by way of cooling
    ''' down, the state named at EngState index 10.
    ''' </summary>
    Public HighTempSD_Action_C() As String = {"立即停机", "散热停机"}
    Public HighTempSD_Action_TW() As String = {"立即停機", "散熱停機"}
    Public HighTempSD_Action_E() As String = {"Immediate Stop", "Cooling Down"}
    ''' <summary>
    ''' Relay contact form by index: 0 normally open, 1 normally closed; the English texts shorten
    ''' these to "Open" and "Close".
    ''' </summary>
    Public OutputType_C() As String = {"常开输出", "常闭输出"}
    Public OutputType_TW() As String = {"常開輸出", "常閉輸出"}
    Public OutputType_E() As String = {"Open", "Close"}
    ''' <summary>
    ''' Output sense by index: 0 closes the contact while the condition is inactive, 1 while it is
    ''' active. The English texts give only "Invalid" and "Valid".
    ''' </summary>
    Public Av_C() As String = {"无效时闭合", "有效时闭合"}
    Public Av_TW() As String = {"無效時閉合", "有效時閉合"}
    Public Av_E() As String = {"Invalid", "Valid"}
    ''' <summary>
    ''' Load flag by index: 0 off load, 1 on load. The same on-load/off-load split appears in Input
    ''' codes 28/29 and StartEvent codes 3/4.
    ''' </summary>
    Public DaiZai_C() As String = {"不带载", "带载"}
    Public DaiZai_TW() As String = {"不帶載", "帶載"}
    Public DaiZai_E() As String = {"Off Load", "On Load"}
    ''' <summary>
    ''' Maintenance timing basis by index: 0 running hours, 1 calendar date. The English array is
    ''' declared before the traditional-Chinese one here, which has no effect because each field is
    ''' reached by name.
    ''' </summary>
    Public TimeType_C() As String = {"运行时间", "日期"}
    Public TimeType_E() As String = {"Running Time", "Date"}
    Public TimeType_TW() As String = {"運行時間", "日期"}
    ''' <summary>
    ''' Maintenance-due response by index: 0 warning, 1 shutdown, 2 trip and stop. In _Action,
    ''' warning is 1, so these three codes are not _Action codes.
    ''' </summary>
    Public Maintenance_Action_C() As String = {"警告", "报警停机", "跳闸停机"}
    Public Maintenance_Action_TW() As String = {"警告", "報警停機", "跳閘停機"}
    Public Maintenance_Action_E() As String = {"Warning", "Shutdown", "Trip And Stop"}
    ''' <summary>
    ''' Load-related response: indexes 0 to 2 match Maintenance_Action (warning, shutdown, trip and
    ''' stop), and 3 adds tripping without stopping the engine.
    ''' </summary>
    Public Load_Action_C() As String = {"警告", "报警停机", "跳闸停机", "跳闸不停机"}
    Public Load_Action_TW() As String = {"警告", "報警停機", "跳閘停機", "跳閘不停機"}
    Public Load_Action_E() As String = {"Warning", "Shutdown", "ELE Trip", "Trip"}

    ''' <summary>
    ''' Role in a multi-set system by index: 0 standby (Obey), 1 master.
    ''' </summary>
    Public Master_Obey_C() As String = {"备机", "主机"}
    Public Master_Obey_TW() As String = {"備機", "主機"}
    Public Master_Obey_E() As String = {"Obey", "Master"}
    ''' <summary>
    ''' Link choice by index: 0 the second CAN port, 1 the second RS485 port. All three language
    ''' arrays hold identical text, so the chosen language makes no difference for this list.
    ''' </summary>
    Public Master_Com_C() As String = {"CAN(2)", "RS485(2)"}
    Public Master_Com_TW() As String = {"CAN(2)", "RS485(2)"}
    Public Master_Com_E() As String = {"CAN(2)", "RS485(2)"}
    ''' <summary>
    ''' Two choices, 0 none and 1 warning, equal in content to ActionType. It is a separate array
    ''' object, so writing to one at run time leaves the other unchanged.
    ''' </summary>
    Public Action_AsyCheck_C() As String = {"无", "警告"}
    Public Action_AsyCheck_TW() As String = {"無", "警告"}
    Public Action_AsyCheck_E() As String = {"None", "Warning"}
    ''' <summary>
    ''' Indexed 0 none, 1 warning, 2 trip without stop. Index 2 carries the meaning that Action has
    ''' at index 3, while Action's index 2 is block.
    ''' </summary>
    Public Action_ModelLess_C() As String = {"无", "警告", "跳闸不停机"}
    Public Action_ModelLess_TW() As String = {"無", "警告", "跳闸不停机"}
    Public Action_ModelLess_E() As String = {"None", "Warning", "Trip"}
    ''' <summary>
    ''' Start policy by index: 0 start all sets, 1 start only as many sets as the load requires.
    ''' </summary>
    Public Action_StartOption_C() As String = {"全部开机", "按需求开机"}
    Public Action_StartOption_TW() As String = {"全部開機", "按需求開機"}
    Public Action_StartOption_E() As String = {"Start All Sets ", "Start Sets as Load "}

    ''' <summary>
    ''' CAN bit rates in descending order: index 0 is 500 kBit/s and index 3 is 50 kBit/s. The list
    ''' has no language suffix, so one array serves all languages. It holds text, so a numeric rate
    ''' must be parsed from the entry.
    ''' </summary>
    Public MSCBaudRate() As String = {"500 kBit/s", "250 kBit/s", "125 kBit/s", "50 kBit/s"}
    ''' <summary>
    ''' How load demand is measured, by index: 0 as a percentage of set power, 1 as available power.
    ''' </summary>
    Public JZMode_C() As String = {"机组功率(%)", "可用功率"}
    Public JZMode_TW() As String = {"機組功率(%)", "可用功率"}
    Public JZMode_E() As String = {"Gen Power(%)", "Available Power"}
    ''' <summary>
    ''' Operating modes by index: 0 generator control, 1 mains control, 2 load takeover, 3 load
    ''' control.
    ''' </summary>
    Public LoadMode_C() As String = {"发电控制模式", "市电控制模式", "负载接收模式", "负载控制模式"}
    Public LoadMode_TW() As String = {"發電控制模式", "市電控制模式", "負載接收模式", "負載控制模式"}
    Public LoadMode_E() As String = {"Gen", "Mains", "Takeover", "Load Control"}
    ''' <summary>
    ''' Active-power export mode by index: 0 fixed export, 1 export that follows a
    ''' frequency-versus-power characteristic.
    ''' </summary>
    Public PowerOutputMode_C() As String = {"恒功率", "频率-功率"}
    Public PowerOutputMode_TW() As String = {"恒功率", "頻率-功率"}
    Public PowerOutputMode_E() As String = {"Fixed Export", "Freq-Power"}
    ''' <summary>
    ''' Reactive-power counterpart of PowerOutputMode: index 0 is again fixed export, and index 1
    ''' follows a voltage-versus-power characteristic.
    ''' </summary>
    Public varOutputMode_C() As String = {"恒功率", "电压-功率"}
    Public varOutputMode_TW() As String = {"恒功率", "電壓-功率"}
    Public varOutputMode_E() As String = {"Fixed Export", "Voltage-Power"}
    ''' <summary>
    ''' Generic switch: 0 disabled, 1 enabled. In Visual Basic, CInt(True) gives -1 rather than 1,
    ''' so a Boolean converted that way is out of range as an index here and must be mapped to 0 or
    ''' 1 first.
    ''' </summary>
    Public Enable_C() As String = {"不使能", "使能"}
    Public Enable_TW() As String = {"不使能", "使能"}
    Public Enable_E() As String = {"Disable", "Enable"}

    ''' <summary>
    ''' Engine and ECU protocol list of 51 entries, codes 00 to 50, where each entry's two-digit
    ''' prefix equals its index. Code 00 is a non-electronic engine and 01 a generic J1939 link.
    ''' Codes 16 and 42 to 50 are reserved placeholders, and the rest name specific engine
    ''' protocols.
    ''' </summary>
    Public EngineType_C() As String = {"00 非电喷机组", "01 通用电喷机组", "02 CUMMINS-ISB", "03 CUMMINS-CM850", "04 CUMMINS-QSK-Modbus", _
    "05 CUMMINS-QST-Modbus", "06 CUMMINS-QSX-Modbus", "07 CUMMINS-CM570", "08 CUMMINS-PCC13XX", "09 CUMMINS-QSZ13", "10 PERKINS", _
    "11 PERKINS-1100", "12 CUMMINS-K38N-G8", "13 CUMMINS-CM876", "14 VOLVO", "15 VOLVO-EMS2", "16 保留", _
    "17 VOLVO-EDC4", "18 CUMMINS-CM2670", "19 CUMMINS-CM2620", "20 SCANIA", "21 SCANIA-KW2000", "22 SCANIA-KW2K-COO", _
    "23 CUMMINS-CM2250", "24 WWD-PG+", "25 JOHN DEERE", "26 MTU-ADEC", "27 MTU-ADEC-SAM", "28 KUBOTA", _
    "29 YANMAR", "30 YUCHAI-NEWWIND", "31 ISUZU", "32 BOSCH", "33 KING BAND", "34 GTSC1", _
    "35 NTSC1", "36 YUCHAI", "37 WEICHAI", "38 YUCHAI-T4", "39 GFE-CTEC", "40 A90100(海能)", _
    "41 YUCHAI-T4/SV", "42 保留", "43 保留", "44 保留", "45 保留", "46 保留", _
    "47 保留", "48 保留", "49 保留", "50 保留"}
    ''' <summary>
    ''' Same 51 codes as EngineType_C. Only 00, 01 and the reserved entries differ in script; the
    ''' protocol names are the same Latin text.
    ''' </summary>
    Public EngineType_TW() As String = {"00 非電噴機組", "01 通用電噴機組", "02 CUMMINS-ISB", "03 CUMMINS-CM850", "04 CUMMINS-QSK-Modbus", _
    "05 CUMMINS-QST-Modbus", "06 CUMMINS-QSX-Modbus", "07 CUMMINS-CM570", "08 CUMMINS-PCC13XX", "09 CUMMINS-QSZ13", "10 PERKINS", _
    "11 PERKINS-1100", "12 CUMMINS-K38N-G8", "13 CUMMINS-CM876", "14 VOLVO", "15 VOLVO-EMS2", "16 保留", _
    "17 VOLVO-EDC4", "18 CUMMINS-CM2670", "19 CUMMINS-CM2620", "20 SCANIA", "21 SCANIA-KW2000", "22 SCANIA-KW2K-COO", _
    "23 CUMMINS-CM2250", "24 WWD-PG+", "25 JOHN DEERE", "26 MTU-ADEC", "27 MTU-ADEC-SAM", "28 KUBOTA", _
    "29 YANMAR", "30 YUCHAI-NEWWIND", "31 ISUZU", "32 BOSCH", "33 KING BAND", "34 GTSC1", _
    "35 NTSC1", "36 YUCHAI", "37 WEICHAI", "38 YUCHAI-T4", "39 GFE-CTEC", "40 A90100(海能)", _
    "41 YUCHAI-T4/SV", "42 保留", "43 保留", "44 保留", "45 保留", "46 保留", _
    "47 保留", "48 保留", "49 保留", "50 保留"}
    ''' <summary>
    ''' English set, code for code with the Chinese sets. Code 40 leaves out the bracketed note that
    ''' the two Chinese sets carry.
    ''' </summary>
    Public EngineType_E() As String = {"00 Conventional Engine", "01 Generic J1939", "02 CUMMINS-ISB", "03 CUMMINS-CM850", "04 CUMMINS-QSK-Modbus", _
    "05 CUMMINS-QST-Modbus", "06 CUMMINS-QSX-Modbus", "07 CUMMINS-CM570", "08 CUMMINS-PCC13XX", "09 CUMMINS-QSZ13", "10 PERKINS", _
    "11 PERKINS-1100", "12 CUMMINS-K38N-G8", "13 CUMMINS-CM876", "14 VOLVO", "15 VOLVO-EMS2", "16 Reserved", _
    "17 VOLVO-EDC4", "18 CUMMINS-CM2670", "19 CUMMINS-CM2620", "20 SCANIA", "21 SCANIA-KW2000", "22 SCANIA-KW2K-COO", _
    "23 CUMMINS-CM2250", "24 WWD-PG+", "25 JOHN DEERE", "26 MTU-ADEC", "27 MTU-ADEC-SAM", "28 KUBOTA", _
    "29 YANMAR", "30 YUCHAI-NEWWIND", "31 ISUZU", "32 BOSCH", "33 KING BAND", "34 GTSC1", _
    "35 NTSC1", "36 YUCHAI", "37 WEICHAI", "38 YUCHAI-T4", "39 GFE-CTEC", "40 A90100", _
    "41 YUCHAI-T4/SV", "42 Reserved", "43 Reserved", "44 Reserved", "45 Reserved", "46 Reserved", _
    "47 Reserved", "48 Reserved", "49 Reserved", "50 Reserved"}

    ''' <summary>
    ''' Temperature sensor curves, codes 00 to 15 equal to their index. 00 means not used, 01–03 are
    ''' user-defined curves read as resistance, current or voltage, 04–12 are built-in curves and
    ''' 13–15 are reserved.
    ''' </summary>
    Public Temperature_C() As String = {"00 不使用", "01 自定义电阻曲线", "02 自定义电流曲线", "03 自定义电压曲线", "04 VDO", "05 CURTIS", "06 DATCON", "07 SGX", "08 SGD", "09 SGH", "10 PT100", "11 SUZUKI", "12 PRO", "13 保留", "14 保留", "15 保留"}
    Public Temperature_TW() As String = {"00 不使用", "01 自定義電阻曲綫", "02 自定義電流曲綫", "03 自定義電壓曲綫", "04 VDO", "05 CURTIS", "06 DATCON", "07 SGX", "08 SGD", "09 SGH", "10 PT100", "11 SUZUKI", "12 PRO", "13 保留", "14 保留", "15 保留"}
    Public Temperature_E() As String = {"00 Not Used", "01 User Config Res", "02 User Config Current", "03 User Config Voltage", "04 VDO", "05 CURTIS", "06 DATCON", "07 SGX", "08 SGD", "09 SGH", "10 PT100", "11 SUZUKI", "12 PRO", "13 Reserved", "14 Reserved", "15 Reserved"}

    ''' <summary>
    ''' Pressure curves in the same 16-slot layout: 00 unused, 01–03 user curves, 04–14 built-in, 15
    ''' reserved. Some built-in curves appear more than once for different full-scale ranges; for
    ''' example, 04 is a 10 Bar curve and 10 is the 5 Bar curve of the same make.
    ''' </summary>
    Public Pressure_C() As String = {"00 不使用", "01 自定义电阻曲线", "02 自定义电流曲线", "03 自定义电压曲线", "04 VDO 10Bar", "05 CURTIS", "06 DATCON 10Bar", "07 SGX", "08 SGD", "09 SGH", "10 VDO 5Bar", "11 DATCON 5Bar", "12 DATCON 7Bar", "13 SUZUKI", "14 PRO", "15 保留"}
    Public Pressure_TW() As String = {"00 不使用", "01 自定義電阻曲綫", "02 自定義電流曲綫", "03 自定義電壓曲綫", "04 VDO 10Bar", "05 CURTIS", "06 DATCON 10Bar", "07 SGX", "08 SGD", "09 SGH", "10 VDO 5Bar", "11 DATCON 5Bar", "12 DATCON 7Bar", "13 SUZUKI", "14 PRO", "15 保留"}
    Public Pressure_E() As String = {"00 Not used", "01 User Config Res", "02 User Config Current", "03 User Config Voltage", "04 VDO 10Bar", "05 CURTIS", "06 DATCON 10Bar", "07 SGX", "08 SGD", "09 SGH", "10 VDO 5Bar", "11 DATCON 5Bar", "12 DATCON 7Bar", "13 SUZUKI", "14 PRO", "15 Reserved"}

    ''' <summary>
    ''' Level curves in the same 16-slot layout, with only two built-in curves (04 and 05) and slots
    ''' 06 to 15 reserved.
    ''' </summary>
    Public Level_C() As String = {"00 不使用", "01 自定义电阻曲线", "02 自定义电流曲线", "03 自定义电压曲线", "04 SGD", "05 SGH", "06 保留", "07 保留", "08 保留", "09 保留", "10 保留", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留"}
    Public Level_TW() As String = {"00 不使用", "01 自定義電阻曲綫", "02 自定義電流曲綫", "03 自定義電壓曲綫", "04 SGD", "05 SGH", "06 保留", "07 保留", "08 保留", "09 保留", "10 保留", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留"}
    Public Level_E() As String = {"00 Not used", "01 User Config Res", "02 User Config Current", "03 User Config Voltage", "04 SGD", "05 SGH", "06 Reserved", "07 Reserved", "08 Reserved", "09 Reserved", "10 Reserved", "11 Reserved", "12 Reserved", "13 Reserved", "14 Reserved", "15 Reserved"}

    ''' <summary>
    ''' Functions a configurable digital input can take: 71 entries whose codes 00–70 equal their
    ''' index. 00 lets the user define the input; 01, 31, 35 and 65–70 are reserved, and 33–39
    ''' simulate front-panel buttons. Codes 55–59 and 62 name analogue-expansion outputs and 60/61
    ''' speed pulses, so the codes are not grouped by kind.
    ''' </summary>
    Public Input_C() As String = {"00 用户自定义", "01 保留", "02 报警静音", "03 报警复位", "04 60Hz有效", "05 灯测试", "06 面板按键禁止", "07 预热输入", "08 怠速模式", "09 自动停机禁止", "10 自动开机禁止", _
                                  "11 定时开机禁止", "12 怠速模式(不带载)", "13 发电合闸状态输入", "14 发电带载禁止", "15 市电合闸状态输入", "16 市电带载禁止", "17 自动模式输入", "18 自动模式禁止", "19 控制器LCD背光控制", "20 控制器音响控制", "21 报警停机禁止", _
                                  "22 仪表模式", "23 复位维护1时间", "24 复位维护2时间", "25 复位维护3时间", "26 温度高停机输入", "27 油压低停机输入", "28 远程开机(带载)", "29 远程开机(不带载)", "30 手动开机输入", "31 保留", _
                                  "32 远程控制模式输入", "33 模拟停机按键", "34 模拟手动按键", "35 保留", "36 模拟自动按键", "37 模拟起动按键", "38 模拟发电合分闸按键", "39 模拟市电合分闸按键", "40 水位低停机输入", "41 爆震停机输入", _
                                  "42 中间转速输入", "43 额定转速输入", "44 主用选择", "45 模拟市电正常", "46 模拟市电异常", "47 选择配置1有效", "48 选择配置2有效", "49 选择配置3有效", "50 燃气泄漏停机输入", "51 NEL手动跳闸", _
                                  "52 NEL手动重连", "53 DL手动连接", "54 DL手动断开", "55 AIN16M02-1 mA-1输出", "56 AIN16M02-1 mA-2输出", "57 AIN16M02-1 mA-3输出", "58 AIN16M02-2 mA-1输出", "59 AIN16M02-2 mA-2输出", "60 升速脉冲输入", "61 降速脉冲输入", _
                                  "62 AIN16M02-2 mA-3输出", "63 后处理禁止再生", "64 后处理手动再生", "65 保留", "66 保留", "67 保留", "68 保留", "69 保留", "70 保留"}
    ''' <summary>
    ''' Traditional-Chinese set with the same 71 codes in the same order.
    ''' </summary>
    Public Input_TW() As String = {"00 用戶自定義", "01 保留", "02 報警靜音", "03 報警複位", "04 60Hz有效", "05 燈測試", "06 面板按鍵禁止", "07 預熱輸入", "08 怠速模式", "09 自動停機禁止", "10 自動開機禁止", _
                                  "11 定時開機禁止", "12 怠速模式(不帶載)", "13 發電合閘狀態輸入", "14 發電帶載禁止", "15 市電合閘狀態輸入", "16 市電帶載禁止", "17 自動模式輸入", "18 自動模式禁止", "19 控制器LCD背光控制", "20 控制器音響控制", "21 報警停機禁止", _
                                  "22 儀錶模式", "23 複位維護1時間", "24 複位維護2時間", "25 複位維護3時間", "26 溫度高停機輸入", "27 油壓低停機輸入", "28 遠程開機(帶載)", "29 遠程開機(不帶載)", "30 手動開機輸入", "31 保留", _
                                  "32 遠程控製模式輸入", "33 模擬停機按鍵", "34 模擬手動按鍵", "35 保留", "36 模擬自動按鍵", "37 模擬起動按鍵", "38 模擬發電合分閘按鍵", "39 模擬市電合分閘按鍵", "40 水位低停機輸入", "41 爆震停機輸入", _
                                  "42 中間轉速輸入", "43 額定轉速輸入", "44 主用選擇", "45 模擬市電正常", "46 模擬市電异常", "47 選擇配置1有效", "48 選擇配置2有效", "49 選擇配置3有效", "50 燃氣泄漏停機輸入", "51 NEL手動跳閘", _
                                  "52 NEL手動重連", "53 DL手動連接", "54 DL手動斷開", "55 AIN16M02-1 mA-1輸出", "56 AIN16M02-1 mA-2輸出", "57 AIN16M02-1 mA-3輸出", "58 AIN16M02-2 mA-1輸出", "59 AIN16M02-2 mA-2輸出", "60 升速脉衝輸入", "61 降速脉衝輸入", _
                                  "62 AIN16M02-2 mA-3輸出", "63 後處理禁止再生", "64 後處理手動再生", "65 保留", "66 保留", "67 保留", "68 保留", "69 保留", "70 保留"}
    ''' <summary>
    ''' English set with the same 71 codes. Code 28 is remote start on load and 29 off load, the
    ''' reverse of DaiZai's order, where 0 is off load and 1 on load.
    ''' </summary>
    Public Input_E() As String = {"00 User Configured", "01 Reserved", "02 Alarm Mute", "03 Reset Alarm", "04 60Hz Active", "05 Lamp Test", "06 Panel Lock", "07 Preheat Input", "08 Idle Speed Active", "09 Auto Stop Inhibit ", "10 Auto Start Inhibit ", _
                                    "11 Scheduled Inhibit ", "12 IdleSpeed OffLoad", "13 Gen Closed Aux ", "14 Gen Load Inhibit ", "15 Mains Closed Aux", "16 Mains Load Inhibit", "17 Auto Mode Lock", "18 Auto Mode Inhibit", "19 Controller Backlit", "20 Controller Buzzer", "21 Alarm Stop Inhibit", _
                                    "22 Instrument Mode", "23 Reset Maintenance 1", "24 Reset Maintenance 2", "25 Reset Maintenance 3", "26 High Temp Shutdown", "27 Low OP Shutdown", "28 RemoteStart OnLoad", "29 RemoteStart OffLoad", "30 Manual Start Aux ", "31 Reserved", _
                                    "32 Remote Control Mode", "33 Simulate Stop Btn", "34 Simulate Manual Btn", "35 Reserved", "36 Simulate Auto Btn", "37 Simulate Start Btn", "38 Simulate G-Load Btn", "39 Simulate M-Load Btn", "40 Low Coolant Level", "41 Detonation Shutdown", _
                                        "42 Middle Speed", "43 Rated Speed", "44 First Priority", "45 Aux Mains OK", "46 Aux Mains Fail", "47 Alternative Config1", "48 Alternative Config2", "49 Alternative Config3", "50 Gas Leak Shutdown", "51 NEL Manual Trip", _
                                    "52 NEL Manual Recon", "53 DL Manual Connect", "54 DL Manual Trip", "55 AIN16M02-1 mA-1 Out", "56 AIN16M02-1 mA-2 Out", "57 AIN16M02-1 mA-3 Out", "58 AIN16M02-2 mA-1 Out", "59 AIN16M02-2 mA-2 Out", "60 Rise Speed Pluse", "61 Drop Speed Pluse", _
                                       "62 AIN16M02-2 mA-3 Out", "63 After Regen Inhibit", "64 After Regen Force", "65 Reserved", "66 Reserved", "67 Reserved", "68 Reserved", "69 Reserved", "70 Reserved"}

    ''' <summary>
    ''' Sources a configurable output can follow: 300 entries whose three-digit codes 000–299 equal
    ''' their index. 001–012 are custom period and combined outputs, 013–046 auxiliary, breaker,
    ''' start, fuel and speed controls, and 048–062 common, battery and ECU alarms. 069–096 are
    ''' input and expansion-input states, 099–161 individual alarms, 162–217 expansion sensor
    ''' alarms, 230–235 mode and load indicators, 240–279 PLC flags and 280–295 AIN8 sensor alarms.
    ''' </summary>
    Public Output_C() As String = {"000 未使用", "001 自定义时间段输出1", "002 自定义时间段输出2", "003 自定义时间段输出3", "004 自定义时间段输出4", "005 自定义时间段输出5", _
                                    "006 自定义时间段输出6", "007 自定义组合输出1", "008 自定义组合输出2", "009 自定义组合输出3", "010 自定义组合输出4", "011 自定义组合输出5", _
                                    "012 自定义组合输出6", "013 报警停机禁止", "014 保留", "015 燃气加浓控制", "016 燃气点火控制", "017 风门控制", "018 音响报警", "019 百叶窗控制", _
                                    "020 燃油泵控制", "021 加热器控制", "022 冷却器控制", "023 预供燃油输出", "024 发电机充磁输出", "025 机油预润滑输出", "026 遥控输出", "027 保留", _
                                    "028 分闸输出", "029 发电合闸输出", "030 发电分闸输出", "031 市电合闸输出", "032 市电分闸输出", "033 起动继电器输出", "034 燃油继电器输出", "035 怠速控制", _
                                    "036 升速输出", "037 降速输出", "038 得电停机控制", "039 脉冲降速输出", "040 ECU停机", "041 ECU电源", "042 脉冲升速输出", "043 起动成功输出", _
                                    "044 发电正常输出", "045 发电允许带载", "046 市电正常输出", "047 保留", "048 公共报警", "049 公共跳闸停机报警", "050 公共停机报警", "051 公共跳闸不停机报警", _
                                    "052 公共警告报警", "053 公共闭锁报警", "054 电池电压过高", "055 电池电压过低", "056 充电失败", "057 保留", "058 保留", "059 保留", _
                                    "060 ECU警告报警", "061 ECU停机报警", "062 ECU通信失败", "063 保留", "064 保留", "065 保留", "066 保留", "067 保留", _
                                    "068 保留", "069 输入口1有效", "070 输入口2有效", "071 输入口3有效", "072 输入口4有效", "073 输入口5有效", "074 输入口6有效", "075 输入口7有效", _
                                    "076 输入口8有效", "077 输入口9有效", "078 输入口10有效", "079 保留", "080 保留", "081 扩展开关输入1有效", "082 扩展开关输入2有效", "083 扩展开关输入3有效", _
                                    "084 扩展开关输入4有效", "085 扩展开关输入5有效", "086 扩展开关输入6有效", "087 扩展开关输入7有效", "088 扩展开关输入8有效", "089 扩展开关输入9有效", "090 扩展开关输入10有效", "091 扩展开关输入11有效", _
                                    "092 扩展开关输入12有效", "093 扩展开关输入13有效", "094 扩展开关输入14有效", "095 扩展开关输入15有效", "096 扩展开关输入16有效", "097 保留", "098 保留", "099 紧急停机报警", _
                                    "100 起动失败报警", "101 停机失败警告", "102 欠速警告", "103 欠速报警", "104 超速警告", "105 超速报警", "106 保留", "107 保留", _
                                    "108 保留", "109 发电过频警告", "110 发电过频报警", "111 发电过压警告", "112 发电过压报警", "113 发电欠频警告", "114 发电欠频报警", "115 发电欠压警告", _
                                    "116 发电欠压报警", "117 发电缺相", "118 发电逆相序", "119 过功率警告", "120 过功率报警", "121 逆功率警告", "122 逆功率报警", "123 过流警告", _
                                    "124 过流报警", "125 无市电", "126 市电过频", "127 市电过压", "128 市电欠频", "129 市电欠压", "130 市电相序错误", "131 市电缺相", _
                                    "132 保留", "133 保留", "134 NEL1跳闸", "135 NEL2跳闸", "136 NEL3跳闸", "137 保留", "138 保留", "139 温度高警告", _
                                    "140 温度低警告", "141 温度高报警", "142 保留", "143 油压低警告", "144 油压低报警", "145 油压传感器开路", "146 保留", "147 燃油位低警告", _
                                    "148 燃油位低报警", "149 保留", "150 编程传感器1高警告", "151 编程传感器1低警告", "152 编程传感器1高报警", "153 编程传感器1低报警", "154 编程传感器2高警告", "155 编程传感器2低警告", _
                                    "156 编程传感器2高报警", "157 编程传感器2低报警", "158 编程传感器3高警告", "159 编程传感器3低警告", "160 编程传感器3高报警", "161 编程传感器3低报警", "162 扩展1传感15高报警", "163 扩展1传感15高警告", _
                                    "164 扩展1传感15低报警", "165 扩展1传感15低警告", "166 扩展1传感16高报警", "167 扩展1传感16高警告", "168 扩展1传感16低报警", "169 扩展1传感16低警告", "170 扩展1传感17高报警", "171 扩展1传感17高警告", _
                                    "172 扩展1传感17低报警", "173 扩展1传感17低警告", "174 扩展1传感18高报警", "175 扩展1传感18高警告", "176 扩展1传感18低报警", "177 扩展1传感18低警告", "178 扩展1传感19高报警", "179 扩展1传感19高警告", _
                                    "180 扩展1传感19低报警", "181 扩展1传感19低警告", "182 扩展1传感20高报警", "183 扩展1传感20高警告", "184 扩展1传感20低报警", "185 扩展1传感20低警告", "186 扩展1传感21高报警", "187 扩展1传感21高警告", _
                                    "188 扩展1传感21低报警", "189 扩展1传感21低警告", "190 扩展1传感22高报警", "191 扩展1传感22高警告", "192 扩展1传感22低报警", "193 扩展1传感22低警告", "194 扩展1传感23高报警", "195 扩展1传感23高警告", _
                                    "196 扩展1传感23低报警", "197 扩展1传感23低警告", "198 扩展1传感24高报警", "199 扩展1传感24高警告", "200 扩展1传感24低报警", "201 扩展1传感24低警告", "202 M02-1传感1低警告", "203 M02-1传感1低报警", _
                                    "204 M02-1传感1高警告", "205 M02-1传感1高报警", "206 M02-1传感2低警告", "207 M02-1传感2低报警", "208 M02-1传感2高警告", "209 M02-1传感2高报警", "210 M02-1传感3低警告", "211 M02-1传感3低报警", _
                                    "212 M02-1传感3高警告", "213 M02-1传感3高报警", "214 M02-1传感4低警告", "215 M02-1传感4低报警", "216 M02-1传感4高警告", "217 M02-1传感4高报警", "218 保留", "219 保留", _
                                    "220 DL1连接", "221 DL2连接", "222 DL3连接", "223 保留", "224 保留", "225 保留", "226 保留", "227 保留", _
                                    "228 保留", "229 保留", "230 系统在停机模式", "231 系统在手动模式", "232 保留", "233 系统在自动模式", "234 发电带载指示", "235 市电带载指示", _
                                    "236 保留", "237 保留", "238 保留", "239 保留", "240 PLC Flag 1", "241 PLC Flag 2", "242 PLC Flag 3", "243 PLC Flag 4", _
                                    "244 PLC Flag 5", "245 PLC Flag 6", "246 PLC Flag 7", "247 PLC Flag 8", "248 PLC Flag 9", "249 PLC Flag 10", "250 PLC Flag 11", "251 PLC Flag 12", _
                                    "252 PLC Flag 13", "253 PLC Flag 14", "254 PLC Flag 15", "255 PLC Flag 16", "256 PLC Flag 17", "257 PLC Flag 18", "258 PLC Flag 19", "259 PLC Flag 20", _
                                    "260 PLC Flag 21", "261 PLC Flag 22", "262 PLC Flag 23", "263 PLC Flag 24", "264 PLC Flag 25", "265 PLC Flag 26", "266 PLC Flag 27", "267 PLC Flag 28", _
                                    "268 PLC Flag 29", "269 PLC Flag 30", "270 PLC Flag 31", "271 PLC Flag 32", "272 PLC Flag 33", "273 PLC Flag 34", "274 PLC Flag 35", "275 PLC Flag 36", _
                                    "276 PLC Flag 37", "277 PLC Flag 38", "278 PLC Flag 39", "279 PLC Flag 40", "280 AIN8传感1低警告", "281 AIN8传感1低报警", "282 AIN8传感1高警告", "283 AIN8传感1高报警", _
                                    "284 AIN8传感2低警告", "285 AIN8传感2低报警", "286 AIN8传感2高警告", "287 AIN8传感2高报警", "288 AIN8传感3低警告", "289 AIN8传感3低报警", "290 AIN8传感3高警告", "291 AIN8传感3高报警", _
                                    "292 AIN8传感4低警告", "293 AIN8传感4低报警", "294 AIN8传感4高警告", "295 AIN8传感4高报警", "296 保留", "297 保留", "298 保留", "299 保留"}
    ''' <summary>
    ''' Traditional-Chinese set with the same 300 codes. As in the simplified set, the PLC Flag
    ''' entries 240–279 stay in English.
    ''' </summary>
    Public Output_TW() As String = {"000 未使用", "001 自定義時間段輸出1", "002 自定義時間段輸出2", "003 自定義時間段輸出3", "004 自定義時間段輸出4", "005 自定義時間段輸出5", _
                                    "006 自定義時間段輸出6", "007 自定義組合輸出1", "008 自定義組合輸出2", "009 自定義組合輸出3", "010 自定義組合輸出4", "011 自定義組合輸出5", _
                                    "012 自定義組合輸出6", "013 報警停機禁止", "014 保留", "015 燃氣加濃控制", "016 燃氣點火控制", "017 風門控制", "018 音響報警", "019 百葉窗控制", _
                                    "020 燃油泵控制", "021 加熱器控制", "022 冷却器控制", "023 預供燃油輸出", "024 發電機充磁輸出", "025 機油預潤滑輸出", "026 遙控輸出", "027 保留", _
                                    "028 分閘輸出", "029 發電合閘輸出", "030 發電分閘輸出", "031 市電合閘輸出", "032 市電分閘輸出", "033 起動繼電器輸出", "034 燃油繼電器輸出", "035 怠速控制", _
                                    "036 升速輸出", "037 降速輸出", "038 得電停機控制", "039 脉衝降速輸出", "040 ECU停機", "041 ECU電源", "042 脉衝升速輸出", "043 起動成功輸出", _
                                    "044 發電正常輸出", "045 發電允許帶載", "046 市電正常輸出", "047 保留", "048 公共報警", "049 公共跳閘停機報警", "050 公共停機報警", "051 公共跳閘不停機報警", _
                                    "052 公共警告報警", "053 公共閉鎖報警", "054 電池電壓過高", "055 電池電壓過低", "056 充電失敗", "057 保留", "058 保留", "059 保留", _
                                    "060 ECU警告報警", "061 ECU停機報警", "062 ECU通信失敗", "063 保留", "064 保留", "065 保留", "066 保留", "067 保留", _
                                    "068 保留", "069 輸入口1有效", "070 輸入口2有效", "071 輸入口3有效", "072 輸入口4有效", "073 輸入口5有效", "074 輸入口6有效", "075 輸入口7有效", _
                                    "076 輸入口8有效", "077 輸入口9有效", "078 輸入口10有效", "079 保留", "080 保留", "081 擴展開關輸入1有效", "082 擴展開關輸入2有效", "083 擴展開關輸入3有效", _
                                    "084 擴展開關輸入4有效", "085 擴展開關輸入5有效", "086 擴展開關輸入6有效", "087 擴展開關輸入7有效", "088 擴展開關輸入8有效", "089 擴展開關輸入9有效", "090 擴展開關輸入10有效", "091 擴展開關輸入11有效", _
                                    "092 擴展開關輸入12有效", "093 擴展開關輸入13有效", "094 擴展開關輸入14有效", "095 擴展開關輸入15有效", "096 擴展開關輸入16有效", "097 保留", "098 保留", "099 緊急停機報警", _
                                    "100 起動失敗報警", "101 停機失敗警告", "102 欠速警告", "103 欠速報警", "104 超速警告", "105 超速報警", "106 保留", "107 保留", _
                                    "108 保留", "109 發電過頻警告", "110 發電過頻報警", "111 發電過壓警告", "112 發電過壓報警", "113 發電欠頻警告", "114 發電欠頻報警", "115 發電欠壓警告", _
                                    "116 發電欠壓報警", "117 發電缺相", "118 發電逆相序", "119 過功率警告", "120 過功率報警", "121 逆功率警告", "122 逆功率報警", "123 過流警告", _
                                    "124 過流報警", "125 無市電", "126 市電過頻", "127 市電過壓", "128 市電欠頻", "129 市電欠壓", "130 市電相序錯誤", "131 市電缺相", _
                                    "132 保留", "133 保留", "134 NEL1跳閘", "135 NEL2跳閘", "136 NEL3跳閘", "137 保留", "138 保留", "139 溫度高警告", _
                                    "140 溫度低警告", "141 溫度高報警", "142 保留", "143 油壓低警告", "144 油壓低報警", "145 油壓傳感器開路", "146 保留", "147 燃油位低警告", _
                                    "148 燃油位低報警", "149 保留", "150 編程傳感器1高警告", "151 編程傳感器1低警告", "152 編程傳感器1高報警", "153 編程傳感器1低報警", "154 編程傳感器2高警告", "155 編程傳感器2低警告", _
                                    "156 編程傳感器2高報警", "157 編程傳感器2低報警", "158 編程傳感器3高警告", "159 編程傳感器3低警告", "160 編程傳感器3高報警", "161 編程傳感器3低報警", "162 擴展1傳感15高報警", "163 擴展1傳感15高警告", _
                                    "164 擴展1傳感15低報警", "165 擴展1傳感15低警告", "166 擴展1傳感16高報警", "167 擴展1傳感16高警告", "168 擴展1傳感16低報警", "169 擴展1傳感16低警告", "170 擴展1傳感17高報警", "171 擴展1傳感17高警告", _
                                    "172 擴展1傳感17低報警", "173 擴展1傳感17低警告", "174 擴展1傳感18高報警", "175 擴展1傳感18高警告", "176 擴展1傳感18低報警", "177 擴展1傳感18低警告", "178 擴展1傳感19高報警", "179 擴展1傳感19高警告", _
                                    "180 擴展1傳感19低報警", "181 擴展1傳感19低警告", "182 擴展1傳感20高報警", "183 擴展1傳感20高警告", "184 擴展1傳感20低報警", "185 擴展1傳感20低警告", "186 擴展1傳感21高報警", "187 擴展1傳感21高警告", _
                                    "188 擴展1傳感21低報警", "189 擴展1傳感21低警告", "190 擴展1傳感22高報警", "191 擴展1傳感22高警告", "192 擴展1傳感22低報警", "193 擴展1傳感22低警告", "194 擴展1傳感23高報警", "195 擴展1傳感23高警告", _
                                    "196 擴展1傳感23低報警", "197 擴展1傳感23低警告", "198 擴展1傳感24高報警", "199 擴展1傳感24高警告", "200 擴展1傳感24低報警", "201 擴展1傳感24低警告", "202 M02-1傳感1低警告", "203 M02-1傳感1低報警", _
                                    "204 M02-1傳感1高警告", "205 M02-1傳感1高報警", "206 M02-1傳感2低警告", "207 M02-1傳感2低報警", "208 M02-1傳感2高警告", "209 M02-1傳感2高報警", "210 M02-1傳感3低警告", "211 M02-1傳感3低報警", _
                                    "212 M02-1傳感3高警告", "213 M02-1傳感3高報警", "214 M02-1傳感4低警告", "215 M02-1傳感4低報警", "216 M02-1傳感4高警告", "217 M02-1傳感4高報警", "218 保留", "219 保留", _
                                    "220 DL1連接", "221 DL2連接", "222 DL3連接", "223 保留", "224 保留", "225 保留", "226 保留", "227 保留", _
                                    "228 保留", "229 保留", "230 系統在停機模式", "231 系統在手動模式", "232 保留", "233 系統在自動模式", "234 發電帶載指示", "235 市電帶載指示", _
                                    "236 保留", "237 保留", "238 保留", "239 保留", "240 PLC Flag 1", "241 PLC Flag 2", "242 PLC Flag 3", "243 PLC Flag 4", _
                                    "244 PLC Flag 5", "245 PLC Flag 6", "246 PLC Flag 7", "247 PLC Flag 8", "248 PLC Flag 9", "249 PLC Flag 10", "250 PLC Flag 11", "251 PLC Flag 12", _
                                    "252 PLC Flag 13", "253 PLC Flag 14", "254 PLC Flag 15", "255 PLC Flag 16", "256 PLC Flag 17", "257 PLC Flag 18", "258 PLC Flag 19", "259 PLC Flag 20", _
                                    "260 PLC Flag 21", "261 PLC Flag 22", "262 PLC Flag 23", "263 PLC Flag 24", "264 PLC Flag 25", "265 PLC Flag 26", "266 PLC Flag 27", "267 PLC Flag 28", _
                                    "268 PLC Flag 29", "269 PLC Flag 30", "270 PLC Flag 31", "271 PLC Flag 32", "272 PLC Flag 33", "273 PLC Flag 34", "274 PLC Flag 35", "275 PLC Flag 36", _
                                    "276 PLC Flag 37", "277 PLC Flag 38", "278 PLC Flag 39", "279 PLC Flag 40", "280 AIN8傳感1低警告", "281 AIN8傳感1低報警", "282 AIN8傳感1高警告", "283 AIN8傳感1高報警", _
                                    "284 AIN8傳感2低警告", "285 AIN8傳感2低報警", "286 AIN8傳感2高警告", "287 AIN8傳感2高報警", "288 AIN8傳感3低警告", "289 AIN8傳感3低報警", "290 AIN8傳感3高警告", "291 AIN8傳感3高報警", _
                                    "292 AIN8傳感4低警告", "293 AIN8傳感4低報警", "294 AIN8傳感4高警告", "295 AIN8傳感4高報警", "296 保留", "297 保留", "298 保留", "299 保留"}
    ''' <summary>
    ''' English set with the same codes; the order inside each sensor's group of four depends on the
    ''' band. Codes 150–161 run high warn, low warn, high alarm, low alarm, and codes 162–201 run
    ''' high alarm, high warn, low alarm, low warn, so Exp1 sensor n high alarm is 162 + 4(n − 15),
    ''' e.g. sensor 18 gives 174. Codes 202–217 and 280–295 run low warn, low alarm, high warn, high
    ''' alarm, e.g. M02-1 sensor 3 low warn is 202 + 8 = 210.
    ''' </summary>
    Public Output_E() As String = {"000 Not Used", "001 Custom Period 1", "002 Custom Period 2", "003 Custom Period 3", "004 Custom Period 4", "005 Custom Period 5", _
                                    "006 Custom Period 6", "007 Custom Combined 1", "008 Custom Combined 2", "009 Custom Combined 3", "010 Custom Combined 4", "011 Custom Combined 5", _
                                    "012 Custom Combined 6", "013 Alarm Stop Inhibit", "014 Reserved", "015 Gas Choke On", "016 Gas Ignition", "017 Air Flap Control", "018 Audible Alarm", "019 Louver Control", _
                                    "020 Fuel Pump Control", "021 Heater Control", "022 Cooler Control", "023 Pre-fuel", "024 Generator Excite ", "025 Pre-lubricate", "026 Remote Control ", "027 Reserved", _
                                    "028 Open Breaker", "029 Close Gen Output", "030 Open Gen Breaker", "031 Close Mains Output", "032 Open Mains Breaker", "033 Start Relay", "034 Fuel Relay", "035 Idle Control", _
                                    "036 Speed Raise Relay", "037 Speed Drop Relay", "038 Energise to Stop", "039 Speed Drop Pulse", "040 ECU Stop", "041 ECU Power Supply", "042 Speed Raise Pulse  ", "043 Crank Success", _
                                    "044 Generator OK", "045 Generator Available", "046 Mains OK", "047 Reserved", "048 Common Alarm", "049 Common Trip and Stop ", "050 Common Shutdown ", "051 Common Trip ", _
                                    "052 Common Warning", "053 Common Block", "054 Battery Over Volt", "055 Battery Under Volt", "056 Charge Alt Failure", "057 Reserved", "058 Reserved", "059 Reserved", _
                                    "060 ECU Warning", "061 ECU Shutdown", "062 ECU Com Fail", "063 Reserved", "064 Reserved", "065 Reserved", "066 Reserved", "067 Reserved", _
                                    "068 Reserved", "069 Input 1 Active", "070 Input 2 Active", "071 Input 3 Active", "072 Input 4 Active", "073 Input 5 Active", "074 Input 6 Active", "075 Input 7 Active", _
                                    "076 Input 8 Active", "077 Input 9 Active", "078 Input 10 Active", "079 Reserved", "080 Reserved", "081 Exp DI Input 1", "082 Exp DI Input 2", "083 Exp DI Input 3", _
                                    "084 Exp DI Input 4", "085 Exp DI Input 5", "086 Exp DI Input 6", "087 Exp DI Input 7", "088 Exp DI Input 8", "089 Exp DI Input 9", "090 Exp DI Input 10", "091 Exp DI Input 11", _
                                    "092 Exp DI Input 12", "093 Exp DI Input 13", "094 Exp DI Input 14", "095 Exp DI Input 15", "096 Exp DI Input 16", "097 Reserved", "098 Reserved", "099 Emergency Stop", _
                                    "100 Fail to Start", "101 Fail to stop", "102 Under Speed Warn", "103 Under Speed Alarm", "104 Over Speed Warn", "105 Over Speed Alarm", "106 Reserved", "107 Reserved", _
                                    "108 Reserved", "109 Gen OverFreq Warn", "110 Gen OverFreq Alarm", "111 Gen OverVolt Warn", "112 Gen OverVolt Alarm", "113 Gen UnderFreq Warn", "114 Gen UnderFreq Alarm", "115 Gen UnderVolt Warn", _
                                    "116 Gen UnderVolt Alarm", "117 Gen Loss Of Phase", "118 Gen PhaseSeq Wrong", "119 Over Power Warn", "120 Over Power Alarm", "121 Reverse Power Warn", "122 Reverse Power Alarm", "123 Over Current Warn", _
                                    "124 Over Current Alarm", "125 Mains Inactive", "126 Mains Over Freq", "127 Mains Over Volt", "128 Mains Under Freq", "129 Mains Under Volt", "130 MainsPhaseSeqWrong", "131 Mains Loss Phase", _
                                    "132 Reserved", "133 Reserved", "134 NEL1 Trip", "135 NEL2 Trip", "136 NEL3 Trip", "137 Reserved", "138 Reserved", "139 High Temp Warn", _
                                    "140 Low Temp Warn", "141 High Temp Alarm", "142 Reserved", "143 Low OP Warn", "144 Low OP Alarm", "145 OP Sensor Open", "146 Reserved", "147 Low FL Warn", _
                                    "148 Low FL Alarm", "149 Reserved", "150 Flex 1 High Warn", "151 Flex 1 Low Warn", "152 Flex 1 high Alarm", "153 Flex 1 Low Alarm", "154 Flex 2 high Warn", "155 Flex 2 Low Warn", _
                                    "156 Flex 2 high Alarm", "157 Flex 2 Low Alarm", "158 Flex 3 high Warn", "159 Flex 3 Low Warn", "160 Flex 3 high Alarm", "161 Flex 3 Low Alarm", "162 Exp1Ch15 High Alarm", "163 Exp1Ch15 High Warn", _
                                    "164 Exp1Ch15 Low Alarm", "165 Exp1Ch15 Low Warn", "166 Exp1Ch16 High Alarm", "167 Exp1Ch16 High Warn", "168 Exp1Ch16 Low Alarm", "169 Exp1Ch16 Low Warn", "170 Exp1Ch17 High Alarm", "171 Exp1Ch17 High Warn", _
                                    "172 Exp1Ch17 Low Alarm", "173 Exp1Ch17 Low Warn", "174 Exp1Ch18 High Alarm", "175 Exp1Ch18 High Warn", "176 Exp1Ch18 Low Alarm", "177 Exp1Ch18 Low Warn", "178 Exp1Ch19 High Alarm", "179 Exp1Ch19 High Warn", _
                                    "180 Exp1Ch19 Low Alarm", "181 Exp1Ch19 Low Warn", "182 Exp1Ch20 High Alarm", "183 Exp1Ch20 High Warn", "184 Exp1Ch20 Low Alarm", "185 Exp1Ch20 Low Warn", "186 Exp1Ch21 High Alarm", "187 Exp1Ch21 High Warn", _
                                    "188 Exp1Ch21 Low Alarm", "189 Exp1Ch21 Low Warn", "190 Exp1Ch22 High Alarm", "191 Exp1Ch22 High Warn", "192 Exp1Ch22 Low Alarm", "193 Exp1Ch22 Low Warn", "194 Exp1Ch23 High Alarm", "195 Exp1Ch23 High Warn", _
                                    "196 Exp1Ch23 Low Alarm", "197 Exp1Ch23 Low Warn", "198 Exp1Ch24 High Alarm", "199 Exp1Ch24 High Warn", "200 Exp1Ch24 Low Alarm", "201 Exp1Ch24 Low Warn", "202 M02-1CH1 Low Warn", "203 M02-1CH1 Low Alarm", _
                                    "204 M02-1CH1 High Warn", "205 M02-1CH1 High Alarm", "206 M02-1CH2 Low Warn", "207 M02-1CH2 Low Alarm", "208 M02-1CH2 High Warn", "209 M02-1CH2 High Alarm", "210 M02-1CH3 Low Warn", "211 M02-1CH3 Low Alarm", _
                                    "212 M02-1CH3 High Warn", "213 M02-1CH3 High Alarm", "214 M02-1CH4 Low Warn", "215 M02-1CH4 Low Alarm", "216 M02-1CH4 High Warn", "217 M02-1CH4 High Alarm", "218 Reserved", "219 Reserved", _
                                    "220 DL1 Connect", "221 DL2 Connect", "222 DL3 Connect", "223 Reserved", "224 Reserved", "225 Reserved", "226 Reserved", "227 Reserved", _
                                     "228 Reserved", "229 Reserved", "230 Stop Mode", "231 Manual Mode", "232 Reserved", "233 Auto Mode", "234 Generator Load", "235 Mains Load", _
                                     "236 Reserved", "237 Reserved", "238 Reserved", "239 Reserved", "240 PLC Flag 1", "241 PLC Flag 2", "242 PLC Flag 3", "243 PLC Flag 4", _
                                     "244 PLC Flag 5", "245 PLC Flag 6", "246 PLC Flag 7", "247 PLC Flag 8", "248 PLC Flag 9", "249 PLC Flag 10", "250 PLC Flag 11", "251 PLC Flag 12", _
                                     "252 PLC Flag 13", "253 PLC Flag 14", "254 PLC Flag 15", "255 PLC Flag 16", "256 PLC Flag 17", "257 PLC Flag 18", "258 PLC Flag 19", "259 PLC Flag 20", _
                                     "260 PLC Flag 21", "261 PLC Flag 22", "262 PLC Flag 23", "263 PLC Flag 24", "264 PLC Flag 25", "265 PLC Flag 26", "266 PLC Flag 27", "267 PLC Flag 28", _
                                     "268 PLC Flag 29", "269 PLC Flag 30", "270 PLC Flag 31", "271 PLC Flag 32", "272 PLC Flag 33", "273 PLC Flag 34", "274 PLC Flag 35", "275 PLC Flag 36", _
                                     "276 PLC Flag 37", "277 PLC Flag 38", "278 PLC Flag 39", "279 PLC Flag 40", "280 AIN8CH1 Low Warn", "281 AIN8CH1 Low Alarm", "282 AIN8CH1 High Warn", "283 AIN8CH1 High Alarm", _
                                     "284 AIN8CH2 Low Warn", "285 AIN8CH2 Low Alarm", "286 AIN8CH2 High Warn", "287 AIN8CH2 High Alarm", "288 AIN8CH3 Low Warn", "289 AIN8CH3 Low Alarm", "290 AIN8CH3 High Warn", "291 AIN8CH3 High Alarm", _
                                     "292 AIN8CH4 Low Warn", "293 AIN8CH4 Low Alarm", "294 AIN8CH4 High Warn", "295 AIN8CH4 High Alarm", "296 Reserved", "297 Reserved", "298 Reserved", "299 Reserved"}

    ''' <summary>
    ''' Serial baud rates shared by all languages, in ascending order: index 0 is 2400, each
    ''' following index doubles the rate, and index 3 is 19200.
    ''' </summary>
    Public RS_Baud() As String = {"2400", "4800", "9600", "19200"}

    ''' <summary>
    ''' Repeat period for a schedule by index: 0 monthly, 1 weekly, 2 daily.
    ''' </summary>
    Public Cycle_C() As String = {"每月", "每周", "每天"}
    Public Cycle_TW() As String = {"每月", "每周", "每天"}
    Public Cycle_E() As String = {"Monthly", "Weekly", "Daily"}
    ''' <summary>
    ''' Same content as Cycle_*, but a distinct array object, so writing to one array leaves the
    ''' other unchanged.
    ''' </summary>
    Public Cycle_Stop_C() As String = {"每月", "每周", "每天"}
    Public Cycle_Stop_TW() As String = {"每月", "每周", "每天"}
    Public Cycle_Stop_E() As String = {"Monthly", "Weekly", "Daily"}

    ''' <summary>
    ''' Days of the week ordered Sunday first, index 0 Sunday through 6 Saturday. This matches the
    ''' numbering of .NET's DayOfWeek, so an integer DayOfWeek value indexes this list directly.
    ''' </summary>
    Public Week_C() As String = {"星期日", "星期一", "星期二", "星期三", "星期四", "星期五", "星期六"}
    Public Week_TW() As String = {"星期日", "星期一", "星期二", "星期三", "星期四", "星期五", "星期六"}
    Public Week_E() As String = {"Sunday", "Monday", "Tuesday", "Wednesday", "Thursday", "Friday", "Saturday"}

    ''' <summary>
    ''' Month numbers as text, with index = month − 1; for example, May (5) is index 4. The three
    ''' language copies are identical.
    ''' </summary>
    Public Month_C() As String = {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12"}
    Public Month_TW() As String = {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12"}
    Public Month_E() As String = {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12"}

    ''' <summary>
    ''' Which occurrence of a weekday within the month: 0 to 3 are the first to fourth, and 4 is the
    ''' last one, so index 4 does not mean the fifth.
    ''' </summary>
    Public WeekNum_C() As String = {"第一", "第二", "第三", "第四", "最后一个"}
    Public WeekNum_TW() As String = {"第一", "第二", "第三", "第四", "最後一個"}
    Public WeekNum_E() As String = {"1st", "2nd", "3rd", "4th", "Last"}

    ''' <summary>
    ''' Hour of day, where the index equals the hour from 0 to 23; the Chinese entries add the 时
    ''' suffix.
    ''' </summary>
    Public Hour_C() As String = {"0时", "1时", "2时", "3时", "4时", "5时", "6时", "7时", "8时", "9时", "10时", "11时", _
                                 "12时", "13时", "14时", "15时", "16时", "17时", "18时", "19时", "20时", "21时", "22时", "23时"}
    Public Hour_TW() As String = {"0時", "1時", "2時", "3時", "4時", "5時", "6時", "7時", "8時", "9時", "10時", "11時", _
                                  "12時", "13時", "14時", "15時", "16時", "17時", "18時", "19時", "20時", "21時", "22時", "23時"}
    ''' <summary>
    ''' English hours are bare numbers, so text taken from this set carries no unit.
    ''' </summary>
    Public Hour_E() As String = {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", _
                                 "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23"}

    ''' <summary>
    ''' Day of the month with index = day − 1: (0) is the 1st and (30) the 31st. All 31 entries are
    ''' present whatever the month.
    ''' </summary>
    Public Day_C() As String = {"1号", "2号", "3号", "4号", "5号", "6号", "7号", "8号", "9号", "10号", "11号", "12号", "13号", "14号", "15号", "16号", _
                                "17号", "18号", "19号", "20号", "21号", "22号", "23号", "24号", "25号", "26号", "27号", "28号", "29号", "30号", "31号"}
    Public Day_TW() As String = {"1號", "2號", "3號", "4號", "5號", "6號", "7號", "8號", "9號", "10號", "11號", "12號", "13號", "14號", "15號", "16號", _
                                 "17號", "18號", "19號", "20號", "21號", "22號", "23號", "24號", "25號", "26號", "27號", "28號", "29號", "30號", "31號"}
    ''' <summary>
    ''' English ordinals follow the usual suffix rule: index 20 reads "21st", 21 "22nd" and 22
    ''' "23rd", while the 11th to 13th take "th".
    ''' </summary>
    Public Day_E() As String = {"1st", "2nd", "3rd", "4th", "5th", "6th", "7th", "8th", "9th", "10th", "11th", "12th", "13th", "14th", "15th", "16th", _
                                "17th", "18th", "19th", "20th", "21st", "22nd", "23rd", "24th", "25th", "26th", "27th", "28th", "29th", "30th", "31st"}

    ''' <summary>
    ''' Seven front-panel keys by index: 0 Fn, 1 stop, 2 start, 3 manual, 4 auto, 5 close, 6 open.
    ''' </summary>
    Public FnFunction_10_C() As String = {"Fn按键", "停机按键", "开机按键", "手动按键", "自动按键", "合闸按键", "分闸按键"}
    Public FnFunction_10_TW() As String = {"Fn按鍵", "停機按鍵", "開機按鍵", "手動按鍵", "自動按鍵", "合閘按鍵", "分閘按鍵"}
    Public FnFunction_10_E() As String = {"Fn Button", "Stop Button", "Start Button", "Manual Button", "Auto Button", "Close Button", "Open Button"}
    ''' <summary>
    ''' The first five keys match FnFunction_10, but here indexes 5 and 6 name the mains and
    ''' generator close/open keys. A stored 5 or 6 therefore reads differently depending on which of
    ''' the two lists is used.
    ''' </summary>
    Public FnFunction_20_C() As String = {"Fn按键", "停机按键", "开机按键", "手动按键", "自动按键", "市电合分闸按键", "发电合分闸按键"}
    Public FnFunction_20_TW() As String = {"Fn按鍵", "停機按鍵", "開機按鍵", "手動按鍵", "自動按鍵", "市電合分閘按鍵", "發電合分閘按鍵"}
    Public FnFunction_20_E() As String = {"Fn Button", "Stop Button", "Start Button", "Manual Button", "Auto Button", "Mains Load Btn", "Gen Load Btn"}

    ''' <summary>
    ''' Controller role by index: 0 standalone, 1 main controller, 2 redundant controller.
    ''' </summary>
    Public Main_Redundant_C() As String = {"单控制器", "主控控制器", "冗余控制器"}
    Public Main_Redundant_TW() As String = {"單控制器", "主控控制器", "冗餘控制器"}
    Public Main_Redundant_E() As String = {"Sole Module", "Main Module", "Redundant Module"}

    ''' <summary>
    ''' Symbolic names for message texts: 83 members counting up from 通讯失败 = 0 to 状态切换 = 82. Each
    ''' value is the index of the matching text in info_Text_C, info_Text_TW and info_Text_E; for
    ''' example, info_Text.单位 is 80 and info_Text_E(80) is "Unit". Inserting a member anywhere but
    ''' the end shifts every later value, so each of the three arrays needs a text at the same
    ''' position.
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
        单位
        合分闸事件
        状态切换
    End Enum

    ''' <summary>
    ''' Simplified-Chinese message texts in info_Text order, 83 entries. Entry 12 joins two literals
    ''' with vbCrLf into a two-line message; the join happens when the field is initialised. Entries
    ''' 15–17 are padded with spaces between the characters. The enum name and the text can differ
    ''' in wording; for example, 未连接 (10) shows 通讯故障.
    ''' </summary>
    Public info_Text_C() As String = {"通讯失败!", "读取数据失败!", "写入数据失败!", "文件类型错误!", "打开文件时出错!", "提示", "警告", "错误", "读取配置完成!", "模块配置写入完成!", _
                                      "通讯故障", "已连接", "此次操作将会从模块中彻底删除所" & vbCrLf & "有的事件日志,你确信这样做吗?", "字符不存在,请选用其它字符!", "误差太大,不能写入!", _
                                      " 警 告 报 警 ", " 停 机 报 警 ", " 跳 闸 报 警 ", "关于", "同样的设置已经存在输入口", "确认将配置写入模块?非专业人员请勿操作!", "清除历史记录失败", _
                                      "清除历史记录成功", "读取配置数据错误", "初始化配置文件不存在,请与厂家联系!", "修改", "的默认配置后再重新起动!", "初始化错误", "保存", "文件保存成功!", _
                                      "文件不存在", "缺少字库文件,请与厂家联系!", "保存历史记录成功", "没有要保存的内容", "此次操作将新建模块,你确信这样做吗?", "密码输入不一致!", _
                                      "密码错误,请重新输入!", "跳闸不停机", "字库不正确,请与厂家联系!", "确定要取消?", "读历史记录成功", "读历史记录失败", "开停机事件", "停机报警", _
                                      "跳闸停机报警", "网络检测失败!", "跳闸不停机报警", "输入显示内容,如：温度高警告", "输入站点信息,如：北城区2号机组.", "你确信退出iGMP6吗?", _
                                      "输入传感器名称,如：温度传感器2", "已经打开此程序!", "打印完毕!", "打印发生错误!", "用户自定标签中存在以下新的字符,您可以通过USB连接后写入，或者您选择其它字符代替", _
                                      "输入显示内容,如：维护时间到", "输入输出备注,如：预热控制", "请选择正确的控制器型号", "确定传感器公共端是否已接地!", "文件错误,请与厂家联系", _
                                      "该型号控制器的测试软件尚未上传,请通知厂商添加!", "网络连接超时!", "输入显示内容,如：母排合闸失败", "跳闸报警", "模块状态", "输入控制器描述", _
                                      "确定删除该曲线吗?", "请输入曲线名称", "该点的X坐标值不能小于前一个坐标点", "确定删除吗?", "图片只能通过USB连接后写入", "通讯已连接，是否读取配置?", _
                                      "只能放置半行", "确定这样操作?", "恢复成功!", "检验失败", "请选择打印机", "最多选择3项", "是否恢复字库?", "是否恢复到标准字库? 将删除新增加的字!", _
                                      "单位", "合/分闸事件", "状态切换"}
    ''' <summary>
    ''' Traditional-Chinese texts at the same 83 positions; entry 12 likewise contains a vbCrLf line
    ''' break.
    ''' </summary>
    Public info_Text_TW() As String = {"通訊失敗!", "讀取數據失敗!", "寫入數據失敗!", "文件類型錯誤!", "打開文件時出錯!", "提示", "警告", "錯誤", "讀取配置完成!", "模塊配置寫入完成!", _
                                       "通訊故障", "已連接", "此次操作將會從模塊中徹底删除所" & vbCrLf & "有的事件日志,你確信這樣做嗎?", "字符不存在,請選用其它字符!", "誤差太大,不能寫入!", _
                                       " 警 告 報 警 ", " 停 機 報 警 ", " 跳 閘 報 警 ", "關于", "同樣的設置已經存在輸入口", "確認將配置寫入模塊?非專業人員請勿操作!", "清除歷史記錄失敗", _
                                       "清除歷史記錄成功", "讀取配置數據錯誤", "初始化配置文件不存在,請與廠家聯繫!", "修改", "的默認配置後再重新起動!", "初始化錯誤", "保存", "文件保存成功!", _
                                       "文件不存在", "缺少字庫文件,請與廠家聯繫!", "保存歷史記錄成功", "沒有要保存的內容", "此次操作將新建模塊,你確信這樣做嗎?", "密碼輸入不一致!", _
                                       "密碼錯誤,請重新輸入!", "跳閘不停機", "字庫不正確,請與廠家聯繫!", "確定要取消?", "讀歷史記錄成功", "讀歷史記錄失敗", "開停機事件", "停機報警", _
                                       "跳閘停機報警", "網絡檢測失敗!", "跳閘不停機報警", "輸入顯示內容,如：溫度高警告", "輸入站點信息,如：北城區2號機組.", "你確信退出iGMP6嗎?", _
                                       "輸入傳感器名稱,如：溫度傳感器2", "已經打開此程序!", "打印完畢!", "打印發生錯誤!", "用戶自定標簽中存在以下新的字符,您可以通過USB連接後寫入，或者您選擇其它字符代替", _
                                       "輸入顯示內容,如：維護時間到", "輸入輸出備注,如：預熱控制", "請選擇正確的控制器型號", "確定傳感器公共端是否已接地!", "文件錯誤,請聯繫廠家", _
                                       "該型號控制器的測試軟件尚未上傳,請通知廠商添加!", "網絡連接超時!", "輸入顯示內容,如：母排合閘失敗", "跳閘報警", "模塊狀態", "輸入控制器描述", _
                                       "確定刪除該曲綫嗎?", "請輸入曲綫名稱", "該點的X座標值不能小於前一個座標點", "確定刪除嗎?", "圖片只能通過USB連接後寫入", "通訊已連接，是否讀取配置?", _
                                       "只能放置半行", "确定这样操作?", "恢復成功", "檢驗失敗", "請選擇打印機", "最多選擇3項", "是否恢復字庫?", "是否恢復到標準字庫? 將刪除新增加的字!", _
                                       "單位", "合/分閘事件", "狀態切換"}
    ''' <summary>
    ''' English texts at the same 83 positions. More of them contain vbCrLf than in the Chinese
    ''' sets: entry 12 has two breaks and entries 20, 54 and 71 one each, so a message's line breaks
    ''' depend on the language.
    ''' </summary>
    Public info_Text_E() As String = {"The communication failure!", "Read data failure!", "The download data failure!", "Document type mistake!", "An error occurs as the document is opened!", _
                                      "Info", "Warn", "Error", "Read configuration completed!", "Write configuration completed!", "COM Err", "COM OK", _
                                      "This time operation will from delete all " & vbCrLf & "clearance logs thoroughly in the module, " & vbCrLf & "do you make sure to do like this?", _
                                      "Character does not exist, please choose other characters!", "The error is too big so it can not write!", " WARNING ", " SHUTDOWN ", " ELECTRICAL TRIP ", "About", _
                                      "The options of the same hases already exist to input.", "Are you sure to write the configuration in the module? " & vbCrLf & "Please don't operate if you are unprofessional!", _
                                      "Clear eventLog failure!", "Clear eventLog complete!", "Read config data failure!", "The config docunment doesn't exist,please contact the manufacturer!", _
                                      "After Modify", "Default config restart!", "Initialize err", "Save", "Save complete!", "The document doesn't exist", _
                                      "The GB document doesn't exist,please contact the manufacturer!", "Save eventLog complete", "Nothing to save!", _
                                      "This operation will make new module,do you make sure to do like this?", "Two input anticoincidence!", "The password wrong,please enter again!", _
                                      "Trip not Stop", "The fonts err,please contact the manufacturer!", "Are you make sure to cancel?", "Read event log complete!", "Read event log failure!", _
                                      "Start Stop", "Shutdown", "Trip and Stop", "Network detect is failed!", " ELECTRICAL TRIP NOT SHUTDOWN", "Enter remarks(e.g. High Temp. Warn)", _
                                      "Input description as:North Urban Area Generator Set Two.", "Do you make sure to exit the iGMP6?", "Enter the sensor name(e.g. Temperature Sensor 2).", _
                                      "A previous instance of this application is already opened!", "Print Success!", "Print Error!", _
                                      "User defined labels of the following new characters, you can write " & vbCrLf & "through USB connection, or you choose another character instead of.", _
                                      "Input display string as:Maintenance Time.", "Input output remark,as:Preheat", "Please select the suitable model", "Ensure sensor COM was soundly grounded!", _
                                      "File error,please contact the manufacturer", "The module's test software has not been upload yet.", "Network Timeout", "Enter remarks(e.g. Bus Closed Failure).", _
                                      "Trip Alarm", "Module Status", "Input display string", "Confirmed to delete?", "Please input curve name", _
                                      "X coordinate value of the point is not less than the previous", "Confirmed to delete?", "Picture only can be written in via USB connection.", _
                                      "Communication has been connected." & vbCrLf & "Read the configuration or not?", "Only half line text can be placed!", "Sure?", "Success!", "Check Failure", _
                                      "Please select printer", "Choose no more than 3 options", "Restore the character database or not?", _
                                      "Restore the standard character database or not? New character will be removed!", "Unit", "Close/Open Events", "State Change"}

    ''' <summary>
    ''' Alarm codes, starting at 紧急停机报警 = 0 and rising by one per member in declaration order; the
    ''' blank lines between groups do not affect the numbering. The final member 总数 therefore equals
    ''' the number of alarms before it, 320, which bounds the valid codes 0 to 319.
    ''' </summary>
    Public Enum AlarmEnum
        紧急停机报警 = 0
        超速报警
        欠速报警
        速度信号丢失
        发电过频
        发电欠频
        发电过压
        发电欠压
        起动失败报警
        发电过流
        电流不平衡
        接地故障
        逆功率报警
        过功率报警
        失磁故障
        ''' <summary>
        ''' Value 15, since fifteen members precede it from 0. AlarmStr_C(15) and AlarmStr_E(15)
        ''' both hold the ECU communication-failure text.
        ''' </summary>
        ECU通信失败
        ECU报警
        温度高输入报警
        油压低输入报警
        MSC_ID错误
        电压总线错误
        发电相序错误
        电压总线相序错误

        温度传感器开路
        发动机温度高
        发动机温度低
        温度传感器错误
        油压传感器开路
        油压高
        油压低
        油压传感器错误
        燃油位传感器开路
        燃油位高
        燃油位低
        燃油位传感器错误
        可编程传感器1开路
        可编程传感器1高
        可编程传感器1低
        可编程传感器1错误
        可编程传感器2开路
        可编程传感器2高
        可编程传感器2低
        可编程传感器2错误
        停机失败
        充电失败
        电池过压
        电池欠压

        同步失败
        ''' <summary>
        ''' Value 48; the group beginning with 同步失败 spans codes 47 to 50.
        ''' </summary>
        GOV达到限制值
        再生中
        发电容量不足

        电压不同步
        频率不同步
        相位不同步
        市电开关报警
        发电开关报警
        市电合闸失败
        发电合闸失败
        市电分闸失败
        发电分闸失败
        市电过频
        市电欠频
        市电过压
        市电欠压
        市电频率变化
        市电矢量漂移
        频率误差大警告

        ''' <summary>
        ''' Value 67; the three maintenance-due alarms after it take 68, 69 and 70.
        ''' </summary>
        MSC模块少
        维护1时间到
        维护2时间到
        维护3时间到
        水位低报警
        爆震报警
        燃气泄漏报警
        发电逆相序
        发电缺相
        ''' <summary>
        ''' Value 76, with MSC2通信失败 at 77 on the next line.
        ''' </summary>
        MSC1通信失败
        MSC2通信失败
        保留1
        开关转换失败
        开关量输入口1
        开关量输入口2
        开关量输入口3
        开关量输入口4
        开关量输入口5
        开关量输入口6
        开关量输入口7
        开关量输入口8
        开关量输入口9
        开关量输入口10
        开关量输入口11
        开关量输入口12
        ''' <summary>
        ''' The twenty PLC function alarms take consecutive values 92 to 111, so PLC function n is
        ''' code 91 + n; for example, PLC功能5 = 96.
        ''' </summary>
        PLC功能1
        PLC功能2
        PLC功能3
        PLC功能4
        PLC功能5
        PLC功能6
        PLC功能7
        PLC功能8
        PLC功能9
        PLC功能10
        PLC功能11
        PLC功能12
        PLC功能13
        PLC功能14
        PLC功能15
        PLC功能16
        PLC功能17
        PLC功能18
        PLC功能19
        PLC功能20
        ''' <summary>
        ''' Value 112; DIN16 input n follows at 112 + n, so input 16 is 128.
        ''' </summary>
        DIN16通信失败
        DIN16输入1
        DIN16输入2
        DIN16输入3
        DIN16输入4
        DIN16输入5
        DIN16输入6
        DIN16输入7
        DIN16输入8
        DIN16输入9
        DIN16输入10
        DIN16输入11
        DIN16输入12
        DIN16输入13
        DIN16输入14
        DIN16输入15
        DIN16输入16
        DOUT16通信失败
        ''' <summary>
        ''' Value 130. Each AIN24 group is one communication-failure code, three engine-temperature
        ''' codes, then open, high and low for each of sensors 15 to 24: 34 codes in all, so the
        ''' second group starts at 164.
        ''' </summary>
        AIN24_1通信失败
        AIN24_1缸温高
        AIN24_1排温高
        AIN24_1缸温差大
        AIN24_1传感器15开路
        AIN24_1传感器15高
        AIN24_1传感器15低
        AIN24_1传感器16开路
        AIN24_1传感器16高
        AIN24_1传感器16低
        AIN24_1传感器17开路
        AIN24_1传感器17高
        AIN24_1传感器17低
        AIN24_1传感器18开路
        AIN24_1传感器18高
        AIN24_1传感器18低
        AIN24_1传感器19开路
        AIN24_1传感器19高
        AIN24_1传感器19低
        AIN24_1传感器20开路
        AIN24_1传感器20高
        AIN24_1传感器20低
        AIN24_1传感器21开路
        AIN24_1传感器21高
        AIN24_1传感器21低
        AIN24_1传感器22开路
        AIN24_1传感器22高
        AIN24_1传感器22低
        AIN24_1传感器23开路
        AIN24_1传感器23高
        AIN24_1传感器23低
        AIN24_1传感器24开路
        AIN24_1传感器24高
        AIN24_1传感器24低
        ''' <summary>
        ''' Value 164 = 130 + 34. Here sensor s has its open code at 168 + 3(s − 15), followed by
        ''' high and low; for example, sensor 20 open is 183.
        ''' </summary>
        AIN24_2通信失败
        AIN24_2缸温高
        AIN24_2排温高
        AIN24_2缸温差大
        AIN24_2传感器15开路
        AIN24_2传感器15高
        AIN24_2传感器15低
        AIN24_2传感器16开路
        AIN24_2传感器16高
        AIN24_2传感器16低
        AIN24_2传感器17开路
        AIN24_2传感器17高
        AIN24_2传感器17低
        AIN24_2传感器18开路
        AIN24_2传感器18高
        AIN24_2传感器18低
        AIN24_2传感器19开路
        AIN24_2传感器19高
        AIN24_2传感器19低
        AIN24_2传感器20开路
        AIN24_2传感器20高
        AIN24_2传感器20低
        AIN24_2传感器21开路
        AIN24_2传感器21高
        AIN24_2传感器21低
        AIN24_2传感器22开路
        AIN24_2传感器22高
        AIN24_2传感器22低
        AIN24_2传感器23开路
        AIN24_2传感器23高
        AIN24_2传感器23低
        AIN24_2传感器24开路
        AIN24_2传感器24高
        AIN24_2传感器24低
        功率因数低
        波形失真度高
        发电电压不平衡
        ''' <summary>
        ''' Value 201. AIN8 sensor k has open, high and low starting at 202 + 3(k − 1), so sensor 8
        ''' low is 225.
        ''' </summary>
        AIN8通信失败
        AIN8传感器1开路
        AIN8传感器1高
        AIN8传感器1低
        AIN8传感器2开路
        AIN8传感器2高
        AIN8传感器2低
        AIN8传感器3开路
        AIN8传感器3高
        AIN8传感器3低
        AIN8传感器4开路
        AIN8传感器4高
        AIN8传感器4低
        AIN8传感器5开路
        AIN8传感器5高
        AIN8传感器5低
        AIN8传感器6开路
        AIN8传感器6高
        AIN8传感器6低
        AIN8传感器7开路
        AIN8传感器7高
        AIN8传感器7低
        AIN8传感器8开路
        AIN8传感器8高
        AIN8传感器8低
        可编程传感器3开路
        可编程传感器3高
        可编程传感器3低
        可编程传感器3错误
        燃料堵塞报警
        增压温度高报警
        燃油温度高报警
        保留32
        循环开机通信失败
        保留33
        保留34
        ''' <summary>
        ''' Value 237. The placeholder members 保留32 to 保留36 around it still take values, which keeps
        ''' every later code at a fixed position.
        ''' </summary>
        SGE02_4G通信失败
        保留36
        甲醇燃料液位低报警
        ''' <summary>
        ''' Value 240. Each AIN16M02 group is one communication-failure code, then open, high and
        ''' low for sensors 1–10, K1 and K2: 37 codes, so the second group starts at 277.
        ''' </summary>
        AIN16M02_1通信失败
        AIN16M02_1传感器1开路
        AIN16M02_1传感器1高
        AIN16M02_1传感器1低
        AIN16M02_1传感器2开路
        AIN16M02_1传感器2高
        AIN16M02_1传感器2低
        AIN16M02_1传感器3开路
        AIN16M02_1传感器3高
        AIN16M02_1传感器3低
        AIN16M02_1传感器4开路
        AIN16M02_1传感器4高
        AIN16M02_1传感器4低
        AIN16M02_1传感器5开路
        AIN16M02_1传感器5高
        AIN16M02_1传感器5低
        AIN16M02_1传感器6开路
        AIN16M02_1传感器6高
        AIN16M02_1传感器6低
        AIN16M02_1传感器7开路
        AIN16M02_1传感器7高
        AIN16M02_1传感器7低
        AIN16M02_1传感器8开路
        AIN16M02_1传感器8高
        AIN16M02_1传感器8低
        AIN16M02_1传感器9开路
        AIN16M02_1传感器9高
        AIN16M02_1传感器9低
        AIN16M02_1传感器10开路
        AIN16M02_1传感器10高
        AIN16M02_1传感器10低
        AIN16M02_1传感器K1开路
        AIN16M02_1传感器K1高
        AIN16M02_1传感器K1低
        AIN16M02_1传感器K2开路
        AIN16M02_1传感器K2高
        AIN16M02_1传感器K2低
        ''' <summary>
        ''' Value 277 = 240 + 37; sensor K2 low of this group ends at 313.
        ''' </summary>
        AIN16M02_2通信失败
        AIN16M02_2传感器1开路
        AIN16M02_2传感器1高
        AIN16M02_2传感器1低
        AIN16M02_2传感器2开路
        AIN16M02_2传感器2高
        AIN16M02_2传感器2低
        AIN16M02_2传感器3开路
        AIN16M02_2传感器3高
        AIN16M02_2传感器3低
        AIN16M02_2传感器4开路
        AIN16M02_2传感器4高
        AIN16M02_2传感器4低
        AIN16M02_2传感器5开路
        AIN16M02_2传感器5高
        AIN16M02_2传感器5低
        AIN16M02_2传感器6开路
        AIN16M02_2传感器6高
        AIN16M02_2传感器6低
        AIN16M02_2传感器7开路
        AIN16M02_2传感器7高
        AIN16M02_2传感器7低
        AIN16M02_2传感器8开路
        AIN16M02_2传感器8高
        AIN16M02_2传感器8低
        AIN16M02_2传感器9开路
        AIN16M02_2传感器9高
        AIN16M02_2传感器9低
        AIN16M02_2传感器10开路
        AIN16M02_2传感器10高
        AIN16M02_2传感器10低
        AIN16M02_2传感器K1开路
        AIN16M02_2传感器K1高
        AIN16M02_2传感器K1低
        AIN16M02_2传感器K2开路
        AIN16M02_2传感器K2高
        AIN16M02_2传感器K2低
        ''' <summary>
        ''' Value 314; the five alarms after it run to 319, just below 总数 = 320.
        ''' </summary>
        BAC150CAN通信失败
        气缸排气温度高
        机油温度高
        预热塞电流高
        甲醇润滑油箱液位高
        甲醇润滑油箱液位低
        总数
    End Enum

    ''' <summary>
    ''' Simplified-Chinese alarm names by AlarmEnum position: 320 entries for codes 0 to 319.
    ''' Several positions hold the placeholder 保留 (for example 19–22 and 64–67) so that the entries
    ''' after them keep their index. For example, index 130 reads "AIN24 1通信失败", like
    ''' AlarmEnum.AIN24_1通信失败 = 130, and index 314 reads "BAC150CAN通信失败".
    ''' </summary>
    Public AlarmStr_C() As String = {"紧急停机报警", "超速报警", "欠速报警", "速度信号丢失", "发电过频", "发电欠频", "发电过压", "发电欠压", "起动失败报警", "发电过流", "电流不平衡", "接地故障", "逆功率报警", "过功率报警", "失磁故障", "ECU通信失败", "ECU报警", "温度高输入报警", "油压低输入报警", "保留",
                                "保留", "保留", "保留", "温度传感器开路", "发动机温度高", "发动机温度低", "温度传感器错误", "油压传感器开路", "油压高", "油压低", "油压传感器错误", "燃油位传感器开路", "燃油位高", "燃油位低", "燃油位传感器错误",
                                    "可编程传感器1开路", "可编程传感器1高", "可编程传感器1低", "可编程传感器1错误", "可编程传感器2开路", "可编程传感器2高", "可编程传感器2低", "可编程传感器2错误", "停机失败", "充电失败", "电池过压", "电池欠压", "同步失败", "DPF压差高警告", "再生中",
                                    "请再生", "电压不同步", "频率不同步", "相位不同步", "市电开关报警", "发电开关报警", "市电合闸失败", "发电合闸失败", "市电分闸失败", "发电分闸失败", "市电过频", "市电欠频", "市电过压",
                                    "市电欠压", "保留", "保留", "保留", "保留", "维护1时间到", "维护2时间到", "维护3时间到", "水位低报警", "爆震报警", "燃气泄漏报警", "发电逆相序", "发电缺相",
                                    "保留", "保留", "保留", "开关转换失败", "开关量输入口1", "开关量输入口2", "开关量输入口3", "开关量输入口4", "开关量输入口5", "开关量输入口6", "开关量输入口7", "开关量输入口8",
                                     "开关量输入口9", "开关量输入口10", "开关量输入口11", "开关量输入口12", "PLC功能1", "PLC功能2", "PLC功能3", "PLC功能4", "PLC功能5", "PLC功能6", "PLC功能7", "PLC功能8", "PLC功能9", "PLC功能10", "PLC功能11", "PLC功能12", "PLC功能13", "PLC功能14", "PLC功能15", "PLC功能16", "PLC功能17", "PLC功能18", "PLC功能19", "PLC功能20",
                                    "DIN16通信失败", "DIN16输入1", "DIN16输入2", "DIN16输入3", "DIN16输入4", "DIN16输入5", "DIN16输入6", "DIN16输入7", "DIN16输入8", "DIN16输入9", "DIN16输入10", "DIN16输入11",
                                     "DIN16输入12", "DIN16输入13", "DIN16输入14", "DIN16输入15", "DIN16输入16", "DOUT16通信失败", "AIN24 1通信失败", "AIN24 1缸温高", "AIN24 1排温高", "AIN24 1缸温差大", "AIN24 1传感器15开路", "AIN24 1传感器15高",
                                    "AIN24 1传感器15低", "AIN24 1传感器16开路", "AIN24 1传感器16高", "AIN24 1传感器16低", "AIN24 1传感器17开路", "AIN24 1传感器17高", "AIN24 1传感器17低", "AIN24 1传感器18开路", "AIN24 1传感器18高", "AIN24 1传感器18低",
                                     "AIN24 1传感器19开路", "AIN24 1传感器19高", "AIN24 1传感器19低", "AIN24 1传感器20开路", "AIN24 1传感器20高", "AIN24 1传感器20低", "AIN24 1传感器21开路", "AIN24 1传感器21高", "AIN24 1传感器21低", "AIN24 1传感器22开路", "AIN24 1传感器22高",
                                    "AIN24 1传感器22低", "AIN24 1传感器23开路", "AIN24 1传感器23高", "AIN24 1传感器23低", "AIN24 1传感器24开路", "AIN24 1传感器24高", "AIN24 1传感器24低", "AIN24 2通信失败", "AIN24 2缸温高", "AIN24 2排温高", "AIN24 2缸温差大",
                                    "AIN24 2传感器15开路", "AIN24 2传感器15高", "AIN24 2传感器15低", "AIN24 2传感器16开路", "AIN24 2传感器16高", "AIN24 2传感器16低", "AIN24 2传感器17开路", "AIN24 2传感器17高", "AIN24 2传感器17低", "AIN24 2传感器18开路", "AIN24 2传感器18高",
                                    "AIN24 2传感器18低", "AIN24 2传感器19开路", "AIN24 2传感器19高", "AIN24 2传感器19低", "AIN24 2传感器20开路", "AIN24 2传感器20高", "AIN24 2传感器20低", "AIN24 2传感器21开路", "AIN24 2传感器21高", "AIN24 2传感器21低", "AIN24 2传感器22开路",
                                    "AIN24 2传感器22高", "AIN24 2传感器22低", "AIN24 2传感器23开路", "AIN24 2传感器23高", "AIN24 2传感器23低", "AIN24 2传感器24开路", "AIN24 2传感器24高", "AIN24 2传感器24低", "功率因数低", "波形失真度高", "发电电压不平衡", "AIN8通信失败", "AIN8传感器1开路",
                                    "AIN8传感器1高", "AIN8传感器1低", "AIN8传感器2开路", "AIN8传感器2高", "AIN8传感器2低", "AIN8传感器3开路", "AIN8传感器3高", "AIN8传感器3低", "AIN8传感器4开路", "AIN8传感器4高", "AIN8传感器4低", "AIN8传感器5开路", "AIN8传感器5高",
                                     "AIN8传感器5低", "AIN8传感器6开路", "AIN8传感器6高", "AIN8传感器6低", "AIN8传感器7开路", "AIN8传感器7高", "AIN8传感器7低", "AIN8传感器8开路", "AIN8传感器8高", "AIN8传感器8低", "可编程传感器3开路", "可编程传感器3高", "可编程传感器3低", "可编程传感器3错误", "燃料堵塞报警", "增压温度高报警", "燃油温度高报警", "保留",
                                    "循环开机通信失败", "保留", "保留", "SGE02-4G通信失败", "保留", "甲醇燃料液位低报警", "AIN16M02 1通信失败", "AIN16 1传感器1开路", "AIN16 1传感器1高", "AIN16 1传感器1低", "AIN16 1传感器2开路",
                                    "AIN16 1传感器2高", "AIN16 1传感器2低", "AIN16 1传感器3开路", "AIN16 1传感器3高", "AIN16 1传感器3低", "AIN16 1传感器4开路", "AIN16 1传感器4高", "AIN16 1传感器4低", "AIN16 1传感器5开路", "AIN16 1传感器5高",
                                    "AIN16 1传感器5低", "AIN16 1传感器6开路", "AIN16 1传感器6高", "AIN16 1传感器6低", "AIN16 1传感器7开路", "AIN16 1传感器7高", "AIN16 1传感器7低", "AIN16 1传感器8开路", "AIN16 1传感器8高", "AIN16 1传感器8低",
                                    "AIN16 1传感器9开路", "AIN16 1传感器9高", "AIN16 1传感器9低", "AIN16 1传感器10开路", "AIN16 1传感器10高", "AIN16 1传感器10低", "AIN16 1传感器K1开路", "AIN16 1传感器K1高",
                                    "AIN16 1传感器K1低", "AIN16 1传感器K2开路", "AIN16 1传感器K2高", "AIN16 1传感器K2低", "AIN16M02 2通信失败", "AIN16 2传感器1开路", "AIN16 2传感器1高", "AIN16 2传感器1低",
                                    "AIN16 2传感器2开路", "AIN16 2传感器2高", "AIN16 2传感器2低", "AIN16 2传感器3开路", "AIN16 2传感器3高", "AIN16 2传感器3低", "AIN16 2传感器4开路", "AIN16 2传感器4高", "AIN16 2传感器4低",
                                    "AIN16 2传感器5开路", "AIN16 2传感器5高", "AIN16 2传感器5低", "AIN16 2传感器6开路", "AIN16 2传感器6高", "AIN16 2传感器6低", "AIN16 2传感器7开路", "AIN16 2传感器7高",
                                    "AIN16 2传感器7低", "AIN16 2传感器8开路", "AIN16 2传感器8高", "AIN16 2传感器8低", "AIN16 2传感器9开路", "AIN16 2传感器9高", "AIN16 2传感器9低", "AIN16 2传感器10开路",
                                    "AIN16 2传感器10高", "AIN16 2传感器10低", "AIN16 2传感器K1开路", "AIN16 2传感器K1高", "AIN16 2传感器K1低", "AIN16 2传感器K2开路", "AIN16 2传感器K2高", "AIN16 2传感器K2低", "BAC150CAN通信失败", "气缸排气温度高", "机油温度高", "预热塞电流高", "甲醇润滑油箱液位高", "甲醇润滑油箱液位低"}

    ''' <summary>
    ''' Traditional-Chinese alarm names at the same 320 positions as AlarmStr_C.
    ''' </summary>
    Public AlarmStr_TW() As String = {"紧急停机报警", "超速报警", "欠速报警", "速度信号丢失", "发电过频", "发电欠频", "发电过压", "发电欠压", "起动失败报警", "发电过流", "电流不平衡", "接地故障", "逆功率报警", "过功率报警", "失磁故障", "ECU通信失败", "ECU报警", "温度高输入报警", "油压低输入报警", "保留",
                                "保留", "保留", "保留", "温度传感器开路", "发动机温度高", "发动机温度低", "温度传感器错误", "油压传感器开路", "油压高", "油压低", "油压传感器错误", "燃油位传感器开路", "燃油位高", "燃油位低", "燃油位传感器错误",
                                    "可编程传感器1开路", "可编程传感器1高", "可编程传感器1低", "可编程传感器1错误", "可编程传感器2开路", "可编程传感器2高", "可编程传感器2低", "可编程传感器2错误", "停机失败", "充电失败", "电池过压", "电池欠压", "同步失败", "DPF壓差高警告", "再生中",
                                    "請再生", "电压不同步", "频率不同步", "相位不同步", "市电开关报警", "发电开关报警", "市电合闸失败", "发电合闸失败", "市电分闸失败", "发电分闸失败", "市电过频", "市电欠频", "市电过压",
                                    "市电欠压", "保留", "保留", "保留", "保留", "维护1时间到", "维护2时间到", "维护3时间到", "水位低报警", "爆震报警", "燃气泄漏报警", "发电逆相序", "发电缺相",
                                    "保留", "保留", "保留", "开关转换失败", "开关量输入口1", "开关量输入口2", "开关量输入口3", "开关量输入口4", "开关量输入口5", "开关量输入口6", "开关量输入口7", "开关量输入口8",
                                     "开关量输入口9", "开关量输入口10", "开关量输入口11", "开关量输入口12", "PLC功能1", "PLC功能2", "PLC功能3", "PLC功能4", "PLC功能5", "PLC功能6", "PLC功能7", "PLC功能8", "PLC功能9", "PLC功能10", "PLC功能11", "PLC功能12", "PLC功能13", "PLC功能14", "PLC功能15", "PLC功能16", "PLC功能17", "PLC功能18", "PLC功能19", "PLC功能20",
                                    "DIN16通信失败", "DIN16输入1", "DIN16输入2", "DIN16输入3", "DIN16输入4", "DIN16输入5", "DIN16输入6", "DIN16输入7", "DIN16输入8", "DIN16输入9", "DIN16输入10", "DIN16输入11",
                                     "DIN16输入12", "DIN16输入13", "DIN16输入14", "DIN16输入15", "DIN16输入16", "DOUT16通信失败", "AIN24 1通信失败", "AIN24 1缸温高", "AIN24 1排温高", "AIN24 1缸温差大", "AIN24 1传感器15开路", "AIN24 1传感器15高",
                                    "AIN24 1传感器15低", "AIN24 1传感器16开路", "AIN24 1传感器16高", "AIN24 1传感器16低", "AIN24 1传感器17开路", "AIN24 1传感器17高", "AIN24 1传感器17低", "AIN24 1传感器18开路", "AIN24 1传感器18高", "AIN24 1传感器18低",
                                     "AIN24 1传感器19开路", "AIN24 1传感器19高", "AIN24 1传感器19低", "AIN24 1传感器20开路", "AIN24 1传感器20高", "AIN24 1传感器20低", "AIN24 1传感器21开路", "AIN24 1传感器21高", "AIN24 1传感器21低", "AIN24 1传感器22开路", "AIN24 1传感器22高",
                                    "AIN24 1传感器22低", "AIN24 1传感器23开路", "AIN24 1传感器23高", "AIN24 1传感器23低", "AIN24 1传感器24开路", "AIN24 1传感器24高", "AIN24 1传感器24低", "AIN24 2通信失败", "AIN24 2缸温高", "AIN24 2排温高", "AIN24 2缸温差大",
                                    "AIN24 2传感器15开路", "AIN24 2传感器15高", "AIN24 2传感器15低", "AIN24 2传感器16开路", "AIN24 2传感器16高", "AIN24 2传感器16低", "AIN24 2传感器17开路", "AIN24 2传感器17高", "AIN24 2传感器17低", "AIN24 2传感器18开路", "AIN24 2传感器18高",
                                    "AIN24 2传感器18低", "AIN24 2传感器19开路", "AIN24 2传感器19高", "AIN24 2传感器19低", "AIN24 2传感器20开路", "AIN24 2传感器20高", "AIN24 2传感器20低", "AIN24 2传感器21开路", "AIN24 2传感器21高", "AIN24 2传感器21低", "AIN24 2传感器22开路",
                                    "AIN24 2传感器22高", "AIN24 2传感器22低", "AIN24 2传感器23开路", "AIN24 2传感器23高", "AIN24 2传感器23低", "AIN24 2传感器24开路", "AIN24 2传感器24高", "AIN24 2传感器24低", "功率因数低", "波形失真度高", "发电电压不平衡", "AIN8通信失败", "AIN8传感器1开路",
                                    "AIN8传感器1高", "AIN8传感器1低", "AIN8传感器2开路", "AIN8传感器2高", "AIN8传感器2低", "AIN8传感器3开路", "AIN8传感器3高", "AIN8传感器3低", "AIN8传感器4开路", "AIN8传感器4高", "AIN8传感器4低", "AIN8传感器5开路", "AIN8传感器5高",
                                     "AIN8传感器5低", "AIN8传感器6开路", "AIN8传感器6高", "AIN8传感器6低", "AIN8传感器7开路", "AIN8传感器7高", "AIN8传感器7低", "AIN8传感器8开路", "AIN8传感器8高", "AIN8传感器8低", "可编程传感器3开路", "可编程传感器3高", "可编程传感器3低", "可编程传感器3错误", "燃料堵塞报警", "增压温度高报警", "燃油温度高报警", "保留",
                                    "循环开机通信失败", "保留", "保留", "SGE02-4G通信失败", "保留", "甲醇燃料液位低报警", "AIN16M02 1通信失败", "AIN16 1传感器1开路", "AIN16 1传感器1高", "AIN16 1传感器1低", "AIN16 1传感器2开路",
                                    "AIN16 1传感器2高", "AIN16 1传感器2低", "AIN16 1传感器3开路", "AIN16 1传感器3高", "AIN16 1传感器3低", "AIN16 1传感器4开路", "AIN16 1传感器4高", "AIN16 1传感器4低", "AIN16 1传感器5开路", "AIN16 1传感器5高",
                                    "AIN16 1传感器5低", "AIN16 1传感器6开路", "AIN16 1传感器6高", "AIN16 1传感器6低", "AIN16 1传感器7开路", "AIN16 1传感器7高", "AIN16 1传感器7低", "AIN16 1传感器8开路", "AIN16 1传感器8高", "AIN16 1传感器8低",
                                    "AIN16 1传感器9开路", "AIN16 1传感器9高", "AIN16 1传感器9低", "AIN16 1传感器10开路", "AIN16 1传感器10高", "AIN16 1传感器10低", "AIN16 1传感器K1开路", "AIN16 1传感器K1高",
                                    "AIN16 1传感器K1低", "AIN16 1传感器K2开路", "AIN16 1传感器K2高", "AIN16 1传感器K2低", "AIN16M02 2通信失败", "AIN16 2传感器1开路", "AIN16 2传感器1高", "AIN16 2传感器1低",
                                    "AIN16 2传感器2开路", "AIN16 2传感器2高", "AIN16 2传感器2低", "AIN16 2传感器3开路", "AIN16 2传感器3高", "AIN16 2传感器3低", "AIN16 2传感器4开路", "AIN16 2传感器4高", "AIN16 2传感器4低",
                                    "AIN16 2传感器5开路", "AIN16 2传感器5高", "AIN16 2传感器5低", "AIN16 2传感器6开路", "AIN16 2传感器6高", "AIN16 2传感器6低", "AIN16 2传感器7开路", "AIN16 2传感器7高",
                                    "AIN16 2传感器7低", "AIN16 2传感器8开路", "AIN16 2传感器8高", "AIN16 2传感器8低", "AIN16 2传感器9开路", "AIN16 2传感器9高", "AIN16 2传感器9低", "AIN16 2传感器10开路",
                                    "AIN16 2传感器10高", "AIN16 2传感器10低", "AIN16 2传感器K1开路", "AIN16 2传感器K1高", "AIN16 2传感器K1低", "AIN16 2传感器K2开路", "AIN16 2传感器K2高", "AIN16 2传感器K2低", "BAC150CAN通信失败", "气缸排气温度高", "机油温度高", "预热塞电流高", "甲醇润滑油箱液位高", "甲醇润滑油箱液位低"}

    ''' <summary>
    ''' English alarm names at the same positions; for example, 8 is "Fail to Start" and 15 "ECU Com
    ''' Fail Alarm". Placeholder positions read "Reserved".
    ''' </summary>
    Public AlarmStr_E() As String = {"Emergency Stop", "Over Speed", "Under Speed", "Loss of Speed Signal", "Gen Over Frequency", "Gen Under Frequency", "Gen Over Voltage", "Gen Under Voltage", "Fail to Start", "Over Current", "Negative Seq Current", "Earth Fault", _
    "Reverse Power", "Over Power", "Loss of Excition", "ECU Com Fail Alarm", "ECU Alarm", "Aux High Temp Alarm", "Aux Low OP Alarm", "Reserved", "Reserved", "Reserved", "Reserved", "Temp Sensor Open", "Engine Temp High", "Engine Temp Low", "Temp Sensor Wrong", "OP Sensor Open", _
    "OP High", "OP Low", "OP Sensor Wrong", "FL Sensor Open", "Fuel Level High", "Fuel Level Low", "FL Sensor Wrong", "Flex. Sensor 1 Open", "Flex. Sensor 1 High", "Flex. Sensor 1 Low", "Flex. Sensor 1 Wrong", "Flex. Sensor 2 Open", "Flex. Sensor 2 High", "Flex. Sensor 2 Low", _
    "Flex. Sensor 2 Wrong", "Fail to Stop", "Charge Alt Fail", "Battery Over Voltage", "Battery Under Voltage", "Fail to Sync", "Over DPF D-Press", "Regen Active", "Please Regen", "Volt ASynchrony", "Freq ASynchrony", "Phase ASynchrony", "Mains Breaker Alarm", _
    "Gen Breaker Alarm", "Mains Close Failure", "Gen Close Failure", "Mains Open Failure", "Gen Open Failure", "Mains Over Freq", "Mains Under Freq", "Mains Over Voltage", "Mains Under Voltage", "Reserved", "Reserved", "Reserved", "Reserved", "Maintenance 1 Due", "Maintenance 2 Due", "Maintenance 3 Due", _
    "Low Coolant Level", "Detonation Alarm", "Gas Leak Alarm", "Gen Reverse Phase", "Gen Loss Of Phase", "Reserved", "Reserved", "Reserved", "Switch Fail", "Digital Input 1", "Digital Input 2", "Digital Input 3", "Digital Input 4", "Digital Input 5", _
    "Digital Input 6", "Digital Input 7", "Digital Input 8", "Digital Input 9", "Digital Input 10", "Digital Input 11", "Digital Input 12", "PLC Function 1", "PLC Function 2", "PLC Function 3", "PLC Function 4", "PLC Function 5", "PLC Function 6", "PLC Function 7", "PLC Function 8", "PLC Function 9", _
    "PLC Function 10", "PLC Function 11", "PLC Function 12", "PLC Function 13", "PLC Function 14", "PLC Function 15", "PLC Function 16", "PLC Function 17", "PLC Function 18", "PLC Function 19", "PLC Function 20", "DIN16 Com Fail", "DIN16 Input 1", "DIN16 Input 2", "DIN16 Input 3", "DIN16 Input 4", _
    "DIN16 Input 5", "DIN16 Input 6", "DIN16 Input 7", "DIN16 Input 8", "DIN16 Input 9", "DIN16 Input 10", "DIN16 Input 11", "DIN16 Input 12", "DIN16 Input 13", "DIN16 Input 14", "DIN16 Input 15", "DIN16 Input 16", "DOUT16 Com Fail", "AIN24 1 Com Fail", "AIN24 1 Cyl Temp. High", "AIN24 1 ExhaustTempHigh", _
    "AIN24 1 Cyl Temp. Diff", "AIN24 1 Sensor 15 Open", "AIN24 1 Sensor 15 High", "AIN24 1 Sensor 15 Low", "AIN24 1 Sensor 16 Open", "AIN24 1 Sensor 16 High", "AIN24 1 Sensor 16 Low", "AIN24 1 Sensor 17 Open", "AIN24 1 Sensor 17 High", "AIN24 1 Sensor 17 Low", "AIN24 1 Sensor 18 Open", "AIN24 1 Sensor 18 High", _
    "AIN24 1 Sensor 18 Low", "AIN24 1 Sensor 19 Open", "AIN24 1 Sensor 19 High", "AIN24 1 Sensor 19 Low", "AIN24 1 Sensor 20 Open", "AIN24 1 Sensor 20 High", "AIN24 1 Sensor 20 Low", "AIN24 1 Sensor 21 Open", "AIN24 1 Sensor 21 High", "AIN24 1 Sensor 21 Low", "AIN24 1 Sensor 22 Open", "AIN24 1 Sensor 22 High", _
    "AIN24 1 Sensor 22 Low", "AIN24 1 Sensor 23 Open", "AIN24 1 Sensor 23 High", "AIN24 1 Sensor 23 Low", "AIN24 1 Sensor 24 Open", "AIN24 1 Sensor 24 High", "AIN24 1 Sensor 24 Low", "AIN24 2 Com Fail", "AIN24 2 Cyl Temp. High", "AIN24 2 ExhaustTempHigh", "AIN24 2 Cyl Temp. Diff", "AIN24 2 Sensor 15 Open", _
    "AIN24 2 Sensor 15 High", "AIN24 2 Sensor 15 Low", "AIN24 2 Sensor 16 Open", "AIN24 2 Sensor 16 High", "AIN24 2 Sensor 16 Low", "AIN24 2 Sensor 17 Open", "AIN24 2 Sensor 17 High", "AIN24 2 Sensor 17 Low", "AIN24 2 Sensor 18 Open", "AIN24 2 Sensor 18 High", "AIN24 2 Sensor 18 Low", "AIN24 2 Sensor 19 Open", _
    "AIN24 2 Sensor 19 High", "AIN24 2 Sensor 19 Low", "AIN24 2 Sensor 20 Open", "AIN24 2 Sensor 20 High", "AIN24 2 Sensor 20 Low", "AIN24 2 Sensor 21 Open", "AIN24 2 Sensor 21 High", "AIN24 2 Sensor 21 Low", "AIN24 2 Sensor 22 Open", "AIN24 2 Sensor 22 High", "AIN24 2 Sensor 22 Low", "AIN24 2 Sensor 23 Open", _
    "AIN24 2 Sensor 23 High", "AIN24 2 Sensor 23 Low", "AIN24 2 Sensor 24 Open", "AIN24 2 Sensor 24 High", "AIN24 2 Sensor 24 Low", "PF Low", "THD High", "Gen Volt Unbalance", "AIN8 Com Fail", "AIN8 Sensor 1 Open", "AIN8 Sensor 1 High", "AIN8 Sensor 1 Low", "AIN8 Sensor 2 Open", _
    "AIN8 Sensor 2 High", "AIN8 Sensor 2 Low", "AIN8 Sensor 3 Open", "AIN8 Sensor 3 High", "AIN8 Sensor 3 Low", "AIN8 Sensor 4 Open", "AIN8 Sensor 4 High", "AIN8 Sensor 4 Low", "AIN8 Sensor 5 Open", "AIN8 Sensor 5 High", "AIN8 Sensor 5 Low", "AIN8 Sensor 6 Open", "AIN8 Sensor 6 High", _
    "AIN8 Sensor 6 Low", "AIN8 Sensor 7 Open", "AIN8 Sensor 7 High", "AIN8 Sensor 7 Low", "AIN8 Sensor 8 Open", "AIN8 Sensor 8 High", "AIN8 Sensor 8 Low", "Flex. Sensor 3 Open", "Flex. Sensor 3 High", "Flex. Sensor 3 Low", "Flex. Sensor 3 Wrong", "Clogged Fuel Filter", "Boost Temp.", "Fuel Temp.", "Reserved", "Cycle Com Fail", _
    "Reserved", "Reserved", "SGE02-4G Com Fail", "Reserved", "Meth Fuel Level Low", "AIN16M02 1 Com Fail", "AIN16 1 Sen 1 Open", "AIN16 1 Sen 1 High", "AIN16 1 Sen 1 Low", "AIN16 1 Sen 2 Open", "AIN16 1 Sen 2 High", "AIN16 1 Sen 2 Low", "AIN16 1 Sen 3 Open", "AIN16 1 Sen 3 High", "AIN16 1 Sen 3 Low", _
    "AIN16 1 Sen 4 Open", "AIN16 1 Sen 4 High", "AIN16 1 Sen 4 Low", "AIN16 1 Sen 5 Open", "AIN16 1 Sen 5 High", "AIN16 1 Sen 5 Low", "AIN16 1 Sen 6 Open", "AIN16 1 Sen 6 High", "AIN16 1 Sen 6 Low", "AIN16 1 Sen 7 Open", "AIN16 1 Sen 7 High", "AIN16 1 Sen 7 Low", "AIN16 1 Sen 8 Open", _
    "AIN16 1 Sen 8 High", "AIN16 1 Sen 8 Low", "AIN16 1 Sen 9 Open", "AIN16 1 Sen 9 High", "AIN16 1 Sen 9 Low", "AIN16 1 Sen 10 Open", "AIN16 1 Sen 10 High", "AIN16 1 Sen 10 Low", "AIN16 1 Sen K1 Open", "AIN16 1 Sen K1 High", "AIN16 1 Sen K1 Low", "AIN16 1 Sen K2 Open", "AIN16 1 Sen K2 High", _
    "AIN16 1 Sen K2 Low", "AIN16M02 2 Com Fail", "AIN16 2 Sen 1 Open", "AIN16 2 Sen 1 High", "AIN16 2 Sen 1 Low", "AIN16 2 Sen 2 Open", "AIN16 2 Sen 2 High", "AIN16 2 Sen 2 Low", "AIN16 2 Sen 3 Open", "AIN16 2 Sen 3 High", "AIN16 2 Sen 3 Low", "AIN16 2 Sen 4 Open", _
    "AIN16 2 Sen 4 High", "AIN16 2 Sen 4 Low", "AIN16 2 Sen 5 Open", "AIN16 2 Sen 5 High", "AIN16 2 Sen 5 Low", "AIN16 2 Sen 6 Open", "AIN16 2 Sen 6 High", "AIN16 2 Sen 6 Low", "AIN16 2 Sen 7 Open", "AIN16 2 Sen 7 High", "AIN16 2 Sen 7 Low", "AIN16 2 Sen 8 Open", "AIN16 2 Sen 8 High", _
    "AIN16 2 Sen 8 Low", "AIN16 2 Sen 9 Open", "AIN16 2 Sen 9 High", "AIN16 2 Sen 9 Low", "AIN16 2 Sen 10 Open", "AIN16 2 Sen 10 High", "AIN16 2 Sen 10 Low", "AIN16 2 Sen K1 Open", "AIN16 2 Sen K1 High", "AIN16 2 Sen K1 Low", "AIN16 2 Sen K2 Open", "AIN16 2 Sen K2 High", _
    "AIN16 2 Sen K2 Low", "BAC150CAN Com Fail", "Cylinder Exhaust Temperature High", "Oil Temperature High", "Preheating Plug Current High", "Meth Oil Pressur High", "Meth Oil Pressur Low"}
#End Region

#Region "机组状态名称"
    ''' <summary>
    ''' Fifteen genset sequence states, codes 0–14, in the same order as EngState_* with longer
    ''' wording. This list has no after-stop entry, so EngState code 15 has no entry here.
    ''' </summary>
    Public GensStatus_C() As String = {"待机", "开机预热延时", "燃油输出延时", "正在起动", "起动间隔延时", "安全运行延时", "开机怠速延时", "开机暖机延时", "机组等待带载", "机组正常运行", "停机散热延时", "停机怠速延时", "得电停机延时", "等待机组停稳", "机组停机失败"}
    Public GensStatus_TW() As String = {"待機", "開機預熱延時", "燃油輸出延時", "正在起動", "起動間隔延時", "安全運行延時", "開機怠速延時", "開機暖機延時", "機組等待帶載", "機組正常運行", "停機散熱延時", "停機怠速延時", "得電停機延時", "等待機組停穩", "機組停機失敗"}
    Public GensStatus_E() As String = {"At Rest", "Preheat Time", "Fuel Output", "Cranking", "Crank Rest", "Safe Time", "Start Idle", "Start Warm Up", "Gens Waiting Load", "Gens Normal Running", "Cooling Time", "Stop Idle", "ETS Hold Time", "Wait Stop", "Failed to Stop"}
#End Region

    ''' <summary>
    ''' Twenty-four measurements a display slot can show, by index. 0–6 are the mains phase and line
    ''' voltages plus frequency, 7–13 the same for the generator, 14–16 the phase currents, 17–21
    ''' engine and battery readings, and 22–23 active and reactive power.
    ''' </summary>
    Public Display_Item_C() As String = {"市电UA", "市电UB", "市电UC", "市电UAB", "市电UBC", "市电UCA", "市电频率", "发电UA", "发电UB", "发电UC", "发电UAB", "发电UBC", "发电UCA", "发电频率", "A相电流", "B相电流", "C相电流", "水温", "油压", "燃油位", "转速", "电池电压", "有功功率", "无功功率"}
    Public Display_Item_TW() As String = {"市電UA", "市電UB", "市電UC", "市電UAB", "市電UBC", "市電UCA", "市電頻率", "發電UA", "發電UB", "發電UC", "發電UAB", "發電UBC", "發電UCA", "發電頻率", "A相電流", "B相電流", "C相電流", "水溫", "油壓", "燃油位", "轉速", "電池電壓", "有功功率", "無功功率"}
    Public Display_Item_E() As String = {"Mains UA", "Mains UB", "Mains UC", "Mains UAB", "Mains UBC", "Mains UCA", "Mains Frequency", "Gen UA", "Gen UB", "Gen UC", "Gen UAB", "Gen UBC", "Gen UCA", "Gen Frequency", "Current A", "Current B", "Current C", "Temperature", "Pressure", "Fuel Level", "Engine Speed", "Battery Voltage", "Active Power", "Reactive Power"}
    ''' <summary>
    ''' Buzzer behaviour by index: 0 never muted, 1 muted only by a key press, 2 muted.
    ''' </summary>
    Public Mute_Item_C() As String = {"不静音", "仅按键静音", "静音"}
    Public Mute_Item_TW() As String = {"不靜音", "僅按鍵靜音", "靜音"}
    Public Mute_Item_E() As String = {"No Mute", "Just Mute Press Key", "Mute"}
    ''' <summary>
    ''' Two responses by index: 0 trip and stop, 1 treat as an auxiliary mains failure.
    ''' </summary>
    Public AlarmAction_C() As String = {"跳闸停机", "辅助市电失败"}
    Public AlarmAction_TW() As String = {"跳閘停機", "輔助市電失敗"}
    Public AlarmAction_E() As String = {"Trip and Stop", "Auxiliary mains fail"}
    ''' <summary>
    ''' Governor output path by index: 0 internal relays, 1 internal analogue output.
    ''' </summary>
    Public GovOut_C() As String = {"内部继电器", "内部模拟量"}
    Public GovOut_TW() As String = {"內部繼電器", "內部模擬量"}
    Public GovOut_E() As String = {"Internal Relays", "Internal Analogue"}
    ''' <summary>
    ''' AVR output path with an extra "none" in front, so index n here equals index n − 1 in GovOut;
    ''' for example, AvrOut 2 and GovOut 1 are both internal analogue.
    ''' </summary>
    Public AvrOut_C() As String = {"无", "内部继电器", "内部模拟量"}
    Public AvrOut_TW() As String = {"無", "內部繼電器", "內部模擬量"}
    Public AvrOut_E() As String = {"None", "Internal Relays", "Internal Analogue"}

    ''' <summary>
    ''' Governor adjustment by index: 0 none, 1 drive to rated frequency, 2 drive to the centre
    ''' point.
    ''' </summary>
    Public GOV_C() As String = {"无", "调整额定频率", "调整中心点"}
    Public GOV_TW() As String = {"無", "調整額定頻率", "調整中心點"}
    Public GOV_E() As String = {"None", "Adjust to Rated Frequency", "Adjust to Center Point"}
    ''' <summary>
    ''' AVR counterpart of GOV with the same three positions, using rated voltage in place of rated
    ''' frequency.
    ''' </summary>
    Public AVR_C() As String = {"无", "调整额定电压", "调整中心点"}
    Public AVR_TW() As String = {"無", "調整額定電壓", "調整中心點"}
    Public AVR_E() As String = {"None", "Adjust to Rated Voltage", "Adjust to Center Point"}

    ''' <summary>
    ''' Quantities that can be assigned, with codes 0–12 equal to the number prefix. 0 is unused,
    ''' 1–8 are engine, sensor and battery quantities, 9–11 total active, reactive and apparent
    ''' power, and 12 a PLC variable.
    ''' </summary>
    Public Function_C() As String = {"0 未使用", "1 发动机转速", "2 发动机温度", "3 机油压力", "4 燃油位", "5 可编程传感器1", "6 可编程传感器2", "7 电池电压", "8 充电机电压", "9 总有功功率", "10 总无功功率", "11 总视在功率", "12 PLC变量X1"}
    Public Function_TW() As String = {"0 未使用", "1 發動機轉速", "2 發動機溫度", "3 機油壓力", "4 燃油位", "5 可編程傳感器1", "6 可編程傳感器2", "7 電池電壓", "8 充電機電壓", "9 總有功功率", "10 總無功功率", "11 總視在功率", "12 PLC變量X1"}
    Public Function_E() As String = {"0 Not Used ", "1 Engine Speed", "2 Engine Temperature", "3 Engine Oil Pressure", "4 Fuel Level", "5 Flexible Sensor 1", "6 Flexible Senser 2", "7 Battery Voltage", "8 Charger Voltage", "9 Active Power", "10 Reactive Power", "11 Apparent Power", "12 PLC Variable X1"}

#Region "GSM返回内容"
    ''' <summary>
    ''' Twenty-one items a GSM reply can carry, indexed from 0 (work mode) to 20 (alarm state); for
    ''' example, 15 is total running hours and 19 the transfer-switch state.
    ''' </summary>
    Public GSMBack_C() As String = {"工作模式", "市电电压", "发电电压", "负载电流", "市电频率", "发电频率", "有功功率", "视在功率", "功率因数", "电池电压", "D+电压", "水温", "油压", "液位", "转速", "累计运行时间", "油机状态", "电池组电压", "机房温度", "ATS状态", "报警状态"}
    Public GSMBack_TW() As String = {"工作模式", "市電電壓", "發電電壓", "負載電流", "市電頻率", "發電頻率", "有功功率", "視在功率", "功率因數", "電池電壓", "D+電壓", "水溫", "油壓", "液位", "轉速", "累計運行時間", "油機狀態", "電池組電壓", "機房溫度", "ATS狀態", "報警狀態"}
    Public GSMBack_E() As String = {"Works Mode", "Mains Volt", "Gen Volt", "Load Current", "Mains Freq", "Gen Freq", "Load kW", "Load kVA", "Load PF", "Battery Volt", "Charge Volt(D+)", "Water Temperature", "Oil Press(OP)", "Fuel Level", "Speed", "Total Hour", "Engine State", "Pile Volt", "Room Temperature", "ATS State", "Alarm State"}
#End Region

    ''' <summary>
    ''' Sixteen breaker close/open event names, codes 0–15. 0–3 are manual generator and mains
    ''' actions and 4–7 remote actions. 8–12 are closes caused by a start request, and 13–15
    ''' automatic mains close/open and generator open.
    ''' </summary>
    Public Close_Open_Events_C() As String = {"发电手动合闸", "发电手动分闸", "市电手动合闸", "市电手动分闸", "发电遥控合闸", "发电遥控分闸", "市电遥控合闸", "市电遥控分闸", "远程带载开机合闸", "市电异常开机合闸", "输入口市电异常开机合闸", _
                     "调度带载开机合闸", "DC电池组充电开机合闸", "市电自动合闸", "市电自动分闸", "发电自动分闸"}
    Public Close_Open_Events_TW() As String = {"發電手動合閘", "發電手動分閘", "市電手動合閘", "市電手動分閘", "發電遙控合閘", "發電遙控分閘", "市電遙控合閘", "市電遙控分閘", "遠程帶載開機合閘", "市電異常開機合閘", "輸入口市電異常開機合閘", _
                     "調度帶載開機合閘", "DC電池組充電開機合閘", "市電自動合閘", "市電自動分閘", "發電自動分閘"}
    Public Close_Open_Events_E() As String = {"Gen Manual Close", "Gen Manual Open", "Mains Manual Close", "Mains Manual Open", "Gen Remote Close", "Gen Remote Open", "Mains Remote Close", "Mains Remote Open", "Remote Load Close", "Mains Fault Close", _
                    "Aux Mains Fault Close", "Scheduled Load Close", "DC Charge Close", "Mains Auto Close", "Mains Auto Open", "Gen Auto Open"}

    ''' <summary>
    ''' Fifteen state-change events. 0–5 cover every ordered pair of the three modes (auto, manual,
    ''' stop), 6–9 sockets 1–4 connected, 10–13 the same sockets closed, and 14 a hardware fault.
    ''' Socket n connected is code 5 + n and closed is 9 + n.
    ''' </summary>
    Public State_Change_C() As String = {"自动模式转换到手动模式", "自动模式转换到停机模式", "手动模式转换到自动模式", "手动模式转换到停机模式", "停机模式转换到自动模式", "停机模式转换到手动模式", _
                     "Socket1连接成功", "Socket2连接成功", "Socket3连接成功", "Socket4连接成功", "Socket1关闭", "Socket2关闭", "Socket3关闭", "Socket4关闭", "硬件故障中断"}
    Public State_Change_TW() As String = {"自動模式轉換到手動模式", "自動模式轉換到停機模式", "手動模式轉換到自動模式", "手動模式轉換到停機模式", "停機模式轉換到自動模式", "停機模式轉換到手動模式", _
                     "Socket1連接成功", "Socket2連接成功", "Socket3連接成功", "Socket4連接成功", "Socket1關閉", "Socket2關閉", "Socket3關閉", "Socket4關閉", "硬件故障中斷"}
    Public State_Change_E() As String = {"Auto Trans.to Manual", "Auto Trans.to Stop", "Manual Trans.to Auto", "Manual Trans.to Stop", "Stop Trans.to Auto", "Stop Trans.to Manual", _
                     "Socket1 Connected", "Socket2 Connected", "Socket3 Connected", "Socket4 Connected", "Socket1 Closed", "Socket2 Closed", "Socket3 Closed", "Socket4 Closed", "Hardware Fault"}

    ''' <summary>
    ''' Eighteen start/stop events, codes 0–17. They cover manual and automatic start/stop, and
    ''' remote and scheduled starts split into off load and on load (3/4 and 7/8, off load first).
    ''' They also cover cycle starts for master (9) and standby (10), controller power-up (12),
    ''' remote-control start and stop, regeneration success, and the alarm-stop inhibit becoming
    ''' active (16) or inactive (17).
    ''' </summary>
    Public StartEvent_C() As String = {"手动开机", "手动停机", "自动停机", "远程不带载开机", "远程带载开机", "输入口市电异常开机", "市电异常开机", "调度不带载开机", "调度带载开机", "主机循环开机", "备机循环开机", "DC电池组充电开机", _
                                       "控制器上电", "遥控开机", "遥控停机", "再生成功", "报警停机禁止有效", "报警停机禁止无效"}
    Public StartEvent_TW() As String = {"手動開機", "手動停機", "自動停機", "遠程不帶載開機", "遠程帶載開機", "輸入口市電异常開機", "市電异常開機", "調度不帶載開機", "調度帶載開機", "主機循環開機", "備機循環開機", "DC電池組充電開機", _
                                       "控制器上電", "遙控開機", "遙控停機", "再生成功", "報警停機禁止有效", "報警停機禁止無效"}
    Public StartEvent_E() As String = {"Manual Start", "Manual Stop", "Auto Stop", "RemoteStartOffLoad", "RemoteStart OnLoad", "AuxMainsFail Start", "Mains Fail Start", "Scheduled Off Load", "Scheduled On Load", "Master Start", "Obey Start", "DC Charge Start", _
                                       "Controller PowerOn", "Remote Start", "Remote Stop", "Regen Success", "Inhibit Validity", "Inhibit Invalidity"}

End Module
