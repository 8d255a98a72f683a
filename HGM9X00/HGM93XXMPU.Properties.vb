' Supplies the label tables for a controller in three matching sets: Simplified Chinese (_C),
' Traditional Chinese (_TW) and English (_E). The tables cover inputs, outputs, ATS states,
' pressure, temperature and PLC alarms. Most getters hand back their backing array unchanged. The
' Input and Output getters first overwrite a fixed set of mains-related slots, choosing the text
' by comparing ConName with one exact model string, and then return that same array. ConName
' should therefore be set before these tables are read.
Imports NorleNix.My.Resources

Partial Public Class HGM93XXMPU
    Inherits Controller

    #Region "Private Data"
    #End Region

    #Region "Public property"
    ''' <summary>
    ''' Setting the name changes none of the tables at once. The mains-related slots are rewritten
    ''' only when an Input or Output property is next read.
    ''' </summary>
    Public Overrides Property ConName() As String
        Get
            Return _ConName
        End Get
        Set(value As String)
            _ConName = value
        End Set
    End Property

    ''' <summary>
    ''' Each read changes the shared array in place and returns that same instance. A reference a
    ''' caller took earlier will therefore show the labels from the latest read. The array needs at
    ''' least 47 elements, or writing index 46 throws IndexOutOfRangeException.
    ''' </summary>
    Public Overrides ReadOnly Property Input_C() As String()
        Get
            ' The whole name must match. For example, "HGM9310MPU" without "(CAN)" takes the Else
            ' branch and gets the mains labels.
            If _ConName = "HGM9310MPU(CAN)" Then
                _Input_C(15) = "15 保留"
                _Input_C(16) = "16 保留"
                _Input_C(39) = "39 保留"

                _Input_C(45) = "45 保留"
                _Input_C(46) = "46 保留"
            Else
                ' These assignments restore the mains texts, so after switching away from the CAN
                ' model the old "保留" entries do not remain.
                _Input_C(15) = "15 市电合闸状态输入"
                _Input_C(16) = "16 市电带载禁止"
                _Input_C(39) = "39 模拟市电合分闸按键"

                _Input_C(45) = "45 模拟市电正常"
                _Input_C(46) = "46 模拟市电异常"
            End If
            Return _Input_C
        End Get
    End Property
    ''' <summary>
    ''' Works like Input_C, writing the same five slots (15, 16, 39, 45, 46) with Traditional
    ''' Chinese text.
    ''' </summary>
    Public Overrides ReadOnly Property Input_TW() As String()
        Get
            If _ConName = "HGM9310MPU(CAN)" Then
                _Input_TW(15) = "15 保留"
                _Input_TW(16) = "16 保留"
                _Input_TW(39) = "39 保留"

                _Input_TW(45) = "45 保留"
                _Input_TW(46) = "46 保留"
            Else
                _Input_TW(15) = "15 市電合閘狀態輸入"
                _Input_TW(16) = "16 市電帶載禁止"
                _Input_TW(39) = "39 模擬市電合分閘按鍵"

                _Input_TW(45) = "45 模擬市電正常"
                _Input_TW(46) = "46 模擬市電異常"
            End If
            Return _Input_TW
        End Get
    End Property
    ''' <summary>
    ''' For ConName "HGM9310MPU(CAN)", slot 16 reads "16 Reserved". For any other name it reads "16
    ''' Mains Load Inhibit".
    ''' </summary>
    Public Overrides ReadOnly Property Input_E() As String()
        Get
            If _ConName = "HGM9310MPU(CAN)" Then
                _Input_E(15) = "15 Reserved"
                _Input_E(16) = "16 Reserved"
                _Input_E(39) = "39 Reserved"

                _Input_E(45) = "45 Reserved"
                _Input_E(46) = "46 Reserved"
            Else
                _Input_E(15) = "15 Mains Closed Auxiliary"
                _Input_E(16) = "16 Mains Load Inhibit"
                _Input_E(39) = "39 Simulate Mains Load Button"

                _Input_E(45) = "45 Auxiliary Mains OK"
                _Input_E(46) = "46 Auxiliary Mains Fail"
            End If
            Return _Input_E
        End Get
    End Property
    ''' <summary>
    ''' The Output tables use the opposite test to the Input tables. The mains outputs are shown
    ''' only for "HGM9320MPU(CAN)". Any other name, including "HGM9310MPU(CAN)", gets "保留" in slots
    ''' 31, 46, 125–131 and 235. The array needs at least 236 elements.
    ''' </summary>
    Public Overrides ReadOnly Property Output_C() As String()
        Get
            If _ConName = "HGM9320MPU(CAN)" Then
                _Output_C(31) = "031 市电合闸输出"

                _Output_C(46) = "046 市电正常输出"

                ' Slots 125 to 131 form one continuous block of mains fault and status outputs.
                ' They are switched together with slots 31, 46 and 235.
                _Output_C(125) = "125 无市电"
                _Output_C(126) = "126 市电过频"
                _Output_C(127) = "127 市电过压"
                _Output_C(128) = "128 市电欠频"
                _Output_C(129) = "129 市电欠压"
                _Output_C(130) = "130 市电相序错误"
                _Output_C(131) = "131 市电缺相"

                _Output_C(235) = "235 市电带载"
            Else
                ' Each replacement keeps the zero-padded three-digit number at the start, so the
                ' label still shows its index.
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

            Return _Output_C
        End Get
    End Property

    ''' <summary>
    ''' This is the Traditional Chinese copy of Output_C. It uses the same condition and writes the
    ''' same ten slots.
    ''' </summary>
    Public Overrides ReadOnly Property Output_TW() As String()
        Get
            If _ConName = "HGM9320MPU(CAN)" Then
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

            Else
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
            Return _Output_TW
        End Get
    End Property
    ''' <summary>
    ''' For ConName "HGM9320MPU(CAN)", slot 130 reads "130 Phase Sequence Wrong". For any other name
    ''' it reads "130 Reserved".
    ''' </summary>
    Public Overrides ReadOnly Property Output_E() As String()
        Get
            If _ConName = "HGM9320MPU(CAN)" Then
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
            Else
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
            Return _Output_E
        End Get
    End Property
    ''' <summary>
    ''' The ATS state tables do not depend on ConName. The same array is returned on every read, so
    ''' a change a caller makes to it is seen by everyone.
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
    ''' The pressure tables are returned exactly as stored, whatever the model name.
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
    ''' The temperature tables do not depend on the model name either.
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
    ''' The PLC alarm text tables are returned unchanged. As with the other getters, callers share
    ''' the one array instance.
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
    #End Region
End Class
