''' <summary>
''' The refresh of Electricity Display2, which no file held: Load asks the polling loop for the
''' monitor words, as Frm_GenStatus does, and Timer1 shows the words that the part's point table
''' (Mod_Def_XY, whose numbers are the monitor words Mod_HXZ also indexes) names for a caption of
''' the page: Mod_HXZ's 不平衡电流 (239) and 接地故障电流 (204) are the table's 负序电流 and N相电流, and
''' the percentages beside them its 负序/零序电流百分比. Captions that no table names keep "- - -".
''' </summary>
Partial Class Frm_Monitor2

    Private Sub Frm_Monitor2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Common.ComCmd.ReadMonitorData = True
        Timer1.Enabled = True
    End Sub

    Private Sub Frm_Monitor2_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Common.ComCmd.ReadMonitorData = False
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If Common.ComData_Err Then Exit Sub
        Label110.Text = RunTime(Def_XY.维护剩余时间小时)
        Label62.Text = RunTime(Def_XY.用户累计运行小时A)
        Label61.Text = RealTimeData(Def_XY.用户累计开机次数A)
        Label60.Text = Word32(Def_XY.用户累计电能A_kWh低) & "kWh"
        Label59.Text = RunTime(Def_XY.用户累计运行小时B)
        Label58.Text = RealTimeData(Def_XY.用户累计开机次数B)
        Label57.Text = Word32(Def_XY.用户累计电能B_kWh低) & "kWh"
        Label70.Text = RunTime(Def_XY.本次运行小时)
        Label72.Text = Word32(Def_XY.本次运行累计电能低) & "kWh"
        Label31.Text = RealTimeData(Def_XY.负序电流)
        Label76.Text = RealTimeData(Def_XY.N相电流)
        Label32.Text = RealTimeData(Def_XY.负序电流百分比) & "%"
        Label26.Text = RealTimeData(Def_XY.零序电流百分比) & "%"
    End Sub

    ''' <summary>Hours, minutes and seconds: the word at Index and the two after it.</summary>
    Private Function RunTime(ByVal Index As Integer) As String
        Return RealTimeData(Index) & ":" & Format(RealTimeData(Index + 1), "00") & ":" & Format(RealTimeData(Index + 2), "00")
    End Function

    ''' <summary>A 32-bit value: the word at Index low, the next high.</summary>
    Private Function Word32(ByVal Index As Integer) As Long
        Return RealTimeData(Index) + RealTimeData(Index + 1) * 65536L
    End Function
End Class
