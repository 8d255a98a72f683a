' Holds the controller's text as string arrays grouped by topic (inputs, outputs, ATS states,
' pressures, temperatures, PLC alarms), each in three parallel variants suffixed _C, _TW and _E.
Imports System.Drawing

Partial Public Class HGM9530_40: Inherits Controller
#Region "统一的字符串内容"
    Private _ConName As String
    Private _Input_C() As String
    Private _Input_TW() As String
    Private _Input_E() As String
    Private _Output_C() As String
    Private _Output_TW() As String
    Private _Output_E() As String
    Private _ATSState_C() As String
    Private _ATSState_TW() As String
    Private _ATSState_E() As String
    Private _Pressure_C() As String
    Private _Pressure_TW() As String
    Private _Pressure_E() As String
    Private _Temperature_C() As String
    Private _Temperature_TW() As String
    Private _Temperature_E() As String
    ''' <summary>
    ''' Unlike the other groups, the PLC alarm arrays are Public, so code outside the class can read
    ''' or replace them directly.
    ''' </summary>
    Public _PLCAlarmStr_C() As String
    Public _PLCAlarmStr_TW() As String
    Public _PLCAlarmStr_E() As String
#End Region

End Class
