' Keeps pairs of track bars and numeric boxes for protection settings in step, and shows each
' setting in readable form. Moving a bar rewrites its caption label and copies the value into its
' box. Changing a box copies the value back into its bar. The round trip ends because neither
' control raises ValueChanged when it is given the value it already holds. Percentage bars read
' the form's Text, in Simplified Chinese, Traditional Chinese or English, to choose a voltage
' caption built from Define.IndataConfig(79) or a frequency caption built from
' Define.IndataConfig(81), while delay bars are captioned through Common.DisTime. One pair is held
' to even values, and a check box enables a whole panel.
Partial Public Class Frm_Gens
    Inherits System.Windows.Forms.Form

    Friend WithEvents NumericUpDown4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents TrackBar16 As System.Windows.Forms.TrackBar
    Friend WithEvents NumericUpDown9 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TrackBar15 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar14 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar5 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar4 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar3 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar2 As System.Windows.Forms.TrackBar
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents NumericUpDown6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TrackBar7 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar6 As System.Windows.Forms.TrackBar
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown14 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown13 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TrackBar20 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar23 As System.Windows.Forms.TrackBar
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TrackBar11 As System.Windows.Forms.TrackBar
    Friend WithEvents NumericUpDown16 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown15 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TrackBar10 As System.Windows.Forms.TrackBar
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown12 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown11 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown10 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar8 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar9 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar12 As System.Windows.Forms.TrackBar
    Friend WithEvents Label68 As System.Windows.Forms.Label

