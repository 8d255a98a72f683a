''' <summary>
''' Shared lists and state of the PLC ladder editors (HGM9800N's Frm_PLC and its nodes, HGM9400N's, HGM9700's,
''' HGM9X00's and Frm_PLC_CommRT here). The option
''' lists follow the enums they are indexed by (Comparison_Operator, Enum_OutType, the
''' instrument byte of a condition node, bit masks of weekdays, days, weeks, months and keys).
''' </summary>
Public Module PLC_Define

#Region "编辑状态"
    ''' <summary>The insert marker line of the open ladder; SetMarkLine places it.</summary>
    Public MarkLine As Control = New PictureBox
    ''' <summary>0 inserts before the marked row, 1 after it.</summary>
    Public InsertLocation As Integer
#End Region

#Region "比较/运算"
    ''' <summary>Indexed by Comparison_Operator; 大于小于 is shown between two values.</summary>
    Public Str_Operator_C() As String = {"<", "<=", "=", ">", ">=", "~"}
    ''' <summary>Indexed by Variable_Operator (加号 to 平均值); the variable editor shows it in every language.</summary>
    Public Str_Variable_Operator_C() As String = {"+", "-", "*", "/", "%", "Abs", "Max", "Min", "Avg"}
#End Region

#Region "输出动作"
    ''' <summary>Indexed by Enum_OutType.</summary>
    Public Str_OUTType_C() As String = {"置位标志", "复位标志", "翻转标志", "驱动标志", "计数器加1", "计数器减1", "复位计数器", "定时器延时", "触发功能", "复位报警", "通讯变量", "周期定时器", "参数"}
    Public Str_OUTType_TW() As String = {"置位標誌", "復位標誌", "翻轉標誌", "驅動標誌", "計數器加1", "計數器減1", "復位計數器", "定時器延時", "觸發功能", "復位報警", "通訊變量", "周期定時器", "參數"}
    Public Str_OUTType_E() As String = {"Set Flag", "Reset Flag", "Toggle Flag", "Drive Flag", "Increment Counter", "Decrement Counter", "Reset Counter", "Timer Delay", "Trigger Function", "Reset Alarm", "Comm Variable", "Cycle Timer", "Parameter"}
#End Region

#Region "日期时间"
    Public Str_Week_C() As String = {"星期日", "星期一", "星期二", "星期三", "星期四", "星期五", "星期六"}
    Public Str_Week_TW() As String = {"星期日", "星期一", "星期二", "星期三", "星期四", "星期五", "星期六"}
    Public Str_Week_E() As String = {"Sun", "Mon", "Tue", "Wed", "Thu", "Fri", "Sat"}
    Public Str_Day_C() As String = Enumerable.Range(1, 31).Select(Function(d) d & "日").ToArray
    Public Str_Day_TW() As String = Str_Day_C
    Public Str_Day_E() As String = Enumerable.Range(1, 31).Select(Function(d) CStr(d)).ToArray
    Public Str_WeekInMonth_C() As String = {"第1周", "第2周", "第3周", "第4周", "第5周"}
    Public Str_WeekInMonth_TW() As String = {"第1週", "第2週", "第3週", "第4週", "第5週"}
    Public Str_WeekInMonth_E() As String = {"Week 1", "Week 2", "Week 3", "Week 4", "Week 5"}
    Public Str_Month_C() As String = {"1月", "2月", "3月", "4月", "5月", "6月", "7月", "8月", "9月", "10月", "11月", "12月"}
    Public Str_Month_TW() As String = Str_Month_C
    Public Str_Month_E() As String = {"Jan", "Feb", "Mar", "Apr", "May", "Jun", "Jul", "Aug", "Sep", "Oct", "Nov", "Dec"}
#End Region

#Region "按键"
    ''' <summary>Bit n of a key condition is key n; the 10 list has no mains key.</summary>
    Public Str_Button_20_C() As String = {"停机键", "手动键", "自动键", "起动键", "发电合分闸键", "市电合分闸键", "上翻键", "下翻键", "确认键", "复位键"}
    Public Str_Button_20_TW() As String = {"停機鍵", "手動鍵", "自動鍵", "起動鍵", "發電合分閘鍵", "市電合分閘鍵", "上翻鍵", "下翻鍵", "確認鍵", "復位鍵"}
    Public Str_Button_20_E() As String = {"Stop", "Manual", "Auto", "Start", "Gen Close/Open", "Mains Close/Open", "Up", "Down", "Confirm", "Reset"}
    Public Str_Button_10_C() As String = {"停机键", "手动键", "自动键", "起动键", "发电合分闸键", "保留", "上翻键", "下翻键", "确认键", "复位键"}
    Public Str_Button_10_TW() As String = {"停機鍵", "手動鍵", "自動鍵", "起動鍵", "發電合分閘鍵", "保留", "上翻鍵", "下翻鍵", "確認鍵", "復位鍵"}
    Public Str_Button_10_E() As String = {"Stop", "Manual", "Auto", "Start", "Gen Close/Open", "Reserved", "Up", "Down", "Confirm", "Reset"}
#End Region

#Region "仪表数据"
    ''' <summary>
    ''' Indexed by the instrument byte of a condition. The scales the editors show follow this
    ''' order: 0-5, 7-12, 14-29 and 35 in tenths, 6 and 13 in hundredths, 30-33 in thousandths.
    ''' </summary>
    Public Str_Instrument_C() As String = {"市电Ua", "市电Ub", "市电Uc", "市电Uab", "市电Ubc", "市电Uca", "市电频率", _
        "发电Ua", "发电Ub", "发电Uc", "发电Uab", "发电Ubc", "发电Uca", "发电频率", _
        "A相电流", "B相电流", "C相电流", "接地电流", "A相有功功率", "B相有功功率", "C相有功功率", "总有功功率", _
        "A相无功功率", "B相无功功率", "C相无功功率", "总无功功率", "A相视在功率", "B相视在功率", "C相视在功率", "总视在功率", _
        "A相功率因数", "B相功率因数", "C相功率因数", "平均功率因数", "转速", "电池电压", "水温", "油压", "燃油位", _
        "可编程传感器1", "可编程传感器2", "累计运行小时", "累计开机次数", "累计有功电能", "累计无功电能", "负载百分比", "充电电压"}
    Public Str_Instrument_TW() As String = {"市電Ua", "市電Ub", "市電Uc", "市電Uab", "市電Ubc", "市電Uca", "市電頻率", _
        "發電Ua", "發電Ub", "發電Uc", "發電Uab", "發電Ubc", "發電Uca", "發電頻率", _
        "A相電流", "B相電流", "C相電流", "接地電流", "A相有功功率", "B相有功功率", "C相有功功率", "總有功功率", _
        "A相無功功率", "B相無功功率", "C相無功功率", "總無功功率", "A相視在功率", "B相視在功率", "C相視在功率", "總視在功率", _
        "A相功率因數", "B相功率因數", "C相功率因數", "平均功率因數", "轉速", "電池電壓", "水溫", "油壓", "燃油位", _
        "可編程傳感器1", "可編程傳感器2", "累計運行小時", "累計開機次數", "累計有功電能", "累計無功電能", "負載百分比", "充電電壓"}
    Public Str_Instrument_E() As String = {"Mains Ua", "Mains Ub", "Mains Uc", "Mains Uab", "Mains Ubc", "Mains Uca", "Mains Freq", _
        "Gen Ua", "Gen Ub", "Gen Uc", "Gen Uab", "Gen Ubc", "Gen Uca", "Gen Freq", _
        "Current A", "Current B", "Current C", "Earth Current", "Active Power A", "Active Power B", "Active Power C", "Total Active Power", _
        "Reactive Power A", "Reactive Power B", "Reactive Power C", "Total Reactive Power", "Apparent Power A", "Apparent Power B", "Apparent Power C", "Total Apparent Power", _
        "PF A", "PF B", "PF C", "Average PF", "Speed", "Battery Volts", "Water Temp", "Oil Pressure", "Fuel Level", _
        "Flexible Sensor 1", "Flexible Sensor 2", "Run Hours", "Start Times", "Total kWh", "Total kvarh", "Load Percent", "Charge Volts"}
    ''' <summary>The same list for controllers that measure a bus instead of the mains.</summary>
    Public Str_InstrumentBus_C() As String = Str_Instrument_C.Select(Function(s) s.Replace("市电", "母排")).ToArray
    Public Str_InstrumentBus_TW() As String = Str_Instrument_TW.Select(Function(s) s.Replace("市電", "母排")).ToArray
    Public Str_InstrumentBus_E() As String = Str_Instrument_E.Select(Function(s) s.Replace("Mains", "Bus")).ToArray
    ''' <summary>HGM9520N (20) measures the mains; HGM9510N (10) has none, so those entries are reserved.</summary>
    Public Str_InstrumentBus_20_C() As String = Str_Instrument_C
    Public Str_InstrumentBus_20_TW() As String = Str_Instrument_TW
    Public Str_InstrumentBus_20_E() As String = Str_Instrument_E
    Public Str_InstrumentBus_10_C() As String = Str_Instrument_C.Select(Function(s) If(s.StartsWith("市电"), "保留", s)).ToArray
    Public Str_InstrumentBus_10_TW() As String = Str_Instrument_TW.Select(Function(s) If(s.StartsWith("市電"), "保留", s)).ToArray
    Public Str_InstrumentBus_10_E() As String = Str_Instrument_E.Select(Function(s) If(s.StartsWith("Mains"), "Reserved", s)).ToArray
#End Region

#Region "输出源"
    ''' <summary>The sources of a flag condition: the output functions (the 20 list of the HGM9x00 models).</summary>
    Public Str_Output_20_C() As String = ParaSet_9500N.Output_20_C
    Public Str_Output_20_TW() As String = ParaSet_9500N.Output_20_TW
    Public Str_Output_20_E() As String = ParaSet_9500N.Output_20_E
#End Region

#Region "变量"
    ''' <summary>The 40 PLC variables X1-X40 and the 20 communication variables T1-T20.</summary>
    Public Str_XVar() As String = Enumerable.Range(1, 40).Select(Function(i) "X" & i).ToArray
    Public Str_CommRT() As String = Enumerable.Range(1, 20).Select(Function(i) "T" & i).ToArray
    ''' <summary>Kinds of a communication-variable operand, in the order Frm_PLC_CommRT uses.</summary>
    Public Str_VarType_C() As String = {"变量", "常量", "测量量", "参数地址", "通讯变量"}
    Public Str_VarType_TW() As String = {"變量", "常量", "測量量", "參數地址", "通訊變量"}
    Public Str_VarType_E() As String = {"Variable", "Constant", "Instrument", "Parameter Address", "Comm Variable"}
    Public CustomDis_C() As String = {"不显示", "变量", "计数器", "定时器", "通讯变量"}
    Public CustomDis_TW() As String = {"不顯示", "變量", "計數器", "定時器", "通訊變量"}
    Public CustomDis_E() As String = {"None", "Variable", "Counter", "Timer", "Comm Variable"}
#End Region

#Region "报警"
    Public Structure AlarmItem
        Dim Key As UInt16
        Dim Value As String
        Public Sub New(ByVal Key As UInt16, ByVal Value As String)
            Me.Key = Key
            Me.Value = Value
        End Sub
    End Structure

    ''' <summary>
    ''' The alarms a PLC output can reset, in four groups: 0 shutdown, 1 trip and stop, 2 trip,
    ''' 3 warning. Key = group * 256 + position, as the output stores it.
    ''' </summary>
    Public PLCAlarmStr(3) As List(Of AlarmItem)

    Private ReadOnly AlarmNames_C() As String = {"紧急停机", "超速", "欠速", "转速信号失败", "发电过频", "发电欠频", "发电过压", "发电欠压", "过流", "逆功率", "过功率", "高水温", "低油压", "低燃油位", "充电失败", "电池过压", "电池欠压", "起动失败", "停机失败", "维护到期"}
    Private ReadOnly AlarmNames_TW() As String = {"緊急停機", "超速", "欠速", "轉速信號失敗", "發電過頻", "發電欠頻", "發電過壓", "發電欠壓", "過流", "逆功率", "過功率", "高水溫", "低油壓", "低燃油位", "充電失敗", "電池過壓", "電池欠壓", "起動失敗", "停機失敗", "維護到期"}
    Private ReadOnly AlarmNames_E() As String = {"Emergency Stop", "Over Speed", "Under Speed", "Loss of Speed Signal", "Gen Over Frequency", "Gen Under Frequency", "Gen Over Voltage", "Gen Under Voltage", "Over Current", "Reverse Power", "Over Power", "High Temp", "Low Oil Pressure", "Low Fuel Level", "Charge Alt Failure", "Battery Over Volts", "Battery Under Volts", "Fail To Start", "Fail To Stop", "Maintenance Due"}

    ''' <summary>Fills PLCAlarmStr in the current language; the models call it when they build the tree.</summary>
    Public Sub InitPLCAlarmStr()
        Dim Names() As String
        Dim Group_C() As String = {"停机", "跳闸停机", "跳闸", "警告"}
        Dim Group_TW() As String = {"停機", "跳閘停機", "跳閘", "警告"}
        Dim Group_E() As String = {"Shutdown", "Trip and Stop", "Trip", "Warning"}
        Dim Groups() As String
        If NorleNix.Common.Language = NorleNix.Common._Language.简体中文 Then
            Names = AlarmNames_C : Groups = Group_C
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.繁体中文 Then
            Names = AlarmNames_TW : Groups = Group_TW
        Else
            Names = AlarmNames_E : Groups = Group_E
        End If
        For g As Integer = 0 To 3
            PLCAlarmStr(g) = New List(Of AlarmItem)
            For i As Integer = 0 To Names.Length - 1
                PLCAlarmStr(g).Add(New AlarmItem(CUShort(g * 256 + i), Names(i) & " " & Groups(g)))
            Next
        Next
    End Sub

    ''' <summary>The text of the alarm with this key ("" if there is none).</summary>
    Public Function GetAlarmValue(ByVal Key As UInt16) As String
        If PLCAlarmStr(0) Is Nothing Then InitPLCAlarmStr()
        For Each Group As List(Of AlarmItem) In PLCAlarmStr
            For Each Item As AlarmItem In Group
                If Item.Key = Key Then Return Item.Value
            Next
        Next
        Return ""
    End Function
#End Region
End Module
