''' <summary>
''' Turns numeric configuration settings, status codes and alarm numbers into display text, and
''' names those numbers with enums. Most options are a triple of string arrays suffixed _C, _TW and
''' _E, for simplified Chinese, traditional Chinese and English, all in the same order. One stored
''' index therefore shows the same option in whichever language is chosen. Enum values act as
''' indexes into matching arrays: AlarmEnum into the AlarmStr arrays, info_Text into the info_Text
''' arrays, and _Action into the Action and ActionStr arrays. As fields of a VB Module, the arrays
''' are shared across the program and can be reached without the module name, and the module does no
''' work of its own. An edit to one array of a triple has to be repeated at the same position in its
''' partners and in any enum that indexes it, or later entries fall out of step.
''' </summary>
Public Module ParaSet_9530N
    ''' <summary>
    ''' Members take implicit values from 0 upward in declaration order, and each value is the index
    ''' of the same alarm in AlarmStr_C, AlarmStr_TW and AlarmStr_E. For example, 超速报警 is 1, and all
    ''' three arrays hold its text at index 1. The last member, 总数, comes out as 240, which equals
    ''' the length of each AlarmStr array, so it can serve as the alarm count. Inserting or removing
    ''' a member shifts every later value, so the arrays must change at the same position.
    ''' </summary>
    Enum AlarmEnum
        紧急停机报警
        超速报警
        欠速报警
        速度信号丢失
        发电过频
        发电欠频
        发电过压
        发电欠压
        起动失败报警
        发电过流
        电流不平衡
        接地故障
        逆功率报警
        过功率报警
        失磁故障
        ''' <summary>
        ''' Values run one per member from 0 at 紧急停机报警, so ECU通信失败 is 15 and ECU报警 is 16. Counting
        ''' members from the top of the enum is how to find any member's index into the AlarmStr
        ''' arrays.
        ''' </summary>
        ECU通信失败
        ECU报警
        温度高输入报警
        油压低输入报警
        ''' <summary>
        ''' MSC_ID错误 has value 19. Enum names cannot hold spaces, so the display text has a space
        ''' where the name has an underscore: AlarmStr_C(19) is "MSC ID错误". The AIN24_1 and AIN24_2
        ''' members below show as "AIN24 1" and "AIN24 2" in the same way.
        ''' </summary>
        MSC_ID错误
        电压总线错误
        发电相序错误
        电压总线相序错误
        温度传感器开路
        发动机温度高
        发动机温度低
        温度传感器错误
        油压传感器开路
        油压高
        油压低
        油压传感器错误
        燃油位传感器开路
        燃油位高
        燃油位低
        燃油位传感器错误
        可编程传感器1开路
        可编程传感器1高
        可编程传感器1低
        可编程传感器1错误
        可编程传感器2开路
        可编程传感器2高
        可编程传感器2低
        可编程传感器2错误
        停机失败
        充电失败
        电池过压
        电池欠压
        同步失败
        ''' <summary>
        ''' GOV达到限制值 is 48 and the next member, AVR达到限制值, is 49. Their Latin abbreviations appear
        ''' unchanged in all three AlarmStr arrays.
        ''' </summary>
        GOV达到限制值
        AVR达到限制值
        发电容量不足
        电压不同步
        频率不同步
        相位不同步
        市电开关报警
        发电开关报警
        市电合闸失败
        发电合闸失败
        市电分闸失败
        发电分闸失败
        市电过频
        市电欠频
        市电过压
        市电欠压
        市电频率变化
        市电矢量漂移
        频率误差大警告
        ''' <summary>
        ''' MSC模块少 is 67. The next member, 维护1时间到 at 68, shows as 维护时间到 in AlarmStr_C and as 維護時間到
        ''' in AlarmStr_TW, without the 1. The text shown for an alarm comes from the array, not
        ''' from the member name.
        ''' </summary>
        MSC模块少
        维护1时间到
        维护2时间到
        维护3时间到
        水位低报警
        爆震报警
        燃气泄漏报警
        发电逆相序
        发电缺相
        ''' <summary>
        ''' MSC1通信失败 and MSC2通信失败 are 76 and 77. The two 保留 members that follow take 78 and 79,
        ''' which puts 开关量输入口1 at 80 and the twelve digital input alarms at 80 to 91.
        ''' </summary>
        MSC1通信失败
        MSC2通信失败
        保留1
        保留2
        开关量输入口1
        开关量输入口2
        开关量输入口3
        开关量输入口4
        开关量输入口5
        开关量输入口6
        开关量输入口7
        开关量输入口8
        开关量输入口9
        开关量输入口10
        开关量输入口11
        开关量输入口12
        ''' <summary>
        ''' The twenty PLC function alarms run from 92 (PLC功能1) to 111 (PLC功能20), so PLC function n
        ''' is 91 + n; for example, PLC功能5 is 96.
        ''' </summary>
        PLC功能1
        PLC功能2
        PLC功能3
        PLC功能4
        PLC功能5
        PLC功能6
        PLC功能7
        PLC功能8
        PLC功能9
        PLC功能10
        PLC功能11
        PLC功能12
        PLC功能13
        PLC功能14
        PLC功能15
        PLC功能16
        PLC功能17
        PLC功能18
        PLC功能19
        PLC功能20
        ''' <summary>
        ''' DIN16通信失败 is 112, and the sixteen DIN16 inputs follow at 113 to 128. Input n is
        ''' therefore 112 + n; for example, DIN16输入5 is 117.
        ''' </summary>
        DIN16通信失败
        DIN16输入1
        DIN16输入2
        DIN16输入3
        DIN16输入4
        DIN16输入5
        DIN16输入6
        DIN16输入7
        DIN16输入8
        DIN16输入9
        DIN16输入10
        DIN16输入11
        DIN16输入12
        DIN16输入13
        DIN16输入14
        DIN16输入15
        DIN16输入16
        ''' <summary>
        ''' DOUT16通信失败, value 129, is the one member that names DOUT16. Unlike the input modules, no
        ''' per-channel alarms follow it.
        ''' </summary>
        DOUT16通信失败
        ''' <summary>
        ''' Each AIN24 block has 34 members: a communication failure, three temperature alarms, then
        ''' sensors 15 to 24 with three members each, in the order open, high, low. In this first
        ''' block the sensor members start at 134, so sensor s with condition c (0 open, 1 high, 2
        ''' low) is 134 + 3 × (s − 15) + c. For example, sensor 18 低 gives 134 + 9 + 2 = 145.
        ''' </summary>
        AIN24_1通信失败
        AIN24_1缸温高
        AIN24_1排温高
        AIN24_1缸温差大
        AIN24_1传感器15开路
        AIN24_1传感器15高
        AIN24_1传感器15低
        AIN24_1传感器16开路
        AIN24_1传感器16高
        AIN24_1传感器16低
        AIN24_1传感器17开路
        AIN24_1传感器17高
        AIN24_1传感器17低
        AIN24_1传感器18开路
        AIN24_1传感器18高
        AIN24_1传感器18低
        AIN24_1传感器19开路
        AIN24_1传感器19高
        AIN24_1传感器19低
        AIN24_1传感器20开路
        AIN24_1传感器20高
        AIN24_1传感器20低
        AIN24_1传感器21开路
        AIN24_1传感器21高
        AIN24_1传感器21低
        AIN24_1传感器22开路
        AIN24_1传感器22高
        AIN24_1传感器22低
        AIN24_1传感器23开路
        AIN24_1传感器23高
        AIN24_1传感器23低
        AIN24_1传感器24开路
        AIN24_1传感器24高
        AIN24_1传感器24低
        ''' <summary>
        ''' The second block repeats the first layout 34 values later. Its communication failure is
        ''' 164 and its sensor members start at 168, so sensor 18 低 is 168 + 9 + 2 = 179.
        ''' </summary>
        AIN24_2通信失败
        AIN24_2缸温高
        AIN24_2排温高
        AIN24_2缸温差大
        AIN24_2传感器15开路
        AIN24_2传感器15高
        AIN24_2传感器15低
        AIN24_2传感器16开路
        AIN24_2传感器16高
        AIN24_2传感器16低
        AIN24_2传感器17开路
        AIN24_2传感器17高
        AIN24_2传感器17低
        AIN24_2传感器18开路
        AIN24_2传感器18高
        AIN24_2传感器18低
        AIN24_2传感器19开路
        AIN24_2传感器19高
        AIN24_2传感器19低
        AIN24_2传感器20开路
        AIN24_2传感器20高
        AIN24_2传感器20低
        AIN24_2传感器21开路
        AIN24_2传感器21高
        AIN24_2传感器21低
        AIN24_2传感器22开路
        AIN24_2传感器22高
        AIN24_2传感器22低
        AIN24_2传感器23开路
        AIN24_2传感器23高
        AIN24_2传感器23低
        AIN24_2传感器24开路
        AIN24_2传感器24高
        AIN24_2传感器24低
        功率因数低
        波形失真度高
        发电电压不平衡
        ''' <summary>
        ''' MSC市电解列 is 201. The 保留3 to 保留5 members just below take 205 to 207. AlarmStr holds
        ''' 主控控制器失败 (Main Controller Failure) at 205 and 保留 at 206 and 207, so the text at a member
        ''' named 保留 is not always a placeholder.
        ''' </summary>
        MSC市电解列
        接地开关合闸失败
        接地开关分闸失败
        静态并联失败
        保留3
        保留4
        保留5
        ''' <summary>
        ''' AIN8通信失败 is 208. The AIN8 sensors use the same three-per-sensor layout as the AIN24
        ''' blocks, starting at 209 for sensor 1, so sensor s with condition c is 209 + 3 × (s − 1)
        ''' + c. For example, sensor 5 高 gives 209 + 12 + 1 = 222.
        ''' </summary>
        AIN8通信失败
        AIN8传感器1开路
        AIN8传感器1高
        AIN8传感器1低
        AIN8传感器2开路
        AIN8传感器2高
        AIN8传感器2低
        AIN8传感器3开路
        AIN8传感器3高
        AIN8传感器3低
        AIN8传感器4开路
        AIN8传感器4高
        AIN8传感器4低
        AIN8传感器5开路
        AIN8传感器5高
        AIN8传感器5低
        AIN8传感器6开路
        AIN8传感器6高
        AIN8传感器6低
        AIN8传感器7开路
        AIN8传感器7高
        AIN8传感器7低
        AIN8传感器8开路
        AIN8传感器8高
        ''' <summary>
        ''' AIN8传感器8低 is 232, the last named alarm. The seven members 保留31 to 保留37 fill 233 to 239,
        ''' so 总数 comes to 240, matching the 240 strings in each AlarmStr array.
        ''' </summary>
        AIN8传感器8低
        保留31
        保留32
        保留33
        保留34
        保留35
        保留36
        保留37
        总数
    End Enum '报警类型

    ''' <summary>
    ''' Members number 0 to 75 with no explicit values and index info_Text_C, info_Text_TW and
    ''' info_Text_E. Entries 25 (修改) and 26 (的默认配置后再重新起动) are sentence fragments, not whole
    ''' messages. Entry 17 and entry 63 (跳闸报警2) carry the same words; only 17 is spaced out.
    ''' </summary>
    Enum info_Text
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
        最多选择3项
    End Enum


    ''' <summary>
    ''' Values 0 to 7 in declaration order index Action_C/TW/E and ActionStr_C/TW/E, whose
    ''' simplified Chinese entries repeat these member names. 无 at 0 is the no-action choice.
    ''' Several shorter option lists below reuse some of these words at other positions, so their
    ''' indexes are not _Action values.
    ''' </summary>
    Enum _Action
        无
        警告
        闭锁
        安全跳闸
        安全跳闸停机
        跳闸
        跳闸停机
        报警停机
    End Enum

    ''' <summary>
    ''' Holds exactly the _Action member names in the same order. Action and ActionStr differ only
    ''' at indexes 5 and 6 of the Chinese arrays, where ActionStr adds 报警 (跳闸报警, 跳闸停机报警). The
    ''' English arrays are identical, so English output is the same whichever family is used.
    ''' </summary>
    Public Action_C() As String = {"无", "警告", "闭锁", "安全跳闸", "安全跳闸停机", "跳闸", "跳闸停机", "报警停机"}
    ''' <summary>
    ''' Traditional-script form of Action_C, with the same eight positions.
    ''' </summary>
    Public Action_TW() As String = {"無", "警告", "閉鎖", "安全跳閘", "安全跳閘停機", "跳閘", "跳閘停機", "報警停機"}
    ''' <summary>
    ''' The English labels do not follow the Chinese word for word: 安全跳闸停机 at 4 is Safety Stop, and
    ''' 报警停机 at 7 is Shutdown.
    ''' </summary>
    Public Action_E() As String = {"None", "Warning", "Block", "Safety Trip", "Safety Stop", "Trip", "Trip and Stop", "Shutdown"}
    ''' <summary>
    ''' Keeps the eight positions of Action_C, so any index valid there is valid here. The wording
    ''' changes only at 5 and 6, which read as alarm names.
    ''' </summary>
    Public ActionStr_C() As String = {"无", "警告", "闭锁", "安全跳闸", "安全跳闸停机", "跳闸报警", "跳闸停机报警", "报警停机"}
    Public ActionStr_TW() As String = {"無", "警告", "閉鎖", "安全跳閘", "安全跳閘停機", "跳閘報警", "跳閘停機報警", "報警停機"}
    ''' <summary>
    ''' Matches Action_E entry for entry.
    ''' </summary>
    Public ActionStr_E() As String = {"None", "Warning", "Block", "Safety Trip", "Safety Stop", "Trip", "Trip and Stop", "Shutdown"}


    ''' <summary>
    ''' Index 0 is stop, 1 manual and 2 auto. Output_10 lists the same three modes at 230, 231 and
    ''' 233, with 232 reserved, so those output codes are not 230 plus this index.
    ''' </summary>
    Public SDModule_C() As String = {"停机模式", "手动模式", "自动模式"}           '停止模式\手动\自动
    Public SDModule_TW() As String = {"停機模式", "手動模式", "自動模式"}
    Public SDModule_E() As String = {"Stop Mode", "Manual Mode", "Auto Mode"}
    ''' <summary>
    ''' Three entries. Entry 0 names simplified Chinese in every array, including the
    ''' traditional-script one, and entry 2 is the catch-all.
    ''' </summary>
    Public Language_C() As String = {"简体中文", "英文", "其他"}
    Public Language_TW() As String = {"簡體中文", "英文", "其他"}
    Public Language_E() As String = {"Chinese", "English", "Other"}
    ''' <summary>
    ''' Wiring choices run from 0, three-phase four-wire, to 3, single-phase two-wire. Each label
    ''' carries the same bracketed code (3P4W, 3P3W, 2P3W, 1P2W) in all three languages, so the code
    ''' reads the same after a language change.
    ''' </summary>
    Public MainsType_C() As String = {"3相4线(3P4W)", "3相3线(3P3W)", "2相3线(2P3W)", "单相(1P2W)"}       '主路输入方式
    Public MainsType_TW() As String = {"3相4綫(3P4W)", "3相3綫(3P3W)", "2相3綫(2P3W)", "單相(1P2W)"}
    Public MainsType_E() As String = {"3 Phase,4 Wire(3P4W)", "3 Phase,3 Wire(3P3W)", "2 Phase,3 Wire(2P3W)", "Single Phase,2 Wire(1P2W)"}
    ''' <summary>
    ''' Index 0 is the same text, AMF, in all three arrays; index 1 only displays the mains
    ''' readings.
    ''' </summary>
    Public MainsOption_C() As String = {"AMF", "仅显示"} '主路市电选项
    Public MainsOption_TW() As String = {"AMF", "僅顯示"}
    Public MainsOption_E() As String = {"AMF", "Display only"}
    ''' <summary>
    ''' Index 0 turns the check on and 1 turns it off. This is the reverse of Enable_C, where 1
    ''' means on.
    ''' </summary>
    Public GensOption_C() As String = {"检测", "不检测"}     '备用发电选项 检测 不检测
    Public GensOption_TW() As String = {"檢測", "不檢測"}
    Public GensOption_E() As String = {"Check", "No Check"}
    ''' <summary>
    ''' Index 0 is a fixed delay and 1 an inverse-time delay; the English array spells out the IDMT
    ''' abbreviation.
    ''' </summary>
    Public DelayType_C() As String = {"定时限延时", "反时限延时"}       '延时类型
    Public DelayType_TW() As String = {"定時限延時", "反時限延時"}
    Public DelayType_E() As String = {"Definite Time", "IDMT(Inverse Definite Minimum Time)"}
    ''' <summary>
    ''' Three interface themes: 0 default, 1 the OEM plant theme, 2 the end-user theme.
    ''' </summary>
    Public UserPageSelect_C() As String = {"默认主题", "OEM工厂主题", "终端用户主题"} '用户界面主题选择
    Public UserPageSelect_TW() As String = {"默認主題", "OEM工廠主題", "終端用戶主題"}
    Public UserPageSelect_E() As String = {"Default Theme", "OEM Plant Theme", "Terminal Users Theme"}
    ''' <summary>
    ''' A two-way subset of the action list: 0 is warning and 1 is shutdown. These are not _Action
    ''' values, where the same two words are 1 and 7, so a value from this list must be translated
    ''' before it is compared with _Action.
    ''' </summary>
    Public ActionType_C() As String = {"警告", "报警停机"}
    Public ActionType_TW() As String = {"警告", "報警停機"}
    Public ActionType_E() As String = {"Warning", "Shutdown"}
    ' Mains CT phase (Frm_Mains_Current): the CT as wired, or reversed.
    ' Suffixes joining a user sensor name to its alarm (as AlarmStr words them: 开路, 高, 低, 错误).
    Public JoinStr_C() As String = {"开路", "高", "低", "错误"}
    ''' <summary>
    ''' Same four suffixes in traditional script. 高 and 低 are written alike in both scripts, so only
    ''' entries 0 and 3 differ from JoinStr_C.
    ''' </summary>
    Public JoinStr_TW() As String = {"開路", "高", "低", "錯誤"}
    ''' <summary>
    ''' The English suffixes begin with a space and the Chinese ones do not, so plain concatenation
    ''' gives "Temp Sensor Open" in English and "温度传感器开路" in Chinese without adding a separator. The
    ''' order open, high, low, wrong follows the four alarms per onboard sensor in AlarmEnum:
    ''' 温度传感器开路 at 23, 发动机温度高 24, 发动机温度低 25 and 温度传感器错误 26.
    ''' </summary>
    Public JoinStr_E() As String = {" Open", " High", " Low", " Wrong"}
    ' Sensor input type (entry 58 / 160 of the sensor block), in the order of Sensor_Out_Type:
    ' resistance, current (the calibration page's 电容式 branch writes the current-type factor), voltage.
    Enum tag_AIN_Type
        电阻型 = 0
        电容式 = 1
        电压输入 = 2
    End Enum
    ''' <summary>
    ''' Index 0 is normal phase and 1 reversed. CT_TW repeats CT_C because both words are written
    ''' alike in the two scripts.
    ''' </summary>
    Public CT_C() As String = {"正相", "反相"}
    Public CT_TW() As String = {"正相", "反相"}
    Public CT_E() As String = {"Normal", "Reverse"}
    ''' <summary>
    ''' Index 0 is the temperature sensor, and 1 and 2 are the two programmable sensors. These are
    ''' three of the onboard sensors that AlarmEnum gives open, high, low and wrong alarms.
    ''' </summary>
    Public AssociatedSensor_C() As String = {"温度传感器", "可编程传感器1", "可编程传感器2"}  '关联传感器
    Public AssociatedSensor_TW() As String = {"溫度傳感器", "可編程傳感器1", "可編程傳感器2"}
    Public AssociatedSensor_E() As String = {"Temperature Sensor", "Flexible Sensor 1", "Flexible Sensor 2"}
    ''' <summary>
    ''' Sixteen engine states, listed from start to stop. They run from 0 at rest through preheat,
    ''' fuel, cranking (with crank rest between attempts), safety delay, idle and warm-up, to 9
    ''' normal running. Cooling, stop idle, energise-to-stop and waiting to stop follow, with 14
    ''' failed to stop and 15 the delay after stopping.
    ''' </summary>
    Public EngState_C() As String = {"待机", "预热延时", "燃油输出", "起动延时", "起动间隔", "安全延时", "开机怠速", "高速暖机",
        "准备带载", "正常运行", "高速散热", "停机怠速", "得电停机", "等待停稳", "停机失败", "停稳后延时"}  '发动机状态
    ''' <summary>
    ''' Same sixteen positions in traditional script.
    ''' </summary>
    Public EngState_TW() As String = {"待機", "預熱延時", "燃油輸出", "起動延時", "起動間隔", "安全延時", "開機怠速", "高速暖機",
        "準備帶載", "正常運行", "高速散熱", "停機怠速", "得電停機", "等待停穩", "停機失敗", "停穩後延時"}
    ''' <summary>
    ''' The English labels use the terms ETS Hold at 12 and Failed To Stop at 14. Entry 15, After
    ''' Stop, is the one state GensStatus lacks.
    ''' </summary>
    Public EngState_E() As String = {"At Rest", "Pre-heating", "Fuel On", "Cranking", "Crank Rest", "Safety On", "Start Idle", "Warming Up",
        "Waiting for Load", "Normal Running", "Cooling Down", "Stop Idle", "ETS Hold", "Wait For Stop", "Failed To Stop", "After Stop"}
    ''' <summary>
    ''' Eight switch states. States 0 to 3 step through closing: synchronizing, close delay, waiting
    ''' for the closed input, closed. States 4 to 7 mirror them for opening: unloading, open delay,
    ''' waiting for the opened input, opened. State s and state s + 4 are matching steps in the two
    ''' directions.
    ''' </summary>
    Public ATSState_C() As String = {"正在同步", "合闸延时", "等待合闸输入", "已合闸", "正在卸载", "分闸延时", "等待分闸输入", "已分闸"}  'ATS开关状态
    Public ATSState_TW() As String = {"正在同步", "合閘延時", "等待合閘輸入", "已合閘", "正在卸載", "分閘延時", "等待分閘輸入", "已分閘"}
    ''' <summary>
    ''' Entry 1 is "Closing " with a trailing space, eight characters long, which matters if the
    ''' label is compared or measured.
    ''' </summary>
    Public ATSState_E() As String = {"Synchronizing", "Closing ", "Wait For Closed", "Closed", "Ramp off-Load", "Opening", "Wait for Opened", "Opened"}
    ''' <summary>
    ''' Index 0 means no remote timing, 1 a start delay and 2 a stop delay. The English array calls
    ''' 0 Invalid and 2 Return Delay.
    ''' </summary>
    Public RemoteState_C() As String = {"无", "开机延时", "停机延时"} '遥控状态
    Public RemoteState_TW() As String = {"無", "開機延時", "停機延時"}
    Public RemoteState_E() As String = {"Invalid", "Start Delay", "Return Delay"}
    ''' <summary>
    ''' Even indexes 0 and 2 are the settled normal and abnormal states, and odd indexes 1 and 3 are
    ''' the delays leading to them. Bit 1 of the index tells normal from abnormal, and bit 0 tells
    ''' whether a delay is still running; for example, 3 is abnormal and still timing.
    ''' </summary>
    Public MainsState_C() As String = {"市电正常", "市电正常延时", "市电异常", "市电异常延时"}  '主路市电状态
    Public MainsState_TW() As String = {"市電正常", "市電正常延時", "市電異常", "市電異常延時"}
    Public MainsState_E() As String = {"Mains OK", "Normal Delay", "Mains Abnormal", "Abnormal Delay"}
    ''' <summary>
    ''' Each label starts with its own index, 0 to 2. The order resistance, current, voltage matches
    ''' the user curves 01 to 03 in Temperature_C, Pressure_C and Level_C.
    ''' </summary>
    Public Sensor_Out_Type_C() As String = {"0 电阻型", "1 电流型", "2 电压型"}  '传感器输出量选择
    Public Sensor_Out_Type_TW() As String = {"0 電阻型", "1 電流型", "2 電壓型"}
    Public Sensor_Out_Type_E() As String = {"0 Resistance", "1 Current", "2 Voltage"}
    ''' <summary>
    ''' Index 0 leaves the input unused. Indexes 1 to 3 pick temperature, pressure or level, the
    ''' three kinds that have their own curve lists in the Temperature, Pressure and Level arrays.
    ''' </summary>
    Public Sensor_Type_C() As String = {"不使用", "温度传感器", "压力传感器", "液位传感器"}  '传感器类型
    Public Sensor_Type_TW() As String = {"不使用", "溫度傳感器", "壓力傳感器", "液位傳感器"}
    Public Sensor_Type_E() As String = {"None", "Temperature Sensor", "Pressure Sensor", "Level Sensor"}
    ''' <summary>
    ''' Unlike _Action, 无 comes last here: 0 is warning, 1 shutdown and 2 none. A value of 0 in this
    ''' list therefore means warning, not no action.
    ''' </summary>
    Public Sensor_Action_C() As String = {"警告", "报警停机", "无"} '传感器数值动作
    Public Sensor_Action_TW() As String = {"警告", "報警停機", "無"}
    Public Sensor_Action_E() As String = {"Warning", "Shutdown", "None"}
    ''' <summary>
    ''' Index 0 makes the input active when its contact closes, and 1 when it opens.
    ''' </summary>
    Public InputAv_C() As String = {"闭合有效", "断开有效"}   '输入有效
    Public InputAv_TW() As String = {"閉合有效", "斷開有效"}
    Public InputAv_E() As String = {"Close to Activate", "Open to Activate"}
    ''' <summary>
    ''' Sets when a digital input counts: 0 only after the safety delay, 1 from the start of
    ''' cranking, 2 always, 3 never.
    ''' </summary>
    Public InputRanage_C() As String = {"安全延时后有效", "起动开始有效", "一直有效", "无效"}  '输入范围 
    Public InputRanage_TW() As String = {"安全延時後有效", "起動開始有效", "一直有效", "無效"}
    Public InputRanage_E() As String = {"From Safety On", "From Starting", "Always", "Never"}
    ''' <summary>
    ''' Index 0 stops at once on high temperature; 1 stops after the cooling-down run.
    ''' </summary>
    Public HighTempSD_Action_C() As String = {"立即停机", "散热停机"} '高温停机
    Public HighTempSD_Action_TW() As String = {"立即停機", "散熱停機"}
    Public HighTempSD_Action_E() As String = {"Immediate Stop", "Cooling Down"}
    ''' <summary>
    ''' Index 0 is normally open and 1 normally closed; the English labels shorten these to Open and
    ''' Close.
    ''' </summary>
    Public OutputType_C() As String = {"常开输出", "常闭输出"}  '输出定义
    Public OutputType_TW() As String = {"常開輸出", "常閉輸出"}
    Public OutputType_E() As String = {"Open", "Close"}
    ''' <summary>
    ''' The Chinese labels say when the contact closes (0 while inactive, 1 while active), while the
    ''' English array reads Invalid and Valid for the same two values.
    ''' </summary>
    Public Av_C() As String = {"无效时闭合", "有效时闭合"}  '遥控有效
    Public Av_TW() As String = {"無效時閉合", "有效時閉合"}
    Public Av_E() As String = {"Invalid", "Valid"}
    ''' <summary>
    ''' Index 0 runs without load and 1 with load.
    ''' </summary>
    Public DaiZai_C() As String = {"不带载", "带载"} '带载输出
    Public DaiZai_TW() As String = {"不帶載", "帶載"}
    Public DaiZai_E() As String = {"Off Load", "On Load"}
    ''' <summary>
    ''' Declared in the order C, E, TW rather than C, TW, E. Declaration order has no effect on
    ''' indexing, and all three arrays have 0 for running time and 1 for date.
    ''' </summary>
    Public TimeType_C() As String = {"运行时间", "日期"}
    Public TimeType_E() As String = {"Running Time", "Date"}
    Public TimeType_TW() As String = {"運行時間", "日期"}
    ''' <summary>
    ''' Three actions for a maintenance timer: 0 warning, 1 shutdown, 2 trip and stop. In _Action
    ''' these are 1, 7 and 6, so the two numberings cannot be swapped.
    ''' </summary>
    Public Maintenance_Action_C() As String = {"警告", "报警停机", "跳闸停机"} '维护传感器动作
    Public Maintenance_Action_TW() As String = {"警告", "報警停機", "跳閘停機"}
    Public Maintenance_Action_E() As String = {"Warning", "Shutdown", "Trip And Stop"}
    ''' <summary>
    ''' Four actions. Indexes 2 and 3 differ in whether the set stops after tripping, and the
    ''' English array labels them ELE Trip and Trip.
    ''' </summary>
    Public Load_Action_C() As String = {"警告", "报警停机", "跳闸停机", "跳闸不停机"} '负载激活延时动作
    Public Load_Action_TW() As String = {"警告", "報警停機", "跳閘停機", "跳閘不停機"}
    Public Load_Action_E() As String = {"Warning", "Shutdown", "ELE Trip", "Trip"}
    ''' <summary>
    ''' Index 0 is the standby set and 1 the master; the English labels are Obey and Master.
    ''' </summary>
    Public Master_Obey_C() As String = {"备机", "主机"} '备用机 从主机
    Public Master_Obey_TW() As String = {"備機", "主機"}
    Public Master_Obey_E() As String = {"Obey", "Master"}
    ''' <summary>
    ''' Index 0 is none and 1 is warning. These equal _Action 无 and 警告, so in this list alone the
    ''' index and the _Action value coincide.
    ''' </summary>
    Public Action_AsyCheck_C() As String = {"无", "警告"} '异步动作
    Public Action_AsyCheck_TW() As String = {"無", "警告"}
    Public Action_AsyCheck_E() As String = {"None", "Warning"}
    ''' <summary>
    ''' Indexes 0 and 1 match _Action, but 2, trip without stopping, is not _Action value 2, which
    ''' is 闭锁.
    ''' </summary>
    Public Action_ModelLess_C() As String = {"无", "警告", "跳闸不停机"} '本体动作
    Public Action_ModelLess_TW() As String = {"無", "警告", "跳闸不停机"}
    Public Action_ModelLess_E() As String = {"None", "Warning", "Trip"}
    ''' <summary>
    ''' Index 0 starts every set and 1 starts sets according to load. Both English labels end in a
    ''' space.
    ''' </summary>
    Public Action_StartOption_C() As String = {"全部开机", "按需求开机"} '起动选项                   
    Public Action_StartOption_TW() As String = {"全部開機", "按需求開機"}
    Public Action_StartOption_E() As String = {"Start All Sets ", "Start Sets as Load "}
    ''' <summary>
    ''' A single array for all languages, since the rates read the same in each. Rates fall from 500
    ''' kBit/s at 0 to 50 kBit/s at 3, so a higher index is a slower bus.
    ''' </summary>
    Public MSCBaudRate() As String = {"500 kBit/s", "250 kBit/s", "125 kBit/s", "50 kBit/s"}
    ''' <summary>
    ''' Base-load control basis: 0 is a percentage of the set's power and 1 is available power.
    ''' </summary>
    Public JZMode_C() As String = {"机组功率(%)", "可用功率"} '基载控制模式
    Public JZMode_TW() As String = {"機組功率(%)", "可用功率"}
    Public JZMode_E() As String = {"Gen Power(%)", "Available Power"}
    ''' <summary>
    ''' Four power-management modes, from 0 generator control to 3 load control. The English labels
    ''' shorten them to Gen, Mains, Takeover and Load Control.
    ''' </summary>
    Public LoadMode_C() As String = {"发电控制模式", "市电控制模式", "负载接收模式", "负载控制模式"} '功率管理模式
    Public LoadMode_TW() As String = {"發電控制模式", "市電控制模式", "負載接收模式", "負載控制模式"}
    Public LoadMode_E() As String = {"Gen", "Mains", "Takeover", "Load Control"}
    ''' <summary>
    ''' Active power mode: 0 is a fixed export and 1 makes power follow frequency.
    ''' </summary>
    Public PowerOutputMode_C() As String = {"恒功率", "频率-功率"}   '恒功率输出模式
    Public PowerOutputMode_TW() As String = {"恒功率", "頻率-功率"}
    Public PowerOutputMode_E() As String = {"Fixed Export", "Freq-Power"}
    ''' <summary>
    ''' Reactive power counterpart of the list above: 0 is a fixed export and 1 makes power follow
    ''' voltage. Both lists share the label 恒功率 at 0.
    ''' </summary>
    Public varOutputMode_C() As String = {"恒功率", "电压-功率"}   '无功恒功率输出模式
    Public varOutputMode_TW() As String = {"恒功率", "電壓-功率"}
    Public varOutputMode_E() As String = {"Fixed Export", "Voltage-Power"}
    ''' <summary>
    ''' Index 0 is disabled and 1 enabled, so a 0 or 1 flag can index it directly.
    ''' </summary>
    Public Enable_C() As String = {"不使能", "使能"}   '使能
    Public Enable_TW() As String = {"不使能", "使能"}
    Public Enable_E() As String = {"Disable", "Enable"}
    ''' <summary>
    ''' Forty engine interface choices, each label prefixed with its own index from 00 to 39. Entry
    ''' 00 is a conventional engine without electronic control and 01 a generic electronic one; the
    ''' others name particular engine and protocol variants. Codes 12, 13, 16, 18, 19, 23, 24, 28 to
    ''' 31, 38 and 39 are reserved.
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
        "36 YuChai", "37 WeiChai", "38 保留", "39 保留"}   '电子发动机类型
    ''' <summary>
    ''' Only 00 and 01 are worded differently from EngineType_C. The other entries repeat the same
    ''' model names, with 保留 at the reserved codes.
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
    ''' Uses Reserved where the Chinese arrays use 保留, at the same codes.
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
    ''' Sixteen temperature sensor choices, each prefixed with its index. Entry 00 is not used, 01
    ''' to 03 are user curves for resistance, 4-20 mA and 0-5 V inputs, 04 to 12 are preset curves,
    ''' and 13 to 15 are reserved.
    ''' </summary>
    Public Temperature_C() As String = {"00 不使用", "01 自定义电阻曲线", "02 自定义4-20mA曲线", "03 自定义0-5V曲线",
        "04 VDO", "05 CURTIS", "06 DATCON", "07 SGX",
        "08 SGD", "09 SGH", "10 PT100", "11 SUSUKI",
        "12 PRO", "13 保留", "14 保留", "15 保留"}  '温度传感器类型选择
    Public Temperature_TW() As String = {"00 不使用", "01 自定義電阻曲綫", "02 自定義4-20mA曲綫", "03 自定義0-5V曲綫",
        "04 VDO", "05 CURTIS", "06 DATCON", "07 SGX",
        "08 SGD", "09 SGH", "10 PT100", "11 SUSUKI",
        "12 PRO", "13 保留", "14 保留", "15 保留"}
    Public Temperature_E() As String = {"00 Not Used", "01 User Config(Res)", "02 User Config(4-20mA)", "03 User Config(0-5V)",
        "04 VDO", "05 CURTIS", "06 DATCON", "07 SGX",
        "08 SGD", "09 SGH", "10 PT100", "11 SUSUKI",
        "12 PRO", "13 Reserved", "14 Reserved", "15 Reserved"}
    ''' <summary>
    ''' Same layout as the temperature list for 00 to 03. The presets run from 04 to 14, some makers
    ''' appearing more than once at different full-scale pressures (10 Bar, 5 Bar, 7 Bar), and only
    ''' 15 is reserved.
    ''' </summary>
    Public Pressure_C() As String = {"00 不使用", "01 自定义电阻曲线", "02 自定义4-20mA曲线", "03 自定义0-5V曲线",
        "04 VDO 10Bar", "05 CURTIS", "06 DATCON 10Bar", "07 SGX",
        "08 SGD", "09 SGH", "10 VDO 5Bar", "11 DATCON 5Bar",
        "12 DATCON 7Bar", "13 SUSUKI", "14 PRO", "15 保留"}  '压力传感器类型选择
    Public Pressure_TW() As String = {"00 不使用", "01 自定義電阻曲綫", "02 自定義4-20mA曲綫", "03 自定義0-5V曲綫",
        "04 VDO 10Bar", "05 CURTIS", "06 DATCON 10Bar", "07 SGX",
        "08 SGD", "09 SGH", "10 VDO 5Bar", "11 DATCON 5Bar",
        "12 DATCON 7Bar", "13 SUSUKI", "14 PRO", "15 保留"}
    Public Pressure_E() As String = {"00 Not used", "01 User Config(Res)", "02 User Config(4-20mA)", "03 User Config(0-5V)",
        "04 VDO 10Bar", "05 CURTIS", "06 DATCON 10Bar", "07 SGX",
        "08 SGD", "09 SGH", "10 VDO 5Bar", "11 DATCON 5Bar",
        "12 DATCON 7Bar", "13 SUSUKI", "14 PRO", "15 Reserved"}
    ''' <summary>
    ''' Only 00 to 05 are in use: not used, the three user curves and two presets. Entries 06 to 15
    ''' are reserved, and the array still has sixteen entries like the other two sensor lists.
    ''' </summary>
    Public Level_C() As String = {"00 不使用", "01 自定义电阻曲线", "02 自定义4-20mA曲线", "03 自定义0-5V曲线",
        "04 SGD", "05 SGH", "06 保留", "07 保留",
        "08 保留", "09 保留", "10 保留", "11 保留",
        "12 保留", "13 保留", "14 保留", "15 保留"}  '液位传感器类型选择
    Public Level_TW() As String = {"00 不使用", "01 自定義電阻曲綫", "02 自定義4-20mA曲綫", "03 自定義0-5V曲綫",
        "04 SGD", "05 SGH", "06 保留", "07 保留",
        "08 保留", "09 保留", "10 保留", "11 保留",
        "12 保留", "13 保留", "14 保留", "15 保留"}
    Public Level_E() As String = {"00 Not used", "01 User Config(Res)", "02 User Config(4-20mA)", "03 User Config(0-5V)",
        "04 SGD", "05 SGH", "06 Reserved", "07 Reserved",
        "08 Reserved", "09 Reserved", "10 Reserved", "11 Reserved",
        "12 Reserved", "13 Reserved", "14 Reserved", "15 Reserved"}
    ''' <summary>
    ''' Seventy-one input functions, 00 to 70, each prefixed with its index. Entry 00 leaves the
    ''' input's meaning to the user, and several numbers are reserved. Some English labels end in a
    ''' space, as in "09 Auto Stop Inhibit ", which matters if a label is compared or measured.
    ''' </summary>
    Public Input_10_C() As String = {"00 用户自定义", "01 保留", "02 报警静音", "03 报警复位", "04 60Hz有效",
        "05 灯测试", "06 面板按键禁止", "07 冗余控制器有效", "08 怠速模式", "09 自动停机禁止",
        "10 自动开机禁止", "11 定时开机禁止", "12 发电合闸输出禁止", "13 发电合闸状态输入", "14 发电带载禁止",
        "15 保留", "16 保留", "17 自动模式输入", "18 自动模式禁止", "19 静态并联模式",
        "20 黑起动输入", "21 报警停机禁止", "22 仪表模式", "23 保留", "24 复位维护时间",
        "25 保留", "26 温度高停机输入", "27 油压低停机输入", "28 远程开机(带载)", "29 远程开机(不带载)",
        "30 手动开机输入", "31 远程开机(按需)", "32 保留", "33 模拟停机按键", "34 模拟手动按键",
        "35 保留", "36 模拟自动按键", "37 模拟起动按键", "38 模拟发电合分闸按键", "39 模拟市电合分闸按键",
        "40 NEL手动跳闸", "41 NEL手动重连", "42 功率管理模式", "43 市电并联模式", "44 主用选择",
        "45 保留", "46 保留", "47 选择配置1有效", "48 选择配置2有效", "49 选择配置3有效",
        "50 均衡运行测试", "51 升速输入", "52 降速输入", "53 升压输入", "54 降压输入",
        "55 保留", "56 水位低停机输入", "57 爆震停机输入", "58 燃气泄漏停机输入", "59 DL手动连接",
        "60 DL手动断开", "61 重载1询问", "62 重载1反馈", "63 重载2询问", "64 重载2反馈",
        "65 接地开关状态输入", "66 保留", "67 保留", "68 保留", "69 保留",
        "70 保留"}  '开关量10输入类型
    Public Input_10_TW() As String = {"00 用戶自定義", "01 保留", "02 報警靜音", "03 報警複位", "04 60Hz有效",
        "05 燈測試", "06 面板按鍵禁止", "07 冗餘控制器有效", "08 怠速模式", "09 自動停機禁止",
        "10 自動開機禁止", "11 定時開機禁止", "12 發電合閘輸出禁止", "13 發電合閘狀態輸入", "14 發電帶載禁止",
        "15 保留", "16 保留", "17 自動模式輸入", "18 自動模式禁止", "19 靜態幷聯模式",
        "20 黑起動輸入", "21 報警停機禁止", "22 儀錶模式", "23 保留", "24 複位維護時間",
        "25 保留", "26 溫度高停機輸入", "27 油壓低停機輸入", "28 遠程開機(帶載)", "29 遠程開機(不帶載)",
        "30 手動開機輸入", "31 遠程開機(按需)", "32 保留", "33 模擬停機按鍵", "34 模擬手動按鍵",
        "35 保留", "36 模擬自動按鍵", "37 模擬起動按鍵", "38 模擬發電合分閘按鍵", "39 模擬市電合分閘按鍵",
        "40 NEL手動跳閘", "41 NEL手動重連", "42 功率管理模式", "43 市電幷聯模式", "44 主用選擇",
        "45 保留", "46 保留", "47 選擇配置1有效", "48 選擇配置2有效", "49 選擇配置3有效",
        "50 均衡運行測試", "51 升速輸入", "52 降速輸入", "53 升壓輸入", "54 降壓輸入",
        "55 保留", "56 水位低停機輸入", "57 爆震停機輸入", "58 燃氣泄漏停機輸入", "59 DL手動連接",
        "60 DL手動斷開", "61 重載1詢問", "62 重載1反饋", "63 重載2詢問", "64 重載2反饋",
        "65 接地開關狀態輸入", "66 保留", "67 保留", "68 保留", "69 保留",
        "70 保留"}
    Public Input_10_E() As String = {"00 User Configured", "01 Reserved", "02 Alarm Mute", "03 Reset Alarm", "04 60Hz Active",
        "05 Lamp Test", "06 Panel Lock", "07 Redundancy Active", "08 Idle Speed Active", "09 Auto Stop Inhibit ",
        "10 Auto Start Inhibit ", "11 Scheduled Inhibit ", "12 Gen Close Inhibit", "13 Gen Closed Aux ", "14 Gen Load Inhibit ",
        "15 Reserved", "16 Reserved", "17 Auto Mode Lock", "18 Auto Mode Inhibit", "19 Static Parallel",
        "20 Black Start Input", "21 Alarm Stop Inhibit", "22 Instrument Mode", "23 Reserved", "24 Reset Maintenance ",
        "25 Reserved", "26 High Temp Shutdown", "27 Low OP Shutdown", "28 RemoteStart OnLoad", "29 RemoteStart OffLoad",
        "30 Manual Start Aux ", "31 RemoteStart Demand", "32 Reserved", "33 Simulate Stop Btn", "34 Simulate Manual Btn",
        "35 Reserved", "36 Simulate Auto Btn", "37 Simulate Start Btn", "38 Simulate G-Load Btn", "39 Simulate M-Load Btn",
        "40 NEL Manual Trip", "41 NEL Manual Recon", "42 Power Manager Mode", "43 Mains Parallel Mode", "44 First Priority",
        "45 Reserved", "46 Reserved", "47 Alternative Config1", "48 Alternative Config2", "49 Alternative Config3",
        "50 Balance Test", "51 Speed Raise", "52 Speed Drop", "53 Voltage Raise", "54 Voltage Drop",
        "55 Reserved", "56 Low Coolant Level", "57 Detonation Shutdown", "58 Gas Leak Shutdown", "59 DL Manual Connect",
        "60 DL Manual Trip", "61 HC1 Request", "62 HC1 Feedback", "63 HC2 Request", "64 HC2 Feedback",
        "65 GroundRelay Closed", "66 Reserved", "67 Reserved", "68 Reserved", "69 Reserved",
        "70 Reserved"}
    ''' <summary>
    ''' Three hundred output functions, 000 to 299, each prefixed with its index. The groups are:
    ''' 001 to 012 user-defined time and combined outputs, 069 to 078 the ten inputs, 081 to 096 the
    ''' sixteen expansion inputs, 099 to 217 individual alarms, 230 to 234 mode and load indication,
    ''' 240 to 279 forty PLC flags, and 280 to 299 reserved.
    ''' </summary>
    Public Output_10_C() As String = {"000 未使用", "001 自定义时间段输出1", "002 自定义时间段输出2", "003 自定义时间段输出3", "004 自定义时间段输出4",
        "005 自定义时间段输出5", "006 自定义时间段输出6", "007 自定义组合输出1", "008 自定义组合输出2", "009 自定义组合输出3",
        "010 自定义组合输出4", "011 自定义组合输出5", "012 自定义组合输出6", "013 保留", "014 保留",
        "015 燃气加浓控制", "016 燃气点火控制", "017 风门控制", "018 音响报警", "019 百叶窗控制",
        "020 燃油泵控制", "021 加热器控制", "022 冷却器控制", "023 预供燃油输出", "024 发电机充磁输出",
        "025 机油预润滑输出", "026 遥控输出", "027 保留", "028 同步指示", "029 发电合闸输出",
        "030 发电分闸输出", "031 保留", "032 保留", "033 起动继电器输出", "034 燃油继电器输出",
        "035 怠速控制", "036 升速输出", "037 降速输出", "038 得电停机控制", "039 脉冲降速输出",
        "040 ECU停机", "041 ECU电源", "042 脉冲升速输出", "043 起动成功输出", "044 发电正常输出",
        "045 发电允许带载", "046 保留", "047 正在同步", "048 公共报警", "049 公共跳闸停机报警",
        "050 公共停机报警", "051 公共跳闸不停机报警", "052 公共警告报警", "053 公共闭锁报警", "054 电池电压过高",
        "055 电池电压过低", "056 充电失败", "057 公共安全停机报警", "058 公共安全跳闸报警", "059 保留",
        "060 ECU警告报警", "061 ECU停机报警", "062 ECU通信失败", "063 PWM升压输出", "064 PWM降压输出",
        "065 PWM升速输出", "066 PWM降速输出", "067 保留", "068 保留", "069 输入口1有效",
        "070 输入口2有效", "071 输入口3有效", "072 输入口4有效", "073 输入口5有效", "074 输入口6有效",
        "075 输入口7有效", "076 输入口8有效", "077 输入口9有效", "078 输入口10有效", "079 保留",
        "080 保留", "081 扩展开关输入1有效", "082 扩展开关输入2有效", "083 扩展开关输入3有效", "084 扩展开关输入4有效",
        "085 扩展开关输入5有效", "086 扩展开关输入6有效", "087 扩展开关输入7有效", "088 扩展开关输入8有效", "089 扩展开关输入9有效",
        "090 扩展开关输入10有效", "091 扩展开关输入11有效", "092 扩展开关输入12有效", "093 扩展开关输入13有效", "094 扩展开关输入14有效",
        "095 扩展开关输入15有效", "096 扩展开关输入16有效", "097 保留", "098 保留", "099 紧急停机报警",
        "100 起动失败报警", "101 停机失败警告", "102 欠速警告", "103 欠速报警", "104 超速警告",
        "105 超速报警", "106 保留", "107 保留", "108 保留", "109 发电过频警告",
        "110 发电过频报警", "111 发电过压警告", "112 发电过压报警", "113 发电欠频警告", "114 发电欠频报警",
        "115 发电欠压警告", "116 发电欠压报警", "117 发电缺相", "118 发电逆相序", "119 过功率警告",
        "120 过功率报警", "121 逆功率警告", "122 逆功率报警", "123 过流警告", "124 过流报警",
        "125 保留", "126 保留", "127 保留", "128 保留", "129 保留",
        "130 保留", "131 保留", "132 保留", "133 保留", "134 NEL1跳闸",
        "135 NEL2跳闸", "136 NEL3跳闸", "137 保留", "138 保留", "139 温度高警告",
        "140 温度低警告", "141 温度高报警", "142 保留", "143 油压低警告", "144 油压低报警",
        "145 油压传感器开路", "146 保留", "147 燃油位低警告", "148 燃油位低报警", "149 保留",
        "150 编程传感器1高警告", "151 编程传感器1低警告", "152 编程传感器1高报警", "153 编程传感器1低报警", "154 编程传感器2高警告",
        "155 编程传感器2低警告", "156 编程传感器2高报警", "157 编程传感器2低报警", "158 保留", "159 保留",
        "160 保留", "161 保留", "162 扩展1传感15高报警", "163 扩展1传感15高警告", "164 扩展1传感15低报警",
        "165 扩展1传感15低警告", "166 扩展1传感16高报警", "167 扩展1传感16高警告", "168 扩展1传感16低报警", "169 扩展1传感16低警告",
        "170 扩展1传感17高报警", "171 扩展1传感17高警告", "172 扩展1传感17低报警", "173 扩展1传感17低警告", "174 扩展1传感18高报警",
        "175 扩展1传感18高警告", "176 扩展1传感18低报警", "177 扩展1传感18低警告", "178 扩展1传感19高报警", "179 扩展1传感19高警告",
        "180 扩展1传感19低报警", "181 扩展1传感19低警告", "182 扩展1传感20高报警", "183 扩展1传感20高警告", "184 扩展1传感20低报警",
        "185 扩展1传感20低警告", "186 扩展1传感21高报警", "187 扩展1传感21高警告", "188 扩展1传感21低报警", "189 扩展1传感21低警告",
        "190 扩展1传感22高报警", "191 扩展1传感22高警告", "192 扩展1传感22低报警", "193 扩展1传感22低警告", "194 扩展1传感23高报警",
        "195 扩展1传感23高警告", "196 扩展1传感23低报警", "197 扩展1传感23低警告", "198 扩展1传感24高报警", "199 扩展1传感24高警告",
        "200 扩展1传感24低报警", "201 扩展1传感24低警告", "202 AIN8传感1高报警", "203 AIN8传感1高警告", "204 AIN8传感1低报警",
        "205 AIN8传感1低警告", "206 AIN8传感2高报警", "207 AIN8传感2高警告", "208 AIN8传感2低报警", "209 AIN8传感2低警告",
        "210 AIN8传感3高报警", "211 AIN8传感3高警告", "212 AIN8传感3低报警", "213 AIN8传感3低警告", "214 AIN8传感4高报警",
        "215 AIN8传感4高警告", "216 AIN8传感4低报警", "217 AIN8传感4低警告", "218 保留", "219 保留",
        "220 DL1连接", "221 DL2连接", "222 DL3连接", "223 接地开关输出", "224 冗余控制器有效",
        "225 重载1应答", "226 重载2应答", "227 保留", "228 保留", "229 保留",
        "230 系统在停机模式", "231 系统在手动模式", "232 保留", "233 系统在自动模式", "234 发电带载指示",
        "235 保留", "236 保留", "237 保留", "238 保留", "239 保留",
        "240 PLC Flag 1", "241 PLC Flag 2", "242 PLC Flag 3", "243 PLC Flag 4", "244 PLC Flag 5",
        "245 PLC Flag 6", "246 PLC Flag 7", "247 PLC Flag 8", "248 PLC Flag 9", "249 PLC Flag 10",
        "250 PLC Flag 11", "251 PLC Flag 12", "252 PLC Flag 13", "253 PLC Flag 14", "254 PLC Flag 15",
        "255 PLC Flag 16", "256 PLC Flag 17", "257 PLC Flag 18", "258 PLC Flag 19", "259 PLC Flag 20",
        "260 PLC Flag 21", "261 PLC Flag 22", "262 PLC Flag 23", "263 PLC Flag 24", "264 PLC Flag 25",
        "265 PLC Flag 26", "266 PLC Flag 27", "267 PLC Flag 28", "268 PLC Flag 29", "269 PLC Flag 30",
        "270 PLC Flag 31", "271 PLC Flag 32", "272 PLC Flag 33", "273 PLC Flag 34", "274 PLC Flag 35",
        "275 PLC Flag 36", "276 PLC Flag 37", "277 PLC Flag 38", "278 PLC Flag 39", "279 PLC Flag 40",
        "280 保留", "281 保留", "282 保留", "283 保留", "284 保留",
        "285 保留", "286 保留", "287 保留", "288 保留", "289 保留",
        "290 保留", "291 保留", "292 保留", "293 保留", "294 保留",
        "295 保留", "296 保留", "297 保留", "298 保留", "299 保留"}  '开关量10输出类型
    ''' <summary>
    ''' Same 300 positions in traditional script. The PLC Flag labels at 240 to 279 are the same
    ''' text in all three arrays.
    ''' </summary>
    Public Output_10_TW() As String = {"000 未使用", "001 自定義時間段輸出1", "002 自定義時間段輸出2", "003 自定義時間段輸出3", "004 自定義時間段輸出4",
        "005 自定義時間段輸出5", "006 自定義時間段輸出6", "007 自定義組合輸出1", "008 自定義組合輸出2", "009 自定義組合輸出3",
        "010 自定義組合輸出4", "011 自定義組合輸出5", "012 自定義組合輸出6", "013 保留", "014 保留",
        "015 燃氣加濃控制", "016 燃氣點火控制", "017 風門控制", "018 音響報警", "019 百葉窗控制",
        "020 燃油泵控制", "021 加熱器控制", "022 冷却器控制", "023 預供燃油輸出", "024 發電機充磁輸出",
        "025 機油預潤滑輸出", "026 遙控輸出", "027 保留", "028 同步指示", "029 發電合閘輸出",
        "030 發電分閘輸出", "031 保留", "032 保留", "033 起動繼電器輸出", "034 燃油繼電器輸出",
        "035 怠速控制", "036 升速輸出", "037 降速輸出", "038 得電停機控制", "039 脉衝降速輸出",
        "040 ECU停機", "041 ECU電源", "042 脉衝升速輸出", "043 起動成功輸出", "044 發電正常輸出",
        "045 發電允許帶載", "046 保留", "047 正在同步", "048 公共報警", "049 公共跳閘停機報警",
        "050 公共停機報警", "051 公共跳閘不停機報警", "052 公共警告報警", "053 公共閉鎖報警", "054 電池電壓過高",
        "055 電池電壓過低", "056 充電失敗", "057 公共安全停機報警", "058 公共安全跳閘報警", "059 保留",
        "060 ECU警告報警", "061 ECU停機報警", "062 ECU通信失敗", "063 PWM升壓輸出", "064 PWM降壓輸出",
        "065 PWM升速輸出", "066 PWM降速輸出", "067 保留", "068 保留", "069 輸入口1有效",
        "070 輸入口2有效", "071 輸入口3有效", "072 輸入口4有效", "073 輸入口5有效", "074 輸入口6有效",
        "075 輸入口7有效", "076 輸入口8有效", "077 輸入口9有效", "078 輸入口10有效", "079 保留",
        "080 保留", "081 擴展開關輸入1有效", "082 擴展開關輸入2有效", "083 擴展開關輸入3有效", "084 擴展開關輸入4有效",
        "085 擴展開關輸入5有效", "086 擴展開關輸入6有效", "087 擴展開關輸入7有效", "088 擴展開關輸入8有效", "089 擴展開關輸入9有效",
        "090 擴展開關輸入10有效", "091 擴展開關輸入11有效", "092 擴展開關輸入12有效", "093 擴展開關輸入13有效", "094 擴展開關輸入14有效",
        "095 擴展開關輸入15有效", "096 擴展開關輸入16有效", "097 保留", "098 保留", "099 緊急停機報警",
        "100 起動失敗報警", "101 停機失敗警告", "102 欠速警告", "103 欠速報警", "104 超速警告",
        "105 超速報警", "106 保留", "107 保留", "108 保留", "109 發電過頻警告",
        "110 發電過頻報警", "111 發電過壓警告", "112 發電過壓報警", "113 發電欠頻警告", "114 發電欠頻報警",
        "115 發電欠壓警告", "116 發電欠壓報警", "117 發電缺相", "118 發電逆相序", "119 過功率警告",
        "120 過功率報警", "121 逆功率警告", "122 逆功率報警", "123 過流警告", "124 過流報警",
        "125 保留", "126 保留", "127 保留", "128 保留", "129 保留",
        "130 保留", "131 保留", "132 保留", "133 保留", "134 NEL1跳閘",
        "135 NEL2跳閘", "136 NEL3跳閘", "137 保留", "138 保留", "139 溫度高警告",
        "140 溫度低警告", "141 溫度高報警", "142 保留", "143 油壓低警告", "144 油壓低報警",
        "145 油壓傳感器開路", "146 保留", "147 燃油位低警告", "148 燃油位低報警", "149 保留",
        "150 編程傳感器1高警告", "151 編程傳感器1低警告", "152 編程傳感器1高報警", "153 編程傳感器1低報警", "154 編程傳感器2高警告",
        "155 編程傳感器2低警告", "156 編程傳感器2高報警", "157 編程傳感器2低報警", "158 保留", "159 保留",
        "160 保留", "161 保留", "162 擴展1傳感15高報警", "163 擴展1傳感15高警告", "164 擴展1傳感15低報警",
        "165 擴展1傳感15低警告", "166 擴展1傳感16高報警", "167 擴展1傳感16高警告", "168 擴展1傳感16低報警", "169 擴展1傳感16低警告",
        "170 擴展1傳感17高報警", "171 擴展1傳感17高警告", "172 擴展1傳感17低報警", "173 擴展1傳感17低警告", "174 擴展1傳感18高報警",
        "175 擴展1傳感18高警告", "176 擴展1傳感18低報警", "177 擴展1傳感18低警告", "178 擴展1傳感19高報警", "179 擴展1傳感19高警告",
        "180 擴展1傳感19低報警", "181 擴展1傳感19低警告", "182 擴展1傳感20高報警", "183 擴展1傳感20高警告", "184 擴展1傳感20低報警",
        "185 擴展1傳感20低警告", "186 擴展1傳感21高報警", "187 擴展1傳感21高警告", "188 擴展1傳感21低報警", "189 擴展1傳感21低警告",
        "190 擴展1傳感22高報警", "191 擴展1傳感22高警告", "192 擴展1傳感22低報警", "193 擴展1傳感22低警告", "194 擴展1傳感23高報警",
        "195 擴展1傳感23高警告", "196 擴展1傳感23低報警", "197 擴展1傳感23低警告", "198 擴展1傳感24高報警", "199 擴展1傳感24高警告",
        "200 擴展1傳感24低報警", "201 擴展1傳感24低警告", "202 AIN8傳感1高報警", "203 AIN8傳感1高警告", "204 AIN8傳感1低報警",
        "205 AIN8傳感1低警告", "206 AIN8傳感2高報警", "207 AIN8傳感2高警告", "208 AIN8傳感2低報警", "209 AIN8傳感2低警告",
        "210 AIN8傳感3高報警", "211 AIN8傳感3高警告", "212 AIN8傳感3低報警", "213 AIN8傳感3低警告", "214 AIN8傳感4高報警",
        "215 AIN8傳感4高警告", "216 AIN8傳感4低報警", "217 AIN8傳感4低警告", "218 保留", "219 保留",
        "220 DL1連接", "221 DL2連接", "222 DL3連接", "223 接地開關輸出", "224 冗餘控制器有效",
        "225 重載1應答", "226 重載2應答", "227 保留", "228 保留", "229 保留",
        "230 系統在停機模式", "231 系統在手動模式", "232 保留", "233 系統在自動模式", "234 發電帶載指示",
        "235 保留", "236 保留", "237 保留", "238 保留", "239 保留",
        "240 PLC Flag 1", "241 PLC Flag 2", "242 PLC Flag 3", "243 PLC Flag 4", "244 PLC Flag 5",
        "245 PLC Flag 6", "246 PLC Flag 7", "247 PLC Flag 8", "248 PLC Flag 9", "249 PLC Flag 10",
        "250 PLC Flag 11", "251 PLC Flag 12", "252 PLC Flag 13", "253 PLC Flag 14", "254 PLC Flag 15",
        "255 PLC Flag 16", "256 PLC Flag 17", "257 PLC Flag 18", "258 PLC Flag 19", "259 PLC Flag 20",
        "260 PLC Flag 21", "261 PLC Flag 22", "262 PLC Flag 23", "263 PLC Flag 24", "264 PLC Flag 25",
        "265 PLC Flag 26", "266 PLC Flag 27", "267 PLC Flag 28", "268 PLC Flag 29", "269 PLC Flag 30",
        "270 PLC Flag 31", "271 PLC Flag 32", "272 PLC Flag 33", "273 PLC Flag 34", "274 PLC Flag 35",
        "275 PLC Flag 36", "276 PLC Flag 37", "277 PLC Flag 38", "278 PLC Flag 39", "279 PLC Flag 40",
        "280 保留", "281 保留", "282 保留", "283 保留", "284 保留",
        "285 保留", "286 保留", "287 保留", "288 保留", "289 保留",
        "290 保留", "291 保留", "292 保留", "293 保留", "294 保留",
        "295 保留", "296 保留", "297 保留", "298 保留", "299 保留"}
    ''' <summary>
    ''' For each expansion channel, entries 162 to 201 give four outputs in the order high alarm,
    ''' high warning, low alarm, low warning. Channel n (15 to 24) therefore starts at 162 + 4 × (n
    ''' − 15); for example, channel 18 starts at 174. Entries 202 to 217 follow the same order for
    ''' AIN8 channels 1 to 4, while the programmable sensors at 150 to 157 put warnings before
    ''' alarms.
    ''' </summary>
    Public Output_10_E() As String = {"000 Not Used", "001 Custom Period 1", "002 Custom Period 2", "003 Custom Period 3", "004 Custom Period 4",
        "005 Custom Period 5", "006 Custom Period 6", "007 Custom Combined 1", "008 Custom Combined 2", "009 Custom Combined 3",
        "010 Custom Combined 4", "011 Custom Combined 5", "012 Custom Combined 6", "013 Reserved", "014 Reserved",
        "015 Gas Choke On", "016 Gas Ignition", "017 Air Flap Control", "018 Audible Alarm", "019 Louver Control",
        "020 Fuel Pump Control", "021 Heater Control", "022 Cooler Control", "023 Pre-fuel", "024 Generator Excite ",
        "025 Pre-lubricate", "026 Remote Control ", "027 Reserved", "028 Sync Indication ", "029 Close Gen Output",
        "030 Open Gen Output", "031 Reserved", "032 Reserved", "033 Start Relay", "034 Fuel Relay",
        "035 Idle Control", "036 Speed Raise Relay", "037 Speed Drop Relay", "038 Energise to Stop", "039 Speed Drop Pulse",
        "040 ECU Stop", "041 ECU Power Supply", "042 Speed Raise Pulse  ", "043 Crank Success", "044 Generator OK",
        "045 Generator Available", "046 Reserved", "047 Synchronizing", "048 Common Alarm", "049 Common Trip and Stop ",
        "050 Common Shutdown ", "051 Common Trip ", "052 Common Warning", "053 Common Block", "054 Battery Over Volt",
        "055 Battery Under Volt", "056 Charge Alt Failure", "057 Common Safety Stop", "058 Common Safety Trip", "059 Reserved",
        "060 ECU Warning", "061 ECU Shutdown", "062 ECU Com Fail", "063 PWM Voltage Raise", "064 PWM Voltage Drop",
        "065 PWM Speed Raise", "066 PWM Speed Drop", "067 Reserved", "068 Reserved", "069 Input 1 Active",
        "070 Input 2 Active", "071 Input 3 Active", "072 Input 4 Active", "073 Input 5 Active", "074 Input 6 Active",
        "075 Input 7 Active", "076 Input 8 Active", "077 Input 9 Active", "078 Input 10 Active", "079 Reserved",
        "080 Reserved", "081 Exp DI Input 1", "082 Exp DI Input 2", "083 Exp DI Input 3", "084 Exp DI Input 4",
        "085 Exp DI Input 5", "086 Exp DI Input 6", "087 Exp DI Input 7", "088 Exp DI Input 8", "089 Exp DI Input 9",
        "090 Exp DI Input 10", "091 Exp DI Input 11", "092 Exp DI Input 12", "093 Exp DI Input 13", "094 Exp DI Input 14",
        "095 Exp DI Input 15", "096 Exp DI Input 16", "097 Reserved", "098 Reserved", "099 Emergency Stop",
        "100 Fail to Start", "101 Fail to stop", "102 Under Speed Warn", "103 Under Speed Alarm", "104 Over Speed Warn",
        "105 Over Speed Alarm", "106 Reserved", "107 Reserved", "108 Reserved", "109 Gen OverFreq Warn",
        "110 Gen OverFreq Alarm", "111 Gen OverVolt Warn", "112 Gen OverVolt Alarm", "113 Gen UnderFreq Warn", "114 Gen UnderFreq Alarm",
        "115 Gen UnderVolt Warn", "116 Gen UnderVolt Alarm", "117 Gen Loss Of Phase", "118 Gen PhaseSeq Wrong", "119 Over Power Warn",
        "120 Over Power Alarm", "121 Reverse Power Warn", "122 Reverse Power Alarm", "123 Over Current Warn", "124 Over Current Alarm",
        "125 Reserved", "126 Reserved", "127 Reserved", "128 Reserved", "129 Reserved",
        "130 Reserved", "131 Reserved", "132 Reserved", "133 Reserved", "134 NEL1 Trip",
        "135 NEL2 Trip", "136 NEL3 Trip", "137 Reserved", "138 Reserved", "139 High Temp Warn",
        "140 Low Temp Warn", "141 High Temp Alarm", "142 Reserved", "143 Low OP Warn", "144 Low OP Alarm",
        "145 OP Sensor Open", "146 Reserved", "147 Low FL Warn", "148 Low FL Alarm", "149 Reserved",
        "150 Flex 1 High Warn", "151 Flex 1 Low Warn", "152 Flex 1 high Alarm", "153 Flex 1 Low Alarm", "154 Flex 2 high Warn",
        "155 Flex 2 Low Warn", "156 Flex 2 high Alarm", "157 Flex 2 Low Alarm", "158 Reserved", "159 Reserved",
        "160 Reserved", "161 Reserved", "162 Exp1Ch15 High Alarm", "163 Exp1Ch15 High Warn", "164 Exp1Ch15 Low Alarm",
        "165 Exp1Ch15 Low Warn", "166 Exp1Ch16 High Alarm", "167 Exp1Ch16 High Warn", "168 Exp1Ch16 Low Alarm", "169 Exp1Ch16 Low Warn",
        "170 Exp1Ch17 High Alarm", "171 Exp1Ch17 High Warn", "172 Exp1Ch17 Low Alarm", "173 Exp1Ch17 Low Warn", "174 Exp1Ch18 High Alarm",
        "175 Exp1Ch18 High Warn", "176 Exp1Ch18 Low Alarm", "177 Exp1Ch18 Low Warn", "178 Exp1Ch19 High Alarm", "179 Exp1Ch19 High Warn",
        "180 Exp1Ch19 Low Alarm", "181 Exp1Ch19 Low Warn", "182 Exp1Ch20 High Alarm", "183 Exp1Ch20 High Warn", "184 Exp1Ch20 Low Alarm",
        "185 Exp1Ch20 Low Warn", "186 Exp1Ch21 High Alarm", "187 Exp1Ch21 High Warn", "188 Exp1Ch21 Low Alarm", "189 Exp1Ch21 Low Warn",
        "190 Exp1Ch22 High Alarm", "191 Exp1Ch22 High Warn", "192 Exp1Ch22 Low Alarm", "193 Exp1Ch22 Low Warn", "194 Exp1Ch23 High Alarm",
        "195 Exp1Ch23 High Warn", "196 Exp1Ch23 Low Alarm", "197 Exp1Ch23 Low Warn", "198 Exp1Ch24 High Alarm", "199 Exp1Ch24 High Warn",
        "200 Exp1Ch24 Low Alarm", "201 Exp1Ch24 Low Warn", "202 AIN8Ch1 High Alarm", "203 AIN8Ch1 High Warn", "204 AIN8Ch1 Low Alarm",
        "205 AIN8Ch1 Low Warn", "206 AIN8Ch2 High Alarm", "207 AIN8Ch2 High Warn", "208 AIN8Ch2 Low Alarm", "209 AIN8Ch2 Low Warn",
        "210 AIN8Ch3 High Alarm", "211 AIN8Ch3 High Warn", "212 AIN8Ch3 Low Alarm", "213 AIN8Ch3 Low Warn", "214 AIN8Ch4 High Alarm",
        "215 AIN8Ch4 High Warn", "216 AIN8Ch4 Low Alarm", "217 AIN8Ch4 Low Warn", "218 Reserved", "219 Reserved",
        "220 DL1 Connect", "221 DL2 Connect", "222 DL3 Connect", "223 GroundRelay Output", "224 Redundancy Active",
        "225 HC1 ACK Output", "226 HC2 ACK Output", "227 Reserved", "228 Reserved", "229 Reserved",
        "230 Stop Mode", "231 Manual Mode", "232 Reserved", "233 Auto Mode", "234 Generator Load",
        "235 Reserved", "236 Reserved", "237 Reserved", "238 Reserved", "239 Reserved",
        "240 PLC Flag 1", "241 PLC Flag 2", "242 PLC Flag 3", "243 PLC Flag 4", "244 PLC Flag 5",
        "245 PLC Flag 6", "246 PLC Flag 7", "247 PLC Flag 8", "248 PLC Flag 9", "249 PLC Flag 10",
        "250 PLC Flag 11", "251 PLC Flag 12", "252 PLC Flag 13", "253 PLC Flag 14", "254 PLC Flag 15",
        "255 PLC Flag 16", "256 PLC Flag 17", "257 PLC Flag 18", "258 PLC Flag 19", "259 PLC Flag 20",
        "260 PLC Flag 21", "261 PLC Flag 22", "262 PLC Flag 23", "263 PLC Flag 24", "264 PLC Flag 25",
        "265 PLC Flag 26", "266 PLC Flag 27", "267 PLC Flag 28", "268 PLC Flag 29", "269 PLC Flag 30",
        "270 PLC Flag 31", "271 PLC Flag 32", "272 PLC Flag 33", "273 PLC Flag 34", "274 PLC Flag 35",
        "275 PLC Flag 36", "276 PLC Flag 37", "277 PLC Flag 38", "278 PLC Flag 39", "279 PLC Flag 40",
        "280 Reserved", "281 Reserved", "282 Reserved", "283 Reserved", "284 Reserved",
        "285 Reserved", "286 Reserved", "287 Reserved", "288 Reserved", "289 Reserved",
        "290 Reserved", "291 Reserved", "292 Reserved", "293 Reserved", "294 Reserved",
        "295 Reserved", "296 Reserved", "297 Reserved", "298 Reserved", "299 Reserved"}
    ''' <summary>
    ''' Repeat period for a schedule: 0 monthly, 1 weekly, 2 daily.
    ''' </summary>
    Public Cycle_C() As String = {"每月", "每周", "每天"} '循环开\停机周期    
    Public Cycle_TW() As String = {"每月", "每周", "每天"}
    Public Cycle_E() As String = {"Monthly", "Weekly", "Daily"}
    ''' <summary>
    ''' Holds the same three entries as Cycle, so the start and stop schedules offer the same
    ''' choices at the same indexes.
    ''' </summary>
    Public Cycle_Stop_C() As String = {"每月", "每周", "每天"} '循环开\停机周期 
    Public Cycle_Stop_TW() As String = {"每月", "每周", "每天"}
    Public Cycle_Stop_E() As String = {"Monthly", "Weekly", "Daily"}
    ''' <summary>
    ''' Sunday first, indexes 0 to 6, the same order as System.DayOfWeek, so a DayOfWeek value
    ''' converted to Integer picks the matching name.
    ''' </summary>
    Public Week_C() As String = {"星期日", "星期一", "星期二", "星期三", "星期四", "星期五", "星期六"}  '每周
    Public Week_TW() As String = {"星期日", "星期一", "星期二", "星期三", "星期四", "星期五", "星期六"}
    Public Week_E() As String = {"Sunday", "Monday", "Tuesday", "Wednesday", "Thursday", "Friday", "Saturday"}
    ''' <summary>
    ''' Entry i is the text for i + 1, so month 1 is at index 0; all three arrays hold the same
    ''' digits.
    ''' </summary>
    Public Month_C() As String = {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12"}  '每月 
    Public Month_TW() As String = {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12"}
    Public Month_E() As String = {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12"}
    ''' <summary>
    ''' Which week of the month: 0 to 3 are the first to fourth weeks and 4 is the last, whichever
    ''' week number that falls on.
    ''' </summary>
    Public WeekNum_C() As String = {"第一", "第二", "第三", "第四", "最后一个"} '周次
    Public WeekNum_TW() As String = {"第一", "第二", "第三", "第四", "最後一個"}
    Public WeekNum_E() As String = {"1st", "2nd", "3rd", "4th", "Last"}
    ''' <summary>
    ''' The index equals the hour, 0 to 23. The Chinese arrays add 时 or 時, and the English array is
    ''' bare digits.
    ''' </summary>
    Public Hour_C() As String = {"0时", "1时", "2时", "3时", "4时", "5时", "6时", "7时", "8时", "9时", "10时", "11时",
        "12时", "13时", "14时", "15时", "16时", "17时", "18时", "19时", "20时", "21时", "22时", "23时"}  '小时
    Public Hour_TW() As String = {"0時", "1時", "2時", "3時", "4時", "5時", "6時", "7時", "8時", "9時", "10時", "11時",
        "12時", "13時", "14時", "15時", "16時", "17時", "18時", "19時", "20時", "21時", "22時", "23時"}
    Public Hour_E() As String = {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11",
        "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23"}
    ''' <summary>
    ''' Index i is day i + 1, so indexes 0 to 30 cover days 1 to 31.
    ''' </summary>
    Public Day_C() As String = {"1号", "2号", "3号", "4号", "5号", "6号", "7号", "8号", "9号", "10号",
        "11号", "12号", "13号", "14号", "15号", "16号", "17号", "18号", "19号", "20号",
        "21号", "22号", "23号", "24号", "25号", "26号", "27号", "28号", "29号", "30号",
        "31号"} '天
    Public Day_TW() As String = {"1號", "2號", "3號", "4號", "5號", "6號", "7號", "8號", "9號", "10號",
        "11號", "12號", "13號", "14號", "15號", "16號", "17號", "18號", "19號", "20號",
        "21號", "22號", "23號", "24號", "25號", "26號", "27號", "28號", "29號", "30號",
        "31號"}
    ''' <summary>
    ''' English ordinals use th for 11 to 13 but st, nd and rd for 21, 22, 23 and 31.
    ''' </summary>
    Public Day_E() As String = {"1st", "2nd", "3rd", "4th", "5th", "6th", "7th", "8th", "9th", "10th",
        "11th", "12th", "13th", "14th", "15th", "16th", "17th", "18th", "19th", "20th",
        "21st", "22nd", "23rd", "24th", "25th", "26th", "27th", "28th", "29th", "30th",
        "31st"}
    ''' <summary>
    ''' Seven roles for the panel Fn key: 0 keeps it as Fn, and 1 to 6 make it act as stop, start,
    ''' manual, auto, close or open.
    ''' </summary>
    Public FnFunction_C() As String = {"Fn按键", "停机按键", "开机按键", "手动按键", "自动按键", "合闸按键", "分闸按键"} '面板Fn按键功能
    Public FnFunction_TW() As String = {"Fn按鍵", "停機按鍵", "開機按鍵", "手動按鍵", "自動按鍵", "合閘按鍵", "分閘按鍵"}
    Public FnFunction_E() As String = {"Fn Button", "Stop Button", "Start Button", "Manual Button", "Auto Button", "Close Button", "Open Button"}
    ''' <summary>
    ''' Index 0 is a single controller, 1 the main controller of a pair and 2 the redundant one.
    ''' </summary>
    Public Main_Redundant_C() As String = {"单控制器", "主控控制器", "冗余控制器"}
    Public Main_Redundant_TW() As String = {"單控制器", "主控控制器", "冗餘控制器"}
    Public Main_Redundant_E() As String = {"Sole Module", "Main Module", "Redundant Module"}
    ''' <summary>
    ''' Entry i is the text for info_Text value i; all three language arrays have 76 entries, 0 to
    ''' 75, in 15 rows of five and one more. Entry 12 contains a vbCrLf, so it shows on two lines. Entries 15 to
    ''' 17 keep spaces between the characters, and those spaces are part of the values. Index 10,
    ''' named 未连接, holds 通讯故障.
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
        "图片只能通过USB连接后写入", "通讯已连接，是否读取配置?", "只能放置半行", "确定这样操作?", "恢复成功!", "最多选择3项"}
    ''' <summary>
    ''' Same 76 positions in traditional script. Entry 59 reads 請聯繫廠家 where the simplified text has
    ''' 请与厂家联系, so matching entries are not always character-for-character conversions of each
    ''' other.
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
        "圖片只能通過USB連接後寫入", "通訊已連接，是否讀取配置?", "只能放置半行", "确定这样操作?", "恢復成功", "最多選擇3項"}
    ''' <summary>
    ''' The English lines break differently. Entry 12 uses two vbCrLf and shows on three lines, and
    ''' entries 20, 54 and 71 add a vbCrLf that the Chinese texts lack, so these messages take more
    ''' lines in English. Entries 10 and 11 are the short status texts COM Err and COM OK.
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
        "Picture only can be written in via USB connection.", "Communication has been connected." & vbCrLf & "Read the configuration or not?", "Only half line text can be placed!", "Sure?", "Success!", "Choose no more than 3 options"}
    ''' <summary>
    ''' Fourteen start and stop event causes. Despite the array's name, 1 and 2 are stops (manual
    ''' and automatic), 3 to 10 are start causes and 11 to 13 are reserved.
    ''' </summary>
    Public StartEvent_C() As String = {"手动开机", "手动停机", "自动停机", "远程不带载开机", "远程带载开机", "输入口市电异常开机", "市电异常开机",
        "调度不带载开机", "调度带载开机", "需求开机", "孤岛开机", "保留", "保留", "保留"}
    Public StartEvent_TW() As String = {"手動開機", "手動停機", "自動停機", "遠程不帶載開機", "遠程帶載開機", "輸入口市電異常開機", "市電異常開機",
        "調度不帶載開機", "調度帶載開機", "需求開機", "孤島開機", "保留", "保留", "保留"}
    Public StartEvent_E() As String = {"Manual Start", "Manual Stop", "Auto Stop", "RemoteStartOffLoad", "RemoteStart OnLoad", "AuxMainsFail Start", "Mains Fail Start",
        "Scheduled Off Load", "Scheduled On Load", "Demand Start", "Island Start", "Reserved", "Reserved", "Reserved"}
    ''' <summary>
    ''' Entry i is the display text for AlarmEnum value i, 240 entries in 48 rows of five. The
    ''' members named 保留1, 保留2 and 保留31 to 保留37 all show as plain 保留.
    ''' </summary>
    Public AlarmStr_C() As String = {"紧急停机报警", "超速报警", "欠速报警", "速度信号丢失", "发电过频",
        "发电欠频", "发电过压", "发电欠压", "起动失败报警", "发电过流",
        "电流不平衡", "接地故障", "逆功率报警", "过功率报警", "失磁故障",
        "ECU通信失败", "ECU报警", "温度高输入报警", "油压低输入报警", "MSC ID错误",
        "电压总线错误", "发电相序错误", "电压总线相序错误", "温度传感器开路", "发动机温度高",
        "发动机温度低", "温度传感器错误", "油压传感器开路", "油压高", "油压低",
        "油压传感器错误", "燃油位传感器开路", "燃油位高", "燃油位低", "燃油位传感器错误",
        "可编程传感器1开路", "可编程传感器1高", "可编程传感器1低", "可编程传感器1错误", "可编程传感器2开路",
        "可编程传感器2高", "可编程传感器2低", "可编程传感器2错误", "停机失败", "充电失败",
        "电池过压", "电池欠压", "同步失败", "GOV达到限制值", "AVR达到限制值",
        "发电容量不足", "电压不同步", "频率不同步", "相位不同步", "市电开关报警",
        "发电开关报警", "市电合闸失败", "发电合闸失败", "市电分闸失败", "发电分闸失败",
        "市电过频", "市电欠频", "市电过压", "市电欠压", "市电频率变化",
        "市电矢量漂移", "频率误差大警告", "MSC模块少", "维护时间到", "维护2时间到",
        "维护3时间到", "水位低报警", "爆震报警", "燃气泄漏报警", "发电逆相序",
        "发电缺相", "MSC1通信失败", "MSC2通信失败", "保留", "保留",
        "开关量输入口1", "开关量输入口2", "开关量输入口3", "开关量输入口4", "开关量输入口5",
        "开关量输入口6", "开关量输入口7", "开关量输入口8", "开关量输入口9", "开关量输入口10",
        "开关量输入口11", "开关量输入口12", "PLC功能1", "PLC功能2", "PLC功能3",
        "PLC功能4", "PLC功能5", "PLC功能6", "PLC功能7", "PLC功能8",
        "PLC功能9", "PLC功能10", "PLC功能11", "PLC功能12", "PLC功能13",
        "PLC功能14", "PLC功能15", "PLC功能16", "PLC功能17", "PLC功能18",
        "PLC功能19", "PLC功能20", "DIN16通信失败", "DIN16输入1", "DIN16输入2",
        "DIN16输入3", "DIN16输入4", "DIN16输入5", "DIN16输入6", "DIN16输入7",
        "DIN16输入8", "DIN16输入9", "DIN16输入10", "DIN16输入11", "DIN16输入12",
        "DIN16输入13", "DIN16输入14", "DIN16输入15", "DIN16输入16", "DOUT16通信失败",
        "AIN24 1通信失败", "AIN24 1缸温高", "AIN24 1排温高", "AIN24 1缸温差大", "AIN24 1传感器15开路",
        "AIN24 1传感器15高", "AIN24 1传感器15低", "AIN24 1传感器16开路", "AIN24 1传感器16高", "AIN24 1传感器16低",
        "AIN24 1传感器17开路", "AIN24 1传感器17高", "AIN24 1传感器17低", "AIN24 1传感器18开路", "AIN24 1传感器18高",
        "AIN24 1传感器18低", "AIN24 1传感器19开路", "AIN24 1传感器19高", "AIN24 1传感器19低", "AIN24 1传感器20开路",
        "AIN24 1传感器20高", "AIN24 1传感器20低", "AIN24 1传感器21开路", "AIN24 1传感器21高", "AIN24 1传感器21低",
        "AIN24 1传感器22开路", "AIN24 1传感器22高", "AIN24 1传感器22低", "AIN24 1传感器23开路", "AIN24 1传感器23高",
        "AIN24 1传感器23低", "AIN24 1传感器24开路", "AIN24 1传感器24高", "AIN24 1传感器24低", "AIN24 2通信失败",
        "AIN24 2缸温高", "AIN24 2排温高", "AIN24 2缸温差大", "AIN24 2传感器15开路", "AIN24 2传感器15高",
        "AIN24 2传感器15低", "AIN24 2传感器16开路", "AIN24 2传感器16高", "AIN24 2传感器16低", "AIN24 2传感器17开路",
        "AIN24 2传感器17高", "AIN24 2传感器17低", "AIN24 2传感器18开路", "AIN24 2传感器18高", "AIN24 2传感器18低",
        "AIN24 2传感器19开路", "AIN24 2传感器19高", "AIN24 2传感器19低", "AIN24 2传感器20开路", "AIN24 2传感器20高",
        "AIN24 2传感器20低", "AIN24 2传感器21开路", "AIN24 2传感器21高", "AIN24 2传感器21低", "AIN24 2传感器22开路",
        "AIN24 2传感器22高", "AIN24 2传感器22低", "AIN24 2传感器23开路", "AIN24 2传感器23高", "AIN24 2传感器23低",
        "AIN24 2传感器24开路", "AIN24 2传感器24高", "AIN24 2传感器24低", "功率因数低", "波形失真度高",
        "发电电压不平衡", "MSC市电解列", "接地开关合闸失败", "接地开关分闸失败", "静态并联失败",
        "主控控制器失败", "保留", "保留", "AIN8通信失败", "AIN8传感器1开路",
        "AIN8传感器1高", "AIN8传感器1低", "AIN8传感器2开路", "AIN8传感器2高", "AIN8传感器2低",
        "AIN8传感器3开路", "AIN8传感器3高", "AIN8传感器3低", "AIN8传感器4开路", "AIN8传感器4高",
        "AIN8传感器4低", "AIN8传感器5开路", "AIN8传感器5高", "AIN8传感器5低", "AIN8传感器6开路",
        "AIN8传感器6高", "AIN8传感器6低", "AIN8传感器7开路", "AIN8传感器7高", "AIN8传感器7低",
        "AIN8传感器8开路", "AIN8传感器8高", "AIN8传感器8低", "保留", "保留",
        "保留", "保留", "保留", "保留", "保留"}
    ''' <summary>
    ''' Same 240 positions in traditional script, including 主控控制器失敗 at 205.
    ''' </summary>
    Public AlarmStr_TW() As String = {"緊急停機報警", "超速報警", "欠速報警", "速度信號丟失", "發電過頻",
        "發電欠頻", "發電過壓", "發電欠壓", "起動失敗報警", "發電過流",
        "電流不平衡", "接地故障", "逆功率報警", "過功率報警", "失磁故障",
        "ECU通信失敗", "ECU報警", "溫度高輸入報警", "油壓低輸入報警", "MSC ID錯誤",
        "電壓總綫錯誤", "發電相序錯誤", "電壓總綫相序錯誤", "溫度傳感器開路", "發動機溫度高",
        "發動機溫度低", "溫度傳感器錯誤", "油壓傳感器開路", "油壓高", "油壓低",
        "油壓傳感器錯誤", "燃油位傳感器開路", "燃油位高", "燃油位低", "燃油位傳感器錯誤",
        "可編程傳感器1開路", "可編程傳感器1高", "可編程傳感器1低", "可編程傳感器1錯誤", "可編程傳感器2開路",
        "可編程傳感器2高", "可編程傳感器2低", "可編程傳感器2錯誤", "停機失敗", "充電失敗",
        "電池過壓", "電池欠壓", "同步失敗", "GOV達到限制值", "AVR達到限制值",
        "發電容量不足", "電壓不同步", "頻率不同步", "相位不同步", "市電開關報警",
        "發電開關報警", "市電合閘失敗", "發電合閘失敗", "市電分閘失敗", "發電分閘失敗",
        "市電過頻", "市電欠頻", "市電過壓", "市電欠壓", "市電頻率變化",
        "市電矢量漂移", "頻率誤差大警告", "MSC模塊少", "維護時間到", "維護2時間到",
        "維護3時間到", "水位低報警", "爆震報警", "燃氣泄漏報警", "發電逆相序",
        "發電缺相", "MSC1通信失敗", "MSC2通信失敗", "保留", "保留",
        "開關量輸入口1", "開關量輸入口2", "開關量輸入口3", "開關量輸入口4", "開關量輸入口5",
        "開關量輸入口6", "開關量輸入口7", "開關量輸入口8", "開關量輸入口9", "開關量輸入口10",
        "開關量輸入口11", "開關量輸入口12", "PLC功能1", "PLC功能2", "PLC功能3",
        "PLC功能4", "PLC功能5", "PLC功能6", "PLC功能7", "PLC功能8",
        "PLC功能9", "PLC功能10", "PLC功能11", "PLC功能12", "PLC功能13",
        "PLC功能14", "PLC功能15", "PLC功能16", "PLC功能17", "PLC功能18",
        "PLC功能19", "PLC功能20", "DIN16通信失敗", "DIN16輸入1", "DIN16輸入2",
        "DIN16輸入3", "DIN16輸入4", "DIN16輸入5", "DIN16輸入6", "DIN16輸入7",
        "DIN16輸入8", "DIN16輸入9", "DIN16輸入10", "DIN16輸入11", "DIN16輸入12",
        "DIN16輸入13", "DIN16輸入14", "DIN16輸入15", "DIN16輸入16", "DOUT16通信失敗",
        "AIN24 1通信失敗", "AIN24 1缸溫高", "AIN24 1排溫高", "AIN24 1缸溫差大", "AIN24 1傳感器15開路",
        "AIN24 1傳感器15高", "AIN24 1傳感器15低", "AIN24 1傳感器16開路", "AIN24 1傳感器16高", "AIN24 1傳感器16低",
        "AIN24 1傳感器17開路", "AIN24 1傳感器17高", "AIN24 1傳感器17低", "AIN24 1傳感器18開路", "AIN24 1傳感器18高",
        "AIN24 1傳感器18低", "AIN24 1傳感器19開路", "AIN24 1傳感器19高", "AIN24 1傳感器19低", "AIN24 1傳感器20開路",
        "AIN24 1傳感器20高", "AIN24 1傳感器20低", "AIN24 1傳感器21開路", "AIN24 1傳感器21高", "AIN24 1傳感器21低",
        "AIN24 1傳感器22開路", "AIN24 1傳感器22高", "AIN24 1傳感器22低", "AIN24 1傳感器23開路", "AIN24 1傳感器23高",
        "AIN24 1傳感器23低", "AIN24 1傳感器24開路", "AIN24 1傳感器24高", "AIN24 1傳感器24低", "AIN24 2通信失敗",
        "AIN24 2缸溫高", "AIN24 2排溫高", "AIN24 2缸溫差大", "AIN24 2傳感器15開路", "AIN24 2傳感器15高",
        "AIN24 2傳感器15低", "AIN24 2傳感器16開路", "AIN24 2傳感器16高", "AIN24 2傳感器16低", "AIN24 2傳感器17開路",
        "AIN24 2傳感器17高", "AIN24 2傳感器17低", "AIN24 2傳感器18開路", "AIN24 2傳感器18高", "AIN24 2傳感器18低",
        "AIN24 2傳感器19開路", "AIN24 2傳感器19高", "AIN24 2傳感器19低", "AIN24 2傳感器20開路", "AIN24 2傳感器20高",
        "AIN24 2傳感器20低", "AIN24 2傳感器21開路", "AIN24 2傳感器21高", "AIN24 2傳感器21低", "AIN24 2傳感器22開路",
        "AIN24 2傳感器22高", "AIN24 2傳感器22低", "AIN24 2傳感器23開路", "AIN24 2傳感器23高", "AIN24 2傳感器23低",
        "AIN24 2傳感器24開路", "AIN24 2傳感器24高", "AIN24 2傳感器24低", "功率因數低", "波形失真度高",
        "發電電壓不平衡", "MSC市電解列", "接地開關合閘失敗", "接地開關分閘失敗", "靜態幷聯失敗",
        "主控控制器失敗", "保留", "保留", "AIN8通信失敗", "AIN8傳感器1開路",
        "AIN8傳感器1高", "AIN8傳感器1低", "AIN8傳感器2開路", "AIN8傳感器2高", "AIN8傳感器2低",
        "AIN8傳感器3開路", "AIN8傳感器3高", "AIN8傳感器3低", "AIN8傳感器4開路", "AIN8傳感器4高",
        "AIN8傳感器4低", "AIN8傳感器5開路", "AIN8傳感器5高", "AIN8傳感器5低", "AIN8傳感器6開路",
        "AIN8傳感器6高", "AIN8傳感器6低", "AIN8傳感器7開路", "AIN8傳感器7高", "AIN8傳感器7低",
        "AIN8傳感器8開路", "AIN8傳感器8高", "AIN8傳感器8低", "保留", "保留",
        "保留", "保留", "保留", "保留", "保留"}
    ''' <summary>
    ''' The English texts are shortened, using OP for oil pressure, FL for fuel level and Flex. for
    ''' the programmable sensors. Some are worded differently from the Chinese; for example, 电流不平衡
    ''' at 10 is Negative Seq Current.
    ''' </summary>
    Public AlarmStr_E() As String = {"Emergency Stop", "Over Speed", "Under Speed", "Loss of Speed Signal", "Gen Over Frequency",
        "Gen Under Frequency", "Gen Over Voltage", "Gen Under Voltage", "Fail to Start", "Over Current",
        "Negative Seq Current", "Earth Fault", "Reverse Power", "Over Power", "Loss of Excition",
        "ECU Com Fail Alarm", "ECU Alarm", "Aux High Temp Alarm", "Aux Low OP Alarm", "MSC ID Error",
        "Volt Bus Error", "Gen Phase Seq Wrong", "Bus Phase Seq Wrong", "Temp Sensor Open", "Engine Temp High",
        "Engine Temp Low", "Temp Sensor Wrong", "OP Sensor Open", "OP High", "OP Low",
        "OP Sensor Wrong", "FL Sensor Open", "Fuel Level High", "Fuel Level Low", "FL Sensor Wrong",
        "Flex. Sensor 1 Open", "Flex. Sensor 1 High", "Flex. Sensor 1 Low", "Flex. Sensor 1 Wrong", "Flex. Sensor 2 Open",
        "Flex. Sensor 2 High", "Flex. Sensor 2 Low", "Flex. Sensor 2 Wrong", "Fail to Stop", "Charge Alt Fail",
        "Battery Over Voltage", "Battery Under Voltage", "Fail to Sync", "GOV Reach Limit", "AVR Reach Limit",
        "Gen Insuffice Capacity", "Volt ASynchrony", "Freq ASynchrony", "Phase ASynchrony", "Mains Breaker Alarm",
        "Gen Breaker Alarm", "Mains Close Failure", "Gen Close Failure", "Mains Open Failure", "Gen Open Failure",
        "Mains Over Freq", "Mains Under Freq", "Mains Over Voltage", "Mains Under Voltage", "Mains ROCOF",
        "Mains Vector Shift", "Freq Error Too High", "MSC Too Few Sets", "Maintenance Due", "Maintenance 2 Due",
        "Maintenance 3 Due", "Low Coolant Level", "Detonation Alarm", "Gas Leak Alarm", "Gen Reverse Phase",
        "Gen Loss Of Phase", "MSC1 Com Fail", "MSC2 Com Fail", "Reserved", "Reserved",
        "Digital Input 1", "Digital Input 2", "Digital Input 3", "Digital Input 4", "Digital Input 5",
        "Digital Input 6", "Digital Input 7", "Digital Input 8", "Digital Input 9", "Digital Input 10",
        "Digital Input 11", "Digital Input 12", "PLC Function 1", "PLC Function 2", "PLC Function 3",
        "PLC Function 4", "PLC Function 5", "PLC Function 6", "PLC Function 7", "PLC Function 8",
        "PLC Function 9", "PLC Function 10", "PLC Function 11", "PLC Function 12", "PLC Function 13",
        "PLC Function 14", "PLC Function 15", "PLC Function 16", "PLC Function 17", "PLC Function 18",
        "PLC Function 19", "PLC Function 20", "DIN16 Com Fail", "DIN16 Input 1", "DIN16 Input 2",
        "DIN16 Input 3", "DIN16 Input 4", "DIN16 Input 5", "DIN16 Input 6", "DIN16 Input 7",
        "DIN16 Input 8", "DIN16 Input 9", "DIN16 Input 10", "DIN16 Input 11", "DIN16 Input 12",
        "DIN16 Input 13", "DIN16 Input 14", "DIN16 Input 15", "DIN16 Input 16", "DOUT16 Com Fail",
        "AIN24 1 Com Fail", "AIN24 1 Cyl Temp. High", "AIN24 1 ExhaustTempHigh", "AIN24 1 Cyl Temp. Diff", "AIN24 1 Sensor 15 Open",
        "AIN24 1 Sensor 15 High", "AIN24 1 Sensor 15 Low", "AIN24 1 Sensor 16 Open", "AIN24 1 Sensor 16 High", "AIN24 1 Sensor 16 Low",
        "AIN24 1 Sensor 17 Open", "AIN24 1 Sensor 17 High", "AIN24 1 Sensor 17 Low", "AIN24 1 Sensor 18 Open", "AIN24 1 Sensor 18 High",
        "AIN24 1 Sensor 18 Low", "AIN24 1 Sensor 19 Open", "AIN24 1 Sensor 19 High", "AIN24 1 Sensor 19 Low", "AIN24 1 Sensor 20 Open",
        "AIN24 1 Sensor 20 High", "AIN24 1 Sensor 20 Low", "AIN24 1 Sensor 21 Open", "AIN24 1 Sensor 21 High", "AIN24 1 Sensor 21 Low",
        "AIN24 1 Sensor 22 Open", "AIN24 1 Sensor 22 High", "AIN24 1 Sensor 22 Low", "AIN24 1 Sensor 23 Open", "AIN24 1 Sensor 23 High",
        "AIN24 1 Sensor 23 Low", "AIN24 1 Sensor 24 Open", "AIN24 1 Sensor 24 High", "AIN24 1 Sensor 24 Low", "AIN24 2 Com Fail",
        "AIN24 2 Cyl Temp. High", "AIN24 2 ExhaustTempHigh", "AIN24 2 Cyl Temp. Diff", "AIN24 2 Sensor 15 Open", "AIN24 2 Sensor 15 High",
        "AIN24 2 Sensor 15 Low", "AIN24 2 Sensor 16 Open", "AIN24 2 Sensor 16 High", "AIN24 2 Sensor 16 Low", "AIN24 2 Sensor 17 Open",
        "AIN24 2 Sensor 17 High", "AIN24 2 Sensor 17 Low", "AIN24 2 Sensor 18 Open", "AIN24 2 Sensor 18 High", "AIN24 2 Sensor 18 Low",
        "AIN24 2 Sensor 19 Open", "AIN24 2 Sensor 19 High", "AIN24 2 Sensor 19 Low", "AIN24 2 Sensor 20 Open", "AIN24 2 Sensor 20 High",
        "AIN24 2 Sensor 20 Low", "AIN24 2 Sensor 21 Open", "AIN24 2 Sensor 21 High", "AIN24 2 Sensor 21 Low", "AIN24 2 Sensor 22 Open",
        "AIN24 2 Sensor 22 High", "AIN24 2 Sensor 22 Low", "AIN24 2 Sensor 23 Open", "AIN24 2 Sensor 23 High", "AIN24 2 Sensor 23 Low",
        "AIN24 2 Sensor 24 Open", "AIN24 2 Sensor 24 High", "AIN24 2 Sensor 24 Low", "PF Low", "THD High",
        "Gen Volt Unbalance", "MSC Mains Decoupling", "Ground Relay Close Failure", "Ground Relay Open Failure", "Static Parallel Failure",
        "Main Controller Failure", "Reserved", "Reserved", "AIN8 Com Fail", "AIN8 Sensor 1 Open",
        "AIN8 Sensor 1 High", "AIN8 Sensor 1 Low", "AIN8 Sensor 2 Open", "AIN8 Sensor 2 High", "AIN8 Sensor 2 Low",
        "AIN8 Sensor 3 Open", "AIN8 Sensor 3 High", "AIN8 Sensor 3 Low", "AIN8 Sensor 4 Open", "AIN8 Sensor 4 High",
        "AIN8 Sensor 4 Low", "AIN8 Sensor 5 Open", "AIN8 Sensor 5 High", "AIN8 Sensor 5 Low", "AIN8 Sensor 6 Open",
        "AIN8 Sensor 6 High", "AIN8 Sensor 6 Low", "AIN8 Sensor 7 Open", "AIN8 Sensor 7 High", "AIN8 Sensor 7 Low",
        "AIN8 Sensor 8 Open", "AIN8 Sensor 8 High", "AIN8 Sensor 8 Low", "Reserved", "Reserved",
        "Reserved", "Reserved", "Reserved", "Reserved", "Reserved"}
    ''' <summary>
    ''' Fifteen set states that match EngState 0 to 14 in order, with longer wording. EngState's
    ''' sixteenth entry, 停稳后延时, has no counterpart here, so a state code of 15 is in range only for
    ''' EngState.
    ''' </summary>
    Public GensStatus_C() As String = {"待机", "开机预热延时", "燃油输出延时", "正在起动", "起动间隔延时", "安全运行延时", "开机怠速延时", "开机暖机延时",
        "机组等待带载", "机组正常运行", "停机散热延时", "停机怠速延时", "得电停机延时", "等待机组停稳", "机组停机失败"}
    ''' <summary>
    ''' Same fifteen positions in traditional script.
    ''' </summary>
    Public GensStatus_TW() As String = {"待機", "開機預熱延時", "燃油輸出延時", "正在起動", "起動間隔延時", "安全運行延時", "開機怠速延時", "開機暖機延時",
        "機組等待帶載", "機組正常運行", "停機散熱延時", "停機怠速延時", "得電停機延時", "等待機組停穩", "機組停機失敗"}
    Public GensStatus_E() As String = {"At Rest", "Preheat Time", "Fuel Output", "Cranking", "Crank Rest", "Safe Time", "Start Idle", "Start Warm Up",
        "Gens Waiting Load", "Gens Normal Running", "Cooling Time", "Stop Idle", "ETS Hold Time", "Wait Stop", "Failed to Stop"}
    ''' <summary>
    ''' Twenty-four selectable readings: 0 to 6 are the mains phase and line voltages and then
    ''' frequency, 7 to 13 the same for the generator, 14 to 16 the phase currents, 17 to 21 engine
    ''' and battery values, and 22 and 23 active and reactive power.
    ''' </summary>
    Public Display_Item_C() As String = {"市电UA", "市电UB", "市电UC", "市电UAB", "市电UBC", "市电UCA", "市电频率", "发电UA",
        "发电UB", "发电UC", "发电UAB", "发电UBC", "发电UCA", "发电频率", "A相电流", "B相电流",
        "C相电流", "水温", "油压", "燃油位", "转速", "电池电压", "有功功率", "无功功率"}
    Public Display_Item_TW() As String = {"市電UA", "市電UB", "市電UC", "市電UAB", "市電UBC", "市電UCA", "市電頻率", "發電UA",
        "發電UB", "發電UC", "發電UAB", "發電UBC", "發電UCA", "發電頻率", "A相電流", "B相電流",
        "C相電流", "水溫", "油壓", "燃油位", "轉速", "電池電壓", "有功功率", "無功功率"}
    Public Display_Item_E() As String = {"Mains UA", "Mains UB", "Mains UC", "Mains UAB", "Mains UBC", "Mains UCA", "Mains Frequency", "Gen UA",
        "Gen UB", "Gen UC", "Gen UAB", "Gen UBC", "Gen UCA", "Gen Frequency", "Current A", "Current B",
        "Current C", "Temperature", "Pressure", "Fuel Level", "Engine Speed", "Battery Voltage", "Active Power", "Reactive Power"}
    ''' <summary>
    ''' Index 0 never mutes, 1 mutes only by the panel key and 2 mutes.
    ''' </summary>
    Public Mute_Item_C() As String = {"不静音", "仅按键静音", "静音"}
    Public Mute_Item_TW() As String = {"不靜音", "僅按鍵靜音", "靜音"}
    Public Mute_Item_E() As String = {"No Mute", "Just Mute Press Key", "Mute"}
    ''' <summary>
    ''' Two ways the alarm can act: 0 trips and stops, and 1 is treated as an auxiliary mains
    ''' failure.
    ''' </summary>
    Public AlarmAction_C() As String = {"跳闸停机", "辅助市电失败"}
    Public AlarmAction_TW() As String = {"跳閘停機", "輔助市電失敗"}
    Public AlarmAction_E() As String = {"Trip and Stop", "Auxiliary mains fail"}
    ''' <summary>
    ''' Governor output path: 0 is internal relays and 1 internal analogue.
    ''' </summary>
    Public GovOut_C() As String = {"内部继电器", "内部模拟量"}
    Public GovOut_TW() As String = {"內部繼電器", "內部模擬量"}
    Public GovOut_E() As String = {"Internal Relays", "Internal Analogue"}
    ''' <summary>
    ''' Adds 无 at 0, so relay and analogue are 1 and 2 here but 0 and 1 in GovOut; the two indexes
    ''' cannot be swapped.
    ''' </summary>
    Public AvrOut_C() As String = {"无", "内部继电器", "内部模拟量"}
    Public AvrOut_TW() As String = {"無", "內部繼電器", "內部模擬量"}
    Public AvrOut_E() As String = {"None", "Internal Relays", "Internal Analogue"}
    ''' <summary>
    ''' Index 0 is no adjustment, 1 adjusts to the rated frequency and 2 to the centre point.
    ''' </summary>
    Public GOV_C() As String = {"无", "调整额定频率", "调整中心点"}
    Public GOV_TW() As String = {"無", "調整額定頻率", "調整中心點"}
    Public GOV_E() As String = {"None", "Adjust to Rated Frequency", "Adjust to Center Point"}
 
    ''' <summary>
    ''' Same three positions as GOV, with rated voltage in place of rated frequency at 1.
    ''' </summary>
    Public AVR_C() As String = {"无", "调整额定电压", "调整中心点"}
    Public AVR_TW() As String = {"無", "調整額定電壓", "調整中心點"}
    Public AVR_E() As String = {"None", "Adjust to Rated Voltage", "Adjust to Center Point"}
    ''' <summary>
    ''' Thirteen quantities, each prefixed with its index. Entry 0 is unused, 1 to 8 are engine and
    ''' battery readings, 9 to 11 are total active, reactive and apparent power, and 12 is a PLC
    ''' variable.
    ''' </summary>
    Public Function_C() As String = {"0 未使用", "1 发动机转速", "2 发动机温度", "3 机油压力", "4 燃油位", "5 可编程传感器1", "6 可编程传感器2",
        "7 电池电压", "8 充电机电压", "9 总有功功率", "10 总无功功率", "11 总视在功率", "12 PLC变量X1"}
    Public Function_TW() As String = {"0 未使用", "1 發動機轉速", "2 發動機溫度", "3 機油壓力", "4 燃油位", "5 可編程傳感器1", "6 可編程傳感器2",
        "7 電池電壓", "8 充電機電壓", "9 總有功功率", "10 總無功功率", "11 總視在功率", "12 PLC變量X1"}
    Public Function_E() As String = {"0 Not Used ", "1 Engine Speed", "2 Engine Temperature", "3 Engine Oil Pressure", "4 Fuel Level", "5 Flexible Sensor 1", "6 Flexible Senser 2",
        "7 Battery Voltage", "8 Charger Voltage", "9 Active Power", "10 Reactive Power", "11 Apparent Power", "12 PLC Variable X1"}
End Module
