Partial Class Frm_电量显示9560
     Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_电量显示9560))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label112 = New System.Windows.Forms.Label
        Me.Label115 = New System.Windows.Forms.Label
        Me.Label111 = New System.Windows.Forms.Label
        Me.Label109 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label105 = New System.Windows.Forms.Label
        Me.Label106 = New System.Windows.Forms.Label
        Me.Label108 = New System.Windows.Forms.Label
        Me.Label104 = New System.Windows.Forms.Label
        Me.Label103 = New System.Windows.Forms.Label
        Me.Label102 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label65 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label71 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label73 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label114 = New System.Windows.Forms.Label
        Me.Label94 = New System.Windows.Forms.Label
        Me.Label113 = New System.Windows.Forms.Label
        Me.Label107 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label110 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label123 = New System.Windows.Forms.Label
        Me.Label100 = New System.Windows.Forms.Label
        Me.Label126 = New System.Windows.Forms.Label
        Me.Label127 = New System.Windows.Forms.Label
        Me.Label96 = New System.Windows.Forms.Label
        Me.Label129 = New System.Windows.Forms.Label
        Me.Label135 = New System.Windows.Forms.Label
        Me.Label138 = New System.Windows.Forms.Label
        Me.Label142 = New System.Windows.Forms.Label
        Me.Label144 = New System.Windows.Forms.Label
        Me.Label145 = New System.Windows.Forms.Label
        Me.Label157 = New System.Windows.Forms.Label
        Me.Label159 = New System.Windows.Forms.Label
        Me.Label161 = New System.Windows.Forms.Label
        Me.Label163 = New System.Windows.Forms.Label
        Me.Label165 = New System.Windows.Forms.Label
        Me.Label166 = New System.Windows.Forms.Label
        Me.Label172 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label178 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label180 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label181 = New System.Windows.Forms.Label
        Me.Label182 = New System.Windows.Forms.Label
        Me.Label183 = New System.Windows.Forms.Label
        Me.Label185 = New System.Windows.Forms.Label
        Me.Label187 = New System.Windows.Forms.Label
        Me.Label190 = New System.Windows.Forms.Label
        Me.Label191 = New System.Windows.Forms.Label
        Me.Label194 = New System.Windows.Forms.Label
        Me.Label195 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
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
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label101 = New System.Windows.Forms.Label
        Me.Label93 = New System.Windows.Forms.Label
        Me.Label67 = New System.Windows.Forms.Label
        Me.Label85 = New System.Windows.Forms.Label
        Me.Label84 = New System.Windows.Forms.Label
        Me.Label92 = New System.Windows.Forms.Label
        Me.Label83 = New System.Windows.Forms.Label
        Me.Label82 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label97 = New System.Windows.Forms.Label
        Me.Label90 = New System.Windows.Forms.Label
        Me.Label155 = New System.Windows.Forms.Label
        Me.Label89 = New System.Windows.Forms.Label
        Me.Label160 = New System.Windows.Forms.Label
        Me.Label153 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label87 = New System.Windows.Forms.Label
        Me.Label99 = New System.Windows.Forms.Label
        Me.Label162 = New System.Windows.Forms.Label
        Me.Label95 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label86 = New System.Windows.Forms.Label
        Me.Label151 = New System.Windows.Forms.Label
        Me.Label158 = New System.Windows.Forms.Label
        Me.Label175 = New System.Windows.Forms.Label
        Me.Label167 = New System.Windows.Forms.Label
        Me.Label149 = New System.Windows.Forms.Label
        Me.Label173 = New System.Windows.Forms.Label
        Me.Label147 = New System.Windows.Forms.Label
        Me.Label88 = New System.Windows.Forms.Label
        Me.Label179 = New System.Windows.Forms.Label
        Me.label39 = New System.Windows.Forms.Label
        Me.Label169 = New System.Windows.Forms.Label
        Me.Label177 = New System.Windows.Forms.Label
        Me.Label75 = New System.Windows.Forms.Label
        Me.Label171 = New System.Windows.Forms.Label
        Me.Label164 = New System.Windows.Forms.Label
        Me.label38 = New System.Windows.Forms.Label
        Me.label40 = New System.Windows.Forms.Label
        Me.label41 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label77 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Lbl_Val5 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label98 = New System.Windows.Forms.Label
        Me.Label70 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.label37 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.label36 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.label35 = New System.Windows.Forms.Label
        Me.Label69 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Lbl_Txt6 = New System.Windows.Forms.Label
        Me.Label91 = New System.Windows.Forms.Label
        Me.Label68 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label78 = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.Lbl_Txt5 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Lbl_Txt4 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label76 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Lbl_Txt1 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Lbl_Txt2 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Lbl_Txt3 = New System.Windows.Forms.Label
        Me.Label81 = New System.Windows.Forms.Label
        Me.label32 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.label33 = New System.Windows.Forms.Label
        Me.Label79 = New System.Windows.Forms.Label
        Me.label34 = New System.Windows.Forms.Label
        Me.TmrDisplay = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.AccessibleDescription = Nothing
        Me.Panel1.AccessibleName = Nothing
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.BackgroundImage = Nothing
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Font = Nothing
        Me.Panel1.Name = "Panel1"
        '
        'GroupBox2
        '
        Me.GroupBox2.AccessibleDescription = Nothing
        Me.GroupBox2.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.BackgroundImage = Nothing
        Me.GroupBox2.Controls.Add(Me.GroupBox5)
        Me.GroupBox2.Controls.Add(Me.GroupBox4)
        Me.GroupBox2.Controls.Add(Me.GroupBox1)
        Me.GroupBox2.Controls.Add(Me.GroupBox3)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'GroupBox5
        '
        Me.GroupBox5.AccessibleDescription = Nothing
        Me.GroupBox5.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox5, "GroupBox5")
        Me.GroupBox5.BackgroundImage = Nothing
        Me.GroupBox5.Controls.Add(Me.Label112)
        Me.GroupBox5.Controls.Add(Me.Label115)
        Me.GroupBox5.Controls.Add(Me.Label111)
        Me.GroupBox5.Controls.Add(Me.Label109)
        Me.GroupBox5.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.TabStop = False
        '
        'Label112
        '
        Me.Label112.AccessibleDescription = Nothing
        Me.Label112.AccessibleName = Nothing
        resources.ApplyResources(Me.Label112, "Label112")
        Me.Label112.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label112.Name = "Label112"
        '
        'Label115
        '
        Me.Label115.AccessibleDescription = Nothing
        Me.Label115.AccessibleName = Nothing
        resources.ApplyResources(Me.Label115, "Label115")
        Me.Label115.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label115.Name = "Label115"
        '
        'Label111
        '
        Me.Label111.AccessibleDescription = Nothing
        Me.Label111.AccessibleName = Nothing
        resources.ApplyResources(Me.Label111, "Label111")
        Me.Label111.BackColor = System.Drawing.Color.Khaki
        Me.Label111.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label111.ForeColor = System.Drawing.Color.Black
        Me.Label111.Name = "Label111"
        '
        'Label109
        '
        Me.Label109.AccessibleDescription = Nothing
        Me.Label109.AccessibleName = Nothing
        resources.ApplyResources(Me.Label109, "Label109")
        Me.Label109.BackColor = System.Drawing.Color.Khaki
        Me.Label109.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label109.ForeColor = System.Drawing.Color.Black
        Me.Label109.Name = "Label109"
        '
        'GroupBox4
        '
        Me.GroupBox4.AccessibleDescription = Nothing
        Me.GroupBox4.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox4, "GroupBox4")
        Me.GroupBox4.BackgroundImage = Nothing
        Me.GroupBox4.Controls.Add(Me.Label105)
        Me.GroupBox4.Controls.Add(Me.Label106)
        Me.GroupBox4.Controls.Add(Me.Label108)
        Me.GroupBox4.Controls.Add(Me.Label104)
        Me.GroupBox4.Controls.Add(Me.Label103)
        Me.GroupBox4.Controls.Add(Me.Label102)
        Me.GroupBox4.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.TabStop = False
        '
        'Label105
        '
        Me.Label105.AccessibleDescription = Nothing
        Me.Label105.AccessibleName = Nothing
        resources.ApplyResources(Me.Label105, "Label105")
        Me.Label105.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label105.Name = "Label105"
        '
        'Label106
        '
        Me.Label106.AccessibleDescription = Nothing
        Me.Label106.AccessibleName = Nothing
        resources.ApplyResources(Me.Label106, "Label106")
        Me.Label106.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label106.Name = "Label106"
        '
        'Label108
        '
        Me.Label108.AccessibleDescription = Nothing
        Me.Label108.AccessibleName = Nothing
        resources.ApplyResources(Me.Label108, "Label108")
        Me.Label108.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label108.Name = "Label108"
        '
        'Label104
        '
        Me.Label104.AccessibleDescription = Nothing
        Me.Label104.AccessibleName = Nothing
        resources.ApplyResources(Me.Label104, "Label104")
        Me.Label104.BackColor = System.Drawing.Color.Khaki
        Me.Label104.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label104.ForeColor = System.Drawing.Color.Black
        Me.Label104.Name = "Label104"
        '
        'Label103
        '
        Me.Label103.AccessibleDescription = Nothing
        Me.Label103.AccessibleName = Nothing
        resources.ApplyResources(Me.Label103, "Label103")
        Me.Label103.BackColor = System.Drawing.Color.Khaki
        Me.Label103.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label103.ForeColor = System.Drawing.Color.Black
        Me.Label103.Name = "Label103"
        '
        'Label102
        '
        Me.Label102.AccessibleDescription = Nothing
        Me.Label102.AccessibleName = Nothing
        resources.ApplyResources(Me.Label102, "Label102")
        Me.Label102.BackColor = System.Drawing.Color.Khaki
        Me.Label102.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label102.ForeColor = System.Drawing.Color.Black
        Me.Label102.Name = "Label102"
        '
        'GroupBox1
        '
        Me.GroupBox1.AccessibleDescription = Nothing
        Me.GroupBox1.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.BackgroundImage = Nothing
        Me.GroupBox1.Controls.Add(Me.Label65)
        Me.GroupBox1.Controls.Add(Me.Label63)
        Me.GroupBox1.Controls.Add(Me.Label71)
        Me.GroupBox1.Controls.Add(Me.Label48)
        Me.GroupBox1.Controls.Add(Me.Label73)
        Me.GroupBox1.Controls.Add(Me.Label30)
        Me.GroupBox1.Controls.Add(Me.Label59)
        Me.GroupBox1.Controls.Add(Me.Label114)
        Me.GroupBox1.Controls.Add(Me.Label94)
        Me.GroupBox1.Controls.Add(Me.Label113)
        Me.GroupBox1.Controls.Add(Me.Label107)
        Me.GroupBox1.Controls.Add(Me.Label61)
        Me.GroupBox1.Controls.Add(Me.Label110)
        Me.GroupBox1.Controls.Add(Me.Label27)
        Me.GroupBox1.Controls.Add(Me.Label29)
        Me.GroupBox1.Controls.Add(Me.Label123)
        Me.GroupBox1.Controls.Add(Me.Label100)
        Me.GroupBox1.Controls.Add(Me.Label126)
        Me.GroupBox1.Controls.Add(Me.Label127)
        Me.GroupBox1.Controls.Add(Me.Label96)
        Me.GroupBox1.Controls.Add(Me.Label129)
        Me.GroupBox1.Controls.Add(Me.Label135)
        Me.GroupBox1.Controls.Add(Me.Label138)
        Me.GroupBox1.Controls.Add(Me.Label142)
        Me.GroupBox1.Controls.Add(Me.Label144)
        Me.GroupBox1.Controls.Add(Me.Label145)
        Me.GroupBox1.Controls.Add(Me.Label157)
        Me.GroupBox1.Controls.Add(Me.Label159)
        Me.GroupBox1.Controls.Add(Me.Label161)
        Me.GroupBox1.Controls.Add(Me.Label163)
        Me.GroupBox1.Controls.Add(Me.Label165)
        Me.GroupBox1.Controls.Add(Me.Label166)
        Me.GroupBox1.Controls.Add(Me.Label172)
        Me.GroupBox1.Controls.Add(Me.Label60)
        Me.GroupBox1.Controls.Add(Me.Label178)
        Me.GroupBox1.Controls.Add(Me.Label58)
        Me.GroupBox1.Controls.Add(Me.Label180)
        Me.GroupBox1.Controls.Add(Me.Label28)
        Me.GroupBox1.Controls.Add(Me.Label181)
        Me.GroupBox1.Controls.Add(Me.Label182)
        Me.GroupBox1.Controls.Add(Me.Label183)
        Me.GroupBox1.Controls.Add(Me.Label185)
        Me.GroupBox1.Controls.Add(Me.Label187)
        Me.GroupBox1.Controls.Add(Me.Label190)
        Me.GroupBox1.Controls.Add(Me.Label191)
        Me.GroupBox1.Controls.Add(Me.Label194)
        Me.GroupBox1.Controls.Add(Me.Label195)
        Me.GroupBox1.Controls.Add(Me.Label62)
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
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'Label65
        '
        Me.Label65.AccessibleDescription = Nothing
        Me.Label65.AccessibleName = Nothing
        resources.ApplyResources(Me.Label65, "Label65")
        Me.Label65.BackColor = System.Drawing.Color.Khaki
        Me.Label65.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label65.ForeColor = System.Drawing.Color.Black
        Me.Label65.Name = "Label65"
        '
        'Label63
        '
        Me.Label63.AccessibleDescription = Nothing
        Me.Label63.AccessibleName = Nothing
        resources.ApplyResources(Me.Label63, "Label63")
        Me.Label63.BackColor = System.Drawing.Color.Khaki
        Me.Label63.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label63.ForeColor = System.Drawing.Color.Black
        Me.Label63.Name = "Label63"
        '
        'Label71
        '
        Me.Label71.AccessibleDescription = Nothing
        Me.Label71.AccessibleName = Nothing
        resources.ApplyResources(Me.Label71, "Label71")
        Me.Label71.BackColor = System.Drawing.Color.Khaki
        Me.Label71.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label71.ForeColor = System.Drawing.Color.Black
        Me.Label71.Name = "Label71"
        '
        'Label48
        '
        Me.Label48.AccessibleDescription = Nothing
        Me.Label48.AccessibleName = Nothing
        resources.ApplyResources(Me.Label48, "Label48")
        Me.Label48.BackColor = System.Drawing.Color.Khaki
        Me.Label48.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label48.ForeColor = System.Drawing.Color.Black
        Me.Label48.Name = "Label48"
        '
        'Label73
        '
        Me.Label73.AccessibleDescription = Nothing
        Me.Label73.AccessibleName = Nothing
        resources.ApplyResources(Me.Label73, "Label73")
        Me.Label73.BackColor = System.Drawing.Color.Khaki
        Me.Label73.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label73.ForeColor = System.Drawing.Color.Black
        Me.Label73.Name = "Label73"
        '
        'Label30
        '
        Me.Label30.AccessibleDescription = Nothing
        Me.Label30.AccessibleName = Nothing
        resources.ApplyResources(Me.Label30, "Label30")
        Me.Label30.BackColor = System.Drawing.Color.Khaki
        Me.Label30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Name = "Label30"
        '
        'Label59
        '
        Me.Label59.AccessibleDescription = Nothing
        Me.Label59.AccessibleName = Nothing
        resources.ApplyResources(Me.Label59, "Label59")
        Me.Label59.BackColor = System.Drawing.Color.Khaki
        Me.Label59.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label59.ForeColor = System.Drawing.Color.Black
        Me.Label59.Name = "Label59"
        '
        'Label114
        '
        Me.Label114.AccessibleDescription = Nothing
        Me.Label114.AccessibleName = Nothing
        resources.ApplyResources(Me.Label114, "Label114")
        Me.Label114.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label114.Name = "Label114"
        '
        'Label94
        '
        Me.Label94.AccessibleDescription = Nothing
        Me.Label94.AccessibleName = Nothing
        resources.ApplyResources(Me.Label94, "Label94")
        Me.Label94.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label94.Name = "Label94"
        '
        'Label113
        '
        Me.Label113.AccessibleDescription = Nothing
        Me.Label113.AccessibleName = Nothing
        resources.ApplyResources(Me.Label113, "Label113")
        Me.Label113.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label113.Name = "Label113"
        '
        'Label107
        '
        Me.Label107.AccessibleDescription = Nothing
        Me.Label107.AccessibleName = Nothing
        resources.ApplyResources(Me.Label107, "Label107")
        Me.Label107.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label107.Name = "Label107"
        '
        'Label61
        '
        Me.Label61.AccessibleDescription = Nothing
        Me.Label61.AccessibleName = Nothing
        resources.ApplyResources(Me.Label61, "Label61")
        Me.Label61.BackColor = System.Drawing.Color.Khaki
        Me.Label61.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label61.ForeColor = System.Drawing.Color.Black
        Me.Label61.Name = "Label61"
        '
        'Label110
        '
        Me.Label110.AccessibleDescription = Nothing
        Me.Label110.AccessibleName = Nothing
        resources.ApplyResources(Me.Label110, "Label110")
        Me.Label110.BackColor = System.Drawing.Color.Khaki
        Me.Label110.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label110.ForeColor = System.Drawing.Color.Black
        Me.Label110.Name = "Label110"
        '
        'Label27
        '
        Me.Label27.AccessibleDescription = Nothing
        Me.Label27.AccessibleName = Nothing
        resources.ApplyResources(Me.Label27, "Label27")
        Me.Label27.BackColor = System.Drawing.Color.Khaki
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Name = "Label27"
        '
        'Label29
        '
        Me.Label29.AccessibleDescription = Nothing
        Me.Label29.AccessibleName = Nothing
        resources.ApplyResources(Me.Label29, "Label29")
        Me.Label29.BackColor = System.Drawing.Color.Khaki
        Me.Label29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Name = "Label29"
        '
        'Label123
        '
        Me.Label123.AccessibleDescription = Nothing
        Me.Label123.AccessibleName = Nothing
        resources.ApplyResources(Me.Label123, "Label123")
        Me.Label123.BackColor = System.Drawing.Color.Khaki
        Me.Label123.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label123.ForeColor = System.Drawing.Color.Black
        Me.Label123.Name = "Label123"
        '
        'Label100
        '
        Me.Label100.AccessibleDescription = Nothing
        Me.Label100.AccessibleName = Nothing
        resources.ApplyResources(Me.Label100, "Label100")
        Me.Label100.BackColor = System.Drawing.Color.Khaki
        Me.Label100.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label100.ForeColor = System.Drawing.Color.Black
        Me.Label100.Name = "Label100"
        '
        'Label126
        '
        Me.Label126.AccessibleDescription = Nothing
        Me.Label126.AccessibleName = Nothing
        resources.ApplyResources(Me.Label126, "Label126")
        Me.Label126.BackColor = System.Drawing.Color.Khaki
        Me.Label126.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label126.ForeColor = System.Drawing.Color.Black
        Me.Label126.Name = "Label126"
        '
        'Label127
        '
        Me.Label127.AccessibleDescription = Nothing
        Me.Label127.AccessibleName = Nothing
        resources.ApplyResources(Me.Label127, "Label127")
        Me.Label127.BackColor = System.Drawing.Color.Khaki
        Me.Label127.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label127.ForeColor = System.Drawing.Color.Black
        Me.Label127.Name = "Label127"
        '
        'Label96
        '
        Me.Label96.AccessibleDescription = Nothing
        Me.Label96.AccessibleName = Nothing
        resources.ApplyResources(Me.Label96, "Label96")
        Me.Label96.BackColor = System.Drawing.Color.Khaki
        Me.Label96.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label96.ForeColor = System.Drawing.Color.Black
        Me.Label96.Name = "Label96"
        '
        'Label129
        '
        Me.Label129.AccessibleDescription = Nothing
        Me.Label129.AccessibleName = Nothing
        resources.ApplyResources(Me.Label129, "Label129")
        Me.Label129.BackColor = System.Drawing.Color.Khaki
        Me.Label129.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label129.ForeColor = System.Drawing.Color.Black
        Me.Label129.Name = "Label129"
        '
        'Label135
        '
        Me.Label135.AccessibleDescription = Nothing
        Me.Label135.AccessibleName = Nothing
        resources.ApplyResources(Me.Label135, "Label135")
        Me.Label135.BackColor = System.Drawing.Color.Khaki
        Me.Label135.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label135.ForeColor = System.Drawing.Color.Black
        Me.Label135.Name = "Label135"
        '
        'Label138
        '
        Me.Label138.AccessibleDescription = Nothing
        Me.Label138.AccessibleName = Nothing
        resources.ApplyResources(Me.Label138, "Label138")
        Me.Label138.BackColor = System.Drawing.Color.Khaki
        Me.Label138.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label138.ForeColor = System.Drawing.Color.Black
        Me.Label138.Name = "Label138"
        '
        'Label142
        '
        Me.Label142.AccessibleDescription = Nothing
        Me.Label142.AccessibleName = Nothing
        resources.ApplyResources(Me.Label142, "Label142")
        Me.Label142.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label142.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label142.Name = "Label142"
        '
        'Label144
        '
        Me.Label144.AccessibleDescription = Nothing
        Me.Label144.AccessibleName = Nothing
        resources.ApplyResources(Me.Label144, "Label144")
        Me.Label144.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label144.Name = "Label144"
        '
        'Label145
        '
        Me.Label145.AccessibleDescription = Nothing
        Me.Label145.AccessibleName = Nothing
        resources.ApplyResources(Me.Label145, "Label145")
        Me.Label145.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label145.Name = "Label145"
        '
        'Label157
        '
        Me.Label157.AccessibleDescription = Nothing
        Me.Label157.AccessibleName = Nothing
        resources.ApplyResources(Me.Label157, "Label157")
        Me.Label157.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label157.Name = "Label157"
        '
        'Label159
        '
        Me.Label159.AccessibleDescription = Nothing
        Me.Label159.AccessibleName = Nothing
        resources.ApplyResources(Me.Label159, "Label159")
        Me.Label159.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label159.Name = "Label159"
        '
        'Label161
        '
        Me.Label161.AccessibleDescription = Nothing
        Me.Label161.AccessibleName = Nothing
        resources.ApplyResources(Me.Label161, "Label161")
        Me.Label161.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label161.Name = "Label161"
        '
        'Label163
        '
        Me.Label163.AccessibleDescription = Nothing
        Me.Label163.AccessibleName = Nothing
        resources.ApplyResources(Me.Label163, "Label163")
        Me.Label163.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label163.Name = "Label163"
        '
        'Label165
        '
        Me.Label165.AccessibleDescription = Nothing
        Me.Label165.AccessibleName = Nothing
        resources.ApplyResources(Me.Label165, "Label165")
        Me.Label165.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label165.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label165.Name = "Label165"
        '
        'Label166
        '
        Me.Label166.AccessibleDescription = Nothing
        Me.Label166.AccessibleName = Nothing
        resources.ApplyResources(Me.Label166, "Label166")
        Me.Label166.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label166.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label166.Name = "Label166"
        '
        'Label172
        '
        Me.Label172.AccessibleDescription = Nothing
        Me.Label172.AccessibleName = Nothing
        resources.ApplyResources(Me.Label172, "Label172")
        Me.Label172.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label172.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label172.Name = "Label172"
        '
        'Label60
        '
        Me.Label60.AccessibleDescription = Nothing
        Me.Label60.AccessibleName = Nothing
        resources.ApplyResources(Me.Label60, "Label60")
        Me.Label60.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label60.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label60.Name = "Label60"
        '
        'Label178
        '
        Me.Label178.AccessibleDescription = Nothing
        Me.Label178.AccessibleName = Nothing
        resources.ApplyResources(Me.Label178, "Label178")
        Me.Label178.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label178.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label178.Name = "Label178"
        '
        'Label58
        '
        Me.Label58.AccessibleDescription = Nothing
        Me.Label58.AccessibleName = Nothing
        resources.ApplyResources(Me.Label58, "Label58")
        Me.Label58.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label58.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label58.Name = "Label58"
        '
        'Label180
        '
        Me.Label180.AccessibleDescription = Nothing
        Me.Label180.AccessibleName = Nothing
        resources.ApplyResources(Me.Label180, "Label180")
        Me.Label180.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label180.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label180.Name = "Label180"
        '
        'Label28
        '
        Me.Label28.AccessibleDescription = Nothing
        Me.Label28.AccessibleName = Nothing
        resources.ApplyResources(Me.Label28, "Label28")
        Me.Label28.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label28.Name = "Label28"
        '
        'Label181
        '
        Me.Label181.AccessibleDescription = Nothing
        Me.Label181.AccessibleName = Nothing
        resources.ApplyResources(Me.Label181, "Label181")
        Me.Label181.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label181.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label181.Name = "Label181"
        '
        'Label182
        '
        Me.Label182.AccessibleDescription = Nothing
        Me.Label182.AccessibleName = Nothing
        resources.ApplyResources(Me.Label182, "Label182")
        Me.Label182.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label182.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label182.Name = "Label182"
        '
        'Label183
        '
        Me.Label183.AccessibleDescription = Nothing
        Me.Label183.AccessibleName = Nothing
        resources.ApplyResources(Me.Label183, "Label183")
        Me.Label183.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label183.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label183.Name = "Label183"
        '
        'Label185
        '
        Me.Label185.AccessibleDescription = Nothing
        Me.Label185.AccessibleName = Nothing
        resources.ApplyResources(Me.Label185, "Label185")
        Me.Label185.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label185.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label185.Name = "Label185"
        '
        'Label187
        '
        Me.Label187.AccessibleDescription = Nothing
        Me.Label187.AccessibleName = Nothing
        resources.ApplyResources(Me.Label187, "Label187")
        Me.Label187.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label187.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label187.Name = "Label187"
        '
        'Label190
        '
        Me.Label190.AccessibleDescription = Nothing
        Me.Label190.AccessibleName = Nothing
        resources.ApplyResources(Me.Label190, "Label190")
        Me.Label190.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label190.Name = "Label190"
        '
        'Label191
        '
        Me.Label191.AccessibleDescription = Nothing
        Me.Label191.AccessibleName = Nothing
        resources.ApplyResources(Me.Label191, "Label191")
        Me.Label191.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label191.Name = "Label191"
        '
        'Label194
        '
        Me.Label194.AccessibleDescription = Nothing
        Me.Label194.AccessibleName = Nothing
        resources.ApplyResources(Me.Label194, "Label194")
        Me.Label194.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label194.Name = "Label194"
        '
        'Label195
        '
        Me.Label195.AccessibleDescription = Nothing
        Me.Label195.AccessibleName = Nothing
        resources.ApplyResources(Me.Label195, "Label195")
        Me.Label195.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label195.Name = "Label195"
        '
        'Label62
        '
        Me.Label62.AccessibleDescription = Nothing
        Me.Label62.AccessibleName = Nothing
        resources.ApplyResources(Me.Label62, "Label62")
        Me.Label62.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label62.Name = "Label62"
        '
        'Label198
        '
        Me.Label198.AccessibleDescription = Nothing
        Me.Label198.AccessibleName = Nothing
        resources.ApplyResources(Me.Label198, "Label198")
        Me.Label198.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label198.Name = "Label198"
        '
        'Label200
        '
        Me.Label200.AccessibleDescription = Nothing
        Me.Label200.AccessibleName = Nothing
        resources.ApplyResources(Me.Label200, "Label200")
        Me.Label200.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label200.Name = "Label200"
        '
        'Label202
        '
        Me.Label202.AccessibleDescription = Nothing
        Me.Label202.AccessibleName = Nothing
        resources.ApplyResources(Me.Label202, "Label202")
        Me.Label202.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label202.Name = "Label202"
        '
        'Label206
        '
        Me.Label206.AccessibleDescription = Nothing
        Me.Label206.AccessibleName = Nothing
        resources.ApplyResources(Me.Label206, "Label206")
        Me.Label206.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label206.Name = "Label206"
        '
        'Label210
        '
        Me.Label210.AccessibleDescription = Nothing
        Me.Label210.AccessibleName = Nothing
        resources.ApplyResources(Me.Label210, "Label210")
        Me.Label210.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label210.Name = "Label210"
        '
        'Label215
        '
        Me.Label215.AccessibleDescription = Nothing
        Me.Label215.AccessibleName = Nothing
        resources.ApplyResources(Me.Label215, "Label215")
        Me.Label215.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label215.Name = "Label215"
        '
        'Label219
        '
        Me.Label219.AccessibleDescription = Nothing
        Me.Label219.AccessibleName = Nothing
        resources.ApplyResources(Me.Label219, "Label219")
        Me.Label219.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label219.Name = "Label219"
        '
        'Label221
        '
        Me.Label221.AccessibleDescription = Nothing
        Me.Label221.AccessibleName = Nothing
        resources.ApplyResources(Me.Label221, "Label221")
        Me.Label221.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label221.Name = "Label221"
        '
        'Label222
        '
        Me.Label222.AccessibleDescription = Nothing
        Me.Label222.AccessibleName = Nothing
        resources.ApplyResources(Me.Label222, "Label222")
        Me.Label222.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label222.Name = "Label222"
        '
        'Label223
        '
        Me.Label223.AccessibleDescription = Nothing
        Me.Label223.AccessibleName = Nothing
        resources.ApplyResources(Me.Label223, "Label223")
        Me.Label223.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label223.Name = "Label223"
        '
        'GroupBox3
        '
        Me.GroupBox3.AccessibleDescription = Nothing
        Me.GroupBox3.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.BackgroundImage = Nothing
        Me.GroupBox3.Controls.Add(Me.Label101)
        Me.GroupBox3.Controls.Add(Me.Label93)
        Me.GroupBox3.Controls.Add(Me.Label67)
        Me.GroupBox3.Controls.Add(Me.Label85)
        Me.GroupBox3.Controls.Add(Me.Label84)
        Me.GroupBox3.Controls.Add(Me.Label92)
        Me.GroupBox3.Controls.Add(Me.Label83)
        Me.GroupBox3.Controls.Add(Me.Label82)
        Me.GroupBox3.Controls.Add(Me.Label54)
        Me.GroupBox3.Controls.Add(Me.Label97)
        Me.GroupBox3.Controls.Add(Me.Label90)
        Me.GroupBox3.Controls.Add(Me.Label155)
        Me.GroupBox3.Controls.Add(Me.Label89)
        Me.GroupBox3.Controls.Add(Me.Label160)
        Me.GroupBox3.Controls.Add(Me.Label153)
        Me.GroupBox3.Controls.Add(Me.Label22)
        Me.GroupBox3.Controls.Add(Me.Label87)
        Me.GroupBox3.Controls.Add(Me.Label99)
        Me.GroupBox3.Controls.Add(Me.Label162)
        Me.GroupBox3.Controls.Add(Me.Label95)
        Me.GroupBox3.Controls.Add(Me.Label47)
        Me.GroupBox3.Controls.Add(Me.Label86)
        Me.GroupBox3.Controls.Add(Me.Label151)
        Me.GroupBox3.Controls.Add(Me.Label158)
        Me.GroupBox3.Controls.Add(Me.Label175)
        Me.GroupBox3.Controls.Add(Me.Label167)
        Me.GroupBox3.Controls.Add(Me.Label149)
        Me.GroupBox3.Controls.Add(Me.Label173)
        Me.GroupBox3.Controls.Add(Me.Label147)
        Me.GroupBox3.Controls.Add(Me.Label88)
        Me.GroupBox3.Controls.Add(Me.Label179)
        Me.GroupBox3.Controls.Add(Me.label39)
        Me.GroupBox3.Controls.Add(Me.Label169)
        Me.GroupBox3.Controls.Add(Me.Label177)
        Me.GroupBox3.Controls.Add(Me.Label75)
        Me.GroupBox3.Controls.Add(Me.Label171)
        Me.GroupBox3.Controls.Add(Me.Label164)
        Me.GroupBox3.Controls.Add(Me.label38)
        Me.GroupBox3.Controls.Add(Me.label40)
        Me.GroupBox3.Controls.Add(Me.label41)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.Label77)
        Me.GroupBox3.Controls.Add(Me.Label56)
        Me.GroupBox3.Controls.Add(Me.Label42)
        Me.GroupBox3.Controls.Add(Me.Label51)
        Me.GroupBox3.Controls.Add(Me.Label43)
        Me.GroupBox3.Controls.Add(Me.Label21)
        Me.GroupBox3.Controls.Add(Me.Lbl_Val5)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.Label98)
        Me.GroupBox3.Controls.Add(Me.Label70)
        Me.GroupBox3.Controls.Add(Me.Label55)
        Me.GroupBox3.Controls.Add(Me.Label31)
        Me.GroupBox3.Controls.Add(Me.Label49)
        Me.GroupBox3.Controls.Add(Me.Label26)
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Controls.Add(Me.Label19)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.label37)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.label36)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.label35)
        Me.GroupBox3.Controls.Add(Me.Label69)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.Lbl_Txt6)
        Me.GroupBox3.Controls.Add(Me.Label91)
        Me.GroupBox3.Controls.Add(Me.Label68)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.Label78)
        Me.GroupBox3.Controls.Add(Me.Label66)
        Me.GroupBox3.Controls.Add(Me.Lbl_Txt5)
        Me.GroupBox3.Controls.Add(Me.Label53)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.Lbl_Txt4)
        Me.GroupBox3.Controls.Add(Me.Label46)
        Me.GroupBox3.Controls.Add(Me.Label76)
        Me.GroupBox3.Controls.Add(Me.Label64)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.Label52)
        Me.GroupBox3.Controls.Add(Me.Label25)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.Label18)
        Me.GroupBox3.Controls.Add(Me.Label74)
        Me.GroupBox3.Controls.Add(Me.Label57)
        Me.GroupBox3.Controls.Add(Me.Label45)
        Me.GroupBox3.Controls.Add(Me.Label50)
        Me.GroupBox3.Controls.Add(Me.Lbl_Txt1)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.Label24)
        Me.GroupBox3.Controls.Add(Me.Label44)
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.Controls.Add(Me.Lbl_Txt2)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.Lbl_Txt3)
        Me.GroupBox3.Controls.Add(Me.Label81)
        Me.GroupBox3.Controls.Add(Me.label32)
        Me.GroupBox3.Controls.Add(Me.Label80)
        Me.GroupBox3.Controls.Add(Me.label33)
        Me.GroupBox3.Controls.Add(Me.Label79)
        Me.GroupBox3.Controls.Add(Me.label34)
        Me.GroupBox3.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        '
        'Label101
        '
        Me.Label101.AccessibleDescription = Nothing
        Me.Label101.AccessibleName = Nothing
        resources.ApplyResources(Me.Label101, "Label101")
        Me.Label101.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label101.Name = "Label101"
        '
        'Label93
        '
        Me.Label93.AccessibleDescription = Nothing
        Me.Label93.AccessibleName = Nothing
        resources.ApplyResources(Me.Label93, "Label93")
        Me.Label93.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label93.Name = "Label93"
        '
        'Label67
        '
        Me.Label67.AccessibleDescription = Nothing
        Me.Label67.AccessibleName = Nothing
        resources.ApplyResources(Me.Label67, "Label67")
        Me.Label67.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label67.Name = "Label67"
        '
        'Label85
        '
        Me.Label85.AccessibleDescription = Nothing
        Me.Label85.AccessibleName = Nothing
        resources.ApplyResources(Me.Label85, "Label85")
        Me.Label85.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label85.Name = "Label85"
        '
        'Label84
        '
        Me.Label84.AccessibleDescription = Nothing
        Me.Label84.AccessibleName = Nothing
        resources.ApplyResources(Me.Label84, "Label84")
        Me.Label84.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label84.Name = "Label84"
        '
        'Label92
        '
        Me.Label92.AccessibleDescription = Nothing
        Me.Label92.AccessibleName = Nothing
        resources.ApplyResources(Me.Label92, "Label92")
        Me.Label92.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label92.Name = "Label92"
        '
        'Label83
        '
        Me.Label83.AccessibleDescription = Nothing
        Me.Label83.AccessibleName = Nothing
        resources.ApplyResources(Me.Label83, "Label83")
        Me.Label83.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label83.Name = "Label83"
        '
        'Label82
        '
        Me.Label82.AccessibleDescription = Nothing
        Me.Label82.AccessibleName = Nothing
        resources.ApplyResources(Me.Label82, "Label82")
        Me.Label82.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label82.Name = "Label82"
        '
        'Label54
        '
        Me.Label54.AccessibleDescription = Nothing
        Me.Label54.AccessibleName = Nothing
        resources.ApplyResources(Me.Label54, "Label54")
        Me.Label54.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label54.Name = "Label54"
        '
        'Label97
        '
        Me.Label97.AccessibleDescription = Nothing
        Me.Label97.AccessibleName = Nothing
        resources.ApplyResources(Me.Label97, "Label97")
        Me.Label97.BackColor = System.Drawing.Color.Khaki
        Me.Label97.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label97.ForeColor = System.Drawing.Color.Black
        Me.Label97.Name = "Label97"
        '
        'Label90
        '
        Me.Label90.AccessibleDescription = Nothing
        Me.Label90.AccessibleName = Nothing
        resources.ApplyResources(Me.Label90, "Label90")
        Me.Label90.BackColor = System.Drawing.Color.Khaki
        Me.Label90.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label90.ForeColor = System.Drawing.Color.Black
        Me.Label90.Name = "Label90"
        '
        'Label155
        '
        Me.Label155.AccessibleDescription = Nothing
        Me.Label155.AccessibleName = Nothing
        resources.ApplyResources(Me.Label155, "Label155")
        Me.Label155.BackColor = System.Drawing.Color.Khaki
        Me.Label155.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label155.ForeColor = System.Drawing.Color.Black
        Me.Label155.Name = "Label155"
        '
        'Label89
        '
        Me.Label89.AccessibleDescription = Nothing
        Me.Label89.AccessibleName = Nothing
        resources.ApplyResources(Me.Label89, "Label89")
        Me.Label89.BackColor = System.Drawing.Color.Khaki
        Me.Label89.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label89.ForeColor = System.Drawing.Color.Black
        Me.Label89.Name = "Label89"
        '
        'Label160
        '
        Me.Label160.AccessibleDescription = Nothing
        Me.Label160.AccessibleName = Nothing
        resources.ApplyResources(Me.Label160, "Label160")
        Me.Label160.BackColor = System.Drawing.Color.Khaki
        Me.Label160.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label160.ForeColor = System.Drawing.Color.Black
        Me.Label160.Name = "Label160"
        '
        'Label153
        '
        Me.Label153.AccessibleDescription = Nothing
        Me.Label153.AccessibleName = Nothing
        resources.ApplyResources(Me.Label153, "Label153")
        Me.Label153.BackColor = System.Drawing.Color.Khaki
        Me.Label153.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label153.ForeColor = System.Drawing.Color.Black
        Me.Label153.Name = "Label153"
        '
        'Label22
        '
        Me.Label22.AccessibleDescription = Nothing
        Me.Label22.AccessibleName = Nothing
        resources.ApplyResources(Me.Label22, "Label22")
        Me.Label22.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label22.Name = "Label22"
        '
        'Label87
        '
        Me.Label87.AccessibleDescription = Nothing
        Me.Label87.AccessibleName = Nothing
        resources.ApplyResources(Me.Label87, "Label87")
        Me.Label87.BackColor = System.Drawing.Color.Khaki
        Me.Label87.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label87.ForeColor = System.Drawing.Color.Black
        Me.Label87.Name = "Label87"
        '
        'Label99
        '
        Me.Label99.AccessibleDescription = Nothing
        Me.Label99.AccessibleName = Nothing
        resources.ApplyResources(Me.Label99, "Label99")
        Me.Label99.BackColor = System.Drawing.Color.Khaki
        Me.Label99.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label99.ForeColor = System.Drawing.Color.Black
        Me.Label99.Name = "Label99"
        '
        'Label162
        '
        Me.Label162.AccessibleDescription = Nothing
        Me.Label162.AccessibleName = Nothing
        resources.ApplyResources(Me.Label162, "Label162")
        Me.Label162.BackColor = System.Drawing.Color.Khaki
        Me.Label162.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label162.ForeColor = System.Drawing.Color.Black
        Me.Label162.Name = "Label162"
        '
        'Label95
        '
        Me.Label95.AccessibleDescription = Nothing
        Me.Label95.AccessibleName = Nothing
        resources.ApplyResources(Me.Label95, "Label95")
        Me.Label95.BackColor = System.Drawing.Color.Khaki
        Me.Label95.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label95.ForeColor = System.Drawing.Color.Black
        Me.Label95.Name = "Label95"
        '
        'Label47
        '
        Me.Label47.AccessibleDescription = Nothing
        Me.Label47.AccessibleName = Nothing
        resources.ApplyResources(Me.Label47, "Label47")
        Me.Label47.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label47.Name = "Label47"
        '
        'Label86
        '
        Me.Label86.AccessibleDescription = Nothing
        Me.Label86.AccessibleName = Nothing
        resources.ApplyResources(Me.Label86, "Label86")
        Me.Label86.BackColor = System.Drawing.Color.Khaki
        Me.Label86.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label86.ForeColor = System.Drawing.Color.Black
        Me.Label86.Name = "Label86"
        '
        'Label151
        '
        Me.Label151.AccessibleDescription = Nothing
        Me.Label151.AccessibleName = Nothing
        resources.ApplyResources(Me.Label151, "Label151")
        Me.Label151.BackColor = System.Drawing.Color.Khaki
        Me.Label151.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label151.ForeColor = System.Drawing.Color.Black
        Me.Label151.Name = "Label151"
        '
        'Label158
        '
        Me.Label158.AccessibleDescription = Nothing
        Me.Label158.AccessibleName = Nothing
        resources.ApplyResources(Me.Label158, "Label158")
        Me.Label158.BackColor = System.Drawing.Color.Khaki
        Me.Label158.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label158.ForeColor = System.Drawing.Color.Black
        Me.Label158.Name = "Label158"
        '
        'Label175
        '
        Me.Label175.AccessibleDescription = Nothing
        Me.Label175.AccessibleName = Nothing
        resources.ApplyResources(Me.Label175, "Label175")
        Me.Label175.BackColor = System.Drawing.Color.Khaki
        Me.Label175.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label175.ForeColor = System.Drawing.Color.Black
        Me.Label175.Name = "Label175"
        '
        'Label167
        '
        Me.Label167.AccessibleDescription = Nothing
        Me.Label167.AccessibleName = Nothing
        resources.ApplyResources(Me.Label167, "Label167")
        Me.Label167.BackColor = System.Drawing.Color.Khaki
        Me.Label167.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label167.ForeColor = System.Drawing.Color.Black
        Me.Label167.Name = "Label167"
        '
        'Label149
        '
        Me.Label149.AccessibleDescription = Nothing
        Me.Label149.AccessibleName = Nothing
        resources.ApplyResources(Me.Label149, "Label149")
        Me.Label149.BackColor = System.Drawing.Color.Khaki
        Me.Label149.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label149.ForeColor = System.Drawing.Color.Black
        Me.Label149.Name = "Label149"
        '
        'Label173
        '
        Me.Label173.AccessibleDescription = Nothing
        Me.Label173.AccessibleName = Nothing
        resources.ApplyResources(Me.Label173, "Label173")
        Me.Label173.BackColor = System.Drawing.Color.Khaki
        Me.Label173.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label173.ForeColor = System.Drawing.Color.Black
        Me.Label173.Name = "Label173"
        '
        'Label147
        '
        Me.Label147.AccessibleDescription = Nothing
        Me.Label147.AccessibleName = Nothing
        resources.ApplyResources(Me.Label147, "Label147")
        Me.Label147.BackColor = System.Drawing.Color.Khaki
        Me.Label147.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label147.ForeColor = System.Drawing.Color.Black
        Me.Label147.Name = "Label147"
        '
        'Label88
        '
        Me.Label88.AccessibleDescription = Nothing
        Me.Label88.AccessibleName = Nothing
        resources.ApplyResources(Me.Label88, "Label88")
        Me.Label88.BackColor = System.Drawing.Color.Khaki
        Me.Label88.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label88.ForeColor = System.Drawing.Color.Black
        Me.Label88.Name = "Label88"
        '
        'Label179
        '
        Me.Label179.AccessibleDescription = Nothing
        Me.Label179.AccessibleName = Nothing
        resources.ApplyResources(Me.Label179, "Label179")
        Me.Label179.BackColor = System.Drawing.Color.Khaki
        Me.Label179.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label179.ForeColor = System.Drawing.Color.Black
        Me.Label179.Name = "Label179"
        '
        'label39
        '
        Me.label39.AccessibleDescription = Nothing
        Me.label39.AccessibleName = Nothing
        resources.ApplyResources(Me.label39, "label39")
        Me.label39.BackColor = System.Drawing.Color.Khaki
        Me.label39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label39.ForeColor = System.Drawing.Color.Black
        Me.label39.Name = "label39"
        '
        'Label169
        '
        Me.Label169.AccessibleDescription = Nothing
        Me.Label169.AccessibleName = Nothing
        resources.ApplyResources(Me.Label169, "Label169")
        Me.Label169.BackColor = System.Drawing.Color.Khaki
        Me.Label169.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label169.ForeColor = System.Drawing.Color.Black
        Me.Label169.Name = "Label169"
        '
        'Label177
        '
        Me.Label177.AccessibleDescription = Nothing
        Me.Label177.AccessibleName = Nothing
        resources.ApplyResources(Me.Label177, "Label177")
        Me.Label177.BackColor = System.Drawing.Color.Khaki
        Me.Label177.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label177.ForeColor = System.Drawing.Color.Black
        Me.Label177.Name = "Label177"
        '
        'Label75
        '
        Me.Label75.AccessibleDescription = Nothing
        Me.Label75.AccessibleName = Nothing
        resources.ApplyResources(Me.Label75, "Label75")
        Me.Label75.BackColor = System.Drawing.Color.Khaki
        Me.Label75.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label75.ForeColor = System.Drawing.Color.Black
        Me.Label75.Name = "Label75"
        '
        'Label171
        '
        Me.Label171.AccessibleDescription = Nothing
        Me.Label171.AccessibleName = Nothing
        resources.ApplyResources(Me.Label171, "Label171")
        Me.Label171.BackColor = System.Drawing.Color.Khaki
        Me.Label171.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label171.ForeColor = System.Drawing.Color.Black
        Me.Label171.Name = "Label171"
        '
        'Label164
        '
        Me.Label164.AccessibleDescription = Nothing
        Me.Label164.AccessibleName = Nothing
        resources.ApplyResources(Me.Label164, "Label164")
        Me.Label164.BackColor = System.Drawing.Color.Khaki
        Me.Label164.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label164.ForeColor = System.Drawing.Color.Black
        Me.Label164.Name = "Label164"
        '
        'label38
        '
        Me.label38.AccessibleDescription = Nothing
        Me.label38.AccessibleName = Nothing
        resources.ApplyResources(Me.label38, "label38")
        Me.label38.BackColor = System.Drawing.Color.Khaki
        Me.label38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label38.ForeColor = System.Drawing.Color.Black
        Me.label38.Name = "label38"
        '
        'label40
        '
        Me.label40.AccessibleDescription = Nothing
        Me.label40.AccessibleName = Nothing
        resources.ApplyResources(Me.label40, "label40")
        Me.label40.BackColor = System.Drawing.Color.Khaki
        Me.label40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label40.ForeColor = System.Drawing.Color.Black
        Me.label40.Name = "label40"
        '
        'label41
        '
        Me.label41.AccessibleDescription = Nothing
        Me.label41.AccessibleName = Nothing
        resources.ApplyResources(Me.label41, "label41")
        Me.label41.BackColor = System.Drawing.Color.Khaki
        Me.label41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label41.ForeColor = System.Drawing.Color.Black
        Me.label41.Name = "label41"
        '
        'Label8
        '
        Me.Label8.AccessibleDescription = Nothing
        Me.Label8.AccessibleName = Nothing
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Name = "Label8"
        '
        'Label77
        '
        Me.Label77.AccessibleDescription = Nothing
        Me.Label77.AccessibleName = Nothing
        resources.ApplyResources(Me.Label77, "Label77")
        Me.Label77.BackColor = System.Drawing.Color.Khaki
        Me.Label77.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label77.ForeColor = System.Drawing.Color.Black
        Me.Label77.Name = "Label77"
        '
        'Label56
        '
        Me.Label56.AccessibleDescription = Nothing
        Me.Label56.AccessibleName = Nothing
        resources.ApplyResources(Me.Label56, "Label56")
        Me.Label56.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label56.Name = "Label56"
        '
        'Label42
        '
        Me.Label42.AccessibleDescription = Nothing
        Me.Label42.AccessibleName = Nothing
        resources.ApplyResources(Me.Label42, "Label42")
        Me.Label42.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label42.Name = "Label42"
        '
        'Label51
        '
        Me.Label51.AccessibleDescription = Nothing
        Me.Label51.AccessibleName = Nothing
        resources.ApplyResources(Me.Label51, "Label51")
        Me.Label51.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label51.Name = "Label51"
        '
        'Label43
        '
        Me.Label43.AccessibleDescription = Nothing
        Me.Label43.AccessibleName = Nothing
        resources.ApplyResources(Me.Label43, "Label43")
        Me.Label43.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label43.Name = "Label43"
        '
        'Label21
        '
        Me.Label21.AccessibleDescription = Nothing
        Me.Label21.AccessibleName = Nothing
        resources.ApplyResources(Me.Label21, "Label21")
        Me.Label21.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label21.Name = "Label21"
        '
        'Lbl_Val5
        '
        Me.Lbl_Val5.AccessibleDescription = Nothing
        Me.Lbl_Val5.AccessibleName = Nothing
        resources.ApplyResources(Me.Lbl_Val5, "Lbl_Val5")
        Me.Lbl_Val5.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Lbl_Val5.Name = "Lbl_Val5"
        '
        'Label3
        '
        Me.Label3.AccessibleDescription = Nothing
        Me.Label3.AccessibleName = Nothing
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Name = "Label3"
        '
        'Label2
        '
        Me.Label2.AccessibleDescription = Nothing
        Me.Label2.AccessibleName = Nothing
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Name = "Label2"
        '
        'Label98
        '
        Me.Label98.AccessibleDescription = Nothing
        Me.Label98.AccessibleName = Nothing
        resources.ApplyResources(Me.Label98, "Label98")
        Me.Label98.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label98.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label98.Name = "Label98"
        '
        'Label70
        '
        Me.Label70.AccessibleDescription = Nothing
        Me.Label70.AccessibleName = Nothing
        resources.ApplyResources(Me.Label70, "Label70")
        Me.Label70.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label70.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label70.Name = "Label70"
        '
        'Label55
        '
        Me.Label55.AccessibleDescription = Nothing
        Me.Label55.AccessibleName = Nothing
        resources.ApplyResources(Me.Label55, "Label55")
        Me.Label55.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label55.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label55.Name = "Label55"
        '
        'Label31
        '
        Me.Label31.AccessibleDescription = Nothing
        Me.Label31.AccessibleName = Nothing
        resources.ApplyResources(Me.Label31, "Label31")
        Me.Label31.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label31.Name = "Label31"
        '
        'Label49
        '
        Me.Label49.AccessibleDescription = Nothing
        Me.Label49.AccessibleName = Nothing
        resources.ApplyResources(Me.Label49, "Label49")
        Me.Label49.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label49.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label49.Name = "Label49"
        '
        'Label26
        '
        Me.Label26.AccessibleDescription = Nothing
        Me.Label26.AccessibleName = Nothing
        resources.ApplyResources(Me.Label26, "Label26")
        Me.Label26.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label26.Name = "Label26"
        '
        'Label20
        '
        Me.Label20.AccessibleDescription = Nothing
        Me.Label20.AccessibleName = Nothing
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Label20.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Name = "Label20"
        '
        'Label19
        '
        Me.Label19.AccessibleDescription = Nothing
        Me.Label19.AccessibleName = Nothing
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Name = "Label19"
        '
        'Label13
        '
        Me.Label13.AccessibleDescription = Nothing
        Me.Label13.AccessibleName = Nothing
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Name = "Label13"
        '
        'Label9
        '
        Me.Label9.AccessibleDescription = Nothing
        Me.Label9.AccessibleName = Nothing
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Name = "Label9"
        '
        'label37
        '
        Me.label37.AccessibleDescription = Nothing
        Me.label37.AccessibleName = Nothing
        resources.ApplyResources(Me.label37, "label37")
        Me.label37.BackColor = System.Drawing.Color.Khaki
        Me.label37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label37.ForeColor = System.Drawing.Color.Black
        Me.label37.Name = "label37"
        '
        'Label5
        '
        Me.Label5.AccessibleDescription = Nothing
        Me.Label5.AccessibleName = Nothing
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Name = "Label5"
        '
        'label36
        '
        Me.label36.AccessibleDescription = Nothing
        Me.label36.AccessibleName = Nothing
        resources.ApplyResources(Me.label36, "label36")
        Me.label36.BackColor = System.Drawing.Color.Khaki
        Me.label36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label36.ForeColor = System.Drawing.Color.Black
        Me.label36.Name = "label36"
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = Nothing
        Me.Label1.AccessibleName = Nothing
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Name = "Label1"
        '
        'label35
        '
        Me.label35.AccessibleDescription = Nothing
        Me.label35.AccessibleName = Nothing
        resources.ApplyResources(Me.label35, "label35")
        Me.label35.BackColor = System.Drawing.Color.Khaki
        Me.label35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label35.ForeColor = System.Drawing.Color.Black
        Me.label35.Name = "label35"
        '
        'Label69
        '
        Me.Label69.AccessibleDescription = Nothing
        Me.Label69.AccessibleName = Nothing
        resources.ApplyResources(Me.Label69, "Label69")
        Me.Label69.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label69.Name = "Label69"
        '
        'Label12
        '
        Me.Label12.AccessibleDescription = Nothing
        Me.Label12.AccessibleName = Nothing
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label12.Name = "Label12"
        '
        'Lbl_Txt6
        '
        Me.Lbl_Txt6.AccessibleDescription = Nothing
        Me.Lbl_Txt6.AccessibleName = Nothing
        resources.ApplyResources(Me.Lbl_Txt6, "Lbl_Txt6")
        Me.Lbl_Txt6.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Lbl_Txt6.Name = "Lbl_Txt6"
        '
        'Label91
        '
        Me.Label91.AccessibleDescription = Nothing
        Me.Label91.AccessibleName = Nothing
        resources.ApplyResources(Me.Label91, "Label91")
        Me.Label91.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label91.Name = "Label91"
        '
        'Label68
        '
        Me.Label68.AccessibleDescription = Nothing
        Me.Label68.AccessibleName = Nothing
        resources.ApplyResources(Me.Label68, "Label68")
        Me.Label68.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label68.Name = "Label68"
        '
        'Label15
        '
        Me.Label15.AccessibleDescription = Nothing
        Me.Label15.AccessibleName = Nothing
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label15.Name = "Label15"
        '
        'Label11
        '
        Me.Label11.AccessibleDescription = Nothing
        Me.Label11.AccessibleName = Nothing
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label11.Name = "Label11"
        '
        'Label78
        '
        Me.Label78.AccessibleDescription = Nothing
        Me.Label78.AccessibleName = Nothing
        resources.ApplyResources(Me.Label78, "Label78")
        Me.Label78.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label78.Name = "Label78"
        '
        'Label66
        '
        Me.Label66.AccessibleDescription = Nothing
        Me.Label66.AccessibleName = Nothing
        resources.ApplyResources(Me.Label66, "Label66")
        Me.Label66.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label66.Name = "Label66"
        '
        'Lbl_Txt5
        '
        Me.Lbl_Txt5.AccessibleDescription = Nothing
        Me.Lbl_Txt5.AccessibleName = Nothing
        resources.ApplyResources(Me.Lbl_Txt5, "Lbl_Txt5")
        Me.Lbl_Txt5.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Lbl_Txt5.Name = "Lbl_Txt5"
        '
        'Label53
        '
        Me.Label53.AccessibleDescription = Nothing
        Me.Label53.AccessibleName = Nothing
        resources.ApplyResources(Me.Label53, "Label53")
        Me.Label53.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label53.Name = "Label53"
        '
        'Label7
        '
        Me.Label7.AccessibleDescription = Nothing
        Me.Label7.AccessibleName = Nothing
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label7.Name = "Label7"
        '
        'Label14
        '
        Me.Label14.AccessibleDescription = Nothing
        Me.Label14.AccessibleName = Nothing
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label14.Name = "Label14"
        '
        'Lbl_Txt4
        '
        Me.Lbl_Txt4.AccessibleDescription = Nothing
        Me.Lbl_Txt4.AccessibleName = Nothing
        resources.ApplyResources(Me.Lbl_Txt4, "Lbl_Txt4")
        Me.Lbl_Txt4.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Lbl_Txt4.Name = "Lbl_Txt4"
        '
        'Label46
        '
        Me.Label46.AccessibleDescription = Nothing
        Me.Label46.AccessibleName = Nothing
        resources.ApplyResources(Me.Label46, "Label46")
        Me.Label46.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label46.Name = "Label46"
        '
        'Label76
        '
        Me.Label76.AccessibleDescription = Nothing
        Me.Label76.AccessibleName = Nothing
        resources.ApplyResources(Me.Label76, "Label76")
        Me.Label76.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label76.Name = "Label76"
        '
        'Label64
        '
        Me.Label64.AccessibleDescription = Nothing
        Me.Label64.AccessibleName = Nothing
        resources.ApplyResources(Me.Label64, "Label64")
        Me.Label64.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label64.Name = "Label64"
        '
        'Label6
        '
        Me.Label6.AccessibleDescription = Nothing
        Me.Label6.AccessibleName = Nothing
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label6.Name = "Label6"
        '
        'Label52
        '
        Me.Label52.AccessibleDescription = Nothing
        Me.Label52.AccessibleName = Nothing
        resources.ApplyResources(Me.Label52, "Label52")
        Me.Label52.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label52.Name = "Label52"
        '
        'Label25
        '
        Me.Label25.AccessibleDescription = Nothing
        Me.Label25.AccessibleName = Nothing
        resources.ApplyResources(Me.Label25, "Label25")
        Me.Label25.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label25.Name = "Label25"
        '
        'Label10
        '
        Me.Label10.AccessibleDescription = Nothing
        Me.Label10.AccessibleName = Nothing
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label10.Name = "Label10"
        '
        'Label18
        '
        Me.Label18.AccessibleDescription = Nothing
        Me.Label18.AccessibleName = Nothing
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label18.Name = "Label18"
        '
        'Label74
        '
        Me.Label74.AccessibleDescription = Nothing
        Me.Label74.AccessibleName = Nothing
        resources.ApplyResources(Me.Label74, "Label74")
        Me.Label74.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label74.Name = "Label74"
        '
        'Label57
        '
        Me.Label57.AccessibleDescription = Nothing
        Me.Label57.AccessibleName = Nothing
        resources.ApplyResources(Me.Label57, "Label57")
        Me.Label57.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label57.Name = "Label57"
        '
        'Label45
        '
        Me.Label45.AccessibleDescription = Nothing
        Me.Label45.AccessibleName = Nothing
        resources.ApplyResources(Me.Label45, "Label45")
        Me.Label45.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label45.Name = "Label45"
        '
        'Label50
        '
        Me.Label50.AccessibleDescription = Nothing
        Me.Label50.AccessibleName = Nothing
        resources.ApplyResources(Me.Label50, "Label50")
        Me.Label50.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label50.Name = "Label50"
        '
        'Lbl_Txt1
        '
        Me.Lbl_Txt1.AccessibleDescription = Nothing
        Me.Lbl_Txt1.AccessibleName = Nothing
        resources.ApplyResources(Me.Lbl_Txt1, "Lbl_Txt1")
        Me.Lbl_Txt1.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Lbl_Txt1.Name = "Lbl_Txt1"
        '
        'Label4
        '
        Me.Label4.AccessibleDescription = Nothing
        Me.Label4.AccessibleName = Nothing
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label4.Name = "Label4"
        '
        'Label24
        '
        Me.Label24.AccessibleDescription = Nothing
        Me.Label24.AccessibleName = Nothing
        resources.ApplyResources(Me.Label24, "Label24")
        Me.Label24.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label24.Name = "Label24"
        '
        'Label44
        '
        Me.Label44.AccessibleDescription = Nothing
        Me.Label44.AccessibleName = Nothing
        resources.ApplyResources(Me.Label44, "Label44")
        Me.Label44.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label44.Name = "Label44"
        '
        'Label17
        '
        Me.Label17.AccessibleDescription = Nothing
        Me.Label17.AccessibleName = Nothing
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label17.Name = "Label17"
        '
        'Label23
        '
        Me.Label23.AccessibleDescription = Nothing
        Me.Label23.AccessibleName = Nothing
        resources.ApplyResources(Me.Label23, "Label23")
        Me.Label23.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label23.Name = "Label23"
        '
        'Lbl_Txt2
        '
        Me.Lbl_Txt2.AccessibleDescription = Nothing
        Me.Lbl_Txt2.AccessibleName = Nothing
        resources.ApplyResources(Me.Lbl_Txt2, "Lbl_Txt2")
        Me.Lbl_Txt2.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Lbl_Txt2.Name = "Lbl_Txt2"
        '
        'Label16
        '
        Me.Label16.AccessibleDescription = Nothing
        Me.Label16.AccessibleName = Nothing
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label16.Name = "Label16"
        '
        'Lbl_Txt3
        '
        Me.Lbl_Txt3.AccessibleDescription = Nothing
        Me.Lbl_Txt3.AccessibleName = Nothing
        resources.ApplyResources(Me.Lbl_Txt3, "Lbl_Txt3")
        Me.Lbl_Txt3.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Lbl_Txt3.Name = "Lbl_Txt3"
        '
        'Label81
        '
        Me.Label81.AccessibleDescription = Nothing
        Me.Label81.AccessibleName = Nothing
        resources.ApplyResources(Me.Label81, "Label81")
        Me.Label81.BackColor = System.Drawing.Color.Khaki
        Me.Label81.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label81.ForeColor = System.Drawing.Color.Black
        Me.Label81.Name = "Label81"
        '
        'label32
        '
        Me.label32.AccessibleDescription = Nothing
        Me.label32.AccessibleName = Nothing
        resources.ApplyResources(Me.label32, "label32")
        Me.label32.BackColor = System.Drawing.Color.Khaki
        Me.label32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label32.ForeColor = System.Drawing.Color.Black
        Me.label32.Name = "label32"
        '
        'Label80
        '
        Me.Label80.AccessibleDescription = Nothing
        Me.Label80.AccessibleName = Nothing
        resources.ApplyResources(Me.Label80, "Label80")
        Me.Label80.BackColor = System.Drawing.Color.Khaki
        Me.Label80.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label80.ForeColor = System.Drawing.Color.Black
        Me.Label80.Name = "Label80"
        '
        'label33
        '
        Me.label33.AccessibleDescription = Nothing
        Me.label33.AccessibleName = Nothing
        resources.ApplyResources(Me.label33, "label33")
        Me.label33.BackColor = System.Drawing.Color.Khaki
        Me.label33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label33.ForeColor = System.Drawing.Color.Black
        Me.label33.Name = "label33"
        '
        'Label79
        '
        Me.Label79.AccessibleDescription = Nothing
        Me.Label79.AccessibleName = Nothing
        resources.ApplyResources(Me.Label79, "Label79")
        Me.Label79.BackColor = System.Drawing.Color.Khaki
        Me.Label79.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label79.ForeColor = System.Drawing.Color.Black
        Me.Label79.Name = "Label79"
        '
        'label34
        '
        Me.label34.AccessibleDescription = Nothing
        Me.label34.AccessibleName = Nothing
        resources.ApplyResources(Me.label34, "label34")
        Me.label34.BackColor = System.Drawing.Color.Khaki
        Me.label34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label34.ForeColor = System.Drawing.Color.Black
        Me.label34.Name = "label34"
        '
        'TmrDisplay
        '
        Me.TmrDisplay.Interval = 500
        '
        'Frm_电量显示9560
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        resources.ApplyResources(Me, "$this")
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.Panel1)
        Me.Font = Nothing
        Me.Icon = Nothing
        Me.Name = "Frm_电量显示9560"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
