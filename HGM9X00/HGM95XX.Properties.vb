Option Strict Off
Option Explicit On
Imports System.math
Imports NorleNix.Language
Imports NorleNix.Communication
Partial Public Class HGM95XX
    Inherits Controller


#Region "变量"
    '配置


#End Region

#Region "参数"

    ''' <summary>
    ''' Only stores the name, with no checks. The label getters read it on every call, so a change
    ''' takes effect on the next read.
    ''' </summary>
    Public Overrides Property ConName() As String
        Get
            Return _ConName
        End Get
        Set(ByVal Value As String)
            _ConName = Value
        End Set
    End Property

    Public Overrides ReadOnly Property Input_C() As String()
        Get
            ' Requires ConName to be set first: on Nothing, EndsWith throws. A name ending in "10"
            ' marks the parallel-only variant, so the mains-related inputs are relabelled
            ' "Reserved".
            If _ConName.EndsWith("10") Then
                ' This writes into the stored array and returns that same array, so every caller
                ' shares it and sees the last variant applied. The array must hold index 46 or the
                ' assignments throw.
                _Input_C(15) = "15 " & "保留" ' Reserved
                _Input_C(16) = "16 " & "保留" ' Reserved
                _Input_C(23) = "23 " & "保留" ' Reserved
                ' Index 31 gets the same text on both variants.
                _Input_C(31) = "31 " & "远程开机(按需求)" ' Remote Start On Load Demand
                _Input_C(32) = "32 " & "保留" 'Reserved
                _Input_C(43) = "43 " & "市电并联模式" ' Mains Parallel Mode
                _Input_C(44) = "44 " & "主用选择" ' First Priority
                _Input_C(45) = "45 " & "保留" ' Reserved
                _Input_C(46) = "46 " & "保留"
            Else
                ' Indices 15, 16, 23, 31, 32 and 43 to 46 are written in both branches, so reading
                ' again after ConName changes relabels them.
                _Input_C(15) = "15 " & "市电合闸状态输入" ' Mains Closed Auxiliary
                _Input_C(16) = "16 " & "市电带载禁止" ' Mains Load Inhibit
                _Input_C(23) = "23 " & "非并联模式" ' Non-parallel Mode
                _Input_C(31) = "31 " & "远程开机(按需求)" ' Remote Start On Load Demand
                _Input_C(32) = "32 " & "远程开机(孤岛)" ' Remote Start in Island Mode
                _Input_C(43) = "43 " & "保留" ' Reserved
                _Input_C(44) = "44 " & "保留" ' Reserved
                _Input_C(45) = "45 " & "模拟市电正常" ' Auxiliary Mains OK
                _Input_C(46) = "46 " & "模拟市电异常"  ' Auxiliary Mains Fail
            End If
            Return _Input_C
        End Get
    End Property

    Public Overrides ReadOnly Property Input_TW() As String()
        Get
            ' Same rule and shared-array behaviour as Input_C, applied to the Traditional Chinese
            ' list.
            If _ConName.EndsWith("10") Then
                _Input_TW(15) = "15 " & "保留" ' Reserved
                _Input_TW(16) = "16 " & "保留" ' Reserved
                _Input_TW(23) = "23 " & "保留" ' Reserved
                _Input_TW(31) = "31 " & "遠程開機(按需求)" ' Remote Start On Load Demand
                _Input_TW(32) = "32 " & "保留" 'Reserved
                _Input_TW(43) = "43 " & "市電幷聯模式" ' Mains Parallel Mode
                _Input_TW(44) = "44 " & "主用選擇" ' First Priority
                _Input_TW(45) = "45 " & "保留" ' Reserved
                _Input_TW(46) = "46 " & "保留"
            Else
                _Input_TW(15) = "15 " & "市電合閘狀態輸入" ' Mains Closed Auxiliary
                _Input_TW(16) = "16 " & "市電帶載禁止" ' Mains Load Inhibit  
                _Input_TW(23) = "23 " & "非並聯模式" ' Non-parallel Mode
                _Input_TW(31) = "31 " & "遠程開機(按需求)" ' Remote Start On Load Demand
                _Input_TW(32) = "32 " & "遠程開機(孤島)" ' Remote Start in Island Mode
                _Input_TW(43) = "43 " & "保留" ' Reserved
                _Input_TW(44) = "44 " & "保留" ' Reserved
                _Input_TW(45) = "45 " & "模擬市電正常" ' Auxiliary Mains OK
                _Input_TW(46) = "46 " & "模擬市電异常"  ' Auxiliary Mains Fail
            End If
            Return _Input_TW
        End Get
    End Property

    Public Overrides ReadOnly Property Input_E() As String()
        Get
            ' Same rule and shared-array behaviour as Input_C, applied to the English list.
            If _ConName.EndsWith("10") Then
                _Input_E(15) = "15 " & "Reserved" ' Reserved
                _Input_E(16) = "16 " & "Reserved" ' Reserved
                _Input_E(23) = "23 " & "Reserved" ' Reserved
                _Input_E(31) = "31 " & "Remote Start On Load Demand" ' Remote Start On Load Demand
                _Input_E(32) = "32 " & "Reserved" 'Reserved
                _Input_E(43) = "43 " & "Mains Parallel Mode" ' Mains Parallel Mode
                _Input_E(44) = "44 " & "First Priority" ' First Priority
                _Input_E(45) = "45 " & "Reserved" ' Reserved
                _Input_E(46) = "46 " & "Reserved"
            Else
                _Input_E(15) = "15 " & "Mains Closed Auxiliary" ' Mains Closed Auxiliary
                _Input_E(16) = "16 " & "Mains Load Inhibit" ' Mains Load Inhibit       
                _Input_E(23) = "23 " & "Non-parallel Mode" ' Non-parallel Mode
                _Input_E(31) = "31 " & "Remote Start On Load Demand" ' Remote Start On Load Demand
                _Input_E(32) = "32 " & "Remote Start in Island Mode" ' Remote Start in Island Mode
                _Input_E(43) = "43 " & "Reserved" ' Reserved
                _Input_E(44) = "44 " & "Reserved" ' Reserved
                _Input_E(45) = "45 " & "Auxiliary Mains OK" ' Auxiliary Mains OK
                _Input_E(46) = "46 " & "Auxiliary Mains Fail"  ' Auxiliary Mains Fail
            End If

            Return _Input_E
        End Get
    End Property

    Public Overrides ReadOnly Property Output_C() As String()
        Get
            ' On the "10" variant, the mains outputs become "Reserved". The array must hold index
            ' 235.
            If _ConName.EndsWith("10") Then

                ' Output labels use a three-digit, zero-padded prefix such as "031 ", unlike the
                ' unpadded input prefixes. A new entry must keep its prefix equal to its index.
                _Output_C(31) = "031 " & "保留"
                _Output_C(32) = "032 " & "保留"
                _Output_C(46) = "046 " & "保留"
                _Output_C(76) = "076 " & "保留"
                _Output_C(125) = "125 " & "保留" 'Mains Inactive
                _Output_C(126) = "126 " & "保留" 'Mains Over Frequency
                _Output_C(127) = "127 " & "保留" 'Mains Over Voltage
                _Output_C(128) = "128 " & "保留" 'Mains Under Frequency
                _Output_C(129) = "129 " & "保留" 'Mains Under Voltage
                _Output_C(130) = "130 " & "保留" 'Mains Phase Sequence Wrong
                _Output_C(131) = "131 " & "保留" 'Mains Loss of Phase
                _Output_C(235) = "235 " & "保留"
            Else
                ' The same twelve indices are written in both branches, so switching variant
                ' overwrites every one of them.
                _Output_C(31) = "031 " & "市电合闸输出"
                _Output_C(32) = "032 " & "市电分闸输出"
                _Output_C(46) = "046 " & "市电正常输出"
                _Output_C(76) = "076 " & "输入口8有效"
                _Output_C(125) = "125 " & "无市电" 'Mains Inactive
                _Output_C(126) = "126 " & "市电过频" 'Mains Over Frequency
                _Output_C(127) = "127 " & "市电过压" 'Mains Over Voltage
                _Output_C(128) = "128 " & "市电欠频" 'Mains Under Frequency
                _Output_C(129) = "129 " & "市电欠压" 'Mains Under Voltage
                _Output_C(130) = "130 " & "市电相序错误" 'Mains Phase Sequence Wrong
                _Output_C(131) = "131 " & "市电缺相" 'Mains Loss of Phase
                _Output_C(235) = "235 " & "市电带载"

            End If
            Return _Output_C
        End Get
    End Property

    Public Overrides ReadOnly Property Output_TW() As String()
        Get
            ' Same rule and shared-array behaviour as Output_C, applied to the Traditional Chinese
            ' list.
            If _ConName.EndsWith("10") Then
                _Output_TW(31) = "031 " & "保留"
                _Output_TW(32) = "032 " & "保留"
                _Output_TW(46) = "046 " & "保留"
                _Output_TW(76) = "076 " & "保留"
                _Output_TW(125) = "125 " & "保留" ' Mains Inactive
                _Output_TW(126) = "126 " & "保留" ' Mains Over Frequency
                _Output_TW(127) = "127 " & "保留" 'Mains Over Voltage
                _Output_TW(128) = "128 " & "保留" 'Mains Under Frequency
                _Output_TW(129) = "129 " & "保留" 'Mains Under Voltage
                _Output_TW(130) = "130 " & "保留" 'Mains Phase Sequence Wrong
                _Output_TW(131) = "131 " & "保留" 'Mains Loss of Phase
                _Output_TW(235) = "235 " & "保留"
            Else
                _Output_TW(31) = "031 " & "市電合閘輸出"
                _Output_TW(32) = "032 " & "市電分閘輸出"
                _Output_TW(46) = "046 " & "市電正常輸出"
                _Output_TW(76) = "076 " & "輸入口8有效"
                _Output_TW(125) = "125 " & "無市電" 'Mains Inactive
                _Output_TW(126) = "126 " & "市電過頻" 'Mains Over Frequency
                _Output_TW(127) = "127 " & "市電過壓" 'Mains Over Voltage
                _Output_TW(128) = "128 " & "市電欠頻" 'Mains Under Frequency
                _Output_TW(129) = "129 " & "市電欠壓" 'Mains Under Voltage
                _Output_TW(130) = "130 " & "市電相序錯誤" 'Mains Phase Sequence Wrong
                _Output_TW(131) = "131 " & "市電缺相" 'Mains Loss of Phase
                _Output_TW(235) = "235 " & "市電帶載"
            End If
            Return _Output_TW
        End Get
    End Property

    Public Overrides ReadOnly Property Output_E() As String()
        Get
            ' Same rule and shared-array behaviour as Output_C, applied to the English list.
            If _ConName.EndsWith("10") Then
                _Output_E(31) = "031 " & "Reserved"
                _Output_E(32) = "032 " & "Reserved"
                _Output_E(46) = "046 " & "Reserved"
                _Output_E(76) = "076 " & "Reserved"
                _Output_E(125) = "125 " & "Reserved" 'Mains Inactive
                _Output_E(126) = "126 " & "Reserved" 'Mains Over Frequency
                _Output_E(127) = "127 " & "Reserved" 'Mains Over Voltage
                _Output_E(128) = "128 " & "Reserved" 'Mains Under Frequency
                _Output_E(129) = "129 " & "Reserved" 'Mains Under Voltage
                _Output_E(130) = "130 " & "Reserved" 'Mains Phase Sequence Wrong
                _Output_E(131) = "131 " & "Reserved" 'Mains Loss of Phase
                _Output_E(235) = "235 " & "Reserved"
            Else
                _Output_E(31) = "031 " & "Close Mains Output"
                _Output_E(32) = "032 " & "Open Mains Output"
                _Output_E(46) = "046 " & "Mains Ok"
                _Output_E(76) = "076 " & "Digital Input 8 Active"
                _Output_E(125) = "125 " & "Mains Inactive" 'Mains Inactive
                _Output_E(126) = "126 " & "Mains Over Freq" 'Mains Over Frequency
                _Output_E(127) = "127 " & "Mains Over Volt" 'Mains Over Voltage
                _Output_E(128) = "128 " & "Mains Under Freq" 'Mains Under Frequency
                _Output_E(129) = "129 " & "Mains Under Volt" 'Mains Under Voltage
                _Output_E(130) = "130 " & "Phase Sequence Wrong" 'Mains Phase Sequence Wrong
                _Output_E(131) = "131 " & "Mains Loss of Phase" 'Mains Loss of Phase
                _Output_E(235) = "235 " & "Mains Load"
            End If
            Return _Output_E
        End Get
    End Property


    Public Overrides ReadOnly Property ATSState_C() As String()
        Get
            ' Returns the stored array itself, not a copy, so changes by a caller are seen by
            ' every later reader. It returns Nothing if the list was never assigned.
            Return _ATSState_C
        End Get
    End Property

    Public Overrides ReadOnly Property ATSState_TW() As String()
        Get
            Return _ATSState_TW
        End Get
    End Property

    Public Overrides ReadOnly Property ATSState_E() As String()
        Get
            Return _ATSState_E
        End Get
    End Property

    Public Overrides ReadOnly Property Pressure_C() As String()
        Get
            ' Returns the stored array itself, with the same sharing and Nothing rules as
            ' ATSState_C.
            Return _Pressure_C
        End Get
    End Property

    Public Overrides ReadOnly Property Pressure_TW() As String()
        Get
            Return _Pressure_TW
        End Get
    End Property

    Public Overrides ReadOnly Property Pressure_E() As String()
        Get
            Return _Pressure_E
        End Get
    End Property

    Public Overrides ReadOnly Property Temperature_C() As String()
        Get
            ' Returns the stored array itself, with the same sharing and Nothing rules as
            ' ATSState_C.
            Return _Temperature_C
        End Get
    End Property

    Public Overrides ReadOnly Property Temperature_TW() As String()
        Get
            Return _Temperature_TW
        End Get
    End Property

    Public Overrides ReadOnly Property Temperature_E() As String()
        Get
            Return _Temperature_E
        End Get
    End Property

    Public Overrides ReadOnly Property PLCAlarmStr_C() As String()
        Get
            ' Returns the public field itself, so a direct assignment to _PLCAlarmStr_C changes
            ' what this property returns.
            Return _PLCAlarmStr_C
        End Get
    End Property

    Public Overrides ReadOnly Property PLCAlarmStr_TW() As String()
        Get
            Return _PLCAlarmStr_TW
        End Get
    End Property

    Public Overrides ReadOnly Property PLCAlarmStr_E() As String()
        Get
            Return _PLCAlarmStr_E
        End Get
    End Property


#End Region

End Class
