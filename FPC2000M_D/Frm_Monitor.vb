' Holds two parallel alarm and fault text tables, one in Chinese and one in English, along with
' the form's constructor and disposal logic. Both tables list the same conditions in the same
' order, so one index picks the same message in either language. Nothing in this part selects
' between the tables. The constructor builds the designer-defined layout, and Dispose releases the
' designer's component container before the base form cleans up.
Imports System.IO.Ports
Imports System.Runtime.InteropServices
Partial Public Class Frm_Monitor
    Inherits System.Windows.Forms.Form

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Chinese message table, position-matched to UseStr_E. Index 0 and 1 are the generic "warning"
    ''' and "fault" words. Warnings for voltage, frequency, current, phase, pump and sensors run
    ''' through index 38, and the matching faults start at index 39. Later blocks cover earth-fault
    ''' and backup-side items, extended sensors, temperature, and the S1/S2 switching conditions.
    ''' Inserting or removing an entry here without doing the same in UseStr_E shifts every later
    ''' index out of step.
    ''' </summary>
    Dim UseStr_C() As String =
    {
       "警告",
       "故障", _
       "电压无警告",
        "电压过高警告",
        "电压过低警告",
        "频率过高警告",
        "频率过低警告",
        "电流过高警告",
        "电流过低警告",
        "缺相警告",
        "缺相L2警告",
        "缺相L3警告",
        "逆相序警告",
        "电压不平衡警告",
        "电动机故障警告",
        "泵室报警警告",
          "传感器警告",
          "自动巡检警告",
          "测试电磁阀警告",
          "起动失败警告",
          "停机失败警告",
          "1000M通信失败警告",
          "1000T通信失败警告",
        "传感器1开路警告",
        "传感器1过高警告",
        "传感器1过低警告",
        "传感器1超范围警告",
        "传感器2开路警告",
        "传感器2过高警告",
        "传感器2过低警告",
        "传感器2超范围警告",
        "传感器3开路警告",
        "传感器3过高警告",
        "传感器3过低警告",
        "传感器3超范围警告",
        "传感器4开路警告",
        "传感器4过高警告",
        "传感器4过低警告",
        "传感器4超范围警告",
        "电压无故障",
        "电压过高故障",
        "电压过低故障",
        "频率过高故障",
        "频率过低故障",
        "电流过高故障",
        "电流过低故障",
        "缺相故障",
        "L2缺相故障",
        "L3缺相故障",
        "逆相序故障",
        "电压不平衡故障",
        "电动机故障",
        "泵室报警故障",
          "传感器故障",
          "自动巡检故障",
          "测试电磁阀故障",
          "起动失败故障",
          "停机失败故障",
        "CAN通信失败故障",
 "传感器1开路故障",
        "传感器1过高故障",
        "传感器1过低故障",
 "传感器2开路故障",
        "传感器2过高故障",
        "传感器2过低故障",
 "传感器3开路故障",
        "传感器3过高故障",
        "传感器3过低故障",
        "传感器4开路故障",
        "传感器4过高故障",
        "传感器4过低故障",
        "接地故障警告",
        "堵转警告",
        "自动转换开关警告",
        "测试失败警告",
        "备用电源相位反转警告",
        "备用隔离开关跳闸警告",
        "备用断路器跳闸警告",
        "电动机I/O通信错误警告",
        "I/O转换开关通信错误警告",
        "备用侧LRC警告",
        "接地故障",
        "堵转故障",
        "自动转换开关故障",
        "测试失败故障",
        "备用电源相位反转故障",
        "备用隔离开关跳闸故障",
        "备用断路器跳闸故障",
        "电动机I/O通信错误故障",
        "I/O转换开关通信错误故障",
        "备用侧LRC故障",
        "扩展传感器1开路警告",
        "扩展传感器1超限警告",
        "扩展传感器2开路警告",
        "扩展传感器2超限警告",
        "扩展传感器1开路故障",
        "扩展传感器2开路故障",
        "温度高故障",
        "温度低故障",
      "温度高警告",
      "温度低警告",
      "S1合闸失败",
      "S2合闸失败",
      "AST跳闸故障",
      "S2隔离开关故障",
      "S2断路器故障"
       }

    ''' <summary>
    ''' English counterpart of UseStr_C, kept in the same order and length. For example, index 3 is
    ''' "Over Voltage Warn" here and the over-voltage warning in UseStr_C, and index 39 starts the
    ''' fault block in both.
    ''' </summary>
    Dim UseStr_E() As String =
    {  "Warn",
       "Fault",
"No Voltage Warn",
"Over Voltage Warn",
"Under Voltage Warn",
"Over Freq Warn",
"Under Freq Warn",
"Over Current Warn",
"Under Current Warn",
"Loss Warn",
"L2 Loss Warn",
"L3 Loss Warn",
"Reversed Warn",
"Unbanlance Warn",
"Motor Fault Warn",
"Pump Room Warn",
"Sensor Warn",
"Timing Start Warn",
"Test Valve Warn",
"Start Fail Warn",
"Stop Fail Warn",
"1000M Comm Fail Warn",
"1000T Comm Fail Warn",
"Sensor1 Open Warn",
"Sensor1 Over Warn",
"Sensor1 Under Warn",
"Sensor1 Out Range Warn",
"Sensor2 Open Warn",
"Sensor2 Over Warn",
"Sensor2 Under Warn",
"Sensor2 Out Range Warn",
"Sensor3 Open Warn",
"Sensor3 Over Warn",
"Sensor3 Under Warn",
"Sensor3 Out Range Warn",
"Sensor4 Open Warn",
"Sensor4 Over Warn",
"Sensor4 Under Warn",
"Sensor4 Out Range Warn",
"No Valtage Fault",
"Over Voltage Fault",
"Under Voltage Fault",
"Over Freq Fault",
"Under Freq Fault",
"Over Current Fault",
"Under Current Fault",
"Loss Fault",
"L2 Loss Fault",
"L3 Loss Fault",
"Reversed Fault",
"Unbanlance Fault",
"Moto Fault",
"Pump Room Fault",
"Sensor Fault",
"Timing Start Fault",
"Test Valve Fault",
"Start Fail Fault",
"Stop Fail Fault",
"CAN Comm Fail Fault",
"Sensor1 Open Fault",
"Sensor1 Over Fault",
"Sensor1 Under Fault",
"Sensor2 Open Fault",
"Sensor2 Over Fault",
"Sensor2 Under Fault",
"Sensor3 Open Fault",
"Sensor3 Over Fault",
"Sensor3 Under Fault",
"Sensor4 Open Fault",
"Sensor4 Over Fault",
"Sensor4 Under Fault",
"Earth Fault Warn",
"Locked Rotor Warn",
"Auto Trans Warn",
"Test Fail Warn",
 "Backup Phase Reversal Warn",
    "Backup Isolator Trip Warn",
    "Backup Breaker Trip Warn",
    "Motor I/O Comm Error Warn",
    "I/O Transfer Switch Comm Error Warn",
    "Backup Side LRC Warn",
"Earth Fault",
"Locked Rotor Fault",
"Auto Trans Fault",
"Test Fail Fault",
 "Backup Phase Reversal Fault",
    "Backup Isolator Trip Fault",
    "Backup Breaker Trip Fault",
    "Motor I/O Comm Error Fault",
    "I/O Transfer Switch Comm Error Fault",
    "Backup Side LRC Fault",
"Extend Sensor1 Open Warn",
"Extend Sensor1 Over Warn",
"Extend Sensor2 Open Warn",
"Extend Sensor2 Over Warn",
"Extend Sensor1 Open Fault",
"Extend Sensor2 Open Fault",
 "Temperature High Fault",
    "Temperature Low Fault",
    "Temperature High Alarm",
    "Temperature Low Alarm",
    "S1 Failed to Close",
    "S2 Failed to Close",
    "AST Trip Fault",
    "S2 Disconnector Fault",
    "S2 Breaker Fault"
    }

    ''' <summary>
    ''' InitializeComponent must run first so the designer-created controls exist before any other
    ''' code in this form touches them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure the base form's Dispose still runs even if releasing the
        ' component container throws.
        Try
            ' The container is released only on an explicit Dispose call (disposing = True).
            ' components stays Nothing when the designer never created a container, hence the null
            ' check.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Passes the same disposing flag on so the base Form releases its own handles and
            ' child controls consistently.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
