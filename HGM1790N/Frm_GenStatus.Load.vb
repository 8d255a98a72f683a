Partial Public Class Frm_GenStatus
    ' The rest of the form, as its sibling HGM400N (FRM_GenStatus.vb) has it: the
    ' captions the refresh falls back to on a communication error, the alarm lists, and the Load.

    ''' <summary>
    ''' Filled on load with the input caption (Label56).
    ''' </summary>
    Dim InputStr(0) As String
    ''' <summary>
    ''' Filled on load with the three output captions, in the order Label42, Label22, Label23.
    ''' </summary>
    Dim OutputStr(2) As String
    Dim LabelShutdown As String, LabelAlarm As String
    Dim ShutDownList As New List(Of String), AlarmList As New List(Of String)

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub Frm_GenStatus_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Linguister()
        ' Live reading is switched on before the first refresh at the end of this handler.
        Common.ComCmd.ReadMonitorData = True
        Define_1790N.ReadModdataCount = 6
        InputStr(0) = Label56.Text
        OutputStr(0) = Label42.Text
        OutputStr(1) = Label22.Text
        OutputStr(2) = Label23.Text
        LabelShutdown = Label43.Text
        LabelAlarm = Label46.Text
        Timer1.Enabled = True
        Timer1_Tick(Nothing, Nothing)
    End Sub
End Class
