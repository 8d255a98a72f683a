' Sets up this status form when it opens and stops monitor reading when it closes. On load it
' applies the language text first and hides some controls for one controller configuration. It
' then sets the shared monitor-read flag and copies label captions into the sensor, input and
' output name arrays and into the status-caption fields. Last, it starts Timer1 and runs its tick
' handler once. Closing the form clears the flag that loading set, so the flag and the timer start
' together and the flag is turned off only on close.
Imports NorleNix

Partial Public Class Frm_GenStatus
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
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label139 As System.Windows.Forms.Label
    Friend WithEvents Label123 As System.Windows.Forms.Label
    Friend WithEvents Label138 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label201 As System.Windows.Forms.Label
    Friend WithEvents Label197 As System.Windows.Forms.Label
    Friend WithEvents Label193 As System.Windows.Forms.Label
    Friend WithEvents Label200 As System.Windows.Forms.Label
    Friend WithEvents Label196 As System.Windows.Forms.Label
    Friend WithEvents Label192 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label204 As System.Windows.Forms.Label
    Friend WithEvents Label205 As System.Windows.Forms.Label
    Friend WithEvents Label206 As System.Windows.Forms.Label
    Friend WithEvents Label207 As System.Windows.Forms.Label
    Friend WithEvents Label212 As System.Windows.Forms.Label
    Friend WithEvents Label213 As System.Windows.Forms.Label
    Friend WithEvents Label214 As System.Windows.Forms.Label
    Friend WithEvents Label215 As System.Windows.Forms.Label
    Friend WithEvents Label210 As System.Windows.Forms.Label
    Friend WithEvents Label211 As System.Windows.Forms.Label
    Friend WithEvents Label208 As System.Windows.Forms.Label
    Friend WithEvents Label209 As System.Windows.Forms.Label

    ''' <summary>
    ''' These fields keep the caption strings that the labels held at load time. Since .NET strings
    ''' are immutable, the stored values do not change if the labels are later given new text.
    ''' </summary>
    Dim LabelShutdown As String
    Dim LabelWarning As String
    Dim LabelTripAndStop As String
    Dim LabelTrip As String
    Dim LabelSafetyStop As String
    Dim LabelSafetyTrip As String
    Dim LabelBlock As String

    ''' <summary>
    ''' Clears the monitor-read flag that Frm_GenStatus_Load set, so the flag is reset whichever way
    ''' the form is closed.
    ''' </summary>
    Private Sub Frm_GenStatus_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Common.ComCmd.ReadMonitorData = False
    End Sub

    Private Sub Frm_GenStatus_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Linguister()
        ' The match is exact and case-sensitive. For this configuration name, three labels and
        ' both panels are hidden; any other name leaves them visible.
        If Common.ContrConfigName = "HGM9410N/LT" Then
            Label123.Visible = False
            Label138.Visible = False
            Label139.Visible = False
            Panel2.Visible = False
            Panel3.Visible = False
        End If

        ' The flag is set before the timer starts, so it is already true when the first tick runs
        ' below.
        Common.ComCmd.ReadMonitorData = True
        Define_9400N.ReadModdataCount = 7
        ' Linguister ran first, so these copies hold whatever caption text it left on the labels.
        ' The array slots follow a fixed label order and not the number order of the label names,
        ' so changing a pairing changes which caption a slot holds.
        Sensor(0) = Label47.Text
        Sensor(1) = Label45.Text
        Sensor(2) = Label74.Text

        InputStr(0) = Label56.Text
        InputStr(1) = Label66.Text
        InputStr(2) = Label55.Text
        InputStr(3) = Label54.Text
        InputStr(4) = Label53.Text
        InputStr(5) = Label11.Text
        InputStr(6) = Label37.Text
        InputStr(7) = Label32.Text
        InputStr(8) = Label63.Text
        InputStr(9) = Label73.Text

        OutputStr(0) = Label42.Text
        OutputStr(1) = Label21.Text
        OutputStr(2) = Label22.Text
        OutputStr(3) = Label23.Text
        OutputStr(4) = Label38.Text
        OutputStr(5) = Label39.Text
        OutputStr(6) = Label67.Text
        OutputStr(7) = Label68.Text
        OutputStr(8) = Label64.Text
        OutputStr(9) = Label65.Text

        ' Each status caption is read from a label at the same point in the load, after the
        ' language text has been applied.
        LabelShutdown = Label43.Text
        LabelWarning = Label46.Text
        LabelTripAndStop = Label29.Text
        LabelTrip = Label27.Text
        LabelSafetyStop = Label28.Text
        LabelSafetyTrip = Label17.Text
        LabelBlock = Label18.Text
        ' The direct call to Timer1_Tick runs the first refresh at once instead of waiting one
        ' timer interval. The handler receives Nothing for both sender and e.
        Timer1.Enabled = True
        Timer1_Tick(Nothing, Nothing)
    End Sub

End Class
