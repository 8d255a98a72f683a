' Sets up a generator status form when it loads. It turns on monitor-data reading through shared
' command settings and nests small indicator images inside larger background images. It then shows
' either Panel4, or Panel3 with GroupBox7, depending on the configured controller name. Next it
' copies several label texts into input, output, shutdown and alarm fields, and starts a timer
' whose tick handler also runs once right away.
Imports System.Data.OleDb
Imports NorleNix.Common
Partial Public Class Frm_GenStatus
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Holds four input label texts at indices 0 to 3, because a VB array bound is the highest
    ''' index, not the length.
    ''' </summary>
    Dim InputStr(3) As String
    ''' <summary>
    ''' Holds five output label texts at indices 0 to 4.
    ''' </summary>
    Dim OutputStr(4) As String
    Dim LabelShutdown As String, LabelAlarm As String

    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox40 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox29 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox33 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox37 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox38 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox36 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox26 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox28 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox27 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox25 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox24 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox23 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox

    Private Sub Frm_GenStatus_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Runs before the label texts are copied below, so the arrays keep whatever text the
        ' labels hold after this call.
        Linguister()
        ComCmd.ReadMonitorData = True
        Define_400N.ReadModdataCount = 6
        ' Adding a small image to a larger one makes it a child control, so the Location values
        ' set below are offsets inside the parent. For example, PictureBox23 sits 75 pixels right
        ' and 3 down within PictureBox11 and draws over it.
        PictureBox11.Controls.Add(PictureBox23)
        PictureBox12.Controls.Add(PictureBox24)
        PictureBox6.Controls.Add(PictureBox25)
        PictureBox7.Controls.Add(PictureBox27)
        PictureBox8.Controls.Add(PictureBox26)
        PictureBox9.Controls.Add(PictureBox28)
        PictureBox23.Location = New Point(75, 3)
        PictureBox24.Location = New Point(75, 13)
        PictureBox25.Location = New Point(3, 2)
        PictureBox27.Location = New Point(5, 2)
        PictureBox26.Location = New Point(3, 2)
        PictureBox28.Location = New Point(4, 2)
        PictureBox37.Controls.Add(PictureBox33)
        PictureBox38.Controls.Add(PictureBox40)
        PictureBox36.Controls.Add(PictureBox29)
        PictureBox33.Location = New Point(3, 3)
        PictureBox29.Location = New Point(3, 3)
        PictureBox40.Location = New Point(3, 3)

        ' Only this exact name shows Panel4 alone; any other value hides Panel4 and shows Panel3
        ' and GroupBox7.
        If ContrConfigName = "HGM410N" Then
            Panel4.Visible = True
            Panel3.Visible = False
            GroupBox7.Visible = False
        Else
            Panel4.Visible = False
            Panel3.Visible = True
            GroupBox7.Visible = True
        End If
        ' Order matters here: each array slot maps to one specific label, so code that indexes
        ' these arrays depends on this mapping.
        InputStr(0) = Label56.Text
        InputStr(1) = Label66.Text
        InputStr(2) = Label55.Text
        InputStr(3) = Label54.Text
        OutputStr(0) = Label42.Text
        OutputStr(1) = Label21.Text
        OutputStr(2) = Label22.Text
        OutputStr(3) = Label23.Text
        OutputStr(4) = Label49.Text
        LabelShutdown = Label43.Text
        LabelAlarm = Label46.Text
        Timer1.Enabled = True
        ' Calling the handler directly with Nothing for both arguments fills the display now,
        ' instead of after the first interval. The handler must therefore accept null sender and
        ' event arguments.
        Timer1_Tick(Nothing, Nothing)

    End Sub
End Class
