' Prepares a status form by caching the display texts of its labels once at load, after the
' language routine has run. The seven input names and six output names go into two arrays by
' position, and five single strings hold the shutdown, alarm, trip, close-mains and indication
' captions. Monitor reading is switched on and the timer is started, with one tick run at once.
Partial Public Class Frm_GenStatus
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Filled by position at load: indices 0 to 6 for inputs here, and 0 to 5 for outputs below.
    ''' </summary>
    Dim InputStr() As String                         'Input
    Dim OutputStr() As String                           'Output
    Dim LabelShutdown As String                'Shutdown
    Dim LabelTrip As String                       'Trip
    Dim LabelClosemains As String             'Close Mains
    Dim LabelAlarm As String
    Dim LabelIndication As String               'Indication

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
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label

    Private Sub Frm_GenStatus_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Runs before any label text is copied, so whatever text this routine sets on these labels
        ' is the text that gets stored.
        Linguister()
        ' Set together with the read count before the timer starts, so the first tick already sees
        ' both values.
        NorleNix.Common.ComCmd.ReadMonitorData = True
        Define_7100N.ReadModdataCount = 10
        ' Array index does not follow label number: index 0 takes Label56, index 1 takes Label66,
        ' and index 6 takes Label37.
        InputStr(0) = Label56.Text
        InputStr(1) = Label66.Text
        InputStr(2) = Label55.Text
        InputStr(3) = Label54.Text
        InputStr(4) = Label53.Text
        InputStr(5) = Label11.Text
        InputStr(6) = Label37.Text

        ' Same positional mapping for outputs, for example index 0 is Label42 and index 5 is
        ' Label39.
        OutputStr(0) = Label42.Text
        OutputStr(1) = Label21.Text
        OutputStr(2) = Label22.Text
        OutputStr(3) = Label23.Text
        OutputStr(4) = Label38.Text
        OutputStr(5) = Label39.Text

        LabelShutdown = Label43.Text                             'Shutdown
        LabelAlarm = Label46.Text
        LabelTrip = Label29.Text                                 'Trip
        LabelClosemains = Label27.Text                           'Close Mains
        LabelIndication = Label28.Text                           'Indication 

        Timer1.Enabled = True
        ' Calling the handler directly gives a first update now instead of after one timer
        ' interval; it receives Nothing for both sender and event arguments.
        Timer1_Tick(Nothing, Nothing)
    End Sub

End Class
