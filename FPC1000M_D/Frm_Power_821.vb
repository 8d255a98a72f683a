' Shows live electrical readings for one or two connected controllers and sets the captions of the
' run-total panel. On each tick, Timer1_Tick reads the shared arrays RealTimeData and
' RealTimeDataT and the status bytes RealTimeByteData and RealTimeByteDataT, all filled outside
' this class. It converts the raw words through Cint16, GetValuePh or a fixed divisor and writes
' the text into labels. The main connection-status flags decide whether any readings are shown.
' The controller-type strings and status bits then decide which of the two label groups is
' visible. Linguister sets static captions according to the Language setting.
Option Strict Off
Option Explicit On

Imports NorleNix
Imports NorleNix.Common
Partial Public Class Frm_Power_821
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The labels fall into two groups: static captions that Linguister fills, and value fields
    ''' that Timer1_Tick shows, hides or rewrites from the shared reading arrays.
    ''' </summary>
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label194 As System.Windows.Forms.Label
    Friend WithEvents label32 As System.Windows.Forms.Label
    Friend WithEvents label33 As System.Windows.Forms.Label
    Friend WithEvents label34 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents label39 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents label38 As System.Windows.Forms.Label
    Friend WithEvents label40 As System.Windows.Forms.Label
    Friend WithEvents label41 As System.Windows.Forms.Label
    Friend WithEvents label37 As System.Windows.Forms.Label
    Friend WithEvents label36 As System.Windows.Forms.Label
    Friend WithEvents label35 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents Label118 As System.Windows.Forms.Label
    Friend WithEvents Label119 As System.Windows.Forms.Label
    Friend WithEvents Label120 As System.Windows.Forms.Label

    ''' <summary>
    ''' Runs on every Timer1 tick and rebuilds the display from whatever the shared arrays hold at
    ''' that moment; it never reads the device itself.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' A fault hides the readings only when an error flag and a show flag are both set. For
        ' example, Com_Err True with Com_ErrShow and ComDataShow_Err both False falls to the Else
        ' branch and keeps updating from the arrays.
        If (ComData_Err Or Com_Err) And (Com_ErrShow Or ComDataShow_Err) Then
            ' Hides every value label of both groups, plus several others, so no reading stays on
            ' screen while the fault condition holds.
            label32.Visible = False
            label33.Visible = False
            label34.Visible = False
            label35.Visible = False
            label36.Visible = False
            label37.Visible = False
            label38.Visible = False
            label39.Visible = False
            label40.Visible = False
            label41.Visible = False
            Label23.Visible = False
            Label24.Visible = False
            Label25.Visible = False
            Label28.Visible = False
            Label27.Visible = False
            Label29.Visible = False
            Label30.Visible = False
            Label48.Visible = False
            Label59.Visible = False
            Label61.Visible = False
            Label63.Visible = False
            Label65.Visible = False
            Label71.Visible = False
            Label73.Visible = False
            Label31.Visible = False
            Label43.Visible = False
            Label45.Visible = False
            Label47.Visible = False
            Label118.Visible = False
            Label119.Visible = False
            Label120.Visible = False
            Label103.Visible = False
            Label101.Visible = False
            Label99.Visible = False
            Label89.Visible = False
            Label88.Visible = False
            Label90.Visible = False
            Label91.Visible = False

            Label58.Visible = False
            Label60.Visible = False
            Label55.Visible = False
            Label53.Visible = False
            Label56.Visible = False
            Label57.Visible = False
            Label51.Visible = False
            Label50.Visible = False
            Label52.Visible = False
            Label54.Visible = False
        Else
            ' The first group appears when the main controller is "FPC1000M", or when the shown
            ' controller is "FPC1000D" and BitState reports bit 3 of RealTimeByteData(2) as false.
            ' Any other combination hides this group's labels in the Else branch.
            If (MainConnContrType = "FPC1000M" Or (ShowConnContrType = "FPC1000D" And Not BitState(RealTimeByteData(2), 3))) Then
                label35.Visible = True
                label36.Visible = True
                label37.Visible = True
                Label23.Visible = True
                Label24.Visible = True
                Label25.Visible = True
                Label28.Visible = True
                label38.Visible = True
                label39.Visible = True
                label40.Visible = True
                label41.Visible = True

                ' RealTimeData is mapped by index: 0–5 go through Cint16, 6–8 through GetValuePh,
                ' 9 is divided by 100 and 33–36 by 10. For example, a raw 4987 at index 9 gives
                ' "49.87", and a raw 2305 at index 33 gives "230.5".
                label32.Text = Cint16(RealTimeData(3))
                label33.Text = Cint16(RealTimeData(4))
                label34.Text = Cint16(RealTimeData(5))
                label35.Text = Cint16(RealTimeData(0))
                label36.Text = Cint16(RealTimeData(1))
                label37.Text = Cint16(RealTimeData(2))
                label38.Text = GetValuePh(RealTimeData(6))
                label39.Text = GetValuePh(RealTimeData(7))
                label40.Text = GetValuePh(RealTimeData(8))
                label41.Text = Format(RealTimeData(9) / 100, "0.00")
                Label23.Text = Format(RealTimeData(33) / 10, "0.0")
                Label24.Text = Format(RealTimeData(34) / 10, "0.0")
                Label25.Text = Format(RealTimeData(35) / 10, "0.0")
                Label28.Text = Format(RealTimeData(36) / 10, "0.0")
            Else
                label35.Visible = False
                label36.Visible = False
                label37.Visible = False
                Label23.Visible = False
                Label24.Visible = False
                Label25.Visible = False
                Label28.Visible = False
                label38.Visible = False
                label39.Visible = False
                label40.Visible = False
                label41.Visible = False
            End If

            ' The second group needs either a main controller of "FPC1000T", or all three of the
            ' following: shown type "FPC1000D", BitState false for bit 3 of RealTimeByteDataT(0),
            ' and ModValue 1 on entry 27 of BigConfig_5000.ConfigList. If that setting is anything
            ' but 1, an FPC1000D display hides this group.
            If (MainConnContrType = "FPC1000T" Or (ShowConnContrType = "FPC1000D" And Not BitState(RealTimeByteDataT(0), 3) And BigConfig_5000.ConfigList(27).ModValue = 1)) Then
                Label103.Visible = True
                Label101.Visible = True
                Label99.Visible = True
                Label89.Visible = True
                Label88.Visible = True
                Label90.Visible = True
                Label91.Visible = True


                Label53.Visible = True
                Label56.Visible = True
                Label57.Visible = True
                Label51.Visible = True
                Label50.Visible = True
                Label52.Visible = True
                Label54.Visible = True

                ' RealTimeDataT uses the same layout as RealTimeData for indices 0–9 and repeats
                ' it at 10–19 for a second set. So 10–15 go through Cint16, 16–18 through
                ' GetValuePh and 19 is divided by 100.
                Label118.Text = Cint16(RealTimeDataT(3))
                Label119.Text = Cint16(RealTimeDataT(4))
                Label120.Text = Cint16(RealTimeDataT(5))

                Label103.Text = Cint16(RealTimeDataT(0))
                Label101.Text = Cint16(RealTimeDataT(1))
                Label99.Text = Cint16(RealTimeDataT(2))
                Label89.Text = GetValuePh(RealTimeDataT(6))
                Label88.Text = GetValuePh(RealTimeDataT(7))
                Label90.Text = GetValuePh(RealTimeDataT(8))

                ' The divisor of 100 with format "0.00" matches index 9 of the first group. A raw
                ' 5012 becomes "50.12".
                Label91.Text = Format(RealTimeDataT(9) / 100, "0.00")
                Label58.Text = Cint16(RealTimeDataT(13))
                Label60.Text = Cint16(RealTimeDataT(14))
                Label55.Text = Cint16(RealTimeDataT(15))
                Label53.Text = Cint16(RealTimeDataT(10))
                Label56.Text = Cint16(RealTimeDataT(11))
                Label57.Text = Cint16(RealTimeDataT(12))
                Label51.Text = GetValuePh(RealTimeDataT(16))
                Label50.Text = GetValuePh(RealTimeDataT(17))
                Label52.Text = GetValuePh(RealTimeDataT(18))
                Label54.Text = Format(RealTimeDataT(19) / 100, "0.00")
            Else
                Label103.Visible = False
                Label101.Visible = False
                Label99.Visible = False
                Label89.Visible = False
                Label88.Visible = False
                Label90.Visible = False
                Label91.Visible = False
                Label53.Visible = False
                Label56.Visible = False
                Label57.Visible = False
                Label51.Visible = False
                Label50.Visible = False
                Label52.Visible = False
                Label54.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Turns a raw angle word into display text with a degree sign. Callers use it for indices 6–8
    ''' of the first array and 6–8 and 16–18 of the second.
    ''' </summary>
    Private Function GetValuePh(ByVal value As UInt16) As String
        ' 32767 and 32766 are treated as markers rather than angles and get fixed placeholder
        ' text, so they are never scaled.
        If (value = 32767) Then
            Return "++++°"
        ElseIf (value = 32766) Then
            Return "####°"
        Else
            ' Any other word goes through Cint16 and is divided by 10 to one decimal. For example,
            ' 1205 becomes "120.5°".
            Return Format(Cint16(value) / 10, "0.0") + "°"
        End If
    End Function
    ''' <summary>
    ''' Sets only static captions and touches no readings. Language 0 gives simplified Chinese, 2
    ''' gives traditional Chinese, and any other value falls to the English branch.
    ''' </summary>
    Private Sub Linguister()
        If (Language = 0) Then
            GroupBox2.Text = "电参量显示"
            Label15.Text = "相序"
            Label194.Text = "相序"

            GroupBox4.Text = "累计运行"
            Label1.Text = "本次累计运行"
            Label42.Text = "上次累计运行"
            Label44.Text = "总累计运行"
            Label46.Text = "累计开机"
            Label106.Text = "相序"
            Label76.Text = "相序"


        ElseIf (Language = 2) Then
            ' This branch sets only GroupBox2, Label15 and Label194. GroupBox4 and its labels keep
            ' whatever text they already had, since nothing else here assigns them.
            GroupBox2.Text = "電參量顯示"
            Label15.Text = "相序"
            Label194.Text = "相序"

        Else
            ' The English branch sets the same controls as the Language 0 branch, so switching
            ' between those two replaces every caption this method handles.
            GroupBox2.Text = "Electricity quantity"
            Label15.Text = "Phase"
            Label194.Text = "Phase"

            GroupBox4.Text = "Total Run"
            Label1.Text = "Accumulated Run Time"
            Label42.Text = "Last Accumulated Run Time"
            Label44.Text = "Total Run time"
            Label46.Text = "Total Start Number"
            Label106.Text = "Phase"
            Label76.Text = "Phase"

        End If

    End Sub
End Class
