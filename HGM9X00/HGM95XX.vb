' Extends Controller with string arrays for alarm, input, output, ATS state, pressure and
' temperature text, each kept as three parallel arrays suffixed _C, _TW and _E.
Partial Public Class HGM95XX
    Inherits Controller

    Dim _ConName As String

    '''''''''''''''''''''models
    Public _PLCAlarmStr_C(), _PLCAlarmStr_TW(), _PLCAlarmStr_E() As String
    ''' <summary>
    ''' These Dim arrays are private to the class, unlike the public alarm arrays, and none is sized
    ''' here, so each stays Nothing until assigned.
    ''' </summary>
    Dim _Input_C(), _Input_TW(), _Input_E() As String
    Dim _Output_C(), _Output_TW(), _Output_E() As String
    Dim _ATSState_C(), _ATSState_TW(), _ATSState_E() As String
    Dim _Pressure_C(), _Pressure_TW(), _Pressure_E() As String
    Dim _Temperature_C(), _Temperature_TW(), _Temperature_E() As String

End Class
