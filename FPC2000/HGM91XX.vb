Imports System.Drawing.Printing
Imports System.IO
Imports System.Text

''' <summary>
''' Controller for this model family. It provides localized option lists indexed by the raw codes
''' stored in the configuration, where each entry's numeric prefix equals its index, and it builds
''' the printable configuration report.
''' </summary>
Public Class HGM91XX
    Inherits Controller
    ''' <summary>
    ''' Model name whose trailing digits drive the Input_* and Output_C/Output_TW getters. The
    ''' parameterless constructor leaves it Nothing, and calling EndsWith on Nothing throws, so it
    ''' must be set before those getters are read.
    ''' </summary>
    Private _ConName As String
    ''' <summary>
    ''' 输入量
    ''' </summary>
    Private _Input_C() As String = {"00 用户自定义", _
                                   "01 保留", _
                                   "02 报警静音", _
                                   "03 报警复位", _
                                   "04 保留", _
                                   "05 灯测试", _
                                   "06 面板按键禁止", _
                                   "07 保留", _
                                   "08 怠速模式", _
                                   "09 自动停机禁止", _
                                   "10 自动开机禁止", _
                                   "11 定时开机禁止", _
                                   "12 保留", _
                                   "13 发电合闸状态输入", _
                                   "14 发电带载禁止", _
                                   "15 市电合闸状态输入", _
                                   "16 市电带载禁止", _
                                   "17 自动模式输入", _
                                   "18 自动模式禁止", _
                                   "19 保留", _
                                   "20 保留", _
                                   "21 报警停机禁止", _
                                   "22 仪表模式", _
                                   "23 保留", _
                                   "24 复位维护时间", _
                                   "25 保留", _
                                   "26 温度高停机输入", _
                                   "27 油压低停机输入", _
                                   "28 保留", _
                                   "29 远程开机(不带载)", _
                                   "30 手动开机输入", _
                                   "31 保留", _
                                   "32 保留", _
                                   "33 模拟停机按键", _
                                   "34 模拟手动按键", _
                                   "35 保留", _
                                   "36 模拟自动按键", _
                                   "37 模拟起动按键", _
                                   "38 模拟发电合分闸按键", _
                                   "39 模拟市电合分闸按键", _
                                   "40 保留", _
                                   "41 保留", _
                                   "42 保留", _
                                   "43 保留", _
                                   "44 保留", _
                                   "45 模拟市电正常", _
                                    "46 模拟市电异常", _
                                     "47 选择性配置1有效", _
                                     "48 选择性配置2有效", _
                                     "49 选择性配置3有效", _
                                     "50 保留"}
    ''' <summary>
    ''' This list must keep the same length and order as _Input_C, because the same stored code
    ''' indexes every language.
    ''' </summary>
    Private _Input_TW() As String = {"00 用戶自定義", _
                                   "01 保留", _
                                   "02 報警靜音", _
                                   "03 報警複位", _
                                   "04 保留", _
                                   "05 燈測試", _
                                   "06 面板按鍵禁止", _
                                   "07 保留", _
                                   "08 怠速模式", _
                                   "09 自動停機禁止", _
                                   "10 自動開機禁止", _
                                   "11 定時開機禁止", _
                                   "12 保留", _
                                   "13 發電合閘狀態輸入", _
                                   "14 發電帶載禁止", _
                                   "15 市電合閘狀態輸入", _
                                   "16 市電帶載禁止", _
                                   "17 自動模式輸入", _
                                   "18 自動模式禁止", _
                                   "19 保留", _
                                   "20 保留", _
                                   "21 報警停機禁止", _
                                   "22 儀錶模式", _
                                   "23 保留", _
                                   "24 複位維護時間", _
                                   "25 保留", _
                                   "26 溫度高停機輸入", _
                                   "27 油壓低停機輸入", _
                                   "28 保留", _
                                   "29 遠程開機(不帶載)", _
                                   "30 手動開機輸入", _
                                   "31 保留", _
                                   "32 保留", _
                                   "33 模擬停機按鍵", _
                                   "34 模擬手動按鍵", _
                                   "35 保留", _
                                   "36 模擬自動按鍵", _
                                   "37 模擬起動按鍵", _
                                   "38 模擬發電合分閘按鍵", _
                                   "39 模擬市電合分閘按鍵", _
                                   "40 保留", _
                                   "41 保留", _
                                   "42 保留", _
                                   "43 保留", _
                                   "44 保留", _
                                   "45 模擬市電正常", _
                                    "46 模擬市電异常", _
                                     "47 選擇性配置1有效", _
                                     "48 選擇性配置2有效", _
                                     "49 選擇性配置3有效", _
                                     "50 保留"}
    ''' <summary>
    ''' This English list has the same length and order as the Chinese list. Entries 15, 16, 39, 45
    ''' and 46 are rewritten by Input_E.
    ''' </summary>
    Private _Input_E() As String = {"00 User Configured", _
                                   "01 Reserved", _
                                   "02 Alarm Mute", _
                                   "03 Alarm Reset ", _
                                   "04 Reserved", _
                                   "05 Lamp Test", _
                                   "06 Panel Lock", _
                                   "07 Reserved", _
                                   "08 Idle Speed Active", _
                                   "09 Auto Stop Inhibit", _
                                   "10 Auto Start Inhibit", _
                                   "11 Scheduled Run Inhibit", _
                                   "12 Reserved", _
                                   "13 Generator Closed Auxiliary", _
                                   "14 Generator Load Inhibit", _
                                   "15 Mains Closed Auxiliary", _
                                   "16 Mains Load Inhibit", _
                                   "17 Auto Mode Lock", _
                                   "18 Auto Mode Inhibit", _
                                   "19 Reserved", _
                                   "20 Reserved", _
                                   "21 Alarm Stop Inhibit", _
                                   "22 Aux Instrument Mode", _
                                   "23 Reserved", _
                                   "24 Reset Maintenance Alarm", _
                                   "25 Reserved", _
                                   "26 High Temperatue Shutdown", _
                                   "27 Low Oil Pressure Shutdown", _
                                   "28 Reserved", _
                                   "29 Remote Start Off Load", _
                                   "30 Manual Start Auxiliary", _
                                   "31 Reserved", _
                                   "32 Reserved", _
                                   "33 Simulate Stop Button", _
                                   "34 Simulate Manual Button", _
                                   "35 Reserved", _
                                   "36 Simulate Auto Button", _
                                   "37 Simulate Start Button", _
                                   "38 Simulate Generator Load Button", _
                                   "39 Simulate Mains Load Button", _
                                   "40 Reserved", _
                                   "41 Reserved", _
                                   "42 Reserved", _
                                   "43 Reserved", _
                                   "44 Reserved", _
                                   "45 Auxiliary Mains OK", _
                                   "46 Auxiliary Mains Fail", _
                                     "47 Alternative Configuration 1", _
                                     "48 Alternative Configuration 2", _
                                     "49 Alternative Configuration 3", _
                                     "50 Reserved"}
    ''' <summary>
    ''' 输出量
    ''' </summary>
    Private _Output_C() As String = { _
                                 "000 未使用", _
                                 "001 自定义时间段输出1", _
                                 "002 自定义时间段输出2", _
                                 "003 自定义时间段输出3", _
                                 "004 自定义时间段输出4", _
                                 "005 自定义时间段输出5", _
                                 "006 自定义时间段输出6", _
                                 "007 自定义组合输出1", _
                                 "008 自定义组合输出2", _
                                 "009 自定义组合输出3", _
                                 "010 自定义组合输出4", _
                                 "011 自定义组合输出5", _
                                 "012 自定义组合输出6", _
                                 "013 保留", _
                                 "014 保留", _
                                 "015 保留", _
                                 "016 保留", _
                                 "017 风门控制", _
                                 "018 音响报警", _
                                 "019 百叶窗控制", _
                                 "020 燃油泵控制", _
                                 "021 加热器控制", _
                                 "022 冷却器控制", _
                                 "023 预供油输出", _
                                 "024 发电机充磁输出", _
                                 "025 机油预润滑输出", _
                                 "026 遥控输出", _
                                 "027 GSM电源", _
                                 "028 保留", _
                                 "029 发电合闸输出", _
                                 "030 发电分闸输出", _
                                 "031 市电合闸输出", _
                                 "032 保留", _
                                 "033 起动继电器输出", _
                                 "034 燃油继电器输出", _
                                 "035 怠速控制", _
                                 "036 升速输出", _
                                 "037 降速输出", _
                                 "038 得电停机控制", _
                                 "039 保留", _
                                 "040 保留", _
                                 "041 保留", _
                                 "042 保留", _
                                 "043 起动成功输出", _
                                 "044 发电正常输出", _
                                 "045 发电允许带载", _
                                 "046 市电正常输出", _
                                 "047 保留", _
                                 "048 公共报警", _
                                 "049 公共跳闸停机报警", _
                                 "050 公共停机报警", _
                                 "051 公共跳闸不停机报警", _
                                 "052 公共警告报警", _
                                 "053 保留", _
                                 "054 电池电压过高", _
                                 "055 电池电压过低", _
                                 "056 充电失败", _
                                 "057 保留", _
                                 "058 保留", _
                                 "059 保留", _
                                 "060 保留", _
                                 "061 保留", _
                                 "062 保留", _
                                 "063 保留", _
                                 "064 保留", _
                                 "065 保留", _
                                 "066 保留", _
                                 "067 保留", _
                                 "068 保留", _
                                 "069 输入口1有效", _
                                 "070 输入口2有效", _
                                 "071 输入口3有效", _
                                 "072 保留", _
                                 "073 保留", _
                                 "074 保留", _
                                 "075 保留", _
                                 "076 保留", _
                                 "077 保留", _
                                 "078 保留", _
                                 "079 保留", _
                                 "080 保留", _
                                 "081 保留", _
                                 "082 保留", _
                                 "083 保留", _
                                 "084 保留", _
                                 "085 保留", _
                                 "086 保留", _
                                 "087 保留", _
                                 "088 保留", _
                                 "089 保留", _
                                 "090 保留", _
                                 "091 保留", _
                                 "092 保留", _
                                 "093 保留", _
                                 "094 保留", _
                                 "095 保留", _
                                 "096 保留", _
                                 "097 保留", _
                                 "098 保留", _
                                 "099 紧急停机报警", _
                                 "100 起动失败报警", _
                                 "101 停机失败警告", _
                                 "102 欠速警告", _
                                 "103 欠速停机", _
                                 "104 超速警告", _
                                 "105 超速停机报警", _
                                 "106 保留", _
                                 "107 保留", _
                                 "108 保留", _
                                 "109 发电过频警告", _
                                 "110 发电过频停机", _
                                 "111 发电过压警告", _
                                 "112 发电过压停机", _
                                 "113 发电欠频警告", _
                                 "114 发电欠频停机", _
                                 "115 发电欠压警告", _
                                 "116 发电欠压停机", _
                                 "117 发电缺相", _
                                 "118 发电逆相序", _
                                 "119 保留", _
                                 "120 过功率报警", _
                                 "121 保留", _
                                 "122 逆功率", _
                                 "123 过流报警", _
                                 "124 保留", _
                                 "125 无市电", _
                                 "126 市电过频", _
                                 "127 市电过压", _
                                 "128 市电欠频", _
                                 "129 市电欠压", _
                                 "130 市电相序错误", _
                                 "131 市电缺相", _
                                 "132 保留", _
                                 "133 保留", _
                                 "134 保留", _
                                 "135 保留", _
                                 "136 保留", _
                                 "137 保留", _
                                 "138 保留", _
                                 "139 温度高警告", _
                                 "140 温度低警告", _
                                 "141 温度高停机报警", _
                                 "142 保留", _
                                 "143 油压低警告", _
                                 "144 油压低停机", _
                                 "145 油压传感器开路", _
                                 "146 保留", _
                                 "147 低燃油位", _
                                 "148 保留", _
                                 "149 保留", _
                                 "150 可编程传感器1高警告", _
                                 "151 可编程传感器1低警告", _
                                 "152 可编程传感器1高停机", _
                                 "153 可编程传感器1低停机", _
                                 "154 可编程传感器2高警告", _
                                 "155 可编程传感器2低警告", _
                                 "156 可编程传感器2高停机", _
                                 "157 可编程传感器2低停机", _
                                 "158 油温高警告", _
                                 "159 油温低警告", _
                                 "160 油温高停机", _
                                 "161 保留", _
                                 "162 箱温高警告", _
                                 "163 箱温低警告", _
                                 "164 箱温高停机", _
                                 "165 保留", _
                                 "166 保留", _
                                 "167 保留", _
                                 "168 保留", _
                                 "169 保留", _
                                 "170 保留", _
                                 "171 保留", _
                                 "172 保留", _
                                 "173 保留", _
                                 "174 保留", _
                                 "175 保留", _
                                 "176 保留", _
                                 "177 保留", _
                                 "178 保留", _
                                 "179 保留", _
                                 "180 保留", _
                                 "181 保留", _
                                 "182 保留", _
                                 "183 保留", _
                                 "184 保留", _
                                 "185 保留", _
                                 "186 保留", _
                                 "187 保留", _
                                 "188 保留", _
                                 "189 保留", _
                                 "190 保留", _
                                 "191 保留", _
                                 "192 保留", _
                                 "193 保留", _
                                 "194 保留", _
                                 "195 保留", _
                                 "196 保留", _
                                 "197 保留", _
                                 "198 保留", _
                                 "199 保留", _
                                 "200 保留", _
                                 "201 保留", _
                                 "202 保留", _
                                 "203 保留", _
                                 "204 保留", _
                                 "205 保留", _
                                 "206 保留", _
                                 "207 保留", _
                                 "208 保留", _
                                 "209 保留", _
                                 "210 保留", _
                                 "211 保留", _
                                 "212 保留", _
                                 "213 保留", _
                                 "214 保留", _
                                 "215 保留", _
                                 "216 保留", _
                                 "217 保留", _
                                 "218 保留", _
                                 "219 保留", _
                                 "220 保留", _
                                 "221 保留", _
                                 "222 保留", _
                                 "223 保留", _
                                 "224 保留", _
                                 "225 保留", _
                                 "226 保留", _
                                 "227 保留", _
                                 "228 保留", _
                                 "229 保留", _
                                 "230 系统在停机模式", _
                                 "231 系统在手动模式", _
                                 "232 保留", _
                                 "233 系统在自动模式", _
                                 "234 发电带载", _
                                 "235 市电带载", _
                                 "236 保留", _
                                 "237 保留", _
                                 "238 保留", _
                                 "239 保留"}
    ''' <summary>
    ''' There are 240 entries, 000 to 239, in the same order as the Chinese list. Entries 31, 46,
    ''' 125 to 131 and 235 are rewritten by Output_TW.
    ''' </summary>
    Private _Output_TW() As String = { _
                                 "000 未使用", _
                                 "001 自定義時間段輸出1", _
                                 "002 自定義時間段輸出2", _
                                 "003 自定義時間段輸出3", _
                                 "004 自定義時間段輸出4", _
                                 "005 自定義時間段輸出5", _
                                 "006 自定義時間段輸出6", _
                                 "007 自定義組合輸出1", _
                                 "008 自定義組合輸出2", _
                                 "009 自定義組合輸出3", _
                                 "010 自定義組合輸出4", _
                                 "011 自定義組合輸出5", _
                                 "012 自定義組合輸出6", _
                                 "013 保留", _
                                 "014 保留", _
                                 "015 保留", _
                                 "016 保留", _
                                 "017 風門控制", _
                                 "018 音響報警", _
                                 "019 百葉窗控制", _
                                 "020 燃油泵控制", _
                                 "021 加熱器控制", _
                                 "022 冷却器控制", _
                                 "023 預供油輸出", _
                                 "024 發電機充磁輸出", _
                                 "025 機油預潤滑輸出", _
                                 "026 遙控輸出", _
                                 "027 GSM電源", _
                                 "028 保留", _
                                 "029 發電合閘輸出", _
                                 "030 發電分閘輸出", _
                                 "031 市電合閘輸出", _
                                 "032 保留", _
                                 "033 起動繼電器輸出", _
                                 "034 燃油繼電器輸出", _
                                 "035 怠速控制", _
                                 "036 升速輸出", _
                                 "037 降速輸出", _
                                 "038 得電停機控制", _
                                 "039 保留", _
                                 "040 保留", _
                                 "041 保留", _
                                 "042 保留", _
                                 "043 起動成功輸出", _
                                 "044 發電正常輸出", _
                                 "045 發電允許帶載", _
                                 "046 市電正常輸出", _
                                 "047 保留", _
                                 "048 公共報警", _
                                 "049 公共跳閘停機報警", _
                                 "050 公共停機報警", _
                                 "051 公共跳閘不停機報警", _
                                 "052 公共警告報警", _
                                 "053 保留", _
                                 "054 電池電壓過高", _
                                 "055 電池電壓過低", _
                                 "056 充電失敗", _
                                 "057 保留", _
                                 "058 保留", _
                                 "059 保留", _
                                 "060 保留", _
                                 "061 保留", _
                                 "062 保留", _
                                 "063 保留", _
                                 "064 保留", _
                                 "065 保留", _
                                 "066 保留", _
                                 "067 保留", _
                                 "068 保留", _
                                 "069 輸入口1有效", _
                                 "070 輸入口2有效", _
                                 "071 輸入口3有效", _
                                 "072 保留", _
                                 "073 保留", _
                                 "074 保留", _
                                 "075 保留", _
                                 "076 保留", _
                                 "077 保留", _
                                 "078 保留", _
                                 "079 保留", _
                                 "080 保留", _
                                 "081 保留", _
                                 "082 保留", _
                                 "083 保留", _
                                 "084 保留", _
                                 "085 保留", _
                                 "086 保留", _
                                 "087 保留", _
                                 "088 保留", _
                                 "089 保留", _
                                 "090 保留", _
                                 "091 保留", _
                                 "092 保留", _
                                 "093 保留", _
                                 "094 保留", _
                                 "095 保留", _
                                 "096 保留", _
                                 "097 保留", _
                                 "098 保留", _
                                 "099 緊急停機報警", _
                                 "100 起動失敗報警", _
                                 "101 停機失敗警告", _
                                 "102 欠速警告", _
                                 "103 欠速停機", _
                                 "104 超速警告", _
                                 "105 超速停機報警", _
                                 "106 保留", _
                                 "107 保留", _
                                 "108 保留", _
                                 "109 發電過頻警告", _
                                 "110 發電過頻停機", _
                                 "111 發電過壓警告", _
                                 "112 發電過壓停機", _
                                 "113 發電欠頻警告", _
                                 "114 發電欠頻停機", _
                                 "115 發電欠壓警告", _
                                 "116 發電欠壓停機", _
                                 "117 發電缺相", _
                                 "118 發電逆相序", _
                                 "119 保留", _
                                 "120 過功率報警", _
                                 "121 保留", _
                                 "122 逆功率", _
                                 "123 過流報警", _
                                 "124 保留", _
                                 "125 無市電", _
                                 "126 市電過頻", _
                                 "127 市電過壓", _
                                 "128 市電欠頻", _
                                 "129 市電欠壓", _
                                 "130 市電相序錯誤", _
                                 "131 市電缺相", _
                                 "132 保留", _
                                 "133 保留", _
                                 "134 保留", _
                                 "135 保留", _
                                 "136 保留", _
                                 "137 保留", _
                                 "138 保留", _
                                 "139 溫度高警告", _
                                 "140 溫度低警告", _
                                 "141 溫度高停機報警", _
                                 "142 保留", _
                                 "143 油壓低警告", _
                                 "144 油壓低停機", _
                                 "145 油壓傳感器開路", _
                                 "146 保留", _
                                 "147 低燃油位", _
                                 "148 保留", _
                                 "149 保留", _
                                 "150 可編程傳感器1高警告", _
                                 "151 可編程傳感器1低警告", _
                                 "152 可編程傳感器1高停機", _
                                 "153 可編程傳感器1低停機", _
                                 "154 可編程傳感器2高警告", _
                                 "155 可編程傳感器2低警告", _
                                 "156 可編程傳感器2高停機", _
                                 "157 可編程傳感器2低停機", _
                                 "158 油溫高警告", _
                                 "159 油溫低警告", _
                                 "160 油溫高停機", _
                                 "161 保留", _
                                 "162 箱溫高警告", _
                                 "163 箱溫低警告", _
                                 "164 箱溫高停機", _
                                 "165 保留", _
                                 "166 保留", _
                                 "167 保留", _
                                 "168 保留", _
                                 "169 保留", _
                                 "170 保留", _
                                 "171 保留", _
                                 "172 保留", _
                                 "173 保留", _
                                 "174 保留", _
                                 "175 保留", _
                                 "176 保留", _
                                 "177 保留", _
                                 "178 保留", _
                                 "179 保留", _
                                 "180 保留", _
                                 "181 保留", _
                                 "182 保留", _
                                 "183 保留", _
                                 "184 保留", _
                                 "185 保留", _
                                 "186 保留", _
                                 "187 保留", _
                                 "188 保留", _
                                 "189 保留", _
                                 "190 保留", _
                                 "191 保留", _
                                 "192 保留", _
                                 "193 保留", _
                                 "194 保留", _
                                 "195 保留", _
                                 "196 保留", _
                                 "197 保留", _
                                 "198 保留", _
                                 "199 保留", _
                                 "200 保留", _
                                 "201 保留", _
                                 "202 保留", _
                                 "203 保留", _
                                 "204 保留", _
                                 "205 保留", _
                                 "206 保留", _
                                 "207 保留", _
                                 "208 保留", _
                                 "209 保留", _
                                 "210 保留", _
                                 "211 保留", _
                                 "212 保留", _
                                 "213 保留", _
                                 "214 保留", _
                                 "215 保留", _
                                 "216 保留", _
                                 "217 保留", _
                                 "218 保留", _
                                 "219 保留", _
                                 "220 保留", _
                                 "221 保留", _
                                 "222 保留", _
                                 "223 保留", _
                                 "224 保留", _
                                 "225 保留", _
                                 "226 保留", _
                                 "227 保留", _
                                 "228 保留", _
                                 "229 保留", _
                                 "230 系統在停機模式", _
                                 "231 系統在手動模式", _
                                 "232 保留", _
                                 "233 系統在自動模式", _
                                 "234 發電帶載", _
                                 "235 市電帶載", _
                                 "236 保留", _
                                 "237 保留", _
                                 "238 保留", _
                                 "239 保留"}
    ''' <summary>
    ''' This English list has the same 240 codes in the same order. The same ten entries are
    ''' rewritten by Output_E.
    ''' </summary>
    Private _Output_E() As String = { _
                                 "000 Not Used", _
                                 "001 Custom Period 1", _
                                 "002 Custom Period 2", _
                                 "003 Custom Period 3", _
                                 "004 Custom Period 4", _
                                 "005 Custom Period 5", _
                                 "006 Custom Period 6", _
                                 "007 Custom Combined 1", _
                                 "008 Custom Combined 2", _
                                 "009 Custom Combined 3", _
                                 "010 Custom Combined 4", _
                                 "011 Custom Combined 5", _
                                 "012 Custom Combined 6", _
                                 "013 Reserved", _
                                 "014 Reserved", _
                                 "015 Reserved", _
                                 "016 Reserved", _
                                 "017 Air Flap Control", _
                                 "018 Audible Alarm", _
                                 "019 Louver Control", _
                                 "020 Fuel Pump Control", _
                                 "021 Heater Control", _
                                 "022 Cooler Control", _
                                 "023 Oil Pre-supply", _
                                 "024 Generator Excite", _
                                 "025 Pre-lubricate", _
                                 "026 Remote Control Output", _
                                 "027 GSM Power Supply", _
                                 "028 Reserved", _
                                 "029 Close Gen Output", _
                                 "030 Open Gen Output", _
                                 "031 Close Mains Output", _
                                 "032 Reserved", _
                                 "033 Start Relay", _
                                 "034 Fuel Relay", _
                                 "035 Idle Control", _
                                 "036 Speed Raise Relay", _
                                 "037 Speed Drop Relay", _
                                 "038 Energise to Stop", _
                                 "039 Reserved", _
                                 "040 Reserved", _
                                 "041 Reserved", _
                                 "042 Reserved", _
                                 "043 Crank Success", _
                                 "044 Generator OK", _
                                 "045 Generator Load Available", _
                                 "046 Mains Ok", _
                                 "047 Reserved", _
                                 "048 Common Alarm", _
                                 "049 Common Trip and Stop", _
                                 "050 Common Shutdown", _
                                 "051 Common Trip", _
                                 "052 Common Warning", _
                                 "053 Reserved", _
                                 "054 Battery Over Voltage", _
                                 "055 Battery Under Voltage", _
                                 "056 Charge Alternator Failure", _
                                 "057 Reserved", _
                                 "058 Reserved", _
                                 "059 Reserved", _
                                 "060 Reserved", _
                                 "061 Reserved", _
                                 "062 Reserved", _
                                 "063 Reserved", _
                                 "064 Reserved", _
                                 "065 Reserved", _
                                 "066 Reserved", _
                                 "067 Reserved", _
                                 "068 Reserved", _
                                 "069 Digital Input 1 Active", _
                                 "070 Digital Input 2 Active", _
                                 "071 Digital Input 3 Active", _
                                 "072 Reserved", _
                                 "073 Reserved", _
                                 "074 Reserved", _
                                 "075 Reserved", _
                                 "076 Reserved", _
                                 "077 Reserved", _
                                 "078 Reserved", _
                                 "079 Reserved", _
                                 "080 Reserved", _
                                 "081 Reserved", _
                                 "082 Reserved", _
                                 "083 Reserved", _
                                 "084 Reserved", _
                                 "085 Reserved", _
                                 "086 Reserved", _
                                 "087 Reserved", _
                                 "088 Reserved", _
                                 "089 Reserved", _
                                 "090 Reserved", _
                                 "091 Reserved", _
                                 "092 Reserved", _
                                 "093 Reserved", _
                                 "094 Reserved", _
                                 "095 Reserved", _
                                 "096 Reserved", _
                                 "097 Reserved", _
                                 "098 Reserved", _
                                 "099 Emergency Stop", _
                                 "100 Fail to Start", _
                                 "101 Fail to Stop", _
                                 "102 Under Speed Warning", _
                                 "103 Under Speed Shutdown", _
                                 "104 Over Speed Warning", _
                                 "105 Over Speed Shutdown", _
                                 "106 Reserved", _
                                 "107 Reserved", _
                                 "108 Reserved", _
                                 "109 Gen Over Freq Warning", _
                                 "110 Gen Over Freq Shutdown", _
                                 "111 Gen Over Volt Warning", _
                                 "112 Gen Over Volt Shutdown", _
                                 "113 Gen Under Freq Warning", _
                                 "114 Gen Under Freq Shutdown", _
                                 "115 Gen Under Volt Warn", _
                                 "116 Gen Under Volt Shutdown", _
                                 "117 Gen Loss of Phase", _
                                 "118 Gen Reverse Phase", _
                                 "119 Reserved", _
                                 "120 Over Power Alarm", _
                                 "121 Reserved", _
                                 "122 Generator Reverse Power", _
                                 "123 Over Current Alarm", _
                                 "124 Reserved", _
                                 "125 Mains Inactive", _
                                 "126 Mains Over Freq", _
                                 "127 Mains Over Volt", _
                                 "128 Mains Under Freq", _
                                 "129 Mains Under Volt", _
                                 "130 Phase Sequence Wrong", _
                                 "131 Mains Loss of Phase", _
                                 "132 Reserved", _
                                 "133 Reserved", _
                                 "134 Reserved", _
                                 "135 Reserved", _
                                 "136 Reserved", _
                                 "137 Reserved", _
                                 "138 Reserved", _
                                 "139 High Temperature Warning", _
                                 "140 Low Temperature Warning", _
                                 "141 High Temperature Shutdown", _
                                 "142 Reserved", _
                                 "143 Low Oil Pressure Warning", _
                                 "144 Low Oil Pressure Shutdown", _
                                 "145 Oil Pressure Open Circuit", _
                                 "146 Reserved", _
                                 "147 Low Fuel Level", _
                                 "148 Reserved", _
                                 "149 Reserved", _
                                 "150 Flexible Sensor 1 High Warn", _
                                 "151 Flexible Sensor 1 Low Warn", _
                                 "152 Flexible Sensor 1 High Shutdown", _
                                 "153 Flexible Sensor 1 Low Shutdown", _
                                 "154 Flexible Sensor 2 High Warn", _
                                 "155 Flexible Sensor 2 Low Warn", _
                                 "156 Flexible Sensor 2 High Shutdown", _
                                 "157 Flexible Sensor 2 Low Shutdown", _
                                 "158 High Oil Temperature Warn", _
                                 "159 Low Oil Temperature Warn", _
                                 "160 High Oil Temp Shutdown", _
                                 "161 Reserved", _
                                 "162 High Canopy Temperature", _
                                 "163 Low Canopy Temperature", _
                                 "164 High Canopy Temp Shutdown", _
                                 "165 Reserved", _
                                 "166 Reserved", _
                                 "167 Reserved", _
                                 "168 Reserved", _
                                 "169 Reserved", _
                                 "170 Reserved", _
                                 "171 Reserved", _
                                 "172 Reserved", _
                                 "173 Reserved", _
                                 "174 Reserved", _
                                 "175 Reserved", _
                                 "176 Reserved", _
                                 "177 Reserved", _
                                 "178 Reserved", _
                                 "179 Reserved", _
                                 "180 Reserved", _
                                 "181 Reserved", _
                                 "182 Reserved", _
                                 "183 Reserved", _
                                 "184 Reserved", _
                                 "185 Reserved", _
                                 "186 Reserved", _
                                 "187 Reserved", _
                                 "188 Reserved", _
                                 "189 Reserved", _
                                 "190 Reserved", _
                                 "191 Reserved", _
                                 "192 Reserved", _
                                 "193 Reserved", _
                                 "194 Reserved", _
                                 "195 Reserved", _
                                 "196 Reserved", _
                                 "197 Reserved", _
                                 "198 Reserved", _
                                 "199 Reserved", _
                                 "200 Reserved", _
                                 "201 Reserved", _
                                 "202 Reserved", _
                                 "203 Reserved", _
                                 "204 Reserved", _
                                 "205 Reserved", _
                                 "206 Reserved", _
                                 "207 Reserved", _
                                 "208 Reserved", _
                                 "209 Reserved", _
                                 "210 Reserved", _
                                 "211 Reserved", _
                                 "212 Reserved", _
                                 "213 Reserved", _
                                 "214 Reserved", _
                                 "215 Reserved", _
                                 "216 Reserved", _
                                 "217 Reserved", _
                                 "218 Reserved", _
                                 "219 Reserved", _
                                 "220 Reserved", _
                                 "221 Reserved", _
                                 "222 Reserved", _
                                 "223 Reserved", _
                                 "224 Reserved", _
                                 "225 Reserved", _
                                 "226 Reserved", _
                                 "227 Reserved", _
                                 "228 Reserved", _
                                 "229 Reserved", _
                                 "230 Stop Mode", _
                                 "231 Manual Mode", _
                                 "232 Reserved", _
                                 "233 Auto Mode", _
                                 "234 Generator Load", _
                                 "235 Mains Load", _
                                 "236 Reserved", _
                                 "237 Reserved", _
                                 "238 Reserved", _
                                 "239 Reserved"}
    ''' <summary>
    ''' ATS美式(中文\英文)+台湾    负载断开...
    ''' </summary>
    Private _ATSState_C() As String = {"负载断开", "市电带载", "发电带载", "分闸", "开关转换", "市电合闸", "发电合闸", "等待分闸", "等待发电合闸", "等待市电合闸", "正常"}
    ''' <summary>
    ''' Eleven breaker states. The index is the state code, and the order must match _ATSState_C and
    ''' _ATSState_E.
    ''' </summary>
    Private _ATSState_TW() As String = {"負載斷開", "市電帶載", "發電帶載", "分閘", "開關轉換", "市電合閘", "發電合閘", "等待分閘", "等待發電合閘", "等待市電合閘", "正常"}
    ''' <summary>
    ''' Codes index all three state lists the same way, so a stored state code of 5 gives the sixth
    ''' entry in each of them. The last valid code is 10. ATSState_E returns this array as it is for
    ''' every model name, because no getter in this class writes to the state lists. The input and
    ''' output lists, by contrast, are rewritten on every read.
    ''' </summary>
    Private _ATSState_E() As String = {"Close Load", "Mains Load", "Gen Load", "Breaker Opening", "Transfer Rest", "Mains Breaker Closed", "Gen Breaker Closed", "Wait Opening", "Wait Gen Close", "Wait Mains Close", "Normal"}
    ''' <summary>
    ''' Sixteen pressure curve entries, 00 to 15. The stored curve number is the index, and 10 to 15
    ''' are placeholders.
    ''' </summary>
    Private _Pressure_C() As String = {"00 不使用", _
                                        "01 自定义电阻曲线", _
                                        "02 自定义4-20mA曲线", _
                                        "03 VDO 10Bar", _
                                        "04 CURTIS", _
                                        "05 VOLVO-EC", _
                                        "06 DATCON 10Bar", _
                                        "07 SGX", _
                                        "08 SGD", _
                                        "09 SGH", _
                                        "10 保留", _
                                        "11 保留", _
                                        "12 保留", _
                                        "13 保留", _
                                        "14 保留", _
                                        "15 保留"} '保留没有在上位机“曲线”中显示。
    ''' <summary>
    ''' Same order and length as _Pressure_C.
    ''' </summary>
    Private _Pressure_TW() As String = {"00 不使用", _
                                        "01 自定義電阻曲綫", _
                                        "02 自定義4-20mA曲綫", _
                                       "03 VDO 10Bar", _
                                        "04 CURTIS", _
                                        "05 VOLVO-EC", _
                                        "06 DATCON 10Bar", _
                                        "07 SGX", _
                                        "08 SGD", _
                                        "09 SGH", _
                                        "10 保留", _
                                        "11 保留", _
                                        "12 保留", _
                                        "13 保留", _
                                        "14 保留", _
                                        "15 保留"} '保留没有在上位机“曲线”中显示。
    ''' <summary>
    ''' Same order and length as _Pressure_C.
    ''' </summary>
    Private _Pressure_E() As String = {"00 Not Used", _
                                        "01 User Configured(Resistance)", _
                                        "02 User Configured(4-20mA)", _
                                       "03 VDO 10Bar", _
                                        "04 CURTIS", _
                                        "05 VOLVO-EC", _
                                        "06 DATCON 10Bar", _
                                        "07 SGX", _
                                        "08 SGD", _
                                        "09 SGH", _
                                        "10 Reserved", _
                                        "11 Reserved", _
                                        "12 Reserved", _
                                        "13 Reserved", _
                                        "14 Reserved", _
                                        "15 Reserved"} '保留没有在上位机“曲线”中显示。
    ''' <summary>
    ''' Sixteen temperature curve entries. Unlike the pressure list, code 10 is PT100 here, so the
    ''' two lists cannot be swapped.
    ''' </summary>
    Private _Temperature_C() As String = {"00 不使用", _
                                        "01 自定义电阻曲线", _
                                        "02 自定义4-20mA曲线", _
                                        "03 VDO", _
                                        "04 CURTIS", _
                                        "05 VOLVO-EC", _
                                        "06 DATCON", _
                                        "07 SGX", _
                                        "08 SGD", _
                                        "09 SGH", _
                                        "10 PT100", _
                                        "11 保留", _
                                        "12 保留", _
                                        "13 保留", _
                                        "14 保留", _
                                        "15 保留"} '保留没有在上位机“曲线”中显示。
    ''' <summary>
    ''' Same order and length as _Temperature_C.
    ''' </summary>
    Private _Temperature_TW() As String = {"00 不使用", _
                                        "01 自定義電阻曲綫", _
                                        "02 自定義4-20mA曲綫", _
                                        "03 VDO", _
                                        "04 CURTIS", _
                                        "05 VOLVO-EC", _
                                        "06 DATCON", _
                                        "07 SGX", _
                                        "08 SGD", _
                                        "09 SGH", _
                                        "10 PT100", _
                                        "11 保留", _
                                        "12 保留", _
                                        "13 保留", _
                                        "14 保留", _
                                        "15 保留"} '保留没有在上位机“曲线”中显示。
    ''' <summary>
    ''' Same order and length as _Temperature_C.
    ''' </summary>
    Private _Temperature_E() As String = {"00 Not Used", _
                                        "01 User Configured(Resistance)", _
                                        "02 User Configured(4-20mA)", _
                                        "03 VDO", _
                                        "04 CURTIS", _
                                        "05 VOLVO-EC", _
                                        "06 DATCON", _
                                        "07 SGX", _
                                        "08 SGD", _
                                        "09 SGH", _
                                        "10 PT100", _
                                        "11 Reserved", _
                                        "12 Reserved", _
                                        "13 Reserved", _
                                        "14 Reserved", _
                                        "15 Reserved"} '保留没有在上位机“曲线”中显示。
    ''' <summary>
    ''' This leaves _ConName as Nothing; ConName must be set before any input or output list is
    ''' read.
    ''' </summary>
    Sub New()

    End Sub
    ''' <summary>
    ''' Stores the name exactly as passed, with no trimming or check. The list getters test only the
    ''' end of this string. Passing Nothing therefore leaves the object in the same state as the
    ''' parameterless constructor, and the first read of any Input_* property then throws before any
    ''' list text is touched.
    ''' </summary>
    Sub New(ByVal strName As String)
        _ConName = strName
    End Sub
    ''' <summary>
    ''' Reading or writing this property touches only the field. Setting a new name rewrites no list
    ''' at once. Each language array catches up with the name only when its own getter runs next, so
    ''' after a change Input_C may already show the new text while _Input_TW and _Input_E still hold
    ''' text written under the old name.
    ''' </summary>
    Public Overrides Property ConName() As String
        Get
            Return _ConName
        End Get
        Set(ByVal Value As String)
            ' Any string is accepted here, including Nothing. When the field is Nothing, only
            ' Output_E has a fallback (InitValue(0)). The two other output getters and all three
            ' input getters call EndsWith on this field directly and need a real string.
            _ConName = Value
        End Set
    End Property
    ''' <summary>
    ''' This rewrites the shared backing array in place and returns that same array, not a copy. A
    ''' caller still holding an earlier result sees the new text. A name ending in "10" turns the
    ''' five mains-related entries into reserved entries; any other name restores them. So the
    ''' result depends only on the current name.
    ''' </summary>
    Public Overrides ReadOnly Property Input_C() As String()
        Get
            ' Only the last two characters decide. A name ending in "110" or "210" also ends in
            ' "10" and takes this branch. A name with a trailing space, or with any other final
            ' pair, goes to the Else branch. Both branches write the same five indices, so the
            ' five entries always follow the current name after this call.
            If _ConName.EndsWith("10") Then
                ' Each rewritten text keeps its two-digit prefix, so the prefix still equals the
                ' index after the rewrite and a stored code still shows its own number. Only these
                ' five indices change. The other 46 entries of the 51-entry list are never written
                ' by this getter.
                _Input_C(15) = "15 保留"
                _Input_C(16) = "16 保留"
                _Input_C(39) = "39 保留"
                _Input_C(45) = "45 保留"
                _Input_C(46) = "46 保留"
            Else
                ' These five texts are identical to the field initializer's entries 15, 16, 39, 45
                ' and 46. So after a read under a "10" name followed by a read under any other
                ' name, the array is back to its contents at construction.
                _Input_C(15) = "15 市电合闸状态输入"
                _Input_C(16) = "16 市电带载禁止"
                _Input_C(39) = "39 模拟市电合分闸按键"
                _Input_C(45) = "45 模拟市电正常"
                _Input_C(46) = "46 模拟市电异常"
            End If
            ' The list runs from 00 to 50, which is 51 entries. A stored input code above 50 has
            ' no entry here, and a caller that indexes this array with it throws.
            Return _Input_C
        End Get
    End Property

    ''' <summary>
    ''' Same in-place rewrite as Input_C, with the Traditional strings.
    ''' </summary>
    Public Overrides ReadOnly Property Input_TW() As String()
        Get
            ' Tests the same suffix as Input_C, but on its own array. Reading Input_C does not
            ' update _Input_TW, so after a name change both getters must be read before the two
            ' languages agree.
            If _ConName.EndsWith("10") Then
                _Input_TW(15) = "15 保留"
                _Input_TW(16) = "16 保留"
                _Input_TW(39) = "39 保留"
                _Input_TW(45) = "45 保留"
                _Input_TW(46) = "46 保留"
            Else
                ' Writes back the mains-related texts in the Traditional script for a name without
                ' the "10" suffix. As in Input_C, only indices 15, 16, 39, 45 and 46 are touched,
                ' and each keeps its two-digit prefix.
                _Input_TW(15) = "15 市電合閘狀態輸入"
                _Input_TW(16) = "16 市電帶載禁止"
                _Input_TW(39) = "39 模擬市電合分閘按鍵"
                _Input_TW(45) = "45 模擬市電正常"
                _Input_TW(46) = "46 模擬市電異常"
            End If
            ' Like the other two input getters, this returns the field itself. Every caller of
            ' Input_TW shares one array, and a later read under another name changes what earlier
            ' callers hold.
            Return _Input_TW
        End Get
    End Property
    ''' <summary>
    ''' Same in-place rewrite as Input_C, with the English strings.
    ''' </summary>
    Public Overrides ReadOnly Property Input_E() As String()
        Get
            ' Same suffix test, applied to the English array. For a name such as "X10", entry 15
            ' reads "15 Reserved" afterwards. For "X20", or for any name not ending in "10", it
            ' reads "15 Mains Closed Auxiliary".
            If _ConName.EndsWith("10") Then
                _Input_E(15) = "15 Reserved"
                _Input_E(16) = "16 Reserved"
                _Input_E(39) = "39 Reserved"
                _Input_E(45) = "45 Reserved"
                _Input_E(46) = "46 Reserved"
            Else
                ' These English texts are identical to the field initializer's entries. The Else
                ' branch therefore returns the five mains-related entries to their construction
                ' state, whatever an earlier "10" read wrote.
                _Input_E(15) = "15 Mains Closed Auxiliary"
                _Input_E(16) = "16 Mains Load Inhibit"
                _Input_E(39) = "39 Simulate Mains Load Button"
                _Input_E(45) = "45 Auxiliary Mains OK"
                _Input_E(46) = "46 Auxiliary Mains Fail"
            End If
            ' Only element contents change in either branch, never the size. The array keeps 51
            ' entries, so indexes that callers already hold stay valid across name changes.
            Return _Input_E
        End Get
    End Property
    ''' <summary>
    ''' There are three outcomes. A name ending in "20" restores the mains entries, and a name
    ''' ending in "10" marks them reserved. Any other suffix leaves whatever an earlier call last
    ''' wrote, which is the mains text if no call has changed it. Like the input getters, this edits
    ''' and returns the shared array itself.
    ''' </summary>
    Public Overrides ReadOnly Property Output_C() As String()
        Get
            ' The "20" test runs first and the "10" test second. No name can end in both, so the
            ' order does not change the result. A name ending in neither, such as "X30", passes
            ' both tests and the array comes back exactly as the last rewriting read left it.
            If _ConName.EndsWith("20") Then
                ' Each text keeps a three-digit prefix, the index written with leading zeros, so
                ' entry 31 becomes "031 ...". This keeps the prefix equal to the index across the
                ' whole 240-entry list in both branches.
                _Output_C(31) = "031 市电合闸输出" '市电合闸输出
                _Output_C(46) = "046 市电正常输出" '市电正常输出
                _Output_C(125) = "125 无市电" '无市电
                _Output_C(126) = "126 市电过频" '市电过频
                _Output_C(127) = "127 市电过压" '市电过压
                _Output_C(128) = "128 市电欠频" '市电欠频
                _Output_C(129) = "129 市电欠压" '市电欠压
                _Output_C(130) = "130 市电相序错误" '市电相序错误
                _Output_C(131) = "131 市电缺相" '市电缺相
                _Output_C(235) = "235 市电带载" '市电带载
            ElseIf _ConName.EndsWith("10") Then
                ' The "10" branch overwrites the same ten indices with the reserved text. Nothing
                ' else in this getter writes them, so they stay reserved until a name ending in
                ' "20" is read, even if the name changes in between to one that ends in neither
                ' suffix.
                _Output_C(31) = "031 保留" '市电合闸输出
                _Output_C(46) = "046 保留" '市电正常输出
                _Output_C(125) = "125 保留" '无市电
                _Output_C(126) = "126 保留" '市电过频
                _Output_C(127) = "127 保留" '市电过压
                _Output_C(128) = "128 保留" '市电欠频
                _Output_C(129) = "129 保留" '市电欠压
                _Output_C(130) = "130 保留" '市电相序错误
                _Output_C(131) = "131 保留" '市电缺相
                _Output_C(235) = "235 保留" '市电带载
            End If
            ' Indexes 0 to 239 are valid. A stored output code of 240 or more lies past the end of
            ' this array, and indexing with it throws.
            Return _Output_C
        End Get
    End Property
    ''' <summary>
    ''' Same three-way rule as Output_C, applied to the Traditional list.
    ''' </summary>
    Public Overrides ReadOnly Property Output_TW() As String()
        Get
            ' This array is separate from _Output_C. Reading Output_C under a new name leaves this
            ' array as the previous Output_TW read left it, so each language's list follows the
            ' name only once its own getter has run.
            If _ConName.EndsWith("20") Then
                _Output_TW(31) = "031 市電合閘輸出" '市电合闸输出
                _Output_TW(46) = "046 市電正常輸出" '市电正常输出
                _Output_TW(125) = "125 無市電" '无市电
                _Output_TW(126) = "126 市電過頻" '市电过频
                _Output_TW(127) = "127 市電過壓" '市电过压
                _Output_TW(128) = "128 市電欠頻" '市电欠频
                _Output_TW(129) = "129 市電欠壓" '市电欠压
                _Output_TW(130) = "130 市電相序錯誤" '市电相序错误
                _Output_TW(131) = "131 市電缺相" '市电缺相
                _Output_TW(235) = "235 市電帶載" '市电带载
            ElseIf _ConName.EndsWith("10") Then
                ' Ten reserved texts at the same indices as the Simplified branch. The trailing
                ' comments give each slot's mains-related meaning, and the three-digit prefix is
                ' kept so the index stays visible.
                _Output_TW(31) = "031 保留" '市电合闸输出
                _Output_TW(46) = "046 保留" '市电正常输出
                _Output_TW(125) = "125 保留" '无市电
                _Output_TW(126) = "126 保留" '市电过频
                _Output_TW(127) = "127 保留" '市电过压
                _Output_TW(128) = "128 保留" '市电欠频
                _Output_TW(129) = "129 保留" '市电欠压
                _Output_TW(130) = "130 保留" '市电相序错误
                _Output_TW(131) = "131 保留" '市电缺相
                _Output_TW(235) = "235 保留" '市电带载
            End If
            ' The shared field is returned, so the ten entries seen by any holder of this array
            ' change with the next Output_TW read that matches a suffix.
            Return _Output_TW
        End Get
    End Property


    ''' <summary>
    ''' Like the Chinese getters, this one chooses by the trailing digits of _ConName; only while
    ''' _ConName is Nothing does it use InitValue(0).
    ''' </summary>
    Public Overrides ReadOnly Property Output_E() As String()
        Get
            ' With two arguments, If returns _ConName whenever it is not Nothing and InitValue(0)
            ' only when it is. A name that is set therefore always wins, and the fallback only
            ' prevents EndsWith being called on Nothing. The chosen text then goes through the
            ' same two suffix tests as in Output_C.
            Dim strVariant As String = If(_ConName, InitValue(0))
            ' A fallback whose text ends in "20" restores the mains entries, and one ending in
            ' "10" reserves them, exactly as a name would. Any other ending leaves the array as
            ' the last read wrote it.
            If strVariant.EndsWith("20") Then
                _Output_E(31) = "031 Close Mains Output" '市电合闸输出
                _Output_E(46) = "046 Mains Ok" '市电正常输出
                _Output_E(125) = "125 Mains Inactive" '无市电
                _Output_E(126) = "126 Mains Over Freq" '市电过频
                _Output_E(127) = "127 Mains Over Volt" '市电过压
                _Output_E(128) = "128 Mains Under Freq" '市电欠频
                _Output_E(129) = "129 Mains Under Volt" '市电欠压
                _Output_E(130) = "130 Phase Sequence Wrong" '市电相序错误
                _Output_E(131) = "131 Mains Loss of Phase" '市电缺相
                _Output_E(235) = "235 Mains load" '市电带载
            ElseIf strVariant.EndsWith("10") Then
                ' Reserved texts for the English list. As in the other languages, the digits
                ' before the first space still equal the index, so a stored 125 shows as "125
                ' Reserved".
                _Output_E(31) = "031 Reserved" '市电合闸输出
                _Output_E(46) = "046 Reserved" '市电正常输出
                _Output_E(125) = "125 Reserved" '无市电
                _Output_E(126) = "126 Reserved" '市电过频
                _Output_E(127) = "127 Reserved" '市电过压
                _Output_E(128) = "128 Reserved" '市电欠频
                _Output_E(129) = "129 Reserved" '市电欠压
                _Output_E(130) = "130 Reserved" '市电相序错误
                _Output_E(131) = "131 Reserved" '市电缺相
                _Output_E(235) = "235 Reserved" '市电带载
            End If
            ' The array is shared, so a later read under another name may rewrite the ten entries
            ' a caller is still displaying.
            Return _Output_E
        End Get
    End Property
    ''' <summary>
    ''' These getters return the backing array itself, so a caller's edits change the list every
    ''' later caller sees.
    ''' </summary>
    Public Overrides ReadOnly Property ATSState_C() As String()
        Get
            ' There is no suffix test here. The eleven state texts are the same for every model
            ' name, and no code in this class writes to them.
            Return _ATSState_C
        End Get
    End Property

    ''' <summary>
    ''' The Traditional state list. Like the pressure and temperature getters, it does not read
    ''' ConName, so it works even while the name is Nothing.
    ''' </summary>
    Public Overrides ReadOnly Property ATSState_TW() As String()
        Get
            Return _ATSState_TW
        End Get
    End Property

    ''' <summary>
    ''' The English state list. Index 3 gives the fourth state, at the same position as in the
    ''' Chinese and Traditional lists.
    ''' </summary>
    Public Overrides ReadOnly Property ATSState_E() As String()
        Get
            Return _ATSState_E
        End Get
    End Property

    ''' <summary>
    ''' Sixteen entries, codes 0 to 15. A curve number of 16 or more falls outside this list.
    ''' </summary>
    Public Overrides ReadOnly Property Pressure_C() As String()
        Get
            Return _Pressure_C
        End Get
    End Property

    ''' <summary>
    ''' The Traditional pressure list, returned as the shared field like every fixed list in this
    ''' class.
    ''' </summary>
    Public Overrides ReadOnly Property Pressure_TW() As String()
        Get
            Return _Pressure_TW
        End Get
    End Property

    ''' <summary>
    ''' The English pressure list. Entries 10 to 15 read "Reserved", so a stored 12 displays as "12
    ''' Reserved" instead of failing.
    ''' </summary>
    Public Overrides ReadOnly Property Pressure_E() As String()
        Get
            Return _Pressure_E
        End Get
    End Property

    ''' <summary>
    ''' The temperature list also has sixteen entries. Unlike the pressure list, index 10 here is a
    ''' named curve, so a stored 10 shows "10 PT100".
    ''' </summary>
    Public Overrides ReadOnly Property Temperature_C() As String()
        Get
            Return _Temperature_C
        End Get
    End Property

    ''' <summary>
    ''' The Traditional temperature list. It has the same length, so any code valid in one language
    ''' is valid in all three.
    ''' </summary>
    Public Overrides ReadOnly Property Temperature_TW() As String()
        Get
            Return _Temperature_TW
        End Get
    End Property

    ''' <summary>
    ''' The English temperature list, returned as the shared field without any name check.
    ''' </summary>
    Public Overrides ReadOnly Property Temperature_E() As String()
        Get
            Return _Temperature_E
        End Get
    End Property
