''' 参数设置: HGM9X00 / FPC2000 的提示信息与参数名称表(中文 _C, 繁体 _TW, 英文 _E).
''' The tables shared with the other families are the
''' same as in their ParaSet_* modules (info_Text keeps the common order, so entries 47, 48, 50
''' and 55 are the prompt texts the pages test for).
Public Module ParaSet

    ''' <summary>
    ''' The members have no explicit values, so each equals its zero-based position: 通讯失败 = 0 up to
    ''' 跳闸停机 = 84, 85 members. That number indexes info_Text_C, info_Text_TW and info_Text_E.
    ''' Inserting or removing a member shifts every later index, so all three arrays must change at
    ''' the same position. Member names only label positions. For example, 未连接 (10) selects 通讯故障 /
    ''' "COM Err", and 密码错误或无权操作 (36) selects a please-re-enter-password text.
    ''' </summary>
    Public Enum info_Text
        通讯失败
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
        主控
        公共安全跳闸停机报警
        公共安全跳闸报警
        公共闭锁报警
        市电状态
        显示
        是否设置成允许云平台打开iGMP6
        没有权限_请以管理员身份运行
        设置成功
        跳闸停机
    End Enum

    ''' <summary>
    ''' Points is an array reference inside a value type. Copying a Curve, such as DisCurve, copies
    ''' only the reference, so both copies edit the same points. A new Curve has Points = Nothing
    ''' until an array is assigned. info_Text entry 68 is the prompt that a point's X may not be
    ''' smaller than the previous point's.
    ''' </summary>
    Structure Curve
        '曲线点
        Public Points() As System.Drawing.Point
    End Structure

    '当前编辑的曲线
    Public DisCurve As Curve

    '报警动作
    Public Action_C() As String = {"警告", "报警停机", "无动作", "跳闸停机", "跳闸不停机"}
    ''' <summary>
    ''' Action_C, Action_TW and Action_E hold five labels in the same order, so one selected index
    ''' gives the matching text in each language. Every _C/_TW/_E triple in this module keeps its
    ''' entries position for position in the same way.
    ''' </summary>
    Public Action_TW() As String = {"警告", "報警停機", "無動作", "跳閘停機", "跳閘不停機"}
    Public Action_E() As String = {"Warning", "Shutdown", "None", "Trip and Stop", "Trip"}
    'HGM9560 报警动作
    Public Action_9560_C() As String = {"无动作", "警告", "跳闸", "跳闸停机"}
    ''' <summary>
    ''' The HGM9560 lists have four entries in a different order from Action_*, with no action
    ''' first, so an index from one list does not carry over to the other. For example, index 1 is
    ''' 警告 here but 报警停机 in Action_C.
    ''' </summary>
    Public Action_9560_TW() As String = {"無動作", "警告", "跳閘", "跳閘停機"}
    Public Action_9560_E() As String = {"None", "Warning", "Trip", "Trip and Stop"}
    '维护到期动作
    Public Action_WH_C() As String = {"警告", "报警停机", "无动作"}
    ''' <summary>
    ''' Action_WH repeats the first three Action_* entries in the same order, so indexes 0 to 2 name
    ''' the same action in both lists.
    ''' </summary>
    Public Action_WH_TW() As String = {"警告", "報警停機", "無動作"}
    Public Action_WH_E() As String = {"Warning", "Shutdown", "None"}
    '循环开\停机周期(HGM9300MPU)
    Public Cycle_9300MPU_C() As String = {"每月", "每周", "每天"}
    ''' <summary>
    ''' The traditional list uses the same characters as the simplified one. Cycle_C/TW/E further
    ''' down hold the same three entries as separate arrays, so changing one list does not change
    ''' the other.
    ''' </summary>
    Public Cycle_9300MPU_TW() As String = {"每月", "每周", "每天"}
    Public Cycle_9300MPU_E() As String = {"Monthly", "Weekly", "Daily"}
    '主路市电状态
    Public MainState_C() As String = {"市电正常", "市电正常延时", "市电异常", "市电异常延时"}
    ''' <summary>
    ''' Four mains states: indexes 0 and 2 are the normal and abnormal states, and 1 and 3 are their
    ''' delayed forms.
    ''' </summary>
    Public MainState_TW() As String = {"市電正常", "市電正常延時", "市電異常", "市電異常延時"}
    Public MainState_E() As String = {"Mains OK", "Normal Delay", "Mains Abnormal", "Abnormal Delay"}
    '延时类型
    Public DelayType_C() As String = {"定时限延时", "反时限延时"}
    ''' <summary>
    ''' Index 0 is definite-time delay and 1 is inverse-time; the English text spells out IDMT.
    ''' </summary>
    Public DelayType_TW() As String = {"定時限延時", "反時限延時"}
    Public DelayType_E() As String = {"Definite Time", "IDMT(Inverse Definite Minimum Time)"}
    '传感器类型
    Public SensorType_C() As String = {"不使用", "温度传感器", "压力传感器", "液位传感器"}
    ''' <summary>
    ''' Index 0 is the not-used entry, followed by temperature, pressure and level sensor at 1 to 3.
    ''' </summary>
    Public SensorType_TW() As String = {"不使用", "溫度傳感器", "壓力傳感器", "液位傳感器"}
    Public SensorType_E() As String = {"None", "Temperature Sensor", "Pressure Sensor", "Level Sensor"}
    '液位传感器曲线
    Public Percentage_C() As String = {"00 不使用", "01 自定义电阻曲线", "02 自定义4-20mA曲线", "03 自定义0-5V曲线", "04 SGD", "05 SGH", "06 保留", "07 保留", "08 保留", "09 保留", "10 保留", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留"}
    ''' <summary>
    ''' Each Percentage entry starts with its own index as a two-digit prefix, "00" to "15" for 16
    ''' entries, so the text at position n begins with n. Entries 06 to 15 are reserved placeholders
    ''' that keep the numbering aligned.
    ''' </summary>
    Public Percentage_TW() As String = {"00 不使用", "01 自定義電阻曲綫", "02 自定義4-20mA曲綫", "03 自定義0-5V曲綫", "04 SGD", "05 SGH", "06 保留", "07 保留", "08 保留", "09 保留", "10 保留", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留"}
    Public Percentage_E() As String = {"00 Not Used", "01 User Configured(Resistance)", "02 User Configured(4-20mA)", "03 User Configured(0-5V)", "04 SGD", "05 SGH", "06 Reserved", "07 Reserved", "08 Reserved", "09 Reserved", "10 Reserved", "11 Reserved", "12 Reserved", "13 Reserved", "14 Reserved", "15 Reserved"}
    Public AlarmAction_C() As String = {"跳闸停机", "辅助市电失败"}
    ''' <summary>
    ''' AlarmAction has two entries: index 0 is trip-and-stop and index 1 is auxiliary mains
    ''' failure.
    ''' </summary>
    Public AlarmAction_TW() As String = {"跳閘停機", "輔助市電失敗"}
    Public AlarmAction_E() As String = {"Trip and Stop", "Auxiliary mains fail"}
    ''' <summary>
    ''' The Chinese Av texts say the contact closes when invalid (0) or valid (1); the English ones
    ''' keep only Invalid/Valid.
    ''' </summary>
    Public Av_C() As String = {"无效时闭合", "有效时闭合"}
    Public Av_TW() As String = {"無效時閉合", "有效時閉合"}
    Public Av_E() As String = {"Invalid", "Valid"}
    ''' <summary>
    ''' Same three cycle entries, in the same order, as Cycle_9300MPU_*.
    ''' </summary>
    Public Cycle_C() As String = {"每月", "每周", "每天"}
    Public Cycle_TW() As String = {"每月", "每周", "每天"}
    Public Cycle_E() As String = {"Monthly", "Weekly", "Daily"}
    ''' <summary>
    ''' Index 0 is off load and 1 is on load.
    ''' </summary>
    Public DaiZai_C() As String = {"不带载", "带载"}
    Public DaiZai_TW() As String = {"不帶載", "帶載"}
    Public DaiZai_E() As String = {"Off Load", "On Load"}
    ''' <summary>
    ''' The 16 engine states are split over two source lines, but the continuation is part of the
    ''' same initializer. So index 8 is 准备带载 and index 15 is 停稳后延时, and valid indexes run from 0 to
    ''' 15.
    ''' </summary>
    Public EngState_C() As String = {"待机", "预热延时", "燃油输出", "起动延时", "起动间隔", "安全延时", "开机怠速", "高速暖机",
    "准备带载", "正常运行", "高速散热", "停机怠速", "得电停机", "等待停稳", "停机失败", "停稳后延时"}
    Public EngState_TW() As String = {"待機", "預熱延時", "燃油輸出", "起動延時", "起動間隔", "安全延時", "開機怠速", "高速暖機",
    "準備帶載", "正常運行", "高速散熱", "停機怠速", "得電停機", "等待停穩", "停機失敗", "停穩後延時"}
    Public EngState_E() As String = {"At Rest", "Pre-heating", "Fuel On", "Cranking", "Crank Rest", "Safety On", "Start Idle", "Warming Up",
    "Waiting for Load", "Normal Running", "Cooling Down", "Stop Idle", "ETS Hold", "Wait For Stop", "Failed To Stop", "After Stop"}
    ''' <summary>
    ''' The 40 entries are written four per line, and each is prefixed with its own index "00" to
    ''' "39", so the prefix always equals the array position. Reserved entries keep their slots so
    ''' that later numbers stay aligned. For example, "14" stays at index 14 after reserved 12 and
    ''' 13.
    ''' </summary>
    Public EngineType_C() As String = {"00 非电喷机组", "01 通用电喷机组", "02 Cummins ISB", "03 Cummins-CM850",
    "04 Cummins-QSK-Modbus", "05 Cummins-QST-Modbus", "06 Cummins-QSX-Modbus", "07 Cummins QSX15-CM570",
    "08 Cummins-CM850-PCC13X", "09 Cummins-QSZ13", "10 Perkins", "11 Perkins-1100",
    "12 保留", "13 保留", "14 Volvo", "15 Volvo-EMS2",
    "16 保留", "17 VolvoEDC4", "18 保留", "19 保留",
    "20 Scania", "21 Scania-kw2000", "22 Scania-kw2k-coo", "23 保留",
    "24 保留", "25 John Deere", "26 mtu-ADEC", "27 mtu-ADEC-SAM",
    "28 保留", "29 保留", "30 保留", "31 保留",
    "32 BOSCH", "33 Kingband", "34 GTSC1", "35 NTSC1",
    "36 YuChai", "37 WeiChai", "38 保留", "39 保留"}
    ''' <summary>
    ''' The traditional list keeps the same 40 positions and prefixes. Only the first two names and
    ''' the reserved markers differ from the simplified text.
    ''' </summary>
    Public EngineType_TW() As String = {"00 非電噴機組", "01 通用電噴機組", "02 Cummins ISB", "03 Cummins-CM850",
    "04 Cummins-QSK-Modbus", "05 Cummins-QST-Modbus", "06 Cummins-QSX-Modbus", "07 Cummins QSX15-CM570",
    "08 Cummins-CM850-PCC13X", "09 Cummins-QSZ13", "10 Perkins", "11 Perkins-1100",
    "12 保留", "13 保留", "14 Volvo", "15 Volvo-EMS2",
    "16 保留", "17 VolvoEDC4", "18 保留", "19 保留",
    "20 Scania", "21 Scania-kw2000", "22 Scania-kw2k-coo", "23 保留",
    "24 保留", "25 John Deere", "26 mtu-ADEC", "27 mtu-ADEC-SAM",
    "28 保留", "29 保留", "30 保留", "31 保留",
    "32 BOSCH", "33 Kingband", "34 GTSC1", "35 NTSC1",
    "36 YuChai", "37 WeiChai", "38 保留", "39 保留"}
    ''' <summary>
    ''' The English list translates entries 00, 01 and the reserved markers and leaves the other
    ''' names as in Chinese, so every position matches the Chinese lists.
    ''' </summary>
    Public EngineType_E() As String = {"00 Conventional Engine", "01 Generic J1939", "02 Cummins ISB", "03 Cummins-CM850",
    "04 Cummins-QSK-Modbus", "05 Cummins-QST-Modbus", "06 Cummins-QSX-Modbus", "07 Cummins QSX15-CM570",
    "08 Cummins-CM850-PCC13X", "09 Cummins-QSZ13", "10 Perkins", "11 Perkins-1100",
    "12 Reserved", "13 Reserved", "14 Volvo", "15 Volvo-EMS2",
    "16 Reserved", "17 VolvoEDC4", "18 Reserved", "19 Reserved",
    "20 Scania", "21 Scania-kw2000", "22 Scania-kw2k-coo", "23 Reserved",
    "24 Reserved", "25 John Deere", "26 mtu-ADEC", "27 mtu-ADEC-SAM",
    "28 Reserved", "29 Reserved", "30 Reserved", "31 Reserved",
    "32 BOSCH", "33 Kingband", "34 GTSC1", "35 NTSC1",
    "36 YuChai", "37 WeiChai", "38 Reserved", "39 Reserved"}
    ''' <summary>
    ''' Index 0 means the input acts when closed and 1 when open.
    ''' </summary>
    Public InputAv_C() As String = {"闭合有效", "断开有效"}
    Public InputAv_TW() As String = {"閉合有效", "斷開有效"}
    Public InputAv_E() As String = {"Close to Activate", "Open to Activate"}
    ''' <summary>
    ''' Four ranges: from safety-on (0), from starting (1), always (2) and never (3).
    ''' </summary>
    Public InputRanage_C() As String = {"安全延时后有效", "起动开始有效", "一直有效", "无效"}
    Public InputRanage_TW() As String = {"安全延時後有效", "起動開始有效", "一直有效", "無效"}
    Public InputRanage_E() As String = {"From Safety On", "From Starting", "Always", "Never"}
    ''' <summary>
    ''' Three language choices: Chinese (0), English (1) and other (2).
    ''' </summary>
    Public Language_C() As String = {"简体中文", "英文", "其他"}
    Public Language_TW() As String = {"簡體中文", "英文", "其他"}
    Public Language_E() As String = {"Chinese", "English", "Other"}
    ''' <summary>
    ''' Only one list exists because the rate strings need no translation. Index 0 is the fastest
    ''' rate, 500 kBit/s, and index 3 the slowest, 50 kBit/s.
    ''' </summary>
    Public MSCBaudRate() As String = {"500 kBit/s", "250 kBit/s", "125 kBit/s", "50 kBit/s"}
    ''' <summary>
    ''' Four wiring types, from 3P4W at index 0 to single-phase 1P2W at index 3; each language shows
    ''' the same code in brackets.
    ''' </summary>
    Public MainsType_C() As String = {"3相4线(3P4W)", "3相3线(3P3W)", "2相3线(2P3W)", "单相(1P2W)"}
    Public MainsType_TW() As String = {"3相4綫(3P4W)", "3相3綫(3P3W)", "2相3綫(2P3W)", "單相(1P2W)"}
    Public MainsType_E() As String = {"3 Phase,4 Wire(3P4W)", "3 Phase,3 Wire(3P3W)", "2 Phase,3 Wire(2P3W)", "Single Phase,2 Wire(1P2W)"}
    ''' <summary>
    ''' Indexes 0 and 1 match Action_*, but index 2 here is 无/"None", whereas Action_* uses index 2
    ''' for 无动作.
    ''' </summary>
    Public Sensor_Action_C() As String = {"警告", "报警停机", "无"}
    Public Sensor_Action_TW() As String = {"警告", "報警停機", "無"}
    Public Sensor_Action_E() As String = {"Warning", "Shutdown", "None"}
    ''' <summary>
    ''' The week starts at Sunday, so position n matches the System.DayOfWeek value n (Sunday = 0,
    ''' Saturday = 6).
    ''' </summary>
    Public Week_C() As String = {"星期日", "星期一", "星期二", "星期三", "星期四", "星期五", "星期六"}
    Public Week_TW() As String = {"星期日", "星期一", "星期二", "星期三", "星期四", "星期五", "星期六"}
    Public Week_E() As String = {"Sunday", "Monday", "Tuesday", "Wednesday", "Thursday", "Friday", "Saturday"}
    ''' <summary>
    ''' The 85 texts are five per source line up to index 69, then 70 to 84 on the last line. The "
    ''' &amp; vbCrLf &amp; " inside entry 12 joins its pieces into one string, so the embedded line
    ''' break adds no element. Entries 15 to 17 have spaces around and between their characters.
    ''' </summary>
    Public info_Text_C() As String = {"通讯失败!", "读取数据失败!", "写入数据失败!", "文件类型错误!", "打开文件时出错!",
    "提示", "警告", "错误", "读取配置完成!", "模块配置写入完成!",
    "通讯故障", "已连接", "此次操作将会从模块中彻底删除所" & vbCrLf & "有的事件日志,你确信这样做吗?", "字符不存在,请选用其它字符!", "误差太大,不能写入!",
    " 警 告 报 警 ", " 停 机 报 警 ", " 跳 闸 报 警 ", "关于", "同样的设置已经存在输入口",
    "确认将配置写入模块?非专业人员请勿操作!", "清除历史记录失败", "清除历史记录成功", "读取配置数据错误", "初始化配置文件不存在,请与厂家联系!",
    "修改", "的默认配置后再重新起动!", "初始化错误", "保存", "文件保存成功!",
    "文件不存在", "缺少字库文件,请与厂家联系!", "保存历史记录成功", "没有要保存的内容", "此次操作将新建模块,你确信这样做吗?",
    "密码输入不一致!", "密码错误,请重新输入!", "跳闸不停机", "字库不正确,请与厂家联系!", "确定要取消?",
    "读历史记录成功", "读历史记录失败", "开停机事件", "停机报警", "跳闸停机报警",
    "网络检测失败!", "跳闸不停机报警", "输入显示内容,如：温度高警告", "输入站点信息,如：北城区2号机组.", "你确信退出iGMP6吗?",
    "输入传感器名称,如：温度传感器2", "已经打开此程序!", "打印完毕!", "打印发生错误!", "用户自定标签中存在以下新的字符,您可以通过USB连接后写入，或者您选择其它字符代替",
    "输入显示内容,如：维护时间到", "输入输出备注,如：预热控制", "请选择正确的控制器型号", "确定传感器公共端是否已接地!", "文件错误,请与厂家联系",
    "该型号控制器的测试软件尚未上传,请通知厂商添加!", "网络连接超时!", "输入显示内容,如：母排合闸失败", "跳闸报警", "模块状态",
    "输入控制器描述", "确定删除该曲线吗?", "请输入曲线名称", "该点的X坐标值不能小于前一个坐标点", "确定删除吗?",
    "图片只能通过USB连接后写入", "通讯已连接，是否读取配置?", "只能放置半行", "确定这样操作?", "恢复成功!", "主控", "公共安全跳闸停机报警", "公共安全跳闸报警", "公共闭锁报警", "市电状态", "显示", "是否设置成允许云平台打开iGMP6?", "没有权限,请以管理员身份运行!", "设置成功!", "跳闸停机"}
    ''' <summary>
    ''' The traditional list keeps the same 85 positions as info_Text_C, including the single joined
    ''' string at 12.
    ''' </summary>
    Public info_Text_TW() As String = {"通訊失敗!", "讀取數據失敗!", "寫入數據失敗!", "文件類型錯誤!", "打開文件時出錯!",
    "提示", "警告", "錯誤", "讀取配置完成!", "模塊配置寫入完成!",
    "通訊故障", "已連接", "此次操作將會從模塊中徹底删除所" & vbCrLf & "有的事件日志,你確信這樣做嗎?", "字符不存在,請選用其它字符!", "誤差太大,不能寫入!",
    " 警 告 報 警 ", " 停 機 報 警 ", " 跳 閘 報 警 ", "關于", "同樣的設置已經存在輸入口",
    "確認將配置寫入模塊?非專業人員請勿操作!", "清除歷史記錄失敗", "清除歷史記錄成功", "讀取配置數據錯誤", "初始化配置文件不存在,請與廠家聯繫!",
    "修改", "的默認配置後再重新起動!", "初始化錯誤", "保存", "文件保存成功!",
    "文件不存在", "缺少字庫文件,請與廠家聯繫!", "保存歷史記錄成功", "沒有要保存的內容", "此次操作將新建模塊,你確信這樣做嗎?",
    "密碼輸入不一致!", "密碼錯誤,請重新輸入!", "跳閘不停機", "字庫不正確,請與廠家聯繫!", "確定要取消?",
    "讀歷史記錄成功", "讀歷史記錄失敗", "開停機事件", "停機報警", "跳閘停機報警",
    "網絡檢測失敗!", "跳閘不停機報警", "輸入顯示內容,如：溫度高警告", "輸入站點信息,如：北城區2號機組.", "你確信退出iGMP6嗎?",
    "輸入傳感器名稱,如：溫度傳感器2", "已經打開此程序!", "打印完畢!", "打印發生錯誤!", "用戶自定標簽中存在以下新的字符,您可以通過USB連接後寫入，或者您選擇其它字符代替",
    "輸入顯示內容,如：維護時間到", "輸入輸出備注,如：預熱控制", "請選擇正確的控制器型號", "確定傳感器公共端是否已接地!", "文件錯誤,請聯繫廠家",
    "該型號控制器的測試軟件尚未上傳,請通知廠商添加!", "網絡連接超時!", "輸入顯示內容,如：母排合閘失敗", "跳閘報警", "模塊狀態",
    "輸入控制器描述", "確定刪除該曲綫嗎?", "請輸入曲綫名稱", "該點的X座標值不能小於前一個座標點", "確定刪除嗎?",
    "圖片只能通過USB連接後寫入", "通訊已連接，是否讀取配置?", "只能放置半行", "确定这样操作?", "恢復成功", "主控", "公共安全跳閘停機報警", "公共安全跳閘報警", "公共閉鎖報警", "市電狀態", "顯示", "是否設置成允許雲平台打開iGMP6?", "沒有權限,請以管理員身份運行!", "設置成功!", "跳閘停機"}
    ''' <summary>
    ''' The English list also has 85 entries. Entries 12, 20, 54 and 71 are each built from several
    ''' pieces joined with vbCrLf, but each still counts once. So "Are you sure to write..." is
    ''' index 20, "Clear eventLog failure!" is 21, and "COM Err"/"COM OK" sit at 10 and 11.
    ''' </summary>
    Public info_Text_E() As String = {"The communication failure!", "Read data failure!", "The download data failure!", "Document type mistake!", "An error occurs as the document is opened!",
    "Info", "Warn", "Error", "Read configuration completed!", "Write configuration completed!",
    "COM Err", "COM OK", "This time operation will from delete all " & vbCrLf & "clearance logs thoroughly in the module, " & vbCrLf & "do you make sure to do like this?", "Character does not exist, please choose other characters!", "The error is too big so it can not write!",
    " WARNING ", " SHUTDOWN ", " ELECTRICAL TRIP ", "About", "The options of the same hases already exist to input.",
    "Are you sure to write the configuration in the module? " & vbCrLf & "Please don't operate if you are unprofessional!", "Clear eventLog failure!", "Clear eventLog complete!", "Read config data failure!", "The config docunment doesn't exist,please contact the manufacturer!",
    "After Modify", "Default config restart!", "Initialize err", "Save", "Save complete!",
    "The document doesn't exist", "The GB document doesn't exist,please contact the manufacturer!", "Save eventLog complete", "Nothing to save!", "This operation will make new module,do you make sure to do like this?",
    "Two input anticoincidence!", "The password wrong,please enter again!", "Trip not Stop", "The fonts err,please contact the manufacturer!", "Are you make sure to cancel?",
    "Read event log complete!", "Read event log failure!", "Start Stop", "Shutdown", "Trip and Stop",
    "Network detect is failed!", " ELECTRICAL TRIP NOT SHUTDOWN", "Enter remarks(e.g. High Temp. Warn)", "Input description as:North Urban Area Generator Set Two.", "Do you make sure to exit the iGMP6?",
    "Enter the sensor name(e.g. Temperature Sensor 2).", "A previous instance of this application is already opened!", "Print Success!", "Print Error!", "User defined labels of the following new characters, you can write " & vbCrLf & "through USB connection, or you choose another character instead of.",
    "Input display string as:Maintenance Time.", "Input output remark,as:Preheat", "Please select the suitable model", "Ensure sensor COM was soundly grounded!", "File error,please contact the manufacturer",
    "The module's test software has not been upload yet.", "Network Timeout", "Enter remarks(e.g. Bus Closed Failure).", "Trip Alarm", "Module Status",
    "Input display string", "Confirmed to delete?", "Please input curve name", "X coordinate value of the point is not less than the previous", "Confirmed to delete?",
    "Picture only can be written in via USB connection.", "Communication has been connected." & vbCrLf & "Read the configuration or not?", "Only half line text can be placed!", "Sure?", "Success!", "Master", "Common Safety Trip And Stop Alarm", "Common Safety Trip Alarm", "Common Block Alarm", "Mains Status", "Display", "Allow the cloud platform to open iGMP6?", "No permission, please run as administrator!", "Set successfully!", "Trip and Stop"}
    ''' <summary>
    ''' The New String() {...} form builds the same array as a plain initializer. Index 0 is the
    ''' normally-open output and 1 the normally-closed one.
    ''' </summary>
    Public OutputAv_C() As String = New String() {"常开输出", "常闭输出"}
    Public OutputAv_TW() As String = New String() {"常開輸出", "常閉輸出"}
    Public OutputAv_E() As String = New String() {"Output(NO)", "Output(NC)"}
    ''' <summary>
    ''' Index 0 is the start delay and 1 the stop delay.
    ''' </summary>
    Public RemoteStartState_C() As String = {"开机延时", "停机延时"}
    Public RemoteStartState_TW() As String = {"開機延時", "停機延時"}
    Public RemoteStartState_E() As String = {"Start Delay", "Stop Delay"}
    ''' <summary>
    ''' Three modes: stop (0), manual (1) and auto (2).
    ''' </summary>
    Public ShangDianModule_C() As String = {"停机模式", "手动模式", "自动模式"}
    Public ShangDianModule_TW() As String = {"停機模式", "手動模式", "自動模式"}
    Public ShangDianModule_E() As String = {"Stop Mode", "Manual Mode", "Auto Mode"}
        ''' <summary>
        ''' Same 40 entries and prefixes as EngineType_*, but kept as separate arrays, so editing
        ''' this list leaves the shared EngineType_* list unchanged.
        ''' </summary>
        Public EngineType_HGM9300MPU_C() As String = {"00 非电喷机组", "01 通用电喷机组", "02 Cummins ISB", "03 Cummins-CM850",
    "04 Cummins-QSK-Modbus", "05 Cummins-QST-Modbus", "06 Cummins-QSX-Modbus", "07 Cummins QSX15-CM570",
    "08 Cummins-CM850-PCC13X", "09 Cummins-QSZ13", "10 Perkins", "11 Perkins-1100",
    "12 保留", "13 保留", "14 Volvo", "15 Volvo-EMS2",
    "16 保留", "17 VolvoEDC4", "18 保留", "19 保留",
    "20 Scania", "21 Scania-kw2000", "22 Scania-kw2k-coo", "23 保留",
    "24 保留", "25 John Deere", "26 mtu-ADEC", "27 mtu-ADEC-SAM",
    "28 保留", "29 保留", "30 保留", "31 保留",
    "32 BOSCH", "33 Kingband", "34 GTSC1", "35 NTSC1",
    "36 YuChai", "37 WeiChai", "38 保留", "39 保留"}
    Public EngineType_HGM9300MPU_TW() As String = {"00 非電噴機組", "01 通用電噴機組", "02 Cummins ISB", "03 Cummins-CM850",
    "04 Cummins-QSK-Modbus", "05 Cummins-QST-Modbus", "06 Cummins-QSX-Modbus", "07 Cummins QSX15-CM570",
    "08 Cummins-CM850-PCC13X", "09 Cummins-QSZ13", "10 Perkins", "11 Perkins-1100",
    "12 保留", "13 保留", "14 Volvo", "15 Volvo-EMS2",
    "16 保留", "17 VolvoEDC4", "18 保留", "19 保留",
    "20 Scania", "21 Scania-kw2000", "22 Scania-kw2k-coo", "23 保留",
    "24 保留", "25 John Deere", "26 mtu-ADEC", "27 mtu-ADEC-SAM",
    "28 保留", "29 保留", "30 保留", "31 保留",
    "32 BOSCH", "33 Kingband", "34 GTSC1", "35 NTSC1",
    "36 YuChai", "37 WeiChai", "38 保留", "39 保留"}
    ''' <summary>
    ''' The English list keeps the "00" to "39" prefixes, so a position selects the same engine
    ''' number in all three languages.
    ''' </summary>
    Public EngineType_HGM9300MPU_E() As String = {"00 Conventional Engine", "01 Generic J1939", "02 Cummins ISB", "03 Cummins-CM850",
    "04 Cummins-QSK-Modbus", "05 Cummins-QST-Modbus", "06 Cummins-QSX-Modbus", "07 Cummins QSX15-CM570",
    "08 Cummins-CM850-PCC13X", "09 Cummins-QSZ13", "10 Perkins", "11 Perkins-1100",
    "12 Reserved", "13 Reserved", "14 Volvo", "15 Volvo-EMS2",
    "16 Reserved", "17 VolvoEDC4", "18 Reserved", "19 Reserved",
    "20 Scania", "21 Scania-kw2000", "22 Scania-kw2k-coo", "23 Reserved",
    "24 Reserved", "25 John Deere", "26 mtu-ADEC", "27 mtu-ADEC-SAM",
    "28 Reserved", "29 Reserved", "30 Reserved", "31 Reserved",
    "32 BOSCH", "33 Kingband", "34 GTSC1", "35 NTSC1",
    "36 YuChai", "37 WeiChai", "38 Reserved", "39 Reserved"}
    ''' <summary>
    ''' The HGM9500 lists repeat the same 40 entries as separate arrays, with prefixes still equal
    ''' to their positions.
    ''' </summary>
    Public EngineType_HGM9500_C() As String = {"00 非电喷机组", "01 通用电喷机组", "02 Cummins ISB", "03 Cummins-CM850",
    "04 Cummins-QSK-Modbus", "05 Cummins-QST-Modbus", "06 Cummins-QSX-Modbus", "07 Cummins QSX15-CM570",
    "08 Cummins-CM850-PCC13X", "09 Cummins-QSZ13", "10 Perkins", "11 Perkins-1100",
    "12 保留", "13 保留", "14 Volvo", "15 Volvo-EMS2",
    "16 保留", "17 VolvoEDC4", "18 保留", "19 保留",
    "20 Scania", "21 Scania-kw2000", "22 Scania-kw2k-coo", "23 保留",
    "24 保留", "25 John Deere", "26 mtu-ADEC", "27 mtu-ADEC-SAM",
    "28 保留", "29 保留", "30 保留", "31 保留",
    "32 BOSCH", "33 Kingband", "34 GTSC1", "35 NTSC1",
    "36 YuChai", "37 WeiChai", "38 保留", "39 保留"}
    Public EngineType_HGM9500_TW() As String = {"00 非電噴機組", "01 通用電噴機組", "02 Cummins ISB", "03 Cummins-CM850",
    "04 Cummins-QSK-Modbus", "05 Cummins-QST-Modbus", "06 Cummins-QSX-Modbus", "07 Cummins QSX15-CM570",
    "08 Cummins-CM850-PCC13X", "09 Cummins-QSZ13", "10 Perkins", "11 Perkins-1100",
    "12 保留", "13 保留", "14 Volvo", "15 Volvo-EMS2",
    "16 保留", "17 VolvoEDC4", "18 保留", "19 保留",
    "20 Scania", "21 Scania-kw2000", "22 Scania-kw2k-coo", "23 保留",
    "24 保留", "25 John Deere", "26 mtu-ADEC", "27 mtu-ADEC-SAM",
    "28 保留", "29 保留", "30 保留", "31 保留",
    "32 BOSCH", "33 Kingband", "34 GTSC1", "35 NTSC1",
    "36 YuChai", "37 WeiChai", "38 保留", "39 保留"}
    ''' <summary>
    ''' As in the other English engine lists, only entries 00, 01 and the reserved markers are
    ''' translated; every position matches the Chinese lists above.
    ''' </summary>
    Public EngineType_HGM9500_E() As String = {"00 Conventional Engine", "01 Generic J1939", "02 Cummins ISB", "03 Cummins-CM850",
    "04 Cummins-QSK-Modbus", "05 Cummins-QST-Modbus", "06 Cummins-QSX-Modbus", "07 Cummins QSX15-CM570",
    "08 Cummins-CM850-PCC13X", "09 Cummins-QSZ13", "10 Perkins", "11 Perkins-1100",
    "12 Reserved", "13 Reserved", "14 Volvo", "15 Volvo-EMS2",
    "16 Reserved", "17 VolvoEDC4", "18 Reserved", "19 Reserved",
    "20 Scania", "21 Scania-kw2000", "22 Scania-kw2k-coo", "23 Reserved",
    "24 Reserved", "25 John Deere", "26 mtu-ADEC", "27 mtu-ADEC-SAM",
    "28 Reserved", "29 Reserved", "30 Reserved", "31 Reserved",
    "32 BOSCH", "33 Kingband", "34 GTSC1", "35 NTSC1",
    "36 YuChai", "37 WeiChai", "38 Reserved", "39 Reserved"}

End Module
