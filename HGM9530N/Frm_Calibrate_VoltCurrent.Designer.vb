Partial Class Frm_Calibrate_VoltCurrent
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown9 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Button32 As System.Windows.Forms.Button
    Friend WithEvents Button24 As System.Windows.Forms.Button
    Friend WithEvents NumericUpDown19 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown15 As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Button29 As System.Windows.Forms.Button
    Friend WithEvents Button30 As System.Windows.Forms.Button
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents Button43 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button21 As System.Windows.Forms.Button
    Friend WithEvents NumericUpDown12 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown21 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button46 As System.Windows.Forms.Button
    Friend WithEvents NumericUpDown22 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button47 As System.Windows.Forms.Button
    Friend WithEvents NumericUpDown23 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button48 As System.Windows.Forms.Button
    Friend WithEvents NumericUpDown14 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown13 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown10 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button45 As System.Windows.Forms.Button
    Friend WithEvents Button44 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown11 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown20 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button26 As System.Windows.Forms.Button
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox

    ''' <summary>
    ''' The calibration page's layout, built by HGM9530N and HPC9800 (HGM9800N, linked): the rows in the
    ''' places of the sibling page's designer (HES7120_PV's), each a caption, the live reading, the value and its
    ''' Set button, in the groups Linguister names. Each part lays out the controls it uses in its own way
    ''' (InitializeOwnControls, in its Frm_Calibrate_VoltCurrent.Layout.vb).
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.NumericUpDown16 = New System.Windows.Forms.NumericUpDown
        Me.Button17 = New System.Windows.Forms.Button
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.NumericUpDown17 = New System.Windows.Forms.NumericUpDown
        Me.Button18 = New System.Windows.Forms.Button
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.NumericUpDown18 = New System.Windows.Forms.NumericUpDown
        Me.Button25 = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown
        Me.Button2 = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.NumericUpDown3 = New System.Windows.Forms.NumericUpDown
        Me.Button3 = New System.Windows.Forms.Button
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.NumericUpDown21 = New System.Windows.Forms.NumericUpDown
        Me.Button46 = New System.Windows.Forms.Button
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.NumericUpDown22 = New System.Windows.Forms.NumericUpDown
        Me.Button47 = New System.Windows.Forms.Button
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.NumericUpDown23 = New System.Windows.Forms.NumericUpDown
        Me.Button48 = New System.Windows.Forms.Button
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.NumericUpDown6 = New System.Windows.Forms.NumericUpDown
        Me.Button6 = New System.Windows.Forms.Button
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.NumericUpDown5 = New System.Windows.Forms.NumericUpDown
        Me.Button5 = New System.Windows.Forms.Button
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.NumericUpDown4 = New System.Windows.Forms.NumericUpDown
        Me.Button4 = New System.Windows.Forms.Button
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.NumericUpDown9 = New System.Windows.Forms.NumericUpDown
        Me.Button9 = New System.Windows.Forms.Button
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.NumericUpDown8 = New System.Windows.Forms.NumericUpDown
        Me.Button8 = New System.Windows.Forms.Button
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.NumericUpDown7 = New System.Windows.Forms.NumericUpDown
        Me.Button7 = New System.Windows.Forms.Button
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.NumericUpDown12 = New System.Windows.Forms.NumericUpDown
        Me.Button43 = New System.Windows.Forms.Button
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.NumericUpDown20 = New System.Windows.Forms.NumericUpDown
        Me.Button26 = New System.Windows.Forms.Button
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.NumericUpDown11 = New System.Windows.Forms.NumericUpDown
        Me.Button11 = New System.Windows.Forms.Button
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.NumericUpDown10 = New System.Windows.Forms.NumericUpDown
        Me.Button10 = New System.Windows.Forms.Button
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.NumericUpDown13 = New System.Windows.Forms.NumericUpDown
        Me.Button44 = New System.Windows.Forms.Button
        Me.Label67 = New System.Windows.Forms.Label
        Me.Label68 = New System.Windows.Forms.Label
        Me.NumericUpDown14 = New System.Windows.Forms.NumericUpDown
        Me.Button45 = New System.Windows.Forms.Button
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.NumericUpDown15 = New System.Windows.Forms.NumericUpDown
        Me.Button15 = New System.Windows.Forms.Button
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.NumericUpDown19 = New System.Windows.Forms.NumericUpDown
        Me.Button19 = New System.Windows.Forms.Button
        Me.Button28 = New System.Windows.Forms.Button
        Me.Button20 = New System.Windows.Forms.Button
        Me.Button29 = New System.Windows.Forms.Button
        Me.Button21 = New System.Windows.Forms.Button
        Me.Button30 = New System.Windows.Forms.Button
        Me.Button22 = New System.Windows.Forms.Button
        Me.Button33 = New System.Windows.Forms.Button
        Me.Button27 = New System.Windows.Forms.Button
        Me.Button32 = New System.Windows.Forms.Button
        Me.Button24 = New System.Windows.Forms.Button
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.AutoScroll = True
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Location = New System.Drawing.Point(5, 6)
        Me.GroupBox2.Size = New System.Drawing.Size(363, 259)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Location = New System.Drawing.Point(382, 6)
        Me.GroupBox3.Size = New System.Drawing.Size(393, 259)
        Me.Panel1.Controls.Add(Me.GroupBox3)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Location = New System.Drawing.Point(5, 270)
        Me.GroupBox4.Size = New System.Drawing.Size(363, 226)
        Me.Panel1.Controls.Add(Me.GroupBox4)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Location = New System.Drawing.Point(382, 270)
        Me.GroupBox7.Size = New System.Drawing.Size(393, 226)
        Me.Panel1.Controls.Add(Me.GroupBox7)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Location = New System.Drawing.Point(5, 501)
        Me.GroupBox6.Size = New System.Drawing.Size(363, 168)
        Me.Panel1.Controls.Add(Me.GroupBox6)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Location = New System.Drawing.Point(382, 502)
        Me.GroupBox9.Size = New System.Drawing.Size(393, 63)
        Me.Panel1.Controls.Add(Me.GroupBox9)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Location = New System.Drawing.Point(382, 576)
        Me.GroupBox1.Size = New System.Drawing.Size(393, 63)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Label32.Name = "Label32"
        Me.Label32.Location = New System.Drawing.Point(19, 28)
        Me.Label32.Size = New System.Drawing.Size(77, 19)
        Me.Label32.Text = "UAB"
        Me.GroupBox2.Controls.Add(Me.Label32)
        Me.Label33.Name = "Label33"
        Me.Label33.Location = New System.Drawing.Point(97, 28)
        Me.Label33.Size = New System.Drawing.Size(60, 19)
        Me.GroupBox2.Controls.Add(Me.Label33)
        Me.NumericUpDown16.Name = "NumericUpDown16"
        Me.NumericUpDown16.Location = New System.Drawing.Point(159, 24)
        Me.NumericUpDown16.Size = New System.Drawing.Size(75, 21)
        Me.NumericUpDown16.DecimalPlaces = 1
        Me.NumericUpDown16.Maximum = New Decimal(100000)
        Me.GroupBox2.Controls.Add(Me.NumericUpDown16)
        Me.Button17.Name = "Button17"
        Me.Button17.Location = New System.Drawing.Point(271, 24)
        Me.Button17.Size = New System.Drawing.Size(84, 26)
        Me.GroupBox2.Controls.Add(Me.Button17)
        Me.Label34.Name = "Label34"
        Me.Label34.Location = New System.Drawing.Point(19, 60)
        Me.Label34.Size = New System.Drawing.Size(77, 19)
        Me.Label34.Text = "UBC"
        Me.GroupBox2.Controls.Add(Me.Label34)
        Me.Label35.Name = "Label35"
        Me.Label35.Location = New System.Drawing.Point(97, 60)
        Me.Label35.Size = New System.Drawing.Size(60, 19)
        Me.GroupBox2.Controls.Add(Me.Label35)
        Me.NumericUpDown17.Name = "NumericUpDown17"
        Me.NumericUpDown17.Location = New System.Drawing.Point(159, 56)
        Me.NumericUpDown17.Size = New System.Drawing.Size(75, 21)
        Me.NumericUpDown17.DecimalPlaces = 1
        Me.NumericUpDown17.Maximum = New Decimal(100000)
        Me.GroupBox2.Controls.Add(Me.NumericUpDown17)
        Me.Button18.Name = "Button18"
        Me.Button18.Location = New System.Drawing.Point(271, 56)
        Me.Button18.Size = New System.Drawing.Size(84, 26)
        Me.GroupBox2.Controls.Add(Me.Button18)
        Me.Label36.Name = "Label36"
        Me.Label36.Location = New System.Drawing.Point(19, 96)
        Me.Label36.Size = New System.Drawing.Size(77, 19)
        Me.Label36.Text = "UCA"
        Me.GroupBox2.Controls.Add(Me.Label36)
        Me.Label39.Name = "Label39"
        Me.Label39.Location = New System.Drawing.Point(97, 96)
        Me.Label39.Size = New System.Drawing.Size(60, 19)
        Me.GroupBox2.Controls.Add(Me.Label39)
        Me.NumericUpDown18.Name = "NumericUpDown18"
        Me.NumericUpDown18.Location = New System.Drawing.Point(159, 92)
        Me.NumericUpDown18.Size = New System.Drawing.Size(75, 21)
        Me.NumericUpDown18.DecimalPlaces = 1
        Me.NumericUpDown18.Maximum = New Decimal(100000)
        Me.GroupBox2.Controls.Add(Me.NumericUpDown18)
        Me.Button25.Name = "Button25"
        Me.Button25.Location = New System.Drawing.Point(271, 92)
        Me.Button25.Size = New System.Drawing.Size(84, 26)
        Me.GroupBox2.Controls.Add(Me.Button25)
        Me.Label1.Name = "Label1"
        Me.Label1.Location = New System.Drawing.Point(19, 132)
        Me.Label1.Size = New System.Drawing.Size(77, 19)
        Me.Label1.Text = "UA"
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.Label2.Name = "Label2"
        Me.Label2.Location = New System.Drawing.Point(97, 132)
        Me.Label2.Size = New System.Drawing.Size(60, 19)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Location = New System.Drawing.Point(159, 128)
        Me.NumericUpDown1.Size = New System.Drawing.Size(75, 21)
        Me.NumericUpDown1.DecimalPlaces = 1
        Me.NumericUpDown1.Maximum = New Decimal(100000)
        Me.GroupBox2.Controls.Add(Me.NumericUpDown1)
        Me.Button1.Name = "Button1"
        Me.Button1.Location = New System.Drawing.Point(271, 128)
        Me.Button1.Size = New System.Drawing.Size(84, 26)
        Me.GroupBox2.Controls.Add(Me.Button1)
        Me.Label4.Name = "Label4"
        Me.Label4.Location = New System.Drawing.Point(19, 166)
        Me.Label4.Size = New System.Drawing.Size(77, 19)
        Me.Label4.Text = "UB"
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.Label3.Name = "Label3"
        Me.Label3.Location = New System.Drawing.Point(97, 166)
        Me.Label3.Size = New System.Drawing.Size(60, 19)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.NumericUpDown2.Name = "NumericUpDown2"
        Me.NumericUpDown2.Location = New System.Drawing.Point(159, 162)
        Me.NumericUpDown2.Size = New System.Drawing.Size(75, 21)
        Me.NumericUpDown2.DecimalPlaces = 1
        Me.NumericUpDown2.Maximum = New Decimal(100000)
        Me.GroupBox2.Controls.Add(Me.NumericUpDown2)
        Me.Button2.Name = "Button2"
        Me.Button2.Location = New System.Drawing.Point(271, 162)
        Me.Button2.Size = New System.Drawing.Size(84, 26)
        Me.GroupBox2.Controls.Add(Me.Button2)
        Me.Label6.Name = "Label6"
        Me.Label6.Location = New System.Drawing.Point(19, 198)
        Me.Label6.Size = New System.Drawing.Size(77, 19)
        Me.Label6.Text = "UC"
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.Label5.Name = "Label5"
        Me.Label5.Location = New System.Drawing.Point(97, 198)
        Me.Label5.Size = New System.Drawing.Size(60, 19)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.NumericUpDown3.Name = "NumericUpDown3"
        Me.NumericUpDown3.Location = New System.Drawing.Point(159, 194)
        Me.NumericUpDown3.Size = New System.Drawing.Size(75, 21)
        Me.NumericUpDown3.DecimalPlaces = 1
        Me.NumericUpDown3.Maximum = New Decimal(100000)
        Me.GroupBox2.Controls.Add(Me.NumericUpDown3)
        Me.Button3.Name = "Button3"
        Me.Button3.Location = New System.Drawing.Point(271, 194)
        Me.Button3.Size = New System.Drawing.Size(84, 26)
        Me.GroupBox2.Controls.Add(Me.Button3)
        Me.Label40.Name = "Label40"
        Me.Label40.Location = New System.Drawing.Point(9, 28)
        Me.Label40.Size = New System.Drawing.Size(78, 19)
        Me.Label40.Text = "UAB"
        Me.GroupBox3.Controls.Add(Me.Label40)
        Me.Label41.Name = "Label41"
        Me.Label41.Location = New System.Drawing.Point(89, 28)
        Me.Label41.Size = New System.Drawing.Size(93, 19)
        Me.GroupBox3.Controls.Add(Me.Label41)
        Me.NumericUpDown21.Name = "NumericUpDown21"
        Me.NumericUpDown21.Location = New System.Drawing.Point(184, 24)
        Me.NumericUpDown21.Size = New System.Drawing.Size(75, 21)
        Me.NumericUpDown21.DecimalPlaces = 1
        Me.NumericUpDown21.Maximum = New Decimal(100000)
        Me.GroupBox3.Controls.Add(Me.NumericUpDown21)
        Me.Button46.Name = "Button46"
        Me.Button46.Location = New System.Drawing.Point(296, 24)
        Me.Button46.Size = New System.Drawing.Size(84, 26)
        Me.GroupBox3.Controls.Add(Me.Button46)
        Me.Label42.Name = "Label42"
        Me.Label42.Location = New System.Drawing.Point(9, 60)
        Me.Label42.Size = New System.Drawing.Size(78, 19)
        Me.Label42.Text = "UBC"
        Me.GroupBox3.Controls.Add(Me.Label42)
        Me.Label43.Name = "Label43"
        Me.Label43.Location = New System.Drawing.Point(89, 60)
        Me.Label43.Size = New System.Drawing.Size(93, 19)
        Me.GroupBox3.Controls.Add(Me.Label43)
        Me.NumericUpDown22.Name = "NumericUpDown22"
        Me.NumericUpDown22.Location = New System.Drawing.Point(184, 56)
        Me.NumericUpDown22.Size = New System.Drawing.Size(75, 21)
        Me.NumericUpDown22.DecimalPlaces = 1
        Me.NumericUpDown22.Maximum = New Decimal(100000)
        Me.GroupBox3.Controls.Add(Me.NumericUpDown22)
        Me.Button47.Name = "Button47"
        Me.Button47.Location = New System.Drawing.Point(296, 56)
        Me.Button47.Size = New System.Drawing.Size(84, 26)
        Me.GroupBox3.Controls.Add(Me.Button47)
        Me.Label44.Name = "Label44"
        Me.Label44.Location = New System.Drawing.Point(9, 96)
        Me.Label44.Size = New System.Drawing.Size(78, 19)
        Me.Label44.Text = "UCA"
        Me.GroupBox3.Controls.Add(Me.Label44)
        Me.Label50.Name = "Label50"
        Me.Label50.Location = New System.Drawing.Point(89, 96)
        Me.Label50.Size = New System.Drawing.Size(93, 19)
        Me.GroupBox3.Controls.Add(Me.Label50)
        Me.NumericUpDown23.Name = "NumericUpDown23"
        Me.NumericUpDown23.Location = New System.Drawing.Point(184, 92)
        Me.NumericUpDown23.Size = New System.Drawing.Size(75, 21)
        Me.NumericUpDown23.DecimalPlaces = 1
        Me.NumericUpDown23.Maximum = New Decimal(100000)
        Me.GroupBox3.Controls.Add(Me.NumericUpDown23)
        Me.Button48.Name = "Button48"
        Me.Button48.Location = New System.Drawing.Point(296, 92)
        Me.Button48.Size = New System.Drawing.Size(84, 26)
        Me.GroupBox3.Controls.Add(Me.Button48)
        Me.Label12.Name = "Label12"
        Me.Label12.Location = New System.Drawing.Point(9, 132)
        Me.Label12.Size = New System.Drawing.Size(78, 19)
        Me.Label12.Text = "UA"
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.Label11.Name = "Label11"
        Me.Label11.Location = New System.Drawing.Point(89, 132)
        Me.Label11.Size = New System.Drawing.Size(93, 19)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.NumericUpDown6.Name = "NumericUpDown6"
        Me.NumericUpDown6.Location = New System.Drawing.Point(184, 128)
        Me.NumericUpDown6.Size = New System.Drawing.Size(75, 21)
        Me.NumericUpDown6.DecimalPlaces = 1
        Me.NumericUpDown6.Maximum = New Decimal(100000)
        Me.GroupBox3.Controls.Add(Me.NumericUpDown6)
        Me.Button6.Name = "Button6"
        Me.Button6.Location = New System.Drawing.Point(296, 128)
        Me.Button6.Size = New System.Drawing.Size(84, 26)
        Me.GroupBox3.Controls.Add(Me.Button6)
        Me.Label10.Name = "Label10"
        Me.Label10.Location = New System.Drawing.Point(9, 166)
        Me.Label10.Size = New System.Drawing.Size(78, 19)
        Me.Label10.Text = "UB"
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.Label9.Name = "Label9"
        Me.Label9.Location = New System.Drawing.Point(89, 166)
        Me.Label9.Size = New System.Drawing.Size(93, 19)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.NumericUpDown5.Name = "NumericUpDown5"
        Me.NumericUpDown5.Location = New System.Drawing.Point(184, 162)
        Me.NumericUpDown5.Size = New System.Drawing.Size(75, 21)
        Me.NumericUpDown5.DecimalPlaces = 1
        Me.NumericUpDown5.Maximum = New Decimal(100000)
        Me.GroupBox3.Controls.Add(Me.NumericUpDown5)
        Me.Button5.Name = "Button5"
        Me.Button5.Location = New System.Drawing.Point(296, 162)
        Me.Button5.Size = New System.Drawing.Size(84, 26)
        Me.GroupBox3.Controls.Add(Me.Button5)
        Me.Label8.Name = "Label8"
        Me.Label8.Location = New System.Drawing.Point(9, 198)
        Me.Label8.Size = New System.Drawing.Size(78, 19)
        Me.Label8.Text = "UC"
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.Label7.Name = "Label7"
        Me.Label7.Location = New System.Drawing.Point(89, 198)
        Me.Label7.Size = New System.Drawing.Size(93, 19)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.NumericUpDown4.Name = "NumericUpDown4"
        Me.NumericUpDown4.Location = New System.Drawing.Point(184, 194)
        Me.NumericUpDown4.Size = New System.Drawing.Size(75, 21)
        Me.NumericUpDown4.DecimalPlaces = 1
        Me.NumericUpDown4.Maximum = New Decimal(100000)
        Me.GroupBox3.Controls.Add(Me.NumericUpDown4)
        Me.Button4.Name = "Button4"
        Me.Button4.Location = New System.Drawing.Point(296, 194)
        Me.Button4.Size = New System.Drawing.Size(84, 26)
        Me.GroupBox3.Controls.Add(Me.Button4)
        Me.Label18.Name = "Label18"
        Me.Label18.Location = New System.Drawing.Point(19, 28)
        Me.Label18.Size = New System.Drawing.Size(77, 19)
        Me.Label18.Text = "IA"
        Me.GroupBox4.Controls.Add(Me.Label18)
        Me.Label17.Name = "Label17"
        Me.Label17.Location = New System.Drawing.Point(99, 28)
        Me.Label17.Size = New System.Drawing.Size(58, 19)
        Me.GroupBox4.Controls.Add(Me.Label17)
        Me.NumericUpDown9.Name = "NumericUpDown9"
        Me.NumericUpDown9.Location = New System.Drawing.Point(159, 24)
        Me.NumericUpDown9.Size = New System.Drawing.Size(75, 21)
        Me.NumericUpDown9.DecimalPlaces = 1
        Me.NumericUpDown9.Maximum = New Decimal(100000)
        Me.GroupBox4.Controls.Add(Me.NumericUpDown9)
        Me.Button9.Name = "Button9"
        Me.Button9.Location = New System.Drawing.Point(271, 24)
        Me.Button9.Size = New System.Drawing.Size(84, 26)
        Me.GroupBox4.Controls.Add(Me.Button9)
        Me.Label16.Name = "Label16"
        Me.Label16.Location = New System.Drawing.Point(19, 64)
        Me.Label16.Size = New System.Drawing.Size(77, 19)
        Me.Label16.Text = "IB"
        Me.GroupBox4.Controls.Add(Me.Label16)
        Me.Label15.Name = "Label15"
        Me.Label15.Location = New System.Drawing.Point(99, 64)
        Me.Label15.Size = New System.Drawing.Size(58, 19)
        Me.GroupBox4.Controls.Add(Me.Label15)
        Me.NumericUpDown8.Name = "NumericUpDown8"
        Me.NumericUpDown8.Location = New System.Drawing.Point(159, 60)
        Me.NumericUpDown8.Size = New System.Drawing.Size(75, 21)
        Me.NumericUpDown8.DecimalPlaces = 1
        Me.NumericUpDown8.Maximum = New Decimal(100000)
        Me.GroupBox4.Controls.Add(Me.NumericUpDown8)
        Me.Button8.Name = "Button8"
        Me.Button8.Location = New System.Drawing.Point(271, 60)
        Me.Button8.Size = New System.Drawing.Size(84, 26)
        Me.GroupBox4.Controls.Add(Me.Button8)
        Me.Label14.Name = "Label14"
        Me.Label14.Location = New System.Drawing.Point(19, 100)
        Me.Label14.Size = New System.Drawing.Size(77, 19)
        Me.Label14.Text = "IC"
        Me.GroupBox4.Controls.Add(Me.Label14)
        Me.Label13.Name = "Label13"
        Me.Label13.Location = New System.Drawing.Point(99, 100)
        Me.Label13.Size = New System.Drawing.Size(58, 19)
        Me.GroupBox4.Controls.Add(Me.Label13)
        Me.NumericUpDown7.Name = "NumericUpDown7"
        Me.NumericUpDown7.Location = New System.Drawing.Point(159, 96)
        Me.NumericUpDown7.Size = New System.Drawing.Size(75, 21)
        Me.NumericUpDown7.DecimalPlaces = 1
        Me.NumericUpDown7.Maximum = New Decimal(100000)
        Me.GroupBox4.Controls.Add(Me.NumericUpDown7)
        Me.Button7.Name = "Button7"
        Me.Button7.Location = New System.Drawing.Point(271, 96)
        Me.Button7.Size = New System.Drawing.Size(84, 26)
        Me.GroupBox4.Controls.Add(Me.Button7)
        Me.Label62.Name = "Label62"
        Me.Label62.Location = New System.Drawing.Point(19, 136)
        Me.Label62.Size = New System.Drawing.Size(77, 19)
        Me.Label62.Text = "In"
        Me.GroupBox4.Controls.Add(Me.Label62)
        Me.Label63.Name = "Label63"
        Me.Label63.Location = New System.Drawing.Point(99, 136)
        Me.Label63.Size = New System.Drawing.Size(58, 19)
        Me.GroupBox4.Controls.Add(Me.Label63)
        Me.NumericUpDown12.Name = "NumericUpDown12"
        Me.NumericUpDown12.Location = New System.Drawing.Point(159, 132)
        Me.NumericUpDown12.Size = New System.Drawing.Size(75, 21)
        Me.NumericUpDown12.DecimalPlaces = 1
        Me.NumericUpDown12.Maximum = New Decimal(100000)
        Me.GroupBox4.Controls.Add(Me.NumericUpDown12)
        Me.Button43.Name = "Button43"
        Me.Button43.Location = New System.Drawing.Point(271, 132)
        Me.Button43.Size = New System.Drawing.Size(84, 26)
        Me.GroupBox4.Controls.Add(Me.Button43)
        Me.Label48.Name = "Label48"
        Me.Label48.Location = New System.Drawing.Point(8, 26)
        Me.Label48.Size = New System.Drawing.Size(109, 19)
        Me.GroupBox7.Controls.Add(Me.Label48)
        Me.Label47.Name = "Label47"
        Me.Label47.Location = New System.Drawing.Point(123, 26)
        Me.Label47.Size = New System.Drawing.Size(59, 19)
        Me.GroupBox7.Controls.Add(Me.Label47)
        Me.NumericUpDown20.Name = "NumericUpDown20"
        Me.NumericUpDown20.Location = New System.Drawing.Point(184, 22)
        Me.NumericUpDown20.Size = New System.Drawing.Size(75, 21)
        Me.NumericUpDown20.DecimalPlaces = 1
        Me.NumericUpDown20.Maximum = New Decimal(100000)
        Me.GroupBox7.Controls.Add(Me.NumericUpDown20)
        Me.Button26.Name = "Button26"
        Me.Button26.Location = New System.Drawing.Point(296, 22)
        Me.Button26.Size = New System.Drawing.Size(84, 26)
        Me.GroupBox7.Controls.Add(Me.Button26)
        Me.Label22.Name = "Label22"
        Me.Label22.Location = New System.Drawing.Point(8, 61)
        Me.Label22.Size = New System.Drawing.Size(109, 19)
        Me.GroupBox7.Controls.Add(Me.Label22)
        Me.Label21.Name = "Label21"
        Me.Label21.Location = New System.Drawing.Point(123, 61)
        Me.Label21.Size = New System.Drawing.Size(59, 19)
        Me.GroupBox7.Controls.Add(Me.Label21)
        Me.NumericUpDown11.Name = "NumericUpDown11"
        Me.NumericUpDown11.Location = New System.Drawing.Point(184, 57)
        Me.NumericUpDown11.Size = New System.Drawing.Size(75, 21)
        Me.NumericUpDown11.DecimalPlaces = 1
        Me.NumericUpDown11.Maximum = New Decimal(100000)
        Me.GroupBox7.Controls.Add(Me.NumericUpDown11)
        Me.Button11.Name = "Button11"
        Me.Button11.Location = New System.Drawing.Point(296, 57)
        Me.Button11.Size = New System.Drawing.Size(84, 26)
        Me.GroupBox7.Controls.Add(Me.Button11)
        Me.Label20.Name = "Label20"
        Me.Label20.Location = New System.Drawing.Point(8, 96)
        Me.Label20.Size = New System.Drawing.Size(109, 19)
        Me.GroupBox7.Controls.Add(Me.Label20)
        Me.Label19.Name = "Label19"
        Me.Label19.Location = New System.Drawing.Point(123, 96)
        Me.Label19.Size = New System.Drawing.Size(59, 19)
        Me.GroupBox7.Controls.Add(Me.Label19)
        Me.NumericUpDown10.Name = "NumericUpDown10"
        Me.NumericUpDown10.Location = New System.Drawing.Point(184, 92)
        Me.NumericUpDown10.Size = New System.Drawing.Size(75, 21)
        Me.NumericUpDown10.DecimalPlaces = 1
        Me.NumericUpDown10.Maximum = New Decimal(100000)
        Me.GroupBox7.Controls.Add(Me.NumericUpDown10)
        Me.Button10.Name = "Button10"
        Me.Button10.Location = New System.Drawing.Point(296, 92)
        Me.Button10.Size = New System.Drawing.Size(84, 26)
        Me.GroupBox7.Controls.Add(Me.Button10)
        Me.Label64.Name = "Label64"
        Me.Label64.Location = New System.Drawing.Point(8, 131)
        Me.Label64.Size = New System.Drawing.Size(109, 19)
        Me.GroupBox7.Controls.Add(Me.Label64)
        Me.Label65.Name = "Label65"
        Me.Label65.Location = New System.Drawing.Point(123, 131)
        Me.Label65.Size = New System.Drawing.Size(59, 19)
        Me.GroupBox7.Controls.Add(Me.Label65)
        Me.NumericUpDown13.Name = "NumericUpDown13"
        Me.NumericUpDown13.Location = New System.Drawing.Point(184, 127)
        Me.NumericUpDown13.Size = New System.Drawing.Size(75, 21)
        Me.NumericUpDown13.DecimalPlaces = 1
        Me.NumericUpDown13.Maximum = New Decimal(100000)
        Me.GroupBox7.Controls.Add(Me.NumericUpDown13)
        Me.Button44.Name = "Button44"
        Me.Button44.Location = New System.Drawing.Point(296, 127)
        Me.Button44.Size = New System.Drawing.Size(84, 26)
        Me.GroupBox7.Controls.Add(Me.Button44)
        Me.Label67.Name = "Label67"
        Me.Label67.Location = New System.Drawing.Point(8, 166)
        Me.Label67.Size = New System.Drawing.Size(109, 19)
        Me.GroupBox7.Controls.Add(Me.Label67)
        Me.Label68.Name = "Label68"
        Me.Label68.Location = New System.Drawing.Point(123, 166)
        Me.Label68.Size = New System.Drawing.Size(59, 19)
        Me.GroupBox7.Controls.Add(Me.Label68)
        Me.NumericUpDown14.Name = "NumericUpDown14"
        Me.NumericUpDown14.Location = New System.Drawing.Point(184, 162)
        Me.NumericUpDown14.Size = New System.Drawing.Size(75, 21)
        Me.NumericUpDown14.DecimalPlaces = 1
        Me.NumericUpDown14.Maximum = New Decimal(100000)
        Me.GroupBox7.Controls.Add(Me.NumericUpDown14)
        Me.Button45.Name = "Button45"
        Me.Button45.Location = New System.Drawing.Point(296, 162)
        Me.Button45.Size = New System.Drawing.Size(84, 26)
        Me.GroupBox7.Controls.Add(Me.Button45)
        Me.Label30.Name = "Label30"
        Me.Label30.Location = New System.Drawing.Point(19, 28)
        Me.Label30.Size = New System.Drawing.Size(77, 19)
        Me.GroupBox6.Controls.Add(Me.Label30)
        Me.Label29.Name = "Label29"
        Me.Label29.Location = New System.Drawing.Point(99, 28)
        Me.Label29.Size = New System.Drawing.Size(58, 19)
        Me.GroupBox6.Controls.Add(Me.Label29)
        Me.NumericUpDown15.Name = "NumericUpDown15"
        Me.NumericUpDown15.Location = New System.Drawing.Point(159, 24)
        Me.NumericUpDown15.Size = New System.Drawing.Size(75, 21)
        Me.NumericUpDown15.DecimalPlaces = 1
        Me.NumericUpDown15.Maximum = New Decimal(100000)
        Me.GroupBox6.Controls.Add(Me.NumericUpDown15)
        Me.Button15.Name = "Button15"
        Me.Button15.Location = New System.Drawing.Point(271, 24)
        Me.Button15.Size = New System.Drawing.Size(84, 26)
        Me.GroupBox6.Controls.Add(Me.Button15)
        Me.Label38.Name = "Label38"
        Me.Label38.Location = New System.Drawing.Point(19, 64)
        Me.Label38.Size = New System.Drawing.Size(77, 19)
        Me.GroupBox6.Controls.Add(Me.Label38)
        Me.Label37.Name = "Label37"
        Me.Label37.Location = New System.Drawing.Point(99, 64)
        Me.Label37.Size = New System.Drawing.Size(58, 19)
        Me.GroupBox6.Controls.Add(Me.Label37)
        Me.NumericUpDown19.Name = "NumericUpDown19"
        Me.NumericUpDown19.Location = New System.Drawing.Point(159, 60)
        Me.NumericUpDown19.Size = New System.Drawing.Size(75, 21)
        Me.NumericUpDown19.DecimalPlaces = 1
        Me.NumericUpDown19.Maximum = New Decimal(100000)
        Me.GroupBox6.Controls.Add(Me.NumericUpDown19)
        Me.Button19.Name = "Button19"
        Me.Button19.Location = New System.Drawing.Point(271, 60)
        Me.Button19.Size = New System.Drawing.Size(84, 26)
        Me.GroupBox6.Controls.Add(Me.Button19)
        Me.Button28.Name = "Button28"
        Me.Button28.Location = New System.Drawing.Point(128, 226)
        Me.Button28.Size = New System.Drawing.Size(106, 26)
        Me.GroupBox2.Controls.Add(Me.Button28)
        Me.Button20.Name = "Button20"
        Me.Button20.Location = New System.Drawing.Point(249, 226)
        Me.Button20.Size = New System.Drawing.Size(106, 26)
        Me.GroupBox2.Controls.Add(Me.Button20)
        Me.Button29.Name = "Button29"
        Me.Button29.Location = New System.Drawing.Point(155, 226)
        Me.Button29.Size = New System.Drawing.Size(106, 26)
        Me.GroupBox3.Controls.Add(Me.Button29)
        Me.Button21.Name = "Button21"
        Me.Button21.Location = New System.Drawing.Point(274, 226)
        Me.Button21.Size = New System.Drawing.Size(106, 26)
        Me.GroupBox3.Controls.Add(Me.Button21)
        Me.Button30.Name = "Button30"
        Me.Button30.Location = New System.Drawing.Point(128, 191)
        Me.Button30.Size = New System.Drawing.Size(106, 26)
        Me.GroupBox4.Controls.Add(Me.Button30)
        Me.Button22.Name = "Button22"
        Me.Button22.Location = New System.Drawing.Point(249, 191)
        Me.Button22.Size = New System.Drawing.Size(106, 26)
        Me.GroupBox4.Controls.Add(Me.Button22)
        Me.Button33.Name = "Button33"
        Me.Button33.Location = New System.Drawing.Point(153, 197)
        Me.Button33.Size = New System.Drawing.Size(106, 26)
        Me.GroupBox7.Controls.Add(Me.Button33)
        Me.Button27.Name = "Button27"
        Me.Button27.Location = New System.Drawing.Point(274, 197)
        Me.Button27.Size = New System.Drawing.Size(106, 26)
        Me.GroupBox7.Controls.Add(Me.Button27)
        Me.Button32.Name = "Button32"
        Me.Button32.Location = New System.Drawing.Point(128, 134)
        Me.Button32.Size = New System.Drawing.Size(106, 26)
        Me.GroupBox6.Controls.Add(Me.Button32)
        Me.Button24.Name = "Button24"
        Me.Button24.Location = New System.Drawing.Point(249, 134)
        Me.Button24.Size = New System.Drawing.Size(106, 26)
        Me.GroupBox6.Controls.Add(Me.Button24)
        InitializeOwnControls()
        Me.Timer1.Interval = 1000
        Me.ClientSize = New System.Drawing.Size(790, 720)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Frm_Calibrate_VoltCurrent"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

    Partial Private Sub InitializeOwnControls()
    End Sub
End Class
