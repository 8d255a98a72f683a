''' <summary>
''' The calibration page's layout (no designer file exists): its declared controls, each group in
''' its own frame, in declaration order; the captions come from Linguister. Load and FormClosed
''' start and stop the reading of the monitor words and calibration factors, as on the sibling pages.
''' </summary>
Partial Public Class Frm_Calibrate_VoltCurrent

    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.NumericUpDown8 = New System.Windows.Forms.NumericUpDown()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.NumericUpDown9 = New System.Windows.Forms.NumericUpDown()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Button32 = New System.Windows.Forms.Button()
        Me.Button24 = New System.Windows.Forms.Button()
        Me.NumericUpDown19 = New System.Windows.Forms.NumericUpDown()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.NumericUpDown15 = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Button29 = New System.Windows.Forms.Button()
        Me.Button30 = New System.Windows.Forms.Button()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Button43 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.NumericUpDown12 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown7 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown4 = New System.Windows.Forms.NumericUpDown()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.NumericUpDown5 = New System.Windows.Forms.NumericUpDown()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.NumericUpDown21 = New System.Windows.Forms.NumericUpDown()
        Me.Button46 = New System.Windows.Forms.Button()
        Me.NumericUpDown22 = New System.Windows.Forms.NumericUpDown()
        Me.Button47 = New System.Windows.Forms.Button()
        Me.NumericUpDown23 = New System.Windows.Forms.NumericUpDown()
        Me.Button48 = New System.Windows.Forms.Button()
        Me.NumericUpDown14 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown13 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown10 = New System.Windows.Forms.NumericUpDown()
        Me.Button45 = New System.Windows.Forms.Button()
        Me.Button44 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.NumericUpDown11 = New System.Windows.Forms.NumericUpDown()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.NumericUpDown20 = New System.Windows.Forms.NumericUpDown()
        Me.Button26 = New System.Windows.Forms.Button()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Button28 = New System.Windows.Forms.Button()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.NumericUpDown3 = New System.Windows.Forms.NumericUpDown()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.NumericUpDown18 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown17 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown16 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.Button25 = New System.Windows.Forms.Button()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.NumericUpDown6 = New System.Windows.Forms.NumericUpDown()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.NumericUpDown24 = New System.Windows.Forms.NumericUpDown()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.NumericUpDown25 = New System.Windows.Forms.NumericUpDown()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Button33 = New System.Windows.Forms.Button()
        Me.Button27 = New System.Windows.Forms.Button()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.NumericUpDown26 = New System.Windows.Forms.NumericUpDown()
        Me.SuspendLayout()
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel1.AutoScroll = True
        Me.Label63.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Label63)
        Me.Label13.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Label13)
        Me.Label62.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Label62)
        Me.Label14.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Label14)
        Me.NumericUpDown8.Maximum = 65535
        Me.FlowLayoutPanel1.Controls.Add(Me.NumericUpDown8)
        Me.Button8.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Button8)
        Me.Label15.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Label15)
        Me.Label16.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Label16)
        Me.NumericUpDown9.Maximum = 65535
        Me.FlowLayoutPanel1.Controls.Add(Me.NumericUpDown9)
        Me.Button9.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Button9)
        Me.Label17.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Label17)
        Me.Button32.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Button32)
        Me.Button24.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Button24)
        Me.NumericUpDown19.Maximum = 65535
        Me.FlowLayoutPanel1.Controls.Add(Me.NumericUpDown19)
        Me.Button19.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Button19)
        Me.Label18.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Label18)
        Me.Label37.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Label37)
        Me.Label38.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Label38)
        Me.NumericUpDown15.Maximum = 65535
        Me.FlowLayoutPanel1.Controls.Add(Me.NumericUpDown15)
        Me.GroupBox6.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.GroupBox6)
        Me.Button15.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Button15)
        Me.Label29.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Label29)
        Me.Label30.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Label30)
        Me.Button29.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Button29)
        Me.Button30.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Button30)
        Me.Button22.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Button22)
        Me.Button43.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Button43)
        Me.Button7.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Button7)
        Me.Button21.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Button21)
        Me.NumericUpDown12.Maximum = 65535
        Me.FlowLayoutPanel1.Controls.Add(Me.NumericUpDown12)
        Me.NumericUpDown7.Maximum = 65535
        Me.FlowLayoutPanel1.Controls.Add(Me.NumericUpDown7)
        Me.NumericUpDown4.Maximum = 65535
        Me.FlowLayoutPanel1.Controls.Add(Me.NumericUpDown4)
        Me.Button4.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Button4)
        Me.Label7.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Label7)
        Me.NumericUpDown5.Maximum = 65535
        Me.FlowLayoutPanel1.Controls.Add(Me.NumericUpDown5)
        Me.Label9.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Label9)
        Me.Label8.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Label8)
        Me.Button5.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Button5)
        Me.Label10.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Label10)
        Me.NumericUpDown21.Maximum = 65535
        Me.FlowLayoutPanel1.Controls.Add(Me.NumericUpDown21)
        Me.Button46.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Button46)
        Me.NumericUpDown22.Maximum = 65535
        Me.FlowLayoutPanel1.Controls.Add(Me.NumericUpDown22)
        Me.Button47.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Button47)
        Me.NumericUpDown23.Maximum = 65535
        Me.FlowLayoutPanel1.Controls.Add(Me.NumericUpDown23)
        Me.Button48.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Button48)
        Me.NumericUpDown14.Maximum = 65535
        Me.FlowLayoutPanel1.Controls.Add(Me.NumericUpDown14)
        Me.NumericUpDown13.Maximum = 65535
        Me.FlowLayoutPanel1.Controls.Add(Me.NumericUpDown13)
        Me.NumericUpDown10.Maximum = 65535
        Me.FlowLayoutPanel1.Controls.Add(Me.NumericUpDown10)
        Me.Button45.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Button45)
        Me.Button44.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Button44)
        Me.Button10.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Button10)
        Me.Label68.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Label68)
        Me.Label65.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Label65)
        Me.Label19.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Label19)
        Me.Label67.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Label67)
        Me.Label64.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Label64)
        Me.Label20.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Label20)
        Me.NumericUpDown11.Maximum = 65535
        Me.FlowLayoutPanel1.Controls.Add(Me.NumericUpDown11)
        Me.Button11.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Button11)
        Me.Label21.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Label21)
        Me.Label22.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Label22)
        Me.NumericUpDown20.Maximum = 65535
        Me.FlowLayoutPanel1.Controls.Add(Me.NumericUpDown20)
        Me.Button26.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Button26)
        Me.Label47.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Label47)
        Me.Label48.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Label48)
        Me.GroupBox4.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.GroupBox4)
        Me.Panel1.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel1)
        Me.GroupBox2.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.GroupBox2)
        Me.Button28.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Button28)
        Me.Button20.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Button20)
        Me.NumericUpDown3.Maximum = 65535
        Me.FlowLayoutPanel1.Controls.Add(Me.NumericUpDown3)
        Me.Button3.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Button3)
        Me.Label5.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Label5)
        Me.Label6.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Label6)
        Me.NumericUpDown2.Maximum = 65535
        Me.FlowLayoutPanel1.Controls.Add(Me.NumericUpDown2)
        Me.Button2.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Button2)
        Me.Label3.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Label3)
        Me.Label4.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Label4)
        Me.NumericUpDown18.Maximum = 65535
        Me.FlowLayoutPanel1.Controls.Add(Me.NumericUpDown18)
        Me.NumericUpDown17.Maximum = 65535
        Me.FlowLayoutPanel1.Controls.Add(Me.NumericUpDown17)
        Me.NumericUpDown16.Maximum = 65535
        Me.FlowLayoutPanel1.Controls.Add(Me.NumericUpDown16)
        Me.NumericUpDown1.Maximum = 65535
        Me.FlowLayoutPanel1.Controls.Add(Me.NumericUpDown1)
        Me.Button25.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Button25)
        Me.Button18.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Button18)
        Me.Button17.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Button17)
        Me.Label39.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Label39)
        Me.Label35.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Label35)
        Me.Button1.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Button1)
        Me.Label33.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Label33)
        Me.Label36.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Label36)
        Me.Label34.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Label34)
        Me.Label2.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Label2)
        Me.Label32.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Label32)
        Me.Label1.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Label1)
        Me.GroupBox3.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.GroupBox3)
        Me.NumericUpDown6.Maximum = 65535
        Me.FlowLayoutPanel1.Controls.Add(Me.NumericUpDown6)
        Me.Button6.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Button6)
        Me.Label40.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Label40)
        Me.Label41.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Label41)
        Me.Label42.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Label42)
        Me.Label43.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Label43)
        Me.Label44.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Label44)
        Me.Label50.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Label50)
        Me.Label11.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Label11)
        Me.Label12.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Label12)
        Me.GroupBox7.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.GroupBox7)
        Me.NumericUpDown24.Maximum = 65535
        Me.FlowLayoutPanel1.Controls.Add(Me.NumericUpDown24)
        Me.Button12.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Button12)
        Me.Label24.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Label24)
        Me.Label23.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Label23)
        Me.NumericUpDown25.Maximum = 65535
        Me.FlowLayoutPanel1.Controls.Add(Me.NumericUpDown25)
        Me.Button13.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Button13)
        Me.Label26.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Label26)
        Me.Label25.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Label25)
        Me.GroupBox1.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.GroupBox1)
        Me.Button16.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Button16)
        Me.FlowLayoutPanel1.Controls.Add(Me.RadioButton2)
        Me.FlowLayoutPanel1.Controls.Add(Me.RadioButton1)
        Me.GroupBox5.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.GroupBox5)
        Me.GroupBox8.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.GroupBox8)
        Me.Button33.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Button33)
        Me.Button27.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Button27)
        Me.GroupBox9.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.GroupBox9)
        Me.Button14.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Button14)
        Me.Label27.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Label27)
        Me.Label28.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Label28)
        Me.NumericUpDown26.Maximum = 65535
        Me.FlowLayoutPanel1.Controls.Add(Me.NumericUpDown26)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Timer1.Interval = 500
        Me.ClientSize = New System.Drawing.Size(900, 600)
        Me.Name = "Frm_Calibrate_VoltCurrent"
        Me.ResumeLayout(False)
    End Sub

    Private Sub Frm_Calibrate_VoltCurrent_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Linguister()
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
        MainsACSystem = BigConfig_1000.ConfigList(0).IndataValue
        Common.ComCmd.ReadMonitorData = True
        Common.ComCmd.ReadJZData = True
        Timer1.Enabled = True
    End Sub

    Private Sub Frm_Calibrate_VoltCurrent_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Timer1.Enabled = False
        Common.ComCmd.ReadMonitorData = False
        Common.ComCmd.ReadJZData = False
    End Sub
End Class
