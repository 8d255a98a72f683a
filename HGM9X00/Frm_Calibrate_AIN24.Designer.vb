Partial Class Frm_Calibrate_AIN24
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Calibrate_AIN24))
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Button49 = New System.Windows.Forms.Button()
        Me.Button33 = New System.Windows.Forms.Button()
        Me.Button27 = New System.Windows.Forms.Button()
        Me.NumericUpDown24 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown5 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown23 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown14 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown22 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown4 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown21 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown13 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown19 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown3 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown18 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown10 = New System.Windows.Forms.NumericUpDown()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.Button45 = New System.Windows.Forms.Button()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button44 = New System.Windows.Forms.Button()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.NumericUpDown17 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.NumericUpDown16 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown8 = New System.Windows.Forms.NumericUpDown()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.NumericUpDown15 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown11 = New System.Windows.Forms.NumericUpDown()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.NumericUpDown12 = New System.Windows.Forms.NumericUpDown()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown9 = New System.Windows.Forms.NumericUpDown()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.NumericUpDown6 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown7 = New System.Windows.Forms.NumericUpDown()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.NumericUpDown20 = New System.Windows.Forms.NumericUpDown()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Button26 = New System.Windows.Forms.Button()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.NumericUpDown25 = New System.Windows.Forms.NumericUpDown()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Err1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.GroupBox7.SuspendLayout()
        CType(Me.NumericUpDown24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Err1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox7
        '
        Me.GroupBox7.AccessibleDescription = Nothing
        Me.GroupBox7.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox7, "GroupBox7")
        Me.GroupBox7.BackgroundImage = Nothing
        Me.GroupBox7.Controls.Add(Me.Button49)
        Me.GroupBox7.Controls.Add(Me.Button33)
        Me.GroupBox7.Controls.Add(Me.Button27)
        Me.GroupBox7.Controls.Add(Me.NumericUpDown24)
        Me.GroupBox7.Controls.Add(Me.NumericUpDown5)
        Me.GroupBox7.Controls.Add(Me.NumericUpDown23)
        Me.GroupBox7.Controls.Add(Me.NumericUpDown14)
        Me.GroupBox7.Controls.Add(Me.NumericUpDown22)
        Me.GroupBox7.Controls.Add(Me.NumericUpDown4)
        Me.GroupBox7.Controls.Add(Me.NumericUpDown21)
        Me.GroupBox7.Controls.Add(Me.NumericUpDown13)
        Me.GroupBox7.Controls.Add(Me.NumericUpDown19)
        Me.GroupBox7.Controls.Add(Me.NumericUpDown3)
        Me.GroupBox7.Controls.Add(Me.NumericUpDown18)
        Me.GroupBox7.Controls.Add(Me.NumericUpDown10)
        Me.GroupBox7.Controls.Add(Me.Button21)
        Me.GroupBox7.Controls.Add(Me.Button5)
        Me.GroupBox7.Controls.Add(Me.Button20)
        Me.GroupBox7.Controls.Add(Me.Button45)
        Me.GroupBox7.Controls.Add(Me.Button19)
        Me.GroupBox7.Controls.Add(Me.Button4)
        Me.GroupBox7.Controls.Add(Me.Button18)
        Me.GroupBox7.Controls.Add(Me.Button44)
        Me.GroupBox7.Controls.Add(Me.Button17)
        Me.GroupBox7.Controls.Add(Me.Button3)
        Me.GroupBox7.Controls.Add(Me.Button16)
        Me.GroupBox7.Controls.Add(Me.Button10)
        Me.GroupBox7.Controls.Add(Me.Label42)
        Me.GroupBox7.Controls.Add(Me.Label10)
        Me.GroupBox7.Controls.Add(Me.Label41)
        Me.GroupBox7.Controls.Add(Me.Label9)
        Me.GroupBox7.Controls.Add(Me.Label40)
        Me.GroupBox7.Controls.Add(Me.Label68)
        Me.GroupBox7.Controls.Add(Me.Label39)
        Me.GroupBox7.Controls.Add(Me.Label8)
        Me.GroupBox7.Controls.Add(Me.Label38)
        Me.GroupBox7.Controls.Add(Me.Label65)
        Me.GroupBox7.Controls.Add(Me.Label37)
        Me.GroupBox7.Controls.Add(Me.Label7)
        Me.GroupBox7.Controls.Add(Me.Label36)
        Me.GroupBox7.Controls.Add(Me.Label19)
        Me.GroupBox7.Controls.Add(Me.Label35)
        Me.GroupBox7.Controls.Add(Me.Label6)
        Me.GroupBox7.Controls.Add(Me.Label34)
        Me.GroupBox7.Controls.Add(Me.Label67)
        Me.GroupBox7.Controls.Add(Me.Label33)
        Me.GroupBox7.Controls.Add(Me.Label5)
        Me.GroupBox7.Controls.Add(Me.Label32)
        Me.GroupBox7.Controls.Add(Me.Label64)
        Me.GroupBox7.Controls.Add(Me.NumericUpDown17)
        Me.GroupBox7.Controls.Add(Me.NumericUpDown2)
        Me.GroupBox7.Controls.Add(Me.Label31)
        Me.GroupBox7.Controls.Add(Me.Label20)
        Me.GroupBox7.Controls.Add(Me.NumericUpDown16)
        Me.GroupBox7.Controls.Add(Me.NumericUpDown8)
        Me.GroupBox7.Controls.Add(Me.Button15)
        Me.GroupBox7.Controls.Add(Me.Button2)
        Me.GroupBox7.Controls.Add(Me.NumericUpDown15)
        Me.GroupBox7.Controls.Add(Me.NumericUpDown11)
        Me.GroupBox7.Controls.Add(Me.Button14)
        Me.GroupBox7.Controls.Add(Me.Label30)
        Me.GroupBox7.Controls.Add(Me.Button8)
        Me.GroupBox7.Controls.Add(Me.Button13)
        Me.GroupBox7.Controls.Add(Me.Label4)
        Me.GroupBox7.Controls.Add(Me.Label29)
        Me.GroupBox7.Controls.Add(Me.Button11)
        Me.GroupBox7.Controls.Add(Me.Label28)
        Me.GroupBox7.Controls.Add(Me.Label16)
        Me.GroupBox7.Controls.Add(Me.Label27)
        Me.GroupBox7.Controls.Add(Me.Label3)
        Me.GroupBox7.Controls.Add(Me.Label26)
        Me.GroupBox7.Controls.Add(Me.Label21)
        Me.GroupBox7.Controls.Add(Me.NumericUpDown12)
        Me.GroupBox7.Controls.Add(Me.Label15)
        Me.GroupBox7.Controls.Add(Me.Label25)
        Me.GroupBox7.Controls.Add(Me.NumericUpDown1)
        Me.GroupBox7.Controls.Add(Me.NumericUpDown9)
        Me.GroupBox7.Controls.Add(Me.Label22)
        Me.GroupBox7.Controls.Add(Me.Button12)
        Me.GroupBox7.Controls.Add(Me.NumericUpDown6)
        Me.GroupBox7.Controls.Add(Me.NumericUpDown7)
        Me.GroupBox7.Controls.Add(Me.Button1)
        Me.GroupBox7.Controls.Add(Me.Button9)
        Me.GroupBox7.Controls.Add(Me.NumericUpDown20)
        Me.GroupBox7.Controls.Add(Me.Label24)
        Me.GroupBox7.Controls.Add(Me.Button6)
        Me.GroupBox7.Controls.Add(Me.Button7)
        Me.GroupBox7.Controls.Add(Me.Label2)
        Me.GroupBox7.Controls.Add(Me.Label23)
        Me.GroupBox7.Controls.Add(Me.Button26)
        Me.GroupBox7.Controls.Add(Me.Label18)
        Me.GroupBox7.Controls.Add(Me.Label12)
        Me.GroupBox7.Controls.Add(Me.Label17)
        Me.GroupBox7.Controls.Add(Me.Label1)
        Me.GroupBox7.Controls.Add(Me.Label14)
        Me.GroupBox7.Controls.Add(Me.Label11)
        Me.GroupBox7.Controls.Add(Me.Label13)
        Me.GroupBox7.Controls.Add(Me.Label47)
        Me.GroupBox7.Controls.Add(Me.Label48)
        Me.Err1.SetError(Me.GroupBox7, resources.GetString("GroupBox7.Error"))
        Me.GroupBox7.ForeColor = System.Drawing.Color.Blue
        Me.Err1.SetIconAlignment(Me.GroupBox7, CType(resources.GetObject("GroupBox7.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.GroupBox7, CType(resources.GetObject("GroupBox7.IconPadding"), Integer))
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.TabStop = False
        '
        'Button49
        '
        Me.Button49.AccessibleDescription = Nothing
        Me.Button49.AccessibleName = Nothing
        resources.ApplyResources(Me.Button49, "Button49")
        Me.Button49.BackgroundImage = Nothing
        Me.Err1.SetError(Me.Button49, resources.GetString("Button49.Error"))
        Me.Button49.Font = Nothing
        Me.Button49.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Err1.SetIconAlignment(Me.Button49, CType(resources.GetObject("Button49.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.Button49, CType(resources.GetObject("Button49.IconPadding"), Integer))
        Me.Button49.Name = "Button49"
        Me.Button49.UseVisualStyleBackColor = True
        '
        'Button33
        '
        Me.Button33.AccessibleDescription = Nothing
        Me.Button33.AccessibleName = Nothing
        resources.ApplyResources(Me.Button33, "Button33")
        Me.Button33.BackgroundImage = Nothing
        Me.Err1.SetError(Me.Button33, resources.GetString("Button33.Error"))
        Me.Button33.ForeColor = System.Drawing.Color.Black
        Me.Err1.SetIconAlignment(Me.Button33, CType(resources.GetObject("Button33.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.Button33, CType(resources.GetObject("Button33.IconPadding"), Integer))
        Me.Button33.Name = "Button33"
        Me.Button33.UseVisualStyleBackColor = True
        '
        'Button27
        '
        Me.Button27.AccessibleDescription = Nothing
        Me.Button27.AccessibleName = Nothing
        resources.ApplyResources(Me.Button27, "Button27")
        Me.Button27.BackgroundImage = Nothing
        Me.Err1.SetError(Me.Button27, resources.GetString("Button27.Error"))
        Me.Button27.ForeColor = System.Drawing.Color.Black
        Me.Err1.SetIconAlignment(Me.Button27, CType(resources.GetObject("Button27.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.Button27, CType(resources.GetObject("Button27.IconPadding"), Integer))
        Me.Button27.Name = "Button27"
        Me.Button27.UseVisualStyleBackColor = True
        '
        'NumericUpDown24
        '
        Me.NumericUpDown24.AccessibleDescription = Nothing
        Me.NumericUpDown24.AccessibleName = Nothing
        resources.ApplyResources(Me.NumericUpDown24, "NumericUpDown24")
        Me.NumericUpDown24.DecimalPlaces = 1
        Me.Err1.SetError(Me.NumericUpDown24, resources.GetString("NumericUpDown24.Error"))
        Me.NumericUpDown24.ForeColor = System.Drawing.Color.Green
        Me.Err1.SetIconAlignment(Me.NumericUpDown24, CType(resources.GetObject("NumericUpDown24.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.NumericUpDown24, CType(resources.GetObject("NumericUpDown24.IconPadding"), Integer))
        Me.NumericUpDown24.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown24.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDown24.Name = "NumericUpDown24"
        Me.NumericUpDown24.Value = New Decimal(New Integer() {12, 0, 0, 0})
        '
        'NumericUpDown5
        '
        Me.NumericUpDown5.AccessibleDescription = Nothing
        Me.NumericUpDown5.AccessibleName = Nothing
        resources.ApplyResources(Me.NumericUpDown5, "NumericUpDown5")
        Me.NumericUpDown5.DecimalPlaces = 2
        Me.Err1.SetError(Me.NumericUpDown5, resources.GetString("NumericUpDown5.Error"))
        Me.NumericUpDown5.ForeColor = System.Drawing.Color.Green
        Me.Err1.SetIconAlignment(Me.NumericUpDown5, CType(resources.GetObject("NumericUpDown5.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.NumericUpDown5, CType(resources.GetObject("NumericUpDown5.IconPadding"), Integer))
        Me.NumericUpDown5.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.NumericUpDown5.Maximum = New Decimal(New Integer() {650, 0, 0, 0})
        Me.NumericUpDown5.Name = "NumericUpDown5"
        Me.NumericUpDown5.Value = New Decimal(New Integer() {12, 0, 0, 0})
        '
        'NumericUpDown23
        '
        Me.NumericUpDown23.AccessibleDescription = Nothing
        Me.NumericUpDown23.AccessibleName = Nothing
        resources.ApplyResources(Me.NumericUpDown23, "NumericUpDown23")
        Me.NumericUpDown23.DecimalPlaces = 1
        Me.Err1.SetError(Me.NumericUpDown23, resources.GetString("NumericUpDown23.Error"))
        Me.NumericUpDown23.ForeColor = System.Drawing.Color.Green
        Me.Err1.SetIconAlignment(Me.NumericUpDown23, CType(resources.GetObject("NumericUpDown23.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.NumericUpDown23, CType(resources.GetObject("NumericUpDown23.IconPadding"), Integer))
        Me.NumericUpDown23.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown23.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDown23.Name = "NumericUpDown23"
        Me.NumericUpDown23.Value = New Decimal(New Integer() {300, 0, 0, 0})
        '
        'NumericUpDown14
        '
        Me.NumericUpDown14.AccessibleDescription = Nothing
        Me.NumericUpDown14.AccessibleName = Nothing
        resources.ApplyResources(Me.NumericUpDown14, "NumericUpDown14")
        Me.NumericUpDown14.DecimalPlaces = 2
        Me.Err1.SetError(Me.NumericUpDown14, resources.GetString("NumericUpDown14.Error"))
        Me.NumericUpDown14.ForeColor = System.Drawing.Color.Green
        Me.Err1.SetIconAlignment(Me.NumericUpDown14, CType(resources.GetObject("NumericUpDown14.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.NumericUpDown14, CType(resources.GetObject("NumericUpDown14.IconPadding"), Integer))
        Me.NumericUpDown14.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.NumericUpDown14.Maximum = New Decimal(New Integer() {650, 0, 0, 0})
        Me.NumericUpDown14.Name = "NumericUpDown14"
        Me.NumericUpDown14.Value = New Decimal(New Integer() {12, 0, 0, 0})
        '
        'NumericUpDown22
        '
        Me.NumericUpDown22.AccessibleDescription = Nothing
        Me.NumericUpDown22.AccessibleName = Nothing
        resources.ApplyResources(Me.NumericUpDown22, "NumericUpDown22")
        Me.NumericUpDown22.DecimalPlaces = 1
        Me.Err1.SetError(Me.NumericUpDown22, resources.GetString("NumericUpDown22.Error"))
        Me.NumericUpDown22.ForeColor = System.Drawing.Color.Green
        Me.Err1.SetIconAlignment(Me.NumericUpDown22, CType(resources.GetObject("NumericUpDown22.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.NumericUpDown22, CType(resources.GetObject("NumericUpDown22.IconPadding"), Integer))
        Me.NumericUpDown22.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown22.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDown22.Name = "NumericUpDown22"
        Me.NumericUpDown22.Value = New Decimal(New Integer() {12, 0, 0, 0})
        '
        'NumericUpDown4
        '
        Me.NumericUpDown4.AccessibleDescription = Nothing
        Me.NumericUpDown4.AccessibleName = Nothing
        resources.ApplyResources(Me.NumericUpDown4, "NumericUpDown4")
        Me.NumericUpDown4.DecimalPlaces = 2
        Me.Err1.SetError(Me.NumericUpDown4, resources.GetString("NumericUpDown4.Error"))
        Me.NumericUpDown4.ForeColor = System.Drawing.Color.Green
        Me.Err1.SetIconAlignment(Me.NumericUpDown4, CType(resources.GetObject("NumericUpDown4.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.NumericUpDown4, CType(resources.GetObject("NumericUpDown4.IconPadding"), Integer))
        Me.NumericUpDown4.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.NumericUpDown4.Maximum = New Decimal(New Integer() {650, 0, 0, 0})
        Me.NumericUpDown4.Name = "NumericUpDown4"
        Me.NumericUpDown4.Value = New Decimal(New Integer() {12, 0, 0, 0})
        '
        'NumericUpDown21
        '
        Me.NumericUpDown21.AccessibleDescription = Nothing
        Me.NumericUpDown21.AccessibleName = Nothing
        resources.ApplyResources(Me.NumericUpDown21, "NumericUpDown21")
        Me.NumericUpDown21.DecimalPlaces = 1
        Me.Err1.SetError(Me.NumericUpDown21, resources.GetString("NumericUpDown21.Error"))
        Me.NumericUpDown21.ForeColor = System.Drawing.Color.Green
        Me.Err1.SetIconAlignment(Me.NumericUpDown21, CType(resources.GetObject("NumericUpDown21.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.NumericUpDown21, CType(resources.GetObject("NumericUpDown21.IconPadding"), Integer))
        Me.NumericUpDown21.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown21.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDown21.Name = "NumericUpDown21"
        Me.NumericUpDown21.Value = New Decimal(New Integer() {300, 0, 0, 0})
        '
        'NumericUpDown13
        '
        Me.NumericUpDown13.AccessibleDescription = Nothing
        Me.NumericUpDown13.AccessibleName = Nothing
        resources.ApplyResources(Me.NumericUpDown13, "NumericUpDown13")
        Me.NumericUpDown13.DecimalPlaces = 2
        Me.Err1.SetError(Me.NumericUpDown13, resources.GetString("NumericUpDown13.Error"))
        Me.NumericUpDown13.ForeColor = System.Drawing.Color.Green
        Me.Err1.SetIconAlignment(Me.NumericUpDown13, CType(resources.GetObject("NumericUpDown13.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.NumericUpDown13, CType(resources.GetObject("NumericUpDown13.IconPadding"), Integer))
        Me.NumericUpDown13.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.NumericUpDown13.Maximum = New Decimal(New Integer() {650, 0, 0, 0})
        Me.NumericUpDown13.Name = "NumericUpDown13"
        Me.NumericUpDown13.Value = New Decimal(New Integer() {12, 0, 0, 0})
        '
        'NumericUpDown19
        '
        Me.NumericUpDown19.AccessibleDescription = Nothing
        Me.NumericUpDown19.AccessibleName = Nothing
        resources.ApplyResources(Me.NumericUpDown19, "NumericUpDown19")
        Me.NumericUpDown19.DecimalPlaces = 1
        Me.Err1.SetError(Me.NumericUpDown19, resources.GetString("NumericUpDown19.Error"))
        Me.NumericUpDown19.ForeColor = System.Drawing.Color.Green
        Me.Err1.SetIconAlignment(Me.NumericUpDown19, CType(resources.GetObject("NumericUpDown19.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.NumericUpDown19, CType(resources.GetObject("NumericUpDown19.IconPadding"), Integer))
        Me.NumericUpDown19.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown19.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDown19.Name = "NumericUpDown19"
        Me.NumericUpDown19.Value = New Decimal(New Integer() {12, 0, 0, 0})
        '
        'NumericUpDown3
        '
        Me.NumericUpDown3.AccessibleDescription = Nothing
        Me.NumericUpDown3.AccessibleName = Nothing
        resources.ApplyResources(Me.NumericUpDown3, "NumericUpDown3")
        Me.NumericUpDown3.DecimalPlaces = 2
        Me.Err1.SetError(Me.NumericUpDown3, resources.GetString("NumericUpDown3.Error"))
        Me.NumericUpDown3.ForeColor = System.Drawing.Color.Green
        Me.Err1.SetIconAlignment(Me.NumericUpDown3, CType(resources.GetObject("NumericUpDown3.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.NumericUpDown3, CType(resources.GetObject("NumericUpDown3.IconPadding"), Integer))
        Me.NumericUpDown3.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.NumericUpDown3.Maximum = New Decimal(New Integer() {650, 0, 0, 0})
        Me.NumericUpDown3.Name = "NumericUpDown3"
        Me.NumericUpDown3.Value = New Decimal(New Integer() {12, 0, 0, 0})
        '
        'NumericUpDown18
        '
        Me.NumericUpDown18.AccessibleDescription = Nothing
        Me.NumericUpDown18.AccessibleName = Nothing
        resources.ApplyResources(Me.NumericUpDown18, "NumericUpDown18")
        Me.NumericUpDown18.DecimalPlaces = 1
        Me.Err1.SetError(Me.NumericUpDown18, resources.GetString("NumericUpDown18.Error"))
        Me.NumericUpDown18.ForeColor = System.Drawing.Color.Green
        Me.Err1.SetIconAlignment(Me.NumericUpDown18, CType(resources.GetObject("NumericUpDown18.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.NumericUpDown18, CType(resources.GetObject("NumericUpDown18.IconPadding"), Integer))
        Me.NumericUpDown18.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown18.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDown18.Name = "NumericUpDown18"
        Me.NumericUpDown18.Value = New Decimal(New Integer() {300, 0, 0, 0})
        '
        'NumericUpDown10
        '
        Me.NumericUpDown10.AccessibleDescription = Nothing
        Me.NumericUpDown10.AccessibleName = Nothing
        resources.ApplyResources(Me.NumericUpDown10, "NumericUpDown10")
        Me.NumericUpDown10.DecimalPlaces = 2
        Me.Err1.SetError(Me.NumericUpDown10, resources.GetString("NumericUpDown10.Error"))
        Me.NumericUpDown10.ForeColor = System.Drawing.Color.Green
        Me.Err1.SetIconAlignment(Me.NumericUpDown10, CType(resources.GetObject("NumericUpDown10.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.NumericUpDown10, CType(resources.GetObject("NumericUpDown10.IconPadding"), Integer))
        Me.NumericUpDown10.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.NumericUpDown10.Maximum = New Decimal(New Integer() {650, 0, 0, 0})
        Me.NumericUpDown10.Name = "NumericUpDown10"
        Me.NumericUpDown10.Value = New Decimal(New Integer() {12, 0, 0, 0})
        '
        'Button21
        '
        Me.Button21.AccessibleDescription = Nothing
        Me.Button21.AccessibleName = Nothing
        resources.ApplyResources(Me.Button21, "Button21")
        Me.Button21.BackgroundImage = Nothing
        Me.Err1.SetError(Me.Button21, resources.GetString("Button21.Error"))
        Me.Button21.ForeColor = System.Drawing.Color.Black
        Me.Err1.SetIconAlignment(Me.Button21, CType(resources.GetObject("Button21.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.Button21, CType(resources.GetObject("Button21.IconPadding"), Integer))
        Me.Button21.Name = "Button21"
        Me.Button21.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.AccessibleDescription = Nothing
        Me.Button5.AccessibleName = Nothing
        resources.ApplyResources(Me.Button5, "Button5")
        Me.Button5.BackgroundImage = Nothing
        Me.Err1.SetError(Me.Button5, resources.GetString("Button5.Error"))
        Me.Button5.ForeColor = System.Drawing.Color.Black
        Me.Err1.SetIconAlignment(Me.Button5, CType(resources.GetObject("Button5.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.Button5, CType(resources.GetObject("Button5.IconPadding"), Integer))
        Me.Button5.Name = "Button5"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button20
        '
        Me.Button20.AccessibleDescription = Nothing
        Me.Button20.AccessibleName = Nothing
        resources.ApplyResources(Me.Button20, "Button20")
        Me.Button20.BackgroundImage = Nothing
        Me.Err1.SetError(Me.Button20, resources.GetString("Button20.Error"))
        Me.Button20.ForeColor = System.Drawing.Color.Black
        Me.Err1.SetIconAlignment(Me.Button20, CType(resources.GetObject("Button20.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.Button20, CType(resources.GetObject("Button20.IconPadding"), Integer))
        Me.Button20.Name = "Button20"
        Me.Button20.UseVisualStyleBackColor = True
        '
        'Button45
        '
        Me.Button45.AccessibleDescription = Nothing
        Me.Button45.AccessibleName = Nothing
        resources.ApplyResources(Me.Button45, "Button45")
        Me.Button45.BackgroundImage = Nothing
        Me.Err1.SetError(Me.Button45, resources.GetString("Button45.Error"))
        Me.Button45.ForeColor = System.Drawing.Color.Black
        Me.Err1.SetIconAlignment(Me.Button45, CType(resources.GetObject("Button45.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.Button45, CType(resources.GetObject("Button45.IconPadding"), Integer))
        Me.Button45.Name = "Button45"
        Me.Button45.UseVisualStyleBackColor = True
        '
        'Button19
        '
        Me.Button19.AccessibleDescription = Nothing
        Me.Button19.AccessibleName = Nothing
        resources.ApplyResources(Me.Button19, "Button19")
        Me.Button19.BackgroundImage = Nothing
        Me.Err1.SetError(Me.Button19, resources.GetString("Button19.Error"))
        Me.Button19.ForeColor = System.Drawing.Color.Black
        Me.Err1.SetIconAlignment(Me.Button19, CType(resources.GetObject("Button19.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.Button19, CType(resources.GetObject("Button19.IconPadding"), Integer))
        Me.Button19.Name = "Button19"
        Me.Button19.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.AccessibleDescription = Nothing
        Me.Button4.AccessibleName = Nothing
        resources.ApplyResources(Me.Button4, "Button4")
        Me.Button4.BackgroundImage = Nothing
        Me.Err1.SetError(Me.Button4, resources.GetString("Button4.Error"))
        Me.Button4.ForeColor = System.Drawing.Color.Black
        Me.Err1.SetIconAlignment(Me.Button4, CType(resources.GetObject("Button4.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.Button4, CType(resources.GetObject("Button4.IconPadding"), Integer))
        Me.Button4.Name = "Button4"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button18
        '
        Me.Button18.AccessibleDescription = Nothing
        Me.Button18.AccessibleName = Nothing
        resources.ApplyResources(Me.Button18, "Button18")
        Me.Button18.BackgroundImage = Nothing
        Me.Err1.SetError(Me.Button18, resources.GetString("Button18.Error"))
        Me.Button18.ForeColor = System.Drawing.Color.Black
        Me.Err1.SetIconAlignment(Me.Button18, CType(resources.GetObject("Button18.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.Button18, CType(resources.GetObject("Button18.IconPadding"), Integer))
        Me.Button18.Name = "Button18"
        Me.Button18.UseVisualStyleBackColor = True
        '
        'Button44
        '
        Me.Button44.AccessibleDescription = Nothing
        Me.Button44.AccessibleName = Nothing
        resources.ApplyResources(Me.Button44, "Button44")
        Me.Button44.BackgroundImage = Nothing
        Me.Err1.SetError(Me.Button44, resources.GetString("Button44.Error"))
        Me.Button44.ForeColor = System.Drawing.Color.Black
        Me.Err1.SetIconAlignment(Me.Button44, CType(resources.GetObject("Button44.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.Button44, CType(resources.GetObject("Button44.IconPadding"), Integer))
        Me.Button44.Name = "Button44"
        Me.Button44.UseVisualStyleBackColor = True
        '
        'Button17
        '
        Me.Button17.AccessibleDescription = Nothing
        Me.Button17.AccessibleName = Nothing
        resources.ApplyResources(Me.Button17, "Button17")
        Me.Button17.BackgroundImage = Nothing
        Me.Err1.SetError(Me.Button17, resources.GetString("Button17.Error"))
        Me.Button17.ForeColor = System.Drawing.Color.Black
        Me.Err1.SetIconAlignment(Me.Button17, CType(resources.GetObject("Button17.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.Button17, CType(resources.GetObject("Button17.IconPadding"), Integer))
        Me.Button17.Name = "Button17"
        Me.Button17.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.AccessibleDescription = Nothing
        Me.Button3.AccessibleName = Nothing
        resources.ApplyResources(Me.Button3, "Button3")
        Me.Button3.BackgroundImage = Nothing
        Me.Err1.SetError(Me.Button3, resources.GetString("Button3.Error"))
        Me.Button3.ForeColor = System.Drawing.Color.Black
        Me.Err1.SetIconAlignment(Me.Button3, CType(resources.GetObject("Button3.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.Button3, CType(resources.GetObject("Button3.IconPadding"), Integer))
        Me.Button3.Name = "Button3"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button16
        '
        Me.Button16.AccessibleDescription = Nothing
        Me.Button16.AccessibleName = Nothing
        resources.ApplyResources(Me.Button16, "Button16")
        Me.Button16.BackgroundImage = Nothing
        Me.Err1.SetError(Me.Button16, resources.GetString("Button16.Error"))
        Me.Button16.ForeColor = System.Drawing.Color.Black
        Me.Err1.SetIconAlignment(Me.Button16, CType(resources.GetObject("Button16.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.Button16, CType(resources.GetObject("Button16.IconPadding"), Integer))
        Me.Button16.Name = "Button16"
        Me.Button16.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.AccessibleDescription = Nothing
        Me.Button10.AccessibleName = Nothing
        resources.ApplyResources(Me.Button10, "Button10")
        Me.Button10.BackgroundImage = Nothing
        Me.Err1.SetError(Me.Button10, resources.GetString("Button10.Error"))
        Me.Button10.ForeColor = System.Drawing.Color.Black
        Me.Err1.SetIconAlignment(Me.Button10, CType(resources.GetObject("Button10.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.Button10, CType(resources.GetObject("Button10.IconPadding"), Integer))
        Me.Button10.Name = "Button10"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Label42
        '
        Me.Label42.AccessibleDescription = Nothing
        Me.Label42.AccessibleName = Nothing
        resources.ApplyResources(Me.Label42, "Label42")
        Me.Err1.SetError(Me.Label42, resources.GetString("Label42.Error"))
        Me.Label42.ForeColor = System.Drawing.Color.Purple
        Me.Err1.SetIconAlignment(Me.Label42, CType(resources.GetObject("Label42.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.Label42, CType(resources.GetObject("Label42.IconPadding"), Integer))
        Me.Label42.Name = "Label42"
        '
        'Label10
        '
        Me.Label10.AccessibleDescription = Nothing
        Me.Label10.AccessibleName = Nothing
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Err1.SetError(Me.Label10, resources.GetString("Label10.Error"))
        Me.Label10.ForeColor = System.Drawing.Color.Purple
        Me.Err1.SetIconAlignment(Me.Label10, CType(resources.GetObject("Label10.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.Label10, CType(resources.GetObject("Label10.IconPadding"), Integer))
        Me.Label10.Name = "Label10"
        '
        'Label41
        '
        Me.Label41.AccessibleDescription = Nothing
        Me.Label41.AccessibleName = Nothing
        resources.ApplyResources(Me.Label41, "Label41")
        Me.Err1.SetError(Me.Label41, resources.GetString("Label41.Error"))
        Me.Label41.ForeColor = System.Drawing.Color.Purple
        Me.Err1.SetIconAlignment(Me.Label41, CType(resources.GetObject("Label41.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.Label41, CType(resources.GetObject("Label41.IconPadding"), Integer))
        Me.Label41.Name = "Label41"
        '
        'Label9
        '
        Me.Label9.AccessibleDescription = Nothing
        Me.Label9.AccessibleName = Nothing
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Err1.SetError(Me.Label9, resources.GetString("Label9.Error"))
        Me.Label9.ForeColor = System.Drawing.Color.Purple
        Me.Err1.SetIconAlignment(Me.Label9, CType(resources.GetObject("Label9.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.Label9, CType(resources.GetObject("Label9.IconPadding"), Integer))
        Me.Label9.Name = "Label9"
        '
        'Label40
        '
        Me.Label40.AccessibleDescription = Nothing
        Me.Label40.AccessibleName = Nothing
        resources.ApplyResources(Me.Label40, "Label40")
        Me.Err1.SetError(Me.Label40, resources.GetString("Label40.Error"))
        Me.Label40.ForeColor = System.Drawing.Color.Purple
        Me.Err1.SetIconAlignment(Me.Label40, CType(resources.GetObject("Label40.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.Label40, CType(resources.GetObject("Label40.IconPadding"), Integer))
        Me.Label40.Name = "Label40"
        '
        'Label68
        '
        Me.Label68.AccessibleDescription = Nothing
        Me.Label68.AccessibleName = Nothing
        resources.ApplyResources(Me.Label68, "Label68")
        Me.Err1.SetError(Me.Label68, resources.GetString("Label68.Error"))
        Me.Label68.ForeColor = System.Drawing.Color.Purple
        Me.Err1.SetIconAlignment(Me.Label68, CType(resources.GetObject("Label68.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.Label68, CType(resources.GetObject("Label68.IconPadding"), Integer))
        Me.Label68.Name = "Label68"
        '
        'Label39
        '
        Me.Label39.AccessibleDescription = Nothing
        Me.Label39.AccessibleName = Nothing
        resources.ApplyResources(Me.Label39, "Label39")
        Me.Err1.SetError(Me.Label39, resources.GetString("Label39.Error"))
        Me.Label39.ForeColor = System.Drawing.Color.Purple
        Me.Err1.SetIconAlignment(Me.Label39, CType(resources.GetObject("Label39.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.Label39, CType(resources.GetObject("Label39.IconPadding"), Integer))
        Me.Label39.Name = "Label39"
        '
        'Label8
        '
        Me.Label8.AccessibleDescription = Nothing
        Me.Label8.AccessibleName = Nothing
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Err1.SetError(Me.Label8, resources.GetString("Label8.Error"))
        Me.Label8.ForeColor = System.Drawing.Color.Purple
        Me.Err1.SetIconAlignment(Me.Label8, CType(resources.GetObject("Label8.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.Label8, CType(resources.GetObject("Label8.IconPadding"), Integer))
        Me.Label8.Name = "Label8"
        '
        'Label38
        '
        Me.Label38.AccessibleDescription = Nothing
        Me.Label38.AccessibleName = Nothing
        resources.ApplyResources(Me.Label38, "Label38")
        Me.Err1.SetError(Me.Label38, resources.GetString("Label38.Error"))
        Me.Label38.ForeColor = System.Drawing.Color.Purple
        Me.Err1.SetIconAlignment(Me.Label38, CType(resources.GetObject("Label38.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.Label38, CType(resources.GetObject("Label38.IconPadding"), Integer))
        Me.Label38.Name = "Label38"
        '
        'Label65
        '
        Me.Label65.AccessibleDescription = Nothing
        Me.Label65.AccessibleName = Nothing
        resources.ApplyResources(Me.Label65, "Label65")
        Me.Err1.SetError(Me.Label65, resources.GetString("Label65.Error"))
        Me.Label65.ForeColor = System.Drawing.Color.Purple
        Me.Err1.SetIconAlignment(Me.Label65, CType(resources.GetObject("Label65.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.Label65, CType(resources.GetObject("Label65.IconPadding"), Integer))
        Me.Label65.Name = "Label65"
        '
        'Label37
        '
        Me.Label37.AccessibleDescription = Nothing
        Me.Label37.AccessibleName = Nothing
        resources.ApplyResources(Me.Label37, "Label37")
        Me.Err1.SetError(Me.Label37, resources.GetString("Label37.Error"))
        Me.Label37.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Err1.SetIconAlignment(Me.Label37, CType(resources.GetObject("Label37.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.Label37, CType(resources.GetObject("Label37.IconPadding"), Integer))
        Me.Label37.Name = "Label37"
        '
        'Label7
        '
        Me.Label7.AccessibleDescription = Nothing
        Me.Label7.AccessibleName = Nothing
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Err1.SetError(Me.Label7, resources.GetString("Label7.Error"))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Err1.SetIconAlignment(Me.Label7, CType(resources.GetObject("Label7.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.Label7, CType(resources.GetObject("Label7.IconPadding"), Integer))
        Me.Label7.Name = "Label7"
        '
        'Label36
        '
        Me.Label36.AccessibleDescription = Nothing
        Me.Label36.AccessibleName = Nothing
        resources.ApplyResources(Me.Label36, "Label36")
        Me.Err1.SetError(Me.Label36, resources.GetString("Label36.Error"))
        Me.Label36.ForeColor = System.Drawing.Color.Purple
        Me.Err1.SetIconAlignment(Me.Label36, CType(resources.GetObject("Label36.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.Label36, CType(resources.GetObject("Label36.IconPadding"), Integer))
        Me.Label36.Name = "Label36"
        '
        'Label19
        '
        Me.Label19.AccessibleDescription = Nothing
        Me.Label19.AccessibleName = Nothing
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Err1.SetError(Me.Label19, resources.GetString("Label19.Error"))
        Me.Label19.ForeColor = System.Drawing.Color.Purple
        Me.Err1.SetIconAlignment(Me.Label19, CType(resources.GetObject("Label19.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.Label19, CType(resources.GetObject("Label19.IconPadding"), Integer))
        Me.Label19.Name = "Label19"
        '
        'Label35
        '
        Me.Label35.AccessibleDescription = Nothing
        Me.Label35.AccessibleName = Nothing
        resources.ApplyResources(Me.Label35, "Label35")
        Me.Err1.SetError(Me.Label35, resources.GetString("Label35.Error"))
        Me.Label35.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Err1.SetIconAlignment(Me.Label35, CType(resources.GetObject("Label35.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.Label35, CType(resources.GetObject("Label35.IconPadding"), Integer))
        Me.Label35.Name = "Label35"
        '
        'Label6
        '
        Me.Label6.AccessibleDescription = Nothing
        Me.Label6.AccessibleName = Nothing
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Err1.SetError(Me.Label6, resources.GetString("Label6.Error"))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Err1.SetIconAlignment(Me.Label6, CType(resources.GetObject("Label6.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.Label6, CType(resources.GetObject("Label6.IconPadding"), Integer))
        Me.Label6.Name = "Label6"
        '
        'Label34
        '
        Me.Label34.AccessibleDescription = Nothing
        Me.Label34.AccessibleName = Nothing
        resources.ApplyResources(Me.Label34, "Label34")
        Me.Err1.SetError(Me.Label34, resources.GetString("Label34.Error"))
        Me.Label34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Err1.SetIconAlignment(Me.Label34, CType(resources.GetObject("Label34.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.Label34, CType(resources.GetObject("Label34.IconPadding"), Integer))
        Me.Label34.Name = "Label34"
        '
        'Label67
        '
        Me.Label67.AccessibleDescription = Nothing
        Me.Label67.AccessibleName = Nothing
        resources.ApplyResources(Me.Label67, "Label67")
        Me.Err1.SetError(Me.Label67, resources.GetString("Label67.Error"))
        Me.Label67.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Err1.SetIconAlignment(Me.Label67, CType(resources.GetObject("Label67.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.Label67, CType(resources.GetObject("Label67.IconPadding"), Integer))
        Me.Label67.Name = "Label67"
        '
        'Label33
        '
        Me.Label33.AccessibleDescription = Nothing
        Me.Label33.AccessibleName = Nothing
        resources.ApplyResources(Me.Label33, "Label33")
        Me.Err1.SetError(Me.Label33, resources.GetString("Label33.Error"))
        Me.Label33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Err1.SetIconAlignment(Me.Label33, CType(resources.GetObject("Label33.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.Label33, CType(resources.GetObject("Label33.IconPadding"), Integer))
        Me.Label33.Name = "Label33"
        '
        'Label5
        '
        Me.Label5.AccessibleDescription = Nothing
        Me.Label5.AccessibleName = Nothing
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Err1.SetError(Me.Label5, resources.GetString("Label5.Error"))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Err1.SetIconAlignment(Me.Label5, CType(resources.GetObject("Label5.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.Label5, CType(resources.GetObject("Label5.IconPadding"), Integer))
        Me.Label5.Name = "Label5"
        '
        'Label32
        '
        Me.Label32.AccessibleDescription = Nothing
        Me.Label32.AccessibleName = Nothing
        resources.ApplyResources(Me.Label32, "Label32")
        Me.Err1.SetError(Me.Label32, resources.GetString("Label32.Error"))
        Me.Label32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Err1.SetIconAlignment(Me.Label32, CType(resources.GetObject("Label32.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.Label32, CType(resources.GetObject("Label32.IconPadding"), Integer))
        Me.Label32.Name = "Label32"
        '
        'Label64
        '
        Me.Label64.AccessibleDescription = Nothing
        Me.Label64.AccessibleName = Nothing
        resources.ApplyResources(Me.Label64, "Label64")
        Me.Err1.SetError(Me.Label64, resources.GetString("Label64.Error"))
        Me.Label64.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Err1.SetIconAlignment(Me.Label64, CType(resources.GetObject("Label64.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.Label64, CType(resources.GetObject("Label64.IconPadding"), Integer))
        Me.Label64.Name = "Label64"
        '
        'NumericUpDown17
        '
        Me.NumericUpDown17.AccessibleDescription = Nothing
        Me.NumericUpDown17.AccessibleName = Nothing
        resources.ApplyResources(Me.NumericUpDown17, "NumericUpDown17")
        Me.NumericUpDown17.DecimalPlaces = 1
        Me.Err1.SetError(Me.NumericUpDown17, resources.GetString("NumericUpDown17.Error"))
        Me.NumericUpDown17.ForeColor = System.Drawing.Color.Green
        Me.Err1.SetIconAlignment(Me.NumericUpDown17, CType(resources.GetObject("NumericUpDown17.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.NumericUpDown17, CType(resources.GetObject("NumericUpDown17.IconPadding"), Integer))
        Me.NumericUpDown17.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown17.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDown17.Name = "NumericUpDown17"
        Me.NumericUpDown17.Value = New Decimal(New Integer() {300, 0, 0, 0})
        '
        'NumericUpDown2
        '
        Me.NumericUpDown2.AccessibleDescription = Nothing
        Me.NumericUpDown2.AccessibleName = Nothing
        resources.ApplyResources(Me.NumericUpDown2, "NumericUpDown2")
        Me.NumericUpDown2.DecimalPlaces = 2
        Me.Err1.SetError(Me.NumericUpDown2, resources.GetString("NumericUpDown2.Error"))
        Me.NumericUpDown2.ForeColor = System.Drawing.Color.Green
        Me.Err1.SetIconAlignment(Me.NumericUpDown2, CType(resources.GetObject("NumericUpDown2.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.NumericUpDown2, CType(resources.GetObject("NumericUpDown2.IconPadding"), Integer))
        Me.NumericUpDown2.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.NumericUpDown2.Maximum = New Decimal(New Integer() {650, 0, 0, 0})
        Me.NumericUpDown2.Name = "NumericUpDown2"
        Me.NumericUpDown2.Value = New Decimal(New Integer() {12, 0, 0, 0})
        '
        'Label31
        '
        Me.Label31.AccessibleDescription = Nothing
        Me.Label31.AccessibleName = Nothing
        resources.ApplyResources(Me.Label31, "Label31")
        Me.Err1.SetError(Me.Label31, resources.GetString("Label31.Error"))
        Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Err1.SetIconAlignment(Me.Label31, CType(resources.GetObject("Label31.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.Label31, CType(resources.GetObject("Label31.IconPadding"), Integer))
        Me.Label31.Name = "Label31"
        '
        'Label20
        '
        Me.Label20.AccessibleDescription = Nothing
        Me.Label20.AccessibleName = Nothing
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Err1.SetError(Me.Label20, resources.GetString("Label20.Error"))
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Err1.SetIconAlignment(Me.Label20, CType(resources.GetObject("Label20.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.Label20, CType(resources.GetObject("Label20.IconPadding"), Integer))
        Me.Label20.Name = "Label20"
        '
        'NumericUpDown16
        '
        Me.NumericUpDown16.AccessibleDescription = Nothing
        Me.NumericUpDown16.AccessibleName = Nothing
        resources.ApplyResources(Me.NumericUpDown16, "NumericUpDown16")
        Me.NumericUpDown16.DecimalPlaces = 1
        Me.Err1.SetError(Me.NumericUpDown16, resources.GetString("NumericUpDown16.Error"))
        Me.NumericUpDown16.ForeColor = System.Drawing.Color.Green
        Me.Err1.SetIconAlignment(Me.NumericUpDown16, CType(resources.GetObject("NumericUpDown16.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.NumericUpDown16, CType(resources.GetObject("NumericUpDown16.IconPadding"), Integer))
        Me.NumericUpDown16.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown16.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDown16.Name = "NumericUpDown16"
        Me.NumericUpDown16.Value = New Decimal(New Integer() {12, 0, 0, 0})
        '
        'NumericUpDown8
        '
        Me.NumericUpDown8.AccessibleDescription = Nothing
        Me.NumericUpDown8.AccessibleName = Nothing
        resources.ApplyResources(Me.NumericUpDown8, "NumericUpDown8")
        Me.NumericUpDown8.DecimalPlaces = 2
        Me.Err1.SetError(Me.NumericUpDown8, resources.GetString("NumericUpDown8.Error"))
        Me.NumericUpDown8.ForeColor = System.Drawing.Color.Green
        Me.Err1.SetIconAlignment(Me.NumericUpDown8, CType(resources.GetObject("NumericUpDown8.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.NumericUpDown8, CType(resources.GetObject("NumericUpDown8.IconPadding"), Integer))
        Me.NumericUpDown8.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.NumericUpDown8.Maximum = New Decimal(New Integer() {650, 0, 0, 0})
        Me.NumericUpDown8.Name = "NumericUpDown8"
        Me.NumericUpDown8.Value = New Decimal(New Integer() {12, 0, 0, 0})
        '
        'Button15
        '
        Me.Button15.AccessibleDescription = Nothing
        Me.Button15.AccessibleName = Nothing
        resources.ApplyResources(Me.Button15, "Button15")
        Me.Button15.BackgroundImage = Nothing
        Me.Err1.SetError(Me.Button15, resources.GetString("Button15.Error"))
        Me.Button15.ForeColor = System.Drawing.Color.Black
        Me.Err1.SetIconAlignment(Me.Button15, CType(resources.GetObject("Button15.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.Button15, CType(resources.GetObject("Button15.IconPadding"), Integer))
        Me.Button15.Name = "Button15"
        Me.Button15.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.AccessibleDescription = Nothing
        Me.Button2.AccessibleName = Nothing
        resources.ApplyResources(Me.Button2, "Button2")
        Me.Button2.BackgroundImage = Nothing
        Me.Err1.SetError(Me.Button2, resources.GetString("Button2.Error"))
        Me.Button2.ForeColor = System.Drawing.Color.Black
        Me.Err1.SetIconAlignment(Me.Button2, CType(resources.GetObject("Button2.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.Button2, CType(resources.GetObject("Button2.IconPadding"), Integer))
        Me.Button2.Name = "Button2"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'NumericUpDown15
        '
        Me.NumericUpDown15.AccessibleDescription = Nothing
        Me.NumericUpDown15.AccessibleName = Nothing
        resources.ApplyResources(Me.NumericUpDown15, "NumericUpDown15")
        Me.NumericUpDown15.DecimalPlaces = 2
        Me.Err1.SetError(Me.NumericUpDown15, resources.GetString("NumericUpDown15.Error"))
        Me.NumericUpDown15.ForeColor = System.Drawing.Color.Green
        Me.Err1.SetIconAlignment(Me.NumericUpDown15, CType(resources.GetObject("NumericUpDown15.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.NumericUpDown15, CType(resources.GetObject("NumericUpDown15.IconPadding"), Integer))
        Me.NumericUpDown15.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.NumericUpDown15.Maximum = New Decimal(New Integer() {650, 0, 0, 0})
        Me.NumericUpDown15.Name = "NumericUpDown15"
        Me.NumericUpDown15.Value = New Decimal(New Integer() {12, 0, 0, 0})
        '
        'NumericUpDown11
        '
        Me.NumericUpDown11.AccessibleDescription = Nothing
        Me.NumericUpDown11.AccessibleName = Nothing
        resources.ApplyResources(Me.NumericUpDown11, "NumericUpDown11")
        Me.NumericUpDown11.DecimalPlaces = 2
        Me.Err1.SetError(Me.NumericUpDown11, resources.GetString("NumericUpDown11.Error"))
        Me.NumericUpDown11.ForeColor = System.Drawing.Color.Green
        Me.Err1.SetIconAlignment(Me.NumericUpDown11, CType(resources.GetObject("NumericUpDown11.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.NumericUpDown11, CType(resources.GetObject("NumericUpDown11.IconPadding"), Integer))
        Me.NumericUpDown11.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.NumericUpDown11.Maximum = New Decimal(New Integer() {650, 0, 0, 0})
        Me.NumericUpDown11.Name = "NumericUpDown11"
        Me.NumericUpDown11.Value = New Decimal(New Integer() {12, 0, 0, 0})
        '
        'Button14
        '
        Me.Button14.AccessibleDescription = Nothing
        Me.Button14.AccessibleName = Nothing
        resources.ApplyResources(Me.Button14, "Button14")
        Me.Button14.BackgroundImage = Nothing
        Me.Err1.SetError(Me.Button14, resources.GetString("Button14.Error"))
        Me.Button14.ForeColor = System.Drawing.Color.Black
        Me.Err1.SetIconAlignment(Me.Button14, CType(resources.GetObject("Button14.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.Button14, CType(resources.GetObject("Button14.IconPadding"), Integer))
        Me.Button14.Name = "Button14"
        Me.Button14.UseVisualStyleBackColor = True
        '
        'Label30
        '
        Me.Label30.AccessibleDescription = Nothing
        Me.Label30.AccessibleName = Nothing
        resources.ApplyResources(Me.Label30, "Label30")
        Me.Err1.SetError(Me.Label30, resources.GetString("Label30.Error"))
        Me.Label30.ForeColor = System.Drawing.Color.Purple
        Me.Err1.SetIconAlignment(Me.Label30, CType(resources.GetObject("Label30.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.Label30, CType(resources.GetObject("Label30.IconPadding"), Integer))
        Me.Label30.Name = "Label30"
        '
        'Button8
        '
        Me.Button8.AccessibleDescription = Nothing
        Me.Button8.AccessibleName = Nothing
        resources.ApplyResources(Me.Button8, "Button8")
        Me.Button8.BackgroundImage = Nothing
        Me.Err1.SetError(Me.Button8, resources.GetString("Button8.Error"))
        Me.Button8.ForeColor = System.Drawing.Color.Black
        Me.Err1.SetIconAlignment(Me.Button8, CType(resources.GetObject("Button8.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.Button8, CType(resources.GetObject("Button8.IconPadding"), Integer))
        Me.Button8.Name = "Button8"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button13
        '
        Me.Button13.AccessibleDescription = Nothing
        Me.Button13.AccessibleName = Nothing
        resources.ApplyResources(Me.Button13, "Button13")
        Me.Button13.BackgroundImage = Nothing
        Me.Err1.SetError(Me.Button13, resources.GetString("Button13.Error"))
        Me.Button13.ForeColor = System.Drawing.Color.Black
        Me.Err1.SetIconAlignment(Me.Button13, CType(resources.GetObject("Button13.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.Button13, CType(resources.GetObject("Button13.IconPadding"), Integer))
        Me.Button13.Name = "Button13"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AccessibleDescription = Nothing
        Me.Label4.AccessibleName = Nothing
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Err1.SetError(Me.Label4, resources.GetString("Label4.Error"))
        Me.Label4.ForeColor = System.Drawing.Color.Purple
        Me.Err1.SetIconAlignment(Me.Label4, CType(resources.GetObject("Label4.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.Label4, CType(resources.GetObject("Label4.IconPadding"), Integer))
        Me.Label4.Name = "Label4"
        '
        'Label29
        '
        Me.Label29.AccessibleDescription = Nothing
        Me.Label29.AccessibleName = Nothing
        resources.ApplyResources(Me.Label29, "Label29")
        Me.Err1.SetError(Me.Label29, resources.GetString("Label29.Error"))
        Me.Label29.ForeColor = System.Drawing.Color.Purple
        Me.Err1.SetIconAlignment(Me.Label29, CType(resources.GetObject("Label29.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.Label29, CType(resources.GetObject("Label29.IconPadding"), Integer))
        Me.Label29.Name = "Label29"
        '
        'Button11
        '
        Me.Button11.AccessibleDescription = Nothing
        Me.Button11.AccessibleName = Nothing
        resources.ApplyResources(Me.Button11, "Button11")
        Me.Button11.BackgroundImage = Nothing
        Me.Err1.SetError(Me.Button11, resources.GetString("Button11.Error"))
        Me.Button11.ForeColor = System.Drawing.Color.Black
        Me.Err1.SetIconAlignment(Me.Button11, CType(resources.GetObject("Button11.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.Button11, CType(resources.GetObject("Button11.IconPadding"), Integer))
        Me.Button11.Name = "Button11"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Label28
        '
        Me.Label28.AccessibleDescription = Nothing
        Me.Label28.AccessibleName = Nothing
        resources.ApplyResources(Me.Label28, "Label28")
        Me.Err1.SetError(Me.Label28, resources.GetString("Label28.Error"))
        Me.Label28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Err1.SetIconAlignment(Me.Label28, CType(resources.GetObject("Label28.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.Label28, CType(resources.GetObject("Label28.IconPadding"), Integer))
        Me.Label28.Name = "Label28"
        '
        'Label16
        '
        Me.Label16.AccessibleDescription = Nothing
        Me.Label16.AccessibleName = Nothing
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Err1.SetError(Me.Label16, resources.GetString("Label16.Error"))
        Me.Label16.ForeColor = System.Drawing.Color.Purple
        Me.Err1.SetIconAlignment(Me.Label16, CType(resources.GetObject("Label16.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.Label16, CType(resources.GetObject("Label16.IconPadding"), Integer))
        Me.Label16.Name = "Label16"
        '
        'Label27
        '
        Me.Label27.AccessibleDescription = Nothing
        Me.Label27.AccessibleName = Nothing
        resources.ApplyResources(Me.Label27, "Label27")
        Me.Err1.SetError(Me.Label27, resources.GetString("Label27.Error"))
        Me.Label27.ForeColor = System.Drawing.Color.Purple
        Me.Err1.SetIconAlignment(Me.Label27, CType(resources.GetObject("Label27.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.Label27, CType(resources.GetObject("Label27.IconPadding"), Integer))
        Me.Label27.Name = "Label27"
        '
        'Label3
        '
        Me.Label3.AccessibleDescription = Nothing
        Me.Label3.AccessibleName = Nothing
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Err1.SetError(Me.Label3, resources.GetString("Label3.Error"))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Err1.SetIconAlignment(Me.Label3, CType(resources.GetObject("Label3.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.Label3, CType(resources.GetObject("Label3.IconPadding"), Integer))
        Me.Label3.Name = "Label3"
        '
        'Label26
        '
        Me.Label26.AccessibleDescription = Nothing
        Me.Label26.AccessibleName = Nothing
        resources.ApplyResources(Me.Label26, "Label26")
        Me.Err1.SetError(Me.Label26, resources.GetString("Label26.Error"))
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Err1.SetIconAlignment(Me.Label26, CType(resources.GetObject("Label26.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.Label26, CType(resources.GetObject("Label26.IconPadding"), Integer))
        Me.Label26.Name = "Label26"
        '
        'Label21
        '
        Me.Label21.AccessibleDescription = Nothing
        Me.Label21.AccessibleName = Nothing
        resources.ApplyResources(Me.Label21, "Label21")
        Me.Err1.SetError(Me.Label21, resources.GetString("Label21.Error"))
        Me.Label21.ForeColor = System.Drawing.Color.Purple
        Me.Err1.SetIconAlignment(Me.Label21, CType(resources.GetObject("Label21.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.Label21, CType(resources.GetObject("Label21.IconPadding"), Integer))
        Me.Label21.Name = "Label21"
        '
        'NumericUpDown12
        '
        Me.NumericUpDown12.AccessibleDescription = Nothing
        Me.NumericUpDown12.AccessibleName = Nothing
        resources.ApplyResources(Me.NumericUpDown12, "NumericUpDown12")
        Me.NumericUpDown12.DecimalPlaces = 1
        Me.Err1.SetError(Me.NumericUpDown12, resources.GetString("NumericUpDown12.Error"))
        Me.NumericUpDown12.ForeColor = System.Drawing.Color.Green
        Me.Err1.SetIconAlignment(Me.NumericUpDown12, CType(resources.GetObject("NumericUpDown12.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.NumericUpDown12, CType(resources.GetObject("NumericUpDown12.IconPadding"), Integer))
        Me.NumericUpDown12.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown12.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDown12.Name = "NumericUpDown12"
        Me.NumericUpDown12.Value = New Decimal(New Integer() {300, 0, 0, 0})
        '
        'Label15
        '
        Me.Label15.AccessibleDescription = Nothing
        Me.Label15.AccessibleName = Nothing
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Err1.SetError(Me.Label15, resources.GetString("Label15.Error"))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Err1.SetIconAlignment(Me.Label15, CType(resources.GetObject("Label15.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.Label15, CType(resources.GetObject("Label15.IconPadding"), Integer))
        Me.Label15.Name = "Label15"
        '
        'Label25
        '
        Me.Label25.AccessibleDescription = Nothing
        Me.Label25.AccessibleName = Nothing
        resources.ApplyResources(Me.Label25, "Label25")
        Me.Err1.SetError(Me.Label25, resources.GetString("Label25.Error"))
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Err1.SetIconAlignment(Me.Label25, CType(resources.GetObject("Label25.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.Label25, CType(resources.GetObject("Label25.IconPadding"), Integer))
        Me.Label25.Name = "Label25"
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.AccessibleDescription = Nothing
        Me.NumericUpDown1.AccessibleName = Nothing
        resources.ApplyResources(Me.NumericUpDown1, "NumericUpDown1")
        Me.NumericUpDown1.DecimalPlaces = 2
        Me.Err1.SetError(Me.NumericUpDown1, resources.GetString("NumericUpDown1.Error"))
        Me.NumericUpDown1.ForeColor = System.Drawing.Color.Green
        Me.Err1.SetIconAlignment(Me.NumericUpDown1, CType(resources.GetObject("NumericUpDown1.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.NumericUpDown1, CType(resources.GetObject("NumericUpDown1.IconPadding"), Integer))
        Me.NumericUpDown1.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {650, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Value = New Decimal(New Integer() {12, 0, 0, 0})
        '
        'NumericUpDown9
        '
        Me.NumericUpDown9.AccessibleDescription = Nothing
        Me.NumericUpDown9.AccessibleName = Nothing
        resources.ApplyResources(Me.NumericUpDown9, "NumericUpDown9")
        Me.NumericUpDown9.DecimalPlaces = 1
        Me.Err1.SetError(Me.NumericUpDown9, resources.GetString("NumericUpDown9.Error"))
        Me.NumericUpDown9.ForeColor = System.Drawing.Color.Green
        Me.Err1.SetIconAlignment(Me.NumericUpDown9, CType(resources.GetObject("NumericUpDown9.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.NumericUpDown9, CType(resources.GetObject("NumericUpDown9.IconPadding"), Integer))
        Me.NumericUpDown9.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown9.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDown9.Name = "NumericUpDown9"
        Me.NumericUpDown9.Value = New Decimal(New Integer() {12, 0, 0, 0})
        '
        'Label22
        '
        Me.Label22.AccessibleDescription = Nothing
        Me.Label22.AccessibleName = Nothing
        resources.ApplyResources(Me.Label22, "Label22")
        Me.Err1.SetError(Me.Label22, resources.GetString("Label22.Error"))
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Err1.SetIconAlignment(Me.Label22, CType(resources.GetObject("Label22.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.Label22, CType(resources.GetObject("Label22.IconPadding"), Integer))
        Me.Label22.Name = "Label22"
        '
        'Button12
        '
        Me.Button12.AccessibleDescription = Nothing
        Me.Button12.AccessibleName = Nothing
        resources.ApplyResources(Me.Button12, "Button12")
        Me.Button12.BackgroundImage = Nothing
        Me.Err1.SetError(Me.Button12, resources.GetString("Button12.Error"))
        Me.Button12.ForeColor = System.Drawing.Color.Black
        Me.Err1.SetIconAlignment(Me.Button12, CType(resources.GetObject("Button12.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.Button12, CType(resources.GetObject("Button12.IconPadding"), Integer))
        Me.Button12.Name = "Button12"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'NumericUpDown6
        '
        Me.NumericUpDown6.AccessibleDescription = Nothing
        Me.NumericUpDown6.AccessibleName = Nothing
        resources.ApplyResources(Me.NumericUpDown6, "NumericUpDown6")
        Me.NumericUpDown6.DecimalPlaces = 2
        Me.Err1.SetError(Me.NumericUpDown6, resources.GetString("NumericUpDown6.Error"))
        Me.NumericUpDown6.ForeColor = System.Drawing.Color.Green
        Me.Err1.SetIconAlignment(Me.NumericUpDown6, CType(resources.GetObject("NumericUpDown6.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.NumericUpDown6, CType(resources.GetObject("NumericUpDown6.IconPadding"), Integer))
        Me.NumericUpDown6.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.NumericUpDown6.Maximum = New Decimal(New Integer() {650, 0, 0, 0})
        Me.NumericUpDown6.Name = "NumericUpDown6"
        Me.NumericUpDown6.Value = New Decimal(New Integer() {12, 0, 0, 0})
        '
        'NumericUpDown7
        '
        Me.NumericUpDown7.AccessibleDescription = Nothing
        Me.NumericUpDown7.AccessibleName = Nothing
        resources.ApplyResources(Me.NumericUpDown7, "NumericUpDown7")
        Me.NumericUpDown7.DecimalPlaces = 2
        Me.Err1.SetError(Me.NumericUpDown7, resources.GetString("NumericUpDown7.Error"))
        Me.NumericUpDown7.ForeColor = System.Drawing.Color.Green
        Me.Err1.SetIconAlignment(Me.NumericUpDown7, CType(resources.GetObject("NumericUpDown7.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.NumericUpDown7, CType(resources.GetObject("NumericUpDown7.IconPadding"), Integer))
        Me.NumericUpDown7.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.NumericUpDown7.Maximum = New Decimal(New Integer() {650, 0, 0, 0})
        Me.NumericUpDown7.Name = "NumericUpDown7"
        Me.NumericUpDown7.Value = New Decimal(New Integer() {12, 0, 0, 0})
        '
        'Button1
        '
        Me.Button1.AccessibleDescription = Nothing
        Me.Button1.AccessibleName = Nothing
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.BackgroundImage = Nothing
        Me.Err1.SetError(Me.Button1, resources.GetString("Button1.Error"))
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Err1.SetIconAlignment(Me.Button1, CType(resources.GetObject("Button1.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.Button1, CType(resources.GetObject("Button1.IconPadding"), Integer))
        Me.Button1.Name = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.AccessibleDescription = Nothing
        Me.Button9.AccessibleName = Nothing
        resources.ApplyResources(Me.Button9, "Button9")
        Me.Button9.BackgroundImage = Nothing
        Me.Err1.SetError(Me.Button9, resources.GetString("Button9.Error"))
        Me.Button9.ForeColor = System.Drawing.Color.Black
        Me.Err1.SetIconAlignment(Me.Button9, CType(resources.GetObject("Button9.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.Button9, CType(resources.GetObject("Button9.IconPadding"), Integer))
        Me.Button9.Name = "Button9"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'NumericUpDown20
        '
        Me.NumericUpDown20.AccessibleDescription = Nothing
        Me.NumericUpDown20.AccessibleName = Nothing
        resources.ApplyResources(Me.NumericUpDown20, "NumericUpDown20")
        Me.NumericUpDown20.DecimalPlaces = 2
        Me.Err1.SetError(Me.NumericUpDown20, resources.GetString("NumericUpDown20.Error"))
        Me.NumericUpDown20.ForeColor = System.Drawing.Color.Green
        Me.Err1.SetIconAlignment(Me.NumericUpDown20, CType(resources.GetObject("NumericUpDown20.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.NumericUpDown20, CType(resources.GetObject("NumericUpDown20.IconPadding"), Integer))
        Me.NumericUpDown20.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.NumericUpDown20.Maximum = New Decimal(New Integer() {650, 0, 0, 0})
        Me.NumericUpDown20.Name = "NumericUpDown20"
        Me.NumericUpDown20.Value = New Decimal(New Integer() {12, 0, 0, 0})
        '
        'Label24
        '
        Me.Label24.AccessibleDescription = Nothing
        Me.Label24.AccessibleName = Nothing
        resources.ApplyResources(Me.Label24, "Label24")
        Me.Err1.SetError(Me.Label24, resources.GetString("Label24.Error"))
        Me.Label24.ForeColor = System.Drawing.Color.Purple
        Me.Err1.SetIconAlignment(Me.Label24, CType(resources.GetObject("Label24.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.Label24, CType(resources.GetObject("Label24.IconPadding"), Integer))
        Me.Label24.Name = "Label24"
        '
        'Button6
        '
        Me.Button6.AccessibleDescription = Nothing
        Me.Button6.AccessibleName = Nothing
        resources.ApplyResources(Me.Button6, "Button6")
        Me.Button6.BackgroundImage = Nothing
        Me.Err1.SetError(Me.Button6, resources.GetString("Button6.Error"))
        Me.Button6.ForeColor = System.Drawing.Color.Black
        Me.Err1.SetIconAlignment(Me.Button6, CType(resources.GetObject("Button6.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.Button6, CType(resources.GetObject("Button6.IconPadding"), Integer))
        Me.Button6.Name = "Button6"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.AccessibleDescription = Nothing
        Me.Button7.AccessibleName = Nothing
        resources.ApplyResources(Me.Button7, "Button7")
        Me.Button7.BackgroundImage = Nothing
        Me.Err1.SetError(Me.Button7, resources.GetString("Button7.Error"))
        Me.Button7.ForeColor = System.Drawing.Color.Black
        Me.Err1.SetIconAlignment(Me.Button7, CType(resources.GetObject("Button7.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.Button7, CType(resources.GetObject("Button7.IconPadding"), Integer))
        Me.Button7.Name = "Button7"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AccessibleDescription = Nothing
        Me.Label2.AccessibleName = Nothing
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Err1.SetError(Me.Label2, resources.GetString("Label2.Error"))
        Me.Label2.ForeColor = System.Drawing.Color.Purple
        Me.Err1.SetIconAlignment(Me.Label2, CType(resources.GetObject("Label2.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.Label2, CType(resources.GetObject("Label2.IconPadding"), Integer))
        Me.Label2.Name = "Label2"
        '
        'Label23
        '
        Me.Label23.AccessibleDescription = Nothing
        Me.Label23.AccessibleName = Nothing
        resources.ApplyResources(Me.Label23, "Label23")
        Me.Err1.SetError(Me.Label23, resources.GetString("Label23.Error"))
        Me.Label23.ForeColor = System.Drawing.Color.Purple
        Me.Err1.SetIconAlignment(Me.Label23, CType(resources.GetObject("Label23.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.Label23, CType(resources.GetObject("Label23.IconPadding"), Integer))
        Me.Label23.Name = "Label23"
        '
        'Button26
        '
        Me.Button26.AccessibleDescription = Nothing
        Me.Button26.AccessibleName = Nothing
        resources.ApplyResources(Me.Button26, "Button26")
        Me.Button26.BackgroundImage = Nothing
        Me.Err1.SetError(Me.Button26, resources.GetString("Button26.Error"))
        Me.Button26.ForeColor = System.Drawing.Color.Black
        Me.Err1.SetIconAlignment(Me.Button26, CType(resources.GetObject("Button26.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.Button26, CType(resources.GetObject("Button26.IconPadding"), Integer))
        Me.Button26.Name = "Button26"
        Me.Button26.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AccessibleDescription = Nothing
        Me.Label18.AccessibleName = Nothing
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Err1.SetError(Me.Label18, resources.GetString("Label18.Error"))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Err1.SetIconAlignment(Me.Label18, CType(resources.GetObject("Label18.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.Label18, CType(resources.GetObject("Label18.IconPadding"), Integer))
        Me.Label18.Name = "Label18"
        '
        'Label12
        '
        Me.Label12.AccessibleDescription = Nothing
        Me.Label12.AccessibleName = Nothing
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Err1.SetError(Me.Label12, resources.GetString("Label12.Error"))
        Me.Label12.ForeColor = System.Drawing.Color.Purple
        Me.Err1.SetIconAlignment(Me.Label12, CType(resources.GetObject("Label12.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.Label12, CType(resources.GetObject("Label12.IconPadding"), Integer))
        Me.Label12.Name = "Label12"
        '
        'Label17
        '
        Me.Label17.AccessibleDescription = Nothing
        Me.Label17.AccessibleName = Nothing
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Err1.SetError(Me.Label17, resources.GetString("Label17.Error"))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Err1.SetIconAlignment(Me.Label17, CType(resources.GetObject("Label17.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.Label17, CType(resources.GetObject("Label17.IconPadding"), Integer))
        Me.Label17.Name = "Label17"
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = Nothing
        Me.Label1.AccessibleName = Nothing
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Err1.SetError(Me.Label1, resources.GetString("Label1.Error"))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Err1.SetIconAlignment(Me.Label1, CType(resources.GetObject("Label1.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.Label1, CType(resources.GetObject("Label1.IconPadding"), Integer))
        Me.Label1.Name = "Label1"
        '
        'Label14
        '
        Me.Label14.AccessibleDescription = Nothing
        Me.Label14.AccessibleName = Nothing
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Err1.SetError(Me.Label14, resources.GetString("Label14.Error"))
        Me.Label14.ForeColor = System.Drawing.Color.Purple
        Me.Err1.SetIconAlignment(Me.Label14, CType(resources.GetObject("Label14.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.Label14, CType(resources.GetObject("Label14.IconPadding"), Integer))
        Me.Label14.Name = "Label14"
        '
        'Label11
        '
        Me.Label11.AccessibleDescription = Nothing
        Me.Label11.AccessibleName = Nothing
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Err1.SetError(Me.Label11, resources.GetString("Label11.Error"))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Err1.SetIconAlignment(Me.Label11, CType(resources.GetObject("Label11.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.Label11, CType(resources.GetObject("Label11.IconPadding"), Integer))
        Me.Label11.Name = "Label11"
        '
        'Label13
        '
        Me.Label13.AccessibleDescription = Nothing
        Me.Label13.AccessibleName = Nothing
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Err1.SetError(Me.Label13, resources.GetString("Label13.Error"))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Err1.SetIconAlignment(Me.Label13, CType(resources.GetObject("Label13.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.Label13, CType(resources.GetObject("Label13.IconPadding"), Integer))
        Me.Label13.Name = "Label13"
        '
        'Label47
        '
        Me.Label47.AccessibleDescription = Nothing
        Me.Label47.AccessibleName = Nothing
        resources.ApplyResources(Me.Label47, "Label47")
        Me.Err1.SetError(Me.Label47, resources.GetString("Label47.Error"))
        Me.Label47.ForeColor = System.Drawing.Color.Purple
        Me.Err1.SetIconAlignment(Me.Label47, CType(resources.GetObject("Label47.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.Label47, CType(resources.GetObject("Label47.IconPadding"), Integer))
        Me.Label47.Name = "Label47"
        '
        'Label48
        '
        Me.Label48.AccessibleDescription = Nothing
        Me.Label48.AccessibleName = Nothing
        resources.ApplyResources(Me.Label48, "Label48")
        Me.Err1.SetError(Me.Label48, resources.GetString("Label48.Error"))
        Me.Label48.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Err1.SetIconAlignment(Me.Label48, CType(resources.GetObject("Label48.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.Label48, CType(resources.GetObject("Label48.IconPadding"), Integer))
        Me.Label48.Name = "Label48"
        '
        'Label45
        '
        Me.Label45.AccessibleDescription = Nothing
        Me.Label45.AccessibleName = Nothing
        resources.ApplyResources(Me.Label45, "Label45")
        Me.Err1.SetError(Me.Label45, resources.GetString("Label45.Error"))
        Me.Label45.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Err1.SetIconAlignment(Me.Label45, CType(resources.GetObject("Label45.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.Label45, CType(resources.GetObject("Label45.IconPadding"), Integer))
        Me.Label45.Name = "Label45"
        '
        'CheckBox1
        '
        Me.CheckBox1.AccessibleDescription = Nothing
        Me.CheckBox1.AccessibleName = Nothing
        resources.ApplyResources(Me.CheckBox1, "CheckBox1")
        Me.CheckBox1.BackgroundImage = Nothing
        Me.Err1.SetError(Me.CheckBox1, resources.GetString("CheckBox1.Error"))
        Me.CheckBox1.Font = Nothing
        Me.Err1.SetIconAlignment(Me.CheckBox1, CType(resources.GetObject("CheckBox1.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.CheckBox1, CType(resources.GetObject("CheckBox1.IconPadding"), Integer))
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'NumericUpDown25
        '
        Me.NumericUpDown25.AccessibleDescription = Nothing
        Me.NumericUpDown25.AccessibleName = Nothing
        resources.ApplyResources(Me.NumericUpDown25, "NumericUpDown25")
        Me.NumericUpDown25.DecimalPlaces = 1
        Me.Err1.SetError(Me.NumericUpDown25, resources.GetString("NumericUpDown25.Error"))
        Me.NumericUpDown25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Err1.SetIconAlignment(Me.NumericUpDown25, CType(resources.GetObject("NumericUpDown25.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.NumericUpDown25, CType(resources.GetObject("NumericUpDown25.IconPadding"), Integer))
        Me.NumericUpDown25.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown25.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDown25.Name = "NumericUpDown25"
        Me.NumericUpDown25.Value = New Decimal(New Integer() {25, 0, 0, 0})
        '
        'Button22
        '
        Me.Button22.AccessibleDescription = Nothing
        Me.Button22.AccessibleName = Nothing
        resources.ApplyResources(Me.Button22, "Button22")
        Me.Button22.BackgroundImage = Nothing
        Me.Err1.SetError(Me.Button22, resources.GetString("Button22.Error"))
        Me.Button22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Err1.SetIconAlignment(Me.Button22, CType(resources.GetObject("Button22.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.Button22, CType(resources.GetObject("Button22.IconPadding"), Integer))
        Me.Button22.Name = "Button22"
        Me.Button22.UseVisualStyleBackColor = True
        '
        'Label44
        '
        Me.Label44.AccessibleDescription = Nothing
        Me.Label44.AccessibleName = Nothing
        resources.ApplyResources(Me.Label44, "Label44")
        Me.Err1.SetError(Me.Label44, resources.GetString("Label44.Error"))
        Me.Label44.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Err1.SetIconAlignment(Me.Label44, CType(resources.GetObject("Label44.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.Label44, CType(resources.GetObject("Label44.IconPadding"), Integer))
        Me.Label44.Name = "Label44"
        '
        'Label43
        '
        Me.Label43.AccessibleDescription = Nothing
        Me.Label43.AccessibleName = Nothing
        resources.ApplyResources(Me.Label43, "Label43")
        Me.Err1.SetError(Me.Label43, resources.GetString("Label43.Error"))
        Me.Label43.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Err1.SetIconAlignment(Me.Label43, CType(resources.GetObject("Label43.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.Err1.SetIconPadding(Me.Label43, CType(resources.GetObject("Label43.IconPadding"), Integer))
        Me.Label43.Name = "Label43"
        '
        'Err1
        '
        Me.Err1.BlinkRate = 0
        Me.Err1.BlinkStyle = System.Windows.Forms.ErrorBlinkStyle.NeverBlink
        Me.Err1.ContainerControl = Me
        resources.ApplyResources(Me.Err1, "Err1")
        '
        'Frm_Calibrate_AIN24
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        resources.ApplyResources(Me, "$this")
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.Label45)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Button22)
        Me.Controls.Add(Me.Label43)
        Me.Controls.Add(Me.Label44)
        Me.Controls.Add(Me.NumericUpDown25)
        Me.Font = Nothing
        Me.Icon = Nothing
        Me.Name = "Frm_Calibrate_AIN24"
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        CType(Me.NumericUpDown24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Err1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
