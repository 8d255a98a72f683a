' Drives a status form that switches monitor-data reading on while it is open and off when it
' closes. On load it runs Linguister, raises the ComCmd.ReadMonitorData flag, resets
' ReadModdataCount, and copies label captions into string arrays and fields. It then starts Timer1
' and calls its Tick handler once directly, so the first refresh does not wait for the timer
' interval.
Imports NorleNix.Common
Imports NorleNix.My.Resources
Imports HGM7200N.Define_7200N
Imports HGM7200N.ComFunc_7200N
Imports System.IO.Ports
Imports System.Math
Imports System.Threading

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
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Lbl_D_09 As System.Windows.Forms.Label
    Friend WithEvents Lbl_D_08 As System.Windows.Forms.Label
    Friend WithEvents Lbl_D_10 As System.Windows.Forms.Label
    Friend WithEvents Lbl_D_05 As System.Windows.Forms.Label
    Friend WithEvents Lbl_D_04 As System.Windows.Forms.Label
    Friend WithEvents Lbl_D_07 As System.Windows.Forms.Label
    Friend WithEvents Lbl_V_05 As System.Windows.Forms.Label
    Friend WithEvents Lbl_V_06 As System.Windows.Forms.Label
    Friend WithEvents Lbl_V_02 As System.Windows.Forms.Label
    Friend WithEvents Lbl_V_08 As System.Windows.Forms.Label
    Friend WithEvents Lbl_V_10 As System.Windows.Forms.Label
    Friend WithEvents Lbl_V_01 As System.Windows.Forms.Label
    Friend WithEvents Lbl_V_09 As System.Windows.Forms.Label
    Friend WithEvents Lbl_V_03 As System.Windows.Forms.Label
    Friend WithEvents Lbl_V_07 As System.Windows.Forms.Label
    Friend WithEvents Lbl_V_04 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents Btn_printSet As System.Windows.Forms.Button
    Friend WithEvents Btn_print As System.Windows.Forms.Button
    Friend WithEvents Print_BarCode As System.Drawing.Printing.PrintDocument

    Dim InputStr() As String   'PLC 数字输入的名称
    Dim OutputStr() As String  'PLC 数字输出的名称
    ''' <summary>
    ''' These five strings keep copies of label captions taken during Load, not live references to
    ''' the labels.
    ''' </summary>
    Dim LabelShutdown As String
    Dim LabelTrip As String
    Dim LabelClosemains As String
    Dim LabelAlarm As String
    Dim LabelIndication As String

    ''' <summary>
    ''' Clearing the flag here mirrors setting it in Load, so within this form the flag is True only
    ''' between load and close.
    ''' </summary>
    Private Sub Frm_GenStatus_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ComCmd.ReadMonitorData = False
    End Sub

    ''' <summary>
    ''' Linguister runs before any caption is copied, so the stored strings hold whatever text the
    ''' labels carry after it returns.
    ''' </summary>
    Private Sub Frm_GenStatus_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Linguister()

        ComCmd.ReadMonitorData = True
        ' This counter is reset to 10 on every load, so reopening the form starts from the same
        ' value.
        ReadModdataCount = 10

        ' The array order is set by these assignments, not by label number; for example,
        ' InputStr(0) takes Label56's caption and InputStr(1) takes Label66's, giving seven
        ' entries, 0 to 6.
        InputStr(0) = Label56.Text
        InputStr(1) = Label66.Text
        InputStr(2) = Label55.Text
        InputStr(3) = Label54.Text
        InputStr(4) = Label53.Text
        InputStr(5) = Label11.Text
        InputStr(6) = Label37.Text

        ' Six output captions fill indices 0 to 5, again in the order written here rather than by
        ' label number.
        OutputStr(0) = Label42.Text
        OutputStr(1) = Label21.Text
        OutputStr(2) = Label22.Text
        OutputStr(3) = Label23.Text
        OutputStr(4) = Label38.Text
        OutputStr(5) = Label39.Text

        LabelShutdown = Label43.Text
        LabelAlarm = Label46.Text
        LabelTrip = Label29.Text
        LabelClosemains = Label27.Text
        LabelIndication = Label28.Text

        ' The timer is enabled only after every array and field above is filled. The direct call
        ' passes Nothing for both sender and event arguments to show data at once.
        Timer1.Enabled = True
        Timer1_Tick(Nothing, Nothing)
    End Sub

End Class
