<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Power_821
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.label39 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.label38 = New System.Windows.Forms.Label
        Me.label40 = New System.Windows.Forms.Label
        Me.label41 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Lbl_Val5 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.label37 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.label36 = New System.Windows.Forms.Label
        Me.label35 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Lbl_Txt6 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Lbl_Txt5 = New System.Windows.Forms.Label
        Me.Lbl_Txt4 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.Label67 = New System.Windows.Forms.Label
        Me.Label68 = New System.Windows.Forms.Label
        Me.Label69 = New System.Windows.Forms.Label
        Me.Label70 = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.Label75 = New System.Windows.Forms.Label
        Me.Label76 = New System.Windows.Forms.Label
        Me.Label77 = New System.Windows.Forms.Label
        Me.Label78 = New System.Windows.Forms.Label
        Me.Label79 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.Label81 = New System.Windows.Forms.Label
        Me.Label82 = New System.Windows.Forms.Label
        Me.Label83 = New System.Windows.Forms.Label
        Me.Label84 = New System.Windows.Forms.Label
        Me.Label85 = New System.Windows.Forms.Label
        Me.Label86 = New System.Windows.Forms.Label
        Me.Label87 = New System.Windows.Forms.Label
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Label88 = New System.Windows.Forms.Label
        Me.Label89 = New System.Windows.Forms.Label
        Me.Label90 = New System.Windows.Forms.Label
        Me.Label91 = New System.Windows.Forms.Label
        Me.Label92 = New System.Windows.Forms.Label
        Me.Label93 = New System.Windows.Forms.Label
        Me.Label94 = New System.Windows.Forms.Label
        Me.Label95 = New System.Windows.Forms.Label
        Me.Label96 = New System.Windows.Forms.Label
        Me.Label97 = New System.Windows.Forms.Label
        Me.Label98 = New System.Windows.Forms.Label
        Me.Label99 = New System.Windows.Forms.Label
        Me.Label100 = New System.Windows.Forms.Label
        Me.Label101 = New System.Windows.Forms.Label
        Me.Label103 = New System.Windows.Forms.Label
        Me.Label104 = New System.Windows.Forms.Label
        Me.Label105 = New System.Windows.Forms.Label
        Me.Label106 = New System.Windows.Forms.Label
        Me.Label107 = New System.Windows.Forms.Label
        Me.Label108 = New System.Windows.Forms.Label
        Me.Label109 = New System.Windows.Forms.Label
        Me.Label110 = New System.Windows.Forms.Label
        Me.Label111 = New System.Windows.Forms.Label
        Me.Label112 = New System.Windows.Forms.Label
        Me.Label113 = New System.Windows.Forms.Label
        Me.Label114 = New System.Windows.Forms.Label
        Me.Label115 = New System.Windows.Forms.Label
        Me.Label116 = New System.Windows.Forms.Label
        Me.Label117 = New System.Windows.Forms.Label
        Me.Label118 = New System.Windows.Forms.Label
        Me.Label119 = New System.Windows.Forms.Label
        Me.Label120 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label165 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label71 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label73 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label142 = New System.Windows.Forms.Label
        Me.Label163 = New System.Windows.Forms.Label
        Me.Label166 = New System.Windows.Forms.Label
        Me.Label181 = New System.Windows.Forms.Label
        Me.Label182 = New System.Windows.Forms.Label
        Me.Label183 = New System.Windows.Forms.Label
        Me.Label185 = New System.Windows.Forms.Label
        Me.Label187 = New System.Windows.Forms.Label
        Me.Label190 = New System.Windows.Forms.Label
        Me.Label191 = New System.Windows.Forms.Label
        Me.Label194 = New System.Windows.Forms.Label
        Me.Label195 = New System.Windows.Forms.Label
        Me.Label198 = New System.Windows.Forms.Label
        Me.Label200 = New System.Windows.Forms.Label
        Me.Label202 = New System.Windows.Forms.Label
        Me.Label206 = New System.Windows.Forms.Label
        Me.Label210 = New System.Windows.Forms.Label
        Me.Label215 = New System.Windows.Forms.Label
        Me.Label219 = New System.Windows.Forms.Label
        Me.Label221 = New System.Windows.Forms.Label
        Me.Label222 = New System.Windows.Forms.Label
        Me.Label223 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Lbl_Txt1 = New System.Windows.Forms.Label
        Me.Lbl_Txt2 = New System.Windows.Forms.Label
        Me.Lbl_Txt3 = New System.Windows.Forms.Label
        Me.label32 = New System.Windows.Forms.Label
        Me.label33 = New System.Windows.Forms.Label
        Me.label34 = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Panel1
        '
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Location = New System.Drawing.Point(25, 2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(875, 463)
        Me.Panel1.TabIndex = 1
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TabControl1)
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox2.Location = New System.Drawing.Point(15, 10)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(844, 399)
        Me.GroupBox2.TabIndex = 55
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "电参量显示"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(21, 25)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(817, 368)
        Me.TabControl1.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Location = New System.Drawing.Point(4, 28)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(809, 336)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "FPC1000M"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label26)
        Me.GroupBox3.Controls.Add(Me.Label28)
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.Label21)
        Me.GroupBox3.Controls.Add(Me.Label22)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.Label24)
        Me.GroupBox3.Controls.Add(Me.label39)
        Me.GroupBox3.Controls.Add(Me.Label25)
        Me.GroupBox3.Controls.Add(Me.label38)
        Me.GroupBox3.Controls.Add(Me.label40)
        Me.GroupBox3.Controls.Add(Me.label41)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.Lbl_Val5)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.Label19)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.label37)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.label36)
        Me.GroupBox3.Controls.Add(Me.label35)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.Lbl_Txt6)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.Lbl_Txt5)
        Me.GroupBox3.Controls.Add(Me.Lbl_Txt4)
        Me.GroupBox3.Controls.Add(Me.Label18)
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.GroupBox3.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox3.Location = New System.Drawing.Point(136, 21)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(385, 214)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label26.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label26.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label26.Location = New System.Drawing.Point(308, 70)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(56, 17)
        Me.Label26.TabIndex = 55
        Me.Label26.Text = "M"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.Khaki
        Me.Label28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label28.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label28.Location = New System.Drawing.Point(305, 91)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(62, 17)
        Me.Label28.TabIndex = 56
        Me.Label28.Text = "0"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label20.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label20.Location = New System.Drawing.Point(87, 70)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(64, 17)
        Me.Label20.TabIndex = 39
        Me.Label20.Text = "L1"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label10.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(14, 90)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(64, 17)
        Me.Label10.TabIndex = 54
        Me.Label10.Text = "(A)"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label21.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label21.Location = New System.Drawing.Point(161, 70)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(64, 17)
        Me.Label21.TabIndex = 41
        Me.Label21.Text = "L2"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label22.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label22.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label22.Location = New System.Drawing.Point(235, 70)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(64, 17)
        Me.Label22.TabIndex = 43
        Me.Label22.Text = "L3"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label14.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label14.Location = New System.Drawing.Point(14, 70)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(64, 17)
        Me.Label14.TabIndex = 53
        Me.Label14.Text = "I"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Khaki
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label23.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label23.Location = New System.Drawing.Point(84, 91)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(70, 17)
        Me.Label23.TabIndex = 40
        Me.Label23.Text = "0"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(14, 114)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(356, 1)
        Me.Label4.TabIndex = 52
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Khaki
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label24.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label24.Location = New System.Drawing.Point(158, 91)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(70, 17)
        Me.Label24.TabIndex = 42
        Me.Label24.Text = "0"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label39
        '
        Me.label39.BackColor = System.Drawing.Color.Khaki
        Me.label39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label39.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.label39.ForeColor = System.Drawing.Color.Black
        Me.label39.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.label39.Location = New System.Drawing.Point(158, 143)
        Me.label39.Name = "label39"
        Me.label39.Size = New System.Drawing.Size(70, 17)
        Me.label39.TabIndex = 51
        Me.label39.Text = "220"
        Me.label39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Khaki
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label25.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label25.Location = New System.Drawing.Point(232, 91)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(70, 17)
        Me.Label25.TabIndex = 44
        Me.Label25.Text = "0"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label38
        '
        Me.label38.BackColor = System.Drawing.Color.Khaki
        Me.label38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label38.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.label38.ForeColor = System.Drawing.Color.Black
        Me.label38.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.label38.Location = New System.Drawing.Point(84, 143)
        Me.label38.Name = "label38"
        Me.label38.Size = New System.Drawing.Size(70, 17)
        Me.label38.TabIndex = 34
        Me.label38.Text = "220"
        Me.label38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label40
        '
        Me.label40.BackColor = System.Drawing.Color.Khaki
        Me.label40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label40.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.label40.ForeColor = System.Drawing.Color.Black
        Me.label40.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.label40.Location = New System.Drawing.Point(232, 143)
        Me.label40.Name = "label40"
        Me.label40.Size = New System.Drawing.Size(70, 17)
        Me.label40.TabIndex = 48
        Me.label40.Text = "380"
        Me.label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label41
        '
        Me.label41.BackColor = System.Drawing.Color.Khaki
        Me.label41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label41.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.label41.ForeColor = System.Drawing.Color.Black
        Me.label41.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.label41.Location = New System.Drawing.Point(84, 168)
        Me.label41.Name = "label41"
        Me.label41.Size = New System.Drawing.Size(70, 17)
        Me.label41.TabIndex = 40
        Me.label41.Text = "0.0"
        Me.label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(368, 20)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(1, 170)
        Me.Label8.TabIndex = 0
        '
        'Lbl_Val5
        '
        Me.Lbl_Val5.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Lbl_Val5.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Lbl_Val5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Lbl_Val5.Location = New System.Drawing.Point(14, 168)
        Me.Lbl_Val5.Name = "Lbl_Val5"
        Me.Lbl_Val5.Size = New System.Drawing.Size(64, 17)
        Me.Lbl_Val5.TabIndex = 39
        Me.Lbl_Val5.Text = "F(Hz)"
        Me.Lbl_Val5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(78, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(1, 170)
        Me.Label3.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(13, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(1, 170)
        Me.Label2.TabIndex = 0
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label19.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label19.Location = New System.Drawing.Point(13, 189)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(356, 1)
        Me.Label19.TabIndex = 0
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label13.Location = New System.Drawing.Point(13, 162)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(356, 1)
        Me.Label13.TabIndex = 0
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(13, 63)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(356, 1)
        Me.Label9.TabIndex = 0
        '
        'label37
        '
        Me.label37.BackColor = System.Drawing.Color.Khaki
        Me.label37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label37.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.label37.ForeColor = System.Drawing.Color.Black
        Me.label37.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.label37.Location = New System.Drawing.Point(232, 43)
        Me.label37.Name = "label37"
        Me.label37.Size = New System.Drawing.Size(70, 17)
        Me.label37.TabIndex = 46
        Me.label37.Text = "220"
        Me.label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(13, 19)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(356, 1)
        Me.Label5.TabIndex = 0
        '
        'label36
        '
        Me.label36.BackColor = System.Drawing.Color.Khaki
        Me.label36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label36.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.label36.ForeColor = System.Drawing.Color.Black
        Me.label36.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.label36.Location = New System.Drawing.Point(158, 43)
        Me.label36.Name = "label36"
        Me.label36.Size = New System.Drawing.Size(70, 17)
        Me.label36.TabIndex = 45
        Me.label36.Text = "220.0"
        Me.label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label35
        '
        Me.label35.BackColor = System.Drawing.Color.Khaki
        Me.label35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label35.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.label35.ForeColor = System.Drawing.Color.Black
        Me.label35.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.label35.Location = New System.Drawing.Point(84, 43)
        Me.label35.Name = "label35"
        Me.label35.Size = New System.Drawing.Size(70, 17)
        Me.label35.TabIndex = 44
        Me.label35.Text = "0"
        Me.label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label12.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label12.Location = New System.Drawing.Point(15, 42)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(64, 17)
        Me.Label12.TabIndex = 33
        Me.Label12.Text = "(V)"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_Txt6
        '
        Me.Lbl_Txt6.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Lbl_Txt6.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Lbl_Txt6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Lbl_Txt6.Location = New System.Drawing.Point(235, 22)
        Me.Lbl_Txt6.Name = "Lbl_Txt6"
        Me.Lbl_Txt6.Size = New System.Drawing.Size(64, 17)
        Me.Lbl_Txt6.TabIndex = 43
        Me.Lbl_Txt6.Text = "L3-1"
        Me.Lbl_Txt6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label15.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label15.Location = New System.Drawing.Point(14, 131)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(64, 17)
        Me.Label15.TabIndex = 33
        Me.Label15.Text = "相序"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label11.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(14, 22)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(64, 17)
        Me.Label11.TabIndex = 33
        Me.Label11.Text = "UL-L"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_Txt5
        '
        Me.Lbl_Txt5.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Lbl_Txt5.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Lbl_Txt5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Lbl_Txt5.Location = New System.Drawing.Point(161, 22)
        Me.Lbl_Txt5.Name = "Lbl_Txt5"
        Me.Lbl_Txt5.Size = New System.Drawing.Size(64, 17)
        Me.Lbl_Txt5.TabIndex = 42
        Me.Lbl_Txt5.Text = "L2-3"
        Me.Lbl_Txt5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_Txt4
        '
        Me.Lbl_Txt4.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Lbl_Txt4.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Lbl_Txt4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Lbl_Txt4.Location = New System.Drawing.Point(87, 22)
        Me.Lbl_Txt4.Name = "Lbl_Txt4"
        Me.Lbl_Txt4.Size = New System.Drawing.Size(64, 17)
        Me.Lbl_Txt4.TabIndex = 41
        Me.Lbl_Txt4.Text = "L1-2"
        Me.Lbl_Txt4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label18.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label18.Location = New System.Drawing.Point(87, 121)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(64, 17)
        Me.Label18.TabIndex = 33
        Me.Label18.Text = "L1"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label17.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label17.Location = New System.Drawing.Point(161, 121)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(64, 17)
        Me.Label17.TabIndex = 35
        Me.Label17.Text = "L2"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label16.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label16.Location = New System.Drawing.Point(235, 121)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(64, 17)
        Me.Label16.TabIndex = 37
        Me.Label16.Text = "L3"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage2.Controls.Add(Me.GroupBox5)
        Me.TabPage2.Controls.Add(Me.GroupBox6)
        Me.TabPage2.Controls.Add(Me.Label113)
        Me.TabPage2.Controls.Add(Me.Label120)
        Me.TabPage2.Controls.Add(Me.Label119)
        Me.TabPage2.Controls.Add(Me.Label118)
        Me.TabPage2.Controls.Add(Me.Label55)
        Me.TabPage2.Controls.Add(Me.Label117)
        Me.TabPage2.Controls.Add(Me.Label115)
        Me.TabPage2.Controls.Add(Me.Label111)
        Me.TabPage2.Controls.Add(Me.Label58)
        Me.TabPage2.Controls.Add(Me.Label109)
        Me.TabPage2.Controls.Add(Me.Label60)
        Me.TabPage2.Controls.Add(Me.Label81)
        Me.TabPage2.Controls.Add(Me.Label79)
        Me.TabPage2.Controls.Add(Me.Label85)
        Me.TabPage2.Controls.Add(Me.Label87)
        Me.TabPage2.Controls.Add(Me.Label83)
        Me.TabPage2.Location = New System.Drawing.Point(4, 28)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(809, 336)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "FPC1000T"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label49)
        Me.GroupBox5.Controls.Add(Me.Label50)
        Me.GroupBox5.Controls.Add(Me.Label51)
        Me.GroupBox5.Controls.Add(Me.Label52)
        Me.GroupBox5.Controls.Add(Me.Label53)
        Me.GroupBox5.Controls.Add(Me.Label54)
        Me.GroupBox5.Controls.Add(Me.Label56)
        Me.GroupBox5.Controls.Add(Me.Label57)
        Me.GroupBox5.Controls.Add(Me.Label62)
        Me.GroupBox5.Controls.Add(Me.Label64)
        Me.GroupBox5.Controls.Add(Me.Label66)
        Me.GroupBox5.Controls.Add(Me.Label67)
        Me.GroupBox5.Controls.Add(Me.Label68)
        Me.GroupBox5.Controls.Add(Me.Label69)
        Me.GroupBox5.Controls.Add(Me.Label70)
        Me.GroupBox5.Controls.Add(Me.Label74)
        Me.GroupBox5.Controls.Add(Me.Label75)
        Me.GroupBox5.Controls.Add(Me.Label76)
        Me.GroupBox5.Controls.Add(Me.Label77)
        Me.GroupBox5.Controls.Add(Me.Label78)
        Me.GroupBox5.Controls.Add(Me.Label80)
        Me.GroupBox5.Controls.Add(Me.Label82)
        Me.GroupBox5.Controls.Add(Me.Label84)
        Me.GroupBox5.Controls.Add(Me.Label86)
        Me.GroupBox5.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.GroupBox5.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox5.Location = New System.Drawing.Point(406, 6)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(385, 197)
        Me.GroupBox5.TabIndex = 12
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "S2"
        '
        'Label49
        '
        Me.Label49.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label49.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label49.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label49.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label49.Location = New System.Drawing.Point(69, 33)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(1, 113)
        Me.Label49.TabIndex = 10
        '
        'Label50
        '
        Me.Label50.BackColor = System.Drawing.Color.Khaki
        Me.Label50.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label50.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label50.ForeColor = System.Drawing.Color.Black
        Me.Label50.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label50.Location = New System.Drawing.Point(166, 101)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(70, 17)
        Me.Label50.TabIndex = 56
        Me.Label50.Text = "220"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label51
        '
        Me.Label51.BackColor = System.Drawing.Color.Khaki
        Me.Label51.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label51.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label51.ForeColor = System.Drawing.Color.Black
        Me.Label51.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label51.Location = New System.Drawing.Point(86, 101)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(70, 17)
        Me.Label51.TabIndex = 53
        Me.Label51.Text = "220"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label52
        '
        Me.Label52.BackColor = System.Drawing.Color.Khaki
        Me.Label52.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label52.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label52.ForeColor = System.Drawing.Color.Black
        Me.Label52.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label52.Location = New System.Drawing.Point(246, 101)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(70, 17)
        Me.Label52.TabIndex = 52
        Me.Label52.Text = "0"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label53
        '
        Me.Label53.BackColor = System.Drawing.Color.Khaki
        Me.Label53.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label53.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label53.ForeColor = System.Drawing.Color.Black
        Me.Label53.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label53.Location = New System.Drawing.Point(86, 57)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(70, 17)
        Me.Label53.TabIndex = 48
        Me.Label53.Text = "220"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label54
        '
        Me.Label54.BackColor = System.Drawing.Color.Khaki
        Me.Label54.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label54.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label54.ForeColor = System.Drawing.Color.Black
        Me.Label54.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label54.Location = New System.Drawing.Point(86, 127)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(70, 17)
        Me.Label54.TabIndex = 40
        Me.Label54.Text = "500"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label55
        '
        Me.Label55.BackColor = System.Drawing.Color.Khaki
        Me.Label55.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label55.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label55.ForeColor = System.Drawing.Color.Black
        Me.Label55.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label55.Location = New System.Drawing.Point(652, 248)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(70, 17)
        Me.Label55.TabIndex = 50
        Me.Label55.Text = "220"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label55.Visible = False
        '
        'Label56
        '
        Me.Label56.BackColor = System.Drawing.Color.Khaki
        Me.Label56.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label56.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label56.ForeColor = System.Drawing.Color.Black
        Me.Label56.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label56.Location = New System.Drawing.Point(166, 57)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(70, 17)
        Me.Label56.TabIndex = 46
        Me.Label56.Text = "220"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label57
        '
        Me.Label57.BackColor = System.Drawing.Color.Khaki
        Me.Label57.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label57.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label57.ForeColor = System.Drawing.Color.Black
        Me.Label57.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label57.Location = New System.Drawing.Point(246, 57)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(70, 17)
        Me.Label57.TabIndex = 44
        Me.Label57.Text = "220.0"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label58
        '
        Me.Label58.BackColor = System.Drawing.Color.Khaki
        Me.Label58.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label58.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label58.ForeColor = System.Drawing.Color.Black
        Me.Label58.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label58.Location = New System.Drawing.Point(492, 248)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(70, 17)
        Me.Label58.TabIndex = 50
        Me.Label58.Text = "220"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label58.Visible = False
        '
        'Label60
        '
        Me.Label60.BackColor = System.Drawing.Color.Khaki
        Me.Label60.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label60.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label60.ForeColor = System.Drawing.Color.Black
        Me.Label60.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label60.Location = New System.Drawing.Point(572, 248)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(70, 17)
        Me.Label60.TabIndex = 48
        Me.Label60.Text = "220"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label60.Visible = False
        '
        'Label62
        '
        Me.Label62.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label62.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label62.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label62.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label62.Location = New System.Drawing.Point(368, 33)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(1, 113)
        Me.Label62.TabIndex = 10
        '
        'Label64
        '
        Me.Label64.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label64.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label64.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label64.Location = New System.Drawing.Point(14, 127)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(64, 17)
        Me.Label64.TabIndex = 39
        Me.Label64.Text = "F(Hz)"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label66
        '
        Me.Label66.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label66.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label66.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label66.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label66.Location = New System.Drawing.Point(13, 34)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(1, 113)
        Me.Label66.TabIndex = 10
        '
        'Label67
        '
        Me.Label67.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label67.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label67.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label67.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label67.Location = New System.Drawing.Point(13, 147)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(356, 1)
        Me.Label67.TabIndex = 10
        '
        'Label68
        '
        Me.Label68.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label68.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label68.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label68.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label68.Location = New System.Drawing.Point(13, 121)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(356, 1)
        Me.Label68.TabIndex = 10
        '
        'Label69
        '
        Me.Label69.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label69.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label69.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label69.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label69.Location = New System.Drawing.Point(13, 77)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(356, 1)
        Me.Label69.TabIndex = 10
        '
        'Label70
        '
        Me.Label70.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label70.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label70.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label70.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label70.Location = New System.Drawing.Point(13, 33)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(356, 1)
        Me.Label70.TabIndex = 10
        '
        'Label74
        '
        Me.Label74.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label74.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label74.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label74.Location = New System.Drawing.Point(15, 56)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(64, 17)
        Me.Label74.TabIndex = 33
        Me.Label74.Text = "(V)"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label75
        '
        Me.Label75.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label75.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label75.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label75.Location = New System.Drawing.Point(249, 36)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(64, 17)
        Me.Label75.TabIndex = 43
        Me.Label75.Text = "L3-1"
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label76
        '
        Me.Label76.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label76.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label76.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label76.Location = New System.Drawing.Point(14, 90)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(64, 17)
        Me.Label76.TabIndex = 33
        Me.Label76.Text = "相序"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label77
        '
        Me.Label77.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label77.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label77.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label77.Location = New System.Drawing.Point(14, 36)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(64, 17)
        Me.Label77.TabIndex = 33
        Me.Label77.Text = "UL-L"
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label78
        '
        Me.Label78.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label78.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label78.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label78.Location = New System.Drawing.Point(169, 36)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(64, 17)
        Me.Label78.TabIndex = 42
        Me.Label78.Text = "L2-3"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label79
        '
        Me.Label79.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label79.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label79.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label79.Location = New System.Drawing.Point(421, 247)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(64, 17)
        Me.Label79.TabIndex = 33
        Me.Label79.Text = "(V)"
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label79.Visible = False
        '
        'Label80
        '
        Me.Label80.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label80.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label80.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label80.Location = New System.Drawing.Point(89, 36)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(64, 17)
        Me.Label80.TabIndex = 41
        Me.Label80.Text = "L1-2"
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label81
        '
        Me.Label81.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label81.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label81.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label81.Location = New System.Drawing.Point(420, 227)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(64, 17)
        Me.Label81.TabIndex = 33
        Me.Label81.Text = "UL-N"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label81.Visible = False
        '
        'Label82
        '
        Me.Label82.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label82.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label82.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label82.Location = New System.Drawing.Point(89, 80)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(64, 17)
        Me.Label82.TabIndex = 33
        Me.Label82.Text = "L1"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label83
        '
        Me.Label83.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label83.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label83.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label83.Location = New System.Drawing.Point(495, 227)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(64, 17)
        Me.Label83.TabIndex = 33
        Me.Label83.Text = "L1"
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label83.Visible = False
        '
        'Label84
        '
        Me.Label84.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label84.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label84.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label84.Location = New System.Drawing.Point(169, 80)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(64, 17)
        Me.Label84.TabIndex = 35
        Me.Label84.Text = "L2"
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label85
        '
        Me.Label85.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label85.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label85.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label85.Location = New System.Drawing.Point(575, 227)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(64, 17)
        Me.Label85.TabIndex = 35
        Me.Label85.Text = "L2"
        Me.Label85.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label85.Visible = False
        '
        'Label86
        '
        Me.Label86.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label86.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label86.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label86.Location = New System.Drawing.Point(249, 80)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(64, 17)
        Me.Label86.TabIndex = 37
        Me.Label86.Text = "L3"
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label87
        '
        Me.Label87.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label87.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label87.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label87.Location = New System.Drawing.Point(655, 227)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(64, 17)
        Me.Label87.TabIndex = 37
        Me.Label87.Text = "L3"
        Me.Label87.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label87.Visible = False
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label88)
        Me.GroupBox6.Controls.Add(Me.Label89)
        Me.GroupBox6.Controls.Add(Me.Label90)
        Me.GroupBox6.Controls.Add(Me.Label91)
        Me.GroupBox6.Controls.Add(Me.Label92)
        Me.GroupBox6.Controls.Add(Me.Label93)
        Me.GroupBox6.Controls.Add(Me.Label94)
        Me.GroupBox6.Controls.Add(Me.Label95)
        Me.GroupBox6.Controls.Add(Me.Label96)
        Me.GroupBox6.Controls.Add(Me.Label97)
        Me.GroupBox6.Controls.Add(Me.Label98)
        Me.GroupBox6.Controls.Add(Me.Label99)
        Me.GroupBox6.Controls.Add(Me.Label100)
        Me.GroupBox6.Controls.Add(Me.Label101)
        Me.GroupBox6.Controls.Add(Me.Label103)
        Me.GroupBox6.Controls.Add(Me.Label104)
        Me.GroupBox6.Controls.Add(Me.Label105)
        Me.GroupBox6.Controls.Add(Me.Label106)
        Me.GroupBox6.Controls.Add(Me.Label107)
        Me.GroupBox6.Controls.Add(Me.Label108)
        Me.GroupBox6.Controls.Add(Me.Label110)
        Me.GroupBox6.Controls.Add(Me.Label112)
        Me.GroupBox6.Controls.Add(Me.Label114)
        Me.GroupBox6.Controls.Add(Me.Label116)
        Me.GroupBox6.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.GroupBox6.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox6.Location = New System.Drawing.Point(12, 6)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(385, 197)
        Me.GroupBox6.TabIndex = 11
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "S1"
        '
        'Label88
        '
        Me.Label88.BackColor = System.Drawing.Color.Khaki
        Me.Label88.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label88.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label88.ForeColor = System.Drawing.Color.Black
        Me.Label88.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label88.Location = New System.Drawing.Point(158, 102)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(70, 17)
        Me.Label88.TabIndex = 51
        Me.Label88.Text = "220"
        Me.Label88.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label89
        '
        Me.Label89.BackColor = System.Drawing.Color.Khaki
        Me.Label89.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label89.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label89.ForeColor = System.Drawing.Color.Black
        Me.Label89.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label89.Location = New System.Drawing.Point(84, 102)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(70, 17)
        Me.Label89.TabIndex = 34
        Me.Label89.Text = "220"
        Me.Label89.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label90
        '
        Me.Label90.BackColor = System.Drawing.Color.Khaki
        Me.Label90.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label90.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label90.ForeColor = System.Drawing.Color.Black
        Me.Label90.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label90.Location = New System.Drawing.Point(232, 102)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(70, 17)
        Me.Label90.TabIndex = 48
        Me.Label90.Text = "380"
        Me.Label90.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label91
        '
        Me.Label91.BackColor = System.Drawing.Color.Khaki
        Me.Label91.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label91.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label91.ForeColor = System.Drawing.Color.Black
        Me.Label91.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label91.Location = New System.Drawing.Point(84, 127)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(70, 17)
        Me.Label91.TabIndex = 40
        Me.Label91.Text = "0.0"
        Me.Label91.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label92
        '
        Me.Label92.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label92.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label92.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label92.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label92.Location = New System.Drawing.Point(368, 33)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(1, 113)
        Me.Label92.TabIndex = 10
        '
        'Label93
        '
        Me.Label93.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label93.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label93.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label93.Location = New System.Drawing.Point(14, 127)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(64, 17)
        Me.Label93.TabIndex = 39
        Me.Label93.Text = "F(Hz)"
        Me.Label93.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label94
        '
        Me.Label94.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label94.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label94.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label94.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label94.Location = New System.Drawing.Point(78, 33)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(1, 113)
        Me.Label94.TabIndex = 10
        '
        'Label95
        '
        Me.Label95.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label95.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label95.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label95.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label95.Location = New System.Drawing.Point(13, 33)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(1, 113)
        Me.Label95.TabIndex = 10
        '
        'Label96
        '
        Me.Label96.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label96.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label96.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label96.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label96.Location = New System.Drawing.Point(13, 148)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(356, 1)
        Me.Label96.TabIndex = 10
        '
        'Label97
        '
        Me.Label97.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label97.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label97.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label97.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label97.Location = New System.Drawing.Point(13, 121)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(356, 1)
        Me.Label97.TabIndex = 10
        '
        'Label98
        '
        Me.Label98.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label98.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label98.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label98.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label98.Location = New System.Drawing.Point(13, 77)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(356, 1)
        Me.Label98.TabIndex = 10
        '
        'Label99
        '
        Me.Label99.BackColor = System.Drawing.Color.Khaki
        Me.Label99.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label99.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label99.ForeColor = System.Drawing.Color.Black
        Me.Label99.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label99.Location = New System.Drawing.Point(232, 57)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(70, 17)
        Me.Label99.TabIndex = 46
        Me.Label99.Text = "220"
        Me.Label99.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label100
        '
        Me.Label100.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label100.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label100.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label100.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label100.Location = New System.Drawing.Point(13, 33)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(356, 1)
        Me.Label100.TabIndex = 10
        '
        'Label101
        '
        Me.Label101.BackColor = System.Drawing.Color.Khaki
        Me.Label101.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label101.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label101.ForeColor = System.Drawing.Color.Black
        Me.Label101.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label101.Location = New System.Drawing.Point(158, 57)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(70, 17)
        Me.Label101.TabIndex = 45
        Me.Label101.Text = "220.0"
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label103
        '
        Me.Label103.BackColor = System.Drawing.Color.Khaki
        Me.Label103.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label103.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label103.ForeColor = System.Drawing.Color.Black
        Me.Label103.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label103.Location = New System.Drawing.Point(84, 57)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(70, 17)
        Me.Label103.TabIndex = 44
        Me.Label103.Text = "0"
        Me.Label103.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label104
        '
        Me.Label104.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label104.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label104.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label104.Location = New System.Drawing.Point(15, 56)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(64, 17)
        Me.Label104.TabIndex = 33
        Me.Label104.Text = "(V)"
        Me.Label104.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label105
        '
        Me.Label105.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label105.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label105.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label105.Location = New System.Drawing.Point(235, 36)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(64, 17)
        Me.Label105.TabIndex = 43
        Me.Label105.Text = "L3-1"
        Me.Label105.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label106
        '
        Me.Label106.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label106.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label106.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label106.Location = New System.Drawing.Point(14, 90)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(64, 17)
        Me.Label106.TabIndex = 33
        Me.Label106.Text = "相序"
        Me.Label106.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label107
        '
        Me.Label107.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label107.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label107.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label107.Location = New System.Drawing.Point(14, 36)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(64, 17)
        Me.Label107.TabIndex = 33
        Me.Label107.Text = "UL-L"
        Me.Label107.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label108
        '
        Me.Label108.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label108.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label108.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label108.Location = New System.Drawing.Point(161, 36)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(64, 17)
        Me.Label108.TabIndex = 42
        Me.Label108.Text = "L2-3"
        Me.Label108.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label109
        '
        Me.Label109.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label109.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label109.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label109.Location = New System.Drawing.Point(27, 247)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(64, 17)
        Me.Label109.TabIndex = 33
        Me.Label109.Text = "(V)"
        Me.Label109.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label109.Visible = False
        '
        'Label110
        '
        Me.Label110.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label110.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label110.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label110.Location = New System.Drawing.Point(87, 36)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(64, 17)
        Me.Label110.TabIndex = 41
        Me.Label110.Text = "L1-2"
        Me.Label110.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label111
        '
        Me.Label111.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label111.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label111.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label111.Location = New System.Drawing.Point(26, 227)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(64, 17)
        Me.Label111.TabIndex = 33
        Me.Label111.Text = "UL-N"
        Me.Label111.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label111.Visible = False
        '
        'Label112
        '
        Me.Label112.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label112.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label112.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label112.Location = New System.Drawing.Point(87, 80)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(64, 17)
        Me.Label112.TabIndex = 33
        Me.Label112.Text = "L1"
        Me.Label112.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label113
        '
        Me.Label113.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label113.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label113.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label113.Location = New System.Drawing.Point(118, 227)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(64, 17)
        Me.Label113.TabIndex = 33
        Me.Label113.Text = "L1"
        Me.Label113.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label113.Visible = False
        '
        'Label114
        '
        Me.Label114.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label114.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label114.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label114.Location = New System.Drawing.Point(161, 80)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(64, 17)
        Me.Label114.TabIndex = 35
        Me.Label114.Text = "L2"
        Me.Label114.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label115
        '
        Me.Label115.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label115.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label115.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label115.Location = New System.Drawing.Point(192, 227)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(64, 17)
        Me.Label115.TabIndex = 35
        Me.Label115.Text = "L2"
        Me.Label115.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label115.Visible = False
        '
        'Label116
        '
        Me.Label116.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label116.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label116.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label116.Location = New System.Drawing.Point(235, 80)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(64, 17)
        Me.Label116.TabIndex = 37
        Me.Label116.Text = "L3"
        Me.Label116.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label117
        '
        Me.Label117.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label117.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label117.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label117.Location = New System.Drawing.Point(266, 227)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(64, 17)
        Me.Label117.TabIndex = 37
        Me.Label117.Text = "L3"
        Me.Label117.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label117.Visible = False
        '
        'Label118
        '
        Me.Label118.BackColor = System.Drawing.Color.Khaki
        Me.Label118.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label118.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label118.ForeColor = System.Drawing.Color.Black
        Me.Label118.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label118.Location = New System.Drawing.Point(115, 248)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(70, 17)
        Me.Label118.TabIndex = 34
        Me.Label118.Text = "0"
        Me.Label118.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label118.Visible = False
        '
        'Label119
        '
        Me.Label119.BackColor = System.Drawing.Color.Khaki
        Me.Label119.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label119.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label119.ForeColor = System.Drawing.Color.Black
        Me.Label119.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label119.Location = New System.Drawing.Point(189, 248)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(70, 17)
        Me.Label119.TabIndex = 36
        Me.Label119.Text = "0"
        Me.Label119.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label119.Visible = False
        '
        'Label120
        '
        Me.Label120.BackColor = System.Drawing.Color.Khaki
        Me.Label120.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label120.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label120.ForeColor = System.Drawing.Color.Black
        Me.Label120.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label120.Location = New System.Drawing.Point(263, 248)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(70, 17)
        Me.Label120.TabIndex = 38
        Me.Label120.Text = "0"
        Me.Label120.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label120.Visible = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label47)
        Me.GroupBox4.Controls.Add(Me.Label46)
        Me.GroupBox4.Controls.Add(Me.Label45)
        Me.GroupBox4.Controls.Add(Me.Label44)
        Me.GroupBox4.Controls.Add(Me.Label43)
        Me.GroupBox4.Controls.Add(Me.Label42)
        Me.GroupBox4.Controls.Add(Me.Label31)
        Me.GroupBox4.Controls.Add(Me.Label1)
        Me.GroupBox4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox4.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox4.Location = New System.Drawing.Point(18, 482)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(482, 165)
        Me.GroupBox4.TabIndex = 56
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "累计运行"
        Me.GroupBox4.Visible = False
        '
        'Label47
        '
        Me.Label47.BackColor = System.Drawing.Color.Khaki
        Me.Label47.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label47.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label47.ForeColor = System.Drawing.Color.Black
        Me.Label47.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label47.Location = New System.Drawing.Point(260, 130)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(142, 17)
        Me.Label47.TabIndex = 49
        Me.Label47.Text = "---"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label46
        '
        Me.Label46.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label46.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label46.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label46.Location = New System.Drawing.Point(69, 130)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(167, 17)
        Me.Label46.TabIndex = 48
        Me.Label46.Text = "累计开机"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label45
        '
        Me.Label45.BackColor = System.Drawing.Color.Khaki
        Me.Label45.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label45.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label45.ForeColor = System.Drawing.Color.Black
        Me.Label45.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label45.Location = New System.Drawing.Point(260, 98)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(142, 17)
        Me.Label45.TabIndex = 47
        Me.Label45.Text = "---"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label44
        '
        Me.Label44.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label44.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label44.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label44.Location = New System.Drawing.Point(69, 98)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(167, 17)
        Me.Label44.TabIndex = 46
        Me.Label44.Text = "总累计运行"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.Color.Khaki
        Me.Label43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label43.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label43.ForeColor = System.Drawing.Color.Black
        Me.Label43.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label43.Location = New System.Drawing.Point(260, 66)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(142, 17)
        Me.Label43.TabIndex = 45
        Me.Label43.Text = "---"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label42
        '
        Me.Label42.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label42.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label42.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label42.Location = New System.Drawing.Point(69, 66)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(167, 17)
        Me.Label42.TabIndex = 44
        Me.Label42.Text = "上次累计运行"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.Khaki
        Me.Label31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label31.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label31.Location = New System.Drawing.Point(260, 34)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(142, 17)
        Me.Label31.TabIndex = 43
        Me.Label31.Text = "---"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(69, 34)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(167, 17)
        Me.Label1.TabIndex = 42
        Me.Label1.Text = "本次累计运行"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label165)
        Me.GroupBox1.Controls.Add(Me.Label65)
        Me.GroupBox1.Controls.Add(Me.Label63)
        Me.GroupBox1.Controls.Add(Me.Label71)
        Me.GroupBox1.Controls.Add(Me.Label48)
        Me.GroupBox1.Controls.Add(Me.Label73)
        Me.GroupBox1.Controls.Add(Me.Label30)
        Me.GroupBox1.Controls.Add(Me.Label59)
        Me.GroupBox1.Controls.Add(Me.Label61)
        Me.GroupBox1.Controls.Add(Me.Label27)
        Me.GroupBox1.Controls.Add(Me.Label29)
        Me.GroupBox1.Controls.Add(Me.Label142)
        Me.GroupBox1.Controls.Add(Me.Label163)
        Me.GroupBox1.Controls.Add(Me.Label166)
        Me.GroupBox1.Controls.Add(Me.Label181)
        Me.GroupBox1.Controls.Add(Me.Label182)
        Me.GroupBox1.Controls.Add(Me.Label183)
        Me.GroupBox1.Controls.Add(Me.Label185)
        Me.GroupBox1.Controls.Add(Me.Label187)
        Me.GroupBox1.Controls.Add(Me.Label190)
        Me.GroupBox1.Controls.Add(Me.Label191)
        Me.GroupBox1.Controls.Add(Me.Label194)
        Me.GroupBox1.Controls.Add(Me.Label195)
        Me.GroupBox1.Controls.Add(Me.Label198)
        Me.GroupBox1.Controls.Add(Me.Label200)
        Me.GroupBox1.Controls.Add(Me.Label202)
        Me.GroupBox1.Controls.Add(Me.Label206)
        Me.GroupBox1.Controls.Add(Me.Label210)
        Me.GroupBox1.Controls.Add(Me.Label215)
        Me.GroupBox1.Controls.Add(Me.Label219)
        Me.GroupBox1.Controls.Add(Me.Label221)
        Me.GroupBox1.Controls.Add(Me.Label222)
        Me.GroupBox1.Controls.Add(Me.Label223)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(114, 450)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(385, 197)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "S2"
        Me.GroupBox1.Visible = False
        '
        'Label165
        '
        Me.Label165.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label165.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label165.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label165.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label165.Location = New System.Drawing.Point(69, 27)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(1, 158)
        Me.Label165.TabIndex = 0
        '
        'Label65
        '
        Me.Label65.BackColor = System.Drawing.Color.Khaki
        Me.Label65.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label65.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label65.ForeColor = System.Drawing.Color.Black
        Me.Label65.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label65.Location = New System.Drawing.Point(166, 138)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(70, 17)
        Me.Label65.TabIndex = 56
        Me.Label65.Text = "220"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label65.Visible = False
        '
        'Label63
        '
        Me.Label63.BackColor = System.Drawing.Color.Khaki
        Me.Label63.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label63.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label63.ForeColor = System.Drawing.Color.Black
        Me.Label63.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label63.Location = New System.Drawing.Point(86, 138)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(70, 17)
        Me.Label63.TabIndex = 53
        Me.Label63.Text = "220"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label63.Visible = False
        '
        'Label71
        '
        Me.Label71.BackColor = System.Drawing.Color.Khaki
        Me.Label71.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label71.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label71.ForeColor = System.Drawing.Color.Black
        Me.Label71.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label71.Location = New System.Drawing.Point(246, 138)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(70, 17)
        Me.Label71.TabIndex = 52
        Me.Label71.Text = "0"
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label71.Visible = False
        '
        'Label48
        '
        Me.Label48.BackColor = System.Drawing.Color.Khaki
        Me.Label48.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label48.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label48.ForeColor = System.Drawing.Color.Black
        Me.Label48.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label48.Location = New System.Drawing.Point(86, 94)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(70, 17)
        Me.Label48.TabIndex = 48
        Me.Label48.Text = "220"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label73
        '
        Me.Label73.BackColor = System.Drawing.Color.Khaki
        Me.Label73.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label73.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label73.ForeColor = System.Drawing.Color.Black
        Me.Label73.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label73.Location = New System.Drawing.Point(86, 164)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(70, 17)
        Me.Label73.TabIndex = 40
        Me.Label73.Text = "500"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label73.Visible = False
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.Khaki
        Me.Label30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label30.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label30.Location = New System.Drawing.Point(246, 51)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(70, 17)
        Me.Label30.TabIndex = 50
        Me.Label30.Text = "220"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label30.Visible = False
        '
        'Label59
        '
        Me.Label59.BackColor = System.Drawing.Color.Khaki
        Me.Label59.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label59.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label59.ForeColor = System.Drawing.Color.Black
        Me.Label59.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label59.Location = New System.Drawing.Point(166, 94)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(70, 17)
        Me.Label59.TabIndex = 46
        Me.Label59.Text = "220"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label59.Visible = False
        '
        'Label61
        '
        Me.Label61.BackColor = System.Drawing.Color.Khaki
        Me.Label61.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label61.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label61.ForeColor = System.Drawing.Color.Black
        Me.Label61.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label61.Location = New System.Drawing.Point(246, 94)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(70, 17)
        Me.Label61.TabIndex = 44
        Me.Label61.Text = "220.0"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label61.Visible = False
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.Khaki
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label27.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label27.Location = New System.Drawing.Point(86, 51)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(70, 17)
        Me.Label27.TabIndex = 50
        Me.Label27.Text = "220"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.Khaki
        Me.Label29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label29.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label29.Location = New System.Drawing.Point(166, 51)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(70, 17)
        Me.Label29.TabIndex = 48
        Me.Label29.Text = "220"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label29.Visible = False
        '
        'Label142
        '
        Me.Label142.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label142.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label142.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label142.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label142.Location = New System.Drawing.Point(368, 27)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(1, 158)
        Me.Label142.TabIndex = 0
        '
        'Label163
        '
        Me.Label163.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label163.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label163.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label163.Location = New System.Drawing.Point(14, 164)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(64, 17)
        Me.Label163.TabIndex = 39
        Me.Label163.Text = "F(Hz)"
        Me.Label163.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label166
        '
        Me.Label166.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label166.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label166.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label166.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label166.Location = New System.Drawing.Point(13, 27)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(1, 158)
        Me.Label166.TabIndex = 0
        '
        'Label181
        '
        Me.Label181.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label181.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label181.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label181.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label181.Location = New System.Drawing.Point(13, 184)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(356, 1)
        Me.Label181.TabIndex = 0
        '
        'Label182
        '
        Me.Label182.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label182.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label182.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label182.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label182.Location = New System.Drawing.Point(13, 158)
        Me.Label182.Name = "Label182"
        Me.Label182.Size = New System.Drawing.Size(356, 1)
        Me.Label182.TabIndex = 0
        '
        'Label183
        '
        Me.Label183.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label183.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label183.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label183.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label183.Location = New System.Drawing.Point(13, 114)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(356, 1)
        Me.Label183.TabIndex = 0
        '
        'Label185
        '
        Me.Label185.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label185.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label185.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label185.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label185.Location = New System.Drawing.Point(13, 70)
        Me.Label185.Name = "Label185"
        Me.Label185.Size = New System.Drawing.Size(356, 1)
        Me.Label185.TabIndex = 0
        '
        'Label187
        '
        Me.Label187.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label187.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label187.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label187.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label187.Location = New System.Drawing.Point(13, 26)
        Me.Label187.Name = "Label187"
        Me.Label187.Size = New System.Drawing.Size(356, 1)
        Me.Label187.TabIndex = 0
        '
        'Label190
        '
        Me.Label190.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label190.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label190.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label190.Location = New System.Drawing.Point(15, 93)
        Me.Label190.Name = "Label190"
        Me.Label190.Size = New System.Drawing.Size(64, 17)
        Me.Label190.TabIndex = 33
        Me.Label190.Text = "(V)"
        Me.Label190.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label191
        '
        Me.Label191.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label191.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label191.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label191.Location = New System.Drawing.Point(249, 73)
        Me.Label191.Name = "Label191"
        Me.Label191.Size = New System.Drawing.Size(64, 17)
        Me.Label191.TabIndex = 43
        Me.Label191.Text = "L3-1"
        Me.Label191.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label191.Visible = False
        '
        'Label194
        '
        Me.Label194.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label194.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label194.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label194.Location = New System.Drawing.Point(14, 127)
        Me.Label194.Name = "Label194"
        Me.Label194.Size = New System.Drawing.Size(64, 17)
        Me.Label194.TabIndex = 33
        Me.Label194.Text = "相序"
        Me.Label194.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label195
        '
        Me.Label195.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label195.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label195.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label195.Location = New System.Drawing.Point(14, 73)
        Me.Label195.Name = "Label195"
        Me.Label195.Size = New System.Drawing.Size(64, 17)
        Me.Label195.TabIndex = 33
        Me.Label195.Text = "UL-L"
        Me.Label195.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label198
        '
        Me.Label198.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label198.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label198.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label198.Location = New System.Drawing.Point(169, 73)
        Me.Label198.Name = "Label198"
        Me.Label198.Size = New System.Drawing.Size(64, 17)
        Me.Label198.TabIndex = 42
        Me.Label198.Text = "L2-3"
        Me.Label198.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label198.Visible = False
        '
        'Label200
        '
        Me.Label200.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label200.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label200.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label200.Location = New System.Drawing.Point(15, 50)
        Me.Label200.Name = "Label200"
        Me.Label200.Size = New System.Drawing.Size(64, 17)
        Me.Label200.TabIndex = 33
        Me.Label200.Text = "(V)"
        Me.Label200.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label202
        '
        Me.Label202.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label202.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label202.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label202.Location = New System.Drawing.Point(89, 73)
        Me.Label202.Name = "Label202"
        Me.Label202.Size = New System.Drawing.Size(64, 17)
        Me.Label202.TabIndex = 41
        Me.Label202.Text = "L1-2"
        Me.Label202.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label206
        '
        Me.Label206.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label206.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label206.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label206.Location = New System.Drawing.Point(14, 30)
        Me.Label206.Name = "Label206"
        Me.Label206.Size = New System.Drawing.Size(64, 17)
        Me.Label206.TabIndex = 33
        Me.Label206.Text = "UL-N"
        Me.Label206.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label210
        '
        Me.Label210.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label210.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label210.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label210.Location = New System.Drawing.Point(89, 117)
        Me.Label210.Name = "Label210"
        Me.Label210.Size = New System.Drawing.Size(64, 17)
        Me.Label210.TabIndex = 33
        Me.Label210.Text = "L1"
        Me.Label210.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label210.Visible = False
        '
        'Label215
        '
        Me.Label215.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label215.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label215.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label215.Location = New System.Drawing.Point(89, 30)
        Me.Label215.Name = "Label215"
        Me.Label215.Size = New System.Drawing.Size(64, 17)
        Me.Label215.TabIndex = 33
        Me.Label215.Text = "L1"
        Me.Label215.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label219
        '
        Me.Label219.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label219.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label219.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label219.Location = New System.Drawing.Point(169, 117)
        Me.Label219.Name = "Label219"
        Me.Label219.Size = New System.Drawing.Size(64, 17)
        Me.Label219.TabIndex = 35
        Me.Label219.Text = "L2"
        Me.Label219.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label219.Visible = False
        '
        'Label221
        '
        Me.Label221.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label221.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label221.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label221.Location = New System.Drawing.Point(169, 30)
        Me.Label221.Name = "Label221"
        Me.Label221.Size = New System.Drawing.Size(64, 17)
        Me.Label221.TabIndex = 35
        Me.Label221.Text = "L2"
        Me.Label221.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label221.Visible = False
        '
        'Label222
        '
        Me.Label222.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label222.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label222.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label222.Location = New System.Drawing.Point(249, 117)
        Me.Label222.Name = "Label222"
        Me.Label222.Size = New System.Drawing.Size(64, 17)
        Me.Label222.TabIndex = 37
        Me.Label222.Text = "L3"
        Me.Label222.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label222.Visible = False
        '
        'Label223
        '
        Me.Label223.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label223.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label223.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label223.Location = New System.Drawing.Point(249, 30)
        Me.Label223.Name = "Label223"
        Me.Label223.Size = New System.Drawing.Size(64, 17)
        Me.Label223.TabIndex = 37
        Me.Label223.Text = "L3"
        Me.Label223.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label223.Visible = False
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label7.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(506, 524)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(64, 17)
        Me.Label7.TabIndex = 33
        Me.Label7.Text = "(V)"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label7.Visible = False
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label6.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(505, 504)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 17)
        Me.Label6.TabIndex = 33
        Me.Label6.Text = "UL-N"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label6.Visible = False
        '
        'Lbl_Txt1
        '
        Me.Lbl_Txt1.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Lbl_Txt1.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Lbl_Txt1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Lbl_Txt1.Location = New System.Drawing.Point(578, 504)
        Me.Lbl_Txt1.Name = "Lbl_Txt1"
        Me.Lbl_Txt1.Size = New System.Drawing.Size(64, 17)
        Me.Lbl_Txt1.TabIndex = 33
        Me.Lbl_Txt1.Text = "L1"
        Me.Lbl_Txt1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lbl_Txt1.Visible = False
        '
        'Lbl_Txt2
        '
        Me.Lbl_Txt2.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Lbl_Txt2.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Lbl_Txt2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Lbl_Txt2.Location = New System.Drawing.Point(652, 504)
        Me.Lbl_Txt2.Name = "Lbl_Txt2"
        Me.Lbl_Txt2.Size = New System.Drawing.Size(64, 17)
        Me.Lbl_Txt2.TabIndex = 35
        Me.Lbl_Txt2.Text = "L2"
        Me.Lbl_Txt2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lbl_Txt2.Visible = False
        '
        'Lbl_Txt3
        '
        Me.Lbl_Txt3.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Lbl_Txt3.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Lbl_Txt3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Lbl_Txt3.Location = New System.Drawing.Point(726, 504)
        Me.Lbl_Txt3.Name = "Lbl_Txt3"
        Me.Lbl_Txt3.Size = New System.Drawing.Size(64, 17)
        Me.Lbl_Txt3.TabIndex = 37
        Me.Lbl_Txt3.Text = "L3"
        Me.Lbl_Txt3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lbl_Txt3.Visible = False
        '
        'label32
        '
        Me.label32.BackColor = System.Drawing.Color.Khaki
        Me.label32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label32.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.label32.ForeColor = System.Drawing.Color.Black
        Me.label32.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.label32.Location = New System.Drawing.Point(575, 525)
        Me.label32.Name = "label32"
        Me.label32.Size = New System.Drawing.Size(70, 17)
        Me.label32.TabIndex = 34
        Me.label32.Text = "0"
        Me.label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.label32.Visible = False
        '
        'label33
        '
        Me.label33.BackColor = System.Drawing.Color.Khaki
        Me.label33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label33.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.label33.ForeColor = System.Drawing.Color.Black
        Me.label33.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.label33.Location = New System.Drawing.Point(649, 525)
        Me.label33.Name = "label33"
        Me.label33.Size = New System.Drawing.Size(70, 17)
        Me.label33.TabIndex = 36
        Me.label33.Text = "0"
        Me.label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.label33.Visible = False
        '
        'label34
        '
        Me.label34.BackColor = System.Drawing.Color.Khaki
        Me.label34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label34.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.label34.ForeColor = System.Drawing.Color.Black
        Me.label34.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.label34.Location = New System.Drawing.Point(723, 525)
        Me.label34.Name = "label34"
        Me.label34.Size = New System.Drawing.Size(70, 17)
        Me.label34.TabIndex = 38
        Me.label34.Text = "0"
        Me.label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.label34.Visible = False
        '
        'Frm_Power_821
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(940, 559)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Lbl_Txt1)
        Me.Controls.Add(Me.label34)
        Me.Controls.Add(Me.label33)
        Me.Controls.Add(Me.label32)
        Me.Controls.Add(Me.Lbl_Txt3)
        Me.Controls.Add(Me.Lbl_Txt2)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.Name = "Frm_Power_821"
        Me.Text = "Frm_ModuleInfo"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
