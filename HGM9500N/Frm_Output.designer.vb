<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Output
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
    '可以使用 Windows 窗体设计器修改它。   
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label3 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cboStr_10 = New System.Windows.Forms.ComboBox
        Me.cboStr_6 = New System.Windows.Forms.ComboBox
        Me.cboStr_9 = New System.Windows.Forms.ComboBox
        Me.cboStr_5 = New System.Windows.Forms.ComboBox
        Me.cboStr_8 = New System.Windows.Forms.ComboBox
        Me.cboStr_4 = New System.Windows.Forms.ComboBox
        Me.cboStr_7 = New System.Windows.Forms.ComboBox
        Me.cboStr_3 = New System.Windows.Forms.ComboBox
        Me.cboStr_2 = New System.Windows.Forms.ComboBox
        Me.cboStr_1 = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.ComboBox118 = New System.Windows.Forms.ComboBox
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.ComboBox112 = New System.Windows.Forms.ComboBox
        Me.ComboBox10 = New System.Windows.Forms.ComboBox
        Me.ComboBox6 = New System.Windows.Forms.ComboBox
        Me.ComboBox111 = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.ComboBox117 = New System.Windows.Forms.ComboBox
        Me.ComboBox5 = New System.Windows.Forms.ComboBox
        Me.ComboBox114 = New System.Windows.Forms.ComboBox
        Me.ComboBox9 = New System.Windows.Forms.ComboBox
        Me.ComboBox121 = New System.Windows.Forms.ComboBox
        Me.ComboBox7 = New System.Windows.Forms.ComboBox
        Me.ComboBox12 = New System.Windows.Forms.ComboBox
        Me.ComboBox120 = New System.Windows.Forms.ComboBox
        Me.ComboBox3 = New System.Windows.Forms.ComboBox
        Me.ComboBox115 = New System.Windows.Forms.ComboBox
        Me.ComboBox11 = New System.Windows.Forms.ComboBox
        Me.ComboBox8 = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.ComboBox4 = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 20.25!)
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(15, 128)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(30, 32)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "3"
        '
        'Panel1
        '
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Panel1.AutoSize = True
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Location = New System.Drawing.Point(9, 8)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(663, 427)
        Me.Panel1.TabIndex = 72
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cboStr_10)
        Me.GroupBox1.Controls.Add(Me.cboStr_6)
        Me.GroupBox1.Controls.Add(Me.cboStr_9)
        Me.GroupBox1.Controls.Add(Me.cboStr_5)
        Me.GroupBox1.Controls.Add(Me.cboStr_8)
        Me.GroupBox1.Controls.Add(Me.cboStr_4)
        Me.GroupBox1.Controls.Add(Me.cboStr_7)
        Me.GroupBox1.Controls.Add(Me.cboStr_3)
        Me.GroupBox1.Controls.Add(Me.cboStr_2)
        Me.GroupBox1.Controls.Add(Me.cboStr_1)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.ComboBox1)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.ComboBox118)
        Me.GroupBox1.Controls.Add(Me.ComboBox2)
        Me.GroupBox1.Controls.Add(Me.ComboBox112)
        Me.GroupBox1.Controls.Add(Me.ComboBox10)
        Me.GroupBox1.Controls.Add(Me.ComboBox6)
        Me.GroupBox1.Controls.Add(Me.ComboBox111)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.ComboBox117)
        Me.GroupBox1.Controls.Add(Me.ComboBox5)
        Me.GroupBox1.Controls.Add(Me.ComboBox114)
        Me.GroupBox1.Controls.Add(Me.ComboBox9)
        Me.GroupBox1.Controls.Add(Me.ComboBox121)
        Me.GroupBox1.Controls.Add(Me.ComboBox7)
        Me.GroupBox1.Controls.Add(Me.ComboBox12)
        Me.GroupBox1.Controls.Add(Me.ComboBox120)
        Me.GroupBox1.Controls.Add(Me.ComboBox3)
        Me.GroupBox1.Controls.Add(Me.ComboBox115)
        Me.GroupBox1.Controls.Add(Me.ComboBox11)
        Me.GroupBox1.Controls.Add(Me.ComboBox8)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.ComboBox4)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(646, 408)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "开关量输出口设置"
        '
        'cboStr_10
        '
        Me.cboStr_10.BackColor = System.Drawing.SystemColors.Window
        Me.cboStr_10.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboStr_10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cboStr_10.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.cboStr_10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboStr_10.Location = New System.Drawing.Point(396, 462)
        Me.cboStr_10.MaxLength = 10
        Me.cboStr_10.Name = "cboStr_10"
        Me.cboStr_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboStr_10.Size = New System.Drawing.Size(240, 22)
        Me.cboStr_10.TabIndex = 761
        Me.cboStr_10.Visible = False
        '
        'cboStr_6
        '
        Me.cboStr_6.BackColor = System.Drawing.SystemColors.Window
        Me.cboStr_6.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboStr_6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cboStr_6.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.cboStr_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboStr_6.Location = New System.Drawing.Point(405, 274)
        Me.cboStr_6.MaxLength = 20
        Me.cboStr_6.Name = "cboStr_6"
        Me.cboStr_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboStr_6.Size = New System.Drawing.Size(232, 22)
        Me.cboStr_6.TabIndex = 761
        '
        'cboStr_9
        '
        Me.cboStr_9.BackColor = System.Drawing.SystemColors.Window
        Me.cboStr_9.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboStr_9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cboStr_9.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.cboStr_9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboStr_9.Location = New System.Drawing.Point(396, 415)
        Me.cboStr_9.MaxLength = 10
        Me.cboStr_9.Name = "cboStr_9"
        Me.cboStr_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboStr_9.Size = New System.Drawing.Size(240, 22)
        Me.cboStr_9.TabIndex = 761
        Me.cboStr_9.Visible = False
        '
        'cboStr_5
        '
        Me.cboStr_5.BackColor = System.Drawing.SystemColors.Window
        Me.cboStr_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboStr_5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cboStr_5.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.cboStr_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboStr_5.Location = New System.Drawing.Point(405, 227)
        Me.cboStr_5.MaxLength = 20
        Me.cboStr_5.Name = "cboStr_5"
        Me.cboStr_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboStr_5.Size = New System.Drawing.Size(232, 22)
        Me.cboStr_5.TabIndex = 761
        '
        'cboStr_8
        '
        Me.cboStr_8.BackColor = System.Drawing.SystemColors.Window
        Me.cboStr_8.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboStr_8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cboStr_8.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.cboStr_8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboStr_8.Location = New System.Drawing.Point(405, 368)
        Me.cboStr_8.MaxLength = 20
        Me.cboStr_8.Name = "cboStr_8"
        Me.cboStr_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboStr_8.Size = New System.Drawing.Size(232, 22)
        Me.cboStr_8.TabIndex = 761
        '
        'cboStr_4
        '
        Me.cboStr_4.BackColor = System.Drawing.SystemColors.Window
        Me.cboStr_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboStr_4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cboStr_4.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.cboStr_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboStr_4.Location = New System.Drawing.Point(405, 180)
        Me.cboStr_4.MaxLength = 20
        Me.cboStr_4.Name = "cboStr_4"
        Me.cboStr_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboStr_4.Size = New System.Drawing.Size(232, 22)
        Me.cboStr_4.TabIndex = 761
        '
        'cboStr_7
        '
        Me.cboStr_7.BackColor = System.Drawing.SystemColors.Window
        Me.cboStr_7.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboStr_7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cboStr_7.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.cboStr_7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboStr_7.Location = New System.Drawing.Point(405, 321)
        Me.cboStr_7.MaxLength = 20
        Me.cboStr_7.Name = "cboStr_7"
        Me.cboStr_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboStr_7.Size = New System.Drawing.Size(232, 22)
        Me.cboStr_7.TabIndex = 761
        '
        'cboStr_3
        '
        Me.cboStr_3.BackColor = System.Drawing.SystemColors.Window
        Me.cboStr_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboStr_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cboStr_3.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.cboStr_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboStr_3.Location = New System.Drawing.Point(405, 133)
        Me.cboStr_3.MaxLength = 20
        Me.cboStr_3.Name = "cboStr_3"
        Me.cboStr_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboStr_3.Size = New System.Drawing.Size(232, 22)
        Me.cboStr_3.TabIndex = 761
        '
        'cboStr_2
        '
        Me.cboStr_2.BackColor = System.Drawing.SystemColors.Window
        Me.cboStr_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboStr_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cboStr_2.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.cboStr_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboStr_2.Location = New System.Drawing.Point(405, 86)
        Me.cboStr_2.MaxLength = 20
        Me.cboStr_2.Name = "cboStr_2"
        Me.cboStr_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboStr_2.Size = New System.Drawing.Size(232, 22)
        Me.cboStr_2.TabIndex = 761
        '
        'cboStr_1
        '
        Me.cboStr_1.BackColor = System.Drawing.SystemColors.Window
        Me.cboStr_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboStr_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cboStr_1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.cboStr_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboStr_1.Location = New System.Drawing.Point(405, 39)
        Me.cboStr_1.MaxLength = 20
        Me.cboStr_1.Name = "cboStr_1"
        Me.cboStr_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboStr_1.Size = New System.Drawing.Size(232, 22)
        Me.cboStr_1.TabIndex = 761
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 20.25!)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(15, 34)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(30, 32)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "1"
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox1.ForeColor = System.Drawing.Color.Black
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(55, 39)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(90, 22)
        Me.ComboBox1.TabIndex = 1
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial", 20.25!)
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(15, 316)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(30, 32)
        Me.Label10.TabIndex = 6
        Me.Label10.Text = "7"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 20.25!)
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(13, 410)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(30, 32)
        Me.Label9.TabIndex = 12
        Me.Label9.Text = "9"
        Me.Label9.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 20.25!)
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(15, 222)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(30, 32)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "5"
        '
        'ComboBox118
        '
        Me.ComboBox118.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox118.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox118.ForeColor = System.Drawing.Color.Black
        Me.ComboBox118.FormattingEnabled = True
        Me.ComboBox118.Location = New System.Drawing.Point(138, 415)
        Me.ComboBox118.MaxDropDownItems = 25
        Me.ComboBox118.Name = "ComboBox118"
        Me.ComboBox118.Size = New System.Drawing.Size(252, 22)
        Me.ComboBox118.TabIndex = 13
        Me.ComboBox118.Visible = False
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox2.ForeColor = System.Drawing.Color.Black
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(149, 39)
        Me.ComboBox2.MaxDropDownItems = 25
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(252, 22)
        Me.ComboBox2.TabIndex = 2
        '
        'ComboBox112
        '
        Me.ComboBox112.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox112.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox112.ForeColor = System.Drawing.Color.Black
        Me.ComboBox112.FormattingEnabled = True
        Me.ComboBox112.Location = New System.Drawing.Point(149, 321)
        Me.ComboBox112.MaxDropDownItems = 25
        Me.ComboBox112.Name = "ComboBox112"
        Me.ComboBox112.Size = New System.Drawing.Size(252, 22)
        Me.ComboBox112.TabIndex = 7
        '
        'ComboBox10
        '
        Me.ComboBox10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox10.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox10.ForeColor = System.Drawing.Color.Black
        Me.ComboBox10.FormattingEnabled = True
        Me.ComboBox10.Location = New System.Drawing.Point(149, 227)
        Me.ComboBox10.MaxDropDownItems = 25
        Me.ComboBox10.Name = "ComboBox10"
        Me.ComboBox10.Size = New System.Drawing.Size(252, 22)
        Me.ComboBox10.TabIndex = 13
        '
        'ComboBox6
        '
        Me.ComboBox6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox6.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox6.ForeColor = System.Drawing.Color.Black
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Location = New System.Drawing.Point(149, 133)
        Me.ComboBox6.MaxDropDownItems = 25
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(252, 22)
        Me.ComboBox6.TabIndex = 7
        '
        'ComboBox111
        '
        Me.ComboBox111.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox111.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox111.ForeColor = System.Drawing.Color.Black
        Me.ComboBox111.FormattingEnabled = True
        Me.ComboBox111.Location = New System.Drawing.Point(55, 321)
        Me.ComboBox111.Name = "ComboBox111"
        Me.ComboBox111.Size = New System.Drawing.Size(90, 22)
        Me.ComboBox111.TabIndex = 8
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 20.25!)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(15, 81)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(30, 32)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "2"
        '
        'ComboBox117
        '
        Me.ComboBox117.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox117.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox117.ForeColor = System.Drawing.Color.Black
        Me.ComboBox117.FormattingEnabled = True
        Me.ComboBox117.Location = New System.Drawing.Point(53, 415)
        Me.ComboBox117.Name = "ComboBox117"
        Me.ComboBox117.Size = New System.Drawing.Size(80, 22)
        Me.ComboBox117.TabIndex = 14
        Me.ComboBox117.Visible = False
        '
        'ComboBox5
        '
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox5.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox5.ForeColor = System.Drawing.Color.Black
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Location = New System.Drawing.Point(55, 133)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(90, 22)
        Me.ComboBox5.TabIndex = 8
        '
        'ComboBox114
        '
        Me.ComboBox114.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox114.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox114.ForeColor = System.Drawing.Color.Black
        Me.ComboBox114.FormattingEnabled = True
        Me.ComboBox114.Location = New System.Drawing.Point(55, 368)
        Me.ComboBox114.Name = "ComboBox114"
        Me.ComboBox114.Size = New System.Drawing.Size(90, 22)
        Me.ComboBox114.TabIndex = 11
        '
        'ComboBox9
        '
        Me.ComboBox9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox9.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox9.ForeColor = System.Drawing.Color.Black
        Me.ComboBox9.FormattingEnabled = True
        Me.ComboBox9.Location = New System.Drawing.Point(55, 227)
        Me.ComboBox9.Name = "ComboBox9"
        Me.ComboBox9.Size = New System.Drawing.Size(90, 22)
        Me.ComboBox9.TabIndex = 14
        '
        'ComboBox121
        '
        Me.ComboBox121.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox121.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox121.ForeColor = System.Drawing.Color.Black
        Me.ComboBox121.FormattingEnabled = True
        Me.ComboBox121.Location = New System.Drawing.Point(138, 462)
        Me.ComboBox121.MaxDropDownItems = 25
        Me.ComboBox121.Name = "ComboBox121"
        Me.ComboBox121.Size = New System.Drawing.Size(252, 22)
        Me.ComboBox121.TabIndex = 16
        Me.ComboBox121.Visible = False
        '
        'ComboBox7
        '
        Me.ComboBox7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox7.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox7.ForeColor = System.Drawing.Color.Black
        Me.ComboBox7.FormattingEnabled = True
        Me.ComboBox7.Location = New System.Drawing.Point(55, 180)
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.Size = New System.Drawing.Size(90, 22)
        Me.ComboBox7.TabIndex = 11
        '
        'ComboBox12
        '
        Me.ComboBox12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox12.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox12.ForeColor = System.Drawing.Color.Black
        Me.ComboBox12.FormattingEnabled = True
        Me.ComboBox12.Location = New System.Drawing.Point(149, 274)
        Me.ComboBox12.MaxDropDownItems = 25
        Me.ComboBox12.Name = "ComboBox12"
        Me.ComboBox12.Size = New System.Drawing.Size(252, 22)
        Me.ComboBox12.TabIndex = 16
        '
        'ComboBox120
        '
        Me.ComboBox120.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox120.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox120.ForeColor = System.Drawing.Color.Black
        Me.ComboBox120.FormattingEnabled = True
        Me.ComboBox120.Location = New System.Drawing.Point(53, 462)
        Me.ComboBox120.Name = "ComboBox120"
        Me.ComboBox120.Size = New System.Drawing.Size(80, 22)
        Me.ComboBox120.TabIndex = 17
        Me.ComboBox120.Visible = False
        '
        'ComboBox3
        '
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox3.ForeColor = System.Drawing.Color.Black
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(55, 86)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(90, 22)
        Me.ComboBox3.TabIndex = 5
        '
        'ComboBox115
        '
        Me.ComboBox115.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox115.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox115.ForeColor = System.Drawing.Color.Black
        Me.ComboBox115.FormattingEnabled = True
        Me.ComboBox115.Location = New System.Drawing.Point(149, 368)
        Me.ComboBox115.MaxDropDownItems = 25
        Me.ComboBox115.Name = "ComboBox115"
        Me.ComboBox115.Size = New System.Drawing.Size(252, 22)
        Me.ComboBox115.TabIndex = 10
        '
        'ComboBox11
        '
        Me.ComboBox11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox11.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox11.ForeColor = System.Drawing.Color.Black
        Me.ComboBox11.FormattingEnabled = True
        Me.ComboBox11.Location = New System.Drawing.Point(55, 274)
        Me.ComboBox11.Name = "ComboBox11"
        Me.ComboBox11.Size = New System.Drawing.Size(90, 22)
        Me.ComboBox11.TabIndex = 17
        '
        'ComboBox8
        '
        Me.ComboBox8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox8.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox8.ForeColor = System.Drawing.Color.Black
        Me.ComboBox8.FormattingEnabled = True
        Me.ComboBox8.Location = New System.Drawing.Point(149, 180)
        Me.ComboBox8.MaxDropDownItems = 25
        Me.ComboBox8.Name = "ComboBox8"
        Me.ComboBox8.Size = New System.Drawing.Size(252, 22)
        Me.ComboBox8.TabIndex = 10
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 20.25!)
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(15, 363)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(30, 32)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "8"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 20.25!)
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(15, 269)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(30, 32)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "6"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 20.25!)
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(15, 175)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(30, 32)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "4"
        '
        'ComboBox4
        '
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox4.ForeColor = System.Drawing.Color.Black
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Location = New System.Drawing.Point(149, 86)
        Me.ComboBox4.MaxDropDownItems = 25
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(252, 22)
        Me.ComboBox4.TabIndex = 4
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 20.25!)
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(6, 457)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(45, 32)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "10"
        Me.Label8.Visible = False
        '
        'Frm_Output
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(678, 547)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Frm_Output"
        Me.Text = "Frm_Output"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ComboBox10 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox9 As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ComboBox12 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox11 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox8 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ComboBox7 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Public WithEvents cboStr_1 As System.Windows.Forms.ComboBox
    Public WithEvents cboStr_2 As System.Windows.Forms.ComboBox
    Public WithEvents cboStr_5 As System.Windows.Forms.ComboBox
    Public WithEvents cboStr_4 As System.Windows.Forms.ComboBox
    Public WithEvents cboStr_3 As System.Windows.Forms.ComboBox
    Public WithEvents cboStr_6 As System.Windows.Forms.ComboBox
    Public WithEvents cboStr_10 As System.Windows.Forms.ComboBox
    Public WithEvents cboStr_9 As System.Windows.Forms.ComboBox
    Public WithEvents cboStr_8 As System.Windows.Forms.ComboBox
    Public WithEvents cboStr_7 As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ComboBox118 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox112 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox111 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox117 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox114 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox121 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox120 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox115 As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
End Class
