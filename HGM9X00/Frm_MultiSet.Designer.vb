<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_MultiSet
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_MultiSet))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.ComboBox6 = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.MyControl13 = New UserControl.EditConfig_()
        Me.MyControl14 = New UserControl.EditConfig_()
        Me.MyControl11 = New UserControl.EditConfig_()
        Me.MyControl12 = New UserControl.EditConfig_()
        Me.MyControl6 = New UserControl.EditConfig_()
        Me.MyControl5 = New UserControl.EditConfig_()
        Me.MyControl8 = New UserControl.EditConfig_()
        Me.MyControl9 = New UserControl.EditConfig_()
        Me.MyControl7 = New UserControl.EditConfig_()
        Me.MyControl2 = New UserControl.EditConfig_()
        Me.MyControl10 = New UserControl.EditConfig_()
        Me.MyControl4 = New UserControl.EditConfig_()
        Me.MyControl3 = New UserControl.EditConfig_()
        Me.MyControl1 = New UserControl.EditConfig_()
        Me.Panel1.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Controls.Add(Me.GroupBox7)
        Me.Panel1.Controls.Add(Me.FlowLayoutPanel1)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Name = "Panel1"
        '
        'GroupBox7
        '
        resources.ApplyResources(Me.GroupBox7, "GroupBox7")
        Me.GroupBox7.Controls.Add(Me.Panel8)
        Me.GroupBox7.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.TabStop = False
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.GroupBox9)
        Me.Panel8.Controls.Add(Me.GroupBox8)
        Me.Panel8.Controls.Add(Me.ComboBox6)
        Me.Panel8.Controls.Add(Me.Label6)
        Me.Panel8.Controls.Add(Me.ComboBox4)
        Me.Panel8.Controls.Add(Me.Label4)
        resources.ApplyResources(Me.Panel8, "Panel8")
        Me.Panel8.Name = "Panel8"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Panel9)
        Me.GroupBox8.Controls.Add(Me.CheckBox2)
        resources.ApplyResources(Me.GroupBox8, "GroupBox8")
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.TabStop = False
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.MyControl11)
        Me.Panel9.Controls.Add(Me.MyControl12)
        resources.ApplyResources(Me.Panel9, "Panel9")
        Me.Panel9.Name = "Panel9"
        '
        'CheckBox2
        '
        resources.ApplyResources(Me.CheckBox2, "CheckBox2")
        Me.CheckBox2.Checked = True
        Me.CheckBox2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'ComboBox6
        '
        Me.ComboBox6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox6, "ComboBox6")
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Name = "ComboBox6"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Name = "Label6"
        '
        'ComboBox4
        '
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox4, "ComboBox4")
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Name = "ComboBox4"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Name = "Label4"
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.GroupBox5)
        Me.FlowLayoutPanel1.Controls.Add(Me.GroupBox6)
        resources.ApplyResources(Me.FlowLayoutPanel1, "FlowLayoutPanel1")
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        '
        'GroupBox5
        '
        resources.ApplyResources(Me.GroupBox5, "GroupBox5")
        Me.GroupBox5.Controls.Add(Me.Panel5)
        Me.GroupBox5.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.TabStop = False
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.MyControl6)
        Me.Panel5.Controls.Add(Me.MyControl5)
        Me.Panel5.Controls.Add(Me.ComboBox5)
        Me.Panel5.Controls.Add(Me.Label5)
        resources.ApplyResources(Me.Panel5, "Panel5")
        Me.Panel5.Name = "Panel5"
        '
        'ComboBox5
        '
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox5, "ComboBox5")
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Name = "ComboBox5"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Name = "Label5"
        '
        'GroupBox6
        '
        resources.ApplyResources(Me.GroupBox6, "GroupBox6")
        Me.GroupBox6.Controls.Add(Me.Panel7)
        Me.GroupBox6.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.TabStop = False
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.MyControl8)
        Me.Panel7.Controls.Add(Me.MyControl9)
        resources.ApplyResources(Me.Panel7, "Panel7")
        Me.Panel7.Name = "Panel7"
        '
        'GroupBox2
        '
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Controls.Add(Me.Panel3)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.GroupBox3)
        Me.Panel3.Controls.Add(Me.MyControl10)
        Me.Panel3.Controls.Add(Me.GroupBox4)
        Me.Panel3.Controls.Add(Me.ComboBox2)
        Me.Panel3.Controls.Add(Me.Label2)
        resources.ApplyResources(Me.Panel3, "Panel3")
        Me.Panel3.Name = "Panel3"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Panel6)
        Me.GroupBox3.Controls.Add(Me.CheckBox1)
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.MyControl7)
        Me.Panel6.Controls.Add(Me.MyControl2)
        resources.ApplyResources(Me.Panel6, "Panel6")
        Me.Panel6.Name = "Panel6"
        '
        'CheckBox1
        '
        resources.ApplyResources(Me.CheckBox1, "CheckBox1")
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Panel4)
        resources.ApplyResources(Me.GroupBox4, "GroupBox4")
        Me.GroupBox4.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.TabStop = False
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.MyControl4)
        Me.Panel4.Controls.Add(Me.MyControl3)
        resources.ApplyResources(Me.Panel4, "Panel4")
        Me.Panel4.Name = "Panel4"
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox2, "ComboBox2")
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Name = "ComboBox2"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Name = "Label2"
        '
        'GroupBox1
        '
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Controls.Add(Me.Panel2)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.MyControl1)
        Me.Panel2.Controls.Add(Me.ComboBox3)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.ComboBox1)
        Me.Panel2.Controls.Add(Me.Label1)
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.Name = "Panel2"
        '
        'ComboBox3
        '
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox3, "ComboBox3")
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Name = "ComboBox3"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Name = "Label3"
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox1, "ComboBox1")
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Name = "ComboBox1"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Name = "Label1"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Panel10)
        Me.GroupBox9.Controls.Add(Me.CheckBox3)
        resources.ApplyResources(Me.GroupBox9, "GroupBox9")
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.TabStop = False
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.MyControl13)
        Me.Panel10.Controls.Add(Me.MyControl14)
        resources.ApplyResources(Me.Panel10, "Panel10")
        Me.Panel10.Name = "Panel10"
        '
        'CheckBox3
        '
        resources.ApplyResources(Me.CheckBox3, "CheckBox3")
        Me.CheckBox3.Checked = True
        Me.CheckBox3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'MyControl13
        '
        Me.MyControl13.CName = "MSC2次级"
        Me.MyControl13.CNTScale = CType(1, Long)
        Me.MyControl13.CNumIncrement = 1
        Me.MyControl13.CNumMax = 30000
        Me.MyControl13.CNumMin = 30
        Me.MyControl13.CNumPoint = 0
        Me.MyControl13.CNumRightMove = 45
        Me.MyControl13.CRange = "(30-30000)V"
        Me.MyControl13.CRangeRightMove = -30
        Me.MyControl13.CTrackMax = 30000
        Me.MyControl13.CTrackMin = 30
        Me.MyControl13.CTrackValue = CType(30, Long)
        Me.MyControl13.CUnit = "V"
        Me.MyControl13.CView = "CView"
        Me.MyControl13.CViewStyle = UserControl.EditConfig_.CVType.正常显示
        resources.ApplyResources(Me.MyControl13, "MyControl13")
        Me.MyControl13.Name = "MyControl13"
        '
        'MyControl14
        '
        Me.MyControl14.CName = "MSC2初级"
        Me.MyControl14.CNTScale = CType(1, Long)
        Me.MyControl14.CNumIncrement = 1
        Me.MyControl14.CNumMax = 30000
        Me.MyControl14.CNumMin = 30
        Me.MyControl14.CNumPoint = 0
        Me.MyControl14.CNumRightMove = 45
        Me.MyControl14.CRange = "(30-30000)V"
        Me.MyControl14.CRangeRightMove = -30
        Me.MyControl14.CTrackMax = 30000
        Me.MyControl14.CTrackMin = 30
        Me.MyControl14.CTrackValue = CType(30, Long)
        Me.MyControl14.CUnit = "V"
        Me.MyControl14.CView = "CView"
        Me.MyControl14.CViewStyle = UserControl.EditConfig_.CVType.正常显示
        resources.ApplyResources(Me.MyControl14, "MyControl14")
        Me.MyControl14.Name = "MyControl14"
        '
        'MyControl11
        '
        Me.MyControl11.CName = "MSC1次级"
        Me.MyControl11.CNTScale = CType(1, Long)
        Me.MyControl11.CNumIncrement = 1
        Me.MyControl11.CNumMax = 30000
        Me.MyControl11.CNumMin = 30
        Me.MyControl11.CNumPoint = 0
        Me.MyControl11.CNumRightMove = 45
        Me.MyControl11.CRange = "(30-30000)V"
        Me.MyControl11.CRangeRightMove = -30
        Me.MyControl11.CTrackMax = 30000
        Me.MyControl11.CTrackMin = 30
        Me.MyControl11.CTrackValue = CType(30, Long)
        Me.MyControl11.CUnit = "V"
        Me.MyControl11.CView = "CView"
        Me.MyControl11.CViewStyle = UserControl.EditConfig_.CVType.正常显示
        resources.ApplyResources(Me.MyControl11, "MyControl11")
        Me.MyControl11.Name = "MyControl11"
        '
        'MyControl12
        '
        Me.MyControl12.CName = "MSC1初级"
        Me.MyControl12.CNTScale = CType(1, Long)
        Me.MyControl12.CNumIncrement = 1
        Me.MyControl12.CNumMax = 30000
        Me.MyControl12.CNumMin = 30
        Me.MyControl12.CNumPoint = 0
        Me.MyControl12.CNumRightMove = 45
        Me.MyControl12.CRange = "(30-30000)V"
        Me.MyControl12.CRangeRightMove = -30
        Me.MyControl12.CTrackMax = 30000
        Me.MyControl12.CTrackMin = 30
        Me.MyControl12.CTrackValue = CType(30, Long)
        Me.MyControl12.CUnit = "V"
        Me.MyControl12.CView = "CView"
        Me.MyControl12.CViewStyle = UserControl.EditConfig_.CVType.正常显示
        resources.ApplyResources(Me.MyControl12, "MyControl12")
        Me.MyControl12.Name = "MyControl12"
        '
        'MyControl6
        '
        Me.MyControl6.CName = "请求开机延时"
        Me.MyControl6.CNTScale = CType(1, Long)
        Me.MyControl6.CNumIncrement = 1
        Me.MyControl6.CNumMax = 3600
        Me.MyControl6.CNumMin = 0
        Me.MyControl6.CNumPoint = 0
        Me.MyControl6.CNumRightMove = 45
        Me.MyControl6.CRange = "(0-3600)s"
        Me.MyControl6.CRangeRightMove = -30
        Me.MyControl6.CTrackMax = 3600
        Me.MyControl6.CTrackMin = 0
        Me.MyControl6.CTrackValue = CType(0, Long)
        Me.MyControl6.CUnit = "s"
        Me.MyControl6.CView = "CView"
        Me.MyControl6.CViewStyle = UserControl.EditConfig_.CVType.显示时间
        resources.ApplyResources(Me.MyControl6, "MyControl6")
        Me.MyControl6.Name = "MyControl6"
        '
        'MyControl5
        '
        Me.MyControl5.CName = "最少开机机组数量"
        Me.MyControl5.CNTScale = CType(1, Long)
        Me.MyControl5.CNumIncrement = 1
        Me.MyControl5.CNumMax = 32
        Me.MyControl5.CNumMin = 1
        Me.MyControl5.CNumPoint = 0
        Me.MyControl5.CNumRightMove = 45
        Me.MyControl5.CRange = "(1-32)"
        Me.MyControl5.CRangeRightMove = -30
        Me.MyControl5.CTrackMax = 32
        Me.MyControl5.CTrackMin = 1
        Me.MyControl5.CTrackValue = CType(1, Long)
        Me.MyControl5.CUnit = ""
        Me.MyControl5.CView = "CView"
        Me.MyControl5.CViewStyle = UserControl.EditConfig_.CVType.正常显示
        resources.ApplyResources(Me.MyControl5, "MyControl5")
        Me.MyControl5.Name = "MyControl5"
        '
        'MyControl8
        '
        Me.MyControl8.CName = "均分系数(kvar)"
        Me.MyControl8.CNTScale = CType(10, Long)
        Me.MyControl8.CNumIncrement = 0.1
        Me.MyControl8.CNumMax = 100
        Me.MyControl8.CNumMin = 0
        Me.MyControl8.CNumPoint = 1
        Me.MyControl8.CNumRightMove = 45
        Me.MyControl8.CRange = "(0-100.0)%"
        Me.MyControl8.CRangeRightMove = -30
        Me.MyControl8.CTrackMax = 1000
        Me.MyControl8.CTrackMin = 0
        Me.MyControl8.CTrackValue = CType(0, Long)
        Me.MyControl8.CUnit = "%"
        Me.MyControl8.CView = "CView"
        Me.MyControl8.CViewStyle = UserControl.EditConfig_.CVType.正常显示
        resources.ApplyResources(Me.MyControl8, "MyControl8")
        Me.MyControl8.Name = "MyControl8"
        '
        'MyControl9
        '
        Me.MyControl9.CName = "均分系数(kW)"
        Me.MyControl9.CNTScale = CType(10, Long)
        Me.MyControl9.CNumIncrement = 0.1
        Me.MyControl9.CNumMax = 100
        Me.MyControl9.CNumMin = 0
        Me.MyControl9.CNumPoint = 1
        Me.MyControl9.CNumRightMove = 45
        Me.MyControl9.CRange = "(0-100.0)%"
        Me.MyControl9.CRangeRightMove = -30
        Me.MyControl9.CTrackMax = 1000
        Me.MyControl9.CTrackMin = 0
        Me.MyControl9.CTrackValue = CType(0, Long)
        Me.MyControl9.CUnit = "%"
        Me.MyControl9.CView = "CView"
        Me.MyControl9.CViewStyle = UserControl.EditConfig_.CVType.正常显示
        resources.ApplyResources(Me.MyControl9, "MyControl9")
        Me.MyControl9.Name = "MyControl9"
        '
        'MyControl7
        '
        Me.MyControl7.CName = "运行机组个数"
        Me.MyControl7.CNTScale = CType(1, Long)
        Me.MyControl7.CNumIncrement = 1
        Me.MyControl7.CNumMax = 32
        Me.MyControl7.CNumMin = 1
        Me.MyControl7.CNumPoint = 0
        Me.MyControl7.CNumRightMove = 45
        Me.MyControl7.CRange = "(1-32)"
        Me.MyControl7.CRangeRightMove = -30
        Me.MyControl7.CTrackMax = 32
        Me.MyControl7.CTrackMin = 1
        Me.MyControl7.CTrackValue = CType(1, Long)
        Me.MyControl7.CUnit = ""
        Me.MyControl7.CView = "CView"
        Me.MyControl7.CViewStyle = UserControl.EditConfig_.CVType.正常显示
        resources.ApplyResources(Me.MyControl7, "MyControl7")
        Me.MyControl7.Name = "MyControl7"
        '
        'MyControl2
        '
        Me.MyControl2.CName = "运行时间"
        Me.MyControl2.CNTScale = CType(1, Long)
        Me.MyControl2.CNumIncrement = 1
        Me.MyControl2.CNumMax = 1000
        Me.MyControl2.CNumMin = 1
        Me.MyControl2.CNumPoint = 0
        Me.MyControl2.CNumRightMove = 45
        Me.MyControl2.CRange = "(1-1000)h"
        Me.MyControl2.CRangeRightMove = -30
        Me.MyControl2.CTrackMax = 1000
        Me.MyControl2.CTrackMin = 1
        Me.MyControl2.CTrackValue = CType(1, Long)
        Me.MyControl2.CUnit = "h"
        Me.MyControl2.CView = "CView"
        Me.MyControl2.CViewStyle = UserControl.EditConfig_.CVType.正常显示
        resources.ApplyResources(Me.MyControl2, "MyControl2")
        Me.MyControl2.Name = "MyControl2"
        '
        'MyControl10
        '
        Me.MyControl10.CName = "全部开机时间"
        Me.MyControl10.CNTScale = CType(1, Long)
        Me.MyControl10.CNumIncrement = 1
        Me.MyControl10.CNumMax = 3600
        Me.MyControl10.CNumMin = 0
        Me.MyControl10.CNumPoint = 0
        Me.MyControl10.CNumRightMove = 48
        Me.MyControl10.CRange = "(0-3600)s"
        Me.MyControl10.CRangeRightMove = -30
        Me.MyControl10.CTrackMax = 3600
        Me.MyControl10.CTrackMin = 0
        Me.MyControl10.CTrackValue = CType(0, Long)
        Me.MyControl10.CUnit = "s"
        Me.MyControl10.CView = "CView"
        Me.MyControl10.CViewStyle = UserControl.EditConfig_.CVType.显示时间
        resources.ApplyResources(Me.MyControl10, "MyControl10")
        Me.MyControl10.Name = "MyControl10"
        '
        'MyControl4
        '
        Me.MyControl4.CName = "停机的最小负载百分比"
        Me.MyControl4.CNTScale = CType(1, Long)
        Me.MyControl4.CNumIncrement = 1
        Me.MyControl4.CNumMax = 100
        Me.MyControl4.CNumMin = 0
        Me.MyControl4.CNumPoint = 0
        Me.MyControl4.CNumRightMove = 45
        Me.MyControl4.CRange = "(0-100)%"
        Me.MyControl4.CRangeRightMove = -30
        Me.MyControl4.CTrackMax = 100
        Me.MyControl4.CTrackMin = 0
        Me.MyControl4.CTrackValue = CType(0, Long)
        Me.MyControl4.CUnit = "%"
        Me.MyControl4.CView = "CView"
        Me.MyControl4.CViewStyle = UserControl.EditConfig_.CVType.正常显示
        resources.ApplyResources(Me.MyControl4, "MyControl4")
        Me.MyControl4.Name = "MyControl4"
        '
        'MyControl3
        '
        Me.MyControl3.CName = "开机的最大负载百分比"
        Me.MyControl3.CNTScale = CType(1, Long)
        Me.MyControl3.CNumIncrement = 1
        Me.MyControl3.CNumMax = 100
        Me.MyControl3.CNumMin = 0
        Me.MyControl3.CNumPoint = 0
        Me.MyControl3.CNumRightMove = 45
        Me.MyControl3.CRange = "(0-100)%"
        Me.MyControl3.CRangeRightMove = -30
        Me.MyControl3.CTrackMax = 100
        Me.MyControl3.CTrackMin = 0
        Me.MyControl3.CTrackValue = CType(0, Long)
        Me.MyControl3.CUnit = "%"
        Me.MyControl3.CView = "CView"
        Me.MyControl3.CViewStyle = UserControl.EditConfig_.CVType.正常显示
        resources.ApplyResources(Me.MyControl3, "MyControl3")
        Me.MyControl3.Name = "MyControl3"
        '
        'MyControl1
        '
        Me.MyControl1.CName = "多机通讯数量"
        Me.MyControl1.CNTScale = CType(1, Long)
        Me.MyControl1.CNumIncrement = 1
        Me.MyControl1.CNumMax = 32
        Me.MyControl1.CNumMin = 1
        Me.MyControl1.CNumPoint = 0
        Me.MyControl1.CNumRightMove = 45
        Me.MyControl1.CRange = "(1-32)"
        Me.MyControl1.CRangeRightMove = -30
        Me.MyControl1.CTrackMax = 32
        Me.MyControl1.CTrackMin = 1
        Me.MyControl1.CTrackValue = CType(1, Long)
        Me.MyControl1.CUnit = ""
        Me.MyControl1.CView = "CView"
        Me.MyControl1.CViewStyle = UserControl.EditConfig_.CVType.正常显示
        resources.ApplyResources(Me.MyControl1, "MyControl1")
        Me.MyControl1.Name = "MyControl1"
        '
        'Frm_MultiSet
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Frm_MultiSet"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents MyControl1 As UserControl.EditConfig_
    Friend WithEvents MyControl4 As UserControl.EditConfig_
    Friend WithEvents MyControl3 As UserControl.EditConfig_
    Friend WithEvents MyControl2 As UserControl.EditConfig_
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents MyControl5 As UserControl.EditConfig_
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents MyControl6 As UserControl.EditConfig_
    Friend WithEvents MyControl7 As UserControl.EditConfig_
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents MyControl8 As UserControl.EditConfig_
    Friend WithEvents MyControl9 As UserControl.EditConfig_
    Friend WithEvents MyControl10 As UserControl.EditConfig_
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents MyControl11 As UserControl.EditConfig_
    Friend WithEvents MyControl12 As UserControl.EditConfig_
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents MyControl13 As UserControl.EditConfig_
    Friend WithEvents MyControl14 As UserControl.EditConfig_
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
End Class
