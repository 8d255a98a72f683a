Imports System.Drawing.Printing

''' <summary>
''' This class holds the option lists for one controller family in three parallel languages. Several
''' getters rewrite mains-related entries according to the ConName suffix. Report printing is Shared
''' and uses only module-level state.
''' </summary>
Public Class HGM91XX
    Inherits Controller


    ''' <summary>
    ''' The last two characters of this value ("10" or "20") switch the mains-related entries in the
    ''' input and output lists.
    ''' </summary>
    Private _ConName As String
    ''' <summary>
    ''' The setter stores the value without checking it, and nothing is recomputed when it is
    ''' assigned. The list arrays keep their current text until the matching Input or Output getter
    ''' is read again. Only that read looks at the new suffix and rewrites the mains entries.
    ''' </summary>
    Public Overrides Property ConName() As String
        Get
            ' This returns the stored name. The name is Nothing after the parameterless
            ' constructor until this property or the one-argument constructor sets it.
            Return _ConName
        End Get
        Set(ByVal value As String)
            ' Assigning Nothing here returns the object to the state in which the input getters
            ' and the Chinese output getters throw NullReferenceException on their next read.
            _ConName = value
        End Set
    End Property

    ''' <summary>
    ''' Each entry's position equals its two-digit prefix, and register values index this list
    ''' directly. It must keep 51 entries (0–50) in this order, matching the Traditional and English
    ''' lists.
    ''' </summary>
    Private _Input_C() As String = {"00 用户自定义", "01 保留", "02 报警静音", "03 报警复位", "04 保留", "05 灯测试", "06 面板按键禁止", "07 保留", "08 怠速模式",
                    "09 自动停机禁止", "10 自动开机禁止", "11 定时开机禁止", "12 保留", "13 发电合闸状态输入", "14 发电带载禁止", "15 市电合闸状态输入", "16 市电带载禁止",
                     "17 自动模式输入", "18 自动模式禁止", "19 保留", "20 保留", "21 报警停机禁止", "22 仪表模式", "23 保留", "24 复位维护时间", "25 保留", "26 温度高停机输入",
                     "27 油压低停机输入", "28 保留", "29 远程开机(不带载)", "30 手动开机输入", "31 保留", "32 保留", "33 模拟停机按键", "34 模拟手动按键", "35 保留", "36 模拟自动按键",
                     "37 模拟起动按键", "38 模拟发电合分闸按键", "39 模拟市电合分闸按键", "40 保留", "41 保留", "42 保留", "43 保留", "44 保留", "45 模拟市电正常", "46 模拟市电异常",
                     "47 选择性配置1有效", "48 选择性配置2有效", "49 选择性配置3有效", "50 保留"}
    ''' <summary>
    ''' The input getters have two outcomes, not three. A "10" suffix reserves the five mains
    ''' entries, and every other value, "20" included, restores the mains text. For example, a name
    ''' ending in "10" makes register value 45 show as "45 保留". Switching to a name ending in "21"
    ''' and reading again shows "45 模拟市电正常".
    ''' </summary>
    Public Overrides ReadOnly Property Input_C() As String()
        Get

            ' The backing array is changed and then returned as is. Entries 15, 16, 39, 45 and 46
            ' are rewritten on every read, so a caller still holding an earlier result sees the
            ' new text. This reads ConName, so it throws NullReferenceException while ConName is
            ' Nothing, as after the parameterless constructor.
            If _ConName.EndsWith("10") Then
                ' Each replacement keeps its two-digit prefix. The rule that position equals
                ' prefix therefore still holds after the rewrite, and the list keeps all 51
                ' entries.
                _Input_C(15) = "15 保留"
                _Input_C(16) = "16 保留"
                _Input_C(39) = "39 保留"
                _Input_C(45) = "45 保留"
                _Input_C(46) = "46 保留"
            Else
                ' This branch writes back the initializer's text at the same five positions.
                ' Reading under a "10" name and then under any other name leaves the array exactly
                ' as it was constructed.
                _Input_C(15) = "15 市电合闸状态输入"
                _Input_C(16) = "16 市电带载禁止"
                _Input_C(39) = "39 模拟市电合分闸按键"
                _Input_C(45) = "45 模拟市电正常"
                _Input_C(46) = "46 模拟市电异常"
            End If
            ' The backing array itself is returned, so the caller and this object share one array.
            ' An entry the caller overwrites stays changed for later reads, unless it is one of
            ' the five positions this getter rewrites on every read.
            Return _Input_C
        End Get
    End Property

    ''' <summary>
    ''' This list runs parallel to the Simplified one: same count (0–50) and same positions.
    ''' </summary>
    Private _Input_TW() As String = {"00 用戶自定義", "01 保留", "02 報警靜音", "03 報警複位", "04 保留", "05 燈測試", "06 面板按鍵禁止", "07 保留", "08 怠速模式",
                                  "09 自動停機禁止", "10 自動開機禁止", "11 定時開機禁止", "12 保留", "13 發電合閘狀態輸入", "14 發電帶載禁止", "15 市電合閘狀態輸入", "16 市電帶載禁止",
                                  "17 自動模式輸入", "18 自動模式禁止", "19 保留", "20 保留", "21 報警停機禁止", "22 儀錶模式", "23 保留", "24 複位維護時間", "25 保留", "26 溫度高停機輸入",
                                  "27 油壓低停機輸入", "28 保留", "29 遠程開機(不帶載)", "30 手動開機輸入", "31 保留", "32 保留", "33 模擬停機按鍵", "34 模擬手動按鍵", "35 保留", "36 模擬自動按鍵",
                                  "37 模擬起動按鍵", "38 模擬發電合分閘按鍵", "39 模擬市電合分閘按鍵", "40 保留", "41 保留", "42 保留", "43 保留", "44 保留", "45 模擬市電正常", "46 模擬市电异常",
                                  "47 選擇性配置1有效", "48 選擇性配置2有效", "49 選擇性配置3有效", "50 保留"}
    ''' <summary>
    ''' The rewritten positions and the suffix test are the same as in the Simplified getter. For a
    ''' given ConName, both Chinese lists agree on which inputs are reserved.
    ''' </summary>
    Public Overrides ReadOnly Property Input_TW() As String()
        Get
            ' Both branches overwrite index 46, so the text the initializer put at 46 is never
            ' returned. Like the Simplified list, this needs ConName to be set.
            If _ConName.EndsWith("10") Then
                _Input_TW(15) = "15 保留"
                _Input_TW(16) = "16 保留"
                _Input_TW(39) = "39 保留"
                _Input_TW(45) = "45 保留"
                _Input_TW(46) = "46 保留"
            Else
                ' These are the Traditional forms of the texts that the Simplified getter's else
                ' branch restores, written position for position.
                _Input_TW(15) = "15 市電合閘狀態輸入"
                _Input_TW(16) = "16 市電帶載禁止"
                _Input_TW(39) = "39 模擬市電合分閘按鍵"
                _Input_TW(45) = "45 模擬市電正常"
                _Input_TW(46) = "46 模擬市電異常"
            End If
            ' As in the Simplified getter, the returned value is the live backing array, shared
            ' with every earlier caller.
            Return _Input_TW
        End Get
    End Property

    ''' <summary>
    ''' This list runs parallel to the Chinese ones: same count (0–50) and same positions.
    ''' </summary>
    Private _Input_E() As String = {"00 User Configured", "01 Reserved", "02 Alarm Mute", "03 Alarm Reset ", "04 Reserved", "05 Lamp Test", "06 Panel Lock", "07 Reserved", "08 Idle Speed Active",
                                    "09 Auto Stop Inhibit", "10 Auto Start Inhibit", "11 Scheduled Run Inhibit", "12 Reserved", "13 Generator Closed Auxiliary", "14 Generator Load Inhibit", "15 Mains Closed Auxiliary", "16 Mains Load Inhibit",
                                    "17 Auto Mode Lock", "18 Auto Mode Inhibit", "19 Reserved", "20 Reserved", "21 Alarm Stop Inhibit", "22 Aux Instrument Mode", "23 Reserved", "24 Reset Maintenance Alarm", "25 Reserved", "26 High Temperatue Shutdown",
                                    "27 Low Oil Pressure Shutdown", "28 Reserved", "29 Remote Start Off Load", "30 Manual Start Auxiliary", "31 Reserved", "32 Reserved", "33 Simulate Stop Button", "34 Simulate Manual Button", "35 Reserved", "36 Simulate Auto Button",
                                    "37 Simulate Start Button", "38 Simulate Generator Load Button", "39 Simulate Mains Load Button", "40 Reserved", "41 Reserved", "42 Reserved", "43 Reserved", "44 Reserved", "45 Auxiliary Mains OK", "46 Auxiliary Mains Fail",
                                    "47 Alternative Configuration 1", "48 Alternative Configuration 2", "49 Alternative Configuration 3", "50 Reserved"}
    ''' <summary>
    ''' This uses the same two-outcome test and the same five positions as the Chinese input
    ''' getters, so an input register value names the same function in every language. It reads
    ''' _ConName directly, unlike the English output getter, so it has no fallback when ConName is
    ''' Nothing.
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
                ' The restored English texts match the initializer, so this branch exactly undoes
                ' an earlier "10" rewrite.
                _Input_E(15) = "15 Mains Closed Auxiliary"
                _Input_E(16) = "16 Mains Load Inhibit"
                _Input_E(39) = "39 Simulate Mains Load Button"
                _Input_E(45) = "45 Auxiliary Mains OK"
                _Input_E(46) = "46 Auxiliary Mains Fail"
            End If
            ' The live array is returned. The rewrite above is visible to any caller still holding
            ' a reference from an earlier read.
            Return _Input_E
        End Get
    End Property

    ''' <summary>
    ''' Each entry's position equals its three-digit prefix, and register values index this list
    ''' directly. It must keep 240 entries (0–239) in this order, matching the Traditional and
    ''' English lists.
    ''' </summary>
    Private _Output_C() As String = {"000 未使用", "001 自定义时间段输出1", "002 自定义时间段输出2", "003 自定义时间段输出3", "004 自定义时间段输出4", "005 自定义时间段输出5", "006 自定义时间段输出6", "007 自定义组合输出1", "008 自定义组合输出2", "009 自定义组合输出3",
                                     "010 自定义组合输出4", "011 自定义组合输出5", "012 自定义组合输出6", "013 保留", "014 保留", "015 保留", "016 保留", "017 风门控制", "018 音响报警", "019 百叶窗控制",
                                     "020 燃油泵控制", "021 加热器控制", "022 冷却器控制", "023 预供油输出", "024 发电机充磁输出", "025 机油预润滑输出", "026 遥控输出", "027 GSM电源", "028 保留", "029 发电合闸输出",
                                     "030 发电分闸输出", "031 市电合闸输出", "032 保留", "033 起动继电器输出", "034 燃油继电器输出", "035 怠速控制", "036 升速输出", "037 降速输出", "038 得电停机控制", "039 保留",
                                     "040 保留", "041 保留", "042 保留", "043 起动成功输出", "044 发电正常输出", "045 发电允许带载", "046 市电正常输出", "047 保留", "048 公共报警", "049 公共跳闸停机报警",
                                     "050 公共停机报警", "051 公共跳闸不停机报警", "052 公共警告报警", "053 保留", "054 电池电压过高", "055 电池电压过低", "056 充电失败", "057 保留", "058 保留", "059 保留",
                                     "060 保留", "061 保留", "062 保留", "063 保留", "064 保留", "065 保留", "066 保留", "067 保留", "068 保留", "069 输入口1有效", "070 输入口2有效", "071 输入口3有效", "072 保留", "073 保留", "074 保留", "075 保留",
                                     "076 保留", "077 保留", "078 保留", "079 保留", "080 保留", "081 保留", "082 保留", "083 保留", "084 保留", "085 保留", "086 保留", "087 保留", "088 保留", "089 保留", "090 保留", "091 保留", "092 保留", "093 保留",
                                     "094 保留", "095 保留", "096 保留", "097 保留", "098 保留", "099 紧急停机报警", "100 起动失败报警", "101 停机失败警告", "102 欠速警告", "103 欠速停机", "104 超速警告", "105 超速停机报警", "106 保留", "107 保留",
                                     "108 保留", "109 发电过频警告", "110 发电过频停机", "111 发电过压警告", "112 发电过压停机", "113 发电欠频警告", "114 发电欠频停机", "115 发电欠压警告", "116 发电欠压停机", "117 发电缺相", "118 发电逆相序",
                                     "119 保留", "120 过功率报警", "121 保留", "122 逆功率", "123 过流报警", "124 保留", "125 无市电", "126 市电过频", "127 市电过压", "128 市电欠频", "129 市电欠压", "130 市电相序错误", "131 市电缺相",
                                     "132 保留", "133 保留", "134 保留", "135 保留", "136 保留", "137 保留", "138 保留", "139 温度高警告", "140 温度低警告", "141 温度高停机报警", "142 保留", "143 油压低警告", "144 油压低停机", "145 油压传感器开路",
                                     "146 保留", "147 低燃油位", "148 保留", "149 保留", "150 可编程传感器1高警告", "151 可编程传感器1低警告", "152 可编程传感器1高停机", "153 可编程传感器1低停机", "154 可编程传感器2高警告", "155 可编程传感器2低警告",
                                     "156 可编程传感器2高停机", "157 可编程传感器2低停机", "158 油温高警告", "159 油温低警告", "160 油温高停机", "161 保留", "162 箱温高警告", "163 箱温低警告", "164 箱温高停机", "165 保留", "166 保留", "167 保留",
                                     "168 保留", "169 保留", "170 保留", "171 保留", "172 保留", "173 保留", "174 保留", "175 保留", "176 保留", "177 保留", "178 保留", "179 保留", "180 保留", "181 保留", "182 保留", "183 保留", "184 保留", "185 保留",
                                     "186 保留", "187 保留", "188 保留", "189 保留", "190 保留", "191 保留", "192 保留", "193 保留", "194 保留", "195 保留", "196 保留", "197 保留", "198 保留", "199 保留", "200 保留", "201 保留", "202 保留", "203 保留",
                                     "204 保留", "205 保留", "206 保留", "207 保留", "208 保留", "209 保留", "210 保留", "211 保留", "212 保留", "213 保留", "214 保留", "215 保留", "216 保留", "217 保留", "218 保留", "219 保留", "220 保留", "221 保留",
                                     "222 保留", "223 保留", "224 保留", "225 保留", "226 保留", "227 保留", "228 保留", "229 保留", "230 系统在停机模式", "231 系统在手动模式", "232 保留", "233 系统在自动模式", "234 发电带载", "235 市电带载", "236 保留",
                                     "237 保留", "238 保留", "239 保留"}
    ''' <summary>
    ''' Ten positions depend on ConName: 31, 46, 125–131 and 235. As a trace, reading under a name
    ''' ending in "10" and then under one ending in "30" leaves all ten reserved. Reading under "20"
    ''' and then under "30" leaves all ten with mains text.
    ''' </summary>
    Public Overrides ReadOnly Property Output_C() As String()
        Get
            ' There are three outcomes. A "20" suffix restores the mains entries and "10" marks
            ' them reserved. Any other suffix leaves whatever the previous read wrote, which
            ' starts as the initializer's mains text.
            If _ConName.EndsWith("20") Then
                ' The restored texts equal the initializer's, so after a "20" read this array
                ' matches a freshly constructed one.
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
                ' Each reserved text keeps its three-digit prefix, so position equals prefix in
                ' both branches and the list keeps its 240 entries.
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
            ' The live backing array is returned, shared with earlier callers and with any code
            ' that indexes it later.
            Return _Output_C
        End Get
    End Property

    ''' <summary>
    ''' This list runs parallel to the Simplified output list: 240 entries, with positions equal to
    ''' prefixes.
    ''' </summary>
    Private _Output_TW() As String = {"000 未使用", "001 自定義時間段輸出1", "002 自定義時間段輸出2", "003 自定義時間段輸出3", "004 自定義時間段輸出4", "005 自定義時間段輸出5", "006 自定義時間段輸出6", "007 自定義組合輸出1", "008 自定義組合輸出2", "009 自定義組合輸出3",
    "010 自定義組合輸出4", "011 自定義組合輸出5", "012 自定義組合輸出6", "013 保留", "014 保留", "015 保留", "016 保留", "017 風門控制", "018 音響報警", "019 百葉窗控制",
    "020 燃油泵控制", "021 加熱器控制", "022 冷却器控制", "023 預供油輸出", "024 發電機充磁輸出", "025 機油預潤滑輸出", "026 遙控輸出", "027 GSM電源", "028 保留", "029 發電合閘輸出",
    "030 發電分閘輸出", "031 市電合閘輸出", "032 保留", "033 起動繼電器輸出", "034 燃油繼電器輸出", "035 怠速控制", "036 升速輸出", "037 降速輸出", "038 得電停機控制", "039 保留",
    "040 保留", "041 保留", "042 保留", "043 起動成功輸出", "044 發電正常輸出", "045 發電允許帶載", "046 市電正常輸出", "047 保留", "048 公共報警", "049 公共跳閘停機報警",
    "050 公共停機報警", "051 公共跳閘不停機報警", "052 公共警告報警", "053 保留", "054 電池電壓過高", "055 電池電壓過低", "056 充電失敗", "057 保留", "058 保留", "059 保留",
    "060 保留", "061 保留", "062 保留", "063 保留", "064 保留", "065 保留", "066 保留", "067 保留", "068 保留", "069 輸入口1有效", "070 輸入口2有效", "071 輸入口3有效", "072 保留", "073 保留", "074 保留", "075 保留",
    "076 保留", "077 保留", "078 保留", "079 保留", "080 保留", "081 保留", "082 保留", "083 保留", "084 保留", "085 保留", "086 保留", "087 保留", "088 保留", "089 保留", "090 保留", "091 保留", "092 保留", "093 保留",
    "094 保留", "095 保留", "096 保留", "097 保留", "098 保留", "099 緊急停機報警", "100 起動失敗報警", "101 停機失敗警告", "102 欠速警告", "103 欠速停機", "104 超速警告", "105 超速停機報警", "106 保留", "107 保留",
    "108 保留", "109 發電過頻警告", "110 發電過頻停機", "111 發電過壓警告", "112 發電過壓停機", "113 發電欠頻警告", "114 發電欠頻停機", "115 發電欠壓警告", "116 發電欠壓停機", "117 發電缺相", "118 發電逆相序",
    "119 保留", "120 過功率報警", "121 保留", "122 逆功率", "123 過流報警", "124 保留", "125 無市電", "126 市電過頻", "127 市電過壓", "128 市電欠頻", "129 市電欠壓", "130 市電相序錯誤", "131 市電缺相",
    "132 保留", "133 保留", "134 保留", "135 保留", "136 保留", "137 保留", "138 保留", "139 溫度高警告", "140 溫度低警告", "141 溫度高停機報警", "142 保留", "143 油壓低警告", "144 油壓低停機", "145 油壓傳感器開路",
    "146 保留", "147 低燃油位", "148 保留", "149 保留", "150 可編程傳感器1高警告", "151 可編程傳感器1低警告", "152 可編程傳感器1高停機", "153 可編程傳感器1低停機", "154 可編程傳感器2高警告", "155 可編程傳感器2低警告",
    "156 可編程傳感器2高停機", "157 可編程傳感器2低停機", "158 油溫高警告", "159 油溫低警告", "160 油溫高停機", "161 保留", "162 箱溫高警告", "163 箱溫低警告", "164 箱溫高停機", "165 保留", "166 保留", "167 保留",
    "168 保留", "169 保留", "170 保留", "171 保留", "172 保留", "173 保留", "174 保留", "175 保留", "176 保留", "177 保留", "178 保留", "179 保留", "180 保留", "181 保留", "182 保留", "183 保留", "184 保留", "185 保留",
    "186 保留", "187 保留", "188 保留", "189 保留", "190 保留", "191 保留", "192 保留", "193 保留", "194 保留", "195 保留", "196 保留", "197 保留", "198 保留", "199 保留", "200 保留", "201 保留", "202 保留", "203 保留",
    "204 保留", "205 保留", "206 保留", "207 保留", "208 保留", "209 保留", "210 保留", "211 保留", "212 保留", "213 保留", "214 保留", "215 保留", "216 保留", "217 保留", "218 保留", "219 保留", "220 保留", "221 保留",
    "222 保留", "223 保留", "224 保留", "225 保留", "226 保留", "227 保留", "228 保留", "229 保留", "230 系統在停機模式", "231 系統在手動模式", "232 保留", "233 系統在自動模式", "234 發電帶載", "235 市電帶載", "236 保留",
    "237 保留", "238 保留", "239 保留"}
    ''' <summary>
    ''' Each language has its own array, and each getter rewrites only its own. Reading Output_C
    ''' under a new name leaves this Traditional array in its previous state until this getter is
    ''' read as well.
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
                ' The reserved branch mirrors the Simplified one position for position, so the
                ' same ten register values become reserved in both Chinese lists.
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
            ' This returns the live array, as the other list getters do.
            Return _Output_TW
        End Get
    End Property


    ''' <summary>
    ''' This list runs parallel to the Chinese output lists: 240 entries, with positions equal to
    ''' prefixes.
    ''' </summary>
    Private _Output_E() As String = {"000 Not Used", "001 Custom Period 1", "002 Custom Period 2", "003 Custom Period 3", "004 Custom Period 4", "005 Custom Period 5", "006 Custom Period 6", "007 Custom Combined 1", "008 Custom Combined 2", "009 Custom Combined 3",
                                     "010 Custom Combined 4", "011 Custom Combined 5", "012 Custom Combined 6", "013 Reserved", "014 Reserved", "015 Reserved", "016 Reserved", "017 Air Flap Control", "018 Audible Alarm", "019 Louver Control",
                                     "020 Fuel Pump Control", "021 Heater Control", "022 Cooler Control", "023 Oil Pre-supply", "024 Generator Excite", "025 Pre-lubricate", "026 Remote Control Output", "027 GSM Power Supply", "028 Reserved", "029 Close Gen Output",
                                     "030 Open Gen Output", "031 Close Mains Output", "032 Reserved", "033 Start Relay", "034 Fuel Relay", "035 Idle Control", "036 Speed Raise Relay", "037 Speed Drop Relay", "038 Energise to Stop", "039 Reserved",
                                     "040 Reserved", "041 Reserved", "042 Reserved", "043 Crank Success", "044 Generator OK", "045 Generator Load Available", "046 Mains Ok", "047 Reserved", "048 Common Alarm", "049 Common Trip and Stop",
                                     "050 Common Shutdown", "051 Common Trip", "052 Common Warning", "053 Reserved", "054 Battery Over Voltage", "055 Battery Under Voltage", "056 Charge Alternator Failure", "057 Reserved", "058 Reserved", "059 Reserved",
                                     "060 Reserved", "061 Reserved", "062 Reserved", "063 Reserved", "064 Reserved", "065 Reserved", "066 Reserved", "067 Reserved", "068 Reserved", "069 Digital Input 1 Active", "070 Digital Input 2 Active", "071 Digital Input 3 Active", "072 Reserved", "073 Reserved", "074 Reserved", "075 Reserved",
                                     "076 Reserved", "077 Reserved", "078 Reserved", "079 Reserved", "080 Reserved", "081 Reserved", "082 Reserved", "083 Reserved", "084 Reserved", "085 Reserved", "086 Reserved", "087 Reserved", "088 Reserved", "089 Reserved", "090 Reserved", "091 Reserved", "092 Reserved", "093 Reserved",
                                     "094 Reserved", "095 Reserved", "096 Reserved", "097 Reserved", "098 Reserved", "099 Emergency Stop", "100 Fail to Start", "101 Fail to Stop", "102 Under Speed Warning", "103 Under Speed Shutdown", "104 Over Speed Warning", "105 Over Speed Shutdown", "106 Reserved", "107 Reserved",
                                     "108 Reserved", "109 Gen Over Freq Warning", "110 Gen Over Freq Shutdown", "111 Gen Over Volt Warning", "112 Gen Over Volt Shutdown", "113 Gen Under Freq Warning", "114 Gen Under Freq Shutdown", "115 Gen Under Volt Warn", "116 Gen Under Volt Shutdown", "117 Gen Loss of Phase", "118 Gen Reverse Phase",
                                     "119 Reserved", "120 Over Power Alarm", "121 Reserved", "122 Generator Reverse Power", "123 Over Current Alarm", "124 Reserved", "125 Mains Inactive", "126 Mains Over Freq", "127 Mains Over Volt", "128 Mains Under Freq", "129 Mains Under Volt", "130 Phase Sequence Wrong", "131 Mains Loss of Phase",
                                     "132 Reserved", "133 Reserved", "134 Reserved", "135 Reserved", "136 Reserved", "137 Reserved", "138 Reserved", "139 High Temperature Warning", "140 Low Temperature Warning", "141 High Temperature Shutdown", "142 Reserved", "143 Low Oil Pressure Warning", "144 Low Oil Pressure Shutdown", "145 Oil Pressure Open Circuit",
                                     "146 Reserved", "147 Low Fuel Level", "148 Reserved", "149 Reserved", "150 Flexible Sensor 1 High Warn", "151 Flexible Sensor 1 Low Warn", "152 Flexible Sensor 1 High Shutdown", "153 Flexible Sensor 1 Low Shutdown", "154 Flexible Sensor 2 High Warn", "155 Flexible Sensor 2 Low Warn",
                                     "156 Flexible Sensor 2 High Shutdown", "157 Flexible Sensor 2 Low Shutdown", "158 High Oil Temperature Warn", "159 Low Oil Temperature Warn", "160 High Oil Temp Shutdown", "161 Reserved", "162 High Canopy Temperature", "163 Low Canopy Temperature", "164 High Canopy Temp Shutdown", "165 Reserved", "166 Reserved", "167 Reserved",
                                     "168 Reserved", "169 Reserved", "170 Reserved", "171 Reserved", "172 Reserved", "173 Reserved", "174 Reserved", "175 Reserved", "176 Reserved", "177 Reserved", "178 Reserved", "179 Reserved", "180 Reserved", "181 Reserved", "182 Reserved", "183 Reserved", "184 Reserved", "185 Reserved",
                                     "186 Reserved", "187 Reserved", "188 Reserved", "189 Reserved", "190 Reserved", "191 Reserved", "192 Reserved", "193 Reserved", "194 Reserved", "195 Reserved", "196 Reserved", "197 Reserved", "198 Reserved", "199 Reserved", "200 Reserved", "201 Reserved", "202 Reserved", "203 Reserved",
                                     "204 Reserved", "205 Reserved", "206 Reserved", "207 Reserved", "208 Reserved", "209 Reserved", "210 Reserved", "211 Reserved", "212 Reserved", "213 Reserved", "214 Reserved", "215 Reserved", "216 Reserved", "217 Reserved", "218 Reserved", "219 Reserved", "220 Reserved", "221 Reserved",
                                     "222 Reserved", "223 Reserved", "224 Reserved", "225 Reserved", "226 Reserved", "227 Reserved", "228 Reserved", "229 Reserved", "230 Stop Mode", "231 Manual Mode", "232 Reserved", "233 Auto Mode", "234 Generator Load", "235 Mains Load", "236 Reserved",
                                     "237 Reserved", "238 Reserved", "239 Reserved"}
    Public Overrides ReadOnly Property Output_E() As String()
        Get
            ' Like the Chinese getters, this one keys on ConName; only while ConName is Nothing does
            ' it use InitValue(0). It has the same three outcomes as the Simplified getter: "20"
            ' restores mains text, "10" reserves it, anything else keeps the last state.
            Dim strVariant As String = If(_ConName, InitValue(0))
            ' The test runs on strVariant, not on _ConName. When ConName is set, InitValue(0) is
            ' not consulted at all. For example, with ConName Nothing and an InitValue(0) ending
            ' in "10", entry 125 reads "125 Reserved".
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
                ' These are the same ten positions as in the Chinese output getters. A register
                ' value maps to reserved text in all three languages only after each of the three
                ' getters has been read under the "10" name.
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
            ' The live array is returned, as in the Chinese output getters.
            Return _Output_E
        End Get
    End Property

    ''' <summary>
    ''' The three switch-state lists run in parallel. Each has 11 entries, and the same position
    ''' means the same state in every language.
    ''' </summary>
    Private _ATSState_C() As String = {"负载断开", "市电带载", "发电带载", "分闸", "开关转换",
                                       "市电合闸", "发电合闸", "等待分闸", "等待发电合闸", "等待市电合闸", "正常"}
    ''' <summary>
    ''' The state lists have no ConName dependency. They are returned as built and change only if a
    ''' caller writes into the returned array.
    ''' </summary>
    Public Overrides ReadOnly Property ATSState_C() As String()
        Get
            Return _ATSState_C
        End Get
    End Property


    Private _ATSState_TW() As String = {"負載斷開", "市電帶載", "發電帶載", "分閘", "開關轉換",
                                        "市電合閘", "發電合閘", "等待分閘", "等待發電合閘", "等待市電合閘", "正常"}
    ''' <summary>
    ''' This returns the Traditional array as built. Its positions match the Simplified state list
    ''' one for one.
    ''' </summary>
    Public Overrides ReadOnly Property ATSState_TW() As String()
        Get
            Return _ATSState_TW
        End Get
    End Property

    Private _ATSState_E() As String = {"Close Load", "Mains Load", "Gen Load", "Breaker Opening", "Transfer Rest",
                                       "Mains Breaker Closed", "Gen Breaker Closed", "Wait Opening", "Wait Gen Close", "Wait Mains Close", "Normal"}
    ''' <summary>
    ''' This returns the English array as built. Each position names the same state as that position
    ''' in the Chinese lists.
    ''' </summary>
    Public Overrides ReadOnly Property ATSState_E() As String()
        Get
            Return _ATSState_E
        End Get
    End Property

    ''' <summary>
    ''' There are 16 entries, 00–15, and each position equals its prefix. The Traditional and
    ''' English lists must match it position for position.
    ''' </summary>
    Private _Pressure_C() As String = {"00 不使用", "01 自定义电阻曲线", "02 自定义4-20mA曲线", "03 VDO 10Bar", "04 CURTIS", "05 VOLVO-EC",
                                       "06 DATCON 10Bar", "07 SGX", "08 SGD", "09 SGH", "10 保留", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留"}
    ''' <summary>
    ''' Like the state lists, the sensor-curve lists have no ConName variants, so each read returns
    ''' the same 16-entry array.
    ''' </summary>
    Public Overrides ReadOnly Property Pressure_C() As String()
        Get
            Return _Pressure_C
        End Get
    End Property

    Private _Pressure_TW() As String = {"00 不使用", "01 自定義電阻曲綫", "02 自定義4-20mA曲綫", "03 VDO 10Bar", "04 CURTIS", "05 VOLVO-EC",
                                        "06 DATCON 10Bar", "07 SGX", "08 SGD", "09 SGH", "10 保留", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留"}
    Public Overrides ReadOnly Property Pressure_TW() As String()
        Get
            Return _Pressure_TW
        End Get
    End Property

    Private _Pressure_E() As String = {"00 Not Used", "01 User Configured(Resistance)", "02 User Configured(4-20mA)", "03 VDO 10Bar", "04 CURTIS", "05 VOLVO-EC",
                                       "06 DATCON 10Bar", "07 SGX", "08 SGD", "09 SGH", "10 Reserved", "11 Reserved", "12 Reserved", "13 Reserved", "14 Reserved", "15 Reserved"}
    Public Overrides ReadOnly Property Pressure_E() As String()
        Get
            Return _Pressure_E
        End Get
    End Property

    ''' <summary>
    ''' There are 16 entries, 00–15, and each position equals its prefix. PT100 at 10 is the only
    ''' difference from the pressure list.
    ''' </summary>
    Private _Temperature_C() As String = {"00 不使用", "01 自定义电阻曲线", "02 自定义4-20mA曲线", "03 VDO", "04 CURTIS", "05 VOLVO-EC",
                                          "06 DATCON", "07 SGX", "08 SGD", "09 SGH", "10 PT100", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留"}
    Public Overrides ReadOnly Property Temperature_C() As String()
        Get
            Return _Temperature_C
        End Get
    End Property

    Private _Temperature_TW() As String = {"00 不使用", "01 自定義電阻曲綫", "02 自定義4-20mA曲綫", "03 VDO", "04 CURTIS", "05 VOLVO-EC",
                                           "06 DATCON", "07 SGX", "08 SGD", "09 SGH", "10 PT100", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留"}
    Public Overrides ReadOnly Property Temperature_TW() As String()
        Get
            Return _Temperature_TW
        End Get
    End Property

    Private _Temperature_E() As String = {"00 Not Used", "01 User Configured(Resistance)", "02 User Configured(4-20mA)", "03 VDO", "04 CURTIS", "05 VOLVO-EC",
                                          "06 DATCON", "07 SGX", "08 SGD", "09 SGH", "10 PT100", "11 Reserved", "12 Reserved", "13 Reserved", "14 Reserved", "15 Reserved"}
    Public Overrides ReadOnly Property Temperature_E() As String()
        Get
            Return _Temperature_E
        End Get
    End Property


    ''' <summary>
    ''' ConName stays Nothing here. The input getters and the Chinese output getters throw until it
    ''' is set.
    ''' </summary>
    Public Sub New()

    End Sub

    ''' <summary>
    ''' The last two characters of strName select the list variants returned by the getters.
    ''' </summary>
    Public Sub New(ByVal strName As String)
        ' Passing Nothing leaves the object in the same state as the parameterless constructor.
        ' The name is stored as given, and its last two characters are examined only when a list
        ' getter runs.
        _ConName = strName
    End Sub

    ''' <summary>
    ''' Builds the report lines in the language picked by InitValue(1): 0 is Simplified, 2 is
    ''' Traditional, anything else is English. It writes them to a temporary file in the startup
    ''' folder, then shows a maximised preview that reads the file back page by page. It is Shared
    ''' and uses no instance state.
    ''' </summary>
    Public Shared Sub PrintConfig()
        ' This is declared outside the Try so that the Finally block can pass the same file number
        ' to FileClose.
        Dim iFile As Integer
        ' Here i is the register index in the loops and the slot index in the final write loop. j
        ' is the slot index while the lines are built.
        Dim i, j As Integer
        ' Slots run from 0 to 500. Each line advances j before writing, so j always points at the
        ' last written slot.
        Dim ArrayDeviceText(500) As String
        Dim t As String = ""
        ' This holds one register while its low and high bytes are split out in the text-field
        ' loops.
        Dim tmp32 As UInt32
        ' This carries a line built inside a Select Case to the write after the Select, in both
        ' the input loop and the output loop. It keeps the previous text until a matching case
        ' overwrites it.
        Dim strInputDefine As String = ""
        ' There is one buffer per text field. TempString4 is reused for the last field.
        Dim TempString1, TempString2, TempString3, TempString4 As String

        ' This Try covers opening the file, building every line and writing them out. Any
        ' exception skips the remaining steps and the preview.
        Try
            ' FreeFile returns a file number that is not currently open through the Visual Basic
            ' file functions. Print and FileClose must use this same number.
            iFile = FreeFile()
            ' This path must stay identical to the one pd_BeginPrint reads. OpenMode.Output
            ' truncates the report from any earlier run.
            FileOpen(iFile, Application.StartupPath + "\PrintConfigHGM7XXXTemp.hgm", OpenMode.Output)

            ReadWriteFlag = False
            fr.Enabled = False
            fr.Enabled = True

            ' Slot 0 takes the Mains heading and registers 0–25 fill slots 1–26, so the Status
            ' heading lands in slot 27.
            j = 0
            ' Every heading and enumerated text in this method uses the same language test as this
            ' one.
            If InitValue(1) = 0 Then
                ArrayDeviceText(j) = "------------市电设置------------"

            ElseIf InitValue(1) = 2 Then
                ArrayDeviceText(j) = "------------市電設置------------"

            Else
                ArrayDeviceText(j) = "------------Mains------------"

            End If
            j = j + 1
            ' The register value indexes ParaSet's MainsType arrays. Registers 77, 871, 872, 881,
            ' 882, 891 and 892 use the same arrays, so every value these registers can hold needs
            ' an entry in all three.
            ArrayDeviceText(j) = GetName(0) & " =  " & CH_EN_TW(IndataConfig(0), ParaSet.MainsType_C, ParaSet.MainsType_E, ParaSet.MainsType_TW)
            j = j + 1
            ' Raw registers are written through implicit string conversion without scaling. Only
            ' registers 2 and 59 are divided by ten in this method.
            ArrayDeviceText(j) = GetName(1) & " = " & IndataConfig(1)
            j = j + 1
            ' This value is stored in tenths, and the division yields a Double. For example, 503
            ' prints as 50.3 and 500 prints as 50.
            ArrayDeviceText(j) = GetName(2) & "=" & IndataConfig(2) / 10
            j = j + 1
            ArrayDeviceText(j) = GetName(3) & " = " & IndataConfig(3)
            j = j + 1
            ArrayDeviceText(j) = GetName(4) & " = " & IndataConfig(4)
            j = j + 1
            ArrayDeviceText(j) = GetName(5) & " = " & EnableLanguage(IndataConfig(5))
            j = j + 1
            ArrayDeviceText(j) = GetName(6) & " = " & IndataConfig(6)
            j = j + 1
            ArrayDeviceText(j) = GetName(7) & " = " & IndataConfig(7)
            j = j + 1
            ArrayDeviceText(j) = GetName(8) & " = " & EnableLanguage(IndataConfig(8))
            j = j + 1
            ArrayDeviceText(j) = GetName(9) & " = " & IndataConfig(9)
            j = j + 1
            ArrayDeviceText(j) = GetName(10) & " = " & IndataConfig(10)
            j = j + 1
            ArrayDeviceText(j) = GetName(11) & " = " & IndataConfig(11)
            j = j + 1
            ArrayDeviceText(j) = GetName(12) & " = " & EnableLanguage(IndataConfig(12))
            j = j + 1
            ArrayDeviceText(j) = GetName(13) & " = " & IndataConfig(13)
            j = j + 1
            ArrayDeviceText(j) = GetName(14) & " = " & IndataConfig(14)
            j = j + 1
            ArrayDeviceText(j) = GetName(15) & " = " & IndataConfig(15)
            j = j + 1
            ArrayDeviceText(j) = GetName(16) & " = " & EnableLanguage(IndataConfig(16))
            j = j + 1
            ArrayDeviceText(j) = GetName(17) & " = " & IndataConfig(17)
            j = j + 1
            ArrayDeviceText(j) = GetName(18) & " = " & IndataConfig(18)
            j = j + 1
            ArrayDeviceText(j) = GetName(19) & " = " & IndataConfig(19)
            j = j + 1
            ArrayDeviceText(j) = GetName(20) & " = " & EnableLanguage(IndataConfig(20))
            j = j + 1
            ArrayDeviceText(j) = GetName(21) & " = " & IndataConfig(21)
            j = j + 1
            ArrayDeviceText(j) = GetName(22) & " = " & IndataConfig(22)
            j = j + 1
            ArrayDeviceText(j) = GetName(23) & " = " & IndataConfig(23)
            j = j + 1
            ArrayDeviceText(j) = GetName(24) & " = " & EnableLanguage(IndataConfig(24))
            j = j + 1
            ArrayDeviceText(j) = GetName(25) & " = " & EnableLanguage(IndataConfig(25))
            j = j + 1
            ' Section headings are written without a preceding increment. The increment that ends
            ' the previous group of lines is the one that moves j onto the heading slot.
            If InitValue(1) = 0 Then
                ArrayDeviceText(j) = "------------状态延时------------"

            ElseIf InitValue(1) = 2 Then
                ArrayDeviceText(j) = "------------状态延时------------"

            Else
                ArrayDeviceText(j) = "------------Staus Delay------------"

            End If
            ' Registers 26–38 print as raw values, one line each.
            For i = 26 To 38
                ' The increment sits inside the loop, so the 13 registers take slots 28–40 and j
                ' ends at 40.
                j = j + 1
                ArrayDeviceText(j) = GetName(i) & "=" & IndataConfig(i)
            Next
            ' The Engine heading goes in slot 41. Registers 39–72 then follow in slots 42–75.
            j = j + 1
            If InitValue(1) = 0 Then
                ArrayDeviceText(j) = "------------发动机设置------------"

            ElseIf InitValue(1) = 2 Then
                ArrayDeviceText(j) = "------------發動機設置------------"

            Else
                ArrayDeviceText(j) = "------------Engine ------------"

            End If
            j = j + 1
            ' Register 39's value indexes the EngineType arrays directly, so it must be within
            ' their length.
            ArrayDeviceText(j) = GetName(39) & " = " & CH_EN_TW(IndataConfig(39), ParaSet.EngineType_C, ParaSet.EngineType_E, ParaSet.EngineType_TW)
            j = j + 1
            ArrayDeviceText(j) = GetName(40) & " = " & IndataConfig(40)
            j = j + 1
            ArrayDeviceText(j) = GetName(41) & " = " & IndataConfig(41)
            j = j + 1
            ArrayDeviceText(j) = GetName(42) & " = " & IndataConfig(42)
            j = j + 1
            ArrayDeviceText(j) = GetName(43) & " = " & IndataConfig(43)
            j = j + 1
            ArrayDeviceText(j) = GetName(44) & " = " & IndataConfig(44)
            j = j + 1
            ArrayDeviceText(j) = GetName(45) & " = " & EnableLanguage(IndataConfig(45))
            j = j + 1
            ArrayDeviceText(j) = GetName(46) & " = " & IndataConfig(46)
            j = j + 1
            ArrayDeviceText(j) = GetName(47) & " = " & IndataConfig(47)
            j = j + 1
            ArrayDeviceText(j) = GetName(48) & " = " & EnableLanguage(IndataConfig(48))
            j = j + 1
            ArrayDeviceText(j) = GetName(49) & " = " & IndataConfig(49)
            j = j + 1
            ArrayDeviceText(j) = GetName(50) & " = " & IndataConfig(50)
            j = j + 1
            ArrayDeviceText(j) = GetName(51) & " = " & EnableLanguage(IndataConfig(51))
            j = j + 1
            ArrayDeviceText(j) = GetName(52) & " = " & IndataConfig(52)
            j = j + 1
            ArrayDeviceText(j) = GetName(53) & " = " & IndataConfig(53)
            j = j + 1
            ArrayDeviceText(j) = GetName(54) & " = " & IndataConfig(54)
            j = j + 1
            ArrayDeviceText(j) = GetName(55) & " = " & EnableLanguage(IndataConfig(55))
            j = j + 1
            ArrayDeviceText(j) = GetName(56) & " = " & IndataConfig(56)
            j = j + 1
            ArrayDeviceText(j) = GetName(57) & " = " & IndataConfig(57)
            j = j + 1
            ArrayDeviceText(j) = GetName(58) & " = " & IndataConfig(58)
            j = j + 1
            ' This value is stored in tenths, as at register 2. For example, 15 prints as 1.5.
            ArrayDeviceText(j) = GetName(59) & " = " & IndataConfig(59) / 10
            j = j + 1
            ArrayDeviceText(j) = GetName(60) & " = " & EnableLanguage(IndataConfig(60))
            j = j + 1
            ArrayDeviceText(j) = GetName(61) & " = " & IndataConfig(61)
            j = j + 1
            ArrayDeviceText(j) = GetName(62) & " = " & IndataConfig(62)
            j = j + 1
            ArrayDeviceText(j) = GetName(63) & " = " & IndataConfig(63)
            j = j + 1
            ArrayDeviceText(j) = GetName(64) & " = " & EnableLanguage(IndataConfig(64))
            j = j + 1
            ArrayDeviceText(j) = GetName(65) & " = " & IndataConfig(65)
            j = j + 1
            ArrayDeviceText(j) = GetName(66) & " = " & IndataConfig(66)
            j = j + 1
            ArrayDeviceText(j) = GetName(67) & " = " & IndataConfig(67)
            j = j + 1
            ArrayDeviceText(j) = GetName(68) & " = " & EnableLanguage(IndataConfig(68))
            j = j + 1
            ArrayDeviceText(j) = GetName(69) & " = " & IndataConfig(69)
            j = j + 1
            ArrayDeviceText(j) = GetName(70) & " = " & IndataConfig(70)
            j = j + 1
            ArrayDeviceText(j) = GetName(71) & " = " & IndataConfig(71)
            j = j + 1
            ArrayDeviceText(j) = GetName(72) & " = " & IndataConfig(72)
            ' Register 73 gets a named choice instead of a raw number. Slot 76 is taken in every
            ' branch, even when no case matches the value.
            If InitValue(1) = 0 Then
                j = j + 1
                ' Values outside 0–6 leave this slot unassigned. The writer then drops it, so the
                ' line silently disappears instead of causing an error.
                Select Case IndataConfig(73)
                    Case 0
                        ArrayDeviceText(j) = GetName(73) & "=发电频率"
                    Case 1
                        ArrayDeviceText(j) = GetName(73) & "=转速"
                    Case 2
                        ArrayDeviceText(j) = GetName(73) & "=发电频率+转速"
                    Case 3
                        ArrayDeviceText(j) = GetName(73) & "=机油压力"
                    Case 4
                        ArrayDeviceText(j) = GetName(73) & "=发电频率+机油压力"
                    Case 5
                        ArrayDeviceText(j) = GetName(73) & "=转速+机油压力"
                    Case 6
                        ArrayDeviceText(j) = GetName(73) & "=发电频率+转速+机油压力"
                End Select

            ElseIf InitValue(1) = 2 Then
                j = j + 1
                ' These are the same seven values as the Simplified case, with Traditional text. A
                ' value outside 0–6 leaves slot 76 empty here too.
                Select Case IndataConfig(73)
                    Case 0
                        ArrayDeviceText(j) = GetName(73) & "=發電頻率"
                    Case 1
                        ArrayDeviceText(j) = GetName(73) & "=轉速"
                    Case 2
                        ArrayDeviceText(j) = GetName(73) & "=發電頻率+轉速"
                    Case 3
                        ArrayDeviceText(j) = GetName(73) & "=機油壓力"
                    Case 4
                        ArrayDeviceText(j) = GetName(73) & "=發電頻率+機油壓力"
                    Case 5
                        ArrayDeviceText(j) = GetName(73) & "=轉速+機油壓力"
                    Case 6
                        ArrayDeviceText(j) = GetName(73) & "=發電頻率+轉速+機油壓力"
                End Select

            Else
                j = j + 1
                ' This is the English wording for the same seven values. An unmatched value leaves
                ' the slot Nothing, as in the other two branches.
                Select Case IndataConfig(73)
                    Case 0
                        ArrayDeviceText(j) = GetName(73) & "=Generator Frequency"
                    Case 1
                        ArrayDeviceText(j) = GetName(73) & "=Engine Speed"
                    Case 2
                        ArrayDeviceText(j) = GetName(73) & "=Generator Frequency+Engine Speed"
                    Case 3
                        ArrayDeviceText(j) = GetName(73) & "=Oil Pressure"
                    Case 4
                        ArrayDeviceText(j) = GetName(73) & "=Generator Frequency+Oil Pressure"
                    Case 5
                        ArrayDeviceText(j) = GetName(73) & "=Engine Speed+Oil Pressure"
                    Case 6
                        ArrayDeviceText(j) = GetName(73) & "=Generator Frequency+Engine Speed+Oil Pressure"
                End Select

            End If
            ' Registers 74–76 take slots 77–79, and the Generator heading then takes slot 80.
            j = j + 1
            ArrayDeviceText(j) = GetName(74) & " = " & IndataConfig(74)
            j = j + 1
            ArrayDeviceText(j) = GetName(75) & " = " & IndataConfig(75)
            j = j + 1
            ArrayDeviceText(j) = GetName(76) & " = " & IndataConfig(76)
            j = j + 1
            If InitValue(1) = 0 Then
                ArrayDeviceText(j) = "------------发电机设置------------"

            ElseIf InitValue(1) = 2 Then
                ArrayDeviceText(j) = "------------發電機設置------------"

            Else
                ArrayDeviceText(j) = "------------Generator ------------"

            End If
            j = j + 1
            ' Register 77 reuses the MainsType lists that register 0 uses, and it takes slot 81.
            ' Registers 77–115 fill slots 81–119.
            ArrayDeviceText(j) = GetName(77) & " = " & CH_EN_TW(IndataConfig(77), ParaSet.MainsType_C, ParaSet.MainsType_E, ParaSet.MainsType_TW)
            j = j + 1
            ArrayDeviceText(j) = GetName(78) & " = " & IndataConfig(78)
            j = j + 1
            ArrayDeviceText(j) = GetName(79) & " = " & IndataConfig(79)
            j = j + 1
            ArrayDeviceText(j) = GetName(80) & " = " & IndataConfig(80)
            j = j + 1
            ArrayDeviceText(j) = GetName(81) & " = " & IndataConfig(81)
            j = j + 1
            ArrayDeviceText(j) = GetName(82) & " = " & IndataConfig(82)
            j = j + 1
            ArrayDeviceText(j) = GetName(83) & " = " & EnableLanguage(IndataConfig(83))
            j = j + 1
            ArrayDeviceText(j) = GetName(84) & " = " & IndataConfig(84)
            j = j + 1
            ArrayDeviceText(j) = GetName(85) & " = " & IndataConfig(85)
            j = j + 1
            ArrayDeviceText(j) = GetName(86) & " = " & EnableLanguage(IndataConfig(86))
            j = j + 1
            ArrayDeviceText(j) = GetName(87) & " = " & IndataConfig(87)
            j = j + 1
            ArrayDeviceText(j) = GetName(88) & " = " & IndataConfig(88)
            j = j + 1
            ArrayDeviceText(j) = GetName(89) & " = " & EnableLanguage(IndataConfig(89))
            j = j + 1
            ArrayDeviceText(j) = GetName(90) & " = " & IndataConfig(90)
            j = j + 1
            ArrayDeviceText(j) = GetName(91) & " = " & IndataConfig(91)
            j = j + 1
            ArrayDeviceText(j) = GetName(92) & " = " & EnableLanguage(IndataConfig(92))
            j = j + 1
            ArrayDeviceText(j) = GetName(93) & " = " & IndataConfig(93)
            j = j + 1
            ArrayDeviceText(j) = GetName(94) & " = " & IndataConfig(94)
            j = j + 1
            ArrayDeviceText(j) = GetName(95) & " = " & EnableLanguage(IndataConfig(95))
            j = j + 1
            ArrayDeviceText(j) = GetName(96) & " = " & IndataConfig(96)
            j = j + 1
            ArrayDeviceText(j) = GetName(97) & " = " & IndataConfig(97)
            j = j + 1
            ArrayDeviceText(j) = GetName(98) & " = " & EnableLanguage(IndataConfig(98))
            j = j + 1
            ArrayDeviceText(j) = GetName(99) & " = " & IndataConfig(99)
            j = j + 1
            ArrayDeviceText(j) = GetName(100) & " = " & IndataConfig(100)
            j = j + 1
            ArrayDeviceText(j) = GetName(101) & " = " & IndataConfig(101)
            j = j + 1
            ArrayDeviceText(j) = GetName(102) & " = " & EnableLanguage(IndataConfig(102))
            j = j + 1
            ArrayDeviceText(j) = GetName(103) & " = " & IndataConfig(103)
            j = j + 1
            ArrayDeviceText(j) = GetName(104) & " = " & IndataConfig(104)
            j = j + 1
            ArrayDeviceText(j) = GetName(105) & " = " & IndataConfig(105)
            j = j + 1
            ArrayDeviceText(j) = GetName(106) & " = " & EnableLanguage(IndataConfig(106))
            j = j + 1
            ArrayDeviceText(j) = GetName(107) & " = " & IndataConfig(107)
            j = j + 1
            ArrayDeviceText(j) = GetName(108) & " = " & IndataConfig(108)
            j = j + 1
            ArrayDeviceText(j) = GetName(109) & " = " & IndataConfig(109)
            j = j + 1
            ArrayDeviceText(j) = GetName(110) & " = " & EnableLanguage(IndataConfig(110))
            j = j + 1
            ArrayDeviceText(j) = GetName(111) & " = " & IndataConfig(111)
            j = j + 1
            ArrayDeviceText(j) = GetName(112) & " = " & IndataConfig(112)
            j = j + 1
            ArrayDeviceText(j) = GetName(113) & " = " & IndataConfig(113)
            j = j + 1
            ArrayDeviceText(j) = GetName(114) & " = " & EnableLanguage(IndataConfig(114))
            j = j + 1
            ArrayDeviceText(j) = GetName(115) & " = " & EnableLanguage(IndataConfig(115))
            ' Slot 120 takes the Load heading, and the loop below then fills slots 121–124.
            j = j + 1
            If InitValue(1) = 0 Then
                ArrayDeviceText(j) = "------------负载设置------------"

            ElseIf InitValue(1) = 2 Then
                ArrayDeviceText(j) = "------------負載設置------------"

            Else
                ArrayDeviceText(j) = "------------Load ------------"

            End If
            ' Registers 116–118 print raw here. See the next line for 119.
            For i = 116 To 119
                ' Inside the loop, register 119 lands in slot 124, which is the slot the statement
                ' after the loop reuses.
                j = j + 1
                ArrayDeviceText(j) = GetName(i) & "=" & IndataConfig(i)
            Next
            ' This overwrites the slot where the loop above just put register 119 as a raw number.
            ' The loop's net output is therefore 116–118 as raw values, and 119 appears only as
            ' enable/disable text.
            ArrayDeviceText(j) = GetName(119) & " = " & EnableLanguage(IndataConfig(119))
            ' There is no increment between the loop and the overwrite above, so register 119
            ' replaces its raw line instead of adding a second one. Register 120 starts at slot
            ' 125.
            j = j + 1
            ArrayDeviceText(j) = GetName(120) & " = " & IndataConfig(120)
            j = j + 1
            ' Registers 121, 129, 134 and 1067 use ParaSet's Action arrays. The sensor groups and
            ' registers 258 and 269 use the Action_9560 arrays instead, so the two sets of arrays
            ' need not share length or wording.
            ArrayDeviceText(j) = GetName(121) & "=" & CH_EN_TW(IndataConfig(121), ParaSet.Action_C, ParaSet.Action_E, ParaSet.Action_TW)
            j = j + 1
            ArrayDeviceText(j) = GetName(122) & " = " & IndataConfig(122)
            j = j + 1
            ArrayDeviceText(j) = GetName(123) & " = " & IndataConfig(123)
            j = j + 1
            ArrayDeviceText(j) = GetName(124) & " = " & IndataConfig(124)
            j = j + 1
            ArrayDeviceText(j) = GetName(125) & " = " & EnableLanguage(IndataConfig(125))
            j = j + 1
            ArrayDeviceText(j) = GetName(126) & " = " & IndataConfig(126)
            j = j + 1
            ArrayDeviceText(j) = GetName(127) & " = " & IndataConfig(127)
            j = j + 1
            ArrayDeviceText(j) = GetName(128) & " = " & IndataConfig(128)
            j = j + 1
            ArrayDeviceText(j) = GetName(129) & "=" & CH_EN_TW(IndataConfig(129), ParaSet.Action_C, ParaSet.Action_E, ParaSet.Action_TW)
            j = j + 1
            ArrayDeviceText(j) = GetName(130) & " = " & EnableLanguage(IndataConfig(130))
            j = j + 1
            ArrayDeviceText(j) = GetName(131) & " = " & IndataConfig(131)
            j = j + 1
            ArrayDeviceText(j) = GetName(132) & " = " & IndataConfig(132)
            j = j + 1
            ArrayDeviceText(j) = GetName(133) & " = " & IndataConfig(133)
            j = j + 1
            ArrayDeviceText(j) = GetName(134) & "=" & CH_EN_TW(IndataConfig(134), ParaSet.Action_C, ParaSet.Action_E, ParaSet.Action_TW)
            j = j + 1
            ' Registers 1063–1067 print in the Load section. Report order is set by where lines
            ' are written here, not by register number.
            ArrayDeviceText(j) = GetName(1063) & " = " & IndataConfig(1063)
            j = j + 1
            ArrayDeviceText(j) = GetName(1064) & " = " & EnableLanguage(IndataConfig(1064))
            j = j + 1
            ArrayDeviceText(j) = GetName(1065) & " = " & IndataConfig(1065)
            j = j + 1
            ArrayDeviceText(j) = GetName(1066) & " = " & IndataConfig(1066)
            j = j + 1
            ' Register 1067 lands in slot 144, which is the last Load line. The ATS heading
            ' follows in slot 145.
            ArrayDeviceText(j) = GetName(1067) & " = " & CH_EN_TW(IndataConfig(1067), ParaSet.Action_C, ParaSet.Action_E, ParaSet.Action_TW)
            j = j + 1
            If InitValue(1) = 0 Then
                ArrayDeviceText(j) = "------------开关设置------------"

            ElseIf InitValue(1) = 2 Then
                ArrayDeviceText(j) = "------------開關設置------------"

            Else
                ArrayDeviceText(j) = "------------ATS ------------"

            End If
            j = j + 1
            ' Registers 135–141 take slots 146–152: four raw values, then three enable flags.
            ArrayDeviceText(j) = GetName(135) & " = " & IndataConfig(135)
            j = j + 1
            ArrayDeviceText(j) = GetName(136) & " = " & IndataConfig(136)
            j = j + 1
            ArrayDeviceText(j) = GetName(137) & " = " & IndataConfig(137)
            j = j + 1
            ArrayDeviceText(j) = GetName(138) & " = " & IndataConfig(138)
            j = j + 1
            ArrayDeviceText(j) = GetName(139) & " = " & EnableLanguage(IndataConfig(139))
            j = j + 1
            ArrayDeviceText(j) = GetName(140) & " = " & EnableLanguage(IndataConfig(140))
            j = j + 1
            ArrayDeviceText(j) = GetName(141) & " = " & EnableLanguage(IndataConfig(141))
            j = j + 1
            If InitValue(1) = 0 Then
                ArrayDeviceText(j) = "------------模块设置------------"

            ElseIf InitValue(1) = 2 Then
                ArrayDeviceText(j) = "------------模塊設置------------"

            Else
                ArrayDeviceText(j) = "------------Module ------------"

            End If
            j = j + 1
            ' Register 142 is shown through ParaSet's ShangDianModule lists and is indexed by its
            ' value.
            ArrayDeviceText(j) = GetName(142) & " = " & CH_EN_TW(IndataConfig(142), ParaSet.ShangDianModule_C, ParaSet.ShangDianModule_E, ParaSet.ShangDianModule_TW)
            j = j + 1
            ArrayDeviceText(j) = GetName(143) & " = " & IndataConfig(143)
            j = j + 1
            ' Register 144 is printed through ParaSet's Language lists. Its value does not select
            ' the report language; only InitValue(1) does that.
            ArrayDeviceText(j) = GetName(144) & " = " & CH_EN_TW(IndataConfig(144), ParaSet.Language_C, ParaSet.Language_E, ParaSet.Language_TW)

            j = j + 1
            ' Register 145 prints raw in slot 157. Registers 146–150 are not printed, and register
            ' 151 follows.
            ArrayDeviceText(j) = GetName(145) & " = " & IndataConfig(145)
            ' The increment sits inside each branch, so slot 158 is taken whichever language is
            ' chosen. An unmatched value leaves that slot Nothing.
            If InitValue(1) = 0 Then
                j = j + 1
                ' Only 0 and 1 produce a line. Any other value leaves the slot Nothing and the
                ' line is omitted.
                Select Case IndataConfig(151)
                    Case 0
                        ArrayDeviceText(j) = GetName(151) & "=2位"
                    Case 1
                        ArrayDeviceText(j) = GetName(151) & "=1位"

                End Select
            ElseIf InitValue(1) = 2 Then
                j = j + 1
                Select Case IndataConfig(151)
                    Case 0
                        ArrayDeviceText(j) = GetName(151) & "=2位"
                    Case 1
                        ArrayDeviceText(j) = GetName(151) & "=1位"

                End Select

            Else
                j = j + 1
                Select Case IndataConfig(151)
                    Case 0
                        ArrayDeviceText(j) = GetName(151) & "=2 Bit"
                    Case 1
                        ArrayDeviceText(j) = GetName(151) & "=1 Bit"

                End Select

            End If
            ' The GSM heading goes in slot 159. Register 152's choice line takes slot 160 and
            ' register 153 takes slot 161.
            j = j + 1
            If InitValue(1) = 0 Then
                ArrayDeviceText(j) = "------------GSM设置------------"

            ElseIf InitValue(1) = 2 Then
                ArrayDeviceText(j) = "------------GSM設置------------"

            Else
                ArrayDeviceText(j) = "------------GSM ------------"

            End If
            If InitValue(1) = 0 Then
                j = j + 1
                ' Only 0–2 produce a line. Any other value leaves the slot Nothing and the line is
                ' omitted.
                Select Case IndataConfig(152)
                    Case 0
                        ArrayDeviceText(j) = GetName(152) & "=GSM不使能"
                    Case 1
                        ArrayDeviceText(j) = GetName(152) & "=GSM使能"
                    Case 2
                        ArrayDeviceText(j) = GetName(152) & "=RS232使能"

                End Select

            ElseIf InitValue(1) = 2 Then
                j = j + 1
                Select Case IndataConfig(152)
                    Case 0
                        ArrayDeviceText(j) = GetName(152) & "=GSM不使能"
                    Case 1
                        ArrayDeviceText(j) = GetName(152) & "=GSM使能"
                    Case 2
                        ArrayDeviceText(j) = GetName(152) & "=RS232使能"

                End Select

            Else
                j = j + 1
                Select Case IndataConfig(152)
                    Case 0
                        ArrayDeviceText(j) = GetName(152) & "=GSM Disable"
                    Case 1
                        ArrayDeviceText(j) = GetName(152) & "=GSM Enable"
                    Case 2
                        ArrayDeviceText(j) = GetName(152) & "=RS232 Enable"

                End Select

            End If
            j = j + 1
            ArrayDeviceText(j) = GetName(153) & " = " & EnableLanguage(IndataConfig(153))
            j = j + 1
            ' Each register holds two characters, low byte first, and ten registers give a
            ' 20-character field. For example, &H4241 adds "A" then "B". Zero bytes become Chr(0)
            ' characters and stay in the line untrimmed. The four blocks below follow the same
            ' layout.
            TempString1 = ""
            ' The bounds are inclusive, so 154 through 163 is ten registers and TempString1 ends
            ' with 20 characters.
            For i = 154 To 163
                tmp32 = IndataConfig(i)
                ' Masking with 255 keeps bits 0–7, and shifting by 8 before masking keeps bits
                ' 8–15, so bits above 15 in tmp32 never reach the text. Chr maps codes above 127
                ' through the current ANSI code page.
                TempString1 = TempString1 & Chr(tmp32 And 255) & Chr((tmp32 >> 8) And 255)
            Next
            ' The label comes from the first register of the block. The other nine registers get
            ' no line of their own.
            ArrayDeviceText(j) = GetName(154) & " = " & TempString1
            j = j + 1
            ArrayDeviceText(j) = GetName(164) & " = " & EnableLanguage(IndataConfig(164))
            ' Each buffer is reset before its block so that one field's characters never carry
            ' into the next field.
            TempString2 = ""
            j = j + 1
            For i = 165 To 174
                tmp32 = IndataConfig(i)
                TempString2 = TempString2 & Chr(tmp32 And 255) & Chr((tmp32 >> 8) And 255)
            Next
            ArrayDeviceText(j) = GetName(165) & " = " & TempString2
            j = j + 1
            ArrayDeviceText(j) = GetName(175) & " = " & EnableLanguage(IndataConfig(175))
            j = j + 1
            TempString3 = ""
            For i = 176 To 185
                tmp32 = IndataConfig(i)
                TempString3 = TempString3 & Chr(tmp32 And 255) & Chr((tmp32 >> 8) And 255)
            Next
            ArrayDeviceText(j) = GetName(176) & " = " & TempString3
            j = j + 1
            ArrayDeviceText(j) = GetName(186) & " = " & EnableLanguage(IndataConfig(186))
            j = j + 1
            TempString4 = ""
            For i = 187 To 196
                tmp32 = IndataConfig(i)
                TempString4 = TempString4 & Chr(tmp32 And 255) & Chr((tmp32 >> 8) And 255)
            Next
            ArrayDeviceText(j) = GetName(187) & " = " & TempString4
            j = j + 1
            ArrayDeviceText(j) = GetName(197) & " = " & EnableLanguage(IndataConfig(197))
            j = j + 1
            ' TempString4 still holds the field from registers 187–196. Clearing it here keeps
            ' those 20 characters from being put in front of the field from 198–207.
            TempString4 = ""
            For i = 198 To 207
                tmp32 = IndataConfig(i)
                TempString4 = TempString4 & Chr(tmp32 And 255) & Chr((tmp32 >> 8) And 255)
            Next
            ArrayDeviceText(j) = GetName(198) & " = " & TempString4
            ' Register 258 lands in slot 171, and the OnTimeStart heading takes slot 172.
            j = j + 1
            ' The action for register 258 is printed last in the GSM section, after the four text
            ' fields.
            ArrayDeviceText(j) = GetName(258) & " = " & CH_EN_TW(IndataConfig(258), ParaSet.Action_9560_C, ParaSet.Action_9560_E, ParaSet.Action_9560_TW)
            j = j + 1
            If InitValue(1) = 0 Then
                ArrayDeviceText(j) = "------------定时开机及维护设置------------"

            ElseIf InitValue(1) = 2 Then
                ArrayDeviceText(j) = "------------定時開機及維護設置------------"

            Else
                ArrayDeviceText(j) = "------------OnTimeStart ------------"

            End If
            ' Registers 259–276 follow in slots 173–190.
            j = j + 1
            ArrayDeviceText(j) = GetName(259) & " = " & EnableLanguage(IndataConfig(259))
            j = j + 1
            ' The DaiZai and Cycle lists are indexed by the raw register value, so each value
            ' needs an entry in all three arrays of the chosen list.
            ArrayDeviceText(j) = GetName(260) & " = " & CH_EN_TW(IndataConfig(260), ParaSet.DaiZai_C, ParaSet.DaiZai_E, ParaSet.DaiZai_TW)
            j = j + 1
            ArrayDeviceText(j) = GetName(261) & " = " & CH_EN_TW(IndataConfig(261), ParaSet.Cycle_C, ParaSet.Cycle_E, ParaSet.Cycle_TW)
            j = j + 1
            ArrayDeviceText(j) = GetName(262) & " = " & IndataConfig(262)
            j = j + 1
            ArrayDeviceText(j) = GetName(263) & " = " & IndataConfig(263)
            j = j + 1
            ArrayDeviceText(j) = GetName(264) & " = " & IndataConfig(264)
            j = j + 1
            ArrayDeviceText(j) = GetName(265) & " = " & IndataConfig(265)
            j = j + 1
            ArrayDeviceText(j) = GetName(266) & " = " & IndataConfig(266)
            j = j + 1
            ArrayDeviceText(j) = GetName(267) & " = " & EnableLanguage(IndataConfig(267))
            j = j + 1
            ArrayDeviceText(j) = GetName(268) & " = " & IndataConfig(268)
            j = j + 1
            ' Register 269 uses the Action_9560 lists, not the Action lists used in the Load
            ' section.
            ArrayDeviceText(j) = GetName(269) & " = " & CH_EN_TW(IndataConfig(269), ParaSet.Action_9560_C, ParaSet.Action_9560_E, ParaSet.Action_9560_TW)
            j = j + 1
            ArrayDeviceText(j) = GetName(270) & " = " & EnableLanguage(IndataConfig(270))
            j = j + 1
            ArrayDeviceText(j) = GetName(271) & " = " & CH_EN_TW(IndataConfig(271), ParaSet.Cycle_C, ParaSet.Cycle_E, ParaSet.Cycle_TW)
            j = j + 1
            ArrayDeviceText(j) = GetName(272) & " = " & IndataConfig(272)
            j = j + 1
            ArrayDeviceText(j) = GetName(273) & " = " & IndataConfig(273)
            j = j + 1
            ArrayDeviceText(j) = GetName(274) & " = " & IndataConfig(274)
            j = j + 1
            ArrayDeviceText(j) = GetName(275) & " = " & IndataConfig(275)
            j = j + 1
            ArrayDeviceText(j) = GetName(276) & " = " & IndataConfig(276)
            ' Slot 191 takes the Sensor heading.
            j = j + 1
            If InitValue(1) = 0 Then
                ArrayDeviceText(j) = "------------传感器设置------------"

            ElseIf InitValue(1) = 2 Then
                ArrayDeviceText(j) = "------------传感器設置------------"

            Else
                ArrayDeviceText(j) = "------------Sensor ------------"

            End If
            ' Register 277 takes slot 192. The first group, 277–293, fills slots 192–208.
            ' Registers 320–327 then fill slots 209–216, with no heading between them.
            j = j + 1
            ' Register blocks between the sensor groups are not printed: 294–319, 345–370,
            ' 388–413, 435–460, 1085–1110 and 1128–1153. Each group is sensor type, curve, action,
            ' then enable/value rows.
            ArrayDeviceText(j) = GetName(277) & " = " & CH_EN_TW(IndataConfig(277), ParaSet.SensorType_C, ParaSet.SensorType_E, ParaSet.SensorType_TW)
            j = j + 1
            ' The curve register indexes ConfigControl's temperature list directly, so it must be
            ' 0–15.
            ArrayDeviceText(j) = GetName(278) & " = " & CH_EN_TW(IndataConfig(278), ConfigControl.Temperature_C, ConfigControl.Temperature_E, ConfigControl.Temperature_TW)
            j = j + 1
            ArrayDeviceText(j) = GetName(279) & " = " & CH_EN_TW(IndataConfig(279), ParaSet.Action_9560_C, ParaSet.Action_9560_E, ParaSet.Action_9560_TW)
            j = j + 1
            ' The rows after the action follow an enable flag and then raw values. Registers
            ' 280–282 and 283–285 carry two values each, and 286–289 and 290–293 carry three each.
            ArrayDeviceText(j) = GetName(280) & " = " & EnableLanguage(IndataConfig(280))
            j = j + 1
            ArrayDeviceText(j) = GetName(281) & " = " & IndataConfig(281)
            j = j + 1
            ArrayDeviceText(j) = GetName(282) & " = " & IndataConfig(282)
            j = j + 1
            ArrayDeviceText(j) = GetName(283) & " = " & EnableLanguage(IndataConfig(283))
            j = j + 1
            ArrayDeviceText(j) = GetName(284) & " = " & IndataConfig(284)
            j = j + 1
            ArrayDeviceText(j) = GetName(285) & " = " & IndataConfig(285)
            j = j + 1
            ArrayDeviceText(j) = GetName(286) & " = " & EnableLanguage(IndataConfig(286))
            j = j + 1
            ArrayDeviceText(j) = GetName(287) & " = " & IndataConfig(287)
            j = j + 1
            ArrayDeviceText(j) = GetName(288) & " = " & IndataConfig(288)
            j = j + 1
            ArrayDeviceText(j) = GetName(289) & " = " & IndataConfig(289)
            j = j + 1
            ArrayDeviceText(j) = GetName(290) & " = " & EnableLanguage(IndataConfig(290))
            j = j + 1
            ArrayDeviceText(j) = GetName(291) & " = " & IndataConfig(291)
            j = j + 1
            ArrayDeviceText(j) = GetName(292) & " = " & IndataConfig(292)
            j = j + 1
            ArrayDeviceText(j) = GetName(293) & " = " & IndataConfig(293)
            j = j + 1
            ' Registers 320–327 print as an enable flag, three raw values, a second enable flag
            ' and three more raw values. They follow register 293 directly.
            ArrayDeviceText(j) = GetName(320) & " = " & EnableLanguage(IndataConfig(320))
            j = j + 1
            ArrayDeviceText(j) = GetName(321) & " = " & IndataConfig(321)
            j = j + 1
            ArrayDeviceText(j) = GetName(322) & " = " & IndataConfig(322)
            j = j + 1
            ArrayDeviceText(j) = GetName(323) & " = " & IndataConfig(323)
            j = j + 1
            ArrayDeviceText(j) = GetName(324) & " = " & EnableLanguage(IndataConfig(324))
            j = j + 1
            ArrayDeviceText(j) = GetName(325) & " = " & IndataConfig(325)
            j = j + 1
            ArrayDeviceText(j) = GetName(326) & " = " & IndataConfig(326)
            j = j + 1
            ArrayDeviceText(j) = GetName(327) & " = " & IndataConfig(327)
            j = j + 1
            ' The second group starts here at slot 217 in the same type, curve and action order,
            ' but its curve comes from the pressure list.
            ArrayDeviceText(j) = GetName(328) & " = " & CH_EN_TW(IndataConfig(328), ParaSet.SensorType_C, ParaSet.SensorType_E, ParaSet.SensorType_TW)
            j = j + 1
            ' The curve register indexes ConfigControl's pressure list directly, so it must be
            ' 0–15.
            ArrayDeviceText(j) = GetName(329) & " = " & CH_EN_TW(IndataConfig(329), ConfigControl.Pressure_C, ConfigControl.Pressure_E, ConfigControl.Pressure_TW)
            j = j + 1
            ArrayDeviceText(j) = GetName(330) & " = " & CH_EN_TW(IndataConfig(330), ParaSet.Action_9560_C, ParaSet.Action_9560_E, ParaSet.Action_9560_TW)
            j = j + 1
            ArrayDeviceText(j) = GetName(331) & " = " & EnableLanguage(IndataConfig(331))
            j = j + 1
            ArrayDeviceText(j) = GetName(332) & " = " & IndataConfig(332)
            j = j + 1
            ArrayDeviceText(j) = GetName(333) & " = " & IndataConfig(333)
            j = j + 1
            ArrayDeviceText(j) = GetName(334) & " = " & EnableLanguage(IndataConfig(334))
            j = j + 1
            ArrayDeviceText(j) = GetName(335) & " = " & IndataConfig(335)
            j = j + 1
            ArrayDeviceText(j) = GetName(336) & " = " & IndataConfig(336)
            j = j + 1
            ArrayDeviceText(j) = GetName(337) & " = " & EnableLanguage(IndataConfig(337))
            j = j + 1
            ArrayDeviceText(j) = GetName(338) & " = " & IndataConfig(338)
            j = j + 1
            ArrayDeviceText(j) = GetName(339) & " = " & IndataConfig(339)
            j = j + 1
            ArrayDeviceText(j) = GetName(340) & " = " & IndataConfig(340)
            j = j + 1
            ArrayDeviceText(j) = GetName(341) & " = " & EnableLanguage(IndataConfig(341))
            j = j + 1
            ArrayDeviceText(j) = GetName(342) & " = " & IndataConfig(342)
            j = j + 1
            ArrayDeviceText(j) = GetName(343) & " = " & IndataConfig(343)
            j = j + 1
            ArrayDeviceText(j) = GetName(344) & " = " & IndataConfig(344)
            j = j + 1
            ArrayDeviceText(j) = GetName(371) & " = " & CH_EN_TW(IndataConfig(371), ParaSet.SensorType_C, ParaSet.SensorType_E, ParaSet.SensorType_TW)
            j = j + 1
            ' This group, which starts at register 371, takes its curve from ParaSet's Percentage
            ' lists rather than from ConfigControl's pressure or temperature lists.
            ArrayDeviceText(j) = GetName(372) & " = " & CH_EN_TW(IndataConfig(372), ParaSet.Percentage_C, ParaSet.Percentage_E, ParaSet.Percentage_TW)
            j = j + 1
            ArrayDeviceText(j) = GetName(373) & " = " & CH_EN_TW(IndataConfig(373), ParaSet.Action_9560_C, ParaSet.Action_9560_E, ParaSet.Action_9560_TW)
            j = j + 1
            ArrayDeviceText(j) = GetName(374) & " = " & EnableLanguage(IndataConfig(374))
            j = j + 1
            ArrayDeviceText(j) = GetName(375) & " = " & IndataConfig(375)
            j = j + 1
            ArrayDeviceText(j) = GetName(376) & " = " & IndataConfig(376)
            j = j + 1
            ArrayDeviceText(j) = GetName(377) & " = " & EnableLanguage(IndataConfig(377))
            j = j + 1
            ArrayDeviceText(j) = GetName(378) & " = " & IndataConfig(378)
            j = j + 1
            ArrayDeviceText(j) = GetName(379) & " = " & IndataConfig(379)
            j = j + 1
            ArrayDeviceText(j) = GetName(380) & " = " & EnableLanguage(IndataConfig(380))
            j = j + 1
            ArrayDeviceText(j) = GetName(381) & " = " & IndataConfig(381)
            j = j + 1
            ArrayDeviceText(j) = GetName(382) & " = " & IndataConfig(382)
            j = j + 1
            ArrayDeviceText(j) = GetName(383) & " = " & IndataConfig(383)
            j = j + 1
            ArrayDeviceText(j) = GetName(384) & " = " & EnableLanguage(IndataConfig(384))
            j = j + 1
            ArrayDeviceText(j) = GetName(385) & " = " & IndataConfig(385)
            j = j + 1
            ArrayDeviceText(j) = GetName(386) & " = " & IndataConfig(386)
            j = j + 1
            ArrayDeviceText(j) = GetName(387) & " = " & IndataConfig(387)
            j = j + 1
            ' Registers 414–417, in slots 251–254, print an enable flag and three raw values, with
            ' no type or curve line before them.
            ArrayDeviceText(j) = GetName(414) & " = " & EnableLanguage(IndataConfig(414))
            j = j + 1
            ArrayDeviceText(j) = GetName(415) & " = " & IndataConfig(415)
            j = j + 1
            ArrayDeviceText(j) = GetName(416) & " = " & IndataConfig(416)
            j = j + 1
            ArrayDeviceText(j) = GetName(417) & " = " & IndataConfig(417)
            j = j + 1
            ' Register 418 starts a group at slot 255 with a temperature curve, like the first
            ' group. The group runs to slot 271.
            ArrayDeviceText(j) = GetName(418) & " = " & CH_EN_TW(IndataConfig(418), ParaSet.SensorType_C, ParaSet.SensorType_E, ParaSet.SensorType_TW)
            j = j + 1
            ArrayDeviceText(j) = GetName(419) & " = " & CH_EN_TW(IndataConfig(419), ConfigControl.Temperature_C, ConfigControl.Temperature_E, ConfigControl.Temperature_TW)
            j = j + 1
            ArrayDeviceText(j) = GetName(420) & " = " & CH_EN_TW(IndataConfig(420), ParaSet.Action_9560_C, ParaSet.Action_9560_E, ParaSet.Action_9560_TW)
            j = j + 1
            ArrayDeviceText(j) = GetName(421) & " = " & EnableLanguage(IndataConfig(421))
            j = j + 1
            ArrayDeviceText(j) = GetName(422) & " = " & IndataConfig(422)
            j = j + 1
            ArrayDeviceText(j) = GetName(423) & " = " & IndataConfig(423)
            j = j + 1
            ArrayDeviceText(j) = GetName(424) & " = " & EnableLanguage(IndataConfig(424))
            j = j + 1
            ArrayDeviceText(j) = GetName(425) & " = " & IndataConfig(425)
            j = j + 1
            ArrayDeviceText(j) = GetName(426) & " = " & IndataConfig(426)
            j = j + 1
            ArrayDeviceText(j) = GetName(427) & " = " & EnableLanguage(IndataConfig(427))
            j = j + 1
            ArrayDeviceText(j) = GetName(428) & " = " & IndataConfig(428)
            j = j + 1
            ArrayDeviceText(j) = GetName(429) & " = " & IndataConfig(429)
            j = j + 1
            ArrayDeviceText(j) = GetName(430) & " = " & IndataConfig(430)
            j = j + 1
            ArrayDeviceText(j) = GetName(431) & " = " & EnableLanguage(IndataConfig(431))
            j = j + 1
            ArrayDeviceText(j) = GetName(432) & " = " & IndataConfig(432)
            j = j + 1
            ArrayDeviceText(j) = GetName(433) & " = " & IndataConfig(433)
            j = j + 1
            ArrayDeviceText(j) = GetName(434) & " = " & IndataConfig(434)
            j = j + 1
            ' The group at register 461 fills slots 272–288 in the same layout as the group at
            ' 418.
            ArrayDeviceText(j) = GetName(461) & " = " & CH_EN_TW(IndataConfig(461), ParaSet.SensorType_C, ParaSet.SensorType_E, ParaSet.SensorType_TW)
            j = j + 1
            ArrayDeviceText(j) = GetName(462) & " = " & CH_EN_TW(IndataConfig(462), ConfigControl.Temperature_C, ConfigControl.Temperature_E, ConfigControl.Temperature_TW)
            j = j + 1
            ArrayDeviceText(j) = GetName(463) & " = " & CH_EN_TW(IndataConfig(463), ParaSet.Action_9560_C, ParaSet.Action_9560_E, ParaSet.Action_9560_TW)
            j = j + 1
            ArrayDeviceText(j) = GetName(464) & " = " & EnableLanguage(IndataConfig(464))
            j = j + 1
            ArrayDeviceText(j) = GetName(465) & " = " & IndataConfig(465)
            j = j + 1
            ArrayDeviceText(j) = GetName(466) & " = " & IndataConfig(466)
            j = j + 1
            ArrayDeviceText(j) = GetName(467) & " = " & EnableLanguage(IndataConfig(467))
            j = j + 1
            ArrayDeviceText(j) = GetName(468) & " = " & IndataConfig(468)
            j = j + 1
            ArrayDeviceText(j) = GetName(469) & " = " & IndataConfig(469)
            j = j + 1
            ArrayDeviceText(j) = GetName(470) & " = " & EnableLanguage(IndataConfig(470))
            j = j + 1
            ArrayDeviceText(j) = GetName(471) & " = " & IndataConfig(471)
            j = j + 1
            ArrayDeviceText(j) = GetName(472) & " = " & IndataConfig(472)
            j = j + 1
            ArrayDeviceText(j) = GetName(473) & " = " & IndataConfig(473)
            j = j + 1
            ArrayDeviceText(j) = GetName(474) & " = " & EnableLanguage(IndataConfig(474))
            j = j + 1
            ArrayDeviceText(j) = GetName(475) & " = " & IndataConfig(475)
            j = j + 1
            ArrayDeviceText(j) = GetName(476) & " = " & IndataConfig(476)
            j = j + 1
            ArrayDeviceText(j) = GetName(477) & " = " & IndataConfig(477)
            j = j + 1
            ' The group at register 1068 fills slots 289–305 in the same layout as the group at
            ' 418.
            ArrayDeviceText(j) = GetName(1068) & " = " & CH_EN_TW(IndataConfig(1068), ParaSet.SensorType_C, ParaSet.SensorType_E, ParaSet.SensorType_TW)
            j = j + 1
            ArrayDeviceText(j) = GetName(1069) & " = " & CH_EN_TW(IndataConfig(1069), ConfigControl.Temperature_C, ConfigControl.Temperature_E, ConfigControl.Temperature_TW)
            j = j + 1
            ArrayDeviceText(j) = GetName(1070) & " = " & CH_EN_TW(IndataConfig(1070), ParaSet.Action_9560_C, ParaSet.Action_9560_E, ParaSet.Action_9560_TW)
            j = j + 1
            ArrayDeviceText(j) = GetName(1071) & " = " & EnableLanguage(IndataConfig(1071))
            j = j + 1
            ArrayDeviceText(j) = GetName(1072) & " = " & IndataConfig(1072)
            j = j + 1
            ArrayDeviceText(j) = GetName(1073) & " = " & IndataConfig(1073)
            j = j + 1
            ArrayDeviceText(j) = GetName(1074) & " = " & EnableLanguage(IndataConfig(1074))
            j = j + 1
            ArrayDeviceText(j) = GetName(1075) & " = " & IndataConfig(1075)
            j = j + 1
            ArrayDeviceText(j) = GetName(1076) & " = " & IndataConfig(1076)
            j = j + 1
            ArrayDeviceText(j) = GetName(1077) & " = " & EnableLanguage(IndataConfig(1077))
            j = j + 1
            ArrayDeviceText(j) = GetName(1078) & " = " & IndataConfig(1078)
            j = j + 1
            ArrayDeviceText(j) = GetName(1079) & " = " & IndataConfig(1079)
            j = j + 1
            ArrayDeviceText(j) = GetName(1080) & " = " & IndataConfig(1080)
            j = j + 1
            ArrayDeviceText(j) = GetName(1081) & " = " & EnableLanguage(IndataConfig(1081))
            j = j + 1
            ArrayDeviceText(j) = GetName(1082) & " = " & IndataConfig(1082)
            j = j + 1
            ArrayDeviceText(j) = GetName(1083) & " = " & IndataConfig(1083)
            j = j + 1
            ArrayDeviceText(j) = GetName(1084) & " = " & IndataConfig(1084)

            j = j + 1
            ' The group at register 1111 fills slots 306–322 in the same layout.
            ArrayDeviceText(j) = GetName(1111) & " = " & CH_EN_TW(IndataConfig(1111), ParaSet.SensorType_C, ParaSet.SensorType_E, ParaSet.SensorType_TW)
            j = j + 1
            ArrayDeviceText(j) = GetName(1112) & " = " & CH_EN_TW(IndataConfig(1112), ConfigControl.Temperature_C, ConfigControl.Temperature_E, ConfigControl.Temperature_TW)
            j = j + 1
            ArrayDeviceText(j) = GetName(1113) & " = " & CH_EN_TW(IndataConfig(1113), ParaSet.Action_9560_C, ParaSet.Action_9560_E, ParaSet.Action_9560_TW)
            j = j + 1
            ArrayDeviceText(j) = GetName(1114) & " = " & EnableLanguage(IndataConfig(1114))
            j = j + 1
            ArrayDeviceText(j) = GetName(1115) & " = " & IndataConfig(1115)
            j = j + 1
            ArrayDeviceText(j) = GetName(1116) & " = " & IndataConfig(1116)
            j = j + 1
            ArrayDeviceText(j) = GetName(1117) & " = " & EnableLanguage(IndataConfig(1117))
            j = j + 1
            ArrayDeviceText(j) = GetName(1118) & " = " & IndataConfig(1118)
            j = j + 1
            ArrayDeviceText(j) = GetName(1119) & " = " & IndataConfig(1119)
            j = j + 1
            ArrayDeviceText(j) = GetName(1120) & " = " & EnableLanguage(IndataConfig(1120))
            j = j + 1
            ArrayDeviceText(j) = GetName(1121) & " = " & IndataConfig(1121)
            j = j + 1
            ArrayDeviceText(j) = GetName(1122) & " = " & IndataConfig(1122)
            j = j + 1
            ArrayDeviceText(j) = GetName(1123) & " = " & IndataConfig(1123)
            j = j + 1
            ArrayDeviceText(j) = GetName(1124) & " = " & EnableLanguage(IndataConfig(1124))
            j = j + 1
            ArrayDeviceText(j) = GetName(1125) & " = " & IndataConfig(1125)
            j = j + 1
            ArrayDeviceText(j) = GetName(1126) & " = " & IndataConfig(1126)
            j = j + 1
            ArrayDeviceText(j) = GetName(1127) & " = " & IndataConfig(1127)

            j = j + 1
            ' Registers 1154–1157 close the sensor section in slots 323–326: an enable flag, an
            ' action, then two raw values.
            ArrayDeviceText(j) = GetName(1154) & " = " & EnableLanguage(IndataConfig(1154))
            j = j + 1
            ArrayDeviceText(j) = GetName(1155) & " = " & CH_EN_TW(IndataConfig(1155), ParaSet.Action_9560_C, ParaSet.Action_9560_E, ParaSet.Action_9560_TW)
            j = j + 1
            ArrayDeviceText(j) = GetName(1156) & " = " & IndataConfig(1156)
            j = j + 1
            ArrayDeviceText(j) = GetName(1157) & " = " & IndataConfig(1157)
            ' The Digital Inputs heading takes slot 327.
            j = j + 1
            If InitValue(1) = 0 Then
                ArrayDeviceText(j) = "------------开关量输入口设置------------"

            ElseIf InitValue(1) = 2 Then
                ArrayDeviceText(j) = "------------開關量輸入口設置------------"

            Else
                ArrayDeviceText(j) = "------------Digital Inputs------------"

            End If

            ' Each of the seven inputs prints four lines in register order: function, type, range,
            ' action. Inputs start every 15 registers (504, 519 … 594). The slot left before the
            ' function line stays Nothing and the writer drops it. Registers in 504–623 not listed
            ' in a case are skipped.
            For i = 504 To 623
                ' Only the four listed offsets of each 15-register input block produce lines.
                ' Registers 508–518 of the first block, their counterparts in later blocks, and
                ' 598–623 after the last block all fall to Case Else.
                Select Case i
                    ' Function labels come from the ConfigControl lists. Labels 15, 16, 39, 45 and
                    ' 46 therefore follow that object's ConName when the list is read here. The
                    ' register value must be 0–50.
                    Case 504, 519, 534, 549, 564, 579, 594
                        If InitValue(1) = 0 Then
                            ' ConfigControl.Input_C is read once per input, seven times in all.
                            ' Whatever rewriting its getter does happens on each read, before the
                            ' register value indexes the list.
                            strInputDefine = GetName(i) & "=" & ConfigControl.Input_C(IndataConfig(i))

                        ElseIf InitValue(1) = 2 Then
                            strInputDefine = GetName(i) & "=" & ConfigControl.Input_TW(IndataConfig(i))

                        Else
                            strInputDefine = GetName(i) & "=" & ConfigControl.Input_E(IndataConfig(i))

                        End If
                        ' For the first input this skips slot 328. The function line then goes to
                        ' slot 329 through the shared write after the Select.
                        j = j + 1

                    ' This case writes the type line itself after one increment, so it never uses
                    ' strInputDefine.
                    Case 505, 520, 535, 550, 565, 580, 595
                        j = j + 1
                        ArrayDeviceText(j) = GetName(i) & " = " & CH_EN_TW(IndataConfig(i), ParaSet.InputAv_C, ParaSet.InputAv_E, ParaSet.InputAv_TW)
                        ' Continue For skips the shared write after the Select, which only the
                        ' function case reaches.
                        Continue For

                    Case 506, 521, 536, 551, 566, 581, 596
                        j = j + 1
                        ArrayDeviceText(j) = GetName(i) & " = " & CH_EN_TW(IndataConfig(i), ParaSet.InputRanage_C, ParaSet.InputRanage_E, ParaSet.InputRanage_TW)
                        Continue For
                    Case 507, 522, 537, 552, 567, 582, 597
                        j = j + 1
                        ArrayDeviceText(j) = GetName(i) & " = " & CH_EN_TW(IndataConfig(i), ParaSet.Action_C, ParaSet.Action_E, ParaSet.Action_TW)
                        Continue For
                    Case Else
                        ' Unlisted registers continue before any increment, so they take no slots.
                        Continue For
                End Select
                ' Only the function case reaches this point. With five slots per input, counting
                ' the empty one, the seven inputs fill slots 328–362.
                j = j + 1
                ArrayDeviceText(j) = strInputDefine
            Next

            'output
            j = j + 1
            ' The output heading lands in slot 363.
            If InitValue(1) = 0 Then
                ArrayDeviceText(j) = "------------开关量输出口设置------------"

            ElseIf InitValue(1) = 2 Then
                ArrayDeviceText(j) = "------------開關量輸出口設置------------"

            Else
                ArrayDeviceText(j) = "------------Config_Output------------"

            End If

            ' This leaves the slot after the heading unassigned. The writer drops it, so no blank
            ' line appears there.
            j = j + 1
            ' Only registers 684–687 print: two outputs, each as a type line then a function line.
            ' The rest of 684–769 is skipped. The increment just before the loop leaves one
            ' unassigned slot, which the writer drops.
            For i = 684 To 769
                ' Unlike the input loop, both cases fall through to the shared write, so each of
                ' registers 684–687 takes exactly one slot, 365–368 in order.
                Select Case i
                    Case 684, 686
                        ' The OutputAv lists are indexed directly by the register value, so every
                        ' stored value needs an entry in all three arrays.
                        strInputDefine = GetName(i) & " = " & CH_EN_TW(IndataConfig(i), ParaSet.OutputAv_C, ParaSet.OutputAv_E, ParaSet.OutputAv_TW)

                    Case 685, 687
                        If InitValue(1) = 0 Then
                            ' The register value indexes the output list directly, so it must be
                            ' 0–239. A larger value throws, and the outer handler turns that into
                            ' the print error.
                            strInputDefine = GetName(i) & "=" & ConfigControl.Output_C(IndataConfig(i))

                        ElseIf InitValue(1) = 2 Then
                            ' The Traditional getter runs on each lookup too, so any rewriting it
                            ' does for ConfigControl's name happens before the value indexes the
                            ' list.
                            strInputDefine = GetName(i) & "=" & ConfigControl.Output_TW(IndataConfig(i))

                        Else
                            strInputDefine = GetName(i) & "=" & ConfigControl.Output_E(IndataConfig(i))

                        End If
                    Case Else
                        ' Registers other than 684–687 skip the write and take no slot.
                        Continue For
                End Select
                j = j + 1
                ArrayDeviceText(j) = strInputDefine
            Next
            'Alternative Configuration
            j = j + 1
            ' A "" entry prints as a blank line, unlike a Nothing slot, which is dropped. These
            ' blanks separate the three alternative configurations.
            ArrayDeviceText(j) = ""
            ' Slot 369 holds the blank separator line, and the Alternative Configuration heading
            ' takes slot 370.
            j = j + 1
            If InitValue(1) = 0 Then
                ArrayDeviceText(j) = "------------选择性配置设置------------"

            ElseIf InitValue(1) = 2 Then
                ArrayDeviceText(j) = "------------選擇性配置設置------------"

            Else
                ArrayDeviceText(j) = "------------ Alternative Configuration------------"

            End If
            ' Each alternative configuration takes ten registers, 870–879, 880–889 and 890–899, in
            ' the same layout.
            j = j + 1
            ' The first alternative configuration takes slots 371–380: an enable flag, two
            ' MainsType choices, then seven raw values.
            ArrayDeviceText(j) = GetName(870) & " = " & EnableLanguage(IndataConfig(870))
            j = j + 1
            ' Registers 871 and 872 both index the MainsType lists, the same ones that registers 0
            ' and 77 use.
            ArrayDeviceText(j) = GetName(871) & " = " & CH_EN_TW(IndataConfig(871), ParaSet.MainsType_C, ParaSet.MainsType_E, ParaSet.MainsType_TW)
            j = j + 1
            ArrayDeviceText(j) = GetName(872) & " = " & CH_EN_TW(IndataConfig(872), ParaSet.MainsType_C, ParaSet.MainsType_E, ParaSet.MainsType_TW)
            j = j + 1
            ArrayDeviceText(j) = GetName(873) & " = " & IndataConfig(873)
            j = j + 1
            ArrayDeviceText(j) = GetName(874) & " = " & IndataConfig(874)
            j = j + 1
            ArrayDeviceText(j) = GetName(875) & " = " & IndataConfig(875)
            j = j + 1
            ArrayDeviceText(j) = GetName(876) & " = " & IndataConfig(876)
            j = j + 1
            ArrayDeviceText(j) = GetName(877) & " = " & IndataConfig(877)
            j = j + 1
            ArrayDeviceText(j) = GetName(878) & " = " & IndataConfig(878)
            j = j + 1
            ArrayDeviceText(j) = GetName(879) & " = " & IndataConfig(879)
            j = j + 1
            ' This is the blank separator in slot 381. The second configuration follows in slots
            ' 382–391.
            ArrayDeviceText(j) = ""
            j = j + 1
            ArrayDeviceText(j) = GetName(880) & " = " & EnableLanguage(IndataConfig(880))
            j = j + 1
            ArrayDeviceText(j) = GetName(881) & " = " & CH_EN_TW(IndataConfig(881), ParaSet.MainsType_C, ParaSet.MainsType_E, ParaSet.MainsType_TW)
            j = j + 1
            ArrayDeviceText(j) = GetName(882) & " = " & CH_EN_TW(IndataConfig(882), ParaSet.MainsType_C, ParaSet.MainsType_E, ParaSet.MainsType_TW)
            j = j + 1
            ArrayDeviceText(j) = GetName(883) & " = " & IndataConfig(883)
            j = j + 1
            ArrayDeviceText(j) = GetName(884) & " = " & IndataConfig(884)
            j = j + 1
            ArrayDeviceText(j) = GetName(885) & " = " & IndataConfig(885)
            j = j + 1
            ArrayDeviceText(j) = GetName(886) & " = " & IndataConfig(886)
            j = j + 1
            ArrayDeviceText(j) = GetName(887) & " = " & IndataConfig(887)
            j = j + 1
            ArrayDeviceText(j) = GetName(888) & " = " & IndataConfig(888)
            j = j + 1
            ArrayDeviceText(j) = GetName(889) & " = " & IndataConfig(889)

            j = j + 1
            ' This is the blank separator in slot 392. The third configuration takes slots
            ' 393–402.
            ArrayDeviceText(j) = ""
            j = j + 1
            ArrayDeviceText(j) = GetName(890) & " = " & EnableLanguage(IndataConfig(890))
            j = j + 1
            ArrayDeviceText(j) = GetName(891) & " = " & CH_EN_TW(IndataConfig(891), ParaSet.MainsType_C, ParaSet.MainsType_E, ParaSet.MainsType_TW)
            j = j + 1
            ArrayDeviceText(j) = GetName(892) & " = " & CH_EN_TW(IndataConfig(892), ParaSet.MainsType_C, ParaSet.MainsType_E, ParaSet.MainsType_TW)
            j = j + 1
            ArrayDeviceText(j) = GetName(893) & " = " & IndataConfig(893)
            j = j + 1
            ArrayDeviceText(j) = GetName(894) & " = " & IndataConfig(894)
            j = j + 1
            ArrayDeviceText(j) = GetName(895) & " = " & IndataConfig(895)
            j = j + 1
            ArrayDeviceText(j) = GetName(896) & " = " & IndataConfig(896)
            j = j + 1
            ArrayDeviceText(j) = GetName(897) & " = " & IndataConfig(897)
            j = j + 1
            ArrayDeviceText(j) = GetName(898) & " = " & IndataConfig(898)
            j = j + 1
            ' This is the last write, at slot 402, which leaves slots 403–500 as Nothing. Because
            ' slot 500 stays Nothing in this layout, the last-slot branch below is skipped and
            ' every written line, the last one included, gets a CRLF.
            ArrayDeviceText(j) = GetName(899) & " = " & IndataConfig(899)


            ' Nothing slots are dropped and "" slots print as blank lines, so an unused or
            ' unmatched slot simply vanishes from the report. Every line but the last written slot
            ' (500) gets a CRLF. The array has 501 slots, counting the skipped ones. If j goes
            ' past 500, the assignment throws IndexOutOfRangeException, the handler below shows
            ' the print error, and no preview appears.
            For i = 0 To ArrayDeviceText.GetUpperBound(0)
                If ArrayDeviceText(i) Is Nothing Then
                    Continue For
                End If
                ' GetUpperBound(0) is 500 here. This branch runs only if slot 500 holds text.
                If i = ArrayDeviceText.GetUpperBound(0) Then
                    ' The final slot is written without a trailing CRLF.
                    Print(iFile, ArrayDeviceText(i))
                    Exit For
                End If
                ' Print writes exactly the text it is given. The CRLF added here is what turns
                ' each slot into one line for ReadLine in PrintPage.
                Print(iFile, ArrayDeviceText(i) & vbCrLf)
            Next

        Catch ex As Exception
            ' Any failure while building or writing the report ends here, before the preview.
            ' Examples are the file open, an option index out of range, or j passing 500. Finally
            ' still closes the file.
            MsgBox(Info(ParaSet.info_Text.打印发生错误))
            ' If the failure came while the array was being built, the write loop never ran and
            ' the file truncated by FileOpen is empty. Returning here keeps that empty file out of
            ' the preview.
            Exit Sub
        Finally
            ' Finally also runs on the Exit Sub path in the handler, so the output file is always
            ' closed. It has to be closed before the preview's BeginPrint opens the same path for
            ' reading.
            FileClose(iFile)
        End Try

        Try
            ' A new document on each call means the AddHandler lines below attach to a fresh
            ' object, so handlers from earlier calls do not stack up on the shared dialog.
            Dim pd As System.Drawing.Printing.PrintDocument = _
            New System.Drawing.Printing.PrintDocument()
            ' printFont has to be set before the preview renders, because PrintPage uses its
            ' height for the row budget and row positions.
            printFont = New System.Drawing.Font("Arial", 10)
            ' BeginPrint opens streamToPrint, PrintPage consumes it and EndPrint closes it. The
            ' order of these AddHandler calls does not matter, because the document itself raises
            ' the events in that order.
            AddHandler pd.BeginPrint, AddressOf pd_BeginPrint
            AddHandler pd.EndPrint, AddressOf pd_EndPrint
            AddHandler pd.PrintPage, AddressOf pd_PrintPage
            ' The shared dialog keeps this document until the next call replaces it.
            PrintPreviewDialog1.Document = pd
            ' A zoom of 1.0 shows the page at 100 percent.
            PrintPreviewDialog1.PrintPreviewControl.Zoom = 1.0
            PrintPreviewDialog1.WindowState = FormWindowState.Maximized
            ' ShowDialog raises BeginPrint, PrintPage and EndPrint to render the pages.
            ' PrintConfig returns only after the preview window closes.
            PrintPreviewDialog1.ShowDialog()
        Catch ex As Exception
            ' The check covers a failure that comes before any BeginPrint has run, when the shared
            ' reader is still Nothing.
            If streamToPrint IsNot Nothing Then streamToPrint.Close()
            MsgBox(Info(ParaSet.info_Text.打印发生错误))
        End Try


    End Sub

    ''' <summary>
    ''' One preview dialog is shared by all calls. Its Document is replaced on each PrintConfig.
    ''' </summary>
    Shared PrintPreviewDialog1 As New PrintPreviewDialog()
    ''' <summary>
    ''' This is Shared so that the Shared PrintPage handler can read it. PrintConfig assigns it
    ''' before the preview starts.
    ''' </summary>
    Private Shared printFont As System.Drawing.Font
    ''' <summary>
    ''' This stream is opened in BeginPrint, read line by line in PrintPage and closed in EndPrint.
    ''' It is Nothing until the first BeginPrint.
    ''' </summary>
    Private Shared streamToPrint As System.IO.StreamReader
    ''' <summary>
    ''' This is reset to 0 in BeginPrint and incremented at the start of each page, so the first
    ''' page is 1. Page 2 alone uses the 400 offset for its right column.
    ''' </summary>
    Private Shared PageNum As Integer

    ''' <summary>
    ''' Only 1 counts as enabled. 0 and every other value print the disabled text. Both Chinese
    ''' branches use the same wording.
    ''' </summary>
    Public Shared Function EnableLanguage(ByVal tmpShort As UInt16) As String
        ' InitValue(1) is read on every call, so the wording follows the language setting at the
        ' moment of the call.
        If InitValue(1) = 0 Then
            If tmpShort = 1 Then
                EnableLanguage = "使能"
            Else
                EnableLanguage = "不使能"
            End If
        ElseIf InitValue(1) = 2 Then
            If tmpShort = 1 Then
                EnableLanguage = "使能"
            Else
                EnableLanguage = "不使能"
            End If
        Else
            If tmpShort = 1 Then
                EnableLanguage = "Enable"
            Else
                EnableLanguage = "Disable"
            End If
        End If
    End Function
    ''' <summary>
    ''' This picks by language: InitValue(1) 0 gives CH, 2 gives TW, anything else gives En. An
    ''' index past the end of the chosen array throws IndexOutOfRangeException. Inside PrintConfig
    ''' that aborts the whole report with the print error. All three arrays need an entry for every
    ''' value the register can hold.
    ''' </summary>
    Public Shared Function CH_EN_TW(ByVal i As UInt16, ByVal CH() As String, ByVal En() As String, ByVal TW() As String) As String
        ' The index is a UInt16, so only the upper bound can fail. Only the chosen array is
        ' indexed, so the other two may be shorter without error. For example, InitValue(1) = 2
        ' and i = 3 returns TW(3), whatever CH and En hold.
        If InitValue(1) = 0 Then
            CH_EN_TW = CH(i)
        ElseIf InitValue(1) = 2 Then
            CH_EN_TW = TW(i)
        Else
            CH_EN_TW = En(i)
        End If
    End Function
    ''' <summary>
    ''' This draws one page per call: the title and page number, then up to linesPerPage lines from
    ''' streamToPrint in two columns, and finally it sets HasMorePages. It depends on BeginPrint
    ''' having opened the stream and reset PageNum, and on PrintConfig having set printFont.
    ''' </summary>
    Private Shared Sub pd_PrintPage(ByVal sender As Object, _
   ByVal ev As PrintPageEventArgs)
        ' This row counter covers this page only and restarts at 0 on each call, while PageNum
        ' carries across pages.
        Dim count As Integer = 0
        ' This is the total number of rows for both columns on this page, computed once from the
        ' margin height and the font height.
        Dim linesPerPage As Integer = 0
        Dim yPos As Single = 0
        Dim leftMargin As Single = 0
        Dim topMargin As Single = 0
        ' This holds the text just read. Nothing marks the end of the file and stops the row loop.
        Dim line As String = Nothing
        ' Text starts 50 units left of and above the margin rectangle, and the row budget adds 7
        ' rows per column beyond what fits in MarginBounds. For example, if MarginBounds.Height is
        ' 900 and the font height is 16: 900 / 16 = 56.25, CInt gives 56, plus 7 is 63, times 2 is
        ' 126 rows, 63 per column.
        leftMargin = ev.MarginBounds.Left - 50
        ' With MarginBounds.Top at 100, topMargin is 50 and the first body row is drawn at y 50.
        topMargin = ev.MarginBounds.Top - 50
        ' Calculate the lines per page.
        linesPerPage = 2 * (CInt(ev.MarginBounds.Height / printFont.GetHeight(ev.Graphics)) + 7)

        ' PageNum is incremented before drawing, so the first page shows 1 and the column-offset
        ' test sees the current page's number.
        PageNum = PageNum + 1
        ' Print text
        If InitValue(1) = 0 Then
            ' The title (y 10) and page number (y 30) are at fixed positions, not relative to the
            ' margins. The page number's x is MarginBounds.Width - 100. Only the body rows use the
            ' computed margins.
            Using titleFont As New Font("Arial", 14), pageFont As New Font("Arial", 10)
                ev.Graphics.DrawString("HGM9120模块配置清单", _
titleFont, Brushes.Black, leftMargin, _
10, New StringFormat())
                ' The page number's x position is measured from the margin width, not the page width.
                ev.Graphics.DrawString("第" & PageNum & "页", pageFont, Brushes.Black, ev.MarginBounds.Width - 100, 30, New StringFormat())
            End Using
            ' Rows below half of linesPerPage go in the left column. The rest restart at topMargin
            ' in a right column, offset 400 on page 2 and 300 on every other page. With 126 rows,
            ' rows 0–62 are on the left and rows 63–125 on the right, at positions computed from
            ' count minus 63.
            While count < linesPerPage
                ' Each ReadLine consumes one line, so the next page resumes at the first line not
                ' drawn here.
                line = streamToPrint.ReadLine()
                If line Is Nothing Then
                    Exit While
                End If
                ' Calculate the next line position based on
                ' the height of the font according to the printer
                If count < linesPerPage / 2 Then
                    ' Each row sits one font height below the previous one. For example, row 10
                    ' with height 16 lands at topMargin + 160.
                    yPos = topMargin + (count * printFont.GetHeight(ev.Graphics))
                    ev.Graphics.DrawString(line, printFont, Brushes.Black, _
                        leftMargin, yPos, New StringFormat())
                ElseIf PageNum = 2 Then
                    ' With 126 rows, count 63 gives an offset of 0, so the right column's first
                    ' row sits at topMargin, level with the left column's first row.
                    yPos = topMargin + ((count - linesPerPage / 2) * printFont.GetHeight(ev.Graphics))
                    ev.Graphics.DrawString(line, printFont, Brushes.Black, _
                leftMargin + 400, yPos, New StringFormat())
                Else
                    yPos = topMargin + ((count - linesPerPage / 2) * printFont.GetHeight(ev.Graphics))
                    ev.Graphics.DrawString(line, printFont, Brushes.Black, _
                leftMargin + 300, yPos, New StringFormat())
                End If

                count += 1
            End While
        ElseIf InitValue(1) = 2 Then

            ' This branch has the same layout and column rules as the Simplified branch. Only the
            ' title and the page label differ.
            Using titleFont As New Font("Arial", 14), pageFont As New Font("Arial", 10)
                ev.Graphics.DrawString("HGM9120模塊配置清單", _
titleFont, Brushes.Black, leftMargin, _
             10, New StringFormat())
                ' This is the Traditional page label, at the same fixed position as the Simplified
                ' one.
                ev.Graphics.DrawString("第" & PageNum & "頁", pageFont, Brushes.Black, ev.MarginBounds.Width - 100, 30, New StringFormat())
            End Using
            While count < linesPerPage
                line = streamToPrint.ReadLine()
                If line Is Nothing Then
                    Exit While
                End If
                ' Calculate the next line position based on
                ' the height of the font according to the printer
                If count < linesPerPage / 2 Then
                    yPos = topMargin + (count * printFont.GetHeight(ev.Graphics))
                    ev.Graphics.DrawString(line, printFont, Brushes.Black, _
                        leftMargin, yPos, New StringFormat())
                ElseIf PageNum = 2 Then
                    yPos = topMargin + ((count - linesPerPage / 2) * printFont.GetHeight(ev.Graphics))
                    ev.Graphics.DrawString(line, printFont, Brushes.Black, _
                leftMargin + 400, yPos, New StringFormat())
                Else
                    yPos = topMargin + ((count - linesPerPage / 2) * printFont.GetHeight(ev.Graphics))
                    ev.Graphics.DrawString(line, printFont, Brushes.Black, _
                leftMargin + 300, yPos, New StringFormat())
                End If

                count += 1
            End While
        Else

            ' The English branch uses the same layout as the Chinese branches.
            Using titleFont As New Font("Arial", 14), pageFont As New Font("Arial", 10)
                ev.Graphics.DrawString("HGM9120 Configuration", _
titleFont, Brushes.Black, leftMargin, _
10, New StringFormat())
                ' The page label reads "Page n" at the same fixed position as in the other
                ' branches.
                ev.Graphics.DrawString("Page " & PageNum, pageFont, Brushes.Black, ev.MarginBounds.Width - 100, 30, New StringFormat())
            End Using
            While count < linesPerPage
                line = streamToPrint.ReadLine()
                If line Is Nothing Then
                    Exit While
                End If
                ' Calculate the next line position based on
                ' the height of the font according to the printer
                If count < linesPerPage / 2 Then
                    yPos = topMargin + (count * printFont.GetHeight(ev.Graphics))
                    ev.Graphics.DrawString(line, printFont, Brushes.Black, _
                        leftMargin, yPos, New StringFormat())
                ElseIf PageNum = 2 Then
                    yPos = topMargin + ((count - linesPerPage / 2) * printFont.GetHeight(ev.Graphics))
                    ev.Graphics.DrawString(line, printFont, Brushes.Black, _
                leftMargin + 400, yPos, New StringFormat())
                Else
                    yPos = topMargin + ((count - linesPerPage / 2) * printFont.GetHeight(ev.Graphics))
                    ev.Graphics.DrawString(line, printFont, Brushes.Black, _
                leftMargin + 300, yPos, New StringFormat())
                End If

                count += 1
            End While
        End If
        ' If more lines exist, print another page.
        If streamToPrint.EndOfStream = False Then
            ' The page count is driven by EndOfStream. A page that reads the last line exactly
            ' ends the document, and a short final page is ended by the Nothing check in the loop.
            ev.HasMorePages = True
        Else
            ' Setting HasMorePages to False ends the run. The document then raises EndPrint, which
            ' closes the stream.
            ev.HasMorePages = False
        End If
    End Sub

    ''' <summary>
    ''' Every run rereads the whole report from the first line, so a print started from the preview
    ''' window repeats the same pages the preview showed.
    ''' </summary>
    Private Shared Sub pd_BeginPrint(ByVal sender As Object, _
    ByVal ev As PrintEventArgs)
        ' Initialize the page count to zero.
        PageNum = 0
        ' Every print run raises BeginPrint: the preview render and each print started from the
        ' preview window. That is why the stream is reopened and PageNum reset here rather than in
        ' PrintConfig. The decoding (GB2312 for Simplified, big5 for Traditional, the reader
        ' default otherwise) has to match the bytes Print wrote, or the Chinese text reads back
        ' garbled.
        If InitValue(1) = 0 Then
            streamToPrint = New _
        System.IO.StreamReader(Application.StartupPath + "\PrintConfigHGM7XXXTemp.hgm", System.Text.Encoding.GetEncoding("GB2312"))
        ElseIf InitValue(1) = 2 Then
            streamToPrint = New _
  System.IO.StreamReader(Application.StartupPath + "\PrintConfigHGM7XXXTemp.hgm", System.Text.Encoding.GetEncoding("big5"))
        Else
            ' A reader built with only a path decodes the file as UTF-8 unless the file starts
            ' with a byte-order mark.
            streamToPrint = New _
     System.IO.StreamReader(Application.StartupPath + "\PrintConfigHGM7XXXTemp.hgm")
        End If

    End Sub

    ''' <summary>
    ''' This runs once after the last page of every run, preview renders included.
    ''' </summary>
    Private Shared Sub pd_EndPrint(ByVal sender As Object, _
        ByVal ev As System.Drawing.Printing.PrintEventArgs)
        ' Closing the stream releases the report file before the next PrintConfig opens it for
        ' output again.
        streamToPrint.Close()
        ' Preview renders also raise EndPrint. The message appears only for a run sent to a
        ' printer that was not cancelled.
        If ev.PrintAction = PrintAction.PrintToPrinter Then
            If ev.Cancel = False Then
                MsgBox(Info(ParaSet.info_Text.打印完毕), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
            End If
        End If
    End Sub
End Class
