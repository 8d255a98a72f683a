<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_EXPInput9_16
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

    '注意:  以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。   
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me._Frame2_16 = New System.Windows.Forms.GroupBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.ComboBox36 = New System.Windows.Forms.ComboBox()
        Me.ComboBox37 = New System.Windows.Forms.ComboBox()
        Me.ComboBox38 = New System.Windows.Forms.ComboBox()
        Me.ComboBox39 = New System.Windows.Forms.ComboBox()
        Me.ComboBox40 = New System.Windows.Forms.ComboBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.TrackBar8 = New System.Windows.Forms.TrackBar()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.ComboBox31 = New System.Windows.Forms.ComboBox()
        Me.ComboBox32 = New System.Windows.Forms.ComboBox()
        Me.ComboBox33 = New System.Windows.Forms.ComboBox()
        Me.ComboBox34 = New System.Windows.Forms.ComboBox()
        Me.ComboBox35 = New System.Windows.Forms.ComboBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TrackBar7 = New System.Windows.Forms.TrackBar()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ComboBox26 = New System.Windows.Forms.ComboBox()
        Me.ComboBox27 = New System.Windows.Forms.ComboBox()
        Me.ComboBox28 = New System.Windows.Forms.ComboBox()
        Me.ComboBox29 = New System.Windows.Forms.ComboBox()
        Me.ComboBox30 = New System.Windows.Forms.ComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TrackBar6 = New System.Windows.Forms.TrackBar()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ComboBox21 = New System.Windows.Forms.ComboBox()
        Me.ComboBox22 = New System.Windows.Forms.ComboBox()
        Me.ComboBox23 = New System.Windows.Forms.ComboBox()
        Me.ComboBox24 = New System.Windows.Forms.ComboBox()
        Me.ComboBox25 = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TrackBar5 = New System.Windows.Forms.TrackBar()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ComboBox16 = New System.Windows.Forms.ComboBox()
        Me.ComboBox17 = New System.Windows.Forms.ComboBox()
        Me.ComboBox18 = New System.Windows.Forms.ComboBox()
        Me.ComboBox19 = New System.Windows.Forms.ComboBox()
        Me.ComboBox20 = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TrackBar4 = New System.Windows.Forms.TrackBar()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ComboBox11 = New System.Windows.Forms.ComboBox()
        Me.ComboBox12 = New System.Windows.Forms.ComboBox()
        Me.ComboBox13 = New System.Windows.Forms.ComboBox()
        Me.ComboBox14 = New System.Windows.Forms.ComboBox()
        Me.ComboBox15 = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TrackBar3 = New System.Windows.Forms.TrackBar()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ComboBox6 = New System.Windows.Forms.ComboBox()
        Me.ComboBox7 = New System.Windows.Forms.ComboBox()
        Me.ComboBox8 = New System.Windows.Forms.ComboBox()
        Me.ComboBox9 = New System.Windows.Forms.ComboBox()
        Me.ComboBox10 = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TrackBar2 = New System.Windows.Forms.TrackBar()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TrackBar1 = New System.Windows.Forms.TrackBar()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel1.SuspendLayout()
        Me._Frame2_16.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        CType(Me.TrackBar8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.TrackBar7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox7.SuspendLayout()
        CType(Me.TrackBar6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        CType(Me.TrackBar5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        CType(Me.TrackBar4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.TrackBar3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Panel1.Controls.Add(Me._Frame2_16)
        Me.Panel1.Location = New System.Drawing.Point(3, 9)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(680, 684)
        Me.Panel1.TabIndex = 1
        '
        '_Frame2_16
        '
        Me._Frame2_16.Controls.Add(Me.Label32)
        Me._Frame2_16.Controls.Add(Me.Label28)
        Me._Frame2_16.Controls.Add(Me.Label17)
        Me._Frame2_16.Controls.Add(Me.Label16)
        Me._Frame2_16.Controls.Add(Me.Label15)
        Me._Frame2_16.Controls.Add(Me.Label14)
        Me._Frame2_16.Controls.Add(Me.Label13)
        Me._Frame2_16.Controls.Add(Me.GroupBox8)
        Me._Frame2_16.Controls.Add(Me.GroupBox2)
        Me._Frame2_16.Controls.Add(Me.Label12)
        Me._Frame2_16.Controls.Add(Me.GroupBox7)
        Me._Frame2_16.Controls.Add(Me.GroupBox6)
        Me._Frame2_16.Controls.Add(Me.GroupBox5)
        Me._Frame2_16.Controls.Add(Me.GroupBox4)
        Me._Frame2_16.Controls.Add(Me.GroupBox3)
        Me._Frame2_16.Controls.Add(Me.GroupBox1)
        Me._Frame2_16.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me._Frame2_16.ForeColor = System.Drawing.Color.Blue
        Me._Frame2_16.Location = New System.Drawing.Point(7, 8)
        Me._Frame2_16.Name = "_Frame2_16"
        Me._Frame2_16.Padding = New System.Windows.Forms.Padding(0)
        Me._Frame2_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame2_16.Size = New System.Drawing.Size(664, 669)
        Me._Frame2_16.TabIndex = 481
        Me._Frame2_16.TabStop = False
        Me._Frame2_16.Text = "开关量输入口设置"
        '
        'Label32
        '
        Me.Label32.Font = New System.Drawing.Font("Arial", 14.25!)
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label32.Location = New System.Drawing.Point(4, 599)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(38, 29)
        Me.Label32.TabIndex = 821
        Me.Label32.Text = "16"
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font("Arial", 14.25!)
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label28.Location = New System.Drawing.Point(4, 517)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(38, 29)
        Me.Label28.TabIndex = 821
        Me.Label28.Text = "15"
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Arial", 14.25!)
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label17.Location = New System.Drawing.Point(4, 439)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(38, 29)
        Me.Label17.TabIndex = 821
        Me.Label17.Text = "14"
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Arial", 14.25!)
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label16.Location = New System.Drawing.Point(4, 361)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(38, 29)
        Me.Label16.TabIndex = 821
        Me.Label16.Text = "13"
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Arial", 14.25!)
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label15.Location = New System.Drawing.Point(3, 283)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(38, 29)
        Me.Label15.TabIndex = 821
        Me.Label15.Text = "12"
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Arial", 14.25!)
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label14.Location = New System.Drawing.Point(4, 205)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(38, 29)
        Me.Label14.TabIndex = 821
        Me.Label14.Text = "11"
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Arial", 14.25!)
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label13.Location = New System.Drawing.Point(2, 127)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(38, 29)
        Me.Label13.TabIndex = 821
        Me.Label13.Text = "10"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label29)
        Me.GroupBox8.Controls.Add(Me.ComboBox36)
        Me.GroupBox8.Controls.Add(Me.ComboBox37)
        Me.GroupBox8.Controls.Add(Me.ComboBox38)
        Me.GroupBox8.Controls.Add(Me.ComboBox39)
        Me.GroupBox8.Controls.Add(Me.ComboBox40)
        Me.GroupBox8.Controls.Add(Me.Label30)
        Me.GroupBox8.Controls.Add(Me.Label31)
        Me.GroupBox8.Controls.Add(Me.TrackBar8)
        Me.GroupBox8.Location = New System.Drawing.Point(42, 579)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(610, 76)
        Me.GroupBox8.TabIndex = 820
        Me.GroupBox8.TabStop = False
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label29.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label29.Location = New System.Drawing.Point(1, 21)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(84, 14)
        Me.Label29.TabIndex = 762
        Me.Label29.Text = "Input delay"
        '
        'ComboBox36
        '
        Me.ComboBox36.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox36.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.ComboBox36.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox36.Location = New System.Drawing.Point(357, 18)
        Me.ComboBox36.MaxLength = 20
        Me.ComboBox36.Name = "ComboBox36"
        Me.ComboBox36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox36.Size = New System.Drawing.Size(247, 22)
        Me.ComboBox36.TabIndex = 759
        '
        'ComboBox37
        '
        Me.ComboBox37.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox37.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox37.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox37.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox37.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox37.Location = New System.Drawing.Point(4, 45)
        Me.ComboBox37.MaxDropDownItems = 25
        Me.ComboBox37.Name = "ComboBox37"
        Me.ComboBox37.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox37.Size = New System.Drawing.Size(183, 22)
        Me.ComboBox37.TabIndex = 490
        '
        'ComboBox38
        '
        Me.ComboBox38.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox38.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox38.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox38.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox38.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox38.Location = New System.Drawing.Point(190, 45)
        Me.ComboBox38.Name = "ComboBox38"
        Me.ComboBox38.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox38.Size = New System.Drawing.Size(127, 22)
        Me.ComboBox38.TabIndex = 489
        '
        'ComboBox39
        '
        Me.ComboBox39.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox39.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox39.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox39.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox39.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox39.Location = New System.Drawing.Point(439, 45)
        Me.ComboBox39.Name = "ComboBox39"
        Me.ComboBox39.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox39.Size = New System.Drawing.Size(165, 22)
        Me.ComboBox39.TabIndex = 480
        '
        'ComboBox40
        '
        Me.ComboBox40.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox40.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox40.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox40.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox40.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox40.Location = New System.Drawing.Point(319, 45)
        Me.ComboBox40.Name = "ComboBox40"
        Me.ComboBox40.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox40.Size = New System.Drawing.Size(118, 22)
        Me.ComboBox40.TabIndex = 479
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label30.ForeColor = System.Drawing.Color.Blue
        Me.Label30.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label30.Location = New System.Drawing.Point(290, 21)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(57, 15)
        Me.Label30.TabIndex = 764
        Me.Label30.Text = "(0-20.0s)"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label31.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label31.Location = New System.Drawing.Point(96, 21)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(21, 15)
        Me.Label31.TabIndex = 764
        Me.Label31.Text = "0s"
        '
        'TrackBar8
        '
        Me.TrackBar8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TrackBar8.LargeChange = 1
        Me.TrackBar8.Location = New System.Drawing.Point(117, 15)
        Me.TrackBar8.Maximum = 200
        Me.TrackBar8.Name = "TrackBar8"
        Me.TrackBar8.Size = New System.Drawing.Size(176, 42)
        Me.TrackBar8.TabIndex = 765
        Me.TrackBar8.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label25)
        Me.GroupBox2.Controls.Add(Me.ComboBox31)
        Me.GroupBox2.Controls.Add(Me.ComboBox32)
        Me.GroupBox2.Controls.Add(Me.ComboBox33)
        Me.GroupBox2.Controls.Add(Me.ComboBox34)
        Me.GroupBox2.Controls.Add(Me.ComboBox35)
        Me.GroupBox2.Controls.Add(Me.Label26)
        Me.GroupBox2.Controls.Add(Me.Label27)
        Me.GroupBox2.Controls.Add(Me.TrackBar7)
        Me.GroupBox2.Location = New System.Drawing.Point(42, 497)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(610, 76)
        Me.GroupBox2.TabIndex = 820
        Me.GroupBox2.TabStop = False
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label25.Location = New System.Drawing.Point(1, 21)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(84, 14)
        Me.Label25.TabIndex = 762
        Me.Label25.Text = "Input delay"
        '
        'ComboBox31
        '
        Me.ComboBox31.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox31.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.ComboBox31.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox31.Location = New System.Drawing.Point(357, 18)
        Me.ComboBox31.MaxLength = 20
        Me.ComboBox31.Name = "ComboBox31"
        Me.ComboBox31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox31.Size = New System.Drawing.Size(247, 22)
        Me.ComboBox31.TabIndex = 759
        '
        'ComboBox32
        '
        Me.ComboBox32.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox32.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox32.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox32.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox32.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox32.Location = New System.Drawing.Point(4, 45)
        Me.ComboBox32.MaxDropDownItems = 25
        Me.ComboBox32.Name = "ComboBox32"
        Me.ComboBox32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox32.Size = New System.Drawing.Size(183, 22)
        Me.ComboBox32.TabIndex = 490
        '
        'ComboBox33
        '
        Me.ComboBox33.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox33.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox33.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox33.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox33.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox33.Location = New System.Drawing.Point(190, 45)
        Me.ComboBox33.Name = "ComboBox33"
        Me.ComboBox33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox33.Size = New System.Drawing.Size(127, 22)
        Me.ComboBox33.TabIndex = 489
        '
        'ComboBox34
        '
        Me.ComboBox34.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox34.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox34.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox34.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox34.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox34.Location = New System.Drawing.Point(439, 45)
        Me.ComboBox34.Name = "ComboBox34"
        Me.ComboBox34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox34.Size = New System.Drawing.Size(165, 22)
        Me.ComboBox34.TabIndex = 480
        '
        'ComboBox35
        '
        Me.ComboBox35.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox35.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox35.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox35.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox35.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox35.Location = New System.Drawing.Point(319, 45)
        Me.ComboBox35.Name = "ComboBox35"
        Me.ComboBox35.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox35.Size = New System.Drawing.Size(118, 22)
        Me.ComboBox35.TabIndex = 479
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label26.ForeColor = System.Drawing.Color.Blue
        Me.Label26.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label26.Location = New System.Drawing.Point(290, 21)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(57, 15)
        Me.Label26.TabIndex = 764
        Me.Label26.Text = "(0-20.0s)"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label27.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label27.Location = New System.Drawing.Point(96, 21)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(21, 15)
        Me.Label27.TabIndex = 764
        Me.Label27.Text = "0s"
        '
        'TrackBar7
        '
        Me.TrackBar7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TrackBar7.LargeChange = 1
        Me.TrackBar7.Location = New System.Drawing.Point(117, 15)
        Me.TrackBar7.Maximum = 200
        Me.TrackBar7.Name = "TrackBar7"
        Me.TrackBar7.Size = New System.Drawing.Size(176, 42)
        Me.TrackBar7.TabIndex = 765
        Me.TrackBar7.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Arial", 14.25!)
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label12.Location = New System.Drawing.Point(3, 49)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(38, 29)
        Me.Label12.TabIndex = 821
        Me.Label12.Text = "9"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label10)
        Me.GroupBox7.Controls.Add(Me.ComboBox26)
        Me.GroupBox7.Controls.Add(Me.ComboBox27)
        Me.GroupBox7.Controls.Add(Me.ComboBox28)
        Me.GroupBox7.Controls.Add(Me.ComboBox29)
        Me.GroupBox7.Controls.Add(Me.ComboBox30)
        Me.GroupBox7.Controls.Add(Me.Label24)
        Me.GroupBox7.Controls.Add(Me.Label11)
        Me.GroupBox7.Controls.Add(Me.TrackBar6)
        Me.GroupBox7.Location = New System.Drawing.Point(42, 417)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(610, 76)
        Me.GroupBox7.TabIndex = 820
        Me.GroupBox7.TabStop = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(1, 21)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(84, 14)
        Me.Label10.TabIndex = 762
        Me.Label10.Text = "Input delay"
        '
        'ComboBox26
        '
        Me.ComboBox26.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox26.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox26.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.ComboBox26.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox26.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox26.Location = New System.Drawing.Point(357, 18)
        Me.ComboBox26.MaxLength = 20
        Me.ComboBox26.Name = "ComboBox26"
        Me.ComboBox26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox26.Size = New System.Drawing.Size(247, 22)
        Me.ComboBox26.TabIndex = 759
        '
        'ComboBox27
        '
        Me.ComboBox27.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox27.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox27.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox27.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox27.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox27.Location = New System.Drawing.Point(4, 45)
        Me.ComboBox27.MaxDropDownItems = 25
        Me.ComboBox27.Name = "ComboBox27"
        Me.ComboBox27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox27.Size = New System.Drawing.Size(183, 22)
        Me.ComboBox27.TabIndex = 490
        '
        'ComboBox28
        '
        Me.ComboBox28.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox28.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox28.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox28.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox28.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox28.Location = New System.Drawing.Point(190, 45)
        Me.ComboBox28.Name = "ComboBox28"
        Me.ComboBox28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox28.Size = New System.Drawing.Size(127, 22)
        Me.ComboBox28.TabIndex = 489
        '
        'ComboBox29
        '
        Me.ComboBox29.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox29.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox29.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox29.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox29.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox29.Location = New System.Drawing.Point(439, 45)
        Me.ComboBox29.Name = "ComboBox29"
        Me.ComboBox29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox29.Size = New System.Drawing.Size(165, 22)
        Me.ComboBox29.TabIndex = 480
        '
        'ComboBox30
        '
        Me.ComboBox30.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox30.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox30.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox30.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox30.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox30.Location = New System.Drawing.Point(319, 45)
        Me.ComboBox30.Name = "ComboBox30"
        Me.ComboBox30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox30.Size = New System.Drawing.Size(118, 22)
        Me.ComboBox30.TabIndex = 479
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label24.ForeColor = System.Drawing.Color.Blue
        Me.Label24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label24.Location = New System.Drawing.Point(290, 21)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(57, 15)
        Me.Label24.TabIndex = 764
        Me.Label24.Text = "(0-20.0s)"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(96, 21)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(21, 15)
        Me.Label11.TabIndex = 764
        Me.Label11.Text = "0s"
        '
        'TrackBar6
        '
        Me.TrackBar6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TrackBar6.LargeChange = 1
        Me.TrackBar6.Location = New System.Drawing.Point(117, 15)
        Me.TrackBar6.Maximum = 200
        Me.TrackBar6.Name = "TrackBar6"
        Me.TrackBar6.Size = New System.Drawing.Size(176, 42)
        Me.TrackBar6.TabIndex = 765
        Me.TrackBar6.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label8)
        Me.GroupBox6.Controls.Add(Me.ComboBox21)
        Me.GroupBox6.Controls.Add(Me.ComboBox22)
        Me.GroupBox6.Controls.Add(Me.ComboBox23)
        Me.GroupBox6.Controls.Add(Me.ComboBox24)
        Me.GroupBox6.Controls.Add(Me.ComboBox25)
        Me.GroupBox6.Controls.Add(Me.Label23)
        Me.GroupBox6.Controls.Add(Me.Label9)
        Me.GroupBox6.Controls.Add(Me.TrackBar5)
        Me.GroupBox6.Location = New System.Drawing.Point(42, 338)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(610, 76)
        Me.GroupBox6.TabIndex = 817
        Me.GroupBox6.TabStop = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(1, 21)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(84, 14)
        Me.Label8.TabIndex = 762
        Me.Label8.Text = "Input delay"
        '
        'ComboBox21
        '
        Me.ComboBox21.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox21.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox21.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.ComboBox21.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox21.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox21.Location = New System.Drawing.Point(357, 18)
        Me.ComboBox21.MaxLength = 20
        Me.ComboBox21.Name = "ComboBox21"
        Me.ComboBox21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox21.Size = New System.Drawing.Size(247, 22)
        Me.ComboBox21.TabIndex = 759
        '
        'ComboBox22
        '
        Me.ComboBox22.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox22.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox22.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox22.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox22.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox22.Location = New System.Drawing.Point(4, 45)
        Me.ComboBox22.MaxDropDownItems = 25
        Me.ComboBox22.Name = "ComboBox22"
        Me.ComboBox22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox22.Size = New System.Drawing.Size(183, 22)
        Me.ComboBox22.TabIndex = 490
        '
        'ComboBox23
        '
        Me.ComboBox23.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox23.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox23.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox23.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox23.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox23.Location = New System.Drawing.Point(190, 45)
        Me.ComboBox23.Name = "ComboBox23"
        Me.ComboBox23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox23.Size = New System.Drawing.Size(127, 22)
        Me.ComboBox23.TabIndex = 489
        '
        'ComboBox24
        '
        Me.ComboBox24.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox24.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox24.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox24.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox24.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox24.Location = New System.Drawing.Point(439, 45)
        Me.ComboBox24.Name = "ComboBox24"
        Me.ComboBox24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox24.Size = New System.Drawing.Size(165, 22)
        Me.ComboBox24.TabIndex = 480
        '
        'ComboBox25
        '
        Me.ComboBox25.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox25.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox25.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox25.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox25.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox25.Location = New System.Drawing.Point(319, 45)
        Me.ComboBox25.Name = "ComboBox25"
        Me.ComboBox25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox25.Size = New System.Drawing.Size(118, 22)
        Me.ComboBox25.TabIndex = 479
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label23.ForeColor = System.Drawing.Color.Blue
        Me.Label23.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label23.Location = New System.Drawing.Point(290, 21)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(57, 15)
        Me.Label23.TabIndex = 764
        Me.Label23.Text = "(0-20.0s)"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(96, 21)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(21, 15)
        Me.Label9.TabIndex = 764
        Me.Label9.Text = "0s"
        '
        'TrackBar5
        '
        Me.TrackBar5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TrackBar5.LargeChange = 1
        Me.TrackBar5.Location = New System.Drawing.Point(117, 15)
        Me.TrackBar5.Maximum = 200
        Me.TrackBar5.Name = "TrackBar5"
        Me.TrackBar5.Size = New System.Drawing.Size(176, 42)
        Me.TrackBar5.TabIndex = 765
        Me.TrackBar5.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label6)
        Me.GroupBox5.Controls.Add(Me.ComboBox16)
        Me.GroupBox5.Controls.Add(Me.ComboBox17)
        Me.GroupBox5.Controls.Add(Me.ComboBox18)
        Me.GroupBox5.Controls.Add(Me.ComboBox19)
        Me.GroupBox5.Controls.Add(Me.ComboBox20)
        Me.GroupBox5.Controls.Add(Me.Label22)
        Me.GroupBox5.Controls.Add(Me.Label7)
        Me.GroupBox5.Controls.Add(Me.TrackBar4)
        Me.GroupBox5.Location = New System.Drawing.Point(42, 256)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(610, 76)
        Me.GroupBox5.TabIndex = 819
        Me.GroupBox5.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(1, 21)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(84, 14)
        Me.Label6.TabIndex = 762
        Me.Label6.Text = "Input delay"
        '
        'ComboBox16
        '
        Me.ComboBox16.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox16.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox16.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.ComboBox16.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox16.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox16.Location = New System.Drawing.Point(357, 18)
        Me.ComboBox16.MaxLength = 20
        Me.ComboBox16.Name = "ComboBox16"
        Me.ComboBox16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox16.Size = New System.Drawing.Size(247, 22)
        Me.ComboBox16.TabIndex = 759
        '
        'ComboBox17
        '
        Me.ComboBox17.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox17.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox17.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox17.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox17.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox17.Location = New System.Drawing.Point(4, 45)
        Me.ComboBox17.MaxDropDownItems = 25
        Me.ComboBox17.Name = "ComboBox17"
        Me.ComboBox17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox17.Size = New System.Drawing.Size(183, 22)
        Me.ComboBox17.TabIndex = 490
        '
        'ComboBox18
        '
        Me.ComboBox18.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox18.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox18.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox18.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox18.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox18.Location = New System.Drawing.Point(190, 45)
        Me.ComboBox18.Name = "ComboBox18"
        Me.ComboBox18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox18.Size = New System.Drawing.Size(127, 22)
        Me.ComboBox18.TabIndex = 489
        '
        'ComboBox19
        '
        Me.ComboBox19.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox19.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox19.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox19.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox19.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox19.Location = New System.Drawing.Point(439, 45)
        Me.ComboBox19.Name = "ComboBox19"
        Me.ComboBox19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox19.Size = New System.Drawing.Size(165, 22)
        Me.ComboBox19.TabIndex = 480
        '
        'ComboBox20
        '
        Me.ComboBox20.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox20.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox20.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox20.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox20.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox20.Location = New System.Drawing.Point(319, 45)
        Me.ComboBox20.Name = "ComboBox20"
        Me.ComboBox20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox20.Size = New System.Drawing.Size(118, 22)
        Me.ComboBox20.TabIndex = 479
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label22.ForeColor = System.Drawing.Color.Blue
        Me.Label22.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label22.Location = New System.Drawing.Point(290, 21)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(57, 15)
        Me.Label22.TabIndex = 764
        Me.Label22.Text = "(0-20.0s)"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(96, 21)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(21, 15)
        Me.Label7.TabIndex = 764
        Me.Label7.Text = "0s"
        '
        'TrackBar4
        '
        Me.TrackBar4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TrackBar4.LargeChange = 1
        Me.TrackBar4.Location = New System.Drawing.Point(117, 15)
        Me.TrackBar4.Maximum = 200
        Me.TrackBar4.Name = "TrackBar4"
        Me.TrackBar4.Size = New System.Drawing.Size(176, 42)
        Me.TrackBar4.TabIndex = 765
        Me.TrackBar4.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Controls.Add(Me.ComboBox11)
        Me.GroupBox4.Controls.Add(Me.ComboBox12)
        Me.GroupBox4.Controls.Add(Me.ComboBox13)
        Me.GroupBox4.Controls.Add(Me.ComboBox14)
        Me.GroupBox4.Controls.Add(Me.ComboBox15)
        Me.GroupBox4.Controls.Add(Me.Label21)
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Controls.Add(Me.TrackBar3)
        Me.GroupBox4.Location = New System.Drawing.Point(42, 174)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(610, 76)
        Me.GroupBox4.TabIndex = 817
        Me.GroupBox4.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(1, 21)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(84, 14)
        Me.Label4.TabIndex = 762
        Me.Label4.Text = "Input delay"
        '
        'ComboBox11
        '
        Me.ComboBox11.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox11.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.ComboBox11.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox11.Location = New System.Drawing.Point(357, 18)
        Me.ComboBox11.MaxLength = 20
        Me.ComboBox11.Name = "ComboBox11"
        Me.ComboBox11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox11.Size = New System.Drawing.Size(247, 22)
        Me.ComboBox11.TabIndex = 759
        '
        'ComboBox12
        '
        Me.ComboBox12.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox12.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox12.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox12.Location = New System.Drawing.Point(4, 45)
        Me.ComboBox12.MaxDropDownItems = 25
        Me.ComboBox12.Name = "ComboBox12"
        Me.ComboBox12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox12.Size = New System.Drawing.Size(183, 22)
        Me.ComboBox12.TabIndex = 490
        '
        'ComboBox13
        '
        Me.ComboBox13.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox13.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox13.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox13.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox13.Location = New System.Drawing.Point(190, 45)
        Me.ComboBox13.Name = "ComboBox13"
        Me.ComboBox13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox13.Size = New System.Drawing.Size(127, 22)
        Me.ComboBox13.TabIndex = 489
        '
        'ComboBox14
        '
        Me.ComboBox14.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox14.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox14.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox14.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox14.Location = New System.Drawing.Point(439, 45)
        Me.ComboBox14.Name = "ComboBox14"
        Me.ComboBox14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox14.Size = New System.Drawing.Size(165, 22)
        Me.ComboBox14.TabIndex = 480
        '
        'ComboBox15
        '
        Me.ComboBox15.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox15.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox15.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox15.Location = New System.Drawing.Point(319, 45)
        Me.ComboBox15.Name = "ComboBox15"
        Me.ComboBox15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox15.Size = New System.Drawing.Size(118, 22)
        Me.ComboBox15.TabIndex = 479
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label21.ForeColor = System.Drawing.Color.Blue
        Me.Label21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label21.Location = New System.Drawing.Point(290, 21)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(57, 15)
        Me.Label21.TabIndex = 764
        Me.Label21.Text = "(0-20.0s)"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(96, 21)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(21, 15)
        Me.Label5.TabIndex = 764
        Me.Label5.Text = "0s"
        '
        'TrackBar3
        '
        Me.TrackBar3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TrackBar3.LargeChange = 1
        Me.TrackBar3.Location = New System.Drawing.Point(117, 15)
        Me.TrackBar3.Maximum = 200
        Me.TrackBar3.Name = "TrackBar3"
        Me.TrackBar3.Size = New System.Drawing.Size(176, 42)
        Me.TrackBar3.TabIndex = 765
        Me.TrackBar3.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.ComboBox6)
        Me.GroupBox3.Controls.Add(Me.ComboBox7)
        Me.GroupBox3.Controls.Add(Me.ComboBox8)
        Me.GroupBox3.Controls.Add(Me.ComboBox9)
        Me.GroupBox3.Controls.Add(Me.ComboBox10)
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.TrackBar2)
        Me.GroupBox3.Location = New System.Drawing.Point(42, 96)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(610, 76)
        Me.GroupBox3.TabIndex = 818
        Me.GroupBox3.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(1, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(84, 14)
        Me.Label2.TabIndex = 762
        Me.Label2.Text = "Input delay"
        '
        'ComboBox6
        '
        Me.ComboBox6.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox6.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.ComboBox6.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox6.Location = New System.Drawing.Point(357, 18)
        Me.ComboBox6.MaxLength = 20
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox6.Size = New System.Drawing.Size(247, 22)
        Me.ComboBox6.TabIndex = 759
        '
        'ComboBox7
        '
        Me.ComboBox7.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox7.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox7.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox7.Location = New System.Drawing.Point(4, 45)
        Me.ComboBox7.MaxDropDownItems = 25
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox7.Size = New System.Drawing.Size(183, 22)
        Me.ComboBox7.TabIndex = 490
        '
        'ComboBox8
        '
        Me.ComboBox8.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox8.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox8.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox8.Location = New System.Drawing.Point(190, 45)
        Me.ComboBox8.Name = "ComboBox8"
        Me.ComboBox8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox8.Size = New System.Drawing.Size(127, 22)
        Me.ComboBox8.TabIndex = 489
        '
        'ComboBox9
        '
        Me.ComboBox9.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox9.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox9.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox9.Location = New System.Drawing.Point(439, 45)
        Me.ComboBox9.Name = "ComboBox9"
        Me.ComboBox9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox9.Size = New System.Drawing.Size(165, 22)
        Me.ComboBox9.TabIndex = 480
        '
        'ComboBox10
        '
        Me.ComboBox10.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox10.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox10.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox10.Location = New System.Drawing.Point(319, 45)
        Me.ComboBox10.Name = "ComboBox10"
        Me.ComboBox10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox10.Size = New System.Drawing.Size(118, 22)
        Me.ComboBox10.TabIndex = 479
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label20.ForeColor = System.Drawing.Color.Blue
        Me.Label20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label20.Location = New System.Drawing.Point(290, 21)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(57, 15)
        Me.Label20.TabIndex = 764
        Me.Label20.Text = "(0-20.0s)"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(96, 21)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(21, 15)
        Me.Label3.TabIndex = 764
        Me.Label3.Text = "0s"
        '
        'TrackBar2
        '
        Me.TrackBar2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TrackBar2.LargeChange = 1
        Me.TrackBar2.Location = New System.Drawing.Point(117, 15)
        Me.TrackBar2.Maximum = 200
        Me.TrackBar2.Name = "TrackBar2"
        Me.TrackBar2.Size = New System.Drawing.Size(176, 42)
        Me.TrackBar2.TabIndex = 765
        Me.TrackBar2.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ComboBox2)
        Me.GroupBox1.Controls.Add(Me.ComboBox3)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.ComboBox1)
        Me.GroupBox1.Controls.Add(Me.ComboBox4)
        Me.GroupBox1.Controls.Add(Me.ComboBox5)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.TrackBar1)
        Me.GroupBox1.Location = New System.Drawing.Point(41, 17)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(610, 76)
        Me.GroupBox1.TabIndex = 816
        Me.GroupBox1.TabStop = False
        '
        'ComboBox2
        '
        Me.ComboBox2.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox2.Location = New System.Drawing.Point(4, 45)
        Me.ComboBox2.MaxDropDownItems = 25
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox2.Size = New System.Drawing.Size(183, 22)
        Me.ComboBox2.TabIndex = 767
        '
        'ComboBox3
        '
        Me.ComboBox3.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox3.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox3.Location = New System.Drawing.Point(190, 45)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox3.Size = New System.Drawing.Size(127, 22)
        Me.ComboBox3.TabIndex = 766
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(1, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(84, 14)
        Me.Label1.TabIndex = 762
        Me.Label1.Text = "Input delay"
        '
        'ComboBox1
        '
        Me.ComboBox1.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.ComboBox1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox1.Location = New System.Drawing.Point(357, 18)
        Me.ComboBox1.MaxLength = 20
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox1.Size = New System.Drawing.Size(247, 22)
        Me.ComboBox1.TabIndex = 759
        '
        'ComboBox4
        '
        Me.ComboBox4.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox4.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox4.Location = New System.Drawing.Point(439, 45)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox4.Size = New System.Drawing.Size(165, 22)
        Me.ComboBox4.TabIndex = 480
        '
        'ComboBox5
        '
        Me.ComboBox5.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox5.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox5.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox5.Location = New System.Drawing.Point(319, 45)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox5.Size = New System.Drawing.Size(118, 22)
        Me.ComboBox5.TabIndex = 479
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label18.ForeColor = System.Drawing.Color.Blue
        Me.Label18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label18.Location = New System.Drawing.Point(290, 21)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(57, 15)
        Me.Label18.TabIndex = 764
        Me.Label18.Text = "(0-20.0s)"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label19.Location = New System.Drawing.Point(96, 21)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(21, 15)
        Me.Label19.TabIndex = 764
        Me.Label19.Text = "0s"
        '
        'TrackBar1
        '
        Me.TrackBar1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TrackBar1.LargeChange = 1
        Me.TrackBar1.Location = New System.Drawing.Point(118, 15)
        Me.TrackBar1.Maximum = 200
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(176, 42)
        Me.TrackBar1.TabIndex = 765
        Me.TrackBar1.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'Frm_EXPInput9_16
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(687, 703)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Frm_EXPInput9_16"
        Me.Text = "Frm_EXPInput9_16"
        Me.Panel1.ResumeLayout(False)
        Me._Frame2_16.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        CType(Me.TrackBar8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.TrackBar7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        CType(Me.TrackBar6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.TrackBar5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.TrackBar4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.TrackBar3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Public WithEvents _Frame2_16 As System.Windows.Forms.GroupBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Public WithEvents ComboBox36 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox37 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox38 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox39 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox40 As System.Windows.Forms.ComboBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents TrackBar8 As System.Windows.Forms.TrackBar
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Public WithEvents ComboBox31 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox32 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox33 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox34 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox35 As System.Windows.Forms.ComboBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents TrackBar7 As System.Windows.Forms.TrackBar
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents ComboBox26 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox27 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox28 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox29 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox30 As System.Windows.Forms.ComboBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TrackBar6 As System.Windows.Forms.TrackBar
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents ComboBox21 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox22 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox23 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox24 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox25 As System.Windows.Forms.ComboBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TrackBar5 As System.Windows.Forms.TrackBar
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents ComboBox16 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox17 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox18 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox19 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox20 As System.Windows.Forms.ComboBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TrackBar4 As System.Windows.Forms.TrackBar
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents ComboBox11 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox12 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox13 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox14 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox15 As System.Windows.Forms.ComboBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TrackBar3 As System.Windows.Forms.TrackBar
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox7 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox8 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox9 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox10 As System.Windows.Forms.ComboBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TrackBar2 As System.Windows.Forms.TrackBar
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Public WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
