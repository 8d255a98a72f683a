''' <summary>
''' The 400N setting pages that HGM400N.TreeViewEvents opens, as
''' Frm_ConfigPage pages: each binds the entries of Mod_Enum_400N's Config_1000/1101/2000
''' named for its node, with the ParaSet_400N lists for the choices.
''' </summary>
Public Class Frm_Module
    Inherits Frm_ConfigPage
    ''' <summary>
    ''' This checkbox is not bound to a config entry. It mirrors the shared IFWriteContrPassword
    ''' flag.
    ''' </summary>
    Private CheckBoxPW As CheckBox
    Sub New()
        AddChoice(BigConfig_1000, Config_1000.上电模式选择, "上电模式选择", "上電模式選擇", "Power On Mode", ParaSet_400N.SDModule_C, ParaSet_400N.SDModule_TW, ParaSet_400N.SDModule_E)
        ' The module address is limited to 1 through 254.
        AddValue(BigConfig_1000, Config_1000.模块地址, "模块地址", "模塊地址", "Module Address", "", 1, 254)
        AddChoice(BigConfig_1000, Config_1000.语言选择, "语言选择", "語言選擇", "Language", ParaSet_400N.Language_C, ParaSet_400N.Language_TW, ParaSet_400N.Language_E)
        ' The password is limited to 0 through 9999. It only reaches the controller when the
        ' checkbox below is ticked.
        AddValue(BigConfig_1000, Config_1000.口令, "口令", "口令", "Password", "", 0, 9999)
        ' Entry 73 (口令) is written only when IFWriteContrPassword is set (BigConfig.WriteConfig).
        CheckBoxPW = New CheckBox With {.Size = New Size(702, 24)}
        CheckBoxPW.Text = If(Language = _Language.中文, "写入口令", If(Language = _Language.繁體中文, "寫入口令", "Write Password"))
        ' The checkbox goes into FlowLayoutPanel1 right after the password entry.
        FlowLayoutPanel1.Controls.Add(CheckBoxPW)
        AddCheck(BigConfig_2000, Config_2000.开机界面使能, "开机界面使能", "開機界面使能", "Power On Screen Enable")
        AddValue(BigConfig_2000, Config_2000.开机界面延时, "开机界面延时", "開機界面延時", "Power On Screen Delay", "s")
        AddValue(BigConfig_2000, Config_2000.延时倍率, "延时倍率", "延時倍率", "Delay Multiple")
    End Sub
    ''' <summary>
    ''' The base class reads the bound entries first. Then the checkbox is set from the shared flag.
    ''' </summary>
    Protected Overrides Sub ReadValue()
        MyBase.ReadValue()
        CheckBoxPW.Checked = IFWriteContrPassword
    End Sub
    ''' <summary>
    ''' The bound entries are written back first. Then the flag takes the checkbox state, so
    ''' unticking it stops the password from being written.
    ''' </summary>
    Protected Overrides Sub WriteValue()
        MyBase.WriteValue()
        IFWriteContrPassword = CheckBoxPW.Checked
    End Sub
End Class

Public Class Frm_Mains
    Inherits Frm_ConfigPage
    Sub New()
        ' This page mixes entries from BigConfig_1000 and BigConfig_2000. Each call names the list
        ' that holds its entry, so moving an entry means changing both the list and the enum.
        AddChoice(BigConfig_1000, Config_1000.交流制式, "交流制式", "交流制式", "AC System", ParaSet_400N.MainsType_C, ParaSet_400N.MainsType_TW, ParaSet_400N.MainsType_E)
        AddChoice(BigConfig_2000, Config_2000.市电不检测选项, "市电选项", "市電選項", "Mains Option", ParaSet_400N.MainsOption_C, ParaSet_400N.MainsOption_TW, ParaSet_400N.MainsOption_E)
        AddValue(BigConfig_1000, Config_1000.市电正常延时, "市电正常延时", "市電正常延時", "Mains Normal Delay", "s")
        AddValue(BigConfig_1000, Config_1000.市电异常延时, "市电异常延时", "市電異常延時", "Mains Abnormal Delay", "s")
        AddValue(BigConfig_1000, Config_1000.市电欠压阈值, "市电欠压阈值", "市電欠壓閾值", "Mains Under Voltage", "V")
        AddValue(BigConfig_1000, Config_1000.市电过压阈值, "市电过压阈值", "市電過壓閾值", "Mains Over Voltage", "V")
    End Sub
End Class

