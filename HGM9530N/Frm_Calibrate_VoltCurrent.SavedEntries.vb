' Holds the calibration reference values, defaults and sensor-type handling for this form.
' SaveXSValue copies the values from the numeric inputs into shared fields, and InitXSValue resets
' those fields to fixed defaults. Each button write fills the one-element JZDataBuf first and then
' sets ComCmd.WriteJZData to the target address, and it returns early while WriteJZData is above
' zero. The radio-button click handlers set the value, precision and step of the pressure input
' (NumericUpDown11) and the flexible input (NumericUpDown13). InitXSValue also calls those
' handlers directly to reapply them.
Imports NorleNix.Common
Imports NorleNix.Common.AutoTypeFun
Partial Public Class Frm_Calibrate_VoltCurrent
    Inherits System.Windows.Forms.Form

    Friend WithEvents NumericUpDown3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown18 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown17 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown16 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton9 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton

#Region "声明"

#Region "变量定义"

#Region "叶子板测试数据"
#Region "叶子板测试数据"

    ''' <summary>
    ''' The arrays are declared without bounds, so each must be ReDim'd or assigned before it is
    ''' indexed. MainVolt and GenVolt are UInt32, while the other readings are UInt16.
    ''' </summary>
    Public Structure ReadValue
        Public MainVolt() As UInt32
        Public GenVolt() As UInt32
        Public Current() As UInt16
        Public Sensor() As UInt16
        Public DCvoltage() As UInt16
        Public Uab As UInt16
    End Structure

    ''' <summary>
    ''' Every member is UInt16. The sensor group is split into separate V, R and C arrays, and each
    ''' array needs allocating before use.
    ''' </summary>
    Public Structure ReadXishu
        Public MainVolt() As UInt16
        Public GenVolt() As UInt16
        Public Current() As UInt16

        Public SensorV() As UInt16
        Public SensorR() As UInt16
        Public SensorC() As UInt16

        Public DCvoltage() As UInt16
        Public Uab As UInt16
    End Structure

