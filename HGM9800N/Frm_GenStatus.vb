' Sets up a status window for the generator controller: on load it turns on the shared
' monitor-data read flag and copies the texts of several labels into arrays and single strings.
' Those captions are taken only after Linguister runs, so the stored strings match whatever texts
' the labels hold at that point. Load then enables Timer1 and calls its tick handler once
' directly, so the first pass runs before any interval passes. Closing the form turns the read
' flag back off, so the flag is on only between this form's load and close.
Imports NorleNix.Common

Partial Public Class Frm_GenStatus
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents Label112 As System.Windows.Forms.Label
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents PictureBox13 As System.Windows.Forms.PictureBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label

    ''' <summary>
    ''' Two entries (indices 0 and 1), filled from Label47 and Label45 in that order during Load.
    ''' </summary>
    Private Sensor(1) As String                 '开关量输入标签
    ''' <summary>
    ''' Eight entries (indices 0 to 7); the index order follows the assignments in Load, not the
    ''' label numbers.
    ''' </summary>
    Private InputStr(7) As String               '虚拟量输入标签
    ''' <summary>
    ''' Ten entries (indices 0 to 9), filled from Label42, Label21 to Label23, Label38, Label39 and
    ''' Label67 to Label70.
    ''' </summary>
    Private OutputStr(9) As String              '输出量标签
    ''' <summary>
    ''' These single strings are set once in Load from Label43, Label29, Label27, Label46 and
    ''' Label28.
    ''' </summary>
    Private LabelShutdown As String             '停机标签
    Private LabelTrip As String                 '跳闸标签
    Private LabelClosemains As String           '主电源切断标签
    Private LabelAlarm As String                '报警标签
    Private LabelIndication As String           '指示

    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    ''' <summary>
    ''' Enabled only at the end of Load, after every caption string has been stored.
    ''' </summary>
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
    Friend WithEvents Label32 As System.Windows.Forms.Label


    Private Sub Frm_GenStatus_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Undoes the True set in Load, so ComCmd.ReadMonitorData stays on only while this form is
        ' open.
        ComCmd.ReadMonitorData = False
    End Sub

    Private Sub Frm_GenStatus_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Runs before any label text is copied, so the arrays and strings below hold the texts the
        ' labels have after this call.
        Linguister()
        ComCmd.ReadMonitorData = True
        ' Reset to 10 on every load of this form.
        Define_9800N.ReadModdataCount = 10
        Sensor(0) = Label47.Text
        Sensor(1) = Label45.Text

        ' The mapping is not sequential: InputStr(1) comes from Label66 and InputStr(2) from
        ' Label55, so keep each index paired with its label when editing.
        InputStr(0) = Label56.Text
        InputStr(1) = Label66.Text
        InputStr(2) = Label55.Text
        InputStr(3) = Label54.Text
        InputStr(4) = Label53.Text
        InputStr(5) = Label11.Text
        InputStr(6) = Label37.Text
        InputStr(7) = Label32.Text

        OutputStr(0) = Label42.Text
        OutputStr(1) = Label21.Text
        OutputStr(2) = Label22.Text
        OutputStr(3) = Label23.Text
        OutputStr(4) = Label38.Text
        OutputStr(5) = Label39.Text
        OutputStr(6) = Label67.Text
        OutputStr(7) = Label68.Text
        OutputStr(8) = Label69.Text
        OutputStr(9) = Label70.Text

        LabelShutdown = Label43.Text
        LabelAlarm = Label46.Text
        LabelTrip = Label29.Text
        LabelClosemains = Label27.Text
        LabelIndication = Label28.Text

        Timer1.Enabled = True
        ' Calls the handler at once with Nothing for sender and e, so the first pass does not wait
        ' one timer interval; the handler must not rely on either argument.
        Timer1_Tick(Nothing, Nothing)
    End Sub
End Class
