' Holds the display text for the ParaSet_7100N module as fixed string arrays, with no logic of its
' own. Each set comes in three copies whose contents show simplified Chinese (names ending _C),
' traditional Chinese (_TW) and English (_E). Within a set the copies share the same bound and
' order, so index n names the same item in every language, and the integer position is the only
' link between a label and its meaning. Arrays without an access modifier are Private to the
' module's partial parts, while Public ones can be read project-wide. ReadOnly fixes only the
' array reference, so elements can still be reassigned at run time and every reader would see the
' change.
Partial Module ParaSet_7100N
    ''' <summary>
    ''' Operating-mode labels: index 0 is stop, 1 manual and 2 auto. New String(2) gives an upper
    ''' bound of 2, so the array holds three entries, and VB rejects any initializer whose count is
    ''' not bound plus one. Adding a label therefore means raising the bound in all three language
    ''' copies together.
    ''' </summary>
    ReadOnly SDModule_C() As String = New String(2) {"停机模式", "手动模式", "自动模式"}
    ''' <summary>
    ''' Same three modes in traditional characters. Index 1 reads manual mode here just as it does
    ''' in the simplified and English copies, which keeps a single index valid in every language.
    ''' </summary>
    ReadOnly SDModule_TW() As String = New String(2) {"停機模式", "手動模式", "自動模式"}
    ''' <summary>
    ''' English copy of the mode names. Because a label is found only by its position, reordering
    ''' these would change which mode a given index shows unless the Chinese copies are reordered
    ''' the same way.
    ''' </summary>
    ReadOnly SDModule_E() As String = New String(2) {"Stop Mode", "Manual Mode", "Auto Mode"}
	''' <summary>
	''' Language choices, with index 2 labelled other. A field declared in a Module with only
	''' ReadOnly is Private, so this set, like every unmarked array here, is visible only inside
	''' ParaSet_7100N and its other partial files.
	''' </summary>
	ReadOnly Language_C() As String = New String(2) {"简体中文", "英文", "其他"}
	''' <summary>
	''' Traditional copy of the language list; three entries, bound 2, in the same order as the
	''' simplified copy.
	''' </summary>
	ReadOnly Language_TW() As String = New String(2) {"簡體中文", "英文", "其他"}
	''' <summary>
	''' English names for the three language choices. Index 0 reads Chinese here, although both
	''' Chinese copies specify simplified Chinese at that position.
	''' </summary>
	ReadOnly Language_E() As String = New String(2) {"Chinese", "English", "Other"}
	''' <summary>
	''' Public list of mains wiring arrangements, from index 0 (three-phase four-wire) to index 3
	''' (single-phase two-wire), giving four entries from bound 3. Being Public, it can be read from
	''' outside the module. ReadOnly does not stop an element from being overwritten, so any such
	''' write would change the text for every reader.
	''' </summary>
	Public ReadOnly MainsType_C() As String = New String(3) {"三相四线(3P4W)", "三相三线(3P3W)", "两相三线(2P3W)", "单相二线(1P2W)"}
	''' <summary>
	''' Traditional copy of the wiring types. The bracketed codes such as 3P4W are identical in all
	''' three copies, so they stay recognisable whichever language is shown.
	''' </summary>
	Public ReadOnly MainsType_TW() As String = New String(3) {"三相四綫(3P4W)", "三相三綫(3P3W)", "兩相三綫(2P3W)", "單相二綫(1P2W)"}
	''' <summary>
	''' English wiring-type labels, spelled out before the same bracketed codes. Index 2 is the
	''' two-phase three-wire case in all three copies.
	''' </summary>
	Public ReadOnly MainsType_E() As String = New String(3) {"3 Phase,4 Wire(3P4W)", "3 Phase,3 Wire(3P3W)", "2 Phase,3 Wire(2P3W)", "Single Phase,2 Wire(1P2W)"}
	''' <summary>
	''' Two mains options: index 0 is AMF and index 1 is display only. The AMF label is the same
	''' literal in every language copy.
	''' </summary>
	ReadOnly MainsOption_C() As String = New String(1) {"AMF", "仅显示"}
	''' <summary>
	''' Traditional copy of the two mains options, in the same order.
	''' </summary>
	ReadOnly MainsOption_TW() As String = New String(1) {"AMF", "僅顯示"}
	''' <summary>
	''' English copy of the mains options. Index 1 reads Display only here and means display-only in
	''' both Chinese copies.
	''' </summary>
	ReadOnly MainsOption_E() As String = New String(1) {"AMF", "Display only"}
	''' <summary>
	''' Two generator options: index 0 is check and index 1 is no check.
	''' </summary>
	ReadOnly GensOption_C() As String = New String(1) {"检测", "不检测"}
	ReadOnly GensOption_TW() As String = New String(1) {"檢測", "不檢測"}
	''' <summary>
	''' English copy of the generator options, Check then No Check, matching the Chinese order.
	''' </summary>
	ReadOnly GensOption_E() As String = New String(1) {"Check", "No Check"}
	''' <summary>
	''' Delay characteristic choices: index 0 is a fixed (definite-time) delay and index 1 is an
	''' inverse-time delay. The Chinese copies spell these out in words.
	''' </summary>
	ReadOnly DelayType_C() As String = New String(1) {"固定延时", "反时限延时"}
	ReadOnly DelayType_TW() As String = New String(1) {"固定延時", "反時限延時"}
	''' <summary>
	''' The English copy uses only the abbreviations DT and IDMT for the same two positions, so
	''' these strings are far shorter than the Chinese ones.
	''' </summary>
	ReadOnly DelayType_E() As String = New String(1) {"DT", "IDMT"}
	''' <summary>
	''' Public theme choices: index 0 is the default theme, 1 the OEM plant theme and 2 the end-user
	''' (terminal user) theme. Three entries from bound 2.
	''' </summary>
	Public ReadOnly UserPageSelect_C() As String = New String(2) {"默认主题", "OEM工厂主题", "终端用户主题"}
	Public ReadOnly UserPageSelect_TW() As String = New String(2) {"默認主題", "OEM工廠主題", "終端用戶主題"}
	''' <summary>
	''' English theme names. Index 2 reads Terminal Users Theme here and carries the same meaning as
	''' the Chinese end-user theme.
	''' </summary>
	Public ReadOnly UserPageSelect_E() As String = New String(2) {"Default Theme", "OEM Plant Theme", "Terminal Users Theme"}
	''' <summary>
	''' Two alarm actions: index 0 warn and 1 shutdown. Sensor_Action, Maintenance_Action,
	''' Load_Action and Action all begin with these same two labels at 0 and 1, and they differ only
	''' in the entries they add after them.
	''' </summary>
	ReadOnly ActionType_C() As String = New String(1) {"警告", "报警停机"}
	ReadOnly ActionType_TW() As String = New String(1) {"警告", "報警停機"}
	''' <summary>
	''' English copy of the two actions, Warn and Shutdown.
	''' </summary>
	ReadOnly ActionType_E() As String = New String(1) {"Warn", "Shutdown"}
	''' <summary>
	''' Engine type list with 40 entries (bound 39). Each label starts with a two-digit number equal
	''' to its own index; for example, index 5 begins "05". Only indices 0 and 4 to 6 name a real
	''' type, and the rest are marked reserved. Inserting or removing an entry would make the
	''' printed numbers disagree with the positions.
	''' </summary>
	ReadOnly EngineType_C() As String = New String(39) {"00 普通机组", "01 保留", "02 保留", "03 保留", _
		 "04 Cummins-QSK-Modbus", "05 Cummins-QST-Modbus", "06 Cummins-QSX-Modbus", "07 保留", _
		 "08 保留", "09 保留", "10 保留", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留", _
		 "16 保留", "17 保留", "18 保留", "19 保留", "20 保留", "21 保留", "22 保留", "23 保留", _
		 "24 保留", "25 保留", "26 保留", "27 保留", "28 保留", "29 保留", "30 保留", "31 保留", _
		 "32 保留", "33 保留", "34 保留", "35 保留", "36 保留", "37 保留", "38 保留", "39 保留"}
	''' <summary>
	''' Traditional copy of the 40 engine types. The entries at indices 4 to 6 are identical
	''' Latin-script text in every copy, and only index 0 and the reserved words differ by script.
	''' </summary>
	ReadOnly EngineType_TW() As String = New String(39) {"00 普通機組", "01 保留", "02 保留", "03 保留", _
		 "04 Cummins-QSK-Modbus", "05 Cummins-QST-Modbus", "06 Cummins-QSX-Modbus", "07 保留", _
		 "08 保留", "09 保留", "10 保留", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留", _
		 "16 保留", "17 保留", "18 保留", "19 保留", "20 保留", "21 保留", "22 保留", "23 保留", _
		 "24 保留", "25 保留", "26 保留", "27 保留", "28 保留", "29 保留", "30 保留", "31 保留", _
		 "32 保留", "33 保留", "34 保留", "35 保留", "36 保留", "37 保留", "38 保留", "39 保留"}
	''' <summary>
	''' English engine types. The VB line continuations only split the initializer across source
	''' lines and have no effect on indexing; the entry labelled 39 is still the last element, at
	''' index 39.
	''' </summary>
	ReadOnly EngineType_E() As String = New String(39) {"00 Conventional Engine", "01 Reserved", "02 Reserved", "03 Reserved", _
		 "04 Cummins-QSK-Modbus", "05 Cummins-QST-Modbus", "06 Cummins-QSX-Modbus", "07 Reserved", _
		 "08 Reserved", "09 Reserved", "10 Reserved", "11 Reserved", "12 Reserved", "13 Reserved", _
		 "14 Reserved", "15 Reserved", "16 Reserved", "17 Reserved", "18 Reserved", "19 Reserved", _
		 "20 Reserved", "21 Reserved", "22 Reserved", "23 Reserved", "24 Reserved", "25 Reserved", _
		 "26 Reserved", "27 Reserved", "28 Reserved", "29 Reserved", "30 Reserved", "31 Reserved", _
		 "32 Reserved", "33 Reserved", "34 Reserved", "35 Reserved", "36 Reserved", "37 Reserved", _
		 "38 Reserved", "39 Reserved"}
	''' <summary>
	''' Temperature sensor curve choices, 16 entries (bound 15), each prefixed with a two-digit
	''' number equal to its index. Index 0 is not used, 1 is a user resistance curve, 2 is a user
	''' current/voltage curve, 3 to 11 are named curves, and 12 to 15 are reserved.
	''' </summary>
	ReadOnly Temperature_C() As String = New String(15) {"00 不使用", "01 自定义电阻曲线", "02 自定义电流/电压曲线", "03 VDO", "04 CURTIS", "05 VOLVO-EC", "06 DATCON", "07 SGX", "08 SGD", "09 SGH", "10 PT100", "11 SUZUKI", "12 保留", "13 保留", "14 保留", "15 保留"}
	''' <summary>
	''' Traditional copy of the 16 temperature curves. The named curves at indices 3 to 11 are the
	''' same Latin text as in the other copies.
	''' </summary>
	ReadOnly Temperature_TW() As String = New String(15) {"00 不使用", "01 自定義電阻曲線", "02 自定義電流/電壓曲線", "03 VDO", "04 CURTIS", "05 VOLVO-EC", "06 DATCON", "07 SGX", "08 SGD", "09 SGH", "10 PT100", "11 SUZUKI", "12 保留", "13 保留", "14 保留", "15 保留"}
	''' <summary>
	''' English temperature curve names. Index 1 reads User Configured(Resistance) and index 2 User
	''' Configured(Ampere/Voltage), in the same positions as the Chinese custom-curve entries.
	''' </summary>
	ReadOnly Temperature_E() As String = New String(15) {"00 Not Used", "01 User Configured(Resistance)", "02 User Configured(Ampere/Voltage)", "03 VDO", "04 CURTIS", "05 VOLVO-EC", "06 DATCON", "07 SGX", "08 SGD", "09 SGH", "10 PT100", "11 SUZUKI", "12 Reserved", "13 Reserved", "14 Reserved", "15 Reserved"}
	''' <summary>
	''' Pressure sensor curve choices, 16 entries. The prefixes here are unpadded ("0" to "15")
	''' unlike the two-digit prefixes in Temperature, but each still equals its index. Indices 12
	''' and 13 name a 4-20 mA and a 0-5 V 10 bar input, and 14 and 15 are reserved.
	''' </summary>
	ReadOnly Pressure_C() As String = New String(15) {"0 不使用", "1 自定义电阻曲线", "2 自定义电流/电压曲线", "3 VDO 10Bar", "4 CURTIS", "5 VDO 5Bar", "6 DATCON 10Bar", "7 SGX", "8 SGD", "9 SGH", "10 VOLVO-EC", "11 SUZUKI", "12 4-20mA 10Bar", "13 0-5V 10Bar", "14 保留", "15 保留"}
	''' <summary>
	''' Traditional copy of the pressure curves. Indices 3 and 5 are both the same make of sensor,
	''' told apart by their 10 bar and 5 bar ranges.
	''' </summary>
	ReadOnly Pressure_TW() As String = New String(15) {"0 不使用", "1 自定義電阻曲線", "2 自定義電流/電壓曲線", "3 VDO 10Bar", "4 CURTIS", "5 VDO 5Bar", "6 DATCON 10Bar", "7 SGX", "8 SGD", "9 SGH", "10 VOLVO-EC", "11 SUZUKI", "12 4-20mA 10Bar", "13 0-5V 10Bar", "14 保留", "15 保留"}
	''' <summary>
	''' English pressure curves. Index 1 reads Custom Res Curve here, while the Temperature English
	''' list words the same idea as User Configured(Resistance).
	''' </summary>
	ReadOnly Pressure_E() As String = New String(15) {"0 Not Used", "1 Custom Res Curve", "2 User Configured(Ampere/Voltage)", "3 VDO 10Bar", "4 CURTIS", "5 VDO 5Bar", "6 DATCON 10Bar", "7 SGX", "8 SGD", "9 SGH", "10 VOLVO-EC", "11 SUZUKI", "12 4-20mA 10Bar", "13 0-5V 10Bar", "14 Reserved", "15 Reserved"}
	''' <summary>
	''' Sensor output kinds: index 0 resistance, 1 current and 2 voltage, with number prefixes equal
	''' to the index.
	''' </summary>
	ReadOnly Sensor_Out_Type_C() As String = New String(2) {"0 电阻型", "1 电流型", "2 电压型"}
	ReadOnly Sensor_Out_Type_TW() As String = New String(2) {"0 電阻型", "1 電流型", "2 電壓型"}
	''' <summary>
	''' English copy of the three output kinds, Resistance, Current and Voltage.
	''' </summary>
	ReadOnly Sensor_Out_Type_E() As String = New String(2) {"0 Resistance", "1 Current", "2 Voltage"}
	''' <summary>
	''' Level sensor curves, 16 entries with unpadded prefixes equal to the index. Only 0 to 5 carry
	''' meaning: 0 is not used, 1 and 2 are custom curves, 3 to 5 are named curves, and 6 to 15 are
	''' reserved.
	''' </summary>
	ReadOnly Level_C() As String = New String(15) {"0 不使用", "1 自定义电阻曲线", "2 自定义电流/电压曲线", "3 SGD", "4 SGH", "5 SUZUKI", "6 保留", "7 保留", "8 保留", "9 保留", "10 保留", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留"}
	ReadOnly Level_TW() As String = New String(15) {"0 不使用", "1 自定義電阻曲線", "2 自定義電流/電壓曲線", "3 SGD", "4 SGH", "5 SUZUKI", "6 保留", "7 保留", "8 保留", "9 保留", "10 保留", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留"}
	''' <summary>
	''' English level curves. The first three follow the same wording as the pressure list, so index
	''' 1 again reads Custom Res Curve.
	''' </summary>
	ReadOnly Level_E() As String = New String(15) {"0 Not Used", "1 Custom Res Curve", "2 User Configured(Ampere/Voltage)", "3 SGD", "4 SGH", "5 SUZUKI", "6 Reserved", "7 Reserved", "8 Reserved", "9 Reserved", "10 Reserved", "11 Reserved", "12 Reserved", "13 Reserved", "14 Reserved", "15 Reserved"}
	''' <summary>
	''' Programmable sensor type: index 0 not used, 1 temperature, 2 pressure and 3 level, each
	''' prefixed with its index.
	''' </summary>
	ReadOnly Sensor_Type_C() As String = New String(3) {"0 不使用", "1 温度传感器", "2 压力传感器", "3 液位传感器"}
	ReadOnly Sensor_Type_TW() As String = New String(3) {"0 不使用", "1 溫度傳感器", "2 壓力傳感器", "3 液位傳感器"}
	''' <summary>
	''' English sensor types, four entries from bound 3.
	''' </summary>
	ReadOnly Sensor_Type_E() As String = New String(3) {"0 Not used", "1 Temp Sensor", "2 Pressure Sensor", "3 Level Sensor"}
	''' <summary>
	''' Sensor actions: indices 0 and 1 match ActionType (warn, shutdown), and index 2 adds a none
	''' choice, giving three entries.
	''' </summary>
	ReadOnly Sensor_Action_C() As String = New String(2) {"警告", "报警停机", "无"}
	ReadOnly Sensor_Action_TW() As String = New String(2) {"警告", "報警停機", "無"}
	''' <summary>
	''' English copy. Index 2 reads Not used, for the none choice in the Chinese copies.
	''' </summary>
	ReadOnly Sensor_Action_E() As String = New String(2) {"Warn", "Shutdown", "Not used"}
	''' <summary>
	''' Input active state: index 0 is active when closed and index 1 active when open.
	''' </summary>
	ReadOnly InputAv_C() As String = New String(1) {"闭合有效", "断开有效"}
	ReadOnly InputAv_TW() As String = New String(1) {"閉合有效", "斷開有效"}
	''' <summary>
	''' English wording of the two states, Close to Activate then Open to Activate.
	''' </summary>
	ReadOnly InputAv_E() As String = New String(1) {"Close to Activate", "Open to Activate"}
	''' <summary>
	''' Input active range with four entries: from the end of the safety delay (0), from the start
	''' of cranking (1), always (2) and never (3).
	''' </summary>
	ReadOnly InputRanage_C() As String = New String(3) {"安全延时后有效", "起动开始有效", "一直有效", "无效"}
	ReadOnly InputRanage_TW() As String = New String(3) {"安全延時後有效", "起動開始有效", "一直有效", "無效"}
	''' <summary>
	''' English copy of the four ranges, keeping the same order as the Chinese copies.
	''' </summary>
	ReadOnly InputRanage_E() As String = New String(3) {"From Safety On", "From Starting", "Always", "Never"}
	''' <summary>
	''' High-temperature shutdown actions: index 0 stops at once and index 1 stops after cooling
	''' down.
	''' </summary>
	ReadOnly HighTempSD_Action_C() As String = New String(1) {"立即停机", "散热停机"}
	ReadOnly HighTempSD_Action_TW() As String = New String(1) {"立即停機", "散熱停機"}
	''' <summary>
	''' English copy, Immediate Stop then Cooling Down.
	''' </summary>
	ReadOnly HighTempSD_Action_E() As String = New String(1) {"Immediate Stop", "Cooling Down"}
	''' <summary>
	''' Public function list for digital inputs, 51 entries (bound 50), each prefixed with a
	''' two-digit number equal to its index. Compared with Input_20_C, indices 15, 16, 39, 45 and 46
	''' read not used here, where Input_20_C names mains breaker, mains load, mains key and mains
	''' OK/fail items.
	''' </summary>
	Public ReadOnly Input_10_C() As String = New String(50) {"00 用户自定义", "01 保留", "02 报警静音", "03 报警复位", "04 保留", "05 灯测试", "06 面板按键禁止", "07 保留", "08 低速模式", "09 自动停机禁止", "10 自动开机禁止", "11 定时开机禁止", "12 主用选择", "13 发电合闸状态输入", "14 发电带载禁止", "15 未使用", "16 未使用", "17 自动模式输入", "18 自动模式失效", "19 保留", "20 保留", "21 禁止报警停机", "22 仪表模式", "23 箱温高警告输入", "24 复位维护时间", "25 液位低停机输入", "26 温度高停机输入", "27 油压低停机输入", "28 远程开机(带载)", "29 远程开机(不带载)", "30 手动开机输入", "31 模拟上翻按键", "32 模拟下翻按键", "33 模拟停机按键", "34 模拟手动按键", "35 保留", "36 模拟自动按键", "37 模拟起动按键", "38 模拟发电合分闸按键", "39 未使用", "40 保留", "41 保留", "42 保留", "43 模拟翻页按键", "44 保留", "45 未使用", "46 未使用", "47 选择性配置1有效", "48 选择性配置2有效", "49 选择性配置3有效", "50 保留"}
	''' <summary>
	''' Traditional copy of the 51 input functions. Index 13 is the generator breaker-closed status
	''' input, which both input lists keep.
	''' </summary>
	Public ReadOnly Input_10_TW() As String = New String(50) {"00 用戶自定義", "01 保留", "02 報警靜音", "03 報警復位", "04 保留", "05 燈測試", "06 面板按鍵禁止", "07 保留", "08 低速模式", "09 自動停機禁止", "10 自動開機禁止", "11 定時開機禁止", "12 主用選擇", "13 發電合閘狀態輸入", "14 發電帶載禁止", "15 未使用", "16 未使用", "17 自動模式輸入", "18 自動模式失效", "19 保留", "20 保留", "21 禁止報警停機", "22 儀表模式", "23 箱溫高警告輸入", "24 復位維護時間", "25 液位低停機輸入", "26 溫度高停機輸入", "27 油壓低停機輸入", "28 遠程開機(帶載)", "29 遠程開機(不帶載)", "30 手動開機輸入", "31 模擬上翻按鍵", "32 模擬下翻按鍵", "33 模擬停機按鍵", "34 模擬手動按鍵", "35 保留", "36 模擬自動按鍵", "37 模擬起動按鍵", "38 模擬發電合分閘按鍵", "39 未使用", "40 保留", "41 保留", "42 保留", "43 模擬翻頁按鍵", "44 保留", "45 未使用", "46 未使用", "47 選擇性配置1有效", "48 選擇性配置2有效", "49 選擇性配置3有效", "50 保留"}
	''' <summary>
	''' English input functions for this list. The five continuation-split source lines still
	''' produce one 51-element array, so position 50 remains "50 Reserved". Indices 15, 16, 39, 45
	''' and 46 read Not Used here too.
	''' </summary>
	Public ReadOnly Input_10_E() As String = New String(50) {"00 User Configured", "01 Reserved", "02 Alarm Mute", "03 Reset Alarm", "04 Reserved", "05 Lamp Test", "06 Panel Lock", "07 Reserved", "08 Idle Control Mode", "09 Inhibit Auto Stop", "10 Inhibit Auto Start", "11 Inhibit Scheduled", _
		 "12 Reserved", "13 Aux Gens Closed", "14 Inhibit Gens Load", "15 Not Used", "16 Not Used", "17 Auto Mode Lock", "18 Auto Mode Invalid", "19 Reserved", "20 Reserved", _
		 "21 Inhibit Alarm Stop ", "22 Aux Instrument Mode", "23 Reserved", "24 Reset Maintenance", "25 Aux Low Level", _
		 "26 Aux High Temp", "27 Aux Low OP", "28 Remote Start On Load", "29 Remote Start Off Load", _
		 "30 Aux Manual Start", "31 Simulate Up Key", "32 Simulate Down Key", "33 Simulate Stop Key", "34 Simulate Manual Key", "35 Simulate Manual Test Key", _
		 "36 Simulate Auto Key", "37 Simulate Start Key", "38 Simulate Gens Load Key", "39 Not Used", "40 Rise Speed Pulse In", "41 Drop Speed Pulse In", "42 Idle Pulse Input", _
		 "43 Simulate Page Key", "44 Reserved", "45 Not Used", "46 Not Used", "47 Configuration 1", "48 Configuration 2", "49 Configuration 3", "50 Reserved"}
	''' <summary>
	''' Public function list for inputs, with mains-related items present: 15 is the mains
	''' breaker-closed status input, 16 inhibits mains load, 39 simulates the mains breaker key, and
	''' 45 and 46 simulate mains normal and mains failure.
	''' </summary>
	Public ReadOnly Input_20_C() As String = New String(50) {"00 用户自定义", "01 保留", "02 报警静音", "03 报警复位", "04 保留", "05 灯测试", "06 面板按键禁止", "07 保留", "08 低速模式", "09 自动停机禁止", "10 自动开机禁止", "11 定时开机禁止", "12 主用选择", "13 发电合闸状态输入", "14 发电带载禁止", "15 市电合闸状态输入", "16 市电带载禁止", "17 自动模式输入", "18 自动模式失效", "19 保留", "20 保留", "21 禁止报警停机", "22 仪表模式", "23 箱温高警告输入", "24 复位维护时间", "25 液位低停机输入", "26 温度高停机输入", "27 油压低停机输入", "28 远程开机(带载)", "29 远程开机(不带载)", "30 手动开机输入", "31 模拟上翻按键", "32 模拟下翻按键", "33 模拟停机按键", "34 模拟手动按键", "35 保留", "36 模拟自动按键", "37 模拟起动按键", "38 模拟发电合分闸按键", "39 模拟市电合分闸按键", "40 保留", "41 保留", "42 保留", "43 模拟翻页按键", "44 保留", "45 模拟市电正常", "46 模拟市电异常", "47 选择性配置1有效", "48 选择性配置2有效", "49 选择性配置3有效", "50 保留"}
	''' <summary>
	''' Traditional copy of Input_20. The index prefixes run 00 to 50 without gaps, matching
	''' positions 0 to 50.
	''' </summary>
	Public ReadOnly Input_20_TW() As String = New String(50) {"00 用戶自定義", "01 保留", "02 報警靜音", "03 報警復位", "04 保留", "05 燈測試", "06 面板按鍵禁止", "07 保留", "08 低速模式", "09 自動停機禁止", "10 自動開機禁止", "11 定時開機禁止", "12 主用選擇", "13 發電合閘狀態輸入", "14 發電帶載禁止", "15 市電合閘狀態輸入", "16 市電帶載禁止", "17 自動模式輸入", "18 自動模式失效", "19 保留", "20 保留", "21 禁止報警停機", "22 儀表模式", "23 箱溫高警告輸入", "24 復位維護時間", "25 液位低停機輸入", "26 溫度高停機輸入", "27 油壓低停機輸入", "28 遠程開機(帶載)", "29 遠程開機(不帶載)", "30 手動開機輸入", "31 模擬上翻按鍵", "32 模擬下翻按鍵", "33 模擬停機按鍵", "34 模擬手動按鍵", "35 保留", "36 模擬自動按鍵", "37 模擬起動按鍵", "38 模擬發電合分閘按鍵", "39 模擬市電合分閘按鍵", "40 保留", "41 保留", "42 保留", "43 模擬翻頁按鍵", "44 保留", "45 模擬市電正常", "46 模擬市電異常", "47 選擇性配置1有效", "48 選擇性配置2有效", "49 選擇性配置3有效", "50 保留"}
	''' <summary>
	''' English Input_20 labels. For example, index 12 reads Master Select here, and indices 45 and
	''' 46 read Aux Mains OK and Aux Mains Fail.
	''' </summary>
	Public ReadOnly Input_20_E() As String = New String(50) {"00 User Configured", "01 Reserved", "02 Alarm Mute", "03 Reset Alarm", "04 Reserved", "05 Lamp Test", "06 Panel Lock", "07 Reserved", "08 Idle Control Mode", "09 Inhibit Auto Stop", "10 Inhibit Auto Start", "11 Inhibit Scheduled", "12 Master Select", "13 Aux Gens Closed", "14 Inhibit Gens Load", "15 Aux Mains Closed", "16 Inhibit Mains Load", "17 Auto Mode Lock", "18 Auto Mode Invalid", "19 Reserved", "20 Reserved", "21 Inhibit Alarm Stop ", "22 Aux Instrument Mode", "23 Box Temp Warn", "24 Reset Maintenance", _
		 "25 Aux Low Level", "26 Aux High Temp", "27 Aux Low OP", "28 Remote Start On Load", "29 Remote Start Off Load", "30 Aux Manual Start", "31 Simulate Up Key", "32 Simulate Down Key", "33 Simulate Stop Key", "34 Simulate Manual Key", "35 Reserved", "36 Simulate Auto Key", "37 Simulate Start Key", "38 Simulate Gens Load Key", "39 Simulate M-Load Key", "40 Reserved", "41 Reserved", "42 Reserved", "43 Simulate Page Key", "44 Reserved", "45 Aux Mains OK", "46 Aux Mains Fail", "47 Configuration 1", "48 Configuration 2", "49 Configuration 3", "50 Reserved"}
	''' <summary>
	''' Public function list for outputs, 240 entries (bound 239), each prefixed with an unpadded
	''' number equal to its index; for example, index 99 begins "99 ". In this list the
	''' mains-related slots 31, 46, 125 to 131 and 235 read not used, and Output_20_C fills those
	''' slots with mains items.
	''' </summary>
	Public ReadOnly Output_10_C() As String = New String(239) {"0 未使用", "1 自定义时间段输出1", "2 自定义时间段输出2", "3 自定义时间段输出3", "4 自定义时间段输出4", "5 自定义时间段输出5", "6 自定义时间段输出6", "7 自定义输出组合输出1", "8 自定义输出组合输出2", "9 自定义输出组合输出3", "10 自定义输出组合输出4", "11 自定义输出组合输出5", "12 自定义输出组合输出6", "13 保留", "14 保留", "15 保留", "16 保留", "17 风门控制", "18 音响报警", "19 百叶窗控制", "20 燃油泵控制", "21 加热器控制", "22 冷却器控制", "23 预供燃油输出", "24 发电机充磁输出", "25 机油预润滑输出", "26 远程通信控制", "27 保留", "28 保留", "29 发电合闸输出", "30 分闸输出", "31 未使用", "32 保留", "33 起动继电器输出", "34 燃油继电器输出", "35 怠速控制", "36 升速输出", "37 降速输出", "38 得电停机控制", "39 脉冲降速输出", "40 保留", "41 保留", "42 脉冲升速输出", "43 起动成功输出", "44 发电正常输出", "45 发电有效", "46 未使用", "47 全速输出", "48 公共报警", "49 公共跳闸停机报警", "50 公共停机报警", "51 公共跳闸不停机报警", "52 公共警告报警", "53 保留", "54 电池电压过高", "55 电池电压过低", "56 充电失败", "57 保留", "58 保留", "59 保留", "60 ECU警告报警", "61 ECU停机报警", "62 保留", "63 保留", "64 保留", "65 保留", "66 保留", "67 保留", "68 保留", "69 输入口1有效", "70 输入口2有效", "71 输入口3有效", "72 输入口4有效", "73 输入口5有效", "74 输入口6有效", "75 输入口7有效", "76 保留", "77 保留", "78 保留", "79 保留", "80 保留", "81 保留", "82 保留", "83 保留", "84 保留", "85 保留", "86 保留", "87 保留", "88 保留", "89 保留", "90 保留", "91 保留", "92 保留", "93 保留", "94 保留", "95 保留", "96 保留", "97 保留", "98 保留", "99 紧急停机报警", "100 起动失败报警", "101 停机失败警告", "102 欠速警告", "103 欠速停机", "104 超速警告", "105 超速停机报警", "106 保留", "107 保留", "108 保留", "109 发电过频警告", "110 发电过频停机", "111 发电过压警告", "112 发电过压停机", "113 发电欠频警告", "114 发电欠频停机", "115 发电欠压警告", "116 发电欠压停机", "117 发电缺相", "118 发电逆相序", "119 保留", "120 过功率报警", "121 保留", "122 逆功率", "123 过流报警", "124 保留", "125 未使用", "126 未使用", "127 未使用", "128 未使用", "129 未使用", "130 未使用", "131 未使用", "132 保留", "133 保留", "134 保留", "135 保留", "136 保留", "137 保留", "138 保留", "139 高温度警告", "140 低温度警告", "141 高温度停机报警", "142 保留", "143 低油压警告", "144 低油压停机", "145 油压传感器开路", "146 保留", "147 低燃油位", "148 保留", "149 保留", "150 编程传感器1高警告", "151 编程传感器1低警告", "152 编程传感器1高停机", "153 编程传感器1低停机", "154 编程传感器2高警告", "155 编程传感器2低警告", "156 编程传感器2高停机", "157 编程传感器2低停机", "158 保留", "159 保留", "160 保留", "161 保留", "162 保留", "163 保留", "164 保留", "165 保留", "166 保留", "167 保留", "168 保留", "169 保留", "170 保留", "171 保留", "172 保留", "173 保留", "174 保留", "175 保留", "176 保留", "177 保留", "178 保留", "179 保留", "180 保留", "181 保留", "182 保留", "183 保留", "184 保留", "185 保留", "186 保留", "187 保留", "188 保留", "189 保留", "190 保留", "191 保留", "192 保留", "193 保留", "194 保留", "195 保留", "196 保留", "197 保留", "198 保留", "199 保留", "200 保留", "201 保留", "202 保留", "203 保留", "204 保留", "205 保留", "206 保留", "207 保留", "208 保留", "209 保留", "210 保留", "211 保留", "212 保留", "213 保留", "214 保留", "215 保留", "216 保留", "217 保留", "218 保留", "219 保留", "220 保留", "221 保留", "222 保留", "223 保留", "224 保留", "225 保留", "226 保留", "227 保留", "228 保留", "229 保留", "230 系统在停机模式", "231 系统在手动模式", "232 保留", "233 系统在自动模式", "234 发电带载指示", "235 未使用", "236 保留", "237 保留", "238 保留", "239 保留"}
	''' <summary>
	''' Traditional copy of the 240 output functions. Indices 158 to 229 are all reserved, so live
	''' entries are clustered at 0 to 157 and 230 to 239.
	''' </summary>
	Public ReadOnly Output_10_TW() As String = New String(239) {"0 未使用", "1 自定義時間段輸出1", "2 自定義時間段輸出2", "3 自定義時間段輸出3", "4 自定義時間段輸出4", "5 自定義時間段輸出5", "6 自定義時間段輸出6", "7 自定義輸出組合輸出1", "8 自定義輸出組合輸出2", "9 自定義輸出組合輸出3", "10 自定義輸出組合輸出4", "11 自定義輸出組合輸出5", "12 自定義輸出組合輸出6", "13 保留", "14 保留", "15 保留", "16 保留", "17 風門控制", "18 音響報警", "19 百葉窗控制", "20 燃油泵控制", "21 加熱器控制", "22 冷卻器控制", "23 預供燃油輸出", "24 發電機充磁輸出", "25 機油預潤滑輸出", "26 遠程通信控制", "27 保留", "28 保留", "29 發電合閘輸出", "30 分閘輸出", "31 未使用", "32 保留", "33 起動繼電器輸出", "34 燃油繼電器輸出", "35 怠速控制", "36 升速輸出", "37 降速輸出", "38 得電停機控制", "39 脈沖降速輸出", "40 保留", "41 保留", "42 脈沖升速輸出", "43 起動成功輸出", "44 發電正常輸出", "45 發電有效", "46 未使用", "47 全速輸出", "48 公共報警", "49 公共跳閘停機報警", "50 公共停機報警", "51 公共跳閘不停機報警", "52 公共警告報警", "53 保留", "54 電池電壓過高", "55 電池電壓過低", "56 充電失敗", "57 保留", "58 保留", "59 保留", "60 ECU警告報警", "61 ECU停機報警", "62 保留", "63 保留", "64 保留", "65 保留", "66 保留", "67 保留", "68 保留", "69 輸入口1有效", "70 輸入口2有效", "71 輸入口3有效", "72 輸入口4有效", "73 輸入口5有效", "74 輸入口6有效", "75 輸入口7有效", "76 保留", "77 保留", "78 保留", "79 保留", "80 保留", "81 保留", "82 保留", "83 保留", "84 保留", "85 保留", "86 保留", "87 保留", "88 保留", "89 保留", "90 保留", "91 保留", "92 保留", "93 保留", "94 保留", "95 保留", "96 保留", "97 保留", "98 保留", "99 緊急停機報警", "100 起動失敗報警", "101 停機失敗警告", "102 欠速警告", "103 欠速停機", "104 超速警告", "105 超速停機報警", "106 保留", "107 保留", "108 保留", "109 發電過頻警告", "110 發電過頻停機", "111 發電過壓警告", "112 發電過壓停機", "113 發電欠頻警告", "114 發電欠頻停機", "115 發電欠壓警告", "116 發電欠壓停機", "117 發電缺相", "118 發電逆相序", "119 保留", "120 過功率報警", "121 保留", "122 逆功率", "123 過流報警", "124 保留", "125 未使用", "126 未使用", "127 未使用", "128 未使用", "129 未使用", "130 未使用", "131 未使用", "132 保留", "133 保留", "134 保留", "135 保留", "136 保留", "137 保留", "138 保留", "139 高溫度警告", "140 低溫度警告", "141 高溫度停機報警", "142 保留", "143 低油壓警告", "144 低油壓停機", "145 油壓傳感器開路", "146 保留", "147 低燃油位", "148 保留", "149 保留", "150 編程傳感器1高警告", "151 編程傳感器1低警告", "152 編程傳感器1高停機", "153 編程傳感器1低停機", "154 編程傳感器2高警告", "155 編程傳感器2低警告", "156 編程傳感器2高停機", "157 編程傳感器2低停機", "158 保留", "159 保留", "160 保留", "161 保留", "162 保留", "163 保留", "164 保留", "165 保留", "166 保留", "167 保留", "168 保留", "169 保留", "170 保留", "171 保留", "172 保留", "173 保留", "174 保留", "175 保留", "176 保留", "177 保留", "178 保留", "179 保留", "180 保留", "181 保留", "182 保留", "183 保留", "184 保留", "185 保留", "186 保留", "187 保留", "188 保留", "189 保留", "190 保留", "191 保留", "192 保留", "193 保留", "194 保留", "195 保留", "196 保留", "197 保留", "198 保留", "199 保留", "200 保留", "201 保留", "202 保留", "203 保留", "204 保留", "205 保留", "206 保留", "207 保留", "208 保留", "209 保留", "210 保留", "211 保留", "212 保留", "213 保留", "214 保留", "215 保留", "216 保留", "217 保留", "218 保留", "219 保留", "220 保留", "221 保留", "222 保留", "223 保留", "224 保留", "225 保留", "226 保留", "227 保留", "228 保留", "229 保留", "230 系統在停機模式", "231 系統在手動模式", "232 保留", "233 系統在自動模式", "234 發電帶載指示", "235 未使用", "236 保留", "237 保留", "238 保留", "239 保留"}
	''' <summary>
	''' English output functions. Indices 1 to 6 are custom period outputs and 7 to 12 custom
	''' combined outputs. Indices 69 to 75 follow auxiliary inputs 1 to 7, so the input number is
	''' the index minus 68; for example, 72 is Aux Input 4 Active.
	''' </summary>
	Public ReadOnly Output_10_E() As String = New String(239) {"0 Not Used", "1 Custom Period 1", "2 Custom Period 2", "3 Custom Period 3", "4 Custom Period 4", "5 Custom Period 5", "6 Custom Period 6", "7 Custom Combined 1", "8 Custom Combined 2", "9 Custom Combined 3", "10 Custom Combined 4", "11 Custom Combined 5", "12 Custom Combined 6", "13 Reserved", "14 Reserved", "15 Reserved", "16 Reserved", "17 Air flap", "18 Audible Alarm", _
		 "19 Louver Control", "20 Fuel Pump Control", "21 Heater Control", "22 Cooler Control", "23 Reserved", "24 Excite Generator", "25 Pre-lubricate", "26 Remote PC Output", "27 Reserved", "28 Reserved", "29 Close Generator", "30 Open Breaker", "31 Not Used", "32 Reserved", "33 Crank Relay", "34 Fuel Relay", "35 Idle Control", "36 Raise Speed", "37 Drop Speed", "38 ETS Control", "39 Pulse Drop Speed", "40 Reserved", "41 Reserved", "42 Pulse Raise Speed", "43 Crank Success", "44 Generator OK", "45 Generator Available", "46 Not Used", "47 Loading Speed", "48 Common Alarm", _
		 "49 Common Ele Trip ", "50 Common Shutdown ", "51 Common Trip Alarm", "52 Common Warn Alarm", "53 Reserved", "54 Battery High Volts", "55 Battery Low Volts", "56 Charge Alt Fail", "57 Reserved", "58 Reserved", "59 Reserved", "60 ECU Warn", "61 ECU Shutdown", "62 Reserved", "63 Reserved", "64 Reserved", "65 Reserved", "66 Reserved", "67 Reserved", "68 Reserved", "69 Aux Input 1 Active", "70 Aux Input 2 Active", "71 Aux Input 3 Active", "72 Aux Input 4 Active", "73 Aux Input 5 Active", "74 Aux Input 6 Active", "75 Aux Input 7 Active", "76 Reserved", "77 Reserved", "78 Reserved", "79 Reserved", "80 Reserved", "81 Reserved", "82 Reserved", "83 Reserved", "84 Reserved", "85 Reserved", _
		 "86 Reserved", "87 Reserved", "88 Reserved", "89 Reserved", "90 Reserved", "91 Reserved", "92 Reserved", "93 Reserved", "94 Reserved", "95 Reserved", "96 Reserved", "97 Reserved", "98 Reserved", "99 Emergency Stop", "100 Failed To Start", "101 Failed To stop", "102 Under Speed Warn", "103 UnderSpeedShutdown", "104 Over Speed Warn", "105 OverSpeedShutdown", "106 Reserved", "107 Reserved", "108 Reserved", "109 Gens OF Warn", "110 Gens OF Shutdown", "111 Gens OV Warn", _
		 "112 Gens OV Shutdown", "113 Gens LF Warn", "114 Gens LF Shutdown", "115 Gens LV Warn", "116 Gens LV Shutdown", "117 Gens Loss Of Phase", "118 Gens Reverse Phase", "119 Reserved", "120 Over Power", "121 Reserved", "122 Reverse Power", "123 Over Current", "124 Reserved", "125 Not Used", "126 Not Used", "127 Not Used", "128 Not Used", "129 Not Used", "130 Not Used", "131 Not Used", "132 Reserved", "133 Reserved", "134 Reserved", "135 Reserved", "136 Reserved", "137 Reserved", "138 Reserved", "139 High Temp Warn", "140 Low Temp Warn", "141 High Temp Shutdown", "142 Reserved", "143 Low OP Warn", "144 Low OP Shutdown", "145 OP Sensor Open", "146 Reserved", "147 Low Level Warn", "148 Reserved", "149 Reserved", _
		 "150 Config1 high Warn", "151 Config1 Low Warn", "152 Config1 high Shut", "153 Config1 Low Shut", "154 Config2 high Warn", _
		 "155 Config2 Low Warn", "156 Config2 high Shut", "157 Config2 Low Shut", "158 Reserved", "159 Reserved", "160 Reserved", "161 Reserved", "162 Reserved", "163 Reserved", "164 Reserved", "165 Reserved", "166 Reserved", "167 Reserved", "168 Reserved", "169 Reserved", "170 Reserved", "171 Reserved", "172 Reserved", "173 Reserved", "174 Reserved", "175 Reserved", "176 Reserved", "177 Reserved", "178 Reserved", "179 Reserved", "180 Reserved", "181 Reserved", "182 Reserved", "183 Reserved", "184 Reserved", "185 Reserved", "186 Reserved", "187 Reserved", "188 Reserved", "189 Reserved", "190 Reserved", "191 Reserved", "192 Reserved", "193 Reserved", "194 Reserved", "195 Reserved", "196 Reserved", "197 Reserved", "198 Reserved", "199 Reserved", "200 Reserved", "201 Reserved", "202 Reserved", "203 Reserved", "204 Reserved", "205 Reserved", "206 Reserved", "207 Reserved", "208 Reserved", "209 Reserved", "210 Reserved", "211 Reserved", "212 Reserved", "213 Reserved", "214 Reserved", "215 Reserved", "216 Reserved", "217 Reserved", "218 Reserved", "219 Reserved", "220 Reserved", "221 Reserved", "222 Reserved", "223 Reserved", "224 Reserved", "225 Reserved", "226 Reserved", "227 Reserved", "228 Reserved", "229 Reserved", "230 In Stop Mode", "231 In Manual Mode", "232 Reserved", "233 In Auto Mode", "234 Generator On Load", "235 Not Used", "236 Reserved", "237 Reserved", "238 Reserved", "239 Reserved"}
	''' <summary>
	''' Public output list including mains items: 31 closes the mains breaker, 46 is mains normal,
	''' 125 to 131 are the mains faults (no mains, over and under frequency, over and under voltage,
	''' phase sequence, loss of phase), and 235 shows mains on load. All other positions carry the
	''' same text as Output_10_C.
	''' </summary>
	Public ReadOnly Output_20_C() As String = New String(239) {"0 未使用", "1 自定义时间段输出1", "2 自定义时间段输出2", "3 自定义时间段输出3", "4 自定义时间段输出4", "5 自定义时间段输出5", "6 自定义时间段输出6", "7 自定义输出组合输出1", "8 自定义输出组合输出2", "9 自定义输出组合输出3", "10 自定义输出组合输出4", "11 自定义输出组合输出5", "12 自定义输出组合输出6", "13 保留", "14 保留", "15 保留", "16 保留", "17 风门控制", "18 音响报警", "19 百叶窗控制", "20 燃油泵控制", "21 加热器控制", "22 冷却器控制", "23 预供燃油输出", "24 发电机充磁输出", "25 机油预润滑输出", "26 远程通信控制", "27 保留", "28 保留", "29 发电合闸输出", "30 分闸输出", "31 市电合闸输出", "32 保留", "33 起动继电器输出", "34 燃油继电器输出", "35 怠速控制", "36 升速输出", "37 降速输出", "38 得电停机控制", "39 脉冲降速输出", "40 保留", "41 保留", "42 脉冲升速输出", "43 起动成功输出", "44 发电正常输出", "45 发电有效", "46 市电正常输出", "47 全速输出", "48 公共报警", "49 公共跳闸停机报警", "50 公共停机报警", "51 公共跳闸不停机报警", "52 公共警告报警", "53 保留", "54 电池电压过高", "55 电池电压过低", "56 充电失败", "57 保留", "58 保留", "59 保留", "60 ECU警告报警", "61 ECU停机报警", "62 保留", "63 保留", "64 保留", "65 保留", "66 保留", "67 保留", "68 保留", "69 输入口1有效", "70 输入口2有效", "71 输入口3有效", "72 输入口4有效", "73 输入口5有效", "74 输入口6有效", "75 输入口7有效", "76 保留", "77 保留", "78 保留", "79 保留", "80 保留", "81 保留", "82 保留", "83 保留", "84 保留", "85 保留", "86 保留", "87 保留", "88 保留", "89 保留", "90 保留", "91 保留", "92 保留", "93 保留", "94 保留", "95 保留", "96 保留", "97 保留", "98 保留", "99 紧急停机报警", "100 起动失败报警", "101 停机失败警告", "102 欠速警告", "103 欠速停机", "104 超速警告", "105 超速停机报警", "106 保留", "107 保留", "108 保留", "109 发电过频警告", "110 发电过频停机", "111 发电过压警告", "112 发电过压停机", "113 发电欠频警告", "114 发电欠频停机", "115 发电欠压警告", "116 发电欠压停机", "117 发电缺相", "118 发电逆相序", "119 保留", "120 过功率报警", "121 保留", "122 逆功率", "123 过流报警", "124 保留", "125 无市电", "126 市电过频", "127 市电过压", "128 市电欠频", "129 市电欠压", "130 市电相序错误", "131 市电缺相", "132 保留", "133 保留", "134 保留", "135 保留", "136 保留", "137 保留", "138 保留", "139 高温度警告", "140 低温度警告", "141 高温度停机报警", "142 保留", "143 低油压警告", "144 低油压停机", "145 油压传感器开路", "146 保留", "147 低燃油位", "148 保留", "149 保留", "150 编程传感器1高警告", "151 编程传感器1低警告", "152 编程传感器1高停机", "153 编程传感器1低停机", "154 编程传感器2高警告", "155 编程传感器2低警告", "156 编程传感器2高停机", "157 编程传感器2低停机", "158 保留", "159 保留", "160 保留", "161 保留", "162 保留", "163 保留", "164 保留", "165 保留", "166 保留", "167 保留", "168 保留", "169 保留", "170 保留", "171 保留", "172 保留", "173 保留", "174 保留", "175 保留", "176 保留", "177 保留", "178 保留", "179 保留", "180 保留", "181 保留", "182 保留", "183 保留", "184 保留", "185 保留", "186 保留", "187 保留", "188 保留", "189 保留", "190 保留", "191 保留", "192 保留", "193 保留", "194 保留", "195 保留", "196 保留", "197 保留", "198 保留", "199 保留", "200 保留", "201 保留", "202 保留", "203 保留", "204 保留", "205 保留", "206 保留", "207 保留", "208 保留", "209 保留", "210 保留", "211 保留", "212 保留", "213 保留", "214 保留", "215 保留", "216 保留", "217 保留", "218 保留", "219 保留", "220 保留", "221 保留", "222 保留", "223 保留", "224 保留", "225 保留", "226 保留", "227 保留", "228 保留", "229 保留", "230 系统在停机模式", "231 系统在手动模式", "232 保留", "233 系统在自动模式", "234 发电带载指示", "235 市电带载指示", "236 保留", "237 保留", "238 保留", "239 保留"}
	''' <summary>
	''' Traditional copy of Output_20. Index 230, 231 and 233 report the stop, manual and auto
	''' modes, with 232 reserved between them.
	''' </summary>
	Public ReadOnly Output_20_TW() As String = New String(239) {"0 未使用", "1 自定義時間段輸出1", "2 自定義時間段輸出2", "3 自定義時間段輸出3", "4 自定義時間段輸出4", "5 自定義時間段輸出5", "6 自定義時間段輸出6", "7 自定義輸出組合輸出1", "8 自定義輸出組合輸出2", "9 自定義輸出組合輸出3", "10 自定義輸出組合輸出4", "11 自定義輸出組合輸出5", "12 自定義輸出組合輸出6", "13 保留", "14 保留", "15 保留", "16 保留", "17 風門控制", "18 音響報警", "19 百葉窗控制", "20 燃油泵控制", "21 加熱器控制", "22 冷卻器控制", "23 預供燃油輸出", "24 發電機充磁輸出", "25 機油預潤滑輸出", "26 遠程通信控制", "27 保留", "28 保留", "29 發電合閘輸出", "30 分閘輸出", "31 市電合閘輸出", "32 保留", "33 起動繼電器輸出", "34 燃油繼電器輸出", "35 怠速控制", "36 升速輸出", "37 降速輸出", "38 得電停機控制", "39 脈沖降速輸出", "40 保留", "41 保留", "42 脈沖升速輸出", "43 起動成功輸出", "44 發電正常輸出", "45 發電有效", "46 市電正常輸出", "47 全速輸出", "48 公共報警", "49 公共跳閘停機報警", "50 公共停機報警", "51 公共跳閘不停機報警", "52 公共警告報警", "53 保留", "54 電池電壓過高", "55 電池電壓過低", "56 充電失敗", "57 保留", "58 保留", "59 保留", "60 ECU警告報警", "61 ECU停機報警", "62 保留", "63 保留", "64 保留", "65 保留", "66 保留", "67 保留", "68 保留", "69 輸入口1有效", "70 輸入口2有效", "71 輸入口3有效", "72 輸入口4有效", "73 輸入口5有效", "74 輸入口6有效", "75 輸入口7有效", "76 保留", "77 保留", "78 保留", "79 保留", "80 保留", "81 保留", "82 保留", "83 保留", "84 保留", "85 保留", "86 保留", "87 保留", "88 保留", "89 保留", "90 保留", "91 保留", "92 保留", "93 保留", "94 保留", "95 保留", "96 保留", "97 保留", "98 保留", "99 緊急停機報警", "100 起動失敗報警", "101 停機失敗警告", "102 欠速警告", "103 欠速停機", "104 超速警告", "105 超速停機報警", "106 保留", "107 保留", "108 保留", "109 發電過頻警告", "110 發電過頻停機", "111 發電過壓警告", "112 發電過壓停機", "113 發電欠頻警告", "114 發電欠頻停機", "115 發電欠壓警告", "116 發電欠壓停機", "117 發電缺相", "118 發電逆相序", "119 保留", "120 過功率報警", "121 保留", "122 逆功率", "123 過流報警", "124 保留", "125 無市電", "126 市電過頻", "127 市電過壓", "128 市電欠頻", "129 市電欠壓", "130 市電相序錯誤", "131 市電缺相", "132 保留", "133 保留", "134 保留", "135 保留", "136 保留", "137 保留", "138 保留", "139 高溫度警告", "140 低溫度警告", "141 高溫度停機報警", "142 保留", "143 低油壓警告", "144 低油壓停機", "145 油壓傳感器開路", "146 保留", "147 低燃油位", "148 保留", "149 保留", "150 編程傳感器1高警告", "151 編程傳感器1低警告", "152 編程傳感器1高停機", "153 編程傳感器1低停機", "154 編程傳感器2高警告", "155 編程傳感器2低警告", "156 編程傳感器2高停機", "157 編程傳感器2低停機", "158 保留", "159 保留", "160 保留", "161 保留", "162 保留", "163 保留", "164 保留", "165 保留", "166 保留", "167 保留", "168 保留", "169 保留", "170 保留", "171 保留", "172 保留", "173 保留", "174 保留", "175 保留", "176 保留", "177 保留", "178 保留", "179 保留", "180 保留", "181 保留", "182 保留", "183 保留", "184 保留", "185 保留", "186 保留", "187 保留", "188 保留", "189 保留", "190 保留", "191 保留", "192 保留", "193 保留", "194 保留", "195 保留", "196 保留", "197 保留", "198 保留", "199 保留", "200 保留", "201 保留", "202 保留", "203 保留", "204 保留", "205 保留", "206 保留", "207 保留", "208 保留", "209 保留", "210 保留", "211 保留", "212 保留", "213 保留", "214 保留", "215 保留", "216 保留", "217 保留", "218 保留", "219 保留", "220 保留", "221 保留", "222 保留", "223 保留", "224 保留", "225 保留", "226 保留", "227 保留", "228 保留", "229 保留", "230 系統在停機模式", "231 系統在手動模式", "232 保留", "233 系統在自動模式", "234 發電帶載指示", "235 市電帶載指示", "236 保留", "237 保留", "238 保留", "239 保留"}
	''' <summary>
	''' English Output_20 labels. Almost every entry here ends with a space, and indices 49 and 50
	''' end with two, while the Output_10_E strings do not. Any text match between the two English
	''' lists, or against typed input, has to allow for these trailing spaces.
	''' </summary>
	Public ReadOnly Output_20_E() As String = New String(239) {"0 Not Used ", "1 Custom Period 1 ", "2 Custom Period 2 ", "3 Custom Period 3 ", "4 Custom Period 4 ", "5 Custom Period 5 ", "6 Custom Period 6 ", "7 Custom Combined 1 ", "8 Custom Combined 2 ", "9 Custom Combined 3 ", "10 Custom Combined 4 ", "11 Custom Combined 5 ", "12 Custom Combined 6 ", "13 Reserved ", "14 Reserved ", "15 Reserved ", "16 Reserved ", "17 Air flap ", "18 Audible Alarm ", "19 Louver Control ", _
		 "20 Fuel Pump Control ", "21 Heater Control ", "22 Cooler Control ", "23 Reserved ", "24 Excite Generator ", "25 Pre-lubricate ", _
		 "26 Remote PC Output ", "27 Reserved ", "28 Reserved ", "29 Close Generator ", "30 Open Breaker ", "31 Close Mains ", "32 Reserved ", "33 Crank Relay ", "34 Fuel Relay ", "35 Idle Control ", "36 Raise Speed ", "37 Drop Speed ", "38 ETS Control ", "39 Pulse Drop Speed ", "40 Reserved ", "41 Reserved ", "42 Pulse Raise Speed ", "43 Crank Success ", "44 Generator OK ", "45 Generator Available ", "46 Mains OK ", "47 Loading Speed ", "48 Common Alarm ", _
		 "49 Common Ele Trip  ", "50 Common Shutdown  ", "51 Common Trip Alarm ", "52 Common Warn Alarm ", "53 Reserved ", "54 Battery High Volts ", _
		 "55 Battery Low Volts ", "56 Charge Alt Fail ", "57 Reserved ", "58 Reserved ", "59 Reserved ", "60 ECU Warn", "61 ECU Shutdown", "62 Reserved ", "63 Reserved ", "64 Reserved ", "65 Reserved ", "66 Reserved ", "67 Reserved ", "68 Reserved ", "69 Aux Input 1 Active ", "70 Aux Input 2 Active ", _
		 "71 Aux Input 3 Active ", "72 Aux Input 4 Active ", "73 Aux Input 5 Active ", "74 Aux Input 6 Active ", "75 Aux Input 7 Active ", _
		 "76 Reserved ", "77 Reserved ", "78 Reserved ", "79 Reserved ", "80 Reserved ", "81 Reserved ", "82 Reserved ", "83 Reserved ", "84 Reserved ", "85 Reserved ", "86 Reserved ", "87 Reserved ", "88 Reserved ", "89 Reserved ", "90 Reserved ", "91 Reserved ", "92 Reserved ", "93 Reserved ", "94 Reserved ", "95 Reserved ", "96 Reserved ", "97 Reserved ", "98 Reserved ", "99 Emergency Stop ", "100 Failed To Start ", "101 Failed To stop ", "102 Under Speed Warn ", _
		 "103 UnderSpeedShutdown ", "104 Over Speed Warn ", "105 OverSpeedShutdown ", "106 Reserved ", "107 Reserved ", "108 Reserved ", _
		 "109 Gens OF Warn ", "110 Gens OF Shutdown ", "111 Gens OV Warn ", "112 Gens OV Shutdown ", "113 Gens LF Warn ", "114 Gens LF Shutdown ", _
		 "115 Gens LV Warn ", "116 Gens LV Shutdown ", "117 Gens Loss Of Phase ", "118 Gens Reverse Phase ", "119 Reserved ", "120 Over Power ", _
		 "121 Reserved ", "122 Reverse Power ", "123 Over Current ", "124 Reserved ", "125 Mains Inactive ", "126 Mains Over Freq ", _
		 "127 Mains Over Volt ", "128 Mains Under Freq ", "129 Mains Under Volt ", "130 MainsReversePhase ", "131 Mains Loss Phase ", "132 Reserved ", "133 Reserved ", "134 Reserved ", "135 Reserved ", "136 Reserved ", "137 Reserved ", "138 Reserved ", "139 High Temp Warn ", _
		 "140 Low Temp Warn ", "141 High Temp Shutdown ", "142 Reserved ", "143 Low OP Warn ", "144 Low OP Shutdown ", "145 OP Sensor Open ", _
		 "146 Reserved ", "147 Low Level Warn ", "148 Reserved ", "149 Reserved ", "150 Config1 high Warn ", "151 Config1 Low Warn ", "152 Config1 high Shut ", "153 Config1 Low Shut ", "154 Config2 high Warn ", "155 Config2 Low Warn ", "156 Config2 high Shut ", "157 Config2 Low Shut ", "158 Reserved ", "159 Reserved ", "160 Reserved ", "161 Reserved ", "162 Reserved ", "163 Reserved ", "164 Reserved ", "165 Reserved ", "166 Reserved ", "167 Reserved ", _
		 "168 Reserved ", "169 Reserved ", "170 Reserved ", "171 Reserved ", "172 Reserved ", "173 Reserved ", "174 Reserved ", "175 Reserved ", "176 Reserved ", "177 Reserved ", "178 Reserved ", "179 Reserved ", "180 Reserved ", "181 Reserved ", "182 Reserved ", "183 Reserved ", "184 Reserved ", "185 Reserved ", "186 Reserved ", "187 Reserved ", "188 Reserved ", "189 Reserved ", "190 Reserved ", "191 Reserved ", "192 Reserved ", "193 Reserved ", "194 Reserved ", "195 Reserved ", "196 Reserved ", "197 Reserved ", "198 Reserved ", "199 Reserved ", "200 Reserved ", "201 Reserved ", "202 Reserved ", "203 Reserved ", "204 Reserved ", "205 Reserved ", "206 Reserved ", "207 Reserved ", "208 Reserved ", "209 Reserved ", "210 Reserved ", "211 Reserved ", "212 Reserved ", "213 Reserved ", "214 Reserved ", "215 Reserved ", "216 Reserved ", "217 Reserved ", "218 Reserved ", "219 Reserved ", "220 Reserved ", "221 Reserved ", "222 Reserved ", "223 Reserved ", "224 Reserved ", "225 Reserved ", _
		 "226 Reserved ", "227 Reserved ", "228 Reserved ", "229 Reserved ", "230 In Stop Mode ", "231 In Manual Mode ", "232 Reserved ", "233 In Auto Mode ", "234 Generator On Load ", "235 Mains On Load ", "236 Reserved ", "237 Reserved ", "238 Reserved ", "239 Reserved "}
	''' <summary>
	''' Output contact type: index 0 normally open and index 1 normally closed.
	''' </summary>
	ReadOnly OutputType_C() As String = New String(1) {"常开输出", "常闭输出"}
	ReadOnly OutputType_TW() As String = New String(1) {"常開輸出", "常閉輸出"}
	''' <summary>
	''' English copy. It uses just Open and Close for the same two positions.
	''' </summary>
	ReadOnly OutputType_E() As String = New String(1) {"Open", "Close"}
	''' <summary>
	''' Two contact conditions: index 0 closes when inactive and index 1 closes when active.
	''' </summary>
	ReadOnly Av_C() As String = New String(1) {"无效时闭合", "有效时闭合"}
	ReadOnly Av_TW() As String = New String(1) {"無效時閉合", "有效時閉合"}
	''' <summary>
	''' The English copy shortens these to Invalid and Valid, at the same positions.
	''' </summary>
	ReadOnly Av_E() As String = New String(1) {"Invalid", "Valid"}
	''' <summary>
	''' Load choice: index 0 off load and index 1 on load.
	''' </summary>
	ReadOnly DaiZai_C() As String = New String(1) {"不带载", "带载"}
	ReadOnly DaiZai_TW() As String = New String(1) {"不帶載", "帶載"}
	''' <summary>
	''' English copy, Off Load then On Load.
	''' </summary>
	ReadOnly DaiZai_E() As String = New String(1) {"Off Load", "On Load"}
	''' <summary>
	''' Schedule cycle with four entries: monthly (0), weekly (1), daily (2) and custom weekly (3).
	''' </summary>
	ReadOnly Cycle_C() As String = New String(3) {"每月", "每周", "每天", "自定义每周"}
	''' <summary>
	''' Traditional copy of the four cycles. Only index 3 differs in script from the simplified
	''' copy.
	''' </summary>
	ReadOnly Cycle_TW() As String = New String(3) {"每月", "每周", "每天", "自定義每週"}
	ReadOnly Cycle_E() As String = New String(3) {"Monthly", "Weekly", "Daily", "Custom Weekly"}
	''' <summary>
	''' Stop-schedule cycle with three entries. It is Cycle minus custom weekly, so indices 0 to 2
	''' mean the same in both lists, and an index of 3 valid for Cycle has no entry here.
	''' </summary>
	ReadOnly Cycle_Stop_C() As String = New String(2) {"每月", "每周", "每天"}
	ReadOnly Cycle_Stop_TW() As String = New String(2) {"每月", "每周", "每天"}
	ReadOnly Cycle_Stop_E() As String = New String(2) {"Monthly", "Weekly", "Daily"}
	''' <summary>
	''' Weekdays from index 0 Sunday to index 6 Saturday, seven entries from bound 6.
	''' </summary>
	ReadOnly Week_C() As String = New String(6) {"星期日", "星期一", "星期二", "星期三", "星期四", "星期五", "星期六"}
	ReadOnly Week_TW() As String = New String(6) {"星期日", "星期一", "星期二", "星期三", "星期四", "星期五", "星期六"}
	''' <summary>
	''' English weekday names in the same Sunday-first order.
	''' </summary>
	ReadOnly Week_E() As String = New String(6) {"Sunday", "Monday", "Tuesday", "Wednesday", "Thursday", "Friday", "Saturday"}
	''' <summary>
	''' Day of month with 31 entries, where index 0 is day 1, so the day number is the index plus
	''' one; for example, index 14 holds the label for the 15th.
	''' </summary>
	ReadOnly Day_C() As String = New String(30) {"1号", "2号", "3号", "4号", "5号", "6号", "7号", "8号", "9号", "10号", "11号", "12号", "13号", "14号", "15号", "16号", "17号", "18号", "19号", "20号", "21号", "22号", "23号", "24号", "25号", "26号", "27号", "28号", "29号", "30号", "31号"}
	ReadOnly Day_TW() As String = New String(30) {"1號", "2號", "3號", "4號", "5號", "6號", "7號", "8號", "9號", "10號", "11號", "12號", "13號", "14號", "15號", "16號", "17號", "18號", "19號", "20號", "21號", "22號", "23號", "24號", "25號", "26號", "27號", "28號", "29號", "30號", "31號"}
	''' <summary>
	''' English day ordinals. The 31 strings span two source lines but still form one array, with
	''' index 30 holding 31st.
	''' </summary>
	ReadOnly Day_E() As String = New String(30) {"1st", "2nd", "3rd", "4th", "5th", "6th", "7th", "8th", "9th", "10th", "11th", "12st", "13nd", "14rd", "15th", "16th", "17th", "18th", "19th", "20th", "21st", "22nd", "23rd", "24th", "25th", "26th", "27th", "28th", "29th", _
		 "30th", "31st"}
	''' <summary>
	''' Month names from index 0 January to 11 December, so the month number is the index plus one.
	''' Here the English copy is declared before the traditional one, which has no effect on any
	''' index.
	''' </summary>
	ReadOnly Str_Month_C() As String = New String(11) {"1月", "2月", "3月", "4月", "5月", "6月", "7月", "8月", "9月", "10月", "11月", "12月"}
	ReadOnly Str_Month_E() As String = New String(11) {"January", "February", "March", "April", "May", "June", "July", "August", "September", "October", "November", "December"}
	ReadOnly Str_Month_TW() As String = New String(11) {"1月", "2月", "3月", "4月", "5月", "6月", "7月", "8月", "9月", "10月", "11月", "12月"}
	''' <summary>
	''' Time basis: index 0 running time and index 1 calendar date.
	''' </summary>
	ReadOnly TimeType_C() As String = New String(1) {"运行时间", "日期"}
	''' <summary>
	''' English copy, Running Time then Date.
	''' </summary>
	ReadOnly TimeType_E() As String = New String(1) {"Running Time", "Date"}
	ReadOnly TimeType_TW() As String = New String(1) {"運行時間", "日期"}
	''' <summary>
	''' Maintenance-due actions: warn (0), shutdown (1) and electrical trip with shutdown (2).
	''' </summary>
	ReadOnly Maintenance_Action_C() As String = New String(2) {"警告", "报警停机", "跳闸停机"}
	ReadOnly Maintenance_Action_TW() As String = New String(2) {"警告", "報警停機", "跳閘停機"}
	''' <summary>
	''' English copy, with index 2 reading ELE Trip.
	''' </summary>
	ReadOnly Maintenance_Action_E() As String = New String(2) {"Warn", "Shutdown", "ELE Trip"}
	''' <summary>
	''' Load fault actions: warn, shutdown, trip with shutdown, and trip without shutdown, at
	''' indices 0 to 3.
	''' </summary>
	ReadOnly Load_Action_C() As String = New String(3) {"警告", "报警停机", "跳闸停机", "跳闸不停机"}
	ReadOnly Load_Action_TW() As String = New String(3) {"警告", "報警停機", "跳閘停機", "跳閘不停機"}
	''' <summary>
	''' English copy. Index 2 is ELE Trip (trip and stop) and index 3 is Trip (trip without
	''' stopping).
	''' </summary>
	ReadOnly Load_Action_E() As String = New String(3) {"Warn", "Shutdown", "ELE Trip", "Trip"}
	''' <summary>
	''' General alarm actions with five entries. Indices 0 to 3 are identical to Load_Action, and
	''' index 4 adds indication only.
	''' </summary>
	ReadOnly Action_C() As String = New String(4) {"警告", "报警停机", "跳闸停机", "跳闸不停机", "指示"}
	ReadOnly Action_TW() As String = New String(4) {"警告", "報警停機", "跳閘停機", "跳閘不停機", "指示"}
	''' <summary>
	''' English copy. The fifth entry, Indication, at index 4, is the only one Load_Action lacks.
	''' </summary>
	ReadOnly Action_E() As String = New String(4) {"Warn", "Shutdown", "ELE Trip", "Trip", "Indication"}
	''' <summary>
	''' Unit role: index 0 is the standby unit and index 1 the master.
	''' </summary>
	ReadOnly Master_Obey_C() As String = New String(1) {"备机", "主机"}
	ReadOnly Master_Obey_TW() As String = New String(1) {"備機", "主機"}
	''' <summary>
	''' English copy, with Obey for standby at 0 and Master at 1.
	''' </summary>
	ReadOnly Master_Obey_E() As String = New String(1) {"Obey", "Master"}
	''' <summary>
	''' Public message table of 74 strings (bound 73), looked up by index. For example, 0 is
	''' communication failure, 5 to 7 are the single words prompt, warning and error, 11 is
	''' connected, and 73 asks for a site name. Entry 12 is built from literals joined with vbCrLf,
	''' so it is one two-line string. That concatenation of constants is evaluated once when the
	''' module's fields are initialised, not on each read.
	''' </summary>
	Public ReadOnly info_Text_C() As String = New String(73) {"通讯失败!", "读取数据失败!", "写入数据失败!", "文件类型错误!", "打开文件时出错!", "提示", "警告", "错误", "读取配置完成!", "模块配置写入完成!", "通讯故障", "已连接", "此次操作将会从模块中彻底删除所" & (vbCrLf _
				 & "有的事件日志,你确信这样做吗?"), "字符不存在,请选用其它字符!", "误差太大,不能写入!", " 警 告 报 警 ", " 停 机 报 警 ", " 跳 闸 报 警 ", "关于", "同样的设置已经存在输入口", "确认将配置写入模块?非专业人员请勿操作!", "清除历史记录失败", "清除历史记录成功", "读取配置数据错误", "初始化配置文件不存在,请与厂家联系!", "修改", "的默认配置后再重新起动!", "初始化错误", "保存", "文件保存成功!", _
				 "文件不存在", "缺少字库文件,请与厂家联系!", "保存历史记录成功", "没有要保存的内容", "此次操作将新建模块,你确信这样做吗?", "密码输入不一致!", "密码错误,请重新输入!", "跳闸不停机", "字库不正确,请与厂家联系!", "确定要取消?", "读历史记录成功", "读历史记录失败", "开停机事件", "停机报警", "跳闸停机报警", "网络检测失败!", "跳闸不停机报警", "输入显示内容,如：温度高警告", _
				 "输入站点信息,如：北城区2号机组.", "你确信退出iGMP6吗?", "输入传感器名称,如：温度传感器2", "已经打开此程序!", _
				 "打印完毕!", "打印发生错误!", "用户自定标签中存在以下新的字符,您可以通过USB连接后写入，或者您选择其它字符代替", "输入显示内容,如：维护时间到", "输入输出备注,如：预热控制", "请选择正确的控制器型号", "确定传感器公共端是否已接地!", "文件错误,请与厂家联系", "该型号控制器的测试软件尚未上传,请通知厂商添加!", "网络连接超时!", "输入显示内容,如：母排合闸失败", "跳闸报警", "模块状态", "输入控制器描述", "确定删除该曲线吗?", "请输入曲线名称", "该点的X坐标值不能小于前一个坐标点", _
				 "确定删除吗?", "图片只能通过USB连接后写入", "通讯已连接，是否读取配置?", "只能放置半行", "请输入站点名称!"}
	''' <summary>
	''' Traditional copy of the 74 messages, built the same way, with entry 12 again split by
	''' vbCrLf. Entries 25 and 26 are two separate fragments here as in the other copies, so they
	''' sit at two indices rather than one.
	''' </summary>
	Public ReadOnly info_Text_TW() As String = New String(73) {"通訊失敗!", "讀取數據失敗!", "寫入數據失敗!", "文件類型錯誤!", "打開文件時出錯!", "提示", "警告", "錯誤", "讀取配置完成!", "模塊配置寫入完成!", "通訊故障", "已連接", "此次操作將會從模塊中徹底删除所" & (vbCrLf _
				& "有的事件日志,你確信這樣做嗎?"), "字符不存在,請選用其它字符!", "誤差太大,不能寫入!", " 警 告 報 警 ", " 停 機 報 警 ", " 跳 閘 報 警 ", "關于", "同樣的設置已經存在輸入口", "確認將配置寫入模塊?非專業人員請勿操作!", "清除歷史記錄失敗", "清除歷史記錄成功", "讀取配置數據錯誤", "初始化配置文件不存在,請與廠家聯繫!", "修改", "的默認配置後再重新起動!", "初始化錯誤", "保存", "文件保存成功!", _
				"文件不存在", "缺少字庫文件,請與廠家聯繫!", "保存歷史記錄成功", "沒有要保存的內容", "此次操作將新建模塊,你確信這樣做嗎?", "密碼輸入不一致!", "密碼錯誤,請重新輸入!", "跳閘不停機", "字庫不正確,請與廠家聯繫!", "確定要取消?", "讀歷史記錄成功", "讀歷史記錄失敗", "開停機事件", "停機報警", "跳閘停機報警", "網絡檢測失敗!", "跳閘不停機報警", "輸入顯示內容,如：溫度高警告", _
			"輸入站點信息,如：北城區2號機組.", "你確信退出iGMP6嗎?", "輸入傳感器名稱,如：溫度傳感器2", "已經打開此程序!", _
			"打印完畢!", "打印發生錯誤!", "用戶自定標簽中存在以下新的字符,您可以通過USB連接後寫入，或者您選擇其它字符代替", "輸入顯示內容,如：維護時間到", "輸入輸出備注,如：預熱控制", "請選擇正確的控制器型號", "確定傳感器公共端是否已接地!", "文件錯誤,請聯繫廠家", "該型號控制器的測試軟件尚未上傳,請通知廠商添加!", "網絡連接超時!", "輸入顯示內容,如：母排合閘失敗", "跳閘報警", "模塊狀態", "輸入控制器描述", "確定刪除該曲綫嗎?", "請輸入曲綫名稱", "該點的X座標值不能小於前一個座標點", _
			"確定刪除嗎?", "圖片只能通過USB連接後寫入", "通訊已連接，是否讀取配置?", "只能放置半行", "請輸入站點名稱!"}

	''' <summary>
	''' English messages. Entry 12 contains two vbCrLf breaks, giving three lines, and entries 20,
	''' 54 and 71 each contain one break, while the Chinese copies of 20, 54 and 71 are single-line.
	''' Line breaks and lengths may differ between languages, but each index must still carry the
	''' same message.
	''' </summary>
	Public ReadOnly info_Text_E() As String = New String(73) {"The communication failure!", "Read data failure!", "The download data failure!", "Document type mistake!", "Open the document come amiss!", "Info", "Warn", "Error", "The data reads to complete!", "The data writes in to complete!", "COM Err", "COM OK", "This time operation will from delete all " & (vbCrLf _
				& "clearance logs thoroughly in the module, " & (vbCrLf & "do you make sure to do like this?")), "Character does not exist, please choose other characters!", "The error is too big so it can not write!", " WARNING ", " SHUTDOWN ", " ELRCTRICAL TRIP ", "About", "The options of the same hases already exist to input.", "You make sure config to write in the module? " & (vbCrLf & "The not professional personnel pleases not the operation!"), "Clear eventLog failure!", _
				 "Clear eventLog complete!", "Read config data failure!", "The config docunment doesn't exist,please contact the manufacturer!", _
				  "After Modify", "Default config restart!", "Initialize err", "Save", "Save complete!", "The document doesn't exist", "The GB document doesn't exist,please contact the manufacturer!", _
				  "Save eventLog complete", "Nothing to save!", "This operation will make new module,do you make sure to do like this?", "Two input anticoincidence!", "The password wrong,please enter again!", "Trip not Stop", "The fonts err,please contact the manufacturer!", "Are you make sure to cancel?", "Read event log complete!", "Read event log failure!", "Start Stop", "Shutdown", "Trip and Stop", _
				  "Network detect is failed!", " ELRCTRICAL TRIP NOT SHUTDOWN", _
		 "Enter remarks(e.g. High Temperature Warn).", _
		 "Input description as:North Urban Area Generator Set Two.", "Do you make sure to exit the iGMP6?", "Enter the sensor name(e.g. Temperature Sensor 2).", _
		 "A previous instance of this application is already opened!", "Print Success!", "Print Error!", "User defined labels of the following new characters, you can write " & (vbCrLf & "through USB connection, or you choose another character instead of."), _
		 "Input display string as:Maintenance Time.", "Input output remark,as:Preheat", "Please select the suitable model", "Ensure sensor COM was soundly grounded!", "File error,please contact the manufacturer", "The module's test software has not been upload yet.", "Network Timeout", "Enter remarks(e.g. Bus Closed Failure).", _
		 "Trip Alarm", "Module Status", "Input display string", "Confirmed to delete?", "Please input curve name", "X coordinate value of the point is not less than the previous", _
		 "Confirmed to delete?", "Picture only can be written in via USB connection.", "Communication has been connected." & (vbCrLf & "Read the configuration or not?"), _
		 "Only half line text can be placed!", "Please input site name!"}


	''' <summary>
	''' Shutdown event names, 176 entries (bound 175), written four to a source line. Slots 0 to 17
	''' are engine and generator causes. From 24, each sensor takes four slots: open, high and low,
	''' plus an empty fourth. Expansion module m sensor s is open at 48+(m-1)*16+(s-1)*4; for m=2,
	''' s=3 that is 72, the open entry for module 2 sensor 3. Inputs 1 to 12 are at 112 to 123,
	''' expansion inputs at 128 to 143, and the communication failures start at 144.
	''' </summary>
	Public ReadOnly EventShutDown_C() As String = New String(175) {"紧急停机报警", "超速报警停机", "欠速报警停机", "速度信号丢失报警", _
		 "发电过频报警停机", "发电欠频停机", "发电过压停机", "发电欠压停机", _
		 "起动失败报警", "发电过流停机", "维护时间到报警停机", "ECU报警停机", _
		 "逆功率报警停机", "过功率报警停机", "温度高输入报警停机", "油压低输入报警停机", _
		 "ECU通信失败报警停机", "液位低输入报警停机", "", "", _
		 "", "", "", "", _
		 "温度传感器开路", "温度高报警停机", "温度低报警停机", "", _
		 "油压传感器开路", "油压高报警停机", "油压低报警停机", "", _
		 "液位传感器开路", "液位高报警停机", "液位低报警停机", "", _
		 "可编程传感器1开路", "可编程1高报警停机", "可编程1低报警停机", "", _
		 "可编程传感器2开路", "可编程2高报警停机", "可编程2低报警停机", "", _
		 "可编程传感器3开路", "可编程3高报警停机", "可编程3低报警停机", "", _
		 "输入模块1传感器1开路", "模块1传感器1高报警停机", "模块1传感器1低报警停机", "", _
		 "输入模块1传感器2开路", "模块1传感器2高报警停机", "模块1传感器2低报警停机", "", _
		 "输入模块1传感器3开路", "模块1传感器3高报警停机", "模块1传感器3低报警停机", "", _
		 "输入模块1传感器4开路", "模块1传感器4高报警停机", "模块1传感器4低报警停机", "", _
		 "输入模块2传感器1开路", "模块2传感器1高报警停机", "模块2传感器1低报警停机", "", _
		 "输入模块2传感器2开路", "模块2传感器2高报警停机", "模块2传感器2低报警停机", "", _
		 "输入模块2传感器3开路", "模块2传感器3高报警停机", "模块2传感器3低报警停机", "", _
		 "输入模块2传感器4开路", "模块2传感器4高报警停机", "模块2传感器4低报警停机", "", _
		 "输入模块3传感器1开路", "模块3传感器1高报警停机", "模块3传感器1低报警停机", "", _
		 "输入模块3传感器2开路", "模块3传感器2高报警停机", "模块3传感器2低报警停机", "", _
		 "输入模块3传感器3开路", "模块3传感器3高报警停机", "模块3传感器3低报警停机", "", _
		 "输入模块3传感器4开路", "模块3传感器4高报警停机", "模块3传感器4低报警停机", "", _
		 "输入模块4传感器1开路", "模块4传感器1高报警停机", "模块4传感器1低报警停机", "", _
		 "输入模块4传感器2开路", "模块4传感器2高报警停机", "模块4传感器2低报警停机", "", _
		 "模块4传感器3开路", "模块4传感器3高报警停机", "模块4传感器3低报警停机", "", _
		 "输入模块4传感器4开路", "模块4传感器4高报警停机", "模块4传感器4低报警停机", "", _
		 "输入口1停机", "输入口2停机", "输入口3停机", "输入口4停机", _
		 "输入口5停机", "输入口6停机", "输入口7停机", "输入口8停机", _
		 "输入口9停机", "输入口10停机", "输入口11停机", "输入口12停机", _
		 "", "", "", "", _
		 "输入模块1口1报警停机", "输入模块1口2报警停机", "输入模块1口3报警停机", "输入模块1口4报警停机", _
		 "输入模块2口1报警停机", "输入模块2口2报警停机", "输入模块2口3报警停机", "输入模块2口4报警停机", _
		 "输入模块3口1报警停机", "输入模块3口2报警停机", "输入模块3口3报警停机", "输入模块3口4报警停机", _
		 "输入模块4口1报警停机", "输入模块4口2报警停机", "输入模块4口3报警停机", "输入模块4口4报警停机", _
		 "GSM通信失败报警停机", "输入1通信失败报警停机", "输入2通信失败报警停机", "输入3通信失败报警停机", _
		 "输入4通信失败报警停机", "输出1通信失败报警停机", "输出2通信失败报警停机", "输出3通信失败报警停机", _
		 "输出4通信失败报警停机", "输出5通信失败报警停机", "输出6通信失败报警停机", "输出7通信失败报警停机", _
		 "输出8通信失败报警停机", "输出9通信失败报警停机", "输出10通信失败报警停机", "显示1通信失败报警停机", _
		 "显示2通信失败报警停机", "显示3通信失败报警停机", "显示4通信失败报警停机", "", _
		 "", "", "", "", _
		 "", "", "", "", _
		 "", "", "", ""}

	''' <summary>
	''' Traditional copy with the same 176-slot layout. For example, 24 to 26 are the temperature
	''' sensor open, high and low shutdowns, and 27 is empty.
	''' </summary>
	Public ReadOnly EventShutDown_TW() As String = New String(175) {"緊急停機報警", "超速報警停機", "欠速報警停機", "速度信號丟失報警", _
		 "發電過頻報警停機", "發電欠頻停機", "發電過壓停機", "發電欠壓停機", _
		 "起動失敗報警", "發電過流停機", "維護時間到報警停機", "ECU報警停機", _
		 "逆功率報警停機", "過功率報警停機", "溫度高輸入報警停機", "油壓低輸入報警停機", _
		 "ECU通信失敗報警停機", "液位低輸入報警停機", "", "", _
		 "", "", "", "", _
		 "溫度傳感器開路", "溫度高報警停機", "溫度低報警停機", "", _
		 "油壓傳感器開路", "油壓高報警停機", "油壓低報警停機", "", _
		 "液位傳感器開路", "液位高報警停機", "液位低報警停機", "", _
		 "可編程傳感器1開路", "可編程1高報警停機", "可編程1低報警停機", "", _
		 "可編程傳感器2開路", "可編程2高報警停機", "可編程2低報警停機", "", _
		 "可編程傳感器3開路", "可編程3高報警停機", "可編程3低報警停機", "", _
		 "輸入模塊1傳感器1開路", "模塊1傳感器1高報警停機", "模塊1傳感器1低報警停機", "", _
		 "輸入模塊1傳感器2開路", "模塊1傳感器2高報警停機", "模塊1傳感器2低報警停機", "", _
		 "輸入模塊1傳感器3開路", "模塊1傳感器3高報警停機", "模塊1傳感器3低報警停機", "", _
		 "輸入模塊1傳感器4開路", "模塊1傳感器4高報警停機", "模塊1傳感器4低報警停機", "", _
		 "輸入模塊2傳感器1開路", "模塊2傳感器1高報警停機", "模塊2傳感器1低報警停機", "", _
		 "輸入模塊2傳感器2開路", "模塊2傳感器2高報警停機", "模塊2傳感器2低報警停機", "", _
		 "輸入模塊2傳感器3開路", "模塊2傳感器3高報警停機", "模塊2傳感器3低報警停機", "", _
		 "輸入模塊2傳感器4開路", "模塊2傳感器4高報警停機", "模塊2傳感器4低報警停機", "", _
		 "輸入模塊3傳感器1開路", "模塊3傳感器1高報警停機", "模塊3傳感器1低報警停機", "", _
		 "輸入模塊3傳感器2開路", "模塊3傳感器2高報警停機", "模塊3傳感器2低報警停機", "", _
		 "輸入模塊3傳感器3開路", "模塊3傳感器3高報警停機", "模塊3傳感器3低報警停機", "", _
		 "輸入模塊3傳感器4開路", "模塊3傳感器4高報警停機", "模塊3傳感器4低報警停機", "", _
		 "輸入模塊4傳感器1開路", "模塊4傳感器1高報警停機", "模塊4傳感器1低報警停機", "", _
		 "輸入模塊4傳感器2開路", "模塊4傳感器2高報警停機", "模塊4傳感器2低報警停機", "", _
		 "模塊4傳感器3開路", "模塊4傳感器3高報警停機", "模塊4傳感器3低報警停機", "", _
		 "輸入模塊4傳感器4開路", "模塊4傳感器4高報警停機", "模塊4傳感器4低報警停機", "", _
		 "輸入口1停機", "輸入口2停機", "輸入口3停機", "輸入口4停機", _
		 "輸入口5停機", "輸入口6停機", "輸入口7停機", "輸入口8停機", _
		 "輸入口9停機", "輸入口10停機", "輸入口11停機", "輸入口12停機", _
		 "", "", "", "", _
		 "輸入模塊1口1報警停機", "輸入模塊1口2報警停機", "輸入模塊1口3報警停機", "輸入模塊1口4報警停機", _
		 "輸入模塊2口1報警停機", "輸入模塊2口2報警停機", "輸入模塊2口3報警停機", "輸入模塊2口4報警停機", _
		 "輸入模塊3口1報警停機", "輸入模塊3口2報警停機", "輸入模塊3口3報警停機", "輸入模塊3口4報警停機", _
		 "輸入模塊4口1報警停機", "輸入模塊4口2報警停機", "輸入模塊4口3報警停機", "輸入模塊4口4報警停機", _
		 "GSM通信失敗報警停機", "輸入1通信失敗報警停機", "輸入2通信失敗報警停機", "輸入3通信失敗報警停機", _
		 "輸入4通信失敗報警停機", "輸出1通信失敗報警停機", "輸出2通信失敗報警停機", "輸出3通信失敗報警停機", _
		 "輸出4通信失敗報警停機", "輸出5通信失敗報警停機", "輸出6通信失敗報警停機", "輸出7通信失敗報警停機", _
		 "輸出8通信失敗報警停機", "輸出9通信失敗報警停機", "輸出10通信失敗報警停機", "顯示1通信失敗報警停機", _
		 "顯示2通信失敗報警停機", "顯示3通信失敗報警停機", "顯示4通信失敗報警停機", "", _
		 "", "", "", "", _
		 "", "", "", "", _
		 "", "", "", ""}
	''' <summary>
	''' English shutdown names. Within the communication block, input module n is at 144+n, output
	''' module n at 148+n (for example, output module 10 at 158) and display module n at 158+n.
	''' Indices 163 to 175 are empty strings.
	''' </summary>
	Public ReadOnly EventShutDown_E() As String = New String(175) {"Emergency Stop", "Over Speed", "Under Speed", "Loss Of Speed", _
		 "Over Frequency", "Under Frequency", "Over Voltage", "Under Voltage", _
		 "Failed To Start", "Over Current", "Maintenance Over Time", "ECU Shutdown", _
		 "Reverse Power Shutdown", "Over Power Shutdown", "Aux High Temp Shutdown", "Aux Low OP Shutdown", _
		 "ECU Com Fail Shutdown", "Aux LowLevel Shutdown", "", "", _
		 "", "", "", "", _
		 "Temp Sensor Open", "High Temp Shutdown", "Low Temp Shutdown", "", _
		 "Pressure Sensor Open", "High OP Shutdown", "Low OP Shutdown", "", _
		  "Level Sensor Open", "High Level Shutdown", "Low Level Shutdown", "", _
		  "Config Sensor 1 Open", "Config Sensor 1 High", "Config Sensor 1 Low", "", _
		  "Config Sensor 2 Open", "Config Sensor 2 High", "Config Sensor 2 Low", "", _
		  "Config Sensor 3 Open", "Config Sensor 3 High", "Config Sensor 3 Low", "", _
		 "EXP 1 Sensor 1 Open", "EXP 1 Sensor 1 High", "EXP 1 Sensor 1 Low", "", _
		  "EXP 1 Sensor 2 Open", "EXP 1 Sensor 2 High", "EXP 1 Sensor 2 Low", "", _
		  "EXP 1 Sensor 3 Open", "EXP 1 Sensor 3 High", "EXP 1 Sensor 3 Low", "", _
		  "EXP 1 Sensor 4 Open", "EXP 1 Sensor 4 High", "EXP 1 Sensor 4 Low", "", _
		 "EXP 2 Sensor 1 Open", "EXP 2 Sensor 1 High", "EXP 2 Sensor 1 Low", "", _
		 "EXP 2 Sensor 2 Open", "EXP 2 Sensor 2 High", "EXP 2 Sensor 2 Low", "", _
		 "EXP 2 Sensor 3 Open", "EXP 2 Sensor 3 High", "EXP 2 Sensor 3 Low", "", _
		 "EXP 2 Sensor 4 Open", "EXP 2 Sensor 4 High", "EXP 2 Sensor 4 Low", "", _
		 "EXP 3 Sensor 1 Open", "EXP 3 Sensor 1 High", "EXP 3 Sensor 1 Low", "", _
		 "EXP 3 Sensor 2 Open", "EXP 3 Sensor 2 High", "EXP 3 Sensor 2 Low", "", _
		 "EXP 3 Sensor 3 Open", "EXP 3 Sensor 3 High", "EXP 3 Sensor 3 Low", "", _
		 "EXP 3 Sensor 4 Open", "EXP 3 Sensor 4 High", "EXP 3 Sensor 4 Low", "", _
		 "EXP 4 Sensor 1 Open", "EXP 4 Sensor 1 High", "EXP 4 Sensor 1 Low", "", _
		 "EXP 4 Sensor 2 Open", "EXP 4 Sensor 2 High", "EXP 4 Sensor 2 Low", "", _
		 "EXP 4 Sensor 3 Open", "EXP 4 Sensor 3 High", "EXP 4 Sensor 3 Low", "", _
		 "EXP 4 Sensor 4 Open", "EXP 4 Sensor 4 High", "EXP 4 Sensor 4 Low", "", _
		 "Aux Input 1 Shutdown", "Aux Input 2 Shutdown", "Aux Input 3 Shutdown", "Aux Input 4 Shutdown", _
		 "Aux Input 5 Shutdown", "Aux Input 6 Shutdown", "Aux Input 7 Shutdown", "Aux Input 8 Shutdown", _
		 "Aux Input 9 Shutdown", "Aux Input 10 Shutdown", "Aux Input 11 Shutdown", "Aux Input 12 Shutdown", _
		 "", "", "", "", _
		 "EXP 1 Input 1 Shutdown", "EXP 1 Input 2 Shutdown", "EXP 1 Input 3 Shutdown", "EXP 1 Input 4 Shutdown", _
		 "EXP 2 Input 1 Shutdown", "EXP 2 Input 2 Shutdown", "EXP 2 Input 3 Shutdown", "EXP 2 Input 4 Shutdown", _
		 "EXP 3 Input 1 Shutdown", "EXP 3 Input 2 Shutdown", "EXP 3 Input 3 Shutdown", "EXP 3 Input 4 Shutdown", _
		 "EXP 4 Input 1 Shutdown", "EXP 4 Input 2 Shutdown", "EXP 4 Input 3 Shutdown", "EXP 4 Input 4 Shutdown", _
		 "GSM Com Fail Shutdown", "Input-Mod 1 Com Fail", "Input-Mod 2 Com Fail", "Input-Mod 3 Com Fail", _
		 "Input-Mod 4 Com Fail", "Output-Mod 1 Com Fail", "Output-Mod 2 Com Fail", "Output-Mod 3 Com Fail", _
		 "Output-Mod 4 Com Fail", "Output-Mod 5 Com Fail", "Output-Mod 6 Com Fail", "Output-Mod 7 Com Fail", _
		 "Output-Mod 8 Com Fail", "Output-Mod 9 Com Fail", "Output-Mod 10 Com Fail", "Display-Mod 1 Com Fail", _
		 "Display-Mod 2 Com Fail", "Display-Mod 3 Com Fail", "Display-Mod 4 Com Fail", "", _
		 "", "", "", "", _
		 "", "", "", "", _
		 "", "", "", ""}


	''' <summary>
	''' Public trip-and-shutdown event names, 64 entries. 0 to 3 are over current, maintenance,
	''' reverse power and over power. Input n (1 to 12) is at 3+n. Expansion module m port p is at
	''' 16+(m-1)*4+(p-1); for m=3, p=2 that is 25. Index 32 is the GSM failure, and input module n
	''' is at 32+n, output module n at 36+n and display module n at 46+n. 51 to 63 are reserved.
	''' </summary>
	Public ReadOnly EventTripandShutDown_C() As String = New String(63) {"过流跳闸停机", "维护时间到跳闸停机", "逆功率跳闸停机", "过功率跳闸停机", _
		 "输入口1跳闸停机", "输入口2跳闸停机", "输入口3跳闸停机", "输入口4跳闸停机", _
		 "输入口5跳闸停机", "输入口6跳闸停机", "输入口7跳闸停机", "输入口8跳闸停机", _
		 "输入口9跳闸停机", "输入口10跳闸停机", "输入口11跳闸停机", "输入口12跳闸停机", _
		 "输入模块1口1跳闸停机", "输入模块1口2跳闸停机", "输入模块1口3跳闸停机", "输入模块1口4跳闸停机", _
		 "输入模块2口1跳闸停机", "输入模块2口2跳闸停机", "输入模块2口3跳闸停机", "输入模块2口4跳闸停机", _
		 "输入模块3口1跳闸停机", "输入模块3口2跳闸停机", "输入模块3口3跳闸停机", "输入模块3口4跳闸停机", _
		 "输入模块4口1跳闸停机", "输入模块4口2跳闸停机", "输入模块4口3跳闸停机", "输入模块4口4跳闸停机", _
		 "GSM通信失败跳闸停机", "输入1通信失败跳闸停机", "输入2通信失败跳闸停机", "输入3通信失败跳闸停机", _
		 "输入4通信失败跳闸停机", "输出1通信失败跳闸停机", "输出2通信失败跳闸停机", "输出3通信失败跳闸停机", _
		 "输出4通信失败跳闸停机", "输出5通信失败跳闸停机", "输出6通信失败跳闸停机", "输出7通信失败跳闸停机", _
		 "输出8通信失败跳闸停机", "输出9通信失败跳闸停机", "输出10通信失败跳闸停机", "显示1通信失败跳闸停机", _
		 "显示2通信失败跳闸停机", "显示3通信失败跳闸停机", "显示4通信失败跳闸停机", "保留", _
		 "保留", "保留", "保留", "保留", _
		 "保留", "保留", "保留", "保留", _
		 "保留", "保留", "保留", "保留"}
	''' <summary>
	''' Traditional copy of the 64 trip-and-shutdown names, with the same slots. For example, index
	''' 37 is the output module 1 communication failure.
	''' </summary>
	Public ReadOnly EventTripandShutDown_TW() As String = New String(63) {"過流跳閘停機", "維護時間到跳閘停機", "逆功率跳閘停機", "過功率跳閘停機", _
		 "輸入口1跳閘停機", "輸入口2跳閘停機", "輸入口3跳閘停機", "輸入口4跳閘停機", _
		 "輸入口5跳閘停機", "輸入口6跳閘停機", "輸入口7跳閘停機", "輸入口8跳閘停機", _
		 "輸入口9跳閘停機", "輸入口10跳閘停機", "輸入口11跳閘停機", "輸入口12跳閘停機", _
		 "輸入模塊1口1跳閘停機", "輸入模塊1口2跳閘停機", "輸入模塊1口3跳閘停機", "輸入模塊1口4跳閘停機", _
		 "輸入模塊2口1跳閘停機", "輸入模塊2口2跳閘停機", "輸入模塊2口3跳閘停機", "輸入模塊2口4跳閘停機", _
		 "輸入模塊3口1跳閘停機", "輸入模塊3口2跳閘停機", "輸入模塊3口3跳閘停機", "輸入模塊3口4跳閘停機", _
		 "輸入模塊4口1跳閘停機", "輸入模塊4口2跳閘停機", "輸入模塊4口3跳閘停機", "輸入模塊4口4跳閘停機", _
		 "GSM通信失敗跳閘停機", "輸入1通信失敗跳閘停機", "輸入2通信失敗跳閘停機", "輸入3通信失敗跳閘停機", _
		 "輸入4通信失敗跳閘停機", "輸出1通信失敗跳閘停機", "輸出2通信失敗跳閘停機", "輸出3通信失敗跳閘停機", _
		 "輸出4通信失敗跳閘停機", "輸出5通信失敗跳閘停機", "輸出6通信失敗跳閘停機", "輸出7通信失敗跳閘停機", _
		 "輸出8通信失敗跳閘停機", "輸出9通信失敗跳閘停機", "輸出10通信失敗跳閘停機", "顯示1通信失敗跳閘停機", _
		 "顯示2通信失敗跳閘停機", "顯示3通信失敗跳閘停機", "顯示4通信失敗跳閘停機", "保留", _
		 "保留", "保留", "保留", "保留", _
		 "保留", "保留", "保留", "保留", _
		 "保留", "保留", "保留", "保留"}
	''' <summary>
	''' English copy. Index 32 reads GSM Com Fail ELE Trip, and the module communication entries
	''' that follow say Com Fail without repeating ELE Trip.
	''' </summary>
	Public ReadOnly EventTripandShutDown_E() As String = New String(63) {"Over Current", "Maintenance Over Time", "Reverse Power", "Over Power", _
		 "Input 1 ELE Trip", "Input 2 ELE Trip", "Input 3 ELE Trip", "Input 4 ELE Trip", _
		 "Input 5 ELE Trip", "Input 6 ELE Trip", "Input 7 ELE Trip", "Input 8 ELE Trip", _
		 "Input 9 ELE Trip", "Input 10 ELE Trip", "Input 11 ELE Trip", "Input 12 ELE Trip", _
		 "EXP 1 Input 1 ELE Trip", "EXP 1 Input 2 ELE Trip", "EXP 1 Input 3 ELE Trip", "EXP 1 Input 4 ELE Trip", _
		 "EXP 2 Input 1 ELE Trip", "EXP 2 Input 2 ELE Trip", "EXP 2 Input 3 ELE Trip", "EXP 2 Input 4 ELE Trip", _
		 "EXP 3 Input 1 ELE Trip", "EXP 3 Input 2 ELE Trip", "EXP 3 Input 3 ELE Trip", "EXP 3 Input 4 ELE Trip", _
		 "EXP 4 Input 1 ELE Trip", "EXP 4 Input 2 ELE Trip", "EXP 4 Input 3 ELE Trip", "EXP 4 Input 4 ELE Trip", _
		 "GSM Com Fail ELE Trip", "Input-Mod 1 Com Fail", "Input-Mod 2 Com Fail", "Input-Mod 3 Com Fail", _
		 "Input-Mod 4 Com Fail", "Output-Mod 1 Com Fail", "Output-Mod 2 Com Fail", "Output-Mod 3 Com Fail", _
		 "Output-Mod 4 Com Fail", "Output-Mod 5 Com Fail", "Output-Mod 6 Com Fail", "Output-Mod 7 Com Fail", _
		 "Output-Mod 8 Com Fail", "Output-Mod 9 Com Fail", "Output-Mod 10 Com Fail", "Display-Mod 1 Com Fail", _
		 "Display-Mod 2 Com Fail", "Display-Mod 3 Com Fail", "Display-Mod 4 Com Fail", "Reserved", _
		 "Reserved", "Reserved", "Reserved", "Reserved", _
		 "Reserved", "Reserved", "Reserved", "Reserved", _
		 "Reserved", "Reserved", "Reserved", "Reserved"}

	''' <summary>
	''' Public start and stop event names, 14 entries. Index 0 is a manual start, but 1 and 2 are
	''' manual and automatic stops. 3 to 13 are start causes: remote, simulated or real mains
	''' failure, scheduled, demand, island, low battery, and master or standby cycling.
	''' </summary>
	Public ReadOnly StartEvent_C() As String = New String(13) {"手动开机", "手动停机", "自动停机", "远端不带载开机", "远端带载开机", "模拟市电异常开机", "市电异常开机", "调度不带载开机", "调度带载开机", "需求开机", "孤岛开机", "电池欠压开机", "主机循环开机", "备机循环开机"}
	Public ReadOnly StartEvent_TW() As String = New String(13) {"手動開機", "手動停機", "自動停機", "遠端不帶載開機", "遠端帶載開機", "模擬市電異常開機", "市電異常開機", "調度不帶載開機", "調度帶載開機", "需求開機", "孤島開機", "電池欠壓開機", "主機循環開機", "備機循環開機"}
	''' <summary>
	''' English copy of the 14 start events. Index 5 reads Aux Mains Abnormal for the simulated
	''' mains-failure start.
	''' </summary>
	Public ReadOnly StartEvent_E() As String = New String(13) {"Manual Start", "Manual Stop", "Auto Stop", "Remote Start Off Load", "Remote Start On Load", "Aux Mains Abnormal", "Mains Fail Start", "Scheduled Run Off Load", "Scheduled Run On Load", "According To Demand", "Island Start", "Battery Low Start", "Master Device Cycle To Start", "Slave Device Cycle To Start"}

	''' <summary>
	''' Public shutdown names, 192 entries (bound 191). The first 16 are empty. From 16 on, the list
	''' follows the EventShutDown layout shifted up by 16; for example, emergency stop is at 16 here
	''' and at 0 there, and input 1 is at 128 here and at 112 there. A few slots, such as 27 and 32
	''' in this copy, are empty where EventShutDown_C has text. Index 160 is empty, and module
	''' communication failures run from 161.
	''' </summary>
	Public ReadOnly ShutDown0_C() As String = New String(191) {"", "", "", "", "", "", "", "", _
		  "", "", "", "", "", "", "", "", _
		 "紧急停机报警", "超速报警停机", "欠速停机", "速度信号丢失报警", _
		 "发电过频报警停机", "发电欠频停机", "发电过压停机", "发电欠压停机", _
		 "起动失败报警", "发电过流停机", "维护时间到报警停机", "", _
		 "逆功率报警停机", "过功率报警停机", "温度高输入报警停机", "油压低输入报警停机", _
		 "", "液位低输入报警停机", "", "", _
		 "", "", "", "", _
		 "温度传感器开路报警停机", "温度传感器高报警停机", "温度传感器低报警停机", "", _
		 "油压传感器开路报警停机", "油压传感器高报警停机", "油压传感器低报警停机", "", _
		 "液位传感器开路报警停机", "液位传感器高报警停机", "液位传感器低报警停机", "", _
		 "传感器1开路报警停机", "传感器1高报警停机", "传感器1低报警停机", "", _
		 "传感器2开路报警停机", "传感器2高报警停机", "传感器2低报警停机", "", _
		 "传感器3开路报警停机", "传感器3高报警停机", "传感器3低报警停机", "", _
		 "扩展输入模块1传感器1开路报警停机", "扩展输入模块1传感器1高报警停机", "扩展输入模块1传感器1低报警停机", "保留", _
		 "扩展输入模块1传感器2开路报警停机", "扩展输入模块1传感器2高报警停机", "扩展输入模块1传感器2低报警停机", "保留", _
		 "扩展输入模块1传感器3开路报警停机", "扩展输入模块1传感器3高报警停机", "扩展输入模块1传感器3低报警停机", "保留", _
		 "扩展输入模块1传感器4开路报警停机", "扩展输入模块1传感器4高报警停机", "扩展输入模块1传感器4低报警停机", "", _
		 "扩展输入模块2传感器1开路报警停机", "扩展输入模块2传感器1高报警停机", "扩展输入模块2传感器1低报警停机", "", _
		 "扩展输入模块2传感器2开路报警停机", "扩展输入模块2传感器2高报警停机", "扩展输入模块2传感器2低报警停机", "", _
		 "扩展输入模块2传感器3开路报警停机", "扩展输入模块2传感器3高报警停机", "扩展输入模块2传感器3低报警停机", "", _
		 "扩展输入模块2传感器4开路报警停机", "扩展输入模块2传感器4高报警停机", "扩展输入模块2传感器4低报警停机", "", _
		 "扩展输入模块3传感器1开路报警停机", "扩展输入模块3传感器1高报警停机", "扩展输入模块3传感器1低报警停机", "", _
		 "扩展输入模块3传感器2开路报警停机", "扩展输入模块3传感器2高报警停机", "扩展输入模块3传感器2低报警停机", "", _
		 "扩展输入模块3传感器3开路报警停机", "扩展输入模块3传感器3高报警停机", "扩展输入模块3传感器3低报警停机", "", _
		 "扩展输入模块3传感器4开路报警停机", "扩展输入模块3传感器4高报警停机", "扩展输入模块3传感器4低报警停机", "", _
		 "扩展输入模块4传感器1开路报警停机", "扩展输入模块4传感器1高报警停机", "扩展输入模块4传感器1低报警停机", "", _
		 "扩展输入模块4传感器2开路报警停机", "扩展输入模块4传感器2高报警停机", "扩展输入模块4传感器2低报警停机", "", _
		 "扩展输入模块4传感器3开路报警停机", "扩展输入模块4传感器3高报警停机", "扩展输入模块4传感器3低报警停机", "", _
		 "扩展输入模块4传感器4开路报警停机", "扩展输入模块4传感器4高报警停机", "扩展输入模块4传感器4低报警停机", "", _
		 "输入口1停机", "输入口2停机", "输入口3停机", "输入口4停机", _
		 "输入口5停机", "输入口6停机", "输入口7停机", "输入口8停机", _
		 "输入口9停机", "输入口10停机", "输入口11停机", "输入口12停机", _
		 "", "", "", "", _
		 "扩展输入模块1输入口1报警停机", "扩展输入模块1输入口2报警停机", "扩展输入模块1输入口3报警停机", "扩展输入模块1输入口4报警停机", _
		 "扩展输入模块2输入口1报警停机", "扩展输入模块2输入口2报警停机", "扩展输入模块2输入口3报警停机", "扩展输入模块2输入口4报警停机", _
		 "扩展输入模块3输入口1报警停机", "扩展输入模块3输入口2报警停机", "扩展输入模块3输入口3报警停机", "扩展输入模块3输入口4报警停机", _
		 "扩展输入模块4输入口1报警停机", "扩展输入模块4输入口2报警停机", "扩展输入模块4输入口3报警停机", "扩展输入模块4输入口4报警停机", _
		 "", "扩展输入模块1通信失败报警停机", "扩展输入模块2通信失败报警停机", "扩展输入模块3通信失败报警停机", _
		 "扩展输入模块4通信失败报警停机", "扩展输出模块1通信失败报警停机", "扩展输出模块2通信失败报警停机", "扩展输出模块3通信失败报警停机", _
		 "扩展输出模块4通信失败报警停机", "扩展输出模块5通信失败报警停机", "扩展输出模块6通信失败报警停机", "扩展输出模块7通信失败报警停机", _
		 "扩展输出模块8通信失败报警停机", "扩展输出模块9通信失败报警停机", "扩展输出模块10通信失败报警停机", "扩展显示模块1通信失败报警停机", _
		 "扩展显示模块2通信失败报警停机", "扩展显示模块3通信失败报警停机", "扩展显示模块4通信失败报警停机", "", _
		 "", "", "", "", _
		 "", "", "", "", _
		 "", "", "", ""}

	''' <summary>
	''' Traditional copy of the 192 shutdown names. Sixteen leading empty strings precede emergency
	''' stop at 16, as in the other two copies.
	''' </summary>
	Public ReadOnly ShutDown0_TW() As String = New String(191) {"", "", "", "", "", "", "", "", _
		 "", "", "", "", "", "", "", "", _
		 "緊急停機報警", "超速報警停機", "欠速停機", "速度信號丟失報警", _
		 "發電過頻報警停機", "發電欠頻停機", "發電過壓停機", "發電欠壓停機", _
		 "起動失敗報警", "發電過流停機", "維護時間到報警停機", "", _
		 "逆功率報警停機", "過功率報警停機", "溫度高輸入報警停機", "油壓低輸入報警停機", _
		 "", "液位低輸入報警停機", "", "", _
		 "", "", "", "", _
		 "溫度傳感器開路報警停機", "溫度傳感器高報警停機", "溫度傳感器低報警停機", "", _
		 "油壓傳感器開路報警停機", "油壓傳感器高報警停機", "油壓傳感器低報警停機", "", _
		 "液位傳感器開路報警停機", "液位傳感器高報警停機", "液位傳感器低報警停機", "", _
		 "傳感器1開路報警停機", "傳感器1高報警停機", "傳感器1低報警停機", "", _
		 "傳感器2開路報警停機", "傳感器2高報警停機", "傳感器2低報警停機", "", _
		 "傳感器3開路報警停機", "傳感器3高報警停機", "傳感器3低報警停機", "", _
		 "擴展輸入模塊1傳感器1開路報警停機", "擴展輸入模塊1傳感器1高報警停機", "擴展輸入模塊1傳感器1低報警停機", "保留", _
		 "擴展輸入模塊1傳感器2開路報警停機", "擴展輸入模塊1傳感器2高報警停機", "擴展輸入模塊1傳感器2低報警停機", "保留", _
		 "擴展輸入模塊1傳感器3開路報警停機", "擴展輸入模塊1傳感器3高報警停機", "擴展輸入模塊1傳感器3低報警停機", "保留", _
		 "擴展輸入模塊1傳感器4開路報警停機", "擴展輸入模塊1傳感器4高報警停機", "擴展輸入模塊1傳感器4低報警停機", "", _
		 "擴展輸入模塊2傳感器1開路報警停機", "擴展輸入模塊2傳感器1高報警停機", "擴展輸入模塊2傳感器1低報警停機", "", _
		 "擴展輸入模塊2傳感器2開路報警停機", "擴展輸入模塊2傳感器2高報警停機", "擴展輸入模塊2傳感器2低報警停機", "", _
		 "擴展輸入模塊2傳感器3開路報警停機", "擴展輸入模塊2傳感器3高報警停機", "擴展輸入模塊2傳感器3低報警停機", "", _
		 "擴展輸入模塊2傳感器4開路報警停機", "擴展輸入模塊2傳感器4高報警停機", "擴展輸入模塊2傳感器4低報警停機", "", _
		 "擴展輸入模塊3傳感器1開路報警停機", "擴展輸入模塊3傳感器1高報警停機", "擴展輸入模塊3傳感器1低報警停機", "", _
		 "擴展輸入模塊3傳感器2開路報警停機", "擴展輸入模塊3傳感器2高報警停機", "擴展輸入模塊3傳感器2低報警停機", "", _
		 "擴展輸入模塊3傳感器3開路報警停機", "擴展輸入模塊3傳感器3高報警停機", "擴展輸入模塊3傳感器3低報警停機", "", _
		 "擴展輸入模塊3傳感器4開路報警停機", "擴展輸入模塊3傳感器4高報警停機", "擴展輸入模塊3傳感器4低報警停機", "", _
		 "擴展輸入模塊4傳感器1開路報警停機", "擴展輸入模塊4傳感器1高報警停機", "擴展輸入模塊4傳感器1低報警停機", "", _
		 "擴展輸入模塊4傳感器2開路報警停機", "擴展輸入模塊4傳感器2高報警停機", "擴展輸入模塊4傳感器2低報警停機", "", _
		 "擴展輸入模塊4傳感器3開路報警停機", "擴展輸入模塊4傳感器3高報警停機", "擴展輸入模塊4傳感器3低報警停機", "", _
		 "擴展輸入模塊4傳感器4開路報警停機", "擴展輸入模塊4傳感器4高報警停機", "擴展輸入模塊4傳感器4低報警停機", "", _
		 "輸入口1停機", "輸入口2停機", "輸入口3停機", "輸入口4停機", _
		 "輸入口5停機", "輸入口6停機", "輸入口7停機", "輸入口8停機", _
		 "輸入口9停機", "輸入口10停機", "輸入口11停機", "輸入口12停機", _
		 "", "", "", "", _
		 "擴展輸入模塊1輸入口1報警停機", "擴展輸入模塊1輸入口2報警停機", "擴展輸入模塊1輸入口3報警停機", "擴展輸入模塊1輸入口4報警停機", _
		 "擴展輸入模塊2輸入口1報警停機", "擴展輸入模塊2輸入口2報警停機", "擴展輸入模塊2輸入口3報警停機", "擴展輸入模塊2輸入口4報警停機", _
		 "擴展輸入模塊3輸入口1報警停機", "擴展輸入模塊3輸入口2報警停機", "擴展輸入模塊3輸入口3報警停機", "擴展輸入模塊3輸入口4報警停機", _
		 "擴展輸入模塊4輸入口1報警停機", "擴展輸入模塊4輸入口2報警停機", "擴展輸入模塊4輸入口3報警停機", "擴展輸入模塊4輸入口4報警停機", _
		 "", "擴展輸入模塊1通信失敗報警停機", "擴展輸入模塊2通信失敗報警停機", "擴展輸入模塊3通信失敗報警停機", _
		 "擴展輸入模塊4通信失敗報警停機", "擴展輸出模塊1通信失敗報警停機", "擴展輸出模塊2通信失敗報警停機", "擴展輸出模塊3通信失敗報警停機", _
		 "擴展輸出模塊4通信失敗報警停機", "擴展輸出模塊5通信失敗報警停機", "擴展輸出模塊6通信失敗報警停機", "擴展輸出模塊7通信失敗報警停機", _
		 "擴展輸出模塊8通信失敗報警停機", "擴展輸出模塊9通信失敗報警停機", "擴展輸出模塊10通信失敗報警停機", "擴展顯示模塊1通信失敗報警停機", _
		 "擴展顯示模塊2通信失敗報警停機", "擴展顯示模塊3通信失敗報警停機", "擴展顯示模塊4通信失敗報警停機", "", _
		 "", "", "", "", _
		 "", "", "", "", _
		 "", "", "", ""}

	''' <summary>
	''' English copy. Unlike the Chinese copies, index 27 here reads ECU Shutdown and index 59 reads
	''' Reserved, so the languages do not match text for text at every empty slot.
	''' </summary>
	Public ReadOnly ShutDown0_E() As String = New String(191) {"", "", "", "", "", "", "", "", _
		 "", "", "", "", "", "", "", "", _
		 "Emergency Stop", "Over Speed", "Under Speed", "Loss Of Speed", _
		 "Over Frequency", "Under Frequency", "Over Voltage", "Under Voltage", _
		 "Failed To Start", "Over Current", "Maintenance Over Time", "ECU Shutdown", _
		 "Reverse Power Shutdown", "Over Power Shutdown", "Aux High Temp Shutdown", "Aux Low OP Shutdown", _
		 "", "Aux LowLevel Shutdown", "", "", _
		 "", "", "", "", _
		 "Temp Sensor Open", "High Temp Shutdown", "Low Temp Shutdown", "", _
		 "Pressure Sensor Open", "High OP Shutdown", "Low OP Shutdown", "", _
		 "Level Sensor Open", "High Level Shutdown", "Low Level Shutdown", "Reserved", _
		 "Config Sensor 1 Open", "Config Sensor 1 High", "Config Sensor 1 Low", "", _
		 "Config Sensor 2 Open", "Config Sensor 2 High", "Config Sensor 2 Low", "", _
		 "Config Sensor 3 Open", "Config Sensor 3 High", "Config Sensor 3 Low", "", _
		 "EXP 1 Sensor 1 Open", "EXP 1 Sensor 1 High", "EXP 1 Sensor 1 Low", "", _
		 "EXP 1 Sensor 2 Open", "EXP 1 Sensor 2 High", "EXP 1 Sensor 2 Low", "", _
		 "EXP 1 Sensor 3 Open", "EXP 1 Sensor 3 High", "EXP 1 Sensor 3 Low", "", _
		 "EXP 1 Sensor 4 Open", "EXP 1 Sensor 4 High", "EXP 1 Sensor 4 Low", "", _
		 "EXP 2 Sensor 1 Open", "EXP 2 Sensor 1 High", "EXP 2 Sensor 1 Low", "", _
		 "EXP 2 Sensor 2 Open", "EXP 2 Sensor 2 High", "EXP 2 Sensor 2 Low", "", _
		 "EXP 2 Sensor 3 Open", "EXP 2 Sensor 3 High", "EXP 2 Sensor 3 Low", "", _
		 "EXP 2 Sensor 4 Open", "EXP 2 Sensor 4 High", "EXP 2 Sensor 4 Low", "", _
		 "EXP 3 Sensor 1 Open", "EXP 3 Sensor 1 High", "EXP 3 Sensor 1 Low", "", _
		 "EXP 3 Sensor 2 Open", "EXP 3 Sensor 2 High", "EXP 3 Sensor 2 Low", "", _
		 "EXP 3 Sensor 3 Open", "EXP 3 Sensor 3 High", "EXP 3 Sensor 3 Low", "", _
		 "EXP 3 Sensor 4 Open", "EXP 3 Sensor 4 High", "EXP 3 Sensor 4 Low", "", _
		 "EXP 4 Sensor 1 Open", "EXP 4 Sensor 1 High", "EXP 4 Sensor 1 Low", "", _
		 "EXP 4 Sensor 2 Open", "EXP 4 Sensor 2 High", "EXP 4 Sensor 2 Low", "", _
		 "EXP 4 Sensor 3 Open", "EXP 4 Sensor 3 High", "EXP 4 Sensor 3 Low", "", _
		 "EXP 4 Sensor 4 Open", "EXP 4 Sensor 4 High", "EXP 4 Sensor 4 Low", "", _
		 "Aux Input 1 Shutdown", "Aux Input 2 Shutdown", "Aux Input 3 Shutdown", "Aux Input 4 Shutdown", _
		 "Aux Input 5 Shutdown", "Aux Input 6 Shutdown", "Aux Input 7 Shutdown", "Aux Input 8 Shutdown", _
		 "Aux Input 9 Shutdown", "Aux Input 10 Shutdown", "Aux Input 11 Shutdown", "Aux Input 12 Shutdown", _
		 "", "", "", "", _
		 "EXP 1 Input 1 Shutdown", "EXP 1 Input 2 Shutdown", "EXP 1 Input 3 Shutdown", "EXP 1 Input 4 Shutdown", _
		 "EXP 2 Input 1 Shutdown", "EXP 2 Input 2 Shutdown", "EXP 2 Input 3 Shutdown", "EXP 2 Input 4 Shutdown", _
		 "EXP 3 Input 1 Shutdown", "EXP 3 Input 2 Shutdown", "EXP 3 Input 3 Shutdown", "EXP 3 Input 4 Shutdown", _
		 "EXP 4 Input 1 Shutdown", "EXP 4 Input 2 Shutdown", "EXP 4 Input 3 Shutdown", "EXP 4 Input 4 Shutdown", _
		 "", "Input-Mod 1 Com Fail", "Input-Mod 2 Com Fail", "Input-Mod 3 Com Fail", _
		 "Input-Mod 4 Com Fail", "Output-Mod 1 Com Fail", "Output-Mod 2 Com Fail", "Output-Mod 3 Com Fail", _
		 "Output-Mod 4 Com Fail", "Output-Mod 5 Com Fail", "Output-Mod 6 Com Fail", "Output-Mod 7 Com Fail", _
		 "Output-Mod 8 Com Fail", "Output-Mod 9 Com Fail", "Output-Mod 10 Com Fail", "Display-Mod 1 Com Fail", _
		 "Display-Mod 2 Com Fail", "Display-Mod 3 Com Fail", "Display-Mod 4 Com Fail", "", _
		 "", "", "", "", _
		 "", "", "", "", _
		 "", "", "", ""}

	''' <summary>
	''' Eight labels from emergency stop to generator under voltage. Indices 5 and 6 in this copy
	''' end with a trailing space.
	''' </summary>
	ReadOnly ShutDown1_C() As String = New String(7) {"紧急停机报警", "超速报警停机", "欠速报警停机", "速度信号丢失报警停机", "发电过频报警停机", "发电欠频报警停机 ", "发电过压报警停机 ", "发电欠压报警停机"}
	ReadOnly ShutDown1_TW() As String = New String(7) {"緊急停機報警", "超速報警停機", "欠速報警停機", "速度信號丟失報警停機", "發電過頻報警停機", "發電欠頻報警停機 ", "發電過壓報警停機 ", "發電欠壓報警停機"}
	''' <summary>
	''' English copy of the eight labels. Index 1 (Over Speed Alarm) and index 3 (Lost Speed Alarm)
	''' end with a space.
	''' </summary>
	ReadOnly ShutDown1_E() As String = New String(7) {"Emergency Stop Alarm", "Over Speed Alarm ", "Under Speed Alarm", "Lost Speed Alarm ", _
		 "Gens Over Freq Alarm", "Gens Under Freq Alarm", "Gens Over Volt Alarm", "Gens Under Volt Alarm"}
	''' <summary>
	''' Second group of eight shutdown labels, from over current at 0 to low coolant level at 7.
	''' Index 4 is the no-generator-output shutdown and index 5 the input-port shutdown.
	''' </summary>
	ReadOnly ShutDown2_C() As String = New String(7) {"发电过流报警停机", "起动失败报警停机", "高温报警停机", "低油压报警停机", "无发电报警停机", "输入口报警停机", "低燃油位报警停机", "低冷却液位报警停机"}
	ReadOnly ShutDown2_TW() As String = New String(7) {"發電過流報警停機", "起動失敗報警停機", "高溫報警停機", "低油壓報警停機", "無發電報警停機", "輸入口報警停機", "低燃油位報警停機", "低冷却液位報警停機"}
	''' <summary>
	''' English copy. Index 0 ends with a trailing space, which the other seven do not.
	''' </summary>
	ReadOnly ShutDown2_E() As String = New String(7) {"Gens Over Current Alarm ", "Failed to Start Alarm", "High Temp Alarm", "Low Pressure Alarm", "No Gens Freq Alarm", "Input Shutdown Alarm", "Fuel Level Alarm", "Coolant Level Alarm"}
	''' <summary>
	''' Third group of eight. 0 to 3 are the test, auto, manual and stop modes, and 4 to 7 are
	''' sensor open, maintenance and over power shutdowns.
	''' </summary>
	ReadOnly ShutDown3_C() As String = New String(7) {"系统在测试模式", "系统在自动模式", "系统在手动模式", "系统在停机模式", "温度传感器开路停机", "油压传感器开路停机", "维护时间到停机", "过功率停机报警"}
	ReadOnly ShutDown3_TW() As String = New String(7) {"系統在測試模式", "系統在自動模式", "系統在手動模式", "系統在停機模式", "溫度傳感器開路停機", "油壓傳感器開路停機", "維護時間到停機", "過功率停機報警"}
	''' <summary>
	''' English copy of the third group, with Test Mode at index 0 and Over Power Shutdown at 7.
	''' </summary>
	ReadOnly ShutDown3_E() As String = New String(7) {"Test Mode", "Auto Mode", "Manual Mode", "Stop Mode", "TempSensor Open Alarm", "Oil Sensor Open Alarm", "Maintenance Shutdown", "Over Power Shutdown"}

	''' <summary>
	''' Fourth group of eight. Only 0 (ECU shutdown) and 1 (ECU communication failure) carry text,
	''' and 2 to 7 are reserved.
	''' </summary>
	ReadOnly ShutDown4_C() As String = New String(7) {"ECU停机报警", "ECU通信失败报警", "保留", "保留", "保留", "保留", "保留", "保留"}
	ReadOnly ShutDown4_TW() As String = New String(7) {"ECU停機報警", "ECU通信失敗報警", "保留", "保留", "保留", "保留", "保留", "保留"}
	ReadOnly ShutDown4_E() As String = New String(7) {"ECU shutdown", "ECU com fail shutdown", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved"}

	''' <summary>
	''' Public warning names, 176 entries, with the traditional copy declared first. 0 to 14 are
	''' speed, generator, battery, maintenance and power warnings, 16 and 17 are phase faults, and
	''' 23 is switch transfer failure. From 24, sensors use the same four-slot open, high, low and
	''' empty layout as EventShutDown, except that 111 holds the cycle-start communication warning.
	''' Module communication warnings run 113 to 130, inputs 1 to 12 are at 144 to 155, box
	''' temperature is at 156, and expansion module m port p is at 160+(m-1)*4+(p-1).
	''' </summary>
	Public ReadOnly Alarm0_TW() As String = New String(175) {"發電超速警告", "發電欠速警告", "速度信號丟失警告", _
		 "發電過頻警告", "發電欠頻警告", "發電過壓警告", "發電欠壓警告", _
		 "發電過流警告", "停機失敗警告", "充電失敗警告", "電池過壓警告", _
		 "電池欠壓警告", "維護時間到警告", "逆功率警告", "過功率警告", _
		 "", "發電缺相警告 ", "發電逆相序警告", "", _
		 "", "", "", "", "開關轉換失敗", _
		 "溫度傳感器開路", "溫度高警告", "溫度低警告", "", _
		 "油壓傳感器開路", "油壓高警告", "油壓低警告", "", _
		 "液位傳感器開路", "液位高警告", "液位低警告", "", _
		 "可編程傳感器1開路", "可編程傳感器1高", "可編程傳感器1低", "", _
		 "可編程傳感器2開路", "可編程傳感器2高", "可編程傳感器2低", "", _
		 "可編程傳感器3開路", "可編程傳感器3高", "可編程傳感器3低", "", _
		 "輸入模塊1傳感器1開路", "輸入模塊1傳感器1高警告", "輸入模塊1傳感器1低警告", "", _
		 "輸入模塊1傳感器2開路", "輸入模塊1傳感器2高警告", "輸入模塊1傳感器2低警告", "", _
		 "輸入模塊1傳感器3開路", "輸入模塊1傳感器3高警告", "輸入模塊1傳感器3低警告", "", _
		 "輸入模塊1傳感器4開路", "輸入模塊1傳感器4高警告", "輸入模塊1傳感器4低警告", "", _
		 "輸入模塊2傳感器1開路", "輸入模塊2傳感器1高警告", "輸入模塊2傳感器1低警告", "", _
		 "輸入模塊2傳感器2開路", "輸入模塊2傳感器2高警告", "輸入模塊2傳感器2低警告", "", _
		 "輸入模塊2傳感器3開路", "輸入模塊2傳感器3高警告", "輸入模塊2傳感器3低警告", "", _
		 "輸入模塊2傳感器4開路", "輸入模塊2傳感器4高警告", "輸入模塊2傳感器4低警告", "", _
		 "輸入模塊3傳感器1開路", "輸入模塊3傳感器1高警告", "輸入模塊3傳感器1低警告", "", _
		 "輸入模塊3傳感器2開路", "輸入模塊3傳感器2高警告", "輸入模塊3傳感器2低警告", "", _
		 "輸入模塊3傳感器3開路", "輸入模塊3傳感器3高警告", "輸入模塊3傳感器3低警告", "", _
		 "輸入模塊3傳感器4開路", "輸入模塊3傳感器4高警告", "輸入模塊3傳感器4低警告", "", _
		 "輸入模塊4傳感器1開路", "輸入模塊4傳感器1高警告", "輸入模塊4傳感器1低警告", "", _
		 "輸入模塊4傳感器2開路", "輸入模塊4傳感器2高警告", "輸入模塊4傳感器2低警告", "", _
		 "輸入模塊4傳感器3開路", "輸入模塊4傳感器3高警告", "輸入模塊4傳感器3低警告", "", _
		 "輸入模塊4傳感器4開路", "輸入模塊4傳感器4高警告", "輸入模塊4傳感器4低警告", "循環開機通信失敗警告", _
		 "", "輸入模塊1通信失敗警告", "輸入模塊2通信失敗警告", "輸入模塊3通信失敗警告", _
		 "輸入模塊4通信失敗警告", "輸出模塊1通信失敗警告", "輸出模塊2通信失敗警告", "輸出模塊3通信失敗警告", _
		 "輸出模塊4通信失敗警告", "輸出模塊5通信失敗警告", "輸出模塊6通信失敗警告", "輸出模塊7通信失敗警告", _
		 "輸出模塊8通信失敗警告", "輸出模塊9通信失敗警告", "輸出模塊10通信失敗警告", "顯示模塊1通信失敗警告", _
		 "顯示模塊2通信失敗警告", "顯示模塊3通信失敗警告", "顯示模塊4通信失敗警告", "", _
		 "", "", "", "", _
		 "", "", "", "", _
		 "", "", "", "", _
		 "輸入口1警告", "輸入口2警告", "輸入口3警告", "輸入口4警告", _
		 "輸入口5警告", "輸入口6警告", "輸入口7警告", "輸入口8警告", _
		 "輸入口9警告", "輸入口10警告", "輸入口11警告", "輸入口12警告", _
		 "箱溫高輸入警告", "", "", "", _
		 "輸入模塊1輸入口1警告", "輸入模塊1輸入口2警告", "輸入模塊1輸入口3警告", "輸入模塊1輸入口4警告", _
		 "輸入模塊2輸入口1警告", "輸入模塊2輸入口2警告", "輸入模塊2輸入口3警告", "輸入模塊2輸入口4警告", _
		 "輸入模塊3輸入口1警告", "輸入模塊3輸入口2警告", "輸入模塊3輸入口3警告", "輸入模塊3輸入口4警告", _
		 "輸入模塊4輸入口1警告", "輸入模塊4輸入口2警告", "輸入模塊4輸入口3警告", "輸入模塊4輸入口4警告"}

	''' <summary>
	''' Simplified copy of the 176 warnings, declared after the traditional one. For example,
	''' 160+(2-1)*4+(3-1)=166 is the warning for input module 2 port 3. Index 19 starts a source
	''' line with five entries, so positions cannot be read off four per line.
	''' </summary>
	Public ReadOnly Alarm0_C() As String = New String(175) {"发电超速警告", "发电欠速警告", "速度信号丢失警告", _
		 "发电过频警告", "发电欠频警告", "发电过压警告", "发电欠压警告", _
		 "发电过流警告", "停机失败警告", "充电失败警告", "电池过压警告", _
		 "电池欠压警告", "维护时间到警告", "逆功率警告", "过功率警告", _
		 "", "发电缺相警告 ", "发电逆相序警告", "", _
		 "", "", "", "", "开关转换失败", _
		 "温度传感器开路", "温度高警告", "温度低警告", "", _
		 "油压传感器开路", "油压高警告", "油压低警告", "", _
		 "液位传感器开路", "液位高警告", "液位低警告", "", _
		 "可编程传感器1开路", "可编程传感器1高", "可编程传感器1低", "", _
		 "可编程传感器2开路", "可编程传感器2高", "可编程传感器2低", "", _
		 "可编程传感器3开路", "可编程传感器3高", "可编程传感器3低", "", _
		 "输入模块1传感器1开路", "输入模块1传感器1高警告", "输入模块1传感器1低警告", "", _
		 "输入模块1传感器2开路", "输入模块1传感器2高警告", "输入模块1传感器2低警告", "", _
		 "输入模块1传感器3开路", "输入模块1传感器3高警告", "输入模块1传感器3低警告", "", _
		 "输入模块1传感器4开路", "输入模块1传感器4高警告", "输入模块1传感器4低警告", "", _
		 "输入模块2传感器1开路", "输入模块2传感器1高警告", "输入模块2传感器1低警告", "", _
		 "输入模块2传感器2开路", "输入模块2传感器2高警告", "输入模块2传感器2低警告", "", _
		 "输入模块2传感器3开路", "输入模块2传感器3高警告", "输入模块2传感器3低警告", "", _
		 "输入模块2传感器4开路", "输入模块2传感器4高警告", "输入模块2传感器4低警告", "", _
		 "输入模块3传感器1开路", "输入模块3传感器1高警告", "输入模块3传感器1低警告", "", _
		 "输入模块3传感器2开路", "输入模块3传感器2高警告", "输入模块3传感器2低警告", "", _
		 "输入模块3传感器3开路", "输入模块3传感器3高警告", "输入模块3传感器3低警告", "", _
		 "输入模块3传感器4开路", "输入模块3传感器4高警告", "输入模块3传感器4低警告", "", _
		 "输入模块4传感器1开路", "输入模块4传感器1高警告", "输入模块4传感器1低警告", "", _
		 "输入模块4传感器2开路", "输入模块4传感器2高警告", "输入模块4传感器2低警告", "", _
		 "输入模块4传感器3开路", "输入模块4传感器3高警告", "输入模块4传感器3低警告", "", _
		 "输入模块4传感器4开路", "输入模块4传感器4高警告", "输入模块4传感器4低警告", "循环开机通信失败警告", _
		 "", "输入模块1通信失败警告", "输入模块2通信失败警告", "输入模块3通信失败警告", _
		 "输入模块4通信失败警告", "输出模块1通信失败警告", "输出模块2通信失败警告", "输出模块3通信失败警告", _
		 "输出模块4通信失败警告", "输出模块5通信失败警告", "输出模块6通信失败警告", "输出模块7通信失败警告", _
		 "输出模块8通信失败警告", "输出模块9通信失败警告", "输出模块10通信失败警告", "显示模块1通信失败警告", _
		 "显示模块2通信失败警告", "显示模块3通信失败警告", "显示模块4通信失败警告", "", _
		 "", "", "", "", _
		 "", "", "", "", _
		 "", "", "", "", _
		 "输入口1警告", "输入口2警告", "输入口3警告", "输入口4警告", _
		 "输入口5警告", "输入口6警告", "输入口7警告", "输入口8警告", _
		 "输入口9警告", "输入口10警告", "输入口11警告", "输入口12警告", _
		 "箱温高输入警告", "", "", "", _
		 "输入模块1输入口1警告", "输入模块1输入口2警告", "输入模块1输入口3警告", "输入模块1输入口4警告", _
		 "输入模块2输入口1警告", "输入模块2输入口2警告", "输入模块2输入口3警告", "输入模块2输入口4警告", _
		 "输入模块3输入口1警告", "输入模块3输入口2警告", "输入模块3输入口3警告", "输入模块3输入口4警告", _
		 "输入模块4输入口1警告", "输入模块4输入口2警告", "输入模块4输入口3警告", "输入模块4输入口4警告"}


	''' <summary>
	''' English warning names. Input module n is at 112+n, output module n at 116+n and display
	''' module n at 126+n; for example, output module 10 is at 126 and display module 1 is at 127.
	''' Indices 131 to 143 are empty.
	''' </summary>
	Public ReadOnly Alarm0_E() As String = New String(175) {"Over Speed", "Under Speed", "Loss Of Speed", _
		 "Over Frequency", "Under Frequency", "Over Voltage", "Under Voltage", _
		 "Over Current", "Failed To Stop", "Charge Alt Fail", "Battery High Voltage ", _
		 "Battery Low Voltage", "Maintenance Over Time", "Reverse Power", "Over Power", _
		 "", "Gens Loss Of Phase", "Gens Reverse Phase", "", _
		 "", "", "", "", "Switch Fail Warn", _
		 "Temp Sensor Open", "High Temp Warn", "Low Temp Warn", "", _
		 "Pressure Sensor Open", "High OP Warn", "Low OP Warn", "", _
		 "Level Sensor Open", "High Level Warn", "Low Level Warn", "", _
		 "Config Sensor 1 Open", "Config Sensor 1 High", "Config Sensor 1 Low", "", _
		 "Config Sensor 2 Open", "Config Sensor 2 High", "Config Sensor 2 Low", "", _
		 "Config Sensor 3 Open", "Config Sensor 3 High", "Config Sensor 3 Low", "", _
		 "EXP 1 Sensor 1 Open", "EXP 1 Sensor 1 High", "EXP 1 Sensor 1 Low", "", _
		 "EXP 1 Sensor 2 Open", "EXP 1 Sensor 2 High", "EXP 1 Sensor 2 Low", "", _
		 "EXP 1 Sensor 3 Open", "EXP 1 Sensor 3 High", "EXP 1 Sensor 3 Low", "", _
		 "EXP 1 Sensor 4 Open", "EXP 1 Sensor 4 High", "EXP 1 Sensor 4 Low", "", _
		 "EXP 2 Sensor 1 Open", "EXP 2 Sensor 1 High", "EXP 2 Sensor 1 Low", "", _
		 "EXP 2 Sensor 2 Open", "EXP 2 Sensor 2 High", "EXP 2 Sensor 2 Low", "", _
		 "EXP 2 Sensor 3 Open", "EXP 2 Sensor 3 High", "EXP 2 Sensor 3 Low", "", _
		 "EXP 2 Sensor 4 Open", "EXP 2 Sensor 4 High", "EXP 2 Sensor 4 Low", "", _
		 "EXP 3 Sensor 1 Open", "EXP 3 Sensor 1 High", "EXP 3 Sensor 1 Low", "", _
		 "EXP 3 Sensor 2 Open", "EXP 3 Sensor 2 High", "EXP 3 Sensor 2 Low", "", _
		 "EXP 3 Sensor 3 Open", "EXP 3 Sensor 3 High", "EXP 3 Sensor 3 Low", "", _
		 "EXP 3 Sensor 4 Open", "EXP 3 Sensor 4 High", "EXP 3 Sensor 4 Low", "", _
		"EXP 4 Sensor 1 Open", "EXP 4 Sensor 1 High", "EXP 4 Sensor 1 Low", "", _
		  "EXP 4 Sensor 2 Open", "EXP 4 Sensor 2 High", "EXP 4 Sensor 2 Low", "", _
		  "EXP 4 Sensor 3 Open", "EXP 4 Sensor 3 High", "EXP 4 Sensor 3 Low", "", _
		  "EXP 4 Sensor 4 Open", "EXP 4 Sensor 4 High", "EXP 4 Sensor 4 Low", "Cycle Com Fail Warn", _
		 "", "Input-Mod 1 Com Fail", "Input-Mod 2 Com Fail", "Input-Mod 3 Com Fail", _
		 "Input-Mod 4 Com Fail", "Output-Mod 1 Com Fail", "Output-Mod 2 Com Fail", "Output-Mod 3 Com Fail", _
		 "Output-Mod 4 Com Fail", "Output-Mod 5 Com Fail", "Output-Mod 6 Com Fail", "Output-Mod 7 Com Fail", _
		 "Output-Mod 8 Com Fail", "Output-Mod 9 Com Fail", "Output-Mod 10 Com Fail", "Display-Mod 1 Com Fail", _
		 "Display-Mod 2 Com Fail", "Display-Mod 3 Com Fail", "Display-Mod 4 Com Fail", "", _
		 "", "", "", "", _
		 "", "", "", "", _
		 "", "", "", "", _
		 "Aux Input 1 Warn", "Aux Input 2 Warn", "Aux Input 3 Warn", "Aux Input 4 Warn", _
		 "Aux Input 5 Warn", "Aux Input 6 Warn", "Aux Input 7 Warn", "Aux Input 8 Warn", _
		 "Aux Input 9 Warn", "Aux Input 10 Warn", "Aux Input 11 Warn", "Aux Input 12 Warn", _
		 "Box Temp Warn", "", "", "", _
		 "EXP 1 Input 1 Warn", "EXP 1 Input 2 Warn", "EXP 1 Input 3 Warn", "EXP 1 Input 4 Warn", _
		 "EXP 2 Input 1 Warn", "EXP 2 Input 2 Warn", "EXP 2 Input 3 Warn", "EXP 2 Input 4 Warn", _
		 "EXP 3 Input 1 Warn", "EXP 3 Input 2 Warn", "EXP 3 Input 3 Warn", "EXP 3 Input 4 Warn", _
		 "EXP 4 Input 1 Warn", "EXP 4 Input 2 Warn", "EXP 4 Input 3 Warn", "EXP 4 Input 4 Warn"}

	''' <summary>
	''' Eight warning labels, from high temperature at 0 to battery over voltage at 7. Indices 6 and
	''' 7 are the under- and over-voltage battery warnings.
	''' </summary>
	ReadOnly Alarm1_C() As String = New String(7) {"高温警告", "低油压警告", "发电过流警告", "停机失败警告", "燃油位低警告", "充电失败警告", "电池欠压警告", "电池过压警告"}
	ReadOnly Alarm1_TW() As String = New String(7) {"高溫警告", "低油壓警告", "發電過流警告", "停機失敗警告", "燃油位低警告", "充電失敗警告", "電池欠壓警告", "電池過壓警告"}
	''' <summary>
	''' English copy of the eight warnings, in the same order.
	''' </summary>
	ReadOnly Alarm1_E() As String = New String(7) {"High Temperature Warn", "Low Pressure Warn", "Gens Over Current Warn", "Failed to Stop Warn", "Fuel Level Warn", "Failed to Charge Warn", "Under Battery Warn", "Over Battery Warn"}
	''' <summary>
	''' Second group of eight warnings. Index 0 is the input warning, 2 low coolant level, 3 and 4
	''' sensor open, 5 maintenance, 6 charger failure and 7 over power.
	''' </summary>
	ReadOnly Alarm2_C() As String = New String(7) {"输入口警告", "速度信号丢失警告", "低冷却液位警告", "温度传感器开路警告", "油压传感器开路警告", "维护时间到警告", "充电器充电失败警告", "过功率警告"}
	ReadOnly Alarm2_TW() As String = New String(7) {"輸入口警告", "速度信號丟失警告", "低冷却液位警告", "溫度傳感器開路警告", "油壓傳感器開路警告", "維護時間到警告", "充電器充電失敗警告", "過功率警告"}
	''' <summary>
	''' English copy. Index 6 reads Failed to Charge IN for the charger-failure warning.
	''' </summary>
	ReadOnly Alarm2_E() As String = New String(7) {"Input Warn", "Lost Speed Warn", "Coolant Level Warn", "Temp Sensor Open Warn", "Oil Sensor  Open Warn", "Maintenance Warn", "Failed to Charge IN", "Over Power Warn"}

	''' <summary>
	''' Eight generator status labels: 0 normal, 1 to 4 over and under voltage and frequency, 5 over
	''' current, 6 within the inhibit-start period, and 7 ECU warning.
	''' </summary>
	ReadOnly Alarm3_C() As String = New String(7) {"发电正常", "发电过压", "发电欠压", "发电过频", "发电欠频", "发电过流警告", "定时不开机时间内", "ECU警告"}
	ReadOnly Alarm3_TW() As String = New String(7) {"发电正常", "发电过压", "发电欠压", "发电过频", "发电欠频", "发电过流警告", "定时不开机时间内", "ECU警告"}
	''' <summary>
	''' English copy, from Gens Normal at 0 to ECU Warn at 7.
	''' </summary>
	ReadOnly Alarm3_E() As String = New String(7) {"Gens Normal", "Gens Over Voltage", "Gens Under Voltage", "Gens Over Frequency", "Gens Under Frequency", "Gens Over Current Warn", "During Inhibit Start", "ECU Warn"}

	''' <summary>
	''' Public trip-and-shutdown names with the same 64-slot layout as EventTripandShutDown_C. Index
	''' 32 is empty here, where that list names the GSM failure. Indices 51 to 63 are empty rather
	''' than reserved.
	''' </summary>
	Public ReadOnly Trip_C() As String = New String(63) {"过流跳闸停机", "维护时间到跳闸停机", "逆功率跳闸停机", "过功率跳闸停机", _
		 "输入口1跳闸停机", "输入口2跳闸停机", "输入口3跳闸停机", "输入口4跳闸停机", _
		 "输入口5跳闸停机", "输入口6跳闸停机", "输入口7跳闸停机", "输入口8跳闸停机", _
		 "输入口9跳闸停机", "输入口10跳闸停机", "输入口11跳闸停机", "输入口12跳闸停机", _
		 "输入模块1口1跳闸停机", "输入模块1口2跳闸停机", "输入模块1口3跳闸停机", "输入模块1口4跳闸停机", _
		 "输入模块2口1跳闸停机", "输入模块2口2跳闸停机", "输入模块2口3跳闸停机", "输入模块2口4跳闸停机", _
		 "输入模块3口1跳闸停机", "输入模块3口2跳闸停机", "输入模块3口3跳闸停机", "输入模块3口4跳闸停机", _
		 "输入模块4口1跳闸停机", "输入模块4口2跳闸停机", "输入模块4口3跳闸停机", "输入模块4口4跳闸停机", _
		 "", "输入1通信失败跳闸停机", "输入2通信失败跳闸停机", "输入3通信失败跳闸停机", _
		 "输入4通信失败跳闸停机", "输出1通信失败跳闸停机", "输出2通信失败跳闸停机", "输出3通信失败跳闸停机", _
		 "输出4通信失败跳闸停机", "输出5通信失败跳闸停机", "输出6通信失败跳闸停机", "输出7通信失败跳闸停机", _
		 "输出8通信失败跳闸停机", "输出9通信失败跳闸停机", "输出10通信失败跳闸停机", "显示1通信失败跳闸停机", _
		 "显示2通信失败跳闸停机", "显示3通信失败跳闸停机", "显示4通信失败跳闸停机", "", _
		 "", "", "", "", _
		 "", "", "", "", _
		 "", "", "", ""}

	''' <summary>
	''' Traditional copy. For example, input port 12 at index 15 and input module 4 port 4 at index
	''' 31 close the two port blocks.
	''' </summary>
	Public ReadOnly Trip_TW() As String = New String(63) {"過流跳閘停機", "維護時間到跳閘停機", "逆功率跳閘停機", "過功率跳閘停機", _
		 "輸入口1跳閘停機", "輸入口2跳閘停機", "輸入口3跳閘停機", "輸入口4跳閘停機", _
		 "輸入口5跳閘停機", "輸入口6跳閘停機", "輸入口7跳閘停機", "輸入口8跳閘停機", _
		 "輸入口9跳閘停機", "輸入口10跳閘停機", "輸入口11跳閘停機", "輸入口12跳閘停機", _
		 "輸入模塊1口1跳閘停機", "輸入模塊1口2跳閘停機", "輸入模塊1口3跳閘停機", "輸入模塊1口4跳閘停機", _
		 "輸入模塊2口1跳閘停機", "輸入模塊2口2跳閘停機", "輸入模塊2口3跳閘停機", "輸入模塊2口4跳閘停機", _
		 "輸入模塊3口1跳閘停機", "輸入模塊3口2跳閘停機", "輸入模塊3口3跳閘停機", "輸入模塊3口4跳閘停機", _
		 "輸入模塊4口1跳閘停機", "輸入模塊4口2跳閘停機", "輸入模塊4口3跳閘停機", "輸入模塊4口4跳閘停機", _
		 "", "輸入1通信失敗跳閘停機", "輸入2通信失敗跳閘停機", "輸入3通信失敗跳閘停機", _
		 "輸入4通信失敗跳閘停機", "輸出1通信失敗跳閘停機", "輸出2通信失敗跳閘停機", "輸出3通信失敗跳閘停機", _
		 "輸出4通信失敗跳閘停機", "輸出5通信失敗跳閘停機", "輸出6通信失敗跳閘停機", "輸出7通信失敗跳閘停機", _
		 "輸出8通信失敗跳閘停機", "輸出9通信失敗跳閘停機", "輸出10通信失敗跳閘停機", "顯示1通信失敗跳閘停機", _
		 "顯示2通信失敗跳閘停機", "顯示3通信失敗跳閘停機", "顯示4通信失敗跳閘停機", "", _
		 "", "", "", "", _
		 "", "", "", "", _
		 "", "", "", ""}

	''' <summary>
	''' English copy, identical slot for slot to EventTripandShutDown_E apart from the empty index
	''' 32 and the empty tail from 51.
	''' </summary>
	Public ReadOnly Trip_E() As String = New String(63) {"Over Current", "Maintenance Over Time", "Reverse Power", "Over Power", _
		 "Input 1 ELE Trip", "Input 2 ELE Trip", "Input 3 ELE Trip", "Input 4 ELE Trip", _
		 "Input 5 ELE Trip", "Input 6 ELE Trip", "Input 7 ELE Trip", "Input 8 ELE Trip", _
		 "Input 9 ELE Trip", "Input 10 ELE Trip", "Input 11 ELE Trip", "Input 12 ELE Trip", _
		 "EXP 1 Input 1 ELE Trip", "EXP 1 Input 2 ELE Trip", "EXP 1 Input 3 ELE Trip", "EXP 1 Input 4 ELE Trip", _
		 "EXP 2 Input 1 ELE Trip", "EXP 2 Input 2 ELE Trip", "EXP 2 Input 3 ELE Trip", "EXP 2 Input 4 ELE Trip", _
		 "EXP 3 Input 1 ELE Trip", "EXP 3 Input 2 ELE Trip", "EXP 3 Input 3 ELE Trip", "EXP 3 Input 4 ELE Trip", _
		 "EXP 4 Input 1 ELE Trip", "EXP 4 Input 2 ELE Trip", "EXP 4 Input 3 ELE Trip", "EXP 4 Input 4 ELE Trip", _
		 "", "Input-Mod 1 Com Fail", "Input-Mod 2 Com Fail", "Input-Mod 3 Com Fail", _
		 "Input-Mod 4 Com Fail", "Output-Mod 1 Com Fail", "Output-Mod 2 Com Fail", "Output-Mod 3 Com Fail", _
		 "Output-Mod 4 Com Fail", "Output-Mod 5 Com Fail", "Output-Mod 6 Com Fail", "Output-Mod 7 Com Fail", _
		 "Output-Mod 8 Com Fail", "Output-Mod 9 Com Fail", "Output-Mod 10 Com Fail", "Display-Mod 1 Com Fail", _
		 "Display-Mod 2 Com Fail", "Display-Mod 3 Com Fail", "Display-Mod 4 Com Fail", "", _
		 "", "", "", "", _
		 "", "", "", "", _
		 "", "", "", ""}

	''' <summary>
	''' Public trip-without-shutdown names, 64 entries in the same slot layout as Trip_C. Index 0 is
	''' over current, 4 to 15 are inputs 1 to 12, 16 to 31 are expansion ports, and 33 to 50 are
	''' module communication trips. Indices 2 and 3 name only reverse power and over power, without
	''' the trip wording.
	''' </summary>
	Public ReadOnly Brake_C() As String = New String(63) {"过流跳闸不停机", "维护时间到跳闸不停机", "逆功率", "过功率", _
		 "输入口1跳闸不停机", "输入口2跳闸不停机", "输入口3跳闸不停机", "输入口4跳闸不停机", _
		 "输入口5跳闸不停机", "输入口6跳闸不停机", "输入口7跳闸不停机", "输入口8跳闸不停机", _
		 "输入口9跳闸不停机", "输入口10跳闸不停机", "输入口11跳闸不停机", "输入口12跳闸不停机", _
		 "输入模块1输入口1跳闸", "输入模块1输入口2跳闸", "输入模块1输入口3跳闸", "输入模块1输入口4跳闸", _
		 "输入模块2输入口1跳闸", "输入模块2输入口2跳闸", "输入模块2输入口3跳闸", "输入模块2输入口4跳闸", _
		 "输入模块3输入口1跳闸", "输入模块3输入口2跳闸", "输入模块3输入口3跳闸", "输入模块3输入口4跳闸", _
		 "输入模块4输入口1跳闸", "输入模块4输入口2跳闸", "输入模块4输入口3跳闸", "输入模块4输入口4跳闸", _
		 "", "扩展输入模块1通信失败跳闸", "扩展输入模块2通信失败跳闸", "扩展输入模块3通信失败跳闸", _
		 "扩展输入模块4通信失败跳闸", "扩展输出模块1通信失败跳闸", "扩展输出模块2通信失败跳闸", "扩展输出模块3通信失败跳闸", _
		 "扩展输出模块4通信失败跳闸", "扩展输出模块5通信失败跳闸", "扩展输出模块6通信失败跳闸", "扩展输出模块7通信失败跳闸", _
		 "扩展输出模块8通信失败跳闸", "扩展输出模块9通信失败跳闸", "扩展输出模块10通信失败跳闸", "扩展显示模块1通信失败跳闸", _
		 "扩展显示模块2通信失败跳闸", "扩展显示模块3通信失败跳闸", "扩展显示模块4通信失败跳闸", "", _
		 "", "", "", "", _
		 "", "", "", "", _
		 "", "", "", ""}

	''' <summary>
	''' Traditional copy of the 64 trip-without-shutdown names, with index 32 and 51 to 63 empty.
	''' </summary>
	Public ReadOnly Brake_TW() As String = New String(63) {"過流跳閘不停機", "維護時間到跳閘不停機", "逆功率", "過功率", _
		 "輸入口1跳閘不停機", "輸入口2跳閘不停機", "輸入口3跳閘不停機", "輸入口4跳閘不停機", _
		 "輸入口5跳閘不停機", "輸入口6跳閘不停機", "輸入口7跳閘不停機", "輸入口8跳閘不停機", _
		 "輸入口9跳閘不停機", "輸入口10跳閘不停機", "輸入口11跳閘不停機", "輸入口12跳閘不停機", _
		 "輸入模塊1輸入口1跳閘", "輸入模塊1輸入口2跳閘", "輸入模塊1輸入口3跳閘", "輸入模塊1輸入口4跳閘", _
		 "輸入模塊2輸入口1跳閘", "輸入模塊2輸入口2跳閘", "輸入模塊2輸入口3跳閘", "輸入模塊2輸入口4跳閘", _
		 "輸入模塊3輸入口1跳閘", "輸入模塊3輸入口2跳閘", "輸入模塊3輸入口3跳閘", "輸入模塊3輸入口4跳閘", _
		 "輸入模塊4輸入口1跳閘", "輸入模塊4輸入口2跳閘", "輸入模塊4輸入口3跳閘", "輸入模塊4輸入口4跳閘", _
		 "", "擴展輸入模塊1通信失敗跳閘", "擴展輸入模塊2通信失敗跳閘", "擴展輸入模塊3通信失敗跳閘", _
		 "擴展輸入模塊4通信失敗跳閘", "擴展輸出模塊1通信失敗跳閘", "擴展輸出模塊2通信失敗跳閘", "擴展輸出模塊3通信失敗跳閘", _
		 "擴展輸出模塊4通信失敗跳閘", "擴展輸出模塊5通信失敗跳閘", "擴展輸出模塊6通信失敗跳閘", "擴展輸出模塊7通信失敗跳閘", _
		 "擴展輸出模塊8通信失敗跳閘", "擴展輸出模塊9通信失敗跳閘", "擴展輸出模塊10通信失敗跳閘", "擴展顯示模塊1通信失敗跳閘", _
		 "擴展顯示模塊2通信失敗跳閘", "擴展顯示模塊3通信失敗跳閘", "擴展顯示模塊4通信失敗跳閘", "", _
		 "", "", "", "", _
		 "", "", "", "", _
		 "", "", "", ""}

	''' <summary>
	''' English copy. Entries read Trip or Com Trip, without the ELE prefix that Trip_E uses for the
	''' shutdown variant.
	''' </summary>
	Public ReadOnly Brake_E() As String = New String(63) {"Over Current", "Maintenance Over Time", "Reverse Power", "Over Power", _
		 "Input 1 Trip", "Input 2 Trip", "Input 3 Trip", "Input 4 Trip", _
		 "Input 5 Trip", "Input 6 Trip", "Input 7 Trip", "Input 8 Trip", _
		 "Input 9 Trip", "Input 10 Trip", "Input 11 Trip", "Input 12 Trip", _
		 "EXP 1 Input 1 Trip", "EXP 1 Input 2 Trip", "EXP 1 Input 3 Trip", "EXP 1 Input 4 Trip", _
		 "EXP 2 Input 1 Trip", "EXP 2 Input 2 Trip", "EXP 2 Input 3 Trip", "EXP 2 Input 4 Trip", _
		 "EXP 3 Input 1 Trip", "EXP 3 Input 2 Trip", "EXP 3 Input 3 Trip", "EXP 3 Input 4 Trip", _
		 "EXP 4 Input 1 Trip", "EXP 4 Input 2 Trip", "EXP 4 Input 3 Trip", "EXP 4 Input 4 Trip", _
		 "", "Input-Mod 1 Com Trip", "Input-Mod 2 Com Trip", "Input-Mod 3 Com Trip", _
		 "Input-Mod 4 Com Trip", "Output-Mod 1 Com Trip", "Output-Mod 2 Com Trip", "Output-Mod 3 Com Trip", _
		 "Output-Mod 4 Com Trip", "Output-Mod 5 Com Trip", "Output-Mod 6 Com Trip", "Output-Mod 7 Com Trip", _
		 "Output-Mod 8 Com Trip", "Output-Mod 9 Com Trip", "Output-Mod 10 Com Trip", "Display-Mod 1 Com Trip", _
		 "Display-Mod 2 Com Trip", "Display-Mod 3 Com Trip", "Display-Mod 4 Com Trip", "", _
		 "", "", "", "", _
		 "", "", "", "", _
		 "", "", "", ""}

	''' <summary>
	''' Public indication names, 64 entries. 0 is alarm stop inhibited, 4 to 7 are input module
	''' communication failures, 8 to 17 output modules, 18 to 21 display modules, 22 and 23 the
	''' auto-mode inputs, 26 to 28 the alternative configurations, and 30 and 31 reverse and over
	''' power. Inputs 1 to 12 sit at 31+n. 48 to 55 are mains, generator, breaker and mode states,
	''' and 56 to 63 are expansion modules 3 and 4 ports. Two source lines hold five entries each,
	''' so count positions rather than lines.
	''' </summary>
	Public ReadOnly Reminder_C() As String = New String(63) {"禁止报警停机指示", "维护时间到指示", "在不开机时间内", "", _
		 "输入模块1通信失败指示", "输入模块2通信失败指示", "输入模块3通信失败指示", "输入模块4通信失败指示", _
		 "输出模块1通信失败指示", "输出模块2通信失败指示", "输出模块3通信失败指示", "输出模块4通信失败指示", _
		 "输出模块5通信失败指示", "输出模块6通信失败指示", "输出模块7通信失败指示", "输出模块8通信失败指示", _
		 "输出模块9通信失败指示", "输出模块10通信失败指示", "显示模块1通信失败指示", "显示模块2通信失败指示", _
		 "显示模块3通信失败指示", "显示模块4通信失败指示", "自动模式输入", "自动模式失效", "", _
		 "", "选择配置1有效", "选择配置2有效", "选择配置3有效", "保留", _
		 "逆功率", "过功率指示", "输入口1指示", "输入口2指示", _
		 "输入口3指示", "输入口4指示", "输入口5指示", "输入口6指示", _
		 "输入口7指示", "输入口8指示", "输入口9指示", "输入口10指示", _
		 "输入口11指示", "输入口12指示", "", "", _
		 "", "", "市电正常", "市电异常", _
		 "发电机开机", "发电机停机", "市电带载", "发电带载", _
		 "系统在自动模式", "系统不在自动模式", "输入模块3输入口1指示", "输入模块3输入口2指示", _
		 "输入模块3输入口3指示", "输入模块3输入口4指示", "输入模块4输入口1指示", "输入模块4输入口2指示", _
		 "输入模块4输入口3指示", "输入模块4输入口4指示"}
	''' <summary>
	''' Traditional copy of the 64 indications. For example, input port 1 is at 32 and input module
	''' 4 port 4 is at 63, the last element.
	''' </summary>
	Public ReadOnly Reminder_TW() As String = New String(63) {"禁止報警停機指示", "維護時間到指示", "在不開機時間內", "", _
		 "輸入模塊1通信失敗指示", "輸入模塊2通信失敗指示", "輸入模塊3通信失敗指示", "輸入模塊4通信失敗指示", _
		 "輸出模塊1通信失敗指示", "輸出模塊2通信失敗指示", "輸出模塊3通信失敗指示", "輸出模塊4通信失敗指示", _
		 "輸出模塊5通信失敗指示", "輸出模塊6通信失敗指示", "輸出模塊7通信失敗指示", "輸出模塊8通信失敗指示", _
		 "輸出模塊9通信失敗指示", "輸出模塊10通信失敗指示", "顯示模塊1通信失敗指示", "顯示模塊2通信失敗指示", _
		 "顯示模塊3通信失敗指示", "顯示模塊4通信失敗指示", "自動模式輸入", "自動模式失效", "", _
		 "", "選擇配置1有效", "選擇配置2有效", "選擇配置3有效", "保留", _
		 "逆功率", "過功率指示", "輸入口1指示", "輸入口2指示", _
		 "輸入口3指示", "輸入口4指示", "輸入口5指示", "輸入口6指示", _
		 "輸入口7指示", "輸入口8指示", "輸入口9指示", "輸入口10指示", _
		 "輸入口11指示", "輸入口12指示", "", "", _
		 "", "", "市電正常", "市電異常", _
		 "發電機開機", "發電機停機", "市電帶載", "發電帶載", _
		 "系統在自動模式", "系統不在自動模式", "輸入模塊3輸入口1指示", "輸入模塊3輸入口2指示", _
		 "輸入模塊3輸入口3指示", "輸入模塊3輸入口4指示", "輸入模塊4輸入口1指示", "輸入模塊4輸入口2指示", _
		 "輸入模塊4輸入口3指示", "輸入模塊4輸入口4指示"}

	''' <summary>
	''' English indications. Index 52 reads Mains Breaker Closed and 53 Gens Breaker Closed, for
	''' mains on load and generator on load in the Chinese copies. Indices 52, 54 and 55 end with a
	''' trailing space.
	''' </summary>
	Public ReadOnly Reminder_E() As String = New String(63) {"Inhibit Alarm Stop", "Maintenance Over Time", "During Inhibit Start", "", _
		 "Input-Mod 1 Com Fail", "Input-Mod 2 Com Fail", "Input-Mod 3 Com Fail", "Input-Mod 4 Com Fail", _
		 "Output-Mod 1 Com Fail", "Output-Mod 2 Com Fail", "Output-Mod 3 Com Fail", "Output-Mod 4 Com Fail", _
		 "Output-Mod 5 Com Fail", "Output-Mod 6 Com Fail", "Output-Mod 7 Com Fail", "Output-Mod 8 Com Fail", _
		 "Output-Mod 9 Com Fail", "Output-Mod 10 Com Fail", "Display-Mod 1 Com Fail", "Display-Mod 2 Com Fail", _
		 "Display-Mod 3 Com Fail", "Display-Mod 4 Com Fail", "Auto Mode Lock", "Auto Mode invalidation", "", _
		"", "Alternative Config1", "Alternative Config2", "Alternative Config3", "Reserved", _
		"Reverse Power", "Over Power", "Aux Input 1 Active", "Aux Input 2 Active", _
		"Aux Input 3 Active", "Aux Input 4 Active", "Aux Input 5 Active", "Aux Input 6 Active", _
		     "Aux Input 7 Active", "Aux Input 8 Active", "Aux Input 9 Active", "Aux Input 10 Active", _
		     "Aux Input 11 Active", "Aux Input 12 Active", "", "", _
		     "", "", "Mains OK", "Mains Abnormal", _
		     "Gens Running", "Gens Stop", "Mains Breaker Closed ", "Gens Breaker Closed", _
		     "At Auto Mode ", "Not At Auto Mode ", "EXP 3 Input 1 Active", "EXP 3 Input 2 Active", _
		     "EXP 3 Input 3 Active", "EXP 3 Input 4 Active", "EXP 4 Input 1 Active", "EXP 4 Input 2 Active", _
		     "EXP 4 Input 3 Active", "EXP 4 Input 4 Active"}

	''' <summary>
	''' Generator sequence states, 15 entries, from at rest (0) through preheat, fuel output,
	''' cranking, crank rest, safety delay, idle, warm-up, waiting for load and normal running (9),
	''' then cooling, stop idle, energise-to-stop hold, wait for stop, and stop failure (14).
	''' </summary>
	ReadOnly GensStatus_C() As String = New String(14) {"待机", "开机预热延时", "燃油输出延时", "正在起动", "起动间隔延时", "安全运行延时", "开机怠速延时", "开机暖机延时", "机组等待带载", "机组正常运行", "停机散热延时", "停机怠速延时", "得电停机延时", "等待机组停稳", "机组停机失败"}
	ReadOnly GensStatus_TW() As String = New String(14) {"待機", "開機預熱延時", "燃油輸出延時", "正在起動", "起動間隔延時", "安全運行延時", "開機怠速延時", "開機暖機延時", "機組等待帶載", "機組正常運行", "停機散熱延時", "停機怠速延時", "得電停機延時", "等待機組停穩", "機組停機失敗"}
	''' <summary>
	''' English copy of the 15 states, from At Rest at 0 to Failed to Stop at 14.
	''' </summary>
	ReadOnly GensStatus_E() As String = New String(14) {"At Rest", "Preheat Time", "Fuel Output", "Cranking", "Crank Rest", "Safe Time", "Start Idle", "Start Warm Up", "Gens Waiting Load", "Gens Normal Running", "Cooling Time", "Stop Idle", "ETS Hold Time", "Wait Stop", "Failed to Stop"}

	''' <summary>
	''' Two labels, "1" and "2", at indices 0 and 1, so the text shown is the index plus one.
	''' </summary>
	ReadOnly StopIndex() As String = New String(1) {"1", "2"}
	'----------------------7100N-------------------------
	Public ReadOnly EngState7100_C() As String = New String(15) {"待机", "预热延时", "燃油输出", "起动延时", "起动间隔", "安全延时", "开机怠速", "高速暖机", "准备带载", "正常运行", "高速散热", "停机怠速", "得电停机", "等待停稳", "停机失败", "停稳后延时"}
	''' <summary>
	''' Traditional copy of the engine state labels, 16 entries. Indices 0 to 14 follow the same
	''' state order as GensStatus (for example, 9 is normal running in both), and index 15 adds a
	''' delay after the engine has stopped.
	''' </summary>
	Public ReadOnly EngState7100_TW() As String = New String(15) {"待機", "預熱延時", "燃油輸出", "起動延時", "起動間隔", "安全延時", "開機怠速", "高速暖機", "準備帶載", "正常運行", "高速散熱", "停機怠速", "得電停機", "等待停穩", "停機失敗", "停穩後延時"}
	''' <summary>
	''' English engine states. Index 12 reads ETS Hold and index 15 After Stop. Index 5 ends with a
	''' trailing space.
	''' </summary>
	Public ReadOnly EngState7100_E() As String = New String(15) {"Generator At Rest", "Pre-heating", "Fuel On", "Cranking", "Crank Rest", "Safety On ", "Start Idle", "Warming Up", "Waiting For Load", "Normal Running", "Cooling Down", "Stop Idle", "ETS Hold", "Wait For Stop", "Failed To Stop", "After Stop"}
	''' <summary>
	''' Public transfer switch states, 11 entries: load off (0), mains or generator closed (1, 2),
	''' opening and transfer delays (3, 4), closing delays (5, 6), waiting states (7 to 9), and
	''' switch OK (10).
	''' </summary>
	Public ReadOnly ATSState7100_C() As String = New String(10) {"负载断开", "市电合闸", "发电合闸", "分闸延时", "开关转换延时", "市电合闸延时", "发电合闸延时", "等待分闸", "等待发电合闸", "等待市电合闸", "正常"}
	''' <summary>
	''' Traditional copy of the 11 transfer-switch states, in the same order.
	''' </summary>
	Public ReadOnly ATSState7100_TW() As String = New String(10) {"負載斷開", "市電合閘", "發電合閘", "分閘延時", "開關轉換延時", "市電合閘延時", "發電合閘延時", "等待分閘", "等待發電合閘", "等待市電合閘", "正常"}
	''' <summary>
	''' English transfer states. Index 1 and index 5 end with a trailing space.
	''' </summary>
	Public ReadOnly ATSState7100_E() As String = New String(10) {"Load Off", "Mains Breaker Closed ", "Gens Breaker Closed", "Breaker Opening", "Transfer Rest", "Mains Closing ", "Gens Closing", "Wait For Breaker Open", "Wait Gens Close", "Wait Mains Close", "Switch OK"}
	''' <summary>
	''' Remote start states: index 0 is a dash placeholder, 1 is the start delay and 2 the stop
	''' delay.
	''' </summary>
	Public ReadOnly RemoteState7100_C() As String = New String(2) {"- - -", "开机延时", "停机延时"}
	Public ReadOnly RemoteState7100_TW() As String = New String(2) {"- - -", "開機延時", "停機延時"}
	''' <summary>
	''' English copy. Index 2 reads Return Delay for the stop delay.
	''' </summary>
	Public ReadOnly RemoteState7100_E() As String = New String(2) {"- - -", "Start Delay", "Return Delay"}
	''' <summary>
	''' Mains states: 0 normal, 1 normal-confirmation delay, 2 abnormal and 3 abnormal-confirmation
	''' delay. The even indices are settled states and the odd ones the delays leading to them.
	''' </summary>
	Public ReadOnly MainsState7100_C() As String = New String(3) {"市电正常", "市电正常延时", "市电异常", "市电异常延时"}
	Public ReadOnly MainsState7100_TW() As String = New String(3) {"市電正常", "市電正常延時", "市電異常", "市電異常延時"}
	''' <summary>
	''' English copy, from Mains OK at 0 to Abnormal Delay at 3.
	''' </summary>
	Public ReadOnly MainsState7100_E() As String = New String(3) {"Mains OK", "Normal Delay", "Mains Abnormal", "Abnormal Delay"}

	''' <summary>
	''' Public measurement names, 23 entries. 0 to 5 are the mains phase and line voltages and 6 the
	''' mains frequency. 7 to 13 repeat that pattern for the generator, so a generator item is its
	''' mains item plus 7; for example, mains UAB at 3 becomes generator UAB at 10. 14 to 16 are the
	''' phase currents, and 17 to 22 are temperature, pressure, fuel level, speed, battery voltage
	''' and active power.
	''' </summary>
	Public ReadOnly Display_Item_C() As String = New String(22) {"市电UA", "市电UB", "市电UC", "市电UAB", "市电UBC", "市电UCA", "市电频率", "发电UA", "发电UB", "发电UC", "发电UAB", "发电UBC", "发电UCA", "发电频率", "A相电流", "B相电流", "C相电流", "水温", "油压", "燃油位", "转速", "电池电压", "有功功率"}
	''' <summary>
	''' Traditional copy of the 23 measurements, with the same mains-then-generator order.
	''' </summary>
	Public ReadOnly Display_Item_TW() As String = New String(22) {"市電UA", "市電UB", "市電UC", "市電UAB", "市電UBC", "市電UCA", "市電頻率", "發電UA", "發電UB", "發電UC", "發電UAB", "發電UBC", "發電UCA", "發電頻率", "A相電流", "B相電流", "C相電流", "水溫", "油壓", "燃油位", "轉速", "電池電壓", "有功功率"}
	''' <summary>
	''' English measurement names, from Mains UA at 0 to Active Power at 22.
	''' </summary>
	Public ReadOnly Display_Item_E() As String = New String(22) {"Mains UA", "Mains UB", "Mains UC", "Mains UAB", "Mains UBC", "Mains UCA", "Mains Frequency", "Gen UA", "Gen UB", "Gen UC", "Gen UAB", "Gen UBC", "Gen UCA", "Gen Frequency", "Current A", "Current B", "Current C", "Temperature", "Pressure", "Fuel Level", "Engine Speed", "Battery Voltage", "Active Power"}
	''' <summary>
	''' Home page layout choice: index 0 shows four parameters and index 1 shows eight.
	''' </summary>
	ReadOnly Home_Display_Item_C() As String = New String(1) {"4参数", "8参数"}
	ReadOnly Home_Display_Item_TW() As String = New String(1) {"4參數", "8參數"}
	''' <summary>
	''' English copy, 4 Status Display then 8 Status Display.
	''' </summary>
	ReadOnly Home_Display_Item_E() As String = New String(1) {"4 Status Display", "8 Status Display"}
End Module
