''' <summary>
''' The constructor, and the fields Frm_GenStatus.Tick uses: the user-defined alarm names (16 per status
''' word: shutdown words 1-11, trip and stop 12-15, trip 16-19, warning 20-30, indication 31-34)
''' and the alarm lists shown in the list boxes.
''' </summary>
Partial Public Class Frm_GenStatus
    ''' <summary>The designer part carries no DesignerGenerated attribute, so the constructor is written out.</summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    Private ShutDown_user(175) As String
    Private Trip_user(63) As String
    Private Brake_user(63) As String
    Private Alarm0_user(175) As String
    Private Reminder_user(63) As String

    Private List停机报警 As New List(Of String)
    Private List跳闸停机 As New List(Of String)
    Private List跳闸不停机 As New List(Of String)
    Private List警告 As New List(Of String)
    Private List指示 As New List(Of String)
End Class