Public Class Frm_Gens
    Inherits Frm_ConfigPage
    Sub New()
        AddChoice(BigConfig_2000, Config_2000.发电不检测选项, "发电选项", "發電選項", "Generator Option", ParaSet_400N.GensOption_C, ParaSet_400N.GensOption_TW, ParaSet_400N.GensOption_E)
        AddValue(BigConfig_1000, Config_1000.发电机极数, "发电机极数", "發電機極數", "Poles")
        AddValue(BigConfig_1000, Config_1000.发电异常延时, "发电异常延时", "發電異常延時", "Generator Abnormal Delay", "s")
        AddValue(BigConfig_1000, Config_1000.发电过压停机阈值, "发电过压停机阈值", "發電過壓停機閾值", "Over Voltage Shutdown", "V")
        AddValue(BigConfig_1000, Config_1000.发电欠压停机阈值, "发电欠压停机阈值", "發電欠壓停機閾值", "Under Voltage Shutdown", "V")
        ' The frequency entries pass an extra argument of 10 that the other entries on this page
        ' do not.
        AddValue(BigConfig_1000, Config_1000.过频停机阈值, "过频停机阈值", "過頻停機閾值", "Over Frequency Shutdown", "Hz", , , 10)
        AddValue(BigConfig_1000, Config_1000.欠频停机阈值, "欠频停机阈值", "欠頻停機閾值", "Under Frequency Shutdown", "Hz", , , 10)
        AddValue(BigConfig_2000, Config_2000.过压警告阈值, "过压警告阈值", "過壓警告閾值", "Over Voltage Warning", "V")
        AddValue(BigConfig_2000, Config_2000.欠压警告阈值, "欠压警告阈值", "欠壓警告閾值", "Under Voltage Warning", "V")
        AddValue(BigConfig_2000, Config_2000.过频警告阈值, "过频警告阈值", "過頻警告閾值", "Over Frequency Warning", "Hz", , , 10)
        AddValue(BigConfig_2000, Config_2000.欠频警告阈值, "欠频警告阈值", "欠頻警告閾值", "Under Frequency Warning", "Hz", , , 10)
        AddValue(BigConfig_2000, Config_2000.过压延时, "过压延时", "過壓延時", "Over Voltage Delay", "s")
        AddValue(BigConfig_2000, Config_2000.欠压延时, "欠压延时", "欠壓延時", "Under Voltage Delay", "s")
    End Sub
End Class

Public Class Frm_Engine
    Inherits Frm_ConfigPage
    Sub New()
        ' The engine type and the oil pressure delay are kept in BigConfig_2000. The rest of this
        ' page is in BigConfig_1000.
        AddChoice(BigConfig_2000, Config_2000.发动机类型, "发动机类型", "發動機類型", "Engine Type", ParaSet_400N.EngineType_C, ParaSet_400N.EngineType_TW, ParaSet_400N.EngineType_E)
        AddValue(BigConfig_1000, Config_1000.发动机齿数, "发动机齿数", "發動機齒數", "Flywheel Teeth")
        AddValue(BigConfig_1000, Config_1000.欠速停机阈值, "欠速停机阈值", "欠速停機閾值", "Under Speed Shutdown", "r/min")
        AddValue(BigConfig_1000, Config_1000.超速停机阈值, "超速停机阈值", "超速停機閾值", "Over Speed Shutdown", "r/min")
        AddValue(BigConfig_1000, Config_1000.速度信号丢失延时, "速度信号丢失延时", "速度信號丟失延時", "Loss of Speed Signal Delay", "s")
        AddValue(BigConfig_1000, Config_1000.起动次数, "起动次数", "起動次數", "Start Attempts")
        AddValue(BigConfig_1000, Config_1000.起动成功条件, "起动成功条件", "起動成功條件", "Crank Disconnect")
        AddValue(BigConfig_1000, Config_1000.起动成功时发动机转速, "起动成功时发动机转速", "起動成功時發動機轉速", "Disconnect Engine Speed", "r/min")
        AddValue(BigConfig_1000, Config_1000.起动成功时发电频率, "起动成功时发电频率", "起動成功時發電頻率", "Disconnect Generator Freq", "Hz", , , 10)
        AddValue(BigConfig_1000, Config_1000.起动成功时油压, "起动成功时油压", "起動成功時油壓", "Disconnect Oil Pressure", "kPa")
        AddValue(BigConfig_2000, Config_2000.起动成功时油压延时, "起动成功时油压延时", "起動成功時油壓延時", "Disconnect Oil Pressure Delay", "s")
        AddValue(BigConfig_1000, Config_1000.充电失败电压, "充电失败电压", "充電失敗電壓", "Charge Alt Fail", "V", , , 10)
        AddValue(BigConfig_1000, Config_1000.电池电压过高阈值, "电池电压过高阈值", "電池電壓過高閾值", "Battery Over Volts", "V", , , 10)
        AddValue(BigConfig_1000, Config_1000.电池电压过低阈值, "电池电压过低阈值", "電池電壓過低閾值", "Battery Under Volts", "V", , , 10)
        AddValue(BigConfig_2000, Config_2000.加热器打开阈值, "加热器打开阈值", "加熱器打開閾值", "Heater On", "°C")
        AddValue(BigConfig_2000, Config_2000.加热器关闭阈值, "加热器关闭阈值", "加熱器關閉閾值", "Heater Off", "°C")
        AddValue(BigConfig_2000, Config_2000.最长加热时间, "最长加热时间", "最長加熱時間", "Max Heating Time", "s")
    End Sub
