' Fields of Frm_GenStatus that its code uses.
Partial Class Frm_GenStatus
    Private components As System.ComponentModel.IContainer
    ' Alarm texts of the current tick, one list per alarm kind (filled by GetAlarmStr2).
    Private List停机报警 As New List(Of String)
    Private List跳闸停机 As New List(Of String)
    Private List警告 As New List(Of String)
    Private List跳闸不停机 As New List(Of String)
    Private List指示 As New List(Of String)
    Private ifFirst As Boolean
    ' The QR bitmap that Btn_print makes and the PrintPage handler draws.
    Private image As System.Drawing.Image

    ' Build the layout and size the caption copies
    ' that Load fills by index (inputs 0-6, outputs 0-5).
    Public Sub New()
        InitializeComponent()
        ReDim InputStr(6)
        ReDim OutputStr(5)
    End Sub
End Class
