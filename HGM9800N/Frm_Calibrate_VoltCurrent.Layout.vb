''' <summary>
''' This page's own controls in the shared layout (HGM9530N's Frm_Calibrate_VoltCurrent.Designer.vb): the load
''' current's fifth row, the third battery row, the bus voltage and the module type. Linguister sets the
''' captions; Button14, which it leaves, has the designer's text, as the sibling page's Set buttons do.
''' Load and FormClosed start and stop the reading of the monitor words and calibration factors, as on
''' the sibling pages.
''' </summary>
Partial Public Class Frm_Calibrate_VoltCurrent

    ''' <summary>
    ''' Adds the page's own inputs, buttons and labels to GroupBox4, GroupBox6, GroupBox9 and
    ''' GroupBox1, so those group boxes must already exist when this runs, or the Controls.Add calls
    ''' throw.
    ''' </summary>
    Private Sub InitializeOwnControls()
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label23.Name = "Label23"
        Me.Label23.Location = New System.Drawing.Point(19, 166)
        Me.Label23.Size = New System.Drawing.Size(77, 19)
        Me.GroupBox4.Controls.Add(Me.Label23)
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label24.Name = "Label24"
        Me.Label24.Location = New System.Drawing.Point(99, 166)
        Me.Label24.Size = New System.Drawing.Size(58, 19)
        Me.GroupBox4.Controls.Add(Me.Label24)
        ' This one-decimal input is the reference for Current(4) in Button12 and the calibrate-all
        ' current button, which multiply it by 10 before dividing by the reading; Label24 beside
        ' it shows that reading divided by 10.
        Me.NumericUpDown24 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown24.Name = "NumericUpDown24"
        Me.NumericUpDown24.Location = New System.Drawing.Point(159, 162)
        Me.NumericUpDown24.Size = New System.Drawing.Size(75, 21)
        Me.NumericUpDown24.DecimalPlaces = 1
        Me.NumericUpDown24.Maximum = New Decimal(100000)
        Me.GroupBox4.Controls.Add(Me.NumericUpDown24)
        Me.Button12 = New System.Windows.Forms.Button
        Me.Button12.Name = "Button12"
        Me.Button12.Location = New System.Drawing.Point(271, 162)
        Me.Button12.Size = New System.Drawing.Size(84, 26)
        Me.GroupBox4.Controls.Add(Me.Button12)
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label25.Name = "Label25"
        Me.Label25.Location = New System.Drawing.Point(19, 100)
        Me.Label25.Size = New System.Drawing.Size(77, 19)
        Me.GroupBox6.Controls.Add(Me.Label25)
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label26.Name = "Label26"
        Me.Label26.Location = New System.Drawing.Point(99, 100)
        Me.Label26.Size = New System.Drawing.Size(58, 19)
        Me.GroupBox6.Controls.Add(Me.Label26)
        ' The reference for DCvoltage(2), which Button13 scales by 10 and writes alone at offset
        ' 33; Label26 shows the matching reading in tenths.
        Me.NumericUpDown25 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown25.Name = "NumericUpDown25"
        Me.NumericUpDown25.Location = New System.Drawing.Point(159, 96)
        Me.NumericUpDown25.Size = New System.Drawing.Size(75, 21)
        Me.NumericUpDown25.DecimalPlaces = 1
        Me.NumericUpDown25.Maximum = New Decimal(100000)
        Me.GroupBox6.Controls.Add(Me.NumericUpDown25)
        Me.Button13 = New System.Windows.Forms.Button
        Me.Button13.Name = "Button13"
        Me.Button13.Location = New System.Drawing.Point(271, 96)
        Me.Button13.Size = New System.Drawing.Size(84, 26)
        Me.GroupBox6.Controls.Add(Me.Button13)
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label28.Name = "Label28"
        Me.Label28.Location = New System.Drawing.Point(9, 29)
        Me.Label28.Size = New System.Drawing.Size(78, 19)
        Me.Label28.Text = "UAB"
        Me.GroupBox9.Controls.Add(Me.Label28)
        ' Label27 shows RValue.Uab exactly as received, with no division by 10.
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label27.Name = "Label27"
        Me.Label27.Location = New System.Drawing.Point(89, 29)
        Me.Label27.Size = New System.Drawing.Size(93, 19)
        Me.GroupBox9.Controls.Add(Me.Label27)
        Me.NumericUpDown26 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown26.Name = "NumericUpDown26"
        Me.NumericUpDown26.Location = New System.Drawing.Point(184, 25)
        Me.NumericUpDown26.Size = New System.Drawing.Size(75, 21)
        Me.NumericUpDown26.DecimalPlaces = 1
        Me.NumericUpDown26.Maximum = New Decimal(100000)
        Me.GroupBox9.Controls.Add(Me.NumericUpDown26)
        Me.Button14 = New System.Windows.Forms.Button
        Me.Button14.Name = "Button14"
        Me.Button14.Location = New System.Drawing.Point(296, 25)
        Me.Button14.Size = New System.Drawing.Size(84, 26)
        Me.Button14.Text = "设置"
        Me.GroupBox9.Controls.Add(Me.Button14)
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Location = New System.Drawing.Point(8, 27)
        Me.RadioButton2.Size = New System.Drawing.Size(145, 23)
        Me.GroupBox1.Controls.Add(Me.RadioButton2)
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Location = New System.Drawing.Point(155, 27)
        Me.RadioButton1.Size = New System.Drawing.Size(145, 23)
        Me.GroupBox1.Controls.Add(Me.RadioButton1)
        Me.Button16 = New System.Windows.Forms.Button
        Me.Button16.Name = "Button16"
        Me.Button16.Location = New System.Drawing.Point(307, 25)
        Me.Button16.Size = New System.Drawing.Size(78, 26)
        Me.GroupBox1.Controls.Add(Me.Button16)
    End Sub

    ''' <summary>
    ''' Linguister runs first so the captions are set before the first timer tick updates the
    ''' readings.
    ''' </summary>
    Private Sub Frm_Calibrate_VoltCurrent_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Linguister()
        ' Every array is sized before Timer1 starts, because each tick writes fixed indices up to
        ' these bounds, such as RXishu.SensorV(5) and RValue.Sensor(4). Enabling the timer first
        ' would make the first tick fail on an empty array.
        ReDim RValue.MainVolt(5)
        ReDim RValue.GenVolt(5)
        ReDim RValue.Current(4)
        ReDim RValue.Sensor(4)
        ReDim RValue.DCvoltage(2)
        ReDim RXishu.MainVolt(5)
        ReDim RXishu.GenVolt(5)
        ReDim RXishu.Current(4)
        ReDim RXishu.SensorV(5)
        ReDim RXishu.SensorR(5)
        ReDim RXishu.SensorC(5)
        ReDim RXishu.DCvoltage(2)
        ' Seeding MainsACSystem from the configuration means the first tick sees no change and
        ' leaves the mains reference inputs unscaled. A different starting value would divide them
        ' by 1.732 or multiply them by 1.732 as soon as the page opens.
        MainsACSystem = BigConfig_1000.ConfigList(0).IndataValue
        Common.ComCmd.ReadMonitorData = True
        Common.ComCmd.ReadJZData = True
        ' The timer is started last, after both read flags are set, so it copies RealTimeData and
        ' JZSJData while those reads are active.
        Timer1.Enabled = True
    End Sub

    Private Sub Frm_Calibrate_VoltCurrent_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The timer stops before the read flags are cleared, so no tick runs after reading has
        ' been switched off.
        Timer1.Enabled = False
        Common.ComCmd.ReadMonitorData = False
        Common.ComCmd.ReadJZData = False
    End Sub
End Class
