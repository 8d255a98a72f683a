<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_EXPOutput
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_EXPOutput))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.cboType_2 = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.cboType_10 = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.cboOutput_2 = New System.Windows.Forms.ComboBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboType_1 = New System.Windows.Forms.ComboBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.cboOutput_10 = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.cboType_6 = New System.Windows.Forms.ComboBox
        Me.cboOutput_9 = New System.Windows.Forms.ComboBox
        Me.cboType_9 = New System.Windows.Forms.ComboBox
        Me.cboOutput_1 = New System.Windows.Forms.ComboBox
        Me.cboOutput_6 = New System.Windows.Forms.ComboBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.cboType_14 = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.cboType_4 = New System.Windows.Forms.ComboBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.cboOutput_14 = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.cboType_3 = New System.Windows.Forms.ComboBox
        Me.cboOutput_16 = New System.Windows.Forms.ComboBox
        Me.cboType_12 = New System.Windows.Forms.ComboBox
        Me.cboType_16 = New System.Windows.Forms.ComboBox
        Me.cboOutput_4 = New System.Windows.Forms.ComboBox
        Me.cboOutput_8 = New System.Windows.Forms.ComboBox
        Me.cboType_11 = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.cboType_5 = New System.Windows.Forms.ComboBox
        Me.cboType_8 = New System.Windows.Forms.ComboBox
        Me.cboOutput_12 = New System.Windows.Forms.ComboBox
        Me.cboOutput_11 = New System.Windows.Forms.ComboBox
        Me.cboType_7 = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.cboType_13 = New System.Windows.Forms.ComboBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.cboOutput_7 = New System.Windows.Forms.ComboBox
        Me.cboOutput_3 = New System.Windows.Forms.ComboBox
        Me.cboType_15 = New System.Windows.Forms.ComboBox
        Me.cboOutput_13 = New System.Windows.Forms.ComboBox
        Me.cboOutput_5 = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.cboOutput_15 = New System.Windows.Forms.ComboBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Controls.Add(Me.ComboBox1)
        Me.Panel1.Controls.Add(Me.Label33)
        Me.Panel1.Controls.Add(Me.cboType_2)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.cboType_10)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.cboOutput_2)
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.cboType_1)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.cboOutput_10)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.cboType_6)
        Me.Panel1.Controls.Add(Me.cboOutput_9)
        Me.Panel1.Controls.Add(Me.cboType_9)
        Me.Panel1.Controls.Add(Me.cboOutput_1)
        Me.Panel1.Controls.Add(Me.cboOutput_6)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.cboType_14)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.cboType_4)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.cboOutput_14)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.cboType_3)
        Me.Panel1.Controls.Add(Me.cboOutput_16)
        Me.Panel1.Controls.Add(Me.cboType_12)
        Me.Panel1.Controls.Add(Me.cboType_16)
        Me.Panel1.Controls.Add(Me.cboOutput_4)
        Me.Panel1.Controls.Add(Me.cboOutput_8)
        Me.Panel1.Controls.Add(Me.cboType_11)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.cboType_5)
        Me.Panel1.Controls.Add(Me.cboType_8)
        Me.Panel1.Controls.Add(Me.cboOutput_12)
        Me.Panel1.Controls.Add(Me.cboOutput_11)
        Me.Panel1.Controls.Add(Me.cboType_7)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.cboType_13)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.cboOutput_7)
        Me.Panel1.Controls.Add(Me.cboOutput_3)
        Me.Panel1.Controls.Add(Me.cboType_15)
        Me.Panel1.Controls.Add(Me.cboOutput_13)
        Me.Panel1.Controls.Add(Me.cboOutput_5)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.cboOutput_15)
        Me.Panel1.Name = "Panel1"
        '
        'ComboBox1
        '
        Me.ComboBox1.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox1, "ComboBox1")
        Me.ComboBox1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox1.Name = "ComboBox1"
        '
        'Label33
        '
        resources.ApplyResources(Me.Label33, "Label33")
        Me.Label33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label33.Name = "Label33"
        '
        'cboType_2
        '
        Me.cboType_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboType_2, "cboType_2")
        Me.cboType_2.ForeColor = System.Drawing.Color.Black
        Me.cboType_2.FormattingEnabled = True
        Me.cboType_2.Name = "cboType_2"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Name = "Label2"
        '
        'Label16
        '
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Name = "Label16"
        '
        'cboType_10
        '
        Me.cboType_10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboType_10, "cboType_10")
        Me.cboType_10.ForeColor = System.Drawing.Color.Black
        Me.cboType_10.FormattingEnabled = True
        Me.cboType_10.Name = "cboType_10"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Name = "Label4"
        '
        'cboOutput_2
        '
        Me.cboOutput_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboOutput_2, "cboOutput_2")
        Me.cboOutput_2.ForeColor = System.Drawing.Color.Black
        Me.cboOutput_2.FormattingEnabled = True
        Me.cboOutput_2.Name = "cboOutput_2"
        '
        'Label15
        '
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Name = "Label15"
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Name = "Label9"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Name = "Label1"
        '
        'cboType_1
        '
        Me.cboType_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboType_1, "cboType_1")
        Me.cboType_1.ForeColor = System.Drawing.Color.Black
        Me.cboType_1.FormattingEnabled = True
        Me.cboType_1.Name = "cboType_1"
        '
        'Label14
        '
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Name = "Label14"
        '
        'cboOutput_10
        '
        Me.cboOutput_10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboOutput_10, "cboOutput_10")
        Me.cboOutput_10.ForeColor = System.Drawing.Color.Black
        Me.cboOutput_10.FormattingEnabled = True
        Me.cboOutput_10.Name = "cboOutput_10"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Name = "Label3"
        '
        'cboType_6
        '
        Me.cboType_6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboType_6, "cboType_6")
        Me.cboType_6.ForeColor = System.Drawing.Color.Black
        Me.cboType_6.FormattingEnabled = True
        Me.cboType_6.Name = "cboType_6"
        '
        'cboOutput_9
        '
        Me.cboOutput_9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboOutput_9, "cboOutput_9")
        Me.cboOutput_9.ForeColor = System.Drawing.Color.Black
        Me.cboOutput_9.FormattingEnabled = True
        Me.cboOutput_9.Name = "cboOutput_9"
        '
        'cboType_9
        '
        Me.cboType_9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboType_9, "cboType_9")
        Me.cboType_9.ForeColor = System.Drawing.Color.Black
        Me.cboType_9.FormattingEnabled = True
        Me.cboType_9.Name = "cboType_9"
        '
        'cboOutput_1
        '
        Me.cboOutput_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboOutput_1, "cboOutput_1")
        Me.cboOutput_1.ForeColor = System.Drawing.Color.Black
        Me.cboOutput_1.FormattingEnabled = True
        Me.cboOutput_1.Name = "cboOutput_1"
        '
        'cboOutput_6
        '
        Me.cboOutput_6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboOutput_6, "cboOutput_6")
        Me.cboOutput_6.ForeColor = System.Drawing.Color.Black
        Me.cboOutput_6.FormattingEnabled = True
        Me.cboOutput_6.Name = "cboOutput_6"
        '
        'Label13
        '
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Name = "Label13"
        '
        'cboType_14
        '
        Me.cboType_14.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboType_14, "cboType_14")
        Me.cboType_14.ForeColor = System.Drawing.Color.Black
        Me.cboType_14.FormattingEnabled = True
        Me.cboType_14.Name = "cboType_14"
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Name = "Label8"
        '
        'cboType_4
        '
        Me.cboType_4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboType_4, "cboType_4")
        Me.cboType_4.ForeColor = System.Drawing.Color.Black
        Me.cboType_4.FormattingEnabled = True
        Me.cboType_4.Name = "cboType_4"
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Name = "Label12"
        '
        'cboOutput_14
        '
        Me.cboOutput_14.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboOutput_14, "cboOutput_14")
        Me.cboOutput_14.ForeColor = System.Drawing.Color.Black
        Me.cboOutput_14.FormattingEnabled = True
        Me.cboOutput_14.Name = "cboOutput_14"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Name = "Label5"
        '
        'cboType_3
        '
        Me.cboType_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboType_3, "cboType_3")
        Me.cboType_3.ForeColor = System.Drawing.Color.Black
        Me.cboType_3.FormattingEnabled = True
        Me.cboType_3.Name = "cboType_3"
        '
        'cboOutput_16
        '
        Me.cboOutput_16.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboOutput_16, "cboOutput_16")
        Me.cboOutput_16.ForeColor = System.Drawing.Color.Black
        Me.cboOutput_16.FormattingEnabled = True
        Me.cboOutput_16.Name = "cboOutput_16"
        '
        'cboType_12
        '
        Me.cboType_12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboType_12, "cboType_12")
        Me.cboType_12.ForeColor = System.Drawing.Color.Black
        Me.cboType_12.FormattingEnabled = True
        Me.cboType_12.Name = "cboType_12"
        '
        'cboType_16
        '
        Me.cboType_16.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboType_16, "cboType_16")
        Me.cboType_16.ForeColor = System.Drawing.Color.Black
        Me.cboType_16.FormattingEnabled = True
        Me.cboType_16.Name = "cboType_16"
        '
        'cboOutput_4
        '
        Me.cboOutput_4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboOutput_4, "cboOutput_4")
        Me.cboOutput_4.ForeColor = System.Drawing.Color.Black
        Me.cboOutput_4.FormattingEnabled = True
        Me.cboOutput_4.Name = "cboOutput_4"
        '
        'cboOutput_8
        '
        Me.cboOutput_8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboOutput_8, "cboOutput_8")
        Me.cboOutput_8.ForeColor = System.Drawing.Color.Black
        Me.cboOutput_8.FormattingEnabled = True
        Me.cboOutput_8.Name = "cboOutput_8"
        '
        'cboType_11
        '
        Me.cboType_11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboType_11, "cboType_11")
        Me.cboType_11.ForeColor = System.Drawing.Color.Black
        Me.cboType_11.FormattingEnabled = True
        Me.cboType_11.Name = "cboType_11"
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Name = "Label11"
        '
        'cboType_5
        '
        Me.cboType_5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboType_5, "cboType_5")
        Me.cboType_5.ForeColor = System.Drawing.Color.Black
        Me.cboType_5.FormattingEnabled = True
        Me.cboType_5.Name = "cboType_5"
        '
        'cboType_8
        '
        Me.cboType_8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboType_8, "cboType_8")
        Me.cboType_8.ForeColor = System.Drawing.Color.Black
        Me.cboType_8.FormattingEnabled = True
        Me.cboType_8.Name = "cboType_8"
        '
        'cboOutput_12
        '
        Me.cboOutput_12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboOutput_12, "cboOutput_12")
        Me.cboOutput_12.ForeColor = System.Drawing.Color.Black
        Me.cboOutput_12.FormattingEnabled = True
        Me.cboOutput_12.Name = "cboOutput_12"
        '
        'cboOutput_11
        '
        Me.cboOutput_11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboOutput_11, "cboOutput_11")
        Me.cboOutput_11.ForeColor = System.Drawing.Color.Black
        Me.cboOutput_11.FormattingEnabled = True
        Me.cboOutput_11.Name = "cboOutput_11"
        '
        'cboType_7
        '
        Me.cboType_7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboType_7, "cboType_7")
        Me.cboType_7.ForeColor = System.Drawing.Color.Black
        Me.cboType_7.FormattingEnabled = True
        Me.cboType_7.Name = "cboType_7"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Name = "Label7"
        '
        'cboType_13
        '
        Me.cboType_13.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboType_13, "cboType_13")
        Me.cboType_13.ForeColor = System.Drawing.Color.Black
        Me.cboType_13.FormattingEnabled = True
        Me.cboType_13.Name = "cboType_13"
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Name = "Label10"
        '
        'cboOutput_7
        '
        Me.cboOutput_7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboOutput_7, "cboOutput_7")
        Me.cboOutput_7.ForeColor = System.Drawing.Color.Black
        Me.cboOutput_7.FormattingEnabled = True
        Me.cboOutput_7.Name = "cboOutput_7"
        '
        'cboOutput_3
        '
        Me.cboOutput_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboOutput_3, "cboOutput_3")
        Me.cboOutput_3.ForeColor = System.Drawing.Color.Black
        Me.cboOutput_3.FormattingEnabled = True
        Me.cboOutput_3.Name = "cboOutput_3"
        '
        'cboType_15
        '
        Me.cboType_15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboType_15, "cboType_15")
        Me.cboType_15.ForeColor = System.Drawing.Color.Black
        Me.cboType_15.FormattingEnabled = True
        Me.cboType_15.Name = "cboType_15"
        '
        'cboOutput_13
        '
        Me.cboOutput_13.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboOutput_13, "cboOutput_13")
        Me.cboOutput_13.ForeColor = System.Drawing.Color.Black
        Me.cboOutput_13.FormattingEnabled = True
        Me.cboOutput_13.Name = "cboOutput_13"
        '
        'cboOutput_5
        '
        Me.cboOutput_5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboOutput_5, "cboOutput_5")
        Me.cboOutput_5.ForeColor = System.Drawing.Color.Black
        Me.cboOutput_5.FormattingEnabled = True
        Me.cboOutput_5.Name = "cboOutput_5"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Name = "Label6"
        '
        'cboOutput_15
        '
        Me.cboOutput_15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboOutput_15, "cboOutput_15")
        Me.cboOutput_15.ForeColor = System.Drawing.Color.Black
        Me.cboOutput_15.FormattingEnabled = True
        Me.cboOutput_15.Name = "cboOutput_15"
        '
        'CheckBox1
        '
        resources.ApplyResources(Me.CheckBox1, "CheckBox1")
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Controls.Add(Me.Panel1)
        Me.GroupBox1.Controls.Add(Me.CheckBox1)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'Frm_EXPOutput
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Frm_EXPOutput"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cboOutput_1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cboOutput_8 As System.Windows.Forms.ComboBox
    Friend WithEvents cboType_8 As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cboOutput_3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cboOutput_5 As System.Windows.Forms.ComboBox
    Friend WithEvents cboOutput_7 As System.Windows.Forms.ComboBox
    Friend WithEvents cboType_7 As System.Windows.Forms.ComboBox
    Friend WithEvents cboType_5 As System.Windows.Forms.ComboBox
    Friend WithEvents cboOutput_4 As System.Windows.Forms.ComboBox
    Friend WithEvents cboType_3 As System.Windows.Forms.ComboBox
    Friend WithEvents cboType_4 As System.Windows.Forms.ComboBox
    Friend WithEvents cboOutput_6 As System.Windows.Forms.ComboBox
    Friend WithEvents cboType_6 As System.Windows.Forms.ComboBox
    Friend WithEvents cboType_1 As System.Windows.Forms.ComboBox
    Friend WithEvents cboOutput_2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboType_2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents cboOutput_9 As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cboOutput_16 As System.Windows.Forms.ComboBox
    Friend WithEvents cboType_16 As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cboOutput_11 As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cboOutput_13 As System.Windows.Forms.ComboBox
    Friend WithEvents cboOutput_15 As System.Windows.Forms.ComboBox
    Friend WithEvents cboType_15 As System.Windows.Forms.ComboBox
    Friend WithEvents cboType_13 As System.Windows.Forms.ComboBox
    Friend WithEvents cboOutput_12 As System.Windows.Forms.ComboBox
    Friend WithEvents cboType_11 As System.Windows.Forms.ComboBox
    Friend WithEvents cboType_12 As System.Windows.Forms.ComboBox
    Friend WithEvents cboOutput_14 As System.Windows.Forms.ComboBox
    Friend WithEvents cboType_14 As System.Windows.Forms.ComboBox
    Friend WithEvents cboType_9 As System.Windows.Forms.ComboBox
    Friend WithEvents cboOutput_10 As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cboType_10 As System.Windows.Forms.ComboBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Public WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox

End Class