End Class

Public Class Frm_Loads
    Inherits Frm_ConfigPage
    Sub New()
        AddValue(BigConfig_1000, Config_1000.电流互感器变比, "电流互感器变比", "電流互感器變比", "CT Ratio", "/5")
        AddValue(BigConfig_1000, Config_1000.满载电流, "满载电流", "滿載電流", "Full Load Current", "A")
        AddChoice(BigConfig_2000, Config_2000.过流类型, "过流类型", "過流類型", "Over Current Type", ParaSet_400N.DelayType_C, ParaSet_400N.DelayType_TW, ParaSet_400N.DelayType_E)
        AddValue(BigConfig_1000, Config_1000.过流停机百分比, "过流停机百分比", "過流停機百分比", "Over Current Shutdown", "%")
        AddValue(BigConfig_1000, Config_1000.过流延时, "过流延时", "過流延時", "Over Current Delay", "s")
        AddValue(BigConfig_2000, Config_2000.过流警告百分比, "过流警告百分比", "過流警告百分比", "Over Current Warning", "%")
        ' Over power action reuses the maintenance action lists for its choices.
        AddChoice(BigConfig_2000, Config_2000.过功率动作, "过功率动作", "過功率動作", "Over Power Action", ParaSet_400N.Maintenance_Action_C, ParaSet_400N.Maintenance_Action_TW, ParaSet_400N.Maintenance_Action_E)
        AddValue(BigConfig_2000, Config_2000.过功率阈值, "过功率阈值", "過功率閾值", "Over Power", "kW")
        AddValue(BigConfig_2000, Config_2000.过功率返回值, "过功率返回值", "過功率返回值", "Over Power Return", "kW")
        AddValue(BigConfig_2000, Config_2000.过功率延时值, "过功率延时", "過功率延時", "Over Power Delay", "s")
    End Sub
End Class

Public Class Frm_Switch
    Inherits Frm_ConfigPage
    Sub New()
        AddValue(BigConfig_1000, Config_1000.开关转换延时, "开关转换延时", "開關轉換延時", "Transfer Rest Time", "s")
        AddValue(BigConfig_1000, Config_1000.合闸时间, "合闸时间", "合閘時間", "Breaker Close Time", "s")
    End Sub
End Class

Public Class Frm_Input
    Inherits Frm_ConfigPage
    Sub New()
        ' Only the setting entries are listed. Each input's delay entry is taken as the entry
        ' right after its setting entry.
        Dim setting() As Integer = {Config_1000.输入口1设置, Config_1000.输入口2设置, Config_1000.输入口3设置, Config_1000.输入口4设置, Config_1000.输入口5设置}
        For i As Integer = 0 To 4
            ' HGM410N has its own input list (_10 tables); every other name uses the _20 tables, as Frm_GenStatus does.
            If ContrConfigName = "HGM410N" Then
                AddChoice(BigConfig_1000, setting(i), "输入口" & (i + 1) & "设置", "輸入口" & (i + 1) & "設置", "Digital Input " & (i + 1), ParaSet_400N.Input_10_C, ParaSet_400N.Input_10_TW, ParaSet_400N.Input_10_E)
            Else
                AddChoice(BigConfig_1000, setting(i), "输入口" & (i + 1) & "设置", "輸入口" & (i + 1) & "設置", "Digital Input " & (i + 1), ParaSet_400N.Input_20_C, ParaSet_400N.Input_20_TW, ParaSet_400N.Input_20_E)
            End If
            ' The active type entries are reached by adding i to the first one, so these five must
            ' be consecutive in Config_1000. Each input adds three rows, fifteen in all.
            AddChoice(BigConfig_1000, Config_1000.输入口1有效类型 + i, "输入口" & (i + 1) & "有效类型", "輸入口" & (i + 1) & "有效類型", "Digital Input " & (i + 1) & " Active", ParaSet_400N.InputAv_C, ParaSet_400N.InputAv_TW, ParaSet_400N.InputAv_E)
            AddValue(BigConfig_1000, setting(i) + 1, "输入口" & (i + 1) & "输入延时", "輸入口" & (i + 1) & "輸入延時", "Digital Input " & (i + 1) & " Delay", "s", , , 10)
        Next
    End Sub
