Imports System.math
Partial Module ParaSet_9800N
    ''' <summary>
    ''' Label tables for the configuration lists. Every set comes as _C (Simplified Chinese), _TW
    ''' (Traditional Chinese) and _E (English). The entries pair up by position, so adding, removing
    ''' or moving an entry in one array needs the same change at the same index in the other two.
    ''' Otherwise one language will show a different item for the same selection.
    ''' </summary>
    Public SDModule_C() As String = {"停机模式", "手动模式", "自动模式"}
    ''' <summary>
    ''' Traditional Chinese twin of SDModule_C. It has three modes in the same order: 0 stop, 1
    ''' manual, 2 auto. A mode index chosen in one language therefore names the same mode when the
    ''' interface language changes.
    ''' </summary>
    Public SDModule_TW() As String = {"停機模式", "手動模式", "自動模式"}
    ''' <summary>
    ''' English mode names in the order of the two Chinese lists. Index 0 is "Stop Mode", 1 "Manual
    ''' Mode" and 2 "Auto Mode". A stored mode value of 2 shows as "自动模式", "自動模式" or "Auto Mode"
    ''' depending only on which of the three arrays is read.
    ''' </summary>
    Public SDModule_E() As String = {"Stop Mode", "Manual Mode", "Auto Mode"}
    ''' <summary>
    ''' Three choices: 0 Simplified Chinese, 1 English, 2 other. The entries are the language names
    ''' as shown to the user. They are plain display text with no code or culture name attached.
    ''' </summary>
    Public Language_C() As String = {"简体中文", "英文", "其他"}
    ''' <summary>
    ''' Index 0 keeps the name of Simplified Chinese, only written in traditional characters. This
    ''' list has no separate entry for Traditional Chinese, so it keeps the same three slots as
    ''' Language_C and Language_E.
    ''' </summary>
    Public Language_TW() As String = {"簡體中文", "英文", "其他"}
    ''' <summary>
    ''' The English list calls index 0 simply "Chinese" and does not name the script. The three
    ''' slots still match Language_C: 0 Chinese, 1 English, 2 other.
    ''' </summary>
    Public Language_E() As String = {"Chinese", "English", "Other"}
    ''' <summary>
    ''' Four wiring types, 0-3, from three-phase four-wire down to single-phase two-wire.
    ''' </summary>
    Public MainsType_C() As String = {"三相四线(3P4W)", "三相三线(3P3W)", "两相三线(2P3W)", "单相二线(1P2W)"}
    ''' <summary>
    ''' Same four wiring types in the same order as MainsType_C. The bracketed codes 3P4W, 3P3W,
    ''' 2P3W and 1P2W are identical in all three languages, so the code inside the brackets is the
    ''' one part of each label that does not depend on language.
    ''' </summary>
    Public MainsType_TW() As String = {"三相四綫(3P4W)", "三相三綫(3P3W)", "兩相三綫(2P3W)", "單相二綫(1P2W)"}
    ''' <summary>
    ''' English wiring names. Index 0 is three-phase four-wire and index 3 is single-phase two-wire.
    ''' The bracketed code matches the Chinese entry at the same index, for example index 2 ends in
    ''' "(2P3W)" in all three lists.
    ''' </summary>
    Public MainsType_E() As String = {"3 Phase,4 Wire(3P4W)", "3 Phase,3 Wire(3P3W)", "2 Phase,3 Wire(2P3W)", "Single Phase,2 Wire(1P2W)"}
    ''' <summary>
    ''' Two mains options: 0 is "AMF" and 1 is display only. The text "AMF" is the same string in
    ''' every language. Only index 1 is translated.
    ''' </summary>
    Public MainsOption_C() As String = {"AMF", "仅显示"}
    ''' <summary>
    ''' Traditional Chinese form of MainsOption_C. "AMF" at index 0 and display only at index 1.
    ''' </summary>
    Public MainsOption_TW() As String = {"AMF", "僅顯示"}
    ''' <summary>
    ''' English form of the mains options. "AMF" at index 0 is the same string as in both Chinese
    ''' lists. Index 1 reads "Display only".
    ''' </summary>
    Public MainsOption_E() As String = {"AMF", "Display only"}
    ''' <summary>
    ''' Two generator options. 0 means check and 1 means no check, so the negative choice sits at
    ''' the higher index and a stored 0 selects checking.
    ''' </summary>
    Public GensOption_C() As String = {"检测", "不检测"}
    ''' <summary>
    ''' Traditional Chinese twin of GensOption_C. Index 0 check, index 1 no check.
    ''' </summary>
    Public GensOption_TW() As String = {"檢測", "不檢測"}
    ''' <summary>
    ''' English twin of GensOption_C. "Check" is index 0 and "No Check" is index 1.
    ''' </summary>
    Public GensOption_E() As String = {"Check", "No Check"}
    ''' <summary>
    ''' Two delay characteristics. 0 is definite time and 1 is inverse time.
    ''' </summary>
    Public DelayType_C() As String = {"定时限延时", "反时限延时"}
    ''' <summary>
    ''' Traditional Chinese form of DelayType_C. Definite time at 0, inverse time at 1.
    ''' </summary>
    Public DelayType_TW() As String = {"定時限延時", "反時限延時"}
    ''' <summary>
    ''' The English label at index 1 spells out the abbreviation IDMT in brackets, so it is much
    ''' longer than its Chinese counterparts at the same index. Any control sized for the Chinese
    ''' text must allow for that.
    ''' </summary>
    Public DelayType_E() As String = {"Definite Time", "IDMT(Inverse Definite Minimum Time)"}
    ''' <summary>
    ''' Three display themes: 0 default, 1 OEM factory theme, 2 end-user theme.
    ''' </summary>
    Public UserPageSelect_C() As String = {"默认主题", "OEM工厂主题", "终端用户主题"}
    ''' <summary>
    ''' Traditional Chinese form of UserPageSelect_C. The OEM theme is still index 1.
    ''' </summary>
    Public UserPageSelect_TW() As String = {"默認主題", "OEM工廠主題", "終端用戶主題"}
    ''' <summary>
    ''' English theme names. "OEM Plant Theme" is index 1 and "Terminal Users Theme" is index 2,
    ''' matching the factory and end-user entries of the Chinese lists.
    ''' </summary>
    Public UserPageSelect_E() As String = {"Default Theme", "OEM Plant Theme", "Terminal Users Theme"}
    ''' <summary>
    ''' The action lists share a prefix. Index 0 is warn and 1 is shutdown here and in
    ''' Maintenance_Action, Load_Action and Action. Index 2 is trip-and-stop from Maintenance_Action
    ''' on, 3 is trip from Load_Action on, and 4 is indication only in Action.
    ''' </summary>
    Public ActionType_C() As String = {"警告", "报警停机"}
    ''' <summary>
    ''' Traditional Chinese twin of ActionType_C. Two choices, with warn at 0 and shutdown at 1.
    ''' </summary>
    Public ActionType_TW() As String = {"警告", "報警停機"}
    ''' <summary>
    ''' English twin with only two entries, "Warn" and "Shutdown". Index 2 does not exist here, so a
    ''' trip value from the longer action lists has no label in this array.
    ''' </summary>
    Public ActionType_E() As String = {"Warn", "Shutdown"}
    ''' <summary>
    ''' 16 states, 0-15. Index 15 ("停稳后延时") exists only in this list and not in GensStatus_C.
    ''' </summary>
    Public EngState7100_C() As String = {"待机", "预热延时", "燃油输出", "起动延时", "起动间隔", "安全延时", "开机怠速", "高速暖机", "准备带载", "正常运行", "高速散热", "停机怠速", "得电停机", "等待停稳", "停机失败", "停稳后延时"}
    ''' <summary>
    ''' Traditional Chinese twin of EngState7100_C with all 16 states. Index 15 reads "停穩後延時" and
    ''' index 12 "得電停機".
    ''' </summary>
    Public EngState7100_TW() As String = {"待機", "預熱延時", "燃油輸出", "起動延時", "起動間隔", "安全延時", "開機怠速", "高速暖機", "準備帶載", "正常運行", "高速散熱", "停機怠速", "得電停機", "等待停穩", "停機失敗", "停穩後延時"}
    ''' <summary>
    ''' English state names. Index 5 "Safety On " carries a trailing space inside the quotes. Index
    ''' 15 "After Stop" is the English entry for the state that GensStatus_E has no slot for.
    ''' </summary>
    Public EngState7100_E() As String = {"Generator At Rest", "Pre-heating", "Fuel On", "Cranking", "Crank Rest", "Safety On ", "Start Idle", "Warming Up", "Waiting For Load", "Normal Running", "Cooling Down", "Stop Idle", "ETS Hold", "Wait For Stop", "Failed To Stop", "After Stop"}
    ''' <summary>
    ''' Eight breaker states in two halves of four. Indices 0-3 are the closing sequence
    ''' (synchronising, close delay, waiting for closed input, closed). Indices 4-7 are the opening
    ''' sequence (unloading, open delay, waiting for opened input, opened). A step in the second
    ''' half is the matching first-half step plus 4, for example closed at 3 and opened at 7.
    ''' </summary>
    Public ATSState7100_C() As String = {"正在同步", "发电合闸延时", "等待合闸输入", "已合闸", "正在卸载", "分闸延时", "等待分闸输入", "已分闸"}
    ''' <summary>
    ''' Traditional Chinese twin of ATSState7100_C. The same eight states keep the same split, with
    ''' 0-3 for closing and 4-7 for opening.
    ''' </summary>
    Public ATSState7100_TW() As String = {"正在同步", "發電合閘延時", "等待合閘輸入", "已合閘", "正在卸載", "分閘延時", "等待分閘輸入", "已分閘"}
    ''' <summary>
    ''' English breaker states. "Closing " at index 1 and "Opening " at index 5 both carry a
    ''' trailing space, so text comparisons against these labels need trimming.
    ''' </summary>
    Public ATSState7100_E() As String = {"Synchronizing", "Closing ", "Wait For Closed", "Closed", "Ramp off-Load", "Opening ", "Wait for Opened", "Opened"}
    ''' <summary>
    ''' Index 0 is a dash placeholder that is the same in all three languages.
    ''' </summary>
    Public RemoteState7100_C() As String = {"- - -", "开机延时", "停机延时"}
    ''' <summary>
    ''' Traditional Chinese twin of RemoteState7100_C. Index 1 is the start delay and index 2 the
    ''' stop delay.
    ''' </summary>
    Public RemoteState7100_TW() As String = {"- - -", "開機延時", "停機延時"}
    ''' <summary>
    ''' English remote states. Index 2 is named "Return Delay", while both Chinese lists call it a
    ''' stop delay at the same index.
    ''' </summary>
    Public RemoteState7100_E() As String = {"- - -", "Start Delay", "Return Delay"}
    ''' <summary>
    ''' Four mains states arranged in pairs. 0 normal and 2 abnormal are the settled states. 1 and 3
    ''' are the delays before each of them, so each delay is the settled state plus one.
    ''' </summary>
    Public MainsState7100_C() As String = {"市电正常", "市电正常延时", "市电异常", "市电异常延时"}
    ''' <summary>
    ''' Traditional Chinese twin of MainsState7100_C. Normal at 0, its delay at 1, abnormal at 2,
    ''' its delay at 3.
    ''' </summary>
    Public MainsState7100_TW() As String = {"市電正常", "市電正常延時", "市電異常", "市電異常延時"}
    ''' <summary>
    ''' English mains states. "Mains OK" and "Mains Abnormal" sit at the even indices and the two
    ''' delays at the odd indices, as in the Chinese lists.
    ''' </summary>
    Public MainsState7100_E() As String = {"Mains OK", "Normal Delay", "Mains Abnormal", "Abnormal Delay"}
    ''' <summary>
    ''' Three sensor output kinds: resistance, current, voltage. Each label begins with its own
    ''' index and a space, so the digit is part of the displayed text in every language.
    ''' </summary>
    Public Sensor_Out_Type_C() As String = {"0 电阻型", "1 电流型", "2 电压型"}
    ''' <summary>
    ''' Traditional Chinese twin of Sensor_Out_Type_C. The prefixes "0 ", "1 " and "2 " are
    ''' identical across the three lists.
    ''' </summary>
    Public Sensor_Out_Type_TW() As String = {"0 電阻型", "1 電流型", "2 電壓型"}
    ''' <summary>
    ''' English twin of Sensor_Out_Type_C. "1 Current" is index 1, matching "1 电流型".
    ''' </summary>
    Public Sensor_Out_Type_E() As String = {"0 Resistance", "1 Current", "2 Voltage"}
    ''' <summary>
    ''' The prefix equals the index. 1, 2 and 3 select the temperature, pressure and level families.
    ''' </summary>
    Public Sensor_Type_C() As String = {"0 不使用", "1 温度传感器", "2 压力传感器", "3 液位传感器"}
    ''' <summary>
    ''' Traditional Chinese twin of Sensor_Type_C. Index 0 "不使用" means no sensor, and 1-3 carry the
    ''' same digit prefixes.
    ''' </summary>
    Public Sensor_Type_TW() As String = {"0 不使用", "1 溫度傳感器", "2 壓力傳感器", "3 液位傳感器"}
    ''' <summary>
    ''' English sensor kinds. The family names at 1-3 match the Temperature, Pressure and Level
    ''' curve lists below in that order.
    ''' </summary>
    Public Sensor_Type_E() As String = {"0 None", "1 Temp Sensor", "2 Pressure Sensor", "3 Level Sensor"}
    ''' <summary>
    ''' Index 2 here is "无" (none). In Maintenance_Action, Load_Action and Action, index 2 is
    ''' trip-and-stop.
    ''' </summary>
    Public Sensor_Action_C() As String = {"警告", "报警停机", "无"}
    ''' <summary>
    ''' Traditional Chinese twin of Sensor_Action_C. Warn at 0, shutdown at 1, none at 2.
    ''' </summary>
    Public Sensor_Action_TW() As String = {"警告", "報警停機", "無"}
    ''' <summary>
    ''' English twin. "None" is the last entry at index 2 here, whereas Action_ModelLess_E puts
    ''' "None" first at index 0.
    ''' </summary>
    Public Sensor_Action_E() As String = {"Warn", "Shutdown", "None"}
    ''' <summary>
    ''' Two input polarities. 0 means the input is active when closed and 1 means active when open.
    ''' </summary>
    Public InputAv_C() As String = {"闭合有效", "断开有效"}
    ''' <summary>
    ''' Traditional Chinese twin of InputAv_C. Close-to-activate is index 0.
    ''' </summary>
    Public InputAv_TW() As String = {"閉合有效", "斷開有效"}
    ''' <summary>
    ''' English polarities. "Close to Activate" at 0 and "Open to Activate" at 1, in the same order
    ''' as the Chinese lists.
    ''' </summary>
    Public InputAv_E() As String = {"Close to Activate", "Open to Activate"}
    ''' <summary>
    ''' Four ranges in order of when the input becomes active: 0 from safety on, 1 from starting, 2
    ''' always, 3 never.
    ''' </summary>
    Public InputRanage_C() As String = {"安全延时后有效", "起动开始有效", "一直有效", "无效"}
    ''' <summary>
    ''' Traditional Chinese twin of InputRanage_C. The same four ranges run from the narrowest
    ''' window at 0 to never at 3.
    ''' </summary>
    Public InputRanage_TW() As String = {"安全延時後有效", "起動開始有效", "一直有效", "無效"}
    ''' <summary>
    ''' English range names. Index 2 "Always" and index 3 "Never" are the two limits, so a value of
    ''' 3 switches the input off whatever its polarity.
    ''' </summary>
    Public InputRanage_E() As String = {"From Safety On", "From Starting", "Always", "Never"}
    ''' <summary>
    ''' Two high-temperature stop actions. 0 stops at once and 1 stops after the cooling-down
    ''' period.
    ''' </summary>
    Public HighTempSD_Action_C() As String = {"立即停机", "散热停机"}
    ''' <summary>
    ''' Traditional Chinese twin of HighTempSD_Action_C. Immediate stop is index 0.
    ''' </summary>
    Public HighTempSD_Action_TW() As String = {"立即停機", "散熱停機"}
    ''' <summary>
    ''' English twin. "Cooling Down" at index 1 uses the same words as EngState7100_E index 10.
    ''' </summary>
    Public HighTempSD_Action_E() As String = {"Immediate Stop", "Cooling Down"}
    ''' <summary>
    ''' Two relay contact types. 0 is normally open and 1 is normally closed.
    ''' </summary>
    Public OutputType_C() As String = {"常开输出", "常闭输出"}
    ''' <summary>
    ''' Traditional Chinese twin of OutputType_C, with normally open at 0.
    ''' </summary>
    Public OutputType_TW() As String = {"常開輸出", "常閉輸出"}
    ''' <summary>
    ''' The English labels shorten the contact types to "Open" and "Close". They still follow the
    ''' Chinese order, with normally open at 0.
    ''' </summary>
    Public OutputType_E() As String = {"Open", "Close"}
    ''' <summary>
    ''' Two contact behaviours. 0 closes while the function is inactive and 1 closes while it is
    ''' active.
    ''' </summary>
    Public Av_C() As String = {"无效时闭合", "有效时闭合"}
    ''' <summary>
    ''' Traditional Chinese twin of Av_C, in the same order.
    ''' </summary>
    Public Av_TW() As String = {"無效時閉合", "有效時閉合"}
    ''' <summary>
    ''' The English labels shorten the two behaviours to "Invalid" and "Valid". Index 1, "Valid", is
    ''' the close-when-active choice.
    ''' </summary>
    Public Av_E() As String = {"Invalid", "Valid"}
    ''' <summary>
    ''' Two load states. 0 is off load and 1 is on load.
    ''' </summary>
    Public DaiZai_C() As String = {"不带载", "带载"}
    ''' <summary>
    ''' Traditional Chinese twin of DaiZai_C.
    ''' </summary>
    Public DaiZai_TW() As String = {"不帶載", "帶載"}
    ''' <summary>
    ''' English load states. "Off Load" is 0 and "On Load" is 1, as in both Chinese lists.
    ''' </summary>
    Public DaiZai_E() As String = {"Off Load", "On Load"}
    ''' <summary>
    ''' Declared in C, E, TW order, unlike the rest. Arrays are looked up by name, so the order of
    ''' declaration has no effect.
    ''' </summary>
    Public TimeType_C() As String = {"运行时间", "日期"}
    ''' <summary>
    ''' English maintenance time bases. 0 counts running time and 1 uses a calendar date.
    ''' </summary>
    Public TimeType_E() As String = {"Running Time", "Date"}
    ''' <summary>
    ''' The word for date at index 1 is the same characters in both Chinese lists. Only index 0
    ''' differs between them.
    ''' </summary>
    Public TimeType_TW() As String = {"運行時間", "日期"}
    ''' <summary>
    ''' Three maintenance actions. The list stops at index 2, so values 3 and 4 that Load_Action_C
    ''' and Action_C accept have no label here.
    ''' </summary>
    Public Maintenance_Action_C() As String = {"警告", "报警停机", "跳闸停机"}
    ''' <summary>
    ''' Traditional Chinese twin of Maintenance_Action_C. Trip-and-stop is index 2.
    ''' </summary>
    Public Maintenance_Action_TW() As String = {"警告", "報警停機", "跳閘停機"}
    ''' <summary>
    ''' The English label for index 2 is "Trip And Stop". Load_Action_E and Action_E label the same
    ''' Chinese text at index 2 as "ELE Trip", so the English wording differs between lists for one
    ''' action.
    ''' </summary>
    Public Maintenance_Action_E() As String = {"Warn", "Shutdown", "Trip And Stop"}
    ''' <summary>
    ''' Four load-fault actions. Index 3 is trip without stopping the engine, one step past
    ''' Maintenance_Action_C.
    ''' </summary>
    Public Load_Action_C() As String = {"警告", "报警停机", "跳闸停机", "跳闸不停机"}
    ''' <summary>
    ''' Traditional Chinese twin of Load_Action_C, in the same four-slot order.
    ''' </summary>
    Public Load_Action_TW() As String = {"警告", "報警停機", "跳閘停機", "跳閘不停機"}
    ''' <summary>
    ''' English load-fault actions. "ELE Trip" at 2 keeps the engine stop and "Trip" at 3 does not,
    ''' matching the Chinese texts at those indices.
    ''' </summary>
    Public Load_Action_E() As String = {"Warn", "Shutdown", "ELE Trip", "Trip"}
    ''' <summary>
    ''' Five general alarm actions, the longest action list. Index 4 only indicates the alarm.
    ''' </summary>
    Public Action_C() As String = {"警告", "报警停机", "跳闸停机", "跳闸不停机", "指示"}
    ''' <summary>
    ''' Traditional Chinese twin of Action_C. "指示" at index 4 is the same characters in both Chinese
    ''' lists.
    ''' </summary>
    Public Action_TW() As String = {"警告", "報警停機", "跳閘停機", "跳閘不停機", "指示"}
    ''' <summary>
    ''' English twin of Action_C. Indices 0-3 read exactly as Load_Action_E, and "Indication" is the
    ''' extra fifth entry.
    ''' </summary>
    Public Action_E() As String = {"Warn", "Shutdown", "ELE Trip", "Trip", "Indication"}
    ''' <summary>
    ''' Two unit roles. 0 is the standby unit and 1 is the master.
    ''' </summary>
    Public Master_Obey_C() As String = {"备机", "主机"}
    ''' <summary>
    ''' Traditional Chinese twin of Master_Obey_C, with standby at 0.
    ''' </summary>
    Public Master_Obey_TW() As String = {"備機", "主機"}
    ''' <summary>
    ''' English roles. Index 0 is labelled "Obey" for the standby role.
    ''' </summary>
    Public Master_Obey_E() As String = {"Obey", "Master"}
    ''' <summary>
    ''' Index 1 here is trip, not shutdown as in ActionType.
    ''' </summary>
    Public Action_AsyCheck_C() As String = {"警告", "跳闸不停机"}
    ''' <summary>
    ''' Traditional Chinese twin of Action_AsyCheck_C. Warn at 0, trip at 1.
    ''' </summary>
    Public Action_AsyCheck_TW() As String = {"警告", "跳閘不停機"}
    ''' <summary>
    ''' English twin. "Trip" at index 1 uses the same word as Load_Action_E index 3, not the
    ''' "Shutdown" of ActionType_E index 1.
    ''' </summary>
    Public Action_AsyCheck_E() As String = {"Warn", "Trip"}
    ''' <summary>
    ''' This list opens with "无", so warn is index 1 here, not 0 as in the other action lists.
    ''' </summary>
    Public Action_ModelLess_C() As String = {"无", "警告", "跳闸不停机"}
    ''' <summary>
    ''' Three entries: 0 none, 1 warn, 2 trip without stop. A stored 0 here turns the action off,
    ''' while 0 means warn in most other action lists.
    ''' </summary>
    Public Action_ModelLess_TW() As String = {"無", "警告", "跳闸不停机"}
    ''' <summary>
    ''' English twin of Action_ModelLess_C. "None", "Warn" and "Trip" are at 0, 1 and 2.
    ''' </summary>
    Public Action_ModelLess_E() As String = {"None", "Warn", "Trip"}

    ''' <summary>
    ''' Two start policies. 0 starts every set and 1 starts sets according to demand.
    ''' </summary>
    Public Action_StartOption_C() As String = {"全部开机", "按需求开机"}
    ''' <summary>
    ''' Traditional Chinese twin of Action_StartOption_C, with start all at 0.
    ''' </summary>
    Public Action_StartOption_TW() As String = {"全部開機", "按需求開機"}
    ''' <summary>
    ''' Both English entries end in a space inside the quotes. Any exact text match must trim them.
    ''' </summary>
    Public Action_StartOption_E() As String = {"Start All Sets ", "Start Sets as Load "}
    ''' <summary>
    ''' The only list with no language variants, so the same labels serve all three languages. Four
    ''' rates run from fastest at index 0 to slowest at index 3.
    ''' </summary>
    Public MSCBaudRate() As String = {"500 kBit/s", "250 kBit/s", "125 kBit/s", "50 kBit/s"}
    ''' <summary>
    ''' 40 entries, 0-39, with the prefix equal to the index. "保留" slots keep later engine numbers
    ''' in place, so a new engine should replace a spare rather than be inserted.
    ''' </summary>
    Public EngineType_C() As String = {"0 非电喷机组", "1 通用电喷机组", "2 Cummins ISB", "3 Cummins-CM850", "4 Cummins-QSK-Modbus", "5 Cummins-QST-Modbus", "6 Cummins-QSX-Modbus", _
                                       "7 Cummins QSX15-CM570", "8 Cummins-CM850-PCC13X", "9 Cummins-QSZ13", "10 Perkins", "11 Perkins-1100", _
                                       "12 保留", "13 保留", "14 Volvo", "15 Volvo-EMS2", "16 Volvo-EMS2b", _
                                       "17 VolvoEDC4", "18 保留", "19 保留", "20 Scania", "21 Scania-kw2000", "22 Scania-kw2k-coo", _
                                       "23 保留", "24 保留", "25 John Deere", "26 mtu-ADEC", "27 mtu-ADEC-SAM", _
                                       "28 mtu-MDEC-303", "29 mtu-MDEC-304", "30 保留", "31 保留", "32 BOSCH", "33 Kingband", _
                                       "34 GTSC1", "35 保留", "36 YuChai", "37 保留", "38 保留", "39 保留"}
    ''' <summary>
    ''' Traditional Chinese twin of EngineType_C with the same 40 slots. Only indices 0 and 1 are
    ''' translated. From index 2 on, the engine names and the "保留" spares are the same strings as in
    ''' EngineType_C.
    ''' </summary>
    Public EngineType_TW() As String = {"0 非電噴機組", "1 通用電噴機組", "2 Cummins ISB", "3 Cummins-CM850", "4 Cummins-QSK-Modbus", "5 Cummins-QST-Modbus", "6 Cummins-QSX-Modbus", _
                                       "7 Cummins QSX15-CM570", "8 Cummins-CM850-PCC13X", "9 Cummins-QSZ13", "10 Perkins", "11 Perkins-1100", _
                                       "12 保留", "13 保留", "14 Volvo", "15 Volvo-EMS2", "16 Volvo-EMS2b", _
                                       "17 VolvoEDC4", "18 保留", "19 保留", "20 Scania", "21 Scania-kw2000", "22 Scania-kw2k-coo", _
                                       "23 保留", "24 保留", "25 John Deere", "26 mtu-ADEC", "27 mtu-ADEC-SAM", _
                                       "28 mtu-MDEC-303", "29 mtu-MDEC-304", "30 保留", "31 保留", "32 BOSCH", "33 Kingband", _
                                       "34 GTSC1", "35 保留", "36 YuChai", "37 保留", "38 保留", "39 保留"}
    ''' <summary>
    ''' English engine list with 40 slots. Indices 0 and 1 are translated, every "保留" becomes
    ''' "Reserved", and the named engines from index 2 keep the text of the Chinese lists. For
    ''' example index 14 carries the same name in all three.
    ''' </summary>
    Public EngineType_E() As String = {"0 Conventional Engine", "1 Generic J1939", "2 Cummins ISB", "3 Cummins-CM850", "4 Cummins-QSK-Modbus", "5 Cummins-QST-Modbus", "6 Cummins-QSX-Modbus", _
                                       "7 Cummins QSX15-CM570", "8 Cummins-CM850-PCC13X", "9 Cummins-QSZ13", "10 Perkins", "11 Perkins-1100", _
                                       "12 Reserved", "13 Reserved", "14 Volvo", "15 Volvo-EMS2", "16 Volvo-EMS2b", _
                                       "17 VolvoEDC4", "18 Reserved", "19 Reserved", "20 Scania", "21 Scania-kw2000", "22 Scania-kw2k-coo", _
                                       "23 Reserved", "24 Reserved", "25 John Deere", "26 mtu-ADEC", "27 mtu-ADEC-SAM", _
                                       "28 mtu-MDEC-303", "29 mtu-MDEC-304", "30 Reserved", "31 Reserved", "32 BOSCH", "33 Kingband", _
                                       "34 GTSC1", "35 Reserved", "36 YuChai", "37 Reserved", "38 Reserved", "39 Reserved"}
    ''' <summary>
    ''' 16 entries, 00-15, with the prefix equal to the index. Entries 01-03 are the custom curves
    ''' in the order resistance, 4-20mA, 0-5V. That is the same order as Sensor_Out_Type_C indices
    ''' 0-2, so custom curve index = output type + 1, for example a current sensor (1) maps to 02.
    ''' </summary>
    Public Temperature_C() As String = {"00 不使用", "01 自定义电阻曲线", "02 自定义4-20mA曲线", "03 自定义0-5V曲线", "04 VDO", "05 CURTIS", "06 DATCON", "07 SGX", "08 SGD", "09 SGH", "10 PT100", "11 SUZUKI", "12 PRO", "13 保留", "14 保留", "15 保留"}
    ''' <summary>
    ''' Traditional Chinese twin of Temperature_C. Only 00-03 and the spares at 13-15 are
    ''' translated. The fixed curve names 04-12 are the same strings as in Temperature_C.
    ''' </summary>
    Public Temperature_TW() As String = {"00 不使用", "01 自定義電阻曲綫", "02 自定義4-20mA曲綫", "03 自定義0-5V曲綫", "04 VDO", "05 CURTIS", "06 DATCON", "07 SGX", "08 SGD", "09 SGH", "10 PT100", "11 SUZUKI", "12 PRO", "13 保留", "14 保留", "15 保留"}
    ''' <summary>
    ''' English temperature curves. Index 00 is "Not Used" with a capital U, while Pressure_E and
    ''' Level_E write "Not used", so the three English lists differ in that one word.
    ''' </summary>
    Public Temperature_E() As String = {"00 Not Used", "01 User Config(Res)", "02 User Config(4-20mA)", "03 User Config(0-5V)", "04 VDO", "05 CURTIS", "06 DATCON", "07 SGX", "08 SGD", "09 SGH", "10 PT100", "11 SUZUKI", "12 PRO", "13 Reserved", "14 Reserved", "15 Reserved"}
    ''' <summary>
    ''' Same 16-slot layout and same custom curves at 01-03 as Temperature_C. From 04 on, the curve
    ''' names differ.
    ''' </summary>
    Public Pressure_C() As String = {"00 不使用", "01 自定义电阻曲线", "02 自定义4-20mA曲线", "03 自定义0-5V曲线", "04 VDO 10Bar", "05 CURTIS", "06 DATCON 10Bar", "07 SGX", "08 SGD", "09 SGH", "10 VDO 5Bar", "11 DATCON 5Bar", "12 DATCON 7Bar", "13 SUZUKI", "14 PRO", "15 保留"}
    ''' <summary>
    ''' Traditional Chinese twin of Pressure_C. The fixed curves 04-14 are untranslated names
    ''' identical to Pressure_C, and only 15 is a spare.
    ''' </summary>
    Public Pressure_TW() As String = {"00 不使用", "01 自定義電阻曲綫", "02 自定義4-20mA曲綫", "03 自定義0-5V曲綫", "04 VDO 10Bar", "05 CURTIS", "06 DATCON 10Bar", "07 SGX", "08 SGD", "09 SGH", "10 VDO 5Bar", "11 DATCON 5Bar", "12 DATCON 7Bar", "13 SUZUKI", "14 PRO", "15 保留"}
    ''' <summary>
    ''' English pressure curves. There is one spare, at 15. The 5 Bar and 10 Bar variants of the
    ''' same curve family are at different indices, for example 04 and 10.
    ''' </summary>
    Public Pressure_E() As String = {"00 Not used", "01 User Config(Res)", "02 User Config(4-20mA)", "03 User Config(0-5V)", "04 VDO 10Bar", "05 CURTIS", "06 DATCON 10Bar", "07 SGX", "08 SGD", "09 SGH", "10 VDO 5Bar", "11 DATCON 5Bar", "12 DATCON 7Bar", "13 SUZUKI", "14 PRO", "15 Reserved"}
    ''' <summary>
    ''' Only 04 and 05 name fixed curves. 06-15 are spares that keep the list at 16 entries like the
    ''' temperature and pressure lists.
    ''' </summary>
    Public Level_C() As String = {"00 不使用", "01 自定义电阻曲线", "02 自定义4-20mA曲线", "03 自定义0-5V曲线", "04 SGD", "05 SGH", "06 保留", "07 保留", "08 保留", "09 保留", "10 保留", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留"}
    ''' <summary>
    ''' Traditional Chinese twin of Level_C. The fixed curves 04 and 05 are the same text as in
    ''' Level_C.
    ''' </summary>
    Public Level_TW() As String = {"00 不使用", "01 自定義電阻曲綫", "02 自定義4-20mA曲綫", "03 自定義0-5V曲綫", "04 SGD", "05 SGH", "06 保留", "07 保留", "08 保留", "09 保留", "10 保留", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留"}
    ''' <summary>
    ''' English level curves. Entries 06-15 all read "Reserved".
    ''' </summary>
    Public Level_E() As String = {"00 Not used", "01 User Config(Res)", "02 User Config(4-20mA)", "03 User Config(0-5V)", "04 SGD", "05 SGH", "06 Reserved", "07 Reserved", "08 Reserved", "09 Reserved", "10 Reserved", "11 Reserved", "12 Reserved", "13 Reserved", "14 Reserved", "15 Reserved"}
    ''' <summary>
    ''' Same 61-slot numbering as Input_20_C. The mains-only inputs at 15, 16, 39, 45 and 46 stay as
    ''' "未使用" so the remaining indices are unchanged.
    ''' </summary>
    Public Input_10_C() As String = {"00 用户自定义", "01 保留", "02 报警静音", "03 报警复位", "04 60Hz有效", "05 灯测试", "06 面板按键禁止", "07 保留", "08 怠速模式", "09 自动停机禁止", "10 自动开机禁止", "11 定时开机禁止", "12 保留", "13 发电合闸状态输入", "14 发电带载禁止", "15 未使用", "16 未使用", "17 自动模式输入", "18 自动模式禁止", "19 静态并联模式", "20 黑起动输入", "21 报警停机禁止", "22 仪表模式", "23 非并联模式", "24 复位维护时间", "25 保留", "26 温度高停机输入", "27 油压低停机输入", "28 远程开机(带载)", "29 远程开机(不带载)", "30 手动开机输入", "31 远程开机(按需)", "32 远程开机(孤岛)", "33 模拟停机按键", "34 模拟手动按键", "35 保留", "36 模拟自动按键", "37 模拟起动按键", "38 模拟发电合分闸按键", "39 未使用", "40 NEL手动跳闸", "41 NEL手动重连", "42 功率管理模式", "43 市电并联模式", "44 主用选择", "45 未使用", "46 未使用", "47 选择配置1有效", "48 选择配置2有效", "49 选择配置3有效", "50 均衡运行测试", "51 升速输入", "52 降速输入", "53 升压输入", "54 降压输入", "55 保留", "56 水位低停机输入", "57 爆震停机输入", "58 燃气泄漏停机输入", "59 保留", "60 保留"}
    ''' <summary>
    ''' Traditional Chinese twin of Input_10_C with the same 61 slots. The "未使用" gaps at 15, 16, 39,
    ''' 45 and 46 keep every other index aligned with Input_20_TW.
    ''' </summary>
    Public Input_10_TW() As String = {"00 用戶自定義", "01 保留", "02 報警靜音", "03 報警復位", "04 60Hz有效", "05 燈測試", "06 面板按鍵禁止", "07 保留", "08 怠速模式", "09 自動停機禁止", "10 自動開機禁止", "11 定時開機禁止", "12 保留", "13 發電合閘狀態輸入", "14 發電帶載禁止", "15 未使用", "16 未使用", "17 自動模式輸入", "18 自動模式禁止", "19 靜態並聯模式", "20 黑起動輸入", "21 報警停機禁止", "22 儀表模式", "23 非並聯模式", "24 復位維護時間", "25 保留", "26 溫度高停機輸入", "27 油壓低停機輸入", "28 遠程開機(帶載)", "29 遠程開機(不帶載)", "30 手動開機輸入", "31 遠程開機(按需)", "32 遠程開機(孤島)", "33 模擬停機按鍵", "34 模擬手動按鍵", "35 保留", "36 模擬自動按鍵", "37 模擬起動按鍵", "38 模擬發電合分閘按鍵", "39 未使用", "40 NEL手動跳閘", "41 NEL手動重連", "42 功率管理模式", "43 市電並聯模式", "44 主用選擇", "45 未使用", "46 未使用", "47 選擇配置1有效", "48 選擇配置2有效", "49 選擇配置3有效", "50 均衡運行測試", "51 升速輸入", "52 降速輸入", "53 升壓輸入", "54 降壓輸入", "55 保留", "56 水位低停機輸入", "57 爆震停機輸入", "58 燃氣泄露停機輸入", "59 保留", "60 保留"}
    ''' <summary>
    ''' English input functions with 61 slots. "Not Used" appears at 15, 16, 39, 45 and 46, the only
    ''' indices where this list differs from Input_20_E. Indices 43 and 44 are present here as in
    ''' Input_20_E.
    ''' </summary>
    Public Input_10_E() As String = {"00 User Configured", "01 Reserved", "02 Alarm Mute", "03 Reset Alarm", _
                                     "04 60Hz Active", "05 Lamp Test", "06 Panel Lock", "07 Reserved", "08 Idle Speed Active", _
                                     "09 Auto Stop Inhibit", "10 Auto Start Inhibit", "11 Scheduled Inhibit", "12 Reserved", "13 Gens Closed Aux", _
                                     "14 Gens Load Inhibit", "15 Not Used", "16 Not Used", "17 Auto Mode Lock", "18 Auto Mode Inhibit", _
                                     "19 Static Parallel", "20 Black Start Input", "21 Alarm Stop Inhibit", "22 Instrument Mode", "23 Non-paralle Mode", _
                                     "24 Reset Maintenance", "25 Reserved", "26 High Temp Shutdown", "27 Low OP Shutdown", "28 RemoteStart OnLoad", _
                                     "29 RemoteStart OffLoad", "30 Manual Start Aux", "31 RemoteStart Demand", "32 RemoteStart Island", "33 Simulate Stop Btn", _
                                     "34 Simulate Manual Btn", "35 Reserved", "36 Simulate Auto Btn", "37 Simulate Start Btn", "38 Simulate G-Load Btn", _
                                     "39 Not Used", "40 NEL Manual Trip", "41 NEL Manual Recon", "42 Power Manager Mode", "43 Mains Parallel Mode", _
                                     "44 First Priority", "45 Not Used", "46 Not Used", "47 Alternative Config 1", "48 Alternative Config 2", _
                                     "49 Alternative Config 3", "50 Balance Test", "51 Speed Raise", "52 Speed Drop", "53 Voltage Raise", _
                                     "54 Voltage Drop", "55 Reserved", "56 Low Coolant Level", "57 Detonation Shutdown", "58 Gas Leak Shutdown", _
                                     "59 Reserved", "60 Reserved"}

    ''' <summary>
    ''' 61 entries, 00-60, and the prefix equals the index. The mains inputs are at 15, 16, 39 and
    ''' 43-46.
    ''' </summary>
    Public Input_20_C() As String = {"00 用户自定义", "01 保留", "02 报警静音", "03 报警复位", "04 60Hz有效", "05 灯测试", "06 面板按键禁止", "07 保留", "08 怠速模式", "09 自动停机禁止", "10 自动开机禁止", "11 定时开机禁止", "12 保留", "13 发电合闸状态输入", "14 发电带载禁止", "15 市电合闸状态输入", "16 市电带载禁止", "17 自动模式输入", "18 自动模式禁止", "19 静态并联模式", "20 黑起动输入", "21 报警停机禁止", "22 仪表模式", "23 非并联模式", "24 复位维护时间", "25 保留", "26 温度高停机输入", "27 油压低停机输入", "28 远程开机(带载)", "29 远程开机(不带载)", "30 手动开机输入", "31 远程开机(按需)", "32 远程开机(孤岛)", "33 模拟停机按键", "34 模拟手动按键", "35 保留", "36 模拟自动按键", "37 模拟起动按键", "38 模拟发电合分闸按键", "39 模拟市电合分闸按键", "40 NEL手动跳闸", "41 NEL手动重连", "42 功率管理模式", "43 市电并联模式", "44 主用选择", "45 模拟市电正常", "46 模拟市电异常", "47 选择配置1有效", "48 选择配置2有效", "49 选择配置3有效", "50 均衡运行测试", "51 升速输入", "52 降速输入", "53 升压输入", "54 降压输入", "55 保留", "56 水位低停机输入", "57 爆震停机输入", "58 燃气泄漏停机输入", "59 保留", "60 保留"}
    ''' <summary>
    ''' Traditional Chinese twin of Input_20_C. Compared with Input_10_TW, it fills 15, 16, 39, 45
    ''' and 46 and leaves every other index unchanged.
    ''' </summary>
    Public Input_20_TW() As String = {"00 用戶自定義", "01 保留", "02 報警靜音", "03 報警復位", "04 60Hz有效", "05 燈測試", "06 面板按鍵禁止", "07 保留", "08 怠速模式", "09 自動停機禁止", "10 自動開機禁止", "11 定時開機禁止", "12 保留", "13 發電合閘狀態輸入", "14 發電帶載禁止", "15 市電合閘狀態輸入", "16 市電帶載禁止", "17 自動模式輸入", "18 自動模式禁止", "19 靜態並聯模式", "20 黑起動輸入", "21 報警停機禁止", "22 儀表模式", "23 非並聯模式", "24 復位維護時間", "25 保留", "26 溫度高停機輸入", "27 油壓低停機輸入", "28 遠程開機(帶載)", "29 遠程開機(不帶載)", "30 手動開機輸入", "31 遠程開機(按需)", "32 遠程開機(孤島)", "33 模擬停機按鍵", "34 模擬手動按鍵", "35 保留", "36 模擬自動按鍵", "37 模擬起動按鍵", "38 模擬發電合分閘按鍵", "39 模擬市電合分閘按鍵", "40 NEL手動跳閘", "41 NEL手動重連", "42 功率管理模式", "43 市電並聯模式", "44 主用選擇", "45 模擬市電正常", "46 模擬市電異常", "47 選擇配置1有效", "48 選擇配置2有效", "49 選擇配置3有效", "50 均衡運行測試", "51 升速輸入", "52 降速輸入", "53 升壓輸入", "54 降壓輸入", "55 保留", "56 水位低停機輸入", "57 爆震停機輸入", "58 燃氣泄漏停機輸入", "59 保留", "60 保留"}
    ''' <summary>
    ''' English input functions with 61 slots. Compared with Input_10_E it differs only at 15, 16,
    ''' 39, 45 and 46, where Input_10_E reads "Not Used". Index 43 "Mains Parallel Mode" is present
    ''' in both lists.
    ''' </summary>
    Public Input_20_E() As String = {"00 User Configured", "01 Reserved", "02 Alarm Mute", "03 Reset Alarm", _
                                     "04 60Hz Active", "05 Lamp Test", "06 Panel Lock", "07 Reserved", "08 Idle Speed Active", _
                                     "09 Auto Stop Inhibit", "10 Auto Start Inhibit", "11 Scheduled Inhibit", "12 Reserved", "13 Gens Closed Aux", _
                                     "14 Gens Load Inhibit", "15 Mains Close Aux", "16 Mains Load Inhibit", "17 Auto Mode Lock", "18 Auto Mode Inhibit", _
                                     "19 Static Parallel", "20 Black Start Input", "21 Alarm Stop Inhibit", "22 Instrument Mode", "23 Non-paralle Mode", _
                                     "24 Reset Maintenance", "25 Reserved", "26 High Temp Shutdown", "27 Low OP Shutdown", "28 RemoteStart OnLoad", _
                                     "29 RemoteStart OffLoad", "30 Manual Start Aux", "31 RemoteStart Demand", "32 RemoteStart Island", "33 Simulate Stop Btn", _
                                     "34 Simulate Manual Btn", "35 Reserved", "36 Simulate Auto Btn", "37 Simulate Start Btn", "38 Simulate G-Load Btn", _
                                     "39 Simulate M-Load Btn", "40 NEL Manual Trip", "41 NEL Manual Recon", "42 Power Manager Mode", "43 Mains Parallel Mode", _
                                     "44 First Priority", "45 Aux Mains OK", "46 Aux Mains Fail", "47 Alternative Config 1", "48 Alternative Config 2", _
                                     "49 Alternative Config 3", "50 Balance Test", "51 Speed Raise", "52 Speed Drop", "53 Voltage Raise", _
                                     "54 Voltage Drop", "55 Reserved", "56 Low Coolant Level", "57 Detonation Shutdown", "58 Gas Leak Shutdown", _
                                     "59 Reserved", "60 Reserved"}
    ''' <summary>
    ''' Same 300-slot numbering as Output_20_C. The mains functions at 31, 32, 46, 125-131 and 235
    ''' are kept as "未使用" instead of being removed, so an index names the same function in both
    ''' lists.
    ''' </summary>
    Public Output_10_C() As String = {"0 未使用", "1 自定义时间段输出1", "2 自定义时间段输出2", "3 自定义时间段输出3", "4 自定义时间段输出4", "5 自定义时间段输出5", "6 自定义时间段输出6", "7 自定义组合输出1", "8 自定义组合输出2", "9 自定义组合输出3", "10 自定义组合输出4", "11 自定义组合输出5", "12 自定义组合输出6", "13 保留", "14 保留", "15 燃气加浓控制", "16 燃气点火控制", "17 风门控制", "18 音响报警", "19 百叶窗控制", "20 燃油泵控制", "21 加热器控制", "22 冷却器控制", "23 预供燃油输出", "24 发电机充磁输出", "25 机油预润滑输出", "26 遥控输出", "27 保留", "28 同步指示", "29 发电合闸输出", "30 发电分闸输出", "31 未使用", "32 未使用", "33 起动继电器输出", "34 燃油继电器输出", "35 怠速控制", "36 升速输出", "37 降速输出", "38 得电停机控制", "39 脉冲降速输出", "40 ECU停机", "41 ECU电源", "42 脉冲升速输出", "43 起动成功输出", "44 发电正常输出", "45 发电允许带载", "46 未使用", "47 正在同步", "48 公共报警", "49 公共跳闸停机报警", "50 公共停机报警", "51 公共跳闸不停机报警", "52 公共警告报警", "53 保留", "54 电池电压过高", "55 电池电压过低", "56 充电失败", "57 保留", "58 保留", "59 保留", "60 ECU警告报警", "61 ECU停机报警", "62 ECU通信失败", "63 PWM升压输出", "64 PWM降压输出", "65 PWM升速输出", "66 PWM降速输出", "67 保留", "68 保留", "69 BI1有效", "70 BI2有效", "71 BI3有效", "72 BI4有效", "73 BI5有效", "74 BI6有效", "75 BI7有效", "76 BI8有效", "77 保留", "78 保留", "79 保留", "80 保留", "81 BI9有效(E01)", "82 BI10有效(E01)", "83 BI11有效(E01)", "84 BI12有效(E01)", "85 BI13有效(E01)", "86 BI14有效(E01)", "87 BI15有效(E01)", "88 BI16有效(E01)", "89 保留", "90 保留", "91 保留", "92 保留", "93 保留", "94 保留", "95 保留", "96 保留", "97 保留", "98 保留", "99 紧急停机报警", "100 起动失败报警", "101 停机失败警告", "102 欠速警告", "103 欠速停机", "104 超速警告", "105 超速停机报警", "106 保留", "107 保留", "108 保留", "109 发电过频警告", "110 发电过频停机", "111 发电过压警告", "112 发电过压停机", "113 发电欠频警告", "114 发电欠频停机", "115 发电欠压警告", "116 发电欠压停机", "117 发电缺相", "118 发电逆相序", "119 保留", "120 过功率报警", "121 保留", "122 逆功率", "123 过流报警", "124 保留", "125 未使用", "126 未使用", "127 未使用", "128 未使用", "129 未使用", "130 未使用", "131 未使用", "132 保留", "133 保留", "134 NEL1跳闸", "135 NEL2跳闸", "136 NEL3跳闸", "137 保留", "138 保留", "139 高温度警告", "140 低温度警告", "141 高温度停机报警", "142 保留", "143 低油压警告", "144 低油压停机", "145 油压传感器开路", "146 保留", "147 低燃油位", "148 保留", "149 保留", "150 编程传感器1高警告", "151 编程传感器1低警告", "152 编程传感器1高停机", "153 编程传感器1低停机", "154 编程传感器2高警告", "155 编程传感器2低警告", "156 编程传感器2高停机", "157 编程传感器2低停机", "158 保留", "159 保留", "160 保留", "161 保留", "162 传感器3高停机(E01)", "163 传感器3高警告(E01)", "164 传感器3低停机(E01)", "165 传感器3低警告(E01)", "166 传感器4高停机(E01)", "167 传感器4高警告(E01)", "168 传感器4低停机(E01)", "169 传感器4低警告(E01)", "170 传感器5高停机(E01)", "171 传感器5高警告(E01)", "172 传感器5低停机(E01)", "173 传感器5低警告(E01)", "174 传感器6高停机(E01)", "175 传感器6高警告(E01)", "176 传感器6低停机(E01)", "177 传感器6低警告(E01)", "178 保留", "179 保留", "180 保留", "181 保留", "182 保留", "183 保留", "184 保留", "185 保留", "186 保留", "187 保留", "188 保留", "189 保留", "190 保留", "191 保留", "192 保留", "193 保留", "194 保留", "195 保留", "196 保留", "197 保留", "198 保留", "199 保留", "200 保留", "201 保留", "202 保留", "203 保留", "204 保留", "205 保留", "206 保留", "207 保留", "208 保留", "209 保留", "210 保留", "211 保留", "212 保留", "213 保留", "214 保留", "215 保留", "216 保留", "217 保留", "218 保留", "219 保留", "220 保留", "221 保留", "222 保留", "223 保留", "224 保留", "225 保留", "226 保留", "227 保留", "228 保留", "229 保留", "230 系统在停机模式", "231 系统在手动模式", "232 保留", "233 系统在自动模式", "234 发电带载指示", "235 未使用", "236 保留", "237 保留", "238 保留", "239 保留", "240 PLC Flag 1", "241 PLC Flag 2", "242 PLC Flag 3", "243 PLC Flag 4", "244 PLC Flag 5", "245 PLC Flag 6", "246 PLC Flag 7", "247 PLC Flag 8", "248 PLC Flag 9", "249 PLC Flag 10", "250 PLC Flag 11", "251 PLC Flag 12", "252 PLC Flag 13", "253 PLC Flag 14", "254 PLC Flag 15", "255 PLC Flag 16", "256 PLC Flag 17", "257 PLC Flag 18", "258 PLC Flag 19", "259 PLC Flag 20", "260 PLC Flag 21", "261 PLC Flag 22", "262 PLC Flag 23", "263 PLC Flag 24", "264 PLC Flag 25", "265 PLC Flag 26", "266 PLC Flag 27", "267 PLC Flag 28", "268 PLC Flag 29", "269 PLC Flag 30", "270 PLC Flag 31", "271 PLC Flag 32", "272 PLC Flag 33", "273 PLC Flag 34", "274 PLC Flag 35", "275 PLC Flag 36", "276 PLC Flag 37", "277 PLC Flag 38", "278 PLC Flag 39", "279 PLC Flag 40", "280 保留", "281 保留", "282 保留", "283 保留", "284 保留", "285 保留", "286 保留", "287 保留", "288 保留", "289 保留", "290 保留", "291 保留", "292 保留", "293 保留", "294 保留", "295 保留", "296 保留", "297 保留", "298 保留", "299 保留"}
    ''' <summary>
    ''' Traditional Chinese twin of Output_10_C with 300 slots. The mains functions are "未使用" at the
    ''' same indices. PLC Flag n sits at index 239 + n, for example Flag 40 at 279.
    ''' </summary>
    Public Output_10_TW() As String = {"0 未使用", "1 自定義時間段輸出1", "2 自定義時間段輸出2", "3 自定義時間段輸出3", "4 自定義時間段輸出4", "5 自定義時間段輸出5", "6 自定義時間段輸出6", "7 自定義組合輸出1", "8 自定義組合輸出2", "9 自定義組合輸出3", "10 自定義組合輸出4", "11 自定義組合輸出5", "12 自定義組合輸出6", "13 保留", "14 保留", "15 燃氣加濃控制", "16 燃氣點火控制", "17 風門控制", "18 音響報警", "19 百葉窗控制", "20 燃油泵控制", "21 加熱器控制", "22 冷卻器控制", "23 預供燃油輸出", "24 發電機充磁輸出", "25 機油預潤滑輸出", "26 遙控輸出", "27 保留", "28 同步指示", "29 發電合閘輸出", "30 發電分閘輸出", "31 未使用", "32 未使用", "33 起動繼電器輸出", "34 燃油繼電器輸出", "35 怠速控制", "36 升速輸出", "37 降速輸出", "38 得電停機控制", "39 脈沖降速輸出", "40 ECU停機", "41 ECU電源", "42 脈沖升速輸出", "43 起動成功輸出", "44 發電正常輸出", "45 發電允許帶載", "46 未使用", "47 正在同步", "48 公共報警", "49 公共跳閘停機報警", "50 公共停機報警", "51 公共跳閘不停機報警", "52 公共警告報警", "53 保留", "54 電池電壓過高", "55 電池電壓過低", "56 充電失敗", "57 保留", "58 保留", "59 保留", "60 ECU警告報警", "61 ECU停機報警", "62 ECU通信失敗", "63 PWM升壓輸出", "64 PWM降壓輸出", "65 PWM升速輸出", "66 PWM降速輸出", "67 保留", "68 保留", "69 BI1有效", "70 BI2有效", "71 BI3有效", "72 BI4有效", "73 BI5有效", "74 BI6有效", "75 BI7有效", "76 BI8有效", "77 保留", "78 保留", "79 保留", "80 保留", "81 BI9有效(E01)", "82 BI10有效(E01)", "83 BI11有效(E01)", "84 BI12有效(E01)", "85 BI13有效(E01)", "86 BI14有效(E01)", "87 BI15有效(E01)", "88 BI16有效(E01)", "89 保留", "90 保留", "91 保留", "92 保留", "93 保留", "94 保留", "95 保留", "96 保留", "97 保留", "98 保留", "99 緊急停機報警", "100 起動失敗報警", "101 停機失敗警告", "102 欠速警告", "103 欠速停機", "104 超速警告", "105 超速停機報警", "106 保留", "107 保留", "108 保留", "109 發電過頻警告", "110 發電過頻停機", "111 發電過壓警告", "112 發電過壓停機", "113 發電欠頻警告", "114 發電欠頻停機", "115 發電欠壓警告", "116 發電欠壓停機", "117 發電缺相", "118 發電逆相序", "119 保留", "120 過功率報警", "121 保留", "122 逆功率", "123 過流報警", "124 保留", "125 未使用", "126 未使用", "127 未使用", "128 未使用", "129 未使用", "130 未使用", "131 未使用", "132 保留", "133 保留", "134 NEL1跳閘", "135 NEL2跳閘", "136 NEL3跳閘", "137 保留", "138 保留", "139 高溫度警告", "140 低溫度警告", "141 高溫度停機報警", "142 保留", "143 低油壓警告", "144 低油壓停機", "145 油壓傳感器開路", "146 保留", "147 低燃油位", "148 保留", "149 保留", "150 編程傳感器1高警告", "151 編程傳感器1低警告", "152 編程傳感器1高停機", "153 編程傳感器1低停機", "154 編程傳感器2高警告", "155 編程傳感器2低警告", "156 編程傳感器2高停機", "157 編程傳感器2低停機", "158 保留", "159 保留", "160 保留", "161 保留", "162 傳感器3高停機(E01)", "163 傳感器3高警告(E01)", "164 傳感器3低停機(E01)", "165 傳感器3低警告(E01)", "166 傳感器4高停機(E01)", "167 傳感器4高警告(E01)", "168 傳感器4低停機(E01)", "169 傳感器4低警告(E01)", "170 傳感器5高停機(E01)", "171 傳感器5高警告(E01)", "172 傳感器5低停機(E01)", "173 傳感器5低警告(E01)", "174 傳感器6高停機(E01)", "175 傳感器6高警告(E01)", "176 傳感器6低停機(E01)", "177 傳感器6低警告(E01)", "178 保留", "179 保留", "180 保留", "181 保留", "182 保留", "183 保留", "184 保留", "185 保留", "186 保留", "187 保留", "188 保留", "189 保留", "190 保留", "191 保留", "192 保留", "193 保留", "194 保留", "195 保留", "196 保留", "197 保留", "198 保留", "199 保留", "200 保留", "201 保留", "202 保留", "203 保留", "204 保留", "205 保留", "206 保留", "207 保留", "208 保留", "209 保留", "210 保留", "211 保留", "212 保留", "213 保留", "214 保留", "215 保留", "216 保留", "217 保留", "218 保留", "219 保留", "220 保留", "221 保留", "222 保留", "223 保留", "224 保留", "225 保留", "226 保留", "227 保留", "228 保留", "229 保留", "230 系統在停機模式", "231 系統在手動模式", "232 保留", "233 系統在自動模式", "234 發電帶載指示", "235 未使用", "236 保留", "237 保留", "238 保留", "239 保留", "240 PLC Flag 1", "241 PLC Flag 2", "242 PLC Flag 3", "243 PLC Flag 4", "244 PLC Flag 5", "245 PLC Flag 6", "246 PLC Flag 7", "247 PLC Flag 8", "248 PLC Flag 9", "249 PLC Flag 10", "250 PLC Flag 11", "251 PLC Flag 12", "252 PLC Flag 13", "253 PLC Flag 14", "254 PLC Flag 15", "255 PLC Flag 16", "256 PLC Flag 17", "257 PLC Flag 18", "258 PLC Flag 19", "259 PLC Flag 20", "260 PLC Flag 21", "261 PLC Flag 22", "262 PLC Flag 23", "263 PLC Flag 24", "264 PLC Flag 25", "265 PLC Flag 26", "266 PLC Flag 27", "267 PLC Flag 28", "268 PLC Flag 29", "269 PLC Flag 30", "270 PLC Flag 31", "271 PLC Flag 32", "272 PLC Flag 33", "273 PLC Flag 34", "274 PLC Flag 35", "275 PLC Flag 36", "276 PLC Flag 37", "277 PLC Flag 38", "278 PLC Flag 39", "279 PLC Flag 40", "280 保留", "281 保留", "282 保留", "283 保留", "284 保留", "285 保留", "286 保留", "287 保留", "288 保留", "289 保留", "290 保留", "291 保留", "292 保留", "293 保留", "294 保留", "295 保留", "296 保留", "297 保留", "298 保留", "299 保留"}
    ''' <summary>
    ''' Several English entries carry trailing spaces inside the quotes, and the Chinese lists do
    ''' not. Any code that compares these labels as text must account for that.
    ''' </summary>
    Public Output_10_E() As String = {"0 Not Used", "1 Custom Period 1", "2 Custom Period 2", "3 Custom Period 3", "4 Custom Period 4", "5 Custom Period 5", "6 Custom Period 6", "7 Custom Combined 1", "8 Custom Combined 2", "9 Custom Combined 3", "10 Custom Combined 4", "11 Custom Combined 5", "12 Custom Combined 6", "13 Reserved", "14 Reserved", "15 Gas Choke On ", "16 Gas Ignition ", "17 Air Flap Control", "18 Audible Alarm", "19 Louver Control", "20 Fuel Pump Control ", "21 Heater Control", "22 Cooler Control", "23 Reserved", "24 Generator Excite", "25 Pre-lubricate ", "26 Remote Control ", "27 Reserved ", "28 Sync Indication", "29 Close Gen Output", "30 Open Gen Output", "31 Not Used", "32 Not Used", "33 Start Relay ", "34 Fuel Relay ", "35 Idle Control ", "36 Speed Raise Relay", "37 Speed Drop Relay ", "38 Energise to Stop ", "39 Speed Drop Pulse", "40 ECU Stop", "41 ECU Power Supply", "42 Speed Raise Pulse", "43 Crank Success ", "44 Generator OK ", "45 Generator Available ", "46 Not Used", "47 Synchronizing", "48 Common Alarm ", "49 Common Trip And Stop ", "50 Common Shutdown  ", "51 Common Trip", "52 Common Warning", "53 Reserved ", "54 Battery Over Volts ", _
                                     "55 Battery Under Volts ", "56 Charge Alt Failure", "57 Reserved ", "58 Reserved ", "59 Reserved ", "60 ECU Warning", "61 ECU Shutdown", "62 ECU Com Fail ", "63 PWM Voltage Raise ", "64 PWM Voltage Drop ", _
                                     "65 PWM Speed Raise ", "66 PWM Speed Drop  ", "67 Reserved ", "68 Reserved ", "69 BI1 Active ", "70 BI 2 Active ", _
                                     "71 BI 3 Active ", "72 BI 4 Active ", "73 BI 5 Active ", "74 BI 6 Active ", "75 BI 7 Active ", "76 BI 8 Active ", "77 Reserved ", "78 Reserved ", "79 Reserved ", "80 Reserved ", _
                                     "81 BI9 Activite(E01) ", "82 BI10 Activite(E01) ", "83 BI11 Activite(E01) ", "84 BI12 Activite(E01) ", "85 BI13 Activite(E01) ", "86 BI14 Activite(E01) ", "87 BI15 Activite(E01) ", "88 BI16 Activite(E01) ", "89 Reserved ", "90 Reserved ", "91 Reserved ", "92 Reserved ", "93 Reserved ", "94 Reserved ", "95 Reserved ", "96 Reserved ", "97 Reserved ", "98 Reserved ", "99 Emergency Stop ", "100 Fail To Start ", _
                                     "101 Fail To stop ", "102 Under Speed Warn ", "103 UnderSpeedShutdown ", "104 Over Speed Warn ", "105 OverSpeedShutdown ", "106 Reserved ", "107 Reserved ", "108 Reserved ", "109 Gens OverFreq Warn", _
                                     "110 Gens OverFreq Shut", "111 Gens OverVolt Warn", "112 Gens OverVolt Shut", "113 Gens UnderFreq Warn", "114 Gens UnderFreq Shut", _
                                     "115 Gens UnderVolt Warn", "116 Gens UnderVolt Shut", "117 Gens Loss Of Phase ", "118 Gens PhaseSeq Wrong ", "119 Reserved ", "120 Over Power ", _
                                     "121 Reserved ", "122 Reverse Power ", "123 Over Current ", "124 Reserved ", "125 Not Use ", "126 Not Used", "127 Not Used", "128 Not Used", "129 Not Used", "130 Not Used", _
                                     "131 Not Used", "132 Reserved ", "133 Reserved ", "134 NEL1 Trip ", "135 NEL2 Trip ", "136 NEL3 Trip ", "137 Reserved ", "138 Reserved ", "139 High Temp Warn ", _
                                     "140 Low Temp Warn ", "141 High Temp Shutdown ", "142 Reserved ", "143 Low OP Warning ", "144 Low OP Shutdown ", _
                                     "145 OP Sensor Open ", "146 Reserved ", "147 Low Fuel Level", "148 Reserved ", "149 Reserved ", "150 Flex 1 high Warn ", "151 Flex 1 Low Warn ", "152 Flex 1 high Shut ", _
                                     "153 Flex 1 Low Shut ", "154 Flex 2 high Warn ", "155 Flex 2 Low Warn ", "156 Flex 2 high Shut ", "157 Flex 2 Low Shut ", "158 Reserved ", "159 Reserved ", "160 Reserved ", _
                                     "161 Reserved ", "162 AI3 High Shut(E01)", "163 AI3 High Warn(E01)", "164 AI3 Low Shut(E01)", "165 AI3 Low Warn(E01)", "166 AI4 High Shut(E01)", "167 AI4 High Warn(E01)", _
                                     "168 AI4 Low Shut(E01)", "169 AI4 Low Warn(E01)", "170 AI5 High Shut(E01)", "171 AI5 High Warn(E01)", "172 AI5 Low Shut(E01)", "173 AI5 Low Warn(E01)", "174 AI6 High Shut(E01)", _
                                     "175 AI6 High Warn(E01)", "176 AI6 Low Shut(E01)", "177 AI6 Low Warn(E01)", "178 Reserved", "179 Reserved", "180 Reserved", "181 Reserved", "182 Reserved", "183 Reserved", "184 Reserved", _
                                     "185 Reserved", "186 Reserved", "187 Reserved", "188 Reserved", "189 Reserved", "190 Reserved", "191 Reserved", "192 Reserved", "193 Reserved", "194 Reserved", "195 Reserved", "196 Reserved", _
                                     "197 Reserved", "198 Reserved", "199 Reserved", "200 Reserved", "201 Reserved", "202 Reserved ", "203 Reserved ", "204 Reserved ", "205 Reserved ", "206 Reserved ", "207 Reserved ", _
                                     "208 Reserved ", "209 Reserved ", "210 Reserved ", "211 Reserved ", "212 Reserved ", "213 Reserved ", "214 Reserved ", "215 Reserved ", "216 Reserved ", "217 Reserved ", "218 Reserved ", _
                                     "219 Reserved ", "220 Reserved ", "221 Reserved ", "222 Reserved ", "223 Reserved ", "224 Reserved ", "225 Reserved ", "226 Reserved ", "227 Reserved ", "228 Reserved ", "229 Reserved ", _
                                     "230 Stop Mode ", "231 Manual Mode ", "232 Reserved ", "233 Auto Mode ", "234 Generator Load ", "235 Not Used", "236 Reserved ", "237 Reserved ", "238 Reserved ", "239 Reserved ", _
                                     "240 PLC Flag 1", "241 PLC Flag 2", "242 PLC Flag 3", "243 PLC Flag 4", "244 PLC Flag 5", "245 PLC Flag 6", "246 PLC Flag 7", "247 PLC Flag 8", "248 PLC Flag 9", "249 PLC Flag 10", _
                                     "250 PLC Flag 11", "251 PLC Flag 12", "252 PLC Flag 13", "253 PLC Flag 14", "254 PLC Flag 15", "255 PLC Flag 16", "256 PLC Flag 17", "257 PLC Flag 18", "258 PLC Flag 19", "259 PLC Flag 20", _
                                     "260 PLC Flag 21", "261 PLC Flag 22", "262 PLC Flag 23", "263 PLC Flag 24", "264 PLC Flag 25", "265 PLC Flag 26", "266 PLC Flag 27", "267 PLC Flag 28", "268 PLC Flag 29", "269 PLC Flag 30", _
                                     "270 PLC Flag 31", "271 PLC Flag 32", "272 PLC Flag 33", "273 PLC Flag 34", "274 PLC Flag 35", "275 PLC Flag 36", "276 PLC Flag 37", "277 PLC Flag 38", "278 PLC Flag 39", "279 PLC Flag 40", _
                                     "280 Reserved ", "281 Reserved ", "282 Reserved ", "283 Reserved ", "284 Reserved ", "285 Reserved ", "286 Reserved ", "287 Reserved ", "288 Reserved ", "289 Reserved ", "290 Reserved ", "291 Reserved ", "292 Reserved ", _
                                     "293 Reserved ", "294 Reserved ", "295 Reserved ", "296 Reserved ", "297 Reserved ", "298 Reserved ", "299 Reserved "}


    ''' <summary>
    ''' 300 entries, 0-299, and the leading number of each entry equals its index. The mains
    ''' functions sit at 31, 32, 46, 125-131 and 235. Any new entry must replace a "保留" slot rather
    ''' than be inserted, or every later number stops matching its index.
    ''' </summary>
    Public Output_20_C() As String = {"0 未使用", "1 自定义时间段输出1", "2 自定义时间段输出2", "3 自定义时间段输出3", "4 自定义时间段输出4", "5 自定义时间段输出5", "6 自定义时间段输出6", "7 自定义组合输出1", "8 自定义组合输出2", "9 自定义组合输出3", "10 自定义组合输出4", "11 自定义组合输出5", "12 自定义组合输出6", "13 保留", "14 保留", "15 燃气加浓控制", "16 燃气点火控制", "17 风门控制", "18 音响报警", "19 百叶窗控制", "20 燃油泵控制", "21 加热器控制", "22 冷却器控制", "23 预供燃油输出", "24 发电机充磁输出", "25 机油预润滑输出", "26 遥控输出", "27 保留", "28 同步指示", "29 发电合闸输出", "30 发电分闸输出", "31 市电合闸输出", "32 市电分闸输出", "33 起动继电器输出", "34 燃油继电器输出", "35 怠速控制", "36 升速输出", "37 降速输出", "38 得电停机控制", "39 脉冲降速输出", "40 ECU停机", "41 ECU电源", "42 脉冲升速输出", "43 起动成功输出", "44 发电正常输出", "45 发电允许带载", "46 市电正常输出", "47 正在同步", "48 公共报警", "49 公共跳闸停机报警", "50 公共停机报警", "51 公共跳闸不停机报警", "52 公共警告报警", "53 保留", "54 电池电压过高", "55 电池电压过低", "56 充电失败", "57 保留", "58 保留", "59 保留", "60 ECU警告报警", "61 ECU停机报警", "62 ECU通信失败", "63 PWM升压输出", "64 PWM降压输出", "65 PWM升速输出", "66 PWM降速输出", "67 保留", "68 保留", "69 BI1有效", "70 BI2有效", "71 BI3有效", "72 BI4有效", "73 BI5有效", "74 BI6有效", "75 BI7有效", "76 BI8有效", "77 保留", "78 保留", "79 保留", "80 保留", "81 BI9有效(E01)", "82 BI10有效(E01)", "83 BI11有效(E01)", "84 BI12有效(E01)", "85 BI13有效(E01)", "86 BI14有效(E01)", "87 BI15有效(E01)", "88 BI16有效(E01)", "89 保留", "90 保留", "91 保留", "92 保留", "93 保留", "94 保留", "95 保留", "96 保留", "97 保留", "98 保留", "99 紧急停机报警", "100 起动失败报警", "101 停机失败警告", "102 欠速警告", "103 欠速停机", "104 超速警告", "105 超速停机报警", "106 保留", "107 保留", "108 保留", "109 发电过频警告", "110 发电过频停机", "111 发电过压警告", "112 发电过压停机", "113 发电欠频警告", "114 发电欠频停机", "115 发电欠压警告", "116 发电欠压停机", "117 发电缺相", "118 发电逆相序", "119 保留", "120 过功率报警", "121 保留", "122 逆功率", "123 过流报警", "124 保留", "125 无市电", "126 市电过频", "127 市电过压", "128 市电欠频", "129 市电欠压", "130 市电相序错误", "131 市电缺相", "132 保留", "133 保留", "134 NEL1跳闸", "135 NEL2跳闸", "136 NEL3跳闸", "137 保留", "138 保留", "139 高温度警告", "140 低温度警告", "141 高温度停机报警", "142 保留", "143 低油压警告", "144 低油压停机", "145 油压传感器开路", "146 保留", "147 低燃油位", "148 保留", "149 保留", "150 编程传感器1高警告", "151 编程传感器1低警告", "152 编程传感器1高停机", "153 编程传感器1低停机", "154 编程传感器2高警告", "155 编程传感器2低警告", "156 编程传感器2高停机", "157 编程传感器2低停机", "158 保留", "159 保留", "160 保留", "161 保留", "162 传感器3高停机(E01)", "163 传感器3高警告(E01)", "164 传感器3低停机(E01)", "165 传感器3低警告(E01)", "166 传感器4高停机(E01)", "167 传感器4高警告(E01)", "168 传感器4低停机(E01)", "169 传感器4低警告(E01)", "170 传感器5高停机(E01)", "171 传感器5高警告(E01)", "172 传感器5低停机(E01)", "173 传感器5低警告(E01)", "174 传感器6高停机(E01)", "175 传感器6高警告(E01)", "176 传感器6低停机(E01)", "177 传感器6低警告(E01)", "178 保留", "179 保留", "180 保留", "181 保留", "182 保留", "183 保留", "184 保留", "185 保留", "186 保留", "187 保留", "188 保留", "189 保留", "190 保留", "191 保留", "192 保留", "193 保留", "194 保留", "195 保留", "196 保留", "197 保留", "198 保留", "199 保留", "200 保留", "201 保留", "202 保留", "203 保留", "204 保留", "205 保留", "206 保留", "207 保留", "208 保留", "209 保留", "210 保留", "211 保留", "212 保留", "213 保留", "214 保留", "215 保留", "216 保留", "217 保留", "218 保留", "219 保留", "220 保留", "221 保留", "222 保留", "223 保留", "224 保留", "225 保留", "226 保留", "227 保留", "228 保留", "229 保留", "230 系统在停机模式", "231 系统在手动模式", "232 保留", "233 系统在自动模式", "234 发电带载指示", "235 市电带载指示", "236 保留", "237 保留", "238 保留", "239 保留", "240 PLC Flag 1", "241 PLC Flag 2", "242 PLC Flag 3", "243 PLC Flag 4", "244 PLC Flag 5", "245 PLC Flag 6", "246 PLC Flag 7", "247 PLC Flag 8", "248 PLC Flag 9", "249 PLC Flag 10", "250 PLC Flag 11", "251 PLC Flag 12", "252 PLC Flag 13", "253 PLC Flag 14", "254 PLC Flag 15", "255 PLC Flag 16", "256 PLC Flag 17", "257 PLC Flag 18", "258 PLC Flag 19", "259 PLC Flag 20", "260 PLC Flag 21", "261 PLC Flag 22", "262 PLC Flag 23", "263 PLC Flag 24", "264 PLC Flag 25", "265 PLC Flag 26", "266 PLC Flag 27", "267 PLC Flag 28", "268 PLC Flag 29", "269 PLC Flag 30", "270 PLC Flag 31", "271 PLC Flag 32", "272 PLC Flag 33", "273 PLC Flag 34", "274 PLC Flag 35", "275 PLC Flag 36", "276 PLC Flag 37", "277 PLC Flag 38", "278 PLC Flag 39", "279 PLC Flag 40", "280 保留", "281 保留", "282 保留", "283 保留", "284 保留", "285 保留", "286 保留", "287 保留", "288 保留", "289 保留", "290 保留", "291 保留", "292 保留", "293 保留", "294 保留", "295 保留", "296 保留", "297 保留", "298 保留", "299 保留"}
    ''' <summary>
    ''' Traditional Chinese twin of Output_20_C with 300 slots. The mains entries are at 31, 32, 46,
    ''' 125-131 and 235, exactly where Output_10_TW has "未使用".
    ''' </summary>
    Public Output_20_TW() As String = {"0 未使用", "1 自定義時間段輸出1", "2 自定義時間段輸出2", "3 自定義時間段輸出3", "4 自定義時間段輸出4", "5 自定義時間段輸出5", "6 自定義時間段輸出6", "7 自定義組合輸出1", "8 自定義組合輸出2", "9 自定義組合輸出3", "10 自定義組合輸出4", "11 自定義組合輸出5", "12 自定義組合輸出6", "13 保留", "14 保留", "15 燃氣加濃控制", "16 燃氣點火控制", "17 風門控制", "18 音響報警", "19 百葉窗控制", "20 燃油泵控制", "21 加熱器控制", "22 冷卻器控制", "23 預供燃油輸出", "24 發電機充磁輸出", "25 機油預潤滑輸出", "26 遙控輸出", "27 保留", "28 同步指示", "29 發電合閘輸出", "30 發電分閘輸出", "31 市電合閘輸出", "32 市電分閘輸出", "33 起動繼電器輸出", "34 燃油繼電器輸出", "35 怠速控制", "36 升速輸出", "37 降速輸出", "38 得電停機控制", "39 脈衝降速輸出", "40 ECU停機", "41 ECU電源", "42 脈衝升速輸出", "43 起動成功輸出", "44 發電正常輸出", "45 發電允許帶載", "46 市電正常輸出", "47 正在同步", "48 公共報警", "49 公共跳閘停機報警", "50 公共停機報警", "51 公共跳閘不停機報警", "52 公共警告報警", "53 保留", "54 電池電壓過高", "55 電池電壓過低", "56 充電失敗", "57 保留", "58 保留", "59 保留", "60 ECU警告報警", "61 ECU停機報警", "62 ECU通信失敗", "63 PWM升壓輸出", "64 PWM降壓輸出", "65 PWM升速輸出", "66 PWM降速輸出", "67 保留", "68 保留", "69 BI1有效", "70 BI2有效", "71 BI3有效", "72 BI4有效", "73 BI5有效", "74 BI6有效", "75 BI7有效", "76 BI8有效", "77 保留", "78 保留", "79 保留", "80 保留", "81 BI9有效(E01)", "82 BI10有效(E01)", "83 BI11有效(E01)", "84 BI12有效(E01)", "85 BI13有效(E01)", "86 BI14有效(E01)", "87 BI15有效(E01)", "88 BI16有效(E01)", "89 保留", "90 保留", "91 保留", "92 保留", "93 保留", "94 保留", "95 保留", "96 保留", "97 保留", "98 保留", "99 緊急停機報警", "100 起動失敗報警", "101 停機失敗警告", "102 欠速警告", "103 欠速停機", "104 超速警告", "105 超速停機報警", "106 保留", "107 保留", "108 保留", "109 發電過頻警告", "110 發電過頻停機", "111 發電過壓警告", "112 發電過壓停機", "113 發電欠頻警告", "114 發電欠頻停機", "115 發電欠壓警告", "116 發電欠壓停機", "117 發電缺相", "118 發電逆相序", "119 保留", "120 過功率報警", "121 保留", "122 逆功率", "123 過流報警", "124 保留", "125 無市電", "126 市電過頻", "127 市電過壓", "128 市電欠頻", "129 市電欠壓", "130 市電相序錯誤", "131 市電缺相", "132 保留", "133 保留", "134 NEL1跳閘", "135 NEL2跳閘", "136 NEL3跳閘", "137 保留", "138 保留", "139 高溫度警告", "140 低溫度警告", "141 高溫度停機報警", "142 保留", "143 低油壓警告", "144 低油壓停機", "145 油壓傳感器開路", "146 保留", "147 低燃油位", "148 保留", "149 保留", "150 編程傳感器1高警告", "151 編程傳感器1低警告", "152 編程傳感器1高停機", "153 編程傳感器1低停機", "154 編程傳感器2高警告", "155 編程傳感器2低警告", "156 編程傳感器2高停機", "157 編程傳感器2低停機", "158 保留", "159 保留", "160 保留", "161 保留", "162 傳感器3高停機(E01)", "163 傳感器3高警告(E01)", "164 傳感器3低停機(E01)", "165 傳感器3低警告(E01)", "166 傳感器4高停機(E01)", "167 傳感器4高警告(E01)", "168 傳感器4低停機(E01)", "169 傳感器4低警告(E01)", "170 傳感器5高停機(E01)", "171 傳感器5高警告(E01)", "172 傳感器5低停機(E01)", "173 傳感器5低警告(E01)", "174 傳感器6高停機(E01)", "175 傳感器6高警告(E01)", "176 傳感器6低停機(E01)", "177 傳感器6低警告(E01)", "178 保留", "179 保留", "180 保留", "181 保留", "182 保留", "183 保留", "184 保留", "185 保留", "186 保留", "187 保留", "188 保留", "189 保留", "190 保留", "191 保留", "192 保留", "193 保留", "194 保留", "195 保留", "196 保留", "197 保留", "198 保留", "199 保留", "200 保留", "201 保留", "202 保留", "203 保留", "204 保留", "205 保留", "206 保留", "207 保留", "208 保留", "209 保留", "210 保留", "211 保留", "212 保留", "213 保留", "214 保留", "215 保留", "216 保留", "217 保留", "218 保留", "219 保留", "220 保留", "221 保留", "222 保留", "223 保留", "224 保留", "225 保留", "226 保留", "227 保留", "228 保留", "229 保留", "230 系統在停機模式", "231 系統在手動模式", "232 保留", "233 系統在自動模式", "234 發電帶載指示", "235 市電帶載指示", "236 保留", "237 保留", "238 保留", "239 保留", "240 PLC Flag 1", "241 PLC Flag 2", "242 PLC Flag 3", "243 PLC Flag 4", "244 PLC Flag 5", "245 PLC Flag 6", "246 PLC Flag 7", "247 PLC Flag 8", "248 PLC Flag 9", "249 PLC Flag 10", "250 PLC Flag 11", "251 PLC Flag 12", "252 PLC Flag 13", "253 PLC Flag 14", "254 PLC Flag 15", "255 PLC Flag 16", "256 PLC Flag 17", "257 PLC Flag 18", "258 PLC Flag 19", "259 PLC Flag 20", "260 PLC Flag 21", "261 PLC Flag 22", "262 PLC Flag 23", "263 PLC Flag 24", "264 PLC Flag 25", "265 PLC Flag 26", "266 PLC Flag 27", "267 PLC Flag 28", "268 PLC Flag 29", "269 PLC Flag 30", "270 PLC Flag 31", "271 PLC Flag 32", "272 PLC Flag 33", "273 PLC Flag 34", "274 PLC Flag 35", "275 PLC Flag 36", "276 PLC Flag 37", "277 PLC Flag 38", "278 PLC Flag 39", "279 PLC Flag 40", "280 保留", "281 保留", "282 保留", "283 保留", "284 保留", "285 保留", "286 保留", "287 保留", "288 保留", "289 保留", "290 保留", "291 保留", "292 保留", "293 保留", "294 保留", "295 保留", "296 保留", "297 保留", "298 保留", "299 保留"}
    ''' <summary>
    ''' English output functions. Text at a shared index does not always equal Output_10_E: entries
    ''' 0-14 end in a space here but not there, and 115 and 116 are worded differently. PLC flags
    ''' fill 240-279, so Flag 1 is at index 240.
    ''' </summary>
    Public Output_20_E() As String = {"0 Not Used ", "1 Custom Period 1 ", "2 Custom Period 2 ", "3 Custom Period 3 ", "4 Custom Period 4 ", _
                                      "5 Custom Period 5 ", "6 Custom Period 6 ", "7 Custom Combined 1 ", "8 Custom Combined 2 ", "9 Custom Combined 3 ", _
                                      "10 Custom Combined 4 ", "11 Custom Combined 5 ", "12 Custom Combined 6 ", "13 Reserved ", "14 Reserved ", "15 Gas Choke On ", "16 Gas Ignition ", _
                                      "17 Air Flap Control", "18 Audible Alarm", "19 Louver Control", "20 Fuel Pump Control ", "21 Heater Control", "22 Cooler Control", "23 Reserved", "24 Generator Excite", _
                                      "25 Pre-lubricate ", "26 Remote Control ", "27 Reserved ", "28 Sync Indication", "29 Close Gen Output", "30 Open Gen Output", "31 Close Mains Output ", "32 Open Mains Output ", _
                                      "33 Start Relay ", "34 Fuel Relay ", "35 Idle Control ", "36 Speed Raise Relay", "37 Speed Drop Relay ", "38 Energise to Stop ", _
                                      "39 Speed Drop Pulse", "40 ECU Stop", "41 ECU Power Supply", "42 Speed Raise Pulse", "43 Crank Success ", "44 Generator OK ", "45 Generator Available ", _
                                      "46 Mains OK ", "47 Synchronizing", "48 Common Alarm ", "49 Common Trip And Stop ", "50 Common Shutdown  ", "51 Common Trip", "52 Common Warning", "53 Reserved ", "54 Battery Over Volts ", _
                                      "55 Battery Under Volts ", "56 Charge Alt Failure", "57 Reserved ", "58 Reserved ", "59 Reserved ", "60 ECU Warning", _
                                      "61 ECU Shutdown", "62 ECU Com Fail ", "63 PWM Voltage Raise ", "64 PWM Voltage Drop ", "65 PWM Speed Raise ", "66 PWM Speed Drop  ", _
                                      "67 Reserved ", "68 Reserved ", "69 BI1 Active ", "70 BI2 Active ", "71 BI3 Active ", "72 BI4 Active ", "73 BI5 Active ", _
                                      "74 BI6 Active ", "75 BI7 Active ", "76 BI8 Active ", "77 Reserved ", "78 Reserved ", "79 Reserved ", "80 Reserved ", _
                                      "81 BI9 Activite(E01) ", "82 BI10 Activite(E01) ", "83 BI11 Activite(E01) ", "84 BI12 Activite(E01) ", "85 BI13 Activite(E01) ", "86 BI14 Activite(E01) ", _
                                      "87 BI15 Activite(E01) ", "88 BI16 Activite(E01) ", "89 Reserved ", "90 Reserved ", "91 Reserved ", "92 Reserved ", "93 Reserved ", "94 Reserved ", "95 Reserved ", "96 Reserved ", _
                                      "97 Reserved ", "98 Reserved ", "99 Emergency Stop ", "100 Fail To Start ", "101 Fail To stop ", "102 Under Speed Warn ", "103 UnderSpeedShutdown ", "104 Over Speed Warn ", "105 OverSpeedShutdown ", "106 Reserved ", "107 Reserved ", "108 Reserved ", _
                                      "109 Gens OverFreq Warn", "110 Gens OverFreq Shut", "111 Gens OverVolt Warn", "112 Gens OverVolt Shut", "113 Gens UnderFreq Warn", "114 Gens UnderFreq Shut", "115 Gens UnderVol Warn", "116 Gens UnderVol Shut", _
                                      "117 Gens Loss Of Phase ", "118 Gens PhaseSeq Wrong ", "119 Reserved ", "120 Over Power ", "121 Reserved ", "122 Reverse Power ", "123 Over Current ", "124 Reserved ", _
                                      "125 Mains Inactive ", "126 Mains Over Freq ", "127 Mains Over Volt ", "128 Mains Under Freq ", "129 Mains Under Volt ", "130 MainsPhaseSeqWrong ", _
                                      "131 Mains Loss Phase ", "132 Reserved ", "133 Reserved ", "134 NEL1 Trip ", "135 NEL2 Trip ", "136 NEL3 Trip ", "137 Reserved ", "138 Reserved ", _
                                      "139 High Temp Warn ", "140 Low Temp Warn ", "141 High Temp Shutdown ", "142 Reserved ", "143 Low OP Warning ", "144 Low OP Shutdown ", "145 OP Sensor Open ", "146 Reserved ", _
                                      "147 Low Fuel Level", "148 Reserved ", "149 Reserved ", "150 Flex 1 high Warn ", "151 Flex 1 Low Warn ", "152 Flex 1 high Shut ", "153 Flex 1 Low Shut ", "154 Flex 2 high Warn ", _
                                      "155 Flex 2 Low Warn ", "156 Flex 2 high Shut ", "157 Flex 2 Low Shut ", "158 Reserved ", "159 Reserved ", "160 Reserved ", "161 Reserved ", "162 AI3 High Shut(E01)", _
                                      "163 AI3 High Warn(E01)", "164 AI3 Low Shut(E01)", "165 AI3 Low Warn(E01)", "166 AI4 High Shut(E01)", "167 AI4 High Warn(E01)", "168 AI4 Low Shut(E01)", "169 AI4 Low Warn(E01)", "170 AI5 High Shut(E01)", _
                                      "171 AI5 High Warn(E01)", "172 AI5 Low Shut(E01)", "173 AI5 Low Warn(E01)", "174 AI6 High Shut(E01)", "175 AI6 High Warn(E01)", "176 AI6 Low Shut(E01)", "177 AI6 Low Warn(E01)", "178 Reserved", "179 Reserved", "180 Reserved", "181 Reserved", _
                                      "182 Reserved", "183 Reserved", "184 Reserved", "185 Reserved", "186 Reserved", "187 Reserved", "188 Reserved", "189 Reserved", "190 Reserved", "191 Reserved", "192 Reserved", "193 Reserved", _
                                      "194 Reserved", "195 Reserved", "196 Reserved", "197 Reserved", "198 Reserved", "199 Reserved", "200 Reserved", "201 Reserved", "202 Reserved ", "203 Reserved ", "204 Reserved ", "205 Reserved ", _
                                      "206 Reserved ", "207 Reserved ", "208 Reserved ", "209 Reserved ", "210 Reserved ", "211 Reserved ", "212 Reserved ", "213 Reserved ", "214 Reserved ", "215 Reserved ", "216 Reserved ", "217 Reserved ", "218 Reserved ", _
                                      "219 Reserved ", "220 Reserved ", "221 Reserved ", "222 Reserved ", "223 Reserved ", "224 Reserved ", "225 Reserved ", "226 Reserved ", "227 Reserved ", "228 Reserved ", "229 Reserved ", "230 Stop Mode ", _
                                      "231 Manual Mode ", "232 Reserved ", "233 Auto Mode ", "234 Generator Load ", "235 Mains Load ", "236 Reserved ", "237 Reserved ", "238 Reserved ", "239 Reserved ", _
                                      "240 PLC Flag 1", "241 PLC Flag 2", "242 PLC Flag 3", "243 PLC Flag 4", "244 PLC Flag 5", "245 PLC Flag 6", "246 PLC Flag 7", _
                                      "247 PLC Flag 8", "248 PLC Flag 9", "249 PLC Flag 10", "250 PLC Flag 11", "251 PLC Flag 12", "252 PLC Flag 13", "253 PLC Flag 14", _
                                      "254 PLC Flag 15", "255 PLC Flag 16", "256 PLC Flag 17", "257 PLC Flag 18", "258 PLC Flag 19", "259 PLC Flag 20", "260 PLC Flag 21", _
                                      "261 PLC Flag 22", "262 PLC Flag 23", "263 PLC Flag 24", "264 PLC Flag 25", "265 PLC Flag 26", "266 PLC Flag 27", "267 PLC Flag 28", _
                                      "268 PLC Flag 29", "269 PLC Flag 30", "270 PLC Flag 31", "271 PLC Flag 32", "272 PLC Flag 33", "273 PLC Flag 34", "274 PLC Flag 35", _
                                      "275 PLC Flag 36", "276 PLC Flag 37", "277 PLC Flag 38", "278 PLC Flag 39", "279 PLC Flag 40", "280 Reserved ", "281 Reserved ", "282 Reserved ", _
                                      "283 Reserved ", "284 Reserved ", "285 Reserved ", "286 Reserved ", "287 Reserved ", "288 Reserved ", "289 Reserved ", "290 Reserved ", "291 Reserved ", "292 Reserved ", _
                                      "293 Reserved ", "294 Reserved ", "295 Reserved ", "296 Reserved ", "297 Reserved ", "298 Reserved ", "299 Reserved "}


    ''' <summary>
    ''' Three periods: 0 monthly, 1 weekly, 2 daily.
    ''' </summary>
    Public Cycle_C() As String = {"每月", "每周", "每天"}
    ''' <summary>
    ''' Traditional Chinese periods. The three strings are character for character the same as
    ''' Cycle_C.
    ''' </summary>
    Public Cycle_TW() As String = {"每月", "每周", "每天"}
    ''' <summary>
    ''' English periods in the same order: 0 monthly, 1 weekly, 2 daily.
    ''' </summary>
    Public Cycle_E() As String = {"Monthly", "Weekly", "Daily"}
    ''' <summary>
    ''' The same texts and order as Cycle_C, kept as a separate list for the stop schedule.
    ''' </summary>
    Public Cycle_Stop_C() As String = {"每月", "每周", "每天"}
    ''' <summary>
    ''' Traditional Chinese twin of Cycle_Stop_C, identical to Cycle_C as text.
    ''' </summary>
    Public Cycle_Stop_TW() As String = {"每月", "每周", "每天"}
    ''' <summary>
    ''' English stop periods, the same three words and order as Cycle_E.
    ''' </summary>
    Public Cycle_Stop_E() As String = {"Monthly", "Weekly", "Daily"}
    ''' <summary>
    ''' Index 0 is Sunday, the same order as System.DayOfWeek, so a DayOfWeek value can serve
    ''' directly as the index.
    ''' </summary>
    Public Week_C() As String = {"星期日", "星期一", "星期二", "星期三", "星期四", "星期五", "星期六"}
    ''' <summary>
    ''' Traditional Chinese weekday names. They are identical as text to Week_C, with Sunday first.
    ''' </summary>
    Public Week_TW() As String = {"星期日", "星期一", "星期二", "星期三", "星期四", "星期五", "星期六"}
    ''' <summary>
    ''' English weekday names, Sunday first.
    ''' </summary>
    Public Week_E() As String = {"Sunday", "Monday", "Tuesday", "Wednesday", "Thursday", "Friday", "Saturday"}
    ''' <summary>
    ''' 31 entries. The day of the month is index + 1, for example index 20 is the 21st.
    ''' </summary>
    Public Day_C() As String = {"1号", "2号", "3号", "4号", "5号", "6号", "7号", "8号", "9号", "10号", "11号", "12号", "13号", "14号", "15号", "16号", "17号", "18号", "19号", "20号", "21号", "22号", "23号", "24号", "25号", "26号", "27号", "28号", "29号", "30号", "31号"}
    ''' <summary>
    ''' Traditional Chinese day numbers, 31 entries ending in "號". Index 30 is the 31st, so a
    ''' day-of-month value d is at index d - 1.
    ''' </summary>
    Public Day_TW() As String = {"1號", "2號", "3號", "4號", "5號", "6號", "7號", "8號", "9號", "10號", "11號", "12號", "13號", "14號", "15號", _
                                 "16號", "17號", "18號", "19號", "20號", "21號", "22號", "23號", "24號", "25號", "26號", "27號", "28號", "29號", "30號", "31號"}
    ''' <summary>
    ''' English ordinals are spelled out per entry: "21st", "22nd" and "23rd" differ from the "th"
    ''' of 11-13.
    ''' </summary>
    Public Day_E() As String = {"1st", "2nd", "3rd", "4th", "5th", "6th", "7th", "8th", "9th", "10th", "11th", "12th", "13th", "14th", "15th", _
                               "16th", "17th", "18th", "19th", "20th", "21st", "22nd", "23rd", "24th", "25th", "26th", "27th", "28th", "29th", "30th", "31st"}
    ''' <summary>
    ''' vbCrLf inside an entry breaks the displayed text but still makes a single array element.
    ''' Indices 25 and 26 are two separate entries.
    ''' </summary>
    Public info_Text_C() As String = {"通讯失败!", "读取数据失败!", "写入数据失败!", "文件类型错误!", "打开文件时出错!", "提示", "警告", "错误", "读取配置完成!", "模块配置写入完成!", "通讯故障", "已连接", _
                                    "此次操作将会从模块中彻底删除所" & vbCrLf & "有的事件日志,你确信这样做吗?", "字符不存在,请选用其它字符!", "误差太大,不能写入!", " 警 告 报 警 ", " 停 机 报 警 ", " 跳 闸 报 警 ", "关于", _
                                    "同样的设置已经存在输入口", "确认将配置写入模块?非专业人员请勿操作!", "清除历史记录失败", "清除历史记录成功", "读取配置数据错误", "初始化配置文件不存在,请与厂家联系!", _
                                    "修改", "的默认配置后再重新起动!", "初始化错误", "保存", "文件保存成功!", "文件不存在", "缺少字库文件,请与厂家联系!", "保存历史记录成功", "没有要保存的内容", _
                                    "此次操作将新建模块,你确信这样做吗?", "密码输入不一致!", "密码错误,请重新输入!", "跳闸不停机", "字库不正确,请与厂家联系!", "确定要取消?", "读历史记录成功", "读历史记录失败", _
                                    "开停机事件", "停机报警", "跳闸停机报警", "网络检测失败!", "跳闸不停机报警", "输入显示内容,如：温度高警告", "输入站点信息,如：北城区2号机组.", "你确信退出iGMP6吗?", "输入传感器名称,如：温度传感器2", _
                                    "已经打开此程序!", "打印完毕!", "打印发生错误!", "用户自定标签中存在以下新的字符,您可以通过USB连接后写入，或者您选择其它字符代替", "输入显示内容,如：维护时间到", "输入输出备注,如：预热控制", "请选择正确的控制器型号", "确定传感器公共端是否已接地!", "文件错误,请与厂家联系", "该型号控制器的测试软件尚未上传,请通知厂商添加!", "网络连接超时!", "输入显示内容,如：母排合闸失败", "跳闸报警", "模块状态", "输入控制器描述", "确定删除该曲线吗?", "请输入曲线名称", "该点的X坐标值不能小于前一个坐标点", "确定删除吗?", "图片只能通过USB连接后写入", "通讯已连接，是否读取配置?", "只能放置半行"}
    ''' <summary>
    ''' Traditional Chinese twin of info_Text_C with the same 73 entries, 0-72. Index 12 holds the
    ''' one vbCrLf break in this list. Index 69 is the delete confirmation and 66 the curve delete
    ''' confirmation.
    ''' </summary>
    Public info_Text_TW() As String = {"通訊失敗!", "讀取數據失敗!", "寫入數據失敗!", "文件類型錯誤!", "打開文件時出錯!", "提示", "警告", "錯誤", "讀取配置完成!", "模塊配置寫入完成!", "通訊故障", "已連接", _
                                    "此次操作將會從模塊中徹底删除所" & vbCrLf & "有的事件日志,你確信這樣做嗎?", "字符不存在,請選用其它字符!", "誤差太大,不能寫入!", " 警 告 報 警 ", " 停 機 報 警 ", " 跳 閘 報 警 ", "關于", _
                                    "同樣的設置已經存在輸入口", "確認將配置寫入模塊?非專業人員請勿操作!", "清除歷史記錄失敗", "清除歷史記錄成功", "讀取配置數據錯誤", "初始化配置文件不存在,請與廠家聯繫!", _
                                    "修改", "的默認配置後再重新起動!", "初始化錯誤", "保存", "文件保存成功!", "文件不存在", "缺少字庫文件,請與廠家聯繫!", "保存歷史記錄成功", "沒有要保存的內容", _
                                    "此次操作將新建模塊,你確信這樣做嗎?", "密碼輸入不一致!", "密碼錯誤,請重新輸入!", "跳閘不停機", "字庫不正確,請與廠家聯繫!", "確定要取消?", "讀歷史記錄成功", "讀歷史記錄失敗", _
                                    "開停機事件", "停機報警", "跳閘停機報警", "網絡檢測失敗!", "跳閘不停機報警", "輸入顯示內容,如：溫度高警告", "輸入站點信息,如：北城區2號機組.", "你確信退出iGMP6嗎?", "輸入傳感器名稱,如：溫度傳感器2", _
                                    "已經打開此程序!", "打印完畢!", "打印發生錯誤!", "用戶自定標簽中存在以下新的字符,您可以通過USB連接後寫入，或者您選擇其它字符代替", "輸入顯示內容,如：維護時間到", "輸入輸出備注,如：預熱控制", "請選擇正確的控制器型號", "確定傳感器公共端是否已接地!", "文件錯誤,請聯繫廠家", "該型號控制器的測試軟件尚未上傳,請通知廠商添加!", "網絡連接超時!", "輸入顯示內容,如：母排合閘失敗", "跳閘報警", "模塊狀態", "輸入控制器描述", "確定刪除該曲綫嗎?", "請輸入曲綫名稱", "該點的X座標值不能小於前一個座標點", "確定刪除嗎?", "圖片只能通過USB連接後寫入", "通訊已連接，是否讀取配置?", "只能放置半行"}
    ''' <summary>
    ''' A string continued with &amp; on the next row is one entry, not two. The entries at "The
    ''' config docunment doesn't exist," and "The GB document doesn't exist," each join across a row
    ''' break. Count by top-level commas when matching indices with the Chinese lists.
    ''' </summary>
    Public info_Text_E() As String = {"The communication failure!", "Read data failure!", "The download data failure!", "Document type mistake!", "An error occurs as the document is opened!", "Info", "Warn", "Error", "Read configuration completed!", "Write configuration completed!", "COM Err", "COM OK", _
                                      "This time operation will from delete all " & vbCrLf & "clearance logs thoroughly in the module, " & vbCrLf & "do you make sure to do like this?", "Character does not exist, please choose other characters!", "The error is too big so it can not write!", " WARNING ", " SHUTDOWN ", " ELECTRICAL TRIP ", "About", "The options of the same hases already exist to input.", _
                                      "Are you sure to write the configuration in the module? " & vbCrLf & "Please don't operate if you are unprofessional!", "Clear eventLog failure!", "Clear eventLog complete!", "Read config data failure!", "The config docunment doesn't exist," & _
                                      "please contact the manufacturer!", "After Modify", "Default config restart!", "Initialize err", "Save", "Save complete!", "The document doesn't exist", "The GB document doesn't exist," & _
                                      "please contact the manufacturer!", "Save eventLog complete", "Nothing to save!", "This operation will make new module,do you make sure to do like this?", "Two input anticoincidence!", "The password wrong,please enter again!", "Trip not Stop", "The fonts err,please contact the manufacturer!", "Are you make sure to cancel?", "Read event log complete!", "Read event log failure!", "Start Stop", "Shutdown", "Trip and Stop", "Network detect is failed!", " ELECTRICAL TRIP NOT SHUTDOWN", _
                                      "Enter remarks(e.g. High Temperature Warn).", "Input description as:North Urban Area Generator Set Two.", "Do you make sure to exit the iGMP6?", "Enter the sensor name(e.g. Temperature Sensor 2).", "A previous instance of this application is already opened!", "Print Success!", "Print Error!", "User defined labels of the following new characters, you can write " & vbCrLf & _
                                      "through USB connection, or you choose another character instead of.", "Input display string as:Maintenance Time.", "Input output remark,as:Preheat", "Please select the suitable model", "Ensure sensor COM was soundly grounded!", "File error,please contact the manufacturer", "The module's test software has not been upload yet.", "Network Timeout", _
                                      "Enter remarks(e.g. Bus Closed Failure).", "Trip Alarm", "Module Status", "Input display string", "Confirmed to delete?", "Please input curve name", "X coordinate value of the point is not less than the previous", "Confirmed to delete?", "Picture only can be written in via USB connection.", "Communication has been connected." & vbCrLf & "Read the configuration or not?", "Only half line text can be placed!"}
    ''' <summary>
    ''' Fixed slot layout. Indices 0-17 are named and 18-23 are empty. From 24 each sensor takes
    ''' four slots: open, high, low, then an empty fourth. Temperature is 24-27, pressure 28-31,
    ''' level 32-35, and programmable sensors 1-3 are 36-47. Input modules 1-4 with four sensors
    ''' each take 48-111. Input ports 1-12 plus four empties take 112-127, and input-module ports
    ''' take 128-143. Communication failures are 144-162, and 163-175 are empty. The empty strings
    ''' only hold positions. Deleting one shifts every later entry down by one.
    ''' </summary>
    Public EventShutDown_C() As String = {"紧急停机报警", "超速报警停机", "欠速报警停机", "速度信号丢失报警", "发电过频报警停机", "发电欠频停机", "发电过压停机", "发电欠压停机", "起动失败报警", "发电过流停机", "维护时间到报警停机", "ECU报警停机", "逆功率报警停机", "过功率报警停机", "温度高输入报警停机", "油压低输入报警停机", "ECU通信失败报警停机", "液位低输入报警停机", "", "", "", "", "", "", _
                                          "温度传感器开路", "温度高报警停机", "温度低报警停机", "", "油压传感器开路", "油压高报警停机", "油压低报警停机", "", "液位传感器开路", "液位高报警停机", "液位低报警停机", "", _
                                          "可编程传感器1开路", "可编程1高报警停机", "可编程1低报警停机", "", "可编程传感器2开路", "可编程2高报警停机", "可编程2低报警停机", "", "可编程传感器3开路", "可编程3高报警停机", "可编程3低报警停机", "", _
                                          "输入模块1传感器1开路", "模块1传感器1高报警停机", "模块1传感器1低报警停机", "", "输入模块1传感器2开路", "模块1传感器2高报警停机", "模块1传感器2低报警停机", "", "输入模块1传感器3开路", "模块1传感器3高报警停机", "模块1传感器3低报警停机", "", "输入模块1传感器4开路", "模块1传感器4高报警停机", "模块1传感器4低报警停机", "", _
                                          "输入模块2传感器1开路", "模块2传感器1高报警停机", "模块2传感器1低报警停机", "", "输入模块2传感器2开路", "模块2传感器2高报警停机", "模块2传感器2低报警停机", "", "输入模块2传感器3开路", "模块2传感器3高报警停机", "模块2传感器3低报警停机", "", "输入模块2传感器4开路", "模块2传感器4高报警停机", "模块2传感器4低报警停机", "", _
                                          "输入模块3传感器1开路", "模块3传感器1高报警停机", "模块3传感器1低报警停机", "", "输入模块3传感器2开路", "模块3传感器2高报警停机", "模块3传感器2低报警停机", "", "输入模块3传感器3开路", "模块3传感器3高报警停机", "模块3传感器3低报警停机", "", "输入模块3传感器4开路", "模块3传感器4高报警停机", "模块3传感器4低报警停机", "", _
                                          "输入模块4传感器1开路", "模块4传感器1高报警停机", "模块4传感器1低报警停机", "", "输入模块4传感器2开路", "模块4传感器2高报警停机", "模块4传感器2低报警停机", "", "模块4传感器3开路", "模块4传感器3高报警停机", "模块4传感器3低报警停机", "", "输入模块4传感器4开路", "模块4传感器4高报警停机", "模块4传感器4低报警停机", "", _
                                          "输入口1停机", "输入口2停机", "输入口3停机", "输入口4停机", "输入口5停机", "输入口6停机", "输入口7停机", "输入口8停机", "输入口9停机", "输入口10停机", "输入口11停机", "输入口12停机", "", "", "", "", _
                                          "输入模块1口1报警停机", "输入模块1口2报警停机", "输入模块1口3报警停机", "输入模块1口4报警停机", "输入模块2口1报警停机", "输入模块2口2报警停机", "输入模块2口3报警停机", "输入模块2口4报警停机", "输入模块3口1报警停机", "输入模块3口2报警停机", "输入模块3口3报警停机", "输入模块3口4报警停机", "输入模块4口1报警停机", "输入模块4口2报警停机", "输入模块4口3报警停机", "输入模块4口4报警停机", _
                                          "GSM通信失败报警停机", "输入1通信失败报警停机", "输入2通信失败报警停机", "输入3通信失败报警停机", "输入4通信失败报警停机", "输出1通信失败报警停机", "输出2通信失败报警停机", "输出3通信失败报警停机", "输出4通信失败报警停机", "输出5通信失败报警停机", "输出6通信失败报警停机", "输出7通信失败报警停机", "输出8通信失败报警停机", "输出9通信失败报警停机", "输出10通信失败报警停机", _
                                          "显示1通信失败报警停机", "显示2通信失败报警停机", "显示3通信失败报警停机", "显示4通信失败报警停机", _
                                          "", "", "", "", "", "", "", "", "", "", "", "", ""}
    ''' <summary>
    ''' Traditional Chinese twin of EventShutDown_C with 176 slots, 0-175. The empty strings sit at
    ''' 18-23, at each fourth sensor slot, at 124-127 and at 163-175, the same places as in the
    ''' simplified list.
    ''' </summary>
    Public EventShutDown_TW() As String = {"緊急停機報警", "超速報警停機", "欠速報警停機", "速度信號丟失報警", "發電過頻報警停機", "發電欠頻停機", "發電過壓停機", "發電欠壓停機", "起動失敗報警", "發電過流停機", "維護時間到報警停機", "ECU報警停機", "逆功率報警停機", "過功率報警停機", "溫度高輸入報警停機", "油壓低輸入報警停機", "ECU通信失敗報警停機", "液位低輸入報警停機", "", "", "", "", "", "", _
                                          "溫度傳感器開路", "溫度高報警停機", "溫度低報警停機", "", "油壓傳感器開路", "油壓高報警停機", "油壓低報警停機", "", "液位傳感器開路", "液位高報警停機", "液位低報警停機", "", _
                                          "可編程傳感器1開路", "可編程1高報警停機", "可編程1低報警停機", "", "可編程傳感器2開路", "可編程2高報警停機", "可編程2低報警停機", "", "可編程傳感器3開路", "可編程3高報警停機", "可編程3低報警停機", "", _
                                          "輸入模塊1傳感器1開路", "模塊1傳感器1高報警停機", "模塊1傳感器1低報警停機", "", "輸入模塊1傳感器2開路", "模塊1傳感器2高報警停機", "模塊1傳感器2低報警停機", "", "輸入模塊1傳感器3開路", "模塊1傳感器3高報警停機", "模塊1傳感器3低報警停機", "", "輸入模塊1傳感器4開路", "模塊1傳感器4高報警停機", "模塊1傳感器4低報警停機", "", _
                                          "輸入模塊2傳感器1開路", "模塊2傳感器1高報警停機", "模塊2傳感器1低報警停機", "", "輸入模塊2傳感器2開路", "模塊2傳感器2高報警停機", "模塊2傳感器2低報警停機", "", "輸入模塊2傳感器3開路", "模塊2傳感器3高報警停機", "模塊2傳感器3低報警停機", "", "輸入模塊2傳感器4開路", "模塊2傳感器4高報警停機", "模塊2傳感器4低報警停機", "", _
                                          "輸入模塊3傳感器1開路", "模塊3傳感器1高報警停機", "模塊3傳感器1低報警停機", "", "輸入模塊3傳感器2開路", "模塊3傳感器2高報警停機", "模塊3傳感器2低報警停機", "", "輸入模塊3傳感器3開路", "模塊3傳感器3高報警停機", "模塊3傳感器3低報警停機", "", "輸入模塊3傳感器4開路", "模塊3傳感器4高報警停機", "模塊3傳感器4低報警停機", "", _
                                          "輸入模塊4傳感器1開路", "模塊4傳感器1高報警停機", "模塊4傳感器1低報警停機", "", "輸入模塊4傳感器2開路", "模塊4傳感器2高報警停機", "模塊4傳感器2低報警停機", "", "模塊4傳感器3開路", "模塊4傳感器3高報警停機", "模塊4傳感器3低報警停機", "", "輸入模塊4傳感器4開路", "模塊4傳感器4高報警停機", "模塊4傳感器4低報警停機", "", _
                                          "輸入口1停機", "輸入口2停機", "輸入口3停機", "輸入口4停機", "輸入口5停機", "輸入口6停機", "輸入口7停機", "輸入口8停機", "輸入口9停機", "輸入口10停機", "輸入口11停機", "輸入口12停機", "", "", "", "", _
                                          "輸入模塊1口1報警停機", "輸入模塊1口2報警停機", "輸入模塊1口3報警停機", "輸入模塊1口4報警停機", "輸入模塊2口1報警停機", "輸入模塊2口2報警停機", "輸入模塊2口3報警停機", "輸入模塊2口4報警停機", "輸入模塊3口1報警停機", "輸入模塊3口2報警停機", "輸入模塊3口3報警停機", "輸入模塊3口4報警停機", "輸入模塊4口1報警停機", "輸入模塊4口2報警停機", "輸入模塊4口3報警停機", "輸入模塊4口4報警停機", _
                                          "GSM通信失敗報警停機", "輸入1通信失敗報警停機", "輸入2通信失敗報警停機", "輸入3通信失敗報警停機", "輸入4通信失敗報警停機", "輸出1通信失敗報警停機", "輸出2通信失敗報警停機", "輸出3通信失敗報警停機", "輸出4通信失敗報警停機", "輸出5通信失敗報警停機", "輸出6通信失敗報警停機", "輸出7通信失敗報警停機", "輸出8通信失敗報警停機", "輸出9通信失敗報警停機", "輸出10通信失敗報警停機", _
                                          "顯示1通信失敗報警停機", "顯示2通信失敗報警停機", "顯示3通信失敗報警停機", "顯示4通信失敗報警停機", _
                                          "", "", "", "", "", "", "", "", "", "", "", "", ""}
    ''' <summary>
    ''' Several English rows end with "" and the next row opens with "". That is how the four-slot
    ''' groups continue across line breaks. Count entries by commas, not by rows.
    ''' </summary>
    Public EventShutDown_E() As String = {"Emergency Stop", "Over Speed", "Under Speed", "Loss Of Speed", "Over Frequency", "Under Frequency", "Over Voltage", "Under Voltage", "Failed To Start", "Over Current", _
                                          "Maintenance Over Time", "ECU Shutdown", "Reverse Power Shutdown", "Over Power Shutdown", "Aux High Temp Shutdown", "Aux Low OP Shutdown", "ECU Com Fail Shutdown", "Aux LowLevel Shutdown", "", "", "", "", "", "", _
                                          "Temp Sensor Open", "High Temp Shutdown", "Low Temp Shutdown", "", "Pressure Sensor Open", "High OP Shutdown", "Low OP Shutdown", "", "Level Sensor Open", "High Level Shutdown", "Low Level Shutdown", "", _
                                          "Config Sensor 1 Open", "Config Sensor 1 High", "Config Sensor 1 Low", "", "Config Sensor 2 Open", "Config Sensor 2 High", "Config Sensor 2 Low", "", "Config Sensor 3 Open", "Config Sensor 3 High", "Config Sensor 3 Low", _
                                          "", "EXP 1 Sensor 1 Open", "EXP 1 Sensor 1 High", "EXP 1 Sensor 1 Low", "", "EXP 1 Sensor 2 Open", "EXP 1 Sensor 2 High", "EXP 1 Sensor 2 Low", _
                                          "", "EXP 1 Sensor 3 Open", "EXP 1 Sensor 3 High", "EXP 1 Sensor 3 Low", "", "EXP 1 Sensor 4 Open", "EXP 1 Sensor 4 High", "EXP 1 Sensor 4 Low", "", "EXP 2 Sensor 1 Open", "EXP 2 Sensor 1 High", "EXP 2 Sensor 1 Low", _
                                          "", "EXP 2 Sensor 2 Open", "EXP 2 Sensor 2 High", "EXP 2 Sensor 2 Low", "", "EXP 2 Sensor 3 Open", "EXP 2 Sensor 3 High", "EXP 2 Sensor 3 Low", "", "EXP 2 Sensor 4 Open", "EXP 2 Sensor 4 High", "EXP 2 Sensor 4 Low", "", "EXP 3 Sensor 1 Open", "EXP 3 Sensor 1 High", "EXP 3 Sensor 1 Low", _
                                          "", "EXP 3 Sensor 2 Open", "EXP 3 Sensor 2 High", "EXP 3 Sensor 2 Low", "", "EXP 3 Sensor 3 Open", "EXP 3 Sensor 3 High", "EXP 3 Sensor 3 Low", "", "EXP 3 Sensor 4 Open", "EXP 3 Sensor 4 High", "EXP 3 Sensor 4 Low", "", "EXP 4 Sensor 1 Open", "EXP 4 Sensor 1 High", "EXP 4 Sensor 1 Low", "", "EXP 4 Sensor 2 Open", "EXP 4 Sensor 2 High", "EXP 4 Sensor 2 Low", _
                                          "", "EXP 4 Sensor 3 Open", "EXP 4 Sensor 3 High", "EXP 4 Sensor 3 Low", "", "EXP 4 Sensor 4 Open", "EXP 4 Sensor 4 High", "EXP 4 Sensor 4 Low", "", _
                                          "Aux Input 1 Shutdown", "Aux Input 2 Shutdown", "Aux Input 3 Shutdown", "Aux Input 4 Shutdown", "Aux Input 5 Shutdown", "Aux Input 6 Shutdown", "Aux Input 7 Shutdown", "Aux Input 8 Shutdown", "Aux Input 9 Shutdown", "Aux Input 10 Shutdown", "Aux Input 11 Shutdown", "Aux Input 12 Shutdown", "", "", "", "", _
                                          "EXP 1 Input 1 Shutdown", "EXP 1 Input 2 Shutdown", "EXP 1 Input 3 Shutdown", "EXP 1 Input 4 Shutdown", "EXP 2 Input 1 Shutdown", "EXP 2 Input 2 Shutdown", "EXP 2 Input 3 Shutdown", "EXP 2 Input 4 Shutdown", "EXP 3 Input 1 Shutdown", "EXP 3 Input 2 Shutdown", "EXP 3 Input 3 Shutdown", "EXP 3 Input 4 Shutdown", "EXP 4 Input 1 Shutdown", "EXP 4 Input 2 Shutdown", "EXP 4 Input 3 Shutdown", "EXP 4 Input 4 Shutdown", _
                                          "GSM Com Fail Shutdown", "Input-Mod 1 Com Fail", "Input-Mod 2 Com Fail", "Input-Mod 3 Com Fail", "Input-Mod 4 Com Fail", "Output-Mod 1 Com Fail", "Output-Mod 2 Com Fail", "Output-Mod 3 Com Fail", "Output-Mod 4 Com Fail", "Output-Mod 5 Com Fail", "Output-Mod 6 Com Fail", "Output-Mod 7 Com Fail", "Output-Mod 8 Com Fail", "Output-Mod 9 Com Fail", "Output-Mod 10 Com Fail", _
                                          "Display-Mod 1 Com Fail", "Display-Mod 2 Com Fail", "Display-Mod 3 Com Fail", "Display-Mod 4 Com Fail", _
                                          "", "", "", "", "", "", "", "", "", "", "", "", ""}
    ''' <summary>
    ''' 14 entries. Indices 1 and 2 are stop events even though the list is named for starts. 11-13
    ''' are spares.
    ''' </summary>
    Public StartEvent_C() As String = {"手动开机", "手动停机", "自动停机", "远程不带载开机", "远程带载开机", "输入口市电异常开机", "市电异常开机", "调度不带载开机", "调度带载开机", "需求开机", "孤岛开机", "保留", "保留", "保留"}
    ''' <summary>
    ''' Traditional Chinese twin of StartEvent_C. Remote starts are 3 (off load) and 4 (on load).
    ''' Scheduled starts are 7 (off load) and 8 (on load).
    ''' </summary>
    Public StartEvent_TW() As String = {"手動開機", "手動停機", "自動停機", "遠程不帶載開機", "遠程帶載開機", "輸入口市電異常開機", "市電異常開機", "調度不帶載開機", "調度帶載開機", "需求開機", "孤島開機", "保留", "保留", "保留"}
    ''' <summary>
    ''' English start events. Off load comes before on load in both pairs, 3/4 and 7/8. 11-13 read
    ''' "Reserved".
    ''' </summary>
    Public StartEvent_E() As String = {"Manual Start", "Manual Stop", "Auto Stop", "RemoteStartOffLoad", "RemoteStart OnLoad", "AuxMainsFail Start", "Mains Fail Start", "Scheduled Off Load", "Scheduled On Load", "Demand Start", "Island Start", "Reserved", "Reserved", "Reserved"}
    ''' <summary>
    ''' Indices 0-23 differ from EventShutDown_C, but the sensor layout from 24 matches it through
    ''' index 46: temperature 24-27, pressure 28-31, level 32-35, programmable 36-46. Unused fourth
    ''' slots hold "保留" instead of "". Index 47 is a live entry, not a spare, so nothing may be
    ''' inserted there.
    ''' </summary>
    Public ShutDown_C() As String = {"紧急停机报警", "超速报警停机", "欠速报警停机", "速度信号丢失报警", "发电过频报警停机", "发电欠频停机", "发电过压停机", "发电欠压停机", "起动失败报警", "发电过流停机", "维护时间到报警停机", "ECU报警停机", "逆功率报警停机", "过功率报警停机", "温度高输入报警停机", "油压低输入报警停机", "ECU通信失败报警停机", "MSC ID错误报警停机", "电压总线错误报警停机", "发电相序错误报警停机", "电压总线相序错误停机", "电流不平衡报警停机", "接地故障报警停机", "失磁故障报警停机", "温度传感器开路", "温度高报警停机", "温度低报警停机", "保留", "油压传感器开路", "油压高报警停机", "油压低报警停机", "保留", "液位传感器开路", "液位高报警停机", "液位低报警停机", "保留", "可编程传感器1开路", "可编程1高报警停机", "可编程1低报警停机", "保留", "可编程传感器2开路", "可编程2高报警停机", "可编程2低报警停机", "保留", "可编程传感器3开路", "可编程3高报警停机", "可编程3低报警停机", "输入模块2缸温高", "输入模块1通信失败", "输入模块1排气温度高", "扩展E01传感器3开路", "扩展E01传感器3高", "扩展E01传感器3低", "扩展E01传感器4开路", "扩展E01传感器4高", "扩展E01传感器4低", "扩展E01传感器5开路", "扩展E01传感器5高", "扩展E01传感器5低", "扩展E01传感器6开路", "扩展E01传感器6高", "扩展E01传感器6低", "输入模块1传感器19开路", "输入模块1传感器19高", "输入模块1传感器19低", "输入模块1传感器20开路", "输入模块1传感器20高", "输入模块1传感器20低", "输入模块1传感器21开路", "输入模块1传感器21高", "输入模块1传感器21低", "输入模块1传感器22开路", "输入模块1传感器22高", "输入模块1传感器22低", "输入模块1传感器23开路", "输入模块1传感器23高", "输入模块1传感器23低", "输入模块1传感器24开路", "输入模块1传感器24高", "输入模块1传感器24低", "输入模块2通信失败", "输入模块2排气温度高", "输入模块2传感器15开路", "输入模块2传感器15高", "输入模块2传感器15低", "输入模块2传感器16开路", "输入模块2传感器16高", "输入模块2传感器16低", "输入模块2传感器17开路", "输入模块2传感器17高", "输入模块2传感器17低", "输入模块2传感器18开路", "输入模块2传感器18高", "输入模块2传感器18低", "输入模块2传感器19开路", "输入模块2传感器19高", "输入模块2传感器19低", "输入模块2传感器20开路", "输入模块2传感器20高", "输入模块2传感器20低", "输入模块2传感器21开路", "输入模块2传感器21高", "输入模块2传感器21低", "输入模块2传感器22开路", "输入模块2传感器22高", "输入模块2传感器22低", "输入模块2传感器23开路", "输入模块2传感器23高", "输入模块2传感器23低", "输入模块2传感器24开路", "输入模块2传感器24高", "输入模块2传感器24低", "输入口1停机", "输入口2停机", "输入口3停机", "输入口4停机", "输入口5停机", "输入口6停机", "输入口7停机", "输入口8停机", "输入口9停机", "输入口10停机", "输入口11停机", "输入口12停机", "PLC功能1", "PLC功能2", "PLC功能3", "PLC功能4", "PLC功能5", "PLC功能6", "PLC功能7", "PLC功能8", "PLC功能9", "PLC功能10", "PLC功能11", "PLC功能12", "PLC功能13", "PLC功能14", "PLC功能15", "PLC功能16", "PLC功能17", "PLC功能18", "PLC功能19", "PLC功能20", "维护2时间到", "维护3时间到", "扩展E01通信失败", "扩展开关输出通信失败", "扩展E01输入9", "扩展E01输入10", "扩展E01输入11", "扩展E01输入12", "扩展E01输入13", "扩展E01输入14", "扩展E01输入15", "扩展E01输入16", "扩展E01输入17", "扩展E01输入18", "扩展E01输入19", "扩展E01输入20", "扩展E01输入21", "扩展E01输入22", "扩展E01输入23", "扩展E01输入24", "输入模块1缸体温差大", "输入模块1缸温高", "输入模块2缸体温差大", "输入模块2缸温高", "水位低报警停机", "爆震报警停机", "燃气泄漏报警停机", "保留", "保留", "保留", "保留", "保留"}
    ''' <summary>
    ''' Traditional Chinese twin of ShutDown_C with 176 slots, 0-175. From 48 on, each sensor takes
    ''' three slots (open, high, low) with no spare. Input ports 1-12 are at 112-123, PLC functions
    ''' 1-20 at 124-143, and spares at 171-175.
    ''' </summary>
    Public ShutDown_TW() As String = {"緊急停機報警", "超速報警停機", "欠速報警停機", "速度信號丟失報警", "發電過頻報警停機", "發電欠頻停機", "發電過壓停機", "發電欠壓停機", "起動失敗報警", "發電過流停機", "維護時間到報警停機", "ECU報警停機", "逆功率報警停機", "過功率報警停機", "溫度高輸入報警停機", "油壓低輸入報警停機", "ECU通信失敗報警停機", "MSC ID錯誤報警停機", "電壓總線錯誤報警停機", "發電相序錯誤報警停機", "電壓總線相序錯誤停機", "電流不平衡報警停機", "接地故障報警停機", "失磁故障報警停機", "溫度傳感器開路", "溫度高報警停機", "溫度低報警停機", "保留", "油壓傳感器開路", "油壓高報警停機", "油壓低報警停機", "保留", "液位傳感器開路", "液位高報警停機", "液位低報警停機", "保留", "可編程傳感器1開路", "可編程1高報警停機", "可編程1低報警停機", "保留", "可編程傳感器2開路", "可編程2高報警停機", "可編程2低報警停機", "保留", "可編程傳感器3開路", "可編程3高報警停機", "可編程3低報警停機", "輸入模塊2缸溫高", "輸入模塊1通信失敗", "輸入模塊1排氣溫度高", "擴展E01傳感器3開路", "擴展E01傳感器3高", "擴展E01傳感器3低", "擴展E01傳感器4開路", "擴展E01傳感器4高", "擴展E01傳感器4低", "擴展E01傳感器5開路", "擴展E01傳感器5高", "擴展E01傳感器5低", "擴展E01傳感器6開路", "擴展E01傳感器6高", "擴展E01傳感器6低", "輸入模塊1傳感器19開路", "輸入模塊1傳感器19高", "輸入模塊1傳感器19低", "輸入模塊1傳感器20開路", "輸入模塊1傳感器20高", "輸入模塊1傳感器20低", "輸入模塊1傳感器21開路", "輸入模塊1傳感器21高", "輸入模塊1傳感器21低", "輸入模塊1傳感器22開路", "輸入模塊1傳感器22高", "輸入模塊1傳感器22低", "輸入模塊1傳感器23開路", "輸入模塊1傳感器23高", "輸入模塊1傳感器23低", "輸入模塊1傳感器24開路", "輸入模塊1傳感器24高", "輸入模塊1傳感器24低", "輸入模塊2通信失敗", "輸入模塊2排氣溫度高", "輸入模塊2傳感器15開路", "輸入模塊2傳感器15高", "輸入模塊2傳感器15低", "輸入模塊2傳感器16開路", "輸入模塊2傳感器16高", "輸入模塊2傳感器16低", "輸入模塊2傳感器17開路", "輸入模塊2傳感器17高", "輸入模塊2傳感器17低", "輸入模塊2傳感器18開路", "輸入模塊2傳感器18高", "輸入模塊2傳感器18低", "輸入模塊2傳感器19開路", "輸入模塊2傳感器19高", "輸入模塊2傳感器19低", "輸入模塊2傳感器20開路", "輸入模塊2傳感器20高", "輸入模塊2傳感器20低", "輸入模塊2傳感器21開路", "輸入模塊2傳感器21高", "輸入模塊2傳感器21低", "輸入模塊2傳感器22開路", "輸入模塊2傳感器22高", "輸入模塊2傳感器22低", "輸入模塊2傳感器23開路", "輸入模塊2傳感器23高", "輸入模塊2傳感器23低", "輸入模塊2傳感器24開路", "輸入模塊2傳感器24高", "輸入模塊2傳感器24低", "輸入口1停機", "輸入口2停機", "輸入口3停機", "輸入口4停機", "輸入口5停機", "輸入口6停機", "輸入口7停機", "輸入口8停機", "輸入口9停機", "輸入口10停機", "輸入口11停機", "輸入口12停機", "PLC功能1", "PLC功能2", "PLC功能3", "PLC功能4", "PLC功能5", "PLC功能6", "PLC功能7", "PLC功能8", "PLC功能9", "PLC功能10", "PLC功能11", "PLC功能12", "PLC功能13", "PLC功能14", "PLC功能15", "PLC功能16", "PLC功能17", "PLC功能18", "PLC功能19", "PLC功能20", "維護2時間到", "維護3時間到", "擴展E01通信失敗", "擴展開關輸出通信失敗", "擴展E01輸入9", "擴展E01輸入10", "擴展E01輸入11", "擴展E01輸入12", "擴展E01輸入13", "擴展E01輸入14", "擴展E01輸入15", "擴展E01輸入16", "擴展E01輸入17", "擴展E01輸入18", "擴展E01輸入19", "擴展E01輸入20", "擴展E01輸入21", "擴展E01輸入22", "擴展E01輸入23", "擴展E01輸入24", "輸入模塊1缸體溫差大", "輸入模塊1缸溫高", "輸入模塊2缸體溫差大", "輸入模塊2缸溫高", "水位低報警停機", "爆震報警停機", "燃氣泄漏報警停機", "保留", "保留", "保留", "保留", "保留"}
    ''' <summary>
    ''' English shutdown names on the ShutDown_C layout. PLC Function n is at 123 + n, for example
    ''' Function 20 at 143. Index 21 is labelled "Negative Seq Current" where the Chinese lists name
    ''' current imbalance.
    ''' </summary>
    Public ShutDown_E() As String = {"Emergency Stop", "Over Speed", "Under Speed", "Loss of Speed Signal", "Over Frequency", "Under Frequency", "Over Voltage", "Under Voltage", "Fail to Start", "Over Current", _
                                     "Maintenance Due", "ECU Shutdown", "Reverse Power Shutdown", "Over Power Shutdown", "Aux High Temp Shutdown", "Aux Low OP Shutdown", "ECU Com Fail Shutdown", "MSC ID Error", "Volt Bus Error", "Gen Phase Seq Wrong", "Bus Phase Seq Wrong", "Negative Seq Current", "Earth Fault", "Loss of Excitation", "Temp Sensor Open", _
                                     "High Temp Shutdown", "Low Temp Shutdown", "Reserved", "Pressure Sensor Open", "High OP Shutdown", "Low OP Shutdown", "Reserved", "Level Sensor Open", "High Level Shutdown", "Low Level Shutdown", "Reserved", "Flexible Sensor 1 Open", "Flexible Sensor 1 High", "Flexible Sensor 1 Low", "Reserved", "Flexible Sensor 2 Open", "Flexible Sensor 2 High", "Flexible Sensor 2 Low", "Reserved", "Flexible Sensor 3 Open", "Flexible Sensor 3 High", "Flexible Sensor 3 Low", _
                                     "EXP 2 Cyl TempHigh", "EXP 1 Com Fail", "EXP 1 ExhaustTempHigh", "Exp E01 Sensor 3 Open", "Exp E01 Sensor 3 High", "Exp E01 Sensor 3 Low", "Exp E01 Sensor 4 Open", "Exp E01 Sensor 4 High", "Exp E01 Sensor 4 Low", "Exp E01 Sensor 5 Open", "Exp E01 Sensor 5 High", "Exp E01 Sensor 5 Low", "Exp E01 Sensor 6 Open", "Exp E01 Sensor 6 High", "Exp E01 Sensor 6 Low", "EXP 1 Sensor 19 Open", "EXP 1 Sensor 19 High", "EXP 1 Sensor 19 Low", "EXP 1 Sensor 20 Open", _
                                     "EXP 1 Sensor 20 High", "EXP 1 Sensor 20 Low", "EXP 1 Sensor 21 Open", "EXP 1 Sensor 21 High", "EXP 1 Sensor 21 Low", "EXP 1 Sensor 22 Open", "EXP 1 Sensor 22 High", "EXP 1 Sensor 22 Low", "EXP 1 Sensor 23 Open", "EXP 1 Sensor 23 High", "EXP 1 Sensor 23 Low", "EXP 1 Sensor 24 Open", "EXP 1 Sensor 24 High", "EXP 1 Sensor 24 Low", "EXP 2 Com Fail", "EXP 2 ExhaustTempHigh", "EXP 2 Sensor 15 Open", "EXP 2 Sensor 15 High", "EXP 2 Sensor 15 Low", "EXP 2 Sensor 16 Open", "EXP 2 Sensor 16 High", _
                                     "EXP 2 Sensor 16 Low", "EXP 2 Sensor 17 Open", "EXP 2 Sensor 17 High", "EXP 2 Sensor 17 Low", "EXP 2 Sensor 18 Open", "EXP 2 Sensor 18 High", "EXP 2 Sensor 18 Low", "EXP 2 Sensor 19 Open", "EXP 2 Sensor 19 High", "EXP 2 Sensor 19 Low", "EXP 2 Sensor 20 Open", "EXP 2 Sensor 20 High", "EXP 2 Sensor 20 Low", "EXP 2 Sensor 21 Open", "EXP 2 Sensor 21 High", "EXP 2 Sensor 21 Low", "EXP 2 Sensor 22 Open", "EXP 2 Sensor 22 High", "EXP 2 Sensor 22 Low", "EXP 2 Sensor 23 Open", "EXP 2 Sensor 23 High", _
                                     "EXP 2 Sensor 23 Low", "EXP 2 Sensor 24 Open", "EXP 2 Sensor 24 High", "EXP 2 Sensor 24 Low", "Aux Input 1 Shutdown", "Aux Input 2 Shutdown", "Aux Input 3 Shutdown", "Aux Input 4 Shutdown", "Aux Input 5 Shutdown", "Aux Input 6 Shutdown", "Aux Input 7 Shutdown", "Aux Input 8 Shutdown", "Aux Input 9 Shutdown", "Aux Input 10 Shutdown", "Aux Input 11 Shutdown", "Aux Input 12 Shutdown", _
                                     "PLC Function 1", "PLC Function 2", "PLC Function 3", "PLC Function 4", "PLC Function 5", "PLC Function 6", "PLC Function 7", "PLC Function 8", "PLC Function 9", "PLC Function 10", "PLC Function 11", "PLC Function 12", _
                                     "PLC Function 13", "PLC Function 14", "PLC Function 15", "PLC Function 16", "PLC Function 17", "PLC Function 18", "PLC Function 19", "PLC Function 20", "Maintenance 2 Due", "Maintenance 3 Due", "Exp E01 Com Fail", "Exp DOUT Com Fail", "Exp E01 Input 9", _
                                     "Exp E01 Input 10", "Exp E01 Input 11", "Exp E01 Input 12", "Exp E01 Input 13", "Exp E01 Input 14", "Exp E01 Input 15", "Exp E01 Input 16", "Exp E01 Input 17", "Exp E01 Input 18", "Exp E01 Input 19", "Exp E01 Input 20", "Exp E01 Input 21", "Exp E01 Input 22", "Exp E01 Input 23", "Exp E01 Input 24", "EXP 1 Cyl Temp Diff", "EXP 1 Cyl TempHigh", "EXP 2 Cyl Temp Diff", "EXP 2 Cyl TempHigh", "Low Coolant Level", "Detonation Shutdown", "Gas Leak Shutdown", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved"}
    ''' <summary>
    ''' 64 entries. Indices 0-53 line up with Brake_C entry for entry; only 54-63 differ between the
    ''' two lists.
    ''' </summary>
    Public Trip_C() As String = {"过流跳闸停机", "维护时间到跳闸停机", "逆功率跳闸停机", "过功率跳闸停机", "输入口1跳闸停机", "输入口2跳闸停机", "输入口3跳闸停机", "输入口4跳闸停机", "输入口5跳闸停机", "输入口6跳闸停机", "输入口7跳闸停机", "输入口8跳闸停机", "输入口9跳闸停机", "输入口10跳闸停机", "扩展E01通信失败", "扩展开关输出通信失败", "PLC功能1", "PLC功能2", "PLC功能3", "PLC功能4", "PLC功能5", "PLC功能6", "PLC功能7", "PLC功能8", "PLC功能9", "PLC功能10", "PLC功能11", "PLC功能12", "PLC功能13", "PLC功能14", "PLC功能15", "PLC功能16", "PLC功能17", "PLC功能18", "PLC功能19", "PLC功能20", "维护2时间到", "维护3时间到", "扩展E01输入9", "扩展E01输入10", "扩展E01输入11", "扩展E01输入12", "扩展E01输入13", "扩展E01输入14", "扩展E01输入15", "扩展E01输入16", "扩展E01输入17", "扩展E01输入18", "扩展E01输入19", "扩展E01输入20", "扩展E01输入21", "扩展E01输入22", "扩展E01输入23", "扩展E01输入24", "市电过频跳闸停机", "市电欠频跳闸停机", "市电过压跳闸停机", "市电欠压跳闸停机", "市电频率变化跳闸停机", "市电矢量漂移跳闸停机", "同步失败跳闸停机", "失磁故障跳闸停机", "接地故障跳闸停机", "电流不平衡跳闸停机"}
    ''' <summary>
    ''' Traditional Chinese twin of Trip_C with 64 entries. Input ports 1-10 are at 4-13, PLC
    ''' functions 1-20 at 16-35, and expansion inputs 9-24 at 38-53, so input n is at 29 + n.
    ''' </summary>
    Public Trip_TW() As String = {"過流跳閘停機", "維護時間到跳閘停機", "逆功率跳閘停機", "過功率跳閘停機", "輸入口1跳閘停機", "輸入口2跳閘停機", "輸入口3跳閘停機", "輸入口4跳閘停機", "輸入口5跳閘停機", "輸入口6跳閘停機", "輸入口7跳閘停機", "輸入口8跳閘停機", "輸入口9跳閘停機", "輸入口10跳閘停機", "擴展E01通信失敗", "擴展開關輸出通信失敗", "PLC功能1", "PLC功能2", "PLC功能3", "PLC功能4", "PLC功能5", "PLC功能6", "PLC功能7", "PLC功能8", "PLC功能9", "PLC功能10", "PLC功能11", "PLC功能12", "PLC功能13", "PLC功能14", "PLC功能15", "PLC功能16", "PLC功能17", "PLC功能18", "PLC功能19", "PLC功能20", "維護2時間到", "維護3時間到", "擴展E01輸入9", "擴展E01輸入10", "擴展E01輸入11", "擴展E01輸入12", "擴展E01輸入13", "擴展E01輸入14", "擴展E01輸入15", "擴展E01輸入16", "擴展E01輸入17", "擴展E01輸入18", "擴展E01輸入19", "擴展E01輸入20", "擴展E01輸入21", "擴展E01輸入22", "擴展E01輸入23", "擴展E01輸入24", "市電過頻跳閘停機", "市電欠頻跳閘停機", "市電過壓跳閘停機", "市電欠壓跳閘停機", "市電頻率變化跳閘停機", "市電矢量漂移跳閘停機", "同步失敗跳閘停機", "失磁故障跳閘停機", "接地故障跳閘停機", "電流不平衡跳閘停機"}
    ''' <summary>
    ''' English trip names. Input ports at 4-13 read "Input n ELE Trip", while Brake_E at the same
    ''' indices reads "Input n Trip". Mains protections fill 54-59 and generator faults 60-63.
    ''' </summary>
    Public Trip_E() As String = {"Over Current", "Maintenance Due", "Reverse Power", "Over Power", "Input 1 ELE Trip", "Input 2 ELE Trip", "Input 3 ELE Trip", "Input 4 ELE Trip", "Input 5 ELE Trip", "Input 6 ELE Trip", "Input 7 ELE Trip", "Input 8 ELE Trip", "Input 9 ELE Trip", "Input 10 ELE Trip", "Exp E01 Com Fail", "Exp DOUT Com Fail", "PLC Function 1", "PLC Function 2", "PLC Function 3", "PLC Function 4", "PLC Function 5", "PLC Function 6", "PLC Function 7", "PLC Function 8", "PLC Function 9", "PLC Function 10", "PLC Function 11", "PLC Function 12", "PLC Function 13", "PLC Function 14", "PLC Function 15", "PLC Function 16", "PLC Function 17", "PLC Function 18", "PLC Function 19", "PLC Function 20", "Maintenance 2 Due", "Maintenance 3 Due", "Exp E01 Input 9", "Exp E01 Input 10", "Exp E01 Input 11", "Exp E01 Input 12", "Exp E01 Input 13", "Exp E01 Input 14", "Exp E01 Input 15", "Exp E01 Input 16", "Exp E01 Input 17", "Exp E01 Input 18", "Exp E01 Input 19", "Exp E01 Input 20", "Exp E01 Input 21", "Exp E01 Input 22", "Exp E01 Input 23", "Exp E01 Input 24", "Mains Over Freq", "Mains Under Freq", "Mains Over Voltage", "Mains Under Voltage", "Mains ROCOF", "Mains Vector Shift", "Fail to Sync ", "Loss of Excitation", "Earth Fault", "Negative Seq Current"}
    ''' <summary>
    ''' 64 entries. The first 54 match Trip_C by position. From 54 on the order differs: loss of
    ''' excitation is 60 here but 61 in Trip_C, and synchronisation failure is 63 here but 60 there.
    ''' </summary>
    Public Brake_C() As String = {"过流跳闸不停机", "维护时间到跳闸不停机", "逆功率跳闸不停机", "过功率跳闸不停机", "输入口1跳闸不停机", "输入口2跳闸不停机", "输入口3跳闸不停机", "输入口4跳闸不停机", "输入口5跳闸不停机", "输入口6跳闸不停机", "输入口7跳闸不停机", "输入口8跳闸不停机", "输入口9跳闸不停机", "输入口10跳闸不停机", "扩展E01通信失败", "扩展开关输出通信失败", "PLC功能1", "PLC功能2", "PLC功能3", "PLC功能4", "PLC功能5", "PLC功能6", "PLC功能7", "PLC功能8", "PLC功能9", "PLC功能10", "PLC功能11", "PLC功能12", "PLC功能13", "PLC功能14", "PLC功能15", "PLC功能16", "PLC功能17", "PLC功能18", "PLC功能19", "PLC功能20", "维护2时间到", "维护3时间到", "扩展E01输入9", "扩展E01输入10", "扩展E01输入11", "扩展E01输入12", "扩展E01输入13", "扩展E01输入14", "扩展E01输入15", "扩展E01输入16", "扩展E01输入17", "扩展E01输入18", "扩展E01输入19", "扩展E01输入20", "扩展E01输入21", "扩展E01输入22", "扩展E01输入23", "扩展E01输入24", "保留", "保留", "发电容量不足", "市电开关失败", "发电开关失败", "MSC模块少跳闸不停机", "失磁故障跳闸不停机", "接地故障跳闸不停机", "电流不平衡跳闸不停机", "同步失败跳闸不停机"}
    ''' <summary>
    ''' Traditional Chinese twin of Brake_C with 64 entries. Indices 54 and 55 are spares, and 56-59
    ''' hold capacity, breaker and set-count faults that Trip_C has no slot for.
    ''' </summary>
    Public Brake_TW() As String = {"過流跳閘不停機", "維護時間到跳閘不停機", "逆功率跳閘不停機", "過功率跳閘不停機", "輸入口1跳閘不停機", "輸入口2跳閘不停機", "輸入口3跳閘不停機", "輸入口4跳閘不停機", "輸入口5跳閘不停機", "輸入口6跳閘不停機", "輸入口7跳閘不停機", "輸入口8跳閘不停機", "輸入口9跳閘不停機", "輸入口10跳閘不停機", "擴展E01通信失敗", "擴展開關輸出通信失敗", "PLC功能1", "PLC功能2", "PLC功能3", "PLC功能4", "PLC功能5", "PLC功能6", "PLC功能7", "PLC功能8", "PLC功能9", "PLC功能10", "PLC功能11", "PLC功能12", "PLC功能13", "PLC功能14", "PLC功能15", "PLC功能16", "PLC功能17", "PLC功能18", "PLC功能19", "PLC功能20", "維護2時間到", "維護3時間到", "擴展E01輸入9", "擴展E01輸入10", "擴展E01輸入11", "擴展E01輸入12", "擴展E01輸入13", "擴展E01輸入14", "擴展E01輸入15", "擴展E01輸入16", "擴展E01輸入17", "擴展E01輸入18", "擴展E01輸入19", "擴展E01輸入20", "擴展E01輸入21", "擴展E01輸入22", "擴展E01輸入23", "擴展E01輸入24", "保留", "保留", "發電容量不足", "市電開關失敗", "發電開關失敗", "MSC模塊少跳閘不停機", "失磁故障跳閘不停機", "接地故障跳閘不停機", "電流不平衡跳閘不停機", "同步失敗跳閘不停機"}
    ''' <summary>
    ''' English trip-without-stop names. Earth fault is at 61 here and 62 in Trip_E. Current
    ''' imbalance is at 62 here and 63 there. A code that works for Trip_E at these indices
    ''' therefore names a different fault here.
    ''' </summary>
    Public Brake_E() As String = {"Over Current", "Maintenance Due", "Reverse Power", "Over Power", "Input 1 Trip", "Input 2 Trip", "Input 3 Trip", "Input 4 Trip", "Input 5 Trip", "Input 6 Trip", "Input 7 Trip", "Input 8 Trip", "Input 9 Trip", "Input 10 Trip", "Exp E01 Com Fail", "Exp DOUT Com Fail", "PLC Function 1", "PLC Function 2", "PLC Function 3", "PLC Function 4", "PLC Function 5", "PLC Function 6", "PLC Function 7", "PLC Function 8", "PLC Function 9", "PLC Function 10", "PLC Function 11", "PLC Function 12", "PLC Function 13", "PLC Function 14", "PLC Function 15", "PLC Function 16", "PLC Function 17", "PLC Function 18", "PLC Function 19", "PLC Function 20", "Maintenance 2 Due", "Maintenance 3 Due", "Exp E01 Input 9", "Exp E01 Input 10", "Exp E01 Input 11", "Exp E01 Input 12", "Exp E01 Input 13", "Exp E01 Input 14", "Exp E01 Input 15", "Exp E01 Input 16", "Exp E01 Input 17", "Exp E01 Input 18", "Exp E01 Input 19", "Exp E01 Input 20", "Exp E01 Input 21", "Exp E01 Input 22", "Exp E01 Input 23", "Exp E01 Input 24", "Reserved", "Reserved", "Gen Capacity Insuffice ", "Mains Breaker Fail", "Gen Breaker Fail", "MSC Too Few Sets", "Loss of Excitation", "Earth Fault", "Negative Seq Current", "Fail to Sync"}


    ''' <summary>
    ''' The same four-slot sensor groups start at 24 as in the shutdown lists. Here the fourth slot
    ''' of each group carries a separate alarm: 27 GOV limit, 31 AVR limit, 35 generator capacity,
    ''' 39 and 43 programmable sensor errors, and 47 bus breaker. These entries look out of place
    ''' but are pinned to those indices.
    ''' </summary>
    Public Alarm0_C() As String = {"超速警告", "欠速警告", "速度信号丢失警告", "发电过频警告", "发电欠频警告", "发电过压警告", "发电欠压警告", "发电过流警告", "停机失败警告", "充电失败警告", "电池过压警告", "电池欠压警告", "维护时间到警告", "逆功率警告", "过功率警告", "ECU警告", "发电缺相警告 ", "发电逆相序警告", "同步失败警告", "电流不平衡警告", "接地故障警告", "失磁故障警告", "市电开关失败警告", "发电开关失败警告", "温度传感器开路", "温度高警告", "温度低警告", "GOV达到限制值", "油压传感器开路", "油压高警告", "油压低警告", "AVR达到限制值", "液位传感器开路", "液位高警告", "液位低警告", "发电容量不足", "可编程传感器1开路", "可编程传感器1高", "可编程传感器1低", "可编程传感器1错误", "可编程传感器2开路", "可编程传感器2高", "可编程传感器2低", "可编程传感器2错误", "可编程传感器3开路", "可编程传感器3高", "可编程传感器3低", "母排开关失败警告", "输入模块1通信失败", "输入模块1排气温度高", "扩展E01传感器3开路", "扩展E01传感器3高", "扩展E01传感器3低", "扩展E01传感器4开路", "扩展E01传感器4高", "扩展E01传感器4低", "扩展E01传感器5开路", "扩展E01传感器5高", "扩展E01传感器5低", "扩展E01传感器6开路", "扩展E01传感器6高", "扩展E01传感器6低", "输入模块1传感器19开路", "输入模块1传感器19高", "输入模块1传感器19低", "输入模块1传感器20开路", "输入模块1传感器20高", "输入模块1传感器20低", "输入模块1传感器21开路", "输入模块1传感器21高", "输入模块1传感器21低", "输入模块1传感器22开路", "输入模块1传感器22高", "输入模块1传感器22低", "输入模块1传感器23开路", "输入模块1传感器23高", "输入模块1传感器23低", "输入模块1传感器24开路", "输入模块1传感器24高", "输入模块1传感器24低", "输入模块2通信失败", "输入模块2排气温度高", "输入模块2传感器15开路", "输入模块2传感器15高", "输入模块2传感器15低", "输入模块2传感器16开路", "输入模块2传感器16高", "输入模块2传感器16低", "输入模块2传感器17开路", "输入模块2传感器17高", "输入模块2传感器17低", "输入模块2传感器18开路", "输入模块2传感器18高", "输入模块2传感器18低", "输入模块2传感器19开路", "输入模块2传感器19高", "输入模块2传感器19低", "输入模块2传感器20开路", "输入模块2传感器20高", "输入模块2传感器20低", "输入模块2传感器21开路", "输入模块2传感器21高", "输入模块2传感器21低", "输入模块2传感器22开路", "输入模块2传感器22高", "输入模块2传感器22低", "输入模块2传感器23开路", "输入模块2传感器23高", "输入模块2传感器23低", "输入模块2传感器24开路", "输入模块2传感器24高", "输入模块2传感器24低", "GSM通信失败警告", "扩展E01通信失败", "扩展开关输出通信失败", "扩展E01输入9", "扩展E01输入10", "扩展E01输入11", "扩展E01输入12", "扩展E01输入13", "扩展E01输入14", "扩展E01输入15", "扩展E01输入16", "扩展E01输入17", "扩展E01输入18", "扩展E01输入19", "扩展E01输入20", "扩展E01输入21", "扩展E01输入22", "扩展E01输入23", "扩展E01输入24", "市电过频警告", "市电欠频警告", "市电过压警告", "市电欠压警告", "市电频率变化警告", "市电矢量漂移警告", "频率误差大警告", "MSC模块少警告", "输入模块1缸体温差大", "输入模块1缸温高", "输入模块2缸体温差大", "输入模块2缸温高", "保留", "输入口1警告", "输入口2警告", "输入口3警告", "输入口4警告", "输入口5警告", "输入口6警告", "输入口7警告", "输入口8警告", "输入口9警告", "输入口10警告", "输入口11警告", "输入口12警告", "PLC功能1", "PLC功能2", "PLC功能3", "PLC功能4", "PLC功能5", "PLC功能6", "PLC功能7", "PLC功能8", "PLC功能9", "PLC功能10", "PLC功能11", "PLC功能12", "PLC功能13", "PLC功能14", "PLC功能15", "PLC功能16", "PLC功能17", "PLC功能18", "PLC功能19", "PLC功能20"}
    ''' <summary>
    ''' Traditional Chinese twin of Alarm0_C with 176 entries. Index 16 ends in a space inside the
    ''' quotes, as in Alarm0_C.
    ''' </summary>
    Public Alarm0_TW() As String = {"超速警告", "欠速警告", "速度信號丟失警告", "發電過頻警告", "發電欠頻警告", "發電過壓警告", "發電欠壓警告", "發電過流警告", "停機失敗警告", "充電失敗警告", "電池過壓警告", "電池欠壓警告", "維護時間到警告", "逆功率警告", "過功率警告", "ECU警告", "發電缺相警告 ", "發電逆相序警告", "同步失敗警告", "電流不平衡警告", "接地故障警告", "失磁故障警告", "市電開關失敗警告", "發電開關失敗警告", "溫度傳感器開路", "溫度高警告", "溫度低警告", "GOV達到限制值", "油壓傳感器開路", "油壓高警告", "油壓低警告", "AVR達到限制值", "液位傳感器開路", "液位高警告", "液位低警告", "發電容量不足", "可編程傳感器1開路", "可編程傳感器1高", "可編程傳感器1低", "可編程傳感器1錯誤", "可編程傳感器2開路", "可編程傳感器2高", "可編程傳感器2低", "可編程傳感器2錯誤", "可編程傳感器3開路", "可編程傳感器3高", "可編程傳感器3低", "母排開關失敗警告", "輸入模塊1通信失敗", "輸入模塊1排氣溫度高", "擴展E01傳感器3開路", "擴展E01傳感器3高", "擴展E01傳感器3低", "擴展E01傳感器4開路", "擴展E01傳感器4高", "擴展E01傳感器4低", "擴展E01傳感器5開路", "擴展E01傳感器5高", "擴展E01傳感器5低", "擴展E01傳感器6開路", "擴展E01傳感器6高", "擴展E01傳感器6低", "輸入模塊1傳感器19開路", "輸入模塊1傳感器19高", "輸入模塊1傳感器19低", "輸入模塊1傳感器20開路", "輸入模塊1傳感器20高", "輸入模塊1傳感器20低", "輸入模塊1傳感器21開路", "輸入模塊1傳感器21高", "輸入模塊1傳感器21低", "輸入模塊1傳感器22開路", "輸入模塊1傳感器22高", "輸入模塊1傳感器22低", "輸入模塊1傳感器23開路", "輸入模塊1傳感器23高", "輸入模塊1傳感器23低", "輸入模塊1傳感器24開路", "輸入模塊1傳感器24高", "輸入模塊1傳感器24低", "輸入模塊2通信失敗", "輸入模塊2排氣溫度高", "輸入模塊2傳感器15開路", "輸入模塊2傳感器15高", "輸入模塊2傳感器15低", "輸入模塊2傳感器16開路", "輸入模塊2傳感器16高", "輸入模塊2傳感器16低", "輸入模塊2傳感器17開路", "輸入模塊2傳感器17高", "輸入模塊2傳感器17低", "輸入模塊2傳感器18開路", "輸入模塊2傳感器18高", "輸入模塊2傳感器18低", "輸入模塊2傳感器19開路", "輸入模塊2傳感器19高", "輸入模塊2傳感器19低", "輸入模塊2傳感器20開路", "輸入模塊2傳感器20高", "輸入模塊2傳感器20低", "輸入模塊2傳感器21開路", "輸入模塊2傳感器21高", "輸入模塊2傳感器21低", "輸入模塊2傳感器22開路", "輸入模塊2傳感器22高", "輸入模塊2傳感器22低", "輸入模塊2傳感器23開路", "輸入模塊2傳感器23高", "輸入模塊2傳感器23低", "輸入模塊2傳感器24開路", "輸入模塊2傳感器24高", "輸入模塊2傳感器24低", "GSM通信失敗警告", "擴展E01通信失敗", "擴展開關輸出通信失敗", "擴展E01輸入9", "擴展E01輸入10", "擴展E01輸入11", "擴展E01輸入12", "擴展E01輸入13", "擴展E01輸入14", "擴展E01輸入15", "擴展E01輸入16", "擴展E01輸入17", "擴展E01輸入18", "擴展E01輸入19", "擴展E01輸入20", "擴展E01輸入21", "擴展E01輸入22", "擴展E01輸入23", "擴展E01輸入24", "市電過頻警告", "市電欠頻警告", "市電過壓警告", "市電欠壓警告", "市電頻率變化警告", "市電矢量漂移警告", "頻率誤差大警告", "MSC模塊少警告", "輸入模塊1缸體溫差大", "輸入模塊1缸溫高", "輸入模塊2缸體溫差大", "輸入模塊2缸溫高", "保留", "輸入口1警告", "輸入口2警告", "輸入口3警告", "輸入口4警告", "輸入口5警告", "輸入口6警告", "輸入口7警告", "輸入口8警告", "輸入口9警告", "輸入口10警告", "輸入口11警告", "輸入口12警告", "PLC功能1", "PLC功能2", "PLC功能3", "PLC功能4", "PLC功能5", "PLC功能6", "PLC功能7", "PLC功能8", "PLC功能9", "PLC功能10", "PLC功能11", "PLC功能12", "PLC功能13", "PLC功能14", "PLC功能15", "PLC功能16", "PLC功能17", "PLC功能18", "PLC功能19", "PLC功能20"}
    ''' <summary>
    ''' English warning names. Indices 48-111 hold the same expansion sensor entries as ShutDown_E
    ''' at the same indices. Input ports 1-12 are at 144-155, and PLC Function n at 155 + n, for
    ''' example Function 1 at 156.
    ''' </summary>
    Public Alarm0_E() As String = {"Over Speed", "Under Speed", "Loss Of Speed", "Over Frequency", "Under Frequency", "Over Voltage", "Under Voltage", "Over Current", "Fail to Stop", "Charge Alt Fail", "Battery High Voltage ", "Battery Low Voltage", "Maintenance Due", "Reverse Power", "Over Power", "ECU Warn", _
                                   "Gen Loss Of Phase", "Gen Phase Seq Wrong", "Fail to Sync  ", "Negative Seq Current", "Earth Fault", "Loss of Excitation", "Mains Breaker Warn", "Gen Breaker Warn", "Temp Sensor Open", "High Temp Warn", "Low Temp Warn", "GOV Reach Limit", "Pressure Sensor Open", "High OP Warn", "Low OP Warn", "AVR Reach Limit", _
                                   "Level Sensor Open", "High Level Warn", "Low Level Warn", "Gen Capacity Insuffice ", "Flexible Sensor 1 Open", "Flexible Sensor 1 High", "Flexible Sensor 1 Low", "Flexible Sensor 1 Wrong", "Flexible Sensor 2 Open", "Flexible Sensor 2 High", "Flexible Sensor 2 Low", "Flexible Sensor 2 Wrong", "Flexible Sensor 3 Open", "Flexible Sensor 3 High", "Flexible Sensor 3 Low", "Bus Breaker Warn", _
                                   "EXP 1 Com Fail", "EXP 1 ExhaustTempHigh", "Exp E01 Sensor 3 Open", "Exp E01 Sensor 3 High", "Exp E01 Sensor 3 Low", "Exp E01 Sensor 4 Open", "Exp E01 Sensor 4 High", "Exp E01 Sensor 4 Low", "Exp E01 Sensor 5 Open", "Exp E01 Sensor 5 High", "Exp E01 Sensor 5 Low", "Exp E01 Sensor 6 Open", "Exp E01 Sensor 6 High", "Exp E01 Sensor 6 Low", "EXP 1 Sensor 19 Open", "EXP 1 Sensor 19 High", "EXP 1 Sensor 19 Low", _
                                   "EXP 1 Sensor 20 Open", "EXP 1 Sensor 20 High", "EXP 1 Sensor 20 Low", "EXP 1 Sensor 21 Open", "EXP 1 Sensor 21 High", "EXP 1 Sensor 21 Low", "EXP 1 Sensor 22 Open", "EXP 1 Sensor 22 High", "EXP 1 Sensor 22 Low", "EXP 1 Sensor 23 Open", "EXP 1 Sensor 23 High", "EXP 1 Sensor 23 Low", "EXP 1 Sensor 24 Open", "EXP 1 Sensor 24 High", "EXP 1 Sensor 24 Low", "EXP 2 Com Fail", "EXP 2 ExhaustTempHigh", "EXP 2 Sensor 15 Open", "EXP 2 Sensor 15 High", "EXP 2 Sensor 15 Low", "EXP 2 Sensor 16 Open", "EXP 2 Sensor 16 High", _
                                   "EXP 2 Sensor 16 Low", "EXP 2 Sensor 17 Open", "EXP 2 Sensor 17 High", "EXP 2 Sensor 17 Low", "EXP 2 Sensor 18 Open", "EXP 2 Sensor 18 High", "EXP 2 Sensor 18 Low", "EXP 2 Sensor 19 Open", "EXP 2 Sensor 19 High", "EXP 2 Sensor 19 Low", "EXP 2 Sensor 20 Open", "EXP 2 Sensor 20 High", "EXP 2 Sensor 20 Low", "EXP 2 Sensor 21 Open", "EXP 2 Sensor 21 High", "EXP 2 Sensor 21 Low", "EXP 2 Sensor 22 Open", "EXP 2 Sensor 22 High", "EXP 2 Sensor 22 Low", "EXP 2 Sensor 23 Open", "EXP 2 Sensor 23 High", _
                                   "EXP 2 Sensor 23 Low", "EXP 2 Sensor 24 Open", "EXP 2 Sensor 24 High", "EXP 2 Sensor 24 Low", "GSM Com Fail Warn", "Exp E01 Com Fail", "Exp DOUT Com Fail", "Exp E01 Input 9", "Exp E01 Input 10", "Exp E01 Input 11", "Exp E01 Input 12", "Exp E01 Input 13", "Exp E01 Input 14", "Exp E01 Input 15", "Exp E01 Input 16", "Exp E01 Input 17", "Exp E01 Input 18", "Exp E01 Input 19", "Exp E01 Input 20", "Exp E01 Input 21", "Exp E01 Input 22", "Exp E01 Input 23", "Exp E01 Input 24", "Mains Over Freq", _
                                   "Mains Under Freq", "Mains Over Voltage", "Mains Under Voltage", "Mains ROCOF", "Mains Vector Shift", "Freq Error Too High", "MSC Too Few Sets", "EXP 1 Cyl Temp Diff", "EXP 1 Cyl TempHigh", "EXP 2 Cyl Temp Diff", "EXP 2 Cyl TempHigh", "Reserved", "Aux Input 1 Warn", "Aux Input 2 Warn", "Aux Input 3 Warn", "Aux Input 4 Warn", "Aux Input 5 Warn", "Aux Input 6 Warn", "Aux Input 7 Warn", "Aux Input 8 Warn", "Aux Input 9 Warn", "Aux Input 10 Warn", "Aux Input 11 Warn", "Aux Input 12 Warn", "PLC Function 1", "PLC Function 2", "PLC Function 3", "PLC Function 4", "PLC Function 5", "PLC Function 6", "PLC Function 7", "PLC Function 8", "PLC Function 9", "PLC Function 10", "PLC Function 11", "PLC Function 12", "PLC Function 13", "PLC Function 14", "PLC Function 15", "PLC Function 16", "PLC Function 17", "PLC Function 18", "PLC Function 19", "PLC Function 20"}
    ''' <summary>
    ''' 64 entries. PLC functions 1-18 take 4-21, input ports 1-10 take 32-41, and expansion E01
    ''' inputs 9-24 take 48-63. Indices 3 and 44 are spares.
    ''' </summary>
    Public Reminder_C() As String = {"禁止报警停机指示", "维护时间到指示", "在不开机时间内", "保留", "PLC功能1", "PLC功能2", "PLC功能3", "PLC功能4", "PLC功能5", "PLC功能6", "PLC功能7", "PLC功能8", "PLC功能9", "PLC功能10", "PLC功能11", "PLC功能12", "PLC功能13", "PLC功能14", "PLC功能15", "PLC功能16", "PLC功能17", "PLC功能18", "自动模式输入", "自动模式失效", "GSM禁止开机", "功率管理模式", "选择配置1有效", "选择配置2有效", "选择配置3有效", "过电流", "逆功率", "过功率", "输入口1指示", "输入口2指示", "输入口3指示", "输入口4指示", "输入口5指示", "输入口6指示", "输入口7指示", "输入口8指示", "输入口9指示", "输入口10指示", "扩展E01通信失败", "扩展开关输出通信失败", "保留", "失磁故障", "接地故障", "电流不平衡", "扩展E01输入9", "扩展E01输入10", "扩展E01输入11", "扩展E01输入12", "扩展E01输入13", "扩展E01输入14", "扩展E01输入15", "扩展E01输入16", "扩展E01输入17", "扩展E01输入18", "扩展E01输入19", "扩展E01输入20", "扩展E01输入21", "扩展E01输入22", "扩展E01输入23", "扩展E01输入24"}
    ''' <summary>
    ''' Traditional Chinese twin of Reminder_C with 64 entries. PLC Function n is at 3 + n, so
    ''' Function 18 is at 21, and spares sit at 3 and 44.
    ''' </summary>
    Public Reminder_TW() As String = {"禁止報警停機指示", "維護時間到指示", "在不開機時間內", "保留", "PLC功能1", "PLC功能2", "PLC功能3", "PLC功能4", "PLC功能5", "PLC功能6", "PLC功能7", "PLC功能8", "PLC功能9", "PLC功能10", "PLC功能11", "PLC功能12", "PLC功能13", "PLC功能14", "PLC功能15", "PLC功能16", "PLC功能17", "PLC功能18", "自動模式輸入", "自動模式失效", "GSM禁止開機", "功率管理模式", "選擇配置1有效", "選擇配置2有效", "選擇配置3有效", "過電流", "逆功率", "過功率", "輸入口1指示", "輸入口2指示", "輸入口3指示", "輸入口4指示", "輸入口5指示", "輸入口6指示", "輸入口7指示", "輸入口8指示", "輸入口9指示", "輸入口10指示", "擴展E01通信失敗", "擴展開關輸出通信失敗", "保留", "失磁故障", "接地故障", "電流不平衡", "擴展E01輸入9", "擴展E01輸入10", "擴展E01輸入11", "擴展E01輸入12", "擴展E01輸入13", "擴展E01輸入14", "擴展E01輸入15", "擴展E01輸入16", "擴展E01輸入17", "擴展E01輸入18", "擴展E01輸入19", "擴展E01輸入20", "擴展E01輸入21", "擴展E01輸入22", "擴展E01輸入23", "擴展E01輸入24"}
    ''' <summary>
    ''' English indications. Index 0 ends in a space inside the quotes. Input ports 1-10 are at
    ''' 32-41, so port n is at 31 + n.
    ''' </summary>
    Public Reminder_E() As String = {"Alarm Stop Inhibit ", "Maintenance Due", "During Inhibit Start", "Reserved", "PLC Function 1", "PLC Function 2", "PLC Function 3", "PLC Function 4", "PLC Function 5", "PLC Function 6", "PLC Function 7", "PLC Function 8", "PLC Function 9", "PLC Function 10", "PLC Function 11", _
                                     "PLC Function 12", "PLC Function 13", "PLC Function 14", "PLC Function 15", "PLC Function 16", "PLC Function 17", "PLC Function 18", "Auto Mode Lock", "Auto Mode Inhibit", "GSM Start Inhibit", "Power Manager Mode", "Alternative Config1", "Alternative Config2", "Alternative Config3", "Over Current", "Reverse Power", "Over Power", "Aux Input 1 Active", _
                                     "Aux Input 2 Active", "Aux Input 3 Active", "Aux Input 4 Active", "Aux Input 5 Active", "Aux Input 6 Active", "Aux Input 7 Active", "Aux Input 8 Active", "Aux Input 9 Active", "Aux Input 10 Active", "Exp E01 Com Fail", "Exp DOUT Com Fail", "Reserved", "Loss of Excitation", "Earth Fault", "Negative Seq Current", "Exp E01 Input 9", "Exp E01 Input 10", "Exp E01 Input 11", "Exp E01 Input 12", "Exp E01 Input 13", "Exp E01 Input 14", "Exp E01 Input 15", _
                                     "Exp E01 Input 16", "Exp E01 Input 17", "Exp E01 Input 18", "Exp E01 Input 19", "Exp E01 Input 20", "Exp E01 Input 21", "Exp E01 Input 22", "Exp E01 Input 23", "Exp E01 Input 24"}

    ''' <summary>
    ''' The same engine states in the same order as EngState7100_C for indices 0-14. This list stops
    ''' at 14, with no entry for EngState7100_C index 15, so index 15 has no entry here.
    ''' </summary>
    Public GensStatus_C() As String = {"待机", "开机预热延时", "燃油输出延时", "正在起动", "起动间隔延时", "安全运行延时", "开机怠速延时", "开机暖机延时", "机组等待带载", "机组正常运行", "停机散热延时", "停机怠速延时", "得电停机延时", "等待机组停稳", "机组停机失败"}
    ''' <summary>
    ''' Traditional Chinese twin of GensStatus_C, 15 entries, 0-14.
    ''' </summary>
    Public GensStatus_TW() As String = {"待機", "開機預熱延時", "燃油輸出延時", "正在起動", "起動間隔延時", "安全運行延時", "開機怠速延時", "開機暖機延時", "機組等待帶載", "機組正常運行", "停機散熱延時", "停機怠速延時", "得電停機延時", "等待機組停穩", "機組停機失敗"}
    ''' <summary>
    ''' English generator states, 15 entries. The words differ from EngState7100_E at the same
    ''' index, for example index 0 is "At Rest" here and "Generator At Rest" there.
    ''' </summary>
    Public GensStatus_E() As String = {"At Rest", "Preheat Time", "Fuel Output", "Cranking", "Crank Rest", "Safe Time", "Start Idle", "Start Warm Up", "Gens Waiting Load", "Gens Normal Running", "Cooling Time", "Stop Idle", "ETS Hold Time", "Wait Stop", "Failed to Stop"}

    ''' <summary>
    ''' 23 entries. 0-6 are mains values, 7-13 generator values, 14-16 phase currents, and 17-22
    ''' engine and power readings.
    ''' </summary>
    Public Display_Item_C() As String = {"市电UA", "市电UB", "市电UC", "市电UAB", "市电UBC", "市电UCA", "市电频率", "发电UA", "发电UB", "发电UC", "发电UAB", "发电UBC", "发电UCA", "发电频率", "A相电流", "B相电流", "C相电流", "水温", "油压", "燃油位", "转速", "电池电压", "有功功率"}
    ''' <summary>
    ''' Traditional Chinese twin of Display_Item_C. The mains block 0-6 and the generator block 7-13
    ''' have the same inner order, so a generator item is its mains item plus 7. For example mains
    ''' UAB at 3 maps to generator UAB at 10.
    ''' </summary>
    Public Display_Item_TW() As String = {"市電UA", "市電UB", "市電UC", "市電UAB", "市電UBC", "市電UCA", "市電頻率", "發電UA", "發電UB", "發電UC", "發電UAB", "發電UBC", "發電UCA", "發電頻率", "A相電流", "B相電流", "C相電流", "水溫", "油壓", "燃油位", "轉速", "電池電壓", "有功功率"}
    ''' <summary>
    ''' English display items, 23 entries. The three phase currents are at 14-16, and active power
    ''' is last at 22.
    ''' </summary>
    Public Display_Item_E() As String = {"Mains UA", "Mains UB", "Mains UC", "Mains UAB", "Mains UBC", "Mains UCA", "Mains Frequency", "Gen UA", "Gen UB", "Gen UC", "Gen UAB", "Gen UBC", "Gen UCA", "Gen Frequency", "Current A", _
                                     "Current B", "Current C", "Temperature", "Pressure", "Fuel Level", "Engine Speed", "Battery Voltage", "Active Power"}
    ''' <summary>
    ''' Three mute choices. 0 never mutes, 1 mutes only on a key press, 2 mutes.
    ''' </summary>
    Public Mute_Item_C() As String = {"不静音", "仅按键静音", "静音"}
    ''' <summary>
    ''' Traditional Chinese twin of Mute_Item_C.
    ''' </summary>
    Public Mute_Item_TW() As String = {"不靜音", "僅按鍵靜音", "靜音"}
    ''' <summary>
    ''' English mute choices. "Just Mute Press Key" is the key-only choice at index 1.
    ''' </summary>
    Public Mute_Item_E() As String = {"No Mute", "Just Mute Press Key", "Mute"}
    ''' <summary>
    ''' Two alarm actions. 0 is electrical trip and 1 is auxiliary mains failure.
    ''' </summary>
    Public AlarmAction_C() As String = {"电气跳闸", "辅助市电失败"}
    ''' <summary>
    ''' Traditional Chinese twin of AlarmAction_C.
    ''' </summary>
    Public AlarmAction_TW() As String = {"電氣跳閘", "輔助市電失敗"}
    ''' <summary>
    ''' English alarm actions. Index 0 reads "Trip and Stop" where the Chinese lists say electrical
    ''' trip.
    ''' </summary>
    Public AlarmAction_E() As String = {"Trip and Stop", "Auxiliary mains fail"}
    ''' <summary>
    ''' Two governor output kinds: 0 internal relays, 1 internal analogue. There is no "none" entry,
    ''' unlike AvrOut_C.
    ''' </summary>
    Public GovOut_C() As String = {"内部继电器", "内部模拟量"}
    ''' <summary>
    ''' Traditional Chinese twin of GovOut_C.
    ''' </summary>
    Public GovOut_TW() As String = {"內部繼電器", "內部模擬量"}
    ''' <summary>
    ''' English governor outputs. "Internal Relays" at 0 is the same text as AvrOut_E index 1.
    ''' </summary>
    Public GovOut_E() As String = {"Internal Relays", "Internal Analogue"}
    ''' <summary>
    ''' The leading "无" shifts every entry by one against GovOut_C. Internal relays are index 0 in
    ''' GovOut_C and index 1 here.
    ''' </summary>
    Public AvrOut_C() As String = {"无", "内部继电器", "内部模拟量"}
    ''' <summary>
    ''' Traditional Chinese twin of AvrOut_C, with none at 0 and analogue at 2.
    ''' </summary>
    Public AvrOut_TW() As String = {"無", "內部繼電器", "內部模擬量"}
    ''' <summary>
    ''' English AVR outputs. "Internal Analogue" is at index 2 here and index 1 in GovOut_E.
    ''' </summary>
    Public AvrOut_E() As String = {"None", "Internal Relays", "Internal Analogue"}
    ''' <summary>
    ''' GOV and AVR share one layout: 0 none, 1 adjust to rated value, 2 adjust to centre point.
    ''' </summary>
    Public GOV_C() As String = {"无", "调整额定频率", "调整中心点"}
    ''' <summary>
    ''' Traditional Chinese twin of GOV_C, with the rated frequency adjustment at 1.
    ''' </summary>
    Public GOV_TW() As String = {"無", "調整額定頻率", "調整中心點"}
    ''' <summary>
    ''' English governor modes. Index 1 adjusts to the rated frequency.
    ''' </summary>
    Public GOV_E() As String = {"None", "Adjust to Rated Frequency", "Adjust to Center Point"}
    ''' <summary>
    ''' AVR modes on the governor layout. Index 1 adjusts to the rated voltage instead of the rated
    ''' frequency.
    ''' </summary>
    Public AVR_C() As String = {"无", "调整额定电压", "调整中心点"}
    ''' <summary>
    ''' Traditional Chinese twin of AVR_C.
    ''' </summary>
    Public AVR_TW() As String = {"無", "調整額定電壓", "調整中心點"}
    ''' <summary>
    ''' English AVR modes. Index 2 has the same text as GOV_E index 2.
    ''' </summary>
    Public AVR_E() As String = {"None", "Adjust to Rated Voltage", "Adjust to Center Point"}
    ''' <summary>
    ''' 13 entries, 0-12, with the prefix equal to the index. 0 means not used.
    ''' </summary>
    Public Function_C() As String = {"0 未使用", "1 发动机转速", "2 发动机温度", "3 机油压力", "4 燃油位", "5 可编程传感器1", "6 可编程传感器2", "7 电池电压", "8 充电机电压", "9 总有功功率", "10 总无功功率", "11 总视在功率", "12 PLC变量X1"}
    ''' <summary>
    ''' Traditional Chinese twin of Function_C. The digit prefixes 0-12 are identical, so index 12
    ''' still carries "12 ".
    ''' </summary>
    Public Function_TW() As String = {"0 未使用", "1 發動機轉速", "2 發動機溫度", "3 機油壓力", "4 燃油位", "5 可編程傳感器1", "6 可編程傳感器2", "7 電池電壓", "8 充電機電壓", "9 總有功功率", "10 總無功功率", "11 總視在功率", "12 PLC變量X1"}
    ''' <summary>
    ''' English measurement sources. Index 0 "0 Not Used " carries a trailing space. Index 12 names
    ''' PLC variable X1.
    ''' </summary>
    Public Function_E() As String = {"0 Not Used ", "1 Engine Speed", "2 Engine Temperature", "3 Engine Oil Pressure", "4 Fuel Level", "5 Flexible Sensor 1", "6 Flexible Senser 2", "7 Battery Voltage", "8 Charger Voltage", "9 Active Power", "10 Reactive Power", "11 Apparent Power", "12 PLC Variable X1"}

End Module
