''' <summary>
''' Supplies one controller model's display texts, and builds and previews a printed report of its
''' configuration. The instance members are fixed tables that turn codes into text in Simplified
''' Chinese (_C), Traditional Chinese (_TW) and English (_E), and each entry's array index equals
''' the number in front of its text. The shared PrintConfig reads stored values from IndataConfig
''' and labels from GetName, formats them section by section into a string array, writes the filled
''' entries to a temporary text file, and then opens a print preview. The preview's PrintDocument
''' events take over from there: pd_BeginPrint opens that file, pd_PrintPage draws it in two columns
''' per page, and pd_EndPrint closes it. The shared fields printFont, streamToPrint and PageNum
''' carry state between PrintConfig and these handlers, so the file must be complete before any
''' handler runs.
''' </summary>
Public Class HGM9580
    Inherits Controller

    ''' <summary>
    ''' Leaves _ConName as Nothing until ConName is assigned, unlike the named constructor below.
    ''' </summary>
    Public Sub New()

    End Sub

    Public Sub New(ByVal strName As String)
        _ConName = strName
    End Sub

    Private _ConName As String
    ''' <summary>
    ''' Overrides the base property by reading and writing _ConName directly, the same field the
    ''' named constructor fills.
    ''' </summary>
    Public Overrides Property ConName() As String
        Get
            Return _ConName
        End Get
        Set(ByVal Value As String)
            _ConName = Value
        End Set
    End Property

    ''' <summary>
    ''' Input function texts indexed by function code: entry n begins with the two-digit n, so
    ''' _Input_C(13) is the text for code 13. The 51 entries cover codes 0 to 50, and the
    ''' Traditional and English tables keep the same length and order, so one code selects the
    ''' matching text in every language. A lookup with a code above 50 throws
    ''' IndexOutOfRangeException.
    ''' </summary>
    Dim _Input_C() As String = {"00 用户自定义", "01 保留", "02 报警静音", "03 报警复位", "04 保留", "05 灯测试", "06 面板按键禁止", _
"07 保留", "08 保留", "09 保留", "10 保留", "11 保留", "12 保留", _
"13 母排合闸状态输入", "14 母排带载禁止", "15 保留", "16 保留", "17 自动模式输入", "18 自动模式禁止", _
"19 保留", "20 保留", "21 保留", "22 仪表模式", "23 保留", "24 保留", "25 保留", _
"26 保留", "27 保留", "28 远程合闸(带载)", "29 保留", "30 保留", "31 保留", _
"32 保留", "33 保留", "34 模拟手动按键", "35 保留", "36 模拟自动按键", "37 保留", _
"38 模拟母排合闸按键", "39 模拟母排分闸按键", "40 保留", "41 保留", "42 保留", "43 保留", "44 保留", _
"45 保留", "46 保留", "47 保留", "48 保留", "49 保留", "50 保留"}
    ''' <summary>
    ''' Returns the field array itself rather than a copy, so a caller that changes an element
    ''' changes it for every later reader of this instance. The same holds for every table property
    ''' below.
    ''' </summary>
    Public Overrides ReadOnly Property Input_C() As String()
        Get
            Return _Input_C
        End Get
    End Property

    ''' <summary>
    ''' Traditional Chinese counterpart of _Input_C, with the same 51 positions and codes.
    ''' </summary>
    Dim _Input_TW() As String = {"00 用戶自定義", "01 保留", "02 報警靜音", "03 報警複位", "04 保留", "05 燈測試", "06 面板按鍵禁止", _
"07 保留", "08 保留", "09 保留", "10 保留", "11 保留", "12 保留", _
"13 母排合閘狀態輸入", "14 母排帶載禁止", "15 保留", "16 保留", "17 自動模式輸入", "18 自動模式禁止", _
"19 保留", "20 保留", "21 保留", "22 儀錶模式", "23 保留", "24 保留", "25 保留", _
"26 保留", "27 保留", "28 遠程合閘(帶載)", "29 保留", "30 保留", "31 保留", _
"32 保留)", "33 保留", "34 模擬手動按鍵", "35 保留", "36 模擬自動按鍵", "37 保留", _
"38 模擬母排合閘按鍵", "39 模擬母排分閘按鍵", "40 保留", "41 保留", "42 保留", "43 保留", "44 保留", _
"45 保留", "46 保留", "47 保留", "48 保留", "49 保留", "50 保留"}
    Public Overrides ReadOnly Property Input_TW() As String()
        Get
            Return _Input_TW
        End Get
    End Property

    ''' <summary>
    ''' English counterpart of _Input_C, with the same 51 positions and codes.
    ''' </summary>
    Dim _Input_E() As String = {"00 User Configured", "01 Reserved", "02 Alarm Mute", "03 Alarm Reset", "04 Reserved", "05 Lamp Test", "06 Panel Lock", _
"07 Reserved", "08 Reserved", "09 Reserved", "10 Reserved", "11 Reserved", "12 Reserved", _
"13 Bus Closed Auxiliary", "14 Bus Load Inhibit", "15 Reserved", "16 Reserved", "17 Auto Mode Lock", "18 Auto Mode Inhibit", _
"19 Reserved", "20 Reserved", "21 Reserved", "22 Aux Instrument Mode", "23 Reserved", "24 Reserved", "25 Reserved", _
"26 Reserved", "27 Reserved", "28 Remote Close On Load", "29 Reserved", "30 Reserved", "31 Reserved", _
"32 Reserved", "33 Reserved", "34 Simulate Manual Button", "35 Reserved", "36 Simulate Auto Button", "37 Reserved", _
"38 Simulate Bus Colse Button", "39 Simulate Bus Open Button", "40 Reserved", "41 Reserved", "42 Reserved", "43 Reserved", "44 Reserved", _
"45 Reserved", "46 Reserved", "47 Reserved", "48 Reserved", "49 Reserved", "50 Reserved"}
    Public Overrides ReadOnly Property Input_E() As String()
        Get
            Return _Input_E
        End Get
    End Property

    ''' <summary>
    ''' Output function texts indexed by the three-digit code in front of each entry, 240 entries
    ''' for codes 0 to 239. Code 0 is the unused setting. Most codes are reserved, so only the named
    ''' positions carry a distinct meaning.
    ''' </summary>
    Dim _Output_C() As String = {"000 未使用", "001 保留", "002 保留", "003 保留", "004 保留", "005 保留", "006 保留", _
    "007 自定义组合输出1", "008 自定义组合输出2", "009 自定义组合输出3", "010 自定义组合输出4", "011 自定义组合输出5", "012 自定义组合输出6", "013 保留", _
    "014 保留", "015 保留", "016 保留", "017 保留", "018 音响报警", "019 保留", _
    "020 保留", "021 保留", "022 保留", "023 保留", "024 保留", "025 保留", _
    "026 遥控输出", "027 保留", "028 保留", "029 母排合闸输出", "030 母排分闸输出", "031 保留", _
    "032 保留", "033 保留", "034 保留", "035 保留", "036 保留", "037 保留", _
    "038 保留", "039 保留", "040 保留", "041 保留", "042 保留", "043 保留", _
    "044 母排1正常输出", "045 保留", "046 母排2正常输出", "047 正在同步", "048 公共报警", "049 保留", _
    "050 保留", "051 公共跳闸报警", "052 公共警告报警", "053 保留", "054 电池电压过高", "055 电池电压过低", _
    "056 保留", "057 保留", "058 保留", "059 保留", "060 保留", "061 保留", _
    "062 保留", "063 保留", "064 保留", "065 保留", "066 保留", "067 保留", _
    "068 保留", "069 输入口1有效", "070 输入口2有效", "071 输入口3有效", "072 输入口4有效", "073 输入口5有效", _
    "074 输入口6有效", "075 输入口7有效", "076 保留", "077 保留", "078 保留", "079 保留", _
    "080 保留", "081 保留", "082 保留", "083 保留", "084 保留", "085 保留", _
    "086 保留", "087 保留", "088 保留", "089 保留", "090 保留", "091 保留", _
    "092 保留", "093 保留", "094 保留", "095 保留", "096 保留", "097 保留", _
    "098 保留", "099 保留", "100 保留", "101 保留", "102 保留", "103 保留", _
    "104 保留", "105 保留", "106 保留", "107 保留", "108 保留", "109 保留", _
    "110 保留", "111 保留", "112 保留", "113 保留", "114 保留", "115 保留", _
    "116 保留", "117 保留", "118 保留", "119 保留", "120 保留", "121 保留", _
    "122 保留", "123 保留", "124 保留", "125 保留", "126 保留", "127 保留", _
    "128 保留", "129 保留", "130 保留", "131 保留", "132 保留", "133 保留", _
    "134 保留", "135 保留", "136 保留", "137 保留", "138 保留", "139 保留", _
    "140 保留", "141 保留", "142 保留", "143 保留", "144 保留", "145 保留", _
    "146 保留", "147 保留", "148 保留", "149 保留", "150 保留", "151 保留", _
    "152 保留", "153 保留", "154 保留", "155 保留", "156 保留", "157 保留", _
    "158 保留", "159 保留", "160 保留", "161 保留", "162 保留", "163 保留", _
    "164 保留", "165 保留", "166 保留", "167 保留", "168 保留", "169 保留", _
    "170 保留", "171 保留", "172 保留", "173 保留", "174 保留", "175 保留", _
    "176 保留", "177 保留", "178 保留", "179 保留", "180 保留", "181 保留", _
    "182 保留", "183 保留", "184 保留", "185 保留", "186 保留", "187 保留", _
    "188 保留", "189 保留", "190 保留", "191 保留", "192 保留", "193 保留", _
    "194 保留", "195 保留", "196 保留", "197 保留", "198 保留", "199 保留", _
    "200 保留", "201 保留", "202 保留", "203 保留", "204 保留", "205 保留", _
    "206 保留", "207 保留", "208 保留", "209 保留", "210 保留", "211 保留", _
    "212 保留", "213 保留", "214 保留", "215 保留", "216 保留", "217 保留", _
    "218 保留", "219 保留", "220 保留", "221 保留", "222 保留", "223 保留", _
    "224 保留", "225 保留", "226 保留", "227 保留", "228 保留", "229 保留", _
    "230 保留", "231 系统在手动模式", "232 保留", "233 系统在自动模式", "234 母排带载指示", "235 保留", "236 保留", _
    "237 保留", "238 保留", "239 保留"}
    Public Overrides ReadOnly Property Output_C() As String()
        Get
            Return _Output_C
        End Get
    End Property

    ''' <summary>
    ''' Traditional Chinese counterpart of _Output_C; it must stay 240 entries long so the same code
    ''' indexes all three languages.
    ''' </summary>
    Dim _Output_TW() As String = {"000 未使用", "001 保留", "002 保留", "003 保留", "004 保留", "005 保留", "006 保留", _
"007 自定義組合輸出1", "008 自定義組合輸出2", "009 自定義組合輸出3", "010 自定義組合輸出4", "011 自定義組合輸出5", "012 自定義組合輸出6", "013 保留", _
"014 保留", "015 保留", "016 保留", "017 保留", "018 音響報警", "019 保留", _
"020 保留", "021 保留", "022 保留", "023 保留", "024 保留", "025 保留", _
"026 遙控輸出", "027 保留", "028 保留", "029 母排合閘輸出", "030 母排分閘輸出", "031 保留", _
"032 保留", "033 保留", "034 保留", "035 保留", "036 保留", "037 保留", _
"038 保留", "039 保留", "040 保留", "041 保留", "042 保留", "043 保留", _
"044 母排正常輸出", "045 保留", "046 市電正常輸出", "047 正在同步", "048 公共報警", "049 保留", _
"050 保留", "051 公共跳閘報警", "052 公共警告報警", "053 保留", "054 電池電壓過高", "055 電池電壓過低", _
"056 保留", "057 保留", "058 保留", "059 保留", "060 保留", "061 保留", _
"062 保留", "063 保留", "064 保留", "065 保留", "066 保留", "067 保留", _
"068 保留", "069 輸入口1有效", "070 輸入口2有效", "071 輸入口3有效", "072 輸入口4有效", "073 輸入口5有效", _
"074 輸入口6有效", "075 輸入口7有效", "076 保留", "077 保留", "078 保留", "079 保留", _
"080 保留", "081 保留", "082 保留", "083 保留", "084 保留", "085 保留", _
"086 保留", "087 保留", "088 保留", "089 保留", "090 保留", "091 保留", _
"092 保留", "093 保留", "094 保留", "095 保留", "096 保留", "097 保留", _
"098 保留", "099 保留", "100 保留", "101 保留", "102 保留", "103 保留", _
"104 保留", "105 保留", "106 保留", "107 保留", "108 保留", "109 保留", _
"110 保留", "111 保留", "112 保留", "113 保留", "114 保留", "115 保留", _
"116 保留", "117 保留", "118 保留", "119 保留", "120 保留", "121 保留", _
"122 保留", "123 保留", "124 保留", "125 保留", "126 保留", "127 保留", _
"128 保留", "129 保留", "130 保留", "131 保留", "132 保留", "133 保留", _
"134 保留", "135 保留", "136 保留", "137 保留", "138 保留", "139 保留", _
"140 保留", "141 保留", "142 保留", "143 保留", "144 保留", "145 保留", _
"146 保留", "147 保留", "148 保留", "149 保留", "150 保留", "151 保留", _
"152 保留", "153 保留", "154 保留", "155 保留", "156 保留", "157 保留", _
"158 保留", "159 保留", "160 保留", "161 保留", "162 保留", "163 保留", _
"164 保留", "165 保留", "166 保留", "167 保留", "168 保留", "169 保留", _
"170 保留", "171 保留", "172 保留", "173 保留", "174 保留", "175 保留", _
"176 保留", "177 保留", "178 保留", "179 保留", "180 保留", "181 保留", _
"182 保留", "183 保留", "184 保留", "185 保留", "186 保留", "187 保留", _
"188 保留", "189 保留", "190 保留", "191 保留", "192 保留", "193 保留", _
"194 保留", "195 保留", "196 保留", "197 保留", "198 保留", "199 保留", _
"200 保留", "201 保留", "202 保留", "203 保留", "204 保留", "205 保留", _
"206 保留", "207 保留", "208 保留", "209 保留", "210 保留", "211 保留", _
"212 保留", "213 保留", "214 保留", "215 保留", "216 保留", "217 保留", _
"218 保留", "219 保留", "220 保留", "221 保留", "222 保留", "223 保留", _
"224 保留", "225 保留", "226 保留", "227 保留", "228 保留", "229 保留", _
"230 保留", "231 系統在手動模式", "232 保留", "233 系統在自動模式", "234 母排帶載指示", "235 保留", "236 保留", _
"237 保留", "238 保留", "239 保留"}
    Public Overrides ReadOnly Property Output_TW() As String()
        Get
            Return _Output_TW
        End Get
    End Property

    ''' <summary>
    ''' English counterpart of _Output_C, with the same 240 positions.
    ''' </summary>
    Dim _Output_E() As String = {"000 Not Used", "001 Reserved", "002 Reserved", "003 Reserved", "004 Reserved", "005 Reserved", "006 Reserved", _
"007 Custom Combined 1", "008 Custom Combined 2", "009 Custom Combined 3", "010 Custom Combined 4", "011 Custom Combined 5", "012 Custom Combined 6", "013 Reserved", _
"014 Reserved", "015 Reserved", "016 Reserved", "017 Reserved", "018 Audible Alarm", "019 Reserved", _
"020 Reserved", "021 Reserved", "022 Reserved", "023 Reserved", "024 Reserved", "025 Reserved", _
"026 Remote Control Output", "027 Reserved", "028 Reserved", "029 Close Bus Output", "030 Open Bus Output", "031 Reserved", _
"032 Reserved", "033 Reserved", "034 Reserved", "035 Reserved", "036 Reserved", "037 Reserved", _
"038 Reserved", "039 Reserved", "040 Reserved", "041 Reserved", "042 Reserved", "043 Reserved", _
"044 Bus OK", "045 Reserved", "046 Mains Ok", "047 Synchronizing output", "048 Common Alarm", "049 Reserved", _
"050 Reserved", "051 Common Trip", "052 Common Warning", "053 Reserved", "054 Battery Over Voltage", "055 Battery Under Voltage", _
"056 Reserved", "057 Reserved", "058 Reserved", "059 Reserved", "060 Reserved", "061 Reserved", _
"062 Reserved", "063 Reserved", "064 Reserved", "065 Reserved", "066 Reserved", "067 Reserved", _
"068 Reserved", "069 Digital Input 1 Active", "070 Digital Input 2 Active", "071 Digital Input 3 Active", "072 Digital Input 4 Active", "073 Digital Input 5 Active", _
"074 Digital Input 6 Active", "075 Digital Input 7 Active", "076 Reserved", "077 Reserved", "078 Reserved", "079 Reserved", _
"080 Reserved", "081 Reserved", "082 Reserved", "083 Reserved", "084 Reserved", "085 Reserved", _
"086 Reserved", "087 Reserved", "088 Reserved", "089 Reserved", "090 Reserved", "091 Reserved", _
"092 Reserved", "093 Reserved", "094 Reserved", "095 Reserved", "096 Reserved", "097 Reserved", _
"098 Reserved", "099 Reserved", "100 Reserved", "101 Reserved", "102 Reserved", "103 Reserved", _
"104 Reserved", "105 Reserved", "106 Reserved", "107 Reserved", "108 Reserved", "109 Reserved", _
"110 Reserved", "111 Reserved", "112 Reserved", "113 Reserved", "114 Reserved", "115 Reserved", _
"116 Reserved", "117 Reserved", "118 Reserved", "119 Reserved", "120 Reserved", "121 Reserved", _
"122 Reserved", "123 Reserved", "124 Reserved", "125 Reserved", "126 Reserved", "127 Reserved", _
"128 Reserved", "129 Reserved", "130 Reserved", "131 Reserved", "132 Reserved", "133 Reserved", _
"134 Reserved", "135 Reserved", "136 Reserved", "137 Reserved", "138 Reserved", "139 Reserved", _
"140 Reserved", "141 Reserved", "142 Reserved", "143 Reserved", "144 Reserved", "145 Reserved", _
"146 Reserved", "147 Reserved", "148 Reserved", "149 Reserved", "150 Reserved", "151 Reserved", _
"152 Reserved", "153 Reserved", "154 Reserved", "155 Reserved", "156 Reserved", "157 Reserved", _
"158 Reserved", "159 Reserved", "160 Reserved", "161 Reserved", "162 Reserved", "163 Reserved", _
"164 Reserved", "165 Reserved", "166 Reserved", "167 Reserved", "168 Reserved", "169 Reserved", _
"170 Reserved", "171 Reserved", "172 Reserved", "173 Reserved", "174 Reserved", "175 Reserved", _
"176 Reserved", "177 Reserved", "178 Reserved", "179 Reserved", "180 Reserved", "181 Reserved", _
"182 Reserved", "183 Reserved", "184 Reserved", "185 Reserved", "186 Reserved", "187 Reserved", _
"188 Reserved", "189 Reserved", "190 Reserved", "191 Reserved", "192 Reserved", "193 Reserved", _
"194 Reserved", "195 Reserved", "196 Reserved", "197 Reserved", "198 Reserved", "199 Reserved", _
"200 Reserved", "201 Reserved", "202 Reserved", "203 Reserved", "204 Reserved", "205 Reserved", _
"206 Reserved", "207 Reserved", "208 Reserved", "209 Reserved", "210 Reserved", "211 Reserved", _
"212 Reserved", "213 Reserved", "214 Reserved", "215 Reserved", "216 Reserved", "217 Reserved", _
"218 Reserved", "219 Reserved", "220 Reserved", "221 Reserved", "222 Reserved", "223 Reserved", _
"224 Reserved", "225 Reserved", "226 Reserved", "227 Reserved", "228 Reserved", "229 Reserved", _
"230 Reserved", "231 Manual Mode", "232 Reserved", "233 Auto Mode", "234 Bus Load", "235 Reserved", "236 Reserved", _
"237 Reserved", "238 Reserved", "239 Reserved"}
    Public Overrides ReadOnly Property Output_E() As String()
        Get
            Return _Output_E
        End Get
    End Property

    ''' <summary>
    ''' Eight switch state texts indexed 0 to 7: indices 0 to 3 run through the closing sequence up
    ''' to closed, and 4 to 7 through the opening sequence up to opened. All three language tables
    ''' use the same order.
    ''' </summary>
    Dim _ATSState_C() As String = {"等待合闸", "合闸延时", "等待合闸输入", "已合闸", "等待分闸", "分闸延时", "等待分闸输入", "已分闸"}
    Public Overrides ReadOnly Property ATSState_C() As String()
        Get
            Return _ATSState_C
        End Get
    End Property

    Dim _ATSState_TW() As String = {"等待合閘", "合閘延時", "等待合閘輸入", "已合閘", "等待分閘", "分閘延時", "等待分閘輸入", "已分閘"}
    Public Overrides ReadOnly Property ATSState_TW() As String()
        Get
            Return _ATSState_TW
        End Get
    End Property

    Dim _ATSState_E() As String = {"Wait Close", "Close Delay", "Wait Close Input", "Closed", "Wait Opening", "Opening Delay", "Wait Opening Input", "Opened"}
    Public Overrides ReadOnly Property ATSState_E() As String()
        Get
            Return _ATSState_E
        End Get
    End Property

    ''' <summary>
    ''' Pressure sensor curve texts for codes 0 to 15 (16 entries): 0 means not used, 1 and 2 are
    ''' user-defined curves (resistance and 4-20mA), 3 to 9 are named curves and 10 to 15 are
    ''' reserved.
    ''' </summary>
    Dim _Pressure_C() As String = {"00 不使用", "01 自定义电阻曲线", "02 自定义4-20mA曲线", "03 VDO 10Bar", "04 CURTIS", "05 VOLVO-EC", "06 DATCON 10Bar", _
                              "07 SGX", "08 SGD", "09 SGH", "10 保留", "11 保留", "12 保留", _
                              "13 保留", "14 保留", "15 保留"}
    Public Overrides ReadOnly Property Pressure_C() As String()
        Get
            Return _Pressure_C
        End Get
    End Property

    Dim _Pressure_TW() As String = {"00 不使用", "01 自定義電阻曲綫", "02 自定義4-20mA曲綫", "03 VDO 10Bar", "04 CURTIS", "05 VOLVO-EC", "06 DATCON 10Bar", _
                              "07 SGX", "08 SGD", "09 SGH", "10 保留", "11 保留", "12 保留", _
                              "13 保留", "14 保留", "15 保留"}
    Public Overrides ReadOnly Property Pressure_TW() As String()
        Get
            Return _Pressure_TW
        End Get
    End Property

    Dim _Pressure_E() As String = {"00 Not Used", "01 User Configured(Resistance)", "02 User Configured(4-20mA)", "03 VDO 10Bar", "04 CURTIS", "05 VOLVO-EC", "06 DATCON 10Bar", _
                          "07 SGX", "08 SGD", "09 SGH", "10 Reserved", "11 Reserved", "12 Reserved", _
                          "13 Reserved", "14 Reserved", "15 Reserved"}
    Public Overrides ReadOnly Property Pressure_E() As String()
        Get
            Return _Pressure_E
        End Get
    End Property

    ''' <summary>
    ''' Temperature sensor curve texts with the same 16-entry layout as the pressure tables, except
    ''' that code 10 is PT100 instead of reserved.
    ''' </summary>
    Dim _Temperature_C() As String = {"00 不使用", "01 自定义电阻曲线", "02 自定义4-20mA曲线", "03 VDO", "04 CURTIS", "05 VOLVO-EC", "06 DATCON", _
                               "07 SGX", "08 SGD", "09 SGH", "10 PT100", "11 保留", "12 保留", _
                               "13 保留", "14 保留", "15 保留"}
    Public Overrides ReadOnly Property Temperature_C() As String()
        Get
            Return _Temperature_C
        End Get
    End Property

    Dim _Temperature_TW() As String = {"00 不使用", "01 自定義電阻曲綫", "02 自定義4-20mA曲綫", "03 VDO", "04 CURTIS", "05 VOLVO-EC", "06 DATCON", _
                               "07 SGX", "08 SGD", "09 SGH", "10 PT100", "11 保留", "12 保留", _
                               "13 保留", "14 保留", "15 保留"}
    Public Overrides ReadOnly Property Temperature_TW() As String()
        Get
            Return _Temperature_TW
        End Get
    End Property

    Dim _Temperature_E() As String = {"00 Not Used", "01 User Configured(Resistance)", "02 User Configured(4-20mA)", "03 VDO", "04 CURTIS", "05 VOLVO-EC", "06 DATCON", _
                           "07 SGX", "08 SGD", "09 SGH", "10 PT100", "11 Reserved", "12 Reserved", _
                           "13 Reserved", "14 Reserved", "15 Reserved"}
    Public Overrides ReadOnly Property Temperature_E() As String()
        Get
            Return _Temperature_E
        End Get
    End Property


    ''' <summary>
    ''' Font that PrintConfig sets before the preview opens; pd_PrintPage uses it for both the line
    ''' height and the body text, so it must be set before any page is drawn.
    ''' </summary>
    Private Shared printFont As Font
    ''' <summary>
    ''' Reader over the temporary report file. pd_BeginPrint opens it, pd_PrintPage consumes it line
    ''' by line, and both pd_EndPrint and PrintConfig close it.
    ''' </summary>
    Private Shared streamToPrint As System.IO.StreamReader
    ''' <summary>
    ''' Page counter that pd_BeginPrint resets to 0 and pd_PrintPage increments before drawing, so
    ''' the first page is 1. It supplies the printed page number and the column offset used on page
    ''' 2.
    ''' </summary>
    Private Shared PageNum As Integer
    ''' <summary>
    ''' One dialog instance shared by every call; each PrintConfig call attaches a new document to
    ''' it.
    ''' </summary>
    Shared PrintPreviewDialog1 As New System.Windows.Forms.PrintPreviewDialog

    ''' <summary>
    ''' Builds the report as numbered slots in printString, advancing addr before each entry, writes
    ''' the filled slots to the temporary file, then shows the preview that reads the file back. Any
    ''' exception in the building stage, including a stored value that is out of range for a lookup
    ''' table, closes the file, shows the print-error message and returns before the preview is
    ''' opened.
    ''' </summary>
    Public Shared Sub PrintConfig()
        Dim fp As Integer
        Dim i As Integer
        Dim addr As Integer
        Dim PrintStr As String = ""
        ' Slots 0 to 500. addr always points at the last slot written, and slots that are never
        ' assigned stay Nothing and are skipped when the file is written.
        Dim printString(500) As String
        Dim tempstring As String
        addr = 0
        tempstring = ""
        Try
            ' FreeFile returns the next unused file number. OpenMode.Output creates the file or
            ' truncates an existing one, so a report from an earlier run is replaced.
            fp = FreeFile()
            FileOpen(fp, Application.StartupPath + "\PrintConfigHGM7XXXTemp.hgm", OpenMode.Output)
            ReadWriteFlag = False
            fr.Enabled = False
            fr.Enabled = True
            addr = 0
            ' InitValue(1) selects the language throughout. 0 uses the Simplified Chinese
            ' (_C) texts, 2 the Traditional Chinese (_TW) texts, and any other value English (_E).
            If InitValue(1) = 0 Then
                printString(addr) = "------------电池电压------------"
            ElseIf InitValue(1) = 2 Then
                printString(addr) = "------------電池電壓------------"
            Else
                printString(addr) = "------------Battery Voltage------------"
            End If
            addr = addr + 1
            ' The label's "(V)" is dropped and "(0.1V)" appended because the stored value is in
            ' tenths of a volt. For example, a stored 245 prints as "...(0.1V)=245", which is 24.5
            ' V.
            printString(addr) = Replace(GetName(59), "(V)", "") + "(0.1V)=" _
                & IndataConfig(59)

            addr = addr + 1
            ' Indices 64 and 60 are enable flags shown through EnableLanguage, so only the value 1
            ' reads as enabled. The printed order 59, 64-67, 60-63 is set by these lines, not by
            ' index order.
            printString(addr) = GetName(64) + "=" + EnableLanguage(IndataConfig(64))

            addr = addr + 1
            printString(addr) = GetName(65) + "=" & IndataConfig(65)

            addr = addr + 1
            printString(addr) = GetName(66) + "=" & IndataConfig(66)

            addr = addr + 1
            printString(addr) = GetName(67) + "=" & IndataConfig(67)

            addr = addr + 1
            printString(addr) = GetName(60) + "=" + EnableLanguage(IndataConfig(60))

            addr = addr + 1
            printString(addr) = GetName(61) + "=" & IndataConfig(61)

            addr = addr + 1
            printString(addr) = GetName(62) + "=" & IndataConfig(62)

            addr = addr + 1
            printString(addr) = GetName(63) + "=" & IndataConfig(63)
            addr = addr + 1
            ' An empty string is not Nothing, so it is written as a blank line that separates
            ' sections.
            printString(addr) = ""

            addr = addr + 1
            If InitValue(1) = 0 Then
                printString(addr) = "------------母排设置------------"
            ElseIf InitValue(1) = 2 Then
                printString(addr) = "------------母排設置------------"
            Else
                printString(addr) = "------------Bus------------"
            End If
            ' Scans indices 77 to 115, but only 77, 83, 84 and 85 produce a line; every other
            ' index reaches Continue For before addr moves, so it leaves no slot behind.
            For i = 77 To 115
                Select Case i
                    Case 77
                        If InitValue(1) = 0 Then
                            ' The stored value at 77 is used directly as the index into the
                            ' MainsType table for the current language.
                            tempstring = GetName(i) + " =" + ParaSet.MainsType_C(CInt(IndataConfig(i)))
                        ElseIf InitValue(1) = 2 Then
                            tempstring = GetName(i) + " =" + ParaSet.MainsType_TW(CInt(IndataConfig(i)))
                        Else
                            tempstring = GetName(i) + " =" + ParaSet.MainsType_E(CInt(IndataConfig(i)))
                        End If
                    Case 83
                        tempstring = GetName(i) + " =" _
                                + EnableLanguage(IndataConfig(i))
                    ' The Chinese labels for 84 and 85 have their generator wording replaced with
                    ' busbar wording, and the text has a space before "=". The English label is
                    ' printed unchanged and has no space.
                    Case 84, 85
                        If InitValue(1) = 0 Then
                            tempstring = Replace(GetName(i), "发电", "母排") + " =" & IndataConfig(i)

                        ElseIf InitValue(1) = 2 Then
                            tempstring = Replace(GetName(i), "發電", "母排") + " =" & IndataConfig(i)
                        Else
                            tempstring = GetName(i) + "=" & IndataConfig(i)
                        End If

                    ' Has the same effect as Case Else; both skip the index without emitting
                    ' anything.
                    Case 78, 79, 80, 81, 82
                        Continue For

                    Case Else
                        Continue For
                End Select

                ' Reached only by the four handled indices, so tempstring always holds text built
                ' in this same iteration.
                addr = addr + 1
                printString(addr) = tempstring
            Next

            addr = addr + 1
            printString(addr) = ""
            addr = addr + 1
            If InitValue(1) = 0 Then
                printString(addr) = "------------开关设置------------"
            ElseIf InitValue(1) = 2 Then
                printString(addr) = "------------開關設置------------"
            Else
                printString(addr) = "------------Switch------------"
            End If
            addr = addr + 1
            ' Both switch delays are stored in tenths of a second, so the label's "(s)" becomes
            ' "(0.1s)". A stored 50 means 5.0 s.
            printString(addr) = Replace(GetName(136), "(s)", "(0.1s)") + "=" & IndataConfig(136)
            addr = addr + 1
            printString(addr) = Replace(GetName(137), "(s)", "(0.1s)") + "=" & IndataConfig(137)
            addr = addr + 1
            printString(addr) = ""
            addr = addr + 1
            If InitValue(1) = 0 Then
                printString(addr) = "------------开关量输入口设置------------"
            ElseIf InitValue(1) = 2 Then
                printString(addr) = "------------開關量輸入口設置------------"
            Else
                printString(addr) = "------------Digital Inputs------------"
            End If

            ' Seven input blocks of 15 indices start at 504, 519, 534, 549, 564, 579 and 594. Only
            ' the first four offsets of each block are printed: function, active type, range and
            ' action. For the third input that is 534, 535, 536 and 537. Offsets 4 to 14 of each
            ' block and indices 609 to 623 are skipped.
            For i = 504 To 623
                Select Case i
                    Case 504, 519, 534, 549, 564, 579, 594
                        If InitValue(1) = 0 Then
                            ' The function text comes from ConfigControl's input tables, with the
                            ' stored code as the array index.
                            tempstring = GetName(i) + "=" + ConfigControl.Input_C(CInt(IndataConfig(i)))

                        ElseIf InitValue(1) = 2 Then
                            tempstring = GetName(i) + "=" + ConfigControl.Input_TW(CInt(IndataConfig(i)))
                        Else
                            tempstring = GetName(i) + "=" + ConfigControl.Input_E(CInt(IndataConfig(i)))
                        End If

                    Case 505, 520, 535, 550, 565, 580, 595
                        If InitValue(1) = 0 Then
                            tempstring = GetName(i) + "=" + ParaSet.InputAv_C(CInt(IndataConfig(i)))

                        ElseIf InitValue(1) = 2 Then
                            tempstring = GetName(i) + "=" + ParaSet.InputAv_TW(CInt(IndataConfig(i)))
                        Else
                            tempstring = GetName(i) + "=" + ParaSet.InputAv_E(CInt(IndataConfig(i)))
                        End If
                    Case 506, 521, 536, 551, 566, 581, 596

                        If InitValue(1) = 0 Then
                            tempstring = GetName(i) + "=" + ParaSet.InputRanage_C(CInt(IndataConfig(i)))

                        ElseIf InitValue(1) = 2 Then
                            tempstring = GetName(i) + "=" + ParaSet.InputRanage_TW(CInt(IndataConfig(i)))
                        Else
                            tempstring = GetName(i) + "=" + ParaSet.InputRanage_E(CInt(IndataConfig(i)))
                        End If
                    Case 507, 522, 537, 552, 567, 582, 597
                        If InitValue(1) = 0 Then
                            tempstring = GetName(i) + "=" + ParaSet.Action_C(CInt(IndataConfig(i)))

                        ElseIf InitValue(1) = 2 Then
                            tempstring = GetName(i) + "=" + ParaSet.Action_TW(CInt(IndataConfig(i)))
                        Else
                            tempstring = GetName(i) + "=" + ParaSet.Action_E(CInt(IndataConfig(i)))
                        End If
                    ' These are the unprinted offsets 4 to 14 of each of the seven blocks. They
                    ' have the same effect as Case Else.
                    Case 508, 509, 510, 511, 512, 513, 514, 515, 516, 517, 518, 523, 524, 525, 526, 527, 528, 529, 530, 531, 532, 533, 538, 539, _
                        540, 541, 542, 543, 544, 545, 546, 547, 548, 553, 554, 555, 556, 557, 558, 559, 560, 561, 562, 563, 568, 569, 570, 571, 572, 573, 574, 575, 576, 577, 578, _
                        583, 584, 585, 586, 587, 588, 589, 590, 591, 592, 593
                        Continue For
                    Case Else
                        Continue For
                End Select
                addr = addr + 1
                printString(addr) = tempstring
                Continue For
            Next

            addr = addr + 1
            printString(addr) = ""
            addr = addr + 1
            If InitValue(1) = 0 Then
                printString(addr) = "------------继电器输出口设置------------"
            ElseIf InitValue(1) = 2 Then
                printString(addr) = "------------繼電器輸出口設置------------"
            Else
                printString(addr) = "------------Relay Outputs------------"
            End If
            ' Relay settings come in pairs. Indices 684 to 699 form eight pairs: the even index is
            ' looked up in OutputAv and the odd index in ConfigControl's output tables. Indices
            ' 734 to 769 form eighteen pairs: the even index is looked up in Av and the odd index
            ' in the output tables. For example, 692 and 693 give one relay's active type and
            ' function. Indices 700 to 733 and 770 to 869 produce nothing.
            For i = 684 To 869
                Select Case i
                    Case 684, 686, 688, 690, 692, 694, 696, 698
                        If InitValue(1) = 0 Then
                            tempstring = GetName(i) + "=" + ParaSet.OutputAv_C(CInt(IndataConfig(i)))

                        ElseIf InitValue(1) = 2 Then
                            tempstring = GetName(i) + "=" + ParaSet.OutputAv_TW(CInt(IndataConfig(i)))
                        Else
                            tempstring = GetName(i) + "=" + ParaSet.OutputAv_E(CInt(IndataConfig(i)))
                        End If
                    Case 685, 687, 689, 691, 693, 695, 697, 699, 735, 737, 739, 741, 743, 745, 747, 749, 751, 753, 755, 757, 759, 761, 763, 765, 767, 769
                        If InitValue(1) = 0 Then
                            ' The stored value is the output code, so it must lie within the
                            ' bounds of ConfigControl's output table for the lookup to succeed.
                            tempstring = GetName(i) + "=" + ConfigControl.Output_C(CInt(IndataConfig(i)))

                        ElseIf InitValue(1) = 2 Then
                            tempstring = GetName(i) + "=" + ConfigControl.Output_TW(CInt(IndataConfig(i)))
                        Else
                            tempstring = GetName(i) + "=" + ConfigControl.Output_E(CInt(IndataConfig(i)))
                        End If
                    Case 734, 736, 738, 740, 742, 744, 746, 748, 750, 752, 754, 756, 758, 760, 762, 764, 766, 768

                        If InitValue(1) = 0 Then
                            tempstring = GetName(i) + "=" + ParaSet.Av_C(CInt(IndataConfig(i)))
                        ElseIf InitValue(1) = 2 Then
                            tempstring = GetName(i) + "=" + ParaSet.Av_TW(CInt(IndataConfig(i)))
                        Else
                            tempstring = GetName(i) + "=" + ParaSet.Av_E(CInt(IndataConfig(i)))
                        End If

                    Case 700, 701, 702, 703, 704, 705, 706, 707, 708, 709, 710, 711, 712, 713, 714, 715, 716, 717, 718, 719, 720, 721, 722, 723, 724, 725, 726, 727, 728, 729, 730, 731, 732, 733
                        Continue For
                    Case Else
                        Continue For
                End Select
                addr = addr + 1
                printString(addr) = tempstring
            Next

            addr = addr + 1
            printString(addr) = ""
            addr = addr + 1
            If InitValue(1) = 0 Then
                printString(addr) = "------------模块配置------------"
            ElseIf InitValue(1) = 2 Then
                printString(addr) = "------------模塊配置------------"
            Else
                printString(addr) = "------------Module Settings------------"
            End If
            addr = addr + 1
            If InitValue(1) = 0 Then
                ' The value at 142 is used as an index into the ShangDianModule table. Indices
                ' 143, 145 and 151 below are printed as raw numbers.
                printString(addr) = GetName(142) + "=" + ParaSet.ShangDianModule_C(CInt(IndataConfig(142)))

            ElseIf InitValue(1) = 2 Then
                printString(addr) = GetName(142) + "=" + ParaSet.ShangDianModule_TW(CInt(IndataConfig(142)))
            Else
                printString(addr) = GetName(142) + "=" + ParaSet.ShangDianModule_E(CInt(IndataConfig(142)))
            End If

            addr = addr + 1
            printString(addr) = GetName(143) + "=" & IndataConfig(143)

            addr = addr + 1
            If InitValue(1) = 0 Then
                ' The stored value at 144 selects an entry in the Language table. The language of
                ' the printed text still follows InitValue(1), not this value.
                printString(addr) = GetName(144) + "=" + ParaSet.Language_C(CInt(IndataConfig(144)))

            ElseIf InitValue(1) = 2 Then
                printString(addr) = GetName(144) + "=" + ParaSet.Language_TW(CInt(IndataConfig(144)))
            Else
                printString(addr) = GetName(144) + "=" + ParaSet.Language_E(CInt(IndataConfig(144)))
            End If

            addr = addr + 1
            printString(addr) = GetName(145) + "=" & IndataConfig(145)

            addr = addr + 1
            printString(addr) = GetName(151) + "=" & IndataConfig(151)

            addr = addr + 1
            printString(addr) = ""
            addr = addr + 1
            If InitValue(1) = 0 Then
                printString(addr) = "------------同步设置------------"
            ElseIf InitValue(1) = 2 Then
                printString(addr) = "------------同步設置------------"
            Else
                printString(addr) = "------------Sync------------"
            End If

            addr = addr + 1
            ' Sync settings are printed raw. The units are added to the labels instead: 960 and
            ' 961 are in 0.1 Hz steps and 1002 is in 0.1 s steps.
            printString(addr) = GetName(958) + "=" & IndataConfig(958)

            addr = addr + 1
            printString(addr) = GetName(959) + "=" & IndataConfig(959)

            addr = addr + 1
            printString(addr) = GetName(960) + "(0.1Hz)=" & IndataConfig(960)

            addr = addr + 1
            printString(addr) = GetName(961) + "(0.1Hz)=" & IndataConfig(961)

            addr = addr + 1
            printString(addr) = GetName(962) + "=" & IndataConfig(962)

            addr = addr + 1
            printString(addr) = GetName(1002) + "(0.1s)=" & IndataConfig(1002)

            If InitValue(1) = 0 Then
                addr = addr + 1
                printString(addr) = GetName(1003) + "=" + ParaSet.Action_C(CInt(IndataConfig(1003)))
            ElseIf InitValue(1) = 2 Then
                addr = addr + 1
                printString(addr) = GetName(1003) + "=" + ParaSet.Action_TW(CInt(IndataConfig(1003)))
            Else
                addr = addr + 1
                printString(addr) = GetName(1003) + "=" + ParaSet.Action_E(CInt(IndataConfig(1003)))
            End If

            addr = addr + 1
            printString(addr) = GetName(1007) + "=" & IndataConfig(1007)

            addr = addr + 1
            ' MSCBaudRate has a single table for every language, so this line needs no language
            ' branch.
            printString(addr) = GetName(1016) + "=" + ParaSet.MSCBaudRate(CInt(IndataConfig(1016)))

            ' Index 1008 maps 0, 1 and 2 to none, warning and trip. Any other value advances addr
            ' but leaves the slot Nothing, so no line is written for this setting.
            If InitValue(1) = 0 Then
                addr = addr + 1
                Select Case IndataConfig(1008)
                    Case 0
                        printString(addr) = GetName(1008) + "=无"
                    Case 1
                        printString(addr) = GetName(1008) + "=警告"
                    Case 2
                        printString(addr) = GetName(1008) + "=跳闸"
                End Select
            ElseIf InitValue(1) = 2 Then
                addr = addr + 1
                Select Case IndataConfig(1008)
                    Case 0
                        printString(addr) = GetName(1008) + "=無"
                    Case 1
                        printString(addr) = GetName(1008) + "=警告"
                    Case 2
                        printString(addr) = GetName(1008) + "=跳閘"
                End Select
            Else
                addr = addr + 1
                Select Case IndataConfig(1008)
                    Case 0
                        printString(addr) = GetName(1008) + "=None"
                    Case 1
                        printString(addr) = GetName(1008) + "=Warn"
                    Case 2
                        printString(addr) = GetName(1008) + "=Trip"
                End Select
            End If

            addr = addr + 1
            printString(addr) = ""
            addr = addr + 1
            If InitValue(1) = 0 Then
                printString(addr) = "------------同步校准------------"
            ElseIf InitValue(1) = 2 Then
                printString(addr) = "------------同步校準------------"
            Else
                printString(addr) = "------------Sync Calibration------------"
            End If

            addr = addr + 1
            printString(addr) = GetName(1017) + "=" & IndataConfig(1017)

            addr = addr + 1
            ' The label for 963 carries the unit "(0.10Hz)". The four values after it have "%"
            ' appended after the number.
            printString(addr) = GetName(963) + "(0.10Hz)=" & IndataConfig(963)

            addr = addr + 1
            printString(addr) = GetName(976) + "=" & IndataConfig(976) & "%"

            addr = addr + 1
            printString(addr) = GetName(977) + "=" & IndataConfig(977) & "%"

            addr = addr + 1
            printString(addr) = GetName(968) + "=" & IndataConfig(968) & "%"

            addr = addr + 1
            printString(addr) = GetName(969) + "=" & IndataConfig(969) & "%"

            ' Writes every filled slot in order. Gaps left as Nothing are skipped, so the file
            ' holds exactly the lines built above.
            For i = 0 To printString.GetUpperBound(0)
                If printString(i) Is Nothing Then Continue For

                ' Print adds no line end of its own, so CrLf is appended to each entry to put it
                ' on its own line. Only slot 500, the final array position, is written without
                ' one.
                If i = printString.GetUpperBound(0) Then
                    Print(fp, printString(i))
                Else
                    Print(fp, printString(i) + ControlChars.CrLf)
                End If
            Next
            ' Closed before the preview so that pd_BeginPrint can reopen the same path for
            ' reading.
            FileClose(fp)
        Catch ex As Exception
            ' fp is nonzero once FreeFile has run, so a failure after that point closes the file
            ' number before the error message is shown.
            If fp > 0 Then FileClose(fp)
            MsgBox(Common.Info(ParaSet.info_Text.打印发生错误))
            Exit Sub
        End Try
        Try
            ' Must be assigned before ShowDialog, because pd_PrintPage measures and draws with it
            ' while the preview renders.
            printFont = New Font("Arial", 10)
            ' A new document is created on each call, and its three handlers share the static
            ' reader and page counter.
            Dim pd As New System.Drawing.Printing.PrintDocument()
            AddHandler pd.BeginPrint, New System.Drawing.Printing.PrintEventHandler(AddressOf pd_BeginPrint)
            AddHandler pd.EndPrint, New System.Drawing.Printing.PrintEventHandler(AddressOf pd_EndPrint)
            AddHandler pd.PrintPage, New System.Drawing.Printing.PrintPageEventHandler(AddressOf pd_PrintPage)
            PrintPreviewDialog1.Document = pd
            ' Zoom 1 shows the preview at actual size, inside a maximized window.
            PrintPreviewDialog1.PrintPreviewControl.Zoom = 1
            PrintPreviewDialog1.WindowState = FormWindowState.Maximized
            ' Modal. Rendering the preview runs BeginPrint, then PrintPage for each page, then
            ' EndPrint. Printing from the dialog runs the same sequence again with
            ' PrintAction.PrintToPrinter, which reopens the file through pd_BeginPrint.
            PrintPreviewDialog1.ShowDialog()
            ' Runs after the dialog closes, once pd_EndPrint has already closed the reader from
            ' the last rendering.
            streamToPrint.Close()

        Catch ex As Exception
            ' The reader may still be Nothing if the failure happened before pd_BeginPrint ever
            ' ran, hence the check.
            If streamToPrint IsNot Nothing Then streamToPrint.Close()
            MsgBox(Common.Info(ParaSet.info_Text.打印发生错误))
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Returns the enabled text only for 1; 0 and every other value give the disabled text. The two
    ''' Chinese branches return identical strings because the words are written the same in both
    ''' scripts.
    ''' </summary>
    Public Shared Function EnableLanguage(ByVal tmpShort As UShort) As String
        If InitValue(1) = 0 Then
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
            If tmpShort = 1 Then
                Return "Enable"
            Else
                Return "Disable"
            End If
        End If
    End Function


    ''' <summary>
    ''' Draws one page: a title, a page number, then up to h_count lines from the reader. The first
    ''' half of those lines goes in a left column and the second half in a right column.
    ''' HasMorePages is set from whatever remains in the stream, so the framework calls this handler
    ''' again until the file is used up.
    ''' </summary>
    Private Shared Sub pd_PrintPage(ByVal sender As System.Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs)
        Dim h_count As Integer = 0
        Dim h_fontheight As Single
        Dim lineCount As Integer
        Dim lpp As Single
        Dim y As Single = 0
        Dim lineText As String

        h_count = 0
        lineCount = 0
        ' Text starts 50 units left of and above the margin corner; lpp is the left column's x and
        ' y is the top row's y.
        lpp = ev.MarginBounds.Left - 50
        y = ev.MarginBounds.Top - 50
        lineText = Nothing
        ' h_count is twice the number of font-height rows that fit in the margin height, plus 7,
        ' so each column gets one half. For example, a 900-unit margin height with 15-unit lines
        ' gives CInt(60) + 7 = 67 rows per column and h_count = 134 lines per page.
        h_count = 2 * (CInt(ev.MarginBounds.Height / printFont.GetHeight(ev.Graphics)) + 7)
        ' Incremented before drawing, so the first call prints page 1.
        PageNum += 1
        If InitValue(1) = 0 Then
            ' The title and page number use their own fonts at fixed y positions of 10 and 30,
            ' independent of the margins. Using disposes both fonts after the two draws.
            Using titleFont As New Font("Arial", 14.0F), pageFont As New Font("Arial", 10)
                ev.Graphics.DrawString("HGM9580模块配置清单", titleFont, Brushes.Black, lpp, 10.0F, New StringFormat())
                ev.Graphics.DrawString("第" + CStr(PageNum) + "页", pageFont, Brushes.Black, CSng(ev.MarginBounds.Width - 100), 30.0F, New StringFormat())
            End Using

            ' Stops at h_count lines or at end of file, whichever comes first; a Nothing from
            ' ReadLine means the file is exhausted.
            While lineCount < h_count
                lineText = streamToPrint.ReadLine()
                If lineText Is Nothing Then
                    Exit While
                End If
                If lineCount < (h_count / 2) Then
                    h_fontheight = y + (lineCount * (printFont.GetHeight(ev.Graphics)))
                    ev.Graphics.DrawString(lineText, printFont, Brushes.Black, lpp, h_fontheight, New StringFormat())
                Else
                    ' Lines in the second half restart at y and are shifted right: 400 units on
                    ' page 2 and 300 units on every other page.
                    If PageNum = 2 Then
                        ' Subtracting h_count / 2 makes the first right-column line start at the
                        ' top row again.
                        h_fontheight = y + (lineCount - (h_count / 2)) * (printFont.GetHeight(ev.Graphics))
                        ev.Graphics.DrawString(lineText, printFont, Brushes.Black, lpp + 400, h_fontheight, New StringFormat())
                    Else
                        h_fontheight = y + (lineCount - (h_count / 2)) * (printFont.GetHeight(ev.Graphics))
                        ev.Graphics.DrawString(lineText, printFont, Brushes.Black, lpp + 300, h_fontheight, New StringFormat())
                    End If
                End If
                lineCount += 1
            End While

        ElseIf InitValue(1) = 2 Then
            ' Traditional Chinese branch with the same layout and offsets as the Simplified
            ' branch; only the title and page texts differ.
            Using titleFont As New Font("Arial", 14.0F), pageFont As New Font("Arial", 10)
                ev.Graphics.DrawString("HGM9580模塊配置清單", titleFont, Brushes.Black, lpp, 10.0F, New StringFormat())
                ev.Graphics.DrawString("第" + CStr(PageNum) + "頁", pageFont, Brushes.Black, CSng(ev.MarginBounds.Width - 100), 30.0F, New StringFormat())
            End Using
            While lineCount < h_count
                lineText = streamToPrint.ReadLine()
                If lineText Is Nothing Then
                    Exit While
                End If
                If lineCount < (h_count / 2) Then
                    h_fontheight = y + (lineCount * (printFont.GetHeight(ev.Graphics)))
                    ev.Graphics.DrawString(lineText, printFont, Brushes.Black, lpp, h_fontheight, New StringFormat())
                Else
                    If PageNum = 2 Then
                        h_fontheight = y + (lineCount - (h_count / 2)) * (printFont.GetHeight(ev.Graphics))
                        ev.Graphics.DrawString(lineText, printFont, Brushes.Black, lpp + 400, h_fontheight, New StringFormat())
                    Else
                        h_fontheight = y + (lineCount - (h_count / 2)) * (printFont.GetHeight(ev.Graphics))
                        ev.Graphics.DrawString(lineText, printFont, Brushes.Black, lpp + 300, h_fontheight, New StringFormat())
                    End If
                End If
                lineCount += 1
            End While
        Else
            ' English branch. The right column is offset 480 units on page 2 and 300 units on
            ' other pages.
            Using titleFont As New Font("Arial", 14.0F), pageFont As New Font("Arial", 10)
                ev.Graphics.DrawString("HGM9580 Configuration", titleFont, Brushes.Black, lpp, 10.0F, New StringFormat())
                ev.Graphics.DrawString("Page " + CStr(PageNum), pageFont, Brushes.Black, CSng(ev.MarginBounds.Width - 100), 30.0F, New StringFormat())
            End Using
            While lineCount < h_count
                lineText = streamToPrint.ReadLine()
                If lineText Is Nothing Then
                    Exit While
                End If
                If lineCount < (h_count / 2) Then
                    h_fontheight = y + (lineCount * (printFont.GetHeight(ev.Graphics)))
                    ev.Graphics.DrawString(lineText, printFont, Brushes.Black, lpp, h_fontheight, New StringFormat())
                Else
                    If PageNum = 2 Then
                        h_fontheight = y + (lineCount - (h_count / 2)) * (printFont.GetHeight(ev.Graphics))
                        ev.Graphics.DrawString(lineText, printFont, Brushes.Black, lpp + 480, h_fontheight, New StringFormat())
                    Else
                        h_fontheight = y + (lineCount - (h_count / 2)) * (printFont.GetHeight(ev.Graphics))
                        ev.Graphics.DrawString(lineText, printFont, Brushes.Black, lpp + 300, h_fontheight, New StringFormat())
                    End If
                End If
                lineCount += 1
            End While
        End If
        ' If the last line was read exactly at the page limit, EndOfStream is already true, so no
        ' empty extra page is requested.
        If (Not streamToPrint.EndOfStream) Then
            ev.HasMorePages = True
        Else
            ev.HasMorePages = False
        End If
    End Sub
    ''' <summary>
    ''' Runs at the start of every rendering, both preview and printer, so each pass restarts at
    ''' page 0 and at the top of the file.
    ''' </summary>
    Private Shared Sub pd_BeginPrint(ByVal sender As System.Object, ByVal ev As System.Drawing.Printing.PrintEventArgs)
        PageNum = 0
        If InitValue(1) = 0 Then
            ' The decoding follows InitValue(1): GB2312 for Simplified and Big5 for Traditional.
            ' With no encoding given, StreamReader reads UTF-8 and detects a byte-order mark.
            streamToPrint = New System.IO.StreamReader(Application.StartupPath + "\PrintConfigHGM7XXXTemp.hgm", System.Text.Encoding.GetEncoding("GB2312"))
        ElseIf InitValue(1) = 2 Then
            streamToPrint = New System.IO.StreamReader(Application.StartupPath + "\PrintConfigHGM7XXXTemp.hgm", System.Text.Encoding.GetEncoding("big5"))
        Else
            streamToPrint = New System.IO.StreamReader(Application.StartupPath + "\PrintConfigHGM7XXXTemp.hgm")
        End If
    End Sub
    ''' <summary>
    ''' Closes the reader at the end of each rendering pass; the next pass gets a fresh one from
    ''' pd_BeginPrint.
    ''' </summary>
    Private Shared Sub pd_EndPrint(ByVal sender As System.Object, ByVal ev As System.Drawing.Printing.PrintEventArgs)
        streamToPrint.Close()
        ' The completion message appears only for real printer output that was not cancelled;
        ' preview renderings skip it.
        If ev.PrintAction = Printing.PrintAction.PrintToPrinter Then
            If (Not ev.Cancel) Then
                MsgBox(Common.Info(ParaSet.info_Text.打印完毕), MsgBoxStyle.Information, Common.Info(ParaSet.info_Text.提示))
            End If
        End If
    End Sub
End Class
