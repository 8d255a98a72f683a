Partial Module ParaSet_7200N

    '显示语言
    Public ReadOnly SDModule_C() As String = _
     {"停机模式", "手动模式", "自动模式"}
    ''' <summary>
    ''' Every set comes as a _C, _TW and _E triple of equal length and order, so one index selects
    ''' the same item in each language. An entry added or removed in one array has to change at the
    ''' same position in the other two. ReadOnly fixes only the array reference; any caller can
    ''' still assign an element, and that changes the text for every later reader. This set: 0 stop,
    ''' 1 manual, 2 auto.
    ''' </summary>
    Public ReadOnly SDModule_TW() As String = _
     {"停機模式", "手動模式", "自動模式"}
    ''' <summary>
    ''' SDModule_E lines up with SDModule_C and _TW, so a mode value of 1 reads "Manual Mode" here
    ''' and 手动模式 in the simplified set. A value outside 0-2 has no entry in any of the three, and
    ''' indexing with it raises IndexOutOfRangeException.
    ''' </summary>
    Public ReadOnly SDModule_E() As String = _
     {"Stop Mode", "Manual Mode", "Auto Mode"}

    ''' <summary>
    ''' 0 Chinese, 1 English, 2 other; this list has no separate entry for Traditional Chinese.
    ''' </summary>
    Public ReadOnly Language_C() As String = _
     {"简体中文", "英文", "其他"}
    ''' <summary>
    ''' Index 0 is the same choice as in Language_C, written in traditional script. Entries 1 and 2
    ''' are the very strings of Language_C, since 英文 and 其他 are spelled alike in both scripts. A
    ''' string compare between _C and _TW therefore matches at 1 and 2 but not at 0.
    ''' </summary>
    Public ReadOnly Language_TW() As String = _
     {"簡體中文", "英文", "其他"}
    ''' <summary>
    ''' English calls index 0 plain "Chinese". The meaning rides on the index, so a stored 1 means
    ''' English whichever of the three arrays supplies the text, and a value of 3 or more has no
    ''' entry in any of them.
    ''' </summary>
    Public ReadOnly Language_E() As String = _
     {"Chinese", "English", "Other"}

    '系统设置
    Public ReadOnly MainsType_C() As String = _
     {"三相四线(3P4W)", "三相三线(3P3W)", "二相三线(2P3W)", "单相二线(1P2W)"}
    ''' <summary>
    ''' 0 3P4W, 1 3P3W, 2 2P3W, 3 1P2W. The wiring code in brackets stays the same in every
    ''' language.
    ''' </summary>
    Public ReadOnly MainsType_TW() As String = _
     {"三相四綫(3P4W)", "三相三綫(3P3W)", "二相三綫(2P3W)", "單相二綫(1P2W)"}
    ''' <summary>
    ''' English spells out the phase and wire counts, but the bracketed code at the end is identical
    ''' in all three, so a match on "(1P2W)" finds index 3 in any language. Example: index 2 gives
    ''' "2 Phase,3 Wire(2P3W)" here and 二相三线(2P3W) in MainsType_C.
    ''' </summary>
    Public ReadOnly MainsType_E() As String = _
     {"3 Phase,4 Wire(3P4W)", "3 Phase,3 Wire(3P3W)", "2 Phase,3 Wire(2P3W)", "Single Phase,2 Wire(1P2W)"}

    ''' <summary>
    ''' "AMF" is left untranslated in all three languages; 0 AMF, 1 display only.
    ''' </summary>
    Public ReadOnly MainsOption_C() As String = _
     {"AMF", "仅显示"}
    ''' <summary>
    ''' The traditional set differs from MainsOption_C only in entry 1 (僅顯示 against 仅显示). Entry 0 is
    ''' the same "AMF" text in every language, so it is the one entry a text compare finds in all
    ''' three sets.
    ''' </summary>
    Public ReadOnly MainsOption_TW() As String = _
     {"AMF", "僅顯示"}
    ''' <summary>
    ''' Two entries, so only 0 and 1 are valid indexes; a value of 1 gives "Display only". Any other
    ''' stored value has no text here or in the other two arrays.
    ''' </summary>
    Public ReadOnly MainsOption_E() As String = _
     {"AMF", "Display only"}

    ''' <summary>
    ''' 0 check, 1 no check. Here 0 is the active choice, opposite to the sensor tables where 0 is
    ''' "not used".
    ''' </summary>
    Public ReadOnly GensOption_C() As String = _
     {"检测", "不检测"}
    ''' <summary>
    ''' Same two positions as GensOption_C, in traditional spelling: 檢測 at 0 and 不檢測 at 1. Index 1
    ''' still means no check.
    ''' </summary>
    Public ReadOnly GensOption_TW() As String = _
     {"檢測", "不檢測"}
    ''' <summary>
    ''' English index 1 is "No Check". A nonzero value here means the check is off, the reverse of a
    ''' flag where nonzero means enabled, so the value has to be looked up, not tested as a Boolean.
    ''' </summary>
    Public ReadOnly GensOption_E() As String = _
     {"Check", "No Check"}

    ''' <summary>
    ''' 0 definite-time delay, 1 inverse-time delay. English uses the DMT and IDMT abbreviations.
    ''' </summary>
    Public ReadOnly DelayType_C() As String = _
     {"定时限延时", "反时限延时"}
    ''' <summary>
    ''' The traditional delay kinds are 定時限延時 at 0 and 反時限延時 at 1, in the same order as DelayType_C.
    ''' </summary>
    Public ReadOnly DelayType_TW() As String = _
     {"定時限延時", "反時限延時"}
    ''' <summary>
    ''' Index 1, "IDMT", is the inverse-time choice, and a delay type of 0 reads "DMT". The English
    ''' entries are far shorter than the Chinese ones, but the two positions are the same.
    ''' </summary>
    Public ReadOnly DelayType_E() As String = _
     {"DMT", "IDMT"}

    '用户页面选择
    Public ReadOnly UserPageSelect_C() As String = _
      {"默认主题", "OEM工厂主题", "终端用户主题"}
    ''' <summary>
    ''' 0 default theme, 1 OEM theme, 2 end-user theme.
    ''' </summary>
    Public ReadOnly UserPageSelect_TW() As String = _
      {"默認主題", "OEM工廠主題", "終端用戶主題"}
    ''' <summary>
    ''' English index 1 reads "OEM Plant Theme" for OEM工厂主题, and index 2 reads "Terminal Users
    ''' Theme" for 终端用户主题. The wording differs from the Chinese, but the index alone selects the
    ''' theme.
    ''' </summary>
    Public ReadOnly UserPageSelect_E() As String = _
      {"Default Theme", "OEM Plant Theme", "Terminal Users Theme"}

    '通信转发界面显示信息

    Public ReadOnly GSMBack_C() As String = _
         {"工作模式", "市电电压", "发电电压", "负载电流", "市电频率", "发电频率", "有功功率", "视在功率", "功率因数", "电池电压", "D+电压", "水温", "油压", "液位", "转速", "累计运行时间", "油机状态", "电池组电压", "机房温度", "ATS状态", "报警状态"}
    ''' <summary>
    ''' These three carry no access modifier, and in a module that makes them Private. Unlike the
    ''' Public tables, only code inside ParaSet_7200N (any of its partial files) can read them.
    ''' There are 21 readings per language, all in the same order.
    ''' </summary>
    Public ReadOnly GSMBack_TW() As String = _
         {"工作模式", "市電電壓", "發電電壓", "負載電流", "市電頻率", "發電頻率", "有功功率", "視在功率", "功率因數", "電池電壓", "D+電壓", "水溫", "油壓", "液位", "轉速", "累計運行時間", "油機狀態", "電池組電壓", "機房溫度", "ATS狀態", "報警狀態"}
    ''' <summary>
    ''' GSMBack_E, like GSMBack_C and _TW, is declared Public ReadOnly, so code outside
    ''' ParaSet_7200N can read all three. Index 6 gives "Load kW" (有功功率 in _C), 7 gives "Load kVA"
    ''' and 8 gives "Load PF". Index 17, "Pile Volt", stands for 电池组电压, and 16, "Engine State", for
    ''' 油机状态.
    ''' </summary>
    Public ReadOnly GSMBack_E() As String = _
         {"Works Mode", "Mains Volt", "Gen Volt", "Load Current", "Mains Freq", "Gen Freq", "Load kW", "Load kVA", "Load PF", "Battery Volt", "Charge Volt(D+)", "Water Temperature", "Oil Press(OP)", "Fuel Level", "Speed", "Total Hour", "Engine State", "Pile Volt", "Room Temperature", "ATS State", "Alarm State"}

    'ECU报警响应
    Public ReadOnly ActionType_C() As String = _
     {"警告", "报警停机"}
    ''' <summary>
    ''' The two entries match indexes 0 and 1 of Action, Load_Action and Maintenance_Action.
    ''' </summary>
    Public ReadOnly ActionType_TW() As String = _
     {"警告", "報警停機"}
    ''' <summary>
    ''' English keeps the two shared action words: "Warn" at 0 and "Shutdown" at 1. These are also
    ''' the first two entries of Maintenance_Action_E, Load_Action_E, Action_E and Sensor_Action_E,
    ''' so a 0 or 1 reads the same in all of them.
    ''' </summary>
    Public ReadOnly ActionType_E() As String = _
     {"Warn", "Shutdown"}

    ''' <summary>
    ''' Worked example: a stored 1 reads 跳闸不停机 here but 报警停机 in ActionType_C. To show the same
    ''' action through Action_C or Load_Action_C, the 1 has to become 3; only 0 (警告) carries over
    ''' unchanged.
    ''' </summary>
    Public ReadOnly ActionType1_C() As String = _
    {"警告", "跳闸不停机"}
    ''' <summary>
    ''' Index 1 here is trip without stop, which is index 3 in Load_Action and Action and not
    ''' shutdown as in ActionType. An index from this table cannot be reused in those.
    ''' </summary>
    Public ReadOnly ActionType1_TW() As String = _
    {"警告", "跳閘不停機"}
    ''' <summary>
    ''' "Trip" at index 1 is the same English word that Load_Action_E and Action_E use at index 3.
    ''' The English text matches across those tables, while the indexes differ by two.
    ''' </summary>
    Public ReadOnly ActionType1_E() As String = _
    {"Warn", "Trip"}

    '引擎类型
    Public ReadOnly EngineType_C() As String = _
        {"00 普通机组", "01 通用J1939机组", "02 Cummins ISB", "03 Cummins-CM850", "04 Cummins-QSK-Modbus", "05 Cummins-QST-Modbus", "06 Cummins-QSX-Modbus", _
         "07 Cummins QSX15-CM570", "08 Cummins-CM850-PCC13X", "09 Cummins QSZ13", "10 Perkins", "11 Perkins-1100", "12 保留", "13 Cummins-CM876", _
         "14 Volvo", "15 Volvo-EMS2", "16 Volvo-EMS2b", "17 VolvoEDC4", "18 保留", "19 Hatz", _
         "20 Scania", "21 Scania-kw2000", "22 Scania-kw2k-coo", "23 保留", "24 保留", "25 John Deere", "26 mtu-ADEC", "27 mtu-ADEC-SAM", "28 mtu-MDEC-303", "29 mtu-MDEC-304", _
            "30 保留", "31 保留", "32 BOSCH", "33 保留", "34 GTSC1", "35 MTSC1", "36 BOSCH-YuChai", "37 BOSCH-WeiChai", "38 YuChai-LMB", "39 保留"}
    ''' <summary>
    ''' 40 entries, 00-39, and each leading number equals the array index. Reserved rows hold
    ''' positions 12, 18, 23, 24, 30, 31, 33 and 39 so later engines keep their numbers. Removing
    ''' one would shift every later text off its code. Engine names are the same in all three
    ''' languages; only 00, 01 and the reserved rows are translated.
    ''' </summary>
    Public ReadOnly EngineType_TW() As String = _
        {"00 普通機組", "01 通用J1939機組", "02 Cummins ISB", "03 Cummins-CM850", "04 Cummins-QSK-Modbus", "05 Cummins-QST-Modbus", "06 Cummins-QSX-Modbus", _
         "07 Cummins QSX15-CM570", "08 Cummins-CM850-PCC13X", "09 Cummins QSZ13", "10 Perkins", "11 Perkins-1100", "12 保留", "13 Cummins-CM876", _
         "14 Volvo", "15 Volvo-EMS2", "16 Volvo-EMS2b", "17 VolvoEDC4", "18 保留", "19 Hatz", _
         "20 Scania", "21 Scania-kw2000", "22 Scania-kw2k-coo", "23 保留", "24 保留", "25 John Deere", "26 mtu-ADEC", "27 mtu-ADEC-SAM", "28 mtu-MDEC-303", "29 mtu-MDEC-304", _
            "30 保留", "31 保留", "32 BOSCH", "33 保留", "34 GTSC1", "35 MTSC1", "36 BOSCH-YuChai", "37 BOSCH-WeiChai", "38 YuChai-LMB", "39 保留"}
    ''' <summary>
    ''' English translates only the generic rows: 00 "Conventional Engine", 01 "General J1939" and
    ''' the reserved rows as "Reserved". Because the leading number equals the index,
    ''' Val(Left(entry, 2)) gives it back, e.g. 37 for entry 37. Filling a reserved row keeps every
    ''' other engine code unchanged.
    ''' </summary>
    Public ReadOnly EngineType_E() As String = _
        {"00 Conventional Engine", "01 General J1939", "02 Cummins ISB", "03 Cummins-CM850", "04 Cummins-QSK-Modbus", "05 Cummins-QST-Modbus", "06 Cummins-QSX-Modbus", _
         "07 Cummins QSX15-CM570", "08 Cummins-CM850-PCC13X", "09 Cummins QSZ13", "10 Perkins", "11 Perkins-1100", "12 Reserved", "13 Cummins-CM876", _
         "14 Volvo", "15 Volvo-EMS2", "16 Volvo-EMS2b", "17 VolvoEDC4", "18 Reserved", "19 Hatz", _
         "20 Scania", "21 Scania-kw2000", "22 Scania-kw2k-coo", "23 Reserved", "24 Reserved", "25 John Deere", "26 mtu-ADEC", "27 mtu-ADEC-SAM", "28 mtu-MDEC-303", "29 mtu-MDEC-304", _
         "30 Reserved", "31 Reserved", "32 BOSCH", "33 Reserved", "34 GTSC1", "35 MTSC1", "36 BOSCH-YuChai", "37 BOSCH-WeiChai", "38 YuChai-LMB", "39 Reserved"}

    'Temperature配置
    '{不使用,用户自定义(阻性),用户自定义(流压），SGD，SGH，SGX】
    Public ReadOnly Temperature_C() As String = _
        {"00 不使用", "01 自定义电阻曲线", "02 自定义电流/电压曲线", "03 VDO", "04 CURTIS", "05 VOLVO-EC", "06 DATCON", "07 SGX", "08 SGD", "09 SGH", "10 PT100", "11 SUZUKI", "12 保留", "13 保留", "14 保留", "15 保留"}
    ''' <summary>
    ''' 16 entries, 00-15, and each leading number equals the array index. 12-15 are reserved so the
    ''' list keeps 16 positions.
    ''' </summary>
    Public ReadOnly Temperature_TW() As String = _
        {"00 不使用", "01 自定義電阻曲綫", "02 自定義電流/電壓曲綫", "03 VDO", "04 CURTIS", "05 VOLVO-EC", "06 DATCON", "07 SGX", "08 SGD", "09 SGH", "10 PT100", "11 SUZUKI", "12 保留", "13 保留", "14 保留", "15 保留"}
    ''' <summary>
    ''' English names the two custom curves "User Configured(Resistance)" at 01 and "User
    ''' Configured(Current/Voltage)" at 02. Entries 03-11 carry sensor names that are the same text
    ''' in all three languages, and 12-15 read "Reserved".
    ''' </summary>
    Public ReadOnly Temperature_E() As String = _
        {"00 Not Used", "01 User Configured(Resistance)", "02 User Configured(Current/Voltage)", "03 VDO", "04 CURTIS", "05 VOLVO-EC", "06 DATCON", "07 SGX", "08 SGD", "09 SGH", "10 PT100", "11 SUZUKI", "12 Reserved", "13 Reserved", "14 Reserved", "15 Reserved"}

    'pressure配置
    Public ReadOnly Pressure_C() As String = _
        {"00 不使用", "01 自定义电阻曲线", "02 自定义电流/电压曲线", "03 VDO 10Bar", "04 CURTIS", "05 VDO 5Bar", "06 DATCON 10Bar", "07 SGX", "08 SGD", "09 SGH", "10 VOLVO-EC", "11 SUZUKI", "12 4-20mA 10Bar", "13 0-5V 10Bar", "14 保留", "15 保留"}
    ''' <summary>
    ''' Codes 00-02 mean the same as in Temperature and Level (not used, custom resistive curve,
    ''' custom current/voltage curve). Fitted sensors sit at other codes per kind: VOLVO-EC is 05 in
    ''' Temperature but 10 here, and SUZUKI is 11 here but 05 in Level. A code cannot be copied
    ''' between sensor kinds.
    ''' </summary>
    Public ReadOnly Pressure_TW() As String = _
        {"00 不使用", "01 自定義電阻曲綫", "02 自定義電流/電壓曲綫", "03 VDO 10Bar", "04 CURTIS", "05 VDO 5Bar", "06 DATCON 10Bar", "07 SGX", "08 SGD", "09 SGH", "10 VOLVO-EC", "11 SUZUKI", "12 4-20mA 10Bar", "13 0-5V 10Bar", "14 保留", "15 保留"}
    ''' <summary>
    ''' Entries 03 and 05 name the same maker at two ranges, 10 bar and 5 bar. Entries 12 and 13
    ''' name their signal (4-20mA, 0-5V) with a 10 bar span. Like 03-11, these rows are identical in
    ''' all three languages; only 00-02 and the reserved rows are translated.
    ''' </summary>
    Public ReadOnly Pressure_E() As String = _
        {"00 Not Used", "01 User Configured(Resistance)", "02 User Configured(Current/Voltage)", "03 VDO 10Bar", "04 CURTIS", "05 VDO 5Bar", "06 DATCON 10Bar", "07 SGX", "08 SGD", "09 SGH", "10 VOLVO-EC", "11 SUZUKI", "12 4-20mA 10Bar", "13 0-5V 10Bar", "14 Reserved", "15 Reserved"}
    'Expansion Board Temperature/Pressure配置
    Public ReadOnly Sensor_Out_Type_C() As String = _
        {"0 电阻型", "1 电流型", "2 电压型"}
    ''' <summary>
    ''' Only three kinds here: 0 resistance, 1 current, 2 voltage. Temperature and Pressure code 02
    ''' instead covers current and voltage together.
    ''' </summary>
    Public ReadOnly Sensor_Out_Type_TW() As String = _
        {"0 電阻型", "1 電流型", "2 電壓型"}
    ''' <summary>
    ''' The leading number here is one digit ("0 Resistance"), while Temperature, Pressure and Level
    ''' use two digits and the Output tables three. Code that strips the number by a fixed width has
    ''' to use the width of the table it reads.
    ''' </summary>
    Public ReadOnly Sensor_Out_Type_E() As String = _
        {"0 Resistance", "1 Current", "2 Voltage"}

    'Fuel Level配置
    Public ReadOnly Level_C() As String = _
        {"00 不使用", "01 自定义电阻曲线", "02 自定义电流/电压曲线", "03 SGD", "04 SGH", "05 SUZUKI", "06 保留", "07 保留", "08 保留", "09 保留", "10 保留", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留"}
    ''' <summary>
    ''' 16 entries like Temperature and Pressure. Only 00-05 are in use and 06-15 are reserved
    ''' placeholders.
    ''' </summary>
    Public ReadOnly Level_TW() As String = _
        {"00 不使用", "01 自定義電阻曲綫", "02 自定義電流/電壓曲綫", "03 SGD", "04 SGH", "05 SUZUKI", "06 保留", "07 保留", "08 保留", "09 保留", "10 保留", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留"}
    ''' <summary>
    ''' Level codes 03 and 04 carry the sensor names that Temperature and Pressure list at 08 and
    ''' 09. The same sensor has different codes per sensor kind, so a Level value has to be read
    ''' through Level only.
    ''' </summary>
    Public ReadOnly Level_E() As String = _
      {"00 Not Used", "01 User Configured(Resistance)", "02 User Configured(Current/Voltage)", "03 SGD", "04 SGH", "05 SUZUKI", "06 Reserved", "07 Reserved", "08 Reserved", "09 Reserved", "10 Reserved", "11 Reserved", "12 Reserved", "13 Reserved", "14 Reserved", "15 Reserved"}

    '传感器设置
    Public ReadOnly Sensor_Type_C() As String = _
     {"0 不使用", "1 温度传感器", "2 压力传感器", "3 液位传感器"}
    ''' <summary>
    ''' 0 not used, 1 temperature, 2 pressure, 3 level.
    ''' </summary>
    Public ReadOnly Sensor_Type_TW() As String = _
     {"0 不使用", "1 溫度傳感器", "2 壓力傳感器", "3 液位傳感器"}
    ''' <summary>
    ''' English keeps the single-digit prefix, so "2 Pressure Sensor" shows its own index, 2, in the
    ''' text.
    ''' </summary>
    Public ReadOnly Sensor_Type_E() As String = _
     {"0 Not Used", "1 Temperature Sensor", "2 Pressure Sensor", "3 Level Sensor"}

    ''' <summary>
    ''' Index 2 here is 无 (none), which has no counterpart in ActionType or Action; a value of 2 is
    ''' 跳闸停机 in Action_C. A sensor action stored as 2 must be read through this table only.
    ''' </summary>
    Public ReadOnly Sensor_Action_C() As String = _
     {"警告", "报警停机", "无"}
    ''' <summary>
    ''' Warn and shutdown keep indexes 0 and 1 as in ActionType, and "none" comes last at 2. This is
    ''' unlike Sensor_Type and the sensor curve tables, where 0 is "not used".
    ''' </summary>
    Public ReadOnly Sensor_Action_TW() As String = _
     {"警告", "報警停機", "無"}
    ''' <summary>
    ''' English has "None" at 2. Because warn and shutdown keep 0 and 1, a value taken from
    ''' ActionType fits here unchanged, but a 2 from Action or Load_Action means something else
    ''' here.
    ''' </summary>
    Public ReadOnly Sensor_Action_E() As String = _
     {"Warn", "Shutdown", "None"}

    'Input Available
    Public ReadOnly InputAv_C() As String = _
      {"闭合有效", "断开有效"}
    ''' <summary>
    ''' 0 active when the contact closes, 1 active when it opens.
    ''' </summary>
    Public ReadOnly InputAv_TW() As String = _
      {"閉合有效", "斷開有效"}
    ''' <summary>
    ''' English "Close to Activate" is 0 and "Open to Activate" is 1. The index gives the contact
    ''' state that makes the input active, in the same order as the Chinese 闭合有效 and 断开有效.
    ''' </summary>
    Public ReadOnly InputAv_E() As String = _
      {"Close to Activate", "Open to Activate"}
    ''' <summary>
    ''' 0 active after the safety delay, 1 from crank, 2 always, 3 never.
    ''' </summary>
    Public ReadOnly InputRanage_C() As String = _
      {"安全延时后有效", "起动开始有效", "一直有效", "无效"}
    ''' <summary>
    ''' The traditional texts run in the same order as InputRanage_C: 安全延時後有效 at 0 through 無效 at 3.
    ''' </summary>
    Public ReadOnly InputRanage_TW() As String = _
      {"安全延時後有效", "起動開始有效", "一直有效", "無效"}
    ''' <summary>
    ''' English: "From Safety On" at 0, "From Crank" at 1, "Always" at 2 and "Never" at 3. A value
    ''' of 3 keeps the input inactive in every state, and 2 is the one range with no start
    ''' condition.
    ''' </summary>
    Public ReadOnly InputRanage_E() As String = _
      {"From Safety On", "From Crank", "Always", "Never"}


    ''' <summary>
    ''' Index 1 names 散热, the same cooling step GensStatus_C lists at 10 as 停机散热延时 and
    ''' EngState7100_C lists at 10 as 高速散热. Index 0, 立即停机, names no such step.
    ''' </summary>
    Public ReadOnly HighTempSD_Action_C() As String = _
     {"立即停机", "散热停机"}
    ''' <summary>
    ''' 0 stop at once, 1 run the cool-down first.
    ''' </summary>
    Public ReadOnly HighTempSD_Action_TW() As String = _
     {"立即停機", "散熱停機"}
    ''' <summary>
    ''' English "Immediate Stop" is 0 and "Cooling Down" is 1. EngState7100_E uses the same words,
    ''' "Cooling Down", for its state 10.
    ''' </summary>
    Public ReadOnly HighTempSD_Action_E() As String = _
     {"Immediate Stop", "Cooling Down"}

    '输入选项
    Public ReadOnly Input_10_C() As String = _
         {"00 用户自定义", "01 保留", "02 报警静音", "03 报警复位", "04 保留", "05 灯测试", "06 面板按键禁止", "07 保留", "08 怠速模式", "09 自动停机禁止", "10 自动开机禁止", "11 定时开机禁止", _
        "12 主用选择", "13 发电合闸状态输入", "14 发电带载禁止", "15 未使用", "16 未使用", "17 自动模式输入", "18 自动模式失效", "19 保留", "20 保留", "21 禁止报警停机", _
        "22 仪表模式", "23 箱温高警告输入", "24 复位维护时间", "25 液位低停机输入", "26 温度高停机输入", "27 油压低停机输入", "28 远程开机(带载)", "29 远程开机(不带载)", "30 手动开机输入", "31 模拟上翻按键", _
        "32 模拟下翻按键", "33 模拟停机按键", "34 模拟手动按键", "35 保留", "36 模拟自动按键", "37 模拟起动按键", "38 模拟发电合分闸按键", "39 未使用", "40 保留", "41 保留", _
        "42 保留", "43 模拟翻页按键", "44 保留", "45 未使用", "46 未使用", "47 选择性配置1有效", "48 选择性配置2有效", "49 选择性配置3有效", "50 保留"}
    ''' <summary>
    ''' 51 entries, 00-50, with leading number equal to index. Input_10 and Input_20 share the
    ''' numbering, so a function has the same code in both. Where Input_20 has a mains-side function
    ''' (15, 16, 39, 45, 46), Input_10 keeps the slot as "not used" rather than dropping it.
    ''' </summary>
    Public ReadOnly Input_10_TW() As String = _
         {"00 用戶自定義", "01 保留", "02 報警靜音", "03 報警復位", "04 保留", "05 燈測試", "06 面板按鍵禁止", "07 保留", "08 怠速模式", "09 自動停機禁止", "10 自動開機禁止", "11 定時開機禁止", _
        "12 主用選擇", "13 發電合閘狀態輸入", "14 發電帶載禁止", "15 未使用", "16 未使用", "17 自動模式輸入", "18 自動模式失效", "19 保留", "20 保留", "21 禁止報警停機", _
    "22 儀表模式", "23 箱溫高警告輸入", "24 復位維護時間", "25 液位低停機輸入", "26 溫度高停機輸入", "27 油壓低停機輸入", "28 遠程開機(帶載)", "29 遠程開機(不帶載)", "30 手動開機輸入", "31 模擬上翻按鍵", _
         "32 模擬下翻按鍵", "33 模擬停機按鍵", "34 模擬手動按鍵", "35 保留", "36 模擬自動按鍵", "37 模擬起動按鍵", "38 模擬發電合分閘按鍵", "39 未使用", "40 保留", "41 保留", _
        "42 保留", "43 模擬翻頁按鍵", "44 保留", "45 未使用", "46 未使用", "47 選擇性配置1有效", "48 選擇性配置2有效", "49 選擇性配置3有效", "50 保留"}
    ''' <summary>
    ''' Codes 15, 16, 39, 45 and 46 read "Not Used" here, and 40-42 and 44 read "Reserved". Code 43
    ''' is "Simulate Page Key" here but the set key in Input_20_E. Some English names are shorter
    ''' than the Chinese: 13 "Aux Gens Closed" stands for 发电合闸状态输入 and 17 "Auto Mode Lock" for
    ''' 自动模式输入.
    ''' </summary>
    Public ReadOnly Input_10_E() As String = _
         {"00 User Configured", "01 Reserved", "02 Alarm Mute", "03 Reset Alarm", "04 Reserved", "05 Lamp Test", "06 Panel Lock", "07 Reserved", "08 Idle Control Mode", "09 Inhibit Auto Stop", "10 Inhibit Auto Start", "11 Inhibit Scheduled", _
        "12 Master Select", "13 Aux Gens Closed", "14 Inhibit Gens Load", "15 Not Used", "16 Not Used", "17 Auto Mode Lock", "18 Auto Mode Invalid", "19 Reserved", "20 Reserved", "21 Inhibit Alarm Stop", _
        "22 Aux Instrument Mode", "23 Box Temp Warn", "24 Reset Maintenance", "25 Aux Low Level", "26 Aux High Temp", "27 Aux Low OP", "28 Remote Start On Load", "29 Remote Start Off Load", "30 Aux Manual Start", "31 Simulate Up Key", _
        "32 Simulate Down Key", "33 Simulate Stop Key", "34 Simulate Manual Key", "35 Reserved", "36 Simulate Auto Key", "37 Simulate Start Key", "38 Simulate Gens Load Key", "39 Not Used", "40 Reserved", "41 Reserved", _
        "42 Reserved", "43 Simulate Page Key", "44 Reserved", "45 Not Used", "46 Not Used", "47 Configuration 1", "48 Configuration 2", "49 Configuration 3", "50 Reserved"}

    ''' <summary>
    ''' A shared code does not always carry the same Chinese text in both sets: 47-49 read 选择配置n有效
    ''' here but 选择性配置n有效 in Input_10_C. In Input_20_TW, entries 03, 22 and 24 use 複 and 錶 where
    ''' Input_10_TW uses 復 and 表. A text match across the sets can miss where an index match does
    ''' not.
    ''' </summary>
    Public ReadOnly Input_20_C() As String = _
         {"00 用户自定义", "01 保留", "02 报警静音", "03 报警复位", "04 60Hz选择", "05 灯测试", "06 面板按键禁止", "07 保留", "08 怠速模式", "09 自动停机禁止", "10 自动开机禁止", "11 定时开机禁止", _
        "12 主用选择", "13 发电合闸状态输入", "14 发电带载禁止", "15 市电合闸状态输入", "16 市电带载禁止", "17 自动模式输入", "18 自动模式失效", "19 保留", "20 保留", "21 禁止报警停机", _
        "22 仪表模式", "23 箱温高警告输入", "24 复位维护时间", "25 液位低停机输入", "26 温度高停机输入", "27 油压低停机输入", "28 远程开机(带载)", "29 远程开机(不带载)", "30 手动开机输入", "31 模拟上翻按键", _
         "32 模拟下翻按键", "33 模拟停机按键", "34 模拟手动按键", "35 保留", "36 模拟自动按键", "37 模拟起动按键", "38 模拟发电合分闸按键", "39 模拟市电合分闸按键", "40 升速脉冲输入", "41 降速脉冲输入", _
        "42 回怠速脉冲输入", "43 模拟设置确认按键", "44 模拟主页返回按键", "45 模拟市电正常", "46 模拟市电异常", "47 选择配置1有效", "48 选择配置2有效", "49 选择配置3有效", "50 保留"}
    ''' <summary>
    ''' Same 51 codes as Input_10. This set adds 04 60Hz select, 15-16 mains breaker status and
    ''' inhibit, 39 the simulated mains load key and 45-46 mains OK and fail inputs.
    ''' </summary>
    Public ReadOnly Input_20_TW() As String = _
         {"00 用戶自定義", "01 保留", "02 報警靜音", "03 報警複位", "04 60Hz選擇", "05 燈測試", "06 面板按鍵禁止", "07 保留", "08 怠速模式", "09 自動停機禁止", "10 自動開機禁止", "11 定時開機禁止", _
       "12 主用選擇", "13 發電合閘狀態輸入", "14 發電帶載禁止", "15 市電合閘狀態輸入", "16 市電帶載禁止", "17 自動模式輸入", "18 自動模式失效", "19 保留", "20 保留", "21 禁止報警停機", _
    "22 儀錶模式", "23 箱溫高警告輸入", "24 複位維護時間", "25 液位低停機輸入", "26 溫度高停機輸入", "27 油壓低停機輸入", "28 遠程開機(帶載)", "29 遠程開機(不帶載)", "30 手動開機輸入", "31 模擬上翻按鍵", _
         "32 模擬下翻按鍵", "33 模擬停機按鍵", "34 模擬手動按鍵", "35 保留", "36 模擬自動按鍵", "37 模擬起動按鍵", "38 模擬發電合分閘按鍵", "39 模擬市電合分閘按鍵", "40 升速脈衝輸入", "41 降速脈衝輸入", _
        "42 回怠速脈衝輸入", "43 模擬設置確認按鍵", "44 模擬主頁返回按鍵", "45 模擬市電正常", "46 模擬市電異常", "47 選擇配置1有效", "48 選擇配置2有效", "49 選擇配置3有效", "50 保留"}

    ''' <summary>
    ''' Besides the mains codes, this set fills 40-42 with speed pulse inputs and 43-44 with the
    ''' simulated set and return keys. Texts of shared codes differ between the sets: 38 reads
    ''' "Simulate G-Load Key" here and "Simulate Gens Load Key" in Input_10_E, and 47 reads
    ''' "Alternative Config 1" here and "Configuration 1" there. Entry 21 ends with a space here but
    ''' not in Input_10_E, so an untrimmed compare fails at 21.
    ''' </summary>
    Public ReadOnly Input_20_E() As String = _
         {"00 User Configured", "01 Reserved", "02 Alarm Mute", "03 Reset Alarm", "04 60Hz Select", "05 Lamp Test", "06 Panel Lock", "07 Reserved", "08 Idle Control Mode", "09 Inhibit Auto Stop", "10 Inhibit Auto Start", "11 Inhibit Scheduled", _
        "12 Master Select", "13 Aux Gens Closed", "14 Inhibit Gens Load", "15 Aux Mains Closed", "16 Inhibit Mains Load", "17 Auto Mode Lock", "18 Auto Mode Invalid", "19 Reserved", "20 Reserved", "21 Inhibit Alarm Stop ", _
        "22 Aux Instrument Mode", "23 Box Temp Warn", "24 Reset Maintenance", "25 Aux Low Level", "26 Aux High Temp", "27 Aux Low OP", "28 Remote Start On Load", "29 Remote Start Off Load", "30 Aux Manual Start", "31 Simulate Up Key", _
         "32 Simulate Down Key", "33 Simulate Stop Key", "34 Simulate Manual Key", "35 Reserved", "36 Simulate Auto Key", "37 Simulate Start Key", "38 Simulate G-Load Key", "39 Simulate M-Load Key", "40 Rise Speed Pulse In", "41 Drop Speed Pulse In", _
        "42 Idle Pulse Input", "43 Simulate Set Key", "44 Simulate Return Key", "45 Aux Mains OK", "46 Aux Mains Fail", "47 Alternative Config 1", "48 Alternative Config 2", "49 Alternative Config 3", "50 Reserved"}
    
    '输出选项
    Public ReadOnly Output_S_C() As String = _
         {"000 未使用", "001 自定义时间段输出1", "002 自定义时间段输出2", "003 自定义时间段输出3", "004 自定义时间段输出4", "005 自定义时间段输出5", "006 自定义时间段输出6", _
         "007 自定义输出组合输出1", "008 自定义输出组合输出2", "009 自定义输出组合输出3", "010 自定义输出组合输出4", "011 自定义输出组合输出5", "012 自定义输出组合输出6", _
         "013 保留", "014 保留", "015 保留", "016 保留", "017 风门控制", "018 音响报警", "019 百叶窗控制", "020 燃油泵控制", "021 加热器控制", "022 冷却器控制", "023 预供燃油输出", _
         "024 发电机充磁输出", "025 机油预润滑输出", "026 远程通信控制", "027 保留", "028 保留", "029 发电合闸输出", "030 发电分闸输出", "031 市电合闸输出", "032 市电分闸输出", _
         "033 起动继电器输出", "034 燃油继电器输出", "035 怠速控制", "036 升速输出", "037 降速输出", "038 得电停机控制", _
         "039 脉冲降速输出", "040 ECU停机", "041 ECU电源", "042 脉冲升速输出", "043 起动成功输出", "044 发电正常输出", "045 发电有效", _
         "046 市电正常输出", "047 全速输出", "048 公共报警", "049 公共跳闸停机报警", "050 公共停机报警", "051 公共跳闸不停机报警", "052 公共警告报警", "053 保留", _
         "054 电池电压过高", "055 电池电压过低", "056 充电失败", "057 同步指示输出", "058 保留", "059 ECU钥匙开关", "060 ECU警告报警", "061 ECU停机报警", "062 ECU通信失败", _
         "063 保留", "064 保留", "065 保留", "066 保留", "067 保留", "068 保留", _
         "069 输入口1有效", "070 输入口2有效", "071 输入口3有效", "072 输入口4有效", "073 输入口5有效", "074 输入口6有效", "075 输入口7有效", "076 保留", "077 保留", "078 保留", "079 保留", _
         "080 保留", "081 保留", "082 保留", "083 保留", "084 保留", "085 保留", "086 保留", "087 保留", "088 保留", "089 保留", _
         "090 保留", "091 保留", "092 保留", "093 保留", "094 保留", "095 保留", "096 保留", "097 保留", "098 保留", "099 紧急停机报警", _
         "100 起动失败报警", "101 停机失败警告", "102 欠速警告", "103 欠速停机", "104 超速警告", "105 超速停机报警", "106 保留", "107 保留", "108 保留", "109 发电过频警告", "110 发电过频停机", _
         "111 发电过压警告", "112 发电过压停机", "113 发电欠频警告", "114 发电欠频停机", "115 发电欠压警告", "116 发电欠压停机", "117 发电缺相", "118 发电逆相序", "119 保留", "120 过功率报警", _
         "121 保留", "122 逆功率", "123 过流报警", "124 保留", "125 无市电", "126 市电过频", "127 市电过压", "128 市电欠频", "129 市电欠压", "130 市电相序错误", _
         "131 市电缺相", "132 保留", "133 保留", "134 保留", "135 保留", "136 保留", "137 保留", "138 保留", "139 高温度警告", "140 低温度警告", _
         "141 高温度停机报警", "142 保留", "143 低油压警告", "144 低油压停机", "145 油压传感器开路", "146 保留", "147 低燃油位", "148 保留", "149 保留", "150 编程传感器1高警告", _
         "151 编程传感器1低警告", "152 编程传感器1高停机", "153 编程传感器1低停机", "154 编程传感器2高警告", "155 编程传感器2低警告", "156 编程传感器2高停机", "157 编程传感器2低停机", _
         "158 保留", "159 保留", "160 保留", "161 保留", "162 保留", "163 保留", "164 保留", "165 保留", "166 保留", "167 保留", "168 保留", "169 保留",
         "170 保留", "171 保留", "172 保留", "173 保留", "174 保留", "175 保留", "176 保留", "177 保留", "178 保留", "179 保留", "180 保留", "181 保留",
         "182 保留", "183 保留", "184 保留", "185 保留", "186 保留", "187 保留", "188 保留", "189 保留", "190 保留", "191 保留", "192 保留", "193 保留",
         "194 保留", "195 保留", "196 保留", "197 保留", "198 保留", "199 保留", "200 保留", "201 保留", "202 保留", "203 保留", "204 保留", "205 保留", "206 保留", "207 保留", _
         "208 保留", "209 保留", "210 保留", "211 保留", "212 保留", "213 保留", "214 保留", "215 保留", "216 保留", "217 保留", "218 保留",
         "219 保留", "220 保留", "221 保留", "222 保留", "223 保留", "224 保留", "225 保留", "226 保留", "227 保留", "228 保留", "229 保留",
         "230 系统在停机模式", "231 系统在手动模式", "232 保留", "233 系统在自动模式", "234 发电带载指示", "235 市电带载指示", "236 保留", "237 保留", "238 保留", "239 保留"}
    ''' <summary>
    ''' 240 entries, 000-239, with a three-digit leading number equal to the index. Long runs of
    ''' reserved rows keep later functions such as 099 emergency stop and 230-235 mode and load
    ''' indications at fixed codes. Some lines end with a bare comma instead of " _"; VB continues a
    ''' statement after a comma either way.
    ''' </summary>
    Public ReadOnly Output_S_TW() As String = _
         {"000 未使用", "001 自定義時間段輸出1", "002 自定義時間段輸出2", "003 自定義時間段輸出3", "004 自定義時間段輸出4", "005 自定義時間段輸出5", "006 自定義時間段輸出6", _
         "007 自定義輸出組合輸出1", "008 自定義輸出組合輸出2", "009 自定義輸出組合輸出3", "010 自定義輸出組合輸出4", "011 自定義輸出組合輸出5", "012 自定義輸出組合輸出6", _
         "013 保留", "014 保留", "015 保留", "016 保留", "017 風門控制", "018 音響報警", "019 百葉窗控制", "020 燃油泵控制", "021 加熱器控制", "022 冷卻器控制", "023 預供燃油輸出", _
         "024 發電機充磁輸出", "025 機油預潤滑輸出", "026 遠程通信控制", "027 保留", "028 保留", "029 發電合閘輸出", "030 發電分閘輸出", "031 市電合閘輸出", "032 市電分閘輸出", _
         "033 起動繼電器輸出", "034 燃油繼電器輸出", "035 怠速控制", "036 升速輸出", "037 降速輸出", "038 得電停機控制", _
         "039 脈衝降速輸出", "040 ECU停機", "041 ECU電源", "042 脈衝升速輸出", "043 起動成功輸出", "044 發電正常輸出", "045 發電有效", _
         "046 市電正常輸出", "047 全速輸出", "048 公共報警", "049 公共跳閘停機報警", "050 公共停機報警", "051 公共跳閘不停機報警", "052 公共警告報警", "053 保留", _
         "054 電池電壓過高", "055 電池電壓過低", "056 充電失敗", "057 同步指示輸出", "058 保留", "059 ECU鑰匙開關", "060 ECU警告報警", "061 ECU停機報警", "062 ECU通信失敗", _
         "063 保留", "064 保留", "065 保留", "066 保留", "067 保留", "068 保留", _
         "069 輸入口1有效", "070 輸入口2有效", "071 輸入口3有效", "072 輸入口4有效", "073 輸入口5有效", "074 輸入口6有效", "075 輸入口7有效", "076 保留", "077 保留", "078 保留", "079 保留", _
         "080 保留", "081 保留", "082 保留", "083 保留", "084 保留", "085 保留", "086 保留", "087 保留", "088 保留", "089 保留", _
         "090 保留", "091 保留", "092 保留", "093 保留", "094 保留", "095 保留", "096 保留", "097 保留", "098 保留", "099 緊急停機報警", _
         "100 起動失敗報警", "101 停機失敗警告", "102 欠速警告", "103 欠速停機", "104 超速警告", "105 超速停機報警", "106 保留", "107 保留", "108 保留", "109 發電過頻警告", "110 發電過頻停機", _
         "111 發電過壓警告", "112 發電過壓停機", "113 發電欠頻警告", "114 發電欠頻停機", "115 發電欠壓警告", "116 發電欠壓停機", "117 發電缺相", "118 發電逆相序", "119 保留", "120 過功率報警", _
         "121 保留", "122 逆功率", "123 過流報警", "124 保留", "125 無市電", "126 市電過頻", "127 市電過壓", "128 市電欠頻", "129 市電欠壓", "130 市電相序錯誤",
             "131 市電缺相", "132 保留", "133 保留", "134 保留", "135 保留", "136 保留", "137 保留", "138 保留", "139 高溫度警告", "140 低溫度警告", _
         "141 高溫度停機報警", "142 保留", "143 低油壓警告", "144 低油壓停機", "145 油壓傳感器開路", "146 保留", "147 低燃油位", "148 保留", "149 保留", "150 編程傳感器1高警告", _
         "151 編程傳感器1低警告", "152 編程傳感器1高停機", "153 編程傳感器1低停機", "154 編程傳感器2高警告", "155 編程傳感器2低警告", "156 編程傳感器2高停機", "157 編程傳感器2低停機", _
         "158 保留", "159 保留", "160 保留", "161 保留", "162 保留", "163 保留", "164 保留", "165 保留", "166 保留", "167 保留", "168 保留", "169 保留",
         "170 保留", "171 保留", "172 保留", "173 保留", "174 保留", "175 保留", "176 保留", "177 保留", "178 保留", "179 保留", "180 保留", "181 保留",
         "182 保留", "183 保留", "184 保留", "185 保留", "186 保留", "187 保留", "188 保留", "189 保留", "190 保留", "191 保留", "192 保留", "193 保留",
         "194 保留", "195 保留", "196 保留", "197 保留", "198 保留", "199 保留", "200 保留", "201 保留", "202 保留", "203 保留", "204 保留", "205 保留", "206 保留", "207 保留", _
         "208 保留", "209 保留", "210 保留", "211 保留", "212 保留", "213 保留", "214 保留", "215 保留", "216 保留", "217 保留", "218 保留",
         "219 保留", "220 保留", "221 保留", "222 保留", "223 保留", "224 保留", "225 保留", "226 保留", "227 保留", "228 保留", "229 保留",
         "230 系統在停機模式", "231 系統在手動模式", "232 保留", "233 系統在自動模式", "234 發電帶載指示", "235 市電帶載指示", "236 保留", "237 保留", "238 保留", "239 保留"}


    ''' <summary>
    ''' Entries 049, 050 and 239 end with a space that the other entries lack, so trimmed and
    ''' untrimmed text differ there. Some names are shorter than the Chinese: 026 "Remote PC Output"
    ''' stands for 远程通信控制, 047 "Loading Speed" for 全速输出 and 147 "Low Level Warn" for 低燃油位. Example:
    ''' function 099 sits at index 99 and reads "099 Emergency Stop".
    ''' </summary>
    Public ReadOnly Output_S_E() As String = _
         {"000 Not Used", "001 Custom Period 1", "002 Custom Period 2", "003 Custom Period 3", "004 Custom Period 4", "005 Custom Period 5", "006 Custom Period 6", _
         "007 Custom Combined 1", "008 Custom Combined 2", "009 Custom Combined 3", "010 Custom Combined 4", "011 Custom Combined 5", "012 Custom Combined 6", _
         "013 Reserved", "014 Reserved", "015 Reserved", "016 Reserved", "017 Air flap", "018 Audible Alarm", "019 Louver Control", "020 Fuel Pump Control", "021 Heater Control", "022 Cooler Control", "023 Pre-fuel", _
         "024 Excite Generator", "025 Pre-lubricate", "026 Remote PC Output", "027 Reserved", "028 Reserved", "029 Close Generator", "030 Open Generator", "031 Close Mains", "032 Open Mains", _
         "033 Crank Relay", "034 Fuel Relay", "035 Idle Control", "036 Raise Speed", "037 Drop Speed", "038 ETS Control", _
         "039 Pulse Drop Speed", "040 ECU Stop", "041 ECU Power", "042 Pulse Raise Speed", "043 Crank Success", "044 Generator OK", "045 Generator Available", _
         "046 Mains OK", "047 Loading Speed", "048 Common Alarm", "049 Common Ele Trip ", "050 Common Shutdown ", "051 Common Trip Alarm", "052 Common Warn Alarm", "053 Reserved", _
         "054 Battery High Volts", "055 Battery Low Volts", "056 Charge Alt Fail", "057 Sync Indication", "058 Reserved", "059 ECU Key Switch", "060 ECU Warn", "061 ECU Shutdown", "062 ECU Com Fail", _
         "063 Reserved", "064 Reserved", "065 Reserved", "066 Reserved", "067 Reserved", "068 Reserved", _
         "069 Aux Input 1 Active", "070 Aux Input 2 Active", "071 Aux Input 3 Active", "072 Aux Input 4 Active", "073 Aux Input 5 Active", _
         "074 Aux Input 6 Active", "075 Aux Input 7 Active", "076 Reserved", "077 Reserved", "078 Reserved", "079 Reserved", _
         "080 Reserved", "081 Reserved", "082 Reserved", "083 Reserved", "084 Reserved", "085 Reserved", "086 Reserved", "087 Reserved", _
         "088 Reserved", "089 Reserved", "090 Reserved", "091 Reserved", "092 Reserved", "093 Reserved", "094 Reserved", "095 Reserved", _
         "096 Reserved", "097 Reserved", "098 Reserved", "099 Emergency Stop", "100 Failed To Start", "101 Failed To Stop", "102 Under Speed Warn", "103 UnderSpeedShutdown", "104 Over Speed Warn", _
         "105 OverSpeedShutdown", "106 Reserved", "107 Reserved", "108 Reserved", "109 Gens OF Warn", "110 Gens OF Shutdown", _
         "111 Gens OV Warn", "112 Gens OV Shutdown", "113 Gens LF Warn", "114 Gens LF Shutdown", "115 Gens LV Warn", "116 Gens LV Shutdown", _
         "117 Gens Loss Of Phase", "118 Gens Reverse Phase", "119 Reserved", "120 Over Power", "121 Reserved", "122 Reverse Power", "123 Over Current", "124 Reserved", "125 Mains Inactive", _
         "126 Mains Over Freq", "127 Mains Over Volt", "128 Mains Under Freq", "129 Mains Under Volt", "130 MainsReversePhase", _
         "131 Mains Loss Phase", "132 Reserved", "133 Reserved", "134 Reserved", "135 Reserved", "136 Reserved", "137 Reserved", "138 Reserved", "139 High Temp Warn", "140 Low Temp Warn", _
         "141 High Temp Shutdown", "142 Reserved", "143 Low OP Warn", "144 Low OP Shutdown", "145 OP Sensor Open", "146 Reserved", "147 Low Level Warn", "148 Reserved", "149 Reserved", "150 Config1 High Warn", _
         "151 Config1 Low Warn", "152 Config1 High Shut", "153 Config1 Low Shut", "154 Config2 High Warn", "155 Config2 Low Warn", "156 Config2 High Shut", "157 Config2 Low Shut", _
         "158 Reserved", "159 Reserved", "160 Reserved", "161 Reserved", "162 Reserved", "163 Reserved", "164 Reserved", "165 Reserved", "166 Reserved", "167 Reserved", "168 Reserved", "169 Reserved",
         "170 Reserved", "171 Reserved", "172 Reserved", "173 Reserved", "174 Reserved", "175 Reserved", "176 Reserved", "177 Reserved", "178 Reserved", "179 Reserved", "180 Reserved", "181 Reserved",
         "182 Reserved", "183 Reserved", "184 Reserved", "185 Reserved", "186 Reserved", "187 Reserved", "188 Reserved", "189 Reserved", "190 Reserved", "191 Reserved", "192 Reserved", "193 Reserved",
         "194 Reserved", "195 Reserved", "196 Reserved", "197 Reserved", "198 Reserved", "199 Reserved", "200 Reserved", "201 Reserved", "202 Reserved", "203 Reserved", "204 Reserved", "205 Reserved", "206 Reserved", "207 Reserved", _
         "208 Reserved", "209 Reserved", "210 Reserved", "211 Reserved", "212 Reserved", "213 Reserved", "214 Reserved", "215 Reserved", "216 Reserved", "217 Reserved", "218 Reserved",
         "219 Reserved", "220 Reserved", "221 Reserved", "222 Reserved", "223 Reserved", "224 Reserved", "225 Reserved", "226 Reserved", "227 Reserved", "228 Reserved", "229 Reserved",
         "230 In Stop Mode", "231 In Manual Mode", "232 Reserved", "233 In Auto Mode", "234 Generator On Load", "235 Mains On Load", "236 Reserved", "237 Reserved", "238 Reserved", "239 Reserved "}

    ''' <summary>
    ''' Output_N keeps the same 240 codes as Output_S, so an index means the same function in both.
    ''' The exceptions are 030, a single open-breaker output here, and 032 and 057, which are
    ''' reserved here.
    ''' </summary>
    Public ReadOnly Output_N_C() As String = _
         {"000 未使用", "001 自定义时间段输出1", "002 自定义时间段输出2", "003 自定义时间段输出3", "004 自定义时间段输出4", "005 自定义时间段输出5", "006 自定义时间段输出6", _
         "007 自定义输出组合输出1", "008 自定义输出组合输出2", "009 自定义输出组合输出3", "010 自定义输出组合输出4", "011 自定义输出组合输出5", "012 自定义输出组合输出6", _
         "013 保留", "014 保留", "015 保留", "016 保留", "017 风门控制", "018 音响报警", "019 百叶窗控制", "020 燃油泵控制", "021 加热器控制", "022 冷却器控制", "023 预供燃油输出", _
         "024 发电机充磁输出", "025 机油预润滑输出", "026 远程通信控制", "027 保留", "028 保留", "029 发电合闸输出", "030 分闸输出", "031 市电合闸输出", "032 保留", _
         "033 起动继电器输出", "034 燃油继电器输出", "035 怠速控制", "036 升速输出", "037 降速输出", "038 得电停机控制", _
         "039 脉冲降速输出", "040 ECU停机", "041 ECU电源", "042 脉冲升速输出", "043 起动成功输出", "044 发电正常输出", "045 发电有效", _
         "046 市电正常输出", "047 全速输出", "048 公共报警", "049 公共跳闸停机报警", "050 公共停机报警", "051 公共跳闸不停机报警", "052 公共警告报警", "053 保留", _
         "054 电池电压过高", "055 电池电压过低", "056 充电失败", "057 保留", "058 保留", "059 ECU钥匙开关", "060 ECU警告报警", "061 ECU停机报警", "062 ECU通信失败", _
         "063 保留", "064 保留", "065 保留", "066 保留", "067 保留", "068 保留", _
         "069 输入口1有效", "070 输入口2有效", "071 输入口3有效", "072 输入口4有效", "073 输入口5有效", "074 输入口6有效", "075 输入口7有效", "076 保留", "077 保留", "078 保留", "079 保留", _
         "080 保留", "081 保留", "082 保留", "083 保留", "084 保留", "085 保留", "086 保留", "087 保留", "088 保留", "089 保留", _
         "090 保留", "091 保留", "092 保留", "093 保留", "094 保留", "095 保留", "096 保留", "097 保留", "098 保留", "099 紧急停机报警", _
         "100 起动失败报警", "101 停机失败警告", "102 欠速警告", "103 欠速停机", "104 超速警告", "105 超速停机报警", "106 保留", "107 保留", "108 保留", "109 发电过频警告", "110 发电过频停机", _
         "111 发电过压警告", "112 发电过压停机", "113 发电欠频警告", "114 发电欠频停机", "115 发电欠压警告", "116 发电欠压停机", "117 发电缺相", "118 发电逆相序", "119 保留", "120 过功率报警", _
         "121 保留", "122 逆功率", "123 过流报警", "124 保留", "125 无市电", "126 市电过频", "127 市电过压", "128 市电欠频", "129 市电欠压", "130 市电相序错误",
         "131 市电缺相", "132 保留", "133 保留", "134 保留", "135 保留", "136 保留", "137 保留", "138 保留", "139 高温度警告", "140 低温度警告", _
         "141 高温度停机报警", "142 保留", "143 低油压警告", "144 低油压停机", "145 油压传感器开路", "146 保留", "147 低燃油位", "148 保留", "149 保留", "150 编程传感器1高警告", _
         "151 编程传感器1低警告", "152 编程传感器1高停机", "153 编程传感器1低停机", "154 编程传感器2高警告", "155 编程传感器2低警告", "156 编程传感器2高停机", "157 编程传感器2低停机", _
         "158 保留", "159 保留", "160 保留", "161 保留", "162 保留", "163 保留", "164 保留", "165 保留", "166 保留", "167 保留", "168 保留", "169 保留",
         "170 保留", "171 保留", "172 保留", "173 保留", "174 保留", "175 保留", "176 保留", "177 保留", "178 保留", "179 保留", "180 保留", "181 保留",
         "182 保留", "183 保留", "184 保留", "185 保留", "186 保留", "187 保留", "188 保留", "189 保留", "190 保留", "191 保留", "192 保留", "193 保留",
         "194 保留", "195 保留", "196 保留", "197 保留", "198 保留", "199 保留", "200 保留", "201 保留", "202 保留", "203 保留", "204 保留", "205 保留", "206 保留", "207 保留", _
         "208 保留", "209 保留", "210 保留", "211 保留", "212 保留", "213 保留", "214 保留", "215 保留", "216 保留", "217 保留", "218 保留",
         "219 保留", "220 保留", "221 保留", "222 保留", "223 保留", "224 保留", "225 保留", "226 保留", "227 保留", "228 保留", "229 保留",
         "230 系统在停机模式", "231 系统在手动模式", "232 保留", "233 系统在自动模式", "234 发电带载指示", "235 市电带载指示", "236 保留", "237 保留", "238 保留", "239 保留"}
    ''' <summary>
    ''' The traditional set has the same three exceptions as Output_N_C: 030 is 分閘輸出, and 032 and
    ''' 057 are 保留. Every other entry matches Output_S_TW at the same index, so 031 市電合閘輸出 and 046
    ''' 市電正常輸出 appear in both sets.
    ''' </summary>
    Public ReadOnly Output_N_TW() As String = _
         {"000 未使用", "001 自定義時間段輸出1", "002 自定義時間段輸出2", "003 自定義時間段輸出3", "004 自定義時間段輸出4", "005 自定義時間段輸出5", "006 自定義時間段輸出6", _
         "007 自定義輸出組合輸出1", "008 自定義輸出組合輸出2", "009 自定義輸出組合輸出3", "010 自定義輸出組合輸出4", "011 自定義輸出組合輸出5", "012 自定義輸出組合輸出6", _
         "013 保留", "014 保留", "015 保留", "016 保留", "017 風門控制", "018 音響報警", "019 百葉窗控制", "020 燃油泵控制", "021 加熱器控制", "022 冷卻器控制", "023 預供燃油輸出", _
         "024 發電機充磁輸出", "025 機油預潤滑輸出", "026 遠程通信控制", "027 保留", "028 保留", "029 發電合閘輸出", "030 分閘輸出", "031 市電合閘輸出", "032 保留", _
         "033 起動繼電器輸出", "034 燃油繼電器輸出", "035 怠速控制", "036 升速輸出", "037 降速輸出", "038 得電停機控制", _
         "039 脈衝降速輸出", "040 ECU停機", "041 ECU電源", "042 脈衝升速輸出", "043 起動成功輸出", "044 發電正常輸出", "045 發電有效", _
         "046 市電正常輸出", "047 全速輸出", "048 公共報警", "049 公共跳閘停機報警", "050 公共停機報警", "051 公共跳閘不停機報警", "052 公共警告報警", "053 保留", _
         "054 電池電壓過高", "055 電池電壓過低", "056 充電失敗", "057 保留", "058 保留", "059 ECU鑰匙開關", "060 ECU警告報警", "061 ECU停機報警", "062 ECU通信失敗", _
         "063 保留", "064 保留", "065 保留", "066 保留", "067 保留", "068 保留", _
         "069 輸入口1有效", "070 輸入口2有效", "071 輸入口3有效", "072 輸入口4有效", "073 輸入口5有效", "074 輸入口6有效", "075 輸入口7有效", "076 保留", "077 保留", "078 保留", "079 保留", _
         "080 保留", "081 保留", "082 保留", "083 保留", "084 保留", "085 保留", "086 保留", "087 保留", "088 保留", "089 保留", _
         "090 保留", "091 保留", "092 保留", "093 保留", "094 保留", "095 保留", "096 保留", "097 保留", "098 保留", "099 緊急停機報警", _
         "100 起動失敗報警", "101 停機失敗警告", "102 欠速警告", "103 欠速停機", "104 超速警告", "105 超速停機報警", "106 保留", "107 保留", "108 保留", "109 發電過頻警告", "110 發電過頻停機", _
         "111 發電過壓警告", "112 發電過壓停機", "113 發電欠頻警告", "114 發電欠頻停機", "115 發電欠壓警告", "116 發電欠壓停機", "117 發電缺相", "118 發電逆相序", "119 保留", "120 過功率報警", _
         "121 保留", "122 逆功率", "123 過流報警", "124 保留", "125 無市電", "126 市電過頻", "127 市電過壓", "128 市電欠頻", "129 市電欠壓", "130 市電相序錯誤",
         "131 市電缺相", "132 保留", "133 保留", "134 保留", "135 保留", "136 保留", "137 保留", "138 保留", "139 高溫度警告", "140 低溫度警告", _
         "141 高溫度停機報警", "142 保留", "143 低油壓警告", "144 低油壓停機", "145 油壓傳感器開路", "146 保留", "147 低燃油位", "148 保留", "149 保留", "150 編程傳感器1高警告", _
         "151 編程傳感器1低警告", "152 編程傳感器1高停機", "153 編程傳感器1低停機", "154 編程傳感器2高警告", "155 編程傳感器2低警告", "156 編程傳感器2高停機", "157 編程傳感器2低停機", _
         "158 保留", "159 保留", "160 保留", "161 保留", "162 保留", "163 保留", "164 保留", "165 保留", "166 保留", "167 保留", "168 保留", "169 保留",
         "170 保留", "171 保留", "172 保留", "173 保留", "174 保留", "175 保留", "176 保留", "177 保留", "178 保留", "179 保留", "180 保留", "181 保留",
         "182 保留", "183 保留", "184 保留", "185 保留", "186 保留", "187 保留", "188 保留", "189 保留", "190 保留", "191 保留", "192 保留", "193 保留",
         "194 保留", "195 保留", "196 保留", "197 保留", "198 保留", "199 保留", "200 保留", "201 保留", "202 保留", "203 保留", "204 保留", "205 保留", "206 保留", "207 保留", _
         "208 保留", "209 保留", "210 保留", "211 保留", "212 保留", "213 保留", "214 保留", "215 保留", "216 保留", "217 保留", "218 保留",
         "219 保留", "220 保留", "221 保留", "222 保留", "223 保留", "224 保留", "225 保留", "226 保留", "227 保留", "228 保留", "229 保留",
         "230 系統在停機模式", "231 系統在手動模式", "232 保留", "233 系統在自動模式", "234 發電帶載指示", "235 市電帶載指示", "236 保留", "237 保留", "238 保留", "239 保留"}

    ''' <summary>
    ''' English 030 reads "Open Breaker", and 032 and 057 read "Reserved". Entries 150-157 end with
    ''' a space here but not in Output_S_E, and 049, 050 and 239 end with one in both. Comparing the
    ''' two English sets by text at those indexes needs a Trim.
    ''' </summary>
    Public ReadOnly Output_N_E() As String = _
         {"000 Not Used", "001 Custom Period 1", "002 Custom Period 2", "003 Custom Period 3", "004 Custom Period 4", "005 Custom Period 5", "006 Custom Period 6", _
         "007 Custom Combined 1", "008 Custom Combined 2", "009 Custom Combined 3", "010 Custom Combined 4", "011 Custom Combined 5", "012 Custom Combined 6", _
         "013 Reserved", "014 Reserved", "015 Reserved", "016 Reserved", "017 Air flap", "018 Audible Alarm", "019 Louver Control", "020 Fuel Pump Control", "021 Heater Control", "022 Cooler Control", "023 Pre-fuel", _
         "024 Excite Generator", "025 Pre-lubricate", "026 Remote PC Output", "027 Reserved", "028 Reserved", "029 Close Generator", "030 Open Breaker", "031 Close Mains", "032 Reserved", _
         "033 Crank Relay", "034 Fuel Relay", "035 Idle Control", "036 Raise Speed", "037 Drop Speed", "038 ETS Control", _
         "039 Pulse Drop Speed", "040 ECU Stop", "041 ECU Power", "042 Pulse Raise Speed", "043 Crank Success", "044 Generator OK", "045 Generator Available", _
         "046 Mains OK", "047 Loading Speed", "048 Common Alarm", "049 Common Ele Trip ", "050 Common Shutdown ", "051 Common Trip Alarm", "052 Common Warn Alarm", "053 Reserved", _
         "054 Battery High Volts", "055 Battery Low Volts", "056 Charge Alt Fail", "057 Reserved", "058 Reserved", "059 ECU Key Switch", "060 ECU Warn", "061 ECU Shutdown", "062 ECU Com Fail", _
         "063 Reserved", "064 Reserved", "065 Reserved", "066 Reserved", "067 Reserved", "068 Reserved", _
         "069 Aux Input 1 Active", "070 Aux Input 2 Active", "071 Aux Input 3 Active", "072 Aux Input 4 Active", "073 Aux Input 5 Active", _
         "074 Aux Input 6 Active", "075 Aux Input 7 Active", "076 Reserved", "077 Reserved", "078 Reserved", "079 Reserved", _
         "080 Reserved", "081 Reserved", "082 Reserved", "083 Reserved", "084 Reserved", "085 Reserved", "086 Reserved", "087 Reserved", _
         "088 Reserved", "089 Reserved", "090 Reserved", "091 Reserved", "092 Reserved", "093 Reserved", "094 Reserved", "095 Reserved", _
         "096 Reserved", "097 Reserved", "098 Reserved", "099 Emergency Stop", "100 Failed To Start", "101 Failed To Stop", "102 Under Speed Warn", "103 UnderSpeedShutdown", "104 Over Speed Warn", _
         "105 OverSpeedShutdown", "106 Reserved", "107 Reserved", "108 Reserved", "109 Gens OF Warn", "110 Gens OF Shutdown", _
         "111 Gens OV Warn", "112 Gens OV Shutdown", "113 Gens LF Warn", "114 Gens LF Shutdown", "115 Gens LV Warn", "116 Gens LV Shutdown", _
         "117 Gens Loss Of Phase", "118 Gens Reverse Phase", "119 Reserved", "120 Over Power", "121 Reserved", "122 Reverse Power", "123 Over Current", "124 Reserved", "125 Mains Inactive", _
         "126 Mains Over Freq", "127 Mains Over Volt", "128 Mains Under Freq", "129 Mains Under Volt", "130 MainsReversePhase", _
         "131 Mains Loss Phase", "132 Reserved", "133 Reserved", "134 Reserved", "135 Reserved", "136 Reserved", "137 Reserved", "138 Reserved", "139 High Temp Warn", "140 Low Temp Warn", _
         "141 High Temp Shutdown", "142 Reserved", "143 Low OP Warn", "144 Low OP Shutdown", "145 OP Sensor Open", "146 Reserved", "147 Low Level Warn", "148 Reserved", "149 Reserved", "150 Config1 High Warn ", _
         "151 Config1 Low Warn ", "152 Config1 High Shut ", "153 Config1 Low Shut ", "154 Config2 High Warn ", "155 Config2 Low Warn ", "156 Config2 High Shut ", "157 Config2 Low Shut ", _
          "158 Reserved", "159 Reserved", "160 Reserved", "161 Reserved", "162 Reserved", "163 Reserved", "164 Reserved", "165 Reserved", "166 Reserved", "167 Reserved", "168 Reserved", "169 Reserved",
         "170 Reserved", "171 Reserved", "172 Reserved", "173 Reserved", "174 Reserved", "175 Reserved", "176 Reserved", "177 Reserved", "178 Reserved", "179 Reserved", "180 Reserved", "181 Reserved",
         "182 Reserved", "183 Reserved", "184 Reserved", "185 Reserved", "186 Reserved", "187 Reserved", "188 Reserved", "189 Reserved", "190 Reserved", "191 Reserved", "192 Reserved", "193 Reserved",
         "194 Reserved", "195 Reserved", "196 Reserved", "197 Reserved", "198 Reserved", "199 Reserved", "200 Reserved", "201 Reserved", "202 Reserved", "203 Reserved", "204 Reserved", "205 Reserved", "206 Reserved", "207 Reserved", _
         "208 Reserved", "209 Reserved", "210 Reserved", "211 Reserved", "212 Reserved", "213 Reserved", "214 Reserved", "215 Reserved", "216 Reserved", "217 Reserved", "218 Reserved", _
         "219 Reserved", "220 Reserved", "221 Reserved", "222 Reserved", "223 Reserved", "224 Reserved", "225 Reserved", "226 Reserved", "227 Reserved", "228 Reserved", "229 Reserved", _
         "230 In Stop Mode", "231 In Manual Mode", "232 Reserved", "233 In Auto Mode", "234 Generator On Load", "235 Mains On Load", "236 Reserved", "237 Reserved", "238 Reserved", "239 Reserved "}


    '数字量输出的设置
    Public ReadOnly OutputType_C() As String = {"常开输出", "常闭输出"}
    ''' <summary>
    ''' 0 normally open output, 1 normally closed output.
    ''' </summary>
    Public ReadOnly OutputType_TW() As String = {"常開輸出", "常閉輸出"}
    ''' <summary>
    ''' English gives only "Open" for the normally open output (0) and "Close" for the normally
    ''' closed one (1). The index order is the same as in OutputType_C.
    ''' </summary>
    Public ReadOnly OutputType_E() As String = {"Open", "Close"}

    ''' <summary>
    ''' Index 0 closes the contact while the function is inactive, and index 1 while it is active.
    ''' Av_C, Av_TW and Av_E hold two entries each, in that order.
    ''' </summary>
    Public ReadOnly Av_C() As String = {"无效时闭合", "有效时闭合"}
    ''' <summary>
    ''' The same two states in traditional spelling: 無效時閉合 at 0 and 有效時閉合 at 1.
    ''' </summary>
    Public ReadOnly Av_TW() As String = {"無效時閉合", "有效時閉合"}
    ''' <summary>
    ''' "Invalid" and "Valid" name only the state in which the contact closes; the closing itself is
    ''' left out of the English. Index 0 still means the contact is closed while the function is
    ''' inactive.
    ''' </summary>
    Public ReadOnly Av_E() As String = {"Invalid", "Valid"}

    ''' <summary>
    ''' The off-load/on-load pair also appears inside longer texts. StartEvent lists off load first,
    ''' as here (3 before 4, 7 before 8), while Input_10 and Input_20 put on load first, at 28, and
    ''' off load at 29, so an index cannot be carried between these tables.
    ''' </summary>
    Public ReadOnly DaiZai_C() As String = {"不带载", "带载"}
    ''' <summary>
    ''' 0 off load, 1 on load.
    ''' </summary>
    Public ReadOnly DaiZai_TW() As String = {"不帶載", "帶載"}
    ''' <summary>
    ''' English "Off Load" is 0 and "On Load" is 1. The same words end Input_10_E entries 28,
    ''' "Remote Start On Load", and 29, "Remote Start Off Load".
    ''' </summary>
    Public ReadOnly DaiZai_E() As String = {"Off Load", "On Load"}

    ''' <summary>
    ''' Four schedule periods; 3, 自定义每周 (custom weekly), is the only choice Cycle_Stop does not
    ''' have.
    ''' </summary>
    Public ReadOnly Cycle_C() As String = _
      {"每月", "每周", "每天", "自定义每周"}
    ''' <summary>
    ''' 0 monthly, 1 weekly, 2 daily, 3 custom weekly.
    ''' </summary>
    Public ReadOnly Cycle_TW() As String = _
      {"每月", "每周", "每天", "自定義每周"}
    ''' <summary>
    ''' English "Custom Weekly" is at 3. A value of 3 is valid here but past the end of Cycle_Stop,
    ''' where only 0-2 exist.
    ''' </summary>
    Public ReadOnly Cycle_E() As String = _
      {"Monthly", "Weekly", "Daily", "Custom Weekly"}

    ''' <summary>
    ''' Cycle_Stop is Cycle without the custom weekly choice, so indexes 0-2 mean the same in both.
    ''' </summary>
    Public ReadOnly Cycle_Stop_C() As String = _
      {"每月", "每周", "每天"}
    ''' <summary>
    ''' Cycle_Stop_TW holds the same strings as Cycle_Stop_C, since 每月, 每周 and 每天 are written alike
    ''' in both scripts.
    ''' </summary>
    Public ReadOnly Cycle_Stop_TW() As String = _
      {"每月", "每周", "每天"}
    ''' <summary>
    ''' English "Monthly" at 0, "Weekly" at 1 and "Daily" at 2: the first three entries of Cycle_E,
    ''' word for word.
    ''' </summary>
    Public ReadOnly Cycle_Stop_E() As String = _
      {"Monthly", "Weekly", "Daily"}

    ''' <summary>
    ''' Sunday comes first, the same order as System.DayOfWeek where Sunday is 0, so a DayOfWeek
    ''' value cast to Integer indexes this list directly.
    ''' </summary>
    Public ReadOnly Week_C() As String = _
      {"星期日", "星期一", "星期二", "星期三", "星期四", "星期五", "星期六"}
    ''' <summary>
    ''' Week_TW repeats the Week_C strings, since 星期 and the day numerals are written alike in both
    ''' scripts.
    ''' </summary>
    Public ReadOnly Week_TW() As String = _
     {"星期日", "星期一", "星期二", "星期三", "星期四", "星期五", "星期六"}
    ''' <summary>
    ''' Worked example: DayOfWeek.Wednesday is 3, and index 3 gives "Wednesday" here and 星期三 in the
    ''' Chinese sets. Saturday is 6, the last index.
    ''' </summary>
    Public ReadOnly Week_E() As String = _
     {"Sunday", "Monday", "Tuesday", "Wednesday", "Thursday", "Friday", "Saturday"}

    ''' <summary>
    ''' Index is day of month minus 1 (index 0 is the 1st, index 30 the 31st). All 31 days are
    ''' listed whatever the month's length.
    ''' </summary>
    Public ReadOnly Day_C() As String = _
      {"1号", "2号", "3号", "4号", "5号", "6号", "7号", "8号", "9号", "10号", "11号", "12号", "13号", "14号", "15号",
       "16号", "17号", "18号", "19号", "20号", "21号", "22号", "23号", "24号", "25号", "26号", "27号", "28号", "29号",
       "30号", "31号"}
    ''' <summary>
    ''' The traditional day names use 號 where Day_C uses 号. Day 15 is index 14: "15號" here, "15号" in
    ''' Day_C and "15th" in Day_E.
    ''' </summary>
    Public ReadOnly Day_TW() As String = _
     {"1號", "2號", "3號", "4號", "5號", "6號", "7號", "8號", "9號", "10號", "11號", "12號", "13號", "14號", "15號",
      "16號", "17號", "18號", "19號", "20號", "21號", "22號", "23號", "24號", "25號", "26號", "27號", "28號", "29號",
      "30號", "31號"}
    ''' <summary>
    ''' Ordinal suffixes follow English rules: 1st, 2nd, 3rd, 21st-23rd and 31st, while 11th-13th
    ''' take "th".
    ''' </summary>
    Public ReadOnly Day_E() As String = _
   {"1st", "2nd", "3rd", "4th", "5th", "6th", "7th", "8th", "9th", "10th", "11th", "12th", "13th", "14th", "15th",
    "16th", "17th", "18th", "19th", "20th", "21st", "22nd", "23rd", "24th", "25th", "26th", "27th", "28th", "29th",
    "30th", "31st"}

    ''' <summary>
    ''' Index is month minus 1 (index 0 January, 11 December). This set is declared in C, E, TW
    ''' order, unlike the others; the order of declaration does not change the lookup.
    ''' </summary>
    Public ReadOnly Str_Month_C() As String = _
    {"1月", "2月", "3月", "4月", "5月", "6月", "7月", "8月", "9月", "10月", "11月", "12月"}
    ''' <summary>
    ''' English month names, one per index; month 9 is index 8, "September".
    ''' </summary>
    Public ReadOnly Str_Month_E() As String = _
        {"January", "February", "March", "April", "May", "June", _
         "July", "August", "September", "October", "November", "December"}
    ''' <summary>
    ''' Str_Month_TW holds the same twelve strings as Str_Month_C, since 月 and the digits are
    ''' written alike in both scripts.
    ''' </summary>
    Public ReadOnly Str_Month_TW() As String = _
        {"1月", "2月", "3月", "4月", "5月", "6月", "7月", "8月", "9月", "10月", "11月", "12月"}

    '时间单位设置
    Public ReadOnly TimeType_C() As String = _
      {"运行时间", "日期"}
    ''' <summary>
    ''' 0 counts maintenance by running time, 1 by calendar date.
    ''' </summary>
    Public ReadOnly TimeType_E() As String = _
      {"Running Time", "Date"}
    ''' <summary>
    ''' TimeType_TW is declared after TimeType_E, as Str_Month is. It holds the same two positions:
    ''' 運行時間 at 0 and 日期 at 1.
    ''' </summary>
    Public ReadOnly TimeType_TW() As String = _
          {"運行時間", "日期"}

    ''' <summary>
    ''' Maintenance_Action (3 entries), Load_Action (4) and Action (5) each extend the previous list
    ''' by appending, so an index means the same action in all three: 0 warn, 1 shutdown, 2 trip and
    ''' stop, 3 trip without stop, 4 indication. A value valid for Action may be past the end of the
    ''' shorter two.
    ''' </summary>
    Public ReadOnly Maintenance_Action_C() As String = _
      {"警告", "报警停机", "跳闸停机"}
    ''' <summary>
    ''' Three actions in traditional script. 跳閘停機 at 2 is the trip-and-stop entry that Load_Action
    ''' and Action also hold at 2.
    ''' </summary>
    Public ReadOnly Maintenance_Action_TW() As String = _
      {"警告", "報警停機", "跳閘停機"}
    ''' <summary>
    ''' English index 2 is "ELE Trip". The same text sits at index 2 of Load_Action_E and Action_E,
    ''' which begin with this very list.
    ''' </summary>
    Public ReadOnly Maintenance_Action_E() As String = _
      {"Warn", "Shutdown", "ELE Trip"}

    ''' <summary>
    ''' Load_Action_C adds 跳闸不停机 at 3 to the Maintenance_Action list. A value of 3 reads here and in
    ''' Action_C, but indexing Maintenance_Action_C with 3 raises IndexOutOfRangeException.
    ''' </summary>
    Public ReadOnly Load_Action_C() As String = _
      {"警告", "报警停机", "跳闸停机", "跳闸不停机"}
    ''' <summary>
    ''' The traditional load actions hold the same four positions, with 跳閘不停機 at 3.
    ''' </summary>
    Public ReadOnly Load_Action_TW() As String = _
      {"警告", "報警停機", "跳閘停機", "跳閘不停機"}
    ''' <summary>
    ''' English has "ELE Trip" at 2 and "Trip" at 3. The two texts differ only by the "ELE" prefix,
    ''' so a text match on "Trip" alone finds both.
    ''' </summary>
    Public ReadOnly Load_Action_E() As String = _
      {"Warn", "Shutdown", "ELE Trip", "Trip"}

    ''' <summary>
    ''' Action_C is the longest of the three action lists; 指示 at 4 is the one entry neither shorter
    ''' list holds. From index 2 on it differs from Sensor_Action_C: 2 is 跳闸停机 here but 无 there.
    ''' </summary>
    Public ReadOnly Action_C() As String = _
      {"警告", "报警停机", "跳闸停机", "跳闸不停机", "指示"}
    ''' <summary>
    ''' The traditional full action list has five entries in the same order as Action_C.
    ''' </summary>
    Public ReadOnly Action_TW() As String = _
      {"警告", "報警停機", "跳閘停機", "跳閘不停機", "指示"}
    ''' <summary>
    ''' English "Indication" is at 4. A stored value of 4 has text only in this table, since the
    ''' other two action lists end at index 2 and 3.
    ''' </summary>
    Public ReadOnly Action_E() As String = _
      {"Warn", "Shutdown", "ELE Trip", "Trip", "Indication"}

    ''' <summary>
    ''' 0 standby ("Obey"), 1 master.
    ''' </summary>
    Public ReadOnly Master_Obey_C() As String = _
      {"备机", "主机"}
    ''' <summary>
    ''' The traditional pair is 備機 at 0 and 主機 at 1.
    ''' </summary>
    Public ReadOnly Master_Obey_TW() As String = _
      {"備機", "主機"}
    ''' <summary>
    ''' English calls the standby unit "Obey", while StartEvent_E uses "Slave" at index 13 for
    ''' 备机循环开机. The two tables use different English words for 备机.
    ''' </summary>
    Public ReadOnly Master_Obey_E() As String = _
      {"Obey", "Master"}

    '消息提示
    Public ReadOnly info_Text_C() As String = _
     {"通讯失败!", _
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
      "通讯已连接，是否读取配置?", _
      "只能放置半行", _
      "请输入站点名称!", _
      "是否恢复字库?", _
      "只能通过USB连接写入", _
      "被其它机器锁定中,是否解锁?", _
       "读数据成功!", _
        "写数据成功!", _
      "请先读一次配置!", _
      "检验失败", _
      "请选择打印机"}

    ''' <summary>
    ''' info_Text holds 82 messages per language (0-81), looked up by position, so a message
    ''' inserted anywhere but the end moves every later one. Entries 15-17 are padded with spaces
    ''' and those spaces are part of the text. Entries 25 and 26 are sentence fragments, not
    ''' standalone messages.
    ''' </summary>
    Public ReadOnly info_Text_TW() As String = _
       {"通訊失敗!", _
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
      "通訊已連接，是否讀取配置?", _
      "只能放置半行", _
      "請輸入站點名稱!", _
      "是否恢復字庫?", _
      "只能通過USB連接寫入", _
      "被其它機器鎖定中,是否解鎖?", _
       "讀數據成功!", _
        "寫數據成功!", _
       "請先讀一次配置!", _
        "檢驗失敗", _
        "請選擇打印機"}

    ''' <summary>
    ''' vbCrLf inside an entry forces a line break at a fixed place. The English text breaks at
    ''' other points than the Chinese, and some entries break only in English, but each entry stays
    ''' at the same index.
    ''' </summary>
    Public ReadOnly info_Text_E() As String = _
         {"The communication failure!", _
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
      "Communication has been connected." & vbCrLf & "Read the configuration or not?", _
      "Only half line text can be placed!", _
      "Please input site name!", _
      "Restore the character database or not?", _
      "Only can be written in via USB connection.", _
      "Locking by other devices,should unlock it?", _
       "Read configuration completed!", _
       "The data writes to complete!", _
      "Read the configuration first!", _
      "Check Failure", _
      "Please select printer"}

    '7220S 控制器配置
    '默认关机报警配置
    Public ReadOnly EventShutDown_C() As String = _
        {"紧急停机报警", "超速报警停机", "欠速报警停机", "速度信号丢失报警", "发电过频报警停机", "发电欠频停机", "发电过压停机", "发电欠压停机", "起动失败报警", "发电过流停机", "维护时间到报警停机", _
        "ECU报警停机", "逆功率报警停机", "过功率报警停机", "温度高输入报警停机", "油压低输入报警停机", "ECU通信失败报警停机", "液位低输入报警停机", "同步失败报警停机", "发电相序错误报警停机", "保留", "保留", "保留", "保留", _
        "温度传感器开路", "温度高报警停机", "温度低报警停机", "保留", "油压传感器开路", "油压高报警停机", "油压低报警停机", "保留", "液位传感器开路", "液位高报警停机", "液位低报警停机", "保留", _
        "可编程传感器1开路", "可编程1高报警停机", "可编程1低报警停机", "保留", "可编程传感器2开路", "可编程2高报警停机", "可编程2低报警停机", "保留", "可编程传感器3开路", "可编程3高报警停机", "可编程3低报警停机", "保留", _
        "输入模块1传感器1开路", "模块1传感器1高报警停机", "模块1传感器1低报警停机", "保留", "输入模块1传感器2开路", "模块1传感器2高报警停机", "模块1传感器2低报警停机", "保留", "输入模块1传感器3开路", "模块1传感器3高报警停机", "模块1传感器3低报警停机", "保留", _
        "输入模块1传感器4开路", "模块1传感器4高报警停机", "模块1传感器4低报警停机", "保留", "输入模块2传感器1开路", "模块2传感器1高报警停机", "模块2传感器1低报警停机", "保留", "输入模块2传感器2开路", "模块2传感器2高报警停机", "模块2传感器2低报警停机", "保留", _
        "输入模块2传感器3开路", "模块2传感器3高报警停机", "模块2传感器3低报警停机", "保留", "输入模块2传感器4开路", "模块2传感器4高报警停机", "模块2传感器4低报警停机", "保留", "输入模块3传感器1开路", "模块3传感器1高报警停机", "模块3传感器1低报警停机", "保留", _
        "输入模块3传感器2开路", "模块3传感器2高报警停机", "模块3传感器2低报警停机", "保留", "输入模块3传感器3开路", "模块3传感器3高报警停机", "模块3传感器3低报警停机", "保留", "输入模块3传感器4开路", "模块3传感器4高报警停机", "模块3传感器4低报警停机", "保留", _
        "输入模块4传感器1开路", "模块4传感器1高报警停机", "模块4传感器1低报警停机", "保留", "输入模块4传感器2开路", "模块4传感器2高报警停机", "模块4传感器2低报警停机", "保留", "模块4传感器3开路", "模块4传感器3高报警停机", "模块4传感器3低报警停机", "保留", _
        "输入模块4传感器4开路", "模块4传感器4高报警停机", "模块4传感器4低报警停机", "保留", "输入口1停机", "输入口2停机", "输入口3停机", "输入口4停机", "输入口5停机", "输入口6停机", "输入口7停机", "输入口8停机", "输入口9停机", "输入口10停机", "输入口11停机", "输入口12停机", _
        "保留", "保留", "保留", "保留", "输入模块1口1报警停机", "输入模块1口2报警停机", "输入模块1口3报警停机", "输入模块1口4报警停机", "输入模块2口1报警停机", "输入模块2口2报警停机", "输入模块2口3报警停机", "输入模块2口4报警停机", _
        "输入模块3口1报警停机", "输入模块3口2报警停机", "输入模块3口3报警停机", "输入模块3口4报警停机", "输入模块4口1报警停机", "输入模块4口2报警停机", "输入模块4口3报警停机", "输入模块4口4报警停机", "GSM通信失败报警停机", "输入1通信失败报警停机", "输入2通信失败报警停机", "输入3通信失败报警停机", _
        "输入4通信失败报警停机", "输出1通信失败报警停机", "输出2通信失败报警停机", "输出3通信失败报警停机", "输出4通信失败报警停机", "输出5通信失败报警停机", "输出6通信失败报警停机", "输出7通信失败报警停机", "输出8通信失败报警停机", "输出9通信失败报警停机", "输出10通信失败报警停机", "显示1通信失败报警停机", _
        "显示2通信失败报警停机", "显示3通信失败报警停机", "显示4通信失败报警停机", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留"}
    ''' <summary>
    ''' Each EventShutDown array holds 176 entries in the same positions. 0-19 are general shutdowns
    ''' and 20-23 are reserved. From 24 the sensors come in groups of four (open circuit, high, low,
    ''' reserved): temperature at 24, pressure at 28, level at 32, programmable sensors 1-3 at 36,
    ''' 40 and 44. Expansion module m sensor s starts at 48 + 16(m-1) + 4(s-1); module 2 sensor 3
    ''' starts at 48 + 16 + 8 = 72. Aux inputs 1-12 are 112-123 and 124-127 are reserved. Expansion
    ''' inputs are 128-143 (module m input k at 128 + 4(m-1) + k - 1). Then come GSM at 144,
    ''' input-module comms at 145-148, output-module comms at 149-158, display-module comms at
    ''' 159-162 and reserved slots at 163-175.
    ''' </summary>
    Public ReadOnly EventShutDown_TW() As String = _
        {"緊急停機報警", "超速報警停機", "欠速報警停機", "速度信號丟失報警", "發電過頻報警停機", "發電欠頻停機", "發電過壓停機", "發電欠壓停機", "起動失敗報警", "發電過流停機", "維護時間到報警停機", _
        "ECU報警停機", "逆功率報警停機", "過功率報警停機", "溫度高輸入報警停機", "油壓低輸入報警停機", "ECU通信失敗報警停機", "液位低輸入報警停機", "同步失敗報警停機", "發電相序錯誤報警停機", "保留", "保留", "保留", "保留", _
        "溫度傳感器開路", "溫度高報警停機", "溫度低報警停機", "保留", "油壓傳感器開路", "油壓高報警停機", "油壓低報警停機", "保留", "液位傳感器開路", "液位高報警停機", "液位低報警停機", "保留", _
        "可編程傳感器1開路", "可編程1高報警停機", "可編程1低報警停機", "保留", "可編程傳感器2開路", "可編程2高報警停機", "可編程2低報警停機", "保留", "可編程傳感器3開路", "可編程3高報警停機", "可編程3低報警停機", "保留", _
        "輸入模塊1傳感器1開路", "模塊1傳感器1高報警停機", "模塊1傳感器1低報警停機", "保留", "輸入模塊1傳感器2開路", "模塊1傳感器2高報警停機", "模塊1傳感器2低報警停機", "保留", "輸入模塊1傳感器3開路", "模塊1傳感器3高報警停機", "模塊1傳感器3低報警停機", "保留", _
        "輸入模塊1傳感器4開路", "模塊1傳感器4高報警停機", "模塊1傳感器4低報警停機", "保留", "輸入模塊2傳感器1開路", "模塊2傳感器1高報警停機", "模塊2傳感器1低報警停機", "保留", "輸入模塊2傳感器2開路", "模塊2傳感器2高報警停機", "模塊2傳感器2低報警停機", "保留", _
        "輸入模塊2傳感器3開路", "模塊2傳感器3高報警停機", "模塊2傳感器3低報警停機", "保留", "輸入模塊2傳感器4開路", "模塊2傳感器4高報警停機", "模塊2傳感器4低報警停機", "保留", "輸入模塊3傳感器1開路", "模塊3傳感器1高報警停機", "模塊3傳感器1低報警停機", "保留", _
        "輸入模塊3傳感器2開路", "模塊3傳感器2高報警停機", "模塊3傳感器2低報警停機", "保留", "輸入模塊3傳感器3開路", "模塊3傳感器3高報警停機", "模塊3傳感器3低報警停機", "保留", "輸入模塊3傳感器4開路", "模塊3傳感器4高報警停機", "模塊3傳感器4低報警停機", "保留", _
        "輸入模塊4傳感器1開路", "模塊4傳感器1高報警停機", "模塊4傳感器1低報警停機", "保留", "輸入模塊4傳感器2開路", "模塊4傳感器2高報警停機", "模塊4傳感器2低報警停機", "保留", "模塊4傳感器3開路", "模塊4傳感器3高報警停機", "模塊4傳感器3低報警停機", "保留", _
        "輸入模塊4傳感器4開路", "模塊4傳感器4高報警停機", "模塊4傳感器4低報警停機", "保留", "輸入口1停機", "輸入口2停機", "輸入口3停機", "輸入口4停機", "輸入口5停機", "輸入口6停機", "輸入口7停機", "輸入口8停機", "輸入口9停機", "輸入口10停機", "輸入口11停機", "輸入口12停機", _
        "保留", "保留", "保留", "保留", "輸入模塊1口1報警停機", "輸入模塊1口2報警停機", "輸入模塊1口3報警停機", "輸入模塊1口4報警停機", "輸入模塊2口1報警停機", "輸入模塊2口2報警停機", "輸入模塊2口3報警停機", "輸入模塊2口4報警停機", _
        "輸入模塊3口1報警停機", "輸入模塊3口2報警停機", "輸入模塊3口3報警停機", "輸入模塊3口4報警停機", "輸入模塊4口1報警停機", "輸入模塊4口2報警停機", "輸入模塊4口3報警停機", "輸入模塊4口4報警停機", "GSM通信失敗報警停機", "輸入1通信失敗報警停機", "輸入2通信失敗報警停機", "輸入3通信失敗報警停機", _
        "輸入4通信失敗報警停機", "輸出1通信失敗報警停機", "輸出2通信失敗報警停機", "輸出3通信失敗報警停機", "輸出4通信失敗報警停機", "輸出5通信失敗報警停機", "輸出6通信失敗報警停機", "輸出7通信失敗報警停機", "輸出8通信失敗報警停機", "輸出9通信失敗報警停機", "輸出10通信失敗報警停機", "顯示1通信失敗報警停機", _
        "顯示2通信失敗報警停機", "顯示3通信失敗報警停機", "顯示4通信失敗報警停機", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留"}
    ''' <summary>
    ''' The English lines wrap at other places than the Chinese ones, but each entry keeps the same
    ''' index. Compare the tables by position, not by source line.
    ''' </summary>
    Public ReadOnly EventShutDown_E() As String = _
        {"Emergency Stop", "Over Speed", "Under Speed", "Loss Of Speed", "Over Frequency", "Under Frequency", "Over Voltage", "Under Voltage", "Failed To Start", "Over Current", "Maintenance Over Time", _
        "ECU Shutdown", "Reverse Power Shutdown", "Over Power Shutdown", "Aux High Temp Shutdown", "Aux Low OP Shutdown", "ECU Com Fail Shutdown", "Aux LowLevel Shutdown", "Fail To Sync Shutdown", "Gen Phase Seq Wrong", "Reserved", "Reserved", "Reserved", "Reserved", _
        "Temp Sensor Open", "High Temp Shutdown", "Low Temp Shutdown", "Reserved", "Pressure Sensor Open", "High OP Shutdown", "Low OP Shutdown", "Reserved", "Level Sensor Open", "High Level Shutdown", "Low Level Shutdown", "Reserved", _
        "Config Sensor 1 Open", "Config Sensor 1 High", "Config Sensor 1 Low", "Reserved", "Config Sensor 2 Open", "Config Sensor 2 High", "Config Sensor 2 Low", "Reserved", "Config Sensor 3 Open", "Config Sensor 3 High", "Config Sensor 3 Low", "Reserved", _
            "EXP 1 Sensor 1 Open", "EXP 1 Sensor 1 High", "EXP 1 Sensor 1 Low", "Reserved", "EXP 1 Sensor 2 Open", "EXP 1 Sensor 2 High", "EXP 1 Sensor 2 Low", "Reserved", "EXP 1 Sensor 3 Open", "EXP 1 Sensor 3 High", "EXP 1 Sensor 3 Low", "Reserved", _
            "EXP 1 Sensor 4 Open", "EXP 1 Sensor 4 High", "EXP 1 Sensor 4 Low", "Reserved", "EXP 2 Sensor 1 Open", "EXP 2 Sensor 1 High", "EXP 2 Sensor 1 Low", "Reserved", "EXP 2 Sensor 2 Open", "EXP 2 Sensor 2 High", "EXP 2 Sensor 2 Low", "Reserved", _
            "EXP 2 Sensor 3 Open", "EXP 2 Sensor 3 High", "EXP 2 Sensor 3 Low", "Reserved", "EXP 2 Sensor 4 Open", "EXP 2 Sensor 4 High", "EXP 2 Sensor 4 Low", "Reserved", "EXP 3 Sensor 1 Open", "EXP 3 Sensor 1 High", "EXP 3 Sensor 1 Low", "Reserved", _
            "EXP 3 Sensor 2 Open", "EXP 3 Sensor 2 High", "EXP 3 Sensor 2 Low", "Reserved", "EXP 3 Sensor 3 Open", "EXP 3 Sensor 3 High", "EXP 3 Sensor 3 Low", "Reserved", "EXP 3 Sensor 4 Open", "EXP 3 Sensor 4 High", "EXP 3 Sensor 4 Low", "Reserved", _
            "EXP 4 Sensor 1 Open", "EXP 4 Sensor 1 High", "EXP 4 Sensor 1 Low", "Reserved", "EXP 4 Sensor 2 Open", "EXP 4 Sensor 2 High", "EXP 4 Sensor 2 Low", "Reserved", "EXP 4 Sensor 3 Open", "EXP 4 Sensor 3 High", "EXP 4 Sensor 3 Low", "Reserved", _
            "EXP 4 Sensor 4 Open", "EXP 4 Sensor 4 High", "EXP 4 Sensor 4 Low", "Reserved", "Aux Input 1 Shutdown", "Aux Input 2 Shutdown", "Aux Input 3 Shutdown", "Aux Input 4 Shutdown", "Aux Input 5 Shutdown", "Aux Input 6 Shutdown", "Aux Input 7 Shutdown", _
            "Aux Input 8 Shutdown", "Aux Input 9 Shutdown", "Aux Input 10 Shutdown", "Aux Input 11 Shutdown", "Aux Input 12 Shutdown", "Reserved", "Reserved", "Reserved", "Reserved", "EXP 1 Input 1 Shutdown", _
            "EXP 1 Input 2 Shutdown", "EXP 1 Input 3 Shutdown", "EXP 1 Input 4 Shutdown", "EXP 2 Input 1 Shutdown", "EXP 2 Input 2 Shutdown", "EXP 2 Input 3 Shutdown", "EXP 2 Input 4 Shutdown", "EXP 3 Input 1 Shutdown", "EXP 3 Input 2 Shutdown", _
            "EXP 3 Input 3 Shutdown", "EXP 3 Input 4 Shutdown", "EXP 4 Input 1 Shutdown", "EXP 4 Input 2 Shutdown", "EXP 4 Input 3 Shutdown", "EXP 4 Input 4 Shutdown", "GSM Com Fail Shutdown", "Input-Mod 1 Com Fail", "Input-Mod 2 Com Fail", "Input-Mod 3 Com Fail", _
            "Input-Mod 4 Com Fail", "Output-Mod 1 Com Fail", "Output-Mod 2 Com Fail", "Output-Mod 3 Com Fail", "Output-Mod 4 Com Fail", "Output-Mod 5 Com Fail", "Output-Mod 6 Com Fail", "Output-Mod 7 Com Fail", "Output-Mod 8 Com Fail", "Output-Mod 9 Com Fail", "Output-Mod 10 Com Fail", "Display-Mod 1 Com Fail", _
            "Display-Mod 2 Com Fail", "Display-Mod 3 Com Fail", "Display-Mod 4 Com Fail", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved"}

    '默认跳闸停机报警配置
    Public ReadOnly EventTripandShutDown_C() As String = _
         {"过流跳闸停机", "维护时间到跳闸停机", "逆功率跳闸停机", "过功率跳闸停机", "输入口1跳闸停机", "输入口2跳闸停机", "输入口3跳闸停机", "输入口4跳闸停机", _
          "输入口5跳闸停机", "输入口6跳闸停机", "输入口7跳闸停机", "输入口8跳闸停机", "输入口9跳闸停机", "输入口10跳闸停机", "输入口11跳闸停机", "输入口12跳闸停机", _
          "输入模块1口1跳闸停机", "输入模块1口2跳闸停机", "输入模块1口3跳闸停机", "输入模块1口4跳闸停机", "输入模块2口1跳闸停机", "输入模块2口2跳闸停机", "输入模块2口3跳闸停机", "输入模块2口4跳闸停机", _
          "输入模块3口1跳闸停机", "输入模块3口2跳闸停机", "输入模块3口3跳闸停机", "输入模块3口4跳闸停机", "输入模块4口1跳闸停机", "输入模块4口2跳闸停机", "输入模块4口3跳闸停机", "输入模块4口4跳闸停机", _
          "GSM通信失败跳闸停机", "输入1通信失败跳闸停机", "输入2通信失败跳闸停机", "输入3通信失败跳闸停机", "输入4通信失败跳闸停机", "输出1通信失败跳闸停机", "输出2通信失败跳闸停机", "输出3通信失败跳闸停机", "输出4通信失败跳闸停机", "输出5通信失败跳闸停机", _
          "输出6通信失败跳闸停机", "输出7通信失败跳闸停机", "输出8通信失败跳闸停机", "输出9通信失败跳闸停机", "输出10通信失败跳闸停机", "显示1通信失败跳闸停机", "显示2通信失败跳闸停机", "显示3通信失败跳闸停机", "显示4通信失败跳闸停机", "保留", _
          "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留"}
    ''' <summary>
    ''' Each EventTripandShutDown array holds 64 entries. 0-3 are over current, maintenance, reverse
    ''' power and over power. Aux inputs 1-12 are 4-15. Expansion inputs are 16-31 (module m input k
    ''' at 16 + 4(m-1) + k - 1); module 3 input 2 is 16 + 8 + 1 = 25. Then come GSM at 32,
    ''' input-module comms at 33-36, output-module comms at 37-46, display-module comms at 47-50 and
    ''' reserved slots at 51-63.
    ''' </summary>
    Public ReadOnly EventTripandShutDown_TW() As String = _
           {"過流跳閘停機", "維護時間到跳閘停機", "逆功率跳閘停機", "過功率跳閘停機", "輸入口1跳閘停機", "輸入口2跳閘停機", "輸入口3跳閘停機", "輸入口4跳閘停機", _
          "輸入口5跳閘停機", "輸入口6跳閘停機", "輸入口7跳閘停機", "輸入口8跳閘停機", "輸入口9跳閘停機", "輸入口10跳閘停機", "輸入口11跳閘停機", "輸入口12跳閘停機", _
          "輸入模塊1口1跳閘停機", "輸入模塊1口2跳閘停機", "輸入模塊1口3跳閘停機", "輸入模塊1口4跳閘停機", "輸入模塊2口1跳閘停機", "輸入模塊2口2跳閘停機", "輸入模塊2口3跳閘停機", "輸入模塊2口4跳閘停機", _
          "輸入模塊3口1跳閘停機", "輸入模塊3口2跳閘停機", "輸入模塊3口3跳閘停機", "輸入模塊3口4跳閘停機", "輸入模塊4口1跳閘停機", "輸入模塊4口2跳閘停機", "輸入模塊4口3跳閘停機", "輸入模塊4口4跳閘停機", _
          "GSM通信失敗跳閘停機", "輸入1通信失敗跳閘停機", "輸入2通信失敗跳閘停機", "輸入3通信失敗跳閘停機", "輸入4通信失敗跳閘停機", "輸出1通信失敗跳閘停機", "輸出2通信失敗跳閘停機", "輸出3通信失敗跳閘停機", "輸出4通信失敗跳閘停機", "輸出5通信失敗跳閘停機", _
          "輸出6通信失敗跳閘停機", "輸出7通信失敗跳閘停機", "輸出8通信失敗跳閘停機", "輸出9通信失敗跳閘停機", "輸出10通信失敗跳閘停機", "顯示1通信失敗跳閘停機", "顯示2通信失敗跳閘停機", "顯示3通信失敗跳閘停機", "顯示4通信失敗跳閘停機", "保留", _
          "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留"}
    ''' <summary>
    ''' Worked examples: aux input 7 is 4 + 6 = 10, "Input 7 ELE Trip"; output module 5 is 37 + 4 =
    ''' 41, "Output-Mod 5 Com Fail". The module comm texts at 33-50 are word for word those of
    ''' EventShutDown_E at 145-162, so the English text alone does not show which list an entry came
    ''' from. Only the GSM entries differ, "ELE Trip" here and "Shutdown" there.
    ''' </summary>
    Public ReadOnly EventTripandShutDown_E() As String = _
        {"Over Current", "Maintenance Over Time", "Reverse Power", "Over Power", "Input 1 ELE Trip", "Input 2 ELE Trip", "Input 3 ELE Trip", "Input 4 ELE Trip", _
         "Input 5 ELE Trip", "Input 6 ELE Trip", "Input 7 ELE Trip", "Input 8 ELE Trip", "Input 9 ELE Trip", "Input 10 ELE Trip", "Input 11 ELE Trip", "Input 12 ELE Trip", _
         "EXP 1 Input 1 ELE Trip", "EXP 1 Input 2 ELE Trip", "EXP 1 Input 3 ELE Trip", "EXP 1 Input 4 ELE Trip", "EXP 2 Input 1 ELE Trip", "EXP 2 Input 2 ELE Trip", "EXP 2 Input 3 ELE Trip", "EXP 2 Input 4 ELE Trip", _
         "EXP 3 Input 1 ELE Trip", "EXP 3 Input 2 ELE Trip", "EXP 3 Input 3 ELE Trip", "EXP 3 Input 4 ELE Trip", "EXP 4 Input 1 ELE Trip", "EXP 4 Input 2 ELE Trip", "EXP 4 Input 3 ELE Trip", "EXP 4 Input 4 ELE Trip", _
         "GSM Com Fail ELE Trip", "Input-Mod 1 Com Fail", "Input-Mod 2 Com Fail", "Input-Mod 3 Com Fail", "Input-Mod 4 Com Fail", "Output-Mod 1 Com Fail", "Output-Mod 2 Com Fail", "Output-Mod 3 Com Fail", "Output-Mod 4 Com Fail", "Output-Mod 5 Com Fail", _
         "Output-Mod 6 Com Fail", "Output-Mod 7 Com Fail", "Output-Mod 8 Com Fail", "Output-Mod 9 Com Fail", "Output-Mod 10 Com Fail", "Display-Mod 1 Com Fail", "Display-Mod 2 Com Fail", "Display-Mod 3 Com Fail", "Display-Mod 4 Com Fail", "Reserved", _
         "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved"}

    ''' <summary>
    ''' 14 entries. Despite the name, 1 and 2 are manual and auto stop; 0 and 3-13 are start causes.
    ''' </summary>
    Public ReadOnly StartEvent_C() As String = _
      {"手动开机", "手动停机", "自动停机", "远程不带载开机", "远程带载开机", "输入口市电异常开机", "市电异常开机", "调度不带载开机", "调度带载开机", "需求开机", "孤岛开机", "电池欠压开机", "主机循环开机", "备机循环开机"}
    ''' <summary>
    ''' Fourteen traditional start and stop events in StartEvent_C's order. Entries 5 and 6 are
    ''' separate events whose texts differ only by the leading 輸入口.
    ''' </summary>
    Public ReadOnly StartEvent_TW() As String = _
     {"手動開機", "手動停機", "自動停機", "遠程不帶載開機", "遠程帶載開機", "輸入口市電異常開機", "市電異常開機", "調度不帶載開機", "調度帶載開機", "需求開機", "孤島開機", "電池欠壓開機", "主機循環開機", "備機循環開機"}
    ''' <summary>
    ''' The English list wraps onto a second line after index 8; the wrap does not change any
    ''' position. Index 5 "Aux Mains Abnormal" and 9 "According To Demand" stand for 输入口市电异常开机 and
    ''' 需求开机. Off load precedes on load in both pairs: 3-4 remote and 7-8 scheduled.
    ''' </summary>
    Public ReadOnly StartEvent_E() As String = _
      {"Manual Start", "Manual Stop", "Auto Stop", "Remote Start Off Load", "Remote Start On Load", "Aux Mains Abnormal", "Mains Fail Start", "Scheduled Run Off Load", "Scheduled Run On Load", _
       "According To Demand", "Island Start", "Battery Low Start", "Master Device Cycle To Start", "Slave Device Cycle To Start"}

    '7230N控制器配置
    Public ReadOnly ShutDown0_C() As String = _
          {"", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "紧急停机报警", "超速报警停机", "欠速报警停机", "速度信号丢失报警", "发电过频报警停机", "发电欠频停机", "发电过压停机", "发电欠压停机", "起动失败报警", "发电过流停机", "维护时间到报警停机", _
        "ECU报警停机", "逆功率报警停机", "过功率报警停机", "温度高输入报警停机", "油压低输入报警停机", "ECU通信失败报警停机", "液位低输入报警停机", "同步失败报警停机", "发电相序错误报警停机", "", "", "", "", _
        "温度传感器开路", "温度高报警停机", "温度低报警停机", "", "油压传感器开路", "油压高报警停机", "油压低报警停机", "", "液位传感器开路", "液位高报警停机", "液位低报警停机", "", _
        "可编程传感器1开路", "可编程1高报警停机", "可编程1低报警停机", "", "可编程传感器2开路", "可编程2高报警停机", "可编程2低报警停机", "", "可编程传感器3开路", "可编程3高报警停机", "可编程3低报警停机", "", _
        "输入模块1传感器1开路", "模块1传感器1高报警停机", "模块1传感器1低报警停机", "", "输入模块1传感器2开路", "模块1传感器2高报警停机", "模块1传感器2低报警停机", "", "输入模块1传感器3开路", "模块1传感器3高报警停机", "模块1传感器3低报警停机", "", _
        "输入模块1传感器4开路", "模块1传感器4高报警停机", "模块1传感器4低报警停机", "", "输入模块2传感器1开路", "模块2传感器1高报警停机", "模块2传感器1低报警停机", "", "输入模块2传感器2开路", "模块2传感器2高报警停机", "模块2传感器2低报警停机", "", _
        "输入模块2传感器3开路", "模块2传感器3高报警停机", "模块2传感器3低报警停机", "", "输入模块2传感器4开路", "模块2传感器4高报警停机", "模块2传感器4低报警停机", "", "输入模块3传感器1开路", "模块3传感器1高报警停机", "模块3传感器1低报警停机", "", _
        "输入模块3传感器2开路", "模块3传感器2高报警停机", "模块3传感器2低报警停机", "", "输入模块3传感器3开路", "模块3传感器3高报警停机", "模块3传感器3低报警停机", "", "输入模块3传感器4开路", "模块3传感器4高报警停机", "模块3传感器4低报警停机", "", _
        "输入模块4传感器1开路", "模块4传感器1高报警停机", "模块4传感器1低报警停机", "", "输入模块4传感器2开路", "模块4传感器2高报警停机", "模块4传感器2低报警停机", "", "模块4传感器3开路", "模块4传感器3高报警停机", "模块4传感器3低报警停机", "", _
        "输入模块4传感器4开路", "模块4传感器4高报警停机", "模块4传感器4低报警停机", "", "输入口1停机", "输入口2停机", "输入口3停机", "输入口4停机", "输入口5停机", "输入口6停机", "输入口7停机", "输入口8停机", "输入口9停机", "输入口10停机", "输入口11停机", "输入口12停机", _
        "", "", "", "", "输入模块1口1报警停机", "输入模块1口2报警停机", "输入模块1口3报警停机", "输入模块1口4报警停机", "输入模块2口1报警停机", "输入模块2口2报警停机", "输入模块2口3报警停机", "输入模块2口4报警停机", _
    "输入模块3口1报警停机", "输入模块3口2报警停机", "输入模块3口3报警停机", "输入模块3口4报警停机", "输入模块4口1报警停机", "输入模块4口2报警停机", "输入模块4口3报警停机", "输入模块4口4报警停机", "GSM通信失败报警停机", "输入1通信失败报警停机", "输入2通信失败报警停机", "输入3通信失败报警停机", _
    "输入4通信失败报警停机", "输出1通信失败报警停机", "输出2通信失败报警停机", "输出3通信失败报警停机", "输出4通信失败报警停机", "输出5通信失败报警停机", "输出6通信失败报警停机", "输出7通信失败报警停机", "输出8通信失败报警停机", "输出9通信失败报警停机", "输出10通信失败报警停机", "显示1通信失败报警停机", _
    "显示2通信失败报警停机", "显示3通信失败报警停机", "显示4通信失败报警停机", "", "", "", "", "", "", "", "", "", "", "", "", ""}
    ''' <summary>
    ''' The ShutDown0 set is the EventShutDown list moved up by 16. Positions 0 to 15 are empty
    ''' strings, so ShutDown0 index n shows the text of EventShutDown index n - 16. For example,
    ''' index 16 is the emergency stop entry (EventShutDown 0) and index 128 is the aux input 1
    ''' shutdown (EventShutDown 112). Each language holds 192 entries here against 176 there.
    ''' </summary>
    Public ReadOnly ShutDown0_TW() As String = _
          {"", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "緊急停機報警", "超速報警停機", "欠速報警停機", "速度信號丟失報警", "發電過頻報警停機", "發電欠頻停機", "發電過壓停機", "發電欠壓停機", "起動失敗報警", "發電過流停機", "維護時間到報警停機", _
        "ECU報警停機", "逆功率報警停機", "過功率報警停機", "溫度高輸入報警停機", "油壓低輸入報警停機", "ECU通信失敗報警停機", "液位低輸入報警停機", "同步失敗報警停機", "發電相序錯誤報警停機", "", "", "", "", _
        "溫度傳感器開路", "溫度高報警停機", "溫度低報警停機", "", "油壓傳感器開路", "油壓高報警停機", "油壓低報警停機", "", "液位傳感器開路", "液位高報警停機", "液位低報警停機", "", _
        "可編程傳感器1開路", "可編程1高報警停機", "可編程1低報警停機", "", "可編程傳感器2開路", "可編程2高報警停機", "可編程2低報警停機", "", "可編程傳感器3開路", "可編程3高報警停機", "可編程3低報警停機", "", _
        "輸入模塊1傳感器1開路", "模塊1傳感器1高報警停機", "模塊1傳感器1低報警停機", "", "輸入模塊1傳感器2開路", "模塊1傳感器2高報警停機", "模塊1傳感器2低報警停機", "", "輸入模塊1傳感器3開路", "模塊1傳感器3高報警停機", "模塊1傳感器3低報警停機", "", _
        "輸入模塊1傳感器4開路", "模塊1傳感器4高報警停機", "模塊1傳感器4低報警停機", "", "輸入模塊2傳感器1開路", "模塊2傳感器1高報警停機", "模塊2傳感器1低報警停機", "", "輸入模塊2傳感器2開路", "模塊2傳感器2高報警停機", "模塊2傳感器2低報警停機", "", _
        "輸入模塊2傳感器3開路", "模塊2傳感器3高報警停機", "模塊2傳感器3低報警停機", "", "輸入模塊2傳感器4開路", "模塊2傳感器4高報警停機", "模塊2傳感器4低報警停機", "", "輸入模塊3傳感器1開路", "模塊3傳感器1高報警停機", "模塊3傳感器1低報警停機", "", _
        "輸入模塊3傳感器2開路", "模塊3傳感器2高報警停機", "模塊3傳感器2低報警停機", "", "輸入模塊3傳感器3開路", "模塊3傳感器3高報警停機", "模塊3傳感器3低報警停機", "", "輸入模塊3傳感器4開路", "模塊3傳感器4高報警停機", "模塊3傳感器4低報警停機", "", _
        "輸入模塊4傳感器1開路", "模塊4傳感器1高報警停機", "模塊4傳感器1低報警停機", "", "輸入模塊4傳感器2開路", "模塊4傳感器2高報警停機", "模塊4傳感器2低報警停機", "", "模塊4傳感器3開路", "模塊4傳感器3高報警停機", "模塊4傳感器3低報警停機", "", _
        "輸入模塊4傳感器4開路", "模塊4傳感器4高報警停機", "模塊4傳感器4低報警停機", "", "輸入口1停機", "輸入口2停機", "輸入口3停機", "輸入口4停機", "輸入口5停機", "輸入口6停機", "輸入口7停機", "輸入口8停機", "輸入口9停機", "輸入口10停機", "輸入口11停機", "輸入口12停機", _
        "", "", "", "", "輸入模塊1口1報警停機", "輸入模塊1口2報警停機", "輸入模塊1口3報警停機", "輸入模塊1口4報警停機", "輸入模塊2口1報警停機", "輸入模塊2口2報警停機", "輸入模塊2口3報警停機", "輸入模塊2口4報警停機", _
    "輸入模塊3口1報警停機", "輸入模塊3口2報警停機", "輸入模塊3口3報警停機", "輸入模塊3口4報警停機", "輸入模塊4口1報警停機", "輸入模塊4口2報警停機", "輸入模塊4口3報警停機", "輸入模塊4口4報警停機", "GSM通信失敗報警停機", "輸入1通信失敗報警停機", "輸入2通信失敗報警停機", "輸入3通信失敗報警停機", _
    "輸入4通信失敗報警停機", "輸出1通信失敗報警停機", "輸出2通信失敗報警停機", "輸出3通信失敗報警停機", "輸出4通信失敗報警停機", "輸出5通信失敗報警停機", "輸出6通信失敗報警停機", "輸出7通信失敗報警停機", "輸出8通信失敗報警停機", "輸出9通信失敗報警停機", "輸出10通信失敗報警停機", "顯示1通信失敗報警停機", _
    "顯示2通信失敗報警停機", "顯示3通信失敗報警停機", "顯示4通信失敗報警停機", "", "", "", "", "", "", "", "", "", "", "", "", ""}
    ''' <summary>
    ''' Where EventShutDown_E has "Reserved", this table has an empty string, so a reserved position
    ''' shows no text. An entry changed in one list has to be changed at index + 16 (or - 16) in the
    ''' other, or the two drift apart.
    ''' </summary>
    Public ReadOnly ShutDown0_E() As String = _
           {"", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "Emergency Stop", "Over Speed", "Under Speed", "Loss Of Speed", "Over Frequency", "Under Frequency", "Over Voltage", "Under Voltage", "Failed To Start", "Over Current", "Maintenance Over Time", _
        "ECU Shutdown", "Reverse Power Shutdown", "Over Power Shutdown", "Aux High Temp Shutdown", "Aux Low OP Shutdown", "ECU Com Fail Shutdown", "Aux LowLevel Shutdown", "Fail To Sync Shutdown", "Gen Phase Seq Wrong", "", "", "", "", _
        "Temp Sensor Open", "High Temp Shutdown", "Low Temp Shutdown", "", "Pressure Sensor Open", "High OP Shutdown", "Low OP Shutdown", "", "Level Sensor Open", "High Level Shutdown", "Low Level Shutdown", "", _
        "Config Sensor 1 Open", "Config Sensor 1 High", "Config Sensor 1 Low", "", "Config Sensor 2 Open", "Config Sensor 2 High", "Config Sensor 2 Low", "", "Config Sensor 3 Open", "Config Sensor 3 High", "Config Sensor 3 Low", "", _
        "EXP 1 Sensor 1 Open", "EXP 1 Sensor 1 High", "EXP 1 Sensor 1 Low", "", "EXP 1 Sensor 2 Open", "EXP 1 Sensor 2 High", "EXP 1 Sensor 2 Low", "", "EXP 1 Sensor 3 Open", "EXP 1 Sensor 3 High", "EXP 1 Sensor 3 Low", "", _
        "EXP 1 Sensor 4 Open", "EXP 1 Sensor 4 High", "EXP 1 Sensor 4 Low", "", "EXP 2 Sensor 1 Open", "EXP 2 Sensor 1 High", "EXP 2 Sensor 1 Low", "", "EXP 2 Sensor 2 Open", "EXP 2 Sensor 2 High", "EXP 2 Sensor 2 Low", "", _
        "EXP 2 Sensor 3 Open", "EXP 2 Sensor 3 High", "EXP 2 Sensor 3 Low", "", "EXP 2 Sensor 4 Open", "EXP 2 Sensor 4 High", "EXP 2 Sensor 4 Low", "", "EXP 3 Sensor 1 Open", "EXP 3 Sensor 1 High", "EXP 3 Sensor 1 Low", "", _
        "EXP 3 Sensor 2 Open", "EXP 3 Sensor 2 High", "EXP 3 Sensor 2 Low", "", "EXP 3 Sensor 3 Open", "EXP 3 Sensor 3 High", "EXP 3 Sensor 3 Low", "", "EXP 3 Sensor 4 Open", "EXP 3 Sensor 4 High", "EXP 3 Sensor 4 Low", "", _
        "EXP 4 Sensor 1 Open", "EXP 4 Sensor 1 High", "EXP 4 Sensor 1 Low", "", "EXP 4 Sensor 2 Open", "EXP 4 Sensor 2 High", "EXP 4 Sensor 2 Low", "", "EXP 4 Sensor 3 Open", "EXP 4 Sensor 3 High", "EXP 4 Sensor 3 Low", "", _
        "EXP 4 Sensor 4 Open", "EXP 4 Sensor 4 High", "EXP 4 Sensor 4 Low", "", "Aux Input 1 Shutdown", "Aux Input 2 Shutdown", "Aux Input 3 Shutdown", "Aux Input 4 Shutdown", "Aux Input 5 Shutdown", "Aux Input 6 Shutdown", "Aux Input 7 Shutdown", _
        "Aux Input 8 Shutdown", "Aux Input 9 Shutdown", "Aux Input 10 Shutdown", "Aux Input 11 Shutdown", "Aux Input 12 Shutdown", "", "", "", "", "EXP 1 Input 1 Shutdown", _
    "EXP 1 Input 2 Shutdown", "EXP 1 Input 3 Shutdown", "EXP 1 Input 4 Shutdown", "EXP 2 Input 1 Shutdown", "EXP 2 Input 2 Shutdown", "EXP 2 Input 3 Shutdown", "EXP 2 Input 4 Shutdown", "EXP 3 Input 1 Shutdown", "EXP 3 Input 2 Shutdown", _
    "EXP 3 Input 3 Shutdown", "EXP 3 Input 4 Shutdown", "EXP 4 Input 1 Shutdown", "EXP 4 Input 2 Shutdown", "EXP 4 Input 3 Shutdown", "EXP 4 Input 4 Shutdown", "GSM Com Fail Shutdown", "Input-Mod 1 Com Fail", "Input-Mod 2 Com Fail", "Input-Mod 3 Com Fail", _
    "Input-Mod 4 Com Fail", "Output-Mod 1 Com Fail", "Output-Mod 2 Com Fail", "Output-Mod 3 Com Fail", "Output-Mod 4 Com Fail", "Output-Mod 5 Com Fail", "Output-Mod 6 Com Fail", "Output-Mod 7 Com Fail", "Output-Mod 8 Com Fail", "Output-Mod 9 Com Fail", "Output-Mod 10 Com Fail", "Display-Mod 1 Com Fail", _
    "Display-Mod 2 Com Fail", "Display-Mod 3 Com Fail", "Display-Mod 4 Com Fail", "", "", "", "", "", "", "", "", "", "", "", "", ""}

    ''' <summary>
    ''' Alarm0 holds 176 entries per language, but its layout differs from EventShutDown, so an
    ''' index cannot be carried across. 0-15 are general warnings, 16-17 phase faults and 18-19
    ''' empty. 20-23 are sync, breaker and transfer failures. The sensor groups from 24 to 110 sit
    ''' at the same positions as in EventShutDown. 111 holds the cycle-start comm failure where the
    ''' shutdown list has a reserved slot. Then come GSM at 112, input modules at 113-116, output
    ''' modules at 117-126 and display modules at 127-130, with 131-143 empty. Aux inputs 1-12 are
    ''' 144-155 (not 112-123 as in EventShutDown), box temperature is 156 and 157-159 are empty.
    ''' Expansion inputs are 160-175 (module m input k at 160 + 4(m-1) + k - 1).
    ''' </summary>
    Public ReadOnly Alarm0_C() As String = _
         {"发电超速警告", "发电欠速警告", "速度信号丢失警告", "发电过频警告", "发电欠频警告", "发电过压警告", "发电欠压警告", "发电过流警告", "停机失败警告", "充电失败警告", "电池过压警告", "电池欠压警告", "维护时间到警告", "逆功率警告", "过功率警告", "ECU警告", _
     "发电缺相警告 ", "发电逆相序警告", "", "", "同步失败警告", "发电开关失败警告", "市电开关失败警告", "开关转换失败", "温度传感器开路", "温度高警告", "温度低警告", "", _
     "油压传感器开路", "油压高警告", "油压低警告", "", "液位传感器开路", "液位高警告", "液位低警告", "", _
     "可编程传感器1开路", "可编程传感器1高", "可编程传感器1低", "", "可编程传感器2开路", "可编程传感器2高", "可编程传感器2低", "", "可编程传感器3开路", "可编程传感器3高", "可编程传感器3低", "", _
     "输入模块1传感器1开路", "输入模块1传感器1高警告", "输入模块1传感器1低警告", "", "输入模块1传感器2开路", "输入模块1传感器2高警告", "输入模块1传感器2低警告", "", "输入模块1传感器3开路", "输入模块1传感器3高警告", "输入模块1传感器3低警告", "", _
     "输入模块1传感器4开路", "输入模块1传感器4高警告", "输入模块1传感器4低警告", "", "输入模块2传感器1开路", "输入模块2传感器1高警告", "输入模块2传感器1低警告", "", "输入模块2传感器2开路", "输入模块2传感器2高警告", "输入模块2传感器2低警告", "", _
     "输入模块2传感器3开路", "输入模块2传感器3高警告", "输入模块2传感器3低警告", "", "输入模块2传感器4开路", "输入模块2传感器4高警告", "输入模块2传感器4低警告", "", "输入模块3传感器1开路", "输入模块3传感器1高警告", "输入模块3传感器1低警告", "", _
     "输入模块3传感器2开路", "输入模块3传感器2高警告", "输入模块3传感器2低警告", "", "输入模块3传感器3开路", "输入模块3传感器3高警告", "输入模块3传感器3低警告", "", "输入模块3传感器4开路", "输入模块3传感器4高警告", "输入模块3传感器4低警告", "", _
     "输入模块4传感器1开路", "输入模块4传感器1高警告", "输入模块4传感器1低警告", "", "输入模块4传感器2开路", "输入模块4传感器2高警告", "输入模块4传感器2低警告", "", "输入模块4传感器3开路", "输入模块4传感器3高警告", "输入模块4传感器3低警告", "", _
     "输入模块4传感器4开路", "输入模块4传感器4高警告", "输入模块4传感器4低警告", "循环开机通信失败警告", "GSM通信失败警告", "输入模块1通信失败警告", "输入模块2通信失败警告", "输入模块3通信失败警告", "输入模块4通信失败警告", "输出模块1通信失败警告", _
     "输出模块2通信失败警告", "输出模块3通信失败警告", "输出模块4通信失败警告", "输出模块5通信失败警告", "输出模块6通信失败警告", "输出模块7通信失败警告", "输出模块8通信失败警告", "输出模块9通信失败警告", "输出模块10通信失败警告", "显示模块1通信失败警告", _
     "显示模块2通信失败警告", "显示模块3通信失败警告", "显示模块4通信失败警告", "", "", "", "", "", "", "", "", "", "", "", "", "", _
     "输入口1警告", "输入口2警告", "输入口3警告", "输入口4警告", "输入口5警告", "输入口6警告", "输入口7警告", "输入口8警告", "输入口9警告", "输入口10警告", "输入口11警告", "输入口12警告", _
     "箱温高输入警告", "", "", "", "输入模块1输入口1警告", "输入模块1输入口2警告", "输入模块1输入口3警告", "输入模块1输入口4警告", "输入模块2输入口1警告", "输入模块2输入口2警告", "输入模块2输入口3警告", "输入模块2输入口4警告", _
     "输入模块3输入口1警告", "输入模块3输入口2警告", "输入模块3输入口3警告", "输入模块3输入口4警告", "输入模块4输入口1警告", "输入模块4输入口2警告", "输入模块4输入口3警告", "输入模块4输入口4警告"}
    ''' <summary>
    ''' The traditional warnings follow the Alarm0 layout. Entry 16 ends with a space, as in
    ''' Alarm0_C, and 18-19 are empty strings, so those positions show no text.
    ''' </summary>
    Public ReadOnly Alarm0_TW() As String = _
         {"發電超速警告", "發電欠速警告", "速度信號丟失警告", "發電過頻警告", "發電欠頻警告", "發電過壓警告", "發電欠壓警告", "發電過流警告", "停機失敗警告", "充電失敗警告", "電池過壓警告", "電池欠壓警告", "維護時間到警告", "逆功率警告", "過功率警告", "ECU警告", _
     "發電缺相警告 ", "發電逆相序警告", "", "", "同步失敗警告", "發電開關失敗警告", "市電開關失敗警告", "開關轉換失敗", "溫度傳感器開路", "溫度高警告", "溫度低警告", "", _
     "油壓傳感器開路", "油壓高警告", "油壓低警告", "", "液位傳感器開路", "液位高警告", "液位低警告", "", _
     "可編程傳感器1開路", "可編程傳感器1高", "可編程傳感器1低", "", "可編程傳感器2開路", "可編程傳感器2高", "可編程傳感器2低", "", "可編程傳感器3開路", "可編程傳感器3高", "可編程傳感器3低", "", _
     "輸入模塊1傳感器1開路", "輸入模塊1傳感器1高警告", "輸入模塊1傳感器1低警告", "", "輸入模塊1傳感器2開路", "輸入模塊1傳感器2高警告", "輸入模塊1傳感器2低警告", "", "輸入模塊1傳感器3開路", "輸入模塊1傳感器3高警告", "輸入模塊1傳感器3低警告", "", _
     "輸入模塊1傳感器4開路", "輸入模塊1傳感器4高警告", "輸入模塊1傳感器4低警告", "", "輸入模塊2傳感器1開路", "輸入模塊2傳感器1高警告", "輸入模塊2傳感器1低警告", "", "輸入模塊2傳感器2開路", "輸入模塊2傳感器2高警告", "輸入模塊2傳感器2低警告", "", _
     "輸入模塊2傳感器3開路", "輸入模塊2傳感器3高警告", "輸入模塊2傳感器3低警告", "", "輸入模塊2傳感器4開路", "輸入模塊2傳感器4高警告", "輸入模塊2傳感器4低警告", "", "輸入模塊3傳感器1開路", "輸入模塊3傳感器1高警告", "輸入模塊3傳感器1低警告", "", _
     "輸入模塊3傳感器2開路", "輸入模塊3傳感器2高警告", "輸入模塊3傳感器2低警告", "", "輸入模塊3傳感器3開路", "輸入模塊3傳感器3高警告", "輸入模塊3傳感器3低警告", "", "輸入模塊3傳感器4開路", "輸入模塊3傳感器4高警告", "輸入模塊3傳感器4低警告", "", _
     "輸入模塊4傳感器1開路", "輸入模塊4傳感器1高警告", "輸入模塊4傳感器1低警告", "", "輸入模塊4傳感器2開路", "輸入模塊4傳感器2高警告", "輸入模塊4傳感器2低警告", "", "輸入模塊4傳感器3開路", "輸入模塊4傳感器3高警告", "輸入模塊4傳感器3低警告", "", _
     "輸入模塊4傳感器4開路", "輸入模塊4傳感器4高警告", "輸入模塊4傳感器4低警告", "循環開機通信失敗警告", "GSM通信失敗警告", "輸入模塊1通信失敗警告", "輸入模塊2通信失敗警告", "輸入模塊3通信失敗警告", "輸入模塊4通信失敗警告", "輸出模塊1通信失敗警告", _
     "輸出模塊2通信失敗警告", "輸出模塊3通信失敗警告", "輸出模塊4通信失敗警告", "輸出模塊5通信失敗警告", "輸出模塊6通信失敗警告", "輸出模塊7通信失敗警告", "輸出模塊8通信失敗警告", "輸出模塊9通信失敗警告", "輸出模塊10通信失敗警告", "顯示模塊1通信失敗警告", _
     "顯示模塊2通信失敗警告", "顯示模塊3通信失敗警告", "顯示模塊4通信失敗警告", "", "", "", "", "", "", "", "", "", "", "", "", "", _
     "輸入口1警告", "輸入口2警告", "輸入口3警告", "輸入口4警告", "輸入口5警告", "輸入口6警告", "輸入口7警告", "輸入口8警告", "輸入口9警告", "輸入口10警告", "輸入口11警告", "輸入口12警告", _
     "箱溫高輸入警告", "", "", "", "輸入模塊1輸入口1警告", "輸入模塊1輸入口2警告", "輸入模塊1輸入口3警告", "輸入模塊1輸入口4警告", "輸入模塊2輸入口1警告", "輸入模塊2輸入口2警告", "輸入模塊2輸入口3警告", "輸入模塊2輸入口4警告", _
     "輸入模塊3輸入口1警告", "輸入模塊3輸入口2警告", "輸入模塊3輸入口3警告", "輸入模塊3輸入口4警告", "輸入模塊4輸入口1警告", "輸入模塊4輸入口2警告", "輸入模塊4輸入口3警告", "輸入模塊4輸入口4警告"}

    ''' <summary>
    ''' Entry 10, "Battery High Voltage ", ends with a space. Worked examples: aux input 5 is 144 +
    ''' 4 = 148, "Aux Input 5 Warn"; expansion module 2 input 3 is 160 + 4 + 2 = 166, "EXP 2 Input 3
    ''' Warn". The named sensor texts from 36 to 110 are word for word those of EventShutDown_E, so
    ''' one text names a warning here and a shutdown there. Only the high and low entries in 24-35
    ''' say "Warn" instead of "Shutdown".
    ''' </summary>
    Public ReadOnly Alarm0_E() As String = _
           {"Over Speed", "Under Speed", "Loss Of Speed", "Over Frequency", "Under Frequency", "Over Voltage", "Under Voltage", "Over Current", "Failed To Stop", "Charge Alt Fail", "Battery High Voltage ", "Battery Low Voltage", "Maintenance Over Time", "Reverse Power", "Over Power", "ECU Warn", _
       "Gens Loss Of Phase", "Gens Reverse Phase", "", "", "Fail to Sync Warn", "Gen Breaker Fail", "Mains Breaker Fail", "Switch Fail Warn", "Temp Sensor Open", "High Temp Warn", "Low Temp Warn", "", _
       "Pressure Sensor Open", "High OP Warn", "Low OP Warn", "", "Level Sensor Open", "High Level Warn", "Low Level Warn", "", _
       "Config Sensor 1 Open", "Config Sensor 1 High", "Config Sensor 1 Low", "", "Config Sensor 2 Open", "Config Sensor 2 High", "Config Sensor 2 Low", "", "Config Sensor 3 Open", "Config Sensor 3 High", "Config Sensor 3 Low", "", _
       "EXP 1 Sensor 1 Open", "EXP 1 Sensor 1 High", "EXP 1 Sensor 1 Low", "", "EXP 1 Sensor 2 Open", "EXP 1 Sensor 2 High", "EXP 1 Sensor 2 Low", "", "EXP 1 Sensor 3 Open", "EXP 1 Sensor 3 High", "EXP 1 Sensor 3 Low", "", _
       "EXP 1 Sensor 4 Open", "EXP 1 Sensor 4 High", "EXP 1 Sensor 4 Low", "", "EXP 2 Sensor 1 Open", "EXP 2 Sensor 1 High", "EXP 2 Sensor 1 Low", "", "EXP 2 Sensor 2 Open", "EXP 2 Sensor 2 High", "EXP 2 Sensor 2 Low", "", _
       "EXP 2 Sensor 3 Open", "EXP 2 Sensor 3 High", "EXP 2 Sensor 3 Low", "", "EXP 2 Sensor 4 Open", "EXP 2 Sensor 4 High", "EXP 2 Sensor 4 Low", "", "EXP 3 Sensor 1 Open", "EXP 3 Sensor 1 High", "EXP 3 Sensor 1 Low", "", _
       "EXP 3 Sensor 2 Open", "EXP 3 Sensor 2 High", "EXP 3 Sensor 2 Low", "", "EXP 3 Sensor 3 Open", "EXP 3 Sensor 3 High", "EXP 3 Sensor 3 Low", "", "EXP 3 Sensor 4 Open", "EXP 3 Sensor 4 High", "EXP 3 Sensor 4 Low", "", _
       "EXP 4 Sensor 1 Open", "EXP 4 Sensor 1 High", "EXP 4 Sensor 1 Low", "", "EXP 4 Sensor 2 Open", "EXP 4 Sensor 2 High", "EXP 4 Sensor 2 Low", "", "EXP 4 Sensor 3 Open", "EXP 4 Sensor 3 High", "EXP 4 Sensor 3 Low", "", _
       "EXP 4 Sensor 4 Open", "EXP 4 Sensor 4 High", "EXP 4 Sensor 4 Low", "Cycle Com Fail Warn", "GSM Com Fail Warn", "Input-Mod 1 Com Fail", "Input-Mod 2 Com Fail", "Input-Mod 3 Com Fail", "Input-Mod 4 Com Fail", "Output-Mod 1 Com Fail", _
       "Output-Mod 2 Com Fail", "Output-Mod 3 Com Fail", "Output-Mod 4 Com Fail", "Output-Mod 5 Com Fail", "Output-Mod 6 Com Fail", "Output-Mod 7 Com Fail", "Output-Mod 8 Com Fail", "Output-Mod 9 Com Fail", "Output-Mod 10 Com Fail", "Display-Mod 1 Com Fail", _
       "Display-Mod 2 Com Fail", "Display-Mod 3 Com Fail", "Display-Mod 4 Com Fail", "", "", "", "", "", "", "", "", "", "", "", "", "", _
       "Aux Input 1 Warn", "Aux Input 2 Warn", "Aux Input 3 Warn", "Aux Input 4 Warn", "Aux Input 5 Warn", "Aux Input 6 Warn", "Aux Input 7 Warn", "Aux Input 8 Warn", "Aux Input 9 Warn", "Aux Input 10 Warn", "Aux Input 11 Warn", "Aux Input 12 Warn", _
       "Box Temp Warn", "", "", "", "EXP 1 Input 1 Warn", "EXP 1 Input 2 Warn", "EXP 1 Input 3 Warn", "EXP 1 Input 4 Warn", "EXP 2 Input 1 Warn", "EXP 2 Input 2 Warn", "EXP 2 Input 3 Warn", "EXP 2 Input 4 Warn", _
       "EXP 3 Input 1 Warn", "EXP 3 Input 2 Warn", "EXP 3 Input 3 Warn", "EXP 3 Input 4 Warn", "EXP 4 Input 1 Warn", "EXP 4 Input 2 Warn", "EXP 4 Input 3 Warn", "EXP 4 Input 4 Warn"}

    '中警告
    Public ReadOnly Alarm1_C() As String = _
     {"高温警告", "低油压警告", "发电过流警告", "停机失败警告", "燃油位低警告", "充电失败警告", "电池欠压警告", "电池过压警告"}
    ''' <summary>
    ''' Alarm1 and Alarm2 each hold eight entries in their own order, unrelated to Alarm0: index 0
    ''' is high temperature here but over speed in Alarm0.
    ''' </summary>
    Public ReadOnly Alarm1_TW() As String = _
     {"高溫警告", "低油壓警告", "發電過流警告", "停機失敗警告", "燃油位低警告", "充電失敗警告", "電池欠壓警告", "電池過壓警告"}
    ''' <summary>
    ''' Some English words differ from the Chinese: 4 "Fuel Level Warn" stands for 燃油位低警告, 6 "Under
    ''' Battery Warn" for 电池欠压警告 and 7 "Over Battery Warn" for 电池过压警告. Battery low and high sit at 6
    ''' and 7 here but at 11 and 10 in Alarm0.
    ''' </summary>
    Public ReadOnly Alarm1_E() As String = _
     {"High Temperature Warn", "Low Pressure Warn", "Gens Over Current Warn", "Failed to Stop Warn", "Fuel Level Warn", "Failed to Charge Warn", "Under Battery Warn", "Over Battery Warn"}

    '小警告
    Public ReadOnly Alarm2_C() As String = _
       {"输入口警告", "速度信号丢失警告", "低冷却液位警告", "温度传感器开路警告", "油压传感器开路警告", "维护时间到警告", "充电器充电失败警告", "过功率警告"}
    ''' <summary>
    ''' The traditional Alarm2 has eight entries in Alarm2_C's order. Index 0, 輸入口警告, covers input
    ''' warnings as a single item, where Alarm0 has one entry per aux input at 144-155.
    ''' </summary>
    Public ReadOnly Alarm2_TW() As String = _
       {"輸入口警告", "速度信號丟失警告", "低冷却液位警告", "溫度傳感器開路警告", "油壓傳感器開路警告", "維護時間到警告", "充電器充電失敗警告", "過功率警告"}
    ''' <summary>
    ''' Entry 4, "Oil Sensor  Open Warn", has two spaces between "Sensor" and "Open". Charging
    ''' failure appears in both small lists: Alarm1_E index 5 "Failed to Charge Warn" and index 6
    ''' "Failed to Charge IN" here.
    ''' </summary>
    Public ReadOnly Alarm2_E() As String = _
       {"Input Warn", "Lost Speed Warn", "Coolant Level Warn", "Temp Sensor Open Warn", "Oil Sensor  Open Warn", "Maintenance Warn", "Failed to Charge IN", "Over Power Warn"}

    ''' <summary>
    ''' Eight generator and engine items. Index 0, 发电正常, is a normal state rather than a warning,
    ''' and index 5, 发电过流警告, is the same text as Alarm1_C entry 2.
    ''' </summary>
    Public ReadOnly Alarm3_C() As String = _
       {"发电正常", "发电过压", "发电欠压", "发电过频", "发电欠频", "发电过流警告", "定时不开机时间内", "ECU警告"}
    ''' <summary>
    ''' Alarm3_TW holds the same simplified-script strings as Alarm3_C (发电正常, not 發電正常), so a
    ''' traditional display shows these eight items in simplified characters.
    ''' </summary>
    Public ReadOnly Alarm3_TW() As String = _
      {"发电正常", "发电过压", "发电欠压", "发电过频", "发电欠频", "发电过流警告", "定时不开机时间内", "ECU警告"}
    ''' <summary>
    ''' Index 6, "During Inhibit Start", is the same text as Reminder_E index 2, and index 7, "ECU
    ''' Warn", matches Alarm0_E index 15.
    ''' </summary>
    Public ReadOnly Alarm3_E() As String = _
      {"Gens Normal", "Gens Over Voltage", "Gens Under Voltage", "Gens Over Frequency", "Gens Under Frequency", "Gens Over Current Warn", "During Inhibit Start", "ECU Warn"}

    ''' <summary>
    ''' Trip lines up index for index with EventTripandShutDown, 64 entries per language. The GSM
    ''' position 32 and the reserved tail 51-63 are empty strings here, so those positions show no
    ''' text.
    ''' </summary>
    Public ReadOnly Trip_C() As String = _
        {"过流跳闸停机", "维护时间到跳闸停机", "逆功率跳闸停机", "过功率跳闸停机", "输入口1跳闸停机", "输入口2跳闸停机", "输入口3跳闸停机", "输入口4跳闸停机", _
         "输入口5跳闸停机", "输入口6跳闸停机", "输入口7跳闸停机", "输入口8跳闸停机", "输入口9跳闸停机", "输入口10跳闸停机", "输入口11跳闸停机", "输入口12跳闸停机", _
         "输入模块1口1跳闸停机", "输入模块1口2跳闸停机", "输入模块1口3跳闸停机", "输入模块1口4跳闸停机", "输入模块2口1跳闸停机", "输入模块2口2跳闸停机", "输入模块2口3跳闸停机", "输入模块2口4跳闸停机", _
         "输入模块3口1跳闸停机", "输入模块3口2跳闸停机", "输入模块3口3跳闸停机", "输入模块3口4跳闸停机", "输入模块4口1跳闸停机", "输入模块4口2跳闸停机", "输入模块4口3跳闸停机", "输入模块4口4跳闸停机", _
         "", "输入1通信失败跳闸停机", "输入2通信失败跳闸停机", "输入3通信失败跳闸停机", "输入4通信失败跳闸停机", "输出1通信失败跳闸停机", "输出2通信失败跳闸停机", "输出3通信失败跳闸停机", "输出4通信失败跳闸停机", "输出5通信失败跳闸停机", _
         "输出6通信失败跳闸停机", "输出7通信失败跳闸停机", "输出8通信失败跳闸停机", "输出9通信失败跳闸停机", "输出10通信失败跳闸停机", "显示1通信失败跳闸停机", "显示2通信失败跳闸停机", "显示3通信失败跳闸停机", "显示4通信失败跳闸停机", "", _
         "", "", "", "", "", "", "", "", "", "", "", ""}
    ''' <summary>
    ''' The traditional Trip list is empty at 32 and at 51-63, the same positions as in Trip_C.
    ''' </summary>
    Public ReadOnly Trip_TW() As String = _
          {"過流跳閘停機", "維護時間到跳閘停機", "逆功率跳閘停機", "過功率跳閘停機", "輸入口1跳閘停機", "輸入口2跳閘停機", "輸入口3跳閘停機", "輸入口4跳閘停機", _
         "輸入口5跳閘停機", "輸入口6跳閘停機", "輸入口7跳閘停機", "輸入口8跳閘停機", "輸入口9跳閘停機", "輸入口10跳閘停機", "輸入口11跳閘停機", "輸入口12跳閘停機", _
         "輸入模塊1口1跳閘停機", "輸入模塊1口2跳閘停機", "輸入模塊1口3跳閘停機", "輸入模塊1口4跳閘停機", "輸入模塊2口1跳閘停機", "輸入模塊2口2跳閘停機", "輸入模塊2口3跳閘停機", "輸入模塊2口4跳閘停機", _
         "輸入模塊3口1跳閘停機", "輸入模塊3口2跳閘停機", "輸入模塊3口3跳閘停機", "輸入模塊3口4跳閘停機", "輸入模塊4口1跳閘停機", "輸入模塊4口2跳閘停機", "輸入模塊4口3跳閘停機", "輸入模塊4口4跳閘停機", _
         "", "輸入1通信失敗跳閘停機", "輸入2通信失敗跳閘停機", "輸入3通信失敗跳閘停機", "輸入4通信失敗跳閘停機", "輸出1通信失敗跳閘停機", "輸出2通信失敗跳閘停機", "輸出3通信失敗跳閘停機", "輸出4通信失敗跳閘停機", "輸出5通信失敗跳閘停機", _
         "輸出6通信失敗跳閘停機", "輸出7通信失敗跳閘停機", "輸出8通信失敗跳閘停機", "輸出9通信失敗跳閘停機", "輸出10通信失敗跳閘停機", "顯示1通信失敗跳閘停機", "顯示2通信失敗跳閘停機", "顯示3通信失敗跳閘停機", "顯示4通信失敗跳閘停機", "", _
         "", "", "", "", "", "", "", "", "", "", "", ""}
    ''' <summary>
    ''' At every non-empty position the text equals EventTripandShutDown_E: index 4 reads "Input 1
    ''' ELE Trip" and index 37 "Output-Mod 1 Com Fail" in both.
    ''' </summary>
    Public ReadOnly Trip_E() As String = _
            {"Over Current", "Maintenance Over Time", "Reverse Power", "Over Power", "Input 1 ELE Trip", "Input 2 ELE Trip", "Input 3 ELE Trip", "Input 4 ELE Trip", _
         "Input 5 ELE Trip", "Input 6 ELE Trip", "Input 7 ELE Trip", "Input 8 ELE Trip", "Input 9 ELE Trip", "Input 10 ELE Trip", "Input 11 ELE Trip", "Input 12 ELE Trip", _
         "EXP 1 Input 1 ELE Trip", "EXP 1 Input 2 ELE Trip", "EXP 1 Input 3 ELE Trip", "EXP 1 Input 4 ELE Trip", "EXP 2 Input 1 ELE Trip", "EXP 2 Input 2 ELE Trip", "EXP 2 Input 3 ELE Trip", "EXP 2 Input 4 ELE Trip", _
         "EXP 3 Input 1 ELE Trip", "EXP 3 Input 2 ELE Trip", "EXP 3 Input 3 ELE Trip", "EXP 3 Input 4 ELE Trip", "EXP 4 Input 1 ELE Trip", "EXP 4 Input 2 ELE Trip", "EXP 4 Input 3 ELE Trip", "EXP 4 Input 4 ELE Trip", _
         "", "Input-Mod 1 Com Fail", "Input-Mod 2 Com Fail", "Input-Mod 3 Com Fail", "Input-Mod 4 Com Fail", "Output-Mod 1 Com Fail", "Output-Mod 2 Com Fail", "Output-Mod 3 Com Fail", "Output-Mod 4 Com Fail", "Output-Mod 5 Com Fail", _
         "Output-Mod 6 Com Fail", "Output-Mod 7 Com Fail", "Output-Mod 8 Com Fail", "Output-Mod 9 Com Fail", "Output-Mod 10 Com Fail", "Display-Mod 1 Com Fail", "Display-Mod 2 Com Fail", "Display-Mod 3 Com Fail", "Display-Mod 4 Com Fail", "", _
         "", "", "", "", "", "", "", "", "", "", "", ""}

    ''' <summary>
    ''' Brake uses the same 0-50 layout as Trip: the same four general items, aux inputs at 4-15,
    ''' expansion inputs at 16-31, an empty position 32 and module comm failures at 33-50. It then
    ''' adds mains breaker failure at 51, gen breaker failure at 52 and sync failure at 53. 54-63
    ''' are empty, for 64 entries per language.
    ''' </summary>
    Public ReadOnly Brake_C() As String = _
      {"过流跳闸不停机", "维护时间到跳闸不停机", "逆功率", "过功率", "输入口1跳闸不停机", "输入口2跳闸不停机", "输入口3跳闸不停机", "输入口4跳闸不停机", _
         "输入口5跳闸不停机", "输入口6跳闸不停机", "输入口7跳闸不停机", "输入口8跳闸不停机", "输入口9跳闸不停机", "输入口10跳闸不停机", "输入口11跳闸不停机", "输入口12跳闸不停机", _
         "输入模块1输入口1跳闸", "输入模块1输入口2跳闸", "输入模块1输入口3跳闸", "输入模块1输入口4跳闸", "输入模块2输入口1跳闸", "输入模块2输入口2跳闸", "输入模块2输入口3跳闸", "输入模块2输入口4跳闸", _
         "输入模块3输入口1跳闸", "输入模块3输入口2跳闸", "输入模块3输入口3跳闸", "输入模块3输入口4跳闸", "输入模块4输入口1跳闸", "输入模块4输入口2跳闸", "输入模块4输入口3跳闸", "输入模块4输入口4跳闸", _
         "", "扩展输入模块1通信失败跳闸", "扩展输入模块2通信失败跳闸", "扩展输入模块3通信失败跳闸", "扩展输入模块4通信失败跳闸", "扩展输出模块1通信失败跳闸", "扩展输出模块2通信失败跳闸", "扩展输出模块3通信失败跳闸", "扩展输出模块4通信失败跳闸", "扩展输出模块5通信失败跳闸", _
         "扩展输出模块6通信失败跳闸", "扩展输出模块7通信失败跳闸", "扩展输出模块8通信失败跳闸", "扩展输出模块9通信失败跳闸", "扩展输出模块10通信失败跳闸", "扩展显示模块1通信失败跳闸", "扩展显示模块2通信失败跳闸", "扩展显示模块3通信失败跳闸", "扩展显示模块4通信失败跳闸", "市电开关失败", _
         "发电开关失败", "同步失败跳闸不停机", "", "", "", "", "", "", "", "", "", ""}
    ''' <summary>
    ''' The traditional Brake list has 市電開關失敗 at 51, 發電開關失敗 at 52 and 同步失敗跳閘不停機 at 53, then ten
    ''' empty strings.
    ''' </summary>
    Public ReadOnly Brake_TW() As String = _
     {"過流跳閘不停機", "維護時間到跳閘不停機", "逆功率", "過功率", "輸入口1跳閘不停機", "輸入口2跳閘不停機", "輸入口3跳閘不停機", "輸入口4跳閘不停機", _
         "輸入口5跳閘不停機", "輸入口6跳閘不停機", "輸入口7跳閘不停機", "輸入口8跳閘不停機", "輸入口9跳閘不停機", "輸入口10跳閘不停機", "輸入口11跳閘不停機", "輸入口12跳閘不停機", _
         "輸入模塊1輸入口1跳閘", "輸入模塊1輸入口2跳閘", "輸入模塊1輸入口3跳閘", "輸入模塊1輸入口4跳閘", "輸入模塊2輸入口1跳閘", "輸入模塊2輸入口2跳閘", "輸入模塊2輸入口3跳閘", "輸入模塊2輸入口4跳閘", _
         "輸入模塊3輸入口1跳閘", "輸入模塊3輸入口2跳閘", "輸入模塊3輸入口3跳閘", "輸入模塊3輸入口4跳閘", "輸入模塊4輸入口1跳閘", "輸入模塊4輸入口2跳閘", "輸入模塊4輸入口3跳閘", "輸入模塊4輸入口4跳閘", _
         "", "擴展輸入模塊1通信失敗跳閘", "擴展輸入模塊2通信失敗跳閘", "擴展輸入模塊3通信失敗跳閘", "擴展輸入模塊4通信失敗跳閘", "擴展輸出模塊1通信失敗跳閘", "擴展輸出模塊2通信失敗跳閘", "擴展輸出模塊3通信失敗跳閘", "擴展輸出模塊4通信失敗跳閘", "擴展輸出模塊5通信失敗跳閘", _
         "擴展輸出模塊6通信失敗跳閘", "擴展輸出模塊7通信失敗跳閘", "擴展輸出模塊8通信失敗跳閘", "擴展輸出模塊9通信失敗跳閘", "擴展輸出模塊10通信失敗跳閘", "擴展顯示模塊1通信失敗跳閘", "擴展顯示模塊2通信失敗跳閘", "擴展顯示模塊3通信失敗跳閘", "擴展顯示模塊4通信失敗跳閘", "市電開關失敗", _
         "發電開關失敗", "同步失敗跳閘不停機", "", "", "", "", "", "", "", "", "", ""}
    ''' <summary>
    ''' Inputs here read "Trip" ("Input 1 Trip") where Trip_E has "ELE Trip", and module comms end
    ''' in "Com Trip" rather than "Com Fail". The breaker failures appear twice: "Mains Breaker
    ''' Fail" at 51 and "Gen Breaker Fail" at 52 here, and at 22 and 21 in Alarm0_E.
    ''' </summary>
    Public ReadOnly Brake_E() As String = _
      {"Over Current", "Maintenance Over Time", "Reverse Power", "Over Power", "Input 1 Trip", "Input 2 Trip", "Input 3 Trip", "Input 4 Trip", _
         "Input 5 Trip", "Input 6 Trip", "Input 7 Trip", "Input 8 Trip", "Input 9 Trip", "Input 10 Trip", "Input 11 Trip", "Input 12 Trip", _
         "EXP 1 Input 1 Trip", "EXP 1 Input 2 Trip", "EXP 1 Input 3 Trip", "EXP 1 Input 4 Trip", "EXP 2 Input 1 Trip", "EXP 2 Input 2 Trip", "EXP 2 Input 3 Trip", "EXP 2 Input 4 Trip", _
         "EXP 3 Input 1 Trip", "EXP 3 Input 2 Trip", "EXP 3 Input 3 Trip", "EXP 3 Input 4 Trip", "EXP 4 Input 1 Trip", "EXP 4 Input 2 Trip", "EXP 4 Input 3 Trip", "EXP 4 Input 4 Trip", _
         "", "Input-Mod 1 Com Trip", "Input-Mod 2 Com Trip", "Input-Mod 3 Com Trip", "Input-Mod 4 Com Trip", "Output-Mod 1 Com Trip", "Output-Mod 2 Com Trip", "Output-Mod 3 Com Trip", "Output-Mod 4 Com Trip", "Output-Mod 5 Com Trip", _
         "Output-Mod 6 Com Trip", "Output-Mod 7 Com Trip", "Output-Mod 8 Com Trip", "Output-Mod 9 Com Trip", "Output-Mod 10 Com Trip", "Display-Mod 1 Com Trip", "Display-Mod 2 Com Trip", "Display-Mod 3 Com Trip", "Display-Mod 4 Com Trip", "Mains Breaker Fail", _
         "Gen Breaker Fail", "Fail to Sync", "", "", "", "", "", "", "", "", "", ""}

    ''' <summary>
    ''' Reminder holds 64 entries per language. 0-2 are inhibit alarm stop, maintenance due and
    ''' inside the no-start period, and 3 is empty. Input-module comms are 4-7, output-module comms
    ''' 8-17 and display-module comms 18-21. Auto mode lock and invalid are 22-23, and 24-25 are
    ''' empty. Alternative configs 1-3 are 26-28 and 29 is reserved. Reverse and over power are
    ''' 30-31, and aux inputs 1-12 are 32-43. 44-47 are empty. Mains, generator, breaker and
    ''' auto-mode states are 48-55, and expansion module 3 and 4 inputs are 56-63.
    ''' </summary>
    Public ReadOnly Reminder_C() As String = _
     {"禁止报警停机指示", "维护时间到指示", "在不开机时间内", "", "输入模块1通信失败指示", "输入模块2通信失败指示", "输入模块3通信失败指示", "输入模块4通信失败指示", _
     "输出模块1通信失败指示", "输出模块2通信失败指示", "输出模块3通信失败指示", "输出模块4通信失败指示", "输出模块5通信失败指示", "输出模块6通信失败指示", "输出模块7通信失败指示", "输出模块8通信失败指示", _
     "输出模块9通信失败指示", "输出模块10通信失败指示", "显示模块1通信失败指示", "显示模块2通信失败指示", "显示模块3通信失败指示", "显示模块4通信失败指示", "自动模式输入", "自动模式失效", "", "", _
     "选择配置1有效", "选择配置2有效", "选择配置3有效", "保留", "逆功率", "过功率指示", "输入口1指示", "输入口2指示", _
     "输入口3指示", "输入口4指示", "输入口5指示", "输入口6指示", "输入口7指示", "输入口8指示", "输入口9指示", "输入口10指示", _
     "输入口11指示", "输入口12指示", "", "", "", "", "市电正常", "市电异常", "发电机开机", "发电机停机", _
     "市电带载", "发电带载", "系统在自动模式", "系统不在自动模式", "输入模块3输入口1指示", "输入模块3输入口2指示", "输入模块3输入口3指示", "输入模块3输入口4指示", _
     "输入模块4输入口1指示", "输入模块4输入口2指示", "输入模块4输入口3指示", "输入模块4输入口4指示"}
    ''' <summary>
    ''' The traditional Reminder list holds the same 64 positions, with empty strings at 3, 24-25
    ''' and 44-47 as in Reminder_C.
    ''' </summary>
    Public ReadOnly Reminder_TW() As String = _
     {"禁止報警停機指示", "維護時間到指示", "在不開機時間內", "", "輸入模塊1通信失敗指示", "輸入模塊2通信失敗指示", "輸入模塊3通信失敗指示", "輸入模塊4通信失敗指示", _
      "輸出模塊1通信失敗指示", "輸出模塊2通信失敗指示", "輸出模塊3通信失敗指示", "輸出模塊4通信失敗指示", "輸出模塊5通信失敗指示", "輸出模塊6通信失敗指示", "輸出模塊7通信失敗指示", "輸出模塊8通信失敗指示", _
      "輸出模塊9通信失敗指示", "輸出模塊10通信失敗指示", "顯示模塊1通信失敗指示", "顯示模塊2通信失敗指示", "顯示模塊3通信失敗指示", "顯示模塊4通信失敗指示", "自動模式輸入", "自動模式失效", "", "", _
      "選擇配置1有效", "選擇配置2有效", "選擇配置3有效", "保留", "逆功率", "過功率指示", "輸入口1指示", "輸入口2指示", _
      "輸入口3指示", "輸入口4指示", "輸入口5指示", "輸入口6指示", "輸入口7指示", "輸入口8指示", "輸入口9指示", "輸入口10指示", _
      "輸入口11指示", "輸入口12指示", "", "", "", "", "市電正常", "市電異常", "發電機開機", "發電機停機", _
      "市電帶載", "發電帶載", "系統在自動模式", "系統不在自動模式", "輸入模塊3輸入口1指示", "輸入模塊3輸入口2指示", "輸入模塊3輸入口3指示", "輸入模塊3輸入口4指示", _
      "輸入模塊4輸入口1指示", "輸入模塊4輸入口2指示", "輸入模塊4輸入口3指示", "輸入模塊4輸入口4指示"}
    ''' <summary>
    ''' Entries 52, 54 and 55 end with a space ("Mains Breaker Closed ", "At Auto Mode ", "Not At
    ''' Auto Mode "). Worked examples: aux input 9 is 32 + 8 = 40, "Aux Input 9 Active"; module 4
    ''' input 2 is 60 + 1 = 61, "EXP 4 Input 2 Active". Inputs of expansion modules 1 and 2 have no
    ''' entry in this list.
    ''' </summary>
    Public ReadOnly Reminder_E() As String = _
         {"Inhibit Alarm Stop", "Maintenance Over Time", "During Inhibit Start", "", "Input-Mod 1 Com Fail", "Input-Mod 2 Com Fail", "Input-Mod 3 Com Fail", "Input-Mod 4 Com Fail", _
          "Output-Mod 1 Com Fail", "Output-Mod 2 Com Fail", "Output-Mod 3 Com Fail", "Output-Mod 4 Com Fail", "Output-Mod 5 Com Fail", "Output-Mod 6 Com Fail", "Output-Mod 7 Com Fail", "Output-Mod 8 Com Fail", _
         "Output-Mod 9 Com Fail", "Output-Mod 10 Com Fail", "Display-Mod 1 Com Fail", "Display-Mod 2 Com Fail", "Display-Mod 3 Com Fail", "Display-Mod 4 Com Fail", "Auto Mode Lock", "Auto Mode invalidation", "", "", _
         "Alternative Config1", "Alternative Config2", "Alternative Config3", "Reserved", "Reverse Power", "Over Power", "Aux Input 1 Active", "Aux Input 2 Active", _
         "Aux Input 3 Active", "Aux Input 4 Active", "Aux Input 5 Active", "Aux Input 6 Active", "Aux Input 7 Active", "Aux Input 8 Active", "Aux Input 9 Active", "Aux Input 10 Active", _
         "Aux Input 11 Active", "Aux Input 12 Active", "", "", "", "", "Mains OK", "Mains Abnormal", "Gens Running", "Gens Stop", _
         "Mains Breaker Closed ", "Gens Breaker Closed", "At Auto Mode ", "Not At Auto Mode ", "EXP 3 Input 1 Active", "EXP 3 Input 2 Active", "EXP 3 Input 3 Active", "EXP 3 Input 4 Active", _
         "EXP 4 Input 1 Active", "EXP 4 Input 2 Active", "EXP 4 Input 3 Active", "EXP 4 Input 4 Active"}

    ''' <summary>
    ''' The engine's running states in sequence: start phase at 1-8, normal running at 9, stop phase
    ''' at 10-13 and failed to stop at 14. Nine of the 15 names end in 延时, a delay phase.
    ''' </summary>
    Public ReadOnly GensStatus_C() As String = _
      {"待机", "开机预热延时", "燃油输出延时", "正在起动", "起动间隔延时", "安全运行延时", "开机怠速延时", "开机暖机延时", "机组等待带载", "机组正常运行", "停机散热延时", "停机怠速延时", "得电停机延时", "等待机组停稳", "机组停机失败"}
    ''' <summary>
    ''' 15 engine states from at rest (0) through the start, run and stop phases to failed to stop
    ''' (14).
    ''' </summary>
    Public ReadOnly GensStatus_TW() As String = _
    {"待機", "開機預熱延時", "燃油輸出延時", "正在起動", "起動間隔延時", "安全運行延時", "開機怠速延時", "開機暖機延時", "機組等待帶載", "機組正常運行", "停機散熱延時", "停機怠速延時", "得電停機延時", "等待機組停穩", "機組停機失敗"}
    ''' <summary>
    ''' English index 9 is "Gens Normal Running" and 12 is "ETS Hold Time". A state above 14 has no
    ''' entry here, although EngState7100 has a sixteenth state at 15.
    ''' </summary>
    Public ReadOnly GensStatus_E() As String = _
          {"At Rest", "Preheat Time", "Fuel Output", "Cranking", "Crank Rest", "Safe Time", "Start Idle", "Start Warm Up", "Gens Waiting Load", "Gens Normal Running", "Cooling Time", "Stop Idle", "ETS Hold Time", "Wait Stop", "Failed to Stop"}

    ''' <summary>
    ''' The two entries are bare digits that read the same in every language, so this is the one
    ''' list without _C, _TW and _E variants.
    ''' </summary>
    Public ReadOnly StopIndex() As String = _
            {"1", "2"}

    ''' <summary>
    ''' Shorter Chinese names for the same phases as GensStatus_C; index 3 reads 起动延时 where
    ''' GensStatus_C has 正在起动. Index 15, 停稳后延时, is the extra last state.
    ''' </summary>
    Public ReadOnly EngState7100_C() As String = _
       {"待机", "预热延时", "燃油输出", "起动延时", "起动间隔", "安全延时", "开机怠速", "高速暖机", "准备带载", "正常运行", "高速散热", "停机怠速", "得电停机", "等待停稳", "停机失败", "停稳后延时"}
    ''' <summary>
    ''' The first 15 states follow the same order as GensStatus; 15, the delay after the engine has
    ''' stopped, exists only here.
    ''' </summary>
    Public ReadOnly EngState7100_TW() As String = _
         {"待機", "預熱延時", "燃油輸出", "起動延時", "起動間隔", "安全延時", "開機怠速", "高速暖機", "準備帶載", "正常運行", "高速散熱", "停機怠速", "得電停機", "等待停穩", "停機失敗", "停穩後延時"}
    ''' <summary>
    ''' Index 5, "Safety On ", ends with a space, and index 0 reads "Generator At Rest" where
    ''' GensStatus_E has "At Rest". A state of 15 reads "After Stop".
    ''' </summary>
    Public ReadOnly EngState7100_E() As String = _
        {"Generator At Rest", "Pre-heating", "Fuel On", "Cranking", "Crank Rest", "Safety On ", "Start Idle", "Warming Up", "Waiting For Load", "Normal Running", "Cooling Down", "Stop Idle", "ETS Hold", "Wait For Stop", "Failed To Stop", "After Stop"}

    ''' <summary>
    ''' Index 0 is 负载断开, 1 and 2 are the mains and gen breakers closed, 3-9 are delays and waits,
    ''' and 10 is 正常.
    ''' </summary>
    Public ReadOnly ATSState7100_C() As String = _
           {"负载断开", "市电合闸", "发电合闸", "分闸延时", "开关转换延时", "市电合闸延时", "发电合闸延时", "等待分闸", "等待发电合闸", "等待市电合闸", "正常"}
    ''' <summary>
    ''' 11 states, from load off at 0 to switch OK at 10.
    ''' </summary>
    Public ReadOnly ATSState7100_TW() As String = _
            {"負載斷開", "市電合閘", "發電合閘", "分閘延時", "開關轉換延時", "市電合閘延時", "發電合閘延時", "等待分閘", "等待發電合閘", "等待市電合閘", "正常"}
    ''' <summary>
    ''' Index 5, "Mains Closing ", ends with a space while 6, "Gens Closing", does not. Index 4,
    ''' "Transfer Rest", is the same text as ATSState7220S_E index 14.
    ''' </summary>
    Public ReadOnly ATSState7100_E() As String = _
            {"Load Off", "Mains Breaker Closed", "Gens Breaker Closed", "Breaker Opening", "Transfer Rest", "Mains Closing ", "Gens Closing", "Wait For Breaker Open", "Wait Gens Close", "Wait Mains Close", "Switch OK"}

    ''' <summary>
    ''' The gen states at 1-6 (同步, 合闸延时, 等待合闸, 带载, 分闸延时, 等待分闸) repeat for the mains at 8-13 in the
    ''' same order, with 并联延时 between the two blocks at 7.
    ''' </summary>
    Public ReadOnly ATSState7220S_C() As String = _
        {"负载断开", "发电正在同步", "发电合闸延时", "等待发电合闸", "发电带载", "发电分闸延时", "等待发电分闸", "并联延时", "市电正在同步", "市电合闸延时", "等待市电合闸", "市电带载", "市电分闸延时", "等待市电分闸", "开关转换延时"}
    ''' <summary>
    ''' ATSState7220S has 15 states in its own order. Index 1 is gen synchronizing here but mains
    ''' closed in ATSState7100, so the two sets cannot share indexes.
    ''' </summary>
    Public ReadOnly ATSState7220S_TW() As String = _
            {"負載斷開", "發電正在同步", "發電合閘延時", "等待發電合閘", "發電帶載", "發電分閘延時", "等待發電分閘", "並聯延時", "市電正在同步", "市電合閘延時", "等待市電合閘", "市電帶載", "市電分閘延時", "等待市電分閘", "開關轉換延時"}
    ''' <summary>
    ''' Worked example of the mirror: a mains state is the gen state plus 7, so "Gens Closing" at 2
    ''' pairs with "Mains Closing" at 9, and "Opening Gen" at 5 with "Opening Mains" at 12. Index
    ''' 14, "Transfer Rest", follows both blocks.
    ''' </summary>
    Public ReadOnly ATSState7220S_E() As String = _
            {"Load Off", "Gen Synchronizing", "Gens Closing", "Wait Gens Close", "Gen Closed", "Opening Gen", "Wait for Gen Opened", "Parallel Delay", "Mains Synchronizing", "Mains Closing", "Wait Mains Close", "Mains Closed", "Opening Mains", "Wait for Mains Opened", "Transfer Rest"}

    ''' <summary>
    ''' Index 0 is 无, 1 is 开机延时 and 2 is 停机延时.
    ''' </summary>
    Public ReadOnly RemoteState7100_C() As String = _
         {"无", "开机延时", "停机延时"}
    ''' <summary>
    ''' 0 means no remote start or stop delay is running, 1 the start delay, 2 the return delay.
    ''' </summary>
    Public ReadOnly RemoteState7100_TW() As String = _
         {"無", "開機延時", "停機延時"}
    ''' <summary>
    ''' English index 0 is "Invalid" for 无, and index 2 is "Return Delay" for 停机延时.
    ''' </summary>
    Public ReadOnly RemoteState7100_E() As String = _
         {"Invalid", "Start Delay", "Return Delay"}

    ''' <summary>
    ''' The even indexes are the settled states, 0 市电正常 and 2 市电异常. Each odd index is the delay
    ''' named after the even state just before it: 1 市电正常延时 and 3 市电异常延时.
    ''' </summary>
    Public ReadOnly MainsState7100_C() As String = _
            {"市电正常", "市电正常延时", "市电异常", "市电异常延时"}
    ''' <summary>
    ''' 0 mains OK, 1 normal delay, 2 mains abnormal, 3 abnormal delay.
    ''' </summary>
    Public ReadOnly MainsState7100_TW() As String = _
           {"市電正常", "市電正常延時", "市電異常", "市電異常延時"}
    ''' <summary>
    ''' "Normal Delay" at 1 and "Abnormal Delay" at 3 leave out the word "Mains" that the settled
    ''' states at 0 and 2 carry.
    ''' </summary>
    Public ReadOnly MainsState7100_E() As String = _
            {"Mains OK", "Normal Delay", "Mains Abnormal", "Abnormal Delay"}
    ''' <summary>
    ''' 23 readings: mains UA-UCA and frequency at 0-6, generator UA-UCA and frequency at 7-13,
    ''' phase currents A-C at 14-16, then temperature, pressure, fuel level, speed, battery voltage
    ''' and active power at 17-22.
    ''' </summary>
    Public ReadOnly Display_Item_C() As String = _
                        {"市电UA", "市电UB", "市电UC", "市电UAB", "市电UBC", "市电UCA", "市电频率", "发电UA", "发电UB", "发电UC", "发电UAB", "发电UBC", "发电UCA", "发电频率", _
                         "A相电流", "B相电流", "C相电流", "水温", "油压", "燃油位", "转速", "电池电压", "有功功率"}
    ''' <summary>
    ''' The traditional display items hold the same 23 positions. 燃油位 at 19 and 有功功率 at 22 are
    ''' spelled alike in both scripts.
    ''' </summary>
    Public ReadOnly Display_Item_TW() As String = _
                        {"市電UA", "市電UB", "市電UC", "市電UAB", "市電UBC", "市電UCA", "市電頻率", "發電UA", "發電UB", "發電UC", "發電UAB", "發電UBC", "發電UCA", "發電頻率", _
                         "A相電流", "B相電流", "C相電流", "水溫", "油壓", "燃油位", "轉速", "電池電壓", "有功功率"}
    ''' <summary>
    ''' The mains block at 0-6 and the gen block at 7-13 list the same readings in the same order,
    ''' so a gen item is the mains item plus 7: "Mains UBC" at 4 pairs with "Gen UBC" at 11. Index
    ''' 17, "Temperature", stands for 水温.
    ''' </summary>
    Public ReadOnly Display_Item_E() As String = _
        {"Mains UA", "Mains UB", "Mains UC", "Mains UAB", "Mains UBC", "Mains UCA", "Mains Frequency", "Gen UA", "Gen UB", "Gen UC", "Gen UAB", "Gen UBC", "Gen UCA", "Gen Frequency", _
         "Current A", "Current B", "Current C", "Temperature", "Pressure", "Fuel Level", "Engine Speed", "Battery Voltage", "Active Power"}

    ''' <summary>
    ''' 0 shows four parameters on the home page, 1 shows eight.
    ''' </summary>
    Public ReadOnly Home_Display_Item_C() As String = _
        {"4参数", "8参数"}
    ''' <summary>
    ''' The traditional pair is 4參數 at 0 and 8參數 at 1.
    ''' </summary>
    Public ReadOnly Home_Display_Item_TW() As String = _
      {"4參數", "8參數"}
    ''' <summary>
    ''' English "4 Parameter" is at 0 and "8 Parameter" at 1; index 1 shows twice as many items as
    ''' index 0.
    ''' </summary>
    Public ReadOnly Home_Display_Item_E() As String = _
        {"4 Parameter", "8 Parameter"}
End Module
