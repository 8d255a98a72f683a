<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_TimeAdjust
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.NumericUpDown13 = New System.Windows.Forms.NumericUpDown()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.NumericUpDown14 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown12 = New System.Windows.Forms.NumericUpDown()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.NumericUpDown11 = New System.Windows.Forms.NumericUpDown()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.NumericUpDown8 = New System.Windows.Forms.NumericUpDown()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.NumericUpDown9 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown3 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown10 = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Groupbox4 = New System.Windows.Forms.GroupBox()
        Me.NumericUpDown4 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown7 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.RunEnergySet_Command = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me._Run_Label_4 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me._Run_Label_3 = New System.Windows.Forms.Label()
        Me._Label66_10 = New System.Windows.Forms.Label()
        Me._Run_Label_2 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Groupbox3 = New System.Windows.Forms.GroupBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.NumericUpDown5 = New System.Windows.Forms.NumericUpDown()
        Me.RuntimeSet_Command = New System.Windows.Forms.Button()
        Me.NumericUpDown6 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.RunNumSet_Command = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me._Frame2_94 = New System.Windows.Forms.GroupBox()
        Me._Run_Label_1 = New System.Windows.Forms.Label()
        Me._Run_Label_0 = New System.Windows.Forms.Label()
        Me._Label66_7 = New System.Windows.Forms.Label()
        Me._Label66_8 = New System.Windows.Forms.Label()
        Me.Groupbox2 = New System.Windows.Forms.GroupBox()
        Me.PCTime_Command = New System.Windows.Forms.Button()
        Me._Frame2_88 = New System.Windows.Forms.GroupBox()
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.TimeSet_Command = New System.Windows.Forms.Button()
        Me._Label68_0 = New System.Windows.Forms.Label()
        Me._Label68_1 = New System.Windows.Forms.Label()
        Me._Frame2_90 = New System.Windows.Forms.GroupBox()
        Me._Label68_2 = New System.Windows.Forms.Label()
        Me.Date_Label = New System.Windows.Forms.Label()
        Me._Label68_4 = New System.Windows.Forms.Label()
        Me.Time_Label = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        CType(Me.NumericUpDown13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        CType(Me.NumericUpDown8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox8.SuspendLayout()
        Me.Groupbox4.SuspendLayout()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.Groupbox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._Frame2_94.SuspendLayout()
        Me.Groupbox2.SuspendLayout()
        Me._Frame2_88.SuspendLayout()
        Me._Frame2_90.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Panel1.Controls.Add(Me.GroupBox6)
        Me.Panel1.Controls.Add(Me.GroupBox7)
        Me.Panel1.Controls.Add(Me.Groupbox4)
        Me.Panel1.Controls.Add(Me.Groupbox3)
        Me.Panel1.Controls.Add(Me.Groupbox2)
        Me.Panel1.Location = New System.Drawing.Point(8, 1)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(615, 847)
        Me.Panel1.TabIndex = 161
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.GroupBox11)
        Me.GroupBox6.Controls.Add(Me.NumericUpDown12)
        Me.GroupBox6.Controls.Add(Me.Button4)
        Me.GroupBox6.Controls.Add(Me.NumericUpDown11)
        Me.GroupBox6.Controls.Add(Me.Label24)
        Me.GroupBox6.Controls.Add(Me.GroupBox10)
        Me.GroupBox6.Controls.Add(Me.Label25)
        Me.GroupBox6.Controls.Add(Me.Button5)
        Me.GroupBox6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox6.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox6.Location = New System.Drawing.Point(7, 663)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(597, 175)
        Me.GroupBox6.TabIndex = 709
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "用户累计B"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.Label32)
        Me.GroupBox11.Controls.Add(Me.Label33)
        Me.GroupBox11.Controls.Add(Me.NumericUpDown13)
        Me.GroupBox11.Controls.Add(Me.Button10)
        Me.GroupBox11.Controls.Add(Me.NumericUpDown14)
        Me.GroupBox11.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.GroupBox11.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox11.Location = New System.Drawing.Point(10, 23)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(369, 54)
        Me.GroupBox11.TabIndex = 717
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "时间"
        '
        'Label32
        '
        Me.Label32.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label32.Location = New System.Drawing.Point(97, 25)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(44, 16)
        Me.Label32.TabIndex = 714
        Me.Label32.Text = "小时"
        '
        'Label33
        '
        Me.Label33.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label33.Location = New System.Drawing.Point(189, 25)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(40, 16)
        Me.Label33.TabIndex = 716
        Me.Label33.Text = "分钟"
        '
        'NumericUpDown13
        '
        Me.NumericUpDown13.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.NumericUpDown13.Location = New System.Drawing.Point(10, 21)
        Me.NumericUpDown13.Maximum = New Decimal(New Integer() {65534, 0, 0, 0})
        Me.NumericUpDown13.Name = "NumericUpDown13"
        Me.NumericUpDown13.Size = New System.Drawing.Size(83, 24)
        Me.NumericUpDown13.TabIndex = 713
        Me.NumericUpDown13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Button10
        '
        Me.Button10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button10.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.Button10.ForeColor = System.Drawing.Color.Black
        Me.Button10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button10.Location = New System.Drawing.Point(241, 21)
        Me.Button10.Name = "Button10"
        Me.Button10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button10.Size = New System.Drawing.Size(107, 25)
        Me.Button10.TabIndex = 184
        Me.Button10.Text = "设置"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'NumericUpDown14
        '
        Me.NumericUpDown14.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.NumericUpDown14.Location = New System.Drawing.Point(145, 21)
        Me.NumericUpDown14.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumericUpDown14.Name = "NumericUpDown14"
        Me.NumericUpDown14.Size = New System.Drawing.Size(42, 24)
        Me.NumericUpDown14.TabIndex = 715
        Me.NumericUpDown14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumericUpDown12
        '
        Me.NumericUpDown12.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.NumericUpDown12.Location = New System.Drawing.Point(117, 90)
        Me.NumericUpDown12.Maximum = New Decimal(New Integer() {65534, 0, 0, 0})
        Me.NumericUpDown12.Name = "NumericUpDown12"
        Me.NumericUpDown12.Size = New System.Drawing.Size(120, 24)
        Me.NumericUpDown12.TabIndex = 186
        Me.NumericUpDown12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Button4
        '
        Me.Button4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button4.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.Button4.ForeColor = System.Drawing.Color.Black
        Me.Button4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button4.Location = New System.Drawing.Point(251, 130)
        Me.Button4.Name = "Button4"
        Me.Button4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button4.Size = New System.Drawing.Size(107, 25)
        Me.Button4.TabIndex = 702
        Me.Button4.Text = "设置"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'NumericUpDown11
        '
        Me.NumericUpDown11.DecimalPlaces = 1
        Me.NumericUpDown11.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.NumericUpDown11.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown11.Location = New System.Drawing.Point(117, 130)
        Me.NumericUpDown11.Maximum = New Decimal(New Integer() {99999999, 0, 0, 65536})
        Me.NumericUpDown11.Name = "NumericUpDown11"
        Me.NumericUpDown11.Size = New System.Drawing.Size(120, 24)
        Me.NumericUpDown11.TabIndex = 712
        Me.NumericUpDown11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label24.Location = New System.Drawing.Point(21, 135)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(98, 16)
        Me.Label24.TabIndex = 708
        Me.Label24.Text = "有功电能"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Label13)
        Me.GroupBox10.Controls.Add(Me.Label7)
        Me.GroupBox10.Controls.Add(Me.Label28)
        Me.GroupBox10.Controls.Add(Me.Label29)
        Me.GroupBox10.Controls.Add(Me.Label15)
        Me.GroupBox10.Controls.Add(Me.Label30)
        Me.GroupBox10.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.GroupBox10.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox10.Location = New System.Drawing.Point(401, 16)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox10.Size = New System.Drawing.Size(182, 153)
        Me.GroupBox10.TabIndex = 698
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "B"
        '
        'Label13
        '
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.Font = New System.Drawing.Font("Arial", 15.0!, System.Drawing.FontStyle.Bold)
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label13.Location = New System.Drawing.Point(26, 122)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(129, 25)
        Me.Label13.TabIndex = 699
        Me.Label13.Text = "---"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label7
        '
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Arial", 15.0!, System.Drawing.FontStyle.Bold)
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(26, 79)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(129, 25)
        Me.Label7.TabIndex = 699
        Me.Label7.Text = "---"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label28
        '
        Me.Label28.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label28.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label28.Location = New System.Drawing.Point(6, 18)
        Me.Label28.Name = "Label28"
        Me.Label28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label28.Size = New System.Drawing.Size(168, 18)
        Me.Label28.TabIndex = 187
        Me.Label28.Text = "累计运行时间"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label29
        '
        Me.Label29.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label29.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label29.Location = New System.Drawing.Point(6, 61)
        Me.Label29.Name = "Label29"
        Me.Label29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label29.Size = New System.Drawing.Size(168, 18)
        Me.Label29.TabIndex = 189
        Me.Label29.Text = "累计开机次数"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label15
        '
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.Font = New System.Drawing.Font("Arial", 15.0!, System.Drawing.FontStyle.Bold)
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label15.Location = New System.Drawing.Point(26, 36)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(129, 25)
        Me.Label15.TabIndex = 699
        Me.Label15.Text = "XX:XX:XX"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label30
        '
        Me.Label30.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label30.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label30.Location = New System.Drawing.Point(6, 104)
        Me.Label30.Name = "Label30"
        Me.Label30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label30.Size = New System.Drawing.Size(168, 18)
        Me.Label30.TabIndex = 700
        Me.Label30.Text = "有功电能"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label25.Location = New System.Drawing.Point(21, 95)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(98, 16)
        Me.Label25.TabIndex = 176
        Me.Label25.Text = "开机次数"
        '
        'Button5
        '
        Me.Button5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button5.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.Button5.ForeColor = System.Drawing.Color.Black
        Me.Button5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button5.Location = New System.Drawing.Point(251, 90)
        Me.Button5.Name = "Button5"
        Me.Button5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button5.Size = New System.Drawing.Size(107, 25)
        Me.Button5.TabIndex = 185
        Me.Button5.Text = "设置"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.GroupBox9)
        Me.GroupBox7.Controls.Add(Me.NumericUpDown3)
        Me.GroupBox7.Controls.Add(Me.NumericUpDown10)
        Me.GroupBox7.Controls.Add(Me.GroupBox8)
        Me.GroupBox7.Controls.Add(Me.Button7)
        Me.GroupBox7.Controls.Add(Me.Label17)
        Me.GroupBox7.Controls.Add(Me.Label20)
        Me.GroupBox7.Controls.Add(Me.Button9)
        Me.GroupBox7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox7.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox7.Location = New System.Drawing.Point(7, 476)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(597, 180)
        Me.GroupBox7.TabIndex = 708
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "用户累计A"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Label18)
        Me.GroupBox9.Controls.Add(Me.Label19)
        Me.GroupBox9.Controls.Add(Me.NumericUpDown8)
        Me.GroupBox9.Controls.Add(Me.Button8)
        Me.GroupBox9.Controls.Add(Me.NumericUpDown9)
        Me.GroupBox9.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.GroupBox9.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox9.Location = New System.Drawing.Point(10, 22)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(369, 54)
        Me.GroupBox9.TabIndex = 717
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "时间"
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label18.Location = New System.Drawing.Point(97, 25)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(44, 16)
        Me.Label18.TabIndex = 714
        Me.Label18.Text = "小时"
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label19.Location = New System.Drawing.Point(189, 25)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(40, 16)
        Me.Label19.TabIndex = 716
        Me.Label19.Text = "分钟"
        '
        'NumericUpDown8
        '
        Me.NumericUpDown8.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.NumericUpDown8.Location = New System.Drawing.Point(10, 21)
        Me.NumericUpDown8.Maximum = New Decimal(New Integer() {65534, 0, 0, 0})
        Me.NumericUpDown8.Name = "NumericUpDown8"
        Me.NumericUpDown8.Size = New System.Drawing.Size(83, 24)
        Me.NumericUpDown8.TabIndex = 713
        Me.NumericUpDown8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Button8
        '
        Me.Button8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button8.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.Button8.ForeColor = System.Drawing.Color.Black
        Me.Button8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button8.Location = New System.Drawing.Point(241, 23)
        Me.Button8.Name = "Button8"
        Me.Button8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button8.Size = New System.Drawing.Size(107, 25)
        Me.Button8.TabIndex = 184
        Me.Button8.Text = "设置"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'NumericUpDown9
        '
        Me.NumericUpDown9.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.NumericUpDown9.Location = New System.Drawing.Point(145, 21)
        Me.NumericUpDown9.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumericUpDown9.Name = "NumericUpDown9"
        Me.NumericUpDown9.Size = New System.Drawing.Size(42, 24)
        Me.NumericUpDown9.TabIndex = 715
        Me.NumericUpDown9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumericUpDown3
        '
        Me.NumericUpDown3.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.NumericUpDown3.Location = New System.Drawing.Point(117, 89)
        Me.NumericUpDown3.Maximum = New Decimal(New Integer() {65534, 0, 0, 0})
        Me.NumericUpDown3.Name = "NumericUpDown3"
        Me.NumericUpDown3.Size = New System.Drawing.Size(120, 24)
        Me.NumericUpDown3.TabIndex = 186
        Me.NumericUpDown3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumericUpDown10
        '
        Me.NumericUpDown10.DecimalPlaces = 1
        Me.NumericUpDown10.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.NumericUpDown10.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown10.Location = New System.Drawing.Point(117, 129)
        Me.NumericUpDown10.Maximum = New Decimal(New Integer() {99999999, 0, 0, 65536})
        Me.NumericUpDown10.Name = "NumericUpDown10"
        Me.NumericUpDown10.Size = New System.Drawing.Size(120, 24)
        Me.NumericUpDown10.TabIndex = 712
        Me.NumericUpDown10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label23)
        Me.GroupBox8.Controls.Add(Me.Label22)
        Me.GroupBox8.Controls.Add(Me.Label21)
        Me.GroupBox8.Controls.Add(Me.Label3)
        Me.GroupBox8.Controls.Add(Me.Label14)
        Me.GroupBox8.Controls.Add(Me.Label16)
        Me.GroupBox8.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.GroupBox8.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox8.Location = New System.Drawing.Point(401, 15)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox8.Size = New System.Drawing.Size(182, 159)
        Me.GroupBox8.TabIndex = 698
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "A"
        '
        'Label23
        '
        Me.Label23.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label23.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label23.Location = New System.Drawing.Point(6, 111)
        Me.Label23.Name = "Label23"
        Me.Label23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label23.Size = New System.Drawing.Size(168, 18)
        Me.Label23.TabIndex = 700
        Me.Label23.Text = "有功电能"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label22
        '
        Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label22.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label22.Location = New System.Drawing.Point(6, 17)
        Me.Label22.Name = "Label22"
        Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label22.Size = New System.Drawing.Size(168, 18)
        Me.Label22.TabIndex = 187
        Me.Label22.Text = "累计运行时间"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label21
        '
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label21.Location = New System.Drawing.Point(6, 64)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(168, 18)
        Me.Label21.TabIndex = 189
        Me.Label21.Text = "累计开机次数"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label3
        '
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 15.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(6, 84)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(168, 25)
        Me.Label3.TabIndex = 699
        Me.Label3.Text = "---"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label14
        '
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("Arial", 15.0!, System.Drawing.FontStyle.Bold)
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label14.Location = New System.Drawing.Point(6, 131)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(168, 25)
        Me.Label14.TabIndex = 699
        Me.Label14.Text = "---"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label16
        '
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.Font = New System.Drawing.Font("Arial", 15.0!, System.Drawing.FontStyle.Bold)
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label16.Location = New System.Drawing.Point(6, 37)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(168, 25)
        Me.Label16.TabIndex = 699
        Me.Label16.Text = "XX:XX:XX"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Button7
        '
        Me.Button7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button7.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.Button7.ForeColor = System.Drawing.Color.Black
        Me.Button7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button7.Location = New System.Drawing.Point(251, 89)
        Me.Button7.Name = "Button7"
        Me.Button7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button7.Size = New System.Drawing.Size(107, 25)
        Me.Button7.TabIndex = 185
        Me.Button7.Text = "设置"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label17.Location = New System.Drawing.Point(21, 94)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(98, 16)
        Me.Label17.TabIndex = 176
        Me.Label17.Text = "开机次数"
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label20.Location = New System.Drawing.Point(21, 134)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(98, 16)
        Me.Label20.TabIndex = 708
        Me.Label20.Text = "有功电能"
        '
        'Button9
        '
        Me.Button9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button9.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.Button9.ForeColor = System.Drawing.Color.Black
        Me.Button9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button9.Location = New System.Drawing.Point(251, 129)
        Me.Button9.Name = "Button9"
        Me.Button9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button9.Size = New System.Drawing.Size(107, 25)
        Me.Button9.TabIndex = 702
        Me.Button9.Text = "设置"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Groupbox4
        '
        Me.Groupbox4.Controls.Add(Me.NumericUpDown4)
        Me.Groupbox4.Controls.Add(Me.NumericUpDown7)
        Me.Groupbox4.Controls.Add(Me.NumericUpDown2)
        Me.Groupbox4.Controls.Add(Me.Button2)
        Me.Groupbox4.Controls.Add(Me.Button3)
        Me.Groupbox4.Controls.Add(Me.Button1)
        Me.Groupbox4.Controls.Add(Me.RunEnergySet_Command)
        Me.Groupbox4.Controls.Add(Me.GroupBox5)
        Me.Groupbox4.Controls.Add(Me.Label10)
        Me.Groupbox4.Controls.Add(Me.Label11)
        Me.Groupbox4.Controls.Add(Me.Label9)
        Me.Groupbox4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Groupbox4.ForeColor = System.Drawing.Color.Blue
        Me.Groupbox4.Location = New System.Drawing.Point(7, 313)
        Me.Groupbox4.Name = "Groupbox4"
        Me.Groupbox4.Padding = New System.Windows.Forms.Padding(0)
        Me.Groupbox4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Groupbox4.Size = New System.Drawing.Size(597, 156)
        Me.Groupbox4.TabIndex = 706
        Me.Groupbox4.TabStop = False
        Me.Groupbox4.Text = "累计电能"
        '
        'NumericUpDown4
        '
        Me.NumericUpDown4.DecimalPlaces = 1
        Me.NumericUpDown4.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.NumericUpDown4.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown4.Location = New System.Drawing.Point(117, 119)
        Me.NumericUpDown4.Maximum = New Decimal(New Integer() {99999999, 0, 0, 65536})
        Me.NumericUpDown4.Name = "NumericUpDown4"
        Me.NumericUpDown4.Size = New System.Drawing.Size(120, 24)
        Me.NumericUpDown4.TabIndex = 712
        Me.NumericUpDown4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumericUpDown7
        '
        Me.NumericUpDown7.DecimalPlaces = 1
        Me.NumericUpDown7.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.NumericUpDown7.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown7.Location = New System.Drawing.Point(118, 76)
        Me.NumericUpDown7.Maximum = New Decimal(New Integer() {99999999, 0, 0, 65536})
        Me.NumericUpDown7.Name = "NumericUpDown7"
        Me.NumericUpDown7.Size = New System.Drawing.Size(120, 24)
        Me.NumericUpDown7.TabIndex = 712
        Me.NumericUpDown7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumericUpDown2
        '
        Me.NumericUpDown2.DecimalPlaces = 1
        Me.NumericUpDown2.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.NumericUpDown2.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown2.Location = New System.Drawing.Point(118, 33)
        Me.NumericUpDown2.Maximum = New Decimal(New Integer() {99999999, 0, 0, 65536})
        Me.NumericUpDown2.Name = "NumericUpDown2"
        Me.NumericUpDown2.Size = New System.Drawing.Size(120, 24)
        Me.NumericUpDown2.TabIndex = 712
        Me.NumericUpDown2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Button2
        '
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button2.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.Button2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button2.Location = New System.Drawing.Point(253, 119)
        Me.Button2.Name = "Button2"
        Me.Button2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button2.Size = New System.Drawing.Size(107, 25)
        Me.Button2.TabIndex = 702
        Me.Button2.Text = "设置"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button3.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.Button3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button3.Location = New System.Drawing.Point(253, 76)
        Me.Button3.Name = "Button3"
        Me.Button3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button3.Size = New System.Drawing.Size(107, 25)
        Me.Button3.TabIndex = 702
        Me.Button3.Text = "设置"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button1.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.Button1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button1.Location = New System.Drawing.Point(252, 76)
        Me.Button1.Name = "Button1"
        Me.Button1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button1.Size = New System.Drawing.Size(107, 25)
        Me.Button1.TabIndex = 702
        Me.Button1.Text = "设置"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'RunEnergySet_Command
        '
        Me.RunEnergySet_Command.Cursor = System.Windows.Forms.Cursors.Default
        Me.RunEnergySet_Command.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.RunEnergySet_Command.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RunEnergySet_Command.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RunEnergySet_Command.Location = New System.Drawing.Point(253, 33)
        Me.RunEnergySet_Command.Name = "RunEnergySet_Command"
        Me.RunEnergySet_Command.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RunEnergySet_Command.Size = New System.Drawing.Size(107, 25)
        Me.RunEnergySet_Command.TabIndex = 702
        Me.RunEnergySet_Command.Text = "设置"
        Me.RunEnergySet_Command.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label6)
        Me.GroupBox5.Controls.Add(Me._Run_Label_4)
        Me.GroupBox5.Controls.Add(Me.Label4)
        Me.GroupBox5.Controls.Add(Me._Run_Label_3)
        Me.GroupBox5.Controls.Add(Me._Label66_10)
        Me.GroupBox5.Controls.Add(Me._Run_Label_2)
        Me.GroupBox5.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.GroupBox5.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox5.Location = New System.Drawing.Point(401, 14)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox5.Size = New System.Drawing.Size(182, 136)
        Me.GroupBox5.TabIndex = 698
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "当前模块"
        '
        'Label6
        '
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(6, 94)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(168, 17)
        Me.Label6.TabIndex = 700
        Me.Label6.Text = "视在电能"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Run_Label_4
        '
        Me._Run_Label_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Run_Label_4.Font = New System.Drawing.Font("Arial", 15.0!, System.Drawing.FontStyle.Bold)
        Me._Run_Label_4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._Run_Label_4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me._Run_Label_4.Location = New System.Drawing.Point(6, 111)
        Me._Run_Label_4.Name = "_Run_Label_4"
        Me._Run_Label_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Run_Label_4.Size = New System.Drawing.Size(168, 20)
        Me._Run_Label_4.TabIndex = 699
        Me._Run_Label_4.Text = "---"
        Me._Run_Label_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label4
        '
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(6, 57)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(168, 17)
        Me.Label4.TabIndex = 700
        Me.Label4.Text = "无功电能"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Run_Label_3
        '
        Me._Run_Label_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Run_Label_3.Font = New System.Drawing.Font("Arial", 15.0!, System.Drawing.FontStyle.Bold)
        Me._Run_Label_3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._Run_Label_3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me._Run_Label_3.Location = New System.Drawing.Point(6, 74)
        Me._Run_Label_3.Name = "_Run_Label_3"
        Me._Run_Label_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Run_Label_3.Size = New System.Drawing.Size(168, 20)
        Me._Run_Label_3.TabIndex = 699
        Me._Run_Label_3.Text = "---"
        Me._Run_Label_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label66_10
        '
        Me._Label66_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label66_10.Font = New System.Drawing.Font("Arial", 10.5!)
        Me._Label66_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label66_10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me._Label66_10.Location = New System.Drawing.Point(6, 20)
        Me._Label66_10.Name = "_Label66_10"
        Me._Label66_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label66_10.Size = New System.Drawing.Size(168, 17)
        Me._Label66_10.TabIndex = 700
        Me._Label66_10.Text = "有功电能"
        Me._Label66_10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Run_Label_2
        '
        Me._Run_Label_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Run_Label_2.Font = New System.Drawing.Font("Arial", 15.0!, System.Drawing.FontStyle.Bold)
        Me._Run_Label_2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._Run_Label_2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me._Run_Label_2.Location = New System.Drawing.Point(6, 37)
        Me._Run_Label_2.Name = "_Run_Label_2"
        Me._Run_Label_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Run_Label_2.Size = New System.Drawing.Size(168, 20)
        Me._Run_Label_2.TabIndex = 699
        Me._Run_Label_2.Text = "---"
        Me._Run_Label_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(19, 123)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(98, 16)
        Me.Label10.TabIndex = 708
        Me.Label10.Text = "视在电能"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(19, 80)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(98, 16)
        Me.Label11.TabIndex = 708
        Me.Label11.Text = "无功电能"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(19, 37)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(100, 16)
        Me.Label9.TabIndex = 708
        Me.Label9.Text = "有功电能"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Groupbox3
        '
        Me.Groupbox3.Controls.Add(Me.GroupBox1)
        Me.Groupbox3.Controls.Add(Me.NumericUpDown1)
        Me.Groupbox3.Controls.Add(Me.RunNumSet_Command)
        Me.Groupbox3.Controls.Add(Me.Label8)
        Me.Groupbox3.Controls.Add(Me._Frame2_94)
        Me.Groupbox3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Groupbox3.ForeColor = System.Drawing.Color.Blue
        Me.Groupbox3.Location = New System.Drawing.Point(7, 176)
        Me.Groupbox3.Name = "Groupbox3"
        Me.Groupbox3.Padding = New System.Windows.Forms.Padding(0)
        Me.Groupbox3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Groupbox3.Size = New System.Drawing.Size(597, 130)
        Me.Groupbox3.TabIndex = 704
        Me.Groupbox3.TabStop = False
        Me.Groupbox3.Text = "累计运行"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.NumericUpDown5)
        Me.GroupBox1.Controls.Add(Me.RuntimeSet_Command)
        Me.GroupBox1.Controls.Add(Me.NumericUpDown6)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(10, 22)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(369, 54)
        Me.GroupBox1.TabIndex = 717
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "时间"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(97, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(44, 16)
        Me.Label1.TabIndex = 714
        Me.Label1.Text = "小时"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(189, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 16)
        Me.Label2.TabIndex = 716
        Me.Label2.Text = "分钟"
        '
        'NumericUpDown5
        '
        Me.NumericUpDown5.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.NumericUpDown5.Location = New System.Drawing.Point(10, 19)
        Me.NumericUpDown5.Maximum = New Decimal(New Integer() {65534, 0, 0, 0})
        Me.NumericUpDown5.Name = "NumericUpDown5"
        Me.NumericUpDown5.Size = New System.Drawing.Size(83, 24)
        Me.NumericUpDown5.TabIndex = 713
        Me.NumericUpDown5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'RuntimeSet_Command
        '
        Me.RuntimeSet_Command.Cursor = System.Windows.Forms.Cursors.Default
        Me.RuntimeSet_Command.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.RuntimeSet_Command.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RuntimeSet_Command.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RuntimeSet_Command.Location = New System.Drawing.Point(242, 17)
        Me.RuntimeSet_Command.Name = "RuntimeSet_Command"
        Me.RuntimeSet_Command.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RuntimeSet_Command.Size = New System.Drawing.Size(107, 25)
        Me.RuntimeSet_Command.TabIndex = 184
        Me.RuntimeSet_Command.Text = "设置"
        Me.RuntimeSet_Command.UseVisualStyleBackColor = True
        '
        'NumericUpDown6
        '
        Me.NumericUpDown6.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.NumericUpDown6.Location = New System.Drawing.Point(145, 19)
        Me.NumericUpDown6.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumericUpDown6.Name = "NumericUpDown6"
        Me.NumericUpDown6.Size = New System.Drawing.Size(42, 24)
        Me.NumericUpDown6.TabIndex = 715
        Me.NumericUpDown6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.NumericUpDown1.Location = New System.Drawing.Point(116, 91)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {65534, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(120, 24)
        Me.NumericUpDown1.TabIndex = 186
        Me.NumericUpDown1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'RunNumSet_Command
        '
        Me.RunNumSet_Command.Cursor = System.Windows.Forms.Cursors.Default
        Me.RunNumSet_Command.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.RunNumSet_Command.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RunNumSet_Command.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RunNumSet_Command.Location = New System.Drawing.Point(252, 94)
        Me.RunNumSet_Command.Name = "RunNumSet_Command"
        Me.RunNumSet_Command.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RunNumSet_Command.Size = New System.Drawing.Size(107, 25)
        Me.RunNumSet_Command.TabIndex = 185
        Me.RunNumSet_Command.Text = "设置"
        Me.RunNumSet_Command.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(20, 94)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(90, 21)
        Me.Label8.TabIndex = 176
        Me.Label8.Text = "开机次数"
        '
        '_Frame2_94
        '
        Me._Frame2_94.Controls.Add(Me._Run_Label_1)
        Me._Frame2_94.Controls.Add(Me._Run_Label_0)
        Me._Frame2_94.Controls.Add(Me._Label66_7)
        Me._Frame2_94.Controls.Add(Me._Label66_8)
        Me._Frame2_94.Font = New System.Drawing.Font("Arial", 10.5!)
        Me._Frame2_94.ForeColor = System.Drawing.Color.Blue
        Me._Frame2_94.Location = New System.Drawing.Point(401, 14)
        Me._Frame2_94.Name = "_Frame2_94"
        Me._Frame2_94.Padding = New System.Windows.Forms.Padding(0)
        Me._Frame2_94.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame2_94.Size = New System.Drawing.Size(182, 109)
        Me._Frame2_94.TabIndex = 174
        Me._Frame2_94.TabStop = False
        Me._Frame2_94.Text = "当前模块"
        '
        '_Run_Label_1
        '
        Me._Run_Label_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Run_Label_1.Font = New System.Drawing.Font("Arial", 15.0!, System.Drawing.FontStyle.Bold)
        Me._Run_Label_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._Run_Label_1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me._Run_Label_1.Location = New System.Drawing.Point(6, 78)
        Me._Run_Label_1.Name = "_Run_Label_1"
        Me._Run_Label_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Run_Label_1.Size = New System.Drawing.Size(168, 24)
        Me._Run_Label_1.TabIndex = 190
        Me._Run_Label_1.Text = "---"
        Me._Run_Label_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Run_Label_0
        '
        Me._Run_Label_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Run_Label_0.Font = New System.Drawing.Font("Arial", 15.0!, System.Drawing.FontStyle.Bold)
        Me._Run_Label_0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._Run_Label_0.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me._Run_Label_0.Location = New System.Drawing.Point(6, 37)
        Me._Run_Label_0.Name = "_Run_Label_0"
        Me._Run_Label_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Run_Label_0.Size = New System.Drawing.Size(168, 21)
        Me._Run_Label_0.TabIndex = 188
        Me._Run_Label_0.Text = "XX:XX:XX"
        Me._Run_Label_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label66_7
        '
        Me._Label66_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label66_7.Font = New System.Drawing.Font("Arial", 10.5!)
        Me._Label66_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label66_7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me._Label66_7.Location = New System.Drawing.Point(6, 21)
        Me._Label66_7.Name = "_Label66_7"
        Me._Label66_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label66_7.Size = New System.Drawing.Size(168, 16)
        Me._Label66_7.TabIndex = 187
        Me._Label66_7.Text = "累计运行时间"
        Me._Label66_7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label66_8
        '
        Me._Label66_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label66_8.Font = New System.Drawing.Font("Arial", 10.5!)
        Me._Label66_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label66_8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me._Label66_8.Location = New System.Drawing.Point(6, 61)
        Me._Label66_8.Name = "_Label66_8"
        Me._Label66_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label66_8.Size = New System.Drawing.Size(168, 16)
        Me._Label66_8.TabIndex = 189
        Me._Label66_8.Text = "累计开机次数"
        Me._Label66_8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Groupbox2
        '
        Me.Groupbox2.Controls.Add(Me.PCTime_Command)
        Me.Groupbox2.Controls.Add(Me._Frame2_88)
        Me.Groupbox2.Controls.Add(Me._Frame2_90)
        Me.Groupbox2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Groupbox2.ForeColor = System.Drawing.Color.Blue
        Me.Groupbox2.Location = New System.Drawing.Point(7, 4)
        Me.Groupbox2.Name = "Groupbox2"
        Me.Groupbox2.Padding = New System.Windows.Forms.Padding(0)
        Me.Groupbox2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Groupbox2.Size = New System.Drawing.Size(597, 165)
        Me.Groupbox2.TabIndex = 159
        Me.Groupbox2.TabStop = False
        Me.Groupbox2.Text = "日期/时间"
        '
        'PCTime_Command
        '
        Me.PCTime_Command.Cursor = System.Windows.Forms.Cursors.Default
        Me.PCTime_Command.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.PCTime_Command.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PCTime_Command.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PCTime_Command.Location = New System.Drawing.Point(209, 129)
        Me.PCTime_Command.Name = "PCTime_Command"
        Me.PCTime_Command.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PCTime_Command.Size = New System.Drawing.Size(151, 27)
        Me.PCTime_Command.TabIndex = 169
        Me.PCTime_Command.Text = "与电脑时间同步"
        Me.PCTime_Command.UseVisualStyleBackColor = True
        '
        '_Frame2_88
        '
        Me._Frame2_88.Controls.Add(Me.DateTimePicker2)
        Me._Frame2_88.Controls.Add(Me.DateTimePicker1)
        Me._Frame2_88.Controls.Add(Me.TimeSet_Command)
        Me._Frame2_88.Controls.Add(Me._Label68_0)
        Me._Frame2_88.Controls.Add(Me._Label68_1)
        Me._Frame2_88.Font = New System.Drawing.Font("Arial", 10.5!)
        Me._Frame2_88.ForeColor = System.Drawing.Color.Blue
        Me._Frame2_88.Location = New System.Drawing.Point(12, 24)
        Me._Frame2_88.Name = "_Frame2_88"
        Me._Frame2_88.Padding = New System.Windows.Forms.Padding(0)
        Me._Frame2_88.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame2_88.Size = New System.Drawing.Size(369, 97)
        Me._Frame2_88.TabIndex = 165
        Me._Frame2_88.TabStop = False
        Me._Frame2_88.Text = "设置模块日期/时间"
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.DateTimePicker2.Location = New System.Drawing.Point(65, 55)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.ShowUpDown = True
        Me.DateTimePicker2.Size = New System.Drawing.Size(119, 24)
        Me.DateTimePicker2.TabIndex = 170
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Checked = False
        Me.DateTimePicker1.CustomFormat = ""
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker1.Location = New System.Drawing.Point(65, 22)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(119, 24)
        Me.DateTimePicker1.TabIndex = 169
        Me.DateTimePicker1.Value = New Date(2015, 1, 1, 0, 0, 0, 0)
        '
        'TimeSet_Command
        '
        Me.TimeSet_Command.Cursor = System.Windows.Forms.Cursors.Default
        Me.TimeSet_Command.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.TimeSet_Command.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TimeSet_Command.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TimeSet_Command.Location = New System.Drawing.Point(241, 37)
        Me.TimeSet_Command.Name = "TimeSet_Command"
        Me.TimeSet_Command.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TimeSet_Command.Size = New System.Drawing.Size(107, 27)
        Me.TimeSet_Command.TabIndex = 166
        Me.TimeSet_Command.Text = "设置"
        Me.TimeSet_Command.UseVisualStyleBackColor = True
        '
        '_Label68_0
        '
        Me._Label68_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label68_0.Font = New System.Drawing.Font("Arial", 10.5!)
        Me._Label68_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label68_0.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me._Label68_0.Location = New System.Drawing.Point(8, 22)
        Me._Label68_0.Name = "_Label68_0"
        Me._Label68_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label68_0.Size = New System.Drawing.Size(39, 17)
        Me._Label68_0.TabIndex = 168
        Me._Label68_0.Text = "日期"
        '
        '_Label68_1
        '
        Me._Label68_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label68_1.Font = New System.Drawing.Font("Arial", 10.5!)
        Me._Label68_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label68_1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me._Label68_1.Location = New System.Drawing.Point(8, 58)
        Me._Label68_1.Name = "_Label68_1"
        Me._Label68_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label68_1.Size = New System.Drawing.Size(39, 17)
        Me._Label68_1.TabIndex = 167
        Me._Label68_1.Text = "时间"
        '
        '_Frame2_90
        '
        Me._Frame2_90.Controls.Add(Me._Label68_2)
        Me._Frame2_90.Controls.Add(Me.Date_Label)
        Me._Frame2_90.Controls.Add(Me._Label68_4)
        Me._Frame2_90.Controls.Add(Me.Time_Label)
        Me._Frame2_90.Font = New System.Drawing.Font("Arial", 10.5!)
        Me._Frame2_90.ForeColor = System.Drawing.Color.Blue
        Me._Frame2_90.Location = New System.Drawing.Point(401, 16)
        Me._Frame2_90.Name = "_Frame2_90"
        Me._Frame2_90.Padding = New System.Windows.Forms.Padding(0)
        Me._Frame2_90.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame2_90.Size = New System.Drawing.Size(182, 140)
        Me._Frame2_90.TabIndex = 159
        Me._Frame2_90.TabStop = False
        Me._Frame2_90.Text = "当前模块"
        '
        '_Label68_2
        '
        Me._Label68_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label68_2.Font = New System.Drawing.Font("Arial", 10.5!)
        Me._Label68_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label68_2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me._Label68_2.Location = New System.Drawing.Point(6, 24)
        Me._Label68_2.Name = "_Label68_2"
        Me._Label68_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label68_2.Size = New System.Drawing.Size(168, 17)
        Me._Label68_2.TabIndex = 163
        Me._Label68_2.Text = "模块日期(yyyy-mm-dd)"
        Me._Label68_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Date_Label
        '
        Me.Date_Label.Cursor = System.Windows.Forms.Cursors.Default
        Me.Date_Label.Font = New System.Drawing.Font("Arial", 15.0!, System.Drawing.FontStyle.Bold)
        Me.Date_Label.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Date_Label.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Date_Label.Location = New System.Drawing.Point(6, 48)
        Me.Date_Label.Name = "Date_Label"
        Me.Date_Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Date_Label.Size = New System.Drawing.Size(168, 28)
        Me.Date_Label.TabIndex = 162
        Me.Date_Label.Text = "XXXX-XX-XX"
        Me.Date_Label.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label68_4
        '
        Me._Label68_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label68_4.Font = New System.Drawing.Font("Arial", 10.5!)
        Me._Label68_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label68_4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me._Label68_4.Location = New System.Drawing.Point(6, 81)
        Me._Label68_4.Name = "_Label68_4"
        Me._Label68_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label68_4.Size = New System.Drawing.Size(168, 17)
        Me._Label68_4.TabIndex = 161
        Me._Label68_4.Text = "模块时间(hh:mm:ss)"
        Me._Label68_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Time_Label
        '
        Me.Time_Label.Cursor = System.Windows.Forms.Cursors.Default
        Me.Time_Label.Font = New System.Drawing.Font("Arial", 15.0!, System.Drawing.FontStyle.Bold)
        Me.Time_Label.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Time_Label.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Time_Label.Location = New System.Drawing.Point(6, 104)
        Me.Time_Label.Name = "Time_Label"
        Me.Time_Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Time_Label.Size = New System.Drawing.Size(168, 30)
        Me.Time_Label.TabIndex = 160
        Me.Time_Label.Text = "XX:XX:XX"
        Me.Time_Label.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'Frm_TimeAdjust
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(632, 858)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Frm_TimeAdjust"
        Me.Text = "Frm_TimeAdjust"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        CType(Me.NumericUpDown13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        CType(Me.NumericUpDown8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox8.ResumeLayout(False)
        Me.Groupbox4.ResumeLayout(False)
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.Groupbox3.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me._Frame2_94.ResumeLayout(False)
        Me.Groupbox2.ResumeLayout(False)
        Me._Frame2_88.ResumeLayout(False)
        Me._Frame2_90.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Public WithEvents Groupbox4 As System.Windows.Forms.GroupBox
    Friend WithEvents NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Public WithEvents RunEnergySet_Command As System.Windows.Forms.Button
    Public WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Public WithEvents _Label66_10 As System.Windows.Forms.Label
    Public WithEvents _Run_Label_2 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Groupbox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown5 As System.Windows.Forms.NumericUpDown
    Public WithEvents RuntimeSet_Command As System.Windows.Forms.Button
    Friend WithEvents NumericUpDown6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Public WithEvents RunNumSet_Command As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents _Frame2_94 As System.Windows.Forms.GroupBox
    Public WithEvents _Run_Label_1 As System.Windows.Forms.Label
    Public WithEvents _Run_Label_0 As System.Windows.Forms.Label
    Public WithEvents _Label66_7 As System.Windows.Forms.Label
    Public WithEvents _Label66_8 As System.Windows.Forms.Label
    Public WithEvents Groupbox2 As System.Windows.Forms.GroupBox
    Public WithEvents _Frame2_88 As System.Windows.Forms.GroupBox
    Friend WithEvents DateTimePicker2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Public WithEvents TimeSet_Command As System.Windows.Forms.Button
    Public WithEvents _Label68_0 As System.Windows.Forms.Label
    Public WithEvents _Label68_1 As System.Windows.Forms.Label
    Public WithEvents PCTime_Command As System.Windows.Forms.Button
    Public WithEvents _Frame2_90 As System.Windows.Forms.GroupBox
    Public WithEvents _Label68_2 As System.Windows.Forms.Label
    Public WithEvents Date_Label As System.Windows.Forms.Label
    Public WithEvents _Label68_4 As System.Windows.Forms.Label
    Public WithEvents Time_Label As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents NumericUpDown4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown7 As System.Windows.Forms.NumericUpDown
    Public WithEvents Button2 As System.Windows.Forms.Button
    Public WithEvents Button3 As System.Windows.Forms.Button
    Public WithEvents Button1 As System.Windows.Forms.Button
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents _Run_Label_4 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents _Run_Label_3 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown13 As System.Windows.Forms.NumericUpDown
    Public WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents NumericUpDown14 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown12 As System.Windows.Forms.NumericUpDown
    Public WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents NumericUpDown11 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Public WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Public WithEvents Label13 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label28 As System.Windows.Forms.Label
    Public WithEvents Label29 As System.Windows.Forms.Label
    Public WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Public WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown8 As System.Windows.Forms.NumericUpDown
    Public WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents NumericUpDown9 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown10 As System.Windows.Forms.NumericUpDown
    Public WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Public WithEvents Label23 As System.Windows.Forms.Label
    Public WithEvents Label22 As System.Windows.Forms.Label
    Public WithEvents Label21 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents Label16 As System.Windows.Forms.Label
    Public WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Public WithEvents Button9 As System.Windows.Forms.Button
End Class