#End Region
#End Region

    ''' <summary>
    ''' These fields are Shared, so every instance of the form uses one copy. Voltages are stored as
    ''' whole UInt16 values, while currents, sensors and charge voltages are Double and keep their
    ''' fractions.
    ''' </summary>
    Private Shared Mains_U12 As UInt16
    Private Shared Mains_U23 As UInt16
    Private Shared Mains_U31 As UInt16
    Private Shared Mains_U1 As UInt16
    Private Shared Mains_U2 As UInt16
    Private Shared Mains_U3 As UInt16

    Private Shared Gen_U12 As UInt16
    Private Shared Gen_U23 As UInt16
    Private Shared Gen_U31 As UInt16
    Private Shared Gen_U1 As UInt16
    Private Shared Gen_U2 As UInt16
    Private Shared Gen_U3 As UInt16

    Private Shared Load_I1 As Double
    Private Shared Load_I2 As Double
    Private Shared Load_I3 As Double
    Private Shared Load_IN As Double

    Private Shared Sensor_Temp As Double
    Private Shared Sensor_Pressure As Double
    Private Shared Sensor_Level As Double
    Private Shared Sensor_Flexible1 As Double
    Private Shared Sensor_Flexible2 As Double

    Private Shared Voltage_B As Double
    Private Shared Voltage_D As Double

    ''' <summary>
    ''' The codes 0, 1 and 2 follow RadioButton3/4/5 for pressure and RadioButton7/8/9 for the
    ''' flexible sensor.
    ''' </summary>
    Private Shared PressSensorType As Short
    Private Shared FlexSensorType As Short

#End Region
#End Region

#Region "标准设置与将实测电压值恢复为出厂值"

    ''' <summary>
    ''' Convert.ToUInt16 on a Decimal rounds to the nearest integer, with ties going to the even
    ''' number. For example, 380.5 becomes 380 and 381.5 becomes 382. A value outside 0 to 65535
    ''' throws OverflowException.
    ''' </summary>
    Private Sub SaveXSValue()
        '------------------------市电电压-----------------------
        Mains_U12 = Convert.ToUInt16(NumericUpDown16.Value)
        Mains_U23 = Convert.ToUInt16(NumericUpDown17.Value)
        Mains_U31 = Convert.ToUInt16(NumericUpDown18.Value)

        Mains_U1 = Convert.ToUInt16(NumericUpDown1.Value)
        Mains_U2 = Convert.ToUInt16(NumericUpDown2.Value)
        Mains_U3 = Convert.ToUInt16(NumericUpDown3.Value)
        '------------------------发电机电压-----------------------
        Gen_U12 = Convert.ToUInt16(NumericUpDown21.Value)
        Gen_U23 = Convert.ToUInt16(NumericUpDown22.Value)
        Gen_U31 = Convert.ToUInt16(NumericUpDown23.Value)

        Gen_U1 = Convert.ToUInt16(NumericUpDown6.Value)
        Gen_U2 = Convert.ToUInt16(NumericUpDown5.Value)
        Gen_U3 = Convert.ToUInt16(NumericUpDown4.Value)
        '------------------------负载电流-----------------------
        Load_I1 = Convert.ToDouble(NumericUpDown9.Value)
        Load_I2 = Convert.ToDouble(NumericUpDown8.Value)
        Load_I3 = Convert.ToDouble(NumericUpDown7.Value)
        Load_IN = Convert.ToDouble(NumericUpDown12.Value)
        '------------------------传感器-----------------------
        Sensor_Temp = Convert.ToDouble(NumericUpDown20.Value)
        Sensor_Pressure = Convert.ToDouble(NumericUpDown11.Value)
        Sensor_Level = Convert.ToDouble(NumericUpDown10.Value)
        Sensor_Flexible1 = Convert.ToDouble(NumericUpDown13.Value)
        Sensor_Flexible2 = Convert.ToDouble(NumericUpDown14.Value)
        '------------------------系统充电电压-----------------------

        Voltage_B = Convert.ToDouble(NumericUpDown15.Value)
        Voltage_D = Convert.ToDouble(NumericUpDown19.Value)

        '----------------- 油压、温度、柴油液位、浮球开关的附加配置-----------
        If (RadioButton3.Checked = True) Then
            PressSensorType = 0
        ElseIf (RadioButton4.Checked = True) Then
            PressSensorType = 1
        ElseIf (RadioButton5.Checked = True) Then
            PressSensorType = 2
        End If

        If (RadioButton7.Checked = True) Then
            FlexSensorType = 0
        ElseIf (RadioButton8.Checked = True) Then
            FlexSensorType = 1
        ElseIf (RadioButton9.Checked = True) Then
            FlexSensorType = 2
        End If
    End Sub

    ''' <summary>
    ''' Sensor_Pressure gets no default here. Instead, the pressure type's click handler below sets
    ''' the value shown in NumericUpDown11.
    ''' </summary>
    Private Sub InitXSValue()
        ' 默认配置
        Mains_U12 = 380
        Mains_U23 = 380
        Mains_U31 = 380

        Mains_U1 = 220
        Mains_U2 = 220
        Mains_U3 = 220

        Gen_U12 = 380
        Gen_U23 = 380
        Gen_U31 = 380

        Gen_U1 = 220
        Gen_U2 = 220
        Gen_U3 = 220

        Load_I1 = 500
        Load_I2 = 500
        Load_I3 = 500
        Load_IN = 500

        Sensor_Temp = 300
        Sensor_Level = 300
        Sensor_Flexible1 = 300
        Sensor_Flexible2 = 300

        Voltage_B = 27.6
        Voltage_D = 27.6

        ' Passing Nothing works because the handlers never read sender or e. The call resets
        ' NumericUpDown11's value, decimal places and increment to match the checked type before
        ' the code is stored.
        If (RadioButton3.Checked = True) Then
            RadioButton3_Click(Nothing, Nothing)
            PressSensorType = 0
        ElseIf (RadioButton4.Checked = True) Then
            RadioButton4_Click(Nothing, Nothing)
            PressSensorType = 1
        ElseIf (RadioButton5.Checked = True) Then
            RadioButton5_Click(Nothing, Nothing)
            PressSensorType = 2
        End If

        If (RadioButton7.Checked = True) Then
            RadioButton7_Click(Nothing, Nothing)
            FlexSensorType = 0
        ElseIf (RadioButton8.Checked = True) Then
            RadioButton8_Click(Nothing, Nothing)
            FlexSensorType = 1
        ElseIf (RadioButton9.Checked = True) Then
            RadioButton9_Click(Nothing, Nothing)
            FlexSensorType = 2
        End If

    End Sub

    '------------------将实测电压值恢复为出厂值----------------------
    Private Sub Button50_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button50.Click
        ' The fields are reset first so that LoadXSValue runs after the defaults are in place.
        InitXSValue()
        LoadXSValue()
    End Sub
