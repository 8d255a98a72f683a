' Supplies the display label tables in three languages for this controller's digital inputs,
' outputs, ATS states, pressure, temperature and PLC alarm strings: _C holds simplified Chinese,
' _TW traditional Chinese and _E English. The input and output getters rewrite fixed slots of
' their backing arrays on every read, based on _ConName, and then return that same array. Set
' ConName before reading any Input_* or Output_* property, or the labels will not match the model.
' A caller that kept an earlier array reference sees these rewrites too. The other getters return
' their arrays untouched and do not depend on ConName.
Imports System.IO.Ports
Imports NorleNix.My.Resources
Imports NorleNix.Module.SysConst
Partial Public Class HGM9530_40
    Inherits Controller


    ''' <summary>
    ''' Stores the name without checks, and the input and output getters read it on every access. If
    ''' it is Nothing, the Input_* getters fall to their Else branch, because VB compares Nothing as
    ''' an empty string, but the Output_* getters throw a NullReferenceException when they call
    ''' EndsWith.
    ''' </summary>
    Public Overrides Property ConName() As String
        Set(ByVal value As String)
            _ConName = value
        End Set
        Get
            Return _ConName
        End Get
    End Property


    Public Overrides ReadOnly Property Input_C() As String()
        Get
            ' Only the exact name "HGM9530" takes this branch; "HGM9540" or any other name takes
            ' the Else branch. Each array index equals the number that starts its label, so slot
            ' 15 holds "15 …".
            If _ConName = "HGM9530" Then
                _Input_C(15) = "15 保留"
                _Input_C(16) = "16 保留"
                _Input_C(23) = "23 保留"
                _Input_C(31) = "31 远程开机(按需求)"
                _Input_C(32) = "32 保留"
                _Input_C(43) = "43 市电并联模式"
                _Input_C(44) = "44 主用选择"
                _Input_C(45) = "45 保留"
                _Input_C(46) = "46 保留"
            Else
                _Input_C(15) = "15 市电合闸状态输入"
                _Input_C(16) = "16 市电带载禁止"
                _Input_C(31) = "31 远程开机(按需求)"
                _Input_C(32) = "32 远程开机(孤岛)"
                _Input_C(43) = "43 保留"
                _Input_C(44) = "44 保留"
                _Input_C(45) = "45 模拟市电正常"
                _Input_C(46) = "46 模拟市电异常"
            End If
            ' Returns the backing array itself, not a copy, so changes written here reach every
            ' holder of the reference, and a caller's writes reach the next reader.
            Return _Input_C
        End Get
    End Property

    ''' <summary>
    ''' Patches the same slots as Input_C with traditional Chinese text, under the same name test,
    ''' and leaves slot 23 unwritten in the Else branch in the same way.
    ''' </summary>
    Public Overrides ReadOnly Property Input_TW() As String()
        Get
            If _ConName = "HGM9530" Then
                _Input_TW(15) = "15 保留"
                _Input_TW(16) = "16 保留"
                _Input_TW(23) = "23 保留"
                _Input_TW(31) = "31 遠程開機(按需求)"
                _Input_TW(32) = "32 保留"
                _Input_TW(43) = "43 市電幷聯模式"
                _Input_TW(44) = "44 主用選擇"
                _Input_TW(45) = "45 保留"
                _Input_TW(46) = "46 保留"
            Else
                _Input_TW(15) = "15 市電合閘狀態輸入"
                _Input_TW(16) = "16 市電帶載禁止"
                _Input_TW(31) = "31 遠程開機(按需求)"
                _Input_TW(32) = "32 遠程開機(孤島)"
                _Input_TW(43) = "43 保留"
                _Input_TW(44) = "44 保留"
                _Input_TW(45) = "45 模擬市電正常"
                _Input_TW(46) = "46 模擬市電异常"
            End If
            Return _Input_TW
        End Get
    End Property

    ''' <summary>
    ''' The English counterpart of Input_C. It uses the same exact-name test and patches the same
    ''' slots, so all three languages stay aligned for a given ConName.
    ''' </summary>
    Public Overrides ReadOnly Property Input_E() As String()
        Get
            If _ConName = "HGM9530" Then
                _Input_E(15) = "15 Reserved"
                _Input_E(16) = "16 Reserved"
                _Input_E(23) = "23 Reserved"
                _Input_E(31) = "31 Remote Start On Load Demand"
                _Input_E(32) = "32 Reserved"
                _Input_E(43) = "43 Mains Parallel Mode"
                _Input_E(44) = "44 First Priority"
                _Input_E(45) = "45 Reserved"
                _Input_E(46) = "46 Reserved"
            Else
                _Input_E(15) = "15 Mains Closed Auxiliary"
                _Input_E(16) = "16 Mains Load Inhibit"
                _Input_E(31) = "31 Remote Start On Load Demand"
                _Input_E(32) = "32 Remote Start in Island Mode"
                _Input_E(43) = "43 Reserved"
                _Input_E(44) = "44 Reserved"
                _Input_E(45) = "45 Auxiliary Mains OK"
                _Input_E(46) = "46 Auxiliary Mains Fail"
            End If
            Return _Input_E
        End Get
    End Property


    Public Overrides ReadOnly Property Output_C() As String()
        Get
            ' The output getters test whether the name ends in "10", not whether it equals a name
            ' as the input getters do. "HGM9510" marks the mains-related outputs reserved.
            ' "HGM9530" does not end in "10", so it gets the mains output labels while its inputs
            ' 15 and 16 stay reserved.
            If _ConName.EndsWith("10") Then
                _Output_C(31) = "031 保留"
                _Output_C(32) = "032 保留"
                _Output_C(46) = "046 保留"
                _Output_C(76) = "076 保留"


                ' Slots 125 to 131 and 235 belong to the same mains group, so they switch between
                ' reserved and active together with 31, 32, 46 and 76.
                _Output_C(125) = "125 保留"
                _Output_C(126) = "126 保留"
                _Output_C(127) = "127 保留"
                _Output_C(128) = "128 保留"
                _Output_C(129) = "129 保留"
                _Output_C(130) = "130 保留"
                _Output_C(131) = "131 保留"
                _Output_C(235) = "235 保留"
            Else
                ' Output labels use three-digit numbers, such as "031", yet the index is still the
                ' plain number: "031 …" is stored at index 31.
                _Output_C(31) = "031 市电合闸输出"
                _Output_C(32) = "032 市电分闸输出"
                _Output_C(46) = "046 市电正常输出"
                _Output_C(76) = "076 输入口8有效"


                _Output_C(125) = "125 无市电"
                _Output_C(126) = "126 市电过频"
                _Output_C(127) = "127 市电过压"
                _Output_C(128) = "128 市电欠频"
                _Output_C(129) = "129 市电欠压"

                _Output_C(130) = "130 市电相序错误"
                _Output_C(131) = "131 市电缺相"
                _Output_C(235) = "235 市电带载"

            End If
            Return _Output_C
        End Get
    End Property

    ''' <summary>
    ''' Traditional Chinese outputs under the same "10" suffix test and the same slot set as
    ''' Output_C.
    ''' </summary>
    Public Overrides ReadOnly Property Output_TW() As String()
        Get
            If _ConName.EndsWith("10") Then
                _Output_TW(31) = "031 保留"
                _Output_TW(32) = "032 保留"
                _Output_TW(46) = "046 保留"
                _Output_TW(76) = "076 保留"


                _Output_TW(125) = "125 保留"
                _Output_TW(126) = "126 保留"
                _Output_TW(127) = "127 保留"
                _Output_TW(128) = "128 保留"
                _Output_TW(129) = "129 保留"
                _Output_TW(130) = "130 保留"
                _Output_TW(131) = "131 保留"
                _Output_TW(235) = "235 保留"
            Else
                _Output_TW(31) = "031 市電合閘輸出"
                _Output_TW(32) = "032 市電分閘輸出"
                _Output_TW(46) = "046 市電正常輸出"
                _Output_TW(76) = "076 輸入口8有效"


                _Output_TW(125) = "125 無市電"
                _Output_TW(126) = "126 市電過頻"
                _Output_TW(127) = "127 市電過壓"
                _Output_TW(128) = "128 市電欠頻"
                _Output_TW(129) = "129 市電欠壓"

                _Output_TW(130) = "130 市電相序錯誤"
                _Output_TW(131) = "131 市電缺相"
                _Output_TW(235) = "235 市電帶載"

            End If
            Return _Output_TW
        End Get
    End Property

    ''' <summary>
    ''' English outputs. Both branches write the same twelve slots, so switching ConName between
    ''' reads fully replaces each one.
    ''' </summary>
    Public Overrides ReadOnly Property Output_E() As String()
        Get
            If _ConName.EndsWith("10") Then
                _Output_E(31) = "031 Reserved"
                _Output_E(32) = "032 Reserved"
                _Output_E(46) = "046 Reserved"
                _Output_E(76) = "076 Reserved"

                _Output_E(125) = "125 Reserved"
                _Output_E(126) = "126 Reserved"
                _Output_E(127) = "127 Reserved"
                _Output_E(128) = "128 Reserved"
                _Output_E(129) = "129 Reserved"
                _Output_E(130) = "130 Reserved"
                _Output_E(131) = "131 Reserved"
                _Output_E(235) = "235 Reserved"
            Else
                _Output_E(31) = "031 Close Mains Output"
                _Output_E(32) = "032 Open Mains Output"
                _Output_E(46) = "046 Mains Ok"
                _Output_E(76) = "076 Digital Input 8 Active"
                _Output_E(125) = "125 Mains Inactive"
                _Output_E(126) = "126 Mains Over Freq"
                _Output_E(127) = "127 Mains Over Volt"
                _Output_E(128) = "128 Mains Under Freq"
                _Output_E(129) = "129 Mains Under Volt"

                _Output_E(130) = "130 Phase Sequence Wrong"
                _Output_E(131) = "131 Mains Loss of Phase"
                _Output_E(235) = "235 Mains Load"

            End If

            Return _Output_E
        End Get
    End Property


    ''' <summary>
    ''' The ATS state labels do not depend on the controller name, so the getter returns the stored
    ''' array unchanged, again as a shared reference.
    ''' </summary>
    Public Overrides ReadOnly Property ATSState_C() As String()
        Get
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

    ''' <summary>
    ''' The pressure labels are returned unchanged for every ConName.
    ''' </summary>
    Public Overrides ReadOnly Property Pressure_C() As String()
        Get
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


    ''' <summary>
    ''' The temperature labels are returned unchanged for every ConName.
    ''' </summary>
    Public Overrides ReadOnly Property Temperature_C() As String()
        Get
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

    ''' <summary>
    ''' The PLC alarm string tables are returned as stored in each language. Their getters write no
    ''' slots, so any change made through a returned array persists for later readers.
    ''' </summary>
    Public Overrides ReadOnly Property PLCAlarmStr_C() As String()
        Get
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


End Class
