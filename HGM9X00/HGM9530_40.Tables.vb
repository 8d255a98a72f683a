Imports NorleNix.Core
Imports NorleNix.Core.Language

Partial Public Class HGM9530_40
    Inherits Controller

#Region "Language"

    ''' <summary>
    ''' Builds the display tables for this controller model in three languages (simplified
    ''' Chinese, traditional Chinese and English) and records the controller name. Each table is
    ''' a new array made per instance, so instances never share one. No MyBase.New call is
    ''' written, so the base class's parameterless constructor runs before any assignment here.
    ''' Within each kind of table, the three language arrays are declared with the same upper
    ''' bound, so an index that is valid in one language is valid in the other two.
    ''' </summary>
    Public Sub New(ByVal strName As String)
        ' Input function names, simplified Chinese. New String(60) means indexes 0 to 60,
        ' which is 61 entries. When an initializer is given, its count must equal bound plus
        ' one or the compiler rejects the array, so adding a function means raising the bound
        ' as well. Each text starts with its own two-digit number, and that number equals its
        ' index: "17 ..." sits at index 17. Reserved entries hold their slots so that every
        ' later number stays on its index. Removing one would shift every entry after it and
        ' break that match.
        _Input_C = New String(60) {"00 用户自定义", "01 保留", "02 报警静音", "03 报警复位", "04 60Hz有效", _
                                    "05 灯测试", "06 面板按键禁止", "07 保留", "08 怠速模式", "09 自动停机禁止", _
                                    "10 自动开机禁止", "11 定时开机禁止", "12 保留", "13 发电合闸状态输入", "14 发电带载禁止", _
                                    "15 市电合闸状态输入", "16 市电带载禁止", "17 自动模式输入", "18 自动模式禁止", "19 静态并联模式", _
                                    "20 保留", "21 报警停机禁止", "22 仪表模式", "23 非并联模式", "24 复位维护时间", _
                                    "25 保留", "26 温度高停机输入", "27 油压低停机输入", "28 远程开机(带载)", "29 远程开机(不带载)", _
                                    "30 手动开机输入", "31 保留", "32 远程开机(孤岛)", "33 模拟停机按键", "34 模拟手动按键", _
                                    "35 保留", "36 模拟自动按键", "37 模拟起动按键", "38 模拟发电合分闸按键", "39 模拟市电合分闸按键", _
                                    "40 NEL手动跳闸", "41 NEL手动重连", "42 功率管理模式", "43 保留", "44 保留", _
                                    "45 模拟市电正常", "46 模拟市电异常", "47 选择性配置1有效", "48 选择性配置2有效", "49 选择性配置3有效", _
                                    "50 保留", "51 升速输入", "52 降速输入", "53 升压输入", "54 降压输入", _
                                    "55 保留", "56 水位低停机输入", "57 爆震停机输入", "58 燃气泄漏停机输入", "59 保留", "60 保留"}
        ' Traditional Chinese input names, with the same 61 slots and the same
        ' number-equals-index rule as the simplified table. Any entry added, removed or moved
        ' there must be mirrored here at the same index.
        _Input_TW = New String(60) {"00 用戶自定義", "01 保留", "02 報警靜音", "03 報警複位", "04 60Hz有效", _
                                    "05 燈測試", "06 面板按鍵禁止", "07 保留", "08 怠速模式", "09 自動停機禁止", _
                                    "10 自動開機禁止", "11 定時開機禁止", "12 保留", "13 發電合閘狀態輸入", "14 發電帶載禁止", _
                                    "15 市電合閘狀態輸入", "16 市電帶載禁止", "17 自動模式輸入", "18 自動模式禁止", "19 靜態幷聯模式", _
                                    "20 保留", "21 報警停機禁止", "22 儀錶模式", "23 非並聯模式", "24 複位維護時間", _
                                    "25 保留", "26 溫度高停機輸入", "27 油壓低停機輸入", "28 遠程開機(帶載)", "29 遠程開機(不帶載)", _
                                    "30 手動開機輸入", "31 保留", "32 遠程開機(孤島)", "33 模擬停機按鍵", "34 模擬手動按鍵", _
                                    "35 保留", "36 模擬自動按鍵", "37 模擬起動按鍵", "38 模擬發電合分閘按鍵", "39 模擬市電合分閘按鍵", _
                                    "40 NEL手動跳閘", "41 NEL手動重連", "42 功率管理模式", "43 保留", "44 保留", _
                                    "45 模擬市電正常", "46 模擬市電异常", "47 選擇性配置1有效", "48 選擇性配置2有效", "49 選擇性配置3有效", _
                                    "50 保留", "51 升速輸入", "52 降速輸入", "53 升壓輸入", "54 降壓輸入", _
                                    "55 保留", "56 水位低停機輸入", "57 爆震停機輸入", "58 燃氣泄漏停機輸入", "59 保留", "60 保留"}
        ' English input names, with the same 61 slots. The number prefix is part of the
        ' displayed text rather than being added at run time. Reordering entries without
        ' renumbering the text would therefore show a number that no longer matches the index.
        _Input_E = New String(60) {"00 User Configured", "01 Reserved", "02 Alarm Mute", "03 Reset Alarm", "04 60Hz Active", _
                                    "05 Lamp Test", "06 Panel Lock", "07 Reserved", "08 Idle Speed Active", "09 Auto Stop Inhibit", _
                                    "10 Auto Start Inhibit", "11 Scheduled Run Inhibit", "12 Reserved", "13 Generator Closed Auxiliary", "14 Generator Load Inhibit", _
                                    "15 Mains Closed Auxiliary", "16 Mains Load Inhibit", "17 Auto Mode Lock", "18 Auto Mode Inhibit", "19 Static Parallel", _
                                    "20 Reserved", "21 Alarm Stop Inhibit", "22 Aux Instrument Mode", "23 Non-parallel Mode", "24 Reset Maintenance Alarm", _
                                    "25 Reserved", "26 High Temperatue Shutdown", "27 Low Oil Pressure Shutdown", "28 Remote Start On Load", "29 Remote Start Off Load", _
                                    "30 Manual Start Auxiliary", "31 Reserved", "32 Remote Start in Island Mode", "33 Simulate Stop Button", "34 Simulate Manual Button", _
                                    "35 Reserved", "36 Simulate Auto Button", "37 Simulate Start Button", "38 Simulate Generator Load Button", "39 Simulate Mains Load Button", _
                                    "40 NEL Manual Trip", "41 NEL Manual Reconnection", "42 Power Management Mode", "43 Reserved", "44 Reserved", _
                                    "45 Auxiliary Mains OK", "46 Auxiliary Mains Fail", "47 Configuration 1", "48 Configuration 2", "49 Configuration 3", _
                                    "50 Reserved", "51 Speed Raise", "52 Speed Drop", "53 Voltage Raise", "54 Voltage Drop", _
                                    "55 Reserved", "56 Low Coolant Level", "57 Detonation Shutdown", "58 Gas Leak Shutdown", "59 Reserved", "60 Reserved"}

        ' Output function names, simplified Chinese. There are 300 slots (bound 299), and each
        ' text starts with a three-digit number equal to its index. Index 0 is the unused
        ' choice. Several ranges follow a fixed stride. Input n active is at 68 + n, so inputs
        ' 1 to 8 occupy 069 to 076. Expansion switch input n is at 80 + n, giving 081 to 096.
        ' Expansion 1 channels 15 to 24 each take four slots, in the order high shutdown, high
        ' warning, low shutdown, low warning. Channel c therefore starts at 162 + 4 × (c −
        ' 15); channel 20 starts at 182, and channel 24 ends at 201. PLC Flag n is at 239 + n,
        ' giving 240 to 279.
        _Output_C = New String(299) {"000 未使用", "001 自定义时间段输出1", "002 自定义时间段输出2", "003 自定义时间段输出3", "004 自定义时间段输出4", _
                                     "005 自定义时间段输出5", "006 自定义时间段输出6", "007 自定义组合输出1", "008 自定义组合输出2", "009 自定义组合输出3", _
                                     "010 自定义组合输出4", "011 自定义组合输出5", "012 自定义组合输出6", "013 保留", "014 保留", _
                                     "015 燃气加浓控制", "016 燃气点火控制", "017 风门控制", "018 音响报警", "019 百叶窗控制", _
                                     "020 燃油泵控制", "021 加热器控制", "022 冷却器控制", "023 预供燃油输出", "024 发电机充磁输出", _
                                     "025 机油预润滑输出", "026 遥控输出", "027 GSM电源", "028 保留", "029 发电合闸输出", _
                                     "030 发电分闸输出", "031 市电合闸输出", "032 保留", "033 起动继电器输出", "034 燃油继电器输出", _
                                     "035 怠速控制", "036 升速输出", "037 降速输出", "038 得电停机控制", "039 脉冲降速输出", _
                                     "040 ECU停机", "041 ECU电源", "042 脉冲升速输出", "043 起动成功输出", "044 发电正常输出", _
                                     "045 发电允许带载", "046 市电正常输出", "047 正在同步", "048 公共报警", "049 公共跳闸停机报警", _
                                     "050 公共停机报警", "051 公共跳闸不停机报警", "052 公共警告报警", "053 保留", "054 电池电压过高", _
                                     "055 电池电压过低", "056 充电失败", "057 保留", "058 保留", "059 保留", _
                                     "060 ECU警告报警", "061 ECU停机报警", "062 ECU通信失败", "063 PWM升压输出", "064 PWM降压输出", _
                                     "065 PWM升速输出", "066 PWM降速输出", "067 保留", "068 保留", "069 输入口1有效", _
                                     "070 输入口2有效", "071 输入口3有效", "072 输入口4有效", "073 输入口5有效", "074 输入口6有效", _
                                     "075 输入口7有效", "076 输入口8有效", "077 保留", "078 保留", "079 保留", _
                                     "080 保留", "081 扩展开关输入1有效", "082 扩展开关输入2有效", "083 扩展开关输入3有效", "084 扩展开关输入4有效", _
                                     "085 扩展开关输入5有效", "086 扩展开关输入6有效", "087 扩展开关输入7有效", "088 扩展开关输入8有效", "089 扩展开关输入9有效", _
                                     "090 扩展开关输入10有效", "091 扩展开关输入11有效", "092 扩展开关输入12有效", "093 扩展开关输入13有效", "094 扩展开关输入14有效", _
                                     "095 扩展开关输入15有效", "096 扩展开关输入16有效", "097 保留", "098 保留", "099 紧急停机报警", _
                                     "100 起动失败报警", "101 停机失败警告", "102 欠速警告", "103 欠速停机", "104 超速警告", _
                                     "105 超速停机报警", "106 保留", "107 保留", "108 保留", "109 发电过频警告", _
                                     "110 发电过频停机", "111 发电过压警告", "112 发电过压停机", "113 发电欠频警告", "114 发电欠频停机", _
                                     "115 发电欠压警告", "116 发电欠压停机", "117 发电缺相", "118 发电逆相序", "119 保留", _
                                     "120 过功率报警", "121 保留", "122 逆功率", "123 过流报警", "124 保留", _
                                     "125 无市电", "126 市电过频", "127 市电过压", "128 市电欠频", "129 市电欠压", _
                                     "130 市电相序错误", "131 市电缺相", "132 保留", "133 保留", "134 NEL1跳闸", _
                                     "135 NEL2跳闸", "136 NEL3跳闸", "137 保留", "138 保留", "139 温度高警告", _
                                     "140 温度低警告", "141 温度高停机报警", "142 保留", "143 油压低警告", "144 油压低停机", _
                                     "145 油压传感器开路", "146 保留", "147 低燃油位", "148 保留", "149 保留", _
                                     "150 可编程传感器1高警告", "151 可编程传感器1低警告", "152 可编程传感器1高停机", "153 可编程传感器1低停机", "154 可编程传感器2高警告", _
                                     "155 可编程传感器2低警告", "156 可编程传感器2高停机", "157 可编程传感器2低停机", "158 保留", "159 保留", _
                                     "160 保留", "161 保留", "162 扩展1传感15高停机", "163 扩展1传感15高警告", "164 扩展1传感15低停机", _
                                     "165 扩展1传感15低警告", "166 扩展1传感16高停机", "167 扩展1传感16高警告", "168 扩展1传感16低停机", "169 扩展1传感16低警告", _
                                     "170 扩展1传感17高停机", "171 扩展1传感17高警告", "172 扩展1传感17低停机", "173 扩展1传感17低警告", "174 扩展1传感18高停机", _
                                     "175 扩展1传感18高警告", "176 扩展1传感18低停机", "177 扩展1传感18低警告", "178 扩展1传感19高停机", "179 扩展1传感19高警告", _
                                     "180 扩展1传感19低停机", "181 扩展1传感19低警告", "182 扩展1传感20高停机", "183 扩展1传感20高警告", "184 扩展1传感20低停机", _
                                     "185 扩展1传感20低警告", "186 扩展1传感21高停机", "187 扩展1传感21高警告", "188 扩展1传感21低停机", "189 扩展1传感21低警告", _
                                     "190 扩展1传感22高停机", "191 扩展1传感22高警告", "192 扩展1传感22低停机", "193 扩展1传感22低警告", "194 扩展1传感23高停机", _
                                     "195 扩展1传感23高警告", "196 扩展1传感23低停机", "197 扩展1传感23低警告", "198 扩展1传感24高停机", "199 扩展1传感24高警告", _
                                     "200 扩展1传感24低停机", "201 扩展1传感24低警告", "202 保留", "203 保留", "204 保留", _
                                     "205 保留", "206 保留", "207 保留", "208 保留", "209 保留", _
                                     "210 保留", "211 保留", "212 保留", "213 保留", "214 保留", _
                                     "215 保留", "216 保留", "217 保留", "218 保留", "219 保留", _
                                     "220 保留", "221 保留", "222 保留", "223 保留", "224 保留", _
                                     "225 保留", "226 保留", "227 保留", "228 保留", "229 保留", _
                                     "230 系统在停机模式", "231 系统在手动模式", "232 保留", "233 系统在自动模式", "234 发电带载指示", _
                                     "235 市电带载指示", "236 保留", "237 保留", "238 保留", "239 保留", _
                                     "240 PLC Flag 1", "241 PLC Flag 2", "242 PLC Flag 3", "243 PLC Flag 4", "244 PLC Flag 5", _
                                     "245 PLC Flag 6", "246 PLC Flag 7", "247 PLC Flag 8", "248 PLC Flag 9", "249 PLC Flag 10", _
                                     "250 PLC Flag 11", "251 PLC Flag 12", "252 PLC Flag 13", "253 PLC Flag 14", "254 PLC Flag 15", _
                                     "255 PLC Flag 16", "256 PLC Flag 17", "257 PLC Flag 18", "258 PLC Flag 19", "259 PLC Flag 20", _
                                     "260 PLC Flag 21", "261 PLC Flag 22", "262 PLC Flag 23", "263 PLC Flag 24", "264 PLC Flag 25", _
                                     "265 PLC Flag 26", "266 PLC Flag 27", "267 PLC Flag 28", "268 PLC Flag 29", "269 PLC Flag 30", _
                                     "270 PLC Flag 31", "271 PLC Flag 32", "272 PLC Flag 33", "273 PLC Flag 34", "274 PLC Flag 35", _
                                     "275 PLC Flag 36", "276 PLC Flag 37", "277 PLC Flag 38", "278 PLC Flag 39", "279 PLC Flag 40", _
                                     "280 保留", "281 保留", "282 保留", "283 保留", "284 保留", _
                                     "285 保留", "286 保留", "287 保留", "288 保留", "289 保留", _
                                     "290 保留", "291 保留", "292 保留", "293 保留", "294 保留", _
                                     "295 保留", "296 保留", "297 保留", "298 保留", "299 保留"}
        ' Traditional Chinese output names, with the same 300 slots and the same strides as
        ' the simplified table. The PLC Flag entries 240 to 279 have the same text in all
        ' three output tables.
        _Output_TW = New String(299) {"000 未使用", "001 自定義時間段輸出1", "002 自定義時間段輸出2", "003 自定義時間段輸出3", "004 自定義時間段輸出4", _
                                     "005 自定義時間段輸出5", "006 自定義時間段輸出6", "007 自定義組合輸出1", "008 自定義組合輸出2", "009 自定義組合輸出3", _
                                     "010 自定義組合輸出4", "011 自定義組合輸出5", "012 自定義組合輸出6", "013 保留", "014 保留", _
                                     "015 燃氣加濃控制", "016 燃氣點火控制", "017 風門控制", "018 音響報警", "019 百葉窗控制", _
                                     "020 燃油泵控制", "021 加熱器控制", "022 冷却器控制", "023 預供燃油輸出", "024 發電機充磁輸出", _
                                     "025 機油預潤滑輸出", "026 遙控輸出", "027 GSM電源", "028 保留", "029 發電合閘輸出", _
                                     "030 發電分閘輸出", "031 市電合閘輸出", "032 保留", "033 起動繼電器輸出", "034 燃油繼電器輸出", _
                                     "035 怠速控制", "036 升速輸出", "037 降速輸出", "038 得電停機控制", "039 脉衝降速輸出", _
                                     "040 ECU停機", "041 ECU電源", "042 脉衝升速輸出", "043 起動成功輸出", "044 發電正常輸出", _
                                     "045 發電允許帶載", "046 市電正常輸出", "047 正在同步", "048 公共報警", "049 公共跳閘停機報警", _
                                     "050 公共停機報警", "051 公共跳閘不停機報警", "052 公共警告報警", "053 保留", "054 電池電壓過高", _
                                     "055 電池電壓過低", "056 充電失敗", "057 保留", "058 保留", "059 保留", _
                                     "060 ECU警告報警", "061 ECU停機報警", "062 ECU通信失敗", "063 PWM升壓輸出", "064 PWM降壓輸出", _
                                     "065 PWM升速輸出", "066 PWM降速輸出", "067 保留", "068 保留", "069 輸入口1有效", _
                                     "070 輸入口2有效", "071 輸入口3有效", "072 輸入口4有效", "073 輸入口5有效", "074 輸入口6有效", _
                                     "075 輸入口7有效", "076 輸入口8有效", "077 保留", "078 保留", "079 保留", _
                                     "080 保留", "081 擴展開關輸入1有效", "082 擴展開關輸入2有效", "083 擴展開關輸入3有效", "084 擴展開關輸入4有效", _
                                     "085 擴展開關輸入5有效", "086 擴展開關輸入6有效", "087 擴展開關輸入7有效", "088 擴展開關輸入8有效", "089 擴展開關輸入9有效", _
                                     "090 擴展開關輸入10有效", "091 擴展開關輸入11有效", "092 擴展開關輸入12有效", "093 擴展開關輸入13有效", "094 擴展開關輸入14有效", _
                                     "095 擴展開關輸入15有效", "096 擴展開關輸入16有效", "097 保留", "098 保留", "099 緊急停機報警", _
                                     "100 起動失敗報警", "101 停機失敗警告", "102 欠速警告", "103 欠速停機", "104 超速警告", _
                                     "105 超速停機報警", "106 保留", "107 保留", "108 保留", "109 發電過頻警告", _
                                     "110 發電過頻停機", "111 發電過壓警告", "112 發電過壓停機", "113 發電欠頻警告", "114 發電欠頻停機", _
                                     "115 發電欠壓警告", "116 發電欠壓停機", "117 發電缺相", "118 發電逆相序", "119 保留", _
                                     "120 過功率報警", "121 保留", "122 逆功率", "123 過流報警", "124 保留", _
                                     "125 無市電", "126 市電過頻", "127 市電過壓", "128 市電欠頻", "129 市電欠壓", _
                                     "130 市電相序錯誤", "131 市電缺相", "132 保留", "133 保留", "134 NEL1跳閘", _
                                     "135 NEL2跳閘", "136 NEL3跳閘", "137 保留", "138 保留", "139 溫度高警告", _
                                     "140 溫度低警告", "141 溫度高停機報警", "142 保留", "143 油壓低警告", "144 油壓低停機", _
                                     "145 油壓傳感器開路", "146 保留", "147 低燃油位", "148 保留", "149 保留", _
                                     "150 可編程傳感器1高警告", "151 可編程傳感器1低警告", "152 可編程傳感器1高停機", "153 可編程傳感器1低停機", "154 可編程傳感器2高警告", _
                                     "155 可編程傳感器2低警告", "156 可編程傳感器2高停機", "157 可編程傳感器2低停機", "158 保留", "159 保留", _
                                     "160 保留", "161 保留", "162 擴展1傳感15高停機", "163 擴展1傳感15高警告", "164 擴展1傳感15低停機", _
                                     "165 擴展1傳感15低警告", "166 擴展1傳感16高停機", "167 擴展1傳感16高警告", "168 擴展1傳感16低停機", "169 擴展1傳感16低警告", _
                                     "170 擴展1傳感17高停機", "171 擴展1傳感17高警告", "172 擴展1傳感17低停機", "173 擴展1傳感17低警告", "174 擴展1傳感18高停機", _
                                     "175 擴展1傳感18高警告", "176 擴展1傳感18低停機", "177 擴展1傳感18低警告", "178 擴展1傳感19高停機", "179 擴展1傳感19高警告", _
                                     "180 擴展1傳感19低停機", "181 擴展1傳感19低警告", "182 擴展1傳感20高停機", "183 擴展1傳感20高警告", "184 擴展1傳感20低停機", _
                                     "185 擴展1傳感20低警告", "186 擴展1傳感21高停機", "187 擴展1傳感21高警告", "188 擴展1傳感21低停機", "189 擴展1傳感21低警告", _
                                     "190 擴展1傳感22高停機", "191 擴展1傳感22高警告", "192 擴展1傳感22低停機", "193 擴展1傳感22低警告", "194 擴展1傳感23高停機", _
                                     "195 擴展1傳感23高警告", "196 擴展1傳感23低停機", "197 擴展1傳感23低警告", "198 擴展1傳感24高停機", "199 擴展1傳感24高警告", _
                                     "200 擴展1傳感24低停機", "201 擴展1傳感24低警告", "202 保留", "203 保留", "204 保留", _
                                     "205 保留", "206 保留", "207 保留", "208 保留", "209 保留", _
                                     "210 保留", "211 保留", "212 保留", "213 保留", "214 保留", _
                                     "215 保留", "216 保留", "217 保留", "218 保留", "219 保留", _
                                     "220 保留", "221 保留", "222 保留", "223 保留", "224 保留", _
                                     "225 保留", "226 保留", "227 保留", "228 保留", "229 保留", _
                                     "230 系統在停機模式", "231 系統在手動模式", "232 保留", "233 系統在自動模式", "234 發電帶載指示", _
                                     "235 市電帶載指示", "236 保留", "237 保留", "238 保留", "239 保留", _
                                     "240 PLC Flag 1", "241 PLC Flag 2", "242 PLC Flag 3", "243 PLC Flag 4", "244 PLC Flag 5", _
                                     "245 PLC Flag 6", "246 PLC Flag 7", "247 PLC Flag 8", "248 PLC Flag 9", "249 PLC Flag 10", _
                                     "250 PLC Flag 11", "251 PLC Flag 12", "252 PLC Flag 13", "253 PLC Flag 14", "254 PLC Flag 15", _
                                     "255 PLC Flag 16", "256 PLC Flag 17", "257 PLC Flag 18", "258 PLC Flag 19", "259 PLC Flag 20", _
                                     "260 PLC Flag 21", "261 PLC Flag 22", "262 PLC Flag 23", "263 PLC Flag 24", "264 PLC Flag 25", _
                                     "265 PLC Flag 26", "266 PLC Flag 27", "267 PLC Flag 28", "268 PLC Flag 29", "269 PLC Flag 30", _
                                     "270 PLC Flag 31", "271 PLC Flag 32", "272 PLC Flag 33", "273 PLC Flag 34", "274 PLC Flag 35", _
                                     "275 PLC Flag 36", "276 PLC Flag 37", "277 PLC Flag 38", "278 PLC Flag 39", "279 PLC Flag 40", _
                                     "280 保留", "281 保留", "282 保留", "283 保留", "284 保留", _
                                     "285 保留", "286 保留", "287 保留", "288 保留", "289 保留", _
                                     "290 保留", "291 保留", "292 保留", "293 保留", "294 保留", _
                                     "295 保留", "296 保留", "297 保留", "298 保留", "299 保留"}
        ' English output names, with the same 300 slots and three-digit prefixes. For the
        ' expansion channel block, the order within each group of four is high shutdown, high
        ' warning, low shutdown, low warning, starting at 162. This does not match the high
        ' warn, low warn, high shutdown, low shutdown order used for the flexible sensors at
        ' 150 to 157, so a stride from one block cannot be used for the other.
        _Output_E = New String(299) {"000 Not Used", "001 Custom Period 1", "002 Custom Period 2", "003 Custom Period 3", "004 Custom Period 4", _
                                     "005 Custom Period 5", "006 Custom Period 6", "007 Custom Combined 1", "008 Custom Combined 2", "009 Custom Combined 3", _
                                     "010 Custom Combined 4", "011 Custom Combined 5", "012 Custom Combined 6", "013 Reserved", "014 Reserved", _
                                     "015 Gas Choke On", "016 Gas Ignition", "017 Air Flap Control", "018 Audible Alarm", "019 Louver Control", _
                                     "020 Fuel Pump Control", "021 Heater Control", "022 Cooler Control", "023 Pre-fuel", "024 Generator Excite", _
                                     "025 Pre-lubricate", "026 Remote Control Output", "027 GSM Power Supply", "028 Reserved", "029 Close Gen Output", _
                                     "030 Open Gen Output", "031 Close Mains Output", "032 Reserved", "033 Start Relay", "034 Fuel Relay", _
                                     "035 Idle Control", "036 Speed Raise Relay", "037 Speed Drop Relay", "038 Energise to Stop", "039 Speed Drop Pulse", _
                                     "040 ECU Stop", "041 ECU Power Supply", "042 Speed Raise Pulse", "043 Crank Success", "044 Generator OK", _
                                     "045 Generator Load Available", "046 Mains OK", "047 Synchronizing Output", "048 Common Alarm", "049 Common Trip and Stop", _
                                     "050 Common Shutdown", "051 Common Trip", "052 Common Warning", "053 Reserved", "054 Battery Over Voltage", _
                                     "055 Battery Under Voltage", "056 Charge Alternator Failure", "057 Reserved", "058 Reserved", "059 Reserved", _
                                     "060 ECU Warning", "061 ECU Shutdown", "062 ECU Communication Failure", "063 PWM Voltage Raise", "064 PWM Voltage Drop", _
                                     "065 PWM Speed Raise", "066 PWM Speed Drop", "067 Reserved", "068 Reserved", "069 Digital Input 1 Active", _
                                     "070 Digital Input 2 Active", "071 Digital Input 3 Active", "072 Digital Input 4 Active", "073 Digital Input 5 Active", "074 Digital Input 6 Active", _
                                     "075 Digital Input 7 Active", "076 Digital Input 8 Active", "077 Reserved", "078 Reserved", "079 Reserved", _
                                     "080 Reserved", "081 Exp DI Input 1", "082 Exp DI Input 2", "083 Exp DI Input 3", "084 Exp DI Input 4", _
                                     "085 Exp DI Input 5", "086 Exp DI Input 6", "087 Exp DI Input 7", "088 Exp DI Input 8", "089 Exp DI Input 9", _
                                     "090 Exp DI Input 10", "091 Exp DI Input 11", "092 Exp DI Input 12", "093 Exp DI Input 13", "094 Exp DI Input 14", _
                                     "095 Exp DI Input 15", "096 Exp DI Input 16", "097 Reserved", "098 Reserved", "099 Emergency Stop", _
                                     "100 Fail to Start", "101 Fail to Stop", "102 Under Speed Warning", "103 Under Speed Shutdown", "104 Over Speed Warning", _
                                     "105 Over Speed Shutdown", "106 Reserved", "107 Reserved", "108 Reserved", "109 Gen Over Freq Warning", _
                                     "110 Gen Over Freq Shutdown", "111 Gen Over Volt Warning", "112 Gen Over Volt Shutdown", "113 Gen Under Freq Warning", "114 Gen Under Freq Shutdown", _
                                     "115 Gen Under Volt Warning", "116 Gen Under Volt Shutdown", "117 Gen Loss of Phase", "118 Gen Phase Sequence Wrong", "119 Reserved", _
                                     "120 Over Power Alarm", "121 Reserved", "122 Generator Reverse Power", "123 Over Current Alarm", "124 Reserved", _
                                     "125 Reserved", "126 Reserved", "127 Reserved", "128 Reserved", "129 Reserved", _
                                     "130 Reserved", "131 Reserved", "132 Reserved", "133 Reserved", "134 NEL1 Trip", _
                                     "135 NEL2 Trip", "136 NEL3 Trip", "137 Reserved", "138 Reserved", "139 High Temperature Warning", _
                                     "140 Low Temperature Warning", "141 High Temperature Shutdown", "142 Reserved", "143 Low Oil Pressure Warning", "144 Low Oil Pressure Shutdown", _
                                     "145 Oil Pressure Open Circuit", "146 Reserved", "147 Low Fuel Level", "148 Reserved", "149 Reserved", _
                                     "150 Flexible Sensor 1 High Warn", "151 Flexible Sensor 1 Low Warn", "152 Flexible Sensor 1 High Shutdown", "153 Flexible Sensor 1 Low Shutdown", "154 Flexible Sensor 2 High Warn", _
                                     "155 Flexible Sensor 2 Low Warn", "156 Flexible Sensor 2 High Shutdown", "157 Flexible Sensor 2 Low Shutdown", "158 Reserved", "159 Reserved", _
                                     "160 Reserved", "161 Reserved", "162 Exp1Ch15 High Shutdown", "163 Exp1Ch15 High Warn", "164 Exp1Ch15 Low Shutdown", _
                                     "165 Exp1Ch15 Low Warn", "166 Exp1Ch16 High Shutdown", "167 Exp1Ch16 High Warn", "168 Exp1Ch16 Low Shutdown", "169 Exp1Ch16 Low Warn", _
                                     "170 Exp1Ch17 High Shutdown", "171 Exp1Ch17 High Warn", "172 Exp1Ch17 Low Shutdown", "173 Exp1Ch17 Low Warn", "174 Exp1Ch18 High Shutdown", _
                                     "175 Exp1Ch18 High Warn", "176 Exp1Ch18 Low Shutdown", "177 Exp1Ch18 Low Warn", "178 Exp1Ch19 High Shutdown", "179 Exp1Ch19 High Warn", _
                                     "180 Exp1Ch19 Low Shutdown", "181 Exp1Ch19 Low Warn", "182 Exp1Ch20 High Shutdown", "183 Exp1Ch20 High Warn", "184 Exp1Ch20 Low Shutdown", _
                                     "185 Exp1Ch20 Low Warn", "186 Exp1Ch21 High Shutdown", "187 Exp1Ch21 High Warn", "188 Exp1Ch21 Low Shutdown", "189 Exp1Ch21 Low Warn", _
                                     "190 Exp1Ch22 High Shutdown", "191 Exp1Ch22 High Warn", "192 Exp1Ch22 Low Shutdown", "193 Exp1Ch22 Low Warn", "194 Exp1Ch23 High Shutdown", _
                                     "195 Exp1Ch23 High Warn", "196 Exp1Ch23 Low Shutdown", "197 Exp1Ch23 Low Warn", "198 Exp1Ch24 High Shutdown", "199 Exp1Ch24 High Warn", _
                                     "200 Exp1Ch24 Low Shutdown", "201 Exp1Ch24 Low Warn", "202 Reserved", "203 Reserved", "204 Reserved", _
                                     "205 Reserved", "206 Reserved", "207 Reserved", "208 Reserved", "209 Reserved", _
                                     "210 Reserved", "211 Reserved", "212 Reserved", "213 Reserved", "214 Reserved", _
                                     "215 Reserved", "216 Reserved", "217 Reserved", "218 Reserved", "219 Reserved", _
                                     "220 Reserved", "221 Reserved", "222 Reserved", "223 Reserved", "224 Reserved", _
                                     "225 Reserved", "226 Reserved", "227 Reserved", "228 Reserved", "229 Reserved", _
                                     "230 Stop Mode", "231 Manual Mode", "232 Reserved", "233 Auto Mode", "234 Generator Load", _
                                     "235 Mains Load", "236 Reserved", "237 Reserved", "238 Reserved", "239 Reserved", _
                                     "240 PLC Flag 1", "241 PLC Flag 2", "242 PLC Flag 3", "243 PLC Flag 4", "244 PLC Flag 5", _
                                     "245 PLC Flag 6", "246 PLC Flag 7", "247 PLC Flag 8", "248 PLC Flag 9", "249 PLC Flag 10", _
                                     "250 PLC Flag 11", "251 PLC Flag 12", "252 PLC Flag 13", "253 PLC Flag 14", "254 PLC Flag 15", _
                                     "255 PLC Flag 16", "256 PLC Flag 17", "257 PLC Flag 18", "258 PLC Flag 19", "259 PLC Flag 20", _
                                     "260 PLC Flag 21", "261 PLC Flag 22", "262 PLC Flag 23", "263 PLC Flag 24", "264 PLC Flag 25", _
                                     "265 PLC Flag 26", "266 PLC Flag 27", "267 PLC Flag 28", "268 PLC Flag 29", "269 PLC Flag 30", _
                                     "270 PLC Flag 31", "271 PLC Flag 32", "272 PLC Flag 33", "273 PLC Flag 34", "274 PLC Flag 35", _
                                     "275 PLC Flag 36", "276 PLC Flag 37", "277 PLC Flag 38", "278 PLC Flag 39", "279 PLC Flag 40", _
                                     "280 Reserved", "281 Reserved", "282 Reserved", "283 Reserved", "284 Reserved", _
                                     "285 Reserved", "286 Reserved", "287 Reserved", "288 Reserved", "289 Reserved", _
                                     "290 Reserved", "291 Reserved", "292 Reserved", "293 Reserved", "294 Reserved", _
                                     "295 Reserved", "296 Reserved", "297 Reserved", "298 Reserved", "299 Reserved"}

        ' Breaker state names, with 8 slots and no number prefix, so only the position
        ' identifies a state. Indexes 0 to 3 are the closing sequence: wait, delay, wait for
        ' the feedback input, closed. Indexes 4 to 7 repeat the same four steps for opening.
        ' Opening state k therefore sits at 4 + k.
        _ATSState_C = New String(7) {"等待合闸", "合闸延时", "等待合闸输入", "已合闸", "等待分闸", "分闸延时", "等待分闸输入", "已分闸"}
        ' Traditional Chinese breaker states, in the same eight positions as the simplified table.
        ' The texts carry no number, so a swapped pair here would not show in the text itself.
        ' Check the order against _ATSState_C, where index 3 is closed and index 7 is opened. The
        ' ATSState_TW getter hands this array out exactly as built here.
        _ATSState_TW = New String(7) {"等待合閘", "合閘延時", "等待合閘輸入", "已合閘", "等待分閘", "分閘延時", "等待分閘輸入", "已分閘"}
        ' English breaker states, in the same order as the two Chinese tables. Closed is at
        ' index 3 and Opened is at index 7.
        _ATSState_E = New String(7) {"Wait Close", "Close Delay", "Wait Close Input", "Closed", "Wait Opening", "Opening Delay", "Wait Opening Input", "Opened"}

        ' Pressure sensor curve names, with 16 slots (bound 15) and two-digit prefixes equal
        ' to the index. Index 0 means no sensor. Indexes 1 and 2 are the user-defined
        ' resistance and 4-20mA curves. Indexes 10 to 15 are reserved.
        _Pressure_C = New String(15) {"00 不使用", "01 自定义电阻曲线", "02 自定义4-20mA曲线", "03 VDO 10Bar", "04 CURTIS", _
                                      "05 VOLVO-EC", "06 DATCON 10Bar", "07 SGX", "08 SGD", "09 SGH", _
                                      "10 保留", "11 保留", "12 保留", "13 保留", "14 保留", _
                                      "15 保留"}
        ' Traditional Chinese pressure curves, with the same 16 slots and prefixes as the
        ' simplified table. Entries 03 to 09 hold identical text in all three pressure tables, and
        ' 00 and the reserved 10 to 15 match the simplified table too. Against the simplified
        ' table, only 01 and 02 differ. A change to a named curve at 03 to 09 has to be made the
        ' same way in each table to keep them alike.
        _Pressure_TW = New String(15) {"00 不使用", "01 自定義電阻曲綫", "02 自定義4-20mA曲綫", "03 VDO 10Bar", "04 CURTIS", _
                                       "05 VOLVO-EC", "06 DATCON 10Bar", "07 SGX", "08 SGD", "09 SGH", _
                                       "10 保留", "11 保留", "12 保留", "13 保留", "14 保留", _
                                       "15 保留"}
        ' English pressure curves. Indexing this array with 6 gives "06 DATCON 10Bar", the same
        ' text the two Chinese tables hold at that index. Entries 01 and 02 give in brackets the
        ' resistance and 4-20mA kinds that the Chinese tables name as user-defined curves. No
        ' model check applies, so these texts stay as built for every controller name.
        _Pressure_E = New String(15) {"00 Not Used", "01 User Configured(Resistance)", "02 User Configured(4-20mA)", "03 VDO 10Bar", "04 CURTIS", _
                                      "05 VOLVO-EC", "06 DATCON 10Bar", "07 SGX", "08 SGD", "09 SGH", _
                                      "10 Reserved", "11 Reserved", "12 Reserved", "13 Reserved", "14 Reserved", _
                                      "15 Reserved"}

        ' Temperature sensor curve names, also 16 slots. These are not the same list as the
        ' pressure curves: index 10 is PT100 here but reserved in the pressure tables, and
        ' index 3 and index 6 carry no bar rating. An index taken from one table must not be
        ' read against the other.
        _Temperature_C = New String(15) {"00 不使用", "01 自定义电阻曲线", "02 自定义4-20mA曲线", "03 VDO", "04 CURTIS", _
                                         "05 VOLVO-EC", "06 DATCON", "07 SGX", "08 SGD", "09 SGH", _
                                         "10 PT100", "11 保留", "12 保留", "13 保留", "14 保留", _
                                         "15 保留"}
        ' Traditional Chinese temperature curves, matching _Temperature_C entry for entry. They
        ' differ from the simplified text only at 01 and 02. Every other entry, including the
        ' reserved 11 to 15 and PT100 at 10, is the same text in both tables.
        _Temperature_TW = New String(15) {"00 不使用", "01 自定義電阻曲綫", "02 自定義4-20mA曲綫", "03 VDO", "04 CURTIS", _
                                          "05 VOLVO-EC", "06 DATCON", "07 SGX", "08 SGD", "09 SGH", _
                                          "10 PT100", "11 保留", "12 保留", "13 保留", "14 保留", _
                                          "15 保留"}
        ' English temperature curves. Entries 03 to 10 are the same text in all three temperature
        ' tables, so the language changes only 00 to 02 and the reserved 11 to 15. With PT100 at
        ' 10, this family has eleven choices before the reserved block (00 to 10), against ten in
        ' the pressure tables (00 to 09).
        _Temperature_E = New String(15) {"00 Not Used", "01 User Configured(Resistance)", "02 User Configured(4-20mA)", "03 VDO", "04 CURTIS", _
                                         "05 VOLVO-EC", "06 DATCON", "07 SGX", "08 SGD", "09 SGH", _
                                         "10 PT100", "11 Reserved", "12 Reserved", "13 Reserved", "14 Reserved", _
                                         "15 Reserved"}

        ' Simplified Chinese alarm texts, with 480 slots (bound 479) and no number prefix, so only
        ' the index identifies an alarm. By their wording the entries fall into four groups:
        ' shutdown alarms at 0 to 175, trip and stop at 176 to 239, trip without stop at 240 to
        ' 303 and warnings at 304 to 479. Parts of the groups share one layout. Indexes 176 to 229
        ' line up with 240 to 293 at an offset of 64, so input 3 is at 182 and at 246. Indexes 24
        ' to 111 line up with 328 to 415 at an offset of 304.
        _PLCAlarmStr_C = New String(479) {"紧急停机报警", "超速报警停机", "欠速报警停机", "速度信号丢失报警", "发电过频报警停机", _
                                          "发电欠频停机", "发电过压停机", "发电欠压停机", "起动失败报警", "发电过流停机", _
                                          "维护1时间到", "ECU报警停机", "逆功率报警停机", "过功率报警停机", "温度高输入报警停机", _
                                          "油压低输入报警停机", "ECU通信失败报警停机", "MSC ID错误报警停机", "电压总线错误报警停机", "发电相序错误报警停机", _
                                          "电压总线相序错误停机", "电流不平衡报警停机", "接地故障报警停机", "失磁故障报警停机", "温度传感器开路", _
                                          "温度高报警停机", "保留", "保留", "油压传感器开路", "保留", _
                                          "油压低报警停机", "保留", "液位传感器开路", "保留", "保留", _
                                          "保留", "可编程传感器1开路", "可编程1高报警停机", "可编程1低报警停机", "保留", _
                                          "可编程传感器2开路", "可编程2高报警停机", "可编程2低报警停机", "保留", "保留", _
                                          "保留", "保留", "保留", "输入模块1通信失败", "输入模块1排气温度高", _
                                          "输入模块1传感器15开路", "输入模块1传感器15高", "输入模块1传感器15低", "输入模块1传感器16开路", "输入模块1传感器16高", _
                                          "输入模块1传感器16低", "输入模块1传感器17开路", "输入模块1传感器17高", "输入模块1传感器17低", "输入模块1传感器18开路", _
                                          "输入模块1传感器18高", "输入模块1传感器18低", "输入模块1传感器19开路", "输入模块1传感器19高", "输入模块1传感器19低", _
                                          "输入模块1传感器20开路", "输入模块1传感器20高", "输入模块1传感器20低", "输入模块1传感器21开路", "输入模块1传感器21高", _
                                          "输入模块1传感器21低", "输入模块1传感器22开路", "输入模块1传感器22高", "输入模块1传感器22低", "输入模块1传感器23开路", _
                                          "输入模块1传感器23高", "输入模块1传感器23低", "输入模块1传感器24开路", "输入模块1传感器24高", "输入模块1传感器24低", _
                                          "输入模块2通信失败", "输入模块2排气温度高", "输入模块2传感器15开路", "输入模块2传感器15高", "输入模块2传感器15低", _
                                          "输入模块2传感器16开路", "输入模块2传感器16高", "输入模块2传感器16低", "输入模块2传感器17开路", "输入模块2传感器17高", _
                                          "输入模块2传感器17低", "输入模块2传感器18开路", "输入模块2传感器18高", "输入模块2传感器18低", "输入模块2传感器19开路", _
                                          "输入模块2传感器19高", "输入模块2传感器19低", "输入模块2传感器20开路", "输入模块2传感器20高", "输入模块2传感器20低", _
                                          "输入模块2传感器21开路", "输入模块2传感器21高", "输入模块2传感器21低", "输入模块2传感器22开路", "输入模块2传感器22高", _
                                          "输入模块2传感器22低", "输入模块2传感器23开路", "输入模块2传感器23高", "输入模块2传感器23低", "输入模块2传感器24开路", _
                                          "输入模块2传感器24高", "输入模块2传感器24低", "输入口1停机", "输入口2停机", "输入口3停机", _
                                          "输入口4停机", "输入口5停机", "输入口6停机", "输入口7停机", "输入口8停机", _
                                          "保留", "保留", "保留", "保留", "PLC功能1", _
                                          "PLC功能2", "PLC功能3", "PLC功能4", "PLC功能5", "PLC功能6", _
                                          "PLC功能7", "PLC功能8", "PLC功能9", "PLC功能10", "PLC功能11", _
                                          "PLC功能12", "PLC功能13", "PLC功能14", "PLC功能15", "PLC功能16", _
                                          "PLC功能17", "PLC功能18", "PLC功能19", "PLC功能20", "保留", _
                                          "保留", "扩展开关输入通信失败", "扩展开关输出通信失败", "扩展开关输入1", "扩展开关输入2", _
                                          "扩展开关输入3", "扩展开关输入4", "扩展开关输入5", "扩展开关输入6", "扩展开关输入7", _
                                          "扩展开关输入8", "扩展开关输入9", "扩展开关输入10", "扩展开关输入11", "扩展开关输入12", _
                                          "扩展开关输入13", "扩展开关输入14", "扩展开关输入15", "扩展开关输入16", "保留", _
                                          "保留", "保留", "保留", "保留", "保留", _
                                          "保留", "保留", "保留", "保留", "保留", _
                                          "保留", "过流跳闸停机", "维护1时间到", "逆功率跳闸停机", _
                                          "过功率跳闸停机", "输入口1跳闸停机", "输入口2跳闸停机", "输入口3跳闸停机", "输入口4跳闸停机", _
                                          "输入口5跳闸停机", "输入口6跳闸停机", "输入口7跳闸停机", "输入口8跳闸停机", "保留", _
                                          "保留", "扩展开关输入通信失败", "扩展开关输出通信失败", "PLC功能1", "PLC功能2", _
                                          "PLC功能3", "PLC功能4", "PLC功能5", "PLC功能6", "PLC功能7", _
                                          "PLC功能8", "PLC功能9", "PLC功能10", "PLC功能11", "PLC功能12", _
                                          "PLC功能13", "PLC功能14", "PLC功能15", "PLC功能16", "PLC功能17", _
                                          "PLC功能18", "PLC功能19", "PLC功能20", "保留", "保留", _
                                          "扩展开关输入1", "扩展开关输入2", "扩展开关输入3", "扩展开关输入4", "扩展开关输入5", _
                                          "扩展开关输入6", "扩展开关输入7", "扩展开关输入8", "扩展开关输入9", "扩展开关输入10", _
                                          "扩展开关输入11", "扩展开关输入12", "扩展开关输入13", "扩展开关输入14", "扩展开关输入15", _
                                          "扩展开关输入16", "市电过频跳闸停机", "市电欠频跳闸停机", "市电过压跳闸停机", "市电欠压跳闸停机", _
                                          "市电频率变化跳闸停机", "市电矢量漂移跳闸停机", "同步失败跳闸停机", "失磁故障跳闸停机", "接地故障跳闸停机", _
                                          "电流不平衡跳闸停机", "过流跳闸不停机", "维护1时间到", "逆功率跳闸不停机", "过功率跳闸不停机", _
                                          "输入口1跳闸不停机", "输入口2跳闸不停机", "输入口3跳闸不停机", "输入口4跳闸不停机", "输入口5跳闸不停机", _
                                          "输入口6跳闸不停机", "输入口7跳闸不停机", "输入口8跳闸不停机", "保留", "保留", _
                                          "扩展开关输入通信失败", "扩展开关输出通信失败", "PLC功能1", "PLC功能2", "PLC功能3", _
                                          "PLC功能4", "PLC功能5", "PLC功能6", "PLC功能7", "PLC功能8", _
                                          "PLC功能9", "PLC功能10", "PLC功能11", "PLC功能12", "PLC功能13", _
                                          "PLC功能14", "PLC功能15", "PLC功能16", "PLC功能17", "PLC功能18", _
                                          "PLC功能19", "PLC功能20", "保留", "保留", "扩展开关输入1", _
                                          "扩展开关输入2", "扩展开关输入3", "扩展开关输入4", "扩展开关输入5", "扩展开关输入6", _
                                          "扩展开关输入7", "扩展开关输入8", "扩展开关输入9", "扩展开关输入10", "扩展开关输入11", _
                                          "扩展开关输入12", "扩展开关输入13", "扩展开关输入14", "扩展开关输入15", "扩展开关输入16", _
                                          "保留", "保留", "发电容量不足", "市电开关失败", "发电开关失败", _
                                          "MSC模块少跳闸不停机", "失磁故障跳闸不停机", "接地故障跳闸不停机", "电流不平衡跳闸不停机", "同步失败跳闸不停机", _
                                          "超速警告", "欠速警告", "速度信号丢失警告", "发电过频警告", "发电欠频警告", _
                                          "发电过压警告", "发电欠压警告", "发电过流警告", "停机失败警告", "充电失败警告", _
                                          "电池过压警告", "电池欠压警告", "维护1时间到", "逆功率警告", "过功率警告", _
                                          "ECU警告", "发电缺相警告 ", "发电逆相序警告", "同步失败警告", "电流不平衡警告", _
                                          "接地故障警告", "失磁故障警告", "市电开关失败警告", "发电开关失败警告", "温度传感器开路", _
                                          "温度高警告", "保留", "GOV达到限制值", "油压传感器开路", "保留", _
                                          "油压低警告", "AVR达到限制值", "液位传感器开路", "保留", "液位低警告", _
                                          "保留", "可编程传感器1开路", "可编程传感器1高", "可编程传感器1低", "保留", _
                                          "可编程传感器2开路", "可编程传感器2高", "可编程传感器2低", "保留", "保留", _
                                          "保留", "保留", "保留", "输入模块1通信失败", "输入模块1排气温度高", _
                                          "输入模块1传感器15开路", "输入模块1传感器15高", "输入模块1传感器15低", "输入模块1传感器16开路", "输入模块1传感器16高", _
                                          "输入模块1传感器16低", "输入模块1传感器17开路", "输入模块1传感器17高", "输入模块1传感器17低", "输入模块1传感器18开路", _
                                          "输入模块1传感器18高", "输入模块1传感器18低", "输入模块1传感器19开路", "输入模块1传感器19高", "输入模块1传感器19低", _
                                          "输入模块1传感器20开路", "输入模块1传感器20高", "输入模块1传感器20低", "输入模块1传感器21开路", "输入模块1传感器21高", _
                                          "输入模块1传感器21低", "输入模块1传感器22开路", "输入模块1传感器22高", "输入模块1传感器22低", "输入模块1传感器23开路", _
                                          "输入模块1传感器23高", "输入模块1传感器23低", "输入模块1传感器24开路", "输入模块1传感器24高", "输入模块1传感器24低", _
                                          "输入模块2通信失败", "输入模块2排气温度高", "输入模块2传感器15开路", "输入模块2传感器15高", "输入模块2传感器15低", _
                                          "输入模块2传感器16开路", "输入模块2传感器16高", "输入模块2传感器16低", "输入模块2传感器17开路", "输入模块2传感器17高", _
                                          "输入模块2传感器17低", "输入模块2传感器18开路", "输入模块2传感器18高", "输入模块2传感器18低", "输入模块2传感器19开路", _
                                          "输入模块2传感器19高", "输入模块2传感器19低", "输入模块2传感器20开路", "输入模块2传感器20高", "输入模块2传感器20低", _
                                          "输入模块2传感器21开路", "输入模块2传感器21高", "输入模块2传感器21低", "输入模块2传感器22开路", "输入模块2传感器22高", _
                                          "输入模块2传感器22低", "输入模块2传感器23开路", "输入模块2传感器23高", "输入模块2传感器23低", "输入模块2传感器24开路", _
                                          "输入模块2传感器24高", "输入模块2传感器24低", "GSM通信失败警告", "扩展开关输入通信失败", "扩展开关输出通信失败", _
                                          "扩展开关输入1", "扩展开关输入2", "扩展开关输入3", "扩展开关输入4", "扩展开关输入5", _
                                          "扩展开关输入6", "扩展开关输入7", "扩展开关输入8", "扩展开关输入9", "扩展开关输入10", _
                                          "扩展开关输入11", "扩展开关输入12", "扩展开关输入13", "扩展开关输入14", "扩展开关输入15", _
                                          "扩展开关输入16", "市电过频警告", "市电欠频警告", "市电过压警告", "市电欠压警告", _
                                          "市电频率变化警告", "市电矢量漂移警告", "频率误差大警告", "MSC模块少警告", "保留", _
                                          "保留", "保留", "保留", "保留", "输入口1警告", _
                                          "输入口2警告", "输入口3警告", "输入口4警告", "输入口5警告", "输入口6警告", _
                                          "输入口7警告", "输入口8警告", "保留", "保留", "保留", _
                                          "保留", "PLC功能1", "PLC功能2", "PLC功能3", "PLC功能4", _
                                          "PLC功能5", "PLC功能6", "PLC功能7", "PLC功能8", "PLC功能9", _
                                          "PLC功能10", "PLC功能11", "PLC功能12", "PLC功能13", "PLC功能14", _
                                          "PLC功能15", "PLC功能16", "PLC功能17", "PLC功能18", "PLC功能19", _
                                          "PLC功能20"}
        ' Traditional Chinese alarm texts, with the same 480 slots and the same group
        ' boundaries at 176, 240 and 304. The source rows hold five entries each, except one
        ' row of four and the final row of one. The row of four starts at index 175 and puts
        ' index 176 in its second place. A position found by counting rows × 5 is therefore
        ' one too high for every entry from 179 on. Count entries, not rows, when locating an
        ' index to edit.
        _PLCAlarmStr_TW = New String(479) {"緊急停機報警", "超速報警停機", "欠速報警停機", "速度信號丟失報警", "發電過頻報警停機", _
                                           "發電欠頻停機", "發電過壓停機", "發電欠壓停機", "起動失敗報警", "發電過流停機", _
                                           "維護1時間到", "ECU報警停機", "逆功率報警停機", "過功率報警停機", "溫度高輸入報警停機", _
                                           "油壓低輸入報警停機", "ECU通信失敗報警停機", "MSC ID錯誤報警停機", "電壓總綫錯誤報警停機", "發電相序錯誤報警停機", _
                                           "電壓總綫相序錯誤停機", "電流不平衡報警停機", "接地故障報警停機", "失磁故障報警停機", "溫度傳感器開路", _
                                           "溫度高報警停機", "保留", "保留", "油壓傳感器開路", "保留", _
                                           "油壓低報警停機", "保留", "液位傳感器開路", "保留", "保留", _
                                           "保留", "可編程傳感器1開路", "可編程1高報警停機", "可編程1低報警停機", "保留", _
                                           "可編程傳感器2開路", "可編程2高報警停機", "可編程2低報警停機", "保留", "保留", _
                                           "保留", "保留", "保留", "輸入模塊1通信失敗", "輸入模塊1排氣溫度高", _
                                           "輸入模塊1傳感器15開路", "輸入模塊1傳感器15高", "輸入模塊1傳感器15低", "輸入模塊1傳感器16開路", "輸入模塊1傳感器16高", _
                                           "輸入模塊1傳感器16低", "輸入模塊1傳感器17開路", "輸入模塊1傳感器17高", "輸入模塊1傳感器17低", "輸入模塊1傳感器18開路", _
                                           "輸入模塊1傳感器18高", "輸入模塊1傳感器18低", "輸入模塊1傳感器19開路", "輸入模塊1傳感器19高", "輸入模塊1傳感器19低", _
                                           "輸入模塊1傳感器20開路", "輸入模塊1傳感器20高", "輸入模塊1傳感器20低", "輸入模塊1傳感器21開路", "輸入模塊1傳感器21高", _
                                           "輸入模塊1傳感器21低", "輸入模塊1傳感器22開路", "輸入模塊1傳感器22高", "輸入模塊1傳感器22低", "輸入模塊1傳感器23開路", _
                                           "輸入模塊1傳感器23高", "輸入模塊1傳感器23低", "輸入模塊1傳感器24開路", "輸入模塊1傳感器24高", "輸入模塊1傳感器24低", _
                                           "輸入模塊2通信失敗", "輸入模塊2排氣溫度高", "輸入模塊2傳感器15開路", "輸入模塊2傳感器15高", "輸入模塊2傳感器15低", _
                                           "輸入模塊2傳感器16開路", "輸入模塊2傳感器16高", "輸入模塊2傳感器16低", "輸入模塊2傳感器17開路", "輸入模塊2傳感器17高", _
                                           "輸入模塊2傳感器17低", "輸入模塊2傳感器18開路", "輸入模塊2傳感器18高", "輸入模塊2傳感器18低", "輸入模塊2傳感器19開路", _
                                           "輸入模塊2傳感器19高", "輸入模塊2傳感器19低", "輸入模塊2傳感器20開路", "輸入模塊2傳感器20高", "輸入模塊2傳感器20低", _
                                           "輸入模塊2傳感器21開路", "輸入模塊2傳感器21高", "輸入模塊2傳感器21低", "輸入模塊2傳感器22開路", "輸入模塊2傳感器22高", _
                                           "輸入模塊2傳感器22低", "輸入模塊2傳感器23開路", "輸入模塊2傳感器23高", "輸入模塊2傳感器23低", "輸入模塊2傳感器24開路", _
                                           "輸入模塊2傳感器24高", "輸入模塊2傳感器24低", "輸入口1停機", "輸入口2停機", "輸入口3停機", _
                                           "輸入口4停機", "輸入口5停機", "輸入口6停機", "輸入口7停機", "輸入口8停機", _
                                           "保留", "保留", "保留", "保留", "PLC功能1", _
                                           "PLC功能2", "PLC功能3", "PLC功能4", "PLC功能5", "PLC功能6", _
                                           "PLC功能7", "PLC功能8", "PLC功能9", "PLC功能10", "PLC功能11", _
                                           "PLC功能12", "PLC功能13", "PLC功能14", "PLC功能15", "PLC功能16", _
                                           "PLC功能17", "PLC功能18", "PLC功能19", "PLC功能20", "保留", _
                                           "保留", "擴展開關輸入通信失敗", "擴展開關輸出通信失敗", "擴展開關輸入1", "擴展開關輸入2", _
                                           "擴展開關輸入3", "擴展開關輸入4", "擴展開關輸入5", "擴展開關輸入6", "擴展開關輸入7", _
                                           "擴展開關輸入8", "擴展開關輸入9", "擴展開關輸入10", "擴展開關輸入11", "擴展開關輸入12", _
                                           "擴展開關輸入13", "擴展開關輸入14", "擴展開關輸入15", "擴展開關輸入16", "保留", _
                                           "保留", "保留", "保留", "保留", "保留", _
                                           "保留", "保留", "保留", "保留", "保留", _
                                           "保留", "過流跳閘停機", "維護1時間到", "逆功率跳閘停機", _
                                           "過功率跳閘停機", "輸入口1跳閘停機", "輸入口2跳閘停機", "輸入口3跳閘停機", "輸入口4跳閘停機", _
                                           "輸入口5跳閘停機", "輸入口6跳閘停機", "輸入口7跳閘停機", "輸入口8跳閘停機", "保留", _
                                           "保留", "擴展開關輸入通信失敗", "擴展開關輸出通信失敗", "PLC功能1", "PLC功能2", _
                                           "PLC功能3", "PLC功能4", "PLC功能5", "PLC功能6", "PLC功能7", _
                                           "PLC功能8", "PLC功能9", "PLC功能10", "PLC功能11", "PLC功能12", _
                                           "PLC功能13", "PLC功能14", "PLC功能15", "PLC功能16", "PLC功能17", _
                                           "PLC功能18", "PLC功能19", "PLC功能20", "保留", "保留", _
                                           "擴展開關輸入1", "擴展開關輸入2", "擴展開關輸入3", "擴展開關輸入4", "擴展開關輸入5", _
                                           "擴展開關輸入6", "擴展開關輸入7", "擴展開關輸入8", "擴展開關輸入9", "擴展開關輸入10", _
                                           "擴展開關輸入11", "擴展開關輸入12", "擴展開關輸入13", "擴展開關輸入14", "擴展開關輸入15", _
                                           "擴展開關輸入16", "市電過頻跳閘停機", "市電欠頻跳閘停機", "市電過壓跳閘停機", "市電欠壓跳閘停機", _
                                           "市電頻率變化跳閘停機", "市電矢量漂移跳閘停機", "同步失敗跳閘停機", "失磁故障跳閘停機", "接地故障跳閘停機", _
                                           "電流不平衡跳閘停機", "過流跳閘不停機", "維護1時間到", "逆功率跳閘不停機", "過功率跳閘不停機", _
                                           "輸入口1跳閘不停機", "輸入口2跳閘不停機", "輸入口3跳閘不停機", "輸入口4跳閘不停機", "輸入口5跳閘不停機", _
                                           "輸入口6跳閘不停機", "輸入口7跳閘不停機", "輸入口8跳閘不停機", "保留", "保留", _
                                           "擴展開關輸入通信失敗", "擴展開關輸出通信失敗", "PLC功能1", "PLC功能2", "PLC功能3", _
                                           "PLC功能4", "PLC功能5", "PLC功能6", "PLC功能7", "PLC功能8", _
                                           "PLC功能9", "PLC功能10", "PLC功能11", "PLC功能12", "PLC功能13", _
                                           "PLC功能14", "PLC功能15", "PLC功能16", "PLC功能17", "PLC功能18", _
                                           "PLC功能19", "PLC功能20", "保留", "保留", "擴展開關輸入1", _
                                           "擴展開關輸入2", "擴展開關輸入3", "擴展開關輸入4", "擴展開關輸入5", "擴展開關輸入6", _
                                           "擴展開關輸入7", "擴展開關輸入8", "擴展開關輸入9", "擴展開關輸入10", "擴展開關輸入11", _
                                           "擴展開關輸入12", "擴展開關輸入13", "擴展開關輸入14", "擴展開關輸入15", "擴展開關輸入16", _
                                           "保留", "保留", "發電容量不足", "市電開關失敗", "發電開關失敗", _
                                           "MSC模塊少跳閘不停機", "失磁故障跳閘不停機", "接地故障跳閘不停機", "電流不平衡跳閘不停機", "同步失敗跳閘不停機", _
                                           "超速警告", "欠速警告", "速度信號丟失警告", "發電過頻警告", "發電欠頻警告", _
                                           "發電過壓警告", "發電欠壓警告", "發電過流警告", "停機失敗警告", "充電失敗警告", _
                                           "電池過壓警告", "電池欠壓警告", "維護1時間到", "逆功率警告", "過功率警告", _
                                           "ECU警告", "發電缺相警告 ", "發電逆相序警告", "同步失敗警告", "電流不平衡警告", _
                                           "接地故障警告", "失磁故障警告", "市電開關失敗警告", "發電開關失敗警告", "溫度傳感器開路", _
                                           "溫度高警告", "保留", "GOV達到限制值", "油壓傳感器開路", "保留", _
                                           "油壓低警告", "AVR達到限制值", "液位傳感器開路", "保留", "液位低警告", _
                                           "保留", "可編程傳感器1開路", "可編程傳感器1高", "可編程傳感器1低", "保留", _
                                           "可編程傳感器2開路", "可編程傳感器2高", "可編程傳感器2低", "保留", "保留", _
                                           "保留", "保留", "保留", "輸入模塊1通信失敗", "輸入模塊1排氣溫度高", _
                                           "輸入模塊1傳感器15開路", "輸入模塊1傳感器15高", "輸入模塊1傳感器15低", "輸入模塊1傳感器16開路", "輸入模塊1傳感器16高", _
                                           "輸入模塊1傳感器16低", "輸入模塊1傳感器17開路", "輸入模塊1傳感器17高", "輸入模塊1傳感器17低", "輸入模塊1傳感器18開路", _
                                           "輸入模塊1傳感器18高", "輸入模塊1傳感器18低", "輸入模塊1傳感器19開路", "輸入模塊1傳感器19高", "輸入模塊1傳感器19低", _
                                           "輸入模塊1傳感器20開路", "輸入模塊1傳感器20高", "輸入模塊1傳感器20低", "輸入模塊1傳感器21開路", "輸入模塊1傳感器21高", _
                                           "輸入模塊1傳感器21低", "輸入模塊1傳感器22開路", "輸入模塊1傳感器22高", "輸入模塊1傳感器22低", "輸入模塊1傳感器23開路", _
                                           "輸入模塊1傳感器23高", "輸入模塊1傳感器23低", "輸入模塊1傳感器24開路", "輸入模塊1傳感器24高", "輸入模塊1傳感器24低", _
                                           "輸入模塊2通信失敗", "輸入模塊2排氣溫度高", "輸入模塊2傳感器15開路", "輸入模塊2傳感器15高", "輸入模塊2傳感器15低", _
                                           "輸入模塊2傳感器16開路", "輸入模塊2傳感器16高", "輸入模塊2傳感器16低", "輸入模塊2傳感器17開路", "輸入模塊2傳感器17高", _
                                           "輸入模塊2傳感器17低", "輸入模塊2傳感器18開路", "輸入模塊2傳感器18高", "輸入模塊2傳感器18低", "輸入模塊2傳感器19開路", _
                                           "輸入模塊2傳感器19高", "輸入模塊2傳感器19低", "輸入模塊2傳感器20開路", "輸入模塊2傳感器20高", "輸入模塊2傳感器20低", _
                                           "輸入模塊2傳感器21開路", "輸入模塊2傳感器21高", "輸入模塊2傳感器21低", "輸入模塊2傳感器22開路", "輸入模塊2傳感器22高", _
                                           "輸入模塊2傳感器22低", "輸入模塊2傳感器23開路", "輸入模塊2傳感器23高", "輸入模塊2傳感器23低", "輸入模塊2傳感器24開路", _
                                           "輸入模塊2傳感器24高", "輸入模塊2傳感器24低", "GSM通信失敗警告", "擴展開關輸入通信失敗", "擴展開關輸出通信失敗", _
                                           "擴展開關輸入1", "擴展開關輸入2", "擴展開關輸入3", "擴展開關輸入4", "擴展開關輸入5", _
                                           "擴展開關輸入6", "擴展開關輸入7", "擴展開關輸入8", "擴展開關輸入9", "擴展開關輸入10", _
                                           "擴展開關輸入11", "擴展開關輸入12", "擴展開關輸入13", "擴展開關輸入14", "擴展開關輸入15", _
                                           "擴展開關輸入16", "市電過頻警告", "市電欠頻警告", "市電過壓警告", "市電欠壓警告", _
                                           "市電頻率變化警告", "市電矢量漂移警告", "頻率誤差大警告", "MSC模塊少警告", "保留", _
                                           "保留", "保留", "保留", "保留", "輸入口1警告", _
                                           "輸入口2警告", "輸入口3警告", "輸入口4警告", "輸入口5警告", "輸入口6警告", _
                                           "輸入口7警告", "輸入口8警告", "保留", "保留", "保留", _
                                           "保留", "PLC功能1", "PLC功能2", "PLC功能3", "PLC功能4", _
                                           "PLC功能5", "PLC功能6", "PLC功能7", "PLC功能8", "PLC功能9", _
                                           "PLC功能10", "PLC功能11", "PLC功能12", "PLC功能13", "PLC功能14", _
                                           "PLC功能15", "PLC功能16", "PLC功能17", "PLC功能18", "PLC功能19", _
                                           "PLC功能20"}
        ' English alarm texts, with the same 480 slots and boundaries. Many texts carry no
        ' group word, for example "Over Current" at 9, 176, 240 and 311. The group an alarm
        ' belongs to can only be told from its index range, and the same applies to "Earth
        ' Fault", "Reverse Power" and "Exp DI Input n", which appear in several groups.
        _PLCAlarmStr_E = New String(479) {"Emergency Stop", "Over Speed", "Under Speed", "Loss of Speed Signal", "Over Frequency", _
                                          "Under Frequency", "Over Voltage", "Under Voltage", "Fail to Start", "Over Current", _
                                          "Maintenance 1 Due", "ECU Shutdown", "Reverse Power Shutdown", "Over Power Shutdown", "Aux High Temp Shutdown", _
                                          "Aux Low OP Shutdown", "ECU Com Fail Shutdown", "MSC ID Error", "Volt Bus Error", "Gen Phase Seq Wrong", _
                                          "Bus Phase Seq Wrong", "Negative Seq Current", "Earth Fault", "Loss of Excitation", "Temp Sensor Open", _
                                          "High Temp Shutdown", "Reserved", "Reserved", "Pressure Sensor Open", "Reserved", _
                                          "Low OP Shutdown", "Reserved", "Level Sensor Open", "Reserved", "Reserved", _
                                          "Reserved", "Flexible Sensor 1 Open", "Flexible Sensor 1 High", "Flexible Sensor 1 Low", "Reserved", _
                                          "Flexible Sensor 2 Open", "Flexible Sensor 2 High", "Flexible Sensor 2 Low", "Reserved", "Reserved", _
                                          "Reserved", "Reserved", "Reserved", "EXP 1 Com Fail", "EXP 1 ExhaustTempHigh", _
                                          "EXP 1 Sensor 15 Open", "EXP 1 Sensor 15 High", "EXP 1 Sensor 15 Low", "EXP 1 Sensor 16 Open", "EXP 1 Sensor 16 High", _
                                          "EXP 1 Sensor 16 Low", "EXP 1 Sensor 17 Open", "EXP 1 Sensor 17 High", "EXP 1 Sensor 17 Low", "EXP 1 Sensor 18 Open", _
                                          "EXP 1 Sensor 18 High", "EXP 1 Sensor 18 Low", "EXP 1 Sensor 19 Open", "EXP 1 Sensor 19 High", "EXP 1 Sensor 19 Low", _
                                          "EXP 1 Sensor 20 Open", "EXP 1 Sensor 20 High", "EXP 1 Sensor 20 Low", "EXP 1 Sensor 21 Open", "EXP 1 Sensor 21 High", _
                                          "EXP 1 Sensor 21 Low", "EXP 1 Sensor 22 Open", "EXP 1 Sensor 22 High", "EXP 1 Sensor 22 Low", "EXP 1 Sensor 23 Open", _
                                          "EXP 1 Sensor 23 High", "EXP 1 Sensor 23 Low", "EXP 1 Sensor 24 Open", "EXP 1 Sensor 24 High", "EXP 1 Sensor 24 Low", _
                                          "EXP 2 Com Fail", "EXP 2 ExhaustTempHigh", "EXP 2 Sensor 15 Open", "EXP 2 Sensor 15 High", "EXP 2 Sensor 15 Low", _
                                          "EXP 2 Sensor 16 Open", "EXP 2 Sensor 16 High", "EXP 2 Sensor 16 Low", "EXP 2 Sensor 17 Open", "EXP 2 Sensor 17 High", _
                                          "EXP 2 Sensor 17 Low", "EXP 2 Sensor 18 Open", "EXP 2 Sensor 18 High", "EXP 2 Sensor 18 Low", "EXP 2 Sensor 19 Open", _
                                          "EXP 2 Sensor 19 High", "EXP 2 Sensor 19 Low", "EXP 2 Sensor 20 Open", "EXP 2 Sensor 20 High", "EXP 2 Sensor 20 Low", _
                                          "EXP 2 Sensor 21 Open", "EXP 2 Sensor 21 High", "EXP 2 Sensor 21 Low", "EXP 2 Sensor 22 Open", "EXP 2 Sensor 22 High", _
                                          "EXP 2 Sensor 22 Low", "EXP 2 Sensor 23 Open", "EXP 2 Sensor 23 High", "EXP 2 Sensor 23 Low", "EXP 2 Sensor 24 Open", _
                                          "EXP 2 Sensor 24 High", "EXP 2 Sensor 24 Low", "Aux Input 1 Shutdown", "Aux Input 2 Shutdown", "Aux Input 3 Shutdown", _
                                          "Aux Input 4 Shutdown", "Aux Input 5 Shutdown", "Aux Input 6 Shutdown", "Aux Input 7 Shutdown", "Aux Input 8 Shutdown", _
                                          "Reserved", "Reserved", "Reserved", "Reserved", "PLC Function 1", _
                                          "PLC Function 2", "PLC Function 3", "PLC Function 4", "PLC Function 5", "PLC Function 6", _
                                          "PLC Function 7", "PLC Function 8", "PLC Function 9", "PLC Function 10", "PLC Function 11", _
                                          "PLC Function 12", "PLC Function 13", "PLC Function 14", "PLC Function 15", "PLC Function 16", _
                                          "PLC Function 17", "PLC Function 18", "PLC Function 19", "PLC Function 20", "Reserved", _
                                          "Reserved", "Exp DI Com Fail", "Exp DOUT Com Fail", "Exp DI Input 1", "Exp DI Input 2", _
                                          "Exp DI Input 3", "Exp DI Input 4", "Exp DI Input 5", "Exp DI Input 6", "Exp DI Input 7", _
                                          "Exp DI Input 8", "Exp DI Input 9", "Exp DI Input 10", "Exp DI Input 11", "Exp DI Input 12", _
                                          "Exp DI Input 13", "Exp DI Input 14", "Exp DI Input 15", "Exp DI Input 16", "Reserved", _
                                          "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", _
                                          "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", _
                                          "Reserved", "Over Current", "Maintenance 1 Due", "Reverse Power", _
                                          "Over Power", "Input 1 ELE Trip", "Input 2 ELE Trip", "Input 3 ELE Trip", "Input 4 ELE Trip", _
                                          "Input 5 ELE Trip", "Input 6 ELE Trip", "Input 7 ELE Trip", "Input 8 ELE Trip", "Reserved", _
                                          "Reserved", "Exp DI Com Fail", "Exp DOUT Com Fail", "PLC Function 1", "PLC Function 2", _
                                          "PLC Function 3", "PLC Function 4", "PLC Function 5", "PLC Function 6", "PLC Function 7", _
                                          "PLC Function 8", "PLC Function 9", "PLC Function 10", "PLC Function 11", "PLC Function 12", _
                                          "PLC Function 13", "PLC Function 14", "PLC Function 15", "PLC Function 16", "PLC Function 17", _
                                          "PLC Function 18", "PLC Function 19", "PLC Function 20", "Reserved", "Reserved", _
                                          "Exp DI Input 1", "Exp DI Input 2", "Exp DI Input 3", "Exp DI Input 4", "Exp DI Input 5", _
                                          "Exp DI Input 6", "Exp DI Input 7", "Exp DI Input 8", "Exp DI Input 9", "Exp DI Input 10", _
                                          "Exp DI Input 11", "Exp DI Input 12", "Exp DI Input 13", "Exp DI Input 14", "Exp DI Input 15", _
                                          "Exp DI Input 16", "Mains Over Freq", "Mains Under Freq", "Mains Over Voltage", "Mains Under Voltage", _
                                          "Mains ROCOF", "Mains Vector Shift", "Fail to Sync ", "Loss of Excitation", "Earth Fault", _
                                          "Negative Seq Current", "Over Current", "Maintenance 1 Due", "Reverse Power", "Over Power", _
                                          "Input 1 Trip", "Input 2 Trip", "Input 3 Trip", "Input 4 Trip", "Input 5 Trip", _
                                          "Input 6 Trip", "Input 7 Trip", "Input 8 Trip", "Reserved", "Reserved", _
                                          "Exp DI Com Fail", "Exp DOUT Com Fail", "PLC Function 1", "PLC Function 2", "PLC Function 3", _
                                          "PLC Function 4", "PLC Function 5", "PLC Function 6", "PLC Function 7", "PLC Function 8", _
                                          "PLC Function 9", "PLC Function 10", "PLC Function 11", "PLC Function 12", "PLC Function 13", _
                                          "PLC Function 14", "PLC Function 15", "PLC Function 16", "PLC Function 17", "PLC Function 18", _
                                          "PLC Function 19", "PLC Function 20", "Reserved", "Reserved", "Exp DI Input 1", _
                                          "Exp DI Input 2", "Exp DI Input 3", "Exp DI Input 4", "Exp DI Input 5", "Exp DI Input 6", _
                                          "Exp DI Input 7", "Exp DI Input 8", "Exp DI Input 9", "Exp DI Input 10", "Exp DI Input 11", _
                                          "Exp DI Input 12", "Exp DI Input 13", "Exp DI Input 14", "Exp DI Input 15", "Exp DI Input 16", _
                                          "Reserved", "Reserved", "Gen Capacity Insuffice ", "Mains Breaker Fail", "Gen Breaker Fail", _
                                          "MSC Too Few Sets", "Loss of Excitation", "Earth Fault", "Negative Seq Current", "Fail to Sync", _
                                          "Over Speed", "Under Speed", "Loss Of Speed", "Over Frequency", "Under Frequency", _
                                          "Over Voltage", "Under Voltage", "Over Current", "Fail to Stop", "Charge Alt Fail", _
                                          "Battery High Voltage ", "Battery Low Voltage", "Maintenance 1 Due", "Reverse Power", "Over Power", _
                                          "ECU Warn", "Gen Loss Of Phase", "Gen Phase Seq Wrong", "Fail to Sync ", "Negative Seq Current", _
                                          "Earth Fault", "Loss of Excitation", "Mains Breaker Warn", "Gen Breaker Warn", "Temp Sensor Open", _
                                          "High Temp Warn", "Reserved", "GOV Reach Limit", "Pressure Sensor Open", "Reserved", _
                                          "Low OP Warn", "AVR Reach Limit", "Level Sensor Open", "Reserved", "Low Level Warn", _
                                          "Reserved", "Flexible Sensor 1 Open", "Flexible Sensor 1 High", "Flexible Sensor 1 Low", "Reserved", _
                                          "Flexible Sensor 2 Open", "Flexible Sensor 2 High", "Flexible Sensor 2 Low", "Reserved", "Reserved", _
                                          "Reserved", "Reserved", "Reserved", "EXP 1 Com Fail", "EXP 1 ExhaustTempHigh", _
                                          "EXP 1 Sensor 15 Open", "EXP 1 Sensor 15 High", "EXP 1 Sensor 15 Low", "EXP 1 Sensor 16 Open", "EXP 1 Sensor 16 High", _
                                          "EXP 1 Sensor 16 Low", "EXP 1 Sensor 17 Open", "EXP 1 Sensor 17 High", "EXP 1 Sensor 17 Low", "EXP 1 Sensor 18 Open", _
                                          "EXP 1 Sensor 18 High", "EXP 1 Sensor 18 Low", "EXP 1 Sensor 19 Open", "EXP 1 Sensor 19 High", "EXP 1 Sensor 19 Low", _
                                          "EXP 1 Sensor 20 Open", "EXP 1 Sensor 20 High", "EXP 1 Sensor 20 Low", "EXP 1 Sensor 21 Open", "EXP 1 Sensor 21 High", _
                                          "EXP 1 Sensor 21 Low", "EXP 1 Sensor 22 Open", "EXP 1 Sensor 22 High", "EXP 1 Sensor 22 Low", "EXP 1 Sensor 23 Open", _
                                          "EXP 1 Sensor 23 High", "EXP 1 Sensor 23 Low", "EXP 1 Sensor 24 Open", "EXP 1 Sensor 24 High", "EXP 1 Sensor 24 Low", _
                                          "EXP 2 Com Fail", "EXP 2 ExhaustTempHigh", "EXP 2 Sensor 15 Open", "EXP 2 Sensor 15 High", "EXP 2 Sensor 15 Low", _
                                          "EXP 2 Sensor 16 Open", "EXP 2 Sensor 16 High", "EXP 2 Sensor 16 Low", "EXP 2 Sensor 17 Open", "EXP 2 Sensor 17 High", _
                                          "EXP 2 Sensor 17 Low", "EXP 2 Sensor 18 Open", "EXP 2 Sensor 18 High", "EXP 2 Sensor 18 Low", "EXP 2 Sensor 19 Open", _
                                          "EXP 2 Sensor 19 High", "EXP 2 Sensor 19 Low", "EXP 2 Sensor 20 Open", "EXP 2 Sensor 20 High", "EXP 2 Sensor 20 Low", _
                                          "EXP 2 Sensor 21 Open", "EXP 2 Sensor 21 High", "EXP 2 Sensor 21 Low", "EXP 2 Sensor 22 Open", "EXP 2 Sensor 22 High", _
                                          "EXP 2 Sensor 22 Low", "EXP 2 Sensor 23 Open", "EXP 2 Sensor 23 High", "EXP 2 Sensor 23 Low", "EXP 2 Sensor 24 Open", _
                                          "EXP 2 Sensor 24 High", "EXP 2 Sensor 24 Low", "GSM Com Fail Warn", "Exp DI Com Fail", "Exp DOUT Com Fail", _
                                          "Exp DI Input 1", "Exp DI Input 2", "Exp DI Input 3", "Exp DI Input 4", "Exp DI Input 5", _
                                          "Exp DI Input 6", "Exp DI Input 7", "Exp DI Input 8", "Exp DI Input 9", "Exp DI Input 10", _
                                          "Exp DI Input 11", "Exp DI Input 12", "Exp DI Input 13", "Exp DI Input 14", "Exp DI Input 15", _
                                          "Exp DI Input 16", "Mains Over Freq", "Mains Under Freq", "Mains Over Voltage", "Mains Under Voltage", _
                                          "Mains ROCOF", "Mains Vector Shift", "Freq Error Too High", "MSC Too Few Sets", "Reserved", _
                                          "Reserved", "Reserved", "Reserved", "Reserved", "Aux Input 1 Warn", _
                                          "Aux Input 2 Warn", "Aux Input 3 Warn", "Aux Input 4 Warn", "Aux Input 5 Warn", "Aux Input 6 Warn", _
                                          "Aux Input 7 Warn", "Aux Input 8 Warn", "Reserved", "Reserved", "Reserved", _
                                          "Reserved", "PLC Function 1", "PLC Function 2", "PLC Function 3", "PLC Function 4", _
                                          "PLC Function 5", "PLC Function 6", "PLC Function 7", "PLC Function 8", "PLC Function 9", _
                                          "PLC Function 10", "PLC Function 11", "PLC Function 12", "PLC Function 13", "PLC Function 14", _
                                          "PLC Function 15", "PLC Function 16", "PLC Function 17", "PLC Function 18", "PLC Function 19", _
                                          "PLC Function 20"}
        ' Stores the name exactly as passed, after all tables are built. There is no check for
        ' Nothing or an empty string, so any such value is kept as given.
        _ConName = strName
    End Sub

#End Region ' Language

End Class
