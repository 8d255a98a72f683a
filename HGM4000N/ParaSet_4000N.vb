''' <summary>
''' Holds the display text for a controller's configuration and status screens as parallel string
''' tables, one array per language in each group: a _C array in simplified Chinese, a _TW array in
''' traditional Chinese and an _E array in English. Within a group, the three arrays line up
''' position by position, so one integer index means the same thing in any language. Many labels
''' begin with a two-digit prefix equal to their own index, which ties each label to the code it
''' shows. The two enums name indexes into the FlexSensorStr and info_Text arrays. The module has
''' only initialized public fields and no methods, so no call order matters, but a change to one
''' language's array must be made at the same position in the other two.
''' </summary>
Module ParaSet_4000N
    ''' <summary>
    ''' Values 0 to 11 equal the positions in FlexSensorStr_C, FlexSensorStr_TW and FlexSensorStr_E,
    ''' and each name is the simplified text at its position. Values 0 to 5 are shutdown conditions,
    ''' and 6 to 11 are the matching warnings in the same order, so adding 6 turns a shutdown into
    ''' its warning: 高温2停机 = 3 becomes 高温2警告 = 9. A new member needs a string at the same position
    ''' in all three arrays, and the offset of 6 only holds while both halves stay the same size.
    ''' </summary>
    Public Enum EnumFlexSensorStr As Integer
        温度传感器2开路停机 = 0
        压力传感器2开路停机 = 1
        冷却液位开路停机 = 2
        高温2停机 = 3
        低压力2停机 = 4
        低冷却液位停机 = 5
        温度传感器2开路警告 = 6
        压力传感器2开路警告 = 7
        冷却液位开路警告 = 8
        高温2警告 = 9
        低压力2警告 = 10
        低冷却液位警告 = 11
    End Enum

    ''' <summary>
    ''' Each value indexes info_Text_C, info_Text_TW and info_Text_E, which hold 76 entries each, 0
    ''' to 75. A new message is appended here with the next value and added at that same position in
    ''' all three arrays. Inserting one in the middle would shift every later message. Where a name
    ''' and its text differ, the array entry is the text that exists.
    ''' </summary>
    Public Enum info_Text As Integer
        通讯失败 = 0
        读取数据失败 = 1
        写入数据失败 = 2
        文件类型错误 = 3
        打开文件时出错 = 4
        提示 = 5
        警告 = 6
        错误 = 7
        读取配置完成 = 8
        模块配置写入完成 = 9
        未连接 = 10
        已连接 = 11
        清除历史记录提示 = 12
        字符不存在_请选用其它字符 = 13
        误差太大_不能写入 = 14
        警告报警 = 15
        停机报警 = 16
        跳闸报警 = 17
        关于 = 18
        同样的设置已经存在输入口 = 19
        确认将配置写入模块_非专业人员请勿操作 = 20
        清除历史记录失败 = 21
        清除历史记录成功 = 22
        读取配置数据错误 = 23
        初始化配置文件不存在_请与厂家联系 = 24
        修改 = 25
        的默认配置后再重新起动 = 26
        初始化错误 = 27
        保存 = 28
        文件保存成功 = 29
        文件不存在 = 30
        缺少字库文件_请与厂家联系 = 31
        保存历史记录成功 = 32
        没有要保存的内容 = 33
        新建 = 34
        密码输入不一致 = 35
        密码错误或无权操作 = 36
        跳闸不停机 = 37
        字库不正确_请与厂家联系 = 38
        确定要取消 = 39
        读历史记录成功 = 40
        读历史记录失败 = 41
        开停机事件 = 42
        停机报警事件 = 43
        跳闸停机报警 = 44
        网络检测失败 = 45
        跳闸不停机报警 = 46
        输入显示内容 = 47
        输入站点信息 = 48
        退出 = 49
        输入传感器名称 = 50
        是否打开此应用程序 = 51
        打印完毕 = 52
        打印发生错误 = 53
        用户自定标签中存在以下新的字符_您可以通过USB连接后写入_或者您选择其它字符代替 = 54
        输入维护报警显示字符串 = 55
        输出口备注显示字符串 = 56
        请选择正确的控制器型号 = 57
        传感器公共端是否已接地 = 58
        文件错误请与厂家联系 = 59
        该型号控制器的测试软件尚未上传 = 60
        网络连接超时 = 61
        输入显示内容9560 = 62
        跳闸报警2 = 63
        模块状态事件 = 64
        输入控制器描述 = 65
        确定删除该曲线吗 = 66
        请输入曲线名称 = 67
        该点的坐标不能小于前一个坐标点 = 68
        确定删除吗 = 69
        只能通过USB连接后写入 = 70
        通讯已连接是否读取配置 = 71
        被其它机器锁定中_是否解锁 = 72
        读数据成功 = 73
        写数据成功 = 74
        请先读一次配置 = 75
    End Enum

    ''' <summary>
    ''' Index 0 is Stop, 1 is Manual and 2 is Auto. The same three modes appear in ShutDown3_C at
    ''' positions 3, 2 and 1, behind a test mode at 0, so a mode index for this array cannot be
    ''' reused there unchanged.
    ''' </summary>
    Public SDModule_C() As String = New String() {"停机模式", "手动模式", "自动模式"}
    ''' <summary>
    ''' Traditional-character form of the three modes, with Stop at 0 as in SDModule_C.
    ''' </summary>
    Public SDModule_TW() As String = New String() {"停機模式", "手動模式", "自動模式"}
    Public SDModule_E() As String = New String() {"Stop Mode", "Manual Mode", "Auto Mode"}

    ''' <summary>
    ''' Eight language names in a fixed order: 0 English, 1 Chinese, 2 Spanish, 3 Russian, 4
    ''' Turkish, 5 French, 6 Portuguese, 7 Polish. Reordering would change which language a stored
    ''' index names, so a new language belongs at position 8 in all three arrays.
    ''' </summary>
    Public Language_C() As String = New String() {"英文", "简体中文", "西班牙文", "俄文", "土耳其", "法语", "葡萄牙", "波兰语"}
    ''' <summary>
    ''' Same eight positions in traditional characters; entry 1 still names simplified Chinese, as
    ''' Language_C does.
    ''' </summary>
    Public Language_TW() As String = New String() {"英文", "簡體中文", "西班牙文", "俄文", "土耳其", "法語", "葡萄牙", "波蘭語"}
    ''' <summary>
    ''' English labels; index 1 reads just Chinese, while both Chinese arrays name simplified
    ''' Chinese at that position.
    ''' </summary>
    Public Language_E() As String = New String() {"English", "Chinese", "Spanish", "Russian", "Turkish", "French", "Portuguese", "Polish"}

    ''' <summary>
    ''' Wiring types by index: 0 three-phase four-wire, 1 two-phase three-wire, 2 single-phase
    ''' two-wire, 3 three-phase three-wire. The order does not follow the phase count, so the
    ''' position cannot be read as one: 3P3W is 3 while 3P4W is 0.
    ''' </summary>
    Public MainsType_C() As String = New String() {"三相四线(3P4W)", "二相三线(2P3W)", "单相二线(1P2W)", "三相三线(3P3W)"}
    ''' <summary>
    ''' Same four wiring types in traditional characters; the bracketed codes such as 3P4W stay the
    ''' same in every language.
    ''' </summary>
    Public MainsType_TW() As String = New String() {"三相四綫(3P4W)", "二相三綫(2P3W)", "單相二綫(1P2W)", "三相三綫(3P3W)"}
    ''' <summary>
    ''' English texts spell the bracketed code out in words, e.g. index 2 reads Single Phase,2
    ''' Wire(1P2W).
    ''' </summary>
    Public MainsType_E() As String = New String() {"3 Phase,4 Wire(3P4W)", "2 Phase,3 Wire(2P3W)", "Single Phase,2 Wire(1P2W)", "3 Phase,3 Wire(3P3W)"}

    ''' <summary>
    ''' Two choices. Entry 0 is left untranslated in all three arrays, and entry 1 means display
    ''' only.
    ''' </summary>
    Public MainsOption_C() As String = New String() {"AMF", "仅显示"}
    Public MainsOption_TW() As String = New String() {"AMF", "僅顯示"}
    Public MainsOption_E() As String = New String() {"AMF", "Display only"}

    ''' <summary>
    ''' 0 means check and 1 means no check, the reverse of a true-means-on reading, so treating the
    ''' index as a Boolean switch would invert its meaning.
    ''' </summary>
    Public GensOption_C() As String = New String() {"检测", "不检测"}
    Public GensOption_TW() As String = New String() {"檢測", "不檢測"}
    Public GensOption_E() As String = New String() {"Check", "No Check"}

    ''' <summary>
    ''' 0 is a fixed (definite) time delay and 1 an inverse-time delay; only the English array
    ''' writes the inverse-time name out in full in brackets.
    ''' </summary>
    Public DelayType_C() As String = New String() {"定时限延时", "反时限延时"}
    Public DelayType_TW() As String = New String() {"定時限延時", "反時限延時"}
    Public DelayType_E() As String = New String() {"Definite Time", "IDMT(Inverse Definite Minimum Time)"}

    ''' <summary>
    ''' Forty engine types, 00 to 39, each label starting with its own index in two digits, so the
    ''' label at index 19 starts with 19. Positions 12, 13, 18, 23, 24, 28 to 31 and 33 are reserved
    ''' placeholders and must stay in place so that later codes keep their index. A new type goes at
    ''' 40 in all three arrays, with the prefix 40.
    ''' </summary>
    Public EngineType_C() As String = New String() {"00 普通机组", "01 通用J1939机组", "02 Cummins ISB", "03 Cummins-CM850", _
                                                        "04 Cummins-QSK - Modbus", "05 Cummins-QST - Modbus", "06 Cummins-QSX - Modbus", _
                                                        "07 Cummins-QSX15 - CM570", "08 Cummins-CM850 - PCC13XX", "09 Cummins-QSZ13", _
                                                        "10 Perkins", "11 Perkins-1100", "12 保留", _
                                                        "13 保留", "14 Volvo", "15 Volvo-EMS2", _
                                                        "16 Volvo-EMS2b", "17 VolvoEDC4", "18 保留", _
                                                        "19 EDC17", "20 Scania", "21 Scania-kw2000", _
                                                        "22 Scania-kw2k-coo", "23 保留", "24 保留", _
                                                        "25 John Deere", "26 mtu-ADEC", "27 mtu-ADEC-SAM", _
                                                        "28 保留", "29 保留", "30 保留", _
                                                        "31 保留", "32 BOSCH", "33 保留", _
                                                        "34 GTSC1", "35 MTSC1", "36 BOSCH_YUCHAI", "37 BOSCH_WeiChai", "38 New Wind", "39 NISSAN"}
    ''' <summary>
    ''' Same 40 positions as EngineType_C; only 00, 01 and the reserved entries carry Chinese text,
    ''' and the Latin product names are identical.
    ''' </summary>
    Public EngineType_TW() As String = New String() {"00 普通機組", "01 通用J1939機組", "02 Cummins ISB", "03 Cummins-CM850", _
                                                        "04 Cummins-QSK - Modbus", "05 Cummins-QST - Modbus", "06 Cummins-QSX - Modbus", _
                                                        "07 Cummins-QSX15 - CM570", "08 Cummins-CM850 - PCC13XX", "09 Cummins-QSZ13", _
                                                        "10 Perkins", "11 Perkins-1100", "12 保留", _
                                                        "13 保留", "14 Volvo", "15 Volvo-EMS2", _
                                                        "16 Volvo-EMS2b", "17 VolvoEDC4", "18 保留", _
                                                        "19 EDC17", "20 Scania", "21 Scania-kw2000", _
                                                        "22 Scania-kw2k-coo", "23 保留", "24 保留", _
                                                        "25 John Deere", "26 mtu-ADEC", "27 mtu-ADEC-SAM", _
                                                        "28 保留", "29 保留", "30 保留", _
                                                        "31 保留", "32 BOSCH", "33 保留", _
                                                        "34 GTSC1", "35 MTSC1", "36 BOSCH_YUCHAI", "37 BOSCH_WeiChai", "38 New Wind", "39 NISSAN"}
    ''' <summary>
    ''' English form of the 40 engine types. A few names differ from the Chinese arrays in spacing
    ''' around dashes, e.g. entry 04, but every index and prefix matches.
    ''' </summary>
    Public EngineType_E() As String = New String() {"00 Conventional Engine", "01 General J1939", "02 Cummins ISB", "03 Cummins-CM850", _
                                                        "04 Cummins-QSK-Modbus", "05 Cummins-QST-Modbus", "06 Cummins-QSX-Modbus", _
                                                        "07 Cummins QSX15-CM570", "08 Cummins-CM850-PCC13XX", "09 Cummins-QSZ13", _
                                                        "10 Perkins", "11 Perkins-1100", "12 Reserved", _
                                                        "13 Reserved", "14 Volvo", "15 Volvo-EMS2", _
                                                        "16 Volvo-EMS2b", "17 VolvoEDC4", "18 Reserved", _
                                                        "19 EDC17", "20 Scania", "21 Scania-kw2000", _
                                                        "22 Scania-kw2k-coo", "23 Reserved", "24 Reserved", _
                                                        "25 John Deere", "26 mtu-ADEC", "27 mtu-ADEC-SAM", _
                                                        "28 Reserved", "29 Reserved", "30 Reserved", _
                                                        "31 Reserved", "32 BOSCH", "33 Reserved", _
                                                        "34 GTSC1", "35 MTSC1", "36 BOSCH_YUCHAI", "37 BOSCH_WeiChai", "38 New Wind", "39 NISSAN"}

    ''' <summary>
    ''' Thirteen temperature sensor choices, each prefixed with its index. 00 disables the input, 01
    ''' selects a user-defined resistance curve, 02 to 08 name fixed sensor curves, 09 and 10 are
    ''' reserved, and 11 and 12 make the input digital, active low and active high in the Chinese
    ''' wording.
    ''' </summary>
    Public Temperature_C() As String = New String() {"00 不使用", "01 自定义电阻曲线", "02 VDO", "03 SGH", "04 SGD", _
                                                        "05 CURTIS", "06 DATCON", "07 VOLVO-EC", "08 SGX", "09 保留", "10 保留", _
                                                        "11 数字低输入有效", "12 数字高输入有效"}
    ''' <summary>
    ''' Traditional form with the same 13 positions and prefixes.
    ''' </summary>
    Public Temperature_TW() As String = New String() {"00 不使用", "01 自定義電阻曲綫", "02 VDO", "03 SGH", "04 SGD", _
                                                        "05 CURTIS", "06 DATCON", "07 VOLVO-EC", "08 SGX", "09 保留", "10 保留", _
                                                        "11 數字低輸入有效", "12 數字高輸入有效"}
    ''' <summary>
    ''' English form; entries 11 and 12 read Digital Closed and Digital Open for the active-low and
    ''' active-high digital inputs.
    ''' </summary>
    Public Temperature_E() As String = New String() {"00 Not Used", "01 User Configured(Resistance)", "02 VDO", "03 SGH", "04 SGD", _
                                                        "05 CURTIS", "06 DATCON", "07 VOLVO-EC", "08 SGX", "09 Reserved", "10 Reserved", _
                                                        "11 Digital Closed", "12 Digital Open"}

    ''' <summary>
    ''' Pressure sensor choices with the same 13 positions and layout as Temperature_C. Only 02 and
    ''' 06 add a 10Bar range to the sensor name, so a code means the same kind of choice in both
    ''' lists.
    ''' </summary>
    Public Pressure_C() As String = New String() {"00 不使用", "01 自定义电阻曲线", "02 VDO 10Bar", "03 SGH", "04 SGD", _
                                                        "05 CURTIS", "06 DATCON 10Bar", "07 VOLVO-EC", "08 SGX", "09 保留", "10 保留", _
                                                        "11 数字低输入有效", "12 数字高输入有效"}
    ''' <summary>
    ''' Traditional form with the same 13 positions.
    ''' </summary>
    Public Pressure_TW() As String = New String() {"00 不使用", "01 自定義電阻曲綫", "02 VDO 10Bar", "03 SGH", "04 SGD", _
                                                        "05 CURTIS", "06 DATCON 10Bar", "07 VOLVO-EC", "08 SGX", "09 保留", "10 保留", _
                                                        "11 數字低輸入有效", "12 數字高輸入有效"}
    ''' <summary>
    ''' English form; entries 11 and 12 are the digital uses, as in Temperature_E.
    ''' </summary>
    Public Pressure_E() As String = New String() {"00 Not Used", "01 User Configured(Resistance)", "02 VDO 10Bar", "03 SGH", "04 SGD", _
                                                        "05 CURTIS", "06 DATCON 10Bar", "07 VOLVO-EC", "08 SGX", "09 Reserved", "10 Reserved", _
                                                        "11 Digital Closed", "12 Digital Open"}

    ''' <summary>
    ''' Level sensor choices in eight positions, laid out differently from Temperature_C. A sensor
    ''' name found at 03 there sits at 02 here, and the digital inputs are 06 and 07 instead of 11
    ''' and 12, so a code must be read against the list for its own sensor kind.
    ''' </summary>
    Public Level_C() As String = New String() {"00 不使用", "01 自定义电阻曲线", "02 SGH", "03 SGD", _
                                                     "04 保留", "05 保留", "06 数字低输入有效", "07 数字高输入有效"}
    ''' <summary>
    ''' Traditional form with the same eight positions.
    ''' </summary>
    Public Level_TW() As String = New String() {"00 不使用", "01 自定義電阻曲綫", "02 SGH", "03 SGD", _
                                                     "04 保留", "05 保留", "06 數字低輸入有效", "07 數字高輸入有效"}
    ''' <summary>
    ''' English form; 06 and 07 are the digital uses here.
    ''' </summary>
    Public Level_E() As String = New String() {"00 Not Used", "01 User Configured(Resistance)", "02 SGH", "03 SGD", _
                                                     "04 Reserved", "05 Reserved", "06 Digital Closed", "07 Digital Open"}

    ''' <summary>
    ''' Two uses for this input: 0 keeps it as digital input 4, and 1 makes it a level sensor.
    ''' </summary>
    Public LevelInputType_C() As String = New String() {"开关量输入4配置", "液位传感器"}
    Public LevelInputType_TW() As String = New String() {"開關量輸入4配置", "液位傳感器"}
    Public LevelInputType_E() As String = New String() {"Digital Input 4 Set", "Fuel Level Sensor"}

    ''' <summary>
    ''' Four uses for this input, with 0 keeping it as digital input 5 and 1 to 3 naming the sensor
    ''' kinds: temperature, pressure and level.
    ''' </summary>
    Public SensorInputType_C() As String = New String() {"开关量输入5配置", "温度传感器", "压力传感器", "液位传感器"}
    Public SensorInputType_TW() As String = New String() {"開關量輸入5配置", "溫度傳感器", "壓力傳感器", "液位傳感器"}
    Public SensorInputType_E() As String = New String() {"Digital Input 5 Set", "Temperature Sensor", "Pressure Sensor", "Fuel Level Sensor"}

    ''' <summary>
    ''' Response by index: 0 only indicates, 1 warns, and 2 shuts down with an alarm. The scale
    ''' rises with the index.
    ''' </summary>
    Public Sensor_Action_C() As String = New String() {"指示", "警告", "报警停机"}
    Public Sensor_Action_TW() As String = New String() {"指示", "警告", "報警停機"}
    Public Sensor_Action_E() As String = New String() {"Indication", "Warn", "Shutdown"}

    ''' <summary>
    ''' 0 stops at once, and 1 stops only after a cooling run.
    ''' </summary>
    Public HighTempShutdown_Action_C() As String = New String() {"立即停机", "散热停机"}
    Public HighTempShutdown_Action_TW() As String = New String() {"立即停機", "散熱停機"}
    Public HighTempShutdown_Action_E() As String = New String() {"Immediate Stop", "Cooling Down"}

    ''' <summary>
    ''' Input polarity: 0 acts when the contact closes, and 1 when it opens.
    ''' </summary>
    Public InputAv_C() As String = New String() {"闭合有效", "断开有效"}
    Public InputAv_TW() As String = New String() {"閉合有效", "斷開有效"}
    Public InputAv_E() As String = New String() {"Close to Activate", "Open to Activate"}

    ''' <summary>
    ''' Functions for configurable inputs, 32 codes from 00 to 31, each prefixed with its index.
    ''' This list differs from Input_20_C only at 07, which is reserved here and a mains-closed
    ''' status input there, so every other code means the same in both lists. The reserved entries
    ''' 28 to 31 hold places and must stay.
    ''' </summary>
    Public Input_10_C() As String = New String() {"00 未使用", "01 温度高停机输入", "02 油压低停机输入", "03 外部警告输入", "04 紧急停机报警输入", _
                                                    "05 温度过高时散热停机", "06 发电合闸状态输入", "07 保留", "08 温度高停机禁止", "09 油压低停机禁止", _
                                                    "10 远端开机输入", "11 燃油位低警告输入", "12 冷却液位低警告输入", "13 燃油位低停机输入", "14 冷却液位低停机输入", _
                                                    "15 自动开机禁止", "16 远程控制模式输入", "17 充电器充电失败警告", "18 面板按键禁止", "19 手自动模式转换", _
                                                    "20 报警静音", "21 怠速输入", "22 升速脉冲输入", "23 降速脉冲输入", "24 回怠速脉冲输入", _
                                                    "25 60Hz选择", "26 外部报警停机输入", "27 仪表模式", "28 保留", "29 保留", _
                                                    "30 保留", "31 保留"}
    ''' <summary>
    ''' Traditional form of the 32 input functions, with 07 still reserved.
    ''' </summary>
    Public Input_10_TW() As String = New String() {"00 未使用", "01 溫度高停機輸入", "02 油壓低停機輸入", "03 外部警告輸入", "04 緊急停機報警輸入", _
                                                    "05 溫度過高時散熱停機", "06 發電合閘狀態輸入", "07 保留", "08 溫度高停機禁止", "09 油壓低停機禁止", _
                                                    "10 遠端開機輸入", "11 燃油位低警告輸入", "12 冷却液位低警告輸入", "13 燃油位低停機輸入", "14 冷却液位低停機輸入", _
                                                    "15 自動開機禁止", "16 遠程控制模式輸入", "17 充電器充電失敗警告", "18 面板按鍵禁止", "19 手自動模式轉換", _
                                                    "20 報警靜音", "21 怠速輸入", "22 升速脉衝輸入", "23 降速脉衝輸入", "24 回怠速脉衝輸入", _
                                                    "25 60Hz選擇", "26 外部報警停機輸入", "27 儀錶模式", "28 保留", "29 保留", _
                                                    "30 保留", "31 保留"}
    ''' <summary>
    ''' English form with the same 32 codes; 07 Reserved is the position that Input_20_E fills with
    ''' Mains Closed Auxiliary.
    ''' </summary>
    Public Input_10_E() As String = New String() {"00 Not Used", "01 High Temperature Shutdown", "02 Low Oil Pressure Shutdown", "03 Warn Input", "04 Emergency Stop", _
                                                  "05 WTH STOP by Cool", "06 Generator Closed Auxiliary", "07 Reserved", "08 Inhibit WTH STOP", "09 Inhibit OPL STOP", _
                                                  "10 Remote Start", "11 Fuel Level Warning", "12 Coolant Level Warning", "13 Fuel Level Shutdown", "14 Coolant Level Shutdown", _
                                                  "15 Inhibit Start Auto", "16 Remote Conrol", "17 Charge Alt Fail IN", "18 Panel Lock", "19 Manual/Auto Switch", _
                                                  "20 Alarm Mute", "21 Idle input", "22 Rise Speed Pulse", "23 Drop Speed Pulse", "24 Idle Pulse IN", _
                                                  "25 60Hz Select", "26 Shutdown input", "27 Instrument Mode", "28 Reserved", "29 Reserved", _
                                                  "30 Reserved", "31 Reserved"}

    ''' <summary>
    ''' Variant of Input_10_C that uses 07 for a mains-closed status input; the other 31 positions
    ''' match it one for one.
    ''' </summary>
    Public Input_20_C() As String = New String() {"00 未使用", "01 温度高停机输入", "02 油压低停机输入", "03 外部警告输入", "04 紧急停机报警输入", _
                                                    "05 温度过高时散热停机", "06 发电合闸状态输入", "07 市电合闸状态输入", "08 温度高停机禁止", "09 油压低停机禁止", _
                                                    "10 远端开机输入", "11 燃油位低警告输入", "12 冷却液位低警告输入", "13 燃油位低停机输入", "14 冷却液位低停机输入", _
                                                    "15 自动开机禁止", "16 远程控制模式输入", "17 充电器充电失败警告", "18 面板按键禁止", "19 手自动模式转换", _
                                                    "20 报警静音", "21 怠速输入", "22 升速脉冲输入", "23 降速脉冲输入", "24 回怠速脉冲输入", _
                                                    "25 60Hz选择", "26 外部报警停机输入", "27 仪表模式", "28 保留", "29 保留", _
                                                    "30 保留", "31 保留"}
    ''' <summary>
    ''' Traditional form of this variant, with 07 as the mains-closed status input.
    ''' </summary>
    Public Input_20_TW() As String = New String() {"00 未使用", "01 溫度高停機輸入", "02 油壓低停機輸入", "03 外部警告輸入", "04 緊急停機報警輸入", _
                                                    "05 溫度過高時散熱停機", "06 發電合閘狀態輸入", "07 市電合閘狀態輸入", "08 溫度高停機禁止", "09 油壓低停機禁止", _
                                                    "10 遠端開機輸入", "11 燃油位低警告輸入", "12 冷却液位低警告輸入", "13 燃油位低停機輸入", "14 冷却液位低停機輸入", _
                                                    "15 自動開機禁止", "16 遠程控制模式輸入", "17 充電器充電失敗警告", "18 面板按鍵禁止", "19 手自動模式轉換", _
                                                    "20 報警靜音", "21 怠速輸入", "22 升速脉衝輸入", "23 降速脉衝輸入", "24 回怠速脉衝輸入", _
                                                    "25 60Hz選擇", "26 外部報警停機輸入", "27 儀錶模式", "28 保留", "29 保留", _
                                                    "30 保留", "31 保留"}
    ''' <summary>
    ''' English form; 07 reads Mains Closed Auxiliary, and the rest match Input_10_E.
    ''' </summary>
    Public Input_20_E() As String = New String() {"00 Not Used", "01 High Temperature Shutdown", "02 Low Oil Pressure Shutdown", "03 Warn Input", "04 Emergency Stop", _
                                                  "05 WTH STOP by Cool", "06 Generator Closed Auxiliary", "07 Mains Closed Auxiliary", "08 Inhibit WTH STOP", "09 Inhibit OPL STOP", _
                                                  "10 Remote Start", "11 Fuel Level Warning", "12 Coolant Level Warning", "13 Fuel Level Shutdown", "14 Coolant Level Shutdown", _
                                                  "15 Inhibit Start Auto", "16 Remote Conrol", "17 Charge Alt Fail IN", "18 Panel Lock", "19 Manual/Auto Switch", _
                                                  "20 Alarm Mute", "21 Idle input", "22 Rise Speed Pulse", "23 Drop Speed Pulse", "24 Idle Pulse IN", _
                                                  "25 60Hz Select", "26 Shutdown input", "27 Instrument Mode", "28 Reserved", "29 Reserved", _
                                                  "30 Reserved", "31 Reserved"}

    ''' <summary>
    ''' Output functions from 00 to 31, each prefixed with its index. Position 06 is reserved here,
    ''' while Output_20_C uses it to close onto the mains; 21, 30 and 31 are reserved in both lists.
    ''' Removing a reserved entry would shift every later code.
    ''' </summary>
    Public Output_10_C() As String = New String() {"00 未使用", "01 公共报警输出", "02 得电停机控制", "03 怠速控制", "04 预热控制", _
                                                    "05 发电合闸", "06 保留", "07 分闸", "08 升速控制", "09 降速控制", _
                                                    "10 机组运行输出", "11 燃油泵控制", "12 高速控制", "13 系统在自动模式", "14 燃油继电器输出", _
                                                    "15 充磁输出", "16 冷却风机输出", "17 百叶窗控制", "18 停机报警输出", "19 音响报警", _
                                                    "20 冷却液加热控制", "21 保留", "22 起动输出", "23 ECU停机", "24 ECU电源", _
                                                    "25 ECU警告报警", "26 ECU停机报警", "27 ECU通信失败", "28 升速脉冲输出", "29 降速脉冲输出", _
                                                    "30 保留", "31 保留"}
    ''' <summary>
    ''' Traditional form of the same 32 outputs, with 06 still reserved.
    ''' </summary>
    Public Output_10_TW() As String = New String() {"00 未使用", "01 公共報警輸出", "02 得電停機控制", "03 怠速控制", "04 預熱控制", _
                                                    "05 發電合閘", "06 保留", "07 分閘", "08 升速控制", "09 降速控制", _
                                                    "10 機組運行輸出", "11 燃油泵控制", "12 高速控制", "13 系統在自動模式", "14 燃油繼電器輸出", _
                                                    "15 充磁輸出", "16 冷却風機輸出", "17 百葉窗控制", "18 停機報警輸出", "19 音響報警", _
                                                    "20 冷却液加熱控制", "21 保留", "22 起動輸出", "23 ECU停機", "24 ECU電源", _
                                                    "25 ECU警告報警", "26 ECU停機報警", "27 ECU通信失敗", "28 升速脈沖輸出", "29 降速脈沖輸出", _
                                                    "30 保留", "31 保留"}
    ''' <summary>
    ''' English form. Codes 28 and 29 read Speed Raise Relay and Speed Drop Relay here, while
    ''' Output_20_E says Pulse for the same two codes and the Chinese arrays of both lists call them
    ''' pulse outputs.
    ''' </summary>
    Public Output_10_E() As String = New String() {"00 Not Used", "01 Common Alarm", "02 Energise to Stop", "03 Idle Control", "04 Preheat Control", _
                                                   "05 Close Gen Output", "06 Reserved", "07 Open ATS", "08 Raise Speed Control", "09 Drop Speed Control", _
                                                   "10 Run Output", "11 Fuel Pump Control", "12 High Speed Control", "13 In Auto Mode", "14 Fuel Relay Output", _
                                                   "15 Excite Generator", "16 Cooler Output", "17 Louver Control", "18 Shutdown Alarm Output", "19 Audibel Alarm", _
                                                   "20 Heater Control", "21 Reserved", "22 Start Relay", "23 ECU Stop", "24 ECU Power", _
                                                   "25 ECU Warn", "26 ECU Shutdown", "27 ECU Com Fail", "28 Speed Raise Relay", "29 Speed Drop Relay", _
                                                   "30 Reserved", "31 Reserved"}

    ''' <summary>
    ''' Variant of Output_10_C that fills 06 with a mains close output; every other position holds
    ''' the same function.
    ''' </summary>
    Public Output_20_C() As String = New String() {"00 未使用", "01 公共报警输出", "02 得电停机控制", "03 怠速控制", "04 预热控制", _
                                                    "05 发电合闸", "06 市电合闸", "07 分闸", "08 升速控制", "09 降速控制", _
                                                    "10 机组运行输出", "11 燃油泵控制", "12 高速控制", "13 系统在自动模式", "14 燃油继电器输出", _
                                                    "15 充磁输出", "16 冷却风机输出", "17 百叶窗控制", "18 停机报警输出", "19 音响报警", _
                                                    "20 冷却液加热控制", "21 保留", "22 起动输出", "23 ECU停机", "24 ECU电源", _
                                                    "25 ECU警告报警", "26 ECU停机报警", "27 ECU通信失败", "28 升速脉冲输出", "29 降速脉冲输出", _
                                                    "30 保留", "31 保留"}
    ''' <summary>
    ''' Traditional form of this variant, with 06 as the mains close output.
    ''' </summary>
    Public Output_20_TW() As String = New String() {"00 未使用", "01 公共報警輸出", "02 得電停機控制", "03 怠速控制", "04 預熱控制", _
                                                    "05 發電合閘", "06 市電合閘", "07 分閘", "08 升速控制", "09 降速控制", _
                                                    "10 機組運行輸出", "11 燃油泵控制", "12 高速控制", "13 系統在自動模式", "14 燃油繼電器輸出", _
                                                    "15 充磁輸出", "16 冷却風機輸出", "17 百葉窗控制", "18 停機報警輸出", "19 音響報警", _
                                                    "20 冷却液加熱控制", "21 保留", "22 起動輸出", "23 ECU停機", "24 ECU電源", _
                                                    "25 ECU警告報警", "26 ECU停機報警", "27 ECU通信失敗", "28 升速脈沖輸出", "29 降速脈沖輸出", _
                                                    "30 保留", "31 保留"}
    ''' <summary>
    ''' English form; 06 reads Close Mains Output, and 28 and 29 use Pulse.
    ''' </summary>
    Public Output_20_E() As String = New String() {"00 Not Used", "01 Common Alarm", "02 Energise to Stop", "03 Idle Control", "04 Preheat Control", _
                                                   "05 Close Gen Output", "06 Close Mains Output", "07 Open ATS", "08 Raise Speed Control", "09 Drop Speed Control", _
                                                   "10 Run Output", "11 Fuel Pump Control", "12 High Speed Control", "13 In Auto Mode", "14 Fuel Relay Output", _
                                                   "15 Excite Generator", "16 Cooler Output", "17 Louver Control", "18 Shutdown Alarm Output", "19 Audibel Alarm", _
                                                   "20 Heater Control", "21 Reserved", "22 Start Relay", "23 ECU Stop", "24 ECU Power", _
                                                   "25 ECU Warn", "26 ECU Shutdown", "27 ECU Com Fail", "28 Speed Raise Pulse", "29 Speed Drop Pulse", _
                                                   "30 Reserved", "31 Reserved"}

    ''' <summary>
    ''' 0 runs without load and 1 runs on load, so the index reads directly as a load flag.
    ''' </summary>
    Public DaiZai_C() As String = New String() {"不带载", "带载"}
    Public DaiZai_TW() As String = New String() {"不帶載", "帶載"}
    Public DaiZai_E() As String = New String() {"Off Load", "On Load"}

    ''' <summary>
    ''' Repeat period: 0 monthly, 1 weekly, 2 daily. The order runs from the longest period to the
    ''' shortest.
    ''' </summary>
    Public Cycle_C() As String = New String() {"每月", "每周", "每天"}
    Public Cycle_TW() As String = New String() {"每月", "每周", "每天"}
    Public Cycle_E() As String = New String() {"Monthly", "Weekly", "Daily"}

    ''' <summary>
    ''' Days of the week from Sunday at 0 to Saturday at 6, the same numbering as System.DayOfWeek.
    ''' </summary>
    Public Week_C() As String = New String() {"星期日", "星期一", "星期二", "星期三", "星期四", "星期五", "星期六"}
    Public Week_TW() As String = New String() {"星期日", "星期一", "星期二", "星期三", "星期四", "星期五", "星期六"}
    Public Week_E() As String = New String() {"Sunday", "Monday", "Tuesday", "Wednesday", "Thursday", "Friday", "Saturday"}

    ''' <summary>
    ''' Days of the month 1 to 31 at positions 0 to 30, so day d sits at index d - 1: the 21st is
    ''' index 20. Index 31 is out of range.
    ''' </summary>
    Public Day_C() As String = New String() {"1号", "2号", "3号", "4号", "5号", "6号", "7号", "8号", "9号", "10号", _
                                             "11号", "12号", "13号", "14号", "15号", "16号", "17号", "18号", _
                                             "19号", "20号", "21号", "22号", "23号", "24号", "25号", "26号", _
                                             "27号", "28号", "29号", "30号", "31号"}
    ''' <summary>
    ''' Traditional form, with day d again at index d - 1.
    ''' </summary>
    Public Day_TW() As String = New String() {"1號", "2號", "3號", "4號", "5號", "6號", "7號", "8號", "9號", "10號", _
                                             "11號", "12號", "13號", "14號", "15號", "16號", "17號", "18號", _
                                             "19號", "20號", "21號", "22號", "23號", "24號", "25號", "26號", _
                                             "27號", "28號", "29號", "30號", "31號"}
    ''' <summary>
    ''' English ordinals. The 1st, 2nd, 3rd, 21st, 22nd, 23rd and 31st carry their own suffixes, so
    ''' the texts cannot be built by adding th to a number.
    ''' </summary>
    Public Day_E() As String = New String() {"1st", "2nd", "3rd", "4th", "5th", "6th", "7th", "8th", "9th", "10th", _
                                             "11th", "12th", "13th", "14th", "15th", "16th", "17th", "18th", _
                                             "19th", "20th", "21st", "22nd", "23rd", "24th", "25th", "26th", _
                                             "27th", "28th", "29th", "30th", "31st"}

    ''' <summary>
    ''' Months 1 to 12 at positions 0 to 11, so month m is index m - 1; the Chinese arrays just put
    ''' the number before 月.
    ''' </summary>
    Public Str_Month_C() As String = New String() {"1月", "2月", "3月", "4月", "5月", "6月", "7月", "8月", "9月", "10月", "11月", "12月"}
    ''' <summary>
    ''' English month names in the same 0 to 11 order. This group is declared in the order C, E, TW,
    ''' which has no effect on any index.
    ''' </summary>
    Public Str_Month_E() As String = New String() {"January", "February", "March", "April", "May", "June", _
                                                   "July", "August", "September", "October", "November", "December"}
    ''' <summary>
    ''' Traditional form; its texts are the same as those of Str_Month_C.
    ''' </summary>
    Public Str_Month_TW() As String = New String() {"1月", "2月", "3月", "4月", "5月", "6月", "7月", "8月", "9月", "10月", "11月", "12月"}

    ''' <summary>
    ''' 0 measures by running time, and 1 by calendar date.
    ''' </summary>
    Public TimeType_C() As String = New String() {"运行时间", "日期"}
    Public TimeType_E() As String = New String() {"Running Time", "Date"}
    Public TimeType_TW() As String = New String() {"運行時間", "日期"}
    ''' <summary>
    ''' Uses the same scale as Sensor_Action_C at 1 and 2, but index 0 turns the action off instead
    ''' of only indicating.
    ''' </summary>
    Public Maintenance_Action_C() As String = New String() {"无效", "警告", "报警停机"}
    Public Maintenance_Action_TW() As String = New String() {"無效", "警告", "報警停機"}
    Public Maintenance_Action_E() As String = New String() {"Not used", "Warn", "Shutdown"}

    Public info_Text_C() As String = _
         New String() {"通讯失败!", "读取数据失败!", "写入数据失败!", "文件类型错误!", "打开文件时出错!", "提示", "警告", "错误", _
        "读取配置完成!", "模块配置写入完成!", "通讯故障", "已连接", _
        "此次操作将会从模块中彻底删除所" & vbCrLf & "有的事件日志,你确信这样做吗?", "字符不存在,请选用其它字符!", "误差太大,不能写入!", _
        " 警 告 报 警 ", " 停 机 报 警 ", " 跳 闸 报 警 ", "关于", _
        "同样的设置已经存在输入口", "确认将配置写入模块?非专业人员请勿操作!", "清除历史记录失败", "清除历史记录成功", "读取配置数据错误", _
        "初始化配置文件不存在,请与厂家联系!", "修改", "的默认配置后再重新起动!", "初始化错误", "保存", "文件保存成功!", _
        "文件不存在", "缺少字库文件,请与厂家联系!", "保存历史记录成功", "没有要保存的内容", "此次操作将新建模块,你确信这样做吗?", _
        "密码输入不一致!", "密码错误,请重新输入!", "跳闸不停机", "字库不正确,请与厂家联系!", "确定要取消?", _
        "读历史记录成功", "读历史记录失败", "开停机事件", "停机报警", "跳闸停机报警", "网络检测失败!", _
        "跳闸不停机报警", "输入显示内容,如：温度高警告", "输入站点信息,如：北城区2号机组.", _
         "你确信退出iGMP6吗?", "输入传感器名称,如：温度传感器2", _
         "已经打开此程序!", "打印完毕!", "打印发生错误!", _
        "用户自定标签中存在以下新的字符,您可以通过USB连接后写入，或者您选择其它字符代替", _
        "输入显示内容,如：维护时间到", "输入输出备注,如：预热控制", _
         "请选择正确的控制器型号", "确定传感器公共端是否已接地!", "文件错误,请与厂家联系", _
         "该型号控制器的测试软件尚未上传,请通知厂商添加!", "网络连接超时!", "输入显示内容,如：母排合闸失败", "跳闸报警", "模块状态", "输入控制器描述", _
         "确定删除该曲线吗?", "请输入曲线名称", "该点的X坐标值不能小于前一个坐标点", "确定删除吗?", "图片只能通过USB连接后写入", _
         "通讯已连接，是否读取配置?", _
         "被其它机器锁定中,是否解锁?", "读数据成功!", "写数据成功!", "请先读一次配置!"}
    ''' <summary>
    ''' This array uses the same 76 positions as info_Text_C, in traditional characters. A change
    ''' there needs the same change here at the same index.
    ''' </summary>
    Public info_Text_TW() As String = New String() _
    {"通訊失敗!", "讀取數據失敗!", "寫入數據失敗!", "文件類型錯誤!", "打開文件時出錯!", "提示", "警告", "錯誤", _
    "讀取配置完成!", "模塊配置寫入完成!", "通訊故障", "已連接", _
    "此次操作將會從模塊中徹底删除所" & vbCrLf & "有的事件日志,你確信這樣做嗎?", "字符不存在,請選用其它字符!", "誤差太大,不能寫入!", _
    " 警 告 報 警 ", " 停 機 報 警 ", " 跳 閘 報 警 ", "關于", _
    "同樣的設置已經存在輸入口", "確認將配置寫入模塊?非專業人員請勿操作!", "清除歷史記錄失敗", "清除歷史記錄成功", "讀取配置數據錯誤", _
    "初始化配置文件不存在,請與廠家聯繫!", "修改", "的默認配置後再重新起動!", "初始化錯誤", "保存", "文件保存成功!", _
    "文件不存在", "缺少字庫文件,請與廠家聯繫!", "保存歷史記錄成功", "沒有要保存的內容", "此次操作將新建模塊,你確信這樣做嗎?", _
    "密碼輸入不一致!", "密碼錯誤,請重新輸入!", "跳閘不停機", "字庫不正確,請與廠家聯繫!", "確定要取消?", _
    "讀歷史記錄成功", "讀歷史記錄失敗", "開停機事件", "停機報警", "跳閘停機報警", "網絡檢測失敗!", _
    "跳閘不停機報警", "輸入顯示內容,如：溫度高警告", "輸入站點信息,如：北城區2號機組.", _
     "你確信退出iGMP6嗎?", "輸入傳感器名稱,如：溫度傳感器2", _
     "已經打開此程序!", "打印完畢!", "打印發生錯誤!", _
    "用戶自定標簽中存在以下新的字符,您可以通過USB連接後寫入，或者您選擇其它字符代替", _
    "輸入顯示內容,如：維護時間到", "輸入輸出備注,如：預熱控制", _
     "請選擇正確的控制器型號", "確定傳感器公共端是否已接地!", "文件錯誤,請聯繫廠家", _
     "該型號控制器的測試軟件尚未上傳,請通知廠商添加!", "網絡連接超時!", "輸入顯示內容,如：母排合閘失敗", "跳閘報警", "模塊狀態", "輸入控制器描述", _
          "確定刪除該曲綫嗎?", "請輸入曲綫名稱", "該點的X座標值不能小於前一個座標點", "確定刪除嗎?", "圖片只能通過USB連接後寫入", "通訊已連接，是否讀取配置?", _
          "被其它機器鎖定中,是否解鎖?", "讀數據成功!", "寫數據成功!", "請先讀一次配置!"}

    ''' <summary>
    ''' The English texts are longer, and entries 12, 20, 54 and 71 carry vbCrLf breaks, with entry
    ''' 12 split over three lines. Keep a break's place when rewording, and keep all 76 positions in
    ''' enum order.
    ''' </summary>
    Public info_Text_E() As String = New String() _
    {"The communication failure!", "Read data failure!", "The download data failure!", "Document type mistake!", _
     "An error occurs as the document is opened!", "Info", "Warn", "Error", _
     "Read configuration completed!", "Write configuration completed!", "COM Err", "COM OK", _
     "This time operation will from delete all " & vbCrLf & "clearance logs thoroughly in the module, " & vbCrLf & "do you make sure to do like this?", _
     "Character does not exist, please choose other characters!", "The error is too big so it can not write!", _
     " WARNING ", " SHUTDOWN ", " ELECTRICAL TRIP ", "About", _
     "The options of the same hases already exist to input.", _
     "Are you sure to write the configuration in the module? " & vbCrLf & "Please don't operate if you are unprofessional!", _
     "Clear eventLog failure!", "Clear eventLog complete!", "Read config data failure!", _
     "The config docunment doesn't exist,please contact the manufacturer!", "After Modify", "Default config restart!", "Initialize err", _
     "Save", "Save complete!", "The document doesn't exist", "The GB document doesn't exist,please contact the manufacturer!", _
     "Save eventLog complete", "Nothing to save!", "This operation will make new module,do you make sure to do like this?", _
     "Two input anticoincidence!", "The password wrong,please enter again!", "Trip not Stop", "The fonts err,please contact the manufacturer!", _
     "Are you make sure to cancel?", "Read event log complete!", "Read event log failure!", "Start Stop", "Shutdown", _
     "Trip and Stop", "Network detect is failed!", " ELECTRICAL TRIP NOT SHUTDOWN", "Enter remarks(e.g. High Temperature Warn).", _
     "Input description as:North Urban Area Generator Set Two.", "Do you make sure to exit the iGMP6?", "Enter the sensor name(e.g. Temperature Sensor 2).", _
     "A previous instance of this application is already opened!", "Print Success!", "Print Error!", _
     "User defined labels of the following new characters, you can write " & vbCrLf & "through USB connection, or you choose another character instead of.", _
     "Input display string as:Maintenance Time.", "Input output remark,as:Preheat", _
     "Please select the suitable model", "Ensure sensor COM was soundly grounded!", "File error,please contact the manufacturer", _
     "The module's test software has not been upload yet.", "Network Timeout", "Enter remarks(e.g. Bus Closed Failure).", _
     "Trip Alarm", "Module Status", "Input display string", "Confirmed to delete?", _
     "Please input curve name", "X coordinate value of the point is not less than the previous", "Confirmed to delete?", "Picture only can be written in via USB connection.", "Communication has been connected." & vbCrLf & "Read the configuration or not?", _
     "Locking by other devices,should unlock it?", "Read configuration completed!", "The data writes to complete!", "Read the configuration first!"}
    ''' <summary>
    ''' Nine start and stop events, including two stops, a manual one at 1 and an automatic one at
    ''' 2. The remote and scheduled starts come in pairs with the off-load start first: 3 and 4, and
    ''' 7 and 8. Index 5 is a simulated mains failure start and 6 a real one.
    ''' </summary>
    Public StartEvent_C() As String = New String() {"手动开机", "手动停机", "自动停机", "远端不带载开机", "远端带载开机", "模拟市电异常开机", "市电异常开机", "调度不带载开机", "调度带载开机"}
    Public StartEvent_TW() As String = New String() {"手動開機", "手動停機", "自動停機", "遠端不帶載開機", "遠端帶載開機", "模擬市電异常開機", "市電异常開機", "調度不帶載開機", "調度帶載開機"}
    Public StartEvent_E() As String = New String() {"Manual Start", "Manual Stop", "Auto Stop", "Remote Start Off Load", "Remote Start On Load", "Aux Mains Abnormal", "Mains Fail Start", "Scheduled Run OffLoad", "Scheduled Run On Load"}

    ''' <summary>
    ''' Twenty-five shutdown alarm texts in one list. ShutDown1_C holds positions 0 to 7 and
    ''' ShutDown2_C holds 8 to 15, in the same order. ShutDown3_C carries 16 to 19 after four mode
    ''' texts, and ShutDown4_C covers 20 to 24, partly in other Chinese wording.
    ''' </summary>
    Public EventShutDown_C() As String = New String() {"紧急停机报警", "超速报警停机", "欠速报警停机", "速度信号丢失报警停机", "发电过频报警停机", _
                                                 "发电欠频报警停机", "发电过压报警停机", "发电欠压报警停机", "发电过流报警停机 ", "起动失败报警停机", _
                                                "高温报警停机", "低油压报警停机", "无发电报警停机", "输入口报警停机", "低燃油位报警停机", _
                                                "低冷却液位报警停机", "温度传感器开路停机", "油压传感器开路停机", "燃油位传感器开路停机 ", "可编程传感器开路停机", _
                                                  "可编程传感器报警停机", "维护时间到报警停机", "过功率停机报警", "ECU停机报警", "ECU通信失败停机报警"}
    ''' <summary>
    ''' Traditional form with the same 25 positions.
    ''' </summary>
    Public EventShutDown_TW() As String = New String() {"緊急停機報警", "超速報警停機", "欠速報警停機", "速度信號丟失報警停機", "發電過頻報警停機", _
                                             "發電欠頻報警停機", "發電過壓報警停機", "發電欠壓報警停機", "發電過流報警停機 ", "起動失敗報警停機", _
                                            "高溫報警停機", "低油壓報警停機", "無發電報警停機", "輸入口報警停機", "低燃油位報警停機", _
                                            "低冷却液位報警停機", "溫度傳感器開路停機", "油壓傳感器開路停機", "燃油位傳感器開路停機 ", "可編程傳感器開路停機", _
                                    "可編程傳感器報警停機", "維護時間到報警停機", "過功率停機報警", "ECU停機報警", "ECU通信失敗停機報警"}
    ''' <summary>
    ''' English form of the 25 shutdown texts; positions 20 to 24 match ShutDown4_E entries 0 to 4
    ''' word for word.
    ''' </summary>
    Public EventShutDown_E() As String = New String() {"Emergency stop alarm", "Over speed alarm", "Under speed alarm", "Lost speed alarm", "Gens over freq alarm", _
                                                     "Gens under freq alarm", "Gens over volt alarm", "Gens under volt alarm", "Gens OverCur alarm", "Failed to start alarm", _
                                                    "High temp alarm", "Low pressure alarm", "No gens freq alarm", "Input shutdown alarm", "Fuel level alarm", _
                                                    "Coolant level alarm", "TempSensor open alarm", "Oil sensor open alarm", "Fuelsensor open alarm", "Confsensor open alarm", _
                                                       "Confsensor alarm", "MaintenanceTime Alarm", "Over Power shutdown", "ECU shutdown", "ECU com fail shutdown"}

    ''' <summary>
    ''' First eight shutdown texts, equal to EventShutDown_C 0 to 7: emergency stop, the speed
    ''' faults, then the frequency and voltage faults.
    ''' </summary>
    Public ShutDown1_C() As String = New String() {"紧急停机报警", "超速报警停机", "欠速报警停机", "速度信号丢失报警停机", "发电过频报警停机", _
                                                 "发电欠频报警停机", "发电过压报警停机", "发电欠压报警停机"}
    ''' <summary>
    ''' Traditional form, equal to EventShutDown_TW 0 to 7.
    ''' </summary>
    Public ShutDown1_TW() As String = New String() {"緊急停機報警", "超速報警停機", "欠速報警停機", "速度信號丟失報警停機", "發電過頻報警停機", _
                                             "發電欠頻報警停機", "發電過壓報警停機", "發電欠壓報警停機"}
    ''' <summary>
    ''' English form, equal to EventShutDown_E 0 to 7.
    ''' </summary>
    Public ShutDown1_E() As String = New String() {"Emergency stop alarm", "Over speed alarm", "Under speed alarm", "Lost speed alarm", "Gens over freq alarm", _
                                                    "Gens under freq alarm", "Gens over volt alarm", "Gens under volt alarm"}

    ''' <summary>
    ''' Next eight shutdown texts, equal to EventShutDown_C 8 to 15, from generator overcurrent to
    ''' low coolant level.
    ''' </summary>
    Public ShutDown2_C() As String = New String() {"发电过流报警停机 ", "起动失败报警停机", "高温报警停机", "低油压报警停机", "无发电报警停机", "输入口报警停机", "低燃油位报警停机", "低冷却液位报警停机"}
    ''' <summary>
    ''' Traditional form, equal to EventShutDown_TW 8 to 15.
    ''' </summary>
    Public ShutDown2_TW() As String = New String() {"發電過流報警停機 ", "起動失敗報警停機", "高溫報警停機", "低油壓報警停機", "無發電報警停機", "輸入口報警停機", "低燃油位報警停機", "低冷却液位報警停機"}
    ''' <summary>
    ''' English form, equal to EventShutDown_E 8 to 15.
    ''' </summary>
    Public ShutDown2_E() As String = New String() {"Gens OverCur alarm", "Failed to start alarm", "High temp alarm", "Low pressure alarm", "No gens freq alarm", "Input shutdown alarm", "Fuel level alarm", "Coolant level alarm"}

    ''' <summary>
    ''' Mixes four mode texts at 0 to 3 (test, auto, manual, stop) with the sensor open-circuit
    ''' shutdowns at 4 to 7. Entry k at 4 or above is EventShutDown_C entry k + 12: entry 5, the oil
    ''' pressure sensor, is EventShutDown_C 17.
    ''' </summary>
    Public ShutDown3_C() As String = New String() {"系统在测试模式", "系统在自动模式", "系统在手动模式", "系统在停机模式", "温度传感器开路停机", "油压传感器开路停机", "燃油位传感器开路停机 ", "可编程传感器开路停机"}
    Public ShutDown3_TW() As String = New String() {"系統在測試模式", "系統在自動模式", "系統在手動模式", "系統在停機模式", "溫度傳感器開路停機", "油壓傳感器開路停機", "燃油位傳感器開路停機", "可編程傳感器開路停機"}
    ''' <summary>
    ''' English form; the modes at 0 to 3 are in the reverse order of SDModule_E, apart from the
    ''' test mode at 0.
    ''' </summary>
    Public ShutDown3_E() As String = New String() {"Test Mode", "Auto Mode", "Manual Mode", "Stop Mode", "TempSensor open alarm", "Oil sensor open alarm", "Fuelsensor open alarm", "Confsensor open alarm"}

    ''' <summary>
    ''' Positions 0 to 4 hold the remaining shutdowns, and 5 to 7 are reserved. This keeps the
    ''' length at eight, like the other ShutDown arrays.
    ''' </summary>
    Public ShutDown4_C() As String = New String() {"可编程传感器停机", "维护时间到停机报警", "过功率停机报警", "ECU报警停机", "ECU失败停机", "保留", "保留", "保留"}
    Public ShutDown4_TW() As String = New String() {"可編程傳感器停機", "維護時間到停機報警", "過功率停機報警", "ECU報警停機", "ECU失敗停機", "保留", "保留", "保留"}
    ''' <summary>
    ''' English entries 0 to 4 equal EventShutDown_E 20 to 24.
    ''' </summary>
    Public ShutDown4_E() As String = New String() {"Confsensor alarm", "MaintenanceTime Alarm", "Over Power shutdown", "ECU shutdown", "ECU com fail shutdown", "Reserved", "Reserved", "Reserved"}

    ''' <summary>
    ''' Eight warnings: high temperature, low oil pressure, overcurrent, failure to stop, fuel
    ''' level, charge failure, and battery under and over voltage.
    ''' </summary>
    Public Alarm1_C() As String = New String() {"高温警告", "低油压警告", "发电过流警告", "停机失败警告", "燃油位低警告", "充电失败警告", "电池欠压警告", "电池过压警告"}
    Public Alarm1_TW() As String = New String() {"高溫警告", "低油壓警告", "發電過流警告", "停機失敗警告", "燃油位低警告", "充電失敗警告", "電池欠壓警告", "電池過壓警告"}
    Public Alarm1_E() As String = New String() {"High temp warn", "Low pressure warn", "Gens OverCur warn", "Failed to stop warn", "Fuel level warn", "Failed to charge warn", "Under battery warn", "Over battery warn"}

    ''' <summary>
    ''' Eight more warnings. Entries 3 to 6 are the warning forms of the open-circuit shutdowns at
    ''' ShutDown3_C 4 to 7, in the same order, and entry 7 is a high reading on the configurable
    ''' sensor.
    ''' </summary>
    Public Alarm2_C() As String = New String() {"输入口警告", "速度信号丢失警告", "低冷却液位警告", "温度传感器开路警告", "油压传感器开路警告", "燃油位传感器开路警告", "可编程传感器开路警告", "可编程传感器高警告"}
    Public Alarm2_TW() As String = New String() {"輸入口警告", "速度信號丟失警告", "低冷却液位警告", "溫度傳感器開路警告", "油壓傳感器開路警告", "燃油位傳感器開路警告", "可編程傳感器開路警告", "可編程傳感器高警告"}
    Public Alarm2_E() As String = New String() {"Input warn", "Lost speed warn", "Coolant level warn", "Temp sensor open warn", "Oil sensor open warn", "Fuel sensor open warn", "Conf.sensor open warn", "Conf.sensor high warn"}

    ''' <summary>
    ''' Despite the name, 0 to 6 are output states: the start relay, the fuel relay and flexible
    ''' outputs 1 to 5. Only entry 7 is a warning, for maintenance time.
    ''' </summary>
    Public Alarm3_C() As String = New String() {"起动继电器输出", "燃油继电器输出", "可编程输出口1", "可编程输出口2", "可编程输出口3", "可编程输出口4", "可编程输出口5", "维护时间到警告"}
    Public Alarm3_TW() As String = New String() {"起動繼電器輸出", "燃油繼電器輸出", "可編程輸出口1", "可編程輸出口2", "可編程輸出口3", "可編程輸出口4", "可編程輸出口5", "維護時間到警告"}
    Public Alarm3_E() As String = New String() {"Start Relay", "Fuel Relay", "Flexible Output 1", "Flexible Output 2", "Flexible Output 3", "Flexible Output 4", "Flexible Output 5", "Maintenance Time warn"}

    ''' <summary>
    ''' Mains states at 0 to 5, with failed and normal at 0 and 1 and the fault kinds after them
    ''' (over voltage, under voltage, phase loss, loss), then a charger failure warning at 6 and
    ''' over power at 7.
    ''' </summary>
    Public Alarm4_C() As String = New String() {"市电故障", "市电正常", "市电过压", "市电欠压", "市电缺相", "市电丢失", "充电器充电失败警告", "过功率警告"}
    Public Alarm4_TW() As String = New String() {"市電故障", "市電正常", "市電過壓", "市電欠壓", "市電缺相", "市電丟失", "充電器充電失敗警告", "過功率警告"}
    Public Alarm4_E() As String = New String() {"Mains Failed", "Mains Normal", "Mains Over Volt", "Mains Under Volt", "Mains Loss of Phase", "Mains Lost", "Failed to charge IN", "Over Power warn"}

    ''' <summary>
    ''' Generator normal at 0, its over and under voltage, over and under frequency and overcurrent
    ''' warnings at 1 to 5, the start-inhibit period at 6 and an ECU warning at 7.
    ''' </summary>
    Public Alarm5_C() As String = New String() {"发电正常", "发电过压警告", "发电欠压警告", "发电过频警告", "发电欠频警告", "发电过流警告", "定时不开机时间内", "ECU警告"}
    Public Alarm5_TW() As String = New String() {"發電正常", "發電過壓警告", "發電欠壓警告", "發電過頻警告", "發電欠頻警告", "發電過流警告", "定時不開機時間內", "ECU警告"}
    Public Alarm5_E() As String = New String() {"Generator OK", "Gens over volt warn", "Gens under volt warn", "Gens over freq warn", "Gens under freq warn", "Gens OverCur warn  ", "During Inhibit Start", "ECU Warn"}

    ''' <summary>
    ''' Fifteen engine states in start-run-stop order: rest at 0, preheat, fuel output, cranking and
    ''' crank rest, safety time, idle and warm-up, waiting for load, normal running at 9, then
    ''' cooling, idle, the energise-to-stop hold and waiting for the stop, with a failed stop at 14.
    ''' </summary>
    Public GensStatus_C() As String = New String() {"待机", "开机预热延时", "燃油输出延时", "正在起动", "起动间隔延时", "安全运行延时", "开机怠速延时", "开机暖机延时", "机组等待带载", "机组正常运行", "停机散热延时", "停机怠速延时", "得电停机延时", "等待机组停稳", "机组停机失败"}
    Public GensStatus_TW() As String = New String() {"待機", "開機預熱延時", "燃油輸出延時", "正在起動", "起動間隔延時", "安全運行延時", "開機怠速延時", "開機暖機延時", "機組等待帶載", "機組正常運行", "停機散熱延時", "停機怠速延時", "得電停機延時", "等待機組停穩", "機組停機失敗"}
    Public GensStatus_E() As String = New String() {"At Rest", "Preheat Time", "Fuel Output", "Cranking", "Crank Rest", "Safe Time", "Start Idle", "Start Warm Up", "Gens Waiting Load", "Gens Normal Running", "Cooling Time", "Stop Idle", "ETS Hold Time", "Wait Stop", "Failed to Stop"}

    ''' <summary>
    ''' 0 means no state and 1 switching; then closed and open come at 2 and 3 for the mains and at
    ''' 4 and 5 for the generator.
    ''' </summary>
    Public ATSStatus_C() As String = New String() {"无", "开关正在转换", "市电合闸", "市电分闸", "发电合闸", "发电分闸"}
    Public ATSStatus_TW() As String = New String() {"無", "開關正在轉換", "市電合閘", "市電分閘", "發電合閘", "發電分閘"}
    Public ATSStatus_E() As String = New String() {"None", "Switching", "Mains Closed", "Mains Open", "Gen Closed", "Gen Open"}

    ''' <summary>
    ''' 0 is start and 1 is stop.
    ''' </summary>
    Public RemoteStartStatus_C() As String = New String() {"开机", "停机"}
    Public RemoteStartStatus_TW() As String = New String() {"開機", "停機"}
    Public RemoteStartStatus_E() As String = New String() {"Start", "Stop"}

    ''' <summary>
    ''' 0 is normal and 1 abnormal; the traditional array reuses the same characters.
    ''' </summary>
    Public MainStatus_C() As String = New String() {"正常", "异常"}
    Public MainStatus_TW() As String = New String() {"正常", "异常"}
    Public MainStatus_E() As String = New String() {"Normal", "Abnormal"}

    ''' <summary>
    ''' Twelve texts in EnumFlexSensorStr order, so FlexSensorStr_C(EnumFlexSensorStr.高温2警告) is
    ''' entry 9. Only these simplified texts are identical to the enum names.
    ''' </summary>
    Public FlexSensorStr_C() As String = {"温度传感器2开路停机", "压力传感器2开路停机", "冷却液位开路停机", "高温2停机", _
                                         "低压力2停机", "低冷却液位停机", "温度传感器2开路警告", "压力传感器2开路警告", _
                                         "冷却液位开路警告", "高温2警告", "低压力2警告", "低冷却液位警告"}
    ''' <summary>
    ''' Traditional form with the same 12 positions.
    ''' </summary>
    Public FlexSensorStr_TW() As String = {"溫度傳感器2開路停機", "壓力傳感器2開路停機", "冷却液位開路停機", "高溫2停機", _
                                         "低壓力2停機", "低冷却液位停機", "溫度傳感器2開路警告", "壓力傳感器2開路警告", _
                                         "冷却液位開路警告", "高溫2警告", "低壓力2警告", "低冷却液位警告"}
    ''' <summary>
    ''' English form; entries 0 to 5 end in alarm and 6 to 11 in warn, matching the shutdown and
    ''' warning halves of the enum.
    ''' </summary>
    Public FlexSensorStr_E() As String = {"temp 2 open alarm", "pressure 2 open alarm", "Cool.level open alarm", "High temp 2 alarm", _
                                         "Low pressure 2 alarm", "Low Cool. level alarm", "temp 2 open warn", "pressure 2 open warn", _
                                         "Cool. level open warn", "High temp 2 warn", "Low pressure 2 warn", "Low CoolantLevel warn"}
End Module