#Region "交流保护"
    ''' <summary>
    ''' Runs on both Scroll and ValueChanged, so one drag can run it twice; it only rebuilds text
    ''' and copies a value, so repeating it is harmless. With IndataConfig(79) = 400 and a bar value
    ''' of 105, the label reads 105%(420V). With IndataConfig(81) = 500 and a bar value of 110, it
    ''' reads 110%(55.0Hz). Any other form title leaves the label as it was, but the box is still
    ''' synced.
    ''' </summary>
    Private Sub TrackBar14_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar14.Scroll, TrackBar14.ValueChanged
        Select Case Me.Text
            Case "发电机电压", "發電機電壓", "Gen Voltage", "母排电压", "母排電壓", "Bus Voltage"
                ' CLng rounds a half to the even whole number: with 401 at 50%, 200.5 becomes
                ' 200V.
                Label33.Text = TrackBar14.Value & "%(" & CLng(Define.IndataConfig(79) * TrackBar14.Value / 100) & "V)"
            Case "发电机频率", "發電機頻率", "Gen Frequency", "母排频率", "母排頻率", "Bus Frequency"
                ' Dividing by 1000 instead of 100 means the config entry counts tenths of a hertz;
                ' the result keeps one decimal place.
                Label33.Text = TrackBar14.Value & "%(" & Format((Define.IndataConfig(81) * TrackBar14.Value) / 1000, "0.0") & "Hz)"
        End Select
        ' Writing the box raises its ValueChanged, which sets this bar to the same value, so no
        ' further event follows.
        NumericUpDown7.Value = TrackBar14.Value
    End Sub

    ''' <summary>
    ''' Same caption rule as TrackBar14, feeding Label34 and NumericUpDown8.
    ''' </summary>
    Private Sub TrackBar15_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar15.Scroll, TrackBar15.ValueChanged
        Select Case Me.Text
            Case "发电机电压", "發電機電壓", "Gen Voltage", "母排电压", "母排電壓", "Bus Voltage"
                Label34.Text = TrackBar15.Value & "%(" & CLng(Define.IndataConfig(79) * TrackBar15.Value / 100) & "V)"
            Case "发电机频率", "發電機頻率", "Gen Frequency", "母排频率", "母排頻率", "Bus Frequency"
                Label34.Text = TrackBar15.Value & "%(" & Format((Define.IndataConfig(81) * TrackBar15.Value) / 1000, "0.0") & "Hz)"
        End Select
        NumericUpDown8.Value = TrackBar15.Value
    End Sub

    ''' <summary>
    ''' Delay bar: the caption comes from Common.DisTime with the raw bar value and 1, with no
    ''' voltage or frequency branch.
    ''' </summary>
    Private Sub TrackBar16_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar16.Scroll, TrackBar16.ValueChanged
        Label35.Text = Common.DisTime(TrackBar16.Value, 1)
        NumericUpDown9.Value = TrackBar16.Value
    End Sub

    ''' <summary>
    ''' Same caption rule as TrackBar14, feeding Label9 and NumericUpDown10.
    ''' </summary>
    Private Sub TrackBar9_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar9.Scroll, TrackBar9.ValueChanged
        Select Case Me.Text
            Case "发电机电压", "發電機電壓", "Gen Voltage", "母排电压", "母排電壓", "Bus Voltage"
                Label9.Text = TrackBar9.Value & "%(" & CLng(Define.IndataConfig(79) * TrackBar9.Value / 100) & "V)"
            Case "发电机频率", "發電機頻率", "Gen Frequency", "母排频率", "母排頻率", "Bus Frequency"
                Label9.Text = TrackBar9.Value & "%(" & Format((Define.IndataConfig(81) * TrackBar9.Value) / 1000, "0.0") & "Hz)"
        End Select
        NumericUpDown10.Value = TrackBar9.Value
    End Sub

    ''' <summary>
    ''' Same caption rule as TrackBar14, feeding Label8 and NumericUpDown11.
    ''' </summary>
    Private Sub TrackBar8_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar8.Scroll, TrackBar8.ValueChanged
        Select Case Me.Text
            Case "发电机电压", "發電機電壓", "Gen Voltage", "母排电压", "母排電壓", "Bus Voltage"
                Label8.Text = TrackBar8.Value & "%(" & CLng(Define.IndataConfig(79) * TrackBar8.Value / 100) & "V)"
            Case "发电机频率", "發電機頻率", "Gen Frequency", "母排频率", "母排頻率", "Bus Frequency"
                Label8.Text = TrackBar8.Value & "%(" & Format((Define.IndataConfig(81) * TrackBar8.Value) / 1000, "0.0") & "Hz)"
        End Select
        NumericUpDown11.Value = TrackBar8.Value
    End Sub

    ''' <summary>
    ''' Delay bar captioned like TrackBar16, feeding Label10 and NumericUpDown12.
    ''' </summary>
    Private Sub TrackBar1_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll, TrackBar1.ValueChanged
        Label10.Text = Common.DisTime(TrackBar1.Value, 1)
        NumericUpDown12.Value = TrackBar1.Value
    End Sub
    ''' <summary>
    ''' Same caption rule as TrackBar14, feeding Label43 and NumericUpDown13.
    ''' </summary>
    Private Sub TrackBar23_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar23.Scroll, TrackBar23.ValueChanged
        Select Case Me.Text
            Case "发电机电压", "發電機電壓", "Gen Voltage", "母排电压", "母排電壓", "Bus Voltage"
                Label43.Text = TrackBar23.Value & "%(" & CLng(Define.IndataConfig(79) * TrackBar23.Value / 100) & "V)"
            Case "发电机频率", "發電機頻率", "Gen Frequency", "母排频率", "母排頻率", "Bus Frequency"
                Label43.Text = TrackBar23.Value & "%(" & Format((Define.IndataConfig(81) * TrackBar23.Value) / 1000, "0.0") & "Hz)"
        End Select
        NumericUpDown13.Value = TrackBar23.Value
    End Sub

    ''' <summary>
    ''' Delay bar captioned like TrackBar16, feeding Label40 and NumericUpDown14.
    ''' </summary>
    Private Sub TrackBar20_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar20.Scroll, TrackBar20.ValueChanged
        Label40.Text = Common.DisTime(TrackBar20.Value, 1)
        NumericUpDown14.Value = TrackBar20.Value
    End Sub

    ''' <summary>
    ''' Same caption rule as TrackBar14, feeding Label17 and NumericUpDown15.
    ''' </summary>
    Private Sub TrackBar10_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar10.Scroll, TrackBar10.ValueChanged
        Select Case Me.Text
            Case "发电机电压", "發電機電壓", "Gen Voltage", "母排电压", "母排電壓", "Bus Voltage"
                Label17.Text = TrackBar10.Value & "%(" & CLng(Define.IndataConfig(79) * TrackBar10.Value / 100) & "V)"
            Case "发电机频率", "發電機頻率", "Gen Frequency", "母排频率", "母排頻率", "Bus Frequency"
                Label17.Text = TrackBar10.Value & "%(" & Format((Define.IndataConfig(81) * TrackBar10.Value) / 1000, "0.0") & "Hz)"
        End Select
        NumericUpDown15.Value = TrackBar10.Value
    End Sub

    ''' <summary>
    ''' Delay bar captioned like TrackBar16, feeding Label18 and NumericUpDown16.
    ''' </summary>
    Private Sub TrackBar11_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar11.Scroll, TrackBar11.ValueChanged
        Label18.Text = Common.DisTime(TrackBar11.Value, 1)
        NumericUpDown16.Value = TrackBar11.Value
    End Sub

#End Region


    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Disabling a panel disables every control inside it, so the settings grouped on Panel7
        ' can be edited only while the box is ticked.
        Panel7.Enabled = CheckBox1.Checked
    End Sub

    ''' <summary>
    ''' One handler serves all seventeen boxes and routes by the sender's Name string. A box renamed
    ''' in the designer would match no literal Case and stop moving its bar. NumericUpDown17 is the
    ''' exception, because its case compares against the control's current name.
    ''' </summary>
    Private Sub MultiNumericUpDown_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged, NumericUpDown2.ValueChanged, NumericUpDown3.ValueChanged, NumericUpDown4.ValueChanged, NumericUpDown5.ValueChanged, NumericUpDown6.ValueChanged, NumericUpDown7.ValueChanged, NumericUpDown8.ValueChanged, NumericUpDown9.ValueChanged, NumericUpDown10.ValueChanged, NumericUpDown11.ValueChanged, NumericUpDown12.ValueChanged, NumericUpDown13.ValueChanged, NumericUpDown14.ValueChanged, NumericUpDown15.ValueChanged, NumericUpDown16.ValueChanged, NumericUpDown17.ValueChanged
        Dim box As NumericUpDown
        box = DirectCast(sender, NumericUpDown)
        Select Case box.Name
            Case "NumericUpDown1"
                ' The Decimal box value is converted to the bar's Integer. Each pair's ranges must
                ' agree, because setting TrackBar.Value outside Minimum to Maximum throws
                ' ArgumentOutOfRangeException.
                TrackBar2.Value = NumericUpDown1.Value
            Case "NumericUpDown2"
                TrackBar3.Value = NumericUpDown2.Value
            Case "NumericUpDown3"
                ' This bar holds ten times the box value, so a box value of 2.5 puts the bar at
                ' 25; the reverse copy happens in TrackBar4's own handler.
                TrackBar4.Value = NumericUpDown3.Value * 10
            Case "NumericUpDown4"
                TrackBar5.Value = NumericUpDown4.Value
            Case "NumericUpDown5"
                TrackBar6.Value = NumericUpDown5.Value
            Case "NumericUpDown6"
                TrackBar7.Value = NumericUpDown6.Value
            Case "NumericUpDown7"
                TrackBar14.Value = NumericUpDown7.Value
            Case "NumericUpDown8"
                TrackBar15.Value = NumericUpDown8.Value
            Case "NumericUpDown9"
                TrackBar16.Value = NumericUpDown9.Value
            Case "NumericUpDown10"
                TrackBar9.Value = NumericUpDown10.Value
            Case "NumericUpDown11"
                TrackBar8.Value = NumericUpDown11.Value
            Case "NumericUpDown12"
                TrackBar1.Value = NumericUpDown12.Value
            Case "NumericUpDown13"
                TrackBar23.Value = NumericUpDown13.Value
            Case "NumericUpDown14"
                TrackBar20.Value = NumericUpDown14.Value
            Case "NumericUpDown15"
                TrackBar10.Value = NumericUpDown15.Value
            Case "NumericUpDown16"
                TrackBar11.Value = NumericUpDown16.Value
            Case Me.NumericUpDown17.Name
                ' Odd values are pushed up to the next even one, so 7 becomes 8. That assignment
                ' raises this handler again, and the nested call finds 8 even and moves the bar.
                If NumericUpDown17.Value Mod 2 <> 0 Then
                    NumericUpDown17.Value += 1
                End If
                ' Runs after the even rounding, so TrackBar12 only ever receives even values from
                ' this box.
                TrackBar12.Value = NumericUpDown17.Value
        End Select
    End Sub

    Private Sub TrackBar12_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar12.Scroll, TrackBar12.ValueChanged
        ' Same even rule as NumericUpDown17: a bar value of 13 is raised to 14. This re-enters the
        ' handler before the box and Label68 are set, so both read the even value.
        If TrackBar12.Value Mod 2 <> 0 Then
            TrackBar12.Value += 1
        End If
        NumericUpDown17.Value = TrackBar12.Value
        ' Label68 shows the bare number, with no unit or percentage.
        Label68.Text = TrackBar12.Value
    End Sub
End Class
