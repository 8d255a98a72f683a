''' <summary>
''' The refresh of Electricity Display2: Load asks the polling loop for the
''' monitor words, as Frm_GenStatus does, and Timer1 shows the points that the part's point table
''' (Mod_Def_XY) names for a caption of the page, each at its monitor word (Word): Mod_HXZ's
''' 不平衡电流 (239) and 接地故障电流 (204) are the table's 负序电流 and N相电流, and the percentages
''' beside them its 负序/零序电流百分比. Captions that no table names keep "- - -".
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
        Label61.Text = RealTimeData(Word(Def_XY.用户累计开机次数A))
        Label60.Text = Word32(Def_XY.用户累计电能A_kWh低) & "kWh"
        Label59.Text = RunTime(Def_XY.用户累计运行小时B)
        Label58.Text = RealTimeData(Word(Def_XY.用户累计开机次数B))
        Label57.Text = Word32(Def_XY.用户累计电能B_kWh低) & "kWh"
        Label70.Text = RunTime(Def_XY.本次运行小时)
        Label72.Text = Word32(Def_XY.本次运行累计电能低) & "kWh"
        Label31.Text = RealTimeData(Word(Def_XY.负序电流))
        Label76.Text = RealTimeData(Word(Def_XY.N相电流))
        Label32.Text = RealTimeData(Word(Def_XY.负序电流百分比)) & "%"
        Label26.Text = RealTimeData(Word(Def_XY.零序电流百分比)) & "%"
    End Sub

    ''' <summary>Hours, minutes and seconds: the word of point Index and the two after it.</summary>
    Private Function RunTime(ByVal Index As Integer) As String
        Return RealTimeData(Word(Index)) & ":" & Format(RealTimeData(Word(Index) + 1), "00") & ":" & Format(RealTimeData(Word(Index) + 2), "00")
    End Function

    ''' <summary>A 32-bit value: the word of point Index low, the next high.</summary>
    Private Function Word32(ByVal Index As Integer) As Long
        Return RealTimeData(Word(Index)) + RealTimeData(Word(Index) + 1) * 65536L
    End Function

    ''' <summary>
    ''' The monitor word of a point: word n is entry n + 155 of the point tables (the firmware
    ''' version that the loop reads, word 169, is entry 324), and Def_XY numbers the entries one
    ''' higher from 294 and 19 lower from 422 (本次运行小时 423 is entry 442).
    ''' </summary>
    Private Function Word(ByVal Point As Integer) As Integer
        Return Point - 155 - If(Point >= 422, -19, If(Point >= 294, 1, 0))
    End Function
End Class