End Class

Public Class Frm_Output
    Inherits Frm_ConfigPage
    Sub New()
        ' The five relay output entries are reached by adding i to the first one, so they must be
        ' consecutive.
        For i As Integer = 0 To 4
            If ContrConfigName = "HGM410N" Then
                AddChoice(BigConfig_1000, Config_1000.开关量输出口1设置 + i, "输出口" & (i + 1) & "设置", "輸出口" & (i + 1) & "設置", "Relay Output " & (i + 1), ParaSet_400N.Output_10_C, ParaSet_400N.Output_10_TW, ParaSet_400N.Output_10_E)
            Else
                AddChoice(BigConfig_1000, Config_1000.开关量输出口1设置 + i, "输出口" & (i + 1) & "设置", "輸出口" & (i + 1) & "設置", "Relay Output " & (i + 1), ParaSet_400N.Output_20_C, ParaSet_400N.Output_20_TW, ParaSet_400N.Output_20_E)
            End If
        Next
    End Sub
End Class

Public Class Frm_Maintenance
    Inherits Frm_ConfigPage
    Sub New()
        ' Maintenance mixes BigConfig_1101 and BigConfig_2000 entries.
        AddChoice(BigConfig_1101, Config_1101.维护时间到动作, "维护时间到动作", "維護時間到動作", "Maintenance Action", ParaSet_400N.Maintenance_Action_C, ParaSet_400N.Maintenance_Action_TW, ParaSet_400N.Maintenance_Action_E)
        AddChoice(BigConfig_2000, Config_2000.维护类型, "维护类型", "維護類型", "Maintenance Type", ParaSet_400N.TimeType_C, ParaSet_400N.TimeType_TW, ParaSet_400N.TimeType_E)
        AddValue(BigConfig_1101, Config_1101.维护时间设置, "维护时间", "維護時間", "Maintenance Time", "h")
        ' The due year is two digits, 0 through 99. The month is 1 through 12 and the day 1
        ' through 31, and the day is not checked against the month.
        AddValue(BigConfig_2000, Config_2000.维护到期年, "维护到期年", "維護到期年", "Due Year", "", 0, 99)
        AddValue(BigConfig_2000, Config_2000.维护到期月, "维护到期月", "維護到期月", "Due Month", "", 1, 12)
        AddValue(BigConfig_2000, Config_2000.维护到期日, "维护到期日", "維護到期日", "Due Day", "", 1, 31)
        AddValue(BigConfig_2000, Config_2000.维护密码, "维护密码", "維護密碼", "Maintenance Password", "", 0, 9999)
    End Sub
End Class

''' <summary>定时开机: the scheduled-run entries 6 to 13 of Config_2000 (Frm_Stop holds 14 to 20).</summary>
Public Class Frm_Start
    Inherits Frm_ConfigPage
    Sub New()
        ' The schedule day is limited to 1 through 31, the hour to 0 through 23 and the minute to
        ' 0 through 59. The weekday is picked from the Week lists.
        AddCheck(BigConfig_2000, Config_2000.定时开机使能设置, "定时开机使能", "定時開機使能", "Scheduled Run Enable")
        AddChoice(BigConfig_2000, Config_2000.定时开机帯载设置, "带载设置", "帶載設置", "On Load", ParaSet_400N.DaiZai_C, ParaSet_400N.DaiZai_TW, ParaSet_400N.DaiZai_E)
        AddChoice(BigConfig_2000, Config_2000.定时开机循环选择, "循环选择", "循環選擇", "Schedule Period", ParaSet_400N.Cycle_C, ParaSet_400N.Cycle_TW, ParaSet_400N.Cycle_E)
        AddValue(BigConfig_2000, Config_2000.定时开机日, "开机时刻(日)", "開機時刻(日)", "Time(Day)", "", 1, 31)
        AddChoice(BigConfig_2000, Config_2000.定时开机周, "开机时刻(星期)", "開機時刻(星期)", "Time(Week)", ParaSet_400N.Week_C, ParaSet_400N.Week_TW, ParaSet_400N.Week_E)
        AddValue(BigConfig_2000, Config_2000.定时开机时, "开机时刻(时)", "開機時刻(時)", "Time(Hour)", "", 0, 23)
        AddValue(BigConfig_2000, Config_2000.定时开机分, "开机时刻(分)", "開機時刻(分)", "Time(Minute)", "", 0, 59)
        AddValue(BigConfig_2000, Config_2000.定时开机运行时间, "运行时间", "運行時間", "Duration", "min")
    End Sub
End Class
