' Frm_PVStatus's components container, the constructor that builds the layout and sizes the caption
' arrays, and the alarm lists filled in Timer1_Tick.
Partial Class Frm_PVStatus
    Private components As System.ComponentModel.IContainer

    Private ListShutdown As New List(Of String)
    Private ListTripAndStop As New List(Of String)
    Private ListTrip As New List(Of String)
    Private ListWarning As New List(Of String)
    Private ListIndication As New List(Of String)

    Public Sub New()
        InitializeComponent()
        ' Load fills these caption copies by index (sensors 0-4, inputs 0-6, outputs 0-7).
        ReDim Sensor(4)
        ReDim InputStr(6)
        ReDim OutputStr(7)
    End Sub
End Class
