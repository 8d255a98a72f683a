''' <summary>
''' Supplies the display labels for this controller: digital input functions, output functions, ATS
''' states, and pressure and temperature sensor curves. Each kind of label comes as three parallel
''' string arrays, in simplified Chinese (_C), traditional Chinese (_TW) and English (_E), where
''' each label's position matches the numeric code at its start. The input and output getters
''' rewrite a fixed set of mains-related entries in place, based on the last two characters of
''' ConName, and then return the array. So what a caller sees depends on the name at the time of the
''' read. Every getter returns the instance's own array, not a copy, so a caller's edits and each
''' getter's patches stay in that instance for later reads. The ATS, pressure and temperature tables
''' are returned unchanged.
''' </summary>
Public Class HGM96XX
    Inherits Controller

#Region "基本参数"
    ''' <summary>
    ''' Only its last two characters matter here: "10" or "20" switch the mains-related labels in
    ''' the input and output getters.
    ''' </summary>
    Dim _ConName As String

    ''' <summary>
    ''' Input function labels: 51 entries for codes 00 to 50. The entry at index i begins with i in
    ''' two digits, so a function code can be used directly as the index. Input_C rewrites indices
    ''' 15, 16, 39, 45 and 46 according to ConName.
    ''' </summary>
    Dim _Input_C() As String = {"00 用户自定义", "01 保留", "02 报警静音", "03 报警复位", "04 60Hz有效", "05 灯测试", "06 面板按键禁止", "07 保留", "08 怠速模式", "09 自动停机禁止", "10 自动开机禁止", "11 定时开机禁止", "12 保留", "13 发电合闸状态输入", "14 发电带载禁止", "15 市电合闸状态输入", "16 市电带载禁止", "17 自动模式输入", "18 自动模式禁止", "19 保留", "20 保留", "21 报警停机禁止", "22 仪表模式", "23 保留", "24 复位维护时间", "25 保留", "26 温度高停机输入", "27 油压低停机输入", "28 远程开机(带载)", "29 远程开机(不带载)", "30 手动开机输入", "31 保留", "32 保留", "33 模拟停机按键", "34 模拟手动按键", "35 保留", "36 模拟自动按键", "37 模拟起动按键", "38 模拟发电合分闸按键", "39 模拟市电合分闸按键", "40 保留", "41 保留", "42 保留", "43 保留", "44 保留", "45 模拟市电正常", "46 模拟市电异常", "47 选择性配置1有效", "48 选择性配置2有效", "49 选择性配置3有效", "50 保留"}
    ''' <summary>
    ''' Traditional Chinese counterpart of _Input_C, with the same 51 positions. Input_TW patches
    ''' the same five indices, so any change to order or length must be made in all three input
    ''' tables and their getters.
    ''' </summary>
    Dim _Input_TW() As String = {"00 用戶自定義", "01 保留", "02 報警靜音", "03 報警複位", "04 60Hz有效", "05 燈測試", "06 面板按鍵禁止", "07 保留", "08 怠速模式", "09 自動停機禁止", "10 自動開機禁止", "11 定時開機禁止", "12 保留", "13 發電合閘狀態輸入", "14 發電帶載禁止", "15 市電合閘狀態輸入", "16 市電帶載禁止", "17 自動模式輸入", "18 自動模式禁止", "19 保留", "20 保留", "21 報警停機禁止", "22 儀錶模式", "23 保留", "24 複位維護時間", "25 保留", "26 溫度高停機輸入", "27 油壓低停機輸入", "28 遠程開機(帶載)", "29 遠程開機(不帶載)", "30 手動開機輸入", "31 保留", "32 保留", "33 模擬停機按鍵", "34 模擬手動按鍵", "35 保留", "36 模擬自動按鍵", "37 模擬起動按鍵", "38 模擬發電合分閘按鍵", "39 模擬市電合分閘按鍵", "40 保留", "41 保留", "42 保留", "43 保留", "44 保留", "45 模擬市電正常", "46 模擬市電异常", "47 選擇性配置1有效", "48 選擇性配置2有效", "49 選擇性配置3有效", "50 保留"}
    ''' <summary>
    ''' The English counterpart shows what each code means. For example, index 15 is "Mains Closed
    ''' Auxiliary", one of the five positions that Input_E turns into "Reserved" for a name ending
    ''' in "10".
    ''' </summary>
    Dim _Input_E() As String = {"00 User Configured", "01 Reserved", "02 Alarm Mute", "03 Alarm Reset ", "04 60Hz Active", "05 Lamp Test", "06 Panel Lock", "07 Reserved", "08 Idle Speed Active", "09 Auto Stop Inhibit", "10 Auto Start Inhibit", "11 Scheduled Run Inhibit", "12 Reserved", "13 Generator Closed Auxiliary", "14 Generator Load Inhibit", "15 Mains Closed Auxiliary", "16 Mains Load Inhibit", "17 Auto Mode Lock", "18 Auto Mode Inhibit", "19 Reserved", "20 Reserved", "21 Alarm Stop Inhibit", "22 Aux Instrument Mode", "23 Reserved", "24 Reset Maintenance Alarm", "25 Reserved", "26 High Temperatue Shutdown", "27 Low Oil Pressure Shutdown", "28 Remote Start On Load", "29 Remote Start Off Load", "30 Manual Start Auxiliary", "31 Reserved", "32 Reserved", "33 Simulate Stop Button", "34 Simulate Manual Button", "35 Reserved", "36 Simulate Auto Button", "37 Simulate Start Button", "38 Simulate Generator Load Button", "39 Simulate Mains Load Button", "40 Reserved", "41 Reserved", "42 Reserved", "43 Reserved", "44 Reserved", "45 Auxiliary Mains OK", "46 Auxiliary Mains Fail", "47 Alternative Configuration 1", "48 Alternative Configuration 2", "49 Alternative Configuration 3", "50 Reserved"}

    ''' <summary>
    ''' Output function labels: 240 entries for codes 000 to 239, each with a three-digit prefix
    ''' equal to its index. Output_C switches indices 31, 46, 125 to 131 and 235 between their mains
    ''' functions and the reserved label.
    ''' </summary>
    Dim _Output_C() As String = {"000 未使用", "001 自定义时间段输出1", "002 自定义时间段输出2", "003 自定义时间段输出3", "004 自定义时间段输出4", "005 自定义时间段输出5", "006 自定义时间段输出6", "007 自定义组合输出1", "008 自定义组合输出2", "009 自定义组合输出3", "010 自定义组合输出4", "011 自定义组合输出5", "012 自定义组合输出6", "013 保留", "014 保留", "015 保留", "016 保留", "017 风门控制", "018 音响报警", "019 百叶窗控制", "020 燃油泵控制", "021 加热器控制", "022 冷却器控制", "023 预供油输出", "024 发电机充磁输出", "025 机油预润滑输出", "026 遥控输出", "027 GSM电源", "028 保留", "029 发电合闸输出", "030 发电分闸输出", "031 市电合闸输出", "032 保留", "033 起动继电器输出", "034 燃油继电器输出", "035 怠速控制", "036 升速输出", "037 降速输出", "038 得电停机控制", "039 脉冲降速输出", "040 ECU停机", "041 ECU电源", "042 脉冲升速输出", "043 起动成功输出", "044 发电正常输出", "045 发电允许带载", "046 市电正常输出", "047 保留", "048 公共报警", "049 公共跳闸停机报警", "050 公共停机报警", "051 公共跳闸不停机报警", "052 公共警告报警", "053 保留", "054 电池电压过高", "055 电池电压过低", "056 充电失败", "057 保留", "058 保留", "059 保留", "060 ECU警告报警", "061 ECU停机报警", "062 ECU通讯失败", "063 保留", "064 保留", "065 保留", "066 保留", "067 保留", "068 保留", "069 输入口1有效", "070 输入口2有效", "071 输入口3有效", "072 输入口4有效", "073 输入口5有效", "074 输入口6有效", "075 输入口7有效", "076 输入口8有效", "077 保留", "078 保留", "079 保留", "080 保留", "081 保留", "082 保留", "083 保留", "084 保留", "085 保留", "086 保留", "087 保留", "088 保留", "089 保留", "090 保留", "091 保留", "092 保留", "093 保留", "094 保留", "095 保留", "096 保留", "097 保留", "098 保留", "099 紧急停机报警", "100 起动失败报警", "101 停机失败警告", "102 欠速警告", "103 欠速停机", "104 超速警告", "105 超速停机报警", "106 保留", "107 保留", "108 保留", "109 发电过频警告", "110 发电过频停机", "111 发电过压警告", "112 发电过压停机", "113 发电欠频警告", "114 发电欠频停机", "115 发电欠压警告", "116 发电欠压停机", "117 发电缺相", "118 发电逆相序", "119 保留", "120 过功率报警", "121 保留", "122 逆功率", "123 过流报警", "124 保留", "125 无市电", "126 市电过频", "127 市电过压", "128 市电欠频", "129 市电欠压", "130 市电相序错误", "131 市电缺相", "132 保留", "133 保留", "134 保留", "135 保留", "136 保留", "137 保留", "138 保留", "139 温度高警告", "140 温度低警告", "141 温度高停机报警", "142 保留", "143 油压低警告", "144 油压低停机", "145 油压传感器开路", "146 保留", "147 低燃油位", "148 保留", "149 保留", "150 可编程传感器1高警告", "151 可编程传感器1低警告", "152 可编程传感器1高停机", "153 可编程传感器1低停机", "154 可编程传感器2高警告", "155 可编程传感器2低警告", "156 可编程传感器2高停机", "157 可编程传感器2低停机", "158 保留", "159 保留", "160 保留", "161 保留", "162 保留", "163 保留", "164 保留", "165 保留", "166 保留", "167 保留", "168 保留", "169 保留", "170 保留", "171 保留", "172 保留", "173 保留", "174 保留", "175 保留", "176 保留", "177 保留", "178 保留", "179 保留", "180 保留", "181 保留", "182 保留", "183 保留", "184 保留", "185 保留", "186 保留", "187 保留", "188 保留", "189 保留", "190 保留", "191 保留", "192 保留", "193 保留", "194 保留", "195 保留", "196 保留", "197 保留", "198 保留", "199 保留", "200 保留", "201 保留", "202 保留", "203 保留", "204 保留", "205 保留", "206 保留", "207 保留", "208 保留", "209 保留", "210 保留", "211 保留", "212 保留", "213 保留", "214 保留", "215 保留", "216 保留", "217 保留", "218 保留", "219 保留", "220 保留", "221 保留", "222 保留", "223 保留", "224 保留", "225 保留", "226 保留", "227 保留", "228 保留", "229 保留", "230 系统在停机模式", "231 系统在手动模式", "232 保留", "233 系统在自动模式", "234 发电带载", "235 市电带载", "236 保留", "237 保留", "238 保留", "239 保留"}
    ''' <summary>
    ''' Traditional Chinese counterpart with the same 240 positions. Output_TW patches the same ten
    ''' indices, so the tables must stay aligned entry for entry.
    ''' </summary>
    Dim _Output_TW() As String = {"000 未使用", "001 自定義時間段輸出1", "002 自定義時間段輸出2", "003 自定義時間段輸出3", "004 自定義時間段輸出4", "005 自定義時間段輸出5", "006 自定義時間段輸出6", "007 自定義組合輸出1", "008 自定義組合輸出2", "009 自定義組合輸出3", "010 自定義組合輸出4", "011 自定義組合輸出5", "012 自定義組合輸出6", "013 保留", "014 保留", "015 保留", "016 保留", "017 風門控制", "018 音響報警", "019 百葉窗控制", "020 燃油泵控制", "021 加熱器控制", "022 冷却器控制", "023 預供油輸出", "024 發電機充磁輸出", "025 機油預潤滑輸出", "026 遙控輸出", "027 GSM電源", "028 保留", "029 發電合閘輸出", "030 發電分閘輸出", "031 市電合閘輸出", "032 保留", "033 起動繼電器輸出", "034 燃油繼電器輸出", "035 怠速控制", "036 升速輸出", "037 降速輸出", "038 得電停機控制", "039 脉衝降速輸出", "040 ECU停機", "041 ECU電源", "042 脉衝升速輸出", "043 起動成功輸出", "044 發電正常輸出", "045 發電允許帶載", "046 市電正常輸出", "047 保留", "048 公共報警", "049 公共跳閘停機報警", "050 公共停機報警", "051 公共跳閘不停機報警", "052 公共警告報警", "053 保留", "054 電池電壓過高", "055 電池電壓過低", "056 充電失敗", "057 保留", "058 保留", "059 保留", "060 ECU警告報警", "061 ECU停機報警", "062 ECU通訊失敗", "063 保留", "064 保留", "065 保留", "066 保留", "067 保留", "068 保留", "069 輸入口1有效", "070 輸入口2有效", "071 輸入口3有效", "072 輸入口4有效", "073 輸入口5有效", "074 輸入口6有效", "075 輸入口7有效", "076 輸入口8有效", "077 保留", "078 保留", "079 保留", "080 保留", "081 保留", "082 保留", "083 保留", "084 保留", "085 保留", "086 保留", "087 保留", "088 保留", "089 保留", "090 保留", "091 保留", "092 保留", "093 保留", "094 保留", "095 保留", "096 保留", "097 保留", "098 保留", "099 緊急停機報警", "100 起動失敗報警", "101 停機失敗警告", "102 欠速警告", "103 欠速停機", "104 超速警告", "105 超速停機報警", "106 保留", "107 保留", "108 保留", "109 發電過頻警告", "110 發電過頻停機", "111 發電過壓警告", "112 發電過壓停機", "113 發電欠頻警告", "114 發電欠頻停機", "115 發電欠壓警告", "116 發電欠壓停機", "117 發電缺相", "118 發電逆相序", "119 保留", "120 過功率報警", "121 保留", "122 逆功率", "123 過流報警", "124 保留", "125 無市電", "126 市電過頻", "127 市電過壓", "128 市電欠頻", "129 市電欠壓", "130 市電相序錯誤", "131 市電缺相", "132 保留", "133 保留", "134 保留", "135 保留", "136 保留", "137 保留", "138 保留", "139 溫度高警告", "140 溫度低警告", "141 溫度高停機報警", "142 保留", "143 油壓低警告", "144 油壓低停機", "145 油壓傳感器開路", "146 保留", "147 低燃油位", "148 保留", "149 保留", "150 可編程傳感器1高警告", "151 可編程傳感器1低警告", "152 可編程傳感器1高停機", "153 可編程傳感器1低停機", "154 可編程傳感器2高警告", "155 可編程傳感器2低警告", "156 可編程傳感器2高停機", "157 可編程傳感器2低停機", "158 保留", "159 保留", "160 保留", "161 保留", "162 保留", "163 保留", "164 保留", "165 保留", "166 保留", "167 保留", "168 保留", "169 保留", "170 保留", "171 保留", "172 保留", "173 保留", "174 保留", "175 保留", "176 保留", "177 保留", "178 保留", "179 保留", "180 保留", "181 保留", "182 保留", "183 保留", "184 保留", "185 保留", "186 保留", "187 保留", "188 保留", "189 保留", "190 保留", "191 保留", "192 保留", "193 保留", "194 保留", "195 保留", "196 保留", "197 保留", "198 保留", "199 保留", "200 保留", "201 保留", "202 保留", "203 保留", "204 保留", "205 保留", "206 保留", "207 保留", "208 保留", "209 保留", "210 保留", "211 保留", "212 保留", "213 保留", "214 保留", "215 保留", "216 保留", "217 保留", "218 保留", "219 保留", "220 保留", "221 保留", "222 保留", "223 保留", "224 保留", "225 保留", "226 保留", "227 保留", "228 保留", "229 保留", "230 系統在停機模式", "231 系統在手動模式", "232 保留", "233 系統在自動模式", "234 發電帶載", "235 市電帶載", "236 保留", "237 保留", "238 保留", "239 保留"}
    ''' <summary>
    ''' The English output table gives the meaning of the patched codes, e.g. 031 "Close Mains
    ''' Output", 125 "Mains Inactive" and 235 "Mains Load".
    ''' </summary>
    Dim _Output_E() As String = {"000 Not Used", "001 Custom Period 1", "002 Custom Period 2", "003 Custom Period 3", "004 Custom Period 4", "005 Custom Period 5", "006 Custom Period 6", "007 Custom Combined 1", "008 Custom Combined 2", "009 Custom Combined 3", "010 Custom Combined 4", "011 Custom Combined 5", "012 Custom Combined 6", "013 Reserved", "014 Reserved", "015 Reserved", "016 Reserved", "017 Air Flap Control", "018 Audible Alarm", "019 Louver Control", "020 Fuel Pump Control", "021 Heater Control", "022 Cooler Control", "023 Oil Pre-supply", "024 Generator Excite", "025 Pre-lubricate", "026 Remote Control Output", "027 GSM Power Supply", "028 Reserved", "029 Close Gen Output", "030 Open Gen Output", "031 Close Mains Output", "032 Reserved", "033 Start Relay", "034 Fuel Relay", "035 Idle Control", "036 Speed Raise Relay", "037 Speed Drop Relay", "038 Energise to Stop", "039 Speed Drop Pulse", "040 ECU Stop", "041 ECU Power Supply", "042 Speed Raise Pulse", "043 Crank Success", "044 Generator OK", "045 Generator Load Available", "046 Mains Ok", "047 Reserved", "048 Common Alarm", "049 Common Trip and Stop", "050 Common Shutdown", "051 Common Trip", "052 Common Warning", "053 Reserved", "054 Battery Over Voltage", "055 Battery Under Voltage", "056 Charge Alternator Failure", "057 Reserved", "058 Reserved", "059 Reserved", "060 ECU Warning", "061 ECU Shutdown", "062 ECU Communication Failure", "063 Reserved", "064 Reserved", "065 Reserved", "066 Reserved", "067 Reserved", "068 Reserved", "069 Digital Input 1 Active", "070 Digital Input 2 Active", "071 Digital Input 3 Active", "072 Digital Input 4 Active", "073 Digital Input 5 Active", "074 Digital Input 6 Active", "075 Digital Input 7 Active", "076 Digital Input 8 Active", "077 Reserved", "078 Reserved", "079 Reserved", "080 Reserved", "081 Reserved", "082 Reserved", "083 Reserved", "084 Reserved", "085 Reserved", "086 Reserved", "087 Reserved", "088 Reserved", "089 Reserved", "090 Reserved", "091 Reserved", "092 Reserved", "093 Reserved", "094 Reserved", "095 Reserved", "096 Reserved", "097 Reserved", "098 Reserved", "099 Emergency Stop", "100 Fail to Start", "101 Fail to Stop", "102 Under Speed Warning", "103 Under Speed Shutdown", "104 Over Speed Warning", "105 Over Speed Shutdown", "106 Reserved", "107 Reserved", "108 Reserved", "109 Gen Over Freq Warning", "110 Gen Over Freq Shutdown", "111 Gen Over Volt Warning", "112 Gen Over Volt Shutdown", "113 Gen Under Freq Warning", "114 Gen Under Freq Shutdown", "115 Gen Under Volt Warn", "116 Gen Under Volt Shutdown", "117 Gen Loss of Phase", "118 Gen Reverse Phase", "119 Reserved", "120 Over Power Alarm", "121 Reserved", "122 Generator Reverse Power", "123 Over Current Alarm", "124 Reserved", "125 Mains Inactive", "126 Mains Over Freq", "127 Mains Over Volt", "128 Mains Under Freq", "129 Mains Under Volt", "130 Phase Sequence Wrong", "131 Mains Loss of Phase", "132 Reserved", "133 Reserved", "134 Reserved", "135 Reserved", "136 Reserved", "137 Reserved", "138 Reserved", "139 High Temperature Warning", "140 Low Temperature Warning", "141 High Temperature Shutdown", "142 Reserved", "143 Low Oil Pressure Warning", "144 Low Oil Pressure Shutdown", "145 Oil Pressure Open Circuit", "146 Reserved", "147 Low Fuel Level", "148 Reserved", "149 Reserved", "150 Flexible Sensor 1 High Warn", "151 Flexible Sensor 1 Low Warn", "152 Flexible Sensor 1 High Shutdown", "153 Flexible Sensor 1 Low Shutdown", "154 Flexible Sensor 2 High Warn", "155 Flexible Sensor 2 Low Warn", "156 Flexible Sensor 2 High Shutdown", "157 Flexible Sensor 2 Low Shutdown", "158 Reserved", "159 Reserved", "160 Reserved", "161 Reserved", "162 Reserved", "163 Reserved", "164 Reserved", "165 Reserved", "166 Reserved", "167 Reserved", "168 Reserved", "169 Reserved", "170 Reserved", "171 Reserved", "172 Reserved", "173 Reserved", "174 Reserved", "175 Reserved", "176 Reserved", "177 Reserved", "178 Reserved", "179 Reserved", "180 Reserved", "181 Reserved", "182 Reserved", "183 Reserved", "184 Reserved", "185 Reserved", "186 Reserved", "187 Reserved", "188 Reserved", "189 Reserved", "190 Reserved", "191 Reserved", "192 Reserved", "193 Reserved", "194 Reserved", "195 Reserved", "196 Reserved", "197 Reserved", "198 Reserved", "199 Reserved", "200 Reserved", "201 Reserved", "202 Reserved", "203 Reserved", "204 Reserved", "205 Reserved", "206 Reserved", "207 Reserved", "208 Reserved", "209 Reserved", "210 Reserved", "211 Reserved", "212 Reserved", "213 Reserved", "214 Reserved", "215 Reserved", "216 Reserved", "217 Reserved", "218 Reserved", "219 Reserved", "220 Reserved", "221 Reserved", "222 Reserved", "223 Reserved", "224 Reserved", "225 Reserved", "226 Reserved", "227 Reserved", "228 Reserved", "229 Reserved", "230 Stop Mode", "231 Manual Mode", "232 Reserved", "233 Auto Mode", "234 Generator Load", "235 Mains Load", "236 Reserved", "237 Reserved", "238 Reserved", "239 Reserved"}

    ''' <summary>
    ''' ATS state labels: 11 entries with no numeric prefix, so only the position carries the state
    ''' code. The _TW and _E tables must keep the same order.
    ''' </summary>
    Dim _ATSState_C() As String = {"负载断开", "市电带载", "发电带载", "分闸", "开关转换", "市电合闸", "发电合闸", "等待分闸", "等待发电合闸", "等待市电合闸", "正常"}
    Dim _ATSState_TW() As String = {"負載斷開", "市電帶載", "發電帶載", "分閘", "開關轉換", "市電合閘", "發電合閘", "等待分閘", "等待發電合閘", "等待市電合閘", "正常"}
    ''' <summary>
    ''' The English states show the meaning of each position, e.g. index 1 "Mains Load" and index 10
    ''' "Normal". Unlike the input and output tables, no ConName suffix changes these.
    ''' </summary>
    Dim _ATSState_E() As String = {"Close Load", "Mains Load", "Gen Load", "Breaker Opening", "Transfer Rest", "Mains Breaker Closed", "Gen Breaker Closed", "Wait Opening", "Wait Gen Close", "Wait Mains Close", "Normal"}

    ''' <summary>
    ''' Pressure sensor curve choices: 16 entries coded 00 to 15. Per the English table, 00 means
    ''' not used, 01 and 02 are user-configured resistance and 4-20mA curves, and 10 to 15 are
    ''' reserved.
    ''' </summary>
    Dim _Pressure_C() As String = {"00 不使用", "01 自定义电阻曲线", "02 自定义4-20mA曲线", "03 VDO 10Bar", "04 CURTIS", "05 VOLVO-EC", "06 DATCON 10Bar", "07 SGX", "08 SGD", "09 SGH", "10 保留", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留"}
    Dim _Pressure_TW() As String = {"00 不使用", "01 自定義電阻曲綫", "02 自定義4-20mA曲綫", "03 VDO 10Bar", "04 CURTIS", "05 VOLVO-EC", "06 DATCON 10Bar", "07 SGX", "08 SGD", "09 SGH", "10 保留", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留"}
    Dim _Pressure_E() As String = {"00 Not Used", "01 User Configured(Resistance)", "02 User Configured(4-20mA)", "03 VDO 10Bar", "04 CURTIS", "05 VOLVO-EC", "06 DATCON 10Bar", "07 SGX", "08 SGD", "09 SGH", "10 Reserved", "11 Reserved", "12 Reserved", "13 Reserved", "14 Reserved", "15 Reserved"}

    ''' <summary>
    ''' Temperature sensor curves use the same 16-slot layout as the pressure tables. They differ at
    ''' index 10, which is PT100 here but reserved for pressure, and at 03 and 06, which lack the
    ''' 10Bar suffix.
    ''' </summary>
    Dim _Temperature_C() As String = {"00 不使用", "01 自定义电阻曲线", "02 自定义4-20mA曲线", "03 VDO", "04 CURTIS", "05 VOLVO-EC", "06 DATCON", "07 SGX", "08 SGD", "09 SGH", "10 PT100", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留"}
    Dim _Temperature_TW() As String = {"00 不使用", "01 自定義電阻曲綫", "02 自定義4-20mA曲綫", "03 VDO", "04 CURTIS", "05 VOLVO-EC", "06 DATCON", "07 SGX", "08 SGD", "09 SGH", "10 PT100", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留"}
    Dim _Temperature_E() As String = {"00 Not Used", "01 User Configured(Resistance)", "02 User Configured(4-20mA)", "03 VDO", "04 CURTIS", "05 VOLVO-EC", "06 DATCON", "07 SGX", "08 SGD", "09 SGH", "10 PT100", "11 Reserved", "12 Reserved", "13 Reserved", "14 Reserved", "15 Reserved"}

    ''' <summary>
    ''' Leaves _ConName as Nothing. Input_C, Input_TW, Input_E, Output_C and Output_TW call EndsWith
    ''' on it directly, so ConName must be set before those are read; only Output_E substitutes a
    ''' value for Nothing.
    ''' </summary>
    Public Sub New()

    End Sub

    ''' <summary>
    ''' Stores the model name whose suffix selects the label variant. Nothing else needs setting up,
    ''' because every table is filled by its field initializer.
    ''' </summary>
    Public Sub New(ByVal strName As String)
        _ConName = strName
    End Sub
    ''' <summary>
    ''' Changing the name does not touch any table. The new variant takes effect only when each
    ''' input or output getter is next read and patches its own array.
    ''' </summary>
    Public Overrides Property ConName() As String
        Get
            Return _ConName
        End Get
        Set(ByVal value As String)
            _ConName = value
        End Set
    End Property
    ''' <summary>
    ''' Rewrites the five mains-related input entries on every read, so the result follows the
    ''' current ConName even if the name changed since the last read.
    ''' </summary>
    Public Overrides ReadOnly Property Input_C() As String()
        Get
            ' Any name ending in "10" counts, e.g. "X110" also takes this branch, and the five
            ' codes read as reserved. Every other name, including one ending in "20", falls to the
            ' Else and gets the mains labels back.
            If _ConName.EndsWith("10") Then
                _Input_C(15) = "15 保留"
                _Input_C(16) = "16 保留"
                _Input_C(39) = "39 保留"
                _Input_C(45) = "45 保留"
                _Input_C(46) = "46 保留"
            Else
                ' Restoring these values is what undoes an earlier "10" read on the same instance,
                ' since the array persists between calls.
                _Input_C(15) = "15 市电合闸状态输入"
                _Input_C(16) = "16 市电带载禁止"
                _Input_C(39) = "39 模拟市电合分闸按键"
                _Input_C(45) = "45 模拟市电正常"
                _Input_C(46) = "46 模拟市电异常"
            End If
            ' Returns the field itself. A caller that edits the array edits this instance's table,
            ' and the next read overwrites only the five patched positions.
            Return _Input_C
        End Get
    End Property
    ''' <summary>
    ''' Same rule as Input_C, applied to the traditional Chinese table. Each getter patches only its
    ''' own array, so each one reflects ConName as it was when that getter was last read.
    ''' </summary>
    Public Overrides ReadOnly Property Input_TW() As String()
        Get
            If _ConName.EndsWith("10") Then
                _Input_TW(15) = "15 保留"
                _Input_TW(16) = "16 保留"
                _Input_TW(39) = "39 保留"
                _Input_TW(45) = "45 保留"
                _Input_TW(46) = "46 保留"
            Else
                _Input_TW(15) = "15 市電合閘狀態輸入"
                _Input_TW(16) = "16 市電帶載禁止"
                _Input_TW(39) = "39 模擬市電合分閘按鍵"
                _Input_TW(45) = "45 模擬市電正常"
                _Input_TW(46) = "46 模擬市電异常"
            End If
            Return _Input_TW
        End Get
    End Property
    ''' <summary>
    ''' English form of the same switch. For a name such as "A10", indices 15, 16, 39, 45 and 46
    ''' read "Reserved"; for "A20" or "A30", they read their mains functions.
    ''' </summary>
    Public Overrides ReadOnly Property Input_E() As String()
        Get
            If _ConName.EndsWith("10") Then
                _Input_E(15) = "15 Reserved"
                _Input_E(16) = "16 Reserved"
                _Input_E(39) = "39 Reserved"
                _Input_E(45) = "45 Reserved"
                _Input_E(46) = "46 Reserved"
            Else
                _Input_E(15) = "15 Mains Closed Auxiliary"
                _Input_E(16) = "16 Mains Load Inhibit"
                _Input_E(39) = "39 Simulate Mains Load Button"
                _Input_E(45) = "45 Auxiliary Mains OK"
                _Input_E(46) = "46 Auxiliary Mains Fail"
            End If
            Return _Input_E
        End Get
    End Property
    ''' <summary>
    ''' Switches ten output codes (31, 46, 125 to 131 and 235) by suffix. Unlike the input getters,
    ''' it has three outcomes instead of two.
    ''' </summary>
    Public Overrides ReadOnly Property Output_C() As String()
        Get
            ' A name cannot end in both "20" and "10", so the order of the two tests does not
            ' change the outcome.
            If _ConName.EndsWith("20") Then
                _Output_C(31) = "031 市电合闸输出"
                _Output_C(46) = "046 市电正常输出"
                _Output_C(125) = "125 无市电"
                _Output_C(126) = "126 市电过频"
                _Output_C(127) = "127 市电过压"
                _Output_C(128) = "128 市电欠频"
                _Output_C(129) = "129 市电欠压"
                _Output_C(130) = "130 市电相序错误"
                _Output_C(131) = "131 市电缺相"
                _Output_C(235) = "235 市电带载"
            ElseIf _ConName.EndsWith("10") Then
                _Output_C(31) = "031 保留"
                _Output_C(46) = "046 保留"
                _Output_C(125) = "125 保留"
                _Output_C(126) = "126 保留"
                _Output_C(127) = "127 保留"
                _Output_C(128) = "128 保留"
                _Output_C(129) = "129 保留"
                _Output_C(130) = "130 保留"
                _Output_C(131) = "131 保留"
                _Output_C(235) = "235 保留"
            End If
            ' The same array object is returned on every call, so two readers of one instance
            ' share the result of whichever patch ran last.
            Return _Output_C
        End Get
    End Property
    ''' <summary>
    ''' Traditional Chinese form with the same three cases as Output_C. Adding or moving a
    ''' mains-related code means changing the same indices here, in Output_C and in Output_E.
    ''' </summary>
    Public Overrides ReadOnly Property Output_TW() As String()
        Get
            If _ConName.EndsWith("20") Then
                _Output_TW(31) = "031 市電合閘輸出"
                _Output_TW(46) = "046 市電正常輸出"
                _Output_TW(125) = "125 無市電"
                _Output_TW(126) = "126 市電過頻"
                _Output_TW(127) = "127 市電過壓"
                _Output_TW(128) = "128 市電欠頻"
                _Output_TW(129) = "129 市電欠壓"
                _Output_TW(130) = "130 市電相序錯誤"
                _Output_TW(131) = "131 市電缺相"
                _Output_TW(235) = "235 市電帶載"
            ElseIf _ConName.EndsWith("10") Then
                _Output_TW(31) = "031 保留"
                _Output_TW(46) = "046 保留"
                _Output_TW(125) = "125 保留"
                _Output_TW(126) = "126 保留"
                _Output_TW(127) = "127 保留"
                _Output_TW(128) = "128 保留"
                _Output_TW(129) = "129 保留"
                _Output_TW(130) = "130 保留"
                _Output_TW(131) = "131 保留"
                _Output_TW(235) = "235 保留"
            End If
            Return _Output_TW
        End Get
    End Property
    ''' <summary>
    ''' Like Output_C, this getter keys on ConName; only while ConName is Nothing does it use
    ''' Define.InitValue(0). A suffix other than "20" or "10" again leaves the array as it was.
    ''' </summary>
    Public Overrides ReadOnly Property Output_E() As String()
        Get
            ' Both suffix tests below read this local variable. The Nothing case is settled once,
            ' and EndsWith is never called on a null name in this getter.
            Dim strVariant As String = If(_ConName, Define.InitValue(0))
            ' A "20" name is the only path that restores these ten mains labels after an earlier
            ' "10" read on this instance.
            If strVariant.EndsWith("20") Then
                _Output_E(31) = "031 Close Mains Output"
                _Output_E(46) = "046 Mains Ok"
                _Output_E(125) = "125 Mains Inactive"
                _Output_E(126) = "126 Mains Over Freq"
                _Output_E(127) = "127 Mains Over Volt"
                _Output_E(128) = "128 Mains Under Freq"
                _Output_E(129) = "129 Mains Under Volt"
                _Output_E(130) = "130 Phase Sequence Wrong"
                _Output_E(131) = "131 Mains Loss of Phase"
                _Output_E(235) = "235 Mains load"
            ElseIf strVariant.EndsWith("10") Then
                _Output_E(31) = "031 Reserved"
                _Output_E(46) = "046 Reserved"
                _Output_E(125) = "125 Reserved"
                _Output_E(126) = "126 Reserved"
                _Output_E(127) = "127 Reserved"
                _Output_E(128) = "128 Reserved"
                _Output_E(129) = "129 Reserved"
                _Output_E(130) = "130 Reserved"
                _Output_E(131) = "131 Reserved"
                _Output_E(235) = "235 Reserved"
            End If
            ' Returns the field, so changes made here persist in the instance for later reads of
            ' Output_E.
            Return _Output_E
        End Get
    End Property

    ''' <summary>
    ''' The ATS, pressure and temperature getters ignore ConName and return the same field array on
    ''' every call.
    ''' </summary>
    Public Overrides ReadOnly Property ATSState_C() As String()
        Get
            Return _ATSState_C
        End Get
    End Property

    ''' <summary>
    ''' The traditional Chinese ATS table must keep the same 11 positions as ATSState_C, because the
    ''' position is the only code.
    ''' </summary>
    Public Overrides ReadOnly Property ATSState_TW() As String()
        Get
            Return _ATSState_TW
        End Get
    End Property

    ''' <summary>
    ''' Returns the English ATS table unchanged. Its order defines the meaning of each state index
    ''' for all three languages.
    ''' </summary>
    Public Overrides ReadOnly Property ATSState_E() As String()
        Get
            Return _ATSState_E
        End Get
    End Property

    ''' <summary>
    ''' Returns the 16-entry pressure curve table as is. The value at each index is fixed for every
    ''' variant name.
    ''' </summary>
    Public Overrides ReadOnly Property Pressure_C() As String()
        Get
            Return _Pressure_C
        End Get
    End Property

    ''' <summary>
    ''' Traditional Chinese pressure curves, aligned index for index with Pressure_C.
    ''' </summary>
    Public Overrides ReadOnly Property Pressure_TW() As String()
        Get
            Return _Pressure_TW
        End Get
    End Property

    ''' <summary>
    ''' English pressure curves with the same 16 positions, unaffected by ConName.
    ''' </summary>
    Public Overrides ReadOnly Property Pressure_E() As String()
        Get
            Return _Pressure_E
        End Get
    End Property

    ''' <summary>
    ''' Returns the temperature curve table unchanged, whatever suffix ConName has.
    ''' </summary>
    Public Overrides ReadOnly Property Temperature_C() As String()
        Get
            Return _Temperature_C
        End Get
    End Property

    ''' <summary>
    ''' Traditional Chinese temperature curves, aligned with Temperature_C, including PT100 at index
    ''' 10.
    ''' </summary>
    Public Overrides ReadOnly Property Temperature_TW() As String()
        Get
            Return _Temperature_TW
        End Get
    End Property

    ''' <summary>
    ''' English temperature curves. Like every table from ATS onward, they return the shared field
    ''' array and need no name set first.
    ''' </summary>
    Public Overrides ReadOnly Property Temperature_E() As String()
        Get
            Return _Temperature_E
        End Get
    End Property

#End Region

End Class
