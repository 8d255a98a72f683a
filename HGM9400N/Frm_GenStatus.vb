' Keeps the state of a status form: fixed-size string tables, growable string lists and a blink
' flag, with a constructor that builds the designer controls and a Dispose that releases them.
Imports System.IO.Ports

Partial Public Class Frm_GenStatus
    Inherits System.Windows.Forms.Form

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Visual Basic array bounds are inclusive, so 175 gives 176 entries, indices 0 to 175.
    ''' </summary>
    Private ShutDown_user(175) As String
    Private Trip_user(63) As String
    Private Alarm0_user(175) As String

    Private Brake_user(63) As String
    Private Reminder_user(63) As String
    ''' <summary>
    ''' Upper bound 2 gives three entries.
    ''' </summary>
    Private Sensor(2) As String

    Private InputStr(9) As String
    Private OutputStr(9) As String

    Dim ListShutdown As New System.Collections.Generic.List(Of String)
    Dim ListWarning As New System.Collections.Generic.List(Of String)
    Dim ListTripAndStop As New System.Collections.Generic.List(Of String)
    Dim ListTrip As New System.Collections.Generic.List(Of String)
    Dim ListSafetyStop As New System.Collections.Generic.List(Of String)
    Dim ListSafetyTrip As New System.Collections.Generic.List(Of String)
    Dim ListBlock As New System.Collections.Generic.List(Of String)
    Dim BlinkFlag As Byte = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs in Finally so the base form is disposed even if disposing components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
