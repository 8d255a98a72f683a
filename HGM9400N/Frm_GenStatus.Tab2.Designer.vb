Partial Class Frm_GenStatus
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_GenStatus))
        '
        'Label128
        '
        Me.Label128.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label128.ForeColor = System.Drawing.Color.Sienna
        Me.Label128.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label128.Location = New System.Drawing.Point(465, 204)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(31, 16)
        Me.Label128.TabIndex = 45
        Me.Label128.Text = "- - -"
        Me.Label128.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label212)
        Me.TabPage2.Controls.Add(Me.Label213)
        Me.TabPage2.Controls.Add(Me.Label214)
        Me.TabPage2.Controls.Add(Me.Label215)
        Me.TabPage2.Controls.Add(Me.Label210)
        Me.TabPage2.Controls.Add(Me.Label211)
        Me.TabPage2.Controls.Add(Me.Label208)
        Me.TabPage2.Controls.Add(Me.Label209)
        Me.TabPage2.Controls.Add(Me.Label206)
        Me.TabPage2.Controls.Add(Me.Label207)
        Me.TabPage2.Controls.Add(Me.Label204)
        Me.TabPage2.Controls.Add(Me.Label205)
        Me.TabPage2.Controls.Add(Me.Label146)
        Me.TabPage2.Controls.Add(Me.Label191)
        Me.TabPage2.Controls.Add(Me.Label188)
        Me.TabPage2.Controls.Add(Me.Label203)
        Me.TabPage2.Controls.Add(Me.Label192)
        Me.TabPage2.Controls.Add(Me.Label199)
        Me.TabPage2.Controls.Add(Me.Label196)
        Me.TabPage2.Controls.Add(Me.Label195)
        Me.TabPage2.Controls.Add(Me.Label200)
        Me.TabPage2.Controls.Add(Me.Label187)
        Me.TabPage2.Controls.Add(Me.Label127)
        Me.TabPage2.Controls.Add(Me.Label190)
        Me.TabPage2.Controls.Add(Me.Label193)
        Me.TabPage2.Controls.Add(Me.Label202)
        Me.TabPage2.Controls.Add(Me.Label197)
        Me.TabPage2.Controls.Add(Me.Label198)
        Me.TabPage2.Controls.Add(Me.Label201)
        Me.TabPage2.Controls.Add(Me.Label194)
        Me.TabPage2.Controls.Add(Me.Label189)
        Me.TabPage2.Controls.Add(Me.Label186)
        Me.TabPage2.Location = New System.Drawing.Point(4, 26)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(676, 275)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Label212
        '
        Me.Label212.AutoSize = True
        Me.Label212.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label212.ForeColor = System.Drawing.Color.Black
        Me.Label212.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label212.Location = New System.Drawing.Point(358, 177)
        Me.Label212.Name = "Label212"
        Me.Label212.Size = New System.Drawing.Size(77, 14)
        Me.Label212.TabIndex = 97
        Me.Label212.Text = "再生后运行"
        '
        'Label213
        '
        Me.Label213.AutoSize = True
        Me.Label213.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label213.ForeColor = System.Drawing.Color.Sienna
        Me.Label213.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label213.Location = New System.Drawing.Point(493, 176)
        Me.Label213.Name = "Label213"
        Me.Label213.Size = New System.Drawing.Size(31, 16)
        Me.Label213.TabIndex = 96
        Me.Label213.Text = "- - -"
        Me.Label213.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label214
        '
        Me.Label214.AutoSize = True
        Me.Label214.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label214.ForeColor = System.Drawing.Color.Black
        Me.Label214.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label214.Location = New System.Drawing.Point(6, 177)
        Me.Label214.Name = "Label214"
        Me.Label214.Size = New System.Drawing.Size(105, 14)
        Me.Label214.TabIndex = 95
        Me.Label214.Text = "累计尿素消耗量"
        '
        'Label215
        '
        Me.Label215.AutoSize = True
        Me.Label215.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label215.ForeColor = System.Drawing.Color.Sienna
        Me.Label215.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label215.Location = New System.Drawing.Point(156, 176)
        Me.Label215.Name = "Label215"
        Me.Label215.Size = New System.Drawing.Size(31, 16)
        Me.Label215.TabIndex = 94
        Me.Label215.Text = "- - -"
        Me.Label215.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label210
        '
        Me.Label210.AutoSize = True
        Me.Label210.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label210.ForeColor = System.Drawing.Color.Black
        Me.Label210.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label210.Location = New System.Drawing.Point(358, 153)
        Me.Label210.Name = "Label210"
        Me.Label210.Size = New System.Drawing.Size(91, 14)
        Me.Label210.TabIndex = 93
        Me.Label210.Text = "尿素实际喷射"
        '
        'Label211
        '
        Me.Label211.AutoSize = True
        Me.Label211.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label211.ForeColor = System.Drawing.Color.Sienna
        Me.Label211.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label211.Location = New System.Drawing.Point(493, 152)
        Me.Label211.Name = "Label211"
        Me.Label211.Size = New System.Drawing.Size(31, 16)
        Me.Label211.TabIndex = 92
        Me.Label211.Text = "- - -"
        Me.Label211.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label208
        '
        Me.Label208.AutoSize = True
        Me.Label208.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label208.ForeColor = System.Drawing.Color.Black
        Me.Label208.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label208.Location = New System.Drawing.Point(6, 153)
        Me.Label208.Name = "Label208"
        Me.Label208.Size = New System.Drawing.Size(56, 14)
        Me.Label208.TabIndex = 91
        Me.Label208.Text = "DPF压差"
        '
        'Label209
        '
        Me.Label209.AutoSize = True
        Me.Label209.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label209.ForeColor = System.Drawing.Color.Sienna
        Me.Label209.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label209.Location = New System.Drawing.Point(156, 152)
        Me.Label209.Name = "Label209"
        Me.Label209.Size = New System.Drawing.Size(31, 16)
        Me.Label209.TabIndex = 90
        Me.Label209.Text = "- - -"
        Me.Label209.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label206
        '
        Me.Label206.AutoSize = True
        Me.Label206.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label206.ForeColor = System.Drawing.Color.Black
        Me.Label206.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label206.Location = New System.Drawing.Point(358, 129)
        Me.Label206.Name = "Label206"
        Me.Label206.Size = New System.Drawing.Size(49, 14)
        Me.Label206.TabIndex = 89
        Me.Label206.Text = "T5温度"
        '
        'Label207
        '
        Me.Label207.AutoSize = True
        Me.Label207.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label207.ForeColor = System.Drawing.Color.Sienna
        Me.Label207.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label207.Location = New System.Drawing.Point(493, 128)
        Me.Label207.Name = "Label207"
        Me.Label207.Size = New System.Drawing.Size(31, 16)
        Me.Label207.TabIndex = 88
        Me.Label207.Text = "- - -"
        Me.Label207.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label204
        '
        Me.Label204.AutoSize = True
        Me.Label204.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label204.ForeColor = System.Drawing.Color.Black
        Me.Label204.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label204.Location = New System.Drawing.Point(6, 129)
        Me.Label204.Name = "Label204"
        Me.Label204.Size = New System.Drawing.Size(49, 14)
        Me.Label204.TabIndex = 87
        Me.Label204.Text = "T4温度"
        '
        'Label205
        '
        Me.Label205.AutoSize = True
        Me.Label205.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label205.ForeColor = System.Drawing.Color.Sienna
        Me.Label205.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label205.Location = New System.Drawing.Point(156, 128)
        Me.Label205.Name = "Label205"
        Me.Label205.Size = New System.Drawing.Size(31, 16)
        Me.Label205.TabIndex = 86
        Me.Label205.Text = "- - -"
        Me.Label205.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label146
        '
        Me.Label146.AutoSize = True
        Me.Label146.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label146.ForeColor = System.Drawing.Color.Black
        Me.Label146.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label146.Location = New System.Drawing.Point(6, 9)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(63, 14)
        Me.Label146.TabIndex = 49
        Me.Label146.Text = "燃气压力"
        '
        'Label191
        '
        Me.Label191.AutoSize = True
        Me.Label191.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label191.ForeColor = System.Drawing.Color.Sienna
        Me.Label191.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label191.Location = New System.Drawing.Point(493, 104)
        Me.Label191.Name = "Label191"
        Me.Label191.Size = New System.Drawing.Size(31, 16)
        Me.Label191.TabIndex = 83
        Me.Label191.Text = "- - -"
        Me.Label191.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label188
        '
        Me.Label188.AutoSize = True
        Me.Label188.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label188.ForeColor = System.Drawing.Color.Black
        Me.Label188.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label188.Location = New System.Drawing.Point(6, 106)
        Me.Label188.Name = "Label188"
        Me.Label188.Size = New System.Drawing.Size(147, 14)
        Me.Label188.TabIndex = 49
        Me.Label188.Text = "甲醇润滑系统机油压力"
        '
        'Label203
        '
        Me.Label203.AutoSize = True
        Me.Label203.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label203.ForeColor = System.Drawing.Color.Sienna
        Me.Label203.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label203.Location = New System.Drawing.Point(493, 80)
        Me.Label203.Name = "Label203"
        Me.Label203.Size = New System.Drawing.Size(31, 16)
        Me.Label203.TabIndex = 83
        Me.Label203.Text = "- - -"
        Me.Label203.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label192
        '
        Me.Label192.AutoSize = True
        Me.Label192.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label192.ForeColor = System.Drawing.Color.Black
        Me.Label192.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label192.Location = New System.Drawing.Point(6, 33)
        Me.Label192.Name = "Label192"
        Me.Label192.Size = New System.Drawing.Size(84, 14)
        Me.Label192.TabIndex = 49
        Me.Label192.Text = "1缸排气温度"
        '
        'Label199
        '
        Me.Label199.AutoSize = True
        Me.Label199.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label199.ForeColor = System.Drawing.Color.Sienna
        Me.Label199.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label199.Location = New System.Drawing.Point(493, 56)
        Me.Label199.Name = "Label199"
        Me.Label199.Size = New System.Drawing.Size(31, 16)
        Me.Label199.TabIndex = 83
        Me.Label199.Text = "- - -"
        Me.Label199.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label196
        '
        Me.Label196.AutoSize = True
        Me.Label196.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label196.ForeColor = System.Drawing.Color.Black
        Me.Label196.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label196.Location = New System.Drawing.Point(6, 57)
        Me.Label196.Name = "Label196"
        Me.Label196.Size = New System.Drawing.Size(84, 14)
        Me.Label196.TabIndex = 49
        Me.Label196.Text = "3缸排气温度"
        '
        'Label195
        '
        Me.Label195.AutoSize = True
        Me.Label195.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label195.ForeColor = System.Drawing.Color.Sienna
        Me.Label195.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label195.Location = New System.Drawing.Point(493, 32)
        Me.Label195.Name = "Label195"
        Me.Label195.Size = New System.Drawing.Size(31, 16)
        Me.Label195.TabIndex = 83
        Me.Label195.Text = "- - -"
        Me.Label195.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label200
        '
        Me.Label200.AutoSize = True
        Me.Label200.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label200.ForeColor = System.Drawing.Color.Black
        Me.Label200.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label200.Location = New System.Drawing.Point(6, 81)
        Me.Label200.Name = "Label200"
        Me.Label200.Size = New System.Drawing.Size(84, 14)
        Me.Label200.TabIndex = 49
        Me.Label200.Text = "5缸排气温度"
        '
        'Label187
        '
        Me.Label187.AutoSize = True
        Me.Label187.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label187.ForeColor = System.Drawing.Color.Sienna
        Me.Label187.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label187.Location = New System.Drawing.Point(493, 8)
        Me.Label187.Name = "Label187"
        Me.Label187.Size = New System.Drawing.Size(31, 16)
        Me.Label187.TabIndex = 83
        Me.Label187.Text = "- - -"
        Me.Label187.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label127.ForeColor = System.Drawing.Color.Sienna
        Me.Label127.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label127.Location = New System.Drawing.Point(156, 8)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(31, 16)
        Me.Label127.TabIndex = 44
        Me.Label127.Text = "- - -"
        Me.Label127.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label190
        '
        Me.Label190.AutoSize = True
        Me.Label190.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label190.ForeColor = System.Drawing.Color.Black
        Me.Label190.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label190.Location = New System.Drawing.Point(358, 106)
        Me.Label190.Name = "Label190"
        Me.Label190.Size = New System.Drawing.Size(119, 14)
        Me.Label190.TabIndex = 85
        Me.Label190.Text = "甲醇燃油系统压力"
        '
        'Label193
        '
        Me.Label193.AutoSize = True
        Me.Label193.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label193.ForeColor = System.Drawing.Color.Sienna
        Me.Label193.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label193.Location = New System.Drawing.Point(156, 32)
        Me.Label193.Name = "Label193"
        Me.Label193.Size = New System.Drawing.Size(31, 16)
        Me.Label193.TabIndex = 44
        Me.Label193.Text = "- - -"
        Me.Label193.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label202
        '
        Me.Label202.AutoSize = True
        Me.Label202.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label202.ForeColor = System.Drawing.Color.Black
        Me.Label202.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label202.Location = New System.Drawing.Point(358, 81)
        Me.Label202.Name = "Label202"
        Me.Label202.Size = New System.Drawing.Size(84, 14)
        Me.Label202.TabIndex = 85
        Me.Label202.Text = "6缸排气温度"
        '
        'Label197
        '
        Me.Label197.AutoSize = True
        Me.Label197.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label197.ForeColor = System.Drawing.Color.Sienna
        Me.Label197.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label197.Location = New System.Drawing.Point(156, 56)
        Me.Label197.Name = "Label197"
        Me.Label197.Size = New System.Drawing.Size(31, 16)
        Me.Label197.TabIndex = 44
        Me.Label197.Text = "- - -"
        Me.Label197.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label198
        '
        Me.Label198.AutoSize = True
        Me.Label198.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label198.ForeColor = System.Drawing.Color.Black
        Me.Label198.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label198.Location = New System.Drawing.Point(358, 57)
        Me.Label198.Name = "Label198"
        Me.Label198.Size = New System.Drawing.Size(84, 14)
        Me.Label198.TabIndex = 85
        Me.Label198.Text = "4缸排气温度"
        '
        'Label201
        '
        Me.Label201.AutoSize = True
        Me.Label201.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label201.ForeColor = System.Drawing.Color.Sienna
        Me.Label201.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label201.Location = New System.Drawing.Point(156, 80)
        Me.Label201.Name = "Label201"
        Me.Label201.Size = New System.Drawing.Size(31, 16)
        Me.Label201.TabIndex = 44
        Me.Label201.Text = "- - -"
        Me.Label201.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label194
        '
        Me.Label194.AutoSize = True
        Me.Label194.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label194.ForeColor = System.Drawing.Color.Black
        Me.Label194.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label194.Location = New System.Drawing.Point(358, 33)
        Me.Label194.Name = "Label194"
        Me.Label194.Size = New System.Drawing.Size(84, 14)
        Me.Label194.TabIndex = 85
        Me.Label194.Text = "2缸排气温度"
        '
        'Label189
        '
        Me.Label189.AutoSize = True
        Me.Label189.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label189.ForeColor = System.Drawing.Color.Sienna
        Me.Label189.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label189.Location = New System.Drawing.Point(156, 104)
        Me.Label189.Name = "Label189"
        Me.Label189.Size = New System.Drawing.Size(31, 16)
        Me.Label189.TabIndex = 44
        Me.Label189.Text = "- - -"
        Me.Label189.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label186
        '
        Me.Label186.AutoSize = True
        Me.Label186.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label186.ForeColor = System.Drawing.Color.Black
        Me.Label186.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label186.Location = New System.Drawing.Point(358, 9)
        Me.Label186.Name = "Label186"
        Me.Label186.Size = New System.Drawing.Size(77, 14)
        Me.Label186.TabIndex = 85
        Me.Label186.Text = "预热塞电流"
        '
        'Label161
        '
        Me.Label161.AutoSize = True
        Me.Label161.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label161.ForeColor = System.Drawing.Color.Sienna
        Me.Label161.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label161.Location = New System.Drawing.Point(486, 593)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(32, 19)
        Me.Label161.TabIndex = 79
        Me.Label161.Text = "- - -"
        Me.Label161.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label161.Visible = False
        '
        'Label162
        '
        Me.Label162.AutoSize = True
        Me.Label162.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label162.ForeColor = System.Drawing.Color.Sienna
        Me.Label162.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label162.Location = New System.Drawing.Point(486, 571)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(32, 19)
        Me.Label162.TabIndex = 78
        Me.Label162.Text = "- - -"
        Me.Label162.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label162.Visible = False
        '
        'Label163
        '
        Me.Label163.AutoSize = True
        Me.Label163.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label163.ForeColor = System.Drawing.Color.Black
        Me.Label163.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label163.Location = New System.Drawing.Point(346, 595)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(91, 14)
        Me.Label163.TabIndex = 80
        Me.Label163.Text = "排气口温度16"
        Me.Label163.Visible = False
        '
        'Label164
        '
        Me.Label164.AutoSize = True
        Me.Label164.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label164.ForeColor = System.Drawing.Color.Black
        Me.Label164.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label164.Location = New System.Drawing.Point(346, 573)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(91, 14)
        Me.Label164.TabIndex = 81
        Me.Label164.Text = "排气口温度15"
        Me.Label164.Visible = False
        '
        'Label165
        '
        Me.Label165.AutoSize = True
        Me.Label165.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label165.ForeColor = System.Drawing.Color.Sienna
        Me.Label165.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label165.Location = New System.Drawing.Point(486, 549)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(32, 19)
        Me.Label165.TabIndex = 75
        Me.Label165.Text = "- - -"
        Me.Label165.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label165.Visible = False
        '
        'Label166
        '
        Me.Label166.AutoSize = True
        Me.Label166.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label166.ForeColor = System.Drawing.Color.Sienna
        Me.Label166.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label166.Location = New System.Drawing.Point(486, 527)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(32, 19)
        Me.Label166.TabIndex = 74
        Me.Label166.Text = "- - -"
        Me.Label166.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label166.Visible = False
        '
        'Label167
        '
        Me.Label167.AutoSize = True
        Me.Label167.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label167.ForeColor = System.Drawing.Color.Black
        Me.Label167.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label167.Location = New System.Drawing.Point(346, 551)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(91, 14)
        Me.Label167.TabIndex = 76
        Me.Label167.Text = "排气口温度14"
        Me.Label167.Visible = False
        '
        'Label168
        '
        Me.Label168.AutoSize = True
        Me.Label168.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label168.ForeColor = System.Drawing.Color.Black
        Me.Label168.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label168.Location = New System.Drawing.Point(346, 529)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(91, 14)
        Me.Label168.TabIndex = 77
        Me.Label168.Text = "排气口温度13"
        Me.Label168.Visible = False
        '
        'Label169
        '
        Me.Label169.AutoSize = True
        Me.Label169.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label169.ForeColor = System.Drawing.Color.Sienna
        Me.Label169.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label169.Location = New System.Drawing.Point(486, 506)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(32, 19)
        Me.Label169.TabIndex = 71
        Me.Label169.Text = "- - -"
        Me.Label169.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label169.Visible = False
        '
        'Label170
        '
        Me.Label170.AutoSize = True
        Me.Label170.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label170.ForeColor = System.Drawing.Color.Sienna
        Me.Label170.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label170.Location = New System.Drawing.Point(486, 484)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(32, 19)
        Me.Label170.TabIndex = 70
        Me.Label170.Text = "- - -"
        Me.Label170.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label170.Visible = False
        '
        'Label171
        '
        Me.Label171.AutoSize = True
        Me.Label171.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label171.ForeColor = System.Drawing.Color.Black
        Me.Label171.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label171.Location = New System.Drawing.Point(346, 508)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(91, 14)
        Me.Label171.TabIndex = 72
        Me.Label171.Text = "排气口温度12"
        Me.Label171.Visible = False
        '
        'Label172
        '
        Me.Label172.AutoSize = True
        Me.Label172.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label172.ForeColor = System.Drawing.Color.Black
        Me.Label172.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label172.Location = New System.Drawing.Point(346, 486)
        Me.Label172.Name = "Label172"
        Me.Label172.Size = New System.Drawing.Size(91, 14)
        Me.Label172.TabIndex = 73
        Me.Label172.Text = "排气口温度11"
        Me.Label172.Visible = False
        '
        'Label173
        '
        Me.Label173.AutoSize = True
        Me.Label173.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label173.ForeColor = System.Drawing.Color.Sienna
        Me.Label173.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label173.Location = New System.Drawing.Point(486, 462)
        Me.Label173.Name = "Label173"
        Me.Label173.Size = New System.Drawing.Size(32, 19)
        Me.Label173.TabIndex = 67
        Me.Label173.Text = "- - -"
        Me.Label173.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label173.Visible = False
        '
        'Label174
        '
        Me.Label174.AutoSize = True
        Me.Label174.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label174.ForeColor = System.Drawing.Color.Sienna
        Me.Label174.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label174.Location = New System.Drawing.Point(486, 440)
        Me.Label174.Name = "Label174"
        Me.Label174.Size = New System.Drawing.Size(32, 19)
        Me.Label174.TabIndex = 66
        Me.Label174.Text = "- - -"
        Me.Label174.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label174.Visible = False
        '
        'Label175
        '
        Me.Label175.AutoSize = True
        Me.Label175.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label175.ForeColor = System.Drawing.Color.Black
        Me.Label175.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label175.Location = New System.Drawing.Point(346, 464)
        Me.Label175.Name = "Label175"
        Me.Label175.Size = New System.Drawing.Size(91, 14)
        Me.Label175.TabIndex = 68
        Me.Label175.Text = "排气口温度10"
        Me.Label175.Visible = False
        '
        'Label176
        '
        Me.Label176.AutoSize = True
        Me.Label176.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label176.ForeColor = System.Drawing.Color.Black
        Me.Label176.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label176.Location = New System.Drawing.Point(346, 442)
        Me.Label176.Name = "Label176"
        Me.Label176.Size = New System.Drawing.Size(84, 14)
        Me.Label176.TabIndex = 69
        Me.Label176.Text = "排气口温度9"
        Me.Label176.Visible = False
        '
        'Label131
        '
        Me.Label131.AutoSize = True
        Me.Label131.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label131.ForeColor = System.Drawing.Color.Sienna
        Me.Label131.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label131.Location = New System.Drawing.Point(133, 595)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(32, 19)
        Me.Label131.TabIndex = 60
        Me.Label131.Text = "- - -"
        Me.Label131.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label131.Visible = False
        '
        'Label142
        '
        Me.Label142.AutoSize = True
        Me.Label142.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label142.ForeColor = System.Drawing.Color.Sienna
        Me.Label142.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label142.Location = New System.Drawing.Point(133, 573)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(32, 19)
        Me.Label142.TabIndex = 61
        Me.Label142.Text = "- - -"
        Me.Label142.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label142.Visible = False
        '
        'Label147
        '
        Me.Label147.AutoSize = True
        Me.Label147.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label147.ForeColor = System.Drawing.Color.Sienna
        Me.Label147.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label147.Location = New System.Drawing.Point(133, 551)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(32, 19)
        Me.Label147.TabIndex = 59
        Me.Label147.Text = "- - -"
        Me.Label147.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label147.Visible = False
        '
        'Label148
        '
        Me.Label148.AutoSize = True
        Me.Label148.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label148.ForeColor = System.Drawing.Color.Sienna
        Me.Label148.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label148.Location = New System.Drawing.Point(133, 529)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(32, 19)
        Me.Label148.TabIndex = 58
        Me.Label148.Text = "- - -"
        Me.Label148.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label148.Visible = False
        '
        'Label149
        '
        Me.Label149.AutoSize = True
        Me.Label149.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label149.ForeColor = System.Drawing.Color.Black
        Me.Label149.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label149.Location = New System.Drawing.Point(3, 531)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(84, 14)
        Me.Label149.TabIndex = 62
        Me.Label149.Text = "排气口温度5"
        Me.Label149.Visible = False
        '
        'Label150
        '
        Me.Label150.AutoSize = True
        Me.Label150.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label150.ForeColor = System.Drawing.Color.Black
        Me.Label150.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label150.Location = New System.Drawing.Point(3, 575)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(84, 14)
        Me.Label150.TabIndex = 64
        Me.Label150.Text = "排气口温度7"
        Me.Label150.Visible = False
        '
        'Label151
        '
        Me.Label151.AutoSize = True
        Me.Label151.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label151.ForeColor = System.Drawing.Color.Black
        Me.Label151.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label151.Location = New System.Drawing.Point(3, 553)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(84, 14)
        Me.Label151.TabIndex = 63
        Me.Label151.Text = "排气口温度6"
        Me.Label151.Visible = False
        '
        'Label152
        '
        Me.Label152.AutoSize = True
        Me.Label152.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label152.ForeColor = System.Drawing.Color.Black
        Me.Label152.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label152.Location = New System.Drawing.Point(3, 597)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(84, 14)
        Me.Label152.TabIndex = 65
        Me.Label152.Text = "排气口温度8"
        Me.Label152.Visible = False
        '
        'Label153
        '
        Me.Label153.AutoSize = True
        Me.Label153.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label153.ForeColor = System.Drawing.Color.Sienna
        Me.Label153.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label153.Location = New System.Drawing.Point(134, 485)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(32, 19)
        Me.Label153.TabIndex = 53
        Me.Label153.Text = "- - -"
        Me.Label153.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label153.Visible = False
        '
        'Label154
        '
        Me.Label154.AutoSize = True
        Me.Label154.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label154.ForeColor = System.Drawing.Color.Sienna
        Me.Label154.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label154.Location = New System.Drawing.Point(134, 463)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(32, 19)
        Me.Label154.TabIndex = 52
        Me.Label154.Text = "- - -"
        Me.Label154.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label154.Visible = False
        '
        'Label155
        '
        Me.Label155.AutoSize = True
        Me.Label155.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label155.ForeColor = System.Drawing.Color.Sienna
        Me.Label155.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label155.Location = New System.Drawing.Point(134, 441)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(32, 19)
        Me.Label155.TabIndex = 50
        Me.Label155.Text = "- - -"
        Me.Label155.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label155.Visible = False
        '
        'Label156
        '
        Me.Label156.AutoSize = True
        Me.Label156.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label156.ForeColor = System.Drawing.Color.Sienna
        Me.Label156.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label156.Location = New System.Drawing.Point(134, 507)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(32, 19)
        Me.Label156.TabIndex = 51
        Me.Label156.Text = "- - -"
        Me.Label156.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label156.Visible = False
        '
        'Label157
        '
        Me.Label157.AutoSize = True
        Me.Label157.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label157.ForeColor = System.Drawing.Color.Black
        Me.Label157.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label157.Location = New System.Drawing.Point(4, 509)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(84, 14)
        Me.Label157.TabIndex = 57
        Me.Label157.Text = "排气口温度4"
        Me.Label157.Visible = False
        '
        'Label158
        '
        Me.Label158.AutoSize = True
        Me.Label158.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label158.ForeColor = System.Drawing.Color.Black
        Me.Label158.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label158.Location = New System.Drawing.Point(4, 465)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(84, 14)
        Me.Label158.TabIndex = 54
        Me.Label158.Text = "排气口温度2"
        Me.Label158.Visible = False
        '
        'Label159
        '
        Me.Label159.AutoSize = True
        Me.Label159.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label159.ForeColor = System.Drawing.Color.Black
        Me.Label159.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label159.Location = New System.Drawing.Point(4, 443)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(84, 14)
        Me.Label159.TabIndex = 55
        Me.Label159.Text = "排气口温度1"
        Me.Label159.Visible = False
        '
        'Label160
        '
        Me.Label160.AutoSize = True
        Me.Label160.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label160.ForeColor = System.Drawing.Color.Black
        Me.Label160.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label160.Location = New System.Drawing.Point(4, 487)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(84, 14)
        Me.Label160.TabIndex = 56
        Me.Label160.Text = "排气口温度3"
        Me.Label160.Visible = False
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label130.ForeColor = System.Drawing.Color.Sienna
        Me.Label130.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label130.Location = New System.Drawing.Point(133, 422)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(32, 19)
        Me.Label130.TabIndex = 41
        Me.Label130.Text = "- - -"
        Me.Label130.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label143
        '
        Me.Label143.AutoSize = True
        Me.Label143.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label143.ForeColor = System.Drawing.Color.Black
        Me.Label143.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label143.Location = New System.Drawing.Point(3, 424)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(91, 14)
        Me.Label143.TabIndex = 46
        Me.Label143.Text = "驾驶员报警灯"
        '
        'Button21
        '
        Me.Button21.Location = New System.Drawing.Point(938, 849)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(148, 29)
        Me.Button21.TabIndex = 93
        Me.Button21.Text = "Button21"
        Me.Button21.UseVisualStyleBackColor = True
        Me.Button21.Visible = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.PictureBox28)
        Me.GroupBox5.Controls.Add(Me.Label181)
        Me.GroupBox5.Controls.Add(Me.Label180)
        Me.GroupBox5.Controls.Add(Me.Label179)
        Me.GroupBox5.Controls.Add(Me.Label178)
        Me.GroupBox5.Controls.Add(Me.Label177)
        Me.GroupBox5.Controls.Add(Me.PictureBox27)
        Me.GroupBox5.Controls.Add(Me.PictureBox26)
        Me.GroupBox5.Controls.Add(Me.PictureBox25)
        Me.GroupBox5.Controls.Add(Me.PictureBox24)
        Me.GroupBox5.Controls.Add(Me.PictureBox23)
        Me.GroupBox5.Font = New System.Drawing.Font("宋体", 12.0!)
        Me.GroupBox5.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox5.Location = New System.Drawing.Point(701, 679)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(225, 209)
        Me.GroupBox5.TabIndex = 83
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "后处理"
        '
        'PictureBox28
        '
        Me.PictureBox28.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox28.Location = New System.Drawing.Point(17, 170)
        Me.PictureBox28.Name = "PictureBox28"
        Me.PictureBox28.Size = New System.Drawing.Size(26, 24)
        Me.PictureBox28.TabIndex = 51
        Me.PictureBox28.TabStop = False
        Me.PictureBox28.Visible = False
        '
        'Label181
        '
        Me.Label181.AutoSize = True
        Me.Label181.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label181.ForeColor = System.Drawing.Color.Sienna
        Me.Label181.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label181.Location = New System.Drawing.Point(70, 145)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(32, 19)
        Me.Label181.TabIndex = 59
        Me.Label181.Text = "- - -"
        Me.Label181.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label181.Visible = False
        '
        'Label180
        '
        Me.Label180.AutoSize = True
        Me.Label180.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label180.ForeColor = System.Drawing.Color.Sienna
        Me.Label180.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label180.Location = New System.Drawing.Point(70, 115)
        Me.Label180.Name = "Label180"
        Me.Label180.Size = New System.Drawing.Size(32, 19)
        Me.Label180.TabIndex = 58
        Me.Label180.Text = "- - -"
        Me.Label180.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label180.Visible = False
        '
        'Label179
        '
        Me.Label179.AutoSize = True
        Me.Label179.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label179.ForeColor = System.Drawing.Color.Sienna
        Me.Label179.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label179.Location = New System.Drawing.Point(70, 85)
        Me.Label179.Name = "Label179"
        Me.Label179.Size = New System.Drawing.Size(32, 19)
        Me.Label179.TabIndex = 57
        Me.Label179.Text = "- - -"
        Me.Label179.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label179.Visible = False
        '
        'Label178
        '
        Me.Label178.AutoSize = True
        Me.Label178.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label178.ForeColor = System.Drawing.Color.Sienna
        Me.Label178.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label178.Location = New System.Drawing.Point(70, 55)
        Me.Label178.Name = "Label178"
        Me.Label178.Size = New System.Drawing.Size(32, 19)
        Me.Label178.TabIndex = 56
        Me.Label178.Text = "- - -"
        Me.Label178.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label178.Visible = False
        '
        'Label177
        '
        Me.Label177.AutoSize = True
        Me.Label177.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label177.ForeColor = System.Drawing.Color.Sienna
        Me.Label177.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label177.Location = New System.Drawing.Point(70, 25)
        Me.Label177.Name = "Label177"
        Me.Label177.Size = New System.Drawing.Size(32, 19)
        Me.Label177.TabIndex = 55
        Me.Label177.Text = "- - -"
        Me.Label177.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label177.Visible = False
        '
        'PictureBox27
        '
        Me.PictureBox27.Image = My.Resources.Resources.驾驶员报警
        Me.PictureBox27.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox27.Location = New System.Drawing.Point(17, 140)
        Me.PictureBox27.Name = "PictureBox27"
        Me.PictureBox27.Size = New System.Drawing.Size(26, 24)
        Me.PictureBox27.TabIndex = 54
        Me.PictureBox27.TabStop = False
        Me.PictureBox27.Visible = False
        '
        'PictureBox26
        '
        Me.PictureBox26.Image = My.Resources.Resources.排温高
        Me.PictureBox26.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox26.Location = New System.Drawing.Point(17, 110)
        Me.PictureBox26.Name = "PictureBox26"
        Me.PictureBox26.Size = New System.Drawing.Size(26, 24)
        Me.PictureBox26.TabIndex = 53
        Me.PictureBox26.TabStop = False
        Me.PictureBox26.Visible = False
        '
        'PictureBox25
        '
        Me.PictureBox25.Image = My.Resources.Resources.再生禁止
        Me.PictureBox25.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox25.Location = New System.Drawing.Point(17, 80)
        Me.PictureBox25.Name = "PictureBox25"
        Me.PictureBox25.Size = New System.Drawing.Size(26, 24)
        Me.PictureBox25.TabIndex = 52
        Me.PictureBox25.TabStop = False
        Me.PictureBox25.Visible = False
        '
        'PictureBox24
        '
        Me.PictureBox24.Image = My.Resources.Resources.正在再生
        Me.PictureBox24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox24.Location = New System.Drawing.Point(17, 50)
        Me.PictureBox24.Name = "PictureBox24"
        Me.PictureBox24.Size = New System.Drawing.Size(26, 24)
        Me.PictureBox24.TabIndex = 51
        Me.PictureBox24.TabStop = False
        Me.PictureBox24.Visible = False
        '
        'PictureBox23
        '
        Me.PictureBox23.Image = My.Resources.Resources.再生请求
        Me.PictureBox23.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox23.Location = New System.Drawing.Point(17, 20)
        Me.PictureBox23.Name = "PictureBox23"
        Me.PictureBox23.Size = New System.Drawing.Size(26, 24)
        Me.PictureBox23.TabIndex = 50
        Me.PictureBox23.TabStop = False
        Me.PictureBox23.Visible = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label76)
        Me.GroupBox4.Controls.Add(Me.Label77)
        Me.GroupBox4.Controls.Add(Me.Label78)
        Me.GroupBox4.Controls.Add(Me.Label79)
        Me.GroupBox4.Font = New System.Drawing.Font("宋体", 12.0!)
        Me.GroupBox4.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox4.Location = New System.Drawing.Point(701, 563)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(225, 110)
        Me.GroupBox4.TabIndex = 82
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "U盘状态"
        '
        'Label76
        '
        Me.Label76.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label76.ForeColor = System.Drawing.Color.Black
        Me.Label76.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label76.Location = New System.Drawing.Point(14, 62)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(203, 18)
        Me.Label76.TabIndex = 10
        Me.Label76.Text = "U盘剩余容量"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label77
        '
        Me.Label77.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label77.ForeColor = System.Drawing.Color.Black
        Me.Label77.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label77.Location = New System.Drawing.Point(14, 18)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(203, 18)
        Me.Label77.TabIndex = 9
        Me.Label77.Text = "U盘容量"
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label78
        '
        Me.Label78.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label78.ForeColor = System.Drawing.Color.Sienna
        Me.Label78.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label78.Location = New System.Drawing.Point(70, 82)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(111, 18)
        Me.Label78.TabIndex = 8
        Me.Label78.Text = "- - -"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label79
        '
        Me.Label79.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label79.ForeColor = System.Drawing.Color.Sienna
        Me.Label79.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label79.Location = New System.Drawing.Point(70, 38)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(111, 18)
        Me.Label79.TabIndex = 1
        Me.Label79.Text = "- - -"
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'NumericUpDown8
        '
        Me.NumericUpDown8.Location = New System.Drawing.Point(931, 804)
        Me.NumericUpDown8.Name = "NumericUpDown8"
        Me.NumericUpDown8.Size = New System.Drawing.Size(73, 21)
        Me.NumericUpDown8.TabIndex = 90
        Me.NumericUpDown8.Visible = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.PictureBox22)
        Me.GroupBox3.Controls.Add(Me.TextBox2)
        Me.GroupBox3.Controls.Add(Me.Btn_printSet)
        Me.GroupBox3.Controls.Add(Me.Btn_print)
        Me.GroupBox3.Controls.Add(Me.TextBox1)
        Me.GroupBox3.Controls.Add(Me.Label87)
        Me.GroupBox3.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.GroupBox3.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox3.Location = New System.Drawing.Point(5, 456)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(690, 96)
        Me.GroupBox3.TabIndex = 81
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "MCUID"
        '
        'PictureBox22
        '
        Me.PictureBox22.Image = CType(resources.GetObject("PictureBox22.Image"), System.Drawing.Image)
        Me.PictureBox22.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox22.Location = New System.Drawing.Point(351, 59)
        Me.PictureBox22.Name = "PictureBox22"
        Me.PictureBox22.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox22.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox22.TabIndex = 49
        Me.PictureBox22.TabStop = False
        Me.PictureBox22.Visible = False
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox2.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.TextBox2.Location = New System.Drawing.Point(111, 59)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(220, 23)
        Me.TextBox2.TabIndex = 44
        '
        'Btn_printSet
        '
        Me.Btn_printSet.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.Btn_printSet.ForeColor = System.Drawing.Color.Black
        Me.Btn_printSet.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Btn_printSet.Location = New System.Drawing.Point(436, 29)
        Me.Btn_printSet.Name = "Btn_printSet"
        Me.Btn_printSet.Size = New System.Drawing.Size(80, 25)
        Me.Btn_printSet.TabIndex = 48
        Me.Btn_printSet.Text = "打印设置"
        Me.Btn_printSet.UseVisualStyleBackColor = True
        '
        'Btn_print
        '
        Me.Btn_print.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Btn_print.ForeColor = System.Drawing.Color.Black
        Me.Btn_print.Image = CType(resources.GetObject("Btn_print.Image"), System.Drawing.Image)
        Me.Btn_print.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_print.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Btn_print.Location = New System.Drawing.Point(351, 29)
    End Sub
End Class