#End Region

    Private Sub Button51_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button51.Click
        ' A positive WriteJZData is treated as a write in progress. The click is dropped so that
        ' neither the buffer nor the address is replaced.
        If ComCmd.WriteJZData > 0 Then
            Return
        End If
        ' One word is sent. RadioButton4 sends 2 and RadioButton5 sends 3, which differ from the
        ' PressSensorType codes 1 and 2. Any other case sends ConfigList(58).InitValue.
        ReDim JZDataBuf(0)
        If RadioButton4.Checked Then
            JZDataBuf(0) = 2
        ElseIf RadioButton5.Checked Then
            JZDataBuf(0) = 3
        Else
            JZDataBuf(0) = BigConfig_Sensor.ConfigList(58).InitValue
        End If
        ' The address is set after the buffer is filled. It is entry 58's offset added to
        ' Addr_Config_Sensor, the same index used to read ConfigList.
        ComCmd.WriteJZData = 58 + Addr_Config_Sensor
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        If ComCmd.WriteJZData > 0 Then
            Return
        End If
        ' This follows the pattern of Button51: RadioButton8 sends 2, RadioButton9 sends 3, and
        ' otherwise entry 160's InitValue is sent.
        ReDim JZDataBuf(0)
        If RadioButton8.Checked Then
            JZDataBuf(0) = 2
        ElseIf RadioButton9.Checked Then
            JZDataBuf(0) = 3
        Else
            JZDataBuf(0) = BigConfig_Sensor.ConfigList(160).InitValue
        End If
        ' As above, the address is the offset 160 plus Addr_Config_Sensor, set last.
        ComCmd.WriteJZData = 160 + Addr_Config_Sensor
    End Sub

    Private Sub RadioButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.Click
        ' New Decimal(1, 0, 0, False, 1) is 1 scaled by 10^-1, which is 0.1. So this type shows
        ' 300.0 and steps by 0.1. Setting Value outside Minimum or Maximum throws
        ' ArgumentOutOfRangeException.
        NumericUpDown11.Value = 300

        NumericUpDown11.DecimalPlaces = 1
        NumericUpDown11.Increment = New Decimal(1, 0, 0, False, 1)
    End Sub

    Private Sub RadioButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton4.Click
        ' The scale of 2 makes the step 0.01, so the input shows 12.00.
        NumericUpDown11.Value = 12

        NumericUpDown11.DecimalPlaces = 2
        NumericUpDown11.Increment = New Decimal(1, 0, 0, False, 2)
    End Sub

    Private Sub RadioButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton5.Click
        ' The scale of 3 makes the step 0.001, so the input shows 4.500.
        NumericUpDown11.Value = 4.5D

        NumericUpDown11.DecimalPlaces = 3
        NumericUpDown11.Increment = New Decimal(1, 0, 0, False, 3)
    End Sub

    Private Sub RadioButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton7.Click
        ' This handler and the two below repeat the pressure pattern on NumericUpDown13, with the
        ' same values and steps for each type.
        NumericUpDown13.Value = 300

        NumericUpDown13.DecimalPlaces = 1
        NumericUpDown13.Increment = New Decimal(1, 0, 0, False, 1)
    End Sub

    Private Sub RadioButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton8.Click
        NumericUpDown13.Value = 12

        NumericUpDown13.DecimalPlaces = 2
        NumericUpDown13.Increment = New Decimal(1, 0, 0, False, 2)
    End Sub

    Private Sub RadioButton9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton9.Click
        NumericUpDown13.Value = 4.5D

        NumericUpDown13.DecimalPlaces = 3
        NumericUpDown13.Increment = New Decimal(1, 0, 0, False, 3)
    End Sub

    ''' <summary>
    ''' This runs on Button13.Click (Restore Standard) and sends address 9100.
    ''' </summary>
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        ' The write is queued only after the user picks OK and no earlier write is pending. Cancel
        ' leaves JZDataBuf and WriteJZData untouched.
        If MsgBox(Info(ParaSet_9530N.info_Text.确定这样操作), MsgBoxStyle.OkCancel + MsgBoxStyle.Critical + MsgBoxStyle.Question, Info(ParaSet_9530N.info_Text.警告)) = MsgBoxResult.Ok Then
            If ComCmd.WriteJZData > 0 Then
                Return
            End If
            ReDim JZDataBuf(0)
            ' The same word, 21930, is written here and by Button14. Only the address differs,
            ' 9100 here and 9101 there.
            JZDataBuf(0) = 21930
            ComCmd.WriteJZData = 9100
        End If
    End Sub

    ''' <summary>
    ''' This runs on Button14.Click (Restore Config) and sends address 9101.
    ''' </summary>
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        ' This has the same confirm-then-check order as Button13, so cancelling or a pending write
        ' sends nothing.
        If MsgBox(Info(ParaSet_9530N.info_Text.确定这样操作), MsgBoxStyle.OkCancel + MsgBoxStyle.Critical + MsgBoxStyle.Question, Info(ParaSet_9530N.info_Text.警告)) = MsgBoxResult.Ok Then
            If ComCmd.WriteJZData > 0 Then
                Return
            End If
            ReDim JZDataBuf(0)
            JZDataBuf(0) = 21930
            ComCmd.WriteJZData = 9101
        End If
    End Sub

End Class
