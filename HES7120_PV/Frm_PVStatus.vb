Imports NorleNix.Common

Partial Public Class Frm_PVStatus
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents Btn_printSet As System.Windows.Forms.Button
    Friend WithEvents Btn_print As System.Windows.Forms.Button
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Print_BarCode As System.Drawing.Printing.PrintDocument

    ''' <summary>
    ''' Load writes indexes 0 to 4, so this array must already have at least five slots when the
    ''' form loads.
    ''' </summary>
    Dim Sensor() As String             ' variables for sensors in case of a language change
    ''' <summary>
    ''' Load writes indexes 0 to 6, so this array needs at least seven slots by then.
    ''' </summary>
    Dim InputStr() As String           ' variables for Inputs in case of a language change
    ''' <summary>
    ''' Load writes indexes 0 to 7, so this array needs at least eight slots by then.
    ''' </summary>
    Dim OutputStr() As String          ' variables for Outputs in case of a language change

    Dim LabelShutdown As String        ' variables for labels in case of a language change
    Dim LabelWarning As String         ' variables for labels in case of a language change
    Dim LabelTripAndStop As String     ' variables for labels in case of a language change
    Dim LabelTrip As String            ' variables for labels in case of a language change
    Dim LabelSafetyStop As String      ' variables for labels in case of a language change
    Dim LabelSafetyTrip As String      ' variables for labels in case of a language change
    Dim LabelIndication As String      ' variables for labels in case of a language change

    Private Sub Frm_GenStatus_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Clears the flag that Load sets, so monitoring requests stop once this screen is gone.
        ComCmd.ReadMonitorData = False
    End Sub

    Private Sub Frm_GenStatus_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Runs Linguister before any caption is copied, so the copies below hold whatever label
        ' text it leaves behind; moving it later would store the untranslated captions.
        Linguister()
        ' Stays True for as long as the form is open; it is reset only in FormClosed.
        ComCmd.ReadMonitorData = True

        Define_HES7120_PV.ReadModdataCount = 7

        ' Each index is tied to one fixed label, so code that reads these arrays by position
        ' depends on this mapping staying in order.
        Sensor(0) = Label47.Text                 ' variables for sensors in case of a language change
        Sensor(1) = Label45.Text                 ' variables for sensors in case of a language change
        Sensor(2) = Label74.Text                 ' variables for sensors in case of a language change
        Sensor(3) = Label1.Text                 ' variables for sensors in case of a language change
        Sensor(4) = Label2.Text                 ' variables for sensors in case of a language change

        ' Seven input captions, indexes 0 to 6, in the order the labels are listed here.
        InputStr(0) = Label56.Text               ' variables for Inputs in case of a language change
        InputStr(1) = Label66.Text               ' variables for Inputs in case of a language change
        InputStr(2) = Label55.Text               ' variables for Inputs in case of a language change
        InputStr(3) = Label54.Text               ' variables for Inputs in case of a language change
        InputStr(4) = Label53.Text               ' variables for Inputs in case of a language change
        InputStr(5) = Label11.Text               ' variables for Inputs in case of a language change
        InputStr(6) = Label37.Text               ' variables for Inputs in case of a language change

        ' Eight output captions, indexes 0 to 7.
        OutputStr(0) = Label42.Text              ' variables for Outputs in case of a language change
        OutputStr(1) = Label21.Text              ' variables for Outputs in case of a language change
        OutputStr(2) = Label22.Text              ' variables for Outputs in case of a language change
        OutputStr(3) = Label23.Text              ' variables for Outputs in case of a language change
        OutputStr(4) = Label38.Text              ' variables for Outputs in case of a language change
        OutputStr(5) = Label39.Text              ' variables for Outputs in case of a language change
        OutputStr(6) = Label67.Text              ' variables for Outputs in case of a language change
        OutputStr(7) = Label68.Text              ' variables for Outputs in case of a language change

        LabelShutdown = Label43.Text             ' variables for labels in case of a language change
        LabelWarning = Label46.Text              ' variables for labels in case of a language change
        LabelTripAndStop = Label29.Text          ' variables for labels in case of a language change
        LabelTrip = Label27.Text                 ' variables for labels in case of a language change
        LabelIndication = Label18.Text           ' variables for labels in case of a language change
        ' These two alarm captions are copied the same way as the ones above, for the same reason.
        LabelSafetyStop = Label28.Text
        LabelSafetyTrip = Label17.Text
        ' The timer starts only after every caption copy is filled, so a tick never sees an unset
        ' string.
        Timer1.Enabled = True
        ' Calls the tick handler directly so the first refresh happens now instead of one timer
        ' interval later. The handler therefore has to accept Nothing for both sender and e.
        Timer1_Tick(Nothing, Nothing)
    End Sub

End Class
