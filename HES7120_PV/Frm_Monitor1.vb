Imports NorleNix.Common

' Electricity display: the code half of the lone layout in Frm_Monitor1.Designer.vb. While the page
' is open the polling loop reads the monitor block (ComCmd.ReadMonitorData) and Timer1 shows the bus
' and PV quantities from RealTimeData (offsets as named in Mod_Enum_HES7120_PV.Monitor).
Partial Class Frm_Monitor1
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' InitializeComponent must run first, since every label and Timer1 that the Load handler and
    ''' ShowValues touch is created there.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub Frm_Monitor1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Raised here and lowered in FormClosed, so the monitor block is requested only while this
        ' page is open.
        ComCmd.ReadMonitorData = True
        ' Interval is in milliseconds, so the labels refresh once a second.
        Timer1.Interval = 1000
        Timer1.Enabled = True
        ' Called once directly so the labels fill at once instead of waiting a full second for the
        ' first tick.
        ShowValues()
    End Sub

    Private Sub Frm_Monitor1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Stopping the timer first means no further ShowValues runs after the page has closed.
        Timer1.Enabled = False
        ComCmd.ReadMonitorData = False
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ShowValues()
    End Sub

    ''' <summary>
    ''' Returns the raw unsigned word with no scaling, so the label shows it as a whole number
    ''' exactly as stored.
    ''' </summary>
    Private Function V(ByVal i As Monitor) As UShort
        Return RealTimeData(i)
    End Function

    ' A value in tenths or hundredths; a pair (low word first) for the 32-bit ones.
    Private Function D(ByVal i As Monitor, ByVal div As Double, ByVal fmt As String) As String
        ' The word goes through Cint16 before the division, and div and fmt set the shown
        ' precision: a quotient of 49.987 with "0.00" shows as 49.99.
        Return Format(Cint16(RealTimeData(i)) / div, fmt)
    End Function

    Private Function D32(ByVal iL As Monitor, ByVal div As Double, ByVal fmt As String) As String
        ' RealTimeData(iL + 1) is passed first and RealTimeData(iL) second, so each _L member must
        ' be the first word of a pair whose next offset belongs to the same quantity.
        Return Format(CU16toInt32(RealTimeData(iL + 1), RealTimeData(iL)) / div, fmt)
    End Function

    Private Sub ShowValues()
        ' Bus
        label32.Text = V(Monitor.母排UA) : label33.Text = V(Monitor.母排UB) : label34.Text = V(Monitor.母排UC)
        label35.Text = V(Monitor.母排UAB) : label36.Text = V(Monitor.母排UBC) : label37.Text = V(Monitor.母排UCA)
        label38.Text = V(Monitor.母排UA相位) : label39.Text = V(Monitor.母排UB相位) : label40.Text = V(Monitor.母排UC相位)
        ' Frequencies use divisor 100 with two decimals; the currents below use divisor 10 with
        ' one decimal.
        label41.Text = D(Monitor.母排频率, 100, "0.00")
        Label75.Text = D(Monitor.母排A相电流, 10, "0.0") : Label77.Text = D(Monitor.母排B相电流, 10, "0.0") : Label88.Text = D(Monitor.母排C相电流, 10, "0.0")
        Label8.Text = V(Monitor.母排A相电流相位) : Label3.Text = V(Monitor.母排B相电流相位) : Label9.Text = V(Monitor.母排C相电流相位)
        ' The three bus powers are 32-bit, read from the _L offset and the one after it, in
        ' tenths.
        Label171.Text = D32(Monitor.母排总有功功率_L, 10, "0.0")
        Label11.Text = D32(Monitor.母排总无功功率_L, 10, "0.0")
        Label13.Text = D32(Monitor.母排总视在功率_L, 10, "0.0")
        Label17.Text = D(Monitor.母排平均功率因数, 100, "0.00")
        Label19.Text = D(Monitor.母排有功百分比, 1, "0")
        Label21.Text = D(Monitor.母排无功百分比, 1, "0")
        Label15.Text = D(Monitor.母排电压不平衡百分比, 10, "0.0")
        ' PV
        Label85.Text = V(Monitor.PV_UA) : Label79.Text = V(Monitor.PV_UB) : Label78.Text = V(Monitor.PV_UC)
        Label71.Text = V(Monitor.PV_UAB) : Label70.Text = V(Monitor.PV_UBC) : Label69.Text = V(Monitor.PV_UCA)
        Label42.Text = V(Monitor.PV_UA相位) : Label52.Text = V(Monitor.PV_UB相位) : Label61.Text = V(Monitor.PV_UC相位)
        Label81.Text = D(Monitor.PV_频率, 100, "0.00")
        Label54.Text = D(Monitor.PV_A相电流, 10, "0.0") : Label68.Text = D(Monitor.PV_B相电流, 10, "0.0") : Label50.Text = D(Monitor.PV_C相电流, 10, "0.0")
        Label51.Text = D(Monitor.有功功率输出百分比, 1, "0") : Label44.Text = D(Monitor.无功功率输出百分比, 1, "0")
        Label47.Text = D(Monitor.有功功率目标百分比, 1, "0") : Label43.Text = D(Monitor.无功功率目标百分比, 1, "0")
        Label49.Text = D(Monitor.PV电压不平衡百分比, 10, "0.0")
        Label30.Text = D32(Monitor.PV输出有功功率_L, 10, "0.0")
        Label31.Text = D32(Monitor.PV输出无功功率_L, 10, "0.0")
        Label111.Text = D32(Monitor.PV输出视在功率_L, 10, "0.0")
        Label26.Text = D(Monitor.PV输出频率, 100, "0.00")
        Label113.Text = D32(Monitor.PV累计发电_L, 10, "0.0")
        Label114.Text = D32(Monitor.PV累计发电时间_L, 1, "0")
        Label117.Text = D32(Monitor.PV本次累计发电_L, 10, "0.0")
        ' The three arrays list the labels for PV inputs 1 to 4 in order, so index k of each
        ' belongs to the same input.
        Dim volt() As Label = {Label91, Label97, Label103, Label109}
        Dim curr() As Label = {Label86, Label93, Label99, Label105}
        Dim pow() As Label = {Label92, Label98, Label104, Label110}
        For k As Integer = 0 To 3
            ' Each input takes three consecutive offsets, so for k = 2 (input 3) voltage, current
            ' and power are read 6 past the input 1 offsets.
            volt(k).Text = D(Monitor.PV输入1电压 + k * 3, 10, "0.0")
            curr(k).Text = D(Monitor.PV输入1电流 + k * 3, 10, "0.0")
            pow(k).Text = D(Monitor.PV输入1功率 + k * 3, 10, "0.0")
        Next
    End Sub
End Class