#Region "PrintConfig"
    ''' <summary>
    ''' Builds the report in two stages. First, every line is written to a temp file in the startup
    ''' folder. Then a print preview is opened that reads the file back page by page through
    ''' pd_BeginPrint and pd_PrintPage. InitValue(1) selects the language: 0 gives the Simplified
    ''' strings, 2 the Traditional ones, and anything else English. Each printed line pairs GetName
    ''' and IndataConfig with the same index.
    ''' </summary>
    Public Shared Sub PrintConfig()
        ' Holds the number returned by FreeFile. It is declared before the Try so the Finally
        ' block can pass it to FileClose on every path.
        Dim iFile As Integer
        ' iTemp is the slot index in PrintC and, after each write, points at the slot just
        ' written. iStartandStop is reused as the counter of every ranged block below and of the
        ' final loop that writes the file.
        Dim iStartandStop, iTemp As Integer '查找
        ' The array holds 501 lines (indices 0 to 500). Every line the report emits, including
        ' headings and blank separators, uses one slot. Going past 500 throws, and the catch then
        ' abandons the whole report. Slots left Nothing are dropped when the file is written.
        Dim PrintC(500) As String
        ' Carries a line built inside a Select Case in the digital input and output loops to the
        ' shared write after End Select. It starts empty.
        Dim ValueString As String
        ' One string per contact number unpacked from the configuration words. Each string is
        ' cleared to empty right before its loop appends to it.
        Dim strConfig, strConfig2, strConfig3, strConfig4 As String
        ' Offset of the current word from the start of a ranged block. The Select Case uses it to
        ' decide which field of the block the word is.
        Dim ird As Integer
        ' Set to a known value before the Try. Each ranged block below still sets its own start
        ' before looping.
        iStartandStop = 0
        ValueString = ""
        Try '打印文件
            ' FreeFile returns a file number not currently in use, so this report does not clash
            ' with other files opened through the same VB file functions.
            iFile = FreeFile()
            ' Output mode starts the file empty. pd_BeginPrint opens the same path, so the two
            ' path strings must stay identical.
            FileOpen(iFile, Application.StartupPath & "\PrintConfigHGM7XXXTemp.hgm", OpenMode.Output)
            ReadWriteFlag = False
            fr.Enabled = False
            fr.Enabled = True '允许再次更新
            ' Slot 0 receives the first heading with no prior increment. Every later line
            ' increments iTemp first, so each new line goes into the slot after the previous one.
            iTemp = 0
            '--------------------------------------市电-----------------------------------
            If InitValue(1) = 0 Then '中国地区
                ' InitValue(1) drives the same three-way choice in every heading, in CH_EN_TW and
                ' in EnableLanguage, so one report does not mix languages. 0 picks the Simplified
                ' text, 2 the Traditional text, and any other value, such as 1, the English text.
                PrintC(iTemp) = "------------市电设置------------" '市电设置
            ElseIf InitValue(1) = 2 Then
                PrintC(iTemp) = "------------市電設置------------"
            Else
                PrintC(iTemp) = "------------Mains------------"
            End If
            ' Entry 0 goes in slot 1, right after the heading. From here on, each configuration
            ' entry normally takes one slot.
            iTemp += 1 '市电模块类型
            ' The module type is looked up by its stored number; a value outside the list throws.
            PrintC(iTemp) = GetName(0) & " =  " & CH_EN_TW(IndataConfig(0), ParaSet.MainsType_C, ParaSet.MainsType_E, ParaSet.MainsType_TW)
            iTemp += 1
            ' Printed as the raw stored number, with no scaling or unit.
            PrintC(iTemp) = GetName(1) & " = " & CType(IndataConfig(1), UInteger)
            iTemp += 1
            ' The "/" operator divides as a floating value, so the stored tenths print with one
            ' decimal: a stored 25 prints 2.5.
            PrintC(iTemp) = GetName(2) & "=" & IndataConfig(2) / 10
            iTemp += 1
            ' Plain numeric entries are converted to UInteger before joining, so they print as
            ' whole decimal numbers: a stored 480 prints "480". Only entries 2 and 59 are divided
            ' by 10.
            PrintC(iTemp) = GetName(3) & " = " & CType(IndataConfig(3), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(4) & " = " & CType(IndataConfig(4), UInteger)
            iTemp += 1
            ' An enable flag. EnableLanguage turns a stored 1 into the enabled word of the current
            ' language and every other value into the disabled word.
            PrintC(iTemp) = GetName(5) & " = " & EnableLanguage(IndataConfig(5))
            iTemp += 1
            PrintC(iTemp) = GetName(6) & " = " & CType(IndataConfig(6), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(7) & " = " & CType(IndataConfig(7), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(8) & " = " & EnableLanguage(IndataConfig(8))
            iTemp += 1
            ' From entry 9 the mains entries come in groups of four: three plain numbers followed
            ' by an enable flag. The flags sit at 12, 16, 20 and 24.
            PrintC(iTemp) = GetName(9) & " = " & CType(IndataConfig(9), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(10) & " = " & CType(IndataConfig(10), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(11) & " = " & CType(IndataConfig(11), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(12) & " = " & EnableLanguage(IndataConfig(12))
            iTemp += 1
            PrintC(iTemp) = GetName(13) & " = " & CType(IndataConfig(13), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(14) & " = " & CType(IndataConfig(14), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(15) & " = " & CType(IndataConfig(15), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(16) & " = " & EnableLanguage(IndataConfig(16))
            iTemp += 1
            PrintC(iTemp) = GetName(17) & " = " & CType(IndataConfig(17), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(18) & " = " & CType(IndataConfig(18), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(19) & " = " & CType(IndataConfig(19), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(20) & " = " & EnableLanguage(IndataConfig(20))
            iTemp += 1
            PrintC(iTemp) = GetName(21) & " = " & CType(IndataConfig(21), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(22) & " = " & CType(IndataConfig(22), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(23) & " = " & CType(IndataConfig(23), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(24) & " = " & EnableLanguage(IndataConfig(24))
            iTemp += 1
            ' Entry 25 is a second enable flag in a row and closes the mains section. The next
            ' section starts at 26, so entries 0 to 25 are each printed once.
            PrintC(iTemp) = GetName(25) & " = " & EnableLanguage(IndataConfig(25))
            '--------------------------------------状态延时-----------------------------------
            iTemp += 1
            If InitValue(1) = 0 Then '中国地区
                PrintC(iTemp) = "------------状态延时------------"
            ElseIf InitValue(1) = 2 Then
                PrintC(iTemp) = "------------状态延时------------"
            Else
                ' The delay heading takes one slot. The loop below increments past it before
                ' writing its first value.
                PrintC(iTemp) = "------------Staus Delay------------"
            End If
            ' Entries 26 to 38 (13 values) are printed as raw numbers. These lines use "=" with no
            ' spaces, unlike the lines written one by one.
            iStartandStop = 26
            ' The test sits at the bottom of the loop, so the body runs before the first check and
            ' entry 26 is always printed. The exit test "> 38" stops after entry 38 has been
            ' written.
            Do
                iTemp += 1
                ' GetName and IndataConfig take the same index, so each line pairs an entry's
                ' label with its own stored value. Because iTemp is incremented before the write,
                ' the 13 lines fill the 13 slots after the heading.
                PrintC(iTemp) = GetName(iStartandStop) & "=" & CType(IndataConfig(iStartandStop), UInteger)
                iStartandStop += 1
            Loop Until iStartandStop > 38

            '--------------------------------------发动机设置-----------------------------------
            iTemp += 1
            If InitValue(1) = 0 Then '中国地区
                PrintC(iTemp) = "------------发动机设置------------"
            ElseIf InitValue(1) = 2 Then
                PrintC(iTemp) = "------------發動機設置------------"
            Else
                ' The English heading for the engine section. Like the other headings, it shares
                ' one slot with its Chinese forms, whichever the region selects.
                PrintC(iTemp) = "------------Engine ------------"
            End If
            iTemp += 1
            ' The engine type is shown as text from the EngineType lists, indexed by the stored
            ' code. The three lists are passed in Simplified, English, Traditional order, which is
            ' the order CH_EN_TW expects.
            PrintC(iTemp) = GetName(39) & " = " & CH_EN_TW(IndataConfig(39), ParaSet.EngineType_C, ParaSet.EngineType_E, ParaSet.EngineType_TW)
            iTemp += 1
            PrintC(iTemp) = GetName(40) & " = " & CType(IndataConfig(40), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(41) & " = " & CType(IndataConfig(41), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(42) & " = " & CType(IndataConfig(42), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(43) & " = " & CType(IndataConfig(43), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(44) & " = " & CType(IndataConfig(44), UInteger)
            iTemp += 1
            ' Engine section flags sit at 45, 48, 51, 55, 60, 64 and 68, with two to four values
            ' between them. There is no fixed stride, so each line is written out by its own index
            ' instead of in a loop.
            PrintC(iTemp) = GetName(45) & " = " & EnableLanguage(IndataConfig(45))
            iTemp += 1
            PrintC(iTemp) = GetName(46) & " = " & CType(IndataConfig(46), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(47) & " = " & CType(IndataConfig(47), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(48) & " = " & EnableLanguage(IndataConfig(48))
            iTemp += 1
            PrintC(iTemp) = GetName(49) & " = " & CType(IndataConfig(49), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(50) & " = " & CType(IndataConfig(50), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(51) & " = " & EnableLanguage(IndataConfig(51))
            iTemp += 1
            PrintC(iTemp) = GetName(52) & " = " & CType(IndataConfig(52), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(53) & " = " & CType(IndataConfig(53), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(54) & " = " & CType(IndataConfig(54), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(55) & " = " & EnableLanguage(IndataConfig(55))
            iTemp += 1
            PrintC(iTemp) = GetName(56) & " = " & CType(IndataConfig(56), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(57) & " = " & CType(IndataConfig(57), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(58) & " = " & CType(IndataConfig(58), UInteger)
            iTemp += 1
            ' Stored in tenths, like entry 2: a stored 120 prints 12.
            PrintC(iTemp) = GetName(59) & " = " & IndataConfig(59) / 10
            iTemp += 1
            ' Flag 60 follows the scaled entry 59. Entry 59 is divided by 10 and the flag goes
            ' through EnableLanguage, so the two neighbouring lines use different formatting.
            PrintC(iTemp) = GetName(60) & " = " & EnableLanguage(IndataConfig(60))
            iTemp += 1
            PrintC(iTemp) = GetName(61) & " = " & CType(IndataConfig(61), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(62) & " = " & CType(IndataConfig(62), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(63) & " = " & CType(IndataConfig(63), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(64) & " = " & EnableLanguage(IndataConfig(64))
            iTemp += 1
            PrintC(iTemp) = GetName(65) & " = " & CType(IndataConfig(65), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(66) & " = " & CType(IndataConfig(66), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(67) & " = " & CType(IndataConfig(67), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(68) & " = " & EnableLanguage(IndataConfig(68))
            iTemp += 1
            PrintC(iTemp) = GetName(69) & " = " & CType(IndataConfig(69), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(70) & " = " & CType(IndataConfig(70), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(71) & " = " & CType(IndataConfig(71), UInteger)
            iTemp += 1
            ' Entry 72 is the last plain number before the region-specific Select for entry 73.
            PrintC(iTemp) = GetName(72) & " = " & CType(IndataConfig(72), UInteger)
            ' IndataConfig(73) is printed only for the codes 0 to 6. Any other value matches no
            ' Case, so this slot stays Nothing and is dropped when the file is written, although
            ' iTemp has already moved past it.
            If InitValue(1) = 0 Then '中国地区
                iTemp += 1
                ' The stored code picks one of seven fixed labels. In the English branch, a stored
                ' 4 prints "Generator Frequency+Oil Pressure", and a stored 6 prints all three
                ' terms joined by "+".
                Select Case IndataConfig(73)
                    Case 0
                        PrintC(iTemp) = GetName(73) & "=发电频率"
                    Case 1
                        PrintC(iTemp) = GetName(73) & "=转速"
                    Case 2
                        PrintC(iTemp) = GetName(73) & "=发电频率+转速"
                    Case 3
                        PrintC(iTemp) = GetName(73) & "=机油压力"
                    Case 4
                        PrintC(iTemp) = GetName(73) & "=发电频率+机油压力"
                    Case 5
                        PrintC(iTemp) = GetName(73) & "=转速+机油压力"
                    Case 6
                        PrintC(iTemp) = GetName(73) & "=发电频率+转速+机油压力"
                End Select
            ElseIf InitValue(1) = 2 Then
                ' Each language branch increments iTemp once before its Select. Exactly one slot
                ' is therefore reserved for entry 73, whichever region is set.
                iTemp += 1
                Select Case IndataConfig(73)
                    Case 0
                        PrintC(iTemp) = GetName(73) & "=發電頻率"
                    Case 1
                        PrintC(iTemp) = GetName(73) & "=轉速"
                    Case 2
                        PrintC(iTemp) = GetName(73) & "=發電頻率+轉速"
                    Case 3
                        PrintC(iTemp) = GetName(73) & "=機油壓力"
                    Case 4
                        PrintC(iTemp) = GetName(73) & "=發電頻率+機油壓力"
                    Case 5
                        PrintC(iTemp) = GetName(73) & "=轉速+機油壓力"
                    Case 6
                        PrintC(iTemp) = GetName(73) & "=發電頻率+轉速+機油壓力"
                End Select
            Else
                ' The English branch. The same codes 0 to 6 map to the same positions as in the
                ' two Chinese branches.
                iTemp += 1
                Select Case IndataConfig(73)
                    Case 0
                        PrintC(iTemp) = GetName(73) & "=Generator Frequency"
                    Case 1
                        PrintC(iTemp) = GetName(73) & "=Engine Speed"
                    Case 2
                        PrintC(iTemp) = GetName(73) & "=Generator Frequency+Engine Speed"
                    Case 3
                        PrintC(iTemp) = GetName(73) & "=Oil Pressure"
                    Case 4
                        PrintC(iTemp) = GetName(73) & "=Generator Frequency+Oil Pressure"
                    Case 5
                        PrintC(iTemp) = GetName(73) & "=Engine Speed+Oil Pressure"
                    Case 6
                        PrintC(iTemp) = GetName(73) & "=Generator Frequency+Engine Speed+Oil Pressure"
                End Select
            End If
            iTemp += 1
            ' The engine section ends with entries 74 to 76 as plain numbers. The generator
            ' section starts at 77.
            PrintC(iTemp) = GetName(74) & " = " & CType(IndataConfig(74), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(75) & " = " & CType(IndataConfig(75), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(76) & " = " & CType(IndataConfig(76), UInteger)
            '--------------------------------------发电机设置-----------------------------------
            iTemp += 1
            If InitValue(1) = 0 Then '中国地区
                PrintC(iTemp) = "------------发电机设置------------"
            ElseIf InitValue(1) = 2 Then
                PrintC(iTemp) = "------------發電機設置------------"
            Else
                PrintC(iTemp) = "------------Generator ------------"
            End If
            iTemp += 1
            ' The generator type uses the same MainsType lists as the mains type, so the two share
            ' code numbers.
            PrintC(iTemp) = GetName(77) & " = " & CH_EN_TW(IndataConfig(77), ParaSet.MainsType_C, ParaSet.MainsType_E, ParaSet.MainsType_TW)
            iTemp += 1
            ' Entries 78 to 82 are plain numbers. After them comes a run in which an enable flag
            ' is followed by two numbers.
            PrintC(iTemp) = GetName(78) & " = " & CType(IndataConfig(78), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(79) & " = " & CType(IndataConfig(79), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(80) & " = " & CType(IndataConfig(80), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(81) & " = " & CType(IndataConfig(81), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(82) & " = " & CType(IndataConfig(82), UInteger)
            iTemp += 1
            ' From 83 to 98 the flags fall on every third entry (83, 86, 89, 92, 95 and 98), with
            ' two plain numbers between each pair.
            PrintC(iTemp) = GetName(83) & " = " & EnableLanguage(IndataConfig(83))
            iTemp += 1
            PrintC(iTemp) = GetName(84) & " = " & CType(IndataConfig(84), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(85) & " = " & CType(IndataConfig(85), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(86) & " = " & EnableLanguage(IndataConfig(86))
            iTemp += 1
            PrintC(iTemp) = GetName(87) & " = " & CType(IndataConfig(87), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(88) & " = " & CType(IndataConfig(88), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(89) & " = " & EnableLanguage(IndataConfig(89))
            iTemp += 1
            PrintC(iTemp) = GetName(90) & " = " & CType(IndataConfig(90), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(91) & " = " & CType(IndataConfig(91), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(92) & " = " & EnableLanguage(IndataConfig(92))
            iTemp += 1
            PrintC(iTemp) = GetName(93) & " = " & CType(IndataConfig(93), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(94) & " = " & CType(IndataConfig(94), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(95) & " = " & EnableLanguage(IndataConfig(95))
            iTemp += 1
            PrintC(iTemp) = GetName(96) & " = " & CType(IndataConfig(96), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(97) & " = " & CType(IndataConfig(97), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(98) & " = " & EnableLanguage(IndataConfig(98))
            iTemp += 1
            ' From 99 the stride grows to four: three numbers, then a flag. The flags fall at 102,
            ' 106, 110 and 114.
            PrintC(iTemp) = GetName(99) & " = " & CType(IndataConfig(99), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(100) & " = " & CType(IndataConfig(100), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(101) & " = " & CType(IndataConfig(101), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(102) & " = " & EnableLanguage(IndataConfig(102))
            iTemp += 1
            PrintC(iTemp) = GetName(103) & " = " & CType(IndataConfig(103), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(104) & " = " & CType(IndataConfig(104), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(105) & " = " & CType(IndataConfig(105), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(106) & " = " & EnableLanguage(IndataConfig(106))
            iTemp += 1
            PrintC(iTemp) = GetName(107) & " = " & CType(IndataConfig(107), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(108) & " = " & CType(IndataConfig(108), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(109) & " = " & CType(IndataConfig(109), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(110) & " = " & EnableLanguage(IndataConfig(110))
            iTemp += 1
            PrintC(iTemp) = GetName(111) & " = " & CType(IndataConfig(111), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(112) & " = " & CType(IndataConfig(112), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(113) & " = " & CType(IndataConfig(113), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(114) & " = " & EnableLanguage(IndataConfig(114))
            iTemp += 1
            ' Entry 115 is a second flag in a row and ends the generator section. Entry 116 starts
            ' the load section.
            PrintC(iTemp) = GetName(115) & " = " & EnableLanguage(IndataConfig(115))
            '--------------------------------------负载设置-----------------------------------
            iTemp += 1
            If InitValue(1) = 0 Then '中国地区
                PrintC(iTemp) = "------------负载设置------------"
            ElseIf InitValue(1) = 2 Then
                PrintC(iTemp) = "------------負載設置------------"
            Else
                PrintC(iTemp) = "------------Load ------------"
            End If
            iStartandStop = 116
            ' Bottom-tested loop over 116 to 119. It makes four passes, each moving iTemp on by
            ' one slot and writing the entry as a raw number, so iTemp ends on the slot holding
            ' 119.
            Do
                iTemp += 1
                PrintC(iTemp) = GetName(iStartandStop) & "=" & CType(IndataConfig(iStartandStop), UInteger)
                iStartandStop += 1
            Loop Until iStartandStop > 119
            ' Writes entry 119 as an enable flag into the slot iTemp already points at, the one
            ' the last loop pass filled. Only this enable-flag line for 119 reaches the file.
            PrintC(iTemp) = GetName(119) & " = " & EnableLanguage(IndataConfig(119))
            iTemp += 1
            ' Entry 120 takes the next slot. From here the load section is back to one slot per
            ' entry.
            PrintC(iTemp) = GetName(120) & " = " & CType(IndataConfig(120), UInteger)
            iTemp += 1
            ' The action name is looked up by stored code in the Action lists.
            PrintC(iTemp) = GetName(121) & "=" & CH_EN_TW(IndataConfig(121), ParaSet.Action_C, ParaSet.Action_E, ParaSet.Action_TW)
            iTemp += 1
            PrintC(iTemp) = GetName(122) & " = " & CType(IndataConfig(122), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(123) & " = " & CType(IndataConfig(123), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(124) & " = " & CType(IndataConfig(124), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(125) & " = " & EnableLanguage(IndataConfig(125))
            iTemp += 1
            PrintC(iTemp) = GetName(126) & " = " & CType(IndataConfig(126), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(127) & " = " & CType(IndataConfig(127), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(128) & " = " & CType(IndataConfig(128), UInteger)
            iTemp += 1
            ' The actions at 121, 129 and 134 all use the Action lists and join with "=" without
            ' spaces. Entry 1082 below uses " = " instead.
            PrintC(iTemp) = GetName(129) & "=" & CH_EN_TW(IndataConfig(129), ParaSet.Action_C, ParaSet.Action_E, ParaSet.Action_TW)
            iTemp += 1
            PrintC(iTemp) = GetName(130) & " = " & EnableLanguage(IndataConfig(130))
            iTemp += 1
            PrintC(iTemp) = GetName(131) & " = " & CType(IndataConfig(131), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(132) & " = " & CType(IndataConfig(132), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(133) & " = " & CType(IndataConfig(133), UInteger)
            iTemp += 1
            ' Entry 134 is the last load entry in the 116 range. The section then continues at
            ' 1078.
            PrintC(iTemp) = GetName(134) & "=" & CH_EN_TW(IndataConfig(134), ParaSet.Action_C, ParaSet.Action_E, ParaSet.Action_TW)
            iTemp += 1
            ' These load entries live at 1078 to 1082, not next to the 116 to 134 block, so the
            ' indexes jump here.
            PrintC(iTemp) = GetName(1078) & " = " & CType(IndataConfig(1078), UInteger)
            iTemp += 1
            ' Entry 1079 is an enable flag inside the second load block. It uses the same
            ' EnableLanguage rule as all other flags.
            PrintC(iTemp) = GetName(1079) & " = " & EnableLanguage(IndataConfig(1079))
            iTemp += 1
            PrintC(iTemp) = GetName(1080) & " = " & CType(IndataConfig(1080), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(1081) & " = " & CType(IndataConfig(1081), UInteger)
            iTemp += 1
            ' Entry 1082 closes the load section with an action code from the same Action lists as
            ' 121, 129 and 134.
            PrintC(iTemp) = GetName(1082) & " = " & CH_EN_TW(IndataConfig(1082), ParaSet.Action_C, ParaSet.Action_E, ParaSet.Action_TW)
            '--------------------------------------开关设置-----------------------------------
            iTemp += 1
            If InitValue(1) = 0 Then '中国地区
                PrintC(iTemp) = "------------开关设置------------"
            ElseIf InitValue(1) = 2 Then
                PrintC(iTemp) = "------------開關設置------------"
            Else
                PrintC(iTemp) = "------------ATS ------------"
            End If
            iTemp += 1
            ' ATS entries 135 to 138 print as numbers and 139 to 141 as three flags in a row, so
            ' seven lines follow the heading.
            PrintC(iTemp) = GetName(135) & " = " & CType(IndataConfig(135), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(136) & " = " & CType(IndataConfig(136), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(137) & " = " & CType(IndataConfig(137), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(138) & " = " & CType(IndataConfig(138), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(139) & " = " & EnableLanguage(IndataConfig(139))
            iTemp += 1
            PrintC(iTemp) = GetName(140) & " = " & EnableLanguage(IndataConfig(140))
            iTemp += 1
            PrintC(iTemp) = GetName(141) & " = " & EnableLanguage(IndataConfig(141))
            '--------------------------------------模块设置-----------------------------------
            iTemp += 1
            If InitValue(1) = 0 Then '中国地区
                PrintC(iTemp) = "------------模块设置------------"
            ElseIf InitValue(1) = 2 Then
                PrintC(iTemp) = "------------模塊設置------------"
            Else
                ' English module heading. The module section holds entries 142 to 145 and the
                ' panel entry 151.
                PrintC(iTemp) = "------------Module ------------"
            End If
            iTemp += 1
            ' Module entry 142 is shown as a name from the ShangDianModule lists, indexed by its
            ' stored code like every CH_EN_TW lookup.
            PrintC(iTemp) = GetName(142) & " = " & CH_EN_TW(IndataConfig(142), ParaSet.ShangDianModule_C, ParaSet.ShangDianModule_E, ParaSet.ShangDianModule_TW)
            iTemp += 1 '设置密码
            ' Entry 143 prints as a plain number, so its full stored value appears in the report
            ' text.
            PrintC(iTemp) = GetName(143) & " = " & CType(IndataConfig(143), UInteger)
            iTemp += 1
            ' Entry 144 is shown through the Language lists. It is a stored setting and does not
            ' change the report's own language, which comes only from InitValue(1).
            PrintC(iTemp) = GetName(144) & " = " & CH_EN_TW(IndataConfig(144), ParaSet.Language_C, ParaSet.Language_E, ParaSet.Language_TW)
            iTemp += 1
            ' Entries 146 to 150 are not printed; the panel type follows from 151.
            PrintC(iTemp) = GetName(145) & " = " & CType(IndataConfig(145), UInteger)

            '面板类型
            If InitValue(1) = 0 Then '中国地区
                ' The increment sits inside each region branch, so the panel line always gets
                ' exactly one slot.
                iTemp += 1
                ' Only 0 and 1 are listed. Another value leaves the slot Nothing, so the line is
                ' omitted.
                Select Case IndataConfig(151)
                    Case 0
                        PrintC(iTemp) = GetName(151) & "=2位"
                    Case 1
                        PrintC(iTemp) = GetName(151) & "=1位"
                End Select
            ElseIf InitValue(1) = 2 Then
                iTemp += 1
                Select Case IndataConfig(151)
                    Case 0
                        ' Region 2 uses the same two labels as region 0 for the panel entry.
                        PrintC(iTemp) = GetName(151) & "=2位"
                    Case 1
                        PrintC(iTemp) = GetName(151) & "=1位"
                End Select
            Else
                iTemp += 1
                Select Case IndataConfig(151)
                    Case 0
                        ' A stored 0 prints "2 Bit" and a stored 1 prints "1 Bit", the same order
                        ' as the two Chinese branches.
                        PrintC(iTemp) = GetName(151) & "=2 Bit"
                    Case 1
                        PrintC(iTemp) = GetName(151) & "=1 Bit"
                End Select

            End If
            '-------------------------------GSM设置------------------------------------
            iTemp += 1
            If InitValue(1) = 0 Then '中国地区
                PrintC(iTemp) = "------------GSM设置------------"
            ElseIf InitValue(1) = 2 Then
                PrintC(iTemp) = "------------GSM設置------------"
            Else
                PrintC(iTemp) = "------------GSM ------------"
            End If

            If InitValue(1) = 0 Then '中国地区
                ' One slot is reserved for entry 152 before the Select. In English, a stored 2
                ' prints "RS232 Enable" and a stored 1 prints "GSM Enable".
                iTemp += 1
                ' Only the codes 0 to 2 produce a line; any other value leaves the slot empty and
                ' it is not printed.
                Select Case IndataConfig(152)
                    Case 0
                        PrintC(iTemp) = GetName(152) & "=GSM不使能"
                    Case 1
                        PrintC(iTemp) = GetName(152) & "=GSM使能"
                    Case 2
                        PrintC(iTemp) = GetName(152) & "=RS232使能"
                End Select
            ElseIf InitValue(1) = 2 Then
                iTemp += 1
                Select Case IndataConfig(152)
                    Case 0
                        PrintC(iTemp) = GetName(152) & "=GSM不使能"
                    Case 1
                        PrintC(iTemp) = GetName(152) & "=GSM使能"
                    Case 2
                        PrintC(iTemp) = GetName(152) & "=RS232使能"
                End Select
            Else
                iTemp += 1
                Select Case IndataConfig(152)
                    Case 0
                        PrintC(iTemp) = GetName(152) & "=GSM Disable"
                    Case 1
                        PrintC(iTemp) = GetName(152) & "=GSM Enable"
                    Case 2
                        PrintC(iTemp) = GetName(152) & "=RS232 Enable"
                End Select

            End If

            ' Entry 153 is the flag printed just before the first contact number. Each later
            ' number is likewise preceded by its own flag, at 164, 175, 186 and 197.
            iTemp += 1
            '是否启用 
            PrintC(iTemp) = GetName(153) & " = " & EnableLanguage(IndataConfig(153))


            ' The slot for the first unpacked contact number. All ten words go into this one line.
            iTemp += 1
            '联系电话1.0.5.2.COM(onWin：用于读和下载，StringConvert.GSMConvert已弃用了)
            strConfig = ""
            ' Each 16-bit word carries two characters, low byte first. For example, the word
            ' &H3231 gives Chr(&H31) and then Chr(&H32), that is "12". Ten words (154 to 163) give
            ' at most 20 characters. Zero bytes are appended as Chr(0) and are not trimmed.
            iStartandStop = 154
            Do
                ' Chr maps a byte above 127 through the system's ANSI code page, so such bytes can
                ' print differently on machines with different settings. ASCII digits are
                ' unaffected.
                strConfig = strConfig & Chr(IndataConfig(iStartandStop) And &HFF) & Chr(IndataConfig(iStartandStop) >> 8)
                iStartandStop += 1
            Loop Until iStartandStop > 163
            ' Only the first word's label, GetName(154), names this line. The labels of 155 to 163
            ' are not printed. With 11 words per contact, one flag plus ten data words, the next
            ' number starts at 165.
            PrintC(iTemp) = GetName(154) & " = " & strConfig

            iTemp += 1
            '联系电话2.0.5.2.COM
            PrintC(iTemp) = GetName(164) & " = " & EnableLanguage(IndataConfig(164))
            iTemp += 1
            ' strConfig is reused for the second number. Without this reset, the first number's
            ' text would stay at the start of the second line.
            strConfig = ""
            ' The same two-characters-per-word unpacking covers words 165 to 174 for the second
            ' number.
            iStartandStop = 165
            Do
                strConfig = strConfig & Chr(IndataConfig(iStartandStop) And &HFF) & Chr(IndataConfig(iStartandStop) >> 8)
                iStartandStop += 1
            Loop Until iStartandStop > 174
            PrintC(iTemp) = GetName(165) & " = " & strConfig
            iTemp += 1
            '联系电话3.0.5.2.COM
            PrintC(iTemp) = GetName(175) & " = " & EnableLanguage(IndataConfig(175))
            iTemp += 1
            ' The third to fifth numbers use their own variables. Each is still cleared before its
            ' loop, so no characters carry over between numbers.
            strConfig2 = ""
            ' Words 176 to 185, unpacked the same way, low byte first.
            iStartandStop = 176
            Do
                strConfig2 = strConfig2 & Chr(IndataConfig(iStartandStop) And &HFF) & Chr(IndataConfig(iStartandStop) >> 8)
                iStartandStop += 1
            Loop Until iStartandStop > 185
            PrintC(iTemp) = GetName(176) & " = " & strConfig2
            iTemp += 1
            '联系电话4.0.5.2.COM
            PrintC(iTemp) = GetName(186) & " = " & EnableLanguage(IndataConfig(186))
            iTemp += 1
            strConfig3 = ""
            ' Words 187 to 196, unpacked the same way.
            iStartandStop = 187
            Do
                strConfig3 = strConfig3 & Chr(IndataConfig(iStartandStop) And &HFF) & Chr(IndataConfig(iStartandStop) >> 8)
                iStartandStop += 1
            Loop Until iStartandStop > 196
            ' The fourth number is labelled by GetName(187), the first of its ten words.
            PrintC(iTemp) = GetName(187) & " = " & strConfig3
            iTemp += 1
            '联系电话5.0.5.2.COM
            PrintC(iTemp) = GetName(197) & " = " & EnableLanguage(IndataConfig(197))
            iTemp += 1
            strConfig4 = ""
            ' Words 198 to 207, unpacked the same way.
            iStartandStop = 198
            Do
                strConfig4 = strConfig4 & Chr(IndataConfig(iStartandStop) And &HFF) & Chr(IndataConfig(iStartandStop) >> 8)
                iStartandStop += 1
            Loop Until iStartandStop > 207
            ' The fifth number, from words 198 to 207, is the last contact printed. The next line
            ' jumps to entry 258.
            PrintC(iTemp) = GetName(198) & " = " & strConfig4
            ' The slot for entry 258. The index jumps from 207 to 258, and the entries in between
            ' are not printed.
            iTemp += 1
            ' This action and the sensor actions below use the Action_9560 lists, not the Action
            ' lists used in the load section.
            PrintC(iTemp) = GetName(258) & " = " & CH_EN_TW(IndataConfig(258), ParaSet.Action_9560_C, ParaSet.Action_9560_E, ParaSet.Action_9560_TW)
            '--------------------------------------定时开机及维护设置-----------------------------------
            iTemp += 1
            If InitValue(1) = 0 Then '中国地区
                PrintC(iTemp) = "------------定时开机及维护设置------------"
            ElseIf InitValue(1) = 2 Then
                PrintC(iTemp) = "------------定時開機及維護設置------------"
            Else
                ' English heading of the timed-start and maintenance section, which covers entries
                ' 259 to 276.
                PrintC(iTemp) = "------------OnTimeStart ------------"
            End If
            iTemp += 1 '定时开机使能
            ' Enable flag for the first timed block. The block goes on with a mode from the DaiZai
            ' lists, a cycle from the Cycle lists, and five plain numbers, 262 to 266.
            PrintC(iTemp) = GetName(259) & " = " & EnableLanguage(IndataConfig(259))
            iTemp += 1 '定时开机模式
            ' The mode is looked up by stored code in the DaiZai lists.
            PrintC(iTemp) = GetName(260) & " = " & CH_EN_TW(IndataConfig(260), ParaSet.DaiZai_C, ParaSet.DaiZai_E, ParaSet.DaiZai_TW)
            iTemp += 1
            ' The cycle is looked up by stored code in the Cycle lists, as is entry 271.
            PrintC(iTemp) = GetName(261) & " = " & CH_EN_TW(IndataConfig(261), ParaSet.Cycle_C, ParaSet.Cycle_E, ParaSet.Cycle_TW)
            iTemp += 1 '定时开机时间
            PrintC(iTemp) = GetName(262) & " = " & CType(IndataConfig(262), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(263) & " = " & CType(IndataConfig(263), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(264) & " = " & CType(IndataConfig(264), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(265) & " = " & CType(IndataConfig(265), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(266) & " = " & CType(IndataConfig(266), UInteger)
            iTemp += 1
            ' Entry 267 enables the second timed block. That block holds one number (268), an
            ' action (269), another flag (270), a cycle (271) and five numbers (272 to 276).
            PrintC(iTemp) = GetName(267) & " = " & EnableLanguage(IndataConfig(267))
            iTemp += 1
            PrintC(iTemp) = GetName(268) & " = " & CType(IndataConfig(268), UInteger)
            iTemp += 1 '1.0.6.6.COM
            ' Entry 269 is looked up in the Action_9560 lists, the same lists the sensor actions
            ' use.
            PrintC(iTemp) = GetName(269) & " = " & CH_EN_TW(IndataConfig(269), ParaSet.Action_9560_C, ParaSet.Action_9560_E, ParaSet.Action_9560_TW)
            iTemp += 1
            PrintC(iTemp) = GetName(270) & " = " & EnableLanguage(IndataConfig(270))
            iTemp += 1
            PrintC(iTemp) = GetName(271) & " = " & CH_EN_TW(IndataConfig(271), ParaSet.Cycle_C, ParaSet.Cycle_E, ParaSet.Cycle_TW)
            iTemp += 1
            PrintC(iTemp) = GetName(272) & " = " & CType(IndataConfig(272), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(273) & " = " & CType(IndataConfig(273), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(274) & " = " & CType(IndataConfig(274), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(275) & " = " & CType(IndataConfig(275), UInteger)
            iTemp += 1
            ' Entry 276 is the last timed setting. The sensor section begins at 277.
            PrintC(iTemp) = GetName(276) & " = " & CType(IndataConfig(276), UInteger)
            '--------------------------------------传感器设置-----------------------------------
            iTemp += 1
            If InitValue(1) = 0 Then '中国地区
                PrintC(iTemp) = "------------传感器设置------------"
            ElseIf InitValue(1) = 2 Then
                PrintC(iTemp) = "------------传感器設置------------"
            Else
                PrintC(iTemp) = "------------Sensor ------------"
            End If
            iTemp += 1 '传感器类型
            ' Each sensor block opens with three lookups: the type from the SensorType lists, then
            ' a curve, then an action from the Action_9560 lists. This opening appears at 277,
            ' 328, 418, 461, 1083 and 1126. At 371 a Percentage lookup takes the place of the
            ' curve.
            PrintC(iTemp) = GetName(277) & " = " & CH_EN_TW(IndataConfig(277), ParaSet.SensorType_C, ParaSet.SensorType_E, ParaSet.SensorType_TW)
            iTemp += 1 '温度传感器曲线
            ' The curve name comes from ConfigControl's lists and is indexed by the stored curve
            ' number. A number beyond the list throws and ends the report.
            PrintC(iTemp) = GetName(278) & " = " & CH_EN_TW(IndataConfig(278), ConfigControl.Temperature_C, ConfigControl.Temperature_E, ConfigControl.Temperature_TW)
            iTemp += 1
            PrintC(iTemp) = GetName(279) & " = " & CH_EN_TW(IndataConfig(279), ParaSet.Action_9560_C, ParaSet.Action_9560_E, ParaSet.Action_9560_TW)
            iTemp += 1
            ' After its opening, a block lists alarm groups, each an enable flag followed by its
            ' numbers. Here the flags are at 280, 283, 286 and 290, with two numbers after each of
            ' the first two flags and three after each of the last two.
            PrintC(iTemp) = GetName(280) & " = " & EnableLanguage(IndataConfig(280))
            iTemp += 1
            PrintC(iTemp) = GetName(281) & " = " & CType(IndataConfig(281), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(282) & " = " & CType(IndataConfig(282), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(283) & " = " & EnableLanguage(IndataConfig(283))
            iTemp += 1
            PrintC(iTemp) = GetName(284) & " = " & CType(IndataConfig(284), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(285) & " = " & CType(IndataConfig(285), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(286) & " = " & EnableLanguage(IndataConfig(286))
            iTemp += 1
            PrintC(iTemp) = GetName(287) & " = " & CType(IndataConfig(287), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(288) & " = " & CType(IndataConfig(288), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(289) & " = " & CType(IndataConfig(289), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(290) & " = " & EnableLanguage(IndataConfig(290))
            iTemp += 1
            PrintC(iTemp) = GetName(291) & " = " & CType(IndataConfig(291), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(292) & " = " & CType(IndataConfig(292), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(293) & " = " & CType(IndataConfig(293), UInteger)
            ' The index jumps from 293 to 320; entries in between are not printed.
            iTemp += 1
            ' Entry 320 continues the first sensor block with two more groups: a flag at 320 with
            ' numbers 321 to 323, and a flag at 324 with numbers 325 to 327.
            PrintC(iTemp) = GetName(320) & " = " & EnableLanguage(IndataConfig(320))
            iTemp += 1
            PrintC(iTemp) = GetName(321) & " = " & CType(IndataConfig(321), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(322) & " = " & CType(IndataConfig(322), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(323) & " = " & CType(IndataConfig(323), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(324) & " = " & EnableLanguage(IndataConfig(324))
            iTemp += 1
            PrintC(iTemp) = GetName(325) & " = " & CType(IndataConfig(325), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(326) & " = " & CType(IndataConfig(326), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(327) & " = " & CType(IndataConfig(327), UInteger)
            iTemp += 1
            ' Entry 328 opens the next block with a type lookup from the SensorType lists, as 277
            ' does.
            PrintC(iTemp) = GetName(328) & " = " & CH_EN_TW(IndataConfig(328), ParaSet.SensorType_C, ParaSet.SensorType_E, ParaSet.SensorType_TW)
            iTemp += 1 '压力传感器类型
            ' The pressure curve is looked up the same way, by stored number, in ConfigControl's
            ' Pressure lists.
            PrintC(iTemp) = GetName(329) & " = " & CH_EN_TW(IndataConfig(329), ConfigControl.Pressure_C, ConfigControl.Pressure_E, ConfigControl.Pressure_TW)
            iTemp += 1
            PrintC(iTemp) = GetName(330) & " = " & CH_EN_TW(IndataConfig(330), ParaSet.Action_9560_C, ParaSet.Action_9560_E, ParaSet.Action_9560_TW)
            iTemp += 1
            ' This block repeats the alarm layout of the 277 block, shifted by 51: the flags fall
            ' at 331, 334, 337 and 341, and the numbers end at 344.
            PrintC(iTemp) = GetName(331) & " = " & EnableLanguage(IndataConfig(331))
            iTemp += 1
            PrintC(iTemp) = GetName(332) & " = " & CType(IndataConfig(332), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(333) & " = " & CType(IndataConfig(333), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(334) & " = " & EnableLanguage(IndataConfig(334))
            iTemp += 1
            PrintC(iTemp) = GetName(335) & " = " & CType(IndataConfig(335), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(336) & " = " & CType(IndataConfig(336), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(337) & " = " & EnableLanguage(IndataConfig(337))
            iTemp += 1
            PrintC(iTemp) = GetName(338) & " = " & CType(IndataConfig(338), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(339) & " = " & CType(IndataConfig(339), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(340) & " = " & CType(IndataConfig(340), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(341) & " = " & EnableLanguage(IndataConfig(341))
            iTemp += 1
            PrintC(iTemp) = GetName(342) & " = " & CType(IndataConfig(342), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(343) & " = " & CType(IndataConfig(343), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(344) & " = " & CType(IndataConfig(344), UInteger)
            iTemp += 1
            ' The next sensor block starts at 371.
            PrintC(iTemp) = GetName(371) & " = " & CH_EN_TW(IndataConfig(371), ParaSet.SensorType_C, ParaSet.SensorType_E, ParaSet.SensorType_TW)
            ' Entry 371 opens a block whose second lookup, 372, uses the Percentage lists instead
            ' of a curve list.
            iTemp += 1
            PrintC(iTemp) = GetName(372) & " = " & CH_EN_TW(IndataConfig(372), ParaSet.Percentage_C, ParaSet.Percentage_E, ParaSet.Percentage_TW)
            iTemp += 1
            PrintC(iTemp) = GetName(373) & " = " & CH_EN_TW(IndataConfig(373), ParaSet.Action_9560_C, ParaSet.Action_9560_E, ParaSet.Action_9560_TW)
            iTemp += 1
            ' The same alarm layout again, with flags at 374, 377, 380 and 384. Its extra group
            ' sits 40 entries after the first flag, at 414, just as 320 does for 280.
            PrintC(iTemp) = GetName(374) & " = " & EnableLanguage(IndataConfig(374))
            iTemp += 1
            PrintC(iTemp) = GetName(375) & " = " & CType(IndataConfig(375), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(376) & " = " & CType(IndataConfig(376), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(377) & " = " & EnableLanguage(IndataConfig(377))
            iTemp += 1
            PrintC(iTemp) = GetName(378) & " = " & CType(IndataConfig(378), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(379) & " = " & CType(IndataConfig(379), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(380) & " = " & EnableLanguage(IndataConfig(380))
            iTemp += 1
            PrintC(iTemp) = GetName(381) & " = " & CType(IndataConfig(381), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(382) & " = " & CType(IndataConfig(382), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(383) & " = " & CType(IndataConfig(383), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(384) & " = " & EnableLanguage(IndataConfig(384))
            iTemp += 1
            PrintC(iTemp) = GetName(385) & " = " & CType(IndataConfig(385), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(386) & " = " & CType(IndataConfig(386), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(387) & " = " & CType(IndataConfig(387), UInteger)
            iTemp += 1
            ' The index jumps from 387 to 414. Entries 388 to 413 are not printed.
            PrintC(iTemp) = GetName(414) & " = " & EnableLanguage(IndataConfig(414))
            iTemp += 1
            PrintC(iTemp) = GetName(415) & " = " & CType(IndataConfig(415), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(416) & " = " & CType(IndataConfig(416), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(417) & " = " & CType(IndataConfig(417), UInteger)
            iTemp += 1 '油温类型
            ' Entry 418 opens a block with a type, a curve from ConfigControl's Temperature lists,
            ' and an action. Its flags then fall at 421, 424, 427 and 431.
            PrintC(iTemp) = GetName(418) & " = " & CH_EN_TW(IndataConfig(418), ParaSet.SensorType_C, ParaSet.SensorType_E, ParaSet.SensorType_TW)
            iTemp += 1 '油温曲线
            PrintC(iTemp) = GetName(419) & " = " & CH_EN_TW(IndataConfig(419), ConfigControl.Temperature_C, ConfigControl.Temperature_E, ConfigControl.Temperature_TW)
            iTemp += 1
            PrintC(iTemp) = GetName(420) & " = " & CH_EN_TW(IndataConfig(420), ParaSet.Action_9560_C, ParaSet.Action_9560_E, ParaSet.Action_9560_TW)
            iTemp += 1
            PrintC(iTemp) = GetName(421) & " = " & EnableLanguage(IndataConfig(421))
            iTemp += 1
            PrintC(iTemp) = GetName(422) & " = " & CType(IndataConfig(422), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(423) & " = " & CType(IndataConfig(423), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(424) & " = " & EnableLanguage(IndataConfig(424))
            iTemp += 1
            PrintC(iTemp) = GetName(425) & " = " & CType(IndataConfig(425), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(426) & " = " & CType(IndataConfig(426), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(427) & " = " & EnableLanguage(IndataConfig(427))
            iTemp += 1
            PrintC(iTemp) = GetName(428) & " = " & CType(IndataConfig(428), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(429) & " = " & CType(IndataConfig(429), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(430) & " = " & CType(IndataConfig(430), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(431) & " = " & EnableLanguage(IndataConfig(431))
            iTemp += 1
            PrintC(iTemp) = GetName(432) & " = " & CType(IndataConfig(432), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(433) & " = " & CType(IndataConfig(433), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(434) & " = " & CType(IndataConfig(434), UInteger)
            iTemp += 1 '箱温类型
            ' The 461 block repeats the layout of the 418 block shifted by 43: flags at 464, 467,
            ' 470 and 474, with the last number at 477.
            PrintC(iTemp) = GetName(461) & " = " & CH_EN_TW(IndataConfig(461), ParaSet.SensorType_C, ParaSet.SensorType_E, ParaSet.SensorType_TW)
            iTemp += 1 '箱温曲线
            PrintC(iTemp) = GetName(462) & " = " & CH_EN_TW(IndataConfig(462), ConfigControl.Temperature_C, ConfigControl.Temperature_E, ConfigControl.Temperature_TW)
            iTemp += 1
            PrintC(iTemp) = GetName(463) & " = " & CH_EN_TW(IndataConfig(463), ParaSet.Action_9560_C, ParaSet.Action_9560_E, ParaSet.Action_9560_TW)
            iTemp += 1
            PrintC(iTemp) = GetName(464) & " = " & EnableLanguage(IndataConfig(464))
            iTemp += 1
            PrintC(iTemp) = GetName(465) & " = " & CType(IndataConfig(465), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(466) & " = " & CType(IndataConfig(466), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(467) & " = " & EnableLanguage(IndataConfig(467))
            iTemp += 1
            PrintC(iTemp) = GetName(468) & " = " & CType(IndataConfig(468), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(469) & " = " & CType(IndataConfig(469), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(470) & " = " & EnableLanguage(IndataConfig(470))
            iTemp += 1
            PrintC(iTemp) = GetName(471) & " = " & CType(IndataConfig(471), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(472) & " = " & CType(IndataConfig(472), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(473) & " = " & CType(IndataConfig(473), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(474) & " = " & EnableLanguage(IndataConfig(474))
            iTemp += 1
            PrintC(iTemp) = GetName(475) & " = " & CType(IndataConfig(475), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(476) & " = " & CType(IndataConfig(476), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(477) & " = " & CType(IndataConfig(477), UInteger)
            '新增
            iTemp += 1
            ' These blocks sit at 1083 to 1099, 1126 to 1142 and 1169 to 1172, separate from the
            ' 277 to 477 sensor range.
            PrintC(iTemp) = GetName(1083) & " = " & CH_EN_TW(IndataConfig(1083), ParaSet.SensorType_C, ParaSet.SensorType_E, ParaSet.SensorType_TW)
            iTemp += 1
            ' Entry 1084 uses the Temperature curve lists, like 278, 419 and 462, so the same
            ' stored curve number shows the same name in each block.
            PrintC(iTemp) = GetName(1084) & " = " & CH_EN_TW(IndataConfig(1084), ConfigControl.Temperature_C, ConfigControl.Temperature_E, ConfigControl.Temperature_TW)
            iTemp += 1
            PrintC(iTemp) = GetName(1085) & " = " & CH_EN_TW(IndataConfig(1085), ParaSet.Action_9560_C, ParaSet.Action_9560_E, ParaSet.Action_9560_TW)
            iTemp += 1
            ' The 1083 block matches the 418 block shifted by 665: flags at 1086, 1089, 1092 and
            ' 1096, with the last number at 1099.
            PrintC(iTemp) = GetName(1086) & " = " & EnableLanguage(IndataConfig(1086))
            iTemp += 1
            PrintC(iTemp) = GetName(1087) & " = " & CType(IndataConfig(1087), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(1088) & " = " & CType(IndataConfig(1088), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(1089) & " = " & EnableLanguage(IndataConfig(1089))
            iTemp += 1
            PrintC(iTemp) = GetName(1090) & " = " & CType(IndataConfig(1090), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(1091) & " = " & CType(IndataConfig(1091), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(1092) & " = " & EnableLanguage(IndataConfig(1092))
            iTemp += 1
            PrintC(iTemp) = GetName(1093) & " = " & CType(IndataConfig(1093), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(1094) & " = " & CType(IndataConfig(1094), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(1095) & " = " & CType(IndataConfig(1095), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(1096) & " = " & EnableLanguage(IndataConfig(1096))
            iTemp += 1
            PrintC(iTemp) = GetName(1097) & " = " & CType(IndataConfig(1097), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(1098) & " = " & CType(IndataConfig(1098), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(1099) & " = " & CType(IndataConfig(1099), UInteger)
            iTemp += 1
            ' The 1126 block repeats the 1083 block shifted by 43 and ends at 1142.
            PrintC(iTemp) = GetName(1126) & " = " & CH_EN_TW(IndataConfig(1126), ParaSet.SensorType_C, ParaSet.SensorType_E, ParaSet.SensorType_TW)
            iTemp += 1
            PrintC(iTemp) = GetName(1127) & " = " & CH_EN_TW(IndataConfig(1127), ConfigControl.Temperature_C, ConfigControl.Temperature_E, ConfigControl.Temperature_TW)
            iTemp += 1
            PrintC(iTemp) = GetName(1128) & " = " & CH_EN_TW(IndataConfig(1128), ParaSet.Action_9560_C, ParaSet.Action_9560_E, ParaSet.Action_9560_TW)
            iTemp += 1
            PrintC(iTemp) = GetName(1129) & " = " & EnableLanguage(IndataConfig(1129))
            iTemp += 1
            PrintC(iTemp) = GetName(1130) & " = " & CType(IndataConfig(1130), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(1131) & " = " & CType(IndataConfig(1131), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(1132) & " = " & EnableLanguage(IndataConfig(1132))
            iTemp += 1
            PrintC(iTemp) = GetName(1133) & " = " & CType(IndataConfig(1133), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(1134) & " = " & CType(IndataConfig(1134), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(1135) & " = " & EnableLanguage(IndataConfig(1135))
            iTemp += 1
            PrintC(iTemp) = GetName(1136) & " = " & CType(IndataConfig(1136), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(1137) & " = " & CType(IndataConfig(1137), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(1138) & " = " & CType(IndataConfig(1138), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(1139) & " = " & EnableLanguage(IndataConfig(1139))
            iTemp += 1
            PrintC(iTemp) = GetName(1140) & " = " & CType(IndataConfig(1140), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(1141) & " = " & CType(IndataConfig(1141), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(1142) & " = " & CType(IndataConfig(1142), UInteger)
            iTemp += 1
            ' The 1169 block is shorter: a flag, an action from the Action_9560 lists, and two
            ' numbers, 1171 and 1172.
            PrintC(iTemp) = GetName(1169) & " = " & EnableLanguage(IndataConfig(1169))
            iTemp += 1
            PrintC(iTemp) = GetName(1170) & " = " & CH_EN_TW(IndataConfig(1170), ParaSet.Action_9560_C, ParaSet.Action_9560_E, ParaSet.Action_9560_TW)
            iTemp += 1
            PrintC(iTemp) = GetName(1171) & " = " & CType(IndataConfig(1171), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(1172) & " = " & CType(IndataConfig(1172), UInteger)
            '-------------------开关量输入口设置--------------
            iTemp += 1
            If InitValue(1) = 0 Then '中国地区
                PrintC(iTemp) = "------------开关量输入口设置------------"
            ElseIf InitValue(1) = 2 Then
                PrintC(iTemp) = "------------開關量輸入口設置------------"
            Else
                ' English heading for the digital input section, printed before the ranged loop
                ' over 504 to 623.
                PrintC(iTemp) = "------------Digital Inputs------------"
            End If
            ' Digital input settings sit at 504 to 623 in blocks of 15 words. Within each block,
            ' offset 0 is the function code, which indexes ConfigControl.Input_*. Offsets 1 to 3
            ' index the InputAv, InputRanage and Action lists. All other offsets are skipped.
            For iStartandStop = 504 To 623
                ' ird runs from 0 to 119 over the 120 words. Blocks start at offsets 0, 15 and so
                ' on up to 90. No Case names an offset from 105 upward, so words 609 to 623 print
                ' nothing.
                ird = iStartandStop - 504
                Select Case ird
                    Case 0, 15, 30, 45, 60, 75, 90
                        If InitValue(1) = 0 Then  '20.2.8.1.COM.修改index展示重复,sjgpm强制为0,dsp保持不变。
                            ' The stored function code is the array index, so it must fall inside
                            ' the Input list for the current language.
                            ValueString = GetName(iStartandStop) & "=" & ConfigControl.Input_C(IndataConfig(iStartandStop))
                        ElseIf InitValue(1) = 2 Then
                            ' The same lookup in the Traditional list, indexed by the word's
                            ' stored function code.
                            ValueString = GetName(iStartandStop) & "=" & ConfigControl.Input_TW(IndataConfig(iStartandStop))
                        Else
                            ValueString = GetName(iStartandStop) & "=" & ConfigControl.Input_E(IndataConfig(iStartandStop))
                        End If
                        iTemp += 1
                    Case 1, 16, 31, 46, 61, 76, 91
                        iTemp += 1
                        ' Offsets 1, 16, 31 and so on are the second word of each block. The line
                        ' goes straight into a new slot, and Continue For skips the shared write
                        ' after End Select.
                        PrintC(iTemp) = GetName(iStartandStop) & " = " & CH_EN_TW(IndataConfig(iStartandStop), ParaSet.InputAv_C, ParaSet.InputAv_E, ParaSet.InputAv_TW)
                        Continue For
                    Case 2, 17, 32, 47, 62, 77, 92
                        iTemp += 1
                        ' The third word of each block is shown through the InputRanage lists, by
                        ' stored code.
                        PrintC(iTemp) = GetName(iStartandStop) & " = " & CH_EN_TW(IndataConfig(iStartandStop), ParaSet.InputRanage_C, ParaSet.InputRanage_E, ParaSet.InputRanage_TW)
                        Continue For
                    Case 3, 18, 33, 48, 63, 78, 93
                        iTemp += 1
                        ' The fourth word uses the Action lists, the same lists as the load
                        ' actions at 121, 129 and 134.
                        PrintC(iTemp) = GetName(iStartandStop) & " = " & CH_EN_TW(IndataConfig(iStartandStop), ParaSet.Action_C, ParaSet.Action_E, ParaSet.Action_TW)
                        Continue For
                    Case 4, 6, 7, 8, 9, 10, 11, 12, 13, 14, 19, 21, 22, 23, 24, 25, 26, 27, 28, 29, 34, 36, 37, 38, 39, 40, 41, 42, 43, 44, 49, 51, 52, 53, 54, 55, 56, 57, 58, 59, 64, 66, 67, 68, 69, 70, 71, 72, 73, 74, 79, 81, 82, 83, 84, 85, 86, 87, 88, 89
                        ' All remaining words of each block are skipped. Case Else does the same
                        ' for any offset the line above does not name.
                        Continue For
                    Case Else
                        Continue For
                End Select
                iTemp += 1
                PrintC(iTemp) = ValueString '重复设置
            Next


            '-------------------开关量输出口设置--------------
            iTemp += 1
            If InitValue(1) = 0 Then '中国地区
                PrintC(iTemp) = "------------开关量输出口设置------------"
            ElseIf InitValue(1) = 2 Then
                PrintC(iTemp) = "------------開關量輸出口設置------------"
            Else
                PrintC(iTemp) = "------------Config_Output------------"
            End If
            iTemp += 1
            ' Output settings are read from 699 onward. Only offsets 0 to 3 are printed: offsets 0
            ' and 2 index the OutputAv lists, and offsets 1 and 3 index ConfigControl.Output_*.
            ' Every later offset is skipped.
            For iStartandStop = 699 To 784
                ' ird is 0 for word 699. Only words 699 to 702 produce lines; the other 82 words
                ' up to 784 go to Case Else.
                ird = iStartandStop - 699
                Select Case ird
                    Case 0, 2
                        ' Words 699 and 701, at offsets 0 and 2, are shown through the OutputAv
                        ' lists.
                        ValueString = GetName(iStartandStop) & " = " & CH_EN_TW(IndataConfig(iStartandStop), ParaSet.OutputAv_C, ParaSet.OutputAv_E, ParaSet.OutputAv_TW)
                    Case 1, 3
                        If InitValue(1) = 0 Then '中国地区'20.2.8.1.COM.修改index展示重复,sjgpm强制为0,dsp保持不变。
                            ' The stored output code is used as the index into the Output list,
                            ' which holds 240 entries in this class (000 to 239).
                            ValueString = GetName(iStartandStop) & "=" & ConfigControl.Output_C(IndataConfig(iStartandStop))
                        ElseIf InitValue(1) = 2 Then
                            ' The Traditional output list, indexed by the stored code of word 700
                            ' or 702.
                            ValueString = GetName(iStartandStop) & "=" & ConfigControl.Output_TW(IndataConfig(iStartandStop))
                        Else
                            ' Any region other than 0 or 2 uses the English output list, the same
                            ' fallback as CH_EN_TW.
                            ValueString = GetName(iStartandStop) & "=" & ConfigControl.Output_E(IndataConfig(iStartandStop))
                        End If
                    Case Else
                        Continue For
                End Select
                ' Both matched cases reach this point, so each of the four lines takes exactly one
                ' new slot, in word order.
                iTemp += 1
                PrintC(iTemp) = ValueString
            Next
            '-------------------选择性设置--------------
            iTemp += 1
            ' An empty string is written as a blank separator line, whereas a slot left Nothing is
            ' skipped entirely.
            PrintC(iTemp) = ""
            iTemp += 1
            If InitValue(1) = 0 Then '中国地区
                PrintC(iTemp) = "------------选择性配置设置------------"
            ElseIf InitValue(1) = 2 Then
                PrintC(iTemp) = "------------選擇性配置設置------------"
            Else
                PrintC(iTemp) = "------------ Alternative Configuration------------"
            End If
            iTemp += 1 '选择性配置1，闭合的辅助输入口。不论这个输入是否有效均有以下设置值所决定
            ' Each alternative configuration starts with an enable flag, at 885, 895 and 905.
            PrintC(iTemp) = GetName(885) & " = " & EnableLanguage(IndataConfig(885))
            iTemp += 1
            ' Each of the three alternative configurations is a block of ten entries, 885 to 894,
            ' 895 to 904 and 905 to 914, in the same field order.
            PrintC(iTemp) = GetName(886) & " = " & CH_EN_TW(IndataConfig(886), ParaSet.MainsType_C, ParaSet.MainsType_E, ParaSet.MainsType_TW)
            iTemp += 1
            ' Entry 887 uses the MainsType lists, as 886 does, so both show names from the same
            ' code table as entries 0 and 77.
            PrintC(iTemp) = GetName(887) & " = " & CH_EN_TW(IndataConfig(887), ParaSet.MainsType_C, ParaSet.MainsType_E, ParaSet.MainsType_TW)
            iTemp += 1
            ' Entries 888 to 894 print as plain numbers. The second and third blocks repeat this
            ' layout 10 and 20 entries later.
            PrintC(iTemp) = GetName(888) & " = " & CType(IndataConfig(888), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(889) & " = " & CType(IndataConfig(889), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(890) & " = " & CType(IndataConfig(890), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(891) & " = " & CType(IndataConfig(891), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(892) & " = " & CType(IndataConfig(892), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(893) & " = " & CType(IndataConfig(893), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(894) & " = " & CType(IndataConfig(894), UInteger)
            iTemp += 1
            ' Separator slot between blocks one and two. A matching one follows block two, but
            ' none follows block three.
            PrintC(iTemp) = ""
            iTemp += 1 '选择性配置2，闭合的辅助输入口。不论这个输入是否有效均有以下设置值所决定
            ' Entry 895 is the flag of the second alternative block, 10 entries after 885.
            PrintC(iTemp) = GetName(895) & " = " & EnableLanguage(IndataConfig(895))
            iTemp += 1
            PrintC(iTemp) = GetName(896) & " = " & CH_EN_TW(IndataConfig(896), ParaSet.MainsType_C, ParaSet.MainsType_E, ParaSet.MainsType_TW)
            iTemp += 1
            PrintC(iTemp) = GetName(897) & " = " & CH_EN_TW(IndataConfig(897), ParaSet.MainsType_C, ParaSet.MainsType_E, ParaSet.MainsType_TW)
            iTemp += 1
            PrintC(iTemp) = GetName(898) & " = " & CType(IndataConfig(898), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(899) & " = " & CType(IndataConfig(899), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(900) & " = " & CType(IndataConfig(900), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(901) & " = " & CType(IndataConfig(901), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(902) & " = " & CType(IndataConfig(902), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(903) & " = " & CType(IndataConfig(903), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(904) & " = " & CType(IndataConfig(904), UInteger)
            iTemp += 1
            PrintC(iTemp) = ""
            iTemp += 1 '选择性配置3
            ' Entry 905 is the flag of the third alternative block, 20 entries after 885.
            PrintC(iTemp) = GetName(905) & " = " & EnableLanguage(IndataConfig(905))
            iTemp += 1
            PrintC(iTemp) = GetName(906) & " = " & CH_EN_TW(IndataConfig(906), ParaSet.MainsType_C, ParaSet.MainsType_E, ParaSet.MainsType_TW)
            iTemp += 1
            PrintC(iTemp) = GetName(907) & " = " & CH_EN_TW(IndataConfig(907), ParaSet.MainsType_C, ParaSet.MainsType_E, ParaSet.MainsType_TW)
            iTemp += 1
            PrintC(iTemp) = GetName(908) & " = " & CType(IndataConfig(908), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(909) & " = " & CType(IndataConfig(909), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(910) & " = " & CType(IndataConfig(910), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(911) & " = " & CType(IndataConfig(911), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(912) & " = " & CType(IndataConfig(912), UInteger)
            iTemp += 1
            PrintC(iTemp) = GetName(913) & " = " & CType(IndataConfig(913), UInteger)
            iTemp += 1
            ' Entry 914 is the last configuration entry printed. Every slot after this one stays
            ' Nothing and is skipped by the write loop.
            PrintC(iTemp) = GetName(914) & " = " & CType(IndataConfig(914), UInteger)


            '——————————————————————————————————————————————————
            For iStartandStop = 0 To PrintC.GetUpperBound(0)
                ' A Nothing slot is skipped, which is what drops unset or unmatched lines from the
                ' report.
                If PrintC(iStartandStop) Is Nothing Then '1.0.3.2.COM.增加容错处理。
                    ' Skipping Nothing slots keeps the file's lines consecutive, even where slots
                    ' between them were never filled.
                    Continue For
                End If
                ' Only slot 500 is written without a trailing vbCrLf. Every other non-empty slot
                ' ends with a line break, so each ends up as one ReadLine result in pd_PrintPage.
                If iStartandStop = PrintC.GetUpperBound(0) Then
                    ' Print writes the text with no line break of its own, which is why every
                    ' other slot appends vbCrLf. ReadLine still returns this last line at the end
                    ' of the file.
                    Print(iFile, PrintC(iStartandStop))
                Else
                    ' A slot holding "" writes only vbCrLf, which ReadLine returns as an empty
                    ' string, so the separators print as blank lines.
                    Print(iFile, PrintC(iStartandStop) & vbCrLf)
                End If
            Next
        Catch ex As Exception
            ' After an error, only the message is shown. The Finally block still closes the file,
            ' and the preview is skipped.
            MsgBox(Common.Info(ParaSet.info_Text.打印发生错误))
            ' Leaving here skips the second Try. Finally runs first, so the partly written file is
            ' closed before the method returns.
            Exit Sub
        Finally
            ' This runs on both the success and the error path. The file is therefore closed
            ' before the preview opens it for reading, and it is not left locked after a failure.
            FileClose(iFile)
        End Try
        Try
            ' A new PrintDocument is created on every call, so the three handlers are attached
            ' once per document and never pile up on an old one.
            Dim pd As PrintDocument = New PrintDocument '定义printDocument变量
            ' pd_PrintPage measures line height with this shared font, so it must be assigned
            ' before the preview renders.
            printFont = New System.Drawing.Font("Arial", 10) '设置显示、打印文本的字体大小及字体
            ' BeginPrint opens the reader, PrintPage draws one page per call, and EndPrint closes
            ' the reader. The handlers are Shared, so they work on the shared reader, font and
            ' counter.
            AddHandler pd.BeginPrint, AddressOf pd_BeginPrint
            ' EndPrint follows the last PrintPage of each pass, including preview passes, so the
            ' reader is closed after every rendering.
            AddHandler pd.EndPrint, AddressOf pd_EndPrint
            ' PrintPage is raised once per page for as long as the handler sets HasMorePages to
            ' True.
            AddHandler pd.PrintPage, AddressOf pd_PrintPage
            ' The dialog is one shared instance reused by every call, so each call replaces its
            ' Document.
            PrintPreviewDialog1.Document = pd '把PrintDocument赋予PrintPreviewDialog
            ' A zoom of 1 shows the pages at full size.
            PrintPreviewDialog1.PrintPreviewControl.Zoom = 1 '显示100%大小
            ' The preview window opens maximized, so the two text columns are visible without
            ' resizing.
            PrintPreviewDialog1.WindowState = FormWindowState.Maximized '最大化
            ' ShowDialog blocks until the preview closes. Rendering the preview, and printing from
            ' it, raises BeginPrint, PrintPage and EndPrint for each pass.
            PrintPreviewDialog1.ShowDialog()
        Catch ex As Exception
            ' If rendering fails between BeginPrint and EndPrint, the reader may still be open,
            ' and closing it here releases the temp file. The IsNot Nothing check covers a failure
            ' before any BeginPrint has run.
            If streamToPrint IsNot Nothing Then
                streamToPrint.Close() '关闭流
            End If
            ' Both failure paths show the same message text from Common.Info.
            MsgBox(Common.Info(ParaSet.info_Text.打印发生错误))
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Only the value 1 counts as enabled. Every other value, including 0 or 2, prints as disabled.
    ''' Region 2 returns the same characters as region 0.
    ''' </summary>
    Public Shared Function EnableLanguage(ByVal tmpShort As UShort) As String
        ' Reads the region on every call, so it follows InitValue(1) at call time. PrintConfig
        ' calls it while building lines, before the preview opens.
        If InitValue(1) = 0 Then
            ' Compares the whole value with 1, so a stored 257 also prints as disabled.
            If tmpShort = 1 Then
                Return "使能"
            Else
                Return "不使能"
            End If
        ElseIf InitValue(1) = 2 Then
            If tmpShort = 1 Then
                Return "使能"
            Else
                Return "不使能"
            End If
        Else
            ' Any region other than 0 or 2 takes the English words, the same fallback as CH_EN_TW.
            If tmpShort = 1 Then
                Return "Enable"
            Else
                Return "Disable"
            End If
        End If

    End Function
    ''' <summary>
    ''' The raw stored value is used directly as the array index, with no range check. A value past
    ''' the end of the chosen list throws IndexOutOfRangeException, and inside PrintConfig that ends
    ''' the whole report with the error message. Any region other than 0 or 2 gets the English list.
    ''' </summary>
    Public Shared Function CH_EN_TW(ByVal i As UShort, ByVal CH() As String, ByVal En() As String, ByVal TW() As String) As String
        ' Arguments come in Simplified, English, Traditional order, while the region codes are 0,
        ' 2 and anything else. Region 2 therefore selects the third argument: for example, i = 3
        ' with region 2 returns TW(3).
        If InitValue(1) = 0 Then
            Return CH(i)
        ElseIf InitValue(1) = 2 Then
            Return TW(i)
        Else
            Return En(i)
        End If
    End Function
    ''' <summary>
    ''' Shared page counter. pd_BeginPrint clears it at the start of every pass, and each PrintPage
    ''' call increments it.
    ''' </summary>
    Private Shared PageNum As Integer

    ' The PrintPageEventArgs object contains the Graphics
    ' used to layout the output and a Boolean used to
    ' let the sender object know when the print job is complete.
    Private Shared Sub pd_PrintPage(ByVal sender As Object, _
       ByVal ev As System.Drawing.Printing.PrintPageEventArgs)
        ' The text starts 50 units to the left of and above the margin bounds. Those bounds are in
        ' hundredths of an inch.
        Dim intLine As Integer = 0, left As Single = ev.MarginBounds.Left - 50, top As Single = ev.MarginBounds.Top - 50 '第一行字符串的顶部
        ' Holds each text line read from the shared reader. Nothing marks the end of the file.
        Dim line As String = Nothing '逐行读文本并打印
        ' Vertical position of the line being drawn, recomputed for each line from its row number.
        Dim TopOfText As Single = 0
        ' Lines per page for two columns: each column holds the margin height divided by the line
        ' height, rounded, plus 7. For example, a margin height of 900 and a line height of 16
        ' give 56.25, which CInt rounds to 56; adding 7 gives 63, so the page holds 126 lines. The
        ' result is always even, so nperpage / 2 splits it exactly.
        Dim nperpage As Integer = 2 * (CInt(ev.MarginBounds.Height / printFont.GetHeight(ev.Graphics)) + 7) '每面行数
        ' pd_BeginPrint sets PageNum to 0, so the first page drawn in each pass shows 1.
        PageNum += 1
        ' The three region branches differ only in the title and page-number strings. The line
        ' layout that follows is the same in all of them.
        If InitValue(1) = 0 Then
            ' The title is drawn at the fixed height 10 and the page number at a height of 30, 100
            ' units in from the margin width. Neither depends on the margin top.
            Using titleFont As New System.Drawing.Font("Arial", 14), pageFont As New System.Drawing.Font("Arial", 10)
                ' The title is drawn at y = 10, at the left position, which lies 50 units left of
                ' the left margin.
                ev.Graphics.DrawString("HGM9120模块配置清单", titleFont, _
              System.Drawing.Brushes.Black, left, 10, New StringFormat())
                ' The page number is drawn at x = margin width minus 100. The margin width, not
                ' the margin's right edge, sets this position.
                ev.Graphics.DrawString("第" & PageNum & "页", pageFont, _
            System.Drawing.Brushes.Black, ev.MarginBounds.Width - 100, 30, New StringFormat())
            End Using
            ' One pass per line slot. The loop ends after nperpage lines, or earlier once the
            ' reader runs out.
            Do While intLine < nperpage
                ' Lines are read one after another from the shared reader. Each page continues
                ' where the previous page stopped, so pages must be rendered in order within one
                ' pass.
                line = streamToPrint.ReadLine()
                ' Nothing means the end of the file. The page stops early, and the check after the
                ' branches then reports no more pages.
                If line Is Nothing Then
                    Exit Do
                End If
                ' The first half of the page's lines go in the left column. The second half
                ' restarts at the top, shifted right by 400 on page 2 and by 300 on every other
                ' page.
                If intLine < nperpage / 2 Then
                    ' A left-column row. With top at 50, a line height of 16 and intLine at 10,
                    ' the line is drawn at 50 + 10 × 16 = 210.
                    TopOfText = top + intLine * printFont.GetHeight(ev.Graphics)
                    ev.Graphics.DrawString(line, printFont, System.Drawing.Brushes.Black, left, TopOfText, New StringFormat())
                Else
                    ' The right-column offset depends on the page number: page 2 uses 400 and
                    ' every other page uses 300, so the right column on page 2 starts further
                    ' right.
                    If PageNum = 2 Then
                        ' The right column's row restarts at 0. With nperpage at 126 and intLine
                        ' at 70, the row is 70 − 63 = 7, so the line lands at top plus seven line
                        ' heights.
                        TopOfText = top + (intLine - nperpage / 2) * printFont.GetHeight(ev.Graphics)
                        ev.Graphics.DrawString(line, printFont, System.Drawing.Brushes.Black, left + 400, TopOfText, New StringFormat())
                    Else
                        TopOfText = top + (intLine - nperpage / 2) * printFont.GetHeight(ev.Graphics)
                        ev.Graphics.DrawString(line, printFont, System.Drawing.Brushes.Black, left + 300, TopOfText, New StringFormat())
                    End If
                End If
                ' intLine counts lines drawn on this page, not in the file. It restarts at 0 on
                ' every PrintPage call.
                intLine += 1
            Loop
        ElseIf InitValue(1) = 2 Then
            ' Region 2 draws the same layout with Traditional title and page text. Only the
            ' strings differ from region 0.
            Using titleFont As New System.Drawing.Font("Arial", 14), pageFont As New System.Drawing.Font("Arial", 10)
                ev.Graphics.DrawString("HGM9120模塊配置清單", titleFont, _
                        System.Drawing.Brushes.Black, left, 10, New StringFormat())
                ev.Graphics.DrawString("第" & PageNum & "頁", pageFont, _
            System.Drawing.Brushes.Black, ev.MarginBounds.Width - 100, 30, New StringFormat())
            End Using
            Do While intLine < nperpage
                line = streamToPrint.ReadLine()
                If line Is Nothing Then
                    Exit Do
                End If
                If intLine < nperpage / 2 Then
                    TopOfText = top + intLine * printFont.GetHeight(ev.Graphics)
                    ev.Graphics.DrawString(line, printFont, System.Drawing.Brushes.Black, left, TopOfText, New StringFormat())
                Else
                    If PageNum = 2 Then
                        TopOfText = top + (intLine - nperpage / 2) * printFont.GetHeight(ev.Graphics)
                        ev.Graphics.DrawString(line, printFont, System.Drawing.Brushes.Black, left + 400, TopOfText, New StringFormat())
                    Else
                        TopOfText = top + (intLine - nperpage / 2) * printFont.GetHeight(ev.Graphics)
                        ev.Graphics.DrawString(line, printFont, System.Drawing.Brushes.Black, left + 300, TopOfText, New StringFormat())
                    End If
                End If
                intLine += 1
            Loop
        Else
            Using titleFont As New System.Drawing.Font("Arial", 14), pageFont As New System.Drawing.Font("Arial", 10)
                ' The English title. The rows below follow the same two-column arithmetic as the
                ' Chinese branches.
                ev.Graphics.DrawString("HGM9120 Configuration", titleFont, _
                                    System.Drawing.Brushes.Black, left, 10, New StringFormat())
                ev.Graphics.DrawString("Page " & PageNum, pageFont, _
            System.Drawing.Brushes.Black, ev.MarginBounds.Width - 100, 30, New StringFormat())
            End Using
            Do While intLine < nperpage
                line = streamToPrint.ReadLine()
                If line Is Nothing Then
                    Exit Do
                End If
                If intLine < nperpage / 2 Then
                    TopOfText = top + intLine * printFont.GetHeight(ev.Graphics)
                    ev.Graphics.DrawString(line, printFont, System.Drawing.Brushes.Black, left, TopOfText, New StringFormat())
                Else
                    If PageNum = 2 Then
                        TopOfText = top + (intLine - nperpage / 2) * printFont.GetHeight(ev.Graphics)
                        ev.Graphics.DrawString(line, printFont, System.Drawing.Brushes.Black, left + 400, TopOfText, New StringFormat())
                    Else
                        TopOfText = top + (intLine - nperpage / 2) * printFont.GetHeight(ev.Graphics)
                        ev.Graphics.DrawString(line, printFont, System.Drawing.Brushes.Black, left + 300, TopOfText, New StringFormat())
                    End If
                End If
                intLine += 1
            Loop
        End If
        ' More pages are requested only while unread text remains. When a page ends exactly on the
        ' last line, EndOfStream is already true, so no blank trailing page is produced.
        If Not streamToPrint.EndOfStream Then '检测是否还有更多数据需要
            ' Setting HasMorePages makes the print system call PrintPage again for the next page,
            ' which continues reading where this page stopped.
            ev.HasMorePages = True
        Else
            ' False ends the pass. EndPrint then runs and closes the reader.
            ev.HasMorePages = False
        End If
    End Sub
    ''' <summary>
    ''' Shared font set in PrintConfig and used for every line and for the line-height arithmetic.
    ''' </summary>
    Private Shared printFont As System.Drawing.Font
    ''' <summary>
    ''' Shared reader over the temp file. pd_BeginPrint opens it and pd_EndPrint closes it, once per
    ''' pass.
    ''' </summary>
    Private Shared streamToPrint As StreamReader
    ' Called when the printing begins, before the first page of the 
    ' document prints.
    Private Shared Sub pd_BeginPrint(ByVal sender As Object, _
    ByVal ev As System.Drawing.Printing.PrintEventArgs)
        ' The preview renders the document once, and printing from the preview renders it again.
        ' Each pass starts here, so the page counter and the reader must be reset on every pass.
        PageNum = 0
        ' A new reader is created on every pass. pd_EndPrint closed the previous one, so each pass
        ' reads the file from its first line.
        If InitValue(1) = 0 Then
            ' The reader must decode the bytes the same way they were written. The encoding is
            ' chosen by region: GB2312 for 0, big5 for 2, and the StreamReader default otherwise.
            streamToPrint = New StreamReader(Application.StartupPath & "\PrintConfigHGM7XXXTemp.hgm", Encoding.GetEncoding("GB2312")) '开始流
        ElseIf InitValue(1) = 2 Then
            ' Region 2 decodes the file with the big5 encoding, matching the Traditional strings
            ' the report holds in that region.
            streamToPrint = New StreamReader(Application.StartupPath & "\PrintConfigHGM7XXXTemp.hgm", Encoding.GetEncoding("big5")) '开始流
        Else
            ' With no encoding given, StreamReader defaults to UTF-8 and uses a byte order mark if
            ' the file starts with one. Plain ASCII text decodes the same either way.
            streamToPrint = New StreamReader(Application.StartupPath & "\PrintConfigHGM7XXXTemp.hgm") '开始流
        End If
    End Sub

    ' Called when the printing ends, after the last page of the
    ' document prints.
    Private Shared Sub pd_EndPrint(ByVal sender As Object, _
    ByVal ev As System.Drawing.Printing.PrintEventArgs)
        ' Closing the reader after every pass releases the temp file so the next pass, or the next
        ' PrintConfig call, can reopen or overwrite it.
        streamToPrint.Close() '关闭流
        ' Rendering the preview also raises EndPrint. The completion message is shown only for a
        ' real print to a printer that was not cancelled.
        If ev.PrintAction = Printing.PrintAction.PrintToPrinter Then
            ' PrintAction is PrintToPrinter only for a real print. Preview rendering also ends
            ' here but shows no message.
            If ev.Cancel = False Then
                ' ev.Cancel is False unless the job was cancelled, so a cancelled print ends
                ' without the completion message.
                MsgBox(Common.Info(ParaSet.info_Text.打印完毕), MsgBoxStyle.Information, Common.Info(ParaSet.info_Text.提示))
            End If
        End If
    End Sub
    ''' <summary>
    ''' Single shared preview dialog kept for the life of the program.
    ''' </summary>
    Private Shared PrintPreviewDialog1 As New PrintPreviewDialog
#End Region
End Class
