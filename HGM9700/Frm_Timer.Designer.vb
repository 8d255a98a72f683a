<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Timer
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Timer))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.EditConfig_9 = New UserControl.EditConfig_
        Me.EditConfig_13 = New UserControl.EditConfig_
        Me.EditConfig_12 = New UserControl.EditConfig_
        Me.EditConfig_11 = New UserControl.EditConfig_
        Me.EditConfig_10 = New UserControl.EditConfig_
        Me.EditConfig_8 = New UserControl.EditConfig_
        Me.EditConfig_5 = New UserControl.EditConfig_
        Me.EditConfig_4 = New UserControl.EditConfig_
        Me.EditConfig_3 = New UserControl.EditConfig_
        Me.EditConfig_2 = New UserControl.EditConfig_
        Me.EditConfig_7 = New UserControl.EditConfig_
        Me.EditConfig_6 = New UserControl.EditConfig_
        Me.EditConfig_1 = New UserControl.EditConfig_
        Me.EditConfig_17 = New UserControl.EditConfig_
        Me.EditConfig_18 = New UserControl.EditConfig_
        Me.EditConfig_16 = New UserControl.EditConfig_
        Me.EditConfig_15 = New UserControl.EditConfig_
        Me.EditConfig_14 = New UserControl.EditConfig_
        Me.EditConfig_19 = New UserControl.EditConfig_
        Me.EditConfig_20 = New UserControl.EditConfig_
        Me.EditConfig_21 = New UserControl.EditConfig_
        Me.EditConfig_22 = New UserControl.EditConfig_
        Me.EditConfig_23 = New UserControl.EditConfig_
        Me.EditConfig_24 = New UserControl.EditConfig_
        Me.EditConfig_25 = New UserControl.EditConfig_
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.GroupBox6)
        Me.Panel1.Controls.Add(Me.GroupBox4)
        Me.Panel1.Controls.Add(Me.GroupBox3)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Name = "Panel1"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Panel3)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.EditConfig_9)
        Me.Panel3.Controls.Add(Me.EditConfig_25)
        Me.Panel3.Controls.Add(Me.EditConfig_24)
        Me.Panel3.Controls.Add(Me.EditConfig_23)
        Me.Panel3.Controls.Add(Me.EditConfig_22)
        Me.Panel3.Controls.Add(Me.EditConfig_13)
        Me.Panel3.Controls.Add(Me.EditConfig_12)
        Me.Panel3.Controls.Add(Me.EditConfig_11)
        Me.Panel3.Controls.Add(Me.EditConfig_10)
        Me.Panel3.Controls.Add(Me.EditConfig_8)
        resources.ApplyResources(Me.Panel3, "Panel3")
        Me.Panel3.ForeColor = System.Drawing.Color.Black
        Me.Panel3.Name = "Panel3"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Panel2)
        resources.ApplyResources(Me.GroupBox6, "GroupBox6")
        Me.GroupBox6.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.EditConfig_5)
        Me.Panel2.Controls.Add(Me.EditConfig_4)
        Me.Panel2.Controls.Add(Me.EditConfig_3)
        Me.Panel2.Controls.Add(Me.EditConfig_2)
        Me.Panel2.Controls.Add(Me.EditConfig_21)
        Me.Panel2.Controls.Add(Me.EditConfig_20)
        Me.Panel2.Controls.Add(Me.EditConfig_19)
        Me.Panel2.Controls.Add(Me.EditConfig_7)
        Me.Panel2.Controls.Add(Me.EditConfig_6)
        Me.Panel2.Controls.Add(Me.EditConfig_1)
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.ForeColor = System.Drawing.Color.Black
        Me.Panel2.Name = "Panel2"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.CheckBox3)
        Me.GroupBox4.Controls.Add(Me.Panel6)
        resources.ApplyResources(Me.GroupBox4, "GroupBox4")
        Me.GroupBox4.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.TabStop = False
        '
        'CheckBox3
        '
        resources.ApplyResources(Me.CheckBox3, "CheckBox3")
        Me.CheckBox3.Checked = True
        Me.CheckBox3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox3.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.ComboBox2)
        Me.Panel6.Controls.Add(Me.Label2)
        Me.Panel6.Controls.Add(Me.EditConfig_17)
        resources.ApplyResources(Me.Panel6, "Panel6")
        Me.Panel6.ForeColor = System.Drawing.Color.Black
        Me.Panel6.Name = "Panel6"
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
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Name = "Label2"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.CheckBox2)
        Me.GroupBox3.Controls.Add(Me.Panel5)
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        '
        'CheckBox2
        '
        resources.ApplyResources(Me.CheckBox2, "CheckBox2")
        Me.CheckBox2.Checked = True
        Me.CheckBox2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox2.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.ComboBox1)
        Me.Panel5.Controls.Add(Me.Label1)
        Me.Panel5.Controls.Add(Me.EditConfig_18)
        resources.ApplyResources(Me.Panel5, "Panel5")
        Me.Panel5.ForeColor = System.Drawing.Color.Black
        Me.Panel5.Name = "Panel5"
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
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Name = "Label1"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.CheckBox1)
        Me.GroupBox2.Controls.Add(Me.Panel4)
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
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
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.EditConfig_16)
        Me.Panel4.Controls.Add(Me.EditConfig_15)
        Me.Panel4.Controls.Add(Me.EditConfig_14)
        resources.ApplyResources(Me.Panel4, "Panel4")
        Me.Panel4.ForeColor = System.Drawing.Color.Black
        Me.Panel4.Name = "Panel4"
        '
        'EditConfig_9
        '
        Me.EditConfig_9.CName = "高速散热时间"
        Me.EditConfig_9.CNTScale = CType(1, Long)
        Me.EditConfig_9.CNumIncrement = 1
        Me.EditConfig_9.CNumMax = 3600
        Me.EditConfig_9.CNumMin = 0
        Me.EditConfig_9.CNumPoint = 0
        Me.EditConfig_9.CNumRightMove = CType(10, Long)
        Me.EditConfig_9.CRange = "(0-3600)s"
        Me.EditConfig_9.CRangeRightMove = CType(0, Long)
        Me.EditConfig_9.CTrackMax = 3600
        Me.EditConfig_9.CTrackMin = 0
        Me.EditConfig_9.CUnit = "s"
        Me.EditConfig_9.CValue = CType(3, Long)
        Me.EditConfig_9.CView = "CView"
        Me.EditConfig_9.CViewStyle = UserControl.EditConfig_.CVType.Num
        resources.ApplyResources(Me.EditConfig_9, "EditConfig_9")
        Me.EditConfig_9.Name = "EditConfig_9"
        '
        'EditConfig_13
        '
        Me.EditConfig_13.CName = "停稳后时间"
        Me.EditConfig_13.CNTScale = CType(1, Long)
        Me.EditConfig_13.CNumIncrement = 1
        Me.EditConfig_13.CNumMax = 3600
        Me.EditConfig_13.CNumMin = 0
        Me.EditConfig_13.CNumPoint = 0
        Me.EditConfig_13.CNumRightMove = CType(10, Long)
        Me.EditConfig_13.CRange = "(0-3600)s"
        Me.EditConfig_13.CRangeRightMove = CType(0, Long)
        Me.EditConfig_13.CTrackMax = 3600
        Me.EditConfig_13.CTrackMin = 0
        Me.EditConfig_13.CUnit = "s"
        Me.EditConfig_13.CValue = CType(1, Long)
        Me.EditConfig_13.CView = "CView"
        Me.EditConfig_13.CViewStyle = UserControl.EditConfig_.CVType.Num
        resources.ApplyResources(Me.EditConfig_13, "EditConfig_13")
        Me.EditConfig_13.Name = "EditConfig_13"
        '
        'EditConfig_12
        '
        Me.EditConfig_12.CName = "等待停稳时间"
        Me.EditConfig_12.CNTScale = CType(1, Long)
        Me.EditConfig_12.CNumIncrement = 1
        Me.EditConfig_12.CNumMax = 3600
        Me.EditConfig_12.CNumMin = 0
        Me.EditConfig_12.CNumPoint = 0
        Me.EditConfig_12.CNumRightMove = CType(10, Long)
        Me.EditConfig_12.CRange = "(0-3600)s"
        Me.EditConfig_12.CRangeRightMove = CType(0, Long)
        Me.EditConfig_12.CTrackMax = 3600
        Me.EditConfig_12.CTrackMin = 0
        Me.EditConfig_12.CUnit = "s"
        Me.EditConfig_12.CValue = CType(1, Long)
        Me.EditConfig_12.CView = "CView"
        Me.EditConfig_12.CViewStyle = UserControl.EditConfig_.CVType.Num
        resources.ApplyResources(Me.EditConfig_12, "EditConfig_12")
        Me.EditConfig_12.Name = "EditConfig_12"
        '
        'EditConfig_11
        '
        Me.EditConfig_11.CName = "得电停机时间"
        Me.EditConfig_11.CNTScale = CType(1, Long)
        Me.EditConfig_11.CNumIncrement = 1
        Me.EditConfig_11.CNumMax = 3600
        Me.EditConfig_11.CNumMin = 0
        Me.EditConfig_11.CNumPoint = 0
        Me.EditConfig_11.CNumRightMove = CType(10, Long)
        Me.EditConfig_11.CRange = "(0-3600)s"
        Me.EditConfig_11.CRangeRightMove = CType(0, Long)
        Me.EditConfig_11.CTrackMax = 3600
        Me.EditConfig_11.CTrackMin = 0
        Me.EditConfig_11.CUnit = "s"
        Me.EditConfig_11.CValue = CType(1, Long)
        Me.EditConfig_11.CView = "CView"
        Me.EditConfig_11.CViewStyle = UserControl.EditConfig_.CVType.Num
        resources.ApplyResources(Me.EditConfig_11, "EditConfig_11")
        Me.EditConfig_11.Name = "EditConfig_11"
        '
        'EditConfig_10
        '
        Me.EditConfig_10.CName = "停机怠速时间"
        Me.EditConfig_10.CNTScale = CType(1, Long)
        Me.EditConfig_10.CNumIncrement = 1
        Me.EditConfig_10.CNumMax = 3600
        Me.EditConfig_10.CNumMin = 0
        Me.EditConfig_10.CNumPoint = 0
        Me.EditConfig_10.CNumRightMove = CType(10, Long)
        Me.EditConfig_10.CRange = "(0-3600)s"
        Me.EditConfig_10.CRangeRightMove = CType(0, Long)
        Me.EditConfig_10.CTrackMax = 3600
        Me.EditConfig_10.CTrackMin = 0
        Me.EditConfig_10.CUnit = "s"
        Me.EditConfig_10.CValue = CType(1, Long)
        Me.EditConfig_10.CView = "CView"
        Me.EditConfig_10.CViewStyle = UserControl.EditConfig_.CVType.Num
        resources.ApplyResources(Me.EditConfig_10, "EditConfig_10")
        Me.EditConfig_10.Name = "EditConfig_10"
        '
        'EditConfig_8
        '
        Me.EditConfig_8.CName = "停机延时"
        Me.EditConfig_8.CNTScale = CType(1, Long)
        Me.EditConfig_8.CNumIncrement = 1
        Me.EditConfig_8.CNumMax = 3600
        Me.EditConfig_8.CNumMin = 0
        Me.EditConfig_8.CNumPoint = 0
        Me.EditConfig_8.CNumRightMove = CType(10, Long)
        Me.EditConfig_8.CRange = "(0-3600)s"
        Me.EditConfig_8.CRangeRightMove = CType(0, Long)
        Me.EditConfig_8.CTrackMax = 3600
        Me.EditConfig_8.CTrackMin = 0
        Me.EditConfig_8.CUnit = "s"
        Me.EditConfig_8.CValue = CType(1, Long)
        Me.EditConfig_8.CView = "CView"
        Me.EditConfig_8.CViewStyle = UserControl.EditConfig_.CVType.Num
        resources.ApplyResources(Me.EditConfig_8, "EditConfig_8")
        Me.EditConfig_8.Name = "EditConfig_8"
        '
        'EditConfig_5
        '
        Me.EditConfig_5.CName = "安全运行时间"
        Me.EditConfig_5.CNTScale = CType(1, Long)
        Me.EditConfig_5.CNumIncrement = 1
        Me.EditConfig_5.CNumMax = 3600
        Me.EditConfig_5.CNumMin = 0
        Me.EditConfig_5.CNumPoint = 0
        Me.EditConfig_5.CNumRightMove = CType(10, Long)
        Me.EditConfig_5.CRange = "(0-3600)s"
        Me.EditConfig_5.CRangeRightMove = CType(0, Long)
        Me.EditConfig_5.CTrackMax = 3600
        Me.EditConfig_5.CTrackMin = 0
        Me.EditConfig_5.CUnit = "s"
        Me.EditConfig_5.CValue = CType(3, Long)
        Me.EditConfig_5.CView = "CView"
        Me.EditConfig_5.CViewStyle = UserControl.EditConfig_.CVType.Num
        resources.ApplyResources(Me.EditConfig_5, "EditConfig_5")
        Me.EditConfig_5.Name = "EditConfig_5"
        '
        'EditConfig_4
        '
        Me.EditConfig_4.CName = "起动间隔时间"
        Me.EditConfig_4.CNTScale = CType(1, Long)
        Me.EditConfig_4.CNumIncrement = 1
        Me.EditConfig_4.CNumMax = 60
        Me.EditConfig_4.CNumMin = 3
        Me.EditConfig_4.CNumPoint = 0
        Me.EditConfig_4.CNumRightMove = CType(10, Long)
        Me.EditConfig_4.CRange = "(3-60)s"
        Me.EditConfig_4.CRangeRightMove = CType(0, Long)
        Me.EditConfig_4.CTrackMax = 60
        Me.EditConfig_4.CTrackMin = 3
        Me.EditConfig_4.CUnit = "s"
        Me.EditConfig_4.CValue = CType(3, Long)
        Me.EditConfig_4.CView = "CView"
        Me.EditConfig_4.CViewStyle = UserControl.EditConfig_.CVType.Num
        resources.ApplyResources(Me.EditConfig_4, "EditConfig_4")
        Me.EditConfig_4.Name = "EditConfig_4"
        '
        'EditConfig_3
        '
        Me.EditConfig_3.CName = "起动时间"
        Me.EditConfig_3.CNTScale = CType(1, Long)
        Me.EditConfig_3.CNumIncrement = 1
        Me.EditConfig_3.CNumMax = 60
        Me.EditConfig_3.CNumMin = 3
        Me.EditConfig_3.CNumPoint = 0
        Me.EditConfig_3.CNumRightMove = CType(10, Long)
        Me.EditConfig_3.CRange = "(3-60)s"
        Me.EditConfig_3.CRangeRightMove = CType(0, Long)
        Me.EditConfig_3.CTrackMax = 60
        Me.EditConfig_3.CTrackMin = 3
        Me.EditConfig_3.CUnit = "s"
        Me.EditConfig_3.CValue = CType(3, Long)
        Me.EditConfig_3.CView = "CView"
        Me.EditConfig_3.CViewStyle = UserControl.EditConfig_.CVType.Num
        resources.ApplyResources(Me.EditConfig_3, "EditConfig_3")
        Me.EditConfig_3.Name = "EditConfig_3"
        '
        'EditConfig_2
        '
        Me.EditConfig_2.CName = "预热时间"
        Me.EditConfig_2.CNTScale = CType(1, Long)
        Me.EditConfig_2.CNumIncrement = 1
        Me.EditConfig_2.CNumMax = 3600
        Me.EditConfig_2.CNumMin = 0
        Me.EditConfig_2.CNumPoint = 0
        Me.EditConfig_2.CNumRightMove = CType(10, Long)
        Me.EditConfig_2.CRange = "(0-3600)s"
        Me.EditConfig_2.CRangeRightMove = CType(0, Long)
        Me.EditConfig_2.CTrackMax = 3600
        Me.EditConfig_2.CTrackMin = 0
        Me.EditConfig_2.CUnit = "s"
        Me.EditConfig_2.CValue = CType(1, Long)
        Me.EditConfig_2.CView = "CView"
        Me.EditConfig_2.CViewStyle = UserControl.EditConfig_.CVType.Num
        resources.ApplyResources(Me.EditConfig_2, "EditConfig_2")
        Me.EditConfig_2.Name = "EditConfig_2"
        '
        'EditConfig_7
        '
        Me.EditConfig_7.CName = "高速暖机时间"
        Me.EditConfig_7.CNTScale = CType(1, Long)
        Me.EditConfig_7.CNumIncrement = 1
        Me.EditConfig_7.CNumMax = 3600
        Me.EditConfig_7.CNumMin = 0
        Me.EditConfig_7.CNumPoint = 0
        Me.EditConfig_7.CNumRightMove = CType(10, Long)
        Me.EditConfig_7.CRange = "(0-3600)s"
        Me.EditConfig_7.CRangeRightMove = CType(0, Long)
        Me.EditConfig_7.CTrackMax = 3600
        Me.EditConfig_7.CTrackMin = 0
        Me.EditConfig_7.CUnit = "s"
        Me.EditConfig_7.CValue = CType(1, Long)
        Me.EditConfig_7.CView = "CView"
        Me.EditConfig_7.CViewStyle = UserControl.EditConfig_.CVType.Num
        resources.ApplyResources(Me.EditConfig_7, "EditConfig_7")
        Me.EditConfig_7.Name = "EditConfig_7"
        '
        'EditConfig_6
        '
        Me.EditConfig_6.CName = "开机怠速时间"
        Me.EditConfig_6.CNTScale = CType(1, Long)
        Me.EditConfig_6.CNumIncrement = 1
        Me.EditConfig_6.CNumMax = 3600
        Me.EditConfig_6.CNumMin = 0
        Me.EditConfig_6.CNumPoint = 0
        Me.EditConfig_6.CNumRightMove = CType(10, Long)
        Me.EditConfig_6.CRange = "(0-3600)s"
        Me.EditConfig_6.CRangeRightMove = CType(0, Long)
        Me.EditConfig_6.CTrackMax = 3600
        Me.EditConfig_6.CTrackMin = 0
        Me.EditConfig_6.CUnit = "s"
        Me.EditConfig_6.CValue = CType(1, Long)
        Me.EditConfig_6.CView = "CView"
        Me.EditConfig_6.CViewStyle = UserControl.EditConfig_.CVType.Num
        resources.ApplyResources(Me.EditConfig_6, "EditConfig_6")
        Me.EditConfig_6.Name = "EditConfig_6"
        '
        'EditConfig_1
        '
        Me.EditConfig_1.CName = "开机延时"
        Me.EditConfig_1.CNTScale = CType(1, Long)
        Me.EditConfig_1.CNumIncrement = 1
        Me.EditConfig_1.CNumMax = 3600
        Me.EditConfig_1.CNumMin = 0
        Me.EditConfig_1.CNumPoint = 0
        Me.EditConfig_1.CNumRightMove = CType(10, Long)
        Me.EditConfig_1.CRange = "(0-3600)s"
        Me.EditConfig_1.CRangeRightMove = CType(0, Long)
        Me.EditConfig_1.CTrackMax = 3600
        Me.EditConfig_1.CTrackMin = 0
        Me.EditConfig_1.CUnit = "s"
        Me.EditConfig_1.CValue = CType(1, Long)
        Me.EditConfig_1.CView = "CView"
        Me.EditConfig_1.CViewStyle = UserControl.EditConfig_.CVType.Num
        resources.ApplyResources(Me.EditConfig_1, "EditConfig_1")
        Me.EditConfig_1.Name = "EditConfig_1"
        '
        'EditConfig_17
        '
        Me.EditConfig_17.CName = "设置值"
        Me.EditConfig_17.CNTScale = CType(1, Long)
        Me.EditConfig_17.CNumIncrement = 1
        Me.EditConfig_17.CNumMax = 1000
        Me.EditConfig_17.CNumMin = 0
        Me.EditConfig_17.CNumPoint = 0
        Me.EditConfig_17.CNumRightMove = CType(10, Long)
        Me.EditConfig_17.CRange = "(0-1000)"
        Me.EditConfig_17.CRangeRightMove = CType(0, Long)
        Me.EditConfig_17.CTrackMax = 1000
        Me.EditConfig_17.CTrackMin = 0
        Me.EditConfig_17.CUnit = ""
        Me.EditConfig_17.CValue = CType(1, Long)
        Me.EditConfig_17.CView = "CView"
        Me.EditConfig_17.CViewStyle = UserControl.EditConfig_.CVType.Str
        resources.ApplyResources(Me.EditConfig_17, "EditConfig_17")
        Me.EditConfig_17.Name = "EditConfig_17"
        '
        'EditConfig_18
        '
        Me.EditConfig_18.CName = "设置值"
        Me.EditConfig_18.CNTScale = CType(1, Long)
        Me.EditConfig_18.CNumIncrement = 1
        Me.EditConfig_18.CNumMax = 1000
        Me.EditConfig_18.CNumMin = 0
        Me.EditConfig_18.CNumPoint = 0
        Me.EditConfig_18.CNumRightMove = CType(10, Long)
        Me.EditConfig_18.CRange = "(0-1000)"
        Me.EditConfig_18.CRangeRightMove = CType(0, Long)
        Me.EditConfig_18.CTrackMax = 1000
        Me.EditConfig_18.CTrackMin = 0
        Me.EditConfig_18.CUnit = ""
        Me.EditConfig_18.CValue = CType(1, Long)
        Me.EditConfig_18.CView = "CView"
        Me.EditConfig_18.CViewStyle = UserControl.EditConfig_.CVType.Str
        resources.ApplyResources(Me.EditConfig_18, "EditConfig_18")
        Me.EditConfig_18.Name = "EditConfig_18"
        '
        'EditConfig_16
        '
        Me.EditConfig_16.CName = "点火关闭延时"
        Me.EditConfig_16.CNTScale = CType(1, Long)
        Me.EditConfig_16.CNumIncrement = 1
        Me.EditConfig_16.CNumMax = 60
        Me.EditConfig_16.CNumMin = 0
        Me.EditConfig_16.CNumPoint = 0
        Me.EditConfig_16.CNumRightMove = CType(10, Long)
        Me.EditConfig_16.CRange = "(0-60)s"
        Me.EditConfig_16.CRangeRightMove = CType(0, Long)
        Me.EditConfig_16.CTrackMax = 60
        Me.EditConfig_16.CTrackMin = 0
        Me.EditConfig_16.CUnit = "s"
        Me.EditConfig_16.CValue = CType(1, Long)
        Me.EditConfig_16.CView = "CView"
        Me.EditConfig_16.CViewStyle = UserControl.EditConfig_.CVType.Str
        resources.ApplyResources(Me.EditConfig_16, "EditConfig_16")
        Me.EditConfig_16.Name = "EditConfig_16"
        '
        'EditConfig_15
        '
        Me.EditConfig_15.CName = "燃气打开延时"
        Me.EditConfig_15.CNTScale = CType(1, Long)
        Me.EditConfig_15.CNumIncrement = 1
        Me.EditConfig_15.CNumMax = 60
        Me.EditConfig_15.CNumMin = 0
        Me.EditConfig_15.CNumPoint = 0
        Me.EditConfig_15.CNumRightMove = CType(10, Long)
        Me.EditConfig_15.CRange = "(0-60)s"
        Me.EditConfig_15.CRangeRightMove = CType(0, Long)
        Me.EditConfig_15.CTrackMax = 60
        Me.EditConfig_15.CTrackMin = 0
        Me.EditConfig_15.CUnit = "s"
        Me.EditConfig_15.CValue = CType(1, Long)
        Me.EditConfig_15.CView = "CView"
        Me.EditConfig_15.CViewStyle = UserControl.EditConfig_.CVType.Str
        resources.ApplyResources(Me.EditConfig_15, "EditConfig_15")
        Me.EditConfig_15.Name = "EditConfig_15"
        '
        'EditConfig_14
        '
        Me.EditConfig_14.CName = "燃气加浓时间"
        Me.EditConfig_14.CNTScale = CType(1, Long)
        Me.EditConfig_14.CNumIncrement = 1
        Me.EditConfig_14.CNumMax = 60
        Me.EditConfig_14.CNumMin = 0
        Me.EditConfig_14.CNumPoint = 0
        Me.EditConfig_14.CNumRightMove = CType(10, Long)
        Me.EditConfig_14.CRange = "(0-60)s"
        Me.EditConfig_14.CRangeRightMove = CType(0, Long)
        Me.EditConfig_14.CTrackMax = 60
        Me.EditConfig_14.CTrackMin = 0
        Me.EditConfig_14.CUnit = "s"
        Me.EditConfig_14.CValue = CType(1, Long)
        Me.EditConfig_14.CView = "CView"
        Me.EditConfig_14.CViewStyle = UserControl.EditConfig_.CVType.Str
        resources.ApplyResources(Me.EditConfig_14, "EditConfig_14")
        Me.EditConfig_14.Name = "EditConfig_14"
        '
        'EditConfig_19
        '
        Me.EditConfig_19.CName = "快速开机延时"
        Me.EditConfig_19.CNTScale = CType(1, Long)
        Me.EditConfig_19.CNumIncrement = 1
        Me.EditConfig_19.CNumMax = 3600
        Me.EditConfig_19.CNumMin = 0
        Me.EditConfig_19.CNumPoint = 0
        Me.EditConfig_19.CNumRightMove = CType(10, Long)
        Me.EditConfig_19.CRange = "(0-3600)s"
        Me.EditConfig_19.CRangeRightMove = CType(0, Long)
        Me.EditConfig_19.CTrackMax = 3600
        Me.EditConfig_19.CTrackMin = 0
        Me.EditConfig_19.CUnit = "s"
        Me.EditConfig_19.CValue = CType(1, Long)
        Me.EditConfig_19.CView = "CView"
        Me.EditConfig_19.CViewStyle = UserControl.EditConfig_.CVType.Num
        resources.ApplyResources(Me.EditConfig_19, "EditConfig_19")
        Me.EditConfig_19.Name = "EditConfig_19"
        '
        'EditConfig_20
        '
        Me.EditConfig_20.CName = "报警开机延时"
        Me.EditConfig_20.CNTScale = CType(1, Long)
        Me.EditConfig_20.CNumIncrement = 1
        Me.EditConfig_20.CNumMax = 3600
        Me.EditConfig_20.CNumMin = 0
        Me.EditConfig_20.CNumPoint = 0
        Me.EditConfig_20.CNumRightMove = CType(10, Long)
        Me.EditConfig_20.CRange = "(0-3600)s"
        Me.EditConfig_20.CRangeRightMove = CType(0, Long)
        Me.EditConfig_20.CTrackMax = 3600
        Me.EditConfig_20.CTrackMin = 0
        Me.EditConfig_20.CUnit = "s"
        Me.EditConfig_20.CValue = CType(1, Long)
        Me.EditConfig_20.CView = "CView"
        Me.EditConfig_20.CViewStyle = UserControl.EditConfig_.CVType.Num
        resources.ApplyResources(Me.EditConfig_20, "EditConfig_20")
        Me.EditConfig_20.Name = "EditConfig_20"
        '
        'EditConfig_21
        '
        Me.EditConfig_21.CName = "触发开机延时"
        Me.EditConfig_21.CNTScale = CType(1, Long)
        Me.EditConfig_21.CNumIncrement = 1
        Me.EditConfig_21.CNumMax = 3600
        Me.EditConfig_21.CNumMin = 0
        Me.EditConfig_21.CNumPoint = 0
        Me.EditConfig_21.CNumRightMove = CType(10, Long)
        Me.EditConfig_21.CRange = "(0-3600)s"
        Me.EditConfig_21.CRangeRightMove = CType(0, Long)
        Me.EditConfig_21.CTrackMax = 3600
        Me.EditConfig_21.CTrackMin = 0
        Me.EditConfig_21.CUnit = "s"
        Me.EditConfig_21.CValue = CType(1, Long)
        Me.EditConfig_21.CView = "CView"
        Me.EditConfig_21.CViewStyle = UserControl.EditConfig_.CVType.Num
        resources.ApplyResources(Me.EditConfig_21, "EditConfig_21")
        Me.EditConfig_21.Name = "EditConfig_21"
        '
        'EditConfig_22
        '
        Me.EditConfig_22.CName = "快速停机延时"
        Me.EditConfig_22.CNTScale = CType(1, Long)
        Me.EditConfig_22.CNumIncrement = 1
        Me.EditConfig_22.CNumMax = 3600
        Me.EditConfig_22.CNumMin = 0
        Me.EditConfig_22.CNumPoint = 0
        Me.EditConfig_22.CNumRightMove = CType(10, Long)
        Me.EditConfig_22.CRange = "(0-3600)s"
        Me.EditConfig_22.CRangeRightMove = CType(0, Long)
        Me.EditConfig_22.CTrackMax = 3600
        Me.EditConfig_22.CTrackMin = 0
        Me.EditConfig_22.CUnit = "s"
        Me.EditConfig_22.CValue = CType(1, Long)
        Me.EditConfig_22.CView = "CView"
        Me.EditConfig_22.CViewStyle = UserControl.EditConfig_.CVType.Num
        resources.ApplyResources(Me.EditConfig_22, "EditConfig_22")
        Me.EditConfig_22.Name = "EditConfig_22"
        '
        'EditConfig_23
        '
        Me.EditConfig_23.CName = "报警停机延时"
        Me.EditConfig_23.CNTScale = CType(1, Long)
        Me.EditConfig_23.CNumIncrement = 1
        Me.EditConfig_23.CNumMax = 3600
        Me.EditConfig_23.CNumMin = 0
        Me.EditConfig_23.CNumPoint = 0
        Me.EditConfig_23.CNumRightMove = CType(10, Long)
        Me.EditConfig_23.CRange = "(0-3600)s"
        Me.EditConfig_23.CRangeRightMove = CType(0, Long)
        Me.EditConfig_23.CTrackMax = 3600
        Me.EditConfig_23.CTrackMin = 0
        Me.EditConfig_23.CUnit = "s"
        Me.EditConfig_23.CValue = CType(1, Long)
        Me.EditConfig_23.CView = "CView"
        Me.EditConfig_23.CViewStyle = UserControl.EditConfig_.CVType.Num
        resources.ApplyResources(Me.EditConfig_23, "EditConfig_23")
        Me.EditConfig_23.Name = "EditConfig_23"
        '
        'EditConfig_24
        '
        Me.EditConfig_24.CName = "触发停机延时"
        Me.EditConfig_24.CNTScale = CType(1, Long)
        Me.EditConfig_24.CNumIncrement = 1
        Me.EditConfig_24.CNumMax = 3600
        Me.EditConfig_24.CNumMin = 0
        Me.EditConfig_24.CNumPoint = 0
        Me.EditConfig_24.CNumRightMove = CType(10, Long)
        Me.EditConfig_24.CRange = "(0-3600)s"
        Me.EditConfig_24.CRangeRightMove = CType(0, Long)
        Me.EditConfig_24.CTrackMax = 3600
        Me.EditConfig_24.CTrackMin = 0
        Me.EditConfig_24.CUnit = "s"
        Me.EditConfig_24.CValue = CType(1, Long)
        Me.EditConfig_24.CView = "CView"
        Me.EditConfig_24.CViewStyle = UserControl.EditConfig_.CVType.Num
        resources.ApplyResources(Me.EditConfig_24, "EditConfig_24")
        Me.EditConfig_24.Name = "EditConfig_24"
        '
        'EditConfig_25
        '
        Me.EditConfig_25.CName = "停机怠速增加时间"
        Me.EditConfig_25.CNTScale = CType(1, Long)
        Me.EditConfig_25.CNumIncrement = 1
        Me.EditConfig_25.CNumMax = 3600
        Me.EditConfig_25.CNumMin = 0
        Me.EditConfig_25.CNumPoint = 0
        Me.EditConfig_25.CNumRightMove = CType(10, Long)
        Me.EditConfig_25.CRange = "(0-3600)s"
        Me.EditConfig_25.CRangeRightMove = CType(0, Long)
        Me.EditConfig_25.CTrackMax = 3600
        Me.EditConfig_25.CTrackMin = 0
        Me.EditConfig_25.CUnit = "s"
        Me.EditConfig_25.CValue = CType(1, Long)
        Me.EditConfig_25.CView = "CView"
        Me.EditConfig_25.CViewStyle = UserControl.EditConfig_.CVType.Num
        resources.ApplyResources(Me.EditConfig_25, "EditConfig_25")
        Me.EditConfig_25.Name = "EditConfig_25"
        '
        'Frm_Timer
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Frm_Timer"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents EditConfig_2 As UserControl.EditConfig_
    Friend WithEvents EditConfig_1 As UserControl.EditConfig_
    Friend WithEvents EditConfig_3 As UserControl.EditConfig_
    Friend WithEvents EditConfig_5 As UserControl.EditConfig_
    Friend WithEvents EditConfig_4 As UserControl.EditConfig_
    Friend WithEvents EditConfig_7 As UserControl.EditConfig_
    Friend WithEvents EditConfig_6 As UserControl.EditConfig_
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents EditConfig_8 As UserControl.EditConfig_
    Friend WithEvents EditConfig_9 As UserControl.EditConfig_
    Friend WithEvents EditConfig_12 As UserControl.EditConfig_
    Friend WithEvents EditConfig_11 As UserControl.EditConfig_
    Friend WithEvents EditConfig_10 As UserControl.EditConfig_
    Friend WithEvents EditConfig_13 As UserControl.EditConfig_
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents EditConfig_14 As UserControl.EditConfig_
    Friend WithEvents EditConfig_16 As UserControl.EditConfig_
    Friend WithEvents EditConfig_15 As UserControl.EditConfig_
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents EditConfig_18 As UserControl.EditConfig_
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents EditConfig_17 As UserControl.EditConfig_
    Friend WithEvents EditConfig_21 As UserControl.EditConfig_
    Friend WithEvents EditConfig_20 As UserControl.EditConfig_
    Friend WithEvents EditConfig_19 As UserControl.EditConfig_
    Friend WithEvents EditConfig_25 As UserControl.EditConfig_
    Friend WithEvents EditConfig_24 As UserControl.EditConfig_
    Friend WithEvents EditConfig_23 As UserControl.EditConfig_
    Friend WithEvents EditConfig_22 As UserControl.EditConfig_
End Class
