''' <summary>
''' Option lists of the HGM9500N output pages; the output functions are those of the sibling
''' HGM9800N (10 list for HGM9510N, 20 list for HGM9520N).
''' </summary>
Friend Module ParaSet_9500N
    ''' <summary>
    ''' Two choices, index 0 for a normally open output and 1 for a normally closed one. The _TW and
    ''' _E arrays keep the same order. A combo box filled from any of the three therefore returns
    ''' the same SelectedIndex for the same choice. That index, not the shown text, is what stays
    ''' the same when the language changes, so any stored setting should go by position.
    ''' </summary>
    Public OutputType_C() As String = {"常开输出", "常闭输出"}
    ''' <summary>
    ''' The same two choices in Traditional Chinese, at the same positions as OutputType_C. Position
    ''' 0 is normally open and position 1 is normally closed.
    ''' </summary>
    Public OutputType_TW() As String = {"常開輸出", "常閉輸出"}
    ''' <summary>
    ''' English labels at the same two positions. They are shortened to "Open" and "Close", so the
    ''' wording differs from the Chinese text while the index meaning stays the same.
    ''' </summary>
    Public OutputType_E() As String = {"Open", "Close"}
    ''' <summary>
    ''' Two choices for when the contact closes. Index 0 closes while the assigned function is
    ''' inactive, and index 1 closes while it is active. As with OutputType_C, the three language
    ''' arrays share positions, so the index is the value to carry between them.
    ''' </summary>
    Public Av_C() As String = {"无效时闭合", "有效时闭合"}
    ''' <summary>
    ''' Traditional Chinese text for the same two positions as Av_C: 0 closes when inactive, 1
    ''' closes when active.
    ''' </summary>
    Public Av_TW() As String = {"無效時閉合", "有效時閉合"}
    ''' <summary>
    ''' English labels "Invalid" and "Valid" at positions 0 and 1. They are shorter than the Chinese
    ''' text, but the positions mean the same.
    ''' </summary>
    Public Av_E() As String = {"Invalid", "Valid"}
    ''' <summary>
    ''' Output functions of the 10 list, 300 entries at positions 0 to 299. Each text begins with
    ''' the number of its own position, so SelectedIndex 43 shows "43 起动成功输出" and the index equals
    ''' the function number. Unlike the 20 list, the mains entries hold 未使用 at 31, 32, 46, 125 to
    ''' 131 and 235. Entries 240 to 279 are PLC Flag 1 to 40, so flag k sits at 239 + k; flag 1 is
    ''' 240 and flag 40 is 279.
    ''' </summary>
    Public Output_10_C() As String = {"0 未使用", "1 自定义时间段输出1", "2 自定义时间段输出2", "3 自定义时间段输出3", "4 自定义时间段输出4", "5 自定义时间段输出5", "6 自定义时间段输出6", "7 自定义组合输出1", "8 自定义组合输出2", "9 自定义组合输出3", "10 自定义组合输出4", "11 自定义组合输出5", "12 自定义组合输出6", "13 保留", "14 保留", "15 燃气加浓控制", "16 燃气点火控制", "17 风门控制", "18 音响报警", "19 百叶窗控制", "20 燃油泵控制", "21 加热器控制", "22 冷却器控制", "23 预供燃油输出", "24 发电机充磁输出", "25 机油预润滑输出", "26 遥控输出", "27 保留", "28 同步指示", "29 发电合闸输出", "30 发电分闸输出", "31 未使用", "32 未使用", "33 起动继电器输出", "34 燃油继电器输出", "35 怠速控制", "36 升速输出", "37 降速输出", "38 得电停机控制", "39 脉冲降速输出", "40 ECU停机", "41 ECU电源", "42 脉冲升速输出", "43 起动成功输出", "44 发电正常输出", "45 发电允许带载", "46 未使用", "47 正在同步", "48 公共报警", "49 公共跳闸停机报警", "50 公共停机报警", "51 公共跳闸不停机报警", "52 公共警告报警", "53 保留", "54 电池电压过高", "55 电池电压过低", "56 充电失败", "57 保留", "58 保留", "59 保留", "60 ECU警告报警", "61 ECU停机报警", "62 ECU通信失败", "63 PWM升压输出", "64 PWM降压输出", "65 PWM升速输出", "66 PWM降速输出", "67 保留", "68 保留", "69 BI1有效", "70 BI2有效", "71 BI3有效", "72 BI4有效", "73 BI5有效", "74 BI6有效", "75 BI7有效", "76 BI8有效", "77 保留", "78 保留", "79 保留", "80 保留", "81 BI9有效(E01)", "82 BI10有效(E01)", "83 BI11有效(E01)", "84 BI12有效(E01)", "85 BI13有效(E01)", "86 BI14有效(E01)", "87 BI15有效(E01)", "88 BI16有效(E01)", "89 保留", "90 保留", "91 保留", "92 保留", "93 保留", "94 保留", "95 保留", "96 保留", "97 保留", "98 保留", "99 紧急停机报警", "100 起动失败报警", "101 停机失败警告", "102 欠速警告", "103 欠速停机", "104 超速警告", "105 超速停机报警", "106 保留", "107 保留", "108 保留", "109 发电过频警告", "110 发电过频停机", "111 发电过压警告", "112 发电过压停机", "113 发电欠频警告", "114 发电欠频停机", "115 发电欠压警告", "116 发电欠压停机", "117 发电缺相", "118 发电逆相序", "119 保留", "120 过功率报警", "121 保留", "122 逆功率", "123 过流报警", "124 保留", "125 未使用", "126 未使用", "127 未使用", "128 未使用", "129 未使用", "130 未使用", "131 未使用", "132 保留", "133 保留", "134 NEL1跳闸", "135 NEL2跳闸", "136 NEL3跳闸", "137 保留", "138 保留", "139 高温度警告", "140 低温度警告", "141 高温度停机报警", "142 保留", "143 低油压警告", "144 低油压停机", "145 油压传感器开路", "146 保留", "147 低燃油位", "148 保留", "149 保留", "150 编程传感器1高警告", "151 编程传感器1低警告", "152 编程传感器1高停机", "153 编程传感器1低停机", "154 编程传感器2高警告", "155 编程传感器2低警告", "156 编程传感器2高停机", "157 编程传感器2低停机", "158 保留", "159 保留", "160 保留", "161 保留", "162 传感器3高停机(E01)", "163 传感器3高警告(E01)", "164 传感器3低停机(E01)", "165 传感器3低警告(E01)", "166 传感器4高停机(E01)", "167 传感器4高警告(E01)", "168 传感器4低停机(E01)", "169 传感器4低警告(E01)", "170 传感器5高停机(E01)", "171 传感器5高警告(E01)", "172 传感器5低停机(E01)", "173 传感器5低警告(E01)", "174 传感器6高停机(E01)", "175 传感器6高警告(E01)", "176 传感器6低停机(E01)", "177 传感器6低警告(E01)", "178 保留", "179 保留", "180 保留", "181 保留", "182 保留", "183 保留", "184 保留", "185 保留", "186 保留", "187 保留", "188 保留", "189 保留", "190 保留", "191 保留", "192 保留", "193 保留", "194 保留", "195 保留", "196 保留", "197 保留", "198 保留", "199 保留", "200 保留", "201 保留", "202 保留", "203 保留", "204 保留", "205 保留", "206 保留", "207 保留", "208 保留", "209 保留", "210 保留", "211 保留", "212 保留", "213 保留", "214 保留", "215 保留", "216 保留", "217 保留", "218 保留", "219 保留", "220 保留", "221 保留", "222 保留", "223 保留", "224 保留", "225 保留", "226 保留", "227 保留", "228 保留", "229 保留", "230 系统在停机模式", "231 系统在手动模式", "232 保留", "233 系统在自动模式", "234 发电带载指示", "235 未使用", "236 保留", "237 保留", "238 保留", "239 保留", "240 PLC Flag 1", "241 PLC Flag 2", "242 PLC Flag 3", "243 PLC Flag 4", "244 PLC Flag 5", "245 PLC Flag 6", "246 PLC Flag 7", "247 PLC Flag 8", "248 PLC Flag 9", "249 PLC Flag 10", "250 PLC Flag 11", "251 PLC Flag 12", "252 PLC Flag 13", "253 PLC Flag 14", "254 PLC Flag 15", "255 PLC Flag 16", "256 PLC Flag 17", "257 PLC Flag 18", "258 PLC Flag 19", "259 PLC Flag 20", "260 PLC Flag 21", "261 PLC Flag 22", "262 PLC Flag 23", "263 PLC Flag 24", "264 PLC Flag 25", "265 PLC Flag 26", "266 PLC Flag 27", "267 PLC Flag 28", "268 PLC Flag 29", "269 PLC Flag 30", "270 PLC Flag 31", "271 PLC Flag 32", "272 PLC Flag 33", "273 PLC Flag 34", "274 PLC Flag 35", "275 PLC Flag 36", "276 PLC Flag 37", "277 PLC Flag 38", "278 PLC Flag 39", "279 PLC Flag 40", "280 保留", "281 保留", "282 保留", "283 保留", "284 保留", "285 保留", "286 保留", "287 保留", "288 保留", "289 保留", "290 保留", "291 保留", "292 保留", "293 保留", "294 保留", "295 保留", "296 保留", "297 保留", "298 保留", "299 保留"}
    ''' <summary>
    ''' Traditional Chinese text of the 10 list, with the same 300 positions and leading numbers as
    ''' Output_10_C. The mains entries 31, 32, 46, 125 to 131 and 235 read 未使用 here too, so a combo
    ''' box filled from this array returns the same index as one filled from the simplified list.
    ''' </summary>
    Public Output_10_TW() As String = {"0 未使用", "1 自定義時間段輸出1", "2 自定義時間段輸出2", "3 自定義時間段輸出3", "4 自定義時間段輸出4", "5 自定義時間段輸出5", "6 自定義時間段輸出6", "7 自定義組合輸出1", "8 自定義組合輸出2", "9 自定義組合輸出3", "10 自定義組合輸出4", "11 自定義組合輸出5", "12 自定義組合輸出6", "13 保留", "14 保留", "15 燃氣加濃控制", "16 燃氣點火控制", "17 風門控制", "18 音響報警", "19 百葉窗控制", "20 燃油泵控制", "21 加熱器控制", "22 冷卻器控制", "23 預供燃油輸出", "24 發電機充磁輸出", "25 機油預潤滑輸出", "26 遙控輸出", "27 保留", "28 同步指示", "29 發電合閘輸出", "30 發電分閘輸出", "31 未使用", "32 未使用", "33 起動繼電器輸出", "34 燃油繼電器輸出", "35 怠速控制", "36 升速輸出", "37 降速輸出", "38 得電停機控制", "39 脈沖降速輸出", "40 ECU停機", "41 ECU電源", "42 脈沖升速輸出", "43 起動成功輸出", "44 發電正常輸出", "45 發電允許帶載", "46 未使用", "47 正在同步", "48 公共報警", "49 公共跳閘停機報警", "50 公共停機報警", "51 公共跳閘不停機報警", "52 公共警告報警", "53 保留", "54 電池電壓過高", "55 電池電壓過低", "56 充電失敗", "57 保留", "58 保留", "59 保留", "60 ECU警告報警", "61 ECU停機報警", "62 ECU通信失敗", "63 PWM升壓輸出", "64 PWM降壓輸出", "65 PWM升速輸出", "66 PWM降速輸出", "67 保留", "68 保留", "69 BI1有效", "70 BI2有效", "71 BI3有效", "72 BI4有效", "73 BI5有效", "74 BI6有效", "75 BI7有效", "76 BI8有效", "77 保留", "78 保留", "79 保留", "80 保留", "81 BI9有效(E01)", "82 BI10有效(E01)", "83 BI11有效(E01)", "84 BI12有效(E01)", "85 BI13有效(E01)", "86 BI14有效(E01)", "87 BI15有效(E01)", "88 BI16有效(E01)", "89 保留", "90 保留", "91 保留", "92 保留", "93 保留", "94 保留", "95 保留", "96 保留", "97 保留", "98 保留", "99 緊急停機報警", "100 起動失敗報警", "101 停機失敗警告", "102 欠速警告", "103 欠速停機", "104 超速警告", "105 超速停機報警", "106 保留", "107 保留", "108 保留", "109 發電過頻警告", "110 發電過頻停機", "111 發電過壓警告", "112 發電過壓停機", "113 發電欠頻警告", "114 發電欠頻停機", "115 發電欠壓警告", "116 發電欠壓停機", "117 發電缺相", "118 發電逆相序", "119 保留", "120 過功率報警", "121 保留", "122 逆功率", "123 過流報警", "124 保留", "125 未使用", "126 未使用", "127 未使用", "128 未使用", "129 未使用", "130 未使用", "131 未使用", "132 保留", "133 保留", "134 NEL1跳閘", "135 NEL2跳閘", "136 NEL3跳閘", "137 保留", "138 保留", "139 高溫度警告", "140 低溫度警告", "141 高溫度停機報警", "142 保留", "143 低油壓警告", "144 低油壓停機", "145 油壓傳感器開路", "146 保留", "147 低燃油位", "148 保留", "149 保留", "150 編程傳感器1高警告", "151 編程傳感器1低警告", "152 編程傳感器1高停機", "153 編程傳感器1低停機", "154 編程傳感器2高警告", "155 編程傳感器2低警告", "156 編程傳感器2高停機", "157 編程傳感器2低停機", "158 保留", "159 保留", "160 保留", "161 保留", "162 傳感器3高停機(E01)", "163 傳感器3高警告(E01)", "164 傳感器3低停機(E01)", "165 傳感器3低警告(E01)", "166 傳感器4高停機(E01)", "167 傳感器4高警告(E01)", "168 傳感器4低停機(E01)", "169 傳感器4低警告(E01)", "170 傳感器5高停機(E01)", "171 傳感器5高警告(E01)", "172 傳感器5低停機(E01)", "173 傳感器5低警告(E01)", "174 傳感器6高停機(E01)", "175 傳感器6高警告(E01)", "176 傳感器6低停機(E01)", "177 傳感器6低警告(E01)", "178 保留", "179 保留", "180 保留", "181 保留", "182 保留", "183 保留", "184 保留", "185 保留", "186 保留", "187 保留", "188 保留", "189 保留", "190 保留", "191 保留", "192 保留", "193 保留", "194 保留", "195 保留", "196 保留", "197 保留", "198 保留", "199 保留", "200 保留", "201 保留", "202 保留", "203 保留", "204 保留", "205 保留", "206 保留", "207 保留", "208 保留", "209 保留", "210 保留", "211 保留", "212 保留", "213 保留", "214 保留", "215 保留", "216 保留", "217 保留", "218 保留", "219 保留", "220 保留", "221 保留", "222 保留", "223 保留", "224 保留", "225 保留", "226 保留", "227 保留", "228 保留", "229 保留", "230 系統在停機模式", "231 系統在手動模式", "232 保留", "233 系統在自動模式", "234 發電帶載指示", "235 未使用", "236 保留", "237 保留", "238 保留", "239 保留", "240 PLC Flag 1", "241 PLC Flag 2", "242 PLC Flag 3", "243 PLC Flag 4", "244 PLC Flag 5", "245 PLC Flag 6", "246 PLC Flag 7", "247 PLC Flag 8", "248 PLC Flag 9", "249 PLC Flag 10", "250 PLC Flag 11", "251 PLC Flag 12", "252 PLC Flag 13", "253 PLC Flag 14", "254 PLC Flag 15", "255 PLC Flag 16", "256 PLC Flag 17", "257 PLC Flag 18", "258 PLC Flag 19", "259 PLC Flag 20", "260 PLC Flag 21", "261 PLC Flag 22", "262 PLC Flag 23", "263 PLC Flag 24", "264 PLC Flag 25", "265 PLC Flag 26", "266 PLC Flag 27", "267 PLC Flag 28", "268 PLC Flag 29", "269 PLC Flag 30", "270 PLC Flag 31", "271 PLC Flag 32", "272 PLC Flag 33", "273 PLC Flag 34", "274 PLC Flag 35", "275 PLC Flag 36", "276 PLC Flag 37", "277 PLC Flag 38", "278 PLC Flag 39", "279 PLC Flag 40", "280 保留", "281 保留", "282 保留", "283 保留", "284 保留", "285 保留", "286 保留", "287 保留", "288 保留", "289 保留", "290 保留", "291 保留", "292 保留", "293 保留", "294 保留", "295 保留", "296 保留", "297 保留", "298 保留", "299 保留"}
    ''' <summary>
    ''' English text of the 10 list, spread over several physical lines by line continuations but
    ''' still one array of 300 strings. Many entries end in one or two spaces, and these are part of
    ''' the stored text. Any lookup that matches an entry by its text must include them, so going by
    ''' position, which equals the leading number, is the dependable key. For example, index 31
    ''' gives "31 Not Used" here.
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
    ''' Output functions of the 20 list, with the same 300 positions as the 10 list. The entries
    ''' that hold 未使用 in the 10 list carry the mains functions here: 31 and 32 close and open the
    ''' mains, 46 is mains normal, 125 to 131 are the mains faults, and 235 is mains on load.
    ''' PLC_Define.Str_Output_20_C is assigned this array itself rather than a copy, so changing an
    ''' element here also changes what the flag-condition lists show.
    ''' </summary>
    Public Output_20_C() As String = {"0 未使用", "1 自定义时间段输出1", "2 自定义时间段输出2", "3 自定义时间段输出3", "4 自定义时间段输出4", "5 自定义时间段输出5", "6 自定义时间段输出6", "7 自定义组合输出1", "8 自定义组合输出2", "9 自定义组合输出3", "10 自定义组合输出4", "11 自定义组合输出5", "12 自定义组合输出6", "13 保留", "14 保留", "15 燃气加浓控制", "16 燃气点火控制", "17 风门控制", "18 音响报警", "19 百叶窗控制", "20 燃油泵控制", "21 加热器控制", "22 冷却器控制", "23 预供燃油输出", "24 发电机充磁输出", "25 机油预润滑输出", "26 遥控输出", "27 保留", "28 同步指示", "29 发电合闸输出", "30 发电分闸输出", "31 市电合闸输出", "32 市电分闸输出", "33 起动继电器输出", "34 燃油继电器输出", "35 怠速控制", "36 升速输出", "37 降速输出", "38 得电停机控制", "39 脉冲降速输出", "40 ECU停机", "41 ECU电源", "42 脉冲升速输出", "43 起动成功输出", "44 发电正常输出", "45 发电允许带载", "46 市电正常输出", "47 正在同步", "48 公共报警", "49 公共跳闸停机报警", "50 公共停机报警", "51 公共跳闸不停机报警", "52 公共警告报警", "53 保留", "54 电池电压过高", "55 电池电压过低", "56 充电失败", "57 保留", "58 保留", "59 保留", "60 ECU警告报警", "61 ECU停机报警", "62 ECU通信失败", "63 PWM升压输出", "64 PWM降压输出", "65 PWM升速输出", "66 PWM降速输出", "67 保留", "68 保留", "69 BI1有效", "70 BI2有效", "71 BI3有效", "72 BI4有效", "73 BI5有效", "74 BI6有效", "75 BI7有效", "76 BI8有效", "77 保留", "78 保留", "79 保留", "80 保留", "81 BI9有效(E01)", "82 BI10有效(E01)", "83 BI11有效(E01)", "84 BI12有效(E01)", "85 BI13有效(E01)", "86 BI14有效(E01)", "87 BI15有效(E01)", "88 BI16有效(E01)", "89 保留", "90 保留", "91 保留", "92 保留", "93 保留", "94 保留", "95 保留", "96 保留", "97 保留", "98 保留", "99 紧急停机报警", "100 起动失败报警", "101 停机失败警告", "102 欠速警告", "103 欠速停机", "104 超速警告", "105 超速停机报警", "106 保留", "107 保留", "108 保留", "109 发电过频警告", "110 发电过频停机", "111 发电过压警告", "112 发电过压停机", "113 发电欠频警告", "114 发电欠频停机", "115 发电欠压警告", "116 发电欠压停机", "117 发电缺相", "118 发电逆相序", "119 保留", "120 过功率报警", "121 保留", "122 逆功率", "123 过流报警", "124 保留", "125 无市电", "126 市电过频", "127 市电过压", "128 市电欠频", "129 市电欠压", "130 市电相序错误", "131 市电缺相", "132 保留", "133 保留", "134 NEL1跳闸", "135 NEL2跳闸", "136 NEL3跳闸", "137 保留", "138 保留", "139 高温度警告", "140 低温度警告", "141 高温度停机报警", "142 保留", "143 低油压警告", "144 低油压停机", "145 油压传感器开路", "146 保留", "147 低燃油位", "148 保留", "149 保留", "150 编程传感器1高警告", "151 编程传感器1低警告", "152 编程传感器1高停机", "153 编程传感器1低停机", "154 编程传感器2高警告", "155 编程传感器2低警告", "156 编程传感器2高停机", "157 编程传感器2低停机", "158 保留", "159 保留", "160 保留", "161 保留", "162 传感器3高停机(E01)", "163 传感器3高警告(E01)", "164 传感器3低停机(E01)", "165 传感器3低警告(E01)", "166 传感器4高停机(E01)", "167 传感器4高警告(E01)", "168 传感器4低停机(E01)", "169 传感器4低警告(E01)", "170 传感器5高停机(E01)", "171 传感器5高警告(E01)", "172 传感器5低停机(E01)", "173 传感器5低警告(E01)", "174 传感器6高停机(E01)", "175 传感器6高警告(E01)", "176 传感器6低停机(E01)", "177 传感器6低警告(E01)", "178 保留", "179 保留", "180 保留", "181 保留", "182 保留", "183 保留", "184 保留", "185 保留", "186 保留", "187 保留", "188 保留", "189 保留", "190 保留", "191 保留", "192 保留", "193 保留", "194 保留", "195 保留", "196 保留", "197 保留", "198 保留", "199 保留", "200 保留", "201 保留", "202 保留", "203 保留", "204 保留", "205 保留", "206 保留", "207 保留", "208 保留", "209 保留", "210 保留", "211 保留", "212 保留", "213 保留", "214 保留", "215 保留", "216 保留", "217 保留", "218 保留", "219 保留", "220 保留", "221 保留", "222 保留", "223 保留", "224 保留", "225 保留", "226 保留", "227 保留", "228 保留", "229 保留", "230 系统在停机模式", "231 系统在手动模式", "232 保留", "233 系统在自动模式", "234 发电带载指示", "235 市电带载指示", "236 保留", "237 保留", "238 保留", "239 保留", "240 PLC Flag 1", "241 PLC Flag 2", "242 PLC Flag 3", "243 PLC Flag 4", "244 PLC Flag 5", "245 PLC Flag 6", "246 PLC Flag 7", "247 PLC Flag 8", "248 PLC Flag 9", "249 PLC Flag 10", "250 PLC Flag 11", "251 PLC Flag 12", "252 PLC Flag 13", "253 PLC Flag 14", "254 PLC Flag 15", "255 PLC Flag 16", "256 PLC Flag 17", "257 PLC Flag 18", "258 PLC Flag 19", "259 PLC Flag 20", "260 PLC Flag 21", "261 PLC Flag 22", "262 PLC Flag 23", "263 PLC Flag 24", "264 PLC Flag 25", "265 PLC Flag 26", "266 PLC Flag 27", "267 PLC Flag 28", "268 PLC Flag 29", "269 PLC Flag 30", "270 PLC Flag 31", "271 PLC Flag 32", "272 PLC Flag 33", "273 PLC Flag 34", "274 PLC Flag 35", "275 PLC Flag 36", "276 PLC Flag 37", "277 PLC Flag 38", "278 PLC Flag 39", "279 PLC Flag 40", "280 保留", "281 保留", "282 保留", "283 保留", "284 保留", "285 保留", "286 保留", "287 保留", "288 保留", "289 保留", "290 保留", "291 保留", "292 保留", "293 保留", "294 保留", "295 保留", "296 保留", "297 保留", "298 保留", "299 保留"}
    ''' <summary>
    ''' Traditional Chinese text of the 20 list, with positions and leading numbers matching
    ''' Output_20_C, including the mains entries at 31, 32, 46, 125 to 131 and 235.
    ''' PLC_Define.Str_Output_20_TW refers to this same array, so the ladder editors and the output
    ''' pages read the same strings.
    ''' </summary>
    Public Output_20_TW() As String = {"0 未使用", "1 自定義時間段輸出1", "2 自定義時間段輸出2", "3 自定義時間段輸出3", "4 自定義時間段輸出4", "5 自定義時間段輸出5", "6 自定義時間段輸出6", "7 自定義組合輸出1", "8 自定義組合輸出2", "9 自定義組合輸出3", "10 自定義組合輸出4", "11 自定義組合輸出5", "12 自定義組合輸出6", "13 保留", "14 保留", "15 燃氣加濃控制", "16 燃氣點火控制", "17 風門控制", "18 音響報警", "19 百葉窗控制", "20 燃油泵控制", "21 加熱器控制", "22 冷卻器控制", "23 預供燃油輸出", "24 發電機充磁輸出", "25 機油預潤滑輸出", "26 遙控輸出", "27 保留", "28 同步指示", "29 發電合閘輸出", "30 發電分閘輸出", "31 市電合閘輸出", "32 市電分閘輸出", "33 起動繼電器輸出", "34 燃油繼電器輸出", "35 怠速控制", "36 升速輸出", "37 降速輸出", "38 得電停機控制", "39 脈衝降速輸出", "40 ECU停機", "41 ECU電源", "42 脈衝升速輸出", "43 起動成功輸出", "44 發電正常輸出", "45 發電允許帶載", "46 市電正常輸出", "47 正在同步", "48 公共報警", "49 公共跳閘停機報警", "50 公共停機報警", "51 公共跳閘不停機報警", "52 公共警告報警", "53 保留", "54 電池電壓過高", "55 電池電壓過低", "56 充電失敗", "57 保留", "58 保留", "59 保留", "60 ECU警告報警", "61 ECU停機報警", "62 ECU通信失敗", "63 PWM升壓輸出", "64 PWM降壓輸出", "65 PWM升速輸出", "66 PWM降速輸出", "67 保留", "68 保留", "69 BI1有效", "70 BI2有效", "71 BI3有效", "72 BI4有效", "73 BI5有效", "74 BI6有效", "75 BI7有效", "76 BI8有效", "77 保留", "78 保留", "79 保留", "80 保留", "81 BI9有效(E01)", "82 BI10有效(E01)", "83 BI11有效(E01)", "84 BI12有效(E01)", "85 BI13有效(E01)", "86 BI14有效(E01)", "87 BI15有效(E01)", "88 BI16有效(E01)", "89 保留", "90 保留", "91 保留", "92 保留", "93 保留", "94 保留", "95 保留", "96 保留", "97 保留", "98 保留", "99 緊急停機報警", "100 起動失敗報警", "101 停機失敗警告", "102 欠速警告", "103 欠速停機", "104 超速警告", "105 超速停機報警", "106 保留", "107 保留", "108 保留", "109 發電過頻警告", "110 發電過頻停機", "111 發電過壓警告", "112 發電過壓停機", "113 發電欠頻警告", "114 發電欠頻停機", "115 發電欠壓警告", "116 發電欠壓停機", "117 發電缺相", "118 發電逆相序", "119 保留", "120 過功率報警", "121 保留", "122 逆功率", "123 過流報警", "124 保留", "125 無市電", "126 市電過頻", "127 市電過壓", "128 市電欠頻", "129 市電欠壓", "130 市電相序錯誤", "131 市電缺相", "132 保留", "133 保留", "134 NEL1跳閘", "135 NEL2跳閘", "136 NEL3跳閘", "137 保留", "138 保留", "139 高溫度警告", "140 低溫度警告", "141 高溫度停機報警", "142 保留", "143 低油壓警告", "144 低油壓停機", "145 油壓傳感器開路", "146 保留", "147 低燃油位", "148 保留", "149 保留", "150 編程傳感器1高警告", "151 編程傳感器1低警告", "152 編程傳感器1高停機", "153 編程傳感器1低停機", "154 編程傳感器2高警告", "155 編程傳感器2低警告", "156 編程傳感器2高停機", "157 編程傳感器2低停機", "158 保留", "159 保留", "160 保留", "161 保留", "162 傳感器3高停機(E01)", "163 傳感器3高警告(E01)", "164 傳感器3低停機(E01)", "165 傳感器3低警告(E01)", "166 傳感器4高停機(E01)", "167 傳感器4高警告(E01)", "168 傳感器4低停機(E01)", "169 傳感器4低警告(E01)", "170 傳感器5高停機(E01)", "171 傳感器5高警告(E01)", "172 傳感器5低停機(E01)", "173 傳感器5低警告(E01)", "174 傳感器6高停機(E01)", "175 傳感器6高警告(E01)", "176 傳感器6低停機(E01)", "177 傳感器6低警告(E01)", "178 保留", "179 保留", "180 保留", "181 保留", "182 保留", "183 保留", "184 保留", "185 保留", "186 保留", "187 保留", "188 保留", "189 保留", "190 保留", "191 保留", "192 保留", "193 保留", "194 保留", "195 保留", "196 保留", "197 保留", "198 保留", "199 保留", "200 保留", "201 保留", "202 保留", "203 保留", "204 保留", "205 保留", "206 保留", "207 保留", "208 保留", "209 保留", "210 保留", "211 保留", "212 保留", "213 保留", "214 保留", "215 保留", "216 保留", "217 保留", "218 保留", "219 保留", "220 保留", "221 保留", "222 保留", "223 保留", "224 保留", "225 保留", "226 保留", "227 保留", "228 保留", "229 保留", "230 系統在停機模式", "231 系統在手動模式", "232 保留", "233 系統在自動模式", "234 發電帶載指示", "235 市電帶載指示", "236 保留", "237 保留", "238 保留", "239 保留", "240 PLC Flag 1", "241 PLC Flag 2", "242 PLC Flag 3", "243 PLC Flag 4", "244 PLC Flag 5", "245 PLC Flag 6", "246 PLC Flag 7", "247 PLC Flag 8", "248 PLC Flag 9", "249 PLC Flag 10", "250 PLC Flag 11", "251 PLC Flag 12", "252 PLC Flag 13", "253 PLC Flag 14", "254 PLC Flag 15", "255 PLC Flag 16", "256 PLC Flag 17", "257 PLC Flag 18", "258 PLC Flag 19", "259 PLC Flag 20", "260 PLC Flag 21", "261 PLC Flag 22", "262 PLC Flag 23", "263 PLC Flag 24", "264 PLC Flag 25", "265 PLC Flag 26", "266 PLC Flag 27", "267 PLC Flag 28", "268 PLC Flag 29", "269 PLC Flag 30", "270 PLC Flag 31", "271 PLC Flag 32", "272 PLC Flag 33", "273 PLC Flag 34", "274 PLC Flag 35", "275 PLC Flag 36", "276 PLC Flag 37", "277 PLC Flag 38", "278 PLC Flag 39", "279 PLC Flag 40", "280 保留", "281 保留", "282 保留", "283 保留", "284 保留", "285 保留", "286 保留", "287 保留", "288 保留", "289 保留", "290 保留", "291 保留", "292 保留", "293 保留", "294 保留", "295 保留", "296 保留", "297 保留", "298 保留", "299 保留"}
    ''' <summary>
    ''' English text of the 20 list, 300 strings over continued lines; PLC_Define.Str_Output_20_E
    ''' refers to this same array. Trailing spaces are part of many entries, including the first, "0
    ''' Not Used ". Index 31 gives "31 Close Mains Output ", while the same index in Output_10_E
    ''' gives "31 Not Used". Code that switches between the 10 and 20 lists can therefore keep the
    ''' selected index, and only the shown meaning of the mains positions changes.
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

    ' Messages of the HGM9500N pages, as on the sibling HGM9400N.
    ''' <summary>
    ''' Each member is a position in info_Text_C, info_Text_TW and info_Text_E, counting up from
    ''' 通讯失败 = 0. Each of those arrays holds 83 strings (0 to 82). A message added after 状态切换 leaves
    ''' every existing index unchanged. Inserting one anywhere else shifts all the messages after it
    ''' in every language.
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
    ''' Some member names do not match their text. 未连接 (10) holds 通讯故障 / COM Err. 新建 (34) holds a
    ''' confirmation that a new module will be created. 输入显示内容9560 (62) holds a bus-closing example.
    ''' Entries 15 to 17 have leading, trailing and inner spaces that are part of the stored text.
    ''' Entry 12 joins two pieces with vbCrLf, which puts a line break inside the message. Entries
    ''' 25 and 26 are sentence pieces rather than whole messages.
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
    ''' Traditional Chinese messages at the same 83 positions as info_Text_C, with the same line
    ''' break inside entry 12.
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
    ''' English messages at the same 83 positions. vbCrLf splits entry 12 into three lines and
    ''' entries 20, 54 and 71 into two. Entries 66 and 69 hold the same text "Confirmed to delete?".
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
End Module
