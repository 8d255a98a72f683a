<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Engine_V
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
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.GroupBox0 = New System.Windows.Forms.GroupBox
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.EditConfig_1 = New UserControl.EditConfig_
        Me.EditConfig_2 = New UserControl.EditConfig_
        Me.EditConfig_3 = New UserControl.EditConfig_
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.EditConfig_20 = New UserControl.EditConfig_
        Me.EditConfig_18 = New UserControl.EditConfig_
        Me.EditConfig_19 = New UserControl.EditConfig_
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.EditConfig_17 = New UserControl.EditConfig_
        Me.EditConfig_15 = New UserControl.EditConfig_
        Me.EditConfig_16 = New UserControl.EditConfig_
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.CheckBox0 = New System.Windows.Forms.CheckBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.EditConfig_14 = New UserControl.EditConfig_
        Me.EditConfig_12 = New UserControl.EditConfig_
        Me.EditConfig_13 = New UserControl.EditConfig_
        Me.EditConfig_11 = New UserControl.EditConfig_
        Me.Panel11.SuspendLayout()
        Me.GroupBox0.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel11
        '
        Me.Panel11.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Panel11.Controls.Add(Me.GroupBox0)
        Me.Panel11.Location = New System.Drawing.Point(8, 12)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(725, 631)
        Me.Panel11.TabIndex = 20
        '
        'GroupBox0
        '
        Me.GroupBox0.Controls.Add(Me.Panel12)
        Me.GroupBox0.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox0.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox0.Location = New System.Drawing.Point(4, 3)
        Me.GroupBox0.Name = "GroupBox0"
        Me.GroupBox0.Size = New System.Drawing.Size(715, 623)
        Me.GroupBox0.TabIndex = 21
        Me.GroupBox0.TabStop = False
        Me.GroupBox0.Text = "电池电压"
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.GroupBox4)
        Me.Panel12.Controls.Add(Me.GroupBox3)
        Me.Panel12.Controls.Add(Me.GroupBox2)
        Me.Panel12.Controls.Add(Me.GroupBox1)
        Me.Panel12.Controls.Add(Me.EditConfig_11)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel12.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.Panel12.ForeColor = System.Drawing.Color.Black
        Me.Panel12.Location = New System.Drawing.Point(3, 22)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(709, 598)
        Me.Panel12.TabIndex = 20
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.CheckBox4)
        Me.GroupBox4.Controls.Add(Me.Panel4)
        Me.GroupBox4.Location = New System.Drawing.Point(3, 453)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(703, 127)
        Me.GroupBox4.TabIndex = 27
        Me.GroupBox4.TabStop = False
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBox4.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox4.Location = New System.Drawing.Point(9, -1)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(129, 20)
        Me.CheckBox4.TabIndex = 18
        Me.CheckBox4.Text = "欠压开机使能"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.EditConfig_1)
        Me.Panel4.Controls.Add(Me.EditConfig_2)
        Me.Panel4.Controls.Add(Me.EditConfig_3)
        Me.Panel4.Location = New System.Drawing.Point(7, 24)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(690, 96)
        Me.Panel4.TabIndex = 26
        '
        'EditConfig_1
        '
        Me.EditConfig_1.CName = "延时值"
        Me.EditConfig_1.CNTScale = 1
        Me.EditConfig_1.CNumIncrement = 1.0R
        Me.EditConfig_1.CNumMax = 3600
        Me.EditConfig_1.CNumMin = 0
        Me.EditConfig_1.CNumPoint = 0.0R
        Me.EditConfig_1.CNumRightMove = 10
        Me.EditConfig_1.CRange = "(0-3600)s"
        Me.EditConfig_1.CRangeRightMove = 15
        Me.EditConfig_1.CTrackMax = 3600
        Me.EditConfig_1.CTrackMin = 0
        Me.EditConfig_1.CUnit = "s"
        Me.EditConfig_1.CValue = CType(0, Long)
        Me.EditConfig_1.CView = "CView"
        Me.EditConfig_1.CViewStyle = UserControl.EditConfig_.CVType.TextBox
        Me.EditConfig_1.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_1.Location = New System.Drawing.Point(2, 63)
        Me.EditConfig_1.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_1.Name = "EditConfig_1"
        Me.EditConfig_1.Size = New System.Drawing.Size(675, 29)
        Me.EditConfig_1.TabIndex = 20
        '
        'EditConfig_2
        '
        Me.EditConfig_2.CName = "阈值"
        Me.EditConfig_2.CNTScale = 10
        Me.EditConfig_2.CNumIncrement = 1.0R
        Me.EditConfig_2.CNumMax = 60
        Me.EditConfig_2.CNumMin = 0
        Me.EditConfig_2.CNumPoint = 1.0R
        Me.EditConfig_2.CNumRightMove = 10
        Me.EditConfig_2.CRange = "(0-60.0)V"
        Me.EditConfig_2.CRangeRightMove = 15
        Me.EditConfig_2.CTrackMax = 600
        Me.EditConfig_2.CTrackMin = 0
        Me.EditConfig_2.CUnit = "V"
        Me.EditConfig_2.CValue = CType(80, Long)
        Me.EditConfig_2.CView = "CView"
        Me.EditConfig_2.CViewStyle = UserControl.EditConfig_.CVType.Value
        Me.EditConfig_2.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_2.Location = New System.Drawing.Point(2, 5)
        Me.EditConfig_2.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_2.Name = "EditConfig_2"
        Me.EditConfig_2.Size = New System.Drawing.Size(675, 29)
        Me.EditConfig_2.TabIndex = 25
        '
        'EditConfig_3
        '
        Me.EditConfig_3.CName = "返回值"
        Me.EditConfig_3.CNTScale = 10
        Me.EditConfig_3.CNumIncrement = 1.0R
        Me.EditConfig_3.CNumMax = 60
        Me.EditConfig_3.CNumMin = 0
        Me.EditConfig_3.CNumPoint = 1.0R
        Me.EditConfig_3.CNumRightMove = 10
        Me.EditConfig_3.CRange = "(0-60.0)V"
        Me.EditConfig_3.CRangeRightMove = 15
        Me.EditConfig_3.CTrackMax = 600
        Me.EditConfig_3.CTrackMin = 0
        Me.EditConfig_3.CUnit = "V"
        Me.EditConfig_3.CValue = CType(10, Long)
        Me.EditConfig_3.CView = "CView"
        Me.EditConfig_3.CViewStyle = UserControl.EditConfig_.CVType.Value
        Me.EditConfig_3.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_3.Location = New System.Drawing.Point(3, 34)
        Me.EditConfig_3.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_3.Name = "EditConfig_3"
        Me.EditConfig_3.Size = New System.Drawing.Size(675, 29)
        Me.EditConfig_3.TabIndex = 25
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.CheckBox2)
        Me.GroupBox3.Controls.Add(Me.Panel3)
        Me.GroupBox3.Location = New System.Drawing.Point(3, 310)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(703, 123)
        Me.GroupBox3.TabIndex = 26
        Me.GroupBox3.TabStop = False
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBox2.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox2.Location = New System.Drawing.Point(9, 0)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(129, 20)
        Me.CheckBox2.TabIndex = 18
        Me.CheckBox2.Text = "充电失败警告"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.EditConfig_20)
        Me.Panel3.Controls.Add(Me.EditConfig_18)
        Me.Panel3.Controls.Add(Me.EditConfig_19)
        Me.Panel3.Location = New System.Drawing.Point(7, 24)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(690, 94)
        Me.Panel3.TabIndex = 26
        '
        'EditConfig_20
        '
        Me.EditConfig_20.CName = "延时值"
        Me.EditConfig_20.CNTScale = 1
        Me.EditConfig_20.CNumIncrement = 1.0R
        Me.EditConfig_20.CNumMax = 3600
        Me.EditConfig_20.CNumMin = 0
        Me.EditConfig_20.CNumPoint = 0.0R
        Me.EditConfig_20.CNumRightMove = 10
        Me.EditConfig_20.CRange = "(0-3600)s"
        Me.EditConfig_20.CRangeRightMove = 15
        Me.EditConfig_20.CTrackMax = 3600
        Me.EditConfig_20.CTrackMin = 0
        Me.EditConfig_20.CUnit = "s"
        Me.EditConfig_20.CValue = CType(0, Long)
        Me.EditConfig_20.CView = "CView"
        Me.EditConfig_20.CViewStyle = UserControl.EditConfig_.CVType.TextBox
        Me.EditConfig_20.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_20.Location = New System.Drawing.Point(2, 63)
        Me.EditConfig_20.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_20.Name = "EditConfig_20"
        Me.EditConfig_20.Size = New System.Drawing.Size(675, 29)
        Me.EditConfig_20.TabIndex = 20
        '
        'EditConfig_18
        '
        Me.EditConfig_18.CName = "阈值"
        Me.EditConfig_18.CNTScale = 10
        Me.EditConfig_18.CNumIncrement = 1.0R
        Me.EditConfig_18.CNumMax = 60
        Me.EditConfig_18.CNumMin = 0
        Me.EditConfig_18.CNumPoint = 1.0R
        Me.EditConfig_18.CNumRightMove = 10
        Me.EditConfig_18.CRange = "(0-60.0)V"
        Me.EditConfig_18.CRangeRightMove = 15
        Me.EditConfig_18.CTrackMax = 600
        Me.EditConfig_18.CTrackMin = 0
        Me.EditConfig_18.CUnit = "V"
        Me.EditConfig_18.CValue = CType(80, Long)
        Me.EditConfig_18.CView = "CView"
        Me.EditConfig_18.CViewStyle = UserControl.EditConfig_.CVType.Value
        Me.EditConfig_18.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_18.Location = New System.Drawing.Point(2, 5)
        Me.EditConfig_18.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_18.Name = "EditConfig_18"
        Me.EditConfig_18.Size = New System.Drawing.Size(675, 29)
        Me.EditConfig_18.TabIndex = 25
        '
        'EditConfig_19
        '
        Me.EditConfig_19.CName = "返回值"
        Me.EditConfig_19.CNTScale = 10
        Me.EditConfig_19.CNumIncrement = 1.0R
        Me.EditConfig_19.CNumMax = 60
        Me.EditConfig_19.CNumMin = 0
        Me.EditConfig_19.CNumPoint = 1.0R
        Me.EditConfig_19.CNumRightMove = 10
        Me.EditConfig_19.CRange = "(0-60.0)V"
        Me.EditConfig_19.CRangeRightMove = 15
        Me.EditConfig_19.CTrackMax = 600
        Me.EditConfig_19.CTrackMin = 0
        Me.EditConfig_19.CUnit = "V"
        Me.EditConfig_19.CValue = CType(10, Long)
        Me.EditConfig_19.CView = "CView"
        Me.EditConfig_19.CViewStyle = UserControl.EditConfig_.CVType.Value
        Me.EditConfig_19.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_19.Location = New System.Drawing.Point(3, 34)
        Me.EditConfig_19.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_19.Name = "EditConfig_19"
        Me.EditConfig_19.Size = New System.Drawing.Size(675, 29)
        Me.EditConfig_19.TabIndex = 25
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.CheckBox1)
        Me.GroupBox2.Controls.Add(Me.Panel2)
        Me.GroupBox2.Location = New System.Drawing.Point(3, 169)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(703, 129)
        Me.GroupBox2.TabIndex = 26
        Me.GroupBox2.TabStop = False
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBox1.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox1.Location = New System.Drawing.Point(9, 0)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(129, 20)
        Me.CheckBox1.TabIndex = 18
        Me.CheckBox1.Text = "电池欠压警告"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.EditConfig_17)
        Me.Panel2.Controls.Add(Me.EditConfig_15)
        Me.Panel2.Controls.Add(Me.EditConfig_16)
        Me.Panel2.Location = New System.Drawing.Point(6, 26)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(691, 94)
        Me.Panel2.TabIndex = 26
        '
        'EditConfig_17
        '
        Me.EditConfig_17.CName = "延时值"
        Me.EditConfig_17.CNTScale = 1
        Me.EditConfig_17.CNumIncrement = 1.0R
        Me.EditConfig_17.CNumMax = 3600
        Me.EditConfig_17.CNumMin = 0
        Me.EditConfig_17.CNumPoint = 0.0R
        Me.EditConfig_17.CNumRightMove = 10
        Me.EditConfig_17.CRange = "(0-3600)s"
        Me.EditConfig_17.CRangeRightMove = 15
        Me.EditConfig_17.CTrackMax = 3600
        Me.EditConfig_17.CTrackMin = 0
        Me.EditConfig_17.CUnit = "s"
        Me.EditConfig_17.CValue = CType(0, Long)
        Me.EditConfig_17.CView = "CView"
        Me.EditConfig_17.CViewStyle = UserControl.EditConfig_.CVType.TextBox
        Me.EditConfig_17.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_17.Location = New System.Drawing.Point(3, 61)
        Me.EditConfig_17.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_17.Name = "EditConfig_17"
        Me.EditConfig_17.Size = New System.Drawing.Size(675, 29)
        Me.EditConfig_17.TabIndex = 20
        '
        'EditConfig_15
        '
        Me.EditConfig_15.CName = "阈值"
        Me.EditConfig_15.CNTScale = 1
        Me.EditConfig_15.CNumIncrement = 1.0R
        Me.EditConfig_15.CNumMax = 200
        Me.EditConfig_15.CNumMin = 0
        Me.EditConfig_15.CNumPoint = 0.0R
        Me.EditConfig_15.CNumRightMove = 10
        Me.EditConfig_15.CRange = "(0-200)%"
        Me.EditConfig_15.CRangeRightMove = 15
        Me.EditConfig_15.CTrackMax = 200
        Me.EditConfig_15.CTrackMin = 0
        Me.EditConfig_15.CUnit = "%"
        Me.EditConfig_15.CValue = CType(0, Long)
        Me.EditConfig_15.CView = "CView"
        Me.EditConfig_15.CViewStyle = UserControl.EditConfig_.CVType.Value
        Me.EditConfig_15.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_15.Location = New System.Drawing.Point(3, 3)
        Me.EditConfig_15.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_15.Name = "EditConfig_15"
        Me.EditConfig_15.Size = New System.Drawing.Size(675, 29)
        Me.EditConfig_15.TabIndex = 25
        '
        'EditConfig_16
        '
        Me.EditConfig_16.CName = "返回值"
        Me.EditConfig_16.CNTScale = 1
        Me.EditConfig_16.CNumIncrement = 1.0R
        Me.EditConfig_16.CNumMax = 200
        Me.EditConfig_16.CNumMin = 0
        Me.EditConfig_16.CNumPoint = 0.0R
        Me.EditConfig_16.CNumRightMove = 10
        Me.EditConfig_16.CRange = "(0-200)%"
        Me.EditConfig_16.CRangeRightMove = 15
        Me.EditConfig_16.CTrackMax = 200
        Me.EditConfig_16.CTrackMin = 0
        Me.EditConfig_16.CUnit = "%"
        Me.EditConfig_16.CValue = CType(0, Long)
        Me.EditConfig_16.CView = "CView"
        Me.EditConfig_16.CViewStyle = UserControl.EditConfig_.CVType.Value
        Me.EditConfig_16.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_16.Location = New System.Drawing.Point(3, 32)
        Me.EditConfig_16.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_16.Name = "EditConfig_16"
        Me.EditConfig_16.Size = New System.Drawing.Size(675, 29)
        Me.EditConfig_16.TabIndex = 25
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CheckBox0)
        Me.GroupBox1.Controls.Add(Me.Panel1)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 36)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(703, 121)
        Me.GroupBox1.TabIndex = 20
        Me.GroupBox1.TabStop = False
        '
        'CheckBox0
        '
        Me.CheckBox0.AutoSize = True
        Me.CheckBox0.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBox0.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox0.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox0.Location = New System.Drawing.Point(9, 1)
        Me.CheckBox0.Name = "CheckBox0"
        Me.CheckBox0.Size = New System.Drawing.Size(129, 20)
        Me.CheckBox0.TabIndex = 18
        Me.CheckBox0.Text = "电池过压警告"
        Me.CheckBox0.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.EditConfig_14)
        Me.Panel1.Controls.Add(Me.EditConfig_12)
        Me.Panel1.Controls.Add(Me.EditConfig_13)
        Me.Panel1.Location = New System.Drawing.Point(6, 24)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(691, 91)
        Me.Panel1.TabIndex = 26
        '
        'EditConfig_14
        '
        Me.EditConfig_14.CName = "延时值"
        Me.EditConfig_14.CNTScale = 1
        Me.EditConfig_14.CNumIncrement = 1.0R
        Me.EditConfig_14.CNumMax = 3600
        Me.EditConfig_14.CNumMin = 0
        Me.EditConfig_14.CNumPoint = 0.0R
        Me.EditConfig_14.CNumRightMove = 10
        Me.EditConfig_14.CRange = "(0-3600)s"
        Me.EditConfig_14.CRangeRightMove = 15
        Me.EditConfig_14.CTrackMax = 3600
        Me.EditConfig_14.CTrackMin = 0
        Me.EditConfig_14.CUnit = "s"
        Me.EditConfig_14.CValue = CType(0, Long)
        Me.EditConfig_14.CView = "CView"
        Me.EditConfig_14.CViewStyle = UserControl.EditConfig_.CVType.TextBox
        Me.EditConfig_14.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_14.Location = New System.Drawing.Point(3, 61)
        Me.EditConfig_14.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_14.Name = "EditConfig_14"
        Me.EditConfig_14.Size = New System.Drawing.Size(675, 29)
        Me.EditConfig_14.TabIndex = 20
        '
        'EditConfig_12
        '
        Me.EditConfig_12.CName = "阈值"
        Me.EditConfig_12.CNTScale = 1
        Me.EditConfig_12.CNumIncrement = 1.0R
        Me.EditConfig_12.CNumMax = 200
        Me.EditConfig_12.CNumMin = 0
        Me.EditConfig_12.CNumPoint = 0.0R
        Me.EditConfig_12.CNumRightMove = 10
        Me.EditConfig_12.CRange = "(0-200)%"
        Me.EditConfig_12.CRangeRightMove = 15
        Me.EditConfig_12.CTrackMax = 200
        Me.EditConfig_12.CTrackMin = 0
        Me.EditConfig_12.CUnit = "%"
        Me.EditConfig_12.CValue = CType(0, Long)
        Me.EditConfig_12.CView = "CView"
        Me.EditConfig_12.CViewStyle = UserControl.EditConfig_.CVType.Value
        Me.EditConfig_12.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_12.Location = New System.Drawing.Point(3, 3)
        Me.EditConfig_12.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_12.Name = "EditConfig_12"
        Me.EditConfig_12.Size = New System.Drawing.Size(675, 29)
        Me.EditConfig_12.TabIndex = 25
        '
        'EditConfig_13
        '
        Me.EditConfig_13.CName = "返回值"
        Me.EditConfig_13.CNTScale = 1
        Me.EditConfig_13.CNumIncrement = 1.0R
        Me.EditConfig_13.CNumMax = 200
        Me.EditConfig_13.CNumMin = 0
        Me.EditConfig_13.CNumPoint = 0.0R
        Me.EditConfig_13.CNumRightMove = 10
        Me.EditConfig_13.CRange = "(0-200)%"
        Me.EditConfig_13.CRangeRightMove = 15
        Me.EditConfig_13.CTrackMax = 200
        Me.EditConfig_13.CTrackMin = 0
        Me.EditConfig_13.CUnit = "%"
        Me.EditConfig_13.CValue = CType(0, Long)
        Me.EditConfig_13.CView = "CView"
        Me.EditConfig_13.CViewStyle = UserControl.EditConfig_.CVType.Value
        Me.EditConfig_13.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_13.Location = New System.Drawing.Point(3, 32)
        Me.EditConfig_13.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_13.Name = "EditConfig_13"
        Me.EditConfig_13.Size = New System.Drawing.Size(675, 29)
        Me.EditConfig_13.TabIndex = 25
        '
        'EditConfig_11
        '
        Me.EditConfig_11.CName = "电池额定电压"
        Me.EditConfig_11.CNTScale = 10
        Me.EditConfig_11.CNumIncrement = 1.0R
        Me.EditConfig_11.CNumMax = 60
        Me.EditConfig_11.CNumMin = 0
        Me.EditConfig_11.CNumPoint = 1.0R
        Me.EditConfig_11.CNumRightMove = 13
        Me.EditConfig_11.CRange = "(0-60.0)V"
        Me.EditConfig_11.CRangeRightMove = 15
        Me.EditConfig_11.CTrackMax = 600
        Me.EditConfig_11.CTrackMin = 0
        Me.EditConfig_11.CUnit = "V"
        Me.EditConfig_11.CValue = CType(240, Long)
        Me.EditConfig_11.CView = "CView"
        Me.EditConfig_11.CViewStyle = UserControl.EditConfig_.CVType.Value
        Me.EditConfig_11.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_11.Location = New System.Drawing.Point(9, 4)
        Me.EditConfig_11.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_11.Name = "EditConfig_11"
        Me.EditConfig_11.Size = New System.Drawing.Size(677, 29)
        Me.EditConfig_11.TabIndex = 19
        '
        'Frm_Engine_V
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(745, 654)
        Me.Controls.Add(Me.Panel11)
        Me.Name = "Frm_Engine_V"
        Me.Text = "发动机电池电压"
        Me.Panel11.ResumeLayout(False)
        Me.GroupBox0.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox0 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents EditConfig_17 As UserControl.EditConfig_
    Friend WithEvents EditConfig_16 As UserControl.EditConfig_
    Friend WithEvents EditConfig_15 As UserControl.EditConfig_
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents EditConfig_14 As UserControl.EditConfig_
    Friend WithEvents EditConfig_13 As UserControl.EditConfig_
    Friend WithEvents EditConfig_12 As UserControl.EditConfig_
    Friend WithEvents CheckBox0 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents EditConfig_20 As UserControl.EditConfig_
    Friend WithEvents EditConfig_19 As UserControl.EditConfig_
    Friend WithEvents EditConfig_18 As UserControl.EditConfig_
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents EditConfig_11 As UserControl.EditConfig_
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents EditConfig_1 As UserControl.EditConfig_
    Friend WithEvents EditConfig_2 As UserControl.EditConfig_
    Friend WithEvents EditConfig_3 As UserControl.EditConfig_
End Class
