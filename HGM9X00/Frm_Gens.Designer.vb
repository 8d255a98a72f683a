<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Gens
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.TrackBar12 = New System.Windows.Forms.TrackBar()
        Me.NumericUpDown17 = New System.Windows.Forms.NumericUpDown()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TrackBar2 = New System.Windows.Forms.TrackBar()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TrackBar3 = New System.Windows.Forms.TrackBar()
        Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TrackBar4 = New System.Windows.Forms.TrackBar()
        Me.NumericUpDown3 = New System.Windows.Forms.NumericUpDown()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TrackBar5 = New System.Windows.Forms.TrackBar()
        Me.NumericUpDown4 = New System.Windows.Forms.NumericUpDown()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TrackBar6 = New System.Windows.Forms.TrackBar()
        Me.NumericUpDown5 = New System.Windows.Forms.NumericUpDown()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TrackBar7 = New System.Windows.Forms.TrackBar()
        Me.NumericUpDown6 = New System.Windows.Forms.NumericUpDown()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.TrackBar14 = New System.Windows.Forms.TrackBar()
        Me.NumericUpDown7 = New System.Windows.Forms.NumericUpDown()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.TrackBar15 = New System.Windows.Forms.TrackBar()
        Me.NumericUpDown8 = New System.Windows.Forms.NumericUpDown()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.TrackBar16 = New System.Windows.Forms.TrackBar()
        Me.NumericUpDown9 = New System.Windows.Forms.NumericUpDown()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.TrackBar9 = New System.Windows.Forms.TrackBar()
        Me.NumericUpDown10 = New System.Windows.Forms.NumericUpDown()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.TrackBar8 = New System.Windows.Forms.TrackBar()
        Me.NumericUpDown11 = New System.Windows.Forms.NumericUpDown()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.TrackBar1 = New System.Windows.Forms.TrackBar()
        Me.NumericUpDown12 = New System.Windows.Forms.NumericUpDown()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.TrackBar23 = New System.Windows.Forms.TrackBar()
        Me.NumericUpDown13 = New System.Windows.Forms.NumericUpDown()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.TrackBar20 = New System.Windows.Forms.TrackBar()
        Me.NumericUpDown14 = New System.Windows.Forms.NumericUpDown()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.TrackBar10 = New System.Windows.Forms.TrackBar()
        Me.NumericUpDown15 = New System.Windows.Forms.NumericUpDown()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.TrackBar11 = New System.Windows.Forms.TrackBar()
        Me.NumericUpDown16 = New System.Windows.Forms.NumericUpDown()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(560, 420)
        Me.Controls.Add(Me.Panel1)
        '
        'Panel2
        '
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(560, 420)
        Me.Panel2.Visible = False
        Me.Controls.Add(Me.Panel2)
        '
        'GroupBox6
        '
        Me.GroupBox6.Location = New System.Drawing.Point(5, 5)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(545, 245)
        Me.GroupBox6.Text = "发电机选项"
        Me.Panel1.Controls.Add(Me.GroupBox6)
        Me.GroupBox6.Text = "发电机选项"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(10, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(160, 20)
        Me.Label1.Text = "交流供电模式"
        Me.GroupBox6.Controls.Add(Me.Label1)
        '
        'ComboBox1
        '
        Me.ComboBox1.Location = New System.Drawing.Point(180, 20)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(200, 20)
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GroupBox6.Controls.Add(Me.ComboBox1)
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(530, 54)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(10, 20)
        Me.Label39.Text = ""
        Me.GroupBox6.Controls.Add(Me.Label39)
        '
        'Panel8
        '
        Me.Panel8.Location = New System.Drawing.Point(0, 78)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(540, 112)
        Me.GroupBox6.Controls.Add(Me.Panel8)
        '
        'CheckBox2
        '
        Me.CheckBox2.Location = New System.Drawing.Point(10, 195)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(250, 20)
        Me.CheckBox2.Text = "缺相监测使能"
        Me.CheckBox2.AutoSize = True
        Me.GroupBox6.Controls.Add(Me.CheckBox2)
        '
        'CheckBox5
        '
        Me.CheckBox5.Location = New System.Drawing.Point(270, 195)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(250, 20)
        Me.CheckBox5.Text = "逆相序监测使能"
        Me.CheckBox5.AutoSize = True
        Me.GroupBox6.Controls.Add(Me.CheckBox5)
        '
        'GroupBox1
        '
        Me.GroupBox1.Location = New System.Drawing.Point(5, 265)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(545, 110)
        Me.GroupBox1.Text = ""
        Me.Panel1.Controls.Add(Me.GroupBox1)
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(10, 18)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(250, 20)
        Me.CheckBox1.Text = "电压互感器使能"
        Me.CheckBox1.AutoSize = True
        Me.GroupBox1.Controls.Add(Me.CheckBox1)
        '
        'Panel7
        '
        Me.Panel7.Location = New System.Drawing.Point(0, 42)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(540, 60)
        Me.GroupBox1.Controls.Add(Me.Panel7)
        '
        'CheckBox3
        '
        Me.CheckBox3.Location = New System.Drawing.Point(10, 5)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(250, 20)
        Me.CheckBox3.Text = ""
        Me.CheckBox3.AutoSize = True
        Me.Panel2.Controls.Add(Me.CheckBox3)
        '
        'Panel3
        '
        Me.Panel3.Location = New System.Drawing.Point(0, 27)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(540, 84)
        Me.Panel2.Controls.Add(Me.Panel3)
        '
        'CheckBox4
        '
        Me.CheckBox4.Location = New System.Drawing.Point(10, 115)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(250, 20)
        Me.CheckBox4.Text = ""
        Me.CheckBox4.AutoSize = True
        Me.Panel2.Controls.Add(Me.CheckBox4)
        '
        'Panel4
        '
        Me.Panel4.Location = New System.Drawing.Point(0, 137)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(540, 84)
        Me.Panel2.Controls.Add(Me.Panel4)
        '
        'CheckBox7
        '
        Me.CheckBox7.Location = New System.Drawing.Point(10, 225)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(250, 20)
        Me.CheckBox7.Text = ""
        Me.CheckBox7.AutoSize = True
        Me.Panel2.Controls.Add(Me.CheckBox7)
        '
        'Panel5
        '
        Me.Panel5.Location = New System.Drawing.Point(0, 247)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(540, 56)
        Me.Panel2.Controls.Add(Me.Panel5)
        '
        'CheckBox8
        '
        Me.CheckBox8.Location = New System.Drawing.Point(10, 307)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(250, 20)
        Me.CheckBox8.Text = ""
        Me.CheckBox8.AutoSize = True
        Me.Panel2.Controls.Add(Me.CheckBox8)
        '
        'Panel6
        '
        Me.Panel6.Location = New System.Drawing.Point(0, 329)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(540, 56)
        Me.Panel2.Controls.Add(Me.Panel6)
        '
        'TrackBar12
        '
        Me.Label67.Location = New System.Drawing.Point(10, 54)
        Me.Label67.AutoSize = True
        Me.Label67.Name = "Label67"
        Me.Label67.Text = "发电机极数"
        Me.TrackBar12.AutoSize = False
        Me.TrackBar12.Location = New System.Drawing.Point(250, 50)
        Me.TrackBar12.Maximum = 65535
        Me.TrackBar12.Name = "TrackBar12"
        Me.TrackBar12.Size = New System.Drawing.Size(200, 25)
        Me.TrackBar12.TickStyle = System.Windows.Forms.TickStyle.None
        Me.NumericUpDown17.Location = New System.Drawing.Point(180, 50)
        Me.NumericUpDown17.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown17.Name = "NumericUpDown17"
        Me.NumericUpDown17.Size = New System.Drawing.Size(65, 21)
        Me.Label68.Location = New System.Drawing.Point(460, 54)
        Me.Label68.AutoSize = True
        Me.Label68.Name = "Label68"
        Me.GroupBox6.Controls.Add(Me.Label67)
        Me.GroupBox6.Controls.Add(Me.TrackBar12)
        Me.GroupBox6.Controls.Add(Me.NumericUpDown17)
        Me.GroupBox6.Controls.Add(Me.Label68)
        '
        'TrackBar2
        '
        Me.Label2.Location = New System.Drawing.Point(10, 4)
        Me.Label2.AutoSize = True
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "发电额定电压(V)"
        Me.TrackBar2.AutoSize = False
        Me.TrackBar2.Location = New System.Drawing.Point(250, 0)
        Me.TrackBar2.Maximum = 65535
        Me.TrackBar2.Name = "TrackBar2"
        Me.TrackBar2.Size = New System.Drawing.Size(200, 25)
        Me.TrackBar2.TickStyle = System.Windows.Forms.TickStyle.None
        Me.NumericUpDown1.Location = New System.Drawing.Point(180, 0)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(65, 21)
        Me.Label21.Location = New System.Drawing.Point(460, 4)
        Me.Label21.AutoSize = True
        Me.Label21.Name = "Label21"
        Me.Panel8.Controls.Add(Me.Label2)
        Me.Panel8.Controls.Add(Me.TrackBar2)
        Me.Panel8.Controls.Add(Me.NumericUpDown1)
        Me.Panel8.Controls.Add(Me.Label21)
        '
        'TrackBar3
        '
        Me.Label3.Location = New System.Drawing.Point(10, 32)
        Me.Label3.AutoSize = True
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "带载电压(%)"
        Me.TrackBar3.AutoSize = False
        Me.TrackBar3.Location = New System.Drawing.Point(250, 28)
        Me.TrackBar3.Maximum = 65535
        Me.TrackBar3.Name = "TrackBar3"
        Me.TrackBar3.Size = New System.Drawing.Size(200, 25)
        Me.TrackBar3.TickStyle = System.Windows.Forms.TickStyle.None
        Me.NumericUpDown2.Location = New System.Drawing.Point(180, 28)
        Me.NumericUpDown2.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown2.Name = "NumericUpDown2"
        Me.NumericUpDown2.Size = New System.Drawing.Size(65, 21)
        Me.Label22.Location = New System.Drawing.Point(460, 32)
        Me.Label22.AutoSize = True
        Me.Label22.Name = "Label22"
        Me.Panel8.Controls.Add(Me.Label3)
        Me.Panel8.Controls.Add(Me.TrackBar3)
        Me.Panel8.Controls.Add(Me.NumericUpDown2)
        Me.Panel8.Controls.Add(Me.Label22)
        ' Each row of Panel8 ends in two blank labels (Label52/Label28, Label53/Label29, Label54/Label30):
        ' the HGM9560 layout in Frm_Gens_Load moves and hides them with their rows.
        Me.Label52.Location = New System.Drawing.Point(530, 32)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(10, 20)
        Me.Panel8.Controls.Add(Me.Label52)
        Me.Label28.Location = New System.Drawing.Point(530, 32)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(10, 20)
        Me.Panel8.Controls.Add(Me.Label28)
        '
        'TrackBar4
        '
        Me.Label4.Location = New System.Drawing.Point(10, 60)
        Me.Label4.AutoSize = True
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "发电额定频率(Hz)"
        Me.TrackBar4.AutoSize = False
        Me.TrackBar4.Location = New System.Drawing.Point(250, 56)
        Me.TrackBar4.Maximum = 65535
        Me.TrackBar4.Name = "TrackBar4"
        Me.TrackBar4.Size = New System.Drawing.Size(200, 25)
        Me.TrackBar4.TickStyle = System.Windows.Forms.TickStyle.None
        Me.NumericUpDown3.Location = New System.Drawing.Point(180, 56)
        Me.NumericUpDown3.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown3.Name = "NumericUpDown3"
        Me.NumericUpDown3.Size = New System.Drawing.Size(65, 21)
        Me.Label23.Location = New System.Drawing.Point(460, 60)
        Me.Label23.AutoSize = True
        Me.Label23.Name = "Label23"
        Me.Panel8.Controls.Add(Me.Label4)
        Me.Panel8.Controls.Add(Me.TrackBar4)
        Me.Panel8.Controls.Add(Me.NumericUpDown3)
        Me.Panel8.Controls.Add(Me.Label23)
        Me.Label53.Location = New System.Drawing.Point(530, 60)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(10, 20)
        Me.Panel8.Controls.Add(Me.Label53)
        Me.Label29.Location = New System.Drawing.Point(530, 60)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(10, 20)
        Me.Panel8.Controls.Add(Me.Label29)
        '
        'TrackBar5
        '
        Me.Label5.Location = New System.Drawing.Point(10, 88)
        Me.Label5.AutoSize = True
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "带载频率(%)"
        Me.TrackBar5.AutoSize = False
        Me.TrackBar5.Location = New System.Drawing.Point(250, 84)
        Me.TrackBar5.Maximum = 65535
        Me.TrackBar5.Name = "TrackBar5"
        Me.TrackBar5.Size = New System.Drawing.Size(200, 25)
        Me.TrackBar5.TickStyle = System.Windows.Forms.TickStyle.None
        Me.NumericUpDown4.Location = New System.Drawing.Point(180, 84)
        Me.NumericUpDown4.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown4.Name = "NumericUpDown4"
        Me.NumericUpDown4.Size = New System.Drawing.Size(65, 21)
        Me.Label24.Location = New System.Drawing.Point(460, 88)
        Me.Label24.AutoSize = True
        Me.Label24.Name = "Label24"
        Me.Panel8.Controls.Add(Me.Label5)
        Me.Panel8.Controls.Add(Me.TrackBar5)
        Me.Panel8.Controls.Add(Me.NumericUpDown4)
        Me.Panel8.Controls.Add(Me.Label24)
        Me.Label54.Location = New System.Drawing.Point(530, 88)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(10, 20)
        Me.Panel8.Controls.Add(Me.Label54)
        Me.Label30.Location = New System.Drawing.Point(530, 88)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(10, 20)
        Me.Panel8.Controls.Add(Me.Label30)
        '
        'TrackBar6
        '
        Me.Label6.Location = New System.Drawing.Point(10, 4)
        Me.Label6.AutoSize = True
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "电压互感器初级电压(V)"
        Me.TrackBar6.AutoSize = False
        Me.TrackBar6.Location = New System.Drawing.Point(250, 0)
        Me.TrackBar6.Maximum = 65535
        Me.TrackBar6.Name = "TrackBar6"
        Me.TrackBar6.Size = New System.Drawing.Size(200, 25)
        Me.TrackBar6.TickStyle = System.Windows.Forms.TickStyle.None
        Me.NumericUpDown5.Location = New System.Drawing.Point(180, 0)
        Me.NumericUpDown5.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown5.Name = "NumericUpDown5"
        Me.NumericUpDown5.Size = New System.Drawing.Size(65, 21)
        Me.Label25.Location = New System.Drawing.Point(460, 4)
        Me.Label25.AutoSize = True
        Me.Label25.Name = "Label25"
        Me.Panel7.Controls.Add(Me.Label6)
        Me.Panel7.Controls.Add(Me.TrackBar6)
        Me.Panel7.Controls.Add(Me.NumericUpDown5)
        Me.Panel7.Controls.Add(Me.Label25)
        '
        'TrackBar7
        '
        Me.Label7.Location = New System.Drawing.Point(10, 32)
        Me.Label7.AutoSize = True
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "电压互感器次级电压(V)"
        Me.TrackBar7.AutoSize = False
        Me.TrackBar7.Location = New System.Drawing.Point(250, 28)
        Me.TrackBar7.Maximum = 65535
        Me.TrackBar7.Name = "TrackBar7"
        Me.TrackBar7.Size = New System.Drawing.Size(200, 25)
        Me.TrackBar7.TickStyle = System.Windows.Forms.TickStyle.None
        Me.NumericUpDown6.Location = New System.Drawing.Point(180, 28)
        Me.NumericUpDown6.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown6.Name = "NumericUpDown6"
        Me.NumericUpDown6.Size = New System.Drawing.Size(65, 21)
        Me.Label26.Location = New System.Drawing.Point(460, 32)
        Me.Label26.AutoSize = True
        Me.Label26.Name = "Label26"
        Me.Panel7.Controls.Add(Me.Label7)
        Me.Panel7.Controls.Add(Me.TrackBar7)
        Me.Panel7.Controls.Add(Me.NumericUpDown6)
        Me.Panel7.Controls.Add(Me.Label26)
        '
        'TrackBar14
        '
        Me.Label98.Location = New System.Drawing.Point(10, 4)
        Me.Label98.AutoSize = True
        Me.Label98.Name = "Label98"
        Me.Label98.Text = "警告阈值(%)"
        Me.TrackBar14.AutoSize = False
        Me.TrackBar14.Location = New System.Drawing.Point(250, 0)
        Me.TrackBar14.Maximum = 65535
        Me.TrackBar14.Name = "TrackBar14"
        Me.TrackBar14.Size = New System.Drawing.Size(200, 25)
        Me.TrackBar14.TickStyle = System.Windows.Forms.TickStyle.None
        Me.NumericUpDown7.Location = New System.Drawing.Point(180, 0)
        Me.NumericUpDown7.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown7.Name = "NumericUpDown7"
        Me.NumericUpDown7.Size = New System.Drawing.Size(65, 21)
        Me.Label33.Location = New System.Drawing.Point(460, 4)
        Me.Label33.AutoSize = True
        Me.Label33.Name = "Label33"
        Me.Panel3.Controls.Add(Me.Label98)
        Me.Panel3.Controls.Add(Me.TrackBar14)
        Me.Panel3.Controls.Add(Me.NumericUpDown7)
        Me.Panel3.Controls.Add(Me.Label33)
        '
        'TrackBar15
        '
        Me.Label99.Location = New System.Drawing.Point(10, 32)
        Me.Label99.AutoSize = True
        Me.Label99.Name = "Label99"
        Me.Label99.Text = "警告返回值(%)"
        Me.TrackBar15.AutoSize = False
        Me.TrackBar15.Location = New System.Drawing.Point(250, 28)
        Me.TrackBar15.Maximum = 65535
        Me.TrackBar15.Name = "TrackBar15"
        Me.TrackBar15.Size = New System.Drawing.Size(200, 25)
        Me.TrackBar15.TickStyle = System.Windows.Forms.TickStyle.None
        Me.NumericUpDown8.Location = New System.Drawing.Point(180, 28)
        Me.NumericUpDown8.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown8.Name = "NumericUpDown8"
        Me.NumericUpDown8.Size = New System.Drawing.Size(65, 21)
        Me.Label34.Location = New System.Drawing.Point(460, 32)
        Me.Label34.AutoSize = True
        Me.Label34.Name = "Label34"
        Me.Panel3.Controls.Add(Me.Label99)
        Me.Panel3.Controls.Add(Me.TrackBar15)
        Me.Panel3.Controls.Add(Me.NumericUpDown8)
        Me.Panel3.Controls.Add(Me.Label34)
        '
        'TrackBar16
        '
        Me.Label100.Location = New System.Drawing.Point(10, 60)
        Me.Label100.AutoSize = True
        Me.Label100.Name = "Label100"
        Me.Label100.Text = "警告延时值(s)"
        Me.TrackBar16.AutoSize = False
        Me.TrackBar16.Location = New System.Drawing.Point(250, 56)
        Me.TrackBar16.Maximum = 65535
        Me.TrackBar16.Name = "TrackBar16"
        Me.TrackBar16.Size = New System.Drawing.Size(200, 25)
        Me.TrackBar16.TickStyle = System.Windows.Forms.TickStyle.None
        Me.NumericUpDown9.Location = New System.Drawing.Point(180, 56)
        Me.NumericUpDown9.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown9.Name = "NumericUpDown9"
        Me.NumericUpDown9.Size = New System.Drawing.Size(65, 21)
        Me.Label35.Location = New System.Drawing.Point(460, 60)
        Me.Label35.AutoSize = True
        Me.Label35.Name = "Label35"
        Me.Panel3.Controls.Add(Me.Label100)
        Me.Panel3.Controls.Add(Me.TrackBar16)
        Me.Panel3.Controls.Add(Me.NumericUpDown9)
        Me.Panel3.Controls.Add(Me.Label35)
        '
        'TrackBar9
        '
        Me.Label101.Location = New System.Drawing.Point(10, 4)
        Me.Label101.AutoSize = True
        Me.Label101.Name = "Label101"
        Me.Label101.Text = "警告阈值(%)"
        Me.TrackBar9.AutoSize = False
        Me.TrackBar9.Location = New System.Drawing.Point(250, 0)
        Me.TrackBar9.Maximum = 65535
        Me.TrackBar9.Name = "TrackBar9"
        Me.TrackBar9.Size = New System.Drawing.Size(200, 25)
        Me.TrackBar9.TickStyle = System.Windows.Forms.TickStyle.None
        Me.NumericUpDown10.Location = New System.Drawing.Point(180, 0)
        Me.NumericUpDown10.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown10.Name = "NumericUpDown10"
        Me.NumericUpDown10.Size = New System.Drawing.Size(65, 21)
        Me.Label9.Location = New System.Drawing.Point(460, 4)
        Me.Label9.AutoSize = True
        Me.Label9.Name = "Label9"
        Me.Panel4.Controls.Add(Me.Label101)
        Me.Panel4.Controls.Add(Me.TrackBar9)
        Me.Panel4.Controls.Add(Me.NumericUpDown10)
        Me.Panel4.Controls.Add(Me.Label9)
        '
        'TrackBar8
        '
        Me.Label102.Location = New System.Drawing.Point(10, 32)
        Me.Label102.AutoSize = True
        Me.Label102.Name = "Label102"
        Me.Label102.Text = "警告返回值(%)"
        Me.TrackBar8.AutoSize = False
        Me.TrackBar8.Location = New System.Drawing.Point(250, 28)
        Me.TrackBar8.Maximum = 65535
        Me.TrackBar8.Name = "TrackBar8"
        Me.TrackBar8.Size = New System.Drawing.Size(200, 25)
        Me.TrackBar8.TickStyle = System.Windows.Forms.TickStyle.None
        Me.NumericUpDown11.Location = New System.Drawing.Point(180, 28)
        Me.NumericUpDown11.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown11.Name = "NumericUpDown11"
        Me.NumericUpDown11.Size = New System.Drawing.Size(65, 21)
        Me.Label8.Location = New System.Drawing.Point(460, 32)
        Me.Label8.AutoSize = True
        Me.Label8.Name = "Label8"
        Me.Panel4.Controls.Add(Me.Label102)
        Me.Panel4.Controls.Add(Me.TrackBar8)
        Me.Panel4.Controls.Add(Me.NumericUpDown11)
        Me.Panel4.Controls.Add(Me.Label8)
        '
        'TrackBar1
        '
        Me.Label103.Location = New System.Drawing.Point(10, 60)
        Me.Label103.AutoSize = True
        Me.Label103.Name = "Label103"
        Me.Label103.Text = "警告延时值(s)"
        Me.TrackBar1.AutoSize = False
        Me.TrackBar1.Location = New System.Drawing.Point(250, 56)
        Me.TrackBar1.Maximum = 65535
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(200, 25)
        Me.TrackBar1.TickStyle = System.Windows.Forms.TickStyle.None
        Me.NumericUpDown12.Location = New System.Drawing.Point(180, 56)
        Me.NumericUpDown12.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown12.Name = "NumericUpDown12"
        Me.NumericUpDown12.Size = New System.Drawing.Size(65, 21)
        Me.Label10.Location = New System.Drawing.Point(460, 60)
        Me.Label10.AutoSize = True
        Me.Label10.Name = "Label10"
        Me.Panel4.Controls.Add(Me.Label103)
        Me.Panel4.Controls.Add(Me.TrackBar1)
        Me.Panel4.Controls.Add(Me.NumericUpDown12)
        Me.Panel4.Controls.Add(Me.Label10)
        '
        'TrackBar23
        '
        Me.Label104.Location = New System.Drawing.Point(10, 4)
        Me.Label104.AutoSize = True
        Me.Label104.Name = "Label104"
        Me.Label104.Text = "停机阈值(%)"
        Me.TrackBar23.AutoSize = False
        Me.TrackBar23.Location = New System.Drawing.Point(250, 0)
        Me.TrackBar23.Maximum = 65535
        Me.TrackBar23.Name = "TrackBar23"
        Me.TrackBar23.Size = New System.Drawing.Size(200, 25)
        Me.TrackBar23.TickStyle = System.Windows.Forms.TickStyle.None
        Me.NumericUpDown13.Location = New System.Drawing.Point(180, 0)
        Me.NumericUpDown13.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown13.Name = "NumericUpDown13"
        Me.NumericUpDown13.Size = New System.Drawing.Size(65, 21)
        Me.Label43.Location = New System.Drawing.Point(460, 4)
        Me.Label43.AutoSize = True
        Me.Label43.Name = "Label43"
        Me.Panel5.Controls.Add(Me.Label104)
        Me.Panel5.Controls.Add(Me.TrackBar23)
        Me.Panel5.Controls.Add(Me.NumericUpDown13)
        Me.Panel5.Controls.Add(Me.Label43)
        '
        'TrackBar20
        '
        Me.Label105.Location = New System.Drawing.Point(10, 32)
        Me.Label105.AutoSize = True
        Me.Label105.Name = "Label105"
        Me.Label105.Text = "停机延时值(s)"
        Me.TrackBar20.AutoSize = False
        Me.TrackBar20.Location = New System.Drawing.Point(250, 28)
        Me.TrackBar20.Maximum = 65535
        Me.TrackBar20.Name = "TrackBar20"
        Me.TrackBar20.Size = New System.Drawing.Size(200, 25)
        Me.TrackBar20.TickStyle = System.Windows.Forms.TickStyle.None
        Me.NumericUpDown14.Location = New System.Drawing.Point(180, 28)
        Me.NumericUpDown14.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown14.Name = "NumericUpDown14"
        Me.NumericUpDown14.Size = New System.Drawing.Size(65, 21)
        Me.Label40.Location = New System.Drawing.Point(460, 32)
        Me.Label40.AutoSize = True
        Me.Label40.Name = "Label40"
        Me.Panel5.Controls.Add(Me.Label105)
        Me.Panel5.Controls.Add(Me.TrackBar20)
        Me.Panel5.Controls.Add(Me.NumericUpDown14)
        Me.Panel5.Controls.Add(Me.Label40)
        '
        'TrackBar10
        '
        Me.Label106.Location = New System.Drawing.Point(10, 4)
        Me.Label106.AutoSize = True
        Me.Label106.Name = "Label106"
        Me.Label106.Text = "停机阈值(%)"
        Me.TrackBar10.AutoSize = False
        Me.TrackBar10.Location = New System.Drawing.Point(250, 0)
        Me.TrackBar10.Maximum = 65535
        Me.TrackBar10.Name = "TrackBar10"
        Me.TrackBar10.Size = New System.Drawing.Size(200, 25)
        Me.TrackBar10.TickStyle = System.Windows.Forms.TickStyle.None
        Me.NumericUpDown15.Location = New System.Drawing.Point(180, 0)
        Me.NumericUpDown15.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown15.Name = "NumericUpDown15"
        Me.NumericUpDown15.Size = New System.Drawing.Size(65, 21)
        Me.Label17.Location = New System.Drawing.Point(460, 4)
        Me.Label17.AutoSize = True
        Me.Label17.Name = "Label17"
        Me.Panel6.Controls.Add(Me.Label106)
        Me.Panel6.Controls.Add(Me.TrackBar10)
        Me.Panel6.Controls.Add(Me.NumericUpDown15)
        Me.Panel6.Controls.Add(Me.Label17)
        '
        'TrackBar11
        '
        Me.Label107.Location = New System.Drawing.Point(10, 32)
        Me.Label107.AutoSize = True
        Me.Label107.Name = "Label107"
        Me.Label107.Text = "停机延时值(s)"
        Me.TrackBar11.AutoSize = False
        Me.TrackBar11.Location = New System.Drawing.Point(250, 28)
        Me.TrackBar11.Maximum = 65535
        Me.TrackBar11.Name = "TrackBar11"
        Me.TrackBar11.Size = New System.Drawing.Size(200, 25)
        Me.TrackBar11.TickStyle = System.Windows.Forms.TickStyle.None
        Me.NumericUpDown16.Location = New System.Drawing.Point(180, 28)
        Me.NumericUpDown16.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown16.Name = "NumericUpDown16"
        Me.NumericUpDown16.Size = New System.Drawing.Size(65, 21)
        Me.Label18.Location = New System.Drawing.Point(460, 32)
        Me.Label18.AutoSize = True
        Me.Label18.Name = "Label18"
        Me.Panel6.Controls.Add(Me.Label107)
        Me.Panel6.Controls.Add(Me.TrackBar11)
        Me.Panel6.Controls.Add(Me.NumericUpDown16)
        Me.Panel6.Controls.Add(Me.Label18)
        '
        'Frm_Gens
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(580, 440)
        Me.Name = "Frm_Gens"
        Me.ResumeLayout(False)

    End Sub
End Class
