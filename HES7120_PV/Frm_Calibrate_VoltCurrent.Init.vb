' A calibration form for mains, genset, load-current, sensor and DC-voltage readings. On load it
' sets ReadModdataCount and ReadJZData, calls LoadXSValue and LoadData, and starts Timer1. On
' close it stops the timer, clears ReadJZData and calls SaveXSValue.
Partial Public Class Frm_Calibrate_VoltCurrent
    Inherits System.Windows.Forms.Form

    'Mains
    Shared Mains_U12 As UInt16 = 380
    ''' <summary>
    ''' These fields are Shared, so every instance of the form in the same process sees the same
    ''' value.
    ''' </summary>
    Shared Mains_U23 As UInt16 = 380
    Shared Mains_U31 As UInt16 = 380
    Shared Mains_U1 As UInt16 = 220
    Shared Mains_U2 As UInt16 = 220
    Shared Mains_U3 As UInt16 = 220
    'Genset
    Shared Gen_U12 As UInt16 = 380
    Shared Gen_U23 As UInt16 = 380
    Shared Gen_U31 As UInt16 = 380
    Shared Gen_U1 As UInt16 = 220
    Shared Gen_U2 As UInt16 = 220
    Shared Gen_U3 As UInt16 = 220
    'Load 
    Shared Load_I1 As Double = 500.0
    Shared Load_I2 As Double = 500.0
    Shared Load_I3 As Double = 500.0
    Shared Load_IN As Double = 500.0
    'Sensor
    Shared Sensor_Flexible1 As Double = 300
    Shared Sensor_Flexible2 As Double = 300
    Shared Sensor_Flexible3 As Double = 300
    Shared Sensor_Flexible4 As Double = 300
    Shared Sensor_Flexible5 As Double = 300
    Shared Sensor_Flexible6 As Double = 300

    'Voltage
    Shared Voltage_B As Double = 27.6
    Shared Voltage_D As Double = 27.6
    Shared Voltage_DC As Double = 27.6
    ''' <summary>
    ''' Both sensor type fields start at 0.
    ''' </summary>
    Shared FlexSensor2Type As Int16 = 0
    Shared FlexSensor4Type As Int16 = 0
    Private Sub Frm_Calibrate_MultiSet_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The timer stops before ReadJZData is cleared and values are saved, so no tick runs
        ' during the save.
        Timer1.Enabled = False
        NorleNix.Common.ComCmd.ReadJZData = False
        SaveXSValue()
    End Sub
    Private Sub Frm_Calibrate_MultiSet_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The match is exact, and case-sensitive under the default binary comparison.
        If NorleNix.Common.ContrConfigName = "HGM9410N/LT" Then
            GroupBox2.Enabled = False
        End If
        LoadXSValue()
        ' ReadModdataCount and ReadJZData are set before LoadData enables Timer1.
        Define_HES7120_PV.ReadModdataCount = 5
        NorleNix.Common.ComCmd.ReadJZData = True

        Linguister()
        LoadData()
    End Sub
    Private Sub LoadData()
        Timer1.Enabled = True
        ' ReDim with an upper bound of 5 gives six elements (indexes 0 to 5), so Current(3) gives
        ' four and DCvoltage(2) gives three. Without Preserve, each call resets every element to
        ' zero.
        ReDim RValue.MainVolt(5)
        ReDim RValue.GenVolt(5)
        ReDim RValue.Current(3)
        ReDim RValue.Sensor(5)
        ReDim RValue.DCvoltage(2)

        ReDim RXishu.MainVolt(5)
        ReDim RXishu.GenVolt(5)
        ReDim RXishu.Current(3)
        ReDim RXishu.SensorR(5)
        ReDim RXishu.SensorV(5)
        ReDim RXishu.SensorC(5)
        ReDim RXishu.DCvoltage(2)
    End Sub
    ' Measured values and coefficients (the layout the other calibration pages declare).
    Public Structure ReadValue
        Public MainVolt() As UShort
        Public GenVolt() As UShort
        Public Current() As UShort
        Public Sensor() As UShort
        Public DCvoltage() As UShort
    End Structure

    ''' <summary>
    ''' Same layout as ReadValue, except that Sensor is split into separate SensorR, SensorV and
    ''' SensorC arrays.
    ''' </summary>
    Public Structure ReadXishu
        Public MainVolt() As UShort
        Public GenVolt() As UShort
        Public Current() As UShort
        Public SensorR() As UShort
        Public SensorV() As UShort
        Public SensorC() As UShort
        Public DCvoltage() As UShort
    End Structure
End Class
